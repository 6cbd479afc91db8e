''' <summary>
''' Jobs 7 to 12: each settings tab shows what the printer holds, and its Update changes the
''' printer, over USB and where the tab has one, the network.
''' </summary>
Public Class SettingTabTests

    <Fact>
    Public Sub SettingTabShowsAndApplies()
        ' The retry and antenna values are preset with iOptMG=0. The later assertions show Update
        ' leaves both as they were.
        Dim tForm As MainForm = Program.Restart("usb0.iOptMG=0", "usb0.iMGRetry=2", "usb0.iOftAntenna=48")
        tForm.SSTab1.SelectedIndex = 1
        Assert.Equal("15min", tForm.Combo1_1.Text)
        Assert.True(tForm._Opt1_10_0.Checked)
        ' The test expects the second quality option to be written as iPrtQuality 1 and combo
        ' index 8 as power-save mode 8.
        tForm._Opt1_10_1.Checked = True
        tForm.Combo1_1.SelectedIndex = 8
        Harness.Answer(DialogResult.OK)
        tForm._Cmd1_0.PerformClick()
        Assert.Equal("1", Printers.Value("usb0.iPrtQuality"))
        Assert.Equal("8", Printers.Value("usb0.iPowerSaveMode"))
        ' Options the printer lacks keep their values.
        Assert.Equal("2", Printers.Value("usb0.iMGRetry"))
        Assert.Equal("48", Printers.Value("usb0.iOftAntenna"))
        tForm.SSTab1.SelectedIndex = 0
    End Sub

    <Fact>
    Public Sub RetransferTabShowsGuidelineAndAppliesTheChosenCells()
        ' The test presets iRTSpeedUVF to 255. It then expects the first scroll bar to be disabled
        ' and the 255 to be written back unchanged.
        Dim tForm As MainForm = Program.Restart("usb0.iRTSpeedUVF=255")
        tForm.SSTab1.SelectedIndex = 2
        ' The cells are laid out six per row, so the guideline cell at row 2, column 4 is 2 * 6 +
        ' 4 = 16.
        Assert.Equal("*", tForm.Tab2_Lbl3Array(2 * 6 + 4).Text)
        ' ToOle turns the label colour into the same integer form as COLOR_INIT. Cell 0 must have
        ' been coloured away from that value once the tab is shown.
        Assert.NotEqual(Define.COLOR_INIT, Drawing.ColorTranslator.ToOle(tForm.Tab2_Lbl3Array(0).BackColor))
        Assert.False(tForm.Tab2_HScrollArray(0).Enabled)
        ' One front cell and one back cell are clicked. Update then writes the temperature and the
        ' two speeds asserted below.
        Program.Click(tForm.Tab2_Lbl3Array(7))
        Program.Click(tForm.Tab2_Lbl4Array(9))
        ' The test expects the second scroll bar's value 5 to be written as iRTSpeedUVB and the
        ' check box to give overcoat mode 10.
        tForm.Tab2_HScrollArray(1).Value = 5
        tForm.Check2_0.Checked = True
        Harness.Answer(DialogResult.OK)
        tForm._Cmd2_0.PerformClick()
        Assert.Equal("1", Printers.Value("usb0.iRTTemp"))
        Assert.Equal("4", Printers.Value("usb0.iRTSpeedF"))
        Assert.Equal("2", Printers.Value("usb0.iRTSpeedB"))
        Assert.Equal("255", Printers.Value("usb0.iRTSpeedUVF"))
        Assert.Equal("5", Printers.Value("usb0.iRTSpeedUVB"))
        Assert.Equal("10", Printers.Value("usb0.iOvercoatModeF"))
        tForm.SSTab1.SelectedIndex = 0
    End Sub

    <Fact>
    Public Sub CardFixTabAppliesACellAndTheProcessOption()
        Dim tForm As MainForm = Program.Restart()
        tForm.SSTab1.SelectedIndex = 3
        ' This grid has five cells per row, so the guideline cell is 3 * 5 + 2 = 17. Cell 12 is
        ' row 2, column 2 by the same rule, and it is written as temperature 2 and speed 2.
        Assert.Equal("*", tForm.Tab3_Lbl1Array(3 * 5 + 2).Text)
        Program.Click(tForm.Tab3_Lbl1Array(12))
        Harness.Answer(DialogResult.OK)
        tForm._Cmd3_0.PerformClick()
        Assert.Equal("2", Printers.Value("usb0.iCFTemp"))
        Assert.Equal("2", Printers.Value("usb0.iCFSpeed"))
        ' With Opt3_1 checked, the same Update writes 10 and 4 instead of the chosen cell's
        ' values.
        tForm.Opt3_1.Checked = True
        Harness.Answer(DialogResult.OK)
        tForm._Cmd3_0.PerformClick()
        Assert.Equal("10", Printers.Value("usb0.iCFTemp"))
        Assert.Equal("4", Printers.Value("usb0.iCFSpeed"))
        tForm.SSTab1.SelectedIndex = 0
    End Sub

    <Fact>
    Public Sub MediaTabChangesCardMaterialAndWithItTheGuideline()
        Dim tForm As MainForm = Program.Restart()
        tForm.SSTab1.SelectedIndex = 2
        ' The front guideline is copied while the default material is in place. Clone keeps a
        ' separate snapshot, so the later comparison uses the values from before the change even
        ' if the same array is refilled.
        Dim iPvc As Integer() = CType(Define.gtGuide.iRTGuideF.Clone(), Integer())
        tForm.SSTab1.SelectedIndex = 4
        Assert.Equal(" YMCK", tForm.Tab4_Lbl0Array(0).Text)
        Assert.Equal(" LOT0001", tForm.Tab4_Lbl0Array(2).Text)
        ' Index 2 of the first combo is expected as iCardMatl 2, and index 1 of the third combo as
        ' iCardCode 2.
        tForm.Tab4_CmbArray(0).SelectedIndex = 2
        tForm.Tab4_CmbArray(2).SelectedIndex = 1
        Harness.Answer(DialogResult.OK)
        tForm._Cmd4_0.PerformClick()
        Assert.Equal("2", Printers.Value("usb0.iCardMatl"))
        Assert.Equal("2", Printers.Value("usb0.iCardCode"))
        ' Reopening the retransfer tab shows the new material's name. xUnit compares the arrays
        ' element by element, so the guideline values must have changed.
        tForm.SSTab1.SelectedIndex = 2
        Assert.Equal("HR-PET-G", tForm.Tab2_Lbl5Array(0).Text)
        Assert.NotEqual(iPvc, Define.gtGuide.iRTGuideF)
        tForm.SSTab1.SelectedIndex = 0
    End Sub

    <Fact>
    Public Sub PrinterTabShowsVersionsOptionsAndCounters()
        Dim tForm As MainForm = Program.Restart("usb0.sPrtFirmVer=2.05", "usb0.iTotalCount=4321")
        tForm.SSTab1.SelectedIndex = 5
        ' The version and counter labels carry a leading space, and the option label does not.
        Assert.Equal(" 2.05", tForm.Tab5_LblArray(2).Text)
        Assert.Equal("ISO", tForm.Tab5_LblArray(6).Text)
        Assert.Equal(" 4321", tForm.Tab5_LblArray(12).Text)
        tForm.SSTab1.SelectedIndex = 0
    End Sub

    <Fact>
    Public Sub LaminatorTabShowsAndAppliesOverTheNetwork()
        ' With no USB printer, the network printer is the one chosen, so this tab's Update writes
        ' to net0.
        Dim tForm As MainForm = Program.Restart("usb.count=0", "net.count=1", "net0.cIPv4Addr=127.0.0.2", "net0.iLaminator=1", "net0.iLamiCassette=3")
        tForm.SSTab1.SelectedIndex = 6
        Assert.True(tForm.Combo8_3.Enabled)
        ' With iLamiCassette=3 the speed combo is enabled and on index 4. Index 6 is then written
        ' as iLamiSpeed 6.
        Assert.Equal(4, tForm.Combo8_3.SelectedIndex)
        tForm.Combo8_3.SelectedIndex = 6
        tForm.MainForm_RadioButtonListTab8_1(1).Checked = True
        Harness.Answer(DialogResult.OK)
        tForm._Cmd8_0.PerformClick()
        Assert.Equal("6", Printers.Value("net0.iLamiSpeed"))
        Assert.Equal("1", Printers.Value("net0.iLaminateMode"))
        tForm.SSTab1.SelectedIndex = 0
        ' This restarts with the default setup, so later tests get the USB printer back.
        Program.Restart()
    End Sub

    <Fact>
    Public Sub RefusedSettingShowsItsMessage()
        Dim tForm As MainForm = Program.Restart("usb0.status=61")
        tForm.SSTab1.SelectedIndex = 1
        tForm._Opt1_10_1.Checked = True
        ' Status 61 makes the printer refuse the setting. Two answers cover the boxes, and the
        ' busy-state text may be in either, so all messages are joined before the search.
        Harness.Answer(DialogResult.OK, DialogResult.OK)
        tForm._Cmd1_0.PerformClick()
        Assert.Contains("The command was rejected for the busy state.", String.Join("|", Harness.Messages))
        tForm.SSTab1.SelectedIndex = 0
        Program.Restart()
    End Sub
End Class
