Imports System.IO

Partial Public Class TechAssist
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' The reset writes rows 0 and 1.
    ''' </summary>
    Public WithEvents GridACInfo As DataGridView
    ''' <summary>
    ''' The reset writes rows 0 to 2, like the two grids below.
    ''' </summary>
    Public WithEvents GridACLivre As DataGridView
    Public WithEvents GridACOnce As DataGridView
    Public WithEvents GridACGramme As DataGridView

#Region " Stock les selections du User "

    ' ----------------------- STOCK SELECTION USER VERSION  -----------------------------

    Private Sub ComboHuileVersion_SelectedIndexChanged(sender As Object, e As EventArgs) Handles ComboHuileVersion.SelectedIndexChanged
        ' This is stored before the file check, so Variables.Version holds the new choice even
        ' when the file is missing.
        Variables.Version = ComboHuileVersion.Text

        ' The path needs Variables.Marque, Modele and Annee set by earlier selections, laid out as
        ' <startup>\System\BD\SPEC\<Marque>\<Modele>\<Annee>\<Version>.ta. It is built again on
        ' the next line, and both copies must stay identical.
        If File.Exists(Application.StartupPath & "\System\BD\SPEC\" & Variables.Marque & "\" & Variables.Modele & "\" & Variables.Annee & "\" & Variables.Version & ".ta") Then

            ' The result is indexed as one list entry per line. All offsets below count from the
            ' entry holding the section header.
            Dim Updatebuffer As List(Of String) = Fonctions.DecryptionFichier(Application.StartupPath & "\System\BD\SPEC\" & Variables.Marque & "\" & Variables.Modele & "\" & Variables.Annee & "\" & Variables.Version & ".ta")

            ' An empty list gives -1, so the loop does not run and no grid changes.
            Dim Countcode As Integer = Updatebuffer.Count - 1

            ' Every line, including value and note lines, is tested against the section headers,
            ' so no data line may equal a header text. Sections can come in any order. A section
            ' that is absent leaves its grid as it was, and a section present twice is overwritten
            ' by the later one. A header with fewer lines after it than its block reads makes the
            ' list index throw. The counter is stored in Variables.Ligne and is left at Countcode
            ' + 1 when the loop ends.
            For Variables.Ligne = 0 To Countcode

                ' Chargement des informations concernant l'Huile Moteur

                If Updatebuffer(Variables.Ligne) = "HUILE MOTEUR SPEC" Then
                    ' Lecture et Stockage de la ligne de Code Concernée, ici ,'Contenance:'
                    Variables.Temp = Updatebuffer(Variables.Ligne + 1)

                    ' Affichage dans le Tableau
                    GridHuileMoteur.Rows(0).Cells(1).Value = Variables.Temp

                    '================================================================================================================================

                    ' Lecture et Stockage de la ligne de Code Concernée, ici ,'Viscosité:'
                    Variables.Temp = Updatebuffer(Variables.Ligne + 2)

                    ' Affichage dans le Tableau
                    GridHuileMoteur.Rows(1).Cells(1).Value = Variables.Temp

                    '================================================================================================================================

                    ' Lecture et Stockage de la ligne de Code Concernée, ici ,'Norme:'
                    Variables.Temp = Updatebuffer(Variables.Ligne + 3)

                    ' Affichage dans le Tableau
                    GridHuileMoteur.Rows(2).Cells(1).Value = Variables.Temp

                    '================================================================================================================================

                    ' Lecture et Stockage de la ligne de Code Concernée, ici ,'Marque:'
                    Variables.Temp = Updatebuffer(Variables.Ligne + 4)

                    ' Affichage dans le Tableau
                    GridHuileMoteur.Rows(3).Cells(1).Value = Variables.Temp

                    '================================================================================================================================

                    ' Lecture et Stockage de la ligne de Code Concernée, ici ,'Type:'
                    Variables.Temp = Updatebuffer(Variables.Ligne + 5)

                    ' Affichage dans le Tableau
                    GridHuileMoteur.Rows(4).Cells(1).Value = Variables.Temp

                    '================================================================================================================================

                    ' Lecture et Stockage de la ligne de Code Concernée, ici ,'Filtre:'
                    Variables.Temp = Updatebuffer(Variables.Ligne + 6)

                    ' Affichage dans le Tableau
                    GridHuileMoteur.Rows(5).Cells(1).Value = Variables.Temp

                    '================================================================================================================================

                    ' Lecture et Stockage de la ligne de Code Concernée, ici ,'Vidange Sommaire:'
                    Variables.Temp = Updatebuffer(Variables.Ligne + 7)

                    ' Affichage dans le Tableau
                    If Variables.Temp = "1" Then
                        ' Code "1" maps to the 6-month interval. The next-change date in row 8 is
                        ' today plus 6 months, as dd-MM-yyyy. AddMonths keeps the day number but
                        ' clamps it to the end of a shorter month, so a selection on day 31 can
                        ' show day 30, 29 or 28.
                        GridHuileMoteur.Rows(6).Cells(1).Value = "6 Mois / 8 000 Km"
                        ' Calcul de la date prochaine vidange

                        GridHuileMoteur.Rows(8).Cells(1).Value = DateTime.Now.AddMonths(6).ToString("dd-MM-yyyy")
                    ElseIf Variables.Temp = "2" Then
                        ' Code "2" gives 12 months in both row 6 and the date in row 8. The date
                        ' always follows the current clock, never a date from the file.
                        GridHuileMoteur.Rows(6).Cells(1).Value = "12 Mois / 16 000 Km"
                        ' Calcul de la date prochaine vidange

                        GridHuileMoteur.Rows(8).Cells(1).Value = DateTime.Now.AddMonths(12).ToString("dd-MM-yyyy")
                    Else
                        ' Any other text, including an empty line, shows "N / D" in both the
                        ' interval row and the date row.
                        GridHuileMoteur.Rows(6).Cells(1).Value = "N / D"
                        ' Calcul de la date prochaine vidange

                        GridHuileMoteur.Rows(8).Cells(1).Value = "N / D"
                    End If

                    '================================================================================================================================

                    ' Lecture et Stockage de la ligne de Code Concernée, ici ,'Vidange Extrême:'
                    Variables.Temp = Updatebuffer(Variables.Ligne + 8)

                    ' Affichage dans le Tableau
                    If Variables.Temp = "1" Then
                        ' This uses the same mapping as the sommaire line, but reads +8 and writes
                        ' rows 7 and 9.
                        GridHuileMoteur.Rows(7).Cells(1).Value = "6 Mois / 8 000 Km"
                        ' Calcul de la date prochaine vidange

                        GridHuileMoteur.Rows(9).Cells(1).Value = DateTime.Now.AddMonths(6).ToString("dd-MM-yyyy")

                    ElseIf Variables.Temp = "2" Then
                        GridHuileMoteur.Rows(7).Cells(1).Value = "12 Mois / 16 000 Km"
                        ' Calcul de la date prochaine vidange

                        GridHuileMoteur.Rows(9).Cells(1).Value = DateTime.Now.AddMonths(12).ToString("dd-MM-yyyy")

                    Else
                        GridHuileMoteur.Rows(7).Cells(1).Value = "N / D"
                        ' Calcul de la date prochaine vidange

                        GridHuileMoteur.Rows(9).Cells(1).Value = "N / D"

                    End If

                End If

                ' Chargement des informations concernant l'Huile Transmission Manuel

                If Updatebuffer(Variables.Ligne) = "HUILE TRANSMISSION MANUEL" Then
                    ' Lecture et Stockage de la ligne de Code Concernée, ici ,'Contenance:'
                    Variables.Temp = Updatebuffer(Variables.Ligne + 1)

                    ' Affichage dans le Tableau
                    GridHuileTransManu.Rows(0).Cells(1).Value = Variables.Temp

                    '================================================================================================================================

                    ' Lecture et Stockage de la ligne de Code Concernée, ici ,'Viscosité:'
                    Variables.Temp = Updatebuffer(Variables.Ligne + 2)

                    ' Affichage dans le Tableau
                    GridHuileTransManu.Rows(1).Cells(1).Value = Variables.Temp

                    '================================================================================================================================

                    ' Lecture et Stockage de la ligne de Code Concernée, ici ,'Norme:'
                    Variables.Temp = Updatebuffer(Variables.Ligne + 3)

                    ' Affichage dans le Tableau
                    GridHuileTransManu.Rows(2).Cells(1).Value = Variables.Temp

                    '================================================================================================================================

                    ' Lecture et Stockage de la ligne de Code Concernée, ici ,'Marque:'
                    Variables.Temp = Updatebuffer(Variables.Ligne + 4)

                    ' Affichage dans le Tableau
                    GridHuileTransManu.Rows(3).Cells(1).Value = Variables.Temp

                    '================================================================================================================================

                    ' Lecture et Stockage de la ligne de Code Concernée, ici ,'Type:'
                    Variables.Temp = Updatebuffer(Variables.Ligne + 5)

                    ' Affichage dans le Tableau
                    GridHuileTransManu.Rows(4).Cells(1).Value = Variables.Temp

                End If

                ' Chargement des informations concernant l'Huile Boitier Auto
                If Updatebuffer(Variables.Ligne) = "HUILE TRANSMISSION AUTOMATIQUE" Then
                    ' Lecture et Stockage de la ligne de Code Concernée, ici ,'Contenance:'
                    Variables.Temp = Updatebuffer(Variables.Ligne + 1)

                    ' Affichage dans le Tableau
                    GridHuileTransAuto.Rows(0).Cells(1).Value = Variables.Temp

                    '================================================================================================================================

                    ' Lecture et Stockage de la ligne de Code Concernée, ici ,'Norme:'
                    Variables.Temp = Updatebuffer(Variables.Ligne + 2)

                    ' Affichage dans le Tableau
                    GridHuileTransAuto.Rows(1).Cells(1).Value = Variables.Temp

                    '================================================================================================================================

                    ' Lecture et Stockage de la ligne de Code Concernée, ici ,'Marque:'
                    Variables.Temp = Updatebuffer(Variables.Ligne + 3)

                    ' Affichage dans le Tableau
                    GridHuileTransAuto.Rows(2).Cells(1).Value = Variables.Temp

                    '================================================================================================================================

                    ' Lecture et Stockage de la ligne de Code Concernée, ici ,'Type:'
                    Variables.Temp = Updatebuffer(Variables.Ligne + 4)

                    ' Affichage dans le Tableau
                    GridHuileTransAuto.Rows(3).Cells(1).Value = Variables.Temp

                    '================================================================================================================================

                    ' Lecture et Stockage de la ligne de Code Concernée, ici ,'Vidange Sommaire:'
                    Variables.Temp = Updatebuffer(Variables.Ligne + 5)

                    ' Affichage dans le Tableau
                    GridHuileTransAuto.Rows(4).Cells(1).Value = Variables.Temp

                    '================================================================================================================================

                    ' Lecture et Stockage de la ligne de Code Concernée, ici ,'Vidange Extrême:'
                    Variables.Temp = Updatebuffer(Variables.Ligne + 6)

                    ' Affichage dans le Tableau
                    GridHuileTransAuto.Rows(5).Cells(1).Value = Variables.Temp

                    '================================================================================================================================

                    ' Lecture et Stockage de la ligne de Code Concernée, ici ,'Vidange Sommaire:'
                    Variables.Temp = Updatebuffer(Variables.Ligne + 7)

                    ' Affichage dans le Tableau
                    GridHuileTransAuto.Rows(6).Cells(1).Value = Variables.Temp

                    '================================================================================================================================

                    ' Lecture et Stockage de la ligne de Code Concernée, ici ,'Vidange Extrême:'
                    Variables.Temp = Updatebuffer(Variables.Ligne + 8)

                    ' Affichage dans le Tableau
                    GridHuileTransAuto.Rows(7).Cells(1).Value = Variables.Temp

                    '================================================================================================================================

                    ' Lecture et Stockage de la ligne de Code Concernée, ici ,'Préparation:'
                    Variables.Temp = Updatebuffer(Variables.Ligne + 9)

                    ' Affichage dans le Tableau
                    GridHuileTransAuto.Rows(8).Cells(1).Value = Variables.Temp

                    '================================================================================================================================

                    ' Lecture et Stockage de la ligne de Code Concernée, ici ,'Adapt Prog:'
                    Variables.Temp = Updatebuffer(Variables.Ligne + 10)

                    ' Affichage dans le Tableau
                    GridHuileTransAuto.Rows(9).Cells(1).Value = Variables.Temp

                    '================================================================================================================================

                    ' Lecture du Flag si N'existe Pas Ok
                    Variables.Temp = Updatebuffer(Variables.Ligne + 11)
                    ' Affichage dans le Tableau
                    If Variables.Temp = True Then
                        ' When the flag is not True, nothing here disables the button or clears
                        ' Link1 and Link2. Only Reinitialise_Tick does that, so the values of an
                        ' earlier version stay until the reset runs.
                        BoutonHuileTransATLink.Enabled = True
                        ' Lines +12 and +13 are read only when the flag is set, but the note count
                        ' stays at +14 either way. So these two lines must be present in every
                        ' automatic transmission block.
                        Variables.Link1 = Updatebuffer(Variables.Ligne + 12)
                        Variables.Link2 = Updatebuffer(Variables.Ligne + 13)
                    End If

                    '================================================================================================================================

                    ' Lecture et Stockage de la ligne de Code Concernée, ici ,'Note 1:' avec Conditon de lecture de toutes les lignes de Notes (Multiligne)
                    TextTransATNote.Clear()
                    ' The count line at +14 is converted to a number, and N notes sit at +15 to
                    ' +14+N. For example, a count of 3 reads lines +15, +16 and +17. A count of 0
                    ' gives -1, so the loop is skipped and the note box stays empty. A count that
                    ' is not numeric makes the conversion throw.
                    Dim Countnote As Double = Updatebuffer(Variables.Ligne + 14) - 1
                    ' Affichage dans le Tableau
                    For Ligne2 As Double = 0 To Countnote
                        ' Every note but the last is followed by a line break, so the text box
                        ' ends without an empty trailing line. The test recomputes the same bound
                        ' as Countnote.
                        If Ligne2 <> Updatebuffer(Variables.Ligne + 14) - 1 Then
                            TextTransATNote.Text = TextTransATNote.Text & Updatebuffer(Variables.Ligne + 15 + Ligne2) & Environment.NewLine
                        Else
                            TextTransATNote.Text = TextTransATNote.Text & Updatebuffer(Variables.Ligne + 15 + Ligne2)
                        End If
                    Next

                End If

                ' Chargement des informations concernant l'Huile Boitier de Transfert
                If Updatebuffer(Variables.Ligne) = "HUILE BOITIER DE TRANSFERT" Then
                    ' Lecture et Stockage de la ligne de Code Concernée, ici ,'Contenance:'
                    Variables.Temp = Updatebuffer(Variables.Ligne + 1)

                    ' Affichage dans le Tableau
                    GridHuileTC1.Rows(0).Cells(1).Value = Variables.Temp

                    '================================================================================================================================

                    ' Lecture et Stockage de la ligne de Code Concernée, ici ,'Viscosité:'
                    Variables.Temp = Updatebuffer(Variables.Ligne + 2)

                    ' Affichage dans le Tableau
                    GridHuileTC1.Rows(1).Cells(1).Value = Variables.Temp

                    '================================================================================================================================

                    ' Lecture et Stockage de la ligne de Code Concernée, ici ,'Norme:'
                    Variables.Temp = Updatebuffer(Variables.Ligne + 3)

                    ' Affichage dans le Tableau
                    GridHuileTC1.Rows(2).Cells(1).Value = Variables.Temp

                    '================================================================================================================================

                    ' Lecture et Stockage de la ligne de Code Concernée, ici ,'Marque:'
                    Variables.Temp = Updatebuffer(Variables.Ligne + 4)

                    ' Affichage dans le Tableau
                    GridHuileTC1.Rows(3).Cells(1).Value = Variables.Temp

                    '================================================================================================================================

                    ' Lecture et Stockage de la ligne de Code Concernée, ici ,'Contenance:'
                    Variables.Temp = Updatebuffer(Variables.Ligne + 5)

                    ' Affichage dans le Tableau
                    GridHuileTC2.Rows(0).Cells(1).Value = Variables.Temp

                    '================================================================================================================================

                    ' Lecture et Stockage de la ligne de Code Concernée, ici ,'Viscosité:'
                    Variables.Temp = Updatebuffer(Variables.Ligne + 6)

                    ' Affichage dans le Tableau
                    GridHuileTC2.Rows(1).Cells(1).Value = Variables.Temp

                    '================================================================================================================================

                    ' Lecture et Stockage de la ligne de Code Concernée, ici ,'Norme:'
                    Variables.Temp = Updatebuffer(Variables.Ligne + 7)

                    ' Affichage dans le Tableau
                    GridHuileTC2.Rows(2).Cells(1).Value = Variables.Temp

                    '================================================================================================================================

                    ' Lecture et Stockage de la ligne de Code Concernée, ici ,'Marque:'
                    Variables.Temp = Updatebuffer(Variables.Ligne + 8)

                    ' Affichage dans le Tableau
                    GridHuileTC2.Rows(3).Cells(1).Value = Variables.Temp

                    '================================================================================================================================

                    ' Lecture et Stockage de la ligne de Code Concernée, ici ,'Contenance:'
                    Variables.Temp = Updatebuffer(Variables.Ligne + 9)

                    ' Affichage dans le Tableau
                    GridHuileTC3.Rows(0).Cells(1).Value = Variables.Temp

                    '================================================================================================================================

                    ' Lecture et Stockage de la ligne de Code Concernée, ici ,'Viscosité:'
                    Variables.Temp = Updatebuffer(Variables.Ligne + 10)

                    ' Affichage dans le Tableau
                    GridHuileTC3.Rows(1).Cells(1).Value = Variables.Temp

                    '================================================================================================================================

                    ' Lecture et Stockage de la ligne de Code Concernée, ici ,'Norme:'
                    Variables.Temp = Updatebuffer(Variables.Ligne + 11)

                    ' Affichage dans le Tableau
                    GridHuileTC3.Rows(2).Cells(1).Value = Variables.Temp

                    '================================================================================================================================

                    ' Lecture et Stockage de la ligne de Code Concernée, ici ,'Marque:'
                    Variables.Temp = Updatebuffer(Variables.Ligne + 12)

                    ' Affichage dans le Tableau
                    GridHuileTC3.Rows(3).Cells(1).Value = Variables.Temp

                End If

                ' Chargement des informations concernant l'Huile Différentiel Avant
                If Updatebuffer(Variables.Ligne) = "HUILE DIFFERENTIEL AVANT" Then
                    ' Lecture et Stockage de la ligne de Code Concernée, ici ,'Contenance:'
                    Variables.Temp = Updatebuffer(Variables.Ligne + 1)

                    ' Affichage dans le Tableau
                    GridHuileDiffAv1.Rows(0).Cells(1).Value = Variables.Temp

                    '================================================================================================================================

                    ' Lecture et Stockage de la ligne de Code Concernée, ici ,'Viscosité:'
                    Variables.Temp = Updatebuffer(Variables.Ligne + 2)

                    ' Affichage dans le Tableau
                    GridHuileDiffAv1.Rows(1).Cells(1).Value = Variables.Temp

                    '================================================================================================================================

                    ' Lecture et Stockage de la ligne de Code Concernée, ici ,'Norme:'
                    Variables.Temp = Updatebuffer(Variables.Ligne + 3)

                    ' Affichage dans le Tableau
                    GridHuileDiffAv1.Rows(2).Cells(1).Value = Variables.Temp

                    '================================================================================================================================

                    ' Lecture et Stockage de la ligne de Code Concernée, ici ,'Marque:'
                    Variables.Temp = Updatebuffer(Variables.Ligne + 4)

                    ' Affichage dans le Tableau
                    GridHuileDiffAv1.Rows(3).Cells(1).Value = Variables.Temp

                    '================================================================================================================================

                    ' Lecture et Stockage de la ligne de Code Concernée, ici ,'Contenance:'
                    Variables.Temp = Updatebuffer(Variables.Ligne + 5)

                    ' Affichage dans le Tableau
                    GridHuileDiffAv2.Rows(0).Cells(1).Value = Variables.Temp

                    '================================================================================================================================

                    ' Lecture et Stockage de la ligne de Code Concernée, ici ,'Viscosité:'
                    Variables.Temp = Updatebuffer(Variables.Ligne + 6)

                    ' Affichage dans le Tableau
                    GridHuileDiffAv2.Rows(1).Cells(1).Value = Variables.Temp

                    '================================================================================================================================

                    ' Lecture et Stockage de la ligne de Code Concernée, ici ,'Norme:'
                    Variables.Temp = Updatebuffer(Variables.Ligne + 7)

                    ' Affichage dans le Tableau
                    GridHuileDiffAv2.Rows(2).Cells(1).Value = Variables.Temp

                    '================================================================================================================================

                    ' Lecture et Stockage de la ligne de Code Concernée, ici ,'Marque:'
                    Variables.Temp = Updatebuffer(Variables.Ligne + 8)

                    ' Affichage dans le Tableau
                    GridHuileDiffAv2.Rows(3).Cells(1).Value = Variables.Temp

                    '================================================================================================================================

                    ' Lecture et Stockage de la ligne de Code Concernée, ici ,'Contenance:'
                    Variables.Temp = Updatebuffer(Variables.Ligne + 9)

                    ' Affichage dans le Tableau
                    GridHuileDiffAv3.Rows(0).Cells(1).Value = Variables.Temp

                    '================================================================================================================================

                    ' Lecture et Stockage de la ligne de Code Concernée, ici ,'Viscosité:'
                    Variables.Temp = Updatebuffer(Variables.Ligne + 10)

                    ' Affichage dans le Tableau
                    GridHuileDiffAv3.Rows(1).Cells(1).Value = Variables.Temp

                    '================================================================================================================================

                    ' Lecture et Stockage de la ligne de Code Concernée, ici ,'Norme:'
                    Variables.Temp = Updatebuffer(Variables.Ligne + 11)

                    ' Affichage dans le Tableau
                    GridHuileDiffAv3.Rows(2).Cells(1).Value = Variables.Temp

                    '================================================================================================================================

                    ' Lecture et Stockage de la ligne de Code Concernée, ici ,'Marque:'
                    Variables.Temp = Updatebuffer(Variables.Ligne + 12)

                    ' Affichage dans le Tableau
                    GridHuileDiffAv3.Rows(3).Cells(1).Value = Variables.Temp

                End If

                ' Chargement des informations concernant l'Huile Différentiel Arrière
                If Updatebuffer(Variables.Ligne) = "HUILE DIFFERENTIEL ARRIERE" Then
                    ' Lecture et Stockage de la ligne de Code Concernée, ici ,'Contenance:'
                    Variables.Temp = Updatebuffer(Variables.Ligne + 1)

                    ' Affichage dans le Tableau
                    GridHuileDiffArr1.Rows(0).Cells(1).Value = Variables.Temp

                    '================================================================================================================================

                    ' Lecture et Stockage de la ligne de Code Concernée, ici ,'Viscosité:'
                    Variables.Temp = Updatebuffer(Variables.Ligne + 2)

                    ' Affichage dans le Tableau
                    GridHuileDiffArr1.Rows(1).Cells(1).Value = Variables.Temp

                    '================================================================================================================================

                    ' Lecture et Stockage de la ligne de Code Concernée, ici ,'Norme:'
                    Variables.Temp = Updatebuffer(Variables.Ligne + 3)

                    ' Affichage dans le Tableau
                    GridHuileDiffArr1.Rows(2).Cells(1).Value = Variables.Temp

                    '================================================================================================================================

                    ' Lecture et Stockage de la ligne de Code Concernée, ici ,'Marque:'
                    Variables.Temp = Updatebuffer(Variables.Ligne + 4)

                    ' Affichage dans le Tableau
                    GridHuileDiffArr1.Rows(3).Cells(1).Value = Variables.Temp

                    '================================================================================================================================

                    ' Lecture et Stockage de la ligne de Code Concernée, ici ,'Contenance:'
                    Variables.Temp = Updatebuffer(Variables.Ligne + 5)

                    ' Affichage dans le Tableau
                    GridHuileDiffArr2.Rows(0).Cells(1).Value = Variables.Temp

                    '================================================================================================================================

                    ' Lecture et Stockage de la ligne de Code Concernée, ici ,'Viscosité:'
                    Variables.Temp = Updatebuffer(Variables.Ligne + 6)

                    ' Affichage dans le Tableau
                    GridHuileDiffArr2.Rows(1).Cells(1).Value = Variables.Temp

                    '================================================================================================================================

                    ' Lecture et Stockage de la ligne de Code Concernée, ici ,'Norme:'
                    Variables.Temp = Updatebuffer(Variables.Ligne + 7)

                    ' Affichage dans le Tableau
                    GridHuileDiffArr2.Rows(2).Cells(1).Value = Variables.Temp

                    '================================================================================================================================

                    ' Lecture et Stockage de la ligne de Code Concernée, ici ,'Marque:'
                    Variables.Temp = Updatebuffer(Variables.Ligne + 8)

                    ' Affichage dans le Tableau
                    GridHuileDiffArr2.Rows(3).Cells(1).Value = Variables.Temp

                    '================================================================================================================================

                    ' Lecture et Stockage de la ligne de Code Concernée, ici ,'Contenance:'
                    Variables.Temp = Updatebuffer(Variables.Ligne + 9)

                    ' Affichage dans le Tableau
                    GridHuileDiffArr3.Rows(0).Cells(1).Value = Variables.Temp

                    '================================================================================================================================

                    ' Lecture et Stockage de la ligne de Code Concernée, ici ,'Viscosité:'
                    Variables.Temp = Updatebuffer(Variables.Ligne + 10)

                    ' Affichage dans le Tableau
                    GridHuileDiffArr3.Rows(1).Cells(1).Value = Variables.Temp

                    '================================================================================================================================

                    ' Lecture et Stockage de la ligne de Code Concernée, ici ,'Norme:'
                    Variables.Temp = Updatebuffer(Variables.Ligne + 11)

                    ' Affichage dans le Tableau
                    GridHuileDiffArr3.Rows(2).Cells(1).Value = Variables.Temp

                    '================================================================================================================================

                    ' Lecture et Stockage de la ligne de Code Concernée, ici ,'Marque:'
                    Variables.Temp = Updatebuffer(Variables.Ligne + 12)

                    ' Affichage dans le Tableau
                    GridHuileDiffArr3.Rows(3).Cells(1).Value = Variables.Temp

                End If

            Next

            Updatebuffer = Nothing

        Else
            ' No grid is touched on this path, so the values of the previously loaded version stay
            ' on screen.
            MessageBox.Show("Erreur dans la Base de Données. Réinstaller la dernière Base de Données disponible svp ...", "Erreur", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End If


    End Sub

#End Region

#Region " Réinitialisation "

    ''' <summary>
    ''' Puts every oil, tyre and air-conditioning grid back to "N / D", and clears the tyre
    ''' highlights, the tyre inputs and the automatic transmission link state.
    ''' </summary>
    Private Sub Reinitialise_Tick(sender As Object, e As EventArgs) Handles Reinitialise.Tick

        ' This must run before row 1 is set to "N / D" further down, because the highlighted
        ' buttons are found from its text. The check matches the exact "N / D" placeholder. Any
        ' other value must be at least one character long, or Substring throws.
        If Not (GridPneuInfo.Rows(1).Cells(1).Value = "N / D") Then
            ' All but the last character form the load button name, and the last character forms
            ' the speed button name: "91V" gives IDC91 and IDVV.
            Dim BoutonCharge As String = "IDC" & GridPneuInfo.Rows(1).Cells(1).Value.substring(0, GridPneuInfo.Rows(1).Cells(1).Value.length - 1)
            Dim BoutonVitesse As String = "IDV" & GridPneuInfo.Rows(1).Cells(1).Value.substring(GridPneuInfo.Rows(1).Cells(1).Value.length - 1, 1)
            ' Both buttons must exist on their tabs under those names. A missing one returns
            ' Nothing from Controls, and the BackColor assignment then throws.
            TabPneuCharge.Controls(BoutonCharge.ToString).BackColor = Color.Transparent
            TabPneuVitesse.Controls(BoutonVitesse.ToString).BackColor = Color.Transparent
        End If

        ' This is the same placeholder text the loader writes for unknown intervals and that the
        ' tyre check above compares against. Changing it here means changing both.
        Variables.Temp = "N / D"

        GridHuileMoteur.Rows(0).Cells(1).Value = Variables.Temp
        GridHuileMoteur.Rows(1).Cells(1).Value = Variables.Temp
        GridHuileMoteur.Rows(2).Cells(1).Value = Variables.Temp
        GridHuileMoteur.Rows(3).Cells(1).Value = Variables.Temp
        GridHuileMoteur.Rows(4).Cells(1).Value = Variables.Temp
        GridHuileMoteur.Rows(5).Cells(1).Value = Variables.Temp
        GridHuileMoteur.Rows(6).Cells(1).Value = Variables.Temp
        GridHuileMoteur.Rows(7).Cells(1).Value = Variables.Temp
        GridHuileMoteur.Rows(8).Cells(1).Value = Variables.Temp
        GridHuileMoteur.Rows(9).Cells(1).Value = Variables.Temp

        GridHuileTransManu.Rows(0).Cells(1).Value = Variables.Temp
        GridHuileTransManu.Rows(1).Cells(1).Value = Variables.Temp
        GridHuileTransManu.Rows(2).Cells(1).Value = Variables.Temp
        GridHuileTransManu.Rows(3).Cells(1).Value = Variables.Temp
        GridHuileTransManu.Rows(4).Cells(1).Value = Variables.Temp

        ' Rows 0 to 9 match the ten value lines the loader writes. The button, links and notes
        ' below are cleared here because the loader only ever sets them.
        GridHuileTransAuto.Rows(0).Cells(1).Value = Variables.Temp
        GridHuileTransAuto.Rows(1).Cells(1).Value = Variables.Temp
        GridHuileTransAuto.Rows(2).Cells(1).Value = Variables.Temp
        GridHuileTransAuto.Rows(3).Cells(1).Value = Variables.Temp
        GridHuileTransAuto.Rows(4).Cells(1).Value = Variables.Temp
        GridHuileTransAuto.Rows(5).Cells(1).Value = Variables.Temp
        GridHuileTransAuto.Rows(6).Cells(1).Value = Variables.Temp
        GridHuileTransAuto.Rows(7).Cells(1).Value = Variables.Temp
        GridHuileTransAuto.Rows(8).Cells(1).Value = Variables.Temp
        GridHuileTransAuto.Rows(9).Cells(1).Value = Variables.Temp
        BoutonHuileTransATLink.Enabled = False
        Variables.Link1 = Nothing
        Variables.Link2 = Nothing
        TextTransATNote.Clear()

        GridHuileTC1.Rows(0).Cells(1).Value = Variables.Temp
        GridHuileTC1.Rows(1).Cells(1).Value = Variables.Temp
        GridHuileTC1.Rows(2).Cells(1).Value = Variables.Temp
        GridHuileTC1.Rows(3).Cells(1).Value = Variables.Temp
        GridHuileTC2.Rows(0).Cells(1).Value = Variables.Temp
        GridHuileTC2.Rows(1).Cells(1).Value = Variables.Temp
        GridHuileTC2.Rows(2).Cells(1).Value = Variables.Temp
        GridHuileTC2.Rows(3).Cells(1).Value = Variables.Temp
        GridHuileTC3.Rows(0).Cells(1).Value = Variables.Temp
        GridHuileTC3.Rows(1).Cells(1).Value = Variables.Temp
        GridHuileTC3.Rows(2).Cells(1).Value = Variables.Temp
        GridHuileTC3.Rows(3).Cells(1).Value = Variables.Temp

        GridHuileDiffAv1.Rows(0).Cells(1).Value = Variables.Temp
        GridHuileDiffAv1.Rows(1).Cells(1).Value = Variables.Temp
        GridHuileDiffAv1.Rows(2).Cells(1).Value = Variables.Temp
        GridHuileDiffAv1.Rows(3).Cells(1).Value = Variables.Temp
        GridHuileDiffAv2.Rows(0).Cells(1).Value = Variables.Temp
        GridHuileDiffAv2.Rows(1).Cells(1).Value = Variables.Temp
        GridHuileDiffAv2.Rows(2).Cells(1).Value = Variables.Temp
        GridHuileDiffAv2.Rows(3).Cells(1).Value = Variables.Temp

        GridHuileDiffAv3.Rows(0).Cells(1).Value = Variables.Temp
        GridHuileDiffAv3.Rows(1).Cells(1).Value = Variables.Temp
        GridHuileDiffAv3.Rows(2).Cells(1).Value = Variables.Temp
        GridHuileDiffAv3.Rows(3).Cells(1).Value = Variables.Temp

        GridHuileDiffArr1.Rows(0).Cells(1).Value = Variables.Temp
        GridHuileDiffArr1.Rows(1).Cells(1).Value = Variables.Temp
        GridHuileDiffArr1.Rows(2).Cells(1).Value = Variables.Temp
        GridHuileDiffArr1.Rows(3).Cells(1).Value = Variables.Temp
        GridHuileDiffArr2.Rows(0).Cells(1).Value = Variables.Temp
        GridHuileDiffArr2.Rows(1).Cells(1).Value = Variables.Temp
        GridHuileDiffArr2.Rows(2).Cells(1).Value = Variables.Temp
        GridHuileDiffArr2.Rows(3).Cells(1).Value = Variables.Temp

        GridHuileDiffArr3.Rows(0).Cells(1).Value = Variables.Temp
        GridHuileDiffArr3.Rows(1).Cells(1).Value = Variables.Temp
        GridHuileDiffArr3.Rows(2).Cells(1).Value = Variables.Temp
        GridHuileDiffArr3.Rows(3).Cells(1).Value = Variables.Temp


        ' Row 1 is overwritten only after its text was used above to find the highlighted buttons.
        GridPneuInfo.Rows(0).Cells(1).Value = Variables.Temp
        GridPneuInfo.Rows(1).Cells(1).Value = Variables.Temp
        GridPneuInfo.Rows(2).Cells(1).Value = Variables.Temp
        GridPneuInfo.Rows(3).Cells(1).Value = Variables.Temp

        GridACInfo.Rows(0).Cells(1).Value = Variables.Temp
        GridACInfo.Rows(1).Cells(1).Value = Variables.Temp

        GridACGramme.Rows(0).Cells(1).Value = Variables.Temp
        GridACGramme.Rows(1).Cells(1).Value = Variables.Temp
        GridACGramme.Rows(2).Cells(1).Value = Variables.Temp

        GridACOnce.Rows(0).Cells(1).Value = Variables.Temp
        GridACOnce.Rows(1).Cells(1).Value = Variables.Temp
        GridACOnce.Rows(2).Cells(1).Value = Variables.Temp

        GridACLivre.Rows(0).Cells(1).Value = Variables.Temp
        GridACLivre.Rows(1).Cells(1).Value = Variables.Temp
        GridACLivre.Rows(2).Cells(1).Value = Variables.Temp

        ' These inputs and buttons are not touched by the loader, so this reset is the only place
        ' they return to their starting state.
        BoutonPneuInfoCalculer.Enabled = False
        BoutonPneuInfoReinitialise.Enabled = False
        RadioPneuInfoFroid.Checked = True
        TextPneuInfoPressionAv.Text = ""
        TextPneuInfoPressionArr.Text = ""

        ' Turning the timer off from its own Tick makes each Enable give exactly one reset after
        ' the interval.
        Reinitialise.Enabled = False

    End Sub

#End Region


End Class
