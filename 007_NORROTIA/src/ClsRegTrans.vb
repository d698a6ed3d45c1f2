Imports System.IO
Imports System.Data.SqlClient

Imports W23ACEntity
Imports W23ACBLL.CommonBLL
Imports W23ACBLL
Imports Microsoft.VisualBasic.FileIO
Imports BrasatiaException
Imports WebControlCS.UtilHelper
Imports Brasatia.Web.WebUtil23AC.BaseUtil23AC
Imports Net.Sgoliver.NRtfTree.Core
Imports Net.Sgoliver.NRtfTree.Util

''' <summary>
''' Builds a finished share-transfer document by copying an RTF template into the output folder and
''' filling its text nodes from datasets loaded when the object is constructed. Further lookups are
''' loaded on demand while the document is being filled.
''' </summary>
Public Class ClsRegTrans

    Dim MappingTable As New Hashtable()
    ''' <summary>
    ''' Templates are read from this folder, which sits under the application's startup directory;
    ''' ReplaceRptInFrm builds each template path by concatenating this value with a backslash and
    ''' the file name.
    ''' </summary>
    Public rtfpath As String = Windows.Forms.Application.StartupPath & "\RTFTemplate\"
    Dim Sourcerowdata As String = ""
    Public outputpath As String = ""
    ''' <summary>
    ''' Working folder that receives both the temporary template copy and the finished document; the
    ''' constructor creates it if it is missing.
    ''' </summary>
    Dim Sourcepath As String = System.Windows.Forms.Application.StartupPath & "\DestOutput\"
    ''' <summary>
    ''' Tree of the working copy, loaded in ReplaceRptInFrm and walked node by node during the
    ''' replacement loop.
    ''' </summary>
    Dim rtft As RtfTree
    ''' <summary>
    ''' Form data from Transfershare_BLL; its "Trntr" table supplies one row per repeated occurrence
    ''' of a row-based placeholder.
    ''' </summary>
    Dim ds As DataSet
    ''' <summary>
    ''' Its "XmlData" table is read only at row 0, for the company name and the folio holder's name
    ''' parts.
    ''' </summary>
    Dim dset As DataSet
    Dim oTrshr As Transfershare_BLL
    Dim masid As Integer
    Dim ixfilename As String = System.Guid.NewGuid().ToString()
    ''' <summary>
    ''' Applicant lookup data; the "XblRtfVw" table is searched by ID for names and titles.
    ''' </summary>
    Dim xdtset As DataSet
    Dim ex As BrasatiaException.BrasatiaException
    Dim app As ApplicantMas_BLL
    Dim soa As ShareLedgerFolio_BLL
    Dim aMas As AuthCapital_BLL
    ''' <summary>
    ''' Overwritten by every GetBeneficiaryData call, so it only ever holds the most recent
    ''' beneficiary's rows.
    ''' </summary>
    Dim dtht As DataSet
    ''' <summary>
    ''' Replaced on every GetSplitValue call; GetSplitValueByFolio reads whatever that call last
    ''' left here.
    ''' </summary>
    Dim dsplit As DataSet
    ''' <summary>
    ''' Authorised capital list, reloaded by every GetCapitalDesc call.
    ''' </summary>
    Dim ds1 As DataSet
    Dim dir As DataSet

    ''' <summary>
    ''' Any failure to create the output folder is swallowed. All three base datasets are then
    ''' loaded once, using the current cls.Act, so later data changes are not seen by this instance.
    ''' </summary>
    Public Sub New()

        If Not IO.Directory.Exists(Sourcepath) Then
            Try
                IO.Directory.CreateDirectory(Sourcepath)
            Catch ex As Exception
            End Try

        End If
        GETshrdetloc()
        getshrdet()
    End Sub

    ''' <summary>
    ''' Loads the applicant list into xdtset using a fresh exception holder, then drops both the
    ''' business object and the holder.
    ''' </summary>
    Private Sub getshrdet()
        ex = BrasatiaException.BrasatiaException.getNewObject
        app = New ApplicantMas_BLL()
        xdtset = app.GetDatalist(W23ACEntity.cls.Act, ex)
        app = Nothing
        ex = Nothing
    End Sub

    ''' <summary>
    ''' The XML business object is held as Object, so its GetDatalist call is bound at run time.
    ''' dset and ds are both filled here before any template can be processed.
    ''' </summary>
    Private Sub GETshrdetloc()
        '----- get dataset location --- 
        Dim OBJM As Object = New W23ACBLL.XMLdata_BLL
        dset = OBJM.GetDatalist(W23ACEntity.cls.Act)
        OBJM = Nothing
        '---full sharedetail grid add--
        oTrshr = New Transfershare_BLL
        ds = oTrshr.Getformdata(W23ACEntity.cls.Act)
        oTrshr = Nothing
    End Sub

    ''' <summary>
    ''' Copies the template, loads the copy, replaces each recognised field with data and saves the
    ''' result under FName in the output folder. Most failures are swallowed, and the output path is
    ''' returned whether or not a file was written.
    ''' </summary>
    Public Function ReplaceRptInFrm(Templatefilename As String, FName As String, place As String, dd As DateTimePicker, dirName As String, desg As String, cert As Integer) As String
        If IO.File.Exists(rtfpath & "\" & Templatefilename) Then
            Try
                ' A GUID file name gives each run its own working copy, so the template itself is
                ' never edited.
                Dim mytempfile As String = System.Guid.NewGuid().ToString() & ".rtf"

                If IO.File.Exists(Sourcepath & "\" & mytempfile) Then
                    Try
                        IO.File.Delete(Sourcepath & "\" & mytempfile)
                    Catch saveexp As Exception
                    End Try
                End If

                ' The copy overwrites any existing file, so the earlier delete only matters if
                ' that delete succeeds and the copy would otherwise fail.
                IO.File.Copy(rtfpath & "\" & Templatefilename, Sourcepath & "\" & mytempfile, True)
                '###################################################################################################
                If (IO.File.Exists(Sourcepath & "\" & mytempfile)) Then
                    ' Removing any previous output first means a document found under FName after
                    ' the run was written by this run.
                    If IO.File.Exists(Sourcepath & "\" & FName) Then
                        Try
                            IO.File.Delete(Sourcepath & "\" & FName)
                        Catch EX As Exception
                        End Try
                    End If

                    Dim rtf As RtfTree = Nothing
                    Try
                        ' The loaded tree is kept in the field rtft; a load failure is swallowed,
                        ' and the replacement steps below then run against that field.
                        rtft = New RtfTree()

                        Dim flag As Integer = rtft.LoadRtfFile((Sourcepath & "\" & mytempfile))
                    Catch exc As Exception

                    End Try

                    ' Each call passes the last row index of "Trntr", which is -1 when the table
                    ' is empty.
                    clsrtf.ReplaceString("$$DATE$$", rtft, ds.Tables("Trntr").Rows.Count - 1)
                    clsrtf.ReplaceString("$$CP$$", rtft, ds.Tables("Trntr").Rows.Count - 1)
                    clsrtf.ReplaceString("$$BN$$", rtft, ds.Tables("Trntr").Rows.Count - 1)

                    ' Counts occurrences per node key. The first occurrence of a key reads "Trntr"
                    ' row 0, the second row 1, and so on. With three rows, a fourth occurrence
                    ' asks for row 3, which throws; the inner catch swallows it and that node
                    ' keeps its text.
                    Dim ht As New Hashtable()
                    Try

                        Dim cnt As Integer = 0
                        Dim id As Integer = 0
                        Dim next_row0 As Integer = 0

                        ' Element 0 of each node's details is used as the counter key, element 3
                        ' as the field name and element 2 as the target handed to SetNodeText.
                        For Each textnode As RtfTreeNode In rtft.RootNode.SelectNodes("TEXT")
                            Try
                                Dim Nodetext = GETRTFTEXTNODEDETAILS(textnode)
                                ' `And` does not short-circuit, so both tests are evaluated. Nodes
                                ' with an empty key or no field name are skipped without touching
                                ' the counter.
                                If (Nodetext(0).ToString() <> "" And Nodetext(3) IsNot Nothing) Then
                                    Dim next_row As Integer = 0
                                    ' A repeated key is incremented and the new value is read
                                    ' back. A first-seen key is stored as 0, so row indexes start
                                    ' at zero.
                                    If ht(Nodetext(0)) IsNot Nothing Then
                                        next_row = CInt(ht(Nodetext(0)))
                                        ht(Nodetext(0)) = next_row + 1
                                        next_row = CInt(ht(Nodetext(0)))
                                    Else
                                        ht.Add(Nodetext(0), 0)
                                        next_row = CInt(ht(Nodetext(0)))
                                    End If

                                    If Nodetext(3).Trim() = "SNO" Then
                                        clsrtf.SetNodeText(Nodetext(2), cls.CompanyName)
                                        cnt += 1
                                    ElseIf Nodetext(3).Trim() = "Name" Then
                                        ' The company name always comes from the first "XmlData"
                                        ' row, whichever occurrence this is.
                                        clsrtf.SetNodeText(Nodetext(2), CStr(clsCrypto.Decrypt(dset.Tables("XmlData").Rows(0)("fld_CompanyName"), cls.EncKey)))
                                    ElseIf Nodetext(3).Trim() = "DateTime" Then
                                        clsrtf.SetNodeText(Nodetext(2), cls.GetCurrentDate())
                                    ElseIf Nodetext(3).Trim() = "FolioHolder" Then
                                        ' The four decrypted name parts are joined with ", " (the
                                        ' last with "," only) and upper-cased. Empty parts still
                                        ' leave their separators: "a", "", "b", "" gives "A, ,
                                        ' B,".
                                        clsrtf.SetNodeText(Nodetext(2), (clsCrypto.Decrypt(dset.Tables("XmlData").Rows(0)("fld_FirstName"), cls.EncKey) & ", " & clsCrypto.Decrypt(dset.Tables("XmlData").Rows(0)("fld_MiddleName"), cls.EncKey) & ", " & clsCrypto.Decrypt(dset.Tables("XmlData").Rows(0)("fld_LastName"), cls.EncKey) & "," & clsCrypto.Decrypt(dset.Tables("XmlData").Rows(0)("fld_Suffix"), cls.EncKey)).ToString().ToUpper())
                                    ElseIf Nodetext(3).Trim() = "SerialNo" Then
                                        ' The serial number is one-based: the first occurrence of
                                        ' a key prints "1" and the third prints "3".
                                        clsrtf.SetNodeText(Nodetext(2), CStr(next_row + 1))
                                    ElseIf Nodetext(3).Trim() = "Total" Then
                                        clsrtf.SetNodeText(Nodetext(2), CStr(ds.Tables("Trntr").Rows(next_row)("Total")))
                                    ElseIf Nodetext(3).Trim() = "TotalWithLetter" Then
                                        ' The decrypted amount is parsed as a Double. "0" or
                                        ' "0.00" leaves the field blank, and any other number is
                                        ' written out in words. Text that cannot be parsed throws
                                        ' and leaves this node unchanged.
                                        If CDbl(clsCrypto.Decrypt(ds.Tables("Trntr").Rows(next_row)("fld_Amount"), cls.EncKey).ToString().Trim()) <> 0 Then
                                            clsrtf.SetNodeText(Nodetext(2), CStr(WebControlCS.UtilHelper.AmountInWords(clsCrypto.Decrypt(ds.Tables("Trntr").Rows(next_row)("fld_Amount"), cls.EncKey))))
                                        Else
                                            clsrtf.SetNodeText(Nodetext(2), "")
                                        End If
                                    ElseIf Nodetext(3).Trim() = "TotalWithLetterFC" Then
                                        ' Same rule as above, applied to the foreign-currency
                                        ' amount column.
                                        If CDbl(clsCrypto.Decrypt(ds.Tables("Trntr").Rows(next_row)("fld_AmountFC"), cls.EncKey).ToString().Trim()) <> 0 Then
                                            clsrtf.SetNodeText(Nodetext(2), CStr(WebControlCS.UtilHelper.AmountInWords(clsCrypto.Decrypt(ds.Tables("Trntr").Rows(next_row)("fld_AmountFC"), cls.EncKey))))
                                        Else
                                            clsrtf.SetNodeText(Nodetext(2), "")
                                        End If
                                    ElseIf Nodetext(3).Trim() = "BeneficiryName" Then
                                        ' BeneficiaryId is used as stored, as the ID in the
                                        ' "XblRtfVw" lookup.
                                        clsrtf.SetNodeText(Nodetext(2), GetValueFromTable(CInt(ds.Tables("Trntr").Rows(next_row)("BeneficiaryId"))))
                                    ElseIf Nodetext(3).Trim() = "Beneficiry" Then
                                        ' Here BeneficiaryId is decrypted before it is converted
                                        ' and used for the holding lookup, unlike the neighbouring
                                        ' branches, which convert it as stored.
                                        clsrtf.SetNodeText(Nodetext(2), GetDataFromHolding(CInt(clsCrypto.Decrypt(ds.Tables("Trntr").Rows(next_row)("BeneficiaryId"), "ENC_KEY_PLACEHOLDER"))))
                                    ElseIf Nodetext(3).Trim() = "BeneficirySerialNoRange" Then
                                        clsrtf.SetNodeText(Nodetext(2), GetSplitValue(CInt(ds.Tables("Trntr").Rows(next_row)("BeneficiaryId"))))
                                    ElseIf Nodetext(3).Trim() = "CertificateNo" Then
                                        clsrtf.SetNodeText(Nodetext(2), CStr(ds.Tables("Trntr").Rows(next_row)("CertificateNo")))
                                    ElseIf Nodetext(3).Trim() = "BeneficirySerialNo" Then
                                        clsrtf.SetNodeText(Nodetext(2), CStr(ds.Tables("Trntr").Rows(next_row)("SerialNo")))
                                    ElseIf Nodetext(3).Trim() = "BeneficirySerialNo" Then
                                        clsrtf.SetNodeText(Nodetext(2), CStr(ds.Tables("Trntr").Rows(next_row)("SerialNo")))
                                    ElseIf Nodetext(3).Trim() = "BeneficiryFolioNo" Then
                                        clsrtf.SetNodeText(Nodetext(2), CStr(ds.Tables("Trntr").Rows(next_row)("FolioNo")))
                                    ElseIf Nodetext(3).Trim() = "DebentureNo" Then
                                        ' The split list is reloaded here so the lookup reads the
                                        ' current data.
                                        GetSplitData()
                                        clsrtf.SetNodeText(Nodetext(2), GetSplitValueByFolio(CInt(ds.Tables("Trntr").Rows(next_row)("fld_MasId")), CStr(ds.Tables("Trntr").Rows(next_row)("SerialNo")), CStr(ds.Tables("Trntr").Rows(next_row)("FolioNo"))))
                                    ElseIf Nodetext(3).Trim() = "AppliedMoney" Then
                                        clsrtf.SetNodeText(Nodetext(2), CStr(ds.Tables("Trntr").Rows(next_row)("AppliedMoney")))
                                    ElseIf Nodetext(3).Trim() = "ActorName" Then
                                        clsrtf.SetNodeText(Nodetext(2), GetValueFromTable(CInt(ds.Tables("Trntr").Rows(next_row)("ActorId"))))
                                    ElseIf Nodetext(3).Trim() = "ActorSerialNo" Then
                                        ' The actor's holding details come from the same master-id
                                        ' lookup that is used for beneficiaries.
                                        clsrtf.SetNodeText(Nodetext(2), GetDataFromHolding(CInt(ds.Tables("Trntr").Rows(next_row)("ActorId"))))
                                    ElseIf Nodetext(3).Trim() = "ActorDesc" Then
                                        clsrtf.SetNodeText(Nodetext(2), GetTitleFromTable(CInt(ds.Tables("Trntr").Rows(next_row)("ActorId"))))
                                    ElseIf Nodetext(3).Trim() = "ActorFolioNo" Then
                                        clsrtf.SetNodeText(Nodetext(2), GetSplitValue(CInt(ds.Tables("Trntr").Rows(next_row)("ActorId"))))
                                    ElseIf Nodetext(3).Trim() = "ConsiTotal" Then
                                        clsrtf.SetNodeText(Nodetext(2), CStr(ds.Tables("Trntr").Rows(next_row)("ConsiTotal")))
                                    ElseIf Nodetext(3).Trim() = "MFPerValue" Then
                                        ' Produces "amount,share type" from the authorised capital
                                        ' row whose id matches AuthCapId.
                                        clsrtf.SetNodeText(Nodetext(2), GetCapitalDesc(CInt(ds.Tables("Trntr").Rows(next_row)("AuthCapId"))))
                                    ElseIf Nodetext(3).Trim() = "ConsiTotalLTR" Then
                                        clsrtf.SetNodeText(Nodetext(2), CStr(ds.Tables("Trntr").Rows(next_row)("ConsiTotalLTR")))
                                    ElseIf Nodetext(3).Trim() = "PlaceOfExecution" Then
                                        ' Place, director and designation come from the caller,
                                        ' and a blank value leaves the field empty. A Nothing
                                        ' argument throws at Trim and is swallowed for that node.
                                        If place.Trim().Length > 0 Then
                                            clsrtf.SetNodeText(Nodetext(2), place)
                                        Else
                                            clsrtf.SetNodeText(Nodetext(2), "")
                                        End If
                                    ElseIf Nodetext(3).Trim() = "DateOfExecution" Then
                                        ' The execution date is used only when the picker is
                                        ' checked; CStr formats it with the current culture.
                                        If dd.Checked Then
                                            clsrtf.SetNodeText(Nodetext(2), CStr(dd.Value.Date))
                                        Else
                                            clsrtf.SetNodeText(Nodetext(2), "")
                                        End If
                                    ElseIf Nodetext(3).Trim() = "Director" Then
                                        If dirName.Trim().Length > 0 Then
                                            clsrtf.SetNodeText(Nodetext(2), dirName)
                                        Else
                                            clsrtf.SetNodeText(Nodetext(2), "")
                                        End If
                                    ElseIf Nodetext(3).Trim() = "Designation" Then
                                        If desg.Trim().Length > 0 Then
                                            clsrtf.SetNodeText(Nodetext(2), desg)
                                        Else
                                            clsrtf.SetNodeText(Nodetext(2), "")
                                        End If
                                    End If

                                End If


                            Catch ex As Exception

                            End Try
                        Next

                        clsrtf.RemoveTextFromDocument(rtf, rtft)

                        clsrtf.CleanDocument(rtf)

                        Try
                            Try
                                rtf.SaveRtf((Sourcepath & "\" & FName))
                            Catch saveexp As Exception
                            End Try
                        Catch exSave As Exception
                        End Try
                    Catch exRtfen As Exception

                    End Try
                    Try
                        IO.File.Delete(Sourcepath & "\" & mytempfile)
                    Catch delexp As Exception
                    End Try
                    '####################################################################################################

                End If
            Catch ex As Exception

            End Try
        Else
            ' The user is told the template is missing, but the method still returns the output
            ' path.
            Dim result As DialogResult = MessageBox.Show("RTF template not found", cls.AppTitle, MessageBoxButtons.OK, MessageBoxIcon.Error)

        End If
        ' The returned path may not exist if any step failed, so callers should check for the file
        ' before using it.
        Return (Sourcepath & "\" & FName)
    End Function

    '###################################################################################
#Region "Get Value from table Function "
    ''' <summary>
    ''' Returns the decrypted FieldValue of the first "XblRtfVw" row with that ID; FieldId 12 gives
    ''' the filter "ID=12". With no data or no match the result is Nothing.
    ''' </summary>
    Private Function GetValueFromTable(FieldId As Integer) As String
        Dim fieldvalue As String

        If xdtset IsNot Nothing Then
            If xdtset.Tables("XblRtfVw") IsNot Nothing Then
                If xdtset.Tables("XblRtfVw").Rows.Count > 0 Then
                    Dim dr() As DataRow = xdtset.Tables("XblRtfVw").Select("ID=" & FieldId)
                    If dr.Length > 0 Then
                        fieldvalue = clsCrypto.Decrypt(dr(0)("FieldValue"), cls.EncKey)
                    End If
                End If
            End If
        End If

        Return fieldvalue
    End Function

    ''' <summary>
    ''' Decrypts FieldName from the matching row and maps it to a salutation through getdirectorci.
    ''' Unknown codes give an empty string, and no match gives Nothing.
    ''' </summary>
    Private Function GetTitleFromTable(FieldId As Integer) As String
        Dim fieldvalue As String

        If xdtset IsNot Nothing Then
            If xdtset.Tables("XblRtfVw") IsNot Nothing Then
                If xdtset.Tables("XblRtfVw").Rows.Count > 0 Then
                    Dim dr() As DataRow = xdtset.Tables("XblRtfVw").Select("ID=" & FieldId)
                    If dr.Length > 0 Then
                        fieldvalue = getdirectorci(CStr(clsCrypto.Decrypt(dr(0)("FieldName"), cls.EncKey)))
                    End If
                End If
            End If
        End If

        Return fieldvalue
    End Function
#End Region

#Region "For Beneficiary "

    ''' <summary>
    ''' Reloads beneficiary data from the business layer on every call. Each row overwrites
    ''' fieldValue, so only the last row's serial, certificate, folio and holding numbers are
    ''' returned, joined as "s, c, f,h".
    ''' </summary>
    Private Function GetDataFromHolding(MasId As Integer) As String
        GetBeneficiaryData(MasId)
        Dim fieldValue As String = ""
        Dim dr As DataRow
        If (dtht IsNot Nothing) Then
            If (dtht.Tables("AppBeneficary_Info") IsNot Nothing) Then
                If (dtht.Tables("AppBeneficary_Info").Rows.Count > 0) Then
                    For Each dr In dtht.Tables("AppBeneficary_Info").Rows

                        fieldValue = clsCrypto.Decrypt(dr("fld_Direct_Serialno"), cls.EncKey) & ", " & clsCrypto.Decrypt(dr("fld_Direct_Inst_Certno"), cls.EncKey) & ", " & clsCrypto.Decrypt(dr("fld_Direct_FolioNo"), cls.EncKey) & "," & clsCrypto.Decrypt(dr("fld_Direct_HoldingNo"), cls.EncKey)

                    Next
                End If
            End If
        End If
        Return fieldValue
    End Function

    ''' <summary>
    ''' Replaces dtht with the rows for this master id under the current cls.Act, then releases the
    ''' business object and the exception holder.
    ''' </summary>
    Private Sub GetBeneficiaryData(MasId As Integer)

        ex = BrasatiaException.BrasatiaException.getNewObject()
        If Not dtht Is Nothing Then
            dtht = Nothing
        End If
        dtht = New DataSet()
        app = New ApplicantMas_BLL()
        dtht = app.GetDataListByMasterId(MasId, cls.Act, ex)

        If Not app Is Nothing Then
            app = Nothing
        End If

        If Not ex Is Nothing Then
            ex = Nothing
        End If
    End Sub
