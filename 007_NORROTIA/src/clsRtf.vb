Option Strict Off
Option Explicit On
Public Class ClsRtf
    Private _HT As New Hashtable
    ''' <summary>
    ''' Folder that holds the original templates; every method except AddValueWithCtrl builds its
    ''' input path by appending a backslash and a file name to this value.
    ''' </summary>
    Public rtfpath As String = Application.StartupPath & "\WordForm\"
    Private rtffile As String = ""
    Public outputpath As String = ""
    ''' <summary>
    ''' Working folder under the startup path where template copies and the filled-in report from
    ''' LoadRptInFrm are written (FormR, where the affidavit screen opens the report).
    ''' </summary>
    Private rtfsessionpath As String = Application.StartupPath & "\FormR\"
    ''' <summary>
    ''' Tree shared by ReadFileForFormReport, LoadRptInFrm and AddValueWithCtrl; each of them
    ''' replaces it with a freshly loaded document before walking its control nodes.
    ''' </summary>
    Private mRtfTree As Net.Sgoliver.NRtfTree.Core.RtfTree
    Private dsMytable As DataSet
    Dim _XMLdata_BLL As W23ACBLL.XMLdata_BLL
    Dim IND As W23ACBLL.FormADT1_BLL
    Dim ds As DataSet
    Private dst As DataSet
    Private PhysicalPath As String = ""

    ''' <summary>
    ''' Makes sure the working folder exists before any copy is made into it; a failure to create it
    ''' is swallowed, so the later copies fail instead and return nothing.
    ''' </summary>
    Public Sub New()
        If Not System.IO.Directory.Exists(rtfsessionpath) Then
            Try
                Dim objDirectoryInfo As System.IO.DirectoryInfo = System.IO.Directory.CreateDirectory(rtfsessionpath)
            Catch ex As Exception

            End Try
        End If
    End Sub
    ''' <summary>
    ''' Returns the template's field list keyed as "name;value" with empty values, rebuilt from
    ''' scratch on each call. The template is copied into the working folder under a new GUID name
    ''' and the copy is parsed, so the original is never opened and separate calls never share a
    ''' copy.
    ''' </summary>
    Public Function GetBookMarklist(ByVal Templatefilename As String) As Hashtable
        _HT = New Hashtable
        If Not System.IO.Directory.Exists(rtfpath) Then
            MessageBox.Show("Template Folder Doesn't Exit**ERR449", "Registration", MessageBoxButtons.OK, MessageBoxIcon.Information)
        Else
            If System.IO.File.Exists(rtfpath & "\" & Templatefilename) Then
                Dim guid As String
                Try
                    guid = System.Guid.NewGuid.ToString & ".rtf"
                    'Copy Template FIles IN Temp Folder
                    If System.IO.File.Exists(rtfsessionpath & "\" & guid) Then
                        Try
                            System.IO.File.Delete(rtfpath & "\" & guid)
                        Catch ex As Exception

                        End Try
                    End If
                    ' Overwrite is False, so an existing target throws; the outer Catch then
                    ' returns whatever _HT holds, which is empty at this point.
                    System.IO.File.Copy(rtfpath & "\" & Templatefilename, rtfsessionpath & "\" & guid, False)

                    If System.IO.File.Exists(rtfsessionpath & "\" & guid) Then
                        ReadFile(guid)
                    End If
                Catch ex As Exception
                    MessageBox.Show(ex.Message, "Registration", MessageBoxButtons.OK, MessageBoxIcon.Information)
                Finally
                    Try
                        If guid IsNot Nothing AndAlso System.IO.File.Exists(rtfsessionpath & "\" & guid) Then
                            System.IO.File.Delete(rtfsessionpath & "\" & guid)
                        End If
                    Catch ex As Exception
                    End Try
                End Try

            Else
                MessageBox.Show("Template Folder Doesn't Exit**ERR449", "Registration", MessageBoxButtons.OK, MessageBoxIcon.Information)
            End If
        End If
        Return _HT
    End Function
    ''' <summary>
    ''' Fills the shared _HT from the control nodes of a copied template. A load error is passed to the
    ''' caller; any parse error is swallowed, leaving _HT with whatever was added before the failure.
    ''' </summary>
    Private Function ReadFile(ByVal Filename As String) As Boolean
        Dim rtfTree As New Net.Sgoliver.NRtfTree.Core.RtfTree
        Dim ReturnVal As Boolean = False
        Dim hashtype As New Hashtable
        Dim hashname As New Hashtable
        Try
            Dim report As Integer = rtfTree.LoadRtfFile(rtfsessionpath & "\" & Filename)
        Catch ex As Exception
            ReturnVal = False
            Throw
        End Try

        Try
            ' Sequence counter for shading markers: a node whose property string is exactly
            ' "shd=1" is skipped and the counter moves to 2, so only a later "shd=2" is skipped
            ' next. A later node still carrying "shd=1" no longer matches and is listed.
            Dim value As Integer = 1
            For Each objnode As Net.Sgoliver.NRtfTree.Core.RtfTreeNode In rtfTree.RootNode.SelectNodes("control")
                Try
                    Dim myarrylist As ArrayList = WebControlCS.RtfUtils.getControldetails(objnode)
                    Dim i As Integer
                    ' Nodes with empty first detail text or no second detail are not treated as
                    ' fields.
                    If myarrylist(0).ToString() = "" Or myarrylist(1) Is Nothing Then
                        Continue For
                    End If
                    i = 1
                    ' Counts how often each entry-4 object appears: the first sighting stores 1
                    ' and the third leaves 3.
                    If hashtype(myarrylist(4)) Is Nothing Then
                        hashtype.Add(myarrylist(4), 1)
                        i = hashtype(myarrylist(4))
                    Else
                        i = hashtype(myarrylist(4))
                        hashtype(myarrylist(4)) = i + 1
                        i = hashtype(myarrylist(4))
                    End If
                    If Not hashname.Contains(WebControlCS.RtfUtils.GotValue(myarrylist(2)).Trim) Then
                        If myarrylist(3).PropertiesStr = "shd=" & value.ToString Then
                            value = value + 1
                        Else
                            ' Hashtable.Add throws on a duplicate key; the per-node Catch absorbs
                            ' it, so only the first field with a given name;value pair is kept.
                            _HT.Add(WebControlCS.RtfUtils.GotValue(myarrylist(2)).Trim & ";" & WebControlCS.RtfUtils.GotValue(myarrylist(4)).Trim, "")
                            hashname.Add(WebControlCS.RtfUtils.GotValue(myarrylist(2)).Trim, Nothing)
                        End If
                    End If
                Catch ex As Exception
                End Try
            Next
        Catch ex As Exception
        End Try
        Try
            rtfTree = Nothing
        Catch ex As Exception
        End Try
        Return ReturnVal
    End Function

    ''' <summary>
    ''' Does the same collection into _HT from the template named by rtffile in the template folder,
    ''' then formats the tree and writes it to the Output folder as Filename plus ".rtf".
    ''' </summary>
    Private Function ReadFileForFormReport(Optional ByVal Filename As String = "") As Boolean
        Dim st As Net.Sgoliver.NRtfTree.Core.RtfTree
        Dim ReturnVal As Boolean = False
        Dim hashtype As New Hashtable


        Try
            mRtfTree = New Net.Sgoliver.NRtfTree.Core.RtfTree
            Dim report As Integer = mRtfTree.LoadRtfFile(rtfpath & "\" & rtffile)
        Catch ex As Exception
            ReturnVal = False
        End Try

        Try
            Dim value As Integer = 1
            For Each objnode As Net.Sgoliver.NRtfTree.Core.RtfTreeNode In mRtfTree.RootNode.SelectNodes("control")
                Try
                    Dim myarrylist As ArrayList = WebControlCS.RtfUtils.getControldetails(objnode)
                    Dim i As Integer
                    If myarrylist(0).ToString() = "" Or myarrylist(1) Is Nothing Then
                        Continue For
                    End If
                    i = 1
                    If hashtype(myarrylist(4)) Is Nothing Then
                        hashtype.Add(myarrylist(4), 1)
                        i = hashtype(myarrylist(4))
                    Else
                        i = hashtype(myarrylist(4))
                        hashtype(myarrylist(4)) = i + 1
                        i = hashtype(myarrylist(4))
                    End If
                    If Not _HT.Contains(WebControlCS.RtfUtils.GotValue(myarrylist(2)).Trim) Then
                        If myarrylist(3).PropertiesStr = "shd=" & value.ToString Then
                            value = value + 1
                        Else
                            _HT.Add(WebControlCS.RtfUtils.GotValue(myarrylist(2)).Trim & ";" & WebControlCS.RtfUtils.GotValue(myarrylist(4)).Trim, "")
                        End If
                    End If
                Catch ex As Exception
                End Try
            Next
            WebControlCS.RtfUtils.FormatRTFdoc(st, mRtfTree)
            Try
                Try
                    st.SaveRtf(Application.StartupPath & "\Output\" & Filename & ".rtf")
                Catch ex As Exception
                    ' A failed save is reported to the user here; the outer Catch only sees errors
                    ' not caught by this one.
                    MessageBox.Show("Unable to save the report")
                End Try
            Catch ex As Exception
                MsgBox(ex.Message)
            End Try
        Catch ex As Exception
        End Try
        Return ReturnVal
    End Function
    ''' <summary>
    ''' Builds a blank report: it copies the template into the working folder, marks every field in
    ''' the shd=1, shd=2, … sequence with the upper-cased not-applicable label, and saves the result
    ''' in the working folder as FName. That saved file is the kind of input AddValueWithCtrl
    ''' expects.
    ''' </summary>
    Public Function LoadRptInFrm(ByVal Templatefilename As String, ByVal FName As String) As Boolean
        Dim ReturnVal As Boolean = False
        If System.IO.File.Exists(rtfpath & "\" & Templatefilename) Then
            Dim guid As String
            Try
                guid = System.Guid.NewGuid.ToString & ".rtf"
                If System.IO.File.Exists(rtfsessionpath & "\" & guid) Then
                    Try
                        System.IO.File.Delete(rtfsessionpath & "\" & guid)
                    Catch ex As Exception

                    End Try
                End If
                System.IO.File.Copy(rtfpath & "\" & Templatefilename, rtfsessionpath & "\" & guid, False)

                If System.IO.File.Exists(rtfsessionpath & "\" & guid) Then
                    ' Any earlier report with the same name is removed first so the save writes a
                    ' fresh file.
                    If System.IO.File.Exists(rtfsessionpath & "\" & FName) Then
                        Try
                            System.IO.File.Delete(rtfsessionpath & "\" & FName)
                        Catch ex As Exception
                        End Try
                    End If
                    Try
                        mRtfTree = New Net.Sgoliver.NRtfTree.Core.RtfTree
                        Dim report As Integer = mRtfTree.LoadRtfFile(rtfsessionpath & "\" & guid)
                    Catch ex As Exception
                        ReturnVal = False
                    End Try

                    Try
                        Dim value As Integer = 1
                        For Each objnode As Net.Sgoliver.NRtfTree.Core.RtfTreeNode In mRtfTree.RootNode.SelectNodes("control")
                            Try
                                Dim myarrylist As ArrayList = WebControlCS.RtfUtils.getControldetails(objnode)
                                If myarrylist(0).ToString() = "" Or myarrylist(1) Is Nothing Then
                                    Continue For
                                End If
                                ' Uses the same consecutive shading rule as ReadFile. With markers
                                ' shd=1, shd=3, shd=2 in document order, the first and third nodes
                                ' get the label and the shd=3 node is left untouched.
                                If myarrylist(3).PropertiesStr = "shd=" & value.ToString Then
                                    WebControlCS.RtfUtils.setControlValue(myarrylist(4), StrConv(Resources.WordLabel.strNA, VbStrConv.Uppercase))
                                    value = value + 1
                                End If
                            Catch ex As Exception
                            End Try
                        Next
                        ' FormatRTFdoc receives the loaded tree, and the saved document is read
                        ' back from st afterwards.
                        Dim st As Net.Sgoliver.NRtfTree.Core.RtfTree
                        WebControlCS.RtfUtils.FormatRTFdoc(st, mRtfTree)
                        Try
                            Try
                                ' Save errors are reported to the user and leave the result
                                ' False.
                                st.SaveRtf(rtfsessionpath & "\" & FName)
                                ReturnVal = True
                            Catch ex As Exception
                                MessageBox.Show("Unable to save the report")
                            End Try
                        Catch ex As Exception
                        End Try
                    Catch ex As Exception
                    End Try
                    Try
                        System.IO.File.Delete(rtfsessionpath & "\" & guid)
                    Catch ex As Exception
                    End Try

                End If
            Catch ex As Exception
            End Try
        Else
            MessageBox.Show("Template Folder Doesn't Exit**ERR449", "Registration", MessageBoxButtons.OK, MessageBoxIcon.Information)
        End If
        Return ReturnVal
    End Function
    ''' <summary>
    ''' Fills a prepared document: FName and Savefilename are used as full paths, not joined to the
    ''' template or working folders. The _HT parameter hides the class field and maps a field name
    ''' to the value written into it.
    ''' </summary>
    Public Function AddValueWithCtrl(ByVal _HT As Hashtable, ByVal FName As String, ByVal Savefilename As String) As Boolean
        Dim ReturnVal As Boolean = False

        Try
            mRtfTree = New Net.Sgoliver.NRtfTree.Core.RtfTree
            Dim report As Integer = mRtfTree.LoadRtfFile(FName)
        Catch ex As Exception
            ReturnVal = False
            MsgBox(ex.Message)
            Return ReturnVal
        End Try

        Try
            Dim value As Integer = 1
            For Each objnode As Net.Sgoliver.NRtfTree.Core.RtfTreeNode In mRtfTree.RootNode.SelectNodes("control")
                Try
                    Dim myarrylist As ArrayList = WebControlCS.RtfUtils.getControldetails(objnode)
                    If myarrylist(0).ToString() = "" Or myarrylist(1) Is Nothing Then
                        Continue For
                    End If
                    ' The lookup key is the trimmed text of the node's third detail, so values
                    ' must be keyed by the bare field name, not the "name;value" form
                    ' GetBookMarklist produces.
                    If _HT.Contains(WebControlCS.RtfUtils.GotValue(myarrylist(2)).Trim) Then
                        WebControlCS.RtfUtils.setControlValue(myarrylist(4), _HT(WebControlCS.RtfUtils.GotValue(myarrylist(2)).Trim))
                    End If
                Catch ex As Exception
                End Try
            Next

            Dim st As Net.Sgoliver.NRtfTree.Core.RtfTree
            WebControlCS.RtfUtils.FormatRTFdoc(st, mRtfTree)
            ' The second FormatRTFdoc call receives only st, which comes from the first call.
            WebControlCS.RtfUtils.FormatRTFdoc(st)
            Try
                Try
                    st.SaveRtf(Savefilename)
                    ReturnVal = True
                Catch ex As Exception
                    Throw
                End Try
            Catch ex As Exception
                MsgBox(ex.Message)
            End Try
        Catch ex As Exception
        End Try
        Return ReturnVal
    End Function

    ''' <summary>
    ''' Looks up the first Role row whose START_POSITION_BOX_NO equals startvalue and joins its role
    ''' number, name and designation with no separator. For startvalue 5, the filter is
    ''' "START_POSITION_BOX_NO = 5" and only rd(0) is used. A missing data set, a missing table or
    ''' no matching row yields an empty string.
    ''' </summary>
    Private Function getData(ByVal startvalue As Integer) As String
        Dim ValueData As String = ""
        If dst IsNot Nothing Then
            If dst.Tables(W23ACCom.TableName.Role) IsNot Nothing Then
                Dim rd As DataRow() = dst.Tables(W23ACCom.TableName.Role).Select("START_POSITION_BOX_NO = " & startvalue)
                If rd.Length > 0 Then
                    ValueData = EN.GetStringValue(rd(0).Item(W23ACCom.RoleField.RoleNo)) & EN.GetStringValue(rd(0).Item(W23ACCom.RoleField.RoleName)) & EN.GetStringValue(rd(0).Item(W23ACCom.RoleField.Designation))

                End If
            End If
        End If
        Return ValueData
    End Function

End Class
