' Stand-in for Oracle's client (System.Data.OracleClient): OracleType, OracleParameter and
' OracleParameterCollection, handed on to Npgsql parameters. Text goes to PostgreSQL untyped, so the server
' converts it to the column's type (number, date as dd/mm/yyyy) as Oracle does; an empty string is NULL.
Imports System.Data.Common
Imports System.Globalization
Imports Npgsql
Imports NpgsqlTypes

Namespace System.Data.OracleClient

    ''' <summary>
    ''' Holds nine members; the real enum also has LOB, raw, interval, timestamp and more numeric
    ''' types, so code naming those does not compile against this stub.
    ''' </summary>
    Public Enum OracleType
        [Char]
        Cursor
        DateTime
        [Double]
        Int32
        NChar
        Number
        NVarChar
        VarChar
    End Enum

    Public NotInheritable Class OracleParameter
        Inherits DbParameter

        Private _nombre As String = ""
        Private _tipo As OracleType?
        Private _valor As Object

        Public Sub New()
        End Sub

        Public Sub New(ByVal name As String, ByVal value As Object)
            _nombre = name
            _valor = value
        End Sub

        Public Sub New(ByVal name As String, ByVal oracleType As OracleType)
            _nombre = name
            _tipo = oracleType
        End Sub

        Public Sub New(ByVal name As String, ByVal oracleType As OracleType, ByVal size As Integer)
            Me.New(name, oracleType)
            Me.Size = size
        End Sub

        Public Property OracleType As OracleType
            Get
                ' With no type set, the type is inferred anew from the current Value on each read.
                ' A Date gives DateTime; Nothing, text, Boolean or any other object such as a byte
                ' array gives VarChar; all other values, Integer included, give Number.
                If _tipo.HasValue Then Return _tipo.Value
                Select Case Type.GetTypeCode(If(_valor, "").GetType())
                    Case TypeCode.DateTime
                        Return OracleType.DateTime
                    Case TypeCode.String, TypeCode.Char, TypeCode.DBNull, TypeCode.Boolean, TypeCode.Object
                        Return OracleType.VarChar
                End Select
                Return OracleType.Number
            End Get
            Set(ByVal value As OracleType)
                _tipo = value
            End Set
        End Property

        Public Overrides Property DbType As DbType
            Get
                Select Case OracleType
                    Case OracleType.DateTime : Return DbType.DateTime
                    Case OracleType.Number, OracleType.Double, OracleType.Int32 : Return DbType.Decimal
                    Case OracleType.Cursor : Return DbType.Object
                End Select
                Return DbType.String
            End Get
            Set(ByVal value As DbType)
                ' DbType does not round-trip: setting DbType.Int32 stores Number, which reads back
                ' as DbType.Decimal.
                Select Case value
                    Case DbType.Date, DbType.DateTime, DbType.DateTime2 : _tipo = OracleType.DateTime
                    Case DbType.Decimal, DbType.Double, DbType.Single, DbType.Int16, DbType.Int32, DbType.Int64, DbType.Byte, DbType.Currency, DbType.VarNumeric
                        _tipo = OracleType.Number
                    Case Else : _tipo = OracleType.VarChar
                End Select
            End Set
        End Property

        Public Overrides Sub ResetDbType()
            _tipo = Nothing
        End Sub

        Public Overrides Property ParameterName As String
            Get
                Return _nombre
            End Get
            Set(ByVal value As String)
                _nombre = If(value, "")
            End Set
        End Property

        Public Overrides Property Value As Object
            Get
                Return _valor
            End Get
            Set(ByVal value As Object)
                _valor = value
            End Set
        End Property

        Public Overrides Property Direction As ParameterDirection = ParameterDirection.Input
        Public Overrides Property IsNullable As Boolean
        ''' <summary>
        ''' Size is stored, but ParaNpgsql never reads it, so values are sent at full length.
        ''' </summary>
        Public Overrides Property Size As Integer
        Public Overrides Property SourceColumn As String = ""
        Public Overrides Property SourceColumnNullMapping As Boolean
        Public Overrides Property SourceVersion As DataRowVersion = DataRowVersion.Current

        ' The Npgsql parameter named nombre that carries this one's value.
        Friend Function ParaNpgsql(ByVal nombre As String) As NpgsqlParameter
            Dim p As New NpgsqlParameter() With {.ParameterName = nombre}
            Dim v As Object = _valor
            If v Is Nothing OrElse v Is DBNull.Value OrElse (TypeOf v Is String AndAlso CStr(v) = "") Then
                ' An empty or missing value is sent as a typed NULL: Timestamp for DateTime,
                ' Numeric for the number types, otherwise untyped.
                p.NpgsqlDbType = If(OracleType = OracleType.DateTime, NpgsqlDbType.Timestamp, If(DbType = DbType.Decimal, NpgsqlDbType.Numeric, NpgsqlDbType.Unknown))
                p.Value = DBNull.Value
                Return p
            End If
            Select Case OracleType
                Case OracleType.DateTime
                    p.NpgsqlDbType = NpgsqlDbType.Timestamp
                    p.Value = Date.SpecifyKind(Convert.ToDateTime(v), DateTimeKind.Unspecified)
                Case OracleType.Number, OracleType.Double, OracleType.Int32
                    p.NpgsqlDbType = NpgsqlDbType.Numeric
                    ' Under the invariant culture ',' is a group separator, so the text "1,5"
                    ' becomes 15 and "1.5" becomes 1.5.
                    p.Value = Convert.ToDecimal(v, CultureInfo.InvariantCulture)
                Case Else
                    If TypeOf v Is Byte() Then
                        p.Value = v
                    Else
                        p.NpgsqlDbType = NpgsqlDbType.Unknown
                        p.Value = Convert.ToString(v, CultureInfo.InvariantCulture)
                    End If
            End Select
            Return p
        End Function

    End Class

    Public NotInheritable Class OracleParameterCollection
        Inherits DbParameterCollection

        Private ReadOnly _lista As New List(Of OracleParameter)

        ''' <summary>
        ''' Add takes Nothing, or a parameter already in the list, without the checks of the real
        ''' collection, which throws.
        ''' </summary>
        Public Overloads Function Add(ByVal value As OracleParameter) As OracleParameter
            _lista.Add(value)
            Return value
        End Function

        Public Overloads Function Add(ByVal parameterName As String, ByVal dataType As OracleType) As OracleParameter
            Return Add(New OracleParameter(parameterName, dataType))
        End Function

        Public Overloads Function Add(ByVal parameterName As String, ByVal dataType As OracleType, ByVal size As Integer) As OracleParameter
            Return Add(New OracleParameter(parameterName, dataType, size))
        End Function

        Public Overloads Overrides Function Add(ByVal value As Object) As Integer
            _lista.Add(DirectCast(value, OracleParameter))
            Return _lista.Count - 1
        End Function

        Public Function AddWithValue(ByVal parameterName As String, ByVal value As Object) As OracleParameter
            Return Add(New OracleParameter(parameterName, value))
        End Function

        Public Overrides Sub AddRange(ByVal values As Array)
            For Each v As Object In values
                Add(v)
            Next
        End Sub

        Default Public Shadows Property Item(ByVal index As Integer) As OracleParameter
            Get
                Return _lista(index)
            End Get
            Set(ByVal value As OracleParameter)
                _lista(index) = value
            End Set
        End Property

        Default Public Shadows Property Item(ByVal parameterName As String) As OracleParameter
            Get
                ' An unknown name gives index -1, so List throws ArgumentOutOfRangeException,
                ' where the real collection throws IndexOutOfRangeException.
                Return _lista(IndexOf(parameterName))
            End Get
            Set(ByVal value As OracleParameter)
                _lista(IndexOf(parameterName)) = value
            End Set
        End Property

        Public Overrides ReadOnly Property Count As Integer
            Get
                Return _lista.Count
            End Get
        End Property

        Public Overrides ReadOnly Property SyncRoot As Object
            Get
                Return _lista
            End Get
        End Property

        Public Overrides Sub Clear()
            _lista.Clear()
        End Sub

        Public Overrides Function Contains(ByVal value As Object) As Boolean
            Return _lista.Contains(TryCast(value, OracleParameter))
        End Function

        Public Overrides Function Contains(ByVal value As String) As Boolean
            Return IndexOf(value) >= 0
        End Function

        Public Overrides Sub CopyTo(ByVal array As Array, ByVal index As Integer)
            DirectCast(_lista, ICollection).CopyTo(array, index)
        End Sub

        Public Overrides Function GetEnumerator() As IEnumerator
            Return _lista.GetEnumerator()
        End Function

        Public Overrides Function IndexOf(ByVal value As Object) As Integer
            Return _lista.IndexOf(TryCast(value, OracleParameter))
        End Function

        ' Names match without regard to case or a leading ':' (":CIA", "CIA" and "cia" are one parameter).
        Public Overrides Function IndexOf(ByVal parameterName As String) As Integer
            Dim buscado As String = If(parameterName, "").TrimStart(":"c)
            Return _lista.FindIndex(Function(p) String.Equals(p.ParameterName.TrimStart(":"c), buscado, StringComparison.OrdinalIgnoreCase))
        End Function

        Public Overrides Sub Insert(ByVal index As Integer, ByVal value As Object)
            _lista.Insert(index, DirectCast(value, OracleParameter))
        End Sub

        Public Overrides Sub Remove(ByVal value As Object)
            _lista.Remove(DirectCast(value, OracleParameter))
        End Sub

        Public Overrides Sub RemoveAt(ByVal index As Integer)
            _lista.RemoveAt(index)
        End Sub

        Public Overrides Sub RemoveAt(ByVal parameterName As String)
            _lista.RemoveAt(IndexOf(parameterName))
        End Sub

        Protected Overrides Function GetParameter(ByVal index As Integer) As DbParameter
            Return _lista(index)
        End Function

        Protected Overrides Function GetParameter(ByVal parameterName As String) As DbParameter
            Return _lista(IndexOf(parameterName))
        End Function

        Protected Overrides Sub SetParameter(ByVal index As Integer, ByVal value As DbParameter)
            _lista(index) = DirectCast(value, OracleParameter)
        End Sub

        Protected Overrides Sub SetParameter(ByVal parameterName As String, ByVal value As DbParameter)
            _lista(IndexOf(parameterName)) = DirectCast(value, OracleParameter)
        End Sub

    End Class

End Namespace
