Imports W23ACEntity
Imports System.ComponentModel
Imports W23ACBLL
Imports System.Data.OleDb
Imports System.Drawing.Drawing2D

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class Frm_ShareHolding
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Declared with an explicit Private, unlike the control fields below, which are Friend and so
    ''' reachable from any code in the same assembly; it is typed as the IContainer interface, so it
    ''' can hold any component container, and it is Nothing until something assigns it.
    ''' </summary>
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' Every control field is declared WithEvents, so a method in this partial class with a Handles
    ''' clause naming the field receives that control's events; if a field is reassigned, VB
    ''' detaches those handlers from the old object and attaches them to the new one, and while a
    ''' field is Nothing no handler is attached at all.
    ''' </summary>
    Friend WithEvents GradientPanel2 As UIComponents.GradientPanel
    Friend WithEvents Label46 As System.Windows.Forms.Label
    ''' <summary>
    ''' btn_save and btn_Close, like btn_privious, btn_next and btn_PreviousFrm at the end of the
    ''' list, get Click handling only through the WithEvents mechanism above, so renaming one of
    ''' these fields also means renaming it in every Handles clause that refers to it.
    ''' </summary>
    Friend WithEvents btn_save As System.Windows.Forms.Button
    Friend WithEvents btn_Close As System.Windows.Forms.Button
    Friend WithEvents Label45 As System.Windows.Forms.Label
    Friend WithEvents Label44 As System.Windows.Forms.Label
    Friend WithEvents Label43 As System.Windows.Forms.Label
    ''' <summary>
    ''' Every data-entry field on this form uses the WebControl.WebTextBox type, while all captions
    ''' are plain Windows Forms Label fields, so changing a box's behaviour means looking at that
    ''' one control type.
    ''' </summary>
    Friend WithEvents Txt_Tot_Num_Share_Public As WebControl.WebTextBox
    Friend WithEvents Txt_Tot_Num_Sharehold_parmoter As WebControl.WebTextBox
    Friend WithEvents Txt_Networth As WebControl.WebTextBox
    Friend WithEvents Txt_tot_tru As WebControl.WebTextBox
    Friend WithEvents GroupBox4 As System.Windows.Forms.GroupBox
    Friend WithEvents lbl_Pub_Non_rsi As System.Windows.Forms.Label
    Friend WithEvents Label89 As System.Windows.Forms.Label
    ''' <summary>
    ''' Suffix numbers do not line up between the number and percent boxes: Txt_PERSENTShare_Frog13
    ''' is declared beside Txt_NumShare_Frog14, and Txt_PersentShare_Ind13 beside
    ''' Txt_NumShare_Ind12. Find a box by its exact name rather than assuming that two boxes with
    ''' the same suffix belong together.
    ''' </summary>
    Friend WithEvents Txt_PERSENTShare_Frog13 As WebControl.WebTextBox
    Friend WithEvents Txt_NumShare_Frog14 As WebControl.WebTextBox
    Friend WithEvents Label101 As System.Windows.Forms.Label
    Friend WithEvents lbl_Share_Ingd As System.Windows.Forms.Label
    Friend WithEvents Label103 As System.Windows.Forms.Label
    Friend WithEvents lbl_per_forg As System.Windows.Forms.Label
    Friend WithEvents lbl_Sare_forg As System.Windows.Forms.Label
    Friend WithEvents lbl_persent_Share_pub As System.Windows.Forms.Label
    Friend WithEvents lbl_Num_Share_pub As System.Windows.Forms.Label
    Friend WithEvents lbl_Pub_Indian As System.Windows.Forms.Label
    Friend WithEvents Label109 As System.Windows.Forms.Label
    Friend WithEvents Txt_PersentShare_Ind13 As WebControl.WebTextBox
    Friend WithEvents Txt_NumShare_Ind12 As WebControl.WebTextBox
    Friend WithEvents lbl_Share_Individul_HUF As System.Windows.Forms.Label
    Friend WithEvents lbl_Forg_Indian As System.Windows.Forms.Label
    Friend WithEvents Label49 As System.Windows.Forms.Label
    Friend WithEvents lbl_NetWorth As System.Windows.Forms.Label
    Friend WithEvents lbl_Total_trun As System.Windows.Forms.Label
    ''' <summary>
    ''' For the Ind boxes, Txt_NumShare_Ind runs 1 to 22 with no gap, while Txt_PersentShare_Ind
    ''' runs 1 to 11 and then 13 to 23. From 12 onward, the percent suffix declared next to a number
    ''' box is one higher, as with Num Ind12 and Persent Ind13 or Num Ind13 and Persent Ind14.
    ''' </summary>
    Friend WithEvents Txt_NumShare_Ind11 As WebControl.WebTextBox
    ''' <summary>
    ''' The Frog boxes are offset the other way. Txt_PERSENTShare_Frog runs 1 to 24, but
    ''' Txt_NumShare_Frog skips 11 and reaches 25, so from 11 onward the percent box FrogN sits
    ''' beside the number box Frog(N+1), as Txt_PERSENTShare_Frog11 and Txt_NumShare_Frog12 do a few
    ''' lines down.
    ''' </summary>
    Friend WithEvents Txt_PERSENTShare_Frog12 As WebControl.WebTextBox
    Friend WithEvents Txt_PersentShare_Ind11 As WebControl.WebTextBox
    Friend WithEvents Txt_NumShare_Frog13 As WebControl.WebTextBox
    Friend WithEvents Txt_NumShare_Ind10 As WebControl.WebTextBox
    Friend WithEvents Txt_PERSENTShare_Frog11 As WebControl.WebTextBox
    Friend WithEvents Txt_PersentShare_Ind10 As WebControl.WebTextBox
    Friend WithEvents Txt_NumShare_Frog12 As WebControl.WebTextBox
    Friend WithEvents Txt_NumShare_Ind9 As WebControl.WebTextBox
    Friend WithEvents Txt_PERSENTShare_Frog10 As WebControl.WebTextBox
    Friend WithEvents Txt_PersentShare_Ind9 As WebControl.WebTextBox
    Friend WithEvents Txt_NumShare_Frog10 As WebControl.WebTextBox
    Friend WithEvents Txt_NumShare_Ind8 As WebControl.WebTextBox
    Friend WithEvents Txt_PERSENTShare_Frog9 As WebControl.WebTextBox
    Friend WithEvents Txt_PersentShare_Ind8 As WebControl.WebTextBox
    Friend WithEvents Txt_NumShare_Frog9 As WebControl.WebTextBox
    Friend WithEvents Txt_PERSENTShare_Frog8 As WebControl.WebTextBox
    Friend WithEvents Txt_NumShare_Frog8 As WebControl.WebTextBox
    Friend WithEvents Txt_NumShare_Ind7 As WebControl.WebTextBox
    Friend WithEvents Txt_PersentShare_Ind7 As WebControl.WebTextBox
    Friend WithEvents Txt_NumShare_Ind6 As WebControl.WebTextBox
    Friend WithEvents Txt_PERSENTShare_Frog7 As WebControl.WebTextBox
    Friend WithEvents Txt_PersentShare_Ind6 As WebControl.WebTextBox
    Friend WithEvents Txt_NumShare_Frog7 As WebControl.WebTextBox
    Friend WithEvents Txt_NumShare_Ind5 As WebControl.WebTextBox
    Friend WithEvents Txt_PERSENTShare_Frog6 As WebControl.WebTextBox
    Friend WithEvents Txt_PersentShare_Ind5 As WebControl.WebTextBox
    Friend WithEvents Txt_NumShare_Frog6 As WebControl.WebTextBox
    ''' <summary>
    ''' The labels here come in pairs, one with a generic numbered name (Label40, Label38, Label36
    ''' …) and one with a descriptive name (lbl_other, lbl_body_cor, lbl_Ventuer …). The numbered
    ''' name says nothing about what the label shows, so check the Text it is given before reusing
    ''' or removing one.
    ''' </summary>
    Friend WithEvents Label40 As System.Windows.Forms.Label
    Friend WithEvents lbl_other As System.Windows.Forms.Label
    Friend WithEvents Label38 As System.Windows.Forms.Label
    Friend WithEvents lbl_body_cor As System.Windows.Forms.Label
    Friend WithEvents Label36 As System.Windows.Forms.Label
    Friend WithEvents lbl_Ventuer As System.Windows.Forms.Label
    Friend WithEvents Label34 As System.Windows.Forms.Label
    Friend WithEvents lbl_Mutal_fund As System.Windows.Forms.Label
    Friend WithEvents Label32 As System.Windows.Forms.Label
    Friend WithEvents lbl_Forgn_Inst As System.Windows.Forms.Label
    Friend WithEvents Lbl_Bank As System.Windows.Forms.Label
    Friend WithEvents lbl_Insurance_copm As System.Windows.Forms.Label
    Friend WithEvents Txt_NumShare_Ind4 As WebControl.WebTextBox
    Friend WithEvents Txt_PERSENTShare_Frog5 As WebControl.WebTextBox
    Friend WithEvents Txt_PersentShare_Ind4 As WebControl.WebTextBox
    Friend WithEvents Txt_NumShare_Frog5 As WebControl.WebTextBox
    Friend WithEvents Txt_NumShare_Ind3 As WebControl.WebTextBox
    Friend WithEvents Txt_PERSENTShare_Frog4 As WebControl.WebTextBox
    Friend WithEvents Txt_PersentShare_Ind3 As WebControl.WebTextBox
    Friend WithEvents Txt_NumShare_Frog4 As WebControl.WebTextBox
    Friend WithEvents Txt_NumShare_Ind2 As WebControl.WebTextBox
    Friend WithEvents Txt_PERSENTShare_Frog3 As WebControl.WebTextBox
    Friend WithEvents Txt_PersentShare_Ind2 As WebControl.WebTextBox
    Friend WithEvents Txt_NumShare_Frog3 As WebControl.WebTextBox
    Friend WithEvents lbl_govt_com As System.Windows.Forms.Label
    Friend WithEvents lbl_State_govt As System.Windows.Forms.Label
    Friend WithEvents lbl_Central_govt As System.Windows.Forms.Label
    Friend WithEvents lbl_goverment As System.Windows.Forms.Label
    ''' <summary>
    ''' Below suffix 11, the Frog number and percent boxes share a suffix, as Frog2 here and Frog1 a
    ''' few lines down do; the one-apart offset only starts higher up the series.
    ''' </summary>
    Friend WithEvents Txt_PERSENTShare_Frog2 As WebControl.WebTextBox
    Friend WithEvents Txt_NumShare_Frog2 As WebControl.WebTextBox
    Friend WithEvents lbl_Foregion As System.Windows.Forms.Label
    Friend WithEvents lbl_Non_Resident As System.Windows.Forms.Label
    Friend WithEvents Txt_PERSENTShare_Frog1 As WebControl.WebTextBox
    Friend WithEvents Txt_NumShare_Frog1 As WebControl.WebTextBox
    Friend WithEvents lbl_Indian As System.Windows.Forms.Label
    Friend WithEvents lbl_Resident_perShare As System.Windows.Forms.Label
    Friend WithEvents lbl_Resident_Shares As System.Windows.Forms.Label
    Friend WithEvents lbl_Present As System.Windows.Forms.Label
    Friend WithEvents lbl_Num_share As System.Windows.Forms.Label
    Friend WithEvents Txt_PersentShare_Ind1 As WebControl.WebTextBox
    Friend WithEvents Txt_NumShare_Ind1 As WebControl.WebTextBox
    Friend WithEvents lbl_Individual_HUF As System.Windows.Forms.Label
    Friend WithEvents lbl_TotalUnit As System.Windows.Forms.Label
    Friend WithEvents TabPage2 As System.Windows.Forms.TabPage
    Friend WithEvents lbl_num_par As System.Windows.Forms.Label
    ''' <summary>
    ''' The twelve boxes from here form four series, Txt_outStanding, Txt_Incarse, Txt_desarse and
    ''' Txt_Ending, each numbered 1 to 3 with no gaps. Unlike the share boxes, the same suffix
    ''' appears in all four series, so a suffix can be matched across them directly.
    ''' </summary>
    Friend WithEvents Txt_Ending3 As WebControl.WebTextBox
    Friend WithEvents Txt_desarse3 As WebControl.WebTextBox
    Friend WithEvents Txt_Incarse3 As WebControl.WebTextBox
    Friend WithEvents Txt_outStanding3 As WebControl.WebTextBox
    Friend WithEvents Txt_Ending2 As WebControl.WebTextBox
    Friend WithEvents Txt_Ending1 As WebControl.WebTextBox
    Friend WithEvents Txt_desarse2 As WebControl.WebTextBox
    Friend WithEvents Txt_Incarse2 As WebControl.WebTextBox
    Friend WithEvents Txt_outStanding2 As WebControl.WebTextBox
    Friend WithEvents Txt_desarse1 As WebControl.WebTextBox
    Friend WithEvents Txt_Incarse1 As WebControl.WebTextBox
    Friend WithEvents Txt_outStanding1 As WebControl.WebTextBox
    Friend WithEvents lbl_Debenctur As System.Windows.Forms.Label
    Friend WithEvents lbl_ending As System.Windows.Forms.Label
    Friend WithEvents lbl_dcesssi As System.Windows.Forms.Label
    Friend WithEvents lbl_Add_during As System.Windows.Forms.Label
    Friend WithEvents lbl_beging As System.Windows.Forms.Label
    Friend WithEvents lbl_Mem1 As System.Windows.Forms.Label
    Friend WithEvents lbl_parmoter As System.Windows.Forms.Label
    Friend WithEvents Label42 As System.Windows.Forms.Label
    ''' <summary>
    ''' The GroupBox3 block mixes Ind and Frog boxes numbered from 13 to 25 in no numeric order, and
    ''' the one-apart offsets described above still apply, so search for the exact field name rather
    ''' than relying on where a declaration sits.
    ''' </summary>
    Friend WithEvents GroupBox3 As System.Windows.Forms.GroupBox
    Friend WithEvents Txt_NumShare_Ind22 As WebControl.WebTextBox
    Friend WithEvents Txt_PERSENTShare_Frog24 As WebControl.WebTextBox
    Friend WithEvents Txt_PersentShare_Ind23 As WebControl.WebTextBox
    Friend WithEvents Txt_NumShare_Frog25 As WebControl.WebTextBox
    Friend WithEvents Txt_NumShare_Ind13 As WebControl.WebTextBox
    Friend WithEvents Txt_NumShare_Ind21 As WebControl.WebTextBox
    Friend WithEvents Txt_PERSENTShare_Frog15 As WebControl.WebTextBox
    Friend WithEvents Txt_PERSENTShare_Frog23 As WebControl.WebTextBox
    Friend WithEvents Txt_PersentShare_Ind14 As WebControl.WebTextBox
    Friend WithEvents Txt_PersentShare_Ind22 As WebControl.WebTextBox
    Friend WithEvents Txt_NumShare_Frog16 As WebControl.WebTextBox
    Friend WithEvents Txt_NumShare_Frog24 As WebControl.WebTextBox
    Friend WithEvents Label70 As System.Windows.Forms.Label
    Friend WithEvents Txt_NumShare_Ind20 As WebControl.WebTextBox
    Friend WithEvents Label71 As System.Windows.Forms.Label
    Friend WithEvents Txt_PERSENTShare_Frog22 As WebControl.WebTextBox
    Friend WithEvents Label72 As System.Windows.Forms.Label
    Friend WithEvents Txt_PersentShare_Ind21 As WebControl.WebTextBox
    ''' <summary>
    ''' Pub_Govt is a Label even though it lacks the lbl_ prefix that most descriptive labels here
    ''' carry.
    ''' </summary>
    Friend WithEvents Pub_Govt As System.Windows.Forms.Label
    Friend WithEvents Txt_NumShare_Frog23 As WebControl.WebTextBox
    Friend WithEvents Txt_PERSENTShare_Frog14 As WebControl.WebTextBox
    Friend WithEvents Txt_NumShare_Ind19 As WebControl.WebTextBox
    Friend WithEvents Txt_NumShare_Frog15 As WebControl.WebTextBox
    Friend WithEvents Txt_PERSENTShare_Frog21 As WebControl.WebTextBox
    Friend WithEvents Label74 As System.Windows.Forms.Label
    Friend WithEvents Txt_PersentShare_Ind20 As WebControl.WebTextBox
    Friend WithEvents lbl_Forgian_Nati As System.Windows.Forms.Label
    Friend WithEvents Txt_NumShare_Frog22 As WebControl.WebTextBox
    Friend WithEvents Txt_PERSENTShare_Frog20 As WebControl.WebTextBox
    Friend WithEvents Txt_NumShare_Frog21 As WebControl.WebTextBox
    Friend WithEvents Txt_NumShare_Ind18 As WebControl.WebTextBox
    Friend WithEvents Txt_PersentShare_Ind19 As WebControl.WebTextBox
    Friend WithEvents Txt_NumShare_Ind17 As WebControl.WebTextBox
    Friend WithEvents Txt_PERSENTShare_Frog19 As WebControl.WebTextBox
    Friend WithEvents Txt_PersentShare_Ind18 As WebControl.WebTextBox
    Friend WithEvents Txt_NumShare_Frog20 As WebControl.WebTextBox
    Friend WithEvents Txt_NumShare_Ind16 As WebControl.WebTextBox
    Friend WithEvents Txt_PERSENTShare_Frog18 As WebControl.WebTextBox
    Friend WithEvents Txt_PersentShare_Ind17 As WebControl.WebTextBox
    Friend WithEvents Txt_NumShare_Frog19 As WebControl.WebTextBox
    Friend WithEvents Label50 As System.Windows.Forms.Label
    Friend WithEvents lbl_Pub_others As System.Windows.Forms.Label
    Friend WithEvents Label52 As System.Windows.Forms.Label
    Friend WithEvents lbl_Body_pub_cor As System.Windows.Forms.Label
    Friend WithEvents Label54 As System.Windows.Forms.Label
    Friend WithEvents lbl_Ventuer_Fund As System.Windows.Forms.Label
    Friend WithEvents Label56 As System.Windows.Forms.Label
    Friend WithEvents lbl_Pub_mutal_fund As System.Windows.Forms.Label
    Friend WithEvents Label58 As System.Windows.Forms.Label
    Friend WithEvents lbl_Forgian_Invst As System.Windows.Forms.Label
    Friend WithEvents Label60 As System.Windows.Forms.Label
    Friend WithEvents lbl_Financial_inst As System.Windows.Forms.Label
    Friend WithEvents Label62 As System.Windows.Forms.Label
    Friend WithEvents lbl_Pub_Bank As System.Windows.Forms.Label
    Friend WithEvents Label64 As System.Windows.Forms.Label
    Friend WithEvents lbl_ins_companes As System.Windows.Forms.Label
    Friend WithEvents Txt_NumShare_Ind15 As WebControl.WebTextBox
    Friend WithEvents Txt_PERSENTShare_Frog17 As WebControl.WebTextBox
    Friend WithEvents Txt_PersentShare_Ind16 As WebControl.WebTextBox
    Friend WithEvents Txt_NumShare_Frog18 As WebControl.WebTextBox
    Friend WithEvents Txt_NumShare_Ind14 As WebControl.WebTextBox
    Friend WithEvents Txt_PERSENTShare_Frog16 As WebControl.WebTextBox
    Friend WithEvents Txt_PersentShare_Ind15 As WebControl.WebTextBox
    Friend WithEvents Txt_NumShare_Frog17 As WebControl.WebTextBox
    Friend WithEvents Label66 As System.Windows.Forms.Label
    Friend WithEvents lbl_govt_Copm As System.Windows.Forms.Label
    Friend WithEvents Label68 As System.Windows.Forms.Label
    Friend WithEvents lbl_Pub_State_Govt As System.Windows.Forms.Label
    ''' <summary>
    ''' When RunWorkerAsync is called from the UI thread, any DoWork handler attached through
    ''' Handles runs on a thread-pool thread and must not touch these controls directly.
    ''' ProgressChanged and RunWorkerCompleted are raised back on the UI thread, which is where
    ''' control updates belong.
    ''' </summary>
    Friend WithEvents BackgroundWorker1 As System.ComponentModel.BackgroundWorker
    ''' <summary>
    ''' The totals are named Txt_total1 to Txt_total8 with inconsistent case (Txt_Total3,
    ''' Txt_Total6). VB identifiers are case-insensitive, so Txt_total3 and Txt_Total3 refer to the
    ''' same field, and adding a field that differs from an existing one only in case would fail to
    ''' compile.
    ''' </summary>
    Friend WithEvents Txt_total1 As WebControl.WebTextBox
    Friend WithEvents Txt_total4 As WebControl.WebTextBox
    Friend WithEvents Txt_total2 As WebControl.WebTextBox
    Friend WithEvents Txt_Total3 As WebControl.WebTextBox
    Friend WithEvents Txt_total5 As WebControl.WebTextBox
    Friend WithEvents Txt_total8 As WebControl.WebTextBox
    Friend WithEvents Txt_Total6 As WebControl.WebTextBox
    Friend WithEvents Txt_total7 As WebControl.WebTextBox
    Friend WithEvents txt_specify_pramotor As WebControl.WebTextBox
    Friend WithEvents txt_specify_public As WebControl.WebTextBox
    Friend WithEvents TabPage3 As System.Windows.Forms.TabPage
    Friend WithEvents GroupBox5 As System.Windows.Forms.GroupBox
    ''' <summary>
    ''' The boxes on this page form six series, Txt_ExeCh, Txt_NonExeCh, Txt_EndExeCh,
    ''' Txt_NonEndExeCh, Txt_ShaExeCh and Txt_ShaNonexeCh. Each has one unnumbered field followed by
    ''' numbered ones, and the numbered runs have different gaps, so a given suffix does not exist
    ''' in every series.
    ''' </summary>
    Friend WithEvents Txt_ExeCh As WebControl.WebTextBox
    Friend WithEvents lbl_ChParmoter As System.Windows.Forms.Label
    Friend WithEvents Txt_ShaNonexeCh As WebControl.WebTextBox
    Friend WithEvents Txt_NonEndExeCh As WebControl.WebTextBox
    Friend WithEvents lbl_NonExecutive2 As System.Windows.Forms.Label
    Friend WithEvents lbl_Executive2 As System.Windows.Forms.Label
    Friend WithEvents lbl_NonExecutive1 As System.Windows.Forms.Label
    Friend WithEvents lbl_Executive1 As System.Windows.Forms.Label
    Friend WithEvents lbl_NonExecutive As System.Windows.Forms.Label
    Friend WithEvents lbl_Executive As System.Windows.Forms.Label
    Friend WithEvents Txt_ShaExeCh As WebControl.WebTextBox
    Friend WithEvents Txt_EndExeCh As WebControl.WebTextBox
    Friend WithEvents Txt_NonExeCh As WebControl.WebTextBox
    ''' <summary>
    ''' Txt_ExeCh and Txt_NonExeCh run 1 to 10, Txt_EndExeCh has no 5 and reaches 11,
    ''' Txt_NonEndExeCh has no 4 and reaches 11, and Txt_ShaNonexeCh starts at 2 and reaches 11. A
    ''' loop from 1 to 10 that builds names from the counter would look for a Txt_EndExeCh5 that
    ''' does not exist and would never reach Txt_EndExeCh11.
    ''' </summary>
    Friend WithEvents Txt_ShaNonexeCh11 As WebControl.WebTextBox
    Friend WithEvents Txt_NonEndExeCh11 As WebControl.WebTextBox
    Friend WithEvents Txt_ShaExeCh10 As WebControl.WebTextBox
    Friend WithEvents Txt_EndExeCh11 As WebControl.WebTextBox
    Friend WithEvents Txt_NonExeCh10 As WebControl.WebTextBox
    Friend WithEvents Txt_ExeCh10 As WebControl.WebTextBox
    Friend WithEvents lbl_ChoverTot As System.Windows.Forms.Label
    Friend WithEvents Txt_ShaNonexeCh10 As WebControl.WebTextBox
    Friend WithEvents Txt_NonEndExeCh10 As WebControl.WebTextBox
    Friend WithEvents Txt_ShaExeCh9 As WebControl.WebTextBox
    Friend WithEvents Txt_EndExeCh10 As WebControl.WebTextBox
    Friend WithEvents Txt_NonExeCh9 As WebControl.WebTextBox
    Friend WithEvents Txt_ExeCh9 As WebControl.WebTextBox
    Friend WithEvents lbl_ChtotalNominee As System.Windows.Forms.Label
    Friend WithEvents Txt_ShaNonexeCh9 As WebControl.WebTextBox
    Friend WithEvents Txt_NonEndExeCh9 As WebControl.WebTextBox
    Friend WithEvents Txt_ShaExeCh8 As WebControl.WebTextBox
    Friend WithEvents Txt_EndExeCh9 As WebControl.WebTextBox
    Friend WithEvents Txt_NonExeCh8 As WebControl.WebTextBox
    Friend WithEvents Txt_ExeCh8 As WebControl.WebTextBox
    Friend WithEvents lbl_ChOthers As System.Windows.Forms.Label
    Friend WithEvents Txt_ShaNonexeCh8 As WebControl.WebTextBox
    Friend WithEvents Txt_NonEndExeCh8 As WebControl.WebTextBox
    Friend WithEvents Txt_ShaExeCh7 As WebControl.WebTextBox
    Friend WithEvents Txt_EndExeCh8 As WebControl.WebTextBox
    Friend WithEvents Txt_NonExeCh7 As WebControl.WebTextBox
    Friend WithEvents Txt_ExeCh7 As WebControl.WebTextBox
    Friend WithEvents lbl_SmallShareholders As System.Windows.Forms.Label
    Friend WithEvents Txt_ShaNonexeCh7 As WebControl.WebTextBox
    Friend WithEvents Txt_NonEndExeCh7 As WebControl.WebTextBox
    Friend WithEvents Txt_ShaExeCh6 As WebControl.WebTextBox
    Friend WithEvents Txt_EndExeCh7 As WebControl.WebTextBox
    Friend WithEvents Txt_NonExeCh6 As WebControl.WebTextBox
    Friend WithEvents Txt_ExeCh6 As WebControl.WebTextBox
    Friend WithEvents lbl_ChGoverment As System.Windows.Forms.Label
    Friend WithEvents Txt_ShaNonexeCh6 As WebControl.WebTextBox
    Friend WithEvents Txt_NonEndExeCh6 As WebControl.WebTextBox
    ''' <summary>
    ''' Txt_ShaExeCh45 stands where a 5 would fall between Txt_ShaExeCh4 and Txt_ShaExeCh6, and
    ''' there is no Txt_ShaExeCh5, so this box can only be reached by its full name.
    ''' </summary>
    Friend WithEvents Txt_ShaExeCh45 As WebControl.WebTextBox
    Friend WithEvents Txt_EndExeCh6 As WebControl.WebTextBox
    Friend WithEvents Txt_NonExeCh5 As WebControl.WebTextBox
    Friend WithEvents Txt_ExeCh5 As WebControl.WebTextBox
    Friend WithEvents lbl_ChInvesting As System.Windows.Forms.Label
    Friend WithEvents Txt_ShaNonexeCh5 As WebControl.WebTextBox
    Friend WithEvents Txt_NonEndExeCh5 As WebControl.WebTextBox
    Friend WithEvents Txt_ShaExeCh4 As WebControl.WebTextBox
    Friend WithEvents Txt_EndExeCh4 As WebControl.WebTextBox
    Friend WithEvents Txt_NonExeCh4 As WebControl.WebTextBox
    Friend WithEvents Txt_ExeCh4 As WebControl.WebTextBox
    Friend WithEvents lbl_banksFls As System.Windows.Forms.Label
    Friend WithEvents Txt_ShaNonexeCh4 As WebControl.WebTextBox
    Friend WithEvents Txt_NonEndExeCh3 As WebControl.WebTextBox
    Friend WithEvents Txt_ShaExeCh3 As WebControl.WebTextBox
    Friend WithEvents Txt_EndExeCh3 As WebControl.WebTextBox
    Friend WithEvents Txt_NonExeCh3 As WebControl.WebTextBox
    Friend WithEvents Txt_ExeCh3 As WebControl.WebTextBox
    Friend WithEvents lbl_ChTotalNonParmoter As System.Windows.Forms.Label
    Friend WithEvents Txt_ShaNonexeCh3 As WebControl.WebTextBox
    Friend WithEvents Txt_NonEndExeCh2 As WebControl.WebTextBox
    Friend WithEvents Txt_ShaExeCh2 As WebControl.WebTextBox
    Friend WithEvents Txt_EndExeCh2 As WebControl.WebTextBox
    Friend WithEvents Txt_NonExeCh2 As WebControl.WebTextBox
    Friend WithEvents Txt_ExeCh2 As WebControl.WebTextBox
    Friend WithEvents lbl_ChIndependent As System.Windows.Forms.Label
    Friend WithEvents Txt_ShaNonexeCh2 As WebControl.WebTextBox
    Friend WithEvents Txt_NonEndExeCh1 As WebControl.WebTextBox
    Friend WithEvents Txt_ShaExeCh1 As WebControl.WebTextBox
    Friend WithEvents Txt_EndExeCh1 As WebControl.WebTextBox
    Friend WithEvents Txt_NonExeCh1 As WebControl.WebTextBox
    Friend WithEvents Txt_ExeCh1 As WebControl.WebTextBox
    Friend WithEvents lbl_ChNonIndependent As System.Windows.Forms.Label
    Friend WithEvents Lbl_Nomdirector As System.Windows.Forms.Label
    Friend WithEvents lbl_ChNonParmoter As System.Windows.Forms.Label
    Friend WithEvents lbl_TotPP As System.Windows.Forms.Label
    Friend WithEvents Txt_PPTot As WebControl.WebTextBox
    ''' <summary>
    ''' At the 1000 level, the Frog series has only a number box 1001 and a percent box 1002, while
    ''' the Ind series has both 1001 and 1002 for number and percent, so the two series do not
    ''' mirror each other here either.
    ''' </summary>
    Friend WithEvents Txt_PERSENTShare_Frog1002 As WebControl.WebTextBox
    Friend WithEvents Txt_NumShare_Frog1001 As WebControl.WebTextBox
    Friend WithEvents Txt_PersentShare_Ind1001 As WebControl.WebTextBox
    Friend WithEvents Txt_PersentShare_Ind1002 As WebControl.WebTextBox
    Friend WithEvents Txt_NumShare_Ind1001 As WebControl.WebTextBox
    Friend WithEvents Txt_NumShare_Ind1002 As WebControl.WebTextBox
    ''' <summary>
    ''' In the 7000 range, Frog uses 7002 for both its number and percent boxes, while Ind has
    ''' Txt_NumShare_Ind7001 beside Txt_PersentShare_Ind7002.
    ''' </summary>
    Friend WithEvents Txt_PERSENTShare_Frog7002 As WebControl.WebTextBox
    Friend WithEvents Txt_NumShare_Frog7002 As WebControl.WebTextBox
    Friend WithEvents Txt_PersentShare_Ind7002 As WebControl.WebTextBox
    Friend WithEvents Txt_NumShare_Ind7001 As WebControl.WebTextBox
    ''' <summary>
    ''' The one-apart pattern carries over to the large suffixes, declared side by side: Persent
    ''' Ind13001 with Num Ind12001, PERSENT Frog13001 with Num Frog14001, Num Ind131001 with Persent
    ''' Ind141001, PERSENT Frog20001 with Num Frog21001, and Num Ind18001 with Persent Ind19001.
    ''' </summary>
    Friend WithEvents Txt_PersentShare_Ind13001 As WebControl.WebTextBox
    Friend WithEvents Txt_NumShare_Ind12001 As WebControl.WebTextBox
    Friend WithEvents Txt_PERSENTShare_Frog13001 As WebControl.WebTextBox
    Friend WithEvents Txt_NumShare_Frog14001 As WebControl.WebTextBox
    Friend WithEvents Txt_NumShare_Ind131001 As WebControl.WebTextBox
    Friend WithEvents Txt_PersentShare_Ind141001 As WebControl.WebTextBox
    Friend WithEvents Txt_PERSENTShare_Frog20001 As WebControl.WebTextBox
    Friend WithEvents Txt_NumShare_Frog21001 As WebControl.WebTextBox
    Friend WithEvents Txt_NumShare_Ind18001 As WebControl.WebTextBox
    Friend WithEvents Txt_PersentShare_Ind19001 As WebControl.WebTextBox
    Friend WithEvents btn_privious As System.Windows.Forms.Button
    Friend WithEvents btn_next As System.Windows.Forms.Button
    Friend WithEvents btn_PreviousFrm As System.Windows.Forms.Button

#Region "Variable Declaration"
    ''' <summary>
    ''' A class-level Dim is Private to this class. None of the fields in this region has an
    ''' initializer, so each reference field, objWait included, is Nothing until code assigns it.
    ''' </summary>
    Dim objWait As frm_wait
    ''' <summary>
    ''' intRow and intCol start at 0, as every Integer field does in VB, and being value types they
    ''' can never be Nothing.
    ''' </summary>
    Dim intRow As Integer
    Dim intCol As Integer
    ''' <summary>
    ''' dsShare, dsPromoter and dsPublic are three separate DataSet references. Each is Nothing
    ''' until a DataSet is assigned, so reading Tables on one of them before then throws
    ''' NullReferenceException, and filling one does not fill the others.
    ''' </summary>
    Dim dsShare As DataSet

    Dim objMGT7 As MGT7
    ''' <summary>
    ''' lstFIIdtl is only declared, not created with New, so until a list is assigned it is Nothing
    ''' rather than an empty list; calling Add or reading Count on it before then throws
    ''' NullReferenceException.
    ''' </summary>
    Dim lstFIIdtl As List(Of FormMGT7_FIIdtl)

    ''' <summary>
    ''' intFlag and intTab are plain Integers that start at 0, so code reading them cannot tell
    ''' "never set" apart from "set to 0".
    ''' </summary>
    Dim intFlag As Integer
    ''' <summary>
    ''' objErr only holds a reference typed as an exception class and starts as Nothing; declaring
    ''' it neither raises nor catches anything, and it takes effect only where code assigns it or
    ''' passes it on.
    ''' </summary>
    Dim objErr As BrasatiaException.BrasatiaException
    Dim intTab As Integer

    Dim dsPromoter As DataSet
    Dim dsPublic As DataSet

#End Region

End Class
