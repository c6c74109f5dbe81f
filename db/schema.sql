-- PRDORDENTRABAJO database on PostgreSQL 15 (standing in for the program's Oracle schema).
-- Tables, columns, views and package procedures as the program's SQL in src/ uses them.
-- Loaded by db/setup.sh after db/compat.sql (Oracle compatibility) and before db/seed.sql.
--
-- Types: codes the program writes quoted ('01', '001') are varchar; amounts, counters and flags are numeric
-- (Oracle NUMBER); dates are timestamp (Oracle DATE keeps the time). Unquoted names fold to lower case.
-- USR_FECHA_*/USR_USUARIO_* are the audit columns every maintenance form writes.

------------------------------------------------------------------------------------------------
-- Session: companies, users, menu permissions, report picker
------------------------------------------------------------------------------------------------
CREATE TABLE CIA_COMPANIAS (
    CIA_CODIGO      varchar PRIMARY KEY,
    CIA_NOMBRE      varchar,
    CIA_DIRECCION   varchar,
    CIA_PERIODO     varchar(6)          -- working month (ClassOtros.m_CompaniaNet.PeriodoNet), 'YYYYMM'
);

CREATE TABLE USR_USUARIOS (
    USR_CODIGO      varchar PRIMARY KEY,
    USR_NOMBRE      varchar,
    USR_CLAVE       varchar
);

CREATE TABLE MNU_MENUS (
    MNU_CODIGO      varchar PRIMARY KEY,
    MNU_DESCRIPCION varchar,
    MNU_FORMULARIO  varchar             -- name of the ribbon item that frmPrincipal.NivelAcceso sets
);

CREATE TABLE USR_OPCIONES (
    USR_USUARIO     varchar,
    USR_OPCIONES    varchar,            -- MNU_MENUS.MNU_CODIGO
    USR_HABILITAR   numeric NOT NULL DEFAULT 0,
    PRIMARY KEY (USR_USUARIO, USR_OPCIONES)
);

CREATE TABLE TIP_REPORTES (
    TIP_CODIGO      numeric PRIMARY KEY,  -- option n of beiReportes opens report n + 11
    TIP_DESCRIPCION varchar
);

CREATE TABLE TCA_TIPOS_CAMBIO (
    TCA_FECHA             timestamp PRIMARY KEY,
    TCA_TIPOCAMBIO_COMPRA numeric,
    TCA_TIPOCAMBIO_VENTA  numeric
);

------------------------------------------------------------------------------------------------
-- Master data
------------------------------------------------------------------------------------------------
CREATE TABLE BOD_BODEGAS (
    CIA_CODIGO varchar, BOD_BODEGA varchar, BOD_NOMBRE varchar,
    USR_FECHA_INCLUSION timestamp, USR_USUARIO_INCLUSION varchar, USR_FECHA_MODIFICACION timestamp, USR_USUARIO_MODIFICACION varchar,
    PRIMARY KEY (CIA_CODIGO, BOD_BODEGA)
);

CREATE TABLE VEN_VENDEDORES (
    VEN_VENDEDOR varchar PRIMARY KEY, VEN_NOMBRE varchar, VEN_BLOQUEADO numeric,
    USR_FECHA_INCLUSION timestamp, USR_USUARIO_INCLUSION varchar, USR_FECHA_MODIFICACION timestamp, USR_USUARIO_MODIFICACION varchar
);

-- Codes the forms number as MAX(code)+1 order as numbers ('10' after '9'), so the next code stays free past 9.
CREATE COLLATION codigo_numerico (provider = icu, locale = 'und-u-kn-true');

CREATE TABLE TIP_TIPO_PAGO (
    FAC_TIPOPAGO varchar COLLATE codigo_numerico PRIMARY KEY, FAC_NOMBRETIPOPAGO varchar,
    USR_FECHA_INCLUSION timestamp, USR_USUARIO_INCLUSION varchar, USR_FECHA_MODIFICACION timestamp, USR_USUARIO_MODIFICACION varchar
);

CREATE TABLE TIP_TIPO_MONEDA (
    TIP_TIPO_MONEDA varchar PRIMARY KEY, TIP_NOMBRETIPOMONEDA varchar
);

CREATE TABLE TIP_DOCUMENTO (
    DOC_CODIGO varchar PRIMARY KEY, DOC_NOMBRE varchar,
    DOC_VENTA numeric DEFAULT 0,        -- 1: offered by the invoice form
    USR_FECHA_INCLUSION timestamp, USR_USUARIO_INCLUSION varchar, USR_FECHA_MODIFICACION timestamp, USR_USUARIO_MODIFICACION varchar
);

CREATE TABLE TIP_SERIES (
    SER_CODIGO varchar PRIMARY KEY, SER_NOMBRE varchar
);

CREATE TABLE CLI_CLIENTES (
    CIA_CODIGO varchar, CLI_CLIENTE varchar, CLI_NOMBRE varchar, CLI_CONTACTO varchar, CLI_TELEFONO varchar,
    CLI_DIRECCION varchar, CLI_FAX varchar, CLI_MAIL varchar, VEN_VENDEDOR varchar, CLI_FORMAPAGO varchar, CLI_DIASCREDITO numeric,
    USR_FECHA_INCLUSION timestamp, USR_USUARIO_INCLUSION varchar, USR_FECHA_MODIFICACION timestamp, USR_USUARIO_MODIFICACION varchar,
    PRIMARY KEY (CIA_CODIGO, CLI_CLIENTE)
);

CREATE TABLE CLI_DIRECCIONES (
    CIA_CODIGO varchar, CLI_CODIGO varchar, CLI_CODIGO_DIRECCION numeric, CLI_DIRECCION varchar, CLI_H_ATENCION varchar,
    USR_FECHA_INCLUSION timestamp, USR_USUARIO_INCLUSION varchar, USR_FECHA_MODIFICACION timestamp, USR_USUARIO_MODIFICACION varchar,
    PRIMARY KEY (CIA_CODIGO, CLI_CODIGO, CLI_CODIGO_DIRECCION)
);

CREATE TABLE PRO_PROVEEDOR (
    CIA_CODIGO varchar, PRO_CODIGO varchar, PRO_NOMBRE varchar, PRO_CONTACTO varchar, PRO_TELEFONO varchar, PRO_FAX varchar,
    PRO_MAIL varchar, PRO_DIRECCION varchar, PRO_CONDICION varchar, PRO_DIASCREDITO numeric,
    -- the supplier lists delete by PRO_PROVEEDOR=:CODIGO: the same code under that name
    PRO_PROVEEDOR varchar GENERATED ALWAYS AS (PRO_CODIGO) STORED,
    USR_FECHA_INCLUSION timestamp, USR_USUARIO_INCLUSION varchar, USR_FECHA_MODIFICACION timestamp, USR_USUARIO_MODIFICACION varchar,
    PRIMARY KEY (CIA_CODIGO, PRO_CODIGO)
);

CREATE TABLE TRA_TRANSPORTISTAS (
    CIA_CODIGO varchar, TRA_CODIGO varchar, TRA_NOMBRE varchar, TRA_BREVETE varchar, TRA_RUC_EMPRESA varchar,
    TRA_NOMBRE_EMPRESA varchar, TRA_CONSTANCIA varchar, TRA_NUMERO_PLACA varchar,
    USR_FECHA_INCLUSION timestamp, USR_USUARIO_INCLUSION varchar, USR_FECHA_MODIFICACION timestamp, USR_USUARIO_MODIFICACION varchar,
    PRIMARY KEY (CIA_CODIGO, TRA_CODIGO)
);

CREATE TABLE OPE_OPERARIO (
    OPE_CIA_CODIGO varchar, OPE_COD_OPERARIO varchar, OPE_NOMBRE varchar,
    USR_FECHA_INCLUSION timestamp, USR_USUARIO_INCLUSION varchar, USR_FECHA_MODIFICACION timestamp, USR_USUARIO_MODIFICACION varchar,
    PRIMARY KEY (OPE_CIA_CODIGO, OPE_COD_OPERARIO)
);

CREATE TABLE MAQ_PRODUCCION (
    MAQ_CIA_CODIGO varchar, MAQ_COD_MAQUINA varchar, MAQ_NOMBRE varchar,
    USR_FECHA_INCLUSION timestamp, USR_USUARIO_INCLUSION varchar, USR_FECHA_MODIFICACION timestamp, USR_USUARIO_MODIFICACION varchar,
    PRIMARY KEY (MAQ_CIA_CODIGO, MAQ_COD_MAQUINA)
);

CREATE TABLE FAM_FAMILIAS (
    FAM_CODIGO varchar PRIMARY KEY, FAM_NOMBRE varchar,
    USR_FECHA_INCLUSION timestamp, USR_USUARIO_INCLUSION varchar, USR_FECHA_MODIFICACION timestamp, USR_USUARIO_MODIFICACION varchar
);

CREATE TABLE UNI_MEDIDA (
    CIA_CODIGO varchar, UNI_CODIGO varchar COLLATE codigo_numerico, UNI_NOMBRE varchar,
    USR_FECHA_INCLUSION timestamp, USR_USUARIO_INCLUSION varchar, USR_FECHA_MODIFICACION timestamp, USR_USUARIO_MODIFICACION varchar,
    PRIMARY KEY (CIA_CODIGO, UNI_CODIGO)
);

-- Article attributes. Their codes are text like the INV_INVENTARIO columns that hold them (INV_TALLA, INV_MARCA,
-- INV_COLOR, INV_MODELO, INV_OTROS1), which the lists join to them.
CREATE TABLE TIP_TALLA (
    TAL_CODIGO varchar COLLATE codigo_numerico PRIMARY KEY, TAL_NOMBRE varchar,
    USR_FECHA_INCLUSION timestamp, USR_USUARIO_INCLUSION varchar, USR_FECHA_MODIFICACION timestamp, USR_USUARIO_MODIFICACION varchar
);
CREATE TABLE TIP_MARCA (
    MAR_CODIGO varchar COLLATE codigo_numerico PRIMARY KEY, MAR_NOMBRE varchar,
    USR_FECHA_INCLUSION timestamp, USR_USUARIO_INCLUSION varchar, USR_FECHA_MODIFICACION timestamp, USR_USUARIO_MODIFICACION varchar
);
CREATE TABLE TIP_COLOR (
    COL_CODIGO varchar COLLATE codigo_numerico PRIMARY KEY, COL_NOMBRE varchar,
    USR_FECHA_INCLUSION timestamp, USR_USUARIO_INCLUSION varchar, USR_FECHA_MODIFICACION timestamp, USR_USUARIO_MODIFICACION varchar
);
CREATE TABLE TIP_MODELO (
    MOD_CODIGO varchar COLLATE codigo_numerico PRIMARY KEY, MOD_NOMBRE varchar,
    USR_FECHA_INCLUSION timestamp, USR_USUARIO_INCLUSION varchar, USR_FECHA_MODIFICACION timestamp, USR_USUARIO_MODIFICACION varchar
);
CREATE TABLE TIP_OTROS1 (
    OTR_CODIGO varchar COLLATE codigo_numerico PRIMARY KEY, OTR_NOMBRE varchar,
    USR_FECHA_INCLUSION timestamp, USR_USUARIO_INCLUSION varchar, USR_FECHA_MODIFICACION timestamp, USR_USUARIO_MODIFICACION varchar
);

CREATE TABLE TIP_PRODUCTO (
    TIP_CODIGO varchar PRIMARY KEY, TIP_PRODUCTO varchar
);

CREATE TABLE DEP_DEPARTAMENTOS (
    DEP_CODIGO varchar PRIMARY KEY, DEP_NOMBRE varchar
);

CREATE TABLE TIP_AREAS (
    AREA_CODIGO varchar PRIMARY KEY, AREA_NOMBRE varchar
);

CREATE TABLE CEC_CENTROS_COSTO (
    CIA_CODIGO varchar, CEC_CODIGO varchar, CEC_DESCRIPCION varchar,
    PRIMARY KEY (CIA_CODIGO, CEC_CODIGO)
);

CREATE TABLE INV_TIPOMOVINVENTARIO (
    TIP_CODIGO varchar PRIMARY KEY, TIP_DESCRIPCION varchar,
    TIP_TIPO varchar,                   -- 'E' receipt, 'S' issue
    USR_FECHA_INCLUSION timestamp, USR_USUARIO_INCLUSION varchar, USR_FECHA_MODIFICACION timestamp, USR_USUARIO_MODIFICACION varchar
);

CREATE TABLE PRO_PROCESOS (
    CIA_CODIGO varchar, PRO_CODIGO numeric, PRO_NOMBRE varchar,
    PRIMARY KEY (CIA_CODIGO, PRO_CODIGO)
);

------------------------------------------------------------------------------------------------
-- Articles. INV_ENT_ACUM/INV_SAL_ACUM are kept by the triggers on ENT_DETALLE/SAL_DETALLE below;
-- INV_DISPONIBLE (stock) = INV_CANT_INICIAL + INV_ENT_ACUM - INV_SAL_ACUM.
------------------------------------------------------------------------------------------------
CREATE TABLE INV_INVENTARIO (
    CIA_CODIGO varchar, INV_CODIGO varchar, INV_NOMBRE varchar, FAM_CODIGO varchar, UNI_CODIGO varchar,
    INV_PRECIO numeric, INV_COSTO numeric, BOD_TIPO numeric,   -- BOD_TIPO 0 supplies, 1 finished product
    INV_INACTIVO numeric DEFAULT 0,
    INV_MODELO varchar, INV_TALLA varchar, INV_COLOR varchar, INV_OTROS1 varchar, INV_MARCA varchar,
    DEP_CODIGO varchar, TIP_PRODUCTO varchar, CLI_CLIENTE varchar, CLI_NOMBRE varchar,
    INV_STOCK_MINIMO numeric, INV_STOCK_MAXIMO numeric, INV_STOCK_TRANSITO numeric,
    INV_GRAMAJE varchar, INV_ANCHO numeric, INV_LARGO numeric, INV_CALIBRE numeric, INV_IL varchar,
    INV_RUTAFOTO varchar, INV_NOTAS varchar,
    INV_CANT_INICIAL numeric DEFAULT 0,
    INV_ENT_ACUM numeric NOT NULL DEFAULT 0,
    INV_SAL_ACUM numeric NOT NULL DEFAULT 0,
    INV_DISPONIBLE numeric GENERATED ALWAYS AS (COALESCE(INV_CANT_INICIAL, 0) + INV_ENT_ACUM - INV_SAL_ACUM) STORED,
    -- technical data of a printed product (frmAddProductosInformacion)
    INV_INSPECCIONR numeric, INV_INSPECCIONI numeric, INV_INSPECCIONN numeric, INV_CANTCOLORES numeric,
    INV_NEGROTIRA numeric, INV_NEGRORETIRA numeric, INV_AMARILLOTIRA numeric, INV_AMARILLORETIRA numeric,
    INV_CYANTIRA numeric, INV_CYANRETIRA numeric, INV_MAGENTATIRA numeric, INV_MAGENTARETIRA numeric,
    INV_NOMCOLOR1 varchar, INV_COLOR1TIRA numeric, INV_COLOR1RETIRA numeric, INV_NOMCOLOR2 varchar,
    INV_CANTPLACAS numeric, INV_GTOSOLICITADO numeric, INV_GTOUTILIZADO numeric, INV_SORMZSOLICITADO numeric, INV_SORMZUTILIZADO numeric,
    INV_BOTIRA numeric, INV_BORETIRA numeric, INV_BUVTIRA numeric, INV_BUVRETIRA numeric, INV_BUVSTIRA numeric, INV_BUVSRETIRA numeric,
    INV_HSTIRA numeric, INV_HSRETIRA numeric, INV_PLASTIRA numeric, INV_PLASRETIRA numeric, INV_CONTRATIRA numeric, INV_CONTRARETIRA numeric,
    INV_TROTIRA numeric, INV_TRORETIRA numeric, INV_PEGTIRA numeric, INV_PEGRETIRA numeric, INV_DOBTIRA numeric, INV_DOBRETIRA numeric,
    INV_ENCUADERNADO varchar, INV_CCALIDAD numeric, INV_DIRECCIONFIBRA numeric, INV_PANO numeric, INV_DIVISIONES numeric,
    INV_LARGOFINAL numeric, INV_ANCHOFINAL numeric, INV_ALTOFINAL numeric, INV_TRAZOLARGO numeric, INV_TRAZOANCHO numeric,
    INV_UNIDADXPAQ numeric, INV_CARPETACOLOR numeric, INV_CODPAPEL varchar, INV_NOMPAPEL varchar,
    INV_PLIEGOSXHOJA numeric, INV_IMPPLIEGOLARGO numeric, INV_IMPPLIEGOANCHO numeric,
    USR_FECHA_INCLUSION timestamp, USR_USUARIO_INCLUSION varchar, USR_FECHA_MODIFICACION timestamp, USR_USUARIO_MODIFICACION varchar,
    PRIMARY KEY (CIA_CODIGO, INV_CODIGO)
);

CREATE TABLE INV_LOTE_DETALLE (
    CIA_CODIGO varchar, BOD_BODEGA varchar, INV_CODIGO varchar, INV_NOMBRE varchar, INV_CODINTERNO varchar,
    INV_PESO numeric, INV_SALDO numeric, INV_CODIMPORTA varchar, INV_NRODUA varchar, INV_FECHAENTRADA timestamp
);

CREATE TABLE INV_MODELO_CORRUGADO (
    CIA_CODIGO varchar, MOD_CODIGO varchar, MOD_MODELO varchar, MOD_PRECIO numeric,
    PRIMARY KEY (CIA_CODIGO, MOD_CODIGO)
);

------------------------------------------------------------------------------------------------
-- Purchasing: requisitions, purchase orders, expenses
------------------------------------------------------------------------------------------------
CREATE TABLE INV_SOLICITUD_COMPRA (
    SOLI_CIA_CODIGO varchar, SOLI_NRO numeric, SOLI_SOLICITANTE varchar, SOLI_FECHA timestamp, SOLI_TIPO varchar,
    SOLI_DEPTO varchar, SOLI_ESTADO varchar, SOLI_MES varchar,
    USR_FECHA_INCLUSION timestamp, USR_USUARIO_INCLUSION varchar, USR_FECHA_MODIFICACION timestamp, USR_USUARIO_MODIFICACION varchar,
    PRIMARY KEY (SOLI_CIA_CODIGO, SOLI_NRO)
);

CREATE TABLE INV_SOLICITUD_COMPRA_DETALLE (
    SOLI_CIA_CODIGO varchar, SOLI_NRO numeric, SOLI_CODIGO varchar, SOLI_DESCRIPCION varchar, SOLI_CANTIDAD numeric,
    SOLI_UNIDAD varchar, SOLI_ENTREGA varchar, SOLI_OBSERVACION varchar, SOLI_CCOSTO varchar, SOLI_MES varchar,
    SOLI_ORD_COMPRA numeric DEFAULT 0   -- purchase order that took the line; 0 = pending
);

CREATE TABLE INV_SOLIALMACEN (
    CIA_CODIGO varchar, SOLIAL_CODIGO varchar, SOLIAL_NOMBRE varchar, SOLIAL_FECHA timestamp, BOD_TIPO varchar,
    SOLIAL_CCOSTO varchar, SOLIAL_ESTADO varchar, MAQ_COD varchar, NORDENT varchar,
    USR_FECHA_INCLUSION timestamp, USR_USUARIO_INCLUSION varchar, USR_FECHA_MODIFICACION timestamp, USR_USUARIO_MODIFICACION varchar,
    PRIMARY KEY (CIA_CODIGO, SOLIAL_CODIGO)
);

CREATE TABLE INV_SOLIALMACEN_DETALLE (
    CIA_CODIGO varchar, SOLIAL_CODIGO varchar, SOLIAL_TARJETA varchar, SOLIAL_CANTIDAD numeric, OBS varchar
);

CREATE TABLE ORD_ORDEN_COMPRA (
    CIA_CODIGO varchar, ORD_NUMERO numeric, PRO_CODIGO varchar, BOD_BODEGA varchar, ORD_FECHA timestamp, ORD_FECHA_ENTREGA timestamp,
    ORD_COSTO numeric, ORD_OBSERVACION varchar, ORD_TIPOCAMBIO numeric, ORD_MONTOLETRAS varchar, ORD_INCLUYEIGV numeric,
    ORD_DIAS_CREDITO varchar, ORD_IMPUESTO numeric, ORD_DESCUENTO numeric, ORD_TOTAL numeric, ORD_SALDO numeric,
    ORD_MONEDA varchar, ORD_FORMA_PAGO varchar, ORD_ESTADO varchar, ORD_MES varchar,
    ORD_SOLICITUD_COMPRA varchar, ORD_TIPO_OC varchar, ENT_NUMERO varchar,   -- read by frmAddOrdenCompra / frmConOrdenCompraPendientes
    USR_FECHA_INCLUSION timestamp, USR_USUARIO_INCLUSION varchar, USR_FECHA_MODIFICACION timestamp, USR_USUARIO_MODIFICACION varchar,
    PRIMARY KEY (CIA_CODIGO, ORD_NUMERO)
);

CREATE TABLE ORD_ORDEN_DETALLE (
    CIA_CODIGO varchar, ORD_NUMERO numeric, INV_CODIGO varchar, ORD_CANTIDAD numeric, ORD_COSTO numeric, ORD_TOTAL numeric,
    ORD_PORC_DESC numeric, ORD_NOTAS varchar, ORD_CONSECUTIVO numeric, SOLI_NRO numeric, ORD_MES varchar
);

CREATE TABLE COM_COMPRAS (
    CIA_CODIGO varchar, COM_SECUENCIA numeric, CXP_SERIE varchar, COM_NUMERO varchar, COM_FECHA timestamp,
    PRO_CODIGO varchar, PRO_NOMBRE varchar, COM_OBSERVACION varchar, COM_SUBTOTAL numeric, COM_DESCUENTO numeric,
    COM_IMPUESTO numeric, COM_TOTAL numeric, COM_SALDO numeric, COM_FECHAVENCIMIENTO timestamp, COM_MONEDA varchar,
    COM_TIPOCAMBIO numeric, CXP_TIPO_DOCUMENTO varchar, COM_ESTADO varchar DEFAULT 'V', -- V valid, A voided (the insert leaves it out)
    USR_FECHA_INCLUSION timestamp, USR_USUARIO_INCLUSION varchar, USR_FECHA_MODIFICACION timestamp, USR_USUARIO_MODIFICACION varchar,
    PRIMARY KEY (CIA_CODIGO, COM_SECUENCIA)
);

------------------------------------------------------------------------------------------------
-- Stock movements. Receipt and issue numbers are numeric: the forms write them both as '001' and as 1
-- (invoices, cancellations, detail lines) and take the next one from MAX(...)+1.
------------------------------------------------------------------------------------------------
CREATE TABLE ENT_ENTRADAS (
    CIA_CODIGO varchar, ENT_NUMERO numeric, ENT_FACTURA varchar, ORD_NUMERO varchar, PRO_CODIGO varchar, BOD_BODEGA varchar,
    ENT_FECHA timestamp, ENT_COSTO numeric, ENT_OBSERVACION varchar, ENT_TIPOCAMBIO numeric, ENT_LOTE varchar,
    TIP_CODIGO varchar,                 -- movement type (INV_TIPOMOVINVENTARIO) as the inserts write it
    ENT_TIPCODIGO varchar,              -- movement type as the updates write it
    ENT_IMPUESTO numeric, ENT_DESCUENTO numeric, ENT_GUIA varchar,
    USR_FECHA_INCLUSION timestamp, USR_USUARIO_INCLUSION varchar, USR_FECHA_MODIFICACION timestamp, USR_USUARIO_MODIFICACION varchar,
    PRIMARY KEY (CIA_CODIGO, ENT_NUMERO)
);

CREATE TABLE ENT_DETALLE (
    CIA_CODIGO varchar, ENT_NUMERO numeric, INV_CODIGO varchar, ENT_CANTIDAD numeric, ENT_COSTO numeric, ENT_TOTAL numeric,
    ENT_PORC_DESC numeric, ORD_NUMERO numeric, ENT_CONSECUTIVO numeric,
    -- frmListFacturas takes the next line number from MAX(ENT_COSECUTIVO): the same number under that name
    ENT_COSECUTIVO numeric GENERATED ALWAYS AS (ENT_CONSECUTIVO) STORED
);

CREATE TABLE SAL_SALIDAS (
    CIA_CODIGO varchar, SAL_NUMERO numeric, SAL_FACTURA varchar, ORD_NUMERO varchar, PRO_CODIGO varchar, BOD_BODEGA varchar,
    SAL_FECHA timestamp, SAL_COSTO numeric, SAL_OBSERVACION varchar, SAL_TIPOCAMBIO numeric,
    TIP_CODIGO varchar,                 -- movement type as the inserts write it
    SAL_TIPCODIGO varchar,              -- movement type as the updates write it
    SAL_TIPO_TC varchar, SAL_GUIA varchar, SAL_CODSOLICITANTE varchar, SAL_SOLICITANTE varchar,
    SAL_IMPUESTO numeric, SAL_DESCUENTO numeric,
    USR_FECHA_INCLUSION timestamp, USR_USUARIO_INCLUSION varchar, USR_FECHA_MODIFICACION timestamp, USR_USUARIO_MODIFICACION varchar,
    PRIMARY KEY (CIA_CODIGO, SAL_NUMERO)
);

CREATE TABLE SAL_DETALLE (
    CIA_CODIGO varchar, SAL_NUMERO numeric, INV_CODIGO varchar, SAL_CANTIDAD numeric, SAL_COSTO numeric, SAL_TOTAL numeric,
    SAL_CONSECUTIVO numeric, SAL_CCOSTO varchar,
    -- frmAddGuias takes the next line number from MAX(SAL_COSECUTIVO): the same number under that name
    SAL_COSECUTIVO numeric GENERATED ALWAYS AS (SAL_CONSECUTIVO) STORED
);

CREATE FUNCTION INV_ACUMULA_ENTRADA() RETURNS trigger LANGUAGE plpgsql AS $$
BEGIN
    IF TG_OP IN ('UPDATE', 'DELETE') THEN
        UPDATE INV_INVENTARIO SET INV_ENT_ACUM = INV_ENT_ACUM - COALESCE(OLD.ENT_CANTIDAD, 0)
         WHERE CIA_CODIGO = OLD.CIA_CODIGO AND INV_CODIGO = OLD.INV_CODIGO;
    END IF;
    IF TG_OP IN ('INSERT', 'UPDATE') THEN
        UPDATE INV_INVENTARIO SET INV_ENT_ACUM = INV_ENT_ACUM + COALESCE(NEW.ENT_CANTIDAD, 0)
         WHERE CIA_CODIGO = NEW.CIA_CODIGO AND INV_CODIGO = NEW.INV_CODIGO;
    END IF;
    RETURN NULL;
END $$;
CREATE TRIGGER ENT_DETALLE_STOCK AFTER INSERT OR UPDATE OR DELETE ON ENT_DETALLE
    FOR EACH ROW EXECUTE FUNCTION INV_ACUMULA_ENTRADA();

CREATE FUNCTION INV_ACUMULA_SALIDA() RETURNS trigger LANGUAGE plpgsql AS $$
BEGIN
    IF TG_OP IN ('UPDATE', 'DELETE') THEN
        UPDATE INV_INVENTARIO SET INV_SAL_ACUM = INV_SAL_ACUM - COALESCE(OLD.SAL_CANTIDAD, 0)
         WHERE CIA_CODIGO = OLD.CIA_CODIGO AND INV_CODIGO = OLD.INV_CODIGO;
    END IF;
    IF TG_OP IN ('INSERT', 'UPDATE') THEN
        UPDATE INV_INVENTARIO SET INV_SAL_ACUM = INV_SAL_ACUM + COALESCE(NEW.SAL_CANTIDAD, 0)
         WHERE CIA_CODIGO = NEW.CIA_CODIGO AND INV_CODIGO = NEW.INV_CODIGO;
    END IF;
    RETURN NULL;
END $$;
CREATE TRIGGER SAL_DETALLE_STOCK AFTER INSERT OR UPDATE OR DELETE ON SAL_DETALLE
    FOR EACH ROW EXECUTE FUNCTION INV_ACUMULA_SALIDA();

-- A physical count (frmAddInventarioFisico) writes the counted stock into INV_CANT_INICIAL: the movements
-- so far are in that count, so they are counted again from zero.
CREATE FUNCTION INV_CONTEO() RETURNS trigger LANGUAGE plpgsql AS $$
BEGIN
    NEW.INV_ENT_ACUM := 0;
    NEW.INV_SAL_ACUM := 0;
    RETURN NEW;
END $$;
CREATE TRIGGER INV_INVENTARIO_CONTEO BEFORE UPDATE OF INV_CANT_INICIAL ON INV_INVENTARIO
    FOR EACH ROW EXECUTE FUNCTION INV_CONTEO();

CREATE TABLE INV_TRANSFORMACION (
    CIA_CODIGO varchar, TRA_NUMERO numeric, TRA_FECHA timestamp, TRA_MES varchar, INV_CODIGO varchar, INV_NOMBRE varchar,
    USR_FECHA_INCLUSION timestamp, USR_USUARIO_INCLUSION varchar, USR_FECHA_MODIFICACION timestamp, USR_USUARIO_MODIFICACION varchar,
    PRIMARY KEY (CIA_CODIGO, TRA_NUMERO)
);

CREATE TABLE INV_TRANSFORMACION_BOB (
    CIA_CODIGO varchar, TRA_NUMERO numeric, INV_CODINTERNO varchar, TRA_PESO numeric, TRA_SALDO numeric,
    INV_CODIMPORTA varchar, TRA_CONSUMIDO numeric
);

CREATE TABLE INV_TRANSFORMACION_OT (
    CIA_CODIGO varchar, TRA_NUMERO numeric, PRO_NUMERO numeric, INV_CODIGO varchar, INV_NOMBRE varchar,
    TRA_MEDCORTE numeric, TRA_CANTIDAD numeric, TRA_PESO numeric, TRA_MALAS numeric, TRA_SALDO numeric
);

------------------------------------------------------------------------------------------------
-- Sales: quotations, work orders, delivery notes, invoices, packing lists, quality certificates
------------------------------------------------------------------------------------------------
CREATE TABLE FAC_COTIZACION_CABEZERA (
    CIA_CODIGO varchar, COT_CODIGO numeric, COT_FECHA timestamp, CLI_CLIENTE varchar, CLI_NOMBRE varchar,
    COT_OBSERVACION varchar, COT_DIRECCION varchar, COT_MONTOLETRAS varchar, COT_INCLUYEIGV numeric, COT_DESCPOR numeric,
    COT_ESTADO varchar, COT_FORMAPAGO varchar, COT_MONEDA varchar, COT_SUBTOTAL numeric, COT_DESCUENTO numeric,
    COT_IMPUESTO numeric, COT_TOTAL numeric, COT_TIPOCAMBIO numeric,
    USR_FECHA_INCLUSION timestamp, USR_USUARIO_INCLUSION varchar, USR_FECHA_MODIFICACION timestamp, USR_USUARIO_MODIFICACION varchar,
    PRIMARY KEY (CIA_CODIGO, COT_CODIGO)
);

CREATE TABLE FAC_COTIZACION_DETALLE (
    CIA_CODIGO varchar, COT_CODIGO numeric, COT_NRO numeric, INV_CODIGO varchar, INV_NOMBRE varchar, UNI_CODIGO varchar,
    COT_CANTIDAD numeric, COT_PRECIO numeric, COT_TOTAL numeric
);

-- Work orders (OT)
CREATE TABLE PRO_PROFORMAS (
    CIA_CODIGO varchar, PRO_NUMERO numeric, PRO_FECHA timestamp, PRO_ORDEN_COMPRA varchar, PRO_FECHAOC timestamp,
    BOD_BODEGA varchar, CLI_CLIENTE varchar, CLI_NOMBRE varchar, VEN_VENDEDOR varchar, PRO_OBSERVACION varchar, PRO_ESTADO varchar,
    PRO_TIPOCAMBIO numeric,             -- exchange rate as the insert writes it
    PRO_TIPCCAMBIO numeric,             -- exchange rate as the update writes it
    INV_CODIGO varchar, INV_NOMBRE varchar, PRO_CANTIDAD numeric, PRO_PLIEGOS varchar, PRO_FENTREGA timestamp,
    PRO_TAMANOFINAL_L numeric, PRO_TAMANOFINAL_A numeric, PRO_TAMANOFINAL_AL numeric, PRO_TRASIMILAR numeric, PRO_TIPOTRABAJO numeric,
    PRO_PLIE_LARGO numeric, PRO_PLIE_ANCHO numeric, PRO_TIRA numeric, PRO_VALORTIRA numeric, PRO_RETIRA numeric, PRO_VALORRETIRA numeric,
    PRO_TIRARETIRA numeric, PRO_VALORTIRARETIRA numeric, PRO_TIRAJENETO numeric, PRO_VALORTIRAJENETO numeric,
    PRO_CANTIDADPAPEL numeric, PRO_NOMTIPOPAPEL varchar, PRO_PANO numeric, PRO_DIVISIONES numeric,
    USR_FECHA_INCLUSION timestamp, USR_USUARIO_INCLUSION varchar, USR_FECHA_MODIFICACION timestamp, USR_USUARIO_MODIFICACION varchar,
    PRIMARY KEY (CIA_CODIGO, PRO_NUMERO)
);

CREATE TABLE PRO_SEGPROCESOS (
    CIA_CODIGO varchar, PRO_NRO numeric, PRO_NUMERO varchar, PRO_CODIGO numeric, FECHAINI timestamp, HORAINI varchar,
    FECHAFIN timestamp, HORAFIN varchar, TURNO varchar, COLORES numeric, COD_MAQUINA varchar, COD_OPERARIO varchar,
    BUENAS numeric, MALAS numeric, SIG_PROCESO numeric, CANTPAQ numeric, UNDXPAQ numeric, TOTALUND numeric, UNDEXE numeric, OBS varchar,
    BOD_BODEGA varchar,                 -- named by frmAddDatosProcesos' update condition
    USR_FECHA_INCLUSION timestamp, USR_USUARIO_INCLUSION varchar, USR_FECHA_MODIFICACION timestamp, USR_USUARIO_MODIFICACION varchar,
    PRIMARY KEY (CIA_CODIGO, PRO_NRO)
);

CREATE TABLE FAC_GUIAS (
    CIA_CODIGO varchar, FAC_GUIA_NUMERO varchar, FAC_FECHA timestamp, FAC_FECHA_TRASLADO timestamp, PRO_NUMERO varchar,
    FAC_OBSERVACION varchar, FAC_ORDEN_COMPRA varchar, BOD_BODEGA varchar, CLI_CLIENTE varchar, CLI_NOMBRE varchar,
    FAC_TIPOCAMBIO numeric, FAC_GUIACONTROL numeric, FAC_SUBTOTAL numeric, FAC_IMPUESTO numeric, FAC_TOTAL numeric,
    FAC_DIRECCIONDESP varchar, VEN_VENDEDOR varchar, FAC_ESTADO varchar, GUI_FAC_GENERADA varchar,
    CLI_DIRECCION_DESPACHO varchar, TRA_CODIGO varchar,
    FAC_IMPRESA numeric DEFAULT 0,      -- 1: printed, the form opens it read-only
    USR_FECHA_INCLUSION timestamp, USR_USUARIO_INCLUSION varchar, USR_FECHA_MODIFICACION timestamp, USR_USUARIO_MODIFICACION varchar,
    PRIMARY KEY (CIA_CODIGO, FAC_GUIA_NUMERO)
);

CREATE TABLE FAC_DETALLE_GUIA (
    CIA_CODIGO varchar, FAC_GUIA_NUMERO varchar, DET_NROITEM numeric, INV_CODIGO varchar, INV_NOMBRE varchar, UNI_CODIGO varchar,
    DET_CANTIDAD numeric, DET_PRECIO numeric, DET_TOTAL numeric, PRO_NUMERO numeric, PRO_OC varchar, TIPO_PRODUCTO varchar,
    -- default 0: the control-note print (R11) groups and compares on them, and the delivery-note form does not write them
    FAC_TALLA numeric DEFAULT 0, FAC_COLOR varchar, INV_PLAZOGARANTIA numeric DEFAULT 0
);

-- Scratch table of the control-note / size reports (frmConInventariosxTallaPT, frmImpReporte R11): the
-- program names it both as SABIO.FAC_IMPGUIACONTROL and as FAC_IMPGUIACONTROL.
CREATE SCHEMA SABIO;
CREATE TABLE SABIO.FAC_IMPGUIACONTROL (
    FAC_GUIA_NUMERO varchar, INV_CODIGO varchar, INV_NOMBRE varchar, DET_CANTIDAD numeric, DET_PRECIO numeric, DET_TOTAL numeric,
    T26 numeric, T27 numeric, T28 numeric, T29 numeric, T30 numeric, T31 numeric, T32 numeric, T33 numeric, T34 numeric,
    T36 numeric, T38 numeric, T40 numeric
);
CREATE VIEW FAC_IMPGUIACONTROL AS SELECT * FROM SABIO.FAC_IMPGUIACONTROL;

CREATE TABLE FAC_FACTURAS (
    CIA_CODIGO varchar, FAC_NUMERO varchar, FAC_TIPO_DOCUMENTO varchar, FAC_FECHA timestamp, FAC_FECHAVENCIMIENTO timestamp,
    PRO_NUMERO numeric, FAC_OBSERVACION varchar, FAC_DIRECCION varchar, FAC_MONTOLETRAS varchar, FAC_ORDEN_COMPRA varchar,
    BOD_BODEGA varchar, CLI_CLIENTE varchar, CLI_NOMBRE varchar, FAC_INCLUYEIGV numeric, FAC_ESDECREDITO numeric,
    FAC_NOAFECTAINV numeric, FAC_DESCPOR numeric, VEN_VENDEDOR varchar, FAC_ESTADO varchar, FAC_NUM_GUIA varchar,
    FAC_FORMAPAGO varchar, FAC_MONEDA varchar, FAC_SUBTOTAL numeric, FAC_DESCUENTO numeric, FAC_IMPUESTO numeric,
    FAC_TOTAL numeric, FAC_SALDO numeric, FAC_TIPOCAMBIO numeric,
    FAC_ACCESORIOS numeric DEFAULT 0,   -- 1: left out of collections ("Omitir Cobranza")
    FAC_IMPRESA numeric DEFAULT 0,      -- 1: printed, the form opens it read-only
    USR_FECHA_INCLUSION timestamp, USR_USUARIO_INCLUSION varchar, USR_FECHA_MODIFICACION timestamp, USR_USUARIO_MODIFICACION varchar,
    PRIMARY KEY (CIA_CODIGO, FAC_NUMERO)
);

CREATE TABLE FAC_DETALLE (
    CIA_CODIGO varchar, FAC_NUMERO varchar, DET_NROITEM numeric, INV_CODIGO varchar, INV_NOMBRE varchar, UNI_CODIGO varchar,
    DET_CANTIDAD numeric, DET_PRECIO numeric, FAC_DESCUENTO numeric, DET_TOTAL numeric, PRO_NUMERO numeric, FAC_GUIA_NUMERO varchar
);

CREATE TABLE FAC_PACKINGLIST (
    CIA_CODIGO varchar, PACK_CAB_CODIGO numeric, PACK_CAB_FECHA timestamp, CLI_CLIENTE varchar,
    USR_FECHA_INCLUSION timestamp, USR_USUARIO_INCLUSION varchar, USR_FECHA_MODIFICACION timestamp, USR_USUARIO_MODIFICACION varchar,
    PRIMARY KEY (CIA_CODIGO, PACK_CAB_CODIGO)
);

CREATE TABLE FAC_PACKINGLIST_DETALLE (
    CIA_CODIGO varchar, PACK_CAB_CODIGO numeric, INV_CODIGO varchar, INV_NOMBRE varchar, PACK_DIAMETRO numeric,
    PACK_DET_TIPO_PAPEL varchar, PACK_DET_PESO numeric
);

-- The lists delete a document's header only (ORD_ORDEN_COMPRA, ENT_ENTRADAS, SAL_SALIDAS, FAC_COTIZACION_CABEZERA,
-- FAC_PACKINGLIST): its lines (same company and number) go with it, and the stock triggers on ENT_DETALLE/SAL_DETALLE give the stock back.
CREATE FUNCTION DOC_BORRA_DETALLE() RETURNS trigger LANGUAGE plpgsql AS $$
BEGIN
    EXECUTE format('DELETE FROM %s WHERE CIA_CODIGO = $1 AND %s = $2', TG_ARGV[0], TG_ARGV[1])
      USING OLD.CIA_CODIGO, (to_jsonb(OLD) ->> lower(TG_ARGV[1]))::numeric;
    RETURN NULL;
