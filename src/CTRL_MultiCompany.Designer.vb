<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class CTRL_MultiCompany
    Inherits System.Windows.Forms.UserControl

    'UserControl reemplaza a Dispose para limpiar la lista de componentes.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Requerido por el Diseñador de Windows Forms
    Private components As System.ComponentModel.IContainer

    'NOTA: el Diseñador de Windows Forms necesita el siguiente procedimiento
    'Se puede modificar usando el Diseñador de Windows Forms.  
    'No lo modifique con el editor de código.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(CTRL_MultiCompany))
        Dim SuperToolTip1 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem1 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem1 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim ToolTipTitleItem2 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim SuperToolTip2 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem3 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem2 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim ToolTipTitleItem4 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim SuperToolTip3 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem5 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem3 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim ToolTipTitleItem6 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim SuperToolTip4 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem7 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem4 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim ToolTipSeparatorItem1 As DevExpress.Utils.ToolTipSeparatorItem = New DevExpress.Utils.ToolTipSeparatorItem()
        Dim ToolTipTitleItem8 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim SuperToolTip5 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem9 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem5 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim ToolTipTitleItem10 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim SuperToolTip6 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem11 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem6 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim ToolTipSeparatorItem2 As DevExpress.Utils.ToolTipSeparatorItem = New DevExpress.Utils.ToolTipSeparatorItem()
        Dim ToolTipTitleItem12 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim SuperToolTip7 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem13 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem7 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim ToolTipTitleItem14 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim SuperToolTip8 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem15 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem8 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim ToolTipSeparatorItem3 As DevExpress.Utils.ToolTipSeparatorItem = New DevExpress.Utils.ToolTipSeparatorItem()
        Dim ToolTipTitleItem16 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim SuperToolTip9 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem17 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem9 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim ToolTipSeparatorItem4 As DevExpress.Utils.ToolTipSeparatorItem = New DevExpress.Utils.ToolTipSeparatorItem()
        Dim ToolTipTitleItem18 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Me.LayoutControl1 = New DevExpress.XtraLayout.LayoutControl()
        Me.bt_RegistrarEmisorRFC = New DevExpress.XtraEditors.SimpleButton()
        Me.bt_RegresarRegistrarEmisorRFC = New DevExpress.XtraEditors.SimpleButton()
        Me.ckeb_VariosEmisores = New DevExpress.XtraEditors.CheckEdit()
        Me.cmbe_seleccionGrupo = New DevExpress.XtraEditors.ComboBoxEdit()
        Me.edt_NombreGrupo = New DevExpress.XtraEditors.TextEdit()
        Me.bt_AgregarGrupo = New DevExpress.XtraEditors.SimpleButton()
        Me.bt_SeleccionarTodos = New DevExpress.XtraEditors.SimpleButton()
        Me.bt_QuitarSeleccionGrupos = New DevExpress.XtraEditors.SimpleButton()
        Me.bt_DeseleccionarTodos = New DevExpress.XtraEditors.SimpleButton()
        Me.lkp_ProyectsId = New DevExpress.XtraEditors.LookUpEdit()
        Me.gc_ClientesProyectos = New DevExpress.XtraGrid.GridControl()
        Me.YView = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.GridColumn1 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn2 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn3 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.RepositoryItemLookUpEdit1 = New DevExpress.XtraEditors.Repository.RepositoryItemLookUpEdit()
        Me.RepositoryItemTextEdit1 = New DevExpress.XtraEditors.Repository.RepositoryItemTextEdit()
        Me.edt_RFC = New DevExpress.XtraEditors.TextEdit()
        Me.LayoutControlGroup1 = New DevExpress.XtraLayout.LayoutControlGroup()
        Me.SplitterItem1 = New DevExpress.XtraLayout.SplitterItem()
        Me.GroupControl2 = New DevExpress.XtraLayout.LayoutControlGroup()
        Me.LayoutControlItem2 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.GroupControl1 = New DevExpress.XtraLayout.LayoutControlGroup()
        Me.LayoutControlItem3 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem17 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.EmptySpaceItem2 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.LayoutControlGroup2 = New DevExpress.XtraLayout.LayoutControlGroup()
        Me.LayoutControlItem16 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem18 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem19 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem5 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem7 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlGroup5 = New DevExpress.XtraLayout.LayoutControlGroup()
        Me.LayoutControlItem4 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem6 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem8 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem9 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.EmptySpaceItem1 = New DevExpress.XtraLayout.EmptySpaceItem()
        CType(Me.LayoutControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.LayoutControl1.SuspendLayout()
        CType(Me.ckeb_VariosEmisores.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cmbe_seleccionGrupo.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.edt_NombreGrupo.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lkp_ProyectsId.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.gc_ClientesProyectos, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.YView, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemLookUpEdit1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemTextEdit1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.edt_RFC.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SplitterItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GroupControl2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GroupControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem17, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroup2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem16, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem18, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem19, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem7, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroup5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem8, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem9, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'LayoutControl1
        '
        Me.LayoutControl1.BackColor = System.Drawing.SystemColors.Control
        Me.LayoutControl1.Controls.Add(Me.bt_RegistrarEmisorRFC)
        Me.LayoutControl1.Controls.Add(Me.bt_RegresarRegistrarEmisorRFC)
        Me.LayoutControl1.Controls.Add(Me.ckeb_VariosEmisores)
        Me.LayoutControl1.Controls.Add(Me.cmbe_seleccionGrupo)
        Me.LayoutControl1.Controls.Add(Me.edt_NombreGrupo)
        Me.LayoutControl1.Controls.Add(Me.bt_AgregarGrupo)
        Me.LayoutControl1.Controls.Add(Me.bt_SeleccionarTodos)
        Me.LayoutControl1.Controls.Add(Me.bt_QuitarSeleccionGrupos)
        Me.LayoutControl1.Controls.Add(Me.bt_DeseleccionarTodos)
        Me.LayoutControl1.Controls.Add(Me.lkp_ProyectsId)
        Me.LayoutControl1.Controls.Add(Me.gc_ClientesProyectos)
        Me.LayoutControl1.Controls.Add(Me.edt_RFC)
        Me.LayoutControl1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LayoutControl1.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LayoutControl1.ForeColor = System.Drawing.SystemColors.HotTrack
        Me.LayoutControl1.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControl1.Name = "LayoutControl1"
        Me.LayoutControl1.OptionsCustomizationForm.DesignTimeCustomizationFormPositionAndSize = New System.Drawing.Rectangle(447, 121, 650, 400)
        Me.LayoutControl1.OptionsView.UseDefaultDragAndDropRendering = False
        Me.LayoutControl1.Root = Me.LayoutControlGroup1
        Me.LayoutControl1.Size = New System.Drawing.Size(400, 400)
        Me.LayoutControl1.TabIndex = 0
        Me.LayoutControl1.Text = "LayoutControl1"
        '
        'bt_RegistrarEmisorRFC
        '
        Me.bt_RegistrarEmisorRFC.Enabled = False
        Me.bt_RegistrarEmisorRFC.ImageOptions.Image = CType(resources.GetObject("bt_RegistrarEmisorRFC.ImageOptions.Image"), System.Drawing.Image)
        Me.bt_RegistrarEmisorRFC.Location = New System.Drawing.Point(293, 10)
        Me.bt_RegistrarEmisorRFC.Name = "bt_RegistrarEmisorRFC"
        Me.bt_RegistrarEmisorRFC.Size = New System.Drawing.Size(24, 22)
        Me.bt_RegistrarEmisorRFC.StyleController = Me.LayoutControl1
        ToolTipTitleItem1.Text = "Guarda un nuevo Emisor y su RFC."
        ToolTipItem1.LeftIndent = 6
        ToolTipItem1.Text = "Al guardar se inserta en la Lista del lado derecho por ultimo."
        ToolTipTitleItem2.LeftIndent = 6
        ToolTipTitleItem2.Text = "Los datos son validados en cuanto llena su informacion."
        SuperToolTip1.Items.Add(ToolTipTitleItem1)
        SuperToolTip1.Items.Add(ToolTipItem1)
        SuperToolTip1.Items.Add(ToolTipTitleItem2)
        Me.bt_RegistrarEmisorRFC.SuperTip = SuperToolTip1
        Me.bt_RegistrarEmisorRFC.TabIndex = 14
        '
        'bt_RegresarRegistrarEmisorRFC
        '
        Me.bt_RegresarRegistrarEmisorRFC.Enabled = False
        Me.bt_RegresarRegistrarEmisorRFC.ImageOptions.Image = CType(resources.GetObject("bt_RegresarRegistrarEmisorRFC.ImageOptions.Image"), System.Drawing.Image)
        Me.bt_RegresarRegistrarEmisorRFC.Location = New System.Drawing.Point(265, 10)
        Me.bt_RegresarRegistrarEmisorRFC.Name = "bt_RegresarRegistrarEmisorRFC"
        Me.bt_RegresarRegistrarEmisorRFC.Size = New System.Drawing.Size(24, 22)
        Me.bt_RegresarRegistrarEmisorRFC.StyleController = Me.LayoutControl1
        ToolTipTitleItem3.Text = "Cancela los cambios"
        ToolTipItem2.LeftIndent = 6
        ToolTipItem2.Text = "Cancela cualquier cambio realizado en la forma y el ultimo elemento agregado en " &
    "la Lista de la derecha se elimina."
        ToolTipTitleItem4.LeftIndent = 6
        ToolTipTitleItem4.Text = "Los datos son validados en cuanto llena su informacion."
        SuperToolTip2.Items.Add(ToolTipTitleItem3)
        SuperToolTip2.Items.Add(ToolTipItem2)
        SuperToolTip2.Items.Add(ToolTipTitleItem4)
        Me.bt_RegresarRegistrarEmisorRFC.SuperTip = SuperToolTip2
        Me.bt_RegresarRegistrarEmisorRFC.TabIndex = 13
        '
        'ckeb_VariosEmisores
        '
        Me.ckeb_VariosEmisores.Location = New System.Drawing.Point(10, 10)
        Me.ckeb_VariosEmisores.Name = "ckeb_VariosEmisores"
        Me.ckeb_VariosEmisores.Properties.Caption = "Varios Emisores"
        Me.ckeb_VariosEmisores.Size = New System.Drawing.Size(80, 19)
        Me.ckeb_VariosEmisores.StyleController = Me.LayoutControl1
        Me.ckeb_VariosEmisores.TabIndex = 12
        '
        'cmbe_seleccionGrupo
        '
        Me.cmbe_seleccionGrupo.Enabled = False
        Me.cmbe_seleccionGrupo.Location = New System.Drawing.Point(94, 10)
        Me.cmbe_seleccionGrupo.Name = "cmbe_seleccionGrupo"
        Me.cmbe_seleccionGrupo.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.cmbe_seleccionGrupo.Properties.NullValuePrompt = "Seleccion de grupos..."
        Me.cmbe_seleccionGrupo.Properties.NullValuePromptShowForEmptyValue = True
        Me.cmbe_seleccionGrupo.Size = New System.Drawing.Size(167, 20)
        Me.cmbe_seleccionGrupo.StyleController = Me.LayoutControl1
        Me.cmbe_seleccionGrupo.TabIndex = 11
        '
        'edt_NombreGrupo
        '
        Me.edt_NombreGrupo.Location = New System.Drawing.Point(84, 293)
        Me.edt_NombreGrupo.Name = "edt_NombreGrupo"
        Me.edt_NombreGrupo.Size = New System.Drawing.Size(303, 20)
        Me.edt_NombreGrupo.StyleController = Me.LayoutControl1
        ToolTipTitleItem5.Text = "Código Proyecto"
        ToolTipItem3.LeftIndent = 6
        ToolTipItem3.Text = "Permite definir el Nombre del grupo de clientes  con proyectos al cual se le agre" &
    "gan o quitan clientes y proyectos de la Lista de la derecha."
        ToolTipTitleItem6.LeftIndent = 6
        ToolTipTitleItem6.Text = "Los datos son validados en cuanto llena su informacion."
        SuperToolTip3.Items.Add(ToolTipTitleItem5)
        SuperToolTip3.Items.Add(ToolTipItem3)
        SuperToolTip3.Items.Add(ToolTipTitleItem6)
        Me.edt_NombreGrupo.SuperTip = SuperToolTip3
        Me.edt_NombreGrupo.TabIndex = 6
        '
        'bt_AgregarGrupo
        '
        Me.bt_AgregarGrupo.ImageOptions.Image = CType(resources.GetObject("bt_AgregarGrupo.ImageOptions.Image"), System.Drawing.Image)
        Me.bt_AgregarGrupo.Location = New System.Drawing.Point(202, 365)
        Me.bt_AgregarGrupo.Name = "bt_AgregarGrupo"
        Me.bt_AgregarGrupo.Size = New System.Drawing.Size(185, 22)
        Me.bt_AgregarGrupo.StyleController = Me.LayoutControl1
        ToolTipTitleItem7.Text = "Agregar Grupo"
        ToolTipItem4.LeftIndent = 6
        ToolTipItem4.Text = "Permite definir el Nombre del grupo de clientes  con proyectos al cual se le agre" &
    "gan o quitan clientes y proyectos de la Lista de la derecha."
        ToolTipTitleItem8.LeftIndent = 6
        ToolTipTitleItem8.Text = "Los datos son validados en cuanto llena su informacion."
        SuperToolTip4.Items.Add(ToolTipTitleItem7)
        SuperToolTip4.Items.Add(ToolTipItem4)
        SuperToolTip4.Items.Add(ToolTipSeparatorItem1)
        SuperToolTip4.Items.Add(ToolTipTitleItem8)
        Me.bt_AgregarGrupo.SuperTip = SuperToolTip4
        Me.bt_AgregarGrupo.TabIndex = 1
        Me.bt_AgregarGrupo.Text = "Agregar Grupo"
        '
        'bt_SeleccionarTodos
        '
        Me.bt_SeleccionarTodos.Appearance.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.bt_SeleccionarTodos.Appearance.ForeColor = System.Drawing.Color.Maroon
        Me.bt_SeleccionarTodos.Appearance.Options.UseFont = True
        Me.bt_SeleccionarTodos.Appearance.Options.UseForeColor = True
        Me.bt_SeleccionarTodos.ImageOptions.Image = CType(resources.GetObject("bt_SeleccionarTodos.ImageOptions.Image"), System.Drawing.Image)
        Me.bt_SeleccionarTodos.ImageOptions.ImageToTextAlignment = DevExpress.XtraEditors.ImageAlignToText.TopCenter
        Me.bt_SeleccionarTodos.Location = New System.Drawing.Point(347, 87)
        Me.bt_SeleccionarTodos.Name = "bt_SeleccionarTodos"
        Me.bt_SeleccionarTodos.Size = New System.Drawing.Size(40, 38)
        Me.bt_SeleccionarTodos.StyleController = Me.LayoutControl1
        ToolTipTitleItem9.Text = "Seleccionar todos"
        ToolTipItem5.LeftIndent = 6
        ToolTipItem5.Text = "Marca todos los Clientes y proyectos pertenescientes al grupo seleccionado."
        ToolTipTitleItem10.LeftIndent = 6
        ToolTipTitleItem10.Text = "Los datos son validados en cuanto llena su informacion."
        SuperToolTip5.Items.Add(ToolTipTitleItem9)
        SuperToolTip5.Items.Add(ToolTipItem5)
        SuperToolTip5.Items.Add(ToolTipTitleItem10)
        Me.bt_SeleccionarTodos.SuperTip = SuperToolTip5
        Me.bt_SeleccionarTodos.TabIndex = 4
        '
        'bt_QuitarSeleccionGrupos
        '
        Me.bt_QuitarSeleccionGrupos.ImageOptions.Image = CType(resources.GetObject("bt_QuitarSeleccionGrupos.ImageOptions.Image"), System.Drawing.Image)
        Me.bt_QuitarSeleccionGrupos.Location = New System.Drawing.Point(13, 365)
        Me.bt_QuitarSeleccionGrupos.Name = "bt_QuitarSeleccionGrupos"
        Me.bt_QuitarSeleccionGrupos.Size = New System.Drawing.Size(185, 22)
        Me.bt_QuitarSeleccionGrupos.StyleController = Me.LayoutControl1
        ToolTipTitleItem11.Text = "Quitar Selección Grupos"
        ToolTipItem6.LeftIndent = 6
        ToolTipItem6.Text = "Desmarca la selección de cualquier Grupo que tenga clientes y proyectos asociados" &
    "."
        ToolTipTitleItem12.LeftIndent = 6
        ToolTipTitleItem12.Text = "Los datos son validados en cuanto llena su informacion."
        SuperToolTip6.Items.Add(ToolTipTitleItem11)
        SuperToolTip6.Items.Add(ToolTipItem6)
        SuperToolTip6.Items.Add(ToolTipSeparatorItem2)
        SuperToolTip6.Items.Add(ToolTipTitleItem12)
        Me.bt_QuitarSeleccionGrupos.SuperTip = SuperToolTip6
        Me.bt_QuitarSeleccionGrupos.TabIndex = 0
        Me.bt_QuitarSeleccionGrupos.Text = "Quitar Selección Grupos"
        '
        'bt_DeseleccionarTodos
        '
        Me.bt_DeseleccionarTodos.Appearance.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.bt_DeseleccionarTodos.Appearance.ForeColor = System.Drawing.Color.RoyalBlue
        Me.bt_DeseleccionarTodos.Appearance.Options.UseFont = True
        Me.bt_DeseleccionarTodos.Appearance.Options.UseForeColor = True
        Me.bt_DeseleccionarTodos.ImageOptions.Image = CType(resources.GetObject("bt_DeseleccionarTodos.ImageOptions.Image"), System.Drawing.Image)
        Me.bt_DeseleccionarTodos.ImageOptions.ImageToTextAlignment = DevExpress.XtraEditors.ImageAlignToText.TopCenter
        Me.bt_DeseleccionarTodos.Location = New System.Drawing.Point(347, 45)
        Me.bt_DeseleccionarTodos.Name = "bt_DeseleccionarTodos"
        Me.bt_DeseleccionarTodos.Size = New System.Drawing.Size(40, 38)
        Me.bt_DeseleccionarTodos.StyleController = Me.LayoutControl1
        ToolTipTitleItem13.Text = "Deseleccionar todos"
        ToolTipItem7.LeftIndent = 6
        ToolTipItem7.Text = "Desmarca todos los Clientes y proyectos pertenescientes al grupo seleccionado."
        ToolTipTitleItem14.LeftIndent = 6
        ToolTipTitleItem14.Text = "Los datos son validados en cuanto llena su informacion."
        SuperToolTip7.Items.Add(ToolTipTitleItem13)
        SuperToolTip7.Items.Add(ToolTipItem7)
        SuperToolTip7.Items.Add(ToolTipTitleItem14)
        Me.bt_DeseleccionarTodos.SuperTip = SuperToolTip7
        Me.bt_DeseleccionarTodos.TabIndex = 3
        '
        'lkp_ProyectsId
        '
        Me.lkp_ProyectsId.Location = New System.Drawing.Point(84, 341)
        Me.lkp_ProyectsId.Name = "lkp_ProyectsId"
        Me.lkp_ProyectsId.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.lkp_ProyectsId.Size = New System.Drawing.Size(303, 20)
        Me.lkp_ProyectsId.StyleController = Me.LayoutControl1
        ToolTipTitleItem15.Text = "Id Proyecto"
        ToolTipItem8.LeftIndent = 6
        ToolTipItem8.Text = "Proyecto al que se desea tener acceso."
        ToolTipTitleItem16.LeftIndent = 6
        ToolTipTitleItem16.Text = "Los datos son validados en cuanto llena su informacion."
        SuperToolTip8.Items.Add(ToolTipTitleItem15)
        SuperToolTip8.Items.Add(ToolTipItem8)
        SuperToolTip8.Items.Add(ToolTipSeparatorItem3)
        SuperToolTip8.Items.Add(ToolTipTitleItem16)
        Me.lkp_ProyectsId.SuperTip = SuperToolTip8
        Me.lkp_ProyectsId.TabIndex = 8
        '
        'gc_ClientesProyectos
        '
        Me.gc_ClientesProyectos.Location = New System.Drawing.Point(10, 42)
        Me.gc_ClientesProyectos.MainView = Me.YView
        Me.gc_ClientesProyectos.Name = "gc_ClientesProyectos"
        Me.gc_ClientesProyectos.RepositoryItems.AddRange(New DevExpress.XtraEditors.Repository.RepositoryItem() {Me.RepositoryItemLookUpEdit1, Me.RepositoryItemTextEdit1})
        Me.gc_ClientesProyectos.Size = New System.Drawing.Size(330, 215)
        Me.gc_ClientesProyectos.TabIndex = 2
        Me.gc_ClientesProyectos.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.YView})
        '
        'YView
        '
        Me.YView.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.GridColumn1, Me.GridColumn2, Me.GridColumn3})
        Me.YView.GridControl = Me.gc_ClientesProyectos
        Me.YView.Name = "YView"
        Me.YView.NewItemRowText = "([Código Proyecto]+'¬'+[RFC])"
        Me.YView.OptionsEditForm.EditFormColumnCount = 1
        Me.YView.OptionsNavigation.EnterMoveNextColumn = True
        Me.YView.OptionsSelection.CheckBoxSelectorColumnWidth = 30
        Me.YView.OptionsSelection.MultiSelectMode = DevExpress.XtraGrid.Views.Grid.GridMultiSelectMode.CheckBoxRowSelect
        Me.YView.OptionsView.ShowGroupPanel = False
        Me.YView.OptionsView.ShowViewCaption = True
        Me.YView.ViewCaption = "Lista de todos los Clientes"
        '
        'GridColumn1
        '
        Me.GridColumn1.Caption = "Código Proyecto"
        Me.GridColumn1.FieldName = "Code"
        Me.GridColumn1.Name = "GridColumn1"
        Me.GridColumn1.OptionsColumn.AllowEdit = False
        Me.GridColumn1.OptionsColumn.ReadOnly = True
        Me.GridColumn1.Visible = True
        Me.GridColumn1.VisibleIndex = 0
        '
        'GridColumn2
        '
        Me.GridColumn2.Caption = "RFC"
        Me.GridColumn2.FieldName = "RFC"
        Me.GridColumn2.Name = "GridColumn2"
        Me.GridColumn2.OptionsColumn.AllowEdit = False
        Me.GridColumn2.OptionsColumn.ReadOnly = True
        Me.GridColumn2.Visible = True
        Me.GridColumn2.VisibleIndex = 1
        '
        'GridColumn3
        '
        Me.GridColumn3.Caption = "Id Proyecto"
        Me.GridColumn3.FieldName = "ProjectId"
        Me.GridColumn3.Name = "GridColumn3"
        Me.GridColumn3.OptionsColumn.AllowEdit = False
        Me.GridColumn3.Visible = True
        Me.GridColumn3.VisibleIndex = 2
        '
        'RepositoryItemLookUpEdit1
        '
        Me.RepositoryItemLookUpEdit1.AutoHeight = False
        Me.RepositoryItemLookUpEdit1.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.RepositoryItemLookUpEdit1.Name = "RepositoryItemLookUpEdit1"
        '
        'RepositoryItemTextEdit1
        '
        Me.RepositoryItemTextEdit1.AutoHeight = False
        Me.RepositoryItemTextEdit1.Name = "RepositoryItemTextEdit1"
        '
        'edt_RFC
        '
        Me.edt_RFC.Location = New System.Drawing.Point(84, 317)
        Me.edt_RFC.Name = "edt_RFC"
        Me.edt_RFC.Size = New System.Drawing.Size(303, 20)
        Me.edt_RFC.StyleController = Me.LayoutControl1
        ToolTipTitleItem17.Text = "RFC"
        ToolTipItem9.LeftIndent = 6
        ToolTipItem9.Text = "RFC Correspondiente al proyecto."
        ToolTipTitleItem18.LeftIndent = 6
        ToolTipTitleItem18.Text = "Los datos son validados en cuanto llena su informacion."
        SuperToolTip9.Items.Add(ToolTipTitleItem17)
        SuperToolTip9.Items.Add(ToolTipItem9)
        SuperToolTip9.Items.Add(ToolTipSeparatorItem4)
        SuperToolTip9.Items.Add(ToolTipTitleItem18)
        Me.edt_RFC.SuperTip = SuperToolTip9
        Me.edt_RFC.TabIndex = 7
        '
        'LayoutControlGroup1
        '
        Me.LayoutControlGroup1.EnableIndentsWithoutBorders = DevExpress.Utils.DefaultBoolean.[True]
        Me.LayoutControlGroup1.GroupBordersVisible = False
        Me.LayoutControlGroup1.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.SplitterItem1, Me.GroupControl2, Me.LayoutControlGroup2, Me.LayoutControlGroup5})
        Me.LayoutControlGroup1.Name = "Root"
        Me.LayoutControlGroup1.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 5, 5, 5)
        Me.LayoutControlGroup1.Size = New System.Drawing.Size(400, 400)
        Me.LayoutControlGroup1.TextVisible = False
        '
        'SplitterItem1
        '
        Me.SplitterItem1.AllowHotTrack = True
        Me.SplitterItem1.Inverted = True
        Me.SplitterItem1.IsCollapsed = True
        Me.SplitterItem1.IsCollapsible = DevExpress.Utils.DefaultBoolean.[True]
        Me.SplitterItem1.Location = New System.Drawing.Point(0, 257)
        Me.SplitterItem1.Name = "SplitterItem1"
        Me.SplitterItem1.Size = New System.Drawing.Size(390, 5)
        '
        'GroupControl2
        '
        Me.GroupControl2.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem2, Me.GroupControl1})
        Me.GroupControl2.Location = New System.Drawing.Point(0, 32)
        Me.GroupControl2.Name = "GroupControl2"
        Me.GroupControl2.Padding = New DevExpress.XtraLayout.Utils.Padding(0, 0, 0, 0)
        Me.GroupControl2.Size = New System.Drawing.Size(390, 225)
        Me.GroupControl2.Text = "RFC y ProyectoId"
        Me.GroupControl2.TextVisible = False
        '
        'LayoutControlItem2
        '
        Me.LayoutControlItem2.Control = Me.gc_ClientesProyectos
        Me.LayoutControlItem2.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItem2.Name = "LayoutControlItem2"
        Me.LayoutControlItem2.Size = New System.Drawing.Size(334, 219)
        Me.LayoutControlItem2.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem2.TextVisible = False
        '
        'GroupControl1
        '
        Me.GroupControl1.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem3, Me.LayoutControlItem17, Me.EmptySpaceItem2})
        Me.GroupControl1.Location = New System.Drawing.Point(334, 0)
        Me.GroupControl1.Name = "GroupControl1"
        Me.GroupControl1.Padding = New DevExpress.XtraLayout.Utils.Padding(0, 0, 0, 0)
        Me.GroupControl1.Size = New System.Drawing.Size(50, 219)
        Me.GroupControl1.TextVisible = False
        '
        'LayoutControlItem3
        '
        Me.LayoutControlItem3.Control = Me.bt_SeleccionarTodos
        Me.LayoutControlItem3.Location = New System.Drawing.Point(0, 42)
        Me.LayoutControlItem3.MaxSize = New System.Drawing.Size(44, 42)
        Me.LayoutControlItem3.MinSize = New System.Drawing.Size(44, 42)
        Me.LayoutControlItem3.Name = "LayoutControlItem3"
        Me.LayoutControlItem3.Size = New System.Drawing.Size(44, 42)
        Me.LayoutControlItem3.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem3.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem3.TextVisible = False
        '
        'LayoutControlItem17
        '
        Me.LayoutControlItem17.Control = Me.bt_DeseleccionarTodos
        Me.LayoutControlItem17.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItem17.MaxSize = New System.Drawing.Size(44, 42)
        Me.LayoutControlItem17.MinSize = New System.Drawing.Size(44, 42)
        Me.LayoutControlItem17.Name = "LayoutControlItem17"
        Me.LayoutControlItem17.Size = New System.Drawing.Size(44, 42)
        Me.LayoutControlItem17.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem17.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem17.TextVisible = False
        '
        'EmptySpaceItem2
        '
        Me.EmptySpaceItem2.AllowHotTrack = False
        Me.EmptySpaceItem2.Location = New System.Drawing.Point(0, 84)
        Me.EmptySpaceItem2.Name = "EmptySpaceItem2"
        Me.EmptySpaceItem2.Size = New System.Drawing.Size(44, 129)
        Me.EmptySpaceItem2.TextSize = New System.Drawing.Size(0, 0)
        '
        'LayoutControlGroup2
        '
        Me.LayoutControlGroup2.AppearanceGroup.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.LayoutControlGroup2.AppearanceGroup.Options.UseFont = True
        Me.LayoutControlGroup2.AppearanceGroup.Options.UseTextOptions = True
        Me.LayoutControlGroup2.AppearanceGroup.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.LayoutControlGroup2.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem16, Me.LayoutControlItem18, Me.LayoutControlItem19, Me.LayoutControlItem5, Me.LayoutControlItem7})
        Me.LayoutControlGroup2.Location = New System.Drawing.Point(0, 262)
        Me.LayoutControlGroup2.Name = "LayoutControlGroup2"
        Me.LayoutControlGroup2.Padding = New DevExpress.XtraLayout.Utils.Padding(3, 3, 3, 3)
        Me.LayoutControlGroup2.Size = New System.Drawing.Size(390, 128)
        Me.LayoutControlGroup2.Text = "Asignación de proyecto y Cliente por grupo"
        '
        'LayoutControlItem16
        '
        Me.LayoutControlItem16.AppearanceItemCaption.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.LayoutControlItem16.AppearanceItemCaption.Options.UseForeColor = True
        Me.LayoutControlItem16.AppearanceItemCaption.Options.UseTextOptions = True
        Me.LayoutControlItem16.AppearanceItemCaption.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.LayoutControlItem16.Control = Me.edt_NombreGrupo
        Me.LayoutControlItem16.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItem16.Name = "LayoutControlItem16"
        Me.LayoutControlItem16.Size = New System.Drawing.Size(378, 24)
        Me.LayoutControlItem16.Text = "Nombre del Grupo"
        Me.LayoutControlItem16.TextSize = New System.Drawing.Size(68, 13)
        '
        'LayoutControlItem18
        '
        Me.LayoutControlItem18.AppearanceItemCaption.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.LayoutControlItem18.AppearanceItemCaption.Options.UseForeColor = True
        Me.LayoutControlItem18.AppearanceItemCaption.Options.UseTextOptions = True
        Me.LayoutControlItem18.AppearanceItemCaption.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.LayoutControlItem18.Control = Me.edt_RFC
        Me.LayoutControlItem18.Location = New System.Drawing.Point(0, 24)
        Me.LayoutControlItem18.Name = "LayoutControlItem18"
        Me.LayoutControlItem18.Size = New System.Drawing.Size(378, 24)
        Me.LayoutControlItem18.Text = "RFC del Emisor"
        Me.LayoutControlItem18.TextSize = New System.Drawing.Size(68, 13)
        '
        'LayoutControlItem19
        '
        Me.LayoutControlItem19.AppearanceItemCaption.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.LayoutControlItem19.AppearanceItemCaption.Options.UseForeColor = True
        Me.LayoutControlItem19.AppearanceItemCaption.Options.UseTextOptions = True
        Me.LayoutControlItem19.AppearanceItemCaption.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.LayoutControlItem19.Control = Me.lkp_ProyectsId
        Me.LayoutControlItem19.Location = New System.Drawing.Point(0, 48)
        Me.LayoutControlItem19.Name = "LayoutControlItem19"
        Me.LayoutControlItem19.Size = New System.Drawing.Size(378, 24)
        Me.LayoutControlItem19.Text = "Proyecto"
        Me.LayoutControlItem19.TextSize = New System.Drawing.Size(68, 13)
        '
        'LayoutControlItem5
        '
        Me.LayoutControlItem5.Control = Me.bt_QuitarSeleccionGrupos
        Me.LayoutControlItem5.Location = New System.Drawing.Point(0, 72)
        Me.LayoutControlItem5.Name = "LayoutControlItem5"
        Me.LayoutControlItem5.Size = New System.Drawing.Size(189, 26)
        Me.LayoutControlItem5.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem5.TextVisible = False
        '
        'LayoutControlItem7
        '
        Me.LayoutControlItem7.Control = Me.bt_AgregarGrupo
        Me.LayoutControlItem7.Location = New System.Drawing.Point(189, 72)
        Me.LayoutControlItem7.Name = "LayoutControlItem7"
        Me.LayoutControlItem7.Size = New System.Drawing.Size(189, 26)
        Me.LayoutControlItem7.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem7.TextVisible = False
        '
        'LayoutControlGroup5
        '
        Me.LayoutControlGroup5.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem4, Me.LayoutControlItem6, Me.LayoutControlItem8, Me.LayoutControlItem9, Me.EmptySpaceItem1})
        Me.LayoutControlGroup5.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlGroup5.Name = "LayoutControlGroup5"
        Me.LayoutControlGroup5.Padding = New DevExpress.XtraLayout.Utils.Padding(0, 0, 0, 0)
        Me.LayoutControlGroup5.Size = New System.Drawing.Size(390, 32)
        Me.LayoutControlGroup5.Text = "Grupos de emisores"
        Me.LayoutControlGroup5.TextVisible = False
        '
        'LayoutControlItem4
        '
        Me.LayoutControlItem4.Control = Me.bt_RegistrarEmisorRFC
        Me.LayoutControlItem4.Location = New System.Drawing.Point(283, 0)
        Me.LayoutControlItem4.MaxSize = New System.Drawing.Size(28, 26)
        Me.LayoutControlItem4.MinSize = New System.Drawing.Size(28, 26)
        Me.LayoutControlItem4.Name = "LayoutControlItem4"
        Me.LayoutControlItem4.Size = New System.Drawing.Size(28, 26)
        Me.LayoutControlItem4.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem4.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem4.TextVisible = False
        '
        'LayoutControlItem6
        '
        Me.LayoutControlItem6.Control = Me.bt_RegresarRegistrarEmisorRFC
        Me.LayoutControlItem6.Location = New System.Drawing.Point(255, 0)
        Me.LayoutControlItem6.MaxSize = New System.Drawing.Size(28, 26)
        Me.LayoutControlItem6.MinSize = New System.Drawing.Size(28, 26)
        Me.LayoutControlItem6.Name = "LayoutControlItem6"
        Me.LayoutControlItem6.Size = New System.Drawing.Size(28, 26)
        Me.LayoutControlItem6.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem6.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem6.TextVisible = False
        '
        'LayoutControlItem8
        '
        Me.LayoutControlItem8.Control = Me.cmbe_seleccionGrupo
        Me.LayoutControlItem8.Location = New System.Drawing.Point(84, 0)
        Me.LayoutControlItem8.Name = "LayoutControlItem8"
        Me.LayoutControlItem8.Size = New System.Drawing.Size(171, 26)
        Me.LayoutControlItem8.Text = "Grupos a asignar"
        Me.LayoutControlItem8.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem8.TextVisible = False
        '
        'LayoutControlItem9
        '
        Me.LayoutControlItem9.Control = Me.ckeb_VariosEmisores
        Me.LayoutControlItem9.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItem9.Name = "LayoutControlItem9"
        Me.LayoutControlItem9.Size = New System.Drawing.Size(84, 26)
        Me.LayoutControlItem9.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem9.TextVisible = False
        '
        'EmptySpaceItem1
        '
        Me.EmptySpaceItem1.AllowHotTrack = False
        Me.EmptySpaceItem1.Location = New System.Drawing.Point(311, 0)
        Me.EmptySpaceItem1.Name = "EmptySpaceItem1"
        Me.EmptySpaceItem1.Size = New System.Drawing.Size(73, 26)
        Me.EmptySpaceItem1.TextSize = New System.Drawing.Size(0, 0)
        '
        'CTRL_MultiCompany
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.Controls.Add(Me.LayoutControl1)
        Me.Name = "CTRL_MultiCompany"
        Me.Size = New System.Drawing.Size(400, 400)
        CType(Me.LayoutControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.LayoutControl1.ResumeLayout(False)
        CType(Me.ckeb_VariosEmisores.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cmbe_seleccionGrupo.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.edt_NombreGrupo.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lkp_ProyectsId.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.gc_ClientesProyectos, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.YView, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemLookUpEdit1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemTextEdit1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.edt_RFC.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SplitterItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GroupControl2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GroupControl1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem17, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlGroup2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem16, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem18, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem19, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem7, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlGroup5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem8, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem9, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents LayoutControl1 As DevExpress.XtraLayout.LayoutControl
    Friend WithEvents edt_RFC As DevExpress.XtraEditors.TextEdit
    Friend WithEvents bt_RegistrarEmisorRFC As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents bt_RegresarRegistrarEmisorRFC As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents bt_AgregarGrupo As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents bt_QuitarSeleccionGrupos As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents bt_SeleccionarTodos As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents bt_DeseleccionarTodos As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents lkp_ProyectsId As DevExpress.XtraEditors.LookUpEdit
    Private WithEvents gc_ClientesProyectos As DevExpress.XtraGrid.GridControl
    Friend WithEvents YView As DevExpress.XtraGrid.Views.Grid.GridView
    Private WithEvents GridColumn1 As DevExpress.XtraGrid.Columns.GridColumn
    Private WithEvents GridColumn2 As DevExpress.XtraGrid.Columns.GridColumn
    Private WithEvents GridColumn3 As DevExpress.XtraGrid.Columns.GridColumn
    Private WithEvents RepositoryItemLookUpEdit1 As DevExpress.XtraEditors.Repository.RepositoryItemLookUpEdit
    Private WithEvents RepositoryItemTextEdit1 As DevExpress.XtraEditors.Repository.RepositoryItemTextEdit
    Friend WithEvents edt_NombreGrupo As DevExpress.XtraEditors.TextEdit
    Friend WithEvents LayoutControlGroup1 As DevExpress.XtraLayout.LayoutControlGroup
    Friend WithEvents SplitterItem1 As DevExpress.XtraLayout.SplitterItem
    Friend WithEvents LayoutControlItem2 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlItem3 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlItem5 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlItem7 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents cmbe_seleccionGrupo As DevExpress.XtraEditors.ComboBoxEdit
    Friend WithEvents LayoutControlItem8 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents EmptySpaceItem1 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents ckeb_VariosEmisores As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents GroupControl2 As DevExpress.XtraLayout.LayoutControlGroup
    Friend WithEvents GroupControl1 As DevExpress.XtraLayout.LayoutControlGroup
    Friend WithEvents LayoutControlGroup5 As DevExpress.XtraLayout.LayoutControlGroup
    Friend WithEvents LayoutControlItem9 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlItem16 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlItem17 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlItem18 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlItem19 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents EmptySpaceItem2 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents LayoutControlItem4 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlItem6 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlGroup2 As DevExpress.XtraLayout.LayoutControlGroup
End Class
