' Members of A.dv that stand for the company, financial year and user the program works on
' (the company-list screen switches them and builds the main window's title from them), joined to
' the program's own globals: CLSCompny holds the company, Brasatia's FormUtil the financial year.
Namespace Global.A

    Partial Friend Module dv

        ''' <summary>The program's name, shown as the message-box and window title.</summary>
        Friend ReadOnly Property applicationtitle As String
            Get
                Return NORROTIA.M_APP_NAME
            End Get
        End Property

        ''' <summary>The id of the company worked on.</summary>
        Friend Property SLNO As Integer
            Get
                Return NORROTIA.CLSCompny.c_CompId
            End Get
            Set(ByVal value As Integer)
                NORROTIA.CLSCompny.c_CompId = value
            End Set
        End Property

        ''' <summary>The full name of the company worked on.</summary>
        Friend Property COMPNM As String
            Get
                Return NORROTIA.CLSCompny.c_CoName
            End Get
            Set(ByVal value As String)
                NORROTIA.CLSCompny.c_CoName = value
            End Set
        End Property

        ''' <summary>The short (unique) name of the company worked on, as the list shows it.</summary>
        Friend CMPNm As String = ""

        ''' <summary>The name of the user who logged in to the company; blank when no login was asked.</summary>
        Friend curruser As String = ""

        ''' <summary>Whether the title is shown without the user; nothing in the program sets it, so it stays False.</summary>
        Friend getcurrenttransyear As Boolean

        ''' <summary>The financial year worked on, named by its first year (2023 for 2023-24).</summary>
        Friend ReadOnly Property getcurrtcurrency As Integer
            Get
                Return Brasatia.Web.WebUtil23AC.FormUtil.FinancialYear
            End Get
        End Property

        ''' <summary>The first day (1 April) of the financial year worked on.</summary>
        Friend ReadOnly Property fyearfrom As Date
            Get
                Return New Date(Brasatia.Web.WebUtil23AC.FormUtil.FinancialYear, 4, 1)
            End Get
        End Property

        ''' <summary>The last day (31 March) of the financial year worked on.</summary>
        Friend ReadOnly Property fyearto As Date
            Get
                Return New Date(Brasatia.Web.WebUtil23AC.FormUtil.FinancialYear + 1, 3, 31)
            End Get
        End Property

        ''' <summary>The financial year that starts on the given date becomes the one worked on.</summary>
        Friend Sub CompanyInfoLoad(ByVal fyearStart As Object)
            Dim d As Date = CDate(fyearStart)
            Brasatia.Web.WebUtil23AC.FormUtil.FinancialYear = If(d.Month >= 4, d.Year, d.Year - 1)
        End Sub

    End Module

End Namespace
