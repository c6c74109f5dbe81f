' Stand-in for Oracle's client (System.Data.OracleClient): OracleTransaction over an Npgsql transaction.
Imports System.Data.Common
Imports Npgsql

Namespace System.Data.OracleClient

    Public NotInheritable Class OracleTransaction
        Inherits DbTransaction

        Private ReadOnly _conexion As OracleConnection
        Friend ReadOnly Interna As NpgsqlTransaction

        Friend Sub New(ByVal conexion As OracleConnection, ByVal interna As NpgsqlTransaction)
            _conexion = conexion
            Me.Interna = interna
        End Sub

        Public Shadows ReadOnly Property Connection As OracleConnection
            Get
                Return _conexion
            End Get
        End Property

        Protected Overrides ReadOnly Property DbConnection As DbConnection
            Get
                Return _conexion
            End Get
        End Property

        Public Overrides ReadOnly Property IsolationLevel As IsolationLevel
            Get
                Return Interna.IsolationLevel
            End Get
        End Property

        Public Overrides Sub Commit()
            Try
                ' Commit and Rollback run on the Npgsql transaction underneath, and a failure
                ' comes out as an OracleException built from the PostgreSQL error. In the Oracle
                ' client, Code carries the server's own error number instead.
                Interna.Commit()
            Catch ex As NpgsqlException
                Throw New OracleException(ex)
            Finally
                Terminar()
            End Try
        End Sub

        Public Overrides Sub Rollback()
            Try
                Interna.Rollback()
            Catch ex As NpgsqlException
                Throw New OracleException(ex)
            Finally
                Terminar()
            End Try
        End Sub

        Private Sub Terminar()
            If _conexion.TransaccionActual Is Me Then _conexion.TransaccionActual = Nothing
        End Sub

        Protected Overrides Sub Dispose(ByVal disposing As Boolean)
            If disposing Then
                Interna.Dispose()
                Terminar()
            End If
            MyBase.Dispose(disposing)
        End Sub

    End Class

End Namespace
