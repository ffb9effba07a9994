' Dialog form, built on the shared ribbon base form, that holds one data row for editing and shows
' two stacked text editors under a ribbon page with a single "Guardar" button. The constructor
' runs InitializeComponent, which wires the button into a group and page on the inherited
' RibbonControl and docks a layout control into the inherited ClientPanel. The caller hands in the
' row through EditingRow, which only stores and returns the reference in dataRowActual. Dispose
' releases the designer container before handing off to the base class, and does so even when that
' release throws.
<Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Public Partial Class xFEC1070010
	Inherits LORVAVEX.MINETRA.WinForms.eBookGeneralRibbonForm

	'Requerido por el Diseñador de Windows Forms
	Private components As System.ComponentModel.IContainer

	''' <summary>
	''' Ribbon button captioned "Guardar"; InitializeComponent adds it to RibbonControl.Items and
	''' links it into RibbonPageGroup1 through ItemLinks, and both steps are needed for it to appear
	''' on the page.
	''' </summary>
	Private BarButtonItem1 As DevExpress.XtraBars.BarButtonItem
	''' <summary>
	''' Ribbon page captioned "Inicio", appended to the inherited RibbonControl's Pages, holding
	''' RibbonPageGroup1 as its single group.
	''' </summary>
	Private RibbonPage1 As DevExpress.XtraBars.Ribbon.RibbonPage
	''' <summary>
	''' Group that carries the link to BarButtonItem1; moving the button means changing this group's
	''' ItemLinks, not the item itself.
	''' </summary>
	Private RibbonPageGroup1 As DevExpress.XtraBars.Ribbon.RibbonPageGroup
	''' <summary>
	''' Docked with Fill inside the inherited ClientPanel so it takes all space the base form leaves
	''' below the ribbon; each editor must be added both to its Controls and, wrapped in a layout
	''' item, to LayoutControlGroup1.Items.
	''' </summary>
	Private LayoutControl1 As DevExpress.XtraLayout.LayoutControl
	''' <summary>
	''' Root group of LayoutControl1 with group borders hidden, so the editors sit directly on the
	''' panel without a frame.
	''' </summary>
	Private LayoutControlGroup1 As DevExpress.XtraLayout.LayoutControlGroup
	Private EmptySpaceItem1 As DevExpress.XtraLayout.EmptySpaceItem
	Private EmptySpaceItem2 As DevExpress.XtraLayout.EmptySpaceItem
	Private ImageCollection1 As DevExpress.Utils.ImageCollection
	Private LayoutControlItem1 As DevExpress.XtraLayout.LayoutControlItem
	Private LayoutControlItem2 As DevExpress.XtraLayout.LayoutControlItem
	Private LayoutControlItem3 As DevExpress.XtraLayout.LayoutControlItem
	Private LayoutControlItem4 As DevExpress.XtraLayout.LayoutControlItem
	Private LayoutControlItem5 As DevExpress.XtraLayout.LayoutControlItem
	Private LayoutControlItem6 As DevExpress.XtraLayout.LayoutControlItem
	Private LayoutControlItem7 As DevExpress.XtraLayout.LayoutControlItem
	Private LayoutControlItem8 As DevExpress.XtraLayout.LayoutControlItem
	Private LayoutControlItem9 As DevExpress.XtraLayout.LayoutControlItem
	Private LayoutControlItem10 As DevExpress.XtraLayout.LayoutControlItem
	Private LayoutControlItem11 As DevExpress.XtraLayout.LayoutControlItem
	Private LayoutControlItem12 As DevExpress.XtraLayout.LayoutControlItem
	Private LayoutControlItem13 As DevExpress.XtraLayout.LayoutControlItem
	Private LayoutControlItem14 As DevExpress.XtraLayout.LayoutControlItem
	Private LayoutControlItem15 As DevExpress.XtraLayout.LayoutControlItem
	Private LayoutControlItem16 As DevExpress.XtraLayout.LayoutControlItem
	Private LayoutControlItem17 As DevExpress.XtraLayout.LayoutControlItem
	Private LayoutControlItem18 As DevExpress.XtraLayout.LayoutControlItem
	Private LayoutControlItem19 As DevExpress.XtraLayout.LayoutControlItem
	Private LayoutControlItem20 As DevExpress.XtraLayout.LayoutControlItem
	Private LayoutControlItem21 As DevExpress.XtraLayout.LayoutControlItem
	Private LayoutControlItem22 As DevExpress.XtraLayout.LayoutControlItem
	Private LayoutControlItem23 As DevExpress.XtraLayout.LayoutControlItem
	Private LayoutControlItem24 As DevExpress.XtraLayout.LayoutControlItem
	Private LayoutControlItem25 As DevExpress.XtraLayout.LayoutControlItem
	Private LayoutControlItem26 As DevExpress.XtraLayout.LayoutControlItem
	Private LayoutControlItem27 As DevExpress.XtraLayout.LayoutControlItem
	Private LayoutControlItem28 As DevExpress.XtraLayout.LayoutControlItem
	Private LayoutControlItem29 As DevExpress.XtraLayout.LayoutControlItem
	Private LayoutControlItem30 As DevExpress.XtraLayout.LayoutControlItem
	Private LayoutControlItem31 As DevExpress.XtraLayout.LayoutControlItem
	Private LayoutControlItem32 As DevExpress.XtraLayout.LayoutControlItem
	Private LayoutControlItem33 As DevExpress.XtraLayout.LayoutControlItem
	Private LayoutControlItem34 As DevExpress.XtraLayout.LayoutControlItem
	Private LayoutControlItem35 As DevExpress.XtraLayout.LayoutControlItem
	Private LayoutControlItem36 As DevExpress.XtraLayout.LayoutControlItem
	Private LayoutControlItem37 As DevExpress.XtraLayout.LayoutControlItem
	Private LayoutControlItem38 As DevExpress.XtraLayout.LayoutControlItem
	Private LayoutControlItem39 As DevExpress.XtraLayout.LayoutControlItem
	Private LayoutControlItem40 As DevExpress.XtraLayout.LayoutControlItem
	Private LayoutControlItem41 As DevExpress.XtraLayout.LayoutControlItem
	Private LayoutControlItem42 As DevExpress.XtraLayout.LayoutControlItem
	Private LayoutControlItem43 As DevExpress.XtraLayout.LayoutControlItem
	Private LayoutControlItem44 As DevExpress.XtraLayout.LayoutControlItem
	Private LayoutControlItem45 As DevExpress.XtraLayout.LayoutControlItem
	Private LayoutControlItem46 As DevExpress.XtraLayout.LayoutControlItem
	Private LayoutControlItem47 As DevExpress.XtraLayout.LayoutControlItem
	Private LayoutControlItem48 As DevExpress.XtraLayout.LayoutControlItem
	Private LayoutControlItem49 As DevExpress.XtraLayout.LayoutControlItem
	Private LayoutControlItem50 As DevExpress.XtraLayout.LayoutControlItem
	Private LayoutControlItem51 As DevExpress.XtraLayout.LayoutControlItem
	Private LayoutControlItem52 As DevExpress.XtraLayout.LayoutControlItem
	Private LayoutControlItem53 As DevExpress.XtraLayout.LayoutControlItem
	Private LayoutControlItem54 As DevExpress.XtraLayout.LayoutControlItem
	Private LayoutControlItem55 As DevExpress.XtraLayout.LayoutControlItem
	Private LayoutControlItem56 As DevExpress.XtraLayout.LayoutControlItem
	Private LayoutControlItem57 As DevExpress.XtraLayout.LayoutControlItem
	Private LayoutControlItem58 As DevExpress.XtraLayout.LayoutControlItem
	Private LayoutControlItem59 As DevExpress.XtraLayout.LayoutControlItem
	Private LayoutControlItem60 As DevExpress.XtraLayout.LayoutControlItem
	Private LayoutControlItem61 As DevExpress.XtraLayout.LayoutControlItem
	Private LayoutControlItem62 As DevExpress.XtraLayout.LayoutControlItem
	Private LayoutControlItem63 As DevExpress.XtraLayout.LayoutControlItem
	Private LayoutControlItem64 As DevExpress.XtraLayout.LayoutControlItem
	Private LayoutControlItem65 As DevExpress.XtraLayout.LayoutControlItem
	Private LayoutControlItem66 As DevExpress.XtraLayout.LayoutControlItem
	Private LayoutControlItem67 As DevExpress.XtraLayout.LayoutControlItem
	Private LayoutControlItem68 As DevExpress.XtraLayout.LayoutControlItem
	Private LayoutControlItem69 As DevExpress.XtraLayout.LayoutControlItem
	Private LayoutControlItem70 As DevExpress.XtraLayout.LayoutControlItem
	Private LayoutControlItem71 As DevExpress.XtraLayout.LayoutControlItem
	Private LayoutControlItem72 As DevExpress.XtraLayout.LayoutControlItem
	Private LayoutControlItem73 As DevExpress.XtraLayout.LayoutControlItem
	Private LayoutControlItem74 As DevExpress.XtraLayout.LayoutControlItem
	Private LayoutControlItem75 As DevExpress.XtraLayout.LayoutControlItem
	Private LayoutControlItem76 As DevExpress.XtraLayout.LayoutControlItem
	Private LayoutControlItem77 As DevExpress.XtraLayout.LayoutControlItem
	Private LayoutControlItem78 As DevExpress.XtraLayout.LayoutControlItem
	Private LayoutControlItem79 As DevExpress.XtraLayout.LayoutControlItem
	Private LayoutControlItem80 As DevExpress.XtraLayout.LayoutControlItem
	Private LayoutControlItem81 As DevExpress.XtraLayout.LayoutControlItem
	Private LayoutControlItem82 As DevExpress.XtraLayout.LayoutControlItem
	Private LayoutControlItem83 As DevExpress.XtraLayout.LayoutControlItem
	Private LayoutControlItem84 As DevExpress.XtraLayout.LayoutControlItem
	Private LayoutControlItem85 As DevExpress.XtraLayout.LayoutControlItem
	Private LayoutControlItem86 As DevExpress.XtraLayout.LayoutControlItem
	Private LayoutControlItem87 As DevExpress.XtraLayout.LayoutControlItem
	Private LayoutControlItem88 As DevExpress.XtraLayout.LayoutControlItem
	Private LayoutControlItem89 As DevExpress.XtraLayout.LayoutControlItem
	Private LayoutControlItem90 As DevExpress.XtraLayout.LayoutControlItem
	Private LayoutControlItem91 As DevExpress.XtraLayout.LayoutControlItem
	Private LayoutControlItem92 As DevExpress.XtraLayout.LayoutControlItem
	Private LayoutControlItem93 As DevExpress.XtraLayout.LayoutControlItem
	Private LayoutControlItem94 As DevExpress.XtraLayout.LayoutControlItem
	Private LayoutControlItem95 As DevExpress.XtraLayout.LayoutControlItem
	Private LayoutControlItem96 As DevExpress.XtraLayout.LayoutControlItem
	Private LayoutControlItem97 As DevExpress.XtraLayout.LayoutControlItem
	Private LayoutControlItem98 As DevExpress.XtraLayout.LayoutControlItem
	Private LayoutControlItem99 As DevExpress.XtraLayout.LayoutControlItem
	Private LayoutControlItem100 As DevExpress.XtraLayout.LayoutControlItem
	Private LayoutControlItem101 As DevExpress.XtraLayout.LayoutControlItem
	Private LayoutControlItem102 As DevExpress.XtraLayout.LayoutControlItem
	Private LayoutControlItem103 As DevExpress.XtraLayout.LayoutControlItem
	Private LayoutControlItem104 As DevExpress.XtraLayout.LayoutControlItem
	Private LayoutControlItem105 As DevExpress.XtraLayout.LayoutControlItem
	Private LayoutControlItem106 As DevExpress.XtraLayout.LayoutControlItem
	Private LayoutControlItem107 As DevExpress.XtraLayout.LayoutControlItem
	Private LayoutControlItem108 As DevExpress.XtraLayout.LayoutControlItem
	Private LayoutControlItem109 As DevExpress.XtraLayout.LayoutControlItem
	Private LayoutControlItem110 As DevExpress.XtraLayout.LayoutControlItem
	Private LayoutControlItem111 As DevExpress.XtraLayout.LayoutControlItem
	Private LayoutControlItem112 As DevExpress.XtraLayout.LayoutControlItem
	Private LayoutControlItem113 As DevExpress.XtraLayout.LayoutControlItem
	Private LayoutControlItem114 As DevExpress.XtraLayout.LayoutControlItem
	Private LayoutControlItem115 As DevExpress.XtraLayout.LayoutControlItem
	Private LayoutControlItem116 As DevExpress.XtraLayout.LayoutControlItem
	Private LayoutControlItem117 As DevExpress.XtraLayout.LayoutControlItem
	Private LayoutControlItem118 As DevExpress.XtraLayout.LayoutControlItem
	Private LayoutControlItem119 As DevExpress.XtraLayout.LayoutControlItem
	Private LayoutControlItem120 As DevExpress.XtraLayout.LayoutControlItem
	Private LayoutControlItem121 As DevExpress.XtraLayout.LayoutControlItem
	Private LayoutControlItem122 As DevExpress.XtraLayout.LayoutControlItem
	Private LayoutControlItem123 As DevExpress.XtraLayout.LayoutControlItem
	Private LayoutControlItem124 As DevExpress.XtraLayout.LayoutControlItem
	Private LayoutControlItem125 As DevExpress.XtraLayout.LayoutControlItem
	Private LayoutControlItem126 As DevExpress.XtraLayout.LayoutControlItem
	Private LayoutControlItem127 As DevExpress.XtraLayout.LayoutControlItem
	Private LayoutControlItem128 As DevExpress.XtraLayout.LayoutControlItem
	Private LayoutControlItem129 As DevExpress.XtraLayout.LayoutControlItem
	Private LayoutControlItem130 As DevExpress.XtraLayout.LayoutControlItem
	Private LayoutControlItem131 As DevExpress.XtraLayout.LayoutControlItem
	Private LayoutControlItem132 As DevExpress.XtraLayout.LayoutControlItem
	Private LayoutControlItem133 As DevExpress.XtraLayout.LayoutControlItem
	Private LayoutControlItem134 As DevExpress.XtraLayout.LayoutControlItem
	Private LayoutControlItem135 As DevExpress.XtraLayout.LayoutControlItem
	Private LayoutControlItem136 As DevExpress.XtraLayout.LayoutControlItem
	Private LayoutControlItem137 As DevExpress.XtraLayout.LayoutControlItem
	Private LayoutControlItem138 As DevExpress.XtraLayout.LayoutControlItem
	Private LayoutControlItem139 As DevExpress.XtraLayout.LayoutControlItem
	Private LayoutControlItem140 As DevExpress.XtraLayout.LayoutControlItem
	Private LayoutControlItem141 As DevExpress.XtraLayout.LayoutControlItem
	Private LayoutControlItem142 As DevExpress.XtraLayout.LayoutControlItem
	Private LayoutControlItem143 As DevExpress.XtraLayout.LayoutControlItem
	Private LayoutControlItem144 As DevExpress.XtraLayout.LayoutControlItem
	Private LayoutControlItem145 As DevExpress.XtraLayout.LayoutControlItem
	Private LayoutControlItem146 As DevExpress.XtraLayout.LayoutControlItem
	Private LayoutControlItem147 As DevExpress.XtraLayout.LayoutControlItem
	Private LayoutControlItem148 As DevExpress.XtraLayout.LayoutControlItem
	Private LayoutControlItem149 As DevExpress.XtraLayout.LayoutControlItem
	Private LayoutControlItem150 As DevExpress.XtraLayout.LayoutControlItem
	Private LayoutControlItem151 As DevExpress.XtraLayout.LayoutControlItem
	Private LayoutControlItem152 As DevExpress.XtraLayout.LayoutControlItem
	Private LayoutControlItem153 As DevExpress.XtraLayout.LayoutControlItem
	Private LayoutControlItem154 As DevExpress.XtraLayout.LayoutControlItem
	Private LayoutControlItem155 As DevExpress.XtraLayout.LayoutControlItem
	Private LayoutControlItem156 As DevExpress.XtraLayout.LayoutControlItem
	Private LayoutControlItem157 As DevExpress.XtraLayout.LayoutControlItem
	Private LayoutControlItem158 As DevExpress.XtraLayout.LayoutControlItem
	Private LayoutControlItem159 As DevExpress.XtraLayout.LayoutControlItem
	Private LayoutControlItem160 As DevExpress.XtraLayout.LayoutControlItem
	Private LayoutControlItem161 As DevExpress.XtraLayout.LayoutControlItem
	Private LayoutControlItem162 As DevExpress.XtraLayout.LayoutControlItem
	Private LayoutControlItem163 As DevExpress.XtraLayout.LayoutControlItem
	Private LayoutControlItem164 As DevExpress.XtraLayout.LayoutControlItem
	Private LayoutControlItem165 As DevExpress.XtraLayout.LayoutControlItem
	Private LayoutControlItem166 As DevExpress.XtraLayout.LayoutControlItem
	''' <summary>
	''' First editor, placed by its inline layout item at point (0, 0) with size 440 by 26 and an
	''' empty caption.
	''' </summary>
	Private TextEdit1 As DevExpress.XtraEditors.TextEdit
	Private LayoutControlItem167 As DevExpress.XtraLayout.LayoutControlItem
	''' <summary>
	''' Second editor, placed at point (0, 26), right under TextEdit1 because each row is 26 high; a
	''' third row following the same pattern would start at y 52. Its width of 440 leaves 20 of the
	''' form's 460 client width free.
	''' </summary>
	Private TextEdit2 As DevExpress.XtraEditors.TextEdit
	Private LayoutControlItem168 As DevExpress.XtraLayout.LayoutControlItem

	''' <summary>
	''' Backing store for EditingRow; holds the same DataRow object the caller passed in, since
	''' DataRow is a reference type, and starts as Nothing until the property is set.
	''' </summary>
	Private dataRowActual As DataRow

	''' <summary>
	''' The base constructor runs implicitly before this body, so the inherited RibbonControl and
	''' ClientPanel that InitializeComponent adds to must already exist by then; InitializeComponent
	''' also suspends layout while building and resumes it without forcing an immediate layout pass.
	''' </summary>
	Public Sub New()
		InitializeComponent()
	End Sub

	'Form reemplaza a Dispose para limpiar la lista de componentes.
	<System.Diagnostics.DebuggerNonUserCode()> _
	Protected Overrides Sub Dispose(ByVal disposing As Boolean)
		' Try/Finally guarantees MyBase.Dispose runs even if disposing the designer container
		' throws, so the base form's own cleanup is never skipped.
		Try
			' Managed components are released only on the explicit Dispose path, where disposing
			' is True; when components is Nothing the release is skipped and only the base cleanup
			' runs.
			If disposing AndAlso components IsNot Nothing Then
				' Disposing the container disposes every component registered in it.
				components.Dispose()
			End If
		Finally
			' Passes the same disposing flag on, so the base form takes the same managed or
			' finalizer path as this override.
			MyBase.Dispose(disposing)
		End Try
	End Sub


	''' <summary>
	''' La fila que edita el diálogo; el llamador la asigna antes de abrirlo.
	''' </summary>
	Public Property EditingRow As DataRow
		Get
			' Returns the stored reference as is, Nothing if nothing was assigned; changes made to
			' it are changes to the caller's row and its table.
			Return dataRowActual
		End Get
		Set(ByVal value As DataRow)
			' Stores the reference with no check, so Nothing is accepted and assigning again
			' simply replaces the previous row.
			dataRowActual = value
		End Set
	End Property

	Private Sub InitializeComponent()
		Me.BarButtonItem1 = New DevExpress.XtraBars.BarButtonItem()
		Me.RibbonPage1 = New DevExpress.XtraBars.Ribbon.RibbonPage()
		Me.RibbonPageGroup1 = New DevExpress.XtraBars.Ribbon.RibbonPageGroup()
		Me.LayoutControl1 = New DevExpress.XtraLayout.LayoutControl()
		Me.LayoutControlGroup1 = New DevExpress.XtraLayout.LayoutControlGroup()
		Me.TextEdit1 = New DevExpress.XtraEditors.TextEdit()
		Me.TextEdit2 = New DevExpress.XtraEditors.TextEdit()
		Me.SuspendLayout()
		'
		'BarButtonItem1
		'
		Me.BarButtonItem1.Caption = "Guardar"
		Me.BarButtonItem1.Name = "BarButtonItem1"
		Me.RibbonControl.Items.Add(Me.BarButtonItem1)
		Me.RibbonPageGroup1.ItemLinks.Add(Me.BarButtonItem1)
		Me.RibbonPageGroup1.Name = "RibbonPageGroup1"
		Me.RibbonPage1.Groups.Add(Me.RibbonPageGroup1)
		Me.RibbonPage1.Name = "RibbonPage1"
		Me.RibbonPage1.Text = "Inicio"
		Me.RibbonControl.Pages.Add(Me.RibbonPage1)
		'
		'LayoutControl1: one editor a row, its caption beside it
		'
		Me.LayoutControl1.Dock = System.Windows.Forms.DockStyle.Fill
		Me.LayoutControl1.Name = "LayoutControl1"
		Me.LayoutControl1.Root = Me.LayoutControlGroup1
		Me.LayoutControlGroup1.Name = "LayoutControlGroup1"
		Me.LayoutControlGroup1.GroupBordersVisible = False
		Me.TextEdit1.Name = "TextEdit1"
		Me.LayoutControl1.Controls.Add(Me.TextEdit1)
		Me.LayoutControlGroup1.Items.Add(New DevExpress.XtraLayout.LayoutControlItem() With {.Control = Me.TextEdit1, .Text = "", .Location = New System.Drawing.Point(0, 0), .Size = New System.Drawing.Size(440, 26)})
		Me.TextEdit2.Name = "TextEdit2"
		Me.LayoutControl1.Controls.Add(Me.TextEdit2)
		Me.LayoutControlGroup1.Items.Add(New DevExpress.XtraLayout.LayoutControlItem() With {.Control = Me.TextEdit2, .Text = "", .Location = New System.Drawing.Point(0, 26), .Size = New System.Drawing.Size(440, 26)})
		Me.ClientPanel.Controls.Add(Me.LayoutControl1)
		'
		'xFEC1070010
		'
		Me.ClientSize = New System.Drawing.Size(460, 252)
		Me.Name = "xFEC1070010"
		Me.Text = "xFEC1070010"
		Me.ResumeLayout(False)
	End Sub

End Class
