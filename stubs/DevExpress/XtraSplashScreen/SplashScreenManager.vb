' Stand-in for the DevExpress WinForms suite (DevExpress.XtraSplashScreen), written from the program's callers.
' The manager shows its wait form (the form type it was given, or a small plain one) as a modeless window
' over its parent, and never blocks: calls from another thread are passed to the window's thread without
' waiting, and any failure to show it leaves nothing visible.
Imports System.ComponentModel

Namespace Global.DevExpress.XtraSplashScreen

    Public Enum ParentType
        Form = 0
        UserControl = 1
    End Enum

    Public Class SplashScreenManager
        Inherits Component

        Private Shared fDefault As SplashScreenManager
        Private ReadOnly fParent As Control
        Private ReadOnly fFormType As Type
        Private fForm As Form
        Private fCaption As String
        Private fDescription As String
        Private fVisible As Boolean

        Public Sub New()
        End Sub

        ''' <summary>
        ''' useFadeIn and useFadeOut are ignored, so the window appears and disappears at once,
        ''' whereas DevExpress fades it in and out when they are True.
        ''' </summary>
        Public Sub New(parentForm As Control, splashFormType As Type, useFadeIn As Boolean, useFadeOut As Boolean)
            fParent = parentForm
            fFormType = splashFormType
            fDefault = Me
        End Sub

        Public Sub New(parentControl As Control, splashFormType As Type, useFadeIn As Boolean, useFadeOut As Boolean, parentType As ParentType)
            Me.New(parentControl, splashFormType, useFadeIn, useFadeOut)
        End Sub

        ''' <summary>The manager last made (or shown by ShowForm); a plain one where there is none.</summary>
        Public Shared Property [Default] As SplashScreenManager
            Get
                If fDefault Is Nothing Then fDefault = New SplashScreenManager()
                Return fDefault
            End Get
            Set(value As SplashScreenManager)
                fDefault = value
            End Set
        End Property

        ''' <summary>
        ''' ClosingDelay is stored but never read in this stub, so the window closes at once,
        ''' whereas DevExpress waits that many milliseconds before closing its splash form.
        ''' </summary>
        Public Property ClosingDelay As Integer

        Public ReadOnly Property IsSplashFormVisible As Boolean
            Get
                Return fVisible
            End Get
        End Property

        ''' <summary>
        ''' throwExceptionIfAlreadyOpened is ignored: a second call while a window shows makes a new
        ''' manager with its own window and makes it the Default, whereas DevExpress throws when the
        ''' flag is True.
        ''' </summary>
        Public Shared Sub ShowForm(parentForm As Form, splashFormType As Type, useFadeIn As Boolean, useFadeOut As Boolean, throwExceptionIfAlreadyOpened As Boolean)
            Dim m As New SplashScreenManager(parentForm, splashFormType, useFadeIn, useFadeOut)
            m.ShowWaitForm()
        End Sub

        Public Shared Sub ShowForm(parentForm As Form, splashFormType As Type, useFadeIn As Boolean, useFadeOut As Boolean)
            ShowForm(parentForm, splashFormType, useFadeIn, useFadeOut, False)
        End Sub

        Public Shared Sub ShowForm(splashFormType As Type)
            ShowForm(Nothing, splashFormType, False, False, False)
        End Sub

        Public Shared Sub CloseForm()
            If fDefault IsNot Nothing Then fDefault.CloseWaitForm()
        End Sub

        ''' <summary>
        ''' The flag is ignored, and closing when nothing is shown does nothing, whereas DevExpress
        ''' throws when throwExceptionIfAlreadyClosed is True.
        ''' </summary>
        Public Shared Sub CloseForm(throwExceptionIfAlreadyClosed As Boolean)
            CloseForm()
        End Sub

        Public Sub ShowWaitForm()
            If fVisible Then Return
            fVisible = True
            If Not RunOnOwnerThread(AddressOf OpenWindow) Then OpenWindow()
        End Sub

        Public Sub CloseWaitForm()
            If Not fVisible Then Return
            fVisible = False
            If Not RunOnOwnerThread(AddressOf CloseWindow) Then CloseWindow()
        End Sub

        Public Sub SetWaitFormCaption(caption As String)
            fCaption = caption
            If Not RunOnOwnerThread(AddressOf PushTexts) Then PushTexts()
        End Sub

        Public Sub SetWaitFormDescription(description As String)
            fDescription = description
            If Not RunOnOwnerThread(AddressOf PushTexts) Then PushTexts()
        End Sub

        ''' <summary>Passes the work to the thread of the window (or of the parent) without waiting; False when on it already.</summary>
        Private Function RunOnOwnerThread(work As Action) As Boolean
            Dim owner As Control = If(fForm IsNot Nothing AndAlso Not fForm.IsDisposed AndAlso fForm.IsHandleCreated, fForm, fParent)
            Try
                If owner IsNot Nothing AndAlso owner.IsHandleCreated AndAlso owner.InvokeRequired Then
                    owner.BeginInvoke(work)
                    Return True
                End If
            Catch
                Return True
            End Try
            Return False
        End Function

        Private Sub OpenWindow()
            If Not fVisible Then Return
            Try
                If fForm Is Nothing OrElse fForm.IsDisposed Then fForm = MakeForm()
                Dim owner As Form = If(fParent Is Nothing, Nothing, fParent.FindForm())
                If owner IsNot Nothing AndAlso owner.MdiParent IsNot Nothing Then owner = owner.MdiParent
                If owner IsNot Nothing AndAlso owner.Visible Then
                    fForm.StartPosition = FormStartPosition.Manual
                    fForm.Location = New Point(owner.Left + (owner.Width - fForm.Width) \ 2, owner.Top + (owner.Height - fForm.Height) \ 2)
                    fForm.Show(owner)
                Else
                    fForm.StartPosition = FormStartPosition.CenterScreen
                    fForm.Show()
                End If
                PushTexts()
                fForm.Refresh()
            Catch
                ' A wait window that cannot be shown is left out.
            End Try
        End Sub

        Private Sub CloseWindow()
            Try
                If fForm IsNot Nothing AndAlso Not fForm.IsDisposed Then
                    fForm.Close()
                    fForm.Dispose()
                End If
            Catch
            End Try
            fForm = Nothing
        End Sub

        Private Sub PushTexts()
            If fForm Is Nothing OrElse fForm.IsDisposed Then Return
            Try
                Dim wf = TryCast(fForm, DevExpress.XtraWaitForm.WaitForm)
                If wf IsNot Nothing Then
                    If fCaption IsNot Nothing Then wf.SetCaption(fCaption)
                    If fDescription IsNot Nothing Then wf.SetDescription(fDescription)
                End If
                fForm.Refresh()
            Catch
            End Try
        End Sub

        ''' <summary>The form of the given type, or a small plain wait form.</summary>
        Private Function MakeForm() As Form
            Dim f As Form = Nothing
            If fFormType IsNot Nothing AndAlso GetType(Form).IsAssignableFrom(fFormType) Then
                Try
                    f = CType(Activator.CreateInstance(fFormType), Form)
                Catch
                    f = Nothing
                End Try
            End If
            If f Is Nothing Then
                Dim wf As New DevExpress.XtraWaitForm.WaitForm()
                wf.ClientSize = New Size(260, 70)
                wf.BackColor = SystemColors.Window
                wf.Controls.Add(New DevExpress.XtraWaitForm.ProgressPanel() With {.Dock = DockStyle.Fill, .Padding = New Padding(12, 8, 8, 4)})
                f = wf
            End If
            f.ShowInTaskbar = False
            f.TopMost = True
            Return f
        End Function

        Protected Overrides Sub Dispose(disposing As Boolean)
            If disposing Then
                fVisible = False
                CloseWindow()
                If fDefault Is Me Then fDefault = Nothing
            End If
            MyBase.Dispose(disposing)
        End Sub
    End Class

End Namespace
