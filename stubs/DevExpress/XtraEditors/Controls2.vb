' Stand-in for the DevExpress WinForms suite (labels, buttons, check and radio editors, panels, forms, message box),
' written from the program's callers.
Imports System.ComponentModel
Imports DevExpress.Utils
Imports DevExpress.LookAndFeel
Imports DevExpress.XtraEditors.Controls
Imports DevExpress.XtraEditors.Repository

Namespace Global.DevExpress.XtraEditors

    ''' <summary>Image settings of a button or check editor.</summary>
    <TypeConverter(GetType(ExpandableObjectConverter))>
    Public Class ImageOptions
        Friend Owner As Control
        Private fImage As Image
        Private fImageList As Object
        Private fImageIndex As Integer = -1
        Public Property Image As Image
            Get
                Return fImage
            End Get
            Set(value As Image)
                fImage = value : Changed()
            End Set
        End Property
        Public Property ImageList As Object
            Get
                Return fImageList
            End Get
            Set(value As Object)
                fImageList = value : Changed()
            End Set
        End Property
        Public Property ImageIndex As Integer
            Get
                Return fImageIndex
            End Get
            Set(value As Integer)
                fImageIndex = value : Changed()
            End Set
        End Property
        Public Property Location As ImageLocation
        Public Property ImageToTextAlignment As ImageAlignToText
        Public Property ImageToTextIndent As Integer = -1
        Public Property ImageChecked As Image
        Public Property ImageUnchecked As Image
        Public Property ImageGrayed As Image
        Public Property SvgImage As Object
        Public Property SvgImageSize As Size
        ''' <summary>The image to show: Image, else ImageList's image at ImageIndex.</summary>
        Public Function GetImage() As Image
            If fImage IsNot Nothing Then Return fImage
            Return ImageCollection.GetImageListImage(fImageList, fImageIndex)
        End Function
        Private Sub Changed()
            Dim b As ButtonBase = TryCast(Owner, ButtonBase)
            If b IsNot Nothing Then b.Image = GetImage()
        End Sub
    End Class

    ''' <summary>A caption: a Label.</summary>
    Public Class LabelControl
        Inherits Label
        Implements ISupportInitialize

        Private ReadOnly fAppearance As New AppearanceObject()
        Private fAutoSizeMode As LabelAutoSizeMode

        Public Sub New()
            AutoSize = True
            AddHandler fAppearance.Changed, AddressOf Appearance_Changed
        End Sub

        <DesignerSerializationVisibility(DesignerSerializationVisibility.Content)>
        Public Shadows ReadOnly Property Appearance As AppearanceObject
            Get
                Return fAppearance
            End Get
        End Property

        Public ReadOnly Property AppearanceDisabled As New AppearanceObject()
        Public ReadOnly Property AppearanceHovered As New AppearanceObject()
        Public ReadOnly Property AppearancePressed As New AppearanceObject()
        Public ReadOnly Property LookAndFeel As New UserLookAndFeel()
        Public ReadOnly Property ImageOptions As New ImageOptions()
        Public Property ShowLineShadow As Boolean

        Private fBorderStyle As DevExpress.XtraEditors.Controls.BorderStyles

        ''' <summary>The editor border style; drawn as the label's own border (none, 3D or a single line).</summary>
        Public Shadows Property BorderStyle As DevExpress.XtraEditors.Controls.BorderStyles
            Get
                Return fBorderStyle
            End Get
            Set(value As DevExpress.XtraEditors.Controls.BorderStyles)
                fBorderStyle = value
                Select Case value
                    Case DevExpress.XtraEditors.Controls.BorderStyles.Default, DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
                        MyBase.BorderStyle = System.Windows.Forms.BorderStyle.None
                    Case DevExpress.XtraEditors.Controls.BorderStyles.Style3D
                        MyBase.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
                    Case Else
                        MyBase.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
                End Select
            End Set
        End Property

        Public Property LineVisible As Boolean
        Public Property LineLocation As Integer
        Public Property LineOrientation As Integer
        ''' <summary>
        ''' Stored only: the caption is shown as plain text, tags included, unlike DevExpress, where
        ''' setting this to True makes the label parse HTML-style formatting tags in its text.
        ''' </summary>
        Public Property AllowHtmlString As Boolean
        Public Property ImageAlignToText As ImageAlignToText
        Public Property StyleController As Object
        Public Property ToolTip As String
        Public Property SuperTip As SuperToolTip
        Public Property HtmlImages As Object
        Public Property ToolTipIconType As ToolTipIconType
        Public Property ToolTipTitle As String

        Public Shadows Property AutoSizeMode As LabelAutoSizeMode
            Get
                Return fAutoSizeMode
            End Get
            Set(value As LabelAutoSizeMode)
                fAutoSizeMode = value
                ' The Vertical mode turns AutoSize off here, so the label neither wraps nor grows
                ' in height. In DevExpress, Vertical keeps the width fixed, wraps the text and
                ' adjusts the height to fit it.
                AutoSize = value <> LabelAutoSizeMode.None AndAlso value <> LabelAutoSizeMode.Vertical
            End Set
        End Property

        Private Sub Appearance_Changed(sender As Object, e As EventArgs)
            fAppearance.ApplyTo(Me)
            If fAppearance.Options.UseTextOptions OrElse fAppearance.TextOptions.HAlignment <> HorzAlignment.Default Then TextAlign = fAppearance.GetContentAlignment()
        End Sub

        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub
        Public Sub EndInit() Implements ISupportInitialize.EndInit
        End Sub
    End Class

    ''' <summary>A push button: a Button.</summary>
    Public Class SimpleButton
        Inherits Button
        Implements ISupportInitialize

        Private ReadOnly fAppearance As New AppearanceObject()
        Private ReadOnly fImageOptions As New ImageOptions()

        Public Sub New()
            fImageOptions.Owner = Me
            AddHandler fAppearance.Changed, Sub(s, e) fAppearance.ApplyTo(Me)
            UseVisualStyleBackColor = True
        End Sub

        <DesignerSerializationVisibility(DesignerSerializationVisibility.Content)>
        Public Shadows ReadOnly Property Appearance As AppearanceObject
            Get
                Return fAppearance
            End Get
        End Property

        Public ReadOnly Property ImageOptions As ImageOptions
            Get
                Return fImageOptions
            End Get
        End Property

        Public ReadOnly Property AppearanceDisabled As New AppearanceObject()
        Public ReadOnly Property AppearanceHovered As New AppearanceObject()
        Public ReadOnly Property AppearancePressed As New AppearanceObject()
        Public ReadOnly Property LookAndFeel As New UserLookAndFeel()
        Public Property ButtonStyle As BorderStyles
        ''' <summary>
        ''' Stored only: the button can still take focus when this is False, unlike DevExpress,
        ''' where False stops the button from receiving focus.
        ''' </summary>
        Public Property AllowFocus As Boolean = True
        Public Property AllowHtmlDraw As DefaultBoolean
        Public Property AutoWidthInLayoutControl As Boolean
        Public Property StyleController As Object
        Public Property ToolTip As String
        Public Property SuperTip As SuperToolTip
        Public Property PaintStyle As Integer

        Public Shadows Property ImageList As Object
            Get
                Return fImageOptions.ImageList
            End Get
            Set(value As Object)
                fImageOptions.ImageList = value
            End Set
        End Property

        Public Shadows Property ImageIndex As Integer
            Get
                Return fImageOptions.ImageIndex
            End Get
            Set(value As Integer)
                fImageOptions.ImageIndex = value
            End Set
        End Property

        Public Shadows Property Image As Image
            Get
                Return fImageOptions.GetImage()
            End Get
            Set(value As Image)
                fImageOptions.Image = value
            End Set
        End Property

        Public Property ImageLocation As ImageLocation
            Get
                Return fImageOptions.Location
            End Get
            Set(value As ImageLocation)
                fImageOptions.Location = value
                ImageAlign = If(value = ImageLocation.MiddleLeft, ContentAlignment.MiddleLeft, If(value = ImageLocation.MiddleRight, ContentAlignment.MiddleRight, ContentAlignment.MiddleCenter))
            End Set
        End Property

        Public Property ImageToTextAlignment As ImageAlignToText
            Get
                Return fImageOptions.ImageToTextAlignment
            End Get
            Set(value As ImageAlignToText)
                fImageOptions.ImageToTextAlignment = value
            End Set
        End Property

        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub
        Public Sub EndInit() Implements ISupportInitialize.EndInit
        End Sub
    End Class

    ''' <summary>A button that stays pressed: Checked toggles on each click.</summary>
    Public Class CheckButton
        Inherits SimpleButton

        Private fChecked As Boolean

        Public Event CheckedChanged As EventHandler

        Public Property Checked As Boolean
            Get
                Return fChecked
            End Get
            Set(value As Boolean)
                If fChecked = value Then Return
                fChecked = value
                ' The pressed state is shown only by switching the standard button between Flat
                ' and Standard, not by a skin-drawn pressed look as in DevExpress. Setting a
                ' grouped button to True clears each sibling with the same GroupIndex under the
                ' same parent, so at most one stays checked.
                FlatStyle = If(value, FlatStyle.Flat, FlatStyle.Standard)
                If value AndAlso GroupIndex >= 0 AndAlso Parent IsNot Nothing Then
                    For Each other As CheckButton In Parent.Controls.OfType(Of CheckButton)()
                        If other IsNot Me AndAlso other.GroupIndex = GroupIndex Then other.Checked = False
                    Next
                End If
                RaiseEvent CheckedChanged(Me, EventArgs.Empty)
            End Set
        End Property

        Public Property GroupIndex As Integer = -1
        Public Property AllowAllUnchecked As Boolean

        Protected Overrides Sub OnClick(e As EventArgs)
            If GroupIndex < 0 OrElse Not Checked OrElse AllowAllUnchecked Then Checked = Not Checked
            MyBase.OnClick(e)
        End Sub
    End Class

    ''' <summary>A check box editor: a CheckBox inside; EditValue is ValueChecked or ValueUnchecked, Text the caption.</summary>
    Public Class CheckEdit
        Inherits BaseEdit

        Public Sub New()
            MyBase.New()
            fUpdating = True
            Try
                MyBase.EditValue = Properties.ValueUnchecked
            Finally
                fUpdating = False
            End Try
            ApplyProperties()
        End Sub

        Protected Overrides Function CreateRepositoryItem() As RepositoryItem
            Return New RepositoryItemCheckEdit()
        End Function

        Protected Overrides Function CreateInnerControl() As Control
            Dim cb As New CheckBox() With {.AutoCheck = True}
            AddHandler cb.CheckStateChanged, AddressOf Box_CheckStateChanged
            AddHandler cb.CheckedChanged, AddressOf Box_CheckStateChanged
            Return cb
        End Function

        <DesignerSerializationVisibility(DesignerSerializationVisibility.Content)>
        Public Shadows ReadOnly Property Properties As RepositoryItemCheckEdit
            Get
                Return DirectCast(fProperties, RepositoryItemCheckEdit)
            End Get
        End Property

        Private ReadOnly Property Box As CheckBox
            Get
                Return DirectCast(fInner, CheckBox)
            End Get
        End Property

        Public ReadOnly Property ImageOptions As New ImageOptions()

        Public Event CheckedChanged As EventHandler
        Public Event CheckStateChanged As EventHandler

        Public Property Checked As Boolean
            Get
                Return CheckState = CheckState.Checked
            End Get
            Set(value As Boolean)
                CheckState = If(value, CheckState.Checked, CheckState.Unchecked)
            End Set
        End Property

        Public Property CheckState As CheckState
            Get
                Return Properties.GetCheckState(EditValue)
            End Get
            Set(value As CheckState)
                EditValue = Properties.GetValueByState(value)
            End Set
        End Property

        Public Overrides Property Text As String
            Get
                Return Properties.Caption
            End Get
            Set(value As String)
                Properties.Caption = value
            End Set
        End Property

        Private Sub Box_CheckStateChanged(sender As Object, e As EventArgs)
            If fUpdating Then Return
            SetEditValue(Properties.GetValueByState(Box.CheckState), False)
        End Sub

        Protected Overrides Sub OnEditValueChanged()
            MyBase.OnEditValueChanged()
            RaiseEvent CheckedChanged(Me, EventArgs.Empty)
            RaiseEvent CheckStateChanged(Me, EventArgs.Empty)
            Properties.RaiseCheckedChanged(Me, EventArgs.Empty)
        End Sub

        Protected Overrides Sub UpdateDisplay()
            If fInner Is Nothing Then Return
            fUpdating = True
            Try
                Box.CheckState = Properties.GetCheckState(EditValue)
            Finally
                fUpdating = False
            End Try
        End Sub

        Protected Overrides Sub ApplyProperties()
            MyBase.ApplyProperties()
            If fInner Is Nothing Then Return
            Box.Text = Properties.Caption
            Box.ThreeState = Properties.AllowGrayed
            Box.AutoCheck = Not Properties.ReadOnly
            UpdateDisplay()
        End Sub
    End Class

    ''' <summary>A set of radio buttons, one per Properties.Items; EditValue is the chosen item's Value.</summary>
    Public Class RadioGroup
        Inherits BaseEdit

        Private fShownItems As RadioGroupItem()

        Protected Overrides Function CreateRepositoryItem() As RepositoryItem
            Return New RepositoryItemRadioGroup()
        End Function

        Protected Overrides Function CreateInnerControl() As Control
            Return New TableLayoutPanel() With {.Margin = Padding.Empty}
        End Function

        <DesignerSerializationVisibility(DesignerSerializationVisibility.Content)>
        Public Shadows ReadOnly Property Properties As RepositoryItemRadioGroup
            Get
                Return DirectCast(fProperties, RepositoryItemRadioGroup)
            End Get
        End Property

        Public Event SelectedIndexChanged As EventHandler

        Public Property SelectedIndex As Integer
            Get
                Return Properties.Items.GetItemIndexByValue(EditValue)
            End Get
            Set(value As Integer)
                EditValue = If(value < 0 OrElse value >= Properties.Items.Count, Nothing, Properties.Items(value).Value)
            End Set
        End Property

        Public Overrides Property Text As String
            Get
                Return Properties.GetDisplayText(EditValue)
            End Get
            Set(value As String)
                MyBase.Text = value
            End Set
        End Property

        Protected Overrides Sub OnEditValueChanged()
            MyBase.OnEditValueChanged()
            RaiseEvent SelectedIndexChanged(Me, EventArgs.Empty)
        End Sub

        Private Sub Radio_CheckedChanged(sender As Object, e As EventArgs)
            If fUpdating Then Return
            Dim rb As RadioButton = DirectCast(sender, RadioButton)
            If rb.Checked Then SetEditValue(DirectCast(rb.Tag, RadioGroupItem).Value, False)
        End Sub

        Protected Overrides Sub UpdateDisplay()
            If fInner Is Nothing Then Return
            fUpdating = True
            Try
                Dim i As Integer = SelectedIndex
                Dim n As Integer = 0
                For Each rb As RadioButton In fInner.Controls.OfType(Of RadioButton)()
                    rb.Checked = (n = i)
                    n += 1
                Next
            Finally
                fUpdating = False
            End Try
        End Sub

        Protected Overrides Sub ApplyProperties()
            MyBase.ApplyProperties()
            Dim table As TableLayoutPanel = TryCast(fInner, TableLayoutPanel)
            If table Is Nothing Then Return
            Dim items As RadioGroupItem() = Properties.Items.ToArray()
            If fShownItems Is Nothing OrElse Not items.SequenceEqual(fShownItems) Then
                fShownItems = items
                fUpdating = True
                Try
                    table.SuspendLayout()
                    table.Controls.Clear()
                    Dim cols As Integer = If(Properties.Columns > 0, Properties.Columns, Math.Max(1, items.Length))
                    table.ColumnCount = cols
                    table.RowCount = Math.Max(1, CInt(Math.Ceiling(items.Length / cols)))
                    table.ColumnStyles.Clear()
                    For c As Integer = 0 To cols - 1
                        table.ColumnStyles.Add(New ColumnStyle(SizeType.Percent, 100.0F / cols))
                    Next
                    For Each it As RadioGroupItem In items
                        Dim rb As New RadioButton() With {.Text = it.Description, .Tag = it, .Enabled = it.Enabled, .AutoSize = True}
                        AddHandler rb.CheckedChanged, AddressOf Radio_CheckedChanged
                        table.Controls.Add(rb)
                    Next
                    table.ResumeLayout()
                Finally
                    fUpdating = False
                End Try
            End If
            For Each rb As RadioButton In table.Controls.OfType(Of RadioButton)()
                rb.AutoCheck = Not Properties.ReadOnly
            Next
            UpdateDisplay()
        End Sub
    End Class

    ''' <summary>A progress bar: a ProgressBar inside; Position is the value.</summary>
    Public Class ProgressBarControl
        Inherits BaseEdit

        Protected Overrides Function CreateRepositoryItem() As RepositoryItem
            Return New RepositoryItemProgressBar()
        End Function

        Protected Overrides Function CreateInnerControl() As Control
            Return New ProgressBar()
        End Function

        <DesignerSerializationVisibility(DesignerSerializationVisibility.Content)>
        Public Shadows ReadOnly Property Properties As RepositoryItemProgressBar
            Get
                Return DirectCast(fProperties, RepositoryItemProgressBar)
            End Get
        End Property

        Public Property Position As Integer
            Get
                Dim v As Object = EditValue
                Return If(v Is Nothing OrElse IsDBNull(v) OrElse Not IsNumeric(v), Properties.Minimum, CInt(v))
            End Get
            Set(value As Integer)
                EditValue = value
            End Set
        End Property

        Public Sub PerformStep()
            Position = Math.Min(Properties.Maximum, Position + Properties.Step)
        End Sub

        Public Sub Increment(value As Integer)
            Position = Math.Min(Properties.Maximum, Position + value)
        End Sub

        Protected Overrides Sub UpdateDisplay()
            Dim pb As ProgressBar = TryCast(fInner, ProgressBar)
            If pb Is Nothing Then Return
            pb.Minimum = Math.Min(Properties.Minimum, Properties.Maximum)
            pb.Maximum = Math.Max(Properties.Minimum, Properties.Maximum)
            pb.Value = Math.Max(pb.Minimum, Math.Min(pb.Maximum, Position))
            pb.Update()
        End Sub

        Protected Overrides Sub ApplyProperties()
            MyBase.ApplyProperties()
            UpdateDisplay()
        End Sub
    End Class

    ''' <summary>A panel: a Panel with a border style and appearance.</summary>
    Public Class PanelControl
        Inherits Panel
        Implements ISupportInitialize

        Private ReadOnly fAppearance As New AppearanceObject()
        Private fBorderStyle As BorderStyles

        Public Sub New()
            AddHandler fAppearance.Changed, Sub(s, e) fAppearance.ApplyTo(Me)
        End Sub

        <DesignerSerializationVisibility(DesignerSerializationVisibility.Content)>
        Public ReadOnly Property Appearance As AppearanceObject
            Get
                Return fAppearance
            End Get
        End Property

        Public ReadOnly Property LookAndFeel As New UserLookAndFeel()
        Public Property ContentImage As Image
        Public Property ContentImageAlignment As ContentAlignment
        Public Property AllowTouchScroll As Boolean
        Public Property ToolTip As String
        Public Property SuperTip As SuperToolTip

        Public Shadows Property BorderStyle As BorderStyles
            Get
                Return fBorderStyle
            End Get
            Set(value As BorderStyles)
                fBorderStyle = value
                MyBase.BorderStyle = If(value = BorderStyles.NoBorder, Windows.Forms.BorderStyle.None,
                                        If(value = BorderStyles.Style3D, Windows.Forms.BorderStyle.Fixed3D, Windows.Forms.BorderStyle.FixedSingle))
            End Set
        End Property

        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub
        Public Sub EndInit() Implements ISupportInitialize.EndInit
        End Sub
    End Class

    ''' <summary>A panel with a caption drawn along its top; children keep below it.</summary>
    Public Class GroupControl
        Inherits PanelControl

        Private ReadOnly fAppearanceCaption As New AppearanceObject()
        Private fShowCaption As Boolean = True
        Private Const CaptionHeight As Integer = 20

        Public Sub New()
            MyBase.New()
            SetStyle(ControlStyles.ResizeRedraw Or ControlStyles.OptimizedDoubleBuffer, True)
            ApplyCaptionPadding()
            AddHandler fAppearanceCaption.Changed, Sub(s, e) Invalidate()
        End Sub

        Public ReadOnly Property AppearanceCaption As AppearanceObject
            Get
                Return fAppearanceCaption
            End Get
        End Property

        ''' <summary>
        ''' CaptionLocation, CaptionImage and AllowHtmlText are stored only: OnPaint always draws a
        ''' plain text caption along the top. In DevExpress, CaptionLocation moves the caption to
        ''' the chosen side and CaptionImage is drawn beside the text.
        ''' </summary>
        Public Property CaptionLocation As Locations
        Public Property CaptionImage As Image
        Public Property AllowHtmlText As Boolean

        Public Property ShowCaption As Boolean
            Get
                Return fShowCaption
            End Get
            Set(value As Boolean)
                fShowCaption = value
                ApplyCaptionPadding()
                Invalidate()
            End Set
        End Property

        Private Sub ApplyCaptionPadding()
            Padding = New Padding(2, If(fShowCaption, CaptionHeight, 2), 2, 2)
        End Sub

        <Browsable(True), EditorBrowsable(EditorBrowsableState.Always), DesignerSerializationVisibility(DesignerSerializationVisibility.Visible)>
        Public Overrides Property Text As String
            Get
                Return MyBase.Text
            End Get
            Set(value As String)
                MyBase.Text = value
                Invalidate()
            End Set
        End Property

        Protected Overrides Sub OnPaint(e As PaintEventArgs)
            MyBase.OnPaint(e)
            If Not fShowCaption Then Return
            Dim r As New Rectangle(0, 0, Width - 1, CaptionHeight - 1)
            Using br As New SolidBrush(SystemColors.ControlLight)
                e.Graphics.FillRectangle(br, r)
            End Using
            e.Graphics.DrawRectangle(SystemPens.ControlDark, New Rectangle(0, 0, Width - 1, Height - 1))
            Dim f As Font = If(fAppearanceCaption.Options.UseFont, fAppearanceCaption.Font, Font)
            Dim c As Color = If(fAppearanceCaption.Options.UseForeColor, fAppearanceCaption.ForeColor, ForeColor)
            TextRenderer.DrawText(e.Graphics, Text, f, New Rectangle(4, 0, Width - 8, CaptionHeight), c, TextFormatFlags.VerticalCenter Or TextFormatFlags.Left Or TextFormatFlags.EndEllipsis)
        End Sub
    End Class

    ''' <summary>The forms of the suite: a Form with look-and-feel settings.</summary>
    Public Class XtraForm
        Inherits Form

        ''' <summary>
        ''' None of these settings reach the form here. It keeps the standard Windows Forms frame
        ''' whatever LookAndFeel or AllowFormSkin hold, unlike DevExpress, where they choose the
        ''' skin that paints the form.
        ''' </summary>
        Public ReadOnly Property LookAndFeel As New UserLookAndFeel()
        Public ReadOnly Property Appearance As New AppearanceObject()
        Public Property AllowFormSkin As Boolean = True
        Public Property AllowMdiBar As Boolean
        Public Property FormBorderEffect As Integer
        Public Property InactiveGlowColor As Color
        Public Property ActiveGlowColor As Color
        Public Property ShowMdiChildCaptionInParentTitle As Boolean
        Public Property HtmlText As String
        Public ReadOnly Property IconOptions As New FormIconOptions(Me)
    End Class

    ''' <summary>The icon settings of a form: its Icon is the form's.</summary>
    Public Class FormIconOptions
        Private ReadOnly _form As Form

        Public Sub New(form As Form)
            _form = form
        End Sub

        Public Property Icon As Icon
            Get
                Return _form.Icon
            End Get
            Set(value As Icon)
                If value IsNot Nothing Then _form.Icon = value
            End Set
        End Property
    End Class

    ''' <summary>The user controls of the suite: a UserControl with look-and-feel settings.</summary>
    Public Class XtraUserControl
        Inherits UserControl

        Public ReadOnly Property LookAndFeel As New UserLookAndFeel()
        Public ReadOnly Property Appearance As New AppearanceObject()
    End Class

    ''' <summary>The suite's message box: the Windows Forms one.</summary>
    Public NotInheritable Class XtraMessageBox
        Private Sub New()
        End Sub

        ''' <summary>
        ''' Stored only: every Show overload below opens the Windows Forms MessageBox whatever this
        ''' holds. In DevExpress, this flag decides whether the message box is painted with the
        ''' application's skin.
        ''' </summary>
        Public Shared Property AllowCustomLookAndFeel As Boolean

        Public Shared Function Show(text As String) As DialogResult
            Return MessageBox.Show(text)
        End Function
        Public Shared Function Show(text As String, caption As String) As DialogResult
            Return MessageBox.Show(text, caption)
        End Function
        Public Shared Function Show(text As String, caption As String, buttons As MessageBoxButtons) As DialogResult
            Return MessageBox.Show(text, caption, buttons)
        End Function
        Public Shared Function Show(text As String, caption As String, buttons As MessageBoxButtons, icon As MessageBoxIcon) As DialogResult
            Return MessageBox.Show(text, caption, buttons, icon)
        End Function
        Public Shared Function Show(text As String, caption As String, buttons As MessageBoxButtons, icon As MessageBoxIcon, defaultButton As MessageBoxDefaultButton) As DialogResult
            Return MessageBox.Show(text, caption, buttons, icon, defaultButton)
        End Function
        Public Shared Function Show(owner As IWin32Window, text As String) As DialogResult
            Return MessageBox.Show(owner, text)
        End Function
        Public Shared Function Show(owner As IWin32Window, text As String, caption As String) As DialogResult
            Return MessageBox.Show(owner, text, caption)
        End Function
        Public Shared Function Show(owner As IWin32Window, text As String, caption As String, buttons As MessageBoxButtons) As DialogResult
            Return MessageBox.Show(owner, text, caption, buttons)
        End Function
        Public Shared Function Show(owner As IWin32Window, text As String, caption As String, buttons As MessageBoxButtons, icon As MessageBoxIcon) As DialogResult
            Return MessageBox.Show(owner, text, caption, buttons, icon)
        End Function
        Public Shared Function Show(owner As IWin32Window, text As String, caption As String, buttons As MessageBoxButtons, icon As MessageBoxIcon, defaultButton As MessageBoxDefaultButton) As DialogResult
            Return MessageBox.Show(owner, text, caption, buttons, icon, defaultButton)
        End Function
    End Class

End Namespace
