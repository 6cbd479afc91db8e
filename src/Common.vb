''' <summary>
''' Shared routines: the profile (gsIniFileName), IP address text, the file check, and every call
''' to the printer, over USB (PDR45CX2.dll, giPrinterSelectIF 0) or the network (PDR46CX2.dll,
''' giPrinterSelectIF 1).
''' </summary>
Module Common
    Public Const RET_NOERR = 0
    Public Const RET_ERROR = -1
    Public Const AF_INET_ADDR_LEN = 4
    Public Const AF_INET6_ADDR_LEN = 16

    ''' <summary>
    ''' The printer's data travels as items: [ID][length][data bytes] records ended by an ID of
    ''' &amp;HFF, where an item's ID is its index in these lists and its data is the field of the same
    ''' name (Integer: 4 bytes, little endian; String: ASCII; Byte(): the bytes). USB and network
    ''' calls carry the same records. stubs/printer.c mirrors both lists in this order.
    ''' </summary>
    Private ReadOnly jsInfoItem() As String = Split("iInkCode iSetInkPanel sLotNumber iTagFilmCode iFilmQuantDetail " &
        "iSetFilmPanel sFilmLotNumber iTotalCount iFreeCount iHeadCount iCleanCount iErrorCount iLamiTotalCount " &
        "iLamiCleanCount iFilmCode iCardCode iRTTemp iRTSpeedF iRTSpeedB iRTSpeedUVF iRTSpeedUVB iCFTemp iCFSpeed " &
        "iPeelWaitTime iMGPrint iStandbyMode iYMCLevel iKBlackLevel iKBlackMode iA0Level iA1Level iHRTempControl " &
        "iBuzzerMode iPowerSaveMode iFilmQuantity iInkQuantity iCardQuantity iLCDBackLight iDisplayCounter " &
        "iSecurityLock iBackCooling iISOMode iJISMode iMGRetry iLaminateMode iLamiFilmTypeT iLamiFilmPosT " &
        "iLamiHRTempT iLamiSpeed iLamiCassette iLamiCoolTime iLamiHRControl iLamiFilmTypeB iLamiFilmPosB " &
        "iLamiHRTempB cIPv4Addr cIPv4NetMask cIPv4Gateway iSessionTimeout iDHCP iHostIF cPrinterName " &
        "iIPv6PrefixLen iIPv6Config cIPv6Gateway cIPv6Addr0 cIPv6Addr1 cIPv6Addr2 cIPv6Addr3 iPrtQuality " &
        "iOvercoatModeF iOvercoatModeB iCardMatl iLEjectSpeed iOftAntenna iLCDFont iCleanIcon cMACAddr " &
        "iIPSecMode iIPSecType")
    Private ReadOnly jsInqItem() As String = Split("sVendorId sProductID sPrtFirmVer sLamiFirmVer sPrtCfgVer " &
        "sPrtTblVer iOptMG iOptICContact iOptICRW iOptICAntena iOptTurnOver iOptBRHeater iOptSLock iLaminator iFirmID1")
    ''' <summary>
    ''' One past the last info item: the printer's clock, 7 bytes (year low, year high, month, day,
    ''' hour, minute, second), written only.
    ''' </summary>
    Private ReadOnly ITEM_CLOCK As Integer = jsInfoItem.Length
    Private Const ITEM_BUFSIZE = 4096
    ''' <summary>
    ''' Print jobs: a count, then per job 32 UTF-16 units of the owner and 32 of the document.
    ''' </summary>
    Private Const JOB_WORDS = 1 + (MAX_JOBINFO * 64)

