' A DevExpress ribbon form built on the shared eBookGeneralRibbonForm base, holding its controls
' as fields that the designer half of the partial class fills in. The fields are a ribbon button,
' page and page group, a layout control with its root group, spacers and numbered layout items,
' two text editors and two combo editors, plus one DataRow reference. The constructor runs the
' base form's constructor first and then InitializeComponent, and the controls are usable only
' after that. Dispose releases the designer's component container and then always hands off to the
' base form's Dispose.
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Public Class xFEC1110010
    Inherits LORVAVEX.MINETRA.WinForms.eBookGeneralRibbonForm

    'Requerido por el Diseñador de Windows Forms
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' A ribbon button item. Like every control field here it is Private without WithEvents, so a
    ''' Handles clause cannot bind to it, and its events must be attached with AddHandler.
    ''' </summary>
    Private barCONF As DevExpress.XtraBars.BarButtonItem
    ''' <summary>
    ''' Ribbon page and page group; the group is the container a ribbon button like barCONF sits in
    ''' on the page.
    ''' </summary>
    Private RibbonPage2 As DevExpress.XtraBars.Ribbon.RibbonPage
    Private RibbonPageGroup2 As DevExpress.XtraBars.Ribbon.RibbonPageGroup
    ''' <summary>
    ''' Root of the form's body layout. Editors placed in it are positioned through
    ''' LayoutControlItem wrappers inside LayoutControlGroup1 rather than by their own Location and
    ''' Size.
    ''' </summary>
    Private LayoutControl1 As DevExpress.XtraLayout.LayoutControl
    Private LayoutControlGroup1 As DevExpress.XtraLayout.LayoutControlGroup
    ''' <summary>
    ''' Spacer items that take up spare room in the layout so the other items keep their size and
    ''' place when the form is resized.
    ''' </summary>
    Private EmptySpaceItem1 As DevExpress.XtraLayout.EmptySpaceItem
    Private EmptySpaceItem2 As DevExpress.XtraLayout.EmptySpaceItem
    ''' <summary>
    ''' Image list available to the ribbon and layout items. Images are picked from it by index, so
    ''' reordering it changes which picture each item shows.
    ''' </summary>
    Private ImageCollection1 As DevExpress.Utils.ImageCollection
    ''' <summary>
    ''' Numbered layout items, from 44 through 170 across these declarations. Each item wraps one
    ''' control in the layout and carries its caption and size rules. Removing one means removing it
    ''' from its parent group as well, or the layout keeps an orphan slot.
    ''' </summary>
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
    Private LayoutControlItem167 As DevExpress.XtraLayout.LayoutControlItem
    ''' <summary>
    ''' Free-text editor. Its value is read through EditValue or Text once InitializeComponent has
    ''' created it.
    ''' </summary>
    Private TextEdit1 As DevExpress.XtraEditors.TextEdit
    ''' <summary>
    ''' Layout items 168 to 170 are declared next to the editors, which points to them wrapping
    ''' these editors, though the pairing is set at design time.
    ''' </summary>
    Private LayoutControlItem168 As DevExpress.XtraLayout.LayoutControlItem
    Private LayoutControlItem169 As DevExpress.XtraLayout.LayoutControlItem
    Private TextEdit2 As DevExpress.XtraEditors.TextEdit
    Private LayoutControlItem170 As DevExpress.XtraLayout.LayoutControlItem
    ''' <summary>
    ''' Drop-down editors. The items they offer live in their Properties.Items collection, so what
    ''' they list depends on what is added there.
    ''' </summary>
    Private ComboBoxEdit2 As DevExpress.XtraEditors.ComboBoxEdit
    Private ComboBoxEdit3 As DevExpress.XtraEditors.ComboBoxEdit

    ''' <summary>
    ''' A single data row held by the form. Nothing in the constructor assigns it, so it stays
    ''' Nothing until some later code sets it. Any member that reads it must handle the Nothing
    ''' case.
    ''' </summary>
    Private dr As DataRow

    ''' <summary>
    ''' Parameterless constructor. It is the only one declared, so every instance builds its
    ''' controls the same way.
    ''' </summary>
    Public Sub New()
        ' The base ribbon form is built first, so whatever it sets up already exists when
        ' InitializeComponent adds this form's own controls.
        MyBase.New()
        ' Esta llamada al diseñador es requerida.
        InitializeComponent()
    End Sub

    'Form reemplaza a Dispose para limpiar la lista de componentes.
    <System.Diagnostics.DebuggerNonUserCode()>
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' The Finally block makes the base Dispose run even if disposing the container throws.
        ' Without it the form's window handle and base resources could be left behind.
        Try
            ' disposing is False when the runtime finalizer calls in. Managed objects must not be
            ' touched then, so the container is skipped. AndAlso also keeps the call away from a
            ' container that was never created.
            If disposing AndAlso components IsNot Nothing Then
                ' Disposing the container disposes every component registered in it, such as the
                ' image collection, so they need no separate cleanup here.
                components.Dispose()
            End If
        Finally
            ' Always called, with the same flag, so the base form gets the same managed or
            ' finalizer-only choice for its own cleanup.
            MyBase.Dispose(disposing)
        End Try
    End Sub

End Class
