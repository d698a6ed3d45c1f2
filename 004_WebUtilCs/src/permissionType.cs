/*
 * What a reader of a password-protected PDF may still do. Each value is the matching iTextSharp
 * PdfWriter.ALLOW_* bit, so a list of them OR-ed together is the permission mask that
 * Sign.SignPdfFile hands to SetEncryption.
 */
namespace WebUtilCs
{
    using iTextSharp.text.pdf;

    public enum permissionType
    {
        Printing = PdfWriter.ALLOW_PRINTING,
        ModifyContents = PdfWriter.ALLOW_MODIFY_CONTENTS,
        Copy = PdfWriter.ALLOW_COPY,
        ModifyAnnotations = PdfWriter.ALLOW_MODIFY_ANNOTATIONS,
        FillIn = PdfWriter.ALLOW_FILL_IN,
        ScreenReaders = PdfWriter.ALLOW_SCREENREADERS,
        Assembly = PdfWriter.ALLOW_ASSEMBLY,
        DegradedPrinting = PdfWriter.ALLOW_DEGRADED_PRINTING
    }
}
