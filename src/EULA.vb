''' <summary>
''' Agreeing opens the News form and hides this one; declining exits the whole application through
''' Application.Exit.
''' </summary>
Public Class EULA

    Private Sub btnAgree_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAgree.Click
        News.Show()
        Me.Hide()
    End Sub

    Private Sub btnDecline_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnDecline.Click
        Application.Exit()
    End Sub
End Class
