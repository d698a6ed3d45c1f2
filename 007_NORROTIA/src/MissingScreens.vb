' Screens that the launchers open and no file holds. Only what the launchers call is here: each
' window opens as an MDI child with its title and keeps what it was sent; their entry fields are
' held by no file.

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
