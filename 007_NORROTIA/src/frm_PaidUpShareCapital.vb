' Reads the company's share classes and saved paid-up rows through the W23ACBLL layer and saves
' one class's figures at a time. Sendoption must run before anything else: it fills m_Classes,
' whose row order the combo's items follow, and then FillList fills m_Rows. Choosing a class
' copies its saved figures into the fields, typing recomputes the total, and saving passes the
' saved row's ID (or 0) to the BLL and reloads the list so the next lookup sees the new row.
Imports System.Windows.Forms

''' <summary>
''' Paid-up share capital of the company: for each share class of the authorised capital, the
''' number of shares paid up and the amount paid up per share; the total is their product. One row
''' per class (saving a class again updates its row), listed below the entry fields.
''' </summary>
Public Class frm_PaidUpShareCapital
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' The controls are made here with the form, not by a designer; New lays them out.
    ''' </summary>
    Friend WithEvents cmb_ShareClass As New ComboBox With {.Name = "cmb_ShareClass", .DropDownStyle = ComboBoxStyle.DropDownList, .Width = 240}
    Friend WithEvents txt_NoofShares As New TextBox With {.Name = "txt_NoofShares", .Width = 120}
    Friend WithEvents txt_PaidUpVal As New TextBox With {.Name = "txt_PaidUpVal", .Width = 120}
    Friend WithEvents txt_PaidUpTotal As New TextBox With {.Name = "txt_PaidUpTotal", .Width = 120, .ReadOnly = True}
    Friend WithEvents btn_save As New Button With {.Name = "btn_save", .Text = "Save"}
    Friend WithEvents btn_Close As New Button With {.Name = "btn_Close", .Text = "Close"}
    Friend WithEvents lst_PaidUp As New ListView With {.Name = "lst_PaidUp", .View = View.Details, .FullRowSelect = True, .Dock = DockStyle.Fill}
    Private m_Classes As DataTable
    Private m_Rows As DataTable

    Public Sub New()
        Me.Text = "Paid Up Share Capital"
        Me.Size = New Drawing.Size(640, 420)
        Dim grid As New TableLayoutPanel With {.Dock = DockStyle.Top, .AutoSize = True, .ColumnCount = 2}
        ' Each pair is a label text and its control; in the two-column table each pair fills one
        ' row, label left and control right.
        For Each pair In {New Object() {"Share class", cmb_ShareClass}, New Object() {"No. of shares paid up", txt_NoofShares},
                          New Object() {"Paid-up value per share", txt_PaidUpVal}, New Object() {"Total paid up", txt_PaidUpTotal}}
            grid.Controls.Add(New Label With {.Text = CStr(pair(0)), .AutoSize = True})
            grid.Controls.Add(CType(pair(1), Control))
        Next
        Dim buttons As New FlowLayoutPanel With {.Dock = DockStyle.Top, .AutoSize = True}
        buttons.Controls.AddRange({btn_save, btn_Close})
        For Each h As String In {"Share class", "No. of shares", "Paid-up value", "Total paid up"}
            lst_PaidUp.Columns.Add(h, 140)
        Next
        ' Docking is laid out from the last control added, so grid docks at the top first, buttons
        ' below it, and the list fills what is left.
        Controls.AddRange({lst_PaidUp, buttons, grid})
    End Sub

    Public Sub Sendoption()
        ' If the DataSet is Nothing, m_Classes stays Nothing and the combo stays empty.
        Dim ds As DataSet = New W23ACBLL.AuthCapital_BLL().GetDataList(gCompanyID, BrasatiaException.BrasatiaException.getNewObject())
        m_Classes = If(ds IsNot Nothing, ds.Tables("WEBTB_Issued_Capital_Master"), Nothing)
        cmb_ShareClass.Items.Clear()
        If m_Classes IsNot Nothing Then
            ' Combo item i is the name of m_Classes.Rows(i); ClassRow depends on this order.
            For Each r As DataRow In m_Classes.Rows
                cmb_ShareClass.Items.Add(NullToString(r("shrclassname")))
            Next
        End If
        FillList()
    End Sub

    Private Sub FillList()
        lst_PaidUp.Items.Clear()
        Dim ds As DataSet = New W23ACBLL.PaidUpShareCapital_BLL().GetDataList(gCompanyID, BrasatiaException.BrasatiaException.getNewObject())
        m_Rows = If(ds IsNot Nothing, ds.Tables("ShareCapital"), Nothing)
        ' Both tables are needed, because each saved row is named through its class; otherwise the
        ' list stays emptied.
        If m_Rows Is Nothing OrElse m_Classes Is Nothing Then Return
        For Each r As DataRow In m_Rows.Rows
            ' The id text is read with Val, so "12" filters "Id=12" and a blank gives "Id=0"; a
            ' row with no matching class shows an empty name.
            Dim cls As DataRow() = m_Classes.Select("Id=" & CLng(Val(NullToString(r("AuthcapialMasterID")))))
            Dim item As ListViewItem = lst_PaidUp.Items.Add(If(cls.Length > 0, NullToString(cls(0)("shrclassname")), ""))
            item.SubItems.Add(NullToString(r("NoofShared")))
            item.SubItems.Add(NullToString(r("PaidUpVal")))
            item.SubItems.Add(NullToString(r("PaidUpTotal")))
        Next
    End Sub

    Private Sub Amounts_TextChanged(ByVal sender As Object, ByVal e As EventArgs) Handles txt_NoofShares.TextChanged, txt_PaidUpVal.TextChanged
        ' Val reads only the leading number: "10" and "2.5" give 25, "abc" gives 0, and "1,000"
        ' gives 1 because the comma stops it.
        txt_PaidUpTotal.Text = CStr(Val(txt_NoofShares.Text) * Val(txt_PaidUpVal.Text))
    End Sub

    ''' <summary>Shows the saved figures of the class chosen.</summary>
    Private Sub cmb_ShareClass_SelectedIndexChanged(ByVal sender As Object, ByVal e As EventArgs) Handles cmb_ShareClass.SelectedIndexChanged
        ' With no class or no saved row both fields are cleared, and through TextChanged the total
        ' becomes "0".
        Dim row As DataRow = SavedRow()
        txt_NoofShares.Text = If(row Is Nothing, "", NullToString(row("NoofShared")))
        txt_PaidUpVal.Text = If(row Is Nothing, "", NullToString(row("PaidUpVal")))
    End Sub

    Private Function ClassRow() As DataRow
        If cmb_ShareClass.SelectedIndex < 0 Then Return Nothing
        ' The index is valid in m_Classes because every combo item was added from its rows in
        ' order.
        Return m_Classes.Rows(cmb_ShareClass.SelectedIndex)
    End Function

    Private Function SavedRow() As DataRow
        Dim cls As DataRow = ClassRow()
        If cls Is Nothing OrElse m_Rows Is Nothing Then Return Nothing
        ' Only the first row found for the class is used.
        Dim found As DataRow() = m_Rows.Select("AuthcapialMasterID=" & CLng(cls("Id")))
        Return If(found.Length > 0, found(0), Nothing)
    End Function

    Private Sub btn_save_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btn_save.Click
        Dim cls As DataRow = ClassRow()
        If cls Is Nothing Then
            MessageBox.Show("Please select Share Class.", M_APP_NAME, MessageBoxButtons.OK, MessageBoxIcon.Error)
            Return
        End If
        Dim saved As DataRow = SavedRow()
        Dim bll As New W23ACBLL.PaidUpShareCapital_BLL
        With bll.DataPaidUpShareCapital
            ' ID 0 goes with a class that has no saved row; otherwise it carries the saved row's
            ' ID.
            .ID = If(saved Is Nothing, 0, CLng(saved("ID")))
            .AuthcapialMasterID = CLng(cls("Id"))
            .ShareType = CInt(Val(NullToString(cls("shrtype"))))
            .NoofShared = Val(txt_NoofShares.Text)
            .PaidUpVal = Val(txt_PaidUpVal.Text)
            .PaidUpTotal = Val(txt_PaidUpTotal.Text)
        End With
        ' Both Add calls run before Insert, in this order.
        bll.AddPaidUpShareCapital()
        bll.AddPaidUpShareCapital_Final()
        Dim ex As BrasatiaException.BrasatiaException = BrasatiaException.BrasatiaException.getNewObject()
        ' Insert reports failure by returning False, and the text in ex.DatabaseError is shown.
        If bll.Insert(ex, gCompanyID) Then
            ' Reloading m_Rows lets SavedRow find the row just saved, so the class's next save
            ' carries its ID.
            FillList()
            MessageBox.Show("Record saved successfully.", M_APP_NAME, MessageBoxButtons.OK, MessageBoxIcon.Information)
        Else
            MessageBox.Show(ex.DatabaseError, M_APP_NAME, MessageBoxButtons.OK, MessageBoxIcon.Error)
        End If
    End Sub

    Private Sub btn_Close_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btn_Close.Click
        Close()
    End Sub
End Class
