' Stand-in for Scripting.FileSystemObject, a Windows COM component that can't be had under Mono.
' CreateObject("Scripting.FileSystemObject") finds this class by its ProgId. It holds only the
' members that the program calls, done with System.IO.
<Runtime.InteropServices.ProgId("Scripting.FileSystemObject")>
Public Class FileSystemObject

    ' The extension without its dot: "a.JPG" gives "JPG", a name without one gives "".
    Public Function GetExtensionName(ByVal Path As String) As String
        Return IO.Path.GetExtension(Path).TrimStart("."c)
    End Function

    Public Function GetFileName(ByVal Path As String) As String
        Return IO.Path.GetFileName(Path)
    End Function

    ' A missing folder raises an error, as the component does.
    Public Function GetFolder(ByVal Path As String) As Folder
        Return New Folder(Path)
    End Function

    Public Class Folder
        Public ReadOnly Files As New List(Of File)

        Public Sub New(ByVal Path As String)
            For Each Nombre As String In IO.Directory.GetFiles(Path)
                Files.Add(New File With {.Path = Nombre})
            Next
        End Sub
    End Class

    Public Class File
        Public Property Path As String
    End Class
End Class