#Region "Profile"
    Private Function GetProfileString(ByVal sSection As String, ByVal sKey As String, ByVal sDefault As String) As String
        If Not System.IO.File.Exists(gsIniFileName) Then Return sDefault
        Dim sInSection As String = ""
        For Each sLine As String In System.IO.File.ReadAllLines(gsIniFileName)
            If sLine.StartsWith("[") Then
                sInSection = sLine
            ElseIf sInSection = "[" & sSection & "]" And sLine.StartsWith(sKey & "=") Then
                Return sLine.Substring(Len(sKey) + 1)
            End If
        Next
        Return sDefault
    End Function

    Private Sub PutProfileString(ByVal sSection As String, ByVal sKey As String, ByVal sValue As String)
        Dim sLines As New List(Of String)
        If System.IO.File.Exists(gsIniFileName) Then sLines.AddRange(System.IO.File.ReadAllLines(gsIniFileName))
        Dim i As Integer = sLines.IndexOf("[" & sSection & "]")
        If i < 0 Then
            sLines.Add("[" & sSection & "]")
            i = sLines.Count - 1
        End If
        ' The key is replaced where it stands in its section, or added at the section's end.
        i = i + 1
        Do While i < sLines.Count AndAlso Not sLines(i).StartsWith("[") AndAlso Not sLines(i).StartsWith(sKey & "=")
            i = i + 1
        Loop
        If i < sLines.Count AndAlso sLines(i).StartsWith(sKey & "=") Then sLines.RemoveAt(i)
        sLines.Insert(i, sKey & "=" & sValue)
        System.IO.File.WriteAllLines(gsIniFileName, sLines)
    End Sub

    Public Sub GetProfile_UserTab()
        For i As Integer = 0 To MAX_USERTAB
            giUserTab(i) = Val(GetProfileString("UserTab", "Tab" & i, "0"))
        Next
    End Sub

    Public Sub PutProfile_UserTab()
        For i As Integer = 0 To MAX_USERTAB
            PutProfileString("UserTab", "Tab" & i, CStr(giUserTab(i)))
        Next
    End Sub

    ''' <summary>
    ''' Each slot is kept as its address text; its length (4 or 16, 0 for an empty slot) follows
    ''' from the text.
    ''' </summary>
    Public Sub GetProfile_IPTable()
        Dim cAddr(COMM_IPV6 - 1) As Byte
        For i As Integer = 0 To MAX_DIRECT_IP
            Dim sAddr As String = GetProfileString("DirectIP", "IP" & i, "")
            Array.Clear(cAddr, 0, cAddr.Length)
            gcDirectIP(i, COMM_IPV6) = 0
            If StringToIPv4(cAddr, sAddr, 255) = RET_NOERR Then
                gcDirectIP(i, COMM_IPV6) = AF_INET_ADDR_LEN
            ElseIf StringToIPv6(cAddr, sAddr) = RET_NOERR Then
                gcDirectIP(i, COMM_IPV6) = AF_INET6_ADDR_LEN
            End If
            For j As Integer = 0 To COMM_IPV6 - 1
                gcDirectIP(i, j) = cAddr(j)
            Next
        Next
    End Sub

    Public Sub PutProfile_IPTable()
        For i As Integer = 0 To MAX_DIRECT_IP
            PutProfileString("DirectIP", "IP" & i, DirectIPText(i))
        Next
    End Sub

    Public Function GetProfile_SettingIPType() As Integer
        Return Val(GetProfileString("Setting", "IPType", "0"))
    End Function

    Public Sub GetProfile_PrinterName(ByRef sName As String)
        sName = GetProfileString("Setting", "PrinterName", "")
    End Sub

    Public Sub PutProfile_SettingPrinter()
        PutProfileString("Setting", "PrinterName", gsComboPrinterName & "")
        PutProfileString("Setting", "IPType", CStr(giScanIPv6))
    End Sub
#End Region