END $$;
CREATE TRIGGER ORD_ORDEN_COMPRA_DETALLE AFTER DELETE ON ORD_ORDEN_COMPRA FOR EACH ROW EXECUTE FUNCTION DOC_BORRA_DETALLE('ORD_ORDEN_DETALLE', 'ORD_NUMERO');
CREATE TRIGGER ENT_ENTRADAS_DETALLE AFTER DELETE ON ENT_ENTRADAS FOR EACH ROW EXECUTE FUNCTION DOC_BORRA_DETALLE('ENT_DETALLE', 'ENT_NUMERO');
CREATE TRIGGER SAL_SALIDAS_DETALLE AFTER DELETE ON SAL_SALIDAS FOR EACH ROW EXECUTE FUNCTION DOC_BORRA_DETALLE('SAL_DETALLE', 'SAL_NUMERO');
CREATE TRIGGER FAC_COTIZACION_DETALLE AFTER DELETE ON FAC_COTIZACION_CABEZERA FOR EACH ROW EXECUTE FUNCTION DOC_BORRA_DETALLE('FAC_COTIZACION_DETALLE', 'COT_CODIGO');
CREATE TRIGGER FAC_PACKINGLIST_DETALLE AFTER DELETE ON FAC_PACKINGLIST FOR EACH ROW EXECUTE FUNCTION DOC_BORRA_DETALLE('FAC_PACKINGLIST_DETALLE', 'PACK_CAB_CODIGO');

