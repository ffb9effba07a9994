-- Schema of the program's database (PostgreSQL 15): the tables and columns that the given SQL
-- and the business layer use, named as the given SQL names them.

-- Configuración general de la facturación (CLS_GeneralConfigBAL): un renglón, una columna por
-- propiedad de CLS_GeneralConfigInfo. CFDVersion, TipoPagoClientes, ImportProcessSortBy y PSECFDI guardan
-- el valor de su enumeración (CFDVersion 5 = CFDI 4.0).
CREATE TABLE FACTURAK_GENERALCONFIG (
    Id                            serial PRIMARY KEY,
    CFDVersion                    integer NOT NULL DEFAULT 5,
    CFDIEnProduccion              boolean NOT NULL DEFAULT false,
    TipoPagoClientes              integer NOT NULL DEFAULT 0,
    IdGuardataProject             integer NOT NULL DEFAULT 0,
    IdSINFProject                 integer NOT NULL DEFAULT 0,
    idCxCProcesoDeContabilizacion integer NOT NULL DEFAULT 0,
    CxCContabilizaAutomatica      boolean NOT NULL DEFAULT false,
    IsAutomaticSending2Guardata   boolean NOT NULL DEFAULT false,
    SeEnviaAlGenerar              boolean NOT NULL DEFAULT false,
    SeImprimeAlGenerar            boolean NOT NULL DEFAULT false,
    IsAutoSendAcuse               boolean NOT NULL DEFAULT false,
    ValInterna                    text    NOT NULL DEFAULT '',
    ValidarSoloEnSAT              boolean NOT NULL DEFAULT false,
    ValidateXMLforWebService      boolean NOT NULL DEFAULT false,
    ImportInputDirectory          text    NOT NULL DEFAULT '',
    ImportedDirectory             text    NOT NULL DEFAULT '',
    CuentaPagoDefault             text    NOT NULL DEFAULT '',
    CuentasPropinas               text    NOT NULL DEFAULT '',
    SavePDFInDB                   boolean NOT NULL DEFAULT false,
    IsPDFRequired                 boolean NOT NULL DEFAULT false,
    FormatOutputName              text    NOT NULL DEFAULT '',
    IsDigitalizadorFacturak       boolean NOT NULL DEFAULT false,
    IdVistaFacturasFijas          integer NOT NULL DEFAULT 0,
    ImportProcessSortBy           integer NOT NULL DEFAULT 0,
    FieldsOperation               text    NOT NULL DEFAULT '',
    ImportSendAlertAddress        boolean NOT NULL DEFAULT false,
    ImportProcessPrefacturas      integer NOT NULL DEFAULT 0,
    MostrarFhaGenerarCFD          boolean NOT NULL DEFAULT false,
    PSECFDI                       integer NOT NULL DEFAULT 0,
    PSECFDIconsultas              integer NOT NULL DEFAULT 0,
    FeedBackProcess               integer NOT NULL DEFAULT 0,
    RegimenFiscal                 text    NOT NULL DEFAULT '',
    SeEnviaCC                     boolean NOT NULL DEFAULT false,
    ConservaNombreOriginal        boolean NOT NULL DEFAULT false,
    AppendTaxAlways               boolean NOT NULL DEFAULT false,
    CierreDiarioActivo            boolean NOT NULL DEFAULT false,
    IdProjectHistorial            text    NOT NULL DEFAULT '',
    SeriePAGDefault               text    NOT NULL DEFAULT '',
    CorreosPago                   text    NOT NULL DEFAULT '',
    DireccionCalle                text    NOT NULL DEFAULT '',
    DireccionNumeroInterior       text    NOT NULL DEFAULT '',
    DireccionNumeroExterior       text    NOT NULL DEFAULT '',
    DireccionCodigoPostal         text    NOT NULL DEFAULT '',
    DireccionEstado               boolean NOT NULL DEFAULT false,
    DireccionMunicipio            boolean NOT NULL DEFAULT false,
    DireccionPais                 boolean NOT NULL DEFAULT false,
    DireccionLocalidad            boolean NOT NULL DEFAULT false
);
INSERT INTO FACTURAK_GENERALCONFIG DEFAULT VALUES;

-- Configuración general del sistema contable (Sinf.CLS_GeneralConfigBAL).
CREATE TABLE SINF_GENERALCONFIG (
    Id                          serial PRIMARY KEY,
    IdGuardataProject           integer NOT NULL DEFAULT 0,
    IsAutomaticSending2Guardata boolean NOT NULL DEFAULT false,
    CveCtaUtilidadUSD           text    NOT NULL DEFAULT '',
    CveCtaPerdidaUSD            text    NOT NULL DEFAULT '',
    CveCtaMayorClientes         text    NOT NULL DEFAULT '',
    CveCtaMayorProdcts          text    NOT NULL DEFAULT ''
);

-- Catálogos de facturación (Facturak.BusinessLayer: CLS_TipoComprobanteBAL, CLS_SerieBAL,
-- CLS_CertificadoBAL, CLS_SucursalBAL, CLS_ClienteBAL, Business.CLS_CFDIMonedaBAL): cada columna se
-- llama como la propiedad de su clase Info.
-- Tipos de comprobante: TipoCfd 1 ingreso, 2 egreso, 3 traslado, 4 pago; TipoOperacion el valor de la
-- enumeración EntityObjects.TipoOperacion (0 ninguna: no se emite, 1 ingreso, 2 notas de crédito,
-- 3 prefactura, ...); Report es el formato con que se imprime.
CREATE TABLE FACTURAK_TIPOSCOMPROBANTE (
    Id            serial  PRIMARY KEY,
    Descripcion   text    NOT NULL DEFAULT '',
    TipoCfd       integer NOT NULL DEFAULT 1,
    TipoOperacion integer NOT NULL DEFAULT 1,
    IsRetencion   boolean NOT NULL DEFAULT false,
    Report        text    NOT NULL DEFAULT '',
    ReportName    text    NOT NULL DEFAULT '',
    ReportType    text    NOT NULL DEFAULT ''
);
INSERT INTO FACTURAK_TIPOSCOMPROBANTE (Descripcion, TipoCfd, TipoOperacion) VALUES
    ('Factura', 1, 1), ('Nota de crédito', 2, 2), ('Prefactura', 1, 3);

-- Series: OperationType es el Id del tipo de comprobante; NextFolio el folio que toma el siguiente
-- comprobante.
CREATE TABLE FACTURAK_SERIES (
    Id             serial  PRIMARY KEY,
    Serie          text    NOT NULL UNIQUE,
    BookId         integer NOT NULL DEFAULT 0,
    OperationType  integer NOT NULL DEFAULT 1,
    Active         boolean NOT NULL DEFAULT true,
    Rfc            text    NOT NULL DEFAULT '',
    ApprovalNumber integer NOT NULL DEFAULT 0,
    ApprovalYear   integer NOT NULL DEFAULT 0,
    FirstFolio     bigint  NOT NULL DEFAULT 1,
    LastFolio      bigint  NOT NULL DEFAULT 0,
    NextFolio      bigint  NOT NULL DEFAULT 1,
    SerialKey      text    NOT NULL DEFAULT '',
    XmlFolios      text    NOT NULL DEFAULT '',
    IsRetencion    boolean NOT NULL DEFAULT false,
    TimbraFactura  text    NOT NULL DEFAULT 'NO',
    OmitirFactura  boolean NOT NULL DEFAULT false
);

-- Autorizaciones de folios de cada serie.
CREATE TABLE FACTURAK_FOLIOS (
    Id             serial  PRIMARY KEY,
    SerieId        integer NOT NULL REFERENCES FACTURAK_SERIES (Id) ON DELETE CASCADE,
    ApprovalNumber integer NOT NULL DEFAULT 0,
    ApprovalYear   integer NOT NULL DEFAULT 0,
    FirstFolio     bigint  NOT NULL DEFAULT 0,
    LastFolio      bigint  NOT NULL DEFAULT 0,
    SerialKey      text    NOT NULL DEFAULT '',
    XmlFolios      text    NOT NULL DEFAULT ''
);

-- Certificados de sello digital: el .cer y la llave privada (.key cifrada o .pfx) con su contraseña.
CREATE TABLE FACTURAK_CERTIFICADOS (
    Id           serial    PRIMARY KEY,
    SerialNumber text      NOT NULL DEFAULT '',
    Rfc          text      NOT NULL DEFAULT '',
    ValidFrom    timestamp NOT NULL,
    ValidTo      timestamp NOT NULL,
    Active       boolean   NOT NULL DEFAULT true,
    CreatedBy    text      NOT NULL DEFAULT '',
    Certificate  bytea,
    PrivateKey   bytea,
    Password     text      NOT NULL DEFAULT ''
);

-- Sucursales (lugares de expedición).
CREATE TABLE FACTURAK_SUCURSALES (
    Id           serial PRIMARY KEY,
    Nombre       text   NOT NULL DEFAULT '',
    Rfc          text   NOT NULL DEFAULT '',
    Calle        text   NOT NULL DEFAULT '',
    NoExterior   text   NOT NULL DEFAULT '',
    NoInterior   text   NOT NULL DEFAULT '',
    Colonia      text   NOT NULL DEFAULT '',
    Localidad    text   NOT NULL DEFAULT '',
    Referencia   text   NOT NULL DEFAULT '',
    Municipio    text   NOT NULL DEFAULT '',
    Estado       text   NOT NULL DEFAULT '',
    Pais         text   NOT NULL DEFAULT '',
    CodigoPostal text   NOT NULL DEFAULT ''
);

-- Clientes (receptores); Calle a CodigoPostal son su domicilio fiscal (DomicilioFical).
CREATE TABLE FACTURAK_CLIENTES (
    Id              serial PRIMARY KEY,
    ClaveCliente    text   NOT NULL DEFAULT '',
    Rfc             text   NOT NULL DEFAULT '',
    RazonSocial     text   NOT NULL DEFAULT '',
    NombreComercial text   NOT NULL DEFAULT '',
    Email           text   NOT NULL DEFAULT '',
    Calle           text   NOT NULL DEFAULT '',
    NoExterior      text   NOT NULL DEFAULT '',
    NoInterior      text   NOT NULL DEFAULT '',
    Colonia         text   NOT NULL DEFAULT '',
    Localidad       text   NOT NULL DEFAULT '',
    Referencia      text   NOT NULL DEFAULT '',
    Municipio       text   NOT NULL DEFAULT '',
    Estado          text   NOT NULL DEFAULT '',
    Pais            text   NOT NULL DEFAULT '',
    CodigoPostal    text   NOT NULL DEFAULT ''
);

-- Monedas del catálogo c_Moneda del CFDI con sus decimales.
CREATE TABLE FACTURAK_CFDI_MONEDAS (
    Clave       text    PRIMARY KEY,
    Descripcion text    NOT NULL DEFAULT '',
    Decimales   integer NOT NULL DEFAULT 2
);
INSERT INTO FACTURAK_CFDI_MONEDAS (Clave, Descripcion, Decimales) VALUES
    ('MXN', 'Peso Mexicano', 2), ('USD', 'Dolar americano', 2), ('EUR', 'Euro', 2), ('XXX', 'Sin moneda', 0);

-- Comprobantes fiscales emitidos y recibidos (CLS_ComprobanteBAL): una columna por propiedad de
-- CLS_ComprobanteInfo. EstatusCancelacion guarda el valor de su enumeración.
CREATE TABLE FACTURAK_COMPROBANTES (
    Id                      serial PRIMARY KEY,
    ComprobanteBookId       integer NOT NULL DEFAULT 0,
    OperationId             integer NOT NULL DEFAULT 0,
    OperationBookId         integer NOT NULL DEFAULT 0,
    OperationType           integer NOT NULL DEFAULT 0,
    SerieId                 integer NOT NULL DEFAULT 0,
    FolioSeries             text,
    FolioNumber             integer NOT NULL DEFAULT 0,
    IDCliente               integer NOT NULL DEFAULT 0,
    Version                 text,
    CFDXML                  text,
    UUID                    text,
    InvoiceDate             timestamp,
    FechaTimbrado           timestamp,
    EmisorRFC               text,
    ReceptorRfc             text,
    ReceptorName            text,
    Email                   text,
    SubTotal                numeric(18,6) NOT NULL DEFAULT 0,
    Iva                     numeric(18,6) NOT NULL DEFAULT 0,
    Total                   numeric(18,6) NOT NULL DEFAULT 0,
    Moneda                  text,
    Paridad                 numeric(18,6) NOT NULL DEFAULT 0,
    CertificateSerialNumber text,
    CertificadoSAT          text,
    DigitalSeal             text,
    OriginalString          text,
    IsSent                  boolean NOT NULL DEFAULT false,
    ReceptorResponse        text,
    IsCancelled             boolean NOT NULL DEFAULT false,
    CancelledOn             timestamp,
    isCancelledSAT          boolean NOT NULL DEFAULT false,
    CancelledOnSAT          timestamp,
    IsCancelledInGuardata   boolean NOT NULL DEFAULT false,
    AcuseCancelado          text,
    EstatusSAT              text,
    EstatusCancelacion      integer NOT NULL DEFAULT 0
);
CREATE INDEX FACTURAK_COMPROBANTES_UUID ON FACTURAK_COMPROBANTES (UPPER(UUID));

-- Pagos del complemento de recepción de pagos (CLS_RecepcionPagosBAL): una columna por propiedad
-- de CLS_Pago; los valores del complemento se guardan como el texto de sus atributos.
CREATE TABLE FACTURAK_PAGOS (
    Id                serial PRIMARY KEY,
    FechaPago         text,
    FormaDePagoP      text,
    MonedaP           text,
    TipoCambioP       text,
    Monto             text,
    NumOperacion      text,
    RfcEmisorCtaOrd   text,
    NomBancoOrdExt    text,
    CtaOrdenante      text,
    RfcEmisorCtaBen   text,
    CtaBeneficiario   text,
    TipoCadPago       text,
    CertPago          text,
    CadPago           text,
    SelloPago         text,
    RFC               text,
    CuentaPago        text,
    GranTotalPago     text,
    TotalPropina      text,
    Impuestos         text,
    ComprobanteId     integer NOT NULL DEFAULT 0,
    ComprobanteBookId integer NOT NULL DEFAULT 0,
    OperacionId       integer NOT NULL DEFAULT 0,
    IsGenerated       boolean NOT NULL DEFAULT false
);

