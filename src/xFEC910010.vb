' Declares, as fields of one part of the partial class xFEC910010, the controls of a ribbon form
' that inherits its form behaviour from eBookGeneralRibbonForm. The fields cover a ribbon button,
' page and group, a layout control with a layout group, text and combo editors, the layout items
' and empty space items that place them, and an image collection. Nothing here creates, arranges
' or wires these objects. Each field holds Nothing until an instance is assigned to it.
Imports DevExpress.XtraLayout
Imports DevExpress.XtraEditors
Imports DevExpress.XtraBars

Imports DevExpress.XtraEditors.Controls
Imports DevExpress.XtraGrid
Imports DevExpress.XtraGrid.Views.Base
Imports DevExpress.XtraGrid.Views.BandedGrid

Partial Public Class xFEC910010
    Inherits LORVAVEX.MINETRA.WinForms.eBookGeneralRibbonForm

#Region "   Declaraciones"

    ''' <summary>
    ''' Each field is declared WithEvents, so a method of the class can attach to its events with a
    ''' Handles clause. Assigning a new object to such a field moves those handlers from the old
    ''' object to the new one. Friend access lets any code in the same assembly reach these
    ''' controls, not only this class.
    ''' </summary>
    Friend WithEvents lec As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents led As DevExpress.XtraBars.Ribbon.RibbonPage
    Friend WithEvents lee As DevExpress.XtraBars.Ribbon.RibbonPageGroup
    ''' <summary>
    ''' lef is the layout control and leg a layout control group. The LayoutControlItem and
    ''' EmptySpaceItem fields are layout elements rather than controls: they position and size
    ''' content but take no input themselves.
    ''' </summary>
    Friend WithEvents lef As DevExpress.XtraLayout.LayoutControl
    Friend WithEvents leg As DevExpress.XtraLayout.LayoutControlGroup
    ''' <summary>
    ''' Declaration order does not tie an editor to a layout item. A LayoutControlItem shows
    ''' whatever control is assigned to its Control property. There are 42 LayoutControlItem fields
    ''' but only 26 editor fields, so the pairing cannot be read from this list.
    ''' </summary>
    Friend WithEvents leh As DevExpress.XtraEditors.TextEdit
    Friend WithEvents lei As DevExpress.XtraEditors.TextEdit
    Friend WithEvents lej As DevExpress.XtraEditors.TextEdit
    Friend WithEvents lek As DevExpress.XtraEditors.TextEdit
    Friend WithEvents lel As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents lem As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents len As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents leo As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents lep As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents leq As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents ler As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents les As DevExpress.XtraLayout.LayoutControlItem
    ''' <summary>
    ''' leu, lev and lfc are EmptySpaceItem fields, which only reserve blank area inside the layout
    ''' and hold no control.
    ''' </summary>
    Friend WithEvents leu As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents lev As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents lew As DevExpress.XtraEditors.TextEdit
    Friend WithEvents lex As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents ley As DevExpress.XtraEditors.TextEdit
    Friend WithEvents lez As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents lfa As DevExpress.XtraEditors.TextEdit
    Friend WithEvents lfb As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents lfc As DevExpress.XtraLayout.EmptySpaceItem
    ''' <summary>
    ''' lfd is an ImageCollection, a store of images that other DevExpress components can pick from
    ''' by index. None of these declarations links it to a particular control.
    ''' </summary>
    Friend WithEvents lfd As DevExpress.Utils.ImageCollection
    Friend WithEvents lfe As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents lff As DevExpress.XtraEditors.TextEdit
    Friend WithEvents lfg As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents lfh As DevExpress.XtraEditors.TextEdit
    Friend WithEvents lfi As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents lfj As DevExpress.XtraEditors.TextEdit
    Friend WithEvents lfk As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents lfl As DevExpress.XtraEditors.TextEdit
    Friend WithEvents lfm As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents lfn As DevExpress.XtraEditors.TextEdit
    Friend WithEvents lfo As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents lfp As DevExpress.XtraEditors.TextEdit
    Friend WithEvents lfq As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents lfr As DevExpress.XtraEditors.TextEdit
    Friend WithEvents lfs As DevExpress.XtraEditors.TextEdit
    Friend WithEvents lft As DevExpress.XtraEditors.TextEdit
    Friend WithEvents lfu As DevExpress.XtraEditors.TextEdit
    Friend WithEvents lfv As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents lfw As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents lfx As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents lfy As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents lfz As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents lga As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents lgb As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents lgc As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents lgd As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents lge As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents lgf As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents lgg As DevExpress.XtraEditors.TextEdit
    ''' <summary>
    ''' lgh is the only ComboBoxEdit. Every other editor field in the list is a plain TextEdit.
    ''' </summary>
    Friend WithEvents lgh As DevExpress.XtraEditors.ComboBoxEdit
    Friend WithEvents lgi As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents lgj As DevExpress.XtraEditors.TextEdit
    Friend WithEvents lgk As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents lgl As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents lgm As DevExpress.XtraEditors.TextEdit
    Friend WithEvents lgn As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents lgo As DevExpress.XtraEditors.TextEdit
    Friend WithEvents lgp As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents lgq As DevExpress.XtraEditors.TextEdit
    Friend WithEvents lgr As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents lgs As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents lgt As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents lgu As DevExpress.XtraEditors.TextEdit
    Friend WithEvents lgv As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents lgw As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents lgx As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents lgy As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents lgz As DevExpress.XtraLayout.LayoutControlItem
    ''' <summary>
    ''' lha and lhb close the list as TextEdit fields with no layout item declared after them.
    ''' </summary>
    Friend WithEvents lha As DevExpress.XtraEditors.TextEdit
    Friend WithEvents lhb As DevExpress.XtraEditors.TextEdit
#End Region

End Class
