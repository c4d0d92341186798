' Edits a vehicle database stored under System\BD\SPEC in four levels: brand, model, year and
' version. Each level has a list file read with DecryptionFichier, plus one folder or sheet file
' per entry. Selecting an entry stores it in Marque, Modele or Annee, disables its group box and
' fills the next list; the Deselect buttons walk back up, and every deeper path is built from
' these shared variables. Adds, renames and deletes edit the list box, rewrite the list file with
' NewEncryption and undo the edit on 0; folder changes and the update flag follow a return of 1.
Imports System.IO

Public Class GestionFiches
    ''' <summary>
    ''' Digits a year box accepts. The KeyPress handlers of TextAnneeDepart and TextAnneeFin let
    ''' only these and backspace through, and the import button tests the version box against the
    ''' same set.
    ''' </summary>
    Dim ClavierNum() As Char = {"1", "2", "3", "4", "5", "6", "7", "8", "9", "0"}
    ''' <summary>
    ''' Characters refused in brand, model and version names. These names become folder and file
    ''' names in the paths built below, so a / would add an extra path level.
    ''' </summary>
    Dim ClavierName() As Char = {"/"}

    ''' <summary>
    ''' Fills ListMarque with one item per line of MARQUE.ta, in file order, as returned by
    ''' DecryptionFichier. When the file is missing, the list stays empty and only an error box is
    ''' shown.
    ''' </summary>
    Private Sub GestionModele_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        'Charger la liste des marques de voitures existantes
        If File.Exists(Application.StartupPath & "\System\BD\SPEC\MARQUE.ta") Then
            'Load du fichier de "MARQUE.ta"
            Dim FilePossess As List(Of String) = DecryptionFichier(Application.StartupPath & "\System\BD\SPEC\MARQUE.ta")
            'Charger la liste des marques dans la liste
            For Ligne = 0 To FilePossess.Count - 1 'Déclaration de la boucle
                ListMarque.Items.Add(FilePossess(Ligne))
            Next
            FilePossess = Nothing
        Else
            MessageBox.Show("Erreur dans la Base de Données. Réinstaller la dernière Base de Données disponible svp ...", "Erreur", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End If
    End Sub
    ''' <summary>
    ''' Brings the TechAssist form back whenever this form closes, whatever the close reason.
    ''' </summary>
    Private Sub GestionFiches_FormClosing(sender As Object, e As FormClosingEventArgs) Handles Me.FormClosing
        TechAssist.Show()
    End Sub
    ''' <summary>
    ''' Adds the brand typed in TextMarque. Duplicates are looked for in MARQUE.ta itself, not in
    ''' the list box. On a successful write it creates the brand folder with an empty LIST.ta
    ''' inside, which BoutonMarqueSelect later requires. Every path that reaches the end clears
    ''' TextMarque and Marque, including the error ones.
    ''' </summary>
    Private Sub BoutonMarqueAjout_Click(sender As Object, e As EventArgs) Handles BoutonMarqueAjout.Click
       'Programme pour Ajouter une Marque dans la liste de la base de données
        If TextMarque.Text <> "" Then 'Si on a inscrit un nom dans la case
            ' Marque holds the typed name for the rest of the handler. It names both the list
            ' entry and the new folder.
            Marque = TextMarque.Text 'Set de la variable avec la valeur de la case
            ' MARQUE.ta must exist before any brand can be added. Without it nothing is changed
            ' and the database error is shown.
            If File.Exists(Application.StartupPath & "\System\BD\SPEC\MARQUE.ta") Then 'Vérification de la BD
                Dim FilePossess As List(Of String) = DecryptionFichier(Application.StartupPath & "\System\BD\SPEC\MARQUE.ta") 'Charger la liste des marques
                Dim Txt As String
                For Ligne = 0 To FilePossess.Count - 1
                    ' The test is exact string equality against each stored line, and a match ends
                    ' the handler before anything is written.
                    If FilePossess(Ligne) = Marque Then
                        MessageBox.Show(Marque & " est déja une marque existante !", "Erreur", MessageBoxButtons.OK, MessageBoxIcon.Warning)
                        FilePossess = Nothing
                        Marque = Nothing
                        ' This exit clears Marque but leaves the typed name in TextMarque, because
                        ' the clearing at the end of the handler is skipped.
                        Exit Sub
                    End If
                Next
                FilePossess = Nothing
                ' The new brand goes at the end of the list box, so it is also the last line of
                ' the rewritten file.
                ListMarque.Items.Add(Marque) 'Ajouter la marque à la liste boxe
                Txt = Nothing 'Vider la variable
                ' Rebuilds the file text from the list box, joining items with vbCrLf and adding
                ' none after the last. Example: items A, B, C give A vbCrLf B vbCrLf C, so reading
                ' it back yields the same three lines.
                For i As Integer = 0 To ListMarque.Items.Count - 1 'Recréer le fichier
                    If Not i = ListMarque.Items.Count - 1 Then
                        Txt = Txt & ListMarque.Items(i) & vbCrLf
                    Else
                        Txt = Txt & ListMarque.Items(i)
                    End If
                Next
                ' Only the return values 0 and 1 lead anywhere. On 0 the new brand is removed from
                ' the list box again so it matches the file; on 1 the brand folder is built.
                Dim Retour As Integer = NewEncryption(Txt, Application.StartupPath & "\System\BD\SPEC\MARQUE.ta")
                If Retour = 0 Then
                    MessageBox.Show("Impossible d'éffectuer la modification", "Erreur", MessageBoxButtons.OK, MessageBoxIcon.Error)
                    ListMarque.Items.Remove(Marque)
                ElseIf Retour = 1 Then
                    ' The folder is named exactly as typed, under SPEC beside MARQUE.ta.
                    CreeDossierIDE(Application.StartupPath & "\System\BD\SPEC\" & Marque) 'Créer le dossier de la marque dans le dossier BD
                    ' Opening and closing a StreamWriter creates an empty LIST.ta, so selecting
                    ' the new brand passes the File.Exists check instead of reporting a database
                    ' error.
                    Dim Annee As New IO.StreamWriter(Application.StartupPath & "\System\BD\SPEC\" & Marque & "\LIST.ta") : Annee.Close()
                    ' The first line of BDTypeMod.ta is set to 1 after a successful change, and
                    ' the other lines are written back unchanged. The file must already hold at
                    ' least one line, since its first element is assigned. The same three steps
                    ' close the changes throughout this form.
                    Dim UpdateBD() As String = File.ReadAllLines(Application.StartupPath & "\System\BD\Update\BDTypeMod.ta")
                    UpdateBD(0) = "1"
                    File.WriteAllLines(Application.StartupPath & "\System\BD\Update\BDTypeMod.ta", UpdateBD)
                End If
            Else
                MessageBox.Show("Erreur dans la Base de Données. Réinstaller la dernière Base de Données disponible svp ...", "Erreur", MessageBoxButtons.OK, MessageBoxIcon.Error)
            End If
        Else
            MessageBox.Show("Vous devez inscrire une marque dans la case !", "Erreur", MessageBoxButtons.OK, MessageBoxIcon.Warning)
        End If
        TextMarque.Text = ""
        Marque = Nothing
    End Sub
    ''' <summary>
    ''' Renames the selected brand to the text in TextMarque. The new name is checked against the
    ''' list box items, and the brand folder is renamed only after MARQUE.ta was rewritten.
    ''' </summary>
    Private Sub BoutonMarqueModif_Click(sender As Object, e As EventArgs) Handles BoutonMarqueModif.Click
        If ListMarque.SelectedItem <> Nothing Then 'Vérifier si on a sélectionner un élément
            If TextMarque.Text <> "" Then 'Vérifier si on a inscrit le nouveau nom de la marque
                ' Contains compares the text with the items exactly, so a name that differs only
                ' in letter case counts as new.
                If ListMarque.Items.Contains(TextMarque.Text) Then
                    MessageBox.Show(TextMarque.Text & " est déja une marque existante !", "Erreur", MessageBoxButtons.OK, MessageBoxIcon.Warning)
                    Exit Sub
                End If
                ' The old name is kept in Marque so it can be put back on failure and used to find
                ' the folder to rename.
                Marque = ListMarque.SelectedItem.ToString
                Message = MessageBox.Show("Êtes-vous certain de vouloir modifier le nom " & Marque & " pour " & TextMarque.Text & " ?", "Renommer", MessageBoxButtons.YesNo, MessageBoxIcon.Question)
                If Message = vbYes Then
                    ' The renamed entry is removed and the new name appended at the end, so it
                    ' moves to the last place. Example: A, B, C with B renamed to D become A, C,
                    ' D, and MARQUE.ta is written in that order.
                    ListMarque.Items.Remove(ListMarque.SelectedItem)
                    ListMarque.Items.Add(TextMarque.Text)
                    Dim Txt As String = Nothing
                    For i As Integer = 0 To ListMarque.Items.Count - 1 'Recréer le fichier
                        If Not i = ListMarque.Items.Count - 1 Then
                            Txt = Txt & ListMarque.Items(i) & vbCrLf
                        Else
                            Txt = Txt & ListMarque.Items(i)
                        End If
                    Next
                    Dim Retour As Integer = NewEncryption(Txt, Application.StartupPath & "\System\BD\SPEC\MARQUE.ta")
                    If Retour = 0 Then
                        MessageBox.Show("Impossible d'éffectuer la modification", "Erreur", MessageBoxButtons.OK, MessageBoxIcon.Error)
                        ' The undo puts the old name back at the end of the list, not at its
                        ' former place.
                        ListMarque.Items.Add(Marque)
                        ListMarque.Items.Remove(TextMarque.Text)
                    ElseIf Retour = 1 Then
                        ' The brand folder is renamed in two steps, first to the name OLDFILE
                        ' inside SPEC and then to the new name. Everything beneath it (models,
                        ' years and versions) moves with it.
                        My.Computer.FileSystem.RenameDirectory(Application.StartupPath & "\System\BD\SPEC\" & Marque, "OLDFILE")
                        My.Computer.FileSystem.RenameDirectory(Application.StartupPath & "\System\BD\SPEC\" & "OLDFILE", TextMarque.Text)
                        Dim UpdateBD() As String = File.ReadAllLines(Application.StartupPath & "\System\BD\Update\BDTypeMod.ta")
                        UpdateBD(0) = "1"
                        File.WriteAllLines(Application.StartupPath & "\System\BD\Update\BDTypeMod.ta", UpdateBD)
                    End If
                    TextMarque.Text = ""
                End If
                ' Marque is cleared whether or not the rename was confirmed.
                Marque = Nothing
            Else
                MessageBox.Show("Vous devez inscrire un nouveau nom de marque !", "Erreur", MessageBoxButtons.OK, MessageBoxIcon.Warning)
            End If
        Else
            MessageBox.Show("Vous devez sélectionner un marque !", "Erreur", MessageBoxButtons.OK, MessageBoxIcon.Warning)
        End If
    End Sub
    ''' <summary>
    ''' Deletes a brand. It leaves MARQUE.ta first. Its folder, with every model, year and version
    ''' beneath it, is removed only when that write returned 1. Deleting the last brand leaves Txt
    ''' as Nothing, which NewEncryption writes as an empty MARQUE.ta.
    ''' </summary>
    Private Sub BoutonMarqueSupp_Click(sender As Object, e As EventArgs) Handles BoutonMarqueSupp.Click
        If ListMarque.SelectedItem <> Nothing Then 'Vérifier si on a sélectionner un élément
            ' The name is copied into Marque before the item is removed, since the folder path and
            ' the undo both need it after the item is gone.
            Marque = ListMarque.SelectedItem.ToString
            Message = MessageBox.Show("Êtes-vous certain de vouloir supprimer : " & Marque & " ? Toutes les fichiers des modèles seront éffacé !", "Suppression", MessageBoxButtons.YesNo, MessageBoxIcon.Question)
            If Message = vbYes Then
                ' The list box loses the brand before the file is rebuilt from it; on failure the
                ' brand is appended again at the end.
                ListMarque.Items.Remove(ListMarque.SelectedItem)
                Dim Txt As String = Nothing
                For i As Integer = 0 To ListMarque.Items.Count - 1 'Recréer le fichier
                    If Not i = ListMarque.Items.Count - 1 Then
                        Txt = Txt & ListMarque.Items(i) & vbCrLf
                    Else
                        Txt = Txt & ListMarque.Items(i)
                    End If
                Next
                Dim Retour As Integer = NewEncryption(Txt, Application.StartupPath & "\System\BD\SPEC\MARQUE.ta")
                If Retour = 0 Then
                    MessageBox.Show("Impossible d'éffectuer la modification", "Erreur", MessageBoxButtons.OK, MessageBoxIcon.Error)
                    ListMarque.Items.Add(Marque)
                ElseIf Retour = 1 Then
                    SuppDossierIDE(Application.StartupPath & "\System\BD\SPEC\" & Marque)
                    Dim UpdateBD() As String = File.ReadAllLines(Application.StartupPath & "\System\BD\Update\BDTypeMod.ta")
                    UpdateBD(0) = "1"
                    File.WriteAllLines(Application.StartupPath & "\System\BD\Update\BDTypeMod.ta", UpdateBD)
                End If
            End If
            Marque = Nothing
        Else
            MessageBox.Show("Vous devez sélectionner une marque !", "Erreur", MessageBoxButtons.OK, MessageBoxIcon.Warning)
        End If
    End Sub
    ''' <summary>
    ''' Opens the model level for the selected brand. It stores the brand in Marque, locks the brand
    ''' group, unlocks the model group and lists the lines of the brand's LIST.ta. The model list is
    ''' only appended to here, never cleared first.
    ''' </summary>
    Private Sub BoutonMarqueSelect_Click(sender As Object, e As EventArgs) Handles BoutonMarqueSelect.Click
        If ListMarque.SelectedItem <> Nothing Then 'Vérifier si on a sélectionner un élément
            Marque = ListMarque.SelectedItem.ToString
            ' A brand folder without LIST.ta stops here with the groups unchanged, though Marque
            ' keeps the selected name.
            If File.Exists(Application.StartupPath & "\System\BD\SPEC\" & Marque & "\LIST.ta") Then
                LabelSelectMarque.Text = "Marque : " & Marque
                GroupMarque.Enabled = False
                GroupModele.Enabled = True
                ' Each line of LIST.ta becomes one model item, in file order.
                Dim FilePossess As List(Of String) = DecryptionFichier(Application.StartupPath & "\System\BD\SPEC\" & Marque & "\LIST.ta")
                For Ligne = 0 To FilePossess.Count - 1
                    ListModele.Items.Add(FilePossess(Ligne))
                Next
                FilePossess = Nothing
            Else
                MessageBox.Show("Erreur dans la Base de Données. Réinstaller la dernière Base de Données disponible svp ...", "Erreur", MessageBoxButtons.OK, MessageBoxIcon.Error)
            End If
        Else
            MessageBox.Show("Vous devez sélectionner une marque !", "Erreur", MessageBoxButtons.OK, MessageBoxIcon.Warning)
        End If
    End Sub
    ''' <summary>
    ''' Walks back from the model level to the brand level and resets Modele. Marque keeps its value
    ''' until another brand is selected.
    ''' </summary>
    Private Sub BoutonModeleDeselect_Click(sender As Object, e As EventArgs) Handles BoutonModeleDeselect.Click
        TextModele.Clear()
        GroupMarque.Enabled = True
        GroupModele.Enabled = False
        LabelSelectMarque.Text = "Marque : "
        ' Clearing here is required because selecting a brand appends to ListModele without
        ' emptying it.
        ListModele.Items.Clear()
        Modele = Nothing
    End Sub
    ''' <summary>
    ''' Adds a model under the brand held in Marque, one level down from the brand addition. It
    ''' checks LIST.ta for duplicates, appends to the list box and rewrites LIST.ta. On success it
    ''' creates the model folder with an empty ANNEE.ta.
    ''' </summary>
    Private Sub BoutonModeleAjout_Click(sender As Object, e As EventArgs) Handles BoutonModeleAjout.Click
        If TextModele.Text <> "" Then 'Si on a inscrit un nom dans la case
            Modele = TextModele.Text 'Set de la variable avec la valeur de la case
            'Vérifie si le fichier "LIST.ta" de la marque existe
            If File.Exists(Application.StartupPath & "\System\BD\SPEC\" & Marque & "\LIST.ta") Then
                Dim FilePossess As List(Of String) = DecryptionFichier(Application.StartupPath & "\System\BD\SPEC\" & Marque & "\LIST.ta") 'Charger la liste des modèles
                For Ligne = 0 To FilePossess.Count - 1
                    If FilePossess(Ligne) = Modele Then
                        MessageBox.Show(Modele & " est déja un modèle existant !", "Erreur", MessageBoxButtons.OK, MessageBoxIcon.Warning)
                        FilePossess = Nothing
                        Modele = Nothing
                        Exit Sub
                    End If
                Next
                FilePossess = Nothing
                ' The model is appended to the end of the list box, so the rewritten LIST.ta keeps
                ' models in the order they were added.
                ListModele.Items.Add(Modele) 'Ajouter le modèle à la liste boxe
                Dim Txt As String = Nothing  'Vider la variable
                For i As Integer = 0 To ListModele.Items.Count - 1 'Recréer le fichier
                    If Not i = ListModele.Items.Count - 1 Then
                        Txt = Txt & ListModele.Items(i) & vbCrLf
                    Else
                        Txt = Txt & ListModele.Items(i)
                    End If
                Next
                ' Only the current brand's LIST.ta is rewritten, and the model folder is made only
                ' after a return of 1.
                Dim Retour As Integer = NewEncryption(Txt, Application.StartupPath & "\System\BD\SPEC\" & Marque & "\LIST.ta")
                If Retour = 0 Then
                    MessageBox.Show("Impossible d'éffectuer la modification", "Erreur", MessageBoxButtons.OK, MessageBoxIcon.Error)
                    ListModele.Items.Remove(Modele)
                ElseIf Retour = 1 Then
                    CreeDossierIDE(Application.StartupPath & "\System\BD\SPEC\" & Marque & "\" & Modele) 'Créer le dossier du modèle dans le dossier BD
                    ' The empty ANNEE.ta lets BoutonModeleSelect and the model double-click open
                    ' the new model without an error.
                    Dim Annee As New IO.StreamWriter(Application.StartupPath & "\System\BD\SPEC\" & Marque & "\" & Modele & "\ANNEE.ta") : Annee.Close()
                    Dim UpdateBD() As String = File.ReadAllLines(Application.StartupPath & "\System\BD\Update\BDTypeMod.ta")
                    UpdateBD(0) = "1"
                    File.WriteAllLines(Application.StartupPath & "\System\BD\Update\BDTypeMod.ta", UpdateBD)
                End If
            Else
                MessageBox.Show("Erreur dans la Base de Données. Réinstaller la dernière Base de Données disponible svp ...", "Erreur", MessageBoxButtons.OK, MessageBoxIcon.Error)
            End If
        Else
            MessageBox.Show("Vous devez inscrire un modèle dans la case !", "Erreur", MessageBoxButtons.OK, MessageBoxIcon.Warning)
        End If
        TextModele.Text = ""
        Modele = Nothing
    End Sub
    ''' <summary>
    ''' Renames the selected model within the current brand, as the brand rename does. The list box
    ''' changes first, LIST.ta is rewritten, then the model folder moves through OLDFILE to the new
    ''' name.
    ''' </summary>
    Private Sub BoutonModeleModif_Click(sender As Object, e As EventArgs) Handles BoutonModeleModif.Click
        If ListModele.SelectedItem <> Nothing Then
            If TextModele.Text <> "" Then 'Vérifier si on a inscrit le nouveau nom du modèle
                ' As with brands, a name that differs only in letter case passes this test.
                If ListModele.Items.Contains(TextModele.Text) Then
                    MessageBox.Show(TextModele.Text & " est déja un modèle existant !", "Erreur", MessageBoxButtons.OK, MessageBoxIcon.Warning)
                    Exit Sub
                End If
                Modele = ListModele.SelectedItem.ToString
                Message = MessageBox.Show("Êtes-vous certain de vouloir modifier le nom " & Modele & " pour " & TextModele.Text & " ?", "Renommer", MessageBoxButtons.YesNo, MessageBoxIcon.Question)
                If Message = vbYes Then
                    ListModele.Items.Remove(ListModele.SelectedItem)
                    ' The renamed model moves to the end of the list box and of LIST.ta.
                    ListModele.Items.Add(TextModele.Text)
                    Dim Txt As String = Nothing
                    For i As Integer = 0 To ListModele.Items.Count - 1 'Recréer le fichier
                        If Not i = ListModele.Items.Count - 1 Then
                            Txt = Txt & ListModele.Items(i) & vbCrLf
                        Else
                            Txt = Txt & ListModele.Items(i)
                        End If
                    Next
                    Dim Retour As Integer = NewEncryption(Txt, Application.StartupPath & "\System\BD\SPEC\" & Marque & "\LIST.ta")
                    If Retour = 0 Then
                        MessageBox.Show("Impossible d'éffectuer la modification", "Erreur", MessageBoxButtons.OK, MessageBoxIcon.Error)
                        ListModele.Items.Add(Modele)
                        ListModele.Items.Remove(TextModele.Text)
                    ElseIf Retour = 1 Then
                        ' The intermediate OLDFILE folder sits inside the brand folder, beside the
                        ' other models.
                        My.Computer.FileSystem.RenameDirectory(Application.StartupPath & "\System\BD\SPEC\" & Marque & "\" & Modele, "OLDFILE")
                        My.Computer.FileSystem.RenameDirectory(Application.StartupPath & "\System\BD\SPEC\" & Marque & "\" & "OLDFILE", TextModele.Text.ToString)
                        Dim UpdateBD() As String = File.ReadAllLines(Application.StartupPath & "\System\BD\Update\BDTypeMod.ta")
                        UpdateBD(0) = "1"
                        File.WriteAllLines(Application.StartupPath & "\System\BD\Update\BDTypeMod.ta", UpdateBD)
                    End If
                    TextModele.Text = ""
                End If
                Modele = Nothing
            Else
                MessageBox.Show("Vous devez inscrire un nouveau nom de modèle !", "Erreur", MessageBoxButtons.OK, MessageBoxIcon.Warning)
            End If
        Else
            MessageBox.Show("Vous devez sélectionner un modèle !", "Erreur", MessageBoxButtons.OK, MessageBoxIcon.Warning)
        End If
    End Sub
    ''' <summary>
    ''' Same as BoutonMarqueSelect for a double-click, except that with nothing selected it does
    ''' nothing instead of warning.
    ''' </summary>
    Private Sub ListMarque_MouseDoubleClick(sender As Object, e As EventArgs) Handles ListMarque.DoubleClick
        If ListMarque.SelectedItem <> Nothing Then 'Vérifier si on a sélectionner un élément
            Marque = ListMarque.SelectedItem.ToString
            If File.Exists(Application.StartupPath & "\System\BD\SPEC\" & Marque & "\LIST.ta") Then
                LabelSelectMarque.Text = "Marque : " & Marque
                GroupMarque.Enabled = False
                GroupModele.Enabled = True
                Dim FilePossess As List(Of String) = DecryptionFichier(Application.StartupPath & "\System\BD\SPEC\" & Marque & "\LIST.ta")
                For Ligne = 0 To FilePossess.Count - 1
                    ListModele.Items.Add(FilePossess(Ligne))
                Next
                FilePossess = Nothing
            Else
                MessageBox.Show("Erreur dans la Base de Données. Réinstaller la dernière Base de Données disponible svp ...", "Erreur", MessageBoxButtons.OK, MessageBoxIcon.Error)
            End If
        End If
    End Sub
    ''' <summary>
    ''' Deletes the selected model from LIST.ta. Once that write returned 1, the model folder is
    ''' passed to SuppDossierIDE. When the write fails, the model is appended back at the end of the
    ''' list box.
    ''' </summary>
    Private Sub BoutonModeleSupp_Click(sender As Object, e As EventArgs) Handles BoutonModeleSupp.Click
        If ListModele.SelectedItem <> Nothing Then
            Modele = ListModele.SelectedItem.ToString
            Message = MessageBox.Show("Êtes-vous certain de vouloir supprimer : " & Modele & " ? Toutes les fichiers des années seront éffacé !", "Suppression", MessageBoxButtons.YesNo, MessageBoxIcon.Question)
            If Message = vbYes Then
                ' The removed model is gone from the list box before the file is rebuilt, so Txt
                ' holds only the remaining models; with none left it stays Nothing.
                ListModele.Items.Remove(ListModele.SelectedItem)
                Dim Txt As String = Nothing
                For i As Integer = 0 To ListModele.Items.Count - 1 'Recréer le fichier
                    If Not i = ListModele.Items.Count - 1 Then
                        Txt = Txt & ListModele.Items(i) & vbCrLf
                    Else
                        Txt = Txt & ListModele.Items(i)
                    End If
                Next
                Dim Retour As Integer = NewEncryption(Txt, Application.StartupPath & "\System\BD\SPEC\" & Marque & "\LIST.ta")
                If Retour = 0 Then
                    MessageBox.Show("Impossible d'éffectuer la modification", "Erreur", MessageBoxButtons.OK, MessageBoxIcon.Error)
                    ListModele.Items.Add(Modele)
                ElseIf Retour = 1 Then
                    ' The folder path uses the removed name kept in Modele.
                    SuppDossierIDE(Application.StartupPath & "\System\BD\SPEC\" & Marque & "\" & Modele)
                    Dim UpdateBD() As String = File.ReadAllLines(Application.StartupPath & "\System\BD\Update\BDTypeMod.ta")
                    UpdateBD(0) = "1"
                    File.WriteAllLines(Application.StartupPath & "\System\BD\Update\BDTypeMod.ta", UpdateBD)
                End If
            End If
            Modele = Nothing
        Else
            MessageBox.Show("Vous devez sélectionner un modèle !", "Erreur", MessageBoxButtons.OK, MessageBoxIcon.Warning)
        End If
    End Sub
    ''' <summary>
    ''' Opens the year level for the selected model. It stores Modele, locks the model group,
    ''' unlocks the year group and appends ANNEE.ta's lines to ListAnnee, which BoutonAnneeDeselect
    ''' empties on the way back.
    ''' </summary>
    Private Sub BoutonModeleSelect_Click(sender As Object, e As EventArgs) Handles BoutonModeleSelect.Click
        If ListModele.SelectedItem <> Nothing Then 'Vérifier si on a sélectionner un élément
            Modele = ListModele.SelectedItem.ToString
            ' The path needs both Marque and Modele, which come from the brand and model
            ' selections made in that order.
            If File.Exists(Application.StartupPath & "\System\BD\SPEC\" & Marque & "\" & Modele & "\ANNEE.ta") Then
                LabelSelectModele.Text = "Modèle : " & Modele
                GroupModele.Enabled = False
                GroupAnnee.Enabled = True
                ' Each line of ANNEE.ta becomes one item, appended after whatever the list already
                ' holds.
                Dim FilePossess As List(Of String) = DecryptionFichier(Application.StartupPath & "\System\BD\SPEC\" & Marque & "\" & Modele & "\ANNEE.ta")
                For Ligne = 0 To FilePossess.Count - 1
                    ListAnnee.Items.Add(FilePossess(Ligne))
                Next
                FilePossess = Nothing
            Else
                MessageBox.Show("Erreur dans la Base de Données. Réinstaller la dernière Base de Données disponible svp ...", "Erreur", MessageBoxButtons.OK, MessageBoxIcon.Error)
            End If
        Else
            MessageBox.Show("Vous devez sélectionner un modèle !", "Erreur", MessageBoxButtons.OK, MessageBoxIcon.Warning)
        End If
    End Sub
    ''' <summary>
    ''' Walks back from the year level to the model level, clearing both year boxes and ListAnnee
    ''' and resetting Annee; Modele keeps its value.
    ''' </summary>
    Private Sub BoutonAnneeDeselect_Click(sender As Object, e As EventArgs) Handles BoutonAnneeDeselect.Click
        TextAnneeDepart.Clear()
        TextAnneeFin.Clear()
        GroupModele.Enabled = True
        GroupAnnee.Enabled = False
        LabelSelectModele.Text = "Modèle : "
        ListAnnee.Items.Clear()
        Annee = Nothing
    End Sub
    ''' <summary>
    ''' Double-click form of BoutonModeleSelect; with no selection it does nothing.
    ''' </summary>
    Private Sub ListModele_MouseDoubleClick(sender As Object, e As EventArgs) Handles ListModele.DoubleClick
        If ListModele.SelectedItem <> Nothing Then 'Vérifier si on a sélectionner un élément
            Modele = ListModele.SelectedItem.ToString
            If File.Exists(Application.StartupPath & "\System\BD\SPEC\" & Marque & "\" & Modele & "\ANNEE.ta") Then
                LabelSelectModele.Text = "Modèle : " & Modele
                GroupModele.Enabled = False
                GroupAnnee.Enabled = True
                Dim FilePossess As List(Of String) = DecryptionFichier(Application.StartupPath & "\System\BD\SPEC\" & Marque & "\" & Modele & "\ANNEE.ta")
                For Ligne = 0 To FilePossess.Count - 1
                    ListAnnee.Items.Add(FilePossess(Ligne))
                Next
                FilePossess = Nothing
            Else
                MessageBox.Show("Erreur dans la Base de Données. Réinstaller la dernière Base de Données disponible svp ...", "Erreur", MessageBoxButtons.OK, MessageBoxIcon.Error)
            End If
        End If
    End Sub
    ''' <summary>
    ''' Adds one year or a range of years to the selected model. With only the start box filled it
    ''' works like the brand and model additions. With both boxes filled it adds every year from
    ''' start to end that ANNEE.ta lacks, creating each year's folder during the loop, and writes
    ''' ANNEE.ta once at the end. Each new year folder gets empty VERSION.ta, PNEUSLIST.ta and
    ''' ACSPEC.ta files.
    ''' </summary>
    Private Sub BoutonAnneeAjouter_Click(sender As Object, e As EventArgs) Handles BoutonAnneeAjouter.Click
        If TextAnneeDepart.Text <> "" Then 'Si on a inscrit une année dans la case
            If TextAnneeFin.Text = "" Then 'Si on n'a qu'une seul année à ajouter
                ' AnneeDepart holds the start box text, and the duplicate test below compares it
                ' with each line of ANNEE.ta.
                AnneeDepart = TextAnneeDepart.Text
                ' The year can only be added when the model's ANNEE.ta exists, as it does once the
                ' model was added.
                If File.Exists(Application.StartupPath & "\System\BD\SPEC\" & Marque & "\" & Modele & "\ANNEE.ta") Then
                    Dim FilePossess As List(Of String) = DecryptionFichier(Application.StartupPath & "\System\BD\SPEC\" & Marque & "\" & Modele & "\ANNEE.ta") 'Charger la liste des années
                    For Ligne = 0 To FilePossess.Count - 1
                        If FilePossess(Ligne) = AnneeDepart Then
                            MessageBox.Show(AnneeDepart & " est déja inscrit !", "Erreur", MessageBoxButtons.OK, MessageBoxIcon.Warning)
                            FilePossess = Nothing
                            ' This exit keeps the typed year in its box.
                            Exit Sub
                        End If
                    Next
                    FilePossess = Nothing
                    ' The typed year goes at the end of the list box, not in numeric order, so
                    ' ANNEE.ta keeps years in the order they were added.
                    ListAnnee.Items.Add(AnneeDepart) 'Ajouter l'année à la liste boxe
                    Dim Txt As String = Nothing  'Vider la variable
                    For i As Integer = 0 To ListAnnee.Items.Count - 1 'Recréer le fichier
                        If Not i = ListAnnee.Items.Count - 1 Then
                            Txt = Txt & ListAnnee.Items(i) & vbCrLf
                        Else
                            Txt = Txt & ListAnnee.Items(i)
                        End If
                    Next
                    ' ANNEE.ta is rewritten with all years. The folder and its three files follow
                    ' only on 1; on 0 the new year leaves the list box again.
                    Dim Retour As Integer = NewEncryption(Txt, Application.StartupPath & "\System\BD\SPEC\" & Marque & "\" & Modele & "\ANNEE.ta")
                    If Retour = 0 Then
                        MessageBox.Show("Impossible d'éffectuer la modification", "Erreur", MessageBoxButtons.OK, MessageBoxIcon.Error)
                        ListAnnee.Items.Remove(AnneeDepart)
                    ElseIf Retour = 1 Then
                        ' The year folder is named by the typed text, inside the model folder.
                        CreeDossierIDE(Application.StartupPath & "\System\BD\SPEC\" & Marque & "\" & Modele & "\" & AnneeDepart) 'Créer le dossier de l'année dans le dossier BD
                        ' These empty files are what later steps look for: BoutonAnneeSelect needs
                        ' VERSION.ta to open the year, and the import checks all three in a source
                        ' year.
                        Dim VersionList As New IO.StreamWriter(Application.StartupPath & "\System\BD\SPEC\" & Marque & "\" & Modele & "\" & AnneeDepart & "\VERSION.ta") : VersionList.Close() 'Créer le fichier vide
                        Dim PneusList As New IO.StreamWriter(Application.StartupPath & "\System\BD\SPEC\" & Marque & "\" & Modele & "\" & AnneeDepart & "\PNEUSLIST.ta") : PneusList.Close()
                        Dim ACSPEC As New IO.StreamWriter(Application.StartupPath & "\System\BD\SPEC\" & Marque & "\" & Modele & "\" & AnneeDepart & "\ACSPEC.ta") : ACSPEC.Close()
                        TextAnneeDepart.Text = ""
                        Dim UpdateBD() As String = File.ReadAllLines(Application.StartupPath & "\System\BD\Update\BDTypeMod.ta")
                        UpdateBD(0) = "1"
                        File.WriteAllLines(Application.StartupPath & "\System\BD\Update\BDTypeMod.ta", UpdateBD)
                    End If
                Else
                    MessageBox.Show("Erreur dans la Base de Données. Réinstaller la dernière Base de Données disponible svp ...", "Erreur", MessageBoxButtons.OK, MessageBoxIcon.Error)
                End If
            Else 'Si on a inscrit deux année
                ' The two texts are compared as strings, not numbers. For two four-digit years
                ' this matches numeric order: 2010 against 2015 passes, while equal years or a
                ' start after the end show the warning below.
                If TextAnneeDepart.Text < TextAnneeFin.Text Then 'Vérifie si la deuxième année inscrite est plus GRANDE
                    AnneeDepart = TextAnneeDepart.Text : AnneeFin = TextAnneeFin.Text 'Défini les variables de base
                    If File.Exists(Application.StartupPath & "\System\BD\SPEC\" & Marque & "\" & Modele & "\ANNEE.ta") Then
                        ' Texte is a flag per year: 0 when the year is new, 1 when ANNEE.ta
                        ' already lists it. Ajoutees records the years this click created so that
                        ' a failed write can take them back.
                        Dim i, Texte, Retour As Integer
                        Dim Txt As String
                        Dim Ajoutees As New List(Of Integer)
                        ' AnneeDepart and AnneeFin are taken as numbers here, so the loop runs
                        ' over every year in between. Example: 2010 to 2012 with 2011 already
                        ' listed adds 2010 and 2012 and warns once for 2011.
                        For i = AnneeDepart To AnneeFin
                            ' ANNEE.ta is read again for each year but only written after the
                            ' loop, so each pass sees the same stored list. A year counts as a
                            ' duplicate only if it was saved before this click.
                            Dim FilePossess As List(Of String) = DecryptionFichier(Application.StartupPath & "\System\BD\SPEC\" & Marque & "\" & Modele & "\ANNEE.ta") 'Charger la liste des années
                            Texte = 0
                            For Ligne = 0 To FilePossess.Count - 1
                                ' The stored line is compared with the Integer i. The warning
                                ' appears for each year already listed, and the loop goes on with
                                ' the next year.
                                If FilePossess(Ligne) = i Then
                                    MessageBox.Show(i & " est déja inscrit !", "Erreur", MessageBoxButtons.OK, MessageBoxIcon.Warning)
                                    Texte = 1
                                End If
                            Next
                            If Texte = 0 Then
                                ListAnnee.Items.Add(i) 'Ajouter l'année à la liste boxe
                                ' Unlike the single-year case, each new year's folder and files
                                ' are made inside the loop, before ANNEE.ta is written; Ajoutees
                                ' keeps their numbers for the failure branch.
                                Ajoutees.Add(i)
                                CreeDossierIDE(Application.StartupPath & "\System\BD\SPEC\" & Marque & "\" & Modele & "\" & i) 'Créer le dossier de l'année dans le dossier BD
                                Dim VersionList As New IO.StreamWriter(Application.StartupPath & "\System\BD\SPEC\" & Marque & "\" & Modele & "\" & i & "\VERSION.ta") : VersionList.Close() 'Créer le fichier vide
                                Dim PneusList As New IO.StreamWriter(Application.StartupPath & "\System\BD\SPEC\" & Marque & "\" & Modele & "\" & i & "\PNEUSLIST.ta") : PneusList.Close()
                                Dim ACSPEC As New IO.StreamWriter(Application.StartupPath & "\System\BD\SPEC\" & Marque & "\" & Modele & "\" & i & "\ACSPEC.ta") : ACSPEC.Close()
                            End If
                        Next
                        ' If every year in the range was already listed, this rebuilds the same
                        ' list and the file is rewritten unchanged.
                        For j As Integer = 0 To ListAnnee.Items.Count - 1 'Recréer le fichier
                            If Not j = ListAnnee.Items.Count - 1 Then
                                Txt = Txt & ListAnnee.Items(j) & vbCrLf
                            Else
                                Txt = Txt & ListAnnee.Items(j)
                            End If
                        Next
                        ' One write covers all years of the range: either every new year enters
                        ' ANNEE.ta, or on 0 none does.
                        Retour = NewEncryption(Txt, Application.StartupPath & "\System\BD\SPEC\" & Marque & "\" & Modele & "\ANNEE.ta")
                        If Retour = 0 Then
                            MessageBox.Show("Impossible d'éffectuer la modification", "Erreur", MessageBoxButtons.OK, MessageBoxIcon.Error)
                            ' The years of this click leave the list box and their folders go.
                            For Each a In Ajoutees
                                ListAnnee.Items.Remove(a)
                                SuppDossierIDE(Application.StartupPath & "\System\BD\SPEC\" & Marque & "\" & Modele & "\" & a)
                            Next
                        ElseIf Retour = 1 Then
                            Dim UpdateBD() As String = File.ReadAllLines(Application.StartupPath & "\System\BD\Update\BDTypeMod.ta")
                            UpdateBD(0) = "1"
                            File.WriteAllLines(Application.StartupPath & "\System\BD\Update\BDTypeMod.ta", UpdateBD)
                        End If
                        TextAnneeDepart.Text = ""
                        TextAnneeFin.Text = ""
                    Else
                        MessageBox.Show("Erreur dans la Base de Données. Réinstaller la dernière Base de Données disponible svp ...", "Erreur", MessageBoxButtons.OK, MessageBoxIcon.Error)
                    End If
                Else
                    MessageBox.Show("Vérifier les années inscrite dans les cases !", "Erreur", MessageBoxButtons.OK, MessageBoxIcon.Warning)
                End If
            End If
        Else
            MessageBox.Show("Vous devez inscrire un modèle dans la case !", "Erreur", MessageBoxButtons.OK, MessageBoxIcon.Warning)
        End If
        TextModele.Text = ""
    End Sub
    ''' <summary>
    ''' Renames the selected year. The new year typed in TextAnneeDepart replaces it in the list box
    ''' and in ANNEE.ta. The year folder then goes through OLDFILE to the new name, taking its
    ''' versions and files with it.
    ''' </summary>
    Private Sub BoutonAnneeModif_Click(sender As Object, e As EventArgs) Handles BoutonAnneeModif.Click
        If ListAnnee.SelectedItem <> Nothing Then
            ' The new year is read from the start box only; the end box plays no part in a rename.
            If TextAnneeDepart.Text <> "" Then 'Vérifier si on a inscrit la nouvelle année
                ' FindStringExact reads the years added as numbers by a range as well.
                If ListAnnee.FindStringExact(TextAnneeDepart.Text) >= 0 Then
                    MessageBox.Show(TextAnneeDepart.Text & " est déja inscrit !", "Erreur", MessageBoxButtons.OK, MessageBoxIcon.Warning)
                    Exit Sub
                End If
                Message = MessageBox.Show("Êtes-vous certain de vouloir modifier l'année " & Annee & " pour " & TextAnneeDepart.Text & " ?", "Renommer", MessageBoxButtons.YesNo, MessageBoxIcon.Question)
                If Message = vbYes Then
                    ' Annee takes the selected year's text only once the user confirmed. It is
                    ' used both to restore the list box and to find the folder to rename.
                    Annee = ListAnnee.SelectedItem.ToString
                    ListAnnee.Items.Remove(ListAnnee.SelectedItem)
                    ' The new year is appended as text at the end of the list box and so at the
                    ' end of ANNEE.ta.
                    ListAnnee.Items.Add(TextAnneeDepart.Text)
                    Dim Txt As String = Nothing
                    For i As Integer = 0 To ListAnnee.Items.Count - 1 'Recréer le fichier
                        If Not i = ListAnnee.Items.Count - 1 Then
                            Txt = Txt & ListAnnee.Items(i) & vbCrLf
                        Else
                            Txt = Txt & ListAnnee.Items(i)
                        End If
                    Next
                    Dim Retour As Integer = NewEncryption(Txt, Application.StartupPath & "\System\BD\SPEC\" & Marque & "\" & Modele & "\ANNEE.ta")
                    If Retour = 0 Then
                        MessageBox.Show("Impossible d'éffectuer la modification", "Erreur", MessageBoxButtons.OK, MessageBoxIcon.Error)
                        ListAnnee.Items.Add(Annee)
                        ListAnnee.Items.Remove(TextAnneeDepart.Text)
                    ElseIf Retour = 1 Then
                        ' The year folder is found by the selected item's text, which matches the
                        ' folder name made when the year was added.
                        My.Computer.FileSystem.RenameDirectory(Application.StartupPath & "\System\BD\SPEC\" & Marque & "\" & Modele & "\" & Annee, "OLDFILE")
                        My.Computer.FileSystem.RenameDirectory(Application.StartupPath & "\System\BD\SPEC\" & Marque & "\" & Modele & "\" & "OLDFILE", TextAnneeDepart.Text)
                        Dim UpdateBD() As String = File.ReadAllLines(Application.StartupPath & "\System\BD\Update\BDTypeMod.ta")
                        UpdateBD(0) = "1"
                        File.WriteAllLines(Application.StartupPath & "\System\BD\Update\BDTypeMod.ta", UpdateBD)
                    End If
                    TextAnneeDepart.Text = ""
                    TextAnneeFin.Text = ""
                End If
                ' Annee is cleared on both answers, so a year must be selected again before any
                ' version action uses it.
                Annee = Nothing
            Else
                MessageBox.Show("Vous devez inscrire une nouvelle année !", "Erreur", MessageBoxButtons.OK, MessageBoxIcon.Warning)
            End If
        Else
            MessageBox.Show("Vous devez sélectionner une année !", "Erreur", MessageBoxButtons.OK, MessageBoxIcon.Warning)
        End If
    End Sub
    ''' <summary>
    ''' Lets through only the ten digits and backspace (character code 8). Any other key is marked
    ''' handled and never reaches the box.
    ''' </summary>
    Private Sub TextAnneeDepart_KeyPress(sender As Object, e As KeyPressEventArgs) Handles TextAnneeDepart.KeyPress
        'Pour éviter d'écrire autre chose qu'une année dans la case
        If (Not ClavierNum.Contains(e.KeyChar)) And (Not Asc(e.KeyChar) = 8) Then
            e.Handled = True
        End If
    End Sub
    ''' <summary>
    ''' Same filter for the end year of a range.
    ''' </summary>
    Private Sub TextAnneeFin_KeyPress(sender As Object, e As KeyPressEventArgs) Handles TextAnneeFin.KeyPress
        'Pour éviter d'écrire autre chose qu'une année dans la case
        If (Not ClavierNum.Contains(e.KeyChar)) And (Not Asc(e.KeyChar) = 8) Then
            e.Handled = True
        End If
    End Sub
    ''' <summary>
    ''' Deletes the selected year from ANNEE.ta. After a write that returned 1, the year folder is
    ''' passed to SuppDossierIDE. A failed write appends the year back at the end of the list box.
    ''' </summary>
    Private Sub BoutonAnneeSupp_Click(sender As Object, e As EventArgs) Handles BoutonAnneeSupp.Click
        If ListAnnee.SelectedItem <> Nothing Then
            ' The item's text is used, so Integer items from a range are handled the same way as
            ' typed ones.
            Annee = ListAnnee.SelectedItem.ToString
            Message = MessageBox.Show("Êtes-vous certain de vouloir supprimer l'année " & Annee & " ? Toutes les fichiers des versions seront éffacé !", "Suppression", MessageBoxButtons.YesNo, MessageBoxIcon.Question)
            If Message = vbYes Then
                ' The year leaves the list box first, and ANNEE.ta is rebuilt from the remaining
                ' items.
                ListAnnee.Items.Remove(ListAnnee.SelectedItem)
                Dim Txt As String = Nothing
                For i As Integer = 0 To ListAnnee.Items.Count - 1 'Recréer le fichier
                    If Not i = ListAnnee.Items.Count - 1 Then
                        Txt = Txt & ListAnnee.Items(i) & vbCrLf
                    Else
                        Txt = Txt & ListAnnee.Items(i)
                    End If
                Next
                Dim Retour As Integer = NewEncryption(Txt, Application.StartupPath & "\System\BD\SPEC\" & Marque & "\" & Modele & "\\ANNEE.ta")
                If Retour = 0 Then
                    MessageBox.Show("Impossible d'éffectuer la modification", "Erreur", MessageBoxButtons.OK, MessageBoxIcon.Error)
                    ListAnnee.Items.Add(Annee)
                ElseIf Retour = 1 Then
                    SuppDossierIDE(Application.StartupPath & "\System\BD\SPEC\" & Marque & "\" & Modele & "\" & Annee)
                    Dim UpdateBD() As String = File.ReadAllLines(Application.StartupPath & "\System\BD\Update\BDTypeMod.ta")
                    UpdateBD(0) = "1"
                    File.WriteAllLines(Application.StartupPath & "\System\BD\Update\BDTypeMod.ta", UpdateBD)
                End If
            End If
            Annee = Nothing
        Else
            MessageBox.Show("Vous devez sélectionner une année !", "Erreur", MessageBoxButtons.OK, MessageBoxIcon.Warning)
        End If
    End Sub
    ''' <summary>
    ''' Opens the version level for the selected year. It stores Annee, locks the year group,
    ''' unlocks the version group and appends the year's VERSION.ta lines to ListVersion, which
    ''' BoutonVersionDeselect empties.
    ''' </summary>
    Private Sub BoutonAnneeSelect_Click(sender As Object, e As EventArgs) Handles BoutonAnneeSelect.Click
        If ListAnnee.SelectedItem <> Nothing Then
            Annee = ListAnnee.SelectedItem.ToString
            ' Only VERSION.ta is required to open a year; PNEUSLIST.ta and ACSPEC.ta are looked
            ' for by the import.
            If File.Exists(Application.StartupPath & "\System\BD\SPEC\" & Marque & "\" & Modele & "\" & Annee & "\VERSION.ta") Then
                LabelSelectAnnee.Text = "Année : " & Annee
                GroupAnnee.Enabled = False
                GroupVersion.Enabled = True
                Dim FilePossess As List(Of String) = DecryptionFichier(Application.StartupPath & "\System\BD\SPEC\" & Marque & "\" & Modele & "\" & Annee & "\VERSION.ta")
                For Ligne = 0 To FilePossess.Count - 1
                    ListVersion.Items.Add(FilePossess(Ligne))
                Next
                FilePossess = Nothing
            Else
                MessageBox.Show("Erreur dans la Base de Données. Réinstaller la dernière Base de Données disponible svp ...", "Erreur", MessageBoxButtons.OK, MessageBoxIcon.Error)
            End If
        Else
            MessageBox.Show("Vous devez sélectionner une année !", "Erreur", MessageBoxButtons.OK, MessageBoxIcon.Warning)
        End If
    End Sub
    ''' <summary>
    ''' Double-click form of BoutonAnneeSelect; nothing happens without a selection.
    ''' </summary>
    Private Sub ListAnnee_MouseDoubleClick(sender As Object, e As EventArgs) Handles ListAnnee.DoubleClick
        If ListAnnee.SelectedItem <> Nothing Then 'Vérifier si on a sélectionner un élément
            Annee = ListAnnee.SelectedItem.ToString
            If File.Exists(Application.StartupPath & "\System\BD\SPEC\" & Marque & "\" & Modele & "\" & Annee & "\VERSION.ta") Then
                LabelSelectAnnee.Text = "Année : " & Annee
                GroupAnnee.Enabled = False
                GroupVersion.Enabled = True
                Dim FilePossess As List(Of String) = DecryptionFichier(Application.StartupPath & "\System\BD\SPEC\" & Marque & "\" & Modele & "\" & Annee & "\VERSION.ta")
                For Ligne = 0 To FilePossess.Count - 1
                    ListVersion.Items.Add(FilePossess(Ligne))
                Next
                FilePossess = Nothing
            Else
                MessageBox.Show("Erreur dans la Base de Données. Réinstaller la dernière Base de Données disponible svp ...", "Erreur", MessageBoxButtons.OK, MessageBoxIcon.Error)
            End If
        End If
    End Sub
    ''' <summary>
    ''' Adds a version to the selected year. After VERSION.ta was rewritten with the new name, it
    ''' creates a sheet named after the version in the year folder, built from a fixed template of
    ''' oil sections with N / D placeholders.
    ''' </summary>
    Private Sub BoutonVersionAjout_Click(sender As Object, e As EventArgs) Handles BoutonVersionAjout.Click
        If TextVersion.Text <> "" Then
            ' Version keeps the typed name for the duplicate test, the list box and the sheet file
            ' name.
            Version = TextVersion.Text
            'Vérifier si le fichier "VERSION.ta" existe
            If File.Exists(Application.StartupPath & "\System\BD\SPEC\" & Marque & "\" & Modele & "\" & Annee & "\VERSION.ta") Then
                Dim FilePossess As List(Of String) = DecryptionFichier(Application.StartupPath & "\System\BD\SPEC\" & Marque & "\" & Modele & "\" & Annee & "\VERSION.ta")
                Dim Txt As String
                For Ligne = 0 To FilePossess.Count - 1
                    If FilePossess(Ligne) = Version Then
                        MessageBox.Show(Version & " est déja une version existante !", "Erreur", MessageBoxButtons.OK, MessageBoxIcon.Warning)
                        FilePossess = Nothing
                        TextVersion.Text = ""
                        Version = Nothing
                        ' A duplicate clears both the version box and Version before leaving,
                        ' unlike the brand and model additions, which keep the typed text.
                        Exit Sub
                    End If
                Next
                FilePossess = Nothing
                ' The new version goes at the end of the list box and so at the end of VERSION.ta.
                ListVersion.Items.Add(Version) 'Ajouter la version à la liste boxe
                Txt = Nothing  'Vider la variable
                For i As Integer = 0 To ListVersion.Items.Count - 1 'Recréer le fichier
                    If Not i = ListVersion.Items.Count - 1 Then
                        Txt = Txt & ListVersion.Items(i) & vbCrLf
                    Else
                        Txt = Txt & ListVersion.Items(i)
                    End If
                Next
                ' VERSION.ta is rewritten first. The version sheet is made only when that returned
                ' 1; on 0 the name leaves the list box again.
                Dim Retour As Integer = NewEncryption(Txt, Application.StartupPath & "\System\BD\SPEC\" & Marque & "\" & Modele & "\" & Annee & "\VERSION.ta")
                If Retour = 0 Then
                    MessageBox.Show("Impossible d'éffectuer la modification", "Erreur", MessageBoxButtons.OK, MessageBoxIcon.Error)
                    ListVersion.Items.Remove(Version)
                ElseIf Retour = 1 Then
                    ' Txt is reused to build the new version sheet. Every line, the last included,
                    ' ends with vbCrLf, giving 75 lines.
                    Txt = Nothing
                    Retour = 0
                    ' The sheet is split into six sections, each opened by a title line: engine
                    ' oil, manual transmission, automatic transmission, transfer case, front
                    ' differential and rear differential.
                    Txt = Txt & "HUILE MOTEUR SPEC" & vbCrLf
                    ' The loop counters only set how many placeholder lines are written: 6 here,
                    ' then 5, 10, 12, 12 and 12 in the later sections.
                    For Ligne = 1 To 6
                        Txt = Txt & "N / D" & vbCrLf 'Vidange 3
                    Next
                    Txt = Txt & "0" & vbCrLf 'Cout Huile
                    Txt = Txt & "0" & vbCrLf 'Conso Huile
                    Txt = Txt & vbCrLf 'Rendement AC
                    Txt = Txt & "HUILE TRANSMISSION MANUEL" & vbCrLf
                    For Ligne = 11 To 15
                        Txt = Txt & "N / D" & vbCrLf 'Vidange 5
                    Next
                    Txt = Txt & vbCrLf 'Cout / Conso Huile
                    Txt = Txt & "HUILE TRANSMISSION AUTOMATIQUE" & vbCrLf
                    For Ligne = 18 To 27
                        Txt = Txt & "N / D" & vbCrLf 'Vidange & DC Huile
                    Next
                    Txt = Txt & "False" & vbCrLf 'Fluide Dexron
                    Txt = Txt & "http://" & vbCrLf 'Lien de service Transmission
                    Txt = Txt & "http://" & vbCrLf 'Lien de service Fluide dexron
                    Txt = Txt & "1" & vbCrLf '# de notes
                    Txt = Txt & "Note :" & vbCrLf 'Notes 4
                    Txt = Txt & vbCrLf 'Rendement AC
                    Txt = Txt & "HUILE BOITIER DE TRANSFERT" & vbCrLf
                    For Ligne = 33 To 44
                        Txt = Txt & "N / D" & vbCrLf 'Vidange, DC, Notes
                    Next
                    Txt = Txt & vbCrLf 'Notes Sup
                    Txt = Txt & "HUILE DIFFERENTIEL AVANT" & vbCrLf
                    For Ligne = 47 To 58
                        Txt = Txt & "N / D" & vbCrLf 'Vidange, DC, Notes
                    Next
                    Txt = Txt & vbCrLf 'Notes Sup
                    Txt = Txt & "HUILE DIFFERENTIEL ARRIERE" & vbCrLf
                    For Ligne = 61 To 72
                        Txt = Txt & "N / D" & vbCrLf 'Vidange, DC, Notes
                    Next
                    ' The sheet file is named after the version, so renaming or deleting the
                    ' version also renames or deletes this file.
                    Retour = NewEncryption(Txt, Application.StartupPath & "\System\BD\SPEC\" & Marque & "\" & Modele & "\" & Annee & "\" & Version & ".ta")
                    Dim UpdateBD() As String = File.ReadAllLines(Application.StartupPath & "\System\BD\Update\BDTypeMod.ta")
                    UpdateBD(0) = "1"
                    File.WriteAllLines(Application.StartupPath & "\System\BD\Update\BDTypeMod.ta", UpdateBD)
                End If
            Else
                MessageBox.Show("Erreur dans la Base de Données. Réinstaller la dernière Base de Données disponible svp ...", "Erreur", MessageBoxButtons.OK, MessageBoxIcon.Error)
            End If
        Else
            MessageBox.Show("Vous devez inscrire une version dans la case !", "Erreur", MessageBoxButtons.OK, MessageBoxIcon.Warning)
        End If
        TextVersion.Text = ""
        Version = Nothing
    End Sub
    ''' <summary>
    ''' Copies all versions of another year of the same model into the selected year. The source
    ''' year is typed in the version box and must be listed in ANNEE.ta and confirmed. Every source
    ''' file is then checked, the selected year's folder is rebuilt, and VERSION.ta, PNEUSLIST.ta,
    ''' ACSPEC.ta and each version sheet are copied over, replacing what the year had.
    ''' </summary>
    Private Sub BoutonVersionCharger_Click(sender As Object, e As EventArgs) Handles BoutonVersionCharger.Click
        'Boutons pour Charger les versions d'une année
        If ClavierNum.Contains(TextVersion.Text) Then
            AnneeSource = TextVersion.Text
            ' Importing a year into itself is refused before any file is read, and the box is
            ' cleared.
            If TextVersion.Text = Annee Then
                MessageBox.Show("L'année source de l'importation est la même que celle sélectionné !", "Importation", MessageBoxButtons.OK, MessageBoxIcon.Warning) 'On interdit l'année source égale à l'année d'importation
                TextVersion.Text = ""
                Exit Sub
            End If
            If File.Exists(Application.StartupPath & "\System\BD\SPEC\" & Marque & "\" & Modele & "\" & "\ANNEE.ta") Then
                Dim FilePossess As List(Of String) = DecryptionFichier(Application.StartupPath & "\System\BD\SPEC\" & Marque & "\" & Modele & "\" & "\ANNEE.ta")
                For Ligne = 0 To FilePossess.Count - 1 'On vérifie que l'année source existe
                    ' Each line of ANNEE.ta is compared with the typed source year. A match asks
                    ' for confirmation and, when the source VERSION.ta exists, runs the whole
                    ' import and leaves the handler.
                    If FilePossess(Ligne) = AnneeSource Or TextVersion.Text = Annee Then
                        Message = MessageBox.Show("Êtes-vous certain de vouloir charger l'année " & AnneeSource & " ? Toutes les fichiers des versions seront écrasé !", "Importation", MessageBoxButtons.YesNo, MessageBoxIcon.Warning)
                        If Message = vbYes Then
                            ' The source year's own VERSION.ta must exist; without it this match
                            ' does nothing and the loop goes on.
                            If File.Exists(Application.StartupPath & "\System\BD\SPEC\" & Marque & "\" & Modele & "\" & AnneeSource & "\VERSION.ta") Then
                                ' From here ListVersion shows the source year's versions, and the
                                ' checks below use that list to name the files to look for.
                                ListVersion.Items.Clear() 'Vide les versions actuels
                                Dim Possess As List(Of String) = DecryptionFichier(Application.StartupPath & "\System\BD\SPEC\" & Marque & "\" & Modele & "\" & AnneeSource & "\VERSION.ta") 'Charge les versions présents
                                For Ite = 0 To Possess.Count - 1
                                    ListVersion.Items.Add(Possess(Ite))
                                Next
                                Possess = Nothing
                                ' Every source file is checked before anything is deleted. If one
                                ' version file, PNEUSLIST.ta or ACSPEC.ta is missing, the selected
                                ' year's own versions are reloaded into the list box and the import
                                ' stops with its folder untouched. VERSION.ta, found above, is added
                                ' to the names so that a year with no version is checked as well.
                                For Each item In ListVersion.Items.Cast(Of Object).Append("VERSION")
                                    If Not File.Exists(Application.StartupPath & "\System\BD\SPEC\" & Marque & "\" & Modele & "\" & AnneeSource & "\" & item & ".ta") Or
                                       Not File.Exists(Application.StartupPath & "\System\BD\SPEC\" & Marque & "\" & Modele & "\" & AnneeSource & "\\PNEUSLIST.ta") Or
                                       Not File.Exists(Application.StartupPath & "\System\BD\SPEC\" & Marque & "\" & Modele & "\" & AnneeSource & "\ACSPEC.ta") Then
                                        MessageBox.Show("Erreur dans la Base de Données. Réinstaller la dernière Base de Données disponible svp ...", "Erreur", MessageBoxButtons.OK, MessageBoxIcon.Error)
                                        ListVersion.Items.Clear() 'Vide les versions actuels
                                        Dim Possess3 As List(Of String) = DecryptionFichier(Application.StartupPath & "\System\BD\SPEC\" & Marque & "\" & Modele & "\" & Annee & "\VERSION.ta") 'Recharge les versions présents
                                        For Ite = 0 To Possess3.Count - 1
                                            ListVersion.Items.Add(Possess3(Ite))
                                        Next
                                        FilePossess = Nothing
                                        TextVersion.Text = ""
                                        Exit Sub
                                    End If
                                Next
                                ' SuppDossierIDE then CreeDossierIDE on the same path give the
                                ' copies below a rebuilt year folder. Versions the selected year
                                ' had but the source lacks are not copied back.
                                SuppDossierIDE(Application.StartupPath & "\System\BD\SPEC\" & Marque & "\" & Modele & "\" & Annee) 'Supprimer le dossier
                                CreeDossierIDE(Application.StartupPath & "\System\BD\SPEC\" & Marque & "\" & Modele & "\" & Annee) 'Créer le dossier
                                ' VERSION.ta is copied with overwrite on. The other copies use the
                                ' default, which fails if the target file already exists.
                                My.Computer.FileSystem.CopyFile(Application.StartupPath & "\System\BD\SPEC\" & Marque & "\" & Modele & "\" & AnneeSource & "\VERSION.ta", Application.StartupPath & "\System\BD\SPEC\" & Marque & "\" & Modele & "\" & Annee & "\VERSION.ta", True)
                                My.Computer.FileSystem.CopyFile(Application.StartupPath & "\System\BD\SPEC\" & Marque & "\" & Modele & "\" & AnneeSource & "\PNEUSLIST.ta", Application.StartupPath & "\System\BD\SPEC\" & Marque & "\" & Modele & "\" & Annee & "\PNEUSLIST.ta")
                                My.Computer.FileSystem.CopyFile(Application.StartupPath & "\System\BD\SPEC\" & Marque & "\" & Modele & "\" & AnneeSource & "\ACSPEC.ta", Application.StartupPath & "\System\BD\SPEC\" & Marque & "\" & Modele & "\" & Annee & "\ACSPEC.ta")
                                ' ModificationBD is called once the three shared files are in
                                ' place and before the version sheets are copied.
                                ModificationBD("IMP", "FICHE", Marque, Modele, Annee, "NUL")
                                ' ListVersion now holds the source versions, so each name gives
                                ' both the source and the target sheet path.
                                For Each item In ListVersion.Items
                                    My.Computer.FileSystem.CopyFile(Application.StartupPath & "\System\BD\SPEC\" & Marque & "\" & Modele & "\" & AnneeSource & "\" & item & ".ta", Application.StartupPath & "\System\BD\SPEC\" & Marque & "\" & Modele & "\" & Annee & "\" & item & ".ta")
                                Next
                                TextVersion.Text = ""
                                Dim UpdateBD() As String = File.ReadAllLines(Application.StartupPath & "\System\BD\Update\BDTypeMod.ta")
                                UpdateBD(0) = "1"
                                File.WriteAllLines(Application.StartupPath & "\System\BD\Update\BDTypeMod.ta", UpdateBD)
                                Exit Sub
                            End If
                        End If
                    End If
                Next
                ' Reached when no line of ANNEE.ta led to a completed import.
                MessageBox.Show("L'année source de l'importation est inexistante !", "Importation", MessageBoxButtons.OK, MessageBoxIcon.Warning)
            End If
        Else
            MessageBox.Show("Vous devez inscrire une année correcte dans la case !", "Erreur", MessageBoxButtons.OK, MessageBoxIcon.Warning)
        End If
        TextVersion.Text = ""
    End Sub
    ''' <summary>
    ''' Deletes the selected version from VERSION.ta and, once that write returned 1, deletes its
    ''' sheet file. A failed write appends the name back at the end of the list. With nothing
    ''' selected the click does nothing.
    ''' </summary>
    Private Sub BoutonVersionSupp_Click(sender As Object, e As EventArgs) Handles BoutonVersionSupp.Click
        If ListVersion.SelectedItem <> Nothing Then 'Vérifier si on a sélectionner un élément
            ' The name is kept in Version because the sheet file to delete and the undo both need
            ' it after the item is removed.
            Version = ListVersion.SelectedItem.ToString
            Message = MessageBox.Show("Êtes-vous certain de vouloir supprimer : " & Version & " ? Toutes les fichiers de spécification seront supprimer !", "Suppression", MessageBoxButtons.YesNo, MessageBoxIcon.Question)
            If Message = vbYes Then
                ListVersion.Items.Remove(ListVersion.SelectedItem)
                Dim Txt As String = Nothing
                For i As Integer = 0 To ListVersion.Items.Count - 1 'Recréer le fichier
                    If Not i = ListVersion.Items.Count - 1 Then
                        Txt = Txt & ListVersion.Items(i) & vbCrLf
                    Else
                        Txt = Txt & ListVersion.Items(i)
                    End If
                Next
                Dim Retour As Integer = NewEncryption(Txt, Application.StartupPath & "\System\BD\SPEC\" & Marque & "\" & Modele & "\" & Annee & "\VERSION.ta")
                If Retour = 0 Then
                    MessageBox.Show("Impossible d'éffectuer la modification", "Erreur", MessageBoxButtons.OK, MessageBoxIcon.Error)
                    ListVersion.Items.Add(Version)
                ElseIf Retour = 1 Then
                    ' The sheet file is found by the removed version's name in the selected year
                    ' folder.
                    IO.File.Delete(Application.StartupPath & "\System\BD\SPEC\" & Marque & "\" & Modele & "\" & Annee & "\" & Version & ".ta")
                    Dim UpdateBD() As String = File.ReadAllLines(Application.StartupPath & "\System\BD\Update\BDTypeMod.ta")
                    UpdateBD(0) = "1"
                    File.WriteAllLines(Application.StartupPath & "\System\BD\Update\BDTypeMod.ta", UpdateBD)
                End If
            End If
            Version = Nothing
        End If
    End Sub
    ''' <summary>
    ''' Walks back from the version level to the year level, clearing the version box, the list and
    ''' Version; Annee keeps its value.
    ''' </summary>
    Private Sub BoutonVersionDeselect_Click(sender As Object, e As EventArgs) Handles BoutonVersionDeselect.Click
        TextVersion.Clear()
        GroupAnnee.Enabled = True
        GroupVersion.Enabled = False
        LabelSelectAnnee.Text = "Année : "
        ListVersion.Items.Clear()
        Version = Nothing
    End Sub
    ''' <summary>
    ''' Renames the selected version. The list box and VERSION.ta get the new name first, then the
    ''' sheet file is renamed through OLDFILE.ta in the year folder.
    ''' </summary>
    Private Sub BoutonVersionModif_Click(sender As Object, e As EventArgs) Handles BoutonVersionModif.Click
        If ListVersion.SelectedItem <> Nothing Then
            If TextVersion.Text <> "" Then 'Vérifier si on a inscrit le nouveau nom de la version
                If ListVersion.Items.Contains(TextVersion.Text) Then
                    MessageBox.Show(TextVersion.Text & " est déja une version existante !", "Erreur", MessageBoxButtons.OK, MessageBoxIcon.Warning)
                    Exit Sub
                End If
                Message = MessageBox.Show("Êtes-vous certain de vouloir modifier le nom de la version " & Version & " pour " & TextVersion.Text & " ?", "Renommer", MessageBoxButtons.YesNo, MessageBoxIcon.Question)
                If Message = vbYes Then
                    ' Version is taken from the selection only after confirmation. It names the
                    ' sheet file to rename and is restored to the list on failure.
                    Version = ListVersion.SelectedItem.ToString
                    ListVersion.Items.Remove(ListVersion.SelectedItem)
                    ' The new name goes at the end of the list box and of VERSION.ta, as in the
                    ' other renames.
                    ListVersion.Items.Add(TextVersion.Text)
                    Dim Txt As String = Nothing
                    For i As Integer = 0 To ListVersion.Items.Count - 1 'Recréer le fichier
                        If Not i = ListVersion.Items.Count - 1 Then
                            Txt = Txt & ListVersion.Items(i) & vbCrLf
                        Else
                            Txt = Txt & ListVersion.Items(i)
                        End If
                    Next
                    ' VERSION.ta is rewritten first, and the sheet file is renamed only when that
                    ' returned 1.
                    Dim Retour As Integer = NewEncryption(Txt, Application.StartupPath & "\System\BD\SPEC\" & Marque & "\" & Modele & "\" & Annee & "\VERSION.ta")
                    If Retour = 0 Then
                        MessageBox.Show("Impossible d'éffectuer la modification", "Erreur", MessageBoxButtons.OK, MessageBoxIcon.Error)
                        ListVersion.Items.Add(Version)
                        ListVersion.Items.Remove(TextVersion.Text)
                    ElseIf Retour = 1 Then
                        ' The sheet keeps its content; only its file name changes, to the new
                        ' version name plus .ta.
                        My.Computer.FileSystem.RenameFile(Application.StartupPath & "\System\BD\SPEC\" & Marque & "\" & Modele & "\" & Annee & "\" & Version & ".ta", "OLDFILE.ta")
                        My.Computer.FileSystem.RenameFile(Application.StartupPath & "\System\BD\SPEC\" & Marque & "\" & Modele & "\" & Annee & "\" & "OLDFILE.ta", TextVersion.Text & ".ta")
                        Dim UpdateBD() As String = File.ReadAllLines(Application.StartupPath & "\System\BD\Update\BDTypeMod.ta")
                        UpdateBD(0) = "1"
                        File.WriteAllLines(Application.StartupPath & "\System\BD\Update\BDTypeMod.ta", UpdateBD)
                    End If
                    TextVersion.Text = ""
                End If
                Version = Nothing
            Else
                MessageBox.Show("Vous devez inscrire une nouvelle version !", "Erreur", MessageBoxButtons.OK, MessageBoxIcon.Warning)
            End If
        Else
            MessageBox.Show("Vous devez sélectionner une version !", "Erreur", MessageBoxButtons.OK, MessageBoxIcon.Warning)
        End If
    End Sub
    ''' <summary>
    ''' Refuses the / key in version names; every other key passes.
    ''' </summary>
    Private Sub TextVersion_KeyPress(sender As Object, e As KeyPressEventArgs) Handles TextVersion.KeyPress
        'Pour éviter d'écrire un caractère interdit dans le nom
        If (ClavierName.Contains(e.KeyChar)) Then
            e.Handled = True
        End If
    End Sub
    ''' <summary>
    ''' Same filter for model names, which become folder names.
    ''' </summary>
    Private Sub TextModele_KeyPress(sender As Object, e As KeyPressEventArgs) Handles TextModele.KeyPress
        'Pour éviter d'écrire un caractère interdit dans le nom
        If (ClavierName.Contains(e.KeyChar)) Then
            e.Handled = True
        End If
    End Sub
    ''' <summary>
    ''' Same filter for brand names, which become folder names under SPEC.
    ''' </summary>
    Private Sub TextMarque_KeyPress(sender As Object, e As KeyPressEventArgs) Handles TextMarque.KeyPress
        'Pour éviter d'écrire un caractère interdit dans le nom
        If (ClavierName.Contains(e.KeyChar)) Then
            e.Handled = True
        End If
    End Sub
End Class
