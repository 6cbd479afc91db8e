' Declares the native entry points the program calls to reach the printer, through three DLLs.
' PDR45CX2.dll holds the CXCMD_ set, where each device is addressed by a slot and SCSI id pair.
' PDR46CX2.dll holds the P_, U_ and Px_ set, where most calls work through a connection handle or
' a printer-list handle. PCP20CE.dll holds two routines that take a byte buffer and return
' converted byte data. The scan calls fill in the slot and SCSI id, and the later CXCMD_ calls
' pass that pair back by value. Buffers are passed as a single ByRef Byte, so the native code
' writes through that element's address.
Imports System.Runtime.InteropServices

Module CXCMD

#Region "Declare DLL Functions"
    ''' <summary>
    ''' A Lib clause only takes a string literal, so the declarations below repeat the file name
    ''' instead of using this constant, and renaming the DLL means changing both.
    ''' </summary>
    Public Const FILE_USBDLL As String = "PDR45CX2.dll"
    ''' <summary>
    ''' The slot and SCSI id are ByRef so the native side can write back the device it found;
    ''' ScanPrinterNext takes the same pair, so a caller keeps both variables across calls.
    ''' </summary>
    Public Declare Function CXCMD_ScanPrinter Lib "PDR45CX2.dll" (ByRef piSlot As Integer, ByRef piSCSI As Integer) As Integer
    Public Declare Function CXCMD_ScanPrinterNext Lib "PDR45CX2.dll" (ByRef piSlot As Integer, ByRef piSCSI As Integer) As Integer
    Public Declare Function CXCMD_CheckIfConnected Lib "PDR45CX2.dll" (ByRef piSlot As Integer, ByRef piSCSI As Integer) As Integer
    Public Declare Function CXCMD_TestUnitReady Lib "PDR45CX2.dll" (ByVal iSlot As Integer, ByVal iSCSI As Integer) As Integer
    ''' <summary>
    ''' Passing the first element of a Byte array ByRef hands the native function that element's
    ''' address, so the caller must size the array for whatever the function writes.
    ''' </summary>
    Public Declare Function CXCMD_ReadPosition Lib "PDR45CX2.dll" (ByVal iSlot As Integer, ByVal iSCSI As Integer, ByRef pcBuffer As Byte) As Integer
    Public Declare Function CXCMD_StandardInquiry Lib "PDR45CX2.dll" (ByVal iSlot As Integer, ByVal iSCSI As Integer, ByRef pcBuffer As Byte) As Integer
    Public Declare Function CXCMD_ModeSense Lib "PDR45CX2.dll" (ByVal iSlot As Integer, ByVal iSCSI As Integer, ByVal iPC As Integer, ByVal iPage As Integer, ByRef pcBuffer As Byte) As Integer
    Public Declare Function CXCMD_ModeSelect Lib "PDR45CX2.dll" (ByVal iSlot As Integer, ByVal iSCSI As Integer, ByVal iSp As Integer, ByVal iPage As Integer, ByRef pcBuffer As Byte) As Integer
    Public Declare Function CXCMD_LogSense Lib "PDR45CX2.dll" (ByVal iSlot As Integer, ByVal iSCSI As Integer, ByVal iPage As Integer, ByRef pcBuffer As Byte) As Integer
    Public Declare Function CXCMD_LogSelect Lib "PDR45CX2.dll" (ByVal iSlot As Integer, ByVal iSCSI As Integer, ByVal iMode As Integer) As Integer
    Public Declare Function CXCMD_SendDiagnostic Lib "PDR45CX2.dll" (ByVal iSlot As Integer, ByVal iSCSI As Integer, ByVal iTestMode As Integer, ByVal iTestPattern As Integer, ByVal iTestCount As Integer) As Integer
    ''' <summary>
    ''' MarshalAs LPTStr marshals the file name as a platform-dependent null-terminated string
    ''' rather than by the Declare's default ANSI character set.
    ''' </summary>
    Public Declare Function CXCMD_UpdateFirmware Lib "PDR45CX2.dll" (ByVal iSlot As Integer, ByVal iSCSI As Integer, <MarshalAs(UnmanagedType.LPTStr)> ByVal pwFilename As String, ByVal iDataID As Integer) As Integer
    ''' <summary>
    ''' The four status values come back through ByRef parameters, separate from the Integer result,
    ''' so a caller reads both.
    ''' </summary>
    Public Declare Function CXCMD_GetPrinterStatus Lib "PDR45CX2.dll" (ByVal iSlot As Integer, ByVal iSCSI As Integer, ByRef piPrinterError As Integer, ByRef piPrinterStatus As Integer, ByRef piLamiError As Integer, ByRef piLamiStatus As Integer) As Integer
    Public Declare Function CXCMD_WriteBuffer Lib "PDR45CX2.dll" (ByVal iSlot As Integer, ByVal iSCSI As Integer, ByVal iMode As Integer, ByVal iBufferID As Integer, ByRef pcBuffer As Byte, ByVal iOffset As Integer, ByVal iLength As Integer) As Integer
    Public Declare Function CXCMD_ReadBuffer Lib "PDR45CX2.dll" (ByVal iSlot As Integer, ByVal iSCSI As Integer, ByVal iMode As Integer, ByVal iBufferID As Integer, ByRef pcBuffer As Byte, ByVal iOffset As Integer, ByVal iLength As Integer) As Integer
    ''' <summary>
    ''' Alias binds this name to the same CXCMD_ReadBuffer entry point, but types the buffer as
    ''' Int16. Passing an Int16 array's first element lets the caller read the returned data as
    ''' 16-bit values.
    ''' </summary>
    Public Declare Function CXCMD_JobInfo Lib "PDR45CX2.dll" Alias "CXCMD_ReadBuffer" (ByVal iSlot As Integer, ByVal iSCSI As Integer, ByVal iMode As Integer, ByVal iBufferID As Integer, ByRef pwBuffer As Int16, ByVal iOffset As Integer, ByVal iLength As Integer) As Integer
    Public Declare Function CXCMD_SecurityLock Lib "PDR45CX2.dll" (ByVal iSlot As Integer, ByVal iSCSI As Integer, ByVal iCmd As Integer, ByRef pcPassword As Byte, ByVal iLen As Integer) As Integer
    Public Declare Function CXCMD_RezeroUnit Lib "PDR45CX2.dll" (ByVal iSlot As Integer, ByVal iSCSI As Integer, ByVal iAction As Integer) As Integer

    Public Const FILE_NETDLL As String = "PDR46CX2.dll"
    ''' <summary>
    ''' P_Connect writes the connection handle into hCCB by reference, and the other P_ calls,
    ''' including P_Close, take that handle by value. Flags such as bIPv6 are Integer, so a VB
    ''' Boolean True arrives as -1.
    ''' </summary>
    Public Declare Function P_Connect Lib "PDR46CX2.dll" (ByRef hCCB As Integer, ByVal iCommType As Integer, ByRef piErrorCode As Integer, ByVal bIPv6 As Integer, ByRef pcIPAddr As Byte, ByRef pcPrinterInfo As Byte, ByVal iTimer As Integer) As Integer
    Public Declare Function P_Close Lib "PDR46CX2.dll" (ByVal hCCB As Integer, ByRef piErrorCode As Integer) As Integer
    Public Declare Function U_Set1stPrinterInfo Lib "PDR46CX2.dll" (ByVal iInfoID As Integer, ByRef pcPrinterInfo As Byte) As Integer
    Public Declare Function U_SetNextPrinterInfo Lib "PDR46CX2.dll" (ByVal iInfoID As Integer, ByRef pcPrinterInfo As Byte) As Integer
    Public Declare Function P_FlushSettingReq Lib "PDR46CX2.dll" (ByVal hCCB As Integer, ByRef piErrorCode As Integer, ByRef piSeqNumber As Integer, ByRef pcPrinterInfo As Byte, ByVal iSource As Integer, ByVal bIgnoreInvalid As Integer) As Integer
    Public Declare Function P_FlushPropertyReq Lib "PDR46CX2.dll" (ByVal hCCB As Integer, ByRef piErrorCode As Integer, ByRef piSeqNumber As Integer, ByRef pcPrinterInfo As Byte, ByVal bIgnoreInvalid As Integer) As Integer
    Public Declare Function P_FlushStatusReq Lib "PDR46CX2.dll" (ByVal hCCB As Integer, ByRef piErrorCode As Integer, ByRef piSeqNumber As Integer, ByRef pcPrinterInfo As Byte, ByVal bIgnoreInvalid As Integer) As Integer
    Public Declare Function U_Set1stSettingValue Lib "PDR46CX2.dll" (ByVal iSettingID As Integer, ByVal iLength As Integer, ByRef pcData As Byte, ByRef pcSettingValue As Byte) As Integer
    Public Declare Function U_SetNextSettingValue Lib "PDR46CX2.dll" (ByVal iSettingID As Integer, ByVal iLength As Integer, ByRef pcData As Byte, ByRef pcSettingValue As Byte) As Integer
    Public Declare Function P_FlushSettingValue Lib "PDR46CX2.dll" (ByVal hCCB As Integer, ByRef piErrorCode As Integer, ByRef piSeqNumber As Integer, ByRef pcSettingValue As Byte, ByVal bIgnoreInvalid As Integer, ByVal bNoReply As Integer) As Integer
    ''' <summary>
    ''' The printer-list calls all take the list handle ByRef, so one Integer variable is shared
    ''' across opening, refreshing, sizing, reading and freeing.
    ''' </summary>
    Public Declare Function U_OpenPrinterList Lib "PDR46CX2.dll" (ByRef ptPrinterList As Integer) As Integer
    Public Declare Function P_RefreshPrinterList Lib "PDR46CX2.dll" (ByVal bIPv6 As Integer, ByRef ptPrinterList As Integer, ByRef piErrorCode As Integer, ByVal iTimer As Integer) As Integer
    Public Declare Function U_FreePrinterList Lib "PDR46CX2.dll" (ByRef ptPrinterList As Integer) As Integer
    Public Declare Function U_GetPrinterListSize Lib "PDR46CX2.dll" (ByRef ptPrinterList As Integer, ByRef piLength As Integer) As Integer
    ''' <summary>
    ''' The list data is written into a single structure passed by reference, so its layout must
    ''' match what the native function writes for the given iLength.
    ''' </summary>
    Public Declare Function U_GetPrinterListData Lib "PDR46CX2.dll" (ByRef ptPrinterList As Integer, ByRef pPrinterList As Define.typPRINTERLIST, ByVal iLength As Integer) As Integer
    Public Declare Function P_QueryQueueStatus Lib "PDR46CX2.dll" (ByVal hCCB As Integer, ByRef piErrorCode As Integer, ByRef piSeqNumber As Integer) As Integer
    ''' <summary>
    ''' Sequence number, data type and length all come back by reference, and the reply bytes go
    ''' into the caller's buffer through its first element.
    ''' </summary>
    Public Declare Function P_CheckReply Lib "PDR46CX2.dll" (ByVal hCCB As Integer, ByRef piErrorCode As Integer, ByRef piSeqNumber As Integer, ByRef piDataType As Integer, ByRef pbyReplyData As Byte, ByRef piLength As Integer, ByVal iTimer As Integer) As Integer
    Public Declare Function Px_SecurityLock Lib "PDR46CX2.dll" (ByVal bIPv6 As Integer, ByRef pbyIPAdr As Byte, ByVal iCmd As Integer, ByRef pbySecurityPwd As Byte, ByVal iLen As Integer) As Integer

    ''' <summary>
    ''' These two functions have no file-name constant. The length parameters marked pi are ByRef,
    ''' so the native side can write back a length alongside the output buffers.
    ''' </summary>
    Public Declare Function CXIKE_Pkcs12 Lib "PCP20CE.dll" (ByRef pcBuffer As Byte, ByVal iLength As Integer, ByRef pbyPassData As Byte, ByVal iPassLen As Integer, ByRef pbyPublicData As Byte, ByRef piPublicLen As Integer, ByRef pbyPrivateData As Byte, ByRef piPrivateLen As Integer) As Integer
    Public Declare Function CXIKE_DerToPem Lib "PCP20CE.dll" (ByRef pcBuffer As Byte, ByVal iLength As Integer, ByRef pbyPemData As Byte, ByRef piPemLen As Integer) As Integer

#End Region

End Module
