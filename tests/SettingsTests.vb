Imports System.ComponentModel
Imports System.Configuration
Imports System.IO
Imports System.Reflection

''' <summary>
''' Opens Settings from the lock screen and checks its tab menu, background picture, power switches
''' and idle minutes against My.Settings and the images shown, along with the settings saved at
''' exit.
''' </summary>
Public Class SettingsTests
    Inherits FormsTest

    ''' <summary>
    ''' The colour the tests expect behind the selected tab.
    ''' </summary>
    Private Shared ReadOnly Teal As Color = Color.FromArgb(0, 216, 204)

    <Fact>
    Public Sub Menu_SelectsTheTabAndGreysOnlyTheUnselectedOneOnHover()
        Dim settings = OpenSettings()

        ' Hover is raised on the tab's image and leave on its panel, so both controls are expected
        ' to drive the same grey highlight and image swap.
        Raise(settings.img_general, "OnMouseEnter", EventArgs.Empty)
        Assert.Equal(Color.FromArgb(222, 222, 222), settings.Panel5.BackColor)
        Assert.Equal(Colour(My.Resources.general_hover), Colour(settings.img_general.Image))
        Raise(settings.Panel5, "OnMouseLeave", EventArgs.Empty)
        Assert.Equal(Color.FromArgb(244, 244, 244), settings.Panel5.BackColor)
        Assert.Equal(Colour(My.Resources.general_unselected), Colour(settings.img_general.Image))

        ' Pressing the panel selects General: teal back, selected image, the other tab's
        ' unselected image, and only the General page visible.
        Raise(settings.Panel5, "OnMouseDown", New MouseEventArgs(MouseButtons.Left, 1, 5, 5, 0))
        Assert.Equal(Teal, settings.Panel5.BackColor)
        Assert.Equal(Colour(My.Resources.general_selected), Colour(settings.img_general.Image))
        Assert.Equal(Colour(My.Resources.personalize_unselected), Colour(settings.img_personalize.Image))
        Assert.True(settings.newGeneral.Visible)
        Assert.False(settings.Personalize1.Visible)
        ' A selected tab keeps its teal on hover; only an unselected one greys.
        Raise(settings.img_general, "OnMouseEnter", EventArgs.Empty)
        Assert.Equal(Teal, settings.Panel5.BackColor)

        Raise(settings.personalize, "OnMouseEnter", EventArgs.Empty)
        Assert.Equal(Colour(My.Resources.personalize_hover), Colour(settings.img_personalize.Image))
        ' Selecting through the image rather than the panel is expected to behave the same.
        Raise(settings.img_personalize, "OnMouseDown", New MouseEventArgs(MouseButtons.Left, 1, 5, 5, 0))
        Assert.Equal(Teal, settings.personalize.BackColor)
        Assert.True(settings.Personalize1.Visible)
        Assert.False(settings.newGeneral.Visible)
    End Sub

    <Fact>
    Public Sub BrowseThenDefault_ChangeThePreviewTheLockScreenAndTheNextStart()
        Dim picture = Path.Combine(Path.GetTempPath(), "windows8lock-test.png")
        ' An 8 by 8 all-red picture, so the pixel Colour reads at (0, 0) is red wherever the
        ' picture is shown.
        Using red As New Bitmap(8, 8)
            Graphics.FromImage(red).Clear(Color.Red)
            red.Save(picture)
        End Using
        Dim page = OpenSettings().Personalize1

        page.OpenFileDialog1.FileName = picture
        Raise(page.OpenFileDialog1, "OnFileOk", New CancelEventArgs())
        Assert.Equal(picture, My.Settings.Back)
        ' Compared as ARGB because Color.Red is a named colour and GetPixel returns an unnamed
        ' one, which Color equality would tell apart.
        Assert.Equal(Color.Red.ToArgb, Colour(page.preview.BackgroundImage).ToArgb)
        Assert.Equal(Color.Red.ToArgb, Colour(My.Forms.Form1.BackgroundImage).ToArgb)
        ' A fresh Form1 runs Form1_Load, which reads Back through SavedPicture, as the program's
        ' next start would.
        Using nextStart As New Form1
            nextStart.Show()
            Assert.Equal(Color.Red.ToArgb, Colour(nextStart.BackgroundImage).ToArgb)
        End Using

        ' The saved picture is gone: Settings still opens and the next start still starts, with the built-in picture.
        File.Delete(picture)
        ' Closes Settings so that OpenSettings below opens it afresh while Back still names the
        ' deleted file.
        Raise(My.Forms.Settings.PictureBox1, "OnClick", EventArgs.Empty)
        page = OpenSettings().Personalize1
        ' Back still names the missing file, so the built-in picture is expected in the preview
        ' and, through SavedPicture's fallback, at the next start.
        Assert.Equal(Colour(My.Resources.LOCK), Colour(page.preview.BackgroundImage))
        Using nextStart As New Form1
            nextStart.Show()
            Assert.Equal(Colour(My.Resources.LOCK), Colour(nextStart.BackgroundImage))
        End Using

        ' Button2 is expected to empty Back and put the built-in picture on the preview and the
        ' lock screen.
        page.Button2.PerformClick()
        Assert.Equal("", My.Settings.Back)
        Assert.Equal(Colour(My.Resources.LOCK), Colour(page.preview.BackgroundImage))
        Assert.Equal(Colour(My.Resources.LOCK), Colour(My.Forms.Form1.BackgroundImage))
        Using nextStart As New Form1
            nextStart.Show()
            Assert.Equal(Colour(My.Resources.LOCK), Colour(nextStart.BackgroundImage))
        End Using
    End Sub

    <Fact>
    Public Sub Switches_TurnSaveAndShowTheSavedStateAgain()
        Dim settings = OpenSettings()
        Dim page = settings.newGeneral

        ' Each switch turns one frame per tick of its own timer, so Pump waits until both turns
        ' have finished.
        Raise(page.Switch_hibernate.pb_switch, "OnClick", EventArgs.Empty)
        Raise(page.Switch_sleep.pb_switch, "OnClick", EventArgs.Empty)
        Pump(Function() page.Switch_hibernate.on_off = 1 AndAlso page.lbl_sleep.Text = "On")
        ' Hibernate starts On at one_to_four 1 and counts 2, 3, 4; at 4 the image is switch_(5 -
        ' 4) = switch_1 and on_off becomes 1.
        Assert.Equal(4, page.Switch_hibernate.one_to_four)
        Assert.Equal(Colour(My.Resources.switch_1), Colour(page.Switch_hibernate.pb_switch.Image))
        ' Ending at 1 with on_off 0 means the sleep switch began Off at 4 and counted down 3, 2,
        ' 1, its last frame being switch_4.
        Assert.Equal(1, page.Switch_sleep.one_to_four)
        Assert.Equal(Colour(My.Resources.switch_4), Colour(page.Switch_sleep.pb_switch.Image))
        Assert.Equal("Off", page.lbl_hibernate.Text)
        Assert.Equal("FALSE", My.Settings.HIBER)
        Assert.Equal("TRUE", My.Settings.SLEEP)

        Raise(settings.PictureBox1, "OnClick", EventArgs.Empty)
        page = OpenSettings().newGeneral
        ' The new page is expected to show the saved switches, so Pump waits until its hibernate
        ' label reads Off.
        Pump(Function() page.lbl_hibernate.Text = "Off")
        Assert.Equal(1, page.Switch_hibernate.on_off)
        Assert.Equal(0, page.Switch_sleep.on_off)
        Assert.Equal("On", page.lbl_sleep.Text)
    End Sub

    <Fact>
    Public Sub ExitSave_WritesTheDefaultsThatTheNextStartReadsBack()
        ' A first start that closes with Settings never opened: every setting still at its default.
        My.Settings.PropertyValues.Clear()
        ' Clearing the loaded values and adding a fresh SettingsPropertyValue for each property
        ' leaves every value to come from its default, as on a first start.
        For Each setting As SettingsProperty In My.Settings.Properties
            My.Settings.PropertyValues.Add(New SettingsPropertyValue(setting))
        Next
        ' Calls the shared AutoSaveSettings handler of My.MySettings by reflection, with no
        ' sender, as the program's exit would.
        GetType(My.MySettings).GetMethod("AutoSaveSettings", BindingFlags.NonPublic Or BindingFlags.Static).Invoke(Nothing, {Nothing, EventArgs.Empty})

        ' A new MySettings instance loads its values from the saved settings file, not from the
        ' My.Settings values in memory.
        Dim nextStart As New My.MySettings()
        Assert.Equal({"", "TRUE", "FALSE"}, {nextStart.Back, nextStart.HIBER, nextStart.SLEEP})
        Assert.Equal(3600, nextStart.INACTIV)
    End Sub

    <Fact>
    Public Sub Minutes_ShowTheSavedValueAndSaveChangesAsSeconds()
        My.Settings.INACTIV = 1800
        Dim page = OpenSettings().newGeneral
        ' 1800 seconds shows as 30 minutes, and showing it leaves the saved value unchanged.
        Assert.Equal(30D, page.NumericUpDown1.Value)
        Assert.Equal(1800, My.Settings.INACTIV)

        page.NumericUpDown1.Value = 45
        ' 45 minutes is saved as 45 × 60 = 2700 seconds.
        Assert.Equal(2700, My.Settings.INACTIV)

        page.NumericUpDown1.Text = "300"
        ' With no arguments Raise finds the parameterless ValidateEditText, which makes the
        ' control take in the typed text as its value.
        Raise(page.NumericUpDown1, "ValidateEditText")
        ' 14400 is 240 × 60, so the typed 300 minutes is expected to be brought down to 240 before
        ' it is saved.
        Assert.Equal(14400, My.Settings.INACTIV)
    End Sub
End Class
