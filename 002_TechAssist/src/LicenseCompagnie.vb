' Edits a company record held in nine text boxes, with the mode taken from the shared Temp value
' ("NEW", "SHOW" or "MOD"). On load, the mode decides which boxes are read-only. On save, after a
' server check, the fields are written one per line to a temporary file and uploaded over FTP. In
' NEW mode the company list is downloaded, the name is appended, and folders and empty list files
' are created on the server; in MOD mode only the company file is replaced.
Imports System.IO

Public Class LicenseCompagnie

    Private Sub EnrégistrerToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles EnrégistrerToolStripMenuItem.Click
        ' The form is disabled and the wait form is shown before the blocking network calls.
        ' Refresh makes it paint now, because the handler holds the UI thread until the uploads
        ' finish.
        Me.Enabled = False
        UnMoment.Show()
        UnMoment.Refresh()
        ' The name is concatenated into the FTP paths and appended to the list below, so the
        ' NomDossierValide check on it guards those paths.
        Dim Compagnie As Object = TextNom.Text
        ServeurStats = VerServeur("http://serveur.example/")
        ' Only a result of 2 from VerServeur lets the save go on; any other value shows the
        ' connection error and re-enables the form.
        If ServeurStats = 2 Then
            ' Every one of the nine boxes must be non-empty. VB's And evaluates all operands, so
            ' NomDossierValide runs even when a box is empty.
            If TextNom.Text <> "" And TextCodePostale.Text <> "" And TextVille.Text <> "" And TextAdresse.Text <> "" And TextEmail.Text <> "" And TextTel.Text <> "" And TextContactNom.Text <> "" And TextContactEmail.Text <> "" And TextContactTel.Text <> "" And NomDossierValide(TextNom.Text) Then
                ' The order of these WriteLine calls is the file's layout: one field per line,
                ' name first.
                Dim MonStreamWriter As New StreamWriter(Application.StartupPath & "\System\Temp\Compagnie.ta")
                MonStreamWriter.WriteLine(TextNom.Text)
                MonStreamWriter.WriteLine(TextCodePostale.Text)
                MonStreamWriter.WriteLine(TextVille.Text)
                MonStreamWriter.WriteLine(TextAdresse.Text)
                MonStreamWriter.WriteLine(TextEmail.Text)
                MonStreamWriter.WriteLine(TextTel.Text)
                MonStreamWriter.WriteLine(TextContactNom.Text)
                MonStreamWriter.WriteLine(TextContactEmail.Text)
                MonStreamWriter.WriteLine(TextContactTel.Text)
                MonStreamWriter.Close()
                If Temp = "NEW" Then
                    Down("http://serveur.example/TechAssist/License/CompagnieList.ta", Application.StartupPath & "\System\Temp\CompagnieList.ta")
                    ' Whether the download worked is judged only by whether the local file exists
                    ' afterwards.
                    If File.Exists(Application.StartupPath & "\System\Temp\CompagnieList.ta") = True Then
                        ' Opening and closing a writer leaves an empty LicenseList.ta, which is
                        ' uploaded into the new company folder.
                        Dim MYStreamWriter As New StreamWriter(Application.StartupPath & "\System\Temp\LicenseList.ta")
                        MYStreamWriter.Close()
                        ' True opens the file in append mode, so the name goes after the entries
                        ' just downloaded.
                        Dim MyStreamWriter3 As New StreamWriter(Application.StartupPath & "\System\Temp\CompagnieList.ta", True)
                        MyStreamWriter3.WriteLine(Compagnie)
                        MyStreamWriter3.Close()
                        Dim MYStreamWriter2 As New StreamWriter(Application.StartupPath & "\System\Temp\List.ta")
                        MYStreamWriter2.Close()
                        ' The company folders under License and DEL are created first, because
                        ' three of the uploads below target paths inside them.
                        CreeDossier("ftp://serveur.example/License/", Compagnie)
                        CreeDossier("ftp://serveur.example/DEL/", Compagnie)
                        UpFichier(Application.StartupPath & "\System\Temp\LicenseList.ta", "ftp://serveur.example/License/" & Compagnie & "/LicenseList.ta")
                        UpFichier(Application.StartupPath & "\System\Temp\Compagnie.ta", "ftp://serveur.example/License/" & Compagnie & "/Compagnie.ta")
                        ' The updated list overwrites the shared server copy. The empty List.ta is
                        ' uploaded under the name Liste.ta.
                        UpFichier(Application.StartupPath & "\System\Temp\CompagnieList.ta", "ftp://serveur.example/License/CompagnieList.ta")
                        UpFichier(Application.StartupPath & "\System\Temp\List.ta", "ftp://serveur.example/DEL/" & Compagnie & "/Liste.ta")
                        ' Clearing the temporary files lets the existence check above reflect only
                        ' a fresh download on the next run.
                        File.Delete(Application.StartupPath & "\System\Temp\Compagnie.ta")
                        File.Delete(Application.StartupPath & "\System\Temp\LicenseList.ta")
                        File.Delete(Application.StartupPath & "\System\Temp\CompagnieList.ta")
                        File.Delete(Application.StartupPath & "\System\Temp\List.ta")
                        UnMoment.Close()
                        Me.Close()
                        ' ListLoading is enabled only after a company is added, not after a
                        ' modification.
                        LicenseGes.Enabled = True
                        LicenseGes.ListLoading.Enabled = True
                    Else
                        UnMoment.Close()
                        Me.Enabled = True
                        MessageBox.Show("Impossible de charger les données !", "Erreur", MessageBoxButtons.OK, MessageBoxIcon.Error)
                        Me.Focus()
                    End If
                ElseIf Temp = "MOD" Then
                    ' The name box is read-only in MOD mode, so this path points at the company's
                    ' existing folder.
                    UpFichier(Application.StartupPath & "\System\Temp\Compagnie.ta", "ftp://serveur.example/License/" & Compagnie & "/Compagnie.ta")
                    File.Delete(Application.StartupPath & "\System\Temp\Compagnie.ta")
                    UnMoment.Close()
                    Me.Close()
                    LicenseGes.Enabled = True
                    LicenseGes.Focus()
                End If
            Else
                UnMoment.Close()
                Me.Enabled = True
                MessageBox.Show("Remplissez toutes les cases !", "Erreur", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                Me.Focus()
            End If
        Else
            MessageBox.Show("Connection au serveur indisponible !", "Erreur", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Me.Enabled = True
            UnMoment.Close()
            Me.Focus()
        End If
    End Sub

    ''' <summary>
    ''' Rejects names containing "/" or "\", or equal to "." or ".." after trimming. Both the raw
    ''' text and its URL-unescaped form are checked, so "a%2Fb" fails because it unescapes to "a/b".
    ''' An empty name passes here, but the caller already rejects it.
    ''' </summary>
    Private Shared Function NomDossierValide(nom As String) As Boolean
        For Each valeur As String In New String() {nom, Uri.UnescapeDataString(nom)}
            If valeur.IndexOfAny(New Char() {"/"c, "\"c}) >= 0 OrElse valeur.Trim() = "." OrElse valeur.Trim() = ".." Then
                Return False
            End If
        Next
        Return True
    End Function

    Private Sub Compagnie_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ' NEW unlocks every box, SHOW locks every box, and MOD locks only the name because it
        ' names the server folder.
        If Temp = "NEW" Then
            TextNom.ReadOnly = False
            TextCodePostale.ReadOnly = False
            TextVille.ReadOnly = False
            TextAdresse.ReadOnly = False
            TextEmail.ReadOnly = False
            TextTel.ReadOnly = False
            TextContactNom.ReadOnly = False
            TextContactEmail.ReadOnly = False
            TextContactTel.ReadOnly = False
        ElseIf Temp = "SHOW" Then
            TextNom.ReadOnly = True
            TextCodePostale.ReadOnly = True
            TextVille.ReadOnly = True
            TextAdresse.ReadOnly = True
            TextEmail.ReadOnly = True
            TextTel.ReadOnly = True
            TextContactNom.ReadOnly = True
            TextContactEmail.ReadOnly = True
            TextContactTel.ReadOnly = True
        ElseIf Temp = "MOD" Then
            TextNom.ReadOnly = True
            TextCodePostale.ReadOnly = False
            TextVille.ReadOnly = False
            TextAdresse.ReadOnly = False
            TextEmail.ReadOnly = False
            TextTel.ReadOnly = False
            TextContactNom.ReadOnly = False
            TextContactEmail.ReadOnly = False
            TextContactTel.ReadOnly = False
        End If
    End Sub

    Private Sub QuitterToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles QuitterToolStripMenuItem.Click
        Me.Close()
    End Sub

    ''' <summary>
    ''' This runs on every close, including the saves and Quitter, so LicenseGes is re-enabled
    ''' whichever way the form ends.
    ''' </summary>
    Private Sub Compagnie_FormClosing(sender As Object, e As FormClosingEventArgs) Handles MyBase.FormClosing
        LicenseGes.Enabled = True
        LicenseGes.Focus()
    End Sub
End Class
