' Members that the pieces of DirectorMasterAddidtionldetails use and no piece declares, written from their callers.
' Where the callers show only a member's shape: a value holder is an Object left empty (Nothing), a
' function hands back its first argument, and a Sub does nothing.
Partial Class DirectorMasterAddidtionldetails
    ' LayoutValues / LayoutTexts: numeric-id lookups of layout values the code hides. Plain stand-ins
    ' returning the type's empty value (0 or ""); no decoder.
    Friend NotInheritable Class LayoutValues
        Public Shared Function IntAt(ByVal id As Integer) As Integer
            Return 0
        End Function
        Public Shared Function DoubleAt(ByVal id As Integer) As Double
            Return 0
        End Function
        Public Shared Function SingleAt(ByVal id As Integer) As Single
            Return 0
        End Function
    End Class
    Friend NotInheritable Class LayoutTexts
        Public Shared Function TextAt(ByVal id As Integer) As String
            Return ""
        End Function
    End Class
    Friend NotInheritable Class objEncrypDecrypt
        Public Shared Function DecrytWord(ParamArray args() As Object) As Object
            Return If(args.Length > 0, args(0), Nothing)
        End Function
    End Class
    Friend Function CStrN(ParamArray args() As Object) As String
        ' Text of a value: Nothing and DBNull give "".
        If args.Length = 0 OrElse args(0) Is Nothing OrElse IsDBNull(args(0)) Then Return ""
        Return CStr(args(0))
    End Function
    Friend NotInheritable Class dobj
        Public Shared Function getcountrycode(ParamArray args() As Object) As Object
            Return If(args.Length > 0, args(0), Nothing)
        End Function
        Public Shared Function getdialcode(ParamArray args() As Object) As Object
            Return If(args.Length > 0, args(0), Nothing)
        End Function
    End Class
    Friend NotInheritable Class gstru_AppInfo
        Public Shared AppName As Object
        Public Shared ISDEMO_INTERNAL As Object
        Public Shared CompanyName As Object
    End Class
    Friend odv As Object
    Friend odu As Object
    Friend NotInheritable Class objsession
        ' The company whose directors are listed and completed: the company worked on.
        Public Shared ReadOnly Property CompanyUID As Integer
            Get
                Return CLSCompny.c_CompId
            End Get
        End Property
        Public Shared MessageCaption As Object
    End Class
    Friend odt As Object
    Friend odr As W23ACBLL.Certificate_Master_BLL
    Friend odq As W23ACBLL.DirectorMaster
    Friend NotInheritable Class chkWether
        Public Shared Checked As Object
    End Class
    Friend NotInheritable Class chkUnable
        Public Shared Checked As Object
    End Class
    Friend vMsgTitle As Object
    Friend NotInheritable Class clsGlobalVariables
        Public Shared L_strServerName As Object
    End Class
    ' The ids the save writes are valid: a director is chosen.
    Friend Function Validvarid(ParamArray args() As Object) As Object
        Return iMasterId > 0
    End Function
    Friend Sub FillStates(ParamArray args() As Object)
    End Sub
    Friend Sub cls_disabled(ParamArray args() As Object)
    End Sub
    ' The chosen director's saved address, as the list holds it: its id (a re-save updates it) and boxes.
    Friend Sub filllstadres(ParamArray args() As Object)
        Dim r As DataRow = dsDirecot.Tables("Directorsdetail").Select("Id=" & iMasterId)(0)
        iAddressID = Val(CStrN(r("AddressId")))
        txtDirectorAddressD1.Text = CStrN(r("Line1"))
        txtDirectorAddressD2.Text = CStrN(r("Line2"))
        txtDirectorAddressD3.Text = CStrN(r("City"))
        txtDirectorAddressD4.Text = CStrN(r("email"))
        txtDirectorAddressD5.Text = CStrN(r("Pin"))
        txtDirectorAddressT1.Text = CStrN(r("Phone"))
        txtDirectorAddressT2.Text = CStrN(r("PhoneCode"))
        txtDirectorAddressT3.Text = CStrN(r("Fax"))
        cmbStateName.Text = CStrN(r("StateDetail"))
    End Sub
    ' The chosen director's saved details, as the list holds them: their id (a re-save updates them),
    ' boxes and options, read back with the values lstvwDirector_Add stores.
    Friend Sub cls_filllstdetail(ParamArray args() As Object)
        Dim r As DataRow = dsDirecot.Tables("Directorsdetail").Select("Id=" & iMasterId)(0)
        iDetailId = Val(CStrN(r("DetailId")))
        txtBirthplace.Text = CStrN(r("BirthPlace"))
        optBritishCitizen.Checked = iDetailId > 0 AndAlso Val(CStrN(r("Citizen"))) = 0
        optforeignCitizen.Checked = Val(CStrN(r("Citizen"))) = 1
        chkLimited.Checked = CStrN(r("wether")) = "2"
        optResident.Checked = Val(CStrN(r("ResidentalAdd"))) = 1
        optNonResident.Checked = Val(CStrN(r("ResidentalAdd"))) = 2
        optSold.Checked = iDetailId > 0 AndAlso Val(CStrN(r("FlagN1"))) = 0
        optAllotment.Checked = Val(CStrN(r("FlagN1"))) = 1
        txtFahtherFName.Text = CStrN(r("Fath_FName"))
        txtFahtherLName.Text = CStrN(r("Fath_LName"))
        txtFahtherMidName.Text = CStrN(r("Fath_MidName"))
    End Sub
    Friend Sub AddlandDetail(ParamArray args() As Object)
    End Sub
    Friend vttpincode As Object
    Friend vblnDemo As Object
    Friend vCompanyName As Object
    Friend vUId As Object
    Friend Sub SaveGeneratedXml(ParamArray args() As Object)
    End Sub
End Class