-- Documentos relacionados de cada pago (CLS_DoctoRelacionado); OperacionId es el pago.
CREATE TABLE FACTURAK_PAGOS_DOCTOS (
    Id                serial PRIMARY KEY,
    OperacionId       integer NOT NULL DEFAULT 0,
    IdDocumento       text,
    UUID              text,
    Serie             text,
    Folio             text,
    MonedaDR          text,
    TipoCambioDR      text,
    MetodoDePagoDR    text,
    NumParcialidad    text,
    ImpSaldoAnt       text,
    ImpPagado         text,
    ImpSaldoInsoluto  text,
    TipoCambioFactura text,
    TotalImporte      text,
    GranTotal         text,
    PropinaAnt        text,
    PropinaPagada     text,
    PropinaInsoluto   text
);

-- Operaciones de facturación (CLS_OperacionBAL): una columna por propiedad de CLS_OperacionInfo; del
-- receptor, la sucursal, el lugar de expedición y el tipo de comprobante, sus Id.
CREATE TABLE FACTURAK_OPERACIONES (
    Id                          serial PRIMARY KEY,
    BookId                      integer NOT NULL DEFAULT 0,
    BookName                    text,
    CfdId                       integer NOT NULL DEFAULT 0,
    CfdBookId                   integer NOT NULL DEFAULT 0,
    IdDocumento                 text,
    Version                     text,
    FolioSerie                  text,
    FolioNumber                 integer NOT NULL DEFAULT 0,
    LastFolio                   integer NOT NULL DEFAULT 0,
    NextFolio                   integer NOT NULL DEFAULT 0,
    NumeroOrden                 text,
    NumeroControl               text,
    NumeroRemision              text,
    UUID                        text,
    IDCliente                   integer NOT NULL DEFAULT 0,
    RFC                         text,
    ResidenciaFiscal            text,
    NumRegIdTrib                text,
    UsoCFDI                     text,
    InvoiceDate                 timestamp,
    FechaFactura                timestamp,
    FormaPago                   text,
    MetodoPago                  text,
    CondicionesPago             text,
    MotivoDescuento             text,
    NumCtaPago                  text,
    Moneda                      text,
    Paridad                     numeric(18,6) NOT NULL DEFAULT 0,
    TipoRelacionCFDIRelacionado text,
    UUIDCFDIRelacionado         text,
    Subtotal                    numeric(18,6) NOT NULL DEFAULT 0,
    DescuentoImporte            numeric(18,6) NOT NULL DEFAULT 0,
    TasaIva                     numeric(18,6) NOT NULL DEFAULT 0,
    TotalIva                    numeric(18,6) NOT NULL DEFAULT 0,
    IepsImporte                 numeric(18,6) NOT NULL DEFAULT 0,
    IvaRetenido                 numeric(18,6) NOT NULL DEFAULT 0,
    IsrRetenido                 numeric(18,6) NOT NULL DEFAULT 0,
    ISHPorciento                numeric(18,6) NOT NULL DEFAULT 0,
    ISHImporte                  numeric(18,6) NOT NULL DEFAULT 0,
    ImpLocTrasladoTasa          numeric(18,6) NOT NULL DEFAULT 0,
    ImpLocTrasladoImporte       numeric(18,6) NOT NULL DEFAULT 0,
    ImpLocRetenidoTasa          numeric(18,6) NOT NULL DEFAULT 0,
    ImpLocRetenidoImporte       numeric(18,6) NOT NULL DEFAULT 0,
    Propina                     numeric(18,6) NOT NULL DEFAULT 0,
    TotalImporte                numeric(18,6) NOT NULL DEFAULT 0,
    GranTotal                   numeric(18,6) NOT NULL DEFAULT 0,
    ImpPagado                   numeric(18,6) NOT NULL DEFAULT 0,
    ImpLocTrasladoDescripcion   text,
    ImpLocRetenidoDescripcion   text,
    IsGenerated                 boolean NOT NULL DEFAULT false,
    IsPaid                      boolean NOT NULL DEFAULT false,
    IsCancelled                 boolean NOT NULL DEFAULT false,
    IsCancelledonSAT            boolean NOT NULL DEFAULT false,
    GenPago                     boolean NOT NULL DEFAULT false,
    GenNotaAnticipo             boolean NOT NULL DEFAULT false,
    CveCtaContablePago          text,
    cxcFolioPoliza              text,
    cxcFolioPolizaCanc          text,
    ExtraNumerico1              numeric(18,6) NOT NULL DEFAULT 0,
    ExtraNumerico2              numeric(18,6) NOT NULL DEFAULT 0,
    ExtraNumerico3              numeric(18,6) NOT NULL DEFAULT 0,
    ExtraNumerico5              numeric(18,6) NOT NULL DEFAULT 0,
    ExtraNumerico8              numeric(18,6) NOT NULL DEFAULT 0,
    ExtraNumerico9              numeric(18,6) NOT NULL DEFAULT 0,
    Observaciones1              text,
    Observaciones2              text,
    Observaciones3              text,
    Observaciones4              text,
    Observaciones5              text,
    Observaciones9              text,
    Observaciones10             text,
    Observaciones25             text,
    ReceptorId                  integer NOT NULL DEFAULT 0,
    ReceptorRfc                 text,
    ReceptorRazonSocial         text,
    SucursalId                  integer NOT NULL DEFAULT 0,
    ExpedidoEnId                integer NOT NULL DEFAULT 0,
    TipoComprobanteId           integer NOT NULL DEFAULT 0
);
CREATE INDEX FACTURAK_OPERACIONES_BOOK ON FACTURAK_OPERACIONES (BookId, Id);

-- Conceptos de cada operación (CLS_OperacionDetalleInfo); OperacionId es la operación.
CREATE TABLE FACTURAK_OPERACIONES_DETALLE (
    Id               serial PRIMARY KEY,
    OperacionId      integer NOT NULL DEFAULT 0,
    Codigo           text,
    Identificacion   text,
    ClaveProdServ    text,
    ClaveUnidad      text,
    Unidades         text,
    Descripcion      text,
    Cantidad         numeric(18,6) NOT NULL DEFAULT 0,
    ValorUnitario    numeric(18,6) NOT NULL DEFAULT 0,
    Importe          numeric(18,6) NOT NULL DEFAULT 0,
    DescuentoImporte numeric(18,6) NOT NULL DEFAULT 0,
    IvaPorciento     numeric(18,6) NOT NULL DEFAULT 0,
    IvaImporte       numeric(18,6) NOT NULL DEFAULT 0,
    IepsImporte      numeric(18,6) NOT NULL DEFAULT 0,
    IVARetImporte    numeric(18,6) NOT NULL DEFAULT 0,
    ISRRetImporte    numeric(18,6) NOT NULL DEFAULT 0,
    ExtraNumerico2   numeric(18,6) NOT NULL DEFAULT 0,
    ExtraNumerico3   numeric(18,6) NOT NULL DEFAULT 0,
    ExtraNumerico4   numeric(18,6) NOT NULL DEFAULT 0,
    ExtraNumerico10  numeric(18,6) NOT NULL DEFAULT 0,
    Observaciones8   text,
    Observaciones9   text,
    Observaciones10  text
);

-- Series y sucursales (por nombre) en que puede facturar cada usuario (CLS_UserSerieBAL,
-- CLS_UserSucursalBAL).
CREATE TABLE FACTURAK_USUARIO_SERIE (
    Id      serial PRIMARY KEY,
    Usuario text   NOT NULL,
    Serie   text   NOT NULL
);
CREATE TABLE FACTURAK_USUARIO_SUCURSAL (
    Id       serial PRIMARY KEY,
    Usuario  text   NOT NULL,
    Sucursal text   NOT NULL
);

-- Libros (CLS_Book): cada libro guarda sus documentos en su tabla de encabezados (y, si tiene,
-- en su tabla de detalle); los documentos se numeran con la columna HDRId de esas tablas.
CREATE TABLE EBOOK_BOOKS (
    Id              serial PRIMARY KEY,
    Name            text    NOT NULL UNIQUE,
    Description     text,
    HeaderTableName text    NOT NULL,
    DetailTableName text,
    TemplateId      integer NOT NULL DEFAULT 0
);
-- Campos de las plantillas de captura de los libros (CLS_Template_Field_Collection), en el orden
-- de Position; BaseField distinto de 0 marca los campos que muestran las ayudas.
CREATE TABLE EBOOK_TEMPLATE_FIELDS (
    Id          serial  PRIMARY KEY,
    TemplateId  integer NOT NULL,
    FieldName   text    NOT NULL,
    Description text,
    BaseField   integer NOT NULL DEFAULT 0,
    Position    integer NOT NULL DEFAULT 0
);
-- Conexiones a otras bases de datos por programa y sección (CLS_DatabaseConnection);
-- DatabaseType guarda el valor de CLS_DatabaseConnectionInfo.eDatabaseType.
CREATE TABLE EBOOK_DATABASECONNECTIONS (
    Id                 serial  PRIMARY KEY,
    ProgramName        text    NOT NULL,
    ProgramSectionName text    NOT NULL,
    Server             text,
    DatabaseName       text,
    UserName           text,
    Password           text,
    DatabaseType       integer NOT NULL DEFAULT 0
);
-- Notas de los documentos de los libros (xEBN180021), por tabla de encabezados y número.
CREATE TABLE EBOOK_NOTES (
    Id              serial    PRIMARY KEY,
    HeaderTableName text      NOT NULL,
    NumDoc          integer   NOT NULL,
    Fecha           timestamp NOT NULL,
    Usuario         text,
    Nota            text      NOT NULL
);
-- Formatos de reporte (CLS_ReportBAL): nombre y archivo .rpt de cada uno.
CREATE TABLE EBOOK_REPORTS (
    Id       serial PRIMARY KEY,
    Name     text   NOT NULL UNIQUE,
    FileName text   NOT NULL
);
-- Archivos adjuntos a los campos de los documentos de los libros (CLS_FileFieldAttachmentBAL).
CREATE TABLE EBOOK_FILEATTACHMENTS (
    Id         serial    PRIMARY KEY,
    BookId     integer   NOT NULL,
    Folder     text      NOT NULL,
    DocumentId integer   NOT NULL,
    FieldName  text      NOT NULL,
    FileName   text      NOT NULL,
    FileData   bytea,
    Usuario    text,
    Fecha      timestamp NOT NULL
);
-- La empresa que opera el sistema (CLS_CompaniaBAL): un renglón.
CREATE TABLE EBOOK_COMPANIA (
    Id              serial PRIMARY KEY,
    Rfc             text   NOT NULL,
    RazonSocial     text,
    NombreComercial text,
    Email           text
);
-- Ayudas de búsqueda (CLS_HELP): la tabla en que busca cada una y las columnas que muestra.
CREATE TABLE EBOOK_HELPS (
    Id          serial PRIMARY KEY,
    Description text   NOT NULL,
    TableName   text   NOT NULL,
    Field1 text, Field2 text, Field3 text, Field4 text, Field5 text, Field6 text,
    Header1 text, Header2 text, Header3 text, Header4 text, Header5 text, Header6 text
);
-- Libro de clientes de la contabilidad (DefaultBooks.Client): RFC y cuenta contable de cada uno.
CREATE TABLE EBOOK_CLIENTES (
    Id              serial PRIMARY KEY,
    RFC             text   NOT NULL,
    NombreComercial text,
    CveCtaContable  text,
    NumCtaPago      text,
    Email           text
);
-- Uso del CFDI que se propone para cada cliente (CLS_ClienteInfo.UsoCFDI).
ALTER TABLE FACTURAK_CLIENTES ADD COLUMN UsoCFDI text NOT NULL DEFAULT '';
-- Métodos de pago del catálogo c_MetodoPago del CFDI (Business.CLS_CFDIMetodoPagoBAL).
CREATE TABLE FACTURAK_CFDI_METODOSPAGO (
    Clave       text PRIMARY KEY,
    Descripcion text NOT NULL DEFAULT ''
);
INSERT INTO FACTURAK_CFDI_METODOSPAGO (Clave, Descripcion) VALUES
    ('PUE', 'Pago en una sola exhibición'), ('PPD', 'Pago en parcialidades o diferido');
-- Configuración de la interfaz de prefacturas de hotel (Interfaces.CLS_HamptonOnQBAL): ISH es la
-- tasa del impuesto sobre hospedaje en porciento.
CREATE TABLE FACTURAK_HAMPTONONQ_CONFIG (
    Id  serial PRIMARY KEY,
    ISH numeric NOT NULL DEFAULT 0
);

-- Configuración del importador de CFDI (CLS_InterfaseBetaConfigBAL): un renglón, una columna por
-- propiedad de CLS_InterfaseBetaConfigInfo. OrdenarProcesadosPor guarda el valor de su
-- enumeración (0 Nombre, 1 Fecha). Sin renglón el importador pide configurarse.
CREATE TABLE FACTURAK_INTERFASEBETACONFIG (
    Id                              serial PRIMARY KEY,
    ImportPath                      varchar(260) NOT NULL DEFAULT '',
    ProcessedPath                   varchar(260) NOT NULL DEFAULT '',
    OrdenarProcesadosPor            integer NOT NULL DEFAULT 0,
    AutoStart                       boolean NOT NULL DEFAULT false,
    CloseWhenFinish                 boolean NOT NULL DEFAULT false,
    SendResultEmail                 boolean NOT NULL DEFAULT false,
    EmailForResults                 varchar(500) NOT NULL DEFAULT '',
    SendResultsToSuppliers          boolean NOT NULL DEFAULT false,
    AttachResultFile                boolean NOT NULL DEFAULT false,
    DeleteProcessedFilesFromSource  boolean NOT NULL DEFAULT false,
    DeleteProcessedFilesFromTarget  boolean NOT NULL DEFAULT false,
    ProccessorName                  varchar(100) NOT NULL DEFAULT '',
    RecibeSATControlNotifications   boolean NOT NULL DEFAULT false,
    ImportSendAlertEmail            boolean NOT NULL DEFAULT false,
    PublicoGeneral                  boolean NOT NULL DEFAULT false,
    RazonSocial                     varchar(300) NOT NULL DEFAULT '',
    RFC                             boolean NOT NULL DEFAULT false,
    RegimenSAT                      boolean NOT NULL DEFAULT false,
    Principal                       boolean NOT NULL DEFAULT false,
    CertificatePrivatePath          varchar(260) NOT NULL DEFAULT '',
    CertificatePassword             varchar(100) NOT NULL DEFAULT '',
    DirectReadMode                  boolean NOT NULL DEFAULT false,
    ExternalPdfHandler              boolean NOT NULL DEFAULT false,
    ExternalTxtHandler              boolean NOT NULL DEFAULT false,
    SecondPac                       boolean NOT NULL DEFAULT false,
    Timeout                         integer NOT NULL DEFAULT 0
);
-- Variables de proyecto (CLS_ProjectVariableBAL): valor numérico por proyecto, sección y nombre.
CREATE TABLE EBOOK_PROJECTVARIABLES (
    Id           serial  PRIMARY KEY,
    ProjectName  text    NOT NULL,
    SectionName  text    NOT NULL,
    VariableName text    NOT NULL,
    NumeroValue  numeric NOT NULL DEFAULT 0
);
-- Procedimientos de la base por grupo (CLS_ProceduresDbBAL), en el orden de Id.
CREATE TABLE EBOOK_PROCEDURES (
    Id        serial PRIMARY KEY,
    GroupName text   NOT NULL,
    Name      text   NOT NULL
);
-- Plantilla de los comprobantes de hotel (xFEC501011): su primer renglón da la tasa de IVA y los
-- datos del único concepto del documento.
CREATE TABLE BIT_CBTE_TMP_HEADER (
    Id             serial PRIMARY KEY,
    PORCENTAJE_IVA text NOT NULL DEFAULT '0',
    CVE_PRODSERV   text NOT NULL DEFAULT '',
    DESCRIPCION    text NOT NULL DEFAULT '',
    ClaveProdServ  text NOT NULL DEFAULT '',
    ClaveUnidad    text NOT NULL DEFAULT ''
);
-- Catálogo de cuentas contables (CLS_CuentaContableBAL); CveCta es la clave de la cuenta.
CREATE TABLE EBOOK_CUENTASCONTABLES (
    Id                 serial  PRIMARY KEY,
    CveCta             text    NOT NULL UNIQUE,
    Descripcion        text,
    CveCtaEquivalencia text,
    CategoriaCuenta    text,
    TipoCuenta         integer NOT NULL DEFAULT 0,
    NivelSum           integer NOT NULL DEFAULT 0,
    CtaBeneficiario    text
);

