' Groups three labels, three text boxes and three buttons into arrays when the form loads, sends
' every button to one click handler, then reads printer information and draws the buttons and the
' current IPv6 settings. The handler finds the clicked button's position in the array. Position 0
' confirms, then hands the text boxes to IPv6_SetGet.IPv6Set_Click. Position 1 confirms, re-reads
' printer information and redraws. Any other position closes the form.
Option Strict Off
Option Explicit On
Imports VB = Microsoft.VisualBasic
Friend Class IPv6SetForm
	Inherits System.Windows.Forms.Form
	'  -----------------------------------------------
	'      IPv6 Setting 画面の入力データチェック等を行う
	'      サブルーチンとファンクションを定義するモジュール
	'  -----------------------------------------------


    Public IPv6SetForm_LabelList() As Label
    Public IPv6SetForm_TextList() As TextBox
    Public IPv6SetForm_ButtonsList() As Button


    Private Sub IPv6SetForm_Load(ByVal Sender As System.Object, ByVal Events As System.EventArgs) Handles MyBase.Load
        Dim iCnt As Integer


        ' ReDim with 2 gives three slots, indexes 0 to 2; the click handler's branches depend on
        ' the button order set below.
        ReDim IPv6SetForm_LabelList(2)
        ReDim IPv6SetForm_TextList(2)
        ReDim IPv6SetForm_ButtonsList(2)

        IPv6SetForm_LabelList(0) = _Label1_0
        IPv6SetForm_LabelList(1) = _Label1_4
        IPv6SetForm_LabelList(2) = _Label1_5

        IPv6SetForm_TextList(0) = _Text1_0
        IPv6SetForm_TextList(1) = _Text1_4
        IPv6SetForm_TextList(2) = _Text1_5

        IPv6SetForm_ButtonsList(0) = _Cmd1_0
        IPv6SetForm_ButtonsList(1) = _Cmd1_1
        IPv6SetForm_ButtonsList(2) = _Cmd1_2

        ' Cmd1_Click has no Handles clause, so this loop is what connects it to each button.
        For iCnt = 0 To IPv6SetForm_ButtonsList.Length - 1
            AddHandler IPv6SetForm_ButtonsList(iCnt).Click, AddressOf Cmd1_Click
        Next

        GetPrinterInfomation()

        IPv6Set_Init_Draw(IPv6SetForm_ButtonsList)  'ボタンを出力する
        IPv6_SetGet.IPv6Set_Draw(IPv6SetForm_TextList)  '選択した設定内容を出力する

    End Sub

    Private Sub Cmd1_Click(ByVal Sender As System.Object, ByVal Events As System.EventArgs)

        Dim btn As Button = TryCast(Sender, Button)
        Dim btnIndex As Integer = 0
        Dim btnCnt As Integer
        Dim Resp As Integer

        ' With giPrtMax at 0, every button but Close only shows the message.
        If giPrtMax = 0 And Sender IsNot _Cmd1_2 Then
            MsgBox("Printer is not found.", vbExclamation, STR_TITLE)
            Exit Sub
        End If

        ' btnIndex counts passes until a match: clicking _Cmd1_1 exits with btnIndex 1. A sender
        ' not in the array leaves btnIndex at 3, which takes the Close branch.
        For btnCnt = 0 To IPv6SetForm_ButtonsList.Length - 1

            If IPv6SetForm_ButtonsList(btnCnt) Is btn Then
                Exit For
            End If

            btnIndex = btnIndex + 1
        Next btnCnt

        If btnIndex = 0 Then
            'Updateの場合
            Resp = MsgBox("Would you like to change Printer Setting?", vbQuestion + vbOKCancel, STR_TITLE)
            If Resp = vbOK Then

                '値が入力されているかチェックする
                IPv6_SetGet.IPv6Set_Click(IPv6SetForm_TextList)

            End If
        ElseIf btnIndex = 1 Then
            'Refreshの場合
            Resp = MsgBox("Would you like to refresh Printer Setting?", vbQuestion + vbOKCancel, STR_TITLE)
            If Resp = vbOK Then
                '現在のプリンタ情報を取得する
                GetPrinterInfomation()

                ' Redrawn only after the fresh read, so the text boxes show the refreshed data.
                IPv6_SetGet.IPv6Set_Draw(IPv6SetForm_TextList)  '選択した設定内容を出力する

            End If
        Else
            'Closeの場合
            Me.Close()
        End If

    End Sub

End Class
