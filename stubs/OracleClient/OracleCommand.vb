' Stand-in for Oracle's client (System.Data.OracleClient): OracleCommand runs the program's Oracle SQL on
' PostgreSQL through Npgsql (rewritten by OracleSql) and calls package procedures PKG_X.SP_Y as PostgreSQL
' functions in schema PKG_X, fetching the ref cursors they return.
Imports System.Data.Common
Imports Npgsql

Namespace System.Data.OracleClient

    Public NotInheritable Class OracleCommand
        Inherits DbCommand

        Private _texto As String = ""
        Private _tipo As CommandType = CommandType.Text
        Private _espera As Integer = 30
        Private _conexion As OracleConnection
        Private _transaccion As OracleTransaction
        Private ReadOnly _parametros As New OracleParameterCollection()

        Public Sub New()
        End Sub

        Public Sub New(ByVal commandText As String)
            _texto = commandText
        End Sub

        Public Sub New(ByVal commandText As String, ByVal connection As OracleConnection)
            _texto = commandText
            _conexion = connection
        End Sub

        Public Sub New(ByVal commandText As String, ByVal connection As OracleConnection, ByVal tx As OracleTransaction)
            Me.New(commandText, connection)
            _transaccion = tx
        End Sub

        Public Overrides Property CommandText As String
            Get
                Return _texto
            End Get
            Set(ByVal value As String)
                _texto = If(value, "")
            End Set
        End Property

        Public Overrides Property CommandType As CommandType
            Get
                Return _tipo
            End Get
            Set(ByVal value As CommandType)
                _tipo = value
            End Set
        End Property

        Public Overrides Property CommandTimeout As Integer
            Get
                Return _espera
            End Get
            Set(ByVal value As Integer)
                _espera = value
            End Set
        End Property

        Public Shadows Property Connection As OracleConnection
            Get
                Return _conexion
            End Get
            Set(ByVal value As OracleConnection)
                _conexion = value
            End Set
        End Property

        Protected Overrides Property DbConnection As DbConnection
            Get
                Return _conexion
            End Get
            Set(ByVal value As DbConnection)
                _conexion = DirectCast(value, OracleConnection)
            End Set
        End Property

        Public Shadows Property Transaction As OracleTransaction
            Get
                Return _transaccion
            End Get
            Set(ByVal value As OracleTransaction)
                _transaccion = value
            End Set
        End Property

        Protected Overrides Property DbTransaction As DbTransaction
            Get
                Return _transaccion
            End Get
            Set(ByVal value As DbTransaction)
                _transaccion = DirectCast(value, OracleTransaction)
            End Set
        End Property

        Public Shadows ReadOnly Property Parameters As OracleParameterCollection
            Get
                Return _parametros
            End Get
        End Property

        Protected Overrides ReadOnly Property DbParameterCollection As DbParameterCollection
            Get
                Return _parametros
            End Get
        End Property

        Public Overrides Property UpdatedRowSource As UpdateRowSource = UpdateRowSource.None

        Public Overrides Property DesignTimeVisible As Boolean

        Public Shadows Function CreateParameter() As OracleParameter
            Return New OracleParameter()
        End Function

        Protected Overrides Function CreateDbParameter() As DbParameter
            Return CreateParameter()
        End Function

        ''' <summary>
        ''' Cancel does nothing in this stub, unlike the real client, which tries to stop the
        ''' running command.
        ''' </summary>
        Public Overrides Sub Cancel()
        End Sub

        Public Overrides Sub Prepare()
        End Sub

        ' The Npgsql command for this one: the rewritten SQL, or for a procedure SELECT * FROM PKG.SP(in parameters).
        Private Function Construir() As NpgsqlCommand
            If _conexion Is Nothing Then Throw New InvalidOperationException("Connection property has not been initialized.")
            If _conexion.State <> ConnectionState.Open Then Throw New InvalidOperationException("Invalid operation. The connection is closed.")
            Dim cmd As New NpgsqlCommand() With {.Connection = _conexion.Interna, .CommandTimeout = _espera}
            If _transaccion IsNot Nothing Then cmd.Transaction = _transaccion.Interna
            If _tipo = CommandType.StoredProcedure Then
                Dim argumentos As New List(Of String)
                For Each p As OracleParameter In _parametros
                    ' Input parameters reach the function in collection order, not by name.
                    ' Output, ReturnValue and Cursor parameters are left out, and their Value is
                    ' never set afterwards, unlike the real client, which fills output parameters
                    ' after the call. For example, CIA (input), CUR (cursor), FEC (input) gives
                    ' two arguments: CIA's value, then FEC's.
                    If p.OracleType = OracleType.Cursor OrElse p.Direction = ParameterDirection.Output OrElse p.Direction = ParameterDirection.ReturnValue Then Continue For
                    argumentos.Add("@" & Prefijo & argumentos.Count)
                    cmd.Parameters.Add(p.ParaNpgsql(Prefijo & (argumentos.Count - 1)))
                Next
                cmd.CommandText = "SELECT * FROM " & _texto.Trim() & "(" & String.Join(", ", argumentos) & ")"
            Else
                Dim nombres As New List(Of String)
                cmd.CommandText = Traducir(_texto, nombres)
                For k As Integer = 0 To nombres.Count - 1
                    Dim i As Integer = _parametros.IndexOf(nombres(k))
                    If i < 0 Then Throw New OracleException("ORA-01008: not all variables bound (:" & nombres(k) & ")", 1008, Nothing)
                    cmd.Parameters.Add(_parametros(i).ParaNpgsql(Prefijo & k))
                Next
            End If
            Return cmd
        End Function

        Public Overrides Function ExecuteNonQuery() As Integer
            Try
                Using cmd As NpgsqlCommand = Construir()
                    Return cmd.ExecuteNonQuery()
                End Using
            Catch ex As NpgsqlException
                Throw New OracleException(ex)
            End Try
        End Function

        Public Overrides Function ExecuteScalar() As Object
            Using rd As OracleDataReader = ExecuteReader()
                If rd.Read() AndAlso rd.FieldCount > 0 Then Return rd.GetValue(0)
                Return Nothing
            End Using
        End Function

        Public Shadows Function ExecuteReader() As OracleDataReader
            Return ExecuteReader(CommandBehavior.Default)
        End Function

        ' The reader closes the connection itself for CloseConnection; SequentialAccess is dropped so each value
        ' can be looked at more than once.
        Public Shadows Function ExecuteReader(ByVal behavior As CommandBehavior) As OracleDataReader
            Dim paraNpgsql As CommandBehavior = behavior And Not (CommandBehavior.CloseConnection Or CommandBehavior.SequentialAccess)
            Dim cerrar As OracleConnection = If((behavior And CommandBehavior.CloseConnection) <> 0, _conexion, Nothing)
            Dim propia As NpgsqlTransaction = Nothing
            Try
                Dim cmd As NpgsqlCommand = Construir()
                If _tipo <> CommandType.StoredProcedure Then Return New OracleDataReader(cmd.ExecuteReader(paraNpgsql), Nothing, cerrar)
                ' A ref cursor lives only until its transaction ends.
                If _conexion.TransaccionActual Is Nothing Then propia = _conexion.Interna.BeginTransaction()
                Dim rd As NpgsqlDataReader = cmd.ExecuteReader(paraNpgsql)
                Dim cursores As New List(Of String)
                Dim sonCursores As Boolean = rd.FieldCount > 0
                For i As Integer = 0 To rd.FieldCount - 1
                    If rd.GetDataTypeName(i) <> "refcursor" Then sonCursores = False
                Next
                If sonCursores Then
                    While rd.Read()
                        For i As Integer = 0 To rd.FieldCount - 1
                            If Not rd.IsDBNull(i) Then cursores.Add("FETCH ALL FROM """ & rd.GetString(i).Replace("""", """""") & """")
                        Next
                    End While
                    rd.Close()
                    rd = New NpgsqlCommand(String.Join(";", cursores), _conexion.Interna).ExecuteReader(paraNpgsql)
                End If
                Return New OracleDataReader(rd, propia, cerrar)
            Catch ex As NpgsqlException
                If propia IsNot Nothing Then propia.Rollback()
                Throw New OracleException(ex)
            End Try
        End Function

        Protected Overrides Function ExecuteDbDataReader(ByVal behavior As CommandBehavior) As DbDataReader
            Return ExecuteReader(behavior)
        End Function

    End Class

End Namespace
