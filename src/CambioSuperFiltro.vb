Imports System.Drawing.Imaging

Public Class CambioSuperFiltro
    ''' <summary>
    ''' Only Aceptar sets this False, and it starts True, so closing the window before any Aceptar
    ''' click counts as cancelled.
    ''' </summary>
    Dim SeCancelo As Boolean = True
    Public Sub Refresca()
        On Error Resume Next
        Dim Graf As New Graficos
        ' Each refresh starts from a 360 by 360 copy of the hidden ImagenOriginal, so the previews
        ' never build on an earlier preview's result. Because of On Error Resume Next, a failing
        ' step, such as having no image loaded yet, is skipped and the rest still run.
        ImagenTemporal.Image.Dispose()
        ImagenTemporal.Image = Graf.CambiarTamano(ImagenOriginal.Image, 360, 360)
        Imagen1.Image = ImagenTemporal.Image
        Imagen2.Image = ImagenTemporal.Image
        Imagen3.Image = ImagenTemporal.Image
        ' Each small preview passes only its own start, limit and colour triple, with the other
        ' two triples set to zero.
        Graf.AclararImagenSpecial(Imagen1, GrisImagen1Inicio.Value, GrisImagen1Limite.Value, PropiedadColorImagen1.Value, 0, 0, 0, 0, 0, 0, False)
        Graf.AclararImagenSpecial(Imagen2, 0, 0, 0, GrisImagen2Inicio.Value, GrisImagen2Limite.Value, PropiedadColorImagen2.Value, 0, 0, 0, False)
        Graf.AclararImagenSpecial(Imagen3, 0, 0, 0, 0, 0, 0, GrisImagen3Inicio.Value, GrisImagen3Limite.Value, PropiedadColorImagen3.Value, False)
        ImagenUsuario.Image = ImagenTemporal.Image
        ' The large preview passes all three triples at once, the same values the caller's image
        ' gets on confirm.
        Graf.AclararImagenSpecial(ImagenUsuario, GrisImagen1Inicio.Value, GrisImagen1Limite.Value, PropiedadColorImagen1.Value,
            GrisImagen2Inicio.Value, GrisImagen2Limite.Value, PropiedadColorImagen2.Value,
            GrisImagen3Inicio.Value, GrisImagen3Limite.Value, PropiedadColorImagen3.Value, False)
        Graf.Close()
    End Sub
    ''' <summary>
    ''' The return value is True only when the user confirmed and there was a picture. In that case
    ''' the caller's PictureBox is filtered directly.
    ''' </summary>
    Public Function DameImagenSuperFiltro(ByRef Imagen As PictureBox) As Boolean
        DameImagenSuperFiltro = False
        On Error Resume Next
        ' A copy is taken so that the previews work from the caller's picture without touching it.
        ImagenOriginal.Image = Imagen.Image.Clone
        Refresca()
        ' This call blocks until Aceptar or Cancelar hides the form, which ends the modal loop.
        SeCancelo = True
        ShowDialog()
        If SeCancelo = False Then
            Dim Graf As New Graficos
            ' The full-size image gets all nine values. Its last argument is True, where every
            ' preview passes False.
            Graf.AclararImagenSpecial(Imagen, GrisImagen1Inicio.Value, GrisImagen1Limite.Value, PropiedadColorImagen1.Value, GrisImagen2Inicio.Value, GrisImagen2Limite.Value, PropiedadColorImagen2.Value, GrisImagen3Inicio.Value, GrisImagen3Limite.Value, PropiedadColorImagen3.Value, True)
            DameImagenSuperFiltro = (Imagen.Image IsNot Nothing)
            Graf.Close()
        End If
    End Function

    Private Sub Cancelar_Click(sender As Object, e As EventArgs) Handles Cancelar.Click
        On Error Resume Next
        SeCancelo = True
        Hide()
    End Sub

    Private Sub Aceptar_Click(sender As Object, e As EventArgs) Handles Aceptar.Click
        On Error Resume Next
        SeCancelo = False
        Hide()
    End Sub

    Private Sub GrisImagen2Inicio_ValueChanged(sender As Object, e As EventArgs) Handles GrisImagen2Inicio.ValueChanged
        Refresca()
    End Sub

    Private Sub CambioSuperFiltro_Load(sender As Object, e As EventArgs) Handles MyBase.Load

    End Sub

    Private Sub PropiedadColorImagen1_Scroll(sender As Object, e As EventArgs) Handles PropiedadColorImagen1.Scroll
        ' The label mirrors the slider. Scroll fires only on user moves, so a value set from code
        ' leaves the label unchanged.
        LImagen1.Text = PropiedadColorImagen1.Value
        Refresca()
    End Sub

    Private Sub PropiedadColorImagen2_Scroll(sender As Object, e As EventArgs) Handles PropiedadColorImagen2.Scroll
        LImagen2.Text = PropiedadColorImagen2.Value
        Refresca()
    End Sub

    Private Sub PropiedadColorImagen3_Scroll(sender As Object, e As EventArgs) Handles PropiedadColorImagen3.Scroll
        LImagen3.Text = PropiedadColorImagen3.Value
        Refresca()
    End Sub

    ''' <summary>
    ''' Every start or limit change rebuilds all four previews.
    ''' </summary>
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
