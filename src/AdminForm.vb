''' <summary>
''' Shows the per-user tab settings in giUserTab as the form's check boxes on load. When the update
''' button is clicked, it copies the check states back and saves them with PutProfile_UserTab. Entry
''' 5 is never shown and is always saved as 0.
''' </summary>
Friend Class AdminForm

    Private Sub AdminForm_Load(ByVal Sender As System.Object, ByVal Events As System.EventArgs) Handles Me.Load
        AdminSet_Init_Draw_New
        AdminSet_Draw_New()
    End Sub

    Private Sub Cmd1_Click(ByVal Sender As Object, ByVal Events As System.EventArgs)
        Dim Index As Integer

        Const buttonupdate As Integer = 12

        ' The button is identified by its TabIndex, so only tab index 12 saves; any other button
        ' closes the form without saving.
        Index = CType(Sender, System.Windows.Forms.Button).TabIndex

        Select Case Index
            Case buttonupdate
                AdminSet_Click_New()
        End Select

        Close()
    End Sub

    Private Sub CheckBox_Click(ByVal Sender As Object, ByVal Events As System.EventArgs)

    End Sub

    Public Sub AdminSet_Init_Draw_New()

    End Sub
    Public Sub AdminSet_Draw_New()
        Dim i As Integer

        For i = 0 To UBound(CheckBoxsList)
            If i = 5 Then
            Else
                With CheckBoxsList(i)
                    ' Each giUserTab entry must be a valid CheckState value (0 unchecked, 1
                    ' checked, 2 indeterminate).
                    .CheckState = giUserTab(i)
                End With
            End If
        Next i
    End Sub

    Public Sub AdminSet_Click_New()
        Dim i As Integer

        For i = 0 To UBound(CheckBoxsList)
            If i = 5 Then
                giUserTab(i) = 0
            Else
                With CheckBoxsList(i)
                    giUserTab(i) = .CheckState
                End With
            End If
        Next i

        ' The profile is written only after every entry has been refreshed.
        PutProfile_UserTab()
    End Sub

End Class
