<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Class CambiandoTamano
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(CambiandoTamano))
        Opciones1 = New RadioButton()
        Opciones2 = New RadioButton()
        NuevoAncho = New TextBox()
        NuevoAlto = New TextBox()
        Opciones3 = New CheckBox()
        Aceptar = New Button()
        Cancelar = New Button()
        LabelAncho = New Label()
        LabelAlto = New Label()
        Icono = New PictureBox()
        CType(Icono, ComponentModel.ISupportInitialize).BeginInit()
        SuspendLayout()
        ' 
        ' Opciones1
        ' 
        Opciones1.AutoSize = True
        Opciones1.Checked = True
        Opciones1.Cursor = Cursors.Hand
        Opciones1.Location = New Point(202, 21)
        Opciones1.Name = "Opciones1"
        Opciones1.Size = New Size(99, 24)
        Opciones1.TabIndex = 0
        Opciones1.TabStop = True
        Opciones1.Text = "Porcentaje"
        Opciones1.UseVisualStyleBackColor = True
        ' 
        ' Opciones2
        ' 
        Opciones2.AutoSize = True
        Opciones2.Cursor = Cursors.Hand
        Opciones2.Location = New Point(345, 21)
        Opciones2.Name = "Opciones2"
        Opciones2.Size = New Size(75, 24)
        Opciones2.TabIndex = 1
        Opciones2.Text = "Pixeles"
        Opciones2.UseVisualStyleBackColor = True
        ' 
        ' NuevoAncho
        ' 
        NuevoAncho.Location = New Point(216, 94)
        NuevoAncho.MaxLength = 4
        NuevoAncho.Name = "NuevoAncho"
        NuevoAncho.Size = New Size(97, 27)
        NuevoAncho.TabIndex = 2
        NuevoAncho.Text = "100"
        NuevoAncho.TextAlign = HorizontalAlignment.Right
        ' 
        ' NuevoAlto
        ' 
        NuevoAlto.Enabled = False
        NuevoAlto.Location = New Point(373, 94)
        NuevoAlto.MaxLength = 4
        NuevoAlto.Name = "NuevoAlto"
        NuevoAlto.Size = New Size(97, 27)
        NuevoAlto.TabIndex = 3
        NuevoAlto.Text = "100"
        NuevoAlto.TextAlign = HorizontalAlignment.Right
        ' 
        ' Opciones3
        ' 
        Opciones3.AutoSize = True
        Opciones3.Checked = True
        Opciones3.CheckState = CheckState.Checked
        Opciones3.Location = New Point(373, 127)
        Opciones3.Name = "Opciones3"
        Opciones3.Size = New Size(112, 24)
        Opciones3.TabIndex = 4
        Opciones3.Text = "Height Auto"
        Opciones3.UseVisualStyleBackColor = True
        ' 
        ' Aceptar
        ' 
        Aceptar.DialogResult = DialogResult.OK
        Aceptar.Location = New Point(373, 167)
        Aceptar.Name = "Aceptar"
        Aceptar.Size = New Size(135, 57)
        Aceptar.TabIndex = 5
        Aceptar.Text = "Aceptar"
        Aceptar.UseVisualStyleBackColor = True
        ' 
        ' Cancelar
        ' 
        Cancelar.DialogResult = DialogResult.Cancel
        Cancelar.Location = New Point(15, 167)
        Cancelar.Name = "Cancelar"
        Cancelar.Size = New Size(135, 57)
        Cancelar.TabIndex = 6
        Cancelar.Text = "Cancelar"
        Cancelar.UseVisualStyleBackColor = True
        ' 
        ' LabelAncho
        ' 
        LabelAncho.AutoSize = True
        LabelAncho.Location = New Point(199, 71)
        LabelAncho.Name = "LabelAncho"
        LabelAncho.Size = New Size(51, 20)
        LabelAncho.TabIndex = 7
        LabelAncho.Text = "Ancho"
        ' 
        ' LabelAlto
        ' 
        LabelAlto.AutoSize = True
        LabelAlto.Location = New Point(359, 71)
        LabelAlto.Name = "LabelAlto"
        LabelAlto.Size = New Size(37, 20)
        LabelAlto.TabIndex = 8
        LabelAlto.Text = "Alto"
        ' 
        ' Icono
        ' 
        Icono.Image = My.Resources.Resources.All_Colors
        Icono.Location = New Point(14, 13)
        Icono.Name = "Icono"
        Icono.Size = New Size(136, 138)
        Icono.SizeMode = PictureBoxSizeMode.StretchImage
        Icono.TabIndex = 9
        Icono.TabStop = False
        ' 
        ' CambiandoTamano
        ' 
        AcceptButton = Aceptar
        AutoScaleDimensions = New SizeF(8F, 20F)
        AutoScaleMode = AutoScaleMode.Font
        CancelButton = Cancelar
        ClientSize = New Size(530, 242)
        Controls.Add(Icono)
        Controls.Add(LabelAlto)
        Controls.Add(LabelAncho)
        Controls.Add(Cancelar)
        Controls.Add(Aceptar)
        Controls.Add(Opciones3)
        Controls.Add(NuevoAlto)
        Controls.Add(NuevoAncho)
        Controls.Add(Opciones2)
        Controls.Add(Opciones1)
        FormBorderStyle = FormBorderStyle.FixedSingle
        Icon = CType(resources.GetObject("$this.Icon"), Icon)
        MaximizeBox = False
        Name = "CambiandoTamano"
        StartPosition = FormStartPosition.CenterParent
        Text = "Cambiar Tamaño"
        CType(Icono, ComponentModel.ISupportInitialize).EndInit()
        ResumeLayout(False)
        PerformLayout()
    End Sub

    Friend WithEvents Opciones1 As RadioButton
    Friend WithEvents Opciones2 As RadioButton
    Friend WithEvents NuevoAncho As TextBox
    Friend WithEvents NuevoAlto As TextBox
    Friend WithEvents Opciones3 As CheckBox
    Friend WithEvents Aceptar As Button
    Friend WithEvents Cancelar As Button
    Friend WithEvents LabelAncho As Label
    Friend WithEvents LabelAlto As Label
    Friend WithEvents Icono As PictureBox
End Class
