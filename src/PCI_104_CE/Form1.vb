' A Windows Forms front end for the CAN200 calls: the board and port typed into text boxes select
' the target of every call. Open initializes and configures the port, Close resets it, and Send
' transmits one frame built from the text boxes. Receive starts a 100 ms timer whose ticks poll
' for a frame and add each one received as a ListView row until Stop or an error disables the
' timer. The fields below hold the receive outputs and the row counter between ticks.
#Region " Imports " 
Imports PISOCAN_CE_DotNet
#End Region

Public Class Form1
    Inherits System.Windows.Forms.Form

    Public Sub New()
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()

        'Add any initialization after the InitializeComponent() call

    End Sub

#Region " Variables "
    ''' <summary>
    ''' Passed to the receive call on each tick, then read to build that tick's row; i counts ticks
    ''' across the form's lifetime.
    ''' </summary>
    Dim iret As Integer
    Dim Mode As Byte
    Dim RTR As Byte
    Dim Len As Byte
    Dim bData(7) As Byte
    Dim ID As UInt32
    Dim i As Integer = 0
    Dim ilow As Long '保留低於65536的ID
    Dim ihigh As Long '保留大於65536的ID
#End Region

    Public Shared Sub Main()
        System.Windows.Forms.Application.Run(New Form1)
    End Sub

    Private Sub OpenCAN_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OpenCAN.Click
        Try
            Dim ret As Integer = CAN200.CAN_Init(Convert.ToByte(txtBoard.Text), Convert.ToByte(txtPort.Text))

            ' Acceptance code and mask are joined from four hex boxes, most significant first: AC3
            ' "12", AC2 "34", AC1 "56" and AC0 "78" give "12345678", which parses to &H12345678.
            ' The first baud-rate item maps to 1, and no selection (-1) maps to 0.
            ret = CAN200.CAN_ConfigWithoutStructure(Convert.ToByte(txtBoard.Text), Convert.ToByte(txtPort.Text), Convert.ToUInt32(txtAC3.Text + txtAC2.Text + txtAC1.Text + txtAC0.Text, 16), Convert.ToUInt32(txtAM3.Text + txtAM2.Text + txtAM1.Text + txtAM0.Text, 16), CByte(combBR.SelectedIndex + 1))
        Catch ex As Exception
            MessageBox.Show(ex.ToString)
        End Try
    End Sub

    Private Sub CloseCAN_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CloseCAN.Click
        Try
            CAN200.CAN_Reset(Convert.ToByte(txtBoard.Text), Convert.ToByte(txtPort.Text))
        Catch ex As Exception
            MessageBox.Show(ex.ToString)
        End Try
    End Sub

    Private Sub Send_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Send.Click
        Dim ArrData(7) As Byte
        Dim MsgId As UInt32

        Try
            MsgId = Convert.ToUInt32(txtID.Text, 16)

            ArrData(0) = Convert.ToByte(txtD0.Text, 16)
            ArrData(1) = Convert.ToByte(txtD1.Text, 16)
            ArrData(2) = Convert.ToByte(txtD2.Text, 16)
            ArrData(3) = Convert.ToByte(txtD3.Text, 16)
            ArrData(4) = Convert.ToByte(txtD4.Text, 16)
            ArrData(5) = Convert.ToByte(txtD5.Text, 16)
            ArrData(6) = Convert.ToByte(txtD6.Text, 16)
            ArrData(7) = Convert.ToByte(txtD7.Text, 16)
            ' Mode and DLC are parsed as decimal, while the ID, RTR and data bytes are parsed as
            ' hex.
            Dim ret As Integer = CAN200.CAN_SendMsgWithOutStruct(Convert.ToByte(txtBoard.Text), Convert.ToByte(txtPort.Text), Convert.ToByte(txtMode.Text), MsgId, Convert.ToByte(txtRTR.Text, 16), Convert.ToByte(txtDLC.Text), ArrData)
        Catch ex As Exception
            MessageBox.Show(ex.ToString)
        End Try

    End Sub

    Private Sub Receive_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Receive.Click
        Timer1.Interval = 100
        ' Polls ten times a second; clicking again only re-enables the timer.
        Timer1.Enabled = True
    End Sub

    Private Sub Timer1_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer1.Tick
        Try
            iret = CAN200.CAN_ReceiveMsgWithOutStruct(Convert.ToByte(txtBoard.Text), Convert.ToByte(txtPort.Text), Mode, ID, RTR, Len, bData)
            ' An ID above Int32.MaxValue makes Convert.ToInt32 throw, which stops polling via the
            ' Catch. For an ID of &H18FF1234, ilow is &H1234, ihigh is &H18FF0000, and their sum
            ' is &H18FF1234, shown as "18ff1234".
            ilow = Convert.ToInt32(ID) And 65535 '65535的16進制為FFFF(16位全為1)
            ihigh = Convert.ToInt32(ID) And &HFFFF0000 'FFFF0000（高16位為1低16位為0）此參數用於由16進制轉換成10進制保留高於65536的ID
            ihigh = ihigh + ilow '把高於65536的ID轉換成16進制相加
            ' A nonzero return adds no row, but i still advances, so the first column counts
            ' polls, not frames.
            If iret = 0 Then
                Dim item As ListViewItem = New ListViewItem(i.ToString)
                item.SubItems.Add(Mode.ToString)
                item.SubItems.Add(Convert.ToString(ihigh, 16))
                item.SubItems.Add(RTR.ToString)
                item.SubItems.Add(Len.ToString)
                ' All eight bytes are shown whatever Len is, in hex without a leading zero, so
                ' &H0A appears as "a".
                item.SubItems.Add(Convert.ToString(bData(0), 16))
                item.SubItems.Add(Convert.ToString(bData(1), 16))
                item.SubItems.Add(Convert.ToString(bData(2), 16))
                item.SubItems.Add(Convert.ToString(bData(3), 16))
                item.SubItems.Add(Convert.ToString(bData(4), 16))
                item.SubItems.Add(Convert.ToString(bData(5), 16))
                item.SubItems.Add(Convert.ToString(bData(6), 16))
                item.SubItems.Add(Convert.ToString(bData(7), 16))
                ListView1.Items.Add(item)
            End If
            i = i + 1
        Catch ex As Exception
            ' Disabled before the modal box, so later ticks do not keep raising error boxes while
            ' it is open.
            Timer1.Enabled = False
            MessageBox.Show(ex.ToString)
        End Try
    End Sub

    Private Sub BtnStop_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnStop.Click
        Timer1.Enabled = False
    End Sub
End Class
