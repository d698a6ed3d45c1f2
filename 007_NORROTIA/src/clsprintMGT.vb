Imports System
Imports System.IO

Imports WebControlCS.UtilHelper

Imports Net.Sgoliver.NRtfTree.Core

Imports W23ACBLL

Imports WebControlCS
Imports System.Data

''' <summary>
''' Fills RTF share-certificate templates. The constructor loads the company's data sets once, and
''' each ReplaceRptInFrm call copies a template, fills its named fields from those data sets and
''' from its arguments, and saves the result under the export folder.
''' </summary>
Public Class ClsprintMGT
    Private htmap As Hashtable
    ''' <summary>
    ''' Folder that ReplaceRptInFrm reads templates from; it is public, so a caller can point it
    ''' elsewhere before filling.
    ''' </summary>
    Public rtfpath As String = Application.StartupPath + "\Report"
    Dim res1 As String
    Public outputpath As String
    ''' <summary>
    ''' Receives both the temporary template copies and the filled output; the constructor creates
    ''' it if it is missing.
    ''' </summary>
    Dim exportpath As String = Application.StartupPath + "\reportexport"

    Dim rt As Net.Sgoliver.NRtfTree.Core.RtfTree
    Private ds As DataSet
    Dim authcapBLL As AuthCapital_BLL
    Private GUID As String = ""
    ''' <summary>
    ''' Reset to 0 by each call of the one-argument GetShareAmount_Authorised and overwritten only
    ''' when a row matches, so a miss returns 0.
    ''' </summary>
    Dim authcapital_samount As Double = 0

    ''' <summary>
    ''' These data sets are snapshots taken by LoadMasterData; every lookup below reads them, so
    ''' data changed after construction is seen only after LoadMasterData runs again.
    ''' </summary>
    Private printds As DataSet
    Private excep As BrasatiaException.BrasatiaException
    Private auth_mas_id As Integer
    Private auth_ledgerds As DataSet
    Private authledgerBLL As ShareLedgerFolio_BLL

    Private applicantmasbll As ApplicantMas_BLL
    Private applicantmasds As DataSet


    Private foliocompl As String
    Private Issuedcapitalform As frm_issuedcaptial
    Private issuedcapmstbll As IssuedCapitalMaster_BLL

    Private frm_issuedcaptial As New frm_issuedcaptial()

    Private ds_issuedcap As DataSet


    Public Sub New()
        GUID = System.Guid.NewGuid().ToString()
        htmap = New Hashtable()
        res1 = ""
        outputpath = ""
        authcapital_samount = 0
        ' A failure to create the folder is swallowed here; the later File.Copy then throws inside
        ' ReplaceRptInFrm and is caught there, so no output file appears.
        If Not Directory.Exists(exportpath) Then
            Try
                Dim di As DirectoryInfo = Directory.CreateDirectory(exportpath)
            Catch e As Exception
            End Try
        End If


        ' The data must be loaded before any fill, because the lookups use these data sets and do
        ' not query the data layer themselves.
        LoadMasterData()
    End Sub
    ''' <summary>
    ''' Queries each business-layer object for Win_Main.CompanyMasterID, keeps the returned data set
    ''' and drops the object; all queries share one excep instance, so a later call reuses it.
    ''' </summary>
    Public Sub LoadMasterData()
        excep = BrasatiaException.BrasatiaException.getNewObject()
        Dim xmlBll As Object = New XMLdata_BLL()
        ' The call is late-bound through Object; of the returned data set, only the CompanyMaster
        ' table is read, for the company address.
        ds = xmlBll.getAllData(Win_Main.CompanyMasterID)
        xmlBll = Nothing

        authcapBLL = New AuthCapital_BLL()
        printds = authcapBLL.GetDataList(Win_Main.CompanyMasterID, excep)
        authcapBLL = Nothing

        authledgerBLL = New ShareLedgerFolio_BLL()
        auth_ledgerds = authledgerBLL.GetDataList(Win_Main.CompanyMasterID, excep)
        authledgerBLL = Nothing

        applicantmasbll = New ApplicantMas_BLL()
        applicantmasds = applicantmasbll.GetDatalist(Win_Main.CompanyMasterID, excep)
        applicantmasbll = Nothing

        issuedcapmstbll = New IssuedCapitalMaster_BLL()
        ds_issuedcap = issuedcapmstbll.GetDatalist(Win_Main.CompanyMasterID, excep)
        issuedcapmstbll = Nothing
    End Sub


    ''' <summary>
    ''' Fills the template named Templatefilename into exportpath\FName. A commondate of 0 prints a
    ''' blank date, while foli, certi and AppName are printed as given. The returned path is the
    ''' same whether or not the file was written.
    ''' </summary>
    Public Function ReplaceRptInFrm(ByVal Templatefilename As String, ByVal FName As String, ByVal MasId As Integer, ByVal commondate As Decimal, ByVal AppId As Integer, ByVal folioId As Integer, ByVal AppName As String, ByVal foli As Integer, ByVal certi As Integer) As String
        If File.Exists(rtfpath & "\" & Templatefilename) Then
            Dim tmpname As String
            Try

                ' A fresh GUID name keeps runs from sharing a temporary copy; the fill works on
                ' this copy, so the template under rtfpath is never modified.
                tmpname = System.Guid.NewGuid().ToString() + ".rtf"
                If IO.File.Exists(exportpath & "\" & tmpname) = True Then
                    Try
                        File.Delete(exportpath & "\" & tmpname)
                    Catch ex As Exception

                    End Try

                End If
                File.Copy(rtfpath & "\" & Templatefilename, exportpath & "\" & tmpname, True)
                If File.Exists(exportpath & "\" & tmpname) Then
                    ' Any earlier output with the same name is removed first; if the delete fails,
                    ' the save below may still overwrite it.
                    If File.Exists(exportpath & "\" & FName) Then
                        Try
                            File.Delete(exportpath & "\" & FName)
                        Catch ex As Exception

                        End Try

                    End If
                    Try
                        rt = New Net.Sgoliver.NRtfTree.Core.RtfTree()
                        rt.LoadRtfFile(exportpath & "\" & tmpname)
                    Catch ex As Exception
                        Throw
                    End Try
                    ' Counts how many times each element-0 key is met; the count is kept per key
                    ' across the whole document.
                    Dim hs As New Hashtable
                    Try
                        Dim s As Integer = 0
                        Dim iOuter As Integer = 0
                        Dim iInner As Integer = 0


                        ' Every control node is inspected. Element 3 of the list built for it is
                        ' the field name that picks the value, and element 0 is what
                        ' Assignvaluetonode receives.
                        For Each tmp As Net.Sgoliver.NRtfTree.Core.RtfTreeNode In rt.RootNode.SelectNodes("control")


                            ' A per-node Try means a failing lookup or conversion leaves just that
                            ' field as it was in the template, and the loop goes on.
                            Try
                                Dim ar As ArrayList = ClsGeneralPrint.GetnodeHTinfoBycollectionObj(tmp)

                                ' Nodes with an empty element 7 or a missing element 10 are not
                                ' treated as fields.
                                If ar(7).ToString() = "" Or ar(10) Is Nothing Then
                                    Continue For
                                Else
                                    Dim num As Integer = 0
                                    If hs(ar(0)) IsNot Nothing Then
                                        num = hs(ar(0))
                                        hs(ar(0)) = num + 1
                                        num = hs(ar(0))
                                    Else
                                        hs.Add(ar(0), 1)
                                        num = hs(ar(0))
                                    End If
                                    ' The expected name advances after each match. For example,
                                    ' authcappar10 is filled first, then authcappar11; an
                                    ' authcappar11 that appears before authcappar10 stays
                                    ' unfilled, because iOuter is still 0 when it is reached.
                                    If ar(3).ToStringEx = "authcappar1" & iOuter.ToString() Then

                                        ClsGeneralPrint.Assignvaluetonode(ar(0), Win_Main.AuthorisedCapitalWords)
                                        iOuter = iOuter + 1
                                    ElseIf ar(3).ToStringEx = "paramount" Then
                                        ClsGeneralPrint.Assignvaluetonode(ar(0), Win_Main.getprinthtmpap_Shareamount())

                                    ElseIf ar(3).ToStringEx = "companyaddress" Then
                                        ' Uses only row 0 of CompanyMaster. Address1 and Address2
                                        ' are joined with ", " when Address2 is set, then ", City -
                                        ' PinCode" is added and the whole text is upper-cased, e.g.
                                        ' "12 MAIN ST, BLOCK B, TOWN - 411001".
                                        ClsGeneralPrint.Assignvaluetonode(ar(0), (FnX(ds.Tables("CompanyMaster").Rows(0)("Address1"), "S") & If(FnX(ds.Tables("CompanyMaster").Rows(0)("Address2"), "S").ToString() = "", "", ", ") & FnX(ds.Tables("CompanyMaster").Rows(0)("Address2"), "S") & ", " & FnX(ds.Tables("CompanyMaster").Rows(0)("City"), "S") & " - " & FnX(ds.Tables("CompanyMaster").Rows(0)("PinCode"), "S")).ToString().ToUpper())

                                    ElseIf ar(3).ToStringEx = "authcapwd" Then

                                        ' The Integer argument selects the Double overload, which
                                        ' reads the Authorised_Capital table rather than the
                                        ' ledger.
                                        ClsGeneralPrint.Assignvaluetonode(ar(0), CStr(GetShareAmount_Authorised(MasId)))
                                    ElseIf ar(3).ToStringEx = "FolioNo" Then
                                        ClsGeneralPrint.Assignvaluetonode(ar(0), CStr(foli))

                                    ElseIf ar(3).ToStringEx = "certificatenumber" Then
                                        ClsGeneralPrint.Assignvaluetonode(ar(0), CStr(certi))
                                    ElseIf ar(3).ToStringEx = "Authshare" Then
                                        ' The String from the ledger overload is converted to
                                        ' Integer for the words converter; an empty result (no
                                        ' ledger row) fails that conversion, and the field is left
                                        ' unchanged by the per-node catch.
                                        ClsGeneralPrint.Assignvaluetonode(ar(0), chngewwordwithoutRuppees(GetShareAmount_Authorised(MasId, folioId)))
                                    ElseIf ar(3).ToStringEx = "date" Then
                                        ' commondate is a number that NumberToDate turns into
                                        ' display text.
                                        If commondate <> 0 Then
                                            ClsGeneralPrint.Assignvaluetonode(ar(0), NumberToDate(commondate))
                                        Else
                                            ClsGeneralPrint.Assignvaluetonode(ar(0), [String].Empty)
                                        End If
                                    ElseIf ar(3).ToStringEx = "extrafolio" Then

                                        ' Both link fields come from the ShareLedgerFolio row
                                        ' matching MasId and folioId; if several rows match, the
                                        ' last one wins.
                                        ClsGeneralPrint.Assignvaluetonode(ar(0), getprinthtmpshr_link(MasId, folioId))
                                    ElseIf ar(3).ToStringEx = "extracerti" Then
                                        ClsGeneralPrint.Assignvaluetonode(ar(0), getprinthtmpshr_cerlink(MasId, folioId))
                                    ElseIf ar(3).ToStringEx = "Applicant1" Then
                                        ClsGeneralPrint.Assignvaluetonode(ar(0), AppName)
                                    ElseIf ar(3).ToStringEx = "mastid" Then
                                        ' Does not depend on MasId; it takes whatever the
                                        ' issued-capital table's last row holds.
                                        ClsGeneralPrint.Assignvaluetonode(ar(0), FillFormCtrlBt_masterid())
                                    ElseIf ar(3).ToStringEx = "AuthirizedShareCap" Then

                                        ' Same ledger value as Authshare, but printed as digits
                                        ' rather than words.
                                        ClsGeneralPrint.Assignvaluetonode(ar(0), GetShareAmount_Authorised(MasId, folioId))

                                    End If
                                End If

                            Catch ex As Exception

                            End Try

                        Next
                        ' The filled tree passes through CopyRtfTree and CleanRtfTree before
                        ' saving; a failure in either falls to the outer catch, and nothing is
                        ' saved.
                        Dim rtfinp As Net.Sgoliver.NRtfTree.Core.RtfTree

                        ClsGeneralPrint.CopyRtfTree(rtfinp, rt)
                        ClsGeneralPrint.CleanRtfTree(rtfinp)

                        ' Save errors are swallowed at two levels, so callers must check that the
                        ' returned file exists rather than rely on an exception.
                        Try
                            Try
                                rtfinp.SaveRtf(exportpath + "\" + FName)
                            Catch ex As Exception
                                File.Delete(exportpath + "\" + FName)
                            End Try
                        Catch ex As Exception

                        End Try
                    Catch ex As Exception

                    End Try
                End If

            Catch ex As Exception

            Finally
                Try
                    File.Delete(exportpath & "\" & tmpname)
                Catch ex As Exception
                End Try
            End Try

        Else
            ' The path is still returned after this message, even though nothing was produced.
            MessageBox.Show("File is not available", Win_Main.vwcaption, MessageBoxButtons.OK, MessageBoxIcon.Information)
        End If
        Return exportpath & "\" & FName
    End Function
#Region "Function for Regarding Authorised share Capital"

    ''' <summary>
    ''' Reads Authorised_Share_capital from the first Authorised_Capital row whose Mast_Id equals
    ''' MasId, through the shared field described at its declaration.
    ''' </summary>
    Private Function GetShareAmount_Authorised(ByVal MasId As Integer) As Double
        authcapital_samount = 0
        If printds IsNot Nothing Then
            If printds.Tables("Authorised_Capital") IsNot Nothing Then
                Dim rows As DataRow() = printds.Tables("Authorised_Capital").[Select]("Mast_Id=" & MasId)
                If rows.Length > 0 Then
                    authcapital_samount = FnX(rows(0)("Authorised_Share_capital"), "N")
                End If
            End If
        End If
        Return authcapital_samount
    End Function


    ''' <summary>
    ''' Returns application_name from the last ledger row that matches Mast_id and Folio_id. The
    ''' value is held in the field foliocompl, so a miss returns the previous call's name; an
    ''' exception makes the function return Nothing.
    ''' </summary>
    Private Function GetApplicantname(ByVal MastId As Integer, ByVal foliid As Integer) As String

        Try
            If auth_ledgerds IsNot Nothing Then
                If auth_ledgerds.Tables("ShareLedgerFolio") IsNot Nothing Then
                    If auth_ledgerds.Tables("ShareLedgerFolio").Rows.Count > 0 Then
                        Dim rows As DataRow() = auth_ledgerds.Tables("ShareLedgerFolio").[Select]("Mast_id=" & MastId & " and Folio_id=" & foliid)
                        For index As Integer = 0 To rows.Length - 1
                            foliocompl = FnX(rows(index)("application_name"), "S")
                        Next
                    End If
                End If
            End If

            Return foliocompl
        Catch ex As Exception

        End Try
    End Function
    ''' <summary>
    ''' Same filter as GetApplicantname, reading App_Pfolio; the result is an empty string when no
    ''' row matches, and Nothing if an exception is caught.
    ''' </summary>
    Private Function GetAppPartfolio(ByVal MastId As Integer, ByVal foliid As Integer) As String
        Dim APP_Pfolio As [String] = ""
        Try
            If auth_ledgerds IsNot Nothing Then
                If auth_ledgerds.Tables("ShareLedgerFolio") IsNot Nothing Then
                    If auth_ledgerds.Tables("ShareLedgerFolio").Rows.Count > 0 Then
                        Dim rows As DataRow() = auth_ledgerds.Tables("ShareLedgerFolio").[Select]("Mast_id=" & MastId & " and Folio_id=" & foliid)
                        For index As Integer = 0 To rows.Length - 1
                            APP_Pfolio = FnX(rows(index)("App_Pfolio"), "S")
                        Next
                    End If
                End If
            End If
            Return APP_Pfolio
        Catch ex As Exception

        End Try
    End Function

    ''' <summary>
    ''' Returns Link_Folio of the last matching ledger row, "" when none matches; the last row wins
    ''' because the loop overwrites on every match.
    ''' </summary>
    Private Function getprinthtmpshr_link(ByVal MastId As Integer, ByVal foliid As Integer) As String
        Dim strtmpLink As [String] = ""
        Dim rows As DataRow()

        Try
            If auth_ledgerds IsNot Nothing Then
                If auth_ledgerds.Tables("ShareLedgerFolio") IsNot Nothing Then
                    If auth_ledgerds.Tables("ShareLedgerFolio").Rows.Count > 0 Then
                        rows = auth_ledgerds.Tables("ShareLedgerFolio").[Select]("Mast_id=" & MastId & " and Folio_id=" & foliid)
                        For index As Integer = 0 To rows.Length - 1
                            strtmpLink = FnX(rows(index)("Link_Folio"), "S")

                        Next
                    End If
                End If
            End If
            Return strtmpLink
        Catch ex As Exception

        End Try
    End Function

    ''' <summary>
    ''' Same pattern as getprinthtmpshr_link, reading LinkCertino.
    ''' </summary>
    Private Function getprinthtmpshr_cerlink(ByVal MastId As Integer, ByVal foliid As Integer) As String
        Dim strcerti As String = ""
        Dim rows As DataRow()

        Try
            If auth_ledgerds IsNot Nothing Then
                If auth_ledgerds.Tables("ShareLedgerFolio") IsNot Nothing Then
                    If auth_ledgerds.Tables("ShareLedgerFolio").Rows.Count > 0 Then
                        rows = auth_ledgerds.Tables("ShareLedgerFolio").[Select]("Mast_id=" & MastId & " and Folio_id=" & foliid)
                        For index As Integer = 0 To rows.Length - 1
                            strcerti = FnX(rows(index)("LinkCertino"), "S")
                        Next
                    End If
                End If
            End If
            Return strcerti
        Catch ex As Exception

        End Try
    End Function
    ''' <summary>
    ''' Reads AuthorisedShare as a number through FnX "N" and returns it as text, e.g. 5000 becomes
    ''' "5000"; the result is "" when no ledger row matches.
    ''' </summary>
    Private Function GetShareAmount_Authorised(ByVal MastId As Integer, ByVal foliid As Integer) As String
        Dim authorisedsha As String = ""
        Dim rows As DataRow()
        Try
            If auth_ledgerds IsNot Nothing Then
                If auth_ledgerds.Tables("ShareLedgerFolio") IsNot Nothing Then
                    If auth_ledgerds.Tables("ShareLedgerFolio").Rows.Count > 0 Then
                        rows = auth_ledgerds.Tables("ShareLedgerFolio").[Select]("Mast_id=" & MastId & " and Folio_id=" & foliid)
                        For index As Integer = 0 To rows.Length - 1
                            authorisedsha = FnX(rows(index)("AuthorisedShare"), "N").ToString()
                        Next
                    End If
                End If

            End If
            Return authorisedsha
        Catch ex As Exception

        End Try
    End Function

#End Region
#Region "getAppadressandname"


    ''' <summary>
    ''' Despite its name, reads only ApplicantName from the first row with a matching ApplicantId;
    ''' the result is Nothing when the table is missing or empty, or no row matches.
    ''' </summary>
    Private Function getAppadressandname(ByVal appid As Integer) As String
        Dim applicantnameandaddress As String
        If applicantmasds IsNot Nothing Then
            If applicantmasds.Tables("tbl_applicantid") IsNot Nothing Then
                If applicantmasds.Tables("tbl_applicantid").Rows.Count > 0 Then
                    Dim rows As DataRow() = applicantmasds.Tables("tbl_applicantid").[Select]("ApplicantId=" & appid)
                    If rows.Length > 0 Then
                        applicantnameandaddress = FnX(rows(0)("ApplicantName"), "S")
                    End If
                End If
            End If
        End If
        Return applicantnameandaddress
    End Function



#End Region

    ''' <summary>
    ''' Walks every Issued_Capital_Master row and keeps the last Auth_Cap_Mast_id; the result is
    ''' Nothing when the table is missing or empty.
    ''' </summary>
    Public Function FillFormCtrlBt_masterid() As Object
        Dim flgvall As Object
        If ds_issuedcap IsNot Nothing Then
            If ds_issuedcap.Tables("Issued_Capital_Master") IsNot Nothing Then
                For Each bvDt As DataRow In ds_issuedcap.Tables("Issued_Capital_Master").Rows
                    flgvall = FnX(bvDt("Auth_Cap_Mast_id"), "N")
                Next

            End If
        End If
        Return flgvall
    End Function

#Region "write a functionality for changeing the number to words"
    ''' <summary>
    ''' The Integer is boxed to Object because ConverttoString takes an Object.
    ''' </summary>
    Public Function chngewword(ByVal fig As Integer) As String
        Dim conurr As New numbertextconverter
        Dim meg As Object = fig
        Dim ret As String = conurr.ConverttoString(meg)
        Return ret
    End Function


    ''' <summary>
    ''' Same as chngewword, but uses the converter's variant without the rupees wording, which the
    ''' Authshare field needs.
    ''' </summary>
    Public Function chngewwordwithoutRuppees(ByVal fig As Integer) As String
        Dim conurr As New numbertextconverter
        Dim meg As Object = fig
        Dim ret As String = conurr.ConverttoStringwithoutRuppes(meg)
        Return ret
    End Function


#End Region

End Class
