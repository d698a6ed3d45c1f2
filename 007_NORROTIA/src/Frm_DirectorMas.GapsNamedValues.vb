' Members that Frm_DirectorMas (pieces Frm_DirectorMas.* and frm_DirectorMas.*) uses and no piece declares, written from their callers.
' The named values below (table, column, key, message and caption names) are values the code
' hides behind names: plain stand-ins holding an empty value (0, "" or False).
Partial Public Class Frm_DirectorMas
    Private Const ConstCountryIndia As Integer = 0
    Private Const ConstWithoutStateID As String = ""
    ' The company whose directors are saved and listed: the company worked on.
    Private ReadOnly Property dbconstr As Integer
        Get
            Return CLSCompny.c_CompId
        End Get
    End Property
    ' What a save tells the user, under the program's message caption.
    Private Const mgsSavedSuccesMessage As String = "Director details saved successfully."
    Private ReadOnly Property glStrTitle As String
        Get
            Return MessageTitle
        End Get
    End Property
    ' The table and columns DirectorMaster.GetDirectorList returns.
    Private Const CS_Table_dirMaster As String = "DirectorMast"
    Private Const CS_Table_DirMaster_Field_DINNO As String = "DIN"
    Private Const CS_Table_DirMaster_Field_PAN As String = "PAN"
    Private Const CS_Table_DirmMster_Field_FName As String = "FName"
    Private Const CS_Table_DirmMster_Field_LName As String = "LName"
    ' "No date": the number the loader (ModifyDirectorList) reads as no resignation date.
    Private Const ConstDateNull As Double = 0
    Private Const AA As String = ""
    Private Const M48_STR03 As String = ""
    Private Const WebC4AppMsgheader As String = ""
    Private Const M48_STR06 As String = ""
    Private Const M48_STR09 As String = ""
    Private Const M48_STR22 As String = ""

    Private NotInheritable Class MasterClass
        Friend Const [Director_AddressID] As String = ""
        Friend Const [Director_City] As String = ""
        Friend Const [Director_CountryID] As String = ""
        Friend Const [Director_DateRes] As String = ""
        Friend Const [Director_DesigId] As String = ""
        Friend Const [Director_DIN] As String = ""
        Friend Const [Director_District] As String = ""
        Friend Const [Director_DLNO] As String = ""
        Friend Const [Director_email] As String = ""
        Friend Const [Director_Fax] As String = ""
        Friend Const [Director_Flag_A1] As String = ""
        Friend Const [Director_Flag_A2] As String = ""
        Friend Const [Director_Flag_B1] As String = ""
        Friend Const [Director_Flag_C1] As String = ""
        Friend Const [Director_Flag_C2] As String = ""
        Friend Const [Director_Flag_C3] As String = ""
        Friend Const [Director_Flag_C4] As String = ""
        Friend Const [Director_Flag_C5] As String = ""
        Friend Const [Director_Flag_C6] As String = ""
        Friend Const [Director_Flag_C7] As String = ""
        Friend Const [Director_Flag_C8] As String = ""
        Friend Const [Director_Flag_D4] As String = ""
        Friend Const [Director_FlagC1] As String = ""
        Friend Const [Director_FlagC2] As String = ""
        Friend Const [Director_Fname] As String = ""
        Friend Const [Director_Gender] As String = ""
        Friend Const [Director_Line1] As String = ""
        Friend Const [Director_Line2] As String = ""
        Friend Const [Director_Lname] As String = ""
        Friend Const [Director_MName] As String = ""
        Friend Const [Director_Mobile] As String = ""
        Friend Const [Director_OccupationArea] As String = ""
        Friend Const [Director_Phone] As String = ""
        Friend Const [Director_PhoneCode] As String = ""
        Friend Const [Director_Pin] As String = ""
        Friend Const [Director_StateDetail] As String = ""
        Friend Const [Director_StateID] As String = ""
        Friend Const [FEMALE] As String = ""
        Friend Const [MALE] As String = ""
        Friend Const [OTHER] As String = ""
        Friend Const [TableName_Address] As String = ""
        Friend Const [TableName_Director] As String = ""
        Friend Const [UPDATE_MESSAGE] As String = ""
        ' A database or list value, or "" for a null.
        Friend Shared Function NullToBlank(ByVal value As Object) As Object
            If value Is Nothing OrElse IsDBNull(value) Then Return ""
            Return value
        End Function
    End Class
    ' A list or database value as trimmed text; "" for a null.
    Private Function CleanText(ByVal value As Object) As String
        If value Is Nothing OrElse IsDBNull(value) Then Return ""
        Return value.ToString.Trim
    End Function
End Class
