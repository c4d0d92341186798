''' <summary>
''' Lets the user link this program to a messaging account or unlink it, then refreshes the main
''' window's message area when the form closes. Load reads the local MESSAGERIE.ta file to set the
''' controls. Connecting downloads the account's COMPTEINFO.ta and checks it against the typed
''' credentials and LicCompagnie. Unlinking or editing asks for the account password through the
''' PassWord dialog, which is checked against the downloaded copy. Results pass between handlers
''' through shared variables such as MessageDirActivation, MessageDirConnectCompte,
''' MessageDirNomContact, Temp and MotDePasse, and FormClosing reads them to fetch and show the
''' current message.
''' </summary>
Public Class Paramêtre

    ''' <summary>
    ''' MESSAGERIE.ta holds four lines: an activation flag written as True or False, the account
    ''' name, the contact name and the contact email. When the file is absent, the controls keep the
    ''' state they were designed with.
    ''' </summary>
    Private Sub Paramêtre_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        If IO.File.Exists(Application.StartupPath & "\System\FILE\MESSAGERIE.ta") Then
            Dim MESSAGERIE As String() = IO.File.ReadAllLines(Application.StartupPath & "\System\FILE\MESSAGERIE.ta")
            ' The flag line is compared with a Boolean, so its text is converted as VB converts a
            ' string to Boolean. The True and False values written by the connect and unlink paths
            ' read back correctly.
            If MESSAGERIE(0) = False Then
                CheckMessagerie.Checked = False
                GroupConnect.Enabled = False
            Else
                CheckMessagerie.Checked = True
                TextCompte.Text = MESSAGERIE(1)
                ' The password is never stored locally, so the field only shows dashes while an
                ' account is linked.
                TextPass.Text = "----------"
                TextCompte.Enabled = False
                TextPass.Enabled = False
                BoutonNouveau.Text = "Modifier le compte"
                BoutonConnection.Text = "Déconnection"
            End If
        End If
        Temp = MessageDirActivation
    End Sub

    ''' <summary>
    ''' The button caption doubles as the link state: "Connection" means no account is linked, and
    ''' any other caption runs the unlink branch.
    ''' </summary>
    Private Sub BoutonConnection_Click(sender As Object, e As EventArgs) Handles BoutonConnection.Click
        UnMoment.Show()
        UnMoment.Refresh()
        If BoutonConnection.Text = "Connection" Then
            ' Because the test uses Or, the handler goes on when either field has text. With both
            ' fields empty, the only effect is the wait form closing at the end.
            If TextCompte.Text <> "" Or TextPass.Text <> "" Then
                Dim COMPTEINFO As String()
                ' Only a status of 2 goes on. Any other value skips every message, and the final
                ' UnMoment.Close is all that runs.
                ServeurStats = VerServeur("http://serveur.example")
                If ServeurStats = 2 Then
                    UnMoment.Show()
                    UnMoment.Focus()
                    ' The account folder comes straight from the typed name. A missing file after
                    ' the download is treated as an unknown account.
                    Down("http://serveur.example/TechAssist/Messagerie/" & TextCompte.Text & "/COMPTEINFO.ta", Application.StartupPath & "\System\TEMP\COMPTEINFO.ta")
                    If IO.File.Exists(Application.StartupPath & "\System\TEMP\COMPTEINFO.ta") Then
                        COMPTEINFO = IO.File.ReadAllLines(Application.StartupPath & "\System\TEMP\COMPTEINFO.ta")
                        If TextCompte.Text = COMPTEINFO(0) And TextPass.Text = COMPTEINFO(1) Then
                            ' An account whose company line differs from LicCompagnie is refused
                            ' with the same message as wrong credentials.
                            If COMPTEINFO(7) = LicCompagnie Then
                                ' The temporary copy is deleted only on this success path. The
                                ' refusal paths leave it in TEMP.
                                If IO.File.Exists(Application.StartupPath & "\System\TEMP\COMPTEINFO.ta") Then
                                    IO.File.Delete(Application.StartupPath & "\System\TEMP\COMPTEINFO.ta")
                                End If
                                Dim rfile As IO.StreamWriter
                                ' Overwrites MESSAGERIE.ta in the four-line layout that Load
                                ' expects. WriteLine(True) writes the text "True", which is read
                                ' back at Load.
                                rfile = New IO.StreamWriter(Application.StartupPath & "\System\FILE\MESSAGERIE.ta")
                                rfile.WriteLine(True)
                                rfile.WriteLine(TextCompte.Text)
                                rfile.WriteLine(COMPTEINFO(2))
                                rfile.WriteLine(COMPTEINFO(3))
                                rfile.Close()
                                TextCompte.Enabled = False
                                TextPass.Enabled = False
                                ' These shared values drive FormClosing: the activation flag
                                ' decides whether a message is fetched, and the account name picks
                                ' the folder it is fetched from.
                                MessageDirActivation = True
                                MessageDirConnectCompte = TextCompte.Text
                                MessageDirNomContact = COMPTEINFO(2)
                                MessageDirEmailContact = COMPTEINFO(3)
                                BoutonConnection.Text = "Déconnection"
                                BoutonNouveau.Text = "Modifier le compte"
                                UnMoment.Close()
                                TextPass.Text = "----------"
                                TechAssist.DirecteurToolStripMenuItem.Text = MessageDirNomContact
                                MessageBox.Show("Connecter au compte de messagerie ! Prennez note que le taux de rafraîchissement de la messagerie est de 5 minutes.", "TechAssist", MessageBoxButtons.OK, MessageBoxIcon.Information)
                                ' Enabling the tray timer starts the periodic message check. The
                                ' unlink paths turn it off again.
                                TechAssistTray.TimerMessage.Enabled = True
                            Else
                                UnMoment.Close()
                                MessageBox.Show("Impossible de vous connecter à ce compte de messagerie. Vérifiez vos informations !", "TechAssist", MessageBoxButtons.OK, MessageBoxIcon.Error)
                            End If
                        Else
                            UnMoment.Close()
                            MessageBox.Show("Impossible de vous connecter à ce compte de messagerie. Vérifiez vos informations !", "TechAssist", MessageBoxButtons.OK, MessageBoxIcon.Error)
                        End If
                    Else
                        UnMoment.Close()
                        MessageBox.Show("Impossible de vous connecter à ce compte de la messagerie. Vérifiez vos informations !", "TechAssist", MessageBoxButtons.OK, MessageBoxIcon.Error)
                    End If
                End If
            End If
        Else
            ' Unlinking needs the password held on the server, because the local file never keeps
            ' it. The account file is downloaded again here.
            Message = MessageBox.Show("Voulez vous vraiment vous déconnecter du groupe de messagerie actuel ?", "TechAssist", MessageBoxButtons.YesNo, MessageBoxIcon.Question)
            If Message = vbYes Then
                Down("http://serveur.example/TechAssist/Messagerie/" & TextCompte.Text & "/COMPTEINFO.ta", Application.StartupPath & "\System\TEMP\COMPTEINFO.ta")
                If Not IO.File.Exists(Application.StartupPath & "\System\TEMP\COMPTEINFO.ta") Then
                    UnMoment.Close()
                    MessageBox.Show("Impossible de récupérer les informations du compte de messagerie.", "TechAssist", MessageBoxButtons.OK, MessageBoxIcon.Error)
                    Return
                End If
                Dim COMPTEINFO As String() = IO.File.ReadAllLines(Application.StartupPath & "\System\TEMP\COMPTEINFO.ta")
                ' Temp keeps the server password, and the temporary file is removed before the
                ' dialog opens. After that, the password exists only in memory.
                Temp = COMPTEINFO(1)
                If IO.File.Exists(Application.StartupPath & "\System\TEMP\COMPTEINFO.ta") Then
                    IO.File.Delete(Application.StartupPath & "\System\TEMP\COMPTEINFO.ta")
                End If
                UnMoment.Close()
                ' MotDePasse is cleared first, so a value left by an earlier dialog cannot match.
                ' The comparison then depends on what PassWord sets.
                MotDePasse = ""
                PassWord.ShowDialog()
                ' On a mismatch, the error box appears only when Temp2 is not empty. Otherwise the
                ' handler ends silently and the account stays linked.
                If Temp = MotDePasse Then
                    BoutonConnection.Text = "Connection"
                    BoutonNouveau.Text = "Nouveau compte"
                    TextCompte.Enabled = True
                    TextPass.Enabled = True
                    MessageDirActivation = False
                    MessageDirConnectCompte = "0"
                    TextPass.Text = ""
                    TextCompte.Text = ""
                    Dim rfile As IO.StreamWriter
                    ' Writes False and "0" placeholders so the file keeps its four lines, and Load
                    ' can still read index 0 safely.
                    rfile = New IO.StreamWriter(Application.StartupPath & "\System\FILE\MESSAGERIE.ta")
                    rfile.WriteLine(False)
                    rfile.WriteLine("0")
                    rfile.WriteLine("0")
                    rfile.WriteLine("0")
                    rfile.Close()
                    TechAssistTray.TimerMessage.Enabled = False
                    ' Both cached message copies are deleted. On the next link, FormClosing finds
                    ' no AppData copy, sets MessageDirOld to "Rien", and shows the first fetched
                    ' message as new.
                    If IO.File.Exists(Environment.GetFolderPath(Environment.SpecialFolder.ApplicationData) & "\TechAssist\MESDIR.ta") Then
                        IO.File.Delete(Environment.GetFolderPath(Environment.SpecialFolder.ApplicationData) & "\TechAssist\MESDIR.ta")
                    End If
                    If IO.File.Exists(Application.StartupPath & "\System\File\MESDIR.ta") Then
                        IO.File.Delete(Application.StartupPath & "\System\File\MESDIR.ta")
                    End If
                ElseIf Temp2 <> "" Then
                    MessageBox.Show("Le mot de passe est incorrecte. Vous devez avoir le bon mot de passe pour vous déconnecter.", "Erreur", MessageBoxButtons.OK, MessageBoxIcon.Error)
                End If
            End If
        End If
        ' Runs on every exit of the branches above that did not return. This includes the silent
        ' paths where the server status was not 2 or both fields were empty.
        UnMoment.Close()
    End Sub

    ''' <summary>
    ''' Ticking the box only enables the connection group. Unticking it while linked runs the same
    ''' password-checked unlink as the button.
    ''' </summary>
    Private Sub CheckMessagerie_CheckedChanged(sender As Object, e As EventArgs) Handles CheckMessagerie.CheckedChanged
        ' Under the evaluation licence only the notice is shown. The tick change itself is not
        ' reverted.
        If LicNom = "Évaluation" Then
            Message = MessageBox.Show("La messagerie est disponible seulement pour les TechAssist utilisé sous une license officiel !", "TechAssist", MessageBoxButtons.OK, MessageBoxIcon.Information)
        Else
            If CheckMessagerie.Checked = True Then
                GroupConnect.Enabled = True
            Else
                If BoutonConnection.Text = "Déconnection" Then
                    Message = MessageBox.Show("Voulez vous vraiment vous déconnecter du groupe de messagerie actuel ?", "TechAssist", MessageBoxButtons.YesNo, MessageBoxIcon.Question)
                    If Message = vbYes Then
                        Down("http://serveur.example/TechAssist/Messagerie/" & TextCompte.Text & "/COMPTEINFO.ta", Application.StartupPath & "\System\TEMP\COMPTEINFO.ta")
                        If Not IO.File.Exists(Application.StartupPath & "\System\TEMP\COMPTEINFO.ta") Then
                            MessageBox.Show("Impossible de récupérer les informations du compte de messagerie.", "TechAssist", MessageBoxButtons.OK, MessageBoxIcon.Error)
                            ' Setting Checked inside this handler raises it again. The re-entry
                            ' takes the Checked = True branch and simply re-enables GroupConnect,
                            ' so each refusal below restores the linked state.
                            CheckMessagerie.Checked = True
                            Return
                        End If
                        Dim COMPTEINFO As String() = IO.File.ReadAllLines(Application.StartupPath & "\System\TEMP\COMPTEINFO.ta")
                        Temp = COMPTEINFO(1)
                        If IO.File.Exists(Application.StartupPath & "\System\TEMP\COMPTEINFO.ta") Then
                            IO.File.Delete(Application.StartupPath & "\System\TEMP\COMPTEINFO.ta")
                        End If
                        MotDePasse = ""
                        PassWord.ShowDialog()
                        If Temp = MotDePasse Then
                            BoutonConnection.Text = "Connection"
                            BoutonNouveau.Text = "Nouveau compte"
                            TextCompte.Enabled = True
                            TextPass.Enabled = True
                            MessageDirActivation = False
                            MessageDirConnectCompte = "0"
                            TextPass.Text = ""
                            TextCompte.Text = ""
                            Dim rfile As IO.StreamWriter
                            rfile = New IO.StreamWriter(Application.StartupPath & "\System\FILE\MESSAGERIE.ta")
                            rfile.WriteLine(False)
                            rfile.WriteLine("0")
                            rfile.WriteLine("0")
                            rfile.WriteLine("0")
                            rfile.Close()
                            TechAssistTray.TimerMessage.Enabled = False
                            ' Unlike the button path, this path also disables the connection
                            ' group, matching the unticked box.
                            GroupConnect.Enabled = False
                            If IO.File.Exists(Environment.GetFolderPath(Environment.SpecialFolder.ApplicationData) & "\TechAssist\MESDIR.ta") Then
                                IO.File.Delete(Environment.GetFolderPath(Environment.SpecialFolder.ApplicationData) & "\TechAssist\MESDIR.ta")
                            End If
                            If IO.File.Exists(Application.StartupPath & "\System\File\MESDIR.ta") Then
                                IO.File.Delete(Application.StartupPath & "\System\File\MESDIR.ta")
                            End If
                        Else
                            ' When Temp2 is empty, the box is re-ticked without any message.
                            ' Otherwise the error is shown first. Either way the account stays
                            ' linked.
                            If Temp2 = "" Then
                                CheckMessagerie.Checked = True
                            Else
                                MessageBox.Show("Le mot de passe est incorrecte. Vous devez avoir le bon mot de passe pour vous déconnecter.", "Erreur", MessageBoxButtons.OK, MessageBoxIcon.Error)
                                CheckMessagerie.Checked = True
                            End If

                        End If
                    Else
                        ' Answering No also re-ticks the box, which undoes the user's click.
                        CheckMessagerie.Checked = True
                    End If
                Else
                    ' With no account linked, unticking only disables the group, and nothing is
                    ' written to disk.
                    GroupConnect.Enabled = False
                End If


            End If
        End If

    End Sub


    ''' <summary>
    ''' The button caption chooses the action: create an account through MessageDirCompte, or edit
    ''' the linked one through MessageDirMod after a password check.
    ''' </summary>
    Private Sub BoutonNouveau_Click(sender As Object, e As EventArgs) Handles BoutonNouveau.Click
        If BoutonNouveau.Text = "Nouveau compte" Then
            ' This form is disabled while MessageDirCompte is open.
            Enabled = False
            MessageDirCompte.Show()
            MessageDirCompte.Focus()
        ElseIf BoutonNouveau.Text = "Modifier le compte" Then
            Down("http://serveur.example/TechAssist/Messagerie/" & TextCompte.Text & "/COMPTEINFO.ta", Application.StartupPath & "\System\TEMP\COMPTEINFO.ta")
            If Not IO.File.Exists(Application.StartupPath & "\System\TEMP\COMPTEINFO.ta") Then
                MessageBox.Show("Impossible de récupérer les informations du compte de messagerie.", "TechAssist", MessageBoxButtons.OK, MessageBoxIcon.Error)
                Return
            End If
            Dim COMPTEINFO As String() = IO.File.ReadAllLines(Application.StartupPath & "\System\TEMP\COMPTEINFO.ta")
            Temp = COMPTEINFO(1)
            MotDePasse = ""
            PassWord.ShowDialog()
            If Temp = MotDePasse Then
                Enabled = False
                MessageDirMod.Show()
                MessageDirMod.TextCompte.Text = COMPTEINFO(0)
                MessageDirMod.TextPass1.Text = COMPTEINFO(1)
                MessageDirMod.TextPass2.Text = COMPTEINFO(1)
                MessageDirMod.TextNomDir.Text = COMPTEINFO(2)
                MessageDirMod.TextEmail1Dir.Text = COMPTEINFO(3)
                MessageDirMod.TextEmail2Dir.Text = COMPTEINFO(3)
                MessageDirMod.TextCreation.Text = COMPTEINFO(4)
                MessageDirMod.TextUser.Text = COMPTEINFO(6)
                MessageDirMod.TextCompagnie.Text = COMPTEINFO(7)
                Return
            Else
                ' An empty Temp2 ends silently. Otherwise the error box is shown after the
                ' temporary copy is deleted.
                If Temp2 = "" Then
                    If IO.File.Exists(Application.StartupPath & "\System\TEMP\COMPTEINFO.ta") Then
                        IO.File.Delete(Application.StartupPath & "\System\TEMP\COMPTEINFO.ta")
                    End If
                    Return
                Else
                    If IO.File.Exists(Application.StartupPath & "\System\TEMP\COMPTEINFO.ta") Then
                        IO.File.Delete(Application.StartupPath & "\System\TEMP\COMPTEINFO.ta")
                    End If
                    MessageBox.Show("Le mot de passe est incorrecte. Vous devez avoir le bon mot de passe pour vous déconnecter.", "Erreur", MessageBoxButtons.OK, MessageBoxIcon.Error)
                End If
            End If
        End If
    End Sub

    ''' <summary>
    ''' Re-enables and focuses the main window, then rebuilds its home-tab message area based on
    ''' whether an account is linked.
    ''' </summary>
    Private Sub Paramêtre_FormClosing(sender As Object, e As FormClosingEventArgs) Handles MyBase.FormClosing
        TechAssist.Enabled = True
        TechAssist.Focus()

        ' Without a linked account, the director menu, message labels, icon and flash timer are
        ' hidden or cleared. A fixed notice followed by LicCompagnie is shown instead.
        If MessageDirActivation = False Then
            TechAssist.DirecteurToolStripMenuItem.Visible = False
            TechAssist.LabelAccueilMDDDe.Text = ""
            TechAssist.LabelAccueilMDDDate.Text = ""
            TechAssist.LabelAccueilMDDObjet.Text = ""
            TechAssist.IMGAccueilDirMes.Visible = False
            TechAssist.DirMessageFlash.Enabled = False
            TechAssist.TextAccueilMDDMessage.Clear()
            TechAssist.TextAccueilMDDMessage.Text = "Le système de messagerie n'est pas activé. Veuillez communiquez avec la direction." & vbNewLine & vbNewLine & LicCompagnie

        Else
            TechAssist.DirecteurToolStripMenuItem.Visible = True
            TechAssist.DirecteurToolStripMenuItem.Text = MessageDirNomContact

            ' The message variables are reset because the loops below append to them with &.
            ' Nothing acts as an empty string, so each rebuild starts from scratch.
            MessageDirOld = Nothing
            MessageDirNew = Nothing
            MessageDirShort = Nothing
            MessageDirExpiration = CStr(0)

            'RecupInfo
            Down("http://serveur.example/TechAssist/Messagerie/" & MessageDirConnectCompte & "/MESDIR.ta", Application.StartupPath & "\System\File\MESDIR.ta")
            ' The downloaded MESDIR.ta is laid out as: 0 sender, 1 date, 2 subject, 3 expiry flag,
            ' 4 expiry date split on "-" into day, month and year, 5 expiry hour, 6 expiry minute,
            ' 7 important flag, 8 body line count N, then N body lines starting at index 9.
            If IO.File.Exists(Application.StartupPath & "\System\File\MESDIR.ta") Then
                Dim objStrFile As String() = IO.File.ReadAllLines(Application.StartupPath & "\System\File\MESDIR.ta")
                ' Joins all lines with newlines and no trailing newline. The AppData copy is
                ' joined the same way, so the two texts compare equal exactly when the files match
                ' line for line.
                For Ligne = 0 To objStrFile.Count - 1
                    If Ligne = objStrFile.Count - 1 Then
                        MessageDirNew = MessageDirNew & objStrFile(Ligne)
                    Else
                        MessageDirNew = MessageDirNew & objStrFile(Ligne) & Environment.NewLine
                    End If
                Next
                If objStrFile(3) = True Then
                    Dim dd As String() = New String() {"-"}
                    Dim date_expira As String() = objStrFile(4).Split(dd, StringSplitOptions.None)
                    ' Fields are compared from year down to minute. For example, with the same
                    ' year, month and day, an expiry hour of 14 and an expiry minute of 30, the
                    ' time 14:29 gives "0", while 14:30 or 15:05 gives "1".
                    If Date.Now.Year < date_expira(2) Then
                        MessageDirExpiration = CStr(0)
                    ElseIf Date.Now.Year = date_expira(2) Then
                        If Date.Now.Month < date_expira(1) Then
                            MessageDirExpiration = CStr(0)
                        ElseIf Date.Now.Month = date_expira(1) Then
                            If Date.Now.Day = date_expira(0) Then
                                If Date.Now.Hour < objStrFile(5) Then
                                    MessageDirExpiration = CStr(0)
                                ElseIf Date.Now.Hour = objStrFile(5) Then
                                    If Date.Now.Minute < objStrFile(6) Then
                                        MessageDirExpiration = CStr(0)
                                    Else
                                        MessageDirExpiration = CStr(1)
                                    End If
                                Else
                                    MessageDirExpiration = CStr(1)
                                End If
                            ElseIf Date.Now.Day < date_expira(0) Then
                                MessageDirExpiration = CStr(0)
                            Else
                                MessageDirExpiration = CStr(1)
                            End If
                        Else
                            MessageDirExpiration = CStr(1)
                        End If
                    Else
                        MessageDirExpiration = CStr(1)
                    End If

                Else
                    MessageDirExpiration = CStr(0)
                End If
                objStrFile = Nothing
            Else
                ' "Rien" marks that no message was downloaded, which leads to the no-message
                ' display further down.
                MessageDirNew = "Rien"
            End If

            'TEST REPERTOIRE APPDATA
            If IO.File.Exists(Environment.GetFolderPath(Environment.SpecialFolder.ApplicationData) & "\TechAssist\MESDIR.ta") Then

                Dim objStrFile As String() = IO.File.ReadAllLines(Environment.GetFolderPath(Environment.SpecialFolder.ApplicationData) & "\TechAssist\MESDIR.ta")
                For Ligne = 0 To objStrFile.Count - 1
                    If Ligne = objStrFile.Count - 1 Then
                        MessageDirOld = MessageDirOld & objStrFile(Ligne)
                    Else
                        MessageDirOld = MessageDirOld & objStrFile(Ligne) & Environment.NewLine
                    End If
                Next
                objStrFile = Nothing
            Else
                MessageDirOld = "Rien"
            End If

            ' A popup appears only when a message was downloaded, it has not expired, and its text
            ' differs from the last one shown.
            If MessageDirNew <> "Rien" Then
                If MessageDirExpiration = 0 Then
                    ' Comparing a string with Nothing in VB treats Nothing as an empty string, so
                    ' an empty downloaded or cached file skips the popup.
                    If MessageDirOld <> Nothing And MessageDirNew <> Nothing Then
                        If MessageDirNew.ToString <> MessageDirOld.ToString Then
                            Dim FORMNAME As Form
                            ' When an open form is named "TechAssist", the home labels are filled
                            ' as well and the handler returns after the first match. Otherwise
                            ' control reaches the block below, which builds only the popup.
                            For Each FORMNAME In Application.OpenForms
                                If FORMNAME.Name.Equals("TechAssist") Then
                                    Dim MESDIR As String() = IO.File.ReadAllLines(Application.StartupPath & "\System\File\MESDIR.ta")
                                    TechAssist.LabelAccueilMDDDe.Text = MESDIR(0)
                                    TechAssist.LabelAccueilMDDDate.Text = MESDIR(1)
                                    TechAssist.LabelAccueilMDDObjet.Text = MESDIR(2)
                                    MessageDirShort = MessageDirShort & "De :" & vbTab & MESDIR(0) & Environment.NewLine
                                    MessageDirShort = MessageDirShort & "Date :" & vbTab & MESDIR(1) & Environment.NewLine
                                    MessageDirShort = MessageDirShort & "Objet :" & vbTab & MESDIR(2) & Environment.NewLine & Environment.NewLine

                                    If MESDIR(7) = True Then
                                        TechAssist.IMGAccueilDirMes.Visible = True
                                        TechAssist.DirMessageFlash.Enabled = True
                                        MessageDirShort = MessageDirShort & "Message IMPORTANT !" & Environment.NewLine & Environment.NewLine
                                    Else
                                        TechAssist.IMGAccueilDirMes.Visible = False
                                        TechAssist.DirMessageFlash.Enabled = False
                                    End If

                                    TechAssist.TextAccueilMDDMessage.Clear()
                                    For Ligne = 1 To CInt(MESDIR(8))
                                        If Ligne <> MESDIR(8) Then
                                            TechAssist.TextAccueilMDDMessage.Text = TechAssist.TextAccueilMDDMessage.Text & MESDIR(Ligne + 8) & Environment.NewLine
                                            MessageDirShort = MessageDirShort & MESDIR(Ligne + 8) & Environment.NewLine
                                        Else
                                            TechAssist.TextAccueilMDDMessage.Text = TechAssist.TextAccueilMDDMessage.Text & MESDIR(Ligne + 8)
                                            MessageDirShort = MessageDirShort & MESDIR(Ligne + 8)
                                        End If
                                    Next
                                    ' Copying the downloaded file over the AppData copy records
                                    ' this message as shown. The next identical download is then
                                    ' skipped at the comparison above.
                                    My.Computer.FileSystem.CopyFile(Application.StartupPath & "\System\File\MESDIR.ta", Environment.GetFolderPath(Environment.SpecialFolder.ApplicationData) & "\TechAssist\MESDIR.ta", True)
                                    ' 30000 is the balloon timeout in milliseconds.
                                    TechAssistTray.NotifyIcon.ShowBalloonTip(30000, "TechAssist", "Vous avez reçu un nouveau message !", ToolTipIcon.Info)
                                    MessageDirShow.Show()
                                    MessageDirShow.TextMessage.Text = MessageDirShort
                                    If MESDIR(7) = True Then
                                        MessageDirShow.TimerImportant.Enabled = True
                                    End If
                                    MESDIR = Nothing
                                    ' Brings the main window to its home tab so the new message is
                                    ' visible.
                                    TechAssist.TabMenu.SelectedTab = TechAssist.TabMenuAccueil
                                    Return
                                End If
                            Next
                            ' Same popup text as above, built when no form named "TechAssist" is
                            ' open, so the main window's controls are left as they were.
                            Dim MESDIRFICHIER As String() = IO.File.ReadAllLines(Application.StartupPath & "\System\File\MESDIR.ta")
                            MessageDirShort = MessageDirShort & "De :" & vbTab & MESDIRFICHIER(0) & Environment.NewLine
                            MessageDirShort = MessageDirShort & "Date :" & vbTab & MESDIRFICHIER(1) & Environment.NewLine
                            MessageDirShort = MessageDirShort & "Objet :" & vbTab & MESDIRFICHIER(2) & Environment.NewLine & Environment.NewLine

                            If MESDIRFICHIER(7) = True Then
                                MessageDirShort = MessageDirShort & "Message IMPORTANT !" & Environment.NewLine & Environment.NewLine
                            End If

                            For Ligne = 1 To CInt(MESDIRFICHIER(8))
                                If Ligne <> MESDIRFICHIER(8) Then
                                    MessageDirShort = MessageDirShort & MESDIRFICHIER(Ligne + 8) & Environment.NewLine
                                Else
                                    MessageDirShort = MessageDirShort & MESDIRFICHIER(Ligne + 8)
                                End If
                            Next
                            ' As above, this records the message as shown so it is not announced
                            ' again.
                            My.Computer.FileSystem.CopyFile(Application.StartupPath & "\System\File\MESDIR.ta", Environment.GetFolderPath(Environment.SpecialFolder.ApplicationData) & "\TechAssist\MESDIR.ta", True)
                            TechAssistTray.NotifyIcon.ShowBalloonTip(30000, "TechAssist", "Vous avez reçu un nouveau message !", ToolTipIcon.Info)
                            MessageDirShow.Show()
                            MessageDirShow.TextMessage.Text = MessageDirShort
                            If MESDIRFICHIER(7) = True Then
                                MessageDirShow.TimerImportant.Enabled = True
                            End If
                            MESDIRFICHIER = Nothing
                        End If
                    End If
                Else
                    ' An expired message clears the home area and shows the fixed no-message
                    ' notice.
                    TechAssist.LabelAccueilMDDDe.Text = ""
                    TechAssist.LabelAccueilMDDDate.Text = ""
                    TechAssist.LabelAccueilMDDObjet.Text = ""
                    TechAssist.TextAccueilMDDMessage.Clear()
                    TechAssist.TextAccueilMDDMessage.Text = "Vous n'avez aucun message de la part de la direction." & vbNewLine & vbNewLine & LicCompagnie
                    TechAssist.IMGAccueilDirMes.Visible = False
                    TechAssist.DirMessageFlash.Enabled = False
                End If
            Else
                ' When no message file was downloaded, the home area shows the same no-message
                ' notice.
                TechAssist.LabelAccueilMDDDe.Text = ""
                TechAssist.LabelAccueilMDDDate.Text = ""
                TechAssist.LabelAccueilMDDObjet.Text = ""
                TechAssist.TextAccueilMDDMessage.Clear()
                TechAssist.TextAccueilMDDMessage.Text = "Vous n'avez aucun message de la part de la direction." & vbNewLine & vbNewLine & LicCompagnie
                TechAssist.IMGAccueilDirMes.Visible = False
                TechAssist.DirMessageFlash.Enabled = False
            End If
        End If
    End Sub


End Class
