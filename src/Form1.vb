' Declares the controls of an image-editing window: a menu bar with File, Edit and Tools menus
' that carry open, save, rotate, negative, HSL, merge and frame commands; four PictureBox fields;
' open-file, folder and save dialogs; and a group box of labels for size, RGB and HSL readouts.
' Every control field is WithEvents, so a Handles clause anywhere in the partial class can bind to
' its events, and Friend, so other code in the same assembly can reach it. Four private fields at
' the end hold state that any part of the class can share: a master-file string, its name, and a
' left and a top position.
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Public Class Form1
    Inherits System.Windows.Forms.Form

    'Requerido por el Diseñador de Windows Forms
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' The menu bar under which the menu items below are shown. As with every WithEvents field, it
    ''' stays Nothing until something assigns it, so its handlers cannot fire before then.
    ''' </summary>
    Friend WithEvents MenuGeneral As MenuStrip
    Friend WithEvents MenuArchivo As ToolStripMenuItem
    Friend WithEvents MenuAbrirArchivo As ToolStripMenuItem
    ''' <summary>
    ''' Separator fields only draw dividing lines between menu groups and keep the designer's
    ''' numbered names.
    ''' </summary>
    Friend WithEvents ToolStripMenuItem1 As ToolStripSeparator
    Friend WithEvents MenuGuardar As ToolStripMenuItem
    Friend WithEvents MenuGuardarComo As ToolStripMenuItem
    Friend WithEvents MenuEditar As ToolStripMenuItem
    Friend WithEvents MenuCortar As ToolStripMenuItem
    Friend WithEvents MenuCopiar As ToolStripMenuItem
    Friend WithEvents MenuPegar As ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem4 As ToolStripSeparator
    Friend WithEvents MenuCerrarArchivo As ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem5 As ToolStripSeparator
    Friend WithEvents MenuSalirPrograma As ToolStripMenuItem
    Friend WithEvents ImagenUsuario As PictureBox
    ''' <summary>
    ''' After ShowDialog returns OK, FileName or SelectedPath on these dialogs holds the user's
    ''' latest choice, and the dialogs keep it between calls.
    ''' </summary>
    Friend WithEvents DialogoAbrirArchivo As OpenFileDialog
    Friend WithEvents DialogoAbrirCarpeta As FolderBrowserDialog
    Friend WithEvents ToolStripMenuItem7 As ToolStripSeparator
    Friend WithEvents MenuAbrirDirectorio As ToolStripMenuItem
    Friend WithEvents GuardarArchivo As SaveFileDialog
    Friend WithEvents MenuHerramientas As ToolStripMenuItem
    Friend WithEvents MenuRotar As ToolStripMenuItem
    Friend WithEvents MenuRotarHorizontalmente As ToolStripMenuItem
    Friend WithEvents MenuRotarVerticalmente As ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem8 As ToolStripSeparator
    Friend WithEvents MenuRotacionArbitraria As ToolStripMenuItem
    Friend WithEvents MenuReabrirArchivo As ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem11 As ToolStripSeparator
    Friend WithEvents ImagenInicial As PictureBox
    Friend WithEvents PropiedadesImagen As GroupBox
    Friend WithEvents PropiedadAnchoYAlto As Label
    Friend WithEvents LabelAnchoYAlto As Label
    Friend WithEvents PropiedadDeColor As Label
    Friend WithEvents LabelColorRGB As Label
    Friend WithEvents ImagenTemporal As PictureBox
    Friend WithEvents ToolStripMenuItem9 As ToolStripSeparator
    Friend WithEvents PropiedadHSL As Label
    Friend WithEvents LabelHSL As Label
    Friend WithEvents MenuConvertirEscalaDeGrisesEnColor As ToolStripMenuItem
    Friend WithEvents MenuCambiarValoresHSL As ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem14 As ToolStripSeparator
    Friend WithEvents MenuRotar180 As ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem15 As ToolStripSeparator
    Friend WithEvents MenuFusionDe2Imagenes As ToolStripMenuItem
    Friend WithEvents SubImagenUsuario As PictureBox
    Friend WithEvents ToolStripMenuItem16 As ToolStripSeparator
    Friend WithEvents MenuAclararImagen As ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem40 As ToolStripSeparator
    Friend WithEvents MenuNegativoNormal As ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem41 As ToolStripSeparator
    Friend WithEvents MenuNegativoRojo As ToolStripMenuItem
    Friend WithEvents MenuNegativoVerde As ToolStripMenuItem
    Friend WithEvents MenuNegativoAzul As ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem42 As ToolStripSeparator
    Friend WithEvents MenuInvertirBlancosYNegros As ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem43 As ToolStripSeparator
    Friend WithEvents MenuUnirElPar As ToolStripMenuItem
    Friend WithEvents MenuUnirElParHorizontal As ToolStripMenuItem
    Friend WithEvents MenuUnirElParVertical As ToolStripMenuItem
    Friend WithEvents MenuCrearMarcoHorizontal As ToolStripMenuItem
    Friend WithEvents MenuCrearMarcoVertical As ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem26 As ToolStripSeparator

#Region "Variables compartidas"
    ' ====== VARIABLES COMPARTIDAS ====== 
    ' ================== ========================================
    Dim ArchivoMaestro As String '                  Id del Archivo Master 
    ''' <summary>
    ''' Dim at class level makes these fields Private to Form1, yet they are shared across all of
    ''' its partial parts. The two strings start as Nothing until assigned.
    ''' </summary>
    Dim NombredelArchivoMaestro As String '                    Nombre Archivo 
    ''' <summary>
    ''' Integer fields start at 0, so before any assignment the stored position reads as (0, 0).
    ''' </summary>
    Dim PosicionIzquierda As Integer '               Posición del Archivo (Izquierda)
    Dim PosicionArriba As Integer '                  Posición del Archivo (Arriba) 
    ' ===========================================================
#End Region

End Class
