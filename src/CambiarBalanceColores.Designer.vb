<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Class CambiarBalanceColores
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(CambiarBalanceColores))
        Me.BtnReset = New System.Windows.Forms.Button()
        Me.Cancelar = New System.Windows.Forms.Button()
        Me.Aceptar = New System.Windows.Forms.Button()
        Me.LabelPropiedad1 = New System.Windows.Forms.Label()
        Me.PropiedadBalance1 = New System.Windows.Forms.TrackBar()
        Me.ImagenUsuario = New System.Windows.Forms.PictureBox()
        Me.ImagenTemporal = New System.Windows.Forms.PictureBox()
        Me.ImagenOriginal = New System.Windows.Forms.PictureBox()
        Me.LabelPropiedad2 = New System.Windows.Forms.Label()
        Me.PropiedadBalance2 = New System.Windows.Forms.TrackBar()
        Me.LabelPropiedad3 = New System.Windows.Forms.Label()
        Me.PropiedadBalance3 = New System.Windows.Forms.TrackBar()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        CType(Me.PropiedadBalance1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ImagenUsuario, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ImagenTemporal, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ImagenOriginal, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PropiedadBalance2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PropiedadBalance3, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'BtnReset
        '
        Me.BtnReset.Location = New System.Drawing.Point(465, 11)
        Me.BtnReset.Name = "BtnReset"
        Me.BtnReset.Size = New System.Drawing.Size(106, 38)
        Me.BtnReset.TabIndex = 26
        Me.BtnReset.Text = "Reset"
        Me.BtnReset.UseVisualStyleBackColor = True
        '
        'Cancelar
        '
        Me.Cancelar.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.Cancelar.Location = New System.Drawing.Point(7, 275)
        Me.Cancelar.Name = "Cancelar"
        Me.Cancelar.Size = New System.Drawing.Size(135, 57)
        Me.Cancelar.TabIndex = 20
        Me.Cancelar.Text = "Cancelar"
        Me.Cancelar.UseVisualStyleBackColor = True
        '
        'Aceptar
        '
        Me.Aceptar.DialogResult = System.Windows.Forms.DialogResult.OK
        Me.Aceptar.Location = New System.Drawing.Point(436, 275)
        Me.Aceptar.Name = "Aceptar"
        Me.Aceptar.Size = New System.Drawing.Size(135, 57)
        Me.Aceptar.TabIndex = 19
        Me.Aceptar.Text = "Aceptar"
        Me.Aceptar.UseVisualStyleBackColor = True
        '
        'LabelPropiedad1
        '
        Me.LabelPropiedad1.AutoSize = True
        Me.LabelPropiedad1.Location = New System.Drawing.Point(378, 67)
        Me.LabelPropiedad1.Name = "LabelPropiedad1"
        Me.LabelPropiedad1.Size = New System.Drawing.Size(41, 20)
        Me.LabelPropiedad1.TabIndex = 18
        Me.LabelPropiedad1.Text = "Cyan"
        '
        'PropiedadBalance1
        '
        Me.PropiedadBalance1.Location = New System.Drawing.Point(378, 90)
        Me.PropiedadBalance1.Maximum = 127
        Me.PropiedadBalance1.Minimum = -127
        Me.PropiedadBalance1.Name = "PropiedadBalance1"
        Me.PropiedadBalance1.Size = New System.Drawing.Size(195, 56)
        Me.PropiedadBalance1.TabIndex = 17
        '
        'ImagenUsuario
        '
        Me.ImagenUsuario.Location = New System.Drawing.Point(12, 12)
        Me.ImagenUsuario.Name = "ImagenUsuario"
        Me.ImagenUsuario.Size = New System.Drawing.Size(360, 245)
        Me.ImagenUsuario.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.ImagenUsuario.TabIndex = 16
        Me.ImagenUsuario.TabStop = False
        '
        'ImagenTemporal
        '
        Me.ImagenTemporal.Location = New System.Drawing.Point(109, 47)
        Me.ImagenTemporal.Name = "ImagenTemporal"
        Me.ImagenTemporal.Size = New System.Drawing.Size(360, 245)
        Me.ImagenTemporal.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.ImagenTemporal.TabIndex = 21
        Me.ImagenTemporal.TabStop = False
        Me.ImagenTemporal.Visible = False
        '
        'ImagenOriginal
        '
        Me.ImagenOriginal.Location = New System.Drawing.Point(112, 50)
        Me.ImagenOriginal.Name = "ImagenOriginal"
        Me.ImagenOriginal.Size = New System.Drawing.Size(360, 245)
        Me.ImagenOriginal.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.ImagenOriginal.TabIndex = 27
        Me.ImagenOriginal.TabStop = False
        Me.ImagenOriginal.Visible = False
        '
        'LabelPropiedad2
        '
        Me.LabelPropiedad2.AutoSize = True
        Me.LabelPropiedad2.Location = New System.Drawing.Point(378, 129)
        Me.LabelPropiedad2.Name = "LabelPropiedad2"
        Me.LabelPropiedad2.Size = New System.Drawing.Size(68, 20)
        Me.LabelPropiedad2.TabIndex = 30
        Me.LabelPropiedad2.Text = "Magenta"
        '
        'PropiedadBalance2
        '
        Me.PropiedadBalance2.Location = New System.Drawing.Point(378, 152)
        Me.PropiedadBalance2.Maximum = 127
        Me.PropiedadBalance2.Minimum = -127
        Me.PropiedadBalance2.Name = "PropiedadBalance2"
        Me.PropiedadBalance2.Size = New System.Drawing.Size(195, 56)
        Me.PropiedadBalance2.TabIndex = 29
        '
        'LabelPropiedad3
        '
        Me.LabelPropiedad3.AutoSize = True
        Me.LabelPropiedad3.Location = New System.Drawing.Point(376, 202)
        Me.LabelPropiedad3.Name = "LabelPropiedad3"
        Me.LabelPropiedad3.Size = New System.Drawing.Size(66, 20)
        Me.LabelPropiedad3.TabIndex = 33
        Me.LabelPropiedad3.Text = "Amarillo"
        '
        'PropiedadBalance3
        '
        Me.PropiedadBalance3.Location = New System.Drawing.Point(376, 225)
        Me.PropiedadBalance3.Maximum = 127
        Me.PropiedadBalance3.Minimum = -127
        Me.PropiedadBalance3.Name = "PropiedadBalance3"
        Me.PropiedadBalance3.Size = New System.Drawing.Size(195, 56)
        Me.PropiedadBalance3.TabIndex = 32
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(532, 67)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(40, 20)
        Me.Label1.TabIndex = 34
        Me.Label1.Text = "Rojo"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(524, 129)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(47, 20)
        Me.Label2.TabIndex = 35
        Me.Label2.Text = "Verde"
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(532, 202)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(38, 20)
        Me.Label3.TabIndex = 36
        Me.Label3.Text = "Azul"
        '
        'CambiarBalanceColores
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(8.0!, 20.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(585, 344)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.LabelPropiedad3)
        Me.Controls.Add(Me.PropiedadBalance3)
        Me.Controls.Add(Me.LabelPropiedad2)
        Me.Controls.Add(Me.PropiedadBalance2)
        Me.Controls.Add(Me.BtnReset)
        Me.Controls.Add(Me.Cancelar)
        Me.Controls.Add(Me.Aceptar)
        Me.Controls.Add(Me.LabelPropiedad1)
        Me.Controls.Add(Me.PropiedadBalance1)
        Me.Controls.Add(Me.ImagenUsuario)
        Me.Controls.Add(Me.ImagenTemporal)
        Me.Controls.Add(Me.ImagenOriginal)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.Name = "CambiarBalanceColores"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Cambiar Balance de Colores RGB"
        CType(Me.PropiedadBalance1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ImagenUsuario, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ImagenTemporal, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ImagenOriginal, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PropiedadBalance2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PropiedadBalance3, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents BtnReset As Button
    Friend WithEvents LabelS As Label
    Friend WithEvents PropiedadS As TrackBar
    Friend WithEvents LabelL As Label
    Friend WithEvents PropiedadL As TrackBar
    Friend WithEvents Cancelar As Button
    Friend WithEvents Aceptar As Button
    Friend WithEvents LabelPropiedad1 As Label
    Friend WithEvents PropiedadBalance1 As TrackBar
    Friend WithEvents ImagenUsuario As PictureBox
    Friend WithEvents ImagenTemporal As PictureBox
    Friend WithEvents ImagenOriginal As PictureBox
    Friend WithEvents LabelPropiedad2 As Label
    Friend WithEvents LabelPropiedad4 As Label
    Friend WithEvents LabelPropiedad3 As Label
    Friend WithEvents PropiedadBalance2 As TrackBar
    Friend WithEvents PropiedadBalance3 As TrackBar
    Friend WithEvents Label1 As Label
    Friend WithEvents Label2 As Label
    Friend WithEvents Label3 As Label
End Class
