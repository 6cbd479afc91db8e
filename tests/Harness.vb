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
