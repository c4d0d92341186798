''' <summary>
''' Adds a note to the form DossierEnLigneMod: the user enters a name and note text, confirms, and a
''' dated entry is placed above any existing notes in that form's note box before this form closes.
''' Every close, whether after adding or cancelled, re-enables and refocuses DossierEnLigneMod.
''' </summary>
Public Class DossierEnLigneNote

    Private Sub DossierEnLigneNote_FormClosing(sender As Object, e As FormClosingEventArgs) Handles Me.FormClosing
        DossierEnLigneMod.Enabled = True
        DossierEnLigneMod.Focus()
    End Sub

    Private Sub ButtonAouterPJ_Click(sender As Object, e As EventArgs) Handles ButtonAouterPJ.Click
        ' Both boxes must be non-empty, though text made only of spaces still passes.
        If TextNom.Text <> "" And TextNote.Text <> "" Then
            Message = MessageBox.Show("La note que vous voulez ajouter sera ajouté définitivement. Voulez-vous ajouter la note ?", "Note", MessageBoxButtons.YesNo, MessageBoxIcon.Question)
            If Message = Windows.Forms.DialogResult.Yes Then
                ' Existing notes are kept so the new entry can go above them, newest first.
                Dim DEL As String = DossierEnLigneMod.TextNote.Text
                If DossierEnLigneMod.TextNote.Text = "" Then
                    ' Each entry is the name, the date and 24-hour time, the note, then a
                    ' separator line.
                    DossierEnLigneMod.TextNote.Text = TextNom.Text + vbNewLine + Date.Now.ToString("dd-MM-yyyy") + "  à  " + Date.Now.ToString("HH:mm") + vbNewLine + vbNewLine + TextNote.Text + vbNewLine + vbNewLine + "=============================================="
                Else
                    ' Two blank lines follow the separator only when older notes come after it.
                    DossierEnLigneMod.TextNote.Text = TextNom.Text + vbNewLine + Date.Now.ToString("dd-MM-yyyy") + "  à  " + Date.Now.ToString("HH:mm") + vbNewLine + vbNewLine + TextNote.Text + vbNewLine + vbNewLine + "==============================================" + vbNewLine + vbNewLine + DEL
                End If
                ' Closing runs FormClosing, which re-enables the parent form.
                Close()
            End If
        Else
            MessageBox.Show("Veuillez remplir toutes les cases S.V.P...", "Erreur", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
        End If
    End Sub
End Class
