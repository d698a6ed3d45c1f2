Imports NORROTIA.General

Partial Public Class frm_Form2
    Inherits System.Windows.Forms.Form

    'Required by the Windows Form 設計工具
    ''' <summary>
    ''' Each data set and list is created along with the form, so none is Nothing and each starts
    ''' empty.
    ''' </summary>
    Private mDatasetHead As New DataSet
    Private mDatasetBody As New DataSet
    Private arrSumList As New ArrayList
    Private arrColList As New ArrayList
    Private mPremiDataSet As New DataSet
    Private mPremiDataSetli As New DataSet

    Public Sub New()
        MyBase.New()

        '此為 Windows Form 設計工具所需要的呼叫。
        InitializeComponent()

    End Sub

    'Form 覆寫 Dispose 以清除元件清單。
    <System.Diagnostics.DebuggerNonUserCode()>
    Protected Overloads Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            ' Components are released only on an explicit Dispose (disposing True), not when the
            ' form is finalized.
            If disposing Then
                If Not (components Is Nothing) Then
                    components.Dispose()
                End If
            End If
        Finally
            ' Sits in Finally so the base form is disposed even if releasing the components
            ' throws.
            MyBase.Dispose(disposing)
        End Try
    End Sub

End Class
