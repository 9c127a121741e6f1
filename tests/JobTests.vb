<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

''' <summary>
''' One test a job, each in a fresh working folder, through the program's own forms as it joins them.
''' </summary>
Public Class JobTests
    Implements IDisposable

    Private ReadOnly forms As Canadian_Stock_Tracker.My.MyProject.MyForms = Canadian_Stock_Tracker.My.MyProject.Forms
    Private ReadOnly startFolder As String = Directory.GetCurrentDirectory()

    Public Sub New()
        Dim folder As String = Path.Combine(Path.GetTempPath(), Path.GetRandomFileName())
        Directory.CreateDirectory(folder)
        Directory.SetCurrentDirectory(folder)
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        For Each openForm As Form In Application.OpenForms.Cast(Of Form)().ToArray()
            openForm.Dispose()
        Next
        Directory.SetCurrentDirectory(startFolder)
    End Sub

    ''' <summary>Lets the forms run until the condition holds, for ten seconds at the most.</summary>
    Private Shared Sub WaitFor(ByVal condition As Func(Of Boolean))
        Dim until As Date = Now.AddSeconds(10)
        Do Until condition() OrElse Now > until
            Application.DoEvents()
            Threading.Thread.Sleep(10)
        Loop
        Assert.True(condition())
    End Sub

    <Fact>
    Public Sub StartWritesMoveonOnFirstRunAndShowsEula()
        forms.Splash.Show()
        WaitFor(Function() forms.EULA.Visible)
        Assert.Equal("moveon", File.ReadAllText("moveon.txt"))
        Assert.False(forms.Splash.Visible)

        forms.EULA.Hide()
        File.WriteAllText("moveon.txt", "earlier")
        forms.Splash = Nothing
        forms.Splash.Show()
        WaitFor(Function() forms.EULA.Visible)
        Assert.Equal("earlier", File.ReadAllText("moveon.txt"))
    End Sub
End Class