#Region "IP address text"
    ''' <summary>
    ''' Dotted text to 4 bytes; each part may carry spaces (the form of IPv4ToStringSp) and be at
    ''' most iMax. Returns RET_NOERR, or RET_ERROR with cAddr unchanged.
    ''' </summary>
    Public Function StringToIPv4(ByRef cAddr() As Byte, ByVal sText As String, ByVal iMax As Integer) As Integer
        Dim sPart() As String = Split(sText & "", ".")
        Dim iPart(3) As Integer
        If UBound(sPart) <> 3 Then Return RET_ERROR
        For i As Integer = 0 To 3
            If Not Integer.TryParse(Trim(sPart(i)), Globalization.NumberStyles.None, Nothing, iPart(i)) OrElse iPart(i) > iMax Then Return RET_ERROR
        Next
        For i As Integer = 0 To 3
            cAddr(i) = iPart(i)
        Next
        Return RET_NOERR
    End Function

    Public Function StringToIPv6(ByRef cAddr() As Byte, ByVal sText As String) As Integer
        Dim tAddr As System.Net.IPAddress = Nothing
        If Not System.Net.IPAddress.TryParse(Trim(sText & ""), tAddr) OrElse tAddr.AddressFamily <> System.Net.Sockets.AddressFamily.InterNetworkV6 Then Return RET_ERROR
        tAddr.GetAddressBytes().CopyTo(cAddr, 0)
        Return RET_NOERR
    End Function

    Public Function IPv4ToString(ByVal cAddr() As Byte, ByRef sText As String) As Integer
        sText = cAddr(0) & "." & cAddr(1) & "." & cAddr(2) & "." & cAddr(3)
        Return RET_NOERR
    End Function

    ''' <summary>
    ''' Each part right-aligned in three places, for example "192.168.  0. 10".
    ''' </summary>
    Public Function IPv4ToStringSp(ByVal cAddr() As Byte, ByRef sText As String) As Integer
        sText = Right("  " & cAddr(0), 3) & "." & Right("  " & cAddr(1), 3) & "." & Right("  " & cAddr(2), 3) & "." & Right("  " & cAddr(3), 3)
        Return RET_NOERR
    End Function

    Public Function IPv6ToString(ByVal cAddr() As Byte, ByRef sText As String) As Integer
        Dim cV6(COMM_IPV6 - 1) As Byte
        Array.Copy(cAddr, cV6, COMM_IPV6)
        sText = New System.Net.IPAddress(cV6).ToString()
        Return RET_NOERR
    End Function

    ''' <summary>
    ''' The text of direct-IP slot iSlot, or "" for an empty slot.
    ''' </summary>
    Private Function DirectIPText(ByVal iSlot As Integer) As String
        Dim cAddr(COMM_IPV6 - 1) As Byte
        Dim sText As String = ""
        For j As Integer = 0 To COMM_IPV6 - 1
            cAddr(j) = gcDirectIP(iSlot, j)
        Next
        If gcDirectIP(iSlot, COMM_IPV6) = AF_INET_ADDR_LEN Then IPv4ToString(cAddr, sText)
        If gcDirectIP(iSlot, COMM_IPV6) = AF_INET6_ADDR_LEN Then IPv6ToString(cAddr, sText)
        Return sText
    End Function
