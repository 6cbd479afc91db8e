''' <summary>
''' Module Common's profile and IP address text (jobs 1, 6, 13, 15 and 17 rest on them).
''' </summary>
Public Class ProfileAndAddressTests
    Implements IDisposable

    ''' <summary>
    ''' This is captured when xUnit builds each instance, before a test points the profile at a
    ''' temporary file, so Dispose can restore it.
    ''' </summary>
    Private ReadOnly jsIniFileName As String = Define.gsIniFileName

    ''' <summary>
    ''' The program's own profile, IP type and tables come back for the other tests.
    ''' </summary>
    Public Sub Dispose() Implements IDisposable.Dispose
        Define.gsIniFileName = jsIniFileName
        Define.giScanIPv6 = 0
        Array.Clear(Define.giUserTab, 0, Define.giUserTab.Length)
        Array.Clear(Define.gcDirectIP, 0, Define.gcDirectIP.Length)
    End Sub

    <Fact>
    Public Sub ProfileWrittenByTheProgramIsReadBack()
        Define.gsIniFileName = IO.Path.GetTempFileName()
        ' Index i gets i Mod 2, so reading the profile back must give the alternating
        ' thirteen-entry pattern asserted below.
        For i = 0 To Define.MAX_USERTAB
            Define.giUserTab(i) = i Mod 2
        Next
        ' One sixteen-byte buffer serves both address kinds. StringToIPv4 fills bytes 0 to 3,
        ' StringToIPv6 fills all sixteen, and each loop copies a whole row.
        Dim cAddr(15) As Byte
        Common.StringToIPv4(cAddr, "192.0.2.7", 255)
        For j = 0 To 15
            Define.gcDirectIP(3, j) = cAddr(j)
        Next
        ' Column 16 marks the row's kind: 4 for the IPv4 row 3 and 16 for the IPv6 row 5. Rows
        ' left at 0 are empty, as the row 0 check below expects.
        Define.gcDirectIP(3, 16) = 4
        Common.StringToIPv6(cAddr, "2001:db8::5")
        For j = 0 To 15
            Define.gcDirectIP(5, j) = cAddr(j)
        Next
        Define.gcDirectIP(5, 16) = 16
        Define.gsComboPrinterName = "NET:PRT(192.0.2.7)"
        ' After the save, GetProfile_SettingIPType is expected to return this 1.
        Define.giScanIPv6 = 1
        Common.PutProfile_UserTab()
        Common.PutProfile_IPTable()
        Common.PutProfile_SettingPrinter()

        ' The tables are cleared first, so every value asserted below must have come from the
        ' file.
        Array.Clear(Define.giUserTab, 0, Define.giUserTab.Length)
        Array.Clear(Define.gcDirectIP, 0, Define.gcDirectIP.Length)
        Common.GetProfile_UserTab()
        Common.GetProfile_IPTable()
        Dim sName As String = ""
        Common.GetProfile_PrinterName(sName)

        Assert.Equal(New Integer() {0, 1, 0, 1, 0, 1, 0, 1, 0, 1, 0, 1, 0}, Define.giUserTab)
        Assert.Equal(4, CInt(Define.gcDirectIP(3, 16)))
        Assert.Equal(192, CInt(Define.gcDirectIP(3, 0)))
        Assert.Equal(7, CInt(Define.gcDirectIP(3, 3)))
        Assert.Equal(16, CInt(Define.gcDirectIP(5, 16)))
        ' The address 2001:db8::5 gives &H20 as its first byte and 5 as its last.
        Assert.Equal(&H20, CInt(Define.gcDirectIP(5, 0)))
        Assert.Equal(5, CInt(Define.gcDirectIP(5, 15)))
        Assert.Equal(0, CInt(Define.gcDirectIP(0, 16)))
        Assert.Equal("NET:PRT(192.0.2.7)", sName)
        Assert.Equal(1, Common.GetProfile_SettingIPType())
    End Sub

    <Fact>
    Public Sub MissingProfileGivesTheDefaults()
        ' A fresh GUID name is never created, so every Get falls back to its default and
        ' overwrites the preset 1, the preset 4 and the preset name "x".
        Define.gsIniFileName = IO.Path.Combine(IO.Path.GetTempPath(), Guid.NewGuid().ToString() & ".ini")
        Define.giUserTab(2) = 1
        Define.gcDirectIP(0, 16) = 4
        Common.GetProfile_UserTab()
        Common.GetProfile_IPTable()
        Dim sName As String = "x"
        Common.GetProfile_PrinterName(sName)
        Assert.Equal(0, Define.giUserTab(2))
        Assert.Equal(0, CInt(Define.gcDirectIP(0, 16)))
        Assert.Equal("", sName)
        Assert.Equal(0, Common.GetProfile_SettingIPType())
    End Sub

    <Theory>
    <InlineData("10.1.2.3", 255, True)>
    <InlineData(" 10.  1.  2.  3", 255, True)>
    <InlineData("", 255, False)>
    <InlineData("10.1.2", 255, False)>
    <InlineData("10.1.2.3.4", 255, False)>
    <InlineData("10.1.x.3", 255, False)>
    <InlineData("10.1..3", 255, False)>
    <InlineData("10.1.-2.3", 255, False)>
    <InlineData("10.1.256.3", 255, False)>
    <InlineData("10.1.200.3", 199, False)>
    Public Sub IPv4TextRules(ByVal sText As String, ByVal iMax As Integer, ByVal bGood As Boolean)
        ' The buffer is preset to 9s so that a failed parse can be shown to leave it untouched.
        Dim cAddr() As Byte = {9, 9, 9, 9}
        ' A result of 0 or more means success. Padded octets are accepted. Empty, short, long,
        ' non-numeric, empty-octet and negative forms are refused. The third argument caps each
        ' octet, so 200 fails under 199.
        Dim iRet As Integer = Common.StringToIPv4(cAddr, sText, iMax)
        Assert.Equal(bGood, iRet >= 0)
        If bGood Then
            Assert.Equal(New Byte() {10, 1, 2, 3}, cAddr)
        Else
            Assert.Equal(New Byte() {9, 9, 9, 9}, cAddr)
        End If
    End Sub

    <Theory>
    <InlineData("2001:db8::1", True)>
    <InlineData("::", True)>
    <InlineData("fe80:0:0:0:0:0:0:2", True)>
    <InlineData("", False)>
    <InlineData("10.1.2.3", False)>
    <InlineData("2001:db8::1::2", False)>
    <InlineData("2001:db8:g::1", False)>
    <InlineData("1:2:3:4:5:6:7:8:9", False)>
    Public Sub IPv6TextRules(ByVal sText As String, ByVal bGood As Boolean)
        Dim cAddr(15) As Byte
        ' Only the sign of the result is tested. A single "::" and the full eight-group form pass.
        ' A repeated "::", a non-hex digit, nine groups and dotted IPv4 text fail.
        Assert.Equal(bGood, Common.StringToIPv6(cAddr, sText) >= 0)
    End Sub

    <Fact>
    Public Sub InformationCopyHasItsOwnArrays()
        Dim tSrc, tDst As Define.typINFORMATION
        tSrc.Initialize()
        tSrc.iMGRetry = 2
        tSrc.cIPv4Addr(0) = 192
        ' tSrc is changed after the copy, and tDst still holds 192. This shows Copy gives tDst
        ' arrays of its own, where plain structure assignment would share the array references.
        tSrc.Copy(tDst, tSrc)
        tSrc.cIPv4Addr(0) = 10
        Assert.Equal(2, tDst.iMGRetry)
        Assert.Equal(CByte(192), tDst.cIPv4Addr(0))
    End Sub

    <Fact>
    Public Sub AddressTextRoundTrips()
        Dim cAddr() As Byte = {192, 168, 0, 10}
        Dim sText As String = ""
        ' The padded form right-aligns each octet in three characters, so 0 becomes "  0" and 10
        ' becomes " 10".
        Common.IPv4ToStringSp(cAddr, sText)
        Assert.Equal("192.168.  0. 10", sText)
        Dim cBack(3) As Byte
        ' Trim removes only the outer spaces. StringToIPv4 accepts the inner padding and returns
        ' 0.
        Assert.Equal(0, Common.StringToIPv4(cBack, Trim(sText), 255))
        Assert.Equal(cAddr, cBack)
        Common.IPv4ToString(cAddr, sText)
        Assert.Equal("192.168.0.10", sText)

        Dim cV6(15) As Byte
        ' Upper case and leading zeros are accepted on input. IPv6ToString writes lower case,
        ' drops leading zeros and folds the run of zero groups into "::".
        Common.StringToIPv6(cV6, "FE80:0000::0A")
        Common.IPv6ToString(cV6, sText)
        Assert.Equal("fe80::a", sText)
    End Sub
End Class
