' Loads the current company's inventory items (rows with BOD_TIPO 0) into an in-memory table bound
' to grdDet. On save, it writes each row's INV_DISPONIBLE value back to the database as
' INV_CANT_INICIAL. The form's Load handler builds the table first and then fills it. The
' TempoDetLote field is shared by loading and saving, so saving sends whatever that table holds at
' that moment, one UPDATE statement per row.
Imports clsOtros

Public Class frmAddInventarioFisico
    ''' <summary>
    ''' Column-typed holder for the grid rows, created by CrearTemporal and read by both LoadDatos
    ''' and GuardarDetalle.
    ''' </summary>
    Dim TempoDetLote As DataTable
    Dim TempColumDetLote As DataRow
    Dim objCdatos As New Cdatos.clsAltasBajas
    ''PERMITE CREAR TEMPORAL PARA ALMACENAR DETALLE DE LOTE''''
    Private Sub CrearTemporal()
        ' Each call replaces the table and rebinds the grid, so any rows loaded before are
        ' dropped.
        TempoDetLote = New DataTable
        With TempoDetLote.Columns
            .Add("INV_CODIGO", System.Type.GetType("System.String"))
            .Add("INV_NOMBRE", System.Type.GetType("System.String"))
            .Add("UNI_NOMBRE", System.Type.GetType("System.String"))
            .Add("MAR_NOMBRE", System.Type.GetType("System.String"))
            .Add("MOD_NOMBRE", System.Type.GetType("System.String"))
            .Add("COL_NOMBRE", System.Type.GetType("System.String"))
            .Add("TAL_NOMBRE", System.Type.GetType("System.String"))
            .Add("OTR_NOMBRE", System.Type.GetType("System.String"))
            .Add("INV_CANT_INICIAL", System.Type.GetType("System.Double"))
            .Add("INV_DISPONIBLE", System.Type.GetType("System.Double"))
        End With
        Me.grdDet.DataSource = TempoDetLote
    End Sub
    Private Sub LoadDatos()
        Dim Dt As New DataSet
        Try
            Dim Strselect As String
            ' Left joins keep items that lack a unit, size, color, brand, model or other lookup;
            ' those missing names come back as DBNull and become empty strings through ToString
            ' below. Single quotes in the company code are doubled, e.g. O'Brien becomes O''Brien,
            ' so the value stays inside the SQL literal.
            Strselect = "SELECT A.INV_CODIGO,A.INV_NOMBRE,A.INV_PRECIO,A.INV_DISPONIBLE,INV_CANT_INICIAL,B.UNI_NOMBRE,C.TAL_NOMBRE,A.INV_INACTIVO,F.MOD_NOMBRE,C.TAL_NOMBRE,D.COL_NOMBRE,E.MAR_NOMBRE,G.OTR_NOMBRE " & _
            "FROM INV_INVENTARIO A LEFT JOIN UNI_MEDIDA B ON A.CIA_CODIGO=B.CIA_CODIGO AND A.UNI_CODIGO=B.UNI_CODIGO " & _
            "LEFT JOIN TIP_TALLA C ON A.INV_TALLA=C.TAL_CODIGO " & _
            "LEFT JOIN TIP_COLOR D ON A.INV_COLOR=D.COL_CODIGO " & _
            "LEFT JOIN TIP_MARCA E ON A.INV_MARCA=E.MAR_CODIGO " & _
            "LEFT JOIN TIP_MODELO F ON A.INV_MODELO=F.MOD_CODIGO " & _
            "LEFT JOIN TIP_OTROS1 G ON A.INV_OTROS1=G.OTR_CODIGO " & _
            "LEFT JOIN FAM_FAMILIAS H ON A.FAM_CODIGO=H.FAM_CODIGO " & _
            "WHERE A.CIA_CODIGO='" & Replace(m_CompaniaNet.Codigo, "'", "''") & "' AND A.BOD_TIPO=0"
            Dt = New DataSet
            Dt = objCdatos.Consultar(Strselect, 4)
            Dim i As Integer
            ' Only the listed columns are copied; INV_CANT_INICIAL in the temporary table stays
            ' empty here, while INV_DISPONIBLE carries the value that saving will write.
            For i = 0 To Dt.Tables(0).Rows.Count - 1
                TempColumDetLote = TempoDetLote.NewRow
                TempColumDetLote("INV_CODIGO") = Dt.Tables(0).Rows(i)("INV_CODIGO")
                TempColumDetLote("INV_NOMBRE") = Dt.Tables(0).Rows(i)("INV_NOMBRE").ToString
                TempColumDetLote("UNI_NOMBRE") = Dt.Tables(0).Rows(i)("UNI_NOMBRE").ToString
                TempColumDetLote("MAR_NOMBRE") = Dt.Tables(0).Rows(i)("MAR_NOMBRE").ToString
                TempColumDetLote("MOD_NOMBRE") = Dt.Tables(0).Rows(i)("MOD_NOMBRE").ToString
                TempColumDetLote("COL_NOMBRE") = Dt.Tables(0).Rows(i)("COL_NOMBRE").ToString
                TempColumDetLote("TAL_NOMBRE") = Dt.Tables(0).Rows(i)("TAL_NOMBRE").ToString
                TempColumDetLote("OTR_NOMBRE") = Dt.Tables(0).Rows(i)("OTR_NOMBRE").ToString
                TempColumDetLote("INV_DISPONIBLE") = NZ(Dt.Tables(0).Rows(i)("INV_DISPONIBLE"), 0)

                TempoDetLote.Rows.Add(TempColumDetLote)
            Next

        Catch ex As Exception
            ' On a query error the message is shown and the grid keeps whatever rows were added
            ' before the failure.
            MsgBox(ex.Message)
        End Try
    End Sub
    Private Sub frmAddInventarioFisico_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Order matters: LoadDatos calls NewRow on TempoDetLote, which exists only after
        ' CrearTemporal has run.
        CrearTemporal()
        LoadDatos()
    End Sub
    ''' <summary>
    ''' When the view has no rows the function exits without setting a value, so it returns False
    ''' and the caller then also reports an update error after this warning.
    ''' </summary>
    Function GuardarDetalle() As Boolean
        If GridView2.RowCount = 0 Then
            Msgx.Mensaje("No hay ningun registro en el detalle")
            Exit Function
        End If
        Dim row As DataRow = GridView2.GetDataRow(GridView2.FocusedRowHandle)
        Dim strsql As String
        Dim R As Integer
        Try
            GridView2.MoveFirst()
            For R = 0 To TempoDetLote.Rows.Count - 1
                ' The quantity is formatted with the invariant culture, so 12.5 is written as 12.5
                ' and not 12,5 under a culture using a decimal comma. The item code has its quotes
                ' doubled like the company code.
                strsql = "UPDATE INV_INVENTARIO SET INV_CANT_INICIAL=" & Convert.ToDouble(NZ(TempoDetLote.Rows(R)("INV_DISPONIBLE"), 0)).ToString(System.Globalization.CultureInfo.InvariantCulture) & " WHERE CIA_CODIGO='" & Replace(m_CompaniaNet.Codigo, "'", "''") & "' AND INV_CODIGO='" & _
                Replace(TempoDetLote.Rows(R)("INV_CODIGO").ToString, "'", "''") & "'"

                objCdatos.Guardar(strsql, 4)
            Next
            Return True
        Catch ex As Exception
            ' Any exception stops the loop; statements already sent for earlier rows are not
            ' undone here.
            Return False
        End Try
    End Function
    Private Sub btnSalir_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSalir.Click
        Me.Close()
    End Sub
    Private Sub btnGuardar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnGuardar.Click
        Dim row As DataRow = GridView2.GetDataRow(GridView2.FocusedRowHandle)
        ' The Boolean from GuardarDetalle alone decides whether the success or the error message
        ' is shown.
        If GuardarDetalle() Then
            Msgx.Mensaje("Datos Actualidados correctamente")
        Else
            Msgx.Mensaje("Error al Actualizar los datos")
        End If
    End Sub
End Class
