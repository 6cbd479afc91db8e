' Runs the Tab6 page of MainForm: it fills the page's two combo boxes, shows, hides and enables
' controls by admin state, per-user rights, interface and printer count, and handles test print,
' firmware file choice, firmware download and settings save. Printer settings go both ways through
' gtInfo: Tab6_Draw copies gtInfo into the controls, and Tab6_Cmd6_4_Click copies the controls
' back and calls PutPrinterStatus. The LCD backlight value is held in _Label6_3_2 as the stored
' value minus 3, and the save step adds the 3 back. Tab6_init_Draw should run before Tab6_Draw,
' because Tab6_Draw selects Combo6_2 only when iDisplayCounter is below its item count. Printer
' commands are repeated up to RETRY_CXCMD times, calling Wait_PrinterBusy between tries.
Option Compare Text
Option Strict Off
Option Explicit On
Imports VB = Microsoft.VisualBasic
Module Other


    ''' <summary>
    ''' Both combos are cleared before filling, so calling this again does not duplicate items. The
    ''' order of Combo6_1 items must match the SelectedIndex cases in Tab6_Cmd6_TestPrint_Click. The
    ''' order of Combo6_2 items is the iDisplayCounter numbering used by Tab6_Draw and
    ''' Tab6_Cmd6_4_Click.
    ''' </summary>
    Public Sub Tab6_init_Draw()
        '-------------------------------------------------------------------------------
        'Description: Draws of Tab6 controls when Form.Resize.
        'Argument   : None
        'Returns    : None
        '-------------------------------------------------------------------------------
        With MainForm
            .Combo6_1.Items.Clear()
            .Combo6_1.Items.Add("Standard Pattern(Single/Both)")
            .Combo6_1.Items.Add("Print/Media Settings")
            .Combo6_1.Items.Add("Interface Settings")
            .Combo6_1.Items.Add("Option/Laminator Settings")
            .Combo6_1.Items.Add("Printer Information Settings")
            .Combo6_1.Items.Add("Configuration Settings")
            .Combo6_1.Items.Add("All Settings(5pages)")
            .Combo6_1.SelectedIndex = 0

            ' No Combo6_2 item is selected here; Tab6_Draw selects the one matching
            ' gtInfo.iDisplayCounter.
            .Combo6_2.Items.Clear()
            .Combo6_2.Items.Add("Total Counter")
            .Combo6_2.Items.Add("Head Counter")
            .Combo6_2.Items.Add("Free Counter")
            .Combo6_2.Items.Add("Cleaning Counter")
            .Combo6_2.Items.Add("Error Counter")

            ' Cmd6_4 is disabled for non-admin users without the giUserTab(USER_OTHERS) right.
            If ((gbAdmin = False) And (giUserTab(USER_OTHERS) = 0)) Then
                ' This code only disables the button; nothing here enables it again.
                ._Cmd6_4.Enabled = False
            End If
        End With
    End Sub

    Public Sub Tab6_Draw()
        '-------------------------------------------------------------------------------
        'Description: Draws of All controls on Tab6 when Form.Resize or Form1.SetUI.
        'Argument   : None
        'Returns    : None
        '-------------------------------------------------------------------------------
        With MainForm
            ' Each redraw resets the standard pattern choice to the first option.
            .MainForm_RadioButtonListTab6(0).Checked = True
            .MainForm_RadioButtonListTab6(1).Checked = False


            ' When giPrinterSelectIF is SEL_NET, both the test-print and the file/download controls
            ' are hidden regardless of rights.
            If (giPrinterSelectIF = SEL_NET) Then
                .Tab6_GrpArray(0).Visible = False
                .MainForm_RadioButtonListTab6(0).Visible = False
                .MainForm_RadioButtonListTab6(1).Visible = False
                .MainForm_ButtonsListTab6(2).Visible = False
                .Tab6_GrpArray(2).Visible = False
                .Text6.Visible = False
                .MainForm_ButtonsListTab6(1).Visible = False
            Else
                ' giUserTab(USER_TESTPRINT) governs group 0, its two radio buttons and button 2 for
                ' non-admin users.
                If (((gbAdmin = False) And (giUserTab(USER_TESTPRINT) = 0))) Then
                    .Tab6_GrpArray(0).Visible = False
                    .MainForm_RadioButtonListTab6(0).Visible = False
                    .MainForm_RadioButtonListTab6(1).Visible = False
                    .MainForm_ButtonsListTab6(2).Visible = False
                Else
                    .Tab6_GrpArray(0).Visible = True
                    .MainForm_RadioButtonListTab6(0).Visible = True
                    .MainForm_RadioButtonListTab6(1).Visible = True
                    .MainForm_ButtonsListTab6(2).Visible = True
                End If
                ' giUserTab(USER_FIRMWARE) governs group 2, Text6 and button 1 for non-admin users.
                If (((gbAdmin = False) And (giUserTab(USER_FIRMWARE) = 0))) Then
                    .Tab6_GrpArray(2).Visible = False
                    .Text6.Visible = False
                    .MainForm_ButtonsListTab6(1).Visible = False
                Else
                    .Tab6_GrpArray(2).Visible = True
                    .Text6.Visible = True
                    .MainForm_ButtonsListTab6(1).Visible = True
                End If
            End If

            ' Group 5 and button 0 depend only on gbAdmin, not on the interface or user rights
            ' above.
            If (gbAdmin = True) Then
                .Tab6_GrpArray(5).Visible = True
                .MainForm_ButtonsListTab6(0).Visible = True
            Else
                .Tab6_GrpArray(5).Visible = False
                .MainForm_ButtonsListTab6(0).Visible = False
            End If

            ' With giPrtMax at zero, the selections and checks are cleared as well as disabled, so
            ' values from an earlier printer are not left on screen.
            If (giPrtMax = 0) Then
                .Combo6_1.SelectedIndex = -1
                .Combo6_1.Enabled = False
                .MainForm_RadioButtonListTab6(0).Enabled = False
                .MainForm_RadioButtonListTab6(1).Enabled = False
                .MainForm_RadioButtonListTab6(0).Checked = False
                .MainForm_RadioButtonListTab6(1).Checked = False

                .MainForm_ButtonsListTab6(2).Enabled = False

                .MainForm_ButtonsListTab6(1).Enabled = False

                ._Opt6_3_0.Enabled = False
                ._Opt6_3_1.Enabled = False
                ._Opt6_3_0.Checked = False
                ._Opt6_3_1.Checked = False

                ._HScroll6_0.Enabled = False
                ._Label6_3_2.Text = ""

                .Combo6_2.SelectedIndex = -1
                .Combo6_2.Enabled = False

                ._Opt6_4_0.Enabled = False
                ._Opt6_4_1.Enabled = False
                ._Opt6_4_0.Checked = False
                ._Opt6_4_1.Checked = False
            Else
                ' Combo6_1 goes back to its first pattern on every redraw while printers exist.
                .Combo6_1.SelectedIndex = 0
                .Combo6_1.Enabled = True
                .MainForm_RadioButtonListTab6(0).Enabled = True
                .MainForm_RadioButtonListTab6(1).Enabled = True
                .MainForm_RadioButtonListTab6(0).Checked = True
                .MainForm_ButtonsListTab6(2).Enabled = True
                .MainForm_ButtonsListTab6(1).Enabled = True

                ._Opt6_3_0.Enabled = True
                ._Opt6_3_1.Enabled = True
                ' Any nonzero buzzer mode checks the second option; a save then writes 1, so a
                ' stored 2 would come back as 1.
                If (gtInfo.iBuzzerMode = 0) Then
                    ._Opt6_3_0.Checked = True
                    ._Opt6_3_1.Checked = False
                Else
                    ._Opt6_3_0.Checked = False
                    ._Opt6_3_1.Checked = True
                End If

                ._HScroll6_0.Enabled = True
                ' The Value must lie within the scrollbar's Minimum and Maximum, or WinForms
                ' throws ArgumentOutOfRangeException.
                ._HScroll6_0.Value = gtInfo.iLCDBackLight
                ' The label shows the stored value minus 3; for example, a backlight of 5 shows "
                ' 2", since Str$ puts a leading space before non-negative numbers.
                ._Label6_3_2.Text = Str$(gtInfo.iLCDBackLight - 3)

                ' An out-of-range counter leaves Combo6_2 as an earlier call left it, possibly
                ' disabled. For example, 5 with five items fails the check.
                If ((0 <= gtInfo.iDisplayCounter) And (gtInfo.iDisplayCounter < .Combo6_2.Items.Count)) Then
                    .Combo6_2.Enabled = True
                    .Combo6_2.SelectedIndex = gtInfo.iDisplayCounter
                End If

                ._Opt6_4_0.Enabled = True
                ._Opt6_4_1.Enabled = True
                If (gtInfo.iLCDFont = 0) Then
                    ._Opt6_4_0.Checked = True
                    ._Opt6_4_1.Checked = False
                Else
                    ._Opt6_4_0.Checked = False
                    ._Opt6_4_1.Checked = True
                End If
            End If
        End With
    End Sub
    Public Sub Tab6_Cmd6_TestPrint_Click()
        '-------------------------------------------------------------------------------
        'Description: Draws of Cmd6_TestPrint GotFocus or MouseDown.
        'Argument   : None
        'Returns    : None
        '-------------------------------------------------------------------------------

        Dim iRet As Integer, i As Integer
        Dim pszErr As String = ""
        Dim iPrintNo As Integer

        With MainForm
            ' A SelectedIndex of -1, left by a draw with no printers, or any index above 6 exits
            ' without sending a command.
            Select Case .Combo6_1.SelectedIndex
                Case 0
                    If (.MainForm_RadioButtonListTab6(0).Checked = True) Then
                        iPrintNo = VAL_TEST_PAT_0
                    ElseIf (.MainForm_RadioButtonListTab6(1).Checked = True) Then
                        iPrintNo = 23
                    End If
                Case 1
                    iPrintNo = VAL_TEST_PAT_1
                Case 2
                    iPrintNo = VAL_TEST_PAT_2
                Case 3
                    iPrintNo = VAL_TEST_PAT_3
                Case 4
                    iPrintNo = VAL_TEST_PAT_4
                Case 5
                    iPrintNo = VAL_TEST_PAT_5
                Case 6
                    iPrintNo = VAL_TEST_PAT_6
                Case Else
                    Exit Sub
            End Select

            ' A result of zero or below ends the loop. A positive result is treated as busy, so
            ' the code waits and tries again. If every try is positive, the last positive result
            ' is what the error check below tests.
            For i = 1 To RETRY_CXCMD Step 1
                iRet = CXCMD.CXCMD_SendDiagnostic(giSlot, giScsi, 1, iPrintNo, 1)
                If (iRet <= 0) Then Exit For
                Wait_PrinterBusy()
            Next i

            ' CXError.GetErrorMsg gives the text for pszErr, which is added after "Details:".
            If (iRet <> RET_NOERR) Then
                Call CXError.GetErrorMsg(iRet, pszErr)
                MsgBox("It fails to start Test Print." & vbCr & "Details:" & pszErr, _
                        vbExclamation, STR_TITLE)
            End If
        End With
    End Sub

    Public Sub Tab6_Cmd6_FileSelect_Click()
        '-------------------------------------------------------------------------------
        'Description: Draws of Cmd6_FileSelect GotFocus or MouseDown.
        'Argument   : None
        'Returns    : None
        '-------------------------------------------------------------------------------
        Dim dlg As New OpenFileDialog

        dlg.Filter = FILE_FIRMWARE
        dlg.FilterIndex = 0

        ' If the dialog is cancelled, Text6 keeps its previous path.
        If (dlg.ShowDialog() = Windows.Forms.DialogResult.OK) Then
            ' Text6 carries the chosen path to Tab6_Cmd6_Download_Click, which reads it back.
            MainForm.Text6.Text = dlg.FileName
        End If

        dlg = Nothing

    End Sub

    Public Sub Tab6_Cmd6_Download_Click()
        '-------------------------------------------------------------------------------
        'Description: Draws of Cmd6_Download GotFocus or MouseDown.
        'Argument   : None
        'Returns    : None
        '-------------------------------------------------------------------------------
        Dim iRet As Integer, i As Integer
        Dim pszErr As String = ""
        Dim szFilePath As String
        Dim OpFlag As Boolean = False

        With MainForm
            Dim iInhibit As System.Windows.Forms.DialogResult
            szFilePath = .Text6.Text
            ' Option Compare Text is in effect, but comparing with an empty string only matches an
            ' empty box.
            If (szFilePath = "") Then
                MsgBox("File is not specified.", vbExclamation + vbOKOnly, _
                        STR_TITLE)
                Exit Sub
            End If

            ' If Common.FileName_Check rejects the path, this routine stops and shows no message
            ' of its own.
            If (Common.FileName_Check(szFilePath) = False) Then Exit Sub

            ' Unless TestUnitReady returns exactly &HFEFD2300, diagnostic 16 with &H1000 is sent
            ' before the download. OpFlag records this so that diagnostic 22 is sent afterwards,
            ' whether the download succeeds or fails.
            iRet = CXCMD.CXCMD_TestUnitReady(giSlot, giScsi)
            If (iRet <> &HFEFD2300) Then
                iRet = CXCMD.CXCMD_SendDiagnostic(giSlot, giScsi, 16, &H1000, 0)
                If (iRet <> RET_NOERR) Then
                    Call CXError.GetErrorMsg(iRet, pszErr)
                    MsgBox("It fails to update Printer Firmware." & vbCr & "Details:" & pszErr, _
                            vbExclamation, STR_TITLE)
                    Exit Sub
                End If
                OpFlag = True
            End If

            ' The wait cursor is set only for the download loop. It is restored before any message
            ' box opens.
            Cursor.Current = Cursors.WaitCursor

            ' This uses the same retry rule as test print: a positive result means wait and try
            ' again, and zero or below ends the loop.
            For i = 1 To RETRY_CXCMD Step 1
                iRet = CXCMD.CXCMD_UpdateFirmware(giSlot, giScsi, szFilePath, 0)
                If (iRet <= 0) Then Exit For
                Wait_PrinterBusy()
            Next i

            Cursor.Current = Cursors.Default
            If (iRet <> RET_NOERR) Then
                Call CXError.GetErrorMsg(iRet, pszErr)
                MsgBox("It fails to update Printer Firmware." & vbCr & "Details:" & pszErr, _
                        vbExclamation, STR_TITLE)
                ' After a failed download, the closing diagnostic 22 is still sent if OpFlag is
                ' set, but its result is not checked.
                If (OpFlag = True) Then
                    iRet = CXCMD.CXCMD_SendDiagnostic(giSlot, giScsi, 22, &HFFFF8000, 0)
                End If
            Else
                If (OpFlag = True) Then
                    ' After a good download with OpFlag set, diagnostic 22 must succeed before the
                    ' user is offered a reboot.
                    iRet = CXCMD.CXCMD_SendDiagnostic(giSlot, giScsi, 22, &HFFFF8000, 0)
                    If (iRet <> RET_NOERR) Then
                        Call CXError.GetErrorMsg(iRet, pszErr)
                        MsgBox("It fails to reboot your Printer." & vbCr & "Details:" & pszErr, _
                            vbExclamation, STR_TITLE)
                        Exit Sub
                    Else
                        iInhibit = MsgBox("Firmware was updated correctly." & vbCr & _
                                "You need to reboot your printer to run new firmware." & vbCr & _
                                "Would you like to reboot your printer?", _
                                vbInformation + vbYesNo, STR_TITLE)
                        ' Yes sends RezeroUnit with &H1F. No leaves the printer as it is, with no
                        ' further command.
                        If (iInhibit = System.Windows.Forms.DialogResult.Yes) Then
                            iRet = CXCMD.CXCMD_RezeroUnit(giSlot, giScsi, &H1F)
                            If (iRet <> RET_NOERR) Then
                                Call CXError.GetErrorMsg(iRet, pszErr)
                                MsgBox("It fails to reboot your Printer." & vbCr & "Details:" & pszErr, _
                                    vbExclamation, STR_TITLE)
                            Else
                            End If
                        Else
                        End If
                    End If
                Else
                    ' When no diagnostic was sent first, no reboot command is offered, and the
                    ' user is told to switch the power off and on.
                    MsgBox("Firmware was updated correctly." & vbCr & _
                        "Turn off and on the printer power to run new firmware.", _
                        vbInformation, STR_TITLE)
                End If
            End If
        End With
    End Sub

    ''' <summary>
    ''' Copies the Tab6 settings controls into gtInfo, then sends them with PutPrinterStatus. gtInfo
    ''' is changed before the send, so after a failure it still holds values the printer did not
    ''' accept.
    ''' </summary>
    Public Sub Tab6_Cmd6_4_Click()
        '-------------------------------------------------------------------------------
        'Description: Draws of Cmd6_4 GotFocus or MouseDown.
        'Argument   : None
        'Returns    : None
        '-------------------------------------------------------------------------------
        Dim iRet As Integer
        Dim pszErr As String = ""

        With MainForm
            If (._Opt6_3_0.Checked = True) Then
                gtInfo.iBuzzerMode = 0
            Else
                gtInfo.iBuzzerMode = 1
            End If

            ' This undoes the minus-3 display offset. For example, label " 2" gives Val 2, which
            ' is stored as 5.
            gtInfo.iLCDBackLight = CInt(Val(._Label6_3_2.Text) + 3)

            ' If nothing is selected, the previous iDisplayCounter is kept, so the disabled state
            ' set by Tab6_Draw does not overwrite it.
            If (Not (.Combo6_2.SelectedIndex < 0)) Then
                gtInfo.iDisplayCounter = .Combo6_2.SelectedIndex
            End If

            If (._Opt6_4_0.Checked = True) Then
                gtInfo.iLCDFont = 0
            Else
                gtInfo.iLCDFont = 1
            End If

            iRet = PutPrinterStatus()
            If (iRet <> RET_NOERR) Then
                Call CXError.GetErrorMsg(iRet, pszErr)
                MsgBox(pszErr, vbExclamation, STR_TITLE)
            End If

        End With
    End Sub

    ''' <summary>
    ''' iValue is the scrollbar position. The label shows it minus 3, and Tab6_Cmd6_4_Click reverses
    ''' this, so position 3 shows " 0".
    ''' </summary>
    Public Sub Tab6_HScroll6_0_Change(ByVal iValue As Integer)
        '-------------------------------------------------------------------------------
        'Description: Draws of Tab6_HScroll6_0_Change Event
        'Argument   : None
        'Returns    : None
        '-------------------------------------------------------------------------------
        With MainForm
            ._Label6_3_2.Text = Str$(iValue - 3)
        End With
    End Sub

End Module
