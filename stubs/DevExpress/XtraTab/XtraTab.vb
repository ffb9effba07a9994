' Stand-in for the DevExpress WinForms suite (DevExpress.XtraTab), written from the program's callers.
' XtraTabControl is a Windows Forms TabControl and each XtraTabPage a TabPage.
Imports System.ComponentModel

Namespace Global.DevExpress.XtraTab

    Public Class TabPageChangedEventArgs
        Inherits EventArgs
        Public Sub New(prevPage As XtraTabPage, page As XtraTabPage)
            Me.PrevPage = prevPage
            Me.Page = page
        End Sub
        Public ReadOnly Property PrevPage As XtraTabPage
        Public ReadOnly Property Page As XtraTabPage
    End Class

    Public Delegate Sub TabPageChangedEventHandler(sender As Object, e As TabPageChangedEventArgs)

    Public Class TabPageChangingEventArgs
        Inherits TabPageChangedEventArgs
        Public Sub New(prevPage As XtraTabPage, page As XtraTabPage)
            MyBase.New(prevPage, page)
        End Sub
        Public Property Cancel As Boolean
    End Class

    Public Delegate Sub TabPageChangingEventHandler(sender As Object, e As TabPageChangingEventArgs)

    ''' <summary>Appearances of a tab page.</summary>
    <TypeConverter(GetType(ExpandableObjectConverter))>
    Public Class PageAppearance
        Public ReadOnly Property Header As New DevExpress.Utils.AppearanceObject()
    End Class

    ''' <summary>A page of a tab control.</summary>
    Public Class XtraTabPage
        Inherits TabPage

        Private fPageVisible As Boolean = True
        Friend HiddenFrom As XtraTabControl
        Friend HiddenIndex As Integer

        Public Sub New()
            UseVisualStyleBackColor = True
        End Sub

        Public ReadOnly Property Appearance As New PageAppearance()

        Public Property Tooltip As String
            Get
                Return ToolTipText
            End Get
            Set(value As String)
                ToolTipText = value
            End Set
        End Property

        Public Property PageEnabled As Boolean
            Get
                Return Enabled
            End Get
            Set(value As Boolean)
                Enabled = value
            End Set
        End Property

        ''' <summary>A hidden page is taken out of its tab control and put back at its place when shown.</summary>
        Public Property PageVisible As Boolean
            Get
                Return fPageVisible
            End Get
            Set(value As Boolean)
                If fPageVisible = value Then Return
                fPageVisible = value
                ' Unlike DevExpress, where a hidden page stays in TabPages and only its header
                ' goes, the page is removed here, so TabPages.Count and the indexes of later pages
                ' drop while it is hidden.
                If Not value Then
                    Dim tc = TryCast(Parent, XtraTabControl)
                    If tc IsNot Nothing Then
                        HiddenFrom = tc
                        HiddenIndex = tc.TabPages.IndexOf(Me)
                        tc.TabPages.Remove(Me)
                    End If
                ElseIf HiddenFrom IsNot Nothing Then
                    Dim tc = HiddenFrom
                    HiddenFrom = Nothing
                    tc.TabPages.Insert(Math.Min(HiddenIndex, tc.TabPages.Count), Me)
                End If
            End Set
        End Property
    End Class

    ''' <summary>A tab control whose pages are XtraTabPages.</summary>
    Public Class XtraTabControl
        Inherits TabControl
        Implements ISupportInitialize

        Private fPrev As XtraTabPage
        Private fChanging As Boolean
        Private fPending As XtraTabPage

        Public Event SelectedPageChanged As TabPageChangedEventHandler
        Public Event SelectedPageChanging As TabPageChangingEventHandler

        ''' <summary>
        ''' Stored only: headers are always drawn in this stub, whereas DevExpress hides them when
        ''' this is False.
        ''' </summary>
        Public Property ShowTabHeader As DevExpress.Utils.DefaultBoolean

        Public Property SelectedTabPage As XtraTabPage
            Get
                Return TryCast(SelectedTab, XtraTabPage)
            End Get
            Set(value As XtraTabPage)
                ' The Designer names the selected page before it adds the pages.
                If value IsNot Nothing AndAlso Not TabPages.Contains(value) Then
                    fPending = value
                Else
                    SelectedTab = value
                End If
            End Set
        End Property

        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub

        Public Sub EndInit() Implements ISupportInitialize.EndInit
        End Sub

        Public Property SelectedTabPageIndex As Integer
            Get
                Return SelectedIndex
            End Get
            Set(value As Integer)
                SelectedIndex = value
            End Set
        End Property

        Protected Overrides Sub OnSelecting(e As TabControlCancelEventArgs)
            MyBase.OnSelecting(e)
            If e.Cancel OrElse fChanging Then Return
            Dim args As New TabPageChangingEventArgs(SelectedTabPage, TryCast(e.TabPage, XtraTabPage))
            RaiseEvent SelectedPageChanging(Me, args)
            If args.Cancel Then e.Cancel = True
            If e.TabPage IsNot Nothing AndAlso Not e.TabPage.Enabled Then e.Cancel = True
        End Sub

        Protected Overrides Sub OnSelectedIndexChanged(e As EventArgs)
            MyBase.OnSelectedIndexChanged(e)
            Dim page = SelectedTabPage
            Dim prev = fPrev
            fPrev = page
            RaiseEvent SelectedPageChanged(Me, New TabPageChangedEventArgs(prev, page))
        End Sub

        Protected Overrides Sub OnControlAdded(e As ControlEventArgs)
            MyBase.OnControlAdded(e)
            If fPending IsNot Nothing AndAlso e.Control Is fPending Then
                fPending = Nothing
                SelectedTab = CType(e.Control, TabPage)
            End If
            If fPrev Is Nothing Then fPrev = SelectedTabPage
        End Sub
    End Class

End Namespace
