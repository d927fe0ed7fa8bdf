''' <summary>
''' Shows the application's assembly version in the version label when the dialog loads.
''' </summary>
Public Class ABOUT

    Private Sub ABOUT_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Me.VersionLabel.Text = "Version " & My.Application.Info.Version.ToString
    End Sub

End Class
