Imports LORVAVEX.MINETRA.CoreFoundation.eBook.BusinessLayer
Imports LORVAVEX.MINETRA.Satelites.Facturak.Business

Partial Public Class xFEC670011

    ''' <summary>
    ''' Prepara los catálogos de CFDI 3.3 en el libro (eBook) del proyecto: Nothing cuando quedan
    ''' listos, "NoeBook" cuando el proyecto no tiene libro y "NoLibro" cuando falta el libro de
    ''' Facturas.
    ''' </summary>
    Private Function ActualizarCatalogosVersion33(ByVal ProjectCode As Integer, ByVal Interfaz As String) As String
        Dim strConexion As String = GetProjectConnectionString(ProjectCode)
        If String.IsNullOrEmpty(strConexion) Then Return "NoeBook"
        If New CLS_Book With {.ConnectionString = strConexion}.GetBook("Facturas") Is Nothing Then Return "NoLibro"
        Call New CLS_CFDIMaster().DescargarCatalogosCfdi33(Me)
        Return Nothing
    End Function

    ''' <summary>Los catálogos del timbrado FEEXML se capturan en el libro Facturas, como los de Hampton.</summary>
    Private Sub btnActualizarCatalogos_FEEXML()
        btnActualizarCatalogos_Hampton()
    End Sub

    ''' <summary>Los catálogos del timbrado EFFX se capturan en el libro Facturas, como los de EFF.</summary>
    Private Sub btnActualizarCatalogos_EFFX()
        btnActualizarCatalogos_EFF()
    End Sub

    ''' <summary>Los catálogos de Carta Porte se capturan en el libro Facturas, como los de Hampton.</summary>
    Private Sub btnActualizarCatalogos_Fegha_CartaPorte()
        btnActualizarCatalogos_Hampton()
    End Sub

End Class
