' Fills and refreshes the laminator settings tab of MainForm and writes the user's choices back
' into the shared gtInfo record. Tab8_Init_Draw loads fixed option lists into the four combo
' boxes, and Tab8_Draw then selects items by index from gtInfo. Tab8_Draw's range checks compare
' against Items.Count, so the lists must already be filled when it runs. Tab8_Cmd8_Click reads the
' controls back into gtInfo and then calls PutPrinterStatus, using each control's Enabled state or
' selection to decide whether a value applies. Combo choices are stored as list indexes rather
' than as temperatures, speeds or seconds, so the order of the list items is part of the stored
' data.
Option Strict Off
Option Explicit On

Module Laminator_Set
	
	
	''' <summary>
	''' Each combo is cleared before filling, so calling this again does not duplicate items.
	''' Two-digit entries carry a leading space so every entry has the same width.
	''' </summary>
	Public Sub Tab8_Init_Draw()
		
		' Temperatures run from 90 to 180 in steps of 5, giving 19 items: index 0 is " 90deg.C"
		' and index 4 is "110deg.C". Combo8_1 is bound to iLamiHRTempB and Combo8_2 to
		' iLamiHRTempT in Tab8_Draw.
		With MainForm.Combo8_1
			.Items.Clear()
			.Items.Add(" 90deg.C")
			.Items.Add(" 95deg.C")
			.Items.Add("100deg.C")
			.Items.Add("105deg.C")
			.Items.Add("110deg.C")
			.Items.Add("115deg.C")
			.Items.Add("120deg.C")
			.Items.Add("125deg.C")
			.Items.Add("130deg.C")
			.Items.Add("135deg.C")
			.Items.Add("140deg.C")
			.Items.Add("145deg.C")
			.Items.Add("150deg.C")
			.Items.Add("155deg.C")
			.Items.Add("160deg.C")
			.Items.Add("165deg.C")
			.Items.Add("170deg.C")
			.Items.Add("175deg.C")
			.Items.Add("180deg.C")
			
		End With
		With MainForm.Combo8_2
			.Items.Clear()
			.Items.Add(" 90deg.C")
			.Items.Add(" 95deg.C")
			.Items.Add("100deg.C")
			.Items.Add("105deg.C")
			.Items.Add("110deg.C")
			.Items.Add("115deg.C")
			.Items.Add("120deg.C")
			.Items.Add("125deg.C")
			.Items.Add("130deg.C")
			.Items.Add("135deg.C")
			.Items.Add("140deg.C")
			.Items.Add("145deg.C")
			.Items.Add("150deg.C")
			.Items.Add("155deg.C")
			.Items.Add("160deg.C")
			.Items.Add("165deg.C")
			.Items.Add("170deg.C")
			.Items.Add("175deg.C")
			.Items.Add("180deg.C")
		End With
		' Speeds run from 3.0 to 12.0 in 0.5 steps, giving 19 items, and iLamiSpeed holds the
		' index: index 0 is 3.0mm/s and index 4 is 5.0mm/s.
		With MainForm.Combo8_3
			.Items.Clear()
			.Items.Add(" 3.0mm/s")
			.Items.Add(" 3.5mm/s")
			.Items.Add(" 4.0mm/s")
			.Items.Add(" 4.5mm/s")
			.Items.Add(" 5.0mm/s")
			.Items.Add(" 5.5mm/s")
			.Items.Add(" 6.0mm/s")
			.Items.Add(" 6.5mm/s")
			.Items.Add(" 7.0mm/s")
			.Items.Add(" 7.5mm/s")
			.Items.Add(" 8.0mm/s")
			.Items.Add(" 8.5mm/s")
			.Items.Add(" 9.0mm/s")
			.Items.Add(" 9.5mm/s")
			.Items.Add("10.0mm/s")
			.Items.Add("10.5mm/s")
			.Items.Add("11.0mm/s")
			.Items.Add("11.5mm/s")
			.Items.Add("12.0mm/s")
		End With
		' Cooling times are not evenly spaced, so iLamiCoolTime's index is not proportional to
		' seconds: index 3 is "10sec" and index 6 is "30sec".
		With MainForm.Combo8_4
			.Items.Clear()
			.Items.Add(" 0sec")
			.Items.Add(" 5sec")
			.Items.Add(" 7sec")
			.Items.Add("10sec")
			.Items.Add("15sec")
			.Items.Add("20sec")
			.Items.Add("30sec")
		End With
		'Control
		If gbAdmin = False And giUserTab(USER_LAMINATE) = 0 Then
			' The apply button is disabled for non-admin users without laminate permission.
			' Tab8_Draw repeats this check on each redraw and, unlike this code, also re-enables
			' the button.
			MainForm.MainForm_ButtonsListTab8(0).Enabled = False
		End If
	End Sub
	
	''' <summary>
	''' There are two branches. With no printer (giPrtMax = 0) or no laminator reported
	''' (gtInq.iLaminator = 0), every setting control is cleared and disabled. Otherwise the
	''' controls mirror gtInfo, and the cassette state decides which side's controls are usable.
	''' </summary>
	Public Sub Tab8_Draw()
		
		If giPrtMax = 0 Or gtInq.iLaminator = 0 Then
			MainForm.MainForm_RadioButtonListTab8_1(0).Enabled = False
			MainForm.MainForm_RadioButtonListTab8_1(1).Enabled = False
			MainForm.MainForm_RadioButtonListTab8_2(0).Enabled = False
			MainForm.MainForm_RadioButtonListTab8_2(1).Enabled = False
			MainForm.MainForm_RadioButtonListTab8_3(0).Enabled = False
			MainForm.MainForm_RadioButtonListTab8_3(1).Enabled = False
			MainForm.MainForm_RadioButtonListTab8_4(0).Enabled = False
			MainForm.MainForm_RadioButtonListTab8_4(1).Enabled = False
			MainForm.MainForm_RadioButtonListTab8_1(0).Enabled = False
			MainForm.MainForm_RadioButtonListTab8_1(1).Enabled = False
			MainForm.MainForm_RadioButtonListTab8_2(0).Enabled = False
			MainForm.MainForm_RadioButtonListTab8_2(1).Enabled = False
			MainForm.MainForm_RadioButtonListTab8_3(0).Enabled = False
			MainForm.MainForm_RadioButtonListTab8_3(1).Enabled = False
			MainForm.MainForm_RadioButtonListTab8_4(0).Enabled = False
			MainForm.MainForm_RadioButtonListTab8_4(1).Enabled = False
			MainForm.MainForm_RadioButtonListTab8_1(0).Checked = False
			MainForm.MainForm_RadioButtonListTab8_1(1).Checked = False
			MainForm.MainForm_RadioButtonListTab8_2(0).Checked = False
			MainForm.MainForm_RadioButtonListTab8_2(1).Checked = False
			' Labels 3 and 5 show the counters, labels 0 and 1 show cassette status, and labels 8
			' and 11 show the film position readouts.
			MainForm.Tab8_LblArray(3).Text = ""
			MainForm.Tab8_LblArray(5).Text = ""
			MainForm.Tab8_LblArray(0).Text = ""
			MainForm.Tab8_LblArray(1).Text = ""
			MainForm.MainForm_RadioButtonListTab8_3(0).Checked = False
			MainForm.MainForm_RadioButtonListTab8_3(1).Checked = False
			MainForm.MainForm_RadioButtonListTab8_4(0).Checked = False
			MainForm.MainForm_RadioButtonListTab8_4(1).Checked = False
			MainForm.Tab8_HScrollArray(0).Enabled = False
			MainForm.Tab8_LblArray(8).Text = ""
			MainForm.Tab8_HScrollArray(1).Enabled = False
			MainForm.Tab8_LblArray(11).Text = ""
			' A SelectedIndex of -1 clears the selection, so Tab8_Cmd8_Click's "< 0" test skips
			' writing these values back.
			MainForm.Combo8_1.SelectedIndex = -1 : MainForm.Combo8_1.Enabled = False
			MainForm.Combo8_2.SelectedIndex = -1 : MainForm.Combo8_2.Enabled = False
			MainForm.Combo8_3.SelectedIndex = -1 : MainForm.Combo8_3.Enabled = False
			MainForm.Combo8_4.SelectedIndex = -1 : MainForm.Combo8_4.Enabled = False
			
			' With no printer at all, the button follows the permission check. With a printer but
			' no laminator, the button is always disabled.
			If giPrtMax = 0 Then
				'Control
				If gbAdmin = False And giUserTab(USER_LAMINATE) = 0 Then
					MainForm.MainForm_ButtonsListTab8(0).Enabled = False
				Else
					MainForm.MainForm_ButtonsListTab8(0).Enabled = True
				End If
			Else
				MainForm.MainForm_ButtonsListTab8(0).Enabled = False
			End If
			
		Else
			' The second radio group is disabled here, but its Checked state is still set from
			' gtInfo. Tab8_Cmd8_Click reads Checked without looking at Enabled, so the shown value
			' is written back unchanged.
			MainForm.MainForm_RadioButtonListTab8_1(0).Enabled = True
			MainForm.MainForm_RadioButtonListTab8_1(1).Enabled = True
			MainForm.MainForm_RadioButtonListTab8_2(0).Enabled = False
			MainForm.MainForm_RadioButtonListTab8_2(1).Enabled = False
			' For iLaminateMode, 0 checks the first button and any other value checks the second.
			If gtInfo.iLaminateMode = 0 Then
				MainForm.MainForm_RadioButtonListTab8_1(0).Checked = True
				MainForm.MainForm_RadioButtonListTab8_1(1).Checked = False
			Else
				MainForm.MainForm_RadioButtonListTab8_1(0).Checked = False
				MainForm.MainForm_RadioButtonListTab8_1(1).Checked = True
			End If
			' This mapping is the reverse of the mode mapping: a value of 1 checks the first
			' button, and any other value checks the second.
			If gtInfo.iLamiHRControl = 1 Then
				MainForm.MainForm_RadioButtonListTab8_2(0).Checked = True
				MainForm.MainForm_RadioButtonListTab8_2(1).Checked = False
			Else
				MainForm.MainForm_RadioButtonListTab8_2(0).Checked = False
				MainForm.MainForm_RadioButtonListTab8_2(1).Checked = True
			End If
			' Str adds a leading space for non-negative numbers, so 12 is shown as " 12".
			MainForm.Tab8_LblArray(3).Text = Str(gtInfo.iLamiCleanCount)
			MainForm.Tab8_LblArray(5).Text = Str(gtInfo.iLamiTotalCount)
			' For iLamiCassette, 0 means none and 3 means both. A value of 2 enables only the B
			' side (group 3, scroll 0, Combo8_1, label 0), and 1 enables only the T side (group 4,
			' scroll 1, Combo8_2, label 1). Any other value matches no Case, so those controls
			' keep their previous state.
			Select Case gtInfo.iLamiCassette
				Case 0
					MainForm.Tab8_LblArray(0).Text = "No Cassette"
					MainForm.Tab8_LblArray(1).Text = "No Cassette"
					MainForm.MainForm_RadioButtonListTab8_3(0).Enabled = False
					MainForm.MainForm_RadioButtonListTab8_3(1).Enabled = False
					MainForm.MainForm_RadioButtonListTab8_4(0).Enabled = False
					MainForm.MainForm_RadioButtonListTab8_4(1).Enabled = False
					MainForm.MainForm_RadioButtonListTab8_3(0).Checked = False
					MainForm.MainForm_RadioButtonListTab8_3(1).Checked = False
					MainForm.MainForm_RadioButtonListTab8_4(0).Checked = False
					MainForm.MainForm_RadioButtonListTab8_4(1).Checked = False
					MainForm.Tab8_HScrollArray(0).Enabled = False
					MainForm.Tab8_LblArray(8).Text = ""
					MainForm.Tab8_HScrollArray(1).Enabled = False
					MainForm.Tab8_LblArray(11).Text = ""
					MainForm.Combo8_1.SelectedIndex = -1 : MainForm.Combo8_1.Enabled = False
					MainForm.Combo8_2.SelectedIndex = -1 : MainForm.Combo8_2.Enabled = False
					MainForm.Combo8_3.SelectedIndex = -1 : MainForm.Combo8_3.Enabled = False
					MainForm.Combo8_4.SelectedIndex = -1 : MainForm.Combo8_4.Enabled = False
				Case 2
					MainForm.Tab8_LblArray(0).Text = "Cassette is Detected"
					MainForm.Tab8_LblArray(1).Text = "No Cassette"
					MainForm.MainForm_RadioButtonListTab8_3(0).Enabled = True
					MainForm.MainForm_RadioButtonListTab8_3(1).Enabled = True
					MainForm.MainForm_RadioButtonListTab8_4(0).Enabled = False
					MainForm.MainForm_RadioButtonListTab8_4(1).Enabled = False
					If gtInfo.iLamiFilmTypeB = 0 Then
						MainForm.MainForm_RadioButtonListTab8_3(0).Checked = True
						MainForm.MainForm_RadioButtonListTab8_3(1).Checked = False
					Else
						MainForm.MainForm_RadioButtonListTab8_3(0).Checked = False
						MainForm.MainForm_RadioButtonListTab8_3(1).Checked = True
					End If
					MainForm.MainForm_RadioButtonListTab8_4(0).Checked = False
					MainForm.MainForm_RadioButtonListTab8_4(1).Checked = False
					MainForm.Tab8_HScrollArray(0).Enabled = True
					' The scrollbar holds the raw position and the label shows it offset by 7: a
					' stored 10 displays " 3" and a stored 0 displays "-7". Tab8_Cmd8_Click
					' reverses this with Val(" 3") + 7 = 10.
					MainForm.Tab8_HScrollArray(0).Value = gtInfo.iLamiFilmPosB
					MainForm.Tab8_LblArray(8).Text = Str(gtInfo.iLamiFilmPosB - 7)
					MainForm.Tab8_HScrollArray(1).Enabled = False
					MainForm.Tab8_LblArray(11).Text = ""
					' A negative stored index leaves the combo in its previous state. An index
					' past the end is clamped to the last item, so 25 selects index 18
					' ("180deg.C"), and that 18 is what gets saved next time.
					If (0 <= gtInfo.iLamiHRTempB) Then
						If gtInfo.iLamiHRTempB < MainForm.Combo8_1.Items.Count Then
							MainForm.Combo8_1.Enabled = True
							MainForm.Combo8_1.SelectedIndex = gtInfo.iLamiHRTempB
						Else
							MainForm.Combo8_1.Enabled = True
							MainForm.Combo8_1.SelectedIndex = MainForm.Combo8_1.Items.Count - 1
						End If
					End If
					MainForm.Combo8_2.SelectedIndex = -1 : MainForm.Combo8_2.Enabled = False
				Case 1
					MainForm.Tab8_LblArray(0).Text = "No Cassette"
					MainForm.Tab8_LblArray(1).Text = "Cassette is Detected"
					MainForm.MainForm_RadioButtonListTab8_3(0).Enabled = False
					MainForm.MainForm_RadioButtonListTab8_3(1).Enabled = False
					MainForm.MainForm_RadioButtonListTab8_4(0).Enabled = True
					MainForm.MainForm_RadioButtonListTab8_4(1).Enabled = True
					MainForm.MainForm_RadioButtonListTab8_3(0).Checked = False
					MainForm.MainForm_RadioButtonListTab8_3(1).Checked = False
					If gtInfo.iLamiFilmTypeT = 0 Then
						MainForm.MainForm_RadioButtonListTab8_4(0).Checked = True
						MainForm.MainForm_RadioButtonListTab8_4(1).Checked = False
					Else
						MainForm.MainForm_RadioButtonListTab8_4(0).Checked = False
						MainForm.MainForm_RadioButtonListTab8_4(1).Checked = True
					End If
					MainForm.Tab8_HScrollArray(0).Enabled = False
					MainForm.Tab8_LblArray(8).Text = ""
					MainForm.Tab8_HScrollArray(1).Enabled = True
					MainForm.Tab8_HScrollArray(1).Value = gtInfo.iLamiFilmPosT
					MainForm.Tab8_LblArray(11).Text = Str(gtInfo.iLamiFilmPosT - 7)
					MainForm.Combo8_1.SelectedIndex = -1 : MainForm.Combo8_1.Enabled = False
					' This uses the same clamp as the B side, but checks the T temperature against
					' Combo8_2.
					If (0 <= gtInfo.iLamiHRTempT) Then
						If gtInfo.iLamiHRTempT < MainForm.Combo8_2.Items.Count Then
							MainForm.Combo8_2.Enabled = True
							MainForm.Combo8_2.SelectedIndex = gtInfo.iLamiHRTempT
						Else
							MainForm.Combo8_2.Enabled = True
							MainForm.Combo8_2.SelectedIndex = MainForm.Combo8_2.Items.Count - 1
						End If
					End If
				Case 3
					MainForm.Tab8_LblArray(0).Text = "Cassette is Detected"
					MainForm.Tab8_LblArray(1).Text = "Cassette is Detected"
					MainForm.MainForm_RadioButtonListTab8_3(0).Enabled = True
					MainForm.MainForm_RadioButtonListTab8_3(1).Enabled = True
					MainForm.MainForm_RadioButtonListTab8_4(0).Enabled = True
					MainForm.MainForm_RadioButtonListTab8_4(1).Enabled = True
					If gtInfo.iLamiFilmTypeB = 0 Then
						MainForm.MainForm_RadioButtonListTab8_3(0).Checked = True
						MainForm.MainForm_RadioButtonListTab8_3(1).Checked = False
					Else
						MainForm.MainForm_RadioButtonListTab8_3(0).Checked = False
						MainForm.MainForm_RadioButtonListTab8_3(1).Checked = True
					End If
					If gtInfo.iLamiFilmTypeT = 0 Then
						MainForm.MainForm_RadioButtonListTab8_4(0).Checked = True
						MainForm.MainForm_RadioButtonListTab8_4(1).Checked = False
					Else
						MainForm.MainForm_RadioButtonListTab8_4(0).Checked = False
						MainForm.MainForm_RadioButtonListTab8_4(1).Checked = True
					End If
					MainForm.Tab8_HScrollArray(0).Enabled = True
					MainForm.Tab8_HScrollArray(0).Value = gtInfo.iLamiFilmPosB
					MainForm.Tab8_LblArray(8).Text = Str(gtInfo.iLamiFilmPosB - 7)
					MainForm.Tab8_HScrollArray(1).Enabled = True
					MainForm.Tab8_HScrollArray(1).Value = gtInfo.iLamiFilmPosT
					MainForm.Tab8_LblArray(11).Text = Str(gtInfo.iLamiFilmPosT - 7)
					If (0 <= gtInfo.iLamiHRTempB) Then
						If gtInfo.iLamiHRTempB < MainForm.Combo8_1.Items.Count Then
							MainForm.Combo8_1.Enabled = True
							MainForm.Combo8_1.SelectedIndex = gtInfo.iLamiHRTempB
						Else
							MainForm.Combo8_1.Enabled = True
							MainForm.Combo8_1.SelectedIndex = MainForm.Combo8_1.Items.Count - 1
						End If
					End If
					If (0 <= gtInfo.iLamiHRTempT) Then
						If gtInfo.iLamiHRTempT < MainForm.Combo8_2.Items.Count Then
							MainForm.Combo8_2.Enabled = True
							MainForm.Combo8_2.SelectedIndex = gtInfo.iLamiHRTempT
						Else
							MainForm.Combo8_2.Enabled = True
							MainForm.Combo8_2.SelectedIndex = MainForm.Combo8_2.Items.Count - 1
						End If
					End If
			End Select
			' Speed and cooling time only apply when a cassette is present (1 to 3). Unlike the
			' temperatures, an out-of-range stored index is not clamped, and the combo keeps its
			' previous state.
			If gtInfo.iLamiCassette < 1 Or gtInfo.iLamiCassette > 3 Then
				MainForm.Combo8_3.SelectedIndex = -1 : MainForm.Combo8_3.Enabled = False
				MainForm.Combo8_4.SelectedIndex = -1 : MainForm.Combo8_4.Enabled = False
			Else
				If (0 <= gtInfo.iLamiSpeed And gtInfo.iLamiSpeed < MainForm.Combo8_3.Items.Count) Then
					MainForm.Combo8_3.Enabled = True
					MainForm.Combo8_3.SelectedIndex = gtInfo.iLamiSpeed
				End If
				If (0 <= gtInfo.iLamiCoolTime And gtInfo.iLamiCoolTime < MainForm.Combo8_4.Items.Count) Then
					MainForm.Combo8_4.Enabled = True
					MainForm.Combo8_4.SelectedIndex = gtInfo.iLamiCoolTime
				End If
			End If
			'Control
			If gbAdmin = False And giUserTab(USER_LAMINATE) = 0 Then
				' This is the same permission check as in Tab8_Init_Draw, applied whenever a
				' laminator is present.
				MainForm.MainForm_ButtonsListTab8(0).Enabled = False
			Else
				MainForm.MainForm_ButtonsListTab8(0).Enabled = True
			End If
		End If
	End Sub
	
	''' <summary>
	''' Copies the tab's controls into gtInfo and calls PutPrinterStatus. Any returned error is
	''' shown to the user.
	''' </summary>
	Public Sub Tab8_Cmd8_Click()
        Dim lRet As Integer
        Dim strMsg As String = ""
		
		' Mode and HR control are written even when their controls are disabled. With neither
		' button checked, mode becomes 1 and HR control becomes 0.
		If MainForm.MainForm_RadioButtonListTab8_1(0).Checked = True Then
			gtInfo.iLaminateMode = 0
		Else
			gtInfo.iLaminateMode = 1
		End If
		If MainForm.MainForm_RadioButtonListTab8_2(0).Checked = True Then
			gtInfo.iLamiHRControl = 1
		Else
			gtInfo.iLamiHRControl = 0
		End If
		' A film type is only updated for the side whose radios are enabled, which Tab8_Draw ties
		' to cassette presence, so an absent side keeps its stored value.
		If MainForm.MainForm_RadioButtonListTab8_3(0).Enabled = True Then
			If MainForm.MainForm_RadioButtonListTab8_3(0).Checked = True Then
				gtInfo.iLamiFilmTypeB = 0
			Else
				gtInfo.iLamiFilmTypeB = 1
			End If
		End If
		If MainForm.MainForm_RadioButtonListTab8_4(0).Enabled = True Then
			If MainForm.MainForm_RadioButtonListTab8_4(0).Checked = True Then
				gtInfo.iLamiFilmTypeT = 0
			Else
				gtInfo.iLamiFilmTypeT = 1
			End If
		End If
		If MainForm.Tab8_HScrollArray(0).Enabled = True Then
			' The position comes from the label text plus 7, undoing the -7 in Tab8_Draw. The
			' scrollbar's Value is not read, so the label must be kept in step with the scrollbar.
			gtInfo.iLamiFilmPosB = Val(MainForm.Tab8_LblArray(8).Text) + 7
		End If
		If MainForm.Tab8_HScrollArray(1).Enabled = True Then
			gtInfo.iLamiFilmPosT = Val(MainForm.Tab8_LblArray(11).Text) + 7
		End If
		' The empty Then branch means a cleared selection (-1) leaves the stored value unchanged.
		' Only a real selection index is written.
		If MainForm.Combo8_1.SelectedIndex < 0 Then
		Else
			gtInfo.iLamiHRTempB = MainForm.Combo8_1.SelectedIndex
		End If
		If MainForm.Combo8_2.SelectedIndex < 0 Then
		Else
			gtInfo.iLamiHRTempT = MainForm.Combo8_2.SelectedIndex
		End If
		If MainForm.Combo8_3.SelectedIndex < 0 Then
		Else
			gtInfo.iLamiSpeed = MainForm.Combo8_3.SelectedIndex
		End If
		If MainForm.Combo8_4.SelectedIndex < 0 Then
		Else
            gtInfo.iLamiCoolTime = MainForm.Combo8_4.SelectedIndex
        End If

        ' Any result other than RET_NOERR is turned into text in strMsg by GetErrorMsg and shown
        ' in a warning box. gtInfo keeps the new values either way.
        lRet = PutPrinterStatus()
        If (lRet <> RET_NOERR) Then
            GetErrorMsg(lRet, strMsg)
            MsgBox(strMsg, MsgBoxStyle.Exclamation, STR_TITLE)
        End If

    End Sub
End Module
