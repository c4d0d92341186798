Imports System.IO

Public Class DossierEnLigne

    ''' <summary>
    ''' Affiche le dossier que l'onglet a téléchargé dans System\TEMP. Un dossier tient une donnée
    ''' par ligne : nom, créateur, créé le, modifié le, N puis N lignes de résumé, N puis N lignes
    ''' de notes (le début est l'enregistrement de Liste.ta, plus le créateur).
    ''' </summary>
    Private Sub DossierEnLigne_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        If File.Exists(Application.StartupPath & "\System\TEMP\" & DELDossierNom & ".ta") Then
            Dim Dossier As List(Of String) = DecryptionFichier(Application.StartupPath & "\System\TEMP\" & DELDossierNom & ".ta")
            Dim NbResume As Integer = CInt(Dossier(4))
            TextNom.Text = Dossier(0)
            DELDossierCreateur = Dossier(1)
            TextCreateur.Text = DELDossierCreateur
            TextCree.Text = Dossier(2)
            TextModifie.Text = Dossier(3)
            TextResume.Lines = Dossier.GetRange(5, NbResume).ToArray
            TextNote.Lines = Dossier.GetRange(6 + NbResume, CInt(Dossier(5 + NbResume))).ToArray
        Else
            ButtonModifier.Enabled = False
            MessageBox.Show("Le dossier est introuvable sur le serveur !", "Erreur", MessageBoxButtons.OK, MessageBoxIcon.Warning)
        End If
    End Sub

    Private Sub ButtonModifier_Click(sender As Object, e As EventArgs) Handles ButtonModifier.Click
        ' DossierEnLigneMod relit le même fichier de System\TEMP. Fermé d'abord : sa fermeture
        ' redonne TechAssist, puis DossierEnLigneMod s'ouvre par-dessus.
        Temp = "Mod"
        Me.Close()
        DossierEnLigneMod.Show()
    End Sub

    Private Sub DossierEnLigne_FormClosing(sender As Object, e As FormClosingEventArgs) Handles Me.FormClosing
        TechAssist.Enabled = True
        TechAssist.Focus()
    End Sub
End Class