#End Region

    ''' <summary>
    ''' True when sPath names a file that can be read; otherwise tells the user what is wrong.
    ''' </summary>
    Public Function FileName_Check(ByVal sPath As String) As Boolean
        Dim sMsg As String
        If Trim(sPath & "") = "" Then
            sMsg = STR_NOT_FILE
        ElseIf sPath.IndexOfAny(System.IO.Path.GetInvalidPathChars()) >= 0 OrElse sPath.IndexOfAny("<>|""*?".ToCharArray()) >= 0 Then
            sMsg = STR_FILENAME_ERR
        Else
            Try
                System.IO.File.OpenRead(sPath).Close()
                Return True
            Catch ex As Exception
                sMsg = STR_NOT_FIND
            End Try
        End If
        MsgBox(sMsg, MsgBoxStyle.Exclamation, STR_TITLE)
        Return False
    End Function

#Region "Items"
    ''' <summary>
    ''' Reads item records into the fields of tTarget, a boxed typINFORMATION or typINQUIRY. It is
    ''' typed ValueType: Visual Basic copies a boxed structure passed as Object.
    ''' Unknown IDs are skipped.
    ''' </summary>
    Private Sub ParseItems(ByVal cBuf() As Byte, ByVal sItems() As String, ByVal tTarget As ValueType)
        Dim i As Integer = 0
        Do While i + 1 < cBuf.Length AndAlso cBuf(i) <> &HFF
            Dim iLen As Integer = cBuf(i + 1)
            If cBuf(i) < sItems.Length Then
                Dim tField As System.Reflection.FieldInfo = tTarget.GetType().GetField(sItems(cBuf(i)))
                If tField.FieldType Is GetType(Integer) Then
                    tField.SetValue(tTarget, BitConverter.ToInt32(cBuf, i + 2))
                ElseIf tField.FieldType Is GetType(String) Then
                    tField.SetValue(tTarget, System.Text.Encoding.ASCII.GetString(cBuf, i + 2, iLen))
                Else
                    Dim cField() As Byte = tField.GetValue(tTarget)
                    Array.Copy(cBuf, i + 2, cField, 0, Math.Min(iLen, cField.Length))
                End If
            End If
            i = i + 2 + iLen
        Loop
    End Sub

    Private Sub ParseInfo(ByVal cBuf() As Byte)
        Dim tInfo As ValueType = gtInfo
        ParseItems(cBuf, jsInfoItem, tInfo)
        gtInfo = tInfo
        tInfo = gtInfoBK
        ParseItems(cBuf, jsInfoItem, tInfo)
        gtInfoBK = tInfo
    End Sub

    ''' <summary>
    ''' Appends one item record at iPos and the end mark after it.
    ''' </summary>
    Private Sub AddItem(ByVal cBuf() As Byte, ByRef iPos As Integer, ByVal iId As Integer, ByVal cData() As Byte)
        cBuf(iPos) = iId
        cBuf(iPos + 1) = cData.Length
        cData.CopyTo(cBuf, iPos + 2)
        iPos = iPos + 2 + cData.Length
        cBuf(iPos) = &HFF
    End Sub

    Private Function ItemData(ByVal tSrc As Object, ByVal sItem As String) As Byte()
        Dim oValue As Object = tSrc.GetType().GetField(sItem).GetValue(tSrc)
        If TypeOf oValue Is Integer Then Return BitConverter.GetBytes(CInt(oValue))
        If TypeOf oValue Is Byte() Then Return oValue
        Return System.Text.Encoding.ASCII.GetBytes(oValue & "")
    End Function

    ''' <summary>
    ''' Writes item records to the chosen printer. What the printer accepted becomes gtInfoBK's,
    ''' the values it is known to hold.
    ''' </summary>
    Private Function SendItems(ByVal cBuf() As Byte) As Integer
        Dim iRet As Integer
        If cBuf(0) = &HFF Then Return RET_NOERR
        If giPrinterSelectIF = SEL_USB Then
            iRet = CXCMD_ModeSelect(giSlot, giScsi, 1, 0, cBuf(0))
        Else
            Dim cSetting(ITEM_BUFSIZE - 1) As Byte
            Dim i As Integer = 0
            Do While cBuf(i) <> &HFF
                If i = 0 Then
                    U_Set1stSettingValue(cBuf(i), cBuf(i + 1), cBuf(i + 2), cSetting(0))
                Else
                    U_SetNextSettingValue(cBuf(i), cBuf(i + 1), cBuf(i + 2), cSetting(0))
                End If
                i = i + 2 + cBuf(i + 1)
            Loop
            iRet = NetRequest(5, cSetting)
        End If
        If iRet = RET_NOERR Then
            Dim tInfo As ValueType = gtInfoBK
            ParseItems(cBuf, jsInfoItem, tInfo)
            gtInfoBK = tInfo
        End If
        Return iRet
    End Function

    ''' <summary>
    ''' One request to the chosen network printer and its reply into cBuf. iKind: 1 settings and
    ''' counters, 2 properties, 3 status, 4 print jobs, 5 setting values (cBuf holds them).
    ''' Returns 0 or the library's result, with its error code in giNetErrorCode.
    ''' </summary>
    Private Function NetRequest(ByVal iKind As Integer, ByVal cBuf() As Byte) As Integer
        Dim cInfo(ITEM_BUFSIZE - 1) As Byte
        Dim iRet, iErr, iSeq, iType, iLen, iCloseErr As Integer
        giNetErrorCount = 0
        Do
            iRet = P_Connect(ghUDPCCB, COMM_INFO, iErr, CInt(gbIPv6), gcIPAddr(0), cInfo(0), TMO_FlushStatusReq)
            If iRet = RET_NOERR Then
                giSeqNumber = (giSeqNumber Mod MAX_NETSEQ) + 1
                iSeq = giSeqNumber
                U_Set1stPrinterInfo(COMM_INFO, cInfo(0))
                Select Case iKind
                    Case 1
                        iRet = P_FlushSettingReq(ghUDPCCB, iErr, iSeq, cInfo(0), 0, 0)
                    Case 2
                        iRet = P_FlushPropertyReq(ghUDPCCB, iErr, iSeq, cInfo(0), 0)
                    Case 3
                        iRet = P_FlushStatusReq(ghUDPCCB, iErr, iSeq, cInfo(0), 0)
                    Case 4
                        iRet = P_QueryQueueStatus(ghUDPCCB, iErr, iSeq)
                    Case Else
                        iRet = P_FlushSettingValue(ghUDPCCB, iErr, iSeq, cBuf(0), 0, 0)
                End Select
                If iRet = RET_NOERR Then
                    iLen = cBuf.Length
                    iRet = P_CheckReply(ghUDPCCB, iErr, iSeq, iType, cBuf(0), iLen, TMO_FlushSettingValue)
                End If
                P_Close(ghUDPCCB, iCloseErr)
            End If
            If iRet = RET_NOERR Then Exit Do
            giNetErrorCode = iErr
            giNetErrorCount = giNetErrorCount + 1
            ' A refusal (-1) is the printer's answer, so it is not asked again.
        Loop While iRet <> RET_ERROR And giNetErrorCount < RETRY_CXNET
        Return iRet
    End Function
#End Region