-- Plantillas de correo de las notificaciones a proveedores (InterfaseBeta.CLS_EmailTemplate).
CREATE TABLE INTERFASEBETA_EMAILTEMPLATES (
    Id      serial PRIMARY KEY,
    Name    varchar(100) NOT NULL UNIQUE,
    Subject text NOT NULL DEFAULT '',
    Body    text NOT NULL DEFAULT ''
);

-- Usuarios de los proveedores, por su clave (InterfaseBeta.EndUserSupplier).
CREATE TABLE INTERFASEBETA_ENDUSERSUPPLIERS (
    ClaveSupplier integer PRIMARY KEY,
    UserName      varchar(100) NOT NULL DEFAULT '',
    Password      varchar(100) NOT NULL DEFAULT ''
);

-- Configuración del cliente (Estuder.CLS_ClientConfiguration): servidor de correo de las
-- notificaciones; sin renglón no hay servidor.
CREATE TABLE ESTUDER_CONFIGURATION (
    Id         serial PRIMARY KEY,
    SmtpServer varchar(200) NOT NULL DEFAULT '',
    SmtpPort   integer NOT NULL DEFAULT 25,
    SmtpLogin  varchar(200) NOT NULL DEFAULT '',
    SmtpPass   varchar(200) NOT NULL DEFAULT '',
    SmtpSSL    boolean NOT NULL DEFAULT false
);
-- The program's mail goes through the local SMTP server that smtp.sh starts.
INSERT INTO ESTUDER_CONFIGURATION (SmtpServer, SmtpPort, SmtpLogin) VALUES ('127.0.0.1', 2525, 'efacturas@localhost');

-- Complemento de recepción de pagos de una operación: los libros de la cadena de pantallas
-- xFEC1020010 → xFEC1030010, xFEC1040010 → xFEC1050010, xFEC1060010 → xFEC1070010,
-- xFEC1080010 → xFEC1090010, xFEC1100010 → xFEC1110010 (CLS_RecepcionPagosBAL.BookName..BookName6).
CREATE TABLE CFDI_DOCTO_ENCABEZADO_RP (
    Id                serial PRIMARY KEY,
    Operacion_Id      integer NOT NULL DEFAULT 0,
    Operacion_Book_Id integer NOT NULL DEFAULT 0,
    Version           varchar(10) NOT NULL DEFAULT ''
);
CREATE TABLE CFDI_DOCTO_COMPROBANTE_PAGOS (
    Id               serial PRIMARY KEY,
    Encabezado_RP_id integer NOT NULL DEFAULT 0
);
CREATE TABLE CFDI_DOCTO_PAGOS_RP (
    Id                      serial PRIMARY KEY,
    OperationID             integer NOT NULL DEFAULT 0,
    ModelDocterceros        varchar(100),
    NumeroDoc               varchar(50),
    Porcentaje              numeric(18,6),
    ClienteTipoDoc          varchar(100),
    clienteRaSo             varchar(250),
    idTipoDoc               varchar(50),
    Pasaporte               varchar(50),
    Rasocia                 varchar(250),
    ClienteEmailFacturacion varchar(250)
);
CREATE TABLE CFDI_DOCTO_COMPLEMENTO_RP (
    Id          serial PRIMARY KEY,
    OperationID integer NOT NULL DEFAULT 0
);
CREATE TABLE CFDI_DOCTO_USUARIOS_RP (
    Id                      serial PRIMARY KEY,
    PayrollsTotal_PayrollID integer NOT NULL DEFAULT 0,
    Usuario                 varchar(100),
    Clave                   varchar(100)
);
CREATE TABLE CFDI_DOCTO_SUCURSALES_RP (
    Id          serial PRIMARY KEY,
    OperationID integer NOT NULL DEFAULT 0,
    Domicilio   varchar(250),
    Ciudad      varchar(100),
    Estado      varchar(100),
    Codigo      varchar(20)
);

-- E-mail templates and the sending rules that pick them (xFEC220012, xFEC250111, xFEC250011, xFEC840010, xFEC850010).
CREATE TABLE FACTURAK_MAILTEMPLATES (
    Id                   serial PRIMARY KEY,
    OperationType        integer NOT NULL DEFAULT 0,
    TemplateName         varchar(200) NOT NULL DEFAULT '',
    Subject              varchar(500) NOT NULL DEFAULT '',
    Body                 text NOT NULL DEFAULT '',
    FromAddress          varchar(200) NOT NULL DEFAULT '',
    ToAddress            varchar(500) NOT NULL DEFAULT '',
    Reference            varchar(200) NOT NULL DEFAULT '',
    SecurityKey          varchar(200) NOT NULL DEFAULT '',
    IsAnnulled           boolean NOT NULL DEFAULT false,
    Enabled              boolean NOT NULL DEFAULT false,
    Corrected            boolean NOT NULL DEFAULT false,
    Directed             boolean NOT NULL DEFAULT false,
    RequiredAdvanceMoney boolean NOT NULL DEFAULT false,
    AdvanceMoneyOn       boolean NOT NULL DEFAULT false,
    SavedCardPayment     boolean NOT NULL DEFAULT false,
    PermitOnlyPrepayment boolean NOT NULL DEFAULT false,
    Usuario              varchar(100) NOT NULL DEFAULT ''
);
CREATE TABLE FACTURAK_EMAILRULERS (
    ID_Ruler        serial PRIMARY KEY,
    Name            varchar(200) NOT NULL DEFAULT '',
    Description     varchar(500) NOT NULL DEFAULT '',
    IdEmailTemplate integer NOT NULL DEFAULT 0,
    OperationType   integer NOT NULL DEFAULT 0
);
CREATE TABLE FACTURAK_EMAILRULERS_FIELDS (
    Id         serial PRIMARY KEY,
    ID_Ruler   integer NOT NULL REFERENCES FACTURAK_EMAILRULERS (ID_Ruler),
    FieldName  varchar(200) NOT NULL DEFAULT '',
    FieldValue varchar(500) NOT NULL DEFAULT ''
);

-- Complementos de vehículos (Complementos.CLS_VehiculosUsadosBAL, CLS_VentaVehiculosBAL): un
-- documento de su libro por operación (BookId y OperacionId de la operación), capturado con la
-- pantalla de documento de libro.
CREATE TABLE FACTURAK_VEHICULOUSADO (
    HDRId            serial  PRIMARY KEY,
    BookId           integer NOT NULL DEFAULT 0,
    OperacionId      integer NOT NULL DEFAULT 0,
    MontoAdquisicion numeric(18,6),
    MontoEnajenacion numeric(18,6),
    ClaveVehicular   text,
    Marca            text,
    Tipo             text,
    Modelo           text,
    NumeroMotor      text,
    NumeroSerie      text,
    NIV              text,
    Valor            numeric(18,6)
);
CREATE TABLE FACTURAK_VENTAVEHICULOS (
    HDRId          serial  PRIMARY KEY,
    BookId         integer NOT NULL DEFAULT 0,
    OperacionId    integer NOT NULL DEFAULT 0,
    ClaveVehicular text,
    Niv            text
);
INSERT INTO EBOOK_BOOKS (Name, Description, HeaderTableName) VALUES
    ('VEHICULOUSADO', 'Complemento de vehículo usado', 'FACTURAK_VEHICULOUSADO'),
    ('VENTAVEHICULOS', 'Complemento de venta de vehículos', 'FACTURAK_VENTAVEHICULOS');

-- Facturación de clientes (xFEC500210 y sus editores, xFEC500214, xFEC500214_33, xFEC500215,
-- xFEC500610, xFEC810010, xFEC660010): catálogo de productos, nómina por facturar, la función
-- ISNULL del dialecto de SQL Server y los nombres con que el SQL dado lee las operaciones.
CREATE OR REPLACE FUNCTION ISNULL(anycompatible, anycompatible) RETURNS anycompatible
    LANGUAGE sql IMMUTABLE AS 'SELECT COALESCE($1, $2)';
-- Catálogo de productos (DefaultBooks.CLS_ProductoBAL) con sus claves del SAT.
CREATE TABLE EBOOK_PRODUCTOS (
    Id            serial PRIMARY KEY,
    Code          text NOT NULL DEFAULT '',
    Description   text NOT NULL DEFAULT '',
    ClaveProdServ text NOT NULL DEFAULT '',
    ClaveUnidad   text NOT NULL DEFAULT ''
);
-- Importes por facturar de cada cliente y sucursal (facturación masiva, xFEC500610); TipoNomina
-- guarda el periodo en que se facturó.
CREATE TABLE TB_EBOOK_NOMINA (
    Id              serial PRIMARY KEY,
    ClienteId       integer NOT NULL,
    EmisorId        integer NOT NULL DEFAULT 0,
    SucursalId      text    NOT NULL DEFAULT '',
    RFC             text    NOT NULL DEFAULT '',
    RazonSocialA    text    NOT NULL DEFAULT '',
    RazonSocialData text    NOT NULL DEFAULT '',
    IMSS            text    NOT NULL DEFAULT '',
    Neto            numeric(18,6) NOT NULL DEFAULT 0,
    Tasa            numeric(18,6),
    FechaD          timestamp NOT NULL DEFAULT now(),
    TipoNomina      text    NOT NULL DEFAULT ''
);
-- Renglones por facturar de la sucursal en el mes del periodo (procedimiento xFEC500610_Detalle);
-- CP_DB es el cliente.
CREATE OR REPLACE FUNCTION xFEC500610_Detalle("EntityDate" timestamp, "SucursalId" text)
    RETURNS TABLE (ClienteId integer, CP_DB text, RFC text, ImporteTotal numeric, FechaD timestamp)
    LANGUAGE sql STABLE AS $$
    SELECT n.ClienteId, n.ClienteId::text, n.RFC, n.Neto, n.FechaD FROM TB_EBOOK_NOMINA n
    WHERE n.SucursalId = $2 AND date_trunc('month', n.FechaD) = date_trunc('month', $1) ORDER BY n.Id
$$;
-- Un libro cuyas tablas son las de las operaciones las lee con OperacionId y FolioFactura.
ALTER TABLE FACTURAK_OPERACIONES ADD COLUMN OperacionId integer GENERATED ALWAYS AS (Id) STORED;
ALTER TABLE FACTURAK_OPERACIONES ADD COLUMN FolioFactura integer GENERATED ALWAYS AS (FolioNumber) STORED;

-- Ventana principal y facturación (FC210010): tipo de cada serie (nulo: serie de ingreso) y el
-- libro de los comprobantes emitidos, cuya existencia hace que cada usuario facture sólo en sus series.
ALTER TABLE FACTURAK_SERIES ADD COLUMN TipoSerie text;
INSERT INTO EBOOK_BOOKS (Name, Description, HeaderTableName) VALUES ('ComprobantesEmitidos', 'Comprobantes emitidos', 'FACTURAK_COMPROBANTES');

-- Archivo de comprobantes (Guardata; Business.CLS_gMaestraBAL, CLS_BitacoraBAL, CLS_IoXMLBAL,
-- CLS_Interface2Guardata): un renglón por UUID en GMAESTRA, con sus datos del CFDI, impuestos, PDF,
-- bitácora y la liga de los recibos de pago con la factura que pagan; GCONFIG dice qué catálogos se
-- llenan solos al importar. Cada columna se llama como la propiedad de su clase Info.
CREATE TABLE GMAESTRA (
    ID               serial PRIMARY KEY,
    UUID             text, Version text, Serie text, Folio text, Origen text,
    RfcEmisor        text, RfcReceptor text, NombreReceptor text, Moneda text,
    Subtotal         double precision NOT NULL DEFAULT 0,
    Iva              double precision NOT NULL DEFAULT 0,
    Total            double precision NOT NULL DEFAULT 0,
    FormaDePago      text, MetodoDePago text,
    FechaFacturacion timestamp, FechaTimbrado timestamp,
    XML              text,
    IdPDF            integer NOT NULL DEFAULT 0,
    Cancelado        boolean NOT NULL DEFAULT false,
    Informacion      text
);
CREATE INDEX GMAESTRA_UUID ON GMAESTRA (UPPER(UUID));
CREATE TABLE GCOMPROBANTE (
    ID serial PRIMARY KEY, IdgMaestra integer NOT NULL DEFAULT 0, Version text, Serie text, Folio text, Fecha text,
    TipoDeComprobante text, LugarExpedicion text, Moneda text, SubTotal text, Total text, RfcEmisor text, NombreEmisor text,
    RfcReceptor text, NombreReceptor text, UUID text, Addenda text
);
CREATE TABLE GTRASLADOS (ID serial PRIMARY KEY, IdgMaestra integer NOT NULL DEFAULT 0, Impuesto text, Tasa text, Importe text);
CREATE TABLE GRETENCIONES (ID serial PRIMARY KEY, IdgMaestra integer NOT NULL DEFAULT 0, Impuesto text, Importe text);
CREATE TABLE GPDF (ID serial PRIMARY KEY, UUID text, PDF bytea);
CREATE TABLE GPAGOS (ID serial PRIMARY KEY, UUID_Padre text, IdgMaestra integer NOT NULL DEFAULT 0, Cancelado boolean NOT NULL DEFAULT false);
CREATE TABLE GBITACORA (
    ID serial PRIMARY KEY, Evento text, FechaDeEvento timestamp, FechaImportacion timestamp, FileName text,
    IdgMaestra integer NOT NULL DEFAULT 0, Origen text, Usuario text, XML text, Message text, eType integer NOT NULL DEFAULT 0
);
CREATE TABLE GCONFIG (
    Id serial PRIMARY KEY,
    AutoImportClient boolean NOT NULL DEFAULT false, AutoImportSupplier boolean NOT NULL DEFAULT false,
    AutoImportTrabajador boolean NOT NULL DEFAULT false, AutoImportProducts boolean NOT NULL DEFAULT false,
    AutoImportSupplierProducts boolean NOT NULL DEFAULT false, AutoImportTrabajadorProducts boolean NOT NULL DEFAULT false
);
INSERT INTO GCONFIG DEFAULT VALUES;
-- Formas de pago del SAT (CLS_CatalogosBAL).
CREATE TABLE FACTURAK_CFDI_FORMASPAGO (
    Clave       text PRIMARY KEY,
    Descripcion text NOT NULL
);
INSERT INTO FACTURAK_CFDI_FORMASPAGO (Clave, Descripcion) VALUES
    ('01', 'Efectivo'), ('02', 'Cheque nominativo'), ('03', 'Transferencia electrónica de fondos'),
    ('04', 'Tarjeta de crédito'), ('28', 'Tarjeta de débito'), ('99', 'Por definir');
