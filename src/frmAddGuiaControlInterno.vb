' A DevExpress form holding two public strings, a mode and a number, which callers can set either
' directly as fields or through matching properties; both paths share one storage.
Imports Cdatos
Imports Controles
Public Class frmAddGuiaControlInterno
    Inherits DevExpress.XtraEditors.XtraForm
    Dim dts As DataSet
    Dim tabla As New DataTable
    Dim fila As DataRow
    Dim data As DataTable
    Dim ProxConsecutivo As New ClsProxConsecutivo
    Dim ObtenerValor As New ClsObtenerValor
    Dim objCdatos As New clsAltasBajas
    Dim ValidaObligatorio As New clsValidaObligatorio
    Dim TempoGuia As DataTable
    Dim TempColumGuia As DataRow
    Dim intCosecutivoSal As Integer
    ''' <summary>
    ''' Starts as an empty string, so both fields read "" until a caller assigns one.
    ''' </summary>
    Public m_NuevoModifica As String = ""
    Public m_ModificaNro As String = ""


    Public Property NuevoModifica() As String
        Get
            Return m_NuevoModifica
        End Get
        Set(ByVal Value As String)
            m_NuevoModifica = Value
        End Set
    End Property

    ''' <summary>
    ''' Passes values straight to m_ModificaNro without any checking.
    ''' </summary>
    Public Property ModificaNro() As String
        Get
            Return m_ModificaNro
        End Get
        Set(ByVal Value As String)
            m_ModificaNro = Value
        End Set
    End Property


End Class
