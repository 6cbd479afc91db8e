' Drives the media tab. Tab4_Init_Draw fills the three combo boxes and limits Tab4_BtnArray(0) by
' user rights. Tab4_Draw copies media codes from gtInfo and gtInq into labels and combo
' selections. Tab4_Cmd4_Click turns the selections back into codes in gtInfo and sends them with
' PutPrinterStatus. Tab4_Init_Draw must run before Tab4_Draw, because Draw sets SelectedIndex
' values up to 2 and a ComboBox throws if those items do not exist yet. For film and card, combo
' index 1 pairs with code 2 in both directions.
Option Explicit On

Module Media_Detail
    '**************'
    'INITIAL SET UP'
    '**************'
    Public Sub Tab4_Init_Draw()
        'Draw & Label
        MainForm.Tab4_CmbArray(0).Items.Clear()
        ' Item order matters: Tab4_Draw and Tab4_Cmd4_Click both treat index 0, 1, 2 as PVC,
        ' PET-G, HR-PET-G, so reordering entries here changes which material code is read and
        ' written.
        MainForm.Tab4_CmbArray(0).Items.Add("PVC")
        MainForm.Tab4_CmbArray(0).Items.Add("PET-G")
        MainForm.Tab4_CmbArray(0).Items.Add("HR-PET-G")

        MainForm.Tab4_CmbArray(1).Items.Clear()
        MainForm.Tab4_CmbArray(1).Items.Add("Standard(1000)")
        MainForm.Tab4_CmbArray(1).Items.Add("Standard(750)")

        MainForm.Tab4_CmbArray(2).Items.Clear()
        MainForm.Tab4_CmbArray(2).Items.Add("Standard")
        MainForm.Tab4_CmbArray(2).Items.Add("Thin")

        ' Only a non-admin whose media entry in giUserTab is 0 loses the button; nothing here
        ' re-enables it, so for everyone else it keeps whatever state the form gave it.
        If gbAdmin = False And giUserTab(USER_MEDIA) = 0 Then
            MainForm.Tab4_BtnArray(0).Enabled = False
        End If
    End Sub

    '********'
    'PROPERTY'
    '********'
    Public Sub Tab4_Draw()
        ' With giPrtMax at 0, all labels are blanked and every combo is deselected (-1) and
        ' disabled, so no media values from an earlier draw stay on screen.
        If giPrtMax = 0 Then
            MainForm.Tab4_Lbl0Array(0).Text = ""
            MainForm.Tab4_Lbl0Array(1).Text = ""
            MainForm.Tab4_Lbl0Array(2).Text = ""

            MainForm.Tab4_CmbArray(0).SelectedIndex = -1
            MainForm.Tab4_CmbArray(0).Enabled = False
            MainForm._Frame4_9.Enabled = False
            MainForm.Tab4_CmbArray(1).SelectedIndex = -1
            MainForm.Tab4_CmbArray(1).Enabled = False
            MainForm.Tab4_CmbArray(2).SelectedIndex = -1
            MainForm.Tab4_CmbArray(2).Enabled = False

            MainForm._Label4_1_0.Text = ""
            MainForm._Label4_1_1.Text = ""
            MainForm._Label4_1_2.Text = ""
        Else
            ' Codes 252 to 255 are tag and reader failure states shown with their number; any code
            ' not listed, including 1, leaves the label empty rather than showing an old name.
            Select Case gtInfo.iInkCode
                Case 0
                    MainForm.Tab4_Lbl0Array(0).Text = " YMCK"
                Case 2
                    MainForm.Tab4_Lbl0Array(0).Text = " YMCK-PO"
                Case 3
                    MainForm.Tab4_Lbl0Array(0).Text = " K"
                Case 4
                    MainForm.Tab4_Lbl0Array(0).Text = " YMCKK"
                Case 5
                    MainForm.Tab4_Lbl0Array(0).Text = " YMCK-UV"
                Case 6
                    MainForm.Tab4_Lbl0Array(0).Text = " K-UV-K"

                Case 252
                    MainForm.Tab4_Lbl0Array(0).Text = "(252:Invalid TAG Data)"
                Case 253
                    MainForm.Tab4_Lbl0Array(0).Text = "(253:Defective TAG)"
                Case 254
                    MainForm.Tab4_Lbl0Array(0).Text = "(254:No TAG)"
                Case 255
                    MainForm.Tab4_Lbl0Array(0).Text = "(255:Defective R/W)"

                Case Else
                    MainForm.Tab4_Lbl0Array(0).Text = ""
            End Select

            ' Str puts a leading space before non-negative numbers, e.g. Str(250) gives " 250",
            ' which matches the explicit space added before the lot number.
            MainForm.Tab4_Lbl0Array(1).Text = Str(gtInfo.iSetInkPanel)
            MainForm.Tab4_Lbl0Array(2).Text = " " & gtInfo.sLotNumber

            MainForm.Tab4_CmbArray(0).Enabled = True
            ' There is no Case Else, so a material code outside 0 to 2 leaves the combo on its
            ' previous selection instead of clearing it.
            Select Case gtInfo.iCardMatl
                Case 0
                    MainForm.Tab4_CmbArray(0).SelectedIndex = 0        'PVC
                Case 1
                    MainForm.Tab4_CmbArray(0).SelectedIndex = 1        'PET-G
                Case 2
                    MainForm.Tab4_CmbArray(0).SelectedIndex = 2        'HR PET-G
            End Select

            ' When iFirmID1 is 1, the film combo is locked and the film is shown from tag data
            ' below; Tab4_Cmd4_Click follows the same switch by not writing iFilmCode.
            If gtInq.iFirmID1 = 1 Then
                MainForm._Frame4_9.Enabled = True
                MainForm.Tab4_CmbArray(1).Enabled = False
            Else
                MainForm._Frame4_9.Enabled = False
                MainForm.Tab4_CmbArray(1).Enabled = True
            End If
            ' Film code 2 maps to index 1, so the click handler must store 2, not 1, for
            ' Standard(750); any other code leaves the selection unchanged.
            Select Case gtInfo.iFilmCode
                Case 0
                    MainForm.Tab4_CmbArray(1).SelectedIndex = 0        'Standard(1000)
                Case 2
                    MainForm.Tab4_CmbArray(1).SelectedIndex = 1        'Standard(750)
            End Select

            MainForm.Tab4_CmbArray(2).Enabled = True
            Select Case gtInfo.iCardCode
                Case 0
                    MainForm.Tab4_CmbArray(2).SelectedIndex = 0        'NORMAL
                Case 2
                    MainForm.Tab4_CmbArray(2).SelectedIndex = 1        'THIN
            End Select

            ' Tag film details are filled only for iFirmID1 = 1; otherwise the three labels are
            ' cleared so they never keep text from an earlier draw.
            If gtInq.iFirmID1 = 1 Then
                Select Case gtInfo.iTagFilmCode
                    Case 0
                        MainForm._Label4_1_0.Text = "Standard(1000)"
                    Case 2
                        MainForm._Label4_1_0.Text = "Standard(750)"

                    Case 252
                        MainForm._Label4_1_0.Text = "(252:Invalid TAG Data)"
                    Case 253
                        MainForm._Label4_1_0.Text = "(253:Defective TAG)"
                    Case 254
                        MainForm._Label4_1_0.Text = "(254:No TAG)"
                    Case 255
                        MainForm._Label4_1_0.Text = "(255:Defective R/W)"

                    Case Else
                        MainForm._Label4_1_0.Text = ""
                End Select

                MainForm._Label4_1_1.Text = Str(gtInfo.iSetFilmPanel)
                MainForm._Label4_1_2.Text = " " & gtInfo.sFilmLotNumber
            Else
                MainForm._Label4_1_0.Text = ""
                MainForm._Label4_1_1.Text = ""
                MainForm._Label4_1_2.Text = ""
            End If
        End If
    End Sub

    '*********************'
    'MEDIA MATERIAL CLICK '
    '*********************'
    Public Sub Tab4_Cmd4_Click()
        Dim iComCode As Integer
        Dim sErrMsg As String = ""
        Dim iCardMatl As Integer

        Select Case MainForm.Tab4_CmbArray(0).SelectedIndex
            Case 0
                iCardMatl = 0           'PVC
            Case 1
                iCardMatl = 1           'PET-G
            Case 2
                iCardMatl = 2           'HR PET-G
            ' An unselected combo (-1) falls back to code 0, PVC.
            Case Else
                iCardMatl = 0
        End Select
        ' SetGuidelineB runs only when the material actually changes, and it must come before
        ' gtInfo.iCardMatl is overwritten, because the comparison reads the old value.
        If gtInfo.iCardMatl <> iCardMatl Then
            SetGuidelineB()
        End If
        gtInfo.iCardMatl = iCardMatl

        ' With iFirmID1 = 1 the film combo is disabled, and the empty branch keeps
        ' gtInfo.iFilmCode as it was.
        If gtInq.iFirmID1 = 1 Then
        Else
            ' iCardMatl is reused here as a scratch value; e.g. choosing Standard(750) (index 1)
            ' stores 2, which Tab4_Draw maps back to index 1.
            Select Case MainForm.Tab4_CmbArray(1).SelectedIndex
                Case 0
                    iCardMatl = 0           'Standard(1000)
                Case 1
                    iCardMatl = 2           'Standard(750)
                Case Else
                    iCardMatl = 0           'Standard(1000)
            End Select
            gtInfo.iFilmCode = iCardMatl
        End If

        Select Case MainForm.Tab4_CmbArray(2).SelectedIndex
            Case 0
                iCardMatl = 0   '//NORMAL
            Case 1
                iCardMatl = 2   '//THIN
            Case Else
                iCardMatl = 0
        End Select
        gtInfo.iCardCode = iCardMatl

        ' All three codes are written to gtInfo before this call. Any nonzero return counts as
        ' True in the implicit Integer-to-Boolean test and is turned into a message by
        ' CXError.GetErrorMsg. gtInfo keeps the new values even if the send fails.
        iComCode = PutPrinterStatus()
        If iComCode Then
            Call CXError.GetErrorMsg(iComCode, sErrMsg)
            MsgBox(sErrMsg, vbOKOnly + vbExclamation, STR_TITLE)
        End If
    End Sub
End Module
