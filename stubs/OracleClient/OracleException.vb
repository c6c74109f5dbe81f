' Stand-in for Oracle's client (System.Data.OracleClient): OracleException carries PostgreSQL's errors; Code
' gives Oracle's number where the program could tell one error from another (unique key, missing value).
Imports System.Data.Common
Imports Npgsql

Namespace System.Data.OracleClient

    <Serializable>
    Public NotInheritable Class OracleException
        Inherits DbException

        Private ReadOnly _codigo As Integer

        Friend Sub New(ByVal message As String, ByVal codigo As Integer, ByVal inner As Exception)
            MyBase.New(message, inner)
            _codigo = codigo
        End Sub

        Friend Sub New(ByVal inner As NpgsqlException)
            Me.New(inner.Message, CodigoOracle(TryCast(inner, PostgresException)), inner)
        End Sub

        Private Shared Function CodigoOracle(ByVal ex As PostgresException) As Integer
            If ex Is Nothing Then Return 12541
            Select Case ex.SqlState
                Case "23505" : Return 1
                Case "23502" : Return 1400
            End Select
            Return 20000
        End Function

        Public ReadOnly Property Code As Integer
            Get
                Return _codigo
            End Get
        End Property

    End Class

End Namespace
