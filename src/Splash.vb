' Shows a feature list on a splash screen, then after one timer tick hands off to the EULA form.
' On the first run it also creates moveon.txt.
Imports System.IO

Public Class Splash

    Private Sub Splash_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        rtbCopy.Text = ControlChars.NewLine & "   " & Chr(149) & "     Top Ten Stock Listing" & ControlChars.NewLine & _
                        "   " & Chr(149) & "     Alert High Tracking" & ControlChars.NewLine & _
                        "   " & Chr(149) & "     Alert Low Tracking"

    End Sub

    Private Sub tmrSplash_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tmrSplash.Tick
        ' Stopping and disposing the timer makes the tick, and so the hand-off, happen only once.
        tmrSplash.Stop()
        tmrSplash.Dispose()

        moveon()
    End Sub

    Private Sub moveon()
        ' Both branches show EULA and hide this form; only the first run writes the marker file
        ' and also focuses EULA.
        If File.Exists("moveon.txt") Then
            EULA.Show()
            Me.Visible = False
            Me.Opacity = 0
        Else
            'Create new file
            Dim fsMoveOn As New FileStream("moveon.txt", FileMode.Create, FileAccess.Write)

            Dim swMoveOn As New StreamWriter(fsMoveOn)

            swMoveOn.Write("moveon")
            ' Closing the writer flushes the text and closes the underlying file stream.
            swMoveOn.Close()

            EULA.Show()
            Me.Visible = False
            Me.Opacity = 0
            EULA.Focus()
        End If
    End Sub
End Class
