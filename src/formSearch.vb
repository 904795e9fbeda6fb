Public Class formSearch

#Region "Variable"
    Private Sub textSearch_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles textSearch.TextChanged
        ' Enter still calls MySearch while the button is disabled, so MySearch repeats the empty
        ' check.
        buttonSearch.Enabled = Not textSearch.Text = ""
    End Sub

    Private Sub buttonSearch_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles buttonSearch.Click
        MySearch()
        textSearch.Focus()  ' Clicking a button changes the focus so set it back to the search TextBox
    End Sub

    Private Sub textSearch_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles textSearch.KeyPress
        ' Did the user press enter?
        If e.KeyChar = ChrW(Keys.Enter) Then ' Enter
            MySearch()
        End If

        'Did the user press Escape
        If e.KeyChar = ChrW(Keys.Escape) Then
            Me.Close()
        End If
    End Sub

    Private Sub buttonCancel_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles buttonCancel.Click
        'Cancel button can just close!
        Me.Close()
    End Sub

    Sub MySearch()
        ' This function will search in formNotepad!!!!!
        ' Nothing to search for
        If textSearch.Text = "" Then
            Return
        End If

        ' Search the RichTextBox control for a string.
        Dim index As Integer = formNotepad.richNotepad.Text.IndexOf(textSearch.Text, formNotepad.richNotepad.SelectionStart)
        ' A match already selected at the caret would be found again, so search from one past it;
        ' otherwise Find Next never moves.
        If index = formNotepad.richNotepad.SelectionStart And formNotepad.richNotepad.SelectedText = textSearch.Text Then
            ' If the match is already selected advance the start position by one
            index = formNotepad.richNotepad.Text.IndexOf(textSearch.Text, formNotepad.richNotepad.SelectionStart + 1)
        End If

        ' Did we find the string?
        If Not (index = -1) Then
            formNotepad.richNotepad.Select(index, textSearch.Text.Length)
            ' Stored only after a match is found.
            formNotepad.SearchString = textSearch.Text ' This will remember the last text to find (in formNotepad)!
        Else
            ' No more matches
        End If
    End Sub
#End Region
End Class
