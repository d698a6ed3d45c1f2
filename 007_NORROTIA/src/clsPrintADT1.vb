Imports System.IO
Imports iTextSharp
Imports iTextSharp.text
Imports iTextSharp.text.pdf
Imports System.Drawing.Printing
Imports System.Drawing
Imports System.Drawing.Graphics
Imports System.Windows.Forms
Imports Brasatia.utility


''' <summary>
''' Draws one filled-in page from a fixed PDF template: the caller constructs it with output paths,
''' hands in a DataSet through SetADT1Data, calls PrintADT to write the PDF, and may then call
''' SignPdf, which reads the file PrintADT wrote. Every field value is looked up from named tables
''' in that DataSet at draw time and placed at fixed page coordinates in points, measured from the
''' bottom-left corner of the page.
''' </summary>
Public Class clsPrintADT1

    ''' <summary>
    ''' Both constructors set this to the same template file in the PDFData folder under
    ''' Application.StartupPath, so the template must ship beside the executable.
    ''' </summary>
    Private Template_ADT1Path As String
    ''' <summary>
    ''' Output file for CreateADT1, created or overwritten on each PrintADT call, and also the input
    ''' file that SignPdf passes to the signer.
    ''' </summary>
    Private Pdf_ADT1Path As String
    ''' <summary>
    ''' Only the two-argument constructor sets this; after the one-argument constructor it stays
    ''' Nothing when SignPdf passes it on.
    ''' </summary>
    Private Signedpdf_ADT1Path As String
    ''' <summary>
    ''' Nothing until SetADT1Data is called; every lookup method first checks for Nothing and then
    ''' draws whatever its local variable holds.
    ''' </summary>
    Private ADT1_DataSet As DataSet
    ''' <summary>
    ''' Add1 and Add2 carry the company address split by Printchkadd over to Printchkadd2, so
    ''' Printchkadd must run first within a PrintADT call; they keep their values between calls
    ''' unless a matching company row overwrites them.
    ''' </summary>
    Private Add1 As String
    Private Add2 As String

    ''' <summary>
    ''' Use this constructor when the PDF will not be signed; Add1 and Add2 start as empty strings
    ''' so that Printchkadd2 can read Add2.Length even when no address was found.
    ''' </summary>
    Public Sub New(ByVal Pdfpath As String)
        Pdf_ADT1Path = Pdfpath

        Template_ADT1Path = Application.StartupPath & "\PDFData\ADT-1_25092017.pdf"
        Add1 = ""
        Add2 = ""

    End Sub

    ''' <summary>
    ''' Use this constructor when SignPdf will be called, because it also records where the signed
    ''' copy goes.
    ''' </summary>
    Public Sub New(ByVal Pdfpath As String, ByVal Signedpdfpath As String)
        Pdf_ADT1Path = Pdfpath
        Template_ADT1Path = Application.StartupPath & "\PDFData\ADT-1_25092017.pdf"
        Signedpdf_ADT1Path = Signedpdfpath

        Add1 = ""
        Add2 = ""


    End Sub

    ''' <summary>
    ''' The DataSet must be set before PrintADT; setting it later does not change a PDF that has
    ''' already been written.
    ''' </summary>
    Public WriteOnly Property SetADT1Data() As DataSet
        Set(ByVal Value As DataSet)
            ADT1_DataSet = Value
        End Set

    End Property

    ''' <summary>
    ''' The only public way to produce the filled PDF; SignPdf depends on the file this writes.
    ''' </summary>
    Public Sub PrintADT()
        CreateADT1()
    End Sub
    ''' <summary>
    ''' Writes one left-aligned, kerned line of black 10-point Times-Roman text at baseline point
    ''' (x, y) with no rotation; the font is not embedded in the output file.
    ''' </summary>
    Private Sub PutText(ByRef cb As PdfContentByte, ByVal Texty As String, ByVal x As Integer, ByVal y As Integer)

        Dim bf3 As BaseFont = BaseFont.CreateFont("Times-Roman", BaseFont.CP1252, BaseFont.NOT_EMBEDDED)
        'Start the text object
        cb.SetColorFill(BaseColor.BLACK)

        ' Font and size are set before BeginText and stay in effect for the content byte until
        ' they are changed again.
        cb.SetFontAndSize(bf3, 10)
        cb.BeginText()
        cb.ShowTextAlignedKerned(PdfContentByte.ALIGN_LEFT, Texty, x, y, 0)
        cb.EndText()

    End Sub

    ''' <summary>
    ''' Same drawing steps as PutText, but in Helvetica (a PDF base font: the name "Arial" is no font iText knows); every field
    ''' on the form goes through this method.
    ''' </summary>
    Private Sub PutText7(ByRef cb As PdfContentByte, ByVal Texty As String, ByVal x As Integer, ByVal y As Integer)
        ' An unset value (no row found) draws nothing.
        If Texty Is Nothing Then Exit Sub

        Dim bf3 As BaseFont = BaseFont.CreateFont(BaseFont.HELVETICA, BaseFont.CP1252, BaseFont.NOT_EMBEDDED)
        'Start the text object
        cb.SetColorFill(BaseColor.BLACK)

        cb.SetFontAndSize(bf3, 10)
        cb.BeginText()
        cb.ShowTextAlignedKerned(PdfContentByte.ALIGN_LEFT, Texty, x, y, 0)
        cb.EndText()

    End Sub

    ''' <summary>
    ''' Builds the output page by importing page 2 of the template as a background and then drawing
    ''' each field over it at fixed coordinates. The draw calls read ADT1_DataSet independently of
    ''' one another, so their order does not matter except that Printchkadd must come before
    ''' Printchkadd2.
    ''' </summary>
    Private Sub CreateADT1()
        Dim document As Document
        ' step 1: creation of a document-object

        ' step 2:
        ' we create a writer that listens to the document
        ' and directs a PDF-stream to a file
        Dim fs As FileStream
        Dim pd As PdfReader
        Dim doc As iTextSharp.text.Rectangle
        Dim writer As PdfWriter
        Try
            Dim cb_2 As PdfContentByte

            ' The reader stays open until the Finally block, because the imported page copies
            ' content from it when the document is closed.
            pd = New PdfReader(Template_ADT1Path)
            ' The output page takes its size from template page 1, with rotation applied, although
            ' the content placed on it comes from page 2.
            doc = pd.GetPageSizeWithRotation(1)

            document = New Document(doc)

            ' FileMode.Create truncates any existing file at this path, so an earlier output is
            ' lost even if drawing fails later.
            fs = New FileStream(Pdf_ADT1Path, FileMode.Create, FileAccess.Write)

            ' The writer must be attached before document.Open so that it receives the page
            ' content written from then on.
            writer = PdfWriter.GetInstance(document, fs)

            document.Open()
            ' step 3: we open the document

            ' step 4: we add a paragraph to the document
            cb_2 = writer.DirectContent

            ' Page numbers in PdfReader start at 1; only this one page of the template reaches the
            ' output, placed at the origin with no scaling.
            Dim page_2 As PdfImportedPage = writer.GetImportedPage(pd, 2)
            cb_2.AddTemplate(page_2, 0, 0)
            ' Company details follow: the first values come from row 0 of tblpandtl (columns
            ' memreg and fname), and the rest from the tblcmpmst row whose rocode matches it.
            Printchksrn(cb_2, 106, 66)
            Printchkname(cb_2, 97, 80)
            Printchkpan(cb_2, 100, 93)
            ' Printchkadd fills Add1 and Add2, and Printchkadd2 then draws Add2 at x 295 on the
            ' same baseline as Add1 at x 100, so the address continues along one row.
            Printchkadd(cb_2, 100, 107)
            Printchkadd2(cb_2, 295, 107)
            ' y 686 is near the top of the page; the company email and the form name from
            ' printchkamt_2 share that baseline.
            Printchkcmpemail(cb_2, 200, 686)
            printchkamt_2(cb_2, 514, 686)
            '4.	Whether the Company has categorised Form for CFR Meeting -(i)	CFR Approval No; (ii)	Additional fee paid?
            If GetFormType() = 1 Then
                ' GetFormType returns 1 only when the matched tblForm row has Levee equal to 1; in
                ' that case five X marks and the image go at the positions listed here, and any
                ' other value, including the 0 returned when a lookup fails, takes the Else branch
                ' instead.
                PrintchkMarkCfr(cb_2, 115, 442)
                PrintchkMarkCfr(cb_2, 195, 442)
                PrintchkMarkCfr(cb_2, 250, 442)
                PrintchkMarkCfr(cb_2, 115, 472)
                PrintchkMarkCfr(cb_2, 100, 489)
                DrawImage(document, cb_2, 115, 633)
            Else
                'ADT-1 Except Financial Year
                DrawImage(document, cb_2, 105, 150)
                ' In the Else branch the image is drawn first, at (105, 150), and then five X
                ' marks are placed at their own positions.
                PrintchkMarkAdt1(cb_2, 105, 454)
                PrintchkMarkAdt1(cb_2, 100, 440)
                PrintchkMarkAdt1(cb_2, 100, 450)
                PrintchkMarkAdt1(cb_2, 100, 500)
                PrintchkMarkAdt1(cb_2, 105, 475)
            End If

            ' The fee, form-name and auditor-detail fields below all resolve through the first
            ' tblCFRApp row that has a non-empty cfronr.
            Me.Printchkformname(cb_2, 58, 326)
            Me.printchkmemamt(cb_2, 70, 325)
            Me.Printchkaddfee(cb_2, 70, 325)
            Me.Printchkamaddress(cb_2, 100, 358)
            Me.Printchkamaddress3(cb_2, 70, 325)
            Me.Printchkamstate(cb_2, 505, 369)

            ' Auditor pin, email and the CFR entries for AppTypeSrno 2 and 3 are drawn in a column
            ' at x 70.
            Me.Printchkampin(cb_2, 70, 433)
            Me.Printchkamemail(cb_2, 70, 448)
            Me.Printchkcfrapptype1(cb_2, 70, 461)
            Me.Printchkcfrform1(cb_2, 70, 441)

            ' Entries for AppTypeSrno 4 to 7 (form types, board designation text, management name
            ' and address) are drawn lower on the page at 15-point steps of y.
            Me.Printchkcfrapptype2(cb_2, 75, 675)
            Me.Printchkcfrform2(cb_2, 90, 700)
            Me.Printchkbrdesg(cb_2, 90, 715)
            Me.Printchkmgtname(cb_2, 90, 730)
            Me.Printchkmgtaddress(cb_2, 90, 745)

        Catch de As Exception

        Finally
            ' Closing the document finishes the PDF and writes it through the writer into fs, so
            ' it must come before the stream is closed; the IsOpen check skips this step when an
            ' exception came before document.Open.
            If Not IsNothing(document) Then
                If document.IsOpen() Then
                    document.Close()
                End If
            End If

            ' Each resource is closed only if it was created, because an exception part-way
            ' through the Try leaves the later variables as Nothing.
            If Not IsNothing(fs) Then
                fs.Close()
            End If


            If Not IsNothing(writer) Then
                writer.Close()
            End If

            ' The template reader is closed last, after the document that copied page content from
            ' it has been finished.
            If Not IsNothing(pd) Then
                pd.Close()
            End If

        End Try
    End Sub

    ''' <summary>
    ''' Follows the lookup chain tblCFRApp to tblForm and returns that form row's Levee value as an
    ''' Integer. For example, if the first tblCFRApp row with a non-empty cfronr has AppType 12, the
    ''' filter becomes "formID = 12", and the first matching tblForm row's Levee is returned. It
    ''' returns 0 when the DataSet, a table, a matching row or a row in tblForm is missing.
    ''' </summary>
    Private Function GetFormType() As Integer
        'Added as per Application data Support Mail on 27 Oct 2017
        Dim num As Integer = 0

        If Not IsNothing(ADT1_DataSet) Then
            If Not IsNothing(ADT1_DataSet.Tables("tblCFRApp")) Then
                ' DataTable.Select compares as strings here, so rows whose cfronr is DBNull are
                ' not returned; only the first matching row is used even if there are several.
                Dim drofrr() As DataRow = ADT1_DataSet.Tables("tblCFRApp").Select("cfronr<> ''")
                If drofrr.Length > 0 Then
                    If Not IsNothing(ADT1_DataSet.Tables("tblForm")) Then
                        If ADT1_DataSet.Tables("tblForm").Rows.Count > 0 Then
                            ' The filter text is built by concatenation, so AppType must convert
                            ' to a plain number through CheckValueType for the expression to
                            ' parse.
                            Dim drtmpadt1() As DataRow = ADT1_DataSet.Tables("tblForm").Select("formID = " & CheckValueType(drofrr(0)("AppType"), "Integer"))

                            If drtmpadt1.Length > 0 Then
                                num = CInt(CheckValueType(drtmpadt1(0)("Levee"), "Integer"))
                            End If
                        End If
                    End If
                End If
            End If
        End If
        ' Callers compare this against 1 only, so every value other than 1 selects the same
        ' drawing path.
        Return num
    End Function

    ''' <summary>
    ''' Loads PDFData\img.png from the startup folder on each call and pins its lower-left corner at
    ''' (xPosition, yPosition) in page points, at the image's natural size.
    ''' </summary>
    Private Sub DrawImage(document As Document, ByRef cb As PdfContentByte, ByRef xPosition As Integer, ByVal yPosition As Integer)
        Dim imgEx As iTextSharp.text.Image = iTextSharp.text.Image.GetInstance(Application.StartupPath & "\PDFData\img.png")
        ' The background colour is made from System.Drawing.Color.Transparent through BaseColor's
        ' Color constructor.
        imgEx.BackgroundColor = New BaseColor(Color.Transparent)
        imgEx.SetAbsolutePosition(xPosition, yPosition)
        ' The image is handed both to the direct content and to the document, with the same
        ' absolute position in each case.
        cb.AddImage(imgEx)
        document.Add(imgEx)
    End Sub

    ''' <summary>
    ''' Draws the literal text "1" at the given point.
    ''' </summary>
    Private Sub PrintchkFile(ByRef cb As PdfContentByte, ByRef xPosition As Integer, ByVal yPosition As Integer)

        Dim a As String = "1"
        PutText7(cb, a, xPosition, yPosition)

    End Sub

    ''' <summary>
    ''' Draws a fixed amount string rather than a value read from the DataSet.
    ''' </summary>
    Private Sub Printchkamt_3(ByRef cb_2 As PdfContentByte, ByRef xPosition As Integer, ByVal yPosition As Integer)
        Dim amt As String = "1,00,000.00"
        PutText7(cb_2, amt, xPosition, yPosition)
    End Sub

    ''' <summary>
    ''' Draws a single X; the same text is used for every mark in the non-CFR layout.
    ''' </summary>
    Private Sub PrintchkMarkAdt1(ByRef cb_2 As PdfContentByte, ByRef xPosition As Integer, ByVal yPosition As Integer)
        Dim mark As String = "X"
        PutText7(cb_2, mark, xPosition, yPosition)
    End Sub

    ''' <summary>
    ''' Draws a single X for the CFR layout; the text is the same as PrintchkMarkAdt1, and only the
    ''' coordinates chosen in CreateADT1 differ.
    ''' </summary>
    Private Sub PrintchkMarkCfr(ByRef cb_2 As PdfContentByte, ByRef xPosition As Integer, ByVal yPosition As Integer)
        Dim mark As String = "X"
        PutText7(cb_2, mark, xPosition, yPosition)
    End Sub

    ''' <summary>
    ''' Reads memreg from the first row of tblpandtl, trimmed, after conversion through
    ''' Portal.nullToString; if the DataSet, the table or that row is missing, the local variable is
    ''' never assigned and is passed to PutText7 unset.
    ''' </summary>
    Private Sub Printchksrn(ByRef cb_2 As PdfContentByte, ByRef xPosition As Integer, ByVal yPosition As Integer)
        Dim srnofrr As String
        If Not IsNothing(ADT1_DataSet) Then
            If Not IsNothing(ADT1_DataSet.Tables("tblpandtl")) Then
                If ADT1_DataSet.Tables("tblpandtl").Rows.Count > 0 Then

                    srnofrr = Portal.nullToString(ADT1_DataSet.Tables("tblpandtl").Rows(0)("memreg")).Trim

                End If
            End If
        End If
        ' The text is drawn whether or not a value was found, so no missing-data check happens
        ' after this point.
        PutText7(cb_2, srnofrr, xPosition, yPosition)

    End Sub

    ''' <summary>
    ''' Same lookup as Printchksrn, but it takes the fname column of row 0 of tblpandtl.
    ''' </summary>
    Private Sub Printchkname(ByRef cb_2 As PdfContentByte, ByRef xPosition As Integer, ByVal yPosition As Integer)
        Dim srnofrr As String
        If Not IsNothing(ADT1_DataSet) Then
            If Not IsNothing(ADT1_DataSet.Tables("tblpandtl")) Then
                If ADT1_DataSet.Tables("tblpandtl").Rows.Count > 0 Then

                    srnofrr = Portal.nullToString(ADT1_DataSet.Tables("tblpandtl").Rows(0)("fname")).Trim

                End If
            End If
        End If
        PutText7(cb_2, srnofrr, xPosition, yPosition)

    End Sub

    ''' <summary>
    ''' Takes its text from CompanyPan rather than from ADT1_DataSet, so it does not depend on
    ''' SetADT1Data.
    ''' </summary>
    Private Sub Printchkpan(ByRef cb_2 As PdfContentByte, ByRef xPosition As Integer, ByVal yPosition As Integer)
        Dim srnofrr As String = CompanyPan
        PutText7(cb_2, srnofrr, xPosition, yPosition)
    End Sub

    ''' <summary>
    ''' Builds the company address from the tblcmpmst row whose rocode equals the rocode of
    ''' tblpandtl row 0, so tblpandtl needs a first row. Blank add1, add2, add3 and city parts are
    ''' skipped together with their comma, while the state and country names are always appended.
    ''' </summary>
    Private Sub Printchkadd(ByRef cb_2 As PdfContentByte, ByRef xPosition As Integer, ByVal yPosition As Integer)
        Dim str As String
        If Not IsNothing(ADT1_DataSet) Then
            If Not IsNothing(ADT1_DataSet.Tables("tblpandtl")) Then
                If Not IsNothing(ADT1_DataSet.Tables("tblcmpmst")) Then
                    ' The rocode value is joined into the filter as it stands, so it must be
                    ' numeric for "rocode=..." to parse and match.
                    Dim drofrr() As DataRow = ADT1_DataSet.Tables("tblcmpmst").Select("rocode=" & ADT1_DataSet.Tables("tblpandtl").Rows(0)("rocode"))

                    If drofrr.Length > 0 Then
                        If Portal.nullToString(drofrr(0)("add1")).Trim.Length > 0 Then
                            str = Portal.nullToString(drofrr(0)("add1")).Trim & ", "
                        End If
                        If Portal.nullToString(drofrr(0)("add2")).Trim.Length > 0 Then
                            str = str & Portal.nullToString(drofrr(0)("add2")).Trim & ", "
                        End If
                        If Portal.nullToString(drofrr(0)("add3")).Trim.Length > 0 Then
                            str = str & Portal.nullToString(drofrr(0)("add3")).Trim & ", "
                        End If
                        If Portal.nullToString(drofrr(0)("city")).Trim.Length > 0 Then
                            str = str & Portal.nullToString(drofrr(0)("city")).Trim & ", "
                        End If
                        ' State and country are stored as codes; each is converted to an Integer
                        ' and turned into a name by GetStateName or GetCountryName.
                        str = str & GetStateName(CInt(CheckValueType(drofrr(0)("state"), "Integer"))).Trim & ", "
                        str = str & GetCountryName(CInt(CheckValueType(drofrr(0)("country"), "Integer"))).Trim & ""
                        str &= Portal.nullToString(drofrr(0)("pin")).Trim

                        ' Text longer than 17 characters is cut after 15 characters. For example,
                        ' a 40-character address gives Add1 = characters 0 to 14 and Add2 = the
                        ' remaining 25; a 16- or 17-character address goes whole into Add1 and
                        ' leaves Add2 unchanged.
                        If str.Length > 17 Then
                            Add1 = str.Substring(0, 15)
                            Add2 = str.Substring(15)
                        Else
                            Add1 = str
                        End If
                    End If
                End If
            End If
        End If
        ' Add1 is drawn even when no company row matched, in which case it still holds the empty
        ' string from the constructor or the value from an earlier call.
        PutText7(cb_2, Add1, xPosition, yPosition)

    End Sub

    ''' <summary>
    ''' Draws the second part of the address only when Printchkadd produced one; this relies on Add2
    ''' never being Nothing, which the constructors ensure.
    ''' </summary>
    Private Sub Printchkadd2(ByRef cb_2 As PdfContentByte, ByRef xPosition As Integer, ByVal yPosition As Integer)
        If Add2.Length > 0 Then
            PutText7(cb_2, Add2, xPosition, yPosition)
        End If
    End Sub

    ''' <summary>
    ''' Uses the same rocode lookup into tblcmpmst as Printchkadd and draws the email column without
    ''' trimming.
    ''' </summary>
    Private Sub Printchkcmpemail(ByRef cb_2 As PdfContentByte, ByRef xPosition As Integer, ByVal yPosition As Integer)
        Dim data As String
        If Not IsNothing(ADT1_DataSet) Then
            If Not IsNothing(ADT1_DataSet.Tables("tblpandtl")) Then
                If Not IsNothing(ADT1_DataSet.Tables("tblcmpmst")) Then
                    ' As in Printchkadd, row 0 of tblpandtl is read without a row-count check, so
                    ' that table needs at least one row.
                    Dim drofrr() As DataRow = ADT1_DataSet.Tables("tblcmpmst").Select("rocode=" & ADT1_DataSet.Tables("tblpandtl").Rows(0)("rocode"))

                    If drofrr.Length > 0 Then
                        data = Portal.nullToString(drofrr(0)("email"))
                    End If
                End If
            End If
        End If
        PutText7(cb_2, data, xPosition, yPosition)
    End Sub

    ''' <summary>
    ''' Despite the name, this draws a form name: it looks up the tblCFRApp row with AppTypeSrno '1'
    ''' and passes its AppType to WebControlCS.UtilHelper.GetFormName.
    ''' </summary>
    Private Sub printchkamt_2(ByRef cb_2 As PdfContentByte, ByRef xPosition As Integer, ByVal yPosition As Integer)
        Dim data As String
        If Not IsNothing(ADT1_DataSet) Then
            If Not IsNothing(ADT1_DataSet.Tables("tblCFRApp")) Then
                ' The quotes make this a string comparison, so AppTypeSrno values stored as, for
                ' example, "01" do not match '1'.
                Dim drofrr() As DataRow = ADT1_DataSet.Tables("tblCFRApp").Select("AppTypeSrno='1'")
                If drofrr.Length > 0 Then
                    data = CheckValueType(WebControlCS.UtilHelper.GetFormName(drofrr(0)("AppType")), "String")
                End If
            End If
        End If
        PutText7(cb_2, data, xPosition, yPosition)
    End Sub

    ''' <summary>
    ''' Same tblCFRApp to tblForm chain as GetFormType, but it draws the form row's name column,
    ''' converted to a String.
    ''' </summary>
    Private Sub Printchkformname(ByRef cb_2 As PdfContentByte, ByRef xPosition As Integer, ByVal yPosition As Integer)
        Dim szzz As String
        If Not IsNothing(ADT1_DataSet) Then
            If Not IsNothing(ADT1_DataSet.Tables("tblCFRApp")) Then
                Dim drofrr() As DataRow = ADT1_DataSet.Tables("tblCFRApp").Select("cfronr<> ''")
                If drofrr.Length > 0 Then
                    If Not IsNothing(ADT1_DataSet.Tables("tblForm")) Then
                        If ADT1_DataSet.Tables("tblForm").Rows.Count > 0 Then
                            ' Only the first tblCFRApp row with a non-empty cfronr is used, so the
                            ' other fee and name fields always describe the same form row.
                            Dim drtmpadt1() As DataRow = ADT1_DataSet.Tables("tblForm").Select("formID = " & CheckValueType(drofrr(0)("AppType"), "Integer"))
                            If drtmpadt1.Length > 0 Then
                                szzz = CStr(CheckValueType(drtmpadt1(0)("name"), "String"))
                            End If
                        End If
                    End If
                End If
            End If
        End If
        PutText7(cb_2, szzz, xPosition, yPosition)
    End Sub

    ''' <summary>
    ''' Same chain as Printchkformname, drawing the adat1fee column of the matched tblForm row.
    ''' </summary>
    Private Sub printchkmemamt(ByRef cb_2 As PdfContentByte, ByRef xPosition As Integer, ByVal yPosition As Integer)
        Dim szzz As String
        If Not IsNothing(ADT1_DataSet) Then
            If Not IsNothing(ADT1_DataSet.Tables("tblCFRApp")) Then
                Dim drofrr() As DataRow = ADT1_DataSet.Tables("tblCFRApp").Select("cfronr<> ''")
                If drofrr.Length > 0 Then
                    If Not IsNothing(ADT1_DataSet.Tables("tblForm")) Then
                        If ADT1_DataSet.Tables("tblForm").Rows.Count > 0 Then
                            Dim drtmpadt1() As DataRow = ADT1_DataSet.Tables("tblForm").Select("formID = " & CheckValueType(drofrr(0)("AppType"), "Integer"))
                            If drtmpadt1.Length > 0 Then
                                szzz = CStr(CheckValueType(drtmpadt1(0)("adat1fee"), "String"))
                            End If
                        End If
                    End If
                End If
            End If
        End If
        PutText7(cb_2, szzz, xPosition, yPosition)
    End Sub

    ''' <summary>
    ''' Same chain again, drawing the addfee column of the matched tblForm row.
    ''' </summary>
    Private Sub Printchkaddfee(ByRef cb_2 As PdfContentByte, ByRef xPosition As Integer, ByVal yPosition As Integer)
        Dim szzz As String
        If Not IsNothing(ADT1_DataSet) Then
            If Not IsNothing(ADT1_DataSet.Tables("tblCFRApp")) Then
                Dim drofrr() As DataRow = ADT1_DataSet.Tables("tblCFRApp").Select("cfronr<> ''")
                If drofrr.Length > 0 Then
                    If Not IsNothing(ADT1_DataSet.Tables("tblForm")) Then
                        If ADT1_DataSet.Tables("tblForm").Rows.Count > 0 Then
                            Dim drtmpadt1() As DataRow = ADT1_DataSet.Tables("tblForm").Select("formID = " & CheckValueType(drofrr(0)("AppType"), "Integer"))
                            If drtmpadt1.Length > 0 Then
                                szzz = CStr(CheckValueType(drtmpadt1(0)("addfee"), "String"))
                            End If
                        End If
                    End If
                End If
            End If
        End If
        PutText7(cb_2, szzz, xPosition, yPosition)
    End Sub

    ''' <summary>
    ''' Extends the tblForm lookup by two more steps: the form's mastercode selects a tblMasters
    ''' row, and that row's refid is matched against formID in tblAMdtl. The add1 and add2 values of
    ''' the first tblAMdtl match are then joined with nothing in between and drawn as one line.
    ''' </summary>
    Private Sub Printchkamaddress(ByRef cb_2 As PdfContentByte, ByRef xPosition As Integer, ByVal yPosition As Integer)
        Dim pracAddress As String
        If Not IsNothing(ADT1_DataSet) Then
            If Not IsNothing(ADT1_DataSet.Tables("tblCFRApp")) Then
                Dim drofrr() As DataRow = ADT1_DataSet.Tables("tblCFRApp").Select("cfronr<> ''")
                If drofrr.Length > 0 Then
                    If Not IsNothing(ADT1_DataSet.Tables("tblForm")) Then
                        If ADT1_DataSet.Tables("tblForm").Rows.Count > 0 Then
                            Dim drtmpadt1() As DataRow = ADT1_DataSet.Tables("tblForm").Select("formID = " & CheckValueType(drofrr(0)("AppType"), "Integer"))
                            If drtmpadt1.Length > 0 Then
                                If Not IsNothing(ADT1_DataSet.Tables("tblMasters")) Then
                                    If ADT1_DataSet.Tables("tblMasters").Rows.Count > 0 Then
                                        ' Each step uses only the first row returned, so a
                                        ' duplicate mastercode or refid silently resolves to
                                        ' whichever row DataTable.Select returns first.
                                        Dim drmaster() As DataRow = ADT1_DataSet.Tables("tblMasters").Select("mastercode=" & CheckValueType(drtmpadt1(0)("mastercode"), "Integer"))
                                        If drmaster.Length > 0 Then
                                            If Not IsNothing(ADT1_DataSet.Tables("tblAMdtl")) Then
                                                If ADT1_DataSet.Tables("tblAMdtl").Rows.Count > 0 Then
                                                    Dim dram() As DataRow = ADT1_DataSet.Tables("tblAMdtl").Select("formID = " & CheckValueType(drmaster(0)("refid"), "Integer"))
                                                    If dram.Length > 0 Then
                                                        ' If any link in the chain finds no row, pracAddress
                                                        ' stays unassigned and the unset value is drawn.
                                                        pracAddress = CheckValueType(dram(0)("add1"), "String") & "" & CheckValueType(dram(0)("add2"), "String")
                                                    End If
                                                End If
                                            End If
                                        End If
                                    End If
                                End If
                            End If
                        End If
                    End If
                End If
            End If
        End If
        PutText7(cb_2, pracAddress, xPosition, yPosition)
    End Sub

    ''' <summary>
    ''' Same four-table chain as Printchkamaddress, drawing only the add3 column of the tblAMdtl
    ''' row.
    ''' </summary>
    Private Sub Printchkamaddress3(ByRef cb_2 As PdfContentByte, ByRef xPosition As Integer, ByVal yPosition As Integer)
        Dim pracAddress As String
        If Not IsNothing(ADT1_DataSet) Then
            If Not IsNothing(ADT1_DataSet.Tables("tblCFRApp")) Then
                Dim drofrr() As DataRow = ADT1_DataSet.Tables("tblCFRApp").Select("cfronr<> ''")
                If drofrr.Length > 0 Then
                    If Not IsNothing(ADT1_DataSet.Tables("tblForm")) Then
                        If ADT1_DataSet.Tables("tblForm").Rows.Count > 0 Then
                            Dim drtmpadt1() As DataRow = ADT1_DataSet.Tables("tblForm").Select("formID = " & CheckValueType(drofrr(0)("AppType"), "Integer"))
                            If drtmpadt1.Length > 0 Then
                                If Not IsNothing(ADT1_DataSet.Tables("tblMasters")) Then
                                    If ADT1_DataSet.Tables("tblMasters").Rows.Count > 0 Then
                                        Dim drmaster() As DataRow = ADT1_DataSet.Tables("tblMasters").Select("mastercode=" & CheckValueType(drtmpadt1(0)("mastercode"), "Integer"))
                                        If drmaster.Length > 0 Then
                                            If Not IsNothing(ADT1_DataSet.Tables("tblAMdtl")) Then
                                                If ADT1_DataSet.Tables("tblAMdtl").Rows.Count > 0 Then
                                                    Dim dram() As DataRow = ADT1_DataSet.Tables("tblAMdtl").Select("formID = " & CheckValueType(drmaster(0)("refid"), "Integer"))
                                                    If dram.Length > 0 Then
                                                        pracAddress = CStr(CheckValueType(dram(0)("add3"), "String"))
                                                    End If
                                                End If
                                            End If
                                        End If
                                    End If
                                End If
                            End If
                        End If
                    End If
                End If
            End If
        End If
        PutText7(cb_2, pracAddress, xPosition, yPosition)
    End Sub

    ''' <summary>
    ''' Same four-table chain, drawing the state name for the tblAMdtl row's state code.
    ''' </summary>
    Private Sub Printchkamstate(ByRef cb_2 As PdfContentByte, ByRef xPosition As Integer, ByVal yPosition As Integer)
        Dim state As String
        If Not IsNothing(ADT1_DataSet) Then
            If Not IsNothing(ADT1_DataSet.Tables("tblCFRApp")) Then
                Dim drofrr() As DataRow = ADT1_DataSet.Tables("tblCFRApp").Select("cfronr<> ''")
                If drofrr.Length > 0 Then
                    If Not IsNothing(ADT1_DataSet.Tables("tblForm")) Then
                        If ADT1_DataSet.Tables("tblForm").Rows.Count > 0 Then
                            Dim drtmpadt1() As DataRow = ADT1_DataSet.Tables("tblForm").Select("formID = " & CheckValueType(drofrr(0)("AppType"), "Integer"))
                            If drtmpadt1.Length > 0 Then
                                If Not IsNothing(ADT1_DataSet.Tables("tblMasters")) Then
                                    If ADT1_DataSet.Tables("tblMasters").Rows.Count > 0 Then
                                        Dim drmaster() As DataRow = ADT1_DataSet.Tables("tblMasters").Select("mastercode=" & CheckValueType(drtmpadt1(0)("mastercode"), "Integer"))
                                        If drmaster.Length > 0 Then
                                            If Not IsNothing(ADT1_DataSet.Tables("tblAMdtl")) Then
                                                If ADT1_DataSet.Tables("tblAMdtl").Rows.Count > 0 Then
                                                    Dim dram() As DataRow = ADT1_DataSet.Tables("tblAMdtl").Select("formID = " & CheckValueType(drmaster(0)("refid"), "Integer"))
                                                    If dram.Length > 0 Then
                                                        ' The code is converted to a String by
                                                        ' CheckValueType and then to an Integer by CInt, so
                                                        ' a non-numeric state value raises an exception,
                                                        ' which ends CreateADT1's drawing.
                                                        state = GetStateName(CInt(CheckValueType(dram(0)("state"), "String")))
                                                    End If
                                                End If
                                            End If
                                        End If
                                    End If
                                End If
                            End If
                        End If
                    End If
                End If
            End If
        End If
        PutText7(cb_2, state, xPosition, yPosition)
    End Sub

    ''' <summary>
    ''' Same four-table chain, drawing the pin column of the tblAMdtl row as a String.
    ''' </summary>
    Private Sub Printchkampin(ByRef cb_2 As PdfContentByte, ByRef xPosition As Integer, ByVal yPosition As Integer)
        Dim pin As String
        If Not IsNothing(ADT1_DataSet) Then
            If Not IsNothing(ADT1_DataSet.Tables("tblCFRApp")) Then
                Dim drofrr() As DataRow = ADT1_DataSet.Tables("tblCFRApp").Select("cfronr<> ''")
                If drofrr.Length > 0 Then
                    If Not IsNothing(ADT1_DataSet.Tables("tblForm")) Then
                        If ADT1_DataSet.Tables("tblForm").Rows.Count > 0 Then
                            Dim drtmpadt1() As DataRow = ADT1_DataSet.Tables("tblForm").Select("formID = " & CheckValueType(drofrr(0)("AppType"), "Integer"))
                            If drtmpadt1.Length > 0 Then
                                If Not IsNothing(ADT1_DataSet.Tables("tblMasters")) Then
                                    If ADT1_DataSet.Tables("tblMasters").Rows.Count > 0 Then
                                        Dim drmaster() As DataRow = ADT1_DataSet.Tables("tblMasters").Select("mastercode=" & CheckValueType(drtmpadt1(0)("mastercode"), "Integer"))
                                        If drmaster.Length > 0 Then
                                            If Not IsNothing(ADT1_DataSet.Tables("tblAMdtl")) Then
                                                If ADT1_DataSet.Tables("tblAMdtl").Rows.Count > 0 Then
                                                    Dim dram() As DataRow = ADT1_DataSet.Tables("tblAMdtl").Select("formID = " & CheckValueType(drmaster(0)("refid"), "Integer"))
                                                    If dram.Length > 0 Then
                                                        pin = CStr(CheckValueType(dram(0)("pin"), "String"))
                                                    End If
                                                End If
                                            End If
                                        End If
                                    End If
                                End If
                            End If
                        End If
                    End If
                End If
            End If
        End If
        PutText7(cb_2, pin, xPosition, yPosition)
    End Sub

    ''' <summary>
    ''' Same four-table chain, drawing the email column of the tblAMdtl row.
    ''' </summary>
    Private Sub Printchkamemail(ByRef cb_2 As PdfContentByte, ByRef xPosition As Integer, ByVal yPosition As Integer)
        Dim email As String
        If Not IsNothing(ADT1_DataSet) Then
            If Not IsNothing(ADT1_DataSet.Tables("tblCFRApp")) Then
                Dim drofrr() As DataRow = ADT1_DataSet.Tables("tblCFRApp").Select("cfronr<> ''")
                If drofrr.Length > 0 Then
                    If Not IsNothing(ADT1_DataSet.Tables("tblForm")) Then
                        If ADT1_DataSet.Tables("tblForm").Rows.Count > 0 Then
                            Dim drtmpadt1() As DataRow = ADT1_DataSet.Tables("tblForm").Select("formID = " & CheckValueType(drofrr(0)("AppType"), "Integer"))
                            If drtmpadt1.Length > 0 Then
                                If Not IsNothing(ADT1_DataSet.Tables("tblMasters")) Then
                                    If ADT1_DataSet.Tables("tblMasters").Rows.Count > 0 Then
                                        Dim drmaster() As DataRow = ADT1_DataSet.Tables("tblMasters").Select("mastercode=" & CheckValueType(drtmpadt1(0)("mastercode"), "Integer"))
                                        If drmaster.Length > 0 Then
                                            If Not IsNothing(ADT1_DataSet.Tables("tblAMdtl")) Then
                                                If ADT1_DataSet.Tables("tblAMdtl").Rows.Count > 0 Then
                                                    Dim dram() As DataRow = ADT1_DataSet.Tables("tblAMdtl").Select("formID = " & CheckValueType(drmaster(0)("refid"), "Integer"))
                                                    If dram.Length > 0 Then
                                                        email = CStr(CheckValueType(dram(0)("email"), "String"))
                                                    End If
                                                End If
                                            End If
                                        End If
                                    End If
                                End If
                            End If
                        End If
                    End If
                End If
            End If
        End If
        PutText7(cb_2, email, xPosition, yPosition)
    End Sub

    ''' <summary>
    ''' Draws the raw AppType value of the tblCFRApp row with AppTypeSrno '2', without looking up a
    ''' form name.
    ''' </summary>
    Private Sub Printchkcfrapptype1(ByRef cb_2 As PdfContentByte, ByRef xPosition As Integer, ByVal yPosition As Integer)
        Dim srm As String
        If Not IsNothing(ADT1_DataSet) Then
            If Not IsNothing(ADT1_DataSet.Tables("tblCFRApp")) Then
                ' As in every AppTypeSrno lookup, only the first matching row is used, and a
                ' missing row leaves the text unassigned.
                Dim drmangtdtl() As DataRow = ADT1_DataSet.Tables("tblCFRApp").Select("AppTypeSrno='2'")
                If drmangtdtl.Length > 0 Then
                    srm = CStr(CheckValueType(drmangtdtl(0)("AppType"), "String"))
                End If
            End If
        End If
        PutText7(cb_2, srm, xPosition, yPosition)
    End Sub

    ''' <summary>
    ''' Draws the form name for the AppType of the row with AppTypeSrno '3', found through
    ''' WebControlCS.UtilHelper.GetFormName.
    ''' </summary>
    Private Sub Printchkcfrform1(ByRef cb_2 As PdfContentByte, ByRef xPosition As Integer, ByVal yPosition As Integer)
        Dim srm As String
        If Not IsNothing(ADT1_DataSet) Then
            If Not IsNothing(ADT1_DataSet.Tables("tblCFRApp")) Then
                Dim drmangtdtl() As DataRow = ADT1_DataSet.Tables("tblCFRApp").Select("AppTypeSrno='3'")
                If drmangtdtl.Length > 0 Then
                    ' This pairs with Printchkcfrapptype1: serial 2 supplies the raw type and
                    ' serial 3 the form name.
                    srm = CheckValueType(WebControlCS.UtilHelper.GetFormName(drmangtdtl(0)("AppType")), "String")
                End If
            End If
        End If
        PutText7(cb_2, srm, xPosition, yPosition)
    End Sub

    ''' <summary>
    ''' Draws the raw AppType value of the tblCFRApp row with AppTypeSrno '4'.
    ''' </summary>
    Private Sub Printchkcfrapptype2(ByRef cb_2 As PdfContentByte, ByRef xPosition As Integer, ByVal yPosition As Integer)
        Dim srm As String
        If Not IsNothing(ADT1_DataSet) Then
            If Not IsNothing(ADT1_DataSet.Tables("tblCFRApp")) Then
                Dim drmangtdtl() As DataRow = ADT1_DataSet.Tables("tblCFRApp").Select("AppTypeSrno='4'")
                If drmangtdtl.Length > 0 Then
                    srm = CStr(CheckValueType(drmangtdtl(0)("AppType"), "String"))
                End If
            End If
        End If
        PutText7(cb_2, srm, xPosition, yPosition)
    End Sub

    ''' <summary>
    ''' Draws the form name for the AppType of the row with AppTypeSrno '5', found through
    ''' GetFormName.
    ''' </summary>
    Private Sub Printchkcfrform2(ByRef cb_2 As PdfContentByte, ByRef xPosition As Integer, ByVal yPosition As Integer)
        Dim srm As String
        If Not IsNothing(ADT1_DataSet) Then
            If Not IsNothing(ADT1_DataSet.Tables("tblCFRApp")) Then
                Dim drmangtdtl() As DataRow = ADT1_DataSet.Tables("tblCFRApp").Select("AppTypeSrno='5'")
                If drmangtdtl.Length > 0 Then
                    srm = CheckValueType(WebControlCS.UtilHelper.GetFormName(drmangtdtl(0)("AppType")), "String")
                End If
            End If
        End If
        PutText7(cb_2, srm, xPosition, yPosition)
    End Sub

    ''' <summary>
    ''' Finds the tblCFRApp row with AppTypeSrno '6', uses its AppType as the formID into tblMgtdtl,
    ''' and maps that row's designation code to a fixed line of text.
    ''' </summary>
    Private Sub Printchkbrdesg(ByRef cb_2 As PdfContentByte, ByRef xPosition As Integer, ByVal yPosition As Integer)
        '277216 Board Resolution - Managing Director/Whole-Time Director received
        '277778 Board Resolution - Additional Director received
        '519555 Board Resolution - Nominated Director Received
        '415271 Nomination Letter with Consent of Company mannaging Director Received
        '529626 Court Approval and Board Resolution received
        Dim Pttext As String
        If Not IsNothing(ADT1_DataSet) Then
            If Not IsNothing(ADT1_DataSet.Tables("tblCFRApp")) Then
                Dim drofrr() As DataRow = ADT1_DataSet.Tables("tblCFRApp").Select("AppTypeSrno='6'")
                If drofrr.Length > 0 Then
                    If Not IsNothing(ADT1_DataSet.Tables("tblMgtdtl")) Then
                        If ADT1_DataSet.Tables("tblMgtdtl").Rows.Count > 0 Then
                            ' The filter is built as "formID = n" from the converted AppType, and
                            ' only the first tblMgtdtl match is read.
                            Dim drmangtdtl() As DataRow = ADT1_DataSet.Tables("tblMgtdtl").Select("formID = " & CheckValueType(drofrr(0)("AppType"), "Integer"))
                            If drmangtdtl.Length > 0 Then
                                ' The designation is compared as a String, so a code stored with
                                ' spaces or leading zeros matches none of the branches.
                                If CheckValueType(drmangtdtl(0)("designation"), "String") = "277216" Then
                                    Pttext = ("Board Resolution - Managing Director/Whole-Time Director received")
                                ElseIf CheckValueType(drmangtdtl(0)("designation"), "String") = "277282" Then
                                    Pttext = ("Court Appoval")
                                ElseIf CheckValueType(drmangtdtl(0)("designation"), "String") = "277778" Then
                                    Pttext = ("Board Resolution Additional Director received")
                                ElseIf CheckValueType(drmangtdtl(0)("designation"), "String") = "415271" Then
                                    Pttext = ("Nomination Letter with Consent of Company mannaging Director Received")
                                ElseIf CheckValueType(drmangtdtl(0)("designation"), "String") = "529626" Then
                                    Pttext = ("Court Approval and Board Resolution received")
                                ElseIf CheckValueType(drmangtdtl(0)("designation"), "String") = "519555" Then
                                    Pttext = ("Board Resolution -Nominated Director Received")
                                Else
                                    ' A designation that matches no branch gives an empty string,
                                    ' while a missing row leaves Pttext unassigned; both are
                                    ' passed to PutText7.
                                    Pttext = ""
                                End If
                            End If
                        End If
                    End If
                End If
            End If
        End If
        PutText7(cb_2, Pttext, xPosition, yPosition)

    End Sub

    ''' <summary>
    ''' Uses the tblCFRApp row with AppTypeSrno '7' to find a tblMgtdtl row by formID and draws its
    ''' shortname, or its name when shortname is empty.
    ''' </summary>
    Private Sub Printchkmgtname(ByRef cb_2 As PdfContentByte, ByRef xPosition As Integer, ByVal yPosition As Integer)
        Dim szname As String
        If Not IsNothing(ADT1_DataSet) Then
            If Not IsNothing(ADT1_DataSet.Tables("tblCFRApp")) Then
                Dim drofrr() As DataRow = ADT1_DataSet.Tables("tblCFRApp").Select("AppTypeSrno='7'")
                If drofrr.Length > 0 Then
                    If Not IsNothing(ADT1_DataSet.Tables("tblMgtdtl")) Then
                        If ADT1_DataSet.Tables("tblMgtdtl").Rows.Count > 0 Then
                            Dim drmangtdtl() As DataRow = ADT1_DataSet.Tables("tblMgtdtl").Select("formID = " & CheckValueType(drofrr(0)("AppType"), "Integer"))
                            If drmangtdtl.Length > 0 Then
                                ' The empty check is applied to the converted value before
                                ' trimming, so a shortname made only of spaces passes it and is
                                ' then drawn as an empty trimmed string.
                                If CheckValueType(drmangtdtl(0)("shortname"), "String") <> "" Then
                                    szname = CheckValueType(drmangtdtl(0)("shortname"), "String").ToString().Trim()
                                Else
                                    szname = CheckValueType(drmangtdtl(0)("name"), "String").ToString().Trim()
                                End If
                            End If
                        End If
                    End If
                End If
            End If
        End If
        PutText7(cb_2, szname, xPosition, yPosition)
    End Sub

    ''' <summary>
    ''' Uses the same AppTypeSrno '7' tblMgtdtl row as Printchkmgtname, then goes through
    ''' tblMasterDtl, matching its code column to mastercode, and on to tblAMdtl by refid.
    ''' </summary>
    Private Sub Printchkmgtaddress(ByRef cb_2 As PdfContentByte, ByRef xPosition As Integer, ByVal yPosition As Integer)
        Dim szaddress As String
        If Not IsNothing(ADT1_DataSet) Then
            If Not IsNothing(ADT1_DataSet.Tables("tblCFRApp")) Then
                Dim drofrr() As DataRow = ADT1_DataSet.Tables("tblCFRApp").Select("AppTypeSrno='7'")
                If drofrr.Length > 0 Then
                    If Not IsNothing(ADT1_DataSet.Tables("tblMgtdtl")) Then
                        If ADT1_DataSet.Tables("tblMgtdtl").Rows.Count > 0 Then
                            Dim drmangtdtl() As DataRow = ADT1_DataSet.Tables("tblMgtdtl").Select("formID = " & CheckValueType(drofrr(0)("AppType"), "Integer"))
                            If drmangtdtl.Length > 0 Then
                                If Not IsNothing(ADT1_DataSet.Tables("tblMasterDtl")) Then
                                    If ADT1_DataSet.Tables("tblMasterDtl").Rows.Count > 0 Then
                                        ' This chain uses tblMasterDtl and its code column, unlike
                                        ' the auditor fields, which go through tblMasters and
                                        ' mastercode.
                                        Dim drmaster() As DataRow = ADT1_DataSet.Tables("tblMasterDtl").Select("code=" & CheckValueType(drmangtdtl(0)("mastercode"), "Integer"))
                                        If drmaster.Length > 0 Then
                                            If Not IsNothing(ADT1_DataSet.Tables("tblAMdtl")) Then
                                                If ADT1_DataSet.Tables("tblAMdtl").Rows.Count > 0 Then
                                                    ' The tblMasterDtl row's refid is matched against
                                                    ' formID in tblAMdtl, and only the add3 column of
                                                    ' the first match is drawn.
                                                    Dim dram() As DataRow = ADT1_DataSet.Tables("tblAMdtl").Select("formID = " & CheckValueType(drmaster(0)("refid"), "Integer"))
                                                    If dram.Length > 0 Then
                                                        szaddress = CStr(CheckValueType(dram(0)("add3"), "String"))
                                                    End If
                                                End If
                                            End If
                                        End If
                                    End If
                                End If
                            End If
                        End If
                    End If
                End If
            End If
        End If
        PutText7(cb_2, szaddress, xPosition, yPosition)
    End Sub

    ''' <summary>
    ''' Signs the file at Pdf_ADT1Path into Signedpdf_ADT1Path through
    ''' WebUtilCs.clsPdfSign.SignPdf_TokenADT1, so PrintADT must have written that file first.
    ''' </summary>
    Public Sub SignPdf()
        ' The Boolean result stays in this method, so callers must check the signed file
        ' themselves to find out whether signing worked.
        Dim done As Boolean = WebUtilCs.clsPdfSign.SignPdf_TokenADT1(Pdf_ADT1Path, Signedpdf_ADT1Path)

    End Sub

End Class
