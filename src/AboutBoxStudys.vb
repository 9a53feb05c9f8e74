Public Class AboutBoxStudys

    Private Sub AboutBoxStudys_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        'afficher le nom, la version et le copyright de l'application
        Label1.Text = My.Application.Info.ProductName & vbCrLf & "Version " & My.Application.Info.Version.ToString & vbCrLf & My.Application.Info.Copyright
    End Sub

    Private Sub OK_Click(sender As Object, e As EventArgs) Handles OK.Click
        Me.Close()
    End Sub
End Class
