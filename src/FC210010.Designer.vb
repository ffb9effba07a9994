Imports System.ComponentModel
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Class FC210010
    Inherits LORVAVEX.MINETRA.WinForms.eBookGeneralRibbonForm

    'Form reemplaza a Dispose para limpiar la lista de componentes.
    <DebuggerNonUserCode()>
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Requerido por el Diseñador de Windows Forms
    Private components As IContainer

    'NOTA: el Diseñador de Windows Forms necesita el siguiente procedimiento
    'Se puede modificar usando el Diseñador de Windows Forms.  
    'No lo modifique con el editor de código.
    <DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Dim resources As ComponentModel.ComponentResourceManager = New ComponentModel.ComponentResourceManager(GetType(FC210010))
        Me.btnCancelar = New DevExpress.XtraEditors.SimpleButton()
        Me.btnAceptar = New DevExpress.XtraEditors.SimpleButton()
        Me.lblOperacion = New System.Windows.Forms.Label()
        Me.lblSerie = New System.Windows.Forms.Label()
        Me.cboSerie = New System.Windows.Forms.ComboBox()
        Me.cboOperacion = New System.Windows.Forms.ComboBox()
        Me.ListadoReporteDatosParaCFDI = New CachedRpt_Fctrk_CFDsListado()
        Me.RptFctrk_CFDsListado = New CachedRpt_Fctrk_CFDsListado()
        CType(Me.RibbonControl, ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ClientPanel, ComponentModel.ISupportInitialize).BeginInit()
        Me.ClientPanel.SuspendLayout()
        CType(Me.GeneralSmallImageCollection, ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemProgressBar1, ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'RibbonControl
        '
        Me.RibbonControl.ExpandCollapseItem.Id = 0
        Me.RibbonControl.Size = New Size(428, 49)
        Me.RibbonControl.Toolbar.ShowCustomizeItem = False
        '
        'ClientPanel
        '
        Me.ClientPanel.Controls.Add(Me.btnCancelar)
        Me.ClientPanel.Controls.Add(Me.btnAceptar)
        Me.ClientPanel.Controls.Add(Me.lblOperacion)
        Me.ClientPanel.Controls.Add(Me.lblSerie)
        Me.ClientPanel.Controls.Add(Me.cboSerie)
        Me.ClientPanel.Controls.Add(Me.cboOperacion)
        Me.ClientPanel.Location = New Point(0, 49)
        Me.ClientPanel.Size = New Size(428, 152)
        '
        'GeneralSmallImageCollection
        '
        Me.GeneralSmallImageCollection.ImageStream = CType(resources.GetObject("GeneralSmallImageCollection.ImageStream"), DevExpress.Utils.ImageCollectionStreamer)
        Me.GeneralSmallImageCollection.Images.SetKeyName(0, "Add_16x16.png")
        Me.GeneralSmallImageCollection.Images.SetKeyName(1, "Delete_16x16.png")
        Me.GeneralSmallImageCollection.Images.SetKeyName(2, "Refresh2_16x16.png")
        Me.GeneralSmallImageCollection.Images.SetKeyName(3, "RadioGroup_16x16.png")
        '
        'btnCancelar
        '
        Me.btnCancelar.Anchor = AnchorStyles.Bottom Or AnchorStyles.Right
        Me.btnCancelar.Appearance.Font = New Drawing.Font("Tahoma", 8.25!, FontStyle.Bold, GraphicsUnit.Point, CType(0, Byte))
        Me.btnCancelar.Appearance.Options.UseFont = True
        Me.btnCancelar.CausesValidation = False
        Me.btnCancelar.DialogResult = DialogResult.Cancel
        Me.btnCancelar.Image = Global.LORVAVEX.MINETRA.Satelites.Facturak.eFacturasWinForms.My.Resources.Resources.Delete_16x16
        Me.btnCancelar.Location = New Point(225, 105)
        Me.btnCancelar.Name = "btnCancelar"
        Me.btnCancelar.Size = New Size(108, 32)
        Me.btnCancelar.TabIndex = 11
        Me.btnCancelar.Text = "&Cancelar"
        '
        'btnAceptar
        '
        Me.btnAceptar.Anchor = AnchorStyles.Bottom Or AnchorStyles.Right
        Me.btnAceptar.Appearance.Font = New Drawing.Font("Tahoma", 8.25!, FontStyle.Bold, GraphicsUnit.Point, CType(0, Byte))
        Me.btnAceptar.Appearance.Options.UseFont = True
        Me.btnAceptar.Image = Global.LORVAVEX.MINETRA.Satelites.Facturak.eFacturasWinForms.My.Resources.Resources.RadioGroup_16x16
        Me.btnAceptar.Location = New Point(111, 105)
        Me.btnAceptar.Name = "btnAceptar"
        Me.btnAceptar.Size = New Size(108, 32)
        Me.btnAceptar.TabIndex = 10
        Me.btnAceptar.Text = "&Aceptar"
        '
        'lblOperacion
        '
        Me.lblOperacion.AutoSize = True
        Me.lblOperacion.Font = New Drawing.Font("Tahoma", 8.25!, FontStyle.Bold, GraphicsUnit.Point, CType(0, Byte))
        Me.lblOperacion.Location = New Point(90, 66)
        Me.lblOperacion.Name = "lblOperacion"
        Me.lblOperacion.Size = New Size(88, 14)
        Me.lblOperacion.TabIndex = 9
        Me.lblOperacion.Text = "Tipo de &Factura"
        '
        'lblSerie
        '
        Me.lblSerie.AutoSize = True
        Me.lblSerie.Font = New Drawing.Font("Tahoma", 8.25!, FontStyle.Bold, GraphicsUnit.Point, CType(0, Byte))
        Me.lblSerie.Location = New Point(69, 38)
        Me.lblSerie.Name = "lblSerie"
        Me.lblSerie.Size = New Size(109, 14)
        Me.lblSerie.TabIndex = 8
        Me.lblSerie.Text = "&Serie de Facturación"
        '
        'cboSerie
        '
        Me.cboSerie.DropDownStyle = ComboBoxStyle.DropDownList
        Me.cboSerie.FormattingEnabled = True
        Me.cboSerie.Location = New Point(189, 63)
        Me.cboSerie.Name = "cboSerie"
        Me.cboSerie.Size = New Size(190, 21)
        Me.cboSerie.TabIndex = 7
        '
        'cboOperacion
        '
        Me.cboOperacion.DropDownStyle = ComboBoxStyle.DropDownList
        Me.cboOperacion.FormattingEnabled = True
        Me.cboOperacion.Location = New Point(189, 35)
        Me.cboOperacion.Name = "cboOperacion"
        Me.cboOperacion.Size = New Size(190, 21)
        Me.cboOperacion.TabIndex = 6
        '
        'FC210010
        '
        Me.AutoScaleDimensions = New SizeF(6.0!, 13.0!)
        Me.ClientSize = New Size(428, 232)
        Me.MaximizeBox = False
        Me.Name = "FC210010"
        Me.Text = "Seleccionar Serie y Tipo"
        CType(Me.RibbonControl, ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ClientPanel, ComponentModel.ISupportInitialize).EndInit()
        Me.ClientPanel.ResumeLayout(False)
        Me.ClientPanel.PerformLayout()
        CType(Me.GeneralSmallImageCollection, ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemProgressBar1, ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
    End Sub
    Friend WithEvents btnCancelar As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents btnAceptar As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents lblOperacion As Label
    Friend WithEvents lblSerie As Label
    Friend WithEvents cboOperacion As ComboBox
    Friend WithEvents ListadoReporteDatosParaCFDI As CachedRpt_Fctrk_CFDsListado
    Friend WithEvents RptFctrk_CFDsListado As CachedRpt_Fctrk_CFDsListado
    Public WithEvents cboSerie As System.Windows.Forms.ComboBox
End Class
