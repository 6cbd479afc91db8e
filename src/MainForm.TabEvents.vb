' Forwards the events of the tabbed printer window to per-tab handlers and keeps no state of its
' own beyond the shared globals. Controls kept in arrays (scroll bars, labels, radio buttons) are
' matched to the sender by Name, and the matching array position is passed on as the index. Most
' command buttons check giPrtMax before anything else. They then use the button's TabIndex to
' choose between applying settings (TabIndex 0) and refreshing (any other TabIndex), each after an
' OK/Cancel prompt. A refresh reads inquiry, status and information from the printer before
' redrawing the tab. Option Compare Text makes every string comparison here, including the Name
' matches, case-insensitive.
Option Compare Text

Imports System.IO.Ports
Imports System.Net.Sockets
Imports System.Threading
Imports StatusMonitor.Common
Imports StatusMonitor.MainForm

Partial Friend Class MainForm
    Inherits System.Windows.Forms.Form

#Region "Define variable"
#End Region

#Region "Control definition"
    ''' <summary>
    ''' Declared WithEvents so a Tick handler can use Handles. Tab 7 handlers switch it off while
    ''' the printer combo has focus and during a scan, and switch it back on after a scan and after
    ''' a tab 7 command that passes the printer check.
    ''' </summary>
    Public WithEvents Timer1 As System.Windows.Forms.Timer
#End Region

#Region "Tab1.H-Scroll definition (0 to 4)"
    ''' <summary>
    ''' A bar's position in this array is the index HScroll1_Change receives, so it must line up
    ''' with the same position in Tab1_Lbl3Array.
    ''' </summary>
    Public Property Tab1_HScrollArray As System.Windows.Forms.HScrollBar()
#End Region

#Region "Tab8.H-Scroll definition (0 to 1)"
    ''' <summary>
    ''' Position 0 drives Tab8_LblArray(8) and position 1 drives Tab8_LblArray(11) through
    ''' HScroll8_Change.
    ''' </summary>
    Public Property Tab8_HScrollArray As System.Windows.Forms.HScrollBar()
#End Region

#Region "Label,TextBox,Option,Check,Combo Array definition"
    ''' <summary>
    ''' Written by HScroll1_Change at the same index as the scroll bar that moved, so it needs at
    ''' least as many entries as the bars that reach it.
    ''' </summary>
    Public Property Tab1_Lbl3Array As System.Windows.Forms.Label()
    Public Property Tab2_Lbl3Array As System.Windows.Forms.Label()
    Public Property Tab2_Lbl4Array As System.Windows.Forms.Label()
    Public Property Tab3_Lbl1Array As System.Windows.Forms.Label()
    ''' <summary>
    ''' HScroll8_Change writes elements 8 and 11, so this array needs at least twelve entries.
    ''' </summary>
    Public Property Tab8_LblArray As System.Windows.Forms.Label()
    ''' <summary>
    ''' In each radio-button array, a button's position is the index passed to its handler, so
    ''' reordering an array changes which setting a button selects.
    ''' </summary>
    Public Property MainForm_RadioButtonListTab7_2 As System.Windows.Forms.RadioButton()
    Public Property MainForm_RadioButtonListTab7_3 As System.Windows.Forms.RadioButton()
    Public Property MainForm_RadioButtonListTab9 As System.Windows.Forms.RadioButton()
#End Region

