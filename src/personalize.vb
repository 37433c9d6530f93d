''' <summary>
''' Previews the desktop background with the current time and date drawn over it, and lets the user
''' change it. A picture chosen in the file dialog is saved as a path in My.Settings.Back and
''' applied to both the preview and Form1, while Button2 puts the LOCK resource back on both.
''' </summary>
Public Class personalize

    Private Sub personalize_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        lbl_hour.ForeColor = Color.White
        lbl_date.ForeColor = Color.White
        ' 385 * 0.875 is 336.875, which becomes 337 when stored in the integer Height.
        preview.Height = 385 * 0.875
        preview.BackgroundImage = Form1.SavedPicture()

        ' Only the minute is padded, so 9:05 shows as "9:05".
        lbl_hour.Text = TimeOfDay.Hour & ":" & Format(TimeOfDay.Minute, "00")
        lbl_date.Text = Date.Today.ToLongDateString
    End Sub

    Private Sub OpenFileDialog1_FileOk(ByVal sender As System.Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles OpenFileDialog1.FileOk
        My.Settings.Back = OpenFileDialog1.FileName
        ' The pictures shown before are let go, and with them the lock they hold on their files.
        Dim shown() As Image = {preview.BackgroundImage, Form1.BackgroundImage}
        preview.BackgroundImage = Image.FromFile(My.Settings.Back)
        ' Both controls share one Image object, so one Dispose later frees it for both.
        Form1.BackgroundImage = preview.BackgroundImage
        For Each picture As Image In shown
            picture.Dispose()
        Next
    End Sub

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        OpenFileDialog1.ShowDialog()
    End Sub

    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click
        preview.BackgroundImage = My.Resources.LOCK
        My.Settings.Back = ""
        Form1.BackgroundImage = My.Resources.LOCK
    End Sub
End Class
