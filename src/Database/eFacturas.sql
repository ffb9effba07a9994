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
