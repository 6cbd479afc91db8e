''' <summary>
''' Each cell's index is temp * MAX_RTSPEED + reversed speed. The front and back grids always share
''' one temperature row.
''' </summary>
Module Card_Retransfer


' 카드 리트랜스퍼 관련 루틴들

Public Sub Tab2_Init_Draw()
' Draw retransfer value
  Dim i As Integer

  ' Front settings use Tab2_Lbl3Array and back settings use Tab2_Lbl4Array; both grids are reset
  ' to a flat, blank, COLOR_INIT state.
  For i = 0 To MAX_RTTEMP * MAX_RTSPEED - 1
    MainForm.Tab2_Lbl3Array(i).BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
    MainForm.Tab2_Lbl3Array(i).BackColor = System.Drawing.ColorTranslator.FromOle(COLOR_INIT)
    MainForm.Tab2_Lbl3Array(i).Text = ""
  Next i

  For i = 0 To MAX_RTTEMP * MAX_RTSPEED - 1
    MainForm.Tab2_Lbl4Array(i).BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
    MainForm.Tab2_Lbl4Array(i).BackColor = System.Drawing.ColorTranslator.FromOle(COLOR_INIT)
    MainForm.Tab2_Lbl4Array(i).Text = ""
  Next i

    ' Without admin rights or the USER_RETRANSF tab right, the apply button is disabled.
    If Not gbAdmin And giUserTab(USER_RETRANSF) = 0 Then ' If No authority then disable command buttons
        MainForm.MainForm_ButtonsListTab2(0).Enabled = False ' Disable Command1_2
    End If

End Sub

