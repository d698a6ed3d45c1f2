Imports DRAVETOEntity
Imports W23ACBLL
Imports BrasatiaException
Imports WebControlCS

Imports System.Data.SqlClient
Imports System.Data.Sql


Imports System.Drawing.Printing

Imports System.Security
Imports System.Web.Services

Imports WebUtilCs
Imports System.Net.Mail


Partial Public Class frm_Form2_SecuritiesAllottedForOtherThanCash
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Sets whether each of three groups of five value text boxes can be edited, depending on
    ''' whether that group's checkbox is ticked, and takes each field's state from its own integer
    ''' in the shared FlagTable singleton. Each of the three methods handles one group in the same
    ''' way. When the box is ticked, the method reads five keys and enables every field whose value
    ''' is nonzero, leaving any typed text in place. When it is unticked, the method first empties
    ''' the five value boxes and three note boxes, then reads a second set of five keys. Keys rise
    ''' by 4 from field to field and from group to group, and the methods touch separate controls,
    ''' so they can run in any order.
    ''' </summary>
    Private Sub ToggleCategory1Fields() Handles chkCategory1.CheckedChanged

        ' The five locals hold the raw integers only so each can be tested against zero: any
        ' nonzero value, such as 1 or -1, enables the field, and 0 disables it.
        Dim enabled1 As Integer
        Dim enabled2 As Integer
        Dim enabled3 As Integer
        Dim enabled4 As Integer
        Dim enabled5 As Integer
        ' Ticking never clears text, so values already typed survive being enabled again.
        If chkCategory1.Checked = True Then
            enabled1 = FlagTable.Instance.Read(374036)
            txtCategory1Value1.Enabled = enabled1 <> 0
            enabled2 = FlagTable.Instance.Read(374040)
            txtCategory1Value2.Enabled = enabled2 <> 0
            enabled3 = FlagTable.Instance.Read(374044)
            txtCategory1Value3.Enabled = enabled3 <> 0
            enabled4 = FlagTable.Instance.Read(374048)
            txtCategory1Value4.Enabled = enabled4 <> 0
            enabled5 = FlagTable.Instance.Read(374052)
            txtCategory1Value5.Enabled = enabled5 <> 0
        Else
            ' Text is cleared before the enabled state is set, so an unticked group is always
            ' emptied, even when the stored value at 374056 is nonzero and the box stays editable.
            txtCategory1Value1.Text = ""
            Dim disabled1 As Integer = FlagTable.Instance.Read(374056)
            txtCategory1Value1.Enabled = disabled1 <> 0
            ' Each group has only three note boxes, and each is cleared next to a value box: Note1
            ' after Value1, Note2 after Value3 and Note3 after Value4.
            txtCategory1Note1.Text = ""
            txtCategory1Value2.Text = ""
            Dim disabled2 As Integer = FlagTable.Instance.Read(374060)
            txtCategory1Value2.Enabled = disabled2 <> 0
            txtCategory1Value3.Text = ""
            Dim disabled3 As Integer = FlagTable.Instance.Read(374064)
            txtCategory1Value3.Enabled = disabled3 <> 0
            txtCategory1Note2.Text = ""
            txtCategory1Value4.Text = ""
            Dim disabled4 As Integer = FlagTable.Instance.Read(374068)
            txtCategory1Value4.Enabled = disabled4 <> 0
            txtCategory1Note3.Text = ""
            txtCategory1Value5.Text = ""
            Dim disabled5 As Integer = FlagTable.Instance.Read(374072)
            txtCategory1Value5.Enabled = disabled5 <> 0
        End If
    End Sub

    ''' <summary>
    ''' Same pattern as the first group, using keys 374076 to 374092 when ticked and 374096 to
    ''' 374112 when unticked.
    ''' </summary>
    Private Sub ToggleCategory2Fields()

        Dim enabled1 As Integer
        Dim enabled2 As Integer
        Dim enabled3 As Integer
        Dim enabled4 As Integer
        Dim enabled5 As Integer
        If chkCategory2.Checked = True Then
            enabled1 = FlagTable.Instance.Read(374076)
            txtCategory2Value1.Enabled = enabled1 <> 0
            enabled2 = FlagTable.Instance.Read(374080)
            txtCategory2Value2.Enabled = enabled2 <> 0
            enabled3 = FlagTable.Instance.Read(374084)
            txtCategory2Value3.Enabled = enabled3 <> 0
            enabled4 = FlagTable.Instance.Read(374088)
            txtCategory2Value4.Enabled = enabled4 <> 0
            enabled5 = FlagTable.Instance.Read(374092)
            txtCategory2Value5.Enabled = enabled5 <> 0
        Else
            txtCategory2Value1.Text = ""
            ' The unticked keys continue the sequence straight after the ticked ones: 374092 + 4 =
            ' 374096 for the first field.
            Dim disabled1 As Integer = FlagTable.Instance.Read(374096)
            txtCategory2Value1.Enabled = disabled1 <> 0
            txtCategory2Note1.Text = ""
            txtCategory2Value2.Text = ""
            Dim disabled2 As Integer = FlagTable.Instance.Read(374100)
            txtCategory2Value2.Enabled = disabled2 <> 0
            txtCategory2Value3.Text = ""
            Dim disabled3 As Integer = FlagTable.Instance.Read(374104)
            txtCategory2Value3.Enabled = disabled3 <> 0
            txtCategory2Note2.Text = ""
            txtCategory2Value4.Text = ""
            Dim disabled4 As Integer = FlagTable.Instance.Read(374108)
            txtCategory2Value4.Enabled = disabled4 <> 0
            txtCategory2Note3.Text = ""
            txtCategory2Value5.Text = ""
            Dim disabled5 As Integer = FlagTable.Instance.Read(374112)
            txtCategory2Value5.Enabled = disabled5 <> 0
        End If
    End Sub

    ''' <summary>
    ''' Third group, with keys 374116 to 374132 when ticked and 374136 to 374152 when unticked;
    ''' 374152 is the last key any method reads.
    ''' </summary>
    Private Sub ToggleCategory3Fields()

        Dim enabled1 As Integer
        Dim enabled2 As Integer
        Dim enabled3 As Integer
        Dim enabled4 As Integer
        Dim enabled5 As Integer
        If chkCategory3.Checked = True Then
            enabled1 = FlagTable.Instance.Read(374116)
            txtCategory3Value1.Enabled = enabled1 <> 0
            enabled2 = FlagTable.Instance.Read(374120)
            txtCategory3Value2.Enabled = enabled2 <> 0
            enabled3 = FlagTable.Instance.Read(374124)
            txtCategory3Value3.Enabled = enabled3 <> 0
            enabled4 = FlagTable.Instance.Read(374128)
            txtCategory3Value4.Enabled = enabled4 <> 0
            enabled5 = FlagTable.Instance.Read(374132)
            txtCategory3Value5.Enabled = enabled5 <> 0
        Else
            ' As in the other groups, emptying the value box comes first, so the later Read result
            ' decides only whether the box stays editable.
            txtCategory3Value1.Text = ""
            Dim disabled1 As Integer = FlagTable.Instance.Read(374136)
            txtCategory3Value1.Enabled = disabled1 <> 0
            txtCategory3Note1.Text = ""
            txtCategory3Value2.Text = ""
            Dim disabled2 As Integer = FlagTable.Instance.Read(374140)
            txtCategory3Value2.Enabled = disabled2 <> 0
            txtCategory3Value3.Text = ""
            Dim disabled3 As Integer = FlagTable.Instance.Read(374144)
            txtCategory3Value3.Enabled = disabled3 <> 0
            txtCategory3Note2.Text = ""
            txtCategory3Value4.Text = ""
            Dim disabled4 As Integer = FlagTable.Instance.Read(374148)
            txtCategory3Value4.Enabled = disabled4 <> 0
            txtCategory3Note3.Text = ""
            txtCategory3Value5.Text = ""
            Dim disabled5 As Integer = FlagTable.Instance.Read(374152)
            ' If Read returns 0 here, Value5 ends empty and locked; a nonzero result leaves it
            ' empty but editable.
            txtCategory3Value5.Enabled = disabled5 <> 0
        End If
    End Sub

End Class
