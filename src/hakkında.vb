''' <summary>
''' Titles the About window with the application title, and shows that title and its version.
''' </summary>
Public Class hakkında

    Private Sub hakkında_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Me.Text = "About " & My.Application.Info.Title
        Label1.Text = My.Application.Info.Title & Environment.NewLine & "Version " & My.Application.Info.Version.ToString
    End Sub
End Class
