' Stand-in for Oracle's client (System.Data.OracleClient): OracleConnection takes the Oracle connection string
' "Data Source=host:port/database;User Id=..;Password=.." and opens a PostgreSQL connection through Npgsql.
Imports System.Data.Common
Imports Npgsql

Namespace System.Data.OracleClient

    Public NotInheritable Class OracleConnection
        Inherits DbConnection

        ' Every session reads dates as dd/mm/yyyy and finds db/compat.sql's Oracle functions before the built-in ones.
        Private Const Opciones As String = "-c DateStyle=ISO,DMY -c search_path=public,compat,pg_catalog"

        Private _cadena As String = ""
        Private _origen As String = ""
        Friend ReadOnly Interna As New NpgsqlConnection()
        Friend TransaccionActual As OracleTransaction

        Public Sub New()
        End Sub

        Public Sub New(ByVal connectionString As String)
            Me.ConnectionString = connectionString
        End Sub

        Public Overrides Property ConnectionString As String
            Get
                Return _cadena
            End Get
            Set(ByVal value As String)
                _cadena = If(value, "")
                Interna.ConnectionString = CadenaNpgsql(_cadena)
            End Set
        End Property

        ''' <summary>
        ''' Only Data Source, User Id (or uid) and Password (or pwd) are read, and every other key
        ''' is dropped. Data Source must be host[:port][/database], and a net service name is taken
        ''' as a host. For example, "srv:5433/prd" gives host srv, port 5433 and database prd; with
        ''' no database part, the user name is used.
        ''' </summary>
        Private Function CadenaNpgsql(ByVal cadena As String) As String
            If cadena.Trim() = "" Then Return ""
            Dim ora As New DbConnectionStringBuilder() With {.ConnectionString = cadena}
            Dim pg As New NpgsqlConnectionStringBuilder()
            For Each clave As String In ora.Keys
                Dim valor As String = Convert.ToString(ora(clave))
                Select Case clave.Replace(" ", "").ToLowerInvariant()
                    Case "datasource"
                        ' host[:port][/database], as in Oracle's easy-connect form
                        _origen = valor
                        Dim s As String = valor.TrimStart("/"c)
                        Dim barra As Integer = s.IndexOf("/"c)
                        If barra >= 0 Then pg.Database = s.Substring(barra + 1) : s = s.Substring(0, barra)
                        Dim dos As Integer = s.LastIndexOf(":"c)
                        If dos >= 0 Then pg.Port = CInt(s.Substring(dos + 1)) : s = s.Substring(0, dos)
                        pg.Host = s
                    Case "userid", "uid"
                        pg.Username = valor
                    Case "password", "pwd"
                        pg.Password = valor
                End Select
            Next
            If String.IsNullOrEmpty(pg.Database) Then pg.Database = pg.Username
            pg.Options = Opciones
            pg.IncludeErrorDetail = True
            Return pg.ConnectionString
        End Function

        Public Overrides ReadOnly Property Database As String
            Get
                Return Interna.Database
            End Get
        End Property

        Public Overrides ReadOnly Property DataSource As String
            Get
                Return _origen
            End Get
        End Property

        ''' <summary>
        ''' Reports PostgreSQL's server version, not an Oracle one.
        ''' </summary>
        Public Overrides ReadOnly Property ServerVersion As String
            Get
                Return Interna.ServerVersion
            End Get
        End Property

        Public Overrides ReadOnly Property State As ConnectionState
            Get
                Return Interna.State
            End Get
        End Property

        Public Overrides Sub Open()
            Try
                Interna.Open()
            Catch ex As NpgsqlException
                Throw New OracleException(ex)
            End Try
        End Sub

        Public Overrides Sub Close()
            TransaccionActual = Nothing
            Interna.Close()
        End Sub

        Public Overrides Sub ChangeDatabase(ByVal databaseName As String)
            Interna.ChangeDatabase(databaseName)
        End Sub

        Public Shadows Function BeginTransaction() As OracleTransaction
            Return BeginTransaction(IsolationLevel.ReadCommitted)
        End Function

        Public Shadows Function BeginTransaction(ByVal il As IsolationLevel) As OracleTransaction
            Try
                TransaccionActual = New OracleTransaction(Me, Interna.BeginTransaction(il))
            Catch ex As NpgsqlException
                Throw New OracleException(ex)
            End Try
            Return TransaccionActual
        End Function

        Protected Overrides Function BeginDbTransaction(ByVal il As IsolationLevel) As DbTransaction
            Return BeginTransaction(il)
        End Function

        Public Shadows Function CreateCommand() As OracleCommand
            Return New OracleCommand() With {.Connection = Me}
        End Function

        Protected Overrides Function CreateDbCommand() As DbCommand
            Return CreateCommand()
        End Function

        Protected Overrides Sub Dispose(ByVal disposing As Boolean)
            If disposing Then
                TransaccionActual = Nothing
                Interna.Dispose()
            End If
            MyBase.Dispose(disposing)
        End Sub

    End Class

End Namespace