Public Sub Tab2_Draw()
' 리트랜스퍼 표시 갱신
  Dim iIdx As Integer


  ' Only giPrtMax is tested here, unlike the card-fix tab. When it is zero, both grids, the
  ' material label, the scrollbars and the checkboxes are blanked or disabled, and nothing else
  ' runs.
  If giPrtMax = 0 Then
    Dim i As Integer

    For i = 0 To MAX_RTTEMP * MAX_RTSPEED - 1
      MainForm.Tab2_Lbl3Array(i).BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
      MainForm.Tab2_Lbl3Array(i).BackColor = System.Drawing.ColorTranslator.FromOle(COLOR_INIT)
      MainForm.Tab2_Lbl3Array(i).Text = ""
    Next i

    For i = 0 To MAX_RTTEMP * MAX_RTSPEED - 1
      MainForm.Tab2_Lbl4Array(i).BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
      MainForm.Tab2_Lbl4Array(i).BackColor = System.Drawing.ColorTranslator.FromOle(COLOR_INIT)
      MainForm.Tab2_Lbl4Array(i).Text = ""
    Next i

    MainForm.Tab2_Lbl5Array(0).Text = ""

    MainForm.Tab2_HScrollArray(0).Enabled = False
    MainForm.Tab2_HScrollArray(1).Enabled = False
    MainForm._HScroll2_2.Enabled = False
    MainForm.Check2_0.Enabled = False
    MainForm.Check2_0.Checked = False

    MainForm._HScroll2_3.Enabled = False
    MainForm.Check2_1.Enabled = False
    MainForm.Check2_1.Checked = False
    Exit Sub
  End If

  ' Only values at or above the limits are replaced: temperature with 4 and each speed with 0.
  If gtInfo.iRTTemp >= MAX_RTTEMP Then ' 2000/9/15
    gtInfo.iRTTemp = 4
  End If
  If gtInfo.iRTSpeedF >= MAX_RTSPEED Then
    gtInfo.iRTSpeedF = 0
  End If
  If gtInfo.iRTSpeedB >= MAX_RTSPEED Then
    gtInfo.iRTSpeedB = 0
  End If

  ' Guideline colors go in before marking; the click handlers reapply them anyway, changing only
  ' BackColor.
  Call Tab2_Set_RetransferGuideline()


  ' Speed runs backward within a row. With MAX_RTSPEED 6, temperature 2 and speed 0 give 2*6 + 5 =
  ' 17.
  iIdx = gtInfo.iRTTemp * MAX_RTSPEED + (MAX_RTSPEED - 1 - gtInfo.iRTSpeedF)
  ' The front call moves the back mark into the front row. The back call then clears both marks
  ' and sets them again in the same row, since both indexes use gtInfo.iRTTemp.
  Call Tab2_Label2_3_Click(iIdx)

  ' With MAX_RTSPEED 6, temperature 2 and back speed 3 give 2*6 + 2 = 14.
  iIdx = gtInfo.iRTTemp * MAX_RTSPEED + (MAX_RTSPEED - 1 - gtInfo.iRTSpeedB)
  Call Tab2_Label2_4_Click(iIdx)

  Select Case gtInfo.iCardMatl
    Case 0
      MainForm.Tab2_Lbl5Array(0).Text = "PVC"
    Case 1
      MainForm.Tab2_Lbl5Array(0).Text = "PET-G"
    Case 2
      MainForm.Tab2_Lbl5Array(0).Text = "HR-PET-G"
    Case Else
      MainForm.Tab2_Lbl5Array(0).Text = ""
  End Select

  ' A stored 255 leaves the scrollbar disabled and its value untouched. Any other value must lie
  ' within the scrollbar's Minimum..Maximum, or WinForms throws when Value is set.
  If gtInfo.iRTSpeedUVF <> 255 Then
    MainForm.Tab2_HScrollArray(0).Enabled = True
    MainForm.Tab2_HScrollArray(0).Value = gtInfo.iRTSpeedUVF
  Else
    MainForm.Tab2_HScrollArray(0).Enabled = False
  End If
  If gtInfo.iRTSpeedUVB <> 255 Then
    MainForm.Tab2_HScrollArray(1).Enabled = True
    MainForm.Tab2_HScrollArray(1).Value = gtInfo.iRTSpeedUVB
  Else
    MainForm.Tab2_HScrollArray(1).Enabled = False
  End If

  MainForm.Check2_0.Enabled = True
  MainForm.Check2_1.Enabled = True

  ' There are three cases. 255 unchecks the box but leaves _HScroll2_2 enabled or disabled as it
  ' was; 10 checks the box and disables the scrollbar; any other value unchecks the box and loads
  ' the scrollbar.
  If gtInfo.iOvercoatModeF = 255 Then
    MainForm.Check2_0.Checked = False
  ElseIf gtInfo.iOvercoatModeF = 10 Then 'PET-G
    MainForm.Check2_0.Checked = True
    MainForm._HScroll2_2.Enabled = False
  Else
    MainForm.Check2_0.Checked = False
    MainForm._HScroll2_2.Enabled = True
    MainForm._HScroll2_2.Value = gtInfo.iOvercoatModeF
  End If

  If gtInfo.iOvercoatModeB = 255 Then
    MainForm.Check2_1.Checked = False
  ElseIf gtInfo.iOvercoatModeB = 10 Then 'PET-G
    MainForm.Check2_1.Checked = True
    MainForm._HScroll2_3.Enabled = False
  Else
    MainForm.Check2_1.Checked = False
    MainForm._HScroll2_3.Enabled = True
    MainForm._HScroll2_3.Value = gtInfo.iOvercoatModeB
  End If

End Sub