-- Razón social y domicilio fiscal de los clientes del libro (DefaultBooks.Client), tipo de cambio
-- de las monedas (DefaultBooks.CLS_Currency).
ALTER TABLE EBOOK_CLIENTES ADD COLUMN RazonSocial text, ADD COLUMN Calle text, ADD COLUMN NoExterior text,
    ADD COLUMN NoInterior text, ADD COLUMN Referencia text, ADD COLUMN Colonia text, ADD COLUMN Localidad text,
    ADD COLUMN Municipio text, ADD COLUMN Estado text, ADD COLUMN Pais text, ADD COLUMN CodigoPostal text;
ALTER TABLE FACTURAK_CFDI_MONEDAS ADD COLUMN TipoCambio numeric(18,6) NOT NULL DEFAULT 1;

-- Complementos y addendas (issue 17). Cada complemento es un libro (EBOOK_BOOKS) cuya tabla de
-- encabezados guarda sus renglones; las pantallas los eligen por la operación y los guardan con
-- CLS_BookDataset. Comercio exterior (CLS_ComercioExteriorBAL, xFEC900010/xFEC910010): IsCommentary
-- vale 0 en un renglón que se guarda sin él.
CREATE TABLE FACTURAK_COMERCIOEXTERIOR (
    ID              serial PRIMARY KEY,
    Concepto        text,
    Concepto_ID     integer,
    Flujo           text,
    TableName       text,
    OperationBookID integer,
    OperationID     integer,
    IsCommentary    integer,
    ID_CLIENTE text,
    SERIE_FACTURA text,
    NUMERO_FACTURA text,
    SERIE_REGISTRO text,
    NUMERO_REGISTRO text,
    FECHA_FACTURA text,
    HORA_FACTURA text,
    DETALLE_CATEGORIA text,
    COD_TIPO_CAMBIO text,
    COD_MONEDA text,
    FECHA_TIPO_CAMBIO text,
    MARCA_TIPO_CAMBIO text,
    MONTO_TIPO_CAMBIO text,
    MONTO_ORIGINAL text,
    EMITIDA_POR text,
    NUMERO_CONTROL text,
    NUMERO_PEDIDO_CLIENTE text,
    CODIGO_CONTRATO_CLIENTE text,
    REFERENCIA text,
    NUMERO_ORDEN_COMPRA text,
    DOC_A_RELACIONAR text,
    FECHA_DOC_RELACIONADO text,
    COD_CAT_FACTURA text,
    COD_LEYENDA_FACTURA text,
    TEXTO_LEYENDA_FACTURA text,
    CHASIS_MOT_PART_ID text,
    CODIGO_MARCA text,
    MODELO text,
    CODIGO_COLOR text,
    CILINDRAJE text,
    TRACCION text,
    ANIO text,
    COD_AFEC_IGV text,
    COD_TRIBUTO_OPE_GRAV text,
    OTR_IMP text,
    COD_TRIBUTO_IMP text,
    TOT_IGV text,
    MNT_TOTAL_OPE_GRAV text,
    MNT_TOTAL_OPE_EXO text,
    MNT_TOTAL_OPE_GRAT text,
    MNT_TOTAL_OPE_INAFEC text,
    MNT_TOTAL_OPE_EXP text,
    COD_TIPO_DOC_COMPLETO text,
    NUMERO_DOC_COMPLETO text,
    DIRECCION_PARTIDA text,
    DIRECCION_LLEGADA text,
    NUM_ORDEN_ENTREGA text,
    NUM_GUIA_REMISION_REMIT text,
    TIPO_DOC_REFERENCIA_OP text,
    NUM_DOC_REFERENCIA_OP text,
    NOMBRE_CLIENTE text
);
CREATE FUNCTION facturak_comercioexterior_iscommentary() RETURNS trigger AS $$
BEGIN
    NEW.IsCommentary := COALESCE(NEW.IsCommentary, 0);
    RETURN NEW;
END $$ LANGUAGE plpgsql;
CREATE TRIGGER facturak_comercioexterior_iscommentary BEFORE INSERT OR UPDATE ON FACTURAK_COMERCIOEXTERIOR
    FOR EACH ROW EXECUTE FUNCTION facturak_comercioexterior_iscommentary();
-- Mercancías de cada renglón de comercio exterior (IdComprobante) y sus descripciones
-- específicas (IdMercancia).
CREATE TABLE FACTURAK_MERCANCIAS (
    IdMercancia            serial PRIMARY KEY,
    IdComprobante          integer,
    ID_FLUJO               text,
    PROCESO_DE_ENTRADA     text,
    ID_CLIENTE_GENERADO    text,
    PROCESO_DE_EGRESO      text,
    ID_CLIENTE_RELACIONADO text,
    NOMBRE                 text
);
CREATE TABLE FACTURAK_DESCRIPCIONESESPECIFICAS (
    Id          serial PRIMARY KEY,
    IdMercancia integer,
    PreProFiP   text,
    PreProFaP   text,
    PreProPDes  text,
    Porcentaje1 text
);
-- Complemento de notarios públicos (xFEC860010): inmuebles, enajenantes, adquirientes, datos de
-- la operación y del notario; eFC03 es la operación. Catálogo de entidades federativas
-- (EntidadesFederativas, CLS_Estado_BAL).
CREATE TABLE FACTURAK_NOTARIOS_INMUEBLES (
    Id           serial PRIMARY KEY,
    eFC03        integer,
    TipoInmueble text,
    Calle        text,
    NoExterior   text,
    NoInterior   text,
    Colonia      text,
    Localidad    text,
    Municipio    text,
    Estado       text,
    Pais         text,
    CodigoPostal text
);
CREATE TABLE FACTURAK_NOTARIOS_ENAJENANTES (
    Id              serial PRIMARY KEY,
    eFC03           integer,
    Nombre          text,
    ApellidoPaterno text,
    ApellidoMaterno text,
    RFC             text,
    CURP            text,
    Porcentaje      numeric(18,6)
);
CREATE TABLE FACTURAK_NOTARIOS_ADQUIRIENTES (LIKE FACTURAK_NOTARIOS_ENAJENANTES INCLUDING ALL);
CREATE TABLE FACTURAK_NOTARIOS_OPERACION (
    Id                      serial PRIMARY KEY,
    eFC03                   integer,
    OperationNumber         text,
    OperationTypeAA         timestamp,
    OperationTaxTypeCode    numeric(18,6),
    OperationCityCode       numeric(18,6),
    OperationCityEntityCode numeric(18,6)
);
CREATE TABLE FACTURAK_NOTARIOS_NOTARIO (
    Id                serial PRIMARY KEY,
    eFC03             integer,
    Notary            text,
    NotaryTitleNumber text,
    NotaryNoteBook    text,
    EclipsePayinDate  text
);
CREATE TABLE FACTURAK_ENTIDADESFEDERATIVAS (
    CatalogCode        text PRIMARY KEY,
    CatalogDescription text NOT NULL
);
INSERT INTO FACTURAK_ENTIDADESFEDERATIVAS VALUES
    ('AGU', 'Aguascalientes'), ('BCN', 'Baja California'), ('BCS', 'Baja California Sur'), ('CAM', 'Campeche'),
    ('CHP', 'Chiapas'), ('CHH', 'Chihuahua'), ('COA', 'Coahuila'), ('COL', 'Colima'), ('DIF', 'Ciudad de México'),
    ('DUR', 'Durango'), ('GUA', 'Guanajuato'), ('GRO', 'Guerrero'), ('HID', 'Hidalgo'), ('JAL', 'Jalisco'),
    ('MEX', 'Estado de México'), ('MIC', 'Michoacán'), ('MOR', 'Morelos'), ('NAY', 'Nayarit'), ('NLE', 'Nuevo León'),
    ('OAX', 'Oaxaca'), ('PUE', 'Puebla'), ('QUE', 'Querétaro'), ('ROO', 'Quintana Roo'), ('SLP', 'San Luis Potosí'),
    ('SIN', 'Sinaloa'), ('SON', 'Sonora'), ('TAB', 'Tabasco'), ('TAM', 'Tamaulipas'), ('TLA', 'Tlaxcala'),
    ('VER', 'Veracruz'), ('YUC', 'Yucatán'), ('ZAC', 'Zacatecas');
-- Servicios parciales de construcción (xFEC890010/xFEC880010): domicilios de cada operación; la
-- pantalla los lee de la vista vFEC890010.
CREATE TABLE FACTURAK_SERVICIOSPARCIALES (
    Id                            serial PRIMARY KEY,
    OperationID                   integer,
    "Plano Vectorial"             text,
    Prefijo                       text,
    "Prefijo de numero de cuenta" text,
    Calle                         text,
    NumInterior                   text,
    NumCuenta                     text,
    RazonSocial                   text,
    NumTelefono                   text,
    "Acreditación"                text,
    NumMunicipio                  text,
    Municipio                     text,
    CodigoPostal                  text
);
CREATE VIEW vFEC890010 AS SELECT * FROM FACTURAK_SERVICIOSPARCIALES;
-- Complemento INE (xFEC960010): renglones de cada operación (EFA_OperationID), sus entidades
-- (AgrupadorID, la operación) y la contabilidad de éstas (ID_DMR).
CREATE TABLE FACTURAK_INE (
    ID                    serial PRIMARY KEY,
    EFA_OperationID       integer,
    EFA_ComprobanteFiscal text,
    Registro              text,
    Agrupador             text,
    ctlg_ctgcomando       text,
    Descripcion           text
);
CREATE TABLE FACTURAK_INE_ENTIDADES (
    ID          serial PRIMARY KEY,
    AgrupadorID integer,
    iEFCPWD     text,
    cEFCPWD     text
);
CREATE TABLE FACTURAK_INE_CONTABILIDAD (
    ID     serial PRIMARY KEY,
    ID_DMR integer,
    Valor  text
);
-- Complemento por cuenta de terceros (xFED100010): un renglón por concepto (StatusId) de la
-- operación, sus impuestos (Id_PagosOtros_Terceros), sus partes (IdPagoTercero) y la información
-- aduanera e impuestos de cada parte (NumParte).
CREATE TABLE FACTURAK_TERCEROS (
    ResourceId                 serial PRIMARY KEY,
    ResourceName               text,
    OperacionId                integer,
    FacturasId                 integer,
    StatusId                   integer,
    Id_Pago_Tercero            integer,
    RFC                        text,
    Beneficiario               text,
    "Cuenta Origen"            text,
    Razon_Social_Beneficiario  text,
    Numero_Cuenta_Beneficiario text,
    "Número de Términos"       text,
    "RFC Beneficiario"         text,
    "Fecha de Pago"            text,
    "Domicilio Fiscal"         text,
    "Clave SAT Banco"          text,
    Estado                     text,
    Pais                       text,
    Cuenta                     text,
    Banco                      text,
    Cliente                    text,
    Fecha                      text
);
CREATE TABLE FACTURAK_TERCEROS_IMPUESTOS (
    Id                     serial PRIMARY KEY,
    Id_PagosOtros_Terceros integer,
    NumParte               integer,
    Tipo_Complemento       text,
    Forma_Pago             text,
    Monto_Documento_Pago   numeric(18,6)
);
CREATE TABLE FACTURAK_TERCEROS_PARTES (
    IdPagoTercero                integer PRIMARY KEY,
    "Código de Impuesto Tercero" text,
    "Tipo de Impuesto Tercero"   text,
    "Tasa Retención Local"       text,
    "Código de Impuesto Local"   text,
    "Moneda Extranjera"          numeric(18,6),
    "Tipo de Cambio Extranjero"  numeric(18,6)
);
CREATE TABLE FACTURAK_TERCEROS_ADUANA (
    Id              serial PRIMARY KEY,
    NumParte        integer,
    NumeroPedimento text,
    Fecha           text,
    Aduana          text
);
-- Catálogos de las ayudas de comercio exterior (cceIncoterm, ccePais, cceCodigosPostales) y de
-- carátulas (PROCNASA.Tabla.Nombre.CARATULAS).
CREATE TABLE FACTURAK_CCE_INCOTERMS (
    AYUDA_COD_UBIGEO text PRIMARY KEY,
    DESCRIPCION      text
);
CREATE TABLE FACTURAK_CCE_PAISES (
    CODIGO_PAIS text PRIMARY KEY,
    DESCRIPCION text
);
CREATE TABLE FACTURAK_CCE_CODIGOSPOSTALES (
    CODIGO_POSTAL text PRIMARY KEY,
    ESTADO        text
);
CREATE TABLE CARATULAS (
    CODIGO      text PRIMARY KEY,
    DESCRIPCION text
);
-- Plantillas de addenda (CLS_AddendaBAL, xFEC700010/xFEC700011): receptor (TAXID, CUSTNMBR), tipo
-- de comprobante (txt_xml), archivo XML (fec700_nombre_local), addenda (fec700_addendas), libro y
-- vista de captura (fec700_tiposCFD, fec700_conTraslado) y si es general de la empresa
-- (fec700_borraCFD).
CREATE TABLE FACTURAK_ADDENDAS (
    HDRId                             serial PRIMARY KEY,
    TAXID                             text,
    CUSTNMBR                          text,
    txt_xml                           text,
    fec700_nombre_local               text,
    fec700_addendas                   integer,
    fec700_tiposCFD                   integer,
    fec700_conTraslado                integer,
    fec700_autoCompletarOrdenesCompra boolean,
    fec700_borraCFD                   boolean
);
INSERT INTO EBOOK_BOOKS (Name, Description, HeaderTableName) VALUES
    ('COMERCIOEXTERIOR', 'Complemento de comercio exterior', 'FACTURAK_COMERCIOEXTERIOR'),
    ('MERCANCIAS', 'Mercancías de comercio exterior', 'FACTURAK_MERCANCIAS'),
    ('DESCRIPCIONESESPECIFICAS', 'Descripciones específicas de las mercancías', 'FACTURAK_DESCRIPCIONESESPECIFICAS'),
    ('DESCINMUEBLES', 'Inmuebles del complemento de notarios', 'FACTURAK_NOTARIOS_INMUEBLES'),
    ('DATOSENAJENANTES', 'Enajenantes del complemento de notarios', 'FACTURAK_NOTARIOS_ENAJENANTES'),
    ('DATOSADQUIRIENTES', 'Adquirientes del complemento de notarios', 'FACTURAK_NOTARIOS_ADQUIRIENTES'),
    ('DATOSOPERACION', 'Datos de la operación del complemento de notarios', 'FACTURAK_NOTARIOS_OPERACION'),
    ('DATOSNOTARIO', 'Datos del notario', 'FACTURAK_NOTARIOS_NOTARIO'),
    ('ENTIDADESFEDERATIVAS', 'Entidades federativas', 'FACTURAK_ENTIDADESFEDERATIVAS'),
    ('SERVICIOSPARCIALES', 'Servicios parciales de construcción', 'FACTURAK_SERVICIOSPARCIALES'),
    ('INE', 'Complemento INE', 'FACTURAK_INE'),
    ('INEENTIDADES', 'Entidades del complemento INE', 'FACTURAK_INE_ENTIDADES'),
    ('INECONTABILIDAD', 'Contabilidad de las entidades del complemento INE', 'FACTURAK_INE_CONTABILIDAD'),
    ('PORCUENTADETERCEROS', 'Complemento por cuenta de terceros', 'FACTURAK_TERCEROS'),
    ('IMPUESTOSTERCEROS', 'Impuestos por cuenta de terceros', 'FACTURAK_TERCEROS_IMPUESTOS'),
    ('PARTESTERCEROS', 'Partes por cuenta de terceros', 'FACTURAK_TERCEROS_PARTES'),
    ('ADUANATERCEROS', 'Información aduanera por cuenta de terceros', 'FACTURAK_TERCEROS_ADUANA'),
    ('CCEINCOTERM', 'INCOTERMS', 'FACTURAK_CCE_INCOTERMS'),
    ('CCEPAIS', 'Países', 'FACTURAK_CCE_PAISES'),
    ('CCECODIGOSPOSTALES', 'Códigos postales', 'FACTURAK_CCE_CODIGOSPOSTALES'),
    ('FEC700011', 'Plantillas de addenda', 'FACTURAK_ADDENDAS');

