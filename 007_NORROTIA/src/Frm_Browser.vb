Imports System.Windows.Forms
Imports System.Diagnostics
Imports Microsoft.VisualBasic
Imports W23ACcls
Imports mshtml

''' <summary>
''' On Load the form runs fill at once, so SendOption must be called before the form is shown,
''' because fill reads targetCIN and CINtyp.
''' </summary>
Public Class Frm_Browser
    Private Shared myval As Integer
    Private targetCIN As String
    Public Arr As New ArrayList
    Dim doc As mshtml.HTMLDocument

    Dim mytextbox As mshtml.HTMLInputElement
    Dim myanchor As mshtml.HTMLAnchorElement

    Dim w As frm_wait
    Dim pro As Process
    Dim htmlfile As String
    Dim docsa As Object

    Dim CINtyp As String

    Sub New()
        InitializeComponent()
    End Sub

    ''' <summary>
    ''' frmtype "DIR2" sends the scraped rows to form_MCA_UpdateDetails. Any other value just closes
    ''' this form after Arr is filled.
    ''' </summary>
    Public Sub SendOption(ByVal CompCIN As String, ByVal frmtype As String)
        SetFormStyle(Me)

        targetCIN = CompCIN
        CINtyp = frmtype

    End Sub


    Private Sub fill()
        w = New frm_wait
        w.Show()
        Try
        Try

            htmlfile = Environment.GetFolderPath(Environment.SpecialFolder.UserProfile)

            pro = New Process

            pro.StartInfo.FileName = htmlfile + "\cipre\EE5623.html"
            pro.StartInfo.WindowStyle = ProcessWindowStyle.Hidden
            Dim retval As Boolean = pro.Start

        Catch ex As Exception

        End Try
        Try

            ' docsa is an Object, so this and every later call on it are late-bound COM calls made
            ' at run time.
            docsa = CreateObject("InternetExplorer.Application")
            docsa.visible = False

        Catch ex As Exception
            MessageBox.Show(ex.Message)
            Me.Close()
            Exit Sub
        End Try

        Try
            With docsa
                .Navigate("https://www.evoting.gov.in/ep/evoting/e2eVoting.jsp")

                ' A readystate of 4 means the page is complete. DoEvents keeps the wait form
                ' painting while this loop polls.
                Do While (.Busy Or .readystate <> 4)
                    Application.DoEvents()

                Loop

            End With

        Catch ex As Exception
            MessageBox.Show(ex.Message)
            Me.Close()
            Exit Sub
        End Try

        ' If creating the browser or navigating failed above, fill has already returned before
        ' this line.
        doc = docsa.Document

        ' This takes the first element named "cin" on the page. If there is none, the value
        ' assignment below throws.
        mytextbox = CType(doc.getElementsByName("cin").item(, 0), HTMLInputElement)

        mytextbox.value = targetCIN

        myanchor = CType(doc.getElementById("getDirDetailsBtn"), HTMLAnchorElement)

        myanchor.click()

        ' The same wait as before is repeated after the click, so the table is read only once the
        ' browser is no longer busy.
        Do While docsa.Busy Or docsa.readystate <> 4
            Application.DoEvents()
        Loop

        ' Rows are appended to Arr, and fill does not clear it first.
        Call Fill_Arrr()

        If CINtyp = "DIR2" Then
            Call New_Arraylist()
        Else
            Me.Close()

        End If
        Finally
            w.Close()
            ' The process started at the top is ended only after the scrape and the grid fill have
            ' both run.
            Try
                pro.Kill()
            Catch ex As InvalidOperationException
            End Try
            If docsa IsNot Nothing Then docsa.Quit()
        End Try

    End Sub

    Private Sub Fill_Arrr()
        Try
            Dim v As Integer

            ' The directors are read from the fourth table element on the page (index 3).
            Dim tbl As HTMLTable = CType(doc.getElementsByTagName("table").Cast(Of Object)().ElementAt(3), HTMLTable)

            v = 0
            For Each neq As HTMLTableRow In CType(tbl.rows, IEnumerable)
                v = v + 1

                ' The first row is skipped as the header. A table of 4 rows gives 3 cls_mca
                ' objects.
                If Not v = 1 Then
                    Dim obj As New cls_mca
                    ' heads has slots 0 to 6, one per column. An eighth cell throws, and the outer
                    ' Catch stops reading there but keeps the rows already added. A shorter row
                    ' leaves the missing fields Nothing.
                    Dim heads(6) As String

                    Dim ning As Integer = 0

                    For Each seg As HTMLTableCell In CType(neq.cells, IEnumerable)

                        heads(ning) = seg.innerText
                        ning = ning + 1
                    Next

                    obj.Din_Dpin_Pan = heads(0)
                    obj.FullName = heads(1)
                    obj.PRESENTRESIDENTIALADDRESS = heads(2)
                    obj.DESIGNATION = heads(3)

                    obj.DateOfAppointment = heads(4)
                    obj.Is_DSC_Registered = heads(5)
                    obj.Expiry_Date_of_DSC = heads(6)


                    Call AddtoArraylist(obj)
                End If
            Next
        Catch ex As Exception
            MessageBox.Show(ex.Message)
        End Try

    End Sub

    Sub AddtoArraylist(ByVal obj As cls_mca)
        Dim v As Integer
        v = Arr.Add(obj)
        obj = New cls_mca
    End Sub

    Sub New_Arraylist()
        Try
            If Not form_MCA_UpdateDetails Is Nothing Then
                form_MCA_UpdateDetails.dgr_list.Rows.Clear()
                Dim objs As New cls_mca

                ' i follows the new row's index because the grid was just cleared, so Arr item 0
                ' goes to grid row 0, item 1 to row 1, and so on.
                Dim i As Integer
                For Each objs In Arr

                    form_MCA_UpdateDetails.dgr_list.Rows.Add()
                    form_MCA_UpdateDetails.dgr_list.Rows(i).Cells(0).Value = Get_Value_Cell(objs.Din_Dpin_Pan)
                    form_MCA_UpdateDetails.dgr_list.Rows(i).Cells(1).Value = Get_Value_Cell(objs.FullName)
                    form_MCA_UpdateDetails.dgr_list.Rows(i).Cells(2).Value = Get_Value_Cell(objs.PRESENTRESIDENTIALADDRESS)
                    form_MCA_UpdateDetails.dgr_list.Rows(i).Cells(3).Value = Get_Value_Cell(objs.DESIGNATION).Trim
                    form_MCA_UpdateDetails.dgr_list.Rows(i).Cells(4).Value = Get_Value_Cell(objs.DateOfAppointment).Trim
                    form_MCA_UpdateDetails.dgr_list.Rows(i).Cells(5).Value = Get_Value_Cell(objs.Is_DSC_Registered)
                    form_MCA_UpdateDetails.dgr_list.Rows(i).Cells(6).Value = Get_Value_Cell(objs.Expiry_Date_of_DSC)

                    i = i + 1
                Next
                form_MCA_UpdateDetails.Show()
            End If
            ' This form closes whether or not the update form exists, and it also closes on any
            ' exception.
            Me.Close()
        Catch ex As Exception
            Me.Close()
        End Try


    End Sub


    Private Sub Form24_Load(ByVal s As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Call fill()
    End Sub


End Class