#Region "Tab1.H-Scroll definition (0 to 4)"
    ''' <summary>
    ''' Has no Handles clause and is shared by every bar in Tab1_HScrollArray, so the sender is
    ''' identified by comparing control names.
    ''' </summary>
    Private Sub HScroll1_Scroll(ByVal Sender As System.Object, _
                                ByVal Events As System.Windows.Forms.ScrollEventArgs)
        Dim Index As Integer = 0

        ' Only the final EndScroll event is acted on, so labels and settings change once, when the
        ' user lets go, and not at every intermediate step. NewValue carries the resting position.
        If (Events.Type = ScrollEventType.EndScroll) Then
            ' The loop does not stop at the first match, so two bars with the same name, compared
            ' without regard to case, would both be handled.
            For Index = 0 To UBound(Tab1_HScrollArray)
                If Tab1_HScrollArray(Index).Name = CType(Sender, ScrollBar).Name Then
                    HScroll1_Change(Index, Events.NewValue)
                End If
            Next
        End If
    End Sub

    ''' <summary>
    ''' Index is passed ByRef but never changed. An index outside 0 to 5 matches no case and leaves
    ''' every label unchanged.
    ''' </summary>
    Private Sub HScroll1_Change(ByRef Index As Integer, _
                                ByVal iValue As Integer)
        Select Case Index
            ' Bars 0 to 3 display their value shifted down by 3. NewValue 5 shows " 2" (Str puts a
            ' leading space before non-negative numbers), and NewValue 0 shows "-3".
            Case 0 To 3
                Tab1_Lbl3Array(Index).Text = Str(iValue - 3)
            ' Bars 4 and 5 display the raw position without any offset.
            Case 4
                Tab1_Lbl3Array(Index).Text = Str(iValue)
            Case 5
                Tab1_Lbl3Array(Index).Text = Str(iValue)
        End Select
    End Sub

    ''' <summary>
    ''' This single bar is wired directly and outside the array. Its end position goes only to
    ''' Tab1_HScroll1_6_Change, and no label is updated here.
    ''' </summary>
    Private Sub HScroll1_6_Scroll(ByVal Sender As System.Object, _
                                  ByVal Events As System.Windows.Forms.ScrollEventArgs) _
                                  Handles _HScroll1_6.Scroll
        If (Events.Type = ScrollEventType.EndScroll) Then
            Call Tab1_HScroll1_6_Change(Events.NewValue)
        End If
    End Sub
#End Region

#Region "Tab1.Command definition"
    ''' <summary>
    ''' With no printer (giPrtMax = 0) only the warning is shown. Otherwise the button's TabIndex
    ''' picks the action, so changing the tab order on this tab changes which button applies
    ''' settings and which refreshes.
    ''' </summary>
    Private Sub Cmd1_Click(ByVal Sender As System.Object, _
                           ByVal Events As System.EventArgs)
        Dim Index As Integer = 0
        Dim iRtn As Integer = 0

        If (giPrtMax = 0) Then
            MsgBox("Printer is not found.", _
                    vbOKOnly Or vbExclamation, _
                    STR_TITLE)
        Else
            Index = CType(Sender, Button).TabIndex
            ' TabIndex 0 applies the tab's settings after confirmation. Cancel leaves the printer
            ' and the display untouched.
            If (Index = 0) Then
                iRtn = MsgBox("Would you like to change Printer Setting?", _
                               vbOKCancel Or vbQuestion, _
                               STR_TITLE)
                If (iRtn = vbOK) Then
                    Call Tab1_Cmd1_Click()
                End If
            Else
                ' Every non-zero TabIndex falls into this refresh branch.
                iRtn = MsgBox("Would you like to refresh Printer Setting?", _
                               vbOKCancel Or vbQuestion, _
                               STR_TITLE)
                If (iRtn = vbOK) Then
                    ' The three reads run in this order and Tab1_Draw runs last, so the redraw
                    ' works from values gathered in this pass.
                    Call GetPrinterInquiry()
                    Call GetPrinterStatus(giResult, giStatus)
                    Call GetPrinterInfomation()
                    Call Tab1_Draw()
                End If
            End If
        End If
    End Sub
#End Region

#Region "Tab2.Label definition"
    ''' <summary>
    ''' Shared click handler for the labels in Tab2_Lbl3Array. The clicked label's array position is
    ''' passed to Tab2_Label2_3_Click.
    ''' </summary>
    Private Sub Label2_3_Click(ByVal Sender As System.Object, _
                               ByVal Events As System.EventArgs)
        Dim Index As Integer = 0

        For Index = 0 To UBound(Tab2_Lbl3Array)
            If Tab2_Lbl3Array(Index).Name = CType(Sender, Label).Name Then
                Call Tab2_Label2_3_Click(Index)
            End If
        Next
    End Sub

    ''' <summary>
    ''' Same name lookup as Label2_3_Click, but over Tab2_Lbl4Array, forwarding to
    ''' Tab2_Label2_4_Click.
    ''' </summary>
    Private Sub Label2_4_Click(ByVal Sender As System.Object, _
                               ByVal Events As System.EventArgs)
        Dim Index As Integer = 0

        For Index = 0 To UBound(Tab2_Lbl4Array)
            If Tab2_Lbl4Array(Index).Name = CType(Sender, Label).Name Then
                Call Tab2_Label2_4_Click(Index)
            End If
        Next
    End Sub
#End Region

#Region "Tab2. Check box definition"
    ''' <summary>
    ''' Runs on both checking and unchecking, and passes no state. Tab2_Check2_0_Changed must read
    ''' the box itself.
    ''' </summary>
    Private Sub Check2_0_CheckedChanged(ByVal Sender As System.Object, _
                                        ByVal Events As System.EventArgs) _
                                        Handles Check2_0.CheckedChanged
        Call Tab2_Check2_0_Changed()
    End Sub

    ''' <summary>
    ''' Like Check2_0, this fires on every change in either direction.
    ''' </summary>
    Private Sub Check2_1_CheckedChanged(ByVal Sender As System.Object, _
                                        ByVal Events As System.EventArgs) _
                                        Handles Check2_1.CheckedChanged
        Call Tab2_Check2_1_Changed()
    End Sub
