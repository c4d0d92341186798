Imports System.IO

Public Class DossierEnLigneMod
    ' "New" pour un nouveau dossier, sinon la modification du dossier DELDossierNom
    Dim Mode As String
    Dim DateCree As String

    Private Sub DossierEnLigneMod_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ' Temp est lu ici une seule fois : l'actualisation de la grille le réécrit.
        Mode = Temp
        If Mode = "New" Then
            DELDossierCreateur = LicNom
            DateCree = Date.Now.ToString("dd-MM-yyyy")
        Else
            ' Le dossier que DossierEnLigne a affiché (même format)
            Dim Dossier As List(Of String) = DecryptionFichier(Application.StartupPath & "\System\TEMP\" & DELDossierNom & ".ta")
            Dim NbResume As Integer = CInt(Dossier(4))
            TextNom.Text = Dossier(0)
            TextNom.ReadOnly = True
            DateCree = Dossier(2)
            TextResume.Lines = Dossier.GetRange(5, NbResume).ToArray
            TextNote.Lines = Dossier.GetRange(6 + NbResume, CInt(Dossier(5 + NbResume))).ToArray
        End If
    End Sub

    Private Sub ButtonNote_Click(sender As Object, e As EventArgs) Handles ButtonNote.Click
        ' DossierEnLigneNote réactive cette fenêtre en se fermant.
        Me.Enabled = False
        DossierEnLigneNote.Show()
    End Sub

    ''' <summary>
    ''' Envoie le dossier (DEL/Compagnie/Nom/Nom.ta) et Liste.ta mise à jour, puis actualise
    ''' l'onglet. Un enregistrement de Liste.ta : nom, créé le, modifié le, N puis N lignes de
    ''' résumé ; le dossier ajoute le créateur après le nom et ses notes à la fin.
    ''' </summary>
    Private Sub ButtonEnregistrer_Click(sender As Object, e As EventArgs) Handles ButtonEnregistrer.Click
        If TextNom.Text <> "" Then
            ServeurStats = VerServeur("http://www.editeur.example")
            If ServeurStats = 2 Then
                Me.Enabled = False
                UnMoment.Show()
                UnMoment.Focus()
                UnMoment.Refresh()
                ' Liste des dossiers de la compagnie ; sans liste sur le serveur, une nouvelle liste.
                Dim ListeBon As New List(Of String)
                Fonctions.Down("http://editeur.example/TechAssist/DEL/" & LicCompagnie & "/Liste.ta", Application.StartupPath & "\System\TEMP\Liste.ta")
                If File.Exists(Application.StartupPath & "\System\TEMP\Liste.ta") Then
                    ListeBon = Fonctions.DecryptionFichier(Application.StartupPath & "\System\TEMP\Liste.ta")
                End If
                ' Position de l'enregistrement de ce dossier dans la liste (-1 : absent)
                Dim Position As Integer = -1
                Ligne = 0
                While Ligne <= ListeBon.Count - 2
                    If ListeBon(Ligne) = TextNom.Text Then Position = Ligne
                    Ligne = Ligne + CInt(ListeBon(Ligne + 3)) + 4
                End While
                If Mode = "New" And Position <> -1 Then
                    UnMoment.Close()
                    Me.Enabled = True
                    MessageBox.Show("Un dossier de ce nom existe déjà !", "Erreur", MessageBoxButtons.OK, MessageBoxIcon.Warning)
                    Me.Focus()
                    Exit Sub
                End If

                Dim Enregistrement As New List(Of String) From {TextNom.Text, DateCree, Date.Now.ToString("dd-MM-yyyy"), CStr(TextResume.Lines.Length)}
                Enregistrement.AddRange(TextResume.Lines)
                If Position = -1 Then
                    ListeBon.AddRange(Enregistrement)
                Else
                    ListeBon.RemoveRange(Position, CInt(ListeBon(Position + 3)) + 4)
                    ListeBon.InsertRange(Position, Enregistrement)
                End If
                Dim Dossier As New List(Of String)(Enregistrement)
                Dossier.Insert(1, DELDossierCreateur)
                Dossier.Add(CStr(TextNote.Lines.Length))
                Dossier.AddRange(TextNote.Lines)
                NewEncryption(String.Join(vbCrLf, ListeBon), Application.StartupPath & "\System\TEMP\Liste.ta")
                NewEncryption(String.Join(vbCrLf, Dossier), Application.StartupPath & "\System\TEMP\" & TextNom.Text & ".ta")

                ' Le dossier d'abord, puis la liste qui le nomme
                CreeDossier("ftp://editeur.example/DEL/", LicCompagnie)
                CreeDossier("ftp://editeur.example/DEL/" & LicCompagnie & "/", TextNom.Text)
                UpFichier(Application.StartupPath & "\System\TEMP\" & TextNom.Text & ".ta", "ftp://editeur.example/DEL/" & LicCompagnie & "/" & TextNom.Text & "/" & TextNom.Text & ".ta")
                If ErreurUP = "OK" Then
                    UpFichier(Application.StartupPath & "\System\TEMP\Liste.ta", "ftp://editeur.example/DEL/" & LicCompagnie & "/Liste.ta")
                End If
                File.Delete(Application.StartupPath & "\System\TEMP\Liste.ta")
                UnMoment.Close()
                ' Réactivée avant Close aussi : Mono ne ferme pas une fenêtre désactivée.
                Me.Enabled = True
                If ErreurUP = "OK" Then
                    Me.Close()
                    TechAssist.DELActualise()
                Else
                    MessageBox.Show("Impossible d'envoyer le dossier sur le serveur ! Veuillez réessayer plus tard.", "Erreur", MessageBoxButtons.OK, MessageBoxIcon.Error)
                    Me.Focus()
                End If
            Else
                MessageBox.Show("Le serveur est présentement hors ligne !", "Erreur", MessageBoxButtons.OK, MessageBoxIcon.Warning)
            End If
        Else
            MessageBox.Show("Vous devez inscrire le nom du dossier !", "Erreur", MessageBoxButtons.OK, MessageBoxIcon.Warning)
        End If
    End Sub
End Class
