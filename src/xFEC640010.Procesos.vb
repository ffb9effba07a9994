Imports LORVAVEX.MINETRA.CoreFoundation.eBook.BusinessLayer.InternalBooks
Imports LORVAVEX.MINETRA.CoreFoundation.eBook.EntityObjects.InternalBooks
Imports LORVAVEX.MINETRA.WinForms.eBook.Forms

''' <summary>
''' Conexiones de los procesos de importación que ConfigurarProceso_Click abre y que no tienen la suya
''' en xFEC640010.vb: cada una su entrada de conexión, como las de Xline.
''' </summary>
Partial Public Class xFEC640010

    Private Sub ParametrizaciónBaseDeDatosErecibos()
        ConfigurarConexionProceso("MINETRA-Xline1.1", "eFacturas.v3.3.0.23-Xline")
    End Sub

    Private Sub PersistirInformacionVersion3dot3()
        ConfigurarConexionProceso("MINETRA", "eFacturas.v3.3.0.23-SAT40")
    End Sub

    Private Sub CrearBaseDeDatosSkyFact()
        ConfigurarConexionProceso("MINETRA", "eFacturas.v3.3.0.23-EDITeam")
    End Sub

    Private Sub ConeccionBaseDeDatosAdtVisual()
        ConfigurarConexionProceso("MINETRA", "eFacturas.v3.3.0.23-AdtVisual")
    End Sub

    ''' <summary>
    ''' Abre la conexión guardada del programa y sección dados, o una nueva de SQL Server.
    ''' </summary>
    Private Sub ConfigurarConexionProceso(ByVal ProgramName As String, ByVal SectionName As String)
        Try
            conexionXlineInfo = New CLS_DatabaseConnection().GetEntityObject(ProgramName, SectionName)
            If conexionXlineInfo Is Nothing Then
                conexionXlineInfo = New CLS_DatabaseConnectionInfo With {.ProgramName = ProgramName, .ProgramSectionName = SectionName,
                                                                         .DatabaseType = CLS_DatabaseConnectionInfo.eDatabaseType.SQLServer}
            End If
            Using ixDCn As New xEBC740011
                ixDCn.ConnectionInfo = conexionXlineInfo
                ixDCn.ShowGeneralInfoGroup = False
                ixDCn.ShowDialog()
            End Using
        Catch ex As Exception
            MessageBox.Show(String.Format("Se produjo el siguiente error al configurar la base de datos:{0}", ex.Message))
        End Try
    End Sub

End Class
