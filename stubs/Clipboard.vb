' Stand-in for the picture members of System.Windows.Forms.Clipboard: Mono's clipboard on X11
' carries text but gives no picture back (GetImage returns Nothing). Standing in the program's own
' namespace, it takes the program's Clipboard calls as they are written. The picture is kept as a
' PNG file in the temporary folder, so that every window of the program can paste it.
Public NotInheritable Class Clipboard

    Private Shared ReadOnly Archivo As String = IO.Path.Combine(IO.Path.GetTempPath(), "Black-Or-White-portapapeles.png")

    Public Shared Sub SetImage(ByVal Imagen As Image)
        Imagen.Save(Archivo, Imaging.ImageFormat.Png)
    End Sub

    Public Shared Function ContainsImage() As Boolean
        Return IO.File.Exists(Archivo)
    End Function

    Public Shared Function GetImage() As Image
        Using Datos As New IO.MemoryStream(IO.File.ReadAllBytes(Archivo)), Leida As Image = Image.FromStream(Datos)
            Return New Bitmap(Leida)
        End Using
    End Function
End Class
