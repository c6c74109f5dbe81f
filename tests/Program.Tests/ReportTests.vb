Imports System.Data.OracleClient
Imports CrystalDecisions.CrystalReports.Engine
Imports CrystalDecisions.Windows.Forms
Imports PRD_ORDENTRABAJO
Imports Xunit

Public Class ReportTests

    Private Const NroFactura As String = "TR3-0001"

    Private Shared Sub Ejecutar(ByVal cnn As OracleConnection, ByVal sql As String, ByVal ParamArray valores() As Object)
        Dim cmd As New OracleCommand(sql, cnn)
        For i As Integer = 0 To valores.Length - 1 Step 2
            cmd.Parameters.AddWithValue(CStr(valores(i)), valores(i + 1))
        Next
        cmd.ExecuteNonQuery()
    End Sub

    Private Shared Sub BorrarFactura(ByVal cnn As OracleConnection)
        Ejecutar(cnn, "DELETE FROM FAC_DETALLE WHERE CIA_CODIGO=:CIA AND FAC_NUMERO=:NUM", "CIA", "01", "NUM", NroFactura)
        Ejecutar(cnn, "DELETE FROM FAC_FACTURAS WHERE CIA_CODIGO=:CIA AND FAC_NUMERO=:NUM", "CIA", "01", "NUM", NroFactura)
    End Sub

    <Fact>
    Public Sub Invoice_report_shows_the_invoice_lines_in_the_viewer()
        Using cnn As New OracleConnection(New Cdatos.CDatos().cadenaconexion())
            cnn.Open()
            BorrarFactura(cnn)
            Ejecutar(cnn, "INSERT INTO FAC_FACTURAS (CIA_CODIGO,FAC_NUMERO,FAC_FECHA,CLI_NOMBRE,FAC_TIPO_DOCUMENTO,FAC_FORMAPAGO,FAC_TOTAL) " &
                     "VALUES (:CIA,:NUM,:FECHA,:CLI,:TIPO,:PAGO,:TOTAL)",
                     "CIA", "01", "NUM", NroFactura, "FECHA", New Date(2024, 1, 15), "CLI", "CLIENTE PRUEBA",
                     "TIPO", "FA", "PAGO", "01", "TOTAL", 30D)
            Ejecutar(cnn, "INSERT INTO FAC_DETALLE (CIA_CODIGO,FAC_NUMERO,DET_NROITEM,INV_CODIGO,INV_NOMBRE,DET_CANTIDAD,DET_PRECIO,DET_TOTAL) " &
                     "VALUES (:CIA,:NUM,:ITEM,:INV,:NOMBRE,:CANT,:PRECIO,:TOTAL)",
                     "CIA", "01", "NUM", NroFactura, "ITEM", 0, "INV", "ART-A", "NOMBRE", "CAJA IMPRESA",
                     "CANT", 2D, "PRECIO", 5D, "TOTAL", 10D)
            Ejecutar(cnn, "INSERT INTO FAC_DETALLE (CIA_CODIGO,FAC_NUMERO,DET_NROITEM,INV_CODIGO,INV_NOMBRE,DET_CANTIDAD,DET_PRECIO,DET_TOTAL) " &
                     "VALUES (:CIA,:NUM,:ITEM,:INV,:NOMBRE,:CANT,:PRECIO,:TOTAL)",
                     "CIA", "01", "NUM", NroFactura, "ITEM", 1, "INV", "ART-B", "NOMBRE", "ETIQUETA",
                     "CANT", 4D, "PRECIO", 5D, "TOTAL", 20D)
            Try
                clsOtros.ClassOtros.m_CompaniaNet.Codigo = "01"
                Using frm As New frmImpReporte
                    frm.m_NroReporte = 3
                    frm.xnumero = NroFactura
                    frm.Show()
                    Application.DoEvents()

                    Dim visor = Assert.IsType(Of CrystalReportViewer)(frm.Controls("crv"))
                    Dim reporte = Assert.IsType(Of rptFactura)(visor.ReportSource)
                    Dim datos = Assert.IsType(Of DataTable)(reporte.DataSource)
                    Dim nombres = datos.Rows.Cast(Of DataRow)().Select(Function(r) CStr(r("INV_NOMBRE"))).OrderBy(Function(n) n).ToArray()
                    Assert.Equal(New String() {"CAJA IMPRESA", "ETIQUETA"}, nombres)
                    Assert.All(datos.Rows.Cast(Of DataRow)(), Sub(r) Assert.Equal("CLIENTE PRUEBA", CStr(r("CLI_NOMBRE"))))
                    Assert.Equal(2, visor.Controls.OfType(Of DataGridView)().Single().Rows.Count)
                    frm.Close()
                End Using
            Finally
                BorrarFactura(cnn)
            End Try
        End Using
    End Sub

End Class
