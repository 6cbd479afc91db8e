' Drives the printer selection tab of MainForm by moving data between shared global printer
' records and the tab's controls. Tab7_Draw fills the controls from gtInfo and sets which ones are
' enabled. Tab7_Cmd7_Click reads the edited controls back into gtInfo and then calls
' PutPrinterStatus. Choosing or scanning a printer sets giPrinterSelectIF plus either
' giSlot/giScsi or gcIPAddr, then calls GetPrinterInquiry, GetPrinterStatus, GetPrinterInfomation
' and Tab7_Draw in that order. Tab7_Draw therefore shows the data just read. The DHCP and IPSec
' helper subs set checked and enabled states for both the drawing path and the apply path.
Option Compare Text
Option Strict Off
Option Explicit On

''' <summary>
''' Every routine here works on the single MainForm and on global state, and none returns a value.
''' Failures from device calls are reported only through message boxes.
''' </summary>
Module PrinterSelect

    '
    '   Initialize printer selection area
    '
    '    Args:
    '        none
    '    Returns:
    '        none
    Sub Tab7_Init_Draw() 'Initial printer selction area

        'Session Timeout
        MainForm.Combo7_2.Items.Clear()
        ' The position of each item is the stored value. Tab7_Draw sets SelectedIndex from
        ' gtInfo.iSessionTimeout, and apply writes SelectedIndex back, so 2 means "20min" and 0
        ' means "None". The Clear above keeps repeated initialisation from adding the items twice.
        MainForm.Combo7_2.Items.Add("None")
        MainForm.Combo7_2.Items.Add("10min")
        MainForm.Combo7_2.Items.Add("20min")
        MainForm.Combo7_2.Items.Add("30min")
        MainForm.Combo7_2.Items.Add("60min")

        'IP Address, DHCP, IPSec, Sync Time, IPv6 Config
        If gbAdmin = False And giUserTab(USER_SELECT) = 0 Then
            ' A non-admin user whose USER_SELECT entry is 0 loses these buttons at start-up.
            ' Tab7_Draw retests Command7_3 with the same condition, and PrinterSelect_IPSec0_Click
            ' manages Command7_2 from then on.
            MainForm.Command7_2.Enabled = False
            MainForm.Command7_3.Enabled = False
            MainForm.MainForm_ButtonsListTab7(0).Enabled = False
        End If

    End Sub

    '
    '   Drawing printer selection area
    '
    '    Args:
    '        none
    '    Returns:
    '        none
    Sub Tab7_Draw() '                                              Draw

        'IPv4 or IPv6
        If (giScanIPv6 = 0) Then
            ' The IPv4/IPv6 scan radios follow giScanIPv6, which PrinterSelect_Scan_Click sets; 0
            ' selects IPv4.
            MainForm.MainForm_RadioButtonListTab7_5(0).Checked = True
            MainForm.MainForm_RadioButtonListTab7_5(1).Checked = False
        Else
            MainForm.MainForm_RadioButtonListTab7_5(0).Checked = False
            MainForm.MainForm_RadioButtonListTab7_5(1).Checked = True
        End If

        ' With no scanned printers, every field is blanked and every control disabled, then the
        ' sub returns early. Nothing below it touches gtInfo in this case.
        If giPrtMax = 0 Then '                                     No printer information
            MainForm.MainForm_TextBoxListTab7(0).Text = ""
            MainForm.MainForm_RadioButtonListTab7_1(0).Checked = False '              Printre IF - SCSI
            MainForm.MainForm_RadioButtonListTab7_1(1).Checked = False '              Printre IF - Ethernet
            MainForm.MainForm_RadioButtonListTab7_2(0).Checked = False '              DHCPv4 - Off
            MainForm.MainForm_RadioButtonListTab7_2(1).Checked = False '              DHCPv4 - On
            MainForm.MainForm_TextBoxListTab7(1).Text = ""
            MainForm.MainForm_TextBoxListTab7(2).Text = ""
            MainForm.MainForm_TextBoxListTab7(3).Text = ""
            MainForm.Tab7_Lbl3Array(6).Text = ""
            MainForm.Combo7_2.SelectedIndex = -1
            MainForm.Tab7_Lbl4Array(2).Text = ""
            MainForm.MainForm_RadioButtonListTab7_3(0).Checked = False '              IPSec - Off
            MainForm.MainForm_RadioButtonListTab7_3(1).Checked = False '              IPSec - On
            MainForm.MainForm_RadioButtonListTab7_4(0).Checked = False '              IPSec type - AH
            MainForm.MainForm_RadioButtonListTab7_4(1).Checked = False '              IPSec type - ESP
            MainForm.MainForm_RadioButtonListTab7_6(0).Checked = False '              IPv6 Config - Auto
            MainForm.MainForm_RadioButtonListTab7_6(1).Checked = False '              IPv6 Config - Manual
            MainForm.MainForm_RadioButtonListTab7_1(0).Enabled = False '              Printre IF - SCSI
            MainForm.MainForm_RadioButtonListTab7_1(1).Enabled = False '              Printre IF - Ethernet
            MainForm.MainForm_RadioButtonListTab7_2(0).Enabled = False '              DHCPv4 - Off
            MainForm.MainForm_RadioButtonListTab7_2(1).Enabled = False '              DHCPv4 - On
            MainForm.Tab7_Lbl3Array(0).Enabled = False
            MainForm.Tab7_Lbl3Array(1).Enabled = False
            MainForm.Tab7_Lbl3Array(2).Enabled = False
            ' Passing 0 disables the three address boxes emptied above and shades them with the
            ' read-only color.
            PrinterSelect_DHCPv4_Click(0)
            MainForm.Tab7_Lbl3Array(5).Enabled = False
            MainForm.Tab7_Lbl3Array(6).Enabled = False
            MainForm.Combo7_2.Enabled = False
            MainForm.Combo7_2.BackColor = ColorTranslator.FromOle(RGB(192, 255, 255))
            MainForm.MainForm_RadioButtonListTab7_3(0).Enabled = False '              IPSec - Off
            MainForm.MainForm_RadioButtonListTab7_3(1).Enabled = False '              IPSec - On
            MainForm.MainForm_RadioButtonListTab7_4(0).Enabled = False '              IPSec type - AH
            MainForm.MainForm_RadioButtonListTab7_4(1).Enabled = False '              IPSec type - ESP
            MainForm.Command7_2.Enabled = False
            MainForm.Command7_3.Enabled = False
            MainForm.MainForm_RadioButtonListTab7_6(0).Enabled = False '              IPv6 Config - Auto
            MainForm.MainForm_RadioButtonListTab7_6(1).Enabled = False '              IPv6 Config - Manual
            MainForm.Command7_4.Enabled = False
            Exit Sub
        End If

        '                                                          Printer Interface
        If (giPrinterSelectIF = SEL_NET) Then
            MainForm.MainForm_RadioButtonListTab7_1(0).Enabled = False '              Printre IF - SCSI
            MainForm.MainForm_RadioButtonListTab7_1(1).Enabled = False '              Printre IF - Ethernet
            MainForm.MainForm_RadioButtonListTab7_2(0).Enabled = False '              DHCPv4 - Off
            MainForm.MainForm_RadioButtonListTab7_2(1).Enabled = False '              DHCPv4 - On
            MainForm.Tab7_Lbl3Array(0).Enabled = False
            MainForm.Tab7_Lbl3Array(1).Enabled = False
            MainForm.Tab7_Lbl3Array(2).Enabled = False
            MainForm.MainForm_TextBoxListTab7(0).BackColor = SystemColors.Window
            ' Forces the address boxes read-only whatever gtInfo.iDHCP says, because these
            ' settings are not applied for SEL_NET.
            PrinterSelect_DHCPv4_Click(0)
            MainForm.Tab7_Lbl3Array(5).Enabled = True
            MainForm.Tab7_Lbl3Array(6).Enabled = True
            MainForm.Combo7_2.Enabled = False
            MainForm.Combo7_2.BackColor = ColorTranslator.FromOle(RGB(192, 255, 255))
            MainForm.MainForm_RadioButtonListTab7_3(0).Enabled = False '              IPSec - Off
            MainForm.MainForm_RadioButtonListTab7_3(1).Enabled = False '              IPSec - On
            MainForm.MainForm_RadioButtonListTab7_4(0).Enabled = False '              IPSec type - AH
            MainForm.MainForm_RadioButtonListTab7_4(1).Enabled = False '              IPSec type - ESP
            MainForm.Command7_2.Enabled = False
            ' Uses the same permission test as Tab7_Init_Draw, so an ordinary user without
            ' USER_SELECT rights never gets Command7_3 back here.
            If gbAdmin = False And giUserTab(USER_SELECT) = 0 Then
                MainForm.Command7_3.Enabled = False
            Else
                MainForm.Command7_3.Enabled = True
            End If
            MainForm.MainForm_RadioButtonListTab7_6(0).Enabled = False '              IPv6 Config - Auto
            MainForm.MainForm_RadioButtonListTab7_6(1).Enabled = False '              IPv6 Config - Manual
            MainForm.Command7_4.Enabled = True
        Else
            ' On the local interface all settings become editable, including the session timeout
            ' combo, which gets its normal background back.
            MainForm.MainForm_RadioButtonListTab7_1(0).Enabled = True '               Printre IF - SCSI
            MainForm.MainForm_RadioButtonListTab7_1(1).Enabled = True '               Printre IF - Ethernet
            MainForm.MainForm_RadioButtonListTab7_2(0).Enabled = True '               DHCPv4 - Off
            MainForm.MainForm_RadioButtonListTab7_2(1).Enabled = True '               DHCPv4 - On
            MainForm.Tab7_Lbl3Array(0).Enabled = True
            MainForm.Tab7_Lbl3Array(1).Enabled = True
            MainForm.Tab7_Lbl3Array(2).Enabled = True
            MainForm.MainForm_TextBoxListTab7(0).BackColor = SystemColors.Window
            ' The address boxes follow the stored DHCP flag. For example, iDHCP = 1 enables boxes
            ' 1 to 3 with the window background, and iDHCP = 0 shades them.
            PrinterSelect_DHCPv4_Click(gtInfo.iDHCP)
            MainForm.Tab7_Lbl3Array(5).Enabled = False
            MainForm.Tab7_Lbl3Array(6).Enabled = False
            MainForm.Combo7_2.Enabled = True
            MainForm.Combo7_2.BackColor = SystemColors.Window
            MainForm.MainForm_RadioButtonListTab7_3(0).Enabled = True '               IPSec - Off
            MainForm.MainForm_RadioButtonListTab7_3(1).Enabled = True '               IPSec - On
            MainForm.MainForm_RadioButtonListTab7_4(0).Enabled = True '               IPSec type - AH
            MainForm.MainForm_RadioButtonListTab7_4(1).Enabled = True '               IPSec type - ESP
            If gbAdmin = False And giUserTab(USER_SELECT) = 0 Then
                MainForm.Command7_3.Enabled = False
            Else
                MainForm.Command7_3.Enabled = True
            End If
            MainForm.MainForm_RadioButtonListTab7_6(0).Enabled = True '               IPv6 Config - Auto
            MainForm.MainForm_RadioButtonListTab7_6(1).Enabled = True '               IPv6 Config - Manual
            MainForm.Command7_4.Enabled = True
        End If

        '                                                          Printer Host Name
        Dim sBuff As String = ""
        Dim ii As Integer
        ' The host name is held as up to 10 character codes and is zero-terminated when shorter.
        ' Reading stops at the first 0, so codes for "PRN" followed by 0 give "PRN". A full
        ' 10-character name has no terminator, and the loop ends at index 9.
        For ii = 0 To 9
            If gtInfo.cPrinterName(ii) = 0 Then Exit For
            sBuff = sBuff & Chr(gtInfo.cPrinterName(ii))
        Next
        MainForm.MainForm_TextBoxListTab7(0).Text = sBuff


        '                                                          Printer Interface
        If gtInfo.iHostIF = 0 Then
            MainForm.MainForm_RadioButtonListTab7_1(0).Checked = True
            MainForm.MainForm_RadioButtonListTab7_1(1).Checked = False
        Else
            MainForm.MainForm_RadioButtonListTab7_1(1).Checked = True
            MainForm.MainForm_RadioButtonListTab7_1(0).Checked = False
        End If

        '                                                          DHCP
        If gtInfo.iDHCP = 0 Then
            MainForm.MainForm_RadioButtonListTab7_2(0).Checked = True
            MainForm.MainForm_RadioButtonListTab7_2(1).Checked = False
        Else
            MainForm.MainForm_RadioButtonListTab7_2(1).Checked = True
            MainForm.MainForm_RadioButtonListTab7_2(0).Checked = False
        End If

        '                                                          IP Address
        sBuff = ""
        ' sBuff is reset before each conversion, and the routine's text is read back from it after
        ' the call.
        IPv4ToStringSp(gtInfo.cIPv4Addr, sBuff)
        MainForm.MainForm_TextBoxListTab7(1).Text = sBuff

        '                                                          Subnet Mask
        sBuff = ""
        IPv4ToStringSp(gtInfo.cIPv4NetMask, sBuff)
        MainForm.MainForm_TextBoxListTab7(2).Text = sBuff

        '                                                          Default Gateway
        sBuff = ""
        IPv4ToStringSp(gtInfo.cIPv4Gateway, sBuff)
        MainForm.MainForm_TextBoxListTab7(3).Text = sBuff

        '                                                          Session timeout
        If gtInfo.iSessionTimeout < 0 Or MainForm.Combo7_2.Items.Count <= gtInfo.iSessionTimeout Then
            gtInfo.iSessionTimeout = 0
        End If

        '                                                          IPv6 Address
        If giPrinterSelectIF = SEL_NET Then '                  Printer Interface
            If gbIPv6 = False Then '                           IPv4 mode
                sBuff = ""
                IPv4ToStringSp(gtInfo.cIPv4Addr, sBuff)
                MainForm.Tab7_Lbl3Array(6).Text = sBuff
                If gtInfo.iDHCP = 0 Then
                    MainForm.MainForm_TextBoxListTab7(1).Text = ""
                End If
            Else '                                             IPv6 mode
                MainForm.Tab7_Lbl3Array(6).Text = ""
                MainForm.MainForm_TextBoxListTab7(1).Text = ""
                MainForm.MainForm_TextBoxListTab7(2).Text = ""
                MainForm.MainForm_TextBoxListTab7(3).Text = ""
            End If
        Else '                                                 Ethernet
            MainForm.Tab7_Lbl3Array(6).Text = ""
        End If

        '                                                          Session timeout
        MainForm.Combo7_2.SelectedIndex = gtInfo.iSessionTimeout

        '                                                          MAC Address
        Dim ss As String
        sBuff = ""
        ' Formats the six MAC bytes as two-digit uppercase hex joined by dashes, padding single
        ' digits. For example, bytes 0x0, 0x1A, ... become "00-1A-...", with no dash after the
        ' last byte.
        For ii = 0 To 5
            ss = Hex(gtInfo.cMACAddr(ii))
            If Len(ss) = 1 Then ss = "0" & ss
            If (ii <> 5) Then
                sBuff = sBuff & ss & "-"
            Else
                sBuff = sBuff & ss
            End If
        Next
        MainForm.Tab7_Lbl4Array(2).Text = sBuff

        ' Keeps the IPSec mode as read from the printer. Apply compares against it to decide
        ' whether SetIPSecMode(0) must be sent when the user switches IPSec off.
        giPrevIPSecMode = gtInfo.iIPSecMode
        '                                                          IPSec mode ON/OFF
        PrinterSelect_IPSec0_Click(gtInfo.iIPSecMode)


        '                                                          IPSec mode
        PrinterSelect_IPSec_Type()

        '                                                          IPv6 Config
        If gtInfo.iIPv6Config = 0 Then
            ' A value of 0 selects Auto and any other value selects Manual, matching what apply
            ' writes.
            MainForm.MainForm_RadioButtonListTab7_6(0).Checked = True
            MainForm.MainForm_RadioButtonListTab7_6(1).Checked = False
        Else
            MainForm.MainForm_RadioButtonListTab7_6(1).Checked = True
            MainForm.MainForm_RadioButtonListTab7_6(0).Checked = False
        End If

    End Sub

    '
    '   Applying the displayed value
    '
    '    Args:
    '        none
    '    Returns:
    '        none
    Sub Tab7_Cmd7_Click() '                                        Apply

        ' iRet holds each status code in turn, from address parsing, SetIPSecMode and
        ' PutPrinterStatus.
        Dim iRet As Integer
        ' These are four-byte buffers (indices 0 to 3) for the parsed IP address, subnet mask and
        ' gateway. They are copied into gtInfo only after all three pass the checks.
        Dim sMbuff(3) As Byte
        Dim sSbuff(3) As Byte
        Dim sGbuff(3) As Byte
        Dim stData As String = ""

        Dim sBuff As String
        Dim iLen As Integer
        Dim ii As Integer

        '                                                          Printer Host Name
        sBuff = Trim(MainForm.MainForm_TextBoxListTab7(0).Text)
        ' The trimmed name's first 10 characters are stored as character codes, and the remaining
        ' slots are zeroed so that old trailing characters are overwritten. For example, "AB"
        ' becomes 65, 66, 0, ..., 0. Longer names are cut at 10. The name is written before any
        ' address check, so an early return below leaves it changed in gtInfo without a call to
        ' PutPrinterStatus.
        iLen = Len(sBuff)
        For ii = 0 To 9
            If ii < iLen Then
                gtInfo.cPrinterName(ii) = Asc(Mid(sBuff, ii + 1, 1))
            Else
                gtInfo.cPrinterName(ii) = 0
            End If
        Next

        ' Network settings are copied only on this path. For SEL_NET only the host name has
        ' changed when PutPrinterStatus is called.
        If giPrinterSelectIF = SEL_USB Then '        Ethernet

            '                                                      IP Address
            sBuff = Trim(MainForm.MainForm_TextBoxListTab7(1).Text)
            ' A negative return from StringToIPv4 aborts only when the DHCP "On" radio is checked.
            ' Otherwise the failure is ignored, and the buffer is still copied into gtInfo below.
            iRet = StringToIPv4(sMbuff, sBuff, 255)
            If MainForm.MainForm_RadioButtonListTab7_2(1).Checked = True And iRet < 0 Then
                ' The message shows the box's untrimmed text so the user sees exactly what was
                ' typed.
                MsgBox("Invalid input paramter. Please confirm input paramter." & Chr(13) & "Details:" & "<IP Address>" & MainForm.MainForm_TextBoxListTab7(1).Text, MsgBoxStyle.Exclamation + MsgBoxStyle.OkOnly, STR_TITLE)
                Exit Sub
            End If

            '                                                      Subnet Mask
            sBuff = Trim(MainForm.MainForm_TextBoxListTab7(2).Text)
            iRet = StringToIPv4(sSbuff, sBuff, 255)
            If MainForm.MainForm_RadioButtonListTab7_2(1).Checked = True And iRet < 0 Then
                MsgBox("Invalid input paramter. Please confirm input paramter." & Chr(13) & "Details:" & "<Sub Net Mask>" & MainForm.MainForm_TextBoxListTab7(2).Text, MsgBoxStyle.Exclamation + MsgBoxStyle.OkOnly, STR_TITLE)
                Exit Sub
            End If

            '                                                      Default Gateway
            sBuff = Trim(MainForm.MainForm_TextBoxListTab7(3).Text)
            iRet = StringToIPv4(sGbuff, sBuff, 255)
            If MainForm.MainForm_RadioButtonListTab7_2(1).Checked = True And iRet < 0 Then
                MsgBox("Invalid input paramter. Please confirm input paramter." & Chr(13) & "Details:" & "<Default Gateway>" & MainForm.MainForm_TextBoxListTab7(3).Text, MsgBoxStyle.Exclamation + MsgBoxStyle.OkOnly, STR_TITLE)
                Exit Sub
            End If

            '                                                      Printer Interface
            If MainForm.MainForm_RadioButtonListTab7_1(0).Checked = True Then
                gtInfo.iHostIF = 0
            Else
                gtInfo.iHostIF = 1
            End If

            '                                                      DHCP
            If MainForm.MainForm_RadioButtonListTab7_2(0).Checked = True Then
                gtInfo.iDHCP = 0
            Else
                gtInfo.iDHCP = 1
            End If

            '                                                      IP Address
            gtInfo.cIPv4Addr(0) = sMbuff(0)
            gtInfo.cIPv4Addr(1) = sMbuff(1)
            gtInfo.cIPv4Addr(2) = sMbuff(2)
            gtInfo.cIPv4Addr(3) = sMbuff(3)

            '                                                      Subnet Mask
            gtInfo.cIPv4NetMask(0) = sSbuff(0)
            gtInfo.cIPv4NetMask(1) = sSbuff(1)
            gtInfo.cIPv4NetMask(2) = sSbuff(2)
            gtInfo.cIPv4NetMask(3) = sSbuff(3)

            '                                                      Default Gateway
            gtInfo.cIPv4Gateway(0) = sGbuff(0)
            gtInfo.cIPv4Gateway(1) = sGbuff(1)
            gtInfo.cIPv4Gateway(2) = sGbuff(2)
            gtInfo.cIPv4Gateway(3) = sGbuff(3)

            '                                                      Session timeout
            gtInfo.iSessionTimeout = MainForm.Combo7_2.SelectedIndex

            '                                                      IPSec mode ON/OFF
            If MainForm.MainForm_RadioButtonListTab7_3(0).Checked = True Then ''          off
                gtInfo.iIPSecMode = 0
            Else '                                                 on
                gtInfo.iIPSecMode = 1
            End If

            '                                                      IPSec mode
            If MainForm.MainForm_RadioButtonListTab7_4(0).Checked = True Then
                ' AH maps to 1, ESP to 2, and no choice to 0. These are the same codes
                ' PrinterSelect_IPSec_Type reads when redrawing the radios.
                gtInfo.iIPSecType = 1
            Else
                If MainForm.MainForm_RadioButtonListTab7_4(1).Checked = True Then
                    gtInfo.iIPSecType = 2
                Else
                    gtInfo.iIPSecType = 0
                End If
            End If

            ' When IPSec is switched off and the printer last had it on, SetIPSecMode(0) is sent
            ' at once, before PutPrinterStatus. giPrevIPSecMode is set to 0 even when the call
            ' fails, so a later apply does not send it again.
            If gtInfo.iIPSecMode = 0 Then
                If giPrevIPSecMode <> 0 Then
                    iRet = SetIPSecMode(0)
                    If iRet <> RET_NOERR Then
                        Call GetErrorMsg(iRet, stData)
                        MsgBox("It fails to setting IP Sec mode." & vbCr & "Details:" & stData, MsgBoxStyle.Exclamation + MsgBoxStyle.OkOnly, STR_TITLE)
                    End If
                    giPrevIPSecMode = 0
                End If
            End If

            ' Keeps mode and type consistent: mode off forces type 0, and type 0 forces mode off,
            ' with the radios redrawn each time. For example, mode On with neither AH nor ESP
            ' chosen ends as mode 0 with the "off" radio checked.
            If gtInfo.iIPSecMode = 0 Then
                gtInfo.iIPSecType = 0
                PrinterSelect_IPSec_Type()
            End If

            If gtInfo.iIPSecType = 0 Then
                gtInfo.iIPSecMode = 0
                PrinterSelect_IPSec0_Click(0)
            End If

            '                                                      Keep Setting Value, Because of checking later
            gtInfo.iMIPSecMode = gtInfo.iIPSecMode
            gtInfo.iMIPSecType = gtInfo.iIPSecType

            '                                                      IPv6 Config
            If MainForm.MainForm_RadioButtonListTab7_6(0).Checked = True Then
                gtInfo.iIPv6Config = 0
            Else
                gtInfo.iIPv6Config = 1
            End If

        End If

        ' Runs for both interfaces. Any error code is turned into text by GetErrorMsg and shown.
        iRet = PutPrinterStatus()
        If (iRet <> RET_NOERR) Then
            GetErrorMsg(iRet, stData)
            MsgBox(stData, MsgBoxStyle.Exclamation + MsgBoxStyle.OkOnly, STR_TITLE)
        End If

    End Sub

    '
    '   Acquisition and setting of current printer
    '
    '    Args:
    '        none
    '    Returns:
    '        none
    Sub PrinterSelect_CurrentPrinter() '                           Current Printer

        Dim iRet As Integer
        Dim ii As Integer
        Dim iIndex As Integer
        ' Becomes a direct IP slot index only when a stored address matching the current IP family
        ' is found. It decides whether the delete prompt appears.
        Dim iDirectIP As Integer = RET_ERROR
        ' Sixteen bytes hold an IPv6 address. For IPv4 only the first four bytes are filled.
        Dim sIPv6Buf(15) As Byte
        Dim sIPv6Addr As String = ""
        Dim iPrinter As Integer

        ' The first giPrtMax entries of Combo7_1 are scanned printers in gtScanPrinter order.
        ' Later entries are resolved through giDeviceList. With no printers and the first entry
        ' chosen, there is nothing to select.
        iIndex = MainForm.Combo7_1.SelectedIndex
        If giPrtMax <= 0 And iIndex = 0 Then Exit Sub

        ' For a USB printer the slot and SCSI numbers are stored. For a network printer 16 or 4
        ' address bytes are copied into gcIPAddr according to gbIPv6. In the IPv4 case bytes 4 to
        ' 15 of gcIPAddr keep their earlier contents.
        If giPrtMax > 0 And iIndex < giPrtMax Then '               Select Scan Printer
            giPrtIdx = iIndex
            If gtScanPrinter(giPrtIdx).iType = LIST_USB Then
                giPrinterSelectIF = SEL_USB
                giSlot = gtScanPrinter(giPrtIdx).iSlot
                giScsi = gtScanPrinter(giPrtIdx).iSCSI
            Else
                giPrinterSelectIF = SEL_NET
                If gbIPv6 = True Then
                    For ii = 0 To 15
                        gcIPAddr(ii) = gtScanPrinter(giPrtIdx).cIPv6Addr(ii)
                    Next
                Else
                    For ii = 0 To 3
                        gcIPAddr(ii) = gtScanPrinter(giPrtIdx).cIPv4Addr(ii)
                    Next
                End If
            End If
            gsComboPrinterName = gtScanPrinter(giPrtIdx).sComboName

            ' The order matters: inquiry, then status with giSnsRetry set to 1, then information.
            ' Tab7_Draw reads the gtInfo these calls leave behind.
            GetPrinterInquiry()

            giSnsRetry = 1
            GetPrinterStatus(giResult, giStatus)

            GetPrinterInfomation()

            Tab7_Draw()

            ' Remembers the last valid choice so that the delete path below can restore it.
            giSelectedPrinter = MainForm.Combo7_1.SelectedIndex
        Else '                                                     Select Direct IP Printer

            '  Check selected direct IP address is contained  giDeviceList

            iPrinter = giDeviceList(iIndex)
            ' A LIST_DEL entry acts as a delete command for the previously chosen direct IP
            ' printer. That entry's list value is turned into a slot by removing the LISTOF_REG
            ' offset, or else the LISTOF_DIP offset. REG is tested first, so only values below
            ' LISTOF_REG reach the DIP case. For example, LISTOF_DIP + 2 gives slot 2, and smaller
            ' values give RET_ERROR.
            If iPrinter = LIST_DEL Then
                iPrinter = giDeviceList(giSelectedPrinter) '            Direct IP Printer
                If iPrinter >= LISTOF_REG Then
                    iPrinter = iPrinter - LISTOF_REG
                ElseIf iPrinter >= LISTOF_DIP Then
                    iPrinter = iPrinter - LISTOF_DIP
                Else
                    iPrinter = RET_ERROR
                End If

                ' Slots run from 0 to MAX_DIRECT_IP inclusive. Column AF_INET6_ADDR_LEN of
                ' gcDirectIP holds the stored address length: 0 for a free slot, otherwise
                ' AF_INET_ADDR_LEN or AF_INET6_ADDR_LEN. Only an entry of the current gbIPv6
                ' family qualifies.
                If iPrinter >= 0 And iPrinter <= MAX_DIRECT_IP Then
                    If gbIPv6 = True Then '                        Select Direct IP Printer (IPv6)
                        If gcDirectIP(iPrinter, AF_INET6_ADDR_LEN) = AF_INET6_ADDR_LEN Then
                            For ii = 0 To 15
                                sIPv6Buf(ii) = gcDirectIP(iPrinter, ii)
                            Next
                            IPv6ToString(sIPv6Buf, sIPv6Addr)
                            iDirectIP = iPrinter
                        End If
                    Else '                                            Select Direct IP Printer (IPv4)
                        If gcDirectIP(iPrinter, AF_INET6_ADDR_LEN) = AF_INET_ADDR_LEN Then
                            For ii = 0 To 3
                                sIPv6Buf(ii) = gcDirectIP(iPrinter, ii)
                            Next
                            ' The IPv6 buffer is reused here. Only its first four bytes are filled
                            ' and converted.
                            IPv4ToString(sIPv6Buf, sIPv6Addr)
                            iDirectIP = iPrinter
                        End If
                    End If
                End If

                '  Direct IP Printer is not selected. Variable revert

                MainForm.Combo7_1.SelectedIndex = giSelectedPrinter
                ' The combo has already been put back on the previous entry, so the delete item is
                ' never left selected, whether the user confirms or not.
                If iDirectIP >= 0 Then
                    iRet = MsgBox(sIPv6Addr & " This printer is deleted.", MsgBoxStyle.OkCancel + MsgBoxStyle.Question, STR_TITLE)
                    If iRet = MsgBoxResult.Ok Then '                Delete Direct IP Printer
                        ' Deleting clears only the length cell, which marks the slot free.
                        ' PrinterSelect_Scan_Click reuses slots whose length is 0, and the address
                        ' bytes stay until overwritten. A rescan follows, and both combos move to
                        ' their first entry.
                        gcDirectIP(iPrinter, AF_INET6_ADDR_LEN) = 0
                        giSelectedPrinter = 30
                        MainForm.Combo7_1.Text = "Scan Printer..."
                        giScanDirect = 0
                        Call GetScanPrinter()
                        MainForm.Combo0.SelectedIndex = 0
                        MainForm.Combo7_1.SelectedIndex = 0
                    Else '                                         Cancel Delete Direct IP Printer
                        ' On cancel the restored index is kept as the current choice.
                        giSelectedPrinter = MainForm.Combo7_1.SelectedIndex
                    End If
                Else
                    giSelectedPrinter = MainForm.Combo7_1.SelectedIndex
                End If
            ElseIf giDeviceList(iIndex) >= LISTOF_DIP Then
                ' Other direct IP or registered entries are only recorded as selected. No inquiry
                ' or redraw happens on this path.
                giSelectedPrinter = MainForm.Combo7_1.SelectedIndex
            Else
                giSelectedPrinter = MainForm.Combo7_1.SelectedIndex
            End If
        End If

    End Sub

    '
    '   Acquisition printer using IP address
    '
    '    Args:
    '        none
    '    Returns:
    '        none
    Sub PrinterSelect_Scan_Click() '                               Searching Direct IP printer

        Dim iRet As Integer
        ' iAddrLen ends as the outcome code: 0 means a plain refresh scan, a positive value means
        ' a newly stored address, and a negative value means an address already stored. Its
        ' starting value of 1 only means "text present".
        Dim iAddrLen As Integer = 1
        Dim iDirectIP As Integer = RET_ERROR
        Dim ii As Integer
        Dim jj As Integer
        Dim sIpV6(15) As Byte
        Dim sIpAddr As String = Trim(MainForm.Combo7_1.Text)

        ' Empty text, "No Printer", and entries starting "USB:" or "NET:" count as no typed
        ' address. Option Compare Text makes the prefix checks case-insensitive.
        If sIpAddr = "" Then
            iAddrLen = 0
        End If

        If sIpAddr = "No Printer" Then
            iAddrLen = 0
        End If

        If (Left(sIpAddr, 4) = "USB:") Then
            iAddrLen = 0
        End If

        If (Left(sIpAddr, 4) = "NET:") Then
            iAddrLen = 0
        End If

        If iAddrLen > 0 Then

            ' Zeroing the whole 16-byte buffer leaves bytes 4 to 15 at 0 after an IPv4 parse. All
            ' 16 bytes are later copied into gcDirectIP and gcIPAddr.
            For ii = 0 To AF_INET6_ADDR_LEN - 1 '                  Address buffer initialize
                sIpV6(ii) = 0
            Next

            ' The IPv4/IPv6 radio chooses the parser. On success the bytes are turned back into
            ' text, so the prompts show the parsed form instead of the raw input.
            If MainForm.MainForm_RadioButtonListTab7_5(0).Checked Then
                iRet = StringToIPv4(sIpV6, sIpAddr, 255)
                If iRet < 0 Then
                    iAddrLen = 0
                Else
                    iAddrLen = AF_INET_ADDR_LEN
                    IPv4ToString(sIpV6, sIpAddr)
                End If
            Else
                iRet = StringToIPv6(sIpV6, sIpAddr)
                If iRet < 0 Then
                    iAddrLen = 0
                Else
                    iAddrLen = AF_INET6_ADDR_LEN
                    IPv6ToString(sIpV6, sIpAddr)
                End If
            End If

        End If

        If iAddrLen > 0 Then

            '  Check input direct IP address is contained  gcDirectIP

            For ii = 0 To MAX_DIRECT_IP
                ' A slot matches only when its stored length equals the parsed length and the
                ' first iAddrLen bytes agree. IPv4 and IPv6 entries therefore never match each
                ' other, and the first matching slot wins.
                If gcDirectIP(ii, AF_INET6_ADDR_LEN) = iAddrLen Then
                    iDirectIP = ii
                    For jj = 0 To iAddrLen - 1
                        If sIpV6(jj) <> gcDirectIP(ii, jj) Then
                            iDirectIP = -1
                            Exit For
                        End If
                    Next
                    If iDirectIP >= 0 Then
                        Exit For
                    End If
                End If
            Next

            ' For an address already stored, the length is recorded in giScanDirect and iAddrLen
            ' is negated. The negative value selects the "searched" prompt below, and the address
            ' goes into gcIPAddr for the scan.
            If iDirectIP >= 0 Then '                               Already Direct IP Printer
                giScanDirect = iAddrLen
                iAddrLen = -iAddrLen
                For jj = 0 To 15
                    gcIPAddr(jj) = sIpV6(jj)
                Next
            Else '                                                 New Direct IP Printer
                ' For a new address, cancelling the add prompt ends the sub without scanning. On
                ' OK the first free slot takes the 16 bytes and the length. If no slot is free,
                ' iAddrLen falls to 0 and the refresh prompt is asked instead.
                iRet = MsgBox(sIpAddr & " This printer is added.", MsgBoxStyle.OkCancel + MsgBoxStyle.Question, STR_TITLE)
                If iRet <> MsgBoxResult.Ok Then
                    Exit Sub
                End If
                iDirectIP = -1
                For ii = 0 To MAX_DIRECT_IP
                    If gcDirectIP(ii, AF_INET6_ADDR_LEN) = 0 Then
                        For jj = 0 To 15
                            gcDirectIP(ii, jj) = sIpV6(jj)
                            gcIPAddr(jj) = sIpV6(jj)
                        Next
                        gcDirectIP(ii, AF_INET6_ADDR_LEN) = iAddrLen
                        iDirectIP = ii
                        Exit For
                    End If
                Next
                If iDirectIP >= 0 Then
                    giScanDirect = iAddrLen
                Else
                    giScanDirect = 0
                    iAddrLen = 0
                End If
            End If
        Else
            giScanDirect = 0
        End If

        ' iRet is reused. After a new address is added, iAddrLen stays positive and no prompt is
        ' shown here, so the OK (1) from the add prompt lets the scan go ahead without a second
        ' question.
        If iAddrLen = 0 Then
            iRet = MsgBox("Would you like to refresh the status of Online Printers?", MsgBoxStyle.OkCancel + MsgBoxStyle.Question, STR_TITLE)
        End If
        If iAddrLen < 0 Then
            iRet = MsgBox(sIpAddr & " This printer is searched.", MsgBoxStyle.OkCancel + MsgBoxStyle.Question, STR_TITLE)
        End If

        If iRet <> MsgBoxResult.Ok Then
            Exit Sub
        End If

        ' Records the chosen family so that Tab7_Draw shows the same radio after the scan.
        If MainForm.MainForm_RadioButtonListTab7_5(0).Checked Then
            giScanIPv6 = 0
        Else
            giScanIPv6 = 1
        End If

        ' When the scan finds nothing, the tab is redrawn blank. Otherwise both combos and
        ' giPrtIdx move to the first scanned printer, which is then made current with the same
        ' call sequence as PrinterSelect_CurrentPrinter. Here, though, the IPv4 path zeroes bytes
        ' 4 to 15 of gcIPAddr.
        GetScanPrinter()
        If giPrtMax = 0 Then
            Tab7_Draw()
            Exit Sub
        Else
            MainForm.Combo0.SelectedIndex = 0
            MainForm.Combo7_1.SelectedIndex = 0
            giPrtIdx = 0
        End If
        If gtScanPrinter(giPrtIdx).iType = LIST_USB Then
            giPrinterSelectIF = SEL_USB
            giSlot = gtScanPrinter(giPrtIdx).iSlot
            giScsi = gtScanPrinter(giPrtIdx).iSCSI
        Else
            giPrinterSelectIF = SEL_NET
            If gbIPv6 = True Then
                For ii = 0 To 15
                    gcIPAddr(ii) = gtScanPrinter(giPrtIdx).cIPv6Addr(ii)
                Next
            Else
                For ii = 0 To 3
                    gcIPAddr(ii) = gtScanPrinter(giPrtIdx).cIPv4Addr(ii)
                Next
                For ii = 4 To 15
                    gcIPAddr(ii) = 0
                Next
            End If
        End If
        gsComboPrinterName = gtScanPrinter(giPrtIdx).sComboName

        GetPrinterInquiry()

        giSnsRetry = 1
        GetPrinterStatus(giResult, giStatus)

        GetPrinterInfomation()
        Tab7_Draw()

    End Sub

    '
    '   DHCPv4 option setting
    '
    '    Args:
    '        iIndex:0:off 1:on
    '    Returns:
    '        none
    Sub PrinterSelect_DHCPv4_Click(ByVal Index As Integer) '       DHCP Option

        ' Any nonzero Index enables the boxes. RGB(192, 255, 255) shades disabled boxes, and
        ' enabled ones take the system window background color.
        If Index = 0 Then                                          'off
            ' Tab7_Draw calls this as well as the DHCP radios, so it sets only the enabled state
            ' and color of the address boxes, never their text.
            MainForm.MainForm_TextBoxListTab7(1).Enabled = False
            MainForm.MainForm_TextBoxListTab7(2).Enabled = False
            MainForm.MainForm_TextBoxListTab7(3).Enabled = False

            MainForm.MainForm_TextBoxListTab7(1).BackColor = ColorTranslator.FromOle(RGB(192, 255, 255))
            MainForm.MainForm_TextBoxListTab7(2).BackColor = ColorTranslator.FromOle(RGB(192, 255, 255))
            MainForm.MainForm_TextBoxListTab7(3).BackColor = ColorTranslator.FromOle(RGB(192, 255, 255))
        Else '                                                     on
            MainForm.MainForm_TextBoxListTab7(1).Enabled = True
            MainForm.MainForm_TextBoxListTab7(2).Enabled = True
            MainForm.MainForm_TextBoxListTab7(3).Enabled = True

            MainForm.MainForm_TextBoxListTab7(1).BackColor = SystemColors.Window
            MainForm.MainForm_TextBoxListTab7(2).BackColor = SystemColors.Window
            MainForm.MainForm_TextBoxListTab7(3).BackColor = SystemColors.Window
        End If

    End Sub

    '
    '   IPSec option setting
    '
    '    Args:
    '        iIndex:0:off 1:on
    '    Returns:
    '        none
    Sub PrinterSelect_IPSec0_Click(ByVal Index As Integer) '       IPSec Mode

        ' Index 0 checks "off" and always disables Command7_2. Any other value checks "on" and
        ' enables Command7_2 only for an admin or a user with USER_SELECT rights, and only on the
        ' local interface. Both Tab7_Draw and apply call this to resync the radios.
        If Index = 0 Then
            MainForm.MainForm_RadioButtonListTab7_3(0).Checked = True '           off
            MainForm.MainForm_RadioButtonListTab7_3(1).Checked = False
            MainForm.Command7_2.Enabled = False
        Else
            MainForm.MainForm_RadioButtonListTab7_3(1).Checked = True '           on
            MainForm.MainForm_RadioButtonListTab7_3(0).Checked = False
            If (gbAdmin = False And giUserTab(USER_SELECT) = 0) Or giPrinterSelectIF = SEL_NET Then ' user
                MainForm.Command7_2.Enabled = False
            Else '                                                 service/admin
                MainForm.Command7_2.Enabled = True
            End If
        End If

    End Sub

    '
    '   IPSec type setting
    '
    '    Args:
    '        none
    '    Returns:
    '        none
    Sub PrinterSelect_IPSec_Type() '                               IPSec Type

        ' The type comes from gtInfo.iIPSecType, not from a parameter, so callers must set gtInfo
        ' first. Values other than 1 and 2 clear both radios.
        If gtInfo.iIPSecType = 1 Then '                        AH
            MainForm.MainForm_RadioButtonListTab7_4(0).Checked = True
            MainForm.MainForm_RadioButtonListTab7_4(1).Checked = False
        Else
            If gtInfo.iIPSecType = 2 Then '                    ESP
                MainForm.MainForm_RadioButtonListTab7_4(0).Checked = False
                MainForm.MainForm_RadioButtonListTab7_4(1).Checked = True
            Else
                MainForm.MainForm_RadioButtonListTab7_4(0).Checked = False
                MainForm.MainForm_RadioButtonListTab7_4(1).Checked = False
            End If
        End If

    End Sub

    '
    '   Applying the tine difference
    '
    '    Args:
    '        none
    '    Returns:
    '        none
    Sub PrinterSelect_SyncTime_Click() '                               Sync Time Setting

        Dim iRet As Integer
        Dim stData As String = ""

        ' PutSyncTime is called with no prior read from the printer. A failure code is turned into
        ' text and shown but otherwise ignored.
        iRet = PutSyncTime()
        If iRet <> RET_NOERR Then
            Call GetErrorMsg(iRet, stData)
            MsgBox("It fails to setting Sync Time." & vbCr & "Details:" & stData, MsgBoxStyle.Exclamation + MsgBoxStyle.OkOnly, STR_TITLE)
        End If

    End Sub

End Module
