''' <summary>
''' Lets the user pick the layout an invoice prints with. frmListFacturas hands over the invoice
''' number in NuevoModifica; Aceptar opens frmImpReporte with rptFactura (report 3) or
''' rptFacturaF1 (report 26) for that number.
''' </summary>
Public Class frmSelectFormatImp
    Public m_NuevoModifica As String = ""

    Public Property NuevoModifica() As String
        Get
            Return m_NuevoModifica
        End Get
        Set(ByVal value As String)
            m_NuevoModifica = value
        End Set
    End Property

    Private Sub frmSelectFormatImp_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        opcFormato.SelectedIndex = 0
    End Sub

    Private Sub btnAceptar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAceptar.Click
        Try
            Dim frm As New frmImpReporte
            ' The items follow the order of opcFormato in the designer.
            Select Case opcFormato.SelectedIndex
                Case 0
                    frm.m_NroReporte = 3
                Case 1
                    frm.m_NroReporte = 26
                Case Else
                    Exit Sub
            End Select
            frm.xnumero = m_NuevoModifica
            frm.ShowDialog()
            Me.Dispose()
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub

    Private Sub btnSalir_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSalir.Click
        Me.Dispose()
    End Sub
End Class
