''' <summary>
''' Jobs 1 and 2: the start, and the Status tab drawn by the program's poll in each printer state.
''' </summary>
Public Class StatusTabTests

    <Fact>
    Public Sub StartOpensMainFormOnTheStatusTabWithThePrinterFound()
        Dim tForm As MainForm = Program.Restart()
        Assert.True(tForm.Visible)
        Assert.Equal(0, tForm.SSTab1.SelectedIndex)
        Assert.Equal("USB:CardPrinter(0)", tForm.Combo0.Items(0))
        Assert.Equal(0, Define.giPrinterSelectIF)
        ' Both port libraries are reported present, and the profile name ends in
        ' StatusMonitor.ini.
        Assert.True(Define.gbUSBdll And Define.gbNETdll)
        Assert.EndsWith("StatusMonitor.ini", Define.gsIniFileName)
    End Sub

    <Fact>
    Public Sub PollDrawsReadyBusyErrorAndNoPrinter()
        Dim tForm As MainForm = Program.Restart()
        tForm.SSTab1.SelectedIndex = 0
        ' Program.Poll runs one poll. Each SetUp below changes the printer state that the next
        ' poll draws.
        Program.Poll()
        Assert.Equal("Ready", tForm.Label0_1.Text)

        Printers.SetUp("usb0.status=61")
        Program.Poll()
        Assert.Equal("Printing", tForm.Label0_1.Text)

        Printers.SetUp("usb0.error=-16961536")
        Program.Poll()
        ' The label shows the error code as eight hex digits, then its message on a new line.
        Assert.Equal("Printer Error(0102D000) :" & vbCrLf & "No Card. (Cards have run out.) Replenish the cards.", tForm.Label0_1.Text)

        Printers.SetUp("usb0.present=0")
        Program.Poll()
        Assert.Equal("Printer is not found", tForm.Label0_1.Text)
        Assert.Equal(0, Define.giPrtMax)

        ' The port manager gone: one box, and no poll after it.
        Define.gbUSBdll = False
        Define.gbNETdll = False
        tForm.Timer1.Enabled = True
        Harness.Answer()
        Program.Poll()
        Assert.Equal({"CX Port Manager is not found. Status Monitor ends."}, Harness.Messages)
        Assert.False(tForm.Timer1.Enabled)
        Define.gbUSBdll = True
        Define.gbNETdll = True

        ' SetUp with no arguments brings back one ready USB printer, so the count returns to 1.
        Printers.SetUp()
        Program.Poll()
        Assert.Equal("Ready", tForm.Label0_1.Text)
        Assert.Equal(1, Define.giPrtMax)
    End Sub

    <Fact>
    Public Sub LevelFourErrorShowsItsMessageBoxAndAHiddenWindowComesBack()
        Dim tForm As MainForm = Program.Restart()
        Harness.Answer()
        ' PrinterPathTests ranks -33554434 as level 4, and the poll shows its text in a box.
        Printers.SetUp("usb0.error=-33554434")
        Program.Poll()
        Assert.Contains("The command was rejected for the busy state.", String.Join("|", Harness.Messages))

        ' The window is hidden with giMinForm 1. The error -16961536, level 3 in PrinterPathTests,
        ' brings it back and resets giMinForm to 0.
        Define.giMinForm = 1
        tForm.Visible = False
        Printers.SetUp("usb0.error=-16961536")
        Program.Poll()
        Assert.True(tForm.Visible)
        Assert.Equal(0, Define.giMinForm)
        Printers.SetUp()
    End Sub
End Class
