' Runs when the form loads: it loads the payment data, adds a preset initial payment and its extra
' info to the form's lists, computes that payment's currency totals, and rebuilds the operation
' list from the payments. It then sets up the branch field. With no branch info the field is
' disabled; otherwise blank branch values are filled from the first branch returned. When hybrid
' billing applies to the operations, receipts are reloaded and operation data filled once. A wait
' form covers the work, and errors are shown in a message box.
Imports LORVAVEX.MINETRA.Connectivity
Imports LORVAVEX.MINETRA.Framework
Imports LORVAVEX.MINETRA.Satelites.Facturak.BusinessLayer
Imports LORVAVEX.MINETRA.Satelites.Facturak.BusinessLayer.Complementos
Imports LORVAVEX.MINETRA.Satelites.Facturak.DatabaseEntities
Imports LORVAVEX.MINETRA.Satelites.Facturak.EntityObjects.Complementos
Imports LORVAVEX.MINETRA.WinForms
Imports LORVAVEX.MINETRA.Framework.BlobStorage
Imports LORVAVEX.EVRERA.EntityObjects
Imports LORVAVEX.EVRERA.BusinessLayer
Imports LORVAVEX.EVRERA.BusinessLayer.eFacturasWS
Imports LORVAVEX.MINETRA.Satelites.Facturak.eFacturasWinForms.ComplementosCFDI

Partial Public Class xFEC1130012
    Inherits eBookGeneralRibbonForm
    'PAGOS
    Dim Pagos_PagoList As List(Of LORVAVEX.MINETRA.Satelites.Facturak.EntityObjects.Complementos.CLS_Pago)
    ''' <summary>
    ''' Source of the branch list read during load.
    ''' </summary>
    Dim SuBa_SucursalBAL As CLS_SucursalBAL
    ''' <summary>
    ''' Branch list returned by SuBa_SucursalBAL. Its first entry supplies any blank name, postal
    ''' code, id or auxiliary id of the current branch.
    ''' </summary>
    Dim PF_SucursalInfoList As List(Of CLS_SurcursalInfo)
    ''' <summary>
    ''' Extra info for the initial payment. It is appended to PagoInfoExtra at the same point the
    ''' payment joins Pagos_PagoList, so the two lists grow together.
    ''' </summary>
    Dim InitialPagInfoExtra As String
    'PAGOS
    Dim PF_Auto_FacturacionHibrida As Boolean

    ''' <summary>
    ''' Runs only while bEnableEvents is set. The flag is cleared on entry but set back to True
    ''' straight away and again in Finally, so it ends True on every path.
    ''' </summary>
    Sub InitialPag_MyBase_Load(sender As Object, e As EventArgs) Handles MyBase.Load

        If bEnableEvents Then
            bEnableEvents = False
            Try
                bEnableEvents = True
                If Not SplashScreenManager.IsSplashFormVisible Then SplashScreenManager.ShowWaitForm()
                SplashScreenManager.SetWaitFormDescription(ai.ez(-1451370091))

                Dim Pagos_RecepcionPagosBAL As New LORVAVEX.MINETRA.Satelites.Facturak.BusinessLayer.Complementos.CLS_RecepcionPagosBAL
                Cargar_BAL_Pagos_Vuelos()
                Cargar_PagoList()
                Cargar_RecepcionPagos()

                ' The initial payment must be in the list before its detail, its totals and the
                ' operation list are built from it.
                Pagos_PagoList.Add(InitialPag)

                PagoInfoExtra.Add(InitialPagInfoExtra)

                Cargar_RecepcionPagosDetalle(InitialPag, 1)
                RE_CalcularTotalPorMoneda(InitialPag)
                PagoGridControl.RefreshDataSource()

                ' Cleared after use, so the same payment cannot be appended a second time.
                InitialPag = Nothing
                ' Rebuilt after the payment is added, so the hybrid billing check below sees
                ' operations that include it.
                Auto_OperacionList = ActualizaOperacionList(Auto_OperacionList, Pagos_PagoList)

                If PF_SucursalInfo Is Nothing Then
                    lytMultiplesSucursales.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never
                    IdSucursalTextEdit.Enabled = False
                    IdSucursalTextEdit.Text = ai.ez(-1451472339)
                Else
                    PF_SucursalInfoList = SuBa_SucursalBAL.GetSucursales()
                    If IsNothing(PF_SucursalInfoList) Then Throw New Exception(ai.ez(-1451476048))
                    IdSucursalTextEdit.Text = PF_SucursalInfo.Nombre
                    SucursalIDAux = PF_SucursalInfo.Id
                    If String.IsNullOrEmpty(IdSucursalTextEdit.Text) Then
                        IdSucursalTextEdit.Text = PF_SucursalInfoList(0).Nombre
                    End If
                    If String.IsNullOrEmpty(PF_SucursalInfo.CodigoPostal) Then
                        PF_SucursalInfo.CodigoPostal = PF_SucursalInfoList(0).CodigoPostal
                    End If
                    If String.IsNullOrEmpty(PF_SucursalInfo.Nombre) Then
                        PF_SucursalInfo.Nombre = PF_SucursalInfoList(0).Nombre
                    End If
                    If PF_SucursalInfo.Id <= 0 Then
                        PF_SucursalInfo.Id = PF_SucursalInfoList(0).Id
                    End If
                    If String.IsNullOrEmpty(SucursalIDAux) Then
                        SucursalIDAux = PF_SucursalInfoList(0).Id
                    End If
                End If

                If Auto_FacturacionHibrida(Auto_OperacionList) Then
                    ' The loop exits after its first pass, so its body runs at most once.
                    ' bEnableEvents is held True while receipts reload and operation data is
                    ' filled, then cleared.
                    While Auto_FacturacionHibrida(Auto_OperacionList)
                        bEnableEvents = True
                        If Not SplashScreenManager.IsSplashFormVisible Then SplashScreenManager.ShowWaitForm()
                        SplashScreenManager.SetWaitFormDescription(ai.ez(-1451370091))

                        Cargar_RecepcionPagos()

                        Auto_LlenarDatosOperacion()
                        bEnableEvents = False
                        Exit While
                    End While
                    PF_Auto_FacturacionHibrida = False
                End If

                FormNameBarStaticItem.Caption = Name
                UserNameBarStaticItem.Caption = LORVAVEX.EVRERA.[GLOBAL].CONFIG.Username

            Catch ex As Exception
                ' Any failure in the load ends here and shows the exception message, including a
                ' null branch list, which is thrown explicitly above.
                MessageBox.Show(String.Format(ai.ez(-1451372006), ex.Message))
            Finally
                bEnableEvents = True
                If SplashScreenManager.IsSplashFormVisible Then SplashScreenManager.CloseWaitForm()
            End Try
        End If
    End Sub
End Class
