''' <summary>
''' Jobs 16 to 18: the Security Lock tab over USB and the network, the Other tab (test print,
''' firmware update, its settings, the Admin dialog) and the rights of a user who is not an
''' administrator.
''' </summary>
Public Class LockAndOtherTabTests
    Implements IDisposable

    ''' <summary>
    ''' Runs after each test and puts back what the tests change: administrator rights, per-tab user
    ''' rights, the rights file, an empty printer state and the first tab of the shared default
    ''' MainForm.
    ''' </summary>
    Public Sub Dispose() Implements IDisposable.Dispose
        Define.gbAdmin = True
        Array.Clear(Define.giUserTab, 0, Define.giUserTab.Length)
        IO.File.Delete("StatusMonitor.ini")
        Program.Restart()
        Program.Form().SSTab1.SelectedIndex = 0
    End Sub

    ''' <summary>
    ''' Chooses a Security Lock action by its radio button, fills both password boxes and clicks
    ''' _Cmd9_0. The queue holds one OK, and any later box also gets OK, so Messages(1) is the
    ''' second box's text.
    ''' </summary>
    Private Sub Send(ByVal tForm As MainForm, ByVal iChoice As Integer, ByVal sPassword As String, ByVal sAgain As String)
        tForm.MainForm_RadioButtonListTab9(iChoice).PerformClick()
        tForm.MainForm_TextBoxListTab9_2(0).Text = sPassword
        tForm.MainForm_TextBoxListTab9_2(1).Text = sAgain
        Harness.Answer(DialogResult.OK)
        tForm._Cmd9_0.PerformClick()
    End Sub

    <Theory>
    <InlineData("usb0", "usb.count=1")>
    <InlineData("net0", "usb.count=0")>
    Public Sub SecurityLockSetsLocksAndUnlocksWithThePassword(ByVal sPrinter As String, ByVal sUsb As String)
        ' With usb.count=0 the only printer is net0, so each row pairs the prefix of the
        ' state-file keys with how many USB printers it sets up.
        Dim tForm As MainForm = Program.Restart(sUsb, "net.count=1", "net0.cIPv4Addr=127.0.0.2")
        tForm.SSTab1.SelectedIndex = 8
        Assert.Equal("Security Unlock", tForm.Label9_1.Text)
        ' Choice 0 with no key set yet is refused, which is the second message box.
        Send(tForm, 0, "", "")
        Assert.StartsWith("Security key has not been specified.", Harness.Messages(1))

        Send(tForm, 2, "abc", "abd")
        Assert.Equal("The passwords you typed do not match.", Harness.Messages(1))
        ' Matching entries store the key "abc" in the printer's state.
        Send(tForm, 2, "abc", "abc")
        Assert.Equal("abc", Printers.Value(sPrinter & ".key"))
        ' Choice 0 now locks the printer, and the label flips to "Security Lock".
        Send(tForm, 0, "", "")
        Assert.Equal("Security Lock", tForm.Label9_1.Text)
        Assert.Equal("1", Printers.Value(sPrinter & ".locked"))

        ' Choice 1 unlocks only with the stored key, so "abx" is refused.
        Send(tForm, 1, "abx", "")
        Assert.Equal("Entry does not match the preset security key.", Harness.Messages(1))
        Send(tForm, 1, "abc", "")
        Assert.Equal("Security Unlock", tForm.Label9_1.Text)
        ' Choice 3 with the right key clears the stored key to an empty value.
        Send(tForm, 3, "abc", "")
        Assert.Equal("", Printers.Value(sPrinter & ".key"))
    End Sub

    <Fact>
    Public Sub TestPrintCountsACardAndTheFirmwareUpdateShowsOnThePrinterTab()
        Dim tForm As MainForm = Program.Restart()
        tForm.SSTab1.SelectedIndex = 9
        tForm.Combo6_1.SelectedIndex = 6
        Harness.Answer(DialogResult.OK)
        tForm._Cmd6_0.PerformClick()
        Assert.Equal("1201", Printers.Value("usb0.iTotalCount"))

        ' A firmware file whose first line is "3.10"; the printer tab then shows it with a leading
        ' space.
        IO.File.WriteAllText("new.prf", "3.10" & vbLf)
        tForm.Text6.Text = "new.prf"
        ' OK answers the first box and Yes confirms the update.
        Harness.Answer(DialogResult.OK, DialogResult.Yes)
        tForm._Cmd6_2.PerformClick()
        Assert.StartsWith("Firmware was updated correctly.", Harness.Messages(1))
        Assert.Equal("0", Printers.Value("usb0.download"))
        tForm.SSTab1.SelectedIndex = 5
        Assert.Equal(" 3.10", tForm.Tab5_LblArray(2).Text)

        tForm.SSTab1.SelectedIndex = 9
        tForm.Text6.Text = "missing.prf"
        Harness.Answer(DialogResult.OK)
        tForm._Cmd6_2.PerformClick()
        Assert.Equal("File is not found.", Harness.Messages(1))
    End Sub

    <Fact>
    Public Sub OtherTabSettingsApply()
        Dim tForm As MainForm = Program.Restart()
        tForm.SSTab1.SelectedIndex = 9
        tForm._Opt6_3_1.Checked = True
        tForm._Opt6_4_1.Checked = True
        tForm.Combo6_2.SelectedIndex = 3
        Harness.Answer(DialogResult.OK)
        tForm._Cmd6_4.PerformClick()
        Assert.Equal("1", Printers.Value("usb0.iBuzzerMode"))
        Assert.Equal("1", Printers.Value("usb0.iLCDFont"))
        Assert.Equal("3", Printers.Value("usb0.iDisplayCounter"))
    End Sub

    <Fact>
    Public Sub AdminRightsAreStoredAndDisableTheButtonsOfAUserWhoIsNotAdministrator()
        Dim tForm As MainForm = Program.Restart()
        Dim tAdmin As New AdminForm
        tAdmin.Show()
        ' Only box 1 is checked and box 5 is left as it is, so the file holds Tab1=1 and Tab2=0.
        For i = 0 To 12
            If i <> 5 Then tAdmin.CheckBoxsList(i).Checked = (i = 1)
        Next
        tAdmin.ButtonsList(0).PerformClick()
        Assert.Contains("Tab1=1", IO.File.ReadAllText("StatusMonitor.ini"))
        Assert.Contains("Tab2=0", IO.File.ReadAllText("StatusMonitor.ini"))

        Array.Clear(Define.giUserTab, 0, Define.giUserTab.Length)
        ' The rights are read back from the file, then both tabs are redrawn as a
        ' non-administrator.
        Common.GetProfile_UserTab()
        Define.gbAdmin = False
        Condition_Set.Tab1_Init_Draw()
        Card_Retransfer.Tab2_Init_Draw()
        Assert.True(tForm.MainForm_ButtonsListTab1(0).Enabled)
        Assert.False(tForm.MainForm_ButtonsListTab2(0).Enabled)
        ' The default MainForm is shared by every test, so the button is enabled again for the
        ' tests that follow.
        tForm.MainForm_ButtonsListTab2(0).Enabled = True
    End Sub
End Class
