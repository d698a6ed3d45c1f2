Imports System.Text

Imports W23ACEntity.Entity
Imports WebControlCS.UtilHelper
Imports W23ACBLL



Partial Public Class cls_Generatexml_FormAOC4

#Region "Variable"

  ''' <summary>
  ''' Lookup data read only by z2003F to turn a type number into its type text.
  ''' </summary>
  Private zpy As DataSet


#End Region

#Region "Function"

#Region "20.01.01"

  ''' <summary>
  ''' Writes one AsOf/FromThru fact pair per issuer row matching filter B2001, numbering contexts
  ''' from So2001. It then pads with empty pairs up to Eo2001 - 1, so the section always covers the
  ''' same fixed run of context numbers.
  ''' </summary>
  Private Sub z2001()

    Dim index As Integer = So2001
    zps = New StringBuilder
    If Not zpz Is Nothing Then

      If Not zpz.Tables(N_S22_ISSUER) Is Nothing Then
        Dim R22 As DataRow() = zpz.Tables(N_S22_ISSUER).Select(B2001)
        For Each R As DataRow In R22
          ' The issuer row's cutoff is stored as a number and is turned into a Date with
          ' NumberToDate before it is passed on.
          Dim nDate As Date = NumberToDate(CDec(zv(R(N_S22_ISSUER), "(unreadable)")))
          z2001C(CType(zv(R(NS), "(unreadable)"), Integer), nDate, index)
          ' index advances for every selected issuer row even when z2001C finds no matching
          ' security issue and writes nothing, so that number gets no entry and is not padded
          ' either.
          index += 1
        Next
      End If


    End If

    ' Padding starts where the data stopped: with So2001 = 1, three issuer rows and Eo2001 = 6,
    ' numbers 4 and 5 get empty pairs. If index has already reached Eo2001, the loop runs zero
    ' times.
    For i As Integer = index To (Eo2001 - 1)

      zps.Append(zqh(zpt) & "<gol:SecurityRegistrarDescription contextRef='AsOf" & i & "(unreadable)" & i & "'>" & Environment.NewLine)
      zps.Append(zqh(zpt) & "<gol:SecurityRegistrarDescription contextRef='FromThru" & i & "(unreadable)" & i & "'>" & Environment.NewLine)

    Next

    zpr.Append(zps.ToString)
    zps = Nothing
  End Sub


  ''' <summary>
  ''' Looks up the security issue row for TypeNum using the filter Ba0022 &amp; TypeNum and uses
  ''' only the first match. With no match, nothing is appended for this index.
  ''' </summary>
  Private Sub z2001C(ByVal TypeNum As Integer, ByVal CutoffDateValue As Date, ByVal index As Integer)

    If Not zpz Is Nothing Then

      If Not zpz.Tables(N_S_EE_SECURITY_ISSUE) Is Nothing Then
        Dim fcd As DataRow() = zpz.Tables(N_S_EE_SECURITY_ISSUE).Select(Ba0022 & TypeNum)
        If fcd.Length > 0 Then
          Dim R As DataRow = fcd(0)
          Dim siz_str As String = ""
          Dim tctype As String = z2003F(CType(zv(R(N99_22), "(unreadable)"), Integer))

          ' siz_str joins the three size fields with single spaces and skips blank leading fields;
          ' for example "10", "" and "shares" give "10 shares".
          siz_str = IIf(aa(R(N99_15)).Trim.Length > 0, aa(R(N99_15)).Trim & " ", "")
          siz_str &= IIf(aa(R(N99_16)).Trim.Length > 0, aa(R(N99_16)).Trim & " ", "")
          siz_str &= aa(R(N99_17)).ToString.Trim

          ' The AsOf fact carries the NSC text and the FromThru fact carries the cutoff date as
          ' two-digit day, abbreviated month and four-digit year, such as 05-Mar-2021. Both use
          ' the same index, so they pair with the contexts of that number.
          zps.Append(zqh(zpt) & "<gol:SecurityRegistrarDescription contextRef='AsOf" & index & _
                     "'>" & aa(R(NSC)).Trim & "</gol:SecurityRegistrarDescription>" & index & "'>" & Environment.NewLine)

          zps.Append(zqh(zpt) & "<gol:SecurityRegistrarDescription contextRef='FromThru" & index & _
                     "'>" & CutoffDateValue.ToString("dd-MMM-yyyy") & "</gol:SecurityRegistrarDescription>" & index & "'>" & Environment.NewLine)

        End If

      End If
    End If

  End Sub

  ''' <summary>
  ''' Returns the trimmed type text from the first lookup row matching TypeNum, or an empty string
  ''' when zpy, the table or a matching row is missing.
  ''' </summary>
  Private Function z2003F(ByVal TypeNum As Integer) As String
    Dim tctype As String = ""
    If Not zpy Is Nothing Then
      If Not zpy.Tables("(unreadable)") Is Nothing Then
        Dim Rs As DataRow() = zpy.Tables("(unreadable)").Select("(unreadable)" & TypeNum)
        If Rs.Length > 0 Then
          tctype = aa(Rs(0)("(unreadable)")).Trim
        End If
      End If
    End If
    Return tctype
  End Function

