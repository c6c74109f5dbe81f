''' <summary>
''' Datos compartidos de la sesion (compania y usuario conectados) y el mensaje comun del programa.
''' </summary>
Public Class ClassOtros

    Public Class TCompaniaNet
        Public Codigo As String = ""
        Public Nombre As String = ""
        Public PeriodoNet As String = ""
        Public TC_Compra As Double
        Public TC_Venta As Double
    End Class

    Public Class TConeccionNet
        Public CodigoUsuario As String = ""
        Public NombreUsuario As String = ""
    End Class

    'Compania elegida en frmCompany y usuario validado en frmLogin
    Public Shared m_CompaniaNet As New TCompaniaNet
    Public Shared m_ConeccionNet As New TConeccionNet

    Public Sub Mensaje(ByVal Texto As String)
        MessageBox.Show(Texto, Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Information)
    End Sub

End Class
