' Stand-in for the Word automation enumerations (Microsoft.Office.Interop.Word) that the callers name.
' Values are Word's own, so saved settings and comparisons keep their meaning.
Namespace Microsoft.Office.Interop.Word

    Public Enum WdViewType
        wdNormalView = 1
        wdOutlineView = 2
        wdPrintView = 3
        wdPrintPreview = 4
        wdMasterView = 5
        wdWebView = 6
        wdReadingView = 7
    End Enum

    Public Enum WdGoToItem
        wdGoToBookmark = -1
        wdGoToPage = 1
        wdGoToLine = 3
    End Enum

    Public Enum WdGoToDirection
        wdGoToLast = -1
        wdGoToFirst = 1
        wdGoToAbsolute = 1
        wdGoToNext = 2
        wdGoToRelative = 2
        wdGoToPrevious = 3
    End Enum

    ''' <summary>
    ''' Word's WdColorIndex has more colours (dark blue, teal, grey shades and others), but only
    ''' these nine are defined here.
    ''' </summary>
    Public Enum WdColorIndex
        wdAuto = 0
        wdBlack = 1
        wdBlue = 2
        wdTurquoise = 3
        wdBrightGreen = 4
        wdPink = 5
        wdRed = 6
        wdYellow = 7
        wdWhite = 8
    End Enum

    Public Enum WdSaveOptions
        wdPromptToSaveChanges = -2
        wdSaveChanges = -1
        wdDoNotSaveChanges = 0
    End Enum

    Public Enum WdExportFormat
        wdExportFormatPDF = 17
        wdExportFormatXPS = 18
    End Enum

    Public Enum WdExportOptimizeFor
        wdExportOptimizeForPrint = 0
        wdExportOptimizeForOnScreen = 1
    End Enum

    Public Enum WdExportRange
        wdExportAllDocument = 0
        wdExportSelection = 1
        wdExportCurrentPage = 2
        wdExportFromTo = 3
    End Enum

    Public Enum WdExportItem
        wdExportDocumentContent = 0
        wdExportDocumentWithMarkup = 7
    End Enum

    Public Enum WdExportCreateBookmarks
        wdExportCreateNoBookmarks = 0
        wdExportCreateHeadingBookmarks = 1
        wdExportCreateWordBookmarks = 2
    End Enum

End Namespace
