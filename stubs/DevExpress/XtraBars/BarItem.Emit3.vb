' Stand-in for the DevExpress WinForms suite (DevExpress.XtraBars): Visible of a bar item, which the
' issued-invoice screen sets; it is the item's Visibility seen as a Boolean.
Namespace Global.DevExpress.XtraBars

    Partial Public MustInherit Class BarItem

        Public Property Visible As Boolean
            Get
                Return Visibility <> BarItemVisibility.Never
            End Get
            Set(value As Boolean)
                Visibility = If(value, BarItemVisibility.Always, BarItemVisibility.Never)
            End Set
        End Property

    End Class

End Namespace
