Public Class main

    Private Sub btnShareware_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnShareware.Click
        Shareware.Show()
        Shareware.Focus()
    End Sub

    Private Sub main_FormClosed(ByVal sender As System.Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles MyBase.FormClosed
        ' The hidden splash is the application's main form, so closing this window ends the program.
        Application.Exit()
    End Sub
End Class
