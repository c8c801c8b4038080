Public Class ArranqueTests

    <Fact>
    Public Sub SinArgumentoMuestraLaImagenDeInicio()
        Using Ventana As New Form1
            Ventana.Show()
            Assert.Equal("Black Or White Versión: 30.0", Ventana.Text)
            Assert.Equal("640x480", Ventana.PropiedadAnchoYAlto.Text)
            Assert.Equal("0 Bytes", Ventana.PropiedadFileSizeLen.Text)
        End Using
    End Sub

    <Fact>
    Public Sub AbrirArchivoMuestraLaImagenYSuNombre()
        Dim Ruta As String = Imagen("rojo.png", 30, 20, Function(X, Y) Color.Red)
        Using Ventana As New Form1
            Ventana.Show()
            Responder(Sub() Ventana.MenuAbrirArchivo.PerformClick(), Archivo(Ruta))
            Assert.Equal("Black Or White Versión: 30.0 (rojo.png)", Ventana.Text)
            Assert.Equal("30x20", Ventana.PropiedadAnchoYAlto.Text)
            Assert.Equal(New IO.FileInfo(Ruta).Length & " Bytes.", Ventana.PropiedadFileSizeLen.Text)
            Assert.Equal(Color.Red.ToArgb, Pixel(Ventana.ImagenUsuario, 5, 5).ToArgb)
        End Using
    End Sub
End Class
