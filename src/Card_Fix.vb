''' <summary>
''' Shows and applies the card-fix setting as a grid of labels, one for each temperature and speed
''' pair, plus one extra index, MAX_CFTEMP * MAX_CFSPEED, that stands for the Opt3_1 choice.
''' Tab3_Draw turns gtInfo.iCFTemp and iCFSpeed into an index and passes it through
''' Tab3_Label3_1_Click, the same path a click takes, which records it in gtInfo.iCFIdx.
''' Tab3_Cmd3_Click turns that index back into temperature and speed and sends them with
''' PutPrinterStatus.
''' </summary>
Module Card_Fix


' 카드토출 온도･속도 지시 표시 갱신
' 2000.11.27


Public Sub Tab3_Init_Draw()
' Draw Fixing value
  Dim i As Integer

  For i = 0 To MAX_CFTEMP * MAX_CFSPEED - 1
    MainForm.Tab3_Lbl1Array(i).BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
    MainForm.Tab3_Lbl1Array(i).BackColor = System.Drawing.ColorTranslator.FromOle(COLOR_INIT)
    MainForm.Tab3_Lbl1Array(i).Text = ""
  Next i

  MainForm.Opt3_1.Checked = False

  ' Without admin rights or the USER_CARDFIX tab right, the command button is disabled.
  If Not gbAdmin And giUserTab(USER_CARDFIX) = 0 Then ' If No authority then disable command buttons
    MainForm.MainForm_ButtonsListTab3(0).Enabled = False ' Disable Command1_3
  End If

End Sub


Public Sub Tab3_Draw()
  ' 카드토출 지시 표시 갱신
  Dim i As Integer


' With either value at zero, the grid is blanked and Opt3_1 is disabled; Tab3_Label3_1_Click
' returns at once under the same test.
If giPrtMax = 0 Or gtInq.iOptBRHeater = 0 Then
    ' If No printer then Init disable
    For i = 0 To MAX_CFTEMP * MAX_CFSPEED - 1
        MainForm.Tab3_Lbl1Array(i).BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        MainForm.Tab3_Lbl1Array(i).BackColor = System.Drawing.ColorTranslator.FromOle(COLOR_INIT)
        MainForm.Tab3_Lbl1Array(i).Text = ""
    Next i
        MainForm.Opt3_1.Enabled = False ' Disable Option1(30) at Tab3
    MainForm.Opt3_1.Checked = False ' Reset Option1
    MainForm.Tab3_Lbl2Array(0).Text = ""
Else
    ' Back to normal
    If gtInfo.iCFTemp >= MAX_CFTEMP Then ' 2000/9/15
        ' Only values at or above the limits are replaced.
        gtInfo.iCFTemp = DEF_CFOFF
    End If
    If gtInfo.iCFSpeed >= MAX_CFSPEED Then ' 2000/9/15
        gtInfo.iCFSpeed = 4
    End If

    

  Call Tab3_Set_CardFixGuideline()

  MainForm.Opt3_1.Enabled = True ' Enable Option1(30) at Tab3
  ' A temperature in 0..MAX_CFTEMP-1 maps to its cell: with MAX_CFSPEED 5, temperature 2 and speed
  ' 3 give 2*5 + 3 = 13. Any other temperature selects the one-past index, which is Opt3_1.
  If gtInfo.iCFTemp >= 0 And gtInfo.iCFTemp < MAX_CFTEMP Then ' 2000/9/15
        i = gtInfo.iCFTemp * MAX_CFSPEED + gtInfo.iCFSpeed
  Else ' 2000/03/02
        i = MAX_CFTEMP * MAX_CFSPEED
  End If
  Call Tab3_Label3_1_Click(i)
    Select Case gtInfo.iCardMatl
        Case 0
            MainForm.Tab3_Lbl2Array(0).Text = "PVC"
        Case 1
            MainForm.Tab3_Lbl2Array(0).Text = "PET-G"
        Case 2
            MainForm.Tab3_Lbl2Array(0).Text = "HR-PET-G"
        Case Else
            MainForm.Tab3_Lbl2Array(0).Text = ""
    End Select
  End If ' giPrtMax

End Sub

