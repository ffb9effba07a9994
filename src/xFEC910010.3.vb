' Gives the form's button editors one shared lookup behaviour. When the button inside an editor is
' pressed, its handler builds a new book dataset and passes that dataset's HeaderTable to
' LORVAVEX.PROCNASA.Funciones.ayudaF4x_. If the call returns a result, the handler copies one
' field of it into that same editor's Text. Each handler touches only its own editor, so the
' handlers share no state and can fire in any order. The CARATULAS handlers use the CODIGO field,
' the postal-code handlers name their dataset through cceCodigosPostales, and the rest pass empty
' strings throughout.
Partial Public Class xFEC910010
    Inherits LORVAVEX.MINETRA.WinForms.eBookGeneralRibbonForm

#Region "Helper Procedures"
    ''' <summary>
    ''' A new CARATULAS dataset is built on every click, and the lookup receives CODIGO as both its
    ''' third and fourth arguments, with every other string argument empty.
    ''' </summary>
    Private Sub Capture1_(ByVal e As System.Object, ByVal g As DevExpress.XtraEditors.Controls.ButtonPressedEventArgs) Handles CTIPODIR.ButtonClick
        Dim x = LORVAVEX.PROCNASA.Funciones.ayudaF4x_(New LORVAVEX.MINETRA.CoreFoundation.eBook.BusinessLayer.CLS_BookDataset(LORVAVEX.PROCNASA.Tabla.Nombre.CARATULAS).HeaderTable, "", LORVAVEX.PROCNASA.Caratula.Campo.CODIGO, LORVAVEX.PROCNASA.Caratula.Campo.CODIGO, "", "", "", "", "", "", "")
        ' A Nothing result returns early, so CTIPODIR.Text keeps whatever it held before the
        ' click.
        If x Is Nothing Then Exit Sub
        ' The value is read by the same CODIGO key that was given to the lookup as its third and
        ' fourth arguments.
        Me.CTIPODIR.Text = x(LORVAVEX.PROCNASA.Caratula.Campo.CODIGO)
    End Sub

#End Region

#Region "Facturador.CPOZIP"
    ''' <summary>
    ''' This handler is bound to CPOZIP.LostFocus but has an empty body, so leaving the editor runs
    ''' no code from this class.
    ''' </summary>
    Private Sub FacturadorCOZIP_CtrlLostFocus(ByVal e As System.Object, ByVal g As System.EventArgs) Handles CPOZIP.LostFocus
    End Sub
#Region "H15.Mod"
    ''' <summary>
    ''' It is declared with System.EventArgs rather than ButtonPressedEventArgs. VB's relaxed
    ''' delegate conversion still lets it handle ButtonClick, and neither argument is read.
    ''' </summary>
    Private Sub FacturadorCOZIP_CtrlButtonClick(ByVal e As System.Object, _
                                                ByVal g As System.EventArgs) Handles CPOZIP.ButtonClick
        ' This is the same CARATULAS lookup as Capture1_, so CPOZIP receives a CODIGO value from
        ' that table, not from the postal-code book used by the CCODPOSTAL editors.
        Dim x = LORVAVEX.PROCNASA.Funciones.ayudaF4x_(New LORVAVEX.MINETRA.CoreFoundation.eBook.BusinessLayer.CLS_BookDataset(LORVAVEX.PROCNASA.Tabla.Nombre.CARATULAS).HeaderTable, "", LORVAVEX.PROCNASA.Caratula.Campo.CODIGO, LORVAVEX.PROCNASA.Caratula.Campo.CODIGO, "", "", "", "", "", "", "")
        If x Is Nothing Then Exit Sub
        Me.CPOZIP.Text = x(LORVAVEX.PROCNASA.Caratula.Campo.CODIGO)
    End Sub
#End Region
#End Region

#Region "Facturador.CMUNDIR"
    ''' <summary>
    ''' It has no Handles clause, so this declaration attaches it to no event, and its body is
    ''' empty.
    ''' </summary>
    Private Sub FacturadorCODIR_Ctrl1LostFocus(ByVal e As System.Object, ByVal g As DevExpress.XtraEditors.Controls.ButtonPressedEventArgs)
    End Sub