-- Print formats (print templates), print rules with their field filters (the book ReglasImpresion: xFEC710010,
-- xFEC830010, xFEC101010), the system's users (xFER130010) and the inboxes assigned to each user (Forms.xFER140010).
CREATE TABLE FACTURAK_PRINTTEMPLATES (
    Id          serial PRIMARY KEY,
    Descripcion varchar(200) NOT NULL DEFAULT '',
    Report      text NOT NULL DEFAULT '',
    ReportName  varchar(200) NOT NULL DEFAULT '',
    ReportType  varchar(100) NOT NULL DEFAULT ''
);
CREATE TABLE FACTURAK_PRINTRULES (
    HDRId        serial PRIMARY KEY,
    Nombre       varchar(200) NOT NULL DEFAULT '',
    TemplateId   integer NOT NULL DEFAULT 0,
    TemplateName varchar(200) NOT NULL DEFAULT '',
    Copias       integer NOT NULL DEFAULT 1,
    PrinterName  varchar(200) NOT NULL DEFAULT '',
    Prioridad    integer NOT NULL DEFAULT 0
);
CREATE TABLE FACTURAK_PRINTRULES_FIELDS (
    Id             serial PRIMARY KEY,
    HDRId          integer NOT NULL REFERENCES FACTURAK_PRINTRULES (HDRId),
    RuleFieldName  varchar(200) NOT NULL DEFAULT '',
    RuleFieldValue varchar(500) NOT NULL DEFAULT ''
);
INSERT INTO EBOOK_BOOKS (Name, Description, HeaderTableName, DetailTableName) VALUES ('ReglasImpresion', 'Reglas de impresión', 'FACTURAK_PRINTRULES', 'FACTURAK_PRINTRULES_FIELDS');
CREATE TABLE ABCP_USUARIOS (
    Id        serial PRIMARY KEY,
    Login     varchar(100) NOT NULL UNIQUE,
    Nombre    varchar(200) NOT NULL DEFAULT '',
    Iniciales varchar(20) NOT NULL DEFAULT '',
    Level     integer NOT NULL DEFAULT 0
);
INSERT INTO ABCP_USUARIOS (Login, Nombre, Iniciales, Level) VALUES ('admin', 'Administrador', 'ADM', 1);
-- The electronic-document books the user administration (xFER130010) checks for.
INSERT INTO EBOOK_BOOKS (Name, Description, HeaderTableName) VALUES ('DOC_ELECTRONICO', 'Documentos electrónicos', 'FACTURAK_COMPROBANTES'),
    ('DOC_ELECTRONICO_CANCEL', 'Documentos electrónicos cancelados', 'FACTURAK_COMPROBANTES');
CREATE TABLE FACTURAK_USUARIO_AGRUPACION (
    Id               serial PRIMARY KEY,
    IdUsuario        varchar(100) NOT NULL,
    IdAgrupacion     integer NOT NULL DEFAULT 0,
    NombreAgrupacion varchar(200) NOT NULL DEFAULT ''
);

-- Tipos de relación entre comprobantes (CLS_TipoRelacionBAL; xFEC590010, xFEC590111): Index e Id son
-- su clave (la del SAT, c_TipoRelacion, o la interna), y Factura, Cobranza, NotaCredito y NotaDebito
-- (1) los tipos de documento que la ofrecen.
CREATE TABLE CLS_TipoRelacion (
    Index            text    PRIMARY KEY,
    Id               integer,
    TipoRelacion     text    NOT NULL,
    DescripcionCorta text    NOT NULL,
    Descripcion      text    NOT NULL,
    Factura          integer NOT NULL DEFAULT 0,
    Cobranza         integer NOT NULL DEFAULT 0,
    NotaCredito      integer NOT NULL DEFAULT 0,
    NotaDebito       integer NOT NULL DEFAULT 0
);
INSERT INTO CLS_TipoRelacion (Index, Id, TipoRelacion, DescripcionCorta, Descripcion, Factura, Cobranza, NotaCredito, NotaDebito) VALUES
    ('01', 1, '01 - Nota de crédito', 'Nota de crédito', 'Nota de crédito de los documentos relacionados', 1, 0, 1, 0),
    ('02', 2, '02 - Nota de débito', 'Nota de débito', 'Nota de débito de los documentos relacionados', 1, 0, 0, 1),
    ('03', 3, '03 - Devolución', 'Devolución', 'Devolución de mercancía sobre facturas o traslados previos', 1, 0, 1, 0),
    ('04', 4, '04 - Sustitución', 'Sustitución', 'Sustitución de los CFDI previos', 1, 0, 1, 1),
    ('05', 5, '05 - Traslados facturados', 'Traslados facturados', 'Traslados de mercancías facturados previamente', 1, 0, 0, 0),
    ('06', 6, '06 - Factura de traslados', 'Factura de traslados', 'Factura generada por los traslados previos', 1, 0, 0, 0),
    ('07', 7, '07 - Aplicación de anticipo', 'Aplicación de anticipo', 'CFDI por aplicación de anticipo', 1, 0, 1, 0),
    ('CANC', NULL, 'CANC - Cobranza', 'Cobranza', 'Cobranza de los documentos relacionados', 0, 1, 0, 0),
    ('PUE', NULL, 'PUE - Pago en una exhibición', 'Pago en una exhibición', 'Pago en una sola exhibición de los documentos relacionados', 0, 0, 0, 1),
    ('PPD', NULL, 'PPD - Pago en parcialidades', 'Pago en parcialidades', 'Pago en parcialidades o diferido de los documentos relacionados', 0, 0, 0, 1);
-- Documentos relacionados de las operaciones (CLS_DocumentoRelacionBAL): una columna por propiedad
-- de CLS_DocumentoRelacionInfo; EstatusRelacion 1 mientras la relación está vigente.
CREATE TABLE FACTURAK_DOCUMENTOSRELACIONADOS (
    Id                serial PRIMARY KEY,
    ComprobanteId     integer NOT NULL DEFAULT 0,
    ComprobanteBookId integer NOT NULL DEFAULT 0,
    OperationId       integer NOT NULL DEFAULT 0,
    OperationBookId   integer NOT NULL DEFAULT 0,
    TipoRelacion      text,
    UUID              text,
    FolioSeries       text,
    FolioNumber       integer NOT NULL DEFAULT 0,
    InvoiceDate       timestamp,
    FechaTimbrado     timestamp,
    ReceptorRFC       text,
    ReceptorName      text,
    Moneda            text,
    Paridad           numeric(18,6) NOT NULL DEFAULT 0,
    SubTotal          numeric(18,6) NOT NULL DEFAULT 0,
    IVA               numeric(18,6) NOT NULL DEFAULT 0,
    Total             numeric(18,6) NOT NULL DEFAULT 0,
    Monto             numeric(18,6) NOT NULL DEFAULT 0,
    EstatusRelacion   integer NOT NULL DEFAULT 1
);
-- Recibos de prepago sin timbrar que lee su vista previa (CLS_OperacionBAL.UpdatePrepagoTEMP).
CREATE TABLE FACTURAK_PREPAGOS_TEMP (
    SerieId                 integer NOT NULL,
    ComprobanteId           integer NOT NULL,
    CFDXML                  text,
    CertificateSerialNumber text,
    CertificadoSAT          text,
    DigitalSeal             text,
    OriginalString          text,
    Total                   numeric(18,6) NOT NULL DEFAULT 0,
    PRIMARY KEY (SerieId, ComprobanteId)
);
-- Archivo PDF exportado de cada comprobante (CLS_ComprobanteInfo.PDFFile, CLS_FacturaPreview).
ALTER TABLE FACTURAK_COMPROBANTES ADD COLUMN PDFFile text;
-- Configuración de la interfaz de prefacturas de hotel (CLS_HamptonOnQInfo): IVA en porciento,
-- serie de los boletos y pedidos, tipo de cuenta y las opciones del editor y del importador.
ALTER TABLE FACTURAK_HAMPTONONQ_CONFIG ADD COLUMN IVA numeric NOT NULL DEFAULT 16,
    ADD COLUMN SerieBoletos text NOT NULL DEFAULT '', ADD COLUMN TipoCuenta integer NOT NULL DEFAULT 0,
    ADD COLUMN EditarDetalle integer NOT NULL DEFAULT 0, ADD COLUMN FacturaMasDeUnaRazonSocial boolean NOT NULL DEFAULT false,
    ADD COLUMN DirectorioDeEntrada text NOT NULL DEFAULT '', ADD COLUMN TipoInterfaz integer NOT NULL DEFAULT 0,
    ADD COLUMN ImprimirFactura boolean NOT NULL DEFAULT false, ADD COLUMN PreFactPorUser boolean NOT NULL DEFAULT false;
-- Claves de unidad del SAT (Business.CLS_CFDIClaveUnidadBAL).
CREATE TABLE FACTURAK_CFDI_CLAVEUNIDAD (
    Clave  text PRIMARY KEY,
    Nombre text NOT NULL
);
INSERT INTO FACTURAK_CFDI_CLAVEUNIDAD (Clave, Nombre) VALUES
    ('H87', 'Pieza'), ('E48', 'Unidad de servicio'), ('ACT', 'Actividad'), ('KGM', 'Kilogramo');

-- Pares de archivos de encabezado y detalle recibidos en la carpeta de entrada (monitor xFEC650010,
-- CLS_FileInfoBAL), en espera de procesarse.
CREATE TABLE FACTURAK_FILEINFO (
    Id             serial PRIMARY KEY,
    FileName       text NOT NULL,
    FileEncabezado text NOT NULL DEFAULT '',
    FileDetalle    text NOT NULL DEFAULT '',
    IsProcessed    boolean NOT NULL DEFAULT false,
    OperationID    integer NOT NULL DEFAULT 0,
    ComprobanteID  integer NOT NULL DEFAULT 0,
    Fecha          timestamp NOT NULL DEFAULT now()
);

-- Nombre del remitente de los correos (CLS_EstuderConfigurationInfo.ClientName, xFER120010).
ALTER TABLE ESTUDER_CONFIGURATION ADD COLUMN ClientName varchar(200) NOT NULL DEFAULT '';

-- Configuración y licencia (issue 21): claves de acceso de los satélites que el servicio de
-- licencias aceptó (Chk_Net.CLS_SatelliteBAL) y solicitudes de cambios (CHK_NET.CLS_CapturaCambioV33BAL).
CREATE TABLE CHK_SATELLITES (
    ProgramCode varchar(50) PRIMARY KEY,
    SerialKey   varchar(200) NOT NULL DEFAULT ''
);
CREATE TABLE CAPTURA_CAMBIOS_V33 (
    Id             serial PRIMARY KEY,
    Fecha          timestamp NOT NULL DEFAULT now(),
    RFC            varchar(13) NOT NULL DEFAULT '',
    Nombre         text NOT NULL DEFAULT '',
    NombreContacto text NOT NULL DEFAULT '',
    Telefono       varchar(50) NOT NULL DEFAULT '',
    Correo         varchar(200) NOT NULL DEFAULT '',
    Distribuidor   text NOT NULL DEFAULT '',
    IdLicencia     varchar(100) NOT NULL DEFAULT '',
    Licencia       varchar(100) NOT NULL DEFAULT '',
    IdProyecto     varchar(50) NOT NULL DEFAULT '',
    Usuario        varchar(50) NOT NULL DEFAULT '',
    Mensaje        text NOT NULL DEFAULT ''
);
-- Datos de la configuración general que liga xFEC670010 (CLS_GeneralConfigInfo).
ALTER TABLE FACTURAK_GENERALCONFIG
    ADD COLUMN FacturasSunatAgntRecInf       boolean NOT NULL DEFAULT false,
    ADD COLUMN FacturasSunatCentro_Autoriza  boolean NOT NULL DEFAULT false,
    ADD COLUMN Quien_Pide_Key                boolean NOT NULL DEFAULT false,
    ADD COLUMN nombrepsc                     text    NOT NULL DEFAULT '',
    ADD COLUMN urlXMLSellos                  text    NOT NULL DEFAULT '',
    ADD COLUMN CFDICadOriginalNumDecimales30 text    NOT NULL DEFAULT '',
    ADD COLUMN CFDICadenasCimientoEspacio30  text    NOT NULL DEFAULT '',
    ADD COLUMN Imprime_footer_Global         integer NOT NULL DEFAULT 0,
    ADD COLUMN Rutavalesprepago              boolean NOT NULL DEFAULT false,
    ADD COLUMN ImprimeDetalleCFDI            boolean NOT NULL DEFAULT false,
    ADD COLUMN cuenta_PSC                    boolean NOT NULL DEFAULT false,
    ADD COLUMN FacturasSunatGeneraPre        integer NOT NULL DEFAULT 2,
    ADD COLUMN SegundosConsultarNavisionCFDI text    NOT NULL DEFAULT '',
    ADD COLUMN CFDICadenasCimientoBd30       text    NOT NULL DEFAULT '';
