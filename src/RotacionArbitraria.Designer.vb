<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Class RotacionArbitraria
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(RotacionArbitraria))
        LabelAngulo = New Label()
        PropiedadAngulo = New TrackBar()
        ImagenUsuario = New PictureBox()
        Cancelar = New Button()
        Aceptar = New Button()
        ImagenOriginal = New PictureBox()
        CType(PropiedadAngulo, ComponentModel.ISupportInitialize).BeginInit()
        CType(ImagenUsuario, ComponentModel.ISupportInitialize).BeginInit()
        CType(ImagenOriginal, ComponentModel.ISupportInitialize).BeginInit()
        SuspendLayout()
        ' 
        ' LabelAngulo
        ' 
        LabelAngulo.AutoSize = True
        LabelAngulo.Location = New Point(376, 90)
        LabelAngulo.Name = "LabelAngulo"
        LabelAngulo.Size = New Size(57, 20)
        LabelAngulo.TabIndex = 5
        LabelAngulo.Text = "Angulo"
        ' 
        ' PropiedadAngulo
        ' 
        PropiedadAngulo.Location = New Point(378, 117)
        PropiedadAngulo.Maximum = 360
        PropiedadAngulo.Name = "PropiedadAngulo"
        PropiedadAngulo.Size = New Size(195, 56)
        PropiedadAngulo.TabIndex = 4
        ' 
        ' ImagenUsuario
        ' 
        ImagenUsuario.Location = New Point(12, 12)
        ImagenUsuario.Name = "ImagenUsuario"
        ImagenUsuario.Size = New Size(360, 245)
        ImagenUsuario.SizeMode = PictureBoxSizeMode.StretchImage
        ImagenUsuario.TabIndex = 3
        ImagenUsuario.TabStop = False
        ' 
        ' Cancelar
        ' 
        Cancelar.DialogResult = DialogResult.Cancel
        Cancelar.Location = New Point(12, 281)
        Cancelar.Name = "Cancelar"
        Cancelar.Size = New Size(135, 57)
        Cancelar.TabIndex = 10
        Cancelar.Text = "Cancelar"
        Cancelar.UseVisualStyleBackColor = True
        ' 
        ' Aceptar
        ' 
        Aceptar.DialogResult = DialogResult.OK
        Aceptar.Location = New Point(443, 281)
        Aceptar.Name = "Aceptar"
        Aceptar.Size = New Size(135, 57)
        Aceptar.TabIndex = 9
        Aceptar.Text = "Aceptar"
        Aceptar.UseVisualStyleBackColor = True
        ' 
        ' ImagenOriginal
        ' 
        ImagenOriginal.Location = New Point(113, 53)
        ImagenOriginal.Name = "ImagenOriginal"
        ImagenOriginal.Size = New Size(360, 245)
        ImagenOriginal.SizeMode = PictureBoxSizeMode.StretchImage
        ImagenOriginal.TabIndex = 11
        ImagenOriginal.TabStop = False
        ImagenOriginal.Visible = False
        ' 
        ' RotacionArbitraria
        ' 
        AcceptButton = Aceptar
        AutoScaleDimensions = New SizeF(8F, 20F)
        AutoScaleMode = AutoScaleMode.Font
        CancelButton = Cancelar
        ClientSize = New Size(587, 350)
        Controls.Add(Cancelar)
        Controls.Add(Aceptar)
        Controls.Add(LabelAngulo)
        Controls.Add(PropiedadAngulo)
        Controls.Add(ImagenUsuario)
        Controls.Add(ImagenOriginal)
        FormBorderStyle = FormBorderStyle.FixedSingle
        Icon = CType(resources.GetObject("$this.Icon"), Icon)
        MaximizeBox = False
        Name = "RotacionArbitraria"
        StartPosition = FormStartPosition.CenterParent
        Text = "Rotacion Arbitraria Desde el Centro"
        CType(PropiedadAngulo, ComponentModel.ISupportInitialize).EndInit()
        CType(ImagenUsuario, ComponentModel.ISupportInitialize).EndInit()
        CType(ImagenOriginal, ComponentModel.ISupportInitialize).EndInit()
        ResumeLayout(False)
        PerformLayout()
    End Sub

    Friend WithEvents LabelAngulo As Label
    Friend WithEvents PropiedadAngulo As TrackBar
    Friend WithEvents ImagenUsuario As PictureBox
    Friend WithEvents Cancelar As Button
    Friend WithEvents Aceptar As Button
    Friend WithEvents ImagenOriginal As PictureBox
End Class
