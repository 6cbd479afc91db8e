' Form that shows IPv6 values in six labels, with one button to refresh them and one to close. On
' load, the labels and buttons are gathered into arrays and both buttons are wired to a shared
' click handler. Load then calls GetPrinterInfomation, IPv6Get_Init_Draw and IPv6Get_Draw, in that
' order, passing the label array to IPv6Get_Draw. Refresh repeats the first and last of those
' calls once the user confirms.
Option Strict Off
Option Explicit On

Friend Class IPv6GetForm
    Inherits System.Windows.Forms.Form


    ''' <summary>
    ''' Public, and filled in Load; it is the array handed to IPv6Get_Draw, so it must be populated
    ''' before that call.
    ''' </summary>
    Public IPv6GetForm_LabelList() As System.Windows.Forms.Label
    Dim IPv6GetForm_ButtonsList() As System.Windows.Forms.Button


    '===============================================================
    '   Load form
    '===============================================================
    Private Sub IPv6GetForm_Load(ByVal Sender As System.Object, ByVal Events As System.EventArgs) Handles MyBase.Load
        ' An upper bound of 6 gives seven slots, but only indexes 0 through 5 are assigned below,
        ' so slot 6 stays Nothing.
        ReDim IPv6GetForm_LabelList(6)
        ReDim IPv6GetForm_ButtonsList(1)

        IPv6GetForm_LabelList(0) = _Label1_1
        IPv6GetForm_LabelList(1) = _Label1_2
        IPv6GetForm_LabelList(2) = _Label1_3
        IPv6GetForm_LabelList(3) = _Label1_4
        IPv6GetForm_LabelList(4) = _Label1_5
        IPv6GetForm_LabelList(5) = _Label1_6

        IPv6GetForm_ButtonsList(0) = _Cmd1_1
        IPv6GetForm_ButtonsList(1) = _Cmd1_2

        Dim intLoopCnt As Integer
        ' Both buttons share Cmd1_Click, which tells them apart by their position in this array.
        For intLoopCnt = 0 To IPv6GetForm_ButtonsList.Length - 1
            AddHandler IPv6GetForm_ButtonsList(intLoopCnt).Click, AddressOf Cmd1_Click
        Next intLoopCnt

        '-----------------------------------------------------------------------------
        '   プリンタ情報取得処理
        '-----------------------------------------------------------------------------
        Call GetPrinterInfomation()

        '-----------------------------------------------------------------------------
        '   IPv6表示初期化処理
        '-----------------------------------------------------------------------------
        Call IPv6Get_Init_Draw()

        '-----------------------------------------------------------------------------
        '   IPv6現在値取得処理
        '-----------------------------------------------------------------------------
        Call IPv6Get_Draw(IPv6GetForm_LabelList)
    End Sub


    '===============================================================
    '   buttom event
    '===============================================================
    Private Sub Cmd1_Click(ByVal Sender As System.Object, ByVal Events As System.EventArgs)
        ' With no printer found, every button but Close only shows the warning.
        If giPrtMax = 0 And Sender IsNot _Cmd1_2 Then
            MsgBox("Printer is not found.", MsgBoxStyle.Exclamation, STR_TITLE)
            Exit Sub
        End If

        ' A sender that is not a Button becomes Nothing here and matches no entry in the search
        ' below.
        Dim Button As System.Windows.Forms.Button = TryCast(Sender, System.Windows.Forms.Button)
        Dim Index As Integer
        Dim intLoop As Integer

        ' The index is 1-based. _Cmd1_1 stops the loop at 1 and _Cmd1_2 at 2. An unmatched sender
        ' runs the loop to the end and gives 3, which takes the Close branch.
        Index = 1
        For intLoop = 0 To IPv6GetForm_ButtonsList.Length - 1
            If IPv6GetForm_ButtonsList(intLoop) Is Button Then
                Exit For
            End If

            Index = Index + 1
        Next intLoop

        If Index = 1 Then
            '   プリンタ情報を再取得し、数値を反映
            Dim intAns As Integer = MsgBox("Would you like to refresh Printer Setting?", _
                                           MsgBoxStyle.Question Or MsgBoxStyle.OkCancel, _
                                           STR_TITLE)

            ' Cancel leaves the displayed values as they were.
            If intAns = MsgBoxResult.Ok Then
                '-----------------------------------------------------------------------------
                '   プリンタ情報取得処理
                '-----------------------------------------------------------------------------
                Call GetPrinterInfomation()

                '-----------------------------------------------------------------------------
                '   IPv6現在値取得処理
                '-----------------------------------------------------------------------------
                Call IPv6Get_Draw(IPv6GetForm_LabelList)
            End If
        Else
            ' Reached for _Cmd1_2 and for any sender not found in the button array.
            Call Close()
        End If
    End Sub

End Class
