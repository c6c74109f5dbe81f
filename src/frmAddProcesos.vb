Imports System.Data.OracleClient
Imports DevExpress.XtraEditors
Imports DevExpress.XtraGrid
Imports clsOtros
Imports Controles
Imports Cdatos

Public Class frmAddProcesos

    ''' <summary>
    ''' ProxConsecutivo builds the next code on load, ValidaObligatorio checks required fields
    ''' before any write, and objCdatos runs every query and write.
    ''' </summary>
    Dim ProxConsecutivo As New ClsProxConsecutivo
    Dim ValidaObligatorio As New clsValidaObligatorio
    Dim objCdatos As New clsAltasBajas

    ''' <summary>
    ''' Mode the caller sets before the form loads: "N" for a new process, "E" for editing an
    ''' existing one. Any other value leaves the fields as designed.
    ''' </summary>
    Public m_NuevoModifica As String = ""
    Public Property NuevoModifica() As String
        Get
            Return m_NuevoModifica
        End Get
        Set(ByVal Value As String)
            m_NuevoModifica = Value
        End Set
    End Property

    ''' <summary>
    ''' Code of the process to edit. It is read only when the mode is "E".
    ''' </summary>
    Public m_ModificaNro As String = ""
    Public Property ModificaNro() As String
        Get
            Return m_ModificaNro
        End Get
        Set(ByVal Value As String)
            m_ModificaNro = Value
        End Set
    End Property

    Private Sub btnGuardar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnGuardar.Click
        Dim ssql_guardar As String
        Dim ssql_modificar As String
        Dim ssql_verifica As String
        Dim iresultado As Integer = 0
        Dim dts As New DataSet
        ' All three statements are built up front from the same code and company, so the existence
        ' check and the write that follows target the same key. Single quotes in the name are
        ' doubled so they stay inside the SQL string literal.
        ssql_modificar = "UPDATE PRO_PROCESOS SET PRO_NOMBRE='" & Me.txtNombre.Text.Replace("'", "''") & _
            "' WHERE PRO_CODIGO=" & Me.txtCodigo.Text.Trim & " AND CIA_CODIGO='" & m_CompaniaNet.Codigo & "'"
        ssql_guardar = "INSERT INTO PRO_PROCESOS ( PRO_CODIGO, PRO_NOMBRE, CIA_CODIGO ) VALUES (" & _
            Me.txtCodigo.Text.Trim & ",'" & Me.txtNombre.Text.Trim.Replace("'", "''") & "','" & m_CompaniaNet.Codigo & "')"
        ssql_verifica = "SELECT PRO_CODIGO FROM PRO_PROCESOS WHERE PRO_CODIGO=" & Me.txtCodigo.Text.Trim & " AND CIA_CODIGO='" & _
                           m_CompaniaNet.Codigo & "'"
        Try
            ' Exactly one matching row means the code already exists, so the record is updated.
            ' Zero rows, or more than one, falls through to the insert branch.
            dts = objCdatos.Consultar(ssql_verifica, 4)

            If dts.Tables(0).Rows.Count = 1 Then
                ' Valida returning 1 means a required field failed. Both branches then exit before
                ' Dispose, so the form stays open for correction.
                iresultado = ValidaObligatorio.Valida(CType(Me, Form))
                If iresultado = 1 Then
                    Msgx.Mensaje("Verifique los Campos con X")
                    Exit Sub
                Else
                    If objCdatos.Actualizar(ssql_modificar, 4) = 1 Then
                        Msgx.Mensaje("Registro Actualizado Exitosamente")
                        OBJ.LIMPIA(CType(Me, Form))
                    Else
                        Msgx.Mensaje("Error al Actualizar el Registro")
                        Exit Sub
                    End If
                End If
            Else
                iresultado = ValidaObligatorio.Valida(CType(Me, Form))
                If iresultado = 1 Then
                    Exit Sub
                Else
                    If objCdatos.Guardar(ssql_guardar, 4) = 1 Then
                        Msgx.Mensaje("Registro Guardado Exitosamente")
                        OBJ.LIMPIA(CType(Me, Form))
                    Else
                        Msgx.Mensaje("Error al Guardar el Registro")
                        Exit Sub
                    End If
                End If
            End If
            ' Reached only after a successful update or insert, which closes the form. Every
            ' failure path exits earlier.
            Me.Dispose()
        Catch exc As Exception
            MsgBox(exc.Message)
        End Try
    End Sub

    Private Sub btnSalir_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSalir.Click
        Me.Dispose()
    End Sub

    Private Sub frmAddProcesos_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Me.Text = "Registro de Procesos"
        ' In new mode the code comes from MAX(PRO_CODIGO)+1 for the company; for example, a
        ' highest code of 7 gives 8. The field is locked so the save uses that value.
        If m_NuevoModifica = "N" Then
            Dim ssql = "SELECT MAX(PRO_CODIGO)+1 FROM PRO_PROCESOS WHERE CIA_CODIGO='" & m_CompaniaNet.Codigo & "'"
            Me.txtCodigo.Text = ProxConsecutivo.generarCOD(ssql)
            Me.txtCodigo.Enabled = False

            Me.dtpFecha.Text = CStr(Date.Now)
        ElseIf m_NuevoModifica = "E" Then
            ' Locking the code in edit mode keeps the key that LoadDatos and the update's WHERE
            ' clause rely on.
            Me.txtCodigo.Text = Me.ModificaNro
            Me.txtCodigo.Enabled = False
            LoadDatos()
        End If
    End Sub

    Private Sub LoadDatos()
        Dim dts As New DataSet
        Dim ssql As String
        Try
            ssql = "SELECT * FROM  PRO_PROCESOS WHERE PRO_CODIGO=" & Me.txtCodigo.Text.Trim & " AND CIA_CODIGO='" & _
                m_CompaniaNet.Codigo & "'"
            dts = New DataSet
            dts = objCdatos.Consultar(ssql, 4)
            ' Fields are filled only when the lookup returns exactly one row. Otherwise they keep
            ' what the load step set.
            If dts.Tables(0).Rows.Count = 1 Then
                With dts.Tables(0)
                    Me.txtCodigo.Text = NSV(.Rows(0).Item("PRO_CODIGO"), "")
                    Me.txtNombre.Text = NSV(.Rows(0).Item("PRO_NOMBRE"), "")
                End With
            End If
        Catch exc As Exception
            MsgBox(exc.Message)
        End Try
    End Sub
End Class
