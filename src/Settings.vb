''' <summary>
''' Settings window with two tabs, general and personalize, that toggle which of two panes is
''' visible. The shared `selected` field holds "per" or "gen". MouseDown handlers set it, swap tab
''' colours and images, and flip pane visibility. Hover handlers restyle only the unselected tab, so
''' the selected tab's highlight is never overwritten. Closing moves Form1 to the top-left corner
''' and starts its timer first.
''' </summary>
Public Class Settings

    Private Sub Settings_Load(sender As Object, e As EventArgs) Handles MyBase.Load

        ' Takes half the full screen width minus 83, e.g. 1920 → 960 − 83 = 877; the Double result
        ' is rounded when assigned to Width.
        Panel1.Width = My.Computer.Screen.Bounds.Width / 2 - 83
        ' Personalize1 fills the working-area width left over, e.g. 1920 − 877 = 1043.
        Personalize1.Width = My.Computer.Screen.WorkingArea.Width - Panel1.Width

    End Sub

    ''' <summary>
    ''' Starting at "per" means only the general tab reacts to hover until it is clicked.
    ''' </summary>
    Dim selected As String = "per"

    Private Sub Panel5_MouseDown(sender As Object, e As MouseEventArgs) Handles img_general.MouseDown, Panel5.MouseDown
        Panel5.BackColor = Color.FromArgb(0, 216, 204)
        img_general.Image = My.Resources.general_selected


        personalize.BackColor = Color.FromArgb(244, 244, 244)
        img_personalize.Image = My.Resources.personalize_unselected
        selected = "gen"
        Personalize1.Visible = False
        newGeneral.Visible = True


    End Sub

    Private Sub Panel5_MouseEnter() Handles img_general.MouseEnter, Panel5.MouseEnter
        If selected = "per" Then
            Panel5.BackColor = Color.FromArgb(222, 222, 222)
            img_general.Image = My.Resources.general_hover
        End If

    End Sub

    Private Sub Panel5_MouseLeave(sender As Object, e As EventArgs) Handles img_general.MouseLeave, Panel5.MouseLeave
        ' Restores the unselected look only while general is inactive, so leaving the selected tab
        ' keeps its highlight.
        If selected = "per" Then
            Panel5.BackColor = Color.FromArgb(244, 244, 244)
            img_general.Image = My.Resources.general_unselected

        End If

    End Sub
    Private Sub personalize_MouseDown(sender As Object, e As MouseEventArgs) Handles img_personalize.MouseDown, personalize.MouseDown

        personalize.BackColor = Color.FromArgb(0, 216, 204)
        img_personalize.Image = My.Resources.personalize


        Panel5.BackColor = Color.FromArgb(244, 244, 244)
        img_general.Image = My.Resources.general_unselected
        selected = "per"
        Personalize1.Visible = True
        newGeneral.Visible = False
    End Sub

    Private Sub personalize_MouseEnter() Handles img_personalize.MouseEnter, personalize.MouseEnter

        If selected = "gen" Then
            personalize.BackColor = Color.FromArgb(222, 222, 222)
            img_personalize.Image = My.Resources.personalize_hover

        End If
    End Sub
    Private Sub personalize_MouseLeave(sender As Object, e As EventArgs) Handles img_personalize.MouseLeave, personalize.MouseLeave

        If selected = "gen" Then
            personalize.BackColor = Color.FromArgb(244, 244, 244)
            img_personalize.Image = My.Resources.personalize_unselected

        End If
    End Sub

    Private Sub PictureBox1_Click(sender As Object, e As EventArgs) Handles PictureBox1.Click
        Form1.Location = New Point(0, 0)
        Form1.TopMostTimer.Start()
        Me.Close()
    End Sub
End Class
