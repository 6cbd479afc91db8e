''' <summary>
''' Jobs 13 to 15: the Printer Select tab (USB and network printers, scans over IPv4 and IPv6,
''' direct IP addresses, Sync Time), the IPSec dialog and the IPv6 dialogs.
''' </summary>
Public Class NetworkTabTests
    Implements IDisposable

    ''' <summary>
    ''' xUnit disposes each instance of this class after its one test. Every test here therefore
    ''' ends the same way: the IPv6 scan flag and the direct IP table are cleared, the program is
    ''' restarted and the Status tab is selected again. Without this, a stored direct address or the
    ''' IPv6 setting would carry into the next test's scan.
    ''' </summary>
    Public Sub Dispose() Implements IDisposable.Dispose
        Define.giScanIPv6 = 0
        Array.Clear(Define.gcDirectIP, 0, Define.gcDirectIP.Length)
        Program.Restart()
        Program.Form().SSTab1.SelectedIndex = 0
    End Sub

    <Fact>
    Public Sub PrinterSelectAppliesHostNameAndAddressesOfAUsbPrinter()
        Dim tForm As MainForm = Program.Restart()
        ' Index 7 is the Printer Select tab. The test expects the USB printer's host name and
        ' hardware address to be shown as soon as the tab opens.
        tForm.SSTab1.SelectedIndex = 7
        Assert.Equal("PRINTER1", tForm.MainForm_TextBoxListTab7(0).Text)
        Assert.Equal("02-00-00-00-00-01", tForm.Tab7_Lbl4Array(2).Text)
        tForm.MainForm_TextBoxListTab7(0).Text = "DESK7"
        tForm.MainForm_RadioButtonListTab7_2(1).Checked = True
        tForm.MainForm_TextBoxListTab7(1).Text = "192.0.2.20"
        tForm.MainForm_TextBoxListTab7(2).Text = "255.255.255.0"
        tForm.MainForm_TextBoxListTab7(3).Text = "192.0.2.1"
        ' The test expects the combo index to be stored as the session timeout itself, so index 3
        ' is read back as "3".
        tForm.Combo7_2.SelectedIndex = 3
        ' One OK is supplied for the box that Update raises. The values that follow are then read
        ' from the printer's settings.
        Harness.Answer(DialogResult.OK)
        tForm._Cmd7_0.PerformClick()
        Assert.Equal("DESK7", Printers.Value("usb0.cPrinterName"))
        Assert.Equal("192.0.2.20", Printers.Value("usb0.cIPv4Addr"))
        Assert.Equal("192.0.2.1", Printers.Value("usb0.cIPv4Gateway"))
        Assert.Equal("3", Printers.Value("usb0.iSessionTimeout"))

        ' An octet of 300 is outside 0 to 255, so Update must refuse it. Two boxes are answered,
        ' one of them carries the detail with the bad address, and the printer keeps the earlier
        ' 192.0.2.20.
        tForm.MainForm_TextBoxListTab7(1).Text = "192.0.2.300"
        Harness.Answer(DialogResult.OK, DialogResult.OK)
        tForm._Cmd7_0.PerformClick()
        Assert.Contains("Invalid input paramter. Please confirm input paramter." & Chr(13) & "Details:<IP Address>192.0.2.300", Harness.Messages)
        Assert.Equal("192.0.2.20", Printers.Value("usb0.cIPv4Addr"))

        ' Sync Time writes the clock. Only the first four characters, the year, are compared, so
        ' the check does not depend on the time of day.
        tForm.Command7_3.PerformClick()
        Assert.Equal(DateTime.Now.Year, CInt(Left(Printers.Value("usb0.cClock"), 4)))
    End Sub

    <Fact>
    Public Sub ScanOverIPv4AndIPv6ListsTheNetworkPrinters()
        ' Two network printers are set up, and only the first has an IPv6 address. An IPv6 scan
        ' and an IPv4 scan therefore find different sets.
        Dim tForm As MainForm = Program.Restart("net.count=2", "net0.cIPv4Addr=127.0.0.2", "net0.cIPv6Addr0=::1", "net1.cIPv4Addr=127.0.0.3")
        tForm.SSTab1.SelectedIndex = 7
        ' The second scan option is chosen and no address is typed. Command7_1 then scans over
        ' IPv6, and the test expects a count of 2 with the first network printer listed by its
        ' IPv6 address at combo index 1.
        tForm.MainForm_RadioButtonListTab7_5(1).Checked = True
        tForm.Combo7_1.Text = ""
        Harness.Answer(DialogResult.OK)
        tForm.Command7_1.PerformClick()
        Assert.Equal(2, Define.giPrtMax)
        Assert.Equal("NET:NETPRT1(::1)", tForm.Combo7_1.Items(1))
        Assert.True(Define.gbIPv6)

        ' Back on the first option, the same click scans over IPv4 and finds both network
        ' printers. The count rises to 3 and the second printer is listed by its IPv4 address at
        ' index 2.
        tForm.MainForm_RadioButtonListTab7_5(0).Checked = True
        tForm.Combo7_1.Text = ""
        Harness.Answer(DialogResult.OK)
        tForm.Command7_1.PerformClick()
        Assert.Equal(3, Define.giPrtMax)
        Assert.Equal("NET:NETPRT2(127.0.0.3)", tForm.Combo7_1.Items(2))

        ' A network printer chosen on the tab: its view, and Sync Time over the network.
        tForm.Combo7_1.SelectedIndex = 2
        ' Selecting a network entry sets the interface to 1, the value used for network printers
        ' throughout these tests.
        Assert.Equal(1, Define.giPrinterSelectIF)
        Assert.Equal("NETPRT2", tForm.MainForm_TextBoxListTab7(0).Text)
        ' This label uses the padded form that IPv4ToStringSp gives, with each octet right-aligned
        ' in three characters.
        Assert.Equal("127.  0.  0.  3", tForm.Tab7_Lbl3Array(6).Text)
        tForm.Command7_3.PerformClick()
        Assert.NotNull(Printers.Value("net1.cClock"))
    End Sub

    <Fact>
    Public Sub DirectIPPrinterIsAddedSearchedAndDeleted()
        ' With broadcast=0 the count after restart is 1. The network printer appears only once its
        ' address is typed.
        Dim tForm As MainForm = Program.Restart("net.count=1", "net0.cIPv4Addr=127.0.0.4", "net0.broadcast=0")
        tForm.SSTab1.SelectedIndex = 7
        Assert.Equal(1, Define.giPrtMax)

        ' An address not yet stored is added to the direct IP table. Row 0 gets 4 in column 16,
        ' the value the profile test also uses for IPv4 rows, and giDeviceList(3) records
        ' LISTOF_DIP.
        tForm.Combo7_1.Text = "127.0.0.4"
        Harness.Answer(DialogResult.OK)
        tForm.Command7_1.PerformClick()
        Assert.Equal("127.0.0.4 This printer is added.", Harness.Messages(0))
        Assert.Equal(4, CInt(Define.gcDirectIP(0, 16)))
        Assert.Equal("NET:NETPRT1(127.0.0.4)", tForm.Combo7_1.Items(0))
        Assert.Equal(1, Define.giPrinterSelectIF)
        Assert.Equal(Define.LISTOF_DIP, Define.giDeviceList(3))

        ' The same address typed again is found in the table rather than added twice. Row 0 keeps
        ' its marker and row 1 stays at 0.
        tForm.Combo7_1.Text = "127.0.0.4"
        Harness.Answer(DialogResult.OK)
        tForm.Command7_1.PerformClick()
        Assert.Equal("127.0.0.4 This printer is searched.", Harness.Messages(0))
        Assert.Equal(4, CInt(Define.gcDirectIP(0, 16)))
        Assert.Equal(0, CInt(Define.gcDirectIP(1, 16)))

        ' The stored entry, then "Delete Printer".
        tForm.Combo7_1.SelectedIndex = 3
        Harness.Answer(DialogResult.OK)
        ' Choosing Delete Printer acts on the stored entry selected just before. The row's marker
        ' drops to 0 and the count falls back to 1.
        tForm.Combo7_1.SelectedIndex = tForm.Combo7_1.Items.IndexOf("Delete Printer")
        Assert.Equal("127.0.0.4 This printer is deleted.", Harness.Messages(0))
        Assert.Equal(0, CInt(Define.gcDirectIP(0, 16)))
        Assert.Equal(1, Define.giPrtMax)

        ' An octet of 256 is not accepted as an address, so no row is added and the click ends at
        ' the refresh question, which Cancel declines.
        tForm.Combo7_1.Text = "127.0.0.256"
        Harness.Answer(DialogResult.Cancel)
        tForm.Command7_1.PerformClick()
        Assert.Equal("Would you like to refresh the status of Online Printers?", Harness.Messages(0))
    End Sub

    <Fact>
    Public Sub IPSecDialogSendsKeyCertificatesAndPassword()
        Dim tForm As MainForm = Program.Restart()
        tForm.SSTab1.SelectedIndex = 7
        ' The IPSec dialog is opened on its own while the main form stays on the Printer Select
        ' tab, so the tab's radio buttons can be checked once the dialog closes.
        Dim tDialog As New IPSecForm
        tDialog.Show()
        ' Index 0 with a key file is stored as IPSec type 1. Index 1 with a certificate and
        ' password is stored as type 2. Both set mode 1.
        tDialog.Combo1.SelectedIndex = 0
        tDialog.TextBox1.Text = "data/preshared.key"
        Harness.Answer()
        tDialog.Command2.PerformClick()
        Assert.Equal("The IPSec settings have been successfully configured.", Harness.Messages(0))
        Assert.Equal("1", Printers.Value("usb0.iIPSecMode"))
        Assert.Equal("1", Printers.Value("usb0.iIPSecType"))
        Assert.Equal(1, Define.gtInfo.iIPSecMode)

        tDialog.Combo1.SelectedIndex = 1
        tDialog.TextBox1.Text = "data/printer.p12"
        ' A wrong password makes the certificate conversion fail, and nothing is written under
        ' ipsec129.
        tDialog.TextBox2.Text = "wrong"
        Harness.Answer()
        tDialog.Command2.PerformClick()
        Assert.StartsWith("It fails to convert(DLL) printer certificate key.", Harness.Messages(0))
        Assert.Equal("", Printers.Value("usb0.ipsec129"))

        tDialog.TextBox2.Text = "secret"
        Harness.Answer()
        tDialog.Command2.PerformClick()
        Assert.Equal("The IPSec settings have been successfully configured.", Harness.Messages(0))
        Assert.Equal("1", Printers.Value("usb0.iIPSecMode"))
        Assert.Equal("2", Printers.Value("usb0.iIPSecType"))
        Assert.NotNull(Printers.Value("usb0.ipsec130"))
        ' The stored password value is checked only by its first twelve characters.
        Assert.Equal("736563726574", Left(Printers.Value("usb0.ipsec131"), 12))

        ' Index 2 with a certificate file also stores it under ipsec132.
        tDialog.Combo1.SelectedIndex = 2
        tDialog.TextBox1.Text = "data/ca.cer"
        Harness.Answer()
        tDialog.Command2.PerformClick()
        Assert.Equal("The IPSec settings have been successfully configured.", Harness.Messages(0))
        Assert.NotNull(Printers.Value("usb0.ipsec132"))

        ' A path that does not exist is reported as not found.
        tDialog.TextBox1.Text = "missing.cer"
        Harness.Answer()
        tDialog.Command2.PerformClick()
        Assert.Equal("File is not found.", Harness.Messages(0))
        tDialog.Command3.PerformClick()
        ' After Command3, the main form's two IPSec radio groups both show their second option.
        Assert.True(tForm.MainForm_RadioButtonListTab7_3(1).Checked)
        Assert.True(tForm.MainForm_RadioButtonListTab7_4(1).Checked)

        ' An Update of the tab keeps IPSec on with the certificate.
        Harness.Answer(DialogResult.OK)
        ' Update on the tab keeps the mode 1 and type 2 set by the dialog. Checking the first
        ' option of the first group afterwards turns both back to 0.
        tForm._Cmd7_0.PerformClick()
        Assert.Equal("1", Printers.Value("usb0.iIPSecMode"))
        Assert.Equal("2", Printers.Value("usb0.iIPSecType"))

        tForm.MainForm_RadioButtonListTab7_3(0).Checked = True
        Harness.Answer(DialogResult.OK)
        tForm._Cmd7_0.PerformClick()
        Assert.Equal("0", Printers.Value("usb0.iIPSecMode"))
        Assert.Equal("0", Printers.Value("usb0.iIPSecType"))
    End Sub

    <Fact>
    Public Sub IPv6DialogsSetAndShowTheAddresses()
        Dim tForm As MainForm = Program.Restart()
        tForm.SSTab1.SelectedIndex = 7
        tForm.MainForm_RadioButtonListTab7_6(1).Checked = True
        Dim tSet As New IPv6SetForm
        tSet.Show()
        ' Text1_0 holds the address and Text1_5 the prefix length. Only these two are read back
        ' from the printer.
        tSet._Text1_0.Text = "2001:db8::9"
        tSet._Text1_4.Text = "2001:db8::1"
        tSet._Text1_5.Text = "48"
        Harness.Answer(DialogResult.OK)
        tSet._Cmd1_0.PerformClick()
        Assert.Equal("2001:db8::9", Printers.Value("usb0.cIPv6Addr0"))
        Assert.Equal("48", Printers.Value("usb0.iIPv6PrefixLen"))
        ' A second "::" makes the address invalid, as IPv6TextRules also shows. Two answers are
        ' given, and the detail appears in the second message.
        tSet._Text1_0.Text = "2001:db8::9::1"
        Harness.Answer(DialogResult.OK, DialogResult.OK)
        tSet._Cmd1_0.PerformClick()
        Assert.Contains("Details:<IPv6 Address>", Harness.Messages(1))
        tSet.Close()

        ' The IPv6 view is checked on a network-only setup with addresses in slots 1 and 3 and
        ' none in slot 2.
        Program.Restart("usb.count=0", "net.count=1", "net0.cIPv4Addr=127.0.0.2", "net0.cIPv6Addr1=2001:db8::11", "net0.cIPv6Addr3=fe80::11")
        Dim tGet As New IPv6GetForm
        tGet.Show()
        Assert.Equal("2001:db8::11", tGet._Label1_1.Text)
        ' A slot with no address set is shown as "::".
        Assert.Equal("::", tGet._Label1_2.Text)
        Assert.Equal("fe80::11", tGet._Label1_3.Text)
        tGet.Close()
    End Sub
End Class
