' Stand-in for the DevExpress WinForms suite (DevExpress.XtraBars.Docking), written from the program's callers.
' A dock panel is a Windows Forms panel docked to its side of the form; no floating or auto-hide.
Imports System.ComponentModel

Namespace Global.DevExpress.XtraBars.Docking

    Public Enum DockingStyle
        Float = 0
        Top = 1
        Bottom = 2
        Left = 3
        Right = 4
        Fill = 5
    End Enum

    ''' <summary>The area of a dock panel that holds its controls.</summary>
    Public Class ControlContainer
        Inherits Panel
    End Class

    ''' <summary>A panel docked to a side of the form, with a caption.</summary>
    Public Class DockPanel
        Inherits Panel

        Private fDock As DockingStyle = DockingStyle.Left

        Public Property ID As Guid
        Public Property OriginalSize As Size
        Public Property Tabbed As Boolean
        Public Property ActiveChild As DockPanel
        Public Property ImageIndex As Integer = -1
        Public Property FloatLocation As Point
        Public Property Index As Integer

        Public Shadows Property Dock As DockingStyle
            Get
                Return fDock
            End Get
            Set(value As DockingStyle)
                fDock = value
                Select Case value
                    Case DockingStyle.Top : MyBase.Dock = DockStyle.Top
                    Case DockingStyle.Bottom : MyBase.Dock = DockStyle.Bottom
                    Case DockingStyle.Left : MyBase.Dock = DockStyle.Left
                    Case DockingStyle.Right : MyBase.Dock = DockStyle.Right
                    Case DockingStyle.Fill : MyBase.Dock = DockStyle.Fill
                    Case Else : MyBase.Dock = DockStyle.None
                End Select
            End Set
        End Property
    End Class

    ''' <summary>Keeps the dock panels of a form.</summary>
    Public Class DockManager
        Inherits Component
        Implements ISupportInitialize

        Public Sub New()
        End Sub

        Public Sub New(container As IContainer)
            If container IsNot Nothing Then container.Add(Me)
        End Sub

        Public Property Form As Control
        Public Property MenuManager As Object
        Public Property Images As Object
        Public ReadOnly Property RootPanels As New BarCollection(Of DockPanel)
        Public ReadOnly Property TopZIndexControls As New List(Of String)

        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub

        Public Sub EndInit() Implements ISupportInitialize.EndInit
        End Sub
    End Class

End Namespace
