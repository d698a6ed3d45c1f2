' Members that the pieces of cls_GenerateXML_FormPAS3 use and no piece declares, written from their callers.
' Values the code hides or that no caller shows (constants given "", fields left unset, lookups that
' give "", 0 or Nothing) are plain stand-ins holding the type's empty value; nothing is decoded.
Partial Class cls_GenerateXML_FormPAS3
    ''' <summary>
    ''' Declared As Object with no initializer, so it reads as Nothing until assigned and is used
    ''' late-bound.
    ''' </summary>
    Friend adend As Object
    Friend adstart As Object
    ''' <summary>
    ''' Nothing and DBNull.Value both give "", which keeps CStr from failing on a null column. Other
    ''' values go through CStr, so True gives "True" and a Date is formatted by the current culture.
    ''' </summary>
    Friend Function CheckNullStr(ByVal value As Object) As String
        If value Is Nothing OrElse IsDBNull(value) Then Return ""
        Return CStr(value)
    End Function
    Friend conBusinessCategory As Object
    ''' <summary>
    ''' Compile-time "". Joined with &amp; it adds no characters, and it equals each other empty
    ''' String constant in this class.
    ''' </summary>
    Friend Const conEndTag As String = ""
    Friend Const conEndTagOnly As String = ""
    Friend Const conFldFilter As String = ""
    Friend Const conForm2ID As String = ""
    Friend Const conGroup1 As String = ""
    Friend Const conRSID As String = ""
    Friend Const conStartTag As String = ""
    Friend Const conStartTag2 As String = ""
    Friend Const conXMLSeq As String = ""
    Friend conXMLStart As Object
    Friend f12bAa20c As Object
    Friend f12bAa20p As Object
    Friend f12bAa30 As Object
    Friend f12bAa9 As Object
    Friend f12bAadcs20 As Object
    Friend f12bAda10 As Object
    ''' <summary>
    ''' Both fields of this nested class are Public Shared. One copy serves every instance of
    ''' cls_GenerateXML_FormPAS3 and every thread, so a value set while one form is generated is
    ''' still there for the next.
    ''' </summary>
    Friend NotInheritable Class Form1_Entity
        Public Shared colForm2Pas3_SectionDtl As Object
        Public Shared colForm2Pas3_SectionDtlItem As Object
    End Class
    ''' <summary>
    ''' Returns Nothing for any argument. With &amp; it adds no text, but a member call on the
    ''' result throws NullReferenceException.
    ''' </summary>
    Friend Function FormatState(ByVal arg1 As Object) As Object
        Return Nothing
    End Function
    ''' <summary>
    ''' Works like FormatState: the argument is ignored and Nothing comes back.
    ''' </summary>
    Friend Function FormatZipCode(ByVal arg1 As Object) As Object
        Return Nothing
    End Function
    Friend gAddrCtry As Object
    Friend Const gAddress As String = ""
    Friend gAddrLine As Object
    Friend gAddrPCode As Object
    Friend gAddrState As Object
    Friend gcCheckBoxFormtextRB As Object
    Friend gcCheckBoxFormtextRBActAA As Object
    Friend gcCheckBoxFormtextRBCSetOff As Object
    Friend gcCheckBoxFormtextRBInv As Object
    Friend gcCheckBoxFormtextRBJanAA As Object
    Friend gcCheckBoxFormtextRBJanReliefs As Object
    Friend gcCheckBoxFormtextRBLossAA As Object
    Friend gcCheckBoxFormtextRBOther As Object
    Friend gcCheckBoxFormtextRBOtherAdd As Object
    Friend gcCheckBoxFormtextRBOtherDeduct As Object
    Friend gcDropBoxFormtextRB As Object
    Friend Const gcFieldValue As String = ""
    Friend gCityCode As Object
    Friend gcNILComboFormtextRB As Object
    Friend gcOthInfoCode1 As Object
    Friend gcOthInfoCode2 As Object
    Friend gcOthInfoCode3 As Object
    Friend gcOthInfoCode4 As Object
    Friend gcOthInfoCode5 As Object
    Friend gcOthInfoCode6 As Object
    Friend gcOthInfoTag1 As Object
    Friend gcOthInfoTag2 As Object
    Friend gcOthInfoTag3 As Object
    Friend gcOthInfoTag4 As Object
    Friend gcOthInfoTag5 As Object
    ''' <summary>
    ''' These Object fields read as Nothing until assigned. Compared with = to a String, Nothing
    ''' counts as "".
    ''' </summary>
    Friend gcSQLRDB_0E As Object
    Friend gcSQLRDB_0N As Object
    Friend gcSQLRDB_0Y As Object
    Friend gcSQLRDB_1N As Object
    Friend gcSQLRDB_1Y As Object
    Friend gcSQLRDB_2Y As Object
    Friend gcSQLRDB_3E As Object
    Friend gcSQLRDB_INT_TYPE As Object
    Friend gcSQLRDB_NUM_TYPE As Object
    Friend gcSQLRDB_RBY As Object
    Friend gcSQLRDB_STR_TYPE As Object
    Friend gcType_Char As Object
    Friend gcType_Date As Object
    Friend gcType_Int As Object
    Friend gcType_Num As Object
    Friend gcType_String As Object
    Friend gDataType As Object
    Friend Const gFieldMapping As String = ""
    Friend gFieldName As Object
    Friend gFieldType As Object
    Friend Const gGroup As String = ""
    Friend Const gGroupDtl As String = ""
    Friend gIsn As Object
    Friend gname As Object
    Friend gNewNRIC As Object
    Friend gObject As Object
    Friend goca As Object
    Friend gOldNRIC As Object
    Friend GroupEnd As Object
    Friend GroupStart As Object
    Friend gsDateFormatXML As Object
    Friend gsDesignXMLClass As Object
    Friend gSeqFlag As Object
    Friend gSeqNo As Object
    Friend Const gsFormtext As String = ""
    Friend gsNumFormat As Object
    Friend Const gTableName As String = ""
    Friend gTblName As Object
    Friend gUserID As Object
    Friend itemsectionend As Object
    Friend itemsectionstart As Object
    Friend itemssectionstart As Object
    Friend KTIssue As Object
    Friend NumOfReview As Object
    Friend periodfrom2end As Object
    Friend periodfromend As Object
    Friend periodfromstart As Object
    Friend sectioncode34 As Object
End Class
