''' <summary>
''' Previews a three-band filter on a picture in a modal dialog, then applies it to the caller's
''' picture if the user accepts. DameImagenSuperFiltro copies the caller's image into
''' ImagenOriginal, builds the previews with Refresca and shows the dialog. Each band control's
''' change event calls Refresca again, so the previews follow the settings. Aceptar and Cancelar set
''' SeCancelo and hide the form, which ends ShowDialog. Only after Aceptar does the full-size filter
''' run on the caller's picture, using the same nine values.
''' </summary>
Public Class CambioSuperFiltro
    Private SeCancelo As Boolean = True
    Public Sub Refresca()
        ' On the first refresh ImagenTemporal may have no image yet, so the Dispose call can fail;
        ' this lets the method carry on.
        On Error Resume Next
        Dim graficador As New Graficos
        ImagenTemporal.Image.Dispose()
        ImagenTemporal.Image = graficador.CambiarTamano(ImagenOriginal.Image, 360, 360)
        Imagen1.Image = ImagenTemporal.Image
        Imagen2.Image = ImagenTemporal.Image
        Imagen3.Image = ImagenTemporal.Image
        ' Each single-band preview passes zeros for the other two bands, so it shows that band
        ' alone. ImagenUsuario below gets all three bands, which is the same call that is later
        ' applied to the real picture.
        graficador.AclararImagenSpecial(Imagen1, Convert.ToInt32(GrisImagen1Inicio.Value), Convert.ToInt32(GrisImagen1Limite.Value), PropiedadColorImagen1.Value, 0, 0, 0, 0, 0, 0, False)
        graficador.AclararImagenSpecial(Imagen2, 0, 0, 0, Convert.ToInt32(GrisImagen2Inicio.Value), Convert.ToInt32(GrisImagen2Limite.Value), PropiedadColorImagen2.Value, 0, 0, 0, False)
        graficador.AclararImagenSpecial(Imagen3, 0, 0, 0, 0, 0, 0, Convert.ToInt32(GrisImagen3Inicio.Value), Convert.ToInt32(GrisImagen3Limite.Value), PropiedadColorImagen3.Value, False)
        ImagenUsuario.Image = ImagenTemporal.Image
        graficador.AclararImagenSpecial(ImagenUsuario, Convert.ToInt32(GrisImagen1Inicio.Value), Convert.ToInt32(GrisImagen1Limite.Value), PropiedadColorImagen1.Value, Convert.ToInt32(GrisImagen2Inicio.Value), Convert.ToInt32(GrisImagen2Limite.Value), PropiedadColorImagen2.Value, Convert.ToInt32(GrisImagen3Inicio.Value), Convert.ToInt32(GrisImagen3Limite.Value), PropiedadColorImagen3.Value, False)
        graficador.Close()
    End Sub
    Public Function DameImagenSuperFiltro(ByRef Imagen As PictureBox) As Boolean
        Dim SeRealizo As Boolean = False
        On Error Resume Next
        ' The clone keeps the preview work away from the caller's picture until the user accepts.
        ImagenOriginal.Image = Imagen.Image.Clone
        Refresca()
        SeCancelo = True
        ' Blocks until Aceptar_Click or Cancelar_Click hides the form.
        ShowDialog()
        If SeCancelo = False Then
            Dim graficador As New Graficos
            ' The filter runs on the caller's full-size picture rather than the 360x360 preview,
            ' and the final argument is True here instead of False.
            graficador.AclararImagenSpecial(Imagen, Convert.ToInt32(GrisImagen1Inicio.Value), Convert.ToInt32(GrisImagen1Limite.Value), PropiedadColorImagen1.Value, Convert.ToInt32(GrisImagen2Inicio.Value), Convert.ToInt32(GrisImagen2Limite.Value), PropiedadColorImagen2.Value, Convert.ToInt32(GrisImagen3Inicio.Value), Convert.ToInt32(GrisImagen3Limite.Value), PropiedadColorImagen3.Value, True)
            SeRealizo = (Imagen.Image IsNot Nothing)
            graficador.Close()
        End If
        ' True only when Aceptar closed the dialog and there was a picture to filter.
        Return SeRealizo
    End Function

    Private Sub Cancelar_Click(sender As Object, e As EventArgs) Handles Cancelar.Click
        On Error Resume Next
        SeCancelo = True
        Hide()
    End Sub

    Private Sub Aceptar_Click(sender As Object, e As EventArgs) Handles Aceptar.Click
        On Error Resume Next
        ' Hide ends ShowDialog while keeping the controls, so their values can still be read after
        ' it returns.
        SeCancelo = False
        Hide()
    End Sub

    ''' <summary>
    ''' This and every other band handler call Refresca, so any change redraws all four previews.
    ''' </summary>
    Private Sub GrisImagen2Inicio_ValueChanged(sender As Object, e As EventArgs) Handles GrisImagen2Inicio.ValueChanged
        Refresca()
    End Sub

    Private Sub CambioSuperFiltro_Load(sender As Object, e As EventArgs) Handles MyBase.Load

    End Sub

    Private Sub PropiedadColorImagen1_Scroll(sender As Object, e As EventArgs) Handles PropiedadColorImagen1.Scroll
        Refresca()
    End Sub

    Private Sub PropiedadColorImagen2_Scroll(sender As Object, e As EventArgs) Handles PropiedadColorImagen2.Scroll
        Refresca()
    End Sub

    Private Sub PropiedadColorImagen3_Scroll(sender As Object, e As EventArgs) Handles PropiedadColorImagen3.Scroll
        Refresca()
    End Sub

    Private Sub GrisImagen1Inicio_ValueChanged(sender As Object, e As EventArgs) Handles GrisImagen1Inicio.ValueChanged
        Refresca()
    End Sub

    Private Sub GrisImagen1Limite_ValueChanged(sender As Object, e As EventArgs) Handles GrisImagen1Limite.ValueChanged
        Refresca()
    End Sub

    Private Sub GrisImagen2Limite_ValueChanged(sender As Object, e As EventArgs) Handles GrisImagen2Limite.ValueChanged
        Refresca()
    End Sub

    Private Sub GrisImagen3Inicio_ValueChanged(sender As Object, e As EventArgs) Handles GrisImagen3Inicio.ValueChanged
        Refresca()
    End Sub

    Private Sub GrisImagen3Limite_ValueChanged(sender As Object, e As EventArgs) Handles GrisImagen3Limite.ValueChanged
        Refresca()
    End Sub
End Class
