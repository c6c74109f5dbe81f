' Stand-in for Oracle's client (System.Data.OracleClient): OracleDataAdapter fills DataSets through the
' OracleCommand stand-in (one table per result set or ref cursor).
Imports System.Data.Common

Namespace System.Data.OracleClient

    Public NotInheritable Class OracleDataAdapter
        Inherits DbDataAdapter

        Public Sub New()
        End Sub

        Public Sub New(ByVal selectCommand As OracleCommand)
            Me.SelectCommand = selectCommand
        End Sub

        Public Sub New(ByVal selectCommandText As String, ByVal selectConnection As OracleConnection)
            Me.SelectCommand = New OracleCommand(selectCommandText, selectConnection)
        End Sub

        Public Sub New(ByVal selectCommandText As String, ByVal selectConnectionString As String)
            Me.SelectCommand = New OracleCommand(selectCommandText, New OracleConnection(selectConnectionString))
        End Sub

        Public Shadows Property SelectCommand As OracleCommand
            Get
                Return DirectCast(MyBase.SelectCommand, OracleCommand)
            End Get
            Set(ByVal value As OracleCommand)
                MyBase.SelectCommand = value
            End Set
        End Property

        Public Shadows Property InsertCommand As OracleCommand
            Get
                Return DirectCast(MyBase.InsertCommand, OracleCommand)
            End Get
            Set(ByVal value As OracleCommand)
                MyBase.InsertCommand = value
            End Set
        End Property

        Public Shadows Property UpdateCommand As OracleCommand
            Get
                Return DirectCast(MyBase.UpdateCommand, OracleCommand)
            End Get
            Set(ByVal value As OracleCommand)
                MyBase.UpdateCommand = value
            End Set
        End Property

        Public Shadows Property DeleteCommand As OracleCommand
            Get
                Return DirectCast(MyBase.DeleteCommand, OracleCommand)
            End Get
            Set(ByVal value As OracleCommand)
                MyBase.DeleteCommand = value
            End Set
        End Property

    End Class

End Namespace
