Partial Class Form1
    Inherits System.Windows.Forms.Form

    Friend WithEvents MenuOscurecerImagen As ToolStripMenuItem
    Friend WithEvents MenuRealzarColores As ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem17 As ToolStripSeparator
    Friend WithEvents PropiedadFileSizeLen As Label
    Friend WithEvents LabelFileSizeLen As Label
    Friend WithEvents MenuBalancedeColores As ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem19 As ToolStripSeparator
    Friend WithEvents MenuRotar90GradosDerecha As ToolStripMenuItem
    Friend WithEvents MenuPropiedadEspejo As ToolStripMenuItem
    Friend WithEvents MenuDuplicarSuperior As ToolStripMenuItem
    Friend WithEvents MenuDuplicarInferior As ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem20 As ToolStripSeparator
    Friend WithEvents MenuDuplicarIzquierda As ToolStripMenuItem
    Friend WithEvents MenuDuplicarDerecha As ToolStripMenuItem
    Friend WithEvents PropiedadPosicion As Label
    Friend WithEvents LabelPosición As Label
    Friend WithEvents DialogoColor As ColorDialog
    Friend WithEvents MenuRotar90Izquierda As ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem21 As ToolStripSeparator
    Friend WithEvents MenuTamanoImagen As ToolStripMenuItem
    Friend WithEvents MenuCambiarTamano As ToolStripMenuItem
    Friend WithEvents MenuHacerZoom As ToolStripMenuItem
    Friend WithEvents MenuFusionSegundaImagen As ToolStripMenuItem
    Friend WithEvents MenuConvertirEscalaGrisesGeneral As ToolStripMenuItem
    Friend WithEvents MenuConvertirGrisesEstandar As ToolStripMenuItem
    Friend WithEvents MenuIluminaciónRGB33 As ToolStripMenuItem
    Friend WithEvents MenuEfectos As ToolStripMenuItem
    Friend WithEvents MenuEfectoFotoCopia As ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem25 As ToolStripSeparator
    Friend WithEvents MenuEfectoFotoSepia As ToolStripMenuItem
    Friend WithEvents MenuInversos As ToolStripMenuItem
    Friend WithEvents MenuConvertirAGrisesInicioAzul As ToolStripMenuItem
    Friend WithEvents MenuColorizacion As ToolStripMenuItem
    Friend WithEvents Menu8Colores As ToolStripMenuItem
    Friend WithEvents Menu4Colores As ToolStripMenuItem
    Friend WithEvents Menu2Colores As ToolStripMenuItem
    Friend WithEvents MenuSoloTono As ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem6 As ToolStripSeparator
    Friend WithEvents MenuSubstituirGrises As ToolStripMenuItem
    Friend WithEvents MenuTodoAEscalaDeGrisesMenos1Color As ToolStripMenuItem
    Friend WithEvents MenuUnColorAEscalaDeGrises As ToolStripMenuItem
    Friend WithEvents MenuAislamientoDeColorPorBlanco As ToolStripMenuItem
End Class
