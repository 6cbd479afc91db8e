' Keeps one settings tab of a printer-configuration form in step with the shared gtInfo record,
' with gtInq deciding which optional features can be edited. Tab1_Init_Draw must run before
' Tab1_Draw, because Tab1_Draw selects a power-save entry only when gtInfo's index fits inside the
' list that Tab1_Init_Draw fills. Tab1_Draw writes gtInfo into the controls, and Tab1_Cmd1_Click
' reads them back into gtInfo and sends them to the printer. Several numeric fields are shown with
' an offset that is added or removed in each direction, so the two routines must keep the same
' offsets.
Option Strict Off
Option Explicit On
Module Condition_Set
	''' <summary>
	''' The nine list entries map by position to iPowerSaveMode values 0 to 8, with "Off" at index
	''' 8, so reordering them changes what the stored value means.
	''' </summary>
	Public Sub Tab1_Init_Draw()
		MainForm.Combo1_1.Items.Clear()
		MainForm.Combo1_1.Items.Add(" 5min")
		MainForm.Combo1_1.Items.Add("10min")
		MainForm.Combo1_1.Items.Add("15min")
		MainForm.Combo1_1.Items.Add("20min")
		MainForm.Combo1_1.Items.Add("25min")
		MainForm.Combo1_1.Items.Add("30min")
		MainForm.Combo1_1.Items.Add("45min")
		MainForm.Combo1_1.Items.Add("60min")
		MainForm.Combo1_1.Items.Add("Off")
		' Not binds tighter than And here, so the first button stays enabled for an admin or for a
		' user whose USER_SETTING entry is nonzero.
		If Not (gbAdmin) And (giUserTab(USER_SETTING) = 0) Then
			MainForm.MainForm_ButtonsListTab1(0).Enabled = False
		End If
	End Sub
	
	''' <summary>
	''' Shows gtInfo in the controls, enabling each control only when a printer is present and gtInq
	''' reports the matching option.
	''' </summary>
	Public Sub Tab1_Draw()
		' With no printer, every control is disabled and its check, selection or label is cleared,
		' so no value from an earlier printer is left on screen.
		If giPrtMax = 0 Then
			MainForm.Tab1_HScrollArray(3).Enabled = False
			MainForm.Tab1_Lbl3Array(3).Text = ""
			MainForm.Tab1_HScrollArray(0).Enabled = False
			MainForm.Tab1_Lbl3Array(0).Text = ""
			MainForm.Tab1_HScrollArray(1).Enabled = False
			MainForm.Tab1_Lbl3Array(1).Text = ""
			MainForm.Tab1_HScrollArray(2).Enabled = False
			MainForm.Tab1_Lbl3Array(2).Text = ""
			MainForm.MainForm_RadioButtonListTab1_1(0).Enabled = False
			MainForm.MainForm_RadioButtonListTab1_1(1).Enabled = False
			MainForm.MainForm_RadioButtonListTab1_1(0).Checked = False
			MainForm.MainForm_RadioButtonListTab1_1(1).Checked = False
			MainForm.MainForm_RadioButtonListTab1_6(0).Enabled = False
			MainForm.MainForm_RadioButtonListTab1_6(1).Enabled = False
			MainForm.MainForm_RadioButtonListTab1_6(0).Checked = False
			MainForm.MainForm_RadioButtonListTab1_6(1).Checked = False
			MainForm.MainForm_RadioButtonListTab1_7(0).Enabled = False
			MainForm.MainForm_RadioButtonListTab1_7(1).Enabled = False
			MainForm.MainForm_RadioButtonListTab1_7(0).Checked = False
			MainForm.MainForm_RadioButtonListTab1_7(1).Checked = False
			MainForm.MainForm_RadioButtonListTab1_9(0).Enabled = False
			MainForm.MainForm_RadioButtonListTab1_9(1).Enabled = False
			MainForm.MainForm_RadioButtonListTab1_9(0).Checked = False
			MainForm.MainForm_RadioButtonListTab1_9(1).Checked = False
			MainForm.Tab1_HScrollArray(4).Enabled = False
			MainForm.Tab1_Lbl3Array(4).Text = ""
			MainForm.Tab1_GrpArray(8).Enabled = False
			MainForm.MainForm_RadioButtonListTab1_2(0).Enabled = False
			MainForm.MainForm_RadioButtonListTab1_2(1).Enabled = False
			MainForm.MainForm_RadioButtonListTab1_2(0).Checked = False
			MainForm.MainForm_RadioButtonListTab1_2(1).Checked = False
			MainForm.Tab1_GrpArray(13).Enabled = False
			MainForm.MainForm_RadioButtonListTab1_4(0).Enabled = False
			MainForm.MainForm_RadioButtonListTab1_4(1).Enabled = False
			MainForm.MainForm_RadioButtonListTab1_4(0).Checked = False
			MainForm.MainForm_RadioButtonListTab1_4(1).Checked = False
			MainForm.Combo1_1.SelectedIndex = -1
			MainForm.Combo1_1.Enabled = False
			MainForm.MainForm_RadioButtonListTab1_5(0).Enabled = False
			MainForm.MainForm_RadioButtonListTab1_5(1).Enabled = False
			MainForm.MainForm_RadioButtonListTab1_5(0).Checked = False
			MainForm.MainForm_RadioButtonListTab1_5(1).Checked = False
			MainForm._Opt1_10_0.Enabled = False
			MainForm._Opt1_10_1.Enabled = False
			MainForm._Opt1_10_0.Checked = False
			MainForm._Opt1_10_1.Checked = False
			MainForm._HScroll1_6.Enabled = False
			MainForm._Label1_3_6.Text = ""
			MainForm._HScroll1_5.Enabled = False
			MainForm._Label1_3_5.Text = ""
		Else
			' The four level labels show the stored level minus 3, so a stored 3 shows as " 0" and
			' a stored 1 shows as "-2"; Str gives non-negative numbers a leading space.
			MainForm.Tab1_HScrollArray(3).Enabled = True
			MainForm.Tab1_HScrollArray(3).Value = gtInfo.iYMCLevel
			MainForm.Tab1_Lbl3Array(3).Text = Str(gtInfo.iYMCLevel - 3)
			MainForm.Tab1_HScrollArray(0).Enabled = True
			MainForm.Tab1_HScrollArray(0).Value = gtInfo.iKBlackLevel
			MainForm.Tab1_Lbl3Array(0).Text = Str(gtInfo.iKBlackLevel - 3)
			MainForm.Tab1_HScrollArray(1).Enabled = True
			MainForm.Tab1_HScrollArray(1).Value = gtInfo.iA0Level
			MainForm.Tab1_Lbl3Array(1).Text = Str(gtInfo.iA0Level - 3)
			MainForm.Tab1_HScrollArray(2).Enabled = True
			MainForm.Tab1_HScrollArray(2).Value = gtInfo.iA1Level
			MainForm.Tab1_Lbl3Array(2).Text = Str(gtInfo.iA1Level - 3)
			MainForm.MainForm_RadioButtonListTab1_1(0).Enabled = True
			MainForm.MainForm_RadioButtonListTab1_1(1).Enabled = True
			If gtInfo.iKBlackMode = 0 Then
				MainForm.MainForm_RadioButtonListTab1_1(0).Checked = True
				MainForm.MainForm_RadioButtonListTab1_1(1).Checked = False
			Else
				MainForm.MainForm_RadioButtonListTab1_1(0).Checked = False
				MainForm.MainForm_RadioButtonListTab1_1(1).Checked = True
			End If
			MainForm.MainForm_RadioButtonListTab1_6(0).Enabled = True
			MainForm.MainForm_RadioButtonListTab1_6(1).Enabled = True
			If gtInfo.iMGPrint = 0 Then
				MainForm.MainForm_RadioButtonListTab1_6(0).Checked = True
				MainForm.MainForm_RadioButtonListTab1_6(1).Checked = False
			Else
				MainForm.MainForm_RadioButtonListTab1_6(0).Checked = False
				MainForm.MainForm_RadioButtonListTab1_6(1).Checked = True
			End If
			' When the turnover option is missing, the standby buttons are only disabled and keep
			' whatever check state they already had.
			If gtInq.iOptTurnOver = 0 Then
				MainForm.MainForm_RadioButtonListTab1_7(0).Enabled = False
				MainForm.MainForm_RadioButtonListTab1_7(1).Enabled = False
			Else
				MainForm.MainForm_RadioButtonListTab1_7(0).Enabled = True
				MainForm.MainForm_RadioButtonListTab1_7(1).Enabled = True
				If gtInfo.iStandbyMode = 0 Then
					MainForm.MainForm_RadioButtonListTab1_7(0).Checked = True
					MainForm.MainForm_RadioButtonListTab1_7(1).Checked = False
				Else
					MainForm.MainForm_RadioButtonListTab1_7(0).Checked = False
					MainForm.MainForm_RadioButtonListTab1_7(1).Checked = True
				End If
			End If
			' iBackCooling = &HFF marks back cooling as unsupported, so the buttons are disabled
			' even when the turnover option is present.
			If gtInq.iOptTurnOver = 0 Or gtInfo.iBackCooling = &HFF Then
				MainForm.MainForm_RadioButtonListTab1_9(0).Enabled = False
				MainForm.MainForm_RadioButtonListTab1_9(1).Enabled = False
			Else
				MainForm.MainForm_RadioButtonListTab1_9(0).Enabled = True
				MainForm.MainForm_RadioButtonListTab1_9(1).Enabled = True
				' This mapping runs the opposite way from the other pairs: a stored 0 checks the
				' second button, and any nonzero value checks the first.
				If gtInfo.iBackCooling = 0 Then
					MainForm.MainForm_RadioButtonListTab1_9(0).Checked = False
					MainForm.MainForm_RadioButtonListTab1_9(1).Checked = True
				Else
					MainForm.MainForm_RadioButtonListTab1_9(0).Checked = True
					MainForm.MainForm_RadioButtonListTab1_9(1).Checked = False
				End If
			End If
			' Any nonzero iOptMG enables the retry count. The ISO and JIS groups below need iOptMG
			' to be exactly 1 and exactly 2, so at most one of them is enabled.
			If gtInq.iOptMG = 0 Then
				MainForm.Tab1_HScrollArray(4).Enabled = False
				MainForm.Tab1_Lbl3Array(4).Text = ""
			Else
				MainForm.Tab1_HScrollArray(4).Enabled = True
				MainForm.Tab1_HScrollArray(4).Value = gtInfo.iMGRetry
				MainForm.Tab1_Lbl3Array(4).Text = Str(gtInfo.iMGRetry)
			End If
			If gtInq.iOptMG <> 1 Then
				MainForm.Tab1_GrpArray(8).Enabled = False
				MainForm.MainForm_RadioButtonListTab1_2(0).Enabled = False
				MainForm.MainForm_RadioButtonListTab1_2(1).Enabled = False
			Else
				MainForm.Tab1_GrpArray(8).Enabled = True
				MainForm.MainForm_RadioButtonListTab1_2(0).Enabled = True
				MainForm.MainForm_RadioButtonListTab1_2(1).Enabled = True
				If gtInfo.iISOMode = 0 Then
					MainForm.MainForm_RadioButtonListTab1_2(0).Checked = True
					MainForm.MainForm_RadioButtonListTab1_2(1).Checked = False
				Else
					MainForm.MainForm_RadioButtonListTab1_2(0).Checked = False
					MainForm.MainForm_RadioButtonListTab1_2(1).Checked = True
				End If
			End If
			If gtInq.iOptMG <> 2 Then
				MainForm.Tab1_GrpArray(13).Enabled = False
				MainForm.MainForm_RadioButtonListTab1_4(0).Enabled = False
				MainForm.MainForm_RadioButtonListTab1_4(1).Enabled = False
			Else
				MainForm.Tab1_GrpArray(13).Enabled = True
				MainForm.MainForm_RadioButtonListTab1_4(0).Enabled = True
				MainForm.MainForm_RadioButtonListTab1_4(1).Enabled = True
				If gtInfo.iJISMode = 0 Then
					MainForm.MainForm_RadioButtonListTab1_4(0).Checked = True
					MainForm.MainForm_RadioButtonListTab1_4(1).Checked = False
				Else
					MainForm.MainForm_RadioButtonListTab1_4(0).Checked = False
					MainForm.MainForm_RadioButtonListTab1_4(1).Checked = True
				End If
			End If
			' An out-of-range index leaves the combo's enabled state and selection unchanged, so
			' the combo can stay disabled from an earlier no-printer pass.
			If (0 <= gtInfo.iPowerSaveMode) And (gtInfo.iPowerSaveMode < MainForm.Combo1_1.Items.Count) Then
				MainForm.Combo1_1.Enabled = True
				MainForm.Combo1_1.SelectedIndex = gtInfo.iPowerSaveMode
			End If
			MainForm.MainForm_RadioButtonListTab1_5(0).Enabled = True
			MainForm.MainForm_RadioButtonListTab1_5(1).Enabled = True
			' Only a stored 1 checks the first button; every other value checks the second.
			If gtInfo.iHRTempControl = 1 Then
				MainForm.MainForm_RadioButtonListTab1_5(0).Checked = True
				MainForm.MainForm_RadioButtonListTab1_5(1).Checked = False
			Else
				MainForm.MainForm_RadioButtonListTab1_5(0).Checked = False
				MainForm.MainForm_RadioButtonListTab1_5(1).Checked = True
			End If
			MainForm._Opt1_10_0.Enabled = True
			MainForm._Opt1_10_1.Enabled = True
			If gtInfo.iPrtQuality = 0 Then
				MainForm._Opt1_10_0.Checked = True
				MainForm._Opt1_10_1.Checked = False
			Else
				MainForm._Opt1_10_0.Checked = False
				MainForm._Opt1_10_1.Checked = True
			End If
			MainForm._HScroll1_6.Enabled = True
			' The scroll bar shows the eject speed minus 8, so a stored 10 shows 2.
			MainForm._HScroll1_6.Value = gtInfo.iLEjectSpeed - 8
			MainForm._Label1_3_6.Text = Str(gtInfo.iLEjectSpeed - 8)
			If gtInq.iOptICAntena = 0 Then
				MainForm._HScroll1_5.Enabled = False
				MainForm._Label1_3_5.Text = ""
			Else
				MainForm._HScroll1_5.Enabled = True
				' The offset is shown reversed: a stored 45 shows as 5, and saving turns 5 back
				' into 50 - 5 = 45.
				MainForm._HScroll1_5.Value = 50 - gtInfo.iOftAntenna
				MainForm._Label1_3_5.Text = Str(50 - gtInfo.iOftAntenna)
			End If
		End If
	End Sub
	
	''' <summary>
	''' Copies every control into gtInfo and sends it with PutPrinterStatus. Numeric values come
	''' from the label text, not the scroll bars, so each label must track its bar. The retry
	''' count and antenna offset are copied only where the printer has that option.
	''' </summary>
	Public Sub Tab1_Cmd1_Click()
		Dim sErr As String
		Dim iRtn As Integer
		
		sErr = ""
		
		' Val skips the leading space that Str added, so " 0" + 3 gives back the stored 3. Each
		' level is rebuilt from its label, not from its scroll bar.
		gtInfo.iYMCLevel = Val(MainForm.Tab1_Lbl3Array(3).Text) + 3
		gtInfo.iKBlackLevel = Val(MainForm.Tab1_Lbl3Array(0).Text) + 3
		gtInfo.iA0Level = Val(MainForm.Tab1_Lbl3Array(1).Text) + 3
		gtInfo.iA1Level = Val(MainForm.Tab1_Lbl3Array(2).Text) + 3
		If MainForm.MainForm_RadioButtonListTab1_1(0).Checked = True Then
			gtInfo.iKBlackMode = 0
		Else
			gtInfo.iKBlackMode = 1
		End If
		' Mode flags like this one are written even when their buttons were disabled. With neither
		' button checked, the value becomes 1.
		If MainForm.MainForm_RadioButtonListTab1_6(0).Checked = True Then
			gtInfo.iMGPrint = 0
		Else
			gtInfo.iMGPrint = 1
		End If
		If MainForm.MainForm_RadioButtonListTab1_7(0).Checked = True Then
			gtInfo.iStandbyMode = 0
		Else
			gtInfo.iStandbyMode = 1
		End If
		' The &HFF marker is kept, so saving never turns an unsupported back-cooling feature into
		' a real setting.
		If gtInfo.iBackCooling <> &HFF Then
			If MainForm.MainForm_RadioButtonListTab1_9(0).Checked = True Then
				gtInfo.iBackCooling = 1
			Else
				gtInfo.iBackCooling = 0
			End If
		End If
		' The retry label is empty when the option is absent. Val would read that as 0, so the
		' guard keeps the stored retry count instead.
		If gtInq.iOptMG <> 0 Then gtInfo.iMGRetry = Val(MainForm.Tab1_Lbl3Array(4).Text)
		If MainForm.MainForm_RadioButtonListTab1_2(0).Checked = True Then
			gtInfo.iISOMode = 0
		Else
			gtInfo.iISOMode = 1
		End If
		If MainForm.MainForm_RadioButtonListTab1_4(0).Checked = True Then
			gtInfo.iJISMode = 0
		Else
			gtInfo.iJISMode = 1
		End If
		' With no selection (index -1, as set when no printer is present), the stored power-save
		' mode is left unchanged.
		If Not MainForm.Combo1_1.SelectedIndex < 0 Then
			gtInfo.iPowerSaveMode = MainForm.Combo1_1.SelectedIndex
		End If
		' The second button gives 0 and anything else gives 1, which inverts the mapping Tab1_Draw
		' used for this field.
		If MainForm.MainForm_RadioButtonListTab1_5(1).Checked = True Then
			gtInfo.iHRTempControl = 0
		Else
			gtInfo.iHRTempControl = 1
		End If
		If MainForm._Opt1_10_0.Checked = True Then
			gtInfo.iPrtQuality = 0
		Else
			gtInfo.iPrtQuality = 1
		End If
		
		' This reverses the -8 display offset: a label of 2 stores 10. It depends on
		' Tab1_HScroll1_6_Change keeping the label current.
		gtInfo.iLEjectSpeed = Val(MainForm._Label1_3_6.Text) + 8
		If gtInq.iOptICAntena <> 0 Then gtInfo.iOftAntenna = 50 - Val(MainForm._Label1_3_5.Text)
		
		' gtInfo has already been changed in memory, so when the send fails it still holds the
		' edited values. The error code is turned into text by GetErrorMsg and shown to the user.
		iRtn = PutPrinterStatus()
		If iRtn <> RET_NOERR Then
			Call GetErrorMsg(iRtn, sErr)
			MsgBox(sErr, MsgBoxStyle.Exclamation, STR_TITLE)
		End If
	End Sub
	
	''' <summary>
	''' Saving reads the eject speed from this label, so the label must be updated on every scroll
	''' change or the old value is what gets saved.
	''' </summary>
	Public Sub Tab1_HScroll1_6_Change(ByVal iValue As Integer)
		MainForm._Label1_3_6.Text = Str(iValue)
	End Sub
End Module