-- Libros del asistente de sucursales (xFEC670012): el encabezado de la empresa y el de ventas de
-- la sucursal, que toma sus datos del primero.
CREATE TABLE EBOOK_ENCABEZADO (
    HDRId            serial PRIMARY KEY,
    SegmentoId       integer,
    CompaniaId       integer,
    Ejercicio        integer,
    UsuarioId        integer,
    ImportarId       integer,
    TipoFlujoId      integer,
    Periodo          integer,
    FechaImportacion timestamp,
    PolizaNumero     text,
    PolizaId         integer,
    Estatus          text
);
CREATE TABLE EBOOK_VENTAS (
    HDRId            serial PRIMARY KEY,
    SegmentoId       integer,
    CompaniaId       integer,
    Ejercicio        integer,
    Archivo          text,
    UsuarioId        integer,
    ImportarId       integer,
    TipoFlujoId      integer,
    Periodo          integer,
    FechaImportacion timestamp,
    UUID             text,
    PolizaNumero     text,
    PolizaId         integer,
    Estatus          text
);
INSERT INTO EBOOK_BOOKS (Name, Description, HeaderTableName) VALUES
    ('Encabezado', 'Encabezado de la empresa', 'EBOOK_ENCABEZADO'),
    ('Ventas', 'Ventas de la sucursal', 'EBOOK_VENTAS');

-- Folio movements downloaded from or returned to the licence (xFEC270010; the balance xFEC260010 sums them).
CREATE TABLE FACTURAK_FOLIOSCONTROL (
    Id     serial PRIMARY KEY,
    Folios integer NOT NULL,
    Fecha  timestamp NOT NULL DEFAULT now()
);

-- Nombre comercial del receptor en la otra razón social, usuario y fecha en que se grabó (CLS_OperacionInfo).
ALTER TABLE FACTURAK_OPERACIONES ADD COLUMN NombreComercialOtraRazonSocial text, ADD COLUMN UserGrabador text, ADD COLUMN Fecha_Grabo timestamp;
-- Clave de cada tipo de comprobante (FC factura, NC nota de crédito, PF prefactura) y si es de
-- emitidos (0) o recibidos (1) (CLS_TipoComprobanteBAL.GetTipoComprobanteByClave/FindBy).
ALTER TABLE FACTURAK_TIPOSCOMPROBANTE ADD COLUMN Clave text NOT NULL DEFAULT '', ADD COLUMN CFDDirection integer NOT NULL DEFAULT 0;
UPDATE FACTURAK_TIPOSCOMPROBANTE SET Clave = CASE Descripcion WHEN 'Factura' THEN 'FC' WHEN 'Nota de crédito' THEN 'NC' ELSE 'PF' END;

-- Tablas con que las pantallas de configuración (xFEC640010, xFEC640110) reconocen una base de
-- datos del programa y su repositorio de facturas (CLS_InterfaseGenericSQLBAL las crea con este esquema).
CREATE TABLE IF NOT EXISTS SISTEMA (
    Id      serial PRIMARY KEY,
    Version text NOT NULL DEFAULT ''
);
CREATE TABLE IF NOT EXISTS Facturak_Integracion (
    Id serial PRIMARY KEY
);
CREATE TABLE IF NOT EXISTS Satelites_Facturak_Interface_Invoices (
    Id serial PRIMARY KEY
);

-- Importación de CFDI recibidos (CLS_ImportCFDBAL): proveedores por RFC con su correo para los
-- acuses, listas de RFC (por ejemplo las del SAT) en que se busca al emisor, y en el comprobante
-- el resultado de su validación interna y las listas en que aparece su emisor.
CREATE TABLE FACTURAK_PROVEEDORES (
    Clave  serial PRIMARY KEY,
    Rfc    varchar(13) NOT NULL,
    Nombre text NOT NULL DEFAULT '',
    Email  text NOT NULL DEFAULT ''
);
CREATE TABLE FACTURAK_LISTASRFC (
    IdLista integer NOT NULL,
    Rfc     varchar(13) NOT NULL,
    PRIMARY KEY (IdLista, Rfc)
);
ALTER TABLE FACTURAK_COMPROBANTES ADD COLUMN ValidacionInterna text, ADD COLUMN ListasRFC text;
-- Plantilla con que se notifica a los proveedores el resultado de sus CFDI (CLS_ImportCFD.SendResultsToSuppliers).
INSERT INTO INTERFASEBETA_EMAILTEMPLATES (Name, Subject, Body) VALUES
    ('VerificaNotificacionDeArchivos', 'Resultado de la validación de su CFDI @Serie@Folio',
     '<p>@RazonSocial recibió sus comprobantes del @Fecha:</p>@GridResultList');
-- Fixed (recurring) invoices: the books of their series (EFC840010, with the detail Carta_Porte), of their
-- process (001-FACT-FIJ-PROC) and of the fixed credit and debit notes (FEC840111). Each document's number
-- (Numero, Id, IdNumDocto, NumDocFacturaSinTalon) is its HDRId, filled when it is saved.
CREATE FUNCTION FACTURAK_FACFIJAS_NUMERO() RETURNS trigger LANGUAGE plpgsql AS $$
BEGIN
    IF TG_TABLE_NAME = 'facturak_facfijas' THEN NEW.Numero := NEW.HDRId; NEW.Id := NEW.HDRId;
    ELSIF TG_TABLE_NAME = 'facturak_facfijas_proc' THEN NEW.IdNumDocto := NEW.HDRId;
    ELSE NEW.NumDocFacturaSinTalon := NEW.HDRId;
    END IF;
    RETURN NEW;
END $$;
CREATE TABLE FACTURAK_FACFIJAS (
    HDRId             serial PRIMARY KEY,
    Numero            integer,
    Id                integer,
    Career_Clave      text,
    Encabezado        text,
    Pie               text,
    Carta_Intercambio text,
    FechaCreacion     timestamp,
    Tiempo_Vigencia   timestamp,
    FechaBaja         timestamp,
    Ultimo_Num_Docto  integer
);
CREATE TABLE FACTURAK_FACFIJAS_DET (
    DETId       serial PRIMARY KEY,
    HDRId       integer,
    Carta_Porte text
);
CREATE TABLE FACTURAK_FACFIJAS_PROC (
    HDRId            serial PRIMARY KEY,
    IdNumDocto       integer,
    IdDoc            integer,
    IdVer            integer,
    Folio            text,
    Parametro        text,
    Frecuencia       text,
    FechaGeneracion  timestamp,
    FechaEnvio       timestamp,
    Cargos           numeric(18,6),
    IMP              numeric(18,6),
    LIVA             numeric(18,6),
    Observaciones    text,
    ObservacionesDoc text
);
CREATE TABLE FACTURAK_FACFIJAS_NOTAS (
    HDRId                      serial PRIMARY KEY,
    NumDocFacturaSinTalon      integer,
    idPedidoAsociado           integer,
    DescripcionTipoComprobante text,
    CampoLetra                 text,
    RFC                        text,
    RazonSocial                text,
    Folio                      text,
    Descripcion                text,
    Notas                      text,
    Status                     text,
    TipoMoneda                 text,
    Cargo                      numeric(18,6),
    Abono                      numeric(18,6),
    Saldo                      numeric(18,6),
    FechaFacturacion           timestamp,
    VigenciaInicio             timestamp
);
CREATE TRIGGER FACTURAK_FACFIJAS_NUMERO BEFORE INSERT OR UPDATE ON FACTURAK_FACFIJAS FOR EACH ROW EXECUTE FUNCTION FACTURAK_FACFIJAS_NUMERO();
CREATE TRIGGER FACTURAK_FACFIJAS_NUMERO BEFORE INSERT OR UPDATE ON FACTURAK_FACFIJAS_PROC FOR EACH ROW EXECUTE FUNCTION FACTURAK_FACFIJAS_NUMERO();
CREATE TRIGGER FACTURAK_FACFIJAS_NUMERO BEFORE INSERT OR UPDATE ON FACTURAK_FACFIJAS_NOTAS FOR EACH ROW EXECUTE FUNCTION FACTURAK_FACFIJAS_NUMERO();
INSERT INTO EBOOK_BOOKS (Name, Description, HeaderTableName, DetailTableName) VALUES
    ('EFC840010', 'Series de facturas fijas', 'FACTURAK_FACFIJAS', 'FACTURAK_FACFIJAS_DET'),
    ('001-FACT-FIJ-PROC', 'Facturas fijas', 'FACTURAK_FACFIJAS_PROC', NULL),
    ('FEC840111', 'Notas fijas', 'FACTURAK_FACFIJAS_NOTAS', NULL);

-- Nombres que usa el SQL dado de xFEC500210 (borrar una operación de un libro cuyas tablas son las
-- de las operaciones): BookScd del encabezado y BookId del detalle.
ALTER TABLE FACTURAK_OPERACIONES ADD COLUMN BookScd integer NOT NULL DEFAULT 0;
ALTER TABLE FACTURAK_OPERACIONES_DETALLE ADD COLUMN BookId integer NOT NULL DEFAULT 0;

-- Departamentos de la contabilidad y su cuenta (DefaultBooks.CLS_DepartamentoBAL, asistente xFEC114010).
CREATE TABLE EBOOK_DEPARTAMENTOS (
    Id           serial PRIMARY KEY,
    Departamento text NOT NULL,
    CveCta       text NOT NULL DEFAULT ''
);
-- Datos de la configuración general que liga xFEC670011 (CLS_GeneralConfigInfo).
ALTER TABLE FACTURAK_GENERALCONFIG
    ADD COLUMN ModoValNet                   text    NOT NULL DEFAULT '',
    ADD COLUMN SerieOtrosDocDefault         text    NOT NULL DEFAULT '',
    ADD COLUMN NuevoTimbField               text    NOT NULL DEFAULT '',
    ADD COLUMN InputDevice                  text    NOT NULL DEFAULT '',
    ADD COLUMN UrlManifiesto                text    NOT NULL DEFAULT '',
    ADD COLUMN RevisaRegimenAlTimbrar       boolean NOT NULL DEFAULT false,
    ADD COLUMN UtilizaComplementosPago      text    NOT NULL DEFAULT '',
    ADD COLUMN UtilizaIngresosComplemento1  boolean NOT NULL DEFAULT false,
    ADD COLUMN ActCatProdServ               boolean NOT NULL DEFAULT false,
    ADD COLUMN DemoImport                   boolean NOT NULL DEFAULT false,
    ADD COLUMN DemoRemit                    text    NOT NULL DEFAULT '',
    ADD COLUMN DemoDest                     boolean NOT NULL DEFAULT false,
    ADD COLUMN DemoImpuestos                boolean NOT NULL DEFAULT false,
    ADD COLUMN RegFiscalMatriz              text    NOT NULL DEFAULT '',
    ADD COLUMN UtilizaImpuestoCalculado     boolean NOT NULL DEFAULT false,
    ADD COLUMN LimitaDecimales              boolean NOT NULL DEFAULT false,
    ADD COLUMN LimiteDecimales              text    NOT NULL DEFAULT '',
    ADD COLUMN ServidorBackup               text    NOT NULL DEFAULT '',
    ADD COLUMN NumeroIntentosBackUp         text    NOT NULL DEFAULT '',
    ADD COLUMN UsaServicioProveedor         boolean NOT NULL DEFAULT false,
    ADD COLUMN ProveedorServicio            integer NOT NULL DEFAULT 0,
    ADD COLUMN BookProveedorImp             integer NOT NULL DEFAULT 0,
    ADD COLUMN BookProveedorConcepto        integer NOT NULL DEFAULT 0,
    ADD COLUMN RevisayConfrimaEmisor        boolean NOT NULL DEFAULT false,
    ADD COLUMN Configuracion29              text    NOT NULL DEFAULT '',
    ADD COLUMN Configuracion30              text    NOT NULL DEFAULT '',
    ADD COLUMN Configuracion31              text    NOT NULL DEFAULT '',
    ADD COLUMN DefaultTplMail               text    NOT NULL DEFAULT '',
    ADD COLUMN TplMailPersona               text    NOT NULL DEFAULT '',
    ADD COLUMN Subject                      text    NOT NULL DEFAULT '';

-- Opciones de las pantallas por el nombre de su control (CLS_Configurar_Formulario_BAL; el método de
-- búsqueda de facturas recibidas que lee xFEC670011).
CREATE TABLE FACTURAK_CONFIGURAR_FORMULARIO (
    Control text PRIMARY KEY,
    Valor   text NOT NULL DEFAULT ''
);

-- Archivos anexos a los registros (CLS_FileAttach): el reporte de un tipo de comprobante
-- (xFEC530110) o la plantilla de un formato de impresión (xFEC710111), por grupo e Id del registro.
CREATE TABLE EBOOK_FILEATTACH (
    Id          serial PRIMARY KEY,
    Grupo       text    NOT NULL,
    IdSec       integer NOT NULL,
    FileName    text    NOT NULL DEFAULT '',
    FileData    bytea,
    ContentType text    NOT NULL DEFAULT '',
    UNIQUE (Grupo, IdSec)
);

