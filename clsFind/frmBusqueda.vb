Imports System.Data.OracleClient

''' <summary>
''' Ayuda de busqueda: lista SELECT m_Columnas FROM m_Tablas WHERE m_Condicion ORDER BY m_Ordena con un filtro de texto.
''' Si el usuario elige una fila, Cancelo es False y ObtenerValorRetorno da sus valores en el orden de m_Columnas.
''' </summary>
Public Class frmBusqueda
    Inherits Form

    'VARIABLES PUBLICAS QUE ASIGNA EL FORMULARIO QUE LLAMA A LA AYUDA (TABLA, COLUMNAS, CONDICION, ORDEN)
    Public m_Tablas As String = ""
    ''' <summary>
    ''' Used as written for the SELECT list. Aceptar copies the selected row column by column, so
    ''' the order of the names here is the order of the values ObtenerValorRetorno hands back.
    ''' </summary>
    Public m_Columnas As String = ""
    ''' <summary>
    ''' m_Condicion and m_Ordena are added to the query only when they are not blank after trimming.
    ''' Left empty, the query has no WHERE or ORDER BY.
    ''' </summary>
    Public m_Condicion As String = ""
    Public m_Ordena As String = ""

    ''' <summary>
    ''' This starts as True, and only Aceptar sets it to False. Load resets it and m_Retorno, so a
    ''' form shown again does not report the previous choice.
    ''' </summary>
    Private m_Cancelo As Boolean = True
    ''' <summary>
    ''' This is an empty array rather than Nothing, so after a cancel the caller gets a zero-length
    ''' array.
    ''' </summary>
    Private m_Retorno() As String = New String() {}
    ''' <summary>
    ''' This stays Nothing until Load fills the grid, and it also stays Nothing if the query fails.
    ''' txtFiltro_TextChanged checks for that before touching RowFilter.
    ''' </summary>
    Private dvDatos As DataView

    Private lblFiltro As New Label
    Private txtFiltro As New TextBox
    Private grdDatos As New DataGridView
    Private pnlBotones As New FlowLayoutPanel
    Private btnAceptar As New Button
    Private btnCancelar As New Button

    Public Sub New()
        Me.Text = "Busqueda"
        Me.StartPosition = FormStartPosition.CenterParent
        Me.Size = New Size(640, 420)
        ' With KeyPreview on, the form sees keys before its controls do. That lets Escape reach
        ' CancelButton from the grid or the filter box.
        Me.KeyPreview = True

        lblFiltro.Text = "Buscar:"
        lblFiltro.Dock = DockStyle.Top
        lblFiltro.Height = 18
        txtFiltro.Name = "txtFiltro"
        txtFiltro.Dock = DockStyle.Top

        grdDatos.Name = "grdDatos"
        grdDatos.Dock = DockStyle.Fill
        grdDatos.ReadOnly = True
        grdDatos.AllowUserToAddRows = False
        grdDatos.AllowUserToDeleteRows = False
        grdDatos.MultiSelect = False
        grdDatos.SelectionMode = DataGridViewSelectionMode.FullRowSelect
        grdDatos.AutoSizeColumnsMode = DataGridViewAutoSizeColumnsMode.DisplayedCells

        btnAceptar.Name = "btnAceptar"
        btnAceptar.Text = "Aceptar"
        btnCancelar.Name = "btnCancelar"
        btnCancelar.Text = "Cancelar"
        pnlBotones.Dock = DockStyle.Bottom
        pnlBotones.FlowDirection = FlowDirection.RightToLeft
        pnlBotones.Height = 34
        pnlBotones.Controls.Add(btnCancelar)
        ' The panel lays out right to left, so Cancelar, added first, sits at the right edge and
        ' Aceptar sits to its left.
        pnlBotones.Controls.Add(btnAceptar)

        ' Docked controls added later are laid out first. The button panel takes the bottom, the
        ' label takes the top, the filter box goes under the label, and the grid fills the rest.
        Me.Controls.Add(grdDatos)
        Me.Controls.Add(txtFiltro)
        Me.Controls.Add(lblFiltro)
        Me.Controls.Add(pnlBotones)
        ' There is no AcceptButton. Enter is handled by grdDatos_KeyDown, which accepts the
        ' current row instead.
        Me.CancelButton = btnCancelar

        AddHandler btnAceptar.Click, AddressOf btnAceptar_Click
        AddHandler btnCancelar.Click, AddressOf btnCancelar_Click
        AddHandler grdDatos.CellDoubleClick, AddressOf grdDatos_CellDoubleClick
        AddHandler grdDatos.KeyDown, AddressOf grdDatos_KeyDown
        AddHandler txtFiltro.TextChanged, AddressOf txtFiltro_TextChanged
        ' The filter box shares the grid's KeyDown handler, so pressing Enter while typing picks
        ' the row the grid currently shows as selected.
        AddHandler txtFiltro.KeyDown, AddressOf grdDatos_KeyDown
    End Sub

    Public ReadOnly Property Cancelo() As Boolean
        Get
            Return m_Cancelo
        End Get
    End Property

    Public Function ObtenerValorRetorno() As String()
        Return m_Retorno
    End Function

    Private Sub frmBusqueda_Load(ByVal sender As Object, ByVal e As EventArgs) Handles MyBase.Load
        m_Cancelo = True
        m_Retorno = New String() {}
        Dim strSql As String = "SELECT " & m_Columnas & " FROM " & m_Tablas
        If m_Condicion.Trim <> "" Then strSql &= " WHERE " & m_Condicion
        If m_Ordena.Trim <> "" Then strSql &= " ORDER BY " & m_Ordena
        Dim ds As New DataSet
        Try
            ' The adapter opens and closes the connection itself during Fill.
            Using cnn As New OracleConnection(New Cdatos.CDatos().cadenaconexion())
                Dim da As New OracleDataAdapter(strSql, cnn)
                da.Fill(ds)
            End Using
        Catch ex As Exception
            MessageBox.Show(ex.Message, Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Error)
            ' After an error the grid stays unbound and dvDatos stays Nothing, so filtering does
            ' nothing and Aceptar finds no row.
            Return
        End Try
        ' The grid is bound through DefaultView so that RowFilter changes show in it straight
        ' away.
        dvDatos = ds.Tables(0).DefaultView
        grdDatos.DataSource = dvDatos
        txtFiltro.Select()
    End Sub

    Private Sub txtFiltro_TextChanged(ByVal sender As Object, ByVal e As EventArgs)
        If dvDatos Is Nothing Then Exit Sub
        Dim Texto As String = txtFiltro.Text.Trim
        If Texto = "" Then
            dvDatos.RowFilter = ""
            Exit Sub
        End If
        ' The characters *, %, [ and ] are wrapped in brackets so LIKE takes them literally, and a
        ' quote is doubled because the pattern sits inside a quoted literal. For example, 50%
        ' becomes 50[%].
        Dim Patron As New System.Text.StringBuilder
        For Each c As Char In Texto
            Select Case c
                Case "*"c, "%"c, "["c, "]"c
                    Patron.Append("[").Append(c).Append("]")
                Case "'"c
                    Patron.Append("''")
                Case Else
                    Patron.Append(c)
            End Select
        Next
        Dim Filtro As New List(Of String)
        For Each col As DataColumn In dvDatos.Table.Columns
            ' Every column is converted to a string so that numeric and date columns can match
            ' too. Column names go in brackets, with any ] escaped as \].
            Filtro.Add("CONVERT([" & col.ColumnName.Replace("]", "\]") & "], 'System.String') LIKE '%" & Patron.ToString & "%'")
        Next
        ' The conditions are joined with OR, so a row stays visible when any one of its columns
        ' contains the typed text.
        dvDatos.RowFilter = String.Join(" OR ", Filtro.ToArray)
    End Sub

    Private Sub Aceptar()
        If grdDatos.CurrentRow Is Nothing Then Exit Sub
        ' CurrentRow is Nothing when the filter leaves the grid empty.
        Dim Fila As DataRowView = CType(grdDatos.CurrentRow.DataBoundItem, DataRowView)
        If Fila Is Nothing Then Exit Sub
        ' There is one string per column of the result, and a DBNull value becomes "" through
        ' ToString.
        Dim Valores(Fila.Row.Table.Columns.Count - 1) As String
        For i As Integer = 0 To Valores.Length - 1
            Valores(i) = Fila.Row(i).ToString()
        Next
        m_Retorno = Valores
        m_Cancelo = False
        ' Setting DialogResult ends a modal ShowDialog. Close also covers the form being shown
        ' without ShowDialog.
        Me.DialogResult = DialogResult.OK
        Me.Close()
    End Sub

    Private Sub btnAceptar_Click(ByVal sender As Object, ByVal e As EventArgs)
        Aceptar()
    End Sub

    Private Sub btnCancelar_Click(ByVal sender As Object, ByVal e As EventArgs)
        m_Cancelo = True
        Me.DialogResult = DialogResult.Cancel
        Me.Close()
    End Sub

    Private Sub grdDatos_CellDoubleClick(ByVal sender As Object, ByVal e As DataGridViewCellEventArgs)
        ' A RowIndex of -1 is the header row, so a double-click there is ignored.
        If e.RowIndex >= 0 Then Aceptar()
    End Sub

    Private Sub grdDatos_KeyDown(ByVal sender As Object, ByVal e As KeyEventArgs)
        If e.KeyCode = Keys.Enter Then
            ' Marking the key as handled stops the grid's own Enter handling, which would
            ' otherwise move to the next row before Aceptar reads the current one.
            e.Handled = True
            Aceptar()
        End If
    End Sub

End Class