#End Region

#Region "Tab2.Command definition"
    ''' <summary>
    ''' Same structure as Cmd1_Click. It applies through Tab2_Cmd2_Click and refreshes into
    ''' Tab2_Draw.
    ''' </summary>
    Private Sub Cmd2_Click(ByVal Sender As System.Object, _
                           ByVal Events As System.EventArgs)
        Dim Index As Integer = 0
        Dim iRtn As Integer = 0

        If (giPrtMax = 0) Then
            MsgBox("Printer is not found.", _
                    vbOKOnly Or vbExclamation, _
                    STR_TITLE)
        Else
            Index = CType(Sender, Button).TabIndex
            If (Index = 0) Then
                iRtn = MsgBox("Would you like to change Printer Setting?", _
                               vbOKCancel Or vbQuestion, _
                               STR_TITLE)
                If (iRtn = vbOK) Then
                    Call Tab2_Cmd2_Click()
                End If
            Else
                iRtn = MsgBox("Would you like to refresh Printer Setting?", _
                               vbOKCancel Or vbQuestion, _
                               STR_TITLE)
                If (iRtn = vbOK) Then
                    Call GetPrinterInquiry()
                    Call GetPrinterStatus(giResult, giStatus)
                    Call GetPrinterInfomation()
                    Call Tab2_Draw()
                End If
            End If
        End If
    End Sub
#End Region

#Region "Tab3.Labeel definition"
    ''' <summary>
    ''' Maps a clicked label in Tab3_Lbl1Array to its position and forwards that position to
    ''' Tab3_Label3_1_Click.
    ''' </summary>
    Private Sub Label3_1_Click(ByVal Sender As System.Object, _
                               ByVal Events As System.EventArgs)
        Dim Index As Integer = 0

        For Index = 0 To UBound(Tab3_Lbl1Array)
            If Tab3_Lbl1Array(Index).Name = CType(Sender, Label).Name Then
                Call Tab3_Label3_1_Click(Index)
            End If
        Next
    End Sub

    ''' <summary>
    ''' Sender is typed Object, so Sender.Checked is resolved late-bound at run time.
    ''' </summary>
    Private Sub Opt3_1_CheckedChanged(ByVal Sender As System.Object, _
                                      ByVal Events As System.EventArgs) Handles Opt3_1.CheckedChanged
        ' CheckedChanged also fires when the option is cleared. Only the checked state acts, and
        ' it passes the fixed index 30 to the same handler the labels use.
        If (Sender.Checked) Then
            Call Tab3_Label3_1_Click(30)
        End If
    End Sub
#End Region

#Region "Tab3.Command definition"
    ''' <summary>
    ''' Same structure as Cmd1_Click, applying through Tab3_Cmd3_Click and redrawing with Tab3_Draw.
    ''' </summary>
    Private Sub Cmd3_Click(ByVal Sender As System.Object, _
                           ByVal Events As System.EventArgs)
        Dim Index As Integer = 0
        Dim iRtn As Integer = 0

        If (giPrtMax = 0) Then
            MsgBox("Printer is not found.", _
                    vbOKOnly Or vbExclamation, _
                    STR_TITLE)
        Else
            Index = CType(Sender, Button).TabIndex
            If (Index = 0) Then
                iRtn = MsgBox("Would you like to change Printer Setting?", _
                               vbOKCancel Or vbQuestion, _
                               STR_TITLE)
                If (iRtn = vbOK) Then
                    Call Tab3_Cmd3_Click()
                End If
            Else
                iRtn = MsgBox("Would you like to refresh Printer Setting?", _
                               vbOKCancel Or vbQuestion, _
                               STR_TITLE)
                If (iRtn = vbOK) Then
                    Call GetPrinterInquiry()
                    Call GetPrinterStatus(giResult, giStatus)
                    Call GetPrinterInfomation()
                    Call Tab3_Draw()
                End If
            End If
        End If
    End Sub