-- Listas y consultas (issue 15): tipo de addenda de los clientes especiales (CLS_AddendaTypeBAL) y
-- los registros de la interfaz genérica SQL, facturas y cobros (CLS_InterfaseGenericSQLBAL, xFEC760010).
ALTER TABLE FACTURAK_CLIENTES ADD COLUMN AddendaTypeCode text NOT NULL DEFAULT '';
ALTER TABLE Satelites_Facturak_Interface_Invoices
    ADD COLUMN CVE_INTERFAZ text NOT NULL DEFAULT '', ADD COLUMN C_CLIENTE text NOT NULL DEFAULT '',
    ADD COLUMN ES_RFC text NOT NULL DEFAULT '', ADD COLUMN ES_PAGO integer NOT NULL DEFAULT 0,
    ADD COLUMN F_FACTURA text NOT NULL DEFAULT '', ADD COLUMN FC_CREACION timestamp NOT NULL DEFAULT now(),
    ADD COLUMN C_FACT_GENERADA integer NOT NULL DEFAULT 0, ADD COLUMN CERTIFICADO text NOT NULL DEFAULT '',
    ADD COLUMN C_REDONDEO_IMPORTES numeric NOT NULL DEFAULT 0, ADD COLUMN TIPO_ESTATUS text NOT NULL DEFAULT '',
    ADD COLUMN DESCRIPCION_MSG text NOT NULL DEFAULT '', ADD COLUMN C_RESULTADO text NOT NULL DEFAULT '';
CREATE TABLE Satelites_Facturak_Interface_Payments (LIKE Satelites_Facturak_Interface_Invoices INCLUDING DEFAULTS);
ALTER TABLE Satelites_Facturak_Interface_Payments ALTER COLUMN ES_PAGO SET DEFAULT 1;

-- Folios que el SAT tiene registrados (CLS_SerieBAL.FoliosAreValidForSAT, listado xFEC240310):
-- RFC, serie, número y año de aprobación y rango de folios.
CREATE TABLE FACTURAK_FOLIOSSAT (
    Id             serial  PRIMARY KEY,
    Rfc            text    NOT NULL,
    Serie          text    NOT NULL DEFAULT '',
    ApprovalNumber integer NOT NULL,
    ApprovalYear   integer NOT NULL,
    FirstFolio     bigint  NOT NULL,
    LastFolio      bigint  NOT NULL
);

-- Solicitudes de conversión de reportes al servicio Facturak (CLS_RequestTemplateBAL: xFEC530120, xFEC530130).
CREATE TABLE FACTURAK_REQUESTTEMPLATES (
    Id          serial  PRIMARY KEY,
    idRequest   text    NOT NULL DEFAULT '',
    name        text    NOT NULL DEFAULT '',
    status      integer NOT NULL DEFAULT 0,
    type        text    NOT NULL DEFAULT '',
    idOperacion integer NOT NULL DEFAULT 0
);

-- Envío de las cuentas por cobrar al concentrador (CLS_ConcentradorBAL, xFEC510011): su
-- configuración por libro y, en cada comprobante, si ya se envió y cuándo.
CREATE TABLE FACTURAK_CONCENTRADOR (
    Libro          text    PRIMARY KEY,
    idProyectoRaiz integer NOT NULL DEFAULT 0,
    fechaProceso   timestamp
);
ALTER TABLE FACTURAK_COMPROBANTES ADD COLUMN EnviadoConcentrador boolean NOT NULL DEFAULT false, ADD COLUMN FechaEnvioConcentrador timestamp;

-- CFDI de retenciones e información de pagos 2.0 (CLS_RetencionesBAL, CLS_InvoicesRetencion): una
-- columna por propiedad de RetencionesEntity.RetencionesData.
CREATE TABLE FACTURAK_RETENCIONES (
    Id                serial  PRIMARY KEY,
    Serie             text    NOT NULL DEFAULT '',
    FolioInt          integer NOT NULL DEFAULT 0,
    FechaExp          timestamp NOT NULL DEFAULT now(),
    LugarExpRetenc    text    NOT NULL DEFAULT '',
    CveRetenc         text    NOT NULL DEFAULT '',
    RfcE              text    NOT NULL DEFAULT '',
    NomDenRazSocE     text    NOT NULL DEFAULT '',
    RegimenFiscalE    text    NOT NULL DEFAULT '',
    RfcR              text    NOT NULL DEFAULT '',
    NomDenRazSocR     text    NOT NULL DEFAULT '',
    DomicilioFiscalR  text    NOT NULL DEFAULT '',
    MesIni            integer NOT NULL DEFAULT 1,
    MesFin            integer NOT NULL DEFAULT 1,
    Ejercicio         integer NOT NULL DEFAULT 0,
    MontoTotOperacion numeric(18,6) NOT NULL DEFAULT 0,
    MontoTotGrav      numeric(18,6) NOT NULL DEFAULT 0,
    MontoTotExent     numeric(18,6) NOT NULL DEFAULT 0,
    MontoTotRet       numeric(18,6) NOT NULL DEFAULT 0,
    UUID              text    NOT NULL DEFAULT '',
    CFDXML            text    NOT NULL DEFAULT '',
    IsCancelled       boolean NOT NULL DEFAULT false,
    IsCancelledSAT    boolean NOT NULL DEFAULT false,
    AcuseCancelado    text    NOT NULL DEFAULT ''
);

-- Catálogo de regímenes fiscales del SAT (Business.CLS_CFDIRegimenFiscalBAL, asistente xFEC790010).
CREATE TABLE FACTURAK_CFDI_REGIMENFISCAL (
    Clave       text PRIMARY KEY,
    Descripcion text NOT NULL
);
INSERT INTO FACTURAK_CFDI_REGIMENFISCAL (Clave, Descripcion) VALUES
    ('601', 'General de Ley Personas Morales'), ('603', 'Personas Morales con Fines no Lucrativos'),
    ('605', 'Sueldos y Salarios e Ingresos Asimilados a Salarios'), ('606', 'Arrendamiento'),
    ('612', 'Personas Físicas con Actividades Empresariales y Profesionales'),
    ('621', 'Incorporación Fiscal'), ('626', 'Régimen Simplificado de Confianza');
-- Diálogos de pago (cls_RecepcionPagos, xFEC1120010): bitácora del sistema (Estuder CLS_Bitacora),
-- movimientos de las pólizas por documento (DefaultBooks.CLS_PolizaBAL, GenerarPolizaPago), la cuenta
-- del cliente en moneda extranjera (Procesos.DorlaTix.CLS_ContabilizaBAL) y la ayuda de las cuentas de
-- pago (cuentas de nivel 8 del catálogo: CLS_CuentaContableBAL.GetHelp_CuentaNivel8).
CREATE TABLE ESTUDER_BITACORA (
    Id      serial    PRIMARY KEY,
    UserId  integer   NOT NULL DEFAULT 0,
    Tipo    integer   NOT NULL DEFAULT 0,
    Mensaje text,
    Fecha   timestamp NOT NULL DEFAULT now()
);
CREATE TABLE EBOOK_POLIZAS_MOVIMIENTOS (
    Id       serial        PRIMARY KEY,
    Poliza   text          NOT NULL,
    Fecha    timestamp     NOT NULL DEFAULT now(),
    Concepto text,
    CveCta   text          NOT NULL,
    Serie    text          NOT NULL DEFAULT '',
    Folio    text          NOT NULL DEFAULT '',
    Cargo    numeric(18,6) NOT NULL DEFAULT 0,
    Abono    numeric(18,6) NOT NULL DEFAULT 0
);
CREATE SEQUENCE EBOOK_POLIZAS_FOLIO;
ALTER TABLE EBOOK_CLIENTES ADD COLUMN CveCtaContableME text;
CREATE VIEW EBOOK_CUENTASPAGO AS
    SELECT CveCta AS IdCuentaBanco, Descripcion, CtaBeneficiario FROM EBOOK_CUENTASCONTABLES WHERE NivelSum = 8;
INSERT INTO EBOOK_HELPS (Description, TableName, Field1, Field2, Field3, Header1, Header2, Header3)
    VALUES ('CuentasContables_Nivel8', 'EBOOK_CUENTASPAGO', 'IdCuentaBanco', 'Descripcion', 'CtaBeneficiario', 'Cuenta', 'Descripción', 'Cuenta beneficiaria');

-- fact (xFEC500210): configuración de la importación de prefacturas XML (CLS_XMLNavisionBAL.LoadGeneralConfiguracion)
CREATE TABLE FACTURAK_XMLNAVISION_CONFIG (
    Id serial PRIMARY KEY,
    DirectorioEntrada text NOT NULL DEFAULT ''
);
ALTER TABLE FACTURAK_HAMPTONONQ_CONFIG ADD COLUMN Serie text NOT NULL DEFAULT '';
-- fact (xFEC500210): el libro "Facturas" (ConstantesGral.bookFacturas) no está definido; su tabla de encabezados es la de las operaciones.
CREATE VIEW Facturas AS SELECT * FROM FACTURAK_OPERACIONES;
-- Libro de proveedores que llena la carga de facturas de clientes desde Excel (CLS_SupplierBAL, xFEC1160010).
CREATE TABLE EBOOK_PROVEEDORES (
    RecID      serial PRIMARY KEY,
    VatId      varchar(13) NOT NULL,
    Name       text NOT NULL DEFAULT '',
    Email      text NOT NULL DEFAULT '',
    ValInterna text NOT NULL DEFAULT '',
    Login      text NOT NULL DEFAULT ''
);

-- Subconjuntos (procesos) de eBook configurados por nombre y la pantalla que abre cada uno
-- (CLS_SubSet.GetSubSetConfiguration, CLS_eBookElement.ExecuteSubSet).
CREATE TABLE EBOOK_SUBSETS (
    Id       serial PRIMARY KEY,
    Name     text   NOT NULL,
    FormName text
);

-- Contabilización automática (Procesos.CLS_ContabilizaBAL.ObtenInfoFACTURA): el libro
-- ComprobantesEmitidos numera sus documentos con HDRId, el Id del comprobante.
ALTER TABLE FACTURAK_COMPROBANTES ADD COLUMN HDRId integer GENERATED ALWAYS AS (Id) STORED;

-- Asistente de series (xFEC790010): el libro FAC092506 son los datos de la empresa, que su primera
-- página muestra (el renglón de EBOOK_COMPANIA cuyo Id es el número de documento de la empresa; sin
-- empresa registrada, un renglón en blanco, sin RFC todavía).
INSERT INTO EBOOK_BOOKS (Name, Description, HeaderTableName) VALUES ('FAC092506', 'Datos de la empresa', 'EBOOK_COMPANIA');
ALTER TABLE EBOOK_COMPANIA ALTER COLUMN Rfc DROP NOT NULL;

-- oper: el libro de operaciones de cada tipo de comprobante (FC210010 devuelve el Id del tipo como
-- libro y la ventana principal captura en él con xEBC110014). El Id de cada tipo es el de su libro,
-- cuyas tablas son las de las operaciones; las series sin libro guardan sus operaciones en el de su
-- tipo. Cada serie sin libro recibe el suyo (las mismas tablas y plantilla), de modo que una operación
-- copiada a ese libro (facturas y notas fijas) es de esa serie. HDRId es el número del documento (el
-- Id de la operación) y OperacionId/FolioFactura se llenan al guardar, para que el libro pueda
-- insertar y cambiar sus renglones.
UPDATE EBOOK_BOOKS SET Id = nextval(pg_get_serial_sequence('ebook_books', 'id')) WHERE Id IN (SELECT Id FROM FACTURAK_TIPOSCOMPROBANTE);
ALTER TABLE FACTURAK_TIPOSCOMPROBANTE ALTER COLUMN Id SET DEFAULT nextval(pg_get_serial_sequence('ebook_books', 'id'));
CREATE FUNCTION FACTURAK_TIPOSCOMPROBANTE_LIBRO() RETURNS trigger LANGUAGE plpgsql AS $$
BEGIN
    INSERT INTO EBOOK_BOOKS (Id, Name, Description, HeaderTableName, DetailTableName, TemplateId)
    VALUES (NEW.Id, 'OPERACIONES_' || NEW.Id, NEW.Descripcion, 'FACTURAK_OPERACIONES', 'FACTURAK_OPERACIONES_DETALLE', 210010)
    ON CONFLICT DO NOTHING;
    RETURN NEW;
END $$;
CREATE TRIGGER FACTURAK_TIPOSCOMPROBANTE_LIBRO AFTER INSERT ON FACTURAK_TIPOSCOMPROBANTE FOR EACH ROW EXECUTE FUNCTION FACTURAK_TIPOSCOMPROBANTE_LIBRO();
INSERT INTO EBOOK_BOOKS (Id, Name, Description, HeaderTableName, DetailTableName, TemplateId)
    SELECT Id, 'OPERACIONES_' || Id, Descripcion, 'FACTURAK_OPERACIONES', 'FACTURAK_OPERACIONES_DETALLE', 210010 FROM FACTURAK_TIPOSCOMPROBANTE;
INSERT INTO EBOOK_TEMPLATE_FIELDS (TemplateId, FieldName, Description, Position) VALUES
    (210010, 'FolioSerie', 'Serie', 1), (210010, 'ReceptorId', 'Cliente', 2), (210010, 'UsoCFDI', 'Uso del CFDI', 3),
    (210010, 'FormaPago', 'Forma de pago', 4), (210010, 'MetodoPago', 'Método de pago', 5), (210010, 'Moneda', 'Moneda', 6),
    (210010, 'NumeroOrden', 'Orden de compra', 7), (210010, 'Observaciones1', 'Observaciones', 8);
CREATE FUNCTION FACTURAK_SERIES_LIBRO() RETURNS trigger LANGUAGE plpgsql AS $$
BEGIN
    IF NEW.BookId = 0 THEN
        INSERT INTO EBOOK_BOOKS (Name, Description, HeaderTableName, DetailTableName, TemplateId)
        VALUES ('OPERACIONES_' || NEW.Serie, 'Operaciones de la serie ' || NEW.Serie, 'FACTURAK_OPERACIONES', 'FACTURAK_OPERACIONES_DETALLE', 210010)
        ON CONFLICT (Name) DO UPDATE SET Description = EXCLUDED.Description RETURNING Id INTO NEW.BookId;
    END IF;
    RETURN NEW;
