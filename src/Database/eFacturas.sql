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
