Imports System.Drawing.Imaging
Imports System.Media
Imports System.Runtime.CompilerServices
Imports System.Runtime.InteropServices
Partial Public Class Form1
    Inherits System.Windows.Forms.Form

    'Требуется для конструктора форм Windows Forms

End Class
