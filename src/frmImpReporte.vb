Imports PRD_ORDENTRABAJO.Variables
Imports clsOtros.ClassOtros
Public Class frmImpReporte
    Inherits DevExpress.XtraEditors.XtraForm
    ''' <summary>
    ''' Every query, delete and insert in this form goes through this one object. Each call passes 4
    ''' as the second argument, except the read of TMP_SALDOSXBOBINA, which passes 3.
    ''' </summary>
    Dim objCdatos2 As New Cdatos.clsAltasBajas 'Cdatos es el nombre de proyecto
    ''' <summary>
    ''' xnumero is pasted straight into each WHERE clause. Cases 1, 3, 5, 8, 10, 11, 24 and 26 wrap
    ''' it in quotes. Cases 2, 4, 6, 7, 9, 25 and 27 insert it bare, so there it must be numeric
    ''' text or the SQL is malformed.
    ''' </summary>
    Public xciia_codigo, xnumero, xvalor1 As String
    ''' <summary>
    ''' strFechaF and strFechaV are read only by case 2, which returns them as the literal text
    ''' columns FECHA and FECHAV.
    ''' </summary>
    Public strFechaF As String
    Public strFechaV As String
    Public xvalor2 As Double
    ''' <summary>
    ''' dts holds the last query result for the open report. It is filled inside the case itself,
    ''' except in case 21, where it must be filled by SaldosxBobina before Tables(0) is read.
    ''' </summary>
    Dim dts As DataSet
    Dim Letras As New clsOtros.NumeroaLetras
    Public m_NroReporte As Integer

    ''' <summary>
    ''' Load reads the value only once, so setting it after the form has loaded does not change the
    ''' report shown.
    ''' </summary>
    Public Property NroReporte() As Integer
        Get
            Return m_NroReporte
        End Get
        Set(ByVal Value As Integer)
            m_NroReporte = Value
        End Set
    End Property


    Private Sub frmImpReporte_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Me.Text = "Reporte"
        ' A number outside 1 to 27 matches no case, and the viewer is left with no report source.
        Select Case m_NroReporte
            Case 1
                ' The two inner joins drop any guide line whose unit of measure has no match. The
                ' left joins keep lines even when the carrier, dispatch address or inventory notes
                ' are missing, leaving those columns null.
                Dim xSelect As String = "SELECT A.*,B.*,C.UNI_NOMBRE,D.*,E.CLI_DIRECCION,F.INV_NOTAS,'AV. EJEMPLO 100 - CIUDAD EJEMPLO' AS CIADIRE " & _
                "FROM FAC_GUIAS A INNER JOIN FAC_DETALLE_GUIA B ON A.CIA_CODIGO=B.CIA_CODIGO AND A.FAC_GUIA_NUMERO=B.FAC_GUIA_NUMERO " & _
                "INNER JOIN UNI_MEDIDA C ON B.CIA_CODIGO=C.CIA_CODIGO AND B.UNI_CODIGO=C.UNI_CODIGO " & _
                "LEFT JOIN TRA_TRANSPORTISTAS D ON A.CIA_CODIGO=D.CIA_CODIGO AND A.TRA_CODIGO=D.TRA_CODIGO  " & _
                "LEFT JOIN CLI_DIRECCIONES E ON A.CIA_CODIGO=E.CIA_CODIGO AND A.CLI_CLIENTE=E.CLI_CODIGO AND A.CLI_DIRECCION_DESPACHO=E.CLI_CODIGO_DIRECCION " & _
                "LEFT JOIN INV_INVENTARIO F ON B.CIA_CODIGO=F.CIA_CODIGO AND B.INV_CODIGO=F.INV_CODIGO " & _
                "WHERE A.CIA_CODIGO='" & m_CompaniaNet.Codigo & "' AND A.FAC_GUIA_NUMERO='" & xnumero & "'"
                dts = New DataSet
                ' The query returns guide header columns repeated on each detail row. Only
                ' Tables(0) is bound, so the report sees one flat table.
                dts = objCdatos2.Consultar(xSelect, 4)
                ' WriteXmlSchema throws if the target folder does not exist, so that folder must
                ' be present on the machine for every case that writes a schema.
                dts.WriteXmlSchema("c:\altaroTemp\rptguia.xml")
                Dim rptGuia1 As New rptGuia
                rptGuia1.SetDataSource(dts.Tables(0))
                crv.ReportSource = rptGuia1
            Case 2
                ' Both dates are inserted as quoted text literals, so the report receives them
                ' exactly as the caller formatted them.
                Dim xSelect As String = "SELECT A.*,'" & strFechaF & "' AS FECHA,'" & strFechaV & "' AS FECHAV,B.INV_UNIDADXPAQ FROM PRO_PROFORMAS A LEFT JOIN INV_INVENTARIO B ON A.CIA_CODIGO=B.CIA_CODIGO AND A.INV_CODIGO=B.INV_CODIGO " & _
                "WHERE A.CIA_CODIGO='" & m_CompaniaNet.Codigo & "' AND A.PRO_NUMERO=" & xnumero & ""
                dts = New DataSet
                dts = objCdatos2.Consultar(xSelect, 4)
                ' Cases 2 and 10 write the same schema file name, so whichever runs later
                ' overwrites the other's schema.
                dts.WriteXmlSchema("c:\altaroTemp\rptEtiquetas.xml")
                Dim rpt12018_1 As New rpt12018
                rpt12018_1.SetDataSource(dts.Tables(0))
                crv.ReportSource = rpt12018_1
            Case 3 'Factura
                ' Cases 3, 24 and 26 share this invoice query. Case 24 adds a filter for document
                ' type NV, and case 26 binds the same rows to a different report class.
                Dim xSelect As String = "SELECT A.*,B.*,C.FAC_NOMBRETIPOPAGO FROM FAC_FACTURAS A INNER JOIN FAC_DETALLE B ON A.CIA_CODIGO=B.CIA_CODIGO AND A.FAC_NUMERO=B.FAC_NUMERO " & _
                "LEFT JOIN TIP_TIPO_PAGO C ON A.FAC_FORMAPAGO=C.FAC_TIPOPAGO " & _
                "WHERE A.CIA_CODIGO='" & m_CompaniaNet.Codigo & "' AND A.FAC_NUMERO='" & xnumero & "'"
                dts = New DataSet
                dts = objCdatos2.Consultar(xSelect, 4)
                dts.WriteXmlSchema("c:\altaroTemp\rptfactura.xml")
                Dim rptfactura1 As New rptFactura
                rptfactura1.SetDataSource(dts.Tables(0))
                crv.ReportSource = rptfactura1
            Case 4 'Orden de Compra
                ' All joins here are inner. An order line whose supplier, payment type, inventory
                ' item or unit has no match disappears from the report instead of printing with
                ' blanks.
                Dim xSelect As String = "SELECT A.*,B.*,C.PRO_NOMBRE,C.PRO_DIRECCION,C.PRO_TELEFONO,C.PRO_FAX,C.PRO_CONTACTO,D.FAC_NOMBRETIPOPAGO,E.INV_NOMBRE,F.UNI_NOMBRE " & _
                "FROM ORD_ORDEN_COMPRA A INNER JOIN ORD_ORDEN_DETALLE B ON A.CIA_CODIGO=B.CIA_CODIGO AND A.ORD_NUMERO=B.ORD_NUMERO " & _
                "INNER JOIN PRO_PROVEEDOR C ON A.CIA_CODIGO=C.CIA_CODIGO AND A.PRO_CODIGO=C.PRO_CODIGO " & _
                "INNER JOIN TIP_TIPO_PAGO D ON A.ORD_FORMA_PAGO=D.FAC_TIPOPAGO " & _
                "INNER JOIN INV_INVENTARIO E ON B.CIA_CODIGO=E.CIA_CODIGO AND B.INV_CODIGO=E.INV_CODIGO " & _
                "INNER JOIN UNI_MEDIDA F ON E.CIA_CODIGO=F.CIA_CODIGO AND E.UNI_CODIGO=F.UNI_CODIGO " & _
                "WHERE A.CIA_CODIGO='" & m_CompaniaNet.Codigo & "' AND A.ORD_NUMERO=" & xnumero & ""
                dts = New DataSet
                dts = objCdatos2.Consultar(xSelect, 4)
                dts.WriteXmlSchema("c:\altaroTemp\rptOrdenCompra.xml")
                Dim rpt12010_1 As New rpt12010
                rpt12010_1.SetDataSource(dts.Tables(0))
                crv.ReportSource = rpt12010_1
            Case 5
                ' The packing list code is quoted, so it is compared as text.
                Dim xSelect As String = "SELECT A.*,B.* FROM FAC_PACKINGLIST A INNER JOIN FAC_PACKINGLIST_DETALLE B ON A.CIA_CODIGO=B.CIA_CODIGO AND A.PACK_CAB_CODIGO=B.PACK_CAB_CODIGO WHERE A.CIA_CODIGO='" & m_CompaniaNet.Codigo & "' AND A.PACK_CAB_CODIGO='" & xnumero & "'"
                dts = New DataSet
                dts = objCdatos2.Consultar(xSelect, 4)
                dts.WriteXmlSchema("c:\altaroTemp\rpt12017.xml")
                Dim rpt12017_1 As New rpt12017
                rpt12017_1.SetDataSource(dts.Tables(0))
                crv.ReportSource = rpt12017_1
            Case 6
                ' The scalar subquery looks up the weight of the paper item named in INV_CODPAPEL.
                ' It must match at most one inventory row, or the database rejects the query.
                Dim xSelect As String = "SELECT A.*,B.CLI_NOMBRE,C.*,(SELECT INV_GRAMAJE FROM INV_INVENTARIO WHERE CIA_CODIGO='" & m_CompaniaNet.Codigo & "' AND INV_CODIGO=C.INV_CODPAPEL) AS Gramaje FROM CCALIDAD A INNER JOIN CLI_CLIENTES B ON A.CIA_CODIGO=B.CIA_CODIGO AND A.CLI_CLIENTE=B.CLI_CLIENTE INNER JOIN INV_INVENTARIO C ON A.CIA_CODIGO=C.CIA_CODIGO AND A.INV_CODIGO=C.INV_CODIGO WHERE A.CIA_CODIGO='" & m_CompaniaNet.Codigo & "' AND A.NROCC=" & xnumero & ""
                dts = New DataSet
                dts = objCdatos2.Consultar(xSelect, 4)
                dts.WriteXmlSchema("c:\altaroTemp\rpt12016.xml")
                Dim rptotcc12016_1 As New rpt12016
                rptotcc12016_1.SetDataSource(dts.Tables(0))
                crv.ReportSource = rptotcc12016_1
            Case 7
                Dim xSelect As String = "SELECT A.*,B.* FROM PRO_PROFORMAS A INNER JOIN INV_INVENTARIO B ON A.CIA_CODIGO=B.CIA_CODIGO AND A.INV_CODIGO=B.INV_CODIGO WHERE A.CIA_CODIGO='" & m_CompaniaNet.Codigo & "' AND A.PRO_NUMERO=" & xnumero & ""
                dts = New DataSet
                dts = objCdatos2.Consultar(xSelect, 4)
                dts.WriteXmlSchema("c:\altaroTemp\rptOT.xml")
                Dim rptOT1 As New rptOT
                rptOT1.SetDataSource(dts.Tables(0))
                crv.ReportSource = rptOT1
            Case 8
                ' Rows are selected by invoice number in the detail table, and each row takes its
                ' date from the receipt it belongs to.
                Dim xSelect As String = "SELECT A.*,B.CXC_FECHA FROM CXC_DETALLE A INNER JOIN CXC_RECIBOS B ON A.CIA_CODIGO=B.CIA_CODIGO AND A.CXC_RECIBO=B.CXC_RECIBO WHERE A.CIA_CODIGO='" & m_CompaniaNet.Codigo & "' AND A.FAC_NUMERO='" & xnumero & "'"
                dts = New DataSet
                dts = objCdatos2.Consultar(xSelect, 4)
                dts.WriteXmlSchema("c:\altaroTemp\rpt12030.xml")
                Dim rpt12030_1 As New rpt12030
                rpt12030_1.SetDataSource(dts.Tables(0))
                crv.ReportSource = rpt12030_1

            Case 9
                ' TIP_AREAS and UNI_MEDIDA are joined without a company code, while the cost
                ' center join does include one.
                Dim xSelect As String = "SELECT A.*,B.*,C.AREA_NOMBRE,D.UNI_NOMBRE,E.CEC_DESCRIPCION FROM INV_SOLICITUD_COMPRA A INNER JOIN INV_SOLICITUD_COMPRA_DETALLE B ON A.SOLI_CIA_CODIGO=B.SOLI_CIA_CODIGO AND A.SOLI_NRO=B.SOLI_NRO INNER JOIN TIP_AREAS C ON A.SOLI_DEPTO=C.AREA_CODIGO INNER JOIN UNI_MEDIDA D ON B.SOLI_UNIDAD=D.UNI_CODIGO INNER JOIN CEC_CENTROS_COSTO E ON B.SOLI_CIA_CODIGO=E.CIA_CODIGO AND B.SOLI_CCOSTO=E.CEC_CODIGO WHERE A.SOLI_CIA_CODIGO='" & m_CompaniaNet.Codigo & "' AND A.SOLI_NRO=" & xnumero & ""
                dts = New DataSet
                dts = objCdatos2.Consultar(xSelect, 4)
                dts.WriteXmlSchema("c:\altaroTemp\rpt12025.xml")
                Dim rpt12025_1 As New rpt12025
                rpt12025_1.SetDataSource(dts.Tables(0))
                crv.ReportSource = rpt12025_1
            Case 10
                ' Only the item name is returned, so the label report has just that one column to
                ' bind.
                Dim xSelect As String = "SELECT INV_NOMBRE FROM INV_INVENTARIO WHERE CIA_CODIGO='" & m_CompaniaNet.Codigo & "' AND INV_CODIGO='" & xnumero & "'"
                dts = New DataSet
                dts = objCdatos2.Consultar(xSelect, 4)
                dts.WriteXmlSchema("c:\altaroTemp\rptEtiquetas.xml")
                Dim rptEtiquetas1 As New rptEtiquetas
                rptEtiquetas1.SetDataSource(dts.Tables(0))
                crv.ReportSource = rptEtiquetas1
            Case 11
                ' This call must run before the select, because the select inner-joins the
                ' FAC_IMPGUIACONTROL rows it writes. That join matches on guide number alone.
                GeneraGuiaControl(xnumero)
                Dim xSelect As String = "SELECT A.*,B.*,D.*,E.CLI_DIRECCION FROM FAC_GUIAS A INNER JOIN FAC_IMPGUIACONTROL B ON A.FAC_GUIA_NUMERO=B.FAC_GUIA_NUMERO " & _
                "LEFT JOIN TRA_TRANSPORTISTAS D ON A.CIA_CODIGO=D.CIA_CODIGO AND A.TRA_CODIGO=D.TRA_CODIGO  " & _
                "LEFT JOIN CLI_DIRECCIONES E ON A.CIA_CODIGO=E.CIA_CODIGO AND A.CLI_CLIENTE=E.CLI_CODIGO AND A.CLI_DIRECCION_DESPACHO=E.CLI_CODIGO_DIRECCION " & _
                "WHERE A.CIA_CODIGO='" & m_CompaniaNet.Codigo & "' AND A.FAC_GUIA_NUMERO='" & xnumero & "'"
                dts = New DataSet
                dts = objCdatos2.Consultar(xSelect, 4)
                dts.WriteXmlSchema("c:\altaroTemp\rpt12031.xml")
                Dim rpt12031_1 As New rpt12031
                rpt12031_1.SetDataSource(dts.Tables(0))
                crv.ReportSource = rpt12031_1
            Case 12 'rptBRIDARIX01
                ' Cases 12 to 20, 22 and 23 assign a report without calling SetDataSource, so no
                ' DataSet from this form reaches it. Case 23 shows the same report class as case
                ' 12.
                Dim rptBRIDARIX01_1 As New rptBRIDARIX01
                crv.ReportSource = rptBRIDARIX01_1
            Case 13 'rptBRIDARIX02
                Dim rptBRIDARIX02_1 As New rptBRIDARIX02
                crv.ReportSource = rptBRIDARIX02_1
            Case 14 'rptBRIDARIX03
                Dim rptBRIDARIX03_1 As New rptBRIDARIX03
                crv.ReportSource = rptBRIDARIX03_1
            Case 15 'rptBRIDARIX04
                Dim rptBRIDARIX04_1 As New rptBRIDARIX04
                crv.ReportSource = rptBRIDARIX04_1
            Case 16 'rptBRIDARIX05
                Dim rptBRIDARIX05_1 As New rptBRIDARIX05
                crv.ReportSource = rptBRIDARIX05_1
            Case 17 'rptBRIDARIX06
                Dim rptBRIDARIX06_1 As New rptBRIDARIX06
                crv.ReportSource = rptBRIDARIX06_1
            Case 18 'rptBRIDARIX07
                Dim rptBRIDARIX07_1 As New rptBRIDARIX07
                crv.ReportSource = rptBRIDARIX07_1
            Case 19 'rptBRIDARIX08
                Dim rptBRIDARIX08_1 As New rptBRIDARIX08
                crv.ReportSource = rptBRIDARIX08_1
            Case 20 'rptBRIDARIX09
                Dim rptBRIDARIX09_1 As New rptBRIDARIX09
                crv.ReportSource = rptBRIDARIX09_1
            Case 21 'Saldos por Bobina
                Dim rptCHYV11_1 As New rptCHYV11
                ' SaldosxBobina replaces dts. Case 22 shows the same report class without this
                ' binding.
                SaldosxBobina()
                rptCHYV11_1.SetDataSource(dts.Tables(0))
                crv.ReportSource = rptCHYV11_1
            Case 22
                Dim rptCHYV11_1 As New rptCHYV11
                crv.ReportSource = rptCHYV11_1
            Case 23 'rptBRIDARIX01
                Dim rptBRIDARIX01_1 As New rptBRIDARIX01
                crv.ReportSource = rptBRIDARIX01_1
            Case 24 'NV
                Dim xSelect As String = "SELECT A.*,B.*,C.FAC_NOMBRETIPOPAGO FROM FAC_FACTURAS A INNER JOIN FAC_DETALLE B ON A.CIA_CODIGO=B.CIA_CODIGO AND A.FAC_NUMERO=B.FAC_NUMERO " & _
                "LEFT JOIN TIP_TIPO_PAGO C ON A.FAC_FORMAPAGO=C.FAC_TIPOPAGO " & _
                "WHERE A.CIA_CODIGO='" & m_CompaniaNet.Codigo & "' AND A.FAC_NUMERO='" & xnumero & "' AND FAC_TIPO_DOCUMENTO='NV'"
                dts = New DataSet
                dts = objCdatos2.Consultar(xSelect, 4)
                dts.WriteXmlSchema("c:\altaroTemp\rpt12032.xml")
                Dim rpt12032_1 As New rpt12032
                rpt12032_1.SetDataSource(dts.Tables(0))
                crv.ReportSource = rpt12032_1
            Case 25 ' Salida al almacen
                Dim xSelect As String = "SELECT A.*,B.* FROM SAL_SALIDAS A INNER JOIN SAL_DETALLE B ON A.CIA_CODIGO=B.CIA_CODIGO AND A.SAL_NUMERO=B.SAL_NUMERO " & _
                "WHERE A.CIA_CODIGO='" & m_CompaniaNet.Codigo & "' AND A.SAL_NUMERO=" & xnumero & ""
                dts = New DataSet
                dts = objCdatos2.Consultar(xSelect, 4)
                dts.WriteXmlSchema("c:\altaroTemp\rpt12033.xml")
                Dim rpt12033_1 As New rpt12033
                rpt12033_1.SetDataSource(dts.Tables(0))
                crv.ReportSource = rpt12033_1
            Case 26
                Dim xSelect As String = "SELECT A.*,B.*,C.FAC_NOMBRETIPOPAGO FROM FAC_FACTURAS A INNER JOIN FAC_DETALLE B ON A.CIA_CODIGO=B.CIA_CODIGO AND A.FAC_NUMERO=B.FAC_NUMERO " & _
                "LEFT JOIN TIP_TIPO_PAGO C ON A.FAC_FORMAPAGO=C.FAC_TIPOPAGO " & _
                "WHERE A.CIA_CODIGO='" & m_CompaniaNet.Codigo & "' AND A.FAC_NUMERO='" & xnumero & "'"
                dts = New DataSet
                dts = objCdatos2.Consultar(xSelect, 4)
                dts.WriteXmlSchema("c:\altaroTemp\rptfacturaF1.xml")
                Dim rptfacturaF1_1 As New rptFacturaF1
                rptfacturaF1_1.SetDataSource(dts.Tables(0))
                crv.ReportSource = rptfacturaF1_1
            Case 27 'Proforma
                Dim xSelect As String = "SELECT A.*,B.*,C.FAC_NOMBRETIPOPAGO FROM FAC_COTIZACION_CABEZERA A INNER JOIN FAC_COTIZACION_DETALLE B ON A.CIA_CODIGO=B.CIA_CODIGO AND A.COT_CODIGO=B.COT_CODIGO " & _
                "LEFT JOIN TIP_TIPO_PAGO C ON A.COT_FORMAPAGO=C.FAC_TIPOPAGO " & _
                "WHERE A.CIA_CODIGO='" & m_CompaniaNet.Codigo & "' AND A.COT_CODIGO=" & xnumero & ""
                dts = New DataSet
                dts = objCdatos2.Consultar(xSelect, 4)
                dts.WriteXmlSchema("c:\altaroTemp\rptproforma.xml")
                Dim rptproforma_1 As New rpt12037
                rptproforma_1.SetDataSource(dts.Tables(0))
                crv.ReportSource = rptproforma_1
        End Select
    End Sub
    ''' <summary>
    ''' Rebuilds FAC_IMPGUIACONTROL for one guide. It first deletes every row in the table, then
    ''' reads the guide's distinct INV_PLAZOGARANTIA values. For each value it spreads the detail
    ''' quantities across size columns T26 to T40 and inserts one summary row. Case 11 reads those
    ''' rows back, joined on guide number.
    ''' </summary>
    Private Sub GeneraGuiaControl(ByVal strGuiaNro As String)
        Dim dtsGuia As New DataSet
        Dim dtsDetGuia As New DataSet
        Dim objoData As String
        Dim xcons As String

        Dim codigo As String = ""
        Dim descrip As String = ""
        Dim Cantidad As Double = 0
        ' Cantidad, piezas and totpiezas are declared outside the group loop and never reset.
        ' Their totals therefore keep growing across groups: if group one has quantities 10 and 5
        ' and group two has 4, the rows insert 15 and then 19.
        Dim piezas As Double = 0

        Dim totpiezas As Double = 0
        ''''''Detalle de guia para recorrer pot modo de plazo garantia****************************
        objoData = ("DELETE FAC_IMPGUIACONTROL")
        ' The DELETE has no WHERE clause, so it empties the table for every guide, not only
        ' strGuiaNro.
        objCdatos2.Eliminar(objoData, 4)
        ' GROUP BY on a single column gives one row per distinct warranty value, and each of these
        ' drives one inserted row.
        dtsGuia = objCdatos2.Consultar("SELECT INV_PLAZOGARANTIA FROM FAC_DETALLE_GUIA WHERE FAC_GUIA_NUMERO='" & strGuiaNro & "' AND CIA_CODIGO='" & m_CompaniaNet.Codigo & "' GROUP BY INV_PLAZOGARANTIA ", 4)
        Dim f As Integer = 0
        For f = 0 To dtsGuia.Tables(0).Rows.Count - 1
            ' The size buckets are declared inside the loop, so each warranty group starts them
            ' again at zero.
            Dim T26 As Double = 0.0
            Dim T27 As Double = 0.0
            Dim T28 As Double = 0.0
            Dim T29 As Double = 0.0
            Dim T30 As Double = 0.0
            Dim T31 As Double = 0.0
            Dim T32 As Double = 0.0
            Dim T33 As Double = 0.0
            Dim T34 As Double = 0.0
            Dim T36 As Double = 0.0
            Dim T38 As Double = 0.0
            Dim T40 As Double = 0.0

            xcons = "SELECT * FROM FAC_DETALLE_GUIA " & _
                    "WHERE FAC_GUIA_NUMERO='" & strGuiaNro & "' AND CIA_CODIGO='" & m_CompaniaNet.Codigo & "' " & _
                    "AND INV_PLAZOGARANTIA=" & dtsGuia.Tables(0).Rows(f).Item("INV_PLAZOGARANTIA") & ""
            dtsDetGuia = objCdatos2.Consultar(xcons, 4)
            Dim x As Integer = 0
            For x = 0 To dtsDetGuia.Tables(0).Rows.Count - 1
                ' Only sizes 26 to 34, 36, 38 and 40 have buckets. Other sizes fall into Case
                ' Else, so they reach Cantidad but no T column. Buckets are assigned, not added,
                ' so two lines of size 30 with quantities 3 and 2 leave T30 at 2.
                Select Case dtsDetGuia.Tables(0).Rows(x).Item("FAC_TALLA")
                    Case 26
                        T26 = NZ(dtsDetGuia.Tables(0).Rows(x).Item("DET_CANTIDAD"), 0)
                    Case 27
                        T27 = NZ(dtsDetGuia.Tables(0).Rows(x).Item("DET_CANTIDAD"), 0)
                    Case 28
                        T28 = NZ(dtsDetGuia.Tables(0).Rows(x).Item("DET_CANTIDAD"), 0)
                    Case 29
                        T29 = NZ(dtsDetGuia.Tables(0).Rows(x).Item("DET_CANTIDAD"), 0)
                    Case 30
                        T30 = NZ(dtsDetGuia.Tables(0).Rows(x).Item("DET_CANTIDAD"), 0)
                    Case 31
                        T31 = NZ(dtsDetGuia.Tables(0).Rows(x).Item("DET_CANTIDAD"), 0)
                    Case 32
                        T32 = NZ(dtsDetGuia.Tables(0).Rows(x).Item("DET_CANTIDAD"), 0)
                    Case 33
                        T33 = NZ(dtsDetGuia.Tables(0).Rows(x).Item("DET_CANTIDAD"), 0)
                    Case 34
                        T34 = NZ(dtsDetGuia.Tables(0).Rows(x).Item("DET_CANTIDAD"), 0)
                    Case 36
                        T36 = NZ(dtsDetGuia.Tables(0).Rows(x).Item("DET_CANTIDAD"), 0)
                    Case 38
                        T38 = NZ(dtsDetGuia.Tables(0).Rows(x).Item("DET_CANTIDAD"), 0)
                    Case 40
                        T40 = NZ(dtsDetGuia.Tables(0).Rows(x).Item("DET_CANTIDAD"), 0)
                    Case Else
                End Select
                ' Code and name are overwritten on every line, so the inserted row carries the
                ' item of the last line read in the group. They also keep the previous group's
                ' values if a group returns no lines.
                codigo = dtsDetGuia.Tables(0).Rows(x).Item("INV_CODIGO").ToString
                descrip = dtsDetGuia.Tables(0).Rows(x).Item("INV_NOMBRE").ToString
                Cantidad += NZ(dtsDetGuia.Tables(0).Rows(x).Item("DET_CANTIDAD"), 0)
                ' DET_PRECIO is summed into totpiezas and DET_TOTAL into piezas, and the insert
                ' writes them back to DET_PRECIO and DET_TOTAL, so the column mapping holds.
                totpiezas += NZ(dtsDetGuia.Tables(0).Rows(x).Item("DET_PRECIO"), 0)
                piezas += NZ(dtsDetGuia.Tables(0).Rows(x).Item("DET_TOTAL"), 0)
            Next
            ' The description is wrapped in single quotes without escaping, so an item name
            ' containing an apostrophe breaks this INSERT.
            objoData = "INSERT INTO SABIO.FAC_IMPGUIACONTROL (FAC_GUIA_NUMERO,INV_CODIGO,INV_NOMBRE,DET_CANTIDAD,DET_PRECIO,DET_TOTAL,T26,T27,T28,T29,T30,T31,T32,T33,T34,T36,T38,T40) " & _
            "VALUES('" & strGuiaNro & "','" & codigo.ToString & "','" & descrip.ToString & "'," & NZ(Cantidad, 0) & "," & NZ(totpiezas, 0) & "," & NZ(piezas, 0) & "," & NZ(T26, 0) & "," & NZ(T27, 0) & "," & NZ(T28, 0) & "," & NZ(T29, 0) & "," & NZ(T30, 0) & "," & NZ(T31, 0) & "," & NZ(T32, 0) & "," & NZ(T33, 0) & "," & NZ(T34, 0) & "," & NZ(T36, 0) & "," & NZ(T38, 0) & "," & NZ(T40, 0) & ")"
            objCdatos2.Guardar(objoData, 4)

        Next f
    End Sub
    ''' <summary>
    ''' Case 21 calls this before binding. It replaces the shared dts with the contents of
    ''' TMP_SALDOSXBOBINA, read with argument 3 where the rest of the form uses 4. This method only
    ''' reads that table and writes its schema.
    ''' </summary>
    Private Sub SaldosxBobina()
        Dim dtsNews As New DataSet
        Dim xSel As String
        ' The query returns one row per distinct width among company items in family BOB.
        Dim xCon As String = "SELECT INV_ANCHO FROM INV_INVENTARIO WHERE CIA_CODIGO='" & m_CompaniaNet.Codigo & "' AND FAM_CODIGO='BOB' GROUP BY INV_ANCHO"
        dtsNews = objCdatos2.Consultar(xCon, 4)
        For i As Integer = 0 To dtsNews.Tables(0).Rows.Count - 1
        Next

        xSel = "SELECT * FROM TMP_SALDOSXBOBINA"
        dts = objCdatos2.Consultar(xSel, 3)
        dts.WriteXmlSchema("c:\altaroTemp\rptSaldosxBobina.xml")
    End Sub

    Private Tempo As DataTable
    Private TempColum As DataRow
End Class
