<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class CambiarHSL
    Inherits System.Windows.Forms.Form

    'Form reemplaza a Dispose para limpiar la lista de componentes.
    <System.Diagnostics.DebuggerNonUserCode()> _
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
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(CambiarHSL))
        ImagenUsuario = New PictureBox()
        PropiedadTono = New TrackBar()
        Label1 = New Label()
        Cancelar = New Button()
        Aceptar = New Button()
        ImagenTemporal = New PictureBox()
        ImagenOriginal = New PictureBox()
        LabelL = New Label()
        PropiedadL = New TrackBar()
        LabelS = New Label()
        PropiedadS = New TrackBar()
        BtnReset = New Button()
        CType(ImagenUsuario, ComponentModel.ISupportInitialize).BeginInit()
        CType(PropiedadTono, ComponentModel.ISupportInitialize).BeginInit()
        CType(ImagenTemporal, ComponentModel.ISupportInitialize).BeginInit()
        CType(ImagenOriginal, ComponentModel.ISupportInitialize).BeginInit()
        CType(PropiedadL, ComponentModel.ISupportInitialize).BeginInit()
        CType(PropiedadS, ComponentModel.ISupportInitialize).BeginInit()
        SuspendLayout()
        ' 
        ' ImagenUsuario
        ' 
        ImagenUsuario.Location = New Point(9, 9)
        ImagenUsuario.Name = "ImagenUsuario"
        ImagenUsuario.Size = New Size(360, 245)
        ImagenUsuario.SizeMode = PictureBoxSizeMode.StretchImage
        ImagenUsuario.TabIndex = 0
        ImagenUsuario.TabStop = False
        ' 
        ' PropiedadTono
        ' 
        PropiedadTono.Location = New Point(375, 60)
        PropiedadTono.Maximum = 360
        PropiedadTono.Name = "PropiedadTono"
        PropiedadTono.Size = New Size(195, 56)
        PropiedadTono.TabIndex = 1
        ' 
        ' Label1
        ' 
        Label1.AutoSize = True
        Label1.Location = New Point(373, 33)
        Label1.Name = "Label1"
        Label1.Size = New Size(42, 20)
        Label1.TabIndex = 2
        Label1.Text = "Tono"
        ' 
        ' Cancelar
        ' 
        Cancelar.DialogResult = DialogResult.Cancel
        Cancelar.Location = New Point(4, 272)
        Cancelar.Name = "Cancelar"
        Cancelar.Size = New Size(135, 57)
        Cancelar.TabIndex = 8
        Cancelar.Text = "Cancelar"
        Cancelar.UseVisualStyleBackColor = True
        ' 
        ' Aceptar
        ' 
        Aceptar.DialogResult = DialogResult.OK
        Aceptar.Location = New Point(435, 272)
        Aceptar.Name = "Aceptar"
        Aceptar.Size = New Size(135, 57)
        Aceptar.TabIndex = 7
        Aceptar.Tag = ""
        Aceptar.Text = "Aceptar"
        Aceptar.UseVisualStyleBackColor = True
        ' 
        ' ImagenTemporal
        ' 
        ImagenTemporal.Location = New Point(106, 44)
        ImagenTemporal.Name = "ImagenTemporal"
        ImagenTemporal.Size = New Size(360, 245)
        ImagenTemporal.SizeMode = PictureBoxSizeMode.StretchImage
        ImagenTemporal.TabIndex = 9
        ImagenTemporal.TabStop = False
        ImagenTemporal.Visible = False
        ' 
        ' ImagenOriginal
        ' 
        ImagenOriginal.Location = New Point(114, 52)
        ImagenOriginal.Name = "ImagenOriginal"
        ImagenOriginal.Size = New Size(360, 245)
        ImagenOriginal.SizeMode = PictureBoxSizeMode.StretchImage
        ImagenOriginal.TabIndex = 10
        ImagenOriginal.TabStop = False
        ImagenOriginal.Visible = False
        ' 
        ' LabelL
        ' 
        LabelL.AutoSize = True
        LabelL.Location = New Point(373, 110)
        LabelL.Name = "LabelL"
        LabelL.Size = New Size(94, 20)
        LabelL.TabIndex = 12
        LabelL.Text = "Luminosidad"
        ' 
        ' PropiedadL
        ' 
        PropiedadL.Location = New Point(375, 137)
        PropiedadL.Maximum = 100
        PropiedadL.Minimum = -100
        PropiedadL.Name = "PropiedadL"
        PropiedadL.Size = New Size(195, 56)
        PropiedadL.TabIndex = 11
        ' 
        ' LabelS
        ' 
        LabelS.AutoSize = True
        LabelS.Location = New Point(371, 187)
        LabelS.Name = "LabelS"
        LabelS.Size = New Size(79, 20)
        LabelS.TabIndex = 14
        LabelS.Text = "Saturación"
        ' 
        ' PropiedadS
        ' 
        PropiedadS.Location = New Point(373, 214)
        PropiedadS.Maximum = 100
        PropiedadS.Minimum = -100
        PropiedadS.Name = "PropiedadS"
        PropiedadS.Size = New Size(195, 56)
        PropiedadS.TabIndex = 13
        ' 
        ' BtnReset
        ' 
        BtnReset.Location = New Point(462, 8)
        BtnReset.Name = "BtnReset"
        BtnReset.Size = New Size(106, 38)
        BtnReset.TabIndex = 15
        BtnReset.Text = "Reset"
        BtnReset.UseVisualStyleBackColor = True
        ' 
        ' CambiarHSL
        ' 
        AcceptButton = Aceptar
        AutoScaleDimensions = New SizeF(8F, 20F)
        AutoScaleMode = AutoScaleMode.Font
        CancelButton = Cancelar
        ClientSize = New Size(573, 332)
        Controls.Add(BtnReset)
        Controls.Add(LabelS)
        Controls.Add(PropiedadS)
        Controls.Add(LabelL)
        Controls.Add(PropiedadL)
        Controls.Add(Cancelar)
        Controls.Add(Aceptar)
        Controls.Add(Label1)
        Controls.Add(PropiedadTono)
        Controls.Add(ImagenUsuario)
        Controls.Add(ImagenTemporal)
        Controls.Add(ImagenOriginal)
        FormBorderStyle = FormBorderStyle.FixedSingle
        Icon = CType(resources.GetObject("$this.Icon"), Icon)
        MaximizeBox = False
        Name = "CambiarHSL"
        StartPosition = FormStartPosition.CenterParent
        Text = "Cambiar Valores HSL (Tono, Saturación y Luminosidad)"
        CType(ImagenUsuario, ComponentModel.ISupportInitialize).EndInit()
        CType(PropiedadTono, ComponentModel.ISupportInitialize).EndInit()
        CType(ImagenTemporal, ComponentModel.ISupportInitialize).EndInit()
        CType(ImagenOriginal, ComponentModel.ISupportInitialize).EndInit()
        CType(PropiedadL, ComponentModel.ISupportInitialize).EndInit()
        CType(PropiedadS, ComponentModel.ISupportInitialize).EndInit()
        ResumeLayout(False)
        PerformLayout()
    End Sub

    Friend WithEvents ImagenUsuario As PictureBox
    Friend WithEvents PropiedadTono As TrackBar
    Friend WithEvents Label1 As Label
    Friend WithEvents Cancelar As Button
    Friend WithEvents Aceptar As Button
    Friend WithEvents ImagenTemporal As PictureBox
    Friend WithEvents ImagenOriginal As PictureBox
    Friend WithEvents LabelL As Label
    Friend WithEvents PropiedadL As TrackBar
    Friend WithEvents LabelS As Label
    Friend WithEvents PropiedadS As TrackBar
    Friend WithEvents BtnReset As Button
End Class
