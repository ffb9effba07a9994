' Stand-in for the DevExpress WinForms suite (DevExpress.Utils appearance types), written from the program's callers.
Imports System.ComponentModel

Namespace Global.DevExpress.Utils

    Public Enum DefaultBoolean
        [True] = 0
        [False] = 1
        [Default] = 2
    End Enum

    Public Enum HorzAlignment
        [Default] = 0
        Near = 1
        Center = 2
        Far = 3
    End Enum

    Public Enum VertAlignment
        [Default] = 0
        Top = 1
        Center = 2
        Bottom = 3
    End Enum

    Public Enum WordWrap
        [Default] = 0
        Wrap = 1
        NoWrap = 2
    End Enum

    Public Enum Trimming
        [Default] = 0
        None = 1
        Character = 2
        Word = 3
        EllipsisCharacter = 4
        EllipsisWord = 5
        EllipsisPath = 6
    End Enum

    Public Enum Locations
        [Default] = 0
        Top = 1
        Bottom = 2
        Left = 3
        Right = 4
    End Enum

    ''' <summary>Which of an appearance's settings are in force.</summary>
    <TypeConverter(GetType(ExpandableObjectConverter))>
    Public Class AppearanceOptions
        Friend Owner As AppearanceObject
        Private fUseFont, fUseForeColor, fUseBackColor, fUseTextOptions, fUseBorderColor, fUseImage As Boolean
        Public Property UseFont As Boolean
            Get
                Return fUseFont
            End Get
            Set(value As Boolean)
                fUseFont = value : Changed()
            End Set
        End Property
        Public Property UseForeColor As Boolean
            Get
                Return fUseForeColor
            End Get
            Set(value As Boolean)
                fUseForeColor = value : Changed()
            End Set
        End Property
        Public Property UseBackColor As Boolean
            Get
                Return fUseBackColor
            End Get
            Set(value As Boolean)
                fUseBackColor = value : Changed()
            End Set
        End Property
        Public Property UseTextOptions As Boolean
            Get
                Return fUseTextOptions
            End Get
            Set(value As Boolean)
                fUseTextOptions = value : Changed()
            End Set
        End Property
        Public Property UseBorderColor As Boolean
            Get
                Return fUseBorderColor
            End Get
            Set(value As Boolean)
                fUseBorderColor = value : Changed()
            End Set
        End Property
        Public Property UseImage As Boolean
            Get
                Return fUseImage
            End Get
            Set(value As Boolean)
                fUseImage = value : Changed()
            End Set
        End Property
        Private Sub Changed()
            If Owner IsNot Nothing Then Owner.RaiseChanged()
        End Sub
    End Class

    ''' <summary>Text alignment and wrapping of an appearance.</summary>
    <TypeConverter(GetType(ExpandableObjectConverter))>
    Public Class TextOptions
        Friend Owner As AppearanceObject
        Private fH As HorzAlignment
        Private fV As VertAlignment
        Private fWrap As WordWrap
        Public Property HAlignment As HorzAlignment
            Get
                Return fH
            End Get
            Set(value As HorzAlignment)
                fH = value : Changed()
            End Set
        End Property
        Public Property VAlignment As VertAlignment
            Get
                Return fV
            End Get
            Set(value As VertAlignment)
                fV = value : Changed()
            End Set
        End Property
        Public Property WordWrap As WordWrap
            Get
                Return fWrap
            End Get
            Set(value As WordWrap)
                fWrap = value : Changed()
            End Set
        End Property
        ''' <summary>
        ''' Setting Trimming or HotkeyPrefix raises no Changed event here, though the three
        ''' properties above do. DevExpress TextOptions notifies its owning appearance for these as
        ''' well.
        ''' </summary>
        Public Property Trimming As Trimming
        Public Property HotkeyPrefix As Integer
        Private Sub Changed()
            If Owner IsNot Nothing Then Owner.RaiseChanged()
        End Sub
    End Class

    ''' <summary>Font, colours and text options that a control or a part of it is drawn with; Changed tells the owner to apply them.</summary>
    <TypeConverter(GetType(ExpandableObjectConverter))>
    Public Class AppearanceObject
        Implements ICloneable

        Private fFont As Font
        Private fForeColor As Color = Color.Empty
        Private fBackColor As Color = Color.Empty
        Private ReadOnly fOptions As New AppearanceOptions()
        Private ReadOnly fTextOptions As New TextOptions()

        Public Event Changed As EventHandler

        Public Sub New()
            fOptions.Owner = Me
            fTextOptions.Owner = Me
        End Sub

        Public Property Font As Font
            Get
                Return If(fFont, Control.DefaultFont)
            End Get
            Set(value As Font)
                fFont = value
                fOptions.UseFont = value IsNot Nothing
            End Set
        End Property

        Public Property ForeColor As Color
            Get
                Return fForeColor
            End Get
            Set(value As Color)
                fForeColor = value
                fOptions.UseForeColor = Not value.IsEmpty
            End Set
        End Property

        Public Property BackColor As Color
            Get
                Return fBackColor
            End Get
            Set(value As Color)
                fBackColor = value
                fOptions.UseBackColor = Not value.IsEmpty
            End Set
        End Property

        ''' <summary>
        ''' BackColor2, BorderColor and Image only store their values here. Setting them turns on no
        ''' Use flag and raises no Changed, unlike DevExpress, where setting BorderColor or Image
        ''' also switches on Options.UseBorderColor or UseImage.
        ''' </summary>
        Public Property BackColor2 As Color
        Public Property BorderColor As Color
        Public Property GradientMode As Drawing2D.LinearGradientMode
        Public Property Image As Image
        Public Property FontStyleDelta As FontStyle
        Public Property FontSizeDelta As Integer

        Public ReadOnly Property Options As AppearanceOptions
            Get
                Return fOptions
            End Get
        End Property

        Public ReadOnly Property TextOptions As TextOptions
            Get
                Return fTextOptions
            End Get
        End Property

        ''' <summary>Text alignment of the appearance, as Windows Forms draws it.</summary>
        Public Function GetContentAlignment() As ContentAlignment
            Dim h As Integer = 0
            Select Case fTextOptions.HAlignment
                Case HorzAlignment.Center : h = 1
                Case HorzAlignment.Far : h = 2
            End Select
            Dim v As Integer = 1
            Select Case fTextOptions.VAlignment
                Case VertAlignment.Top : v = 0
                Case VertAlignment.Bottom : v = 2
            End Select
            Dim all As ContentAlignment() = {ContentAlignment.TopLeft, ContentAlignment.TopCenter, ContentAlignment.TopRight,
                                             ContentAlignment.MiddleLeft, ContentAlignment.MiddleCenter, ContentAlignment.MiddleRight,
                                             ContentAlignment.BottomLeft, ContentAlignment.BottomCenter, ContentAlignment.BottomRight}
            Return all(v * 3 + h)
        End Function

        ''' <summary>Puts the settings in force onto a Windows Forms control.</summary>
        Public Sub ApplyTo(target As Control)
            If target Is Nothing Then Return
            If fOptions.UseFont AndAlso fFont IsNot Nothing Then target.Font = fFont
            If fOptions.UseForeColor AndAlso Not fForeColor.IsEmpty Then target.ForeColor = fForeColor
            If fOptions.UseBackColor AndAlso Not fBackColor.IsEmpty Then target.BackColor = fBackColor
        End Sub

        ''' <summary>
        ''' Copies the font, the colours, BackColor2, BorderColor and Image, four of the Use flags
        ''' and three text options. UseBorderColor, UseImage, Trimming, GradientMode and the font
        ''' deltas keep their old values, whereas DevExpress Assign copies every setting.
        ''' </summary>
        Public Sub Assign(source As AppearanceObject)
            If source Is Nothing Then Return
            fFont = source.fFont : fForeColor = source.fForeColor : fBackColor = source.fBackColor
            BackColor2 = source.BackColor2 : BorderColor = source.BorderColor : Image = source.Image
            fOptions.UseFont = source.Options.UseFont : fOptions.UseForeColor = source.Options.UseForeColor
            fOptions.UseBackColor = source.Options.UseBackColor : fOptions.UseTextOptions = source.Options.UseTextOptions
            fTextOptions.HAlignment = source.TextOptions.HAlignment : fTextOptions.VAlignment = source.TextOptions.VAlignment
            fTextOptions.WordWrap = source.TextOptions.WordWrap
            RaiseChanged()
        End Sub

        ''' <summary>
        ''' Clears only the font and the two main colours, with their Use flags. Text options,
        ''' BackColor2, BorderColor and Image stay as they are, unlike DevExpress Reset, which
        ''' returns all appearance settings to their defaults.
        ''' </summary>
        Public Sub Reset()
            fFont = Nothing : fForeColor = Color.Empty : fBackColor = Color.Empty
            fOptions.UseFont = False : fOptions.UseForeColor = False : fOptions.UseBackColor = False
            RaiseChanged()
        End Sub

        Public Function Clone() As Object Implements ICloneable.Clone
            Dim copy As New AppearanceObject()
            copy.Assign(Me)
            Return copy
        End Function

        Friend Sub RaiseChanged()
            RaiseEvent Changed(Me, EventArgs.Empty)
        End Sub
    End Class

    <TypeConverter(GetType(ExpandableObjectConverter))>
    Public Class SerializableAppearanceObject
        Inherits AppearanceObject
    End Class

End Namespace
