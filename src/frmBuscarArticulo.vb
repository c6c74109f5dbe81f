Imports System.Data.OracleClient
Public Class frmBuscarArticulo
    Inherits DevExpress.XtraEditors.XtraForm
    ''' <summary>
    ''' Replaced with a new connection on every query. The data adapter's Fill opens and closes it,
    ''' so it is not left open here.
    ''' </summary>
    Private cnn As OracleConnection
    'VARIABLES PUBLICAS QUE PUEDEN SER ASIGNADAS POR FUNCION QUE LLAMA AL FORMULARIO DE AYUDA(TABLA, COLUMNAS, CAMPO CONDICIONAL)
    Public m_TituloFormulario As String
    ''' <summary>
    ''' Raw SQL text. ConsultaDatos places this after FROM, m_Columnas after SELECT, m_Condicion
    ''' after WHERE and m_Ordena after ORDER BY. Each public field shares its storage with the
    ''' property of the same name, so setting either one has the same effect.
    ''' </summary>
    Public m_Tablas As String = ""
    Public m_Columnas As String = ""
    Public m_Condicion As String = ""
    Public m_Ordena As String = ""
    Public m_Ancho As String = ""

    ''' <summary>
    ''' Built by AgregarColumna as "name AS title" pairs joined by ", ". ConsultaDatos reads
    ''' m_Columnas, not this field.
    ''' </summary>
    Private m_strColumnas As String = "" ' Obtiene las columnas que contendra el filtro (tabla)
    ''' <summary>
    ''' Width per column, indexed in the same way as m_strRetornoColumnas. Only AgregarColumna fills
    ''' it.
    ''' </summary>
    Private m_strAnchoColumnas() As Integer
    Private m_strRetornoColumnas() As Boolean
    Private m_strDatoRetorno() As String
    ''' <summary>
    ''' The table bound to grdConsulta. CrearTemporal rebuilds it on every query, so checked
    ''' SELECCION marks are lost each time.
    ''' </summary>
    Private Tempo As DataTable
    ''' <summary>
    ''' A single row variable reused for each row that is added to Tempo.
    ''' </summary>
    Private TempColum As DataRow
    Public Property Tablas() As String
        Get
            Return m_Tablas
        End Get
        Set(ByVal Value As String)
            m_Tablas = Value
        End Set
    End Property
    Public Property Ordena() As String
        Get
            Return m_Ordena
        End Get
        Set(ByVal Value As String)
            m_Ordena = Value
        End Set
    End Property
    Public Property Columnas() As String
        Get
            Return m_Columnas
        End Get
        Set(ByVal Value As String)
            m_Columnas = Value
        End Set
    End Property

    Public Property Ancho() As String
        Get
            Return m_Ancho
        End Get
        Set(ByVal Value As String)
            m_Ancho = Value
        End Set
    End Property

    Public Property Condicion() As String
        Get
            Return m_Condicion
        End Get
        Set(ByVal Value As String)
            m_Condicion = Value
        End Set
    End Property

    ''' <summary>
    ''' Load sets this to True. Every close path shown sets it back to False.
    ''' </summary>
    Private m_Cancelo As Boolean
    Public Property Cancelo() As Boolean
        Get
            Return m_Cancelo
        End Get
        Set(ByVal Value As Boolean)
            m_Cancelo = Value
        End Set
    End Property

    ''' <summary>
    ''' Runs on every close, including the window's close box, and clears m_Cancelo. After any
    ''' close, Cancelo therefore reads False.
    ''' </summary>
    Private Sub frmBuscarArticulo_FormClosing(ByVal sender As System.Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        m_Cancelo = False
        Me.Close()
    End Sub

    Private Sub frmBuscarArticulo_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Set before the first query runs, so the flag is True while the form is open.
        m_Cancelo = True
        ConsultaDatos()
    End Sub
    ''' <summary>
    ''' With PrimeraColumna True, the column list restarts and slots 0 and 1 are allocated. Numero
    ''' starts at 0 on each call, so any later call writes its width and return flag to slot 1 and
    ''' keeps the arrays at two entries. For example, adding columns A, B and C leaves C's values in
    ''' slot 1, while all three stay in m_strColumnas.
    ''' </summary>
    Public Sub AgregarColumna(ByVal NombreColumna As String, ByVal TituloColumna As String, ByVal AnchoColumna As Integer, ByVal PrimeraColumna As Boolean, ByVal Retorno As Boolean)
        Dim Numero As Integer = 0
        If PrimeraColumna Then
            m_strColumnas = NombreColumna & " AS " & TituloColumna
            ReDim Preserve m_strAnchoColumnas(1)
            ReDim Preserve m_strRetornoColumnas(1)
            m_strAnchoColumnas(0) = AnchoColumna
            m_strRetornoColumnas(0) = Retorno
        Else
            Numero += 1
            ReDim Preserve m_strAnchoColumnas(Numero)
            ReDim Preserve m_strRetornoColumnas(Numero)
            ' The text is appended, not replaced. Calling this before any call with PrimeraColumna
            ' leaves a leading ", " in the list.
            m_strColumnas = m_strColumnas & ", " & NombreColumna & " AS " & TituloColumna
            m_strAnchoColumnas(Numero) = AnchoColumna
            m_strRetornoColumnas(Numero) = Retorno
        End If
    End Sub
    Private Sub ConsultaDatos()
        Dim MiComando As OracleDataAdapter
        Dim MiDatset As DataSet
        Dim strQueryCondicion As String = "" 'OBTIENE LA SENTENCIA CONDICIONAL
        Dim strQueryOrdena As String = "" 'OBTIENE LA SENTENCIA CONDICIONAL
        Dim Indice As Integer
        Try
            ' An empty condition or order adds no clause, so the query reads SELECT cols FROM
            ' tables.
            If m_Condicion <> "" Then
                strQueryCondicion = " WHERE " & m_Condicion
            Else
                strQueryCondicion = ""
            End If
            If m_Ordena <> "" Then
                strQueryOrdena = " ORDER BY " & m_Ordena
            Else
                strQueryOrdena = ""
            End If
            cnn = New OracleConnection(objCDatos.cadenaconexion)
            ' For example, m_Columnas "A, B", m_Tablas "T" and m_Condicion "X=1" give "SELECT A, B
            ' FROM T  WHERE X=1". The extra space is harmless. The result set must contain every
            ' column name read below, or the first missing name throws.
            MiComando = New OracleDataAdapter("SELECT " & m_Columnas & " FROM " & m_Tablas & " " & strQueryCondicion & strQueryOrdena, cnn)
            MiDatset = New DataSet
            MiComando.Fill(MiDatset)

            ' Resets the table returned to the caller, so selections from any earlier query are
            ' discarded.
            CrearTemporalRet()
            ' Binds the grid to the new, empty Tempo before rows are added. Rows added before a
            ' failure stay visible after the message box.
            CrearTemporal()
            For Indice = 0 To MiDatset.Tables(0).Rows.Count - 1
                TempColum = Tempo.NewRow
                TempColum.Item("INV_CODIGO") = MiDatset.Tables(0).Rows(Indice).Item("INV_CODIGO").ToString()
                TempColum.Item("COMPLETO") = MiDatset.Tables(0).Rows(Indice).Item("COMPLETO").ToString()
                TempColum.Item("UNI_NOMBRE") = MiDatset.Tables(0).Rows(Indice).Item("UNI_NOMBRE").ToString()
                ' The price goes through NZ with 0 as the fallback. The other columns are
                ' converted with ToString, and the DataTable converts INV_DISPONIBLE's text to
                ' Double.
                TempColum.Item("INV_PRECIO") = NZ(MiDatset.Tables(0).Rows(Indice).Item("INV_PRECIO"), 0)
                TempColum.Item("INV_DISPONIBLE") = MiDatset.Tables(0).Rows(Indice).Item("INV_DISPONIBLE").ToString()
                TempColum.Item("MAR_NOMBRE") = MiDatset.Tables(0).Rows(Indice).Item("MAR_NOMBRE").ToString()
                TempColum.Item("MOD_NOMBRE") = MiDatset.Tables(0).Rows(Indice).Item("MOD_NOMBRE").ToString()
                TempColum.Item("OTR_NOMBRE") = MiDatset.Tables(0).Rows(Indice).Item("OTR_NOMBRE").ToString()
                TempColum.Item("COL_NOMBRE") = MiDatset.Tables(0).Rows(Indice).Item("COL_NOMBRE").ToString()
                TempColum.Item("TAL_NOMBRE") = MiDatset.Tables(0).Rows(Indice).Item("TAL_NOMBRE").ToString()
                TempColum.Item("SELECCION") = False
                Tempo.Rows.Add(TempColum)
            Next
        Catch ex As Exception
            ' Any failure, such as bad SQL, a connection error or a missing column, is only shown
            ' to the user. The form stays open with whatever rows were loaded.
            MsgBox(ex.Message)
        End Try
    End Sub
    ''' <summary>
    ''' Ignores m_Columnas, m_Tablas, m_Condicion and m_Ordena. It reads a fixed view filtered by
    ''' the company code instead.
    ''' </summary>
    Private Sub ConsultaDatos2()
        Dim MiComando As OracleDataAdapter
        Dim MiDatset As DataSet
        Dim strQueryCondicion As String = "" 'OBTIENE LA SENTENCIA CONDICIONAL
        Dim strQueryOrdena As String = "" 'OBTIENE LA SENTENCIA CONDICIONAL
        Dim Indice As Integer
        Try

            cnn = New OracleConnection(objCDatos.cadenaconexion)
            MiComando = New OracleDataAdapter("SELECT * FROM VIS_CONSUL_UNIMEDIDA1 WHERE CIA_CODIGO=:CIA_CODIGO", cnn)
            ' The code is bound as a parameter rather than concatenated. If Codigo is Nothing, the
            ' If operator binds an empty string instead.
            MiComando.SelectCommand.Parameters.AddWithValue("CIA_CODIGO", If(clsOtros.ClassOtros.m_CompaniaNet.Codigo, ""))
            MiDatset = New DataSet
            MiComando.Fill(MiDatset)

            CrearTemporalRet()
            CrearTemporal()
            For Indice = 0 To MiDatset.Tables(0).Rows.Count - 1
                TempColum = Tempo.NewRow
                TempColum.Item("INV_CODIGO") = MiDatset.Tables(0).Rows(Indice).Item("INV_CODIGO").ToString()
                TempColum.Item("COMPLETO") = MiDatset.Tables(0).Rows(Indice).Item("COMPLETO").ToString()
                TempColum.Item("UNI_NOMBRE") = MiDatset.Tables(0).Rows(Indice).Item("UNI_NOMBRE").ToString()
                TempColum.Item("INV_PRECIO") = NZ(MiDatset.Tables(0).Rows(Indice).Item("INV_PRECIO"), 0)
                TempColum.Item("INV_DISPONIBLE") = MiDatset.Tables(0).Rows(Indice).Item("INV_DISPONIBLE").ToString()
                TempColum.Item("MAR_NOMBRE") = MiDatset.Tables(0).Rows(Indice).Item("MAR_NOMBRE").ToString()
                TempColum.Item("MOD_NOMBRE") = MiDatset.Tables(0).Rows(Indice).Item("MOD_NOMBRE").ToString()
                TempColum.Item("OTR_NOMBRE") = MiDatset.Tables(0).Rows(Indice).Item("OTR_NOMBRE").ToString()
                TempColum.Item("COL_NOMBRE") = MiDatset.Tables(0).Rows(Indice).Item("COL_NOMBRE").ToString()
                TempColum.Item("TAL_NOMBRE") = MiDatset.Tables(0).Rows(Indice).Item("TAL_NOMBRE").ToString()
                TempColum.Item("SELECCION") = False
                Tempo.Rows.Add(TempColum)
            Next
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub
    ''' <summary>
    ''' Returns the focused grid row's values as strings, in column order. The grid's column count
    ''' is used as the index bound into the underlying DataRow.
    ''' </summary>
    Public Function ObtenerValorRetorno() As ArrayList
        Dim Indice As Integer
        Dim MiFila As System.Data.DataRow
        Dim MiColeccion As New ArrayList

        MiFila = GridView1.GetDataRow(GridView1.FocusedRowHandle)
        For Indice = 0 To GridView1.Columns.Count - 1
            MiColeccion.Add(MiFila(Indice).ToString)
        Next
        Return MiColeccion
    End Function

    ''' <summary>
    ''' The column set and types must match the names ConsultaDatos and ConsultaDatos2 write and the
    ''' names AsignaSeleccion reads.
    ''' </summary>
    Private Sub CrearTemporal()
        Tempo = New DataTable

        With Tempo.Columns
            .Add("INV_CODIGO", GetType(String))
            .Add("COMPLETO", GetType(String))
            .Add("UNI_NOMBRE", GetType(String))
            .Add("INV_PRECIO", GetType(Double))
            .Add("INV_DISPONIBLE", GetType(Double))
            .Add("MAR_NOMBRE", GetType(String))
            .Add("MOD_NOMBRE", GetType(String))
            .Add("OTR_NOMBRE", GetType(String))
            .Add("COL_NOMBRE", GetType(String))
            .Add("TAL_NOMBRE", GetType(String))
            ' SELECCION is the check column the user toggles in the grid. Every loaded row starts
            ' as False.
            .Add("SELECCION", System.Type.GetType("System.Boolean"))

        End With
        ' Rebinding here replaces whatever the grid showed before.
        grdConsulta.DataSource = Tempo
    End Sub

    Private Sub btnSalir_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSalir.Click
        m_Cancelo = False
        ' Disposes the form directly instead of calling Close, and skips AsignaSeleccion, so
        ' TempoPublic stays as the last query left it.
        Dispose()
    End Sub

    ''' <summary>
    ''' Closing by double-click does not call AsignaSeleccion. Rows checked in the grid are not
    ''' copied to TempoPublic.
    ''' </summary>
    Private Sub grdConsulta_DoubleClick1(ByVal sender As Object, ByVal e As System.EventArgs) Handles grdConsulta.DoubleClick
        m_Cancelo = False
        Me.Close()
    End Sub

    Private Sub btnAceptar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAceptar.Click
        ' Copies the checked rows before closing, because FormClosing does not copy them.
        AsignaSeleccion()
        m_Cancelo = False
        Me.Close()
    End Sub

    Private Sub AsignaSeleccion()
        Dim Indice As Integer
        For Indice = 0 To Tempo.Rows.Count - 1
            ' Only rows whose check column is True are copied. With nothing checked, TempoPublic
            ' stays empty.
            If Tempo.Rows(Indice).Item("SELECCION") = True Then
                TempColumPublic = TempoPublic.NewRow
                TempColumPublic.Item("INV_CODIGO") = Tempo.Rows(Indice).Item("INV_CODIGO").ToString()
                TempColumPublic.Item("COMPLETO") = Tempo.Rows(Indice).Item("COMPLETO").ToString()
                TempColumPublic.Item("UNI_NOMBRE") = Tempo.Rows(Indice).Item("UNI_NOMBRE").ToString()
                ' Numeric values pass through ToString, and TempoPublic's Double columns convert
                ' them back.
                TempColumPublic.Item("INV_PRECIO") = Tempo.Rows(Indice).Item("INV_PRECIO").ToString()
                TempColumPublic.Item("INV_DISPONIBLE") = Tempo.Rows(Indice).Item("INV_DISPONIBLE").ToString()
                TempColumPublic.Item("MAR_NOMBRE") = Tempo.Rows(Indice).Item("MAR_NOMBRE").ToString()
                TempColumPublic.Item("MOD_NOMBRE") = Tempo.Rows(Indice).Item("MOD_NOMBRE").ToString()
                TempColumPublic.Item("OTR_NOMBRE") = Tempo.Rows(Indice).Item("OTR_NOMBRE").ToString()
                TempColumPublic.Item("COL_NOMBRE") = Tempo.Rows(Indice).Item("COL_NOMBRE").ToString()
                TempColumPublic.Item("TAL_NOMBRE") = Tempo.Rows(Indice).Item("TAL_NOMBRE").ToString()
                ' Copied rows are stored unchecked, whatever their state in the grid.
                TempColumPublic.Item("SELECCION") = False
                TempoPublic.Rows.Add(TempColumPublic)
            End If

        Next


    End Sub
    ''' <summary>
    ''' Creates TempoPublic with the same columns as Tempo. It is called at the start of each query,
    ''' before the grid table is rebuilt.
    ''' </summary>
    Private Sub CrearTemporalRet()
        TempoPublic = New DataTable
        With TempoPublic.Columns
            .Add("INV_CODIGO", GetType(String))
            .Add("COMPLETO", GetType(String))
            .Add("UNI_NOMBRE", GetType(String))
            .Add("INV_PRECIO", GetType(Double))
            .Add("INV_DISPONIBLE", GetType(Double))
            .Add("MAR_NOMBRE", GetType(String))
            .Add("MOD_NOMBRE", GetType(String))
            .Add("OTR_NOMBRE", GetType(String))
            .Add("COL_NOMBRE", GetType(String))
            .Add("TAL_NOMBRE", GetType(String))
            .Add("SELECCION", System.Type.GetType("System.Boolean"))
        End With
    End Sub

    Private Sub opcOpciones_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles opcOpciones.SelectedIndexChanged
        ' Index 0 runs the query built from the caller's settings. Any other index runs the fixed
        ' company-filtered view. Both queries rebuild Tempo and TempoPublic, so checked rows are
        ' cleared when the option changes.
        If Me.opcOpciones.SelectedIndex = 0 Then
            ConsultaDatos()
        Else
            ConsultaDatos2()
        End If
    End Sub
End Class
