''' <summary>
''' Module Common's printer calls against the stand-in printers: settings written and read back
''' over USB and the network, and the error paths the tabs report.
''' </summary>
Public Class PrinterPathTests

    ''' <summary>
    ''' GetErrorMsg fills the ByRef string, so assertions can compare wording instead of raw codes.
    ''' </summary>
    Private Function Message(ByVal iCode As Integer) As String
        Dim sMsg As String = ""
        CXError.GetErrorMsg(iCode, sMsg)
        Return sMsg
    End Function

    <Theory>
    <InlineData(0, "0")>
    <InlineData(1, "127.0.0.2")>
    Public Sub SettingIsWrittenAndReadBack(ByVal iInterface As Integer, ByVal sWhere As String)
        Printers.SetUp("net.count=1", "net0.cIPv4Addr=127.0.0.2")
        Printers.Choose(iInterface, sWhere)
        Assert.Equal(0, Common.GetPrinterInfomation())
        Assert.Equal(2, Define.gtInfo.iRTTemp)
        Define.gtInfo.iRTTemp = 3
        Define.gtInfo.cPrinterName(0) = Asc("Q")
        Assert.Equal(0, Common.PutPrinterStatus())

        ' iRTTemp is cleared locally before the second read, so a 3 can only come back from the
        ' printer and not from the earlier assignment.
        Define.gtInfo.iRTTemp = 0
        Assert.Equal(0, Common.GetPrinterInfomation())
        Assert.Equal(3, Define.gtInfo.iRTTemp)
        Assert.Equal(Asc("Q"), CInt(Define.gtInfo.cPrinterName(0)))
        Assert.Equal("3", Printers.Value(If(iInterface = 0, "usb0", "net0") & ".iRTTemp"))
    End Sub

    <Fact>
    Public Sub RefusedSettingGivesItsMessageOverUsbAndNetwork()
        Printers.SetUp("net.count=1", "net0.cIPv4Addr=127.0.0.2")
        For Each sWhere In {"0", "127.0.0.2"}
            Printers.Choose(If(sWhere = "0", 0, 1), sWhere)
            Common.GetPrinterInfomation()
            ' The value 9 is refused on both interfaces with the same message. The read that
            ' follows shows the printer still holding 2.
            Define.gtInfo.iRTTemp = 9
            Assert.Equal("Printer command is incorrect.", Message(Common.PutPrinterStatus()))
            Common.GetPrinterInfomation()
            Assert.Equal(2, Define.gtInfo.iRTTemp)
        Next
    End Sub

    <Fact>
    Public Sub BusyPrinterRejectsASetting()
        Printers.SetUp("usb0.status=61")
        Printers.Choose(0, "0")
        Common.GetPrinterInfomation()
        Define.gtInfo.iYMCLevel = 5
        ' With status 61 the write fails with -33554434, which GetErrorLevel ranks as level 4.
        ' StatusTabTests shows the same code raising the busy-state box.
        Dim iRet As Integer = Common.PutPrinterStatus()
        Assert.Equal(-33554434, iRet)
        Assert.Equal(4, CXError.GetErrorLevel(iRet))
    End Sub

    <Fact>
    Public Sub PrinterThatIsGoneOrStopsAnsweringIsNotFound()
        ' An absent USB printer and a network printer that does not answer give different codes.
        ' Only the network code's text is checked.
        Printers.SetUp("usb0.present=0", "net.count=1", "net0.cIPv4Addr=127.0.0.2", "net0.online=0")
        Printers.Choose(0, "0")
        Common.GetPrinterStatus(Define.giResult, Define.giStatus)
        Assert.Equal(-&H2000004, Define.giResult)
        Printers.Choose(1, "127.0.0.2")
        Common.GetPrinterStatus(Define.giResult, Define.giStatus)
        Assert.Equal(-&H9000002, Define.giResult)
        Assert.Equal("Printer is not found. Confirm the printer connection.", Message(Define.giResult))
    End Sub

    <Fact>
    Public Sub StatusErrorsAndJobsComeFromThePrinter()
        ' The jobs value lists owner/document pairs separated by semicolons. They come back in
        ' order, so index 1 holds the second owner and index 0 the first document.
        Printers.SetUp("net.count=1", "net0.cIPv4Addr=127.0.0.2", "net0.error=-16961536", "net0.jobs=ann/report.pdf;bob/badge.png")
        Printers.Choose(1, "127.0.0.2")
        Common.GetPrinterStatus(Define.giResult, Define.giStatus)
        Assert.Equal(-16961536, Define.giResult)
        Assert.Equal(3, CXError.GetErrorLevel(Define.giResult))
        Assert.Equal(2, Define.giJobMax)
        Assert.Equal("bob", Define.gsOwnerName(1))
        Assert.Equal("report.pdf", Define.gsDocName(0))
    End Sub
End Class
