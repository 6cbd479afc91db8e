''' <summary>
''' Runs the program in the test process as its start does: the printers' state file, then the
''' default MainForm instance shown (its Load runs the program's start), and answers the message
''' boxes that the program asks, keeping their texts.
''' </summary>
Friend Module Harness
    Public ReadOnly Messages As New List(Of String)
    Private ReadOnly jAnswers As New Queue(Of DialogResult)
    Private WithEvents jTimer As New Timer With {.Interval = 20}

    ''' <summary>
    ''' The answers, in order, for the next message boxes; a box with no answer left gets OK.
    ''' </summary>
    Public Sub Answer(ParamArray tAnswers() As DialogResult)
        ' The timer stays on, so that a box asked without answers given still gets OK.
        Messages.Clear()
        jAnswers.Clear()
        For Each tAnswer In tAnswers
            jAnswers.Enqueue(tAnswer)
        Next
        jTimer.Enabled = True
    End Sub

    Private Sub jTimer_Tick(ByVal Sender As Object, ByVal Events As EventArgs) Handles jTimer.Tick
        For Each tForm As Form In Application.OpenForms
            If tForm.GetType().Name.Contains("MessageBox") Then
                Messages.Add(tForm.GetType().GetField("msgbox_text", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).GetValue(tForm))
                tForm.DialogResult = If(jAnswers.Count > 0, jAnswers.Dequeue(), DialogResult.OK)
                Exit For
            End If
        Next
    End Sub
End Module

''' <summary>
''' The simulated printers' state (stubs/printer.c): printers.txt in the working folder.
''' </summary>
Friend Module Printers
    Public Sub SetUp(ParamArray sLines() As String)
        IO.File.WriteAllLines("printers.txt", sLines)
    End Sub

    ''' <summary>
    ''' The value the state file holds for a key, or Nothing.
    ''' </summary>
    Public Function Value(ByVal sKey As String) As String
        For Each sLine As String In IO.File.ReadAllLines("printers.txt")
            If sLine.StartsWith(sKey & "=") Then Return sLine.Substring(sKey.Length + 1)
        Next
        Return Nothing
    End Function

    ''' <summary>
    ''' The program's own initialisation, then the given printer chosen as Main and the Printer
    ''' Select tab choose one: interface 0 (USB, slot) or 1 (network, IPv4 text).
    ''' </summary>
    Public Sub Choose(ByVal iInterface As Integer, ByVal sWhere As String)
        Main.MainForm_Initialize_Sub()
        CXError.CreateErrMsgTable()
        Define.giPrinterSelectIF = iInterface
        Define.gbIPv6 = False
        If iInterface = 0 Then
            Define.giSlot = CInt(sWhere)
            Define.giScsi = 0
        Else
            Common.StringToIPv4(Define.gcIPAddr, sWhere, 255)
        End If
    End Sub
End Module

''' <summary>
''' The program, started once for all tests as its start does it: the default MainForm instance
''' shown, so that its Load runs Main.MainForm_Load_Sub. Timer1 is stopped: the tests poll.
''' </summary>
Friend Module Program
    Public Function Form() As MainForm
        If Not StatusMonitor.My.MyProject.Forms.MainForm.Visible Then
            Harness.Answer()
            StatusMonitor.My.MyProject.Forms.MainForm.Show()
        End If
        StatusMonitor.My.MyProject.Forms.MainForm.Timer1.Enabled = False
        Return StatusMonitor.My.MyProject.Forms.MainForm
    End Function

    ''' <summary>
    ''' Main.MainTimer1 polls the printer on every tenth tick: ten ticks make one poll.
    ''' </summary>
    Public Sub Poll()
        For i As Integer = 1 To 10
            Main.MainTimer1()
        Next
    End Sub

    ''' <summary>
    ''' The printers set up anew, then scanned and read as the Refresh button does.
    ''' </summary>
    Public Function Restart(ParamArray sLines() As String) As MainForm
        Printers.SetUp(sLines)
        Dim tForm As MainForm = Form()
        Main.Printer_Scan()
        Define.giSnsRetry = 1
        Common.GetPrinterInquiry()
        Common.GetPrinterStatus(Define.giResult, Define.giStatus)
        Common.GetPrinterInfomation()
        Return tForm
    End Function

    ''' <summary>
    ''' A click on a control that has no PerformClick (a label).
    ''' </summary>
    Public Sub Click(ByVal tControl As Control)
        GetType(Control).GetMethod("OnClick", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(tControl, {EventArgs.Empty})
    End Sub
End Module
