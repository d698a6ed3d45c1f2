Imports System.Windows.Forms

''' <summary>
''' Every public method follows one path. It builds a new remote object and takes the
''' designation DataSet from Desig_GetDesigData. Where there is one, it fetches a form-specific
''' DataSet, usually for the given year. It copies the wanted tables from that set by name into
''' the designation set and returns the result. Callers therefore get the designation tables
''' plus zero or more form tables in a single DataSet. A SocketException leads to a connection
''' dialog and possibly an exit prompt. Any other exception is shown through ShowMessageError
''' and then falls to the Loop While test.
''' </summary>
Partial Public Class XmlStructureMas_BLL
    Inherits bll_UtilFunction

    ''' <summary>
    ''' Shared by every method of an instance and never reset when a method starts. A reply
    ''' stored by one method's socket handler is still present when another method's Loop While
    ''' test runs after a general exception. It is declared as DialogResult, but the handlers
    ''' assign and compare it with plain integer constants, and each method uses its own set of
    ''' constants.
    ''' </summary>
    Private messageResult As DialogResult

    ''' <summary>
    ''' Returns the designation tables plus a copy of xmlstructure_mas from the Form23ACA set for
    ''' Fyear. Fyear reaches the remote call unchanged and is not range-checked here. If the
    ''' first remote call throws before ds is reassigned, the empty set created on the next line
    ''' is what comes back.
    ''' </summary>
    Public Function GetData_XmlStructure_Form23ACA(ByVal Fyear As Integer) As DataSet
        ' Starts as an empty set, so a failure in the first remote call still returns an empty
        ' DataSet rather than Nothing.
        Dim ds As New DataSet
        Dim dset_Form23A As DataSet
        ' Do...Loop While runs the body at least once. A successful pass leaves through Exit
        ' Do without testing messageResult, so only a caught exception ever reaches the loop
        ' condition.
        Do
            Dim RemotClass_Obj As W23ACDALC.GetRemotClassObject = Nothing
            Try
                ' A new remote object is built on every pass, so a repeated pass never reuses
                ' the object whose call failed.
                RemotClass_Obj = New W23ACDALC.GetRemotClassObject
                ' The designation set becomes the result container, and the form tables are
                ' appended to it rather than to the empty set. If this call returned Nothing,
                ' the Tables.Add below would raise a NullReferenceException, which the general
                ' Catch would handle.
                ds = RemotClass_Obj.Desig_GetDesigData()
                dset_Form23A = RemotClass_Obj.GetData_XmlStructure_Form23ACA(Fyear)
                ' The two checks cover a Nothing result and a missing table. Tables(name)
                ' returns Nothing when no table has that name, so an absent form table is
                ' silently skipped and the caller gets only the designation tables.
                If dset_Form23A IsNot Nothing Then
                    If dset_Form23A.Tables("xmlstructure_mas") IsNot Nothing Then
                        ' Copy duplicates schema and rows into a table that belongs to no
                        ' DataSet. Adding the original instead would throw ArgumentException,
                        ' because a DataTable can belong to only one DataSet at a time.
                        Dim newBtableForm20 As DataTable = dset_Form23A.Tables("xmlstructure_mas").Copy
                        ' Marks the copied rows Unchanged, so HasChanges or GetChanges on the
                        ' returned set later report only edits the caller makes.
                        newBtableForm20.AcceptChanges()
                        ' Add throws DuplicateNameException if the designation set already
                        ' holds a table of the same name. That exception goes to the general
                        ' Catch, not the socket path.
                        ds.Tables.Add(newBtableForm20)
                        ' Commits the whole set, designation tables included, so the returned
                        ' set starts with no pending changes.
                        ds.AcceptChanges()
                    End If
                End If
                ' Exit Do leaves the loop directly; Finally disposes the remote object.
                Exit Do
            Catch sckex As System.Net.Sockets.SocketException
                ' The connection dialog's reply goes into the shared field. If it is not the
                ' constant tested next, no further prompt appears and the Loop While test sees
                ' that reply as it stands.
                messageResult = ShowMessageSrvConn()
                ' Only this reply leads to the exit prompt. That prompt's reply is then either
                ' replaced with a third constant or answered by calling ExitApplication.
                If messageResult = 8904 Then
                    messageResult = ShowMessageExit()
                    If messageResult = 8908 Then
                        messageResult = 8912
                    Else
                        ExitApplication()
                    End If
                End If
            Catch ex As Exception
                ' messageResult is left untouched here. Whether the loop repeats therefore
                ' depends on whatever an earlier socket failure in any method of this instance
                ' stored in the shared field.
                ShowMessageError(ex, "At Form23A for basic details of assessee.")
            Finally
                If RemotClass_Obj IsNot Nothing Then RemotClass_Obj.Dispose()
            End Try
        Loop While messageResult = 8916
        ' Returns whatever ds holds when the loop ends: the merged set after success. After a
        ' failure it is the empty starting set, or the bare designation set if that call had
        ' already returned before the exception.
        Return ds
    End Function

    ''' <summary>
    ''' Same fetch, merge and retry path as the Form23ACA method, with its own dialog constants.
    ''' The only form table taken from the year's Form66 set is XMLStructureMas_66.
    ''' </summary>
    Public Function GetData_XmlStructure_Form66(ByVal Fyear As Integer) As DataSet
        Dim ds As New DataSet
        Dim dset_Form66 As DataSet
        Do
            Dim RemotClass_Obj As W23ACDALC.GetRemotClassObject = Nothing
            Try
                RemotClass_Obj = New W23ACDALC.GetRemotClassObject
                ' Runs before the Form66 call, so a failure in the form call still leaves ds
                ' holding the designation tables when the method returns.
                ds = RemotClass_Obj.Desig_GetDesigData()
                dset_Form66 = RemotClass_Obj.GetData_XmlStructure_Form66(Fyear)
                If dset_Form66 IsNot Nothing Then
                    ' If the Form66 set lacks this table, the method still succeeds and
                    ' returns only the designation tables. Callers must check for the table by
                    ' name before reading it.
                    If dset_Form66.Tables("XMLStructureMas_66") IsNot Nothing Then
                        Dim newBtableForm20 As DataTable = dset_Form66.Tables("XMLStructureMas_66").Copy
                        newBtableForm20.AcceptChanges()
                        ds.Tables.Add(newBtableForm20)
                        ds.AcceptChanges()
                    End If
                End If
                Exit Do
            Catch sckex As System.Net.Sockets.SocketException
                ' The constants tested in this handler belong to this method alone. Changing
                ' what the dialog replies mean requires matching edits in every method of the
                ' class.
                messageResult = ShowMessageSrvConn()
                If messageResult = 8920 Then
                    messageResult = ShowMessageExit()
                    If messageResult = 8924 Then
                        messageResult = 8928
                    Else
                        ExitApplication()
                    End If
                End If
            Catch ex As Exception
                ShowMessageError(ex, "At Form23A for basic details of assessee.")
            Finally
                If RemotClass_Obj IsNot Nothing Then RemotClass_Obj.Dispose()
            End Try
        Loop While messageResult = 8932
        Return ds
    End Function


    ''' <summary>
    ''' The only method that returns the remote set unchanged. It takes no year, does not call
    ''' Desig_GetDesigData and merges no tables.
    ''' </summary>
    Public Function GetData_ProductService() As DataSet
        Dim ds As DataSet = New DataSet
        Do
            Dim RemotClass_Obj As W23ACDALC.GetRemotClassObject = Nothing
            Try
                RemotClass_Obj = New W23ACDALC.GetRemotClassObject
                ' The remote result replaces the empty set outright. If the remote call
                ' returns Nothing, this method returns Nothing, and a caller binding the
                ' result to a control must check for it.
                ds = RemotClass_Obj.GetData_ProductService
                ' No table is copied here, so the returned set is the remote object's own
                ' DataSet rather than a detached copy.
                Exit Do
            Catch sckex As System.Net.Sockets.SocketException
                messageResult = ShowMessageSrvConn()
                If messageResult = 8936 Then
                    messageResult = ShowMessageExit()
                    If messageResult = 8940 Then
                        messageResult = 8944
                    Else
                        ExitApplication()
                    End If
                End If
            Catch ex As Exception
                ShowMessageError(ex, "At Basic_Form23A ERRor to get the table for  ComboBox Items of ProductService.")
            Finally
                If RemotClass_Obj IsNot Nothing Then RemotClass_Obj.Dispose()
            End Try
        Loop While messageResult = 8948
        Return ds
    End Function

    ''' <summary>
    ''' Returns the designation tables plus TempData_Form20B from the Form20B set for Fyear,
    ''' following the shared fetch, merge and retry path.
    ''' </summary>
    Public Function GetData_XmlStructure_Form20B(ByVal Fyear As Integer) As DataSet
        Dim ds As New DataSet
        Dim dset_Form20B As DataSet
        Do
            Dim RemotClass_Obj As W23ACDALC.GetRemotClassObject = Nothing
            Try
                RemotClass_Obj = New W23ACDALC.GetRemotClassObject
                ds = RemotClass_Obj.Desig_GetDesigData()
                dset_Form20B = RemotClass_Obj.GetData_XmlStructure_Form20B(Fyear)
                If dset_Form20B IsNot Nothing Then
                    ' A missing XMLStructureMas_20B table is not an error. The method still exits
                    ' the loop normally and returns the designation tables alone.
                    If dset_Form20B.Tables("XMLStructureMas_20B") IsNot Nothing Then
                        Dim newBtableForm20 As DataTable = dset_Form20B.Tables("XMLStructureMas_20B").Copy
                        newBtableForm20.AcceptChanges()
                        ds.Tables.Add(newBtableForm20)
                        ds.AcceptChanges()
                    End If
                End If
                Exit Do
            Catch sckex As System.Net.Sockets.SocketException
                ' A second SocketException on a later pass shows the connection dialog again,
                ' so each failed pass costs the user one prompt.
                messageResult = ShowMessageSrvConn()
                If messageResult = 8952 Then
                    messageResult = ShowMessageExit()
                    If messageResult = 8956 Then
                        messageResult = 8960
                    Else
                        ExitApplication()
                    End If
                End If
            Catch ex As Exception
                ShowMessageError(ex, "At   Class=XmlStructure_BLL, Function=GetData_XmlStructure_Form20B")
            Finally
                If RemotClass_Obj IsNot Nothing Then RemotClass_Obj.Dispose()
            End Try
        Loop While messageResult = 8964
        Return ds
    End Function

    ''' <summary>
    ''' Returns the designation tables plus TempData_Form17 from the Form17 set for Fyear. The
    ''' same table name is also copied by the CHG4 and CHG1 methods, so code reading it by name
    ''' works against any of those results.
    ''' </summary>
    Public Function GetData_NameOfChrgHldr_Form17(ByVal Fyear As Integer) As DataSet
        Dim ds As New DataSet
        Dim dset_Form17 As DataSet
        Do
            Dim RemotClass_Obj As W23ACDALC.GetRemotClassObject = Nothing
            Try
                RemotClass_Obj = New W23ACDALC.GetRemotClassObject
                ds = RemotClass_Obj.Desig_GetDesigData()
                dset_Form17 = RemotClass_Obj.GetData_NameOfChrgHldr_Form17(Fyear)
                If dset_Form17 IsNot Nothing Then
                    ' The copy keeps the source table's name, and the caller finds it through
                    ' that name in the returned set.
                    If dset_Form17.Tables("TempData_Form17") IsNot Nothing Then
                        Dim NewTable As DataTable = dset_Form17.Tables("TempData_Form17").Copy
                        NewTable.AcceptChanges()
                        ds.Tables.Add(NewTable)
                        ds.AcceptChanges()
                    End If
                End If
                Exit Do
            Catch sckex As System.Net.Sockets.SocketException
                ' A socket failure here overwrites any reply left in the shared field by an
                ' earlier method.
                messageResult = ShowMessageSrvConn()
                If messageResult = 8968 Then
                    messageResult = ShowMessageExit()
                    If messageResult = 8972 Then
                        messageResult = 8976
                    Else
                        ExitApplication()
                    End If
                End If
            Catch ex As Exception
                ShowMessageError(ex, "At Class=XmlStructure_BLL Function=GetData_NameOfChrgHldr_Form17")
            Finally
                If RemotClass_Obj IsNot Nothing Then RemotClass_Obj.Dispose()
            End Try
        Loop While messageResult = 8980
        Return ds
    End Function

    ''' <summary>
    ''' Returns the designation tables plus TempData_Form8 from the Form8 set for Fyear. The
    ''' CHG1 method also copies a table under this name.
    ''' </summary>
    Public Function GetData_NameOfCategory_Form8(ByVal Fyear As Integer) As DataSet
        Dim ds As New DataSet
        Dim dset_Form8 As DataSet
        Do
            Dim RemotClass_Obj As W23ACDALC.GetRemotClassObject = Nothing
            Try
                RemotClass_Obj = New W23ACDALC.GetRemotClassObject
                ds = RemotClass_Obj.Desig_GetDesigData()
                dset_Form8 = RemotClass_Obj.GetData_NameOfCategory_Form8(Fyear)
                If dset_Form8 IsNot Nothing Then
                    ' Only this one table is taken. Any other tables in the Form8 set are
                    ' dropped when the method returns.
                    If dset_Form8.Tables("TempData_Form8") IsNot Nothing Then
                        Dim NewTable As DataTable = dset_Form8.Tables("TempData_Form8").Copy
                        NewTable.AcceptChanges()
                        ds.Tables.Add(NewTable)
                        ds.AcceptChanges()
                    End If
                End If

                Exit Do
            Catch sckex As System.Net.Sockets.SocketException
                messageResult = ShowMessageSrvConn()
                If messageResult = 8984 Then
                    messageResult = ShowMessageExit()
                    If messageResult = 8988 Then
                        messageResult = 8992
                    Else
                        ExitApplication()
                    End If
                End If
            Catch ex As Exception
                ShowMessageError(ex, "At Class=XmlStructure_BLL Function=GetData_NameOfCategory_Form8")
            Finally
                If RemotClass_Obj IsNot Nothing Then RemotClass_Obj.Dispose()
            End Try
        Loop While messageResult = 8996
        Return ds
    End Function

    ''' <summary>
    ''' Returns the designation tables plus TempData_Form23 from the set that
    ''' GetData_PurposeOfReso_Form23 returns for Fyear. The MGT14 method copies a table of the
    ''' same name as well.
    ''' </summary>
    Public Function GetData_PurposeOfReso_Form23(ByVal Fyear As Integer) As DataSet
        Dim ds As New DataSet
        Dim dset_Form23 As DataSet
        Do
            Dim RemotClass_Obj As W23ACDALC.GetRemotClassObject = Nothing
            Try
                RemotClass_Obj = New W23ACDALC.GetRemotClassObject
                ds = RemotClass_Obj.Desig_GetDesigData()
                dset_Form23 = RemotClass_Obj.GetData_PurposeOfReso_Form23(Fyear)
                If dset_Form23 IsNot Nothing Then
                    ' The lookup uses this exact table name. If the remote set names its table
                    ' differently, nothing is copied and no error is raised.
                    If dset_Form23.Tables("TempData_Form23") IsNot Nothing Then
                        Dim NewTable As DataTable = dset_Form23.Tables("TempData_Form23").Copy
                        NewTable.AcceptChanges()
                        ds.Tables.Add(NewTable)
                        ds.AcceptChanges()
                    End If
                End If
                Exit Do
            Catch sckex As System.Net.Sockets.SocketException
                messageResult = ShowMessageSrvConn()
                If messageResult = 9000 Then
                    messageResult = ShowMessageExit()
                    If messageResult = 9004 Then
                        messageResult = 9008
                    Else
                        ExitApplication()
                    End If
                End If
            Catch ex As Exception
                ShowMessageError(ex, "At Class=XmlStructure_BLL Function=GetData_PurposeOfReso_Form23")
            Finally
                If RemotClass_Obj IsNot Nothing Then RemotClass_Obj.Dispose()
            End Try
        Loop While messageResult = 9012
        Return ds
    End Function

    ''' <summary>
    ''' Returns the designation tables plus TempData_indusact_form23 for Fyear. The MGT14 method
    ''' also copies a table of this name, so both results expose it the same way.
    ''' </summary>
    Public Function GetData_IndusAct_Form23(ByVal Fyear As Integer) As DataSet
        Dim ds As New DataSet
        Dim dset_Form23 As DataSet
        Do
            Dim RemotClass_Obj As W23ACDALC.GetRemotClassObject = Nothing
            Try
                RemotClass_Obj = New W23ACDALC.GetRemotClassObject
                ds = RemotClass_Obj.Desig_GetDesigData()
                dset_Form23 = RemotClass_Obj.GetData_IndusAct_Form23(Fyear)
                If dset_Form23 IsNot Nothing Then
                    ' Table lookups by name in a DataTableCollection ignore case when only one
                    ' table matches, so a difference in capitalisation alone does not make the
                    ' table be skipped.
                    If dset_Form23.Tables("TempData_indusact_form23") IsNot Nothing Then
                        Dim NewTable As DataTable = dset_Form23.Tables("TempData_indusact_form23").Copy
                        NewTable.AcceptChanges()
                        ds.Tables.Add(NewTable)
                        ds.AcceptChanges()
                    End If
                End If
                Exit Do
            Catch sckex As System.Net.Sockets.SocketException
                messageResult = ShowMessageSrvConn()
                If messageResult = 9016 Then
                    messageResult = ShowMessageExit()
                    If messageResult = 9020 Then
                        messageResult = 9024
                    Else
                        ExitApplication()
                    End If
                End If
            Catch ex As Exception
                ShowMessageError(ex, "At Class=XmlStructure_BLL  Function=GetData_IndusAct_Form32")
            Finally
                If RemotClass_Obj IsNot Nothing Then RemotClass_Obj.Dispose()
            End Try
        Loop While messageResult = 9028
        Return ds
    End Function

    ''' <summary>
    ''' Takes two tables from the Form18_Roc set for Fyear: TempData_Form18_Roc and
    ''' CodeDescMaster_Table. Each is copied only if present, in that order.
    ''' </summary>
    Public Function GetData_Form18_Roc(ByVal Fyear As Integer) As DataSet
        Dim ds As New DataSet
        Dim dset_Form17 As DataSet
        Do
            Dim RemotClass_Obj As W23ACDALC.GetRemotClassObject = Nothing
            Try
                RemotClass_Obj = New W23ACDALC.GetRemotClassObject
                ' Desig_GetDesigData is called here without parentheses. Visual Basic allows
                ' that for a parameterless call, so it is the same call the other methods
                ' make.
                ds = RemotClass_Obj.Desig_GetDesigData
                dset_Form17 = RemotClass_Obj.GetData_Form18_Roc(Fyear)
                If dset_Form17 IsNot Nothing Then
                    If dset_Form17.Tables("TempData_Form18_Roc") IsNot Nothing Then
                        Dim NewTable As DataTable = dset_Form17.Tables("TempData_Form18_Roc").Copy
                        NewTable.AcceptChanges()
                        ds.Tables.Add(NewTable)
                        ds.AcceptChanges()
                    End If
                    ' This check is separate from the one above, so a missing
                    ' TempData_Form18_Roc does not stop CodeDescMaster_Table from being
                    ' copied.
                    If dset_Form17.Tables("CodeDescMaster_Table") IsNot Nothing Then

                        ' A separate variable is used here, but its scope is the If block, so
                        ' the two copies never share a reference.
                        Dim NewTable_01 As DataTable = dset_Form17.Tables("CodeDescMaster_Table").Copy
                        NewTable_01.AcceptChanges()
                        ds.Tables.Add(NewTable_01)
                        ds.AcceptChanges()
                    End If
                End If
                Exit Do
            Catch sckex As System.Net.Sockets.SocketException
                messageResult = ShowMessageSrvConn()
                If messageResult = 9032 Then
                    messageResult = ShowMessageExit()
                    If messageResult = 9036 Then
                        messageResult = 9040
                    Else
                        ExitApplication()
                    End If
                End If
            Catch ex As Exception
                ShowMessageError(ex, "At Class=XmlStructure_BLL Function=GetData_Form18_Roc")
            Finally
                If RemotClass_Obj IsNot Nothing Then RemotClass_Obj.Dispose()
            End Try
        Loop While messageResult = 9044
        Return ds
    End Function

    ''' <summary>
    ''' Takes no year. It merges TempData_SubWork from the set returned by
    ''' FormINC_DALC_FormINCsubwork into the designation tables.
    ''' </summary>
    Public Function GetSubwork() As DataSet
        Dim ds As New DataSet
        Dim dset_Form17 As DataSet
        Do
            Dim RemotClass_Obj As W23ACDALC.GetRemotClassObject = Nothing
            Try
                RemotClass_Obj = New W23ACDALC.GetRemotClassObject
                ds = RemotClass_Obj.Desig_GetDesigData
                dset_Form17 = RemotClass_Obj.FormINC_DALC_FormINCsubwork()
                If dset_Form17 IsNot Nothing Then
                    ' The loaded set is checked for this one table only. Its other tables are
                    ' never looked at.
                    If dset_Form17.Tables("TempData_SubWork") IsNot Nothing Then
                        Dim NewTable As DataTable = dset_Form17.Tables("TempData_SubWork").Copy
                        NewTable.AcceptChanges()
                        ds.Tables.Add(NewTable)
                        ds.AcceptChanges()
                    End If

                End If
                Exit Do
            Catch sckex As System.Net.Sockets.SocketException
                messageResult = ShowMessageSrvConn()
                If messageResult = 9048 Then
                    messageResult = ShowMessageExit()
                    If messageResult = 9052 Then
                        messageResult = 9056
                    Else
                        ExitApplication()
                    End If
                End If
            Catch ex As Exception
                ShowMessageError(ex, "TempData_SubWork")
            Finally
                If RemotClass_Obj IsNot Nothing Then RemotClass_Obj.Dispose()
            End Try
        Loop While messageResult = 9060
        Return ds
    End Function

    ''' <summary>
    ''' Takes no year. It merges TempData_form18_district into the designation tables. The INC22
    ''' method copies a table under this name too.
    ''' </summary>
    Public Function GetData_Form18_District() As DataSet
        Dim ds As New DataSet
        Dim dset_Form17 As DataSet
        Do
            Dim RemotClass_Obj As W23ACDALC.GetRemotClassObject = Nothing
            Try
                RemotClass_Obj = New W23ACDALC.GetRemotClassObject
                ds = RemotClass_Obj.Desig_GetDesigData
                dset_Form17 = RemotClass_Obj.GetData_Form18_District()
                If dset_Form17 IsNot Nothing Then
                    ' When the district table is absent, the method returns only the
                    ' designation tables, with no error and no dialog.
                    If dset_Form17.Tables("TempData_form18_district") IsNot Nothing Then

                        Dim NewTable As DataTable = dset_Form17.Tables("TempData_form18_district").Copy
                        NewTable.AcceptChanges()
                        ds.Tables.Add(NewTable)
                        ds.AcceptChanges()
                    End If
                End If
                Exit Do
            Catch sckex As System.Net.Sockets.SocketException
                messageResult = ShowMessageSrvConn()
                If messageResult = 9064 Then
                    messageResult = ShowMessageExit()
                    If messageResult = 9068 Then
                        messageResult = 9072
                    Else
                        ExitApplication()
                    End If
                End If
            Catch ex As Exception
                ShowMessageError(ex, "At Class=XmlStructure_BLL Function=GetData_Form18_District")
            Finally
                If RemotClass_Obj IsNot Nothing Then RemotClass_Obj.Dispose()
            End Try
        Loop While messageResult = 9076
        Return ds
    End Function

    ''' <summary>
    ''' Takes no year. It merges Country_Code_Master into the designation tables. Many methods
    ''' here return a table of that name, and each holds whatever the remote call for that
    ''' method produced.
    ''' </summary>
    Public Function GetData_CountryCodeMaster() As DataSet
        Dim ds As New DataSet
        Dim dset_Form17 As DataSet
        Do
            Dim RemotClass_Obj As W23ACDALC.GetRemotClassObject = Nothing
            Try
                RemotClass_Obj = New W23ACDALC.GetRemotClassObject
                ds = RemotClass_Obj.Desig_GetDesigData()
                dset_Form17 = RemotClass_Obj.GetData_CountryCodeMaster()
                If dset_Form17 IsNot Nothing Then
                    ' This method copies only the country table (the name the DALC gives it),
                    ' even if the remote set holds other tables.
                    If dset_Form17.Tables("Country_Code_Master") IsNot Nothing Then
                        Dim NewTable As DataTable = dset_Form17.Tables("Country_Code_Master").Copy
                        NewTable.AcceptChanges()
                        ds.Tables.Add(NewTable)
                        ds.AcceptChanges()
                    End If
                End If

                Exit Do
            Catch sckex As System.Net.Sockets.SocketException
                messageResult = ShowMessageSrvConn()
                If messageResult = 9080 Then
                    messageResult = ShowMessageExit()
                    If messageResult = 9084 Then
                        messageResult = 9088
                    Else
                        ExitApplication()
                    End If
                End If
            Catch ex As Exception
                ShowMessageError(ex, "At Class=XmlStructure_BLL Function=GetData_CountryCodeMaster")
            Finally
                If RemotClass_Obj IsNot Nothing Then RemotClass_Obj.Dispose()
            End Try
        Loop While messageResult = 9092
        Return ds
    End Function

    ''' <summary>
    ''' Returns the designation tables plus the Form23B table for Fyear. The table looked up is
    ''' TempData_Form23BB, not a name that simply repeats the method's suffix.
    ''' </summary>
    Public Function GetData_XmlStructure_Form23B(ByVal Fyear As Integer) As DataSet
        Dim ds As New DataSet
        Dim dset_Form23B As DataSet
        Do
            Dim RemotClass_Obj As W23ACDALC.GetRemotClassObject = Nothing
            Try
                RemotClass_Obj = New W23ACDALC.GetRemotClassObject
                ds = RemotClass_Obj.Desig_GetDesigData()

                dset_Form23B = RemotClass_Obj.GetData_XmlStructure_Form23B(Fyear)

                If dset_Form23B IsNot Nothing Then
                    ' An edit to this name must match the table name the remote set produces
                    ' exactly, apart from case, or the copy is silently skipped.
                    If dset_Form23B.Tables("TempData_Form23BB") IsNot Nothing Then
                        Dim newBtableForm20 As DataTable = dset_Form23B.Tables("TempData_Form23BB").Copy
                        newBtableForm20.AcceptChanges()
                        ds.Tables.Add(newBtableForm20)
                        ds.AcceptChanges()
                    End If
                End If

                Exit Do
            Catch sckex As System.Net.Sockets.SocketException
                messageResult = ShowMessageSrvConn()
                If messageResult = 9096 Then
                    messageResult = ShowMessageExit()
                    If messageResult = 9100 Then
                        messageResult = 9104
                    Else
                        ExitApplication()
                    End If
                End If
            Catch ex As Exception
                ShowMessageError(ex, "At Class=XmlStructure_BLL Function=GetData_XmlStructure_Form23B")
            Finally
                If RemotClass_Obj IsNot Nothing Then RemotClass_Obj.Dispose()
            End Try
        Loop While messageResult = 9108
        Return ds
    End Function

    ''' <summary>
    ''' Takes two tables from the CHG4 set for Fyear: XML_Structure_MAS (the Form 17 XML layout) and TempData_Form17.
    ''' Each is copied independently when present.
    ''' </summary>
    Public Function GetData_XmlStructure_FormCHG4(ByVal Fyear As Integer) As DataSet
        Dim ds As New DataSet
        Dim dset_FormCHG4 As DataSet
        Do
            Dim RemotClass_Obj As W23ACDALC.GetRemotClassObject = Nothing
            Try
                RemotClass_Obj = New W23ACDALC.GetRemotClassObject
                ds = RemotClass_Obj.Desig_GetDesigData()
                dset_FormCHG4 = RemotClass_Obj.GetData_XmlStructure_FormCHG4(Fyear)

                If dset_FormCHG4 IsNot Nothing Then
                    If dset_FormCHG4.Tables("XML_Structure_MAS") IsNot Nothing Then
                        ' The name NewTable can be declared again in the next block because
                        ' each Dim is scoped to its own If block.
                        Dim NewTable As DataTable = dset_FormCHG4.Tables("XML_Structure_MAS").Copy
                        NewTable.AcceptChanges()
                        ds.Tables.Add(NewTable)
                        ds.AcceptChanges()
                    End If
                    ' If the designation set already had a TempData_Form17 table, this Add
                    ' would throw DuplicateNameException. That exception would land in the
                    ' general Catch after the first table was already added.
                    If dset_FormCHG4.Tables("TempData_Form17") IsNot Nothing Then
                        Dim NewTable As DataTable = dset_FormCHG4.Tables("TempData_Form17").Copy
                        NewTable.AcceptChanges()
                        ds.Tables.Add(NewTable)
                        ds.AcceptChanges()
                    End If
                End If
                Exit Do
            Catch sckex As System.Net.Sockets.SocketException
                messageResult = ShowMessageSrvConn()
                If messageResult = 9112 Then
                    messageResult = ShowMessageExit()
                    If messageResult = 9116 Then
                        messageResult = 9120
                    Else
                        ExitApplication()
                    End If
                End If
            Catch ex As Exception
                ShowMessageError(ex, "At Class=XmlStructure_BLL Function=GetData_XmlStructure_FormCHG4")
            Finally
                If RemotClass_Obj IsNot Nothing Then RemotClass_Obj.Dispose()
            End Try
        Loop While messageResult = 9124
        Return ds
    End Function

    ''' <summary>
    ''' Returns the designation tables plus TempData_FormPAS3 from the PAS3 set for Fyear.
    ''' </summary>
    Public Function GetData_XmlStructure_FormPAS3(ByVal Fyear As Integer) As DataSet
        Dim ds As New DataSet
        Dim dset_PAS3 As DataSet
        Do
            Dim RemotClass_Obj As W23ACDALC.GetRemotClassObject = Nothing
            Try
                RemotClass_Obj = New W23ACDALC.GetRemotClassObject
                ds = RemotClass_Obj.Desig_GetDesigData()
                dset_PAS3 = RemotClass_Obj.GetData_XmlStructure_FormPAS3(Fyear)
                If dset_PAS3 IsNot Nothing Then
                    ' The copy is taken only when this exact table is present, and the method
                    ' returns normally either way.
                    If dset_PAS3.Tables("TempData_FormPAS3") IsNot Nothing Then
                        Dim newBtableForm21 As DataTable = dset_PAS3.Tables("TempData_FormPAS3").Copy
                        newBtableForm21.AcceptChanges()
                        ds.Tables.Add(newBtableForm21)
                        ds.AcceptChanges()

                    End If
                End If
                Exit Do
            Catch sckex As System.Net.Sockets.SocketException
                messageResult = ShowMessageSrvConn()
                If messageResult = 9128 Then
                    messageResult = ShowMessageExit()
                    If messageResult = 9132 Then
                        messageResult = 9136
                    Else
                        ExitApplication()
                    End If
                End If
            Catch ex As Exception
                ShowMessageError(ex, "At Class=XmlStructure_BLL Function=GetData_XmlStructure_FormPAS3")
            Finally
                If RemotClass_Obj IsNot Nothing Then RemotClass_Obj.Dispose()
            End Try
        Loop While messageResult = 9140
        Return ds
    End Function

    ''' <summary>
    ''' Returns the designation tables plus TempData_FormADT1 from the ADT1 set for Fyear.
    ''' </summary>
    Public Function GetData_XmlStructure_FormADT1(ByVal Fyear As Integer) As DataSet
        Dim ds As New DataSet
        Dim dset_FormADT1 As DataSet
        Do
            Dim RemotClass_Obj As W23ACDALC.GetRemotClassObject = Nothing
            Try
                RemotClass_Obj = New W23ACDALC.GetRemotClassObject
                ' Called without parentheses, this is still the parameterless designation
                ' fetch used by the other methods.
                ds = RemotClass_Obj.Desig_GetDesigData
                dset_FormADT1 = RemotClass_Obj.GetData_XmlStructure_FormADT1(Fyear)
                If dset_FormADT1 IsNot Nothing Then
                    If dset_FormADT1.Tables("TempData_FormADT1") IsNot Nothing Then
                        Dim newBtableForm20 As DataTable = dset_FormADT1.Tables("TempData_FormADT1").Copy
                        newBtableForm20.AcceptChanges()
                        ds.Tables.Add(newBtableForm20)
                        ds.AcceptChanges()
                    End If
                End If
                Exit Do
            Catch sckex As System.Net.Sockets.SocketException
                messageResult = ShowMessageSrvConn()
                If messageResult = 9144 Then
                    messageResult = ShowMessageExit()
                    If messageResult = 9148 Then
                        messageResult = 9152
                    Else
                        ExitApplication()
                    End If
                End If
            Catch ex As Exception
                ShowMessageError(ex, "At Class=XmlStructure_BLL Function=GetData_XmlStructure_FormADT1")
            Finally
                If RemotClass_Obj IsNot Nothing Then RemotClass_Obj.Dispose()
            End Try
        Loop While messageResult = 9156
        Return ds
    End Function

    ''' <summary>
    ''' Returns the designation tables plus TempData_FormINC29 for Fyear. Visual Basic
    ''' identifiers ignore case, so callers may write either capitalisation of this method's
    ''' name.
    ''' </summary>
    Public Function GetData_XmlStructure_FormINc29(ByVal Fyear As Integer) As DataSet
        Dim ds As New DataSet
        Dim dset_FormINC As DataSet
        Do
            Dim RemotClass_Obj As W23ACDALC.GetRemotClassObject = Nothing
            Try
                RemotClass_Obj = New W23ACDALC.GetRemotClassObject
                ds = RemotClass_Obj.Desig_GetDesigData()
                ' Fyear goes straight to the remote call. This method applies no default when
                ' the year is zero or negative.
                dset_FormINC = RemotClass_Obj.GetData_XmlStructure_FormINC29(Fyear)
                If dset_FormINC IsNot Nothing Then
                    If dset_FormINC.Tables("TempData_FormINC29") IsNot Nothing Then
                        Dim newBtableForm20 As DataTable = dset_FormINC.Tables("TempData_FormINC29").Copy
                        newBtableForm20.AcceptChanges()
                        ds.Tables.Add(newBtableForm20)
                        ds.AcceptChanges()
                    End If
                End If
                Exit Do
            Catch sckex As System.Net.Sockets.SocketException
                messageResult = ShowMessageSrvConn()
                If messageResult = 9160 Then
                    messageResult = ShowMessageExit()
                    If messageResult = 9164 Then
                        messageResult = 9168
                    Else
                        ExitApplication()
                    End If
                End If
            Catch ex As Exception
                ShowMessageError(ex, "At Class=XmlStructure_BLL Function=GetData_XmlStructure_FormADT1")
            Finally
                If RemotClass_Obj IsNot Nothing Then RemotClass_Obj.Dispose()
            End Try
        Loop While messageResult = 9172
        Return ds
    End Function

    ''' <summary>
    ''' Takes two tables from the INC_1 set for Fyear: TempData_formINC1 and
    ''' CodeDescMaster_Table, in that order, each only when present.
    ''' </summary>
    Public Function GetData_XmlStructure_FormINC_1(ByVal Fyear As Integer) As DataSet
        Dim ds As New DataSet
        Dim dset_FormINC1 As DataSet
        Do
            Dim RemotClass_Obj As W23ACDALC.GetRemotClassObject = Nothing
            Try
                RemotClass_Obj = New W23ACDALC.GetRemotClassObject
                ds = RemotClass_Obj.Desig_GetDesigData

                dset_FormINC1 = RemotClass_Obj.GetData_XmlStructure_FormINC_1(Fyear)
                If dset_FormINC1 IsNot Nothing Then
                    If dset_FormINC1.Tables("TempData_formINC1") IsNot Nothing Then

                        Dim NewTable As DataTable = dset_FormINC1.Tables("TempData_formINC1").Copy
                        NewTable.AcceptChanges()
                        ds.Tables.Add(NewTable)
                        ds.AcceptChanges()
                    End If
                    ' This check does not depend on the one above, so the code/description
                    ' table is still copied when TempData_formINC1 is missing.
                    If dset_FormINC1.Tables("CodeDescMaster_Table") IsNot Nothing Then

                        Dim NewTable As DataTable = dset_FormINC1.Tables("CodeDescMaster_Table").Copy
                        NewTable.AcceptChanges()
                        ds.Tables.Add(NewTable)
                        ds.AcceptChanges()
                    End If
                End If
                Exit Do
            Catch sckex As System.Net.Sockets.SocketException
                messageResult = ShowMessageSrvConn()
                If messageResult = 9176 Then
                    messageResult = ShowMessageExit()
                    If messageResult = 9180 Then
                        messageResult = 9184
                    Else
                        ExitApplication()
                    End If
                End If
            Catch ex As Exception
                ShowMessageError(ex, "At Class=XmlStructure_BLL Function=GetData_XmlStructure_FormINC_1")
            Finally
                If RemotClass_Obj IsNot Nothing Then RemotClass_Obj.Dispose()
            End Try
        Loop While messageResult = 9188
        Return ds
    End Function

    ''' <summary>
    ''' Returns the designation tables plus XMLStructureMas_DPT3. It calls the remote member spelt
    ''' GetData_XMLStructre_FormDPT3, and that spelling must be kept for the call to resolve.
    ''' </summary>
    Public Function GetData_XmlStructure_FormDpt3(ByVal Fyear As Integer) As DataSet
        Dim ds As New DataSet
        Dim dset_FormDpt3 As DataSet
        Do
            Dim RemotClass_Obj As W23ACDALC.GetRemotClassObject = Nothing
            Try
                RemotClass_Obj = New W23ACDALC.GetRemotClassObject
                ds = RemotClass_Obj.Desig_GetDesigData()

                dset_FormDpt3 = RemotClass_Obj.GetData_XMLStructre_FormDPT3(Fyear)
                If dset_FormDpt3 IsNot Nothing Then
                    ' When the DPT3 set has no such table, the caller receives only the
                    ' designation tables.
                    If dset_FormDpt3.Tables("XMLStructureMas_DPT3") IsNot Nothing Then

                        Dim tempNewTable As DataTable = dset_FormDpt3.Tables("XMLStructureMas_DPT3").Copy
                        tempNewTable.AcceptChanges()
                        ds.Tables.Add(tempNewTable)
                        ds.AcceptChanges()
                    End If
                End If
                Exit Do
            Catch sckex As System.Net.Sockets.SocketException
                messageResult = ShowMessageSrvConn()
                If messageResult = 9192 Then
                    messageResult = ShowMessageExit()
                    If messageResult = 9196 Then
                        messageResult = 9200
                    Else
                        ExitApplication()
                    End If
                End If
            Catch ex As Exception
                ShowMessageError(ex, "At Class=XmlStructure_BLL Function=GetXmlStructure_FormDpt3")
            Finally
                If RemotClass_Obj IsNot Nothing Then RemotClass_Obj.Dispose()
            End Try
        Loop While messageResult = 9204
        Return ds
    End Function

    ''' <summary>
    ''' Returns the designation tables plus TempData_form_Mgt15. It calls the remote member
    ''' spelt GetData_XMLStructre_FormMGT15.
    ''' </summary>
    Public Function GetData_XmlStructure_FormMGT15(ByVal Fyear As Integer) As DataSet
        Dim ds As New DataSet
        Dim dset_FormMGT15 As DataSet
        Do
            Dim RemotClass_Obj As W23ACDALC.GetRemotClassObject = Nothing
            Try
                RemotClass_Obj = New W23ACDALC.GetRemotClassObject
                ds = RemotClass_Obj.Desig_GetDesigData()

                dset_FormMGT15 = RemotClass_Obj.GetData_XMLStructre_FormMGT15(Fyear)
                If dset_FormMGT15 IsNot Nothing Then
                    ' Only this table is copied, and any other tables in the MGT15 set are
                    ' discarded.
                    If dset_FormMGT15.Tables("TempData_form_Mgt15") IsNot Nothing Then

                        Dim NewTable As DataTable = dset_FormMGT15.Tables("TempData_form_Mgt15").Copy
                        NewTable.AcceptChanges()
                        ds.Tables.Add(NewTable)
                        ds.AcceptChanges()
                    End If
                End If
                Exit Do
            Catch sckex As System.Net.Sockets.SocketException
                messageResult = ShowMessageSrvConn()
                If messageResult = 9208 Then
                    messageResult = ShowMessageExit()
                    If messageResult = 9212 Then
                        messageResult = 9216
                    Else
                        ExitApplication()
                    End If
                End If
            Catch ex As Exception
                ShowMessageError(ex, "At Class=XmlStructure_BLL Function=GetData_XMLStructure_FormMGT15")
            Finally
                If RemotClass_Obj IsNot Nothing Then RemotClass_Obj.Dispose()
            End Try
        Loop While messageResult = 9220
        Return ds
    End Function

    ''' <summary>
    ''' Takes up to four tables from the INC22 set for Fyear, in this order: the two layouts
    ''' XMLStructureMas_INC22 and XMLStructureMasIFSC_INC22, TempData_form18_district and TempData_Form18_Roc. The last
    ''' two share their names with the tables returned by the District and Form18_Roc methods.
    ''' </summary>
    Public Function GetData_XmlStructure_FormINC22(ByVal Fyear As Integer) As DataSet
        Dim ds As New DataSet
        Dim dset_FormINC22 As DataSet
        Do
            Dim RemotClass_Obj As W23ACDALC.GetRemotClassObject = Nothing
            Try
                RemotClass_Obj = New W23ACDALC.GetRemotClassObject
                ds = RemotClass_Obj.Desig_GetDesigData()
                dset_FormINC22 = RemotClass_Obj.GetData_XmlStructure_FormINC22(Fyear)
                If dset_FormINC22 IsNot Nothing Then
                    ' Tables are appended in this order, so their index positions depend on
                    ' which ones exist. If the designation set has N tables and all four are
                    ' present, TempData_formINC22 sits at index N. If that table is missing,
                    ' CodeDescMaster_Table_form17 moves to N. Callers should therefore look
                    ' tables up by name.
                    If dset_FormINC22.Tables("XMLStructureMas_INC22") IsNot Nothing Then

                        Dim newBtableForm20 As DataTable = dset_FormINC22.Tables("XMLStructureMas_INC22").Copy
                        newBtableForm20.AcceptChanges()
                        ds.Tables.Add(newBtableForm20)
                        ds.AcceptChanges()
                    End If


                    ' Each block below runs whether or not the earlier tables were found.
                    If dset_FormINC22.Tables("XMLStructureMasIFSC_INC22") IsNot Nothing Then
                        Dim newBtableForm20 As DataTable = dset_FormINC22.Tables("XMLStructureMasIFSC_INC22").Copy
                        newBtableForm20.AcceptChanges()
                        ds.Tables.Add(newBtableForm20)
                        ds.AcceptChanges()
                    End If

                    If dset_FormINC22.Tables("TempData_form18_district") IsNot Nothing Then
                        Dim newBtableForm20 As DataTable = dset_FormINC22.Tables("TempData_form18_district").Copy
                        newBtableForm20.AcceptChanges()
                        ds.Tables.Add(newBtableForm20)
                        ds.AcceptChanges()
                    End If

                    If dset_FormINC22.Tables("TempData_Form18_Roc") IsNot Nothing Then
                        Dim newBtableForm20 As DataTable = dset_FormINC22.Tables("TempData_Form18_Roc").Copy
                        newBtableForm20.AcceptChanges()
                        ds.Tables.Add(newBtableForm20)
                        ds.AcceptChanges()
                    End If
                End If
                Exit Do
            Catch sckex As System.Net.Sockets.SocketException
                messageResult = ShowMessageSrvConn()
                If messageResult = 9224 Then
                    messageResult = ShowMessageExit()
                    If messageResult = 9228 Then
                        messageResult = 9232
                    Else
                        ExitApplication()
                    End If
                End If
            Catch ex As Exception
                ShowMessageError(ex, "At Class=XmlStructure_BLL Function=GetData_XmlStructure_FormINC22")
            Finally
                If RemotClass_Obj IsNot Nothing Then RemotClass_Obj.Dispose()
            End Try
        Loop While messageResult = 9236
        Return ds
    End Function

    ''' <summary>
    ''' Takes up to five period-specific tables from the SH7 set for Fyear and appends them in
    ''' the order checked. The local variable named dset_FormINC22 holds the SH7 set here.
    ''' </summary>
    Public Function GetData_XmlStructure_FormSH7(ByVal Fyear As Integer) As DataSet
        Dim ds As New DataSet
        Dim dset_FormINC22 As DataSet
        Do
            Dim RemotClass_Obj As W23ACDALC.GetRemotClassObject = Nothing
            Try
                RemotClass_Obj = New W23ACDALC.GetRemotClassObject
                ds = RemotClass_Obj.Desig_GetDesigData()

                dset_FormINC22 = RemotClass_Obj.GetData_XmlStructure_FormSH7(Fyear)
                If dset_FormINC22 IsNot Nothing Then
                    ' Each of the five checks is independent, so any subset of the period
                    ' tables may be present in the result.
                    If dset_FormINC22.Tables("TempData_formSH7_Upto_2005") IsNot Nothing Then

                        Dim newBtableForm20 As DataTable = dset_FormINC22.Tables("TempData_formSH7_Upto_2005").Copy
                        newBtableForm20.AcceptChanges()
                        ds.Tables.Add(newBtableForm20)
                        ds.AcceptChanges()
                    End If

                    ' These table names must match those in the SH7 set character for
                    ' character, apart from case. A mismatch silently leaves that period out.
                    If dset_FormINC22.Tables("TempData_FormSh7_FromPer_210905_To_170905") IsNot Nothing Then
                        Dim newBtableForm20 As DataTable = dset_FormINC22.Tables("TempData_FormSh7_FromPer_210905_To_170905").Copy
                        newBtableForm20.AcceptChanges()
                        ds.Tables.Add(newBtableForm20)
                        ds.AcceptChanges()
                    End If

                    If dset_FormINC22.Tables("TempData_FormSh7_FromPer_180905_To_290906") IsNot Nothing Then
                        Dim newBtableForm20 As DataTable = dset_FormINC22.Tables("TempData_FormSh7_FromPer_180905_To_290906").Copy
                        newBtableForm20.AcceptChanges()
                        ds.Tables.Add(newBtableForm20)
                        ds.AcceptChanges()
                    End If

                    If dset_FormINC22.Tables("TempData_FormSh7_FromPer_300906_To_280907") IsNot Nothing Then

                        Dim newBtableForm20 As DataTable = dset_FormINC22.Tables("TempData_FormSh7_FromPer_300906_To_280907").Copy
                        newBtableForm20.AcceptChanges()
                        ds.Tables.Add(newBtableForm20)
                        ds.AcceptChanges()
                    End If

                    If dset_FormINC22.Tables("TempData_FormSh7_FromPer_150808_To_120810") IsNot Nothing Then
                        Dim newBtableForm20 As DataTable = dset_FormINC22.Tables("TempData_FormSh7_FromPer_150808_To_120810").Copy
                        newBtableForm20.AcceptChanges()
                        ds.Tables.Add(newBtableForm20)
                        ds.AcceptChanges()

                    End If
                End If
                Exit Do
            Catch sckex As System.Net.Sockets.SocketException
                messageResult = ShowMessageSrvConn()
                If messageResult = 9240 Then
                    messageResult = ShowMessageExit()
                    If messageResult = 9244 Then
                        messageResult = 9248
                    Else
                        ExitApplication()
                    End If
                End If
            Catch ex As Exception
                ShowMessageError(ex, "At Class=XmlStructure_Bll Function=GetData_XmlStructure_FormSH7")
            Finally
                If RemotClass_Obj IsNot Nothing Then RemotClass_Obj.Dispose()
            End Try
        Loop While messageResult = 9252
        Return ds
    End Function

    ''' <summary>
    ''' Takes up to three tables from the GNL2 set for Fyear: TempData_FormGNL2,
    ''' TempData_FormGNL2_PropOwner and TempData_FormGNL2_CoOwner, in that order.
    ''' </summary>
    Public Function GetData_XmlStructure_FormGNL2(ByVal Fyear As Integer) As DataSet
        Dim ds As New DataSet
        Dim dset_XmlStructure_FormGNL2 As DataSet
        Do
            Dim RemotClass_Obj As W23ACDALC.GetRemotClassObject = Nothing
            Try
                RemotClass_Obj = New W23ACDALC.GetRemotClassObject
                ds = RemotClass_Obj.Desig_GetDesigData()

                dset_XmlStructure_FormGNL2 = RemotClass_Obj.GetData_XmlStructure_FormGNL2(Fyear)
                If dset_XmlStructure_FormGNL2 IsNot Nothing Then
                    If dset_XmlStructure_FormGNL2.Tables("TempData_FormGNL2") IsNot Nothing Then
                        Dim newBtableFormGNL2 As DataTable = dset_XmlStructure_FormGNL2.Tables("TempData_FormGNL2").Copy
                        newBtableFormGNL2.AcceptChanges()
                        ds.Tables.Add(newBtableFormGNL2)
                        ds.AcceptChanges()
                    End If
                    ' The property-owner table is copied even when the main GNL2 table is
                    ' absent.
                    If dset_XmlStructure_FormGNL2.Tables("TempData_FormGNL2_PropOwner") IsNot Nothing Then
                        Dim newBtableFormGNL2_PropOwner As DataTable = dset_XmlStructure_FormGNL2.Tables("TempData_FormGNL2_PropOwner").Copy
                        newBtableFormGNL2_PropOwner.AcceptChanges()
                        ds.Tables.Add(newBtableFormGNL2_PropOwner)
                        ds.AcceptChanges()
                    End If

                    ' Like the other two, the co-owner table is copied only when present, so
                    ' callers must check each by name before use.
                    If dset_XmlStructure_FormGNL2.Tables("TempData_FormGNL2_CoOwner") IsNot Nothing Then
                        Dim newBtableFormGNL2_CoOwner As DataTable = dset_XmlStructure_FormGNL2.Tables("TempData_FormGNL2_CoOwner").Copy
                        newBtableFormGNL2_CoOwner.AcceptChanges()
                        ds.Tables.Add(newBtableFormGNL2_CoOwner)
                        ds.AcceptChanges()
                    End If

                End If
                Exit Do
            Catch sckex As System.Net.Sockets.SocketException
                messageResult = ShowMessageSrvConn()
                If messageResult = 9256 Then
                    messageResult = ShowMessageExit()
                    If messageResult = 9260 Then
                        messageResult = 9264
                    Else
                        ExitApplication()
                    End If
                End If
            Catch ex As Exception
                ShowMessageError(ex, "At Class=XmlStructure_BLL Function=GetData_XmlStructure_FormGNL2")
            Finally
                If RemotClass_Obj IsNot Nothing Then RemotClass_Obj.Dispose()
            End Try
        Loop While messageResult = 9268
        Return ds
    End Function

    ''' <summary>
    ''' Takes TempData_FormGNL3 and CodeDescMaster_Table from the GNL3 set for Fyear, each only
    ''' when present.
    ''' </summary>
    Public Function GetData_XmlStructure_FormGNL3(ByVal Fyear As Integer) As DataSet
        Dim ds As New DataSet
        Dim dset_XmlStructure_FormGNL3 As DataSet
        Do
            Dim RemotClass_Obj As W23ACDALC.GetRemotClassObject = Nothing
            Try
                RemotClass_Obj = New W23ACDALC.GetRemotClassObject
                ds = RemotClass_Obj.Desig_GetDesigData()

                dset_XmlStructure_FormGNL3 = RemotClass_Obj.GetData_XmlStructure_FormGNL3(Fyear)
                If dset_XmlStructure_FormGNL3 IsNot Nothing Then
                    If dset_XmlStructure_FormGNL3.Tables("TempData_FormGNL3") IsNot Nothing Then

                        Dim newBtableFormGNL3 As DataTable = dset_XmlStructure_FormGNL3.Tables("TempData_FormGNL3").Copy
                        newBtableFormGNL3.AcceptChanges()
                        ds.Tables.Add(newBtableFormGNL3)
                        ds.AcceptChanges()
                    End If

                    ' A second copy under the same variable name is legal because the earlier
                    ' Dim is confined to its own If block.
                    If dset_XmlStructure_FormGNL3.Tables("CodeDescMaster_Table") IsNot Nothing Then

                        Dim newBtableFormGNL3 As DataTable = dset_XmlStructure_FormGNL3.Tables("CodeDescMaster_Table").Copy
                        newBtableFormGNL3.AcceptChanges()
                        ds.Tables.Add(newBtableFormGNL3)
                        ds.AcceptChanges()
                    End If
                End If
                Exit Do
            Catch sckex As System.Net.Sockets.SocketException
                messageResult = ShowMessageSrvConn()
                If messageResult = 9272 Then
                    messageResult = ShowMessageExit()
                    If messageResult = 9276 Then
                        messageResult = 9280
                    Else
                        ExitApplication()
                    End If
                End If
            Catch ex As Exception
                ShowMessageError(ex, "At Class=Xml_Structure_BLL Function=GetData_XmlStructure_FormGNL3")
            Finally
                If RemotClass_Obj IsNot Nothing Then RemotClass_Obj.Dispose()
            End Try
        Loop While messageResult = 9284
        Return ds
    End Function


    ''' <summary>
    ''' Takes up to six tables from the MGT14 set for Fyear: directors, fixed assets,
    ''' CodeDescMaster_Table, TempData_indusact_form23, TempData_Form23 and TempData_Form23_ProReso
    ''' (the merged resolutions' layout). The two before it carry the same names as the tables
    ''' returned by the IndusAct and PurposeOfReso methods.
    ''' </summary>
    Public Function GetData_XmlStructure_FormMGT14(ByVal Fyear As Integer) As DataSet
        Dim ds As New DataSet
        Dim dset_XmlStructure_FormMGT14 As DataSet
        Do
            Dim RemotClass_Obj As W23ACDALC.GetRemotClassObject = Nothing
            Try
                RemotClass_Obj = New W23ACDALC.GetRemotClassObject
                ds = RemotClass_Obj.Desig_GetDesigData()

                dset_XmlStructure_FormMGT14 = RemotClass_Obj.GetData_XmlStructure_FormMGT14(Fyear)
                If dset_XmlStructure_FormMGT14 IsNot Nothing Then
                    ' Every table in this method is copied through a variable named
                    ' newBtableFormGNL3. Each Dim is scoped to its own block, so the copies
                    ' stay separate.
                    If dset_XmlStructure_FormMGT14.Tables("TempData_FormMgt14_Directors") IsNot Nothing Then

                        Dim newBtableFormGNL3 As DataTable = dset_XmlStructure_FormMGT14.Tables("TempData_FormMgt14_Directors").Copy
                        newBtableFormGNL3.AcceptChanges()
                        ds.Tables.Add(newBtableFormGNL3)
                        ds.AcceptChanges()
                    End If

                    If dset_XmlStructure_FormMGT14.Tables("TempData_FormMgt14_FixedAssets") IsNot Nothing Then

                        Dim newBtableFormGNL3 As DataTable = dset_XmlStructure_FormMGT14.Tables("TempData_FormMgt14_FixedAssets").Copy
                        newBtableFormGNL3.AcceptChanges()
                        ds.Tables.Add(newBtableFormGNL3)
                        ds.AcceptChanges()
                    End If

                    If dset_XmlStructure_FormMGT14.Tables("CodeDescMaster_Table") IsNot Nothing Then

                        Dim newBtableFormGNL3 As DataTable = dset_XmlStructure_FormMGT14.Tables("CodeDescMaster_Table").Copy
                        newBtableFormGNL3.AcceptChanges()
                        ds.Tables.Add(newBtableFormGNL3)
                        ds.AcceptChanges()
                    End If

                    ' If any of the five names were already in the designation set, Add would
                    ' throw part way through. The tables added before it would remain in ds,
                    ' which is then returned after the general handler.
                    If dset_XmlStructure_FormMGT14.Tables("TempData_indusact_form23") IsNot Nothing Then

                        Dim newBtableFormGNL3 As DataTable = dset_XmlStructure_FormMGT14.Tables("TempData_indusact_form23").Copy
                        newBtableFormGNL3.AcceptChanges()
                        ds.Tables.Add(newBtableFormGNL3)
                        ds.AcceptChanges()
                    End If

                    If dset_XmlStructure_FormMGT14.Tables("TempData_Form23") IsNot Nothing Then

                        Dim newBtableFormGNL3 As DataTable = dset_XmlStructure_FormMGT14.Tables("TempData_Form23").Copy
                        newBtableFormGNL3.AcceptChanges()
                        ds.Tables.Add(newBtableFormGNL3)
                        ds.AcceptChanges()
                    End If

                    If dset_XmlStructure_FormMGT14.Tables("TempData_Form23_ProReso") IsNot Nothing Then

                        Dim newBtableFormGNL3 As DataTable = dset_XmlStructure_FormMGT14.Tables("TempData_Form23_ProReso").Copy
                        newBtableFormGNL3.AcceptChanges()
                        ds.Tables.Add(newBtableFormGNL3)
                        ds.AcceptChanges()
                    End If

                End If
                Exit Do
            Catch sckex As System.Net.Sockets.SocketException
                messageResult = ShowMessageSrvConn()
                If messageResult = 9288 Then
                    messageResult = ShowMessageExit()
                    If messageResult = 9292 Then
                        messageResult = 9296
                    Else
                        ExitApplication()
                    End If
                End If
            Catch ex As Exception
                ShowMessageError(ex, "At Class=XmlStructure_BLL Function=GetData_XmlStructure_FormMGT14")
            Finally
                If RemotClass_Obj IsNot Nothing Then RemotClass_Obj.Dispose()
            End Try
        Loop While messageResult = 9300
        Return ds
    End Function

    ''' <summary>
    ''' Takes TempData_Form_DIR12 and CodeDescMaster_Table from the DIR12 set for Fyear, each
    ''' copied only when present.
    ''' </summary>
    Public Function GetData_XmlStructure_FormDIR12(ByVal Fyear As Integer) As DataSet
        Dim ds As New DataSet
        Dim dset_XmlStructure_FormDir12 As DataSet
        Do
            Dim RemotClass_Obj As W23ACDALC.GetRemotClassObject = Nothing
            Try
                RemotClass_Obj = New W23ACDALC.GetRemotClassObject
                ds = RemotClass_Obj.Desig_GetDesigData()

                dset_XmlStructure_FormDir12 = RemotClass_Obj.GetData_XmlStructure_FormDIR12(Fyear)
                If dset_XmlStructure_FormDir12 IsNot Nothing Then
                    If dset_XmlStructure_FormDir12.Tables("TempData_Form_DIR12") IsNot Nothing Then
                        Dim newBtableFormDir12 As DataTable = dset_XmlStructure_FormDir12.Tables("TempData_Form_DIR12").Copy
                        newBtableFormDir12.AcceptChanges()
                        ds.Tables.Add(newBtableFormDir12)
                        ds.AcceptChanges()
                    End If
                    ' The code/description table is looked up independently of the DIR12 table
                    ' above.
                    If dset_XmlStructure_FormDir12.Tables("CodeDescMaster_Table") IsNot Nothing Then
                        Dim newBtableFormDir12 As DataTable = dset_XmlStructure_FormDir12.Tables("CodeDescMaster_Table").Copy
                        newBtableFormDir12.AcceptChanges()
                        ds.Tables.Add(newBtableFormDir12)
                        ds.AcceptChanges()
                    End If
                End If
                Exit Do
            Catch sckex As System.Net.Sockets.SocketException
                messageResult = ShowMessageSrvConn()
                If messageResult = 9304 Then
                    messageResult = ShowMessageExit()
                    If messageResult = 9308 Then
                        messageResult = 9312
                    Else
                        ExitApplication()
                    End If
                End If
            Catch ex As Exception
                ShowMessageError(ex, "At Class=XmlStructure_BLL Function=GetData_XmlStructure_FormDIR12")
            Finally
                If RemotClass_Obj IsNot Nothing Then RemotClass_Obj.Dispose()
            End Try
        Loop While messageResult = 9316
        Return ds
    End Function
    ''' <summary>
    ''' Takes no year. It merges TempData_Form_DIR3 and CodeDescMaster_Table from the DIR3 set
    ''' into the designation tables.
    ''' </summary>
    Public Function GetData_XmlStructure_FormDIR3() As DataSet
        Dim ds As New DataSet
        Dim dset_XmlStructure_FormDir3 As DataSet
        Do
            Dim RemotClass_Obj As W23ACDALC.GetRemotClassObject = Nothing
            Try
                RemotClass_Obj = New W23ACDALC.GetRemotClassObject
                ds = RemotClass_Obj.Desig_GetDesigData()

                dset_XmlStructure_FormDir3 = RemotClass_Obj.GetData_XmlStructure_FormDIR3()
                If dset_XmlStructure_FormDir3 IsNot Nothing Then
                    If dset_XmlStructure_FormDir3.Tables("TempData_Form_DIR3") IsNot Nothing Then

                        Dim newBtableFormDir13 As DataTable = dset_XmlStructure_FormDir3.Tables("TempData_Form_DIR3").Copy
                        newBtableFormDir13.AcceptChanges()
                        ds.Tables.Add(newBtableFormDir13)
                        ds.AcceptChanges()
                    End If


                    ' When this table is missing, the result holds only the designation tables
                    ' and, if found, the DIR3 table.
                    If dset_XmlStructure_FormDir3.Tables("CodeDescMaster_Table") IsNot Nothing Then

                        Dim newBtableFormDir13 As DataTable = dset_XmlStructure_FormDir3.Tables("CodeDescMaster_Table").Copy
                        newBtableFormDir13.AcceptChanges()
                        ds.Tables.Add(newBtableFormDir13)
                        ds.AcceptChanges()
                    End If
                End If
                Exit Do
            Catch sckex As System.Net.Sockets.SocketException
                messageResult = ShowMessageSrvConn()
                If messageResult = 9320 Then
                    messageResult = ShowMessageExit()
                    If messageResult = 9324 Then
                        messageResult = 9328
                    Else
                        ExitApplication()
                    End If
                End If
            Catch ex As Exception
                ShowMessageError(ex, "At Class=XmlStructure_BLL Function=GetData_XmlStructure_FormDIR12")
            Finally
                If RemotClass_Obj IsNot Nothing Then RemotClass_Obj.Dispose()
            End Try
        Loop While messageResult = 9332
        Return ds
    End Function

    ''' <summary>
    ''' Takes no year. It merges TempData_Form_DIR3KYC and CodeDescMaster_Table from the DIR3KYC
    ''' set into the designation tables, following the same path as the DIR3 method with its own
    ''' dialog constants.
    ''' </summary>
    Public Function GetData_XmlStructure_FormDIR3KYC() As DataSet
        Dim ds As New DataSet
        Dim dset_XmlStructure_FormDir3 As DataSet
        Do
            Dim RemotClass_Obj As W23ACDALC.GetRemotClassObject = Nothing
            Try
                RemotClass_Obj = New W23ACDALC.GetRemotClassObject
                ds = RemotClass_Obj.Desig_GetDesigData()

                dset_XmlStructure_FormDir3 = RemotClass_Obj.GetData_XmlStructure_FormDIR3KYC()
                If dset_XmlStructure_FormDir3 IsNot Nothing Then
                    ' Each table is taken only when present, so the caller must check both
                    ' names before reading.
                    If dset_XmlStructure_FormDir3.Tables("TempData_Form_DIR3KYC") IsNot Nothing Then

                        Dim newBtableFormDir13 As DataTable = dset_XmlStructure_FormDir3.Tables("TempData_Form_DIR3KYC").Copy
                        newBtableFormDir13.AcceptChanges()
                        ds.Tables.Add(newBtableFormDir13)
                        ds.AcceptChanges()
                    End If


                    If dset_XmlStructure_FormDir3.Tables("CodeDescMaster_Table") IsNot Nothing Then

                        Dim newBtableFormDir13 As DataTable = dset_XmlStructure_FormDir3.Tables("CodeDescMaster_Table").Copy
                        newBtableFormDir13.AcceptChanges()
                        ds.Tables.Add(newBtableFormDir13)
                        ds.AcceptChanges()
                    End If
                End If
                Exit Do
            Catch sckex As System.Net.Sockets.SocketException
                messageResult = ShowMessageSrvConn()
                If messageResult = 9336 Then
                    messageResult = ShowMessageExit()
                    If messageResult = 9340 Then
                        messageResult = 9344
                    Else
                        ExitApplication()
                    End If
                End If
            Catch ex As Exception
                ShowMessageError(ex, "At Class=XmlStructure_BLL Function=GetData_XmlStructure_FormDIR3KYC")
            Finally
                If RemotClass_Obj IsNot Nothing Then RemotClass_Obj.Dispose()
            End Try
        Loop While messageResult = 9348
        Return ds
    End Function



    ''' <summary>
    ''' Takes up to five tables from the CHG1 set for Fyear, in this order: TempData_FormCHG1,
    ''' TempData_Form23_PriService_ProdCode, CodeDescMaster_Table, TempData_Form8 and
    ''' TempData_Form17. The last two share names with the Form8 and Form17 results.
    ''' </summary>
    Public Function GetData_XmlStructure_FormCHG1(ByVal Fyear As Integer) As DataSet
        Dim ds As New DataSet
        Dim dset_XmlStructure_FormCHG1 As DataSet
        Do
            Dim RemotClass_Obj As W23ACDALC.GetRemotClassObject = Nothing
            Try
                RemotClass_Obj = New W23ACDALC.GetRemotClassObject
                ds = RemotClass_Obj.Desig_GetDesigData()

                dset_XmlStructure_FormCHG1 = RemotClass_Obj.GetData_XmlStructure_FormCHG1(Fyear)
                If dset_XmlStructure_FormCHG1 IsNot Nothing Then
                    If dset_XmlStructure_FormCHG1.Tables("TempData_FormCHG1") IsNot Nothing Then
                        Dim newBtableFormCHG1 As DataTable = dset_XmlStructure_FormCHG1.Tables("TempData_FormCHG1").Copy
                        newBtableFormCHG1.AcceptChanges()
                        ds.Tables.Add(newBtableFormCHG1)
                        ds.AcceptChanges()
                    End If

                    ' This and the following blocks reuse one variable name, each Dim scoped
                    ' to its own If block, so every copy is a separate table.
                    If dset_XmlStructure_FormCHG1.Tables("TempData_Form23_PriService_ProdCode") IsNot Nothing Then
                        Dim newBtableForm23 As DataTable = dset_XmlStructure_FormCHG1.Tables("TempData_Form23_PriService_ProdCode").Copy
                        newBtableForm23.AcceptChanges()
                        ds.Tables.Add(newBtableForm23)
                        ds.AcceptChanges()
                    End If

                    If dset_XmlStructure_FormCHG1.Tables("CodeDescMaster_Table") IsNot Nothing Then
                        Dim newBtableForm23 As DataTable = dset_XmlStructure_FormCHG1.Tables("CodeDescMaster_Table").Copy
                        newBtableForm23.AcceptChanges()
                        ds.Tables.Add(newBtableForm23)
                        ds.AcceptChanges()
                    End If

                    ' A missing TempData_Form8 leaves the remaining tables unaffected, since
                    ' each check stands alone.
                    If dset_XmlStructure_FormCHG1.Tables("TempData_Form8") IsNot Nothing Then
                        Dim newBtableForm23 As DataTable = dset_XmlStructure_FormCHG1.Tables("TempData_Form8").Copy
                        newBtableForm23.AcceptChanges()
                        ds.Tables.Add(newBtableForm23)
                        ds.AcceptChanges()
                    End If

                    If dset_XmlStructure_FormCHG1.Tables("TempData_Form17") IsNot Nothing Then
                        Dim newBtableForm23 As DataTable = dset_XmlStructure_FormCHG1.Tables("TempData_Form17").Copy
                        newBtableForm23.AcceptChanges()
                        ds.Tables.Add(newBtableForm23)
                        ds.AcceptChanges()
                    End If
                End If




                ' The loop is left once all five checks are done without an exception.
                Exit Do
            Catch sckex As System.Net.Sockets.SocketException
                messageResult = ShowMessageSrvConn()
                If messageResult = 9352 Then
                    messageResult = ShowMessageExit()
                    If messageResult = 9356 Then
                        messageResult = 9360
                    Else
                        ExitApplication()
                    End If
                End If
            Catch ex As Exception
                ShowMessageError(ex, "At Class=XmlStructure_Bll Function=GetData_XmlStructure_FormCHG1")
            Finally
                If RemotClass_Obj IsNot Nothing Then RemotClass_Obj.Dispose()
            End Try
        Loop While messageResult = 9364
        Return ds
    End Function

    ''' <summary>The AOC-4 XML layout with the values saved for the year and form type (table "data").</summary>
    Public Function GetData_XmlStructure_FormAOC4(ByVal Fyear As Integer, ByVal FormType As String) As DataSet
        Dim remote As New W23ACDALC.GetRemotClassObject
        GetData_XmlStructure_FormAOC4 = remote.GetData_XmlStructure_FormAOC4(Fyear, FormType)
        remote.Dispose()
    End Function
End Class
