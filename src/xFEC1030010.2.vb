' Edits one DataRow in a dialog form. On load, fifteen columns of EditingRow are copied into the
' editors. The item-click handler validates four of those editors, writes the same fifteen columns
' back from the editors' text, sets DialogResult to OK and closes the form. Each column name comes
' from ai.ez with an integer argument, and each argument pairs the same editor with the same
' column on load and on save. The caller must set EditingRow before the form is shown. Exceptions
' in both handlers are caught and shown in a message box, so the form stays open when something
' fails.
Partial Public Class xFEC1030010
    Inherits LORVAVEX.MINETRA.WinForms.eBookGeneralRibbonForm

    Friend WithEvents axl As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents axm As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents axn As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents axo As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents axp As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents axq As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents axr As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents axs As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents axt As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents axu As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents axv As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents axw As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents axx As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents axy As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents axz As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents aya As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents ayb As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents ayc As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents ayd As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents aye As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents ayf As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents ayg As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents ayh As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents ayi As DevExpress.XtraEditors.TextEdit
    Friend WithEvents ayj As DevExpress.XtraEditors.DateEdit
    Friend WithEvents ayk As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents ayl As DevExpress.XtraEditors.TextEdit
    Friend WithEvents aym As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents ayn As DevExpress.XtraEditors.TextEdit
    Friend WithEvents ayo As DevExpress.XtraEditors.TextEdit
    Friend WithEvents ayp As DevExpress.XtraEditors.TextEdit
    Friend WithEvents ayq As DevExpress.XtraEditors.TextEdit
    Friend WithEvents ayr As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents ays As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents ayt As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents ayu As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents ayv As DevExpress.XtraEditors.TextEdit
    Friend WithEvents ayw As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents ayx As DevExpress.XtraEditors.TextEdit
    Friend WithEvents ayy As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents ayz As DevExpress.XtraEditors.TextEdit
    Friend WithEvents aza As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents azb As DevExpress.XtraEditors.TextEdit
    Friend WithEvents azc As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents azd As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents aze As DevExpress.XtraEditors.TextEdit
    Friend WithEvents azf As DevExpress.XtraEditors.TextEdit
    Friend WithEvents azg As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents azh As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents azi As DevExpress.XtraEditors.TextEdit
    Friend WithEvents azj As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents azk As DevExpress.XtraEditors.ComboBoxEdit

    ''' <summary>
    ''' Backing field for EditingRow. It holds a reference to the caller's row, so the assignments
    ''' in the click handler change that row object itself.
    ''' </summary>
    Private azl As DataRow
    Public Property EditingRow As DataRow
        Get
            Return azl
        End Get
        Set(ByVal value As DataRow)
            azl = value
        End Set
    End Property

    Private Sub xFEC1030010_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Try
            ' With no row set, the editors keep their designer defaults and only the caption below
            ' is set.
            If Not EditingRow Is Nothing Then
                ' Each value passes through ToString, so a DBNull cell shows as empty text. The
                ' DateEdit ayj gets the date as text rather than as a typed value.
                ayj.Text = EditingRow(ai.ez(-1451486792)).ToString
                ayi.Text = EditingRow(ai.ez(-1451486878)).ToString
                ayl.Text = EditingRow(ai.ez(-1451486894)).ToString
                ayq.Text = EditingRow(ai.ez(-1451486920)).ToString
                ayp.Text = EditingRow(ai.ez(-1451486490)).ToString
                ayo.Text = EditingRow(ai.ez(-1451486520)).ToString
                ayn.Text = EditingRow(ai.ez(-1451486536)).ToString
                ayv.Text = EditingRow(ai.ez(-1451486610)).ToString
                ayx.Text = EditingRow(ai.ez(-1451486686)).ToString
                ayz.Text = EditingRow(ai.ez(-1451486702)).ToString
                azb.Text = EditingRow(ai.ez(-1451486264)).ToString
                azk.Text = EditingRow(ai.ez(-1451486274)).ToString
                azf.Text = EditingRow(ai.ez(-1451486356)).ToString
                aze.Text = EditingRow(ai.ez(-1451486380)).ToString
                azi.Text = EditingRow(ai.ez(-1451486406)).ToString
            End If
            ' The caption is set whether or not a row was loaded, but only if no earlier line
            ' threw.
            FormNameBarStaticItem.Caption = Me.Name
        Catch ex As Exception
            ' A column name the row's table lacks makes the indexer throw. Editors filled before
            ' that point keep their values, and the rest keep their defaults.
            MessageBox.Show(ex.Message, ai.ez(-1451463391), MessageBoxButtons.OK, MessageBoxIcon.Information)
        End Try
    End Sub

    Private Sub xFEC1030010_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs)
        Try
            ' ValidateInput signals failure by throwing, not by returning False. A missing value
            ' therefore lands in the Catch below, its message is shown, and the form stays open.
            If ValidateInput() = True Then
                ' Every value is stored as a string, and the row's column types decide whether it
                ' is accepted. If a later assignment throws, the columns already assigned stay
                ' changed, and the Catch shows the message without closing the form.
                EditingRow(ai.ez(-1451486792)) = ayj.Text
                EditingRow(ai.ez(-1451486878)) = ayi.Text
                EditingRow(ai.ez(-1451486894)) = ayl.Text
                EditingRow(ai.ez(-1451486920)) = ayq.Text
                EditingRow(ai.ez(-1451486490)) = ayp.Text
                EditingRow(ai.ez(-1451486520)) = ayo.Text
                EditingRow(ai.ez(-1451486536)) = ayn.Text
                EditingRow(ai.ez(-1451486610)) = ayv.Text
                EditingRow(ai.ez(-1451486686)) = ayx.Text
                EditingRow(ai.ez(-1451486702)) = ayz.Text
                EditingRow(ai.ez(-1451486264)) = azb.Text
                EditingRow(ai.ez(-1451486274)) = azk.Text
                EditingRow(ai.ez(-1451486356)) = azf.Text
                EditingRow(ai.ez(-1451486380)) = aze.Text
                EditingRow(ai.ez(-1451486406)) = azi.Text
                ' Setting DialogResult to OK lets a caller using ShowDialog know that the row was
                ' written back.
                Me.DialogResult = System.Windows.Forms.DialogResult.OK
                Me.Close()
            End If
        Catch ex As Exception
            MessageBox.Show(ex.Message, ai.ez(-1451436966), MessageBoxButtons.OK, MessageBoxIcon.Information)
        End Try
    End Sub

    ''' <summary>
    ''' Only ayj, ayi, ayl and ayp are required, and they are checked in that order. The first empty
    ''' one gets the focus, and its message is thrown, so the user sees one problem at a time. For
    ''' example, if ayj is filled but ayi is empty, the ayi message is raised and ayl is never
    ''' checked.
    ''' </summary>
    Private Function ValidateInput() As Boolean
        Try
            If String.IsNullOrEmpty(ayj.Text) Then
                ayj.Focus()
                Throw New Exception(ai.ez(-1451491099))
            End If
            If String.IsNullOrEmpty(ayi.Text) Then
                ayi.Focus()
                Throw New Exception(ai.ez(-1451491124))
            End If
            If String.IsNullOrEmpty(ayl.Text) Then
                ayl.Focus()
                Throw New Exception(ai.ez(-1451491145))
            End If
            If String.IsNullOrEmpty(ayp.Text) Then
                ayp.Focus()
                Throw New Exception(ai.ez(-1451491171))
            End If
            Return True
        Catch ex As Exception
            ' Rewrapping keeps only the message text, which is all the click handler displays.
            Throw New Exception(ex.Message)
        End Try
    End Function

End Class
