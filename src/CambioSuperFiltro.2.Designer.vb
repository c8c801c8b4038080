<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class CambioSuperFiltro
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

    'NOTA: el Diseñador de Windows Forms necesita el siguiente procedimiento
    'Se puede modificar usando el Diseñador de Windows Forms.  
    'No lo modifique con el editor de código.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(CambioSuperFiltro))
        Imagen1 = New PictureBox()
        Imagen2 = New PictureBox()
        Imagen3 = New PictureBox()
        ImagenUsuario = New PictureBox()
        Grupo1 = New GroupBox()
        PropiedadColorImagen1 = New TrackBar()
        GrisImagen1Limite = New NumericUpDown()
        GrisImagen1Inicio = New NumericUpDown()
        ImagenOriginal = New PictureBox()
        Grupo2 = New GroupBox()
        PropiedadColorImagen2 = New TrackBar()
        GrisImagen2Limite = New NumericUpDown()
        GrisImagen2Inicio = New NumericUpDown()
        Grupo3 = New GroupBox()
        PropiedadColorImagen3 = New TrackBar()
        GrisImagen3Limite = New NumericUpDown()
        GrisImagen3Inicio = New NumericUpDown()
        Cancelar = New Button()
        Aceptar = New Button()
        ImagenTemporal = New PictureBox()
        CType(Imagen1, ComponentModel.ISupportInitialize).BeginInit()
        CType(Imagen2, ComponentModel.ISupportInitialize).BeginInit()
        CType(Imagen3, ComponentModel.ISupportInitialize).BeginInit()
        CType(ImagenUsuario, ComponentModel.ISupportInitialize).BeginInit()
        Grupo1.SuspendLayout()
        CType(PropiedadColorImagen1, ComponentModel.ISupportInitialize).BeginInit()
        CType(GrisImagen1Limite, ComponentModel.ISupportInitialize).BeginInit()
        CType(GrisImagen1Inicio, ComponentModel.ISupportInitialize).BeginInit()
        CType(ImagenOriginal, ComponentModel.ISupportInitialize).BeginInit()
        Grupo2.SuspendLayout()
        CType(PropiedadColorImagen2, ComponentModel.ISupportInitialize).BeginInit()
        CType(GrisImagen2Limite, ComponentModel.ISupportInitialize).BeginInit()
        CType(GrisImagen2Inicio, ComponentModel.ISupportInitialize).BeginInit()
        Grupo3.SuspendLayout()
        CType(PropiedadColorImagen3, ComponentModel.ISupportInitialize).BeginInit()
        CType(GrisImagen3Limite, ComponentModel.ISupportInitialize).BeginInit()
        CType(GrisImagen3Inicio, ComponentModel.ISupportInitialize).BeginInit()
        CType(ImagenTemporal, ComponentModel.ISupportInitialize).BeginInit()
        SuspendLayout()
        ' 
        ' Imagen1
        ' 
        Imagen1.Location = New Point(11, 17)
        Imagen1.Name = "Imagen1"
        Imagen1.Size = New Size(254, 133)
        Imagen1.SizeMode = PictureBoxSizeMode.StretchImage
        Imagen1.TabIndex = 0
        Imagen1.TabStop = False
        ' 
        ' Imagen2
        ' 
        Imagen2.Location = New Point(271, 17)
        Imagen2.Name = "Imagen2"
        Imagen2.Size = New Size(254, 133)
        Imagen2.SizeMode = PictureBoxSizeMode.StretchImage
        Imagen2.TabIndex = 1
        Imagen2.TabStop = False
        ' 
        ' Imagen3
        ' 
        Imagen3.Location = New Point(534, 17)
        Imagen3.Name = "Imagen3"
        Imagen3.Size = New Size(254, 133)
        Imagen3.SizeMode = PictureBoxSizeMode.StretchImage
        Imagen3.TabIndex = 2
        Imagen3.TabStop = False
        ' 
        ' ImagenUsuario
        ' 
        ImagenUsuario.Location = New Point(9, 160)
        ImagenUsuario.Name = "ImagenUsuario"
        ImagenUsuario.Size = New Size(409, 285)
        ImagenUsuario.SizeMode = PictureBoxSizeMode.StretchImage
        ImagenUsuario.TabIndex = 3
        ImagenUsuario.TabStop = False
        ' 
        ' Grupo1
        ' 
        Grupo1.Controls.Add(PropiedadColorImagen1)
        Grupo1.Controls.Add(GrisImagen1Limite)
        Grupo1.Controls.Add(GrisImagen1Inicio)
        Grupo1.Location = New Point(436, 161)
        Grupo1.Name = "Grupo1"
        Grupo1.Size = New Size(351, 70)
        Grupo1.TabIndex = 4
        Grupo1.TabStop = False
        Grupo1.Text = "Imagen1"
        ' 
        ' PropiedadColorImagen1
        ' 
        PropiedadColorImagen1.LargeChange = 4
        PropiedadColorImagen1.Location = New Point(205, 14)
        PropiedadColorImagen1.Maximum = 255
        PropiedadColorImagen1.Name = "PropiedadColorImagen1"
        PropiedadColorImagen1.Size = New Size(146, 56)
        PropiedadColorImagen1.TabIndex = 2
        PropiedadColorImagen1.Value = 96
        ' 
        ' GrisImagen1Limite
        ' 
        GrisImagen1Limite.Location = New Point(110, 26)
        GrisImagen1Limite.Maximum = New Decimal(New Integer() {255, 0, 0, 0})
        GrisImagen1Limite.Name = "GrisImagen1Limite"
        GrisImagen1Limite.Size = New Size(85, 27)
        GrisImagen1Limite.TabIndex = 1
        GrisImagen1Limite.Value = New Decimal(New Integer() {255, 0, 0, 0})
        ' 
        ' GrisImagen1Inicio
        ' 
        GrisImagen1Inicio.Location = New Point(19, 26)
        GrisImagen1Inicio.Maximum = New Decimal(New Integer() {255, 0, 0, 0})
        GrisImagen1Inicio.Name = "GrisImagen1Inicio"
        GrisImagen1Inicio.Size = New Size(85, 27)
        GrisImagen1Inicio.TabIndex = 0
        ' 
        ' ImagenOriginal
        ' 
        ImagenOriginal.Location = New Point(21, 175)
        ImagenOriginal.Name = "ImagenOriginal"
        ImagenOriginal.Size = New Size(409, 285)
        ImagenOriginal.SizeMode = PictureBoxSizeMode.StretchImage
        ImagenOriginal.TabIndex = 5
        ImagenOriginal.TabStop = False
        ImagenOriginal.Visible = False
        ' 
        ' Grupo2
        ' 
        Grupo2.Controls.Add(PropiedadColorImagen2)
        Grupo2.Controls.Add(GrisImagen2Limite)
        Grupo2.Controls.Add(GrisImagen2Inicio)
        Grupo2.Location = New Point(437, 237)
        Grupo2.Name = "Grupo2"
        Grupo2.Size = New Size(351, 70)
        Grupo2.TabIndex = 6
        Grupo2.TabStop = False
        Grupo2.Text = "Imagen2"
        ' 
        ' PropiedadColorImagen2
        ' 
        PropiedadColorImagen2.LargeChange = 4
        PropiedadColorImagen2.Location = New Point(201, 14)
        PropiedadColorImagen2.Maximum = 255
        PropiedadColorImagen2.Name = "PropiedadColorImagen2"
        PropiedadColorImagen2.Size = New Size(146, 56)
        PropiedadColorImagen2.TabIndex = 2
        PropiedadColorImagen2.Value = 24
        ' 
        ' GrisImagen2Limite
        ' 
        GrisImagen2Limite.Location = New Point(110, 26)
        GrisImagen2Limite.Maximum = New Decimal(New Integer() {255, 0, 0, 0})
        GrisImagen2Limite.Name = "GrisImagen2Limite"
        GrisImagen2Limite.Size = New Size(85, 27)
        GrisImagen2Limite.TabIndex = 1
        GrisImagen2Limite.Value = New Decimal(New Integer() {255, 0, 0, 0})
        ' 
        ' GrisImagen2Inicio
        ' 
        GrisImagen2Inicio.Location = New Point(19, 26)
        GrisImagen2Inicio.Maximum = New Decimal(New Integer() {255, 0, 0, 0})
        GrisImagen2Inicio.Name = "GrisImagen2Inicio"
        GrisImagen2Inicio.Size = New Size(85, 27)
        GrisImagen2Inicio.TabIndex = 0
        ' 
        ' Grupo3
        ' 
        Grupo3.Controls.Add(PropiedadColorImagen3)
        Grupo3.Controls.Add(GrisImagen3Limite)
        Grupo3.Controls.Add(GrisImagen3Inicio)
        Grupo3.Location = New Point(437, 313)
        Grupo3.Name = "Grupo3"
        Grupo3.Size = New Size(351, 70)
        Grupo3.TabIndex = 7
        Grupo3.TabStop = False
        Grupo3.Text = "Imagen3"
        ' 
        ' PropiedadColorImagen3
        ' 
        PropiedadColorImagen3.LargeChange = 4
        PropiedadColorImagen3.Location = New Point(201, 14)
        PropiedadColorImagen3.Maximum = 255
        PropiedadColorImagen3.Name = "PropiedadColorImagen3"
        PropiedadColorImagen3.Size = New Size(146, 56)
        PropiedadColorImagen3.TabIndex = 2
        PropiedadColorImagen3.Value = 64
        ' 
        ' GrisImagen3Limite
        ' 
        GrisImagen3Limite.Location = New Point(110, 26)
        GrisImagen3Limite.Maximum = New Decimal(New Integer() {255, 0, 0, 0})
        GrisImagen3Limite.Name = "GrisImagen3Limite"
        GrisImagen3Limite.Size = New Size(85, 27)
        GrisImagen3Limite.TabIndex = 1
        GrisImagen3Limite.Value = New Decimal(New Integer() {255, 0, 0, 0})
        ' 
        ' GrisImagen3Inicio
        ' 
        GrisImagen3Inicio.Location = New Point(19, 26)
        GrisImagen3Inicio.Maximum = New Decimal(New Integer() {255, 0, 0, 0})
        GrisImagen3Inicio.Name = "GrisImagen3Inicio"
        GrisImagen3Inicio.Size = New Size(85, 27)
        GrisImagen3Inicio.TabIndex = 0
        ' 
        ' Cancelar
        ' 
        Cancelar.Location = New Point(431, 394)
        Cancelar.Name = "Cancelar"
        Cancelar.Size = New Size(134, 44)
        Cancelar.TabIndex = 8
        Cancelar.Text = "Cancelar"
        Cancelar.UseVisualStyleBackColor = True
        ' 
        ' Aceptar
        ' 
        Aceptar.Location = New Point(654, 394)
        Aceptar.Name = "Aceptar"
        Aceptar.Size = New Size(134, 44)
        Aceptar.TabIndex = 9
        Aceptar.Text = "Aceptar"
        Aceptar.UseVisualStyleBackColor = True
        ' 
        ' ImagenTemporal
        ' 
        ImagenTemporal.Location = New Point(40, 187)
        ImagenTemporal.Name = "ImagenTemporal"
        ImagenTemporal.Size = New Size(409, 285)
        ImagenTemporal.SizeMode = PictureBoxSizeMode.StretchImage
        ImagenTemporal.TabIndex = 10
        ImagenTemporal.TabStop = False
        ImagenTemporal.Visible = False
        ' 
        ' CambioSuperFiltro
        ' 
        AutoScaleDimensions = New SizeF(8F, 20F)
        AutoScaleMode = AutoScaleMode.Font
        ClientSize = New Size(800, 450)
        Controls.Add(Aceptar)
        Controls.Add(Cancelar)
        Controls.Add(Grupo3)
        Controls.Add(Grupo2)
        Controls.Add(Grupo1)
        Controls.Add(ImagenUsuario)
        Controls.Add(Imagen3)
        Controls.Add(Imagen2)
        Controls.Add(Imagen1)
        Controls.Add(ImagenOriginal)
        Controls.Add(ImagenTemporal)
        FormBorderStyle = FormBorderStyle.FixedSingle
        Icon = CType(resources.GetObject("$this.Icon"), Icon)
        MaximizeBox = False
        Name = "CambioSuperFiltro"
        StartPosition = FormStartPosition.CenterScreen
        Text = "Filtro Especial de Colorización"
        CType(Imagen1, ComponentModel.ISupportInitialize).EndInit()
        CType(Imagen2, ComponentModel.ISupportInitialize).EndInit()
        CType(Imagen3, ComponentModel.ISupportInitialize).EndInit()
        CType(ImagenUsuario, ComponentModel.ISupportInitialize).EndInit()
        Grupo1.ResumeLayout(False)
        Grupo1.PerformLayout()
        CType(PropiedadColorImagen1, ComponentModel.ISupportInitialize).EndInit()
        CType(GrisImagen1Limite, ComponentModel.ISupportInitialize).EndInit()
        CType(GrisImagen1Inicio, ComponentModel.ISupportInitialize).EndInit()
        CType(ImagenOriginal, ComponentModel.ISupportInitialize).EndInit()
        Grupo2.ResumeLayout(False)
        Grupo2.PerformLayout()
        CType(PropiedadColorImagen2, ComponentModel.ISupportInitialize).EndInit()
        CType(GrisImagen2Limite, ComponentModel.ISupportInitialize).EndInit()
        CType(GrisImagen2Inicio, ComponentModel.ISupportInitialize).EndInit()
        Grupo3.ResumeLayout(False)
        Grupo3.PerformLayout()
        CType(PropiedadColorImagen3, ComponentModel.ISupportInitialize).EndInit()
        CType(GrisImagen3Limite, ComponentModel.ISupportInitialize).EndInit()
        CType(GrisImagen3Inicio, ComponentModel.ISupportInitialize).EndInit()
        CType(ImagenTemporal, ComponentModel.ISupportInitialize).EndInit()
        ResumeLayout(False)
    End Sub

End Class
