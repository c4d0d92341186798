' Lets the user pick which vehicle data sections to print, then draws them page by page from the
' grids and text boxes of the TechAssist form. The checkbox handlers keep the print button enabled
' and adjust ImpCount. The click handler copies the ticked boxes into Imp* flags and starts a
' PrintDocument, whose PrintPage handler is raised once per page. Each PrintPage call starts from
' scratch, so progress lives in shared fields: a flag per section that is cleared once the section
' is finished, SectionTemp for the sub-step inside a section, LigneTemp for the row to resume on,
' and ImpPosY for the vertical drawing position. A section that overflows sets HasMorePages and
' returns, and the next call redraws the header and footer before carrying on where the previous
' call stopped.
Imports System.IO
Imports System.IO.Compression
''' <summary>
''' Dialog form behind the print command; its checkboxes choose the sections, BoutonImprimer starts
''' the job, ImpressionParam is the print dialog and ImpressionFiche is the document whose PrintPage
''' handler does the drawing.
''' </summary>
Public Class Impression
    ''' <summary>
    ''' Resets every field that PrintPage reads and changes, because those fields carry progress
    ''' from one page call to the next; without this reset a second print from the same form would
    ''' resume at the page, row and position where the last job ended.
    ''' </summary>
    Private Sub BoutonImprimer_Click(sender As Object, e As EventArgs) Handles BoutonImprimer.Click
        Dim TextFromATNote = TechAssist.TextTransATNote.Text
        ' Page numbering starts at 1; PrintPage adds one each time it asks for another page, and
        ' the footer shows the current value.
        ImpPage = 1
        ImpPneusCount = 0
        ' SectionTemp 1 together with LigneTemp 0 means the first section still to print begins at
        ' its heading and its first row.
        SectionTemp = 1
        LigneTemp = 0
        ImpPosY = 0
        ' Each Imp* flag is a snapshot of one checkbox; PrintPage treats a True flag as a section
        ' still to print and sets it False once that section is complete, so the checkboxes
        ' themselves are not read while printing.
        ImpHuileMoteur = CheckHuileMoteur.Checked
        ImpHuileTrans = CheckHuileTrans.Checked
        ImpHuileBT = CheckHuileTC.Checked
        ImpHuileDiff = CheckHuileDiff.Checked
        ImpPneus = CheckPneus.Checked
        ImpPneusCon = CheckPneusCon.Checked
        ImpAC = CheckAC.Checked
        ' ImpSecCount counts sections finished during this job and is compared with ImpCount at
        ' some section ends to decide whether another page is requested.
        ImpSecCount = 0
        ' Binding the dialog to the document and handing it the document's PrinterSettings means
        ' the printer and page range the user picks are exactly what ImpressionFiche prints with.
        ImpressionParam.Document = ImpressionFiche
        ImpressionParam.PrinterSettings = ImpressionFiche.PrinterSettings
        ' Enables the page-range option in the print dialog.
        ImpressionParam.AllowSomePages = True
        ' Nothing is printed when the dialog is cancelled; the form stays open with its state
        ' already reset, so pressing the button again starts cleanly.
        If ImpressionParam.ShowDialog = DialogResult.OK Then
            ImpressionFiche.PrinterSettings = ImpressionParam.PrinterSettings
            ' Print raises PrintPage repeatedly, one call per page, until a call returns with
            ' HasMorePages left False.
            ImpressionFiche.Print()
        End If
    End Sub
    ''' <summary>
    ''' Raised once per physical page. Each call draws the fixed frame, then walks the sections in a
    ''' fixed order: engine oil, transmission, transfer case, differentials, tire list, tire
    ''' conversion, A/C. Any section whose flag is False is skipped. When the next item would run
    ''' past the usable area, the call sets HasMorePages, raises ImpPage, stores where to resume and
    ''' returns. When it reaches the end without returning, the job ends and the form hands control
    ''' back to TechAssist.
    ''' </summary>
    Private Sub ImpressionFiche_PrintPage(sender As Object, e As Drawing.Printing.PrintPageEventArgs) Handles ImpressionFiche.PrintPage
        ' Thick pen for the title box and footer rule, thin pen for the double rule under the
        ' header and for the separators between sections.
        Dim pen = New Drawing.Pen(Drawing.Color.Black, 4)
        Dim pen2 = New Drawing.Pen(Drawing.Color.Black, 1)
        ' Header box spans x 50 to 774 (50 + 724); the same 50 to 774 span is used by the
        ' horizontal rules throughout the page.
        e.Graphics.DrawRectangle(pen, New Drawing.Rectangle(50, 50, 724, 70))
        ' Footer rule at y 1005; body rows stop starting at 950 (928 for tires), which leaves room
        ' above it.
        e.Graphics.DrawLine(pen, 50, 1005, 774, 1005)
        e.Graphics.DrawLine(pen2, 50, 157, 774, 157)
        e.Graphics.DrawLine(pen2, 50, 159, 774, 159)
        ' The leading spaces push the title toward the middle of the box rather than measuring the
        ' string.
        e.Graphics.DrawString("                             TechAssist", New Drawing.Font("Thoma", 25, Drawing.FontStyle.Regular), Drawing.Brushes.Black, 50, 66)
        ' Header text line at 135; the first section heading then lands at 135 + 35 = 170 on every
        ' page, including resumed ones.
        ImpPosY = 135
        ' The vehicle description is drawn only when a year is set; the date on the right is drawn
        ' on every page regardless.
        If Annee <> "" Then
            e.Graphics.DrawString(Marque & " " & Modele & " " & Annee & " " & Version, New Drawing.Font("Thoma", 12, Drawing.FontStyle.Bold), Drawing.Brushes.Black, 50, ImpPosY)
        End If
        e.Graphics.DrawString(Date.Now.ToString("dd/MM/yyyy"), New Drawing.Font("Thoma", 12, Drawing.FontStyle.Bold), Drawing.Brushes.Black, 670, ImpPosY)
        e.Graphics.DrawString("TechAssist Version : " & VersionTA, New Drawing.Font("Thoma", 8, Drawing.FontStyle.Regular), Drawing.Brushes.Black, 50, 1015)
        e.Graphics.DrawString("Base de données Version : " & VersionBD, New Drawing.Font("Thoma", 8, Drawing.FontStyle.Regular), Drawing.Brushes.Black, 50, 1030)
        ' ImpPage was already increased before the previous call returned, so the second call
        ' prints page 2.
        e.Graphics.DrawString("Page : " & ImpPage, New Drawing.Font("Thoma", 8, Drawing.FontStyle.Regular), Drawing.Brushes.Black, 385, 1015)
        e.Graphics.DrawString("FenlaRel", New Drawing.Font("Thoma", 8, Drawing.FontStyle.Regular), Drawing.Brushes.Black, 676, 1015)

        ImpPosY = ImpPosY + 35

        ' Engine oil uses SectionTemp 1 for its heading and 2 for its rows. The heading moves
        ' SectionTemp to 2 before the row loop, so a resumed page skips the heading and goes
        ' straight back into the rows.
        If ImpHuileMoteur = True Then
            If SectionTemp = 1 Then
                e.Graphics.DrawString("Huile à moteur", New Drawing.Font("Thoma", 12, Drawing.FontStyle.Bold), Drawing.Brushes.Black, 50, ImpPosY)
                ImpPosY = ImpPosY + 30
                SectionTemp = SectionTemp + 1
            End If
            If SectionTemp = 2 Then
                ' Starts at LigneTemp, so a section split across pages resumes at the row that did
                ' not fit. Each row takes 45 units: the label, then the value 20 below. Example:
                ' the first row sits at 170 + 30 = 200 and rows fit at 200, 245, … 920 below 950,
                ' which is 17 rows. The 18th would start at 965, so the page breaks and LigneTemp
                ' becomes 17.
                For Ligne = 0 + LigneTemp To TechAssist.GridHuileMoteur.Rows.Count - 1
                    If ImpPosY < 950 Then
                        ' Clearing LigneTemp as soon as a row is drawn means the saved index lasts
                        ' only until the resumed page draws its first row, so the next section's
                        ' loop starts again at 0.
                        LigneTemp = 0
                        ' Column 0 is printed bold as the label and column 1 in regular weight as
                        ' the value, 20 units lower.
                        e.Graphics.DrawString(TechAssist.GridHuileMoteur.Rows(Ligne).Cells(0).Value, New Drawing.Font("Thoma", 10, Drawing.FontStyle.Bold), Drawing.Brushes.Black, 70, ImpPosY)
                        e.Graphics.DrawString(TechAssist.GridHuileMoteur.Rows(Ligne).Cells(1).Value, New Drawing.Font("Thoma", 10, Drawing.FontStyle.Regular), Drawing.Brushes.Black, 70, ImpPosY + 20)
                        ImpPosY = ImpPosY + 45
                    Else
                        ' The row did not fit: ask for another page, advance the page counter and
                        ' remember this row. Exit Sub leaves SectionTemp at 2 and the flag True,
                        ' so the next call comes straight back into this loop.
                        e.HasMorePages = True
                        ImpPage = ImpPage + 1
                        LigneTemp = Ligne
                        Exit Sub
                    End If
                Next
                ' Section finished; clearing the flag stops later page calls from printing it
                ' again.
                ImpHuileMoteur = False
                ' Thin separator 10 below the last row, then 30 units of spacing before whatever
                ' comes next.
                e.Graphics.DrawLine(pen2, 50, ImpPosY + 10, 774, ImpPosY + 10)
                ImpPosY = ImpPosY + 30
                ' Back to 1 so the next section starts with its own heading.
                SectionTemp = 1
                ImpSecCount = ImpSecCount + 1
                ' If the cursor is at 928 or lower, a new page is requested before the next
                ' heading, unless ImpSecCount has reached ImpCount, in which case the method
                ' carries on. Example: after exactly 17 rows ImpPosY is 965, and after the
                ' separator it is 995, so another page is requested when the counts differ.
                If ImpPosY >= 928 And ImpCount <> ImpSecCount Then
                    e.HasMorePages = True
                    ImpPage = ImpPage + 1
                    Exit Sub
                End If
            End If
        End If

        ' Transmission uses SectionTemp 1–2 for the manual grid, 3–6 for the automatic grid and
        ' its note, and 7 for done. This numbering lets a resumed page skip straight to the
        ' sub-part it left off in.
        If ImpHuileTrans = True Then
            ' A grid is printed only when the value cell of its first row is not "N / D"; the
            ' trailing = True compares the Boolean result once more and does not change the
            ' outcome.
            If TechAssist.GridHuileTransManu.Rows(0).Cells(1).Value <> "N / D" = True Then
                If SectionTemp = 1 Then
                    e.Graphics.DrawString("Huile à transmission manuel", New Drawing.Font("Thoma", 12, Drawing.FontStyle.Bold), Drawing.Brushes.Black, 50, ImpPosY)
                    ImpPosY = ImpPosY + 30
                    SectionTemp = SectionTemp + 1
                End If
                If SectionTemp = 2 Then
                    ' Same 45-unit row loop and resume rule as the engine oil rows, applied to the
                    ' manual grid.
                    For Ligne = 0 + LigneTemp To TechAssist.GridHuileTransManu.Rows.Count - 1
                        If ImpPosY < 950 Then
                            LigneTemp = 0
                            e.Graphics.DrawString(TechAssist.GridHuileTransManu.Rows(Ligne).Cells(0).Value, New Drawing.Font("Thoma", 10, Drawing.FontStyle.Bold), Drawing.Brushes.Black, 70, ImpPosY)
                            e.Graphics.DrawString(TechAssist.GridHuileTransManu.Rows(Ligne).Cells(1).Value, New Drawing.Font("Thoma", 10, Drawing.FontStyle.Regular), Drawing.Brushes.Black, 70, ImpPosY + 20)
                            ImpPosY = ImpPosY + 45
                        Else
                            e.HasMorePages = True
                            ImpPage = ImpPage + 1
                            LigneTemp = Ligne
                            Exit Sub
                        End If
                    Next
                    ' Separator closes the manual part before the automatic part or the next
                    ' section.
                    e.Graphics.DrawLine(pen2, 50, ImpPosY + 10, 774, ImpPosY + 10)
                    ImpPosY = ImpPosY + 30
                    ' SectionTemp becomes 3, so on this page or the next the automatic grid picks
                    ' up without redrawing the manual one.
                    SectionTemp = SectionTemp + 1
                    ' This break has no ImpCount test: reaching 928 here always requests another
                    ' page.
                    If ImpPosY >= 928 Then
                        e.HasMorePages = True
                        ImpPage = ImpPage + 1
                        Exit Sub
                    End If
                End If
            Else
                ' With no manual data, a fresh transmission section jumps to 3. If SectionTemp is
                ' already past 1, meaning a page resumed inside the automatic part, it is left
                ' unchanged.
                If SectionTemp = 1 Then
                    SectionTemp = 3
                End If
            End If
            ' The automatic grid uses the same "N / D" test on its first row's value cell.
            If TechAssist.GridHuileTransAuto.Rows(0).Cells(1).Value <> "N / D" = True Then
                If SectionTemp = 3 Then
                    e.Graphics.DrawString("Huile à transmission automatique", New Drawing.Font("Thoma", 12, Drawing.FontStyle.Bold), Drawing.Brushes.Black, 50, ImpPosY)
                    ImpPosY = ImpPosY + 30
                    SectionTemp = SectionTemp + 1
                End If
                If SectionTemp = 4 Then
                    ' Automatic grid rows, resuming at LigneTemp after a page break exactly like
                    ' the other grids.
                    For Ligne = 0 + LigneTemp To TechAssist.GridHuileTransAuto.Rows.Count - 1
                        If ImpPosY < 950 Then
                            LigneTemp = 0
                            e.Graphics.DrawString(TechAssist.GridHuileTransAuto.Rows(Ligne).Cells(0).Value, New Drawing.Font("Thoma", 10, Drawing.FontStyle.Bold), Drawing.Brushes.Black, 70, ImpPosY)
                            e.Graphics.DrawString(TechAssist.GridHuileTransAuto.Rows(Ligne).Cells(1).Value, New Drawing.Font("Thoma", 10, Drawing.FontStyle.Regular), Drawing.Brushes.Black, 70, ImpPosY + 20)
                            ImpPosY = ImpPosY + 45
                        Else
                            e.HasMorePages = True
                            ImpPage = ImpPage + 1
                            LigneTemp = Ligne
                            Exit Sub
                        End If
                    Next
                    ' No separator here; the oil-level note heading follows directly under the
                    ' automatic rows.
                    SectionTemp = SectionTemp + 1
                    If ImpPosY >= 928 Then
                        e.HasMorePages = True
                        ImpPage = ImpPage + 1
                        Exit Sub
                    End If
                End If
                ' State 5 draws the note heading and state 6 the note text, so a break after the
                ' rows resumes at the heading.
                If SectionTemp = 5 Then
                    e.Graphics.DrawString("Note sur l'ajustement du niveau d'huile", New Drawing.Font("Thoma", 12, Drawing.FontStyle.Bold), Drawing.Brushes.Black, 50, ImpPosY)
                    ImpPosY = ImpPosY + 30
                    SectionTemp = SectionTemp + 1
                End If
                If SectionTemp = 6 Then
                    ' When the note box still reads exactly "Note :", only the separator is drawn,
                    ' so a blank note is never printed.
                    If TechAssist.TextTransATNote.Text <> "Note :" Then
                        ' The note is printed one text-box line at a time so a long note can break
                        ' between lines; LigneTemp is reused as the resume index, as in the grid
                        ' loops.
                        For Ligne = 0 + LigneTemp To TechAssist.TextTransATNote.Lines.Count - 1
                            If ImpPosY < 950 Then
                                LigneTemp = 0
                                ' The layout rectangle starts at x 70 and is as wide as the page
                                ' margins, so DrawString wraps a long line; the 950 check above is
                                ' what limits where a line may start.
                                Dim Rectangle As RectangleF = New RectangleF(70, ImpPosY, e.MarginBounds.Width, e.MarginBounds.Height)
                                e.Graphics.DrawString(TechAssist.TextTransATNote.Lines(Ligne), New Drawing.Font("Thoma", 10, Drawing.FontStyle.Regular), Drawing.Brushes.Black, Rectangle)
                                Dim sz1 As New SizeF
                                ' MeasureString with the same font and width returns the wrapped
                                ' height. A line that wraps onto three rows therefore moves
                                ' ImpPosY down by three rows' height plus 10.
                                sz1 = e.Graphics.MeasureString(TechAssist.TextTransATNote.Lines(Ligne), New Font("Thoma", 10, FontStyle.Regular), e.MarginBounds.Width)
                                ImpPosY = ImpPosY + (sz1.Height + 10)
                            Else
                                e.HasMorePages = True
                                ImpPage = ImpPage + 1
                                LigneTemp = Ligne
                                Exit Sub
                            End If
                        Next
                        e.Graphics.DrawLine(pen2, 50, ImpPosY + 10, 774, ImpPosY + 10)
                        ImpPosY = ImpPosY + 30
                    Else
                        e.Graphics.DrawLine(pen2, 50, ImpPosY + 10, 774, ImpPosY + 10)
                        ImpPosY = ImpPosY + 30
                    End If
                    ' State 7 marks the automatic part as complete before the possible page break.
                    SectionTemp = SectionTemp + 1
                    ImpSecCount = ImpSecCount + 1
                    ' Same end-of-section test as engine oil: a new page only when near the bottom
                    ' and ImpSecCount still differs from ImpCount.
                    If ImpPosY >= 928 And ImpCount <> ImpSecCount Then
                        e.HasMorePages = True
                        ImpPage = ImpPage + 1
                        Exit Sub
                    End If
                End If
            Else
                ' No automatic data: jump to 7 so none of the automatic sub-steps run.
                SectionTemp = 7
            End If
            ' The transmission section ends here on every path that did not return early; reset
            ' for the next section and clear its flag.
            SectionTemp = 1
            ImpHuileTrans = False
        End If
        ' Transfer case prints up to three grids in turn, types 1, 2 and 3, using the SectionTemp
        ' pairs 1–2, 3–4 and 5–6. Each type is skipped when its first value cell is "N / D".
        If ImpHuileBT = True Then
            If TechAssist.GridHuileTC1.Rows(0).Cells(1).Value <> "N / D" = True Then
                If SectionTemp = 1 Then
                    e.Graphics.DrawString("Huile à boitier de transfert type 1", New Drawing.Font("Thoma", 12, Drawing.FontStyle.Bold), Drawing.Brushes.Black, 50, ImpPosY)
                    ImpPosY = ImpPosY + 30
                    SectionTemp = SectionTemp + 1
                End If
                If SectionTemp = 2 Then
                    ' Type 1 rows; a page break here leaves SectionTemp at 2 so only these rows
                    ' resume.
                    For Ligne = 0 + LigneTemp To TechAssist.GridHuileTC1.Rows.Count - 1
                        If ImpPosY < 950 Then
                            LigneTemp = 0
                            e.Graphics.DrawString(TechAssist.GridHuileTC1.Rows(Ligne).Cells(0).Value, New Drawing.Font("Thoma", 10, Drawing.FontStyle.Bold), Drawing.Brushes.Black, 70, ImpPosY)
                            e.Graphics.DrawString(TechAssist.GridHuileTC1.Rows(Ligne).Cells(1).Value, New Drawing.Font("Thoma", 10, Drawing.FontStyle.Regular), Drawing.Brushes.Black, 70, ImpPosY + 20)
                            ImpPosY = ImpPosY + 45
                        Else
                            e.HasMorePages = True
                            ImpPage = ImpPage + 1
                            LigneTemp = Ligne
                            Exit Sub
                        End If
                    Next
                    e.Graphics.DrawLine(pen2, 50, ImpPosY + 10, 774, ImpPosY + 10)
                    ImpPosY = ImpPosY + 30
                    SectionTemp = SectionTemp + 1
                    ImpSecCount = ImpSecCount + 1
                    If ImpPosY >= 928 Then
                        e.HasMorePages = True
                        ImpPage = ImpPage + 1
                        Exit Sub
                    End If
                End If
            Else
                ' Each skip moves SectionTemp forward only when it equals the starting state of
                ' the absent grid, so a page resumed inside a later grid is never moved.
                If SectionTemp = 1 Then
                    SectionTemp = 3
                End If
            End If
            ' Type 2 starts at state 3, reached either after type 1 prints or through the skip
            ' above.
            If TechAssist.GridHuileTC2.Rows(0).Cells(1).Value <> "N / D" = True Then
                If SectionTemp = 3 Then
                    e.Graphics.DrawString("Huile à boitier de transfert type 2", New Drawing.Font("Thoma", 12, Drawing.FontStyle.Bold), Drawing.Brushes.Black, 50, ImpPosY)
                    ImpPosY = ImpPosY + 30
                    SectionTemp = SectionTemp + 1
                End If
                If SectionTemp = 4 Then
                    For Ligne = 0 + LigneTemp To TechAssist.GridHuileTC2.Rows.Count - 1
                        If ImpPosY < 950 Then
                            LigneTemp = 0
                            e.Graphics.DrawString(TechAssist.GridHuileTC2.Rows(Ligne).Cells(0).Value, New Drawing.Font("Thoma", 10, Drawing.FontStyle.Bold), Drawing.Brushes.Black, 70, ImpPosY)
                            e.Graphics.DrawString(TechAssist.GridHuileTC2.Rows(Ligne).Cells(1).Value, New Drawing.Font("Thoma", 10, Drawing.FontStyle.Regular), Drawing.Brushes.Black, 70, ImpPosY + 20)
                            ImpPosY = ImpPosY + 45
                        Else
                            e.HasMorePages = True
                            ImpPage = ImpPage + 1
                            LigneTemp = Ligne
                            Exit Sub
                        End If
                    Next
                    e.Graphics.DrawLine(pen2, 50, ImpPosY + 10, 774, ImpPosY + 10)
                    ImpPosY = ImpPosY + 30
                    SectionTemp = SectionTemp + 1
                    If ImpPosY >= 928 Then
                        e.HasMorePages = True
                        ImpPage = ImpPage + 1
                        Exit Sub
                    End If
                End If
            Else
                ' Absent type 2 moves 3 to 5 so type 3 can start.
                If SectionTemp = 3 Then
                    SectionTemp = 5
                End If
            End If
            ' Type 3 starts at state 5 by the same chaining.
            If TechAssist.GridHuileTC3.Rows(0).Cells(1).Value <> "N / D" = True Then
                If SectionTemp = 5 Then
                    e.Graphics.DrawString("Huile à boitier de transfert type 3", New Drawing.Font("Thoma", 12, Drawing.FontStyle.Bold), Drawing.Brushes.Black, 50, ImpPosY)
                    ImpPosY = ImpPosY + 30
                    SectionTemp = SectionTemp + 1
                End If
                If SectionTemp = 6 Then
                    For Ligne = 0 + LigneTemp To TechAssist.GridHuileTC3.Rows.Count - 1
                        If ImpPosY < 950 Then
                            LigneTemp = 0
                            e.Graphics.DrawString(TechAssist.GridHuileTC3.Rows(Ligne).Cells(0).Value, New Drawing.Font("Thoma", 10, Drawing.FontStyle.Bold), Drawing.Brushes.Black, 70, ImpPosY)
                            e.Graphics.DrawString(TechAssist.GridHuileTC3.Rows(Ligne).Cells(1).Value, New Drawing.Font("Thoma", 10, Drawing.FontStyle.Regular), Drawing.Brushes.Black, 70, ImpPosY + 20)
                            ImpPosY = ImpPosY + 45
                        Else
                            e.HasMorePages = True
                            ImpPage = ImpPage + 1
                            LigneTemp = Ligne
                            Exit Sub
                        End If
                    Next
                    e.Graphics.DrawLine(pen2, 50, ImpPosY + 10, 774, ImpPosY + 10)
                    ImpPosY = ImpPosY + 30
                    SectionTemp = SectionTemp + 1
                    ImpSecCount = ImpSecCount + 1
                    ' After the last transfer-case grid the page break also depends on ImpSecCount
                    ' differing from ImpCount.
                    If ImpPosY >= 928 And ImpCount <> ImpSecCount Then
                        e.HasMorePages = True
                        ImpPage = ImpPage + 1
                        Exit Sub
                    End If
                End If
            Else
                ' Absent type 3 moves 5 to 7, so the section closes without drawing anything more.
                If SectionTemp = 5 Then
                    SectionTemp = 7
                End If
            End If
            ' Reset for the next section and clear the flag; reached only when no grid above
            ' returned for a new page.
            SectionTemp = 1
            ImpHuileBT = False
        End If
        ' Differentials use the transfer-case pattern over six grids: front types 1–3 use
        ' SectionTemp 1–6, rear types 1–3 use 7–12, and 13 means everything was skipped or done.
        If ImpHuileDiff = True Then
            If TechAssist.GridHuileDiffAv1.Rows(0).Cells(1).Value <> "N / D" = True Then
                If SectionTemp = 1 Then
                    e.Graphics.DrawString("Huile à différentiel avant type 1", New Drawing.Font("Thoma", 12, Drawing.FontStyle.Bold), Drawing.Brushes.Black, 50, ImpPosY)
                    ImpPosY = ImpPosY + 30
                    SectionTemp = SectionTemp + 1
                End If
                If SectionTemp = 2 Then
                    For Ligne = 0 + LigneTemp To TechAssist.GridHuileDiffAv1.Rows.Count - 1
                        If ImpPosY < 950 Then
                            LigneTemp = 0
                            e.Graphics.DrawString(TechAssist.GridHuileDiffAv1.Rows(Ligne).Cells(0).Value, New Drawing.Font("Thoma", 10, Drawing.FontStyle.Bold), Drawing.Brushes.Black, 70, ImpPosY)
                            e.Graphics.DrawString(TechAssist.GridHuileDiffAv1.Rows(Ligne).Cells(1).Value, New Drawing.Font("Thoma", 10, Drawing.FontStyle.Regular), Drawing.Brushes.Black, 70, ImpPosY + 20)
                            ImpPosY = ImpPosY + 45
                        Else
                            e.HasMorePages = True
                            ImpPage = ImpPage + 1
                            LigneTemp = Ligne
                            Exit Sub
                        End If
                    Next
                    e.Graphics.DrawLine(pen2, 50, ImpPosY + 10, 774, ImpPosY + 10)
                    ImpPosY = ImpPosY + 30
                    SectionTemp = SectionTemp + 1
                    If ImpPosY >= 928 Then
                        e.HasMorePages = True
                        ImpPage = ImpPage + 1
                        Exit Sub
                    End If
                End If
            Else
                If SectionTemp = 1 Then
                    SectionTemp = 3
                End If
            End If
            ' Front type 2 begins at state 3, reached by printing front type 1 or by skipping it.
            If TechAssist.GridHuileDiffAv2.Rows(0).Cells(1).Value <> "N / D" = True Then
                If SectionTemp = 3 Then
                    e.Graphics.DrawString("Huile à différentiel avant type 2", New Drawing.Font("Thoma", 12, Drawing.FontStyle.Bold), Drawing.Brushes.Black, 50, ImpPosY)
                    ImpPosY = ImpPosY + 30
                    SectionTemp = SectionTemp + 1
                End If
                If SectionTemp = 4 Then
                    For Ligne = 0 + LigneTemp To TechAssist.GridHuileDiffAv2.Rows.Count - 1
                        If ImpPosY < 950 Then
                            LigneTemp = 0
                            e.Graphics.DrawString(TechAssist.GridHuileDiffAv2.Rows(Ligne).Cells(0).Value, New Drawing.Font("Thoma", 10, Drawing.FontStyle.Bold), Drawing.Brushes.Black, 70, ImpPosY)
                            e.Graphics.DrawString(TechAssist.GridHuileDiffAv2.Rows(Ligne).Cells(1).Value, New Drawing.Font("Thoma", 10, Drawing.FontStyle.Regular), Drawing.Brushes.Black, 70, ImpPosY + 20)
                            ImpPosY = ImpPosY + 45
                        Else
                            e.HasMorePages = True
                            ImpPage = ImpPage + 1
                            LigneTemp = Ligne
                            Exit Sub
                        End If
                    Next
                    e.Graphics.DrawLine(pen2, 50, ImpPosY + 10, 774, ImpPosY + 10)
                    ImpPosY = ImpPosY + 30
                    SectionTemp = SectionTemp + 1
                    If ImpPosY >= 928 Then
                        e.HasMorePages = True
                        ImpPage = ImpPage + 1
                        Exit Sub
                    End If
                End If
            Else
                If SectionTemp = 3 Then
                    SectionTemp = 5
                End If
            End If
            ' Front type 3 begins at state 5 by the same chaining.
            If TechAssist.GridHuileDiffAv3.Rows(0).Cells(1).Value <> "N / D" = True Then
                If SectionTemp = 5 Then
                    e.Graphics.DrawString("Huile à différentiel avant type 3", New Drawing.Font("Thoma", 12, Drawing.FontStyle.Bold), Drawing.Brushes.Black, 50, ImpPosY)
                    ImpPosY = ImpPosY + 30
                    SectionTemp = SectionTemp + 1
                End If
                If SectionTemp = 6 Then
                    For Ligne = 0 + LigneTemp To TechAssist.GridHuileDiffAv3.Rows.Count - 1
                        If ImpPosY < 950 Then
                            LigneTemp = 0
                            e.Graphics.DrawString(TechAssist.GridHuileDiffAv3.Rows(Ligne).Cells(0).Value, New Drawing.Font("Thoma", 10, Drawing.FontStyle.Bold), Drawing.Brushes.Black, 70, ImpPosY)
                            e.Graphics.DrawString(TechAssist.GridHuileDiffAv3.Rows(Ligne).Cells(1).Value, New Drawing.Font("Thoma", 10, Drawing.FontStyle.Regular), Drawing.Brushes.Black, 70, ImpPosY + 20)
                            ImpPosY = ImpPosY + 45
                        Else
                            e.HasMorePages = True
                            ImpPage = ImpPage + 1
                            LigneTemp = Ligne
                            Exit Sub
                        End If
                    Next
                    e.Graphics.DrawLine(pen2, 50, ImpPosY + 10, 774, ImpPosY + 10)
                    ImpPosY = ImpPosY + 30
                    SectionTemp = SectionTemp + 1
                    If ImpPosY >= 928 Then
                        e.HasMorePages = True
                        ImpPage = ImpPage + 1
                        Exit Sub
                    End If
                End If
            Else
                If SectionTemp = 5 Then
                    SectionTemp = 7
                End If
            End If
            ' Rear type 1 begins at state 7, reached after front type 3 prints or through the skip
            ' to 7 above.
            If TechAssist.GridHuileDiffArr1.Rows(0).Cells(1).Value <> "N / D" = True Then
                If SectionTemp = 7 Then
                    e.Graphics.DrawString("Huile à différentiel arrière type 1", New Drawing.Font("Thoma", 12, Drawing.FontStyle.Bold), Drawing.Brushes.Black, 50, ImpPosY)
                    ImpPosY = ImpPosY + 30
                    SectionTemp = SectionTemp + 1
                End If
                If SectionTemp = 8 Then
                    For Ligne = 0 + LigneTemp To TechAssist.GridHuileDiffArr1.Rows.Count - 1
                        If ImpPosY < 950 Then
                            LigneTemp = 0
                            e.Graphics.DrawString(TechAssist.GridHuileDiffArr1.Rows(Ligne).Cells(0).Value, New Drawing.Font("Thoma", 10, Drawing.FontStyle.Bold), Drawing.Brushes.Black, 70, ImpPosY)
                            e.Graphics.DrawString(TechAssist.GridHuileDiffArr1.Rows(Ligne).Cells(1).Value, New Drawing.Font("Thoma", 10, Drawing.FontStyle.Regular), Drawing.Brushes.Black, 70, ImpPosY + 20)
                            ImpPosY = ImpPosY + 45
                        Else
                            e.HasMorePages = True
                            ImpPage = ImpPage + 1
                            LigneTemp = Ligne
                            Exit Sub
                        End If
                    Next
                    e.Graphics.DrawLine(pen2, 50, ImpPosY + 10, 774, ImpPosY + 10)
                    ImpPosY = ImpPosY + 30
                    SectionTemp = SectionTemp + 1
                    If ImpPosY >= 928 Then
                        e.HasMorePages = True
                        ImpPage = ImpPage + 1
                        Exit Sub
                    End If
                End If
            Else
                If SectionTemp = 7 Then
                    SectionTemp = 9
                End If
            End If
            ' Rear type 2 begins at state 9.
            If TechAssist.GridHuileDiffArr2.Rows(0).Cells(1).Value <> "N / D" = True Then
                If SectionTemp = 9 Then
                    e.Graphics.DrawString("Huile à différentiel arrière type 2", New Drawing.Font("Thoma", 12, Drawing.FontStyle.Bold), Drawing.Brushes.Black, 50, ImpPosY)
                    ImpPosY = ImpPosY + 30
                    SectionTemp = SectionTemp + 1
                End If
                If SectionTemp = 10 Then
                    For Ligne = 0 + LigneTemp To TechAssist.GridHuileDiffArr2.Rows.Count - 1
                        If ImpPosY < 950 Then
                            LigneTemp = 0
                            e.Graphics.DrawString(TechAssist.GridHuileDiffArr2.Rows(Ligne).Cells(0).Value, New Drawing.Font("Thoma", 10, Drawing.FontStyle.Bold), Drawing.Brushes.Black, 70, ImpPosY)
                            e.Graphics.DrawString(TechAssist.GridHuileDiffArr2.Rows(Ligne).Cells(1).Value, New Drawing.Font("Thoma", 10, Drawing.FontStyle.Regular), Drawing.Brushes.Black, 70, ImpPosY + 20)
                            ImpPosY = ImpPosY + 45
                        Else
                            e.HasMorePages = True
                            ImpPage = ImpPage + 1
                            LigneTemp = Ligne
                            Exit Sub
                        End If
                    Next
                    e.Graphics.DrawLine(pen2, 50, ImpPosY + 10, 774, ImpPosY + 10)
                    ImpPosY = ImpPosY + 30
                    SectionTemp = SectionTemp + 1
                    If ImpPosY >= 928 Then
                        e.HasMorePages = True
                        ImpPage = ImpPage + 1
                        Exit Sub
                    End If
                End If
            Else
                If SectionTemp = 9 Then
                    SectionTemp = 11
                End If
            End If
            ' Rear type 3 begins at state 11; its completion is the only point in this section
            ' that advances ImpSecCount.
            If TechAssist.GridHuileDiffArr3.Rows(0).Cells(1).Value <> "N / D" = True Then
                If SectionTemp = 11 Then
                    e.Graphics.DrawString("Huile à différentiel arrière type 3", New Drawing.Font("Thoma", 12, Drawing.FontStyle.Bold), Drawing.Brushes.Black, 50, ImpPosY)
                    ImpPosY = ImpPosY + 30
                    SectionTemp = SectionTemp + 1
                End If
                If SectionTemp = 12 Then
                    For Ligne = 0 + LigneTemp To TechAssist.GridHuileDiffArr3.Rows.Count - 1
                        If ImpPosY < 950 Then
                            LigneTemp = 0
                            e.Graphics.DrawString(TechAssist.GridHuileDiffArr3.Rows(Ligne).Cells(0).Value, New Drawing.Font("Thoma", 10, Drawing.FontStyle.Bold), Drawing.Brushes.Black, 70, ImpPosY)
                            e.Graphics.DrawString(TechAssist.GridHuileDiffArr3.Rows(Ligne).Cells(1).Value, New Drawing.Font("Thoma", 10, Drawing.FontStyle.Regular), Drawing.Brushes.Black, 70, ImpPosY + 20)
                            ImpPosY = ImpPosY + 45
                        Else
                            e.HasMorePages = True
                            ImpPage = ImpPage + 1
                            LigneTemp = Ligne
                            Exit Sub
                        End If
                    Next
                    e.Graphics.DrawLine(pen2, 50, ImpPosY + 10, 774, ImpPosY + 10)
                    ImpPosY = ImpPosY + 30
                    SectionTemp = SectionTemp + 1
                    ImpSecCount = ImpSecCount + 1
                    If ImpPosY >= 928 And ImpCount <> ImpSecCount Then
                        e.HasMorePages = True
                        ImpPage = ImpPage + 1
                        Exit Sub
                    End If
                End If
            Else
                ' All remaining grids absent: state 13 means nothing more to draw in this section.
                If SectionTemp = 11 Then
                    SectionTemp = 13
                End If
            End If
            ' Reset and clear the flag once all six differential grids are handled.
            SectionTemp = 1
            ImpHuileDiff = False
        End If

        ' Tire list: heading at state 1, records from a data file at state 2; the file is used
        ' only through the list of strings that DecryptionFichier returns.
        If ImpPneus = True Then
            If SectionTemp = 1 Then
                e.Graphics.DrawString("Liste des pneus", New Drawing.Font("Thoma", 12, Drawing.FontStyle.Bold), Drawing.Brushes.Black, 50, ImpPosY)
                ImpPosY = ImpPosY + 30
                SectionTemp = SectionTemp + 1
            End If
            If SectionTemp = 2 Then
                ' Both VERSION.ta and PNEUSLIST.ta must exist in the folder
                ' StartupPath\System\BD\SPEC\Marque\Modele\Annee. If either is missing, the
                ' section prints only its heading and separator.
                If File.Exists(Application.StartupPath & "\System\BD\SPEC\" & Marque & "\" & Modele & "\" & Annee & "\" & "VERSION.ta") = True And File.Exists(Application.StartupPath & "\System\BD\SPEC\" & Marque & "\" & Modele & "\" & Annee & "\" & "PNEUSLIST.ta") = True Then
                    ' The list is read again on every page call that reaches this point, including
                    ' resumed pages.
                    Dim PneusList As List(Of String) = DecryptionFichier(Application.StartupPath & "\System\BD\SPEC\" & Marque & "\" & Modele & "\" & Annee & "\" & "PNEUSLIST.ta")
                    ' Each record is 8 strings: index 0 is the tire label, +4 the load/speed
                    ' index, +5 the front pressure and +6 the rear pressure. Step 8 jumps from
                    ' record to record, and LigneTemp holds the first index of the record to
                    ' resume. Example: with 24 strings the loop visits 0, 8 and 16.
                    For Ligne = 0 + LigneTemp To PneusList.Count - 1 Step 8
                        ' Each tire needs 65 units (lines at 0, 20 and 40), so this loop stops at
                        ' 928 instead of 950. Example: from 200, tires fit at 200, 265, … 915,
                        ' which is 12 tires; the 13th would start at 980 and goes to the next
                        ' page.
                        If ImpPosY < 928 Then
                            LigneTemp = 0
                            e.Graphics.DrawString(PneusList(Ligne), New Drawing.Font("Thoma", 10, Drawing.FontStyle.Bold), Drawing.Brushes.Black, 70, ImpPosY)
                            e.Graphics.DrawString("Pression avant : " & PneusList(Ligne + 5) & "          Pression arrière : " & PneusList(Ligne + 6), New Drawing.Font("Thoma", 10, Drawing.FontStyle.Regular), Drawing.Brushes.Black, 70, ImpPosY + 20)
                            e.Graphics.DrawString("Indice de charge / vitesse : " & PneusList(Ligne + 4), New Drawing.Font("Thoma", 10, Drawing.FontStyle.Regular), Drawing.Brushes.Black, 70, ImpPosY + 40)
                            ImpPosY = ImpPosY + 65
                        Else
                            e.HasMorePages = True
                            ImpPage = ImpPage + 1
                            LigneTemp = Ligne
                            Exit Sub
                        End If
                    Next
                End If
                ' The tire list is complete, or there was no file: clear the flag and close the
                ' section with a separator.
                ImpPneus = False
                e.Graphics.DrawLine(pen2, 50, ImpPosY + 10, 774, ImpPosY + 10)
                ImpPosY = ImpPosY + 30
                SectionTemp = 1
                ImpSecCount = ImpSecCount + 1
                ' Same counted end-of-section test as engine oil.
                If ImpPosY >= 928 And ImpCount <> ImpSecCount Then
                    e.HasMorePages = True
                    ImpPage = ImpPage + 1
                    Exit Sub
                End If
            End If
        End If
        ' Tire conversion: state 1 draws the title and column headings, state 2 the comparison
        ' table and state 3 the result text.
        If ImpPneusCon = True Then
            If SectionTemp = 1 Then
                ' The title builds both sizes as width/ratio R diameter from the TechAssist combo
                ' boxes, original size first and replacement after.
                e.Graphics.DrawString("Conversion de pneu :    " & TechAssist.ComboPneuLargOEM.Text & "/" & TechAssist.ComboPneuRatioOEM.Text & "R" & TechAssist.ComboPneuDimOEM.Text & "     Vers    " & TechAssist.ComboPneuLargRemp.Text & "/" & TechAssist.ComboPneuRatioRemp.Text & "R" & TechAssist.ComboPneuDimRemp.Text, New Drawing.Font("Thoma", 12, Drawing.FontStyle.Bold), Drawing.Brushes.Black, 50, ImpPosY)
                ImpPosY = ImpPosY + 30
                ' Column headings at x 230, 390 and 550 line up with cells 1–3 drawn below; cell 0
                ' sits at x 70 as the row label.
                e.Graphics.DrawString("Pneu original", New Drawing.Font("Thoma", 10, Drawing.FontStyle.Bold), Drawing.Brushes.Black, 230, ImpPosY)
                e.Graphics.DrawString("Nouveau pneu", New Drawing.Font("Thoma", 10, Drawing.FontStyle.Bold), Drawing.Brushes.Black, 390, ImpPosY)
                e.Graphics.DrawString("Différence", New Drawing.Font("Thoma", 10, Drawing.FontStyle.Bold), Drawing.Brushes.Black, 550, ImpPosY)
                ImpPosY = ImpPosY + 30
                SectionTemp = SectionTemp + 1
            End If
            If SectionTemp = 2 Then
                ' One 25-unit line per row with all four cells side by side; resumes at LigneTemp
                ' like the other loops.
                For Ligne = 0 + LigneTemp To TechAssist.GridPneuConvert.Rows.Count - 1
                    If ImpPosY < 950 Then
                        LigneTemp = 0
                        e.Graphics.DrawString(TechAssist.GridPneuConvert.Rows(Ligne).Cells(0).Value, New Drawing.Font("Thoma", 10, Drawing.FontStyle.Bold), Drawing.Brushes.Black, 70, ImpPosY)
                        e.Graphics.DrawString(TechAssist.GridPneuConvert.Rows(Ligne).Cells(1).Value, New Drawing.Font("Thoma", 10, Drawing.FontStyle.Regular), Drawing.Brushes.Black, 230, ImpPosY)
                        e.Graphics.DrawString(TechAssist.GridPneuConvert.Rows(Ligne).Cells(2).Value, New Drawing.Font("Thoma", 10, Drawing.FontStyle.Regular), Drawing.Brushes.Black, 390, ImpPosY)
                        e.Graphics.DrawString(TechAssist.GridPneuConvert.Rows(Ligne).Cells(3).Value, New Drawing.Font("Thoma", 10, Drawing.FontStyle.Regular), Drawing.Brushes.Black, 550, ImpPosY)
                        ImpPosY = ImpPosY + 25
                    Else
                        e.HasMorePages = True
                        ImpPage = ImpPage + 1
                        LigneTemp = Ligne
                        Exit Sub
                    End If
                Next
                ' Moves on to the result text, with 10 extra units of spacing below the table.
                SectionTemp = SectionTemp + 1
                ImpPosY = ImpPosY + 10
                If ImpPosY >= 928 Then
                    e.HasMorePages = True
                    ImpPage = ImpPage + 1
                    Exit Sub
                End If
            End If
            If SectionTemp = 3 Then
                ' The result text is drawn as one wrapped block, so when the cursor is already at
                ' 950 or lower the whole block goes to the next page; SectionTemp stays 3, so only
                ' this block is redone.
                If ImpPosY < 950 Then
                    Dim Rectangle As RectangleF = New RectangleF(70, ImpPosY, e.MarginBounds.Width, e.MarginBounds.Height)
                    e.Graphics.DrawString(TechAssist.LabelPneuResult.Text, New Drawing.Font("Thoma", 10, Drawing.FontStyle.Regular), Drawing.Brushes.Black, Rectangle)
                    Dim sz1 As New SizeF
                    ' The measured wrapped height, plus 10, sets where the separator goes.
                    sz1 = e.Graphics.MeasureString(TechAssist.LabelPneuResult.Text, New Font("Thoma", 10, FontStyle.Regular), e.MarginBounds.Width)
                    ImpPosY = ImpPosY + (sz1.Height + 10)
                    ImpPneusCon = False
                    e.Graphics.DrawLine(pen2, 50, ImpPosY + 10, 772, ImpPosY + 10)
                    ImpPosY = ImpPosY + 30
                    ' Conversion finished; the flag is already cleared and SectionTemp returns to
                    ' 1 for A/C.
                    SectionTemp = 1
                Else
                    e.HasMorePages = True
                    ImpPage = ImpPage + 1
                    Exit Sub
                End If
            End If
        End If
        ' A/C runs state 1 for the heading, 2 for the general info grid, 3, 4 and 5 for the grids
        ' labelled "Gramme", "Once" and "Livre", and 6 for the closing separator.
        If ImpAC = True Then
            If SectionTemp = 1 Then
                e.Graphics.DrawString("A / C", New Drawing.Font("Thoma", 12, Drawing.FontStyle.Bold), Drawing.Brushes.Black, 50, ImpPosY)
                ImpPosY = ImpPosY + 30
                SectionTemp = SectionTemp + 1
            End If
            If SectionTemp = 2 Then
                ' General A/C info rows, using the same 45-unit layout and resume rule as the oil
                ' grids.
                For Ligne = 0 + LigneTemp To TechAssist.GridACInfo.Rows.Count - 1
                    If ImpPosY < 950 Then
                        LigneTemp = 0
                        e.Graphics.DrawString(TechAssist.GridACInfo.Rows(Ligne).Cells(0).Value, New Drawing.Font("Thoma", 10, Drawing.FontStyle.Bold), Drawing.Brushes.Black, 70, ImpPosY)
                        e.Graphics.DrawString(TechAssist.GridACInfo.Rows(Ligne).Cells(1).Value, New Drawing.Font("Thoma", 10, Drawing.FontStyle.Regular), Drawing.Brushes.Black, 70, ImpPosY + 20)
                        ImpPosY = ImpPosY + 45
                    Else
                        e.HasMorePages = True
                        ImpPage = ImpPage + 1
                        LigneTemp = Ligne
                        Exit Sub
                    End If
                Next
                ' No separator between the info grid and the charge grids that follow.
                SectionTemp = SectionTemp + 1
                If ImpPosY >= 928 Then
                    e.HasMorePages = True
                    ImpPage = ImpPage + 1
                    Exit Sub
                End If
            End If
            If SectionTemp = 3 Then
                ' The sub-label is drawn each time state 3 is entered, including on a page resumed
                ' mid-grid, and adds 20 units before the rows.
                e.Graphics.DrawString("Gramme", New Drawing.Font("Thoma", 10, Drawing.FontStyle.Bold), Drawing.Brushes.Black, 50, ImpPosY)
                ImpPosY = ImpPosY + 20
                For Ligne = 0 + LigneTemp To TechAssist.GridACGramme.Rows.Count - 1
                    If ImpPosY < 950 Then
                        LigneTemp = 0
                        e.Graphics.DrawString(TechAssist.GridACGramme.Rows(Ligne).Cells(0).Value, New Drawing.Font("Thoma", 10, Drawing.FontStyle.Bold), Drawing.Brushes.Black, 70, ImpPosY)
                        e.Graphics.DrawString(TechAssist.GridACGramme.Rows(Ligne).Cells(1).Value, New Drawing.Font("Thoma", 10, Drawing.FontStyle.Regular), Drawing.Brushes.Black, 70, ImpPosY + 20)
                        ImpPosY = ImpPosY + 45
                    Else
                        e.HasMorePages = True
                        ImpPage = ImpPage + 1
                        LigneTemp = Ligne
                        Exit Sub
                    End If
                Next
                SectionTemp = SectionTemp + 1
                If ImpPosY >= 928 Then
                    e.HasMorePages = True
                    ImpPage = ImpPage + 1
                    Exit Sub
                End If
            End If
            If SectionTemp = 4 Then
                ' Same pattern for the "Once" grid at state 4: label at x 50, then rows at x 70.
                e.Graphics.DrawString("Once", New Drawing.Font("Thoma", 10, Drawing.FontStyle.Bold), Drawing.Brushes.Black, 50, ImpPosY)
                ImpPosY = ImpPosY + 20
                For Ligne = 0 + LigneTemp To TechAssist.GridACOnce.Rows.Count - 1
                    If ImpPosY < 950 Then
                        LigneTemp = 0
                        e.Graphics.DrawString(TechAssist.GridACOnce.Rows(Ligne).Cells(0).Value, New Drawing.Font("Thoma", 10, Drawing.FontStyle.Bold), Drawing.Brushes.Black, 70, ImpPosY)
                        e.Graphics.DrawString(TechAssist.GridACOnce.Rows(Ligne).Cells(1).Value, New Drawing.Font("Thoma", 10, Drawing.FontStyle.Regular), Drawing.Brushes.Black, 70, ImpPosY + 20)
                        ImpPosY = ImpPosY + 45
                    Else
                        e.HasMorePages = True
                        ImpPage = ImpPage + 1
                        LigneTemp = Ligne
                        Exit Sub
                    End If
                Next
                SectionTemp = SectionTemp + 1
                If ImpPosY >= 928 Then
                    e.HasMorePages = True
                    ImpPage = ImpPage + 1
                    Exit Sub
                End If
            End If
            If SectionTemp = 5 Then
                ' Same pattern for the "Livre" grid at state 5.
                e.Graphics.DrawString("Livre", New Drawing.Font("Thoma", 10, Drawing.FontStyle.Bold), Drawing.Brushes.Black, 50, ImpPosY)
                ImpPosY = ImpPosY + 20
                For Ligne = 0 + LigneTemp To TechAssist.GridACLivre.Rows.Count - 1
                    If ImpPosY < 950 Then
                        LigneTemp = 0
                        e.Graphics.DrawString(TechAssist.GridACLivre.Rows(Ligne).Cells(0).Value, New Drawing.Font("Thoma", 10, Drawing.FontStyle.Bold), Drawing.Brushes.Black, 70, ImpPosY)
                        e.Graphics.DrawString(TechAssist.GridACLivre.Rows(Ligne).Cells(1).Value, New Drawing.Font("Thoma", 10, Drawing.FontStyle.Regular), Drawing.Brushes.Black, 70, ImpPosY + 20)
                        ImpPosY = ImpPosY + 45
                    Else
                        e.HasMorePages = True
                        ImpPage = ImpPage + 1
                        LigneTemp = Ligne
                        Exit Sub
                    End If
                Next
                SectionTemp = SectionTemp + 1
                If ImpPosY >= 928 Then
                    e.HasMorePages = True
                    ImpPage = ImpPage + 1
                    Exit Sub
                End If
            End If
            ' State 6 is reached only after all three charge grids have been printed; it closes
            ' the A/C section.
            If SectionTemp = 6 Then
                ImpAC = False
                e.Graphics.DrawLine(pen2, 50, ImpPosY + 10, 772, ImpPosY + 10)
                ImpPosY = ImpPosY + 30
                SectionTemp = 1
            End If
        End If
        ' Reached only when no section asked for another page: HasMorePages stays False, so
        ' printing ends, and the dialog closes and re-enables the TechAssist form.
        Me.Close()
        TechAssist.Enabled = True
        TechAssist.Focus()
    End Sub

    ''' <summary>
    ''' Closes without printing and gives control back to the TechAssist form by re-enabling and
    ''' focusing it.
    ''' </summary>
    Private Sub BoutonAnnuler_Click(sender As Object, e As EventArgs) Handles BoutonAnnuler.Click
        Me.Close()
        TechAssist.Enabled = True
        TechAssist.Focus()
    End Sub

    ''' <summary>
    ''' Enables a checkbox only when its matching data is present; this handler never disables any
    ''' box.
    ''' </summary>
    Private Sub Impression_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ' Oil sections require a selected version. Each grid tested here must have non-"N / D"
        ' values in both row 0 and row 1, so these grids need at least two rows.
        If Version <> Nothing Then
            If TechAssist.GridHuileMoteur.Rows(0).Cells(1).Value <> "N / D" Then
                If TechAssist.GridHuileMoteur.Rows(1).Cells(1).Value <> "N / D" Then
                    CheckHuileMoteur.Enabled = True
                End If
            End If
            ' Transmission is offered when the automatic grid has data; the manual grid is checked
            ' only when the automatic grid's first value is "N / D".
            If TechAssist.GridHuileTransAuto.Rows(0).Cells(1).Value <> "N / D" Then
                If TechAssist.GridHuileTransAuto.Rows(1).Cells(1).Value <> "N / D" Then
                    CheckHuileTrans.Enabled = True
                End If
            Else
                If TechAssist.GridHuileTransManu.Rows(0).Cells(1).Value <> "N / D" Then
                    If TechAssist.GridHuileTransManu.Rows(1).Cells(1).Value <> "N / D" Then
                        CheckHuileTrans.Enabled = True
                    End If
                End If
            End If
            ' Only the type 1 transfer-case grid and the rear type 1 differential grid decide
            ' whether these boxes are offered. PrintPage still prints every type whose own data
            ' exists.
            If TechAssist.GridHuileTC1.Rows(0).Cells(1).Value <> "N / D" Then
                If TechAssist.GridHuileTC1.Rows(1).Cells(1).Value <> "N / D" Then
                    CheckHuileTC.Enabled = True
                End If
            End If
            If TechAssist.GridHuileDiffArr1.Rows(0).Cells(1).Value <> "N / D" Then
                If TechAssist.GridHuileDiffArr1.Rows(1).Cells(1).Value <> "N / D" Then
                    CheckHuileDiff.Enabled = True
                End If
            End If
        End If
        ' Tire sections require a year: the tire list is always offered then, and the conversion
        ' only when GridPneuConvert holds data at column 1, row 0.
        If Annee <> Nothing Then
            CheckPneus.Enabled = True
            If TechAssist.GridPneuConvert.Item(1, 0).Value <> "N / D" Then
                CheckPneusCon.Enabled = True
            End If

        End If
        ' A/C is offered when a year is set and the first A/C info value is not "N / D".
        If Annee <> Nothing Then
            If TechAssist.GridACInfo.Rows(0).Cells(1).Value <> "N / D" Then
                CheckAC.Enabled = True
            End If
        End If
        ' ImpCount restarts at 0 each time the form loads, before any box is ticked; the
        ' CheckedChanged handlers adjust it from here.
        ImpCount = 0
    End Sub

    ''' <summary>
    ''' All seven CheckedChanged handlers share this body. The print button stays enabled while any
    ''' box is ticked. ImpCount rises by one when the change leaves at least one box ticked and
    ''' falls by one when it leaves none.
    ''' </summary>
    Private Sub CheckHuileMoteur_CheckedChanged(sender As Object, e As EventArgs) Handles CheckHuileMoteur.CheckedChanged
        ' The first ticked box found ends the chain, so the order of the tests does not affect the
        ' result.
        If CheckHuileMoteur.Checked = True Then
            BoutonImprimer.Enabled = True
            ImpCount = ImpCount + 1
        ElseIf CheckHuileTrans.Checked = True Then
            BoutonImprimer.Enabled = True
            ImpCount = ImpCount + 1
        ElseIf CheckHuileTC.Checked = True Then
            BoutonImprimer.Enabled = True
            ImpCount = ImpCount + 1
        ElseIf CheckHuileDiff.Checked = True Then
            BoutonImprimer.Enabled = True
            ImpCount = ImpCount + 1
        ElseIf CheckPneus.Checked = True Then
            BoutonImprimer.Enabled = True
            ImpCount = ImpCount + 1
        ElseIf CheckPneusCon.Checked = True Then
            BoutonImprimer.Enabled = True
            ImpCount = ImpCount + 1
        ElseIf CheckAC.Checked = True Then
            BoutonImprimer.Enabled = True
            ImpCount = ImpCount + 1
        Else
            ' Reached only when all seven boxes are clear, so printing cannot start with nothing
            ' selected.
            BoutonImprimer.Enabled = False
            ImpCount = ImpCount - 1
        End If
    End Sub

    ''' <summary>
    ''' Same rule as the engine-oil handler, run when the transmission box changes.
    ''' </summary>
    Private Sub CheckHuileTrans_CheckedChanged(sender As Object, e As EventArgs) Handles CheckHuileTrans.CheckedChanged
        If CheckHuileMoteur.Checked = True Then
            BoutonImprimer.Enabled = True
            ImpCount = ImpCount + 1
        ElseIf CheckHuileTrans.Checked = True Then
            BoutonImprimer.Enabled = True
            ImpCount = ImpCount + 1
        ElseIf CheckHuileTC.Checked = True Then
            BoutonImprimer.Enabled = True
            ImpCount = ImpCount + 1
        ElseIf CheckHuileDiff.Checked = True Then
            BoutonImprimer.Enabled = True
            ImpCount = ImpCount + 1
        ElseIf CheckPneus.Checked = True Then
            BoutonImprimer.Enabled = True
            ImpCount = ImpCount + 1
        ElseIf CheckPneusCon.Checked = True Then
            BoutonImprimer.Enabled = True
            ImpCount = ImpCount + 1
        ElseIf CheckAC.Checked = True Then
            BoutonImprimer.Enabled = True
            ImpCount = ImpCount + 1
        Else
            BoutonImprimer.Enabled = False
            ImpCount = ImpCount - 1
        End If
    End Sub

    ''' <summary>
    ''' Same rule, run when the transfer-case box changes.
    ''' </summary>
    Private Sub CheckHuileTC_CheckedChanged(sender As Object, e As EventArgs) Handles CheckHuileTC.CheckedChanged
        If CheckHuileMoteur.Checked = True Then
            BoutonImprimer.Enabled = True
            ImpCount = ImpCount + 1
        ElseIf CheckHuileTrans.Checked = True Then
            BoutonImprimer.Enabled = True
            ImpCount = ImpCount + 1
        ElseIf CheckHuileTC.Checked = True Then
            BoutonImprimer.Enabled = True
            ImpCount = ImpCount + 1
        ElseIf CheckHuileDiff.Checked = True Then
            BoutonImprimer.Enabled = True
            ImpCount = ImpCount + 1
        ElseIf CheckPneus.Checked = True Then
            BoutonImprimer.Enabled = True
            ImpCount = ImpCount + 1
        ElseIf CheckPneusCon.Checked = True Then
            BoutonImprimer.Enabled = True
            ImpCount = ImpCount + 1
        ElseIf CheckAC.Checked = True Then
            BoutonImprimer.Enabled = True
            ImpCount = ImpCount + 1
        Else
            BoutonImprimer.Enabled = False
            ImpCount = ImpCount - 1
        End If
    End Sub

    ''' <summary>
    ''' Same rule, run when the differential box changes.
    ''' </summary>
    Private Sub CheckHuileDiff_CheckedChanged(sender As Object, e As EventArgs) Handles CheckHuileDiff.CheckedChanged
        If CheckHuileMoteur.Checked = True Then
            BoutonImprimer.Enabled = True
            ImpCount = ImpCount + 1
        ElseIf CheckHuileTrans.Checked = True Then
            BoutonImprimer.Enabled = True
            ImpCount = ImpCount + 1
        ElseIf CheckHuileTC.Checked = True Then
            BoutonImprimer.Enabled = True
            ImpCount = ImpCount + 1
        ElseIf CheckHuileDiff.Checked = True Then
            BoutonImprimer.Enabled = True
            ImpCount = ImpCount + 1
        ElseIf CheckPneus.Checked = True Then
            BoutonImprimer.Enabled = True
            ImpCount = ImpCount + 1
        ElseIf CheckPneusCon.Checked = True Then
            BoutonImprimer.Enabled = True
            ImpCount = ImpCount + 1
        ElseIf CheckAC.Checked = True Then
            BoutonImprimer.Enabled = True
            ImpCount = ImpCount + 1
        Else
            BoutonImprimer.Enabled = False
            ImpCount = ImpCount - 1
        End If
    End Sub

    ''' <summary>
    ''' Same rule, run when the tire-list box changes.
    ''' </summary>
    Private Sub CheckPneus_CheckedChanged(sender As Object, e As EventArgs) Handles CheckPneus.CheckedChanged
        If CheckHuileMoteur.Checked = True Then
            BoutonImprimer.Enabled = True
            ImpCount = ImpCount + 1
        ElseIf CheckHuileTrans.Checked = True Then
            BoutonImprimer.Enabled = True
            ImpCount = ImpCount + 1
        ElseIf CheckHuileTC.Checked = True Then
            BoutonImprimer.Enabled = True
            ImpCount = ImpCount + 1
        ElseIf CheckHuileDiff.Checked = True Then
            BoutonImprimer.Enabled = True
            ImpCount = ImpCount + 1
        ElseIf CheckPneus.Checked = True Then
            BoutonImprimer.Enabled = True
            ImpCount = ImpCount + 1
        ElseIf CheckPneusCon.Checked = True Then
            BoutonImprimer.Enabled = True
            ImpCount = ImpCount + 1
        ElseIf CheckAC.Checked = True Then
            BoutonImprimer.Enabled = True
            ImpCount = ImpCount + 1
        Else
            BoutonImprimer.Enabled = False
            ImpCount = ImpCount - 1
        End If
    End Sub

    ''' <summary>
    ''' Same rule, run when the tire-conversion box changes.
    ''' </summary>
    Private Sub CheckPneusCon_CheckedChanged(sender As Object, e As EventArgs) Handles CheckPneusCon.CheckedChanged
        If CheckHuileMoteur.Checked = True Then
            BoutonImprimer.Enabled = True
            ImpCount = ImpCount + 1
        ElseIf CheckHuileTrans.Checked = True Then
            BoutonImprimer.Enabled = True
            ImpCount = ImpCount + 1
        ElseIf CheckHuileTC.Checked = True Then
            BoutonImprimer.Enabled = True
            ImpCount = ImpCount + 1
        ElseIf CheckHuileDiff.Checked = True Then
            BoutonImprimer.Enabled = True
            ImpCount = ImpCount + 1
        ElseIf CheckPneus.Checked = True Then
            BoutonImprimer.Enabled = True
            ImpCount = ImpCount + 1
        ElseIf CheckPneusCon.Checked = True Then
            BoutonImprimer.Enabled = True
            ImpCount = ImpCount + 1
        ElseIf CheckAC.Checked = True Then
            BoutonImprimer.Enabled = True
            ImpCount = ImpCount + 1
        Else
            BoutonImprimer.Enabled = False
            ImpCount = ImpCount - 1
        End If
    End Sub

    ''' <summary>
    ''' Same rule, run when the A/C box changes; any single change recomputes the button state from
    ''' all seven boxes.
    ''' </summary>
    Private Sub CheckAC_CheckedChanged(sender As Object, e As EventArgs) Handles CheckAC.CheckedChanged
        If CheckHuileMoteur.Checked = True Then
            BoutonImprimer.Enabled = True
            ImpCount = ImpCount + 1
        ElseIf CheckHuileTrans.Checked = True Then
            BoutonImprimer.Enabled = True
            ImpCount = ImpCount + 1
        ElseIf CheckHuileTC.Checked = True Then
            BoutonImprimer.Enabled = True
            ImpCount = ImpCount + 1
        ElseIf CheckHuileDiff.Checked = True Then
            BoutonImprimer.Enabled = True
            ImpCount = ImpCount + 1
        ElseIf CheckPneus.Checked = True Then
            BoutonImprimer.Enabled = True
            ImpCount = ImpCount + 1
        ElseIf CheckPneusCon.Checked = True Then
            BoutonImprimer.Enabled = True
            ImpCount = ImpCount + 1
        ElseIf CheckAC.Checked = True Then
            BoutonImprimer.Enabled = True
            ImpCount = ImpCount + 1
        Else
            BoutonImprimer.Enabled = False
            ImpCount = ImpCount - 1
        End If
    End Sub
End Class
