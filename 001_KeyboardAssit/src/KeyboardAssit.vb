Public Class KeyboardAssit

    ''' <summary>
    ''' Alt+Tab activates the window used before this one, so that window must be the target when
    ''' the button is clicked.
    ''' </summary>
    Private Sub TISLOG_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TISLOG.Click
        Threading.Thread.Sleep(500)
        My.Computer.Keyboard.SendKeys("%{Tab}")

        ' This pause lets the target window take focus; without it the keystrokes land in this
        ' form.
        Threading.Thread.Sleep(500)
        ' SendKeys reads + ^ % ~ ( ) { } [ ] in stored values as key codes, not as literal text.
        My.Computer.Keyboard.SendKeys(UTIS)
        Threading.Thread.Sleep(50)
        My.Computer.Keyboard.SendKeys("{Tab}")
        Threading.Thread.Sleep(50)
        My.Computer.Keyboard.SendKeys(PTIS)
        Threading.Thread.Sleep(50)
        My.Computer.Keyboard.SendKeys("{Tab}")
        Threading.Thread.Sleep(50)
        My.Computer.Keyboard.SendKeys("{ENTER}")

    End Sub

    Private Sub RDINFO_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RDINFO.Click
        Threading.Thread.Sleep(500)
        My.Computer.Keyboard.SendKeys("%{Tab}")

        Threading.Thread.Sleep(500)
        ' The Tab moves from the mileage field to the work-order field, so it relies on the target
        ' form's field order.
        My.Computer.Keyboard.SendKeys(KILO)
        Threading.Thread.Sleep(50)
        My.Computer.Keyboard.SendKeys("{Tab}")
        Threading.Thread.Sleep(50)
        My.Computer.Keyboard.SendKeys(WO)


    End Sub

    Private Sub VINB_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles VINB.Click

        ' The pauses block the UI thread, 5250 ms in total for this button.
        Threading.Thread.Sleep(500)
        My.Computer.Keyboard.SendKeys("%{Tab}")

        Threading.Thread.Sleep(500)
        My.Computer.Keyboard.SendKeys(VIN)

        Threading.Thread.Sleep(1000)
        My.Computer.Keyboard.SendKeys("{ENTER}")

        Threading.Thread.Sleep(500)
        My.Computer.Keyboard.SendKeys("{Tab}")
        Threading.Thread.Sleep(50)


        My.Computer.Keyboard.SendKeys("{Tab}")
        Threading.Thread.Sleep(50)
        My.Computer.Keyboard.SendKeys("{ENTER}")

        Threading.Thread.Sleep(2000)

        ' Exactly thirteen Tabs reach the control that Enter activates; another count activates a
        ' different control.
        My.Computer.Keyboard.SendKeys("{Tab}")
        Threading.Thread.Sleep(50)
        My.Computer.Keyboard.SendKeys("{Tab}")
        Threading.Thread.Sleep(50)
        My.Computer.Keyboard.SendKeys("{Tab}")
        Threading.Thread.Sleep(50)
        My.Computer.Keyboard.SendKeys("{Tab}")
        Threading.Thread.Sleep(50)
        My.Computer.Keyboard.SendKeys("{Tab}")
        Threading.Thread.Sleep(50)
        My.Computer.Keyboard.SendKeys("{Tab}")
        Threading.Thread.Sleep(50)
        My.Computer.Keyboard.SendKeys("{Tab}")
        Threading.Thread.Sleep(50)
        My.Computer.Keyboard.SendKeys("{Tab}")
        Threading.Thread.Sleep(50)
        My.Computer.Keyboard.SendKeys("{Tab}")
        Threading.Thread.Sleep(50)
        My.Computer.Keyboard.SendKeys("{Tab}")
        Threading.Thread.Sleep(50)
        My.Computer.Keyboard.SendKeys("{Tab}")
        Threading.Thread.Sleep(50)
        My.Computer.Keyboard.SendKeys("{Tab}")
        Threading.Thread.Sleep(50)
        My.Computer.Keyboard.SendKeys("{Tab}")
        Threading.Thread.Sleep(50)
        My.Computer.Keyboard.SendKeys("{ENTER}")

    End Sub


    Private Sub TISPASS_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TISPASS.Click
        Threading.Thread.Sleep(500)
        My.Computer.Keyboard.SendKeys("%{Tab}")

        Threading.Thread.Sleep(500)

        My.Computer.Keyboard.SendKeys(PTIS)
        Threading.Thread.Sleep(50)
        My.Computer.Keyboard.SendKeys("{ENTER}")
        ' This gives the page time to load after the password is sent, before the mileage is
        ' typed.
        Threading.Thread.Sleep(4000)
        My.Computer.Keyboard.SendKeys(KILO)
        Threading.Thread.Sleep(50)
        My.Computer.Keyboard.SendKeys("{ENTER}")

    End Sub

    Private Sub KeyboardAssit_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' This throws if the image file is missing, and the form then fails to load.
        BackGround.Image = Image.FromStream(IO.File.OpenRead(Application.StartupPath & "\IMG\Back2.jpg"))
        ' Transparent labels show only their parent, so they must be children of the picture box.
        USER.Parent = BackGround
        VINL.Parent = BackGround
        Label3.Parent = BackGround
        WOL.Parent = BackGround

    End Sub

    Private Sub NOUVEAU_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles NOUVEAU.Click


        NewCar.Show()
        Hide()
    End Sub
End Class
