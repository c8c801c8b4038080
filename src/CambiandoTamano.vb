''' <summary>
''' Shows a modal resize dialog and returns a new width and height through the ByRef arguments of
''' DameAnchoYAlto. That method stores the current size, shows the form, and reads the text boxes
''' once Aceptar or Cancelar hides it. While Opciones1 is checked, the entries are read as
''' percentages of the stored size; otherwise they are read as absolute values. Any close other than
''' Aceptar leaves SeCancelo True, so both outputs become 0 and the function returns False.
''' </summary>
Public Class CambiandoTamano
    Dim AnchoReal As Integer = 0
    Dim AltoReal As Integer = 0
    Dim SeCancelo As Boolean = False

    Public Function DameAnchoYAlto(ByRef ElAncho As Integer, ByRef ElAlto As Integer, Optional ByVal Titulo As String = "Cambiar Tamaño") As Boolean
        On Error Resume Next

        AnchoReal = ElAncho
        AltoReal = ElAlto
        ' Defaults to cancelled, so closing the window without Aceptar counts as a cancel.
        SeCancelo = True
        Me.Text = Titulo
        Me.ShowDialog()

        If Opciones1.Checked = True Then
            If SeCancelo = False Then
                ' Percentages scale the stored size, e.g. 50 with AnchoReal 800 gives 400.
                ElAncho = (CInt(NuevoAncho.Text) * AnchoReal) / 100
                ElAlto = (CInt(NuevoAlto.Text) * AltoReal) / 100
                DameAnchoYAlto = True
            Else
                ElAncho = 0
                ElAlto = 0
                DameAnchoYAlto = False
            End If
        Else
            If SeCancelo = False Then
                ElAncho = CInt(NuevoAncho.Text)
                ElAlto = CInt(NuevoAlto.Text)
                DameAnchoYAlto = True
            Else
                ElAncho = 0
                ElAlto = 0
                DameAnchoYAlto = False
            End If
        End If

    End Function

    Private Sub CambiandoTamano_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
    End Sub

    Private Sub Opciones3_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Opciones3.CheckedChanged
        On Error Resume Next

        If Opciones3.Checked = True Then
            ' The height box is locked because NuevoAncho_KeyUp computes the height.
            NuevoAlto.Enabled = False
        Else
            NuevoAlto.Enabled = True
        End If

    End Sub

    Private Sub Cancelar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Cancelar.Click
        On Error Resume Next
        SeCancelo = True
        Me.Hide()
    End Sub

    Private Sub Opciones1_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Opciones1.CheckedChanged
        On Error Resume Next
        If Opciones1.Checked = True Then
            ' Percentage mode starts both boxes at 100, meaning unchanged.
            NuevoAncho.Text = 100
            NuevoAlto.Text = 100
        Else
            NuevoAncho.Text = AnchoReal
            NuevoAlto.Text = AltoReal
        End If

    End Sub

    Private Sub Opciones2_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Opciones2.CheckedChanged
        On Error Resume Next
        ' This mirrors Opciones1: unchecked shows 100s, checked shows the stored size.
        If Opciones2.Checked = False Then
            NuevoAncho.Text = 100
            NuevoAlto.Text = 100
        Else
            NuevoAncho.Text = AnchoReal
            NuevoAlto.Text = AltoReal
        End If
    End Sub

    Private Sub Aceptar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Aceptar.Click
        On Error Resume Next

        SeCancelo = False
        Me.Hide()
    End Sub

    Private Sub NuevoAncho_KeyUp(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles NuevoAncho.KeyUp
        On Error Resume Next
        ' With "Height Auto" unchecked the height is the one the user typed.
        If Opciones3.Checked = False Then Exit Sub

        If Opciones1.Checked = True Then
            ' The same percentage on both sides keeps the aspect ratio.
            NuevoAlto.Text = CInt(NuevoAncho.Text)
        Else
            Dim Compara As Integer
            ' The percentage is rounded to an Integer first, e.g. width 400 of 800 gives 50, so a
            ' height of 600 becomes 300.
            Compara = (CInt(NuevoAncho.Text) * 100) / AnchoReal
            NuevoAlto.Text = CInt((Compara * AltoReal) / 100)
        End If

    End Sub
End Class
