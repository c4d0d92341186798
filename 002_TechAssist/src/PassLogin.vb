''' <summary>
''' Login dialog that checks the typed text and, based on it, unlocks parts of the main TechAssist
''' form, resets or closes the program, or runs maintenance over the data files under System\BD. The
''' director password is the first line of System\FILE\TECHASSIST.ta, and fixed texts trigger the
''' other actions. Each path that finishes a login closes this dialog, then re-enables and focuses
''' TechAssist, which is kept disabled while the dialog is open. The code reads and writes shared
''' module-level variables: LicNom and LicType, which decide what is allowed, and ADMIN, Link1,
''' Link2, LinkG, Message, Marque, Modele and Annee, which are set here.
''' </summary>
Public Class PassLogin
    ''' <summary>
    ''' Hands control back to the main form without changing any access level, so ADMIN and the
    ''' menus stay as they were.
    ''' </summary>
    Private Sub BoutonAnnuler_Click(sender As Object, e As EventArgs) Handles BoutonAnnuler.Click
        Me.Close()
        TechAssist.Enabled = True
        TechAssist.Focus()
    End Sub

    ''' <summary>
    ''' Any license except the one named "Évaluation" can use every code. The evaluation branch
    ''' further down only offers reset and exit.
    ''' </summary>
    Private Sub BoutonConnecter_Click(sender As Object, e As EventArgs) Handles BoutonConnecter.Click

        If Not LicNom = "Évaluation" Then
            Dim LecturePass As String() = System.IO.File.ReadAllLines(Application.StartupPath & "\System\FILE\TECHASSIST.ta")
            ' The stored password is tested before any fixed text, so it wins if it happens to
            ' equal one of them.
            If TextPass.Text = LecturePass(0) Then
                TechAssist.MenuMessageDesDirecteurs.Enabled = True
                TechAssist.MenuMessageDesDirecteurs.Visible = True
                TechAssist.ParamêtreTechAssistToolStripMenuItem.Enabled = True
                TechAssist.ParamêtreTechAssistToolStripMenuItem.Visible = True
                TechAssist.AdministrateurToolStripMenuItem1.Visible = True
                TechAssist.MenuConnection.Text = "Déconnection"
                MessageBox.Show("La session pour les directeurs est dévérouillé !", "TechAssist", MessageBoxButtons.OK, MessageBoxIcon.Information)
                Me.Close()
                TechAssist.Enabled = True
                TechAssist.Focus()
                ' Level 1 marks a director session. The administrator branch sets level 2.
                ADMIN = 1
            ElseIf TextPass.Text = "GRSupra" Then
                ' Both links point to the same page, and the browser on the main form shows it
                ' right away.
                LinkG = 1
                Link1 = "http://media.example/TechAssist/Media/GRSupra.html"
                Link2 = "http://media.example/TechAssist/Media/GRSupra.html"
                TechAssist.WebTIS.Navigate(Link1)
                Me.Close()
                TechAssist.Enabled = True
                TechAssist.Focus()
            ElseIf TextPass.Text = "TATTP04022013" Then
                ' The administrator unlock opens more menus than the director one (license,
                ' database, export, mail accounts, encrypted files), but only for license type
                ' "2". Otherwise the dialog stays open with the text kept.
                If LicType = "2" Then
                    TechAssist.GestionDeLicenseToolStripMenuItem.Enabled = True
                    TechAssist.GestionDeLicenseToolStripMenuItem.Visible = True
                    TechAssist.ParamêtreTechAssistToolStripMenuItem.Enabled = True
                    TechAssist.ParamêtreTechAssistToolStripMenuItem.Visible = True
                    TechAssist.MenuMessageDesDirecteurs.Enabled = True
                    TechAssist.MenuMessageDesDirecteurs.Visible = True
                    TechAssist.AdministrateurToolStripMenuItem1.Visible = True
                    TechAssist.MenuGestionBD.Enabled = True
                    TechAssist.MenuGestionBD.Visible = True
                    TechAssist.MenuExport.Enabled = True
                    TechAssist.MenuExport.Visible = True
                    TechAssist.GestionDesComptesDeMessagerieToolStripMenuItem.Enabled = True
                    TechAssist.GestionDesComptesDeMessagerieToolStripMenuItem.Visible = True
                    TechAssist.GestionDeFichierCryptéToolStripMenuItem.Enabled = True
                    TechAssist.GestionDeFichierCryptéToolStripMenuItem.Visible = True
                    TechAssist.MenuConnection.Text = "Déconnection"
                    MessageBox.Show("Session Administrateur dévérouillé !", "TechAssist", MessageBoxButtons.OK, MessageBoxIcon.Information)
                    Me.Close()
                    TechAssist.Enabled = True
                    TechAssist.Focus()
                    ADMIN = 2
                Else
                    MessageBox.Show("Mot de passe incorrecte !", "TechAssist", MessageBoxButtons.OK, MessageBoxIcon.Error)
                    Exit Sub
                End If
            ElseIf TextPass.Text = "RESETTECHASSIST" Then
                ' vbYes equals DialogResult.Yes (6), so comparing the MessageBox result with it
                ' works.
                Message = MessageBox.Show("Voulez-vous vraiment réinitialiser TechAssist ?", "TechAssist", MessageBoxButtons.YesNo, MessageBoxIcon.Question)
                If Message = vbYes Then
                    ' DeleteSubKey throws if the key does not exist or still has subkeys.
                    ' Recreating the key leaves ResetApp = "1" as its only value for the restarted
                    ' program.
                    My.Computer.Registry.CurrentUser.DeleteSubKey("Software\RenneVan Productions\TechAssist")
                    Dim CleReset = My.Computer.Registry.CurrentUser.CreateSubKey("Software\RenneVan Productions\TechAssist")
                    CleReset.SetValue("ResetApp", "1")
                    CleReset.Close()
                    ' StreamWriter truncates MESSAGERIE.ta, so after the reset it holds exactly
                    ' two lines, "False" and "0".
                    Dim myFileMessagerie As New System.IO.StreamWriter(Application.StartupPath & "\System\FILE\MESSAGERIE.ta")
                    myFileMessagerie.WriteLine("False")
                    myFileMessagerie.WriteLine("0")
                    myFileMessagerie.Close()
                    If System.IO.File.Exists(Application.StartupPath & "\System\File\MESDIR.ta") Then
                        System.IO.File.Delete(Application.StartupPath & "\System\File\MESDIR.ta")
                    End If
                    ' Restart starts a new instance after closing this one, so nothing after this
                    ' call is meant to run.
                    Application.Restart()
                End If
            ElseIf TextPass.Text = "EXIT" Then
                Message = MessageBox.Show("Voulez-vous vraiment fermer TechAssist ?", "TechAssist", MessageBoxButtons.YesNo, MessageBoxIcon.Question)
                If Message = vbYes Then
                    Application.Exit()
                End If
            ElseIf TextPass.Text = "CREEFICHIERBASEDONNEE" Then
                ' Walks the three-level list tree: MARQUE.ta lists makes, each make's LIST.ta
                ' lists models, and each model's ANNEE.ta lists years. It writes an empty
                ' ACSPEC.ta in each year folder. For example, 2 makes × 3 models × 4 years gives
                ' 24 files, and any existing ACSPEC.ta is cut to zero bytes. StreamWriter throws
                ' if a year folder does not exist.
                If LicType = "2" Then
                    If System.IO.File.Exists(Application.StartupPath & "\System\BD\SPEC\MARQUE.ta") Then
                        Dim LectureMarque As String() = System.IO.File.ReadAllLines(Application.StartupPath & "\System\BD\SPEC\MARQUE.ta")
                        For CountMarque = 0 To LectureMarque.Count - 1
                            ' These loops overwrite the shared Marque, Modele and Annee variables,
                            ' so after the walk they hold the last entries visited.
                            Marque = LectureMarque(CountMarque)
                            If System.IO.File.Exists(Application.StartupPath & "\System\BD\SPEC\" & Marque & "\LIST.ta") Then
                                Dim LectureModele As String() = System.IO.File.ReadAllLines(Application.StartupPath & "\System\BD\SPEC\" & Marque & "\LIST.ta")
                                For CountModele = 0 To LectureModele.Count - 1
                                    Modele = LectureModele(CountModele)
                                    If System.IO.File.Exists(Application.StartupPath & "\System\BD\SPEC\" & Marque & "\" & Modele & "\ANNEE.ta") Then
                                        Dim LectureAnnee As String() = System.IO.File.ReadAllLines(Application.StartupPath & "\System\BD\SPEC\" & Marque & "\" & Modele & "\ANNEE.ta")
                                        For CountAnnee = 0 To LectureAnnee.Count - 1
                                            Annee = LectureAnnee(CountAnnee)
                                            Dim FileACSPEC = New System.IO.StreamWriter(Application.StartupPath & "\System\BD\SPEC\" & Marque & "\" & Modele & "\" & Annee & "\ACSPEC.ta")
                                            FileACSPEC.Close()
                                            FileACSPEC = Nothing
                                        Next
                                    End If
                                Next
                            End If
                        Next
                    End If
                    ' Shown once the walk is done, even if MARQUE.ta was absent and no file was
                    ' written.
                    MessageBox.Show("Le fichier a été créé !")
                End If
            ElseIf TextPass.Text = "ENCODERBASEDEDONNÉES" Then
                If LicType = "2" Then
                    Message = MessageBox.Show("Voulez-vous crypté la base de données ?", "TechAssist", MessageBoxButtons.YesNo, MessageBoxIcon.Question)
                    If Message = vbYes Then
                        ' Uses the same tree as above, but each list file is encrypted only after
                        ' its entries have been read and handled. Year files come first, then
                        ' ANNEE.ta, then the make's LIST.ta, and MARQUE.ta last. Encrypting a list
                        ' earlier would stop ReadAllLines from giving back plain names during the
                        ' walk.
                        If System.IO.File.Exists(Application.StartupPath & "\System\BD\SPEC\MARQUE.ta") Then
                            Dim LectureMarque As String() = System.IO.File.ReadAllLines(Application.StartupPath & "\System\BD\SPEC\MARQUE.ta")
                            For CountMarque = 0 To LectureMarque.Count - 1
                                Marque = LectureMarque(CountMarque)
                                If System.IO.File.Exists(Application.StartupPath & "\System\BD\SPEC\" & Marque & "\LIST.ta") Then
                                    Dim LectureModele As String() = System.IO.File.ReadAllLines(Application.StartupPath & "\System\BD\SPEC\" & Marque & "\LIST.ta")
                                    For CountModele = 0 To LectureModele.Count - 1
                                        Modele = LectureModele(CountModele)
                                        If System.IO.File.Exists(Application.StartupPath & "\System\BD\SPEC\" & Marque & "\" & Modele & "\ANNEE.ta") Then
                                            Dim LectureAnnee As String() = System.IO.File.ReadAllLines(Application.StartupPath & "\System\BD\SPEC\" & Marque & "\" & Modele & "\ANNEE.ta")
                                            For CountAnnee = 0 To LectureAnnee.Count - 1
                                                Annee = LectureAnnee(CountAnnee)
                                                If System.IO.File.Exists(Application.StartupPath & "\System\BD\SPEC\" & Marque & "\" & Modele & "\" & Annee & "\VERSION.ta") Then
                                                    Dim LectureVersion As String() = System.IO.File.ReadAllLines(Application.StartupPath & "\System\BD\SPEC\" & Marque & "\" & Modele & "\" & Annee & "\VERSION.ta")
                                                    For CountVersion = 0 To LectureVersion.Count - 1
                                                        ' Each line of VERSION.ta names a file <version>.ta
                                                        ' in the same year folder.
                                                        Version = LectureVersion(CountVersion)
                                                        Fonctions.EncryptionFichier(Application.StartupPath & "\System\BD\SPEC\" & Marque & "\" & Modele & "\" & Annee & "\" & Version & ".ta")
                                                    Next
                                                End If
                                                ' ACSPEC.ta and PNEUSLIST.ta are passed for every
                                                ' year without an existence check, unlike
                                                ' VERSION.ta.
                                                Fonctions.EncryptionFichier(Application.StartupPath & "\System\BD\SPEC\" & Marque & "\" & Modele & "\" & Annee & "\ACSPEC.ta")
                                                Fonctions.EncryptionFichier(Application.StartupPath & "\System\BD\SPEC\" & Marque & "\" & Modele & "\" & Annee & "\PNEUSLIST.ta")
                                                ' VERSION.ta is encrypted only after its versions
                                                ' were read a few lines above, which keeps the
                                                ' read-before-encrypt order.
                                                If System.IO.File.Exists(Application.StartupPath & "\System\BD\SPEC\" & Marque & "\" & Modele & "\" & Annee & "\VERSION.ta") Then Fonctions.EncryptionFichier(Application.StartupPath & "\System\BD\SPEC\" & Marque & "\" & Modele & "\" & Annee & "\VERSION.ta")
                                            Next
                                            Fonctions.EncryptionFichier(Application.StartupPath & "\System\BD\SPEC\" & Marque & "\" & Modele & "\ANNEE.ta")
                                        End If
                                    Next
                                    Fonctions.EncryptionFichier(Application.StartupPath & "\System\BD\SPEC\" & Marque & "\LIST.ta")
                                End If
                            Next
                            Fonctions.EncryptionFichier(Application.StartupPath & "\System\BD\SPEC\MARQUE.ta")
                        End If
                        ' Technical bulletins use a flat list: each TSB\LIST.ta line names
                        ' <entry>.ta. Files that exist are encrypted, and the list itself goes
                        ' last.
                        If System.IO.File.Exists(Application.StartupPath & "\System\BD\TSB\LIST.ta") Then
                            Dim LectureList As String() = System.IO.File.ReadAllLines(Application.StartupPath & "\System\BD\TSB\LIST.ta")
                            For Count = 0 To LectureList.Count - 1
                                If System.IO.File.Exists(Application.StartupPath & "\System\BD\TSB\" & LectureList(Count) & ".ta") Then
                                    Fonctions.EncryptionFichier(Application.StartupPath & "\System\BD\TSB\" & LectureList(Count) & ".ta")
                                End If
                            Next
                            Fonctions.EncryptionFichier(Application.StartupPath & "\System\BD\TSB\LIST.ta")
                        End If
                    End If
                End If
                MessageBox.Show("Encryption terminé")
            Else
                ' Unknown text clears the field and keeps the dialog open for another try, unlike
                ' the license-type failure above, which keeps the text.
                MessageBox.Show("Mot de passe incorrecte !", "TechAssist", MessageBoxButtons.OK, MessageBoxIcon.Error)
                TextPass.Clear()
            End If
        Else
            ' Under the evaluation license, only reset and exit are checked. The reset here does
            ' not touch MESSAGERIE.ta or MESDIR.ta, and any other text is silently ignored.
            If TextPass.Text = "RESETTECHASSIST" Then
                Message = MessageBox.Show("Voulez-vous vraiment réinitialiser TechAssist ?", "TechAssist", MessageBoxButtons.YesNo, MessageBoxIcon.Question)
                If Message = vbYes Then
                    My.Computer.Registry.CurrentUser.DeleteSubKey("Software\RenneVan Productions\TechAssist")
                    Dim CleReset = My.Computer.Registry.CurrentUser.CreateSubKey("Software\RenneVan Productions\TechAssist")
                    CleReset.SetValue("ResetApp", "1")
                    CleReset.Close()
                    Application.Restart()
                End If
            ElseIf TextPass.Text = "EXIT" Then
                Message = MessageBox.Show("Voulez-vous vraiment fermer TechAssist ?", "TechAssist", MessageBoxButtons.YesNo, MessageBoxIcon.Question)
                If Message = vbYes Then
                    Application.Exit()
                End If
            End If
        End If
    End Sub

    Private Sub BoutonChange_Click(sender As Object, e As EventArgs) Handles BoutonChange.Click
        ' Like the login, this needs TECHASSIST.ta with at least one line. It accepts the stored
        ' password or the fixed administrator text, even when the license is "Évaluation".
        Dim LecturePass As String() = System.IO.File.ReadAllLines(Application.StartupPath & "\System\FILE\TECHASSIST.ta")
        If TextPass.Text = LecturePass(0) Or TextPass.Text = "TATTP04022013" Then
            TextPass.Clear()
            ' This dialog is disabled, not closed, while PassModif is shown, so the form that
            ' opens next depends on this one staying open.
            Me.Enabled = False
            PassModif.Show()
        Else
            MessageBox.Show("Mot de passe incorrecte !", "TechAssist", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Exit Sub
        End If
    End Sub

    ''' <summary>
    ''' Empty handler. All setup comes from the designer.
    ''' </summary>
    Private Sub PassLogin_Load(sender As Object, e As EventArgs) Handles MyBase.Load

    End Sub
End Class
