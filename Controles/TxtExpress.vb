Imports System.ComponentModel

''' <summary>
''' Text box of the program's forms. Tipo decides which keys it takes: the numeric kinds take digits (and a decimal
''' point where decimals are allowed), the date kinds digits and "/", the rest any key. Obligatorio marks the field
''' as required for clsValidaObligatorio.
''' </summary>
Public Class TxtExpress
    Inherits DevExpress.XtraEditors.TextEdit

    Public Enum EnumTipo
        Normal
        Normal_
        Alfanumerico
        Cad
        Cadena
        eCadena
        Caracter
        Caracteres
        FreeTextBox
        Ninguno
        OTROS
        Sin_Formato
        STG
        STb
        STR
        Strs
        [String]
        vString
        Texto
        SoloTexto
        Letras
        letra
        SoloLetras_SinEspacios
        eTodos
        xDescripcion10
        ' Integer kinds: digits only (a decimal point too when NroDecimales > 0).
        Entero
        Enteros
        Int
        Ints
        vInteger
        SoloNumerico
        Numeros
        ' Decimal kinds: digits and one decimal point.
        [Decimal]
        Decimales
        vDecimal
        NUMERO_DECIMAL
        Numero
        Number
        Numerico
        Cantidad
        Costo
        Monto
        Porcentual
        ' Date kinds: digits and "/".
        Fecha
        DateTime
    End Enum

    Public Property Tipo As EnumTipo = EnumTipo.Normal
    Public Property Mayusculas As Boolean
    Public Property NroDecimales As Integer
    Public Property Obligatorio As Boolean

    Public Sub New()
    End Sub

    Public Sub New(container As IContainer)
        If container IsNot Nothing Then container.Add(Me)
    End Sub

    Private Function EsEntero() As Boolean
        Return Tipo >= EnumTipo.Entero AndAlso Tipo <= EnumTipo.Numeros
    End Function

    Private Function EsDecimal() As Boolean
        Return Tipo >= EnumTipo.Decimal AndAlso Tipo <= EnumTipo.Porcentual
    End Function

    ''' <summary>True when the key may go into the text as Tipo says.</summary>
    Private Function Acepta(c As Char) As Boolean
        If Char.IsControl(c) Then Return True
        If EsEntero() OrElse EsDecimal() Then
            If Char.IsDigit(c) Then Return True
            ' One decimal point, outside the selection that the key replaces.
            If c = "."c AndAlso (EsDecimal() OrElse NroDecimales > 0) Then
                Return Not (Text.Remove(SelectionStart, SelectionLength)).Contains(".")
            End If
            Return False
        End If
        If Tipo = EnumTipo.Fecha OrElse Tipo = EnumTipo.DateTime Then Return Char.IsDigit(c) OrElse c = "/"c
        If Tipo = EnumTipo.SoloLetras_SinEspacios Then Return c <> " "c
        Return True
    End Function

    Protected Overrides Sub OnKeyPress(e As KeyPressEventArgs)
        If Not Acepta(e.KeyChar) Then
            e.Handled = True
        ElseIf Mayusculas Then
            e.KeyChar = Char.ToUpper(e.KeyChar)
        End If
        MyBase.OnKeyPress(e)
    End Sub
End Class