#End Region

#Region "Share split data"

    ''' <summary>
    ''' Reloads the whole split list on every call, which means one data fetch per placeholder. Of
    ''' the rows whose fld_MasId matches, the last one's decrypted serial range wins. No match
    ''' returns Nothing, and errors are swallowed.
    ''' </summary>
    Private Function GetSplitValue(SplitId As Integer) As String
        GetSplitData()
        Dim fieldvalue As String
        Dim dr() As DataRow
        Dim row As DataRow
        Try
            If dsplit IsNot Nothing Then
                If dsplit.Tables("ShareSplit") IsNot Nothing Then
                    If dsplit.Tables("ShareSplit").Rows.Count > 0 Then
                        dr = dsplit.Tables("ShareSplit").Select("fld_MasId=" & SplitId)
                        For Each row In dr
                            fieldvalue = CStr(clsCrypto.Decrypt(row("fld_SerialRange"), cls.EncKey))
                        Next
                    End If
                End If
            End If
        Catch exc As Exception
        End Try
        Return fieldvalue
    End Function

    ''' <summary>
    ''' dsplit is replaced by the current split list for cls.Act; GetSplitValueByFolio depends on
    ''' this having run.
    ''' </summary>
    Private Sub GetSplitData()
        ex = BrasatiaException.BrasatiaException.getNewObject()
        If Not dsplit Is Nothing Then
            dsplit = Nothing
        End If
        soa = New ShareLedgerFolio_BLL()
        dsplit = soa.GetDataListsplist(cls.Act, ex)
        If Not soa Is Nothing Then
            soa = Nothing
        End If
        If Not ex Is Nothing Then
            ex = Nothing
        End If
    End Sub

#End Region

#Region "Authorised capital data"

    ''' <summary>
    ''' ds1 is replaced by the authorised capital list for cls.Act; GetCapitalDesc calls this every
    ''' time.
    ''' </summary>
    Private Sub GetAuthCapitalData()
        ex = BrasatiaException.BrasatiaException.getNewObject()
        If Not ds1 Is Nothing Then
            ds1 = Nothing
        End If
        ds1 = New DataSet()
        aMas = New AuthCapital_BLL()
        ds1 = aMas.GetDataList(cls.Act, ex)
        If Not aMas Is Nothing Then
            aMas = Nothing
        End If
        If Not ex Is Nothing Then
            ex = Nothing
        End If
    End Sub

    ''' <summary>
    ''' Amount "100000" with a decrypted type of "1" gives "100000,Preference". A type that cannot
    ''' be converted to an integer throws to the caller's per-node catch.
    ''' </summary>
    Private Function GetCapitalDesc(CapitalId As Integer) As String
        GetAuthCapitalData()
        Dim dr() As DataRow
        Dim fieldvalue As String = ""
        If ds1 IsNot Nothing Then
            If ds1.Tables("AuthCapital") IsNot Nothing Then
                dr = ds1.Tables("AuthCapital").Select("fld_Id=" & CapitalId)
                If dr.Length > 0 Then
                    fieldvalue = clsCrypto.Decrypt(dr(0)("fld_Amount"), cls.EncKey) & "," & GetShareType(CInt(clsCrypto.Decrypt(dr(0)("fld_ShareType"), cls.EncKey)))
                End If
            End If
        End If
        Return fieldvalue
    End Function

    ''' <summary>
    ''' Maps 0, 1 and 2 to the three share types; any other value gives an empty string.
    ''' </summary>
    Private Function GetShareType(TypeId As Integer) As String
        Dim ShareType As String = ""
        Select Case TypeId
            Case 0
                ShareType = "Equity"
            Case 1
                ShareType = "Preference"
            Case 2
                ShareType = "Debenture"
        End Select
        Return ShareType
    End Function

