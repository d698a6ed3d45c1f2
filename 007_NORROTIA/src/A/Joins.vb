' Members of namespace A that stand for real logic under hidden names, joined to what they stand
' for: vxv is the null check of WebControlCS.UtilHelper, aazp its text conversion, vvc the program
' name, vvs the current company, vqv the MDI window, vur the application-master slot of
' formCollection, vvi the demo flag.
Namespace Global.A

    Friend Module ea
        Friend Function vxv(ByVal value As Object, ByVal defaultValue As Object) As Object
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
    End Module

    Friend Module dy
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
    End Module

End Namespace
