Imports System.Reflection
Imports System.Data.OracleClient

''' <summary>
''' Drives the program as a user does: opens the main window through the company dialog, clicks what is on
''' screen by its caption (ribbon items, navigation links, context menu items, buttons) and answers the
''' dialogs the program opens modally, message boxes included, so that no test waits on a window.
''' </summary>
Public Module Usuario

    Private ReadOnly Pendientes As New List(Of KeyValuePair(Of Type, Action(Of Form)))
    Private WithEvents Reloj As Timer

    ''' <summary>Texts of the message boxes the program showed since the last Limpiar.</summary>
    Public ReadOnly Mensajes As New List(Of String)

    ''' <summary>The button a message box is answered with when it offers it (Yes, OK, ...).</summary>
    Public Respuesta As DialogResult = DialogResult.Yes

    Public Function Conexion() As OracleConnection
        Dim cnn As New OracleConnection(New Cdatos.CDatos().cadenaconexion)
        cnn.Open()
        Return cnn
    End Function

    ''' <summary>A command on the connection with the :NAME parameters given as name, value pairs.</summary>
    Private Function Comando(ByVal cnn As OracleConnection, ByVal sql As String, ByVal valores() As Object) As OracleCommand
        Dim cmd As New OracleCommand(sql, cnn)
        For i = 0 To valores.Length - 1 Step 2
            cmd.Parameters.AddWithValue(CStr(valores(i)), valores(i + 1))
        Next
        Return cmd
    End Function

    Public Function Valor(ByVal sql As String, ByVal ParamArray valores() As Object) As Object
        Using cnn = Conexion()
            Return Comando(cnn, sql, valores).ExecuteScalar()
        End Using
    End Function

    Public Function Filas(ByVal sql As String, ByVal ParamArray valores() As Object) As DataTable
        Dim tabla As New DataTable
        Using cnn = Conexion()
            Call New OracleDataAdapter(Comando(cnn, sql, valores)).Fill(tabla)
        End Using
        Return tabla
    End Function

    Public Sub Ejecutar(ByVal sql As String, ByVal ParamArray valores() As Object)
        Using cnn = Conexion()
            Comando(cnn, sql, valores).ExecuteNonQuery()
        End Using
    End Sub

    ''' <summary>Forgets pending answers and shown messages, and sets the session a login leaves (user ADMIN).</summary>
    Public Sub Limpiar()
        Pendientes.Clear()
        Mensajes.Clear()
        Respuesta = DialogResult.Yes
        clsOtros.ClassOtros.m_ConeccionNet.CodigoUsuario = "ADMIN"
        clsOtros.ClassOtros.m_ConeccionNet.NombreUsuario = "ADMINISTRADOR"
    End Sub

    ''' <summary>Opens the main window as the program does after the login, choosing the first company
    ''' in clsLogin.frmCompany.</summary>
    Public Function Principal() As PRD_ORDENTRABAJO.frmPrincipal
        Limpiar()
        AlAbrir(Of clsLogin.frmCompany)(Sub(f) Pulsar(f, "Aceptar"))
        Dim forma As New PRD_ORDENTRABAJO.frmPrincipal
        forma.Show()
        Application.DoEvents()
        Return forma
    End Function

    ''' <summary>When a form of type T opens, runs the action on it once (the user filling and accepting it).</summary>
    Public Sub AlAbrir(Of T As Form)(ByVal accion As Action(Of T))
        Pendientes.Add(New KeyValuePair(Of Type, Action(Of Form))(GetType(T), Sub(f) accion(DirectCast(f, T))))
        If Reloj Is Nothing Then
            Reloj = New Timer With {.Interval = 50}
        End If
        Reloj.Start()
    End Sub

    ''' <summary>Answers the next search dialog (clsFind.frmBusqueda) as a user does: types the code in the filter,
    ''' clicks the row whose first column is that code and accepts.</summary>
    Public Sub Elegir(ByVal codigo As String)
        AlAbrir(Of clsFind.frmBusqueda)(Sub(b)
                                            Uno(Of TextBox)(b, "txtFiltro").Text = codigo
                                            Dim tabla = Uno(Of DataGridView)(b, "grdDatos")
                                            For Each fila As DataGridViewRow In tabla.Rows
                                                If CStr(fila.Cells(0).Value) = codigo Then tabla.CurrentCell = fila.Cells(0)
                                            Next
                                            Pulsar(b, "Aceptar")
                                        End Sub)
    End Sub

    Private Sub Reloj_Tick(ByVal sender As Object, ByVal e As EventArgs) Handles Reloj.Tick
        ' A message box is answered first and alone: one shown while a form loads lets the load end before the
        ' form's action runs.
        Dim caja = Application.OpenForms.Cast(Of Form)().FirstOrDefault(Function(f) f.Visible AndAlso f.GetType().Name.Contains("MessageBox"))
        If caja IsNot Nothing Then
            Relevar()
            Responder(caja)
            Return
        End If
        For Each forma As Form In Application.OpenForms.Cast(Of Form)().ToArray()
            If Not forma.Visible Then Continue For
            For i = 0 To Pendientes.Count - 1
                If Pendientes(i).Key.IsInstanceOfType(forma) Then
                    Dim accion = Pendientes(i).Value
                    Pendientes.RemoveAt(i)
                    Relevar()
                    accion(forma)
                    Exit For
                End If
            Next
        Next
    End Sub

    ''' <summary>A timer does not tick again while its own Tick runs, and an answer may open the next dialog:
    ''' a new timer goes on watching.</summary>
    Private Sub Relevar()
        Dim viejo = Reloj
        Reloj = New Timer With {.Interval = 50}
        Reloj.Start()
        viejo.Stop()
    End Sub

    Private Sub Responder(ByVal caja As Form)
        If caja.Tag Is "respondido" Then Return
        caja.Tag = "respondido"
        Dim texto = caja.GetType().GetFields(BindingFlags.Instance Or BindingFlags.NonPublic) _
            .Where(Function(c) c.FieldType Is GetType(String) AndAlso c.Name.ToLower().Contains("text")) _
            .Select(Function(c) CStr(c.GetValue(caja))).FirstOrDefault()
        Mensajes.Add(texto)
        Dim botones = Todos(Of Button)(caja)
        Dim boton = If(botones.FirstOrDefault(Function(b) b.DialogResult = Respuesta), botones.FirstOrDefault())
        If boton Is Nothing Then caja.Close() Else boton.PerformClick()
    End Sub

    ''' <summary>Waits, pumping messages, until no answer is pending any more.</summary>
    Public Sub Esperar(Optional ByVal segundos As Integer = 10)
        Dim limite = Date.Now.AddSeconds(segundos)
        While Pendientes.Count > 0 AndAlso Date.Now < limite
            Application.DoEvents()
            Threading.Thread.Sleep(20)
        End While
    End Sub

    Public Function Todos(Of T As Control)(ByVal raiz As Control) As List(Of T)
        Dim lista As New List(Of T)
        For Each c As Control In raiz.Controls
            If TypeOf c Is T Then lista.Add(DirectCast(c, T))
            lista.AddRange(Todos(Of T)(c))
        Next
        Return lista
    End Function

    Public Function Uno(Of T As Control)(ByVal raiz As Control, ByVal nombre As String) As T
        Return Todos(Of T)(raiz).First(Function(c) c.Name = nombre)
    End Function

    Private Function Elementos(ByVal items As ToolStripItemCollection) As IEnumerable(Of ToolStripItem)
        Dim lista As New List(Of ToolStripItem)
        For Each item As ToolStripItem In items
            lista.Add(item)
            If TypeOf item Is ToolStripDropDownItem Then lista.AddRange(Elementos(DirectCast(item, ToolStripDropDownItem).DropDownItems))
        Next
        Return lista
    End Function

    ''' <summary>Clicks what bears this caption on the form: a ribbon item, a navigation link, a context menu item
    ''' or a button.</summary>
    Public Sub Pulsar(ByVal raiz As Control, ByVal texto As String)
        Dim controles = Todos(Of Control)(raiz)
        controles.Insert(0, raiz)
        For Each c In controles
            Dim items As New List(Of ToolStripItem)
            If TypeOf c Is ToolStrip Then items.AddRange(Elementos(DirectCast(c, ToolStrip).Items))
            If c.ContextMenuStrip IsNot Nothing Then items.AddRange(Elementos(c.ContextMenuStrip.Items))
            Dim item = items.FirstOrDefault(Function(i) i.Text = texto)
            If TypeOf item Is ToolStripDropDownButton Then
                DirectCast(item, ToolStripDropDownButton).ShowDropDown()
                Return
            ElseIf item IsNot Nothing Then
                item.PerformClick()
                Return
            End If
        Next
        Dim boton = controles.FirstOrDefault(Function(b) TypeOf b Is IButtonControl AndAlso b.Text = texto)
        If boton Is Nothing Then Throw New InvalidOperationException("Nada con el texto " & texto & " en " & raiz.Name)
        DirectCast(boton, IButtonControl).PerformClick()
    End Sub

    ''' <summary>The MDI child list the main window shows with this title.</summary>
    Public Function Hija(ByVal principal As Form, ByVal titulo As String) As Form
        Return principal.MdiChildren.Last(Function(f) f.Text = titulo)
    End Function

End Module
