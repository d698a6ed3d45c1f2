' Members that the pieces of FormCHG7 use and no piece declares, written from their callers.
' Where the callers show only a member's shape: a value holder is an Object left empty (Nothing) and a
' Sub does nothing.
Partial Class FormCHG7
    Friend NotInheritable Class WindowsUtil2008
        Public NotInheritable Class classfontname
            Public Shared font_Name As String = System.Drawing.SystemFonts.DefaultFont.Name
            Public Shared font_size As Single = System.Drawing.SystemFonts.DefaultFont.Size
        End Class
    End Class
    Friend NotInheritable Class Util23AC
        ' The short date pattern, which CDate reads back.
        Public Shared formatshortdate As String = "d"
        Public Shared DataLines_count As Object
        Public Shared m_guid As Object
        Public Shared SheetExcelChgName As Object
        Public Shared setForm As Object
    End Class
    Friend NotInheritable Class BusinessEntities
        Public NotInheritable Class Classes
            ' The CHG_7 columns each grid cell is listed from (the cells insert() saves them from).
            Public NotInheritable Class Formularfj
                Public Const ColumnId As String = "Id"
                Public Const ColumnS_No As String = "S_No"
                Public Const ColumnChargeId As String = "ChargeId"
                Public Const ColumnDate_Creation As String = "Date_Creation"
                Public Const Columndate_Ragistrion As String = "Date_Ragistrion"
                Public Const Columnshort_dec_proCHARGE As String = "Short_Dec_pro_Chrg"
                Public Const Columnperiod As String = "Period"
                Public Const ColumnAmont As String = "Amount"
                Public Const Columnname As String = "Name"
                Public Const Columnaddress As String = "Address"
                Public Const ColumnTerm_Condition As String = "Term_Condition"
                Public Const Columndeciprition As String = "Deciprition"
                Public Const Columndate_modification As String = "Date_Modification"
                Public Const Columndate_modification_reg As String = "Date_Modification_reg"
                Public Const Columnprecision_mainlevee As String = "Desciprition_Modify"
                Public Const Column_restiction_mainlevee As String = "Particular_Modify"
                Public Const Columndate_satisfication As String = "Date_Satisfication"
                Public Const Columndate_satisfication_reg As String = "Date_reg_Satisfication"
                Public Const Columndelay_date As String = "Delay_Date"
                Public Const Columndelay_Fact As String = "Delay_Fact"
                Public Const Columnreasion_delay As String = "Reasion_Delay"
            End Class
        End Class
    End Class
    Friend NotInheritable Class DataCl
        Public Shared G_title As Object
        ' The company worked on: the register is saved and read in its database.
        Public Shared ReadOnly Property User_guid As Integer
            Get
                Return gCompanyID
            End Get
        End Property
        ' The table GetData_CHG7 fills, listed in serial order.
        Public Shared DataTable As String = W23ACDALC.DatabaseSetup.TableRuletoCHGNew
        Public Shared column_Nom_DataCl As String = "S_No"
        Public Shared DBValuesIntialized As Object
    End Class
    ' A cell's value as text ("" when it holds none): its callers trim it.
    Friend Function NVLString(ByVal value As Object) As String
        Return NullToString(value)
    End Function
    Friend Sub BringFormToFront(ParamArray args() As Object)
    End Sub
End Class
