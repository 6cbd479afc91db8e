Option Strict Off
Option Explicit On

Imports VB = Microsoft.VisualBasic
Imports System.ComponentModel
Partial Friend Class MainForm
	Inherits System.Windows.Forms.Form

#Region "Windows Form Designer generated code "
	Public WithEvents _Cmd6_1 As System.Windows.Forms.Button
	Public WithEvents _Frame6_6 As System.Windows.Forms.GroupBox
	Public WithEvents _Frame6_10 As System.Windows.Forms.GroupBox
	Public WithEvents _Opt6_3_0 As System.Windows.Forms.RadioButton
	Public WithEvents _Opt6_3_1 As System.Windows.Forms.RadioButton
	Public WithEvents _Frame6_7 As System.Windows.Forms.GroupBox
	Public WithEvents _HScroll6_0 As System.Windows.Forms.HScrollBar
	Public WithEvents _Label6_3_2 As System.Windows.Forms.Label
	Public WithEvents _Label6_3_0 As System.Windows.Forms.Label
	Public WithEvents Label3 As System.Windows.Forms.Label
	Public WithEvents _Frame6_9 As System.Windows.Forms.GroupBox
	Public WithEvents Combo6_2 As System.Windows.Forms.ComboBox
	Public WithEvents _Frame1_22 As System.Windows.Forms.GroupBox
	Public WithEvents _Opt1_10_0 As System.Windows.Forms.RadioButton
	Public WithEvents _Opt1_10_1 As System.Windows.Forms.RadioButton
	Public WithEvents _Frame1_23 As System.Windows.Forms.GroupBox
	Public WithEvents _Frame1_25 As System.Windows.Forms.GroupBox
	Public WithEvents _HScroll1_5 As System.Windows.Forms.HScrollBar
	Public WithEvents _Label1_3_5 As System.Windows.Forms.Label
	Public WithEvents _Label1_1_5 As System.Windows.Forms.Label
	Public WithEvents _Label1_2_5 As System.Windows.Forms.Label
	Public WithEvents _Frame1_24 As System.Windows.Forms.GroupBox
	Public WithEvents _Frame4_9 As System.Windows.Forms.GroupBox
	Public WithEvents _Frame4_10 As System.Windows.Forms.GroupBox
	Public WithEvents _Label4_1_0 As System.Windows.Forms.Label
	Public WithEvents _Frame4_11 As System.Windows.Forms.GroupBox
	Public WithEvents _Label4_1_1 As System.Windows.Forms.Label
	Public WithEvents _Frame4_12 As System.Windows.Forms.GroupBox
	Public WithEvents _Label4_1_2 As System.Windows.Forms.Label
	Public WithEvents _HScroll2_3 As System.Windows.Forms.HScrollBar
	Public WithEvents _Label2_2_18 As System.Windows.Forms.Label
	Public WithEvents _HScroll2_2 As System.Windows.Forms.HScrollBar
	Public WithEvents _Label2_1_18 As System.Windows.Forms.Label
	Public WithEvents _Frame6_11 As System.Windows.Forms.GroupBox
	Public WithEvents _Cmd6_4 As System.Windows.Forms.Button
	Public WithEvents _Cmd6_5 As System.Windows.Forms.Button
	Public WithEvents _HScroll1_6 As System.Windows.Forms.HScrollBar
	Public WithEvents _Label1_3_6 As System.Windows.Forms.Label
	Public WithEvents _Label1_2_6 As System.Windows.Forms.Label
	Public WithEvents _Label1_1_6 As System.Windows.Forms.Label
	Public WithEvents _Frame6_12 As System.Windows.Forms.GroupBox
	Public WithEvents _Opt6_4_0 As System.Windows.Forms.RadioButton
	Public WithEvents _Opt6_4_1 As System.Windows.Forms.RadioButton
