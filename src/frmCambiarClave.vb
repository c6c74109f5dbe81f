''' <summary>
''' Changes the signed-in user's password. The save handler first checks that the new entry is not
''' blank and matches its repetition. It then reads the stored password for the user code held in
''' clsOtros.ClassOtros.m_ConeccionNet and compares it with the current-password box. Only if they
''' match does it write the new value over the same connection, and any exception shows one generic
''' error message.
''' </summary>
Public Class frmCambiarClave

  Private Sub btnSalir_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSalir.Click
    ' Disposing closes the form; this instance cannot be shown again.
    Me.Dispose()
  End Sub

  Private Sub btnGuardar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnGuardar.Click
    ' Only this blank test trims; the later comparisons and the stored value use the text exactly
    ' as typed.
    If TxtExpress2.Text.Trim = "" Then
      Msgx.Mensaje("Debe Ingresar la Nueva Clave")
      Exit Sub
    End If
    If TxtExpress2.Text <> TxtExpress3.Text Then
      Msgx.Mensaje("La Nueva Clave y la Clave Repetida no coinciden")
      Exit Sub
    End If
    Try
      Using cnn As New OracleClient.OracleConnection(objCDatos.cadenaconexion)
        cnn.Open()
        Dim cmd As New OracleClient.OracleCommand("SELECT USR_CLAVE FROM USR_USUARIOS WHERE USR_CODIGO=:USR_CODIGO", cnn)
        cmd.Parameters.AddWithValue("USR_CODIGO", clsOtros.ClassOtros.m_ConeccionNet.CodigoUsuario)
        ' Convert.ToString turns a missing row (Nothing) into an empty string instead of throwing.
        If Convert.ToString(cmd.ExecuteScalar()) <> TxtExpress1.Text Then
          Msgx.Mensaje("La Clave Actual es incorrecta")
          Exit Sub
        End If
        cmd = New OracleClient.OracleCommand("UPDATE USR_USUARIOS SET USR_CLAVE=:USR_CLAVE WHERE USR_CODIGO=:USR_CODIGO", cnn)
        cmd.Parameters.AddWithValue("USR_CLAVE", TxtExpress2.Text)
        cmd.Parameters.AddWithValue("USR_CODIGO", clsOtros.ClassOtros.m_ConeccionNet.CodigoUsuario)
        cmd.ExecuteNonQuery()
      End Using
      Msgx.Mensaje("Registro Actualizado Exitosamente")
      ' This is reached only after the update succeeds; on an exception the form stays open for
      ' another attempt.
      Me.Dispose()
    Catch ex As Exception
      Msgx.Mensaje("Error al Actualizar el Registro")
    End Try
  End Sub
End Class
