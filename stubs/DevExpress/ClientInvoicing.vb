' Stand-in for the DevExpress WinForms suite: grouping and tooltip settings the client invoice editor
' (xFEC500211_33) sets on its grid and buttons. The stand-in keeps them; it draws no groups or tooltips.
Namespace DevExpress.XtraGrid.Views.Grid

    Partial Public Class GridView
        Public Property GroupCount As Integer
        Public Property GroupFooterShowMode As GroupFooterShowMode = GroupFooterShowMode.VisibleIfExpanded
        Public Property GroupRowHeight As Integer
    End Class

    Partial Public Class GridOptionsView
        Public Property ShowChildrenInGroupPanel As Boolean
        Public Property ShowGroupedColumns As Boolean
    End Class

End Namespace

Namespace DevExpress.XtraGrid.Columns

    Partial Public Class GridColumn
        Public Property ShowUnboundExpressionMenu As Boolean
    End Class

End Namespace

Namespace DevExpress.XtraEditors

    Partial Public Class SimpleButton
        Public Property ToolTipTitle As String = ""
    End Class

End Namespace
