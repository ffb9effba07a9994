' Recursos del programa (My.Resources): textos que leen las pantallas e imágenes de sus botones.
' Los textos salen de sus nombres y de quien los usa; las imágenes son espacios en blanco del tamaño
' que indica su nombre.
Option Strict On
Option Explicit On

Namespace My.Resources

    ''' <summary>Textos e imágenes generales del programa.</summary>
    <Global.Microsoft.VisualBasic.HideModuleNameAttribute()>
    Friend Module Resources

        ''' <summary>Imagen en blanco (transparente) del tamaño dado.</summary>
        Friend Function BlankImage(ByVal Size As Integer) As Global.System.Drawing.Bitmap
            ' Builds a new square bitmap on every call. With this constructor the pixel format is
            ' 32-bit ARGB and every pixel starts fully transparent, so the image draws as nothing.
            ' A Size of 16 gives 16×16 = 256 pixels, and 32 gives 1024. A zero or negative size
            ' makes the Bitmap constructor throw ArgumentException. Each instance holds a GDI+
            ' image, so whoever receives it owns it and should dispose of it when finished.
            Return New Global.System.Drawing.Bitmap(Size, Size)
        End Function

        ''' <summary>
        ''' The digits in this name do not set the size; the argument to BlankImage does, so this is
        ''' a 16×16 transparent image like the other small icons.
        ''' </summary>
        Friend ReadOnly Property [__14_10]() As Global.System.Drawing.Bitmap
            Get
                Return Resources.BlankImage(16)
            End Get
        End Property

        ''' <summary>
        ''' Each read allocates a new bitmap, so two reads of this property are never the same
        ''' object and comparing them by reference gives False.
        ''' </summary>
        Friend ReadOnly Property [_check]() As Global.System.Drawing.Bitmap
            Get
                Return Resources.BlankImage(16)
            End Get
        End Property

        ''' <summary>
        ''' Like every image in these modules it is empty, so a control given it draws no visible
        ''' icon.
        ''' </summary>
        Friend ReadOnly Property [Aceptar_16]() As Global.System.Drawing.Bitmap
            Get
                Return Resources.BlankImage(16)
            End Get
        End Property

        ''' <summary>
        ''' Matches Add32x32 except for its size: both images are blank, and this one is 16 pixels
        ''' square while that one is 32.
        ''' </summary>
        Friend ReadOnly Property [add]() As Global.System.Drawing.Bitmap
            Get
                Return Resources.BlankImage(16)
            End Get
        End Property

        ''' <summary>
        ''' Passing 32 gives a 32×32 bitmap of 1024 pixels, four times the area of the 16-pixel
        ''' images.
        ''' </summary>
        Friend ReadOnly Property [Add32x32]() As Global.System.Drawing.Bitmap
            Get
                Return Resources.BlankImage(32)
            End Get
        End Property

        ''' <summary>
        ''' Another 16×16 blank image, and the caller owns each instance it receives.
        ''' </summary>
        Friend ReadOnly Property [add_page]() As Global.System.Drawing.Bitmap
            Get
                Return Resources.BlankImage(16)
            End Get
        End Property

        ''' <summary>
        ''' Caption text with no format placeholders, so it can be shown as is without
        ''' String.Format.
        ''' </summary>
        Friend ReadOnly Property [ALERTA_TITULO]() As String
            Get
                Return "Alerta"
            End Get
        End Property

        ''' <summary>
        ''' Has the same size and content as CheckedImage, UncheckedImage and GrayedImage, so all of
        ''' these states look the same on screen.
        ''' </summary>
        Friend ReadOnly Property [AlternateCheckedImage]() As Global.System.Drawing.Bitmap
            Get
                Return Resources.BlankImage(16)
            End Get
        End Property

        ''' <summary>
        ''' Every access creates a new GDI+ bitmap, so reading it once and keeping the instance
        ''' avoids one allocation for each read.
        ''' </summary>
        Friend ReadOnly Property [APLICAR]() As Global.System.Drawing.Bitmap
            Get
                Return Resources.BlankImage(16)
            End Get
        End Property

        ''' <summary>
        ''' Returns the name MaxValue. It differs from AtrValue, which returns Value, and from
        ''' FldValue, which returns Progress.
        ''' </summary>
        Friend ReadOnly Property [AtrMax]() As String
            Get
                Return "MaxValue"
            End Get
        End Property

        ''' <summary>
        ''' Returns Text rather than Message, while FldMessage returns Message, so the two cannot be
        ''' swapped for each other.
        ''' </summary>
        Friend ReadOnly Property [AtrMessage]() As String
            Get
                Return "Text"
            End Get
        End Property

        ''' <summary>
        ''' Returns Value, whereas FldValue returns Progress, so the two names look parallel but
        ''' their strings differ.
        ''' </summary>
        Friend ReadOnly Property [AtrValue]() As String
            Get
                Return "Value"
            End Get
        End Property

        ''' <summary>
        ''' Plain text with an accented letter and no placeholders.
        ''' </summary>
        Friend ReadOnly Property [AutoMessage]() As String
            Get
                Return "Automático"
            End Get
        End Property

        ''' <summary>
        ''' The 16x16 in the name matches the size passed to BlankImage.
        ''' </summary>
        Friend ReadOnly Property [Booking_accepted_16x16]() As Global.System.Drawing.Bitmap
            Get
                Return Resources.BlankImage(16)
            End Get
        End Property

        ''' <summary>
        ''' The colour in the name has no effect, because every pixel of the returned image is
        ''' transparent.
        ''' </summary>
        Friend ReadOnly Property [bullet_green]() As Global.System.Drawing.Bitmap
            Get
                Return Resources.BlankImage(16)
            End Get
        End Property

        ''' <summary>
        ''' Returns the control name itself. Every other _Name property in this module also echoes
        ''' the prefix of its own property name, with the single exception of xFEC_Name.
        ''' </summary>
        Friend ReadOnly Property [ButtonEdit1_Name]() As String
            Get
                Return "ButtonEdit1"
            End Get
        End Property

        ''' <summary>
        ''' Forms a pair with the Item1 text that follows; the 0 and 1 suffixes order the two tool
        ''' tip entries of ButtonEdit1. The same word, followed by a colon, appears in
        ''' LayoutControlItem2_Text.
        ''' </summary>
        Friend ReadOnly Property [ButtonEdit1_SuperTip_ToolTipTitleItem0_Text]() As String
            Get
                Return "Notaría"
            End Get
        End Property

        ''' <summary>
        ''' The second tool tip entry for ButtonEdit1 is a full sentence ending in a period, unlike
        ''' the single word of the first entry.
        ''' </summary>
        Friend ReadOnly Property [ButtonEdit1_SuperTip_ToolTipTitleItem1_Text]() As String
            Get
                Return "Seleccione la notaría del catálogo."
            End Get
        End Property

        ''' <summary>
        ''' Mixed-case text, while CharCancelada holds the upper-case form; an ordinal comparison
        ''' treats the two as different strings.
        ''' </summary>
        Friend ReadOnly Property [Cancelada]() As String
            Get
                Return "Cancelada"
            End Get
        End Property

        ''' <summary>
        ''' A 16×16 blank image, which agrees with the 16 in its name.
        ''' </summary>
        Friend ReadOnly Property [Cancelar_16]() As Global.System.Drawing.Bitmap
            Get
                Return Resources.BlankImage(16)
            End Get
        End Property

        ''' <summary>
        ''' A fixed sentence with no placeholders, unlike eBookMsg_CFDXML_SATCancelSignDescrip,
        ''' which needs two arguments.
        ''' </summary>
        Friend ReadOnly Property [CancelarFacturaSATInf]() As String
            Get
                Return "Factura cancelada ante el SAT"
            End Get
        End Property

        ''' <summary>
        ''' Progress text ending in three periods; CargandoAgrupadores is the plural form.
        ''' </summary>
        Friend ReadOnly Property [CargandoAgrupador]() As String
            Get
                Return "Cargando agrupador..."
            End Get
        End Property

        ''' <summary>
        ''' Differs from the singular form only by the s before the periods.
        ''' </summary>
        Friend ReadOnly Property [CargandoAgrupadores]() As String
            Get
                Return "Cargando agrupadores..."
            End Get
        End Property

        Friend ReadOnly Property [CargandoMontosInicialesCuentas]() As String
            Get
                Return "Cargando montos iniciales de las cuentas..."
            End Get
        End Property

        ''' <summary>
        ''' Needs one argument for {0}. Formatting with "x" gives "Error al cargar el comprobante:
        ''' x", and formatting with no argument throws FormatException.
        ''' </summary>
        Friend ReadOnly Property [CFD1004]() As String
            Get
                Return "Error al cargar el comprobante: {0}"
            End Get
        End Property

        ''' <summary>
        ''' Phrased as a question with both opening and closing marks and no placeholder, so it is
        ''' shown unchanged.
        ''' </summary>
        Friend ReadOnly Property [CFD1006]() As String
            Get
                Return "Se guardará el detalle antes de mostrar la vista previa. ¿Desea continuar?"
            End Get
        End Property

        ''' <summary>
        ''' A plain statement with nothing to substitute.
        ''' </summary>
        Friend ReadOnly Property [CFD1007]() As String
            Get
                Return "No se mostró la vista previa."
            End Get
        End Property

        ''' <summary>
        ''' CFD_Cancelado, CFD_Emitido and CFD_Recibido are three distinct status words, and ordinal
        ''' string comparisons between them are case-sensitive.
        ''' </summary>
        Friend ReadOnly Property [CFD_Cancelado]() As String
            Get
                Return "Cancelado"
            End Get
        End Property

        Friend ReadOnly Property [CFD_Emitido]() As String
            Get
                Return "Emitido"
            End Get
        End Property

        Friend ReadOnly Property [CFD_Recibido]() As String
            Get
                Return "Recibido"
            End Get
        End Property

        ''' <summary>
        ''' All in upper case, so an ordinal comparison with Cancelada fails unless case is ignored,
        ''' for example with StringComparison.OrdinalIgnoreCase.
        ''' </summary>
        Friend ReadOnly Property [CharCancelada]() As String
            Get
                Return "CANCELADA"
            End Get
        End Property

        ''' <summary>
        ''' A single space. Replacing CharSpace with CharUnderscore turns "a b c" into "a_b_c".
        ''' </summary>
        Friend ReadOnly Property [CharSpace]() As String
            Get
                Return " "
            End Get
        End Property

        ''' <summary>
        ''' A one-character String rather than a Char, so it can be passed directly to
        ''' String.Replace(String, String).
        ''' </summary>
        Friend ReadOnly Property [CharUnderscore]() As String
            Get
                Return "_"
            End Get
        End Property

        ''' <summary>
        ''' Has the same blank 16×16 content as _check, checked and tick; only the property names
        ''' differ.
        ''' </summary>
        Friend ReadOnly Property [check]() As Global.System.Drawing.Bitmap
            Get
                Return Resources.BlankImage(16)
            End Get
        End Property

        ''' <summary>
        ''' Returns the literal CheckAllIn. CheckAllOutVal differs only in its last word, so any
        ''' check must compare the whole string and not a prefix.
        ''' </summary>
        Friend ReadOnly Property [CheckAllInVal]() As String
            Get
                Return "CheckAllIn"
            End Get
        End Property

        Friend ReadOnly Property [CheckAllOutVal]() As String
            Get
                Return "CheckAllOut"
            End Get
        End Property

        ''' <summary>
        ''' As a member of a Friend module, it is reached through the My.Resources namespace and
        ''' only from inside this assembly.
        ''' </summary>
        Friend ReadOnly Property [checked]() As Global.System.Drawing.Bitmap
            Get
                Return Resources.BlankImage(16)
            End Get
        End Property

        ''' <summary>
        ''' The size comes from BlankImage(16); the extra 1 at the end of the name has no effect on
        ''' it.
        ''' </summary>
        Friend ReadOnly Property [Checked16x161]() As Global.System.Drawing.Bitmap
            Get
                Return Resources.BlankImage(16)
            End Get
        End Property

        ''' <summary>
        ''' Together with GrayedImage and UncheckedImage it gives three blank images of equal size,
        ''' so the three states cannot be told apart visually.
        ''' </summary>
        Friend ReadOnly Property [CheckedImage]() As Global.System.Drawing.Bitmap
            Get
                Return Resources.BlankImage(16)
            End Get
        End Property

        ''' <summary>
        ''' The colour and direction in the name are not reflected in the image, because the bitmap
        ''' is empty.
        ''' </summary>
        Friend ReadOnly Property [CheckedRightGreen]() As Global.System.Drawing.Bitmap
            Get
                Return Resources.BlankImage(16)
            End Get
        End Property

        ''' <summary>
        ''' checkOn, checkOff and checkGrayed each return their own new blank 16×16 image on every
        ''' read.
        ''' </summary>
        Friend ReadOnly Property [checkGrayed]() As Global.System.Drawing.Bitmap
            Get
                Return Resources.BlankImage(16)
            End Get
        End Property

        Friend ReadOnly Property [checkOff]() As Global.System.Drawing.Bitmap
            Get
                Return Resources.BlankImage(16)
            End Get
        End Property

        Friend ReadOnly Property [checkOn]() As Global.System.Drawing.Bitmap
            Get
                Return Resources.BlankImage(16)
            End Get
        End Property

        ''' <summary>
        ''' A 32×32 blank image; ChkBx_32 has the same size and content.
        ''' </summary>
        Friend ReadOnly Property [ChkBx2_32]() As Global.System.Drawing.Bitmap
            Get
                Return Resources.BlankImage(32)
            End Get
        End Property

        ''' <summary>
        ''' Identical to ChkBx2_32, and each read allocates a new bitmap.
        ''' </summary>
        Friend ReadOnly Property [ChkBx_32]() As Global.System.Drawing.Bitmap
            Get
                Return Resources.BlankImage(32)
            End Get
        End Property

        ''' <summary>
        ''' Label text; ERROR_CLAVE_VACIO holds the matching message for a required value.
        ''' </summary>
        Friend ReadOnly Property [CLAVE]() As String
            Get
                Return "Clave"
            End Get
        End Property

        ''' <summary>
        ''' A 32-pixel blank image, consistent with the size in its name.
        ''' </summary>
        Friend ReadOnly Property [Copy32x32]() As Global.System.Drawing.Bitmap
            Get
                Return Resources.BlankImage(32)
            End Get
        End Property

        ''' <summary>
        ''' Ends in three periods, like the other progress texts in this module.
        ''' </summary>
        Friend ReadOnly Property [CreandoAgrupador]() As String
            Get
                Return "Creando agrupador..."
            End Get
        End Property

        ''' <summary>
        ''' Ends with a colon and a space so that a value appended by concatenation stays separate.
        ''' For example, appending "Total" gives "...agregar campo: Total".
        ''' </summary>
        Friend ReadOnly Property [Crear_Regla_de_Impresion_Drop_Field_value]() As String
            Get
                Return "Crear regla de impresión, agregar campo: "
            End Get
        End Property

        ''' <summary>
        ''' Has one placeholder and is meant for String.Format, unlike Drop_Field_value. Passing "x"
        ''' gives "...limpiar formulario: x".
        ''' </summary>
        Friend ReadOnly Property [Crear_Regla_de_Impresion_Limpiar_Formulario_0]() As String
            Get
                Return "Crear regla de impresión, limpiar formulario: {0}"
            End Get
        End Property

        ''' <summary>
        ''' One placeholder at the end, after the colon and space.
        ''' </summary>
        Friend ReadOnly Property [Crear_Regla_de_Impresion_No_Se_Puede_Cargar_la_Forma_0]() As String
            Get
                Return "Crear regla de impresión: no se puede cargar la forma: {0}"
            End Get
        End Property

        ''' <summary>
        ''' The save counterpart of CFD1004; one argument fills {0}.
        ''' </summary>
        Friend ReadOnly Property [CSF1012]() As String
            Get
                Return "Error al guardar el comprobante: {0}"
            End Get
        End Property

        ''' <summary>
        ''' Echoes its own property prefix, as ButtonEdit1_Name does.
        ''' </summary>
        Friend ReadOnly Property [DateEdit1_Name]() As String
            Get
                Return "DateEdit1"
            End Get
        End Property

        ''' <summary>
        ''' The same words, followed by a colon, appear in LayoutControlItem8_Text, so the label and
        ''' the tool tip stay in step only if both are edited.
        ''' </summary>
        Friend ReadOnly Property [DateEdit1_SuperTip_ToolTipTitleItem0_Text]() As String
            Get
                Return "Fecha de firma"
            End Get
        End Property

        ''' <summary>
        ''' The second tool tip entry for DateEdit1, written as a full sentence.
        ''' </summary>
        Friend ReadOnly Property [DateEdit1_SuperTip_ToolTipTitleItem1_Text]() As String
            Get
                Return "Fecha de firma del instrumento notarial."
            End Get
        End Property

        ''' <summary>
        ''' Has no final period, in the same style as the other rule messages nearby.
        ''' </summary>
        Friend ReadOnly Property [Debe_agregar_al_menos_un_elemento_en_la_Regla]() As String
            Get
                Return "Debe agregar al menos un elemento en la regla"
            End Get
        End Property

        ''' <summary>
        ''' A required-choice message with no placeholders.
        ''' </summary>
        Friend ReadOnly Property [Debe_escojer_un_nombre_de_impresora]() As String
            Get
                Return "Debe escoger un nombre de impresora"
            End Get
        End Property

        ''' <summary>
        ''' Delete16 and Delete_16x16 give identical 16×16 images, while Delete_32x32 gives the
        ''' 32×32 one.
        ''' </summary>
        Friend ReadOnly Property [Delete16]() As Global.System.Drawing.Bitmap
            Get
                Return Resources.BlankImage(16)
            End Get
        End Property

        Friend ReadOnly Property [Delete_16x16]() As Global.System.Drawing.Bitmap
            Get
                Return Resources.BlankImage(16)
            End Get
        End Property

        ''' <summary>
        ''' A 32×32 blank image, four times the pixel count of Delete16.
        ''' </summary>
        Friend ReadOnly Property [Delete_32x32]() As Global.System.Drawing.Bitmap
            Get
                Return Resources.BlankImage(32)
            End Get
        End Property

        ''' <summary>
        ''' Two placeholders joined by a period. Formatting with "a" and "b" gives "a.b", and both
        ''' arguments are required.
        ''' </summary>
        Friend ReadOnly Property [Destination]() As String
            Get
                Return "{0}.{1}"
            End Get
        End Property

        ''' <summary>
        ''' A single word with no placeholders; dtEFacturasComprobanteImpuesto is the related text.
        ''' </summary>
        Friend ReadOnly Property [dtEFacturasComprobante]() As String
            Get
                Return "Comprobante"
            End Get
        End Property

        Friend ReadOnly Property [dtEFacturasComprobanteImpuesto]() As String
            Get
                Return "Impuesto"
            End Get
        End Property

        ''' <summary>
        ''' Has the same text as msgCaption_Info and TITLE_MESSAGE_1244, and editing one of them
        ''' leaves the others unchanged.
        ''' </summary>
        Friend ReadOnly Property [eBook_Information]() As String
            Get
                Return "Información"
            End Get
        End Property

        ''' <summary>
        ''' A one-word caption with no placeholders.
        ''' </summary>
        Friend ReadOnly Property [eBook_Question]() As String
            Get
                Return "Pregunta"
            End Get
        End Property

        ''' <summary>
        ''' A caption text, separate from the several properties that return just Error.
        ''' </summary>
        Friend ReadOnly Property [eBook_SystemError]() As String
            Get
                Return "Error del sistema"
            End Get
        End Property

        Friend ReadOnly Property [eBook_SystemUser]() As String
            Get
                Return "Sistema"
            End Get
        End Property

        ''' <summary>
        ''' Has the same text as msgCaptionWarning and as GetString_iAdvertencia in MOD_Language,
        ''' and each copy changes independently.
        ''' </summary>
        Friend ReadOnly Property [eBook_Warning]() As String
            Get
                Return "Advertencia"
            End Get
        End Property

        ''' <summary>
        ''' A complete sentence with no placeholder.
        ''' </summary>
        Friend ReadOnly Property [eBookMsg_CFDXML_CFDInGuardataAdded]() As String
            Get
                Return "Comprobante agregado al repositorio."
            End Get
        End Property

        Friend ReadOnly Property [eBookMsg_CFDXML_CleanNotFind]() As String
            Get
                Return "Limpiando archivos no encontrados..."
            End Get
        End Property

        ''' <summary>
        ''' One argument, placed after the colon.
        ''' </summary>
        Friend ReadOnly Property [eBookMsg_CFDXML_CopyingServerErr]() As String
            Get
                Return "Error al copiar al servidor: {0}"
            End Get
        End Property

        Friend ReadOnly Property [eBookMsg_CFDXML_DeleteInvalidSelectionEnd]() As String
            Get
                Return "Se eliminaron los comprobantes no válidos seleccionados."
            End Get
        End Property

        ''' <summary>
        ''' One argument. For example, "x" gives "Error al eliminar la selección: x".
        ''' </summary>
        Friend ReadOnly Property [eBookMsg_CFDXML_DeleteInvalidSelectionError]() As String
            Get
                Return "Error al eliminar la selección: {0}"
            End Get
        End Property

        Friend ReadOnly Property [eBookMsg_CFDXML_DeleteInvalidSelectionNoDelete]() As String
            Get
                Return "No se eliminó ningún comprobante."
            End Get
        End Property

        Friend ReadOnly Property [eBookMsg_CFDXML_DraftRes]() As String
            Get
                Return "El borrador de resultados se generó."
            End Get
        End Property

        Friend ReadOnly Property [eBookMsg_CFDXML_EmptyGridForValidation]() As String
            Get
                Return "No hay comprobantes para validar."
            End Get
        End Property

        Friend ReadOnly Property [eBookMsg_CFDXML_EnableImportCloseButNoSave]() As String
            Get
                ' In VB source, each doubled quote stands for one quote character, so formatting
                ' with "Guardar" shows the argument inside double quotes: salir con "Guardar" sin
                ' guardar?
                Return "Los comprobantes no se han guardado. ¿Desea salir con ""{0}"" sin guardar?"
            End Get
        End Property

        Friend ReadOnly Property [eBookMsg_CFDXML_ErrShowForm]() As String
            Get
                ' One placeholder at the end.
                Return "Error al mostrar la pantalla: {0}"
            End Get
        End Property

        Friend ReadOnly Property [eBookMsg_CFDXML_ImportCFDFromDir]() As String
            Get
                Return "Importando comprobantes de la carpeta..."
            End Get
        End Property

        Friend ReadOnly Property [eBookMsg_CFDXML_ImportCFDFromDirError]() As String
            Get
                ' One placeholder. Compare eBookMsg_CFDXML_ImportFromDirFatalErr, which has the
                ' same shape with different wording.
                Return "Error al importar de la carpeta: {0}"
            End Get
        End Property

        ''' <summary>
        ''' Two placeholders, used in order. Formatting with 3 and 10 gives "Importando 3 de 10".
        ''' </summary>
        Friend ReadOnly Property [eBookMsg_CFDXML_ImportFiles]() As String
            Get
                Return "Importando {0} de {1}"
            End Get
        End Property

        Friend ReadOnly Property [eBookMsg_CFDXML_ImportFileToTable]() As String
            Get
                Return "Cargando archivos..."
            End Get
        End Property

        Friend ReadOnly Property [eBookMsg_CFDXML_ImportFileToTableError]() As String
            Get
                ' One argument after the colon.
                Return "Error al cargar los archivos: {0}"
            End Get
        End Property

        Friend ReadOnly Property [eBookMsg_CFDXML_ImportFileToTableInit]() As String
            Get
                Return ""
            End Get
        End Property

        Friend ReadOnly Property [eBookMsg_CFDXML_ImportFromDirFatalErr]() As String
            Get
                ' One placeholder, like eBookMsg_CFDXML_ImportCFDFromDirError.
                Return "Error grave al importar de la carpeta: {0}"
            End Get
        End Property

        Friend ReadOnly Property [eBookMsg_CFDXML_ImportingFiles]() As String
            Get
                Return "Importando archivos..."
            End Get
        End Property

        Friend ReadOnly Property [eBookMsg_CFDXML_LoadConfig]() As String
            Get
                Return "Cargando configuración..."
            End Get
        End Property

        ''' <summary>
        ''' Has the same text as Msg300, and changing one does not change the other.
        ''' </summary>
        Friend ReadOnly Property [eBookMsg_CFDXML_NoConfig]() As String
            Get
                Return "No hay configuración de importación."
            End Get
        End Property

        Friend ReadOnly Property [eBookMsg_CFDXML_NoDataToSend4SAT]() As String
            Get
                ' A question with no placeholder.
                Return "No hay datos para enviar. ¿Desea continuar?"
            End Get
        End Property

        Friend ReadOnly Property [eBookMsg_CFDXML_PreValidationError]() As String
            Get
                ' One placeholder.
                Return "Error en la validación previa: {0}"
            End Get
        End Property

        Friend ReadOnly Property [eBookMsg_CFDXML_Processing]() As String
            Get
                Return "Procesando"
            End Get
        End Property

        Friend ReadOnly Property [eBookMsg_CFDXML_RefreshLocal]() As String
            Get
                Return "Actualizando archivos locales..."
            End Get
        End Property

        Friend ReadOnly Property [eBookMsg_CFDXML_RefreshLocal_Error]() As String
            Get
                ' One placeholder at the end.
                Return "Error al actualizar los archivos locales: {0}"
            End Get
        End Property

        Friend ReadOnly Property [eBookMsg_CFDXML_ResultsSend]() As String
            Get
                ' One argument. For example, "OK" gives "Resultado del envío: OK".
                Return "Resultado del envío: {0}"
            End Get
        End Property

        Friend ReadOnly Property [eBookMsg_CFDXML_ResultsSendErr]() As String
            Get
                ' Has the same text as Msg344.
                Return "Error al enviar los resultados: {0}"
            End Get
        End Property

        Friend ReadOnly Property [eBookMsg_CFDXML_ResultsSendNoSend]() As String
            Get
                Return "No se enviaron resultados."
            End Get
        End Property

        Friend ReadOnly Property [eBookMsg_CFDXML_SATCancelSign]() As String
            Get
                Return "Comprobante cancelado ante el SAT"
            End Get
        End Property

        Friend ReadOnly Property [eBookMsg_CFDXML_SATCancelSignDescrip]() As String
            Get
                ' Two placeholders separated by a hyphen. "A" and 15 give "El comprobante A-15
                ' está cancelado ante el SAT."
                Return "El comprobante {0}-{1} está cancelado ante el SAT."
            End Get
        End Property

        Friend ReadOnly Property [eBookMsg_CFDXML_SaveAndFinishSesionError]() As String
            Get
                ' Three placeholders with nothing between them, so any spacing or line break must
                ' come from the arguments. "a", "-", "b" gives "...sesión: a-b".
                Return "Error al guardar y terminar la sesión: {0}{1}{2}"
            End Get
        End Property

        Friend ReadOnly Property [eBookMsg_CFDXML_SelectFiles2Import]() As String
            Get
                Return "Seleccione los archivos a importar"
            End Get
        End Property

        ''' <summary>
        ''' A FileDialog filter: descriptions and patterns alternate between vertical bars, giving
        ''' two choices with XML first. FilterIndex 1 selects the XML pair, and an odd number of
        ''' segments would make the dialog reject it.
        ''' </summary>
        Friend ReadOnly Property [eBookMsg_CFDXML_SelectFiles2ImportFilter]() As String
            Get
                Return "Archivos XML (*.xml)|*.xml|Todos los archivos (*.*)|*.*"
            End Get
        End Property

        Friend ReadOnly Property [eBookMsg_CFDXML_SendAcuse]() As String
            Get
                Return "Enviando acuse..."
            End Get
        End Property

        Friend ReadOnly Property [eBookMsg_CFDXML_SendAcuse2all]() As String
            Get
                Return "Enviando acuses..."
            End Get
        End Property

        Friend ReadOnly Property [eBookMsg_CFDXML_SendSatRep]() As String
            Get
                Return "Enviando reporte del SAT..."
            End Get
        End Property

        Friend ReadOnly Property [eBookMsg_CFDXML_SourceDirErr]() As String
            Get
                Return "La carpeta de origen no existe."
            End Get
        End Property

        Friend ReadOnly Property [eBookMsg_CFDXML_UserNotice]() As String
            Get
                Return "Aviso"
            End Get
        End Property

        Friend ReadOnly Property [eBookMsg_CFDXML_ValidatingFiles]() As String
            Get
                Return "Validando archivos..."
            End Get
        End Property

        ''' <summary>
        ''' Has the same text as eBookMsg_CFDXML_Validation, Msg319 and Msg359. Formatting with 2
        ''' and 5 gives "Validando 2 de 5".
        ''' </summary>
        Friend ReadOnly Property [eBookMsg_CFDXML_ValidatingFilesCurrent]() As String
            Get
                Return "Validando {0} de {1}"
            End Get
        End Property

        ''' <summary>
        ''' Identical to ValidatingFilesCurrent; both arguments are needed.
        ''' </summary>
        Friend ReadOnly Property [eBookMsg_CFDXML_Validation]() As String
            Get
                Return "Validando {0} de {1}"
            End Get
        End Property

        Friend ReadOnly Property [eBookMsg_CFDXML_Validation4SAT]() As String
            Get
                Return "Validando ante el SAT..."
            End Get
        End Property

        Friend ReadOnly Property [eBookMsg_CFDXML_ValidationDirErr]() As String
            Get
                Return "Error en la carpeta de validación: {0}"
            End Get
        End Property

        Friend ReadOnly Property [eBookMsg_CFDXML_ValidationError]() As String
            Get
                ' Three placeholders with no separators, the same shape as Msg340 and Msg346.
                Return "Error en la validación: {0}{1}{2}"
            End Get
        End Property

        ''' <summary>
        ''' A fixed sentence with no placeholder.
        ''' </summary>
        Friend ReadOnly Property [eBookMsg_CFDXML_ValidationErrorNoPDFFound]() As String
            Get
                Return "No se encontró el PDF del comprobante."
            End Get
        End Property

        Friend ReadOnly Property [eBookMsg_CFDXML_ViewResults]() As String
            Get
                Return "Mostrando resultados..."
            End Get
        End Property

        Friend ReadOnly Property [eBookMsg_CFDXML_ViewResults4Admin]() As String
            Get
                Return "Mostrando resultados para el administrador..."
            End Get
        End Property

        Friend ReadOnly Property [eBookMsg_CFDXML_ViewResults4SAT]() As String
            Get
                Return "Mostrando resultados del SAT..."
            End Get
        End Property

        Friend ReadOnly Property [eBookMsg_CFDXML_ViewResultsComplete]() As String
            Get
                Return "Resultados completos."
            End Get
        End Property

        Friend ReadOnly Property [eBookMsg_CFDXML_ViewResultsCompleteNoData]() As String
            Get
                Return "No hay resultados."
            End Get
        End Property

        Friend ReadOnly Property [eBookMsg_CFDXML_ViewResultsEnd]() As String
            Get
                Return "Terminó la consulta de resultados."
            End Get
        End Property

        Friend ReadOnly Property [eBookMsg_CFDXML_ViewResultsErr]() As String
            Get
                ' One placeholder after the colon.
                Return "Error al mostrar los resultados: {0}"
            End Get
        End Property

        Friend ReadOnly Property [eBookMsg_CFDXML_ViewResultsNoData]() As String
            Get
                Return "No hay resultados para mostrar."
            End Get
        End Property

        ''' <summary>
        ''' A 32×32 blank image.
        ''' </summary>
        Friend ReadOnly Property [Edit_32x32]() As Global.System.Drawing.Bitmap
            Get
                Return Resources.BlankImage(32)
            End Get
        End Property

        ''' <summary>
        ''' A required-field message without a final period.
        ''' </summary>
        Friend ReadOnly Property [El_Formato_de_impresi_n_es_requerido]() As String
            Get
                Return "El formato de impresión es requerido"
            End Get
        End Property

        Friend ReadOnly Property [El_Nombre_de_la_Regla_dentro_del_Sistema_es_requerido]() As String
            Get
                Return "El nombre de la regla dentro del sistema es requerido"
            End Get
        End Property

        ''' <summary>
        ''' Progress text ending in three periods.
        ''' </summary>
        Friend ReadOnly Property [EliinandoAgrupador]() As String
            Get
                Return "Eliminando agrupador..."
            End Get
        End Property

        ''' <summary>
        ''' A confirmation question with no placeholder.
        ''' </summary>
        Friend ReadOnly Property [ElimiraAgrupador]() As String
            Get
                Return "¿Desea eliminar el agrupador?"
            End Get
        End Property

        ''' <summary>
        ''' The EmptySpaceItem names below each echo their own property prefix, number included.
        ''' </summary>
        Friend ReadOnly Property [EmptySpaceItem17_Name]() As String
            Get
                Return "EmptySpaceItem17"
            End Get
        End Property

        Friend ReadOnly Property [EmptySpaceItem19_Name]() As String
            Get
                Return "EmptySpaceItem19"
            End Get
        End Property

        Friend ReadOnly Property [EmptySpaceItem21_Name]() As String
            Get
                Return "EmptySpaceItem21"
            End Get
        End Property

        Friend ReadOnly Property [EmptySpaceItem24_Name]() As String
            Get
                Return "EmptySpaceItem24"
            End Get
        End Property

        Friend ReadOnly Property [EmptySpaceItem45_Name]() As String
            Get
                Return "EmptySpaceItem45"
            End Get
        End Property

        Friend ReadOnly Property [EmptySpaceItem55_Name]() As String
            Get
                Return "EmptySpaceItem55"
            End Get
        End Property

        Friend ReadOnly Property [EmptySpaceItem56_Name]() As String
            Get
                Return "EmptySpaceItem56"
            End Get
        End Property

        Friend ReadOnly Property [EmptySpaceItem57_Name]() As String
            Get
                Return "EmptySpaceItem57"
            End Get
        End Property

        Friend ReadOnly Property [EmptySpaceItem74_Name]() As String
            Get
                Return "EmptySpaceItem74"
            End Get
        End Property

        Friend ReadOnly Property [EmptySpaceItem78_Name]() As String
            Get
                Return "EmptySpaceItem78"
            End Get
        End Property

        Friend ReadOnly Property [EmptySpaceItem80_Name]() As String
            Get
                Return "EmptySpaceItem80"
            End Get
        End Property

        Friend ReadOnly Property [EmptySpaceItem82_Name]() As String
            Get
                Return "EmptySpaceItem82"
            End Get
        End Property

        Friend ReadOnly Property [EmptySpaceItem8_Name]() As String
            Get
                Return "EmptySpaceItem8"
            End Get
        End Property

        ''' <summary>
        ''' Error, ERROR_TITULO, ErrorMessage and msgCaptionError all return the same word, but as
        ''' separate literals.
        ''' </summary>
        Friend ReadOnly Property [Error]() As String
            Get
                Return "Error"
            End Get
        End Property

        ''' <summary>
        ''' One placeholder. For example, "x" gives "Error: x".
        ''' </summary>
        Friend ReadOnly Property [Error_0]() As String
            Get
                Return "Error: {0}"
            End Get
        End Property

        ''' <summary>
        ''' Ends with a period, unlike the rule messages such as
        ''' Debe_agregar_al_menos_un_elemento_en_la_Regla.
        ''' </summary>
        Friend ReadOnly Property [ERROR_CLAVE_VACIO]() As String
            Get
                Return "La clave es un dato obligatorio."
            End Get
        End Property

        Friend ReadOnly Property [ERROR_TITULO]() As String
            Get
                Return "Error"
            End Get
        End Property

        Friend ReadOnly Property [ERROR_USUARIO_VACIO]() As String
            Get
                Return "El usuario es un dato obligatorio."
            End Get
        End Property

        Friend ReadOnly Property [ERRORAgrupadoEspecifico]() As String
            Get
                Return "Seleccione un agrupador específico."
            End Get
        End Property

        Friend ReadOnly Property [ErrorMessage]() As String
            Get
                Return "Error"
            End Get
        End Property

        ''' <summary>
        ''' Two placeholders separated by a hyphen. "A" and 12 give "El CFDI A-12 fue cancelado."
        ''' </summary>
        Friend ReadOnly Property [ExCFDICancelada]() As String
            Get
                Return "El CFDI {0}-{1} fue cancelado."
            End Get
        End Property

        ''' <summary>
        ''' A 32×32 blank image.
        ''' </summary>
        Friend ReadOnly Property [execute_icon__32]() As Global.System.Drawing.Bitmap
            Get
                Return Resources.BlankImage(32)
            End Get
        End Property

        Friend ReadOnly Property [Exit_32x32]() As Global.System.Drawing.Bitmap
            Get
                Return Resources.BlankImage(32)
            End Get
        End Property

        ''' <summary>
        ''' Returns the same text as its property name.
        ''' </summary>
        Friend ReadOnly Property [FilesOut]() As String
            Get
                Return "FilesOut"
            End Get
        End Property

        ''' <summary>
        ''' The .png extension is part of the key text, as it is in
        ''' GeneralSmallImageCollection_KeyName0 to 3.
        ''' </summary>
        Friend ReadOnly Property [FinishBarButtonItem_KeyName]() As String
            Get
                Return "Finish.png"
            End Get
        End Property

        ''' <summary>
        ''' flag_green, flag_red and flag_yellow are identical blank 16×16 images, so their colours
        ''' are not distinguishable.
        ''' </summary>
        Friend ReadOnly Property [flag_green]() As Global.System.Drawing.Bitmap
            Get
                Return Resources.BlankImage(16)
            End Get
        End Property

        Friend ReadOnly Property [flag_red]() As Global.System.Drawing.Bitmap
            Get
                Return Resources.BlankImage(16)
            End Get
        End Property

        Friend ReadOnly Property [flag_yellow]() As Global.System.Drawing.Bitmap
            Get
                Return Resources.BlankImage(16)
            End Get
        End Property

        ''' <summary>
        ''' Returns Message, whereas AtrMessage returns Text.
        ''' </summary>
        Friend ReadOnly Property [FldMessage]() As String
            Get
                Return "Message"
            End Get
        End Property

        ''' <summary>
        ''' Returns Progress, not Value, so it cannot stand in for AtrValue.
        ''' </summary>
        Friend ReadOnly Property [FldValue]() As String
            Get
                Return "Progress"
            End Get
        End Property

        ''' <summary>
        ''' A one-word caption with no placeholder.
        ''' </summary>
        Friend ReadOnly Property [frmAdminCalcReportsTitle1]() As String
            Get
                Return "Configuración"
            End Get
        End Property

        ''' <summary>
        ''' Progress text ending in three periods.
        ''' </summary>
        Friend ReadOnly Property [frmAdminCalcReportsTitle4]() As String
            Get
                Return "Guardando configuración..."
            End Get
        End Property

        ''' <summary>
        ''' Four key names indexed 0 to 3, each a file name with a .png extension.
        ''' </summary>
        Friend ReadOnly Property [GeneralSmallImageCollection_KeyName0]() As String
            Get
                Return "Nuevo.png"
            End Get
        End Property

        Friend ReadOnly Property [GeneralSmallImageCollection_KeyName1]() As String
            Get
                Return "Guardar.png"
            End Get
        End Property

        Friend ReadOnly Property [GeneralSmallImageCollection_KeyName2]() As String
            Get
                Return "Eliminar.png"
            End Get
        End Property

        Friend ReadOnly Property [GeneralSmallImageCollection_KeyName3]() As String
            Get
                Return "Cerrar.png"
            End Get
        End Property

        ''' <summary>
        ''' A blank 16×16 image, the same as CheckedImage and UncheckedImage.
        ''' </summary>
        Friend ReadOnly Property [GrayedImage]() As Global.System.Drawing.Bitmap
            Get
                Return Resources.BlankImage(16)
            End Get
        End Property

        ''' <summary>
        ''' Echoes its own prefix, like the other _Name properties.
        ''' </summary>
        Friend ReadOnly Property [GroupControl2_Name]() As String
            Get
                Return "GroupControl2"
            End Get
        End Property

        ''' <summary>
        ''' A group caption; TabNavigationPage4_Text carries the shorter related word.
        ''' </summary>
        Friend ReadOnly Property [GroupControl2_Text]() As String
            Get
                Return "Datos del enajenante"
            End Get
        End Property

        Friend ReadOnly Property [GroupControl4_Name]() As String
            Get
                Return "GroupControl4"
            End Get
        End Property

        ''' <summary>
        ''' A group caption paired with GroupControl2_Text.
        ''' </summary>
        Friend ReadOnly Property [GroupControl4_Text]() As String
            Get
                Return "Datos del adquiriente"
            End Get
        End Property

        Friend ReadOnly Property [GroupControl8_Text]() As String
            Get
                Return "Factura"
            End Get
        End Property

        ''' <summary>
        ''' One placeholder.
        ''' </summary>
        Friend ReadOnly Property [Guardar_Regla_Impresi_n_Error_0]() As String
            Get
                Return "Error al guardar la regla de impresión: {0}"
            End Get
        End Property

        Friend ReadOnly Property [Help]() As Global.System.Drawing.Bitmap
            Get
                Return Resources.BlankImage(16)
            End Get
        End Property

        ''' <summary>
        ''' A 32×32 blank image.
        ''' </summary>
        Friend ReadOnly Property [Home_32x32]() As Global.System.Drawing.Bitmap
            Get
                Return Resources.BlankImage(32)
            End Get
        End Property

        Friend ReadOnly Property [huella_16x16]() As Global.System.Drawing.Bitmap
            Get
                Return Resources.BlankImage(16)
            End Get
        End Property

        Friend ReadOnly Property [huella_32x32]() As Global.System.Drawing.Bitmap
            Get
                Return Resources.BlankImage(32)
            End Get
        End Property

        ''' <summary>
        ''' Two placeholders with no quotes. "Id" and 5 give "Id = 5"; ImpFltr003 adds single quotes
        ''' for text values.
        ''' </summary>
        Friend ReadOnly Property [ImpFltr001]() As String
            Get
                Return "{0} = {1}"
            End Get
        End Property

        ''' <summary>
        ''' The column name is fixed and only the value is filled in, inside single quotes: "a.xml"
        ''' gives XML_FILE_NAME = 'a.xml'.
        ''' </summary>
        Friend ReadOnly Property [ImpFltr002]() As String
            Get
                Return "XML_FILE_NAME = '{0}'"
            End Get
        End Property

        ''' <summary>
        ''' Both the column and the value are filled in, with the value quoted: "Serie" and "A" give
        ''' Serie = 'A'.
        ''' </summary>
        Friend ReadOnly Property [ImpFltr003]() As String
            Get
                Return "{0} = '{1}'"
            End Get
        End Property

        Friend ReadOnly Property [InputMessageSelectCFDFile]() As String
            Get
                Return "Seleccione los archivos CFD"
            End Get
        End Property

        ''' <summary>
        ''' Has the same filter text as eBookMsg_CFDXML_SelectFiles2ImportFilter, in the same
        ''' description|pattern pairs.
        ''' </summary>
        Friend ReadOnly Property [InputMessageSelectCFDFilter]() As String
            Get
                Return "Archivos XML (*.xml)|*.xml|Todos los archivos (*.*)|*.*"
            End Get
        End Property

        Friend ReadOnly Property [LayoutControl1_Name]() As String
            Get
                Return "LayoutControl1"
            End Get
        End Property

        Friend ReadOnly Property [LayoutControl2_Name]() As String
            Get
                Return "LayoutControl2"
            End Get
        End Property

        Friend ReadOnly Property [LayoutControlGroup2_Name]() As String
            Get
                Return "LayoutControlGroup2"
            End Get
        End Property

        ''' <summary>
        ''' A label ending in a colon; the TextEdit12 tool tip uses the same words without it.
        ''' </summary>
        Friend ReadOnly Property [LayoutControlItem11_Text]() As String
            Get
                Return "Fecha de pago:"
            End Get
        End Property

        ''' <summary>
        ''' Equals LayoutControlItem12_Name, as each CustomizationFormText here equals its _Name.
        ''' </summary>
        Friend ReadOnly Property [LayoutControlItem12_CustomizationFormText]() As String
            Get
                Return "LayoutControlItem12"
            End Get
        End Property

        Friend ReadOnly Property [LayoutControlItem12_Name]() As String
            Get
                Return "LayoutControlItem12"
            End Get
        End Property

        ''' <summary>
        ''' Matches the first TextEdit6 tool tip entry, with a colon added.
        ''' </summary>
        Friend ReadOnly Property [LayoutControlItem12_Text]() As String
            Get
                Return "Tipo de impuesto:"
            End Get
        End Property

        Friend ReadOnly Property [LayoutControlItem13_CustomizationFormText]() As String
            Get
                Return "LayoutControlItem13"
            End Get
        End Property

        Friend ReadOnly Property [LayoutControlItem13_Name]() As String
            Get
                Return "LayoutControlItem13"
            End Get
        End Property

        ''' <summary>
        ''' Matches the first TextEdit3 tool tip entry, with a colon added.
        ''' </summary>
        Friend ReadOnly Property [LayoutControlItem13_Text]() As String
            Get
                Return "Municipio:"
            End Get
        End Property

        Friend ReadOnly Property [LayoutControlItem14_CustomizationFormText]() As String
            Get
                Return "LayoutControlItem14"
            End Get
        End Property

        Friend ReadOnly Property [LayoutControlItem14_Name]() As String
            Get
                Return "LayoutControlItem14"
            End Get
        End Property

        ''' <summary>
        ''' Matches the first TextEdit4 tool tip entry, with a colon added.
        ''' </summary>
        Friend ReadOnly Property [LayoutControlItem14_Text]() As String
            Get
                Return "Entidad federativa:"
            End Get
        End Property

        ''' <summary>
        ''' Matches the first ButtonEdit1 tool tip entry, with a colon added.
        ''' </summary>
        Friend ReadOnly Property [LayoutControlItem2_Text]() As String
            Get
                Return "Notaría:"
            End Get
        End Property

        Friend ReadOnly Property [LayoutControlItem3_Text]() As String
            Get
                Return "Notario:"
            End Get
        End Property

        Friend ReadOnly Property [LayoutControlItem7_CustomizationFormText]() As String
            Get
                Return "LayoutControlItem7"
            End Get
        End Property

        Friend ReadOnly Property [LayoutControlItem7_Name]() As String
            Get
                Return "LayoutControlItem7"
            End Get
        End Property

        ''' <summary>
        ''' Matches the first TextEdit1 tool tip entry, with a colon added.
        ''' </summary>
        Friend ReadOnly Property [LayoutControlItem7_Text]() As String
            Get
                Return "Número de instrumento notarial:"
            End Get
        End Property

        Friend ReadOnly Property [LayoutControlItem8_CustomizationFormText]() As String
            Get
                Return "LayoutControlItem8"
            End Get
        End Property

        Friend ReadOnly Property [LayoutControlItem8_Name]() As String
            Get
                Return "LayoutControlItem8"
            End Get
        End Property

        ''' <summary>
        ''' Matches the first DateEdit1 tool tip entry, with a colon added.
        ''' </summary>
        Friend ReadOnly Property [LayoutControlItem8_Text]() As String
            Get
                Return "Fecha de firma:"
            End Get
        End Property

        ''' <summary>
        ''' Matches the first TextEdit10 tool tip entry, with a colon added.
        ''' </summary>
        Friend ReadOnly Property [LayoutControlItem9_Text]() As String
            Get
                Return "Número de título:"
            End Get
        End Property

        ''' <summary>
        ''' Returns the property prefix including the _Font part.
        ''' </summary>
        Friend ReadOnly Property [LblObligatorio_Font_Name]() As String
            Get
                Return "LblObligatorio_Font"
            End Get
        End Property

        Friend ReadOnly Property [mail_out]() As Global.System.Drawing.Bitmap
            Get
                Return Resources.BlankImage(16)
            End Get
        End Property

        Friend ReadOnly Property [MemoEdit1_Name]() As String
            Get
                Return "MemoEdit1"
            End Get
        End Property

        Friend ReadOnly Property [Mensaje_del_Sistema]() As String
            Get
                Return "Mensaje del sistema"
            End Get
        End Property

        Friend ReadOnly Property [MESSAGE_0006]() As String
            Get
                Return "Detalle del comprobante"
            End Get
        End Property

        Friend ReadOnly Property [MESSAGE_0009]() As String
            Get
                Return "Clientes"
            End Get
        End Property

        ''' <summary>
        ''' One placeholder. For example, "X" gives "IATA: X".
        ''' </summary>
        Friend ReadOnly Property [MESSAGE_0011]() As String
            Get
                Return "IATA: {0}"
            End Get
        End Property

        ''' <summary>
        ''' One argument after the colon.
        ''' </summary>
        Friend ReadOnly Property [MESSAGE_0012]() As String
            Get
                Return "Error al cargar el detalle: {0}"
            End Get
        End Property

        Friend ReadOnly Property [MESSAGE_0015]() As String
            Get
                Return "Error al guardar el detalle: {0}"
            End Get
        End Property

        ''' <summary>
        ''' One placeholder; formatting with 10 gives "Descuento neto: 10".
        ''' </summary>
        Friend ReadOnly Property [MESSSAGE_022]() As String
            Get
                Return "Descuento neto: {0}"
            End Get
        End Property

        ''' <summary>
        ''' One placeholder; formatting with 16 gives "IVA: 16".
        ''' </summary>
        Friend ReadOnly Property [MESSSAGE_025]() As String
            Get
                Return "IVA: {0}"
            End Get
        End Property

        Friend ReadOnly Property [MESSSAGE_026]() As String
            Get
                Return "El detalle se guardó correctamente."
            End Get
        End Property

        Friend ReadOnly Property [mmh]() As String
            Get
                Return ""
            End Get
        End Property

        Friend ReadOnly Property [money_delete]() As Global.System.Drawing.Bitmap
            Get
                Return Resources.BlankImage(16)
            End Get
        End Property

        ''' <summary>
        ''' The doubled quotes produce one quote character each, so the argument appears inside
        ''' double quotes in the question.
        ''' </summary>
        Friend ReadOnly Property [Msg001]() As String
            Get
                Return "Hay cambios sin guardar. ¿Desea salir sin usar ""{0}""?"
            End Get
        End Property

        Friend ReadOnly Property [Msg003]() As String
            Get
                Return "Importando archivos..."
            End Get
        End Property

        Friend ReadOnly Property [Msg004]() As String
            Get
                Return "Importación terminada."
            End Get
        End Property

        Friend ReadOnly Property [Msg005]() As String
            Get
                Return "Error al importar los archivos: {0}"
            End Get
        End Property

        Friend ReadOnly Property [Msg011]() As String
            Get
                Return "El archivo ya fue importado."
            End Get
        End Property

        ''' <summary>
        ''' The trailing space separates it from whatever is appended. Joining "El receptor ", "X",
        ''' " no corresponde a la empresa " and "Y" reads "El receptor X no corresponde a la empresa
        ''' Y".
        ''' </summary>
        Friend ReadOnly Property [Msg013]() As String
            Get
                Return "El receptor "
            End Get
        End Property

        ''' <summary>
        ''' Spaces at both ends keep the surrounding values apart when the pieces are concatenated.
        ''' </summary>
        Friend ReadOnly Property [Msg014]() As String
            Get
                Return " no corresponde a la empresa "
            End Get
        End Property

        ''' <summary>
        ''' Has the same text as eBookMsg_CFDXML_NoConfig.
        ''' </summary>
        Friend ReadOnly Property [Msg300]() As String
            Get
                Return "No hay configuración de importación."
            End Get
        End Property

        Friend ReadOnly Property [Msg306]() As String
            Get
                Return "La validación ante el SAT terminó."
            End Get
        End Property

        ''' <summary>
        ''' One placeholder for the count. 3 gives "Se enviaron 3 correo(s).", and the (s) covers
        ''' both singular and plural.
        ''' </summary>
        Friend ReadOnly Property [Msg307]() As String
            Get
                Return "Se enviaron {0} correo(s)."
            End Get
        End Property

        Friend ReadOnly Property [Msg308]() As String
            Get
                Return "No hay resultados para enviar."
            End Get
        End Property

        Friend ReadOnly Property [Msg309]() As String
            Get
                Return "Los comprobantes se guardaron."
            End Get
        End Property

        Friend ReadOnly Property [Msg310]() As String
            Get
                Return "La validación de la importación terminó."
            End Get
        End Property

        Friend ReadOnly Property [Msg314]() As String
            Get
                Return "Error al abrir los archivos: {0}"
            End Get
        End Property

        Friend ReadOnly Property [Msg315]() As String
            Get
                Return "Error al abrir la carpeta: {0}"
            End Get
        End Property

        Friend ReadOnly Property [Msg317]() As String
            Get
                Return "Error al seleccionar la carpeta de importados: {0}"
            End Get
        End Property

        ''' <summary>
        ''' Has the same text as Msg333, and each is changed separately.
        ''' </summary>
        Friend ReadOnly Property [Msg318]() As String
            Get
                Return "Error al cargar la pantalla: {0}"
            End Get
        End Property

        Friend ReadOnly Property [Msg319]() As String
            Get
                ' Has the same text as Msg359 and the other "Validando {0} de {1}" properties.
                Return "Validando {0} de {1}"
            End Get
        End Property

        Friend ReadOnly Property [Msg320]() As String
            Get
                Return "Validando comprobantes..."
            End Get
        End Property

        Friend ReadOnly Property [Msg323]() As String
            Get
                Return "¿Desea enviar los resultados?"
            End Get
        End Property

        Friend ReadOnly Property [Msg333]() As String
            Get
                Return "Error al cargar la pantalla: {0}"
            End Get
        End Property

        Friend ReadOnly Property [Msg334]() As String
            Get
                Return "Abriendo archivos..."
            End Get
        End Property

        Friend ReadOnly Property [Msg335]() As String
            Get
                Return "Abriendo carpeta..."
            End Get
        End Property

        Friend ReadOnly Property [Msg336]() As String
            Get
                Return "Importando comprobantes..."
            End Get
        End Property

        Friend ReadOnly Property [Msg337]() As String
            Get
                Return "Guardando comprobantes importados..."
            End Get
        End Property

        Friend ReadOnly Property [Msg338]() As String
            Get
                Return "Validando ante el SAT..."
            End Get
        End Property

        Friend ReadOnly Property [Msg339]() As String
            Get
                Return "No hay comprobantes para validar ante el SAT."
            End Get
        End Property

        ''' <summary>
        ''' Three placeholders with no separators, so the arguments supply any spacing.
        ''' </summary>
        Friend ReadOnly Property [Msg340]() As String
            Get
                Return "Error al validar ante el SAT: {0}{1}{2}"
            End Get
        End Property

        Friend ReadOnly Property [Msg341]() As String
            Get
                Return "Validando la importación..."
            End Get
        End Property

        Friend ReadOnly Property [Msg342]() As String
            Get
                Return "No hay comprobantes para validar."
            End Get
        End Property

        Friend ReadOnly Property [Msg343]() As String
            Get
                Return "Error al validar la importación: {0}"
            End Get
        End Property

        Friend ReadOnly Property [Msg344]() As String
            Get
                Return "Error al enviar los resultados: {0}"
            End Get
        End Property

        Friend ReadOnly Property [Msg345]() As String
            Get
                Return "Guardando..."
            End Get
        End Property

        ''' <summary>
        ''' Three adjacent placeholders, the same shape as Msg340.
        ''' </summary>
        Friend ReadOnly Property [Msg346]() As String
            Get
                Return "Error al guardar: {0}{1}{2}"
            End Get
        End Property

        Friend ReadOnly Property [Msg347]() As String
            Get
                Return "Eliminando comprobantes no válidos..."
            End Get
        End Property

        Friend ReadOnly Property [Msg348]() As String
            Get
                Return "Se eliminaron los comprobantes no válidos."
            End Get
        End Property

        Friend ReadOnly Property [Msg349]() As String
            Get
                Return "No hay comprobantes no válidos para eliminar."
            End Get
        End Property

        ''' <summary>
        ''' One placeholder after the colon.
        ''' </summary>
        Friend ReadOnly Property [Msg350]() As String
            Get
                Return "Error al eliminar los comprobantes no válidos: {0}"
            End Get
        End Property

        Friend ReadOnly Property [Msg351]() As String
            Get
                Return "Error al mostrar la vista previa: {0}"
            End Get
        End Property

        Friend ReadOnly Property [Msg352]() As String
            Get
                Return "Enviando resultados a los proveedores..."
            End Get
        End Property

        Friend ReadOnly Property [Msg353]() As String
            Get
                Return "Error al enviar los resultados a los proveedores: {0}"
            End Get
        End Property

        Friend ReadOnly Property [Msg354]() As String
            Get
                Return "Enviando resultados al administrador..."
            End Get
        End Property

        Friend ReadOnly Property [Msg355]() As String
            Get
                Return "Error al enviar los resultados al administrador: {0}"
            End Get
        End Property

        Friend ReadOnly Property [Msg356]() As String
            Get
                Return "Cargando configuración..."
            End Get
        End Property

        Friend ReadOnly Property [Msg357]() As String
            Get
                Return "Cargando comprobantes..."
            End Get
        End Property

        Friend ReadOnly Property [Msg358]() As String
            Get
                Return "Comprobante validado."
            End Get
        End Property

        Friend ReadOnly Property [Msg359]() As String
            Get
                ' Identical to Msg319. Both numbers are required, for example 1 and 4 give
                ' "Validando 1 de 4".
                Return "Validando {0} de {1}"
            End Get
        End Property

        Friend ReadOnly Property [Msg361]() As String
            Get
                Return "Error al enviar el correo: {0}"
            End Get
        End Property

        Friend ReadOnly Property [Msg362]() As String
            Get
                Return "Error al copiar el archivo: {0}"
            End Get
        End Property

        Friend ReadOnly Property [Msg364]() As String
            Get
                Return "Error al leer la carpeta: {0}"
            End Get
        End Property

        Friend ReadOnly Property [Msg365]() As String
            Get
                Return "Error en la validación: {0}"
            End Get
        End Property

        Friend ReadOnly Property [Msg372]() As String
            Get
                Return "La carpeta de entrada no existe."
            End Get
        End Property

        ''' <summary>
        ''' Has the same text as eBook_Information and TITLE_MESSAGE_1244.
        ''' </summary>
        Friend ReadOnly Property [msgCaption_Info]() As String
            Get
                Return "Información"
            End Get
        End Property

        Friend ReadOnly Property [msgCaptionAttention]() As String
            Get
                Return "Atención"
            End Get
        End Property

        Friend ReadOnly Property [msgCaptionEBookSignature]() As String
            Get
                Return "eBook"
            End Get
        End Property

        Friend ReadOnly Property [msgCaptionError]() As String
            Get
                Return "Error"
            End Get
        End Property

        ''' <summary>
        ''' A caption with no placeholder.
        ''' </summary>
        Friend ReadOnly Property [msgCaptionStackTrace]() As String
            Get
                Return "Detalle técnico"
            End Get
        End Property

        Friend ReadOnly Property [msgCaptionWarning]() As String
            Get
                ' Has the same text as eBook_Warning.
                Return "Advertencia"
            End Get
        End Property

        Friend ReadOnly Property [No_Puede_Crear_Reglas_por_que_No_Tiene_Series_en_el_Sistema]() As String
            Get
                Return "No puede crear reglas porque no tiene series en el sistema"
            End Get
        End Property

        Friend ReadOnly Property [Notes_32x32]() As Global.System.Drawing.Bitmap
            Get
                Return Resources.BlankImage(32)
            End Get
        End Property

        ''' <summary>
        ''' One placeholder; the trailing underscore in the name is part of the property name only.
        ''' </summary>
        Friend ReadOnly Property [Obtener_Formatos_de_impresion_]() As String
            Get
                Return "Error al obtener los formatos de impresión: {0}"
            End Get
        End Property

        Friend ReadOnly Property [Page_Home_Name]() As String
            Get
                Return "Page_Home"
            End Get
        End Property

        Friend ReadOnly Property [Page_Home_Text]() As String
            Get
                Return "Inicio"
            End Get
        End Property

        Friend ReadOnly Property [Palomita_16]() As Global.System.Drawing.Bitmap
            Get
                Return Resources.BlankImage(16)
            End Get
        End Property

        Friend ReadOnly Property [ParamIdComprobante]() As String
            Get
                Return "@IdComprobante"
            End Get
        End Property

        ''' <summary>
        ''' Has the same @ prefix form as ParamIdComprobante.
        ''' </summary>
        Friend ReadOnly Property [ParamResultado]() As String
            Get
                Return "@Resultado"
            End Get
        End Property

        Friend ReadOnly Property [payment__1]() As Global.System.Drawing.Bitmap
            Get
                Return Resources.BlankImage(16)
            End Get
        End Property

        Friend ReadOnly Property [photocopy]() As Global.System.Drawing.Bitmap
            Get
                Return Resources.BlankImage(16)
            End Get
        End Property

        Friend ReadOnly Property [Preview]() As Global.System.Drawing.Bitmap
            Get
                Return Resources.BlankImage(16)
            End Get
        End Property

        Friend ReadOnly Property [print_printer]() As Global.System.Drawing.Bitmap
            Get
                Return Resources.BlankImage(16)
            End Get
        End Property

        Friend ReadOnly Property [ProcGroupValInterna]() As String
            Get
                Return "ValInterna"
            End Get
        End Property

        ''' <summary>
        ''' The trailing period lets a name be appended directly. For example, joining ProcPrefix
        ''' and ProcGroupValInterna gives dbo.ValInterna.
        ''' </summary>
        Friend ReadOnly Property [ProcPrefix]() As String
            Get
                Return "dbo."
            End Get
        End Property

        ''' <summary>
        ''' One placeholder.
        ''' </summary>
        Friend ReadOnly Property [Producir_Registro_Seleccionado_0]() As String
            Get
                Return "Error al producir el registro seleccionado: {0}"
            End Get
        End Property

        Friend ReadOnly Property [RadioGroup_16x16]() As Global.System.Drawing.Bitmap
            Get
                Return Resources.BlankImage(16)
            End Get
        End Property

        Friend ReadOnly Property [Refresh32x32]() As Global.System.Drawing.Bitmap
            Get
                Return Resources.BlankImage(32)
            End Get
        End Property

        Friend ReadOnly Property [refresh_icon__32]() As Global.System.Drawing.Bitmap
            Get
                Return Resources.BlankImage(32)
            End Get
        End Property

        Friend ReadOnly Property [Regla_Guardada_Exitosamente]() As String
            Get
                Return "Regla guardada exitosamente"
            End Get
        End Property

        Friend ReadOnly Property [Reloj_16]() As Global.System.Drawing.Bitmap
            Get
                Return Resources.BlankImage(16)
            End Get
        End Property

        Friend ReadOnly Property [Replace32x32]() As Global.System.Drawing.Bitmap
            Get
                Return Resources.BlankImage(32)
            End Get
        End Property

        Friend ReadOnly Property [RibbonPageGroup1_Name]() As String
            Get
                Return "RibbonPageGroup1"
            End Get
        End Property

        Friend ReadOnly Property [RibbonPageGroup1_Text]() As String
            Get
                Return "Acciones"
            End Get
        End Property

        ''' <summary>
        ''' A fixed caption with no placeholders.
        ''' </summary>
        Friend ReadOnly Property [RKSIPWIN]() As String
            Get
                Return "Configuración de la conexión"
            End Get
        End Property

        Friend ReadOnly Property [rojo]() As Global.System.Drawing.Bitmap
            Get
                Return Resources.BlankImage(16)
            End Get
        End Property

        Friend ReadOnly Property [RuleFields]() As String
            Get
                Return "RuleFields"
            End Get
        End Property

        Friend ReadOnly Property [Save_32x32]() As Global.System.Drawing.Bitmap
            Get
                Return Resources.BlankImage(32)
            End Get
        End Property

        Friend ReadOnly Property [Screenshot_1___Copy__2_]() As Global.System.Drawing.Bitmap
            Get
                Return Resources.BlankImage(16)
            End Get
        End Property

        Friend ReadOnly Property [Search_32x32]() As Global.System.Drawing.Bitmap
            Get
                Return Resources.BlankImage(32)
            End Get
        End Property

        Friend ReadOnly Property [Seleccione_un_Formato_de_Impresion]() As String
            Get
                Return "Seleccione un formato de impresión"
            End Get
        End Property

        Friend ReadOnly Property [Select_accept_Icon]() As Global.System.Drawing.Bitmap
            Get
                Return Resources.BlankImage(16)
            End Get
        End Property

        ''' <summary>
        ''' Ends with a colon and a space so that text appended by concatenation is separated.
        ''' </summary>
        Friend ReadOnly Property [Sistema_no_puede_cargar_datasource_de_Facturas_]() As String
            Get
                Return "El sistema no puede cargar el origen de datos de facturas: "
            End Get
        End Property

        Friend ReadOnly Property [SPPS_ADMIN]() As Global.System.Drawing.Bitmap
            Get
                Return Resources.BlankImage(16)
            End Get
        End Property

        ''' <summary>
        ''' {0} is inserted without quotes, so 7 gives "...WHERE AgrupadorID = 7", while a text
        ''' argument would appear unquoted.
        ''' </summary>
        Friend ReadOnly Property [SqlPlantCuenContaXagrupador]() As String
            Get
                Return "SELECT * FROM FACTURAK_INE_ENTIDADES WHERE AgrupadorID = {0}"
            End Get
        End Property

        ''' <summary>
        ''' Differs from NOMBREPROGRAMA in My.LORVAVEXMinetraLang, which returns eFacturak.
        ''' </summary>
        Friend ReadOnly Property [Str_FacturaK_MsgComputeName]() As String
            Get
                Return "Facturak"
            End Get
        End Property

        Friend ReadOnly Property [strDefineSerie]() As String
            Get
                Return "Defina la serie."
            End Get
        End Property

        ''' <summary>
        ''' One placeholder.
        ''' </summary>
        Friend ReadOnly Property [strEntityClean]() As String
            Get
                Return "Error al limpiar la pantalla: {0}"
            End Get
        End Property

        Friend ReadOnly Property [strEntitySaved]() As String
            Get
                Return "La información se guardó correctamente."
            End Get
        End Property

        ''' <summary>
        ''' Ends with a colon and a space for concatenation, and has no placeholder.
        ''' </summary>
        Friend ReadOnly Property [strErrorLoadingOriginFields]() As String
            Get
                Return "Error al cargar los campos de origen: "
            End Get
        End Property

        Friend ReadOnly Property [strFECMailtitleX]() As String
            Get
                Return "Correo"
            End Get
        End Property

        Friend ReadOnly Property [strMinimunFiltersRequired]() As String
            Get
                Return "Indique al menos un filtro."
            End Get
        End Property

        Friend ReadOnly Property [strNombreRegla]() As String
            Get
                Return "El nombre de la regla es obligatorio."
            End Get
        End Property

        Friend ReadOnly Property [strPleaseIndicateTemplate]() As String
            Get
                Return "Indique la plantilla."
            End Get
        End Property

        Friend ReadOnly Property [TabNavigationPage1_Text]() As String
            Get
                Return "Factura"
            End Get
        End Property

        Friend ReadOnly Property [TabNavigationPage2_Name]() As String
            Get
                Return "TabNavigationPage2"
            End Get
        End Property

        Friend ReadOnly Property [TabNavigationPage2_Text]() As String
            Get
                Return "Operación"
            End Get
        End Property

        Friend ReadOnly Property [TabNavigationPage3_Name]() As String
            Get
                Return "TabNavigationPage3"
            End Get
        End Property

        Friend ReadOnly Property [TabNavigationPage3_Text]() As String
            Get
                Return "Notario"
            End Get
        End Property

        Friend ReadOnly Property [TabNavigationPage4_Name]() As String
            Get
                Return "TabNavigationPage4"
            End Get
        End Property

        Friend ReadOnly Property [TabNavigationPage4_Text]() As String
            Get
                Return "Enajenante"
            End Get
        End Property

        Friend ReadOnly Property [TabNavigationPage5_Name]() As String
            Get
                Return "TabNavigationPage5"
            End Get
        End Property

        Friend ReadOnly Property [TabNavigationPage5_Text]() As String
            Get
                Return "Adquiriente"
            End Get
        End Property

        Friend ReadOnly Property [TabularBookXtraUserControlAdquriente_Name]() As String
            Get
                Return "TabularBookXtraUserControlAdquriente"
            End Get
        End Property

        Friend ReadOnly Property [TabularBookXtraUserControlDatosEnajenante_Name]() As String
            Get
                Return "TabularBookXtraUserControlDatosEnajenante"
            End Get
        End Property

        Friend ReadOnly Property [TextEdit10_Name]() As String
            Get
                Return "TextEdit10"
            End Get
        End Property

        Friend ReadOnly Property [TextEdit10_SuperTip_ToolTipTitleItem0_Text]() As String
            Get
                Return "Número de título"
            End Get
        End Property

        Friend ReadOnly Property [TextEdit10_SuperTip_ToolTipTitleItem1_Text]() As String
            Get
                Return "Número del título de la notaría."
            End Get
        End Property

        Friend ReadOnly Property [TextEdit12_Name]() As String
            Get
                Return "TextEdit12"
            End Get
        End Property

        ''' <summary>
        ''' The standard .NET short-date format, so the shown date follows the current culture:
        ''' month/day/year under en-US and day/month/year under es-MX.
        ''' </summary>
        Friend ReadOnly Property [TextEdit12_Properties_DisplayFormat_FormatString]() As String
            Get
                Return "d"
            End Get
        End Property

        Friend ReadOnly Property [TextEdit12_SuperTip_ToolTipTitleItem0_Text]() As String
            Get
                Return "Fecha de pago"
            End Get
        End Property

        Friend ReadOnly Property [TextEdit12_SuperTip_ToolTipTitleItem1_Text]() As String
            Get
                Return "Fecha de pago del impuesto."
            End Get
        End Property

        Friend ReadOnly Property [TextEdit1_Name]() As String
            Get
                Return "TextEdit1"
            End Get
        End Property

        Friend ReadOnly Property [TextEdit1_SuperTip_ToolTipTitleItem0_Text]() As String
            Get
                Return "Número de instrumento notarial"
            End Get
        End Property

        Friend ReadOnly Property [TextEdit1_SuperTip_ToolTipTitleItem1_Text]() As String
            Get
                Return "Número del instrumento notarial de la operación."
            End Get
        End Property

        Friend ReadOnly Property [TextEdit3_Name]() As String
            Get
                Return "TextEdit3"
            End Get
        End Property

        ''' <summary>
        ''' VB strings have no backslash escapes, so this is the regular expression \d+, meaning one
        ''' or more digits. "042" matches, while "" and "4a" do not.
        ''' </summary>
        Friend ReadOnly Property [TextEdit3_Properties_Mask_EditMask]() As String
            Get
                Return "\d+"
            End Get
        End Property

        Friend ReadOnly Property [TextEdit3_SuperTip_ToolTipTitleItem0_Text]() As String
            Get
                Return "Municipio"
            End Get
        End Property

        Friend ReadOnly Property [TextEdit3_SuperTip_ToolTipTitleItem1_Text]() As String
            Get
                Return "Clave del municipio."
            End Get
        End Property

        Friend ReadOnly Property [TextEdit4_Name]() As String
            Get
                Return "TextEdit4"
            End Get
        End Property

        ''' <summary>
        ''' The same one-or-more-digits pattern as TextEdit3.
        ''' </summary>
        Friend ReadOnly Property [TextEdit4_Properties_Mask_EditMask]() As String
            Get
                Return "\d+"
            End Get
        End Property

        ''' <summary>
        ''' TextEdit4 uses ToolTipItem entries rather than ToolTipTitleItem entries, and it has
        ''' three of them, 0 to 2.
        ''' </summary>
        Friend ReadOnly Property [TextEdit4_SuperTip_ToolTipItem0_Text]() As String
            Get
                Return "Entidad federativa"
            End Get
        End Property

        Friend ReadOnly Property [TextEdit4_SuperTip_ToolTipItem1_Text]() As String
            Get
                Return "Clave de la entidad federativa."
            End Get
        End Property

        ''' <summary>
        ''' The third TextEdit4 entry, a short note ending in a period.
        ''' </summary>
        Friend ReadOnly Property [TextEdit4_SuperTip_ToolTipItem2_Text]() As String
            Get
                Return "Dato obligatorio."
            End Get
        End Property

        Friend ReadOnly Property [TextEdit6_Name]() As String
            Get
                Return "TextEdit6"
            End Get
        End Property

        Friend ReadOnly Property [TextEdit6_SuperTip_ToolTipTitleItem0_Text]() As String
            Get
                Return "Tipo de impuesto"
            End Get
        End Property

        Friend ReadOnly Property [TextEdit6_SuperTip_ToolTipTitleItem1_Text]() As String
            Get
                Return "Clave del tipo de impuesto de la operación."
            End Get
        End Property

        ''' <summary>
        ''' The third TextEdit6 entry, alongside its title and description.
        ''' </summary>
        Friend ReadOnly Property [TextEdit6_SuperTip_ToolTipTitleItem2_Text]() As String
            Get
                Return "Sólo números."
            End Get
        End Property

        ''' <summary>
        ''' The same blank 16×16 image as check and _check.
        ''' </summary>
        Friend ReadOnly Property [tick]() As Global.System.Drawing.Bitmap
            Get
                Return Resources.BlankImage(16)
            End Get
        End Property

        Friend ReadOnly Property [times__3_]() As Global.System.Drawing.Bitmap
            Get
                Return Resources.BlankImage(16)
            End Get
        End Property

        ''' <summary>
        ''' Has the same text as msgCaption_Info and eBook_Information.
        ''' </summary>
        Friend ReadOnly Property [TITLE_MESSAGE_1244]() As String
            Get
                Return "Información"
            End Get
        End Property

        ''' <summary>
        ''' A file search pattern that matches names ending in .xml.
        ''' </summary>
        Friend ReadOnly Property [TmllFilter]() As String
            Get
                Return "*.xml"
            End Get
        End Property

        ''' <summary>
        ''' The extension is lower case here. "A-1" gives "A-1.pdf".
        ''' </summary>
        Friend ReadOnly Property [TmplFileName2]() As String
            Get
                Return "{0}.pdf"
            End Get
        End Property

        ''' <summary>
        ''' The extension is upper case. Path.GetExtension("a.pdf") returns ".pdf", which is unequal
        ''' to this under an ordinal comparison, so comparisons need to ignore case.
        ''' </summary>
        Friend ReadOnly Property [TmplFilePDF]() As String
            Get
                Return ".PDF"
            End Get
        End Property

        ''' <summary>
        ''' Upper case, as TmplFilePDF is, so the same case-insensitive comparison rule applies.
        ''' </summary>
        Friend ReadOnly Property [TmplFileXML]() As String
            Get
                Return ".XML"
            End Get
        End Property

        Friend ReadOnly Property [uncheck]() As Global.System.Drawing.Bitmap
            Get
                Return Resources.BlankImage(16)
            End Get
        End Property

        ''' <summary>
        ''' Unchecked16x16, Unchecked16x161 and UncheckedImage are identical blank 16×16 images.
        ''' </summary>
        Friend ReadOnly Property [Unchecked16x16]() As Global.System.Drawing.Bitmap
            Get
                Return Resources.BlankImage(16)
            End Get
        End Property

        Friend ReadOnly Property [Unchecked16x161]() As Global.System.Drawing.Bitmap
            Get
                Return Resources.BlankImage(16)
            End Get
        End Property

        Friend ReadOnly Property [UncheckedImage]() As Global.System.Drawing.Bitmap
            Get
                Return Resources.BlankImage(16)
            End Get
        End Property

        Friend ReadOnly Property [users]() As Global.System.Drawing.Bitmap
            Get
                Return Resources.BlankImage(16)
            End Get
        End Property

        Friend ReadOnly Property [USUARIO]() As String
            Get
                Return "Usuario"
            End Get
        End Property

        ''' <summary>
        ''' Returns the text "0" rather than a number, so comparing it with an Integer needs a
        ''' conversion.
        ''' </summary>
        Friend ReadOnly Property [ValInternaNone]() As String
            Get
                Return "0"
            End Get
        End Property

        ''' <summary>
        ''' A one-letter string compared as text; its case matters under ordinal comparison.
        ''' </summary>
        Friend ReadOnly Property [ValInternaOff]() As String
            Get
                Return "N"
            End Get
        End Property

        ''' <summary>
        ''' A 32×32 blank image, matching the 032x032 in its name.
        ''' </summary>
        Friend ReadOnly Property [Ventas_V2_032x032_RGB]() As Global.System.Drawing.Bitmap
            Get
                Return Resources.BlankImage(32)
            End Get
        End Property

        Friend ReadOnly Property [VISTO_16x16]() As Global.System.Drawing.Bitmap
            Get
                Return Resources.BlankImage(16)
            End Get
        End Property

        ''' <summary>
        ''' Written as a control name, a period and a property name, the same shape as
        ''' xFEC_PropertyImageStream.
        ''' </summary>
        Friend ReadOnly Property [xFEC_ImageStream]() As String
            Get
                Return "ImageCollection1.ImageStream"
            End Get
        End Property

        ''' <summary>
        ''' The only _Name property whose text differs from its own prefix.
        ''' </summary>
        Friend ReadOnly Property [xFEC_Name]() As String
            Get
                Return "xFEC860010"
            End Get
        End Property

        ''' <summary>
        ''' Names GeneralSmallImageCollection, whose key names are listed in the
        ''' GeneralSmallImageCollection_KeyName properties.
        ''' </summary>
        Friend ReadOnly Property [xFEC_PropertyImageStream]() As String
            Get
                Return "GeneralSmallImageCollection.ImageStream"
            End Get
        End Property

        ''' <summary>
        ''' A fixed title with no placeholder.
        ''' </summary>
        Friend ReadOnly Property [xFEC_Text]() As String
            Get
                Return "Notarios Públicos"
            End Get
        End Property

        Friend ReadOnly Property [XtraReportFactura]() As String
            Get
                Return ""
            End Get
        End Property

    End Module

    ''' <summary>Textos de la consulta de comprobantes.</summary>
    <Global.Microsoft.VisualBasic.HideModuleNameAttribute()>
    Friend Module Language

        Friend ReadOnly Property [CON_CONST_SudAssembly_Version]() As String
            Get
                ' A fixed text that is not read from the assembly's metadata.
                Return "Versión 1.0"
            End Get
        End Property

        Friend ReadOnly Property [Cons_OblCFD_Buscando_text15]() As String
            Get
                ' One placeholder.
                Return "Error al cargar la consulta de comprobantes: {0}"
            End Get
        End Property

        Friend ReadOnly Property [Cons_OblCFD_Cancel_text1]() As String
            Get
                Return "La revocación de los comprobantes seleccionados terminó."
            End Get
        End Property

        ''' <summary>
        ''' One placeholder after the colon.
        ''' </summary>
        Friend ReadOnly Property [Cons_OblCFD_Cancel_text2]() As String
            Get
                Return "Error al revocar los comprobantes: {0}"
            End Get
        End Property

        Friend ReadOnly Property [Cons_OblCFD_Enviar_text1]() As String
            Get
                ' One placeholder for the count. 4 gives "¿Desea enviar los 4 comprobante(s)
                ' seleccionados?"
                Return "¿Desea enviar los {0} comprobante(s) seleccionados?"
            End Get
        End Property

        Friend ReadOnly Property [Cons_OblCFD_Enviar_text2]() As String
            Get
                Return "No hay comprobantes seleccionados para enviar."
            End Get
        End Property

        Friend ReadOnly Property [Cons_OblCFD_Enviar_text3]() As String
            Get
                Return "No se pudo enviar uno o más comprobantes."
            End Get
        End Property

        Friend ReadOnly Property [Cons_OblCFD_Enviar_text4]() As String
            Get
                Return "El envío de los comprobantes terminó."
            End Get
        End Property

        Friend ReadOnly Property [Cons_OblCFD_Enviar_text5]() As String
            Get
                Return "Envío de comprobantes"
            End Get
        End Property

        Friend ReadOnly Property [Cons_OblCFD_Enviar_text6]() As String
            Get
                ' One placeholder.
                Return "Error al enviar los comprobantes: {0}"
            End Get
        End Property

        Friend ReadOnly Property [Cons_OblCFD_Factura_MessageId1]() As String
            Get
                ' One placeholder.
                Return "Error al regenerar el comprobante: {0}"
            End Get
        End Property

        Friend ReadOnly Property [Cons_OblCFD_Factura_MessageId3]() As String
            Get
                ' Has the same text as Msg351.
                Return "Error al mostrar la vista previa: {0}"
            End Get
        End Property

        Friend ReadOnly Property [Cons_OblCFD_Facturas_Main_text2]() As String
            Get
                Return "Comprobantes"
            End Get
        End Property

        Friend ReadOnly Property [Cons_OblCFD_Facturas_Main_text5]() As String
            Get
                Return "No se encontraron comprobantes con los datos indicados."
            End Get
        End Property

        Friend ReadOnly Property [Cons_OblCFD_Facturas_Main_text6]() As String
            Get
                Return "Indique los datos de búsqueda."
            End Get
        End Property

        Friend ReadOnly Property [Cons_OblCFD_Facturas_MessageId]() As String
            Get
                ' Returns the text "1", not a number.
                Return "1"
            End Get
        End Property

        Friend ReadOnly Property [Cons_OblCFD_Facturas_MessageId2]() As String
            Get
                ' One placeholder.
                Return "Error al imprimir los comprobantes: {0}"
            End Get
        End Property

        Friend ReadOnly Property [Cons_OblCFD_Facturas_MessageId4]() As String
            Get
                ' One placeholder.
                Return "Error al cargar los comprobantes: {0}"
            End Get
        End Property

        Friend ReadOnly Property [Cons_OblCFD_Facturas_Text]() As String
            Get
                Return "Consulta de Comprobantes"
            End Get
        End Property

        Friend ReadOnly Property [Cons_OblCFD_mainPrint_text]() As String
            Get
                Return "Revocación de comprobantes"
            End Get
        End Property

        Friend ReadOnly Property [Cons_OblCFD_Print_Text]() As String
            Get
                Return "Imprimiendo comprobantes..."
            End Get
        End Property

        Friend ReadOnly Property [Cons_OblCFD_ReGeneration_Text28]() As String
            Get
                Return "Seleccione un comprobante."
            End Get
        End Property

        Friend ReadOnly Property [Cons_OblCFD_ReSign_Text1]() As String
            Get
                ' The count placeholder works as in Cons_OblCFD_Enviar_text1; 2 gives "¿Desea
                ' revocar los 2 comprobante(s) seleccionados?"
                Return "¿Desea revocar los {0} comprobante(s) seleccionados?"
            End Get
        End Property

        Friend ReadOnly Property [Cons_OblCFD_ReSign_Text2]() As String
            Get
                Return "No hay comprobantes seleccionados para revocar."
            End Get
        End Property

        Friend ReadOnly Property [Cons_OblCFD_ReSign_Text3]() As String
            Get
                ' A fixed rule message with no placeholder.
                Return "Sólo se pueden revocar comprobantes emitidos."
            End Get
        End Property

        Friend ReadOnly Property [Cons_OblCFD_ReSign_Text4]() As String
            Get
                Return "No se pudo revocar uno o más comprobantes."
            End Get
        End Property

        Friend ReadOnly Property [Cons_OblCFD_Sending_text1]() As String
            Get
                Return "Confirmación"
            End Get
        End Property

    End Module

    ''' <summary>Imágenes comunes del marco Minetra.</summary>
    <Global.Microsoft.VisualBasic.HideModuleNameAttribute()>
    Friend Module MinetraResources

        Friend ReadOnly Property [delete_16]() As Global.System.Drawing.Bitmap
            Get
                ' BlankImage is called through the Resources module name because it is declared in
                ' that module; the result is a new 16×16 transparent bitmap.
                Return Resources.BlankImage(16)
            End Get
        End Property

        ''' <summary>
        ''' ok_b_16, ok_g_16 and ok_n_16 are identical blank images despite their different letters.
        ''' </summary>
        Friend ReadOnly Property [ok_b_16]() As Global.System.Drawing.Bitmap
            Get
                Return Resources.BlankImage(16)
            End Get
        End Property

        Friend ReadOnly Property [ok_g_16]() As Global.System.Drawing.Bitmap
            Get
                Return Resources.BlankImage(16)
            End Get
        End Property

        Friend ReadOnly Property [ok_n_16]() As Global.System.Drawing.Bitmap
            Get
                Return Resources.BlankImage(16)
            End Get
        End Property

    End Module

    ''' <summary>Imágenes de las casillas de verificación.</summary>
    <Global.Microsoft.VisualBasic.HideModuleNameAttribute()>
    Friend Module Images

        Friend ReadOnly Property [Sign]() As Global.System.Drawing.Bitmap
            Get
                ' Each read returns a separate transparent 16×16 bitmap that the caller owns.
                Return Resources.BlankImage(16)
            End Get
        End Property

    End Module

End Namespace
