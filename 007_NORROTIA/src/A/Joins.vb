' Members of namespace A that stand for real logic under hidden names, joined to what they stand
' for: vxv is the null check of WebControlCS.UtilHelper, aazp its text conversion, vvc the program
' name, vvs the current company, vqv the MDI window, vur the application-master slot of
' formCollection, vvi the demo flag; XmlEncode escapes text for XML, vxw the form set-up the
' screens share, prg_title/msg_title the program name, FS the current company, GetFyear the
' financial year, MdiParent the MDI window, eb.vyd the date check.
Namespace Global.A

    Friend Module ea
        Friend Function vxv(ByVal value As Object, Optional ByVal defaultValue As Object = "") As Object
            Return WebControlCS.UtilHelper.CheckNull(value, defaultValue)
        End Function

        Friend Function aazp(ByVal value As Object) As String
            Return WebControlCS.UtilHelper.ToStr(value)
        End Function

        ''' <summary>The text is placed between single quotes in a DataTable filter, so its quotes are doubled.</summary>
        Friend Function aazw(ByVal value As String) As String
            Return value.Replace("'", "''")
        End Function

        ''' <summary>Joins the parts of a name that are not empty, one space apart.</summary>
        Friend Function vxz(ByVal first As String, ByVal middle As String, ByVal last As String) As String
            Return String.Join(" ", New String() {first, middle, last}.Select(Function(p) Trim(p)).Where(Function(p) p <> "").ToArray())
        End Function

        ''' <summary>The value as text with the characters XML reserves escaped; Nothing or DBNull gives "".</summary>
        Friend Function XmlEncode(ByVal value As Object) As String
            Return System.Security.SecurityElement.Escape(WebControlCS.UtilHelper.ToStr(value))
        End Function

        ''' <summary>
        ''' The set-up a screen runs when it opens for a company. The screens keep the look their
        ''' designer gave them, so nothing is changed here.
        ''' </summary>
        Friend Sub vxw(ByVal form As System.Windows.Forms.Form)
        End Sub
    End Module

    Partial Friend Module dy
        ''' <summary>The id of the user who logged in; 0 until a login sets it.</summary>
        Friend usr_id As Integer

        Friend ReadOnly Property prg_title As String
            Get
                Return NORROTIA.M_APP_NAME
            End Get
        End Property

        Friend ReadOnly Property msg_title As String
            Get
                Return NORROTIA.M_APP_NAME
            End Get
        End Property

        Friend Const msg_nhapsolieu_success As String = "The data has been saved."
        Friend Const msg_nhapsolieu_detail As String = "The data has been read into the sheet."
        Friend Const msg_loinhapdu_unit As String = "Please enter the unit in row "
        Friend Const msg_canh_bao_loi_Manpower As String = "Please check the manpower data."

        ''' <summary>The company being worked on.</summary>
        Friend ReadOnly Property FS As Integer
            Get
                Return NORROTIA.CLSCompny.c_CompId
            End Get
        End Property

        ''' <summary>The financial year worked on (April to March, named by its first year), as the year choice set it.</summary>
        Friend Function GetFyear() As Integer
            Return NORROTIA.FinYear
        End Function

        Friend ReadOnly Property vvc As String
            Get
                Return NORROTIA.M_APP_NAME
            End Get
        End Property

        Friend ReadOnly Property vvs As Integer
            Get
                Return NORROTIA.CLSCompny.c_CompId
            End Get
        End Property

        Friend ReadOnly Property vvi As Boolean
            Get
                Return NORROTIA.gg_AppDemo
            End Get
        End Property
    End Module

    Friend Module dx
        ''' <summary>The one financial-parameter screen that frm_FinParameterNew opens.</summary>
        Friend oFinancialParameNew As NORROTIA.frm_FinancialParameNew

        ''' <summary>The undo rows of the securities-allotted screen: a list that starts empty.</summary>
        Friend ReadOnly vrw As New UndoLists

        Friend NotInheritable Class UndoLists
            Friend ReadOnly uc_txt_Form2_SAC_undo As New System.Windows.Forms.ListView
        End Class

        Friend ReadOnly Property MdiParent As NORROTIA.MdiMain
            Get
                Return NORROTIA.gg_MdiMain
            End Get
        End Property

        Friend ReadOnly Property vqv As NORROTIA.MdiMain
            Get
                Return NORROTIA.gg_MdiMain
            End Get
        End Property

        Friend Property vur As NORROTIA.frm_ShareApplicationMaster
            Get
                Return NORROTIA.formCollection.frmShareApplicationMaster
            End Get
            Set(ByVal value As NORROTIA.frm_ShareApplicationMaster)
                NORROTIA.formCollection.frmShareApplicationMaster = value
            End Set
        End Property
    End Module

    Friend Module eb
        ''' <summary>True when the text is a date.</summary>
        Friend Function vyt(ByVal value As String) As Boolean
            Return IsDate(value)
        End Function

        ''' <summary>True when the text is a date (the minutes date of the nomination screen).</summary>
        Friend Function vyd(ByVal value As String) As Boolean
            Return IsDate(value)
        End Function
    End Module

End Namespace
