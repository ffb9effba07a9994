' Gives three import interfaces their configuration loaders and file entry points.
' CLS_GalbedexOnQBAL has no configuration of its own and delegates to CLS_HamptonOnQBAL, so both
' read the same stored row. CLS_XMLNavisionBAL reads the lowest-HDRId row of its own table. Every
' file-reading entry point here throws NotSupportedException naming the file, so callers must be
' ready to catch it.
Imports LORVAVEX.MINETRA.Satelites.Facturak.BusinessLayer.CLS_CatalogData
Imports LORVAVEX.MINETRA.Satelites.Facturak.EntityObjects
Imports LORVAVEX.MINETRA.Satelites.Facturak.EntityObjects.Interfaces

Namespace Global.LORVAVEX.MINETRA.Satelites.Facturak.BusinessLayer.Interfaces

    Partial Public Class CLS_GalbedexOnQBAL

        ''' <summary>
        ''' La configuración de la interfaz de hotel: la misma que la de Hampton OnQ (CLS_HamptonOnQInfo).
        ''' </summary>
        Public Function LoadGeneralConfiguracion() As CLS_HamptonOnQInfo
            ' A new CLS_HamptonOnQBAL is built on each call, so any change to the Hampton
            ' configuration row shows up here as well.
            Return New CLS_HamptonOnQBAL().LoadGeneralConfiguracion()
        End Function

        Public Sub GetDataXLS(ByVal Archivo As System.IO.FileInfo)
            ' Archivo must not be Nothing, since its Name is read to build the message.
            Throw New NotSupportedException(String.Format("La lectura de prefacturas del archivo {0} no está disponible.", Archivo.Name))
        End Sub

        Public Sub GetDataXLSTampico(ByVal Archivo As System.IO.FileInfo)
            Throw New NotSupportedException(String.Format("La lectura de prefacturas del archivo {0} no está disponible.", Archivo.Name))
        End Sub

        Public Sub GetDataXLSGarberex(ByVal Archivo As System.IO.FileInfo)
            Throw New NotSupportedException(String.Format("La lectura de prefacturas del archivo {0} no está disponible.", Archivo.Name))
        End Sub

    End Class

    Partial Public Class CLS_XMLNavisionBAL

        ''' <summary>
        ''' La configuración de la importación XML (el renglón de menor HDRId: el documento que editan las opciones de xFEC670010); sin renglón, una vacía.
        ''' </summary>
        Public Function LoadGeneralConfiguracion() As CLS_XMLNavisionInfo
            ' ORDER BY with LIMIT 1 picks the lowest HDRId. FirstOrDefault yields Nothing on an
            ' empty table, and If then returns a fresh default object, so callers never receive
            ' Nothing.
            Return If(ToList(Of CLS_XMLNavisionInfo)(Query("SELECT * FROM FACTURAK_XMLNAVISION_CONFIG ORDER BY HDRId LIMIT 1")).FirstOrDefault(), New CLS_XMLNavisionInfo())
        End Function

        Public Sub ImportXMLMGARZA(ByVal Archivo As System.IO.FileInfo, ByVal Configuracion As CLS_XMLNavisionInfo)
            Throw New NotSupportedException(String.Format("La importación de la prefactura XML {0} no está disponible.", Archivo.Name))
        End Sub

    End Class

    Partial Public Class CLS_HamptonOnQBAL

        Public Function ImportXML(ByVal Archivo As System.IO.FileInfo, ByVal Configuracion As CLS_HamptonOnQInfo) As Boolean
            Throw New NotSupportedException(String.Format("La importación de la prefactura XML {0} no está disponible.", Archivo.Name))
        End Function

    End Class

End Namespace