CREATE TABLE CCALIDAD (
    CIA_CODIGO varchar, NROCC numeric, FECHA timestamp, CLI_CLIENTE varchar, INV_CODIGO varchar, PRO_NUMERO numeric,
    CANTIDAD numeric, FECHA_ENTREGA timestamp, FECHA_PRODUCCION timestamp,
    USR_FECHA_INCLUSION timestamp, USR_USUARIO_INCLUSION varchar, USR_FECHA_MODIFICACION timestamp, USR_USUARIO_MODIFICACION varchar,
    PRIMARY KEY (CIA_CODIGO, NROCC)
);

------------------------------------------------------------------------------------------------
-- Receivables
------------------------------------------------------------------------------------------------
CREATE TABLE CXC_DOCUMENTOS (
    CIA_CODIGO varchar, CXC_TIPO varchar, CXC_NUMERO varchar, CXC_FECHA timestamp, CXC_FECHAVENCE timestamp, CXC_CLIENTE varchar,
    CXC_SUBTOTAL numeric, CXC_DESCUENTO numeric, CXC_IMPUESTO numeric, CXC_TOTAL numeric, CXC_SALDO numeric,
    CXC_TIPOCAMBIO numeric, CXC_MONEDA varchar, CXC_CONTABILIZADO numeric, CXC_ESTADO varchar,
    CXC_REFINANCIADO numeric DEFAULT 0, -- 1: left out of the pending list ("Omitir Cobranza")
    PRIMARY KEY (CIA_CODIGO, CXC_TIPO, CXC_NUMERO)
);

