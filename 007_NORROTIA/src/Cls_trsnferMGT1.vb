Imports Net.Sgoliver.NRtfTree.Core
Imports System.IO
Imports System.Collections

''' <summary>
''' Each instance loads its report data once, in the constructor, and ReplaceRptInFrm then fills a
''' template from that data together with the member name and folio number stored here.
''' </summary>
Public Class Cls_trsnferMGT1
    Dim tagTable As New Hashtable()
    ''' <summary>
    ''' Folder the RTF templates are read from; it is public, so a caller can change it before
    ''' calling ReplaceRptInFrm.
    ''' </summary>
    Public rtfpath As String = Application.StartupPath + Convert.ToString("\Reports\")
    Dim replaceTags As String = ""
    Public outputpath As String = ""
    ''' <summary>
    ''' Working folder for both the temporary copy of the template and the finished form, so the
    ''' path returned by ReplaceRptInFrm always points here.
    ''' </summary>
    Dim reportFolder As String = Application.StartupPath + Convert.ToString("\DataFiles\Report\")
    Dim rtfTree As RtfTree
    ''' <summary>
    ''' Set by LoadReportData; the fill step reads only the first row of its "tblHolderDetails"
    ''' table.
    ''' </summary>
    Dim reportData As DataSet
    Dim transferBll As W23ACBLL.Transfershare_BLL
    Private loadResult As Integer
    Private sessionGuid As String
    Private authorityId As Integer
    Private memberNo As Integer
    Private distinctiveFrom As Integer
    Private distinctiveTo As Integer
    Private folioNumber As Integer
    Private memberName As String
    ''' <summary>
    ''' The arguments are stored in fields before the data is loaded, because LoadReportData reads
    ''' them from the fields rather than from parameters.
    ''' </summary>
    Public Sub New(ByVal authId As Integer, ByVal MemberId As Integer, ByVal disfrom As Integer, ByVal disto As Integer, ByVal foliNo As Integer, ByVal memNae As String)
        Dim createdDir As System.IO.DirectoryInfo
        sessionGuid = System.Guid.NewGuid().ToString()
        ' create report folder
        authorityId = authId
        memberNo = MemberId
        distinctiveFrom = disfrom
        distinctiveTo = disto
        folioNumber = foliNo
        memberName = memNae
        ' A failure to create the folder is swallowed here, so a later copy into it fails inside
        ' ReplaceRptInFrm's own error handling instead.
        If Directory.Exists(reportFolder) = False Then
            Try
                createdDir = Directory.CreateDirectory(reportFolder)
            Catch ex As Exception
            End Try
        End If
        ' Runs last, so authorityId, memberNo and the distinctive range are already set when the
        ' query reads them.
        LoadReportData()
    End Sub
    Private Sub LoadReportData()
        ' A new business object is made for the load and released right after it, so the instance
        ' keeps only the returned DataSet.
        transferBll = New W23ACBLL.Transfershare_BLL
        ' The upper distinctive number is passed as a string and the lower one as an Integer;
        ' folioNumber and memberName are not sent and are used only when the fields are filled.
        reportData = transferBll.GetformdataReport(authorityId, memberNo, distinctiveFrom, Convert.ToString(distinctiveTo), A.dy.vvs)
        transferBll = Nothing

    End Sub

    ''' <summary>
    ''' Replace content menagement control Content in the RTF file 
    ''' </summary>
    ''' <param name="Templatefilename">Source RTF Report file Name</param>
    ''' <param name="FName">Destination RTF Report file Name</param>
    Public Function ReplaceRptInFrm(ByVal Templatefilename As String, ByVal FName As String) As String
        Dim outputTree As RtfTree
        ' When the template is missing, the user gets an error box, yet the function still returns
        ' the output path.
        If File.Exists(rtfpath & Convert.ToString("\") & Templatefilename) Then
            Try
                ' The template is copied under a new GUID name with a .txt extension, so the
                ' template file itself is never loaded or changed.
                Dim tempFileName As String = System.Guid.NewGuid().ToString() & ".txt"
                Dim tempFilePath As String = reportFolder & Convert.ToString("\") & tempFileName
                Dim outputFilePath As String = reportFolder & Convert.ToString("\") & FName
                ''Copy the contents of Template to new File with new file name 
                If File.Exists(tempFilePath) Then ''if new file name exist already than delete 
                    Try
                        File.Delete(reportFolder & Convert.ToString("\") & tempFileName)
                    Catch ex As Exception
                    End Try
                End If
                ' The overwrite flag is true, so a leftover file with the same temporary name does
                ' not stop the copy.
                File.Copy(rtfpath + Convert.ToString("\") + Templatefilename, tempFilePath, True)
                If File.Exists(tempFilePath) Then
                    ' Any earlier form with the same FName is deleted before the new one is saved;
                    ' a failed delete is ignored and the save is still tried.
                    If File.Exists(outputFilePath) Then
                        Try
                            File.Delete(outputFilePath)
                        Catch ex As Exception
                        End Try
                    End If
                    Try
                        Me.rtfTree = New RtfTree()
                        Dim loadCode As Integer = Me.rtfTree.LoadRtfFile(tempFilePath)
                    Catch ex As Exception
                        Throw
                    Finally
                        Try
                            File.Delete(tempFilePath)
                        Catch ex2 As Exception
                        End Try
                    End Try
                    Dim fieldInfo As Hashtable = New Hashtable()
                    Try
                        Dim cellTypeA As Integer = A.fd.vxf
                        Dim cellTypeB As Integer = A.fd.wam
                        Dim cellTypeC As Integer = A.fd.wat
                        ' Walks every field node matched by "//field"; each field has its own Try,
                        ' so an error on one field does not stop the others.
                        For Each field As RtfTreeNode In Me.rtfTree.RootNode.SelectNodes(Convert.ToString("//field"))
                            Try
                                fieldInfo = A.ec.wnt(field)
                                ' A field is filled only when it has a non-empty field name and a
                                ' tag; every other field stays as it was in the template.
                                If Not fieldInfo(String1.fieldName).ToString() = "" And Not fieldInfo(String1.tagName) Is Nothing Then
                                    ' The tag name chooses the value: FromList takes FirstName
                                    ' from the first holder row, FromName takes memberName,
                                    ' FromFolio takes the folio number, and ToList takes LastName
                                    ' from the first holder row.
                                    If fieldInfo(String1.tagName).Name = "FromList" Then
                                        ' When there are no holder rows, the field is left
                                        ' untouched rather than blanked.
                                        If reportData.Tables("tblHolderDetails").Rows.Count > 0 Then
                                            If A.ea.vxv(reportData.Tables("tblHolderDetails").Rows(0)("FirstName"), "").ToString().Trim().Length > 0 Then
                                                ' FirstName passes through
                                                ' WebControlCS.UtilHelper.publicReplace before it is
                                                ' inserted, while the ToList branch inserts LastName
                                                ' unchanged.
                                                A.ec.vzg(DirectCast(fieldInfo(String1.dfHtmlDataString), RtfTreeNode), WebControlCS.UtilHelper.publicReplace(A.ea.vxv(reportData.Tables("tblHolderDetails").Rows(0)("FirstName"), "")))
                                            Else
                                                A.ec.vzg(DirectCast(fieldInfo(String1.dfHtmlDataString), RtfTreeNode), Convert.ToString(""))
                                            End If
                                            A.ec.vzg(DirectCast(fieldInfo(String1.dfHtmlDataString), RtfTreeNode), Convert.ToString(""))
                                        End If
                                    ElseIf fieldInfo(String1.tagName).Name = "FromName" Then
                                        If A.ea.vxv(memberName, "").ToString().Trim().Length > 0 Then
                                            A.ec.vzg(DirectCast(fieldInfo(String1.dfHtmlDataString), RtfTreeNode), memberName)
                                        Else
                                            A.ec.vzg(DirectCast(fieldInfo(String1.dfHtmlDataString), RtfTreeNode), Convert.ToString(""))
                                        End If
                                    ElseIf fieldInfo(String1.tagName).Name = "FromFolio" Then
                                        If A.ea.vxv(folioNumber, "0").ToString().Trim().Length > 0 Then
                                            ' folioNumber is an Integer, so a folio of 1042 is
                                            ' written as the text "1042".
                                            A.ec.vzg(DirectCast(fieldInfo(String1.dfHtmlDataString), RtfTreeNode), Convert.ToString(folioNumber))
                                        Else
                                            A.ec.vzg(DirectCast(fieldInfo(String1.dfHtmlDataString), RtfTreeNode), Convert.ToString(""))
                                        End If
                                    ElseIf fieldInfo(String1.tagName).Name = "ToList" Then

                                        ' As with FromList, the field is filled only when the
                                        ' holder table has at least one row.
                                        If reportData.Tables("tblHolderDetails").Rows.Count > 0 Then
                                            If A.ea.vxv(reportData.Tables("tblHolderDetails").Rows(0)("LastName"), "").ToString().Trim().Length > 0 Then
                                                A.ec.vzg(DirectCast(fieldInfo(String1.dfHtmlDataString), RtfTreeNode), CStr(A.ea.vxv(reportData.Tables("tblHolderDetails").Rows(0)("LastName"), "")))
                                            Else
                                                A.ec.vzg(DirectCast(fieldInfo(String1.dfHtmlDataString), RtfTreeNode), Convert.ToString(""))
                                            End If
                                            A.ec.vzg(DirectCast(fieldInfo(String1.dfHtmlDataString), RtfTreeNode), Convert.ToString(""))
                                        End If

                                    End If
                                End If
                            Catch ex As Exception
                            End Try
                        Next

                        A.ec.vzh(outputTree, Me.rtfTree)
                        A.ec.vzg(outputTree)
                        Try
                            Try
                                ' The form is saved as FName in reportFolder, the same path the
                                ' function returns; a failed save is swallowed by both handlers.
                                outputTree.SaveRtf(reportFolder + "\" & FName)
                            Catch ex2 As Exception
                            End Try
                        Catch ex As Exception
                        End Try

                    Catch ex As Exception
                    End Try

                End If
            Catch ex As Exception
            End Try
        Else
            MessageBox.Show(Convert.ToString("There is no template form File "), A.dy.vvc, MessageBoxButtons.OK, MessageBoxIcon.Error)
        End If
        ' The path is returned in every case, including a missing template or a failed save, so
        ' the file it names may not exist on disk.
        Return reportFolder & Convert.ToString("\") & FName
    End Function
End Class
