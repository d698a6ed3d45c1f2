Imports System.ComponentModel.Design
Imports System.Data
Imports System.Data.SqlClient
Imports System.Resources
Imports System.Security
Imports System.Windows.Forms
Imports WeifenLuo.WinFormsUI
Imports Brasatia.Web.WebUtil23AC
Imports WebControl
Imports System.Convert
Imports W23ACEntity
Imports W23ACBLL
''' <summary>
''' Docked list of the default entry, the company address and its contact persons; Finditem
''' highlights the entry matching the last words, a double-click writes it back through setScr, and
''' a drag fills the public fields below.
''' </summary>
Public Class frm_RightPanel
  ''' <summary>
  ''' Set only by the drag handler and never cleared in this class.
  ''' </summary>
  Public IsDataDragfromList As Boolean = False
  Public DropItemdata As String = ""
  Public DropItemdatatype As Integer
  Public compadd As String
  Sub New()
    InitializeComponent()
  End Sub
  ''' <summary>
  ''' Rebuilds the list from scratch, so any highlight from Finditem is lost.
  ''' </summary>
  Public Sub SendOption()
    FillList()
  End Sub

  Private Sub FillList()
    ' Each row gets three columns: the display text, the number 1, and ToMany plus that text.
    lvw_Diclist.Items.Clear()
    Dim dsComp As DataSet
    Dim lvwitem As ListViewItem
    Dim lvwsubitm As ListViewItem.ListViewSubItem
    lvwitem = lvw_Diclist.Items.Add(Presentation.DefaultDir)
    lvwsubitm = lvwitem.SubItems.Add(1)
    lvwsubitm = lvwitem.SubItems.Add(ToMany & Presentation.DefaultDir)
    Dim Comp1 As DirectorMaster
    Comp1 = New DirectorMaster
    dsComp = Comp1.GetCompDetails(W23ACEntity.Presentation.DefaultDirectorId)
    If Not dsComp Is Nothing Then
      If Not dsComp.Tables(Comp) Is Nothing Then
        If dsComp.Tables(Comp).Rows.Count > 0 Then
          ' Picks the address row whose registration column matches the first CompMaster row,
          ' using ComAddCol as the filter prefix.
          Dim Rowadd() As DataRow = dsComp.Tables(Comp).Select(ComAddCol & dsComp.Tables(CompMaster).Rows(0)(ColRegitNo))
          If Rowadd.Length > 0 Then
            ' Non-empty address lines and the city are each followed by "-", while state and
            ' country are always added, with null ids read as 0. For example, from an empty
            ' compadd, "12 Main St", an empty Address2, "Pune", state "MH", country "India" and
            ' pin "411001" give "12 Main St-Pune-MH-India 411001".
            compadd = ""
            If FormatText(Rowadd(0)(Address1)).Trim.Length > 0 Then
              compadd = FormatText(Rowadd(0)(Address1)).Trim & "-"
            End If
            If FormatText(Rowadd(0)(Address2)).Trim.Length > 0 Then
              compadd = compadd & FormatText(Rowadd(0)(Address2)).Trim & "-"
            End If
            If FormatText(Rowadd(0)(Address3)).Trim.Length > 0 Then
              compadd = compadd & FormatText(Rowadd(0)(Address3)).Trim & "-"
            End If
            If FormatText(Rowadd(0)(City)).Trim.Length > 0 Then
              compadd = compadd & FormatText(Rowadd(0)(City)).Trim & "-"
            End If
            compadd = compadd & GetStateName(CInt(IsNullValue(Rowadd(0)(StateId), "0"))).Trim & "-"
            compadd = compadd & GetCountryName(CInt(IsNullValue(Rowadd(0)(CountryId), "0"))).Trim & " "
            compadd = compadd & FormatText(Rowadd(0)(PinCode)).Trim
            NameAddress = compadd
            lvwitem = lvw_Diclist.Items.Add(compadd)
            lvwsubitm = lvwitem.SubItems.Add(1)
            lvwsubitm = lvwitem.SubItems.Add(ToMany & compadd)
          End If
        End If
      End If

      If Not dsComp.Tables(CompCon) Is Nothing Then
        For CompConRw As Integer = 0 To dsComp.Tables(CompCon).Rows.Count - 1
          ' First, middle and last names are joined with no separator, and nulls become empty
          ' strings.
          lvwitem = lvw_Diclist.Items.Add(IsNullValue(dsComp.Tables(CompCon).Rows(CompConRw)(FirstName), "") & IsNullValue(dsComp.Tables(CompCon).Rows(CompConRw)(MiddleName), "") & IsNullValue(dsComp.Tables(CompCon).Rows(CompConRw)(LastName), ""))
          lvwsubitm = lvwitem.SubItems.Add(1)
          lvwitem.SubItems.Add(ToMany & IsNullValue(dsComp.Tables(CompCon).Rows(CompConRw)(FirstName), "") & IsNullValue(dsComp.Tables(CompCon).Rows(CompConRw)(MiddleName), "") & IsNullValue(dsComp.Tables(CompCon).Rows(CompConRw)(LastName), ""))
        Next
      End If
    End If

  End Sub
  Dim m_SeleWords As clsWord
  Dim strSent As String
  Public Sub Finditem(objSeleWords As clsWord, sentac As String)
    ' Works on a deep copy, so the caller's word object keeps its own replace positions.
    m_SeleWords = objSeleWords.CreateDeepCopy(objSeleWords)
    m_SeleWords.Sentance = sentac
    m_SeleWords.SplitWord()
    Dim ReadOnly1 As Boolean = False
    Removeselect()
    Try
      strSent = ""
      ' Grows a suffix from the last word backwards. For words "at North Road" it tries "Road",
      ' then "North Road", then "at North Road"; the first entry whose text starts with that
      ' suffix, ignoring case, wins, and the next pass exits.
      For N As Int16 = m_SeleWords.WordList.Count - 1 To 0 Step -1
        If ReadOnly1 Then
          Exit Sub
        End If
        strSent = m_SeleWords.WordList(N).Trim & " " & strSent
        If strSent.Trim.Length <> 0 Then
          For intWordLoop As Integer = 0 To lvw_Diclist.Items.Count - 1
            If UCase(Strings.Left(lvw_Diclist.Items(intWordLoop).SubItems(0).Text, Len(strSent.Trim))) = UCase(strSent.Trim) Then
              lvw_Diclist.Items(intWordLoop).Selected = True
              lvw_Diclist.Items(intWordLoop).BackColor = Color.Blue
              lvw_Diclist.Items(intWordLoop).ForeColor = Color.White
              lvw_Diclist.Items(intWordLoop).EnsureVisible()
              ' Records what the double-click will replace and with which entry.
              m_SeleWords.OldSenttoRep = strSent.Trim
              m_SeleWords.NewSenttoRep = lvw_Diclist.Items(intWordLoop).Text
              ReadOnly1 = True
              Exit For
            End If
          Next
        End If
      Next
    Catch ex As Exception
    End Try

  End Sub

  ''' <summary>
  ''' Clears the selection and colours before a new search and after each replacement.
  ''' </summary>
  Private Sub Removeselect()
    If lvw_Diclist Is Nothing Then Exit Sub
    If lvw_Diclist.Items.Count <= 0 Then Exit Sub
    For intList As Integer = 0 To lvw_Diclist.Items.Count - 1
      lvw_Diclist.Items(intList).Selected = False
      lvw_Diclist.Items(intList).BackColor = Color.White
      lvw_Diclist.Items(intList).ForeColor = Color.Black
    Next
  End Sub


  Private Sub lvw_Diclist_ItemDrag(sender As Object, e As ItemDragEventArgs) Handles lvw_Diclist.ItemDrag
    If lvw_Diclist.SelectedItems.Count > 0 Then
      ' Reads the third column as the data, with a trailing space, and the second column as the
      ' type.
      DropItemdata = lvw_Diclist.SelectedItems(0).SubItems(2).Text & " "
      DropItemdatatype = lvw_Diclist.SelectedItems(0).SubItems(1).Text
      IsDataDragfromList = True
    End If
  End Sub

  ''' <summary>
  ''' Does nothing until Finditem has run, because m_SeleWords is only assigned there.
  ''' </summary>
  Private Sub lvw_Diclist_MouseDoubleClick(sender As Object, e As MouseEventArgs) Handles lvw_Diclist.MouseDoubleClick
    If m_SeleWords Is Nothing Then Exit Sub
    If lvw_Diclist.SelectedItems.Count > 0 Then
      If m_SeleWords.NewSenttoRep = lvw_Diclist.SelectedItems(0).Text Then
        m_SeleWords.SetNewReplacePos()
        setScr.ReplaceText(m_SeleWords, lvw_Diclist.SelectedItems(0).SubItems(2).Text)
        Removeselect()
      Else
        m_SeleWords.NewSenttoRep = lvw_Diclist.SelectedItems(0).Text
        m_SeleWords.SetNewReplacePos()
        setScr.ReplaceText(m_SeleWords, lvw_Diclist.SelectedItems(0).SubItems(2).Text)
        Removeselect()
      End If
    End If
  End Sub

End Class
