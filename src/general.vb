''' <summary>
''' Syncs two "TRUE"/"FALSE" settings, HIBER and SLEEP, with two switch controls, and shows the
''' INACTIV setting in minutes. On load, each switch is set to match its setting; a value other than
''' "TRUE" or "FALSE" leaves the switch as designed. A timer then reads each switch's on_off and
''' writes the setting and label back.
''' </summary>
Public Class general
    Private Sub general_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        If My.Settings.HIBER = "FALSE" Then
            Switch_hibernate.pb_switch.Image = My.Resources.switch_1
            Switch_hibernate.on_off = 1
            Switch_hibernate.one_to_four = 4
        End If
        If My.Settings.SLEEP = "FALSE" Then
            Switch_sleep.pb_switch.Image = My.Resources.switch_1
            Switch_sleep.on_off = 1
            Switch_sleep.one_to_four = 4
        End If

        If My.Settings.HIBER = "TRUE" Then
            Switch_hibernate.pb_switch.Image = My.Resources.switch_4
            Switch_hibernate.on_off = 0
            Switch_hibernate.one_to_four = 1
        End If
        If My.Settings.SLEEP = "TRUE" Then
            Switch_sleep.pb_switch.Image = My.Resources.switch_4
            Switch_sleep.on_off = 0
            Switch_sleep.one_to_four = 1
        End If

        ' The designer's 60 is set before Load; show the saved minutes, then save the user's changes.
        NumericUpDown1.Value = My.Settings.INACTIV / 60
        ' Attaching the handler only now means the load assignment writes nothing back; for
        ' example, a stored 300 shows as 5.
        AddHandler NumericUpDown1.ValueChanged, AddressOf NumericUpDown1_ValueChanged
    End Sub

    Private Sub on_off_timer_Tick(sender As Object, e As EventArgs) Handles on_off_timer.Tick
        ' An on_off value other than 0 or 1 leaves both the setting and the label unchanged.
        Select Case Switch_hibernate.on_off
            Case 0
                My.Settings.HIBER = "TRUE"
                lbl_hibernate.Text = "On"
            Case 1
                My.Settings.HIBER = "FALSE"
                lbl_hibernate.Text = "Off"
        End Select

        Select Case Switch_sleep.on_off
            Case 0
                My.Settings.SLEEP = "TRUE"
                lbl_sleep.Text = "On"
            Case 1
                My.Settings.SLEEP = "FALSE"
                lbl_sleep.Text = "Off"
        End Select
    End Sub

    Private Sub NumericUpDown1_ValueChanged(sender As Object, e As EventArgs)
        ' For example, 5 minutes is stored as 300.
        My.Settings.INACTIV = NumericUpDown1.Value * 60
    End Sub
End Class
