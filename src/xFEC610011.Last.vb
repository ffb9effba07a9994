Imports System.Xml
Imports LORVAVEX.MINETRA.Satelites.Facturak.BusinessLayer.Interfaces

Partial Public Class xFEC610011

#Region "Rejillas de la importación de XML"

    ''' <summary>
    ''' Muestra la página de la carpeta de archivos XML.
    ''' </summary>
    Private Sub ShowGridDirFolder()
        Me.wxImportXML.SelectedPage = Me.wpDirFolder
    End Sub

    ''' <summary>
    ''' Muestra la página de los comprobantes leídos de los archivos.
    ''' </summary>
    Private Sub ShowGridDatabaseTables()
        Me.wxImportXML.SelectedPage = Me.wpDatabaseTables
    End Sub

    ''' <summary>
    ''' Enlaza la rejilla de la carpeta a la tabla de archivos, con su selección por casillas; de
    ''' cada archivo que se agrega se lee la versión del comprobante (atributo version del nodo raíz).
    ''' </summary>
    Private Sub gridDirFolder_Refresh()
        RemoveHandler Me.dtXMLCFDTFromPathFolder.RowChanged, AddressOf dtXMLCFDTFromPathFolder_RowChanged
        AddHandler Me.dtXMLCFDTFromPathFolder.RowChanged, AddressOf dtXMLCFDTFromPathFolder_RowChanged
        Me.gridDirFolder.DataSource = Me.dtXMLCFDTFromPathFolder
        If Me._gridCheckMarksSelectionFolder Is Nothing Then
            Me._gridCheckMarksSelectionFolder = New GridCheckMarksSelection(Me.gridViewDirFolder)
        End If
    End Sub

    Private Sub dtXMLCFDTFromPathFolder_RowChanged(sender As Object, e As DataRowChangeEventArgs)
        If e.Action <> DataRowAction.Add Then Exit Sub
        Dim fileName As String = e.Row(gridColumnArchivoFile.FieldName).ToString()
        If e.Row.IsNull(gridColumnCFDTVersion.FieldName) AndAlso IO.File.Exists(fileName) Then
            Try
                Dim doc As New XmlDocument()
                doc.Load(fileName)
                Dim version As XmlAttribute = doc.DocumentElement.Attributes.OfType(Of XmlAttribute)().FirstOrDefault(Function(a) String.Equals(a.LocalName, "version", StringComparison.OrdinalIgnoreCase))
                e.Row(gridColumnCFDTVersion.FieldName) = If(version Is Nothing, String.Empty, version.Value)
            Catch ex As XmlException
                e.Row(gridColumnCFDTVersion.FieldName) = String.Empty
            End Try
        End If
    End Sub

    ''' <summary>
    ''' Crea la tabla de los comprobantes leídos (una columna por cada columna de la rejilla) y la
    ''' enlaza a la rejilla, con su selección por casillas.
    ''' </summary>
    Private Sub gridDatabaseTables_Refresh()
        If Me.dtXMLCFDFromTable Is Nothing Then
            Dim dt As New DataTable("CFDXML")
            For Each column As DevExpress.XtraGrid.Columns.GridColumn In Me.gridViewDatabaseTables.Columns
                If dt.Columns.Contains(column.FieldName) Then Continue For
                Dim type As Type = GetType(String)
                If column Is gridColumTotalCFD OrElse column Is gridColumImpuesto Then type = GetType(Decimal)
                If column Is gridColumnTotal Then type = GetType(Object)
                If column Is gridColumnIsInvoice Then type = GetType(Boolean)
                dt.Columns.Add(column.FieldName, type)
            Next
            dt.Columns.Add("Tot_factr_sin_imptscn", GetType(Decimal))
            dt.Columns(gridColumnIsInvoice.FieldName).DefaultValue = True
            Me.dtXMLCFDFromTable = dt
        End If
        Me.gridDatabaseTables.DataSource = Me.dtXMLCFDFromTable
        If Me._gridCheckMarksSelectionTable Is Nothing Then
            Me._gridCheckMarksSelectionTable = New GridCheckMarksSelection(Me.gridViewDatabaseTables)
        End If
    End Sub

    ''' <summary>
    ''' Marca todos los comprobantes de la rejilla de comprobantes leídos.
    ''' </summary>
    Private Sub CheckSelectionAll()
        If Me._gridCheckMarksSelectionTable IsNot Nothing Then Me._gridCheckMarksSelectionTable.SelectAll()
    End Sub

#End Region

#Region "Iconos"

    Private Enum eIconImage
        OK
        Failed
        Pending
    End Enum

    ''' <summary>
    ''' La imagen de la casilla para el estado dado (las mismas de las casillas del diseñador).
    ''' </summary>
    Private Function GetIcon(ByVal Icon As eIconImage) As Image
        Select Case Icon
            Case eIconImage.OK
                Return My.Resources.Resources.Checked16x161
            Case eIconImage.Pending
                Return My.Resources.Resources.Unchecked16x161
            Case Else
                Return My.Resources.Resources.Unchecked16x16
        End Select
    End Function

#End Region

End Class
