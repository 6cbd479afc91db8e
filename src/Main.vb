''' <summary>
''' Drives the status monitor's main window: startup checks, the first printer scan and tab drawing,
''' a polling timer, close handling and the printer-selection handlers. MainForm_Initialize_Sub runs
''' first and may end the program. MainForm_Load_Sub then scans, restores the saved printer, draws
''' the tabs and starts Timer1. MainTimer1 polls the selected printer on every tenth tick and, on
''' the other ticks, brings window visibility and exit requests in line with Define.giMinForm.
''' Printer selection lives in shared Define fields: giPrtIdx, then either the USB slot and SCSI
''' values or the IP bytes, and the ji fields hold what the status tab last drew.
''' </summary>
Module Main
    ''' <summary>
    ''' Tick counter for Timer1. Each tick adds 2 and a poll runs once it reaches 20, so with the
    ''' 200 ms interval set at load a poll runs every tenth tick, about every 2 seconds.
    ''' </summary>
    Dim jiTCount1 As Integer = 0
    ''' <summary>
    ''' Set when the port layer cannot be reached. MainForm_Activate_Sub ends the program the next
    ''' time the form activates while this is True.
    ''' </summary>
    Dim jbEmgStop As Boolean = False

    ''' <summary>
    ''' Snapshot of the printer count, combined error code, printer and laminator status and
    ''' cleaning icon as last drawn on the status tab. MainTimer1 compares against it to choose a
    ''' full or a partial redraw, and every full redraw refreshes it.
    ''' </summary>
    Dim jiPrtMax As Integer
    Dim jiErrorCode As Integer
    Dim jiPrtStatus As Integer
    Dim jiLamStatus As Integer
    Dim jiCleanIcon As Integer

    Public Sub MainForm_Initialize_Sub()
        Dim iButton As Integer

        Define.gtInfo.Initialize()
        Define.gtInfoBK.Initialize()
        Define.gtGuide.Initialize()

        ' Resets all 31 scan entries (0 to 30) and the 10 printer-list entries before any scan
        ' fills them.
        For i = 0 To 30
            Define.gtScanPrinter(i).Initialize()
        Next i
        Define.gtPrinterList.Initialize()
        For i = 0 To 9
            Define.gtPrinterList.tInfo(i).Initialize()
        Next i

        ' Set Application Path
        Define.gsSystemPath = System.Environment.SystemDirectory
        Define.gsAppPath = My.Application.Info.DirectoryPath
        Define.gsAppName = My.Application.Info.AssemblyName
        ' Composed as application folder, backslash, assembly name and Define.FILE_INI, before any
        ' profile is read below.
        Define.gsIniFileName = Define.gsAppPath + "\" + Define.gsAppName + Define.FILE_INI

        ' Must run before the administrator check, which reads Define.giUserTab.
        GetProfile_UserTab()

        '//CXCMD_SetDirect() needs " PDR45CX2.dll " in the system direction.
        'If the file is not found, it is necessary to set the path.
        Dim sDrFile As String
        ' Looks in the system directory first, then for the bare file name, which resolves against
        ' the current directory. The same two-step lookup is repeated for the network library.
        sDrFile = Define.gsSystemPath & "\" & CXCMD.FILE_USBDLL
        If Not My.Computer.FileSystem.FileExists(sDrFile) Then
            sDrFile = CXCMD.FILE_USBDLL
            If Not My.Computer.FileSystem.FileExists(sDrFile) Then
                Define.gbUSBdll = False
            Else
                Define.gbUSBdll = True
            End If
        Else
            Define.gbUSBdll = True
        End If

        sDrFile = Define.gsSystemPath & "\" & CXCMD.FILE_NETDLL
        If Not My.Computer.FileSystem.FileExists(sDrFile) Then
            sDrFile = CXCMD.FILE_NETDLL
            If Not My.Computer.FileSystem.FileExists(sDrFile) Then
                Define.gbNETdll = False
            Else
                Define.gbNETdll = True
            End If
        Else
            Define.gbNETdll = True
        End If

        ' At least one of the two interface libraries must exist, otherwise the program ends here.
        If Define.gbUSBdll = False And Define.gbNETdll = False Then
            MsgBox("PDR45CX2.dll and PDR46CX2.dllis not found. Status Monitor ends.", vbOKOnly + vbCritical, CXModel.STR_TITLE)
            End
        End If

        Dim sArg As String
        Dim bTrial As Boolean
        bTrial = False
        ' A "-t" argument, in any case, skips the duplicate-instance prompt below.
        For Each sArg In My.Application.CommandLineArgs
            If (sArg.ToLower.StartsWith("-t")) Then
                bTrial = True
            End If
        Next

        If (bTrial = False) Then
            ' GetProcessesByName includes this process, so an upper bound above 0 means at least
            ' one other copy with the same name is running.
            If UBound(Diagnostics.Process.GetProcessesByName(Diagnostics.Process.GetCurrentProcess.ProcessName)) > 0 Then
                iButton = MsgBox("Status Monitor is already running. Would you like to continue?", vbOKCancel + vbQuestion, "XID8600i Status Monitor")
                If (iButton = vbCancel) Then
                    End
                End If
            End If
        End If

        'Read Command Line Argument
        Define.giCmdLineArg = 0
        ' Later arguments win: with both "-s" and "-i", whichever comes last sets giCmdLineArg (1
        ' for -s, 2 for -i).
        For Each sArg In My.Application.CommandLineArgs
            If sArg.ToLower.StartsWith("-s") Then
                Define.giCmdLineArg = 1
            End If
            If sArg.ToLower.StartsWith("-i") Then
                Define.giCmdLineArg = 2
            End If
        Next

        'Administrators Group Check
        Define.gbAdmin = My.User.IsInRole(ApplicationServices.BuiltInRole.Administrator)
        If Not Define.gbAdmin Then
            ' The prompts appear only when the USER_STARTUP entry is zero. If entries 0 to
            ' MAX_USERTAB are all zero, the user is told the monitor is display-only.
            If Define.giUserTab(Define.USER_STARTUP) = 0 Then
                Dim iAuthPermit As Integer = 0
                For i = 0 To Define.MAX_USERTAB
                    iAuthPermit = iAuthPermit + Define.giUserTab(i)
                Next i
                If (iAuthPermit = 0) Then
                    iButton = MsgBox("There is no authority to update printer setting information. Is it all right although it is only displayed?", vbOKCancel + vbQuestion, CXModel.STR_TITLE)
                    If (iButton = vbCancel) Then
                        End
                    End If
                Else
                    iButton = MsgBox("There is an authority limited to update printer setting information. Is it all right?", vbOKCancel + vbQuestion, CXModel.STR_TITLE)
                    If (iButton = vbCancel) Then
                        End
                    End If
                End If
            End If
        End If

        ' Counters and the scan-running flag start at zero. MainTimer1 skips polling while
        ' giScanRunning is above zero.
        Define.giNetErrorCount = 0
        Define.giSeqNumber = 0

        Define.giScanRunning = 0

        GetProfile_IPTable()
    End Sub

    Public Sub MainForm_Load_Sub()
        Dim i As Integer

        ' A dummy scan call probes the USB port layer. Any exception sets the stop flag before the
        ' message box, so the form's activation afterwards ends the program.
        If (Define.gbUSBdll) Then
            Dim iSlot As Integer = 0
            Dim iScsi As Integer = 0
            Try
                CXCMD.CXCMD_ScanPrinter(iSlot, iScsi)
            Catch ex As Exception
                jbEmgStop = True
                MsgBox("CX Port Manager is not found. Status Monitor ends.", vbOKOnly + vbExclamation, CXModel.STR_TITLE)
                Exit Sub
            End Try
        End If


        Define.giScanDirect = 0

        ' The IP type from the profile has to be set before Printer_Scan runs.
        Define.giScanIPv6 = GetProfile_SettingIPType()

        ' A failed scan leaves the stop flag set, so nothing below runs and the form ends when it
        ' activates.
        If (Printer_Scan() = False) Then
            jbEmgStop = True
        Else
            If Define.giPrtMax <> 0 Then
                Dim sComboPrt As String = ""
                Dim iComboPrtIndex As Integer = -1

                ' Restores the printer saved in the profile by a case-insensitive match on the
                ' combo name, taking the first match. With no match, Printer_Scan's choice of
                ' entry 0 stays in effect.
                GetProfile_PrinterName(sComboPrt)
                If Len(sComboPrt) > 0 Then
                    For i = 0 To Define.giPrtMax - 1
                        If (StrComp(Define.gtScanPrinter(i).sComboName, sComboPrt, CompareMethod.Text) = 0) Then
                            iComboPrtIndex = i
                            Exit For
                        End If
                    Next i
                    If iComboPrtIndex >= 0 Then
                        Define.giPrtIdx = iComboPrtIndex
                        ' gbComboFlg stays True while the two combos are set in code, so
                        ' MainCombo0_Click ignores these changes and does not re-query.
                        Define.gbComboFlg = True
                        MainForm.Combo0.SelectedIndex = iComboPrtIndex
                        MainForm.Combo7_1.SelectedIndex = iComboPrtIndex
                        If Define.gtScanPrinter(iComboPrtIndex).iType = Define.LIST_USB Then
                            Define.giPrinterSelectIF = Define.SEL_USB
                            Define.giSlot = Define.gtScanPrinter(iComboPrtIndex).iSlot
                            Define.giScsi = Define.gtScanPrinter(iComboPrtIndex).iSCSI
                        Else
                            Define.giPrinterSelectIF = Define.SEL_NET
                            ' IPv6 copies all 16 address bytes and IPv4 copies 4. giPrtIdx equals
                            ' iComboPrtIndex at this point.
                            If (Define.gbIPv6) Then
                                For j = 0 To 15
                                    Define.gcIPAddr(j) = Define.gtScanPrinter(Define.giPrtIdx).cIPv6Addr(j)
                                Next j
                            Else
                                For j = 0 To 3
                                    Define.gcIPAddr(j) = Define.gtScanPrinter(Define.giPrtIdx).cIPv4Addr(j)
                                Next j
                            End If
                        End If
                        Define.gsComboPrinterName = Define.gtScanPrinter(iComboPrtIndex).sComboName
                        Define.gbComboFlg = False
                    End If
                End If
            End If

            Other.Tab6_init_Draw()
            SecurityLock_Set.Tab9_Init_Draw()
            PrinterSelect.Tab7_Init_Draw()
            Laminator_Set.Tab8_Init_Draw()
            Printer_Property.Tab5_Init_Draw()
            Media_Detail.Tab4_Init_Draw()
            Card_Fix.Tab3_Init_Draw()
            Card_Retransfer.Tab2_Init_Draw()
            Condition_Set.Tab1_Init_Draw()
            Status_Display.Tab0_Init_Draw()
            ' The error-message table is built before Timer1 starts, because each poll calls
            ' CXError.GetErrorLevel and may call GetErrorMsg.
            CXError.CreateErrMsgTable()
            TaskbarIcon.CreateIcon()

            ' giSnsRetry is set to 1 before each inquiry that follows a change of printer, here
            ' and in MainTimer1, MainCmd0_2_Click and MainCombo0_Click.
            Define.giSnsRetry = 1
            GetPrinterInquiry()
            GetPrinterStatus(Define.giResult, Define.giStatus)

            MainForm.SSTab1.SelectedIndex = Define.TABS_STATUS
            GetPrinterInfomation()
            Status_Display.Tab0_Draw()

            ' The first snapshot matches what Tab0_Draw just showed, so the first poll only needs
            ' a partial redraw unless something has changed.
            jiPrtMax = Define.giPrtMax
            jiErrorCode = Define.giResult + Define.giLamiResult
            jiPrtStatus = Define.giStatus
            jiLamStatus = Define.giLamiStatus
            jiCleanIcon = Define.gtInfo.iCleanIcon

            MainForm.Visible = True

            ' "-s" starts hidden in the taskbar. "-i" opens the printer-select tab instead of the
            ' status tab.
            If (Define.giCmdLineArg = 1) Then
                TaskbarIcon.iconMenu_Change(Define.DISP_MINI)
            Else
                If (Define.giCmdLineArg = 2) Then
                    MainForm.SSTab1.SelectedIndex = Define.TABS_SELECT
                    GetPrinterInfomation()
                    PrinterSelect.Tab7_Draw()
                    Define.giMinForm = Define.DISP_NORMAL
                Else
                    Define.giMinForm = Define.DISP_NORMAL
                End If
            End If

            jbEmgStop = False

            MainForm.Timer1.Interval = 200
            MainForm.Timer1.Enabled = True

        End If

    End Sub

    Public Sub MainForm_Activate_Sub()
        If (jbEmgStop = True) Then
            End
        End If
    End Sub


    ''' <summary>
    ''' bUnloadMode True means a close that asks for confirmation. Timer1 is paused while the box is
    ''' open. Yes disposes the icon, clears gbCmdWait and saves the settings and IP table. No
    ''' cancels the close and restarts the timer.
    ''' </summary>
    Public Sub MainForm_Closing_Sub(ByRef bCancel As Boolean, ByVal bUnloadMode As Boolean)
        If (bUnloadMode = True) Then
            Dim iButton As Integer
            MainForm.Timer1.Enabled = False
            iButton = MsgBox("Would you like to end Status Monitor?", vbYesNo + vbQuestion, CXModel.STR_TITLE)
            If (iButton = vbYes) Then
                TaskbarIcon.Dispose()
                Define.gbCmdWait = False
                PutProfile_SettingPrinter()
                PutProfile_IPTable()
            Else
                bCancel = True
                MainForm.Timer1.Enabled = True
            End If
        Else
            TaskbarIcon.Dispose()
        End If
    End Sub

    Public Sub MainForm_Closed_Sub()
        End
    End Sub

    Public Sub MainTimer1()
        Dim iErrLevel As Integer
        ' Only every tenth tick polls. The other ticks fall through to the visibility and exit
        ' handling in the Else branch.
        jiTCount1 = jiTCount1 + 2
        If (jiTCount1 >= 20) Then
            jiTCount1 = 0
            ' The counter is already reset, so a skipped poll waits another ten ticks.
            If Define.gbCmdWait = True Then
                Exit Sub
            End If
            If Define.giScanRunning > 0 Then
                Exit Sub
            End If

            Dim GetPort As Integer

            ' GetPort 0 means a scan found nothing, 1 means a scan just found printers, and 2
            ' means printers were already known.
            GetPort = 0
            If (Define.giPrtMax = 0) Then
                Printer_Scan()
                If (Define.giPrtMax <> 0) Then
                    GetPort = 1
                    GetPrinterInquiry()
                    Define.giSnsRetry = 1
                End If
            Else
                GetPort = 2
            End If


            If (Define.giPrtMax <> 0) Then
                GetPrinterStatus(Define.giResult, Define.giStatus)
                If ((MainForm.Visible = True) And (MainForm.SSTab1.SelectedIndex = Define.TABS_STATUS)) Then
                    GetPrinterInfomation()
                End If
                If ((GetPort = 1) And (MainForm.Visible = True) And (MainForm.SSTab1.SelectedIndex = Define.TABS_SELECT)) Then
                    GetPrinterInfomation()
                    PrinterSelect.Tab7_Draw()
                End If
            End If

            ' With no printer, result and status are cleared so no stale error is drawn. The
            ' select tab is redrawn when GetPort is nonzero, which skips that redraw when a scan
            ' has just found nothing.
            If (Define.giPrtMax = 0) Then
                Define.giResult = 0
                Define.giStatus = 0
                If ((GetPort <> 0) And (MainForm.Visible = True) And (MainForm.SSTab1.SelectedIndex = Define.TABS_SELECT)) Then
                    PrinterSelect.Tab7_Draw()
                End If
            End If

            If (Define.giResult < 0) Then
                Dim iErrCode As Integer
                ' Negates the result and keeps its upper 16 bits. For example, -&H2010005 becomes
                ' &H2010000, which matches below and sets the printer count to 0, so the next poll
                ' rescans.
                iErrCode = (-Define.giResult) And &HFFFF0000
                If (iErrCode = &H2010000) Or (iErrCode = &H2020000) Or (Define.giResult = -&H2000004) Or (Define.giResult = -&H9000002) Then
                    Define.giPrtMax = 0
                End If
                iErrLevel = CXError.GetErrorLevel(Define.giResult)
            Else
                iErrLevel = 0
            End If

            If (MainForm.Visible = True) Then
                If (MainForm.SSTab1.SelectedIndex = Define.TABS_STATUS) Then
                    ' A full redraw happens when any snapshot value differs or the error level is
                    ' 4 or more; otherwise only the variable parts are drawn. Summing giResult and
                    ' giLamiResult lets one compare cover both codes.
                    If ((jiErrorCode <> Define.giResult + Define.giLamiResult) Or (jiPrtStatus <> Define.giStatus) Or (jiLamStatus <> Define.giLamiStatus) Or (jiPrtMax <> Define.giPrtMax) Or (jiCleanIcon <> Define.gtInfo.iCleanIcon) Or (iErrLevel >= 4)) Then
                        Status_Display.Tab0_Draw()
                        jiPrtMax = Define.giPrtMax
                        jiErrorCode = Define.giResult + Define.giLamiResult
                        jiPrtStatus = Define.giStatus
                        jiLamStatus = Define.giLamiStatus
                        jiCleanIcon = Define.gtInfo.iCleanIcon
                    Else
                        Status_Display.Tab0_Variable_Draw()
                    End If
                End If
            Else
                ' While the window is hidden, an error level of 3 or more brings it back on the
                ' status tab and redraws it in full.
                If (iErrLevel >= 3) Then
                    MainForm.Visible = True
                    MainForm.SSTab1.SelectedIndex = Define.TABS_STATUS
                    Define.giMinForm = Define.DISP_NORMAL
                    Status_Display.Tab0_Draw()
                    jiPrtMax = Define.giPrtMax
                    jiErrorCode = Define.giResult + Define.giLamiResult
                    jiPrtStatus = Define.giStatus
                    jiLamStatus = Define.giLamiStatus
                    jiCleanIcon = Define.gtInfo.iCleanIcon
                End If
            End If

            ' At level 4 or above the error text is shown in a modal box. Timer1 is off while the
            ' box is open, so no tick runs during it.
            If (iErrLevel >= 4) Then
                MainForm.Timer1.Enabled = False
                Dim sErrMsg As String
                sErrMsg = ""
                CXError.GetErrorMsg(Define.giResult, sErrMsg)
                MsgBox(sErrMsg, vbOKOnly + vbCritical, CXModel.STR_TITLE)
                MainForm.Timer1.Enabled = True
            End If

        Else
            ' DISP_END asks for an exit from the timer. It runs the same confirmation as a user
            ' close. A cancel leaves the flag True and restores giMinForm to DISP_NORMAL.
            If (Define.giMinForm = Define.DISP_END) Then
                Dim bCancel As Boolean
                MainForm.Timer1.Enabled = False
                MainForm_Closing_Sub(bCancel, True)
                If (bCancel = False) Then
                    MainForm_Closed_Sub()
                    Exit Sub
                Else
                    Define.giMinForm = Define.DISP_NORMAL
                    MainForm.Timer1.Enabled = True
                End If
            End If

            ' DISP_NORMAL means the window should be shown and DISP_MINI means hidden. This branch
            ' brings the form's visibility in line with that.
            If (MainForm.Visible = False) Then
                If (Define.giMinForm = Define.DISP_NORMAL) Then
                    MainForm.Visible = True
                    ' Setting the counter to 20 makes the next tick run a poll at once, so the
                    ' window does not show stale data.
                    jiTCount1 = 20
                End If
            Else
                If (Define.giMinForm = Define.DISP_MINI) Then
                    MainForm.Visible = False
                End If
            End If
        End If
    End Sub

    Public Sub MainTimer2()
        ' Fired 10 ms after a failed scan. It clears gbCmdWait and disables itself, so it runs
        ' only once.
        Define.gbCmdWait = False
        MainForm.Timer2.Enabled = False
    End Sub

    Public Sub MainTab_Click()
        ' Inquiry, status and information are refreshed before any tab is drawn.
        GetPrinterInquiry()
        GetPrinterStatus(Define.giResult, Define.giStatus)
        GetPrinterInfomation()
        Select Case (MainForm.SSTab1.SelectedIndex)
            Case Define.TABS_STATUS
                ' With more than one printer, a combo that shows a different entry from giPrtIdx
                ' is brought back to giPrtIdx, unless it has no selection.
                If (Define.giPrtMax > 1) And (MainForm.Combo0.SelectedIndex <> Define.giPrtIdx) Then
                    If MainForm.Combo0.SelectedIndex >= 0 Then
                        MainForm.Combo0.SelectedIndex = Define.giPrtIdx
                    End If
                End If
                Status_Display.Tab0_Draw()

                ' A full status draw refreshes the snapshot, so the next poll compares against
                ' what is now on screen.
                jiPrtMax = Define.giPrtMax
                jiErrorCode = Define.giResult + Define.giLamiResult
                jiPrtStatus = Define.giStatus
                jiLamStatus = Define.giLamiStatus
                jiCleanIcon = Define.gtInfo.iCleanIcon

            Case Define.TABS_SETTING
                Condition_Set.Tab1_Draw()

            Case Define.TABS_RETRANSF
                Card_Retransfer.Tab2_Draw()

            Case Define.TABS_CARDFIX
                Card_Fix.Tab3_Draw()

            Case Define.TABS_MEDIA
                Media_Detail.Tab4_Draw()

            Case Define.TABS_PROPERTY
                Printer_Property.Tab5_Draw()

            Case Define.TABS_OTHER
                Other.Tab6_Draw()

            Case Define.TABS_SELECT
                If (Define.giPrtMax > 1) And (MainForm.Combo7_1.SelectedIndex <> Define.giPrtIdx) Then
                    If MainForm.Combo7_1.SelectedIndex >= 0 Then
                        MainForm.Combo7_1.SelectedIndex = Define.giPrtIdx
                    End If
                End If
                PrinterSelect.Tab7_Draw()

            Case Define.TABS_LAMINATE
                Laminator_Set.Tab8_Draw()

            Case Define.TABS_SECLOCK
                SecurityLock_Set.Tab9_Draw()

        End Select

    End Sub

    Public Sub MainMini_Click()
        TaskbarIcon.iconMenu_Change(Define.DISP_MINI)
    End Sub

    '-------------------------------------------------------------------------------
    Public Function Printer_Scan() As Boolean
        ' A return of -1 from GetScanPrinter is the only case that fails. Otherwise, entry 0 of
        ' the new list is selected and the interface comes from its type.
        If (GetScanPrinter() = -1) Then
            ' No poll may ask again while the box is open, and the stop flag is set before it, so
            ' the form's activation when the box closes ends the program.
            MainForm.Timer1.Enabled = False
            jbEmgStop = True
            MsgBox("CX Port Manager is not found. Status Monitor ends.", vbOKOnly + vbExclamation, CXModel.STR_TITLE)
            MainForm.Timer2.Interval = 10
            MainForm.Timer2.Enabled = True
            Return (False)
        End If

        ' gbComboFlg stays True until the end, so the SelectedIndex changes below do not run
        ' MainCombo0_Click.
        Define.gbComboFlg = True
        jbEmgStop = False
        Define.giPrtIdx = 0
        MainForm.Combo0.SelectedIndex = 0
        MainForm.Combo7_1.SelectedIndex = 0

        If Define.giPrtMax <> 0 Then
            If Define.gtScanPrinter(Define.giPrtIdx).iType = Define.LIST_USB Then
                Define.giPrinterSelectIF = Define.SEL_USB
                Define.giSlot = Define.gtScanPrinter(Define.giPrtIdx).iSlot
                Define.giScsi = Define.gtScanPrinter(Define.giPrtIdx).iSCSI
            Else
                Define.giPrinterSelectIF = Define.SEL_NET
                If (Define.gbIPv6) Then
                    Dim j As Integer
                    For j = 0 To 15
                        Define.gcIPAddr(j) = Define.gtScanPrinter(Define.giPrtIdx).cIPv6Addr(j)
                    Next j
                Else
                    Dim j As Integer
                    For j = 0 To 3
                        Define.gcIPAddr(j) = Define.gtScanPrinter(Define.giPrtIdx).cIPv4Addr(j)
                    Next j
                End If
            End If
            ' Only with at least one printer does gsComboPrinterName change; with none it keeps
            ' its old value.
            Define.gsComboPrinterName = Define.gtScanPrinter(Define.giPrtIdx).sComboName
        Else
            ' SEL_NOP marks that no printer is selected, so no interface can be used.
            Define.giPrinterSelectIF = Define.SEL_NOP
        End If
        Define.gbComboFlg = False

        Return (True)
    End Function
    '-------------------------------------------------------------------------------


    Public Sub MainCmd0_2_Click()
        ' Rescans after confirmation, but queries the printer and redraws only when the printer
        ' count differs from the snapshot. The same count with different printers leaves the
        ' display alone.
        If (MsgBox("Would you like to refresh the status of Online Printers?", vbOKCancel + vbQuestion, CXModel.STR_TITLE) = vbOK) Then
            Printer_Scan()
            If (jiPrtMax <> Define.giPrtMax) Then
                If (Define.giPrtMax = 0) Then
                    ' No printers left: result and status are cleared so the status tab draws no
                    ' leftover error.
                    Define.giResult = 0
                    Define.giStatus = 0
                Else
                    Define.giSnsRetry = 1
                    GetPrinterInquiry()
                    GetPrinterStatus(Define.giResult, Define.giStatus)
                    GetPrinterInfomation()
                End If
                Status_Display.Tab0_Draw()

                jiPrtMax = Define.giPrtMax
                jiErrorCode = Define.giResult + Define.giLamiResult
                jiPrtStatus = Define.giStatus
                jiLamStatus = Define.giLamiStatus
                jiCleanIcon = Define.gtInfo.iCleanIcon

            End If
        End If
    End Sub

    Public Sub MainCombo0_Click()
        ' Runs only for the user's choices; code that sets the combo raises gbComboFlg first. The
        ' new index picks USB slot/SCSI or IP bytes, then the printer is re-queried and the status
        ' tab is redrawn in full.
        If (Define.gbComboFlg = False) Then
            Define.giPrtIdx = MainForm.Combo0.SelectedIndex

            If Define.gtScanPrinter(Define.giPrtIdx).iType = Define.LIST_USB Then
                Define.giPrinterSelectIF = Define.SEL_USB
                Define.giSlot = Define.gtScanPrinter(Define.giPrtIdx).iSlot
                Define.giScsi = Define.gtScanPrinter(Define.giPrtIdx).iSCSI
            Else
                Define.giPrinterSelectIF = Define.SEL_NET
                If (Define.gbIPv6) Then
                    Dim j As Integer
                    For j = 0 To 15
                        Define.gcIPAddr(j) = Define.gtScanPrinter(Define.giPrtIdx).cIPv6Addr(j)
                    Next j
                Else
                    Dim j As Integer
                    For j = 0 To 3
                        Define.gcIPAddr(j) = Define.gtScanPrinter(Define.giPrtIdx).cIPv4Addr(j)
                    Next j
                End If
            End If
            Define.gsComboPrinterName = Define.gtScanPrinter(Define.giPrtIdx).sComboName
            Define.giSnsRetry = 1
            GetPrinterInquiry()
            GetPrinterStatus(Define.giResult, Define.giStatus)
            GetPrinterInfomation()
            Status_Display.Tab0_Draw()

            ' The snapshot is refreshed after the full draw, so the next poll only redraws what
            ' has changed.
            jiPrtMax = Define.giPrtMax
            jiErrorCode = Define.giResult + Define.giLamiResult
            jiPrtStatus = Define.giStatus
            jiLamStatus = Define.giLamiStatus
            jiCleanIcon = Define.gtInfo.iCleanIcon

        End If
    End Sub

End Module
