Imports System.Windows.Forms
Imports System.ComponentModel
Imports System.Drawing
Imports WebControl
Imports W23ACBLL

Partial Public Class frm_Form5
    Inherits System.Windows.Forms.Form

#Region " Windows Form Designer generated code "

    ''' <summary>
    ''' Declares the screen's controls as fields: caption labels, WebTextBox inputs, one GroupBox
    ''' and two WebRadioButton choices. Each field is Friend, so any code in the same assembly can
    ''' reach it, and WithEvents, so a method in another part of this partial class that names the
    ''' field in a Handles clause is attached when a control is assigned to the field and detached
    ''' when the field is reassigned or set to Nothing. Every field holds Nothing until a control is
    ''' assigned, so reading one earlier throws a NullReferenceException. Renaming or removing a
    ''' field breaks, at compile time, every Handles clause that names it.
    ''' </summary>
    Friend WithEvents Label701 As System.Windows.Forms.Label
    ''' <summary>
    ''' WebTextBox comes from the imported WebControl library, so which events a Handles clause can
    ''' name depends on that type.
    ''' </summary>
    Friend WithEvents WebTextBox701 As WebControl.WebTextBox
    Friend WithEvents Label702 As System.Windows.Forms.Label
    Friend WithEvents WebTextBox702 As WebControl.WebTextBox
    Friend WithEvents Label703 As System.Windows.Forms.Label
    Friend WithEvents Label704 As System.Windows.Forms.Label
    ''' <summary>
    ''' Label and text box numbers run independently: Label703 and Label704 are both declared before
    ''' WebTextBox703, so the digits in a name do not pair a label with a box.
    ''' </summary>
    Friend WithEvents WebTextBox703 As WebControl.WebTextBox
    Friend WithEvents Label705 As System.Windows.Forms.Label
    Friend WithEvents WebTextBox704 As WebControl.WebTextBox
    Friend WithEvents Label706 As System.Windows.Forms.Label
    Friend WithEvents WebTextBox705 As WebControl.WebTextBox
    Friend WithEvents Label707 As System.Windows.Forms.Label
    Friend WithEvents WebTextBox706 As WebControl.WebTextBox
    ''' <summary>
    ''' Label708 through Label718 form an unbroken run of eleven labels with no input between them.
    ''' </summary>
    Friend WithEvents Label708 As System.Windows.Forms.Label
    Friend WithEvents Label709 As System.Windows.Forms.Label
    Friend WithEvents Label710 As System.Windows.Forms.Label
    Friend WithEvents Label711 As System.Windows.Forms.Label
    Friend WithEvents Label712 As System.Windows.Forms.Label
    Friend WithEvents Label713 As System.Windows.Forms.Label
    Friend WithEvents Label714 As System.Windows.Forms.Label
    Friend WithEvents Label715 As System.Windows.Forms.Label
    Friend WithEvents Label716 As System.Windows.Forms.Label
    Friend WithEvents Label717 As System.Windows.Forms.Label
    Friend WithEvents Label718 As System.Windows.Forms.Label
    Friend WithEvents WebTextBox707 As WebControl.WebTextBox
    Friend WithEvents Label719 As System.Windows.Forms.Label
    Friend WithEvents WebTextBox708 As WebControl.WebTextBox
    Friend WithEvents Label720 As System.Windows.Forms.Label
    Friend WithEvents WebTextBox709 As WebControl.WebTextBox
    Friend WithEvents Label721 As System.Windows.Forms.Label
    Friend WithEvents Label722 As System.Windows.Forms.Label
    Friend WithEvents WebTextBox710 As WebControl.WebTextBox
    Friend WithEvents Label723 As System.Windows.Forms.Label
    Friend WithEvents WebTextBox711 As WebControl.WebTextBox
    Friend WithEvents Label724 As System.Windows.Forms.Label
    Friend WithEvents WebTextBox712 As WebControl.WebTextBox
    Friend WithEvents Label725 As System.Windows.Forms.Label
    Friend WithEvents WebTextBox713 As WebControl.WebTextBox
    Friend WithEvents Label726 As System.Windows.Forms.Label
    Friend WithEvents Label727 As System.Windows.Forms.Label
    Friend WithEvents Label728 As System.Windows.Forms.Label
    Friend WithEvents Label729 As System.Windows.Forms.Label
    Friend WithEvents Label730 As System.Windows.Forms.Label
    ''' <summary>
    ''' Three boxes, WebTextBox714 to WebTextBox716, are declared back to back, as are the later
    ''' groups 717 to 719 and 720 to 722.
    ''' </summary>
    Friend WithEvents WebTextBox714 As WebControl.WebTextBox
    Friend WithEvents WebTextBox715 As WebControl.WebTextBox
    Friend WithEvents WebTextBox716 As WebControl.WebTextBox
    Friend WithEvents Label731 As System.Windows.Forms.Label
    Friend WithEvents Label732 As System.Windows.Forms.Label
    Friend WithEvents WebTextBox717 As WebControl.WebTextBox
    Friend WithEvents WebTextBox718 As WebControl.WebTextBox
    Friend WithEvents WebTextBox719 As WebControl.WebTextBox
    Friend WithEvents Label733 As System.Windows.Forms.Label
    Friend WithEvents WebTextBox720 As WebControl.WebTextBox
    Friend WithEvents WebTextBox721 As WebControl.WebTextBox
    Friend WithEvents WebTextBox722 As WebControl.WebTextBox
    Friend WithEvents Label734 As System.Windows.Forms.Label
    Friend WithEvents Label735 As System.Windows.Forms.Label
    Friend WithEvents Label736 As System.Windows.Forms.Label
    Friend WithEvents Label737 As System.Windows.Forms.Label
    Friend WithEvents Label738 As System.Windows.Forms.Label
    Friend WithEvents Label739 As System.Windows.Forms.Label
    Friend WithEvents Label740 As System.Windows.Forms.Label
    Friend WithEvents WebTextBox723 As WebControl.WebTextBox
    Friend WithEvents Label741 As System.Windows.Forms.Label
    Friend WithEvents WebTextBox724 As WebControl.WebTextBox
    ''' <summary>
    ''' GroupBox701 is a plain Windows Forms container, so WithEvents on it only matters if some
    ''' Handles clause names it.
    ''' </summary>
    Friend WithEvents GroupBox701 As System.Windows.Forms.GroupBox
    ''' <summary>
    ''' Windows Forms makes radio buttons mutually exclusive only when they share a parent
    ''' container, so declaring WebRadioButton701 and WebRadioButton702 next to GroupBox701 does not
    ''' by itself pair them.
    ''' </summary>
    Friend WithEvents WebRadioButton701 As WebControl.WebRadioButton
    Friend WithEvents WebRadioButton702 As WebControl.WebRadioButton
    Friend WithEvents Label742 As System.Windows.Forms.Label
    Friend WithEvents Label743 As System.Windows.Forms.Label
    Friend WithEvents WebTextBox725 As WebControl.WebTextBox
    Friend WithEvents Label744 As System.Windows.Forms.Label
    Friend WithEvents Label745 As System.Windows.Forms.Label
    Friend WithEvents WebTextBox726 As WebControl.WebTextBox
    Friend WithEvents WebTextBox727 As WebControl.WebTextBox
    Friend WithEvents WebTextBox728 As WebControl.WebTextBox
    Friend WithEvents Label746 As System.Windows.Forms.Label
    Friend WithEvents Label747 As System.Windows.Forms.Label
    Friend WithEvents WebTextBox729 As WebControl.WebTextBox
    Friend WithEvents WebTextBox730 As WebControl.WebTextBox
    Friend WithEvents WebTextBox731 As WebControl.WebTextBox
    Friend WithEvents Label748 As System.Windows.Forms.Label
    ''' <summary>
    ''' Field declaration order sets neither on-screen position nor tab order, so moving these lines
    ''' changes nothing at run time.
    ''' </summary>
    Friend WithEvents WebTextBox732 As WebControl.WebTextBox
    Friend WithEvents WebTextBox733 As WebControl.WebTextBox
    Friend WithEvents WebTextBox734 As WebControl.WebTextBox
    Friend WithEvents Label749 As System.Windows.Forms.Label
    Friend WithEvents Label750 As System.Windows.Forms.Label
    Friend WithEvents Label751 As System.Windows.Forms.Label
    Friend WithEvents Label752 As System.Windows.Forms.Label
    Friend WithEvents WebTextBox735 As WebControl.WebTextBox
    Friend WithEvents Label753 As System.Windows.Forms.Label
    Friend WithEvents Label754 As System.Windows.Forms.Label
    Friend WithEvents Label755 As System.Windows.Forms.Label
    Friend WithEvents Label756 As System.Windows.Forms.Label
    Friend WithEvents Label757 As System.Windows.Forms.Label
    ''' <summary>
    ''' Label758 is the last field; the surrounding #Region markers only fold the block in the
    ''' editor and have no effect on compilation.
    ''' </summary>
    Friend WithEvents Label758 As System.Windows.Forms.Label

#End Region

End Class
