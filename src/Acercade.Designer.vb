<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Class Acercade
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Acercade))
        PictureBox1 = New PictureBox()
        Label1 = New Label()
        Label2 = New Label()
        Label3 = New Label()
        BotonSalir = New Button()
        CType(PictureBox1, ComponentModel.ISupportInitialize).BeginInit()
        SuspendLayout()
        ' 
        ' PictureBox1
        ' 
        PictureBox1.Image = My.Resources.Resources.All_Colors
        PictureBox1.Location = New Point(12, 12)
        PictureBox1.Name = "PictureBox1"
        PictureBox1.Size = New Size(108, 93)
        PictureBox1.SizeMode = PictureBoxSizeMode.StretchImage
        PictureBox1.TabIndex = 0
        PictureBox1.TabStop = False
        ' 
        ' Label1
        ' 
        Label1.AutoSize = True
        Label1.Font = New Font("Segoe UI", 19.8F, FontStyle.Regular, GraphicsUnit.Point, CByte(0))
        Label1.Location = New Point(126, 9)
        Label1.Name = "Label1"
        Label1.Size = New Size(312, 46)
        Label1.TabIndex = 1
        Label1.Text = "Black Or White 30.0"
        ' 
        ' Label2
        ' 
        Label2.BorderStyle = BorderStyle.FixedSingle
        Label2.Location = New Point(126, 75)
        Label2.Name = "Label2"
        Label2.Size = New Size(224, 141)
        Label2.TabIndex = 2
        Label2.Text = "Black Or White of Estudio Ejemplo" & vbCrLf & "Autor: Marta Ejemplo" & vbCrLf & "10/03/2024 - 26/11/2026" & vbCrLf
        ' 
        ' Label3
        ' 
        Label3.BorderStyle = BorderStyle.FixedSingle
        Label3.Location = New Point(356, 75)
        Label3.Name = "Label3"
        Label3.Size = New Size(335, 140)
        Label3.TabIndex = 3
        Label3.Text = "Fecha de Inicio: 10/03/2024" & vbCrLf & "Fecha de la Última Actualización: 26/11/2026"
        ' 
        ' BotonSalir
        ' 
        BotonSalir.Font = New Font("Segoe UI", 13.8F, FontStyle.Regular, GraphicsUnit.Point, CByte(0))
        BotonSalir.Location = New Point(336, 248)
        BotonSalir.Name = "BotonSalir"
        BotonSalir.Size = New Size(107, 75)
        BotonSalir.TabIndex = 4
        BotonSalir.Text = "Ok"
        BotonSalir.UseVisualStyleBackColor = True
        ' 
        ' Acercade
        ' 
        AutoScaleDimensions = New SizeF(8F, 20F)
        AutoScaleMode = AutoScaleMode.Font
        CancelButton = BotonSalir
        ClientSize = New Size(703, 335)
        Controls.Add(BotonSalir)
        Controls.Add(Label3)
        Controls.Add(Label2)
        Controls.Add(Label1)
        Controls.Add(PictureBox1)
        FormBorderStyle = FormBorderStyle.FixedSingle
        Icon = CType(resources.GetObject("$this.Icon"), Icon)
        MaximizeBox = False
        MinimizeBox = False
        Name = "Acercade"
        ShowInTaskbar = False
        StartPosition = FormStartPosition.CenterScreen
        Text = "Acerca de Black Or White"
        CType(PictureBox1, ComponentModel.ISupportInitialize).EndInit()
        ResumeLayout(False)
        PerformLayout()
    End Sub

    Friend WithEvents PictureBox1 As PictureBox
    Friend WithEvents Label1 As Label
    Friend WithEvents Label2 As Label
    Friend WithEvents Label3 As Label
    Friend WithEvents BotonSalir As Button

End Class
