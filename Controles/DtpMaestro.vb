Imports System.ComponentModel
Imports System.Globalization

''' <summary>
''' Date picker of the program's forms. In the Short format it shows and gives its Text as dd/MM/yyyy, the form the
''' program's SQL writes dates in; setting Text takes a date in the current culture or as dd/MM/yyyy.
''' </summary>
Public Class DtpMaestro
    Inherits DateTimePicker

    Private Const FORMATO As String = "dd/MM/yyyy"

    Public Sub New()
        Format = DateTimePickerFormat.Short
    End Sub

    Public Sub New(container As IContainer)
        Me.New()
        If container IsNot Nothing Then container.Add(Me)
    End Sub

    Public Shadows Property Format As DateTimePickerFormat
        Get
            Return If(MyBase.Format = DateTimePickerFormat.Custom AndAlso CustomFormat = FORMATO, DateTimePickerFormat.Short, MyBase.Format)
        End Get
        Set(value As DateTimePickerFormat)
            If value = DateTimePickerFormat.Short Then
                CustomFormat = FORMATO
                MyBase.Format = DateTimePickerFormat.Custom
            Else
                MyBase.Format = value
            End If
        End Set
    End Property

    Public Overrides Property Text As String
        Get
            If Format = DateTimePickerFormat.Short Then Return Value.ToString(FORMATO, CultureInfo.InvariantCulture)
            Return MyBase.Text
        End Get
        Set(value As String)
            Dim fecha As Date
            If String.IsNullOrWhiteSpace(value) Then
                Me.Value = Date.Now
            ElseIf Date.TryParse(value, CultureInfo.CurrentCulture, DateTimeStyles.None, fecha) OrElse
                   Date.TryParseExact(value.Trim.Split(" "c)(0), FORMATO, CultureInfo.InvariantCulture, DateTimeStyles.None, fecha) Then
                Me.Value = fecha
            Else
                Throw New FormatException("Fecha no valida: " & value)
            End If
        End Set
    End Property
End Class
