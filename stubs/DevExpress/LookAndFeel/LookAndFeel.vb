' Stand-in for the DevExpress WinForms suite (DevExpress.LookAndFeel), written from the program's callers.
' The skin names are kept; the controls underneath draw with the plain Windows Forms look.
Imports System.ComponentModel

Namespace Global.DevExpress.LookAndFeel

    Public Enum LookAndFeelStyle
        Flat = 0
        UltraFlat = 1
        Style3D = 2
        Office2003 = 3
        Skin = 4
    End Enum

    ''' <summary>The look a control asks for: skin name, style, whether it follows the default.</summary>
    <TypeConverter(GetType(ExpandableObjectConverter))>
    Public Class UserLookAndFeel
        Private Shared ReadOnly fDefault As New UserLookAndFeel()

        Public Shared ReadOnly Property [Default] As UserLookAndFeel
            Get
                Return fDefault
            End Get
        End Property

        Public Property SkinName As String = "DevExpress Style"
        Public Property Style As LookAndFeelStyle = LookAndFeelStyle.Skin
        Public Property UseDefaultLookAndFeel As Boolean = True
        Public Property UseWindowsXPTheme As Boolean
        Public Property SkinMaskColor As Color
        Public Property SkinMaskColor2 As Color

        Public ReadOnly Property ActiveSkinName As String
            Get
                Return If(UseDefaultLookAndFeel AndAlso Me IsNot fDefault, fDefault.SkinName, SkinName)
            End Get
        End Property

        Public Sub SetSkinStyle(skinName As String)
            Me.SkinName = skinName
            Style = LookAndFeelStyle.Skin
            UseDefaultLookAndFeel = False
        End Sub

        Public Sub SetDefaultStyle()
            UseDefaultLookAndFeel = True
        End Sub

        Public Sub Assign(source As UserLookAndFeel)
            If source Is Nothing Then Return
            SkinName = source.SkinName : Style = source.Style
            UseDefaultLookAndFeel = source.UseDefaultLookAndFeel : UseWindowsXPTheme = source.UseWindowsXPTheme
        End Sub
    End Class

    ''' <summary>The application-wide look (a component placed on the main forms).</summary>
    Public Class DefaultLookAndFeel
        Inherits Component

        Public Sub New()
        End Sub

        Public Sub New(container As IContainer)
            If container IsNot Nothing Then container.Add(Me)
        End Sub

        Public ReadOnly Property LookAndFeel As UserLookAndFeel
            Get
                Return UserLookAndFeel.Default
            End Get
        End Property
    End Class

End Namespace