#End Region

#Region "Tab4.Command definition"
    ''' <summary>
    ''' Same structure as Cmd1_Click, applying through Tab4_Cmd4_Click and redrawing with Tab4_Draw.
    ''' </summary>
    Private Sub Cmd4_Click(ByVal Sender As System.Object, _
                           ByVal Events As System.EventArgs)
        Dim Index As Integer = 0
        Dim iRtn As Integer = 0

        If (giPrtMax = 0) Then
            MsgBox("Printer is not found.", _
                    vbOKOnly Or vbExclamation, _
                    STR_TITLE)
        Else
            Index = CType(Sender, Button).TabIndex
            If (Index = 0) Then
                iRtn = MsgBox("Would you like to change Printer Setting?", _
                               vbOKCancel Or vbQuestion, _
                               STR_TITLE)
                If (iRtn = vbOK) Then
                    Call Tab4_Cmd4_Click()
                End If
            Else
                iRtn = MsgBox("Would you like to refresh Printer Setting?", _
                               vbOKCancel Or vbQuestion, _
                               STR_TITLE)
                If (iRtn = vbOK) Then
                    Call GetPrinterInquiry()
                    Call GetPrinterStatus(giResult, giStatus)
                    Call GetPrinterInfomation()
                    Call Tab4_Draw()
                End If
            End If
        End If
    End Sub
#End Region

#Region "Tab5.Command definition"
    ''' <summary>
    ''' Differs from the other tabs in its refresh branch.
    ''' </summary>
    Private Sub Cmd5_Click(ByVal Sender As System.Object, _
                           ByVal Events As System.EventArgs)
        Dim Index As Integer = 0
        Dim iRtn As Integer = 0

        If (giPrtMax = 0) Then
            MsgBox("Printer is not found.", _
                    vbOKOnly Or vbExclamation, _
                    STR_TITLE)
        Else
            Index = CType(Sender, Button).TabIndex
            If (Index = 0) Then
                iRtn = MsgBox("Would you like to change Printer Setting?", _
                               vbOKCancel Or vbQuestion, _
                               STR_TITLE)
                If (iRtn = vbOK) Then
                    Call Tab5_Cmd5_Click()
                End If
            Else
                iRtn = MsgBox("Would you like to refresh Printer Setting?", _
                               vbOKCancel Or vbQuestion, _
                               STR_TITLE)
                ' The refresh here only redraws tab 5. No inquiry, status or information read runs
                ' first.
                If (iRtn = vbOK) Then
                    Call Tab5_Draw()
                End If
            End If
        End If
    End Sub
#End Region