END $$;
CREATE TRIGGER FACTURAK_SERIES_LIBRO BEFORE INSERT OR UPDATE ON FACTURAK_SERIES FOR EACH ROW EXECUTE FUNCTION FACTURAK_SERIES_LIBRO();
ALTER TABLE FACTURAK_OPERACIONES ALTER COLUMN OperacionId DROP EXPRESSION, ALTER COLUMN FolioFactura DROP EXPRESSION, ADD COLUMN HDRId integer;
ALTER TABLE FACTURAK_OPERACIONES_DETALLE ADD COLUMN HDRId integer;
CREATE FUNCTION FACTURAK_OPERACIONES_DOCUMENTO() RETURNS trigger LANGUAGE plpgsql AS $$
DECLARE s FACTURAK_SERIES%ROWTYPE;
BEGIN
    IF TG_TABLE_NAME = 'facturak_operaciones' THEN
        IF TG_OP = 'INSERT' AND NEW.FolioSerie IS NULL THEN
            NEW.FolioSerie := (SELECT Serie FROM FACTURAK_SERIES WHERE BookId = NEW.BookId AND NEW.BookId > 0 ORDER BY Id LIMIT 1);
        END IF;
        IF TG_OP = 'INSERT' AND (NEW.BookId = 0 OR NEW.TipoComprobanteId = 0) THEN
            SELECT * INTO s FROM FACTURAK_SERIES WHERE Serie = NEW.FolioSerie;
            IF FOUND AND NEW.BookId = 0 THEN NEW.BookId := s.BookId; END IF;
            IF FOUND AND NEW.TipoComprobanteId = 0 THEN NEW.TipoComprobanteId := s.OperationType; END IF;
        END IF;
        NEW.HDRId := NEW.Id; NEW.OperacionId := NEW.Id; NEW.FolioFactura := NEW.FolioNumber;
    ELSIF COALESCE(NEW.HDRId, 0) > 0 THEN NEW.OperacionId := NEW.HDRId;
    ELSE NEW.HDRId := NEW.OperacionId;
    END IF;
    RETURN NEW;
END $$;
CREATE TRIGGER FACTURAK_OPERACIONES_DOCUMENTO BEFORE INSERT OR UPDATE ON FACTURAK_OPERACIONES FOR EACH ROW EXECUTE FUNCTION FACTURAK_OPERACIONES_DOCUMENTO();
CREATE TRIGGER FACTURAK_OPERACIONES_DOCUMENTO BEFORE INSERT OR UPDATE ON FACTURAK_OPERACIONES_DETALLE FOR EACH ROW EXECUTE FUNCTION FACTURAK_OPERACIONES_DOCUMENTO();
-- Las facturas fijas (001-FACT-FIJ-PROC) y las notas fijas (FEC840111) se capturan con la plantilla
-- de las operaciones, con su receptor y sus conceptos, y se copian así a los libros de las series.
ALTER TABLE FACTURAK_FACFIJAS_PROC ADD COLUMN ReceptorId integer NOT NULL DEFAULT 0, ADD COLUMN UsoCFDI text,
    ADD COLUMN FormaPago text, ADD COLUMN MetodoPago text, ADD COLUMN Moneda text;
ALTER TABLE FACTURAK_FACFIJAS_NOTAS ADD COLUMN ReceptorId integer NOT NULL DEFAULT 0, ADD COLUMN UsoCFDI text,
    ADD COLUMN FormaPago text, ADD COLUMN MetodoPago text, ADD COLUMN Moneda text;
CREATE TABLE FACTURAK_FACFIJAS_PROC_DET (
    DETId serial PRIMARY KEY, HDRId integer, ClaveProdServ text, ClaveUnidad text, Descripcion text,
    Cantidad numeric(18,6) NOT NULL DEFAULT 0, ValorUnitario numeric(18,6) NOT NULL DEFAULT 0, Importe numeric(18,6) NOT NULL DEFAULT 0,
    IvaPorciento numeric(18,6) NOT NULL DEFAULT 0, IvaImporte numeric(18,6) NOT NULL DEFAULT 0
);
CREATE TABLE FACTURAK_FACFIJAS_NOTAS_DET (LIKE FACTURAK_FACFIJAS_PROC_DET INCLUDING ALL);
UPDATE EBOOK_BOOKS SET TemplateId = 210010, DetailTableName = HeaderTableName || '_DET' WHERE Name IN ('001-FACT-FIJ-PROC', 'FEC840111');
INSERT INTO EBOOK_TEMPLATE_FIELDS (TemplateId, FieldName, Description, Position) VALUES
    (210010, 'Folio', 'Folio', 9), (210010, 'Frecuencia', 'Frecuencia', 10), (210010, 'FechaGeneracion', 'Fecha de generación', 11),
    (210010, 'DescripcionTipoComprobante', 'Tipo de comprobante', 12), (210010, 'RFC', 'RFC', 13), (210010, 'RazonSocial', 'Razón social', 14),
    (210010, 'Descripcion', 'Descripción', 15), (210010, 'Cargo', 'Cargo', 16), (210010, 'Abono', 'Abono', 17),
    (210010, 'FechaFacturacion', 'Fecha de facturación', 18), (210010, 'VigenciaInicio', 'Inicio de vigencia', 19),
    (210010, 'Cargos', 'Cargos', 20), (210010, 'Observaciones', 'Observaciones', 21);


-- docs3 (xFEC500110, Facturak.xFEC501010): cuentas contables de los productos (CLS_ProductoBAL.cxc_ObtenProductosSinCuenta,
-- DorlaTix CLS_ContabilizaBAL.ValidaProductosSin2cuentas), el pedido de la prefactura de cada operación
-- (CLS_OperacionBAL.UpdatePedidoPreFactura) y la ayuda asignada a cada campo de los libros de comercio exterior (cceUtils.VerifyHelpInField).
ALTER TABLE EBOOK_PRODUCTOS ADD COLUMN CveCtaContable text NOT NULL DEFAULT '';
ALTER TABLE EBOOK_PRODUCTOS ADD COLUMN CveCtaContableIva text NOT NULL DEFAULT '';
ALTER TABLE FACTURAK_OPERACIONES ADD COLUMN Pedido integer NOT NULL DEFAULT 0;
-- El libro 00000210: su documento 1 da el método y la forma de pago con que la generación de
-- xFEC500110 decide si contabiliza las cuentas por cobrar de una factura PUE.
CREATE TABLE FACTURAK_GENERACION_PAGO (
    HDRId      serial PRIMARY KEY,
    MetodoPago text   NOT NULL DEFAULT '',
    FormaPago  text   NOT NULL DEFAULT ''
);
INSERT INTO FACTURAK_GENERACION_PAGO (MetodoPago, FormaPago) VALUES ('PPD', '99');
INSERT INTO EBOOK_BOOKS (Name, Description, HeaderTableName) VALUES ('00000210', 'Método y forma de pago de la generación', 'FACTURAK_GENERACION_PAGO');
CREATE TABLE EBOOK_FIELDHELPS (
    BookName  text    NOT NULL,
    FieldName text    NOT NULL,
    HelpId    integer NOT NULL,
    PRIMARY KEY (BookName, FieldName)
);

-- editors (xFEC500210 → xFEC500211/xFEC500211_33): la edición de una operación lee y guarda el documento
-- de su libro de operaciones con las columnas que nombra su código. Las que son otro nombre de un dato de
-- la operación (FACTURAK_OPERACIONES_EDICION) siguen a ese dato y, guardadas con otro valor, lo cambian;
-- las demás son propias de la edición. Los catálogos de la edición 3.3 (ConfigSet) son libros.
ALTER TABLE FACTURAK_OPERACIONES
    ADD COLUMN forma text, ADD COLUMN pago text, ADD COLUMN Cliente text, ADD COLUMN numcte integer NOT NULL DEFAULT 0,
    ADD COLUMN Referencia text, ADD COLUMN monto numeric(18,6) NOT NULL DEFAULT 0, ADD COLUMN impuestos numeric(18,6) NOT NULL DEFAULT 0,
    ADD COLUMN Iva numeric(18,6) NOT NULL DEFAULT 0, ADD COLUMN Total numeric(18,6) NOT NULL DEFAULT 0,
    ADD COLUMN U&"Registro Federal\000Dde Contribuyentes" text, ADD COLUMN RazonSocial text, ADD COLUMN Metodo_Pago text,
    ADD COLUMN TerminosPago text, ADD COLUMN Orden_De_Compra text,
    ADD COLUMN IdFacturacion text, ADD COLUMN cpostal text, ADD COLUMN pais text, ADD COLUMN localidad text, ADD COLUMN municipio text,
    ADD COLUMN colonia text, ADD COLUMN calle text, ADD COLUMN numext text, ADD COLUMN telefono text, ADD COLUMN estadoResul text,
    ADD COLUMN fechaini text, ADD COLUMN fechafin text, ADD COLUMN curlie text NOT NULL DEFAULT '', ADD COLUMN forpago text NOT NULL DEFAULT '',
    ADD COLUMN comentarios text, ADD COLUMN metrica text, ADD COLUMN Banco text NOT NULL DEFAULT '', ADD COLUMN Serie_Folio text,
    ADD COLUMN Periodo text NOT NULL DEFAULT '', ADD COLUMN Ciudad text, ADD COLUMN NoEconomico text, ADD COLUMN Contrato text,
    ADD COLUMN U&"Nombre\000DComercial" text, ADD COLUMN "Razón Social" text, ADD COLUMN "Cta.Pago" text, ADD COLUMN CodigoPostal text,
    ADD COLUMN numeroExterior text, ADD COLUMN numeroInterior text, ADD COLUMN estado text, ADD COLUMN Observacion1 text,
    ADD COLUMN Observacion2 text, ADD COLUMN Observacion3 text, ADD COLUMN Observacion4 text, ADD COLUMN Observacion5 text,
    ADD COLUMN ISH numeric(18,6) NOT NULL DEFAULT 0, ADD COLUMN Descuento numeric(18,6) NOT NULL DEFAULT 0, ADD COLUMN "e-mail" text,
    ADD COLUMN "ID TRIBUTARIO" text, ADD COLUMN Importe numeric(18,6) NOT NULL DEFAULT 0, ADD COLUMN Resultado numeric(18,6) NOT NULL DEFAULT 0,
    ADD COLUMN "Importe sin Impuesto" numeric(18,6) NOT NULL DEFAULT 0, ADD COLUMN "Metodo de Pago" text, ADD COLUMN "USO DE CFDI" text,
    ADD COLUMN Usuario text, ADD COLUMN "Fecha creacion" timestamp, ADD COLUMN Serie text;
ALTER TABLE FACTURAK_OPERACIONES_DETALLE ADD COLUMN Precio numeric(18,6) NOT NULL DEFAULT 0,
    ADD COLUMN "Aplica descuento" integer NOT NULL DEFAULT 0, ADD COLUMN TipoTasa integer NOT NULL DEFAULT 0;
CREATE FUNCTION FACTURAK_OPERACIONES_EDICION() RETURNS trigger LANGUAGE plpgsql AS $$
DECLARE n jsonb := to_jsonb(NEW); o jsonb; m record;
BEGIN
    IF TG_OP = 'UPDATE' THEN o := to_jsonb(OLD); END IF;
    FOR m IN SELECT * FROM (VALUES ('forma', 'formapago', '""'), ('pago', 'metodopago', '""'), ('cliente', 'receptorrazonsocial', '""'),
            ('numcte', 'receptorid', '0'), ('referencia', 'numerocontrol', 'null'), ('monto', 'subtotal', '0'), ('impuestos', 'totaliva', '0'),
            ('iva', 'totaliva', '0'), ('total', 'totalimporte', '0'), (E'Registro Federal\rde Contribuyentes', 'rfc', 'null'),
            ('razonsocial', 'receptorrazonsocial', 'null'), ('metodo_pago', 'metodopago', 'null'), ('terminospago', 'condicionespago', 'null'),
            ('orden_de_compra', 'numeroorden', 'null'), ('precio', 'valorunitario', '0')) v(alias, dato, vacio)
            WHERE n ? v.alias AND n ? v.dato LOOP
        IF (o IS NOT NULL AND n -> m.alias IS DISTINCT FROM o -> m.alias) OR (o IS NULL AND n -> m.dato = 'null' AND n -> m.alias <> 'null') THEN
            n := jsonb_set(n, ARRAY[m.dato], n -> m.alias);
        END IF;
    END LOOP;
    FOR m IN SELECT * FROM (VALUES ('forma', 'formapago', '""'), ('pago', 'metodopago', '""'), ('cliente', 'receptorrazonsocial', '""'),
            ('numcte', 'receptorid', '0'), ('referencia', 'numerocontrol', 'null'), ('monto', 'subtotal', '0'), ('impuestos', 'totaliva', '0'),
            ('iva', 'totaliva', '0'), ('total', 'totalimporte', '0'), (E'Registro Federal\rde Contribuyentes', 'rfc', 'null'),
            ('razonsocial', 'receptorrazonsocial', 'null'), ('metodo_pago', 'metodopago', 'null'), ('terminospago', 'condicionespago', 'null'),
            ('orden_de_compra', 'numeroorden', 'null'), ('precio', 'valorunitario', '0')) v(alias, dato, vacio)
            WHERE n ? v.alias AND n ? v.dato LOOP
        n := jsonb_set(n, ARRAY[m.alias], CASE WHEN n -> m.dato = 'null' THEN m.vacio::jsonb ELSE n -> m.dato END);
    END LOOP;
    NEW := jsonb_populate_record(NEW, n);
    RETURN NEW;
END $$;
CREATE TRIGGER FACTURAK_OPERACIONES_EDICION BEFORE INSERT OR UPDATE ON FACTURAK_OPERACIONES FOR EACH ROW EXECUTE FUNCTION FACTURAK_OPERACIONES_EDICION();
CREATE TRIGGER FACTURAK_OPERACIONES_EDICION BEFORE INSERT OR UPDATE ON FACTURAK_OPERACIONES_DETALLE FOR EACH ROW EXECUTE FUNCTION FACTURAK_OPERACIONES_EDICION();
CREATE TABLE EBOOK_PERIODOS (HDRId serial PRIMARY KEY, Clave text, Descripcion text);
CREATE TABLE EBOOK_ESTADOS (HDRId serial PRIMARY KEY, Clave text, Descripcion text);
CREATE TABLE EBOOK_CIUDADES (HDRId serial PRIMARY KEY, Clave text, Descripcion text, Estado text);
INSERT INTO EBOOK_BOOKS (Name, Description, HeaderTableName) VALUES ('Clientes', 'Clientes', 'FACTURAK_CLIENTES'),
    ('Periodos', 'Periodos', 'EBOOK_PERIODOS'), ('Estados', 'Estados', 'EBOOK_ESTADOS'), ('Ciudades', 'Ciudades', 'EBOOK_CIUDADES')
    ON CONFLICT (Name) DO NOTHING;

-- clientimp: las opciones de la importación de prefacturas (xFEC670010, libros "Prefacturas OnQ" y
-- "Prefacturas XML Navision" de un solo documento) son los renglones de configuración que leen las
-- importaciones de xFEC500210; su número de documento (HDRId) es la llave del renglón.
ALTER TABLE FACTURAK_HAMPTONONQ_CONFIG RENAME COLUMN Id TO HDRId;
ALTER TABLE FACTURAK_XMLNAVISION_CONFIG RENAME COLUMN Id TO HDRId;
