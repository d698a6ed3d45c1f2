Imports System
Imports System.Data


Imports System.Xml.Serialization

Imports System.IO.StringReader
Imports System.IO.StringWriter


Imports Microsoft.Win32
Imports System.IO.IsolatedStorage

Imports Brasatia.Web.WebUtil23AC
Imports W23ACBLL
Imports W23ACEntity

Partial Public Class frm_SharePaymentDetail
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Data set read by both totals; while it is Nothing, each method returns 0 without querying.
    ''' </summary>
    Dim rePSotr As DataSet


#Region "Class AmountDetail"

    ''' <summary>
    ''' Sums the amount column of every TBLRCPT3 row whose category equals PCategory and whose
    ''' TBLRCPT3_prtflo value equals PCategoryPayable.
    ''' </summary>
    Private Function GetAmountPayable(ByVal PCategory As Integer) As Double

        GetAmountPayable = 0

        If Not rePSotr Is Nothing Then

            If Not rePSotr.Tables(TBLRCPT3) Is Nothing Then

                ' Both values are quoted as strings in the filter, so PCategory 3 produces
                ' category='3'.
                Dim drBID() As DataRow = rePSotr.Tables(TBLRCPT3).Select(TBLRCPT3_category & "='" & PCategory & "' and " & TBLRCPT3_prtflo & "='" & PCategoryPayable & "'")
                ' Rows are summed only when the match count exceeds DrUpperBound; otherwise the
                ' result stays 0.
                If drBID.Length > DrUpperBound Then

                    For Each drBI As DataRow In drBID
                        ' Each amount goes through ConvertNull before being added to the running
                        ' total.
                        GetAmountPayable += ConvertNull(drBI(TBLRCPT3_amount), 0)
                    Next
                End If

            End If
        End If

    End Function

    ''' <summary>
    ''' Works like GetAmountPayable but matches PCategoryPaid instead, so the two totals for a
    ''' category can be compared.
    ''' </summary>
    Private Function GetAmountPaid(ByVal PCategory As Integer) As Double

        GetAmountPaid = 0

        If Not rePSotr Is Nothing Then

            If Not rePSotr.Tables(TBLRCPT3) Is Nothing Then

                Dim drBID() As DataRow = rePSotr.Tables(TBLRCPT3).Select(TBLRCPT3_category & "='" & PCategory & "' and " & TBLRCPT3_prtflo & "='" & PCategoryPaid & "'")
                If drBID.Length > DrUpperBound Then

                    For Each drBI As DataRow In drBID
                        GetAmountPaid += ConvertNull(drBI(TBLRCPT3_amount), 0)
                    Next
                End If
            End If
        End If

    End Function

#End Region


End Class
