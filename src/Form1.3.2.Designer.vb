Partial Class Form1
    Inherits System.Windows.Forms.Form

    Friend WithEvents ColorizarGrisesEspecial As ToolStripMenuItem
    Friend WithEvents MenuEfectoNegativo As ToolStripMenuItem
End Class
