Imports W23ACEntity
Imports System.Windows.Forms
Imports W23ACBLL
Imports WebControl
Imports WebWinFormsUI

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class Frm_Share_Capital
    Inherits System.Windows.Forms.Form

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' The Friend WithEvents fields below hold the form's controls and grid columns. WithEvents
    ''' lets any method in this class that declares Handles on one of these fields run when that
    ''' control raises the event. Assigning a new instance to a field moves those handlers to the
    ''' new instance and detaches them from the old one. Friend makes each control reachable from
    ''' any code in the same assembly, not only from inside this form.
    ''' </summary>
    Friend WithEvents GradientPanel2 As UIComponents.GradientPanel
    ''' <summary>
    ''' grd_Equiy_Share and grd_Equity_Prefance share one type, so any handler that reads cells by
    ''' column position must agree with the columns set up on the particular grid it is handling.
    ''' </summary>
    Friend WithEvents grd_Equiy_Share As GenericDataGridView.GenericDataGridView
    Friend WithEvents grd_Equity_Prefance As GenericDataGridView.GenericDataGridView
    Friend WithEvents lbl_Auth_Capital As System.Windows.Forms.Label
    ''' <summary>
    ''' Txt_Auth_Capital is one of many WebTextBox fields on this form. Any arithmetic done on its
    ''' contents works on text as typed, so empty or non-numeric input has to be handled before the
    ''' value is converted.
    ''' </summary>
    Friend WithEvents Txt_Auth_Capital As WebControl.WebTextBox
    Friend WithEvents Lbl_Amt_Un As System.Windows.Forms.Label
    Friend WithEvents Label59 As System.Windows.Forms.Label
    ''' <summary>
    ''' btn_save and btn_Close are plain Windows Forms buttons. A method declared with Handles
    ''' btn_save.Click runs on every click, including repeated clicks while earlier work is still
    ''' running on the UI thread.
    ''' </summary>
    Friend WithEvents btn_save As System.Windows.Forms.Button
    Friend WithEvents btn_Close As System.Windows.Forms.Button
    ''' <summary>
    ''' A TabPage shows as a tab only after it is added to a TabControl's TabPages collection, and
    ''' tabs appear in the order they were added. Declaring TabPage1, TabPage2, TabPage3 and
    ''' TabPage4 as fields does not place them on TabControl1 by itself.
    ''' </summary>
    Friend WithEvents TabControl1 As System.Windows.Forms.TabControl
    ''' <summary>
    ''' The numeric suffixes on these WebTextBox fields are not in declaration order, for example 7
    ''' down to 1. Windows Forms takes each control's on-screen position from its Location and its
    ''' keyboard order from its TabIndex, so reordering these declarations changes neither.
    ''' </summary>
    Friend WithEvents Txt_Totvalue7 As WebControl.WebTextBox
    Friend WithEvents Txt_Totvalue6 As WebControl.WebTextBox
    Friend WithEvents Txt_Totvalue5 As WebControl.WebTextBox
    Friend WithEvents Txt_Totvalue4 As WebControl.WebTextBox
    Friend WithEvents Txt_Totvalue3 As WebControl.WebTextBox
    Friend WithEvents Txt_Nominal3 As WebControl.WebTextBox
    Friend WithEvents Txt_numUnit3 As WebControl.WebTextBox
    Friend WithEvents Txt_Totvalue2 As WebControl.WebTextBox
    Friend WithEvents Txt_Nominal2 As WebControl.WebTextBox
    Friend WithEvents Txt_numUnit2 As WebControl.WebTextBox
    Friend WithEvents Txt_Totvalue1 As WebControl.WebTextBox
    Friend WithEvents Txt_Nominal1 As WebControl.WebTextBox
    Friend WithEvents Txt_numUnit1 As WebControl.WebTextBox
    Friend WithEvents lbl_Total As System.Windows.Forms.Label
    Friend WithEvents lbl_deposit As System.Windows.Forms.Label
    Friend WithEvents lbl_unscreg As System.Windows.Forms.Label
    Friend WithEvents lbl_Securedca As System.Windows.Forms.Label
    Friend WithEvents lbl_fullyConvert As System.Windows.Forms.Label
    Friend WithEvents lbl_Partlu As System.Windows.Forms.Label
    Friend WithEvents lbl_NonConv As System.Windows.Forms.Label
    Friend WithEvents lbl_TotalUnit As System.Windows.Forms.Label
    Friend WithEvents lbl_NominalUnit As System.Windows.Forms.Label
    Friend WithEvents lbl_NumUnit As System.Windows.Forms.Label
    Friend WithEvents lbl_incarse As System.Windows.Forms.Label
    Friend WithEvents lbl_beging As System.Windows.Forms.Label
    Friend WithEvents Txt_desarse3 As WebControl.WebTextBox
    Friend WithEvents Txt_Incarse3 As WebControl.WebTextBox
    Friend WithEvents Txt_outStanding3 As WebControl.WebTextBox
    Friend WithEvents Txt_desarse2 As WebControl.WebTextBox
    Friend WithEvents Txt_Incarse2 As WebControl.WebTextBox
    Friend WithEvents Txt_outStanding2 As WebControl.WebTextBox
    Friend WithEvents lbl_fullyCaon As System.Windows.Forms.Label
    Friend WithEvents lbl_panalPart2 As System.Windows.Forms.Label
    Friend WithEvents Txt_desarse1 As WebControl.WebTextBox
    Friend WithEvents Txt_Incarse1 As WebControl.WebTextBox
    Friend WithEvents Txt_outStanding1 As WebControl.WebTextBox
    Friend WithEvents lbl_nonPatr2 As System.Windows.Forms.Label
    Friend WithEvents lbl_ending As System.Windows.Forms.Label
    Friend WithEvents lbl_desarse As System.Windows.Forms.Label
    Friend WithEvents Txt_Ending3 As WebControl.WebTextBox
    Friend WithEvents Txt_Ending2 As WebControl.WebTextBox
    Friend WithEvents Txt_Ending1 As WebControl.WebTextBox
    Friend WithEvents Txt_totalpp3 As WebControl.WebTextBox
    Friend WithEvents Txt_totalpp2 As WebControl.WebTextBox
    Friend WithEvents Txt_totalpp1 As WebControl.WebTextBox
    Friend WithEvents lbl_totakkkk As System.Windows.Forms.Label
    ''' <summary>
    ''' Column fields typed as DataGridViewTextBoxColumn or DataGridViewButtonColumn belong to
    ''' whichever grid they were added to, and a column instance can sit in only one grid at a time.
    ''' A button column raises no Click event of its own; a press shows up as the owning grid's
    ''' CellContentClick or CellClick, with the column index in the event arguments.
    ''' </summary>
    Friend WithEvents DataGridViewTextBoxColumn1 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column3 As System.Windows.Forms.DataGridViewButtonColumn
    Friend WithEvents Column4 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn2 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewButtonColumn1 As System.Windows.Forms.DataGridViewButtonColumn
    Friend WithEvents DataGridViewTextBoxColumn3 As System.Windows.Forms.DataGridViewTextBoxColumn
    ''' <summary>
    ''' Txt_NumTotal is declared apart from the numbered Txt_numUnit and Txt_Nominal fields. Code
    ''' that walks those fields by name pattern will not reach this one unless it names it directly.
    ''' </summary>
    Friend WithEvents Txt_NumTotal As WebControl.WebTextBox
    Friend WithEvents GroupBox4 As System.Windows.Forms.GroupBox
    ''' <summary>
    ''' TabPage3 and TabPage4 are declared later than TabPage1 and TabPage2. As noted above, the
    ''' order of tabs comes from the TabPages collection, not from the order of these fields.
    ''' </summary>
    Friend WithEvents TabPage3 As System.Windows.Forms.TabPage
    Friend WithEvents GroupBox5 As System.Windows.Forms.GroupBox
    Friend WithEvents lbl_TotalIncrasr As System.Windows.Forms.Label
    Friend WithEvents lbl_Totaldescarse As System.Windows.Forms.Label
    Friend WithEvents lbl_Attheend As System.Windows.Forms.Label
    Friend WithEvents Txt_Atthe1 As WebControl.WebTextBox
    Friend WithEvents Txt_Atthe4 As WebControl.WebTextBox
    Friend WithEvents Txt_Atthe2 As WebControl.WebTextBox
    Friend WithEvents Txt_Atthe3 As WebControl.WebTextBox
    Friend WithEvents Txt_other2 As WebControl.WebTextBox
    Friend WithEvents Txt_other1 As WebControl.WebTextBox
    Friend WithEvents Label36 As System.Windows.Forms.Label
    Friend WithEvents lbl_otherSpecify2 As System.Windows.Forms.Label
    ''' <summary>
    ''' The fields on this page fall into families by prefix: Txt_NumSh, Txt_TotalNom_Amt,
    ''' Txt_paidAmt and Txt_tot_prem. The numeric suffixes in one family do not line up one-for-one
    ''' with those in another; for example, Txt_tot_prem reaches 16 while Txt_paidAmt reaches 17.
    ''' Any code that pairs them by suffix number must allow for the gaps.
    ''' </summary>
    Friend WithEvents Txt_NumSh17 As WebControl.WebTextBox
    Friend WithEvents Txt_tot_prem16 As WebControl.WebTextBox
    Friend WithEvents Txt_TotalNom_Amt17 As WebControl.WebTextBox
    Friend WithEvents Label27 As System.Windows.Forms.Label
    Friend WithEvents Txt_paidAmt17 As WebControl.WebTextBox
    Friend WithEvents Txt_paidAmt8 As WebControl.WebTextBox
    Friend WithEvents lbl_reduShare As System.Windows.Forms.Label
    Friend WithEvents Txt_NumSh16 As WebControl.WebTextBox
    Friend WithEvents Txt_TotalNom_Amt8 As WebControl.WebTextBox
    Friend WithEvents Txt_tot_prem15 As WebControl.WebTextBox
    Friend WithEvents Txt_TotalNom_Amt16 As WebControl.WebTextBox
    Friend WithEvents lbl_esop As System.Windows.Forms.Label
    Friend WithEvents Txt_paidAmt16 As WebControl.WebTextBox
    Friend WithEvents Txt_tot_prem7 As WebControl.WebTextBox
    Friend WithEvents Txt_NumSh7 As WebControl.WebTextBox
    Friend WithEvents lbl_private As System.Windows.Forms.Label
    Friend WithEvents Txt_NumSh8 As WebControl.WebTextBox
    Friend WithEvents lbl_Sharefofiled As System.Windows.Forms.Label
    Friend WithEvents Txt_paidAmt12 As WebControl.WebTextBox
    Friend WithEvents Txt_NumSh15 As WebControl.WebTextBox
    Friend WithEvents Txt_tot_prem6 As WebControl.WebTextBox
    Friend WithEvents Txt_tot_prem14 As WebControl.WebTextBox
    Friend WithEvents Txt_NumSh6 As WebControl.WebTextBox
    Friend WithEvents Txt_TotalNom_Amt15 As WebControl.WebTextBox
    Friend WithEvents Txt_TotalNom_Amt12 As WebControl.WebTextBox
    Friend WithEvents Txt_paidAmt15 As WebControl.WebTextBox
    Friend WithEvents lbl_Sweat As System.Windows.Forms.Label
    Friend WithEvents lbl_byBackShare As System.Windows.Forms.Label
    Friend WithEvents Txt_paidAmt14 As WebControl.WebTextBox
    Friend WithEvents Txt_TotalNom_Amt7 As WebControl.WebTextBox
    Friend WithEvents Txt_NumSh14 As WebControl.WebTextBox
    Friend WithEvents Txt_tot_prem11 As WebControl.WebTextBox
    Friend WithEvents Txt_TotalNom_Amt14 As WebControl.WebTextBox
    Friend WithEvents Txt_tot_prem5 As WebControl.WebTextBox
    Friend WithEvents Txt_tot_prem13 As WebControl.WebTextBox
    Friend WithEvents Txt_paidAmt9 As WebControl.WebTextBox
    Friend WithEvents Txt_NumSh12 As WebControl.WebTextBox
    Friend WithEvents Txt_paidAmt7 As WebControl.WebTextBox
    Friend WithEvents lbl_otherSpecify1 As System.Windows.Forms.Label
    Friend WithEvents Txt_TotalNom_Amt6 As WebControl.WebTextBox
    ''' <summary>
    ''' Txt_totladescrase has no suffix while its siblings carry 2, 3 and 4. A loop that builds
    ''' control names from a base name plus an index starting at 1 would not find it.
    ''' </summary>
    Friend WithEvents Txt_totladescrase3 As WebControl.WebTextBox
    Friend WithEvents Txt_TotalNom_Amt9 As WebControl.WebTextBox
    Friend WithEvents Txt_paidAmt6 As WebControl.WebTextBox
    Friend WithEvents Txt_totladescrase2 As WebControl.WebTextBox
    Friend WithEvents lbl_Bonas As System.Windows.Forms.Label
    Friend WithEvents Txt_totladescrase4 As WebControl.WebTextBox
    Friend WithEvents Txt_tot_prem8 As WebControl.WebTextBox
    Friend WithEvents Txt_NumSh5 As WebControl.WebTextBox
    Friend WithEvents Txt_totladescrase As WebControl.WebTextBox
    Friend WithEvents Txt_tot_prem4 As WebControl.WebTextBox
    Friend WithEvents lbl_Decraseyear As System.Windows.Forms.Label
    Friend WithEvents Txt_NumSh9 As WebControl.WebTextBox
    Friend WithEvents Txt_TotalNom_Amt5 As WebControl.WebTextBox
    Friend WithEvents lbl_prefanse As System.Windows.Forms.Label
    Friend WithEvents Txt_paidAmt5 As WebControl.WebTextBox
    Friend WithEvents Txt_paidAmt10 As WebControl.WebTextBox
    Friend WithEvents lbl_Right As System.Windows.Forms.Label
    Friend WithEvents Txt_TotalNom_Amt10 As WebControl.WebTextBox
    Friend WithEvents Txt_NumSh4 As WebControl.WebTextBox
    Friend WithEvents Txt_tot_prem9 As WebControl.WebTextBox
    Friend WithEvents Txt_tot_prem3 As WebControl.WebTextBox
    Friend WithEvents Txt_NumSh10 As WebControl.WebTextBox
    Friend WithEvents Txt_TotalNom_Amt4 As WebControl.WebTextBox
    Friend WithEvents lbl_debancture As System.Windows.Forms.Label
    Friend WithEvents Txt_paidAmt4 As WebControl.WebTextBox
    Friend WithEvents lbl_Public As System.Windows.Forms.Label
    Friend WithEvents Txt_paidAmt11 As WebControl.WebTextBox
    Friend WithEvents Txt_NumSh3 As WebControl.WebTextBox
    Friend WithEvents Txt_tot_prem2 As WebControl.WebTextBox
    Friend WithEvents Txt_TotalNom_Amt11 As WebControl.WebTextBox
    Friend WithEvents Txt_TotalNom_Amt3 As WebControl.WebTextBox
    Friend WithEvents Txt_paidAmt3 As WebControl.WebTextBox
    Friend WithEvents Txt_tot_prem10 As WebControl.WebTextBox
    ''' <summary>
    ''' Txt_total_incrase follows the same pattern as Txt_totladescrase: the unsuffixed field plus
    ''' those with suffixes 2, 3 and 4 form a group of four.
    ''' </summary>
    Friend WithEvents Txt_total_incrase As WebControl.WebTextBox
    Friend WithEvents Txt_NumSh11 As WebControl.WebTextBox
    Friend WithEvents Txt_total_incrase4 As WebControl.WebTextBox
    Friend WithEvents Txt_total_incrase2 As WebControl.WebTextBox
    Friend WithEvents lbl_Gd As System.Windows.Forms.Label
    Friend WithEvents Txt_total_incrase3 As WebControl.WebTextBox
    Friend WithEvents lbl_Atbeg As System.Windows.Forms.Label
    Friend WithEvents Txt_NumSh1 As WebControl.WebTextBox
    Friend WithEvents Txt_TotalNom_Amt1 As WebControl.WebTextBox
    Friend WithEvents Txt_paidAmt1 As WebControl.WebTextBox
    Friend WithEvents lbl_Totprem As System.Windows.Forms.Label
    Friend WithEvents lbl_totPaidUp As System.Windows.Forms.Label
    Friend WithEvents lbl_Tot_nomnal As System.Windows.Forms.Label
    Friend WithEvents lbl_NumShare As System.Windows.Forms.Label
    Friend WithEvents TabPage4 As System.Windows.Forms.TabPage
    Friend WithEvents GroupBox6 As System.Windows.Forms.GroupBox
    Friend WithEvents lbl_atendyear As System.Windows.Forms.Label
    ''' <summary>
    ''' Txt_endofYear3, txt_endofYear2 and Txt_endofyear differ only in letter case. Visual Basic
    ''' identifiers are case-insensitive, so these are three distinct fields only because their
    ''' suffixes differ. A name lookup through Controls.Find or the Controls indexer also ignores
    ''' case when matching a control's Name.
    ''' </summary>
    Friend WithEvents Txt_endofYear3 As WebControl.WebTextBox
    Friend WithEvents txt_endofYear2 As WebControl.WebTextBox
    Friend WithEvents Txt_endofyear As WebControl.WebTextBox
    Friend WithEvents Txt_ottt As WebControl.WebTextBox
    Friend WithEvents Txt_otherSpecify As WebControl.WebTextBox
    Friend WithEvents lbl_Derase As System.Windows.Forms.Label
    ''' <summary>
    ''' The fields on this page use their own prefixes: Txt_Tot_paid, Txt_TotNom_amt, Txt_Num_Share
    ''' and Txt_tot_prm. They are separate controls from the similarly named Txt_paidAmt,
    ''' Txt_TotalNom_Amt, Txt_NumSh and Txt_tot_prem families, so an edit to one family does not
    ''' carry over to the other.
    ''' </summary>
    Friend WithEvents Txt_Tot_paid6 As WebControl.WebTextBox
    Friend WithEvents lbl_Incaresr As System.Windows.Forms.Label
    Friend WithEvents Txt_TotNom_amt6 As WebControl.WebTextBox
    Friend WithEvents Txt_Tot_paid2 As WebControl.WebTextBox
    ''' <summary>
    ''' The Txt_tot_prm suffixes used on this page are 1, 2, 3 and 14 to 19, while the matching
    ''' Txt_Num_Share, Txt_TotNom_amt and Txt_Tot_paid fields run from 1 to 10. Row-by-row code has
    ''' to map each row to its premium field explicitly.
    ''' </summary>
    Friend WithEvents Txt_tot_prm15 As WebControl.WebTextBox
    Friend WithEvents Txt_Num_Share6 As WebControl.WebTextBox
    Friend WithEvents Txt_TotNom_amt2 As WebControl.WebTextBox
    Friend WithEvents Txt_tot_prm1 As WebControl.WebTextBox
    Friend WithEvents Txt_Num_Share2 As WebControl.WebTextBox
    Friend WithEvents Label38 As System.Windows.Forms.Label
    Friend WithEvents Label39 As System.Windows.Forms.Label
    Friend WithEvents Label40 As System.Windows.Forms.Label
    Friend WithEvents lbl_Oth_Speci As System.Windows.Forms.Label
    Friend WithEvents Txt_Num_Share10 As WebControl.WebTextBox
    Friend WithEvents Txt_tot_prm19 As WebControl.WebTextBox
    Friend WithEvents Txt_TotNom_amt10 As WebControl.WebTextBox
    Friend WithEvents Txt_Tot_paid10 As WebControl.WebTextBox
    Friend WithEvents lbl_redu As System.Windows.Forms.Label
    Friend WithEvents Txt_Num_Share9 As WebControl.WebTextBox
    Friend WithEvents Txt_tot_prm18 As WebControl.WebTextBox
    Friend WithEvents Txt_TotNom_amt9 As WebControl.WebTextBox
    Friend WithEvents Txt_Tot_paid9 As WebControl.WebTextBox
    Friend WithEvents lbl_SharesFo As System.Windows.Forms.Label
    Friend WithEvents Txt_Num_Share8 As WebControl.WebTextBox
    Friend WithEvents Txt_tot_prm17 As WebControl.WebTextBox
    Friend WithEvents Txt_TotNom_amt8 As WebControl.WebTextBox
    Friend WithEvents Txt_Tot_paid8 As WebControl.WebTextBox
    Friend WithEvents lbl_Redem As System.Windows.Forms.Label
    Friend WithEvents Txt_Num_Share7 As WebControl.WebTextBox
    Friend WithEvents Txt_tot_prm16 As WebControl.WebTextBox
    Friend WithEvents Txt_TotNom_amt7 As WebControl.WebTextBox
    Friend WithEvents Txt_Tot_paid7 As WebControl.WebTextBox
    Friend WithEvents lbl_oth_Specify As System.Windows.Forms.Label
    Friend WithEvents Txt_Num_Share5 As WebControl.WebTextBox
    Friend WithEvents Txt_tot_prm14 As WebControl.WebTextBox
    Friend WithEvents Txt_TotNom_amt5 As WebControl.WebTextBox
    Friend WithEvents Txt_Tot_paid5 As WebControl.WebTextBox
    Friend WithEvents lbl_ReIssue As System.Windows.Forms.Label
    Friend WithEvents Txt_Num_Share4 As WebControl.WebTextBox
    Friend WithEvents Txt_tot_prm3 As WebControl.WebTextBox
    Friend WithEvents Txt_TotNom_amt4 As WebControl.WebTextBox
    Friend WithEvents Txt_Tot_paid4 As WebControl.WebTextBox
    Friend WithEvents lbl_Issu_Sharew As System.Windows.Forms.Label
    Friend WithEvents Txt_Num_Share3 As WebControl.WebTextBox
    Friend WithEvents Txt_tot_prm2 As WebControl.WebTextBox
    Friend WithEvents Txt_TotNom_amt3 As WebControl.WebTextBox
    Friend WithEvents Txt_Tot_paid3 As WebControl.WebTextBox
    Friend WithEvents lbl_PreAt_beg As System.Windows.Forms.Label
    Friend WithEvents Txt_Num_Share1 As WebControl.WebTextBox
    Friend WithEvents Txt_TotNom_amt1 As WebControl.WebTextBox
    Friend WithEvents Txt_Tot_paid1 As WebControl.WebTextBox
    Friend WithEvents lbl_Tot_Prem As System.Windows.Forms.Label
    Friend WithEvents lbl__Tot_paid As System.Windows.Forms.Label
    Friend WithEvents lbl_Tot_Amt As System.Windows.Forms.Label
    Friend WithEvents lbl_Num_Shar As System.Windows.Forms.Label
    Friend WithEvents Label58 As System.Windows.Forms.Label
    Friend WithEvents Label42 As System.Windows.Forms.Label
    Friend WithEvents Label41 As System.Windows.Forms.Label
    Friend WithEvents Label43 As System.Windows.Forms.Label
    Friend WithEvents Label44 As System.Windows.Forms.Label
    ''' <summary>
    ''' btn_delMember, btn_exportexobj, btn_privious, btn_next and btn_PreviousFrm are ordinary
    ''' buttons. Each reacts to a click only through a Handles clause or an AddHandler call on its
    ''' field.
    ''' </summary>
    Friend WithEvents btn_delMember As System.Windows.Forms.Button
    Friend WithEvents btn_exportexobj As System.Windows.Forms.Button
    Friend WithEvents btn_privious As System.Windows.Forms.Button
    Friend WithEvents btn_next As System.Windows.Forms.Button
    Friend WithEvents btn_PreviousFrm As System.Windows.Forms.Button

#Region " Global Variables "
    ''' <summary>
    ''' The fields in this region are declared with Dim at class level, which makes them Private to
    ''' this form. Reference-type fields such as _Mgt7 start as Nothing, and any member access
    ''' before assignment throws NullReferenceException.
    ''' </summary>
    Dim _Mgt7 As MGT7
    ''' <summary>
    ''' Op_indx, like the other Integer fields here, starts at 0 when the form is constructed and
    ''' keeps its value for the life of this form instance.
    ''' </summary>
    Dim Op_indx As Integer
    ''' <summary>
    ''' objexec starts as Nothing and is shared by every method of this form that uses it.
    ''' </summary>
    Dim objexec As BrasatiaException.BrasatiaException
    ''' <summary>
    ''' fmNo is an Integer, so it starts at 0 and can hold values up to Integer.MaxValue before an
    ''' overflow exception is raised under default checking.
    ''' </summary>
    Dim fmNo As Integer
    ''' <summary>
    ''' objfrm_wait starts as Nothing; a form assigned here stays referenced by this field until it
    ''' is set to Nothing or replaced.
    ''' </summary>
    Dim objfrm_wait As frm_wait
    ''' <summary>
    ''' EquitySahreDS is a DataSet that starts as Nothing. It must be created with New before any
    ''' table is added or read through its Tables collection.
    ''' </summary>
    Dim EquitySahreDS As DataSet
    ''' <summary>
    ''' botvotePrefance, botvotEquit and NumNomEquit are Integers that start at 0. Arithmetic that
    ''' overflows the Integer range raises OverflowException under Visual Basic's default checking.
    ''' </summary>
    Dim botvotePrefance As Integer
    Dim botvotEquit As Integer
    Dim NumNomEquit As Integer

    'Instance of Validation ArrayList
    Dim AL_CilcRule, AL_OASys As ArrayList

    ''' <summary>
    ''' dtSuplyInfo is typed as a DataSet despite its prefix, so its rows are reached through its
    ''' Tables collection and not directly. It also starts as Nothing.
    ''' </summary>
    Dim dtSuplyInfo As DataSet

    ''' <summary>
    ''' ToolTip is a Component. Built with the ToolTip(IContainer) constructor, it is disposed along
    ''' with that container; built with the parameterless constructor, its disposal rests with
    ''' whatever code owns it. Text is attached per control through SetToolTip.
    ''' </summary>
    Dim toolTip As ToolTip 'instance of tooltip

#End Region
End Class
