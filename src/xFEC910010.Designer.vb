Imports LORVAVEX.MINETRA.WinForms
Imports DevExpress.XtraReports.UI
Imports LORVAVEX.MINETRA.Logic
Imports DevExpress.XtraEditors.Repository

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Class xFEC910010
    Inherits eBookGeneralRibbonForm

    Friend WithEvents teValor1 As DevExpress.XtraEditors.TextEdit
    Friend WithEvents teValor2 As DevExpress.XtraEditors.TextEdit
    Friend WithEvents lciCampo1 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents lciCampo2 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents lciCampo3 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents lciCampo4 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents teValor3 As DevExpress.XtraEditors.TextEdit
    Friend WithEvents lciCampo5 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents lciCampo6 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents lciCampo7 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents lciCampo8 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents lciCampo9 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents lciCampo10 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents teValor4 As DevExpress.XtraEditors.TextEdit
    Friend WithEvents teValor5 As DevExpress.XtraEditors.TextEdit
    Friend WithEvents beClave1 As DevExpress.XtraEditors.ButtonEdit
    Friend WithEvents beClave2 As DevExpress.XtraEditors.ButtonEdit
    Friend WithEvents beClave3 As DevExpress.XtraEditors.ButtonEdit
    Friend WithEvents beClave4 As DevExpress.XtraEditors.ButtonEdit
    Friend WithEvents beClave5 As DevExpress.XtraEditors.ButtonEdit
    Friend WithEvents beClave6 As DevExpress.XtraEditors.ButtonEdit
    Friend WithEvents beClave7 As DevExpress.XtraEditors.ButtonEdit
    Friend WithEvents beClave8 As DevExpress.XtraEditors.ButtonEdit
    Friend WithEvents beClave9 As DevExpress.XtraEditors.ButtonEdit
    Friend WithEvents beClave10 As DevExpress.XtraEditors.ButtonEdit
    Friend WithEvents beClave11 As DevExpress.XtraEditors.ButtonEdit
    Friend WithEvents beClave12 As DevExpress.XtraEditors.ButtonEdit
    Friend WithEvents beClave13 As DevExpress.XtraEditors.ButtonEdit
    Friend WithEvents beClave14 As DevExpress.XtraEditors.ButtonEdit
    Friend WithEvents beClave15 As DevExpress.XtraEditors.ButtonEdit
    Friend WithEvents beClave16 As DevExpress.XtraEditors.ButtonEdit
    Friend WithEvents beClave17 As DevExpress.XtraEditors.ButtonEdit
    Friend WithEvents beClave18 As DevExpress.XtraEditors.ButtonEdit
    Friend WithEvents beClave19 As DevExpress.XtraEditors.ButtonEdit
    Friend WithEvents beClave20 As DevExpress.XtraEditors.ButtonEdit
    Friend WithEvents beClave21 As DevExpress.XtraEditors.ButtonEdit
    Friend WithEvents teID_CLIENTE As DevExpress.XtraEditors.TextEdit
    Friend WithEvents teSERIE_FACTURA As DevExpress.XtraEditors.TextEdit
    Friend WithEvents teNUMERO_FACTURA As DevExpress.XtraEditors.TextEdit
    Friend WithEvents teSERIE_REGISTRO As DevExpress.XtraEditors.TextEdit
    Friend WithEvents teNUMERO_REGISTRO As DevExpress.XtraEditors.TextEdit
    Friend WithEvents teFECHA_FACTURA As DevExpress.XtraEditors.TextEdit
    Friend WithEvents teHORA_FACTURA As DevExpress.XtraEditors.TextEdit
    Friend WithEvents teDETALLE_CATEGORIA As DevExpress.XtraEditors.TextEdit
    Friend WithEvents teCOD_TIPO_CAMBIO As DevExpress.XtraEditors.TextEdit
    Friend WithEvents teCOD_MONEDA As DevExpress.XtraEditors.TextEdit
    Friend WithEvents teFECHA_TIPO_CAMBIO As DevExpress.XtraEditors.TextEdit
    Friend WithEvents teMARCA_TIPO_CAMBIO As DevExpress.XtraEditors.TextEdit
    Friend WithEvents teMONTO_TIPO_CAMBIO As DevExpress.XtraEditors.TextEdit
    Friend WithEvents teMONTO_ORIGINAL As DevExpress.XtraEditors.TextEdit
    Friend WithEvents teEMITIDA_POR As DevExpress.XtraEditors.TextEdit
    Friend WithEvents teNUMERO_CONTROL As DevExpress.XtraEditors.TextEdit
    Friend WithEvents teNUMERO_PEDIDO_CLIENTE As DevExpress.XtraEditors.TextEdit
    Friend WithEvents teCODIGO_CONTRATO_CLIENTE As DevExpress.XtraEditors.TextEdit
    Friend WithEvents teREFERENCIA As DevExpress.XtraEditors.TextEdit
    Friend WithEvents teNUMERO_ORDEN_COMPRA As DevExpress.XtraEditors.TextEdit
    Friend WithEvents teDOC_A_RELACIONAR As DevExpress.XtraEditors.TextEdit
    Friend WithEvents teFECHA_DOC_RELACIONADO As DevExpress.XtraEditors.ButtonEdit
    Friend WithEvents teCOD_CAT_FACTURA As DevExpress.XtraEditors.TextEdit
    Friend WithEvents teCOD_LEYENDA_FACTURA As DevExpress.XtraEditors.TextEdit
    Friend WithEvents teTEXTO_LEYENDA_FACTURA As DevExpress.XtraEditors.ButtonEdit
    Friend WithEvents teCHASIS_MOT_PART_ID As DevExpress.XtraEditors.TextEdit
    Friend WithEvents teCODIGO_MARCA As DevExpress.XtraEditors.TextEdit
    Friend WithEvents teMODELO As DevExpress.XtraEditors.TextEdit
    Friend WithEvents teCODIGO_COLOR As DevExpress.XtraEditors.TextEdit
    Friend WithEvents teCILINDRAJE As DevExpress.XtraEditors.TextEdit
    Friend WithEvents teTRACCION As DevExpress.XtraEditors.TextEdit
    Friend WithEvents teANIO As DevExpress.XtraEditors.TextEdit
    Friend WithEvents teCOD_AFEC_IGV As DevExpress.XtraEditors.TextEdit
    Friend WithEvents teCOD_TRIBUTO_OPE_GRAV As DevExpress.XtraEditors.TextEdit
    Friend WithEvents teOTR_IMP As DevExpress.XtraEditors.TextEdit
    Friend WithEvents teCOD_TRIBUTO_IMP As DevExpress.XtraEditors.ButtonEdit
    Friend WithEvents teTOT_IGV As DevExpress.XtraEditors.TextEdit
    Friend WithEvents teMNT_TOTAL_OPE_GRAV As DevExpress.XtraEditors.TextEdit
    Friend WithEvents teMNT_TOTAL_OPE_EXO As DevExpress.XtraEditors.TextEdit
    Friend WithEvents teMNT_TOTAL_OPE_GRAT As DevExpress.XtraEditors.TextEdit
    Friend WithEvents teMNT_TOTAL_OPE_INAFEC As DevExpress.XtraEditors.TextEdit
    Friend WithEvents teMNT_TOTAL_OPE_EXP As DevExpress.XtraEditors.TextEdit
    Friend WithEvents teCOD_TIPO_DOC_COMPLETO As DevExpress.XtraEditors.TextEdit
    Friend WithEvents teNUMERO_DOC_COMPLETO As DevExpress.XtraEditors.TextEdit
    Friend WithEvents teDIRECCION_PARTIDA As DevExpress.XtraEditors.TextEdit
    Friend WithEvents teDIRECCION_LLEGADA As DevExpress.XtraEditors.TextEdit
    Friend WithEvents teNUM_ORDEN_ENTREGA As DevExpress.XtraEditors.TextEdit
    Friend WithEvents teNUM_GUIA_REMISION_REMIT As DevExpress.XtraEditors.TextEdit
    Friend WithEvents teTIPO_DOC_REFERENCIA_OP As DevExpress.XtraEditors.TextEdit
    Friend WithEvents teNUM_DOC_REFERENCIA_OP As DevExpress.XtraEditors.TextEdit
    Friend WithEvents teNOMBRE_CLIENTE As DevExpress.XtraEditors.TextEdit
    Friend WithEvents CTIPODIR As DevExpress.XtraEditors.ButtonEdit
    Friend WithEvents CPOZIP As DevExpress.XtraEditors.ButtonEdit
    Friend WithEvents CMUNDIR As DevExpress.XtraEditors.ButtonEdit
    Friend WithEvents CPAISDIR As DevExpress.XtraEditors.ButtonEdit
    Friend WithEvents CESTADIR As DevExpress.XtraEditors.ButtonEdit
    Friend WithEvents CCALLE2 As DevExpress.XtraEditors.ButtonEdit
    Friend WithEvents CNOINT2 As DevExpress.XtraEditors.ButtonEdit
    Friend WithEvents CCOLONIA2 As DevExpress.XtraEditors.ButtonEdit
    Friend WithEvents CPAIS2 As DevExpress.XtraEditors.ButtonEdit
    Friend WithEvents CESTADO2 As DevExpress.XtraEditors.ButtonEdit
    Friend WithEvents CPOZIP2 As DevExpress.XtraEditors.ButtonEdit
    Friend WithEvents CNOEEXT2 As DevExpress.XtraEditors.ButtonEdit
    Friend WithEvents CCALLE3 As DevExpress.XtraEditors.ButtonEdit
    Friend WithEvents CCODPOSTAL1 As DevExpress.XtraEditors.ButtonEdit
    Friend WithEvents CCODPOSTAL2 As DevExpress.XtraEditors.ButtonEdit
    Friend WithEvents CCODPOSTAL3 As DevExpress.XtraEditors.ButtonEdit
    Friend WithEvents AcceptButtonBarItem As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents AcceptRibbonPage As DevExpress.XtraBars.Ribbon.RibbonPage
    Friend WithEvents AcceptRibbonPageGroup As DevExpress.XtraBars.Ribbon.RibbonPageGroup
    Friend WithEvents FieldsTableLayoutPanel As System.Windows.Forms.TableLayoutPanel

    ''' <summary>
    ''' Crea los campos del renglón de comercio exterior (te + columna), el botón de ayuda de país,
    ''' los campos de domicilio con sus ayudas y el botón Aceptar, uno bajo otro con su nombre.
    ''' </summary>
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Me.teID_CLIENTE = New DevExpress.XtraEditors.TextEdit() With {.Name = "teID_CLIENTE"}
        Me.teSERIE_FACTURA = New DevExpress.XtraEditors.TextEdit() With {.Name = "teSERIE_FACTURA"}
        Me.teNUMERO_FACTURA = New DevExpress.XtraEditors.TextEdit() With {.Name = "teNUMERO_FACTURA"}
        Me.teSERIE_REGISTRO = New DevExpress.XtraEditors.TextEdit() With {.Name = "teSERIE_REGISTRO"}
        Me.teNUMERO_REGISTRO = New DevExpress.XtraEditors.TextEdit() With {.Name = "teNUMERO_REGISTRO"}
        Me.teFECHA_FACTURA = New DevExpress.XtraEditors.TextEdit() With {.Name = "teFECHA_FACTURA"}
        Me.teHORA_FACTURA = New DevExpress.XtraEditors.TextEdit() With {.Name = "teHORA_FACTURA"}
        Me.teDETALLE_CATEGORIA = New DevExpress.XtraEditors.TextEdit() With {.Name = "teDETALLE_CATEGORIA"}
        Me.teCOD_TIPO_CAMBIO = New DevExpress.XtraEditors.TextEdit() With {.Name = "teCOD_TIPO_CAMBIO"}
        Me.teCOD_MONEDA = New DevExpress.XtraEditors.TextEdit() With {.Name = "teCOD_MONEDA"}
        Me.teFECHA_TIPO_CAMBIO = New DevExpress.XtraEditors.TextEdit() With {.Name = "teFECHA_TIPO_CAMBIO"}
        Me.teMARCA_TIPO_CAMBIO = New DevExpress.XtraEditors.TextEdit() With {.Name = "teMARCA_TIPO_CAMBIO"}
        Me.teMONTO_TIPO_CAMBIO = New DevExpress.XtraEditors.TextEdit() With {.Name = "teMONTO_TIPO_CAMBIO"}
        Me.teMONTO_ORIGINAL = New DevExpress.XtraEditors.TextEdit() With {.Name = "teMONTO_ORIGINAL"}
        Me.teEMITIDA_POR = New DevExpress.XtraEditors.TextEdit() With {.Name = "teEMITIDA_POR"}
        Me.teNUMERO_CONTROL = New DevExpress.XtraEditors.TextEdit() With {.Name = "teNUMERO_CONTROL"}
        Me.teNUMERO_PEDIDO_CLIENTE = New DevExpress.XtraEditors.TextEdit() With {.Name = "teNUMERO_PEDIDO_CLIENTE"}
        Me.teCODIGO_CONTRATO_CLIENTE = New DevExpress.XtraEditors.TextEdit() With {.Name = "teCODIGO_CONTRATO_CLIENTE"}
        Me.teREFERENCIA = New DevExpress.XtraEditors.TextEdit() With {.Name = "teREFERENCIA"}
        Me.teNUMERO_ORDEN_COMPRA = New DevExpress.XtraEditors.TextEdit() With {.Name = "teNUMERO_ORDEN_COMPRA"}
        Me.teDOC_A_RELACIONAR = New DevExpress.XtraEditors.TextEdit() With {.Name = "teDOC_A_RELACIONAR"}
        Me.teFECHA_DOC_RELACIONADO = New DevExpress.XtraEditors.ButtonEdit() With {.Name = "teFECHA_DOC_RELACIONADO"}
        Me.teCOD_CAT_FACTURA = New DevExpress.XtraEditors.TextEdit() With {.Name = "teCOD_CAT_FACTURA"}
        Me.teCOD_LEYENDA_FACTURA = New DevExpress.XtraEditors.TextEdit() With {.Name = "teCOD_LEYENDA_FACTURA"}
        Me.teTEXTO_LEYENDA_FACTURA = New DevExpress.XtraEditors.ButtonEdit() With {.Name = "teTEXTO_LEYENDA_FACTURA"}
        Me.teCHASIS_MOT_PART_ID = New DevExpress.XtraEditors.TextEdit() With {.Name = "teCHASIS_MOT_PART_ID"}
        Me.teCODIGO_MARCA = New DevExpress.XtraEditors.TextEdit() With {.Name = "teCODIGO_MARCA"}
        Me.teMODELO = New DevExpress.XtraEditors.TextEdit() With {.Name = "teMODELO"}
        Me.teCODIGO_COLOR = New DevExpress.XtraEditors.TextEdit() With {.Name = "teCODIGO_COLOR"}
        Me.teCILINDRAJE = New DevExpress.XtraEditors.TextEdit() With {.Name = "teCILINDRAJE"}
        Me.teTRACCION = New DevExpress.XtraEditors.TextEdit() With {.Name = "teTRACCION"}
        Me.teANIO = New DevExpress.XtraEditors.TextEdit() With {.Name = "teANIO"}
        Me.teCOD_AFEC_IGV = New DevExpress.XtraEditors.TextEdit() With {.Name = "teCOD_AFEC_IGV"}
        Me.teCOD_TRIBUTO_OPE_GRAV = New DevExpress.XtraEditors.TextEdit() With {.Name = "teCOD_TRIBUTO_OPE_GRAV"}
        Me.teOTR_IMP = New DevExpress.XtraEditors.TextEdit() With {.Name = "teOTR_IMP"}
        Me.teCOD_TRIBUTO_IMP = New DevExpress.XtraEditors.ButtonEdit() With {.Name = "teCOD_TRIBUTO_IMP"}
        Me.teTOT_IGV = New DevExpress.XtraEditors.TextEdit() With {.Name = "teTOT_IGV"}
        Me.teMNT_TOTAL_OPE_GRAV = New DevExpress.XtraEditors.TextEdit() With {.Name = "teMNT_TOTAL_OPE_GRAV"}
        Me.teMNT_TOTAL_OPE_EXO = New DevExpress.XtraEditors.TextEdit() With {.Name = "teMNT_TOTAL_OPE_EXO"}
        Me.teMNT_TOTAL_OPE_GRAT = New DevExpress.XtraEditors.TextEdit() With {.Name = "teMNT_TOTAL_OPE_GRAT"}
        Me.teMNT_TOTAL_OPE_INAFEC = New DevExpress.XtraEditors.TextEdit() With {.Name = "teMNT_TOTAL_OPE_INAFEC"}
        Me.teMNT_TOTAL_OPE_EXP = New DevExpress.XtraEditors.TextEdit() With {.Name = "teMNT_TOTAL_OPE_EXP"}
        Me.teCOD_TIPO_DOC_COMPLETO = New DevExpress.XtraEditors.TextEdit() With {.Name = "teCOD_TIPO_DOC_COMPLETO"}
        Me.teNUMERO_DOC_COMPLETO = New DevExpress.XtraEditors.TextEdit() With {.Name = "teNUMERO_DOC_COMPLETO"}
        Me.teDIRECCION_PARTIDA = New DevExpress.XtraEditors.TextEdit() With {.Name = "teDIRECCION_PARTIDA"}
        Me.teDIRECCION_LLEGADA = New DevExpress.XtraEditors.TextEdit() With {.Name = "teDIRECCION_LLEGADA"}
        Me.teNUM_ORDEN_ENTREGA = New DevExpress.XtraEditors.TextEdit() With {.Name = "teNUM_ORDEN_ENTREGA"}
        Me.teNUM_GUIA_REMISION_REMIT = New DevExpress.XtraEditors.TextEdit() With {.Name = "teNUM_GUIA_REMISION_REMIT"}
        Me.teTIPO_DOC_REFERENCIA_OP = New DevExpress.XtraEditors.TextEdit() With {.Name = "teTIPO_DOC_REFERENCIA_OP"}
        Me.teNUM_DOC_REFERENCIA_OP = New DevExpress.XtraEditors.TextEdit() With {.Name = "teNUM_DOC_REFERENCIA_OP"}
        Me.teNOMBRE_CLIENTE = New DevExpress.XtraEditors.TextEdit() With {.Name = "teNOMBRE_CLIENTE"}
        Me.btAYUDA_INPA_COD = New DevExpress.XtraEditors.ButtonEdit() With {.Name = "btAYUDA_INPA_COD"}
        Me.CTIPODIR = New DevExpress.XtraEditors.ButtonEdit() With {.Name = "CTIPODIR"}
        Me.CPOZIP = New DevExpress.XtraEditors.ButtonEdit() With {.Name = "CPOZIP"}
        Me.CMUNDIR = New DevExpress.XtraEditors.ButtonEdit() With {.Name = "CMUNDIR"}
        Me.CPAISDIR = New DevExpress.XtraEditors.ButtonEdit() With {.Name = "CPAISDIR"}
        Me.CESTADIR = New DevExpress.XtraEditors.ButtonEdit() With {.Name = "CESTADIR"}
        Me.CCALLE2 = New DevExpress.XtraEditors.ButtonEdit() With {.Name = "CCALLE2"}
        Me.CNOINT2 = New DevExpress.XtraEditors.ButtonEdit() With {.Name = "CNOINT2"}
        Me.CCOLONIA2 = New DevExpress.XtraEditors.ButtonEdit() With {.Name = "CCOLONIA2"}
        Me.CPAIS2 = New DevExpress.XtraEditors.ButtonEdit() With {.Name = "CPAIS2"}
        Me.CESTADO2 = New DevExpress.XtraEditors.ButtonEdit() With {.Name = "CESTADO2"}
        Me.CPOZIP2 = New DevExpress.XtraEditors.ButtonEdit() With {.Name = "CPOZIP2"}
        Me.CNOEEXT2 = New DevExpress.XtraEditors.ButtonEdit() With {.Name = "CNOEEXT2"}
        Me.CCALLE3 = New DevExpress.XtraEditors.ButtonEdit() With {.Name = "CCALLE3"}
        Me.CCODPOSTAL1 = New DevExpress.XtraEditors.ButtonEdit() With {.Name = "CCODPOSTAL1"}
        Me.CCODPOSTAL2 = New DevExpress.XtraEditors.ButtonEdit() With {.Name = "CCODPOSTAL2"}
        Me.CCODPOSTAL3 = New DevExpress.XtraEditors.ButtonEdit() With {.Name = "CCODPOSTAL3"}
        Me.AcceptButtonBarItem = New DevExpress.XtraBars.BarButtonItem() With {.Caption = "Aceptar", .Name = "AcceptButtonBarItem"}
        Me.AcceptRibbonPageGroup = New DevExpress.XtraBars.Ribbon.RibbonPageGroup() With {.Text = "Registro", .Name = "AcceptRibbonPageGroup"}
        Me.AcceptRibbonPage = New DevExpress.XtraBars.Ribbon.RibbonPage() With {.Text = "Comercio exterior", .Name = "AcceptRibbonPage"}
        Me.FieldsTableLayoutPanel = New System.Windows.Forms.TableLayoutPanel() With {.Name = "FieldsTableLayoutPanel", .Dock = System.Windows.Forms.DockStyle.Fill, .AutoScroll = True, .ColumnCount = 2}
        Me.SuspendLayout()
        '
        'RibbonControl
        '
        Me.RibbonControl.Items.Add(Me.AcceptButtonBarItem)
        Me.AcceptRibbonPageGroup.ItemLinks.Add(Me.AcceptButtonBarItem)
        Me.AcceptRibbonPage.Groups.Add(Me.AcceptRibbonPageGroup)
        Me.RibbonControl.Pages.Add(Me.AcceptRibbonPage)
        '
        'FieldsTableLayoutPanel: cada campo en un renglón, con su nombre a la izquierda
        '
        Me.FieldsTableLayoutPanel.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 200.0!))
        Me.FieldsTableLayoutPanel.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        For Each Campo As System.Windows.Forms.Control In New System.Windows.Forms.Control() {Me.teID_CLIENTE, Me.teSERIE_FACTURA, Me.teNUMERO_FACTURA, Me.teSERIE_REGISTRO, Me.teNUMERO_REGISTRO, Me.teFECHA_FACTURA, Me.teHORA_FACTURA, Me.teDETALLE_CATEGORIA, Me.teCOD_TIPO_CAMBIO, Me.teCOD_MONEDA, Me.teFECHA_TIPO_CAMBIO, Me.teMARCA_TIPO_CAMBIO, Me.teMONTO_TIPO_CAMBIO, Me.teMONTO_ORIGINAL, Me.teEMITIDA_POR, Me.teNUMERO_CONTROL, Me.teNUMERO_PEDIDO_CLIENTE, Me.teCODIGO_CONTRATO_CLIENTE, Me.teREFERENCIA, Me.teNUMERO_ORDEN_COMPRA, Me.teDOC_A_RELACIONAR, Me.teFECHA_DOC_RELACIONADO, Me.teCOD_CAT_FACTURA, Me.teCOD_LEYENDA_FACTURA, Me.teTEXTO_LEYENDA_FACTURA, Me.teCHASIS_MOT_PART_ID, Me.teCODIGO_MARCA, Me.teMODELO, Me.teCODIGO_COLOR, Me.teCILINDRAJE, Me.teTRACCION, Me.teANIO, Me.teCOD_AFEC_IGV, Me.teCOD_TRIBUTO_OPE_GRAV, Me.teOTR_IMP, Me.teCOD_TRIBUTO_IMP, Me.teTOT_IGV, Me.teMNT_TOTAL_OPE_GRAV, Me.teMNT_TOTAL_OPE_EXO, Me.teMNT_TOTAL_OPE_GRAT, Me.teMNT_TOTAL_OPE_INAFEC, Me.teMNT_TOTAL_OPE_EXP, Me.teCOD_TIPO_DOC_COMPLETO, Me.teNUMERO_DOC_COMPLETO, Me.teDIRECCION_PARTIDA, Me.teDIRECCION_LLEGADA, Me.teNUM_ORDEN_ENTREGA, Me.teNUM_GUIA_REMISION_REMIT, Me.teTIPO_DOC_REFERENCIA_OP, Me.teNUM_DOC_REFERENCIA_OP, Me.teNOMBRE_CLIENTE, Me.btAYUDA_INPA_COD, Me.CTIPODIR, Me.CPOZIP, Me.CMUNDIR, Me.CPAISDIR, Me.CESTADIR, Me.CCALLE2, Me.CNOINT2, Me.CCOLONIA2, Me.CPAIS2, Me.CESTADO2, Me.CPOZIP2, Me.CNOEEXT2, Me.CCALLE3, Me.CCODPOSTAL1, Me.CCODPOSTAL2, Me.CCODPOSTAL3}
            Campo.Dock = System.Windows.Forms.DockStyle.Fill
            Me.FieldsTableLayoutPanel.Controls.Add(New System.Windows.Forms.Label() With {.Text = If(Campo.Name.StartsWith("te"), Campo.Name.Substring(2), Campo.Name), .AutoSize = True, .Anchor = System.Windows.Forms.AnchorStyles.Left})
            Me.FieldsTableLayoutPanel.Controls.Add(Campo)
        Next
        Me.ClientPanel.Controls.Add(Me.FieldsTableLayoutPanel)
        '
        'xFEC910010
        '
        Me.ClientSize = New System.Drawing.Size(640, 600)
        Me.Name = "xFEC910010"
        Me.Text = "Comercio exterior"
        Me.ResumeLayout(False)
    End Sub

End Class
