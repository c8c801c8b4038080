' The main window of an image viewer and editor. CargaelArchivo loads a file or the built-in
' starting picture into ImagenUsuario. It records the path in ArchivoMaestro, which Guardar,
' Reabrir, Cerrar and Salir all read, and it refreshes the title, size and byte labels. Each menu
' handler creates a Graficos object or a dialog form, hands it ImagenUsuario or its Image, and
' closes it at once. MouseMove keeps the pointer's position in image pixels, and MouseUp reads
' that pixel and converts it to HSL and a colour family. Nearly every routine uses On Error Resume
' Next, so a failing step is skipped and the routine carries on.
Partial Public Class Form1
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Converts HSL to RGB with H in degrees and S and L as fractions from 0 to 1. For example, S =
    ''' 0 and L = 0.5 gives Fix(127.5) = 127 on all three channels. Fix truncates rather than
    ''' rounds, so a channel can come out one lower than a rounded result.
    ''' </summary>
    Public Function HSLToRGBNew(hsl As HSL) As RGB
        Dim r As Byte = 0, g As Byte = 0, b As Byte = 0
        Dim L, S As Single
        Dim H As Single
        Dim p, q As Single

        L = hsl.L
        S = hsl.S
        ' HueToRGB works on hue as a fraction of a full turn, so the degrees are scaled here.
        H = hsl.H / 360F

        If S = 0 Then
            r = CByte(Fix(L * 255F))
            g = CByte(Fix(L * 255F))
            b = CByte(Fix(L * 255F))
        Else
            ' q is the upper bound of the channel range and p is the lower bound, mirrored around
            ' L. For example, L = 0.5 and S = 1 gives q = 1 and p = 0.
            If L < 0.5 Then
                q = L * (1 + S)
            Else
                q = L + S - L * S
            End If

            p = 2.0F * L - q

            ' Red, green and blue sample the hue a third of a turn apart, and HueToRGB wraps any
            ' offset that falls outside 0 to 1.
            r = CByte(Fix(255F * HueToRGB(p, q, H + (1.0F / 3.0F))))
            g = CByte(Fix(255F * HueToRGB(p, q, H)))
            b = CByte(Fix(255F * HueToRGB(p, q, H - (1.0F / 3.0F))))
        End If

        Return New RGB(r, g, b)
    End Function

    ''' <summary>
    ''' Maps a hue fraction onto a channel value between v1 (low) and v2 (high). It rises linearly
    ''' over the first sixth, stays at v2 until one half, falls back to v1 by two thirds, and stays
    ''' at v1 for the rest.
    ''' </summary>
    Private Shared Function HueToRGB(v1 As Single, v2 As Single, vH As Single) As Single
        ' Only a single wrap is applied, which is enough for the ±1/3 offsets that HSLToRGBNew
        ' adds to a hue in 0 to 1.
        If vH < 0 Then vH += 1
        If vH > 1 Then vH -= 1
        If 6 * vH < 1 Then Return v1 + (v2 - v1) * 6 * vH
        If 2 * vH < 1 Then Return v2
        If 3 * vH < 2 Then Return v1 + (v2 - v1) * ((2.0F / 3.0F) - vH) * 6.0F
        Return v1
    End Function
    ''' <summary>
    ''' Converts an RGB byte triple into H as whole degrees and S and L as fractions. For example,
    ''' (255, 0, 128) gives L = 0.5, S = 1 and a raw hue of about -0.084, which wraps to 0.916, and
    ''' Fix(0.916 × 360) gives H = 329.
    ''' </summary>
    Public Function RGBToHSLNew(rgb As RGB) As HSL
        Dim resultado As New HSL

        Dim r As Single = rgb.R / 255.0F
        Dim g As Single = rgb.G / 255.0F
        Dim b As Single = rgb.B / 255.0F

        Dim min As Single = Math.Min(Math.Min(r, g), b)
        Dim max As Single = Math.Max(Math.Max(r, g), b)
        Dim delta As Single = max - min

        ' Lightness is the midpoint of the largest and smallest channel.
        resultado.L = ((max + min) / 2.0F)

        ' All three channels are equal, so the hue is undefined, and it is set to 0 along with S =
        ' 0.
        If delta = 0.0F Then
            ' Es gris
            resultado.H = 0
            resultado.S = 0.0F
        Else
            ' The denominator changes at L = 0.5 so that saturation stays within 0 to 1 for both
            ' dark and light colours.
            resultado.S = If(resultado.L <= 0.5F, (delta / (max + min)), (delta / (2.0F - max - min)))

            Dim hue As Single

            ' The hue sector is chosen by the channel that is largest, and each sector starts a
            ' third of a turn after the previous one. When two channels tie for the maximum, red
            ' is tested first.
            If r = max Then
                hue = (g - b) / 6.0F / delta
            ElseIf g = max Then
                hue = (1.0F / 3.0F) + (b - r) / 6.0F / delta
            Else
                hue = (2.0F / 3.0F) + (r - g) / 6.0F / delta
            End If

            If hue < 0 Then hue += 1
            If hue > 1 Then hue -= 1
            ' Fix truncates the hue toward zero, so H is a whole number of degrees.
            resultado.H = CInt(Fix(hue * 360.0F))
        End If

        Return resultado
    End Function
    Public Sub RulaElPaint()
        ' Errors from Shell, such as a missing executable, are ignored.
        On Error Resume Next
        Shell("mspaint.exe", vbNormalFocus)  ' Ejecuta el programa predeterminado
    End Sub
    Public Sub RulaMe()
        On Error Resume Next
        Shell("Black-Or-White.exe", vbNormalFocus)  ' Ejecuta el programa predeterminado
    End Sub
    Public Sub RularenPaint()
        On Error Resume Next
        If System.IO.File.Exists(ArchivoMaestro) = True Then
            ' The path is wrapped in quotes so that a path containing spaces reaches Paint as a
            ' single argument.
            Shell("mspaint.exe """ & ArchivoMaestro & """", vbNormalFocus)  ' Ejecuta el programa predeterminado
        End If
    End Sub
    ''' <summary>
    ''' Returns the extension without its dot, using the late-bound Scripting.FileSystemObject COM
    ''' object. If the object cannot be created, the error is skipped and the function returns
    ''' Nothing.
    ''' </summary>
    Public Function FileExtension(FilePath As String) As String
        On Error Resume Next
        Dim Objeto
        Objeto = CreateObject("Scripting.FileSystemObject")
        FileExtension = Objeto.GetExtensionName(FilePath)
    End Function

    Public Function IsImageFile(FilePath As String) As Boolean
        Dim rDeVuelta As Boolean = False
        ' The comparison ignores case, so "foto.JPG" counts as an image. Or does not
        ' short-circuit, so FileExtension is called five times for every check.
        If LCase(FileExtension(FilePath)) = "bmp" Or LCase(FileExtension(FilePath)) = "jpg" Or LCase(FileExtension(FilePath)) = "jpeg" Or LCase(FileExtension(FilePath)) = "png" Or LCase(FileExtension(FilePath)) = "gif" Then rDeVuelta = True
        Return rDeVuelta
    End Function

    ''' <summary>
    ''' Picks the largest binary unit below the size and shows four decimals. For example, 1536
    ''' bytes gives 1.5 KiloBytes, with separators set by the current culture.
    ''' </summary>
    Public Function BytesToShortUnitString(NumBytes As Int64) As String
        On Error Resume Next
        If NumBytes < 1024 Then
            BytesToShortUnitString = NumBytes & " Bytes."
        ElseIf NumBytes < 1024 * 1024 Then
            BytesToShortUnitString = BytesToShortString(NumBytes, 1024) & " KiloBytes."
        ElseIf NumBytes < 1024 * 1024 * 1024 Then
            BytesToShortUnitString = BytesToShortString(NumBytes, 1024 * 1024) & " MegaBytes."
        ElseIf NumBytes < 1024L * 1024 * 1024 * 1024 Then
            BytesToShortUnitString = BytesToShortString(NumBytes, 1024 * 1024 * 1024) & " GigaBytes."
        Else
            BytesToShortUnitString = BytesToShortString(NumBytes, 1024 * 1024 * 1024) & " GigaBytes."
        End If
    End Function
    Private Function BytesToShortString(NumBytes As Int64, Factor As Int64) As String
        On Error Resume Next
        Return (CDbl(NumBytes) / CDbl(Factor)).ToString("N4")
    End Function
    ''' <summary>
    ''' Returns 0 when the file does not exist, and that 0 is shown as "0 Bytes.".
    ''' </summary>
    Public Function GetFileSize(FilePath As String) As Int64
        Dim rDeVuelta As Int64 = 0
        On Error Resume Next
        If System.IO.File.Exists(FilePath) Then
            rDeVuelta = FileLen(FilePath)
        End If
        Return rDeVuelta
    End Function
    ''' <summary>
    ''' Returns the name part of the path, or Nothing if the file does not exist or the COM object
    ''' cannot be created.
    ''' </summary>
    Public Function GetFileName(FilePath As String) As String
        Dim rDeVuelta As String = Nothing
        On Error Resume Next
        Dim Objeto = CreateObject("Scripting.FileSystemObject")
        If System.IO.File.Exists(FilePath) Then
            rDeVuelta = Objeto.getFileName(FilePath)
        End If
        Return rDeVuelta
    End Function
    Public Function ColorAGris(ElColor As Color) As Integer
        Dim rDeVuelta As Integer = 0
        On Error Resume Next
        ' Weights the channels 0.299, 0.587 and 0.114, which sum to 1, so the result stays within
        ' 0 to 255. For example, pure red gives 76.245, which CInt rounds to 76.
        rDeVuelta = CInt(ElColor.R * 0.299 + ElColor.G * 0.587 + ElColor.B * 0.114)
        Return rDeVuelta
    End Function
    ''' <summary>
    ''' Updates ArchivoMaestro and the labels together, so the title, the size label and the open
    ''' file stay consistent.
    ''' </summary>
    Public Sub CargaelArchivo(FilePath As String)
        On Error Resume Next
        ' VB string comparison treats an empty string as equal to Nothing, so an empty path also
        ' resets the view.
        If FilePath = Nothing Then
            ArchivoMaestro = Nothing
            NombredelArchivoMaestro = Nothing
            ' A clone is shown so that edits made to ImagenUsuario never change ImagenInicial
            ' itself.
            ImagenUsuario.Image = ImagenInicial.Image.Clone

            Me.Text = "Black Or White Versión: 27.0"

            PropiedadAnchoYAlto.Text = CStr(ImagenUsuario.Image.Width) & "x" & CStr(ImagenUsuario.Image.Height)
            PropiedadFileSizeLen.Text = "0 Bytes"
        Else
            ArchivoMaestro = FilePath
            NombredelArchivoMaestro = GetFileName(FilePath)
            ImagenUsuario.Load(FilePath)

            Me.Text = "Black Or White Versión: 27.0 (" & NombredelArchivoMaestro & ")"
            PropiedadAnchoYAlto.Text = CStr(ImagenUsuario.Image.Width) & "x" & CStr(ImagenUsuario.Image.Height)
            PropiedadFileSizeLen.Text = BytesToShortUnitString(GetFileSize(FilePath))
        End If
    End Sub
    ''' <summary>
    ''' Returns Black when a coordinate is negative or beyond the image size. Otherwise it reads the
    ''' pixel from a fresh Bitmap copy of the image held in ImagenTemporal.
    ''' </summary>
    Public Function GetPixelColorIntoImage(Imagen As PictureBox, Izquierda As Integer, Arriba As Integer) As Color
        Dim rDeVuelta As Color = Color.Black
        On Error Resume Next

        If Izquierda < 0 Then Return rDeVuelta
        If Arriba < 0 Then Return rDeVuelta
        If Imagen.Image.Width < Izquierda Then Return rDeVuelta
        If Imagen.Image.Height < Arriba Then Return rDeVuelta
        ' The previous temporary image is disposed before it is replaced, so its resources are
        ' released each time the method is called.
        ImagenTemporal.Image.Dispose()
        ImagenTemporal.Image = Imagen.Image.Clone
        Dim ImagenBit As New Bitmap(ImagenTemporal.Image)
        rDeVuelta = ImagenBit.GetPixel(Izquierda, Arriba)
        ImagenBit.Dispose()
        Return rDeVuelta
    End Function
    ''' <summary>
    ''' Opens the first command-line argument if it has an image extension. Otherwise it shows the
    ''' starting picture.
    ''' </summary>
    Private Sub Form1_Load(sender As Object, e As EventArgs)
        On Error Resume Next
        Dim NomArchivoInicial As String = Nothing
        If My.Application.CommandLineArgs.Count > 0 Then
            NomArchivoInicial = My.Application.CommandLineArgs(0)
            If Not IsImageFile(NomArchivoInicial) Then NomArchivoInicial = Nothing
        End If
        CargaelArchivo(NomArchivoInicial)
    End Sub
    Private Sub Form1_ResizeEnd(sender As Object, e As EventArgs)
    End Sub
    Private Sub Form1_Resize(sender As Object, e As EventArgs)
        On Error Resume Next
        ' Keeps the window at 600 × 400 or larger.
        If Me.Width < 600 Then Me.Width = 600
        If Me.Height < 400 Then Me.Height = 400
        ' The properties panel sits in a left column below the menu, and the picture fills the
        ' rest with 10-pixel gaps. For example, with a client width of 800 and a panel width of
        ' 200, the picture starts at 220 and is 560 wide, leaving 20 pixels on the right.
        With PropiedadesImagen
            .Top = MenuGeneral.Height + 10
            .Height = Me.ClientSize.Height - (MenuGeneral.Height + 20)
            .Left = 10
        End With
        With ImagenUsuario
            .Top = MenuGeneral.Height + 10
            .Height = Me.ClientSize.Height - (MenuGeneral.Height + 20)
            .Left = PropiedadesImagen.Width + 20
            .Width = Me.ClientSize.Width - (PropiedadesImagen.Width + 40)
        End With

    End Sub

    Private Sub DialogoAbrirArchivo_FileOk(sender As Object, e As System.ComponentModel.CancelEventArgs) Handles DialogoAbrirArchivo.FileOk
    End Sub

    Private Sub MenuAbrirArchivo_Click(sender As Object, e As EventArgs) Handles MenuAbrirArchivo.Click
        On Error Resume Next
        Dim AbrirArchivo As New OpenFileDialog
        With AbrirArchivo
            .Title = "Abrir Archivo de Imagen"
            .Filter = "Archivo de Imagen |*.jpg|Archivo de Imagen |*.jpeg|Archivo de Imagen |*.bmp|Archivo de Imagen |*.png|Archivo de Imagen |*.gif"
            If .ShowDialog() = vbOK Then
                ' A chosen file whose extension is not a known image type resets the view to the
                ' starting picture.
                If IsImageFile(.FileName) Then
                    CargaelArchivo(.FileName)
                Else
                    CargaelArchivo(Nothing)
                End If
            End If
        End With
    End Sub
    Private Sub MenuGuardarComo_Click(sender As Object, e As EventArgs) Handles MenuGuardarComo.Click
        On Error Resume Next
        Dim AbrirArchivo As New SaveFileDialog
        With AbrirArchivo
            .Filter = "Archivo de Imagen |*.jpg|Archivo de Imagen |*.jpeg|Archivo de Imagen |*.bmp|Archivo de Imagen |*.png|Archivo de Imagen |*.gif"
            If .ShowDialog() = vbOK Then
                ' Err is cleared first, so the check below reflects only the result of this save.
                Err.Clear()
                ImagenUsuario.Image.Save(.FileName)
                If Err.Number = 0 Then
                    ' On success the new file is reloaded, so ArchivoMaestro and the labels now
                    ' refer to the file just written.
                    CargaelArchivo(.FileName)
                Else
                    ' The error number is used as the message box title.
                    MsgBox(Err.Description, vbCritical, Err.Number)
                End If
            End If
        End With
    End Sub
    Private Sub MenuGuardar_Click(sender As Object, e As EventArgs) Handles MenuGuardar.Click
        On Error Resume Next
        ' Overwrites the file opened last. The picture is encoded before the file is deleted, so a
        ' failed save leaves the file as it was, and any failure, with no file open too, is reported.
        Dim Contenido As New System.IO.MemoryStream
        ImagenUsuario.Image.Save(Contenido, FormatoDeImagen(ArchivoMaestro))
        If Err.Number = 0 Then System.IO.File.Delete(ArchivoMaestro)
        If Err.Number = 0 Then System.IO.File.WriteAllBytes(ArchivoMaestro, Contenido.ToArray)
        If Err.Number <> 0 Then MsgBox(Err.Description, vbCritical, Err.Number)
    End Sub
    Private Sub MenuConvertirANegativo_Click(sender As Object, e As EventArgs)
        On Error Resume Next
        Dim MisGrafic As New Graficos
        With MisGrafic
            .ConvertirNegativo(ImagenUsuario)
            .Close()
        End With
    End Sub
    Private Sub MenuRotarHorizontalmente_Click(sender As Object, e As EventArgs) Handles MenuRotarHorizontalmente.Click
        On Error Resume Next
        Dim MisGrafic As New Graficos
        With MisGrafic
            ' The Graficos method returns a new image, which replaces the one on display.
            ImagenUsuario.Image = .RotarHorizontal(ImagenUsuario.Image)
            .Close()
        End With
    End Sub

    Private Sub MenuRotarVerticalmente_Click(sender As Object, e As EventArgs) Handles MenuRotarVerticalmente.Click
        On Error Resume Next
        Dim MisGrafic As New Graficos
        With MisGrafic
            ImagenUsuario.Image = .RotarVertical(ImagenUsuario.Image)
            .Close()
        End With
    End Sub

    Private Sub MenuReabrirArchivo_Click(sender As Object, e As EventArgs) Handles MenuReabrirArchivo.Click
        On Error Resume Next
        CargaelArchivo(ArchivoMaestro)
    End Sub
    Private Sub MenuCerrarArchivo_Click(sender As Object, e As EventArgs) Handles MenuCerrarArchivo.Click
        On Error Resume Next
        If ArchivoMaestro <> Nothing Then
            If MsgBox("¿Seguro que quiere cerrar el archivo?", vbYesNo, "¿Cerrar Archivo?") = vbYes Then CargaelArchivo(Nothing)
        End If
    End Sub
    ''' <summary>
    ''' Converts control coordinates to image pixels by scaling each axis by image size over control
    ''' size. For example, a 1000-pixel-wide image in a 500-pixel control doubles e.X, so 100
    ''' becomes 200. The result is kept in PosicionIzquierda and PosicionArriba for MouseUp.
    ''' </summary>
    Private Sub ImagenUsuario_MouseMove(sender As Object, e As MouseEventArgs) Handles ImagenUsuario.MouseMove
        On Error Resume Next
        Dim MultiplicadorHorizontal, MultiplicadorVertical As Double
        MultiplicadorHorizontal = ImagenUsuario.Image.Width / ImagenUsuario.Width
        MultiplicadorVertical = ImagenUsuario.Image.Height / ImagenUsuario.Height
        PosicionIzquierda = CInt(e.X * MultiplicadorHorizontal)
        PosicionArriba = CInt(e.Y * MultiplicadorVertical)
    End Sub

    Private Sub ImagenUsuario_MouseClick(sender As Object, e As MouseEventArgs) Handles ImagenUsuario.MouseClick
    End Sub
    ''' <summary>
    ''' Classifies a colour by hue band first and then applies overrides in order: equal channels
    ''' give "Grises", L ≥ 0.89 gives "Blancos", and L ≤ 0.09 gives "Negros", with the last match
    ''' winning. For example, (250, 250, 250) has hue 0, which gives "Rojos", then "Grises", and
    ''' finally "Blancos" because L ≈ 0.98.
    ''' </summary>
    Private Function DimeColoresBase(DimeColorRGB As Color) As String
        On Error Resume Next
        Dim LColorRGB As Color = DimeColorRGB
        Dim RGBCalculado As RGB = New RGB(CByte(LColorRGB.R.ToString), CByte(LColorRGB.G.ToString), CByte(LColorRGB.B.ToString))
        Dim HSLCalculado As HSL = RGBToHSLNew(RGBCalculado)
        Dim LColor As String = Nothing
        ' H is a whole number from RGBToHSLNew, so these half-open bands cover every hue from 0 to
        ' 360 without gaps, and red appears at both ends.
        If HSLCalculado.H >= 0 And HSLCalculado.H < 16 Then LColor = "Rojos"
        If HSLCalculado.H >= 16 And HSLCalculado.H < 31 Then LColor = "Naranjas"
        If HSLCalculado.H >= 31 And HSLCalculado.H < 91 Then LColor = "Amarillos"
        If HSLCalculado.H >= 91 And HSLCalculado.H < 151 Then LColor = "Verdes"
        If HSLCalculado.H >= 151 And HSLCalculado.H < 211 Then LColor = "Cyanes"
        If HSLCalculado.H >= 211 And HSLCalculado.H < 271 Then LColor = "Azules"
        If HSLCalculado.H >= 271 And HSLCalculado.H < 331 Then LColor = "Magentas"
        If HSLCalculado.H >= 331 And HSLCalculado.H < 361 Then LColor = "Rojos"
        If LColorRGB.R = LColorRGB.G And LColorRGB.G = LColorRGB.B Then LColor = "Grises"
        If HSLCalculado.L >= 0.89 And HSLCalculado.L <= 1 Then LColor = "Blancos"
        If HSLCalculado.L >= 0 And HSLCalculado.L <= 0.09 Then LColor = "Negros"

        Return LColor
    End Function
    ''' <summary>
    ''' Reads the pixel at the position stored by the last MouseMove rather than at e's coordinates.
    ''' It then fills in the RGB, grey, position and HSL labels.
    ''' </summary>
    Private Sub ImagenUsuario_MouseUp(sender As Object, e As MouseEventArgs) Handles ImagenUsuario.MouseUp
        On Error Resume Next
        Dim LColorRGB As Color = GetPixelColorIntoImage(ImagenUsuario, PosicionIzquierda, PosicionArriba)
        Dim RGBCalculado As RGB = New RGB(CByte(LColorRGB.R.ToString), CByte(LColorRGB.G.ToString), CByte(LColorRGB.B.ToString))
        Dim HSLCalculado As HSL = RGBToHSLNew(RGBCalculado)
        Dim LColor As String = DimeColoresBase(LColorRGB)
        PropiedadDeColor.Text = "RGB: " & LColorRGB.R & "x" & LColorRGB.G & "x" & LColorRGB.B & vbCrLf & "Gris: " & ColorAGris(LColorRGB)
        PropiedadPosicion.Text = PosicionIzquierda & "x" & PosicionArriba
        PropiedadHSL.Text = "Tono: " & HSLCalculado.H & " " & LColor & vbCrLf & "Iluminación:" & vbCrLf & HSLCalculado.L & vbCrLf & "Saturación:" & vbCrLf & HSLCalculado.S

    End Sub
    Private Sub MenuCopiar_Click(sender As Object, e As EventArgs) Handles MenuCopiar.Click
        On Error Resume Next
        Clipboard.SetImage(ImagenUsuario.Image)
    End Sub
    Private Sub MenuPegar_Click(sender As Object, e As EventArgs) Handles MenuPegar.Click
        On Error Resume Next
        If Clipboard.ContainsImage Then
            ' The pasted image has no file, so the size shows 0 bytes. ArchivoMaestro stays as it
            ' was, so Guardar would write the pasted image over the last opened file.
            ImagenUsuario.Image = Clipboard.GetImage()
            PropiedadAnchoYAlto.Text = CStr(ImagenUsuario.Image.Width) & "x" & CStr(ImagenUsuario.Image.Height)
            PropiedadFileSizeLen.Text = "0 Bytes"
        End If
    End Sub

    Private Sub ImagenUsuario_Click(sender As Object, e As EventArgs) Handles ImagenUsuario.Click
    End Sub

    Private Sub LabelGrises_Click(sender As Object, e As EventArgs)
    End Sub
    Private Sub MenuCambiarValoresHSL_Click(sender As Object, e As EventArgs) Handles MenuCambiarValoresHSL.Click
        On Error Resume Next
        Dim CambiarValores As New CambiarHSL
        With CambiarValores
            ' The three zeros are passed to the dialog as its starting values. The result is
            ' ignored, and the dialog is closed either way.
            If .DameValoresHSL(ImagenUsuario, 0, 0, 0) = True Then
            End If
            .Close()
        End With

    End Sub

    Private Sub MenuRotacionArbitraria_Click(sender As Object, e As EventArgs) Handles MenuRotacionArbitraria.Click
        On Error Resume Next
        Dim DameGraduacion As New RotacionArbitraria
        With DameGraduacion
            If .DameRotacion(ImagenUsuario) = True Then
                ' Listo.
            End If
            .Close()
        End With
    End Sub

    Private Sub MenuRotar180_Click(sender As Object, e As EventArgs) Handles MenuRotar180.Click
        On Error Resume Next
        Dim MisGrafic As New Graficos
        With MisGrafic
            ' Two quarter turns give a half turn.
            ImagenUsuario.Image = .Rotar90(ImagenUsuario.Image)
            ImagenUsuario.Image = .Rotar90(ImagenUsuario.Image)
            .Close()
        End With
    End Sub

    Private Sub MenuConvertirEscalaDeGrisesEnColor_Click(sender As Object, e As EventArgs) Handles MenuConvertirEscalaDeGrisesEnColor.Click
        On Error Resume Next
        Dim MiSuperFiltro As New CambioSuperFiltro
        With MiSuperFiltro
            If .DameImagenSuperFiltro(ImagenUsuario) = True Then
            End If
            .Close()
        End With

    End Sub

    Private Sub MenuFusionDe2Imagenes_Click(sender As Object, e As EventArgs) Handles MenuFusionDe2Imagenes.Click
        On Error Resume Next
        Dim AbrirArchivo As New OpenFileDialog
        With AbrirArchivo
            .Title = "Abrir Archivo a Fusionar"
            .Filter = "Archivo de Imagen |*.jpg|Archivo de Imagen |*.jpeg|Archivo de Imagen |*.bmp"
            If .ShowDialog() = vbOK Then
                ' The second picture is loaded into SubImagenUsuario, and MezclarImagenes combines
                ' it into ImagenUsuario.
                SubImagenUsuario.Load(.FileName)
                Dim MisGrafic As New Graficos
                With MisGrafic
                    .MezclarImagenes(ImagenUsuario, SubImagenUsuario, True)
                    .Close()
                End With
            End If
        End With
    End Sub
    Private Sub MenuAclararImagen_Click(sender As Object, e As EventArgs) Handles MenuAclararImagen.Click
        On Error Resume Next
        Dim MisGrafic As New Graficos
        With MisGrafic
            ' Aclarar and Oscurecer receive the same three values, 16, 16 and 16.
            .AclararImagen(ImagenUsuario, 16, 16, 16, True)
            .Close()
        End With
    End Sub
    Private Sub MenuOscurecerImagen_Click(sender As Object, e As EventArgs) Handles MenuOscurecerImagen.Click
        On Error Resume Next
        Dim MisGrafic As New Graficos
        With MisGrafic
            .OscurecerImagen(ImagenUsuario, 16, 16, 16, True)
            .Close()
        End With
    End Sub
    Private Sub MenuBalancedeColores_Click(sender As Object, e As EventArgs) Handles MenuBalancedeColores.Click
        On Error Resume Next
        Dim MiBalanceador As New CambiarBalanceColores
        With MiBalanceador
            If .DameImagenBalanceada(ImagenUsuario) = True Then
                ' Listo.
            End If
            .Close()
        End With

    End Sub

    ''' <summary>
    ''' A single Rotar90 call is the right-hand quarter turn used by this menu.
    ''' </summary>
    Private Sub MenuRotar90GradosDerecha_Click(sender As Object, e As EventArgs) Handles MenuRotar90GradosDerecha.Click
        On Error Resume Next
        Dim MisGrafic As New Graficos
        With MisGrafic
            ImagenUsuario.Image = .Rotar90(ImagenUsuario.Image)
            .Close()
        End With
    End Sub

    Private Sub MenuDuplicarSuperior_Click(sender As Object, e As EventArgs) Handles MenuDuplicarSuperior.Click
        On Error Resume Next
        Dim MisGrafic As New Graficos
        With MisGrafic
            ' Each Duplicar handler receives the PictureBox itself but assigns the image it
            ' returns back to ImagenUsuario.
            ImagenUsuario.Image = .DuplicarMitadSuperior(ImagenUsuario)
            .Close()
        End With

    End Sub

    Private Sub MenuDuplicarInferior_Click(sender As Object, e As EventArgs) Handles MenuDuplicarInferior.Click
        On Error Resume Next
        Dim MisGrafic As New Graficos
        With MisGrafic
            ImagenUsuario.Image = .DuplicarMitadInferior(ImagenUsuario)
            .Close()
        End With
    End Sub

    Private Sub MenuDuplicarIzquierda_Click(sender As Object, e As EventArgs) Handles MenuDuplicarIzquierda.Click
        On Error Resume Next
        Dim MisGrafic As New Graficos
        With MisGrafic
            ImagenUsuario.Image = .DuplicarMitadIzquierda(ImagenUsuario)
            .Close()
        End With
    End Sub

    Private Sub MenuDuplicarDerecha_Click(sender As Object, e As EventArgs) Handles MenuDuplicarDerecha.Click
        On Error Resume Next
        Dim MisGrafic As New Graficos
        With MisGrafic
            ImagenUsuario.Image = .DuplicarMitadDerecha(ImagenUsuario)
            .Close()
        End With
    End Sub

    Private Sub MenuAbrirDirectorio_Click(sender As Object, e As EventArgs) Handles MenuAbrirDirectorio.Click
        On Error Resume Next
        If DialogoAbrirCarpeta.ShowDialog() = vbOK Then
            Dim MisGrafic As New Graficos
            With MisGrafic
                ' Passes the selected folder path and the PictureBox to CreateImageOfDir.
                .CreateImageOfDir(ImagenUsuario, DialogoAbrirCarpeta.SelectedPath)
                .Close()
            End With
        End If
    End Sub

    Private Sub MenuSalirPrograma_Click(sender As Object, e As EventArgs) Handles MenuSalirPrograma.Click
        On Error Resume Next
        ' The exit confirmation is asked only while a file is open, and `<> Nothing` is also false
        ' for an empty path.
        If ArchivoMaestro <> Nothing Then
            If MsgBox("¿Seguro que Quieres Salir del Programa?", vbYesNo, "¿Salir Ahora?") = vbYes Then Me.Close()
        Else
            Me.Close()
        End If
    End Sub

    Private Sub ImagenUsuario_DragDrop(sender As Object, e As DragEventArgs) Handles ImagenUsuario.DragDrop
    End Sub

    Private Sub PropiedadesImagen_Enter(sender As Object, e As EventArgs) Handles PropiedadesImagen.Enter
    End Sub

    Private Sub MenuRotar90Izquierda_Click(sender As Object, e As EventArgs) Handles MenuRotar90Izquierda.Click
        On Error Resume Next
        Dim MisGrafic As New Graficos
        With MisGrafic
            ' Three quarter turns in the same direction as MenuRotar90GradosDerecha equal one
            ' quarter turn the other way.
            ImagenUsuario.Image = .Rotar90(ImagenUsuario.Image)
            ImagenUsuario.Image = .Rotar90(ImagenUsuario.Image)
            ImagenUsuario.Image = .Rotar90(ImagenUsuario.Image)
            .Close()
        End With
    End Sub

    Private Sub MenuConvertirColoraGrisesReal_Click(sender As Object, e As EventArgs)
        On Error Resume Next
        Dim MisGrafic As New Graficos
        With MisGrafic
            .ConvertirAGrisesReal(ImagenUsuario)
            .Close()
        End With
    End Sub
    Private Sub MenuHacerZoom_Click_1(sender As Object, e As EventArgs) Handles MenuHacerZoom.Click
        On Error Resume Next
        Dim CambioTamano As New CambiandoTamano
        Dim Width, Height As Integer
        With CambioTamano
            ' Width and Height start at the current image size and are passed to the dialog.
            ' RecortarExteriores runs only when DameAnchoYAlto returns True.
            Width = ImagenUsuario.Image.Width
            Height = ImagenUsuario.Image.Height
            If .DameAnchoYAlto(Width, Height, "Hacer Zoom a la Imagen") = True Then
                With New Graficos
                    .RecortarExteriores(ImagenUsuario, Width, Height)
                    ' The size label is refreshed because the image dimensions may have changed.
                    PropiedadAnchoYAlto.Text = CStr(ImagenUsuario.Image.Width) & "x" & CStr(ImagenUsuario.Image.Height)
                    .Close()
                End With
            End If
            .Close()
        End With

    End Sub

    Private Sub MenuCambiarTamano_Click(sender As Object, e As EventArgs) Handles MenuCambiarTamano.Click
        On Error Resume Next
        Dim CambioTamano As New CambiandoTamano
        Dim Width, Height As Integer
        With CambioTamano
            ' Same flow as the zoom handler, except that CambiarTamano returns a new image that
            ' replaces the displayed one.
            Width = ImagenUsuario.Image.Width
            Height = ImagenUsuario.Image.Height
            If .DameAnchoYAlto(Width, Height, "Cambiar de Tamaño") = True Then
                With New Graficos
                    ImagenUsuario.Image = .CambiarTamano(ImagenUsuario.Image, Width, Height)
                    PropiedadAnchoYAlto.Text = CStr(ImagenUsuario.Image.Width) & "x" & CStr(ImagenUsuario.Image.Height)
                    .Close()
                End With
            End If
            .Close()
        End With
    End Sub
    ''' <summary>
    ''' Does the same as MenuFusionDe2Imagenes: it accepts jpg, jpeg and bmp files and blends the
    ''' chosen file into the current picture.
    ''' </summary>
    Private Sub MenuFusionSegundaImagen_Click(sender As Object, e As EventArgs) Handles MenuFusionSegundaImagen.Click
        On Error Resume Next
        Dim AbrirArchivo As New OpenFileDialog
        With AbrirArchivo
            .Title = "Abrir Archivo a Fusionar"
            .Filter = "Archivo de Imagen |*.jpg|Archivo de Imagen |*.jpeg|Archivo de Imagen |*.bmp"
            If .ShowDialog() = vbOK Then
                SubImagenUsuario.Load(.FileName)
                Dim MisGrafic As New Graficos
                With MisGrafic
                    .MezclarImagenes(ImagenUsuario, SubImagenUsuario, True)
                    .Close()
                End With
            End If
        End With
    End Sub

    Private Sub ColorizarGrisesEspecial_Click(sender As Object, e As EventArgs) Handles ColorizarGrisesEspecial.Click
        On Error Resume Next
        Dim MisGrafic As New Graficos
        With MisGrafic
            ' The True argument is passed to ConvertirGrisAColorRGBDesdeColores as given.
            .ConvertirGrisAColorRGBDesdeColores(ImagenUsuario, True)
            .Close()
        End With
    End Sub

    Private Sub MenuConvertirGrisesEstandar_Click(sender As Object, e As EventArgs) Handles MenuConvertirGrisesEstandar.Click
        On Error Resume Next
        Dim MisGrafic As New Graficos
        With MisGrafic
            ' The standard grey menu calls ConvertirAGrises, while the RGB33 menu below calls
            ' ConvertirAGrises33, and both change ImagenUsuario in place.
            .ConvertirAGrises(ImagenUsuario)
            .Close()
        End With
    End Sub

    Private Sub MenuIluminaciónRGB33_Click(sender As Object, e As EventArgs) Handles MenuIluminaciónRGB33.Click
        On Error Resume Next
        Dim MisGrafic As New Graficos
        With MisGrafic
            .ConvertirAGrises33(ImagenUsuario)
            .Close()
        End With
    End Sub

End Class
