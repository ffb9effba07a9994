' Holds the save and load steps of a configuration form for electronic document settings. The
' chosen CFD version, the production flag and the tax regime go through m_GeneralConfigInfo to
' m_GeneralConfigBAL, and the same version decides which groups of the form are shown.
' m_SaveConsecutivos adds a branch row to the CFED book only when none exists yet for the current
' document number. m_SaveCertificate passes key, certificate and password to ctrlCertificado only
' once a password has been processed. Committing the series page either offers the version 3.3
' catalog download and activates the series, or loads the regime catalog.
Imports DevExpress.XtraEditors
Imports DevExpress.XtraEditors.Controls

Imports LORVAVEX.MINETRA.CoreFoundation
Imports LORVAVEX.MINETRA.CoreFoundation.eBook
Imports LORVAVEX.MINETRA.CoreFoundation.eBook.BusinessLayer
Imports LORVAVEX.MINETRA.WinForms
Imports LORVAVEX.MINETRA.CoreFoundation.eBook.EntityObjects
Imports LORVAVEX.MINETRA.Satelites.Facturak.EntityObjects
Imports LORVAVEX.MINETRA.Satelites.Facturak.BusinessLayer
Imports LORVAVEX.MINETRA.CoreFoundation.eBook.EntityObjects.Facturak


Partial Public Class xFEC790010
    Inherits eBookGeneralRibbonForm