CREATE TABLE CXC_RECIBOS (
    CIA_CODIGO varchar, CXC_RECIBO varchar, CXC_TIPO varchar, CXC_FECHA timestamp, CLI_CLIENTE varchar, VEN_VENDEDOR varchar,
    CXC_TIPOCAMBIO numeric, CXC_MONEDA varchar, CXC_MONTOTOTALCOLONES numeric, CXC_MONTOTOTALDOLARES numeric,
    USR_FECHA_INCLUSION timestamp, USR_USUARIO_INCLUSION varchar,
    PRIMARY KEY (CIA_CODIGO, CXC_RECIBO)
);

CREATE TABLE CXC_DETALLE (
    CIA_CODIGO varchar, CXC_RECIBO varchar, CXC_TIPO varchar, FAC_NUMERO varchar, CXC_ABONO numeric, CXC_MONEDA varchar,
    CXC_TIPODOC varchar, CXC_NUMERO varchar
);

-- Read by report option 10 (frmImpReporte R21); nothing in the program fills it or names its columns.
-- One column, the reel width SaldosxBobina loops over: a result with no columns gives the report no table.
CREATE TABLE TMP_SALDOSXBOBINA (INV_ANCHO numeric);

------------------------------------------------------------------------------------------------
-- Views
------------------------------------------------------------------------------------------------
-- Stock per article as INV_INVENTARIO keeps it: the opening (or counted) quantity and the receipts and issues
-- since (frmConInventarios, frmConInventariosPT: BOD_TIPO 0 supplies, 1 finished product).
CREATE VIEW VIS_KARDEX_ALMACEN AS
SELECT A.INV_CODIGO, A.INV_NOMBRE, B.UNI_NOMBRE, A.FAM_CODIGO,
       COALESCE(A.INV_CANT_INICIAL, 0) AS INV_CANT_INICIAL,
       A.INV_ENT_ACUM, A.INV_SAL_ACUM, A.INV_DISPONIBLE,
       M.MAR_NOMBRE, O.MOD_NOMBRE, R.OTR_NOMBRE, C.COL_NOMBRE, T.TAL_NOMBRE, A.INV_MODELO, A.INV_ANCHO, A.BOD_TIPO, A.CIA_CODIGO
  FROM INV_INVENTARIO A
  LEFT JOIN UNI_MEDIDA B ON A.CIA_CODIGO = B.CIA_CODIGO AND A.UNI_CODIGO = B.UNI_CODIGO
  LEFT JOIN TIP_MARCA M ON A.INV_MARCA = M.MAR_CODIGO
  LEFT JOIN TIP_MODELO O ON A.INV_MODELO = O.MOD_CODIGO
  LEFT JOIN TIP_OTROS1 R ON A.INV_OTROS1 = R.OTR_CODIGO
  LEFT JOIN TIP_COLOR C ON A.INV_COLOR = C.COL_CODIGO
  LEFT JOIN TIP_TALLA T ON A.INV_TALLA = T.TAL_CODIGO;

