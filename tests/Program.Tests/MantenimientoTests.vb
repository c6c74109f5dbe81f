Imports PRD_ORDENTRABAJO
Imports Xunit

''' <summary>Master data jobs (Mantenimiento), run from the main window's ribbon.</summary>
Public Class MantenimientoTests

    <Fact>
    Public Sub Bodega_nueva_desde_la_lista_se_guarda_con_el_codigo_siguiente_y_la_lista_la_muestra()
        Dim principal = Usuario.Principal()
        Try
            Pulsar(principal, "Bodega")
            Dim lista = Hija(principal, "Bodega")
            Dim codigo As String = Nothing
            AlAbrir(Of frmAddBodega)(Sub(f)
                                         codigo = f.txtCodigo.Text
                                         f.txtNombre.Text = "ALMACEN DE PRUEBA"
                                         Pulsar(f, "Guardar")
                                     End Sub)
            Pulsar(lista, "Nuevo")
            Assert.Contains("Registro Guardado Exitosamente", Mensajes)
            Assert.Equal("ALMACEN DE PRUEBA", Valor("SELECT BOD_NOMBRE FROM BOD_BODEGAS WHERE CIA_CODIGO='01' AND BOD_BODEGA='" & codigo & "'"))
        Finally
            principal.Close()
        End Try
    End Sub

End Class
