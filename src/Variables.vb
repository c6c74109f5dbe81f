' A shared module holds state and helpers used across a Windows Forms application. The state
' includes global data-access objects, code and name pairs for the current selection, company and
' connection structures, and a security structure; because these are module fields, a value
' written by one caller is seen by every other. The helpers replace database nulls, clear or
' enable controls on a form or group box, and set standard toolbar buttons by a mode number. They
' also run Oracle SQL through a new connection that is stored in the shared cnn field.
Option Strict Off
Option Explicit On 
Imports System.Data.OleDb
Imports System.Data.OracleClient
Imports System.Data.SqlClient
Imports Cdatos.CDatos
Module Variables
    ''' <summary>
    ''' Created when the module is first used. FECHA_ACTUAL_SISTEMA calls its TraerDataset, and its
    ''' cadenaconexion property feeds each new Oracle connection in Consultar_Tabla and
    ''' Ejecutar_Consulta.
    ''' </summary>
    Public objCDatos As New Cdatos.CDatos
    Public objCDatoss As New Cdatos.CDatosSS
    ''' <summary>
    ''' Nothing creates this at startup. Each call to Consultar_Tabla or Ejecutar_Consulta replaces
    ''' it with a new OracleConnection, so afterwards it refers to the last connection used.
    ''' </summary>
    Public cnn As OracleConnection
    ''' <summary>
    ''' The initializer reads objCDatoss, which works only because fields initialize in declaration
    ''' order and objCDatoss is declared just above. The connection is built here but not opened.
    ''' </summary>
    Public cnnss As New SqlClient.SqlConnection(objCDatoss.CadenaConexionSQL)
    ''' <summary>
    ''' Set by InstanciarForm to the form passed to it.
    ''' </summary>
    Public frmChield As System.Windows.Forms.Form
    Public m_TipoProducto As Integer
    Public rptStandar As CrystalDecisions.Windows.Forms.CrystalReportViewer
    Public RetornaSeccionLote As Double
    Public strSeleccionEmpresa As String
    Public strDireccionEmpresa As String

    Public TempoPublic As DataTable
    Public TempColumPublic As DataRow
    ''' <summary>
    ''' These selection codes and names start as Nothing, not as empty strings, until some caller
    ''' assigns them.
    ''' </summary>
    Public COD_MONEDA As String
    Public COD_PROVEEDOR As String
    Public PROVEEDOR As String
    Public COD_TIPO_DOCUMENTO As String
    Public TIPO_DOCUMENTO As String
    Public COD_DESTINO_OPERACION As String
    Public COD_CENTRO_COSTO As String
    Public DESCRIP_CENTRO_COSTO As String
    Public XCOD_GASTO As String
    Public COD_CLIENTE As String
    Public CLIENTE As String
    Public CLI_DIRECCION_OFF As String
    Public CLI_HOR_ATENCION As String
    Public COD_BODEGA As String
    Public BODEGA As String
    Public COD_TRANSPORTISTA As String
    Public TRANSPORTISTA As String
    Public NOM_EMPRESA_TRANSPORTE As String
    Public RUC_EMPRESA_TRANSPORTE As String
    Public PLACA_TRANSPORTISTA As String
    Public CONINS_TRANSPORTISTA As String
    Public COD_VENDEDOR As String
    Public VENDEDOR As String
    ''' <summary>
    ''' ExpExcel and Msgx are two separate instances of the same class, so state held in one is not
    ''' seen through the other.
    ''' </summary>
    Public ExpExcel As New clsOtros.ClassOtros
    Public Msgx As New clsOtros.ClassOtros
    Public OBJ As New Controles.Variables
    ''' <summary>
    ''' Defaults to False until assigned.
    ''' </summary>
    Public AUTORIZACION As Boolean

    Public CONE_PLANILLA As OleDbConnection 'provider=microsoft.jet.oledb.4.0;data source=\\192.168.0.121\tortelin\Data\PLANILLACVM\Planilla.mdb: Mono has no OleDb, and nothing opens this connection

    ''' <summary>
    ''' TCompania, TDatos and TSeguridad are structures. Copying one of these fields into a local
    ''' and then changing the local leaves the module field unchanged.
    ''' </summary>
    Public m_Compania As TCompania
    Public m_Coneccion As TDatos


    Public m_Seguridad As TSeguridad
    Public CODIGO As String
    Public DESCRIPCION As String
    ''' <summary>
    ''' Periods, month-close markers and the process date are held as strings. Only the buy and sell
    ''' exchange rates are numeric.
    ''' </summary>
    Public Structure TCompania
        Dim Codigo As String
        Dim Nombre As String
        Dim Division As String
        Dim NombreDivision As String
        Dim MascaraDeCuenta As String
        Dim MesEnProceso As String
        Dim CierreDeMes As String
        Dim MesInicioPeriodo As String
        Dim TipoCambioC As Double
        Dim TipoCambioV As Double
        Dim Dir As String
        Dim Telefono As String
        Dim Fax As String
        Dim Email As String
        Dim Moneda As String
        Dim CierreDeMesInventario As String
        Dim FechaProceso As String


    End Structure
    ''' <summary>
    ''' Returns Retorno only for DBNull, and anything else passes through, converted to String
    ''' because Option Strict is off. For example, NSV(DBNull.Value) gives "" and NSV(DBNull.Value,
    ''' "-") gives "-". IIf evaluates both arguments before choosing.
    ''' </summary>
    Function NSV(ByVal Valor As Object, Optional ByVal Retorno As Object = "") As String
        'Si es == Null retornara el Valor Retorno, Sino Enviara el Valor original
        Return IIf(IsDBNull(Valor), Retorno, Valor)
    End Function
    ''' <summary>
    ''' DBNull fails IsNumeric, so it reaches the Else branch and yields Retorno. For example,
    ''' NZ("12.5") gives 12.5, NZ("abc", 1) gives 1.0 and NZ(DBNull.Value) gives 0. CDbl(Retorno)
    ''' raises if Retorno cannot be converted to a number.
    ''' </summary>
    Function NZ(ByVal Valor As Object, Optional ByVal Retorno As Object = 0) As Double
        If IsNumeric(Valor) Then
            Return IIf(IsDBNull(Valor), Retorno, CDbl(Valor))
        Else
            Return CDbl(Retorno)
        End If
    End Function

    ''' <summary>
    ''' Only the form's direct children are visited. Controls nested in a GroupBox or Panel keep
    ''' their values; LIMPIA_GRUPO handles a group box. Control is untyped, so property access is
    ''' late-bound.
    ''' </summary>
    Public Sub LIMPIA(ByVal M As Form)
        'LIMPIA LOS CONTROLES QUE ESTEN CONTENIDOS EN MI FORMULARIO M
        Dim Control
        For Each Control In M.Controls
            If TypeOf Control Is TextBox Then
                Control.TEXT = ""
            End If
            If TypeOf Control Is ComboBox Then
                Control.TEXT = ""
            End If
            If TypeOf Control Is NumericUpDown Then
                ' The assignment raises unless the control's Minimum to Maximum range includes 0.
                Control.VALUE = 0
            End If
            If TypeOf Control Is CheckBox Then
                Control.CHECKED = False
            End If

        Next Control
    End Sub
    ''' <summary>
    ''' Enables direct children of the form only. It covers DateTimePicker but not RadioButton,
    ''' unlike HABILITA_GRUPO.
    ''' </summary>
    Public Sub HABILITA(ByVal M As Form)
        'HABILITAR LOS CAMPOS QUE ESTEN CONTENIDOS EN MI FORMULARIO M
        Dim Control
        For Each Control In M.Controls
            If TypeOf Control Is TextBox Then
                Control.ENABLED = True
            End If
            If TypeOf Control Is ComboBox Then
                Control.ENABLED = True
            End If
            If TypeOf Control Is NumericUpDown Then
                Control.ENABLED = True
            End If

            If TypeOf Control Is CheckBox Then
                Control.ENABLED = True
            End If
            If TypeOf Control Is DateTimePicker Then
                Control.ENABLED = True
            End If
        Next Control
    End Sub
    ''' <summary>
    ''' The mirror of HABILITA. It disables the same five control types, again only among the form's
    ''' direct children.
    ''' </summary>
    Public Sub DESHABILITA(ByVal M As Form)
        'DESHABILITAR LOS CAMPOS QUE ESTEN CONTENIDOS EN MI FORMULARIO M
        Dim Control
        For Each Control In M.Controls
            If TypeOf Control Is TextBox Then
                Control.ENABLED = False
            End If
            If TypeOf Control Is ComboBox Then
                Control.ENABLED = False
            End If
            If TypeOf Control Is NumericUpDown Then
                Control.ENABLED = False
            End If

            If TypeOf Control Is CheckBox Then
                Control.ENABLED = False
            End If
            If TypeOf Control Is DateTimePicker Then
                Control.ENABLED = False
            End If
        Next Control
    End Sub

    ''' <summary>
    ''' Clears only text boxes and combo boxes that sit directly in the group box. NumericUpDown and
    ''' CheckBox controls there keep their values.
    ''' </summary>
    Public Sub LIMPIA_GRUPO(ByVal P_GRUPO As System.Windows.Forms.GroupBox, ByVal M As Form)
        'LIMPIA LOS CONTROLES QUE ESTEN CONTENIDOS EN EL GROUPBOX(P_GRUPO)
        Dim Control As System.Windows.Forms.Control

        For Each Control In P_GRUPO.Controls
            If TypeOf Control Is TextBox Then
                Control.Text = ""
            End If
            If TypeOf Control Is ComboBox Then
                Control.Text = ""
            End If

        Next Control
    End Sub
    ''' <summary>
    ''' Takes the first column of the first row of the first table the stored procedure returns,
    ''' converted implicitly to Date. An empty result set raises an error here.
    ''' </summary>
    Public Function FECHA_ACTUAL_SISTEMA() As Date
        Dim dssFechaSistema As New DataSet
        dssFechaSistema = objCDatos.TraerDataset("PKG_LISTAR_FECHA_ACTUAL.SP_LISTAR_FECHAACTUAL", 1, "")
        FECHA_ACTUAL_SISTEMA = dssFechaSistema.Tables(0).Rows(0).Item(0)
    End Function
    ''' <summary>
    ''' Turns text with a 12-hour time into a 24-hour "H:mm:ss" string. Text of exactly 10
    ''' characters is treated as a date with no time and yields "00:00:02". Longer text must follow
    ''' the fixed layout "dd/mm/aaaa hh:mm:ss a.m.". For example, "dd/mm/aaaa 03:45:10 p.m." gives
    ''' "15:45:10".
    ''' </summary>
    Public Function rescatar_hora(ByVal variable As String) As String
        Dim formato As String
        Try

            If variable.Length = 10 Then
                formato = "00:00:02"
            Else
                ' Characters 11 and 12 hold the hour. The implicit conversion to Integer drops a
                ' leading zero, so "03" a.m. becomes "3" in the result.
                Dim hora As Integer = variable.Substring(11, 2)
                Dim am_pm As String

                ' Characters 20 to 22 must read "a.m" or "p.m". Any other suffix, such as "AM",
                ' leaves the hour unchanged.
                am_pm = variable.Substring(20, 3)
                Select Case am_pm

                    Case "p.m"
                        If hora = 12 Then
                            hora = 12
                        Else
                            hora = hora + 12
                        End If
                    Case "a.m"
                        If hora = 12 Then
                            ' The string "00" converts to the Integer 0, so 12 a.m. comes out as
                            ' "0:mm:ss".
                            hora = "00"
                        End If

                End Select

                ' Characters 13 to 15 give ":mm" and characters 16 to 18 give ":ss", appended
                ' after the converted hour.
                formato = (hora.ToString & variable.Substring(13, 3)) + variable.Substring(16, 3)
            End If

            ' Text that is too short or has a non-numeric hour raises an error, which the Catch
            ' passes on to the caller.
            Return formato
        Catch ex As Exception
            ' A bare Throw keeps the original stack trace.
            Throw
        End Try
    End Function
    ''' <summary>
    ''' Fills the caller's DataSet in place, since a DataSet is a reference type even when passed
    ''' ByVal. Fill opens and closes a closed connection itself, so no Open is needed. Errors are
    ''' shown in a message box and not passed on, so the DataSet may be empty or partly filled.
    ''' </summary>
    Public Sub Consultar_Tabla(ByVal strSQL As String, _
                                ByVal DataSet As DataSet)


        Try
            cnn = New OracleConnection(objCDatos.cadenaconexion)
            Dim odaComando As New OracleDataAdapter(strSQL, cnn)
            odaComando.Fill(DataSet)
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub
    Public Sub Ejecutar_Consulta(ByVal strSQL As String)
        Try
            ' Opens, executes and closes a fresh connection for each statement. The Finally block
            ' closes it again, which does nothing to a connection that is already closed.
            cnn = New OracleConnection(objCDatos.cadenaconexion)
            Dim ocmComando As New OracleCommand(strSQL, cnn)
            cnn.Open()
            ' Errors are shown to the user and then raised to the caller.
            ocmComando.ExecuteNonQuery()
            cnn.Close()
        Catch ex As Exception
            MsgBox(ex.Message)
            Throw
        Finally
            If cnn IsNot Nothing Then cnn.Close()
        End Try
    End Sub
    ''' <summary>
    ''' Disables text boxes, combo boxes, radio buttons and date pickers that are direct children of
    ''' the group box. NumericUpDown and CheckBox controls are not touched.
    ''' </summary>
    Public Sub DESHABILITA_GRUPO(ByVal P_GRUPO As System.Windows.Forms.GroupBox, ByVal M As Form)
        'DESHABILITA LOS CONTROLES QUE ESTEN CONTENIDOS EN EL GROUPBOX(P_GRUPO)
        Dim Control As System.Windows.Forms.Control

        For Each Control In P_GRUPO.Controls
            If TypeOf Control Is TextBox Then
                Control.Enabled = False
            End If
            If TypeOf Control Is ComboBox Then
                Control.Enabled = False
            End If
            If TypeOf Control Is RadioButton Then
                Control.Enabled = False
            End If
            If TypeOf Control Is DateTimePicker Then
                Control.Enabled = False
            End If
        Next Control
    End Sub
    ''' <summary>
    ''' The mirror of DESHABILITA_GRUPO, for the same four control types.
    ''' </summary>
    Public Sub HABILITA_GRUPO(ByVal P_GRUPO As System.Windows.Forms.GroupBox, ByVal M As Form)
        'HABILITA LOS CONTROLES QUE ESTEN CONTENIDOS EN EL GROUPBOX(P_GRUPO)
        Dim Control As System.Windows.Forms.Control

        For Each Control In P_GRUPO.Controls
            If TypeOf Control Is TextBox Then
                Control.Enabled = True
            End If
            If TypeOf Control Is ComboBox Then
                Control.Enabled = True
            End If
            If TypeOf Control Is RadioButton Then
                Control.Enabled = True
            End If
            If TypeOf Control Is DateTimePicker Then
                Control.Enabled = True
            End If
        Next Control
    End Sub
    ''' <summary>
    ''' Buttons are matched by Name among the group box's direct children, and buttons with other
    ''' names are left alone. A Tipo outside 1 to 4 changes nothing. Tipo 1 enables only Nuevo and
    ''' Guardar, Tipos 2 and 3 enable Nuevo, Buscar and Cerrar, and Tipo 4 enables Nuevo, Modificar
    ''' and Imprimir.
    ''' </summary>
    Public Sub EstadoBotonesStandar1(ByVal Grupo As System.Windows.Forms.GroupBox, ByVal frm As System.Windows.Forms.Form, ByVal Tipo As Integer, Optional ByVal booNuevo As Boolean = True, Optional ByVal booGuardar As Boolean = True, Optional ByVal booModificar As Boolean = True, Optional ByVal booEliminar As Boolean = True, Optional ByVal booBuscar As Boolean = True, Optional ByVal booCerrar As Boolean = True, Optional ByVal booImprimir As Boolean = True)

        'Variables
        ' Tipo : 1 ADD, 
        '        2 Buscar, 
        '        3 LOAD, 
        '        4 Modificar
        Try
            Select Case Tipo

                Case 1 'ADD

                    Dim Control As System.Windows.Forms.Control
                    For Each Control In Grupo.Controls

                        If TypeOf Control Is System.Windows.Forms.Button Then
                            Select Case Control.Name
                                Case "btnNuevo"
                                    Control.Enabled = True
                                Case "btnGuardar"
                                    Control.Enabled = True
                                Case "btnModificar"
                                    Control.Enabled = False
                                Case "btnEliminar"
                                    Control.Enabled = False
                                Case "btnBuscar"
                                    Control.Enabled = False
                                Case "btnImprimir"
                                    Control.Enabled = False
                                Case "btnCerrar"
                                    Control.Enabled = False
                            End Select
                        End If
                    Next
                Case 2 'BUSCAR
                    Dim Control As System.Windows.Forms.Control
                    For Each Control In Grupo.Controls

                        If TypeOf Control Is System.Windows.Forms.Button Then
                            Select Case Control.Name
                                Case "btnNuevo"
                                    Control.Enabled = True
                                Case "btnGuardar"
                                    Control.Enabled = False
                                Case "btnModificar"
                                    Control.Enabled = False
                                Case "btnEliminar"
                                    Control.Enabled = False
                                Case "btnBuscar"
                                    Control.Enabled = True
                                Case "btnImprimir"
                                    Control.Enabled = False
                                Case "btnCerrar"
                                    Control.Enabled = True
                            End Select
                        End If
                    Next
                Case 3 'LOAD
                    Dim Control As System.Windows.Forms.Control
                    For Each Control In Grupo.Controls

                        If TypeOf Control Is System.Windows.Forms.Button Then
                            Select Case Control.Name
                                Case "btnNuevo"
                                    Control.Enabled = True
                                Case "btnGuardar"
                                    Control.Enabled = False
                                Case "btnModificar"
                                    Control.Enabled = False
                                Case "btnEliminar"
                                    Control.Enabled = False
                                Case "btnBuscar"
                                    Control.Enabled = True
                                Case "btnImprimir"
                                    Control.Enabled = False
                                Case "btnCerrar"
                                    Control.Enabled = True
                            End Select
                        End If
                    Next
                Case 4 'Modificar
                    Dim Control As System.Windows.Forms.Control
                    For Each Control In Grupo.Controls

                        If TypeOf Control Is System.Windows.Forms.Button Then
                            Select Case Control.Name
                                Case "btnNuevo"
                                    Control.Enabled = True
                                Case "btnGuardar"
                                    Control.Enabled = False
                                Case "btnModificar"
                                    Control.Enabled = True
                                Case "btnEliminar"
                                    Control.Enabled = False
                                Case "btnBuscar"
                                    Control.Enabled = False
                                Case "btnImprimir"
                                    Control.Enabled = True
                                Case "btnCerrar"
                                    Control.Enabled = False
                            End Select
                        End If
                    Next

            End Select
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try

    End Sub
    ''' <summary>
    ''' For Tipos 1 to 4 this gives the same states as EstadoBotonesStandar1, and it adds Tipo 5 and
    ''' btnAnular. With Tipo 5, Nuevo, Guardar, Eliminar, Imprimir and Anular are enabled, while
    ''' Modificar, Buscar and Cerrar are disabled. For any other Tipo, btnNuevo is enabled,
    ''' btnAnular is disabled and the rest keep their state.
    ''' </summary>
    Public Sub EstadoBotonesStandar(ByVal Grupo As System.Windows.Forms.GroupBox, ByVal frm As System.Windows.Forms.Form, ByVal Tipo As Integer, Optional ByVal booNuevo As Boolean = True, Optional ByVal booGuardar As Boolean = True, Optional ByVal booModificar As Boolean = True, Optional ByVal booEliminar As Boolean = True, Optional ByVal booBuscar As Boolean = True, Optional ByVal booCerrar As Boolean = True, Optional ByVal booImprimir As Boolean = True, Optional ByVal booAnular As Boolean = True)

        'Variables
        ' Tipo : 1 ADD, 
        '        2 Buscar, 
        '        3 FIND, 
        '        4 Modificar, 
        Try

            Dim Control As System.Windows.Forms.Control

            For Each Control In Grupo.Controls

                If TypeOf Control Is System.Windows.Forms.Button Then
                    Select Case Control.Name
                        Case "btnNuevo"
                            ' Enabled for every Tipo.
                            Control.Enabled = True
                        Case "btnGuardar"
                            If Tipo = 1 Or Tipo = 5 Then
                                Control.Enabled = True
                            End If
                            If Tipo = 2 Or Tipo = 3 Or Tipo = 4 Then
                                Control.Enabled = False
                            End If

                        Case "btnModificar"
                            If Tipo = 1 Or Tipo = 2 Or Tipo = 3 Or Tipo = 5 Then
                                Control.Enabled = False
                            End If
                            If Tipo = 4 Then
                                Control.Enabled = True
                            End If

                        Case "btnEliminar"
                            If Tipo = 1 Or Tipo = 2 Or Tipo = 3 Or Tipo = 4 Then
                                Control.Enabled = False
                            End If
                            If Tipo = 5 Then
                                Control.Enabled = True
                            End If

                        Case "btnBuscar"
                            If Tipo = 1 Or Tipo = 4 Or Tipo = 5 Then
                                Control.Enabled = False
                            End If
                            If Tipo = 2 Or Tipo = 3 Then
                                Control.Enabled = True
                            End If

                        Case "btnImprimir"
                            If Tipo = 1 Or Tipo = 2 Or Tipo = 3 Then
                                Control.Enabled = False
                            End If
                            If Tipo = 4 Or Tipo = 5 Then
                                Control.Enabled = True
                            End If

                        Case "btnCerrar"
                            If Tipo = 1 Or Tipo = 4 Or Tipo = 5 Then
                                Control.Enabled = False
                            End If
                            If Tipo = 2 Or Tipo = 3 Then
                                Control.Enabled = True
                            End If
                        Case "btnAnular"
                            ' Disabled first, so every Tipo other than 5 leaves Anular disabled.
                            Control.Enabled = False
                            If Tipo = 1 Or Tipo = 2 Or Tipo = 3 Or Tipo = 4 Then
                                Control.Enabled = False
                            End If
                            If Tipo = 5 Then
                                Control.Enabled = True
                            End If

                    End Select
                End If
            Next

        Catch ex As Exception
            MsgBox(ex.Message)
        End Try

    End Sub
    ''' <summary>
    ''' frmChield ends up holding the same form reference that was passed in, not a copy. The form
    ''' created on the line before is not kept.
    ''' </summary>
    Public Sub InstanciarForm(ByVal frm As Form)

        Try
            frmChield = New Form
            frmChield = frm
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Connection settings held as plain strings, with the SQL user name, code and password stored
    ''' side by side.
    ''' </summary>
    Public Structure TDatos
        Dim TipoBaseDatos As String
        Dim BaseDatos As String
        Dim NombreServidor As String
        Dim TipoSeguridad As String
        Dim UsuarioSQL As String
        Dim CodigoUsuarioSQL As String
        Dim ClaveUsuarioSQL As String
        Dim PrefijoAplicacion As String
    End Structure
    ''' <summary>
    ''' All four permission flags default to False until set.
    ''' </summary>
    Public Structure TSeguridad
        Dim BitConsultar As Boolean
        Dim BitModificar As Boolean
        Dim BitAgregar As Boolean
        Dim BitEliminar As Boolean
    End Structure
    ''' <summary>
    ''' Defines one member, Correcta, with the value 1.
    ''' </summary>
    Public Enum Sentencia
        Correcta = 1
    End Enum


End Module
