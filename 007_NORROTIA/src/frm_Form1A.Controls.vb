Imports System.Data.OleDb



Imports System.Object


Imports System.ComponentModel


Imports Brasatia.Web.WebUtil23AC

Imports W23ACBLL.E00W111PRO
Imports W23ACBLL.FAPOBJ_NowOpenDB
Imports BrasatiaException.BrasatiaException
Imports BrasatiaException.BrasatiaException_NeedToReLogsInException
Imports BrasatiaException.BrasatiaException_FromCriticalStatement
Imports W23ACEntity.CriticalData
Imports W23ACEntity
Imports W23ACBLL
Imports W23ACBLL.BasFunction


Partial Public Class frm_Form1A

    Inherits System.Windows.Forms.Form


   

#Region " Windows Form Designer generated code "

    ''' <summary>
    ''' Declares the control fields for one part of a tabbed data-entry form: panels, tab pages,
    ''' group boxes, option buttons, text boxes, drop-downs, labels, buttons and a list view. Each
    ''' field is Friend WithEvents, so any code in the same assembly can read or replace it, and any
    ''' method naming it in a Handles clause is bound to whichever instance the field currently
    ''' holds. Every field starts as Nothing, so each control must be created and assigned before
    ''' its events fire or its members are used, or a NullReferenceException results.
    ''' </summary>
    Friend WithEvents Panel1 As UIComponents.GradientPanel
    Friend WithEvents TabControl5 As System.Windows.Forms.TabControl
    Friend WithEvents TabPage9 As System.Windows.Forms.TabPage
    Friend WithEvents TabPage10 As System.Windows.Forms.TabPage
    Friend WithEvents TabPage11 As System.Windows.Forms.TabPage
    ''' <summary>
    ''' Because the field is WithEvents, reassigning it moves Handles-bound click handlers from the
    ''' old button to the new one, and setting it to Nothing leaves those handlers with no source.
    ''' </summary>
    Friend WithEvents btnClsI7F As System.Windows.Forms.Button
    Friend WithEvents btnDelI7F As System.Windows.Forms.Button
    Friend WithEvents Label100 As System.Windows.Forms.Label
    Friend WithEvents Label132 As System.Windows.Forms.Label
    Friend WithEvents GroupBox14 As System.Windows.Forms.GroupBox
    Friend WithEvents RadioButton61 As WebControl.WebRadioButton
    Friend WithEvents RadioButton60 As WebControl.WebRadioButton
    Friend WithEvents Label130 As System.Windows.Forms.Label
    Friend WithEvents Label129 As System.Windows.Forms.Label
    Friend WithEvents Label127 As System.Windows.Forms.Label
    Friend WithEvents Label128 As System.Windows.Forms.Label
    Friend WithEvents GroupBox13 As System.Windows.Forms.GroupBox
    Friend WithEvents RadioButton57 As WebControl.WebRadioButton
    Friend WithEvents RadioButton58 As WebControl.WebRadioButton
    Friend WithEvents RadioButton59 As WebControl.WebRadioButton
    Friend WithEvents Label134 As System.Windows.Forms.Label
    Friend WithEvents Label125 As System.Windows.Forms.Label
    Friend WithEvents GroupBox16 As System.Windows.Forms.GroupBox
    Friend WithEvents RadioButton62 As WebControl.WebRadioButton
    Friend WithEvents RadioButton63 As WebControl.WebRadioButton
    Friend WithEvents RadioButton64 As WebControl.WebRadioButton
    Friend WithEvents RadioButton65 As WebControl.WebRadioButton
    Friend WithEvents Label123 As System.Windows.Forms.Label
    Friend WithEvents Label124 As System.Windows.Forms.Label
    Friend WithEvents Label126 As System.Windows.Forms.Label
    Friend WithEvents Label133 As System.Windows.Forms.Label
    Friend WithEvents ComboBox2 As WebControl.WebCombo
    Friend WithEvents Label120 As System.Windows.Forms.Label
    Friend WithEvents Label121 As System.Windows.Forms.Label
    Friend WithEvents GroupBox12 As System.Windows.Forms.GroupBox
    Friend WithEvents Label122 As System.Windows.Forms.Label
    ''' <summary>
    ''' These eight text box numbers are not consecutive (59, 58, 56, 48, 47, 36, 57, 46), so code
    ''' that builds control names from a counter would miss or mismatch fields; refer to each by its
    ''' declared name.
    ''' </summary>
    Friend WithEvents TextBox59 As WebControl.WebTextBox
    Friend WithEvents TextBox58 As WebControl.WebTextBox
    Friend WithEvents TextBox56 As WebControl.WebTextBox
    Friend WithEvents TextBox48 As WebControl.WebTextBox
    Friend WithEvents TextBox47 As WebControl.WebTextBox
    Friend WithEvents TextBox36 As WebControl.WebTextBox
    Friend WithEvents TextBox57 As WebControl.WebTextBox
    Friend WithEvents TextBox46 As WebControl.WebTextBox
    Friend WithEvents GroupBox10 As System.Windows.Forms.GroupBox
    Friend WithEvents GroupBox9 As System.Windows.Forms.GroupBox
    Friend WithEvents TextBox55 As WebControl.WebTextBox
    ''' <summary>
    ''' The A suffix makes these fields distinct from Label99 and Label100 declared earlier, so
    ''' changing one label of a pair never affects the other.
    ''' </summary>
    Friend WithEvents Label99A As System.Windows.Forms.Label
    Friend WithEvents Label100A As System.Windows.Forms.Label
    Friend WithEvents btnDelI8F As System.Windows.Forms.Button
    ''' <summary>
    ''' Each row is a ListViewItem whose text fills the first column and whose SubItems fill the
    ''' rest, so a row needs two subitems to show a value under all three headers.
    ''' </summary>
    Friend WithEvents lvw_I8F As System.Windows.Forms.ListView
    ''' <summary>
    ''' These headers take effect only once added to the list view's Columns collection; their order
    ''' in that collection, not their order here, fixes which value appears under which header, and
    ''' headers show only in Details view.
    ''' </summary>
    Friend WithEvents col_ASSFR As System.Windows.Forms.ColumnHeader
    Friend WithEvents col_ASSTO As System.Windows.Forms.ColumnHeader
    Friend WithEvents col_INSOUAMT As System.Windows.Forms.ColumnHeader
    Friend WithEvents ComboBox17 As WebControl.WebCombo
    Friend WithEvents ComboBox16 As WebControl.WebCombo
    Friend WithEvents ComboBox6 As WebControl.WebCombo
    Friend WithEvents ComboBox15 As WebControl.WebCombo
    ''' <summary>
    ''' This page is declared after the controls above, but declaration order places no control on
    ''' any page; a control belongs to a page only once it is added to that page's Controls
    ''' collection.
    ''' </summary>
    Friend WithEvents TabPage5 As System.Windows.Forms.TabPage
    Friend WithEvents Label102A As System.Windows.Forms.Label
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents RadioButton1 As WebControl.WebRadioButton
    Friend WithEvents RadioButton2 As WebControl.WebRadioButton
    Friend WithEvents GroupBox23 As System.Windows.Forms.GroupBox
    Friend WithEvents RadioButton66 As WebControl.WebRadioButton
    Friend WithEvents RadioButton67 As WebControl.WebRadioButton
    Friend WithEvents Label131 As System.Windows.Forms.Label
    Friend WithEvents Label135 As System.Windows.Forms.Label
    Friend WithEvents Label136 As System.Windows.Forms.Label
    Friend WithEvents GroupBox24 As System.Windows.Forms.GroupBox
    Friend WithEvents RadioButton68 As WebControl.WebRadioButton
    Friend WithEvents RadioButton69 As WebControl.WebRadioButton
    ''' <summary>
    ''' A control that needs Handles-bound event methods must be given its own Friend WithEvents
    ''' field like these; a control reached only through a Controls collection can have handlers
    ''' attached only with AddHandler.
    ''' </summary>
    Friend WithEvents Label137 As System.Windows.Forms.Label


#End Region



End Class
