Imports System.Net

''' <summary>
''' Splash form that decides at start-up whether the program may open, and with what data. It checks
''' for a second running copy and resets the scratch folder. It then probes two servers, loads the
''' license from the registry after migrating legacy files, refreshes it from the server and works
''' out the days left. It offers a renewal request on expiry, updates the program or database, loads
''' messaging settings and opens the main form. The sequence exists twice: Chargement on a worker
''' thread using Invoke, and TimerLoading_Tick as a stage machine driven by Temp.
''' </summary>
Public Class Loading
    ''' <summary>
    ''' Signature matches Ecrit. The worker thread passes a status text to Me.Invoke with it, so the
    ''' label changes on the UI thread that owns it, as Windows Forms requires.
    ''' </summary>
    Public Delegate Sub LEcrit(ByVal Texte As String)
    ''' <summary>
    ''' Signature of the parameterless endings Lance, Enregistrement, Moment and TAUpdate.
    ''' Chargement runs them on the UI thread through Me.Invoke because each one shows or closes
    ''' forms.
    ''' </summary>
    Public Delegate Sub LanceTA()
    'Threads
    Dim MonThread As Threading.Thread
    ''' <summary>
    ''' Entry point of the splash. It either ends the process when another copy is running, or it
    ''' prepares the images, shared counters, scratch folder and version label and then starts the
    ''' worker that performs every remaining check.
    ''' </summary>
    Private Sub Loading_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        'Vérification sir l'application est déjà en cours de lancement ...
        Dim pList As Process() = Process.GetProcessesByName("TechAssist")
        ' GetProcessesByName includes the current process, so a count above one means another copy
        ' is already running. Example: one earlier copy plus this one gives 2, so the message
        ' explains where to find the running copy and this process ends.
        If pList.Count > 1 Then
            ' The timer is stopped first so the tick stages can't run while the message box is
            ' open, because a Windows Forms timer keeps ticking during a modal dialog.
            TimerLoading.Stop()
            MessageBox.Show("TechAssist est déjà un cours d'éxécution ! Cliquez sur l'icône à coté de l'heure en bas à droite.", "TechAssist", MessageBoxButtons.OK, MessageBoxIcon.Information)
            ' Exit ends the message loop. Because the Else branch is skipped, no worker thread is
            ' started in this case.
            Application.Exit()
        Else
            ' Each image is read from a .ta file under System\IMG through a stream that is left
            ' open, which Image.FromStream needs for as long as the image is in use. A missing
            ' file throws from File.OpenRead before any check starts.
            IMGLoading.Image = Image.FromStream(IO.File.OpenRead(Application.StartupPath + "\System\IMG\Loading.ta"))
            IMGLogo.Image = Image.FromStream(IO.File.OpenRead(Application.StartupPath + "\System\IMG\TAFull.ta"))
            IMGLoad.Image = Image.FromStream(IO.File.OpenRead(Application.StartupPath + "\System\IMG\LoadingA.ta"))
            'Mise à zéros des variables changeante
            Temp = 0
            ' Temp has just been set to 0, the first stage of the tick handler. Lance and Moment
            ' reuse the same variable as a 0/1 flag, so its value only means something inside the
            ' method currently using it.
            Temp2 = 0
            ADMIN = 0
            LicMesExpiration = 0
            ' Only the day of the month is kept, a number from 1 to 31, not the full date.
            TempDate = Date.Now.Day
            'Suppression et création du dossier TEMP
            SuppDossierIDE(Application.StartupPath + "\System\TEMP")
            ' Deleting and recreating TEMP gives each start an empty scratch folder. Later stages
            ' download into it and then test File.Exists to see what arrived, so a file left over
            ' from an earlier run would otherwise be taken for a fresh download.
            CreeDossierIDE(Application.StartupPath + "\System\TEMP")
            'LECTURE DU FICHIER DES VERSIONS
            If System.IO.File.Exists(Application.StartupPath + "\System\FILE\VER.ta") Then
                ' Only the first line of VER.ta is used: the installed program version, shown
                ' after "Version : ". An empty file makes index 0 throw.
                Dim FichierVER() As String = IO.File.ReadAllLines(Application.StartupPath + "\System\FILE\VER.ta")
                LabelVersion.Text = "Version : " & FichierVER(0)
            End If
            'Lancement du chargement
            MonThread = New Threading.Thread(AddressOf Chargement)
            ' Chargement runs on its own thread so the splash stays responsive during the sleeps,
            ' server probes and downloads. For the same reason it may reach controls only through
            ' Me.Invoke with LEcrit or LanceTA.
            MonThread.Start()
        End If

    End Sub
    ''' <summary>
    ''' Status setter that the worker calls through Invoke. Refresh repaints the label at once
    ''' instead of waiting for the next paint message, so each stage name is visible during the
    ''' pause that follows it.
    ''' </summary>
    Private Sub Ecrit(ByVal Texte As String)
        LabelChargement.Text = Texte
        LabelChargement.Refresh()
    End Sub
    ''' <summary>
    ''' Final step of the worker route, run on the UI thread through Invoke at the very end of
    ''' Chargement. It ends the worker and makes sure the hidden tray form exists. It then starts
    ''' the tray's message timer when messaging is active, reloads the database status and swaps the
    ''' splash for the main form.
    ''' </summary>
    Private Sub Lance()
        MonThread.Abort()
        ' Temp serves here as a flag. It becomes "1" when the tray form is already among
        ' Application.OpenForms; the loop checks every open form by name, so a second tray form is
        ' not created.
        Temp = "0"
        For Each frm As Form In Application.OpenForms
            If frm.Name.Equals("TechAssistTray") Then
                Temp = "1"
            End If
        Next
        If Temp = "0" Then
            ' Show followed by Hide creates the tray form and its notify icon without leaving a
            ' window on screen.
            TechAssistTray.Show()
            TechAssistTray.Hide()
            ' The balloon appears only when the license name isn't the evaluation name and
            ' LicExpiration is zero or less. With 30 days left, LicExpiration is 30 and no balloon
            ' is shown.
            If LicNom <> "Évaluation" And LicExpiration <= 0 Then
                TechAssistTray.NotifyIcon.ShowBalloonTip(30000, "TechAssist", "La messagerie TechAssist a démarrer !", ToolTipIcon.Info)
            End If
        End If
        ' MessageDirActivation comes from the first line of MESSAGERIE.ta, read near the end of
        ' Chargement. The tray's message timer starts only when it is True.
        If MessageDirActivation = True Then
            TechAssistTray.TimerMessage.Enabled = True
        End If
        ' BDStat takes the first line of BDStat.ta, the same read Chargement has just done, so the
        ' value matches the file as it stands when the main form opens.
        If System.IO.File.Exists(Application.StartupPath & "\System\BD\UPDATE\BDStat.ta") Then
            Dim FichierBDStat() As String
            FichierBDStat = System.IO.File.ReadAllLines(Application.StartupPath & "\System\BD\UPDATE\BDStat.ta")
            BDStat = FichierBDStat(0)
        End If
        TechAssist.Show()
        Me.Close()
    End Sub
    ''' <summary>
    ''' Hands over to the license registration form. Chargement calls it through Invoke when no
    ''' usable license exists: the reset flag is set, the name or key is missing, or the user
    ''' declines a renewal request or chooses to enter a new license.
    ''' </summary>
    Private Sub Enregistrement()
        MonThread.Abort()
        LicenseEnr.Show()
        Me.Close()
    End Sub
    ''' <summary>
    ''' Toggles the waiting form UnMoment. The scan over open forms sets Temp to "1" when the form
    ''' is already open, so the first call shows it and the next call closes it. The renewal request
    ''' relies on this pairing, calling Moment once before sending the mail and once after.
    ''' </summary>
    Private Sub Moment()
        Temp = "0"
        For Each frm As Form In Application.OpenForms
            If frm.Name.Equals("UnMoment") Then
                Temp = "1"
            End If
        Next
        ' Temp is assigned as text above but compared with the number 0 here; for the values "0"
        ' and "1" both spellings select the same branch.
        If Temp = 0 Then
            UnMoment.Show()
        Else
            UnMoment.Close()
        End If
    End Sub
    ''' <summary>
    ''' Used once a newer program version has been downloaded. It ends the worker, starts the
    ''' updater executable that Chargement just saved in the application folder, and exits this
    ''' application.
    ''' </summary>
    Private Sub TAUpdate()
        MonThread.Abort()
        Process.Start(Application.StartupPath + "\TechAssistUpdate.exe")
        Application.Exit()
    End Sub
    ''' <summary>
    ''' Worker-thread body holding the whole start-up sequence, run in order with short pauses: two
    ''' server probes, legacy license migration, registry read and server refresh, renewal state,
    ''' expiry test, local versions, server version lookup, program or database update, messaging
    ''' settings and cleanup, then Lance. Every early exit leaves through Enregistrement, TAUpdate
    ''' or Application.Exit, and every label change goes through Invoke.
    ''' </summary>
    Public Sub Chargement()
        'Chargement requit pour le serveur.
        System.Threading.Thread.Sleep(600)
        ' The seven 600 ms pauses on the normal path add about 4.2 seconds so each status text
        ' stays readable. The update paths add pauses of 700 ms and 1500 ms of their own.
        Me.Invoke(New LEcrit(AddressOf Ecrit), New Object() {"Vérification de la connection à TechAssist"})
        ' ServeurStats is kept for the later stages, which treat the value 2 as a reachable server
        ' before refreshing the license, mailing a renewal request or looking for updates. No
        ' other value is tested in this form.
        ServeurStats = VerServeur("http://www.fenlarel.ca")
        'Chargement requit pour le serveur de TIS.
        System.Threading.Thread.Sleep(600)
        Me.Invoke(New LEcrit(AddressOf Ecrit), New Object() {"Vérification de la connection à TIS"})
        ' TISStats holds the result of probing the second server. This form only stores it and
        ' never reads it back.
        TISStats = VerServeur("https://one.tis.toyota.com/t3Portal/resources/jsp/siviewer/index.jsp?dir=rm/RM30N0U&href=xhtml/RM1000000016JH9.html&locale=en&model=Corolla&MY=2018&t3id=RM1000000016JH9&User=false&publicationNumber=RM30N0U&objType=rm&docid=en_rm_RM30N0U_RM1000000016JH9&context=int")
        'Chargement requit pour la vérification de licence et si elle expire dans les prochains 14 jours pour lancer l'alerte expiration.
        System.Threading.Thread.Sleep(600)
        Me.Invoke(New LEcrit(AddressOf Ecrit), New Object() {"Vérification de la License"})
        ' Legacy license migration runs only when both SYSFILE.ta and SYSLIC.ta exist in the
        ' application's folder under the user's ApplicationData. With either file missing, the
        ' registry is read as it is.
        If System.IO.File.Exists(Environment.GetFolderPath(Environment.SpecialFolder.ApplicationData) & "\TechAssist\SYSFILE.ta") And System.IO.File.Exists(Environment.GetFolderPath(Environment.SpecialFolder.ApplicationData) & "\TechAssist\SYSLIC.ta") Then
            Me.Invoke(New LEcrit(AddressOf Ecrit), New Object() {"Migration de la licence ..."})
            Dim Fichier1 As String() = IO.File.ReadAllLines(Environment.GetFolderPath(Environment.SpecialFolder.ApplicationData) & "\TechAssist\SYSFILE.ta")
            Dim Fichier2 As String() = IO.File.ReadAllLines(Environment.GetFolderPath(Environment.SpecialFolder.ApplicationData) & "\TechAssist\SYSLIC.ta")
            If Fichier1.ToString = Fichier2.ToString Then
                My.Computer.Registry.CurrentUser.CreateSubKey("Software\RenneVan Productions\TechAssist")
                My.Computer.Registry.SetValue("HKEY_CURRENT_USER\Software\RenneVan Productions\TechAssist", "Utilisateur", Fichier1(0))
                My.Computer.Registry.SetValue("HKEY_CURRENT_USER\Software\RenneVan Productions\TechAssist", "Compagnie", Fichier1(1))
                My.Computer.Registry.SetValue("HKEY_CURRENT_USER\Software\RenneVan Productions\TechAssist", "Type", Fichier1(2))
                My.Computer.Registry.SetValue("HKEY_CURRENT_USER\Software\RenneVan Productions\TechAssist", "Clef", Fichier1(3))
                My.Computer.Registry.SetValue("HKEY_CURRENT_USER\Software\RenneVan Productions\TechAssist", "Activation", Fichier1(4))
                My.Computer.Registry.SetValue("HKEY_CURRENT_USER\Software\RenneVan Productions\TechAssist", "Renouvellement", "0")
                My.Computer.Registry.SetValue("HKEY_CURRENT_USER\Software\RenneVan Productions\TechAssist", "ResetApp", "0")
                ' Both legacy files are deleted once copied, so the migration only happens on the
                ' first start that finds them.
                System.IO.File.Delete(Environment.GetFolderPath(Environment.SpecialFolder.ApplicationData) & "\TechAssist\SYSFILE.ta")
                System.IO.File.Delete(Environment.GetFolderPath(Environment.SpecialFolder.ApplicationData) & "\TechAssist\SYSLIC.ta")
            Else
                ' When the files fail the comparison they are still deleted, so this warning and
                ' the registration form appear once. The next start finds no legacy files and
                ' relies on the registry alone.
                System.IO.File.Delete(Environment.GetFolderPath(Environment.SpecialFolder.ApplicationData) & "\TechAssist\SYSFILE.ta")
                System.IO.File.Delete(Environment.GetFolderPath(Environment.SpecialFolder.ApplicationData) & "\TechAssist\SYSLIC.ta")
                MessageBox.Show("Aucune licence valide n'est installé. Veuillez activer TechAssist.", "TechAssist", MessageBoxButtons.OK, MessageBoxIcon.Warning)
                LicenseEnr.Show()
                Me.Close()
                Exit Sub
            End If
            Fichier1 = Nothing
            Fichier2 = Nothing
        End If
        System.Threading.Thread.Sleep(600)
        Me.Invoke(New LEcrit(AddressOf Ecrit), New Object() {"Vérification de la License"})

        ' CInt of Nothing gives 0, so a missing ResetApp value counts as not reset. Only the value
        ' 1 sends the user straight to registration.
        ResetApp = CInt(My.Computer.Registry.GetValue("HKEY_CURRENT_USER\Software\RenneVan Productions\TechAssist", "ResetApp", Nothing))
        If ResetApp = 1 Then
            MessageBox.Show("Aucune licence n'est installé car TechAssist a été réinitialisé. Veuillez activer TechAssist de nouveau S.V.P...", "TechAssist", MessageBoxButtons.OK, MessageBoxIcon.Warning)
            Me.Invoke(New LanceTA(AddressOf Enregistrement))
            Exit Sub
        End If
        ' The registry is read in a fixed order. Utilisateur must exist, then Clef; without
        ' either, the user is sent to registration. Compagnie, Type, Renouvellement and Activation
        ' are optional, and when one is missing its shared variable keeps whatever value it
        ' already held.
        If My.Computer.Registry.GetValue("HKEY_CURRENT_USER\Software\RenneVan Productions\TechAssist", "Utilisateur", Nothing) IsNot Nothing Then
            Dim LicReg = My.Computer.Registry.GetValue("HKEY_CURRENT_USER\Software\RenneVan Productions\TechAssist", "Utilisateur", Nothing)
            LicNom = LicReg
            If My.Computer.Registry.GetValue("HKEY_CURRENT_USER\Software\RenneVan Productions\TechAssist", "Clef", Nothing) IsNot Nothing Then
                Dim LicReg2 = My.Computer.Registry.GetValue("HKEY_CURRENT_USER\Software\RenneVan Productions\TechAssist", "Clef", Nothing)
                LicClef = LicReg2
                If My.Computer.Registry.GetValue("HKEY_CURRENT_USER\Software\RenneVan Productions\TechAssist", "Compagnie", Nothing) IsNot Nothing Then
                    Dim LicReg3 = My.Computer.Registry.GetValue("HKEY_CURRENT_USER\Software\RenneVan Productions\TechAssist", "Compagnie", Nothing)
                    LicCompagnie = LicReg3
                End If
                If My.Computer.Registry.GetValue("HKEY_CURRENT_USER\Software\RenneVan Productions\TechAssist", "Type", Nothing) IsNot Nothing Then
                    Dim LicReg4 = My.Computer.Registry.GetValue("HKEY_CURRENT_USER\Software\RenneVan Productions\TechAssist", "Type", Nothing)
                    LicType = LicReg4
                End If
                If My.Computer.Registry.GetValue("HKEY_CURRENT_USER\Software\RenneVan Productions\TechAssist", "Renouvellement", Nothing) IsNot Nothing Then
                    Dim LicReg6 = My.Computer.Registry.GetValue("HKEY_CURRENT_USER\Software\RenneVan Productions\TechAssist", "Renouvellement", Nothing)
                    LicRenew = CInt(LicReg6)
                End If
                If My.Computer.Registry.GetValue("HKEY_CURRENT_USER\Software\RenneVan Productions\TechAssist", "Activation", Nothing) IsNot Nothing Then
                    Dim LicReg5 = My.Computer.Registry.GetValue("HKEY_CURRENT_USER\Software\RenneVan Productions\TechAssist", "Activation", Nothing)
                    LicDateActReg = LicReg5
                End If
                'Si c,est pas une licence evaluation.
                If LicNom <> "Évaluation" Then
                    'Mise a jour du nom de compagnie et type de licence si serveur OK
                    If ServeurStats = 2 Then
                        Down("http://fenlarel.ca/TechAssist/License/" & LicCompagnie & "/" & LicClef & "/LicenseInfo.ta", Application.StartupPath + "\System\TEMP\LicenseInfo.ta")
                        If System.IO.File.Exists(Application.StartupPath + "\System\TEMP\LicenseInfo.ta") Then
                            Dim FichierLicInfo() As String
                            FichierLicInfo = System.IO.File.ReadAllLines(Application.StartupPath + "\System\TEMP\LicenseInfo.ta")
                            If FichierLicInfo(1) <> LicNom Then
                                LicNom = FichierLicInfo(1)
                                My.Computer.Registry.SetValue("HKEY_CURRENT_USER\Software\RenneVan Productions\TechAssist", "Utilisateur", LicNom)
                            End If
                            If FichierLicInfo(4) <> LicType Then
                                LicType = FichierLicInfo(4)
                                My.Computer.Registry.SetValue("HKEY_CURRENT_USER\Software\RenneVan Productions\TechAssist", "Type", LicType)
                            End If
                            ' The file is removed after use so later File.Exists tests in this
                            ' method only see files downloaded for them.
                            System.IO.File.Delete(Application.StartupPath + "\System\TEMP\LicenseInfo.ta")
                        End If
                        'Mise à jour date activation si serveur ok
                        Down("http://fenlarel.ca/TechAssist/License/" & LicCompagnie & "/" & LicClef & "/LicenseAct.ta", Application.StartupPath + "\System\TEMP\LicenseAct.ta")
                        If System.IO.File.Exists(Application.StartupPath + "\System\TEMP\LicenseAct.ta") Then
                            Dim FichierLicAct() As String
                            FichierLicAct = System.IO.File.ReadAllLines(Application.StartupPath + "\System\TEMP\LicenseAct.ta")
                            If FichierLicAct(0) <> LicDateActReg Then
                                LicDateActReg = FichierLicAct(0)
                                My.Computer.Registry.SetValue("HKEY_CURRENT_USER\Software\RenneVan Productions\TechAssist", "Activation", LicDateActReg)
                            End If
                            System.IO.File.Delete(Application.StartupPath + "\System\TEMP\LicenseAct.ta")
                        End If
                    End If
                    'CHECK LA DEMANDE ENVOYÉE POUR ACTIVER LE RENOUVELLEMENT DE LICENCE
                    Down("http://fenlarel.ca/TechAssist/License/" & LicCompagnie & "/" & LicClef & "/LICRN.ta", Application.StartupPath + "\System\TEMP\LICRN.ta")
                    ' This download sits outside the ServeurStats = 2 test. The branch below
                    ' depends only on whether LICRN.ta appeared in TEMP.
                    If System.IO.File.Exists(Application.StartupPath + "\System\TEMP\LICRN.ta") Then
                        Dim FichierLICRN() As String
                        FichierLICRN = System.IO.File.ReadAllLines(Application.StartupPath + "\System\TEMP\LICRN.ta")
                        ' The first line of LICRN.ta is the renewal state: 0 means none requested,
                        ' 1 a request pending, 2 a request approved. For 0 and 1 the file is
                        ' simply removed. CInt throws on text that isn't a number.
                        LicRenewAutorisation = CInt(FichierLICRN(0))
                        FichierLICRN = Nothing
                        If LicRenewAutorisation = 0 Then
                            'AUCUNE DEMANDE N'a été envoyé
                            System.IO.File.Delete(Application.StartupPath + "\System\TEMP\LICRN.ta")
                        ElseIf LicRenewAutorisation = 1 Then
                            'UNE DEMANDE A ÉTÉ ENVOYÉ POUR RENOUVELLER
                            System.IO.File.Delete(Application.StartupPath + "\System\TEMP\LICRN.ta")
                        ElseIf LicRenewAutorisation = 2 Then
                            'UNE DEMANDE A ÉTÉ APPROUVÉE !
                            Down("http://fenlarel.ca/TechAssist/License/" & LicCompagnie & "/" & LicClef & "/LicenseInfo.ta", Application.StartupPath + "\System\TEMP\LicenseInfo.ta")
                            Dim FichierLicInfo() As String
                            FichierLicInfo = System.IO.File.ReadAllLines(Application.StartupPath + "\System\TEMP\LicenseInfo.ta")
                            If System.IO.File.Exists(Application.StartupPath + "\System\TEMP\LicenseInfo.ta") Then
                                LicNom = FichierLicInfo(1)
                                LicCompagnie = FichierLicInfo(2)
                                LicType = FichierLicInfo(4)
                                LicRenew = CInt("0")
                                LicDateActReg = Date.Now.ToString("dd-MM-yyyy")
                                My.Computer.Registry.SetValue("HKEY_CURRENT_USER\Software\RenneVan Productions\TechAssist", "Utilisateur", LicNom)
                                My.Computer.Registry.SetValue("HKEY_CURRENT_USER\Software\RenneVan Productions\TechAssist", "Compagnie", LicCompagnie)
                                My.Computer.Registry.SetValue("HKEY_CURRENT_USER\Software\RenneVan Productions\TechAssist", "Type", LicType)
                                My.Computer.Registry.SetValue("HKEY_CURRENT_USER\Software\RenneVan Productions\TechAssist", "Renouvellement", "0")
                                My.Computer.Registry.SetValue("HKEY_CURRENT_USER\Software\RenneVan Productions\TechAssist", "Activation", LicDateActReg)
                            End If
                            'CORRIGER CHECK TEMP FICHIER LICRN.TA POUR 0
                            Dim FichierLICRNMaj() As String
                            ' The approval is then consumed: LICRN.ta is rewritten with "0" on its
                            ' first line, keeping any further lines, so a later start does not
                            ' renew again. "Temp" and "TEMP" name the same folder because Windows
                            ' paths ignore case.
                            FichierLICRNMaj = System.IO.File.ReadAllLines(Application.StartupPath + "\System\Temp\LICRN.ta")
                            FichierLICRNMaj(0) = "0"
                            System.IO.File.WriteAllLines(Application.StartupPath + "\System\TEMP\LICRN.ta", FichierLICRNMaj)
                            FichierLICRNMaj = Nothing
                            FichierLicInfo = Nothing
                            'ECRIRE DATE ACTIVATION DANS FICHIER
                            Dim Writer As New System.IO.StreamWriter(Application.StartupPath + "\System\Temp\LicenseAct.ta")
                            Writer.WriteLine(Date.Now.ToString("dd-MM-yyyy"))
                            Writer.Close()
                            'TRANSFERT DES FICHIER SUR LE SERVEUR
                            UpFichier(Application.StartupPath + "\System\TEMP\LICRN.ta", "ftp://fenlarel.ca/License/" & LicCompagnie & "/" & LicClef & "/LICRN.ta")
                            UpFichier(Application.StartupPath + "\System\TEMP\LicenseAct.ta", "ftp://fenlarel.ca/License/" & LicCompagnie & "/" & LicClef & "/LicenseAct.ta")
                            System.IO.File.Delete(Application.StartupPath + "\System\TEMP\LICRN.ta")
                            System.IO.File.Delete(Application.StartupPath + "\System\TEMP\LicenseAct.ta")
                            System.IO.File.Delete(Application.StartupPath + "\System\TEMP\LicenseInfo.ta")
                            ' After this notice the method continues to the expiry test, which now
                            ' uses the renewed activation date.
                            MessageBox.Show("Votre licence a été renouvellé automatiquement !", "TechAssist", MessageBoxButtons.OK, MessageBoxIcon.Warning)
                        End If
                    End If
                End If

                'FIN DU CHECK RENOUVELLEMENT AUTO'
                'DÉBUT DE LA VÉRIFICATION D'EXPIRATION'
                'Lecture de la date d'activation
                Dim DateSplit = LicDateActReg.Split(New String() {"-"}, StringSplitOptions.None)
                ' The activation date is stored as dd-MM-yyyy, so splitting on "-" gives day,
                ' month and year, which New Date takes in reverse order. Example: "05-03-"
                ' followed by a year yields the 5th of March of that year. LicDateActReg must hold
                ' three numeric parts or this line throws.
                Dim DateActivaction As Date = New Date(DateSplit(2), DateSplit(1), DateSplit(0))
                'Lecture de la durée de la license.'
                If LicNom = "Évaluation" Then
                    ' Evaluation licenses last 14 days.
                    LicDure = 14
                Else
                    ' Otherwise the term in days comes from the key: characters 8 to 10, read
                    ' backwards. Example: "563" at those positions becomes "365", so LicDure is
                    ' 365. The key must be at least 11 characters long.
                    Temp = LicClef.Substring(8, 3)
                    LicDure = StrReverse(Temp)
                End If
                'ajout de la durée de la license à la date d'activation
                LicDateExp = DateActivaction.AddDays(LicDure + 1)
                'calculé la différence de temps entre la date d'aujourd'hui et la date d'expiration de la license.
                LicExpiration = DateDiff(DateInterval.Day, Date.Now, LicDateExp)
                ' The expiry date is the activation date plus LicDure plus one day, and
                ' LicExpiration is the whole-day count that DateDiff gives from now to that date;
                ' zero or below means expired. Example: a 14-day evaluation activated on day D
                ' expires on day D+15. A positive count lets the start continue without a prompt.
                If LicExpiration <= 0 Then
                    ' LicRenew 0 means no request has been sent yet, so the user may mail one or
                    ' register a new license. LicRenew 1 means a request is pending. Any other
                    ' value skips both branches and the start continues to the update checks.
                    If LicRenew = 0 Then
                        Message = MessageBox.Show("Votre licence à expiré. Voulez-vous faire une demande de renouvellement ?" & vbNewLine & vbNewLine & "Si vous cliquez non, vous devrez entrer une nouvelle licence !", "TechAssist", MessageBoxButtons.YesNo, MessageBoxIcon.Warning)
                        If Message = Windows.Forms.DialogResult.Yes Then
                            ' The request needs the server to be reachable. Moment, called through
                            ' Invoke, opens the waiting form while the mail is sent.
                            If ServeurStats = 2 Then
                                'MessageDemande
                                Me.Invoke(New LanceTA(AddressOf Moment))
                                Try
                                    ' The renewal request is a plain-text mail sent with
                                    ' SmtpClient on port 26 without SSL, giving the name, company
                                    ' and key. Any failure while sending, writing the registry or
                                    ' uploading lands in the Catch block.
                                    Dim SmtpServer As New Mail.SmtpClient("mail.fenlarel.ca")
                                    Dim Courriel As New Mail.MailMessage()
                                    SmtpServer.UseDefaultCredentials = False
                                    SmtpServer.Credentials = New Net.NetworkCredential("techassistapp@fenlarel.ca", "SMTP_PASSWORD_PLACEHOLDER")
                                    SmtpServer.Port = 26
                                    SmtpServer.EnableSsl = False
                                    Courriel = New Mail.MailMessage()
                                    Courriel.From = New Mail.MailAddress("techassistapp@fenlarel.ca", "RenneVan Productions")
                                    Courriel.To.Add("techassist@fenlarel.ca")
                                    Courriel.Subject = "RENOUVELLEMENT DE LICENSE"
                                    Courriel.IsBodyHtml = False
                                    Courriel.Body = "De : " & LicNom & Environment.NewLine & "Compagnie : " & LicCompagnie & Environment.NewLine & "License : " & LicClef & Environment.NewLine & "Objet : DEMMANDE DE RENOUVELLEMENT DE LICENSE" & Environment.NewLine & Environment.NewLine & "Envoyé depuis TechAssist par FenlaRel"
                                    SmtpServer.Send(Courriel)
                                    ' Once the mail has gone, the pending state is recorded in two
                                    ' places. The registry value Renouvellement becomes "1", read
                                    ' back as LicRenew on the next start, and a LICRN.ta holding
                                    ' "1" is uploaded, so the server-side renewal state read
                                    ' earlier in this method also shows a pending request.
                                    My.Computer.Registry.SetValue("HKEY_CURRENT_USER\Software\RenneVan Productions\TechAssist", "Renouvellement", "1")
                                    'Modification temporaire du fichier renouvelement pour effectué la vérification lorsque le serveur sera accessible.
                                    Dim Writer As New System.IO.StreamWriter(Application.StartupPath + "\System\TEMP\LICRN.ta")
                                    Writer.WriteLine("1")
                                    Writer.Close()
                                    Writer = Nothing
                                    'Transfère du fichier sur le serveur
                                    UpFichier(Application.StartupPath + "\System\TEMP\LICRN.ta", "ftp://fenlarel.ca/License/" & LicCompagnie & "/" & LicClef & "/LICRN.ta")
                                    System.IO.File.Delete(Application.StartupPath + "\System\TEMP\LICRN.ta")
                                    LicRenew = CInt("1")
                                    ' The second Moment call finds the waiting form open and
                                    ' closes it. The program then exits after the notice.
                                    Me.Invoke(New LanceTA(AddressOf Moment))
                                    MessageBox.Show("La demande de renouvellement de la license à été envoyé et TechAssist sera fermé. Veuillez ouvrir TechAssist quand la licence sera renouvelée !", "TechAssist", MessageBoxButtons.OK, MessageBoxIcon.Information)
                                    Application.Exit()
                                Catch ex As Exception
                                    ' On any failure the temporary LICRN.ta is removed, Moment
                                    ' toggles the waiting form shut and the program exits after
                                    ' the error message. Because the registry flag is written only
                                    ' after Send returns, a failed send leaves LicRenew at 0 for
                                    ' the next start.
                                    System.IO.File.Delete(Application.StartupPath + "\System\TEMP\LICRN.ta")
                                    Me.Focus()
                                    Me.Invoke(New LanceTA(AddressOf Moment))
                                    MessageBox.Show("L'envoie de la demande a échoué ! Réessayer plus tard S.V.P…", "TechAssist", MessageBoxButtons.OK, MessageBoxIcon.Error)
                                    Application.Exit()
                                End Try
                                ' Exit Sub stops the worker here. Application.Exit only closes
                                ' forms and message loops, so without it the thread would run on
                                ' into the update stages.
                                Exit Sub
                            Else
                                ' Without a reachable server no request can be sent, and the
                                ' program exits.
                                MessageBox.Show("Vous n'êtes pas connecté à internet pour le moment.", "TechAssist", MessageBoxButtons.OK, MessageBoxIcon.Error)
                                Application.Exit()
                            End If
                        Else
                            ' Declining the renewal request leads to registration of a new
                            ' license.
                            Me.Invoke(New LanceTA(AddressOf Enregistrement))
                            Exit Sub
                        End If
                    ElseIf LicRenew = 1 Then
                        ' A request is already pending. Yes opens registration for a different
                        ' license; No exits and waits for the renewal.
                        Message = MessageBox.Show("Vous êtes en attente d’un renouvellement de votre licence et malheureusement celle utilisé est arrivée à terme." & vbNewLine & vbNewLine & "Avez-vous une nouvelle license ? Si vous avez une nouvelle licence, vous pouvez réactivé TechAssist en cliquant sur oui. Si vous cliquez non, TechAssist va ce fermer et attendez que votre licence actuel sois renouvelé!", "TechAssist", MessageBoxButtons.YesNo, MessageBoxIcon.Warning)
                        If Message = Windows.Forms.DialogResult.Yes Then
                            Me.Invoke(New LanceTA(AddressOf Enregistrement))
                            Exit Sub
                        Else
                            Application.Exit()
                            Exit Sub
                        End If
                    End If
                End If
            Else
                ' Clef is missing although Utilisateur exists, which is treated the same as no
                ' license.
                MessageBox.Show("Aucune licence n'est installé. Veuillez activer TechAssist.", "TechAssist", MessageBoxButtons.OK, MessageBoxIcon.Warning)
                Me.Invoke(New LanceTA(AddressOf Enregistrement))
                Exit Sub
            End If
        Else
            ' No Utilisateur value exists in the registry at all.
            MessageBox.Show("Aucune licence n'est installé. Veuillez activer TechAssist.", "TechAssist", MessageBoxButtons.OK, MessageBoxIcon.Warning)
            Me.Invoke(New LanceTA(AddressOf Enregistrement))
            Exit Sub
        End If
        'Chargement requit pour la verification si les fichier son installé pour le programme.
        System.Threading.Thread.Sleep(600)
        Me.Invoke(New LEcrit(AddressOf Ecrit), New Object() {"Vérification des mises à jour"})
        ' The installed program version is split on dots into three parts, later used to match
        ' database versions. VER.ta must hold a version with at least three parts.
        If System.IO.File.Exists(Application.StartupPath + "\System\FILE\VER.ta") Then
            Dim VersionTAFichier() As String = IO.File.ReadAllLines(Application.StartupPath + "\System\FILE\VER.ta")
            VersionTA = VersionTAFichier(0)
            Dim VersionSplit1 = VersionTA.Split(New String() {"."}, StringSplitOptions.None)
            VersionTASplit1 = VersionSplit1(0)
            VersionTASplit2 = VersionSplit1(1)
            VersionTASplit3 = VersionSplit1(2)
        End If
        'Vérification des ficiiers de base de données'
        If System.IO.File.Exists(Application.StartupPath + "\System\BD\BDVER.ta") Then
            Dim VersionDBFichier() As String = IO.File.ReadAllLines(Application.StartupPath + "\System\BD\BDVER.ta")
            VersionBD = VersionDBFichier(0)
            VersionBDDate = VersionDBFichier(1)
            VersionBDCheck = VersionBD
            Dim VersionSplit1 = VersionBD.Split(New String() {"."}, StringSplitOptions.None)
            VersionBDSplit1 = VersionSplit1(0)
            VersionBDSplit2 = VersionSplit1(1)
            VersionBDSplit3 = VersionSplit1(2)
            If VersionBDSplit1 <> VersionTASplit1 Or VersionBDSplit2 <> VersionTASplit2 Then
                SuppDossierIDE(Application.StartupPath + "\System\BD\SPEC")
                SuppDossierIDE(Application.StartupPath + "\System\BD\TSB")
                System.IO.File.Delete(Application.StartupPath + "\System\BD\BDVER.ta")
                VersionBD = "0"
                VersionBDDate = Date.Now.ToString("dd-MM-yyyy")
                VersionBDCheck = "0"
            End If
        Else
            ' A VersionBD of "0" marks a missing or discarded database. The update stage below
            ' treats it as a full install with no backup step.
            VersionBD = "0"
            VersionBDDate = Date.Now.ToString("dd-MM-yyyy")
            VersionBDCheck = "0"
        End If
        'Sans version sur le serveur pour ce programme, rien n'est comparé plus bas.
        VersionTANEW = "Non vérifié"
        ' "Non vérifié" is the marker that skips both update blocks below. It remains whenever the
        ' server is unreachable or the matching version file does not arrive.
        VersionBDNEW = "Non vérifié"
        If ServeurStats = 2 Then
            Down("http://fenlarel.ca/TechAssist/Update/TA/" & VersionTA & "/VER.ta", Application.StartupPath + "\System\Temp\VER.ta")
            Down("http://fenlarel.ca/TechAssist/Update/BD/BDLIST.ta", Application.StartupPath + "\System\BD\UPDATE\BDLIST.ta")
            ' Starting from an empty array means a missing list gives a Size of -1, so the loop
            ' body never runs.
            Dim VersionBDL As String() = New String() {}
            If System.IO.File.Exists(Application.StartupPath & "\System\BD\UPDATE\BDLIST.ta") Then
                VersionBDL = System.IO.File.ReadAllLines(Application.StartupPath & "\System\BD\UPDATE\BDLIST.ta")
            End If
            Dim Size As Integer = VersionBDL.Count - 1
            Ligne = 0
            While Ligne <= Size
                VersionName = VersionBDL(VersionBDL.Count - 1 - Ligne)
                Dim VersionSplit1 = VersionName.Split(New String() {"."}, StringSplitOptions.None)
                VersionBDSplit1 = VersionSplit1(0)
                VersionBDSplit2 = VersionSplit1(1)
                VersionBDSplit3 = VersionSplit1(2)
                If VersionBDSplit1 = VersionTASplit1 And VersionBDSplit2 = VersionTASplit2 Then
                    Down("http://fenlarel.ca/TechAssist/Update/BD/" & VersionName & "/BDVER.ta", Application.StartupPath + "\System\Temp\BDVER.ta")
                    Exit While
                End If
                Ligne += 1
            End While
            ' File.Delete raises no error when the file is absent, so this runs whether or not the
            ' list arrived.
            System.IO.File.Delete(Application.StartupPath & "\System\BD\UPDATE\BDLIST.ta")
            If System.IO.File.Exists(Application.StartupPath + "\System\Temp\VER.ta") Then
                Dim VersionTANEWFichier() As String = IO.File.ReadAllLines(Application.StartupPath + "\System\Temp\VER.ta")
                VersionTANEW = VersionTANEWFichier(0)
            End If
            If System.IO.File.Exists(Application.StartupPath + "\System\Temp\BDVER.ta") Then
                Dim VersionBDNEWFichier() As String = IO.File.ReadAllLines(Application.StartupPath + "\System\Temp\BDVER.ta")
                VersionBDNEW = VersionBDNEWFichier(0)
                Down("http://fenlarel.ca/TechAssist/Update/BD/" & VersionBDNEW & "/ModList.ta", Application.StartupPath + "\System\Temp\ModList.ta")
            End If
        Else
            ' The same markers as above, so an unreachable server skips both update blocks.
            VersionTANEW = "Non vérifié"
            VersionBDNEW = "Non vérifié"
        End If
        'MISE A JOUR DU PROGRAMME'
        If VersionTANEW <> "Non vérifié" Then
            ' System.Version compares each part as a number, so 2.10.0 counts as newer than 2.9.5,
            ' which a text comparison would reverse. Both strings must parse as versions.
            Dim v1 As New Version(VersionTA)
            Dim v2 As New Version(VersionTANEW)
            If v2 > v1 Then
                Me.Invoke(New LEcrit(AddressOf Ecrit), New Object() {"Mise à jour de TechAssist ..."})
                System.Threading.Thread.Sleep(700)
                Me.Invoke(New LEcrit(AddressOf Ecrit), New Object() {"Téléchargement du fichier 1 / 2 ..."})
                ' Two files are fetched: UPDATE.ta into TEMP, and the updater, saved under the
                ' .exe name in the application folder. TAUpdate then runs on the UI thread, starts
                ' the updater and exits, and Exit Sub ends the worker route here.
                Down("http://fenlarel.ca/TechAssist/Update/TA/" & VersionTANEW & "/UPDATE.ta", Application.StartupPath + "\System\Temp\UPDATE.ta")
                System.Threading.Thread.Sleep(700)
                Me.Invoke(New LEcrit(AddressOf Ecrit), New Object() {"Téléchargement du fichier 2 / 2 ..."})
                Down("http://fenlarel.ca/TechAssist/Update/TA/" & VersionTANEW & "/TechAssistUpdate.ex", Application.StartupPath + "\TechAssistUpdate.exe")
                Me.Invoke(New LEcrit(AddressOf Ecrit), New Object() {"Lancement de la mise à jour de TechAssist ..."})
                System.Threading.Thread.Sleep(1500)
                Me.Invoke(New LanceTA(AddressOf TAUpdate))
                Exit Sub
            End If
        End If
        ' A database update happens only when a server version was found. VersionBD "0" means
        ' nothing usable is installed, so the full install skips both the version compare and the
        ' backup; otherwise the server version must be strictly greater.
        If VersionBDNEW <> "Non vérifié" Then
            If VersionBD = "0" Then
                Me.Invoke(New LEcrit(AddressOf Ecrit), New Object() {"Mise à jour de la base de données ..."})
                System.Threading.Thread.Sleep(700)
                ' PrepVersionErreur collects failures. Any download that fails three times, or any
                ' archive missing at install time, sets it to 1, which then chooses rollback
                ' instead of success.
                PrepVersionErreur = 0
                ' The log starts with company, user, target version, today's date and an empty
                ' line, then receives one line per failure. It is deleted on success and opened
                ' for the user on failure.
                Dim WriterSup As New System.IO.StreamWriter(Application.StartupPath + "\System\BD\UPDATE\UpdateLog.txt")
                WriterSup.WriteLine(LicCompagnie)
                WriterSup.WriteLine(LicNom)
                WriterSup.WriteLine(VersionBDNEW)
                WriterSup.WriteLine(Date.Now.ToString("dd-MM-yyyy"))
                WriterSup.WriteLine("")
                Me.Invoke(New LEcrit(AddressOf Ecrit), New Object() {"Téléchargement du fichier 1 / 4 ..."})
                ' Each file gets up to three attempts, and "OK" in ErreurDown after Down ends the
                ' loop. Example: attempt 1 fails and attempt 2 succeeds, so the loop ends at i = 2
                ' with nothing logged. Only a failure at i = 3 sets the flag and writes a log
                ' line.
                For i As Integer = 1 To 3
                    Down("http://fenlarel.ca/TechAssist/Update/BD/" & VersionBDNEW & "/BD/TSB.uta", Application.StartupPath + "\System\BD\UPDATE\TSB.uta")
                    If ErreurDown = "OK" Then
                        Exit For
                    Else
                        If i = 3 Then
                            PrepVersionErreur = 1
                            WriterSup.WriteLine("Impossible de télécharger le fichier TSB.uta! ")
                        End If
                    End If
                Next
                Me.Invoke(New LEcrit(AddressOf Ecrit), New Object() {"Téléchargement du fichier 2 / 4 ..."})
                For i As Integer = 1 To 3
                    Down("http://fenlarel.ca/TechAssist/Update/BD/" & VersionBDNEW & "/BD/SPEC.uta", Application.StartupPath + "\System\BD\UPDATE\SPEC.uta")
                    If ErreurDown = "OK" Then
                        Exit For
                    Else
                        If i = 3 Then
                            PrepVersionErreur = 1
                            WriterSup.WriteLine("Impossible de télécharger le fichier SPEC.uta! ")
                        End If
                    End If
                Next
                Me.Invoke(New LEcrit(AddressOf Ecrit), New Object() {"Téléchargement du fichier 3 / 4 ..."})
                For i As Integer = 1 To 3
                    Down("http://fenlarel.ca/TechAssist/Update/BD/" & VersionBDNEW & "/BD/ABV.uta", Application.StartupPath + "\System\BD\UPDATE\ABV.uta")
                    If ErreurDown = "OK" Then
                        Exit For
                    Else
                        If i = 3 Then
                            PrepVersionErreur = 1
                            WriterSup.WriteLine("Impossible de télécharger le fichier ABV.uta! ")
                        End If
                    End If
                Next
                Me.Invoke(New LEcrit(AddressOf Ecrit), New Object() {"Téléchargement du fichier 4 / 4 ..."})
                For i As Integer = 1 To 3
                    Down("http://fenlarel.ca/TechAssist/Update/BD/" & VersionBDNEW & "/BD/BDVER.ta", Application.StartupPath + "\System\BD\UPDATE\BDVER.ta")
                    If ErreurDown = "OK" Then
                        Exit For
                    Else
                        If i = 3 Then
                            PrepVersionErreur = 1
                            WriterSup.WriteLine("Impossible de télécharger le fichier BDVER.ta! ")
                        End If
                    End If
                Next
                ' Installation only runs when all four downloads succeeded. Otherwise the existing
                ' database is left untouched and the log is opened.
                Me.Invoke(New LEcrit(AddressOf Ecrit), New Object() {"Préparation à l'installation ..."})
                'Installation'
                If PrepVersionErreur <> 1 Then
                    ' The old SPEC, TSB and ABV folders and BDVER.ta are removed first, because
                    ' ZipFile.ExtractToDirectory throws rather than overwrite existing files, and
                    ' File.Copy without overwrite does the same.
                    SuppDossierIDE(Application.StartupPath + "\System\BD\SPEC")
                    SuppDossierIDE(Application.StartupPath + "\System\BD\TSB")
                    SuppDossierIDE(Application.StartupPath + "\System\BD\ABV")
                    System.IO.File.Delete(Application.StartupPath + "\System\BD\BDVER.ta")
                    Me.Invoke(New LEcrit(AddressOf Ecrit), New Object() {"Installation de la base de données ..."})
                    If System.IO.File.Exists(Application.StartupPath + "\System\BD\UPDATE\TSB.uta") Then
                        ' Each archive unpacks directly into System\BD. A missing archive is
                        ' logged and flagged instead of thrown.
                        IO.Compression.ZipFile.ExtractToDirectory((Application.StartupPath + "\System\BD\UPDATE\TSB.uta"), Application.StartupPath + "\System\BD\")
                    Else
                        PrepVersionErreur = 1
                        WriterSup.WriteLine("Impossible de décompresser le fichier TSB.uta! ")
                    End If
                    If System.IO.File.Exists(Application.StartupPath + "\System\BD\UPDATE\SPEC.uta") Then
                        IO.Compression.ZipFile.ExtractToDirectory((Application.StartupPath + "\System\BD\UPDATE\SPEC.uta"), Application.StartupPath + "\System\BD\")
                    Else
                        PrepVersionErreur = 1
                        WriterSup.WriteLine("Impossible de décompresser le fichier SPEC.uta! ")
                    End If
                    If System.IO.File.Exists(Application.StartupPath + "\System\BD\UPDATE\ABV.uta") Then
                        IO.Compression.ZipFile.ExtractToDirectory((Application.StartupPath + "\System\BD\UPDATE\ABV.uta"), Application.StartupPath + "\System\BD\")
                    Else
                        PrepVersionErreur = 1
                        WriterSup.WriteLine("Impossible de décompresser le fichier ABV.uta! ")
                    End If
                    If System.IO.File.Exists(Application.StartupPath + "\System\BD\UPDATE\BDVER.ta") Then
                        ' BDVER.ta is copied, not extracted, into System\BD. Its first line is
                        ' what the next start reads as the installed version.
                        System.IO.File.Copy(Application.StartupPath + "\System\BD\UPDATE\BDVER.ta", Application.StartupPath + "\System\BD\BDVER.ta")
                    Else
                        PrepVersionErreur = 1
                        WriterSup.WriteLine("Impossible de décompresser le fichier BDVER.ta! ")
                    End If
                    Me.Invoke(New LEcrit(AddressOf Ecrit), New Object() {"Nettoyage ..."})
                    ' The downloaded archives are removed whether or not installation succeeded.
                    ' The log writer is closed afterwards so the file can then be deleted or
                    ' opened.
                    System.IO.File.Delete(Application.StartupPath + "\System\BD\UPDATE\TSB.uta")
                    System.IO.File.Delete(Application.StartupPath + "\System\BD\UPDATE\SPEC.uta")
                    System.IO.File.Delete(Application.StartupPath + "\System\BD\UPDATE\BDVER.ta")
                    System.IO.File.Delete(Application.StartupPath + "\System\BD\UPDATE\ABV.uta")
                    WriterSup.Close()
                    If PrepVersionErreur <> 1 Then
                        Me.Invoke(New LEcrit(AddressOf Ecrit), New Object() {"Installation terminé"})
                        ' Only the in-memory version changes here; the installed BDVER.ta already
                        ' carries the new number for later starts.
                        VersionBD = VersionBDNEW
                        If System.IO.File.Exists(Application.StartupPath + "\System\BD\UPDATE\UpdateLog.txt") Then
                            System.IO.File.Delete(Application.StartupPath + "\System\BD\UPDATE\UpdateLog.txt")
                        End If
                    Else
                        ' On failure, System\BD is replaced by the FILE\BDSAUV copy. This
                        ' full-install branch makes no backup of its own, so what comes back is
                        ' the copy left by an earlier incremental update.
                        SuppDossierIDE(Application.StartupPath + "\System\BD")
                        CopieDossierIDE(Application.StartupPath + "\System\FILE\BDSAUV", Application.StartupPath + "\System\BD")
                        Me.Invoke(New LEcrit(AddressOf Ecrit), New Object() {"Erreur"})
                        MessageBox.Show("La mise à jour a échoué. Le fichier LOG va ouvrir !", "Mise à jour", MessageBoxButtons.OK, MessageBoxIcon.Error)
                        OuvreFichier(Application.StartupPath + "\System\BD\UPDATE\UpdateLog.txt")
                    End If
                Else
                    ' The downloads failed, so the database was never touched; the log is closed
                    ' and then opened for the user.
                    WriterSup.Close()
                    Me.Invoke(New LEcrit(AddressOf Ecrit), New Object() {"Erreur"})
                    MessageBox.Show("La mise à jour a échoué. Le fichier LOG va ouvrir !", "Mise à jour", MessageBoxButtons.OK, MessageBoxIcon.Error)
                    OuvreFichier(Application.StartupPath + "\System\BD\UPDATE\UpdateLog.txt")
                End If
            Else
                ' Incremental update: both versions must parse and the server one must be greater,
                ' for example 2.4.2 over 2.4.1.
                Dim v1 As New Version(VersionBD)
                Dim v2 As New Version(VersionBDNEW)
                If v2 > v1 Then
                    Me.Invoke(New LEcrit(AddressOf Ecrit), New Object() {"Mise à jour de la base de données ..."})
                    System.Threading.Thread.Sleep(700)
                    PrepVersionErreur = 0
                    ' Same log layout and three-attempt downloads as the full install above.
                    Dim WriterSup As New System.IO.StreamWriter(Application.StartupPath + "\System\BD\UPDATE\UpdateLog.txt")
                    WriterSup.WriteLine(LicCompagnie)
                    WriterSup.WriteLine(LicNom)
                    WriterSup.WriteLine(VersionBDNEW)
                    WriterSup.WriteLine(Date.Now.ToString("dd-MM-yyyy"))
                    WriterSup.WriteLine("")
                    Me.Invoke(New LEcrit(AddressOf Ecrit), New Object() {"Téléchargement du fichier 1 / 4 ..."})
                    For i As Integer = 1 To 3
                        Down("http://fenlarel.ca/TechAssist/Update/BD/" & VersionBDNEW & "/BD/TSB.uta", Application.StartupPath + "\System\BD\UPDATE\TSB.uta")
                        If ErreurDown = "OK" Then
                            Exit For
                        Else
                            If i = 3 Then
                                PrepVersionErreur = 1
                                WriterSup.WriteLine("Impossible de télécharger le fichier TSB.uta! ")
                            End If
                        End If
                    Next
                    Me.Invoke(New LEcrit(AddressOf Ecrit), New Object() {"Téléchargement du fichier 2 / 4 ..."})
                    For i As Integer = 1 To 3
                        Down("http://fenlarel.ca/TechAssist/Update/BD/" & VersionBDNEW & "/BD/SPEC.uta", Application.StartupPath + "\System\BD\UPDATE\SPEC.uta")
                        If ErreurDown = "OK" Then
                            Exit For
                        Else
                            If i = 3 Then
                                PrepVersionErreur = 1
                                WriterSup.WriteLine("Impossible de télécharger le fichier SPEC.uta! ")
                            End If
                        End If
                    Next
                    Me.Invoke(New LEcrit(AddressOf Ecrit), New Object() {"Téléchargement du fichier 3 / 4 ..."})
                    For i As Integer = 1 To 3
                        Down("http://fenlarel.ca/TechAssist/Update/BD/" & VersionBDNEW & "/BD/ABV.uta", Application.StartupPath + "\System\BD\UPDATE\ABV.uta")
                        If ErreurDown = "OK" Then
                            Exit For
                        Else
                            If i = 3 Then
                                PrepVersionErreur = 1
                                WriterSup.WriteLine("Impossible de télécharger le fichier ABV.uta! ")
                            End If
                        End If
                    Next
                    Me.Invoke(New LEcrit(AddressOf Ecrit), New Object() {"Téléchargement du fichier 4 / 4 ..."})
                    For i As Integer = 1 To 3
                        Down("http://fenlarel.ca/TechAssist/Update/BD/" & VersionBDNEW & "/BD/BDVER.ta", Application.StartupPath + "\System\BD\UPDATE\BDVER.ta")
                        If ErreurDown = "OK" Then
                            Exit For
                        Else
                            If i = 3 Then
                                PrepVersionErreur = 1
                                WriterSup.WriteLine("Impossible de télécharger le fichier BDVER.ta! ")
                            End If
                        End If
                    Next
                    ' Before anything changes, System\BD is copied to FILE\BDSAUV, removing any
                    ' older copy first, so a failed install can be rolled back. "File" and "FILE"
                    ' name the same folder because Windows paths ignore case.
                    Me.Invoke(New LEcrit(AddressOf Ecrit), New Object() {"Création d'une copie de sauvegarde ..."})
                    If Not System.IO.Directory.Exists(Application.StartupPath + "\System\File\BDSAUV") Then
                        CopieDossierIDE(Application.StartupPath + "\System\BD", Application.StartupPath + "\System\FILE\BDSAUV")
                    Else
                        SuppDossierIDE(Application.StartupPath + "\System\FILE\BDSAUV")
                        CopieDossierIDE(Application.StartupPath + "\System\BD", Application.StartupPath + "\System\FILE\BDSAUV")
                    End If
                    Me.Invoke(New LEcrit(AddressOf Ecrit), New Object() {"Préparation à l'installation ..."})
                    ' Unlike the full install, extraction here is not gated on the download flag.
                    ' The old folders are cleared even after a failed download; a missing archive
                    ' is then flagged by its File.Exists test, and the rollback restores the copy
                    ' just made.
                    SuppDossierIDE(Application.StartupPath + "\System\BD\SPEC")
                    SuppDossierIDE(Application.StartupPath + "\System\BD\TSB")
                    SuppDossierIDE(Application.StartupPath + "\System\BD\ABV")
                    System.IO.File.Delete(Application.StartupPath + "\System\BD\BDVER.ta")
                    'Chargement requit pour l'installation de la base de données.
                        Me.Invoke(New LEcrit(AddressOf Ecrit), New Object() {"Installation de la base de données ..."})
                        If System.IO.File.Exists(Application.StartupPath + "\System\BD\UPDATE\TSB.uta") Then
                            IO.Compression.ZipFile.ExtractToDirectory((Application.StartupPath + "\System\BD\UPDATE\TSB.uta"), Application.StartupPath + "\System\BD\")
                        Else
                            PrepVersionErreur = 1
                            WriterSup.WriteLine("Impossible de décompresser le fichier TSB.uta! ")
                        End If
                        If System.IO.File.Exists(Application.StartupPath + "\System\BD\UPDATE\SPEC.uta") Then
                            IO.Compression.ZipFile.ExtractToDirectory((Application.StartupPath + "\System\BD\UPDATE\SPEC.uta"), Application.StartupPath + "\System\BD\")
                        Else
                            PrepVersionErreur = 1
                            WriterSup.WriteLine("Impossible de décompresser le fichier SPEC.uta! ")
                        End If
                        If System.IO.File.Exists(Application.StartupPath + "\System\BD\UPDATE\ABV.uta") Then
                            IO.Compression.ZipFile.ExtractToDirectory((Application.StartupPath + "\System\BD\UPDATE\ABV.uta"), Application.StartupPath + "\System\BD\")
                        Else
                            PrepVersionErreur = 1
                            WriterSup.WriteLine("Impossible de décompresser le fichier ABV.uta! ")
                        End If
                        If System.IO.File.Exists(Application.StartupPath + "\System\BD\UPDATE\BDVER.ta") Then
                            System.IO.File.Copy(Application.StartupPath + "\System\BD\UPDATE\BDVER.ta", Application.StartupPath + "\System\BD\BDVER.ta")
                        Else
                            PrepVersionErreur = 1
                            WriterSup.WriteLine("Impossible de décompresser le fichier BDVER.ta! ")
                        End If
                        Me.Invoke(New LEcrit(AddressOf Ecrit), New Object() {"Nettoyage ..."})
                        System.IO.File.Delete(Application.StartupPath + "\System\BD\UPDATE\TSB.uta")
                        System.IO.File.Delete(Application.StartupPath + "\System\BD\UPDATE\SPEC.uta")
                        System.IO.File.Delete(Application.StartupPath + "\System\BD\UPDATE\ABV.uta")
                        System.IO.File.Delete(Application.StartupPath + "\System\BD\UPDATE\BDVER.ta")
                        ' Closing the writer releases UpdateLog.txt before it is read, deleted or
                        ' opened.
                        WriterSup.Close()
                        If PrepVersionErreur <> 1 Then
                            Me.Invoke(New LEcrit(AddressOf Ecrit), New Object() {"Installation terminé"})
                            VersionBD = VersionBDNEW
                            If System.IO.File.Exists(Application.StartupPath + "\System\BD\UPDATE\UpdateLog.txt") Then
                                System.IO.File.Delete(Application.StartupPath + "\System\BD\UPDATE\UpdateLog.txt")
                            End If
                        Else
                            'Le journal, écrit après la copie de sauvegarde, est gardé.
                            Dim Journal As String = System.IO.File.ReadAllText(Application.StartupPath + "\System\BD\UPDATE\UpdateLog.txt")
                            SuppDossierIDE(Application.StartupPath + "\System\BD")
                            CopieDossierIDE(Application.StartupPath + "\System\FILE\BDSAUV", Application.StartupPath + "\System\BD")
                            System.IO.File.WriteAllText(Application.StartupPath + "\System\BD\UPDATE\UpdateLog.txt", Journal)
                            Me.Invoke(New LEcrit(AddressOf Ecrit), New Object() {"Erreur"})
                            MessageBox.Show("La mise à jour a échoué. Le fichier LOG va ouvrir !", "Mise à jour", MessageBoxButtons.OK, MessageBoxIcon.Error)
                            OuvreFichier(Application.StartupPath + "\System\BD\UPDATE\UpdateLog.txt")
                        End If
                End If
            End If
        End If
        System.Threading.Thread.Sleep(600)
        ' The welcome text uses the license name, which may have been refreshed from the server
        ' above.
        Me.Invoke(New LEcrit(AddressOf Ecrit), New Object() {"Bienvenue " + LicNom})
        If System.IO.File.Exists(Application.StartupPath + "\System\FILE\MESSAGERIE.ta") Then
            Dim NewMesInfo() As String
            NewMesInfo = System.IO.File.ReadAllLines(Application.StartupPath + "\System\FILE\MESSAGERIE.ta")
            MessageDirActivation = NewMesInfo(0)
            MessageDirConnectCompte = NewMesInfo(1)
        End If
        If MessageDirActivation = True Then
            Down("http://fenlarel.ca/TechAssist/Messagerie/" & MessageDirConnectCompte & "/COMPTEINFO.ta", Application.StartupPath + "\System\TEMP\COMPTEINFO.ta")
            If System.IO.File.Exists(Application.StartupPath + "\System\TEMP\COMPTEINFO.ta") Then
                Dim MesInfo() As String
                MesInfo = System.IO.File.ReadAllLines(Application.StartupPath + "\System\TEMP\COMPTEINFO.ta")
                Dim Writer As New System.IO.StreamWriter(Application.StartupPath + "\System\FILE\MESSAGERIE.ta")
                Writer.WriteLine(True)
                Writer.WriteLine(MesInfo(0))
                Writer.WriteLine(MesInfo(2))
                Writer.WriteLine(MesInfo(3))
                Writer.Close()
            End If
            If System.IO.File.Exists(Application.StartupPath + "\System\TEMP\COMPTEINFO.ta") Then
                System.IO.File.Delete(Application.StartupPath + "\System\TEMP\COMPTEINFO.ta")
            End If
            ' MESSAGERIE.ta is read again whether or not the download worked, so it must already
            ' hold four lines. A file with only the flag and the account makes index 2 throw.
            Dim NewMesInfo() As String
            NewMesInfo = System.IO.File.ReadAllLines(Application.StartupPath + "\System\FILE\MESSAGERIE.ta")
            MessageDirActivation = NewMesInfo(0)
            MessageDirConnectCompte = NewMesInfo(1)
            MessageDirNomContact = NewMesInfo(2)
            MessageDirEmailContact = NewMesInfo(3)
            ' MESDIR.ta goes to FILE rather than TEMP, so it survives the TEMP reset on the next
            ' start.
            Down("http://fenlarel.ca/TechAssist/Messagerie/" & MessageDirConnectCompte & "/MESDIR.ta", Application.StartupPath + "\System\File\MESDIR.ta")
        End If
        If System.IO.File.Exists(Application.StartupPath & "\System\BD\UPDATE\BDStat.ta") Then
            Dim FichierBDStat() As String
            FichierBDStat = System.IO.File.ReadAllLines(Application.StartupPath & "\System\BD\UPDATE\BDStat.ta")
            BDStat = FichierBDStat(0)
        End If

        System.Threading.Thread.Sleep(600)
        ' The updater downloaded by an earlier update is removed on a normal start. The update
        ' path exits before reaching this line.
        If System.IO.File.Exists(Application.StartupPath + "\TechAssistUpdate.exe") Then
            System.IO.File.Delete(Application.StartupPath + "\TechAssistUpdate.exe")
        End If
        ' Lance finishes on the UI thread: it ends this worker and shows the main form.
        Me.Invoke(New LanceTA(AddressOf Lance))
    End Sub

    ''' <summary>
    ''' Timer-driven version of Chargement, running entirely on the UI thread. Temp holds the stage:
    ''' 0 first server, 1 second server, 2 license, 3 local versions, 4 server updates, 5 messaging
    ''' and tray form, 6 updater cleanup, 7 main form. Each tick runs one stage and advances Temp.
    ''' The timer is stopped around dialogs and long work so ticks don't pile up behind them.
    ''' </summary>
    Private Sub TimerLoading_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TimerLoading.Tick
        'Chargement requit pour le serveur.
        If Temp = 0 Then
            ' Stage 0. Labels are set directly because this handler already runs on the UI thread,
            ' so no Invoke is needed.
            LabelChargement.Text = "Vérification de la connection à TechAssist"
            LabelChargement.Refresh()
            ServeurStats = VerServeur("http://www.fenlarel.ca")
            ' Temp is assigned text and compared with numbers on the next tick, where "1" selects
            ' the branch below.
            Temp = "1"
            'Chargement requit pour le serveur de TIS.
        ElseIf Temp = 1 Then
            ' Stage 1 probes the second server the same way.
            LabelChargement.Text = "Vérification de la connection à TIS"
            LabelChargement.Refresh()
            TISStats = VerServeur("https://one.tis.toyota.com/t3Portal/resources/jsp/siviewer/index.jsp?dir=rm/RM30N0U&href=xhtml/RM1000000016JH9.html&locale=en&model=Corolla&MY=2018&t3id=RM1000000016JH9&User=false&publicationNumber=RM30N0U&objType=rm&docid=en_rm_RM30N0U_RM1000000016JH9&context=int")
            Temp = "2"
            'Chargement requit pour la vérification de licence et si elle expire dans les prochains 14 jours pour lancer l'alerte expiration.
        ElseIf Temp = 2 Then
            ' Stage 2 repeats the license logic of Chargement: migration, reset flag, registry
            ' read, server refresh, renewal state and expiry. It stops the timer before each
            ' dialog.
            LabelChargement.Text = "Vérification de la License"
            LabelChargement.Refresh()
            'Migration de la version 1.2.5 à 1.3.0'
            If System.IO.File.Exists(Environment.GetFolderPath(Environment.SpecialFolder.ApplicationData) & "\TechAssist\SYSFILE.ta") And System.IO.File.Exists(Environment.GetFolderPath(Environment.SpecialFolder.ApplicationData) & "\TechAssist\SYSLIC.ta") Then
                ' Same migration as in Chargement, with a label naming the versions it converts
                ' between.
                LabelChargement.Text = "Migration de la version 1.2.5 vers 1.3.0"
                LabelChargement.Refresh()
                Dim Fichier1 As String() = IO.File.ReadAllLines(Environment.GetFolderPath(Environment.SpecialFolder.ApplicationData) & "\TechAssist\SYSFILE.ta")
                Dim Fichier2 As String() = IO.File.ReadAllLines(Environment.GetFolderPath(Environment.SpecialFolder.ApplicationData) & "\TechAssist\SYSLIC.ta")
                If Fichier1.ToString = Fichier2.ToString Then
                    My.Computer.Registry.CurrentUser.CreateSubKey("Software\RenneVan Productions\TechAssist")
                    My.Computer.Registry.SetValue("HKEY_CURRENT_USER\Software\RenneVan Productions\TechAssist", "Utilisateur", Fichier1(0))
                    My.Computer.Registry.SetValue("HKEY_CURRENT_USER\Software\RenneVan Productions\TechAssist", "Compagnie", Fichier1(1))
                    My.Computer.Registry.SetValue("HKEY_CURRENT_USER\Software\RenneVan Productions\TechAssist", "Type", Fichier1(2))
                    My.Computer.Registry.SetValue("HKEY_CURRENT_USER\Software\RenneVan Productions\TechAssist", "Clef", Fichier1(3))
                    My.Computer.Registry.SetValue("HKEY_CURRENT_USER\Software\RenneVan Productions\TechAssist", "Activation", Fichier1(4))

                    My.Computer.Registry.SetValue("HKEY_CURRENT_USER\Software\RenneVan Productions\TechAssist", "Renouvellement", "0")
                    My.Computer.Registry.SetValue("HKEY_CURRENT_USER\Software\RenneVan Productions\TechAssist", "ResetApp", "0")
                    System.IO.File.Delete(Environment.GetFolderPath(Environment.SpecialFolder.ApplicationData) & "\TechAssist\SYSFILE.ta")
                    System.IO.File.Delete(Environment.GetFolderPath(Environment.SpecialFolder.ApplicationData) & "\TechAssist\SYSLIC.ta")
                Else
                    System.IO.File.Delete(Environment.GetFolderPath(Environment.SpecialFolder.ApplicationData) & "\TechAssist\SYSFILE.ta")
                    System.IO.File.Delete(Environment.GetFolderPath(Environment.SpecialFolder.ApplicationData) & "\TechAssist\SYSLIC.ta")
                    ' Stopping the timer before the dialog matters here: a Windows Forms timer
                    ' keeps ticking during a modal message box, and each tick would run stage 2
                    ' again.
                    TimerLoading.Stop()
                    MessageBox.Show("Aucune licence valide n'est installé. Veuillez activer TechAssist.", "TechAssist", MessageBoxButtons.OK, MessageBoxIcon.Warning)
                    LicenseEnr.Show()
                    Me.Close()
                    Exit Sub
                End If
                Fichier1 = Nothing
                Fichier2 = Nothing
            End If
            ' The 1.5-second pause blocks the UI thread, so the form doesn't respond during it.
            System.Threading.Thread.Sleep(1500)
            LabelChargement.Text = "Vérification de la License"
            LabelChargement.Refresh()
            ResetApp = CInt(My.Computer.Registry.GetValue("HKEY_CURRENT_USER\Software\RenneVan Productions\TechAssist", "ResetApp", Nothing))
            ' With the reset flag set, the timer stays stopped and the splash hands over to
            ' registration.
            If ResetApp = 1 Then
                TimerLoading.Stop()
                MessageBox.Show("Aucune licence n'est installé car TechAssist a été réinitialisé. Veuillez activer TechAssist de nouveau S.V.P...", "TechAssist", MessageBoxButtons.OK, MessageBoxIcon.Warning)
                LicenseEnr.Show()
                Me.Close()
            Else
                If My.Computer.Registry.GetValue("HKEY_CURRENT_USER\Software\RenneVan Productions\TechAssist", "Utilisateur", Nothing) IsNot Nothing Then
                    Dim LicReg = My.Computer.Registry.GetValue("HKEY_CURRENT_USER\Software\RenneVan Productions\TechAssist", "Utilisateur", Nothing)
                    LicNom = LicReg
                    If My.Computer.Registry.GetValue("HKEY_CURRENT_USER\Software\RenneVan Productions\TechAssist", "Clef", Nothing) IsNot Nothing Then
                        Dim LicReg2 = My.Computer.Registry.GetValue("HKEY_CURRENT_USER\Software\RenneVan Productions\TechAssist", "Clef", Nothing)
                        LicClef = LicReg2
                        If My.Computer.Registry.GetValue("HKEY_CURRENT_USER\Software\RenneVan Productions\TechAssist", "Compagnie", Nothing) IsNot Nothing Then
                            Dim LicReg3 = My.Computer.Registry.GetValue("HKEY_CURRENT_USER\Software\RenneVan Productions\TechAssist", "Compagnie", Nothing)
                            LicCompagnie = LicReg3
                        End If
                        If My.Computer.Registry.GetValue("HKEY_CURRENT_USER\Software\RenneVan Productions\TechAssist", "Type", Nothing) IsNot Nothing Then
                            Dim LicReg4 = My.Computer.Registry.GetValue("HKEY_CURRENT_USER\Software\RenneVan Productions\TechAssist", "Type", Nothing)
                            LicType = LicReg4
                        End If
                        If My.Computer.Registry.GetValue("HKEY_CURRENT_USER\Software\RenneVan Productions\TechAssist", "Renouvellement", Nothing) IsNot Nothing Then
                            Dim LicReg6 = My.Computer.Registry.GetValue("HKEY_CURRENT_USER\Software\RenneVan Productions\TechAssist", "Renouvellement", Nothing)
                            LicRenew = CInt(LicReg6)
                        End If
                        If My.Computer.Registry.GetValue("HKEY_CURRENT_USER\Software\RenneVan Productions\TechAssist", "Activation", Nothing) IsNot Nothing Then
                            Dim LicReg5 = My.Computer.Registry.GetValue("HKEY_CURRENT_USER\Software\RenneVan Productions\TechAssist", "Activation", Nothing)
                            LicDateActReg = LicReg5
                        End If
                        'Si c,est pas une licence evaluation.
                        If LicNom <> "Évaluation" Then
                            'Mise a jour du nom de compagnie et type de licence si serveur OK
                            If ServeurStats = 2 Then
                                Down("http://fenlarel.ca/TechAssist/License/" & LicCompagnie & "/" & LicClef & "/LicenseInfo.ta", Application.StartupPath + "\System\TEMP\LicenseInfo.ta")
                                If System.IO.File.Exists(Application.StartupPath + "\System\TEMP\LicenseInfo.ta") Then
                                    Dim FichierLicInfo() As String
                                    FichierLicInfo = System.IO.File.ReadAllLines(Application.StartupPath + "\System\TEMP\LicenseInfo.ta")
                                    If FichierLicInfo(1) <> LicNom Then
                                        LicNom = FichierLicInfo(1)
                                        My.Computer.Registry.SetValue("HKEY_CURRENT_USER\Software\RenneVan Productions\TechAssist", "Utilisateur", LicNom)
                                    End If
                                    If FichierLicInfo(4) <> LicType Then
                                        LicType = FichierLicInfo(4)
                                        My.Computer.Registry.SetValue("HKEY_CURRENT_USER\Software\RenneVan Productions\TechAssist", "Type", LicType)
                                    End If
                                    System.IO.File.Delete(Application.StartupPath + "\System\TEMP\LicenseInfo.ta")
                                End If
                                'Mise à jour date activation si serveur ok
                                Down("http://fenlarel.ca/TechAssist/License/" & LicCompagnie & "/" & LicClef & "/LicenseAct.ta", Application.StartupPath + "\System\TEMP\LicenseAct.ta")
                                If System.IO.File.Exists(Application.StartupPath + "\System\TEMP\LicenseAct.ta") Then
                                    Dim FichierLicAct() As String
                                    FichierLicAct = System.IO.File.ReadAllLines(Application.StartupPath + "\System\TEMP\LicenseAct.ta")
                                    If FichierLicAct(0) <> LicDateActReg Then
                                        LicDateActReg = FichierLicAct(0)
                                        My.Computer.Registry.SetValue("HKEY_CURRENT_USER\Software\RenneVan Productions\TechAssist", "Activation", LicDateActReg)
                                    End If
                                    System.IO.File.Delete(Application.StartupPath + "\System\TEMP\LicenseAct.ta")
                                End If
                            End If
                            'CHECK LA DEMANDE ENVOYÉE POUR ACTIVER LE RENOUVELLEMENT DE LICENCE
                            Down("http://fenlarel.ca/TechAssist/License/" & LicCompagnie & "/" & LicClef & "/LICRN.ta", Application.StartupPath + "\System\TEMP\LICRN.ta")
                            ' Same renewal-state handling. States 0 and 1 discard the file; state
                            ' 2 applies the approved license and sends the consumed state back to
                            ' the server.
                            If System.IO.File.Exists(Application.StartupPath + "\System\TEMP\LICRN.ta") Then
                                Dim FichierLICRN() As String
                                FichierLICRN = System.IO.File.ReadAllLines(Application.StartupPath + "\System\TEMP\LICRN.ta")
                                LicRenewAutorisation = CInt(FichierLICRN(0))
                                FichierLICRN = Nothing
                                If LicRenewAutorisation = 0 Then
                                    'AUCUNE DEMANDE N'a été envoyé
                                    System.IO.File.Delete(Application.StartupPath + "\System\TEMP\LICRN.ta")
                                ElseIf LicRenewAutorisation = 1 Then
                                    'UNE DEMANDE A ÉTÉ ENVOYÉ POUR RENOUVELLER
                                    System.IO.File.Delete(Application.StartupPath + "\System\TEMP\LICRN.ta")
                                ElseIf LicRenewAutorisation = 2 Then
                                    'UNE DEMANDE A ÉTÉ APPROUVÉE !
                                    Down("http://fenlarel.ca/TechAssist/License/" & LicCompagnie & "/" & LicClef & "/LicenseInfo.ta", Application.StartupPath + "\System\TEMP\LicenseInfo.ta")
                                    Dim FichierLicInfo() As String
                                    FichierLicInfo = System.IO.File.ReadAllLines(Application.StartupPath + "\System\TEMP\LicenseInfo.ta")
                                    If System.IO.File.Exists(Application.StartupPath + "\System\TEMP\LicenseInfo.ta") Then
                                        LicNom = FichierLicInfo(1)
                                        LicCompagnie = FichierLicInfo(2)
                                        LicType = FichierLicInfo(4)
                                        LicRenew = CInt("0")
                                        LicDateActReg = Date.Now.ToString("dd-MM-yyyy")
                                        My.Computer.Registry.SetValue("HKEY_CURRENT_USER\Software\RenneVan Productions\TechAssist", "Utilisateur", LicNom)
                                        My.Computer.Registry.SetValue("HKEY_CURRENT_USER\Software\RenneVan Productions\TechAssist", "Compagnie", LicCompagnie)
                                        My.Computer.Registry.SetValue("HKEY_CURRENT_USER\Software\RenneVan Productions\TechAssist", "Type", LicType)
                                        My.Computer.Registry.SetValue("HKEY_CURRENT_USER\Software\RenneVan Productions\TechAssist", "Renouvellement", "0")
                                        My.Computer.Registry.SetValue("HKEY_CURRENT_USER\Software\RenneVan Productions\TechAssist", "Activation", LicDateActReg)
                                    End If
                                    'CORRIGER CHECK TEMP FICHIER LICRN.TA POUR 0
                                    Dim FichierLICRNMaj() As String
                                    FichierLICRNMaj = System.IO.File.ReadAllLines(Application.StartupPath + "\System\Temp\LICRN.ta")
                                    FichierLICRNMaj(0) = "0"
                                    System.IO.File.WriteAllLines(Application.StartupPath + "\System\TEMP\LICRN.ta", FichierLICRNMaj)
                                    FichierLICRNMaj = Nothing
                                    FichierLicInfo = Nothing
                                    'ECRIRE DATE ACTIVATION DANS FICHIER
                                    Dim Writer As New System.IO.StreamWriter(Application.StartupPath + "\System\Temp\LicenseAct.ta")
                                    Writer.WriteLine(Date.Now.ToString("dd-MM-yyyy"))
                                    Writer.Close()
                                    'TRANSFERT DES FICHIER SUR LE SERVEUR
                                    UpFichier(Application.StartupPath + "\System\TEMP\LICRN.ta", "ftp://fenlarel.ca/License/" & LicCompagnie & "/" & LicClef & "/LICRN.ta")
                                    UpFichier(Application.StartupPath + "\System\TEMP\LicenseAct.ta", "ftp://fenlarel.ca/License/" & LicCompagnie & "/" & LicClef & "/LicenseAct.ta")
                                    System.IO.File.Delete(Application.StartupPath + "\System\TEMP\LICRN.ta")
                                    System.IO.File.Delete(Application.StartupPath + "\System\TEMP\LicenseAct.ta")
                                    System.IO.File.Delete(Application.StartupPath + "\System\TEMP\LicenseInfo.ta")
                                    ' The timer is paused only while the notice is shown. After
                                    ' Start, the rest of stage 2 still runs within this same call.
                                    TimerLoading.Stop()
                                    MessageBox.Show("Votre licence a été renouvellé automatiquement !", "TechAssist", MessageBoxButtons.OK, MessageBoxIcon.Warning)
                                    TimerLoading.Start()
                                End If
                            End If
                        End If
                        'FIN DU CHECK RENOUVELLEMENT AUTO'
                        'DÉBUT DE LA VÉRIFICATION D'EXPIRATION'
                        'Lecture de la date d'activation
                        Dim DateSplit = LicDateActReg.Split(New String() {"-"}, StringSplitOptions.None)
                        ' Same date parsing and term calculation as Chargement: the dd-MM-yyyy
                        ' date is split, evaluations get 14 days, and other keys give their term
                        ' from characters 8 to 10 reversed.
                        Dim DateActivaction As Date = New Date(DateSplit(2), DateSplit(1), DateSplit(0))
                        'Lecture de la durée de la license.'
                        If LicNom = "Évaluation" Then
                            LicDure = 14
                        Else
                            Temp = LicClef.Substring(8, 3)
                            LicDure = StrReverse(Temp)
                        End If
                        'ajout de la durée de la license à la date d'activation
                        LicDateExp = DateActivaction.AddDays(LicDure + 1)
                        'calculé la différence de temps entre la date d'aujourd'hui et la date d'expiration de la license.
                        LicExpiration = DateDiff(DateInterval.Day, Date.Now, LicDateExp)
                        If LicExpiration <= 0 Then
                            ' The timer stays stopped for the rest of the expired branch. Each
                            ' outcome of the 0 and 1 branches below leaves for registration or
                            ' exits the program.
                            TimerLoading.Stop()
                            If LicRenew = 0 Then
                                Message = MessageBox.Show("Votre licence à expiré. Voulez-vous faire une demande de renouvellement ?" & vbNewLine & vbNewLine & "Si vous cliquez non, vous devrez entrer une nouvelle licence !", "TechAssist", MessageBoxButtons.YesNo, MessageBoxIcon.Warning)
                                If Message = Windows.Forms.DialogResult.Yes Then
                                    ' Unlike Chargement, there is no server-reachability test
                                    ' before sending. A send failure goes to the Catch block,
                                    ' which removes the temporary LICRN.ta and exits.
                                    Try
                                        Dim SmtpServer As New Mail.SmtpClient("mail.fenlarel.ca")
                                        Dim Courriel As New Mail.MailMessage()
                                        SmtpServer.UseDefaultCredentials = False
                                        SmtpServer.Credentials = New Net.NetworkCredential("techassistapp@fenlarel.ca", "SMTP_PASSWORD_PLACEHOLDER")
                                        SmtpServer.Port = 26
                                        SmtpServer.EnableSsl = False
                                        Courriel = New Mail.MailMessage()
                                        Courriel.From = New Mail.MailAddress("techassistapp@fenlarel.ca", "RenneVan Productions")
                                        Courriel.To.Add("techassist@fenlarel.ca")
                                        Courriel.Subject = "RENOUVELLEMENT DE LICENSE"
                                        Courriel.IsBodyHtml = False
                                        Courriel.Body = "De : " & LicNom & Environment.NewLine & "Compagnie : " & LicCompagnie & Environment.NewLine & "License : " & LicClef & Environment.NewLine & "Objet : DEMMANDE DE RENOUVELLEMENT DE LICENSE" & Environment.NewLine & Environment.NewLine & "Envoyé depuis TechAssist par FenlaRel"
                                        SmtpServer.Send(Courriel)
                                        My.Computer.Registry.SetValue("HKEY_CURRENT_USER\Software\RenneVan Productions\TechAssist", "Renouvellement", "1")
                                        'Modification temporaire du fichier renouvelement pour effectué la vérification lorsque le serveur sera accessible.
                                        Dim Writer As New System.IO.StreamWriter(Application.StartupPath + "\System\TEMP\LICRN.ta")
                                        Writer.WriteLine("1")
                                        Writer.Close()
                                        Writer = Nothing
                                        'Transfère du fichier sur le serveur
                                        UpFichier(Application.StartupPath + "\System\TEMP\LICRN.ta", "ftp://fenlarel.ca/License/" & LicCompagnie & "/" & LicClef & "/LICRN.ta")
                                        System.IO.File.Delete(Application.StartupPath + "\System\TEMP\LICRN.ta")
                                        LicRenew = CInt("1")
                                        UnMoment.Close()
                                        MessageBox.Show("La demande de renouvellement de la license à été envoyé et TechAssist sera fermé. Veuillez ouvrir TechAssist quand la licence sera renouvelée !", "TechAssist", MessageBoxButtons.OK, MessageBoxIcon.Information)
                                        UnMoment.Close()
                                        Application.Exit()
                                    Catch ex As Exception
                                        System.IO.File.Delete(Application.StartupPath + "\System\TEMP\LICRN.ta")
                                        UnMoment.Close()
                                        Me.Focus()
                                        MessageBox.Show("L'envoie de la demande a échoué ! Réessayer plus tard S.V.P…", "TechAssist", MessageBoxButtons.OK, MessageBoxIcon.Error)
                                        UnMoment.Close()
                                        Application.Exit()
                                    End Try
                                    LicenseEnr.Show()
                                    Me.Close()
                                    Exit Sub
                                Else
                                    LicenseEnr.Show()
                                    Me.Close()
                                    Exit Sub
                                End If
                            ElseIf LicRenew = 1 Then
                                ' A request is already pending: Yes opens registration, No exits.
                                Message = MessageBox.Show("Vous êtes en attente d’un renouvellement de votre licence et malheureusement elle est arrivée à terme." & vbNewLine & vbNewLine & "Si vous avez une nouvelle licence, voulez-vous réactivé TechAssist avec cette nouvelle licence? Si vous cliquez non, TechAssist va ce fermer et attendez que votre licence actuel sois renouvelé!", "TechAssist", MessageBoxButtons.YesNo, MessageBoxIcon.Warning)
                                If Message = Windows.Forms.DialogResult.Yes Then
                                    LicenseEnr.Show()
                                    Me.Close()
                                    Exit Sub
                                Else
                                    Application.Exit()
                                    Exit Sub
                                End If
                            End If
                        End If
                    Else
                        ' Clef is missing, which counts as no license.
                        TimerLoading.Stop()
                        MessageBox.Show("Aucune licence n'est installé. Veuillez activer TechAssist.", "TechAssist", MessageBoxButtons.OK, MessageBoxIcon.Warning)
                        LicenseEnr.Show()
                        Me.Close()
                        Exit Sub
                    End If
                Else
                    TimerLoading.Stop()
                    MessageBox.Show("Aucune licence n'est installé. Veuillez activer TechAssist.", "TechAssist", MessageBoxButtons.OK, MessageBoxIcon.Warning)
                    LicenseEnr.Show()
                    Me.Close()
                    Exit Sub
                End If
                ' Stage 3 is reached only when the license checks let the start continue.
                Temp = "3"
            End If
        Else
            'Chargement requit pour la verification si les fichier son installé pour le programme.
            If Temp = 3 Then
                ' Stage 3 reads the installed program and database versions as Chargement does. It
                ' is a separate If from stage 4, so setting Temp to "4" lets stage 4 run within
                ' the same tick.
                LabelChargement.Text = "Vérification des mises à jour"
                LabelChargement.Refresh()
                If System.IO.File.Exists(Application.StartupPath + "\System\FILE\VER.ta") Then
                    Dim VersionTAFichier() As String = IO.File.ReadAllLines(Application.StartupPath + "\System\FILE\VER.ta")
                    VersionTA = VersionTAFichier(0)
                    Dim VersionSplit1 = VersionTA.Split(New String() {"."}, StringSplitOptions.None)
                    VersionTASplit1 = VersionSplit1(0)
                    VersionTASplit2 = VersionSplit1(1)
                    VersionTASplit3 = VersionSplit1(2)
                End If
                'Vérification des ficiiers de base de données'
                If System.IO.File.Exists(Application.StartupPath + "\System\BD\BDVER.ta") Then
                    Dim VersionDBFichier() As String = IO.File.ReadAllLines(Application.StartupPath + "\System\BD\BDVER.ta")
                    VersionBD = VersionDBFichier(0)
                    VersionBDDate = VersionDBFichier(1)
                    VersionBDCheck = VersionBD
                    Dim VersionSplit1 = VersionBD.Split(New String() {"."}, StringSplitOptions.None)
                    VersionBDSplit1 = VersionSplit1(0)
                    VersionBDSplit2 = VersionSplit1(1)
                    VersionBDSplit3 = VersionSplit1(2)
                    ' The database's major and minor parts must match the program's, compared as
                    ' text; a mismatch discards SPEC, TSB and BDVER.ta.
                    If VersionBDSplit1 <> VersionTASplit1 Or VersionBDSplit2 <> VersionTASplit2 Then
                        SuppDossierIDE(Application.StartupPath + "\System\BD\SPEC")
                        SuppDossierIDE(Application.StartupPath + "\System\BD\TSB")
                        System.IO.File.Delete(Application.StartupPath + "\System\BD\BDVER.ta")
                        VersionBD = "0"
                        VersionBDDate = Date.Now.ToString("dd-MM-yyyy")
                        VersionBDCheck = "0"
                    End If
                Else
                    VersionBD = "0"
                    VersionBDDate = Date.Now.ToString("dd-MM-yyyy")
                    VersionBDCheck = "0"
                End If
                Temp = "4"
            End If
            If Temp = 4 Then
                ' Stage 4 mirrors the server lookup of Chargement. Here BDLIST.ta is read without
                ' an existence test, so it must have been downloaded just before.
                If ServeurStats = 2 Then
                    Down("http://fenlarel.ca/TechAssist/Update/TA/" & VersionTA & "/VER.ta", Application.StartupPath + "\System\Temp\VER.ta")
                    Down("http://fenlarel.ca/TechAssist/Update/BD/BDLIST.ta", Application.StartupPath + "\System\BD\UPDATE\BDLIST.ta")
                    Dim VersionBDL As String()
                    VersionBDL = System.IO.File.ReadAllLines(Application.StartupPath & "\System\BD\UPDATE\BDLIST.ta")
                    Dim Size As Integer = VersionBDL.Count - 1
                    Ligne = 0
                    While Ligne <= Size
                        ' The list is walked from the last line upward, and the first entry
                        ' matching the major and minor parts selects the database version folder.
                        VersionName = VersionBDL(VersionBDL.Count - 1 - Ligne)
                        Dim VersionSplit1 = VersionName.Split(New String() {"."}, StringSplitOptions.None)
                        VersionBDSplit1 = VersionSplit1(0)
                        VersionBDSplit2 = VersionSplit1(1)
                        VersionBDSplit3 = VersionSplit1(2)
                        If VersionBDSplit1 = VersionTASplit1 And VersionBDSplit2 = VersionTASplit2 Then
                            Down("http://fenlarel.ca/TechAssist/Update/BD/" & VersionName & "/BDVER.ta", Application.StartupPath + "\System\Temp\BDVER.ta")
                            Exit While
                        End If
                        Ligne += 1
                    End While
                    System.IO.File.Delete(Application.StartupPath & "\System\BD\UPDATE\BDLIST.ta")
                    If System.IO.File.Exists(Application.StartupPath + "\System\Temp\VER.ta") Then
                        Dim VersionTANEWFichier() As String = IO.File.ReadAllLines(Application.StartupPath + "\System\Temp\VER.ta")
                        VersionTANEW = VersionTANEWFichier(0)
                    End If
                    If System.IO.File.Exists(Application.StartupPath + "\System\Temp\BDVER.ta") Then
                        Dim VersionBDNEWFichier() As String = IO.File.ReadAllLines(Application.StartupPath + "\System\Temp\BDVER.ta")
                        VersionBDNEW = VersionBDNEWFichier(0)
                        Down("http://fenlarel.ca/TechAssist/Update/BD/" & VersionBDNEW & "/ModList.ta", Application.StartupPath + "\System\Temp\ModList.ta")
                    End If
                Else
                    VersionTANEW = "Non vérifié"
                    VersionBDNEW = "Non vérifié"
                End If
                'MISE A JOUR DU PROGRAMME'
                If VersionTANEW <> "Non vérifié" Then
                    ' Numeric version compare, as in Chargement. When the server version is newer,
                    ' the updater is fetched and started directly and the program exits.
                    Dim v1 As New Version(VersionTA)
                    Dim v2 As New Version(VersionTANEW)
                    If v2 > v1 Then
                        TimerLoading.Stop()
                        LabelChargement.Text = "Mise à jour de TechAssist ..."
                        LabelChargement.Refresh()
                        System.Threading.Thread.Sleep(700)
                        LabelChargement.Text = "Téléchargement du fichier 1 / 2 ..."
                        LabelChargement.Refresh()
                        Down("http://fenlarel.ca/TechAssist/Update/TA/" & VersionTANEW & "/UPDATE.ta", Application.StartupPath + "\System\Temp\UPDATE.ta")
                        System.Threading.Thread.Sleep(700)
                        LabelChargement.Text = "Téléchargement du fichier 2 / 2 ..."
                        LabelChargement.Refresh()
                        Down("http://fenlarel.ca/TechAssist/Update/TA/" & VersionTANEW & "/TechAssistUpdate.ex", Application.StartupPath + "\TechAssistUpdate.exe")
                        ' The updater starts from the application folder where it was just saved,
                        ' and Application.Exit follows.
                        System.Diagnostics.Process.Start(Application.StartupPath + "\TechAssistUpdate.exe")
                        Application.Exit()
                        TimerLoading.Start()
                    End If
                End If
                If VersionBDNEW <> "Non vérifié" Then
                    If VersionBD = "0" Then
                        ' Full install with the timer stopped for the whole operation: four
                        ' downloads, each tried up to three times, then extraction of TSB and SPEC
                        ' and a copy of BDVER.ta. No backup is taken, so a failure restores
                        ' whatever FILE\BDSAUV already holds.
                        TimerLoading.Stop()
                        LabelChargement.Text = "Mise à jour de la base de données ..."
                        LabelChargement.Refresh()
                        System.Threading.Thread.Sleep(700)
                        PrepVersionErreur = 0
                        'LOG FILE CREATION...
                        Dim WriterSup As New System.IO.StreamWriter(Application.StartupPath + "\System\BD\UPDATE\UpdateLog.txt")
                        WriterSup.WriteLine(LicCompagnie)
                        WriterSup.WriteLine(LicNom)
                        WriterSup.WriteLine(VersionBDNEW)
                        WriterSup.WriteLine(Date.Now.ToString("dd-MM-yyyy"))
                        WriterSup.WriteLine("")
                        LabelChargement.Text = "Téléchargement du fichier 1 / 4 ..."
                        LabelChargement.Refresh()
                        ' Up to three attempts per file; "OK" in ErreurDown ends the loop early.
                        For i As Integer = 1 To 3
                            Down("http://fenlarel.ca/TechAssist/Update/BD/" & VersionBDNEW & "/BD/TSB.uta", Application.StartupPath + "\System\BD\UPDATE\TSB.uta")
                            If ErreurDown = "OK" Then
                                Exit For
                            Else
                                If i = 3 Then
                                    PrepVersionErreur = 1
                                    WriterSup.WriteLine("Impossible de télécharger le fichier TSB.uta! ")
                                End If
                            End If
                        Next
                        LabelChargement.Text = "Téléchargement du fichier 2 / 4 ..."
                        LabelChargement.Refresh()
                        For i As Integer = 1 To 3
                            Down("http://fenlarel.ca/TechAssist/Update/BD/" & VersionBDNEW & "/BD/SPEC.uta", Application.StartupPath + "\System\BD\UPDATE\SPEC.uta")
                            If ErreurDown = "OK" Then
                                Exit For
                            Else
                                If i = 3 Then
                                    PrepVersionErreur = 1
                                    WriterSup.WriteLine("Impossible de télécharger le fichier SPEC.uta! ")
                                End If
                            End If
                        Next
                        LabelChargement.Text = "Téléchargement du fichier 3 / 4 ..."
                        LabelChargement.Refresh()
                        For i As Integer = 1 To 3
                            Down("http://fenlarel.ca/TechAssist/Update/BD/" & VersionBDNEW & "/BD/ABV.uta", Application.StartupPath + "\System\BD\UPDATE\ABV.uta")
                            If ErreurDown = "OK" Then
                                Exit For
                            Else
                                If i = 3 Then
                                    PrepVersionErreur = 1
                                    WriterSup.WriteLine("Impossible de télécharger le fichier ABV.uta! ")
                                End If
                            End If
                        Next
                        LabelChargement.Text = "Téléchargement du fichier 4 / 4 ..."
                        LabelChargement.Refresh()
                        For i As Integer = 1 To 3
                            Down("http://fenlarel.ca/TechAssist/Update/BD/" & VersionBDNEW & "/BD/BDVER.ta", Application.StartupPath + "\System\BD\UPDATE\BDVER.ta")
                            If ErreurDown = "OK" Then
                                Exit For
                            Else
                                If i = 3 Then
                                    PrepVersionErreur = 1
                                    WriterSup.WriteLine("Impossible de télécharger le fichier BDVER.ta! ")
                                End If
                            End If
                        Next
                        LabelChargement.Text = "Préparation à l'installation ..."
                        LabelChargement.Refresh()
                        ' SPEC, TSB and BDVER.ta are cleared so that extraction and copy don't
                        ' meet existing files.
                        SuppDossierIDE(Application.StartupPath + "\System\BD\SPEC")
                        SuppDossierIDE(Application.StartupPath + "\System\BD\TSB")
                        System.IO.File.Delete(Application.StartupPath + "\System\BD\BDVER.ta")
                        'Installation'
                        If PrepVersionErreur <> 1 Then
                            LabelChargement.Text = "Installation de la base de données ..."
                            LabelChargement.Refresh()
                            If System.IO.File.Exists(Application.StartupPath + "\System\BD\UPDATE\TSB.uta") Then
                                IO.Compression.ZipFile.ExtractToDirectory((Application.StartupPath + "\System\BD\UPDATE\TSB.uta"), Application.StartupPath + "\System\BD\")
                            Else
                                PrepVersionErreur = 1
                                WriterSup.WriteLine("Impossible de décompresser le fichier TSB.uta! ")
                            End If
                            If System.IO.File.Exists(Application.StartupPath + "\System\BD\UPDATE\SPEC.uta") Then
                                IO.Compression.ZipFile.ExtractToDirectory((Application.StartupPath + "\System\BD\UPDATE\SPEC.uta"), Application.StartupPath + "\System\BD\")
                            Else
                                PrepVersionErreur = 1
                                WriterSup.WriteLine("Impossible de décompresser le fichier SPEC.uta! ")
                            End If
                            If System.IO.File.Exists(Application.StartupPath + "\System\BD\UPDATE\BDVER.ta") Then
                                System.IO.File.Copy(Application.StartupPath + "\System\BD\UPDATE\BDVER.ta", Application.StartupPath + "\System\BD\BDVER.ta")
                            Else
                                PrepVersionErreur = 1
                                WriterSup.WriteLine("Impossible de décompresser le fichier BDVER.ta! ")
                            End If
                            LabelChargement.Text = "Nettoyage ..."
                            LabelChargement.Refresh()
                            System.IO.File.Delete(Application.StartupPath + "\System\BD\UPDATE\TSB.uta")
                            System.IO.File.Delete(Application.StartupPath + "\System\BD\UPDATE\SPEC.uta")
                            System.IO.File.Delete(Application.StartupPath + "\System\BD\UPDATE\BDVER.ta")
                            WriterSup.Close()
                            If PrepVersionErreur <> 1 Then
                                LabelChargement.Text = "Installation terminé"
                                LabelChargement.Refresh()
                                VersionBD = VersionBDNEW
                                If System.IO.File.Exists(Application.StartupPath + "\System\BD\UPDATE\UpdateLog.txt") Then
                                    System.IO.File.Delete(Application.StartupPath + "\System\BD\UPDATE\UpdateLog.txt")
                                End If
                            Else
                                SuppDossierIDE(Application.StartupPath + "\System\BD")
                                CopieDossierIDE(Application.StartupPath + "\System\FILE\BDSAUV", Application.StartupPath + "\System\BD")
                                LabelChargement.Text = "Erreur"
                                LabelChargement.Refresh()
                                MessageBox.Show("La mise à jour a échoué. Le fichier LOG va ouvrir !", "Mise à jour", MessageBoxButtons.OK, MessageBoxIcon.Error)
                                OuvreFichier(Application.StartupPath + "\System\BD\UPDATE\UpdateLog.txt")
                            End If
                        End If
                        ' Ticking resumes once the install is over, whatever its outcome.
                        TimerLoading.Start()
                    Else
                        ' Incremental update when the server version is greater: three downloads,
                        ' a backup to FILE\BDSAUV first, and rollback from that backup on failure.
                        Dim v1 As New Version(VersionBD)
                        Dim v2 As New Version(VersionBDNEW)
                        If v2 > v1 Then
                            TimerLoading.Stop()
                            LabelChargement.Text = "Mise à jour de la base de données ..."
                            LabelChargement.Refresh()
                            System.Threading.Thread.Sleep(700)
                            PrepVersionErreur = 0
                            Dim WriterSup As New System.IO.StreamWriter(Application.StartupPath + "\System\BD\UPDATE\UpdateLog.txt")
                            WriterSup.WriteLine(LicCompagnie)
                            WriterSup.WriteLine(LicNom)
                            WriterSup.WriteLine(VersionBDNEW)
                            WriterSup.WriteLine(Date.Now.ToString("dd-MM-yyyy"))
                            WriterSup.WriteLine("")
                            ' This branch fetches only TSB.uta, SPEC.uta and BDVER.ta, hence the
                            ' "x / 3" labels.
                            LabelChargement.Text = "Téléchargement du fichier 1 / 3 ..."
                            LabelChargement.Refresh()
                            For i As Integer = 1 To 3
                                Down("http://fenlarel.ca/TechAssist/Update/BD/" & VersionBDNEW & "/BD/TSB.uta", Application.StartupPath + "\System\BD\UPDATE\TSB.uta")
                                If ErreurDown = "OK" Then
                                    Exit For
                                Else
                                    If i = 3 Then
                                        PrepVersionErreur = 1
                                        WriterSup.WriteLine("Impossible de télécharger le fichier TSB.uta! ")
                                    End If
                                End If
                            Next
                            LabelChargement.Text = "Téléchargement du fichier 2 / 3 ..."
                            LabelChargement.Refresh()
                            For i As Integer = 1 To 3
                                Down("http://fenlarel.ca/TechAssist/Update/BD/" & VersionBDNEW & "/BD/SPEC.uta", Application.StartupPath + "\System\BD\UPDATE\SPEC.uta")
                                If ErreurDown = "OK" Then
                                    Exit For
                                Else
                                    If i = 3 Then
                                        PrepVersionErreur = 1
                                        WriterSup.WriteLine("Impossible de télécharger le fichier SPEC.uta! ")
                                    End If
                                End If
                            Next
                            LabelChargement.Text = "Téléchargement du fichier 3 / 3 ..."
                            LabelChargement.Refresh()
                            For i As Integer = 1 To 3
                                Down("http://fenlarel.ca/TechAssist/Update/BD/" & VersionBDNEW & "/BD/BDVER.ta", Application.StartupPath + "\System\BD\UPDATE\BDVER.ta")
                                If ErreurDown = "OK" Then
                                    Exit For
                                Else
                                    If i = 3 Then
                                        PrepVersionErreur = 1
                                        WriterSup.WriteLine("Impossible de télécharger le fichier BDVER.ta! ")
                                    End If
                                End If
                            Next
                            ' The backup replaces any older copy, so a rollback restores the state
                            ' from just before this install.
                            LabelChargement.Text = "Création d'une copie de sauvegarde ..."
                            LabelChargement.Refresh()
                            If Not System.IO.Directory.Exists(Application.StartupPath + "\System\File\BDSAUV") Then
                                CopieDossierIDE(Application.StartupPath + "\System\BD", Application.StartupPath + "\System\FILE\BDSAUV")
                            Else
                                SuppDossierIDE(Application.StartupPath + "\System\FILE\BDSAUV")
                                CopieDossierIDE(Application.StartupPath + "\System\BD", Application.StartupPath + "\System\FILE\BDSAUV")
                            End If
                            LabelChargement.Text = "Préparation à l'installation ..."
                            LabelChargement.Refresh()
                            ' The old folders are cleared before extraction, because
                            ' ExtractToDirectory won't overwrite existing files.
                            SuppDossierIDE(Application.StartupPath + "\System\BD\SPEC")
                            SuppDossierIDE(Application.StartupPath + "\System\BD\TSB")
                            System.IO.File.Delete(Application.StartupPath + "\System\BD\BDVER.ta")
                            'Chargement requit pour l'installation de la base de données.
                            If PrepVersionErreur <> 1 Then
                                LabelChargement.Text = "Installation de la base de données ..."
                                LabelChargement.Refresh()
                                If System.IO.File.Exists(Application.StartupPath + "\System\BD\UPDATE\TSB.uta") Then
                                    IO.Compression.ZipFile.ExtractToDirectory((Application.StartupPath + "\System\BD\UPDATE\TSB.uta"), Application.StartupPath + "\System\BD\")
                                Else
                                    PrepVersionErreur = 1
                                    WriterSup.WriteLine("Impossible de décompresser le fichier TSB.uta! ")
                                End If
                                If System.IO.File.Exists(Application.StartupPath + "\System\BD\UPDATE\SPEC.uta") Then
                                    IO.Compression.ZipFile.ExtractToDirectory((Application.StartupPath + "\System\BD\UPDATE\SPEC.uta"), Application.StartupPath + "\System\BD\")
                                Else
                                    PrepVersionErreur = 1
                                    WriterSup.WriteLine("Impossible de décompresser le fichier SPEC.uta! ")
                                End If
                                If System.IO.File.Exists(Application.StartupPath + "\System\BD\UPDATE\BDVER.ta") Then
                                    System.IO.File.Copy(Application.StartupPath + "\System\BD\UPDATE\BDVER.ta", Application.StartupPath + "\System\BD\BDVER.ta")
                                Else
                                    PrepVersionErreur = 1
                                    WriterSup.WriteLine("Impossible de décompresser le fichier BDVER.ta! ")
                                End If
                                LabelChargement.Text = "Nettoyage ..."
                                LabelChargement.Refresh()
                                System.IO.File.Delete(Application.StartupPath + "\System\BD\UPDATE\TSB.uta")
                                System.IO.File.Delete(Application.StartupPath + "\System\BD\UPDATE\SPEC.uta")
                                System.IO.File.Delete(Application.StartupPath + "\System\BD\UPDATE\BDVER.ta")
                                WriterSup.Close()
                                If PrepVersionErreur <> 1 Then
                                    LabelChargement.Text = "Installation terminé"
                                    LabelChargement.Refresh()
                                    VersionBD = VersionBDNEW
                                    If System.IO.File.Exists(Application.StartupPath + "\System\BD\UPDATE\UpdateLog.txt") Then
                                        System.IO.File.Delete(Application.StartupPath + "\System\BD\UPDATE\UpdateLog.txt")
                                    End If
                                Else
                                    SuppDossierIDE(Application.StartupPath + "\System\BD")
                                    CopieDossierIDE(Application.StartupPath + "\System\FILE\BDSAUV", Application.StartupPath + "\System\BD")
                                    LabelChargement.Text = "Erreur"
                                    LabelChargement.Refresh()
                                    MessageBox.Show("La mise à jour a échoué. Le fichier LOG va ouvrir !", "Mise à jour", MessageBoxButtons.OK, MessageBoxIcon.Error)
                                    OuvreFichier(Application.StartupPath + "\System\BD\UPDATE\UpdateLog.txt")
                                End If
                            End If
                            ' Ticking resumes after the incremental update.
                            TimerLoading.Start()
                        End If
                    End If
                End If
                ' Stage 5 follows on the next tick, whether or not a database update ran.
                Temp = "5"
            ElseIf Temp = 5 Then
                ' Stage 5 loads the messaging settings as Chargement does, then enables the tray
                ' form's message timer directly instead of leaving that to Lance.
                LabelChargement.Text = "Bienvenue " + LicNom
                LabelChargement.Refresh()
                If System.IO.File.Exists(Application.StartupPath + "\System\FILE\MESSAGERIE.ta") Then
                    Dim NewMesInfo() As String
                    NewMesInfo = System.IO.File.ReadAllLines(Application.StartupPath + "\System\FILE\MESSAGERIE.ta")
                    MessageDirActivation = NewMesInfo(0)
                    MessageDirConnectCompte = NewMesInfo(1)
                End If
                If MessageDirActivation = True Then
                    Down("http://fenlarel.ca/TechAssist/Messagerie/" & MessageDirConnectCompte & "/COMPTEINFO.ta", Application.StartupPath + "\System\TEMP\COMPTEINFO.ta")
                    If System.IO.File.Exists(Application.StartupPath + "\System\TEMP\COMPTEINFO.ta") Then
                        Dim MesInfo() As String
                        MesInfo = System.IO.File.ReadAllLines(Application.StartupPath + "\System\TEMP\COMPTEINFO.ta")
                        Dim Writer As New System.IO.StreamWriter(Application.StartupPath + "\System\FILE\MESSAGERIE.ta")
                        Writer.WriteLine(True)
                        Writer.WriteLine(MesInfo(0))
                        Writer.WriteLine(MesInfo(2))
                        Writer.WriteLine(MesInfo(3))
                        Writer.Close()
                    End If
                    If System.IO.File.Exists(Application.StartupPath + "\System\TEMP\COMPTEINFO.ta") Then
                        System.IO.File.Delete(Application.StartupPath + "\System\TEMP\COMPTEINFO.ta")
                    End If
                    Dim NewMesInfo() As String
                    NewMesInfo = System.IO.File.ReadAllLines(Application.StartupPath + "\System\FILE\MESSAGERIE.ta")
                    MessageDirActivation = NewMesInfo(0)
                    MessageDirConnectCompte = NewMesInfo(1)
                    MessageDirNomContact = NewMesInfo(2)
                    MessageDirEmailContact = NewMesInfo(3)
                    Down("http://fenlarel.ca/TechAssist/Messagerie/" & MessageDirConnectCompte & "/MESDIR.ta", Application.StartupPath + "\System\File\MESDIR.ta")
                    TechAssistTray.TimerMessage.Enabled = True
                End If
                If System.IO.File.Exists(Application.StartupPath & "\System\BD\UPDATE\BDStat.ta") Then
                    Dim FichierBDStat() As String
                    FichierBDStat = System.IO.File.ReadAllLines(Application.StartupPath & "\System\BD\UPDATE\BDStat.ta")
                    BDStat = FichierBDStat(0)
                End If

                ' Temp moves to "6" before the tray check, so the Exit Sub taken when the tray
                ' already exists still advances to the next stage.
                Temp = "6"
                ' The timer is stopped so stage 6 can't fire while the tray form is created and
                ' the balloon is shown. Every path out of this stage starts it again.
                TimerLoading.Stop()
                For Each frm As Form In Application.OpenForms
                    If frm.Name.Equals("TechAssistTray") Then
                        TimerLoading.Start()
                        Exit Sub
                    End If
                Next
                ' Show then Hide creates the hidden tray form and its notify icon; the balloon
                ' follows the same rule as in Lance.
                TechAssistTray.Show()
                TechAssistTray.Hide()
                If LicNom <> "Évaluation" And LicExpiration <= 0 Then
                    TechAssistTray.NotifyIcon.ShowBalloonTip(30000, "TechAssist", "La messagerie TechAssist a démarrer !", ToolTipIcon.Info)
                End If
                TimerLoading.Start()
            ElseIf Temp = 6 Then
                ' Stage 6 removes an updater left over from an earlier update.
                If System.IO.File.Exists(Application.StartupPath + "\TechAssistUpdate.exe") Then
                    System.IO.File.Delete(Application.StartupPath + "\TechAssistUpdate.exe")
                End If
                Temp = "7"
            ElseIf Temp = 7 Then
                ' Stage 7 stops the timer for good, opens the main form and closes the splash.
                ' Temp goes back to Nothing so it no longer holds a stage number when Lance or
                ' Moment reuse it.
                TimerLoading.Stop()
                TechAssist.Show()
                Me.Close()
                Temp = Nothing
            End If
        End If
    End Sub
End Class