#Region "Tab6.Command definition"
    ''' <summary>
    ''' Has no TabIndex test: this button always takes the apply path once a printer exists and the
    ''' user confirms.
    ''' </summary>
    Private Sub Cmd6_4_Click(ByVal Sender As System.Object, _
                                ByVal Events As System.EventArgs) Handles _Cmd6_4.Click

        Dim iRtn As Integer = 0

        If (giPrtMax = 0) Then
            MsgBox("Printer is not found.", _
                    vbOKOnly Or vbExclamation, _
                    STR_TITLE)
        Else
            iRtn = MsgBox("Would you like to change Printer Setting?", _
                           vbOKCancel Or vbQuestion, _
                           STR_TITLE)
            If (iRtn = vbOK) Then
                Call Tab6_Cmd6_4_Click()
            End If
        End If
    End Sub

    ''' <summary>
    ''' Its refresh reads only the printer information before redrawing tab 6. Inquiry and status
    ''' are not re-read.
    ''' </summary>
    Private Sub Cmd6_5_Click(ByVal Sender As System.Object, _
                             ByVal Events As System.EventArgs) Handles _Cmd6_5.Click

        Dim iRtn As Integer = 0

        If (giPrtMax = 0) Then
            MsgBox("Printer is not found.", _
                    vbOKOnly Or vbExclamation, _
                    STR_TITLE)
        Else
            iRtn = MsgBox("Would you like to refresh Printer Setting?", _
                           vbOKCancel Or vbQuestion, _
                           STR_TITLE)
            If (iRtn = vbOK) Then
                Call GetPrinterInfomation()
                Call Tab6_Draw()
            End If
        End If
    End Sub

    ''' <summary>
    ''' Test print is guarded like the setting changes: a printer must exist and the user must
    ''' confirm.
    ''' </summary>
    Private Sub _Cmd6_0_Click(ByVal Sender As System.Object, _
                              ByVal Events As System.EventArgs) Handles _Cmd6_0.Click
        Dim iRtn As Integer = 0

        If (giPrtMax = 0) Then
            MsgBox("Printer is not found.", _
                    vbOKOnly Or vbExclamation, _
                    STR_TITLE)
        Else
            iRtn = MsgBox("Would you like to start Test Print?", _
                           vbOKCancel Or vbQuestion, _
                           STR_TITLE)
            If (iRtn = vbOK) Then
                Call Tab6_Cmd6_TestPrint_Click()
            End If
        End If
    End Sub

    ''' <summary>
    ''' No printer check and no prompt, so a file can be chosen even when no printer is found.
    ''' </summary>
    Private Sub _Cmd6_1_Click(ByVal Sender As System.Object, _
                              ByVal Events As System.EventArgs) Handles _Cmd6_1.Click

        Call Tab6_Cmd6_FileSelect_Click()
    End Sub

    ''' <summary>
    ''' Firmware update needs a printer and a confirmation. The work itself happens in
    ''' Tab6_Cmd6_Download_Click.
    ''' </summary>
    Private Sub _Cmd6_2_Click(ByVal Sender As System.Object, _
                              ByVal Events As System.EventArgs) Handles _Cmd6_2.Click
        Dim iRtn As Integer = 0

        If (giPrtMax = 0) Then
            MsgBox("Printer is not found.", _
                    vbOKOnly Or vbExclamation, _
                    STR_TITLE)
        Else
            iRtn = MsgBox("Would you like to update Printer Firmware?", _
                           vbOKCancel Or vbQuestion, _
                           STR_TITLE)
            If (iRtn = vbOK) Then
                Call Tab6_Cmd6_Download_Click()
            End If
        End If
    End Sub
#End Region

#Region "Tab6.H-Scroll definition (0 to 3)"
    ''' <summary>
    ''' Only the end-of-scroll position is forwarded, matching the tab 1 bars.
    ''' </summary>
    Private Sub HScroll6_0_Scroll(ByVal Sender As System.Object, _
                                  ByVal Events As System.Windows.Forms.ScrollEventArgs) _
                                  Handles _HScroll6_0.Scroll
        If (Events.Type = ScrollEventType.EndScroll) Then
            Call Tab6_HScroll6_0_Change(Events.NewValue)
        End If
    End Sub

    ''' <summary>
    ''' Opens the admin dialog modally with no printer check. A form shown with ShowDialog is
    ''' hidden, not disposed, when closed, so Dispose releases it here.
    ''' </summary>
    Private Sub _Cmd6_3_Click(ByVal Sender As System.Object, _
                              ByVal Events As System.EventArgs) _
                              Handles _Cmd6_3.Click
        Dim Dlg As New AdminForm

        Dlg.ShowDialog(Me)

        Dlg.Dispose()
    End Sub

