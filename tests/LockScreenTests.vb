''' <summary>
''' Drives the lock screen with timer ticks and input events raised through Raise, so idle counting
''' is tested without waiting for real seconds. Each fact begins from the defaults FormsTest sets
''' and checks the first start, the Settings round trip or which power state the idle limit picks.
''' </summary>
Public Class LockScreenTests
    Inherits FormsTest

    <Fact>
    Public Sub Start_CoversTheScreenWithTheBuiltInPictureAndTheTime()
        Dim lock = My.Forms.Form1
        lock.Show()
        ' Show has already filled the label through Form1_Load, so clearing it makes Pump wait
        ' until a timer tick writes the time again.
        lock.lbl_hour.Text = ""
        ' Taken before the wait; the minute may roll over during it, so the check below accepts
        ' this value or the current one.
        Dim before = Now.Hour & ":" & Now.Minute.ToString("00")
        Pump(Function() lock.lbl_hour.Text <> "")

        Assert.Equal(New Point(0, 0), lock.Location)
        Assert.Equal(Screen.PrimaryScreen.Bounds.Size, lock.Size)
        Assert.Equal(Colour(My.Resources.LOCK), Colour(lock.BackgroundImage))
        Assert.Contains(lock.lbl_hour.Text, {before, Now.Hour & ":" & Now.Minute.ToString("00")})
        Assert.Equal(Date.Today.ToLongDateString, lock.lbl_date.Text)
        Assert.Equal(Color.White, lock.lbl_date.ForeColor)
        Assert.True(lock.TopMost)
        Assert.True(lock.TopMostTimer.Enabled)
    End Sub

    <Fact>
    Public Sub SettingsAndBack_TwiceInARow()
        For i = 1 To 2
            Dim settings = OpenSettings()
            Dim lock = My.Forms.Form1
            Assert.False(lock.TopMostTimer.Enabled)
            Assert.True(lock.Left >= Screen.PrimaryScreen.Bounds.Width)

            Raise(settings.PictureBox1, "OnClick", EventArgs.Empty)
            Assert.Equal(New Point(0, 0), lock.Location)
            Assert.True(lock.TopMostTimer.Enabled)
            Assert.True(settings.IsDisposed)
        Next
    End Sub

    <Fact>
    Public Sub Idle_CountsToInactivThenStartsAgainAndInputOrSettingsPutItOff()
        My.Settings.INACTIV = 2
        Dim lock = My.Forms.Form1
        lock.Show()
        ' With INACTIV at 2, the first tick counts idle to 1 and the second reaches 2, which
        ' resets it to 0.
        Raise(lock.TopMostTimer, "OnTick", EventArgs.Empty)
        Assert.Equal(1, lock.idle)
        Raise(lock.TopMostTimer, "OnTick", EventArgs.Empty)
        Assert.Equal(0, lock.idle)

        Raise(lock.TopMostTimer, "OnTick", EventArgs.Empty)
        Raise(lock.lbl_hour, "OnMouseMove", New MouseEventArgs(MouseButtons.None, 0, 5, 5, 0))
        Assert.Equal(0, lock.idle)
        Raise(lock.TopMostTimer, "OnTick", EventArgs.Empty)
        Raise(lock, "OnKeyDown", New KeyEventArgs(Keys.A))
        Assert.Equal(0, lock.idle)

        ' A limit of 300 keeps the next tick from reaching it, so the 0 seen afterwards comes from
        ' btn_settings_Click and not from the limit.
        My.Settings.INACTIV = 300
        Raise(lock.TopMostTimer, "OnTick", EventArgs.Empty)
        Raise(OpenSettings().PictureBox1, "OnClick", EventArgs.Empty)
        Assert.Equal(0, lock.idle)
    End Sub

    <Fact>
    Public Sub IdleState_HibernateBeforeSleepElseNothing()
        Dim lock = My.Forms.Form1
        My.Settings.SLEEP = "TRUE"
        ' Both settings are "TRUE" here, and IdleState checks HIBER first.
        Assert.Equal(PowerState.Hibernate, lock.IdleState())
        My.Settings.HIBER = "FALSE"
        Assert.Equal(PowerState.Suspend, lock.IdleState())
        My.Settings.SLEEP = "FALSE"
        Assert.Null(lock.IdleState())
    End Sub
End Class
