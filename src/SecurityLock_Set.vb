' Drives the security-lock tab of MainForm from shared globals. Tab9_Init_Draw and Tab9_Draw set
' the controls from the printer count, the lock option flag, the printer's current lock state and
' the user's rights. Tab9_Opt9_Click enables the password boxes to suit the chosen radio button.
' Tab9_Cmd9_Click maps that button to a lock mode and command code, packs the typed password into
' gcSecurityPwd and sends it over USB or the network.
Option Compare Text
Option Strict Off
Option Explicit On
Module SecurityLock_Set
	''' <summary>
	''' The apply button is disabled for a non-admin user who lacks the USER_SECLOCK tab right.
	''' </summary>
	Sub Tab9_Init_Draw() 				'ADD START 2014.02.10
		If gbAdmin = False And giUserTab(USER_SECLOCK) = 0 Then
			MainForm.MainForm_ButtonsListTab9(0).Enabled = False
		End If
	End Sub
	Sub Tab9_Draw()
		' With no printer, or with a printer whose inquiry reports no lock option, all radios and
		' password boxes are cleared and disabled.
		If giPrtMax = 0 Or gtInq.iOptSLock = 0 Then

			MainForm.Label9_1.Text = ""
			MainForm.MainForm_RadioButtonListTab9(0).Enabled = False
			MainForm.MainForm_RadioButtonListTab9(1).Enabled = False
			MainForm.MainForm_RadioButtonListTab9(2).Enabled = False
			MainForm.MainForm_RadioButtonListTab9(3).Enabled = False
			MainForm.MainForm_RadioButtonListTab9(0).Checked = False
			MainForm.MainForm_RadioButtonListTab9(1).Checked = False
			MainForm.MainForm_RadioButtonListTab9(2).Checked = False
			MainForm.MainForm_RadioButtonListTab9(3).Checked = False
			' &HFFFF80 marks a disabled password box; enabled boxes use the system window
			' colour.
			MainForm.MainForm_TextBoxListTab9_2(0).BackColor = System.Drawing.ColorTranslator.FromOle(&HFFFF80)
			MainForm.MainForm_TextBoxListTab9_2(0).Enabled = False
			MainForm.MainForm_TextBoxListTab9_2(0).Text = ""
			MainForm.MainForm_TextBoxListTab9_2(1).BackColor = System.Drawing.ColorTranslator.FromOle(&HFFFF80)
			MainForm.MainForm_TextBoxListTab9_2(1).Enabled = False
			MainForm.MainForm_TextBoxListTab9_2(1).Text = ""

			'MOD START 2014.02.10
			If giPrtMax = 0 Then
				If gbAdmin = False And giUserTab(USER_SECLOCK) = 0 Then
					MainForm.MainForm_ButtonsListTab9(0).Enabled = False
				Else
					MainForm.MainForm_ButtonsListTab9(0).Enabled = True
				End If
			Else
				MainForm.MainForm_ButtonsListTab9(0).Enabled = False
			End If
			'MOD END 2014.02.10

		Else
			MainForm.MainForm_RadioButtonListTab9(0).Enabled = True
			MainForm.MainForm_RadioButtonListTab9(1).Enabled = True
			MainForm.MainForm_RadioButtonListTab9(2).Enabled = True
			MainForm.MainForm_RadioButtonListTab9(3).Enabled = True

			' A stored state of 0 selects Unlock and disables both boxes. Any other value selects
			' Lock (index 1) and enables only the first box.
			If gtInfo.iSecurityLock = 0 Then
				MainForm.Label9_1.Text = "Security Unlock"

				MainForm.MainForm_RadioButtonListTab9(0).Checked = True
				MainForm.MainForm_RadioButtonListTab9(1).Checked = False
				MainForm.MainForm_RadioButtonListTab9(2).Checked = False
				MainForm.MainForm_RadioButtonListTab9(3).Checked = False
				MainForm.MainForm_TextBoxListTab9_2(0).BackColor = System.Drawing.ColorTranslator.FromOle(&HFFFF80)
				MainForm.MainForm_TextBoxListTab9_2(0).Enabled = False
				MainForm.MainForm_TextBoxListTab9_2(0).Text = ""
				MainForm.MainForm_TextBoxListTab9_2(1).BackColor = System.Drawing.ColorTranslator.FromOle(&HFFFF80)
				MainForm.MainForm_TextBoxListTab9_2(1).Enabled = False
				MainForm.MainForm_TextBoxListTab9_2(1).Text = ""
			Else
				MainForm.Label9_1.Text = "Security Lock"

				MainForm.MainForm_RadioButtonListTab9(0).Checked = False
				MainForm.MainForm_RadioButtonListTab9(1).Checked = True
				MainForm.MainForm_RadioButtonListTab9(2).Checked = False
				MainForm.MainForm_RadioButtonListTab9(3).Checked = False
				MainForm.MainForm_TextBoxListTab9_2(0).BackColor = System.Drawing.SystemColors.Window
				MainForm.MainForm_TextBoxListTab9_2(0).Enabled = True
				MainForm.MainForm_TextBoxListTab9_2(0).Text = ""
				MainForm.MainForm_TextBoxListTab9_2(1).BackColor = System.Drawing.ColorTranslator.FromOle(&HFFFF80)
				MainForm.MainForm_TextBoxListTab9_2(1).Enabled = False
				MainForm.MainForm_TextBoxListTab9_2(1).Text = ""
			End If

			'MOD START 2014.02.10
			If gbAdmin = False And giUserTab(USER_SECLOCK) = 0 Then
				MainForm.MainForm_ButtonsListTab9(0).Enabled = False
			Else
				MainForm.MainForm_ButtonsListTab9(0).Enabled = True
			End If
			'MOD END 2014.02.10
		End If
	End Sub
	Sub Tab9_Cmd9_Click()
		Dim iRet As Integer
		Dim sErr As String = ""
		Dim strOld As String
		Dim OldLen, n, nCommand As Integer

		' Radio index 0 to 3 gives lock mode 0 to 3 with commands &H23, &H22, &H20 and &H21. If no
		' radio is checked, giSecurityLock keeps its earlier value and nCommand stays 0.
		If MainForm.MainForm_RadioButtonListTab9(0).Checked Then
			giSecurityLock = 0
			nCommand = &H23
		ElseIf MainForm.MainForm_RadioButtonListTab9(1).Checked Then
			giSecurityLock = 1
			nCommand = &H22
		ElseIf MainForm.MainForm_RadioButtonListTab9(2).Checked Then
			giSecurityLock = 2
			nCommand = &H20
		ElseIf MainForm.MainForm_RadioButtonListTab9(3).Checked Then
			giSecurityLock = 3
			nCommand = &H21
		End If

		' Unlock sends a password length of 0 and leaves gcSecurityPwd as it was.
		If giSecurityLock = 0 Then
			OldLen = 0
		Else
			If giSecurityLock = 2 Then
				' Only the change mode asks for confirmation. String.Equals compares ordinally, so
				' case counts here even under Option Compare Text.
				If Not String.Equals(MainForm.MainForm_TextBoxListTab9_2(0).Text, MainForm.MainForm_TextBoxListTab9_2(1).Text) Then
					' Error
					MsgBox("The passwords you typed do not match.", MsgBoxStyle.Exclamation, STR_TITLE)
					Exit Sub
				End If
			End If
			strOld = MainForm.MainForm_TextBoxListTab9_2(0).Text
			OldLen = Len(strOld)
			' Fills every index from 0 to MAX_PASSWORD, padding with zeros. For example, "ab"
			' gives 97 and 98 at indexes 0 and 1, zeros after that, and OldLen 2.
			For n = 0 To MAX_PASSWORD
				If n < OldLen Then
					gcSecurityPwd(n) = Asc(Mid(strOld, n + 1, 1))
				Else
					gcSecurityPwd(n) = 0
				End If
			Next n
		End If
		' The password is stored before this check, so it is kept even when no printer is
		' attached.
		If giPrtMax = 0 Then Exit Sub

		If giPrinterSelectIF = SEL_USB Then
			' The selected interface decides the call: USB uses the slot and SCSI ids, while the
			' network uses the IPv6 flag and the address buffer. Both get the command, the first
			' password byte and the length.
			iRet = CXCMD.CXCMD_SecurityLock(giSlot, giScsi, nCommand, gcSecurityPwd(0), OldLen)
		ElseIf giPrinterSelectIF = SEL_NET Then
			iRet = CXCMD.Px_SecurityLock(CInt(gbIPv6), gcIPAddr(0), nCommand, gcSecurityPwd(0), OldLen)
		End If
		' Error text comes from CXError.GetErrorMsg for the returned code.
		If (iRet <> RET_NOERR) Then
			CXError.GetErrorMsg(iRet, sErr)
			MsgBox(sErr, MsgBoxStyle.Exclamation, STR_TITLE)
		End If
	End Sub
	''' <summary>
	''' Change (index 2) enables both boxes for the new password and its confirmation. Unlock
	''' disables both. Lock and index 3 enable only the first box. Every branch clears the text.
	''' </summary>
	Sub Tab9_Opt9_Click(ByRef Index As Short)
		If MainForm.MainForm_RadioButtonListTab9(0).Checked Then				'Unlock
			MainForm.MainForm_TextBoxListTab9_2(0).BackColor = System.Drawing.ColorTranslator.FromOle(&HFFFF80)
			MainForm.MainForm_TextBoxListTab9_2(0).Enabled = False
			MainForm.MainForm_TextBoxListTab9_2(0).Text = ""
			MainForm.MainForm_TextBoxListTab9_2(1).BackColor = System.Drawing.ColorTranslator.FromOle(&HFFFF80)
			MainForm.MainForm_TextBoxListTab9_2(1).Enabled = False
			MainForm.MainForm_TextBoxListTab9_2(1).Text = ""

		ElseIf MainForm.MainForm_RadioButtonListTab9(2).Checked Then 			'Change
			MainForm.MainForm_TextBoxListTab9_2(0).BackColor = System.Drawing.SystemColors.Window
			MainForm.MainForm_TextBoxListTab9_2(0).Enabled = True
			MainForm.MainForm_TextBoxListTab9_2(0).Text = ""
			MainForm.MainForm_TextBoxListTab9_2(1).BackColor = System.Drawing.SystemColors.Window
			MainForm.MainForm_TextBoxListTab9_2(1).Enabled = True
			MainForm.MainForm_TextBoxListTab9_2(1).Text = ""
		Else																	'Enter/Lock
			MainForm.MainForm_TextBoxListTab9_2(0).BackColor = System.Drawing.SystemColors.Window
			MainForm.MainForm_TextBoxListTab9_2(0).Enabled = True
			MainForm.MainForm_TextBoxListTab9_2(0).Text = ""
			MainForm.MainForm_TextBoxListTab9_2(1).BackColor = System.Drawing.ColorTranslator.FromOle(&HFFFF80)
			MainForm.MainForm_TextBoxListTab9_2(1).Enabled = False
			MainForm.MainForm_TextBoxListTab9_2(1).Text = ""
		End If
	End Sub
End Module
