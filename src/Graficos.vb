Imports System.Drawing.Imaging

''' <summary>
''' Graficos is both the progress window and the filter library. A pixel filter first puts copies of
''' the caller's picture into Imagen1 and Imagen2. It reads from one bitmap and writes to another,
''' so a result never feeds a later read. After each row it shows Imagen2 through Refresh and
''' DoEvents, then replaces the caller's Image and hides. Imagen1 and Imagen2 are overwritten by
''' every call. Colors are rebuilt with FromArgb(r, g, b), which sets alpha to 255, so pixel-loop
''' output is opaque. Most methods run under On Error Resume Next, so a failing statement is skipped
''' and no error reaches the caller. DoEvents also handles input for other open windows while a
''' filter runs.
''' </summary>
Public Class Graficos

    Public Enum ListColorsToIgnore
        IgnoreBlack  'Puede causar fallos
        IgnoreBlue
        IgnoreMagenta
        IgnoreRed
        IgnoreYellow
        IgnoreGreen
        IgnoreCyan
        IgnoreWhite 'Puede causar fallos
    End Enum

    ''' <summary>
    ''' A plain triple of bytes. Equals is an Overloads, so it does not replace Object.Equals and is
    ''' chosen only when the argument is typed RGB. No = operator is defined.
    ''' </summary>
    Public Structure RGB
        Private _r As Byte
        Private _g As Byte
        Private _b As Byte

        Public Sub New(r As Byte, g As Byte, b As Byte)
            Me.New()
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

        Public Overloads Function Equals(rgb As RGB) As Boolean
            Return R = rgb.R _
                   AndAlso G = rgb.G _
                   AndAlso B = rgb.B
        End Function
    End Structure

    ''' <summary>
    ''' The ranges in the summaries are not enforced. HSLToRGBNew needs S and L within 0..1, and
    ''' tolerates H a little above 360. Equals compares the Single values exactly.
    ''' </summary>
    Public Structure HSL
        Private _h As Integer
        Private _s As Single
        Private _l As Single

        Public Sub New(h As Integer, s As Single, l As Single)
            Me.New()
            _h = h
            _s = s
            _l = l
        End Sub

        ''' <summary>
        ''' 0 to 360
        ''' </summary>
        Public Property H() As Integer
            Get
                Return _h
            End Get
            Set(value As Integer)
                _h = value
            End Set
        End Property

        ''' <summary>
        ''' 0 to 1
        ''' </summary>
        Public Property S() As Single
            Get
                Return _s
            End Get
            Set(value As Single)
                _s = value
            End Set
        End Property

        ''' <summary>
        ''' 0 to 1
        ''' </summary>
        Public Property L() As Single
            Get
                Return _l
            End Get
            Set(value As Single)
                _l = value
            End Set
        End Property

        Public Overloads Function Equals(hsl As HSL) As Boolean
            Return H = hsl.H _
                   AndAlso S = hsl.S _
                   AndAlso L = hsl.L
        End Function
    End Structure

    ''' <summary>
    ''' Standard HSL to RGB, with each channel truncated. S and L must stay in 0..1. A larger value
    ''' can push a channel past 255, and CByte then raises an overflow.
    ''' </summary>
    Public Function HSLToRGBNew(hsl As HSL) As RGB
        Dim r As Byte = 0
        Dim g As Byte = 0
        Dim b As Byte = 0

        ' With no saturation every channel is L × 255 truncated. L = 0.5 gives 127, since Fix
        ' drops the .5.
        If hsl.S = 0 Then
            r = CByte(Fix(hsl.L * 255))
            g = CByte(Fix(hsl.L * 255))
            b = CByte(Fix(hsl.L * 255))
        Else
            Dim v1 As Single
            Dim v2 As Single
            Dim hue As Single = CSng(hsl.H) / 360

            ' Pure red is H 0, S 1, L 0.5. That gives v2 = 1 and v1 = 0, so red reads v2 and green
            ' and blue read v1, giving (255, 0, 0).
            v2 = If((hsl.L < 0.5), (hsl.L * (1 + hsl.S)), ((hsl.L + hsl.S) - (hsl.L * hsl.S)))
            v1 = 2 * hsl.L - v2

            ' Red reads the hue a third of a turn ahead, and blue a third behind. HueToRGB folds
            ' the shifted value back into 0..1.
            r = CByte(Fix(255 * HueToRGB(v1, v2, hue + (1.0F / 3))))
            g = CByte(Fix(255 * HueToRGB(v1, v2, hue)))
            b = CByte(Fix(255 * HueToRGB(v1, v2, hue - (1.0F / 3))))
        End If

        Return New RGB(r, g, b)
    End Function

    ''' <summary>
    ''' The output rises from v1 to v2 over the first sixth of a turn, stays at v2 up to one half,
    ''' falls back to v1 by two thirds, then stays at v1. Only one wrap is applied each way, so vH
    ''' must lie between −1 and 2.
    ''' </summary>
    Private Shared Function HueToRGB(v1 As Single, v2 As Single, vH As Single) As Single
        If vH < 0 Then
            vH += 1
        End If

        If vH > 1 Then
            vH -= 1
        End If

        If 6 * vH < 1 Then
            Return v1 + (v2 - v1) * 6 * vH
        End If

        If 2 * vH < 1 Then
            Return v2
        End If

        If 3 * vH < 2 Then
            Return v1 + (v2 - v1) * ((2.0F / 3) - vH) * 6
        End If

        Return v1
    End Function

    ''' <summary>
    ''' L is (max + min) / 2. S uses the lower formula up to L 0.5 and the upper one above it. Hue
    ''' is given in whole degrees, truncated. Grays get H 0 and S 0. When channels tie for the
    ''' maximum, red wins, then green. (0, 255, 0) gives H 120, S 1, L 0.5.
    ''' </summary>
    Public Function RGBToHSLNew(rgb As RGB) As HSL
        Dim ValorHSL As New HSL()

        Dim r As Single = (CSng(rgb.R) / 255)
        Dim g As Single = (CSng(rgb.G) / 255)
        Dim b As Single = (CSng(rgb.B) / 255)

        Dim min As Single = Math.Min(Math.Min(r, g), b)
        Dim max As Single = Math.Max(Math.Max(r, g), b)
        Dim delta As Single = max - min

        ValorHSL.L = (max + min) / 2

        If delta = 0 Then
            ValorHSL.H = 0
            ValorHSL.S = 0.0F
        Else
            ValorHSL.S = If((ValorHSL.L <= 0.5), (delta / (max + min)), (delta / (2 - max - min)))

            Dim hue As Single

            If r = max Then
                ' Dividing by 6 expresses the offset in sixths of a turn. Each channel's sector
                ' starts at 0, 1/3 or 2/3.
                hue = ((g - b) / 6) / delta
            ElseIf g = max Then
                hue = (1.0F / 3) + ((b - r) / 6) / delta
            Else
                hue = (2.0F / 3) + ((r - g) / 6) / delta
            End If

            ' The hue is negative only in the red sector when blue exceeds green. One +1 brings it
            ' into 0..1.
            If hue < 0 Then
                hue += 1
            End If
            If hue > 1 Then
                hue -= 1
            End If

            ValorHSL.H = CInt(Fix(hue * 360))
        End If

        Return ValorHSL
    End Function

    ''' <summary>
    ''' Uses the COM FileSystemObject through late binding, which needs Option Strict Off. Returns
    ''' the extension without the dot, so "a.JPG" gives "JPG". On any COM error the result stays
    ''' Nothing.
    ''' </summary>
    Public Function FileExtension(FilePath As String) As String
        On Error Resume Next

        Dim ObjFSO As Object
        ObjFSO = CreateObject("Scripting.FileSystemObject")
        FileExtension = ObjFSO.GetExtensionName(FilePath)
    End Function

    ''' <summary>
    ''' Builds a radial collage from up to 36 images in FolderPath. Each image is scaled to 680 ×
    ''' 520, and the canvas is rotated after every tile. Imagen1 and Imagen2 are overwritten along
    ''' the way.
    ''' </summary>
    Public Sub CreateImageOfDir(ByRef Imagen As PictureBox, Optional ByVal FolderPath As String = Nothing)
        On Error Resume Next
        Dim Dimension_X As Integer
        Dim ListOfImage As String()
        Dim X_Count, Y_Count As Integer
        Dim I As Integer
        Dim CountImageDir As Integer
        Dim Carpeta As Object
        Dim ObjFSO As Object
        Dim Archivo As Object

        ' VB's string = treats Nothing and "" as equal, so an empty path also returns here.
        If FolderPath = Nothing Then Exit Sub
        ObjFSO = CreateObject("Scripting.FileSystemObject")
        Carpeta = ObjFSO.GetFolder(FolderPath)

        ' A missing folder makes GetFolder fail. Under Resume Next, only Err.Number shows this.
        If Err.Number Then Exit Sub

        ''No hay Archivos
        If Carpeta.Files.Count = 0 Then
            Exit Sub
        End If

        'Borrar Imagen
        Imagen.Load("")

        'Ajustar la Imagen
        Imagen.Image = CambiarTamano(Imagen.Image, 2000, 2000)

        'Buscar todos los Archivos del DIR
        CountImageDir = 0
        ReDim ListOfImage(CountImageDir + 1)

        For Each Archivo In Carpeta.Files
            ' Extensions are lowercased first, so .JPG also qualifies. At most 37 paths are
            ' collected, and only 36 are drawn.
            If LCase(FileExtension(Archivo.Path)) = "bmp" Or
                    LCase(FileExtension(Archivo.Path)) = "jpg" Or
                    LCase(FileExtension(Archivo.Path)) = "png" Or
                    LCase(FileExtension(Archivo.Path)) = "gif" Or
                     LCase(FileExtension(Archivo.Path)) = "jpeg" Then
                If CountImageDir = 0 Then
                    ReDim ListOfImage(CountImageDir + 1)
                Else
                    ReDim Preserve ListOfImage(CountImageDir + 1)
                End If
                ListOfImage(CountImageDir) = Archivo.Path
                CountImageDir += 1
                If CountImageDir >= 37 Then Exit For
            End If
        Next

        If CountImageDir = 0 Then
            'No hay Imagenes
            Exit Sub
        End If

        Dimension_X = CountImageDir
        If Dimension_X > 36 Then Dimension_X = 36

        ' The canvas is cleared to white whatever Imagen held before; only the 2000 × 2000 size
        ' from CambiarTamano carries over.
        Dim GrafX As Graphics = Graphics.FromImage(Imagen.Image)
        GrafX.Clear(Color.White)
        GrafX.Save()

        For I = 0 To Dimension_X - 1
            Dim G As Graphics = Graphics.FromImage(Imagen.Image)
            Dim Ancho As Integer
            Dim Alto As Integer
            Dim IncrementoX As Integer
            Dim Grados As Single

            Ancho = 680
            Alto = 520
            IncrementoX = 160

            ' The tile is drawn at (1264, 764), to the right of the center. It spans x 1264..1943
            ' and y 764..1283, so it fits inside the 2000 × 2000 canvas.
            Y_Count = CInt(1024.00 - (Alto / 2))
            X_Count = CInt(1024.00 + ((IncrementoX / 2) * 3))
            Dim Bitmap As Bitmap = New Bitmap(ListOfImage(I))
            Dim Image As Image = CambiarTamano(Bitmap, Ancho, Alto)
            G.DrawImage(Image, X_Count, Y_Count)
            G.Save()
            G.Dispose()
            Image.Dispose()
            Bitmap.Dispose()
            ' Rotating by 360 / n after each tile fans the tiles around the canvas center (1000,
            ' 1000) used by RotarArbitraria; n = 12 gives 30°. Tile i is rotated n − i times, so
            ' the first tile turns a full circle and ends where it was drawn.
            Grados = CSng(360.00 / Dimension_X)
            If I = Dimension_X Then Exit Sub
            RotarArbitraria(Imagen, Grados)
        Next
    End Sub

    ''' <summary>
    ''' Builds a new NuevoAncho × NuevoAlto bitmap from the picture without scaling, and hands a
    ''' clone to Imagen.
    ''' </summary>
    Public Sub RecortarExteriores(ByRef Imagen As PictureBox, ByVal NuevoAncho As Integer, ByVal NuevoAlto As Integer)
        On Error Resume Next
        Dim Bitmap As Bitmap = New Bitmap(Imagen.Image)
        Dim Dimension As Bitmap = New Bitmap(NuevoAncho, NuevoAlto)
        Dim Width As Integer
        Dim Height As Integer
        Dim AnchoActualX As Integer
        Dim AltoActualY As Integer
        Dim NewAnchoFromWith As Integer
        Dim NewAltoFromWith As Integer
        Dim SetColor As Color = Color.Black

        Width = Bitmap.Width
        Height = Bitmap.Height
        AnchoActualX = 0
        AltoActualY = 0
        NewAnchoFromWith = 0
        NewAltoFromWith = 0

        If NuevoAncho > Width Then
            NewAnchoFromWith = NuevoAncho - Width
        End If
        If NuevoAlto > Height Then
            NewAltoFromWith = NuevoAlto - Height
        End If

        Dim AnchoActual As Integer
        Dim AltoActual As Integer

        ' AnchoActual and AltoActual are the absolute size differences. Half of each is the
        ' centering offset used when reading.
        AnchoActual = Width - NuevoAncho
        AltoActual = Height - NuevoAlto
        If AnchoActual < 0 Then AnchoActual = NuevoAncho - Width
        If AltoActual < 0 Then AltoActual = NuevoAlto - Height

        If NewAnchoFromWith <> 0 And NewAltoFromWith <> 0 Then
            If NewAnchoFromWith <> 0 Then
                AnchoActualX = NewAnchoFromWith \ 2
            Else
                AnchoActualX = 0
            End If
            If NewAltoFromWith Then
                AltoActualY = NewAltoFromWith \ 2
            Else
                AltoActualY = 0
            End If
            For PosX As Integer = 0 To Width - 1
                For PosY As Integer = 0 To Height - 1
                    If PosX < AnchoActualX Or PosY < AltoActualY Then
                        SetColor = Bitmap.GetPixel(PosX, PosY)
                        Dimension.SetPixel(AnchoActualX, AltoActualY, SetColor)
                    Else
                        SetColor = Color.White
                        Dimension.SetPixel(AnchoActualX, AltoActualY, SetColor)
                    End If
                    AltoActualY = AltoActualY + 1
                Next
                If NewAltoFromWith Then
                    AltoActualY = NewAltoFromWith \ 2
                Else
                    AltoActualY = 0
                End If
                AnchoActualX = AnchoActualX + 1
            Next
        ElseIf NewAnchoFromWith = 0 And NewAltoFromWith <> 0 Then
            If NewAltoFromWith Then
                AltoActualY = NewAltoFromWith \ 2
            Else
                AltoActualY = 0
            End If
            For PosX As Integer = 0 To NuevoAncho - 1
                For PosY As Integer = 0 To Height - 1
                    If PosX < AnchoActualX Or PosY < AltoActualY Then
                        SetColor = Bitmap.GetPixel(PosX + AnchoActual \ 2, PosY)
                        Dimension.SetPixel(PosX, AltoActualY, SetColor)
                    Else
                        SetColor = Color.White
                        Dimension.SetPixel(PosX, AltoActualY, SetColor)
                    End If
                    AltoActualY = AltoActualY + 1
                Next
                If NewAltoFromWith Then
                    AltoActualY = NewAltoFromWith \ 2
                Else
                    AltoActualY = 0
                End If
                AnchoActualX = AnchoActualX + 1
            Next
        ElseIf NewAnchoFromWith <> 0 And NewAltoFromWith = 0 Then
            If NewAnchoFromWith Then
                AnchoActualX = NewAnchoFromWith \ 2
            Else
                AnchoActualX = 0
            End If
            For PosX As Integer = 0 To Width - 1
                For PosY As Integer = 0 To NuevoAlto - 1
                    If PosX < AnchoActualX Or PosY < AltoActualY Then
                        SetColor = Bitmap.GetPixel(PosX, PosY + AltoActual \ 2)
                        Dimension.SetPixel(AnchoActualX, PosY, SetColor)
                    Else
                        SetColor = Color.White
                        Dimension.SetPixel(AnchoActualX, PosY, SetColor)
                    End If
                    AltoActualY = AltoActualY + 1
                Next
                If NewAltoFromWith Then
                    AltoActualY = NewAltoFromWith \ 2
                Else
                    AltoActualY = 0
                End If
                AnchoActualX = AnchoActualX + 1
            Next
        Else
            ' This branch handles a target that is no larger than the source on either side, and
            ' takes a centered crop. 800 × 600 cut to 400 × 300 reads from offset (200, 150).
            For PosX As Integer = 0 To NuevoAncho - 1
                For PosY As Integer = 0 To NuevoAlto - 1
                    SetColor = Bitmap.GetPixel(PosX + AnchoActual \ 2, PosY + AltoActual \ 2)
                    Dimension.SetPixel(PosX, PosY, SetColor)
                    AltoActualY = AltoActualY + 1
                Next
                AltoActualY = 0
                AnchoActualX = AnchoActualX + 1
            Next
        End If
        Imagen.Image = Dimension.Clone
    End Sub

    Public Sub MezclarColoresRGB(ByVal Red1 As Integer, ByVal Green1 As Integer, ByVal Blue1 As Integer, ByVal Red2 As Integer, ByVal Green2 As Integer, ByVal Blue2 As Integer, ByRef RedTone As Integer, ByRef GreenTone As Integer, ByRef BlueTone As Integer)
        RedTone = 0
        GreenTone = 0
        BlueTone = 0

        ' For inputs in 0..255 the +1 and −1 cancel, giving (a + b) \ 2 rounded down. 10 and 13
        ' give 11; 255 and 255 give 255. The clamps only act on inputs outside 0..255.
        RedTone = ((Red1 + 1) + (Red2 + 1)) \ 2 - 1
        GreenTone = ((Green1 + 1) + (Green2 + 1)) \ 2 - 1
        BlueTone = ((Blue1 + 1) + (Blue2 + 1)) \ 2 - 1
        If RedTone < 0 Then RedTone = 0
        If GreenTone < 0 Then GreenTone = 0
        If BlueTone < 0 Then BlueTone = 0
        If RedTone > 255 Then RedTone = 255
        If GreenTone > 255 Then GreenTone = 255
        If BlueTone > 255 Then BlueTone = 255
    End Sub

    Public Function MezclaColores(ByVal ElColor1 As Color, ByVal ElColor2 As Color) As Color
        MezclaColores = Color.Black
        On Error Resume Next
        ' CInt on one operand widens the sum. Byte + Byte stays Byte in VB, and 200 + 100 would
        ' overflow. Halves round to even: 1 and 2 give 2, and 2 and 3 also give 2. Alpha becomes
        ' 255.
        MezclaColores = Color.FromArgb(CInt((CInt(ElColor1.R) + ElColor2.R) / 2), CInt((CInt(ElColor1.G) + ElColor2.G) / 2), CInt((CInt(ElColor1.B) + ElColor2.B) / 2))
    End Function

    Public Function ColorAGris(ByVal ElColor As Color) As Integer
        ColorAGris = 0
        On Error Resume Next
        ' The luma weights sum to 1, so the result never exceeds 255. The Double is rounded on
        ' return: (255, 0, 0) gives 76.
        ColorAGris = ((CInt(ElColor.R) * 0.299) + (CInt(ElColor.G) * 0.587) + (CInt(ElColor.B) * 0.114))
    End Function

    Public Function GrisAColorRGB(ByVal ColorGris As Integer) As Color
        GrisAColorRGB = Color.Black
        On Error Resume Next
        Dim NewRed As Integer
        Dim NewGreen As Integer
        Dim NewBlue As Integer
        Dim Nivel As Integer = ColorGris

        NewRed = 0
        NewGreen = 0
        NewBlue = 0
        ' The steps for every level below ColorGris are added up, so gray g is built from g steps.
        ' The bands share their edge levels (32, 64 ... 224), and at those levels two step rules
        ' apply. Gray 33 runs levels 0 to 32 and ends at (66, 66, 136): 33 steps of (+2, +2, +4),
        ' plus one extra +4 on blue at level 32.
        For Nivel = 0 To 256
            ' A ColorGris below 0 or above 256 never matches, so all 257 levels run and the result
            ' equals that of 256. A ColorGris of 0 exits at once and gives black.
            If Nivel = ColorGris Then Exit For
            If Nivel >= 0 And Nivel < 33 Then
                NewRed = NewRed + 2
                NewGreen = NewGreen + 2
                NewBlue = NewBlue + 4
            End If
            If Nivel >= 32 And Nivel < 65 Then
                NewBlue = NewBlue + 4
            End If
            If Nivel >= 64 And Nivel < 97 Then
                NewRed = NewRed + 4
                NewGreen = NewGreen - 2
                NewBlue = NewBlue + 4
            End If
            If Nivel >= 96 And Nivel < 129 Then
                NewRed = NewRed + 4
                NewGreen = NewGreen + 4
                NewBlue = NewBlue - 8
            End If
            If Nivel >= 128 And Nivel < 161 Then
                NewRed = NewRed - 4
                NewGreen = NewGreen + 4
                NewBlue = NewBlue + 2
            End If
            If Nivel >= 160 And Nivel < 193 Then
                NewRed = NewRed - 4
                NewGreen = NewGreen - 2
                NewBlue = NewBlue - 2
            End If
            If Nivel >= 192 And Nivel < 225 Then
                NewRed = NewRed + 4
                NewBlue = NewBlue + 8
            End If
            If Nivel >= 224 And Nivel < 256 Then
                NewRed = NewRed + 4
                NewGreen = NewGreen + 2
            End If
        Next
        ' The running sums leave 0..255 part way through (blue passes 255 by gray 65), so the
        ' clamp comes only after the loop.
        If NewRed < 0 Then NewRed = 0
        If NewGreen < 0 Then NewGreen = 0
        If NewBlue < 0 Then NewBlue = 0
        If NewRed > 255 Then NewRed = 255
        If NewGreen > 255 Then NewGreen = 255
        If NewBlue > 255 Then NewBlue = 255
        'Se Obtiene el Color RGB
        GrisAColorRGB = Color.FromArgb(NewRed, NewGreen, NewBlue)
    End Function

    ''' <summary>
    ''' Averages two pictures pixel by pixel. Image2 is stretched to Image1's size first, so the
    ''' output keeps Image1's dimensions. The result goes to Image1, and Image2 keeps its picture.
    ''' </summary>
    Public Sub MezclarImagenes(ByRef Image1 As PictureBox, ByRef Image2 As PictureBox, Optional ByVal ViewProgreso As Boolean = True)
        On Error Resume Next
        Dim Bitmap1 As Bitmap
        Dim Bitmap2 As Bitmap
        Dim BitmapResult As Bitmap
        Dim Lec1 As Color = Color.Black

        Imagen1.Image = Image1.Image.Clone
        Imagen2.Image = Image2.Image.Clone
        Imagen1.SizeMode = PictureBoxSizeMode.StretchImage
        Imagen2.SizeMode = PictureBoxSizeMode.StretchImage
        Bitmap1 = New Bitmap(Imagen1.Image, Image1.Image.Width, Image1.Image.Height)
        Bitmap2 = New Bitmap(Imagen2.Image, Image1.Image.Width, Image1.Image.Height)
        BitmapResult = New Bitmap(Imagen1.Image, Image1.Image.Width, Image1.Image.Height)

        Progreso.Minimum = 0
        Progreso.Maximum = Bitmap1.Height * Bitmap1.Width
        Progreso.Value = 0

        If ViewProgreso Then
            Enabled = False
            Show()
        End If
        Application.DoEvents()
        For PosY As Integer = 0 To Bitmap1.Height - 1
            For PosX As Integer = 0 To Bitmap1.Width - 1
                Lec1 = Bitmap1.GetPixel(PosX, PosY)
                Dim R1 As Integer = Lec1.R
                Dim G1 As Integer = Lec1.G
                Dim B1 As Integer = Lec1.B
                Lec1 = Bitmap2.GetPixel(PosX, PosY)
                Dim R2 As Integer = Lec1.R
                Dim G2 As Integer = Lec1.G
                Dim B2 As Integer = Lec1.B
                Dim RedTone As Integer = 0
                Dim GreenTone As Integer = 0
                Dim BlueTone As Integer = 0
                MezclarColoresRGB(R1, G1, B1, R2, G2, B2, RedTone, GreenTone, BlueTone)
                Lec1 = Color.FromArgb(RedTone, GreenTone, BlueTone)
                BitmapResult.SetPixel(PosX, PosY, Lec1)
            Next
            If ViewProgreso Then
                'Para no traspasoar todos los puntos sin que el usuario lo vea
                '  una lineas de puntos completa x cada lectura
                Progreso.Value = Progreso.Value + 1
                Imagen2.Image = BitmapResult.Clone
                Imagen2.Refresh()
            End If
            Application.DoEvents()
        Next
        Image1.Image = BitmapResult.Clone
        Hide()
    End Sub

    ''' <summary>
    ''' Joins the upper half of Image1 with the lower half of Image2, along the horizontal line that
    ''' CrearVentanasHorizontal draws. Image2 is stretched to Image1's size first, as in
    ''' MezclarImagenes, and the result goes to Image1.
    ''' </summary>
    Public Sub UnirImagenesHorizontal(ByRef Image1 As PictureBox, ByRef Image2 As PictureBox, Optional ByVal ViewProgreso As Boolean = True)
        UnirMitades(Image1, Image2, ViewProgreso, True)
    End Sub

    ''' <summary>
    ''' Joins the left half of Image1 with the right half of Image2, stretched to Image1's size.
    ''' </summary>
    Public Sub UnirImagenesVertical(ByRef Image1 As PictureBox, ByRef Image2 As PictureBox, Optional ByVal ViewProgreso As Boolean = True)
        UnirMitades(Image1, Image2, ViewProgreso, False)
    End Sub

    Private Sub UnirMitades(ByRef Image1 As PictureBox, ByRef Image2 As PictureBox, ByVal ViewProgreso As Boolean, ByVal Horizontal As Boolean)
        On Error Resume Next
        Dim Bitmap1 As Bitmap
        Dim Bitmap2 As Bitmap
        Dim BitmapResult As Bitmap
        Dim Primera As Boolean

        Imagen1.Image = Image1.Image.Clone
        Imagen2.Image = Image2.Image.Clone
        Bitmap1 = New Bitmap(Imagen1.Image, Image1.Image.Width, Image1.Image.Height)
        Bitmap2 = New Bitmap(Imagen2.Image, Image1.Image.Width, Image1.Image.Height)
        BitmapResult = New Bitmap(Imagen1.Image, Image1.Image.Width, Image1.Image.Height)

        Progreso.Minimum = 0
        Progreso.Maximum = Bitmap1.Height
        Progreso.Value = 0

        If ViewProgreso Then
            Enabled = False
            Show()
        End If
        Application.DoEvents()
        For PosY As Integer = 0 To Bitmap1.Height - 1
            For PosX As Integer = 0 To Bitmap1.Width - 1
                'La linea de union pasa por la mitad de la imagen
                If Horizontal Then
                    Primera = PosY < Bitmap1.Height \ 2
                Else
                    Primera = PosX < Bitmap1.Width \ 2
                End If
                If Primera Then
                    BitmapResult.SetPixel(PosX, PosY, Bitmap1.GetPixel(PosX, PosY))
                Else
                    BitmapResult.SetPixel(PosX, PosY, Bitmap2.GetPixel(PosX, PosY))
                End If
            Next
            If ViewProgreso Then
                Progreso.Value = Progreso.Value + 1
                Imagen2.Image = BitmapResult.Clone
                Imagen2.Refresh()
            End If
            Application.DoEvents()
        Next
        Image1.Image = BitmapResult.Clone
        Hide()
    End Sub

    ''' <summary>
    ''' Stretches to X × Y without keeping the aspect ratio; the result also replaces Imagen1. If
    ''' the bitmap cannot be created, for example with X or Y of 0 or less, every later line fails
    ''' and is skipped. The return value is then a copy of whatever Imagen1 showed, or Nothing if
    ''' Imagen1 was empty.
    ''' </summary>
    Public Function CambiarTamano(ByVal Imagen As Image, ByVal X As Integer, ByVal Y As Integer) As Image
        On Error Resume Next
        Dim Dimension As Bitmap = New Bitmap(X, Y)
        Dim Graf As Graphics = Graphics.FromImage(Dimension)
        Graf.DrawImage(Imagen, 0, 0, X, Y)
        Graf.Dispose()
        Imagen1.Image = Dimension.Clone
        CambiarTamano = Imagen1.Image.Clone
    End Function

    ''' <summary>
    ''' Works on a clone held by Imagen1, so the caller's Image is not rotated in place. Imagen1 is
    ''' moved to (1, 1) and resized to the swapped size, which changes this window's layout.
    ''' </summary>
    Public Function Rotar90(ByVal Imagen As Image) As Image
        On Error Resume Next
        Imagen1.Left = 1
        Imagen1.Top = 1
        Imagen1.Width = Imagen.Height
        Imagen1.Height = Imagen.Width
        Imagen1.Image = Imagen.Clone
        Imagen1.Image.RotateFlip(RotateFlipType.Rotate90FlipNone)
        Rotar90 = Imagen1.Image.Clone
    End Function

    ''' <summary>
    ''' Flips the picture top to bottom. Imagen1 is moved to (1, 1) and resized to the picture.
    ''' </summary>
    Public Function RotarVertical(ByVal Imagen As Image) As Image
        On Error Resume Next
        Imagen1.Left = 1
        Imagen1.Top = 1
        Imagen1.Width = Imagen.Width
        Imagen1.Height = Imagen.Height
        Imagen1.Image = Imagen.Clone
        Imagen1.Image.RotateFlip(RotateFlipType.RotateNoneFlipY)
        RotarVertical = Imagen1.Image.Clone
    End Function

    ''' <summary>
    ''' Mirrors the picture left to right. Imagen1 is moved to (1, 1) and resized to the picture.
    ''' </summary>
    Public Function RotarHorizontal(ByVal Imagen As Image) As Image
        On Error Resume Next
        Imagen1.Left = 1
        Imagen1.Top = 1
        Imagen1.Width = Imagen.Width
        Imagen1.Height = Imagen.Height
        Imagen1.Image = Imagen.Clone
        Imagen1.Image.RotateFlip(RotateFlipType.RotateNoneFlipX)
        RotarHorizontal = Imagen1.Image.Clone
    End Function

    ''' <summary>
    ''' Rotates the picture about its center by Grados degrees, clockwise on screen for positive
    ''' values. The size is kept: corners that leave the frame are cut off, and uncovered areas are
    ''' white from the Clear.
    ''' </summary>
    Public Sub RotarArbitraria(ByRef Imagen As PictureBox, Optional ByVal Grados As Single = 36)
        On Error Resume Next

        Imagen1.Image = Imagen.Image.Clone
        Imagen2.Image = Imagen.Image.Clone
        Dim Image As Image = Imagen.Image
        Dim Bitmap2 As Bitmap = New Bitmap(Imagen2.Image)
        Dim Graf As Graphics = Graphics.FromImage(Bitmap2)
        Graf.Clear(Color.White)
        Dim CentroX As Single = 0
        Dim CentroY As Single = 0
        CentroX = Imagen.Image.Width / 2
        CentroY = Imagen.Image.Height / 2
        Graf.TranslateTransform(CentroX, CentroY)
        Graf.RotateTransform(Grados)
        ' The center uses / and the start uses \. For an odd width of 5 the center is 2.5 but the
        ' draw starts at −2, so the picture sits half a pixel off center.
        Dim InicioX As Integer = -(Imagen.Image.Width \ 2)
        Dim InicioY As Integer = -(Imagen.Image.Height \ 2)
        Graf.DrawImage(Image, InicioX, InicioY)
        Graf.Save()
        Imagen.Image = Bitmap2.Clone
        Graf.Dispose()
        Bitmap2.Dispose()
    End Sub

    ''' <summary>
    ''' Any coordinate outside the picture returns Black. This happens either through these checks
    ''' or because GetPixel fails and the error is skipped. Imagen1 is replaced as a side effect.
    ''' </summary>
    Public Function GetPixelColorIntoImage(ByVal Imagen As PictureBox, ByVal Izquierda As Integer, ByVal Arriba As Integer) As Color
        GetPixelColorIntoImage = Color.Black
        On Error Resume Next
        If Izquierda < 0 Then Exit Function
        If Arriba < 0 Then Exit Function
        If Imagen.Image.Width < Izquierda Then Exit Function
        If Imagen.Image.Height < Arriba Then Exit Function
        Imagen1.Image = Imagen.Image.Clone
        Dim Bitmap As Bitmap = New Bitmap(Imagen1.Image)
        GetPixelColorIntoImage = Bitmap.GetPixel(Izquierda, Arriba)
    End Function

    Public Sub ConvertirGrisColorHSL4Colores(ByVal Imagen As PictureBox, Optional ByVal ViewProgres As Boolean = False)
        On Error Resume Next
        Dim Bitmap1 As Bitmap
        Dim Bitmap2 As Bitmap
        Dim ValorRGB As RGB
        Dim ValorHSL As HSL
        Dim Color As Color = Color.Black

        Imagen1.Image = Imagen.Image.Clone
        Imagen2.Image = Imagen.Image.Clone
        ''Bitmaps
        Bitmap1 = New Bitmap(Imagen1.Image)
        Bitmap2 = New Bitmap(Imagen2.Image)
        'Barra de progreso
        Dim LimiteProgres As Integer = Bitmap1.Height * Bitmap1.Width
        Progreso.Minimum = 0
        Progreso.Maximum = LimiteProgres
        Progreso.Value = 0
        Enabled = False
        If ViewProgres Then
            Show()
            Application.DoEvents()
        End If
        For PosY As Integer = 0 To Bitmap1.Height - 1
            For PosX As Integer = 0 To Bitmap1.Width - 1
                'Se lee el color
                Color = Bitmap1.GetPixel(PosX, PosY)
                ValorRGB = New RGB(Color.R, Color.G, Color.B)
                'Se pasa a HSL
                ValorHSL = RGBToHSLNew(ValorRGB)
                'Se pasa los valores de color a un entero
                Dim ColorYellow As Double = ((Color.R * 0.333) + (Color.G * 0.333) + (Color.B * 0.333))
                ' The weights of 0.333 sum to 0.999, so ColorYellow is the channel average
                ' slightly low. The Double is rounded to Byte when passed to RGB.
                Dim rgbYellow As RGB = New RGB(ColorYellow, ColorYellow, ColorYellow)
                Dim hslYellow As HSL = RGBToHSLNew(rgbYellow)
                'Se convierte el tono de grises al tono del color amarillo
                Dim NewColorYellow As Integer = ColorYellow * 2.8125
                ' 2.8125 is 720 / 256, so the hue circles twice over the gray range. ColorYellow
                ' tops out at 254.745, which gives 716 and then 356 after one subtraction. Gray
                ' (200, 200, 200) gives 199.8 × 2.8125 = 562, then 202.
                If NewColorYellow > 360 Then
                    ValorHSL.H = NewColorYellow - 360
                Else
                    ValorHSL.H = NewColorYellow
                End If
                'Se convierte la el contraste de grises a contrase del color
                Dim NewContrasteAmarillo As Single = ValorHSL.L
                ' A gray triple has L equal to its level / 255, so this saturation is level / 510
                ' and always within 0..0.5. Lightness stays that of the source pixel.
                Dim NewBrilleAmarillo As Single = hslYellow.L / 2
                If NewBrilleAmarillo < 0 Then NewBrilleAmarillo = 0
                If NewBrilleAmarillo > 1 Then NewBrilleAmarillo = 1
                ValorHSL.L = NewContrasteAmarillo
                ValorHSL.S = NewBrilleAmarillo
                'se pasa a RGB
                ValorRGB = HSLToRGBNew(ValorHSL)
                Dim NewRed As Integer = ValorRGB.R
                Dim NewGreen As Integer = ValorRGB.G
                Dim NewBlue As Integer = ValorRGB.B
                Color = Color.FromArgb(NewRed, NewGreen, NewBlue)
                Bitmap2.SetPixel(PosX, PosY, Color)
                If ViewProgres Then Progreso.Value = Progreso.Value + 1
            Next
            If ViewProgres Then
                Imagen2.Image = Bitmap2.Clone
                Imagen2.Refresh()
                Application.DoEvents()
            End If
        Next
        Imagen.Image = Bitmap2.Clone
        Hide()
    End Sub

    Public Sub ConvertirGrisColorHSL2Colores(ByVal Imagen As PictureBox, Optional ByVal ViewProgres As Boolean = False)
        On Error Resume Next
        Dim Bitmap1 As Bitmap
        Dim Bitmap2 As Bitmap
        Dim ValorRGB As RGB
        Dim ValorHSL As HSL
        Dim Color As Color = Color.Black

        Imagen1.Image = Imagen.Image.Clone
        Imagen2.Image = Imagen.Image.Clone
        ''Bitmaps
        Bitmap1 = New Bitmap(Imagen1.Image)
        Bitmap2 = New Bitmap(Imagen2.Image)
        'Barra de progreso
        Dim LimiteProgres As Integer = Bitmap1.Height * Bitmap1.Width
        Progreso.Minimum = 0
        Progreso.Maximum = LimiteProgres
        Progreso.Value = 0
        Enabled = False
        If ViewProgres Then
            Show()
            Application.DoEvents()
        End If
        For PosY As Integer = 0 To Bitmap1.Height - 1
            For PosX As Integer = 0 To Bitmap1.Width - 1
                'Se lee el color
                Color = Bitmap1.GetPixel(PosX, PosY)
                ValorRGB = New RGB(Color.R, Color.G, Color.B)
                'Se pasa a HSL
                ValorHSL = RGBToHSLNew(ValorRGB)
                'Se pasa los valores de color a un entero
                Dim ColorGris As Double = ColorAGris(Color)
                Dim rgbGris As RGB = New RGB(ColorGris, ColorGris, ColorGris)
                Dim hslGris As HSL = RGBToHSLNew(rgbGris)
                'Se convierte el tono de grises al tono del color amarillo
                Dim NewColorAmarillo As Integer = ColorGris * (360 / 127)
                ' The hue moves about 2.83° per gray level and wraps near gray 127 and again near
                ' 254. Gray 200 gives 567, then 207. Gray 255 gives 723, then 363, a value
                ' HueToRGB still folds back into range.
                If NewColorAmarillo > 360 Then
                    ValorHSL.H = NewColorAmarillo - 360
                Else
                    ValorHSL.H = NewColorAmarillo
                End If
                If NewColorAmarillo > 360 Then
                    ValorHSL.H = NewColorAmarillo - 360
                Else
                    ValorHSL.H = NewColorAmarillo
                End If
                'Se convierte la el contraste de grises a contrase del color
                Dim NewContrasteAmarillo As Single = hslGris.L
                ' The gray triple has S 0, so NewNumeroAzul equals the gray's lightness and the
                ' clamp never acts. Darker grays give less saturated colors.
                Dim NewNumeroAzul As Single = hslGris.L - hslGris.S
                If NewNumeroAzul < 0 Then NewNumeroAzul = 0
                If NewNumeroAzul > 1 Then NewNumeroAzul = 1
                ValorHSL.L = NewContrasteAmarillo
                ValorHSL.S = NewNumeroAzul
                'se pasa a RGB
                ValorRGB = HSLToRGBNew(ValorHSL)
                ' The output leans two thirds toward the gray. Gray 100 with an HSL red channel of
                ' 40 gives (40 + 200) / 3 = 80. CInt on the first term makes the sum Integer
                ' instead of Byte.
                Dim NewRed As Integer = CInt((CInt(ValorRGB.R) + rgbGris.R + rgbGris.R) / 3)
                Dim NewGreen As Integer = CInt((CInt(ValorRGB.G) + rgbGris.G + rgbGris.G) / 3)
                Dim NewBlue As Integer = CInt((CInt(ValorRGB.B) + rgbGris.B + rgbGris.B) / 3)
                Color = Color.FromArgb(NewRed, NewGreen, NewBlue)
                Bitmap2.SetPixel(PosX, PosY, Color)
                If ViewProgres Then Progreso.Value = Progreso.Value + 1
            Next
            If ViewProgres Then
                Imagen2.Image = Bitmap2.Clone
                Imagen2.Refresh()
                Application.DoEvents()
            End If
        Next
        Imagen.Image = Bitmap2.Clone
        Hide()
    End Sub

    Public Sub ConvertirGrisColorHSLSoloTono(ByVal Imagen As PictureBox, Optional ByVal ViewProgres As Boolean = False)
        On Error Resume Next
        Dim Bitmap1 As Bitmap
        Dim Bitmap2 As Bitmap
        Dim ValorRGB As RGB
        Dim ValorHSL As HSL
        Dim Color As Color = Color.Black

        Imagen1.Image = Imagen.Image.Clone
        Imagen2.Image = Imagen.Image.Clone
        ''Bitmaps
        Bitmap1 = New Bitmap(Imagen1.Image)
        Bitmap2 = New Bitmap(Imagen2.Image)
        'Barra de progreso
        Dim LimiteProgres As Integer = Bitmap1.Height * Bitmap1.Width
        Progreso.Minimum = 0
        Progreso.Maximum = LimiteProgres
        Progreso.Value = 0
        Enabled = False
        If ViewProgres Then
            Show()
            Application.DoEvents()
        End If
        For PosY As Integer = 0 To Bitmap1.Height - 1
            For PosX As Integer = 0 To Bitmap1.Width - 1
                'Se lee el color
                Color = Bitmap1.GetPixel(PosX, PosY)
                ValorRGB = New RGB(Color.R, Color.G, Color.B)
                'Se pasa a HSL
                ValorHSL = RGBToHSLNew(ValorRGB)
                'Se pasa los valores de color a un entero
                Dim ColorRed As Integer = Color.R
                Dim ColorGreen As Integer = Color.G
                Dim ColorBlue As Integer = Color.B
                'Pasar la imagen a grises con un color significativo
                Dim ColorGris As Integer = (ColorRed * 0.45) + (ColorGreen * 0.3) + (ColorBlue * 0.15)
                ' The weights sum to 0.9, so the gray reaches only 230; white gives 229.5, which
                ' rounds to the even 230.
                Dim rgbGris As RGB = New RGB(ColorGris, ColorGris, ColorGris)
                Dim hslGris As HSL = RGBToHSLNew(rgbGris)
                'Pasamos el colo gris a color tomando de referencia el gris más grande el amarillo
                '30 - Valor de Gris Máximo
                'Gris = 0   Entonces tono=30
                Dim NewColor As Integer = 0
                ' The hue starts at 30 for black and moves 2.8125° per gray level. The top gray of
                ' 230 gives 30 + 647 = 677, so the first subtraction always brings it to 360 or
                ' less and the second one never acts.
                NewColor = 30 + CInt((ColorGris * 360) / 128)
                If NewColor > 360 Then
                    NewColor = NewColor - 360
                End If
                If NewColor > 360 Then
                    NewColor = NewColor - 360
                End If
                ValorHSL.H = NewColor
                ' Neutral pixels use the gray's own HSL with S 0, so they stay neutral but come
                ' out at about 0.9 of their level; white lands near 230. Colored pixels keep their
                ' saturation and lightness and get only the new hue.
                If ColorRed = ColorGreen And ColorRed = ColorBlue Then
                    ValorRGB = HSLToRGBNew(hslGris)
                Else
                    ValorRGB = HSLToRGBNew(ValorHSL)
                End If
                Color = Color.FromArgb(ValorRGB.R, ValorRGB.G, ValorRGB.B)
                Bitmap2.SetPixel(PosX, PosY, Color)
                If ViewProgres Then Progreso.Value = Progreso.Value + 1
            Next
            If ViewProgres Then
                Imagen2.Image = Bitmap2.Clone
                Imagen2.Refresh()
                Application.DoEvents()
            End If
        Next
        Imagen.Image = Bitmap2.Clone
        Hide()
    End Sub

    Public Sub ConvertirGrisAColorRGBDesdeColores(ByVal Imagen As PictureBox, Optional ByVal ViewProgres As Boolean = True)
        On Error Resume Next
        Dim Bitmap1 As Bitmap
        Dim Bitmap2 As Bitmap
        Dim Color As Color = Color.Black
        Imagen1.Image = Imagen.Image.Clone
        Imagen2.Image = Imagen.Image.Clone
        ''Bitmaps
        Bitmap1 = New Bitmap(Imagen1.Image)
        Bitmap2 = New Bitmap(Imagen2.Image)
        'Barra de progreso
        Dim LimiteProgres As Integer = Bitmap1.Height * Bitmap1.Width
        Progreso.Minimum = 0
        Progreso.Maximum = LimiteProgres
        Progreso.Value = 0
        Enabled = False
        If ViewProgres Then
            Show()
            Application.DoEvents()
        End If
        For PosY As Integer = 0 To Bitmap1.Height - 1
            For PosX As Integer = 0 To Bitmap1.Width - 1
                'Se lee el color
                Color = Bitmap1.GetPixel(PosX, PosY)
                Dim ColorRed As Integer = Color.R
                Dim ColorGreen As Integer = Color.G
                Dim ColorBlue As Integer = Color.B
                ' Each channel becomes (c + 1) × k − 1, with k = 2 for red, 4/3 for green and 4
                ' for blue. Red reaches 255 at 127, green at 191 and blue at 63. Higher inputs
                ' clip in the clamp below. Red 63 gives 127.
                ColorRed = CInt(((Color.R + 1) * 256 / 128) - 1)
                ColorGreen = CInt(((Color.G + 1) * 256 / 192) - 1)
                ColorBlue = CInt(((Color.B + 1) * 256 / 64) - 1)
                If ColorRed < 0 Then ColorRed = 0
                If ColorGreen < 0 Then ColorGreen = 0
                If ColorBlue < 0 Then ColorBlue = 0
                If ColorRed > 255 Then ColorRed = 255
                If ColorGreen > 255 Then ColorGreen = 255
                If ColorBlue > 255 Then ColorBlue = 255
                Color = Color.FromArgb(ColorRed, ColorGreen, ColorBlue)
                Bitmap2.SetPixel(PosX, PosY, Color)
                If ViewProgres Then Progreso.Value = Progreso.Value + 1
            Next
            If ViewProgres Then
                Imagen2.Image = Bitmap2.Clone
                Imagen2.Refresh()
                Application.DoEvents()
            End If
        Next
        Imagen.Image = Bitmap2.Clone
        Hide()
    End Sub

    ''' <summary>
    ''' Colors every pixel with the 256-level gray ramp of GrisAColorRGB, from its ColorAGris gray.
    ''' </summary>
    Public Sub ConvertirGrisColorRGB256Colores(ByVal Imagen As PictureBox, Optional ByVal ViewProgres As Boolean = False)
        On Error Resume Next
        Dim Bitmap1 As Bitmap
        Dim Bitmap2 As Bitmap
        Dim Color As Color = Color.Black
        Dim Colores(255) As Color
        ' The ramp is worked out once for each of the 256 grays.
        For Gris As Integer = 0 To 255
            Colores(Gris) = GrisAColorRGB(Gris)
        Next
        Imagen1.Image = Imagen.Image.Clone
        Imagen2.Image = Imagen.Image.Clone
        ''Bitmaps
        Bitmap1 = New Bitmap(Imagen1.Image)
        Bitmap2 = New Bitmap(Imagen2.Image)
        'Barra de progreso
        Progreso.Minimum = 0
        Progreso.Maximum = Bitmap1.Height
        Progreso.Value = 0
        Enabled = False
        If ViewProgres Then
            Show()
            Application.DoEvents()
        End If
        For PosY As Integer = 0 To Bitmap1.Height - 1
            For PosX As Integer = 0 To Bitmap1.Width - 1
                'Se lee el color
                Color = Bitmap1.GetPixel(PosX, PosY)
                Bitmap2.SetPixel(PosX, PosY, Colores(ColorAGris(Color)))
            Next
            If ViewProgres Then
                Progreso.Value = Progreso.Value + 1
                Imagen2.Image = Bitmap2.Clone
                Imagen2.Refresh()
                Application.DoEvents()
            End If
        Next
        Imagen.Image = Bitmap2.Clone
        Hide()
    End Sub

    Public Sub ConvertirColorRGBABlancosYNegros(ByVal Imagen As PictureBox, Optional ByVal ViewProgres As Boolean = True)
        On Error Resume Next
        Dim Bitmap1 As Bitmap
        Dim Bitmap2 As Bitmap
        Dim Color As Color = Color.Black
        Imagen1.Image = Imagen.Image.Clone
        Imagen2.Image = Imagen.Image.Clone
        'Bitmap
        Bitmap1 = New Bitmap(Imagen1.Image)
        Bitmap2 = New Bitmap(Imagen2.Image)
        'Barra de progreso
        Dim LimiteProgres As Integer = Bitmap1.Height * Bitmap1.Width
        Progreso.Minimum = 0
        Progreso.Maximum = LimiteProgres
        Progreso.Value = 0
        Enabled = False
        If ViewProgres Then
            Show()
            Application.DoEvents()
        End If
        'ReferenceY: Height
        For PosY As Integer = 0 To Bitmap1.Height - 1
            'ReferenceX: Width
            For PosX As Integer = 0 To Bitmap1.Width - 1
                'Se lee el color
                Color = Bitmap1.GetPixel(PosX, PosY)
                Dim GrayColor As Integer = ColorAGris(Color)
                ' 6 × 0.08, 3 × 0.16 and 2 × 0.24 all equal 0.48, so the three boosted values
                ' computed below are the same number, gray / 0.48. The tint comes only from the
                ' input channel mixed in afterwards. Gray 60 gives 125, and any gray of 123 or
                ' more reaches 255 after the clamp.
                Dim GrayColorRed As Integer = GrayColor
                Dim GrayColorGreen As Integer = GrayColor
                Dim GrayColorBlue As Integer = GrayColor

                'Sus valores originales tienen que ser aumentada entre las tres partes
                GrayColorRed = GrayColor / 6 / 0.08
                GrayColorGreen = GrayColor / 3 / 0.16
                GrayColorBlue = GrayColor / 2 / 0.24

                'Se comrcuevan
                If GrayColorRed <= 0 Then GrayColorRed = 0
                If GrayColorGreen <= 0 Then GrayColorGreen = 0
                If GrayColorBlue <= 0 Then GrayColorBlue = 0
                If GrayColorRed >= 255 Then GrayColorRed = 255
                If GrayColorGreen >= 255 Then GrayColorGreen = 255
                If GrayColorBlue >= 255 Then GrayColorBlue = 255

                'Efecto de grises blancos
                GrayColorRed = ((Color.R + GrayColorRed) + GrayColorRed) \ 3
                GrayColorGreen = ((Color.G + GrayColorGreen) + GrayColorGreen) \ 3
                GrayColorBlue = ((Color.B + GrayColorBlue) + GrayColorBlue) \ 3

                ' Each channel above is (input + 2 × boosted) \ 3. With gray 60 (boosted 125), a
                ' red of 80 becomes (80 + 250) \ 3 = 110. With inputs and boosts in 0..255, the
                ' result stays in 0..255.
                Color = Color.FromArgb(GrayColorRed, GrayColorGreen, GrayColorBlue)
                Bitmap2.SetPixel(PosX, PosY, Color)
                If ViewProgres Then Progreso.Value = Progreso.Value + 1
            Next
            If ViewProgres Then
                'Para no traspasoar todos los puntos sin que el usuario lo vea
                '  una lineas de puntos completa x cada lectura
                Imagen2.Image = Bitmap2.Clone
                Imagen2.Refresh()
                Application.DoEvents()
            End If
        Next
        Imagen.Image = Bitmap2.Clone
        Hide()
    End Sub

    Public Sub ConvertirImagenNocturna(ByVal Imagen As PictureBox, Optional ByVal ViewProgres As Boolean = True)
        On Error Resume Next
        Dim Bitmap1 As Bitmap
        Dim Bitmap2 As Bitmap
        Dim Color As Color = Color.Black
        Imagen1.Image = Imagen.Image.Clone
        Imagen2.Image = Imagen.Image.Clone
        'Bitmap
        Bitmap1 = New Bitmap(Imagen1.Image)
        Bitmap2 = New Bitmap(Imagen2.Image)
        'Barra de progreso
        Dim LimiteProgres As Integer = Bitmap1.Height * Bitmap1.Width
        Progreso.Minimum = 0
        Progreso.Maximum = LimiteProgres
        Progreso.Value = 0
        Enabled = False
        If ViewProgres Then
            Show()
            Application.DoEvents()
        End If
        'ReferenceY: Height
        For PosY As Integer = 0 To Bitmap1.Height - 1
            'ReferenceX: Width
            For PosX As Integer = 0 To Bitmap1.Width - 1
                'Se lee el color
                Color = Bitmap1.GetPixel(PosX, PosY)
                ' Two channels are scaled to two thirds: 200 × 0.666 = 133.2, which gives 133. For
                ' every value up to 255, c × 0.999 rounds back to c, so the third channel is
                ' unchanged. No result exceeds its input, so no clamp is needed.
                Dim NewRed As Integer = Color.R * 0.666
                Dim NewGreen As Integer = Color.G * 0.666
                Dim NewBlue As Integer = Color.B * 0.999
                Color = Color.FromArgb(NewRed, NewGreen, NewBlue)
                Bitmap2.SetPixel(PosX, PosY, Color)
                If ViewProgres Then Progreso.Value = Progreso.Value + 1
            Next
            If ViewProgres Then
                Imagen2.Image = Bitmap2.Clone
                Imagen2.Refresh()
                Application.DoEvents()
            End If
        Next
        Imagen.Image = Bitmap2.Clone
        Hide()
    End Sub

    Public Sub ConvertirImagenPasion(ByVal Imagen As PictureBox, Optional ByVal ViewProgres As Boolean = True)
        On Error Resume Next
        Dim Bitmap1 As Bitmap
        Dim Bitmap2 As Bitmap
        Dim Color As Color = Color.Black
        Imagen1.Image = Imagen.Image.Clone
        Imagen2.Image = Imagen.Image.Clone
        'Bitmap
        Bitmap1 = New Bitmap(Imagen1.Image)
        Bitmap2 = New Bitmap(Imagen2.Image)
        'Barra de progreso
        Dim LimiteProgres As Integer = Bitmap1.Height * Bitmap1.Width
        Progreso.Minimum = 0
        Progreso.Maximum = LimiteProgres
        Progreso.Value = 0
        Enabled = False
        If ViewProgres Then
            Show()
            Application.DoEvents()
        End If
        'ReferenceY: Height
        For PosY As Integer = 0 To Bitmap1.Height - 1
            'ReferenceX: Width
            For PosX As Integer = 0 To Bitmap1.Width - 1
                'Se lee el color
                Color = Bitmap1.GetPixel(PosX, PosY)
                ' Green and blue drop to two thirds; red is unchanged, as the 0.999 factor rounds
                ' back to the input.
                Dim NewRed As Integer = Color.R * 0.999
                Dim NewGreen As Integer = Color.G * 0.666
                Dim NewBlue As Integer = Color.B * 0.666
                Color = Color.FromArgb(NewRed, NewGreen, NewBlue)
                Bitmap2.SetPixel(PosX, PosY, Color)
                If ViewProgres Then Progreso.Value = Progreso.Value + 1
            Next
            If ViewProgres Then
                Imagen2.Image = Bitmap2.Clone
                Imagen2.Refresh()
                Application.DoEvents()
            End If
        Next
        Imagen.Image = Bitmap2.Clone
        Hide()
    End Sub

    Public Sub ConvertirImagenSelvatica(ByVal Imagen As PictureBox, Optional ByVal ViewProgres As Boolean = True)
        On Error Resume Next
        Dim Bitmap1 As Bitmap
        Dim Bitmap2 As Bitmap
        Dim Color As Color = Color.Black
        Imagen1.Image = Imagen.Image.Clone
        Imagen2.Image = Imagen.Image.Clone
        'Bitmap
        Bitmap1 = New Bitmap(Imagen1.Image)
        Bitmap2 = New Bitmap(Imagen2.Image)
        'Barra de progreso
        Dim LimiteProgres As Integer = Bitmap1.Height * Bitmap1.Width
        Progreso.Minimum = 0
        Progreso.Maximum = LimiteProgres
        Progreso.Value = 0
        Enabled = False
        If ViewProgres Then
            Show()
            Application.DoEvents()
        End If
        'ReferenceY: Height
        For PosY As Integer = 0 To Bitmap1.Height - 1
            'ReferenceX: Width
            For PosX As Integer = 0 To Bitmap1.Width - 1
                'Se lee el color
                Color = Bitmap1.GetPixel(PosX, PosY)
                ' Red and blue drop to two thirds; green is unchanged, as the 0.999 factor rounds
                ' back to the input.
                Dim NewRed As Integer = Color.R * 0.666
                Dim NewGreen As Integer = Color.G * 0.999
                Dim NewBlue As Integer = Color.B * 0.666
                Color = Color.FromArgb(NewRed, NewGreen, NewBlue)
                Bitmap2.SetPixel(PosX, PosY, Color)
                If ViewProgres Then Progreso.Value = Progreso.Value + 1
            Next
            If ViewProgres Then
                Imagen2.Image = Bitmap2.Clone
                Imagen2.Refresh()
                Application.DoEvents()
            End If
        Next
        Imagen.Image = Bitmap2.Clone
        Hide()
    End Sub

    Public Sub ConvertirDegradadoDelColor(ByVal Imagen As PictureBox, Optional ByVal ViewProgres As Boolean = True)
        On Error Resume Next
        Dim Bitmap1 As Bitmap
        Dim Bitmap2 As Bitmap
        Dim ValorRGB As RGB
        Dim ValorHSL As HSL
        Dim Color As Color = Color.Black

        Imagen1.Image = Imagen.Image.Clone
        Imagen2.Image = Imagen.Image.Clone
        'Bitmaps
        Bitmap1 = New Bitmap(Imagen1.Image)
        Bitmap2 = New Bitmap(Imagen2.Image)
        'Barra de progreso
        Dim LimiteProgres As Integer = Bitmap1.Height * Bitmap1.Width
        Progreso.Minimum = 0
        Progreso.Maximum = LimiteProgres
        Progreso.Value = 0
        Enabled = False
        If ViewProgres Then
            Show()
            Application.DoEvents()
        End If
        For PosY As Integer = 0 To Bitmap1.Height - 1
            For PosX As Integer = 0 To Bitmap1.Width - 1
                'Se lee el color
                Color = Bitmap1.GetPixel(PosX, PosY)
                ValorRGB = New RGB(Color.R, Color.G, Color.B)
                'Se pasa a HSL
                ValorHSL = RGBToHSLNew(ValorRGB)
                'Se pasa los valores de color a un entero
                Dim Saturacion As Single = ValorHSL.S
                'Aplicando desdegradado
                If Saturacion < 1.0F And Saturacion > 0.25F Then Saturacion = Saturacion - 0.25F
                'Se Comprueba
                If Saturacion >= 1.0 Then
                    Saturacion = 1.0F
                ElseIf Saturacion <= 0.0 Then
                    Saturacion = 0.0F
                End If
                ' Only saturations strictly between 0.25 and 1 drop, by 0.25 (0.6 becomes 0.35).
                ' Fully saturated pixels and those at 0.25 or less stay as they are, so the range
                ' check above never changes a value.
                ValorHSL.S = Saturacion
                'Se pasa a RGB
                ValorRGB = HSLToRGBNew(ValorHSL)
                'Se convierte
                Color = Color.FromArgb(ValorRGB.R, ValorRGB.G, ValorRGB.B)
                '  Se Traspasan los datos
                Bitmap2.SetPixel(PosX, PosY, Color)
                '  Se incrementa la barra de progreso
                If ViewProgres Then Progreso.Value = Progreso.Value + 1
            Next
            If ViewProgres Then
                Imagen2.Image = Bitmap2.Clone
                Imagen2.Refresh()
                Application.DoEvents()
            End If
        Next
        Imagen.Image = Bitmap2.Clone
        Hide()
    End Sub

    Public Sub ConvertirColorRGBASepia(ByVal Imagen As PictureBox, Optional ByVal ViewProgres As Boolean = True)
        On Error Resume Next
        Dim Bitmap1 As Bitmap
        Dim Bitmap2 As Bitmap
        Dim Color As Color = Color.Black
        Imagen1.Image = Imagen.Image.Clone
        Imagen2.Image = Imagen.Image.Clone
        'Bitmap
        Bitmap1 = New Bitmap(Imagen1.Image)
        Bitmap2 = New Bitmap(Imagen2.Image)
        'Barra de progreso
        Dim LimiteProgres As Integer = Bitmap1.Height * Bitmap1.Width
        Progreso.Minimum = 0
        Progreso.Maximum = LimiteProgres
        Progreso.Value = 0
        Enabled = False
        If ViewProgres Then
            Show()
            Application.DoEvents()
        End If
        'ReferenceY: Height
        For PosY As Integer = 0 To Bitmap1.Height - 1
            'ReferenceX: Width
            For PosX As Integer = 0 To Bitmap1.Width - 1
                'Se lee el color
                Color = Bitmap1.GetPixel(PosX, PosY)
                Dim ColorRed As Integer = Color.R
                Dim ColorGreen As Integer = Color.G
                Dim ColorBlue As Integer = Color.B
                ' The divisors work out to 0.12, 0.48 and 0.72. Red saturates from 31, green from
                ' 123 and blue from 184. Gray (100, 100, 100) boosts to (255, 208, 139).
                ColorRed = Color.R / 1.5 / 0.08
                ColorGreen = Color.G / 3 / 0.16
                ColorBlue = Color.B / 3 / 0.24
                If ColorRed <= 0 Then ColorRed = 0
                If ColorGreen <= 0 Then ColorGreen = 0
                If ColorBlue <= 0 Then ColorBlue = 0
                If ColorRed >= 255 Then ColorRed = 255
                If ColorGreen >= 255 Then ColorGreen = 255
                If ColorBlue >= 255 Then ColorBlue = 255
                ' Each channel is weighted two thirds toward the boosted value. Gray (100, 100,
                ' 100) ends as (203, 172, 126). With inputs and boosts in 0..255, no second clamp
                ' is needed.
                ColorRed = ((Color.R + ColorRed + ColorRed) \ 3)
                ColorGreen = ((Color.G + ColorGreen + ColorGreen) \ 3)
                ColorBlue = ((Color.B + ColorBlue + ColorBlue) \ 3)
                Color = Color.FromArgb(ColorRed, ColorGreen, ColorBlue)
                'Se Traspasan los datos
                Bitmap2.SetPixel(PosX, PosY, Color)
                'Se incrementa la barra de progreso
                If ViewProgres Then Progreso.Value = Progreso.Value + 1
            Next
            If ViewProgres Then
                'Para no traspasoar todos los puntos sin que el usuario lo vea
                '  una lineas de puntos por cada lectura
                Imagen2.Image = Bitmap2.Clone
                Imagen2.Refresh()
                Application.DoEvents()
            End If
        Next
        Imagen.Image = Bitmap2.Clone
        Hide()
    End Sub

    Public Sub ConvertirGrisColorHSL(ByVal Imagen As PictureBox, Optional ByVal ViewProgres As Boolean = False)
        On Error Resume Next
        Dim Bitmap1 As Bitmap
        Dim Bitmap2 As Bitmap
        Dim ValorRGB As RGB
        Dim ValorHSL As HSL
        Dim Color As Color = Color.Black
        '  Se carga la imagen
        Imagen1.Image = Imagen.Image.Clone
        Imagen2.Image = Imagen.Image.Clone
        ''Bitmaps
        Bitmap1 = New Bitmap(Imagen1.Image)
        Bitmap2 = New Bitmap(Imagen2.Image)
        '  Se gestiona la barra de progreso
        Dim LimiteProgres As Integer = Bitmap1.Height * Bitmap1.Width
        Progreso.Minimum = 0
        Progreso.Maximum = LimiteProgres
        Progreso.Value = 0
        Enabled = False
        If ViewProgres Then
            Show()
            Application.DoEvents()
        End If
        For PosY As Integer = 0 To Bitmap1.Height - 1
            For PosX As Integer = 0 To Bitmap1.Width - 1
                '  Se lee el color
                Color = Bitmap1.GetPixel(PosX, PosY)
                ValorRGB = New RGB(Color.R, Color.G, Color.B)
                '  Se pasa a HSL
                ValorHSL = RGBToHSLNew(ValorRGB)
                '  Se pasa los valores de color a un entero
                ' Pasar la imagen a grises con un color significativo
                Dim ColorRed As Integer = Color.R
                Dim ColorGreen As Integer = Color.G
                Dim ColorBlue As Integer = Color.B
                ' The weights sum to 0.98, so white gives a gray of 250.
                Dim ColorGris As Integer = (ColorRed * 0.45) + (ColorGreen * 0.375) + (ColorBlue * 0.155)
                Dim rgbGris As RGB = New RGB(ColorGris, ColorGris, ColorGris)
                Dim hslGris As HSL = RGBToHSLNew(rgbGris)
                ' Pasamos el colo gris a color tomando de referencia el gris más grande
                ' 15 - Valor de Gris Máximo
                Dim NewColor As Integer = 0
                ' The hue moves about 2.83° per gray level from 15, so it can pass 720. Gray 250
                ' gives 15 + 709 = 724, then 364, then 4, which is why the subtraction appears
                ' twice.
                NewColor = 15 + CInt((ColorGris * 360) / 127)
                If NewColor > 360 Then
                    NewColor = NewColor - 360
                End If
                If NewColor > 360 Then
                    NewColor = NewColor - 360
                End If
                '  Se incrementa el tono
                ValorHSL.H = NewColor
                '  Se incremente el contraste
                Dim NewContrast = hslGris.L - hslGris.S
                ' The gray triple has S 0, so NewContrast is the gray's lightness. NewBright is
                ' half its darkness: gray 0 gives 0.5, and gray 250 gives about 0.01. Neutral
                ' pixels skip this and keep their gray.
                Dim NewBright = (1 - hslGris.L) / 2
                'Se Comrcurba
                If NewContrast < 0 Then
                    NewContrast = 0.0F
                ElseIf NewContrast > 1 Then
                    NewContrast = 1.0F
                End If
                If NewBright < 0 Then
                    NewBright = 0.0F
                ElseIf NewBright > 1 Then
                    NewBright = 1.0F
                End If
                ValorHSL.L = NewContrast
                ValorHSL.S = NewBright
                '  Se pasa a RGB
                If ColorRed = ColorGreen And ColorRed = ColorBlue Then
                    ValorRGB = HSLToRGBNew(hslGris)
                Else
                    ValorRGB = HSLToRGBNew(ValorHSL)
                End If
                Dim NewRed As Integer = ValorRGB.R
                Dim NewGreen As Integer = ValorRGB.G
                Dim NewBlue As Integer = ValorRGB.B
                'Se Comprueba del mismo modo que el contraste
                If NewRed > 255 Then NewRed = 255
                If NewGreen > 255 Then NewGreen = 255
                If NewBlue > 255 Then NewBlue = 255
                If NewRed < 0 Then NewRed = 0
                If NewGreen < 0 Then NewGreen = 0
                If NewBlue < 0 Then NewBlue = 0
                '  Se convierte
                Color = Color.FromArgb(NewRed, NewGreen, NewBlue)
                '  Se Traspasan los datos
                Bitmap2.SetPixel(PosX, PosY, Color)
                '  Se incrementa la barra de progreso
                If ViewProgres Then Progreso.Value = Progreso.Value + 1
            Next
            If ViewProgres Then
                Imagen2.Image = Bitmap2.Clone
                Imagen2.Refresh()
                Application.DoEvents()
            End If
        Next
        Imagen.Image = Bitmap2.Clone
        Hide()
    End Sub

    Public Sub ConvertirGrisColorHSLFina(ByVal Imagen As PictureBox, Optional ByVal ViewProgres As Boolean = False)
        On Error Resume Next
        Dim Bitmap1 As Bitmap
        Dim Bitmap2 As Bitmap
        Dim ValorRGB As RGB
        Dim ValorHSL As HSL
        Dim Color As Color = Color.Black
        '  Se carga la imagen
        Imagen1.Image = Imagen.Image.Clone
        Imagen2.Image = Imagen.Image.Clone
        ''Bitmaps
        Bitmap1 = New Bitmap(Imagen1.Image)
        Bitmap2 = New Bitmap(Imagen2.Image)
        '  Se gestiona la barra de progreso
        Dim LimiteProgres As Integer = Bitmap1.Height * Bitmap1.Width
        Progreso.Minimum = 0
        Progreso.Maximum = LimiteProgres
        Progreso.Value = 0
        Enabled = False
        If ViewProgres Then
            Show()
            Application.DoEvents()
        End If
        For PosY As Integer = 0 To Bitmap1.Height - 1
            For PosX As Integer = 0 To Bitmap1.Width - 1
                '  Se lee el color
                Color = Bitmap1.GetPixel(PosX, PosY)
                ValorRGB = New RGB(Color.R, Color.G, Color.B)
                '  Se pasa a HSL
                ValorHSL = RGBToHSLNew(ValorRGB)
                '  Se pasa los valores de color a un entero
                ' Pasar la imagen a grises con un color significativo
                Dim ColorRed As Integer = Color.R
                Dim ColorGreen As Integer = Color.G
                Dim ColorBlue As Integer = Color.B
                Dim ColorGris As Integer = (ColorRed * 0.45) + (ColorGreen * 0.375) + (ColorBlue * 0.155)
                Dim rgbGris As RGB = New RGB(ColorGris, ColorGris, ColorGris)
                Dim hslGris As HSL = RGBToHSLNew(rgbGris)
                ' Pasamos el colo gris a color tomando de referencia el tono 120
                Dim NewColor As Integer = 0
                ' The hue starts at 120 and moves 60° every 32 gray levels. The top gray of 250
                ' gives 120 + 469 = 589, then 229, so the second subtraction never acts. Gray 128
                ' lands on exactly 360, which is kept and folded later by HueToRGB.
                NewColor = 120 + CInt((ColorGris * 60) / 32)
                If NewColor > 360 Then
                    NewColor = NewColor - 360
                End If
                If NewColor > 360 Then
                    NewColor = NewColor - 360
                End If
                '  Se incrementa el tono
                ValorHSL.H = NewColor
                '  Se incremente el contraste
                Dim NewContrast As Single = hslGris.L - hslGris.S
                Dim NewBright As Single = (1 - hslGris.L) * 0.5
                'Se Comrcurba
                If NewContrast < 0 Then
                    NewContrast = 0.0F
                ElseIf NewContrast > 1 Then
                    NewContrast = 1.0F
                End If
                If NewBright < 0 Then
                    NewBright = 0.0F
                ElseIf NewBright > 1 Then
                    NewBright = 1.0F
                End If
                ValorHSL.L = NewContrast
                ValorHSL.S = NewBright
                '  Se pasa a RGB
                If ColorRed = ColorGreen And ColorRed = ColorBlue Then
                    ValorRGB = HSLToRGBNew(hslGris)
                Else
                    ValorRGB = HSLToRGBNew(ValorHSL)
                End If
                Dim NewRed As Integer = ValorRGB.R
                Dim NewGreen As Integer = ValorRGB.G
                Dim NewBlue As Integer = ValorRGB.B
                'Se Comprueba del mismo modo que el contraste
                If NewRed > 255 Then NewRed = 255
                If NewGreen > 255 Then NewGreen = 255
                If NewBlue > 255 Then NewBlue = 255
                If NewRed < 0 Then NewRed = 0
                If NewGreen < 0 Then NewGreen = 0
                If NewBlue < 0 Then NewBlue = 0
                '  Se convierte
                Color = Color.FromArgb(NewRed, NewGreen, NewBlue)
                '  Se Traspasan los datos
                Bitmap2.SetPixel(PosX, PosY, Color)
                '  Se incrementa la barra de progreso
                If ViewProgres Then Progreso.Value = Progreso.Value + 1
            Next
            If ViewProgres Then
                'Para no traspasoar todos los puntos sin que el usuario lo vea
                '  una lineas de puntos por cada lectura
                Imagen2.Image = Bitmap2.Clone
                Imagen2.Refresh()
                Application.DoEvents()
            End If
        Next
        Imagen.Image = Bitmap2.Clone
        Hide()
    End Sub

    ''' <summary>
    ''' There is no error trap in the Duplicar methods, so a missing picture raises an exception to
    ''' the caller. Imagen receives Bitmap2 itself, and the caller receives a clone.
    ''' </summary>
    Public Function DuplicarMitadSuperior(ByVal Imagen As PictureBox) As Image
        Dim Bitmap1 As Bitmap = New Bitmap(Imagen.Image)
        Dim Bitmap2 As Bitmap = New Bitmap(Imagen.Image)
        Dim Ancho As Integer = Bitmap1.Width
        Dim Alto As Integer = Bitmap1.Height
        Dim AltoLineaActual As Double ' Apuntarà a lo largo del Y si es positivo o negativo.
        Dim EnElY As Integer        ' apuntará a lo largo del X
        Dim Lectura As Color = Color.Black  ' ve que el color leamos.

        'Recorrer lo que está donde lo apuntamos en el X.
        For PosX As Integer = 0 To Ancho - 1
            For AltoLineaActual = (Alto / 2) - 1 To 0 Step -1
                '  Se lee la siguiente posicion
                Lectura = Bitmap1.GetPixel(PosX, AltoLineaActual)
                '  Se posiciona en el eje Y 2 puntos sobre el Y
                EnElY = (Alto - 1) - 1
                '  Se coloca toda la linea de puntos de la lectura a lo largo del X en el sitio que hay que ponerlo
                '    Se selecciona el eje Y invertido
                Bitmap2.SetPixel(PosX, EnElY, Lectura)
            Next
        Next
        'Move mirror image to original
        For PosX As Integer = 0 To Ancho - 1
            ' Reads come from Bitmap1, a separate copy, so rows written into Bitmap2 never feed
            ' later reads. Row y is copied to row Alto − 1 − y: with Alto 6, rows 0, 1, 2 go to 5,
            ' 4, 3. For an odd height of 5 the Double bound is 1.5, so rows 0 and 1 are mirrored
            ' and the middle row 2 stays.
            For PosY As Double = 0 To (Alto / 2) - 1
                EnElY = (Alto - 1) - PosY
                Lectura = Bitmap1.GetPixel(PosX, PosY)
                Bitmap2.SetPixel(PosX, EnElY, Lectura)
            Next
        Next
        Imagen.Image = Bitmap2
        DuplicarMitadSuperior = Imagen.Image.Clone
    End Function

    Public Function DuplicarMitadInferior(ByVal Imagen As PictureBox) As Image
        Dim Bitmap1 As Bitmap = New Bitmap(Imagen.Image)
        Dim Bitmap2 As Bitmap = New Bitmap(Imagen.Image)
        Dim Ancho As Integer = Bitmap1.Width
        Dim Alto As Integer = Bitmap1.Height
        Dim AltoLineaActual As Double ' Apuntarà a lo largo del Y si es positivo o negativo.
        Dim EnElY As Integer        ' apuntará a lo largo del X
        Dim Lectura As Color = Color.Black ' ve que el color leamos.

        'Recorrer lo que está donde lo apuntamos en el X.
        For PosX As Integer = 0 To Ancho - 1
            For AltoLineaActual = (Alto / 2) - 1 To 0 Step -1
                Lectura = Bitmap1.GetPixel(PosX, AltoLineaActual)
                EnElY = AltoLineaActual
                Bitmap2.SetPixel(PosX, EnElY, Lectura)
            Next
        Next
        For PosX As Integer = 0 To Ancho - 1
            ' The bottom half is mirrored onto the top: row Alto − 1 − y fills row y. An odd
            ' middle row keeps its pixels.
            For PosY As Double = 0 To (Alto / 2) - 1
                EnElY = (Alto - 1) - PosY
                Lectura = Bitmap1.GetPixel(PosX, EnElY)
                Bitmap2.SetPixel(PosX, PosY, Lectura)
            Next
        Next
        Imagen.Image = Bitmap2
        DuplicarMitadInferior = Imagen.Image.Clone
    End Function

    Public Function DuplicarMitadIzquierda(ByVal Imagen As PictureBox) As Image
        Dim Bitmap1 As Bitmap = New Bitmap(Imagen.Image)
        Dim Bitmap2 As Bitmap = New Bitmap(Imagen.Image)
        Dim Ancho As Integer = Bitmap1.Width
        Dim Alto As Integer = Bitmap1.Height
        Dim AnchoLineaActual As Double ' apuntará a lo largo del X
        Dim EnElX As Integer        ' apuntará a lo largo del Y
        Dim Lectura As Color = Color.Black  ' ve que el color leamos.

        'Leer lo que está donde lo apuntamos en el X.
        For AnchoLineaActual = (Ancho / 2) - 1 To 0 Step -1
            For PosY As Integer = 0 To Alto - 1
                '  Se lee la siguiente posicion
                Lectura = Bitmap1.GetPixel(AnchoLineaActual, PosY)
                '  Se posiciona en el eje X 2 puntos sobre el X.
                EnElX = (Ancho - 1) - 1
                '  Se coloca toda la linea de puntos de la lectura a lo largo del Y en el sitio que hay que ponerlo
                '    Se selecciona el eje X invertido
                Bitmap2.SetPixel(EnElX, PosY, Lectura)
            Next
        Next
        ' Column x is copied to column Ancho − 1 − x, mirroring the left half onto the right. An
        ' odd middle column keeps its pixels.
        For PosX As Double = 0 To (Ancho / 2) - 1
            For PosY As Integer = 0 To Alto - 1
                EnElX = (Ancho - 1) - PosX
                Lectura = Bitmap1.GetPixel(PosX, PosY)
                Bitmap2.SetPixel(EnElX, PosY, Lectura)
            Next
        Next
        Imagen.Image = Bitmap2
        DuplicarMitadIzquierda = Imagen.Image.Clone
    End Function

    Public Function DuplicarMitadDerecha(ByVal Imagen As PictureBox) As Image
        Dim Bitmap1 As Bitmap = New Bitmap(Imagen.Image)
        Dim Bitmap2 As Bitmap = New Bitmap(Imagen.Image)
        Dim Ancho As Integer = Bitmap1.Width
        Dim Alto As Integer = Bitmap1.Height
        Dim AnchoLineaActual As Double ' apuntará a lo largo del X
        Dim EnElX As Integer        ' apuntará a lo largo del Y
        Dim Lectura As Color = Color.Black  ' ve que el color leamos.

        'Leer lo que está donde lo apuntamos en el X.
        For AnchoLineaActual = (Ancho / 2) - 1 To 0 Step -1
            For PosY As Integer = 0 To Alto - 1
                Lectura = Bitmap1.GetPixel(AnchoLineaActual, PosY)
                EnElX = AnchoLineaActual
                Bitmap2.SetPixel(EnElX, PosY, Lectura)
            Next
        Next
        ' The right half is mirrored onto the left: column Ancho − 1 − x fills column x.
        For PosX As Double = 0 To (Ancho / 2) - 1
            For PosY As Integer = 0 To Alto - 1
                EnElX = (Ancho - 1) - PosX
                Lectura = Bitmap1.GetPixel(EnElX, PosY)
                Bitmap2.SetPixel(PosX, PosY, Lectura)
            Next
        Next
        Imagen.Image = Bitmap2
        DuplicarMitadDerecha = Imagen.Image.Clone
    End Function

    Public Sub RealzarColores(ByRef Imagen As PictureBox)
        On Error Resume Next
        Dim Bitmap1 As Bitmap
        Dim Bitmap2 As Bitmap
        Dim Color As Color = Color.Black

        Dim Red As Integer = 0
        Dim Green As Integer = 0
        Dim Blue As Integer = 0
        Imagen1.Image = Imagen.Image.Clone
        Imagen2.Image = Imagen.Image.Clone
        'Bitmaps
        Bitmap1 = New Bitmap(Imagen1.Image)
        Bitmap2 = New Bitmap(Imagen2.Image)
        'barro de progreso
        Dim Ancho As Integer = Bitmap1.Width
        Dim Alto As Integer = Bitmap1.Height
        Progreso.Minimum = 0
        Progreso.Maximum = Alto * Ancho
        Progreso.Value = 0
        Enabled = False
        Show()
        Application.DoEvents()
        For PosY As Integer = 0 To Alto - 1
            For PosX As Integer = 0 To Ancho - 1
                Color = Bitmap1.GetPixel(PosX, PosY)
                '
                Red = Color.R
                Green = Color.G
                ' Each rule below sets a channel from the input, not from an earlier rule, so a
                ' channel gains 8 at most once even when several rules match. (100, 50, 150) gives
                ' (108, 50, 158). A neutral pixel matches every rule and gains 8 on all three
                ' channels.
                Blue = Color.B
                'incremento del color
                Dim Increment As Integer = 8
                'se comprueba si un color es mayor que el otro
                'rojo
                If Color.R >= Color.G And Color.R >= Color.B Then
                    Red = Color.R + Increment
                End If
                If Color.R >= Color.G And Color.R <= Color.B Then
                    Red = Color.R + Increment
                    Blue = Color.B + Increment
                End If
                ' verde
                If Color.G >= Color.R And Color.G >= Color.B Then
                    Green = Color.G + Increment
                End If
                'azul
                If Color.B >= Color.G And Color.B >= Color.R Then
                    Blue = Color.B + Increment
                End If
                If Color.B >= Color.G And Color.B <= Color.R Then
                    Green = Color.G + Increment
                    Blue = Color.B + Increment
                End If
                'se comprueba que el resulado no es superior
                If Red < 0 Then Red = 0
                If Green < 0 Then Green = 0
                If Blue < 0 Then Blue = 0
                If Red > 255 Then Red = 255
                If Green > 255 Then Green = 255
                If Blue > 255 Then Blue = 255
                'Se convierte
                Color = Color.FromArgb(Red, Green, Blue)
                'Se traspasa
                Bitmap2.SetPixel(PosX, PosY, Color)
                'de incrementa la barra
                Progreso.Value = Progreso.Value + 1
                Application.DoEvents()
            Next
            'Para no traspasoar todos los puntos sin que el usuario lo vea una lineas de puntos por cada lectura
            Imagen2.Image = Bitmap2.Clone
            Imagen2.Refresh()
            Application.DoEvents()
        Next
        Imagen.Image = Bitmap2.Clone
        Hide()
    End Sub

    Public Sub ColorizacionEspecial(ByRef Imagen As PictureBox)
        On Error Resume Next
        Dim Bitmap1 As Bitmap
        Dim Bitmap2 As Bitmap

        Dim Color As Color = Color.Black
        Dim ColorGray As Integer = 0
        Imagen1.Image = Imagen.Image.Clone
        Imagen2.Image = Imagen.Image.Clone
        'Bitmaps
        Bitmap1 = New Bitmap(Imagen1.Image)
        Bitmap2 = New Bitmap(Imagen2.Image)
        'barra de progreso
        Dim Ancho As Integer = Bitmap1.Width
        Dim Alto As Integer = Bitmap1.Height
        Progreso.Minimum = 0
        Progreso.Maximum = Alto * Ancho
        Progreso.Value = 0
        Enabled = False
        Show()
        Application.DoEvents()
        For PosY As Integer = 0 To Alto - 1
            For PosX As Integer = 0 To Ancho - 1
                'Leer color
                Color = Bitmap1.GetPixel(PosX, PosY)
                Dim ColorRed As Integer = Color.R
                Dim ColorGreen As Integer = Color.G
                Dim ColorBlue As Integer = Color.B
                'Pasar la imagen a grises con un color significativo
                ColorGray = (ColorRed * 0.45) + (ColorGreen * 0.3) + (ColorBlue * 0.15)
                ' The gray weights sum to 0.9, so the gray is at most 230. It is then scaled by 2,
                ' 4/3 and 4. Gray 50 gives (100, 67, 200). Blue clips from gray 64, red from 128
                ' and green from 192.
                ColorRed = (ColorGray * 256) / (128)
                ColorGreen = (ColorGray * 256) / (192)
                ColorBlue = (ColorGray * 256) / (64)
                If ColorRed < 0 Then ColorRed = 0
                If ColorGreen < 0 Then ColorGreen = 0
                If ColorBlue < 0 Then ColorBlue = 0
                If ColorRed > 255 Then ColorRed = 255
                If ColorGreen > 255 Then ColorGreen = 255
                If ColorBlue > 255 Then ColorBlue = 255
                Color = Color.FromArgb(ColorRed, ColorGreen, ColorBlue)
                'Se Traspasan los datos
                Bitmap2.SetPixel(PosX, PosY, Color)
                'de incrementa la barra
                Progreso.Value = Progreso.Value + 1
                Application.DoEvents()
            Next
            'Para no traspasoar todos los puntos sin que el usuario lo vea una lineas de puntos por cada lectura
            Imagen2.Image = Bitmap2.Clone
            Imagen2.Refresh()
            Application.DoEvents()
        Next
        Imagen.Image = Bitmap2.Clone
        Hide()
    End Sub

    Public Sub ConvertirSepiaRojos(ByRef Imagen As PictureBox)
        On Error Resume Next
        Dim Bitmap1 As Bitmap
        Dim Bitmap2 As Bitmap

        Dim Color As Color = Color.Black
        Dim Red As Integer = 0
        Dim Green As Integer = 0
        Dim Blue As Integer = 0
        Imagen1.Image = Imagen.Image.Clone
        Imagen2.Image = Imagen.Image.Clone
        'Bitmaps
        Bitmap1 = New Bitmap(Imagen1.Image)
        Bitmap2 = New Bitmap(Imagen2.Image)
        'Barra de progreso
        Dim Ancho As Integer = Bitmap1.Width
        Dim Alto As Integer = Bitmap1.Height
        Progreso.Minimum = 0
        Progreso.Maximum = Alto * Ancho
        Progreso.Value = 0
        Enabled = False
        Show()
        Application.DoEvents()
        For PosY As Integer = 0 To Alto - 1
            For PosX As Integer = 0 To Ancho - 1
                'Se lee el color
                Color = Bitmap1.GetPixel(PosX, PosY)
                'Se pasa la imagen a tonos sepia
                Red = Color.R / 3 / 0.24
                Green = Color.G / 3 / 0.48
                Blue = Color.B / 3 / 0.18
                'Comprobar la imagen
                If Red < 0 Then Red = 0
                If Green < 0 Then Green = 0
                If Blue < 0 Then Blue = 0
                If Red > 255 Then Red = 255
                If Green > 255 Then Green = 255
                If Blue > 255 Then Blue = 255
                'Se convierte
                Color = Color.FromArgb(Red, Green, Blue)
                'Se Traspasan los datos
                Bitmap2.SetPixel(PosX, PosY, Color)
                'Se incrementa la barra de progreso
                Progreso.Value = Progreso.Value + 1
                Application.DoEvents()
            Next
            'Para no traspasoar todos los puntos sin que el usuario lo vea una lineas de puntos por cada lectura
            Imagen2.Image = Bitmap2.Clone
            Imagen2.Refresh()
            Application.DoEvents()
        Next
        Imagen.Image = Bitmap2.Clone
        Hide()
    End Sub

    Public Sub ConvertirSepiaVerdes(ByRef Imagen As PictureBox)
        On Error Resume Next
        Dim Bitmap1 As Bitmap
        Dim Bitmap2 As Bitmap
        Dim Color As Color = Color.Black
        Dim Red As Integer = 0
        Dim Green As Integer = 0
        Dim Blue As Integer = 0
        Imagen1.Image = Imagen.Image.Clone
        Imagen2.Image = Imagen.Image.Clone
        'Bitmaps
        Bitmap1 = New Bitmap(Imagen1.Image)
        Bitmap2 = New Bitmap(Imagen2.Image)
        'Barra de progreso
        Dim Ancho As Integer = Bitmap1.Width
        Dim Alto As Integer = Bitmap1.Height
        Progreso.Minimum = 0
        Progreso.Maximum = Alto * Ancho
        Progreso.Value = 0
        Enabled = False
        Show()
        Application.DoEvents()
        For PosY As Integer = 0 To Alto - 1
            For PosX As Integer = 0 To Ancho - 1
                'Se lee el color
                Color = Bitmap1.GetPixel(PosX, PosY)
                'Color Verde
                Red = Color.R / 3 / 0.48
                Green = Color.G / 3 / 0.24
                Blue = Color.B / 3 / 0.48
                'Comprobar la imagen
                If Red < 0 Then Red = 0
                If Green < 0 Then Green = 0
                If Blue < 0 Then Blue = 0
                If Red > 255 Then Red = 255
                If Green > 255 Then Green = 255
                If Blue > 255 Then Blue = 255
                Color = Color.FromArgb(Red, Green, Blue)
                'Se Traspasan los datos
                Bitmap2.SetPixel(PosX, PosY, Color)
                'Se incrementa la barra de progreso
                Progreso.Value = Progreso.Value + 1
                Application.DoEvents()
            Next
            'Para no traspasoar todos los puntos sin que el usuario lo vea una lineas de puntos por cada lectura
            Imagen2.Image = Bitmap2.Clone
            Imagen2.Refresh()
            Application.DoEvents()
        Next
        Imagen.Image = Bitmap2.Clone
        Hide()
    End Sub

    Public Sub ConvertirSepiaAzules(ByRef Imagen As PictureBox)
        On Error Resume Next
        Dim Bitmap1 As Bitmap
        Dim Bitmap2 As Bitmap
        Dim Color As Color = Color.Black
        Dim Red As Integer = 0
        Dim Green As Integer = 0
        Dim Blue As Integer = 0
        Imagen1.Image = Imagen.Image.Clone
        Imagen2.Image = Imagen.Image.Clone
        'Bitmaps
        Bitmap1 = New Bitmap(Imagen1.Image)
        Bitmap2 = New Bitmap(Imagen2.Image)
        'Barra de progreso
        Dim Ancho As Integer = Bitmap1.Width
        Dim Alto As Integer = Bitmap1.Height
        Progreso.Minimum = 0
        Progreso.Maximum = Alto * Ancho
        Progreso.Value = 0
        Enabled = False
        Show()
        Application.DoEvents()
        For PosY As Integer = 0 To Alto - 1
            For PosX As Integer = 0 To Ancho - 1
                'Se lee el color
                Color = Bitmap1.GetPixel(PosX, PosY)
                'Se pasa la imagen a tonos sepia azules
                Red = Color.R / 3 / 0.48
                Green = Color.G / 3 / 0.24
                Blue = Color.B / 3 / 0.18
                'Comprobar la imagen
                If Red < 0 Then Red = 0
                If Green < 0 Then Green = 0
                If Blue < 0 Then Blue = 0
                If Red > 255 Then Red = 255
                If Green > 255 Then Green = 255
                If Blue > 255 Then Blue = 255
                'Se convierte
                Color = Color.FromArgb(Red, Green, Blue)
                'Se Traspasan los datos
                Bitmap2.SetPixel(PosX, PosY, Color)
                'Se incrementa la barra de progreso
                Progreso.Value = Progreso.Value + 1
                Application.DoEvents()
            Next
            'Para no traspasoar todos los puntos sin que el usuario lo vea una lineas de puntos por cada lectura
            Imagen2.Image = Bitmap2.Clone
            Imagen2.Refresh()
            Application.DoEvents()
        Next
        Imagen.Image = Bitmap2.Clone
        Hide()
    End Sub

    ''' <summary>
    ''' Subtracts a per-channel amount, 16 by default. The clamp works both ways, so a negative
    ''' amount brightens. The progress bar advances per pixel whether or not ViewProgreso is set.
    ''' </summary>
    Public Sub OscurecerImagen(ByVal Imagen As PictureBox, Optional ByVal ValorRojo As Integer = &H10, Optional ByVal ValorVerde As Integer = &H10, Optional ByVal ValorAzul As Integer = &H10, Optional ByVal ViewProgreso As Boolean = True)
        On Error Resume Next
        Dim Bitmap1 As Bitmap
        Dim Bitmap2 As Bitmap
        Dim Color As Color = Color.Black

        Imagen1.Image = Imagen.Image.Clone
        Imagen2.Image = Imagen.Image.Clone
        'Bitmaps
        Bitmap1 = New Bitmap(Imagen1.Image)
        Bitmap2 = New Bitmap(Imagen2.Image)
        'Barra de progreso
        Dim LimiteProgres As Integer = Bitmap1.Height * Bitmap1.Width
        Progreso.Minimum = 0
        Progreso.Maximum = LimiteProgres
        Progreso.Value = 0
        Enabled = False
        If ViewProgreso Then Show()
        Application.DoEvents()
        For PosY As Integer = 0 To Bitmap1.Height - 1
            For PosX As Integer = 0 To Bitmap1.Width - 1
                'Leer color
                Color = Bitmap1.GetPixel(PosX, PosY)
                Dim NewRed As Integer = Color.R - ValorRojo
                Dim NewGreen As Integer = Color.G - ValorVerde
                Dim NewBlue As Integer = Color.B - ValorAzul
                'Comprobar
                If NewRed < 0 Then NewRed = 0
                If NewGreen < 0 Then NewGreen = 0
                If NewBlue < 0 Then NewBlue = 0
                If NewRed > 255 Then NewRed = 255
                If NewGreen > 255 Then NewGreen = 255
                If NewBlue > 255 Then NewBlue = 255
                Color = Color.FromArgb(NewRed, NewGreen, NewBlue)
                'Se Traspasan los datos
                Bitmap2.SetPixel(PosX, PosY, Color)
                'de incrementa la barra
                Progreso.Value = Progreso.Value + 1
                Application.DoEvents()
            Next
            'Para no traspasoar todos los puntos sin que el usuario lo vea una lineas de puntos por cada lectura
            If ViewProgreso Then
                Imagen2.Image = Bitmap2.Clone
                Imagen2.Refresh()
            End If
            Application.DoEvents()
        Next
        Imagen.Image = Bitmap2.Clone
        Hide()
    End Sub

    Public Sub AclararImagenSpecial(ByRef Imagen As PictureBox, Optional ByVal InicioRojo As Integer = 0, Optional ByVal LimiteRojo As Integer = &HFF, Optional ByVal ValorRojo As Integer = 16, Optional ByVal InicioVerde As Integer = 0, Optional ByVal LimiteVerde As Integer = &HFF, Optional ByVal ValorVerde As Integer = 16, Optional ByVal InicioAzul As Integer = 0, Optional ByVal LimiteAzul As Integer = &HFF, Optional ByVal ValorAzul As Integer = 16, Optional ByVal ViewProgreso As Boolean = True)
        'Aclara la imagen inverso sumando colores a los colores accepta valores 16 32 64 128 256
        On Error Resume Next
        Dim Bitmap1 As Bitmap
        Dim Bitmap2 As Bitmap
        Dim Color As Color = Color.Black

        Dim ColorRestoGray As Integer = 0
        ' Imagen1 is handed the caller's own Image object here, not a clone. Bitmap1 and Bitmap2
        ' are still separate copies, so the caller's pixels stay unchanged until the final
        ' assignment.
        Imagen1.Image = Imagen.Image
        Imagen2.Image = Imagen.Image
        'Bitmaps
        Bitmap1 = New Bitmap(Imagen1.Image)
        Bitmap2 = New Bitmap(Imagen2.Image)
        'Barra de progreso
        Dim LimiteProgres As Integer = Bitmap1.Height * Bitmap1.Width
        Progreso.Minimum = 0
        Progreso.Maximum = LimiteProgres
        Progreso.Value = 0
        Enabled = False
        If ViewProgreso Then
            Show()
            Application.DoEvents()
        End If
        For PosY As Integer = 0 To Bitmap1.Height - 1
            For PosX As Integer = 0 To Bitmap1.Width - 1
                'Leer color
                Color = Bitmap1.GetPixel(PosX, PosY)
                'Pasar la imagen a grises con un color significativo
                ColorRestoGray = (Color.R * 0.333) + (Color.G * 0.333) + (Color.B * 0.333)
                ' A channel is raised only when the pixel's average gray lies inside that
                ' channel's inclusive range. With InicioRojo 0 and LimiteRojo 127, only the darker
                ' half gains red. A negative Valor darkens instead.
                Dim NewRed As Integer = Color.R
                Dim NewGreen As Integer = Color.G
                Dim NewBlue As Integer = Color.B
                'si en el rango de grises es aqui donde establecemos el rango de grises
                'y el valor de aclare que el usuario escoga
                If ColorRestoGray >= InicioRojo And ColorRestoGray <= LimiteRojo Then
                    NewRed = Color.R + ValorRojo
                End If
                If ColorRestoGray >= InicioVerde And ColorRestoGray <= LimiteVerde Then
                    NewGreen = Color.G + ValorVerde
                End If
                If ColorRestoGray >= InicioAzul And ColorRestoGray <= LimiteAzul Then
                    NewBlue = Color.B + ValorAzul
                End If
                'Se Comprueba
                If NewRed < 0 Then NewRed = 0
                If NewGreen < 0 Then NewGreen = 0
                If NewBlue < 0 Then NewBlue = 0
                If NewRed > 255 Then NewRed = 255
                If NewGreen > 255 Then NewGreen = 255
                If NewBlue > 255 Then NewBlue = 255
                'Se convierte
                Color = Color.FromArgb(NewRed, NewGreen, NewBlue)
                'Se Traspasan los datos
                Bitmap2.SetPixel(PosX, PosY, Color)
                'Se incrementa la barra de progreso
                If ViewProgreso Then
                    Progreso.Value = Progreso.Value + 1
                    Application.DoEvents()
                End If
            Next
            If ViewProgreso Then
                'Para no traspasoar todos los puntos sin que el usuario lo vea una lineas de puntos
                '  por cada canto acabada la linea
                Imagen2.Image = Bitmap2.Clone
                Imagen2.Refresh()
                Application.DoEvents()
            End If
        Next
        Imagen.Image = Bitmap2.Clone
        Hide()
    End Sub

    Public Sub AclararImagen(ByVal Imagen As PictureBox, Optional ByVal ValorRojo As Integer = &H10, Optional ByVal ValorVerde As Integer = &H10, Optional ByVal ValorAzul As Integer = &H10, Optional ByVal ViewProgreso As Boolean = True)
        'Aclara la imagen sumando colores a la imagen
        On Error Resume Next
        Dim Bitmap1 As Bitmap
        Dim Bitmap2 As Bitmap
        Dim Color As Color = Color.Black
        Imagen1.Image = Imagen.Image.Clone
        Imagen2.Image = Imagen.Image.Clone
        'Bitmaps
        Bitmap1 = New Bitmap(Imagen1.Image)
        Bitmap2 = New Bitmap(Imagen2.Image)
        'Barra de progreso
        Dim LimiteProgres As Integer = Bitmap1.Height * Bitmap1.Width
        Progreso.Minimum = 0
        Progreso.Maximum = LimiteProgres
        Progreso.Value = 0
        Enabled = False
        If ViewProgreso Then
            Show()
            Application.DoEvents()
        End If
        For PosY As Integer = 0 To Bitmap1.Height - 1
            For PosX As Integer = 0 To Bitmap1.Width - 1
                Color = Bitmap1.GetPixel(PosX, PosY)
                ' A negative amount darkens; the clamp covers both directions.
                Dim NewRed As Integer = Color.R + ValorRojo
                Dim NewGreen As Integer = Color.G + ValorVerde
                Dim NewBlue As Integer = Color.B + ValorAzul
                'Comprobar
                If NewRed < 0 Then NewRed = 0
                If NewGreen < 0 Then NewGreen = 0
                If NewBlue < 0 Then NewBlue = 0
                If NewRed > 255 Then NewRed = 255
                If NewGreen > 255 Then NewGreen = 255
                If NewBlue > 255 Then NewBlue = 255
                Color = Color.FromArgb(NewRed, NewGreen, NewBlue)
                Bitmap2.SetPixel(PosX, PosY, Color)
                If ViewProgreso Then
                    Progreso.Value = Progreso.Value + 1
                    Application.DoEvents()
                End If
            Next
            If ViewProgreso Then
                'Para no traspasoar todos los puntos sin que el usuario lo vea una lineas de puntos
                '  por cada canto acabada la linea
                Imagen2.Image = Bitmap2.Clone
                Imagen2.Refresh()
                Application.DoEvents()
            End If
        Next
        Imagen.Image = Bitmap2.Clone
        Hide()
    End Sub

    Public Sub ConvertirFotoCopiaBlancoYNegro(ByVal Imagen As PictureBox)
        On Error Resume Next

        Dim Bitmap1 As Bitmap
        Dim Bitmap2 As Bitmap
        Dim Color As Color = Color.Black
        Dim ColorGray As Integer = 0

        Imagen1.Image = Imagen.Image.Clone
        Imagen2.Image = Imagen.Image.Clone
        'Bitmaps
        Bitmap1 = New Bitmap(Imagen1.Image)
        Bitmap2 = New Bitmap(Imagen2.Image)
        'Barra de progreso
        Dim LimiteProgres As Integer = Bitmap1.Height * Bitmap1.Width
        Progreso.Minimum = 0
        Progreso.Maximum = LimiteProgres
        Progreso.Value = 0
        Enabled = False
        Show()
        Application.DoEvents()
        For PosY As Integer = 0 To Bitmap1.Height - 1
            For PosX As Integer = 0 To Bitmap1.Width - 1
                Color = Bitmap1.GetPixel(PosX, PosY)
                ' Each product is rounded before the sum. Pure white gives 76 + 150 + 29 = 255.
                ColorGray = CInt(Color.R * 0.299) + CInt(Color.G * 0.587) + CInt(Color.B * 0.114)
                Dim NewGray As Integer = 0
                ' The bands overlap at their edges, and a later test overwrites an earlier one.
                ' The result is 0..31 → 0, 32..63 → 32, 64..95 → 64, 96..127 → 128, 128..159 →
                ' 160, 160..191 → 192, and 192..255 → 255.
                If ColorGray >= 0 And ColorGray < 33 Then NewGray = &H0
                If ColorGray >= 32 And ColorGray < 65 Then NewGray = &H20
                If ColorGray >= 64 And ColorGray < 97 Then NewGray = &H40
                If ColorGray >= 96 And ColorGray < 129 Then NewGray = &H80
                If ColorGray >= 128 And ColorGray < 161 Then NewGray = &HA0
                If ColorGray >= 160 And ColorGray < 193 Then NewGray = &HC0
                If ColorGray >= 192 And ColorGray < 256 Then NewGray = &HFF
                Color = Color.FromArgb(NewGray, NewGray, NewGray)
                Bitmap2.SetPixel(PosX, PosY, Color)
                Progreso.Value = Progreso.Value + 1
            Next
            Imagen2.Image = Bitmap2.Clone
            Imagen2.Refresh()
            Application.DoEvents()
        Next
        Imagen.Image = Bitmap2.Clone
        Hide()
    End Sub

    Public Sub ConvertirMonoCromo(ByVal Imagen As PictureBox)
        'Crea una imagen alternando un unico color negro y una copia de su pares en blanco y negro
        On Error Resume Next
        Dim Bitmap1 As Bitmap
        Dim Bitmap2 As Bitmap
        Dim Color As Color = Color.Black
        Dim ColorGray As Integer = 0
        Imagen1.Image = Imagen.Image.Clone
        Imagen2.Image = Imagen.Image.Clone
        'Bitmaps
        Bitmap1 = New Bitmap(Imagen1.Image)
        Bitmap2 = New Bitmap(Imagen2.Image)
        'Barra de progreso
        Dim LimiteProgres As Integer = Bitmap1.Height * Bitmap1.Width
        Progreso.Minimum = 0
        Progreso.Maximum = LimiteProgres
        Progreso.Value = 0
        Enabled = False
        Show()
        Application.DoEvents()
        'Imagen Original negra en pixel original
        'Copia Pixel alternativo Blanco y Negro
        Dim ControlAlternativo As Boolean = False
        ' Runs alternate between source and gray pixels. Starting from a counter of 0, row 0 opens
        ' with a run of 3, and every later run is 2, so it reads source ×3, gray ×2, source ×2 and
        ' so on. At each row end the flag flips. The counter restarts at 1 after even rows (next
        ' run 2) and at 2 after odd rows (next run 1), so the runs are offset from row to row.
        Dim ControlPixeles As Integer = 0
        For PosY As Integer = 0 To Bitmap1.Height - 1
            For PosX As Integer = 0 To Bitmap1.Width - 1
                Color = Bitmap1.GetPixel(PosX, PosY)
                If ControlAlternativo = True Then
                    ColorGray = (CInt(0.299 * Color.R) + CInt(0.587 * Color.G) + CInt(0.114 * Color.B))
                    Color = Color.FromArgb(ColorGray, ColorGray, ColorGray)
                End If
                'Traspaso del Pixel
                Bitmap2.SetPixel(PosX, PosY, Color)
                'A incrementar el progreso
                ControlPixeles = ControlPixeles + 1
                If ControlPixeles >= 3 Then
                    If ControlAlternativo = True Then
                        ControlAlternativo = False
                    Else
                        ControlAlternativo = True
                    End If
                    ControlPixeles = 1
                End If
                Progreso.Value = Progreso.Value + 1
            Next
            If ControlAlternativo = True Then
                ControlAlternativo = False
            Else
                ControlAlternativo = True
            End If
            If PosY Mod 2 = 0 Then
                ControlPixeles = 1
            Else
                ControlPixeles = 2
            End If
            Imagen2.Image = Bitmap2.Clone
            Imagen2.Refresh()
            Application.DoEvents()
        Next
        Imagen.Image = Bitmap2.Clone
        Hide()
    End Sub

    Public Sub ConvertirNegativo(ByVal Imagen As PictureBox, Optional ByVal Rojo As Boolean = True, Optional ByVal Verde As Boolean = True, Optional ByVal Azul As Boolean = True)
        'Convierte una imagen en posito a negativo
        On Error Resume Next
        Dim Bitmap1 As Bitmap
        Dim Bitmap2 As Bitmap
        Dim Color As Color = Color.Black
        Imagen1.Image = Imagen.Image.Clone
        Imagen2.Image = Imagen.Image.Clone
        'Bitmaps
        Bitmap1 = New Bitmap(Imagen1.Image)
        Bitmap2 = New Bitmap(Imagen2.Image)
        'Barra de progreso
        Dim LimiteProgres As Integer = Bitmap1.Height * Bitmap1.Width
        Progreso.Minimum = 0
        Progreso.Maximum = LimiteProgres
        Progreso.Value = 0
        Enabled = False
        Show()
        Application.DoEvents()
        'ReferenceY: Height
        For PosY As Integer = 0 To Bitmap1.Height - 1
            'Referencia x: Width
            For PosX As Integer = 0 To Bitmap1.Width - 1
                'Se Lee el color 
                Color = Bitmap1.GetPixel(PosX, PosY)
                ' Each flagged channel becomes 255 minus itself, so applying this twice restores
                ' the colors; the others stay. Alpha is 255 either way.
                Color = Color.FromArgb(If(Rojo, 255 - Color.R, Color.R), If(Verde, 255 - Color.G, Color.G), If(Azul, 255 - Color.B, Color.B))
                'Se Traspasan los datos
                Bitmap2.SetPixel(PosX, PosY, Color)
                'Se incrementa la Barra de Progreso
                Progreso.Value = Progreso.Value + 1
            Next
            'Para no traspasoar todos los puntos sin que el usuario lo vea una lineas de puntos
            '  por cada canto acabada la linea
            Imagen2.Image = Bitmap2.Clone
            Imagen2.Refresh()
            Application.DoEvents()
        Next
        Imagen.Image = Bitmap2.Clone
        Hide()
    End Sub

    ''' <summary>
    ''' Inverts the HSL lightness of every pixel, L becoming 1 - L with hue and saturation kept:
    ''' white and black swap, grays mirror and a pure color (L = 0.5) stays.
    ''' </summary>
    Public Sub ConvertirNegativoBlancosYNegros(ByVal Imagen As PictureBox)
        On Error Resume Next
        Dim Bitmap1 As Bitmap
        Dim Bitmap2 As Bitmap
        Dim Color As Color = Color.Black
        Dim ValorHSL As HSL
        Dim ValorRGB As RGB
        Imagen1.Image = Imagen.Image.Clone
        Imagen2.Image = Imagen.Image.Clone
        'Bitmaps
        Bitmap1 = New Bitmap(Imagen1.Image)
        Bitmap2 = New Bitmap(Imagen2.Image)
        'Barra de progreso
        Progreso.Minimum = 0
        Progreso.Maximum = Bitmap1.Height
        Progreso.Value = 0
        Enabled = False
        Show()
        Application.DoEvents()
        For PosY As Integer = 0 To Bitmap1.Height - 1
            For PosX As Integer = 0 To Bitmap1.Width - 1
                'Se lee el color y se invierte su iluminación
                Color = Bitmap1.GetPixel(PosX, PosY)
                ValorHSL = RGBToHSLNew(New RGB(Color.R, Color.G, Color.B))
                ValorHSL.L = 1 - ValorHSL.L
                ValorRGB = HSLToRGBNew(ValorHSL)
                'Se Traspasan los datos
                Bitmap2.SetPixel(PosX, PosY, Color.FromArgb(ValorRGB.R, ValorRGB.G, ValorRGB.B))
            Next
            'Se Actualiza la Barra de Progreso y la imagen
            Progreso.Value = Progreso.Value + 1
            Imagen2.Image = Bitmap2.Clone
            Imagen2.Refresh()
            Application.DoEvents()
        Next
        Imagen.Image = Bitmap2.Clone
        Hide()
    End Sub

    ''' <summary>
    ''' Convierte de un color HSL todos los colores de la imagen en grises y un color en HSL a Color
    ''' </summary>
    ''' <param name="Imagen">Indica la imagen sobre la que se ha de trabajar</param>
    ''' <param name="ToneHColor">Indica el Tono Color HColor a mantener en RGB</param>
    ''' <param name="ViewProgres">Opcional. Muestra el progreso de transformación</param>
    ''' <param name="ConvertirSoloColor">Opcional. Indica si solo se ha de aplicar al rango del color o por el contrario a todo excepto el rango del color</param>
    ''' <param name="AislamientoColor">Indica si se ha aislar el colo o por el contrario se ha de cambiar</param>
    Public Sub ConvertirGrisesyConservarUnColorHSL(ByVal Imagen As PictureBox, Optional ByVal ToneHColor As Integer = 0, Optional ByVal ViewProgres As Boolean = False, Optional ByVal ConvertirSoloColor As Boolean = False, Optional ByVal AislamientoColor As Boolean = False)
        'Validar el rango de colores aceptables por HSL
        If ToneHColor > 360 Then Exit Sub
        If ToneHColor < 0 Then Exit Sub

        ' The hue checks above run before error trapping. A ToneHColor outside 0..360 returns with
        ' the picture and this window untouched.
        On Error Resume Next

        Dim Bitmap1 As Bitmap
        Dim Bitmap2 As Bitmap
        Dim ValorRGB As RGB
        Dim ValorHSL As HSL
        Dim Color As Color = Color.Black

        '  Se carga la imagen
        Imagen1.Image = Imagen.Image.Clone
        Imagen2.Image = Imagen.Image.Clone
        ''Bitmaps
        Bitmap1 = New Bitmap(Imagen1.Image)
        Bitmap2 = New Bitmap(Imagen2.Image)
        '  Se gestiona la barra de progreso
        Dim LimiteProgres As Integer = Bitmap1.Height * Bitmap1.Width
        Progreso.Minimum = 0
        Progreso.Maximum = LimiteProgres
        Progreso.Value = 0
        Enabled = False
        If ViewProgres Then
            Show()
            Application.DoEvents()
        End If
        For PosY As Integer = 0 To Bitmap1.Height - 1
            For PosX As Integer = 0 To Bitmap1.Width - 1
                'Se lee el color
                Color = Bitmap1.GetPixel(PosX, PosY)
                ValorRGB = New RGB(Color.R, Color.G, Color.B)
                'Se pasa a HSL
                ValorHSL = RGBToHSLNew(ValorRGB)
                'Se pasa los valores de color a un entero
                Dim NewColor As Integer = Color.R * 0.299 + Color.G * 0.587 + Color.B * 0.114
                ' This is the luma gray used when a pixel is grayed. The Double is rounded on
                ' assignment: (255, 0, 0) gives 76.
                Dim MinimoColor As Integer
                Dim MaximoColor As Integer
                ' The window is ±30° around ToneHColor. ToneHColor 10 gives 340 and 40, and then
                ' hues 40 to 340 lie outside it. ToneHColor 0 and 360 both give the window
                ' 330..30. A hue equal to MaximoColor counts as outside when the window wraps and
                ' inside when it does not.
                MinimoColor = ToneHColor - 30
                MaximoColor = ToneHColor + 30
                If MinimoColor < 0 Then MinimoColor = MinimoColor + 360
                If MaximoColor > 360 Then MaximoColor = MaximoColor - 360
                ' Both branches choose the same pixels to gray or whiten. With ConvertirSoloColor
                ' False, kept pixels are rebuilt from HSL, and both conversions truncate, so they
                ' need not match the source exactly. With True, the source color is left as it is.
                If ConvertirSoloColor = False Then
                    'Se intenta buscar el color
                    If MinimoColor >= MaximoColor Then
                        'Fuera del rango del color
                        If ValorHSL.H >= MaximoColor And ValorHSL.H <= MinimoColor Then
                            'Convertir a Colorres Colores aislados
                            If AislamientoColor = False Then
                                Color = Color.FromArgb(NewColor, NewColor, NewColor)
                            Else
                                'Asilamos el Colo blanco
                                Color = Color.White
                            End If
                        Else
                            'Conservar el color
                            ValorRGB = HSLToRGBNew(ValorHSL)
                            Color = Color.FromArgb(ValorRGB.R, ValorRGB.G, ValorRGB.B)
                        End If
                    ElseIf MinimoColor < MaximoColor Then
                        'Conservar
                        If ValorHSL.H >= MinimoColor And ValorHSL.H <= MaximoColor Then
                            'Conservar el color
                            ValorRGB = HSLToRGBNew(ValorHSL)
                            Color = Color.FromArgb(ValorRGB.R, ValorRGB.G, ValorRGB.B)
                        Else
                            'Convertir a Colorres Colores aislados
                            If AislamientoColor = False Then
                                Color = Color.FromArgb(NewColor, NewColor, NewColor)
                            Else
                                'Asilamos el Colo blanco
                                Color = Color.White
                            End If
                        End If
                    End If
                Else
                    'Se intenta buscar el color
                    If MinimoColor >= MaximoColor Then
                        'Fuera del rango del color
                        If ValorHSL.H >= MaximoColor And ValorHSL.H <= MinimoColor Then
                            'Miramos el modo por la que el usario desa avislar el color 
                            If AislamientoColor = False Then
                                Color = Color.FromArgb(NewColor, NewColor, NewColor)
                            Else
                                'Asilamos el Colo blanco
                                Color = Color.White
                            End If
                        End If
                    ElseIf MinimoColor < MaximoColor Then
                        'Conservar
                        If ValorHSL.H >= MinimoColor And ValorHSL.H <= MaximoColor Then
                            'Convertir: Conservar
                        Else
                            'Miramos el modo por la que el usario desa avislar el color 
                            If AislamientoColor = False Then
                                Color = Color.FromArgb(NewColor, NewColor, NewColor)
                            Else
                                'Asilamos el Colo blanco
                                Color = Color.White
                            End If
                        End If
                    End If
                End If
                '  Se Traspasan los datos
                Bitmap2.SetPixel(PosX, PosY, Color)
                '  Se incrementa la barra de progreso
                If ViewProgres Then Progreso.Value = Progreso.Value + 1
            Next
            If ViewProgres Then
                Imagen2.Image = Bitmap2.Clone
                Imagen2.Refresh()
                Application.DoEvents()
            End If
        Next
        Imagen.Image = Bitmap2.Clone
        Hide()
    End Sub

    ''' <summary>
    ''' Convierte de RGB todos los colores de la imagen a Grisis en HSL y un color en HSL a Color
    ''' </summary>
    ''' <param name="Imagen">Indica la imagen sobre la que se ha de trabajar</param>
    ''' <param name="ToneHColor">Indica el Tono Color HColor a mantener en RGB</param>
    ''' <param name="ViewProgres">Opcional. Muestra el progreso de transformación</param>
    ''' <param name="ConvertirSoloColor">Opcional. Indica si solo se ha de aplicar al rango del color o por el contrario a todo excepto el rango del color</param>
    ''' <param name="AislamientoColor">Indica si se ha aislar el colo o por el contrario se ha de cambiar</param>
    Public Sub ConvertirUnColorRGBAGrises(ByVal Imagen As PictureBox, Optional ByVal ToneHColor As Integer = 0, Optional ByVal ViewProgres As Boolean = False, Optional ByVal ConvertirSoloColor As Boolean = False, Optional ByVal AislamientoColor As Boolean = False)
        'Validar el rano de colores aceptables por HSL
        If ToneHColor > 360 Then Exit Sub
        If ToneHColor < 0 Then Exit Sub

        ' As in ConvertirGrisesyConservarUnColorHSL, a ToneHColor outside 0..360 returns before
        ' anything changes.
        On Error Resume Next

        Dim Bitmap1 As Bitmap
        Dim Bitmap2 As Bitmap
        Dim ValorRGB As RGB
        Dim ValorHSL As HSL
        Dim Color As Color = Color.Black

        '  Se carga la imagen
        Imagen1.Image = Imagen.Image.Clone
        Imagen2.Image = Imagen.Image.Clone
        ''Bitmaps
        Bitmap1 = New Bitmap(Imagen1.Image)
        Bitmap2 = New Bitmap(Imagen2.Image)
        '  Se gestiona la barra de progreso
        Dim LimiteProgres As Integer = Bitmap1.Height * Bitmap1.Width
        Progreso.Minimum = 0
        Progreso.Maximum = LimiteProgres
        Progreso.Value = 0
        Enabled = False
        If ViewProgres Then
            Show()
            Application.DoEvents()
        End If
        For PosY As Integer = 0 To Bitmap1.Height - 1
            For PosX As Integer = 0 To Bitmap1.Width - 1
                'Se lee el color
                Color = Bitmap1.GetPixel(PosX, PosY)
                ValorRGB = New RGB(Color.R, Color.G, Color.B)
                'Se pasa a HSL
                ValorHSL = RGBToHSLNew(ValorRGB)
                'Se pasa los valores de color a un entero
                Dim NewColor As Integer = Color.R * 0.299 + Color.G * 0.587 + Color.B * 0.114
                Dim MinimoColor As Integer
                Dim MaximoColor As Integer
                ' The window is ±15° around ToneHColor. Near 0 or 360 it wraps, and MinimoColor
                ' ends above MaximoColor. ToneHColor 5 gives 350 and 20, and then hues 20 to 350
                ' count as outside the window.
                MinimoColor = ToneHColor - 15
                MaximoColor = ToneHColor + 15
                If MinimoColor < 0 Then MinimoColor = MinimoColor + 360
                If MaximoColor > 360 Then MaximoColor = MaximoColor - 360
                ' With ConvertirSoloColor True the pixels whose hue lies inside the ±15° window turn
                ' gray; with False all the other pixels do. The pixels not grayed go through HSL
                ' and back, or turn white when AislamientoColor is True.
                If ConvertirSoloColor = False Then
                    'Se intenta buscar el color
                    If MinimoColor >= MaximoColor Then
                        'Conservar
                        If Not (ValorHSL.H >= MaximoColor And ValorHSL.H <= MinimoColor) Then
                            'Convertir: Conservar
                            'Miramos el modo por la que el usario desa avislar el color 
                            If AislamientoColor = False Then
                                ValorRGB = HSLToRGBNew(ValorHSL)
                                Color = Color.FromArgb(ValorRGB.R, ValorRGB.G, ValorRGB.B)
                            Else
                                'Asilamos el Colo blanco
                                Color = Color.White
                            End If
                        Else
                            'Convertir: Grises
                            Color = Color.FromArgb(NewColor, NewColor, NewColor)
                        End If
                    ElseIf MinimoColor < MaximoColor Then
                        'Conservar
                        If Not (ValorHSL.H >= MinimoColor And ValorHSL.H <= MaximoColor) Then
                            'Convertir: Grises
                            Color = Color.FromArgb(NewColor, NewColor, NewColor)
                        Else
                            'Convertir: Conservar
                            'Miramos el modo por la que el usario desa avislar el color 
                            If AislamientoColor = False Then
                                ValorRGB = HSLToRGBNew(ValorHSL)
                                Color = Color.FromArgb(ValorRGB.R, ValorRGB.G, ValorRGB.B)
                            Else
                                'Asilamos el Colo blanco
                                Color = Color.White
                            End If
                        End If
                    End If
                Else
                    'Convertir: Grises
                    'Se intenta buscar el color
                    If MinimoColor >= MaximoColor Then
                        'Conservar
                        If ValorHSL.H >= MaximoColor And ValorHSL.H <= MinimoColor Then
                            'Conservar o convertir (Colores aislados)
                            If AislamientoColor = False Then
                                ValorRGB = HSLToRGBNew(ValorHSL)
                                Color = Color.FromArgb(ValorRGB.R, ValorRGB.G, ValorRGB.B)
                            Else
                                'Aislar el color blanco
                                Color = Color.White
                            End If
                        Else
                            'Convertir a Grises
                            Color = Color.FromArgb(NewColor, NewColor, NewColor)
                        End If
                    ElseIf MinimoColor < MaximoColor Then
                        'Conservar
                        If ValorHSL.H >= MinimoColor And ValorHSL.H <= MaximoColor Then
                            'Conservar o convertir a grises
                            Color = Color.FromArgb(NewColor, NewColor, NewColor)
                        Else
                            'Conservar o convertir (Colores aislados)
                            'Miramos el modo por la que el usario desa avislar el color 
                            If AislamientoColor = False Then
                                ValorRGB = HSLToRGBNew(ValorHSL)
                                Color = Color.FromArgb(ValorRGB.R, ValorRGB.G, ValorRGB.B)
                            Else
                                'Asilamos el Colo blanco
                                Color = Color.White
                            End If
                        End If
                    End If
                End If
                '  Se Traspasan los datos
                Bitmap2.SetPixel(PosX, PosY, Color)
                '  Se incrementa la barra de progreso
                If ViewProgres Then Progreso.Value = Progreso.Value + 1
            Next
            If ViewProgres Then
                Imagen2.Image = Bitmap2.Clone
                Imagen2.Refresh()
                Application.DoEvents()
            End If
        Next
        Imagen.Image = Bitmap2.Clone
        Hide()
    End Sub

    ''' <summary>
    ''' Cambia en la Imagen un valor de HSL
    ''' </summary>
    ''' <param name="Imagen">Indica la imagen sobre la que se ha de trabajar</param>
    ''' <param name="NewValueH">Indica el Cambio Tono HColor a mantener en RGB</param>
    ''' <param name="NewValueL">Indica el Cambio de Brillo LColor a mantener en RGB</param>
    ''' <param name="NewValueS">Indica el Cambio de Saturación HColor a mantener en RGB</param>
    ''' <param name="ViewProgres">Opcional. Muestra el progreso de transformación</param>
    Public Sub CambiarHSL(ByVal Imagen As PictureBox, Optional ByVal NewValueH As Integer = 0, Optional ByVal NewValueL As Single = 0, Optional ByVal NewValueS As Single = 0, Optional ByVal ViewProgres As Boolean = False)
        'Validar los rangos posibles de los colores HSL
        If NewValueH > 360 Then Exit Sub
        If NewValueH < 0 Then Exit Sub
        ' Offsets have no lower bound here; the per-pixel clamps keep the sums in 0..1. An S
        ' offset of −1 turns every pixel gray, and an L offset of −1 turns every pixel black.
        If NewValueL > 1 Then NewValueL = 1 ' 0 - 1
        If NewValueS > 1 Then NewValueS = 1 ' 0 - 1

        ' An H offset outside 0..360 returns before anything changes. L and S offsets are capped
        ' at 1 here and clamped per pixel below.
        On Error Resume Next

        Dim Bitmap1 As Bitmap
        Dim Bitmap2 As Bitmap
        Dim ValorRGB As RGB
        Dim ValorHSL As HSL
        Dim Color As Color = Color.Black

        '  Se carga la imagen
        Imagen1.Image = Imagen.Image.Clone
        Imagen2.Image = Imagen.Image.Clone
        ''Bitmaps
        Bitmap1 = New Bitmap(Imagen1.Image)
        Bitmap2 = New Bitmap(Imagen2.Image)
        '  Se gestiona la barra de progreso
        Dim LimiteProgres As Integer = Bitmap1.Height * Bitmap1.Width
        Progreso.Minimum = 0
        Progreso.Maximum = LimiteProgres
        Progreso.Value = 0
        Enabled = False
        If ViewProgres Then
            Show()
            Application.DoEvents()
        End If
        For PosY As Integer = 0 To Bitmap1.Height - 1
            For PosX As Integer = 0 To Bitmap1.Width - 1
                'Se lee el color
                Color = Bitmap1.GetPixel(PosX, PosY)
                ValorRGB = New RGB(Color.R, Color.G, Color.B)
                'Se pasa a HSL
                ValorHSL = RGBToHSLNew(ValorRGB)
                'Se pasa los valores de color a un entero
                Dim NewHValue As Integer = ValorHSL.H + NewValueH

                ' A pixel hue plus an offset of up to 360 stays under 720, so one subtraction
                ' brings it to 360 or less. 300 + 200 = 500 becomes 140. A hue of exactly 360 is
                ' kept, and HueToRGB wraps it.
                If NewHValue > 360 Then NewHValue = NewHValue - 360
                'Iremos hestableciendo los valores y se Comprobará individualmente cualquier valor anomalo
                Dim NewLValue As Single = ValorHSL.L + NewValueL

                'Se Comrcuevan
                'Valor de 0 a 1
                If NewLValue < 0.0 Then NewLValue = 0.0
                If NewLValue > 1.0 Then NewLValue = 1.0

                Dim NewSValue As Single = ValorHSL.S + NewValueS
                If NewSValue < 0.0 Then NewSValue = 0.0
                If NewSValue > 1.0 Then NewSValue = 1.0

                ValorHSL.H = NewHValue
                ValorHSL.L = NewLValue
                ValorHSL.S = NewSValue

                'Se pasa a Color
                ValorRGB = HSLToRGBNew(ValorHSL)
                Color = Color.FromArgb(ValorRGB.R, ValorRGB.G, ValorRGB.B)
                '  Se pasa los datos
                Bitmap2.SetPixel(PosX, PosY, Color)
                '  Se incrementa la barra de progreso
                If ViewProgres Then Progreso.Value = Progreso.Value + 1
            Next
            If ViewProgres Then
                Imagen2.Image = Bitmap2.Clone
                Imagen2.Refresh()
                Application.DoEvents()
            End If
        Next
        Imagen.Image = Bitmap2.Clone
        Hide()
    End Sub

    Public Sub ConvertirColorAGrisesRealRGB(ByVal Imagen As PictureBox)
        'Pasa en escala completa los colores RGB a grises
        On Error Resume Next

        Dim Bitmap1 As Bitmap
        Dim Bitmap2 As Bitmap
        Dim Color As Color

        '  Se crgar la imagen
        Imagen1.Image = Imagen.Image.Clone
        Imagen2.Image = Imagen.Image.Clone
        ''Bitmaps
        Bitmap1 = New Bitmap(Imagen1.Image)
        Bitmap2 = New Bitmap(Imagen2.Image)
        '  Se cargan las propiedades de la imagen
        Dim Width As Integer = Bitmap2.Width
        Dim Height As Integer = Bitmap2.Height
        Dim PosX As Integer = 0
        Dim PosY As Integer = 0
        '  Se gestiona la barra de progreso
        Progreso.Minimum = 0
        ' Here the progress bar counts rows, not pixels, and advances once per row below.
        Progreso.Maximum = Height
        Progreso.Value = 0
        Enabled = False
        Show()
        Application.DoEvents()
        For PosY = 0 To Height - 1
            For PosX = 0 To Width - 1
                Color = Bitmap1.GetPixel(PosX, PosY)
                ' The weights of 1/4, 1/6.333 and 1/2 apply to channel + 1 and sum to about 0.908.
                ' Black maps to 1 and white to 232, and blue weighs most.
                Dim ActualGrayColorRed As Integer = Color.R + 1
                Dim ActualGrayColorGreen As Integer = Color.G + 1
                Dim ActualGrayColorBlue As Integer = Color.B + 1
                '  Se convierte a Gris
                Dim ActualGrayColor As Integer = CInt((ActualGrayColorRed / 4) + (ActualGrayColorGreen / 6.333) +
                                                        (ActualGrayColorBlue / 2))
                'Se Comprueba los valores
                If ActualGrayColor > 255 Then ActualGrayColor = 255
                If ActualGrayColor < 0 Then ActualGrayColor = 0
                Color = Color.FromArgb(ActualGrayColor, ActualGrayColor, ActualGrayColor)
                '  Se Traspasan los datos
                Bitmap2.SetPixel(PosX, PosY, Color)
            Next
            '  Se actualiza la barra de progreso
            Progreso.Value = Progreso.Value + 1
            Imagen2.Image = Bitmap2.Clone
            Imagen2.Refresh()
            Application.DoEvents()
        Next
        Imagen.Image = Bitmap2.Clone
        Hide()
    End Sub

    Public Sub ConvertirColorAGrisesBGR(ByVal Imagen As PictureBox)
        'Pasa en escala completa los colores RGB a grises
        On Error Resume Next

        Dim Bitmap1 As Bitmap
        Dim Bitmap2 As Bitmap
        Dim Color As Color

        Dim NewGreyColor As Integer = 0
        '  Se cargan los Bitmaps
        Imagen1.Image = Imagen.Image.Clone
        Imagen2.Image = Imagen.Image.Clone
        ''Bitmaps
        Bitmap1 = New Bitmap(Imagen1.Image)
        Bitmap2 = New Bitmap(Imagen2.Image)
        'Se extraemos las ddimensiones
        Dim Width As Integer = Bitmap2.Width
        Dim Height As Integer = Bitmap2.Height
        Dim PosY As Integer = 0
        Dim PosX As Integer = 0
        'Se establecen los valores de la barra de progreso 
        Progreso.Minimum = 0
        Progreso.Maximum = Height
        Progreso.Value = 0
        Enabled = False
        Show()
        Application.DoEvents()
        For PosY = 0 To Height - 1
            For PosX = 0 To Width - 1
                'Se lee el color a pasar a blanco y negro
                Color = Bitmap1.GetPixel(PosX, PosY)

                'Se lee el color
                Dim ColorRed As Integer = Color.R
                Dim ColorGreen As Integer = Color.G
                Dim ColorBlue As Integer = Color.B
                ' The eight tests split pixels by which channels are 128 or more. They exclude
                ' each other and cover every pixel, so exactly one sets NewGreyColor. The average
                ' is divided with / and then integer-divided with \. (200, 50, 50) has average 100
                ' and falls in the red-only case: 100 \ 3 + 96 = 129. (50, 50, 50) gives 16.
                If ColorRed < 128 And ColorGreen < 128 And ColorBlue < 128 Then NewGreyColor = CInt((ColorRed + ColorGreen + ColorBlue) / 3 \ 3)
                If ColorRed < 128 And ColorGreen < 128 And ColorBlue >= 128 Then NewGreyColor = CInt((ColorRed + ColorGreen + ColorBlue) / 3 \ 3 + &H20)
                If ColorRed >= 128 And ColorGreen < 128 And ColorBlue >= 128 Then NewGreyColor = CInt((ColorRed + ColorGreen + ColorBlue) / 3 \ 4 + &H40)
                If ColorRed >= 128 And ColorGreen < 128 And ColorBlue < 128 Then NewGreyColor = CInt((ColorRed + ColorGreen + ColorBlue) / 3 \ 3 + &H60)
                If ColorRed >= 128 And ColorGreen >= 128 And ColorBlue < 128 Then NewGreyColor = CInt((ColorRed + ColorGreen + ColorBlue) / 3 \ 6 + &H80)
                If ColorRed < 128 And ColorGreen >= 128 And ColorBlue < 128 Then NewGreyColor = CInt((ColorRed + ColorGreen + ColorBlue) / 3 \ 4 + &HA0)
                If ColorRed < 128 And ColorGreen >= 128 And ColorBlue >= 128 Then NewGreyColor = CInt((ColorRed + ColorGreen + ColorBlue) / 3 \ 6 + &HC0)
                ' Pixels with all channels bright get average + 32, so averages above 223 clip to
                ' 255.
                If ColorRed >= 128 And ColorGreen >= 128 And ColorBlue >= 128 Then NewGreyColor = CInt((ColorRed + ColorGreen + ColorBlue) / 3 + &H20)
                'Se comprueban los valores
                If NewGreyColor > 255 Then NewGreyColor = 255
                If NewGreyColor < 0 Then NewGreyColor = 0
                ColorRed = NewGreyColor
                ColorGreen = NewGreyColor
                ColorBlue = NewGreyColor
                Color = Color.FromArgb(ColorRed, ColorGreen, ColorBlue)
                'Se traspasan los datos
                Bitmap2.SetPixel(PosX, PosY, Color)
            Next
            'Se actualiza la barra de progreso
            Progreso.Value = Progreso.Value + 1
            Imagen2.Image = Bitmap2.Clone
            Imagen2.Refresh()
            Application.DoEvents()
        Next
        Imagen.Image = Bitmap2.Clone
        Hide()
    End Sub

    Public Sub CrearVentanasHorizontalyVertical(ByVal Imagen As PictureBox, ByVal UnColordeMarco As Color)
        On Error Resume Next
        Dim Bitmap1 As Bitmap
        Dim Bitmap2 As Bitmap
        Dim Color As Color
        '  Se carga la imagen
        Imagen1.Image = Imagen.Image.Clone
        Imagen2.Image = Imagen.Image.Clone
        ''Bitmaps
        Bitmap1 = New Bitmap(Imagen1.Image)
        Bitmap2 = New Bitmap(Imagen2.Image)
        '  Se extraen las dimnsiones de la imagen
        Dim Ancho As Integer = Bitmap2.Width
        Dim Alto As Integer = Bitmap2.Height
        '  Se crea y carga el tamaño del marco si es distinto de Zero.
        '  Y se recuerda que solo es vertical y horizontal no diagonal
        Dim GroseMarco As Integer = 10
        ' The bar half-width is the shorter side \ 50, with a floor of 2; the starting 10 is
        ' always replaced. 800 × 600 gives 12, so the horizontal bar covers rows 288 to 311 and
        ' the vertical bar columns 388 to 411.
        If Ancho >= Alto Then
            GroseMarco = Alto \ 50
        Else
            GroseMarco = Ancho \ 50
        End If
        If GroseMarco < 2 Then GroseMarco = 2
        '  Contadores para ejes de la imagen
        Dim PosY As Integer = 0
        Dim PosX As Integer = 0
        '  Se configura la Barra de progreso
        Progreso.Minimum = 0
        Progreso.Maximum = Alto
        Progreso.Value = 0
        Enabled = False
        Show()
        Application.DoEvents()
        'Se buscan  los pixeles traspasando  pixel a pixel
        '  situandose a lo largo del eje Y
        For PosY = 0 To Alto - 1
            '  situandose a lo largo del eje X
            For PosX = 0 To Ancho - 1
                '  Se lee el color
                Color = Bitmap1.GetPixel(PosX, PosY)
                Dim ColorRed As Integer = Color.R
                Dim ColorGreen As Integer = Color.G
                Dim ColorBlue As Integer = Color.B

                '  Se comprueban las condiciones de dibujo
                If PosY >= (Alto \ 2) - GroseMarco And PosY < (Alto \ 2) + GroseMarco Then
                    'A lo largo del eje de Y
                    'Horizontal
                    Color = UnColordeMarco
                ElseIf PosX >= (Ancho \ 2) - GroseMarco And PosX < (Ancho \ 2) + GroseMarco Then
                    'A lo largo del eje de X
                    'Vertical
                    Color = UnColordeMarco
                Else
                    'Se copia el color original
                    'No se cumple nada se traspasa el punto como está
                    Color = Color.FromArgb(ColorRed, ColorGreen, ColorBlue)
                End If
                'Se Traspasan los datos
                Bitmap2.SetPixel(PosX, PosY, Color)

            Next
            'Se Actualiza la Barra de Progreso y la imagen
            Progreso.Value = Progreso.Value + 1
            Imagen2.Image = Bitmap2.Clone
            Imagen2.Refresh()
            Application.DoEvents()
        Next
        Imagen.Image = Bitmap2.Clone
        Hide()
    End Sub

    Public Sub CrearVentanasVertical(ByVal Imagen As PictureBox, ByVal UnColordeMarco As Color)
        On Error Resume Next
        Dim Bitmap1 As Bitmap
        Dim Bitmap2 As Bitmap
        Dim Color As Color
        '  Se carga la imagen
        Imagen1.Image = Imagen.Image.Clone
        Imagen2.Image = Imagen.Image.Clone
        ''Bitmaps
        Bitmap1 = New Bitmap(Imagen1.Image)
        Bitmap2 = New Bitmap(Imagen2.Image)
        '  Se extraen las dimnsiones de la imagen
        Dim Ancho As Integer = Bitmap2.Width
        Dim Alto As Integer = Bitmap2.Height
        '  Se crea y carga el tamaño del marco si es distinto de Zero.
        '  Y se recuerda que solo es vertical y horizontal no diagonal
        '  Similar a la función anterior
        Dim GroseMarco As Integer = 10
        ' The bar thickness follows the same rule as CrearVentanasHorizontalyVertical: the shorter
        ' side \ 50, at least 2.
        If Ancho >= Alto Then
            GroseMarco = Alto \ 50
        Else
            GroseMarco = Ancho \ 50
        End If
        If GroseMarco < 2 Then GroseMarco = 2
        '  Contadores para ejes de la imagen
        Dim PosY As Integer = 0
        Dim PosX As Integer = 0
        '  Se configura la Barra de progreso
        Progreso.Minimum = 0
        Progreso.Maximum = Alto
        Progreso.Value = 0
        Enabled = False
        Show()
        Application.DoEvents()
        'Se buscan  los pixeles traspasando  pixel a pixel
        '  situandose a lo largo del eje Y
        For PosY = 0 To Alto - 1
            '  situandose a lo largo del eje X
            For PosX = 0 To Ancho - 1
                '  Se lee el color
                Color = Bitmap1.GetPixel(PosX, PosY)
                Dim ColorRed As Integer = Color.R
                Dim ColorGreen As Integer = Color.G
                Dim ColorBlue As Integer = Color.B

                '  Se comprueban las condiciones de dibujo
                If PosX >= (Ancho \ 2) - GroseMarco And PosX < (Ancho \ 2) + GroseMarco Then
                    'A lo largo del eje de X
                    'Vertical
                    Color = UnColordeMarco
                Else
                    'Se copia el color original
                    'No se cumple nada se traspasa el punto como está
                    Color = Color.FromArgb(ColorRed, ColorGreen, ColorBlue)
                End If
                'Se Traspasan los datos
                Bitmap2.SetPixel(PosX, PosY, Color)

            Next
            'Se Actualiza la Barra de Progreso y la imagen
            Progreso.Value = Progreso.Value + 1
            Imagen2.Image = Bitmap2.Clone
            Imagen2.Refresh()
            Application.DoEvents()
        Next
        Imagen.Image = Bitmap2.Clone
        Hide()
    End Sub

    Public Sub CrearVentanasHorizontal(ByVal Imagen As PictureBox, ByVal UnColordeMarco As Color)
        On Error Resume Next
        Dim Bitmap1 As Bitmap
        Dim Bitmap2 As Bitmap
        Dim Color As Color
        '  Se carga la imagen
        Imagen1.Image = Imagen.Image.Clone
        Imagen2.Image = Imagen.Image.Clone
        ''Bitmaps
        Bitmap1 = New Bitmap(Imagen1.Image)
        Bitmap2 = New Bitmap(Imagen2.Image)
        '  Se extraen las dimnsiones de la imagen
        Dim Ancho As Integer = Bitmap2.Width
        Dim Alto As Integer = Bitmap2.Height
        '  Se crea y carga el tamaño del marco si es distinto de Zero.
        '  Y se recuerda que solo es vertical y horizontal no diagonal
        '  Similar a la función anterior
        Dim GroseMarco As Integer = 10
        ' The bar thickness follows the same rule: the shorter side \ 50, at least 2. An 800 × 600
        ' picture gets a band over rows 288 to 311.
        If Ancho >= Alto Then
            GroseMarco = Alto \ 50
        Else
            GroseMarco = Ancho \ 50
        End If
        If GroseMarco < 2 Then GroseMarco = 2
        '  Contadores para ejes de la imagen
        Dim PosY As Integer = 0
        Dim PosX As Integer = 0
        '  Se configura la Barra de progreso
        Progreso.Minimum = 0
        Progreso.Maximum = Alto
        Progreso.Value = 0
        Enabled = False
        Show()
        Application.DoEvents()
        'Se buscan  los pixeles traspasando  pixel a pixel
        '  situandose a lo largo del eje Y
        For PosY = 0 To Alto - 1
            '  situandose a lo largo del eje X
            For PosX = 0 To Ancho - 1
                '  Se lee el color
                Color = Bitmap1.GetPixel(PosX, PosY)
                Dim ColorRed As Integer = Color.R
                Dim ColorGreen As Integer = Color.G
                Dim ColorBlue As Integer = Color.B

                '  Se comprueban las condiciones de dibujo
                If PosY >= (Alto \ 2) - GroseMarco And PosY < (Alto \ 2) + GroseMarco Then
                    'A lo largo del eje de Y
                    'Horizontal
                    Color = UnColordeMarco
                Else
                    'Se copia el color original
                    'No se cumple nada se traspasa el punto como está
                    Color = Color.FromArgb(ColorRed, ColorGreen, ColorBlue)
                End If
                'Se Traspasan los datos
                Bitmap2.SetPixel(PosX, PosY, Color)

            Next
            'Se Actualiza la Barra de Progreso y la imagen
            Progreso.Value = Progreso.Value + 1
            Imagen2.Image = Bitmap2.Clone
            Imagen2.Refresh()
            Application.DoEvents()
        Next
        Imagen.Image = Bitmap2.Clone
        Hide()
    End Sub

    Public Sub CrearMarcoVentana(ByVal Imagen As PictureBox, ByVal UnColordeMarco As Color, ByVal Horizontal As Boolean, ByVal Vertical As Boolean)
        On Error Resume Next
        Dim Bitmap1 As Bitmap
        Dim Bitmap2 As Bitmap
        Dim Color As Color
        '  Se carga la imagen
        Imagen1.Image = Imagen.Image.Clone
        Imagen2.Image = Imagen.Image.Clone
        ''Bitmaps
        Bitmap1 = New Bitmap(Imagen1.Image)
        Bitmap2 = New Bitmap(Imagen2.Image)
        '  Se extraen las dimnsiones de la imagen
        Dim Ancho As Integer = Bitmap2.Width
        Dim Alto As Integer = Bitmap2.Height
        '  Se crea y carga el tamaño del marco si es distinto de Zero.
        '  Y se recuerda que solo es vertical y horizontal no diagonal
        Dim GroseMarco As Integer = 10
        ' The border uses the same thickness rule, so 800 × 600 gets a 12-pixel frame on every
        ' edge. Any picture whose shorter side is under 150 pixels gets the minimum of 2.
        If Ancho >= Alto Then
            GroseMarco = Alto \ 50
        Else
            GroseMarco = Ancho \ 50
        End If
        If GroseMarco < 2 Then GroseMarco = 2
        '  Contadores para ejes de la imagen
        Dim PosY As Integer = 0
        Dim PosX As Integer = 0
        '  Se configura la Barra de progreso
        Progreso.Minimum = 0
        Progreso.Maximum = Alto
        Progreso.Value = 0
        Enabled = False
        Show()
        Application.DoEvents()
        'Se buscan  los pixeles traspasando  pixel a pixel
        '  situandose a lo largo del eje Y
        For PosY = 0 To Alto - 1
            '  situandose a lo largo del eje X
            For PosX = 0 To Ancho - 1
                '  Se lee el color
                Color = Bitmap1.GetPixel(PosX, PosY)
                Dim ColorRed As Integer = Color.R
                Dim ColorGreen As Integer = Color.G
                Dim ColorBlue As Integer = Color.B

                '  Se comprueban las condiciones de dibujo
                If Horizontal And ((PosY >= 0 And PosY < GroseMarco) Or (PosY >= Alto - GroseMarco And PosY < Alto)) Then
                    'A lo largo del eje de Y
                    Color = UnColordeMarco
                ElseIf Vertical And ((PosX >= 0 And PosX < GroseMarco) Or (PosX >= Ancho - GroseMarco And PosX < Ancho)) Then
                    'A lo largo del eje de X
                    Color = UnColordeMarco
                Else
                    'Se copia el color original
                    'No se cumple nada se traspasa el punto como está
                    Color = Color.FromArgb(ColorRed, ColorGreen, ColorBlue)
                End If
                'Se Traspasan los datos
                Bitmap2.SetPixel(PosX, PosY, Color)

            Next
            'Se Actualiza la Barra de Progreso y la imagen
            Progreso.Value = Progreso.Value + 1
            Imagen2.Image = Bitmap2.Clone
            Imagen2.Refresh()
            Application.DoEvents()

        Next
        Imagen.Image = Bitmap2.Clone
        Hide()

    End Sub

    Public Sub ConvertirColorAGrisesInicioAzul(ByVal Imagen As PictureBox)
        On Error Resume Next
        Dim Bitmap1 As Bitmap
        Dim Bitmap2 As Bitmap
        Dim Color As Color

        Dim NewGreyColor As Integer = 0
        '  Se cargan los Bitmaps
        Imagen1.Image = Imagen.Image.Clone
        Imagen2.Image = Imagen.Image.Clone
        ''Bitmaps
        Bitmap1 = New Bitmap(Imagen1.Image)
        Bitmap2 = New Bitmap(Imagen2.Image)
        'Se extraemos las ddimensiones
        Dim Width As Integer = Bitmap2.Width
        Dim Height As Integer = Bitmap2.Height
        Dim PosY As Integer = 0
        Dim PosX As Integer = 0
        'Se establecen los valores de la barra de progreso 
        Progreso.Minimum = 0
        Progreso.Maximum = Height
        Progreso.Value = 0
        Enabled = False
        Show()
        Application.DoEvents()
        'Se buscan  los pixeles traspasando  pixel a pixel
        '  situandose a lo largo del eje Y
        For PosY = 0 To Height - 1
            '  situandose a lo largo del eje X
            For PosX = 0 To Width - 1
                'Se lee el color a pasar a blanco y negro
                Color = Bitmap1.GetPixel(PosX, PosY)

                'Se lee el color
                Dim ColorRed As Integer = Color.R
                Dim ColorGreen As Integer = Color.G
                Dim ColorBlue As Integer = Color.B
                'Se Pasa el color a gris
                NewGreyColor = CInt((0.299 * ColorRed) + (0.587 * ColorGreen) + (0.114 * ColorBlue))
                'Se comprueba el gris
                If NewGreyColor >= 16 And NewGreyColor < 120 Then
                    ' The raised channels only feed the sum below. Every channel is replaced by
                    ' the gray afterwards.
                    ColorRed = ColorRed + &H80
                    ColorGreen = ColorGreen + &H80
                    ColorBlue = ColorBlue + &H80
                    NewGreyColor = NewGreyColor + &H80
                    ' This sum applies 0.114 to red and 0.299 to blue, the reverse of the luma
                    ' line above. For neutral pixels both give the same level. Gray 100 raised to
                    ' 228 gives 136 + 228 − 171 = 193.
                    NewGreyColor = CInt(&H88 + (0.114 * ColorRed + 0.587 * ColorGreen + 0.299 * ColorBlue - 6 * (NewGreyColor / 8)))
                    NewGreyColor = CInt(&H30 + ((&H100 - NewGreyColor) * &HAC / &H100))
                ElseIf NewGreyColor >= 120 And NewGreyColor < 248 Then
                    NewGreyColor = CInt(&H88 + (0.114 * ColorRed + 0.587 * ColorGreen + 0.299 * ColorBlue - 6 * (NewGreyColor / 8)))
                    NewGreyColor = CInt(&H30 + (NewGreyColor * &HAC / &H100))
                End If
                'Se comprueban los valores
                If NewGreyColor > 255 Then NewGreyColor = 255
                If NewGreyColor < 0 Then NewGreyColor = 0
                If ColorRed = ColorGreen And ColorRed = ColorBlue Then
                    ColorRed = NewGreyColor
                    ColorGreen = NewGreyColor
                    ColorBlue = NewGreyColor
                Else
                    ColorRed = NewGreyColor
                    ColorGreen = NewGreyColor + 1
                    ColorBlue = NewGreyColor
                End If
                'Es previsible que podamos pasarnos de rango
                If ColorRed > 255 Then ColorRed = 255
                If ColorRed < 0 Then ColorRed = 0
                If ColorGreen > 255 Then ColorGreen = 255
                If ColorGreen < 0 Then ColorGreen = 0
                If ColorBlue > 255 Then ColorBlue = 255
                If ColorBlue < 0 Then ColorBlue = 0
                'Se convierte
                Color = Color.FromArgb(ColorRed, ColorGreen, ColorBlue)
                'Se traspasan los datos
                Bitmap2.SetPixel(PosX, PosY, Color)
            Next
            'Se actualiza la barra de progreso
            Progreso.Value = Progreso.Value + 1
            Imagen2.Image = Bitmap2.Clone
            Imagen2.Refresh()
            Application.DoEvents()
        Next
        Imagen.Image = Bitmap2.Clone
        Hide()
    End Sub

    Public Sub ConvertirColorAGrisesDesdeTonoHSL(ByVal Imagen As PictureBox)
        On Error Resume Next
        Dim Bitmap1 As Bitmap
        Dim Bitmap2 As Bitmap
        Dim Color As Color

        Imagen1.Image = Imagen.Image.Clone
        Imagen2.Image = Imagen.Image.Clone
        ''Bitmaps
        Bitmap1 = New Bitmap(Imagen1.Image)
        Bitmap2 = New Bitmap(Imagen2.Image)
        'Se cargan las dimensiones
        Dim Width As Integer = Bitmap2.Width
        Dim Height As Integer = Bitmap2.Height
        Dim PosY As Integer = 0
        Dim PosX As Integer = 0
        Progreso.Minimum = 0
        Progreso.Maximum = Height
        Progreso.Value = 0
        Enabled = False
        Show()
        Application.DoEvents()
        For PosY = 0 To Height - 1
            For PosX = 0 To Width - 1
                'Se lee el color
                Color = Bitmap1.GetPixel(PosX, PosY)
                Dim ValorRGB As RGB
                Dim ValorHSL As HSL
                ValorRGB = New RGB(Color.R, Color.G, Color.B)
                ValorHSL = RGBToHSLNew(ValorRGB)
                'Se comvierte - Tono
                ValorHSL.S = 0
                ' With S 0 the conversion returns L × 255 truncated, where L is (max + min) / 2 of
                ' the channels. Pure red gives 127.
                ValorRGB = HSLToRGBNew(ValorHSL)
                Color = Color.FromArgb(ValorRGB.R, ValorRGB.G, ValorRGB.B)
                'Se traspasa
                Bitmap2.SetPixel(PosX, PosY, Color)
            Next
            'Se actualiza la barra de progreso
            Progreso.Value = Progreso.Value + 1
            Imagen2.Image = Bitmap2.Clone
            Imagen2.Refresh()
            Application.DoEvents()
        Next
        Imagen.Image = Bitmap2.Clone
        Hide()
    End Sub

    Public Sub ConvertirAGrisesReal(ByVal Imagen As PictureBox)
        On Error Resume Next
        ' GDI+ multiplies each color as a row vector, so row 1 holds red's share of every output,
        ' row 2 green's and row 3 blue's. Here blue weighs most and the shares sum to 0.957, so
        ' white comes out near 244. The alpha row passes alpha through.
        Dim colorMatrix As ColorMatrix = New ColorMatrix(New Single()() _
          {New Single() {0.159, 0.159, 0.159, 0, 0},
           New Single() {0.319, 0.319, 0.319, 0, 0},
           New Single() {0.479, 0.479, 0.479, 0, 0},
           New Single() {0, 0, 0, 1, 0},
           New Single() {0, 0, 0, 0, 1}})
        Dim BmpIn As Bitmap = New Bitmap(Imagen.Image)
        Dim attributes As ImageAttributes = New ImageAttributes()
        attributes.SetColorMatrix(colorMatrix)
        Using g As Graphics = Graphics.FromImage(BmpIn)
            g.DrawImage(BmpIn, New Rectangle(0, 0, BmpIn.Width, BmpIn.Height), 0, 0, BmpIn.Width, BmpIn.Height, GraphicsUnit.Pixel, attributes)
        End Using
        Imagen.Image = BmpIn
    End Sub

    Public Sub ConvertirTodoNegro(ByVal Imagen As PictureBox)
        On Error Resume Next
        ' All three color rows are zero, so every pixel turns black while alpha passes through.
        Dim colorMatrix As ColorMatrix = New ColorMatrix(New Single()() {New Single(4) {}, New Single(4) {}, New Single(4) {}, New Single() {0, 0, 0, 1, 0}, New Single() {0, 0, 0, 0, 1}})
        Dim BmpIn As Bitmap = New Bitmap(Imagen.Image)
        Dim attributes As ImageAttributes = New ImageAttributes()
        attributes.SetColorMatrix(colorMatrix)
        Using g As Graphics = Graphics.FromImage(BmpIn)
            g.DrawImage(BmpIn, New Rectangle(0, 0, BmpIn.Width, BmpIn.Height), 0, 0, BmpIn.Width, BmpIn.Height, GraphicsUnit.Pixel, attributes)
        End Using
        Imagen.Image = BmpIn
    End Sub

    Public Sub ConvertirTodoBlanco(ByVal Imagen As PictureBox)
        On Error Resume Next
        ' Factors of 255 push any nonzero channel to full, so a pixel turns white unless it is
        ' pure black. Pure black has nothing to scale and, with no offset row, stays black.
        Dim colorMatrix As ColorMatrix = New ColorMatrix(New Single()() _
                        {New Single() {255, 255, 255, 0, 0},
                        New Single() {255, 255, 255, 0, 0},
                        New Single() {255, 255, 255, 0, 0},
                        New Single() {0, 0, 0, 1, 0},
                        New Single() {0, 0, 0, 0, 1}})
        Dim BmpIn As Bitmap = New Bitmap(Imagen.Image)
        Dim attributes As ImageAttributes = New ImageAttributes()
        attributes.SetColorMatrix(colorMatrix)
        Using g As Graphics = Graphics.FromImage(BmpIn)
            g.DrawImage(BmpIn, New Rectangle(0, 0, BmpIn.Width, BmpIn.Height), 0,
                        0, BmpIn.Width, BmpIn.Height, GraphicsUnit.Pixel, attributes)
        End Using
        Imagen.Image = BmpIn
    End Sub

    Public Sub EstablecerGrisesEspecialesReales(ByVal Imagen As PictureBox)
        On Error Resume Next
        Dim Bitmap1 As Bitmap
        Dim Bitmap2 As Bitmap
        Dim Color As Color

        Dim Gris As Integer = 0
        Imagen1.Image = Imagen.Image.Clone
        Imagen2.Image = Imagen.Image.Clone
        'Bitmaps
        Bitmap1 = New Bitmap(Imagen1.Image)
        Bitmap2 = New Bitmap(Imagen2.Image)
        'Colors
        Dim Width As Integer = Bitmap2.Width
        Dim Height As Integer = Bitmap2.Height
        Dim PosY As Integer = 0
        Dim PosX As Integer = 0
        Progreso.Minimum = 0
        Progreso.Maximum = Height
        Progreso.Value = 0
        Enabled = False
        Show()
        Application.DoEvents()
        For PosY = 0 To Height - 1
            For PosX = 0 To Width - 1
                'leer color
                Color = Bitmap1.GetPixel(PosX, PosY)

                'Se lee el color
                Dim ColorRed As Integer = Color.R
                Dim ColorGreen As Integer = Color.G
                Dim ColorBlue As Integer = Color.B
                ' The weights sum to 0.98, so white gives 250. Green is always one above the other
                ' two, even for neutral pixels, so white becomes (250, 251, 250).
                Gris = CInt((0.45 * ColorRed) + (0.375 * ColorGreen) + (0.155 * ColorBlue))
                ColorRed = Gris
                ColorGreen = Gris + 1
                ColorBlue = Gris
                'Es previsible que podamos pasarnos de rango
                If ColorRed > 255 Then ColorRed = 255
                If ColorRed < 0 Then ColorRed = 0
                If ColorGreen > 255 Then ColorGreen = 255
                If ColorGreen < 0 Then ColorGreen = 0
                If ColorBlue > 255 Then ColorBlue = 255
                If ColorBlue < 0 Then ColorBlue = 0
                'Se convierte el color
                Color = Color.FromArgb(ColorRed, ColorGreen, ColorBlue)
                'se traspasan los datos
                Bitmap2.SetPixel(PosX, PosY, Color)
            Next
            'Se actualiza la barra de progreso
            Progreso.Value = Progreso.Value + 1
            Imagen2.Image = Bitmap2.Clone
            Imagen2.Refresh()
            Application.DoEvents()
        Next
        Imagen.Image = Bitmap2.Clone
        Hide()
    End Sub

    Public Sub EstablecerGrisesEspeciales(ByVal Imagen As PictureBox)
        On Error Resume Next
        Dim Bitmap1 As Bitmap
        Dim Bitmap2 As Bitmap
        Dim Color As Color

        Dim Gris As Integer = 0
        Imagen1.Image = Imagen.Image.Clone
        Imagen2.Image = Imagen.Image.Clone
        'Bitmaps
        Bitmap1 = New Bitmap(Imagen1.Image)
        Bitmap2 = New Bitmap(Imagen2.Image)
        'Colors
        Dim Width As Integer = Bitmap2.Width
        Dim Height As Integer = Bitmap2.Height
        Dim PosY As Integer = 0
        Dim PosX As Integer = 0
        Progreso.Minimum = 0
        Progreso.Maximum = Height
        Progreso.Value = 0
        Enabled = False
        Show()
        Application.DoEvents()
        For PosY = 0 To Height - 1
            For PosX = 0 To Width - 1
                'leer color
                Color = Bitmap1.GetPixel(PosX, PosY)

                'Se lee el color
                Dim ColorRed As Integer = Color.R
                Dim ColorGreen As Integer = Color.G
                Dim ColorBlue As Integer = Color.B
                Gris = CInt((0.299 * ColorRed) + (0.587 * ColorGreen) + (0.114 * ColorBlue))
                ' Neutral pixels stay exact grays. Colored pixels get (g, g + 1, g + 2), and a
                ' gray of 254 or 255 clips green or blue at 255.
                If ColorRed = ColorGreen And ColorRed = ColorBlue Then
                    ColorRed = Gris
                    ColorGreen = Gris
                    ColorBlue = Gris
                Else
                    ColorRed = Gris
                    ColorGreen = Gris + 1
                    ColorBlue = Gris + 2
                End If
                'Es previsible que podamos pasarnos de rango
                If ColorRed > 255 Then ColorRed = 255
                If ColorRed < 0 Then ColorRed = 0
                If ColorGreen > 255 Then ColorGreen = 255
                If ColorGreen < 0 Then ColorGreen = 0
                If ColorBlue > 255 Then ColorBlue = 255
                If ColorBlue < 0 Then ColorBlue = 0
                'Se convierte el color
                Color = Color.FromArgb(ColorRed, ColorGreen, ColorBlue)
                'se traspasan los datos
                Bitmap2.SetPixel(PosX, PosY, Color)
            Next
            'Se actualiza la barra de progreso
            Progreso.Value = Progreso.Value + 1
            Imagen2.Image = Bitmap2.Clone
            Imagen2.Refresh()
            Application.DoEvents()
        Next
        Imagen.Image = Bitmap2.Clone
        Hide()
    End Sub

    Public Sub ConvertirAGrises(ByVal Imagen As PictureBox)
        On Error Resume Next
        ' The luma weights sum to 1, so neutral pixels keep their level and white stays white.
        Dim colorMatrix As ColorMatrix = New ColorMatrix(New Single()() _
        {New Single() {0.299, 0.299, 0.299, 0, 0},
        New Single() {0.587, 0.587, 0.587, 0, 0},
        New Single() {0.114, 0.114, 0.114, 0, 0},
        New Single() {0, 0, 0, 1, 0},
        New Single() {0, 0, 0, 0, 1}})
        Dim BmpIn As Bitmap = New Bitmap(Imagen.Image)
        Dim attributes As ImageAttributes = New ImageAttributes()
        attributes.SetColorMatrix(colorMatrix)
        Using g As Graphics = Graphics.FromImage(BmpIn)
            g.DrawImage(BmpIn, New Rectangle(0, 0, BmpIn.Width, BmpIn.Height), 0, 0, BmpIn.Width, BmpIn.Height, GraphicsUnit.Pixel, attributes)
        End Using
        Imagen.Image = BmpIn
    End Sub

    Public Sub ConvertirAGrises33(ByVal Imagen As PictureBox)
        On Error Resume Next
        ' Each output is the channel average times 0.999.
        Dim colorMatrix As ColorMatrix = New ColorMatrix(New Single()() _
            {New Single() {0.333, 0.333, 0.333, 0, 0},
            New Single() {0.333, 0.333, 0.333, 0, 0},
            New Single() {0.333, 0.333, 0.333, 0, 0},
            New Single() {0, 0, 0, 1, 0},
            New Single() {0, 0, 0, 0, 1}})
        Dim BmpIn As Bitmap = New Bitmap(Imagen.Image)
        Dim attributes As ImageAttributes = New ImageAttributes()
        attributes.SetColorMatrix(colorMatrix)
        Using g As Graphics = Graphics.FromImage(BmpIn)
            g.DrawImage(BmpIn, New Rectangle(0, 0, BmpIn.Width, BmpIn.Height), 0, 0, BmpIn.Width, BmpIn.Height, GraphicsUnit.Pixel, attributes)
        End Using
        Imagen.Image = BmpIn
    End Sub

    Public Sub ConvertirColorAGrisDePol(ByVal Imagen As PictureBox)
        On Error Resume Next
        ' Gray = 0.25 R + 0.5 G + 0.125 B; the weights sum to 0.875, so white gives 223.
        Dim colorMatrix As ColorMatrix = New ColorMatrix(New Single()() _
            {New Single() {0.25, 0.25, 0.25, 0, 0},
            New Single() {0.5, 0.5, 0.5, 0, 0},
            New Single() {0.125, 0.125, 0.125, 0, 0},
            New Single() {0, 0, 0, 1, 0},
            New Single() {0, 0, 0, 0, 1}})
        Dim BmpIn As Bitmap = New Bitmap(Imagen.Image)
        Dim attributes As ImageAttributes = New ImageAttributes()
        attributes.SetColorMatrix(colorMatrix)
        Using g As Graphics = Graphics.FromImage(BmpIn)
            g.DrawImage(BmpIn, New Rectangle(0, 0, BmpIn.Width, BmpIn.Height), 0, 0, BmpIn.Width, BmpIn.Height, GraphicsUnit.Pixel, attributes)
        End Using
        Imagen.Image = BmpIn
    End Sub

    Private Sub Graficos_Load(sender As Object, e As EventArgs) Handles MyBase.Load

    End Sub
End Class