#End Region

#Region "Tab7.Command definition"
    ''' <summary>
    ''' Same apply/refresh choice as the other tabs, followed by re-enabling Timer1.
    ''' </summary>
    Private Sub Cmd7_Click(ByVal Sender As System.Object, _
                           ByVal Events As System.EventArgs)
        Dim Index As Integer = 0
        Dim iRtn As Integer = 0

        If (giPrtMax = 0) Then
            MsgBox("Printer is not found.", _
                    vbOKOnly Or vbExclamation, _
                    STR_TITLE)
        Else
            Index = CType(Sender, Button).TabIndex
            If (Index = 0) Then
                iRtn = MsgBox("Would you like to change Printer Setting?", _
                               vbOKCancel Or vbQuestion, _
                               STR_TITLE)
                If (iRtn = vbOK) Then
                    Call Tab7_Cmd7_Click()
                End If
            Else
                iRtn = MsgBox("Would you like to refresh Printer Setting?", _
                               vbOKCancel Or vbQuestion, _
                               STR_TITLE)
                If (iRtn = vbOK) Then
                    Call GetPrinterInquiry()
                    Call GetPrinterStatus(giResult, giStatus)
                    Call GetPrinterInfomation()
                    Call Tab7_Draw()
                End If
            End If

            ' Runs after either branch, including when the user cancels, but not when no printer
            ' is found.
            Timer1.Enabled = True
        End If
    End Sub

    ''' <summary>
    ''' Changing the selection switches the current printer. Both flags suppress that, so code can
    ''' set the selection while either flag is set without triggering a switch.
    ''' </summary>
    Private Sub Combo7_1_SelectedIndexChanged(ByVal Sender As System.Object, _
                                              ByVal Events As System.EventArgs) Handles Combo7_1.SelectedIndexChanged
        If (bInitializing = True) Then Exit Sub

        If (gbComboFlg = False) Then
            Call PrinterSelect_CurrentPrinter()
        End If
    End Sub

    ''' <summary>
    ''' Stops polling while the user works in the printer list. This handler never re-enables the
    ''' timer.
    ''' </summary>
    Private Sub Combo7_1_Enter(ByVal Sender As System.Object, _
                               ByVal Events As System.EventArgs) Handles Combo7_1.Enter
        Timer1.Enabled = False
    End Sub

    ''' <summary>
    ''' The scan runs with Timer1 off, and the timer is switched on again afterwards whatever state
    ''' it was in before.
    ''' </summary>
    Private Sub Command7_1_Click(ByVal Sender As System.Object, _
                                 ByVal Events As System.EventArgs) Handles Command7_1.Click

        Timer1.Enabled = False
        Call PrinterSelect_Scan_Click()
        Timer1.Enabled = True
    End Sub

    ''' <summary>
    ''' Shared by the buttons in MainForm_RadioButtonListTab7_2. Only the newly checked button acts,
    ''' because the one being cleared also raises CheckedChanged.
    ''' </summary>
    Private Sub Option7_2_CheckedChanged(ByVal Sender As System.Object, _
                                         ByVal Events As System.EventArgs)
        Dim Index As Integer = 0

        If (Sender.Checked) Then
            ' Over USB the checked button's array position is passed. On any other interface index
            ' 0 is always passed, whichever button was checked.
            If (giPrinterSelectIF = SEL_USB) Then
                For Index = 0 To UBound(MainForm_RadioButtonListTab7_2)
                    If MainForm_RadioButtonListTab7_2(Index).Name = CType(Sender, RadioButton).Name Then
                        Call PrinterSelect_DHCPv4_Click(Index)
                    End If
                Next
            Else
                Call PrinterSelect_DHCPv4_Click(0)
            End If
        End If

    End Sub

    ''' <summary>
    ''' Maps the checked button in MainForm_RadioButtonListTab7_3 to its position for
    ''' PrinterSelect_IPSec0_Click, and ignores the button being cleared.
    ''' </summary>
    Private Sub Option7_3_CheckedChanged(ByVal Sender As System.Object, _
                                         ByVal Events As System.EventArgs)
        Dim Index As Integer = 0

        If (Sender.Checked) Then
            For Index = 0 To UBound(MainForm_RadioButtonListTab7_3)
                If MainForm_RadioButtonListTab7_3(Index).Name = CType(Sender, RadioButton).Name Then
                    Call PrinterSelect_IPSec0_Click(Index)
                End If
            Next
        End If
    End Sub

    ''' <summary>
    ''' Passes no index, so PrinterSelect_IPSec_Type must work out the chosen type itself.
    ''' </summary>
    Private Sub Option7_4_CheckedChanged(ByVal Sender As System.Object, _
                                         ByVal Events As System.EventArgs)
        If (Sender.Checked) Then
            Call PrinterSelect_IPSec_Type()
        End If
    End Sub

    ''' <summary>
    ''' The IPsec dialog opens only over USB. On other interfaces the click does nothing, not even
    ''' the printer warning.
    ''' </summary>
    Private Sub Command7_2_Click(ByVal Sender As System.Object, _
                                 ByVal Events As System.EventArgs) Handles Command7_2.Click

        If (giPrinterSelectIF = SEL_USB) Then
            If (giPrtMax = 0) Then
                MsgBox("Printer is not found.", _
                        vbOKOnly Or vbExclamation, _
                        STR_TITLE)
            Else
                Dim Dlg As New IPSecForm

                Dlg.ShowDialog(Me)

                Dlg.Dispose()
            End If
        End If
    End Sub

    ''' <summary>
    ''' Time sync is forwarded directly, with no printer check or confirmation in this handler.
    ''' </summary>
    Private Sub Command7_3_Click(ByVal Sender As System.Object, _
                                 ByVal Events As System.EventArgs) Handles Command7_3.Click
        Call PrinterSelect_SyncTime_Click()
    End Sub


    ''' <summary>
    ''' The printer check runs first for both interfaces. USB then opens the IPv6 setting dialog,
    ''' and any other interface opens the IPv6 get dialog. Each dialog is disposed after it closes.
    ''' </summary>
    Private Sub Command7_4_Click(ByVal Sender As System.Object, _
                                 ByVal Events As System.EventArgs) Handles Command7_4.Click
        Dim Dlg As IPv6SetForm = Nothing
        Dim Dlg2 As IPv6GetForm = Nothing

        If (giPrtMax = 0) Then
            MsgBox("Printer is not found.", _
                    vbOKOnly Or vbExclamation, _
                    STR_TITLE)
            Exit Sub
        End If

        If (giPrinterSelectIF = SEL_USB) Then
            Dlg = New IPv6SetForm

            Dlg.ShowDialog(Me)

            Dlg.Dispose()
        Else
            Dlg2 = New IPv6GetForm

            Dlg2.ShowDialog(Me)

            Dlg2.Dispose()
        End If
    End Sub
#End Region

#Region "Tab8.H-Scroll definition (0 to 1)"
    ''' <summary>
    ''' Shared scroll handler for Tab8_HScrollArray. It finds the bar by name and acts only on
    ''' EndScroll.
    ''' </summary>
    Private Sub HScroll8_Scroll(ByVal Sender As System.Object, _
                                ByVal Events As System.Windows.Forms.ScrollEventArgs)
        Dim Index As Integer = 0

        If (Events.Type = ScrollEventType.EndScroll) Then
            For Index = 0 To UBound(Tab8_HScrollArray)
                If Tab8_HScrollArray(Index).Name = CType(Sender, ScrollBar).Name Then
                    HScroll8_Change(Index, Events.NewValue)
                End If
            Next
        End If
    End Sub

    ''' <summary>
    ''' Both bars display their value shifted down by 7. NewValue 10 shows " 3" and NewValue 0 shows
    ''' "-7". Bar 0 writes label 8 and bar 1 writes label 11, and any other index changes nothing.
    ''' </summary>
    Private Sub HScroll8_Change(ByRef Index As Integer, _
                                ByVal iValue As Integer)
        Select Case Index
            Case 0
                Tab8_LblArray(8).Text = Str(iValue - 7)
            Case 1
                Tab8_LblArray(11).Text = Str(iValue - 7)
        End Select
    End Sub
#End Region

#Region "Tab8.Command definition"
    ''' <summary>
    ''' Same structure as Cmd1_Click, applying through Tab8_Cmd8_Click and redrawing with Tab8_Draw.
    ''' </summary>
    Private Sub Cmd8_Click(ByVal Sender As System.Object, _
                           ByVal Events As System.EventArgs)
        Dim Index As Integer = 0
        Dim iRtn As Integer = 0

        If (giPrtMax = 0) Then
            MsgBox("Printer is not found.", _
                    vbOKOnly Or vbExclamation, _
                    STR_TITLE)
        Else
            Index = CType(Sender, Button).TabIndex
            If (Index = 0) Then
                iRtn = MsgBox("Would you like to change Printer Setting?", _
                               vbOKCancel Or vbQuestion, _
                               STR_TITLE)
                If (iRtn = vbOK) Then
                    Call Tab8_Cmd8_Click()
                End If
            Else
                iRtn = MsgBox("Would you like to refresh Printer Setting?", _
                               vbOKCancel Or vbQuestion, _
                               STR_TITLE)
                If (iRtn = vbOK) Then
                    Call GetPrinterInquiry()
                    Call GetPrinterStatus(giResult, giStatus)
                    Call GetPrinterInfomation()
                    Call Tab8_Draw()
                End If
            End If
        End If
    End Sub
