' Gathers the four kinds of AOC-4 rows before they are saved. A caller fills one of the public
' Data_ objects and then calls the matching Add method. That method queues the object in its
' private list and puts a fresh object in its place. Insert hands all four lists to a single
' formAOC4_DALC call, while the read and delete methods each open their own formAOC4_DALC for the
' given company. Every call runs inside CallLocal with a caption naming the method, and Using
' disposes the DALC when the call ends. Nothing in this class empties the lists, so a second
' Insert on the same instance sends the earlier rows again.
Imports W23ACEntity
Imports W23ACDALC

''' <summary>
''' Form AOC-4: element values (Form_AOC4), CSR projects (Frm_AOC4Ex) and the two related-party
''' tables (Aoc4Party, AocPartyTras), queued by the Add methods and saved together by
''' formAOC4_DALC in one transaction.
''' </summary>
Public Class AOC4_BLL : Inherits bll_RemoteFunction

    Public Data_FormAOC4 As New Form_AOC4
    Public Data_frmAOC4 As New Frm_AOC4Ex
    Public Data_frmAoc4Ex As New Aoc4Party
    Public Data_frmAoc4Ex1 As New AocPartyTras
    Private aryFormAOC4 As New ArrayList
    Private aryFrmAOC4 As New ArrayList
    Private aryAoc4Ex As New ArrayList
    Private aryAoc4Ex1 As New ArrayList

    ''' <summary>
    ''' The queued item is the same object the caller filled, not a copy. Replacing Data_FormAOC4
    ''' afterwards keeps later edits from changing a row already queued. The other three Add methods
    ''' follow the same pattern.
    ''' </summary>
    Public Sub AddFormAOC4()
        aryFormAOC4.Add(Data_FormAOC4)
        Data_FormAOC4 = New Form_AOC4
    End Sub

    Public Sub AddfrmAoc4()
        aryFrmAOC4.Add(Data_frmAOC4)
        Data_frmAOC4 = New Frm_AOC4Ex
    End Sub

    Public Sub AddFrmAoc4Ex()
        aryAoc4Ex.Add(Data_frmAoc4Ex)
        Data_frmAoc4Ex = New Aoc4Party
    End Sub

    Public Sub AddFrmAoc4Ex1()
        aryAoc4Ex1.Add(Data_frmAoc4Ex1)
        Data_frmAoc4Ex1 = New AocPartyTras
    End Sub

    ''' <summary>
    ''' VB does not allow a ByRef parameter inside a lambda, so the exception goes through the local
    ''' webex and is copied back once CallLocal returns.
    ''' </summary>
    Public Function Insert(ByVal CompId As Integer, ByRef webexception As BrasatiaException.BrasatiaException) As Boolean
        Dim webex As BrasatiaException.BrasatiaException = webexception
        Insert = CallLocal(Function()
                               Using d As New formAOC4_DALC(CompId)
                                   Return d.Insert(aryFormAOC4, aryFrmAOC4, aryAoc4Ex, aryAoc4Ex1, webex)
                               End Using
                           End Function, "AOC4_BLL.Insert")
        webexception = webex
    End Function

    Public Function GetData(ByVal FYear As Integer, ByVal CompId As Integer) As DataSet
        Return CallLocal(Function()
                             Using d As New formAOC4_DALC(CompId)
                                 Return d.GetData(FYear)
                             End Using
                         End Function, "AOC4_BLL.GetData")
    End Function

    ''' <summary>
    ''' DeleteRecEx, DeleteRecEx1 and DeleteRecEx2 differ only in the formAOC4_DALC method they
    ''' reach. Each one takes the ids to delete in alistId.
    ''' </summary>
    Public Function DeleteRecEx(ByVal alistId As ArrayList, ByVal CompId As Integer, ByRef webexception As BrasatiaException.BrasatiaException) As Boolean
        Dim webex As BrasatiaException.BrasatiaException = webexception
        DeleteRecEx = CallLocal(Function()
                                    Using d As New formAOC4_DALC(CompId)
                                        Return d.DeleteRecEx(alistId, webex)
                                    End Using
                                End Function, "AOC4_BLL.DeleteRecEx")
        webexception = webex
    End Function

    Public Function DeleteRecEx1(ByVal alistId As ArrayList, ByVal CompId As Integer, ByRef webexception As BrasatiaException.BrasatiaException) As Boolean
        Dim webex As BrasatiaException.BrasatiaException = webexception
        DeleteRecEx1 = CallLocal(Function()
                                     Using d As New formAOC4_DALC(CompId)
                                         Return d.DeleteRecEx1(alistId, webex)
                                     End Using
                                 End Function, "AOC4_BLL.DeleteRecEx1")
        webexception = webex
    End Function

    Public Function DeleteRecEx2(ByVal alistId As ArrayList, ByVal CompId As Integer, ByRef webexception As BrasatiaException.BrasatiaException) As Boolean
        Dim webex As BrasatiaException.BrasatiaException = webexception
        DeleteRecEx2 = CallLocal(Function()
                                     Using d As New formAOC4_DALC(CompId)
                                         Return d.DeleteRecEx2(alistId, webex)
                                     End Using
                                 End Function, "AOC4_BLL.DeleteRecEx2")
        webexception = webex
    End Function

    ''' <summary>
    ''' Removes by financial year rather than by id, using the same pattern as the other deletes.
    ''' </summary>
    Public Function DeleteExcelTemplete(ByVal FYear As Integer, ByVal CompId As Integer, ByRef webexception As BrasatiaException.BrasatiaException) As Boolean
        Dim webex As BrasatiaException.BrasatiaException = webexception
        DeleteExcelTemplete = CallLocal(Function()
                                            Using d As New formAOC4_DALC(CompId)
                                                Return d.DeleteExcelTemplete(FYear, webex)
                                            End Using
                                        End Function, "AOC4_BLL.DeleteExcelTemplete")
        webexception = webex
    End Function

End Class
