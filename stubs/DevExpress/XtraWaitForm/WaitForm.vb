' Stand-in for the DevExpress WinForms suite (DevExpress.XtraWaitForm), written from the program's callers.
' WaitForm is a small Windows Forms form that a splash screen manager shows; ProgressPanel a panel with a
' caption and a description.
Imports System.ComponentModel

Namespace Global.DevExpress.XtraWaitForm

    ''' <summary>A caption over a description, for "please wait" messages.</summary>
    Public Class ProgressPanel
        Inherits Panel

        Private ReadOnly fCaption As New Label()
        Private ReadOnly fDescription As New Label()

        ''' <summary>
        ''' There are only two labels here: DevExpress's ProgressPanel also draws an animated wait
        ''' indicator beside its caption and description.
        ''' </summary>
        Public Sub New()
            fCaption.Dock = DockStyle.Top
            fCaption.Height = 24
            fCaption.Text = "Please Wait"
            fCaption.Font = New Font(Font.FontFamily, 11.0!)
            fDescription.Dock = DockStyle.Fill
            fDescription.Text = "Loading ..."
            Controls.Add(fDescription)
            Controls.Add(fCaption)
            AddHandler Appearance.Changed, Sub(s, e) Appearance.ApplyTo(Me)
            AddHandler AppearanceCaption.Changed, Sub(s, e) AppearanceCaption.ApplyTo(fCaption)
            AddHandler AppearanceDescription.Changed, Sub(s, e) AppearanceDescription.ApplyTo(fDescription)
        End Sub

        Public ReadOnly Property Appearance As New DevExpress.Utils.AppearanceObject()
        Public ReadOnly Property AppearanceCaption As New DevExpress.Utils.AppearanceObject()
        Public ReadOnly Property AppearanceDescription As New DevExpress.Utils.AppearanceObject()

        Public Property Caption As String
            Get
                Return fCaption.Text
            End Get
            Set(value As String)
                fCaption.Text = value
            End Set
        End Property

        Public Property Description As String
            Get
                Return fDescription.Text
            End Get
            Set(value As String)
                fDescription.Text = value
            End Set
        End Property

        Public Property ShowCaption As Boolean
            Get
                Return fCaption.Visible
            End Get
            Set(value As Boolean)
                fCaption.Visible = value
            End Set
        End Property

    End Class

    ''' <summary>The form a splash screen manager shows while the program works.</summary>
    Public Class WaitForm
        Inherits DevExpress.XtraEditors.XtraForm

        Public Sub New()
            FormBorderStyle = FormBorderStyle.FixedSingle
            ControlBox = False
            ShowInTaskbar = False
            StartPosition = FormStartPosition.CenterParent
        End Sub

        Public Overridable Sub SetCaption(caption As String)
            For Each p In Controls.OfType(Of ProgressPanel)()
                p.Caption = caption
            Next
        End Sub

        Public Overridable Sub SetDescription(description As String)
            For Each p In Controls.OfType(Of ProgressPanel)()
                p.Description = description
            Next
        End Sub
    End Class

End Namespace
