Public Class RotacionArbitraria
    ''' <summary>
    ''' Starts True so that closing the window without pressing Aceptar is treated as a cancel.
    ''' </summary>
    Dim SeCancelo As Boolean = True 'Bandera que indica si el usuario oprimio aceptar o cancelar

    ''' <summary>
    ''' Rutina que refresca la imagen al actualizar el angulo de rotacion en el track.
    ''' </summary>
    Sub RefrescaImagen()
        On Error Resume Next 'Si se genera un error, continuar con la siguiente instruccion.
        Dim Graf As New Graficos 'Invoca creacion de la clase manejadora de graficos.

        ' The preview is always rebuilt from ImagenOriginal, so each slider move rotates the
        ' original by the full angle instead of adding to the previous rotation.
        ImagenUsuario.Image.Dispose() 'Libera la vista previa anterior antes de reemplazarla.
        ImagenUsuario.Image = Graf.CambiarTamano(ImagenOriginal.Image, 360, 360) 'Para poder rotar la imagen se debe igualar la altura y anchura de la imagen a rotar.
        Graf.RotarArbitraria(ImagenUsuario, PropiedadAngulo.Value) 'Hace rotar la matriz y pasa su imagen a la imagen original en pantalla (VQ).
        Graf.Close() 'Destruye la instancia de la clase creada para manejar los graficos.
    End Sub

    ''' <summary>
    ''' Rutina que dado el apuntador a una imagen invoca la manipulacion de rotacion arbitraria del centro en la imagen
    ''' </summary>
    ''' <param name="Imagen">Apuntador a la imagen a la cual se le desea rotar en el centro arbitrariamente</param>
    ''' <returns>True si el usuario acepto la rotacion o False en caso de que la rotacion fuese cancelada o no hubiese imagen</returns>
    Public Function DameRotacion(ByRef Imagen As PictureBox) As Boolean
        Dim ok As Boolean = False

        On Error Resume Next 'Si se genera un error, continuar con la siguiente instruccion.
        Dim Graf As New Graficos 'Invoca creacion de la clase manejadora de graficos.

        ' Works on a copy, so the caller's image is untouched until the user accepts.
        ImagenOriginal.Image = Imagen.Image.Clone() 'Hace copia de la imagen original.
        ImagenUsuario.Image = Graf.CambiarTamano(ImagenOriginal.Image, 360, 360) 'Inicializa la imagen con el zoom en uno.
        SeCancelo = True 'Solo un Aceptar en esta vez cuenta, tambien si el formulario se vuelve a mostrar.
        ShowDialog() 'Muestra el formulario de rotacion arbitraria al usario.

        ' SeCancelo is False only when Aceptar_Click ran during this dialog.
        If (Not SeCancelo) Then '¿El usuario acepto los cambios arbitrarios?
            Dim LadoMayor As Integer = 0 'Declara una variable que almacena el lado de mayor tamano entre altura y anchura.

            ' Takes the longer side so the square loses no resolution, e.g. 800x600 gives LadoMayor
            ' 800 and an 800x800 square.
            If ImagenOriginal.Image.Width > ImagenOriginal.Image.Height Then 'La mas larga es el ancho?
                LadoMayor = ImagenOriginal.Image.Width 'Como la mas larga es el ancho se hace que la alrura cambie al valor de la anchura.
            Else 'No, la mas larga es la altura
                LadoMayor = ImagenOriginal.Image.Height 'Como la mas larga es la altura se hace que el ancho cambie al valor de la altura.
            End If

            ImagenUsuario.Image = Graf.CambiarTamano(ImagenOriginal.Image, LadoMayor, LadoMayor) 'Iguala la altura y anchura al lado mayor para poder rotar la imagen.

            ' The angle is the slider value, 0 to 360, the same value the preview used.
            Graf.RotarArbitraria(ImagenUsuario, PropiedadAngulo.Value) 'Hace rotar la matriz y pasa su imagen a la imagen original en pantalla (VQ).
            ' Stretches the rotated square back to the original size, e.g. 800x800 back to
            ' 800x600.
            Imagen.Image = Graf.CambiarTamano(ImagenUsuario.Image, ImagenOriginal.Image.Width, ImagenOriginal.Image.Height)
            ok = (Err.Number = 0) 'Indica si el proceso se realizo exitosamente; sin imagen falla y queda False.
        End If

        Graf.Close() 'Destruye la instancia de la clase creada para manejar los graficos.
        ' True only when the user accepted and the caller's image was replaced.
        Return ok 'Regresa el valor del proceso, exitoso o fallido.
    End Function

    ''' <summary>
    ''' Manejador del evento que cabe cuando el usuario hace click sobre el boton de cancelar
    ''' </summary>
    ''' <param name="sender">Apuntador al objeto que genero el evento</param>
    ''' <param name="e">Conjunto de parametros del evento</param>
    Private Sub Cancelar_Click(sender As Object, e As EventArgs) Handles Cancelar.Click
        On Error Resume Next 'Si se genera un error, continuar con la siguiente instruccion.
        SeCancelo = True 'Indica que el usuario dio por terminada la rotacion.
        Me.Hide() 'Desaparece la ventana.
    End Sub

    Private Sub RotacionArbitraria_Load(sender As Object, e As EventArgs) Handles MyBase.Load

    End Sub

    ''' <summary>
    ''' Manejador del evento que cabe cuando el usuario hace click sobre el boton de aceptar
    ''' </summary>
    ''' <param name="sender">Apuntador al objeto que genero el evento</param>
    ''' <param name="e">Conjunto de parametros del evento</param>
    Private Sub Aceptar_Click(sender As Object, e As EventArgs) Handles Aceptar.Click
        On Error Resume Next 'Si se genera un error, continuar con la siguiente instruccion.
        SeCancelo = False 'Indica que el usuario acepto la rotacion.
        Me.Hide() 'Desaparece la ventana.
    End Sub

    ''' <summary>
    ''' Manejador del evento que cabe cuando el usuario mueve el Track para rotar arbitrariamente
    ''' </summary>
    ''' <param name="sender">Apuntador al objeto que genero el evento</param>
    ''' <param name="e">Conjunto de parametros del evento</param>
    Private Sub PropiedadAngulo_Scroll(sender As Object, e As EventArgs) Handles PropiedadAngulo.Scroll
        RefrescaImagen()
    End Sub
End Class