#Region "H15.Mod"
    ''' <summary>
    ''' CMUNDIR follows the CTIPODIR pattern exactly: CARATULAS header table, CODIGO in and CODIGO
    ''' read back.
    ''' </summary>
    Private Sub FacturadorCODIR_Ctrl1ButtonClick(ByVal e As System.Object, _
                                                ByVal g As DevExpress.XtraEditors.Controls.ButtonPressedEventArgs) Handles CMUNDIR.ButtonClick
        Dim x = LORVAVEX.PROCNASA.Funciones.ayudaF4x_(New LORVAVEX.MINETRA.CoreFoundation.eBook.BusinessLayer.CLS_BookDataset(LORVAVEX.PROCNASA.Tabla.Nombre.CARATULAS).HeaderTable, "", LORVAVEX.PROCNASA.Caratula.Campo.CODIGO, LORVAVEX.PROCNASA.Caratula.Campo.CODIGO, "", "", "", "", "", "", "")
        If x Is Nothing Then Exit Sub
        Me.CMUNDIR.Text = x(LORVAVEX.PROCNASA.Caratula.Campo.CODIGO)
    End Sub
#End Region
#End Region
#Region "CPAISDIR"
    ''' <summary>
    ''' This handler is bound to CPAISDIR.LostFocus with an empty body, so focus changes run no code
    ''' here.
    ''' </summary>
    Private Sub FacturadorCODIR_Ctrl2LostFocus(ByVal e As System.Object, ByVal g As System.EventArgs) Handles CPAISDIR.LostFocus
    End Sub
#Region "H15.Mod"
    ''' <summary>
    ''' From here on, the handlers pass empty strings for the dataset name, the field arguments and
    ''' the result key, in place of the CARATULAS and CODIGO values used above.
    ''' </summary>
    Private Sub FacturadorCODIR_Ctrl2ButtonClick(ByVal e As System.Object, _
                                                ByVal g As DevExpress.XtraEditors.Controls.ButtonPressedEventArgs) Handles CPAISDIR.ButtonClick
        Dim x = LORVAVEX.PROCNASA.Funciones.ayudaF4x_(New LORVAVEX.MINETRA.CoreFoundation.eBook.BusinessLayer.CLS_BookDataset("").HeaderTable, "", "", "", "", "", "", "", "", "", "")
        If x Is Nothing Then Exit Sub
        ' The result is indexed with the same empty key that was passed to the lookup, in the same
        ' way the CARATULAS handlers read back CODIGO.
        Me.CPAISDIR.Text = x("")
    End Sub
#End Region
#End Region
#Region "CESTADIR"
    Private Sub FacturadorCODIR_Ctrl3LostFocus(ByVal e As System.Object, ByVal g As System.EventArgs) Handles CESTADIR.LostFocus
    End Sub
#Region "H15.Mod"
    ''' <summary>
    ''' CESTADIR uses the empty-string lookup, and a Nothing result again leaves its text unchanged.
    ''' </summary>
    Private Sub FacturadorCODIR_Ctrl3ButtonClick(ByVal e As System.Object, ByVal g As System.EventArgs) Handles CESTADIR.ButtonClick
        Dim x = LORVAVEX.PROCNASA.Funciones.ayudaF4x_(New LORVAVEX.MINETRA.CoreFoundation.eBook.BusinessLayer.CLS_BookDataset("").HeaderTable, "", "", "", "", "", "", "", "", "", "")
        If x Is Nothing Then Exit Sub
        Me.CESTADIR.Text = x("")
    End Sub
#End Region
#End Region

#Region "FacturadorCCAL2"
    ''' <summary>
    ''' It has no Handles clause, so nothing in this class calls it.
    ''' </summary>
    Private Sub FacturadorCNOEXT2_LostFocus(ByVal e As Object, ByVal g As DevExpress.XtraEditors.Controls.ButtonPressedEventArgs)
    End Sub

    ''' <summary>
    ''' Capture2_ serves the CCALLE2 editor, even though the region and the empty method above it
    ''' carry other names.
    ''' </summary>
    Private Sub Capture2_(ByVal e As System.Object, ByVal g As System.EventArgs) Handles CCALLE2.ButtonClick
        Dim x = LORVAVEX.PROCNASA.Funciones.ayudaF4x_(New LORVAVEX.MINETRA.CoreFoundation.eBook.BusinessLayer.CLS_BookDataset("").HeaderTable, "", "", "", "", "", "", "", "", "", "")
        If x Is Nothing Then Exit Sub
        Me.CCALLE2.Text = x("")
    End Sub

