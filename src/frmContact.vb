''' <summary>
''' Opens PRIME_Main.PresidiunLink through Process.Start when the visit-website button is clicked.
''' </summary>
Public Class frmContact
    Private Sub btnVisitWebsite_Click(sender As Object, e As EventArgs) Handles btnVisitWebsite.Click
        System.Diagnostics.Process.Start(PRIME_Main.PresidiunLink)
    End Sub
End Class
