Imports System
Imports System.Windows.Forms
Imports System.Windows.Forms.ControlPaint
Imports System.Drawing.Drawing2D
''' <summary>
''' Lets the user enter a proposed director's present address and say whether the permanent address
''' matches it. Load makes Yes the default answer. The No handler enables all eight present-address
''' inputs when No is checked and disables them otherwise. Escape closes the dialog, as Close_Click
''' does.
''' </summary>
Public Class frm_Form1A_AddProposedDirector


    Private Sub Close_Click(ByVal sender As Object, ByVal e As System.EventArgs)
        Me.Close()


    End Sub

    Private Sub frm_Form1A_AddProposedDirector_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles MyBase.KeyDown
        If e.KeyCode = Keys.Escape Then
            Me.Close()


        End If
    End Sub

    Private Sub frm_Form1A_AddProposedDirector_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Yes starts checked, so the addresses count as the same until the user picks No.
        Me.rdb_PresentAddrsSameAsPermanent_Yes.Checked = True
    End Sub

    ''' <summary>
    ''' Both branches set the same eight controls, so any new address field must be added to each
    ''' branch to keep them in step.
    ''' </summary>
    Private Sub rdb_PresentAddrsSameAsPermanent_No_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs)
        If Me.rdb_PresentAddrsSameAsPermanent_No.Checked Then
            Me.txt_PresentAddrs_Fax.Enabled = True
            Me.txt_PresentAddrs_LineI.Enabled = True
            Me.txt_PresentAddrs_PinCode.Enabled = True
            Me.txt_PresentAddrs_LineII.Enabled = True
            Me.cmb_PresentAddrs_Country.Enabled = True
            Me.cmb_PresentAddrs_State.Enabled = True
            Me.txt_PresentAddrs_City.Enabled = True
            Me.txt_PresentAddrs_Phn.Enabled = True

        Else

            Me.txt_PresentAddrs_Fax.Enabled = False
            Me.txt_PresentAddrs_LineI.Enabled = False
            Me.txt_PresentAddrs_PinCode.Enabled = False
            Me.txt_PresentAddrs_LineII.Enabled = False
            Me.cmb_PresentAddrs_Country.Enabled = False
            Me.cmb_PresentAddrs_State.Enabled = False
            Me.txt_PresentAddrs_City.Enabled = False
            Me.txt_PresentAddrs_Phn.Enabled = False

        End If
    End Sub
End Class
