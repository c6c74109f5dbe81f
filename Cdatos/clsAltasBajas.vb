Imports System.Data.OracleClient

''' <summary>
''' Consultas, altas, modificaciones y bajas con SQL ya armado por el formulario.
''' Guardar, Actualizar y Eliminar devuelven 1 si la sentencia se ejecuto y 0 si fallo.
''' </summary>
Public Class clsAltasBajas

    'Bases de datos que nombran los formularios; todas llegan a la misma conexion
    Public Enum BD
        Sevilla = 1
    End Enum

    Public Enum EnumLaTabla
        Comercializa = 1
    End Enum

    'Resultado de Controles.clsValidaObligatorio.Valida: 1 cuando falta un campo obligatorio
    Public Enum EnumValidacion
        [Error] = 1
    End Enum

    Private objCDatos As New CDatos

    'Parametros lleva los valores de los :NOMBRE de la sentencia
    Public Function Consultar(ByVal Sql As String, ByVal BaseDatos As Integer, ByVal ParamArray Parametros() As OracleParameter) As DataSet
        Return objCDatos.Consultar(Sql, BaseDatos, Parametros)
    End Function

    Public Function Guardar(ByVal Sql As String, ByVal BaseDatos As Integer, ByVal ParamArray Parametros() As OracleParameter) As Integer
        Return Ejecutar(Sql, Parametros)
    End Function

    Public Function Actualizar(ByVal Sql As String, ByVal BaseDatos As Integer, ByVal ParamArray Parametros() As OracleParameter) As Integer
        Return Ejecutar(Sql, Parametros)
    End Function

    Public Function Eliminar(ByVal Sql As String, ByVal BaseDatos As Integer) As Integer
        Return Ejecutar(Sql)
    End Function

    'Todas las sentencias en una transaccion: 1 si todas se ejecutaron, 0 si una fallo y no queda ninguna
    Public Function GuardarTodo(ByVal Sentencias As List(Of String)) As Integer
        Try
            Using cnn As New OracleConnection(objCDatos.cadenaconexion())
                cnn.Open()
                Dim tx As OracleTransaction = cnn.BeginTransaction()
                For Each Sql As String In Sentencias
                    Dim cmd As New OracleCommand(Sql, cnn, tx)
                    cmd.ExecuteNonQuery()
                Next
                tx.Commit()
            End Using
            Return 1
        Catch ex As Exception
            Trace.TraceError(ex.Message)
            Return 0
        End Try
    End Function

    Private Function Ejecutar(ByVal Sql As String, ByVal ParamArray Parametros() As OracleParameter) As Integer
        Try
            Using cnn As New OracleConnection(objCDatos.cadenaconexion())
                cnn.Open()
                Dim cmd As New OracleCommand(Sql, cnn)
                cmd.Parameters.AddRange(Parametros)
                cmd.ExecuteNonQuery()
            End Using
            Return 1
        Catch ex As Exception
            Trace.TraceError(ex.Message)
            Return 0
        End Try
    End Function

End Class
