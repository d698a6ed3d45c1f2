Partial Class frm_issuedcaptial
#Region " backend windows form designer generation code "
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Declares the controls of the issued-capital entry screen as form fields and provides one
    ''' public routine that passes the screen on. Every control field is declared WithEvents, so
    ''' handlers elsewhere in the partial class can bind to its events through Handles clauses.
    ''' Assigning a new control to one of these fields moves those bindings to the new control.
    ''' Sendoption runs three steps in a fixed order: it passes the form itself to A.ea.vxw, stores
    ''' the value returned by A.j.re for a fixed key in pxc, and hands that value to pxr.
    ''' </summary>
    Friend WithEvents puk As System.Windows.Forms.Button
    Friend WithEvents pul As System.Windows.Forms.Button
    Friend WithEvents pum As System.Windows.Forms.Label
    Friend WithEvents pun As System.Windows.Forms.GroupBox
    ''' <summary>
    ''' The one DateTimePicker declared on the screen, so it is the only date input.
    ''' </summary>
    Friend WithEvents puo As System.Windows.Forms.DateTimePicker
    Friend WithEvents pup As WebControl.WebTextBox
    Friend WithEvents puq As System.Windows.Forms.Label
    Friend WithEvents pur As System.Windows.Forms.Label
    Friend WithEvents pus As WebControl.WebCombo
    ''' <summary>
    ''' put is one of many WebTextBox inputs; all WebTextBox and WebCombo fields are Friend, so
    ''' other code in the assembly can read or set their contents directly.
    ''' </summary>
    Friend WithEvents put As WebControl.WebTextBox
    Friend WithEvents puu As System.Windows.Forms.Label
    Friend WithEvents puv As System.Windows.Forms.Label
    Friend WithEvents puw As System.Windows.Forms.GroupBox
    Friend WithEvents pux As WebControl.WebTextBox
    Friend WithEvents puy As WebControl.WebTextBox
    Friend WithEvents puz As System.Windows.Forms.Label
    Friend WithEvents pva As System.Windows.Forms.Label
    Friend WithEvents pvb As System.Windows.Forms.Label
    Friend WithEvents pvc As System.Windows.Forms.Label
    Friend WithEvents pvd As System.Windows.Forms.Label
    Friend WithEvents pve As System.Windows.Forms.Label
    Friend WithEvents pvf As System.Windows.Forms.Label
    Friend WithEvents pvg As System.Windows.Forms.Label
    Friend WithEvents pvh As System.Windows.Forms.Label
    Friend WithEvents pvi As UIComponents.GradientPanel
    Friend WithEvents pvj As System.Windows.Forms.GroupBox
    ''' <summary>
    ''' The single ListView on the screen; the ColumnHeader fields declared around it are the only
    ''' column objects this file provides.
    ''' </summary>
    Friend WithEvents pvk As System.Windows.Forms.ListView
    Friend WithEvents pvl As System.Windows.Forms.ColumnHeader
    Friend WithEvents pvm As System.Windows.Forms.ColumnHeader
    Friend WithEvents pvn As System.Windows.Forms.ColumnHeader
    Friend WithEvents pvo As System.Windows.Forms.ColumnHeader
    Friend WithEvents pvp As WebControl.WebTextBox
    Friend WithEvents pvq As WebControl.WebTextBox
    Friend WithEvents pvr As WebControl.WebTextBox
    Friend WithEvents pvs As WebControl.WebTextBox
    Friend WithEvents pvt As WebControl.WebTextBox
    Friend WithEvents pvu As WebControl.WebTextBox
    Friend WithEvents pvv As WebControl.WebTextBox
    Friend WithEvents pvw As WebControl.WebTextBox
    Friend WithEvents pvx As System.Windows.Forms.Button
    Friend WithEvents pvy As WebControl.WebTextBox
    Friend WithEvents pvz As WebControl.WebTextBox
    Friend WithEvents pwa As System.Windows.Forms.Label
    Friend WithEvents pwb As System.Windows.Forms.Label
    Friend WithEvents pwc As WebControl.WebTextBox
    Friend WithEvents pwe As System.Windows.Forms.Label
    Friend WithEvents pwf As System.Windows.Forms.Label
    Friend WithEvents pwg As WebControl.WebTextBox
    Friend WithEvents pwh As WebControl.WebTextBox
    Friend WithEvents pwi As WebControl.WebTextBox
    Friend WithEvents pwj As WebControl.WebTextBox
    Friend WithEvents pwk As WebControl.WebTextBox
    Friend WithEvents pwl As System.Windows.Forms.Label
    Friend WithEvents pwm As WebControl.WebTextBox
    Friend WithEvents pwn As System.Windows.Forms.Label
    Friend WithEvents pwo As System.Windows.Forms.ColumnHeader
    Friend WithEvents pwp As System.Windows.Forms.Label
    Friend WithEvents pwq As System.Windows.Forms.Label
    Friend WithEvents pwr As System.Windows.Forms.Label
    Friend WithEvents pws As System.Windows.Forms.Label
    Friend WithEvents pwt As System.Windows.Forms.Label
    ''' <summary>
    ''' Together with pus, this is one of only two WebCombo drop-down inputs on the screen.
    ''' </summary>
    Friend WithEvents pwu As WebControl.WebCombo
    Friend WithEvents pwv As System.Windows.Forms.Label
#End Region

    ''' <summary>
    ''' Public, unlike the Friend control fields, so code outside the assembly can call it.
    ''' </summary>
    Public Sub Sendoption()
        A.ea.vxw(Me)
        ' pxc is not a local variable, so the value stored here stays on the form after this call
        ' returns.
        pxc = A.j.re(499812)
        ' pxr depends on the value fetched on the line above, so these two lines must stay in this
        ' order.
        pxr(pxc)
    End Sub
End Class
