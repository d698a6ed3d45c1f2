Namespace WMCASRV
Public Class frm_DBBackup : Inherits System.Windows.Forms.Form
Public Sub Sendoption(a As Object) : End Sub
End Class
Public Class frm_Backuprestore : Inherits System.Windows.Forms.Form : End Class
Public Class frm_About : Inherits System.Windows.Forms.Form : End Class
Public Class frm_Duplicate : Inherits System.Windows.Forms.Form : Public lbl_RedID, lbl_CDKey As Object
Public Sub SendOption(a As Object) : End Sub
End Class
Public Class frm_Block : Inherits System.Windows.Forms.Form : End Class
End Namespace
Namespace Global.CustomTooltip
Public Class BalloonToolTip : Inherits System.ComponentModel.Component : End Class
End Namespace
Namespace Global.Brasatia.BrasatiaHTTPConnection
Public Class ExecuteHttpRequest : End Class
End Namespace
