Imports W23ACBLL
Imports W23ACEntity
Imports Brasatia.Web.WebUtil23AC
Imports WebUtilCs
Imports nrtftree
Imports BrasatiaException
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class Frm_Word
    Inherits System.Windows.Forms.Form

    'Required by the Windows Form Designer

    Friend WithEvents btn_Sync As System.Windows.Forms.Button
    Friend WithEvents tgv_Taxonomy As AdvancedDataGridView.TreeGridView
    Friend WithEvents btn_close As System.Windows.Forms.Button
    Friend WithEvents clm_Name As AdvancedDataGridView.TreeGridColumn
    Friend WithEvents bkw_LoadData As System.ComponentModel.BackgroundWorker
    Friend WithEvents bkw_LoadWord As System.ComponentModel.BackgroundWorker
    Friend WithEvents btn_save As System.Windows.Forms.Button
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Nme As AdvancedDataGridView.TreeGridColumn
    Friend WithEvents year1 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column2 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column1 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column3 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column4 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column5 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents btn_savefromtemp As System.Windows.Forms.Button
    Friend WithEvents btn_viewtemplate As System.Windows.Forms.Button

    ''' <summary>
    ''' These fields hold state shared by the form's handlers for its whole lifetime; until
    ''' assigned, object fields are Nothing and Integer fields are zero.
    ''' </summary>
    Private dsTag As System.Data.DataSet
    Private vid_Ent As Integer
    Private req As String
    Private ibl As W23ACBLL.NewNotesTagging_BLL
    Private ibll As W23ACBLL.WordDocMaster_BLL
    Private ifrm_wait As frm_wait
    Private cnt As Integer
    Private ObjAccessEx As BrasatiaException.BrasatiaException
    Private Dr_Main As DataRow
    Private strNodeID As String
    ''' <summary>
    ''' Hashtable and ArrayList are non-generic, so each value read back is an Object and must be
    ''' cast to its real type before use.
    ''' </summary>
    Private hshST As Hashtable
    Private arrHeaderNodes As ArrayList

#Region "Constructor"
    ''' <summary>
    ''' InitializeComponent must run before any code touches the controls, because it creates and
    ''' assigns the WithEvents fields.
    ''' </summary>
    Public Sub New()
        '
        ' Required for Windows Forms Designer support
        '
        InitializeComponent()
    End Sub

#End Region

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' CloseControl runs on every call, whether disposing is True or False, and before the
        ' component container and base form are disposed.
        Me.CloseControl()
        ' Disposing is True only for an explicit Dispose call, so the component container is
        ' disposed only on that path.
        If disposing Then
            If Not (components Is Nothing) Then
                components.Dispose()
            End If
        End If
        ' The base Form call comes last so it releases the window handle and child controls after
        ' this class's own cleanup.
        MyBase.Dispose(disposing)
    End Sub

End Class
