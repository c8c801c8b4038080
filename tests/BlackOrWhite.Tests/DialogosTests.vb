' Herramientas, Rotar and Tamaño items that ask for a second picture, a colour or their own dialog.
Public Class DialogosTests

    Private Shared Function RojoYVerde() As String
        Return Imagen("rojoyverde.png", 20, 10, Function(X, Y) If(X < 10, Color.Red, Color.Lime))
    End Function

    Private Shared ReadOnly Cuartos As Point() = {New Point(5, 2), New Point(15, 2), New Point(5, 7), New Point(15, 7)}

    <Theory>
    <InlineData("MenuUnirElParHorizontal", "255,0,0 255,0,0 0,0,255 0,0,255")>
    <InlineData("MenuUnirElParVertical", "255,0,0 0,0,255 255,0,0 0,0,255")>
    <InlineData("MenuFusionDe2Imagenes", "127,0,127 127,0,127 127,0,127 127,0,127")>
    <InlineData("MenuFusionSegundaImagen", "127,0,127 127,0,127 127,0,127 127,0,127")>
    Public Sub LaSegundaImagenSeUneOSeFusiona(ByVal Item As String, ByVal Esperado As String)
        Dim Segunda As String = Imagen("azul.bmp", 7, 3, Function(X, Y) Color.Blue)
        Using Principal As Form1 = Ventana(Imagen("rojo.png", 20, 10, Function(X, Y) Color.Red))
            Responder(Sub() Menu(Principal, Item).PerformClick(), Archivo(Segunda))
            Assert.Equal(New Size(20, 10), Principal.ImagenUsuario.Image.Size)
            Assert.Equal(Esperado, Pixeles(Principal.ImagenUsuario, Cuartos))
        End Using
    End Sub

    ' The hue of the chosen colour, red here, picks the colour that is kept, turned gray or isolated.
    <Theory>
    <InlineData("MenuTodoAEscalaDeGrisesMenos1Color", "255,0,0 150,150,150")>
    <InlineData("MenuUnColorAEscalaDeGrises", "76,76,76 0,255,0")>
    <InlineData("MenuAislamientoDeColorPorBlanco", "255,0,0 255,255,255")>
    Public Sub UnColorElegidoSeConservaOSeQuita(ByVal Item As String, ByVal Esperado As String)
        Using Principal As Form1 = Ventana(RojoYVerde())
            Principal.DialogoColor.Color = Color.Red
            Responder(Sub() Menu(Principal, Item).PerformClick(), Boton("OK"))
            Assert.Equal(Esperado, Pixeles(Principal.ImagenUsuario, New Point(0, 0), New Point(19, 9)))
        End Using
    End Sub

    ' Without ConvertirSoloColor the chosen hue is kept and all the rest turns gray.
    <Fact>
    Public Sub FueraDelColorElegidoTodoPasaAGris()
        Using Filtro As New Graficos
            Dim Caja As New PictureBox With {.Image = New Bitmap(RojoYVerde())}
            Filtro.ConvertirUnColorRGBAGrises(Caja, 0, False, False, False)
            Assert.Equal("255,0,0 150,150,150", Pixeles(Caja, New Point(0, 0), New Point(19, 9)))
        End Using
    End Sub

    <Fact>
    Public Sub ColorizacionPersonalizadaSigueLosControlesYSoloAceptarLaAplica()
        Dim Previa As String = Nothing
        Dim Etiqueta As String = Nothing
        Using Principal As Form1 = Ventana(Imagen("gris.png", 20, 10, Function(X, Y) Color.FromArgb(100, 100, 100)))
            Responder(Sub() Principal.MenuConvertirEscalaDeGrisesEnColor.PerformClick(), Sub(Caja)
                                                                                           Dim Filtro As CambioSuperFiltro = Caja
                                                                                           Mover(Filtro.PropiedadColorImagen1, 100)
                                                                                           Filtro.GrisImagen3Inicio.Value = 0
                                                                                           Etiqueta = Filtro.LImagen1.Text
                                                                                           Previa = Pixeles(Filtro.ImagenUsuario, New Point(50, 50)) & " " & Pixeles(Filtro.Imagen1, New Point(50, 50))
                                                                                           Filtro.Aceptar.PerformClick()
                                                                                       End Sub)
            Assert.Equal("100", Etiqueta)
            Assert.Equal("200,148,164 200,100,100", Previa)
            Assert.Equal("200,148,164", Pixeles(Principal.ImagenUsuario, New Point(0, 0)))
            Responder(Sub() Principal.MenuConvertirEscalaDeGrisesEnColor.PerformClick(), Sub(Caja) CType(Caja, CambioSuperFiltro).Cancelar.PerformClick())
            Assert.Equal("200,148,164", Pixeles(Principal.ImagenUsuario, New Point(0, 0)))
            ' The dialog's end gives the main window back.
            Assert.True(Principal.Enabled)
        End Using
    End Sub

    <Fact>
    Public Sub TonoSaturacionYLuminosidadConReset()
        Dim Previas As New List(Of String)
        Using Principal As Form1 = Ventana(RojoYVerde())
            Responder(Sub() Principal.MenuCambiarValoresHSL.PerformClick(), Sub(Caja)
                                                                              Dim Dialogo As CambiarHSL = Caja
                                                                              Mover(Dialogo.PropiedadL, 50)
                                                                              Previas.Add(Pixeles(Dialogo.ImagenUsuario, New Point(50, 50)))
                                                                              Dialogo.BtnReset.PerformClick()
                                                                              Previas.Add(Pixeles(Dialogo.ImagenUsuario, New Point(50, 50)) & " " & Dialogo.PropiedadL.Value)
                                                                              Mover(Dialogo.PropiedadTono, 120)
                                                                              Dialogo.Aceptar.PerformClick()
                                                                          End Sub)
            Assert.Equal({"255,255,255", "255,0,0 0"}, Previas)
            Assert.Equal("0,255,0 0,0,255", Pixeles(Principal.ImagenUsuario, New Point(0, 0), New Point(19, 9)))
            Responder(Sub() Principal.MenuCambiarValoresHSL.PerformClick(), Sub(Caja)
                                                                              Mover(CType(Caja, CambiarHSL).PropiedadTono, 120)
                                                                              CType(Caja, CambiarHSL).Cancelar.PerformClick()
                                                                          End Sub)
            Assert.Equal("0,255,0 0,0,255", Pixeles(Principal.ImagenUsuario, New Point(0, 0), New Point(19, 9)))
        End Using
        ' Shown again after an Aceptar and closed from its title bar, the dialog changes nothing.
        Dim Reusado As New CambiarHSL
        Dim Foto As New PictureBox With {.Image = New Bitmap(RojoYVerde())}
        Dim Hecho As Boolean
        Responder(Sub() Reusado.DameValoresHSL(Foto, 0, 0, 0), Sub(Caja)
                                                                   Mover(Reusado.PropiedadTono, 120)
                                                                   Reusado.Aceptar.PerformClick()
                                                               End Sub)
        Responder(Sub() Hecho = Reusado.DameValoresHSL(Foto, 0, 0, 0), Sub(Caja) Caja.Close())
        Assert.False(Hecho)
        Assert.Equal("0,255,0", Pixeles(Foto, New Point(0, 0)))
    End Sub

    <Fact>
    Public Sub BalanceDelColorConReset()
        Dim Previas As New List(Of String)
        Using Principal As Form1 = Ventana(Imagen("gris.png", 20, 10, Function(X, Y) Color.FromArgb(100, 100, 100)))
            Responder(Sub() Principal.MenuBalancedeColores.PerformClick(), Sub(Caja)
                                                                             Dim Dialogo As CambiarBalanceColores = Caja
                                                                             Mover(Dialogo.PropiedadBalance1, 50)
                                                                             Previas.Add(Pixeles(Dialogo.ImagenUsuario, New Point(50, 50)))
                                                                             Dialogo.BtnReset.PerformClick()
                                                                             Previas.Add(Pixeles(Dialogo.ImagenUsuario, New Point(50, 50)))
                                                                             Mover(Dialogo.PropiedadBalance3, -40)
                                                                             Dialogo.Aceptar.PerformClick()
                                                                         End Sub)
            Assert.Equal({"150,100,100", "100,100,100"}, Previas)
            Assert.Equal("100,100,60", Pixeles(Principal.ImagenUsuario, New Point(0, 0)))
            Responder(Sub() Principal.MenuBalancedeColores.PerformClick(), Sub(Caja)
                                                                             Mover(CType(Caja, CambiarBalanceColores).PropiedadBalance1, 50)
                                                                             CType(Caja, CambiarBalanceColores).Cancelar.PerformClick()
                                                                         End Sub)
            Assert.Equal("100,100,60", Pixeles(Principal.ImagenUsuario, New Point(0, 0)))
        End Using
    End Sub

    <Fact>
    Public Sub RotacionArbitrariaConVistaPrevia()
        Dim Previa As String = Nothing
        Using Principal As Form1 = Ventana(RojoYVerde())
            Responder(Sub() Principal.MenuRotacionArbitraria.PerformClick(), Sub(Caja)
                                                                               Dim Dialogo As RotacionArbitraria = Caja
                                                                               Mover(Dialogo.PropiedadAngulo, 180)
                                                                               Previa = Pixeles(Dialogo.ImagenUsuario, New Point(20, 180), New Point(340, 180))
                                                                               Dialogo.Aceptar.PerformClick()
                                                                           End Sub)
            Assert.Equal("0,255,0 255,0,0", Previa)
            Assert.Equal(New Size(20, 10), Principal.ImagenUsuario.Image.Size)
            Assert.Equal("0,255,0 255,0,0", Pixeles(Principal.ImagenUsuario, New Point(1, 5), New Point(18, 5)))
            Responder(Sub() Principal.MenuRotacionArbitraria.PerformClick(), Sub(Caja)
                                                                               Mover(CType(Caja, RotacionArbitraria).PropiedadAngulo, 180)
                                                                               CType(Caja, RotacionArbitraria).Cancelar.PerformClick()
                                                                           End Sub)
            Assert.Equal("0,255,0 255,0,0", Pixeles(Principal.ImagenUsuario, New Point(1, 5), New Point(18, 5)))
        End Using
        ' With no picture, Aceptar reports that nothing was rotated.
        Dim Vacia As New PictureBox
        Dim Hecha As Boolean = True
        Responder(Sub() Hecha = New RotacionArbitraria().DameRotacion(Vacia), Sub(Caja) CType(Caja, RotacionArbitraria).Aceptar.PerformClick())
        Assert.False(Hecha)
        Assert.Null(Vacia.Image)
    End Sub

    ' Typing in the width box raises KeyUp, which fills in the height as the dialog's mode says.
    Private Shared Sub Escribir(ByVal Dialogo As CambiandoTamano, ByVal Ancho As String)
        Dialogo.NuevoAncho.Text = Ancho
        GetType(Control).GetMethod("OnKeyUp", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(Dialogo.NuevoAncho, {New KeyEventArgs(Keys.D0)})
    End Sub

    <Theory>
    <InlineData("MenuCambiarTamano", False, "50", "10x5", "255,0,0 0,255,0")>
    <InlineData("MenuCambiarTamano", True, "40", "40x20", "255,0,0 0,255,0")>
    <InlineData("MenuHacerZoom", False, "200", "40x20", "0,0,0 0,0,0")>
    <InlineData("MenuHacerZoom", True, "10", "10x5", "255,0,0 0,255,0")>
    Public Sub TamanoEnPorcentajeOEnPixeles(ByVal Item As String, ByVal EnPixeles As Boolean, ByVal Ancho As String, ByVal Tamano As String, ByVal Bordes As String)
        Using Principal As Form1 = Ventana(RojoYVerde())
            Responder(Sub() Menu(Principal, Item).PerformClick(), Sub(Caja)
                                                                    Dim Dialogo As CambiandoTamano = Caja
                                                                    Dialogo.Opciones2.Checked = EnPixeles
                                                                    Escribir(Dialogo, Ancho)
                                                                    Dialogo.Aceptar.PerformClick()
                                                                End Sub)
            Assert.Equal(Tamano, Principal.PropiedadAnchoYAlto.Text)
            Dim Imagen As Size = Principal.ImagenUsuario.Image.Size
            Assert.Equal(Tamano, Imagen.Width & "x" & Imagen.Height)
            Assert.Equal(Bordes, Pixeles(Principal.ImagenUsuario, New Point(1, Imagen.Height \ 2), New Point(Imagen.Width - 2, Imagen.Height \ 2)))
            Responder(Sub() Menu(Principal, Item).PerformClick(), Sub(Caja) CType(Caja, CambiandoTamano).Cancelar.PerformClick())
            Assert.Equal(Imagen, Principal.ImagenUsuario.Image.Size)
        End Using
    End Sub
End Class
