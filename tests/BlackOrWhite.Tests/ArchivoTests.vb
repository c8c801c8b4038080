' Archivo, Editar and Ayuda, and the pixel readout.
Public Class ArchivoTests

    ''' <summary>
    ''' Gives the path of a 30 by 20 picture named rojo.png, red at every pixel; the tests take the
    ''' folder of that path to put other files beside it.
    ''' </summary>
    Private Shared Function Rojo() As String
        Return Imagen("rojo.png", 30, 20, Function(X, Y) Color.Red)
    End Function

    <Fact>
    Public Sub AbrirArchivoMuestraLaImagenYSuNombre()
        Dim Ruta As String = Rojo()
        Using Principal As New Form1
            Principal.Show()
            ' The open dialog is answered with the path. The title then carries the file name in
            ' parentheses, and the size readout is the file's length in bytes followed by "
            ' Bytes.".
            Responder(Sub() Principal.MenuAbrirArchivo.PerformClick(), Archivo(Ruta))
            Assert.Equal("Black Or White Versión: 30.0 (rojo.png)", Principal.Text)
            Assert.Equal("30x20", Principal.PropiedadAnchoYAlto.Text)
            Assert.Equal(New IO.FileInfo(Ruta).Length & " Bytes.", Principal.PropiedadFileSizeLen.Text)
            Assert.Equal("255,0,0", Pixeles(Principal.ImagenUsuario, New Point(5, 5)))
            ' A file that can't be read as a picture is reported; the window keeps its picture and file.
            Dim Rota As String = IO.Path.Combine(IO.Path.GetDirectoryName(Ruta), "rota.png")
            IO.File.WriteAllText(Rota, "no es una imagen")
            ' Loading the text file as a picture brings up a message box, answered with OK; the
            ' title and the red pixel checked next show that the failed load changed nothing.
            Responder(Sub() Principal.MenuAbrirArchivo.PerformClick(), Archivo(Rota), Boton("OK"))
            Assert.Equal("Black Or White Versión: 30.0 (rojo.png)", Principal.Text)
            Assert.Equal("255,0,0", Pixeles(Principal.ImagenUsuario, New Point(5, 5)))
        End Using
    End Sub

    <Fact>
    Public Sub AbrirOtroTipoDeArchivoTraeLaImagenDeInicio()
        ' ChangeExtension turns the red picture's path into rojo.txt in the same folder; opening a
        ' file of that type brings back the 640x480 start picture, and the title loses its
        ' parentheses.
        Dim Ruta As String = IO.Path.ChangeExtension(Rojo(), ".txt")
        IO.File.WriteAllText(Ruta, "no es una imagen")
        Using Principal As Form1 = Ventana(Rojo())
            Responder(Sub() Principal.MenuAbrirArchivo.PerformClick(), Archivo(Ruta))
            Assert.Equal("Black Or White Versión: 30.0", Principal.Text)
            Assert.Equal("640x480", Principal.PropiedadAnchoYAlto.Text)
        End Using
    End Sub

    <Fact>
    Public Sub ReabrirDescartaLosCambios()
        Using Principal As Form1 = Ventana(Rojo())
            ' The negative turns red into cyan; reopening reads the file from disk again, so the
            ' pixel is back to 255,0,0 and no question is answered on the way.
            Responder(Sub() Principal.MenuNegativoNormal.PerformClick())
            Principal.MenuReabrirArchivo.PerformClick()
            Assert.Equal("255,0,0", Pixeles(Principal.ImagenUsuario, New Point(5, 5)))
        End Using
    End Sub

    <Theory>
    <InlineData("MenuAbrirTodoBlanco", "255,255,255")>
    <InlineData("MenuAbrirTodoNegro", "0,0,0")>
    Public Sub TodoBlancoYTodoNegroPintanLaPlantilla(ByVal Item As String, ByVal Esperado As String)
        Using Principal As Form1 = Ventana(Rojo())
            ' Whatever picture was open, either template is 800 by 600, and both opposite corners
            ' take the template's colour; BlancoPredeterminado stays white even after the black
            ' template.
            Menu(Principal, Item).PerformClick()
            Assert.Equal(New Size(800, 600), Principal.ImagenUsuario.Image.Size)
            Assert.Equal(Esperado & " " & Esperado, Pixeles(Principal.ImagenUsuario, New Point(0, 0), New Point(799, 599)))
            Assert.Equal("255,255,255", Pixeles(Principal.BlancoPredeterminado, New Point(0, 0)))
        End Using
    End Sub

    <Fact>
    Public Sub ElMosaicoSeHaceConLasImagenesDeLaCarpeta()
        Dim Carpeta As String = IO.Path.GetDirectoryName(Rojo())
        ' The folder now holds rojo.png, a 40 by 30 blue JPEG and a text file, so the mosaic must
        ' take the two pictures and pass over the text.
        IO.File.Copy(Imagen("azul.jpg", 40, 30, Function(X, Y) Color.Blue), IO.Path.Combine(Carpeta, "azul.jpg"))
        IO.File.WriteAllText(IO.Path.Combine(Carpeta, "notas.txt"), "no es una imagen")
        Using Principal As Form1 = Ventana(Rojo())
            Principal.DialogoAbrirCarpeta.SelectedPath = Carpeta
            Responder(Sub() Principal.MenuAbrirDirectorio.PerformClick(), Boton("OK"))
            Dim Mosaico As New Bitmap(Principal.ImagenUsuario.Image)
            ' The mosaic is 2000 by 2000, so its centre is 1000,1000; the points checked lie 600
            ' pixels right and left of it, and 1000,100 near the top edge stays background white.
            Assert.Equal(New Size(2000, 2000), Mosaico.Size)
            ' The first tile lies right of the centre and the second, turned half a circle, left of it.
            Assert.Equal("255,0,0 0,0,255 255,255,255", Pixeles(Principal.ImagenUsuario, New Point(1600, 1000), New Point(400, 1000), New Point(1000, 100)))
        End Using
    End Sub

    <Fact>
    Public Sub UnaCarpetaSinArchivosDejaLaImagen()
        ' A folder under a random name, created empty, so opening it as a directory finds no
        ' picture and the window keeps its 30 by 20 one.
        Dim Carpeta As String = IO.Path.Combine(IO.Path.GetTempPath(), IO.Path.GetRandomFileName())
        IO.Directory.CreateDirectory(Carpeta)
        Using Principal As Form1 = Ventana(Rojo())
            Principal.DialogoAbrirCarpeta.SelectedPath = Carpeta
            Responder(Sub() Principal.MenuAbrirDirectorio.PerformClick(), Boton("OK"))
            Assert.Equal(New Size(30, 20), Principal.ImagenUsuario.Image.Size)
        End Using
    End Sub

    <Fact>
    Public Sub GuardarComoEscribeElArchivoYLoReabre()
        Dim Nueva As String = IO.Path.Combine(IO.Path.GetDirectoryName(Rojo()), "negativo.png")
        Using Principal As Form1 = Ventana(Rojo())
            Responder(Sub() Principal.MenuNegativoNormal.PerformClick())
            ' The negative of red is cyan, 0,255,255. Saving under a new name moves the title and
            ' the size readout to that file and disables Guardar, as nothing is left unsaved.
            Responder(Sub() Principal.MenuGuardarComo.PerformClick(), Archivo(Nueva))
            Assert.Equal("Black Or White Versión: 30.0 (negativo.png)", Principal.Text)
            Assert.Equal(New IO.FileInfo(Nueva).Length & " Bytes.", Principal.PropiedadFileSizeLen.Text)
            Using Guardada As New Bitmap(Nueva)
                Assert.Equal(Color.Cyan.ToArgb, Guardada.GetPixel(5, 5).ToArgb)
            End Using
            Assert.False(Principal.MenuGuardar.Enabled)
            ' The extension chosen sets the format written.
            Dim Mapa As String = IO.Path.ChangeExtension(Nueva, ".bmp")
            Responder(Sub() Principal.MenuGuardarComo.PerformClick(), Archivo(Mapa))
            ' BMP files start with the two bytes "BM", so reading them shows that the .bmp
            ' extension made a bitmap rather than a PNG.
            Assert.Equal("BM", IO.File.ReadAllText(Mapa).Substring(0, 2))
        End Using
    End Sub

    <Theory>
    <InlineData("Yes", "Black Or White Versión: 30.0")>
    <InlineData("No", "Black Or White Versión: 30.0 (rojo.png)")>
    Public Sub CerrarPreguntaAntesDeTraerLaImagenDeInicio(ByVal Respuesta As String, ByVal Titulo As String)
        Using Principal As Form1 = Ventana(Rojo())
            ' Yes closes the file and brings back the start picture with a bare title; No keeps
            ' rojo.png open.
            Responder(Sub() Principal.MenuCerrarArchivo.PerformClick(), Boton(Respuesta))
            Assert.Equal(Titulo, Principal.Text)
            ' With no file open there is nothing to close and nothing is asked.
            Principal.CargaelArchivo(Nothing)
            Responder(Sub() Principal.MenuCerrarArchivo.PerformClick())
        End Using
    End Sub

    <Fact>
    Public Sub SalirPreguntaSoloConUnArchivoAbierto()
        Using Principal As Form1 = Ventana(Rojo())
            ' No leaves the window shown; Yes disposes it. A window with no file closes on the
            ' first click, with no box answered.
            Responder(Sub() Principal.MenuSalirPrograma.PerformClick(), Boton("No"))
            Assert.True(Principal.Visible)
            Responder(Sub() Principal.MenuSalirPrograma.PerformClick(), Boton("Yes"))
            Assert.True(Principal.IsDisposed)
        End Using
        Using SinArchivo As Form1 = Ventana(Nothing)
            Responder(Sub() SinArchivo.MenuSalirPrograma.PerformClick())
            Assert.True(SinArchivo.IsDisposed)
        End Using
    End Sub

    <Fact>
    Public Sub CopiarYPegarDevuelveLaImagen()
        Using Principal As Form1 = Ventana(Rojo())
            ' The copy goes through the program's Clipboard class, which keeps the picture as a
            ' PNG in the temporary folder. Pasting after the file is dropped gives the 30 by 20
            ' red picture back, and the size readout is "0 Bytes", without the period shown for a
            ' file.
            Principal.MenuCopiar.PerformClick()
            Principal.CargaelArchivo(Nothing)
            Principal.MenuPegar.PerformClick()
            Assert.Equal("30x20", Principal.PropiedadAnchoYAlto.Text)
            Assert.Equal("0 Bytes", Principal.PropiedadFileSizeLen.Text)
            Assert.Equal("255,0,0", Pixeles(Principal.ImagenUsuario, New Point(5, 5)))
        End Using
    End Sub

    <Fact>
    Public Sub AcercaDeSeAbreYSuBotonLaCierra()
        Dim Vista As Form = Nothing
        Using Principal As Form1 = Ventana(Nothing)
            ' The handler receives the form that opens, keeps it for the asserts after the Using
            ' block, and presses its own close button.
            Responder(Sub() Principal.AcercaDeToolStripMenuItem.PerformClick(), Sub(Caja)
                                                                                  Vista = Caja
                                                                                  CType(Caja, Acercade).BotonSalir.PerformClick()
                                                                              End Sub)
        End Using
        Assert.IsType(Of Acercade)(Vista)
        Assert.False(Vista.Visible)
    End Sub

    <Fact>
    Public Sub ElPixelBajoElPunteroSeLeeAlSoltarElBoton()
        Using Principal As Form1 = Ventana(Cuadros())
            Dim Caja As PictureBox = Principal.ImagenUsuario
            ' The pointer sits on the box's right-most column and top row; the readout 7x0 shows
            ' that this point falls on picture column 7, row 0.
            Dim Raton As New MouseEventArgs(MouseButtons.Left, 0, Caja.Width - 1, 0, 0)
            For Each Evento As String In {"OnMouseMove", "OnMouseUp"}
                ' OnMouseMove and OnMouseUp are protected members of Control, so they are invoked
                ' by reflection, move first and release second, since the readout is taken on
                ' release.
                GetType(Control).GetMethod(Evento, Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(Caja, {Raton})
            Next
            ' For pure blue the grey is 29, which is 255 times the usual 0.114 blue weight (29.07)
            ' cut to a whole number; hue 240 and lightness 0.5 are what Color gives for blue.
            Assert.Equal("RGB: 0x0x255" & vbNewLine & "Gris: 29", Principal.PropiedadDeColor.Text)
            Assert.Equal("7x0", Principal.PropiedadPosicion.Text)
            Assert.StartsWith("Tono: 240 Azules" & vbNewLine & "Iluminación:" & vbNewLine & 0.5F, Principal.PropiedadHSL.Text)
        End Using
    End Sub

    ' Paint is the stand-in in stubs/, found on PATH as the start command puts it there.
    <Fact>
    Public Sub PaintRecibeElArchivoAbiertoYSinArchivoNoSeAbre()
        ' Climbs from the test binaries' folder one parent at a time until a folder holding stubs
        ' is found; the trailing slash is trimmed first so that GetDirectoryName goes up a level.
        Dim Carpeta As String = AppDomain.CurrentDomain.BaseDirectory
        Do Until IO.Directory.Exists(IO.Path.Combine(Carpeta, "stubs"))
            Carpeta = IO.Path.GetDirectoryName(Carpeta.TrimEnd("/"c))
        Loop
        Dim Temporal As String = IO.Path.GetDirectoryName(Rojo())
        Dim Registro As String = IO.Path.Combine(Temporal, "mspaint.log")
        Environment.SetEnvironmentVariable("PATH", IO.Path.Combine(Carpeta, "stubs") & ":" & Environment.GetEnvironmentVariable("PATH"))
        Environment.SetEnvironmentVariable("TMPDIR", Temporal)
        Using Principal As Form1 = Ventana(Nothing)
            ' With no file open, the first menu item must start nothing, while Abrir Paint starts
            ' Paint with no file; after rojo.png is loaded, the first item passes its path.
            Principal.MenuAbrirconPaint.PerformClick()
            Principal.MenuAbrirPaint.PerformClick()
            Principal.CargaelArchivo(IO.Path.Combine(Temporal, "rojo.png"))
            Principal.MenuAbrirconPaint.PerformClick()
        End Using
        ' Polls up to 100 times at 100 ms, about ten seconds, until the log holds two lines.
        For Espera As Integer = 1 To 100
            If IO.File.Exists(Registro) AndAlso IO.File.ReadAllLines(Registro).Length >= 2 Then Exit For
            Threading.Thread.Sleep(100)
        Next
        ' A while longer, so that a Paint started with no file open would have written its line too.
        Threading.Thread.Sleep(500)
        ' The lines are sorted, as the two Paint processes can write in either order; the array
        ' must hold exactly these two.
        Assert.Equal({"mspaint.exe (stand-in) asked to open: " & IO.Path.Combine(Temporal, "rojo.png"), "mspaint.exe (stand-in) asked to open: nothing"}, IO.File.ReadAllLines(Registro).OrderBy(Function(L) L))
    End Sub

    ' The ids of the running processes whose command line names Black-Or-White.exe.
    Private Shared Function Programas() As List(Of Integer)
        Dim Ids As New List(Of Integer)
        ' Under /proc, folders named only by digits are process ids, and cmdline holds each one's
        ' command line; the empty Catch skips any entry that can't be read.
        For Each Carpeta As String In IO.Directory.GetDirectories("/proc").Where(Function(D) IO.Path.GetFileName(D).All(AddressOf Char.IsDigit))
            Try
                If IO.File.ReadAllText(Carpeta & "/cmdline").Contains("Black-Or-White.exe") Then Ids.Add(CInt(IO.Path.GetFileName(Carpeta)))
            Catch
            End Try
        Next
        Return Ids
    End Function

    ' Nuevo Documento starts Black-Or-White.exe from the current folder, a second window of the program.
    <Fact>
    Public Sub NuevoDocumentoAbreOtraVentanaDelPrograma()
        ' The processes already running are noted first, so that only those started by the click
        ' count as new.
        Dim Antes = Programas()
        Using Principal As Form1 = Ventana(Nothing)
            Principal.MenuNuevaVentanaApp.PerformClick()
        End Using
        Dim Nuevos As New List(Of Integer)
        For Espera As Integer = 1 To 100
            Nuevos = Programas().Except(Antes).ToList()
            If Nuevos.Count > 0 Then Exit For
            Threading.Thread.Sleep(100)
        Next
        ' Each new process is killed before the assert, so a failing count leaves no window
        ' running; exactly one new process must have appeared.
        For Each Id As Integer In Nuevos
            Process.GetProcessById(Id).Kill()
        Next
        Assert.Single(Nuevos)
    End Sub
End Class
