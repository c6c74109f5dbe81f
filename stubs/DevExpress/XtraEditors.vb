' Stand-in for the DevExpress WinForms control suite (namespace DevExpress.XtraEditors), written for PRDORDENTRABAJO
' from how the program calls it. Each editor is the nearest plain Windows Forms control; its settings live in
' Properties (a repository item) and are applied when they change. Look-and-feel settings are kept and not drawn.
Imports System.ComponentModel
Imports DevExpress.Utils
Imports DevExpress.XtraEditors.Controls
Imports DevExpress.XtraEditors.Repository

Namespace DevExpress.XtraEditors

    Public Enum LabelAutoSizeMode
        [Default]
        None
        Horizontal
        Vertical
    End Enum

    Public Enum ImageLocation
        [Default]
        TopCenter
        TopLeft
        TopRight
        MiddleCenter
        MiddleLeft
        MiddleRight
        BottomCenter
        BottomLeft
        BottomRight
    End Enum

    ''' <summary>Shows the ToolTip text the designers give the editors.</summary>
    Friend Module Consejos
        Private ReadOnly ayuda As New ToolTip

        Public Sub Mostrar(control As Control, texto As String)
            ayuda.SetToolTip(control, texto)
        End Sub
    End Module

    Public Class XtraForm
        Inherits Form

        Public ReadOnly Property Appearance As New AppearanceObject
        Public ReadOnly Property LookAndFeel As New DevExpress.LookAndFeel.UserLookAndFeel

        Protected Overrides Sub OnLoad(e As EventArgs)
            Appearance.ApplyTo(Me)
            MyBase.OnLoad(e)
        End Sub

        ' The program ends its dialogs with Me.Dispose(). Mono's WinForms then leaves the modal loop without
        ' enabling the forms behind it again, so a dialog still shown is closed first.
        Protected Overrides Sub Dispose(disposing As Boolean)
            If disposing AndAlso Modal AndAlso Visible Then Close()
            MyBase.Dispose(disposing)
        End Sub
    End Class

    Public Class LabelControl
        Inherits Label

        Private _autoSizeMode As LabelAutoSizeMode = LabelAutoSizeMode.Default
        Private _toolTip As String = ""

        Public ReadOnly Property Appearance As New AppearanceObject
        Public Shadows Property BorderStyle As BorderStyles = BorderStyles.Default

        Public Sub New()
            AutoSize = True
        End Sub

        Public Shadows Property AutoSizeMode As LabelAutoSizeMode
            Get
                Return _autoSizeMode
            End Get
            Set(value As LabelAutoSizeMode)
                _autoSizeMode = value
                ' Vertical grows the width just as Horizontal does. In DevExpress, Vertical keeps
                ' the width, wraps the text and grows the height.
                AutoSize = value <> LabelAutoSizeMode.None
            End Set
        End Property

        Public Property ToolTip As String
            Get
                Return _toolTip
            End Get
            Set(value As String)
                _toolTip = value
                Consejos.Mostrar(Me, value)
            End Set
        End Property

        Protected Overrides Sub OnCreateControl()
            MyBase.OnCreateControl()
            Appearance.ApplyTo(Me)
            If Appearance.Options.UseTextOptions Then
                Select Case Appearance.TextOptions.HAlignment
                    Case HorzAlignment.Center : TextAlign = ContentAlignment.MiddleCenter
                    Case HorzAlignment.Far : TextAlign = ContentAlignment.MiddleRight
                End Select
            End If
            ' Every style other than Default and NoBorder gives the same 3D border, where
            ' DevExpress draws the chosen style.
            If BorderStyle <> BorderStyles.Default AndAlso BorderStyle <> BorderStyles.NoBorder Then MyBase.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        End Sub
    End Class

    Public Class SimpleButton
        Inherits Button

        Private _imageLocation As ImageLocation = ImageLocation.Default
        Private _toolTip As String = ""

        Public ReadOnly Property Appearance As New AppearanceObject
        Public ReadOnly Property LookAndFeel As New DevExpress.LookAndFeel.UserLookAndFeel
        Public Property ButtonStyle As BorderStyles = BorderStyles.Default
        Public Property StyleController As Object

        Public Sub New()
            TextImageRelation = TextImageRelation.ImageBeforeText
        End Sub

        Public Property ImageLocation As ImageLocation
            Get
                Return _imageLocation
            End Get
            Set(value As ImageLocation)
                _imageLocation = value
                ' Only MiddleCenter changes the layout. Every other location puts the image before
                ' the text, unlike DevExpress, which places the image at the named spot.
                TextImageRelation = If(value = ImageLocation.MiddleCenter, TextImageRelation.Overlay, TextImageRelation.ImageBeforeText)
            End Set
        End Property

        Public Property ToolTip As String
            Get
                Return _toolTip
            End Get
            Set(value As String)
                _toolTip = value
                Consejos.Mostrar(Me, value)
            End Set
        End Property
    End Class

    Public Class GroupControl
        Inherits GroupBox
        Implements ISupportInitialize

        Public ReadOnly Property Appearance As New AppearanceObject
        Public ReadOnly Property LookAndFeel As New DevExpress.LookAndFeel.UserLookAndFeel

        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub

        Public Sub EndInit() Implements ISupportInitialize.EndInit
        End Sub
    End Class

    Public Class PanelControl
        Inherits Panel
        Implements ISupportInitialize

        Public ReadOnly Property Appearance As New AppearanceObject
        Public ReadOnly Property LookAndFeel As New DevExpress.LookAndFeel.UserLookAndFeel
        ''' <summary>
        ''' Shadows the Panel border and is never read, so the panel never draws a border, whatever
        ''' this is set to. A DevExpress PanelControl draws one by default and follows this value.
        ''' </summary>
        Public Shadows Property BorderStyle As BorderStyles = BorderStyles.Default

        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub

        Public Sub EndInit() Implements ISupportInitialize.EndInit
        End Sub
    End Class

    ''' <summary>A one-line text editor on a TextBox. EditValue is its text.</summary>
    Public Class TextEdit
        Inherits TextBox
        Implements ISupportInitialize

        Private ReadOnly _properties As RepositoryItem
        Private _toolTip As String = ""

        Public Event EditValueChanged As EventHandler

        Public Property EnterMoveNextControl As Boolean

        Public Sub New()
            _properties = CreateProperties()
            AddHandler _properties.PropertiesChanged, Sub() ApplyProperties()
        End Sub

        Protected Overridable Function CreateProperties() As RepositoryItem
            Return New RepositoryItemTextEdit
        End Function

        Public ReadOnly Property Properties As RepositoryItemTextEdit
            Get
                Return DirectCast(_properties, RepositoryItemTextEdit)
            End Get
        End Property

        Public Property EditValue As Object
            Get
                ' Always a String, with Nothing and DBNull read back as "". DevExpress gives back
                ' the object that was assigned, such as an Integer or Nothing.
                Return Text
            End Get
            Set(value As Object)
                Text = If(value Is Nothing OrElse IsDBNull(value), "", value.ToString)
            End Set
        End Property

        Public Property ToolTip As String
            Get
                Return _toolTip
            End Get
            Set(value As String)
                _toolTip = value
                Consejos.Mostrar(Me, value)
            End Set
        End Property

        Protected Overridable Sub ApplyProperties()
            Dim p = Properties
            [ReadOnly] = p.ReadOnly
            CharacterCasing = p.CharacterCasing
            ' Zero means no limit in DevExpress, but here it becomes the TextBox limit of 32767
            ' characters.
            MaxLength = If(p.MaxLength > 0, p.MaxLength, 32767)
            PasswordChar = p.PasswordChar
        End Sub

        Protected Overrides Sub OnCreateControl()
            MyBase.OnCreateControl()
            Properties.Appearance.ApplyTo(Me)
            If Properties.Appearance.Options.UseTextOptions Then
                Select Case Properties.Appearance.TextOptions.HAlignment
                    Case HorzAlignment.Center : TextAlign = HorizontalAlignment.Center
                    Case HorzAlignment.Far : TextAlign = HorizontalAlignment.Right
                End Select
            End If
        End Sub

        Protected Overrides Sub OnTextChanged(e As EventArgs)
            MyBase.OnTextChanged(e)
            RaiseEvent EditValueChanged(Me, EventArgs.Empty)
        End Sub

        Protected Overrides Sub OnKeyDown(e As KeyEventArgs)
            MyBase.OnKeyDown(e)
            If EnterMoveNextControl AndAlso Not e.Handled AndAlso e.KeyCode = Keys.Enter AndAlso e.Modifiers = Keys.None Then
                e.SuppressKeyPress = True
                Dim forma = FindForm()
                If forma IsNot Nothing Then forma.SelectNextControl(Me, True, True, True, True)
            End If
        End Sub

        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub

        Public Sub EndInit() Implements ISupportInitialize.EndInit
        End Sub
    End Class

    Public Class MemoEdit
        Inherits TextEdit

        Public Sub New()
            Multiline = True
            AcceptsReturn = True
            ScrollBars = ScrollBars.Vertical
        End Sub

        Protected Overrides Function CreateProperties() As RepositoryItem
            Return New RepositoryItemMemoEdit
        End Function

        Public Shadows ReadOnly Property Properties As RepositoryItemMemoEdit
            Get
                Return DirectCast(MyBase.Properties, RepositoryItemMemoEdit)
            End Get
        End Property
    End Class

    ''' <summary>A text editor with buttons at its right; a click raises ButtonPressed and ButtonClick.</summary>
    Public Class ButtonEdit
        Inherits TextEdit

        Public Event ButtonClick As ButtonPressedEventHandler
        Public Event ButtonPressed As ButtonPressedEventHandler

        Public Sub New()
            AddHandler Properties.ButtonPressed, Sub(s, e) RaiseEvent ButtonPressed(s, e)
            AddHandler Properties.ButtonClick, Sub(s, e) RaiseEvent ButtonClick(s, e)
        End Sub

        Protected Overrides Function CreateProperties() As RepositoryItem
            Return New RepositoryItemButtonEdit
        End Function

        Public Shadows ReadOnly Property Properties As RepositoryItemButtonEdit
            Get
                Return DirectCast(MyBase.Properties, RepositoryItemButtonEdit)
            End Get
        End Property

        Protected Overrides Sub ApplyProperties()
            MyBase.ApplyProperties()
            For Each viejo In Controls.OfType(Of Button).ToList
                Controls.Remove(viejo)
                viejo.Dispose()
            Next
            For Each boton In Properties.Buttons
                Dim b As New Button With {.Dock = DockStyle.Right, .Width = 20, .TabStop = False, .Cursor = Cursors.Default,
                                          .Text = If(boton.Kind = ButtonPredefines.Combo, "▼", "...")}
                Dim actual = boton
                AddHandler b.Click, Sub() PerformClick(actual)
                Controls.Add(b)
            Next
        End Sub

        ''' <summary>Acts as a click on the given button.</summary>
        Public Sub PerformClick(button As EditorButton)
            Properties.RaiseButtonClick(Me, button)
        End Sub
    End Class

    ''' <summary>A drop-down list on a ComboBox showing Properties.DataSource's DisplayMember; EditValue is the
    ''' ValueMember of the chosen row.</summary>
    Public Class LookUpEdit
        Inherits ComboBox
        Implements ISupportInitialize

        Private ReadOnly _properties As New RepositoryItemLookUpEdit
        Private _editValue As Object
        Private _cargando As Boolean

        Public Event EditValueChanged As EventHandler

        Private Class Fila
            Public ReadOnly Valor As Object
            Public ReadOnly Texto As String

            Public Sub New(valor As Object, texto As String)
                Me.Valor = valor
                Me.Texto = texto
            End Sub

            Public Overrides Function ToString() As String
                Return Texto
            End Function
        End Class

        Public Sub New()
            DropDownStyle = ComboBoxStyle.DropDownList
            AddHandler _properties.PropertiesChanged, Sub() Cargar()
        End Sub

        Public ReadOnly Property Properties As RepositoryItemLookUpEdit
            Get
                Return _properties
            End Get
        End Property

        Private Sub Cargar()
            _cargando = True
            Items.Clear()
            Dim vista = _properties.Filas()
            If vista IsNot Nothing Then
                Dim tabla = vista.Table
                For Each fila As DataRowView In vista
                    Dim valor = If(tabla.Columns.Contains(_properties.ValueMember), fila(_properties.ValueMember), Nothing)
                    Dim texto = If(tabla.Columns.Contains(_properties.DisplayMember), fila(_properties.DisplayMember).ToString, Convert.ToString(valor))
                    Items.Add(New Fila(valor, texto))
                Next
            End If
            SelectedIndex = IndiceDe(_editValue)
            _cargando = False
        End Sub

        Private Function IndiceDe(valor As Object) As Integer
            If valor Is Nothing OrElse IsDBNull(valor) Then Return -1
            For i = 0 To Items.Count - 1
                Dim v = DirectCast(Items(i), Fila).Valor
                If Object.Equals(v, valor) OrElse (v IsNot Nothing AndAlso v.ToString = valor.ToString) Then Return i
            Next
            Return -1
        End Function

        Public Property EditValue As Object
            Get
                Return _editValue
            End Get
            Set(value As Object)
                If Object.Equals(value, _editValue) Then Return
                _editValue = value
                _cargando = True
                SelectedIndex = IndiceDe(value)
                _cargando = False
                RaiseEvent EditValueChanged(Me, EventArgs.Empty)
            End Set
        End Property

        Public Property ItemIndex As Integer
            Get
                Return SelectedIndex
            End Get
            Set(value As Integer)
                SelectedIndex = value
            End Set
        End Property

        ''' <summary>The shown text; setting it picks the row with that display text (or that value).</summary>
        Public Overrides Property Text As String
            Get
                Return If(SelectedIndex >= 0, Items(SelectedIndex).ToString, "")
            End Get
            Set(value As String)
                Dim indice = -1
                For i = 0 To Items.Count - 1
                    If Items(i).ToString = value Then indice = i : Exit For
                Next
                If indice < 0 Then indice = IndiceDe(value)
                SelectedIndex = indice
            End Set
        End Property

        Protected Overrides Sub OnSelectedIndexChanged(e As EventArgs)
            MyBase.OnSelectedIndexChanged(e)
            If _cargando Then Return
            Dim nuevo = If(SelectedIndex >= 0, DirectCast(Items(SelectedIndex), Fila).Valor, Nothing)
            If Object.Equals(nuevo, _editValue) Then Return
            _editValue = nuevo
            RaiseEvent EditValueChanged(Me, EventArgs.Empty)
        End Sub

        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub

        Public Sub EndInit() Implements ISupportInitialize.EndInit
        End Sub
    End Class

    Public Class CheckEdit
        Inherits CheckBox
        Implements ISupportInitialize

        Private ReadOnly _properties As New RepositoryItemCheckEdit
        Private _toolTip As String = ""

        Public Sub New()
            AddHandler _properties.PropertiesChanged, Sub()
                                                          Text = _properties.Caption
                                                          AutoCheck = Not _properties.ReadOnly
                                                      End Sub
        End Sub

        Public ReadOnly Property Properties As RepositoryItemCheckEdit
            Get
                Return _properties
            End Get
        End Property

        Public Property EditValue As Object
            Get
                ' Always a Boolean here. DevExpress reports the value matching the check state
                ' (ValueChecked, ValueUnchecked or ValueGrayed). A string such as "S" assigned
                ' below makes CBool throw.
                Return Checked
            End Get
            Set(value As Object)
                Checked = value IsNot Nothing AndAlso Not IsDBNull(value) AndAlso CBool(value)
            End Set
        End Property

        Public Property ToolTip As String
            Get
                Return _toolTip
            End Get
            Set(value As String)
                _toolTip = value
                Consejos.Mostrar(Me, value)
            End Set
        End Property

        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub

        Public Sub EndInit() Implements ISupportInitialize.EndInit
        End Sub
    End Class

    ''' <summary>A row of radio buttons made from Properties.Items; SelectedIndex picks one.</summary>
    Public Class RadioGroup
        Inherits Panel
        Implements ISupportInitialize

        Private ReadOnly _properties As New RepositoryItemRadioGroup
        Private _selectedIndex As Integer = -1

        Public Event SelectedIndexChanged As EventHandler

        Public Property AutoSizeInLayoutControl As Boolean

        Public Sub New()
            AddHandler _properties.PropertiesChanged, Sub() Dibujar()
        End Sub

        Public ReadOnly Property Properties As RepositoryItemRadioGroup
            Get
                Return _properties
            End Get
        End Property

        Private Sub Dibujar()
            SuspendLayout()
            Controls.Clear()
            Dim n = _properties.Items.Count
            For i = 0 To n - 1
                Dim indice = i
                Dim r As New RadioButton With {.Text = _properties.Items(i).Description, .AutoSize = False,
                                               .Left = i * Math.Max(Width, 1) \ Math.Max(n, 1), .Top = 0,
                                               .Width = Math.Max(Width, 1) \ Math.Max(n, 1), .Height = Math.Max(Height, 20)}
                AddHandler r.CheckedChanged, Sub(s, e) If DirectCast(s, RadioButton).Checked Then SelectedIndex = indice
                Controls.Add(r)
            Next
            ResumeLayout()
            ' The first item is selected from the start (its Value is Nothing, like EditValue): no change to announce.
            If _selectedIndex < 0 AndAlso n > 0 Then _selectedIndex = 0
            Marcar()
        End Sub

        Private Sub Marcar()
            For i = 0 To Controls.Count - 1
                DirectCast(Controls(i), RadioButton).Checked = (i = _selectedIndex)
            Next
        End Sub

        Protected Overrides Sub OnResize(e As EventArgs)
            MyBase.OnResize(e)
            Dim n = Controls.Count
            For i = 0 To n - 1
                Controls(i).SetBounds(i * Width \ n, 0, Width \ n, Height)
            Next
        End Sub

        Public Property SelectedIndex As Integer
            Get
                Return _selectedIndex
            End Get
            Set(value As Integer)
                If value = _selectedIndex Then Return
                _selectedIndex = value
                Marcar()
                RaiseEvent SelectedIndexChanged(Me, EventArgs.Empty)
            End Set
        End Property

        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub

        Public Sub EndInit() Implements ISupportInitialize.EndInit
        End Sub
    End Class

    Public Class PictureEdit
        Inherits PictureBox

        Private ReadOnly _properties As New RepositoryItemPictureEdit

        Public Sub New()
            AddHandler _properties.PropertiesChanged, Sub()
                                                          Select Case _properties.SizeMode
                                                              Case PictureSizeMode.Stretch : SizeMode = PictureBoxSizeMode.StretchImage
                                                              ' Squeeze shares Zoom here, so small images are
                                                              ' enlarged to fill the box. In DevExpress, Squeeze
                                                              ' shows an image at its own size and shrinks it only
                                                              ' when it does not fit.
                                                              Case PictureSizeMode.Zoom, PictureSizeMode.Squeeze : SizeMode = PictureBoxSizeMode.Zoom
                                                              Case Else : SizeMode = PictureBoxSizeMode.Normal
                                                          End Select
                                                      End Sub
        End Sub

        Public ReadOnly Property Properties As RepositoryItemPictureEdit
            Get
                Return _properties
            End Get
        End Property
    End Class

End Namespace
