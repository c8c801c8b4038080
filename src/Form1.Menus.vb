' Menu commands for an image editor whose working picture lives in the ImagenUsuario control.
' Almost every handler follows one pattern: it turns on On Error Resume Next, creates a helper
' (usually a Graficos instance, sometimes a dialog form), passes it either ImagenUsuario itself or
' ImagenUsuario.Image, and then closes the helper. Helpers that return an Image have their result
' assigned back to ImagenUsuario.Image; helpers that receive the control change the picture
' themselves. Commands that combine two pictures first load a chosen file into SubImagenUsuario.
' The color-keeping commands turn the user's pick into the RGB and HSL structures declared at the
' end and pass only its hue.
Partial Public Class Form1
    Inherits System.Windows.Forms.Form

    Private Sub MenuPegar_Click(sender As Object, e As EventArgs) Handles MenuPegar.Click
        ' Under On Error Resume Next, a statement that raises an error is skipped and the handler
        ' carries on with the next one. For example, if the clipboard image cannot be read, the
        ' size labels are still updated from whatever ImagenUsuario holds.
        On Error Resume Next
        ' When the clipboard holds text or nothing at all, the current picture and both labels
        ' stay as they are.
        If Clipboard.ContainsImage = True Then
            ImagenUsuario.Image = Clipboard.GetImage
            ' The size label uses the form "width x height" with no spaces: a 640 by 480 pasted
            ' image shows "640x480".
            PropiedadAnchoYAlto.Text = ImagenUsuario.Image.Width & "x" & ImagenUsuario.Image.Height
            ' The size is reset to "0 Bytes" because the pasted picture comes from the clipboard
            ' and not from a file on disk.
            PropiedadFileSizeLen.Text = "0 Bytes"
        End If
    End Sub

    Private Sub ImagenUsuario_Click(sender As Object, e As EventArgs)

    End Sub

    Private Sub LabelGrises_Click(sender As Object, e As EventArgs)

    End Sub

    Private Sub MenuCambiarValoresHSL_Click(sender As Object, e As EventArgs) Handles MenuCambiarValoresHSL.Click
        On Error Resume Next
        Dim DialogoHSL As New CambiarHSL
        ' The dialog receives the control itself, along with three zero arguments, so any change
        ' it makes lands directly on ImagenUsuario. The form is closed only after DameValoresHSL
        ' returns.
        DialogoHSL.DameValoresHSL(ImagenUsuario, 0, 0, 0)
        DialogoHSL.Close()
    End Sub

    Private Sub MenuRotacionArbitraria_Click(sender As Object, e As EventArgs) Handles MenuRotacionArbitraria.Click
        On Error Resume Next
        Dim DialogoRotacion As New RotacionArbitraria
        DialogoRotacion.DameRotacion(ImagenUsuario)
        DialogoRotacion.Close()
    End Sub

    Private Sub MenuRotar180_Click(sender As Object, e As EventArgs) Handles MenuRotar180.Click
        On Error Resume Next
        Dim DialogoRotar As New Graficos
        ' Two quarter turns add up to a half turn. The second call receives the image produced by
        ' the first, so both assignments are needed. Removing one of them would leave the picture
        ' rotated by only 90 degrees.
        ImagenUsuario.Image = DialogoRotar.Rotar90(ImagenUsuario.Image)
        ImagenUsuario.Image = DialogoRotar.Rotar90(ImagenUsuario.Image)
        DialogoRotar.Close()
    End Sub

    Private Sub MenuConvertirEscalaDeGrisesEnColor_Click(sender As Object, e As EventArgs) Handles MenuConvertirEscalaDeGrisesEnColor.Click
        On Error Resume Next
        Dim DialogoSuperFiltro As New CambioSuperFiltro
        DialogoSuperFiltro.DameImagenSuperFiltro(ImagenUsuario)
        DialogoSuperFiltro.Close()
    End Sub

    ''' <summary>
    ''' Performs the same steps as MenuFusionSegundaImagen_Click, for the Herramientas item.
    ''' </summary>
    Private Sub MenuFusionDe2Imagenes_Click(sender As Object, e As EventArgs) Handles MenuFusionDe2Imagenes.Click
        On Error Resume Next
        Dim DialogoAbrir As New OpenFileDialog
        DialogoAbrir.Title = "Abrir Archivo a Fusionar"
        DialogoAbrir.Filter = "Archivo de Imagen |*.jpg|Archivo de Imagen |*.jpeg|Archivo de Imagen |*.bmp"
        ' If the user cancels the file dialog, neither image is touched.
        If DialogoAbrir.ShowDialog = Windows.Forms.DialogResult.OK Then
            ' SubImagenUsuario serves as a holding area for the second picture. Because of On
            ' Error Resume Next, a bad or unreadable file does not stop the handler. Its error is
            ' caught only by the Err.Number check that follows.
            SubImagenUsuario.Load(DialogoAbrir.FileName)
            If Err.Number <> 0 Then
                ' The message box shows the error text, with the error number used as its title,
                ' and the merge is abandoned.
                MsgBox(Err.Description, MsgBoxStyle.Critical, Err.Number)
                Exit Sub
            End If
            Dim Fusion As New Graficos
            ' The merge only runs after the second image has loaded without error. Graficos
            ' receives both controls, so the merged result ends up in ImagenUsuario.
            Fusion.MezclarImagenes(ImagenUsuario, SubImagenUsuario, True)
            Fusion.Close()
        End If
    End Sub

    Private Sub MenuAclararImagen_Click(sender As Object, e As EventArgs) Handles MenuAclararImagen.Click
        On Error Resume Next
        Dim AclarandoColor As New Graficos
        ' The darken command below receives exactly the same arguments (16, 16, 16, True). The two
        ' items differ only in which Graficos method they call.
        AclarandoColor.AclararImagen(ImagenUsuario, 16, 16, 16, True)
        AclarandoColor.Close()
    End Sub

    Private Sub MenuOscurecerImagen_Click(sender As Object, e As EventArgs) Handles MenuOscurecerImagen.Click
        On Error Resume Next
        Dim OscureciendoColor As New Graficos
        OscureciendoColor.OscurecerImagen(ImagenUsuario, 16, 16, 16, True)
        OscureciendoColor.Close()
    End Sub

    Private Sub MenuBalancedeColores_Click(sender As Object, e As EventArgs) Handles MenuBalancedeColores.Click
        On Error Resume Next
        Dim BalancandoColor As New CambiarBalanceColores
        ' The balance dialog receives the control and writes its result into it. It is closed once
        ' DameImagenBalanceada returns.
        BalancandoColor.DameImagenBalanceada(ImagenUsuario)
        BalancandoColor.Close()
    End Sub

    Private Sub MenuRotar90GradosDerecha_Click(sender As Object, e As EventArgs) Handles MenuRotar90GradosDerecha.Click
        On Error Resume Next
        Dim Rotar As New Graficos
        ' Rotar90 takes an Image and returns a new Image, unlike most Graficos methods, which take
        ' the control. One call is used for the right turn; the 180 and left-turn items repeat it.
        ImagenUsuario.Image = Rotar.Rotar90(ImagenUsuario.Image)
        Rotar.Close()
    End Sub

    Private Sub MenuDuplicarSuperior_Click(sender As Object, e As EventArgs) Handles MenuDuplicarSuperior.Click
        On Error Resume Next
        Dim Duplicar As New Graficos
        ' Each of the four Duplicar methods receives the control but returns an Image. That return
        ' value replaces the current picture, so the assignment is what makes the change visible.
        ImagenUsuario.Image = Duplicar.DuplicarMitadSuperior(ImagenUsuario)
        Duplicar.Close()
    End Sub

    Private Sub MenuDuplicarInferior_Click(sender As Object, e As EventArgs) Handles MenuDuplicarInferior.Click
        On Error Resume Next
        Dim Duplicar As New Graficos
        ImagenUsuario.Image = Duplicar.DuplicarMitadInferior(ImagenUsuario)
        Duplicar.Close()
    End Sub

    Private Sub MenuDuplicarIzquierda_Click(sender As Object, e As EventArgs) Handles MenuDuplicarIzquierda.Click
        On Error Resume Next
        Dim Duplicar As New Graficos
        ImagenUsuario.Image = Duplicar.DuplicarMitadIzquierda(ImagenUsuario)
        Duplicar.Close()
    End Sub

    Private Sub MenuDuplicarDerecha_Click(sender As Object, e As EventArgs) Handles MenuDuplicarDerecha.Click
        On Error Resume Next
        Dim Duplicar As New Graficos
        ImagenUsuario.Image = Duplicar.DuplicarMitadDerecha(ImagenUsuario)
        Duplicar.Close()
    End Sub

    Private Sub MenuAbrirDirectorio_Click(sender As Object, e As EventArgs) Handles MenuAbrirDirectorio.Click
        On Error Resume Next
        Dim AbrirCarpeta As Graficos
        ' DialogoAbrirCarpeta is a dialog owned by the form. The Graficos helper is only created
        ' once a folder has been confirmed, so cancelling creates nothing.
        If DialogoAbrirCarpeta.ShowDialog = Windows.Forms.DialogResult.OK Then
            AbrirCarpeta = New Graficos
            ' The chosen folder path and the target control are handed to CreateImageOfDir, which
            ' produces the picture itself.
            AbrirCarpeta.CreateImageOfDir(ImagenUsuario, DialogoAbrirCarpeta.SelectedPath)
            AbrirCarpeta.Close()
        End If
    End Sub

    Private Sub MenuSalirPrograma_Click(sender As Object, e As EventArgs) Handles MenuSalirPrograma.Click
        On Error Resume Next
        ' In Visual Basic, a Nothing string and an empty string compare as equal. So the
        ' confirmation question only appears when ArchivoMaestro holds actual text; otherwise the
        ' form closes at once.
        If ArchivoMaestro <> vbNullString Then
            If MsgBox("¿Seguro que Quieres Salir del Programa?", MsgBoxStyle.YesNo, "¿Salir Ahora?") = MsgBoxResult.Yes Then
                ' The form closes only if the user answers Yes; answering No leaves the program
                ' open.
                Me.Close()
            End If
        Else
            Me.Close()
        End If
    End Sub

    Private Sub ImagenUsuario_DragDrop(sender As Object, e As DragEventArgs)

    End Sub

    Private Sub PropiedadesImagen_Enter(sender As Object, e As EventArgs)

    End Sub

    Private Sub MenuRotar90Izquierda_Click(sender As Object, e As EventArgs) Handles MenuRotar90Izquierda.Click
        On Error Resume Next
        Dim Rotar As New Graficos
        ' Three quarter turns in the same direction as the right-turn item come to a single
        ' quarter turn the other way. Each call feeds on the previous result.
        ImagenUsuario.Image = Rotar.Rotar90(ImagenUsuario.Image)
        ImagenUsuario.Image = Rotar.Rotar90(ImagenUsuario.Image)
        ImagenUsuario.Image = Rotar.Rotar90(ImagenUsuario.Image)
        Rotar.Close()
    End Sub

    Private Sub MenuConvertirColoraGrisesReal_Click(sender As Object, e As EventArgs)
        On Error Resume Next
        Dim ConvertirGrises As New Graficos
        ConvertirGrises.ConvertirAGrisesReal(ImagenUsuario)
        ConvertirGrises.Close()
    End Sub

    Private Sub MenuHacerZoom_Click(sender As Object, e As EventArgs) Handles MenuHacerZoom.Click
        On Error Resume Next
        Dim Pasa As Boolean
        Dim NuevoAncho As Integer = 0
        Dim NuevoAlto As Integer = 0
        Dim PasaTamano As New CambiandoTamano
        ' If no picture is loaded, reading Width raises an error that is skipped, and so does
        ' reading Height. Both sizes then stay at 0 when they are handed to the size dialog.
        NuevoAncho = ImagenUsuario.Image.Width
        NuevoAlto = ImagenUsuario.Image.Height
        ' The current width and height are passed in along with the dialog title. The Boolean
        ' result decides whether anything is applied. The NuevoAncho and NuevoAlto used afterwards
        ' are whatever those variables hold once the call returns.
        Pasa = PasaTamano.DameAnchoYAlto(NuevoAncho, NuevoAlto, "Hacer Zoom a la Imagen")
        If Pasa = True Then
            Dim HaciendoZoom As New Graficos
            ' RecortarExteriores works on the control directly and returns nothing, so the label
            ' must be refreshed afterwards from the control's new Image.
            HaciendoZoom.RecortarExteriores(ImagenUsuario, NuevoAncho, NuevoAlto)
            PropiedadAnchoYAlto.Text = ImagenUsuario.Image.Width & "x" & ImagenUsuario.Image.Height
            HaciendoZoom.Close()
        End If
        ' The size dialog is closed whether or not the user accepted.
        PasaTamano.Close()
    End Sub

    Private Sub MenuCambiarTamano_Click(sender As Object, e As EventArgs) Handles MenuCambiarTamano.Click
        On Error Resume Next
        Dim Pasa As Boolean
        Dim NuevoAncho As Integer = 0
        Dim NuevoAlto As Integer = 0
        Dim PasaTamano As New CambiandoTamano
        NuevoAncho = ImagenUsuario.Image.Width
        NuevoAlto = ImagenUsuario.Image.Height
        Pasa = PasaTamano.DameAnchoYAlto(NuevoAncho, NuevoAlto, "Cambiar de Tamaño")
        If Pasa = True Then
            Dim CambiandoTamano As New Graficos
            ' Unlike zoom, resizing gets back a new Image and assigns it. The label then reads the
            ' size of that new image; for example, accepting 320 by 240 shows "320x240".
            ImagenUsuario.Image = CambiandoTamano.CambiarTamano(ImagenUsuario.Image, NuevoAncho, NuevoAlto)
            PropiedadAnchoYAlto.Text = ImagenUsuario.Image.Width & "x" & ImagenUsuario.Image.Height
            CambiandoTamano.Close()
        End If
        PasaTamano.Close()
    End Sub

    Private Sub MenuFusionSegundaImagen_Click(sender As Object, e As EventArgs) Handles MenuFusionSegundaImagen.Click
        On Error Resume Next
        Dim DialogoAbrir As New OpenFileDialog
        DialogoAbrir.Title = "Abrir Archivo a Fusionar"
        DialogoAbrir.Filter = "Archivo de Imagen |*.jpg|Archivo de Imagen |*.jpeg|Archivo de Imagen |*.bmp"
        If DialogoAbrir.ShowDialog = Windows.Forms.DialogResult.OK Then
            ' The loaded file stays in SubImagenUsuario after the merge, until another command
            ' loads a different file into it.
            SubImagenUsuario.Load(DialogoAbrir.FileName)
            If Err.Number <> 0 Then
                MsgBox(Err.Description, MsgBoxStyle.Critical, Err.Number)
                Exit Sub
            End If
            Dim Fusion As New Graficos
            Fusion.MezclarImagenes(ImagenUsuario, SubImagenUsuario, True)
            Fusion.Close()
        End If
    End Sub

    Private Sub MenuConvertirGrisesEstandar_Click(sender As Object, e As EventArgs) Handles MenuConvertirGrisesEstandar.Click
        On Error Resume Next
        Dim CambiarGris As New Graficos
        ' The gray conversions in this group all receive the control and change its picture in
        ' place, so nothing is assigned back here.
        CambiarGris.ConvertirAGrises(ImagenUsuario)
        CambiarGris.Close()
    End Sub

    Private Sub MenuIluminaciónRGB33_Click(sender As Object, e As EventArgs) Handles MenuIluminaciónRGB33.Click
        On Error Resume Next
        Dim CambiarGris As New Graficos
        CambiarGris.ConvertirColorAGrisDePol(ImagenUsuario)
        CambiarGris.Close()
    End Sub

    Private Sub MenuEfectoFotoCopia_Click(sender As Object, e As EventArgs) Handles MenuEfectoFotoCopia.Click
        On Error Resume Next
        Dim ConvertirAEfecto As New Graficos
        ' Like most of the single-picture effects, this call passes True as its last argument.
        ConvertirAEfecto.ConvertirColorRGBABlancosYNegros(ImagenUsuario, True)
        ConvertirAEfecto.Close()
    End Sub

    Private Sub MenuEfectoFotoSepia_Click(sender As Object, e As EventArgs) Handles MenuEfectoFotoSepia.Click
        On Error Resume Next
        Dim ConvertirAEfecto As New Graficos
        ConvertirAEfecto.ConvertirColorRGBASepia(ImagenUsuario, True)
        ConvertirAEfecto.Close()
    End Sub

    Private Sub MenuConvertirAGrisesInicioAzul_Click(sender As Object, e As EventArgs) Handles MenuConvertirAGrisesInicioAzul.Click
        On Error Resume Next
        Dim ConvertirGris As New Graficos
        ConvertirGris.ConvertirColorAGrisesInicioAzul(ImagenUsuario)
        ConvertirGris.Close()
    End Sub

    Private Sub Menu8Colores_Click(sender As Object, e As EventArgs) Handles Menu8Colores.Click
        On Error Resume Next
        Dim ConvertirGris As New Graficos
        ConvertirGris.ConvertirGrisColorHSL(ImagenUsuario, True)
        ConvertirGris.Close()
    End Sub

    Private Sub Menu4Colores_Click(sender As Object, e As EventArgs) Handles Menu4Colores.Click
        On Error Resume Next
        Dim ConvertirGris As New Graficos
        ConvertirGris.ConvertirGrisColorHSLFina(ImagenUsuario, True)
        ConvertirGris.Close()
    End Sub

    Private Sub Menu2Colores_Click(sender As Object, e As EventArgs) Handles Menu2Colores.Click
        On Error Resume Next
        Dim ConvertirGris As New Graficos
        ConvertirGris.ConvertirGrisColorRGB256Colores(ImagenUsuario, True)
        ConvertirGris.Close()
    End Sub

    Private Sub MenuSoloTono_Click(sender As Object, e As EventArgs) Handles MenuSoloTono.Click
        On Error Resume Next
        Dim ConvertirGris As New Graficos
        ConvertirGris.ConvertirGrisColorHSLSoloTono(ImagenUsuario, True)
        ConvertirGris.Close()
    End Sub

    Private Sub MenuTodoAEscalaDeGrisesMenos1Color_Click(sender As Object, e As EventArgs) Handles MenuTodoAEscalaDeGrisesMenos1Color.Click
        On Error Resume Next
        Dim ConvertirGris As New Graficos
        Dim NuevoRGB As RGB
        Dim NuevoHSL As HSL
        If DialogoColor.ShowDialog = Windows.Forms.DialogResult.OK Then
            ' Only the red, green and blue bytes of the chosen color are copied, so its alpha
            ' value is dropped. DialogoColor is reused between calls, so it reopens on the last
            ' color picked.
            NuevoRGB = New RGB(DialogoColor.Color.R, DialogoColor.Color.G, DialogoColor.Color.B)
            ' Only the hue H of the converted color reaches Graficos; its saturation and lightness
            ' are not used by any of these three commands.
            NuevoHSL = RGBToHSLNew(NuevoRGB)
            ' This item and MenuAislamientoDeColorPorBlanco call the same method with the same
            ' hue. They differ only in the last two Booleans: False, False here, and True, True
            ' there.
            ConvertirGris.ConvertirGrisesyConservarUnColorHSL(ImagenUsuario, NuevoHSL.H, True, False, False)
        End If
        ConvertirGris.Close()
    End Sub

    Private Sub MenuUnColorAEscalaDeGrises_Click(sender As Object, e As EventArgs) Handles MenuUnColorAEscalaDeGrises.Click
        On Error Resume Next
        Dim ConvertirGris As New Graficos
        Dim NuevoRGB As RGB
        Dim NuevoHSL As HSL
        If DialogoColor.ShowDialog = Windows.Forms.DialogResult.OK Then
            NuevoRGB = New RGB(DialogoColor.Color.R, DialogoColor.Color.G, DialogoColor.Color.B)
            NuevoHSL = RGBToHSLNew(NuevoRGB)
            ' This item uses a different Graficos method from its two neighbors, with the flag
            ' pattern True, True, False.
            ConvertirGris.ConvertirUnColorRGBAGrises(ImagenUsuario, NuevoHSL.H, True, True, False)
        End If
        ConvertirGris.Close()
    End Sub

    Private Sub MenuAislamientoDeColorPorBlanco_Click(sender As Object, e As EventArgs) Handles MenuAislamientoDeColorPorBlanco.Click
        On Error Resume Next
        Dim ConvertirGris As New Graficos
        Dim NuevoRGB As RGB
        Dim NuevoHSL As HSL
        If DialogoColor.ShowDialog = Windows.Forms.DialogResult.OK Then
            NuevoRGB = New RGB(DialogoColor.Color.R, DialogoColor.Color.G, DialogoColor.Color.B)
            NuevoHSL = RGBToHSLNew(NuevoRGB)
            ConvertirGris.ConvertirGrisesyConservarUnColorHSL(ImagenUsuario, NuevoHSL.H, True, True, True)
        End If
        ConvertirGris.Close()
    End Sub

    Private Sub MenuRealzarColores_Click(sender As Object, e As EventArgs) Handles MenuRealzarColores.Click
        On Error Resume Next
        Dim ConvertirAEfecto As New Graficos
        ConvertirAEfecto.RealzarColores(ImagenUsuario)
        ConvertirAEfecto.Close()
    End Sub

    Private Sub MenuAbrirconPaint_Click(sender As Object, e As EventArgs) Handles MenuAbrirconPaint.Click
        On Error Resume Next
        ' The whole job is left to RularenPaint. Any error that escapes that routine is discarded
        ' by this handler's On Error Resume Next.
        RularenPaint()
    End Sub

    Private Sub MenuAbrirPaint_Click(sender As Object, e As EventArgs) Handles MenuAbrirPaint.Click
        On Error Resume Next
        ' The whole job is left to RulaElPaint, with its errors ignored in the same way.
        RulaElPaint()
    End Sub

    Private Sub MenuDegradadoDelColor_Click(sender As Object, e As EventArgs) Handles MenuDegradadoDelColor.Click
        On Error Resume Next
        Dim ConvertirAEfecto As New Graficos
        ConvertirAEfecto.ConvertirDegradadoDelColor(ImagenUsuario, True)
        ConvertirAEfecto.Close()
    End Sub

    Private Sub MenuDistorsiónDeImagen_Click(sender As Object, e As EventArgs) Handles MenuDistorsiónDeImagen.Click
        On Error Resume Next
        Dim ConvertirAEfecto As New Graficos
        ' This item calls ConvertirImagenNocturna, whatever the menu name suggests.
        ConvertirAEfecto.ConvertirImagenNocturna(ImagenUsuario, True)
        ConvertirAEfecto.Close()
    End Sub

    Private Sub MenuImagenPasion_Click(sender As Object, e As EventArgs) Handles MenuImagenPasion.Click
        On Error Resume Next
        Dim ConvertirAEfecto As New Graficos
        ConvertirAEfecto.ConvertirImagenPasion(ImagenUsuario, True)
        ConvertirAEfecto.Close()
    End Sub

    Private Sub MenuImagenSelvatica_Click(sender As Object, e As EventArgs) Handles MenuImagenSelvatica.Click
        On Error Resume Next
        Dim ConvertirAEfecto As New Graficos
        ConvertirAEfecto.ConvertirImagenSelvatica(ImagenUsuario, True)
        ConvertirAEfecto.Close()
    End Sub

    Private Sub MenuHerramientas_Click(sender As Object, e As EventArgs)

    End Sub

    Private Sub MenuColorizacionEspecial_Click(sender As Object, e As EventArgs) Handles MenuColorizacionEspecial.Click
        On Error Resume Next
        Dim ConvertirAEfecto As New Graficos
        ' ColorizacionEspecial receives only the control, with no flag argument.
        ConvertirAEfecto.ColorizacionEspecial(ImagenUsuario)
        ConvertirAEfecto.Close()
    End Sub

    Private Sub MenuGrisesDesdeTonoHSL_Click(sender As Object, e As EventArgs) Handles MenuGrisesDesdeTonoHSL.Click
        On Error Resume Next
        Dim CambiarGris As New Graficos
        CambiarGris.ConvertirColorAGrisesDesdeTonoHSL(ImagenUsuario)
        CambiarGris.Close()
    End Sub

    Private Sub MenuFotoCopiaBlancosyNegros_Click(sender As Object, e As EventArgs) Handles MenuFotoCopiaBlancosyNegros.Click
        On Error Resume Next
        Dim CambiarGris As New Graficos
        CambiarGris.ConvertirFotoCopiaBlancoYNegro(ImagenUsuario)
        CambiarGris.Close()
    End Sub

    Private Sub MenuEspecialBGRMetodoPol_Click(sender As Object, e As EventArgs) Handles MenuEspecialBGRMetodoPelleno.Click
        On Error Resume Next
        Dim CambiarGris As New Graficos
        ' The handler is attached to MenuEspecialBGRMetodoPelleno through its Handles clause, even
        ' though the procedure name differs.
        CambiarGris.ConvertirColorAGrisesBGR(ImagenUsuario)
        CambiarGris.Close()
    End Sub

    Private Sub AcercaDeToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles AcercaDeToolStripMenuItem.Click
        On Error Resume Next
        Dim DialogoAcercade As New Acercade
        ' ShowDialog blocks until the About window is dismissed.
        DialogoAcercade.ShowDialog()
        DialogoAcercade.Close()
        ' A form shown with ShowDialog is not disposed when it closes, so Dispose is called here
        ' to release it.
        DialogoAcercade.Dispose()
    End Sub

    Private Sub MenuCrearMarco_Click(sender As Object, e As EventArgs) Handles MenuCrearMarco.Click
        On Error Resume Next
        ' A new ColorDialog is created on each use, so it always opens on its default color rather
        ' than the last choice made.
        Dim CambiarColor As New ColorDialog
        Dim CrearMarco As Graficos
        If CambiarColor.ShowDialog = Windows.Forms.DialogResult.OK Then
            CrearMarco = New Graficos
            ' The two Booleans select which sides get the frame. The full frame passes True, True;
            ' the horizontal frame passes True, False; the vertical frame passes False, True.
            CrearMarco.CrearMarcoVentana(ImagenUsuario, CambiarColor.Color, True, True)
            CrearMarco.Close()
        End If
    End Sub

    Private Sub MenuCrearSeparacionHorizontal_Click(sender As Object, e As EventArgs) Handles MenuCrearSeparacionHorizontal.Click
        On Error Resume Next
        Dim CambiarColor As New ColorDialog
        Dim CrearMarco As Graficos
        If CambiarColor.ShowDialog = Windows.Forms.DialogResult.OK Then
            CrearMarco = New Graficos
            ' The separation commands take only the control and the chosen color, with no flags.
            CrearMarco.CrearVentanasHorizontal(ImagenUsuario, CambiarColor.Color)
            CrearMarco.Close()
        End If
    End Sub

    Private Sub MenuCrearSeparacionVertical_Click(sender As Object, e As EventArgs) Handles MenuCrearSeparacionVertical.Click
        On Error Resume Next
        Dim CambiarColor As New ColorDialog
        Dim CrearMarco As Graficos
        If CambiarColor.ShowDialog = Windows.Forms.DialogResult.OK Then
            CrearMarco = New Graficos
            CrearMarco.CrearVentanasVertical(ImagenUsuario, CambiarColor.Color)
            CrearMarco.Close()
        End If
    End Sub

    Private Sub MenuCrearSeparacionHorizontalYVertical_Click(sender As Object, e As EventArgs) Handles MenuCrearSeparacionHorizontalYVertical.Click
        On Error Resume Next
        Dim CambiarColor As New ColorDialog
        Dim CrearMarco As Graficos
        If CambiarColor.ShowDialog = Windows.Forms.DialogResult.OK Then
            CrearMarco = New Graficos
            CrearMarco.CrearVentanasHorizontalyVertical(ImagenUsuario, CambiarColor.Color)
            CrearMarco.Close()
        End If
    End Sub

    Private Sub MenuMonoCromo_Click(sender As Object, e As EventArgs) Handles MenuMonoCromo.Click
        On Error Resume Next
        Dim ConvertirGrises As New Graficos
        ' ConvertirMonoCromo receives only the control.
        ConvertirGrises.ConvertirMonoCromo(ImagenUsuario)
        ConvertirGrises.Close()
    End Sub

    Private Sub MenuNuevaVentanaApp_Click(sender As Object, e As EventArgs) Handles MenuNuevaVentanaApp.Click
        On Error Resume Next
        ' Opening another window is left entirely to RulaMe.
        RulaMe()
    End Sub

    Private Sub MenuAbrirTodoBlanco_Click(sender As Object, e As EventArgs) Handles MenuAbrirTodoBlanco.Click
        On Error Resume Next
        Dim TodoBlanco As New Graficos
        ' The picture starts from a clone of the BlancoPredeterminado image. Cloning means the
        ' conversion that follows cannot alter the template.
        ImagenUsuario.Image = BlancoPredeterminado.Image.Clone
        TodoBlanco.ConvertirTodoBlanco(ImagenUsuario)
        TodoBlanco.Close()
    End Sub

    Private Sub MenuAbrirTodoNegro_Click(sender As Object, e As EventArgs) Handles MenuAbrirTodoNegro.Click
        On Error Resume Next
        Dim TodoNegro As New Graficos
        ' The black canvas starts from the same white template as the white command, and is then
        ' converted by ConvertirTodoNegro.
        ImagenUsuario.Image = BlancoPredeterminado.Image.Clone
        TodoNegro.ConvertirTodoNegro(ImagenUsuario)
        TodoNegro.Close()
    End Sub

    Private Sub MenuGrisRealCompresion_Click(sender As Object, e As EventArgs) Handles MenuGrisRealCompresion.Click
        On Error Resume Next
        Dim GrisNuevo As New Graficos
        ' This item and MenuGrisStandarPelleno below both take only the control. They differ only
        ' in which Establecer method they call.
        GrisNuevo.EstablecerGrisesEspecialesReales(ImagenUsuario)
        GrisNuevo.Close()
    End Sub

    Private Sub MenuGrisStandarPol_Click(sender As Object, e As EventArgs) Handles MenuGrisStandarPelleno.Click
        On Error Resume Next
        Dim GrisNuevo As New Graficos
        GrisNuevo.EstablecerGrisesEspeciales(ImagenUsuario)
        GrisNuevo.Close()
    End Sub

    Private Sub MenuColorizacion_Click(sender As Object, e As EventArgs) Handles MenuColorizacion.Click

    End Sub

    Private Sub MenuInversos_Click(sender As Object, e As EventArgs) Handles MenuInversos.Click

    End Sub

    Private Sub MenuNegativoNormal_Click(sender As Object, e As EventArgs) Handles MenuNegativoNormal.Click
        On Error Resume Next
        Dim Negativo As New Graficos
        ' The three Booleans are chosen per menu item. The normal negative passes all True; the
        ' Rojo item sets only the first, Verde only the second, and Azul only the third.
        Negativo.ConvertirNegativo(ImagenUsuario, True, True, True)
        Negativo.Close()
    End Sub

    Private Sub MenuNegativoRojo_Click(sender As Object, e As EventArgs) Handles MenuNegativoRojo.Click
        On Error Resume Next
        Dim Negativo As New Graficos
        Negativo.ConvertirNegativo(ImagenUsuario, True, False, False)
        Negativo.Close()
    End Sub

    Private Sub MenuNegativoVerde_Click(sender As Object, e As EventArgs) Handles MenuNegativoVerde.Click
        On Error Resume Next
        Dim Negativo As New Graficos
        Negativo.ConvertirNegativo(ImagenUsuario, False, True, False)
        Negativo.Close()
    End Sub

    Private Sub MenuNegativoAzul_Click(sender As Object, e As EventArgs) Handles MenuNegativoAzul.Click
        On Error Resume Next
        Dim Negativo As New Graficos
        Negativo.ConvertirNegativo(ImagenUsuario, False, False, True)
        Negativo.Close()
    End Sub

    Private Sub MenuInvertirBlancosYNegros_Click(sender As Object, e As EventArgs) Handles MenuInvertirBlancosYNegros.Click
        On Error Resume Next
        Dim Negativo As New Graficos
        ' The black-and-white inversion uses its own method, which takes no flags.
        Negativo.ConvertirNegativoBlancosYNegros(ImagenUsuario)
        Negativo.Close()
    End Sub

    Private Sub ToolStripMenuItem21_Click(sender As Object, e As EventArgs) Handles ToolStripMenuItem21.Click

    End Sub

    Private Sub MenuUnirElParHorizontal_Click(sender As Object, e As EventArgs) Handles MenuUnirElParHorizontal.Click
        On Error Resume Next
        Dim DialogoAbrir As New OpenFileDialog
        DialogoAbrir.Title = "Abrir Archivo Para Unir Media Parte"
        DialogoAbrir.Filter = "Archivo de Imagen |*.jpg|Archivo de Imagen |*.jpeg|Archivo de Imagen |*.bmp"
        If DialogoAbrir.ShowDialog = Windows.Forms.DialogResult.OK Then
            ' The second picture is loaded and checked exactly as in the merge commands before it
            ' is joined to the first.
            SubImagenUsuario.Load(DialogoAbrir.FileName)
            If Err.Number <> 0 Then
                MsgBox(Err.Description, MsgBoxStyle.Critical, Err.Number)
                Exit Sub
            End If
            Dim UnirImagenes As New Graficos
            ' Graficos receives both controls, and the joined result is applied to ImagenUsuario.
            UnirImagenes.UnirImagenesHorizontal(ImagenUsuario, SubImagenUsuario, True)
            UnirImagenes.Close()
        End If
    End Sub

    Private Sub MenuUnirElPar_Click(sender As Object, e As EventArgs) Handles MenuUnirElPar.Click

    End Sub

    Private Sub MenuUnirElParVertical_Click(sender As Object, e As EventArgs) Handles MenuUnirElParVertical.Click
        On Error Resume Next
        Dim DialogoAbrir As New OpenFileDialog
        DialogoAbrir.Title = "Abrir Archivo Para Unir Media Parte"
        DialogoAbrir.Filter = "Archivo de Imagen |*.jpg|Archivo de Imagen |*.jpeg|Archivo de Imagen |*.bmp"
        If DialogoAbrir.ShowDialog = Windows.Forms.DialogResult.OK Then
            SubImagenUsuario.Load(DialogoAbrir.FileName)
            If Err.Number <> 0 Then
                MsgBox(Err.Description, MsgBoxStyle.Critical, Err.Number)
                Exit Sub
            End If
            Dim UnirImagenes As New Graficos
            ' The vertical join differs from the horizontal one only in the method called,
            ' UnirImagenesVertical.
            UnirImagenes.UnirImagenesVertical(ImagenUsuario, SubImagenUsuario, True)
            UnirImagenes.Close()
        End If
    End Sub

    Private Sub MenuCrearMarcoHorizontal_Click(sender As Object, e As EventArgs) Handles MenuCrearMarcoHorizontal.Click
        On Error Resume Next
        Dim CambiarColor As New ColorDialog
        Dim CrearMarco As Graficos
        If CambiarColor.ShowDialog = Windows.Forms.DialogResult.OK Then
            CrearMarco = New Graficos
            ' Only the first side flag is True, so this frame is the horizontal-only form of
            ' CrearMarcoVentana.
            CrearMarco.CrearMarcoVentana(ImagenUsuario, CambiarColor.Color, True, False)
            CrearMarco.Close()
        End If
    End Sub

    Private Sub MenuCrearMarcoVertical_Click(sender As Object, e As EventArgs) Handles MenuCrearMarcoVertical.Click
        On Error Resume Next
        Dim CambiarColor As New ColorDialog
        Dim CrearMarco As Graficos
        If CambiarColor.ShowDialog = Windows.Forms.DialogResult.OK Then
            CrearMarco = New Graficos
            ' Only the second side flag is True, so this frame is the vertical-only form.
            CrearMarco.CrearMarcoVentana(ImagenUsuario, CambiarColor.Color, False, True)
            CrearMarco.Close()
        End If
    End Sub

    'Uso de Tipos de Datos Estructurados
    Public Structure RGB
        ''' <summary>
        ''' Each channel is a Byte, so every stored value is limited to 0 through 255. Assigning a
        ''' larger number through the constructor or the setters fails the conversion instead of
        ''' wrapping around.
        ''' </summary>
        Private _r As Byte
        Private _g As Byte
        Private _b As Byte
        ''' <summary>
        ''' The channels are filled in the order red, green, blue. This matches how the color
        ''' handlers build the structure from DialogoColor.Color.
        ''' </summary>
        Public Sub New(ByVal r As Byte, ByVal g As Byte, ByVal b As Byte)
            _r = r
            _g = g
            _b = b
        End Sub
        ''' <summary>
        ''' Sets or gets the byte value for red.
        ''' </summary>
        Public Property R() As Byte
            Get
                Return _r
            End Get
            Set(ByVal Value As Byte)
                _r = Value
            End Set
        End Property
        ''' <summary>
        ''' Sets or gets the byte value for green.
        ''' </summary>
        Public Property G() As Byte
            Get
                Return _g
            End Get
            Set(ByVal Value As Byte)
                _g = Value
            End Set
        End Property
        ''' <summary>
        ''' Sets or gets the byte value for blue.
        ''' </summary>
        Public Property B() As Byte
            Get
                Return _b
            End Get
            Set(ByVal Value As Byte)
                _b = Value
            End Set
        End Property
        ''' <summary>
        ''' Determines whether a RGB value is the same as another.
        ''' </summary>
        Public Function Equals(ByVal rgb As RGB) As Boolean
            ' All three channels must match exactly. This overload takes an RGB; a call with an
            ' Object argument still goes to the inherited ValueType.Equals.
            Return (Me.R = rgb.R) AndAlso (Me.G = rgb.G) AndAlso (Me.B = rgb.B)
        End Function
    End Structure

    Public Structure HSL
        ''' <summary>
        ''' The hue is stored as a whole number, while saturation and lightness are Single. Any
        ''' fractional hue is lost when the value is stored.
        ''' </summary>
        Private _h As Integer
        Private _s As Single
        Private _l As Single
        ''' <summary>
        ''' The values are stored exactly as given, with no range checks or normalization.
        ''' </summary>
        Public Sub New(ByVal h As Integer, ByVal s As Single, ByVal l As Single)
            _h = h
            _s = s
            _l = l
        End Sub
        ''' <summary>
        ''' Sets or gets the hue.
        ''' </summary>
        Public Property H() As Integer
            Get
                Return _h
            End Get
            Set(ByVal Value As Integer)
                _h = Value
            End Set
        End Property
        ''' <summary>
        ''' Sets or gets the saturation.
        ''' </summary>
        Public Property S() As Single
            Get
                Return _s
            End Get
            Set(ByVal Value As Single)
                _s = Value
            End Set
        End Property
        ''' <summary>
        ''' Sets or gets the luminance.
        ''' </summary>
        Public Property L() As Single
            Get
                Return _l
            End Get
            Set(ByVal Value As Single)
                _l = Value
            End Set
        End Property
        ''' <summary>
        ''' Determines whether a HSL value is the same as another.
        ''' </summary>
        Public Function Equals(ByVal hsl As HSL) As Boolean
            ' Saturation and lightness are compared as exact Single values. Two colors computed by
            ' different arithmetic can therefore be unequal even when they print the same.
            Return (Me.H = hsl.H) AndAlso (Me.S = hsl.S) AndAlso (Me.L = hsl.L)
        End Function
    End Structure

    ''' <summary>
    ''' Each of the eight members has its number written out, 0 through 7. Reordering the lines does
    ''' not change any value, but renumbering one does.
    ''' </summary>
    Public Enum ListColorsToIgnore
        IgnoreBlack = 0
        IgnoreBlue = 1
        IgnoreMagenta = 2
        IgnoreRed = 3
        IgnoreYellow = 4
        IgnoreGreen = 5
        IgnoreCyan = 6
        IgnoreWhite = 7
    End Enum

End Class