Public Sub Tab2_Label2_3_Click(Index As Integer)
' 리트랜스퍼 No.1 선택
  Dim lBackColor As Integer

  If giPrtMax = 0 Then
    Exit Sub
  End If

  ' Both old marks are cleared first because the back mark moves with the front row. Reading each
  ' color and writing it back keeps the cell's guideline color while the border goes flat.
  lBackColor = System.Drawing.ColorTranslator.ToOle(MainForm.Tab2_Lbl3Array(gtInfo.iRTIdxF).BackColor)
  MainForm.Tab2_Lbl3Array(gtInfo.iRTIdxF).BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
  MainForm.Tab2_Lbl3Array(gtInfo.iRTIdxF).BackColor = System.Drawing.ColorTranslator.FromOle(lBackColor)
  MainForm.Tab2_Lbl3Array(gtInfo.iRTIdxF).Text = ""

  lBackColor = System.Drawing.ColorTranslator.ToOle(MainForm.Tab2_Lbl4Array(gtInfo.iRTIdxB).BackColor)
  MainForm.Tab2_Lbl4Array(gtInfo.iRTIdxB).BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
  MainForm.Tab2_Lbl4Array(gtInfo.iRTIdxB).BackColor = System.Drawing.ColorTranslator.FromOle(lBackColor)
  MainForm.Tab2_Lbl4Array(gtInfo.iRTIdxB).Text = ""

  ' Index must lie inside the front grid, since it indexes the label array directly.
  gtInfo.iRTIdxF = Index
  lBackColor = System.Drawing.ColorTranslator.ToOle(MainForm.Tab2_Lbl3Array(gtInfo.iRTIdxF).BackColor)
  MainForm.Tab2_Lbl3Array(gtInfo.iRTIdxF).BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
  MainForm.Tab2_Lbl3Array(gtInfo.iRTIdxF).BackColor = System.Drawing.ColorTranslator.FromOle(lBackColor)
  MainForm.Tab2_Lbl3Array(gtInfo.iRTIdxF).Text = "*"

  Dim temp As Integer
  ' With MAX_RTSPEED 6, front 14 (row 2) and back 8 (column 2) move the back mark to 2*6 + 2 = 14.
  temp = (gtInfo.iRTIdxF \ MAX_RTSPEED)
  gtInfo.iRTIdxB = temp * MAX_RTSPEED + (gtInfo.iRTIdxB Mod MAX_RTSPEED)

  lBackColor = System.Drawing.ColorTranslator.ToOle(MainForm.Tab2_Lbl4Array(gtInfo.iRTIdxB).BackColor)
  MainForm.Tab2_Lbl4Array(gtInfo.iRTIdxB).BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
  MainForm.Tab2_Lbl4Array(gtInfo.iRTIdxB).BackColor = System.Drawing.ColorTranslator.FromOle(lBackColor)
  MainForm.Tab2_Lbl4Array(gtInfo.iRTIdxB).Text = "*"

'Set Guide line by click in retransfer

  Call Tab2_Set_RetransferGuideline()

End Sub

''' <summary>
''' Mirrors Tab2_Label2_3_Click with the roles swapped: the back cell is set, and the front mark
''' follows it into the same row.
''' </summary>
Public Sub Tab2_Label2_4_Click(Index As Integer)
' 리트랜스퍼 No.2 선택
  Dim lBackColor As Integer

  If giPrtMax = 0 Then
    Exit Sub
  End If

  lBackColor = System.Drawing.ColorTranslator.ToOle(MainForm.Tab2_Lbl4Array(gtInfo.iRTIdxB).BackColor)
  MainForm.Tab2_Lbl4Array(gtInfo.iRTIdxB).BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
  MainForm.Tab2_Lbl4Array(gtInfo.iRTIdxB).BackColor = System.Drawing.ColorTranslator.FromOle(lBackColor)
  MainForm.Tab2_Lbl4Array(gtInfo.iRTIdxB).Text = ""

  lBackColor = System.Drawing.ColorTranslator.ToOle(MainForm.Tab2_Lbl3Array(gtInfo.iRTIdxF).BackColor)
  MainForm.Tab2_Lbl3Array(gtInfo.iRTIdxF).BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
  MainForm.Tab2_Lbl3Array(gtInfo.iRTIdxF).BackColor = System.Drawing.ColorTranslator.FromOle(lBackColor)
  MainForm.Tab2_Lbl3Array(gtInfo.iRTIdxF).Text = ""

  gtInfo.iRTIdxB = Index

  lBackColor = System.Drawing.ColorTranslator.ToOle(MainForm.Tab2_Lbl4Array(gtInfo.iRTIdxB).BackColor)
  MainForm.Tab2_Lbl4Array(gtInfo.iRTIdxB).BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
  MainForm.Tab2_Lbl4Array(gtInfo.iRTIdxB).BackColor = System.Drawing.ColorTranslator.FromOle(lBackColor)
  MainForm.Tab2_Lbl4Array(gtInfo.iRTIdxB).Text = "*"

  Dim temp As Integer
  ' With MAX_RTSPEED 6, back 20 (row 3) and front 7 (column 1) move the front mark to 3*6 + 1 =
  ' 19.
  temp = (gtInfo.iRTIdxB \ MAX_RTSPEED)
  gtInfo.iRTIdxF = temp * MAX_RTSPEED + (gtInfo.iRTIdxF Mod MAX_RTSPEED)

  lBackColor = System.Drawing.ColorTranslator.ToOle(MainForm.Tab2_Lbl3Array(gtInfo.iRTIdxF).BackColor)
  MainForm.Tab2_Lbl3Array(gtInfo.iRTIdxF).BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
  MainForm.Tab2_Lbl3Array(gtInfo.iRTIdxF).BackColor = System.Drawing.ColorTranslator.FromOle(lBackColor)
  MainForm.Tab2_Lbl3Array(gtInfo.iRTIdxF).Text = "*"