Public Sub Tab3_Label3_1_Click(Index As Integer)
  ' 카드토출 지시 SET
  Dim lBackColor As Integer

  If giPrtMax = 0 Or gtInq.iOptBRHeater = 0 Then ' If No printer then Init disable
    Exit Sub
  End If

  ' The one-past index means Opt3_1. The marked cell is cleared, and its color is read back and
  ' rewritten so it keeps its guideline color.
  If Index = MAX_CFTEMP * MAX_CFSPEED Then
    If gtInfo.iCFIdx = MAX_CFTEMP * MAX_CFSPEED Then
      MainForm.Opt3_1.Checked = True
    Else ' 다른 온도설정->공정지정
      lBackColor = System.Drawing.ColorTranslator.ToOle(MainForm.Tab3_Lbl1Array(gtInfo.iCFIdx).BackColor)
      MainForm.Tab3_Lbl1Array(gtInfo.iCFIdx).BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
      MainForm.Tab3_Lbl1Array(gtInfo.iCFIdx).BackColor = System.Drawing.ColorTranslator.FromOle(lBackColor)
      MainForm.Tab3_Lbl1Array(gtInfo.iCFIdx).Text = ""
      gtInfo.iCFIdx = Index
      MainForm.Opt3_1.Checked = True
    End If
  Else
    ' Coming from Opt3_1, there is no marked cell to clear.
    If gtInfo.iCFIdx = MAX_CFTEMP * MAX_CFSPEED Then ' 공정지정->온도설정
      MainForm.Opt3_1.Checked = False
      gtInfo.iCFIdx = Index
      lBackColor = System.Drawing.ColorTranslator.ToOle(MainForm.Tab3_Lbl1Array(Index).BackColor)
      MainForm.Tab3_Lbl1Array(Index).BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
      MainForm.Tab3_Lbl1Array(Index).BackColor = System.Drawing.ColorTranslator.FromOle(lBackColor)
      MainForm.Tab3_Lbl1Array(Index).Text = "*"
    Else
      MainForm.Opt3_1.Checked = False
      lBackColor = System.Drawing.ColorTranslator.ToOle(MainForm.Tab3_Lbl1Array(gtInfo.iCFIdx).BackColor)
      MainForm.Tab3_Lbl1Array(gtInfo.iCFIdx).BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
      MainForm.Tab3_Lbl1Array(gtInfo.iCFIdx).BackColor = System.Drawing.ColorTranslator.FromOle(lBackColor)
      MainForm.Tab3_Lbl1Array(gtInfo.iCFIdx).Text = ""
      gtInfo.iCFIdx = Index
      lBackColor = System.Drawing.ColorTranslator.ToOle(MainForm.Tab3_Lbl1Array(Index).BackColor)
      MainForm.Tab3_Lbl1Array(Index).BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
      MainForm.Tab3_Lbl1Array(Index).BackColor = System.Drawing.ColorTranslator.FromOle(lBackColor)
      MainForm.Tab3_Lbl1Array(Index).Text = "*"
    End If

  End If

      'Set Guide line by click in fixing 
      Call Tab3_Set_CardFixGuideline()

End Sub

Public Sub Tab3_Cmd3_Click()
  Dim iSts As Integer
  Dim s As String = ""

  ' Reverses Tab3_Draw's index: with MAX_CFSPEED 5, index 13 gives temperature 2 and speed 3.
  If gtInfo.iCFIdx = MAX_CFTEMP * MAX_CFSPEED Then
    gtInfo.iCFTemp = DEF_CFOFF ' 2000/9/15
    gtInfo.iCFSpeed = 4 ' 2000/9/15
  Else
    gtInfo.iCFTemp = (gtInfo.iCFIdx \ MAX_CFSPEED)
    gtInfo.iCFSpeed = (gtInfo.iCFIdx Mod MAX_CFSPEED)
  End If

  ' gtInfo keeps the new values even if the call fails; only a message box reports the error.
  iSts = PutPrinterStatus()
  If iSts <> RET_NOERR Then
    CXError.GetErrorMsg(iSts, s)
    MsgBox(s, MsgBoxStyle.Exclamation, STR_TITLE)
    Exit Sub
  End If

End Sub


Public Sub Tab3_Set_CardFixGuideline()
  'Set guideline Card Fix
  Call SetGuidelineB()

  'Card Fix
  Dim i As Integer

  ' The bound is inclusive, covering cells 0 through MAX_CFGUIDE. Only BackColor changes, so the
  ' selection border and '*' survive.
  For i = 0 To MAX_CFGUIDE
    MainForm.Tab3_Lbl1Array(i).BackColor = System.Drawing.ColorTranslator.FromOle(gtGuide.iCFGuide(i))
  Next i

End Sub

End Module
