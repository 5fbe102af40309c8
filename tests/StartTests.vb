Imports System.Reflection
Imports myRSViewer

''' <summary>
''' Runs the program's real start and, from an Application.Idle handler, catches the first visible
''' Form1, records its two image list counts and clicks its exit item. Main returns once that form's
''' loop ends, so the assertions after it read what the handler stored.
''' </summary>
Public Class StartTests

    <Fact>
    Public Sub StartOpensForm1AndExitEndsIt()
        Dim shown As Form1 = Nothing
        Dim images As Integer() = Nothing
        Dim exited As Boolean
        'Hidden dialogs that other tests left behind would be asked to close first, and refuse.
        For Each leftOver In Application.OpenForms.Cast(Of Form)().ToList()
            leftOver.Dispose()
        Next
        Dim onIdle As EventHandler = Sub()
                                         ' Idle fires each time the queue empties, so this guard
                                         ' keeps the handler from acting twice.
                                         If shown IsNot Nothing Then Return
                                         shown = Application.OpenForms.OfType(Of Form1)().FirstOrDefault(Function(f) f.Visible)
                                         If shown Is Nothing Then Return
                                         images = {shown.ImageList1.Images.Count, shown.toolbarImageList.Images.Count}
                                         shown.離開ToolStripMenuItem.PerformClick()
                                         exited = shown.IsDisposed
                                         ' Disposing a form the exit item left open still ends
                                         ' Main's loop, so a failure shows in the assertion
                                         ' instead of a hang.
                                         If Not exited Then shown.Dispose()
                                     End Sub
        AddHandler Application.Idle, onIdle
        Try
            'The program's own start: My.MyApplication.Main, as App.exe runs it.
            Assembly.Load("App").GetType("My.MyApplication").GetMethod("Main", BindingFlags.NonPublic Or BindingFlags.Static) _
                .Invoke(Nothing, {New String() {}})
        Finally
            RemoveHandler Application.Idle, onIdle
        End Try
        ' images stays Nothing if no visible Form1 appeared, which fails here.
        Assert.Equal({9, 10}, images)
        Assert.True(exited)
    End Sub
End Class
