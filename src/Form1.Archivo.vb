' Loads, shows, saves and inspects one picture in a window. CargaelArchivo is the shared path:
' startup arguments, Open, Save As, Reopen and Close all go through it, and it sets
' ArchivoMaestro, NombredelArchivoMaestro, the title and the size labels. MouseMove turns the
' pointer position into image pixel coordinates kept in PosicionIzquierda and PosicionArriba.
' MouseUp reads that pixel, converts it to HSL with RGBToHSLNew and names its colour family. Most
' routines run under On Error Resume Next, so errors pass silently unless Err.Number is checked
' afterwards.
Imports System.ComponentModel

Partial Public Class Form1
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Takes H in degrees and S and L in 0–1. A non-gray colour gets two luminosity bounds, and
    ''' HueToRGB is sampled at the hue shifted by plus a third, zero and minus a third for red,
    ''' green and blue. Fix truncates rather than rounds.
    ''' </summary>
    Public Function HSLToRGBNew(hsl As HSL) As RGB
        ' variables to hold our calculated values
        Dim r, g, b As Byte
        ' check saturation, if 0 then all colors are same (thats all shades of gray'
        ' convert 0-1 -> 0-255 for the byte values'
        If hsl.S = 0.0 Then
            ' Example: L = 0.5 gives 127.5, which is truncated to 127 for each channel.
            r = CByte(Fix(hsl.L * 255))
            g = CByte(Fix(hsl.L * 255))
            b = CByte(Fix(hsl.L * 255))
        Else
            Dim luminosity2 As Single ' set this up for the lumination value
            Dim Hue As Single = hsl.H / 360.0F ' convert hue to a number between 0 and 1'

            If hsl.L < 0.5 Then
                luminosity2 = hsl.L * (1 + hsl.S)
            Else
                ' Example: pure red with L = 0.5 and S = 1 gives luminosity2 = 1 and luminosity1 =
                ' 0. HueToRGB then returns 1 for red (255) and 0 for green.
                luminosity2 = (hsl.L + hsl.S) - (hsl.L * hsl.S)
            End If
            Dim luminosity1 As Single = 2 * hsl.L - luminosity2

            r = CByte(Fix(255 * HueToRGB(luminosity1, luminosity2, Hue + (1.0F / 3.0F))))
            g = CByte(Fix(255 * HueToRGB(luminosity1, luminosity2, Hue)))
            b = CByte(Fix(255 * HueToRGB(luminosity1, luminosity2, Hue - (1.0F / 3.0F))))
        End If
        Return New RGB(r, g, b)
    End Function

    ''' <summary>
    ''' A piecewise linear hue ramp. After wrapping, the result rises from v1 to v2 over the first
    ''' sixth, holds v2 until one half, falls back to v1 by two thirds, and stays at v1 after that.
    ''' </summary>
    Private Shared Function HueToRGB(v1 As Single, v2 As Single, vH As Single) As Single
        ' v1 = luminosity1
        ' v2 = luminosity2
        ' vh = hue

        If (vH < 0.0) Then
            ' Only one wrap is done, which is enough for HSLToRGBNew's inputs: a hue in 0–1
            ' shifted by at most a third.
            vH += 1
        End If

        If (vH > 1.0) Then
            vH -= 1
        End If

        If ((6.0F * vH) < 1.0) Then
            ' Rising edge. Example: v1 = 0, v2 = 1 and vH = 0.1 give 0.6.
            Return (v1 + (v2 - v1) * 6.0F * vH)
        End If

        If ((2.0F * vH) < 1.0) Then
            Return v2
        End If

        If ((3.0F * vH) < 2.0F) Then
            ' Falling edge. Example: vH = 0.6 gives (2/3 − 0.6) × 6 = 0.4 of the way from v1 to
            ' v2.
            Return (v1 + (v2 - v1) * ((2.0F / 3.0F) - vH) * 6.0F)
        End If

        Return v1
    End Function

    ''' <summary>
    ''' Scales each channel to 0–1. Lightness is the midpoint of the largest and smallest channel,
    ''' and saturation divides their difference by a sum chosen by lightness. Hue is found from
    ''' which channel is largest and is truncated to whole degrees.
    ''' </summary>
    Public Function RGBToHSLNew(rgb As RGB) As HSL
        Dim hsl = New HSL() ' our variable to pass back

        Dim varR = (rgb.R / 255.0F) ' Where RGB values = 0 - 255
        Dim varG = (rgb.G / 255.0F) ' Where RGB values = 0 - 255
        Dim varB = (rgb.B / 255.0F) ' Where RGB values = 0 - 255

        Dim vMin = System.Math.Min(System.Math.Min(varR, varG), varB)
        'Min. value of RGB
        Dim vMax = System.Math.Max(System.Math.Max(varR, varG), varB)

        ' Max. value of RGB
        Dim delMax = vMax - vMin ' Delta RGB value

        ' Example (255,128,0): vMax 1, vMin 0, so L = 0.5, delMax = 1 and S = 1. Red is largest,
        ' so hue = 0.502/6 ≈ 0.0837, and 0.0837 × 360 gives 30.
        hsl.L = ((vMax + vMin) / 2.0F)

        ' Exact equality holds only when all three bytes are equal, since each goes through the
        ' same division.
        If (delMax = 0) Then
            ' This is a gray, no Hue and no Saturation'
            ' Hue = 0
            hsl.H = 0
            ' Saturation = 0'
            hsl.S = 0

        Else
            ' Saturation Calculations
            If (hsl.L <= 0.5) Then
                ' <= 0.5 use this calculation'
                hsl.S = delMax / (vMax + vMin)
            Else
                ' > 0.5 then use this calculation
                hsl.S = (delMax / (2.0F - vMax - vMin))
            End If

            Dim hue As Single
            ' Hue Calculations'
            If (varR = vMax) Then
                ' This can be negative when blue exceeds green. Example: (255,0,128) gives about
                ' −0.0837, which is wrapped below to 0.916 and becomes 329 degrees.
                hue = ((varG - varB) / 6.0F) / delMax
            Else
                ' Ties are settled in order: red wins over green and green over blue, so each
                ' branch adds its own third of the circle.
                If (varG = vMax) Then
                    hue = (1.0F / 3.0F) + ((varB - varR) / 6.0F) / delMax
                Else
                    hue = (2.0F / 3.0F) + ((varR - varG) / 6.0F) / delMax
                End If
            End If

            If (hue < 0.0F) Then
                hue += 1.0F
            End If

            If (hue > 1.0F) Then
                hue -= 1.0F
            End If

            hsl.H = CInt(Fix(hue * 360.0F)) ' convert hue value to be in 0 - 359 degrees range
        End If

        Return hsl
    End Function

    Public Sub RulaElPaint()
        On Error Resume Next

        ' Shell raises an error if the program can't be found, and On Error Resume Next swallows
        ' it.
        Shell("mspaint.exe", vbNormalFocus)
    End Sub

    Public Sub RulaMe()
        On Error Resume Next

        ' The program is named without a folder, so Shell looks it up through the usual executable
        ' search.
        Shell("Black-Or-White.exe", vbNormalFocus)
    End Sub

    Public Sub RularenPaint()
        On Error Resume Next

        ' Paint opens only when a file is loaded and still on disk. The quotes keep a path with
        ' spaces as one argument.
        If IO.File.Exists(ArchivoMaestro) Then
            Shell("mspaint.exe " & ControlChars.Quote & ArchivoMaestro & ControlChars.Quote, vbNormalFocus)
        End If
    End Sub

    ''' <summary>
    ''' Late-bound FileSystemObject returns the text after the last dot, without the dot. If the COM
    ''' object can't be created, the error is resumed and the result stays Nothing.
    ''' </summary>
    Public Function FileExtension(FilePath As String) As String
        On Error Resume Next

        Dim fs As Object = CreateObject("Scripting.FileSystemObject")
        FileExtension = fs.GetExtensionName(FilePath)
    End Function

    Public Function IsImageFile(FilePath As String) As Boolean
        IsImageFile = False
        ' LCase makes the test case-insensitive, so "photo.JPG" counts. A name with no extension,
        ' or any other extension, gives False.
        If LCase(FileExtension(FilePath)) = "bmp" Or LCase(FileExtension(FilePath)) = "jpg" Or LCase(FileExtension(FilePath)) = "jpeg" Or LCase(FileExtension(FilePath)) = "png" Or LCase(FileExtension(FilePath)) = "gif" Then
            IsImageFile = True
        End If
    End Function

    ''' <summary>
    ''' The format that the extension names, so that a saved file holds what its name says; any
    ''' other extension keeps the picture's own format.
    ''' </summary>
    Public Function FormatoDeImagen(FilePath As String) As Imaging.ImageFormat
        ' The picture's own format is the default, used when no case below matches.
        FormatoDeImagen = ImagenUsuario.Image.RawFormat
        Select Case LCase(FileExtension(FilePath))
            Case "jpg", "jpeg"
                FormatoDeImagen = Imaging.ImageFormat.Jpeg
            Case "bmp"
                FormatoDeImagen = Imaging.ImageFormat.Bmp
            Case "png"
                FormatoDeImagen = Imaging.ImageFormat.Png
            Case "gif"
                FormatoDeImagen = Imaging.ImageFormat.Gif
        End Select
    End Function

    ''' <summary>
    ''' The thresholds are 2^10, 2^20, 2^30 and 2^40. Example: 1536 bytes gives 1536/1024 = 1.5,
    ''' shown as "1.5000 KiloBytes.". Sizes from 2^40 up are still shown in gigabytes.
    ''' </summary>
    Public Function BytesToShortUnitString(NumBytes As Long) As String
        On Error Resume Next

        If (NumBytes < 1024) Then
            Return NumBytes & " Bytes."
        ElseIf (NumBytes < 1048576) Then
            Return BytesToShortString(NumBytes, 1024) & " KiloBytes."
        ElseIf (NumBytes < 1073741824) Then
            Return BytesToShortString(NumBytes, 1048576) & " MegaBytes."
        ElseIf (NumBytes < 1099511627776) Then
            Return BytesToShortString(NumBytes, 1073741824) & " GigaBytes."
        Else
            Return BytesToShortString(NumBytes, 1073741824) & " GigaBytes."
        End If
    End Function

    Private Function BytesToShortString(NumBytes As Long, Factor As Long) As String
        On Error Resume Next

        ' "/" on two Longs yields a Double. N4 gives four decimals with the current culture's
        ' separators.
        BytesToShortString = (NumBytes / Factor).ToString("N4")
    End Function

    Public Function GetFileSize(FilePath As String) As Long
        GetFileSize = 0
        On Error Resume Next

        If IO.File.Exists(FilePath) Then
            ' Stays 0 for a path that doesn't exist.
            GetFileSize = FileLen(FilePath)
        End If
    End Function

    Public Function GetFileName(FilePath As String) As String
        GetFileName = Nothing
        On Error Resume Next

        Dim fo As Object = CreateObject("Scripting.FileSystemObject")

        ' Gives only the name, without the folder, and Nothing when the file doesn't exist.
        If IO.File.Exists(FilePath) Then
            'devolvemos solo el nombre del fichero
            'usando el objeto FileSystemobject 
            GetFileName = fo.getFileName(FilePath)
        End If
    End Function

    Public Function ColorAGris(ElColor As Color) As Integer
        Dim Gris As Integer = 0

        On Error Resume Next
        ' Weighted luma. Example: pure red gives 255 × 0.299 = 76.245, which converts to the
        ' Integer 76; white gives 255.
        Gris = ElColor.R * 0.299 + ElColor.G * 0.587 + ElColor.B * 0.114
        Return Gris
    End Function

    Public Sub CargaelArchivo(FilePath As String)
        On Error Resume Next

        ' In VB an empty string also equals Nothing, so "" resets too. The reset shows a clone of
        ' ImagenInicial, so later edits never touch that original.
        If FilePath = Nothing Then
            ArchivoMaestro = Nothing
            NombredelArchivoMaestro = Nothing
            ImagenUsuario.Image = ImagenInicial.Image.Clone
            Me.Text = "Black Or White Versión: 30.0"
            PropiedadAnchoYAlto.Text = ImagenUsuario.Image.Width & "x" & ImagenUsuario.Image.Height
            PropiedadFileSizeLen.Text = "0 Bytes"
        Else
            ' The picture is loaded first: a file that can't be read is reported, and the window
            ' keeps its picture, file and title.
            ImagenUsuario.Load(FilePath)
            If Err.Number <> 0 Then
                ' Err.Number is passed as the message box title.
                MsgBox(Err.Description, MsgBoxStyle.Critical, Err.Number)
                Exit Sub
            End If
            ' State is set only after a successful load, so ArchivoMaestro names the file on
            ' screen.
            ArchivoMaestro = FilePath
            NombredelArchivoMaestro = GetFileName(FilePath)
            Me.Text = "Black Or White Versión: 30.0" + " (" + NombredelArchivoMaestro + ")"
            PropiedadAnchoYAlto.Text = ImagenUsuario.Image.Width & "x" & ImagenUsuario.Image.Height
            PropiedadFileSizeLen.Text = BytesToShortUnitString(GetFileSize(FilePath))
        End If
    End Sub

    ''' <summary>
    ''' Returns Black for negative coordinates or ones past the width or height. Otherwise it copies
    ''' the picture into ImagenTemporal, disposing the previous copy first, and reads the pixel from
    ''' a Bitmap made from that copy.
    ''' </summary>
    Public Function GetPixelColorIntoImage(Imagen As PictureBox, Izquierda As Integer, Arriba As Integer) As Color
        Dim ColorPixel As Color = Color.Black

        On Error Resume Next

        If Izquierda < 0 Then
            Return ColorPixel
        End If
        If Arriba < 0 Then
            Return ColorPixel
        End If
        If Imagen.Image.Width < Izquierda Then
            Return ColorPixel
        End If
        If Imagen.Image.Height < Arriba Then
            Return ColorPixel
        End If

        ImagenTemporal.Image.Dispose()
        ImagenTemporal.Image = Imagen.Image.Clone
        Dim BMP = New Bitmap(ImagenTemporal.Image)

        ColorPixel = BMP.GetPixel(Izquierda, Arriba)
        BMP.Dispose()

        Return ColorPixel
    End Function

    Private Sub Form1_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        On Error Resume Next

        Dim NombredeArchivo As String

        NombredeArchivo = Nothing
        If My.Application.CommandLineArgs.Count > 0 Then
            ' Only the first argument is used, and only if it has an image extension. Otherwise
            ' the window opens on the initial picture.
            NombredeArchivo = My.Application.CommandLineArgs.Item(0)
            If Not IsImageFile(NombredeArchivo) Then
                NombredeArchivo = Nothing
            End If
        End If
        CargaelArchivo(NombredeArchivo)
    End Sub

    Private Sub Form1_ResizeEnd(sender As Object, e As EventArgs)

    End Sub

    Private Sub Form1_Resize(sender As Object, e As EventArgs) Handles MyBase.Resize
        On Error Resume Next

        ' Keeps the window at least 600×400. The properties panel sits on the left below the menu,
        ' and the picture fills the rest. Example: client width 800 and panel width 200 put the
        ' picture at left 220 with width 560.
        If Me.Width < 600 Then Me.Width = 600
        If Me.Height < 400 Then Me.Height = 400

        PropiedadesImagen.Top = MenuGeneral.Height + 10
        PropiedadesImagen.Height = (Me.ClientSize.Height) - (MenuGeneral.Height + 20)
        PropiedadesImagen.Left = 10

        ImagenUsuario.Top = MenuGeneral.Height + 10
        ImagenUsuario.Height = (Me.ClientSize.Height) - (MenuGeneral.Height + 20)
        ImagenUsuario.Left = PropiedadesImagen.Width + 20
        ImagenUsuario.Width = (Me.ClientSize.Width) - (PropiedadesImagen.Width + 40)
    End Sub

    Private Sub DialogoAbrirArchivo_FileOk(sender As Object, e As CancelEventArgs)
    End Sub

    Private Sub MenuAbrirArchivo_Click(sender As Object, e As EventArgs) Handles MenuAbrirArchivo.Click
        On Error Resume Next

        Dim DialogoAbrirArchivo = New OpenFileDialog With {
            .Title = "Abrir Archivo de Imagen",
            .Filter = "Archivo de Imagen |*.jpg|Archivo de Imagen |*.jpeg|Archivo de Imagen |*.bmp|Archivo de Imagen |*.png|Archivo de Imagen |*.gif"
        }

        ' Each extension is its own filter entry, so the dialog lists one type at a time. A name
        ' without an image extension resets to the initial picture.
        If DialogoAbrirArchivo.ShowDialog() = DialogResult.OK Then
            If IsImageFile(DialogoAbrirArchivo.FileName) Then
                CargaelArchivo(DialogoAbrirArchivo.FileName)
            Else
                CargaelArchivo(Nothing)
            End If
        End If
    End Sub

    Private Sub MenuGuardarComo_Click(sender As Object, e As EventArgs) Handles MenuGuardarComo.Click
        On Error Resume Next

        Dim DialogoGuardarArchivo = New SaveFileDialog With {
            .Filter = "Archivo de Imagen |*.jpg|Archivo de Imagen |*.jpeg|Archivo de Imagen |*.bmp|Archivo de Imagen |*.png|Archivo de Imagen |*.gif"
        }

        If DialogoGuardarArchivo.ShowDialog() = DialogResult.OK Then
            ' Clearing Err first means the check below sees only the Save's result. Reloading
            ' afterwards makes the new file the current one and refreshes its size.
            Err.Clear()
            ImagenUsuario.Image.Save(DialogoGuardarArchivo.FileName, FormatoDeImagen(DialogoGuardarArchivo.FileName))
            If Err.Number = 0 Then
                CargaelArchivo(DialogoGuardarArchivo.FileName)
            Else
                MsgBox(Err.Description, MsgBoxStyle.Critical, Err.Number)
            End If
        End If

    End Sub

    Private Sub MenuGuardar_Click(sender As Object, e As EventArgs) Handles MenuGuardar.Click
        On Error Resume Next
        ' The picture is encoded before the file is deleted, so a failed save leaves the file as
        ' it was, and any failure, with no file open too, is reported.
        Dim Contenido As New IO.MemoryStream
        ImagenUsuario.Image.Save(Contenido, FormatoDeImagen(ArchivoMaestro))
        ' Once any step fails, Err.Number stays non-zero, so each later step is skipped.
        If Err.Number = 0 Then IO.File.Delete(ArchivoMaestro)
        If Err.Number = 0 Then IO.File.WriteAllBytes(ArchivoMaestro, Contenido.ToArray)
        If Err.Number <> 0 Then MsgBox(Err.Description, MsgBoxStyle.Critical, Err.Number)
    End Sub

    Private Sub MenuConvertirANegativo_Click(sender As Object, e As EventArgs)
        On Error Resume Next

        ' A Graficos instance is created just to call its method and is closed right after.
        Dim wnd As New Graficos

        wnd.ConvertirNegativo(ImagenUsuario, True, True, True)
        wnd.Close()
    End Sub

    Private Sub MenuRotarHorizontalmente_Click(sender As Object, e As EventArgs) Handles MenuRotarHorizontalmente.Click
        On Error Resume Next

        Dim wnd As New Graficos
        ' The flipped picture only replaces what is shown; the disk is unchanged until a save.
        ImagenUsuario.Image = wnd.RotarHorizontal(ImagenUsuario.Image)
        wnd.Close()
    End Sub

    Private Sub MenuRotarVerticalmente_Click(sender As Object, e As EventArgs) Handles MenuRotarVerticalmente.Click
        On Error Resume Next

        Dim wnd As New Graficos
        ImagenUsuario.Image = wnd.RotarVertical(ImagenUsuario.Image)
        wnd.Close()
    End Sub

    Private Sub MenuReabrirArchivo_Click(sender As Object, e As EventArgs) Handles MenuReabrirArchivo.Click
        On Error Resume Next

        ' Reloads from disk, dropping unsaved edits. With no file open, ArchivoMaestro is Nothing
        ' and the initial picture comes back.
        CargaelArchivo(ArchivoMaestro)
    End Sub

    Private Sub MenuCerrarArchivo_Click(sender As Object, e As EventArgs) Handles MenuCerrarArchivo.Click
        On Error Resume Next

        ' Asks only when a file is loaded. Answering No leaves everything as it was.
        If ArchivoMaestro <> Nothing Then
            Select Case MsgBox("¿Seguro que quiere cerrar el archivo?", MsgBoxStyle.YesNo, "¿Cerrar Archivo?")
                Case MsgBoxResult.Yes
                    CargaelArchivo(Nothing)
                Case MsgBoxResult.No
            End Select
        End If
    End Sub

    ''' <summary>
    ''' The coordinates go into form-level fields that MouseUp reads later, not straight to the
    ''' labels.
    ''' </summary>
    Private Sub ImagenUsuario_MouseMove(sender As Object, e As MouseEventArgs) Handles ImagenUsuario.MouseMove
        On Error Resume Next

        ' Maps control coordinates to image pixels, assuming the image is stretched to fill the
        ' control. Example: an 800 pixel wide image in a 400 pixel box gives factor 2, so mouse X
        ' = 100 reads pixel 200. Fix keeps the last column and row inside the picture.
        Dim AnchoDivisionFija As Double = ImagenUsuario.Image.Width / ImagenUsuario.Width
        Dim AltoDivisionFija As Double = ImagenUsuario.Image.Height / ImagenUsuario.Height

        PosicionIzquierda = Fix(e.X * AnchoDivisionFija)
        PosicionArriba = Fix(e.Y * AltoDivisionFija)
    End Sub

    Private Sub ImagenUsuario_MouseClick(sender As Object, e As MouseEventArgs)
    End Sub

    ''' <summary>
    ''' The hue bands are tested in order, and later lines override earlier ones. Equal channels
    ''' become Grises, and lightness then overrides both. Example: (250,250,250) has L ≈ 0.98, so it
    ''' is Blancos, not Grises; (20,0,0) has L ≈ 0.04, so it is Negros.
    ''' </summary>
    Private Function DimeColoresBase(ElColor As Color) As String
        On Error Resume Next

        Dim myRgb As RGB = New RGB(ElColor.R, ElColor.G, ElColor.B)
        Dim myHsl As HSL = RGBToHSLNew(myRgb)

        DimeColoresBase = Nothing

        If (myHsl.H >= 0 And myHsl.H < 16) Then DimeColoresBase = "Rojos"
        If (myHsl.H >= 16 And myHsl.H < 31) Then DimeColoresBase = "Naranjas"
        If (myHsl.H >= 31 And myHsl.H < 91) Then DimeColoresBase = "Amarillos"
        If (myHsl.H >= 91 And myHsl.H < 151) Then DimeColoresBase = "Verdes"
        If (myHsl.H >= 151 And myHsl.H < 211) Then DimeColoresBase = "Cyanes"
        If (myHsl.H >= 211 And myHsl.H < 271) Then DimeColoresBase = "Azules"
        If (myHsl.H >= 271 And myHsl.H < 331) Then DimeColoresBase = "Magentas"
        If (myHsl.H >= 331 And myHsl.H < 361) Then DimeColoresBase = "Rojos"
        If (ElColor.R = ElColor.G And ElColor.G = ElColor.B) Then DimeColoresBase = "Grises"
        If (myHsl.L >= 0.89 And myHsl.L <= 1) Then DimeColoresBase = "Blancos"
        If (myHsl.L >= 0.0 And myHsl.L <= 0.09) Then DimeColoresBase = "Negros"
    End Function

    Private Sub ImagenUsuario_MouseUp(sender As Object, e As MouseEventArgs) Handles ImagenUsuario.MouseUp
        On Error Resume Next

        Dim ElColor As Color

        ' Uses the position stored by the last MouseMove, not e.X and e.Y.
        ElColor = GetPixelColorIntoImage(ImagenUsuario, PosicionIzquierda, PosicionArriba)

        Dim myRgb As RGB = New RGB(ElColor.R, ElColor.G, ElColor.B)
        Dim myHsl As HSL = RGBToHSLNew(myRgb)

        Dim ColorBase As String = DimeColoresBase(ElColor)

        PropiedadDeColor.Text = "RGB: " & ElColor.R & "x" & ElColor.G & "x" & ElColor.B & vbNewLine + "Gris: " & ColorAGris(ElColor)
        PropiedadPosicion.Text = PosicionIzquierda & "x" & PosicionArriba
        PropiedadHSL.Text = "Tono: " & myHsl.H & " " & ColorBase & vbNewLine & "Iluminación:" & vbNewLine & myHsl.L & vbNewLine & "Saturación:" & vbNewLine & myHsl.S
    End Sub

    Private Sub MenuCopiar_Click(sender As Object, e As EventArgs) Handles MenuCopiar.Click
        On Error Resume Next

        ' Puts the picture as shown, with any unsaved edits, on the clipboard.
        Clipboard.SetImage(ImagenUsuario.Image)
    End Sub
End Class