#End Region 

	Private Sub MainForm_Initialize()
		Main.MainForm_Initialize_Sub()
	End Sub
	
	Private Sub MainForm_Load(ByVal Sender As System.Object, ByVal Events As System.EventArgs) Handles MyBase.Load
		
		' ReDim takes the upper bound, not the count: ReDim X(1) makes two slots (0 and 1), and
		' ReDim X(6) makes seven. Each bound must match the assignments below, or the AddHandler
		' loops hit an empty slot.
		ReDim MainForm_LabelList(6)
		ReDim MainForm_ButtonsListTab1(1)
		ReDim MainForm_ButtonsListTab2(1)
		ReDim MainForm_ButtonsListTab3(1)
		ReDim Tab4_BtnArray(1)
		ReDim MainForm_ButtonsListTab5(1)
		ReDim MainForm_ButtonsListTab6(2)
		ReDim MainForm_ButtonsListTab7(1)
		ReDim MainForm_ButtonsListTab8(1)
		ReDim MainForm_ButtonsListTab9(1)
		ReDim MainForm_CombListTab0(1)
		
		Dim i As Integer
		MainForm_ButtonsListTab1(0) = _Cmd1_0
		MainForm_ButtonsListTab1(1) = _Cmd1_1
		For i = 0 To MainForm_ButtonsListTab1.Length - 1
			AddHandler MainForm_ButtonsListTab1(i).Click, AddressOf Cmd1_Click
		Next 
		
		MainForm_CombListTab0(0) = _Combo2_0
		MainForm_CombListTab0(1) = _Combo2_1
		For i = 0 To MainForm_CombListTab0.Length - 1
			AddHandler MainForm_CombListTab0(i).SelectedIndexChanged, AddressOf Combo2_SelectedIndexChanged
		Next 
		
		For i = 0 To MainForm_CombListTab0.Length - 1
			AddHandler MainForm_CombListTab0(i).DropDown, AddressOf Combo2_DropDown
		Next 
		
		
		For i = 0 To Tab1_HScrollArray.Length - 1
			AddHandler Tab1_HScrollArray(i).Scroll, AddressOf HScroll1_Scroll
		Next 
		
		MainForm_ButtonsListTab2(0) = _Cmd2_0
		MainForm_ButtonsListTab2(1) = _Cmd2_1
		For i = 0 To MainForm_ButtonsListTab2.Length - 1
			AddHandler MainForm_ButtonsListTab2(i).Click, AddressOf Cmd2_Click
		Next 
		
		For i = 0 To Tab2_Lbl3Array.Length - 1
			AddHandler Tab2_Lbl3Array(i).Click, AddressOf Label2_3_Click
		Next 
		
		For i = 0 To Tab2_Lbl4Array.Length - 1
			AddHandler Tab2_Lbl4Array(i).Click, AddressOf Label2_4_Click
		Next 
		
		MainForm_ButtonsListTab3(0) = _Cmd3_0
		MainForm_ButtonsListTab3(1) = _Cmd3_1
		For i = 0 To MainForm_ButtonsListTab3.Length - 1
			AddHandler MainForm_ButtonsListTab3(i).Click, AddressOf Cmd3_Click
		Next 
		
		For i = 0 To Tab3_Lbl1Array.Length - 1
			AddHandler Tab3_Lbl1Array(i).Click, AddressOf Label3_1_Click
		Next 
		
		Tab4_BtnArray(0) = _Cmd4_0
		Tab4_BtnArray(1) = _Cmd4_1
		For i = 0 To Tab4_BtnArray.Length - 1
			AddHandler Tab4_BtnArray(i).Click, AddressOf Cmd4_Click
		Next 
		
		
		MainForm_ButtonsListTab5(0) = _Cmd5_0
		MainForm_ButtonsListTab5(1) = _Cmd5_1
		For i = 0 To MainForm_ButtonsListTab5.Length - 1
			AddHandler MainForm_ButtonsListTab5(i).Click, AddressOf Cmd5_Click
		Next 
		
		MainForm_ButtonsListTab7(0) = _Cmd7_0
		MainForm_ButtonsListTab7(1) = _Cmd7_1
		For i = 0 To MainForm_ButtonsListTab7.Length - 1
			AddHandler MainForm_ButtonsListTab7(i).Click, AddressOf Cmd7_Click
		Next 
		
		For i = 0 To MainForm_RadioButtonListTab7_2.Length - 1
			' CheckedChanged fires on the button being cleared as well as the one being set.
			' Switching options within one group therefore runs the handler twice.
			AddHandler MainForm_RadioButtonListTab7_2(i).CheckedChanged, AddressOf Option7_2_CheckedChanged
		Next 
		
		For i = 0 To MainForm_RadioButtonListTab7_3.Length - 1
			AddHandler MainForm_RadioButtonListTab7_3(i).CheckedChanged, AddressOf Option7_3_CheckedChanged
		Next 
		
		For i = 0 To MainForm_RadioButtonListTab7_4.Length - 1
			AddHandler MainForm_RadioButtonListTab7_4(i).CheckedChanged, AddressOf Option7_4_CheckedChanged
		Next 
		
		MainForm_ButtonsListTab8(0) = _Cmd8_0
		MainForm_ButtonsListTab8(1) = _Cmd8_1
		
		For i = 0 To Tab8_HScrollArray.Length - 1
			AddHandler Tab8_HScrollArray(i).Scroll, AddressOf HScroll8_Scroll
		Next 
		
		For i = 0 To MainForm_ButtonsListTab8.Length - 1
			AddHandler MainForm_ButtonsListTab8(i).Click, AddressOf Cmd8_Click
		Next 
		
		MainForm_ButtonsListTab9(0) = _Cmd9_0
		MainForm_ButtonsListTab9(1) = _Cmd9_1
		For i = 0 To MainForm_ButtonsListTab9.Length - 1
			AddHandler MainForm_ButtonsListTab9(i).Click, AddressOf Cmd9_Click
		Next 
		
		For i = 0 To MainForm_RadioButtonListTab9.Length - 1
			' Unlike the tab 7 groups, these use Click rather than CheckedChanged. Click fires on
			' a user click or PerformClick but not when code sets Checked, so setting these
			' options from code never runs Opt9_Click.
			AddHandler MainForm_RadioButtonListTab9(i).Click, AddressOf Opt9_Click
		Next 
		
		
		'''''''''''''''''''''''''''''Tab6
		
		
		MainForm_ButtonsListTab6(0) = _Cmd6_3
		MainForm_ButtonsListTab6(1) = _Cmd6_2
		MainForm_ButtonsListTab6(2) = _Cmd6_0
		
		Main.MainForm_Load_Sub()
		
		' Every handler that tests bInitializing ignores events until here. Selection changes
		' raised while MainForm_Load_Sub fills the controls therefore reach neither MainTab_Click
		' nor the combo syncing. Combo2_DropDown does not test the flag.
		bInitializing = False
	End Sub
	
	Private Sub MainForm_Activated(ByVal Sender As System.Object, ByVal Events As System.EventArgs) Handles MyBase.Activated
		Main.MainForm_Activate_Sub()
	End Sub
	
	Private Sub MainForm_FormClosing(ByVal Sender As Object, ByVal Events As System.Windows.Forms.FormClosingEventArgs) Handles MyBase.FormClosing
		Dim Cancel As Boolean
		Dim UnloadMode As Boolean
		
		' Cancel goes through a local and is copied back after the call, so a change
		' MainForm_Closing_Sub makes to it decides whether the form closes.
		Cancel = Events.Cancel
		' UnloadMode is True only for a user close. Windows shutdown, Application.Exit and other
		' reasons pass False.
		If (Events.CloseReason = CloseReason.UserClosing) Then UnloadMode = True Else UnloadMode = False
		
		Main.MainForm_Closing_Sub(Cancel, UnloadMode)
		
		Events.Cancel = Cancel
	End Sub
	
	Private Sub MainForm_FormClosed(ByVal Sender As Object, ByVal Events As System.Windows.Forms.FormClosedEventArgs) Handles MyBase.FormClosed
		Main.MainForm_Closed_Sub()
	End Sub
	
	Private Sub Timer1_Tick(ByVal Sender As System.Object, ByVal Events As System.EventArgs) Handles Timer1.Tick
		Main.MainTimer1()
	End Sub
	
	Private Sub Timer2_Tick(ByVal Sender As System.Object, ByVal Events As System.EventArgs) Handles Timer2.Tick
		Main.MainTimer2()
	End Sub
	
	Private Sub SSTab1_SelectedIndexChanged(ByVal Sender As System.Object, ByVal Events As System.EventArgs) Handles SSTab1.SelectedIndexChanged
		If bInitializing Then Exit Sub
		
		Main.MainTab_Click()
		
		' Every tab change re-enables Timer1, whatever its earlier state.
		Timer1.Enabled = True
	End Sub
	
	Private Sub CmdMin_Click(ByVal Sender As System.Object, ByVal Events As System.EventArgs) Handles CmdMin.Click
		Main.MainMini_Click()
	End Sub
	
	Private Sub Combo2_SelectedIndexChanged(ByVal Sender As System.Object, ByVal Events As System.EventArgs)
		Dim nIndex As Integer
		Dim i As Integer
		If bInitializing Then Exit Sub
		' The source combo depends on the sender's TabIndex: TabIndex 1 reads from list entry 0,
		' any other value reads from entry 1. Changing the designer tab order changes which combo
		' drives the other.
		nIndex = CType(Sender, ComboBox).TabIndex
		
		If nIndex = 1 Then
			i = 0
		Else
			i = 1
		End If
		' Both combos are then set to the same index, so they always show the same selection.
		nIndex = MainForm_CombListTab0(i).SelectedIndex
		MainForm_CombListTab0(0).SelectedIndex = nIndex
		MainForm_CombListTab0(1).SelectedIndex = nIndex
	End Sub
	
	Private Sub Combo2_DropDown(ByVal Sender As System.Object, ByVal Events As System.EventArgs)
		Dim nIndex As Integer
		Dim i As Integer
		nIndex = CType(Sender, ComboBox).TabIndex
		If nIndex = 1 Then
			i = 0
		Else
			i = 1
		End If
		nIndex = MainForm_CombListTab0(i).SelectedIndex
		
		If i = 1 Then
			MainForm_CombListTab0(0).SelectedIndex = nIndex
		Else
			MainForm_CombListTab0(1).SelectedIndex = nIndex
		End If
		
		
	End Sub
	
	Private Sub Cmd0_1_Click(ByVal Sender As System.Object, ByVal Events As System.EventArgs) Handles Cmd0_1.Click
		' A giPrtMax of 0 means no printer was found. The user is warned, and the tab 0 action is
		' skipped.
		If giPrtMax = 0 Then
			MsgBox("Printer is not found.", VB.MsgBoxStyle.Exclamation, STR_TITLE)
			Exit Sub
		End If
		Status_Display.Tab0_Cmd0_1_Click()
	End Sub
	
	Private Sub Cmd0_2_Click(ByVal Sender As System.Object, ByVal Events As System.EventArgs) Handles Cmd0_2.Click
		' Timer1 is stopped so a tick cannot run MainTimer1 during the call. Afterwards it is
		' always re-enabled, even if it was off before. If MainCmd0_2_Click throws, it stays off.
		Timer1.Enabled = False
		Main.MainCmd0_2_Click()
		Timer1.Enabled = True
	End Sub
	
	Private Sub Combo0_SelectedIndexChanged(ByVal Sender As System.Object, ByVal Events As System.EventArgs) Handles Combo0.SelectedIndexChanged
		If bInitializing Then Exit Sub
		
		Main.MainCombo0_Click()
	End Sub

	Private Sub _Pic0_1_Paint(ByVal Sender As Object, ByVal Events As System.Windows.Forms.PaintEventArgs) Handles _Pic0_1.Paint
        ' The second argument tells Tab0_Pic0_Paint which picture box is painting: 1 here, 2 for
        ' _Pic0_2.
        Status_Display.Tab0_Pic0_Paint(Events, 1)
    End Sub

    Private Sub _Pic0_2_Paint(ByVal Sender As Object, ByVal Events As System.Windows.Forms.PaintEventArgs) Handles _Pic0_2.Paint
        Status_Display.Tab0_Pic0_Paint(Events, 2)

    End Sub

    Private Sub WebBrowser1_DocumentCompleted(sender As Object, e As WebBrowserDocumentCompletedEventArgs) Handles WebBrowser1.DocumentCompleted
        Status_Display.Tab0_WebBrowser1_ReDraw()
    End Sub
End Class
