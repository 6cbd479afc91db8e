' Holds the application-wide constants, shared global state and record structures that other
' modules read and write directly: image file names, tab and user-tab codes, array bounds, list
' and selection codes and timeout values, followed by the globals for the current printer, its
' settings and its scan results. The structures carry array fields that start as Nothing, so each
' Initialize must run before its arrays are indexed. typINFORMATION.Copy builds on that to copy
' one settings record without sharing arrays. typNETINFO and typPRINTERLIST carry fixed-length
' marshaling attributes, and their Initialize sizes match those lengths.
Imports System.Runtime.InteropServices

Module Define
    Public Const FILE_INI = ".ini"
    Public Const FILE_ICON = "StatusMonitor.ico"

    ''' <summary>
    ''' Image names begin with a backslash so they can be appended straight to a directory path that
    ''' has no trailing separator.
    ''' </summary>
    Public Const GIF_LOGO = "\LOGO.gif"
    Public Const GIF_CLEAN = "\CLEANING.gif"
    Public Const GIF_600DPI = "\600DPI.gif"

    Public Const GIF_P_READY = "\P_READY.gif"
    Public Const GIF_P_RUN = "\P_RUN.gif"
    Public Const GIF_P_ERR = "\P_ERROR.gif"
    Public Const GIF_P_NONE = "\P_ERROR.gif"
    Public Const GIF_L_READY = "\L_READY.gif"
    Public Const GIF_L_RUN = "\L_RUN.gif"
    Public Const GIF_L_ERR = "\L_ERROR.gif"
    Public Const GIF_L_NONE = "\L_NONE.gif"


    Public Const GIF_YMCK = "\YMCK.gif"
    Public Const GIF_YMCKPO = "\YMCKPO.gif"
    Public Const GIF_K = "\K.gif"
    Public Const GIF_YMCKK = "\YMCKK.gif"
    Public Const GIF_YMCKUV = "\YMCKUV.gif"
    Public Const GIF_KUVK = "\KUVK.gif"
    Public Const GIF_INKUNK = "\INKUNK.gif"   ' 2010.04.22
    Public Const GIF_INKNON = "\INK_NONE.gif"   ' 2010.04.22

    ''' <summary>
    ''' Tab indices are not in declaration order: laminate is 6, select 7, security lock 8 and other
    ''' 9. Code that maps a tab to its page must use these names rather than assume a sequence.
    ''' </summary>
    Public Const TABS_STATUS = 0
    Public Const TABS_SETTING = 1
    Public Const TABS_RETRANSF = 2
    Public Const TABS_CARDFIX = 3
    Public Const TABS_MEDIA = 4
    Public Const TABS_PROPERTY = 5
    Public Const TABS_OTHER = 9
    Public Const TABS_SELECT = 7
    Public Const TABS_LAMINATE = 6  '2010.03.02
    Public Const TABS_SECLOCK = 8

    ''' <summary>
    ''' User tab codes match the TABS_ values only up to media. After that they differ (USER_OTHERS
    ''' is 6 but TABS_OTHER is 9, and USER_LAMINATE is 8 but TABS_LAMINATE is 6), so the two sets
    ''' cannot be swapped. There is no user code 5.
    ''' </summary>
    Public Const USER_NUMINIT = 0
    Public Const USER_SETTING = 1
    Public Const USER_RETRANSF = 2
    Public Const USER_CARDFIX = 3
    Public Const USER_MEDIA = 4
    Public Const USER_OTHERS = 6
    Public Const USER_SELECT = 7
    Public Const USER_LAMINATE = 8
    Public Const USER_SECLOCK = 9
    Public Const USER_TESTPRINT = 10
    Public Const USER_FIRMWARE = 11
    Public Const USER_STARTUP = 12

    ''' <summary>
    ''' MAX_USERTAB equals the highest user code, USER_STARTUP, so giUserTab declared with it as
    ''' upper bound has one slot for every code from 0 to 12.
    ''' </summary>
    Public Const MAX_USERTAB = 12
    ''' <summary>
    ''' Where a MAX_ value sizes an array it acts as the last index, not a count, because VB
    ''' declarations take the upper bound; an array declared with MAX_DEVICE therefore has 31 slots.
    ''' </summary>
    Public Const MAX_CLEANING = 999
    Public Const MAX_RTGUIDE_F = 29
    Public Const MAX_RTGUIDE_B = 29
    Public Const MAX_CFGUIDE = 29
    Public Const MAX_RTTEMP = 5
    Public Const MAX_RTSPEED = 6
    Public Const MAX_CFTEMP = 6
    Public Const DEF_CFOFF = 10
    Public Const MAX_CFSPEED = 5

    Public Const MAX_PASSWORD = 7
    Public Const MAX_DEVICE = 30
    Public Const MAX_DEVUSB = 9
    Public Const MAX_DEVNET = 9
    Public Const MAX_DIRECT_IP = 9
    Public Const MAX_JOBINFO = 5

    Public Const MAX_NETSEQ = 32767

    Public Const MAX_PRTNAME = 10
    Public Const MAX_DSPNAME = 80

    Public Const RETRY_CXCMD = 3
    Public Const RETRY_CXNET = 3
    Public Const STATUS_INTERVAL = 20

    ''' <summary>
    ''' SEL_NOP and LIST_END take -1, outside the range of the other codes in their groups, so they
    ''' can be tested apart from any real entry.
    ''' </summary>
    Public Const SEL_NOP = -1
    Public Const SEL_USB = 0
    Public Const SEL_NET = 1
    Public Const LIST_USB = 0
    Public Const LIST_NET = 1
    Public Const LIST_DIP = 2
    Public Const LIST_NOP = 10
    Public Const LIST_BAR1 = 11
    Public Const LIST_BAR2 = 12
    Public Const LIST_DEL = 13
    Public Const LIST_END = -1

    Public Const LISTOF_DIP = 100
    Public Const LISTOF_REG = 200

    Public Const DISP_NORMAL = 0
    Public Const DISP_MINI = 1
    Public Const DISP_END = -1


    Public Const COLOR_INIT = &HC0C0C0
    Public Const FONT_GRUIDE = "*"

    Public Const COMM_INFO = 1

    ''' <summary>
    ''' COMM_IPV4 and COMM_IPV6 are the byte lengths of an IPv4 and an IPv6 address, and are used
    ''' with - 1 as the last index of address arrays.
    ''' </summary>
    Public Const COMM_IPV4 = 4
    Public Const COMM_IPV6 = 16

    Public Const TMO_QueryQueueStatus = 300
    Public Const TMO_FlushSettingReq = 300
    Public Const TMO_FlushStatusReq = 300
    Public Const TMO_FlushPropertyReq = 300
    Public Const TMO_FlushSettingValue = 300
    Public Const TMO_RefreshPList0 = 3000
    Public Const TMO_RefreshPList1 = 1000
    Public Const TMO_RefreshPList2 = 500
    Public Const TMO_FlushSettingSearch = 3000

    Public giResult As Integer
    Public giStatus As Integer
    Public giLamiResult As Integer
    Public giLamiStatus As Integer

    Public giPrtIdx As Integer
    Public giPrtMax As Integer

    Public gbCmdWait As Boolean
    Public giSnsRetry As Integer

    ''' <summary>
    ''' gtInfo holds the current printer's settings record, and its arrays must be created with
    ''' Initialize before use. Copying it into gtInfoBK by plain assignment would leave both records
    ''' sharing those arrays, which is what typINFORMATION.Copy avoids.
    ''' </summary>
    Public gtInq As typINQUIRY
    Public gtInfo As typINFORMATION
    Public gtInfoBK As typINFORMATION
    Public gtGuide As typCADRGUIDE

    Public giSettingOkFlag As Integer
    Public giMinForm As Integer

    Public gsSystemPath As String
    Public gsAppPath As String
    Public gsAppName As String
    Public gsIniFileName As String

    Public gbUSBdll As Boolean
    Public gbNETdll As Boolean
    Public gbAdmin As Boolean

    Public giCmdLineArg As Integer

    Public giPrinterSelectIF As Integer
    Public giSlot As Integer
    Public giScsi As Integer
    Public giScanIPv6 As Integer
    Public giScanDirect As Integer

    Public giSelectedPrinter As Integer
    Public gsComboPrinterName As String

    ''' <summary>
    ''' The scan results and the device list both take MAX_DEVICE as last index, giving 31 entries
    ''' each. Every typSCANPRINTER element also needs its own Initialize before its address arrays
    ''' are written.
    ''' </summary>
    Public gtScanPrinter(MAX_DEVICE) As typSCANPRINTER
    Public gbComboFlg As Boolean

    ''' <summary>
    ''' gcIPAddr holds one address in 16 bytes, enough for IPv6. gcDirectIP has 10 rows (indices 0
    ''' to MAX_DIRECT_IP), each with 17 bytes, since its second bound is COMM_IPV6 rather than
    ''' COMM_IPV6 - 1.
    ''' </summary>
    Public gcIPAddr(COMM_IPV6 - 1) As Byte
    Public gcDirectIP(MAX_DIRECT_IP, COMM_IPV6) As Byte

    Public giDeviceList(MAX_DEVICE) As Integer
    Public giJobMax As Integer          '2011.11.15

    Public gsOwnerName() As String  '2012.2.20
    Public gsDocName() As String  '2012.2.20

    Public ghUDPCCB As Integer
    Public gbIPv6 As Boolean

    Public giNetErrorCode As Integer

    Public giUserTab(MAX_USERTAB) As Integer
    Public gcSecurityPwd(MAX_PASSWORD) As Byte

    Public gpPrinterList As Integer
    Public giNetErrorCount As Integer
    Public giSeqNumber As Integer

    Public gtPrinterList As typPRINTERLIST
    Public gtErrMsgTable(MAX_ERRMSG) As typERRMSG

    Public giScanTmoFlg As Integer
    Public giScanRunning As Integer

    Public giPrevIPSecMode As Integer
    Public giSecurityLock As Integer

    ''' <summary>
    ''' Settings record for one printer. Integer and string fields travel with the record on
    ''' assignment, but the byte array fields are references that stay Nothing until Initialize
    ''' runs.
    ''' </summary>
    Public Structure typINFORMATION
        Public iRTIdxF As Integer
        Public iRTIdxB As Integer
        Public iCFIdx As Integer
        Public iInkCode As Integer
        Public iSetInkPanel As Integer
        Public sLotNumber As String
        Public iTagFilmCode As Integer
        Public iFilmQuantDetail As Integer
        Public iSetFilmPanel As Integer
        Public sFilmLotNumber As String
        Public iTotalCount As Integer
        Public iFreeCount As Integer
        Public iHeadCount As Integer
        Public iCleanCount As Integer
        Public iErrorCount As Integer
        Public iLamiTotalCount As Integer
        Public iLamiCleanCount As Integer
        Public iFilmCode As Integer
        Public iCardCode As Integer
        Public iRTTemp As Integer
        Public iRTSpeedF As Integer
        Public iRTSpeedB As Integer
        Public iRTSpeedUVF As Integer
        Public iRTSpeedUVB As Integer
        Public iCFTemp As Integer
        Public iCFSpeed As Integer
        Public iPeelWaitTime As Integer
        Public iMGPrint As Integer
        Public iStandbyMode As Integer
        Public iYMCLevel As Integer
        Public iKBlackLevel As Integer
        Public iKBlackMode As Integer
        Public iA0Level As Integer
        Public iA1Level As Integer
        Public iHRTempControl As Integer
        Public iBuzzerMode As Integer
        Public iPowerSaveMode As Integer
        Public iFilmQuantity As Integer
        Public iInkQuantity As Integer
        Public iCardQuantity As Integer
        Public iLCDBackLight As Integer
        Public iDisplayCounter As Integer
        Public iSecurityLock As Integer
        Public iBackCooling As Integer
        Public iISOMode As Integer
        Public iJISMode As Integer
        Public iMGRetry As Integer
        Public iLaminateMode As Integer
        Public iLamiFilmTypeT As Integer
        Public iLamiFilmPosT As Integer
        Public iLamiHRTempT As Integer
        Public iLamiSpeed As Integer
        Public iLamiCassette As Integer
        Public iLamiCoolTime As Integer
        Public iLamiHRControl As Integer
        Public iLamiFilmTypeB As Integer
        Public iLamiFilmPosB As Integer
        Public iLamiHRTempB As Integer
        Public cIPv4Addr() As Byte
        Public cIPv4NetMask() As Byte
        Public cIPv4Gateway() As Byte
        Public iSessionTimeout As Integer                       '2012.1.12
        Public iDHCP As Integer
        Public iHostIF As Integer
        Public cPrinterName() As Byte
        Public iMIPSecMode As Integer
        Public iMIPSecType As Integer
        Public iIPv6PrefixLen As Integer
        Public iIPv6Config As Integer
        Public cIPv6Gateway() As Byte
        Public cIPv6Addr0() As Byte
        Public cIPv6Addr1() As Byte
        Public cIPv6Addr2() As Byte
        Public cIPv6Addr3() As Byte
        Public iPrtQuality As Integer
        Public iOvercoatModeF As Integer
        Public iOvercoatModeB As Integer
        Public iCardMatl As Integer
        Public iLEjectSpeed As Integer
        Public iOftAntenna As Integer
        Public iLCDFont As Integer
        Public iCleanIcon As Integer
        Public cMACAddr() As Byte

        Public iIPSecMode As Integer '11.03.05 add
        Public iIPSecType As Integer '11.03.05 add
        ''' <summary>
        ''' Creates fresh arrays for every byte field: 4 bytes for each IPv4 value, 11 for the
        ''' printer name (indices 0 to 10), 16 for each IPv6 value and 6 for the MAC address. Any
        ''' existing contents are discarded.
        ''' </summary>
        Public Sub Initialize()
            ReDim Me.cIPv4Addr(3)
            ReDim Me.cIPv4NetMask(3)
            ReDim Me.cIPv4Gateway(3)
            ReDim Me.cPrinterName(10)
            ReDim Me.cIPv6Gateway(Define.COMM_IPV6 - 1)
            ReDim Me.cIPv6Addr0(Define.COMM_IPV6 - 1)
            ReDim Me.cIPv6Addr1(Define.COMM_IPV6 - 1)
            ReDim Me.cIPv6Addr2(Define.COMM_IPV6 - 1)
            ReDim Me.cIPv6Addr3(Define.COMM_IPV6 - 1)
            ReDim Me.cMACAddr(5)

        End Sub

        ''' <summary>
        ''' Deep-copies tSrc into tDst and does not touch the instance it is called on. Assignment
        ''' alone copies the scalar fields but leaves tDst pointing at tSrc's arrays. Initialize
        ''' then gives tDst new arrays and the loops copy the bytes across, so changing tDst's
        ''' addresses afterwards leaves tSrc alone. tSrc must already be initialized, because the
        ''' loops read its arrays up to the sizes Initialize sets.
        ''' </summary>
        Public Sub Copy(ByRef tDst As typINFORMATION, ByVal tSrc As typINFORMATION)
            tDst = tSrc
            tDst.Initialize()
            Dim ii As Integer

            For ii = 0 To 3
                tDst.cIPv4Addr(ii) = tSrc.cIPv4Addr(ii)
                tDst.cIPv4NetMask(ii) = tSrc.cIPv4NetMask(ii)
                tDst.cIPv4Gateway(ii) = tSrc.cIPv4Gateway(ii)
            Next
            ' Loop bounds match the ReDim sizes in Initialize: 0 to 10 for the 11-byte name, 0 to
            ' 15 for the 16-byte IPv6 arrays and 0 to 5 for the MAC. Change both places together.
            For ii = 0 To 10
                tDst.cPrinterName(ii) = tSrc.cPrinterName(ii)
            Next
            For ii = 0 To 15
                tDst.cIPv6Gateway(ii) = tSrc.cIPv6Gateway(ii)
                tDst.cIPv6Addr0(ii) = tSrc.cIPv6Addr0(ii)
                tDst.cIPv6Addr1(ii) = tSrc.cIPv6Addr1(ii)
                tDst.cIPv6Addr2(ii) = tSrc.cIPv6Addr2(ii)
                tDst.cIPv6Addr3(ii) = tSrc.cIPv6Addr3(ii)
            Next
            For ii = 0 To 5
                tDst.cMACAddr(ii) = tSrc.cMACAddr(ii)
            Next
        End Sub

    End Structure

    ''' <summary>
    ''' Three integer tables sized by MAX_RTGUIDE_F, MAX_RTGUIDE_B and MAX_CFGUIDE; they stay
    ''' Nothing until Initialize runs.
    ''' </summary>
    Public Structure typCADRGUIDE
        '2010.2.5
        Public iRTGuideF() As Integer
        Public iRTGuideB() As Integer
        Public iCFGuide() As Integer
        Public Sub Initialize()
            ' 30 entries, indices 0 to 29.
            ReDim Me.iRTGuideF(MAX_RTGUIDE_F)
            ReDim Me.iRTGuideB(MAX_RTGUIDE_B)
            ReDim Me.iCFGuide(MAX_CFGUIDE)
        End Sub

    End Structure

    Public Structure typSCANPRINTER
        Public sComboName As String
        Public iType As Integer
        Public iSlot As Integer
        Public iSCSI As Integer
        Public sPrinterName As String
        Public cIPv4Addr() As Byte
        Public cIPv6Addr() As Byte
        Public Sub Initialize()
            ReDim Me.cIPv4Addr(Define.COMM_IPV4 - 1)
            ReDim Me.cIPv6Addr(Define.COMM_IPV6 - 1)
        End Sub
    End Structure

    ''' <summary>
    ''' Fixed layout of one network printer entry. The MarshalAs sizes give the array lengths when
    ''' the structure is marshaled: 2 + 12 + 10 + 16 × 5 = 104 bytes of arrays. The Initialize sizes
    ''' mirror them, so a change to one must be made in the other.
    ''' </summary>
    Public Structure typNETINFO
        <MarshalAs(UnmanagedType.ByValArray, SizeConst:=2)> Public cProtocolVer() As Byte
        <MarshalAs(UnmanagedType.ByValArray, SizeConst:=12)> Public reserve() As Byte
        <MarshalAs(UnmanagedType.ByValArray, SizeConst:=10)> Public cPrinterName() As Byte
        <MarshalAs(UnmanagedType.ByValArray, SizeConst:=16)> Public cIPAddr() As Byte
        <MarshalAs(UnmanagedType.ByValArray, SizeConst:=16)> Public cModelName() As Byte
        <MarshalAs(UnmanagedType.ByValArray, SizeConst:=16)> Public cIPv6Addr1() As Byte
        <MarshalAs(UnmanagedType.ByValArray, SizeConst:=16)> Public cIPv6Addr2() As Byte
        <MarshalAs(UnmanagedType.ByValArray, SizeConst:=16)> Public cIPv6Addr3() As Byte
        Public Sub Initialize()
            ReDim Me.cProtocolVer(2 - 1)
            ReDim Me.reserve(12 - 1)
            ReDim Me.cPrinterName(10 - 1)
            ReDim Me.cIPAddr(Define.COMM_IPV6 - 1)
            ReDim Me.cModelName(Define.COMM_IPV6 - 1)
            ReDim Me.cIPv6Addr1(Define.COMM_IPV6 - 1)
            ReDim Me.cIPv6Addr2(Define.COMM_IPV6 - 1)
            ReDim Me.cIPv6Addr3(Define.COMM_IPV6 - 1)
        End Sub

        '変更箇所 2010.12.20
    End Structure

    ''' <summary>
    ''' Holds two counts plus up to 10 typNETINFO entries. Initialize allocates the 10 entries, but
    ''' each entry's own arrays remain Nothing until that entry's Initialize is called.
    ''' </summary>
    Public Structure typPRINTERLIST
        Public iSpaceCount As Integer
        Public iInfoCount As Integer
        <MarshalAs(UnmanagedType.ByValArray, SizeConst:=10)> Public tInfo() As typNETINFO
        Public Sub Initialize()
            ReDim Me.tInfo(10 - 1)
        End Sub
    End Structure

    '新追加 2010.12.20
    Public Structure typERRMSG
        Public iErrCode As Integer
        Public iErrLevel As Integer
        Public sErrMsg As String
    End Structure

    ''' <summary>
    ''' Identity strings and option flags, with separate version strings for the printer firmware,
    ''' the laminator firmware and the Cfg and Tbl values.
    ''' </summary>
    Public Structure typINQUIRY
        Public sVendorId As String
        Public sProductID As String
        Public sPrtFirmVer As String
        Public sLamiFirmVer As String
        Public sPrtCfgVer As String  '2012.2.22
        Public sPrtTblVer As String  '2012.2.22
        Public iOptMG As Integer
        Public iOptICContact As Integer
        Public iOptICRW As Integer
        Public iOptICAntena As Integer
        Public iOptTurnOver As Integer
        Public iOptBRHeater As Integer
        Public iOptSLock As Integer
        Public iLaminator As Integer
        Public iFirmID1 As Integer
    End Structure
End Module
