' Stand-in for the DevExpress WinForms control suite (namespace DevExpress.Utils), written for PRDORDENTRABAJO
' from how the program calls it. Appearance settings are kept but not drawn.
Imports System.ComponentModel

Namespace DevExpress.Utils

    Public Enum HorzAlignment
        [Default]
        Near
        Center
        Far
    End Enum

    Public Enum FormatType
        None
        Numeric
        DateTime
        Custom
    End Enum

    Public Enum Locations
        [Default]
        Left
        Top
        Right
        Bottom
    End Enum

    Public Class TextOptions
        Public Property HAlignment As HorzAlignment = HorzAlignment.Default
    End Class

    Public Class AppearanceOptions
        Public Property UseTextOptions As Boolean
        Public Property UseForeColor As Boolean
        Public Property UseBackColor As Boolean
        Public Property UseFont As Boolean
        Public Property UseBorderColor As Boolean
    End Class

    Public Class AppearanceObject
        Public ReadOnly Property Options As New AppearanceOptions
        Public ReadOnly Property TextOptions As New TextOptions
        Public Property ForeColor As Color = Color.Empty
        Public Property BackColor As Color = Color.Empty
        Public Property BackColor2 As Color = Color.Empty
        Public Property BorderColor As Color = Color.Empty
        Public Property Font As Font

        ''' <summary>Gives the control the colours and font whose Use option is set.</summary>
        Public Sub ApplyTo(control As Control)
            If Options.UseForeColor AndAlso Not ForeColor.IsEmpty Then control.ForeColor = ForeColor
            If Options.UseBackColor AndAlso Not BackColor.IsEmpty Then control.BackColor = BackColor
            If Options.UseFont AndAlso Font IsNot Nothing Then control.Font = Font
        End Sub
    End Class

    ''' <summary>Serialized images of an ImageCollection; the program's resources hold none.</summary>
    <Serializable>
    Public Class ImageCollectionStreamer
    End Class

    ''' <summary>The images of an ImageCollection. The program's image streams are missing art, so naming an
    ''' image that isn't there adds a blank placeholder in its place.</summary>
    Public Class ImageCollectionImages
        Private ReadOnly lista As ImageList

        Friend Sub New(lista As ImageList)
            Me.lista = lista
        End Sub

        Public Sub SetKeyName(index As Integer, name As String)
            While lista.Images.Count <= index
                lista.Images.Add(New Bitmap(lista.ImageSize.Width, lista.ImageSize.Height))
            End While
            lista.Images.SetKeyName(index, name)
        End Sub
    End Class

    Public Class ImageCollection
        Inherits Component
        Implements ISupportInitialize

        Private ReadOnly lista As New ImageList

        Public Sub New(container As IContainer)
            If container IsNot Nothing Then container.Add(Me)
        End Sub

        Public Property ImageSize As Size
            Get
                Return lista.ImageSize
            End Get
            Set(value As Size)
                lista.ImageSize = value
            End Set
        End Property

        Public Property ImageStream As ImageCollectionStreamer

        Public ReadOnly Property Images As ImageCollectionImages
            Get
                Return New ImageCollectionImages(lista)
            End Get
        End Property

        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub

        Public Sub EndInit() Implements ISupportInitialize.EndInit
        End Sub
    End Class

End Namespace