#Region "Printer"
    ''' <summary>
    ''' Finds the printers: the typed direct-IP one (giScanDirect) first, then USB, then those
    ''' answering on the network (IPv4 or IPv6 as giScanIPv6 says), then the stored direct-IP ones.
    ''' Fills gtScanPrinter, giPrtMax, giDeviceList, Combo0 and Combo7_1. Returns giPrtMax, or -1
    ''' when neither port library can be used.
    ''' </summary>
    Public Function GetScanPrinter() As Integer
        Dim iSlot, iScsi, iRet, iErr, iLen As Integer
        Dim bLibrary As Boolean = False
        Dim bNetLibrary As Boolean = False
        Dim bFound(MAX_DIRECT_IP) As Boolean
        giScanRunning = 1
        giPrtMax = 0
        gbIPv6 = (giScanIPv6 = 1)
        Dim iAddrLen As Integer = If(gbIPv6, AF_INET6_ADDR_LEN, AF_INET_ADDR_LEN)

        If gbNETdll Then
            Try
                If giScanDirect > 0 Then ConnectNetPrinter(gcIPAddr)
                U_OpenPrinterList(gpPrinterList)
                P_RefreshPrinterList(CInt(gbIPv6), gpPrinterList, iErr, TMO_RefreshPList0)
                U_GetPrinterListSize(gpPrinterList, iLen)
                U_GetPrinterListData(gpPrinterList, gtPrinterList, iLen)
                U_FreePrinterList(gpPrinterList)
                bNetLibrary = True
            Catch ex As Exception
                gtPrinterList.iInfoCount = 0
            End Try
        End If
        If gbUSBdll Then
            Try
                iRet = CXCMD_ScanPrinter(iSlot, iScsi)
                bLibrary = True
                Do While iRet = RET_NOERR And giPrtMax <= MAX_DEVUSB
                    Dim cBuf(ITEM_BUFSIZE - 1) As Byte
                    Dim tInq As ValueType = New typINQUIRY
                    CXCMD_StandardInquiry(iSlot, iScsi, cBuf(0))
                    ParseItems(cBuf, jsInqItem, tInq)
                    gtScanPrinter(giPrtMax).iType = LIST_USB
                    gtScanPrinter(giPrtMax).iSlot = iSlot
                    gtScanPrinter(giPrtMax).iSCSI = iScsi
                    gtScanPrinter(giPrtMax).sPrinterName = CType(tInq, typINQUIRY).sProductID
                    gtScanPrinter(giPrtMax).sComboName = "USB:" & gtScanPrinter(giPrtMax).sPrinterName & "(" & iSlot & ")"
                    giDeviceList(giPrtMax) = LIST_USB
                    giPrtMax = giPrtMax + 1
                    iRet = CXCMD_ScanPrinterNext(iSlot, iScsi)
                Loop
            Catch ex As Exception
            End Try
        End If
        If Not bLibrary And Not bNetLibrary Then
            giScanRunning = 0
            Return -1
        End If
        For i As Integer = 0 To gtPrinterList.iInfoCount - 1
            AddNetPrinter(gtPrinterList.tInfo(i), LIST_NET)
        Next
        If bNetLibrary Then
            Dim cAddr(COMM_IPV6 - 1) As Byte
            For i As Integer = 0 To MAX_DIRECT_IP
                If gcDirectIP(i, COMM_IPV6) = iAddrLen Then
                    For j As Integer = 0 To COMM_IPV6 - 1
                        cAddr(j) = gcDirectIP(i, j)
                    Next
                    bFound(i) = ConnectNetPrinter(cAddr)
                End If
            Next
        End If

        MainForm.Combo0.Items.Clear()
        MainForm.Combo7_1.Items.Clear()
        For i As Integer = 0 To giPrtMax - 1
            MainForm.Combo0.Items.Add(gtScanPrinter(i).sComboName)
            MainForm.Combo7_1.Items.Add(gtScanPrinter(i).sComboName)
        Next
        Dim iDev As Integer = giPrtMax
        If giPrtMax = 0 Then
            MainForm.Combo0.Items.Add(STR_SEL_NOPRINTER)
            MainForm.Combo7_1.Items.Add(STR_SEL_NOPRINTER)
            giDeviceList(0) = LIST_NOP
            iDev = 1
        End If
        ' Then the stored direct-IP addresses of this address family, and the delete entry.
        If bNetLibrary Then
            MainForm.Combo7_1.Items.Add(STR_SEL_BAR)
            giDeviceList(iDev) = LIST_BAR1
            iDev = iDev + 1
            For i As Integer = 0 To MAX_DIRECT_IP
                If gcDirectIP(i, COMM_IPV6) = iAddrLen Then
                    MainForm.Combo7_1.Items.Add(DirectIPText(i))
                    giDeviceList(iDev) = If(bFound(i), LISTOF_DIP, LISTOF_REG) + i
                    iDev = iDev + 1
                End If
            Next
            MainForm.Combo7_1.Items.Add(STR_SEL_BAR)
            giDeviceList(iDev) = LIST_BAR2
            MainForm.Combo7_1.Items.Add(STR_SEL_DELPRINTER)
            giDeviceList(iDev + 1) = LIST_DEL
            iDev = iDev + 2
        End If
        giDeviceList(iDev) = LIST_END
        giScanRunning = 0
        Return giPrtMax
    End Function

    ''' <summary>
    ''' Asks the printer at cAddr directly; one that answers is listed as a direct-IP printer.
    ''' </summary>
    Private Function ConnectNetPrinter(ByVal cAddr() As Byte) As Boolean
        Dim cInfo(ITEM_BUFSIZE - 1) As Byte
        Dim hCCB, iErr As Integer
        If P_Connect(hCCB, COMM_INFO, iErr, CInt(gbIPv6), cAddr(0), cInfo(0), TMO_FlushSettingSearch) <> RET_NOERR Then Return False
        P_Close(hCCB, iErr)
        Dim tNet As New typNETINFO
        tNet.Initialize()
        Array.Copy(cInfo, 14, tNet.cPrinterName, 0, 10)
        Array.Copy(cInfo, 24, tNet.cIPAddr, 0, COMM_IPV6)
        AddNetPrinter(tNet, LIST_DIP)
        Return True
    End Function

    Private Sub AddNetPrinter(ByVal tNet As typNETINFO, ByVal iList As Integer)
        Dim sAddr As String = ""
        If gbIPv6 Then IPv6ToString(tNet.cIPAddr, sAddr) Else IPv4ToString(tNet.cIPAddr, sAddr)
        Dim sName As String = System.Text.Encoding.ASCII.GetString(tNet.cPrinterName).TrimEnd(Chr(0))
        ' A printer already listed under this address is not listed again; the list keeps room
        ' for the direct-IP entries that follow it in Combo7_1.
        For i As Integer = 0 To giPrtMax - 1
            If gtScanPrinter(i).sComboName.EndsWith("(" & sAddr & ")") Then Exit Sub
        Next
        If giPrtMax >= MAX_DEVICE - MAX_DIRECT_IP - 4 Then Exit Sub
        With gtScanPrinter(giPrtMax)
            .iType = iList
            .sPrinterName = sName
            .sComboName = "NET:" & sName & "(" & sAddr & ")"
            Array.Copy(tNet.cIPAddr, .cIPv4Addr, COMM_IPV4)
            Array.Copy(tNet.cIPAddr, .cIPv6Addr, COMM_IPV6)
        End With
        giDeviceList(giPrtMax) = iList
        giPrtMax = giPrtMax + 1
    End Sub

    Public Function GetPrinterInquiry() As Integer
        Dim cBuf(ITEM_BUFSIZE - 1) As Byte
        Dim iRet As Integer = RET_ERROR
        If giPrinterSelectIF = SEL_USB Then iRet = CXCMD_StandardInquiry(giSlot, giScsi, cBuf(0))
        If giPrinterSelectIF = SEL_NET Then iRet = NetRequest(2, cBuf)
        If iRet = RET_NOERR Then
            Dim tInq As ValueType = gtInq
            ParseItems(cBuf, jsInqItem, tInq)
            gtInq = tInq
        End If
        Return iRet
    End Function

    ''' <summary>
    ''' Printer and laminator state into iResult/iStatus and giLamiResult/giLamiStatus, and the
    ''' print jobs. After a scan or a change of printer (giSnsRetry set) a failed call is tried up
    ''' to RETRY_CXCMD times.
    ''' </summary>
    Public Function GetPrinterStatus(ByRef iResult As Integer, ByRef iStatus As Integer) As Integer
        Dim iRet As Integer = RET_ERROR
        Dim iTry As Integer = If(giSnsRetry > 0, RETRY_CXCMD, 1)
        Dim cBuf(ITEM_BUFSIZE - 1) As Byte
        Dim wJob(JOB_WORDS - 1) As Short
        giSnsRetry = 0
        For i As Integer = 1 To iTry
            If giPrinterSelectIF = SEL_USB Then
                iRet = CXCMD_GetPrinterStatus(giSlot, giScsi, iResult, iStatus, giLamiResult, giLamiStatus)
            ElseIf giPrinterSelectIF = SEL_NET Then
                iRet = NetRequest(3, cBuf)
                If iRet = RET_NOERR Then
                    iResult = BitConverter.ToInt32(cBuf, 0)
                    iStatus = BitConverter.ToInt32(cBuf, 4)
                    giLamiResult = BitConverter.ToInt32(cBuf, 8)
                    giLamiStatus = BitConverter.ToInt32(cBuf, 12)
                End If
            End If
            If iRet = RET_NOERR Then Exit For
        Next
        If iRet <> RET_NOERR Then
            iResult = iRet
            iStatus = 0
            giJobMax = 0
            Return iRet
        End If

        If giPrinterSelectIF = SEL_USB Then
            iRet = CXCMD_JobInfo(giSlot, giScsi, 0, &H10, wJob(0), 0, JOB_WORDS * 2)
        Else
            iRet = NetRequest(4, cBuf)
            Buffer.BlockCopy(cBuf, 0, wJob, 0, JOB_WORDS * 2)
        End If
        giJobMax = If(iRet = RET_NOERR, Math.Min(Math.Max(CInt(wJob(0)), 0), MAX_JOBINFO), 0)
        ReDim gsOwnerName(MAX_JOBINFO)
        ReDim gsDocName(MAX_JOBINFO)
        For i As Integer = 0 To giJobMax - 1
            gsOwnerName(i) = JobText(wJob, 1 + (i * 64))
            gsDocName(i) = JobText(wJob, 33 + (i * 64))
        Next
        Return RET_NOERR
    End Function

    Private Function JobText(ByVal wJob() As Short, ByVal iFrom As Integer) As String
        Dim sText As String = ""
        For i As Integer = iFrom To iFrom + 31
            If wJob(i) = 0 Then Exit For
            sText = sText & ChrW(wJob(i))
        Next
        Return sText
    End Function

    ''' <summary>
    ''' Settings, counters, tag data and network settings into gtInfo and gtInfoBK.
    ''' </summary>
    Public Function GetPrinterInfomation() As Integer
        Dim cBuf(ITEM_BUFSIZE - 1) As Byte
        Dim iRet As Integer = RET_ERROR
        If giPrinterSelectIF = SEL_USB Then
            iRet = CXCMD_ModeSense(giSlot, giScsi, 0, 0, cBuf(0))
            If iRet = RET_NOERR Then
                ParseInfo(cBuf)
                iRet = GetFreeCounter()
            End If
        ElseIf giPrinterSelectIF = SEL_NET Then
            iRet = NetRequest(1, cBuf)
            If iRet = RET_NOERR Then ParseInfo(cBuf)
        End If
        Return iRet
    End Function

    ''' <summary>
    ''' Sends the items of gtInfo that differ from what the printer holds (gtInfoBK).
    ''' </summary>
    Public Function PutPrinterStatus() As Integer
        Dim cBuf(ITEM_BUFSIZE - 1) As Byte
        Dim iPos As Integer = 0
        cBuf(0) = &HFF
        For i As Integer = 0 To UBound(jsInfoItem)
            Dim cNew() As Byte = ItemData(gtInfo, jsInfoItem(i))
            If Convert.ToBase64String(cNew) <> Convert.ToBase64String(ItemData(gtInfoBK, jsInfoItem(i))) Then
                AddItem(cBuf, iPos, i, cNew)
            End If
        Next
        Return SendItems(cBuf)
    End Function

    ''' <summary>
    ''' The counters into gtInfo and gtInfoBK.
    ''' </summary>
    Public Function GetFreeCounter() As Integer
        If giPrinterSelectIF <> SEL_USB Then Return GetPrinterInfomation()
        Dim cBuf(ITEM_BUFSIZE - 1) As Byte
        Dim iRet As Integer = CXCMD_LogSense(giSlot, giScsi, 0, cBuf(0))
        If iRet = RET_NOERR Then ParseInfo(cBuf)
        Return iRet
    End Function

    Public Function ClearFreeCounter() As Integer
        If giPrinterSelectIF = SEL_USB Then Return CXCMD_LogSelect(giSlot, giScsi, 0)
        Dim cBuf(ITEM_BUFSIZE - 1) As Byte
        AddItem(cBuf, 0, Array.IndexOf(jsInfoItem, "iFreeCount"), BitConverter.GetBytes(0))
        Return SendItems(cBuf)
    End Function

    ''' <summary>
    ''' Waits, at most STATUS_INTERVAL half seconds, until the printer is no longer busy.
    ''' </summary>
    Public Sub Wait_PrinterBusy()
        For i As Integer = 1 To STATUS_INTERVAL
            GetPrinterStatus(giResult, giStatus)
            If giStatus = 0 Then Exit Sub
            System.Threading.Thread.Sleep(500)
        Next
    End Sub

    ''' <summary>
    ''' True while the card has not reached its home position.
    ''' </summary>
    Public Function Check_Card_Position() As Boolean
        Dim cPos(15) As Byte
        Return CXCMD_ReadPosition(giSlot, giScsi, cPos(0)) = RET_NOERR AndAlso cPos(0) <> 0
    End Function

    ''' <summary>
    ''' Sends IPSec data to the printer: iId 128 preshared key, 129 public key, 130 private key,
    ''' 131 password, 132 CA certificate.
    ''' </summary>
    Public Function DownLoadData(ByRef cData As Byte, ByVal iId As Integer, ByVal iLength As Integer) As Integer
        Return CXCMD_WriteBuffer(giSlot, giScsi, 0, iId, cData, 0, iLength)
    End Function

    ''' <summary>
    ''' Switches IPSec on with the key that iMode names (1 preshared key, 2 printer certificate) as
    ''' iIPSecType, or off (0): iIPSecMode is 1 or 0, as the Printer Select tab writes it.
    ''' </summary>
    Public Function SetIPSecMode(ByVal iMode As Integer) As Integer
        Dim cBuf(ITEM_BUFSIZE - 1) As Byte
        Dim iPos As Integer = 0
        AddItem(cBuf, iPos, Array.IndexOf(jsInfoItem, "iIPSecMode"), BitConverter.GetBytes(Math.Sign(iMode)))
        AddItem(cBuf, iPos, Array.IndexOf(jsInfoItem, "iIPSecType"), BitConverter.GetBytes(iMode))
        Return SendItems(cBuf)
    End Function

    Public Function GetIPSecMode() As Integer
        Return GetPrinterInfomation()
    End Function

    ''' <summary>
    ''' Sets the printer's clock to this computer's time.
    ''' </summary>
    Public Function PutSyncTime() As Integer
        Dim cBuf(ITEM_BUFSIZE - 1) As Byte
        Dim tNow As DateTime = DateTime.Now
        AddItem(cBuf, 0, ITEM_CLOCK, New Byte() {tNow.Year And 255, tNow.Year \ 256, tNow.Month, tNow.Day, tNow.Hour, tNow.Minute, tNow.Second})
        Return SendItems(cBuf)
    End Function

    ''' <summary>
    ''' Fills gtGuide with the guideline colour of every Retransfer cell (front and back) and Card
    ''' Fix cell for the printer's card material, each cell asked with its own temperature and
    ''' speed (the other grid's pair is 0: it does not change the colour). A cell without
    ''' guidance stays grey.
    ''' </summary>
    Public Sub SetGuidelineB()
        Dim iCell, iFront, iBack, iFix As Integer
        For iTemp As Integer = 0 To MAX_RTTEMP - 1
            For iSpeed As Integer = 0 To MAX_RTSPEED - 1
                iCell = iTemp * MAX_RTSPEED + (MAX_RTSPEED - 1 - iSpeed)
                gtGuide.iRTGuideF(iCell) = COLOR_INIT
                gtGuide.iRTGuideB(iCell) = COLOR_INIT
                If GetGuidanceColorCode(GetColorGuidanceID(gtInfo.iCardMatl, iTemp, iSpeed, iSpeed, 0, 0), iFront, iBack, iFix) = 0 Then
                    gtGuide.iRTGuideF(iCell) = iFront
                    gtGuide.iRTGuideB(iCell) = iBack
                End If
            Next
        Next
        For iTemp As Integer = 0 To MAX_CFTEMP - 1
            For iSpeed As Integer = 0 To MAX_CFSPEED - 1
                iCell = iTemp * MAX_CFSPEED + iSpeed
                gtGuide.iCFGuide(iCell) = COLOR_INIT
                If GetGuidanceColorCode(GetColorGuidanceID(gtInfo.iCardMatl, 0, 0, 0, iTemp, iSpeed), iFront, iBack, iFix) = 0 Then
                    gtGuide.iCFGuide(iCell) = iFix
                End If
            Next
        Next
    End Sub
#End Region

End Module