'Set Guide line by click in retransfer

  Call Tab2_Set_RetransferGuideline()

End Sub

''' <summary>
''' A checked box locks _HScroll2_2, matching the fixed value 10 that Tab2_Cmd2_Click stores for a
''' checked box.
''' </summary>
Public Sub Tab2_Check2_0_Changed()
  If MainForm.Check2_0.Checked Then
    MainForm._HScroll2_2.Enabled = False
  Else
    MainForm._HScroll2_2.Enabled = True
  End If
End Sub

''' <summary>
''' The same rule applies to the back side and _HScroll2_3.
''' </summary>
Public Sub Tab2_Check2_1_Changed()
  If MainForm.Check2_1.Checked Then
    MainForm._HScroll2_3.Enabled = False
  Else
    MainForm._HScroll2_3.Enabled = True
  End If
End Sub

Public Sub Tab2_Cmd2_Click()
  Dim iSts As Integer
  Dim s As String = ""

  ' Temperature comes from the front index alone, since both grids share a row. Speeds undo the
  ' reversal: with MAX_RTSPEED 6, front 17 gives temperature 2 and speed 6 - 1 - 5 = 0.
  gtInfo.iRTTemp = (gtInfo.iRTIdxF \ MAX_RTSPEED)
  gtInfo.iRTSpeedF = (MAX_RTSPEED - 1 - (gtInfo.iRTIdxF Mod MAX_RTSPEED))
  gtInfo.iRTSpeedB = (MAX_RTSPEED - 1 - (gtInfo.iRTIdxB Mod MAX_RTSPEED))

  ' A stored 255 is never overwritten, so a side disabled in Tab2_Draw stays 255.
  If gtInfo.iRTSpeedUVF <> 255 Then
    gtInfo.iRTSpeedUVF = MainForm.Tab2_HScrollArray(0).Value
  End If
  If gtInfo.iRTSpeedUVB <> 255 Then
    gtInfo.iRTSpeedUVB = MainForm.Tab2_HScrollArray(1).Value
  End If

  ' A checked box stores 10 whatever the scrollbar shows. When unchecked, the scrollbar value is
  ' taken unless the stored mode is 255, which stays.
  If MainForm.Check2_0.Checked = False Then
    If gtInfo.iOvercoatModeF <> 255 Then
      gtInfo.iOvercoatModeF = MainForm._HScroll2_2.Value
    End If
  Else
    gtInfo.iOvercoatModeF = 10
  End If

  If MainForm.Check2_1.Checked = False Then
    If gtInfo.iOvercoatModeB <> 255 Then
      gtInfo.iOvercoatModeB = MainForm._HScroll2_3.Value
    End If
  Else
    gtInfo.iOvercoatModeB = 10
  End If

  ' gtInfo already holds the new values when this call runs; an error only shows a message box.
  iSts = PutPrinterStatus()
  If iSts <> RET_NOERR Then
    CXError.GetErrorMsg(iSts, s)
    MsgBox(s, MsgBoxStyle.Exclamation, STR_TITLE)
    Exit Sub
  End If

End Sub


Public Sub Tab2_Set_RetransferGuideline()
  'Set guideline Rectransfer 
  Call SetGuidelineB()

  'Retransfer
  Dim i As Integer

  ' Both bounds are inclusive, so cells 0 through MAX_RTGUIDE_F and 0 through MAX_RTGUIDE_B are
  ' recolored; borders and '*' marks are left alone.
  For i = 0 To MAX_RTGUIDE_F
    MainForm.Tab2_Lbl3Array(i).BackColor = System.Drawing.ColorTranslator.FromOle(gtGuide.iRTGuideF(i))
  Next i

  For i = 0 To MAX_RTGUIDE_B
    MainForm.Tab2_Lbl4Array(i).BackColor = System.Drawing.ColorTranslator.FromOle(gtGuide.iRTGuideB(i))
  Next i
End Sub

End Module
