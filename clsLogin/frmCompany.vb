Imports clsOtros

''' <summary>
''' Eleccion de la compania de trabajo: al aceptar llena ClassOtros.m_CompaniaNet (codigo, nombre,
''' mes de proceso y tipo de cambio); al cancelar deja el codigo vacio.
''' </summary>
Public Class frmCompany
    Inherits Form

    ''' <summary>
    ''' The grid is bound to the companies table. Its hidden CIA_PERIODO column is read back by
    ''' Aceptar.
    ''' </summary>
    Private grdCompanias As New DataGridView
    Private pnlBotones As New FlowLayoutPanel
    Private btnAceptar As New Button
    Private btnCancelar As New Button

    Public Sub New()
        Me.Text = "Seleccione la Compañia"
        Me.StartPosition = FormStartPosition.CenterScreen
        Me.FormBorderStyle = FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.ClientSize = New Size(420, 240)

        grdCompanias.Name = "grdCompanias"
        grdCompanias.Dock = DockStyle.Fill
        grdCompanias.ReadOnly = True
        grdCompanias.AllowUserToAddRows = False
        grdCompanias.AllowUserToDeleteRows = False
        grdCompanias.MultiSelect = False
        grdCompanias.RowHeadersVisible = False
        grdCompanias.SelectionMode = DataGridViewSelectionMode.FullRowSelect
        grdCompanias.AutoSizeColumnsMode = DataGridViewAutoSizeColumnsMode.Fill

        btnAceptar.Name = "btnAceptar"
        btnAceptar.Text = "Aceptar"
        btnCancelar.Name = "btnCancelar"
        btnCancelar.Text = "Cancelar"
        pnlBotones.Dock = DockStyle.Bottom
        pnlBotones.FlowDirection = FlowDirection.RightToLeft
        pnlBotones.Height = 34
        pnlBotones.Controls.Add(btnCancelar)
        pnlBotones.Controls.Add(btnAceptar)

        Me.Controls.Add(grdCompanias)
        Me.Controls.Add(pnlBotones)
        ' Enter triggers btnAceptar and Escape triggers btnCancelar.
        Me.AcceptButton = btnAceptar
        Me.CancelButton = btnCancelar

        AddHandler btnAceptar.Click, AddressOf btnAceptar_Click
        AddHandler btnCancelar.Click, AddressOf btnCancelar_Click
        AddHandler grdCompanias.CellDoubleClick, AddressOf grdCompanias_CellDoubleClick
    End Sub

    ''' <summary>
    ''' This returns only the first table of the result.
    ''' </summary>
    Private Function Consultar(ByVal Sql As String) As DataTable
        Return New Cdatos.CDatos().Consultar(Sql, 4).Tables(0)
    End Function

    Private Sub frmCompany_Load(ByVal sender As Object, ByVal e As EventArgs) Handles MyBase.Load
        ' The code is cleared on load, so any way of closing the form other than Aceptar,
        ' including the window's close box, leaves the code empty.
        ClassOtros.m_CompaniaNet.Codigo = ""
        grdCompanias.DataSource = Consultar("SELECT CIA_CODIGO AS Codigo, CIA_NOMBRE AS Compania, CIA_PERIODO FROM CIA_COMPANIAS ORDER BY CIA_CODIGO")
        ' The period column stays in the data source so Aceptar can read it, but the user does not
        ' see it.
        grdCompanias.Columns("CIA_PERIODO").Visible = False
    End Sub

    Private Sub Aceptar()
        If grdCompanias.CurrentRow Is Nothing Then Exit Sub
        ' The grid is bound to a DataTable, so each row's DataBoundItem is a DataRowView over the
        ' selected row.
        Dim Fila As DataRow = CType(grdCompanias.CurrentRow.DataBoundItem, DataRowView).Row
        ' TCompaniaNet is a class, so Compania is the shared object itself and every assignment
        ' below lands in ClassOtros.m_CompaniaNet.
        Dim Compania As ClassOtros.TCompaniaNet = ClassOtros.m_CompaniaNet
        Compania.Codigo = Fila("Codigo").ToString
        Compania.Nombre = Fila("Compania").ToString
        'Mes de proceso de la compania (AAAAMM)
        Compania.PeriodoNet = Fila("CIA_PERIODO").ToString

        'Tipo de cambio del dia, o el ultimo registrado antes
        Dim tc As DataTable = Consultar("SELECT TCA_TIPOCAMBIO_COMPRA, TCA_TIPOCAMBIO_VENTA FROM TCA_TIPOS_CAMBIO " & _
            "WHERE TCA_FECHA = (SELECT MAX(TCA_FECHA) FROM TCA_TIPOS_CAMBIO WHERE TCA_FECHA <= SYSDATE)")
        ' The subquery picks the latest date on or before SYSDATE. If no rate exists up to today,
        ' both rates become 0. If several rows share that date, the first one is used.
        If tc.Rows.Count > 0 Then
            Compania.TC_Compra = CDbl(tc.Rows(0)("TCA_TIPOCAMBIO_COMPRA"))
            Compania.TC_Venta = CDbl(tc.Rows(0)("TCA_TIPOCAMBIO_VENTA"))
        Else
            Compania.TC_Compra = 0
            Compania.TC_Venta = 0
        End If
        ' DialogResult is set so a caller using ShowDialog gets OK. Cancel reports Cancel and
        ' clears the code again.
        Me.DialogResult = DialogResult.OK
        Me.Close()
    End Sub

    Private Sub btnAceptar_Click(ByVal sender As Object, ByVal e As EventArgs)
        Aceptar()
    End Sub

    Private Sub grdCompanias_CellDoubleClick(ByVal sender As Object, ByVal e As DataGridViewCellEventArgs)
        ' A double-click on the header row (RowIndex -1) is ignored.
        If e.RowIndex >= 0 Then Aceptar()
    End Sub

    Private Sub btnCancelar_Click(ByVal sender As Object, ByVal e As EventArgs)
        ' The code is cleared again in case an earlier Aceptar had filled it.
        ClassOtros.m_CompaniaNet.Codigo = ""
        Me.DialogResult = DialogResult.Cancel
        Me.Close()
    End Sub

End Class
