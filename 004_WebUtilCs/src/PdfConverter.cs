/*
 * Drives Excel and Word through COM automation to write a PDF copy of a workbook or document. Each
 * method creates its own hidden application object, opens the input by full path, exports it as
 * PDF and closes it. The application is quit in a finally block, so it is shut down even when
 * opening or exporting throws. Placeholder values fill every optional COM argument.
 */
namespace WebUtilCs {
    using System;
    using System.Runtime.InteropServices;
    using System.Reflection;

    using Microsoft.Office.Interop.Excel;
    using System.IO;


    /// <summary>
    /// Converts various types of files to PDF.
    /// </summary>
    public class PdfConverter
    {
        /// <summary>
        /// Both fields hold the value COM treats as an omitted optional argument; they are object
        /// fields so Word's methods can take them by ref.
        /// </summary>
        private static Object webNotMissing = Missing.Value;
        private static Object webMissing = System.Type.Missing;


        /// <summary>
        /// Any type of office based excel file to PDF
        /// </summary>
        /// <param name="excelFileIn"></param>
        /// <param name="pdfFileOut"></param>
        public static void ConvertExcelToPdf(string excelFileIn, string pdfFileOut) {
            // Created with new rather than from Excel's CLSID: the interop class stands for that CLSID,
            // and where there is no COM (Mono) the CLSID route aborts the process.
            Microsoft.Office.Interop.Excel.Application excelApplication = new Microsoft.Office.Interop.Excel.Application();
            try
            {
                // Hidden, with screen updating and alerts off, so no window or prompt appears
                // during an unattended export.
                excelApplication.Visible = false;
                excelApplication.ScreenUpdating = false;
                excelApplication.DisplayAlerts = false;

                // FileInfo resolves a relative excelFileIn against this process's current
                // directory before the path is handed to Excel; pdfFileOut is passed as given.
                FileInfo excelFile = new FileInfo(excelFileIn);
                string excelFilePath = excelFile.FullName;

                Microsoft.Office.Interop.Excel.Workbook webWork = excelApplication.Workbooks.Open(excelFilePath, webNotMissing, webNotMissing, webNotMissing, webNotMissing, webNotMissing, webNotMissing, webNotMissing, webNotMissing, webNotMissing, webNotMissing, webNotMissing, webNotMissing, webNotMissing, webNotMissing);
                webWork.Activate();

                Microsoft.Office.Interop.Excel.XlFixedFormatType pdfFormat = XlFixedFormatType.xlTypePDF;
                // The false argument keeps the workbook's defined print areas in the exported PDF.
                webWork.ExportAsFixedFormat(pdfFormat, pdfFileOut, 0, webNotMissing, false, webNotMissing, webNotMissing, webNotMissing, webNotMissing);

                webWork.Close(webNotMissing, webNotMissing, webNotMissing);
                webWork = null;
            }
            finally
            {
                // Runs even when Open throws; in that case the workbook is never closed explicitly
                // and Quit alone shuts it down.
                excelApplication.Quit();
                excelApplication = null;
            }
        }


        /// <summary>
        /// Any type of office based word file to PDF.
        /// </summary>
        /// <param name="excelFileIn"></param>
        /// <param name="pdfFileOut"></param>
        public static void ConvertWordToPdf(string excelFileIn, string pdfFileOut)
        {
            // The parameter named excelFileIn receives the Word input file here.
            // Created with new rather than from Word's CLSID, as for Excel above.
            Microsoft.Office.Interop.Word.Application wordApp = new Microsoft.Office.Interop.Word.Application();
            try
            {
                wordApp.Visible = false;
                wordApp.ScreenUpdating = false;


                FileInfo poFile = new FileInfo(excelFileIn);
                object webInputFile = poFile.FullName;

                // The full path is followed by Type.Missing for each of the fifteen optional Open
                // parameters.
                Microsoft.Office.Interop.Word.Document webWork = wordApp.Documents.Open(ref webInputFile, ref webMissing, ref webMissing,
                    ref webMissing, ref webMissing, ref webMissing, ref webMissing, ref webMissing,
                    ref webMissing, ref webMissing, ref webMissing, ref webMissing, ref webMissing,
                    ref webMissing, ref webMissing, ref webMissing);

                webWork.Activate();

                Microsoft.Office.Interop.Word.WdExportFormat pdfFormat = Microsoft.Office.Interop.Word.WdExportFormat.wdExportFormatPDF;

                // Exports the whole document optimised for screen, without opening the result,
                // document properties or bookmarks; the two zero page bounds are ignored because
                // the range is the whole document.
                webWork.ExportAsFixedFormat(pdfFileOut,
                                             pdfFormat,
                                             false,
                                             Microsoft.Office.Interop.Word.WdExportOptimizeFor.wdExportOptimizeForOnScreen,
                                             Microsoft.Office.Interop.Word.WdExportRange.wdExportAllDocument,
                                             0, 0,
                                             Microsoft.Office.Interop.Word.WdExportItem.wdExportDocumentContent,
                                             false,
                                             true,
                                             Microsoft.Office.Interop.Word.WdExportCreateBookmarks.wdExportCreateNoBookmarks,
                                             true,
                                             true,
                                             false,
                                             ref webMissing);

                // The document is closed without saving, so converting leaves the input file as
                // it was.
                object saveChanges = Microsoft.Office.Interop.Word.WdSaveOptions.wdDoNotSaveChanges;
                webWork.Close(ref saveChanges, ref webMissing, ref webMissing);

                webWork = null;
            }
            finally
            {
                // Quit runs even if opening or exporting throws, so the Word instance does not
                // stay running.
                wordApp.Quit(ref webMissing, ref webMissing, ref webMissing);
                wordApp = null;
            }
        }
    }
}
