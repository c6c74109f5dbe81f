Imports System.Globalization

''' <summary>
''' Importe en letras: "CIENTO VEINTITRES CON 45/100".
''' </summary>
Public Class NumeroaLetras

    ''' <summary>
    ''' Every number from 0 to 29 has its own word here, because those numbers are written as one
    ''' word.
    ''' </summary>
    Private Shared ReadOnly Unidades() As String = {"CERO", "UNO", "DOS", "TRES", "CUATRO", "CINCO", "SEIS", "SIETE", "OCHO", "NUEVE", _
        "DIEZ", "ONCE", "DOCE", "TRECE", "CATORCE", "QUINCE", "DIECISEIS", "DIECISIETE", "DIECIOCHO", "DIECINUEVE", _
        "VEINTE", "VEINTIUNO", "VEINTIDOS", "VEINTITRES", "VEINTICUATRO", "VEINTICINCO", "VEINTISEIS", "VEINTISIETE", "VEINTIOCHO", "VEINTINUEVE"}
    ''' <summary>
    ''' Tens start at TREINTA. Grupo never reads the first three entries.
    ''' </summary>
    Private Shared ReadOnly Decenas() As String = {"", "", "", "TREINTA", "CUARENTA", "CINCUENTA", "SESENTA", "SETENTA", "OCHENTA", "NOVENTA"}
    ''' <summary>
    ''' Index 1 is CIENTO. Grupo returns CIEN only for exactly 100.
    ''' </summary>
    Private Shared ReadOnly Centenas() As String = {"", "CIENTO", "DOSCIENTOS", "TRESCIENTOS", "CUATROCIENTOS", "QUINIENTOS", "SEISCIENTOS", "SETECIENTOS", "OCHOCIENTOS", "NOVECIENTOS"}

    Public Function Letras(ByVal Numero As String) As String
        Dim Valor As Decimal
        ' The text is read in the current culture first, then in the invariant one. If both fail,
        ' Valor stays 0 and the result is "CERO CON 00/100".
        If Not Decimal.TryParse(Numero, NumberStyles.Number, CultureInfo.CurrentCulture, Valor) Then
            Decimal.TryParse(Numero, NumberStyles.Number, CultureInfo.InvariantCulture, Valor)
        End If
        ' The sign is dropped and the value is rounded to cents away from zero. For example,
        ' 123.455 becomes 123.46, giving Entero 123 and Centimos 46, so the result is "CIENTO
        ' VEINTITRES CON 46/100".
        Valor = Math.Round(Math.Abs(Valor), 2, MidpointRounding.AwayFromZero)
        Dim Entero As Long = CLng(Decimal.Truncate(Valor))
        Dim Centimos As Integer = CInt((Valor - Entero) * 100)
        Return Convertir(Entero) & " CON " & Centimos.ToString("00") & "/100"
    End Function

    Private Function Convertir(ByVal Valor As Long) As String
        If Valor = 0 Then Return "CERO"
        Dim Texto As String = ""
        ' The value is split into millions, thousands and the rest. For example, 2021500 gives DOS
        ' MILLONES, then VEINTIUN MIL, then QUINIENTOS.
        Dim Millones As Long = Valor \ 1000000
        Dim Miles As Long = (Valor \ 1000) Mod 1000
        Dim Resto As Long = Valor Mod 1000
        If Millones = 1 Then
            Texto = "UN MILLON"
        ElseIf Millones > 1 Then
            Texto = Apocope(Convertir(Millones)) & " MILLONES"
        End If
        If Miles = 1 Then
            ' One thousand is written as MIL, not UN MIL.
            Texto &= " MIL"
        ElseIf Miles > 1 Then
            Texto &= " " & Apocope(Grupo(Miles)) & " MIL"
        End If
        If Resto > 0 Then Texto &= " " & Grupo(Resto)
        Return Texto.Trim
    End Function

    'UNO pierde la O delante de MIL y MILLONES (VEINTIUN MIL, CIENTO UN MILLONES)
    Private Function Apocope(ByVal Texto As String) As String
        ' Only a final UNO is shortened, so VEINTIUNO becomes VEINTIUN.
        If Texto.EndsWith("UNO") Then Return Texto.Substring(0, Texto.Length - 1)
        Return Texto
    End Function

    'De 1 a 999
    Private Function Grupo(ByVal Valor As Long) As String
        If Valor = 100 Then Return "CIEN"
        Dim Texto As String = Centenas(CInt(Valor \ 100))
        Dim Dos As Integer = CInt(Valor Mod 100)
        ' Below 100 the hundreds entry is "", and the Trim at the end removes the leading space
        ' this leaves.
        If Dos = 0 Then Return Texto
        If Dos < 30 Then
            Texto &= " " & Unidades(Dos)
        Else
            Texto &= " " & Decenas(Dos \ 10)
            ' For example, 45 gives CUARENTA Y CINCO, while 40 stays CUARENTA.
            If Dos Mod 10 > 0 Then Texto &= " Y " & Unidades(Dos Mod 10)
        End If
        Return Texto.Trim
    End Function

End Class