#End Region

#Region "get Director Data "

    ''' <summary>
    ''' Reads row 0 of the "DirectorName" table, which therefore must contain at least one row. A
    ''' blank decrypted title returns an empty string, and any other title is mapped through
    ''' getdirectorci.
    ''' </summary>
    Private Function getdirectordata(Directorid As Integer) As String
        Dim dw As W23ACBLL.DirectorMaster
        Dim TitleValue As String = ""
        dw = New W23ACBLL.DirectorMaster()
        dir = dw.Getdetail(Directorid, cls.Act)

        dw = Nothing

        If (clsCrypto.Decrypt(dir.Tables("DirectorName").Rows(0)("fld_Title"), cls.EncKey)).ToString.Trim().Length > 0 Then
            TitleValue = getdirectorci(CStr(clsCrypto.Decrypt(dir.Tables("DirectorName").Rows(0)("fld_Title"), cls.EncKey)))
        Else
            TitleValue = ""
        End If
        Return TitleValue
    End Function

    ''' <summary>
    ''' Only the five listed codes are mapped to salutations; anything else, including an empty
    ''' code, gives an empty string.
    ''' </summary>
    Private Function getdirectorci(Ccode As String) As String
        Dim ConsType As String = ""
        Select Case Ccode
            Case "MR"
                ConsType = "Mr."
            Case "DR"
                ConsType = "Dr."
            Case "MRS"
                ConsType = "Mrs."
            Case "MS"
                ConsType = "Ms."
            Case "PROF"
                ConsType = "Prof."

        End Select
        Return ConsType
    End Function

#End Region

    ''' <summary>
    ''' Does not reload dsplit. It filters the cached split table on master id, serial number and
    ''' folio number, and returns the first match's decrypted distinctive number, or Nothing if
    ''' there is none.
    ''' </summary>
    Private Function GetSplitValueByFolio(SplitId As Integer, SerialNo As String, FolioNo As String) As String
        Dim fieldvalue As String
        If dsplit IsNot Nothing Then
            If dsplit.Tables("ShareSplit") IsNot Nothing Then
                If dsplit.Tables("ShareSplit").Rows.Count > 0 Then
                    Dim tbl As DataTable = dsplit.Tables("ShareSplit")
                    Dim dr() As DataRow
                    ' Single quotes are doubled so that a value such as A'1 becomes 'A''1' and
                    ' stays inside its filter literal.
                    dr = tbl.Select("fld_MasId=" & CStr(SplitId) & " AND fld_SerialNo='" & Replace(SerialNo, "'", "''") & "' AND fld_FolioNo='" & Replace(FolioNo, "'", "''") & "'")
                    If dr.Length > 0 Then
                        fieldvalue = CStr(clsCrypto.Decrypt(dr(0)("fld_DistinctiveNo"), cls.EncKey))
                    End If
                End If
            End If
        End If
        Return fieldvalue
    End Function

End Class
