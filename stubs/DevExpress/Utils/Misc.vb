' Stand-in for the DevExpress WinForms suite (DevExpress.Utils: formats, images, tool tips, small helpers), written from the program's callers.
Imports System.ComponentModel

Namespace Global.DevExpress.Utils

    Public Enum FormatType
        None = 0
        Numeric = 1
        DateTime = 2
        Custom = 3
    End Enum

    ''' <summary>How a value is turned into display text: FormatType and a .NET format string.</summary>
    <TypeConverter(GetType(ExpandableObjectConverter))>
    Public Class FormatInfo
        Public Property FormatType As FormatType
        Public Property FormatString As String = ""
        Public Property Format As IFormatProvider

        Public Function GetDisplayText(value As Object) As String
            If value Is Nothing OrElse IsDBNull(value) Then Return ""
            If String.IsNullOrEmpty(FormatString) OrElse FormatType = FormatType.None Then Return Convert.ToString(value)
            Dim f As IFormattable = TryCast(value, IFormattable)
            Try
                If f Is Nothing AndAlso FormatType = FormatType.Numeric AndAlso IsNumeric(value) Then f = CDec(value)
                If f Is Nothing AndAlso FormatType = FormatType.DateTime AndAlso IsDate(value) Then f = CDate(value)
                If f Is Nothing Then Return Convert.ToString(value)
                If FormatString.Contains("{") Then Return String.Format(Format, FormatString, value)
                Return f.ToString(FormatString, Format)
            Catch ex As FormatException
                Return Convert.ToString(value)
            End Try
        End Function

        Public Sub Assign(source As FormatInfo)
            If source Is Nothing Then Return
            FormatType = source.FormatType : FormatString = source.FormatString : Format = source.Format
        End Sub

        Public Sub Reset()
            FormatType = FormatType.None : FormatString = "" : Format = Nothing
        End Sub
    End Class

    ''' <summary>A point with single-precision coordinates (report control locations).</summary>
    <Serializable, TypeConverter(GetType(ExpandableObjectConverter))>
    Public Structure PointFloat
        Public Property X As Single
        Public Property Y As Single
        Public Sub New(x As Single, y As Single)
            Me.X = x : Me.Y = y
        End Sub
        Public Shared ReadOnly Property Empty As PointFloat
            Get
                Return New PointFloat(0, 0)
            End Get
        End Property
        Public Function ToPointF() As PointF
            Return New PointF(X, Y)
        End Function
        Public Overrides Function ToString() As String
            Return String.Format("{0}, {1}", X, Y)
        End Function
    End Structure

    ''' <summary>A keyboard shortcut.</summary>
    Public Class KeyShortcut
        Public Sub New()
            Me.New(Keys.None)
        End Sub
        Public Sub New(key As Keys)
            Me.Key = key
        End Sub
        Public ReadOnly Property Key As Keys
        Public ReadOnly Property IsExist As Boolean
            Get
                Return Key <> Keys.None
            End Get
        End Property
        Public Shared ReadOnly Property Empty As KeyShortcut
            Get
                Return New KeyShortcut(Keys.None)
            End Get
        End Property
        ''' <summary>
        ''' Gives the Keys enum text, for example "S, Control" for Control+S, not the "Ctrl+S"
        ''' display text that DevExpress shows.
        ''' </summary>
        Public Overrides Function ToString() As String
            Return If(IsExist, Key.ToString(), "")
        End Function
    End Class

    ''' <summary>The stored image stream of an ImageCollection (the designer's resources); a placeholder carries no images.
    ''' A .resx entry of this type may hold any text: it reads as an empty stream.</summary>
    <Serializable, TypeConverter(GetType(ImageCollectionStreamerConverter))>
    Public Class ImageCollectionStreamer
    End Class

    Public Class ImageCollectionStreamerConverter
        Inherits TypeConverter
        Public Overrides Function CanConvertFrom(context As ITypeDescriptorContext, sourceType As Type) As Boolean
            Return sourceType Is GetType(String) OrElse sourceType Is GetType(Byte()) OrElse MyBase.CanConvertFrom(context, sourceType)
        End Function
        Public Overrides Function ConvertFrom(context As ITypeDescriptorContext, culture As Globalization.CultureInfo, value As Object) As Object
            If TypeOf value Is String OrElse TypeOf value Is Byte() Then Return New ImageCollectionStreamer()
            Return MyBase.ConvertFrom(context, culture, value)
        End Function
    End Class

    ''' <summary>Images of an ImageCollection, with names.</summary>
    Public Class ImageCollectionImages
        Inherits Collections.ObjectModel.Collection(Of Image)
        Private ReadOnly fKeys As New List(Of String)
        Friend Owner As ImageCollection

        ''' <summary>Names the image at index; indexes past the stored images get a blank placeholder of the collection's size.</summary>
        Public Sub SetKeyName(index As Integer, name As String)
            While Count <= index
                Add(Owner.CreateBlank())
            End While
            While fKeys.Count <= index
                fKeys.Add("")
            End While
            fKeys(index) = name
        End Sub

        Public Sub AddImage(image As Image, name As String)
            Add(image)
            SetKeyName(Count - 1, name)
        End Sub

        Default Public Overloads ReadOnly Property Item(name As String) As Image
            Get
                Dim i As Integer = IndexOfKey(name)
                Return If(i >= 0, Me(i), Nothing)
            End Get
        End Property

        Public Function IndexOfKey(name As String) As Integer
            Return fKeys.FindIndex(Function(k) String.Equals(k, name, StringComparison.OrdinalIgnoreCase))
        End Function

        Public ReadOnly Property Keys As List(Of String)
            Get
                Return fKeys
            End Get
        End Property

        Protected Overrides Sub InsertItem(index As Integer, item As Image)
            MyBase.InsertItem(index, item)
            If index < fKeys.Count Then fKeys.Insert(index, "")
        End Sub
    End Class

    ''' <summary>A list of images that buttons, menus and bar items draw by index.</summary>
    Public Class ImageCollection
        Inherits Component
        Implements ISupportInitialize

        Private ReadOnly fImages As New ImageCollectionImages()

        Public Sub New()
            fImages.Owner = Me
        End Sub

        Public Sub New(container As IContainer)
            Me.New()
            If container IsNot Nothing Then container.Add(Me)
        End Sub

        Public Property ImageSize As Size = New Size(16, 16)
        ''' <summary>
        ''' Images are never read from this stream, so a collection holds only what AddImage or
        ''' InsertImage put in. In DevExpress, ImageStream carries the images the designer saved
        ''' with the form.
        ''' </summary>
        Public Property ImageStream As ImageCollectionStreamer
        Public Property TransparentColor As Color = Color.Empty

        Public ReadOnly Property Images As ImageCollectionImages
            Get
                Return fImages
            End Get
        End Property

        Public Sub AddImage(image As Image)
            fImages.Add(image)
        End Sub

        Public Sub AddImage(image As Image, name As String)
            fImages.AddImage(image, name)
        End Sub

        ''' <summary>Puts an image (from the program's resources) at index under a name.</summary>
        Public Sub InsertImage(image As Image, name As String, resourceType As Type, index As Integer)
            While fImages.Count < index
                fImages.Add(CreateBlank())
            End While
            fImages.Insert(index, If(image, CreateBlank()))
            fImages.SetKeyName(index, name)
        End Sub

        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub

        Public Sub EndInit() Implements ISupportInitialize.EndInit
        End Sub

        Friend Function CreateBlank() As Image
            Return New Bitmap(Math.Max(1, ImageSize.Width), Math.Max(1, ImageSize.Height))
        End Function

        ''' <summary>The collection as a Windows Forms ImageList, for the controls underneath.</summary>
        Public Function ToImageList() As ImageList
            Dim list As New ImageList() With {.ImageSize = ImageSize, .ColorDepth = ColorDepth.Depth32Bit}
            For i As Integer = 0 To fImages.Count - 1
                list.Images.Add(If(fImages(i), CreateBlank()))
            Next
            Return list
        End Function

        ''' <summary>The image at index of an ImageCollection or ImageList, or Nothing.</summary>
        Public Shared Function GetImageListImage(images As Object, index As Integer) As Image
            If index < 0 Then Return Nothing
            Dim col As ImageCollection = TryCast(images, ImageCollection)
            If col IsNot Nothing Then Return If(index < col.Images.Count, col.Images(index), Nothing)
            Dim list As ImageList = TryCast(images, ImageList)
            If list IsNot Nothing Then Return If(index < list.Images.Count, list.Images(index), Nothing)
            Return Nothing
        End Function
    End Class

#Region "Tool tips"

    Public Enum ToolTipIconType
        None = 0
        Application = 1
        Asterisk = 2
        [Error] = 3
        Exclamation = 4
        Hand = 5
        Information = 6
        Question = 7
        Warning = 8
        WindLogo = 9
    End Enum

    Public MustInherit Class BaseToolTipItem
        Public Property LeftIndent As Integer
        Public Overridable Function GetText() As String
            Return ""
        End Function
    End Class

    Public Class ToolTipItem
        Inherits BaseToolTipItem
        Public Property Text As String = ""
        Public Property Image As Image
        Public Property Icon As Icon
        Public Property AllowHtmlText As DefaultBoolean = DefaultBoolean.Default
        Public ReadOnly Property Appearance As New AppearanceObject()
        Public Overrides Function GetText() As String
            Return Text
        End Function
    End Class

    Public Class ToolTipTitleItem
        Inherits ToolTipItem
    End Class

    Public Class ToolTipSeparatorItem
        Inherits BaseToolTipItem
    End Class

    Public Class ToolTipItemCollection
        Inherits Collections.ObjectModel.Collection(Of BaseToolTipItem)

        Public Overloads Function Add(text As String) As ToolTipItem
            Dim item As New ToolTipItem() With {.Text = text}
            Add(item)
            Return item
        End Function

        Public Function AddTitle(text As String) As ToolTipTitleItem
            Dim item As New ToolTipTitleItem() With {.Text = text}
            Add(item)
            Return item
        End Function

        Public Function AddSeparator() As ToolTipSeparatorItem
            Dim item As New ToolTipSeparatorItem()
            Add(item)
            Return item
        End Function
    End Class

    ''' <summary>A tool tip of several items; ToString gives its text, shown by the controls underneath as a plain tool tip.</summary>
    Public Class SuperToolTip
        Public ReadOnly Property Items As New ToolTipItemCollection()
        Public Property MaxWidth As Integer
        Public Property AllowHtmlText As DefaultBoolean = DefaultBoolean.Default
        Public Property FixedTooltipWidth As Boolean

        ''' <summary>
        ''' Ignores args and adds no items, unlike DevExpress, whose Setup fills the tool tip's
        ''' title, contents and footer from its setup arguments.
        ''' </summary>
        Public Sub Setup(args As Object)
        End Sub

        Public ReadOnly Property IsEmpty As Boolean
            Get
                Return Items.Count = 0
            End Get
        End Property

        Public Overrides Function ToString() As String
            Dim lines As New List(Of String)
            For Each it As BaseToolTipItem In Items
                Dim t As String = it.GetText()
                If Not String.IsNullOrEmpty(t) Then lines.Add(t)
            Next
            Return String.Join(Environment.NewLine, lines)
        End Function
    End Class

#End Region

    ''' <summary>A small "please wait" window with a caption, shown while a long job runs.</summary>
    Public Class WaitDialogForm
        Inherits Form

        Private ReadOnly fLabel As New Label() With {.Dock = DockStyle.Fill, .TextAlign = ContentAlignment.MiddleCenter}

        Public Sub New()
            Me.New("", "")
        End Sub

        Public Sub New(caption As String)
            Me.New(caption, "")
        End Sub

        Public Sub New(caption As String, title As String)
            Me.New(caption, title, New Size(260, 50))
        End Sub

        Public Sub New(caption As String, title As String, size As Size)
            FormBorderStyle = FormBorderStyle.FixedToolWindow
            StartPosition = FormStartPosition.CenterScreen
            ShowInTaskbar = False
            TopMost = True
            ClientSize = size
            Controls.Add(fLabel)
            Me.Caption = caption
            Text = title
            Show()
            Application.DoEvents()
        End Sub

        Public Property Caption As String
            Get
                Return fLabel.Text
            End Get
            Set(value As String)
                fLabel.Text = value
            End Set
        End Property

        Public Sub SetCaption(newCaption As String)
            Caption = newCaption
            Application.DoEvents()
        End Sub
    End Class

End Namespace

Namespace Global.DevExpress.Utils.Behaviors

    ''' <summary>Holds behaviours attached to controls in the designer; the stand-in attaches none.</summary>
    Public Class BehaviorManager
        Inherits Component
        Implements ISupportInitialize
        Public Sub New()
        End Sub
        Public Sub New(container As IContainer)
            If container IsNot Nothing Then container.Add(Me)
        End Sub
        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub
        Public Sub EndInit() Implements ISupportInitialize.EndInit
        End Sub
    End Class

End Namespace
