Imports System.Collections.ObjectModel

' Starting the window: the start picture, a picture given on the command line, the layout.
Public Class ArranqueTests

    ' The command line that My.Application hands to Form1_Load.
    Private Shared Sub Argumentos(ParamArray Valores As String())
        Dim Proyecto As Type = GetType(Form1).Assembly.GetType("Black_Or_White.My.MyProject")
        Dim Aplicacion As Object = Proyecto.GetProperty("Application", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Static).GetValue(Nothing)
        Aplicacion.GetType().GetProperty("InternalCommandLine", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).SetValue(Aplicacion, New ReadOnlyCollection(Of String)(Valores))
    End Sub

    <Fact>
    Public Sub SinArgumentoMuestraLaImagenDeInicio()
        Argumentos()
        Using Principal As New Form1
            Principal.Show()
            Assert.Equal("Black Or White Versión: 30.0", Principal.Text)
            Assert.Equal("640x480", Principal.PropiedadAnchoYAlto.Text)
            Assert.Equal("0 Bytes", Principal.PropiedadFileSizeLen.Text)
        End Using
    End Sub

    <Fact>
    Public Sub ConUnaImagenComoArgumentoLaMuestraConSuNombre()
        Dim Ruta As String = Imagen("Rojo Y Verde.PNG", 30, 20, Function(X, Y) If(X < 15, Color.Red, Color.Lime))
        Argumentos(Ruta)
        Using Principal As New Form1
            Principal.Show()
            Assert.Equal("Black Or White Versión: 30.0 (Rojo Y Verde.PNG)", Principal.Text)
            Assert.Equal("30x20", Principal.PropiedadAnchoYAlto.Text)
            Assert.Equal(New IO.FileInfo(Ruta).Length & " Bytes.", Principal.PropiedadFileSizeLen.Text)
            Assert.Equal("255,0,0 0,255,0", Pixeles(Principal.ImagenUsuario, New Point(0, 0), New Point(29, 19)))
        End Using
    End Sub

    <Fact>
    Public Sub ConUnArchivoDeOtroTipoMuestraLaImagenDeInicio()
        Dim Ruta As String = Imagen("rojo.png", 30, 20, Function(X, Y) Color.Red)
        IO.File.Move(Ruta, Ruta & ".txt")
        Argumentos(Ruta & ".txt")
        Using Principal As New Form1
            Principal.Show()
            Assert.Equal("Black Or White Versión: 30.0", Principal.Text)
            Assert.Equal("640x480", Principal.PropiedadAnchoYAlto.Text)
        End Using
    End Sub

    <Theory>
    <InlineData("a.bmp", True)>
    <InlineData("FOTO.JPG", True)>
    <InlineData("b.jpeg", True)>
    <InlineData("c.Png", True)>
    <InlineData("d.gif", True)>
    <InlineData("e.tiff", False)>
    <InlineData("jpg", False)>
    Public Sub SoloLasExtensionesDeImagenCuentan(ByVal Nombre As String, ByVal EsImagen As Boolean)
        Using Principal As New Form1
            Assert.Equal(EsImagen, Principal.IsImageFile(IO.Path.Combine(IO.Path.GetTempPath(), Nombre)))
        End Using
    End Sub

    <Fact>
    Public Sub LaVentanaGuardaSuTamanoMinimoYColocaElPanelYLaImagen()
        Using Principal As New Form1
            Principal.Show()
            Principal.Size = New Size(300, 200)
            Assert.Equal(New Size(600, 400), Principal.Size)
            Principal.Size = New Size(900, 700)
            Dim Arriba As Integer = Principal.MenuGeneral.Height + 10
            Assert.Equal(New Point(10, Arriba), Principal.PropiedadesImagen.Location)
            Assert.Equal(New Rectangle(Principal.PropiedadesImagen.Width + 20, Arriba, Principal.ClientSize.Width - Principal.PropiedadesImagen.Width - 40, Principal.ClientSize.Height - Arriba - 10), Principal.ImagenUsuario.Bounds)
        End Using
    End Sub
End Class