-- Article search of frmBuscarArticulo (invoices, delivery notes, quotations, receipts): COMPLETO is the
-- description that goes on the document line.
CREATE VIEW VIS_CONSUL_UNIMEDIDA1 AS
SELECT A.INV_CODIGO, A.INV_NOMBRE AS COMPLETO, B.UNI_NOMBRE, A.INV_PRECIO, A.INV_DISPONIBLE,
       M.MAR_NOMBRE, O.MOD_NOMBRE, R.OTR_NOMBRE, C.COL_NOMBRE, T.TAL_NOMBRE, A.CIA_CODIGO
  FROM INV_INVENTARIO A
  LEFT JOIN UNI_MEDIDA B ON A.CIA_CODIGO = B.CIA_CODIGO AND A.UNI_CODIGO = B.UNI_CODIGO
  LEFT JOIN TIP_MARCA M ON A.INV_MARCA = M.MAR_CODIGO
  LEFT JOIN TIP_MODELO O ON A.INV_MODELO = O.MOD_CODIGO
  LEFT JOIN TIP_OTROS1 R ON A.INV_OTROS1 = R.OTR_CODIGO
  LEFT JOIN TIP_COLOR C ON A.INV_COLOR = C.COL_CODIGO
  LEFT JOIN TIP_TALLA T ON A.INV_TALLA = T.TAL_CODIGO;

