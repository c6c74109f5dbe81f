' Loads the current company's inventory items, with unit and family names, into the grid when the
' form opens; double-clicking the grid opens the movements dialog.
Imports Cdatos
Imports clsOtros.ClassOtros
Public Class frmkardex
    Dim objCdatos As New clsAltasBajas
    Private Sub frmkardex_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Call LoadDatos()

    End Sub
    Private Sub LoadDatos()
        Dim m_ds As New DataSet
        Try
            ' Single quotes in the company code are doubled so they cannot end the SQL literal
            ' early; families join on family code alone, units on company too.
            Dim m_str As String = "SELECT A.*,B.UNI_NOMBRE,C.FAM_NOMBRE " & _
                                  "FROM INV_INVENTARIO A INNER JOIN UNI_MEDIDA B " & _
                                  "ON A.CIA_CODIGO=B.CIA_CODIGO AND A.UNI_CODIGO=B.UNI_CODIGO " & _
                                  "INNER JOIN FAM_FAMILIAS C " & _
                                  "ON A.FAM_CODIGO=C.FAM_CODIGO " & _
                                  "WHERE A.CIA_CODIGO='" & Replace(m_CompaniaNet.Codigo, "'", "''") & "'"
            m_ds = New DataSet
            m_ds = objCdatos.Consultar(m_str, 4)
            grd.DataSource = m_ds.Tables(0)
        Catch ex As Exception
            ' Any query or binding failure only shows its message, leaving the grid as it was.
            MsgBox(ex.Message)
        End Try
    End Sub

    Private Sub grd_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles grd.DoubleClick
        ' Shown modally, with no grid row passed to it.
        frmConMovimientosArticulos.ShowDialog()
    End Sub
End Class
