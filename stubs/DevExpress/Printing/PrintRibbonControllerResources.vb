' Stand-in for DevExpress XtraPrinting.Preview (vendor library not served by any registry): the print
' ribbon's images that forms show (art: blank images).
Namespace DevExpress.XtraPrinting.Preview

    ''' <summary>
    ''' Each image here is a blank 32×32 bitmap, unlike the DevExpress ribbon icons these fields are
    ''' named after.
    ''' </summary>
    Public Class PrintRibbonControllerResources
        Public Shared ReadOnly RibbonPrintPreview_EditPageHF As Image = New Bitmap(32, 32)
        Public Shared ReadOnly RibbonPrintPreview_ExportPdfLarge As Image = New Bitmap(32, 32)
        Public Shared ReadOnly RibbonPrintPreview_ExportHtmLarge As Image = New Bitmap(32, 32)
        Public Shared ReadOnly RibbonPrintPreview_ExportMhtLarge As Image = New Bitmap(32, 32)
        Public Shared ReadOnly RibbonPrintPreview_ExportRtfLarge As Image = New Bitmap(32, 32)
        Public Shared ReadOnly RibbonPrintPreview_ExportXlsLarge As Image = New Bitmap(32, 32)
        Public Shared ReadOnly RibbonPrintPreview_ExportXlsxLarge As Image = New Bitmap(32, 32)
        Public Shared ReadOnly RibbonPrintPreview_ExportCsvLarge As Image = New Bitmap(32, 32)
        Public Shared ReadOnly RibbonPrintPreview_ExportTxtLarge As Image = New Bitmap(32, 32)
        Public Shared ReadOnly RibbonPrintPreview_ExportGraphicLarge As Image = New Bitmap(32, 32)
    End Class

End Namespace
