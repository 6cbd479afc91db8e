' A form for picking a certificate kind in Combo1, choosing a file into TextBox1 and passing that
' file name, the kind index and the TextBox2 password to IPsecSetting. Load runs IPsec_Init_Draw
' and then IPsec_Init before it clears bInitializing, and IPsec_Finish runs when the form closes.
Option Strict Off
Option Explicit On
Friend Class IPSecForm
	Inherits System.Windows.Forms.Form
	
	''' <summary>
	''' Starts True, so a Combo1 selection change raised before Load finishes does not call
	''' IPsec_Change_Draw.
	''' </summary>
	Private bInitializing As Boolean = True
	
	Private Sub IPsecForm_Load(ByVal Sender As System.Object, ByVal Events As System.EventArgs) Handles MyBase.Load
		IPsec_Init_Draw(Me)
        IPsec_Init()

        ' Cleared only after both initialisation calls have returned.
        bInitializing = False
	End Sub
	
	Private Sub Combo1_SelectedIndexChanged(ByVal Sender As System.Object, ByVal Events As System.EventArgs) Handles Combo1.SelectedIndexChanged
        If bInitializing Then Exit Sub
        IPsec_Change_Draw(Me)
    End Sub
	
	Private Sub Command1_Click(ByVal Sender As System.Object, ByVal Events As System.EventArgs) Handles Command1.Click
		Dim bRet As Boolean
        Dim stDataStr As String = ""

        ' With no printer counted, the user cannot select a file at all.
        If giPrtMax = 0 Then
            MsgBox("Printer is not found.", MsgBoxStyle.OkOnly Or MsgBoxStyle.Exclamation, STR_TITLE)
            Exit Sub
        End If

        'ファイル(証明書)種別の選択
		bRet = IPsec_FileSelect(Combo1.SelectedIndex, stDataStr)
        ' On False, TextBox1 keeps its earlier text.
        If Not bRet Then Exit Sub

        'ファイル(証明書)名入力領域へ表示
        TextBox1.Text = stDataStr

    End Sub

	
	Private Sub Command2_Click(ByVal Sender As System.Object, ByVal Events As System.EventArgs) Handles Command2.Click
        Dim stDataStr As String = ""
		Dim iIdx As Integer
		Dim bRet As Boolean
		Dim stPass As String

		stDataStr = TextBox1.Text
		iIdx = Combo1.SelectedIndex
		stPass = TextBox2.Text
		
		
        'ファイル名取得
        bRet = FileName_Check(stDataStr)
        ' IPsecSetting is called only when FileName_Check accepts the text.
        If Not bRet Then Exit Sub

        'ファイル(証明書)種別
        Call IPsecSetting(iIdx, stDataStr, stPass)
		
	End Sub
	
	
	Private Sub Command3_Click(ByVal Sender As System.Object, ByVal Events As System.EventArgs) Handles Command3.Click
        Me.Close()
    End Sub

	Private Sub IPsecForm_FormClosed(ByVal Sender As Object, ByVal Events As System.Windows.Forms.FormClosedEventArgs) Handles MyBase.FormClosed
        ' IPsec_Finish runs however the form closes, by the third button or the title bar.
        IPsec_Finish()
    End Sub
	
End Class
