' Renders the status tab of the main form from global printer and laminator state: a status page
' in the embedded browser, state icons, supply bars, counters and job lists. Tab0_Init_Draw blanks
' the tab and resets the cached module state. Tab0_Draw then classifies the printer and the
' laminator as ready, busy, error or absent, sets labels and images, picks and tints the browser
' page, and finishes by calling Tab0_Variable_Draw for quantities and job lists. Tab0_FillRect
' stores a fill position for each bar and requests a repaint, and Tab0_Pic0_Paint draws from those
' stored values. Tab0_WebBrowser1_ReDraw repeats the classification only to reapply the page
' colour.
Option Compare Text
Option Strict Off
Option Explicit On
Module Status_Display

    ''' <summary>
    ''' Path of the page last loaded into the browser. Under Option Compare Text the comparison in
    ''' Tab0_Draw ignores case, so paths that differ only in case do not cause a reload.
    ''' </summary>
    Private jsBeforeFname As String
    ''' <summary>
    ''' Combined state last written as the page colour, or -1 to force the next write. Tab0_Draw
    ''' compares against it so the colour is set only on a change.
    ''' </summary>
    Private jiBeforeError As Integer
    ''' <summary>
    ''' Bar geometry and colour cached by Tab0_FillRect for Tab0_Pic0_Paint. Indices 1 (ink) and 2
    ''' (film) are the ones written by this module's calls.
    ''' </summary>
    Private jiRectWidth(2) As Integer
    Private jiRectHeight(2) As Integer
    ''' <summary>
    ''' Filled width in pixels for each bar; a negative value means no quantity is shown and the bar
    ''' is drawn empty.
    ''' </summary>
    Private jiRectPos(2) As Integer
    Private jiRectColor(2) As Integer

    ' Tab0 Pictures Initial
    Sub Tab0_Init_Draw()

        ' Blanks every status text so nothing from an earlier reading shows before the first
        ' Tab0_Draw.
        MainForm.Label0_1.Text = ""
        MainForm.Label0_2.Text = ""

        MainForm.Tab0_Lbl3Array(0).Text = ""
        MainForm.Tab0_Lbl4Array(0).Text = ""
        MainForm.Tab0_Lbl5Array(1).Text = ""
        MainForm.Label0_6.Text = ""
        MainForm.Label0_7.Text = ""
        MainForm.Label0_8.Text = ""

        ' Hides the resolution picture and the laminator icon; Tab0_Draw shows the first again on
        ' every call and the second only when a laminator is present.
        MainForm.MainForm_PictureBoxListTab0(0).Visible = False
        MainForm.MainForm_PictureBoxListTab0(5).Visible = False

        MainForm.WebBrowser1.Visible = False

        MainForm.MainForm_CombListTab0(0).Items.Clear()
        MainForm.MainForm_CombListTab0(1).Items.Clear()

        ' The reset button is disabled here only for non-admin users without the USER_NUMINIT right.
        If gbAdmin = False And giUserTab(USER_NUMINIT) = 0 Then
            MainForm.Cmd0_1.Enabled = False
        End If

        ' Forces Tab0_Draw to write the page colour on its next call. Setting both bar positions
        ' to 0 lets a following Tab0_FillRect with -1 pass its >= 0 test and repaint the empty
        ' bar.
        jiBeforeError = -1
        jiRectPos(1) = 0
        jiRectPos(2) = 0

    End Sub

    ' Tab0 Pictures draw
    Sub Tab0_Draw()

        ' ip and il hold the printer and laminator state: 0 ready, 1 busy, 2 error, 3 absent. [is]
        ' is the combined state used for the page colour.
        Dim ii, ip, il, [is] As Integer
        Dim sEMsg As String = ""
        Dim sEStr1 As String = ""
        Dim sEStr2 As String = ""
        Dim sFname As String
        Dim objLabel1_Font As Font = New Font("Arial", 14, FontStyle.Bold)
        Dim objLabel2_Font As Font = New Font("Arial", 11, FontStyle.Bold)

        ' With no printer the printer is classed 3, and the laminator, clean-page, ink and
        ' quantity sections below all take their empty branches as well.
        If giPrtMax = 0 Then
            ip = 3
            MainForm.Label0_1.ForeColor = System.Drawing.Color.Red
            MainForm.Label0_1.Text = "Printer is not found"
            sFname = gsAppPath & GIF_P_NONE
            MainForm.Label0_1.Top = 40
            MainForm.Label0_1.Height = 22
            MainForm.Label0_1.Font = objLabel1_Font
        Else
            ii = 0
            ' GetErrorLevel is consulted only for a negative result, so any non-negative result
            ' keeps level 0. Levels up to 2 count as ready or busy; any higher level is an error.
            If giResult < 0 Then   'Error Message Read
                ii = GetErrorLevel(giResult)
            End If

            If ii <= 2 Then
                ' Busy when the level is 2 or the printer reports a non-zero status. The status
                ' code selects the text, and any code not listed shows the generic busy text.
                If ii = 2 Or giStatus <> 0 Then    'Busy == 2
                    ip = 1
                    MainForm.Label0_1.ForeColor = System.Drawing.Color.Red
                    sFname = gsAppPath & GIF_P_RUN
                    Select Case giStatus
                        Case 1
                            sEStr2 = "Initializing"
                        Case 3
                            sEStr2 = "Offline Mode"
                        Case 4
                            sEStr2 = "Transport Mode"
                        Case 5
                            sEStr2 = "Cleaning Mode"
                        Case 7
                            sEStr2 = "Preheating"
                        Case 51
                            sEStr2 = "Card Loading"
                        Case 52
                            sEStr2 = "Card Transporting"
                        Case 53
                            sEStr2 = "MG Encoding"
                        Case 55
                            sEStr2 = "Contact IC Encoding"
                        Case 56
                            sEStr2 = "No-Contact IC Encoding"
                        Case 57
                            sEStr2 = "Retransfer"
                        Case 61
                            sEStr2 = "Printing"
                        Case 62
                            sEStr2 = "Power Saving"
                        Case 63
                            sEStr2 = "Heating"
                        Case Else
                            sEStr2 = "Printer is busy"
                    End Select
                    MainForm.Label0_1.Text = sEStr2
                Else
                    ip = 0
                    MainForm.Label0_1.ForeColor = System.Drawing.Color.Blue
                    sFname = gsAppPath & GIF_P_READY
                    MainForm.Label0_1.Text = "Ready"
                End If

                ' One-line layout for ready and busy text; the error branch below uses a taller
                ' box.
                MainForm.Label0_1.Top = 42
                MainForm.Label0_1.Height = 22
                MainForm.Label0_1.Font = objLabel1_Font

            Else
                ' Reached only when giResult was negative, so -giResult is positive. A result of
                ' -2 reports giNetErrorCode in decimal; any other result is shown as hex with four
                ' zeros prefixed and the last 8 characters kept. For example, -&H1234 gives
                ' "00001234", and -&H123456 gives "0000123456" trimmed to "00123456".
                ip = 2
                MainForm.Label0_1.ForeColor = System.Drawing.Color.Red
                Call GetErrorMsg(giResult, sEStr1)
                If giResult = -2 Then
                    sEStr2 = "Printer Error(" & Str(giNetErrorCode) & ") :" & vbCrLf & sEStr1
                Else
                    sEStr2 = "Printer Error(" & Right$("0000" & Hex(-giResult), 8) & ") :" & vbCrLf & sEStr1
                End If
                MainForm.Label0_1.Text = sEStr2
                sFname = gsAppPath & GIF_P_ERR

                ' The error text spans two lines because of the vbCrLf, so the label is moved up,
                ' made taller and given the smaller font.
                MainForm.Label0_1.Top = 32
                MainForm.Label0_1.Height = 80
                MainForm.Label0_1.Font = objLabel2_Font
            End If
        End If

        ' Backslashes in the built path are replaced with the platform separator before the image
        ' is loaded.
        MainForm.MainForm_PictureBoxListTab0(4).Image = System.Drawing.Bitmap.FromFile(sFname.Replace("\", IO.Path.DirectorySeparatorChar))

        '-------- Laminator -------------------------------------------------------------------------------
        If giPrtMax = 0 Or gtInq.iLaminator = 0 Then
            il = 3
            MainForm.Label0_6.Text = ""
            sFname = gsAppPath & GIF_L_NONE
        Else

            ii = 0
            If giLamiResult < 0 Then   'Error Message Read
                ii = GetErrorLevel(giLamiResult)
            End If

            If ii <= 2 Then
                If ii = 2 Or giLamiStatus <> 0 Then    'Busy == 2
                    il = 1
                    MainForm.Label0_6.ForeColor = System.Drawing.Color.Red
                    sFname = gsAppPath & GIF_L_RUN
                    ' There is no Case Else, so an unlisted status leaves sEMsg at its initial
                    ' empty value and the label shows no text.
                    Select Case giLamiStatus
                        Case 1
                            sEMsg = "Power Saving"
                        Case 2
                            sEMsg = "Low Power Mode"
                        Case 15
                            sEMsg = "Download Mode"
                        Case 16
                            sEMsg = "Initializing"
                        Case 17
                            sEMsg = "Preheating"
                        Case 18
                            sEMsg = "Laminating"
                        Case 19
                            sEMsg = "Cleaning"
                        Case 20
                            sEMsg = "Senser Testing"
                        Case 21
                            sEMsg = "Motor Testing"
                        Case 254
                            sEMsg = "Laminator is not found."
                    End Select
                    MainForm.Label0_6.Text = sEMsg
                Else
                    il = 0
                    MainForm.Label0_6.ForeColor = System.Drawing.Color.Blue
                    sFname = gsAppPath & GIF_L_READY
                    MainForm.Label0_6.Text = "Ready"
                End If

                MainForm.Label0_6.Top = 142
                MainForm.Label0_6.Height = 22
                MainForm.Label0_6.Font = objLabel1_Font

            Else
                il = 2
                MainForm.Label0_6.ForeColor = System.Drawing.Color.Red
                Call GetErrorMsg(giLamiResult, sEStr1)
                ' Unlike the printer branch, the laminator error code is always shown in hex, with
                ' the same four-zero padding and 8-character cut.
                sEStr2 = "Laminator Error(" & Right$("0000" & Hex(-giLamiResult), 8) & ") :" & vbCrLf & sEStr1
                MainForm.Label0_6.Text = sEStr2
                sFname = gsAppPath & GIF_L_ERR

                MainForm.Label0_6.Top = 132
                MainForm.Label0_6.Height = 55
                MainForm.Label0_6.Font = objLabel2_Font
            End If
        End If

        ' The laminator icon is loaded and shown only when the laminator is present; otherwise the
        ' box is hidden and sFname is not loaded.
        If il <> 3 Then
            MainForm.MainForm_PictureBoxListTab0(5).Visible = True
            MainForm.MainForm_PictureBoxListTab0(5).Image = System.Drawing.Bitmap.FromFile(sFname.Replace("\", IO.Path.DirectorySeparatorChar))
        Else
            MainForm.MainForm_PictureBoxListTab0(5).Visible = False
        End If

        'Clean at Iar-Value
        If giPrtMax = 0 Then
            sFname = gsAppPath & GIF_LOGO
        Else
            ' The clean page is chosen once iCleanCount reaches 100 times iCleanIcon, and an
            ' iCleanIcon of 0 turns this off. For example, with iCleanIcon 3 the page switches at
            ' a count of 300.
            If gtInfo.iCleanIcon <> 0 And gtInfo.iCleanCount >= gtInfo.iCleanIcon * 100 Then
                sFname = gsAppPath & GIF_CLEAN
            Else
                sFname = gsAppPath & GIF_LOGO
            End If
        End If

        ' An absent printer wins. Otherwise an error on either device outranks busy on either,
        ' which outranks ready. An absent laminator (il 3) matches neither test, so a ready
        ' printer with no laminator gives 0.
        If ip > 2 Then
            [is] = 3
        ElseIf ip = 2 Or il = 2 Then
            [is] = 2
        ElseIf ip = 1 Or il = 1 Then
            [is] = 1
        Else
            [is] = 0
        End If

        MainForm.WebBrowser1.Visible = True

        ' Navigates only when the chosen page changes. jiBeforeError is reset because the newly
        ' loaded document has to have its colour applied again.
        If sFname <> jsBeforeFname Then
            jsBeforeFname = sFname
            MainForm.WebBrowser1.Navigate(New Uri(sFname))
            jiBeforeError = -1
        End If

        ' The colour is written only when the combined state changes, or when the page was just
        ' replaced above, and only where a browser engine gave the page a document.
        If [is] <> jiBeforeError And MainForm.WebBrowser1.Document IsNot Nothing Then
            jiBeforeError = [is]
            Select Case [is]

                Case 0
                    'Ready
                    MainForm.WebBrowser1.Document.BackColor = System.Drawing.ColorTranslator.FromOle(12648384)
                Case 1
                    'Busy only
                    MainForm.WebBrowser1.Document.BackColor = System.Drawing.ColorTranslator.FromOle(12648447)
                Case 2
                    'Error
                    MainForm.WebBrowser1.Document.BackColor = System.Drawing.ColorTranslator.FromOle(16761087)
                Case 3
                    'Not Ready
                    MainForm.WebBrowser1.Document.BackColor = System.Drawing.ColorTranslator.FromOle(16761087)

            End Select

        End If

        'Ink Type
        If giPrtMax = 0 Then
            MainForm.MainForm_PictureBoxListTab0(3).Visible = True
            MainForm.MainForm_PictureBoxListTab0(3).Image = System.Drawing.Bitmap.FromFile((gsAppPath & GIF_INKNON).Replace("\", IO.Path.DirectorySeparatorChar))
        Else
            MainForm.MainForm_PictureBoxListTab0(3).Visible = True
            ' iInkCode selects the ink picture. Code 1 and any unlisted code fall to the
            ' unknown-ink picture.
            Select Case gtInfo.iInkCode
                Case 0
                    MainForm.MainForm_PictureBoxListTab0(3).Image = System.Drawing.Bitmap.FromFile((gsAppPath & GIF_YMCK).Replace("\", IO.Path.DirectorySeparatorChar))
                Case 2
                    MainForm.MainForm_PictureBoxListTab0(3).Image = System.Drawing.Bitmap.FromFile((gsAppPath & GIF_YMCKPO).Replace("\", IO.Path.DirectorySeparatorChar))
                Case 3
                    MainForm.MainForm_PictureBoxListTab0(3).Image = System.Drawing.Bitmap.FromFile((gsAppPath & GIF_K).Replace("\", IO.Path.DirectorySeparatorChar))
                Case 4
                    MainForm.MainForm_PictureBoxListTab0(3).Image = System.Drawing.Bitmap.FromFile((gsAppPath & GIF_YMCKK).Replace("\", IO.Path.DirectorySeparatorChar))
                Case 5
                    MainForm.MainForm_PictureBoxListTab0(3).Image = System.Drawing.Bitmap.FromFile((gsAppPath & GIF_YMCKUV).Replace("\", IO.Path.DirectorySeparatorChar))
                Case 6
                    MainForm.MainForm_PictureBoxListTab0(3).Image = System.Drawing.Bitmap.FromFile((gsAppPath & GIF_KUVK).Replace("\", IO.Path.DirectorySeparatorChar))
                Case Else
                    MainForm.MainForm_PictureBoxListTab0(3).Image = System.Drawing.Bitmap.FromFile((gsAppPath & GIF_INKUNK).Replace("\", IO.Path.DirectorySeparatorChar))
            End Select
        End If

        ' The resolution picture is shown on every call, whatever the printer state.
        MainForm.MainForm_PictureBoxListTab0(0).Visible = True
        MainForm.MainForm_PictureBoxListTab0(0).Image = System.Drawing.Bitmap.FromFile((gsAppPath & GIF_600DPI).Replace("\", IO.Path.DirectorySeparatorChar))

        ' Quantities, counters and job lists are drawn last, after the state images and page
        ' colour.
        Call Tab0_Variable_Draw()

    End Sub

    ' Tab0 Pictures Variable draw
    Sub Tab0_Variable_Draw()
        Dim a1 As Short
        Dim js_Ftype As Integer

        ' Without a printer, every quantity, counter and list is blanked. Both bars get -1 so they
        ' are drawn empty.
        If giPrtMax = 0 Then
            MainForm.Label0_2.Text = ""
            MainForm.MainForm_PictureBoxListTab0(1).Visible = True
            Call Tab0_FillRect(1, -1, 0)
            MainForm.Tab0_Lbl3Array(0).Text = ""
            MainForm.MainForm_PictureBoxListTab0(2).Visible = True
            Call Tab0_FillRect(2, -1, 0)
            MainForm.Tab0_Lbl4Array(0).Text = ""
            MainForm.Label0_7.Text = ""
            MainForm.Tab0_Lbl5Array(1).Text = ""
            MainForm.Label0_8.Text = ""

            MainForm.MainForm_CombListTab0(0).Items.Clear()
            MainForm.MainForm_CombListTab0(1).Items.Clear()

        Else

            ' Only codes 0 and 2 set text; any other code leaves the label's previous text
            ' unchanged.
            Select Case gtInfo.iCardQuantity
                Case 0
                    MainForm.Label0_2.Text = "Enough"
                Case 2
                    MainForm.Label0_2.Text = "None"
            End Select

            'Ink Quantity
            If gtInfo.iInkQuantity >= 0 And gtInfo.iInkQuantity <= 50 Then
                a1 = gtInfo.iInkQuantity * 100 / 50
                Call Tab0_FillRect(1, a1, 16744576)
                MainForm.Tab0_Lbl3Array(0).Text = Trim$(Str(a1))
            Else
                Call Tab0_FillRect(1, -1, 0)

                MainForm.Tab0_Lbl3Array(0).Text = ""
            End If

            'Film Quantity
            MainForm.MainForm_PictureBoxListTab0(2).Visible = True
            ' The film scale depends on gtInq.iFirmID1. When it is 1, iFilmQuantDetail on 0..50 is
            ' used; otherwise iFilmQuantity on 0..10, so 7 shows as 70.
            If gtInq.iFirmID1 <> 1 And gtInfo.iFilmQuantity >= 0 And gtInfo.iFilmQuantity <= 10 Then
                a1 = gtInfo.iFilmQuantity * 100 / 10
                Call Tab0_FillRect(2, a1, 16744576)
                MainForm.Tab0_Lbl4Array(0).Text = Trim$(Str(a1))
            ElseIf gtInq.iFirmID1 = 1 And gtInfo.iFilmQuantDetail >= 0 And gtInfo.iFilmQuantDetail <= 50 Then
                a1 = gtInfo.iFilmQuantDetail * 100 / 50
                Call Tab0_FillRect(2, a1, 16744576)
                MainForm.Tab0_Lbl4Array(0).Text = Trim$(Str(a1))
            Else
                Call Tab0_FillRect(2, -1, 0)

                MainForm.Tab0_Lbl4Array(0).Text = ""
            End If

            'Film Type
            If gtInq.iFirmID1 = 1 Then
                js_Ftype = gtInfo.iTagFilmCode
            Else
                js_Ftype = gtInfo.iFilmCode
            End If
            ' Case 1 is empty and unlisted codes have no branch, so both leave the label's
            ' previous text.
            Select Case js_Ftype
                Case 0
                    MainForm.Label0_7.Text = "Standard(1000)"
                Case 1
                Case 2
                    MainForm.Label0_7.Text = "Standard(750)"
            End Select

            'Panel Value
            MainForm.Tab0_Lbl5Array(1).Text = Str(gtInfo.iSetInkPanel)

            'Free Counter
            MainForm.Label0_8.Text = Str(gtInfo.iFreeCount)

            'Job Combination Box
            If giJobMax = 0 Then
                MainForm.MainForm_CombListTab0(0).Enabled = False
                MainForm.MainForm_CombListTab0(1).Enabled = False
                MainForm.MainForm_CombListTab0(0).Items.Clear()
                MainForm.MainForm_CombListTab0(1).Items.Clear()
            ElseIf giJobMax = 1 Then
                MainForm.MainForm_CombListTab0(0).Enabled = True
                MainForm.MainForm_CombListTab0(1).Enabled = True
                MainForm.MainForm_CombListTab0(0).Items.Clear()
                MainForm.MainForm_CombListTab0(1).Items.Clear()

                MainForm.MainForm_CombListTab0(0).Items.Add(gsOwnerName(0))
                MainForm.MainForm_CombListTab0(1).Items.Add(gsDocName(0))

                MainForm.MainForm_CombListTab0(0).SelectedIndex = 0
                MainForm.MainForm_CombListTab0(1).SelectedIndex = 0

            Else
                MainForm.MainForm_CombListTab0(0).Enabled = True
                MainForm.MainForm_CombListTab0(1).Enabled = True
                ' With several jobs the lists are rebuilt only when needed. If an entry after the
                ' first is selected, the count still equals giJobMax and the selected name still
                ' matches gsDocName at that index, the sub exits and the user's choice is kept. A
                ' selection at index 0 always leads to a rebuild, which selects 0 again.
                If MainForm.MainForm_CombListTab0(1).SelectedIndex > 0 And MainForm.MainForm_CombListTab0(1).Items.Count = giJobMax Then
                    Dim w1 As Short = MainForm.MainForm_CombListTab0(1).SelectedIndex
                    If StrComp(MainForm.MainForm_CombListTab0(1).Items(w1).ToString(), gsDocName(w1), vbTextCompare) = 0 Then Exit Sub
                End If

                'Combination Box Name sets
                MainForm.MainForm_CombListTab0(0).Items.Clear()
                MainForm.MainForm_CombListTab0(1).Items.Clear()
                ' Owner and document lists are filled in parallel, so the same index refers to the
                ' same job in both.
                For a1 = 0 To giJobMax - 1
                    MainForm.MainForm_CombListTab0(0).Items.Add(gsOwnerName(a1))
                    MainForm.MainForm_CombListTab0(1).Items.Add(gsDocName(a1))
                Next a1
                MainForm.MainForm_CombListTab0(0).SelectedIndex = 0
                MainForm.MainForm_CombListTab0(1).SelectedIndex = 0
            End If

        End If

    End Sub

    ' Tab0 Pictures Click
    Sub Tab0_Cmd0_1_Click()
        Dim js_Error As Integer
        Dim sEStr As String = ""

        ' Clears only after OK. A result other than RET_NOERR is turned into text by GetErrorMsg
        ' and reported. On success GetFreeCounter is called, and its result replaces js_Error.
        js_Error = MsgBox("Would you like to clear Print Counter?", _
          MsgBoxStyle.OkCancel Or MsgBoxStyle.Question, STR_TITLE)
        If js_Error = MsgBoxResult.Ok Then
            js_Error = ClearFreeCounter()
            If js_Error <> RET_NOERR Then
                Call GetErrorMsg(js_Error, sEStr)
                MsgBox("It fails to clear Print Counter." & Chr(13) & _
                         "Details:" & sEStr, MsgBoxStyle.Exclamation, STR_TITLE)
            Else
                js_Error = GetFreeCounter()
            End If
        End If
    End Sub

    ' Tab0 Pictures Fill Rect
    Sub Tab0_FillRect(iObj As Integer, iPar As Integer, iColor As Integer)
        ' Caches size and colour for the paint handler. For iPar 0..100 the position is that share
        ' of the width: a width of 120 and iPar 50 give 60 pixels. A negative iPar is stored, and
        ' a repaint requested, only if the bar was not already empty, so repeated empty calls
        ' cause no further repaints.
        jiRectWidth(iObj) = MainForm.MainForm_PictureBoxListTab0(iObj).Size.Width
        jiRectHeight(iObj) = MainForm.MainForm_PictureBoxListTab0(iObj).Size.Height
        jiRectColor(iObj) = iColor
        If iPar >= 0 Then
            jiRectPos(iObj) = MainForm.MainForm_PictureBoxListTab0(iObj).Size.Width * iPar / 100
            MainForm.MainForm_PictureBoxListTab0(iObj).Invalidate()
        Else
            If jiRectPos(iObj) >= 0 Then
                jiRectPos(iObj) = iPar
                MainForm.MainForm_PictureBoxListTab0(iObj).Invalidate()
            End If
        End If
    End Sub

    ' Tab0 Pictures Post Fill
    Sub Tab0_Pic0_Paint(ByVal Events As PaintEventArgs, ByVal Index As Integer)
        ' Draws a bar from the cached values when its box paints. With a non-negative position,
        ' the part from the position to the right edge gets the window colour and the part from 0
        ' to the position gets the stored OLE colour; position 60 of 120 fills 60..120 as
        ' background and 0..60 in colour. A negative position paints background across the box.
        Dim objBackBrush As New System.Drawing.SolidBrush(System.Drawing.SystemColors.Window)

        If jiRectPos(Index) >= 0 Then
            Events.Graphics.FillRectangle(objBackBrush, jiRectPos(Index), 0, jiRectWidth(Index) - jiRectPos(Index), jiRectHeight(Index))
            Dim cRectColor As Color = System.Drawing.ColorTranslator.FromOle(jiRectColor(Index))
            Dim objRectBrush As New System.Drawing.SolidBrush(cRectColor)
            Events.Graphics.FillRectangle(objRectBrush, 0, 0, jiRectPos(Index), jiRectHeight(Index))
            objRectBrush.Dispose()
        Else
            Events.Graphics.FillRectangle(objBackBrush, jiRectPos(Index), 0, jiRectWidth(Index), jiRectHeight(Index))
        End If
        objBackBrush.Dispose()

    End Sub

    ' Tab0 Pictures WebBrowser ReDraw Background Color
    Sub Tab0_WebBrowser1_ReDraw()

        ' Recomputes ip, il and the combined state with the same rules as Tab0_Draw, without
        ' touching labels or images.
        Dim ip, il, ii, [is] As Integer

        If giPrtMax = 0 Then
            ip = 3
        Else
            ii = 0
            If giResult < 0 Then 'Error Message Read
                ii = GetErrorLevel(giResult)
            End If

            If ii <= 2 Then
                If ii = 2 Or giStatus <> 0 Then    'Busy == 2
                    ip = 1
                Else
                    ip = 0
                End If
            Else
                ip = 2
            End If
        End If

        If giPrtMax = 0 Or gtInq.iLaminator = 0 Then
            il = 3
        Else
            ii = 0
            If giLamiResult < 0 Then   'Error Message Read
                ii = GetErrorLevel(giLamiResult)
            End If

            If ii <= 2 Then
                If ii = 2 Or giLamiStatus <> 0 Then    'Busy == 2
                    il = 1
                Else
                    il = 0
                End If
            Else
                il = 2
            End If
        End If

        If ip > 2 Then
            [is] = 3
        ElseIf ip = 2 Or il = 2 Then
            [is] = 2
        ElseIf ip = 1 Or il = 1 Then
            [is] = 1
        Else
            [is] = 0
        End If

        ' The colour is written on every call, with no comparison to jiBeforeError, using the same
        ' mapping as Tab0_Draw; states 2 and 3 share one colour.
        Select Case [is]
            Case 0
                'Ready
                MainForm.WebBrowser1.Document.BackColor = System.Drawing.ColorTranslator.FromOle(12648384)
            Case 1
                'Busy only
                MainForm.WebBrowser1.Document.BackColor = System.Drawing.ColorTranslator.FromOle(12648447)
            Case 2
                'Error
                MainForm.WebBrowser1.Document.BackColor = System.Drawing.ColorTranslator.FromOle(16761087)
            Case 3
                'Not Ready
                MainForm.WebBrowser1.Document.BackColor = System.Drawing.ColorTranslator.FromOle(16761087)
        End Select
    End Sub

End Module