#End Region

#Region "FacturadorCOI2"
    ''' <summary>
    ''' It has no Handles clause and an empty body.
    ''' </summary>
    Private Sub FacturadorCCAL2_Ctrl1LostFocus(ByVal e As Object, ByVal g As DevExpress.XtraEditors.Controls.ButtonPressedEventArgs)
    End Sub

    ''' <summary>
    ''' Capture3_ serves CNOINT2 and follows the same empty-string pattern as Capture2_.
    ''' </summary>
    Private Sub Capture3_(ByVal e As System.Object, ByVal g As System.EventArgs) Handles CNOINT2.ButtonClick
        Dim x = LORVAVEX.PROCNASA.Funciones.ayudaF4x_(New LORVAVEX.MINETRA.CoreFoundation.eBook.BusinessLayer.CLS_BookDataset("").HeaderTable, "", "", "", "", "", "", "", "", "", "")
        If x Is Nothing Then Exit Sub
        Me.CNOINT2.Text = x("")
    End Sub

#End Region


#Region "FacturadorCCLC2"
    Private Sub FacturadorCCAL2_Ctrl3LostFocus(ByVal e As Object, ByVal g As DevExpress.XtraEditors.Controls.ButtonPressedEventArgs)
    End Sub
#Region "H15.Mod"
    ''' <summary>
    ''' Despite its CCAL2 name, this method handles CCOLONIA2.ButtonClick, so the method name does
    ''' not identify its editor.
    ''' </summary>
    Private Sub FacturadorCCAL2_Ctrl1ButtonClick(ByVal e As System.Object, _
                                                ByVal g As System.EventArgs) Handles CCOLONIA2.ButtonClick
        Dim x = LORVAVEX.PROCNASA.Funciones.ayudaF4x_(New LORVAVEX.MINETRA.CoreFoundation.eBook.BusinessLayer.CLS_BookDataset("").HeaderTable, "", "", "", "", "", "", "", "", "", "")
        If x Is Nothing Then Exit Sub
        Me.CCOLONIA2.Text = x("")
    End Sub
#End Region
#End Region


#Region "FacturadorCPAIS2"
    Private Sub FacturadorCCAL2_Ctrl2LostFocus(ByVal e As Object, ByVal g As DevExpress.XtraEditors.Controls.ButtonPressedEventArgs)
    End Sub
#Region "H15.Mod"
    ''' <summary>
    ''' This is the CPAIS2 button handler. Unlike the first country editor, CPAISDIR, it takes
    ''' System.EventArgs, which relaxed delegate conversion accepts.
    ''' </summary>
    Private Sub FacturadorCCAL2_Ctrl3ButtonClick(ByVal e As System.Object, _
                                                ByVal g As System.EventArgs) Handles CPAIS2.ButtonClick
        Dim x = LORVAVEX.PROCNASA.Funciones.ayudaF4x_(New LORVAVEX.MINETRA.CoreFoundation.eBook.BusinessLayer.CLS_BookDataset("").HeaderTable, "", "", "", "", "", "", "", "", "", "")
        If x Is Nothing Then Exit Sub
        Me.CPAIS2.Text = x("")
    End Sub
#End Region
#End Region

#Region "FacturadorCESTADO2"
    Private Sub FacturadorCCAL2_Ct14LostFocus(ByVal e As Object, ByVal g As DevExpress.XtraEditors.Controls.ButtonPressedEventArgs)
    End Sub
#Region "H15.Mod"
    ''' <summary>
    ''' The CESTADO2 handler's signature matches ButtonClick exactly. Its body is identical to the
    ''' other empty-string handlers apart from the target editor.
    ''' </summary>
    Private Sub FacturadorCCAL2_Ctrl2ButtonClick(ByVal e As System.Object, _
                                                ByVal g As DevExpress.XtraEditors.Controls.ButtonPressedEventArgs) Handles CESTADO2.ButtonClick
        Dim x = LORVAVEX.PROCNASA.Funciones.ayudaF4x_(New LORVAVEX.MINETRA.CoreFoundation.eBook.BusinessLayer.CLS_BookDataset("").HeaderTable, "", "", "", "", "", "", "", "", "", "")
        If x Is Nothing Then Exit Sub
        Me.CESTADO2.Text = x("")
    End Sub
