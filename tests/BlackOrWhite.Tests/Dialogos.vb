' The windows share one display and one message loop, so the tests run one at a time.
<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

' Answers the modal windows that the program opens while a test runs one of its jobs.
Module Dialogos

    ' Runs Accion; each modal window that opens meanwhile is handed, in turn, to the next answer.
    ' The running timer also keeps Mono's DoEvents from waiting for a window event in the filters.
    Public Sub Responder(ByVal Accion As Action, ParamArray Respuestas As Action(Of Form)())
        ' A window that no answer expects is closed, so that the test fails instead of waiting.
        Dim Siguiente As Integer = 0
        Dim Reloj As New Timer With {.Interval = 20}
        AddHandler Reloj.Tick, Sub()
                                   For Each Ventana As Form In Windows.Forms.Application.OpenForms
                                       If Ventana.Modal AndAlso Ventana.Visible Then
                                           Siguiente += 1
                                           If Siguiente > Respuestas.Length Then Ventana.Close() Else Respuestas(Siguiente - 1)(Ventana)
                                           Exit For
                                       End If
                                   Next
                               End Sub
        Reloj.Start()
        Accion()
        Reloj.Stop()
        Assert.Equal(Respuestas.Length, Siguiente)
    End Sub

    ' Types a path into a file dialog and presses its Open or Save button.
    Public Function Archivo(ByVal Ruta As String) As Action(Of Form)
        Return Sub(Ventana)
                   Hijos(Ventana).OfType(Of ComboBox).First(Function(C) C.DropDownStyle = ComboBoxStyle.DropDown).Text = Ruta
                   Ventana.AcceptButton.PerformClick()
               End Sub
    End Function

    ' Presses the button whose caption is Texto, such as "Yes", "No", "OK" or "Cancel".
    Public Function Boton(ByVal Texto As String) As Action(Of Form)
        Return Sub(Ventana) Hijos(Ventana).OfType(Of Button).First(Function(B) B.Text.Replace("&", "") = Texto).PerformClick()
    End Function

    Private Function Hijos(ByVal Control As Control) As IEnumerable(Of Control)
        Return Control.Controls.Cast(Of Control).SelectMany(Function(C) {C}.Concat(Hijos(C)))
    End Function

    ' A picture of the given size painted with Pintar, saved as PNG in a new temporary folder.
    Public Function Imagen(ByVal Nombre As String, ByVal Ancho As Integer, ByVal Alto As Integer, ByVal Pintar As Func(Of Integer, Integer, Color)) As String
        Dim Carpeta As String = IO.Path.Combine(IO.Path.GetTempPath(), IO.Path.GetRandomFileName())
        IO.Directory.CreateDirectory(Carpeta)
        Dim Ruta As String = IO.Path.Combine(Carpeta, Nombre)
        Using Bmp As New Bitmap(Ancho, Alto)
            For Y As Integer = 0 To Alto - 1
                For X As Integer = 0 To Ancho - 1
                    Bmp.SetPixel(X, Y, Pintar(X, Y))
                Next
            Next
            Bmp.Save(Ruta, Imaging.ImageFormat.Png)
        End Using
        Return Ruta
    End Function

    Public Function Pixel(ByVal Caja As PictureBox, ByVal X As Integer, ByVal Y As Integer) As Color
        Return New Bitmap(Caja.Image).GetPixel(X, Y)
    End Function

    ' "r,g,b" of each pixel asked for, joined by spaces.
    Public Function Pixeles(ByVal Caja As PictureBox, ParamArray Puntos As Point()) As String
        Dim Bmp As New Bitmap(Caja.Image)
        Return String.Join(" ", Puntos.Select(Function(P) Bmp.GetPixel(P.X, P.Y)).Select(Function(C) C.R & "," & C.G & "," & C.B))
    End Function

    ' An 8x6 picture in four blocks: (200,100,50) top left, gray 100 bottom left, blue top right
    ' and white bottom right.
    Public Function Cuadros() As String
        Return Imagen("cuadros.png", 8, 6, Function(X, Y) If(X < 4, If(Y < 3, Color.FromArgb(200, 100, 50), Color.FromArgb(100, 100, 100)), If(Y < 3, Color.Blue, Color.White)))
    End Function

    ' The main window with the picture at Ruta loaded, as Archivo > Abrir leaves it.
    Public Function Ventana(ByVal Ruta As String) As Form1
        Dim Nueva As New Form1
        Nueva.Show()
        Nueva.CargaelArchivo(Ruta)
        Return Nueva
    End Function

    Public Function Menu(ByVal Ventana As Form1, ByVal Nombre As String) As ToolStripMenuItem
        Return GetType(Form1).GetProperty(Nombre, Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).GetValue(Ventana)
    End Function

    ' Moves a slider as the user does, raising its Scroll event.
    Public Sub Mover(ByVal Barra As TrackBar, ByVal Valor As Integer)
        Barra.Value = Valor
        GetType(TrackBar).GetMethod("OnScroll", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(Barra, {EventArgs.Empty})
    End Sub
End Module