#End Region

#Region "20.01.03"

  ''' <summary>
  ''' Follows the same flow as z2001 for the issues selected by B2003, numbering from So2003, but
  ''' its padding always runs up to 21.
  ''' </summary>
  Private Sub z2003()

    Dim index As Integer = So2003

    zps = New StringBuilder

    If Not zpz Is Nothing Then

      If Not zpz.Tables(N_S22_ISSUER) Is Nothing Then
        Dim R22 As DataRow() = zpz.Tables(N_S22_ISSUER).Select(B2003)
        For Each R As DataRow In R22
          Dim nDate As Date = NumberToDate(CDec(zv(R(N_S22_ISSUER), "(unreadable)")))
          z2003C(CType(zv(R(NS), "(unreadable)"), Integer), nDate, index)
          index += 1
        Next

      End If

    End If

    For i As Integer = index To 21

      zps.Append(zqh(zpt) & "<gol:RegistrarTitleOfIssue contextRef='AsOf" & i & "(unreadable)" & i & "'>" & Environment.NewLine)
      zps.Append(zqh(zpt) & "<gol:RegistrarTitleOfIssue contextRef='FromThru" & i & "(unreadable)" & i & "'>" & Environment.NewLine)

    Next

    zpr.Append(zps.ToString)

    zps = Nothing
  End Sub

  Private Sub z2003C(ByVal TypeNum As Integer, ByVal CutoffDateValue As Date, ByVal index As Integer)

    If Not zpz Is Nothing Then

      If Not zpz.Tables(N_S_EE_SECURITY_ISSUE) Is Nothing Then
        Dim fcd As DataRow() = zpz.Tables(N_S_EE_SECURITY_ISSUE).Select(Ba0022 & TypeNum)
        If fcd.Length > 0 Then
          Dim R As DataRow = fcd(0)
          Dim siz_str As String = ""
          Dim tctype As String = z2003F(CType(zv(R(N99_22), "(unreadable)"), Integer))

          siz_str = IIf(aa(R(N99_15)).Trim.Length > 0, aa(R(N99_15)).Trim & " ", "")
          siz_str &= IIf(aa(R(N99_16)).Trim.Length > 0, aa(R(N99_16)).Trim & " ", "")
          siz_str &= aa(R(N99_17)).ToString.Trim

          ' Maps the looked-up type text, trimmed and compared without regard to case, to a
          ' standard label. "pfd" and "preferred" both give "Preferred", "options" gives "Unit
          ' Offering", and any text not listed becomes empty.
          If tctype.ToLower.Trim = "equity" Then
            tctype = "Equity"
          ElseIf tctype.ToLower.Trim = "warrants" Then
            tctype = "Warrants"
          ElseIf (tctype.ToLower.Trim = "pfd" Or tctype.ToLower.Trim = "preferred") Then
            tctype = "Preferred"
          ElseIf tctype.ToLower.Trim = "convertible debt" Then
            tctype = "Convertible Debt"
          ElseIf tctype.ToLower.Trim = "cp" Then
            tctype = "Commercial Paper"
          ElseIf tctype.ToLower.Trim = "corporate bonds" Then
            tctype = "Intermediate Term Notes"
          ElseIf tctype.ToLower.Trim = "repurchase/reverse repurchase agreement" Then
            tctype = "Repurchase"
          ElseIf tctype.ToLower.Trim = "extendable notes" Then
            tctype = "Extendable Notes"
          ElseIf tctype.ToLower.Trim = "mortgage bonds" Then
            tctype = "Mortgage Bonds"
          ElseIf tctype.ToLower.Trim = "unit offering" Then
            tctype = "Unit Offering"
          ElseIf tctype.ToLower.Trim = "(unreadable)" Then
            tctype = "(unreadable)"
          ElseIf tctype.ToLower.Trim = "options".ToLower Then
            tctype = "Unit Offering"
          Else
            tctype = ""
          End If

          zps.Append(zqh(zpt) & "<gol:RegistrarTitleOfIssue contextRef='AsOf" & index & _
                     "'>" & aa(R(NSC)).Trim & "</gol:RegistrarTitleOfIssue>" & index & "'>" & Environment.NewLine)
          zps.Append(zqh(zpt) & "<gol:RegistrarTitleOfIssue contextRef='FromThru" & index & _
                     "'>" & CutoffDateValue.ToString("dd-MMM-yyyy") & "</gol:RegistrarTitleOfIssue>" & index & "'>" & Environment.NewLine)

        End If

      End If
    End If

  End Sub

#End Region

