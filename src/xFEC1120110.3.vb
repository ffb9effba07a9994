' Prepares a data-entry form when it loads, inside one Load handler. The handler reads
' configuration, resolves and checks a database connection string, and builds a CLS_RecepcionPagos
' helper. It then copies the Pago object into the editors and looks up the client by RFC to get
' its account data. Finally it binds the lookup editors, adjusts editability and grid layout, and
' shows any failure in a message box.
Imports DevExpress.XtraEditors
Imports DevExpress.XtraEditors.Controls
Imports DevExpress.XtraEditors.Repository
Imports DevExpress.XtraGrid.Columns
Imports DevExpress.XtraGrid.Views.Base
Imports DevExpress.XtraLayout
Imports DevExpress.XtraSplashScreen
Imports LORVAVEX.MINETRA.CoreFoundation.eBook.BusinessLayer
Imports LORVAVEX.MINETRA.CoreFoundation.eBook.BusinessLayer.DefaultBooks
Imports LORVAVEX.MINETRA.CoreFoundation.eBook.BusinessLayer.Facturak
Imports LORVAVEX.MINETRA.CoreFoundation.eBook.BusinessLayer.Sinf
Imports LORVAVEX.MINETRA.CoreFoundation.eBook.DevExpress
Imports LORVAVEX.MINETRA.CoreFoundation.eBook.EntityObjects.DefaultBooks
Imports LORVAVEX.MINETRA.CoreFoundation.eBook.EntityObjects.Facturak
Imports LORVAVEX.MINETRA.CoreFoundation.eBook.EntityObjects.Sinf
Imports LORVAVEX.MINETRA.Shared.Logging
Imports LORVAVEX.MINETRA.SharedLibrary
Imports LORVAVEX.MINETRA.WinForms
Imports LORVAVEX.MINETRA.Satelites.Facturak.EntityObjects.Complementos
Imports LORVAVEX.MINETRA.Satelites.Facturak.EntityObjects
Imports LORVAVEX.MINETRA.Satelites.Facturak.Business
Imports DevExpress.Export

