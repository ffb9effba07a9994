' Holds, as constants, the column names of a book document's header and of its concept table, plus
' the default payment method and payment-account text; each value is a column name exactly as
' spelled, including MedotoPago as written.
Partial Public Class xFEC500211

    ' Columnas del encabezado del documento del libro (ctlFac_, fcl) y de la tabla de conceptos (gc).
    Private Const ctlFac_Calle As String = "Calle"
    Private Const ctlFac_Colonia As String = "Colonia"
    Private Const ctlFac_Email As String = "Email"
    Private Const ctlFac_ExtraNumerico1 As String = "ExtraNumerico1"
    Private Const ctlFac_ExtraNumerico2 As String = "ExtraNumerico2"
    Private Const ctlFac_ImporteISH As String = "ImporteISH"
    Private Const ctlFac_ImporteIVA As String = "ImporteIVA"
    Private Const ctlFac_MedotoPago As String = "MedotoPago"
    Private Const ctlFac_NombreComercial As String = "NombreComercial"
    Private Const ctlFac_NumCtaPago As String = "NumCtaPago"
    Private Const ctlFac_Observaciones1 As String = "Observaciones1"
    Private Const ctlFac_Observaciones2 As String = "Observaciones2"
    Private Const ctlFac_Observaciones3 As String = "Observaciones3"
    Private Const ctlFac_Observaciones4 As String = "Observaciones4"
    Private Const ctlFac_Observaciones5 As String = "Observaciones5"
    Private Const ctlFac_RazonSocial As String = "RazonSocial"
    Private Const ctlFac_Rfc_CxC As String = "Rfc_CxC"
    Private Const ctlFac_SubTotal As String = "SubTotal"
    Private Const ctlFac_Total As String = "Total"
    Private Const ctlFac_Usuario As String = "Usuario"
    Private Const ctlFac_noExterior As String = "noExterior"
    Private Const ctlFac_noInterior As String = "noInterior"
    ''' <summary>
    ''' The address fields below keep the fcl prefix, while street, colony and house numbers above
    ''' use ctlFac_; both groups belong to the header.
    ''' </summary>
    Private Const fclCodigoPostal As String = "CodigoPostal"
    Private Const fclEstado As String = "Estado"
    Private Const fclMunicipio As String = "Municipio"
    Private Const fclPais As String = "Pais"
    ''' <summary>
    ''' The gc constants name the concept table's columns, each written exactly as that column is
    ''' named, in upper or mixed case.
    ''' </summary>
    Private Const gcCANT As String = "CANT"
    Private Const gcCONCEPTO As String = "CONCEPTO"
    Private Const gcClaveProdServSAT As String = "ClaveProdServSAT"
    Private Const gcIMPO_REN As String = "IMPO_REN"
    Private Const gcIMPO_UNITARIO As String = "IMPO_UNITARIO"
    Private Const gcISH As String = "ISH"

    ' Valores por omisión del método de pago y de la cuenta de pago.
    Private NotInheritable Class OPERACIONES_MEtODOS_PAGO
        ''' <summary>
        ''' PUE is the CFDI payment-method code for a payment made in a single installment.
        ''' </summary>
        Public Const PUE As String = "PUE"
    End Class

    Private NotInheritable Class OPERACIONES_NumCTAPago
        ''' <summary>
        ''' The account-number default is the literal text NA, not an empty string.
        ''' </summary>
        Public Const NAtXX As String = "NA"
    End Class

End Class