#End Region
#End Region

#Region "FacturadolCPOZIP2"
    ''' <summary>
    ''' This handler is bound to CPOZIP2.LostFocus and has an empty body.
    ''' </summary>
    Private Sub FacturadorCDIR3_Ctrl1LostFocus(ByVal e As Object, ByVal g As System.EventArgs) Handles CPOZIP2.LostFocus
    End Sub
#Region "H15.Mod"
    ''' <summary>
    ''' CPOZIP2 uses the empty-string lookup, not the CARATULAS lookup that the first CPOZIP editor
    ''' uses.
    ''' </summary>
    Private Sub FacturadorCCAL2_Ctrl4ButtonClick(ByVal e As System.Object, _
                                                ByVal g As DevExpress.XtraEditors.Controls.ButtonPressedEventArgs) Handles CPOZIP2.ButtonClick
        Dim x = LORVAVEX.PROCNASA.Funciones.ayudaF4x_(New LORVAVEX.MINETRA.CoreFoundation.eBook.BusinessLayer.CLS_BookDataset("").HeaderTable, "", "", "", "", "", "", "", "", "", "")
        If x Is Nothing Then Exit Sub
        Me.CPOZIP2.Text = x("")
    End Sub

#End Region
#End Region

#Region "FacturadorCNOEXT2"
    ''' <summary>
    ''' The bound control is CNOEEXT2, spelled with a double E, so event wiring must use that name.
    ''' </summary>
    Private Sub FacturadorCDIR3_Ctrl2LostFocus(ByVal e As Object, ByVal g As System.EventArgs) Handles CNOEEXT2.LostFocus
    End Sub
#Region "H15.Mod"
    ''' <summary>
    ''' It writes the returned value into CNOEEXT2 only when the lookup returns something other than
    ''' Nothing.
    ''' </summary>
    Private Sub FacturadorCNOEXT2_ButtonClick(ByVal e As System.Object, ByVal g As System.EventArgs) Handles CNOEEXT2.ButtonClick
        Dim x = LORVAVEX.PROCNASA.Funciones.ayudaF4x_(New LORVAVEX.MINETRA.CoreFoundation.eBook.BusinessLayer.CLS_BookDataset("").HeaderTable, "", "", "", "", "", "", "", "", "", "")
        If x Is Nothing Then Exit Sub
        Me.CNOEEXT2.Text = x("")
    End Sub
#End Region
#End Region

#Region "FacturadorCDIR3"
    Private Sub FacturadorCDIR3_Ctrl3LostFocus(ByVal e As Object, ByVal g As DevExpress.XtraEditors.Controls.ButtonPressedEventArgs)
    End Sub
#Region "H15.Mod"
    ''' <summary>
    ''' The CCALLE3 handler repeats the same flow: build the dataset, look it up, return early on
    ''' Nothing, then copy the field.
    ''' </summary>
    Private Sub FacturadorCDIR3_Ctrl1ButtonClick(ByVal e As System.Object, ByVal g As System.EventArgs) Handles CCALLE3.ButtonClick
        Dim x = LORVAVEX.PROCNASA.Funciones.ayudaF4x_(New LORVAVEX.MINETRA.CoreFoundation.eBook.BusinessLayer.CLS_BookDataset("").HeaderTable, "", "", "", "", "", "", "", "", "", "")
        If x Is Nothing Then Exit Sub
        Me.CCALLE3.Text = x("")
    End Sub
#End Region
#End Region

