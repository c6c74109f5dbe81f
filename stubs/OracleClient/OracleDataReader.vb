' Stand-in for Oracle's client (System.Data.OracleClient): OracleDataReader reads Npgsql's rows as Oracle gives
' them: column names in upper case, numbers as Decimal (Oracle NUMBER) and an empty string as NULL.
Imports System.Data.Common
Imports Npgsql

Namespace System.Data.OracleClient

    Public NotInheritable Class OracleDataReader
        Inherits DbDataReader

        Private ReadOnly _interno As NpgsqlDataReader
        Private ReadOnly _transaccion As NpgsqlTransaction
        Private ReadOnly _cerrar As OracleConnection

        ' transaccion: opened by the command for a procedure's ref cursors, committed on Close.
        ' cerrar: the connection to close on Close (CommandBehavior.CloseConnection).
        Friend Sub New(ByVal interno As NpgsqlDataReader, ByVal transaccion As NpgsqlTransaction, ByVal cerrar As OracleConnection)
            _interno = interno
            _transaccion = transaccion
            _cerrar = cerrar
        End Sub

        ''' <summary>
        ''' Every integral and floating type is reported as Decimal, as the real client does for
        ''' NUMBER columns. An int4 or float8 column therefore gives Decimal, while strings, dates
        ''' and booleans pass through unchanged.
        ''' </summary>
        Friend Shared Function TipoOracle(ByVal t As Type) As Type
            Select Case Type.GetTypeCode(t)
                Case TypeCode.Byte, TypeCode.SByte, TypeCode.Int16, TypeCode.UInt16, TypeCode.Int32, TypeCode.UInt32,
                     TypeCode.Int64, TypeCode.UInt64, TypeCode.Single, TypeCode.Double
                    Return GetType(Decimal)
            End Select
            Return t
        End Function

        Friend Shared Function ValorOracle(ByVal v As Object) As Object
            If TypeOf v Is String AndAlso DirectCast(v, String).Length = 0 Then Return DBNull.Value
            ' NaN and the infinities have no Decimal form, so they come back as Double or Single
            ' even though GetFieldType reports Decimal.
            If TypeOf v Is Double AndAlso (Double.IsNaN(CDbl(v)) OrElse Double.IsInfinity(CDbl(v))) Then Return v
            If TypeOf v Is Single AndAlso (Single.IsNaN(CSng(v)) OrElse Single.IsInfinity(CSng(v))) Then Return v
            If v IsNot Nothing AndAlso TipoOracle(v.GetType()) Is GetType(Decimal) Then Return Convert.ToDecimal(v)
            Return v
        End Function

        Public Overrides Function Read() As Boolean
            Try
                Return _interno.Read()
            Catch ex As NpgsqlException
                Throw New OracleException(ex)
            End Try
        End Function

        Public Overrides Function NextResult() As Boolean
            Try
                Return _interno.NextResult()
            Catch ex As NpgsqlException
                Throw New OracleException(ex)
            End Try
        End Function

        Public Overrides Sub Close()
            If _interno.IsClosed Then Return
            _interno.Close()
            ' The command's own ref-cursor transaction commits only here, so a reader left open
            ' keeps it uncommitted. A second Close returns early without committing again.
            If _transaccion IsNot Nothing Then _transaccion.Commit()
            If _cerrar IsNot Nothing Then _cerrar.Close()
        End Sub

        Protected Overrides Sub Dispose(ByVal disposing As Boolean)
            If disposing Then Close()
            MyBase.Dispose(disposing)
        End Sub

        Public Overrides ReadOnly Property FieldCount As Integer
            Get
                Return _interno.FieldCount
            End Get
        End Property

        Public Overrides ReadOnly Property HasRows As Boolean
            Get
                Return _interno.HasRows
            End Get
        End Property

        Public Overrides ReadOnly Property IsClosed As Boolean
            Get
                Return _interno.IsClosed
            End Get
        End Property

        Public Overrides ReadOnly Property RecordsAffected As Integer
            Get
                Return _interno.RecordsAffected
            End Get
        End Property

        Public Overrides ReadOnly Property Depth As Integer
            Get
                Return 0
            End Get
        End Property

        ' PostgreSQL folds unquoted names to lower case, Oracle to upper case; a quoted mixed-case alias stays as written.
        Public Overrides Function GetName(ByVal ordinal As Integer) As String
            Dim n As String = _interno.GetName(ordinal)
            Return If(n = n.ToLowerInvariant(), n.ToUpperInvariant(), n)
        End Function

        Public Overrides Function GetOrdinal(ByVal name As String) As Integer
            Return _interno.GetOrdinal(name)
        End Function

        Public Overrides Function GetFieldType(ByVal ordinal As Integer) As Type
            Return TipoOracle(_interno.GetFieldType(ordinal))
        End Function

        Public Overrides Function GetDataTypeName(ByVal ordinal As Integer) As String
            Return _interno.GetDataTypeName(ordinal)
        End Function

        Public Overrides Function GetValue(ByVal ordinal As Integer) As Object
            Return ValorOracle(_interno.GetValue(ordinal))
        End Function

        Public Overrides Function GetValues(ByVal values As Object()) As Integer
            Dim n As Integer = Math.Min(values.Length, FieldCount)
            For i As Integer = 0 To n - 1
                values(i) = GetValue(i)
            Next
            Return n
        End Function

        Default Public Overrides ReadOnly Property Item(ByVal ordinal As Integer) As Object
            Get
                Return GetValue(ordinal)
            End Get
        End Property

        Default Public Overrides ReadOnly Property Item(ByVal name As String) As Object
            Get
                Return GetValue(GetOrdinal(name))
            End Get
        End Property

        Public Overrides Function IsDBNull(ByVal ordinal As Integer) As Boolean
            Return GetValue(ordinal) Is DBNull.Value
        End Function

        Public Overrides Function GetBoolean(ByVal ordinal As Integer) As Boolean
            Return Convert.ToBoolean(GetValue(ordinal))
        End Function

        Public Overrides Function GetByte(ByVal ordinal As Integer) As Byte
            Return Convert.ToByte(GetValue(ordinal))
        End Function

        Public Overrides Function GetChar(ByVal ordinal As Integer) As Char
            Return Convert.ToChar(GetValue(ordinal))
        End Function

        Public Overrides Function GetDateTime(ByVal ordinal As Integer) As Date
            Return Convert.ToDateTime(GetValue(ordinal))
        End Function

        Public Overrides Function GetDecimal(ByVal ordinal As Integer) As Decimal
            Return Convert.ToDecimal(GetValue(ordinal))
        End Function

        Public Overrides Function GetDouble(ByVal ordinal As Integer) As Double
            Return Convert.ToDouble(GetValue(ordinal))
        End Function

        Public Overrides Function GetFloat(ByVal ordinal As Integer) As Single
            Return Convert.ToSingle(GetValue(ordinal))
        End Function

        ''' <summary>
        ''' GetGuid, GetBytes and GetChars read Npgsql's value directly, without GetValue's
        ''' empty-string-to-NULL and Decimal conversions.
        ''' </summary>
        Public Overrides Function GetGuid(ByVal ordinal As Integer) As Guid
            Return _interno.GetGuid(ordinal)
        End Function

        Public Overrides Function GetInt16(ByVal ordinal As Integer) As Short
            Return Convert.ToInt16(GetValue(ordinal))
        End Function

        Public Overrides Function GetInt32(ByVal ordinal As Integer) As Integer
            Return Convert.ToInt32(GetValue(ordinal))
        End Function

        Public Overrides Function GetInt64(ByVal ordinal As Integer) As Long
            Return Convert.ToInt64(GetValue(ordinal))
        End Function

        Public Overrides Function GetString(ByVal ordinal As Integer) As String
            Return DirectCast(GetValue(ordinal), String)
        End Function

        Public Overrides Function GetBytes(ByVal ordinal As Integer, ByVal dataOffset As Long, ByVal buffer As Byte(), ByVal bufferOffset As Integer, ByVal length As Integer) As Long
            Return _interno.GetBytes(ordinal, dataOffset, buffer, bufferOffset, length)
        End Function

        Public Overrides Function GetChars(ByVal ordinal As Integer, ByVal dataOffset As Long, ByVal buffer As Char(), ByVal bufferOffset As Integer, ByVal length As Integer) As Long
            Return _interno.GetChars(ordinal, dataOffset, buffer, bufferOffset, length)
        End Function

        ''' <summary>
        ''' Names and types in the schema table are rewritten to match GetName and GetFieldType.
        ''' </summary>
        Public Overrides Function GetSchemaTable() As DataTable
            Dim t As DataTable = _interno.GetSchemaTable()
            If t Is Nothing Then Return Nothing
            For Each r As DataRow In t.Rows
                Dim i As Integer = CInt(r("ColumnOrdinal"))
                r("ColumnName") = GetName(i)
                r("DataType") = GetFieldType(i)
            Next
            Return t
        End Function

        Public Overrides Function GetEnumerator() As IEnumerator
            Return New DbEnumerator(Me)
        End Function

    End Class

End Namespace
