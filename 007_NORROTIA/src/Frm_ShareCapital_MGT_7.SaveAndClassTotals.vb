Imports W23ACBLL
Imports W23ACEntity
Imports WebUtilCs.Webtelutil
Imports WebUtilCs.fkk

Imports System.Drawing.Drawing2D


Partial Public Class Frm_ShareCapital_MGT_7
    Inherits Form

    ''' <summary>
    ''' Keeps a share capital form's totals in step as the user types and, on save, turns the inputs
    ''' into FormMGT7 entries for the financial year. Each TextChanged handler for a class-count
    ''' field rebuilds two outputs from scratch: the sum of ten class fields, and a grand total that
    ''' adds an opening field to those ten and subtracts four deduction fields. The deduction
    ''' handler instead refreshes the deduction sum and the same grand total. Saving runs
    ''' validate_data, creates a fresh alist_FormMGT7 and then calls savedata, whose overloads each
    ''' append one entry stamped with _fyear as its Fyear.
    ''' </summary>
    Private _fyear As Integer
    ''' <summary>
    ''' Scratch holder reused by both savedata overloads; each call points it at a brand-new
    ''' FormMGT7 before filling it, so entries already in alist_FormMGT7 are never overwritten and
    ''' the field only ever refers to the last entry built.
    ''' </summary>
    Private _entity As FormMGT7

    ''' <summary>
    ''' Builds one entry from a text box: its Tag supplies the Id, its raw Text becomes DataInput
    ''' unchanged (no trimming or numeric parsing), and _TagId and _fyear identify the item and
    ''' year.
    ''' </summary>
    Private Sub savedata(ByVal _TagId As String, ByVal txt As TextBox)
        _entity = New FormMGT7()
        ' The Id comes from the control's Tag through fkk.Val1, so each text box must carry its
        ' entry's Id in Tag before saving.
        _entity.Id = fkk.Val1(txt.Tag)
        _entity.DataInput = txt.Text
        _entity.TagId = _TagId
        _entity.Fyear = _fyear
        ' Every entry, text or radio, gets this same fixed FlagC1 literal; it does not depend on
        ' _fyear or on any input.
        _entity.FlagC1 = "Full year 2002"
        alist_FormMGT7.Add(_entity)
    End Sub

    ''' <summary>
    ''' Builds one Yes/No entry: Id comes from rdo1's Tag, and DataInput takes the localized Yes or
    ''' No text from the resource strings according to which radio button is checked.
    ''' </summary>
    Private Sub savedata(ByVal _TagId As String, ByVal rdo1 As RadioButton, ByVal rdo2 As RadioButton)
        _entity = New FormMGT7()
        _entity.Id = fkk.Val1(rdo1.Tag)

        ' Yes is tested first, so Yes wins if both report Checked. If neither is checked,
        ' DataInput keeps whatever a new FormMGT7 starts with, and the entry is still added.
        If rdo1.Checked Then
            _entity.DataInput = My.Resources.Resource_UI.Yes

        ElseIf rdo2.Checked Then
            _entity.DataInput = My.Resources.Resource_UI.No
        End If

        _entity.TagId = _TagId
        _entity.Fyear = _fyear
        _entity.FlagC1 = "Full year 2002"
        alist_FormMGT7.Add(_entity)
    End Sub


    ''' <summary>
    ''' Closing here does not touch alist_FormMGT7 or IsDatachange, so a caller that reads them sees
    ''' no new save from this path.
    ''' </summary>
    Private Sub btnClose_Click(sender As Object, e As EventArgs) Handles Me.KeyDown, __n4a35ad75f928b2364bae7003.Click, __n5ed9f33e4b004682e03bed14.DoWork
        Me.Close()
    End Sub

    ''' <summary>
    ''' Opens Frm_Stock_Split modally: ShowDialog blocks this form until the split dialog closes,
    ''' and the returned DialogResult decides nothing here.
    ''' </summary>
    Private Sub btn_Stock_Click(sender As Object, e As EventArgs)

        Dim F_Stock_Split As New Frm_Stock_Split
        Dim result As DialogResult = F_Stock_Split.ShowDialog()
        ' Drops this method's reference to the dialog once it has closed.
        F_Stock_Split = Nothing
    End Sub

    ''' <summary>
    ''' Save runs only when validate_data returns True; on failure nothing is built, IsDatachange is
    ''' unchanged and the form stays open.
    ''' </summary>
    Private Sub btnSave_Click(sender As Object, e As EventArgs) Handles __n2fa1b377bf67309f65e5e7bc.Click
        If Me.validate_data() = True Then

            ' A new list rather than appending to the old one, so pressing Save again starts from
            ' empty and never duplicates entries; it must come before savedata because the
            ' overloads Add to it.
            alist_FormMGT7 = New List(Of EntityBaseNew)

            ' Calls the parameterless savedata overload, which fills alist_FormMGT7 from the
            ' form's controls.
            Call savedata()

            ' Set only after the entries are built, so a True value always comes with a filled
            ' list.
            IsDatachange = True

            Me.Close()
        End If

    End Sub

    ''' <summary>
    ''' Runs when the first class field changes and rebuilds both totals from every field, so the
    ''' result does not depend on the order in which fields were edited.
    ''' </summary>
    Private Sub TextBox72_TextChanged(sender As Object, e As EventArgs) Handles __n330f727f4b59150983aa6292.TextChanged
        ' Ten-class total. Val reads the leading number of each text and gives 0 for empty or
        ' non-numeric text, so blank fields count as zero: "200", "50" and eight blanks give 250,
        ' and "12abc" counts as 12. The Double result is turned back into text on assignment.
        CType(Me.__nabaf3907d9d8ae0f0abff3e5, TextBox).Text() = Val(CType(Me.__n330f727f4b59150983aa6292, TextBox).Text()) + _
            Val(CType(Me.__naa885d1d2fc9879a4af1d726, TextBox).Text()) + _
            Val(CType(Me.__n0c5490ca2f6d61c2d410e790, TextBox).Text()) + _
            Val(CType(Me.__na8d5dd63fba471ebcb1f3e8f, TextBox).Text()) + _
            Val(CType(Me.__n742ef2bb209e9ea73760a276, TextBox).Text()) + _
            Val(CType(Me.__n2d37035d29adb13da1bc43a5, TextBox).Text()) + _
            Val(CType(Me.__n907fc8ee5625eb4ce539e155, TextBox).Text()) + _
            Val(CType(Me.__n5ef358b2b0d9ec7733f53e68, TextBox).Text()) + _
            Val(CType(Me.__nf5ced90fd1be73a76a863237, TextBox).Text()) + _
            Val(CType(Me.__n88a570240d07fd1ed883b7b9, TextBox).Text())


        ' Grand total: opening field __na5d1bfc41f7c667e3904d7c6 plus the ten class fields, minus
        ' the four deduction fields. With opening 1000, classes 200 and 50, and deductions 30 and
        ' 0 it is 1000 + 250 - 30 = 1220. A negative result is written as it stands.
        CType(Me.__n9fb9d223021739797a567e44, TextBox).Text = Val(CType(Me.__na5d1bfc41f7c667e3904d7c6, TextBox).Text()) + _
            Val(CType(Me.__n330f727f4b59150983aa6292, TextBox).Text()) + _
            Val(CType(Me.__naa885d1d2fc9879a4af1d726, TextBox).Text()) + _
            Val(CType(Me.__n0c5490ca2f6d61c2d410e790, TextBox).Text()) + _
            Val(CType(Me.__na8d5dd63fba471ebcb1f3e8f, TextBox).Text()) + _
            Val(CType(Me.__n742ef2bb209e9ea73760a276, TextBox).Text()) + _
            Val(CType(Me.__n2d37035d29adb13da1bc43a5, TextBox).Text()) + _
            Val(CType(Me.__n907fc8ee5625eb4ce539e155, TextBox).Text()) + _
            Val(CType(Me.__n5ef358b2b0d9ec7733f53e68, TextBox).Text()) + _
            Val(CType(Me.__nf5ced90fd1be73a76a863237, TextBox).Text()) + _
            Val(CType(Me.__n88a570240d07fd1ed883b7b9, TextBox).Text()) - _
            (Val(CType(Me.__n730cf5cef8fe9097fe1f450c, TextBox).Text()) + _
             Val(CType(Me.__n4e354948009000152409650b, TextBox).Text()) + _
             Val(CType(Me.__necabcf9456f655b8133caeb0, TextBox).Text()) + _
             Val(CType(Me.__n988af319139bfea146ca2abd, TextBox).Text()))


    End Sub

    ''' <summary>
    ''' Runs when the first deduction field changes; it refreshes the deduction subtotal instead of
    ''' the ten-class total, then recomputes the grand total the same way.
    ''' </summary>
    Private Sub TextBox37_TextChanged(sender As Object, e As EventArgs) Handles __n730cf5cef8fe9097fe1f450c.TextChanged
        ' Deduction subtotal: the same four fields the grand total subtracts, so with deductions
        ' 30, 0, 5 and blank it shows 35.
        CType(Me.__n3da5c199770b6698291ece54, TextBox).Text() = Val(CType(Me.__n730cf5cef8fe9097fe1f450c, TextBox).Text()) + _
                  Val(CType(Me.__n4e354948009000152409650b, TextBox).Text()) + _
                  Val(CType(Me.__necabcf9456f655b8133caeb0, TextBox).Text()) + _
                  Val(CType(Me.__n988af319139bfea146ca2abd, TextBox).Text())

        ' The same grand-total formula as the class-field handlers, so a deduction edit and a
        ' class edit leave the grand total identical for the same inputs.
        CType(Me.__n9fb9d223021739797a567e44, TextBox).Text = Val(CType(Me.__na5d1bfc41f7c667e3904d7c6, TextBox).Text()) + _
            Val(CType(Me.__n330f727f4b59150983aa6292, TextBox).Text()) + _
            Val(CType(Me.__naa885d1d2fc9879a4af1d726, TextBox).Text()) + _
            Val(CType(Me.__n0c5490ca2f6d61c2d410e790, TextBox).Text()) + _
            Val(CType(Me.__na8d5dd63fba471ebcb1f3e8f, TextBox).Text()) + _
            Val(CType(Me.__n742ef2bb209e9ea73760a276, TextBox).Text()) + _
            Val(CType(Me.__n2d37035d29adb13da1bc43a5, TextBox).Text()) + _
            Val(CType(Me.__n907fc8ee5625eb4ce539e155, TextBox).Text()) + _
            Val(CType(Me.__n5ef358b2b0d9ec7733f53e68, TextBox).Text()) + _
            Val(CType(Me.__nf5ced90fd1be73a76a863237, TextBox).Text()) + _
            Val(CType(Me.__n88a570240d07fd1ed883b7b9, TextBox).Text()) - _
            (Val(CType(Me.__n730cf5cef8fe9097fe1f450c, TextBox).Text()) + _
             Val(CType(Me.__n4e354948009000152409650b, TextBox).Text()) + _
             Val(CType(Me.__necabcf9456f655b8133caeb0, TextBox).Text()) + _
             Val(CType(Me.__n988af319139bfea146ca2abd, TextBox).Text()))

    End Sub

    ''' <summary>
    ''' Same two recomputations as TextBox72_TextChanged, hooked to the second class field.
    ''' </summary>
    Private Sub TextBox72_TextChanged_1(sender As Object, e As System.EventArgs) Handles __naa885d1d2fc9879a4af1d726.TextChanged
        CType(Me.__nabaf3907d9d8ae0f0abff3e5, TextBox).Text() = Val(CType(Me.__n330f727f4b59150983aa6292, TextBox).Text()) + _
            Val(CType(Me.__naa885d1d2fc9879a4af1d726, TextBox).Text()) + _
            Val(CType(Me.__n0c5490ca2f6d61c2d410e790, TextBox).Text()) + _
            Val(CType(Me.__na8d5dd63fba471ebcb1f3e8f, TextBox).Text()) + _
            Val(CType(Me.__n742ef2bb209e9ea73760a276, TextBox).Text()) + _
            Val(CType(Me.__n2d37035d29adb13da1bc43a5, TextBox).Text()) + _
            Val(CType(Me.__n907fc8ee5625eb4ce539e155, TextBox).Text()) + _
            Val(CType(Me.__n5ef358b2b0d9ec7733f53e68, TextBox).Text()) + _
            Val(CType(Me.__nf5ced90fd1be73a76a863237, TextBox).Text()) + _
            Val(CType(Me.__n88a570240d07fd1ed883b7b9, TextBox).Text())

        ' The grand total is derived from the input fields themselves, not from the ten-class
        ' total written just above, so it stays correct however that box reads.
        CType(Me.__n9fb9d223021739797a567e44, TextBox).Text = Val(CType(Me.__na5d1bfc41f7c667e3904d7c6, TextBox).Text()) + _
            Val(CType(Me.__n330f727f4b59150983aa6292, TextBox).Text()) + _
            Val(CType(Me.__naa885d1d2fc9879a4af1d726, TextBox).Text()) + _
            Val(CType(Me.__n0c5490ca2f6d61c2d410e790, TextBox).Text()) + _
            Val(CType(Me.__na8d5dd63fba471ebcb1f3e8f, TextBox).Text()) + _
            Val(CType(Me.__n742ef2bb209e9ea73760a276, TextBox).Text()) + _
            Val(CType(Me.__n2d37035d29adb13da1bc43a5, TextBox).Text()) + _
            Val(CType(Me.__n907fc8ee5625eb4ce539e155, TextBox).Text()) + _
            Val(CType(Me.__n5ef358b2b0d9ec7733f53e68, TextBox).Text()) + _
            Val(CType(Me.__nf5ced90fd1be73a76a863237, TextBox).Text()) + _
            Val(CType(Me.__n88a570240d07fd1ed883b7b9, TextBox).Text()) - _
            (Val(CType(Me.__n730cf5cef8fe9097fe1f450c, TextBox).Text()) + _
             Val(CType(Me.__n4e354948009000152409650b, TextBox).Text()) + _
             Val(CType(Me.__necabcf9456f655b8133caeb0, TextBox).Text()) + _
             Val(CType(Me.__n988af319139bfea146ca2abd, TextBox).Text()))

    End Sub

    ''' <summary>
    ''' Same two recomputations, hooked to the third class field; any change there refreshes both
    ''' totals.
    ''' </summary>
    Private Sub TextBox64_TextChanged(sender As Object, e As System.EventArgs) Handles __n0c5490ca2f6d61c2d410e790.TextChanged
        CType(Me.__nabaf3907d9d8ae0f0abff3e5, TextBox).Text() = Val(CType(Me.__n330f727f4b59150983aa6292, TextBox).Text()) + _
            Val(CType(Me.__naa885d1d2fc9879a4af1d726, TextBox).Text()) + _
            Val(CType(Me.__n0c5490ca2f6d61c2d410e790, TextBox).Text()) + _
            Val(CType(Me.__na8d5dd63fba471ebcb1f3e8f, TextBox).Text()) + _
            Val(CType(Me.__n742ef2bb209e9ea73760a276, TextBox).Text()) + _
            Val(CType(Me.__n2d37035d29adb13da1bc43a5, TextBox).Text()) + _
            Val(CType(Me.__n907fc8ee5625eb4ce539e155, TextBox).Text()) + _
            Val(CType(Me.__n5ef358b2b0d9ec7733f53e68, TextBox).Text()) + _
            Val(CType(Me.__nf5ced90fd1be73a76a863237, TextBox).Text()) + _
            Val(CType(Me.__n88a570240d07fd1ed883b7b9, TextBox).Text())


        CType(Me.__n9fb9d223021739797a567e44, TextBox).Text = Val(CType(Me.__na5d1bfc41f7c667e3904d7c6, TextBox).Text()) + _
        Val(CType(Me.__n330f727f4b59150983aa6292, TextBox).Text()) + _
        Val(CType(Me.__naa885d1d2fc9879a4af1d726, TextBox).Text()) + _
        Val(CType(Me.__n0c5490ca2f6d61c2d410e790, TextBox).Text()) + _
        Val(CType(Me.__na8d5dd63fba471ebcb1f3e8f, TextBox).Text()) + _
        Val(CType(Me.__n742ef2bb209e9ea73760a276, TextBox).Text()) + _
        Val(CType(Me.__n2d37035d29adb13da1bc43a5, TextBox).Text()) + _
        Val(CType(Me.__n907fc8ee5625eb4ce539e155, TextBox).Text()) + _
        Val(CType(Me.__n5ef358b2b0d9ec7733f53e68, TextBox).Text()) + _
        Val(CType(Me.__nf5ced90fd1be73a76a863237, TextBox).Text()) + _
        Val(CType(Me.__n88a570240d07fd1ed883b7b9, TextBox).Text()) - _
        (Val(CType(Me.__n730cf5cef8fe9097fe1f450c, TextBox).Text()) + _
         Val(CType(Me.__n4e354948009000152409650b, TextBox).Text()) + _
         Val(CType(Me.__necabcf9456f655b8133caeb0, TextBox).Text()) + _
         Val(CType(Me.__n988af319139bfea146ca2abd, TextBox).Text()))

    End Sub

    ''' <summary>
    ''' Same two recomputations, hooked to the fourth class field.
    ''' </summary>
    Private Sub TextBox58_TextChanged(sender As Object, e As System.EventArgs) Handles __na8d5dd63fba471ebcb1f3e8f.TextChanged
        CType(Me.__nabaf3907d9d8ae0f0abff3e5, TextBox).Text() = Val(CType(Me.__n330f727f4b59150983aa6292, TextBox).Text()) + _
            Val(CType(Me.__naa885d1d2fc9879a4af1d726, TextBox).Text()) + _
            Val(CType(Me.__n0c5490ca2f6d61c2d410e790, TextBox).Text()) + _
            Val(CType(Me.__na8d5dd63fba471ebcb1f3e8f, TextBox).Text()) + _
            Val(CType(Me.__n742ef2bb209e9ea73760a276, TextBox).Text()) + _
            Val(CType(Me.__n2d37035d29adb13da1bc43a5, TextBox).Text()) + _
            Val(CType(Me.__n907fc8ee5625eb4ce539e155, TextBox).Text()) + _
            Val(CType(Me.__n5ef358b2b0d9ec7733f53e68, TextBox).Text()) + _
            Val(CType(Me.__nf5ced90fd1be73a76a863237, TextBox).Text()) + _
            Val(CType(Me.__n88a570240d07fd1ed883b7b9, TextBox).Text())


        ' Identical grand-total formula; any change to which fields are added or subtracted has to
        ' be made in every handler here, or the total will differ depending on which field was
        ' last edited.
        CType(Me.__n9fb9d223021739797a567e44, TextBox).Text = Val(CType(Me.__na5d1bfc41f7c667e3904d7c6, TextBox).Text()) + _
        Val(CType(Me.__n330f727f4b59150983aa6292, TextBox).Text()) + _
        Val(CType(Me.__naa885d1d2fc9879a4af1d726, TextBox).Text()) + _
        Val(CType(Me.__n0c5490ca2f6d61c2d410e790, TextBox).Text()) + _
        Val(CType(Me.__na8d5dd63fba471ebcb1f3e8f, TextBox).Text()) + _
        Val(CType(Me.__n742ef2bb209e9ea73760a276, TextBox).Text()) + _
        Val(CType(Me.__n2d37035d29adb13da1bc43a5, TextBox).Text()) + _
        Val(CType(Me.__n907fc8ee5625eb4ce539e155, TextBox).Text()) + _
        Val(CType(Me.__n5ef358b2b0d9ec7733f53e68, TextBox).Text()) + _
        Val(CType(Me.__nf5ced90fd1be73a76a863237, TextBox).Text()) + _
        Val(CType(Me.__n88a570240d07fd1ed883b7b9, TextBox).Text()) - _
        (Val(CType(Me.__n730cf5cef8fe9097fe1f450c, TextBox).Text()) + _
         Val(CType(Me.__n4e354948009000152409650b, TextBox).Text()) + _
         Val(CType(Me.__necabcf9456f655b8133caeb0, TextBox).Text()) + _
         Val(CType(Me.__n988af319139bfea146ca2abd, TextBox).Text()))
    End Sub

    ''' <summary>
    ''' Same two recomputations, hooked to the fifth class field.
    ''' </summary>
    Private Sub TextBox39_TextChanged(sender As Object, e As System.EventArgs) Handles __n742ef2bb209e9ea73760a276.TextChanged
        CType(Me.__nabaf3907d9d8ae0f0abff3e5, TextBox).Text() = Val(CType(Me.__n330f727f4b59150983aa6292, TextBox).Text()) + _
            Val(CType(Me.__naa885d1d2fc9879a4af1d726, TextBox).Text()) + _
            Val(CType(Me.__n0c5490ca2f6d61c2d410e790, TextBox).Text()) + _
            Val(CType(Me.__na8d5dd63fba471ebcb1f3e8f, TextBox).Text()) + _
            Val(CType(Me.__n742ef2bb209e9ea73760a276, TextBox).Text()) + _
            Val(CType(Me.__n2d37035d29adb13da1bc43a5, TextBox).Text()) + _
            Val(CType(Me.__n907fc8ee5625eb4ce539e155, TextBox).Text()) + _
            Val(CType(Me.__n5ef358b2b0d9ec7733f53e68, TextBox).Text()) + _
            Val(CType(Me.__nf5ced90fd1be73a76a863237, TextBox).Text()) + _
            Val(CType(Me.__n88a570240d07fd1ed883b7b9, TextBox).Text())

        CType(Me.__n9fb9d223021739797a567e44, TextBox).Text = Val(CType(Me.__na5d1bfc41f7c667e3904d7c6, TextBox).Text()) + _
            Val(CType(Me.__n330f727f4b59150983aa6292, TextBox).Text()) + _
            Val(CType(Me.__naa885d1d2fc9879a4af1d726, TextBox).Text()) + _
            Val(CType(Me.__n0c5490ca2f6d61c2d410e790, TextBox).Text()) + _
            Val(CType(Me.__na8d5dd63fba471ebcb1f3e8f, TextBox).Text()) + _
            Val(CType(Me.__n742ef2bb209e9ea73760a276, TextBox).Text()) + _
            Val(CType(Me.__n2d37035d29adb13da1bc43a5, TextBox).Text()) + _
            Val(CType(Me.__n907fc8ee5625eb4ce539e155, TextBox).Text()) + _
            Val(CType(Me.__n5ef358b2b0d9ec7733f53e68, TextBox).Text()) + _
            Val(CType(Me.__nf5ced90fd1be73a76a863237, TextBox).Text()) + _
            Val(CType(Me.__n88a570240d07fd1ed883b7b9, TextBox).Text()) - _
            (Val(CType(Me.__n730cf5cef8fe9097fe1f450c, TextBox).Text()) + _
             Val(CType(Me.__n4e354948009000152409650b, TextBox).Text()) + _
             Val(CType(Me.__necabcf9456f655b8133caeb0, TextBox).Text()) + _
             Val(CType(Me.__n988af319139bfea146ca2abd, TextBox).Text()))

    End Sub

    ''' <summary>
    ''' Same two recomputations, hooked to the sixth class field.
    ''' </summary>
    Private Sub TextBox40_TextChanged(sender As Object, e As System.EventArgs) Handles __n2d37035d29adb13da1bc43a5.TextChanged
        CType(Me.__nabaf3907d9d8ae0f0abff3e5, TextBox).Text() = Val(CType(Me.__n330f727f4b59150983aa6292, TextBox).Text()) + _
            Val(CType(Me.__naa885d1d2fc9879a4af1d726, TextBox).Text()) + _
            Val(CType(Me.__n0c5490ca2f6d61c2d410e790, TextBox).Text()) + _
            Val(CType(Me.__na8d5dd63fba471ebcb1f3e8f, TextBox).Text()) + _
            Val(CType(Me.__n742ef2bb209e9ea73760a276, TextBox).Text()) + _
            Val(CType(Me.__n2d37035d29adb13da1bc43a5, TextBox).Text()) + _
            Val(CType(Me.__n907fc8ee5625eb4ce539e155, TextBox).Text()) + _
            Val(CType(Me.__n5ef358b2b0d9ec7733f53e68, TextBox).Text()) + _
            Val(CType(Me.__nf5ced90fd1be73a76a863237, TextBox).Text()) + _
            Val(CType(Me.__n88a570240d07fd1ed883b7b9, TextBox).Text())


        ' Grand total once more with the identical formula, so editing this field gives the same
        ' figure as editing any other class or deduction field.
        CType(Me.__n9fb9d223021739797a567e44, TextBox).Text = Val(CType(Me.__na5d1bfc41f7c667e3904d7c6, TextBox).Text()) + _
                Val(CType(Me.__n330f727f4b59150983aa6292, TextBox).Text()) + _
                Val(CType(Me.__naa885d1d2fc9879a4af1d726, TextBox).Text()) + _
                Val(CType(Me.__n0c5490ca2f6d61c2d410e790, TextBox).Text()) + _
                Val(CType(Me.__na8d5dd63fba471ebcb1f3e8f, TextBox).Text()) + _
                Val(CType(Me.__n742ef2bb209e9ea73760a276, TextBox).Text()) + _
                Val(CType(Me.__n2d37035d29adb13da1bc43a5, TextBox).Text()) + _
                Val(CType(Me.__n907fc8ee5625eb4ce539e155, TextBox).Text()) + _
                Val(CType(Me.__n5ef358b2b0d9ec7733f53e68, TextBox).Text()) + _
                Val(CType(Me.__nf5ced90fd1be73a76a863237, TextBox).Text()) + _
                Val(CType(Me.__n88a570240d07fd1ed883b7b9, TextBox).Text()) - _
                (Val(CType(Me.__n730cf5cef8fe9097fe1f450c, TextBox).Text()) + _
                 Val(CType(Me.__n4e354948009000152409650b, TextBox).Text()) + _
                 Val(CType(Me.__necabcf9456f655b8133caeb0, TextBox).Text()) + _
                 Val(CType(Me.__n988af319139bfea146ca2abd, TextBox).Text()))

    End Sub


End Class
