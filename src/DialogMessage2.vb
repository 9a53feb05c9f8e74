''' <summary>
''' A message dialog; clicking OK closes it and does nothing else.
''' </summary>
Public Class DialogMessage2

    Private Sub OK_Click(sender As Object, e As EventArgs) Handles OK.Click
        Me.Close()
    End Sub
End Class
