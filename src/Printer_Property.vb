' Shows printer versions, installed options and counters on the property tab. Tab5_Draw writes
' values from gtInq and gtInfo into Tab5_LblArray. When giPrtMax is 0 it calls Tab5_Init_Draw
' instead, which blanks the same seventeen labels. Both methods must list the same label indices,
' or a label filled in one draw would survive a later blank.
Option Explicit On

Module Printer_Property
    '******************
    'INITIAL SET UP
    '******************
    Public Sub Tab5_Init_Draw()
        ' The indices are not contiguous (2 to 13, 30 to 32, 34, 36); only these are cleared, so
        ' any other element of Tab5_LblArray keeps its design-time text.
        MainForm.Tab5_LblArray(2).Text = ""
        MainForm.Tab5_LblArray(3).Text = ""
        MainForm.Tab5_LblArray(4).Text = ""
        MainForm.Tab5_LblArray(5).Text = ""
        MainForm.Tab5_LblArray(6).Text = ""
        MainForm.Tab5_LblArray(7).Text = ""
        MainForm.Tab5_LblArray(8).Text = ""
        MainForm.Tab5_LblArray(9).Text = ""
        MainForm.Tab5_LblArray(10).Text = ""
        MainForm.Tab5_LblArray(11).Text = ""
        MainForm.Tab5_LblArray(30).Text = ""
        MainForm.Tab5_LblArray(31).Text = ""
        MainForm.Tab5_LblArray(12).Text = ""
        MainForm.Tab5_LblArray(13).Text = ""
        MainForm.Tab5_LblArray(32).Text = ""
        MainForm.Tab5_LblArray(34).Text = ""
        MainForm.Tab5_LblArray(36).Text = ""
    End Sub

    '******************'
    'Printer Property  '
    '******************'
    Public Sub Tab5_Draw()

        If giPrtMax = 0 Then
            Call Tab5_Init_Draw()
        Else
            ' Versions are copied as text with a leading space so they line up with the Str output
            ' further down.
            MainForm.Tab5_LblArray(2).Text = " " & gtInq.sPrtFirmVer
            MainForm.Tab5_LblArray(3).Text = " " & gtInq.sPrtCfgVer
            MainForm.Tab5_LblArray(4).Text = " " & gtInq.sPrtTblVer
            MainForm.Tab5_LblArray(5).Text = " " & gtInq.sLamiFirmVer

            ' Values outside 0 to 2 match no case and leave the label with its previous text; the
            ' same holds for the IC contact option and the laminator below.
            Select Case gtInq.iOptMG
                Case 0
                    MainForm.Tab5_LblArray(6).Text = "None"
                Case 1
                    MainForm.Tab5_LblArray(6).Text = "ISO"
                Case 2
                    MainForm.Tab5_LblArray(6).Text = "JIS"
            End Select

            Select Case gtInq.iOptICContact
                Case 0
                    MainForm.Tab5_LblArray(7).Text = "None"
                Case 1
                    MainForm.Tab5_LblArray(7).Text = "ISO"
                Case 2
                    MainForm.Tab5_LblArray(7).Text = "JIS"
            End Select

            ' Any nonzero flag counts as Installed, so 1 and 2 look alike; only 0 shows None.
            If gtInq.iOptICAntena = 0 Then
                MainForm.Tab5_LblArray(8).Text = "None"
            Else
                MainForm.Tab5_LblArray(8).Text = "Installed"
            End If

            If gtInq.iOptICRW = 0 Then
                MainForm.Tab5_LblArray(9).Text = "None"
            Else
                MainForm.Tab5_LblArray(9).Text = "Installed"
            End If

            If gtInq.iOptTurnOver = 0 Then
                MainForm.Tab5_LblArray(10).Text = "None"
            Else
                MainForm.Tab5_LblArray(10).Text = "Installed"
            End If

            If gtInq.iOptBRHeater = 0 Then
                MainForm.Tab5_LblArray(11).Text = "None"
            Else
                MainForm.Tab5_LblArray(11).Text = "Installed"
            End If

            If gtInq.iOptSLock = 0 Then
                MainForm.Tab5_LblArray(30).Text = "None"
            Else
                MainForm.Tab5_LblArray(30).Text = "Installed"
            End If

            ' Laminator values 1 and 2 are both reported simply as Installed.
            Select Case gtInq.iLaminator
                Case 0
                    MainForm.Tab5_LblArray(31).Text = "None"
                Case 1
                    MainForm.Tab5_LblArray(31).Text = "Installed"
                Case 2
                    MainForm.Tab5_LblArray(31).Text = "Installed"
            End Select

            ' Str puts a space before zero or positive counts, e.g. Str(0) gives " 0", and a minus
            ' sign before negative ones.
            MainForm.Tab5_LblArray(32).Text = Str(gtInfo.iFreeCount)
            MainForm.Tab5_LblArray(34).Text = Str(gtInfo.iCleanCount)
            MainForm.Tab5_LblArray(36).Text = Str(gtInfo.iErrorCount)

            MainForm.Tab5_LblArray(12).Text = Str(gtInfo.iTotalCount)
            MainForm.Tab5_LblArray(13).Text = Str(gtInfo.iHeadCount)

        End If
    End Sub

    '*****************'
    'Printer Property '
    '*****************'
    Public Sub Tab5_Cmd5_Click()
    End Sub
End Module
