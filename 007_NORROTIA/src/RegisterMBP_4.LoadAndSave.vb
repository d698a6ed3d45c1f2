Imports System.Data.SqlClient
Imports System.Data
Imports Brasatia.Web.WebUtil23AC
Imports WebControlCS
Imports W23ACBLL
Imports BrasatiaException
Partial Public Class RegisterMBP_4
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Replaced with a fresh DataSet on every Getdata call, so it always reflects the last date
    ''' range queried.
    ''' </summary>
    Dim Ds As DataSet
    ''' <summary>
    ''' Shared by SaveData and Getdata; Getdata creates its own instance and sets this field to
    ''' Nothing, so after a reload the field no longer holds the instance SaveData created.
    ''' </summary>
    Dim RegisterMBP_4_BLL As MBP_4_BLL
    ''' <summary>
    ''' Wait dialog created, shown, closed and disposed within a single load or save.
    ''' </summary>
    Dim cfg As frm_wait
    Dim P_int_ID As Integer
    Dim objException As BrasatiaException.BrasatiaException
    ''' <summary>
    ''' Both range fields hold numbers from UtilHelper.DateToNumber; sendoption can preset them, but
    ''' Getdata overwrites them on every query.
    ''' </summary>
    Dim dt_to As Integer
    Dim dt_from As Integer
    ''' <summary>
    ''' The parameters shadow the fields, so Me. is needed to store them; call this before the form
    ''' loads so the pickers can be filled from the values.
    ''' </summary>
    Public Sub sendoption(ByVal dt_from As Integer, ByVal dt_to As Integer)
        SetFormProperties(Me)
        Me.dt_to = dt_to
        Me.dt_from = dt_from
    End Sub

    ''' <summary>
    ''' DoEvents after Show lets the wait dialog paint before the blocking data calls run on the UI
    ''' thread.
    ''' </summary>
    Private Sub Load_All()


        cfg = New frm_wait
        cfg.Show()
        Application.DoEvents()


        Call Getdata()


        Call Load_Images()
        Call Getdata_ActionReport()

        cfg.Close()
        Application.DoEvents()

        cfg.Dispose()
        Application.DoEvents()


    End Sub
    ''' <summary>
    ''' The entered range is used only when both pickers are checked; if either is unchecked, the
    ''' fixed 1900 and 2050 dates are used instead.
    ''' </summary>
    Private Sub Getdata()

        RegisterMBP_4_BLL = New MBP_4_BLL()
        ' And (not AndAlso) evaluates both Checked values; neither has side effects, so the result
        ' is the same.
        If dtp_Dated.Checked = True And dtp_from.Checked = True Then
            dt_to = Convert.ToInt32(UtilHelper.DateToNumber(dtp_Dated.Value))
            dt_from = Convert.ToInt32(UtilHelper.DateToNumber(dtp_from.Value))
        Else
            ' In the fallback, dt_to gets the 1900-01-01 number and dt_from the 2050-01-01 number,
            ' and they are passed in that order to GetData_MBP_4.
            dt_to = UtilHelper.DateToNumber(1900, 1, 1)
            dt_from = UtilHelper.DateToNumber(2050, 1, 1)
        End If

        ' Results are filtered by the current user's info as well as the two date numbers.
        Ds = RegisterMBP_4_BLL.GetData_MBP_4(dt_to, dt_from, P_User_info)
        RegisterMBP_4_BLL = Nothing

    End Sub

    Private Sub RegisterMBP_4_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        WindowState = FormWindowState.Maximized
        BackgroundWorker1.RunWorkerAsync()
        ' Zero is the Integer default, so the pickers keep their designer values unless sendoption
        ' supplied two positive numbers.
        If dt_from > 0 And dt_to > 0 Then
            ' dtp_from is filled from dt_to and dtp_Dated from dt_from, the reverse of how Getdata
            ' reads the pickers back.
            dtp_from.Value = UtilHelper.NumberToDate(dt_to)
            dtp_Dated.Value = UtilHelper.NumberToDate(dt_from)
        End If


    End Sub

    Private Sub SaveData() Handles btnSave.Click

        cfg = New frm_wait
        cfg.Show()
        ' Refresh repaints this form only, unlike the DoEvents used in Load_All.
        Me.Refresh()
        ' The same exception object is passed to Insert, and its DatabaseError is what the failure
        ' branch displays.
        objException = BrasatiaException.BrasatiaException.getNewObject()


        RegisterMBP_4_BLL = New MBP_4_BLL()

        ' The delete, the image save and the insert run in this order against the same BLL
        ' instance.
        Call DeleteFromDB()


        Call SaveimageDB()


        Dim _MBP_4_ID As Integer = RegisterMBP_4_BLL.Insert(P_User_info, objException)
        ' Only a positive ID counts as success; zero or a negative value takes the error branch.
        If (_MBP_4_ID > 0) Then

            P_int_ID = _MBP_4_ID

            ' Repeats the Load_All sequence while the save's wait dialog is still open, so no
            ' second dialog is created.
            Call Getdata()
            Call Load_Images()
            Call Getdata_ActionReport()
            ' The dialog is closed before the message box so it does not stay over the result
            ' message.
            cfg.Close()
            Application.DoEvents()
            Dim myResult As DialogResult = MessageBox.Show(GetXMLLanguageDescription("S*004"), P_Objsystem, MessageBoxButtons.OK, MessageBoxIcon.Information)
        Else
            cfg.Close()
            Application.DoEvents()

            Dim myResult As DialogResult = MessageBox.Show(objException.DatabaseError, P_Objsystem, MessageBoxButtons.OK, MessageBoxIcon.Error)


        End If
        ' Runs on both branches, so the dialog is disposed whether the insert succeeded or failed.
        RegisterMBP_4_BLL = Nothing
        cfg.Dispose()
        Me.Refresh()

    End Sub
End Class
