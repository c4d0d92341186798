Imports System.IO
Imports Microsoft.VisualBasic.FileIO

Module Fonctions

    ''' <summary>
    ''' Probes ADRESSE with one request and answers by code: 0 when no network is available, 2 when
    ''' any response arrives within 8 seconds, and 1 when the request throws, such as on a timeout,
    ''' a refused connection or an HTTP error status that GetResponse raises as WebException.
    ''' ADRESSE must be an absolute URI, because the Uri is built before the Try.
    ''' </summary>
    Public Function VerServeur(ADRESSE) As Integer
        If My.Computer.Network.IsAvailable = False Then
            Return 0
        Else
            Dim siteUri = New Uri(ADRESSE)
            Dim webRequest As System.Net.WebRequest = system.Net.WebRequest.Create(siteUri)
            webRequest.Timeout = 8000
            Dim webResponse As System.Net.WebResponse
            Try
                webResponse = webRequest.GetResponse()
                ' Only reaching the server matters, so the response is closed at once to release
                ' its connection.
                webResponse.Close()
                webResponse = Nothing
                Return 2
            Catch ex As Exception
                webResponse = Nothing
                webRequest = Nothing
                Return 1
            End Try
        End If
    End Function

    ''' <summary>
    ''' Records a change in Update\ModList.ta, a list of four-line records: the format tag (FICHE or
    ''' TSB), Type, the key, and a dashed separator. The key is Data1/Data2/Data3/Data4 for FICHE
    ''' and Data1 alone for TSB. A new key is appended, and an existing key has its record rewritten
    ''' with the new Type, so each key appears once per format.
    ''' </summary>
    Public Sub ModificationBD(Type, Format, Data1, Data2, Data3, Data4)
        Dim ARRAY() As String
        Dim VerifExisting As Boolean
        ' Creating an empty file first lets ReadAllLines below succeed on the very first call.
        If System.IO.File.Exists(Application.StartupPath & "\System\BD\Update\ModList.ta") = False Then
            Dim NEWFILE As New System.IO.StreamWriter(Application.StartupPath & "\System\BD\Update\ModList.ta")
            NEWFILE.Close()
        End If
        ARRAY = System.IO.File.ReadAllLines(Application.StartupPath & "\System\BD\Update\ModList.ta")
        ' Each pass reads one record: the Ligne + 3 below plus the +1 of Next moves 4 lines, so
        ' Ligne visits 0, 4, 8 and so on. The file must hold whole four-line records for
        ' ARRAY(Ligne + 2) to exist.
        For Ligne = 0 To ((ARRAY.Count) - 1)
            If Format = "FICHE" Then
                If ARRAY(Ligne) = "FICHE" Then
                    ' Example: with Data1 to Data4 set to A, B, C and D, this matches a FICHE
                    ' record whose third line is A/B/C/D.
                    If ARRAY(Ligne + 2) = Data1 & "/" & Data2 & "/" & Data3 & "/" & Data4 Then VerifExisting = True
                End If
            End If
            If Format = "TSB" Then
                If ARRAY(Ligne) = "TSB" Then
                    If ARRAY(Ligne + 2) = Data1 Then VerifExisting = True
                End If
            End If
            Ligne = Ligne + 3
        Next
        If VerifExisting = False Then
            ' Append mode keeps the earlier records and puts the new one at the end.
            Dim WRITEFILE As New System.IO.StreamWriter(Application.StartupPath & "\System\BD\Update\ModList.ta", True)
            If Format = "FICHE" Then
                WRITEFILE.WriteLine("FICHE") 'COUPE SCAN IDE DESSIN ROSACE PROFONDEUR
                WRITEFILE.WriteLine(Type)
                WRITEFILE.WriteLine(Data1 & "/" & Data2 & "/" & Data3 & "/" & Data4)
                WRITEFILE.WriteLine("-------------------------------------------------------")
            ElseIf Format = "TSB" Then
                WRITEFILE.WriteLine("TSB") 'COUPE SCAN IDE DESSIN ROSACE PROFONDEUR
                WRITEFILE.WriteLine(Type)
                WRITEFILE.WriteLine(Data1)
                WRITEFILE.WriteLine("-------------------------------------------------------")
            End If
            WRITEFILE.Close()
        ElseIf VerifExisting = True Then
            ' Append False empties the file. This works only because every line was already read
            ' into ARRAY, which the loop below writes back record by record.
            Dim WRITEFILE As New System.IO.StreamWriter(Application.StartupPath & "\System\BD\Update\ModList.ta", False)
            For Ligne = 0 To ((ARRAY.Count) - 1)
                If Format = "FICHE" Then
                    If ARRAY(Ligne) = "FICHE" Then
                        If ARRAY(Ligne + 2) = Data1 & "/" & Data2 & "/" & Data3 & "/" & Data4 Then
                            WRITEFILE.WriteLine("FICHE") 'COUPE SCAN IDE DESSIN ROSACE PROFONDEUR
                            WRITEFILE.WriteLine(Type)
                            WRITEFILE.WriteLine(Data1 & "/" & Data2 & "/" & Data3 & "/" & Data4)
                            WRITEFILE.WriteLine("-------------------------------------------------------")
                        Else
                            ' A FICHE record with another key is copied unchanged.
                            WRITEFILE.WriteLine(ARRAY(Ligne))
                            WRITEFILE.WriteLine(ARRAY(Ligne + 1))
                            WRITEFILE.WriteLine(ARRAY(Ligne + 2))
                            WRITEFILE.WriteLine(ARRAY(Ligne + 3))
                        End If
                    Else
                        ' Records of the other format are copied unchanged, so the rewrite
                        ' replaces only the matching record.
                        WRITEFILE.WriteLine(ARRAY(Ligne))
                        WRITEFILE.WriteLine(ARRAY(Ligne + 1))
                        WRITEFILE.WriteLine(ARRAY(Ligne + 2))
                        WRITEFILE.WriteLine(ARRAY(Ligne + 3))
                    End If
                End If
                If Format = "TSB" Then
                    If ARRAY(Ligne) = "TSB" Then
                        If ARRAY(Ligne + 2) = Data1 Then
                            WRITEFILE.WriteLine("TSB") 'COUPE SCAN IDE DESSIN ROSACE PROFONDEUR
                            WRITEFILE.WriteLine(Type)
                            WRITEFILE.WriteLine(Data1)
                            WRITEFILE.WriteLine("-------------------------------------------------------")
                        Else
                            WRITEFILE.WriteLine(ARRAY(Ligne))
                            WRITEFILE.WriteLine(ARRAY(Ligne + 1))
                            WRITEFILE.WriteLine(ARRAY(Ligne + 2))
                            WRITEFILE.WriteLine(ARRAY(Ligne + 3))
                        End If
                    Else
                        WRITEFILE.WriteLine(ARRAY(Ligne))
                        WRITEFILE.WriteLine(ARRAY(Ligne + 1))
                        WRITEFILE.WriteLine(ARRAY(Ligne + 2))
                        WRITEFILE.WriteLine(ARRAY(Ligne + 3))
                    End If
                End If
                ' Same four-line stepping as the first loop.
                Ligne = Ligne + 3
            Next
            WRITEFILE.Close()
        End If
    End Sub

#Region "GESTION IDE"
    ''' <summary>
    ''' CreateDirectory also makes any missing parent folders.
    ''' </summary>
    Sub CreeDossierIDE(dossier)
        If Not Directory.Exists(dossier) Then 'create directory if not exist.
            Directory.CreateDirectory(dossier)
        End If
    End Sub

    ''' <summary>
    ''' Copies the folder source to dest. When this level has no symbolic-link subfolders, the whole
    ''' tree goes to CopyDirectory. Otherwise it copies the files itself, recreates each link, and
    ''' recurses into the real subfolders, where the link check runs again.
    ''' </summary>
    Sub CopieDossierIDE(source, dest)
        If Directory.Exists(source) Then
            ' Hors Windows, BD\Update est un lien vers BD\UPDATE (un seul dossier, comme sous Windows) :
            ' la copie refait le lien (vers le nom en majuscules) au lieu de copier le dossier deux fois.
            Dim Liens = New DirectoryInfo(source).GetDirectories().Where(Function(d) (d.Attributes And FileAttributes.ReparsePoint) = FileAttributes.ReparsePoint).ToList()
            ' Liens holds the subfolders flagged as reparse points. With none, the plain copy is
            ' enough and the Sub ends here.
            If Liens.Count = 0 Then My.Computer.FileSystem.CopyDirectory(source, dest) : Exit Sub
            CreeDossierIDE(dest)
            For Each Fichier In Directory.GetFiles(source)
                ' File.Copy without overwrite throws if dest already has a file of that name, so
                ' dest is expected to be new.
                File.Copy(Fichier, Path.Combine(dest, Path.GetFileName(Fichier)))
            Next
            For Each Dossier In New DirectoryInfo(source).GetDirectories()
                If Liens.Any(Function(l) l.Name = Dossier.Name) Then
                    ' The link target is the bare upper-case name. As a relative target it
                    ' resolves inside dest, so the copied link points at dest's own upper-case
                    ' folder. Example: Update becomes ln -s "UPDATE" ".../dest/Update". Paths are
                    ' quoted for spaces, and WaitForExit makes sure the link exists before the
                    ' next folder is handled.
                    Process.Start(New ProcessStartInfo("ln", "-s """ & Dossier.Name.ToUpper() & """ """ & Path.Combine(dest, Dossier.Name).Replace("\", "/") & """") With {.UseShellExecute = False}).WaitForExit()
                Else
                    CopieDossierIDE(Dossier.FullName, Path.Combine(dest, Dossier.Name))
                End If
            Next
        End If
    End Sub

    'Ouvre un fichier (le journal) avec son programme, ou une adresse dans le navigateur. Hors Windows, Mono ne le sait pas : xdg-open le fait.
    Sub OuvreFichier(Fichier As String)
        Try
            ' Only a Win32Exception from this call leads to xdg-open. There, backslashes become
            ' slashes and the quotes keep a path with spaces as one argument.
            Process.Start(Fichier)
        Catch ex As System.ComponentModel.Win32Exception
            Process.Start("xdg-open", """" & Fichier.Replace("\", "/") & """")
        End Try
    End Sub

    Sub SuppDossierIDE(dossier)
        If Directory.Exists(dossier) Then
            ' Deletes the folder with everything in it. A missing folder is a no-op.
            My.Computer.FileSystem.DeleteDirectory(dossier, FileIO.DeleteDirectoryOption.DeleteAllContents)
        End If
    End Sub 'on supprime select dossier.

#End Region


#Region "Down"

    ''' <summary>
    ''' Downloads Url to destination and reports through ErreurDown: OK, or RETRY when the request
    ''' fails or the saved file starts with &lt; or with an empty line. In those cases the file is
    ''' deleted. Callers read ErreurDown after the call to decide whether to try again.
    ''' </summary>
    Sub Down(Url, destination)
        ErreurDown = "OK"
        ' Spaces are escaped first so that Url can equal ResponseUri.AbsoluteUri below, which
        ' carries them as %20.
        Url = Replace(Url, " ", "%20")
        Dim ftpresponse As Net.WebResponse = Nothing 'objet reponse du serveur
        Dim webRequest As System.Net.WebRequest
        'step 1 - connect To URI.
        Dim siteUri = New Uri(Url)
        webRequest = Net.WebRequest.Create(Url)
        Try
            ftpresponse = webRequest.GetResponse()
            ' The file is fetched only when the final address equals Url, meaning the server did
            ' not redirect. DownloadFile then overwrites destination, with a 6-second timeout and
            ' no progress window.
            If ftpresponse.ResponseUri.AbsoluteUri.ToString = Url Then My.Computer.Network.DownloadFile(Url, destination, "", "", False, 6000, True)
            ftpresponse.Close()
            webRequest = Nothing
            If File.Exists(destination) = True Then
                Dim debutLecture As String
                Dim FileNames() As String = File.ReadAllLines(destination)
                ' A file with no lines at all passes this check and is kept.
                If FileNames.Count > 0 Then
                    debutLecture = ""
                    If Not FileNames(0) = "" Then
                        debutLecture = FileNames(0).Substring(0, 1)
                        ' A leading < marks a markup reply rather than the expected text data.
                        If debutLecture = "<" Then
                            ErreurDown = "RETRY"
                            File.Delete(destination)
                        End If
                    Else
                        ErreurDown = "RETRY"
                        File.Delete(destination)
                    End If
                End If
            End If
        Catch ex As Exception
            ' File.Delete raises nothing when destination was never created, so this cleanup also
            ' works when the request itself failed.
            If ftpresponse IsNot Nothing Then ftpresponse.Close()
            ErreurDown = "RETRY"
            File.Delete(destination)
            webRequest = Nothing
        End Try
    End Sub

    ''' <summary>
    ''' Newest database version on the server with the program's major.minor, as the start (Loading)
    ''' looks for it: its BDVER.ta and ModList.ta are downloaded to System\Temp. Returns that version, or
    ''' "Non vérifié" when the server lists none.
    ''' </summary>
    Function VersionBDServeur() As String
        ' Deleting the old BDVER.ta first means the version read at the end can only come from
        ' this call's download.
        File.Delete(Application.StartupPath + "\System\Temp\BDVER.ta")
        Down("http://fenlarel.ca/TechAssist/Update/BD/BDLIST.ta", Application.StartupPath + "\System\BD\UPDATE\BDLIST.ta")
        ' BDLIST.ta is absent when Down failed, because Down deletes any file it rejects.
        If Not File.Exists(Application.StartupPath + "\System\BD\UPDATE\BDLIST.ta") Then Return "Non vérifié"
        Dim VersionBDL As String() = File.ReadAllLines(Application.StartupPath + "\System\BD\UPDATE\BDLIST.ta")
        File.Delete(Application.StartupPath + "\System\BD\UPDATE\BDLIST.ta")
        For Ligne As Integer = VersionBDL.Count - 1 To 0 Step -1
            Dim VersionSplit1 = VersionBDL(Ligne).Split(New String() {"."}, StringSplitOptions.None)
            ' A line qualifies when it has exactly three dot-separated parts and its first two
            ' parts equal VersionTASplit1 and VersionTASplit2.
            If VersionSplit1.Count = 3 AndAlso VersionSplit1(0) = VersionTASplit1 And VersionSplit1(1) = VersionTASplit2 Then
                Down("http://fenlarel.ca/TechAssist/Update/BD/" & VersionBDL(Ligne) & "/BDVER.ta", Application.StartupPath + "\System\Temp\BDVER.ta")
                Down("http://fenlarel.ca/TechAssist/Update/BD/" & VersionBDL(Ligne) & "/ModList.ta", Application.StartupPath + "\System\Temp\ModList.ta")
                Exit For
            End If
        Next
        ' This also covers the cases where no line matched or where Down rejected BDVER.ta.
        ' Otherwise the first line of BDVER.ta is the version returned.
        If Not File.Exists(Application.StartupPath + "\System\Temp\BDVER.ta") Then Return "Non vérifié"
        Return File.ReadAllLines(Application.StartupPath + "\System\Temp\BDVER.ta")(0)
    End Function

#End Region

#Region "UPLOAD"
    'Permet de cree dossier ftp
    Sub CreeDossier(source, dossier)
        ' The folder address is source & dossier with nothing inserted between them, so source
        ' must end with a slash. ErreurUP is OK unless anything throws, including the 10-second
        ' timeout or a refusal that GetResponse raises as WebException, in which case it becomes
        ' RETRY.
        Dim createDirRequest As System.Net.FtpWebRequest
        Dim createDirResponse As System.Net.FtpWebResponse
        ErreurUP = "OK"
        Try
            ' cree la premiere RequestHTTP
            createDirRequest = System.Net.FtpWebRequest.Create(source & dossier)
            ' On definie le compte utilisateur
            createDirRequest.Credentials = New System.Net.NetworkCredential("uploader@ftp-host.example", "FTP_PASSWORD")
            ' definie que c'est un dossier qui est cree 
            createDirRequest.Method = System.Net.WebRequestMethods.Ftp.MakeDirectory
            createDirRequest.Timeout = 10000
            ' Si cest correct la reponse est ok si sinon ca fail
            createDirResponse = createDirRequest.GetResponse
            Dim reponse As Integer = Convert.ToInt32(createDirResponse.StatusCode)
            createDirResponse.Close()
        Catch ex As Exception
            ErreurUP = "RETRY"
        End Try
    End Sub

    ''' <summary>
    ''' Removes the FTP folder at the full address source. It reports through ErreurUP as OK or
    ''' RETRY, like CreeDossier.
    ''' </summary>
    Sub SuppDossier(source)
        Dim FTPRequest As Net.FtpWebRequest
        Dim ftpresponse As Net.FtpWebResponse 'objet reponse du serveur
        Dim supressdir As Integer
        ErreurUP = "OK"
        Try
            ' on ouvre la connexion
            FTPRequest = DirectCast(Net.WebRequest.Create(source), Net.FtpWebRequest)
            FTPRequest.Credentials = New Net.NetworkCredential("uploader@ftp-host.example", "FTP_PASSWORD")
            FTPRequest.Method = System.Net.WebRequestMethods.Ftp.RemoveDirectory
            FTPRequest.Timeout = 10000
            ftpresponse = DirectCast(FTPRequest.GetResponse, Net.FtpWebResponse)
            supressdir = Convert.ToInt32(ftpresponse.StatusCode)
            ftpresponse.Close()
        Catch ex As Exception
            ErreurUP = "RETRY"
        End Try
    End Sub

    ''' <summary>
    ''' Streams the local file source to the FTP address destination in binary mode, 2048 bytes at a
    ''' time. ErreurUP becomes RETRY if getting the upload stream or any write fails. source must
    ''' exist, because its length and read stream are taken before the Try.
    ''' </summary>
    Sub UpFichier(source, destination)
        Dim ftpRequest As System.Net.FtpWebRequest
        Dim fileInfo As System.IO.FileInfo
        Dim inputStream As System.IO.FileStream
        Dim byteRead As Integer
        Dim bufferSize As Integer
        Dim buffer As Byte()
        Dim requestStream As System.IO.Stream = Nothing
        'Call aux info lié au fichier source
        ErreurUP = "OK"
        fileInfo = New FileInfo(source)
        ' Cree la requete pour upload
        ftpRequest = DirectCast(System.Net.WebRequest.Create(New Uri(destination)), Net.FtpWebRequest)
        ftpRequest.Credentials = New Net.NetworkCredential("uploader@ftp-host.example", "FTP_PASSWORD")
        ' KeepAlive False closes the connection when the request ends instead of keeping it for
        ' reuse.
        ftpRequest.KeepAlive = False
        ftpRequest.Timeout = 20000
        ftpRequest.Method = System.Net.WebRequestMethods.Ftp.UploadFile 'specifie la requete sur upload
        ftpRequest.UseBinary = True
        ftpRequest.ContentLength = fileInfo.Length
        ' Buffer de 2kb
        bufferSize = 2048
        ReDim buffer(0 To (bufferSize - 1))
        inputStream = fileInfo.OpenRead()
        Try ' on fait une ecriture
            requestStream = ftpRequest.GetRequestStream()
            byteRead = InputStream.Read(buffer, 0, bufferSize)
            ' Read returns 0 only at end of file, so the loop sends every byte. byteRead limits
            ' each write to what was actually read, which matters for the last, partial chunk.
            ' Example: a 5000-byte file goes as 2048, 2048 and 904 bytes.
            Do Until byteRead = 0
                'Ecris le buffer
                requestStream.Write(buffer, 0, byteRead)
                byteRead = InputStream.Read(buffer, 0, bufferSize)
            Loop
            'ferme et dispose l'objet Ecrire
            requestStream.Close()
        Catch ex As Exception
            ErreurUP = "RETRY"
        Finally
            ' Both streams are released whether or not the upload succeeded. requestStream is
            ' Nothing when GetRequestStream itself threw.
            If requestStream IsNot Nothing Then requestStream.Dispose()
            inputStream.Dispose()
        End Try
    End Sub

    ''' <summary>
    ''' Deletes the remote file at Url, with OK or RETRY left in ErreurUP as in the other FTP
    ''' helpers.
    ''' </summary>
    Sub SuppFichier(Url)
        Dim FTPRequest As Net.FtpWebRequest
        Dim ftpresponse As Net.FtpWebResponse
        Dim eresponse As Integer
        ErreurUP = "OK"
        Try
            ' on ouvre la connexion
            FTPRequest = DirectCast(Net.WebRequest.Create(Url), Net.FtpWebRequest)
            FTPRequest.Credentials = New Net.NetworkCredential("uploader@ftp-host.example", "FTP_PASSWORD")
            FTPRequest.Method = System.Net.WebRequestMethods.Ftp.DeleteFile
            FTPRequest.Timeout = 10000
            ftpresponse = DirectCast(FTPRequest.GetResponse, Net.FtpWebResponse)
            eresponse = Convert.ToInt32(ftpresponse.StatusCode)
            ftpresponse.Close()
        Catch ex As Exception
            ErreurUP = "RETRY"
        End Try
    End Sub

    ''' <summary>
    ''' Renames the FTP entry at Url to Nom through the Rename command. ErreurUP ends OK or RETRY.
    ''' </summary>
    Sub ChangeDossier(Url, Nom)
        Dim FTPRequest As Net.FtpWebRequest
        Dim ftpresponse As Net.FtpWebResponse
        Dim renamedir As Integer
        ErreurUP = "OK"
        Try
            ' on ouvre la connexion
            FTPRequest = DirectCast(Net.WebRequest.Create(Url), Net.FtpWebRequest)
            FTPRequest.Credentials = New Net.NetworkCredential("uploader@ftp-host.example", "FTP_PASSWORD")
            FTPRequest.Method = System.Net.WebRequestMethods.Ftp.Rename
            FTPRequest.RenameTo = Nom
            FTPRequest.Timeout = 10000
            ftpresponse = DirectCast(FTPRequest.GetResponse, Net.FtpWebResponse)
            renamedir = Convert.ToInt32(ftpresponse.StatusCode)
            ftpresponse.Close()
        Catch ex As Exception
            ErreurUP = "RETRY"
        End Try
    End Sub

#End Region


    Public Sub EncryptionFichier(Fichier As String)

        Dim FileNames() As String
        FileNames = IO.File.ReadAllLines(Fichier)

        Dim Resultat As String
        Dim Longeur As Integer

        Dim ListeResultat As New List(Of String)

        Dim ResultDePart As String
        Dim wLigneBase As Integer

        ResultDePart = ""

        ' Lines are rejoined with CR LF so the line breaks are encoded too. While the text is
        ' still empty, an empty line adds nothing, so leading empty lines are lost.
        For Each Ligne As String In FileNames
            If Not ResultDePart = "" Then
                ResultDePart = ResultDePart & vbCrLf & Ligne
            Else
                ResultDePart = Ligne

            End If
        Next

        wLigneBase = 0
        Resultat = ""
        ListeResultat.Clear()
        For Each caractere In ResultDePart
            ' The character with code hex 2019, the typographic right quote, is stored as 27, the
            ' code of the plain apostrophe.
            If Convert.ToString(Convert.ToInt32(caractere), 16) = "2019" Then
                Resultat = Resultat & "27"
            ElseIf AscW(caractere) > 255 Or (AscW(caractere) < 16 And caractere <> vbCr And caractere <> vbLf) Then
                ' Hors de 0x10-0xFF : l'octet Windows-1252 que la lecture décode, en deux chiffres
                Resultat = Resultat & Convert.ToString(System.Text.Encoding.GetEncoding(1252).GetBytes(caractere)(0), 16).PadLeft(2, "0"c)
            Else
                ' For codes 0x10 to 0xFF this gives two digits. CR and LF give the single digits d
                ' and a, so a CR LF pair yields the two-digit unit da, which DecryptionFichier
                ' turns back into a line break.
                Resultat = Resultat & Convert.ToString(Convert.ToInt32(caractere), 16)
            End If
        Next


        ResultDePart = Resultat
        Resultat = ""
        For Each caractere In ResultDePart
            ' Every character here is 0-9 or a-f, whose ASCII codes are hex 30-39 and 61-66. Each
            ' one therefore gives exactly two digits, and the string length stays even.
            Resultat = Resultat & Convert.ToString(Convert.ToInt32(caractere), 16)
        Next


        ResultDePart = Resultat
        Resultat = ""
        Longeur = ResultDePart.Length - 1

        ' Walks the string two digits at a time, with wLigneBase counting the pairs on the current
        ' line. No dash follows the eighth pair of a line or the very last pair, where x + 1 =
        ' Longeur.
        For x = 0 To Longeur Step 2
            wLigneBase = wLigneBase + 1
            If (x + 1) = Longeur Or wLigneBase = 8 Then
                Resultat = Resultat & ResultDePart(x) & ResultDePart(x + 1)
            Else
                Resultat = Resultat & ResultDePart(x) & ResultDePart(x + 1)
                Resultat = Resultat & "-"
            End If


            If wLigneBase = 8 Then
                ListeResultat.Add(Resultat)
                Resultat = ""
                wLigneBase = 0
            End If
        Next
        ' Adds the unfinished last line. When the pair count is a multiple of eight, this line is
        ' empty.
        ListeResultat.Add(Resultat)

        ' A StreamWriter opened without append overwrites Fichier.
        Dim writer As New System.IO.StreamWriter(Fichier)

        For Each wLigne As String In ListeResultat
            writer.WriteLine(wLigne)
        Next

        writer.Close()

    End Sub

    ''' <summary>
    ''' Reverses EncryptionFichier and NewEncryption and returns the text as a list of lines. An
    ''' empty file gives an empty list.
    ''' </summary>
    Public Function DecryptionFichier(Fichier As String) As List(Of String)
        Dim FileNames() As String
        FileNames = IO.File.ReadAllLines(Fichier)


        Dim CaractereChaine As New List(Of Byte)
        Dim ListePossibleAencrypter As New List(Of Byte)
        Dim ListeResultat As New List(Of String)

        If FileNames.Length > 0 Then
            Dim Resultat As String
            Dim ResultDePart As String = ""
            For Each Ligne As String In FileNames
                If Not ResultDePart = "" Then
                    ResultDePart = ResultDePart & vbCrLf & Ligne
                Else
                    ResultDePart = Ligne
                End If
            Next

            ' Reads one byte per three characters, meaning two hex digits and a dash. The joined
            ' text puts CR LF after each full 23-character line, so x lands on the LF at 24.
            ' Setting x back by 2 makes the next step land on 25, the first pair of the next line.
            For x = 0 To (ResultDePart.Length) - 1 Step 3
                If Not ResultDePart(x) = vbCr Then
                    If Not ResultDePart(x) = vbLf Then
                        CaractereChaine.Add(Convert.ToInt32(ResultDePart(x) & ResultDePart(x + 1), 16))
                    Else
                        x = x - 2
                    End If
                End If
            Next

            ' These bytes are the ASCII hex digits produced by the second encoding pass, so
            ' decoding them as ASCII gives back the first-pass hex string.
            Resultat = System.Text.Encoding.ASCII.GetString(CaractereChaine.ToArray)
            For x = 0 To (Resultat.Length) - 1 Step 2
                ' Any pair da is taken as CR LF, matching the single digits the encoder writes for
                ' those two characters. Every other pair is one byte.
                If Resultat(x) = "d" And Resultat(x + 1) = "a" Then
                    ListePossibleAencrypter.Add(13)
                    ListePossibleAencrypter.Add(10)
                Else
                    ListePossibleAencrypter.Add(Convert.ToInt32(Resultat(x) & Resultat(x + 1), 16))
                End If
            Next

            ' Bytes are decoded as Windows-1252, the code page the encoder uses for characters
            ' above 0xFF. The decoded text is also left in Decryption.
            Decryption = System.Text.Encoding.GetEncoding(1252).GetString(ListePossibleAencrypter.ToArray)

            Dim wLigne As String = Nothing
            ' An LF ends a line and a CR is dropped, so each CR LF gives one line break.
            For Each caractere In Decryption
                If Not caractere = vbCr Then
                    If Not caractere = vbLf Then
                        wLigne = wLigne & caractere
                    Else
                        ListeResultat.Add(wLigne)
                        wLigne = ""
                    End If
                End If
            Next
            ' The text after the last LF is added too, so the list always has at least one element
            ' here, even when that element is Nothing.
            ListeResultat.Add(wLigne)
            wLigne = ""

            Return ListeResultat
        Else
            ListeResultat.Clear()
            Return ListeResultat
        End If

    End Function
    ''' <summary>
    ''' Uses the same encoding as EncryptionFichier, but applies it to TextSource directly and
    ''' writes the result to Fichier. Returns 1 on success and 0 when any step throws. Line breaks
    ''' in TextSource are encoded as given, and DecryptionFichier rebuilds them from the da pair
    ''' that a CR LF produces.
    ''' </summary>
    Public Function NewEncryption(TextSource As String, Fichier As String) As Integer
        Dim ListeResultat As New List(Of String)

        Dim wLigneBase As Integer
        Dim Longeur As Integer

        Dim Resultat As String
        Dim ResultDePart As String

        wLigneBase = 0
        Resultat = ""

        ResultDePart = TextSource
        Try
            ' Une liste vide (Nothing ou "") donne un fichier vide, que DecryptionFichier relit comme une liste vide
            If ResultDePart = "" Then IO.File.WriteAllText(Fichier, "") : Return 1
            For Each caractere In ResultDePart
                ' Same substitutions as EncryptionFichier, so files from both writers decode with
                ' the same reader.
                If Convert.ToString(Convert.ToInt32(caractere), 16) = "2019" Then
                    Resultat = Resultat & "27"
                ElseIf AscW(caractere) > 255 Or (AscW(caractere) < 16 And caractere <> vbCr And caractere <> vbLf) Then
                    ' Hors de 0x10-0xFF : l'octet Windows-1252 que la lecture décode, en deux chiffres
                    Resultat = Resultat & Convert.ToString(System.Text.Encoding.GetEncoding(1252).GetBytes(caractere)(0), 16).PadLeft(2, "0"c)
                Else
                    Resultat = Resultat & Convert.ToString(Convert.ToInt32(caractere), 16)
                End If
            Next

            ResultDePart = Resultat
            Resultat = ""
            For Each caractere In ResultDePart
                Resultat = Resultat & Convert.ToString(Convert.ToInt32(caractere), 16)
            Next


            ResultDePart = Resultat
            Resultat = ""
            Longeur = ResultDePart.Length - 1

            For x = 0 To Longeur Step 2
                wLigneBase = wLigneBase + 1
                If (x + 1) = Longeur Or wLigneBase = 8 Then
                    Resultat = Resultat & ResultDePart(x) & ResultDePart(x + 1)
                Else
                    Resultat = Resultat & ResultDePart(x) & ResultDePart(x + 1)
                    Resultat = Resultat & "-"
                End If


                If wLigneBase = 8 Then
                    ListeResultat.Add(Resultat)
                    Resultat = ""
                    wLigneBase = 0
                End If
            Next
            ListeResultat.Add(Resultat)

            ' Fichier is opened only after the whole string is built, so a failure in the encoding
            ' steps leaves the file untouched.
            Dim writer As New System.IO.StreamWriter(Fichier)

            For Each wLigne As String In ListeResultat
                writer.WriteLine(wLigne)
            Next

            writer.Close()
            Return 1
        Catch ex As Exception
            Return 0
        End Try
    End Function
End Module
