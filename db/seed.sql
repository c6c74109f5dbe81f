-- PRDORDENTRABAJO: the data the program needs to start and the fixed lists its forms cannot do without.
-- Loaded by db/setup.sh after db/schema.sql.

-- Company '01'; CIA_PERIODO is the working month 'YYYYMM' (m_CompaniaNet.PeriodoNet).
INSERT INTO CIA_COMPANIAS (CIA_CODIGO, CIA_NOMBRE, CIA_DIRECCION, CIA_PERIODO)
VALUES ('01', 'EMPRESA DEMO S.A.', 'AV. PRINCIPAL 100', to_char(CURRENT_DATE, 'YYYYMM'));

-- Exchange rate of the setup day (m_CompaniaNet.TC_Compra / TC_Venta: latest TCA_FECHA not after today).
INSERT INTO TCA_TIPOS_CAMBIO (TCA_FECHA, TCA_TIPOCAMBIO_COMPRA, TCA_TIPOCAMBIO_VENTA)
VALUES (CURRENT_DATE, 3.70, 3.75);

-- Login user.
INSERT INTO USR_USUARIOS (USR_CODIGO, USR_NOMBRE, USR_CLAVE) VALUES ('ADMIN', 'ADMINISTRADOR', 'ADMIN');

-- Menu options: one per ribbon item that frmPrincipal.NivelAcceso sets (MNU_FORMULARIO = the item's name).
INSERT INTO MNU_MENUS (MNU_CODIGO, MNU_DESCRIPCION, MNU_FORMULARIO) VALUES
('001', 'Clientes', 'btnClientes'),
('002', 'Proveedores', 'btnProveedores'),
('003', 'Transportista', 'btnTransportista'),
('004', 'Operarios', 'btnOperarios'),
('005', 'Productos', 'smProductos'),
('006', 'Familias', 'btnFamilias'),
('007', 'Unidades', 'btnUnidades'),
('008', 'Maquinas', 'btnMaquinas'),
('009', 'Tipo de Movimiento', 'btnTipoMovimiento'),
('010', 'Tipo de Cambio', 'btnTipoCambio'),
('011', 'Bodega', 'btnBodega'),
('012', 'Requerimiento', 'btnSolicitudCompra'),
('013', 'Orden de Compra', 'btnOrdenCompra'),
('014', 'Entradas', 'btnEntradas'),
('015', 'Entrada Individual', 'btnListadoEntrada'),
('016', 'Salidas', 'btnSalidas'),
('017', 'Salida Individual', 'btnListadoSalida'),
('018', 'Inventario Fisico', 'btnInventarioFisico'),
('019', 'Guias', 'btnGuias'),
('020', 'Facturas', 'btnFacturas'),
('021', 'Packing List', 'btnPackingList'),
('022', 'Certificado de Calidad', 'btnCertificadoCalidad'),
('023', 'Orden de Trabajo', 'btnOT'),
('024', 'Procesos', 'btnProcesos'),
('025', 'Cierre Mensual', 'btnCierreMensual'),
('026', 'Control de Pagos', 'btnControlPagos'),
('027', 'Talla', 'btnTalla'),
('028', 'Marca', 'btnMarca'),
('029', 'Color', 'btnColor'),
('030', 'Modelo', 'btnModelo'),
('031', 'Comprension', 'btnComprension'),
('032', 'Tipo de Documento', 'btnTipoDocumento'),
('033', 'Registro Gastos', 'btnGastos'),
('034', 'Vendedor', 'btnVendedor'),
('035', 'Tipo de Pago', 'btnTipoPago'),
('036', 'Entrada Suministros', 'btnEntSuministro'),
('037', 'Entradas', 'smEntradas');

-- ADMIN may use every option.
INSERT INTO USR_OPCIONES (USR_USUARIO, USR_OPCIONES, USR_HABILITAR)
SELECT 'ADMIN', MNU_CODIGO, 1 FROM MNU_MENUS;

-- Report picker (beiReportes): option n opens report n + 11.
INSERT INTO TIP_REPORTES (TIP_CODIGO, TIP_DESCRIPCION) VALUES
(1, 'Reporte 1'),
(2, 'Reporte 2'),
(3, 'Reporte 3'),
(4, 'Reporte 4'),
(5, 'Reporte 5'),
(6, 'Reporte 6'),
(7, 'Reporte 7'),
(8, 'Reporte 8'),
(9, 'Reporte 9'),
(10, 'Saldos por Bobina'),
(11, 'Reporte 11'),
(12, 'Reporte 12');

-- Warehouse '01', which the receipt, issue, purchase order, invoice and delivery note forms propose.
INSERT INTO BOD_BODEGAS (CIA_CODIGO, BOD_BODEGA, BOD_NOMBRE, USR_FECHA_INCLUSION, USR_USUARIO_INCLUSION)
VALUES ('01', '01', 'ALMACEN PRINCIPAL', LOCALTIMESTAMP(0), 'ADMIN');

-- Salesperson '01', which invoices and delivery notes are saved with (the delivery note list joins it).
INSERT INTO VEN_VENDEDORES (VEN_VENDEDOR, VEN_NOMBRE, VEN_BLOQUEADO, USR_FECHA_INCLUSION, USR_USUARIO_INCLUSION)
VALUES ('01', 'OFICINA', 0, LOCALTIMESTAMP(0), 'ADMIN');

-- Unit of measure for articles and document lines.
INSERT INTO UNI_MEDIDA (CIA_CODIGO, UNI_CODIGO, UNI_NOMBRE, USR_FECHA_INCLUSION, USR_USUARIO_INCLUSION)
VALUES ('01', '01', 'UNIDAD', LOCALTIMESTAMP(0), 'ADMIN');

-- Sales document types offered by the invoice form, in the order it expects (FT, BV, NV).
INSERT INTO TIP_DOCUMENTO (DOC_CODIGO, DOC_NOMBRE, DOC_VENTA, USR_FECHA_INCLUSION, USR_USUARIO_INCLUSION) VALUES
('FT', 'FACTURA', 1, LOCALTIMESTAMP(0), 'ADMIN'),
('BV', 'BOLETA DE VENTA', 1, LOCALTIMESTAMP(0), 'ADMIN'),
('NV', 'NOTA DE VENTA', 1, LOCALTIMESTAMP(0), 'ADMIN');

-- Document series (no form maintains them).
INSERT INTO TIP_SERIES (SER_CODIGO, SER_NOMBRE) VALUES ('001', '001');

-- Payment type '1', which the invoice form proposes.
INSERT INTO TIP_TIPO_PAGO (FAC_TIPOPAGO, FAC_NOMBRETIPOPAGO, USR_FECHA_INCLUSION, USR_USUARIO_INCLUSION)
VALUES ('1', 'CONTADO', LOCALTIMESTAMP(0), 'ADMIN');

-- Currencies (no form maintains them); 'S' is the one the forms propose.
INSERT INTO TIP_TIPO_MONEDA (TIP_TIPO_MONEDA, TIP_NOMBRETIPOMONEDA) VALUES
('S', 'NUEVOS SOLES'),
('D', 'DOLARES');

-- Stock movement types the forms write: ENT quick receipt, SAL quick issue, SAV sale, ENTA return of a cancelled invoice,
-- ECOMN/ECOME receipt of a purchase order in soles/dollars.
INSERT INTO INV_TIPOMOVINVENTARIO (TIP_CODIGO, TIP_DESCRIPCION, TIP_TIPO, USR_FECHA_INCLUSION, USR_USUARIO_INCLUSION) VALUES
('ENT', 'ENTRADA', 'E', LOCALTIMESTAMP(0), 'ADMIN'),
('SAL', 'SALIDA', 'S', LOCALTIMESTAMP(0), 'ADMIN'),
('SAV', 'SALIDA POR VENTA', 'S', LOCALTIMESTAMP(0), 'ADMIN'),
('ENTA', 'ENTRADA POR ANULACION', 'E', LOCALTIMESTAMP(0), 'ADMIN'),
('ECOMN', 'ENTRADA POR COMPRA M.N.', 'E', LOCALTIMESTAMP(0), 'ADMIN'),
('ECOME', 'ENTRADA POR COMPRA M.E.', 'E', LOCALTIMESTAMP(0), 'ADMIN');
