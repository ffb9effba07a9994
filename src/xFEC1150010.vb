' Edits one internal-validation flag through a form. On load, the rules are read from an XML file
' in the current working directory and copied into the check box. On save, the check box value is
' copied back, the rules are written out, and the form closes. The shared myValidations instance
' carries the value between load and save, so FillControls needs LoadValidationRules to have run
' first, and ReadControls must run before SaveValidationRules.
Imports System.ComponentModel
Imports System.IO
Imports System.Xml.Serialization
Imports LORVAVEX.PROCNASA.BusinessLayer

Public Class xFEC1150010

    ''' <summary>
    ''' Used both as the file base name (ConfigFileName plus ".xml") and as arguments to EntityXml,
    ''' so the loader's existence check and the save target stay tied to this one value.
    ''' </summary>
    Public Const ConfigFileName As String = "ValidacionesInternas"
    Public Const ConfigRulesName As String = "ValConfig"

#Region "Structures"


    Public Class ValidationRules
        Public Property UseRulePdfNH As Boolean
    End Class

#End Region

#Region "Local members"
    ''' <summary>
    ''' Assigned in FrmLoad; FillControls and ReadControls dereference it, so they fail if called
    ''' before the form has loaded.
    ''' </summary>
    Private myValidations As ValidationRules
#End Region


#Region "Public members"
#End Region

#Region "Constructores"
    Sub New()
        ' This call is required by the designer.
        InitializeComponent()
        ' Add any initialization after the InitializeComponent() call.
    End Sub

#End Region


#Region "Form level events"

    Private Sub FrmLoad(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load

        Try
            FormNameBarStaticItem.Caption = Me.Name
            myValidations = LoadValidationRules()

            FillControls()

        Catch ex As Exception
            MessageBox.Show(String.Format("eBookBGAX.Appdmin.OnLoad -> Error : {0}", ex.Message), "LORVAVEX eFacturas", MessageBoxButtons.OK, MessageBoxIcon.Warning)
        End Try

    End Sub

    Private Sub ceSaveBarButtonItemItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles ceSaveBarButtonItem.ItemClick
        ' The flag is cleared during the save and restored in Finally, so a click arriving while
        ' saving is ignored, and an error still re-enables later clicks.
        If bEnableEvents Then
            bEnableEvents = False
            Try
                ReadControls()

                SaveValidationRules(myValidations)

                MessageBox.Show("Validaciones internas actualizadas.", "LORVAVEX eFacturas", MessageBoxButtons.OK, MessageBoxIcon.Information)

                ' The form closes only after a successful save; on error it stays open with the
                ' user's edits intact.
                Me.Close()

            Catch ex As Exception
                MessageBox.Show(String.Format("eBookBGAX.Appdmin.OnLoad -> Error : {0}", ex.Message), "LORVAVEX eFacturas", MessageBoxButtons.OK, MessageBoxIcon.Warning)
            Finally
                bEnableEvents = True
            End Try
        End If

    End Sub

    Private Sub ceChkCheckEdit180_MouseEnter(sender As Object, e As EventArgs) Handles ceChkCheckEdit180.MouseEnter
        ' Cleared first so repeated hovers replace the help text rather than append to it; the
        ' lines are separated with vbCr.
        ceTxtTextEdit26.Text = String.Empty
        ceTxtTextEdit26.Text += "*  La regla de validación valida el atributo ""BaseEntre"" que corresponde al atributo ""Cantidad"" en el xml de facturak"
        ceTxtTextEdit26.Text += vbCr
        ceTxtTextEdit26.Text += "* Complementos - Comercio Exterior "
        ceTxtTextEdit26.Text += vbCr
        ceTxtTextEdit26.Text += "* Grupo I - Facturas generadas por anexo 20 CFDI "

    End Sub

#End Region

#Region "Controls related functions"

    Public Sub FillControls()
        Try
            Me.ceChkCheckEdit180.Checked = Me.myValidations.UseRulePdfNH
        Catch ex As Exception
            Throw New Exception(String.Format("FillControls -> Error : {0}", ex.Message))
        End Try

    End Sub

    Public Sub ReadControls()
        Try
            Me.myValidations.UseRulePdfNH = Me.ceChkCheckEdit180.Checked
        Catch ex As Exception
            Throw New Exception(String.Format("ReadData -> Error : {0}", ex.Message))
        End Try

    End Sub

#End Region

#Region "Configuration related functions"

    Public Shared Function LoadValidationRules() As ValidationRules
        Try
            Dim rules As New ValidationRules

            ' When the file is missing, the rules keep their defaults from New, so UseRulePdfNH
            ' starts as False.
            If IO.File.Exists(Path.Combine(Environment.CurrentDirectory, String.Format("{0}.xml", ConfigFileName))) Then
                Dim con As New CLS_EntityObject.EntityXml(ConfigFileName, Nothing, ConfigFileName, ConfigRulesName)
                con.Load(rules)
            End If

            Return rules
        Catch ex As Exception
            ' Only the inner message is kept, prefixed with the method name.
            Throw New Exception(String.Format("LoadValidationRules -> Error : {0}", ex.Message))
        End Try
    End Function

    Public Shared Sub SaveValidationRules(ByVal validations As ValidationRules)
        Try
            ' Written unconditionally, using the same names that LoadValidationRules reads with.
            Dim con As New CLS_EntityObject.EntityXml(ConfigFileName, Nothing, ConfigFileName, ConfigRulesName)
            con.Save(validations)
        Catch ex As Exception
            Throw New Exception(String.Format("SaveValidationRules -> Error : {0}", ex.Message))
        End Try
    End Sub

#End Region

End Class
