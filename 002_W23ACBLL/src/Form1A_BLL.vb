' Collects the rows of one Form 1A filing on the client and sends them to the data layer in one
' call. The screen fills the four public Data_ objects, calls the matching Add method for each
' finished row, and then calls Insert once to hand all four queued lists over together. Every
' reading method passes its arguments straight to a data-layer method of similar name through
' CallRemote, which wraps the call in the base class's retry and exit prompts. When the user gives
' up after an error, CallRemote returns the type's default, so the DataSet methods give Nothing
' and CheckRecordExist gives False.
Imports System.Windows.Forms
Imports W23ACEntity
Imports W23ACDALC

''' <summary>
''' Form 1A (INC-1): the form fills Data_Form1A_tbl2 (the filing), Data_Form1A (one row per
''' element), Data_Form1A_Promoter and Data_Form1A_ProDir, queues each with its Add method and
''' saves the four lists in one Insert through GetRemotClassObject, like the other form BLLs.
''' </summary>
Public Class Form1A_BLL : Inherits bll_RemoteFunction

    ''' <summary>
    ''' Where the data is read for the INC XML; only the local database exists here.
    ''' </summary>
    Public Enum WebSiteType
        ''' <summary>
        ''' This is the only member. Its value 0 is also the enum's default, so a field of this type
        ''' that was never set reads as Website.
        ''' </summary>
        Website = 0
    End Enum

    ''' <summary>
    ''' These are the objects the screen fills in place. Each Add method queues the current object
    ''' and puts a fresh one in its field, so later edits cannot reach a row that is already queued.
    ''' </summary>
    Public Data_Form1A As New Form1A
    Public Data_Form1A_tbl2 As New Form1A_tbl2
    Public Data_Form1A_Promoter As New Form1A_Promoter
    Public Data_Form1A_ProDir As New Form1A_ProposedDirector
    ''' <summary>
    ''' Each Add call appends one entry to its list, and Insert hands all four lists over as they
    ''' stand at that moment.
    ''' </summary>
    Private aryForm1AList As New ArrayList
    Private aryForm1A_2_List As New ArrayList
    Private aryForm1A_Promoter_List As New ArrayList
    Private aryForm1A_ProDir_List As New ArrayList

    ''' <summary>
    ''' For example, if Data_Form1A is filled twice with AddForm1AList called in between, the list
    ''' holds two separate Form1A objects. Without the New, the list would hold the same object
    ''' twice, and both entries would show the last fill.
    ''' </summary>
    Public Sub AddForm1AList()
        aryForm1AList.Add(Data_Form1A)
        Data_Form1A = New Form1A
    End Sub

    Public Sub AddForm1A_2_List()
        aryForm1A_2_List.Add(Data_Form1A_tbl2)
        Data_Form1A_tbl2 = New Form1A_tbl2
    End Sub

    Public Sub AddForm1A_Promoter_List()
        aryForm1A_Promoter_List.Add(Data_Form1A_Promoter)
        Data_Form1A_Promoter = New Form1A_Promoter
    End Sub

    Public Sub AddForm1A_ProDir_List()
        aryForm1A_ProDir_List.Add(Data_Form1A_ProDir)
        Data_Form1A_ProDir = New Form1A_ProposedDirector
    End Sub


    ''' <summary>
    ''' Saves the queued lists; returns the id the data layer hands back (0 when nothing was saved).
    ''' </summary>
    Public Function Insert(ByVal CompId As Integer, ByRef webexception As BrasatiaException.BrasatiaException, ByVal Data_Form1A_ID As Integer, ByVal aList_Promoter_DeletedID As ArrayList, ByVal aList_ProDir_DeletedID As ArrayList) As Integer
        ' VB does not let a lambda use a ByRef parameter, so the exception travels into the call
        ' through this local copy and is written back to the caller afterwards.
        Dim webex As BrasatiaException.BrasatiaException = webexception
        ' The lists are passed in the order main, promoter, proposed director and then tbl2, which
        ' is not the order of the fields. Keep this order in line with the parameters of
        ' Form1A_Insert.
        Insert = CallRemote(Function(r) r.Form1A_Insert(aryForm1AList, aryForm1A_Promoter_List, aryForm1A_ProDir_List, aryForm1A_2_List, CompId, webex, Data_Form1A_ID, aList_Promoter_DeletedID, aList_ProDir_DeletedID), "Form1A_BLL.Insert")
        webexception = webex
    End Function

    Public Function GetData(ByVal CompId As Integer, ByVal _frmtype As String) As DataSet
        Return CallRemote(Function(r) r.Form1A_DALC_GetData(CompId, _frmtype), "Form1A_BLL.GetData")
    End Function

    Public Function GetData_Form1A(ByVal CompId As Integer, ByVal _frmtype As String, ByVal tbl2ID As Integer) As DataSet
        Return CallRemote(Function(r) r.Form1A_DALC_GetDataForForm1A(CompId, _frmtype, tbl2ID), "Form1A_BLL.GetData_Form1A")
    End Function

    Public Function GetData_Form1A_Promoter(ByVal CompId As Integer) As DataSet
        Return CallRemote(Function(r) r.Form1A_DALC_GetDataForForm1A_Promoter(CompId), "Form1A_BLL.GetData_Form1A_Promoter")
    End Function

    Public Function GetData_Form1A_ProDir(ByVal CompId As Integer) As DataSet
        Return CallRemote(Function(r) r.Form1A_DALC_GetDataForForm1A_ProDir(CompId), "Form1A_BLL.GetData_Form1A_ProDir")
    End Function

    Public Function GetDataMain(ByVal CompId As Integer) As DataSet
        Return CallRemote(Function(r) r.Form1A_DALC_GetDataMain(CompId), "Form1A_BLL.GetDataMain")
    End Function

    Public Function GetMasterdata(ByVal CompId As Integer, ByVal FYear As Integer) As DataSet
        Return CallRemote(Function(r) r.Form1A_DALC_GetMasterdata(CompId, FYear), "Form1A_BLL.GetMasterdata")
    End Function

    Public Function GetData_FormINCXML(ByVal CompId As Integer, ByVal _frmtype As String, ByVal tbl2ID As Integer) As DataSet
        Return CallRemote(Function(r) r.Form1A_DALC_GetDataForFormINCXML(CompId, _frmtype, tbl2ID), "Form1A_BLL.GetData_FormINCXML")
    End Function

    Public Function GetData_FormINCdir(ByVal CompId As Integer, ByVal dirID As Integer) As DataSet
        Return CallRemote(Function(r) r.Form1A_DALC_GetDataForFormINCdir(CompId, dirID), "Form1A_BLL.GetData_FormINCdir")
    End Function

    Public Function CheckRecordExist(ByVal FYear As Integer, ByVal CompId As Integer) As Boolean
        Return CallRemote(Function(r) r.Form1A_CheckRecordExist(FYear, CompId), "Form1A_BLL.CheckRecordExist")
    End Function

    Public Function DeleteRec(ByVal id As Integer, ByVal CompId As Integer, ByRef webexception As BrasatiaException.BrasatiaException) As Boolean
        Dim webex As BrasatiaException.BrasatiaException = webexception
        ' This follows the same local-copy pattern as Insert for the ByRef exception. False comes
        ' back when the user declines the retry or the exit prompt returns to the loop without a
        ' retry.
        DeleteRec = CallRemote(Function(r) r.Form1A_DALC_DeleteRec(id, CompId, webex), "Form1A_BLL.DeleteRec")
        webexception = webex
    End Function

End Class