#End Region

#Region "Tab9.Option definition"
    ''' <summary>
    ''' Despite its name, it tests Checked and acts only for the selected button. It then passes
    ''' that button's position in MainForm_RadioButtonListTab9 to Tab9_Opt9_Click.
    ''' </summary>
    Private Sub Opt9_Click(ByVal Sender As System.Object, _
                                    ByVal Events As System.EventArgs)
        Dim Index As Integer = 0

        If (Sender.Checked) Then
            For Index = 0 To UBound(MainForm_RadioButtonListTab9)
                If MainForm_RadioButtonListTab9(Index).Name = CType(Sender, RadioButton).Name Then
                    Call Tab9_Opt9_Click(Index)
                End If
            Next
        End If
    End Sub
#End Region

#Region "Tab9.Command definition"
    ''' <summary>
    ''' Same apply/refresh choice as the other tabs.
    ''' </summary>
    Private Sub Cmd9_Click(ByVal Sender As System.Object, _
                           ByVal Events As System.EventArgs)
        Dim Index As Integer = 0
        Dim iRtn As Integer = 0

        If (giPrtMax = 0) Then
            MsgBox("Printer is not found.", _
                    vbOKOnly Or vbExclamation, _
                    STR_TITLE)
        Else
            Index = CType(Sender, Button).TabIndex
            If (Index = 0) Then
                iRtn = MsgBox("Would you like to change Printer Setting?", _
                               vbOKCancel Or vbQuestion, _
                               STR_TITLE)
                If (iRtn = vbOK) Then
                    ' Unlike the other tabs, the apply branch also re-reads the printer
                    ' information and redraws tab 9 after applying, so the display shows the
                    ' result immediately.
                    Call Tab9_Cmd9_Click()
                    Call GetPrinterInfomation()
                    Call Tab9_Draw()
                End If
            Else
                iRtn = MsgBox("Would you like to refresh Printer Setting?", _
                               vbOKCancel Or vbQuestion, _
                               STR_TITLE)
                If (iRtn = vbOK) Then
                    Call GetPrinterInquiry()
                    Call GetPrinterStatus(giResult, giStatus)
                    Call GetPrinterInfomation()
                    Call Tab9_Draw()
                End If
            End If
        End If
    End Sub
#End Region

End Class