#Region "FacturadorCCODPOSTAL1"
    ''' <summary>
    ''' It has no Handles clause, so this declaration ties it to no event.
    ''' </summary>
    Private Sub FacturadorCCODPOSTAL_Ctrl1LostFocus(ByVal e As Object, ByVal g As DevExpress.XtraEditors.Controls.ButtonPressedEventArgs)
    End Sub
#Region "H15.Mod"
    Private Sub FacturadorCCODPOSTAL_Ctrl1ButtonClick(ByVal e As System.Object, ByVal g As System.EventArgs) Handles CCODPOSTAL1.ButtonClick
        ' A cceCodigosPostales object is created only to read its m_BookName, which names the
        ' dataset. CCODPOSTAL1, 2 and 3 all build their dataset this way, while their field
        ' arguments stay empty.
        Dim x = LORVAVEX.PROCNASA.Funciones.ayudaF4x_(New LORVAVEX.MINETRA.CoreFoundation.eBook.BusinessLayer.CLS_BookDataset(New LORVAVEX.MINETRA.CoreFoundation.eBook.BusinessLayer.DefaultBooks.BookDeAyudas.cceCodigosPostales().m_BookName).HeaderTable, "", "", "", "", "", "", "", "", "", "")
        ' A Nothing result leaves CCODPOSTAL1.Text untouched.
        If x Is Nothing Then Exit Sub
        Me.CCODPOSTAL1.Text = x("")
    End Sub
#End Region
#End Region

#Region "FacturadorCCODPOSTAL2"
    Private Sub FacturadorCCODPOSTAL_Ctrl2LostFocus(ByVal e As Object, ByVal g As DevExpress.XtraEditors.Controls.ButtonPressedEventArgs)
    End Sub
#Region "H15.Mod"
    ''' <summary>
    ''' It matches the ButtonClick signature exactly and is otherwise identical to the CCODPOSTAL1
    ''' handler.
    ''' </summary>
    Private Sub FacturadorCCODPOSTAL_Ctrl2ButtonClick(ByVal e As System.Object, ByVal g As DevExpress.XtraEditors.Controls.ButtonPressedEventArgs) Handles CCODPOSTAL2.ButtonClick
        Dim x = LORVAVEX.PROCNASA.Funciones.ayudaF4x_(New LORVAVEX.MINETRA.CoreFoundation.eBook.BusinessLayer.CLS_BookDataset(New LORVAVEX.MINETRA.CoreFoundation.eBook.BusinessLayer.DefaultBooks.BookDeAyudas.cceCodigosPostales().m_BookName).HeaderTable, "", "", "", "", "", "", "", "", "", "")
        If x Is Nothing Then Exit Sub
        Me.CCODPOSTAL2.Text = x("")
    End Sub
#End Region
#End Region

#Region "FacturadorCCODPOSTAL3"
    ''' <summary>
    ''' This handler is bound to CCODPOSTAL3.LostFocus with an empty body, so leaving the editor
    ''' does not trigger any lookup.
    ''' </summary>
    Private Sub FacturadorCCODPOSTAL_Ctrl3LostFocus(ByVal e As Object, ByVal g As System.EventArgs) Handles CCODPOSTAL3.LostFocus
    End Sub
#Region "H15.Mod"
    ''' <summary>
    ''' CCODPOSTAL3 opens the same postal-code book as CCODPOSTAL1 and CCODPOSTAL2, and it gets its
    ''' own new dataset on each click.
    ''' </summary>
    Private Sub FacturadorCCODPOSTAL_Ctrl3ButtonClick(ByVal e As System.Object, ByVal g As System.EventArgs) Handles CCODPOSTAL3.ButtonClick
        Dim x = LORVAVEX.PROCNASA.Funciones.ayudaF4x_(New LORVAVEX.MINETRA.CoreFoundation.eBook.BusinessLayer.CLS_BookDataset(New LORVAVEX.MINETRA.CoreFoundation.eBook.BusinessLayer.DefaultBooks.BookDeAyudas.cceCodigosPostales().m_BookName).HeaderTable, "", "", "", "", "", "", "", "", "", "")
        If x Is Nothing Then Exit Sub
        Me.CCODPOSTAL3.Text = x("")
    End Sub
#End Region
    ''' <summary>
    ''' It sits outside the H15.Mod region, has no Handles clause and has an empty body, so this
    ''' class never runs it.
    ''' </summary>
    Private Sub FacturadorCCODPOSTAL_Ctrl4LostFocus(ByVal e As Object, ByVal g As DevExpress.XtraEditors.Controls.ButtonPressedEventArgs)
    End Sub
#End Region

End Class
