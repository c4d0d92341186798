Imports System.IO
Imports System.IO.StreamReader
Imports System.IO.StreamWriter
Imports System.Text

Public Class LectureFichierChiffrer
    ''' <summary>
    ''' Kept as a field so that Enregistrer writes back to the path of the last file opened here;
    ''' that menu item is enabled only after a successful open.
    ''' </summary>
    Dim FichierSource As New OpenFileDialog
    Dim FichierEnrégistrement As New SaveFileDialog
    Private Sub OuvrirToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles OuvrirToolStripMenuItem.Click
        Try

            FichierSource.Filter = "Fichier TechAssist (*.ta)|*.ta"
            FichierSource.InitialDirectory = Application.StartupPath
            If FichierSource.ShowDialog = Windows.Forms.DialogResult.OK Then
                ' The decoded lines are joined with newlines and no trailing newline to fill
                ' TextInput, while TextOutput gets the file's raw lines, so both panes show the
                ' same content before and after decoding.
                Dim Text As List(Of String) = DecryptionFichier(FichierSource.FileName)
                Dim TextInput As String
                Dim TextOutput As String
                TextInput = Nothing
                Ligne = 0
                While Ligne <= Text.Count - 1
                    If Ligne = Text.Count - 1 Then
                        TextInput = TextInput & Text(Ligne)
                    Else
                        TextInput = TextInput & Text(Ligne) & Environment.NewLine
                    End If
                    Ligne += 1
                End While
                Me.TextInput.Text = TextInput
                Dim Lignes = System.IO.File.ReadAllLines(FichierSource.FileName)
                TextOutput = Nothing
                For i As Integer = 0 To Lignes.Count - 1
                    If i = Lignes.Count - 1 Then
                        TextOutput = TextOutput & Lignes(i)
                    Else
                        TextOutput = TextOutput & Lignes(i) & Environment.NewLine
                    End If
                Next
                Me.TextOutput.Text = TextOutput
                EnrégistrerToolStripMenuItem.Enabled = True
            End If
        Catch ex As Exception
            MessageBox.Show("Fichier non compatible !", "Erreur", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    Private Sub ChiffrerLeTexteToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles ChiffrerLeTexteToolStripMenuItem.Click

        EncryptionTexte()
    End Sub

    Private Sub DéchiffrerLeTexteToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles DéchiffrerLeTexteToolStripMenuItem.Click

        DecryptionTexte()
    End Sub

    Private Sub EnrégistrerToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles EnrégistrerToolStripMenuItem.Click
        ' NewEncryption is handed the editor text with CRLF line breaks and the opened file's
        ' path; a returned 0 is treated as failure, yet the output pane is re-encoded either way.
        Dim retour As Object = NewEncryption(String.Join(vbCrLf, TextInput.Lines), FichierSource.FileName)
        EncryptionTexte()
        If retour = 0 Then
            MessageBox.Show("Impossible d'éffectuer l'enrégistrement !", "Erreur", MessageBoxButtons.OK, MessageBoxIcon.Error)

        Else

        End If

    End Sub

    Private Sub EnrégistrerSousToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles EnrégistrerSousToolStripMenuItem.Click
        FichierEnrégistrement.Filter = "Fichier TechAssist (*.ta)|*.ta"
        FichierEnrégistrement.InitialDirectory = Application.StartupPath
        FichierEnrégistrement.FileName = "Nouveau.ta"
        FichierEnrégistrement.Title = "Enrégistrer sous"
        If FichierEnrégistrement.ShowDialog = Windows.Forms.DialogResult.OK Then
            ' Unlike Enregistrer, the output pane is refreshed only when the write did not return
            ' 0.
            Dim retour As Object = NewEncryption(String.Join(vbCrLf, TextInput.Lines), FichierEnrégistrement.FileName)
            If retour = 0 Then
                MessageBox.Show("Impossible d'éffectuer l'enrégistrement !", "Erreur", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Else
            EncryptionTexte()
            End If
        End If
    End Sub

    ''' <summary>
    ''' Encodes TextInput twice in hex and lays the result out as dash-separated pairs, eight pairs
    ''' per line. Example: "A" (65) gives "41", then '4' (0x34) and '1' (0x31) give "3431", shown as
    ''' "34-31".
    ''' </summary>
    Public Sub EncryptionTexte()
        Dim bits As Integer
        Dim text As String
        Dim ligneText As String
        TextOutput.Text = ""
        Dim tableauText As New List(Of String)
        ''''''''''''''Boucle de codage des caractèrs''''''''''''
        bits = 0
        ligneText = ""
        text = String.Join(vbCrLf, TextInput.Lines)
        For Each i As Char In text
            ' The typographic apostrophe U+2019 is stored as a plain apostrophe, 0x27, so it
            ' survives the one-byte decoding.
            If Convert.ToString(Convert.ToInt32(i), 16) = "2019" Then
                ligneText = ligneText + "27"
            ElseIf AscW(i) > 255 Or (AscW(i) < 16 And i <> vbCr And i <> vbLf) Then
                ' Hors de 0x10-0xFF : l'octet Windows-1252 que la lecture décode, en deux chiffres
                ligneText = ligneText + Convert.ToString(System.Text.Encoding.GetEncoding(1252).GetBytes(i)(0), 16).PadLeft(2, "0"c)
            Else
                ' Codes 0x10–0xFF give two hex digits, but CR (13) and LF (10) give the single
                ' digits "d" and "a", so a CRLF becomes "da"; DecryptionTexte relies on this pair.
                ligneText = ligneText + Convert.ToString(Convert.ToInt32(i), 16)
            End If
        Next
        text = ligneText
        ligneText = ""
        For Each i As Char In text
            ' Each hex digit is a character between '0' and 'f', whose code is always two hex
            ' digits, so the resulting string has even length.
            ligneText = ligneText + Convert.ToString(Convert.ToInt32(i), 16)
        Next
        text = ligneText
        ligneText = ""
        Dim Tableau As Integer
        Tableau = text.Length - 1
        '############################
        For i As Integer = 0 To Tableau Step 2
            bits += 1
            ' Tableau is the last index, so i + 1 = Tableau marks the final pair, which gets no
            ' trailing dash; the eighth pair of a line gets none either.
            If i + 1 = Tableau Or bits = 8 Then
                ligneText = ligneText & text(i) & text(i + 1)
            Else
                ligneText = ligneText & text(i) & text(i + 1)
                ligneText = ligneText & "-"
            End If
            If bits = 8 Then
                tableauText.Add(ligneText)
                ligneText = ""
                bits = 0
            End If
        Next
        ' Flushes the partial last line; when the pair count is a multiple of eight this is empty
        ' and is dropped by the check below.
        tableauText.Add(ligneText)
        '####################
        Dim TexteFinal As String
        TexteFinal = Nothing
        Ligne = 0
        While Ligne <= tableauText.Count - 1
            If tableauText(Ligne) <> "" Then
                TexteFinal += tableauText(Ligne) & Environment.NewLine
            End If
            Ligne = Ligne + 1
        End While
        TextOutput.Text = TexteFinal
    End Sub

    ''' <summary>
    ''' Reverses EncryptionTexte: reads the dashed pairs back to hex digits, then turns digit pairs
    ''' into bytes decoded as Windows-1252. The encoded text is moved to TextOutput, so the two
    ''' panes swap.
    ''' </summary>
    Public Sub DecryptionTexte()
        Try
            Dim Backup As String
            Backup = TextInput.Text

            Dim BytesHexa As New List(Of Byte)
            Dim BytesFichier As New List(Of Byte)
            Dim LigneComplete As String

            ' Reads in steps of three (two digits plus a dash). At an LF, n is pulled back by two
            ' so that the loop's +3 lands on the first digit of the next line, e.g. LF at 6 gives
            ' 4, then 7.
            For n As Integer = 0 To TextInput.TextLength - 1 Step 3
                If TextInput.Text(n) <> Chr(13) Then
                    If TextInput.Text(n) <> Chr(10) Then
                        BytesHexa.Add(Convert.ToInt32(TextInput.Text(n) & TextInput.Text(n + 1), 16))
                    Else
                        n -= 2
                    End If
                End If
            Next

            LigneComplete = System.Text.Encoding.ASCII.GetString(BytesHexa.ToArray())
            For n As Integer = 0 To LigneComplete.Length - 1 Step 2
                ' "da" is read as the single-digit CR and LF written by the encoder, so it yields
                ' both bytes 13 and 10 rather than one byte 0xDA.
                If LigneComplete(n) = "d" And LigneComplete(n + 1) = "a" Then
                    BytesFichier.Add(13)
                    BytesFichier.Add(10)
                Else
                    BytesFichier.Add(Convert.ToInt32(LigneComplete(n) & LigneComplete(n + 1), 16))
                End If
            Next
            TextInput.Text = ""
            TextOutput.Text = ""
            TextInput.Text = System.Text.Encoding.GetEncoding(1252).GetString(BytesFichier.ToArray())
            TextOutput.Text = Backup
        Catch ex As Exception
            MessageBox.Show("Fichier non compatible !", "Erreur", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
        End Try
    End Sub

    ''' <summary>
    ''' Closing this form brings back the TechAssist form.
    ''' </summary>
    Private Sub LectureFichierChiffrer_FormClosing(sender As Object, e As FormClosingEventArgs) Handles Me.FormClosing
        My.Forms.TechAssist.Show()

    End Sub
End Class
