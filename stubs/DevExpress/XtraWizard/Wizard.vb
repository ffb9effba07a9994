' Stand-in for the DevExpress WinForms suite (DevExpress.XtraWizard), written from the program's callers.
' The wizard is a Windows Forms panel: a header with the page's title and description, the selected page, and
' Back / Next / Finish / Cancel buttons. Moving on validates the page (PageValidating), commits it (PageCommit)
' and lets the form change or stop the move (SelectedPageChanging) before SelectedPageChanged.
Imports System.ComponentModel
Imports System.Collections.ObjectModel

Namespace Global.DevExpress.XtraWizard

    Public Enum Direction
        Forward = 0
        Backward = 1
    End Enum

    Public Class WizardPageValidatingEventArgs
        Inherits EventArgs
        Public Sub New(direction As Direction)
            Me.Direction = direction
        End Sub
        Public ReadOnly Property Direction As Direction
        Public Property Valid As Boolean = True
        Public Property ErrorText As String = ""
    End Class

    Public Delegate Sub WizardPageValidatingEventHandler(sender As Object, e As WizardPageValidatingEventArgs)

    Public Class WizardPageChangedEventArgs
        Inherits EventArgs
        Public Sub New(prevPage As BaseWizardPage, page As BaseWizardPage, direction As Direction)
            Me.PrevPage = prevPage
            Me.Page = page
            Me.Direction = direction
        End Sub
        Public ReadOnly Property PrevPage As BaseWizardPage
        Public Property Page As BaseWizardPage
        Public ReadOnly Property Direction As Direction
    End Class

    Public Delegate Sub WizardPageChangedEventHandler(sender As Object, e As WizardPageChangedEventArgs)

    Public Class WizardPageChangingEventArgs
        Inherits WizardPageChangedEventArgs
        Public Sub New(prevPage As BaseWizardPage, page As BaseWizardPage, direction As Direction)
            MyBase.New(prevPage, page, direction)
        End Sub
        Public Property Cancel As Boolean
    End Class

    Public Delegate Sub WizardPageChangingEventHandler(sender As Object, e As WizardPageChangingEventArgs)

    ''' <summary>Base of the wizard's pages: a panel with the page's controls.</summary>
    <ToolboxItem(False)>
    Public Class BaseWizardPage
        Inherits Panel

        Private fAllowBack As Boolean = True
        Private fAllowCancel As Boolean = True
        Private fPageText As String = ""
        Friend Wizard As WizardControl

        Public Event PageValidating As WizardPageValidatingEventHandler
        Public Event PageCommit As EventHandler

        Public Overrides Property Text As String
            Get
                Return fPageText
            End Get
            Set(value As String)
                fPageText = If(value, "")
                Refresh2()
            End Set
        End Property

        Public Property AllowBack As Boolean
            Get
                Return fAllowBack
            End Get
            Set(value As Boolean)
                fAllowBack = value : Refresh2()
            End Set
        End Property

        Public Property AllowCancel As Boolean
            Get
                Return fAllowCancel
            End Get
            Set(value As Boolean)
                fAllowCancel = value : Refresh2()
            End Set
        End Property

        Friend Sub Refresh2()
            If Wizard IsNot Nothing AndAlso Wizard.SelectedPage Is Me Then Wizard.UpdateChrome()
        End Sub

        Friend Function RaiseValidating(direction As Direction) As WizardPageValidatingEventArgs
            Dim e As New WizardPageValidatingEventArgs(direction)
            RaiseEvent PageValidating(Me, e)
            Return e
        End Function

        Friend Sub RaiseCommit()
            RaiseEvent PageCommit(Me, EventArgs.Empty)
        End Sub

        ''' <summary>The text shown under the page title.</summary>
        Friend Overridable ReadOnly Property HeaderDescription As String
            Get
                Return ""
            End Get
        End Property

        ''' <summary>The text shown beside the buttons.</summary>
        Friend Overridable ReadOnly Property FooterText As String
            Get
                Return ""
            End Get
        End Property
    End Class

    ''' <summary>An inner page: title and description over the page's controls.</summary>
    Public Class WizardPage
        Inherits BaseWizardPage
        Private fDescription As String = ""
        Private fFinishText As String = ""
        ''' <summary>Text a caller appends to the page (shown under its description).</summary>
        Public Property FinishText As String
            Get
                Return fFinishText
            End Get
            Set(value As String)
                fFinishText = If(value, "")
                Refresh2()
            End Set
        End Property
        Public Property DescriptionText As String
            Get
                Return fDescription
            End Get
            Set(value As String)
                fDescription = If(value, "")
                Refresh2()
            End Set
        End Property
        Friend Overrides ReadOnly Property HeaderDescription As String
            Get
                Return If(fFinishText = "", fDescription, fDescription & Environment.NewLine & fFinishText)
            End Get
        End Property
    End Class

    ''' <summary>The first page: an introduction.</summary>
    Public Class WelcomeWizardPage
        Inherits BaseWizardPage
        Private fIntro As String = ""
        Private fProceed As String = ""
        Public Property IntroductionText As String
            Get
                Return fIntro
            End Get
            Set(value As String)
                fIntro = If(value, "")
                Refresh2()
            End Set
        End Property
        Public Property ProceedText As String
            Get
                Return fProceed
            End Get
            Set(value As String)
                fProceed = If(value, "")
                Refresh2()
            End Set
        End Property
        Friend Overrides ReadOnly Property HeaderDescription As String
            Get
                Return fIntro
            End Get
        End Property
        Friend Overrides ReadOnly Property FooterText As String
            Get
                Return fProceed
            End Get
        End Property
    End Class

    ''' <summary>The last page: what was done, and Finish.</summary>
    Public Class CompletionWizardPage
        Inherits BaseWizardPage
        Private fFinish As String = ""
        Private fProceed As String = ""
        Public Property FinishText As String
            Get
                Return fFinish
            End Get
            Set(value As String)
                fFinish = If(value, "")
                Refresh2()
            End Set
        End Property
        Public Property ProceedText As String
            Get
                Return fProceed
            End Get
            Set(value As String)
                fProceed = If(value, "")
                Refresh2()
            End Set
        End Property
        Friend Overrides ReadOnly Property HeaderDescription As String
            Get
                Return fFinish
            End Get
        End Property
        Friend Overrides ReadOnly Property FooterText As String
            Get
                Return fProceed
            End Get
        End Property
    End Class

    Public Class WizardPageCollection
        Inherits Collection(Of BaseWizardPage)
        Friend Owner As WizardControl
        Public Sub AddRange(pages As BaseWizardPage())
            For Each p In pages
                Add(p)
            Next
        End Sub
        Protected Overrides Sub InsertItem(index As Integer, item As BaseWizardPage)
            MyBase.InsertItem(index, item)
            Owner.PageAdded(item)
        End Sub
    End Class

    ''' <summary>The wizard: one page at a time with Back / Next / Finish / Cancel.</summary>
    Public Class WizardControl
        Inherits Panel
        Implements ISupportInitialize

        Private ReadOnly fHeader As New Panel()
        Private ReadOnly fTitle As New Label()
        Private ReadOnly fDescription As New Label()
        Private ReadOnly fFooter As New Panel()
        Private ReadOnly fFooterText As New Label()
        Private ReadOnly fBack As New Button()
        Private ReadOnly fNext As New Button()
        Private ReadOnly fCancel As New Button()
        Private ReadOnly fBody As New Panel()
        Private fSelected As BaseWizardPage
        Private fNextText As String = "&Next >"
        Private fPreviousText As String = "< &Back"
        Private fFinishText As String = "&Finish"
        Private fCancelText As String = "Cancel"

        Public Event SelectedPageChanging As WizardPageChangingEventHandler
        Public Event SelectedPageChanged As WizardPageChangedEventHandler

        Public Sub New()
            Pages.Owner = Me
            fHeader.Dock = DockStyle.Top
            fHeader.Height = 64
            fHeader.BackColor = SystemColors.Window
            fTitle.Dock = DockStyle.Top
            fTitle.Height = 24
            fTitle.Font = New Font(Font.FontFamily, 10.0!, FontStyle.Bold)
            fTitle.Padding = New Padding(8, 4, 0, 0)
            fDescription.Dock = DockStyle.Fill
            fDescription.Padding = New Padding(16, 2, 8, 2)
            fHeader.Controls.Add(fDescription)
            fHeader.Controls.Add(fTitle)
            fFooter.Dock = DockStyle.Bottom
            fFooter.Height = 44
            For Each b In New Button() {fBack, fNext, fCancel}
                b.Size = New Size(88, 26)
                b.Anchor = AnchorStyles.Top Or AnchorStyles.Right
                fFooter.Controls.Add(b)
            Next
            fFooterText.AutoSize = False
            fFooterText.Location = New Point(8, 4)
            fFooterText.Size = New Size(100, 36)
            fFooterText.Anchor = AnchorStyles.Left Or AnchorStyles.Top Or AnchorStyles.Right
            fFooter.Controls.Add(fFooterText)
            fBody.Dock = DockStyle.Fill
            AddHandler fBack.Click, Sub(s, e) GoBack()
            AddHandler fNext.Click, Sub(s, e) GoNext()
            AddHandler fCancel.Click, Sub(s, e) DoCancel()
            MyBase.Controls.Add(fBody)
            MyBase.Controls.Add(fFooter)
            MyBase.Controls.Add(fHeader)
            UpdateChrome()
        End Sub

        Public ReadOnly Property Pages As New WizardPageCollection()

        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub

        Public Sub EndInit() Implements ISupportInitialize.EndInit
            UpdateChrome()
        End Sub
        ''' <summary>
        ''' Image, HeaderImage and ImageLayout are only stored in this stub and nothing draws them,
        ''' while the DevExpress wizard paints its images on its pages.
        ''' </summary>
        Public Property Image As Image
        Public Property HeaderImage As Image
        Public Property ImageLayout As ImageLayout

        Public Property NextText As String
            Get
                Return fNextText
            End Get
            Set(value As String)
                fNextText = value : UpdateChrome()
            End Set
        End Property

        Public Property PreviousText As String
            Get
                Return fPreviousText
            End Get
            Set(value As String)
                fPreviousText = value : UpdateChrome()
            End Set
        End Property

        Public Property FinishText As String
            Get
                Return fFinishText
            End Get
            Set(value As String)
                fFinishText = value : UpdateChrome()
            End Set
        End Property

        Public Property CancelText As String
            Get
                Return fCancelText
            End Get
            Set(value As String)
                fCancelText = value : UpdateChrome()
            End Set
        End Property

        ''' <summary>
        ''' HelpText is only stored in this stub, and the footer has no Help button to show it,
        ''' unlike the DevExpress wizard.
        ''' </summary>
        Public Property HelpText As String

        Public Property SelectedPage As BaseWizardPage
            Get
                Return fSelected
            End Get
            Set(value As BaseWizardPage)
                ShowPage(value)
            End Set
        End Property

        ''' <summary>Pages the Designer adds to Controls are moved into the page area.</summary>
        Protected Overrides Sub OnControlAdded(e As ControlEventArgs)
            MyBase.OnControlAdded(e)
            Dim page = TryCast(e.Control, BaseWizardPage)
            If page IsNot Nothing Then AdoptPage(page)
        End Sub

        Private Sub AdoptPage(page As BaseWizardPage)
            page.Wizard = Me
            If page.Parent IsNot fBody Then
                MyBase.Controls.Remove(page)
                fBody.Controls.Add(page)
            End If
            page.Dock = DockStyle.Fill
            page.Visible = page Is fSelected
        End Sub

        Friend Sub PageAdded(page As BaseWizardPage)
            AdoptPage(page)
            If fSelected Is Nothing Then ShowPage(page)
        End Sub

        Private Sub ShowPage(page As BaseWizardPage)
            fSelected = page
            For Each p In Pages
                p.Visible = p Is page
            Next
            If page IsNot Nothing AndAlso page.Parent IsNot fBody Then AdoptPage(page)
            UpdateChrome()
        End Sub

        Friend Sub UpdateChrome()
            Dim page = fSelected
            Dim index = Pages.IndexOf(page)
            Dim isLast = index >= 0 AndAlso index = Pages.Count - 1
            fTitle.Text = If(page Is Nothing, "", page.Text)
            fDescription.Text = If(page Is Nothing, "", page.HeaderDescription)
            fFooterText.Text = If(page Is Nothing, "", page.FooterText)
            fBack.Text = fPreviousText
            fNext.Text = If(isLast, fFinishText, fNextText)
            fCancel.Text = fCancelText
            fBack.Enabled = index > 0 AndAlso (page Is Nothing OrElse page.AllowBack)
            fNext.Enabled = page IsNot Nothing
            fCancel.Enabled = page Is Nothing OrElse page.AllowCancel
            fCancel.Visible = Not String.IsNullOrEmpty(fCancelText)
            ArrangeButtons()
        End Sub

        Private Sub ArrangeButtons()
            Dim x = fFooter.ClientSize.Width - 8
            For Each b In New Button() {fCancel, fNext, fBack}
                If Not b.Visible Then Continue For
                x -= b.Width
                b.Location = New Point(x, 9)
                x -= 6
            Next
            fFooterText.Width = Math.Max(10, x - 12)
        End Sub

        Protected Overrides Sub OnResize(eventargs As EventArgs)
            MyBase.OnResize(eventargs)
            ArrangeButtons()
        End Sub

        ''' <summary>The next visible page in the direction, or Nothing at the end.</summary>
        Private Function Neighbour(direction As Direction) As BaseWizardPage
            ' Only the index order counts in this stub: a page whose Visible is False can still be
            ' chosen, and ShowPage then makes it visible. The DevExpress wizard skips hidden pages
            ' when it navigates.
            Dim i = Pages.IndexOf(fSelected) + If(direction = Direction.Forward, 1, -1)
            If i < 0 OrElse i >= Pages.Count Then Return Nothing
            Return Pages(i)
        End Function

        Private Function Validated(direction As Direction) As Boolean
            If fSelected Is Nothing Then Return True
            Dim v = fSelected.RaiseValidating(direction)
            If Not v.Valid Then
                If Not String.IsNullOrEmpty(v.ErrorText) Then
                    MessageBox.Show(FindForm(), v.ErrorText, If(FindForm()?.Text, Text), MessageBoxButtons.OK, MessageBoxIcon.Error)
                End If
                Return False
            End If
            Return True
        End Function

        Private Sub MoveTo(target As BaseWizardPage, direction As Direction)
            Dim prev = fSelected
            Dim changing As New WizardPageChangingEventArgs(prev, target, direction)
            RaiseEvent SelectedPageChanging(Me, changing)
            If changing.Cancel OrElse changing.Page Is Nothing Then Return
            If changing.Page Is prev Then Return
            ShowPage(changing.Page)
            RaiseEvent SelectedPageChanged(Me, New WizardPageChangedEventArgs(prev, changing.Page, direction))
        End Sub

        ''' <summary>Moves to the next page, as the Next button does.</summary>
        Public Sub SetNextPage()
            GoNext()
        End Sub

        Private Sub GoNext()
            Dim target = Neighbour(Direction.Forward)
            If target Is Nothing Then
                DoFinish()
                Return
            End If
            If Not Validated(Direction.Forward) Then Return
            If fSelected IsNot Nothing Then fSelected.RaiseCommit()
            MoveTo(target, Direction.Forward)
        End Sub

        Private Sub GoBack()
            Dim target = Neighbour(Direction.Backward)
            If target Is Nothing Then Return
            If Not Validated(Direction.Backward) Then Return
            MoveTo(target, Direction.Backward)
        End Sub

        ''' <summary>Finish: validates and commits the last page, then closes the form.</summary>
        Private Sub DoFinish()
            If Not Validated(Direction.Forward) Then Return
            If fSelected IsNot Nothing Then fSelected.RaiseCommit()
            Dim f = FindForm()
            If f IsNot Nothing Then
                If f.Modal Then f.DialogResult = DialogResult.OK Else f.Close()
            End If
        End Sub

        Private Sub DoCancel()
            Dim f = FindForm()
            If f IsNot Nothing Then
                If f.Modal Then f.DialogResult = DialogResult.Cancel Else f.Close()
            End If
        End Sub
    End Class

End Namespace
