''' <summary>
''' Closes this window when the BotonSalir button is clicked.
''' </summary>
Public Class Acercade
    Private Sub BotonSalir_Click(sender As Object, e As EventArgs) Handles BotonSalir.Click
        Close()
    End Sub
End Class
