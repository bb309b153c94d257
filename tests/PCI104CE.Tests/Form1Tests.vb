Imports PISOCAN_CE_DotNet
Imports Xunit

' Drives Form1 as a user does, against the driver stand-in in stubs/: board 0, ports 1 and 2 on one bus.
Public Class Form1Tests
    Implements IDisposable

    ''' <summary>
    ''' xUnit builds a new instance for each test and disposes it afterwards, so every test gets its
    ''' own Form1 and nothing on the form carries over.
    ''' </summary>
    Private ReadOnly form As New Form1

    Public Sub New()
        ' Both ports of board 0 are reset before the form is shown, so no frame or setting left by
        ' an earlier test reaches this one.
        CAN200.CAN_Reset(0, 1)
        CAN200.CAN_Reset(0, 2)
        form.Show()
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        ' The form's Timer1 is switched off first, so a poll still pending in the message queue
        ' cannot run against a form that has been disposed.
        form.Timer1.Enabled = False
        form.Dispose()
    End Sub

    Private Sub Open(port As String, Optional code As String = "00000000", Optional mask As String = "FFFFFFFF", Optional baud As Integer = 0)
        form.txtPort.Text = port
        ' The eight hex digits are split into byte pairs from the highest down. For example, code
        ' "00000120" gives AC3 "00", AC2 "00", AC1 "01" and AC0 "20". Code and mask must each be
        ' at least eight characters, or Substring throws.
        form.txtAC3.Text = code.Substring(0, 2) : form.txtAC2.Text = code.Substring(2, 2)
        form.txtAC1.Text = code.Substring(4, 2) : form.txtAC0.Text = code.Substring(6, 2)
        form.txtAM3.Text = mask.Substring(0, 2) : form.txtAM2.Text = mask.Substring(2, 2)
        form.txtAM1.Text = mask.Substring(4, 2) : form.txtAM0.Text = mask.Substring(6, 2)
        ' The baud value is an index into combBR's list: 0 is 125K, 3 is 800K and 4 is 1M.
        form.combBR.SelectedIndex = baud
        form.OpenCAN.PerformClick()
    End Sub

    Private Sub SendOnPort1(id As String, Optional mode As String = "0", Optional dlc As String = "0")
        form.txtPort.Text = "1"
        form.txtID.Text = id
        form.txtMode.Text = mode
        form.txtDLC.Text = dlc
        form.Send.PerformClick()
    End Sub

    ' Presses Recive on port 2, lets Timer1 tick for the rows wanted, then presses Stop.
    Private Function ReceiveOnPort2(rows As Integer, Optional seconds As Double = 3) As String()()
        form.txtPort.Text = "2"
        form.Receive.PerformClick()
        Dim result As String()() = Tick(rows, seconds)
        form.BtnStop.PerformClick()
        Return result
    End Function

    ' Runs the form's events until the list holds the rows wanted or the time is up, and gives the list.
    Private Function Tick(rows As Integer, seconds As Double) As String()()
        Dim limit As DateTime = DateTime.Now.AddSeconds(seconds)
        ' The loop ends when enough rows have arrived or when the time runs out, so callers may
        ' get fewer rows than they asked for. The sleep keeps the loop from spinning.
        While form.ListView1.Items.Count < rows AndAlso DateTime.Now < limit
            Application.DoEvents()
            Threading.Thread.Sleep(10)
        End While
        ' Each row becomes the texts of its subitems, and index 0 is the item's own text. With
        ' that layout, r(2) is the ID column.
        Return form.ListView1.Items.Cast(Of ListViewItem)().Select(Function(item) item.SubItems.Cast(Of ListViewItem.ListViewSubItem)().Select(Function(s) s.Text).ToArray()).ToArray()
    End Function

    <Fact>
    Public Sub Start_ShowsTheMainWindowWithItsThreePanels()
        Assert.Equal("LANNOTRA PCM-CAN200", form.Text)
        Assert.Same(form, form.PnlBR.Parent)
        Assert.Same(form, form.Panel3.Parent)
        Assert.Same(form, form.Panel1.Parent)
        Assert.Equal(New String() {"125K", "250K", "500K", "800K", "1M"}, form.combBR.Items.Cast(Of String)())
    End Sub

    <Fact>
    Public Sub Open_KeepsOutTheIdsItsFilterRefuses()
        ' The F in the mask frees the low hex digit of code 120, so the test expects 125 and 121
        ' to pass and 135 to be refused.
        Open("2", code:="00000120", mask:="0000000F")
        Open("1")
        SendOnPort1("135")
        SendOnPort1("125")
        SendOnPort1("121")
        Dim rows As String()() = ReceiveOnPort2(2)
        Assert.Equal(New String() {"125", "121"}, rows.Select(Function(r) r(2)))
    End Sub

    <Fact>
    Public Sub Open_OnlyPortsAtTheSameBaudRateHearEachOther()
        Open("2", baud:=4)
        Open("1", baud:=3)
        SendOnPort1("1")
        ' Port 2 runs at 1M and port 1 at 800K, so nothing should arrive.
        Assert.Empty(ReceiveOnPort2(1, seconds:=0.5))
    End Sub

    <Fact>
    Public Sub Close_StopsThePortSending()
        Open("2")
        Open("1")
        ' CloseCAN acts on the port still typed in txtPort, which is "1" after the last Open.
        form.CloseCAN.PerformClick()
        SendOnPort1("1")
        Assert.Empty(ReceiveOnPort2(1, seconds:=0.5))
    End Sub

    <Fact>
    Public Sub Send_SendsTheTypedFrameThatTheListShowsInHex()
        Open("2")
        Open("1")
        form.txtRTR.Text = "1"
        form.txtD0.Text = "0A" : form.txtD1.Text = "B0" : form.txtD2.Text = "C"
        SendOnPort1("1ABCDE12", mode:="1", dlc:="3")
        Dim rows As String()() = ReceiveOnPort2(1)
        ' The list shows each byte in lower-case hex without leading zeros, so "0A" appears as
        ' "a". The data bytes that were not typed show as "0". The first column is 0 because the
        ' first poll already finds the frame.
        Assert.Equal(New String() {"0", "1", "1abcde12", "1", "3", "a", "b0", "c", "0", "0", "0", "0", "0"}, rows.Single())
    End Sub

    <Fact>
    Public Sub Receive_AddsAtMostOneFrameAPollAndNumbersThePolls()
        Open("2")
        Open("1")
        ' This receive finds nothing, but its polls still advance the poll number.
        Assert.Empty(ReceiveOnPort2(1, seconds:=0.5))
        SendOnPort1("10")
        SendOnPort1("20")
        Dim rows As String()() = ReceiveOnPort2(2)
        Assert.Equal(New String() {"10", "20"}, rows.Select(Function(r) r(2)))
        Dim first As Integer = Integer.Parse(rows(0)(0))
        Assert.True(first > 0, "the polls that found no frame are counted too")
        ' The two frames sit on consecutive poll numbers: each poll adds at most one frame, and
        ' the second frame is taken on the very next poll.
        Assert.Equal((first + 1).ToString(), rows(1)(0))
    End Sub

    <Fact>
    Public Sub Stop_EndsThePolling()
        Open("2")
        Open("1")
        form.txtPort.Text = "2"
        form.Receive.PerformClick()
        form.BtnStop.PerformClick()
        SendOnPort1("1")
        ' SendOnPort1 left "1" in txtPort, so port 2 is typed again before waiting for rows that
        ' Stop should prevent.
        form.txtPort.Text = "2"
        Assert.Empty(Tick(1, 0.5))
    End Sub

    ' Closes each message box that the action makes the form show, and counts them.
    Private Function MessageBoxesShownBy(action As Action) As Integer
        Dim shown As Integer = 0
        ' The timer ticks every 50 ms inside the modal loop of any message box the action opens.
        ' Each tick closes and counts every open form other than the main one.
        Using closer As New Timer With {.Interval = 50}
            AddHandler closer.Tick, Sub()
                                        For Each box As Form In Application.OpenForms.Cast(Of Form)().Where(Function(f) f IsNot form).ToList()
                                            shown += 1
                                            box.Close()
                                        Next
                                    End Sub
            closer.Start()
            action()
        End Using
        Return shown
    End Function

    <Fact>
    Public Sub BlankBoxes_ShowTheErrorOnceInsteadOfEndingTheProgram()
        form.txtBoard.Text = ""
        Assert.Equal(1, MessageBoxesShownBy(AddressOf form.OpenCAN.PerformClick))
        Assert.Equal(1, MessageBoxesShownBy(AddressOf form.CloseCAN.PerformClick))
        ' The helper also presses Stop, and the test expects that click to add no second box.
        Assert.Equal(1, MessageBoxesShownBy(Sub() ReceiveOnPort2(1, seconds:=0.5)))
        form.txtBoard.Text = "0"
        form.txtID.Text = ""
        Assert.Equal(1, MessageBoxesShownBy(AddressOf form.Send.PerformClick))
    End Sub

    <Fact>
    Public Sub Wrapper_GivesTheBoardCountAndTheDriversVersion()
        Assert.Equal(1, CAN200.CAN_TotalBoard())
        Assert.Equal(&H1000000000000UL, CAN200.CAN_GetDllVersion())
    End Sub
End Class
