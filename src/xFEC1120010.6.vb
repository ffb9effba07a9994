' Supports a partial form that edits payment-style documents: it totals outstanding balances in a
' grid into one currency, opens catalog lookups for fiscal regime, payment method, currency,
' branch and cancelled payments, and checks currency setup. The totalling reads each grid row's
' currency and exchange rate against the header currency and rounds the total with the currency's
' decimals. The branch lookup builds a field list, passes it to the generic pick-list loader, then
' resolves the chosen branch through oSucursalBAL. The pick-list loader switches off bEnableEvents
' while it runs, so it does nothing if events are already off.
Imports LORVAVEX.MINETRA.CoreFoundation.eBook.BusinessLayer
Imports LORVAVEX.MINETRA.CoreFoundation.eBook.EntityObjects
Imports LORVAVEX.MINETRA.CoreFoundation.eBook.EntityObjects.Sinf
Imports LORVAVEX.MINETRA.Satelites.Facturak.BusinessLayer
Imports LORVAVEX.MINETRA.Satelites.Facturak.EntityObjects
Imports LORVAVEX.MINETRA.WinForms
Imports LORVAVEX.MINETRA.WinForms.eBook
Imports LORVAVEX.EVRERA

Partial Public Class xFEC1120010
    Inherits eBookGeneralRibbonForm

    ''' <summary>
    ''' Read by SelectCuentaPorPagarValido, so it must be loaded before a currency other than MXN is
    ''' checked.
    ''' </summary>
    Dim moCFDIConfig As CLS_GeneralConfigInfo
    ''' <summary>
    ''' Used by the single-argument LoadPickList to look up the chosen branch, so it must be
    ''' assigned before that runs.
    ''' </summary>
    Dim oSucursalBAL As CLS_SucursalBAL
    Dim oSucursalInfo As CLS_SurcursalInfo

    ''' <summary>
    ''' Adds up each row's outstanding balance converted by its exchange rate and writes the rounded
    ''' sum into TipoCambio. For example, a row of 100 in another currency with rate 20 adds 5, and
    ''' a row of 100 in the header currency adds 100, giving 105.
    ''' </summary>
    Private Sub CalcularTipoCambioCuenta()
        Dim intRow As Integer
        Dim oRow As DataRow
        Dim dblValor As Double = 0
        Dim dblTipoCambio As Double = 0
        Dim intDecimales As Integer = 0

        For intRow = 0 To Me.grvDatos.DataRowCount - 1
            oRow = Me.grvDatos.GetDataRow(intRow)

            ' The comparison ignores case. Each pass overwrites the same column error, so after
            ' the loop the error shown comes from the last row.
            If String.Compare(TipoMoneda.EditValue, grvDatos.GetRowCellValue(intRow, colMoneda), True) <> 0 AndAlso
               String.IsNullOrEmpty(grvDatos.GetRowCellValue(intRow, colTipoCambio)) Then
                grvDatos.SetColumnError(colMoneda, "Falta indicar tipo de cambio para Documentos en Otra Moneda")
            Else
                grvDatos.SetColumnError(colMoneda, String.Empty)
            End If

            ' Rows whose balance is DBNull, empty or zero add nothing.
            If Not IsDBNull(oRow("ImporteSaldoInsoluto")) AndAlso
               Not String.IsNullOrEmpty(oRow("ImporteSaldoInsoluto")) AndAlso
               CDbl(oRow("ImporteSaldoInsoluto")) <> 0 Then

                ' Rate 1 means the balance is added unchanged unless the row has a different
                ' currency with a positive rate.
                dblTipoCambio = 1

                If String.Compare(grvDatos.GetRowCellValue(intRow, colMoneda), TipoMoneda.EditValue, True) <> 0 AndAlso
                   Not String.IsNullOrEmpty(grvDatos.GetRowCellValue(intRow, colTipoCambio)) AndAlso
                   CDbl(grvDatos.GetRowCellValue(intRow, colTipoCambio)) > 0 Then
                    dblTipoCambio = CDbl(grvDatos.GetRowCellValue(intRow, colTipoCambio))
                End If

                dblValor += (Convert.ToDouble(oRow("ImporteSaldoInsoluto")) / dblTipoCambio)
            End If

        Next

        ' Rounds with the decimals of TipoMoneda.Text, while the rows were compared against
        ' TipoMoneda.EditValue.
        intDecimales = Decimales(TipoMoneda.Text)
        TipoCambio.EditValue = Math.Round(dblValor, intDecimales)

    End Sub

    ''' <summary>
    ''' Returns the Decimales of the first entry in Monedas whose Clave equals the given key, or 2
    ''' when no entry matches.
    ''' </summary>
    Public Function Decimales(Moneda As String) As Integer
        'CLAVE DE LA MONEDA DE REFERENCIA
        Dim vDecimales As Integer = 2
        Dim BuscarMoneda As New CLS_CFDIMonedaInfo
        BuscarMoneda = Monedas.Where(Function(item) item.Clave = Moneda).FirstOrDefault
        If (BuscarMoneda IsNot Nothing) Then
            vDecimales = BuscarMoneda.Decimales
        End If
        Return vDecimales
    End Function

    ''' <summary>
    ''' Opens the branch pick list on a control and keeps the Tag value taken before the lookup. It
    ''' sets SucursalIDAux when the selected value resolves to a branch, then puts the Tag value
    ''' back into EditValue. Objects that are not controls are ignored.
    ''' </summary>
    Private Sub LoadPickList(ByVal pCtls As Object)
        If TypeOf pCtls Is Control Then
            Dim vCtrl As Control = CType(pCtls, Control)
            Dim vValue As String = vCtrl.Tag  'Referencia Pick list

            Call LoadPickList(pCtls, "CatRegimenFiscal", GetLookupFieldCollectionGrlParaCliSucB())
            If pCtls.EditValue.ToString <> "System.Windows.Forms.ToolStripComboBox" Then
                If (Not String.IsNullOrEmpty(pCtls.EditValue.ToString)) Then
                    ' CInt throws if the selected value is not numeric.
                    oSucursalInfo = oSucursalBAL.GetSucursal(CInt(pCtls.EditValue.ToString))
                    If oSucursalInfo IsNot Nothing Then
                        SucursalIDAux = oSucursalInfo.Id
                    End If
                End If

                pCtls.EditValue = vValue
            End If
        End If
    End Sub

    ''' <summary>
    ''' Every field has BaseField 1, so all four pass the base-field filter in LoadPickList. Their
    ''' order decides which one becomes Field1 through Field4 of the lookup.
    ''' </summary>
    Private Function GetLookupFieldCollectionGrlParaCliSucB() As CLS_Template_Field_Collection
        Try
            Dim oRetorno As New CLS_Template_Field_Collection
            Dim oMyField As New CLS_Template_Fields

            oMyField.FieldName = "CliSucId"
            oMyField.Description = "Sucursales de la empresa"
            oMyField.BaseField = 1
            oRetorno.Add(oMyField)

            oMyField = New CLS_Template_Fields
            oMyField.FieldName = "FacLugarExpedicion"
            oMyField.Description = "FacLugarExpedicion"
            oMyField.BaseField = 1
            oRetorno.Add(oMyField)

            oMyField = New CLS_Template_Fields
            oMyField.FieldName = "RegimenFiscal"
            oMyField.Description = "Descripcion"
            oMyField.BaseField = 1
            oRetorno.Add(oMyField)

            oMyField = New CLS_Template_Fields
            oMyField.FieldName = "Serie"
            oMyField.Description = "Serie"
            oMyField.BaseField = 1
            oRetorno.Add(oMyField)

            Return oRetorno

        Catch ex As Exception
            ' Rethrows any failure with a prefixed message, which keeps only the inner message.
            Throw New Exception(String.Format("Error al recuperar el objeto de Ayuda GetLookupFieldCollectionGrlParaCliSucB {0}", ex.Message))
        End Try
    End Function

    ''' <summary>
    ''' Shows the fiscal regime catalog and copies the chosen RegimenFiscal key into
    ''' txtRegimenFiscal. It does this only when a row comes back.
    ''' </summary>
    Private Sub AyudaRegimenFiscal()
        Dim oValorSel As Object
        oValorSel = Funciones.ayudaF4x_((New CLS_BookDataset("CatRegimenFiscal")).HeaderTable, String.Empty, "Regimenes Fiscales", "RegimenFiscal", "Descripcion", "", "", String.Empty, String.Empty, String.Empty, String.Empty)

        If oValorSel IsNot Nothing Then
            txtRegimenFiscal.Text = oValorSel("RegimenFiscal")
        End If
    End Sub

    ''' <summary>
    ''' Builds a lookup definition for the named entity's header table and runs it on the control.
    ''' Events stay off for the whole run so that handlers are not triggered by the lookup itself.
    ''' </summary>
    Private Sub LoadPickList(ByVal pCtls As Object, ByVal pListEntityName As String, ByVal pColHelp As CLS_Template_Field_Collection)
        Dim oHELPF4X As CLS_TabEstInfo
        Dim Field As CLS_Template_Fields
        Dim sCriteria As String
        Dim colHelp As CLS_Template_Field_Collection

        colHelp = New CLS_Template_Field_Collection
        sCriteria = String.Empty

        If Me.bEnableEvents Then
            Try
                'Comentando evento para evitar problemas con Lookups limpios.
                Me.bEnableEvents = False
                Me.Cursor = Cursors.WaitCursor

                Dim oHELPBOOK As CLS_TabEstInfo

                'Instancio un eBook con la definicion actual del eBook 
                Dim eBookA As String = (New CLS_Book).GetBook(pListEntityName).HeaderTableName

                oHELPBOOK = New CLS_TabEstInfo
                ' Both variables refer to the same object, so the fields set through oHELPF4X are
                ' the ones passed on as oHELPBOOK.
                oHELPF4X = oHELPBOOK

                oHELPF4X.Description = "LoadPickList"
                oHELPF4X.TableName = eBookA

                If Not pColHelp Is Nothing AndAlso pColHelp.Count > 0 Then
                    colHelp = CLS_Template_Field_Collection.getBaseFields(pColHelp) 'Filtro sólo los campos que tienen definidos el BaseField=1
                    If Not colHelp Is Nothing AndAlso colHelp.Count > 0 Then
                        Dim vTop As Integer = 0
                        ' Nothing entries are skipped without using up a slot. Only the first six
                        ' fields get a column, and any beyond that are ignored by the Select.
                        For Each Field In colHelp
                            If Field Is Nothing Then Continue For
                            Select Case vTop
                                Case 0
                                    oHELPF4X.Field1 = Field.FieldName
                                    oHELPF4X.Header1 = Field.Description
                                Case 1
                                    oHELPF4X.Field2 = Field.FieldName
                                    oHELPF4X.Header2 = Field.Description
                                Case 2
                                    oHELPF4X.Field3 = Field.FieldName
                                    oHELPF4X.Header3 = Field.Description
                                Case 3
                                    oHELPF4X.Field4 = Field.FieldName
                                    oHELPF4X.Header4 = Field.Description
                                Case 4
                                    oHELPF4X.Field5 = Field.FieldName
                                    oHELPF4X.Header5 = Field.Description
                                Case 5
                                    oHELPF4X.Field6 = Field.FieldName
                                    oHELPF4X.Header6 = Field.Description
                            End Select
                            vTop += 1
                        Next
                    End If
                End If

                ' The predefined filter is wrapped in parentheses so the conditions appended next
                ' combine with it as one term.
                sCriteria = IIf(PredefinedFilter.Trim <> String.Empty, "(" & PredefinedFilter & ")", String.Empty)

                ' A user without permission 0 but with permission 8 sees only rows they created,
                ' with apostrophes in the login doubled for the literal. Everyone else gets the
                ' always-true 2=2, which keeps the criteria the same shape.
                If Not [GLOBAL].gUsuario.Permisos(0) AndAlso [GLOBAL].gUsuario.Permisos(8) Then
                    sCriteria &= " AND (CreationUser = '" & Replace([GLOBAL].gUsuario.Login, "'", "''") & "')"
                Else
                    sCriteria &= " AND 2=2"
                End If

                Call New CLS_PERFORMHELP(pCtls, oHELPBOOK, False, sCriteria, 0).PerformHelp()

                ' When a value was picked, events are switched on just for the tab move, so the
                ' next control's handlers run. They are switched off again before Finally restores
                ' them.
                If pCtls.Text.Trim <> String.Empty Then
                    Me.bEnableEvents = True
                    Me.ProcessTabKey(True)
                    Me.bEnableEvents = False
                End If

                oHELPF4X = Nothing


                ' The Finally block still runs after this Return, resetting the cursor and
                ' bEnableEvents to True.
                Return
            Catch ex As Exception
                Throw New Exception(String.Format("Al cargar el Pick List {0}", ex.Message))
            Finally
                Me.Cursor = Cursors.Default
                Me.bEnableEvents = True
            End Try
        End If

    End Sub

    ''' <summary>
    ''' Shows the payment form catalog and puts the chosen Clave into MetodoPago when a row comes
    ''' back.
    ''' </summary>
    Private Sub AyudaMetodoPago()
        Dim oValorSel As Object
        oValorSel = Funciones.ayudaF4x_((New CLS_BookDataset("CatFormaPago")).HeaderTable, String.Empty, "Metodos de Pago", "Clave", "Clave", "Descripcion", "Descripcion", String.Empty, String.Empty, String.Empty, String.Empty)
        If oValorSel IsNot Nothing Then
            MetodoPago.Text = oValorSel("Clave")
        End If
    End Sub

    ''' <summary>
    ''' Shows the currency catalog and puts the chosen Clave into TipoMoneda when a row comes back.
    ''' </summary>
    Private Sub AyudaMoneda()
        Dim oValorSel As Object
        oValorSel = Funciones.ayudaF4x_((New CLS_BookDataset("CatMoneda")).HeaderTable, String.Empty, "Monedas", "Clave", "Clave", "Descripcion", "Descripcion", String.Empty, String.Empty, String.Empty, String.Empty)
        If oValorSel IsNot Nothing Then
            TipoMoneda.Text = oValorSel("Clave")
        End If
    End Sub


    ''' <summary>
    ''' Keeps only the characters found in the allowed list and drops every other one without
    ''' replacing it. For example, "José€" becomes "José". A null or empty input returns an empty
    ''' string.
    ''' </summary>
    Private Function ObtenerSoloCaracteresValidosSAT(vNombre As String) As String

        Dim CaracteresValidosSAT As String
        CaracteresValidosSAT = "püÜ()áéíóúÁÉÍÓÚ?!@#$%&*_+-=¿º°|<>~:;,. ""[]/{}0123456789abcdefghijklmnopqrstuvwxyzñABCDEFGHIJKLMNOPQRSTUVWXYZ"

        Dim Caracter As Char
        Dim Nombre As String
        Nombre = String.Empty

        If Not String.IsNullOrEmpty(vNombre) Then
            For Each Caracter In vNombre.ToCharArray
                If CaracteresValidosSAT.Contains(Caracter) Then
                    Nombre = Nombre & Caracter
                End If
            Next
        End If

        Return Nombre
    End Function

    ''' <summary>
    ''' Looks up help definitions described as "ADMC" and runs the first one on the given object.
    ''' Nothing happens when none is found.
    ''' </summary>
    Private Sub LoadAyudaDetail(o As Object)
        Dim arrListResultado As List(Of CLS_TabEstInfo) = (New LORVAVEX.MINETRA.CoreFoundation.eBook.BusinessLayer.CLS_HELP).FindBy(New CLS_TabEstInfo With {.Description = "ADMC"})

        If Not arrListResultado Is Nothing AndAlso arrListResultado.Count > 0 Then
            Call New CLS_PERFORMHELP(o, arrListResultado(0), False, String.Empty, 0).PerformHelp()
        End If

    End Sub

    ''' <summary>
    ''' Either returns True or throws. A currency other than MXN, compared without regard to case,
    ''' needs both the exchange gain and loss accounts configured. An empty currency passes.
    ''' </summary>
    Private Function SelectCuentaPorPagarValido(vMoneda As String) As Boolean

        If Not String.IsNullOrEmpty(vMoneda) Then

            If String.Compare(vMoneda, "MXN", True) <> 0 Then

                If (String.IsNullOrEmpty(moCFDIConfig.CveCtaUtilidadUSD)) Then
                    Throw New Exception("Es necesario configurar en la Pantalla Preferencias del eBook una ""Cuenta de utilidad cambiaria"" para poder usar otra moneda que no sea M.N.(pesos).")
                End If

                If (String.IsNullOrEmpty(moCFDIConfig.CveCtaPerdidaUSD)) Then
                    Throw New Exception("Es necesario configurar en la Pantalla Preferencias del eBook una ""Cuenta de Pérdida cambiaria"" para poder usar otra moneda que no sea M.N.(pesos).")
                End If

            End If

        End If

        Return True
    End Function
    ''' <summary>
    ''' Lists the cancelled payments for the current Cliente. On a selection it stores the UUID in
    ''' both CFDIComprobanteElectronico and UUIDRelacionado and sets MotivoCancelacion to the fixed
    ''' code "01".
    ''' </summary>
    Private Sub AyudaPagosCancelados()
        Dim oValorSel = Funciones.ayudaF4x_((New CLS_ComprobanteDAO).GetAyudaPagosCancelados(Cliente.EditValue), String.Empty, "Pagos Cancelados", "UUID", "UUID", "FechaTimbrado", "FolioFiscal", "FechaPago", "ImportePagado", "ImporteSaldoInsoluto", "ImporteSaldoInsoluto")
        If oValorSel IsNot Nothing Then
            CFDIComprobanteElectronico.EditValue = oValorSel("UUID")
            UUIDRelacionado = oValorSel("UUID").ToString
            MotivoCancelacion.EditValue = "01"
        End If
    End Sub
End Class
