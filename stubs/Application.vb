' Stand-in for Application.DoEvents, the one member of System.Windows.Forms.Application that the
' program calls. Under Mono's X11 driver, DoEvents waits up to a second for the next window event
' once the X server has sent a NoExpose event for a repaint, and the filters that call it for every
' pixel meet that wait each time. A message posted first ends the wait at once; then Mono's own
' DoEvents runs.
Public NotInheritable Class Application

    Public Shared Sub DoEvents()
        For Each Ventana As Form In Windows.Forms.Application.OpenForms
            If Ventana.IsHandleCreated Then
                Ventana.BeginInvoke(New MethodInvoker(Sub() Exit Sub))
                Exit For
            End If
        Next
        Windows.Forms.Application.DoEvents()
    End Sub
End Class
