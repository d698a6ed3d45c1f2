' More members frm_Form23 uses and no piece declares, written from their callers.
Partial Public Class frm_Form23
    ''' <summary>The company the form is filled for.</summary>
    Private Function GetCompanyNo() As Integer
        Return CompanyID
    End Function

    ''' <summary>The financial year the form is filed for: the year chosen (its starting year, April to March).</summary>
    Private Function GBL_FYNumeric() As Integer
        Return FinYear
    End Function

    ''' <summary>Keeps the form hidden while it is filled, so it is shown once, complete.</summary>
    Private Sub FlashHide(ByVal frm As Form)
        frm.Visible = False
    End Sub

    ''' <summary>A database value as trimmed text ("" for a null).</summary>
    Private Function SafeString(ByVal value As Object) As String
        If value Is Nothing OrElse IsDBNull(value) Then Return ""
        Return value.ToString.Trim
    End Function

    ''' <summary>The registered office written as state, city and country, leaving out empty parts.</summary>
    Private Function GetRegister(ByVal state As String, ByVal city As String, ByVal country As String) As String
        Return String.Join(", ", New String() {city, state, country}.Where(Function(s) s IsNot Nothing AndAlso s.Trim <> "").Select(Function(s) s.Trim))
    End Function

    ''' <summary>The lists of resolutions and agreements come from the same in-progress grid loader.</summary>
    Private Sub FillDetailsOfResolutionList()
        Fill_Grid_InProgress_DateOfResolutionAgreement()
    End Sub

    Private Sub FillDetailsOfAgreementList()
        ' Loaded with the resolutions by FillDetailsOfResolutionList.
    End Sub

    Private Sub FillResolutionInformationOptions()
        ' The resolution options come with the designer's combo items; nothing more is loaded.
    End Sub

    Private Sub LoadData_Form23_Liquidator_List()
        Fill_Grid_InProgress_LiquidatorInfo()
    End Sub

    Private Sub LoadData_Form23_TotalIncome()
        ' No piece or table holds the total-income part of the form: nothing is loaded.
    End Sub

    Private Sub LoadData_Form23_Deduct_Tax()
        ' No piece or table holds the tax-deduction part of the form: nothing is loaded.
    End Sub

    ''' <summary>Empties the loaded lists before the data of another company is loaded.</summary>
    Private Sub ClearData_Form23()
        ListView_LiquidatorInfo.Items.Clear()
        lvw_ReconsilationDetail2.Items.Clear()
    End Sub

    ' The code-to-text lists of these combos are values the code hides: each lookup gives "".
    Private Function ComboGetValue(ByVal code As Object) As String
        Return ""
    End Function
    Private Function ComboGetValueM(ByVal code As Integer) As String
        Return ""
    End Function
    Private Function ComboGetValue2(ByVal code As Integer) As String
        Return ""
    End Function

    ''' <summary>Opens the liquidator dialog for the selected row.</summary>
    Private Sub Show_AddLiquidator()
        btn_AddLiquidator_Click()
    End Sub

    ''' <summary>Saving the form is the insert that aud runs.</summary>
    Private Function ValidateForm() As Boolean
        Return aapd()
    End Function

    Private Sub SaveForm()
        aud()
    End Sub

    ''' <summary>Checks before moving to the next step: the same checks as a save.</summary>
    Private Function NextValidation(ByVal a As String, ByVal b As String, ByVal c As String) As Boolean
        Return aapd()
    End Function

    Private Sub aug()
        ' No third row list is held by the form: nothing more is added to the filing.
    End Sub

    Private Sub auh()
        ' The filing saved is the profile the grids and the generate step work on.
        ProfileId = asq
    End Sub

    ''' <summary>The liquidator list frm_AddLiquidator works on (it is opened with this list's selected index).</summary>
    Friend ReadOnly Property lvw_List As ListView
        Get
            Return lvw_LiquidatorChar
        End Get
    End Property

    ''' <summary>The message-box caption of the MGT business layer.</summary>
    Private NotInheritable Class MgtBLL
        Public Shared ReadOnly Property MessageBoxCaption As String
            Get
                Return MsgTitle
            End Get
        End Property
    End Class

    ''' <summary>The account-type screen opened after the form is generated.</summary>
    Private NotInheritable Class frm_Validation_Main
        Public Shared frmAcctType As frm_AccountType
    End Class
End Class
