<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Class Graficos
    Inherits System.Windows.Forms.Form

    'Form reemplaza a Dispose para limpiar la lista de componentes.
    <System.Diagnostics.DebuggerNonUserCode()>
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Requerido por el Diseñador de Windows Forms
    Private components As System.ComponentModel.IContainer

    'NOTA: el Diseñador de Windows Forms necesita el siguiente procedimiento
    'Se puede modificar usando el Diseñador de Windows Forms.  
    'No lo modifique con el editor de código.
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Graficos))
        Imagen1 = New PictureBox()
        Imagen2 = New PictureBox()
        Progreso = New ProgressBar()
        CType(Imagen1, ComponentModel.ISupportInitialize).BeginInit()
        CType(Imagen2, ComponentModel.ISupportInitialize).BeginInit()
        SuspendLayout()
        ' 
        ' Imagen1
        ' 
        Imagen1.Location = New Point(4, 5)
        Imagen1.Name = "Imagen1"
        Imagen1.Size = New Size(393, 284)
        Imagen1.SizeMode = PictureBoxSizeMode.StretchImage
        Imagen1.TabIndex = 0
        Imagen1.TabStop = False
        ' 
        ' Imagen2
        ' 
        Imagen2.Location = New Point(403, 5)
        Imagen2.Name = "Imagen2"
        Imagen2.Size = New Size(393, 284)
        Imagen2.SizeMode = PictureBoxSizeMode.StretchImage
        Imagen2.TabIndex = 1
        Imagen2.TabStop = False
        ' 
        ' Progreso
        ' 
        Progreso.Location = New Point(5, 304)
        Progreso.Maximum = 32000
        Progreso.Name = "Progreso"
        Progreso.Size = New Size(791, 31)
        Progreso.TabIndex = 2
        ' 
        ' Graficos
        ' 
        AutoScaleDimensions = New SizeF(8F, 20F)
        AutoScaleMode = AutoScaleMode.Font
        ClientSize = New Size(800, 349)
        Controls.Add(Progreso)
        Controls.Add(Imagen2)
        Controls.Add(Imagen1)
        FormBorderStyle = FormBorderStyle.FixedSingle
        Icon = CType(resources.GetObject("$this.Icon"), Icon)
        MaximizeBox = False
        Name = "Graficos"
        ShowInTaskbar = False
        StartPosition = FormStartPosition.CenterScreen
        Text = "Aplicando el Filtro"
        TopMost = True
        CType(Imagen1, ComponentModel.ISupportInitialize).EndInit()
        CType(Imagen2, ComponentModel.ISupportInitialize).EndInit()
        ResumeLayout(False)

    End Sub

    Friend WithEvents Imagen1 As PictureBox
    Friend WithEvents Imagen2 As PictureBox
    Friend WithEvents Progreso As ProgressBar
End Class
