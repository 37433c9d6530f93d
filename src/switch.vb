Public Class switch

    ''' <summary>
    ''' 0 is On, 1 is Off; set when the last frame of a turn shows. As designed, the switch is On.
    ''' </summary>
    Public on_off As Integer = 0

    ''' <summary>
    ''' Counts the frames of a turn: 1 shows switch_4 (On), 4 shows switch_1 (Off).
    ''' </summary>
    Public one_to_four As Integer = 1

    Private Sub pb_switch_Click(sender As Object, e As EventArgs) Handles pb_switch.Click
        switch_timer.Start()
    End Sub

    Private Sub switch_timer_Tick(sender As Object, e As EventArgs) Handles switch_timer.Tick
        If on_off = 0 Then
            one_to_four += 1
        Else
            one_to_four -= 1
        End If
        pb_switch.Image = My.Resources.ResourceManager.GetObject("switch_" & (5 - one_to_four))

        If one_to_four = 4 Then
            on_off = 1
            switch_timer.Stop()
        ElseIf one_to_four = 1 Then
            on_off = 0
            switch_timer.Stop()
        End If
    End Sub
End Class
