Imports Cdatos
''' <summary>
''' Lets the user pick a company from CIA_COMPANIAS and passes the choice back through
''' strSeleccionEmpresa when Accept is pressed.
''' </summary>
Public Class frmSeleccionaEmpresaGuia

    Private Sub frmSeleccionaEmpresaGuia_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        LoadCia()
    End Sub

    Private Sub LoadCia()
        Dim Str_Select As String, dtsDatos As DataSet
        Try
            Str_Select = "SELECT CIA_CODIGO,CIA_NOMBRE,CIA_DIRECCION FROM CIA_COMPANIAS "
            dtsDatos = New DataSet
            dtsDatos = objCDatos.TraerDataset("PKG_CONSULTA_ESTANDAR1.SP_LISTAR_ESTANDAR1", 1, Str_Select, "")
            cboEmpresa.Properties.DisplayMember = "CIA_NOMBRE"
            ' The value member is CIA_DIRECCION, so EditValue yields the company's address column,
            ' not CIA_CODIGO.
            cboEmpresa.Properties.ValueMember = "CIA_DIRECCION"
            cboEmpresa.Properties.DataSource = dtsDatos.Tables(0)
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub

    Private Sub btnAceptar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAceptar.Click
        ' Callers read strSeleccionEmpresa after this form closes.
        strSeleccionEmpresa = CStr(cboEmpresa.EditValue)
        Me.Close()
    End Sub
End Class
