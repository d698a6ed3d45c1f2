Partial Public Class frm_Form8
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Each field is Friend, so any code in the same assembly can read or replace the control.
    ''' WithEvents lets methods of this class bind to its events through Handles clauses, so
    ''' renaming a field breaks every Handles clause that names it.
    ''' </summary>
    Friend WithEvents lbl5_01 As System.Windows.Forms.Label
    Friend WithEvents lbl5_02 As System.Windows.Forms.Label
    ''' <summary>
    ''' A WithEvents field is backed by a property. Assigning a different WebTextBox instance moves
    ''' the Handles-bound handlers from the old control to the new one, and assigning Nothing leaves
    ''' no handlers attached.
    ''' </summary>
    Friend WithEvents txt5_03 As WebControl.WebTextBox
    Friend WithEvents lbl5_04 As System.Windows.Forms.Label
    Friend WithEvents lbl5_05 As System.Windows.Forms.Label
    Friend WithEvents lbl5_06 As System.Windows.Forms.Label
    Friend WithEvents lbl5_07 As System.Windows.Forms.Label
    Friend WithEvents txt5_08 As WebControl.WebTextBox
    Friend WithEvents lbl5_09 As System.Windows.Forms.Label
    Friend WithEvents lbl5_10 As System.Windows.Forms.Label
    Friend WithEvents txt5_11 As WebControl.WebTextBox
    Friend WithEvents txt5_12 As WebControl.WebTextBox
    ''' <summary>
    ''' A GroupBox is a container, so controls placed in its Controls collection are moved, hidden
    ''' and disabled together with it.
    ''' </summary>
    Friend WithEvents gbox5_13 As System.Windows.Forms.GroupBox
    Friend WithEvents txt5_14 As WebControl.WebTextBox
    Friend WithEvents txt5_15 As WebControl.WebTextBox
    Friend WithEvents lbl5_16 As System.Windows.Forms.Label
    Friend WithEvents lbl5_17 As System.Windows.Forms.Label
    Friend WithEvents lbl5_18 As System.Windows.Forms.Label
    Friend WithEvents lbl5_19 As System.Windows.Forms.Label
    Friend WithEvents gbox5_20 As System.Windows.Forms.GroupBox
    ''' <summary>
    ''' A TabPage shows its contents only while it sits in a TabControl's TabPages collection and is
    ''' selected. Its child controls keep their values while the page is hidden.
    ''' </summary>
    Friend WithEvents tab5_21 As System.Windows.Forms.TabPage
    Friend WithEvents gbox5_22 As System.Windows.Forms.GroupBox
    Friend WithEvents txt5_23 As WebControl.WebTextBox
    Friend WithEvents lbl5_24 As System.Windows.Forms.Label
    Friend WithEvents lbl5_25 As System.Windows.Forms.Label
    Friend WithEvents tab5_26 As System.Windows.Forms.TabPage
    Friend WithEvents gbox5_27 As System.Windows.Forms.GroupBox
    Friend WithEvents txt5_28 As WebControl.WebTextBox
    Friend WithEvents lbl5_29 As System.Windows.Forms.Label
    Friend WithEvents lbl5_30 As System.Windows.Forms.Label
    Friend WithEvents lbl5_31 As System.Windows.Forms.Label
    Friend WithEvents lbl5_32 As System.Windows.Forms.Label
    Friend WithEvents lbl5_33 As System.Windows.Forms.Label
    Friend WithEvents lbl5_34 As System.Windows.Forms.Label
    Friend WithEvents txt5_35 As WebControl.WebTextBox
    Friend WithEvents gbox5_36 As System.Windows.Forms.GroupBox
    ''' <summary>
    ''' WinForms radio buttons that share a parent container form one exclusive set. Whether these
    ''' two exclude each other depends on the container each is added to, not on the order they are
    ''' declared here.
    ''' </summary>
    Friend WithEvents rbtn5_37 As WebControl.WebRadioButton
    Friend WithEvents rbtn5_38 As WebControl.WebRadioButton
    ''' <summary>
    ''' Click handlers can attach either through a Handles btn5_39.Click clause, which this
    ''' WithEvents declaration permits, or through AddHandler.
    ''' </summary>
    Friend WithEvents btn5_39 As WebControl.WebButton
    Friend WithEvents lbl5_40 As System.Windows.Forms.Label
    Friend WithEvents txt5_41 As WebControl.WebTextBox
    Friend WithEvents lbl5_42 As System.Windows.Forms.Label
    Friend WithEvents lbl5_43 As System.Windows.Forms.Label
    ''' <summary>
    ''' cmb5_44 is a WebControl.WebCombo, while cmb5_72 and cmb5_73 are standard ComboBox controls.
    ''' Code that reads selections must therefore treat them as different types.
    ''' </summary>
    Friend WithEvents cmb5_44 As WebControl.WebCombo
    Friend WithEvents lbl5_45 As System.Windows.Forms.Label
    ''' <summary>
    ''' A DateTimePicker always holds a date in Value, which starts at the current date and time.
    ''' Unless ShowCheckBox is used, an untouched picker cannot be told apart from one the user
    ''' deliberately set to today.
    ''' </summary>
    Friend WithEvents dtp5_46 As System.Windows.Forms.DateTimePicker
    Friend WithEvents lbl5_47 As System.Windows.Forms.Label
    Friend WithEvents txt5_48 As WebControl.WebTextBox
    Friend WithEvents lbl5_49 As System.Windows.Forms.Label
    Friend WithEvents lbl5_50 As System.Windows.Forms.Label
    Friend WithEvents dtp5_51 As System.Windows.Forms.DateTimePicker
    Friend WithEvents lbl5_52 As System.Windows.Forms.Label
    Friend WithEvents lbl5_53 As System.Windows.Forms.Label
    Friend WithEvents txt5_54 As WebControl.WebTextBox
    Friend WithEvents txt5_55 As WebControl.WebTextBox
    Friend WithEvents lbl5_56 As System.Windows.Forms.Label
    Friend WithEvents lbl5_57 As System.Windows.Forms.Label
    Friend WithEvents lbl5_58 As System.Windows.Forms.Label
    Friend WithEvents lbl5_59 As System.Windows.Forms.Label
    Friend WithEvents lbl5_60 As System.Windows.Forms.Label
    Friend WithEvents lbl5_61 As System.Windows.Forms.Label
    Friend WithEvents lbl5_62 As System.Windows.Forms.Label
    Friend WithEvents gbox5_63 As System.Windows.Forms.GroupBox
    ''' <summary>
    ''' This second pair of radio buttons follows the same container rule as rbtn5_37 and rbtn5_38.
    ''' If all four share one parent, checking any one of them clears the other three.
    ''' </summary>
    Friend WithEvents rbtn5_64 As WebControl.WebRadioButton
    Friend WithEvents rbtn5_65 As WebControl.WebRadioButton
    Friend WithEvents dtp5_66 As System.Windows.Forms.DateTimePicker
    Friend WithEvents lbl5_67 As System.Windows.Forms.Label
    Friend WithEvents lbl5_68 As System.Windows.Forms.Label
    Friend WithEvents lbl5_69 As System.Windows.Forms.Label
    Friend WithEvents lbl5_70 As System.Windows.Forms.Label
    Friend WithEvents lbl5_71 As System.Windows.Forms.Label
    ''' <summary>
    ''' For these standard ComboBox controls, SelectedIndex is -1 and SelectedItem is Nothing while
    ''' nothing is selected, so readers must handle that case before using the value.
    ''' </summary>
    Friend WithEvents cmb5_72 As System.Windows.Forms.ComboBox
    Friend WithEvents cmb5_73 As System.Windows.Forms.ComboBox
    Friend WithEvents lbl5_74 As System.Windows.Forms.Label
    Friend WithEvents lbl5_75 As System.Windows.Forms.Label
    Friend WithEvents lbl5_76 As System.Windows.Forms.Label
    Friend WithEvents lbl5_77 As System.Windows.Forms.Label
    Friend WithEvents txt5_78 As WebControl.WebTextBox
    Friend WithEvents lbl5_79 As System.Windows.Forms.Label
    Friend WithEvents lbl5_80 As System.Windows.Forms.Label
    Friend WithEvents txt5_81 As WebControl.WebTextBox
    Friend WithEvents lbl5_82 As System.Windows.Forms.Label
    Friend WithEvents lbl5_83 As System.Windows.Forms.Label
    Friend WithEvents txt5_84 As WebControl.WebTextBox
    Friend WithEvents txt5_85 As WebControl.WebTextBox
    Friend WithEvents lbl5_86 As System.Windows.Forms.Label
    Friend WithEvents lbl5_87 As System.Windows.Forms.Label
    Friend WithEvents lbl5_88 As System.Windows.Forms.Label
    Friend WithEvents lbl5_89 As System.Windows.Forms.Label
    Friend WithEvents lbl5_90 As System.Windows.Forms.Label
    Friend WithEvents lbl5_91 As System.Windows.Forms.Label
    ''' <summary>
    ''' Like dtp5_46, dtp5_51 and dtp5_66, this picker throws ArgumentOutOfRangeException when Value
    ''' is set outside its MinDate to MaxDate range. Code that loads saved dates into it must
    ''' respect that range.
    ''' </summary>
    Friend WithEvents dtp5_92 As System.Windows.Forms.DateTimePicker
    Friend WithEvents txt5_93 As WebControl.WebTextBox
    Friend WithEvents lbl5_94 As System.Windows.Forms.Label
    Friend WithEvents lbl5_95 As System.Windows.Forms.Label
    Friend WithEvents lbl5_96 As System.Windows.Forms.Label
    Friend WithEvents lbl5_97 As System.Windows.Forms.Label
    Friend WithEvents lbl5_98 As System.Windows.Forms.Label
    Friend WithEvents txt5_99 As WebControl.WebTextBox
    Friend WithEvents lbl5_100 As System.Windows.Forms.Label
    Friend WithEvents lbl5_101 As System.Windows.Forms.Label
    Friend WithEvents lbl5_102 As System.Windows.Forms.Label
    Friend WithEvents lbl5_103 As System.Windows.Forms.Label
End Class
