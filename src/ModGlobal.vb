Imports System.IO

''' <summary>
''' Acciones comunes de las pantallas de operaciones: nueva operación y diseño de las rejillas.
''' </summary>
Public Module ModGlobal

    ''' <summary>
    ''' Nueva operación: elige tipo y serie (FC210010, con los tipos y series que se permiten) y
    ''' captura el documento del libro de la operación, de esa serie. Devuelve el resultado de la captura, o
    ''' Cancel si no se eligió un libro.
    ''' </summary>
    Public Function PerformMenuNuevaOperacionClick(ByVal ViewOperation As String, ByVal ViewSeries As String) As DialogResult
        Using frm As New FC210010 With {.ViewOperation = ViewOperation, .ViewSeries = ViewSeries}
            If frm.ShowDialog() <> DialogResult.OK OrElse frm.OperationBook <= 0 Then Return DialogResult.Cancel
            Using frmDocumento As New LORVAVEX.MINETRA.WinForms.eBook.xEBC110014
                frmDocumento.BookId = frm.OperationBook
                frmDocumento.ParameterValues("@FolioSerie") = CType(frm.cboSerie.SelectedItem, DataRowView)("Serie")
                frmDocumento.OnlyOneDocument = True
                Return frmDocumento.ShowDialog()
            End Using
        End Using
    End Function

    ''' <summary>
    ''' Aplica a la rejilla el diseño guardado de la forma (True); sin diseño guardado guarda el
    ''' actual y devuelve False.
    ''' </summary>
    Public Function RestoreDevexpressLayout(ByVal ParentForm As Form, ByVal gv As DevExpress.XtraGrid.Views.Grid.GridView) As Boolean
        Try
            Dim LayoutFileName As String = ArchivoDiseño(ParentForm)
            If File.Exists(LayoutFileName) Then
                gv.RestoreLayoutFromXml(LayoutFileName)
                Return True
            End If
            gv.SaveLayoutToXml(LayoutFileName)
        Catch ex As Exception
            MessageBox.Show("Error al restaurar el layout." & ex.Message)
        End Try
        Return False
    End Function

    ''' <summary>
    ''' Guarda el diseño de la rejilla de la forma, el que RestoreDevexpressLayout aplica.
    ''' </summary>
    Public Function SaveDevexpressLayout(ByVal ParentForm As Form, ByVal gv As DevExpress.XtraGrid.Views.Grid.GridView) As Boolean
        Try
            gv.SaveLayoutToXml(ArchivoDiseño(ParentForm))
            Return True
        Catch ex As Exception
            MessageBox.Show(String.Format("Error al guardar el layout.{0}", ex.Message))
        End Try
        Return False
    End Function

    ''' <summary>Título de las ventanas del programa.</summary>
    Public Function ShowFormName() As String
        Return LORVAVEX.PROCNASA.GLOBAL.gProgramNameWinForms
    End Function

    ''' <summary>Archivo del diseño de la forma en la carpeta temporal del programa.</summary>
    Private Function ArchivoDiseño(ByVal ParentForm As Form) As String
        Directory.CreateDirectory(MOD_General.gSystemConfig.TempDirectory)
        Return Path.Combine(MOD_General.gSystemConfig.TempDirectory, ParentForm.Name.ToLower() & ".xml")
    End Function

End Module