#Region " Members "

    ''' <summary>
    ''' Must be assigned before m_Save runs, because its properties are written there and it is then
    ''' passed to m_GeneralConfigBAL.Save.
    ''' </summary>
    Dim m_GeneralConfigInfo As CLS_GeneralConfigInfo
    Dim m_GeneralConfigBAL As CLS_GeneralConfigBAL
    ''' <summary>
    ''' Gate for m_SaveCertificate: while False, no certificate is saved.
    ''' </summary>
    Dim m_PasswordProcessed As Boolean

#End Region

#Region " Methods "

    ''' <summary>
    ''' Saves the general control first, then adds a CFED book row only when no row matches the
    ''' current document number.
    ''' </summary>
    Private Sub m_SaveConsecutivos()
        m_ctrlGenerales.Save()
        Dim l_SucursalBAL As New CLS_SucursalBAL
        Dim l_SucursalRow As DataRow

        Dim l_BookBAL As New CLS_Book
        Dim l_IdBook As Integer = l_BookBAL.GetId("CFED")

        Dim l_DocumentNumber As Integer = l_SucursalBAL.GetDocumentNumber()

        ' For document number 3 the filter is "SUCU_UN = 3 ".
        Dim l_FilterExpression As String = String.Format("SUCU_UN = {0} ", l_DocumentNumber)

        Dim l_BookDataset As New CLS_BookDataset(l_IdBook, l_FilterExpression)

        ' An existing matching row is left unchanged, and nothing is written to the book.
        If l_BookDataset.HeaderTable.Rows.Count <= 0 Then
            l_SucursalRow = l_BookDataset.HeaderTable.NewRow

            l_SucursalRow.BeginEdit()

            ' Every copied field comes from the first header row of m_ctrlGenerales, so that table
            ' must hold at least one row or this indexing throws.
            l_SucursalRow.Item("CODIGO") = Me.m_ctrlGenerales.BookDataset.HeaderTable.Rows(0).Item("CODIGO")
            l_SucursalRow.Item("SUCU_UN") = Me.m_ctrlGenerales.BookDataset.HeaderTable.Rows(0).Item("SUCU_UN")
            l_SucursalRow.Item("SUCU_NM") = Me.m_ctrlGenerales.BookDataset.HeaderTable.Rows(0).Item("SUCU_NM")
            ' SUCU_CO is written blank and CONMUTADOR is set to the fixed text "SERIE"; neither is
            ' copied from the general row.
            l_SucursalRow.Item("SUCU_CO") = String.Empty
            l_SucursalRow.Item("CALLE_DEL") = Me.m_ctrlGenerales.BookDataset.HeaderTable.Rows(0).Item("CALLE_DEL")
            l_SucursalRow.Item("NUMERO") = Me.m_ctrlGenerales.BookDataset.HeaderTable.Rows(0).Item("NUMERO")
            l_SucursalRow.Item("LETRA") = Me.m_ctrlGenerales.BookDataset.HeaderTable.Rows(0).Item("LETRA")
            l_SucursalRow.Item("TIPO") = Me.m_ctrlGenerales.BookDataset.HeaderTable.Rows(0).Item("TIPO")
            l_SucursalRow.Item("TELS") = Me.m_ctrlGenerales.BookDataset.HeaderTable.Rows(0).Item("TELS")
            l_SucursalRow.Item("FAXS") = Me.m_ctrlGenerales.BookDataset.HeaderTable.Rows(0).Item("FAXS")
            l_SucursalRow.Item("CONMUTADOR") = "SERIE"
            l_SucursalRow.Item("NEXTEL") = Me.m_ctrlGenerales.BookDataset.HeaderTable.Rows(0).Item("NEXTEL")
            l_SucursalRow.Item("CONTACTO") = Me.m_ctrlGenerales.BookDataset.HeaderTable.Rows(0).Item("CONTACTO")
            l_SucursalRow.Item("CARGO") = Me.m_ctrlGenerales.BookDataset.HeaderTable.Rows(0).Item("CARGO")
            l_SucursalRow.Item("MERIDIANO") = Me.m_ctrlGenerales.BookDataset.HeaderTable.Rows(0).Item("MERIDIANO")

            l_SucursalRow.EndEdit()

            l_BookDataset.HeaderTable.Rows.Add(l_SucursalRow)

            l_BookDataset.Update()

        End If

        ' Clears the program message whether or not a row was added.
        SetProgramMessage(String.Empty)

    End Sub

    ''' <summary>
    ''' Any exception is shown in an information box and is not rethrown, so the caller carries on
    ''' as if the save had finished.
    ''' </summary>
    Private Sub m_Save()

        Try

            With m_GeneralConfigInfo
                ' Stores the combo's selected index as the version, so the order of the combo
                ' items must match the enum values.
                .CFDVersion = cmbCFDVersion.SelectedIndex
                .CFDIEnProduccion = chkCFDIEnProduccion.Checked
                .RegimenFiscal = tbxRegimenFiscal.Text
            End With


            ' Version 3.3 hides the older fiscal data and certificate groups and shows the 3.3
            ' groups; any other version does the reverse. The layout changes before the save, even
            ' if the save then fails.
            xtraGrnDatosFiscales.Visible = m_GeneralConfigInfo.CFDVersion <> CLS_GeneralConfigInfo.eCFDVersion.Version_3_3
            xtraGrnCertificado.Visible = m_GeneralConfigInfo.CFDVersion <> CLS_GeneralConfigInfo.eCFDVersion.Version_3_3
            grpRegimenFis.Visible = m_GeneralConfigInfo.CFDVersion = CLS_GeneralConfigInfo.eCFDVersion.Version_3_3

            xtraGrnCertificado33.Visible = m_GeneralConfigInfo.CFDVersion = CLS_GeneralConfigInfo.eCFDVersion.Version_3_3
            grpDatosFiscales33.Visible = m_GeneralConfigInfo.CFDVersion = CLS_GeneralConfigInfo.eCFDVersion.Version_3_3

            m_GeneralConfigBAL.Save(m_GeneralConfigInfo)

        Catch ex As Exception

            MessageBox.Show(ex.Message, "ATENCIÓN", MessageBoxButtons.OK, MessageBoxIcon.Information)

        End Try

    End Sub

    Private Sub m_SaveCertificate()

        If Not m_PasswordProcessed Then
            Exit Sub
        End If

        Dim l_Request As New CLS_CertificadoInfo

        l_Request.KeyFile = Me.ctrlArchivoCertificado.TbxArchivoKey.Text
        l_Request.CetificateFile = Me.ctrlArchivoCertificado.TbxArchivoCertificado.Text
        l_Request.Password = Me.ctrlArchivoCertificado.TbxPassword.Text

        ' Turns off the control's messages before saving and does not turn them back on.
        Me.ctrlCertificado.AllowMessages = False

        Me.ctrlCertificado.SaveCertificates(l_Request)

    End Sub

    Private Sub m_ActivarFolioSerie()
        ctrlFoliosControl.ActivateFolioSerie(ctrlSeries.SerieInfo)
    End Sub

    Private Sub m_LoadFoliosControl()
        Dim l_FoliosControlBAL As New CLS_FoliosControlBAL
        Dim l_FoliosControlInfo As New CLS_FoliosControlInfo

        l_FoliosControlInfo = l_FoliosControlBAL.GetEntityObject()

        tbxFoliosComprados.Text = l_FoliosControlInfo.FoliosComprados.ToString("")
        tbxFoliosConsumidos.Text = l_FoliosControlInfo.FolioConsumidos.ToString("")
        ' Available folios are purchased minus consumed, so 500 purchased and 120 consumed shows
        ' 380; this goes negative if more are consumed than purchased.
        tbxFoliosDisponibles.Text = (l_FoliosControlInfo.FoliosComprados - l_FoliosControlInfo.FolioConsumidos).ToString("")

        grdFolios.DataSource = l_FoliosControlInfo.Folios

        colFechaFolio.DisplayFormat.FormatType = DevExpress.Utils.FormatType.DateTime
        colFechaFolio.DisplayFormat.FormatString = ""
    End Sub

    Private Sub m_DescargarCatalogoCfdi33()
        Dim cfdiMaster As New Business.CLS_CFDIMaster
        cfdiMaster.DescargarCatalogosCfdi33(Me)
    End Sub

    Private Sub m_CargarCatalogoCfdi33()
        Dim cfdiRegimenFiscal As New Business.CLS_CFDIRegimenFiscalBAL
        cfdiRegimenFiscal.GetData()
    End Sub

    Private Sub m_LoadControlStatus(sender As Object, e As EventArgs) Handles xWPgAgregarSerie.PageCommit

        ' Compares the combo's edit value with the enum member's name as text, unlike m_Save,
        ' which uses the index.
        If ctrlSeries.SelectedPage.Name = "xTabSeries" AndAlso cmbCFDVersion.EditValue = CLS_GeneralConfigInfo.eCFDVersion.Version_3_3.ToString Then
            If MessageBox.Show("Descargar el catálogo de C.F.D.I. 3.3 ... ¿ Desea descargar el catálogo ?",
                           "Atención",
                           MessageBoxButtons.YesNo,
                           MessageBoxIcon.Question) = DialogResult.Yes Then
                Me.m_DescargarCatalogoCfdi33()
            End If
            ' The series is activated whether the user answered Yes or No.
            m_ActivarFolioSerie()
        ElseIf cmbCFDVersion.EditValue = CLS_GeneralConfigInfo.eCFDVersion.Version_3_3.ToString Then
            Me.m_CargarCatalogoCfdi33()
        End If

    End Sub

#End Region

End Class
