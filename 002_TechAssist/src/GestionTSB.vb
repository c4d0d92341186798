Imports System.IO

''' <summary>
''' Gère les bulletins de service sous System\BD\TSB : LIST.ta (un numéro par ligne), un
''' &lt;numéro&gt;.ta par bulletin (type, modèle, année, description, nom du document) et le document
''' lui-même (&lt;numéro&gt;.pdf ou .html), que l'onglet TIS affiche.
''' </summary>
Public Class GestionTSB
    ''' <summary>
    ''' Caractères refusés dans le numéro, qui devient un nom de fichier.
    ''' </summary>
    Dim ClavierName() As Char = {"/", "\"}

    Private Sub GestionTSB_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        'Charger la liste des bulletins existants
        If File.Exists(Application.StartupPath & "\System\BD\TSB\LIST.ta") Then
            Dim FilePossess As List(Of String) = DecryptionFichier(Application.StartupPath & "\System\BD\TSB\LIST.ta")
            For Ligne = 0 To FilePossess.Count - 1
                If FilePossess(Ligne) <> "" Then ListTSB.Items.Add(FilePossess(Ligne))
            Next
            FilePossess = Nothing
        Else
            MessageBox.Show("Erreur dans la Base de Données. Réinstaller la dernière Base de Données disponible svp ...", "Erreur", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End If
    End Sub

    Private Sub GestionTSB_FormClosing(sender As Object, e As FormClosingEventArgs) Handles Me.FormClosing
        TechAssist.Show()
    End Sub

    ''' <summary>
    ''' Affiche dans les cases le bulletin sélectionné ; la case Document montre le nom du document
    ''' gardé dans la base.
    ''' </summary>
    Private Sub ListTSB_SelectedIndexChanged(sender As Object, e As EventArgs) Handles ListTSB.SelectedIndexChanged
        If ListTSB.SelectedItem <> Nothing Then
            If File.Exists(Application.StartupPath & "\System\BD\TSB\" & ListTSB.SelectedItem.ToString & ".ta") Then
                Dim Fiche As List(Of String) = DecryptionFichier(Application.StartupPath & "\System\BD\TSB\" & ListTSB.SelectedItem.ToString & ".ta")
                TextTSBNumero.Text = ListTSB.SelectedItem.ToString
                ComboTSBType.Text = Fiche(0)
                TextTSBModele.Text = Fiche(1)
                TextTSBAnnee.Text = Fiche(2)
                TextTSBDescription.Text = Fiche(3)
                TextTSBDocument.Text = Fiche(4)
            End If
        End If
    End Sub

    Private Sub BoutonTSBDocument_Click(sender As Object, e As EventArgs) Handles BoutonTSBDocument.Click
        If OpenDocument.ShowDialog() = DialogResult.OK Then
            TextTSBDocument.Text = OpenDocument.FileName
        End If
    End Sub

    ''' <summary>
    ''' Ajoute un bulletin : le document est copié sous le numéro du bulletin, puis la fiche et
    ''' LIST.ta sont écrits.
    ''' </summary>
    Private Sub BoutonTSBAjout_Click(sender As Object, e As EventArgs) Handles BoutonTSBAjout.Click
        Dim Numero As String = TextTSBNumero.Text
        If Numero = "" Then
            MessageBox.Show("Vous devez inscrire un numéro de bulletin dans la case !", "Erreur", MessageBoxButtons.OK, MessageBoxIcon.Warning)
            Exit Sub
        End If
        If ListTSB.Items.Contains(Numero) Then
            MessageBox.Show(Numero & " est déja un bulletin existant !", "Erreur", MessageBoxButtons.OK, MessageBoxIcon.Warning)
            Exit Sub
        End If
        If Not File.Exists(TextTSBDocument.Text) Then
            MessageBox.Show("Vous devez choisir le document du bulletin !", "Erreur", MessageBoxButtons.OK, MessageBoxIcon.Warning)
            Exit Sub
        End If
        Dim Document As String = Numero & Path.GetExtension(TextTSBDocument.Text)
        File.Copy(TextTSBDocument.Text, Application.StartupPath & "\System\BD\TSB\" & Document, True)
        Dim Retour As Integer = NewEncryption(FicheTSB(Document), Application.StartupPath & "\System\BD\TSB\" & Numero & ".ta")
        If Retour = 1 Then
            ListTSB.Items.Add(Numero)
            Retour = EcrireListe()
            If Retour = 0 Then ListTSB.Items.Remove(Numero)
        End If
        If Retour = 0 Then
            MessageBox.Show("Impossible d'éffectuer la modification", "Erreur", MessageBoxButtons.OK, MessageBoxIcon.Error)
            File.Delete(Application.StartupPath & "\System\BD\TSB\" & Numero & ".ta")
            File.Delete(Application.StartupPath & "\System\BD\TSB\" & Document)
        Else
            ModificationBD("AJOUT", "TSB", Numero, "NUL", "NUL", "NUL")
            MarquerBD()
            ViderCases()
        End If
    End Sub

    ''' <summary>
    ''' Réécrit le bulletin sélectionné. Un nouveau numéro renomme la fiche et le document ; un autre
    ''' fichier dans la case Document remplace le document.
    ''' </summary>
    Private Sub BoutonTSBModif_Click(sender As Object, e As EventArgs) Handles BoutonTSBModif.Click
        If ListTSB.SelectedItem = Nothing Then
            MessageBox.Show("Vous devez sélectionner un bulletin !", "Erreur", MessageBoxButtons.OK, MessageBoxIcon.Warning)
            Exit Sub
        End If
        Dim Ancien As String = ListTSB.SelectedItem.ToString
        Dim Numero As String = TextTSBNumero.Text
        If Numero = "" Then
            MessageBox.Show("Vous devez inscrire un numéro de bulletin dans la case !", "Erreur", MessageBoxButtons.OK, MessageBoxIcon.Warning)
            Exit Sub
        End If
        If Numero <> Ancien And ListTSB.Items.Contains(Numero) Then
            MessageBox.Show(Numero & " est déja un bulletin existant !", "Erreur", MessageBoxButtons.OK, MessageBoxIcon.Warning)
            Exit Sub
        End If
        Dim AncienDocument As String = DecryptionFichier(Application.StartupPath & "\System\BD\TSB\" & Ancien & ".ta")(4)
        If TextTSBDocument.Text <> AncienDocument And Not File.Exists(TextTSBDocument.Text) Then
            MessageBox.Show("Vous devez choisir le document du bulletin !", "Erreur", MessageBoxButtons.OK, MessageBoxIcon.Warning)
            Exit Sub
        End If
        Message = MessageBox.Show("Êtes-vous certain de vouloir modifier le bulletin " & Ancien & " ?", "Modifier", MessageBoxButtons.YesNo, MessageBoxIcon.Question)
        If Message = vbYes Then
            Dim Document As String
            If TextTSBDocument.Text <> AncienDocument Then
                'Nouveau document
                Document = Numero & Path.GetExtension(TextTSBDocument.Text)
                File.Delete(Application.StartupPath & "\System\BD\TSB\" & AncienDocument)
                File.Copy(TextTSBDocument.Text, Application.StartupPath & "\System\BD\TSB\" & Document, True)
            Else
                Document = Numero & Path.GetExtension(AncienDocument)
                If Document <> AncienDocument Then File.Move(Application.StartupPath & "\System\BD\TSB\" & AncienDocument, Application.StartupPath & "\System\BD\TSB\" & Document)
            End If
            If Numero <> Ancien Then
                File.Delete(Application.StartupPath & "\System\BD\TSB\" & Ancien & ".ta")
                ListTSB.Items.Remove(Ancien)
                ListTSB.Items.Add(Numero)
                ModificationBD("SUPP", "TSB", Ancien, "NUL", "NUL", "NUL")
            End If
            Dim Retour As Integer = NewEncryption(FicheTSB(Document), Application.StartupPath & "\System\BD\TSB\" & Numero & ".ta")
            If Retour = 1 Then Retour = EcrireListe()
            If Retour = 0 Then
                MessageBox.Show("Impossible d'éffectuer la modification", "Erreur", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Else
                ModificationBD("MODIF", "TSB", Numero, "NUL", "NUL", "NUL")
                MarquerBD()
                ViderCases()
            End If
        End If
    End Sub

    Private Sub BoutonTSBSupp_Click(sender As Object, e As EventArgs) Handles BoutonTSBSupp.Click
        If ListTSB.SelectedItem <> Nothing Then
            Dim Numero As String = ListTSB.SelectedItem.ToString
            Message = MessageBox.Show("Êtes-vous certain de vouloir supprimer : " & Numero & " ? Le document du bulletin sera éffacé !", "Suppression", MessageBoxButtons.YesNo, MessageBoxIcon.Question)
            If Message = vbYes Then
                ListTSB.Items.Remove(Numero)
                If EcrireListe() = 0 Then
                    MessageBox.Show("Impossible d'éffectuer la modification", "Erreur", MessageBoxButtons.OK, MessageBoxIcon.Error)
                    ListTSB.Items.Add(Numero)
                Else
                    If File.Exists(Application.StartupPath & "\System\BD\TSB\" & Numero & ".ta") Then
                        File.Delete(Application.StartupPath & "\System\BD\TSB\" & DecryptionFichier(Application.StartupPath & "\System\BD\TSB\" & Numero & ".ta")(4))
                        File.Delete(Application.StartupPath & "\System\BD\TSB\" & Numero & ".ta")
                    End If
                    ModificationBD("SUPP", "TSB", Numero, "NUL", "NUL", "NUL")
                    MarquerBD()
                    ViderCases()
                End If
            End If
        Else
            MessageBox.Show("Vous devez sélectionner un bulletin !", "Erreur", MessageBoxButtons.OK, MessageBoxIcon.Warning)
        End If
    End Sub

    Private Sub TextTSBNumero_KeyPress(sender As Object, e As KeyPressEventArgs) Handles TextTSBNumero.KeyPress
        'Pour éviter d'écrire un caractère interdit dans le nom
        If (ClavierName.Contains(e.KeyChar)) Then
            e.Handled = True
        End If
    End Sub

    ''' <summary>
    ''' Les cinq lignes de la fiche d'un bulletin : type, modèle, année, description, document.
    ''' </summary>
    Private Function FicheTSB(Document As String) As String
        Return ComboTSBType.Text & vbCrLf & TextTSBModele.Text & vbCrLf & TextTSBAnnee.Text & vbCrLf & TextTSBDescription.Text & vbCrLf & Document
    End Function

    ''' <summary>
    ''' Recrée LIST.ta depuis la liste, un numéro par ligne, sans retour après le dernier.
    ''' </summary>
    Private Function EcrireListe() As Integer
        Dim Txt As String = ""
        For i As Integer = 0 To ListTSB.Items.Count - 1
            If Not i = ListTSB.Items.Count - 1 Then
                Txt = Txt & ListTSB.Items(i) & vbCrLf
            Else
                Txt = Txt & ListTSB.Items(i)
            End If
        Next
        Return NewEncryption(Txt, Application.StartupPath & "\System\BD\TSB\LIST.ta")
    End Function

    ''' <summary>
    ''' La deuxième ligne de BDTypeMod.ta signale à ExportPrep que les TSB ont changé.
    ''' </summary>
    Private Sub MarquerBD()
        Dim UpdateBD() As String = File.ReadAllLines(Application.StartupPath & "\System\BD\Update\BDTypeMod.ta")
        UpdateBD(1) = "1"
        File.WriteAllLines(Application.StartupPath & "\System\BD\Update\BDTypeMod.ta", UpdateBD)
    End Sub

    Private Sub ViderCases()
        TextTSBNumero.Text = ""
        ComboTSBType.Text = ""
        TextTSBModele.Text = ""
        TextTSBAnnee.Text = ""
        TextTSBDescription.Text = ""
        TextTSBDocument.Text = ""
    End Sub
End Class
