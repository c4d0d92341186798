''' <summary>
''' Shows an image that blinks and counts down on the OK button before the user can dismiss the
''' window. Loading reads the image and sets the shared counter MesDecompte to 10. TimerDécompte
''' then lowers the counter by one on each tick and writes it into the button text. Once the counter
''' is at 0, the next tick shows OK, enables the button and stops that timer. Meanwhile
''' TimerImportant flips the image's visibility on each tick, and clicking the button starts
''' TechAssistTray.TimerMessage before closing the form.
''' </summary>
Public Class MessageDirShow
    Private Sub MessageDirShow_Load(sender As Object, e As EventArgs) Handles MyBase.Load

        ' Image.FromStream throws if the file is missing and keeps the file open while the image
        ' lives.
        IMGImportant.Image = Image.FromStream(IO.File.OpenRead(Application.StartupPath & "\" & "System\IMG\Imp.ta"))
        ' TimerDécompte only acts on values 10 down to 0, so a start value outside that range
        ' would leave the button text unchanged while the timer keeps ticking.
        MesDecompte = 10
    End Sub

    Private Sub TimerImportant_Tick(sender As Object, e As EventArgs) Handles TimerImportant.Tick
        ' Each tick inverts the current state, so one full on-off blink takes two timer intervals.
        If IMGImportant.Visible Then
            IMGImportant.Visible = False
        Else
            IMGImportant.Visible = True
        End If
    End Sub

    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles BoutonOK.Click

        ' The tray's message timer is started before this form closes.
        TechAssistTray.TimerMessage.Start()
        Me.Close()
    End Sub

    Private Sub TimerDécompte_Tick(sender As Object, e As EventArgs) Handles TimerDécompte.Tick
        ' Each value from 10 to 1 has its own branch that decrements and then shows the new value.
        ' Starting from 10, ten ticks display 9, 8 and so on down to 0.
        If MesDecompte = 10 Then
            MesDecompte -= 1
            BoutonOK.Text = "... " & (MesDecompte) & " ..."
            BoutonOK.Refresh()
        Else
            If MesDecompte = 9 Then
                MesDecompte -= 1
                BoutonOK.Text = "... " & (MesDecompte) & " ..."
                BoutonOK.Refresh()
            Else
                If MesDecompte = 8 Then
                    MesDecompte -= 1
                    BoutonOK.Text = "... " & (MesDecompte) & " ..."
                    BoutonOK.Refresh()
                Else
                    If MesDecompte = 7 Then
                        MesDecompte -= 1
                        BoutonOK.Text = "... " & (MesDecompte) & " ..."
                        BoutonOK.Refresh()
                    Else
                        If MesDecompte = 6 Then
                            MesDecompte -= 1
                            BoutonOK.Text = "... " & (MesDecompte) & " ..."
                            BoutonOK.Refresh()
                        Else
                            If MesDecompte = 5 Then
                                MesDecompte -= 1
                                BoutonOK.Text = "... " & (MesDecompte) & " ..."
                                BoutonOK.Refresh()
                            Else
                                If MesDecompte = 4 Then
                                    MesDecompte -= 1
                                    BoutonOK.Text = "... " & (MesDecompte) & " ..."
                                    BoutonOK.Refresh()
                                Else
                                    If MesDecompte = 3 Then
                                        MesDecompte -= 1
                                        BoutonOK.Text = "... " & (MesDecompte) & " ..."
                                        BoutonOK.Refresh()
                                    Else
                                        If MesDecompte = 2 Then
                                            MesDecompte -= 1
                                            BoutonOK.Text = "... " & (MesDecompte) & " ..."
                                            BoutonOK.Refresh()
                                        Else
                                            If MesDecompte = 1 Then
                                                MesDecompte -= 1
                                                BoutonOK.Text = "... " & (MesDecompte) & " ..."
                                                BoutonOK.Refresh()
                                            Else
                                                ' Starting from 10, this branch runs on the eleventh
                                                ' tick. Disabling the timer here means it runs only
                                                ' once. Any value below 0 falls to the empty Else
                                                ' and changes nothing.
                                                If MesDecompte = 0 Then
                                                    BoutonOK.Text = "OK"
                                                    BoutonOK.Refresh()
                                                    BoutonOK.Enabled = True
                                                    TimerDécompte.Enabled = False
                                                Else

                                                End If
                                            End If

                                        End If

                                    End If

                                End If

                            End If

                        End If

                    End If

                End If

            End If

        End If

    End Sub

End Class
