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

    Public Function Consultar(ByVal Sql As String, ByVal BaseDatos As Integer) As DataSet
        Return objCDatos.Consultar(Sql, BaseDatos)
    End Function

    Public Function Guardar(ByVal Sql As String, ByVal BaseDatos As Integer) As Integer
        Return Ejecutar(Sql)
    End Function

    Public Function Actualizar(ByVal Sql As String, ByVal BaseDatos As Integer) As Integer
        Return Ejecutar(Sql)
    End Function

    Public Function Eliminar(ByVal Sql As String, ByVal BaseDatos As Integer) As Integer
        Return Ejecutar(Sql)
    End Function

    Private Function Ejecutar(ByVal Sql As String) As Integer
        Try
            Using cnn As New OracleConnection(objCDatos.cadenaconexion())
                cnn.Open()
                Dim cmd As New OracleCommand(Sql, cnn)
                cmd.ExecuteNonQuery()
            End Using
            Return 1
        Catch ex As Exception
            Trace.TraceError(ex.Message)
            Return 0
        End Try
    End Function

End Class
