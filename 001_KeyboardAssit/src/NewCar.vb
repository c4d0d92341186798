''' <summary>
''' Entry of the vehicle that the buttons of KeyboardAssit type. KeyboardAssit hides itself while
''' this form is open, so both buttons show it again.
''' </summary>
Public Class NewCar

    Private Sub OKB_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OKB.Click
        VIN = TextVIN.Text
        WO = TextWO.Text
        KILO = TextKILO.Text
        UTIS = TextUTIS.Text
        PTIS = TextPTIS.Text

        KeyboardAssit.USER.Text = "TIS : " & UTIS
        KeyboardAssit.VINL.Text = "VIN : " & VIN
        KeyboardAssit.WOL.Text = "W-O : " & WO

        ' KeyboardAssit is shown before this form closes, so the application always keeps an open
        ' form.
        KeyboardAssit.Show()
        Close()
    End Sub

    Private Sub ANNULER_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ANNULER.Click
        KeyboardAssit.Show()
        Close()
    End Sub
End Class
