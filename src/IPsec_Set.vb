' Drives the IPSec dialog: it fills the key-type combo, remembers the last file picked for each
' type, and sends the chosen preshared key, printer certificate or CA certificate to the printer.
' The combo index 0, 1 or 2 is the type code used throughout, both as the index into
' jsIPSecFilename and as the branch chosen in IPSecSetting. IPSec_Init must run first, since it
' captures gtInfo's IPSec mode and type and clears the remembered names. IPSec_Finish then
' compares gtInfo against that snapshot. Option Compare Text makes string comparisons here
' case-insensitive.
Option Compare Text

Module IPsec_Set
    'Declaration
    Private jiPrevIPSecMode As Integer
    Private jiPrevIPSecType As Integer
    Private jsIPSecFilename(0 To 2) As String
    '***** IPSec *****
    Public Sub IPSec_Init_Draw(ByVal Me_Sub As IPSecForm)
        ' Items are added in the order of type codes 0, 1 and 2, which the other routines rely on.
        ' The password label and box start hidden because only Printer Certificate uses them.
        Me_Sub.Combo1.Items.Clear()
        Me_Sub.Combo1.Items.Add("Preshared Key")
        Me_Sub.Combo1.Items.Add("Printer Certificate")
        Me_Sub.Combo1.Items.Add("CA Certificate")
        Me_Sub.Combo1.SelectedIndex = 0              'Preshared Key
        Me_Sub.Label3.Visible = False
        Me_Sub.TextBox2.Visible = False

    End Sub

    Public Sub IPSec_Draw()

    End Sub

    Public Sub IPSec_Init()
        jiPrevIPSecMode = Define.gtInfo.iIPSecMode
        jiPrevIPSecType = Define.gtInfo.iIPSecType
        jsIPSecFilename(0) = ""
        jsIPSecFilename(1) = ""
        jsIPSecFilename(2) = ""
    End Sub

    Public Sub IPSec_Change_Draw(ByVal Me_Sub As IPSecForm)

        ' Shows the file remembered for the selected type. The password box appears only for
        ' Printer Certificate and is emptied each time that type is chosen. An index of -1 falls
        ' into Case Else and leaves the controls as they were.
        Select Case Me_Sub.Combo1.SelectedIndex
            Case 0 ' Preshared Key
                Me_Sub.TextBox1.Text = jsIPSecFilename(0)
                Me_Sub.Label3.Visible = False
                Me_Sub.TextBox2.Visible = False
                Exit Sub
            Case 1 ' Printer Certificate
                Me_Sub.TextBox1.Text = jsIPSecFilename(1)
                Me_Sub.Label3.Visible = True
                Me_Sub.TextBox2.Visible = True
                Me_Sub.TextBox2.Text = ""
                Exit Sub
            Case 2 ' CA Certificate
                Me_Sub.TextBox1.Text = jsIPSecFilename(2)
                Me_Sub.Label3.Visible = False
                Me_Sub.TextBox2.Visible = False
                Exit Sub
            Case Else
                Exit Sub
        End Select
    End Sub

    ''' <summary>
    ''' Returns True with the chosen path in both sFilename and jsIPSecFilename. On cancel it
    ''' returns False and empties sFilename but keeps the earlier remembered name. A type outside 0
    ''' to 2 returns False without showing a dialog, and the dialog is disposed on every path.
    ''' </summary>
    Public Function IPSec_FileSelect(ByVal iType As Integer, ByRef sFilename As String) As Boolean
        Dim ret As Boolean = True
        Dim ofdlg As New OpenFileDialog()

        Select Case iType
            Case 0
                ofdlg.Filter = "Preshare Key|*.key|All(*.*)|*.*"
            Case 1
                ofdlg.Filter = "Printer Certificate|*.pfx;*.p12"
            Case 2
                ofdlg.Filter = "CA Certificate|*.cer"
            Case Else
                ofdlg.Dispose()
                Return False
        End Select
        ofdlg.FilterIndex = 0

        If ofdlg.ShowDialog() = DialogResult.OK Then
            sFilename = ofdlg.FileName
            jsIPSecFilename(iType) = sFilename
        Else
            sFilename = ""
            ret = False
        End If
        ofdlg.Dispose()
        Return ret

    End Function

    ''' <summary>
    ''' Reads the whole file and downloads it in the form its type needs. It stops at the first
    ''' failing step, shows a message and returns that step's code; steps already done are not
    ''' undone. On success each branch shows a message and returns ResCode, which stays 0. An empty
    ''' name returns RET_ERROR before any file is read.
    ''' </summary>
    Public Function IPSecSetting(ByVal iType As Integer, ByRef sFilename As String, ByRef sPassword As String) As Integer
        Dim iRet As Integer
        Dim i As Integer
        Dim sErr As String = ""
        Dim psd As String
        Dim bData() As Byte
        Dim DataLen As Integer
        Dim pbCert() As Byte
        Dim CertLen As Integer
        Dim pbPublicKey() As Byte
        Dim PublicKeyLen As Integer
        Dim pbPrivateKey() As Byte
        Dim PrivateKeyLen As Integer

        Dim ResCode As Integer

        Dim PasswordLen As Integer

        ResCode = 0

        If (sFilename = "") Then
            Return RET_ERROR
        End If

        bData = My.Computer.FileSystem.ReadAllBytes(sFilename)
        DataLen = bData.Length

        Select Case (iType)
            Case 0 'Preshared Key
                ' Preshared key data gets a trailing zero byte: ReDim Preserve with upper bound
                ' DataLen adds one element, so a 20-byte file is sent as 21 bytes with the last
                ' one 0.
                ReDim Preserve bData(0 To DataLen)
                bData(DataLen) = 0
                DataLen = DataLen + 1
                iRet = Common.DownLoadData(bData(0), 128, DataLen)
                If iRet <> RET_NOERR Then
                    CXError.GetErrorMsg(iRet, sErr)
                    MsgBox("It fails to download preshared key." & Chr(13) & "Details:" & sErr, MsgBoxStyle.Exclamation, STR_TITLE)
                    Return iRet
                End If
                iRet = Common.SetIPSecMode(1)
                If iRet <> RET_NOERR Then
                    CXError.GetErrorMsg(iRet, sErr)
                    MsgBox("It fails to setting IP Sec mode." & Chr(13) & "Details:" & sErr, MsgBoxStyle.Exclamation, STR_TITLE)
                    Return iRet
                End If
                iRet = Common.PutSyncTime()
                If iRet <> RET_NOERR Then
                    CXError.GetErrorMsg(iRet, sErr)
                    MsgBox("It fails to setting Sync Time." & Chr(13) & "Details:" & sErr, MsgBoxStyle.Exclamation, STR_TITLE)
                    Return iRet
                End If
                iRet = Common.GetIPSecMode()
                If iRet <> RET_NOERR Then
                    CXError.GetErrorMsg(iRet, sErr)
                    MsgBox("It fails to get IP Sec mode." & Chr(13) & "Details:" & sErr, MsgBoxStyle.Exclamation, STR_TITLE)
                    Return iRet
                End If
                MsgBox("The IPSec settings have been successfully configured.", MsgBoxStyle.Exclamation, STR_TITLE)
            Case 1 'Printer Certificate
                ' Here pbCert holds the password: 256 zeroed bytes filled with the character codes
                ' of the trimmed password. Each key buffer has 8194 bytes, leaving 8192 from index
                ' 2 for the DLL and indices 0 and 1 for a length prefix.
                pbCert = New Byte(255) {}
                pbPublicKey = New Byte(8193) {}
                pbPrivateKey = New Byte(8193) {}
                psd = Trim(sPassword)
                PasswordLen = Len(psd)
                If PasswordLen = 0 Then
                    MsgBox("There is no password of certificate.", MsgBoxStyle.Exclamation, STR_TITLE)
                    Return -150994945 'Failed to IP Sec Setting
                End If
                For i = 0 To 255
                    pbCert(i) = 0
                Next i
                For i = 0 To PasswordLen - 1
                    pbCert(i) = Asc(Mid(psd, i + 1, 1))
                Next i
                ' The length counts the zero after the password when there is room: a 5-character
                ' password is sent as 6 bytes ending in 0, while a 256-character one fills the
                ' buffer and is sent as 256 bytes.
                If PasswordLen < 256 Then
                    PasswordLen = PasswordLen + 1
                End If
                iRet = CXCMD.CXIKE_Pkcs12(bData(0), DataLen, pbCert(0), PasswordLen, pbPublicKey(2), PublicKeyLen, pbPrivateKey(2), PrivateKeyLen)
                ' Any DLL error is replaced with the generic failure code before lookup, so the
                ' message never shows the DLL's own code.
                If iRet <> RET_NOERR Then
                    iRet = -150994945
                    CXError.GetErrorMsg(iRet, sErr)
                    MsgBox("It fails to convert(DLL) printer certificate key." & Chr(13) & "Details:" & sErr, MsgBoxStyle.Exclamation, STR_TITLE)
                    Return iRet
                End If
                ' The length prefix is two bytes, high byte first: a 1200-byte key gives 4 and
                ' 176, and the sent length becomes 1202.
                pbPublicKey(0) = (PublicKeyLen \ 256) And 255
                pbPublicKey(1) = PublicKeyLen And 255
                PublicKeyLen = PublicKeyLen + 2
                iRet = Common.DownLoadData(pbPublicKey(0), 129, PublicKeyLen)
                If iRet <> RET_NOERR Then
                    CXError.GetErrorMsg(iRet, sErr)
                    MsgBox("It fails to download public key." & Chr(13) & "Details:" & sErr, MsgBoxStyle.Exclamation, STR_TITLE)
                    Return iRet
                End If
                pbPrivateKey(0) = (PrivateKeyLen \ 256) And 255
                pbPrivateKey(1) = PrivateKeyLen And 255
                PrivateKeyLen = PrivateKeyLen + 2
                iRet = Common.DownLoadData(pbPrivateKey(0), 130, PrivateKeyLen)
                If iRet <> RET_NOERR Then
                    CXError.GetErrorMsg(iRet, sErr)
                    MsgBox("It fails to download private key." & Chr(13) & "Details:" & sErr, MsgBoxStyle.Exclamation, STR_TITLE)
                    Return iRet
                End If
                iRet = Common.DownLoadData(pbCert(0), 131, PasswordLen)
                If iRet <> RET_NOERR Then
                    CXError.GetErrorMsg(iRet, sErr)
                    MsgBox("It fails to download password." & Chr(13) & "Details:" & sErr, MsgBoxStyle.Exclamation, STR_TITLE)
                    Return iRet
                End If
                ' The certificate path sets mode 2 where the preshared key path sets 1; both then
                ' sync time and read the mode back.
                iRet = Common.SetIPSecMode(2)
                If iRet <> RET_NOERR Then
                    CXError.GetErrorMsg(iRet, sErr)
                    MsgBox("It fails to setting IP Sec mode." & Chr(13) & "Details:" & sErr, MsgBoxStyle.Exclamation, STR_TITLE)
                    Return iRet
                End If
                iRet = Common.PutSyncTime()
                If iRet <> RET_NOERR Then
                    CXError.GetErrorMsg(iRet, sErr)
                    MsgBox("It fails to setting Sync Time." & Chr(13) & "Details:" & sErr, MsgBoxStyle.Exclamation, STR_TITLE)
                    Return iRet
                End If
                iRet = Common.GetIPSecMode()
                If iRet <> RET_NOERR Then
                    CXError.GetErrorMsg(iRet, sErr)
                    MsgBox("It fails to get IP Sec mode." & Chr(13) & "Details:" & sErr, MsgBoxStyle.Exclamation, STR_TITLE)
                    Return iRet
                End If
                MsgBox("The IPSec settings have been successfully configured.", MsgBoxStyle.Exclamation, STR_TITLE)
            ' This branch also takes any type other than 0 and 1. It sends the converted
            ' certificate with the same length prefix as data 132, and no mode change or time sync
            ' follows.
            Case Else 'CA Certificate
                pbCert = New Byte(8193) {}
                iRet = CXCMD.CXIKE_DerToPem(bData(0), DataLen, pbCert(2), CertLen)
                If iRet <> RET_NOERR Then
                    iRet = -150994945
                    CXError.GetErrorMsg(iRet, sErr)
                    MsgBox("It fails to convert(DLL) CA Certificate data." & Chr(13) & "Details:" & sErr, MsgBoxStyle.Exclamation, STR_TITLE)
                    Return iRet
                End If
                pbCert(0) = (CertLen \ 256) And 255
                pbCert(1) = CertLen And 255
                CertLen = CertLen + 2
                iRet = Common.DownLoadData(pbCert(0), 132, CertLen)
                If iRet <> RET_NOERR Then
                    CXError.GetErrorMsg(iRet, sErr)
                    MsgBox("It fails to download CA Certificate data." & Chr(13) & "Details:" & sErr, MsgBoxStyle.Exclamation, STR_TITLE)
                    Return iRet
                End If
                MsgBox("The IPSec settings have been successfully configured.", MsgBoxStyle.Exclamation, STR_TITLE)
        End Select
        Return (ResCode)
    End Function

    Public Sub IPSec_Finish()
        ' PrinterSelect is called only for values that differ from the IPSec_Init snapshot, so
        ' each routine runs at most once per finish.
        If gtInfo.iIPSecMode <> jiPrevIPSecMode Then
            Call PrinterSelect.PrinterSelect_IPSec0_Click(gtInfo.iIPSecMode)
        End If
        If gtInfo.iIPSecType <> jiPrevIPSecType Then
            Call PrinterSelect.PrinterSelect_IPSec_Type()
        End If
    End Sub


End Module
