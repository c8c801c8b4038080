''' <summary>
''' Shows a resized 360x360 copy of a caller's picture with a hue, lightness and saturation shift
''' and, if Aceptar is pressed, passes the slider values to Graficos.CambiarHSL on the caller's
''' PictureBox. DameValoresHSL fills three picture slots (original, temporary, preview) and then
''' blocks in ShowDialog until a button hides the form. The SeCancelo flag carries the pressed
''' button back to it. The three slider scrolls and the reset button all rebuild the preview through
''' RefrescaImagen.
''' </summary>
Public Class CambiarHSL
    ''' <summary>
    ''' Only Aceptar sets this to False; DameValoresHSL reads it after ShowDialog returns.
    ''' </summary>
    Private SeCancelo As Boolean = True

    Public Function RefrescaImagen()
        On Error Resume Next
        Dim Graf As New Graficos
        Dim TonoNuevo As Integer, LNuevo As Single, SNuevo As Single
        ' Each refresh restarts from ImagenOriginal, so shifts don't pile up across scrolls.
        ImagenTemporal.Image.Dispose()
        ImagenTemporal.Image = Graf.CambiarTamano(ImagenOriginal.Image, 360, 360)
        TonoNuevo = PropiedadTono.Value
        ' Slider values become fractions capped at 1, so 150 gives 1.5 and then 1; hue passes
        ' unscaled.
        LNuevo = PropiedadL.Value / 100
        If LNuevo > 1 Then LNuevo = 1
        SNuevo = PropiedadS.Value / 100
        If SNuevo > 1 Then SNuevo = 1
        Graf.CambiarHSL(ImagenTemporal, TonoNuevo, LNuevo, SNuevo, False)
        ImagenUsuario.Image.Dispose()
        ' A clone keeps the preview from sharing the bitmap that the next refresh disposes.
        ImagenUsuario.Image = ImagenTemporal.Image.Clone

        Graf.Close()
    End Function
    Public Function DameValoresHSL(ByRef Imagen As PictureBox, ByVal NuevoValorH As Integer, ByVal NuevoValorL As Integer, ByVal NuevoValorS As Integer) As Boolean
        ' Se le pasan los valores para poner en la barra
        On Error Resume Next
        Dim Graf As New Graficos
        Dim TonoNuevo As Integer, LNuevo As Single, SNuevo As Single
        DameValoresHSL = False
        ImagenOriginal.Image = Imagen.Image.Clone
        ImagenTemporal.Image = Graf.CambiarTamano(ImagenOriginal.Image, 360, 360)
        ImagenUsuario.Image = ImagenTemporal.Image.Clone
        ' Only an Aceptar in this showing applies the shift, also when the dialog is shown again.
        SeCancelo = True
        Me.ShowDialog()
        ' Se comprueba si ha pulsado Aceptar o Cancelar
        If SeCancelo = False Then
            TonoNuevo = PropiedadTono.Value
            LNuevo = PropiedadL.Value / 100
            If LNuevo > 1 Then LNuevo = 1
            SNuevo = PropiedadS.Value / 100
            If LNuevo > 1 Then LNuevo = 1
            ' The shift goes to the caller's own PictureBox, not to the 360x360 copy.
            Graf.CambiarHSL(Imagen, TonoNuevo, LNuevo, SNuevo, True)
            DameValoresHSL = (Imagen.Image IsNot Nothing)
        End If
        Graf.Close()
    End Function

    Private Sub CambiarHSL_Load(sender As Object, e As EventArgs) Handles MyBase.Load

    End Sub

    Private Sub Cancelar_Click(sender As Object, e As EventArgs) Handles Cancelar.Click
        SeCancelo = True
        ' Hide lets ShowDialog return while the form and its slider values stay alive.
        Me.Hide()
    End Sub

    Private Sub ImagenUsuario_Click(sender As Object, e As EventArgs) Handles ImagenUsuario.Click

    End Sub

    Private Sub PropiedadTono_Scroll(sender As Object, e As EventArgs) Handles PropiedadTono.Scroll
        RefrescaImagen()
    End Sub

    Private Sub PropiedadL_Scroll(sender As Object, e As EventArgs) Handles PropiedadL.Scroll
        RefrescaImagen()
    End Sub

    Private Sub PropiedadS_Scroll(sender As Object, e As EventArgs) Handles PropiedadS.Scroll
        RefrescaImagen()
    End Sub

    Private Sub Aceptar_Click(sender As Object, e As EventArgs) Handles Aceptar.Click
        On Error Resume Next
        SeCancelo = False
        Me.Hide()
    End Sub

    Private Sub BtnReset_Click(sender As Object, e As EventArgs) Handles BtnReset.Click
        On Error Resume Next
        PropiedadTono.Value = 0
        PropiedadL.Value = 0
        PropiedadS.Value = 0
        ' The preview is redrawn here by a direct call after the values change.
        RefrescaImagen()
    End Sub
End Class