#Region "20.01.07"

  ''' <summary>
  ''' Wraps one child entry per row of table E20300 between an opening line and a closing line
  ''' written one level shallower. It writes nothing at all when zpz or the table is missing.
  ''' </summary>
  Private Sub zp007()

    Dim CV As Integer = 1

    If Not zpz Is Nothing Then
      If Not zpz.Tables(E20300) Is Nothing Then

        zps = New StringBuilder
        zps.Append(zqh(zpt) & "(unreadable)" & Environment.NewLine)

        zpt += 1
        For Each R22 As DataRow In zpz.Tables(E20300).Rows

          Dim TypeNumber As Integer = CType(zv(R22(Nid_Row), "(unreadable)"), Integer)

          Dim CutoffDateValue As String = aa(R22(R20300))
          ' CV is 1 for the first row and 0 for every later row, which lets zp007C tell the first
          ' entry from the rest.
          zp007C(TypeNumber, CutoffDateValue, CV)

          CV = 0
        Next
        zpt -= 1

        zps.Append(zqh(zpt) & "(unreadable)" & Environment.NewLine)
        zpr.Append(zps.ToString)

        zps = Nothing

      End If

    End If

  End Sub

#End Region

  ''' <summary>
  ''' Returns the count held in N18-6 of the first control row when that row's N1-11 flag equals 1,
  ''' and 0 otherwise. A missing or empty control table also gives 0.
  ''' </summary>
  Private Function zp014co_sub() As Integer
    Dim index0 As Integer = 0
    If Not zpz Is Nothing Then
      If Not zpz.Tables(N_S_AL_CONTROL) Is Nothing Then
        If zpz.Tables(N_S_AL_CONTROL).Rows.Count > 0 Then
          If zv(zpz.Tables(N_S_AL_CONTROL).Rows(0)("N1-11"), "(unreadable)") = 1 Then
            index0 = CType(zv(zpz.Tables(N_S_AL_CONTROL).Rows(0)("N18-6"), "(unreadable)"), Integer)
          End If
        End If
      End If
    End If
    Return index0
  End Function

#Region "20.01.8 - Outstanding Stock Beneficially Owned In Other FR EE"

  ''' <summary>
  ''' Emits the schedule only when zp014co_sub returns a positive count, the N1-11 flag is 1 and the
  ''' security location table has rows. The flag test repeats the one made inside zp014co_sub.
  ''' </summary>
  Private Sub zp008()


    If zp014co_sub() > 0 Then

      If Not zpz Is Nothing Then
        If Not zpz.Tables(N_S_AL_CONTROL) Is Nothing Then
          If zpz.Tables(N_S_AL_CONTROL).Rows.Count > 0 Then
            If zv(zpz.Tables(N_S_AL_CONTROL).Rows(0)("N1-11"), "(unreadable)") = 1 Then
              If zpz.Tables(N_S_EE_SECURITY_LOCATION).Rows.Count > 0 Then

                zps = New StringBuilder ' tao moi
                zps.Append(zqh(zpt) & "<gol:Section403bTmbaPlansSchedule contextRef='FromThru1'>" & Environment.NewLine)
                zpt = zpt + 1
                ' index numbers the entries from 1 and is passed through zqj into each entry.
                Dim index As Integer = 1

                ' Each location row becomes one entry nested a level deeper than the schedule,
                ' with its fields a further level deeper. zpt is stepped back after each entry and
                ' again after the loop, so the depth returns to where it started.
                For Each R20 As DataRow In zpz.Tables(N_S_EE_SECURITY_LOCATION).Rows
                  zps.Append(zqh(zpt) & "<gol:Section403bTmbaPlansScheduleOutstandingStockOtherEmployers contextRef='FromThru1'>" & Environment.NewLine)
                  zpt += 1
                  zps.Append(zqh(zpt) & "(unreadable)" & Environment.NewLine)
                  zps.Append(zqh(zpt) & "(unreadable)" & zqj(index) & "(unreadable)" & Environment.NewLine)
                  zps.Append(zqh(zpt) & "(unreadable)" & Environment.NewLine)
                  zps.Append(zqh(zpt) & "(unreadable)" & Environment.NewLine)
                  zps.Append(zqh(zpt) & "(unreadable)" & aa(R20("(unreadable)")).Trim & "(unreadable)" & Environment.NewLine)
                  zps.Append(zqh(zpt) & "(unreadable)" & zv(aa(R20("(unreadable)"))).Trim & "(unreadable)" & Environment.NewLine)
                  zps.Append(zqh(zpt) & "(unreadable)" & aa(R20("(unreadable)")).Trim & "(unreadable)" & Environment.NewLine)
                  zps.Append(zqh(zpt) & "(unreadable)" & Environment.NewLine)
                  zps.Append(zqh(zpt) & "(unreadable)" & Environment.NewLine)
                  zps.Append(zqh(zpt) & "(unreadable)" & Environment.NewLine)
                  zpt -= 1
                  zps.Append(zqh(zpt) & "</gol:Section403bTmbaPlansScheduleOutstandingStockOtherEmployers>" & Environment.NewLine)
                  index += 1
                Next
                zpt -= 1
                zps.Append(zqh(zpt) & "</gol:Section403bTmbaPlansSchedule>" & Environment.NewLine)
                zpr.Append(zps.ToString)

                zps = Nothing

              End If
            End If
          End If
        End If

      End If
    End If

  End Sub

#End Region

#End Region
End Class
