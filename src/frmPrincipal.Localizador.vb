' Holds an invoice record structure and a nested Localizer for the form class. The Localizer
' subclasses the DevExpress print-preview localizer and overrides its single lookup method. That
' method turns each PreviewStringId into fixed Spanish text. Ids with no translation fall back to
' the enum member's own name, so the caller always gets some text back. The translations show only
' where the preview library asks this class for its strings. The structure shares no state with
' the Localizer, and neither needs any set-up or call order within this class.
Partial Public Class frmPrincipal
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Value-type record whose members declared with Dim are public, so callers read and write them
    ''' directly. A default instance starts with Nothing in every String member, 0 in unico and 0.0
    ''' in version. Copying the structure copies all eight members.
    ''' </summary>
    Structure stcFacturas
        Dim Archivo As String
        ''' <summary>
        ''' Kept as a String, so sorting or comparing on this member works on the text, not on a
        ''' calendar date.
        ''' </summary>
        Dim Fecha As String
        Dim Emisor As String
        Dim RFCEmisor As String
        Dim Serie As String
        Dim Folio As String
        ''' <summary>
        ''' Integer, unlike the text members around it, so it can be compared numerically without
        ''' parsing.
        ''' </summary>
        Dim unico As Integer
        ''' <summary>
        ''' Double, so a value read from text must be converted first, and equality checks are
        ''' subject to floating-point rounding.
        ''' </summary>
        Dim version As Double
    End Structure

#Region "Localizador de Idioma"
    Partial Public Class Localizer
        Inherits DevExpress.XtraPrinting.Localization.PreviewLocalizer
        '-------------------------------------------------------------------------------
        Public Overrides Function GetLocalizedString(ByVal id As DevExpress.XtraPrinting.Localization.PreviewStringId) As String
            ' Every listed case returns directly, so this variable matters only on the fallback
            ' path. There it is always overwritten, which means the function never returns the
            ' empty string it starts with.
            Dim Traduccion As String = ""
            ' Visual Basic Select Case runs only the first matching branch. The order of the cases
            ' therefore affects nothing, as long as each id appears once. Example: id = TBtn_OK
            ' matches one case and returns "Aceptar" without reaching Case Else.
            Select Case id
                ' The PDF export option texts start here. The image and HTML groups below repeat
                ' some of the same Spanish text under separate ids, so editing one group leaves
                ' the matching label in the others unchanged.
                Case DevExpress.XtraPrinting.Localization.PreviewStringId.ExportOptionsPdf : Return "Opciones de Exportación PDF"
                Case DevExpress.XtraPrinting.Localization.PreviewStringId.ExportOptionsPdf_PageRangeLabel : Return "Rango de Páginas"
                Case DevExpress.XtraPrinting.Localization.PreviewStringId.ExportOptionsPdf_NeverEmbeddedFonts : Return "No integrar estas fuentes"
                Case DevExpress.XtraPrinting.Localization.PreviewStringId.ExportOptionsPdf_ImageQualityLabel : Return "Calidad de Imágenes"
                Case DevExpress.XtraPrinting.Localization.PreviewStringId.ExportOptionsPdf_ImageQualityItemHigh : Return "Alta"
                Case DevExpress.XtraPrinting.Localization.PreviewStringId.ExportOptionsPdf_ImageQualityItemHighest : Return "Máxima"
                Case DevExpress.XtraPrinting.Localization.PreviewStringId.ExportOptionsPdf_ImageQualityItemLow : Return "Baja"
                Case DevExpress.XtraPrinting.Localization.PreviewStringId.ExportOptionsPdf_ImageQualityItemLowest : Return "Mínima"
                Case DevExpress.XtraPrinting.Localization.PreviewStringId.ExportOptionsPdf_ImageQualityItemMedium : Return "Media"
                Case DevExpress.XtraPrinting.Localization.PreviewStringId.ExportOptionsPdf_ConvertImagesToJpeg : Return "Comprimido"
                Case DevExpress.XtraPrinting.Localization.PreviewStringId.ExportOptionsPdf_ShowPrintDialogOnOpen : Return "Mostrar diálogo de impresión"
                Case DevExpress.XtraPrinting.Localization.PreviewStringId.ExportOptionsPdf_DocumentOptionsApplication : Return "Aplicación"
                Case DevExpress.XtraPrinting.Localization.PreviewStringId.ExportOptionsPdf_DocumentOptionsAuthor : Return "Autor"
                Case DevExpress.XtraPrinting.Localization.PreviewStringId.ExportOptionsPdf_DocumentOptionsKeywords : Return "Palabras Clave"
                Case DevExpress.XtraPrinting.Localization.PreviewStringId.ExportOptionsPdf_DocumentOptionsSubject : Return "Tema"
                Case DevExpress.XtraPrinting.Localization.PreviewStringId.ExportOptionsPdf_DocumentOptionsTitle : Return "Título"
                ' The image export option texts start here; the "Imágen" spelling is kept in the
                ' returned caption exactly as written.
                Case DevExpress.XtraPrinting.Localization.PreviewStringId.ExportOptionsImage : Return "Opciones de Exportación de Imágen"
                Case DevExpress.XtraPrinting.Localization.PreviewStringId.ExportOptionsImage_ImageFormatLabel : Return "Formato de imagen"
                Case DevExpress.XtraPrinting.Localization.PreviewStringId.ExportOptionsImage_ResolutionLabel : Return "Resolución (dpi)"
                Case DevExpress.XtraPrinting.Localization.PreviewStringId.ExportOptionsImage_ExportModeLabel : Return "Modo de exportación"
                Case DevExpress.XtraPrinting.Localization.PreviewStringId.ExportOptionsImage_ExportModeItemSingleFile : Return "Un archivo"
                Case DevExpress.XtraPrinting.Localization.PreviewStringId.ExportOptionsImage_ExportModeItemMultipleFile : Return "Diferentes archivos"
                Case DevExpress.XtraPrinting.Localization.PreviewStringId.ExportOptionsImage_ExportModeItemSingleFilePageByPage : Return "Un archivo división por hoja"
                Case DevExpress.XtraPrinting.Localization.PreviewStringId.ExportOptionsImage_PageRangeLabel : Return "Rango de páginas"
                Case DevExpress.XtraPrinting.Localization.PreviewStringId.ExportOptionsImage_BorderColorLabel : Return "Color del borde"
                Case DevExpress.XtraPrinting.Localization.PreviewStringId.ExportOptionsImage_BorderWidthLabel : Return "Ancho del borde"
                ' The HTML export option texts start here, mirroring the export-mode, page-range
                ' and border labels of the image group.
                Case DevExpress.XtraPrinting.Localization.PreviewStringId.ExportOptionsHtml : Return "Opciones de Exportación HTML"
                Case DevExpress.XtraPrinting.Localization.PreviewStringId.ExportOptionsHtml_ExportModeLabel : Return "Modo de exportación"
                Case DevExpress.XtraPrinting.Localization.PreviewStringId.ExportOptionsHtml_ExportModeItemSingleFile : Return "Un archivo"
                Case DevExpress.XtraPrinting.Localization.PreviewStringId.ExportOptionsHtml_ExportModeItemMultipleFile : Return "Diferentes archivos"
                Case DevExpress.XtraPrinting.Localization.PreviewStringId.ExportOptionsHtml_ExportModeItemSingleFilePageByPage : Return "Un archivo división por hoja"
                Case DevExpress.XtraPrinting.Localization.PreviewStringId.ExportOptionsHtml_PageRangeLabel : Return "Rango de páginas"
                Case DevExpress.XtraPrinting.Localization.PreviewStringId.ExportOptionsHtml_BorderColorLabel : Return "Color del borde"
                Case DevExpress.XtraPrinting.Localization.PreviewStringId.ExportOptionsHtml_BorderWidthLabel : Return "Ancho del borde"
                Case DevExpress.XtraPrinting.Localization.PreviewStringId.ExportOptionsHtml_Html : Return "HTML"
                Case DevExpress.XtraPrinting.Localization.PreviewStringId.ExportOptionsHtml_CharacterSetLabel : Return "Set de caracteres"
                Case DevExpress.XtraPrinting.Localization.PreviewStringId.ExportOptionsHtml_RemoveSecondarySymbolsLabel : Return "Eliminar saltos de línea"
                ' The error and prompt messages run from here to the margin warning. The preview
                ' shows each returned string as-is, so any punctuation, such as the question
                ' marks, must be part of the literal.
                Case DevExpress.XtraPrinting.Localization.PreviewStringId.FileAccessErrorMsg : Return "No se puede accesar el archivo"
                ' Returns a fixed literal instead of querying the logged-on account, so every
                ' caller asking for the current user name receives the same text.
                Case DevExpress.XtraPrinting.Localization.PreviewStringId.CurrentUserName : Return "Selvotor"
                Case DevExpress.XtraPrinting.Localization.PreviewStringId.BuildingDocumentStr : Return "Creando documento..."
                Case DevExpress.XtraPrinting.Localization.PreviewStringId.InvalidDocumentErrorMsg : Return "Seleccione un documento"
                Case DevExpress.XtraPrinting.Localization.PreviewStringId.InvalidDocumentXmlErrorMsg : Return "El archivo no contiene un XML válido"
                Case DevExpress.XtraPrinting.Localization.PreviewStringId.ReadOnlyFileAccessErrorMsg : Return "Archivo de solo lectura"
                Case DevExpress.XtraPrinting.Localization.PreviewStringId.WrongFontSizeInputMsg : Return "Tamaño de caracter inválido"
                Case DevExpress.XtraPrinting.Localization.PreviewStringId.InvalidPageNumberErrorMsg : Return "El rango de páginas no es válido"
                Case DevExpress.XtraPrinting.Localization.PreviewStringId.InvalidDocumentOpenMsg : Return "¿Desea abrir el archivo?"
                Case DevExpress.XtraPrinting.Localization.PreviewStringId.InvalidDocumentOpenCaption : Return "Abrir Documento"
                Case DevExpress.XtraPrinting.Localization.PreviewStringId.StatusText_Ready : Return "Listo"
                ' The trailing space is part of the returned value and keeps this label apart from
                ' any text placed right after it.
                Case DevExpress.XtraPrinting.Localization.PreviewStringId.SearchResult_Found : Return "Encontrados: "
                Case DevExpress.XtraPrinting.Localization.PreviewStringId.SearchResult_End : Return "Fin de Búsqueda"
                Case DevExpress.XtraPrinting.Localization.PreviewStringId.OutOfMarginsErrorMsg : Return "Uno o más margenes están fuera del área de impresión. Continuar?"
                ' Page-count and page-item captions. These literals hold no placeholders, so the
                ' text is returned exactly as written.
                Case DevExpress.XtraPrinting.Localization.PreviewStringId.PageCountFormatStr : Return "Página(s)"
                Case DevExpress.XtraPrinting.Localization.PreviewStringId.PreviewPageItemFrm : Return "Página"
                Case DevExpress.XtraPrinting.Localization.PreviewStringId.ParameterValueIsEmpty : Return "Vacío"
                ' Returns the bare word with a leading and a trailing space; no composite-format
                ' placeholders are included.
                Case DevExpress.XtraPrinting.Localization.PreviewStringId.PageOfCountStrFormat : Return " de "
                Case DevExpress.XtraPrinting.Localization.PreviewStringId.CustomZoomItemCaptionStr : Return "Zoom "
                ' Returns a single space rather than falling through to the enum name, which would
                ' otherwise appear as visible text.
                Case DevExpress.XtraPrinting.Localization.PreviewStringId.MenuItemSpace : Return " "
                ' Ruler and unit names. Each margin side has its own id, so all four need separate
                ' cases.
                Case DevExpress.XtraPrinting.Localization.PreviewStringId.UnitBottomMarginRulerName : Return "Margen Inferior"
                Case DevExpress.XtraPrinting.Localization.PreviewStringId.UnitLeftMarginRulerName : Return "Margen Izquierdo"
                Case DevExpress.XtraPrinting.Localization.PreviewStringId.Unit_InchName : Return "Pulgadas"
                Case DevExpress.XtraPrinting.Localization.PreviewStringId.Unit_MillimeterName : Return "Milímetros"
                Case DevExpress.XtraPrinting.Localization.PreviewStringId.UnitRightMarginRulerName : Return "Margen Derecha"
                Case DevExpress.XtraPrinting.Localization.PreviewStringId.UnitTopMarginRulerName : Return "Margen Superior"
                Case DevExpress.XtraPrinting.Localization.PreviewStringId.HTMLText : Return "HTML"
                Case DevExpress.XtraPrinting.Localization.PreviewStringId.PDFText : Return "PDF"
                Case DevExpress.XtraPrinting.Localization.PreviewStringId.From : Return "De: "
                ' Save-dialog title and file-type descriptions. These return only descriptive
                ' text, with no extension patterns.
                Case DevExpress.XtraPrinting.Localization.PreviewStringId.FileDlg_TitleSaveFile : Return "Guardar Como..."
                Case DevExpress.XtraPrinting.Localization.PreviewStringId.FileDlg_FileFilterJPEG : Return "Archivo JPG"
                Case DevExpress.XtraPrinting.Localization.PreviewStringId.FileDlg_FileFilterBMP : Return "Archivo BMP"
                Case DevExpress.XtraPrinting.Localization.PreviewStringId.FileDlg_FileFilterGIF : Return "Archivo GIF"
                Case DevExpress.XtraPrinting.Localization.PreviewStringId.FileDlg_FileFilterPNG : Return "Archivo PNG"
                Case DevExpress.XtraPrinting.Localization.PreviewStringId.FileDlg_FileFilterTIFF : Return "Archivo TIFF"
                Case DevExpress.XtraPrinting.Localization.PreviewStringId.FileDlg_FileFilterEMF : Return "Archivo EMF"
                Case DevExpress.XtraPrinting.Localization.PreviewStringId.FileDlg_FileFilterWMF : Return "Archivo WMF"
                Case DevExpress.XtraPrinting.Localization.PreviewStringId.FileDlg_FileFilterPDF : Return "Archivo PDF"
                Case DevExpress.XtraPrinting.Localization.PreviewStringId.FileDlg_FileFilterHTML : Return "Archivo HTML"
                ' Captions for the dialog buttons; Cancel and OK map to "Cancelar" and "Aceptar".
                Case DevExpress.XtraPrinting.Localization.PreviewStringId.TBtn_Apply : Return "Aplicar"
                Case DevExpress.XtraPrinting.Localization.PreviewStringId.TBtn_Cancel : Return "Cancelar"
                Case DevExpress.XtraPrinting.Localization.PreviewStringId.TBtn_Help : Return "Ayuda"
                Case DevExpress.XtraPrinting.Localization.PreviewStringId.TBtn_OK : Return "Aceptar"
                ' Fallback for every PreviewStringId without its own case. Enum ToString gives the
                ' member name, so an untranslated id shows as its identifier. A numeric value
                ' outside the enum's defined members comes back as its digits.
                Case Else
                    Traduccion = id.ToString
            End Select
            ' Reached only through Case Else, because every other branch has already returned. The
            ' result is therefore always the enum's text form.
            Return Traduccion
        End Function
    End Class
#End Region
End Class
