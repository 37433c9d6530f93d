Public Class Form1

    ''' <summary>
    ''' Seconds with no mouse or key input on the lock screen, counted by TopMostTimer.
    ''' </summary>
    Friend idle As Integer

    Private Sub Form1_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Size = My.Computer.Screen.Bounds.Size
        BackgroundImage = SavedPicture()
        ShowTime()
    End Sub

    ''' <summary>
    ''' The picture Back names, or the built-in one when Back is empty or its file is no longer there.
    ''' </summary>
    Friend Shared Function SavedPicture() As Image
        If My.Settings.Back = "" OrElse Not IO.File.Exists(My.Settings.Back) Then
            Return My.Resources.LOCK
        Else
            Return Image.FromFile(My.Settings.Back)
        End If
    End Function

    Private Sub ShowTime()
        lbl_hour.Text = TimeOfDay.Hour & ":" & Format(TimeOfDay.Minute, "00")
        lbl_date.Text = Date.Today.ToLongDateString
    End Sub

    ''' <summary>
    ''' Every second: keeps the lock screen on top and its time current, and after INACTIV idle
    ''' seconds suspends the machine the way the switches say. Stopped while Settings is open.
    ''' </summary>
    Private Sub TopMostTimer_Tick(sender As Object, e As EventArgs) Handles TopMostTimer.Tick
        TopMost = True
        ShowTime()
        idle += 1
        If idle >= My.Settings.INACTIV Then
            idle = 0
            Dim state = IdleState()
            If state.HasValue Then Application.SetSuspendState(state.Value, False, False)
        End If
    End Sub

    ''' <summary>
    ''' Hibernate if HIBER is "TRUE", else sleep if SLEEP is "TRUE", else Nothing.
    ''' </summary>
    Friend Function IdleState() As PowerState?
        If My.Settings.HIBER = "TRUE" Then Return PowerState.Hibernate
        If My.Settings.SLEEP = "TRUE" Then Return PowerState.Suspend
        Return Nothing
    End Function

    Private Sub Form1_Input() Handles MyBase.MouseMove, MyBase.KeyDown, lbl_hour.MouseMove, lbl_date.MouseMove, btn_settings.MouseMove
        idle = 0
    End Sub

    Private Sub btn_settings_Click(sender As Object, e As EventArgs) Handles btn_settings.Click
        TopMostTimer.Stop()
        TopMost = False
        idle = 0
        Location = New Point(My.Computer.Screen.Bounds.Width, 0)
        Settings.Show()
    End Sub
End Class
