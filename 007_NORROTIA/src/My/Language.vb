' The program's language texts (My.Language) that the code names and no file holds, in their
' plainest working form, as with My.Resources: every text is empty.
Namespace My

    ''' <summary>
    ''' A module needs no instance: callers reach each text as My.Language.Name, and Friend keeps
    ''' the texts inside this assembly.
    ''' </summary>
    Friend Module Language
        ''' <summary>
        ''' Each getter returns the empty string rather than Nothing, so a caller may read Length,
        ''' call Trim or concatenate without a null check; "A" &amp; AlphaLine_ii gives just "A".
        ''' </summary>
        Friend ReadOnly Property AlphaLine_ii() As String
            Get
                Return ""
            End Get
        End Property
        Friend ReadOnly Property AlphaLine_iii() As String
            Get
                Return ""
            End Get
        End Property
        Friend ReadOnly Property AlphaLine_iv() As String
            Get
                Return ""
            End Get
        End Property
        Friend ReadOnly Property AlphaPage_ii() As String
            Get
                Return ""
            End Get
        End Property
        Friend ReadOnly Property AlphaPage_iii() As String
            Get
                Return ""
            End Get
        End Property
        ''' <summary>
        ''' With no setter, no caller can change a text at run time; giving one content means
        ''' editing its getter.
        ''' </summary>
        Friend ReadOnly Property Chg_3_2_Threeprices() As String
            Get
                Return ""
            End Get
        End Property
        ''' <summary>
        ''' DateErr_1 through DateErr_6 are six separate getters that all return the same empty
        ''' text, so a caller choosing among them by case number shows no difference between the
        ''' cases.
        ''' </summary>
        Friend ReadOnly Property DateErr_1() As String
            Get
                Return ""
            End Get
        End Property
        Friend ReadOnly Property DateErr_2() As String
            Get
                Return ""
            End Get
        End Property
        Friend ReadOnly Property DateErr_3() As String
            Get
                Return ""
            End Get
        End Property
        Friend ReadOnly Property DateErr_4() As String
            Get
                Return ""
            End Get
        End Property
        Friend ReadOnly Property DateErr_5() As String
            Get
                Return ""
            End Get
        End Property
        Friend ReadOnly Property DateErr_6() As String
            Get
                Return ""
            End Get
        End Property
        Friend ReadOnly Property DateInvalid() As String
            Get
                Return ""
            End Get
        End Property
        ''' <summary>
        ''' With the text empty, the VB comparison DeleteConfirm = Nothing is True, and
        ''' String.IsNullOrEmpty(DeleteConfirm) is True as well.
        ''' </summary>
        Friend ReadOnly Property DeleteConfirm() As String
            Get
                Return ""
            End Get
        End Property
        ''' <summary>
        ''' Frm_Per_1, Frm_Per_2, Frm_Per_From and Frm_Per_To are read independently, and each
        ''' returns the empty text whatever the others give.
        ''' </summary>
        Friend ReadOnly Property Frm_Per_1() As String
            Get
                Return ""
            End Get
        End Property
        Friend ReadOnly Property Frm_Per_2() As String
            Get
                Return ""
            End Get
        End Property
        Friend ReadOnly Property Frm_Per_From() As String
            Get
                Return ""
            End Get
        End Property
        Friend ReadOnly Property Frm_Per_To() As String
            Get
                Return ""
            End Get
        End Property
        Friend ReadOnly Property InsertRow() As String
            Get
                Return ""
            End Get
        End Property
        Friend ReadOnly Property InsertRowTitle() As String
            Get
                Return ""
            End Get
        End Property
        ''' <summary>
        ''' LongText and ShortText return the same empty text, so a check that compares their
        ''' lengths sees 0 against 0.
        ''' </summary>
        Friend ReadOnly Property LongText() As String
            Get
                Return ""
            End Get
        End Property
        Friend ReadOnly Property S2_GrdClmHead11() As String
            Get
                Return ""
            End Get
        End Property
        Friend ReadOnly Property S2_GrdClmHead2() As String
            Get
                Return ""
            End Get
        End Property
        Friend ReadOnly Property S_Short() As String
            Get
                Return ""
            End Get
        End Property
        Friend ReadOnly Property ShortText() As String
            Get
                Return ""
            End Get
        End Property
        ''' <summary>
        ''' SupprOK and SupprZero are distinct names with identical results, so code that branches
        ''' on which one it shows displays the same text either way.
        ''' </summary>
        Friend ReadOnly Property SupprOK() As String
            Get
                Return ""
            End Get
        End Property
        Friend ReadOnly Property SupprZero() As String
            Get
                Return ""
            End Get
        End Property
        Friend ReadOnly Property TextLong_ii() As String
            Get
                Return ""
            End Get
        End Property
        Friend ReadOnly Property TextShort_ii() As String
            Get
                Return ""
            End Get
        End Property
        Friend ReadOnly Property TextShort_iii() As String
            Get
                Return ""
            End Get
        End Property
        Friend ReadOnly Property frm_ErrPer() As String
            Get
                Return ""
            End Get
        End Property
        ''' <summary>
        ''' A new text fits in as another Friend ReadOnly getter in this module, so callers can name
        ''' it as My.Language.Name like the rest.
        ''' </summary>
        Friend ReadOnly Property frm_ErrPer_From() As String
            Get
                Return ""
            End Get
        End Property
    End Module

End Namespace
