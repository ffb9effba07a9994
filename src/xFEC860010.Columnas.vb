''' <summary>
''' Columnas de los libros del complemento de notarios que la captura lee y escribe: la operación
''' (l_sC_eFC03, con la que se filtra cada libro), los datos de la escritura y del notario, y las
''' del catálogo de entidades federativas.
''' </summary>
Partial Class xFEC860010

    Private Const l_sC_eFC03 As String = "eFC03"
    Private Const Lorvavex_ProcLorvavex_Operation As String = l_sC_eFC03 & " = "
    Private Const l_sC_OperationNumber As String = "OperationNumber"
    Private Const l_sC_OperationTypeAA As String = "OperationTypeAA"
    Private Const l_sC_OperationTaxTypeCode As String = "OperationTaxTypeCode"
    Private Const l_sC_OperationCityCode As String = "OperationCityCode"
    Private Const l_sC_OperationCityEntityCode As String = "OperationCityEntityCode"
    Private Const l_sC_OperationCityName As String = "Entidades federativas"
    Private Const l_sC_Notary As String = "Notary"
    Private Const l_sC_NotaryTitleNumber As String = "NotaryTitleNumber"
    Private Const l_sC_NotaryNoteBook As String = "NotaryNoteBook"
    Private Const l_sC_EclipsePayinDate As String = "EclipsePayinDate"
    Private Const l_sC_CatalogCode As String = "CatalogCode"
    Private Const l_sC_CatalogDescription As String = "CatalogDescription"

End Class
