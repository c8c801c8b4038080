' Menu click handlers for the main image window, plus three small types used by the colour code.
' Most handlers follow one pattern: create a Graficos instance, call one of its methods on the
' ImagenUsuario picture box, then call Close on it. Handlers that need a target colour first show
' a colour dialog and do the work only when the user confirms. The hue-based handlers turn the
' chosen colour into the RGB structure, convert it to HSL with RGBToHSLNew, and pass only the hue
' on. Each handler with a body starts with On Error Resume Next, so a failing step is skipped and
' the next statement still runs.
Partial Public Class Form1
    Inherits Form

    ''' <summary>
    ''' The True argument is passed straight through to Graficos, and its meaning is set by
    ''' ConvertirColorRGBABlancosYNegros. The sepia, HSL and photo-effect handlers below pass the
    ''' same flag.
    ''' </summary>
    Private Sub MenuEfectoFotoCopia_Click(sender As Object, e As EventArgs) Handles MenuEfectoFotoCopia.Click
        ' With Resume Next, a runtime error inside the conversion, such as ImagenUsuario having no
        ' image, skips to g.Close(). The error never reaches the user.
        On Error Resume Next
        Dim g As New Graficos
        g.ConvertirColorRGBABlancosYNegros(ImagenUsuario, True)
        g.Close()
    End Sub

    Private Sub MenuEfectoFotoSepia_Click(sender As Object, e As EventArgs) Handles MenuEfectoFotoSepia.Click
        On Error Resume Next
        Dim g As New Graficos
        g.ConvertirColorRGBASepia(ImagenUsuario, True)
        g.Close()
    End Sub

    Private Sub MenuEfectoNegativo_Click(sender As Object, e As EventArgs) Handles MenuEfectoNegativo.Click
        On Error Resume Next
        Dim g As New Graficos
        g.ConvertirNegativo(ImagenUsuario)
        g.Close()
    End Sub

    Private Sub MenuConvertirAGrisesInicioAzul_Click(sender As Object, e As EventArgs) Handles MenuConvertirAGrisesInicioAzul.Click
        On Error Resume Next
        Dim g As New Graficos
        g.ConvertirColorAGrisesInicioAzul(ImagenUsuario)
        g.Close()
    End Sub

    Private Sub Menu8Colores_Click(sender As Object, e As EventArgs) Handles Menu8Colores.Click
        On Error Resume Next
        Dim g As New Graficos
        g.ConvertirGrisColorHSL(ImagenUsuario, True)
        g.Close()
    End Sub

    Private Sub Menu4Colores_Click(sender As Object, e As EventArgs) Handles Menu4Colores.Click
        On Error Resume Next
        Dim g As New Graficos
        g.ConvertirGrisColorHSLFina(ImagenUsuario, True)
        g.Close()
    End Sub

    Private Sub Menu2Colores_Click(sender As Object, e As EventArgs) Handles Menu2Colores.Click
        On Error Resume Next
        Dim g As New Graficos
        g.ConvertirGrisColorHSL2Colores(ImagenUsuario, True)
        g.Close()
    End Sub

    Private Sub MenuSoloTono_Click(sender As Object, e As EventArgs) Handles MenuSoloTono.Click
        On Error Resume Next
        Dim g As New Graficos
        g.ConvertirGrisColorHSLSoloTono(ImagenUsuario, True)
        g.Close()
    End Sub

    Private Sub MenuTodoAEscalaDeGrisesMenos1Color_Click(sender As Object, e As EventArgs) Handles MenuTodoAEscalaDeGrisesMenos1Color.Click
        On Error Resume Next
        Dim g As New Graficos
        Dim Color As New Color
        Color = Color.Black
        ' DialogoColor is a form-level dialog, so it opens showing the colour picked on its last
        ' use. Cancelling skips the conversion, but g was created before the dialog and is still
        ' closed at the end.
        If DialogoColor.ShowDialog = DialogResult.OK Then
            ' Only R, G and B are copied from the dialog colour. Alpha is dropped because the RGB
            ' structure has no field for it.
            Dim colorRgb As RGB = New RGB(DialogoColor.Color.R, DialogoColor.Color.G, DialogoColor.Color.B)
            Dim colorHsl As HSL = RGBToHSLNew(colorRgb)
            ' Only the hue reaches Graficos, so any two colours with the same H are handled alike
            ' here, whatever their saturation or lightness. This item and
            ' MenuAislamientoDeColorPorBlanco call the same method; they differ only in the last
            ' two flags, False, False here and True, True there.
            g.ConvertirGrisesyConservarUnColorHSL(ImagenUsuario, colorHsl.H, True, False, False)
        End If
        g.Close()
    End Sub

    Private Sub MenuUnColorAEscalaDeGrises_Click(sender As Object, e As EventArgs) Handles MenuUnColorAEscalaDeGrises.Click
        On Error Resume Next
        Dim g As New Graficos
        Dim Color As New Color
        Color = Color.Black
        If DialogoColor.ShowDialog = DialogResult.OK Then
            Dim colorRgb As RGB = New RGB(DialogoColor.Color.R, DialogoColor.Color.G, DialogoColor.Color.B)
            Dim colorHsl As HSL = RGBToHSLNew(colorRgb)
            ' This uses a different Graficos method from the neighbouring hue handlers. It takes
            ' the same hue and the flag pattern True, True, False.
            g.ConvertirUnColorRGBAGrises(ImagenUsuario, colorHsl.H, True, True, False)
        End If
        g.Close()
    End Sub

    Private Sub MenuAislamientoDeColorPorBlanco_Click(sender As Object, e As EventArgs) Handles MenuAislamientoDeColorPorBlanco.Click
        On Error Resume Next
        Dim g As New Graficos
        Dim Color As New Color
        Color = Color.Black
        If DialogoColor.ShowDialog = DialogResult.OK Then
            Dim colorRgb As RGB = New RGB(DialogoColor.Color.R, DialogoColor.Color.G, DialogoColor.Color.B)
            Dim colorHsl As HSL = RGBToHSLNew(colorRgb)
            g.ConvertirGrisesyConservarUnColorHSL(ImagenUsuario, colorHsl.H, True, True, True)
        End If
        g.Close()
    End Sub

    Private Sub MenuRealzarColores_Click(sender As Object, e As EventArgs) Handles MenuRealzarColores.Click
        On Error Resume Next
        Dim g As New Graficos
        g.RealzarColores(ImagenUsuario)
        g.Close()
    End Sub

    ''' <summary>
    ''' A value type that holds one 8-bit value per channel. The Byte type limits each channel to 0
    ''' through 255, so values from outside must fit that range before they reach the constructor.
    ''' Copies are independent, because assigning an RGB copies all three fields.
    ''' </summary>
    Public Structure RGB
        Private _r As Byte
        Private _g As Byte
        Private _b As Byte
        Public Sub New(r As Byte, g As Byte, b As Byte)
            _r = r
            _g = g
            _b = b
        End Sub
        Public Property R() As Byte
            Get
                Return _r
            End Get
            Set(value As Byte)
                _r = value
            End Set
        End Property
        Public Property G() As Byte
            Get
                Return _g
            End Get
            Set(value As Byte)
                _g = value
            End Set
        End Property
        Public Property B() As Byte
            Get
                Return _b
            End Get
            Set(value As Byte)
                _b = value
            End Set
        End Property
        ''' <summary>
        ''' Two values are equal only when all three channels match exactly. For example, (255, 0,
        ''' 0) and (255, 0, 1) are not equal. Because this is marked Overloads, it does not replace
        ''' Object.Equals(Object), so calls through Object still use the inherited ValueType
        ''' comparison.
        ''' </summary>
        Public Overloads Function Equals(rgb As RGB) As Boolean
            Return (Me.R = rgb.R) AndAlso (Me.G = rgb.G) _
            AndAlso (Me.B = rgb.B)
        End Function
    End Structure

    ''' <summary>
    ''' Holds hue as an Integer and saturation and lightness as Single. Neither the constructor nor
    ''' the setters check ranges, so any value the caller supplies is stored as given.
    ''' </summary>
    Public Structure HSL
        Private _h As Integer
        Private _s As Single
        Private _l As Single
        Public Sub New(h As Integer, s As Single, l As Single)
            _h = h
            _s = s
            _l = l
        End Sub
        Public Property H() As Integer
            Get
                Return _h
            End Get
            Set(value As Integer)
                _h = value
            End Set
        End Property
        Public Property S() As Single
            Get
                Return _s
            End Get
            Set(value As Single)
                _s = value
            End Set
        End Property
        Public Property L() As Single
            Get
                Return _l
            End Get
            Set(value As Single)
                _l = value
            End Set
        End Property
        ''' <summary>
        ''' S and L are compared with exact floating-point equality. Two HSL values with H = 120 and
        ''' L = 0.5 but S values differing only by rounding, for example 0.5 and 0.50000006, compare
        ''' as not equal.
        ''' </summary>
        Public Overloads Function Equals(hsl As HSL) As Boolean
            Return (Me.H = hsl.H) AndAlso (Me.S = hsl.S) _
            AndAlso (Me.L = hsl.L)
        End Function
    End Structure

    ''' <summary>
    ''' The members take implicit values in declaration order: IgnoreBlack is 0, and so on through
    ''' IgnoreWhite, which is 7. Reordering or inserting members changes those numbers.
    ''' </summary>
    Public Enum ListColorsToIgnore
        IgnoreBlack
        IgnoreBlue
        IgnoreMagenta
        IgnoreRed
        IgnoreYellow
        IgnoreGreen
        IgnoreCyan
        IgnoreWhite
    End Enum

    Private Sub MenuAbrirconPaint_Click(sender As Object, e As EventArgs) Handles MenuAbrirconPaint.Click
        On Error Resume Next
        ' Errors raised by RularenPaint are suppressed by the Resume Next above, so a failure here
        ' produces no message.
        RularenPaint()
    End Sub

    Private Sub MenuAbrirPaint_Click(sender As Object, e As EventArgs) Handles MenuAbrirPaint.Click
        On Error Resume Next
        RulaElPaint()
    End Sub

    Private Sub MenuDegradadoDelColor_Click(sender As Object, e As EventArgs) Handles MenuDegradadoDelColor.Click
        On Error Resume Next
        Dim g As New Graficos
        g.ConvertirDegradadoDelColor(ImagenUsuario, True)
        g.Close()
    End Sub

    Private Sub MenuDistorsiónDeImagen_Click(sender As Object, e As EventArgs) Handles MenuDistorsiónDeImagen.Click
        On Error Resume Next
        Dim g As New Graficos
        g.ConvertirImagenNocturna(ImagenUsuario, True)
        g.Close()
    End Sub

    Private Sub MenuImagenPasion_Click(sender As Object, e As EventArgs) Handles MenuImagenPasion.Click
        On Error Resume Next
        Dim g As New Graficos
        g.ConvertirImagenPasion(ImagenUsuario, True)
        g.Close()
    End Sub

    Private Sub MenuImagenSelvatica_Click(sender As Object, e As EventArgs) Handles MenuImagenSelvatica.Click
        On Error Resume Next
        Dim g As New Graficos
        g.ConvertirImagenSelvatica(ImagenUsuario, True)
        g.Close()
    End Sub

    Private Sub MenuHerramientas_Click(sender As Object, e As EventArgs) Handles MenuHerramientas.Click

    End Sub

    Private Sub MenuColorizacionEspecial_Click(sender As Object, e As EventArgs) Handles MenuColorizacionEspecial.Click
        On Error Resume Next
        Dim g As New Graficos
        g.ColorizacionEspecial(ImagenUsuario)
        g.Close()
    End Sub

    Private Sub MenuGrisesDesdeTonoHSL_Click(sender As Object, e As EventArgs) Handles MenuGrisesDesdeTonoHSL.Click
        On Error Resume Next
        Dim g As New Graficos
        g.ConvertirColorAGrisesDesdeTonoHSL(ImagenUsuario)
        g.Close()
    End Sub

    Private Sub MenuFotoCopiaBlancosyNegros_Click(sender As Object, e As EventArgs) Handles MenuFotoCopiaBlancosyNegros.Click
        On Error Resume Next
        Dim g As New Graficos
        g.ConvertirFotoCopiaBlancoYNegro(ImagenUsuario)
        g.Close()
    End Sub

    Private Sub MenuEspecialBGRMetodoPol_Click(sender As Object, e As EventArgs) Handles MenuEspecialBGRMetodoPol.Click
        On Error Resume Next
        Dim g As New Graficos
        g.ConvertirColorAGrisesBGR(ImagenUsuario)
        g.Close()
    End Sub

    Private Sub AcercaDeToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles AcercaDeToolStripMenuItem.Click
        On Error Resume Next
        ' ShowDialog blocks until the user closes the window. After a modal WinForms dialog is
        ' closed it is hidden but not disposed, so the explicit Dispose call releases its
        ' resources.
        Dim g As New Acercade
        g.ShowDialog()
        g.Close()
        g.Dispose()
    End Sub

    Private Sub MenuCrearMarco_Click(sender As Object, e As EventArgs) Handles MenuCrearMarco.Click
        On Error Resume Next
        ' A fresh ColorDialog is created on each click, so unlike DialogoColor it does not
        ' remember the previous choice. The same holds for the three separation handlers below.
        Dim c As New ColorDialog
        If c.ShowDialog = DialogResult.OK Then
            ' Graficos is created only after the user confirms, so cancelling creates no instance.
            ' Close is called only inside this branch.
            Dim g As New Graficos
            g.CrearMarcoVentana(ImagenUsuario, c.Color)
            g.Close()
        End If
    End Sub

    Private Sub MenuCrearSeparacionHorizontal_Click(sender As Object, e As EventArgs) Handles MenuCrearSeparacionHorizontal.Click
        On Error Resume Next
        Dim c As New ColorDialog
        If c.ShowDialog = DialogResult.OK Then
            Dim g As New Graficos
            g.CrearVentanasHorizontal(ImagenUsuario, c.Color)
            g.Close()
        End If
    End Sub

    Private Sub MenuCrearSeparacionVertical_Click(sender As Object, e As EventArgs) Handles MenuCrearSeparacionVertical.Click
        On Error Resume Next
        Dim c As New ColorDialog
        If c.ShowDialog = DialogResult.OK Then
            Dim g As New Graficos
            g.CrearVentanasVertical(ImagenUsuario, c.Color)
            g.Close()
        End If
    End Sub

    Private Sub MenuCrearSeparacionHorizontalYVertical_Click(sender As Object, e As EventArgs) Handles MenuCrearSeparacionHorizontalYVertical.Click
        On Error Resume Next
        Dim c As New ColorDialog
        If c.ShowDialog = DialogResult.OK Then
            Dim g As New Graficos
            g.CrearVentanasHorizontalyVertical(ImagenUsuario, c.Color)
            g.Close()
        End If
    End Sub

    Private Sub MenuMonoCromo_Click(sender As Object, e As EventArgs) Handles MenuMonoCromo.Click
        On Error Resume Next
        Dim g As New Graficos
        g.ConvertirMonoCromo(ImagenUsuario)
        g.Close()
    End Sub

    Private Sub MenuNuevaVentanaApp_Click(sender As Object, e As EventArgs) Handles MenuNuevaVentanaApp.Click
        On Error Resume Next
        ' Errors raised by RulaMe are suppressed by the Resume Next above, so a failure here
        ' produces no message.
        RulaMe()
    End Sub

    Private Sub MenuAbrirTodoBlanco_Click(sender As Object, e As EventArgs) Handles MenuAbrirTodoBlanco.Click
        On Error Resume Next
        Dim g As New Graficos
        ' Clone returns Object, so CType turns it into an Image. The copy replaces the current
        ' picture, and ConvertirTodoBlanco then works on the copy, not on the BlancoPredeterminado
        ' template itself. If BlancoPredeterminado has no image, the error is skipped and the old
        ' picture stays in place while the conversion still runs.
        ImagenUsuario.Image = CType(BlancoPredeterminado.Image.Clone, Image)
        g.ConvertirTodoBlanco(ImagenUsuario)
        g.Close()
    End Sub

    Private Sub MenuAbrirTodoNegro_Click(sender As Object, e As EventArgs) Handles MenuAbrirTodoNegro.Click
        On Error Resume Next
        Dim g As New Graficos
        ' The black canvas is also built from a clone of the blank template, with
        ' ConvertirTodoNegro applied to that copy. The template image is therefore reused
        ' unchanged for both the white and black items.
        ImagenUsuario.Image = CType(BlancoPredeterminado.Image.Clone, Image)
        g.ConvertirTodoNegro(ImagenUsuario)
        g.Close()
    End Sub

    Private Sub MenuGrisRealCompresion_Click(sender As Object, e As EventArgs) Handles MenuGrisRealCompresion.Click
        On Error Resume Next
        Dim g As New Graficos
        ' This item and MenuGrisStandarPol below call two different Graficos methods on the same
        ' picture box.
        g.EstablecerGrisesEspecialesReales(ImagenUsuario)
        g.Close()
    End Sub

    Private Sub MenuGrisStandarPol_Click(sender As Object, e As EventArgs) Handles MenuGrisStandarPol.Click
        On Error Resume Next
        Dim g As New Graficos
        g.EstablecerGrisesEspeciales(ImagenUsuario)
        g.Close()
    End Sub

    Private Sub MenuColorizacion_Click(sender As Object, e As EventArgs) Handles MenuColorizacion.Click

    End Sub
End Class
