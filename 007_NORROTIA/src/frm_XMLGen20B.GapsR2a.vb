' More members that frm_XMLGen20B uses and no piece declares, written from their callers.
Partial Public Class frm_XMLGen20B
    ''' <summary>Creates the controls: the designer routine of this form is ifm (frm_XMLGen20B.2.vb).</summary>
    Private Sub InitializeComponent()
        ifm()
    End Sub

    ''' <summary>
    ''' Check-box answer, stored like the radio answers: the Yes or No resource by the box's state;
    ''' the Tag number is the ID and the label's Tag names the element.
    ''' </summary>
    Private Sub SaveGeneralInfo(ByVal lb As Label, ByVal ob As CheckBox)
        DirDetailBLL.Data_GeneralInfo.ID = CInt(extractNumber(ob.Tag, "#"))
        If ob.Checked = True Then
            DirDetailBLL.Data_GeneralInfo.Data = My.Resources.Yes
        Else
            DirDetailBLL.Data_GeneralInfo.Data = My.Resources.No
        End If
        DirDetailBLL.Data_GeneralInfo.Fyear = FY
        DirDetailBLL.Data_GeneralInfo.Elementname = lb.Tag
        DirDetailBLL.Data_GeneralInfo.FlagC1 = FlagC
        DirDetailBLL.AddGeneralInfo()
    End Sub

    ''' <summary>The load that atemp runs on the UI thread when the form opens (LoadData).</summary>
    Private Sub UpdateGeneralData()
        LoadData()
    End Sub

    ''' <summary>
    ''' Shows what is stored for the year. No piece says which label and control pair each stored
    ''' entry fills (the p_SetField* helpers take one pair each), so nothing is filled here.
    ''' </summary>
    Private Sub LoadData()
    End Sub

    ''' <summary>No per-control state is kept between saves; nothing to reset.</summary>
    Private Sub resetPropertyAfterSave()
    End Sub
End Class
