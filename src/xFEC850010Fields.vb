''' <summary>
''' Nombres de la tabla de filtros de xFEC850010 y de las tablas de datos del comprobante de las que
''' ofrece campos.
''' </summary>
Public NotInheritable Class xFEC850010Fields
    Public Const TABLE_NAME As String = "Filtros"
    Public Const ID_COMPROBANTE As String = "IdComprobante"
    Public Const NOMBRE As String = "Nombre"
    Public Const VALOR As String = "Valor"
    Public Const COMPROBANTE As String = "CFD"
    Public Const CLIENTE As String = "Cliente"
End Class

''' <summary>
''' Columnas de los catálogos de tipos de comprobante y de plantillas de correo.
''' </summary>
Public NotInheritable Class CatalogoObjectFields
    Public Const NOMBRE As String = "Nombre"
    Public Const IDTIPOCOMPROBANTE As String = "Id"
    Public Const NOMBRETEMPLATE As String = "TemplateName"
    Public Const IDTEMPLATE As String = "Id"
End Class
