' Screens that the launchers open and no file holds. Only what the launchers call is here: each
' window opens as an MDI child with its title and keeps what it was sent; their entry fields are
' held by no file.

''' <summary>Register of transfers (SH-10), normal layout: opened for a period or for all dates.</summary>
Public Class FormSH_10
    Inherits System.Windows.Forms.Form

    Private dt_from As Integer
    Private dt_to As Integer

    Public Sub New()
        Me.Text = "Register SH-10"
    End Sub

    Public Sub sendoption(ByVal dt_from As Integer, ByVal dt_to As Integer)
        Me.dt_from = dt_from
        Me.dt_to = dt_to
    End Sub
End Class

''' <summary>Register of key managerial personnel, normal layout.</summary>
Public Class FormRegister
    Inherits System.Windows.Forms.Form

    Private frmType As String = ""

    Public Sub New()
        Me.Text = "Register of KMP"
    End Sub

    Public Sub sendoption(ByVal frmType As String)
        Me.frmType = frmType
    End Sub
End Class

''' <summary>The auditor's comments of the company.</summary>
Public Class AudtComments
    Inherits System.Windows.Forms.Form

    Public Sub New()
        Me.Text = "Auditor Comments"
    End Sub

    Public Sub SendOption()
    End Sub
End Class

''' <summary>Capital structure in the Excel layout; only the form slot in A.FormInstances names it.</summary>
Public Class frm_CapitalStructureExcel
    Inherits System.Windows.Forms.Form

    Public Sub New()
        Me.Text = "Capital Structure"
    End Sub
End Class

''' <summary>Which level of the product tree a cls_ProductMap entry stands for.</summary>
Public Enum ProductNodeType
    [Nothing] = 0
    Category = 1
    Group = 2
    Product = 3
End Enum

''' <summary>Version details of the master and user data; modFunctions_XBRL keeps one of each and reads no member.</summary>
Public Class clsVersionInfo
End Class