-- Article search with unit and stock (requisitions, warehouse requests, finished-product receipts).
CREATE VIEW VIS_CONSUL_UNIMEDIDA AS
SELECT A.INV_CODIGO, A.INV_NOMBRE, B.UNI_NOMBRE, A.INV_PRECIO, A.INV_DISPONIBLE, A.CIA_CODIGO
  FROM INV_INVENTARIO A
  LEFT JOIN UNI_MEDIDA B ON A.CIA_CODIGO = B.CIA_CODIGO AND A.UNI_CODIGO = B.UNI_CODIGO;

-- Article search of the purchase order (Presentacion = INV_MODELO; no column of the program holds a composition).
CREATE VIEW VIS_CONSUL_UNIMEDIDAOC AS
SELECT A.INV_CODIGO, A.INV_NOMBRE, B.UNI_NOMBRE, A.INV_MODELO,
       CAST(NULL AS varchar) AS INV_ESPECIALES_DESCRIPCION, A.INV_PRECIO, A.INV_DISPONIBLE, A.CIA_CODIGO
  FROM INV_INVENTARIO A
  LEFT JOIN UNI_MEDIDA B ON A.CIA_CODIGO = B.CIA_CODIGO AND A.UNI_CODIGO = B.UNI_CODIGO;

-- Purchase orders offered to a goods receipt (frmAddEntradas, frmAddEntradasPT).
CREATE VIEW VIS_CONSUL_ORDENCOMPRA AS
SELECT A.ORD_NUMERO, A.ORD_FECHA, B.PRO_NOMBRE, A.ORD_FECHA_ENTREGA, A.ORD_ESTADO, A.PRO_CODIGO, A.CIA_CODIGO
  FROM ORD_ORDEN_COMPRA A
  LEFT JOIN PRO_PROVEEDOR B ON A.CIA_CODIGO = B.CIA_CODIGO AND A.PRO_CODIGO = B.PRO_CODIGO;

