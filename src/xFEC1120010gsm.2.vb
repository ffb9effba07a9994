' Prepares a payment-receipt form when it loads. The Load handler shows the form with a wait
' cursor, loads general settings and the payment-method table, and stops with a message if the
' configuration connection or record is missing. It then copies the assigned Pago into the
' editors. It looks up the client by RFC to prefill the ordering account, binds the grid lookups,
' and locks the header fields for an already saved payment. Pago and Monedas must be assigned
' before the form loads. Any exception is shown to the user, and the Finally block restores the
' cursor, sets the event flag and closes the wait form.
Imports LORVAVEX.MINETRA.CoreFoundation.eBook.EntityObjects
Imports LORVAVEX.MINETRA.Satelites.Facturak.Business
Imports LORVAVEX.MINETRA.Satelites.Facturak.EntityObjects.Complementos
Imports LORVAVEX.MINETRA.Satelites.Facturak.EntityObjects

Partial Public Class xFEC1120010gsm
    Inherits LORVAVEX.MINETRA.WinForms.eBookGeneralRibbonForm

    Friend WithEvents lcbTipoCambio As DevExpress.XtraEditors.ButtonEdit
    Friend WithEvents lciTipoCambio As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents lcbMoneda As DevExpress.XtraEditors.ButtonEdit
    Friend WithEvents lciMoneda As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents rseCantidadEdit As DevExpress.XtraEditors.Repository.RepositoryItemSpinEdit
    Friend WithEvents rsePrecioUnitarioEdit As DevExpress.XtraEditors.Repository.RepositoryItemSpinEdit
    Friend WithEvents rseImporteEdit As DevExpress.XtraEditors.Repository.RepositoryItemSpinEdit
    Friend WithEvents lupClaveSubCuenta As DevExpress.XtraEditors.Repository.RepositoryItemLookUpEdit
    Friend WithEvents clmClaveSubCuenta As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents rlkvEfectoComprobanteFiscal As DevExpress.XtraEditors.Repository.RepositoryItemLookUpEdit
    Friend WithEvents lcbCtaBeneficiario As DevExpress.XtraEditors.ButtonEdit
    Friend WithEvents lciCtaBeneficiario As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents lcbCtaOrdenante As DevExpress.XtraEditors.ButtonEdit
    Friend WithEvents lciCtaOrdenante As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents lceNomBanco As DevExpress.XtraEditors.TextEdit
    Friend WithEvents lciNomBanco As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents clmVer As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents btnVer As DevExpress.XtraEditors.Repository.RepositoryItemButtonEdit
    Friend WithEvents ccbUsarPago As DevExpress.XtraEditors.Repository.RepositoryItemCheckEdit
    Private WithEvents SplashScreenManager2 As DevExpress.XtraSplashScreen.SplashScreenManager
    Friend WithEvents clmImporteSaldoInsoluto As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents clmNumeroParcialidad As DevExpress.XtraGrid.Columns.GridColumn

    ''' <summary>
    ''' Payment-method help table used as the grid lookup's source; its second column is the stored
    ''' value and its third column is the text shown.
    ''' </summary>
    Private mMetodoPagoTable As DataTable
    ''' <summary>
    ''' Accounting key of the client found by RFC; it stays unset when no client matches.
    ''' </summary>
    Private gCveCtaContableCliente As String
    Private mRecepcionPagos As CLS_RecepcionPagos
    Private mGeneralConfigInfo As LORVAVEX.MINETRA.CoreFoundation.eBook.EntityObjects.Sinf.CLS_GeneralConfigInfo

    ''' <summary>
    ''' Must be set before Load runs, because every header editor is filled from it; if it is
    ''' Nothing, the first read throws and the catch block reports it.
    ''' </summary>
    Public Property Pago As CLS_Pago
    ''' <summary>
    ''' Currency list bound to the grid's currency lookup, with ClaveMoneda used as both value and
    ''' display text.
    ''' </summary>
    Public Property Monedas As List(Of CLS_CFDIMonedaInfo)

    ''' <summary>
    ''' Optional wait-form manager supplied by the caller; when it is Nothing, all wait-form steps
    ''' are skipped.
    ''' </summary>
    Public Property SplashScreenManager3 As DevExpress.XtraSplashScreen.SplashScreenManager

    Private Sub Difinition() Handles MyBase.Load
        Try
            ' Showing the form and pumping messages first lets the window paint before the slower
            ' loads below.
            Me.Show()
            Application.DoEvents()
            Me.Cursor = Cursors.WaitCursor
            If SplashScreenManager3 IsNot Nothing Then
                If SplashScreenManager3.IsSplashFormVisible = False Then
                    SplashScreenManager2.ShowWaitForm()
                End If
                SplashScreenManager3.SetWaitFormDescription("Preparando Opciones...")
            End If
            Me.gGeneralConfig = Me.GeneraConfigBAL.LoadGeneralConfiguracion
            Me.SetProgramMessage("Cargando Relaciones ...")
            mMetodoPagoTable = (New CLS_CFDIMetodoPagoBAL).GetSimpleHelpTable
            mRecepcionPagos = New CLS_RecepcionPagos() With {.ProgramMessageBarStaticItem = Me.ProgramMessageBarStaticItem}

            ' The connection string is fetched only when it has not already been set, so a value
            ' set earlier is reused.
            If String.IsNullOrEmpty(gSinfConnectionString) Then
                gSinfConnectionString = GetSinfConnectionString()
            End If

            If String.IsNullOrEmpty(gSinfConnectionString) Then
                Throw New Exception("No existe la conexión con el Módulo de Configuración. Comuníquese con Soporte Técnico.")
            End If

            Me.SetProgramMessage("Cargando Configuración ...")
            Dim oGeneralConfigBAL As New LORVAVEX.MINETRA.CoreFoundation.eBook.BusinessLayer.Sinf.CLS_GeneralConfigBAL With {.ConnectionString = gSinfConnectionString}
            mGeneralConfigInfo = oGeneralConfigBAL.GetEntityObject

            ' A missing record or a non-positive Id both count as no configuration; the throw goes
            ' to the catch block, which shows the message.
            If mGeneralConfigInfo Is Nothing OrElse mGeneralConfigInfo.Id <= 0 Then
                Throw New Exception("Configuracion General no encontrada, Módulo de Configuración")
            End If

            lceFechaPago.Text = Me.Pago.FechaPago
            lcbFormaPago.Text = Me.Pago.FormaDePagoP
            lcbMoneda.Text = Me.Pago.MonedaP
            lceTipoCambio.Text = Me.Pago.TipoCambioP
            lcbMoneda_EditValueChanged()
            lceNumOperacion.Text = Me.Pago.NumOperacion
            leeRFCEmisorCtaOrdenante.Text = Me.Pago.RfcEmisorCtaOrd
            lceNomBancoOrdExt.Text = Me.Pago.NomBancoOrdExt
            lceCtaOrdenante.Text = Me.Pago.CtaOrdenante
            lceRFCEmisorCtaBene.Text = Me.Pago.RfcEmisorCtaBen
            lceTipoCadenaPago.Text = Me.Pago.TipoCadPago
            lceCertPago.Text = Me.Pago.CertPago
            lceSelloPago.Text = Me.Pago.CadPago
            lceSelloDigitalPago.Text = Me.Pago.SelloPago
            lceRfcCliente.Text = Me.Pago.RFC

            Dim oClienteBAL As New LORVAVEX.MINETRA.CoreFoundation.eBook.BusinessLayer.DefaultBooks.Client
            Dim oClienteInfo As LORVAVEX.MINETRA.CoreFoundation.eBook.EntityObjects.DefaultBooks.CLS_ClientInfo = oClienteBAL.GetClient(Me.Pago.RFC)

            If oClienteInfo IsNot Nothing Then
                gCveCtaContableCliente = oClienteInfo.CveCtaContable

                ' Short values are left-padded with zeros to ten characters, so "12345" becomes
                ' "0000012345"; values of ten or more characters are kept as they are.
                Dim oCtaOrdenante As String = Rellenar(oClienteInfo.NumCtaPago)

                If oCtaOrdenante.Length < 10 Then
                    oCtaOrdenante = String.Format("{0}{1}", New String("0"c, 10 - oCtaOrdenante.Length), oCtaOrdenante)
                End If

                lceCtaOrdenante.EditValue = oCtaOrdenante
            End If

            lupClaveSubCuenta.DataSource = mMetodoPagoTable
            ' The lookup is bound by column position, so the help table must keep its value and
            ' display columns at indexes 1 and 2.
            lupClaveSubCuenta.ValueMember = mMetodoPagoTable.Columns(1).ColumnName
            lupClaveSubCuenta.DisplayMember = mMetodoPagoTable.Columns(2).ColumnName

            rlkvEfectoComprobanteFiscal.DataSource = Monedas
            rlkvEfectoComprobanteFiscal.ValueMember = "ClaveMoneda"
            rlkvEfectoComprobanteFiscal.DisplayMember = "ClaveMoneda"

            Dim oCuentas As DataTable = mRecepcionPagos.GetCuentasBanco
            ' The beneficiary account is prefilled only when exactly one bank account exists; zero
            ' rows, several rows or a Nothing table leave it empty.
            If oCuentas IsNot Nothing AndAlso oCuentas.Rows.Count = 1 Then
                lcbCtaBeneficiario.EditValue = oCuentas.Rows(0)("NUMCUENTA").ToString.Trim
            End If

            If String.Compare("03", lceRfcCliente.Text, True) = 0 Then
                If String.IsNullOrEmpty(lcbCtaOrdenante.EditValue) Then
                    lcbCtaOrdenante.Properties.ReadOnly = False
                    lceNomBanco.Properties.ReadOnly = False
                End If
            End If

            ' The numeric Id is converted to Boolean, so any nonzero Id counts as a saved payment
            ' and its header fields are disabled; an Id of zero leaves them editable.
            If Me.Pago.Id Then
                lceFechaPago.Enabled = False
                lcbFormaPago.Enabled = False
                lcbMoneda.Enabled = False
                lceTipoCambio.Enabled = False
                lceDocRelacionado.Enabled = False
                lceNumOperacion.Enabled = False
                leeRFCEmisorCtaOrdenante.Enabled = False
                lceNomBancoOrdExt.Enabled = False
                lceCtaOrdenante.Enabled = False
                lceRFCEmisorCtaBene.Enabled = False
                lceCtaBeneficiario.Enabled = False
                lceTipoCadenaPago.Enabled = False
                lceCertPago.Enabled = False
                lceSelloPago.Enabled = False
                lceSelloDigitalPago.Enabled = False
            End If

            FormNameBarStaticItem.Caption = "Complemento de Pago"

            ' The currency handler runs again after the editors are set, this time with the
            ' current currency value.
            lcbMoneda_EditValueChanged(lcbMoneda.EditValue)

            lcbCtaBeneficiario.Text = String.Empty

            ' Exchange rate is fixed for MXN, so its editor is disabled.
            If lcbMoneda.Text = "MXN" Then
                lceTipoCambio.Enabled = False
            End If

            ' Reads the first data row of the invoice grid; when the values match, the document
            ' exchange-rate and currency columns become read-only, and the currency lookup can
            ' still drop down but cannot take focus.
            If grdvFacturas.GetDataRow(0)("Rfc").ToString.Trim = lcbMoneda.Text.ToString.Trim Then
                Me.clmTipoCambioDR.OptionsColumn.AllowEdit = False
                Me.clmTipoCambioDR.OptionsColumn.AllowFocus = False
                Me.clmTipoCambioDR.OptionsColumn.ReadOnly = True

                clmMonedaDR.OptionsColumn.AllowFocus = False
                clmMonedaDR.OptionsColumn.AllowEdit = False
                clmMonedaDR.OptionsColumn.ReadOnly = True

                rlkvEfectoComprobanteFiscal.AllowDropDownWhenReadOnly = DevExpress.Utils.DefaultBoolean.True
                rlkvEfectoComprobanteFiscal.AllowFocused = False
            End If

        Catch ex As Exception
            ' Any failure during loading is reported in an information box instead of being
            ' rethrown, so the form stays open with whatever was filled before the error.
            MessageBox.Show(ex.Message, "Recepcion de Pagos", MessageBoxButtons.OK, MessageBoxIcon.Information)
        Finally
            Me.Cursor = Cursors.Default
            ' Set in Finally so the flag is true after loading, whether or not loading succeeded.
            bEnableEvents = True

            ' The wait form is closed only if the caller's manager exists and is showing.
            If SplashScreenManager3 IsNot Nothing Then
                If SplashScreenManager3.IsSplashFormVisible Then
                    SplashScreenManager3.CloseWaitForm()
                End If
            End If
        End Try
    End Sub
End Class
