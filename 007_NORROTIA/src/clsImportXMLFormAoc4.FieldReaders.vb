Imports W23ACEntity
Imports WebUtilCs
Imports System.Web
Imports WebControlCS

Partial Public Class ClsImportXMLFormAoc4

    ''' <summary>
    ''' Reads field values from the loaded XML form by taking the first element with a given tag and
    ''' decrypting its text, with one variant also dropping percent signs. It also finds which
    ''' numbered table in the dataset lists a tag in column 255, and loads the designation list into
    ''' its own dataset.
    ''' </summary>
    Private aaal As DataSet 'used to store dataset 
    Private aaam As DataSet 'used to store Designation Master datset

    Private Sub aaco()
        Dim clsDL As New W23ACBLL.DesignationMaster
        'getting Designation master dataset
        aaam = clsDL.GetDesigList
        clsDL = Nothing
    End Sub

    Private Function abfb(ByVal pTagName As String) As Integer
        Dim intRowNo As Integer = gintZeroNBR
        If Not aaal Is Nothing Then
            For Each objDT As DataTable In aaal.Tables
                Dim arrfound() As DataRow = Nothing
                'Extracting Datatable name matching with xml tagname
                If objDT.TableName <> gConstTblPartners Then
                    arrfound = objDT.Select("[255]='" & pTagName & "'")
                    If arrfound.Length > gConstZCInt Then
                        ' The matching table's name is the result, so it must be numeric for CInt.
                        intRowNo = CInt(objDT.TableName)
                        Exit For
                    End If
                End If
            Next
        End If
        ' Stays at the default constant when the dataset is missing or no table matches.
        Return intRowNo
    End Function

    Private Function aabu(ByVal pFieldName As String) As String
        Dim strFieldVal As String = ""
        Dim xmlNodeLst As Xml.XmlNodeList
        xmlNodeLst = aaay.GetElementsByTagName(pFieldName)
        If xmlNodeLst.Count > gConstZCInt Then
            strFieldVal = decryptAEP(xmlNodeLst.Item(gConstZCInt).InnerText)
        End If
        Return strFieldVal
    End Function

    Private Function aabv(ByVal pFieldName As String) As String
        Dim strFieldVal As String = ""
        Dim xmlNodeLst As Xml.XmlNodeList
        xmlNodeLst = aaay.GetElementsByTagName(pFieldName)
        If xmlNodeLst.Count > gConstZCInt Then
            ' For example, a decrypted "12.5%" is returned as "12.5".
            strFieldVal = decryptAEP(xmlNodeLst.Item(gConstZCInt).InnerText).Replace("%", "")
        End If
        Return strFieldVal
    End Function

End Class