------------------------------------------------------------------------------------------------
-- Package procedures (called through Cdatos.CDatos.TraerDataset). Each returns an open cursor.
------------------------------------------------------------------------------------------------
CREATE SCHEMA PKG_LISTAR_FECHA_ACTUAL;
-- The database server's current date and time (Variables.FECHA_ACTUAL_SISTEMA).
CREATE FUNCTION PKG_LISTAR_FECHA_ACTUAL.SP_LISTAR_FECHAACTUAL(P_VALOR text DEFAULT NULL)
RETURNS refcursor LANGUAGE plpgsql AS $$
DECLARE
    C refcursor;
BEGIN
    OPEN C FOR SELECT LOCALTIMESTAMP(0) AS FECHA;
    RETURN C;
END $$;

CREATE SCHEMA PKG_CONSULTA_ESTANDAR1;
-- The rows of the SELECT it is given (frmSeleccionaEmpresaGuia).
CREATE FUNCTION PKG_CONSULTA_ESTANDAR1.SP_LISTAR_ESTANDAR1(P_SELECT text, P_VALOR text DEFAULT NULL)
RETURNS refcursor LANGUAGE plpgsql AS $$
DECLARE
    C refcursor;
BEGIN
    OPEN C FOR EXECUTE P_SELECT;
    RETURN C;
END $$;
