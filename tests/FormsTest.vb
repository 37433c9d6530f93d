Imports System.Reflection

<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

''' <summary>
''' Base of the tests: starts each from the default settings and closes the forms it opened.
''' Only the exit save test saves My.Settings, into the tests' own settings file: the program's are left alone.
''' </summary>
Public MustInherit Class FormsTest
    Implements IDisposable

    Protected Sub New()
        My.Settings.Back = ""
        My.Settings.HIBER = "TRUE"
        My.Settings.SLEEP = "FALSE"
        My.Settings.INACTIV = 3600
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        For Each f In Application.OpenForms.Cast(Of Form).ToList()
            f.Dispose()
        Next
    End Sub

    ''' <summary>Calls a control's protected On... method, as the user's click or move would.</summary>
    Protected Shared Sub Raise(target As Object, method As String, ParamArray args As Object())
        target.GetType().GetMethod(method, BindingFlags.Instance Or BindingFlags.NonPublic Or BindingFlags.Public,
                                   Nothing, args.Select(Function(a) a.GetType()).ToArray(), Nothing).Invoke(target, args)
    End Sub

    ''' <summary>Runs the message loop until done() holds, three seconds at most.</summary>
    Protected Shared Sub Pump(done As Func(Of Boolean))
        Dim watch = Stopwatch.StartNew()
        Do Until done() OrElse watch.ElapsedMilliseconds > 3000
            Application.DoEvents()
            Threading.Thread.Sleep(10)
        Loop
    End Sub

    Protected Shared Function Colour(picture As Image) As Color
        Return New Bitmap(picture).GetPixel(0, 0)
    End Function

    ''' <summary>Shows the lock screen as the program starts it, then opens Settings from it.</summary>
    Protected Shared Function OpenSettings() As Settings
        My.Forms.Form1.Show()
        My.Forms.Form1.btn_settings.PerformClick()
        Pump(Function() My.Forms.Settings.Visible)
        Return My.Forms.Settings
    End Function
End Class