Partial Public Class xFEC1120110
  Inherits LORVAVEX.MINETRA.WinForms.eBookGeneralRibbonForm

  Friend WithEvents txtFormaDePago As ButtonEdit
  Friend WithEvents lciFormaDePago As LayoutControlItem
  Friend WithEvents txtMoneda As ButtonEdit
  Friend WithEvents lciMoneda As LayoutControlItem
  Friend WithEvents RepositoryItemSpinEdit1 As RepositoryItemSpinEdit
  Friend WithEvents RepositoryItemSpinEdit2 As RepositoryItemSpinEdit
  Friend WithEvents RepositoryItemSpinEdit3 As RepositoryItemSpinEdit
  Friend WithEvents LookUpEdit_FormaPago As RepositoryItemLookUpEdit
  Friend WithEvents ColFormaDePago As GridColumn
  Friend WithEvents LookUpEdit_Moneda As RepositoryItemLookUpEdit
  Friend WithEvents txtCtaBanco As ButtonEdit
  Friend WithEvents lciCtaBanco As LayoutControlItem
  Friend WithEvents txtBancoCliente As ButtonEdit
  Friend WithEvents lciBancoCliente As LayoutControlItem
  Friend WithEvents txtNombreBancoCliente As TextEdit
  Friend WithEvents lciNombreBancoCliente As LayoutControlItem
  Friend WithEvents ColImporteDLL As GridColumn
  Friend WithEvents ColImporteMXP As GridColumn
  Friend WithEvents ColImporteUSD As GridColumn
  Friend WithEvents ColNoFactura As GridColumn
  Friend WithEvents spnIIGeren As SpinEdit
  Friend WithEvents spnIIOpera As SpinEdit
  Friend WithEvents lcIIOpera As LayoutControlItem
  Friend WithEvents lcIIGeren As LayoutControlItem

  ''' <summary>
  ''' Read only during Load, as the data source of LookUpEdit_Moneda, so callers must assign it
  ''' before the form loads.
  ''' </summary>
  Public Property Monedas As List(Of CLS_CFDIMonedaInfo)

  ''' <summary>
  ''' Filled during Load; its columns 1 and 2 become the lookup's value and display members, so the
  ''' table needs at least three columns.
  ''' </summary>
  Private _TableMetodoDePago As DataTable
  ''' <summary>
  ''' Set from the client's CveCtaContable; Load throws if it is still empty after the client
  ''' lookup.
  ''' </summary>
  Private _GrupoCuentaContableCliente As String

  ''' <summary>
  ''' Created in Load with the form's message bar item, and used here to fetch the bank-account
  ''' table.
  ''' </summary>
  Private _RecepcionPagos As CLS_RecepcionPagos

  ''' <summary>
  ''' Loaded through the SINF connection; Load rejects it when it is Nothing or its Id is zero or
  ''' negative.
  ''' </summary>
  Private _GeneralConfigInfo As LORVAVEX.MINETRA.CoreFoundation.eBook.EntityObjects.Sinf.CLS_GeneralConfigInfo

  Private Sub xFEC1120110_Load(sender As Object, e As EventArgs) Handles MyBase.Load
    Try
      ' Showing the form and pumping messages first lets it paint before the slower loads below.
      Show()
      Application.DoEvents()

      ' The wait cursor is put back in the Finally block, even after a failure.
      Cursor = Cursors.WaitCursor

      gGeneralConfig = GeneraConfigBAL.LoadGeneralConfiguracion

      SetProgramMessage("Cargando datos iniciales...")

      _TableMetodoDePago = New CLS_CFDIMetodoPagoBAL().GetSimpleHelpTable()

      _RecepcionPagos = New CLS_RecepcionPagos With {
        .ProgramMessageBarStaticItem = ProgramMessageBarStaticItem
      }

      ' The connection string is resolved only when the global value is empty, so later loads
      ' reuse it; if it is still empty, the throw ends Load through the Catch.
      If String.IsNullOrEmpty(gSinfConnectionString) Then
        gSinfConnectionString = GetSinfConnectionString()
      End If

      If String.IsNullOrEmpty(gSinfConnectionString) Then
        Throw New Exception("No.se encontro la cadena de conexión a la base de datos SINF")
      End If

      SetProgramMessage("Validando configuración contable contable...")

      Dim gGeneralConfigBAL As New LORVAVEX.MINETRA.CoreFoundation.eBook.BusinessLayer.Sinf.CLS_GeneralConfigBAL With {.ConnectionString = gSinfConnectionString}
      _GeneralConfigInfo = gGeneralConfigBAL.GetEntityObject

      If _GeneralConfigInfo Is Nothing OrElse _GeneralConfigInfo.Id <= 0 Then
        Throw New Exception("No se pudo cargar la configuración contable en el sistema.")
      End If

      txtFechaPago.Text = Pago.FechaPago
      txtFormaDePago.Text = Pago.FormaDePagoP
      txtMoneda.Text = Pago.MonedaP
      txtTipoDeCambio.Text = Pago.TipoCambioP

      ' Called after the currency and exchange-rate editors are filled, so it runs against those
      ' values.
      chkPagoDolares_CheckedChanged()

      txtNumeroOperacion.Text = Pago.NumOperacion
      txtRfcEmisorCtaOrd.Text = Pago.RfcEmisorCtaOrd
      txtNomBcoOrdenante.Text = Pago.NomBancoOrdExt
      txtCtaOrdenante.Text = Pago.CtaOrdenante
      txtRFCCtaBenAbono.Text = Pago.RfcEmisorCtaBen

      txtTipoCadPago.Text = Pago.TipoCadPago
      txtCertPago.Text = Pago.CertPago
      txtCadPago.Text = Pago.CadPago
      txtSelloPago.Text = Pago.SelloPago

      txtRFC.Text = Pago.RFC

      ' If no client is found, the account group stays empty and the check below throws.
      Dim mClient As CLS_ClientInfo = New Client().GetClient(Pago.RFC)

      If mClient IsNot Nothing Then
        _GrupoCuentaContableCliente = mClient.CveCtaContable

        ' Account numbers shorter than 10 characters are left-padded with zeros, for example
        ' "1234" becomes "0000001234"; longer ones are kept as they are. The result replaces the
        ' value copied from Pago earlier.
        Dim pCuentaPago As String = CuentaContable_Quita_Ceros_Izq(mClient.NumCtaPago)

        If pCuentaPago.Length < 10 Then pCuentaPago = New String("0"c, 10 - pCuentaPago.Length) + pCuentaPago

        txtCtaOrdenante.EditValue = pCuentaPago
      End If

      If String.IsNullOrEmpty(_GrupoCuentaContableCliente) Then
        Throw New Exception($"No   se tiene configurado el grupo de cuentas contables para el cliente { Pago.RFC }")
      End If

      LookUpEdit_FormaPago.DataSource = _TableMetodoDePago
      LookUpEdit_FormaPago.ValueMember = _TableMetodoDePago.Columns(1).ColumnName
      LookUpEdit_FormaPago.DisplayMember = _TableMetodoDePago.Columns(2).ColumnName

      LookUpEdit_Moneda.DataSource = Monedas
      LookUpEdit_Moneda.ValueMember = "IdDivisas"
      LookUpEdit_Moneda.DisplayMember = "IdDivisas"

      Dim mTableCuentas As DataTable = _RecepcionPagos.GetCuentasBanco

      ' An account is preselected only when exactly one row comes back; zero rows or several rows
      ' leave the editor empty.
      If mTableCuentas IsNot Nothing AndAlso mTableCuentas.Rows.Count = 1 Then
        txtCtaBanco.EditValue = mTableCuentas.Rows(0)("Num_Cta").ToString().Trim()
      End If

      ' Case-insensitive comparison of the RFC text with "40"; the bank editors are unlocked only
      ' when it matches and no bank value is set yet.
      If String.Compare("40", txtRFC.Text, True) = 0 Then
        If String.IsNullOrEmpty(CStr(txtBancoCliente.EditValue)) Then
          txtBancoCliente.Properties.ReadOnly = False
          txtNombreBancoCliente.Properties.ReadOnly = False
        End If
      End If

      ' A nonzero Id disables every header editor, so only new records can be edited in these
      ' fields.
      If Pago.Id <> 0 Then
        txtFechaPago.Enabled = False
        txtFormaDePago.Enabled = False
        txtMoneda.Enabled = False
        txtTipoDeCambio.Enabled = False
        chkPagoDolares.Enabled = False
        txtNumeroOperacion.Enabled = False
        txtRfcEmisorCtaOrd.Enabled = False
        txtNomBcoOrdenante.Enabled = False
        txtCtaOrdenante.Enabled = False
        txtRFCCtaBenAbono.Enabled = False
        txtCtaBeneficiario.Enabled = False
        txtTipoCadPago.Enabled = False
        txtCertPago.Enabled = False
        txtCadPago.Enabled = False
        txtSelloPago.Enabled = False
      End If

      FormNameBarStaticItem.Caption = Name

      SetTipoCambio(CStr(txtMoneda.EditValue))

      ' For any payment type other than GerOpe, the amount and invoice columns are repositioned
      ' and both spin-edit items are shown.
      If gGeneralConfig.TipoPagoClientes <> LORVAVEX.MINETRA.CoreFoundation.eBook.EntityObjects.Facturak.CLS_GeneralConfigInfo.eTipoClientePago.GerOpe Then
        ColImporteDLL.VisibleIndex = 7
        ColImporteMXP.VisibleIndex = 8
        ColImporteUSD.VisibleIndex = 9
        ColNoFactura.VisibleIndex = 13

        lcIIGeren.ContentVisible = True
        lcIIOpera.ContentVisible = True
      End If

    Catch exception As Exception
      ' Any exception skips the remaining setup steps; the form stays open with whatever was
      ' filled so far.
      MessageBox.Show(exception.Message, Application.CompanyName, MessageBoxButtons.OK, MessageBoxIcon.Information)
    Finally
      Cursor = Cursors.Default
      ' Set in Finally, so the flag is on after Load whether or not setup succeeded.
      bEnableEvents = True
    End Try
  End Sub

End Class
