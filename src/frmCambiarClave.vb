Public Class frmCambiarClave

  Private Sub btnSalir_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSalir.Click
    ' Disposing closes the form; this instance cannot be shown again.
    Me.Dispose()
  End Sub

  Private Sub btnGuardar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnGuardar.Click

  End Sub
End Class
