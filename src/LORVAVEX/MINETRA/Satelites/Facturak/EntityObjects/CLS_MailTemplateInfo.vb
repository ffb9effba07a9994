Namespace Global.LORVAVEX.MINETRA.Satelites.Facturak.EntityObjects

    ''' <summary>
    ''' Plantilla de correo (tabla FACTURAK_MAILTEMPLATES) con que se envían los comprobantes de un
    ''' tipo: su asunto y su texto HTML.
    ''' </summary>
    ''' <remarks>
    ''' El tipo de comprobante se guarda en OperationType; las pantallas lo leen también como
    ''' idDocumentType, ReceiptType.Code y tipo_comprobante. La lista de plantillas (xFEC220012) lee
    ''' asunto, template y usuario.
    ''' </remarks>
    Public Class CLS_MailTemplateInfo

        ''' <summary>
        ''' El tipo de comprobante de una plantilla, como Code.
        ''' </summary>
        Public Class CLS_ReceiptTypeInfo
            Private ReadOnly m_Template As CLS_MailTemplateInfo

            Friend Sub New(ByVal Template As CLS_MailTemplateInfo)
                m_Template = Template
            End Sub

            Public Property Code As Integer
                Get
                    Return m_Template.OperationType
                End Get
                Set(ByVal value As Integer)
                    m_Template.OperationType = value
                End Set
            End Property
        End Class

        Public Sub New()
            ReceiptType = New CLS_ReceiptTypeInfo(Me)
        End Sub

        Public Property Id As Integer
        ''' <summary>
        ''' Id del tipo de comprobante (FACTURAK_TIPOSCOMPROBANTE).
        ''' </summary>
        Public Property OperationType As Integer
        Public Property TemplateName As String = String.Empty
        Public Property Subject As String = String.Empty
        Public Property Body As String = String.Empty
        Public Property [From] As String = String.Empty
        Public Property [To] As String = String.Empty
        Public Property Reference As String = String.Empty
        Public Property SecurityKey As String = String.Empty
        Public Property IsAnnulled As Boolean
        Public Property Enabled As Boolean
        Public Property Corrected As Boolean
        Public Property Directed As Boolean
        Public Property RequiredAdvanceMoney As Boolean
        Public Property AdvanceMoneyOn As Boolean
        Public Property SavedCardPayment As Boolean
        Public Property PermitOnlyPrepayment As Boolean
        ''' <summary>
        ''' Usuario que la guardó.
        ''' </summary>
        Public Property Usuario As String = String.Empty

        Public ReadOnly Property ReceiptType As CLS_ReceiptTypeInfo

        Public Property idDocumentType As Integer
            Get
                Return OperationType
            End Get
            Set(ByVal value As Integer)
                OperationType = value
            End Set
        End Property

        Public ReadOnly Property tipo_comprobante As Integer
            Get
                Return OperationType
            End Get
        End Property

        Public ReadOnly Property asunto As String
            Get
                Return Subject
            End Get
        End Property

        Public ReadOnly Property template As String
            Get
                Return TemplateName
            End Get
        End Property

    End Class

End Namespace
