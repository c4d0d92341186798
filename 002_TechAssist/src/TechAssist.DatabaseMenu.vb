' Manages the one database backup kept beside the installed database: one menu item copies the
' database folder into the backup folder, and another copies it back, using the folder copy and
' delete helpers. The restore item's caption shows the backed-up version, read from the first line
' of the backup's BDVER.ta. That caption is set when the form loads and again after each backup,
' and the restore handler acts only once the caption has replaced its default text. The other
' items hand control to the update or loading forms, or show the installed database's details.
Imports System.Data.OleDb
Imports System.Threading
Imports System.IO

Partial Public Class TechAssist
    Inherits System.Windows.Forms.Form

    Private Sub CréerUnSauvegardeDeLaBDToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles MenuBDSauvegarde.Click
        ' Whether the folder exists decides the prompt. A first backup only copies, while a later
        ' one deletes the old folder first so that no file from the previous backup survives the
        ' copy.
        If Not Directory.Exists(Application.StartupPath & "\System\File\BDSAUV") Then
            Message = MessageBox.Show("Voulez-vous créé une sauvegarde de sécurité de la base de données ?", "Sauvegarde", MessageBoxButtons.YesNo, MessageBoxIcon.Question)
            If Message = DialogResult.Yes Then
                ' The form is disabled and the wait window is painted with Refresh before the
                ' copy, because the copy runs on the UI thread and no messages are handled until
                ' it returns.
                Me.Enabled = False
                UnMoment.Show()
                UnMoment.Refresh()
                Threading.Thread.Sleep(1000)
                CopieDossierIDE(Application.StartupPath & "\System\BD", Application.StartupPath & "\System\FILE\BDSAUV")
                UnMoment.Close()
                Me.Enabled = True
                Me.Focus()
            End If
        Else
            Message = MessageBox.Show("Voulez-vous écraser l'ancienne sauvegarde de sécurité de la base de données ?", "Sauvegarde", MessageBoxButtons.YesNo, MessageBoxIcon.Question)
            If Message = DialogResult.Yes Then
                Me.Enabled = False
                UnMoment.Show()
                UnMoment.Refresh()
                Threading.Thread.Sleep(1000)
                SuppDossierIDE(Application.StartupPath & "\System\FILE\BDSAUV")
                CopieDossierIDE(Application.StartupPath & "\System\BD", Application.StartupPath & "\System\FILE\BDSAUV")
                UnMoment.Close()
                Me.Enabled = True
                Me.Focus()
            End If
        End If
        ' This runs after either branch, even when the user answered No, so the caption always
        ' follows whatever backup is on disk.
        If IO.File.Exists(Application.StartupPath & "\System\FILE\BDSAUV\BDVER.ta") Then
            Dim BDVersion As String() = File.ReadAllLines(Application.StartupPath & "\System\FILE\BDSAUV\BDVER.ta")
            MenuBDRestauration.Text = "Restaurer la version " & BDVersion(0) & " de la B-D"
        End If
    End Sub

    Private Sub MenuBDRestauration_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        'La sauvegarde d'avant le démarrage (faite ici ou par une mise à jour) reste à restaurer.
        If IO.File.Exists(Application.StartupPath & "\System\FILE\BDSAUV\BDVER.ta") Then
            MenuBDRestauration.Text = "Restaurer la version " & File.ReadAllLines(Application.StartupPath & "\System\FILE\BDSAUV\BDVER.ta")(0) & " de la B-D"
        End If
    End Sub

    Private Sub RestaurerUnSauvegardeDeLaBDToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles MenuBDRestauration.Click
        ' The default caption means no backup version was found at load or after a backup, so
        ' there is nothing to restore and the click does nothing.
        If MenuBDRestauration.Text <> "Restaurer un sauvegarde de la B-D" Then
            Dim BDSAUVVersion As String() = File.ReadAllLines(Application.StartupPath & "\System\FILE\BDSAUV\BDVER.ta")
            Message = MessageBox.Show("Voulez-vous Restaurer la base de données  " & BDSAUVVersion(0) & " et écraser la version " & VersionBD & " installer dans TechAssist ?", "Sauvegarde", MessageBoxButtons.YesNo, MessageBoxIcon.Question)
            If Message = DialogResult.Yes Then
                Me.Enabled = False
                UnMoment.Show()
                UnMoment.Refresh()
                Threading.Thread.Sleep(1000)
                ' The installed database folder is deleted before the copy so the restored set
                ' matches the backup exactly, with no files left over from the replaced version.
                SuppDossierIDE(Application.StartupPath & "\System\BD")
                CopieDossierIDE(Application.StartupPath & "\System\FILE\BDSAUV", Application.StartupPath & "\System\BD")
                UnMoment.Close()
                Me.Enabled = True
                Me.Focus()
            End If
        End If
    End Sub

    Private Sub BaseDeDonnéesToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles BaseDeDonnéesToolStripMenuItem.Click
        'BDUpdate remontre TechAssist (ou relance Loading après l'installation) en se fermant.
        BDUpdate.Show()
        Me.Close()
    End Sub

    Private Sub LogicielToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles LogicielToolStripMenuItem.Click
        'La vérification de la mise à jour du logiciel est celle du démarrage : Loading la refait.
        Loading.Show()
        Me.Close()
    End Sub

    Private Sub InformationsSurLaBaseDeDonnéesToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles InformationsSurLaBaseDeDonnéesToolStripMenuItem.Click
        ' BDVER.ta is read by line position (version, date, model count, bulletin count, file
        ' count), so it needs at least five lines.
        If File.Exists(Application.StartupPath & "\System\BD\BDVER.ta") Then
            Dim Ligne() As String = File.ReadAllLines(Application.StartupPath & "\System\BD\BDVER.ta")
            MessageBox.Show("Version de la B-D : " & Ligne(0) & vbNewLine & "Date de la B-D : " & Ligne(1) & vbNewLine & "Nombre de modèles : " & Ligne(2) & vbNewLine & "Nombre de TSB : " & Ligne(3) & vbNewLine & "Nombre de fichiers : " & Ligne(4), "Informations sur la base de données", MessageBoxButtons.OK, MessageBoxIcon.Information)
        Else
            MessageBox.Show("Aucune base de données n'est installée.", "Informations sur la base de données", MessageBoxButtons.OK, MessageBoxIcon.Warning)
        End If
    End Sub
End Class
