''' <summary>
''' Jobs 3 to 6: refresh and choice of printer, clearing the counter, the tray and the close.
''' </summary>
Public Class StatusAndTrayTests

    <Fact>
    Public Sub RefreshFindsASecondPrinterAndComboChoosesIt()
        Dim tForm As MainForm = Program.Restart()
        ' The second USB printer is added after the start, so it can only appear through the
        ' refresh started by Cmd0_2.
        Printers.SetUp("usb.count=2")
        Harness.Answer(DialogResult.OK)
        tForm.Cmd0_2.PerformClick()
        Assert.Equal(2, tForm.Combo0.Items.Count)
        ' Choosing combo index 1 selects slot 1 and names it USB:CardPrinter(1).
        tForm.Combo0.SelectedIndex = 1
        Assert.Equal(1, Define.giSlot)
        Assert.Equal("USB:CardPrinter(1)", Define.gsComboPrinterName)
        Program.Restart()
    End Sub

    <Fact>
    Public Sub ClearCounterAfterTheQuestion()
        Dim tForm As MainForm = Program.Restart()
        ' Cancel on the question leaves the counter alone. OK zeroes it both on the printer and in
        ' gtInfo.
        Harness.Answer(DialogResult.Cancel)
        tForm.Cmd0_1.PerformClick()
        Assert.NotEqual("0", Printers.Value("usb0.iFreeCount"))
        Harness.Answer(DialogResult.OK)
        tForm.Cmd0_1.PerformClick()
        Assert.Equal("0", Printers.Value("usb0.iFreeCount"))
        Assert.Equal(0, Define.gtInfo.iFreeCount)
    End Sub

    <Fact>
    Public Sub ClearCounterOfANetworkPrinter()
        Program.Restart("usb.count=0", "net.count=1", "net0.cIPv4Addr=127.0.0.2")
        ' With no USB printer, interface 1 is chosen at start. ClearFreeCounter returns 0 and
        ' zeroes the counter on net0.
        Assert.Equal(1, Define.giPrinterSelectIF)
        Assert.Equal(0, Common.ClearFreeCounter())
        Assert.Equal("0", Printers.Value("net0.iFreeCount"))
        Program.Restart()
    End Sub

    <Fact>
    Public Sub MinimiseToTheTrayAndOpenAgainFromItsMenu()
        Dim tForm As MainForm = Program.Restart()
        tForm.CmdMin.PerformClick()
        ' The timer routine is run by hand, twice after each step, before the window's visibility
        ' is checked.
        Main.MainTimer1()
        Main.MainTimer1()
        Assert.False(tForm.Visible)
        StatusMonitor.My.MyProject.Forms.TaskbarIcon.menuItem2.PerformClick()
        Main.MainTimer1()
        Main.MainTimer1()
        Assert.True(tForm.Visible)

        ' Exit from the tray menu asks the end question; No keeps the program running.
        StatusMonitor.My.MyProject.Forms.TaskbarIcon.menuItem1.PerformClick()
        Harness.Answer(DialogResult.No)
        Main.MainTimer1()
        Main.MainTimer1()
        Assert.Contains("Would you like to end Status Monitor?", Harness.Messages)
        ' After No on the end question, giMinForm is back at 0.
        Assert.Equal(0, Define.giMinForm)
        Program.Form()
    End Sub

    <Fact>
    Public Sub CloseAsksAndSavesThePrinterIPTypeAndDirectIPTable()
        Dim tForm As MainForm = Program.Restart()
        ' No on the closing question cancels the close, so the form stays visible.
        Harness.Answer(DialogResult.No)
        tForm.Close()
        Assert.True(tForm.Visible)

        ' The profile in the working folder is deleted, so its content can only come from this
        ' save.
        IO.File.Delete("StatusMonitor.ini")
        ' Row 2 is marked as IPv4, with 127 in byte 0 and 9 in byte 3. Bytes 1 and 2 are still 0,
        ' which gives IP2=127.0.0.9.
        Define.gcDirectIP(2, 16) = 4
        Define.gcDirectIP(2, 0) = 127
        Define.gcDirectIP(2, 3) = 9
        Harness.Answer(DialogResult.Yes)
        Dim bCancel As Boolean
        ' MainForm_Closing_Sub sets bCancel through ByRef. Yes leaves it False, and the profile is
        ' written.
        Main.MainForm_Closing_Sub(bCancel, True)
        Assert.False(bCancel)
        Dim sIni As String = IO.File.ReadAllText("StatusMonitor.ini")
        Assert.Contains("PrinterName=USB:CardPrinter(0)", sIni)
        Assert.Contains("IPType=0", sIni)
        Assert.Contains("IP2=127.0.0.9", sIni)
        ' Row 2 is cleared and the tray icon is created again for the tests that follow.
        Define.gcDirectIP(2, 16) = 0
        StatusMonitor.My.MyProject.Forms.TaskbarIcon.CreateIcon()
    End Sub
End Class
