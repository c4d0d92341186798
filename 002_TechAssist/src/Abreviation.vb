Imports System.IO

''' <summary>
''' Gère le lexique de l'onglet Abréviations : System\BD\ABV\ABV.ta, trois lignes par abréviation
''' (nom, description anglaise, description française), triées par nom.
''' </summary>
Public Class Abreviation

    Private Sub Abreviation_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        'Charger les abréviations existantes
        If File.Exists(Application.StartupPath & "\System\BD\ABV\ABV.ta") Then
            Dim FilePossess As List(Of String) = DecryptionFichier(Application.StartupPath & "\System\BD\ABV\ABV.ta")
            For i As Integer = 0 To FilePossess.Count - 3 Step 3
                GridAbreviation.Rows.Add(FilePossess(i), FilePossess(i + 1), FilePossess(i + 2))
            Next
            FilePossess = Nothing
        End If
    End Sub

    Private Sub Abreviation_FormClosing(sender As Object, e As FormClosingEventArgs) Handles Me.FormClosing
        TechAssist.Show()
    End Sub

    Private Sub GridAbreviation_CellClick(sender As Object, e As DataGridViewCellEventArgs) Handles GridAbreviation.CellClick
        ' On Click: les cases montrent l'abréviation choisie
        If e.RowIndex >= 0 Then
            TextAbreviation.Text = GridAbreviation.Item(0, e.RowIndex).Value
            TextAnglais.Text = GridAbreviation.Item(1, e.RowIndex).Value
            TextFrancais.Text = GridAbreviation.Item(2, e.RowIndex).Value
        End If
    End Sub

    Private Sub BoutonAbreviationAjout_Click(sender As Object, e As EventArgs) Handles BoutonAbreviationAjout.Click
        If TextAbreviation.Text <> "" Then
            GridAbreviation.Rows.Add(TextAbreviation.Text, TextAnglais.Text, TextFrancais.Text)
            EcrireAbreviation()
        Else
            MessageBox.Show("Vous devez inscrire une abréviation dans la case !", "Erreur", MessageBoxButtons.OK, MessageBoxIcon.Warning)
        End If
    End Sub

    Private Sub BoutonAbreviationModif_Click(sender As Object, e As EventArgs) Handles BoutonAbreviationModif.Click
        If GridAbreviation.CurrentRow IsNot Nothing Then
            If TextAbreviation.Text <> "" Then
                Message = MessageBox.Show("Êtes-vous certain de vouloir modifier l'abréviation " & GridAbreviation.CurrentRow.Cells(0).Value & " ?", "Modifier", MessageBoxButtons.YesNo, MessageBoxIcon.Question)
                If Message = vbYes Then
                    GridAbreviation.CurrentRow.Cells(0).Value = TextAbreviation.Text
                    GridAbreviation.CurrentRow.Cells(1).Value = TextAnglais.Text
                    GridAbreviation.CurrentRow.Cells(2).Value = TextFrancais.Text
                    EcrireAbreviation()
                End If
            Else
                MessageBox.Show("Vous devez inscrire une abréviation dans la case !", "Erreur", MessageBoxButtons.OK, MessageBoxIcon.Warning)
            End If
        Else
            MessageBox.Show("Vous devez sélectionner une abréviation !", "Erreur", MessageBoxButtons.OK, MessageBoxIcon.Warning)
        End If
    End Sub

    Private Sub BoutonAbreviationSupp_Click(sender As Object, e As EventArgs) Handles BoutonAbreviationSupp.Click
        If GridAbreviation.CurrentRow IsNot Nothing Then
            Message = MessageBox.Show("Êtes-vous certain de vouloir supprimer : " & GridAbreviation.CurrentRow.Cells(0).Value & " ?", "Suppression", MessageBoxButtons.YesNo, MessageBoxIcon.Question)
            If Message = vbYes Then
                GridAbreviation.Rows.Remove(GridAbreviation.CurrentRow)
                EcrireAbreviation()
            End If
        Else
            MessageBox.Show("Vous devez sélectionner une abréviation !", "Erreur", MessageBoxButtons.OK, MessageBoxIcon.Warning)
        End If
    End Sub

    ''' <summary>
    ''' Trie la grille par nom et recrée ABV.ta, trois lignes par abréviation, sans retour après la
    ''' dernière.
    ''' </summary>
    Private Sub EcrireAbreviation()
        GridAbreviation.Sort(GridAbreviation.Columns(0), System.ComponentModel.ListSortDirection.Ascending)
        Dim Txt As String = ""
        For i As Integer = 0 To GridAbreviation.Rows.Count - 1
            If i > 0 Then Txt = Txt & vbCrLf
            Txt = Txt & GridAbreviation.Item(0, i).Value & vbCrLf & GridAbreviation.Item(1, i).Value & vbCrLf & GridAbreviation.Item(2, i).Value
        Next
        Dim Retour As Integer = NewEncryption(Txt, Application.StartupPath & "\System\BD\ABV\ABV.ta")
        If Retour = 0 Then
            MessageBox.Show("Impossible d'éffectuer la modification", "Erreur", MessageBoxButtons.OK, MessageBoxIcon.Error)
        Else
            TextAbreviation.Text = ""
            TextAnglais.Text = ""
            TextFrancais.Text = ""
        End If
    End Sub
End Class
