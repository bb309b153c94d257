Partial Class Form1
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    Protected Overloads Overrides Sub Dispose(ByVal disposing As Boolean)
        MyBase.Dispose(disposing)
    End Sub
    Friend WithEvents OpenCAN As System.Windows.Forms.Button
    Friend WithEvents CloseCAN As System.Windows.Forms.Button
    Friend WithEvents Send As System.Windows.Forms.Button
    Friend WithEvents Receive As System.Windows.Forms.Button
    Friend WithEvents ListView1 As System.Windows.Forms.ListView
    Friend WithEvents ColumnHeader1 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader2 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader3 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader4 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader5 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader6 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader7 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader8 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader9 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader10 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader11 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader12 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader13 As System.Windows.Forms.ColumnHeader
    Friend WithEvents Timer1 As System.Windows.Forms.Timer
    Friend WithEvents BtnStop As System.Windows.Forms.Button
    Friend WithEvents PnlBR As System.Windows.Forms.Panel
    Friend WithEvents txtBoard As System.Windows.Forms.TextBox
    Friend WithEvents txtPort As System.Windows.Forms.TextBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents txtAC0 As System.Windows.Forms.TextBox
    Friend WithEvents txtAC1 As System.Windows.Forms.TextBox
    Friend WithEvents txtAC2 As System.Windows.Forms.TextBox
    Friend WithEvents txtAC3 As System.Windows.Forms.TextBox
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents txtAM0 As System.Windows.Forms.TextBox
    Friend WithEvents txtAM1 As System.Windows.Forms.TextBox
    Friend WithEvents txtAM2 As System.Windows.Forms.TextBox
    Friend WithEvents txtAM3 As System.Windows.Forms.TextBox
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents combBR As System.Windows.Forms.ComboBox
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents Panel2 As System.Windows.Forms.Panel
    Friend WithEvents Panel3 As System.Windows.Forms.Panel
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents Label14 As System.Windows.Forms.Label
    Friend WithEvents Label15 As System.Windows.Forms.Label
    Friend WithEvents Label16 As System.Windows.Forms.Label
    Friend WithEvents Label17 As System.Windows.Forms.Label
    Friend WithEvents Label18 As System.Windows.Forms.Label
    Friend WithEvents Label20 As System.Windows.Forms.Label
    Friend WithEvents Label21 As System.Windows.Forms.Label
    Friend WithEvents Label22 As System.Windows.Forms.Label
    Friend WithEvents Label23 As System.Windows.Forms.Label
    Friend WithEvents txtMode As System.Windows.Forms.TextBox
    Friend WithEvents txtID As System.Windows.Forms.TextBox
    Friend WithEvents txtRTR As System.Windows.Forms.TextBox
    Friend WithEvents txtDLC As System.Windows.Forms.TextBox
    Friend WithEvents txtD0 As System.Windows.Forms.TextBox
    Friend WithEvents txtD1 As System.Windows.Forms.TextBox
    Friend WithEvents txtD2 As System.Windows.Forms.TextBox
    Friend WithEvents txtD4 As System.Windows.Forms.TextBox
    Friend WithEvents txtD5 As System.Windows.Forms.TextBox
    Friend WithEvents txtD6 As System.Windows.Forms.TextBox
    Friend WithEvents txtD7 As System.Windows.Forms.TextBox
    Friend WithEvents Label19 As System.Windows.Forms.Label
    Friend WithEvents txtD3 As System.Windows.Forms.TextBox

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    Private Sub InitializeComponent()
        Me.OpenCAN = New System.Windows.Forms.Button
        Me.CloseCAN = New System.Windows.Forms.Button
        Me.Send = New System.Windows.Forms.Button
        Me.Receive = New System.Windows.Forms.Button
        Me.ListView1 = New System.Windows.Forms.ListView
        Me.ColumnHeader3 = New System.Windows.Forms.ColumnHeader
        Me.ColumnHeader1 = New System.Windows.Forms.ColumnHeader
        Me.ColumnHeader2 = New System.Windows.Forms.ColumnHeader
        Me.ColumnHeader4 = New System.Windows.Forms.ColumnHeader
        Me.ColumnHeader5 = New System.Windows.Forms.ColumnHeader
        Me.ColumnHeader6 = New System.Windows.Forms.ColumnHeader
        Me.ColumnHeader7 = New System.Windows.Forms.ColumnHeader
        Me.ColumnHeader8 = New System.Windows.Forms.ColumnHeader
        Me.ColumnHeader9 = New System.Windows.Forms.ColumnHeader
        Me.ColumnHeader10 = New System.Windows.Forms.ColumnHeader
        Me.ColumnHeader11 = New System.Windows.Forms.ColumnHeader
        Me.ColumnHeader12 = New System.Windows.Forms.ColumnHeader
        Me.ColumnHeader13 = New System.Windows.Forms.ColumnHeader
        Me.Timer1 = New System.Windows.Forms.Timer
        Me.BtnStop = New System.Windows.Forms.Button
        Me.PnlBR = New System.Windows.Forms.Panel
        Me.Panel2 = New System.Windows.Forms.Panel
        Me.Label11 = New System.Windows.Forms.Label
        Me.Label10 = New System.Windows.Forms.Label
        Me.Label9 = New System.Windows.Forms.Label
        Me.txtAM3 = New System.Windows.Forms.TextBox
        Me.txtAM2 = New System.Windows.Forms.TextBox
        Me.txtAM1 = New System.Windows.Forms.TextBox
        Me.txtAM0 = New System.Windows.Forms.TextBox
        Me.Label8 = New System.Windows.Forms.Label
        Me.Label7 = New System.Windows.Forms.Label
        Me.Label6 = New System.Windows.Forms.Label
        Me.Label5 = New System.Windows.Forms.Label
        Me.Label4 = New System.Windows.Forms.Label
        Me.txtAC3 = New System.Windows.Forms.TextBox
        Me.txtAC2 = New System.Windows.Forms.TextBox
        Me.txtAC1 = New System.Windows.Forms.TextBox
        Me.txtAC0 = New System.Windows.Forms.TextBox
        Me.combBR = New System.Windows.Forms.ComboBox
        Me.Label3 = New System.Windows.Forms.Label
        Me.Label2 = New System.Windows.Forms.Label
        Me.Label1 = New System.Windows.Forms.Label
        Me.txtPort = New System.Windows.Forms.TextBox
        Me.txtBoard = New System.Windows.Forms.TextBox
        Me.Panel1 = New System.Windows.Forms.Panel
        Me.Panel3 = New System.Windows.Forms.Panel
        Me.txtD7 = New System.Windows.Forms.TextBox
        Me.txtD6 = New System.Windows.Forms.TextBox
        Me.txtD5 = New System.Windows.Forms.TextBox
        Me.txtD4 = New System.Windows.Forms.TextBox
        Me.txtD3 = New System.Windows.Forms.TextBox
        Me.txtD2 = New System.Windows.Forms.TextBox
        Me.txtD1 = New System.Windows.Forms.TextBox
        Me.txtD0 = New System.Windows.Forms.TextBox
        Me.txtDLC = New System.Windows.Forms.TextBox
        Me.txtRTR = New System.Windows.Forms.TextBox
        Me.txtID = New System.Windows.Forms.TextBox
        Me.txtMode = New System.Windows.Forms.TextBox
        Me.Label23 = New System.Windows.Forms.Label
        Me.Label22 = New System.Windows.Forms.Label
        Me.Label21 = New System.Windows.Forms.Label
        Me.Label20 = New System.Windows.Forms.Label
        Me.Label19 = New System.Windows.Forms.Label
        Me.Label18 = New System.Windows.Forms.Label
        Me.Label17 = New System.Windows.Forms.Label
        Me.Label16 = New System.Windows.Forms.Label
        Me.Label15 = New System.Windows.Forms.Label
        Me.Label14 = New System.Windows.Forms.Label
        Me.Label13 = New System.Windows.Forms.Label
        Me.Label12 = New System.Windows.Forms.Label
        '
        'OpenCAN
        '
        Me.OpenCAN.Location = New System.Drawing.Point(80, 136)
        Me.OpenCAN.Size = New System.Drawing.Size(104, 24)
        Me.OpenCAN.Text = "Open CAN Port"
        '
        'CloseCAN
        '
        Me.CloseCAN.Location = New System.Drawing.Point(306, 136)
        Me.CloseCAN.Size = New System.Drawing.Size(104, 24)
        Me.CloseCAN.Text = "Close CAN Port"
        '
        'Send
        '
        Me.Send.Location = New System.Drawing.Point(216, 50)
        Me.Send.Size = New System.Drawing.Size(104, 32)
        Me.Send.Text = "Send"
        '
        'Receive
        '
        Me.Receive.Location = New System.Drawing.Point(144, 136)
        Me.Receive.Size = New System.Drawing.Size(104, 32)
        Me.Receive.Text = "Recive"
        '
        'ListView1
        '
        Me.ListView1.Columns.Add(Me.ColumnHeader3)
        Me.ListView1.Columns.Add(Me.ColumnHeader1)
        Me.ListView1.Columns.Add(Me.ColumnHeader2)
        Me.ListView1.Columns.Add(Me.ColumnHeader4)
        Me.ListView1.Columns.Add(Me.ColumnHeader5)
        Me.ListView1.Columns.Add(Me.ColumnHeader6)
        Me.ListView1.Columns.Add(Me.ColumnHeader7)
        Me.ListView1.Columns.Add(Me.ColumnHeader8)
        Me.ListView1.Columns.Add(Me.ColumnHeader9)
        Me.ListView1.Columns.Add(Me.ColumnHeader10)
        Me.ListView1.Columns.Add(Me.ColumnHeader11)
        Me.ListView1.Columns.Add(Me.ColumnHeader12)
        Me.ListView1.Columns.Add(Me.ColumnHeader13)
        Me.ListView1.Location = New System.Drawing.Point(8, 8)
        Me.ListView1.Size = New System.Drawing.Size(544, 120)
        Me.ListView1.View = System.Windows.Forms.View.Details
        '
        'ColumnHeader3
        '
        Me.ColumnHeader3.Text = "NO."
        Me.ColumnHeader3.Width = 40
        '
        'ColumnHeader1
        '
        Me.ColumnHeader1.Text = "Mode"
        Me.ColumnHeader1.Width = 40
        '
        'ColumnHeader2
        '
        Me.ColumnHeader2.Text = "    ID(Hex)"
        Me.ColumnHeader2.Width = 80
        '
        'ColumnHeader4
        '
        Me.ColumnHeader4.Text = "RTR"
        Me.ColumnHeader4.Width = 40
        '
        'ColumnHeader5
        '
        Me.ColumnHeader5.Text = "DLC"
        Me.ColumnHeader5.Width = 40
        '
        'ColumnHeader6
        '
        Me.ColumnHeader6.Text = "D0"
        Me.ColumnHeader6.Width = 40
        '
        'ColumnHeader7
        '
        Me.ColumnHeader7.Text = "D1"
        Me.ColumnHeader7.Width = 40
        '
        'ColumnHeader8
        '
        Me.ColumnHeader8.Text = "D2"
        Me.ColumnHeader8.Width = 28
        '
        'ColumnHeader9
        '
        Me.ColumnHeader9.Text = "D3"
        Me.ColumnHeader9.Width = 40
        '
        'ColumnHeader10
        '
        Me.ColumnHeader10.Text = "D4"
        Me.ColumnHeader10.Width = 40
        '
        'ColumnHeader11
        '
        Me.ColumnHeader11.Text = "D5"
        Me.ColumnHeader11.Width = 40
        '
        'ColumnHeader12
        '
        Me.ColumnHeader12.Text = "D6"
        Me.ColumnHeader12.Width = 40
        '
        'ColumnHeader13
        '
        Me.ColumnHeader13.Text = "D7"
        Me.ColumnHeader13.Width = 40
        '
        'BtnStop
        '
        Me.BtnStop.Location = New System.Drawing.Point(344, 136)
        Me.BtnStop.Size = New System.Drawing.Size(96, 32)
        Me.BtnStop.Text = "Stop"
        '
        'PnlBR
        '
        Me.PnlBR.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.PnlBR.Controls.Add(Me.Panel2)
        Me.PnlBR.Controls.Add(Me.Label11)
        Me.PnlBR.Controls.Add(Me.Label10)
        Me.PnlBR.Controls.Add(Me.Label9)
        Me.PnlBR.Controls.Add(Me.txtAM3)
        Me.PnlBR.Controls.Add(Me.txtAM2)
        Me.PnlBR.Controls.Add(Me.txtAM1)
        Me.PnlBR.Controls.Add(Me.txtAM0)
        Me.PnlBR.Controls.Add(Me.Label8)
        Me.PnlBR.Controls.Add(Me.Label7)
        Me.PnlBR.Controls.Add(Me.Label6)
        Me.PnlBR.Controls.Add(Me.Label5)
        Me.PnlBR.Controls.Add(Me.Label4)
        Me.PnlBR.Controls.Add(Me.txtAC3)
        Me.PnlBR.Controls.Add(Me.txtAC2)
        Me.PnlBR.Controls.Add(Me.txtAC1)
        Me.PnlBR.Controls.Add(Me.txtAC0)
        Me.PnlBR.Controls.Add(Me.combBR)
        Me.PnlBR.Controls.Add(Me.Label3)
        Me.PnlBR.Controls.Add(Me.Label2)
        Me.PnlBR.Controls.Add(Me.Label1)
        Me.PnlBR.Controls.Add(Me.txtPort)
        Me.PnlBR.Controls.Add(Me.txtBoard)
        Me.PnlBR.Controls.Add(Me.OpenCAN)
        Me.PnlBR.Controls.Add(Me.CloseCAN)
        Me.PnlBR.Location = New System.Drawing.Point(8, 8)
        Me.PnlBR.Size = New System.Drawing.Size(560, 168)
        '
        'Panel2
        '
        Me.Panel2.Location = New System.Drawing.Point(0, 176)
        Me.Panel2.Size = New System.Drawing.Size(560, 88)
        '
        'Label11
        '
        Me.Label11.Location = New System.Drawing.Point(325, 112)
        Me.Label11.Size = New System.Drawing.Size(32, 16)
        Me.Label11.Text = "AM3"
        '
        'Label10
        '
        Me.Label10.Location = New System.Drawing.Point(325, 80)
        Me.Label10.Size = New System.Drawing.Size(32, 16)
        Me.Label10.Text = "AM2"
        '
        'Label9
        '
        Me.Label9.Location = New System.Drawing.Point(325, 48)
        Me.Label9.Size = New System.Drawing.Size(32, 16)
        Me.Label9.Text = "AM1"
        '
        'txtAM3
        '
        Me.txtAM3.Location = New System.Drawing.Point(357, 106)
        Me.txtAM3.Size = New System.Drawing.Size(88, 22)
        Me.txtAM3.Text = "FF"
        '
        'txtAM2
        '
        Me.txtAM2.Location = New System.Drawing.Point(357, 74)
        Me.txtAM2.Size = New System.Drawing.Size(88, 22)
        Me.txtAM2.Text = "FF"
        '
        'txtAM1
        '
        Me.txtAM1.Location = New System.Drawing.Point(357, 42)
        Me.txtAM1.Size = New System.Drawing.Size(88, 22)
        Me.txtAM1.Text = "FF"
        '
        'txtAM0
        '
        Me.txtAM0.Location = New System.Drawing.Point(357, 10)
        Me.txtAM0.Size = New System.Drawing.Size(88, 22)
        Me.txtAM0.Text = "FF"
        '
        'Label8
        '
        Me.Label8.Location = New System.Drawing.Point(325, 12)
        Me.Label8.Size = New System.Drawing.Size(32, 16)
        Me.Label8.Text = "AM0"
        '
        'Label7
        '
        Me.Label7.Location = New System.Drawing.Point(171, 112)
        Me.Label7.Size = New System.Drawing.Size(32, 16)
        Me.Label7.Text = "AC3"
        '
        'Label6
        '
        Me.Label6.Location = New System.Drawing.Point(171, 80)
        Me.Label6.Size = New System.Drawing.Size(32, 16)
        Me.Label6.Text = "AC2"
        '
        'Label5
        '
        Me.Label5.Location = New System.Drawing.Point(171, 47)
        Me.Label5.Size = New System.Drawing.Size(32, 16)
        Me.Label5.Text = "AC1"
        '
        'Label4
        '
        Me.Label4.Location = New System.Drawing.Point(171, 14)
        Me.Label4.Size = New System.Drawing.Size(32, 16)
        Me.Label4.Text = "AC0"
        '
        'txtAC3
        '
        Me.txtAC3.Location = New System.Drawing.Point(211, 106)
        Me.txtAC3.Size = New System.Drawing.Size(88, 22)
        Me.txtAC3.Text = "0"
        '
        'txtAC2
        '
        Me.txtAC2.Location = New System.Drawing.Point(211, 74)
        Me.txtAC2.Size = New System.Drawing.Size(88, 22)
        Me.txtAC2.Text = "0"
        '
        'txtAC1
        '
        Me.txtAC1.Location = New System.Drawing.Point(211, 42)
        Me.txtAC1.Size = New System.Drawing.Size(88, 22)
        Me.txtAC1.Text = "0"
        '
        'txtAC0
        '
        Me.txtAC0.Location = New System.Drawing.Point(211, 10)
        Me.txtAC0.Size = New System.Drawing.Size(88, 22)
        Me.txtAC0.Text = "0"
        '
        'combBR
        '
        Me.combBR.Items.Add("125K")
        Me.combBR.Items.Add("250K")
        Me.combBR.Items.Add("500K")
        Me.combBR.Items.Add("800K")
        Me.combBR.Items.Add("1M")
        Me.combBR.Location = New System.Drawing.Point(58, 74)
        Me.combBR.Size = New System.Drawing.Size(88, 20)
        '
        'Label3
        '
        Me.Label3.Location = New System.Drawing.Point(2, 82)
        Me.Label3.Size = New System.Drawing.Size(48, 16)
        Me.Label3.Text = "Baudrate"
        '
        'Label2
        '
        Me.Label2.Location = New System.Drawing.Point(10, 50)
        Me.Label2.Size = New System.Drawing.Size(32, 16)
        Me.Label2.Text = "Port"
        '
        'Label1
        '
        Me.Label1.Location = New System.Drawing.Point(10, 18)
        Me.Label1.Size = New System.Drawing.Size(40, 16)
        Me.Label1.Text = "Board"
        '
        'txtPort
        '
        Me.txtPort.Location = New System.Drawing.Point(58, 42)
        Me.txtPort.Size = New System.Drawing.Size(88, 22)
        Me.txtPort.Text = "1"
        '
        'txtBoard
        '
        Me.txtBoard.Location = New System.Drawing.Point(58, 10)
        Me.txtBoard.Size = New System.Drawing.Size(88, 22)
        Me.txtBoard.Text = "0"
        '
        'Panel1
        '
        Me.Panel1.BackColor = System.Drawing.Color.LawnGreen
        Me.Panel1.Controls.Add(Me.ListView1)
        Me.Panel1.Controls.Add(Me.BtnStop)
        Me.Panel1.Controls.Add(Me.Receive)
        Me.Panel1.Location = New System.Drawing.Point(8, 264)
        Me.Panel1.Size = New System.Drawing.Size(560, 176)
        '
        'Panel3
        '
        Me.Panel3.BackColor = System.Drawing.Color.Aqua
        Me.Panel3.Controls.Add(Me.txtD7)
        Me.Panel3.Controls.Add(Me.txtD6)
        Me.Panel3.Controls.Add(Me.txtD5)
        Me.Panel3.Controls.Add(Me.txtD4)
        Me.Panel3.Controls.Add(Me.txtD3)
        Me.Panel3.Controls.Add(Me.txtD2)
        Me.Panel3.Controls.Add(Me.txtD1)
        Me.Panel3.Controls.Add(Me.txtD0)
        Me.Panel3.Controls.Add(Me.txtDLC)
        Me.Panel3.Controls.Add(Me.txtRTR)
        Me.Panel3.Controls.Add(Me.txtID)
        Me.Panel3.Controls.Add(Me.txtMode)
        Me.Panel3.Controls.Add(Me.Label23)
        Me.Panel3.Controls.Add(Me.Label22)
        Me.Panel3.Controls.Add(Me.Label21)
        Me.Panel3.Controls.Add(Me.Label20)
        Me.Panel3.Controls.Add(Me.Label19)
        Me.Panel3.Controls.Add(Me.Label18)
        Me.Panel3.Controls.Add(Me.Label17)
        Me.Panel3.Controls.Add(Me.Label16)
        Me.Panel3.Controls.Add(Me.Label15)
        Me.Panel3.Controls.Add(Me.Label14)
        Me.Panel3.Controls.Add(Me.Label13)
        Me.Panel3.Controls.Add(Me.Label12)
        Me.Panel3.Controls.Add(Me.Send)
        Me.Panel3.Location = New System.Drawing.Point(8, 176)
        Me.Panel3.Size = New System.Drawing.Size(560, 88)
        '
        'txtD7
        '
        Me.txtD7.Location = New System.Drawing.Point(480, 24)
        Me.txtD7.Size = New System.Drawing.Size(29, 22)
        Me.txtD7.Text = "FF"
        '
        'txtD6
        '
        Me.txtD6.Location = New System.Drawing.Point(440, 24)
        Me.txtD6.Size = New System.Drawing.Size(29, 22)
        Me.txtD6.Text = "FF"
        '
        'txtD5
        '
        Me.txtD5.Location = New System.Drawing.Point(400, 24)
        Me.txtD5.Size = New System.Drawing.Size(29, 22)
        Me.txtD5.Text = "FF"
        '
        'txtD4
        '
        Me.txtD4.Location = New System.Drawing.Point(360, 24)
        Me.txtD4.Size = New System.Drawing.Size(24, 22)
        Me.txtD4.Text = "FF"
        '
        'txtD3
        '
        Me.txtD3.Location = New System.Drawing.Point(320, 24)
        Me.txtD3.Size = New System.Drawing.Size(29, 22)
        Me.txtD3.Text = "00"
        '
        'txtD2
        '
        Me.txtD2.Location = New System.Drawing.Point(280, 24)
        Me.txtD2.Size = New System.Drawing.Size(29, 22)
        Me.txtD2.Text = "00"
        '
        'txtD1
        '
        Me.txtD1.Location = New System.Drawing.Point(240, 24)
        Me.txtD1.Size = New System.Drawing.Size(29, 22)
        Me.txtD1.Text = "00"
        '
        'txtD0
        '
        Me.txtD0.Location = New System.Drawing.Point(200, 24)
        Me.txtD0.Size = New System.Drawing.Size(29, 22)
        Me.txtD0.Text = "00"
        '
        'txtDLC
        '
        Me.txtDLC.Location = New System.Drawing.Point(160, 24)
        Me.txtDLC.Size = New System.Drawing.Size(24, 22)
        Me.txtDLC.Text = "0"
        '
        'txtRTR
        '
        Me.txtRTR.Location = New System.Drawing.Point(128, 24)
        Me.txtRTR.Size = New System.Drawing.Size(24, 22)
        Me.txtRTR.Text = "0"
        '
        'txtID
        '
        Me.txtID.Location = New System.Drawing.Point(48, 24)
        Me.txtID.Size = New System.Drawing.Size(72, 22)
        Me.txtID.Text = "1"
        '
        'txtMode
        '
        Me.txtMode.Location = New System.Drawing.Point(18, 24)
        Me.txtMode.Size = New System.Drawing.Size(24, 22)
        Me.txtMode.Text = "0"
        '
        'Label23
        '
        Me.Label23.Location = New System.Drawing.Point(488, 8)
        Me.Label23.Size = New System.Drawing.Size(24, 16)
        Me.Label23.Text = "D7"
        '
        'Label22
        '
        Me.Label22.Location = New System.Drawing.Point(448, 8)
        Me.Label22.Size = New System.Drawing.Size(24, 16)
        Me.Label22.Text = "D6"
        '
        'Label21
        '
        Me.Label21.Location = New System.Drawing.Point(408, 8)
        Me.Label21.Size = New System.Drawing.Size(24, 16)
        Me.Label21.Text = "D5"
        '
        'Label20
        '
        Me.Label20.Location = New System.Drawing.Point(368, 8)
        Me.Label20.Size = New System.Drawing.Size(32, 16)
        Me.Label20.Text = "D4"
        '
        'Label19
        '
        Me.Label19.Location = New System.Drawing.Point(328, 8)
        Me.Label19.Size = New System.Drawing.Size(24, 16)
        Me.Label19.Text = "D3"
        '
        'Label18
        '
        Me.Label18.Location = New System.Drawing.Point(280, 8)
        Me.Label18.Size = New System.Drawing.Size(24, 16)
        Me.Label18.Text = "D2"
        '
        'Label17
        '
        Me.Label17.Location = New System.Drawing.Point(244, 8)
        Me.Label17.Size = New System.Drawing.Size(24, 16)
        Me.Label17.Text = "D1"
        '
        'Label16
        '
        Me.Label16.Location = New System.Drawing.Point(207, 8)
        Me.Label16.Size = New System.Drawing.Size(25, 16)
        Me.Label16.Text = "D0"
        '
        'Label15
        '
        Me.Label15.Location = New System.Drawing.Point(161, 8)
        Me.Label15.Size = New System.Drawing.Size(32, 16)
        Me.Label15.Text = "DLC"
        '
        'Label14
        '
        Me.Label14.Location = New System.Drawing.Point(128, 8)
        Me.Label14.Size = New System.Drawing.Size(32, 16)
        Me.Label14.Text = "RTR"
        '
        'Label13
        '
        Me.Label13.Location = New System.Drawing.Point(63, 8)
        Me.Label13.Size = New System.Drawing.Size(48, 16)
        Me.Label13.Text = "ID(Hex)"
        '
        'Label12
        '
        Me.Label12.Location = New System.Drawing.Point(16, 8)
        Me.Label12.Size = New System.Drawing.Size(32, 16)
        Me.Label12.Text = "MOD"
        '
        'Form1
        '
        Me.ClientSize = New System.Drawing.Size(570, 439)
        Me.Controls.Add(Me.Panel3)
        Me.Controls.Add(Me.PnlBR)
        Me.Controls.Add(Me.Panel1)
        Me.Text = "LANNOTRA PCM-CAN200"

    End Sub

End Class
