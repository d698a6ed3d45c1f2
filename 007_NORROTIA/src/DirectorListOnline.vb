Imports HtmlAgilityPack
''' <summary>
''' Takes a company identifier at construction and, on StartProcessing, fetches its director list
''' from the portal and writes it into frmDirectorDIN.grd_DirRes.
''' </summary>
Public Class DirectorListOnline
    Dim httpRequestObj As ExecuteHttpRequest
    ''' <summary>
    ''' Concatenated as-is into the wp_no form field of the second request.
    ''' </summary>
    Dim strCIN As String

    Public Sub New(ByVal CIN As String)
        strCIN = CIN
    End Sub

    Public Sub StartProcessing()
        Try

            httpRequestObj = New ExecuteHttpRequest
            Dim strRespExistence As String
            ' The first POST seeds session cookies in httpRequestObj; its body is replaced by the
            ' next call's result.
            strRespExistence = httpRequestObj.GetResponse("http://www.mca.gov.in/DCAPortalWeb/cin/cinData.do", "POST", True, "", "")
            ' Reuses the same object so the cookies carry over, and sends the first response's
            ' final URL as Referer; an exception in either call ends processing with a message.
            strRespExistence = httpRequestObj.GetResponse("http://www.mca.gov.in/DCAPortalWeb/cin/viewCompMasterKeyMgmntData.do", "POST", False, httpRequestObj.PreviousUrl, "wp_type=LLP&wp_no=" & strCIN)
            FillDirectorData(strRespExistence)

        Catch ex As Exception
            MsgBox(ex.Message)
        End Try

    End Sub

    Private Sub FillDirectorData(ByVal strResponse As String)
        Dim objHtmlDoc As HtmlAgilityPack.HtmlDocument
        objHtmlDoc = New HtmlAgilityPack.HtmlDocument
        Try

            objHtmlDoc.LoadHtml(strResponse)
            Dim tblNode As HtmlAgilityPack.HtmlNode
            Dim tblNodeCollection As HtmlNodeCollection
            Dim i As Integer

            If IsNothing(frmDirectorDIN) = False Then
                frmDirectorDIN.grd_DirRes.Rows.Clear()
                ' Matches only tables that carry exactly these four attribute values; the director
                ' table is taken as the sixth such match (index 5).
                tblNodeCollection = objHtmlDoc.DocumentNode.SelectNodes("//table[@width='100%' and @border='0' and @cellpadding='0' and @cellspacing='0']")


                If tblNodeCollection IsNot Nothing AndAlso tblNodeCollection.Count > 5 Then

                    tblNode = tblNodeCollection.Item(5)

                    ' The row count comes from child 1: with 7 children, i runs 0, 2, 4, so three
                    ' rows are added.
                    For i = 0 To tblNode.ChildNodes(1).ChildNodes.Count - 3 Step 2
                        Dim intindex As Integer = frmDirectorDIN.grd_DirRes.Rows.Add

                        ' The data is laid out by column: child nodes 3, 5, ... 15 each hold one
                        ' grid column, and the second child of entry i holds that row's text.
                        frmDirectorDIN.grd_DirRes.Rows(frmDirectorDIN.grd_DirRes.Rows.Count - 1).Cells(0).Value = HTMLDecodeAndTrim(tblNode.ChildNodes(3).ChildNodes(i).ChildNodes(1).InnerText).Trim
                        frmDirectorDIN.grd_DirRes.Rows(frmDirectorDIN.grd_DirRes.Rows.Count - 1).Cells(1).Value = HTMLDecodeAndTrim(tblNode.ChildNodes(5).ChildNodes(i).ChildNodes(1).InnerText).Trim
                        frmDirectorDIN.grd_DirRes.Rows(frmDirectorDIN.grd_DirRes.Rows.Count - 1).Cells(2).Value = HTMLDecodeAndTrim(tblNode.ChildNodes(7).ChildNodes(i).ChildNodes(1).InnerText).Trim
                        frmDirectorDIN.grd_DirRes.Rows(frmDirectorDIN.grd_DirRes.Rows.Count - 1).Cells(3).Value = HTMLDecodeAndTrim(tblNode.ChildNodes(9).ChildNodes(i).ChildNodes(1).InnerText).Trim
                        ' Dates go through GetDateDouble so the column compares as numbers in
                        ' calendar order; an unparseable date becomes 0.
                        frmDirectorDIN.grd_DirRes.Rows(frmDirectorDIN.grd_DirRes.Rows.Count - 1).Cells(4).Value = GetDateDouble(HTMLDecodeAndTrim(tblNode.ChildNodes(11).ChildNodes(i).ChildNodes(1).InnerText).Trim)
                        frmDirectorDIN.grd_DirRes.Rows(frmDirectorDIN.grd_DirRes.Rows.Count - 1).Cells(5).Value = HTMLDecodeAndTrim(tblNode.ChildNodes(13).ChildNodes(i).ChildNodes(1).InnerText).Trim
                        frmDirectorDIN.grd_DirRes.Rows(frmDirectorDIN.grd_DirRes.Rows.Count - 1).Cells(6).Value = GetDateDouble(HTMLDecodeAndTrim(tblNode.ChildNodes(15).ChildNodes(i).ChildNodes(1).InnerText).Trim)
                    Next

                End If
                ' The form is shown even when too few tables matched and no rows were added.
                frmDirectorDIN.Show()
            End If


        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Turns a date string, parsed with the current culture, into the number yyyyMMdd, that is
    ''' year*10000 + month*100 + day; empty or unparseable input returns 0.
    ''' </summary>
    Private Function GetDateDouble(ByVal strDate As String) As Double
        GetDateDouble = 0

        Dim strSelectedDate As String
        Dim strDateFormat As String = "yyyyMMdd"
        Try
            Dim objDate As Date = Date.Parse(strDate)
            strSelectedDate = objDate.ToString(strDateFormat)
            ' Assigning the string relies on implicit String-to-Double conversion, which this file
            ' allows because it does not turn Option Strict on.
            GetDateDouble = strSelectedDate
        Catch ex As Exception

        End Try

    End Function

End Class
