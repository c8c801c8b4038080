Public Class CambiarBalanceColores

    ''' <summary>
    ''' Starts as True and is reset to True before each dialog, so closing the window by any route
    ''' other than Aceptar counts as a cancel.
    ''' </summary>
    Private SeCancelo As Boolean = True

    Public Sub New()
        ' This call is required by the designer.
        InitializeComponent()
        ' Add any initialization after the InitializeComponent() call.

    End Sub
    ''' <summary>
    ''' Rebuilds the preview from the untouched original each time, so slider changes replace each
    ''' other instead of stacking.
    ''' </summary>
    Public Function RefrescaImagen()
        On Error Resume Next

        Dim Procesar As New Graficos
        ImagenTemporal.Image.Dispose()
        ImagenTemporal.Image = Procesar.CambiarTamano(ImagenOriginal.Image, 360, 360)
        Procesar.AclararImagen(ImagenTemporal, PropiedadBalance1.Value, PropiedadBalance2.Value, PropiedadBalance3.Value, False)
        ImagenUsuario.Image.Dispose()
        ImagenUsuario.Image = ImagenTemporal.Image.Clone
        Procesar.Close()
    End Function
    ''' <summary>
    ''' Shows the dialog modally and, on accept, applies the three slider values to the full-size
    ''' copy and writes it back into the caller's PictureBox; on cancel the caller's image is
    ''' untouched and the result stays False.
    ''' </summary>
    Public Function DameImagenBalanceada(ByRef Imagen As PictureBox) As Boolean
        On Error Resume Next
        Dim Procesar As New Graficos

        ImagenOriginal.Image = Imagen.Image.Clone
        ImagenTemporal.Image = Procesar.CambiarTamano(ImagenOriginal.Image, 360, 360)
        ImagenUsuario.Image = ImagenTemporal.Image.Clone

        SeCancelo = True
        Me.ShowDialog()

        If SeCancelo = False Then
            Procesar.AclararImagen(ImagenOriginal, PropiedadBalance1.Value, PropiedadBalance2.Value, PropiedadBalance3.Value, True)
            Imagen.Image = ImagenOriginal.Image.Clone
            ' True only if no error was skipped anywhere earlier in this call, since Err keeps the
            ' last error number.
            DameImagenBalanceada = (Err.Number = 0)
        End If

        Procesar.Close()
    End Function

    Private Sub Aceptar_Click(sender As Object, e As EventArgs) Handles Aceptar.Click
        On Error Resume Next

        SeCancelo = False
        ' Hiding ends ShowDialog but keeps the sliders alive for reading their values afterwards.
        Me.Hide()
    End Sub

    Private Sub Cancelar_Click(sender As Object, e As EventArgs) Handles Cancelar.Click
        On Error Resume Next

        SeCancelo = True
        Me.Hide()
    End Sub

    Private Sub CambiarBalanceColores_Load(sender As Object, e As EventArgs) Handles MyBase.Load

    End Sub

    Private Sub PropiedadBalance1_Scroll(sender As Object, e As EventArgs) Handles PropiedadBalance1.Scroll
        Call RefrescaImagen()
    End Sub

    Private Sub PropiedadBalance2_Scroll(sender As Object, e As EventArgs) Handles PropiedadBalance2.Scroll
        Call RefrescaImagen()
    End Sub

    Private Sub PropiedadBalance3_Scroll(sender As Object, e As EventArgs) Handles PropiedadBalance3.Scroll
        Call RefrescaImagen()
    End Sub

    Private Sub BtnReset_Click(sender As Object, e As EventArgs) Handles BtnReset.Click
        On Error Resume Next
        PropiedadBalance1.Value = 0
        PropiedadBalance2.Value = 0
        PropiedadBalance3.Value = 0
        ' Setting Value in code does not raise Scroll, so the preview is redrawn explicitly.
        Call RefrescaImagen()
    End Sub
End Class
