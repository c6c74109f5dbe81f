' Rebuilds a per-size inventory table and shows it in a grid, with toolbar and nav-bar actions to
' refresh, print, edit and delete. Loading or refreshing runs CargarDatos, which first calls
' GeneraGuiaControl to empty FAC_IMPGUIACONTROL and write one row per model with the available
' quantity for each size in columns T26 to T40, then reads that table into grd. Delete actions ask
' for confirmation, delete from PRO_PROFORMAS by company and the focused row's first column, then
' reload. The cnn connection and the last grid query in strSQL are shared with the print form.
Imports System.Data.OracleClient

Public Class frmConInventariosxTallaPT
    'Ubicacion  PRD_ORDENTRABAJO.frmConInventariosxTallaPT
    Private objCdatos As New Cdatos.CDatos
    Private objCdatos2 As New Cdatos.clsAltasBajas
    ''' <summary>
    ''' One connection object for the whole form; the data adapter opens and closes it during Fill,
    ''' and EliminarDatos opens and closes it explicitly.
    ''' </summary>
    Private cnn As New OracleConnection(objCdatos.cadenaconexion)
    ''' <summary>
    ''' Holds the last grid SELECT so toolImprimir_Click can pass it on; EliminarDatos declares a
    ''' local of the same name, so its DELETE text never lands here.
    ''' </summary>
    Private strSQL As String
    Private curFileName As String
    Public m_BodTipo As String = ""
    ''' <summary>
    ''' The getter converts the stored string with CType, so it throws until a numeric value has
    ''' been set, because the initial "" does not convert.
    ''' </summary>
    Public Property BobTipo() As Integer
        Get
            Return CType(m_BodTipo, Integer)
        End Get
        Set(ByVal Value As Integer)
            m_BodTipo = Value
        End Set
    End Property

    Public m_ModificaNro As String = ""
    Public Property ModificaNro() As String
        Get
            Return m_ModificaNro
        End Get
        Set(ByVal Value As String)
            m_ModificaNro = Value
        End Set
    End Property
    Private Sub toolAdiciona_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles toolAdiciona.Click
    End Sub

    ''' <summary>
    ''' GeneraGuiaControl must run before the SELECT so the grid shows freshly rebuilt rows rather
    ''' than the previous run's table.
    ''' </summary>
    Private Sub CargarDatos()
        GeneraGuiaControl()
        Dim da As OracleDataAdapter
        Dim ds As DataSet
        strSQL = "SELECT * FROM FAC_IMPGUIACONTROL "
        da = New OracleDataAdapter(strSQL, cnn)
        ds = New DataSet
        da.Fill(ds)
        grd.DataSource = ds.Tables(0)
    End Sub

    ''' <summary>
    ''' Deletes by company code and the given number using bind parameters, so quotes in strCodigo
    ''' need no escaping.
    ''' </summary>
    Private Sub EliminarDatos(ByVal strCodigo As String)
        Try
            Dim strSQL As String
            Dim cmd As OracleCommand
            strSQL = "DELETE PRO_PROFORMAS WHERE CIA_CODIGO=:pCia AND PRO_NUMERO=:pNumero"
            cmd = New OracleCommand(strSQL, cnn)
            cmd.Parameters.AddWithValue("pCia", m_CompaniaNet.Codigo & "")
            cmd.Parameters.AddWithValue("pNumero", strCodigo)
            cnn.Open()
            cmd.ExecuteNonQuery()
            cnn.Close()
        Catch ex As Exception
            MsgBox(ex.Message)
        Finally
            ' Runs when ExecuteNonQuery fails after Open, so the shared connection is not left
            ' open for the next Fill.
            If cnn.State <> System.Data.ConnectionState.Closed Then cnn.Close()
        End Try
    End Sub


    Private Sub frmConInventariosxTallaPT_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
    End Sub

    Private Sub frmConInventariosxTallaPT_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load
        CargarDatos()
    End Sub

    Private Sub toolRefrescar_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles toolRefrescar.Click
        CargarDatos()
    End Sub


    Private Sub NavBarControl1_LinkClicked(ByVal sender As System.Object, ByVal e As DevExpress.XtraNavBar.NavBarLinkEventArgs) Handles NavBarControl1.LinkClicked
        ' With no focused row, row is Nothing and row(0) throws, so the Catch leaves strCodigo as
        ' "".
        Dim row As DataRow = GridView1.GetDataRow(GridView1.FocusedRowHandle)
        Dim strCodigo As String = ""
        Try
            strCodigo = row(0)
        Catch ex As Exception
            strCodigo = ""
        End Try
        ' Matches on the link caption text, so captions must be exactly these strings; the empty
        ' cases do nothing.
        Select Case e.Link.Caption
            Case "Adicionar OT"

            Case "Editar"

            Case "Eliminar"
                MensajeEliminar()
            Case "Imprimir"
                grd.ShowPrintPreview()
            Case "Exportar"


            Case "Refrescar"
                CargarDatos()
            Case "Cerrar"
                Me.Close()
        End Select
    End Sub

    Private Sub toolImprimir_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles toolImprimir.Click
        ' After CargarDatos this is the FAC_IMPGUIACONTROL SELECT, so the report prints the same
        ' rows the grid shows.
        frmImprimirReportes.NuevoStr = strSQL
        Variables.cnn = cnn
        frmImprimirReportes.ShowDialog()
    End Sub

    Private Sub toolEliminar_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles toolEliminar.Click
        MensajeEliminar()
    End Sub

    Private Sub MensajeEliminar()
        Dim row As DataRow = GridView1.GetDataRow(GridView1.FocusedRowHandle)
        Dim strMsg As String
        ' With no row selected, nothing is asked or deleted.
        If row Is Nothing Then Exit Sub
        strMsg = "Esta seguro de eliminar el registro?"
        If MsgBox(strMsg, vbOKCancel, "Mensaje") = vbOK Then
            ' Reloading afterwards also rebuilds FAC_IMPGUIACONTROL, not just the grid.
            EliminarDatos(row(0).ToString)
            CargarDatos()
        End If
    End Sub

    Private Sub toolEditar_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles toolEditar.Click
        Dim row As DataRow = GridView1.GetDataRow(GridView1.FocusedRowHandle)
        Dim strCodigo As String = ""
        Try
            strCodigo = row(0)
        Catch ex As Exception
            strCodigo = ""
        End Try
        Try
            ' The mode flag and number are set on the form's default instance before ShowDialog;
            ' the modal call blocks this handler until that form closes.
            frmAddOrdenTrabajo.m_NuevoModifica = "E"
            frmAddOrdenTrabajo.m_ModificaNro = strCodigo
            frmAddOrdenTrabajo.ShowDialog()
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Each model is read once for its size rows and written back as a single row, with each size's
    ''' INV_DISPONIBLE placed in the matching T column and the sum in DET_CANTIDAD.
    ''' </summary>
    Private Sub GeneraGuiaControl()
        Dim ds As New DataSet
        Dim ds1 As New DataSet
        Dim SQL As String
        Dim SQL2 As String
        Dim InvModelo As String = ""
        Dim InvNombre As String = ""
        Dim InvTotal As Double = 0
        Dim InvPrecio As Double = 0
        Dim InvTotalSinIva As Double = 0
        Try
            ' Empties the whole table, with no WHERE, so rows from an earlier run never
            ' accumulate.
            SQL = "DELETE FAC_IMPGUIACONTROL"
            objCdatos2.Eliminar(SQL, 4)

            ' GROUP BY yields each model once; single quotes in the company code are doubled to
            ' keep the literal intact.
            SQL = "SELECT INV_MODELO FROM INV_INVENTARIO WHERE CIA_CODIGO='" & Replace(clsOtros.ClassOtros.m_CompaniaNet.Codigo, "'", "''") & "' GROUP BY INV_MODELO "
            ds = objCdatos2.Consultar(SQL, 4)

            ' The size buckets are declared inside the loop, so every model starts from zero.
            For i As Integer = 0 To ds.Tables(0).Rows.Count - 1
                Dim T26 As Double = 0
                Dim T27 As Double = 0
                Dim T28 As Double = 0
                Dim T29 As Double = 0
                Dim T30 As Double = 0
                Dim T31 As Double = 0
                Dim T32 As Double = 0
                Dim T33 As Double = 0
                Dim T34 As Double = 0
                Dim T36 As Double = 0
                Dim T38 As Double = 0
                Dim T40 As Double = 0
                InvTotal = 0
                ' INV_MODELO is inserted without quotes, so the comparison is numeric.
                SQL2 = "SELECT * FROM INV_INVENTARIO WHERE CIA_CODIGO='" & Replace(clsOtros.ClassOtros.m_CompaniaNet.Codigo, "'", "''") & "' AND INV_MODELO=" & Variables.NZ(ds.Tables(0).Rows(i).Item("INV_MODELO"), 0) & ""
                ds1 = objCdatos2.Consultar(SQL2, 4)
                For j As Integer = 0 To ds1.Tables(0).Rows.Count - 1
                    ' INV_ANCHO selects the bucket. A width not listed, such as 35, fills no T
                    ' column but still counts in InvTotal. A repeated width keeps the last row's
                    ' value. Example: widths 26→5, 30→3, 35→2 give T26=5, T30=3, InvTotal=10.
                    Select Case ds1.Tables(0).Rows(j).Item("INV_ANCHO")
                        Case 26
                            T26 = Variables.NZ(ds1.Tables(0).Rows(j).Item("INV_DISPONIBLE"), 0)
                        Case 27
                            T27 = Variables.NZ(ds1.Tables(0).Rows(j).Item("INV_DISPONIBLE"), 0)
                        Case 28
                            T28 = Variables.NZ(ds1.Tables(0).Rows(j).Item("INV_DISPONIBLE"), 0)
                        Case 29
                            T29 = Variables.NZ(ds1.Tables(0).Rows(j).Item("INV_DISPONIBLE"), 0)
                        Case 30
                            T30 = Variables.NZ(ds1.Tables(0).Rows(j).Item("INV_DISPONIBLE"), 0)
                        Case 31
                            T31 = Variables.NZ(ds1.Tables(0).Rows(j).Item("INV_DISPONIBLE"), 0)
                        Case 32
                            T32 = Variables.NZ(ds1.Tables(0).Rows(j).Item("INV_DISPONIBLE"), 0)
                        Case 33
                            T33 = Variables.NZ(ds1.Tables(0).Rows(j).Item("INV_DISPONIBLE"), 0)
                        Case 34
                            T34 = Variables.NZ(ds1.Tables(0).Rows(j).Item("INV_DISPONIBLE"), 0)
                        Case 36
                            T36 = Variables.NZ(ds1.Tables(0).Rows(j).Item("INV_DISPONIBLE"), 0)
                        Case 38
                            T38 = Variables.NZ(ds1.Tables(0).Rows(j).Item("INV_DISPONIBLE"), 0)
                        Case 40
                            T40 = Variables.NZ(ds1.Tables(0).Rows(j).Item("INV_DISPONIBLE"), 0)
                    End Select

                    ' Model and name are overwritten on each detail row, so the inserted row
                    ' carries the last row's name.
                    InvModelo = ds.Tables(0).Rows(i).Item("INV_MODELO")
                    InvNombre = ds1.Tables(0).Rows(j).Item("INV_NOMBRE").ToString
                    InvTotal = InvTotal + Variables.NZ(ds1.Tables(0).Rows(j).Item("INV_DISPONIBLE"), 0)
                    ' Price and pre-tax total are always written as 0.
                    InvPrecio = 0
                    InvTotalSinIva = 0
                Next

                ' Every row uses the fixed guide number 'X'.
                SQL = "INSERT INTO SABIO.FAC_IMPGUIACONTROL (FAC_GUIA_NUMERO,INV_CODIGO,INV_NOMBRE,DET_CANTIDAD,DET_PRECIO,DET_TOTAL,T26,T27,T28,T29,T30,T31,T32,T33,T34,T36,T38,T40) VALUES('X','" & Replace(InvModelo.ToString, "'", "''") & "','" & Replace(InvNombre.ToString, "'", "''") & "'," & Variables.NZ(InvTotal, 0) & "," & Variables.NZ(InvPrecio, 0) & "," & Variables.NZ(InvTotalSinIva, 0) & "," & Variables.NZ(T26, 0) & "," & Variables.NZ(T27, 0) & "," & Variables.NZ(T28, 0) & "," & Variables.NZ(T29, 0) & "," & Variables.NZ(T30, 0) & "," & Variables.NZ(T31, 0) & "," & Variables.NZ(T32, 0) & "," & Variables.NZ(T33, 0) & "," & Variables.NZ(T34, 0) & "," & Variables.NZ(T36, 0) & "," & Variables.NZ(T38, 0) & "," & Variables.NZ(T40, 0) & ")"
                objCdatos2.Guardar(SQL, 4)
            Next
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub
End Class
