Imports System.Drawing.Drawing2D
Imports System.Windows.Forms

Imports BrasatiaException.BrasatiaException
Imports iTextSharp.text.pdf
Imports W23ACBLL
Partial Public Class frm_FinancialTaggingAOC4
    Inherits System.Windows.Forms.Form

    Private Sub mpn()
        Dim _Data As New FinancialTag_BLL
        ' Both IDs go to mor for each category and are tested again before the extra AddfinTag
        ' calls, so they decide whether the two ID-specific tags are added.
        Dim mCurrInsertID As Integer = Val(eStr.Pd)
        Dim mCurrInsertID_Detl As Integer = Val(eStr.Pd)
        ' Is set only when a recalculated figure differs from the grid, and it alone decides
        ' whether the single Insert at the end runs.
        Dim mFlaginsert As Boolean = False

        '-------------------------------------------
        Dim cat As String = eStr.Rr(eStr.KonsolBiayaKeuanganKonversi)
        If cat.Trim.Length > Val(eStr.Pd) Then
            mor(cat, mCurrInsertID, mCurrInsertID_Detl)

            ' mop returns Nothing when it finds no node for the key, and then this whole block is
            ' skipped.
            Dim ng As AdvancedDataGridView.TreeGridNode = mop(cat)
            If Not ng Is Nothing Then
                Dim _curyrSelf As Double = Val(eStr.Pd)
                Dim _lastyrSelf As Double = Val(eStr.Pd)

                Dim _childPrv As AdvancedDataGridView.TreeGridNode = mop(eStr.Rr(eStr.KonsolLabaRugiEntitasNonAsosiasiSebelumPajak))
                Dim _child As AdvancedDataGridView.TreeGridNode = mop(eStr.Rr(eStr.KonsolLabaRugiEntitasNonAsosiasiSesudahPajak))
                If Not _childPrv Is Nothing Then
                    ' NullToValue replaces an empty cell with the DefaultValue entry, so a blank
                    ' line item is read as that default and not as an error.
                    _curyrSelf = Me.aasu(eStr.NullToValue(_childPrv.Cells(eStr.Pb).Value, eStr.Rr(eStr.DefaultValue)))
                    _lastyrSelf = Me.aasu(eStr.NullToValue(_childPrv.Cells(eStr.Pf).Value, eStr.Rr(eStr.DefaultValue)))
                End If

                If Not _child Is Nothing Then
                    ' The target is the first child's value minus the second child's, worked per
                    ' year; for example 500 in the first child's Pb cell and 120 in the second's
                    ' gives 380. A missing node just leaves its side out of the subtraction.
                    _curyrSelf = Me.aasu(_curyrSelf - Me.aasu(Val(eStr.NullToValue(_child.Cells(eStr.Pb).Value, eStr.Rr(eStr.DefaultValue)))))
                    _lastyrSelf = Me.aasu(_lastyrSelf - Me.aasu(Val(eStr.NullToValue(_child.Cells(eStr.Pf).Value, eStr.Rr(eStr.DefaultValue)))))
                End If

                '-------------------------------
                If (Me.aasu(eStr.NullToValue(ng.Cells(eStr.Pc).Value, eStr.Rr(eStr.DefaultValue))) = _curyrSelf) = False Or (Me.aasu(eStr.NullToValue(ng.Cells(eStr.Pg).Value, eStr.Rr(eStr.DefaultValue))) = _lastyrSelf) = False Then
                    ' Is reached when either the current-year cell (Pc) or the previous-year cell
                    ' (Pg) differs from its recalculated value; Or evaluates both comparisons.
                    mFlaginsert = eStr.Pe

                    ' The grid cells are overwritten before saving, so the display shows the new
                    ' figures even if the later Insert fails.
                    ng.Cells(eStr.Pc).Value = _curyrSelf
                    ng.Cells(eStr.Pg).Value = _lastyrSelf

                    _Data.Data_finTag.ID = eStr.Pd
                    ' Amount is read from the Pd cell, not from the Pc or Pg cells just written;
                    ' this first tag passes it through aasu, but the second tag at the next
                    ' AddfinTag does not.
                    _Data.Data_finTag.Amount = Me.aasu(eStr.NullToValue(ng.Cells(eStr.Pd).Value, eStr.Rr(eStr.DefaultValue)))
                    _Data.Data_finTag.FYear = mmv
                    _Data.Data_finTag.ParentElementName = ""
                    _Data.Data_finTag.AccountName = ""
                    _Data.Data_finTag.RoleName = ""
                    _Data.Data_finTag.ElementName = eStr.aib(ng.Cells(eStr.Pa).Value)
                    _Data.AddfinTag()

                    ' The same Data_finTag object is reused for every AddfinTag, so any field not
                    ' reset here keeps its last value. For example, FlagN2 set below also rides on
                    ' the ID-specific tags and on the next category's first tag.
                    _Data.Data_finTag.ID = eStr.Pd
                    _Data.Data_finTag.Amount = eStr.NullToValue(ng.Cells(eStr.Pd).Value, eStr.Rr(eStr.DefaultValue))
                    _Data.Data_finTag.FYear = mmw
                    _Data.Data_finTag.ParentElementName = ""
                    _Data.Data_finTag.AccountName = ""
                    _Data.Data_finTag.RoleName = ""
                    _Data.Data_finTag.ElementName = eStr.aib(ng.Cells(eStr.Pa).Value)
                    _Data.Data_finTag.FlagN2 = mnz
                    _Data.AddfinTag()

                    ' The two IDs are tested against different thresholds, Pd here and Pf below,
                    ' so each has its own cut-off.
                    If mCurrInsertID > Val(eStr.Pd) Then
                        _Data.Data_finTag.ID = mCurrInsertID
                        ' FlagN1 stays set on the shared object for every later AddfinTag in this
                        ' method.
                        _Data.Data_finTag.FlagN1 = eStr.Pd
                        _Data.AddfinTag()
                    End If
                    If mCurrInsertID_Detl > Val(eStr.Pf) Then
                        _Data.Data_finTag.ID = mCurrInsertID_Detl
                        _Data.Data_finTag.FlagN1 = eStr.Pd
                        _Data.AddfinTag()
                    End If

                End If
            End If
        End If
        '--------------------
        '----------------------------------------------
        cat = eStr.Rr(eStr.KonsolEkuitasKonversiMatauangAsing)
        If cat.Trim.Length > Val(eStr.Pd) Then
            ' Reuses the same ID variables and the same _Data, so tags from both categories build
            ' up and are written by the one Insert below.
            mor(cat, mCurrInsertID, mCurrInsertID_Detl)
            Dim ng As AdvancedDataGridView.TreeGridNode = mop(cat)
            If Not ng Is Nothing Then
                Dim _curyrSelf As Double = Val(eStr.Pd)
                Dim _lastyrSelf As Double = Val(eStr.Pd)

                Dim _childPrv As AdvancedDataGridView.TreeGridNode = mop(eStr.Rr(eStr.KonsolPendapatanKomprehensifLainNonAsosiasiSebelumPajak))
                Dim _child As AdvancedDataGridView.TreeGridNode = mop(eStr.Rr(eStr.KonsolPendapatanKomprehensifLainNonAsosiasiBersihPajak))
                If Not _childPrv Is Nothing Then
                    _curyrSelf = Me.aasu(eStr.NullToValue(_childPrv.Cells(eStr.Pb).Value, eStr.Rr(eStr.DefaultValue)))
                    _lastyrSelf = Me.aasu(eStr.NullToValue(_childPrv.Cells(eStr.Pf).Value, eStr.Rr(eStr.DefaultValue)))
                End If

                If Not _child Is Nothing Then
                    ' Follows the same subtraction as the first category, with its own pair of
                    ' child nodes.
                    _curyrSelf = Me.aasu(_curyrSelf - Me.aasu(Val(eStr.NullToValue(_child.Cells(eStr.Pb).Value, eStr.Rr(eStr.DefaultValue)))))
                    _lastyrSelf = Me.aasu(_lastyrSelf - Me.aasu(Val(eStr.NullToValue(_child.Cells(eStr.Pf).Value, eStr.Rr(eStr.DefaultValue)))))
                End If

                '-------------------------------
                If (Me.aasu(eStr.NullToValue(ng.Cells(eStr.Pc).Value, eStr.Rr(eStr.DefaultValue))) = _curyrSelf) = False Or (Me.aasu(eStr.NullToValue(ng.Cells(eStr.Pg).Value, eStr.Rr(eStr.DefaultValue))) = _lastyrSelf) = False Then
                    mFlaginsert = eStr.Pe

                    ng.Cells(eStr.Pc).Value = _curyrSelf
                    ng.Cells(eStr.Pg).Value = _lastyrSelf

                    _Data.Data_finTag.ID = eStr.Pd
                    _Data.Data_finTag.Amount = Me.aasu(eStr.NullToValue(ng.Cells(eStr.Pd).Value, eStr.Rr(eStr.DefaultValue)))
                    _Data.Data_finTag.FYear = mmv
                    _Data.Data_finTag.ParentElementName = ""
                    _Data.Data_finTag.AccountName = ""
                    _Data.Data_finTag.RoleName = ""
                    _Data.Data_finTag.ElementName = eStr.aib(ng.Cells(eStr.Pa).Value)
                    _Data.AddfinTag()

                    _Data.Data_finTag.ID = eStr.Pd
                    _Data.Data_finTag.Amount = eStr.NullToValue(ng.Cells(eStr.Pd).Value, eStr.Rr(eStr.DefaultValue))
                    _Data.Data_finTag.FYear = mmw
                    _Data.Data_finTag.ParentElementName = ""
                    _Data.Data_finTag.AccountName = ""
                    _Data.Data_finTag.RoleName = ""
                    _Data.Data_finTag.ElementName = eStr.aib(ng.Cells(eStr.Pa).Value)
                    _Data.Data_finTag.FlagN2 = mnz
                    _Data.AddfinTag()

                    If mCurrInsertID > Val(eStr.Pd) Then
                        _Data.Data_finTag.ID = mCurrInsertID
                        _Data.Data_finTag.FlagN1 = eStr.Pd
                        _Data.AddfinTag()
                    End If
                    If mCurrInsertID_Detl > Val(eStr.Pf) Then
                        _Data.Data_finTag.ID = mCurrInsertID_Detl
                        _Data.Data_finTag.FlagN1 = eStr.Pd
                        _Data.AddfinTag()
                    End If

                End If
            End If
        End If
        '----------------------------------------------

        If mFlaginsert Then
            ' The exception object is handed to Insert, and on failure its DatabaseError text is
            ' shown to the user.
            Dim _myException As BrasatiaException.BrasatiaException = getNewObject()
            ' One Insert call writes everything the AddfinTag calls have gathered for both
            ' categories.
            If _Data.Insert(_myException, XBRLValidatorConfiguration_Modul.getUserID) Then
                moy()
            Else
                Dim res As DialogResult = MessageBox.Show(_myException.DatabaseError, XBRLValidatorConfiguration_Modul.getTitleApps, MessageBoxButtons.OK, MessageBoxIcon.Error)
                ' Leaving here skips the clean-up lines below, so _Data and _myException are
                ' cleared only after a successful save.
                Exit Sub
            End If
            _Data = Nothing
            _myException = Nothing
        End If

    End Sub

End Class
