' A password dialog that compares the typed text with the decrypted password of the first
' certificate row returned by StorePFX.GetUser. Callers set the mode through SendOption or
' SendExport before showing the form, and the stored F_Type decides what a correct password does.
' In some modes the form closes and AppSession.Connect runs; in the others DialogResult becomes OK
' for the caller. Option Compare Text makes every = and <> string comparison here ignore case.
Option Compare Text

Imports App.Buffers

Public Class frm_AdminPwd
#Region " DECLARACION DE VARIABLES "
    Private dsUser As System.Data.DataSet

    Private nCert_Id As Integer = 1252
    Private ss As String = ""
    Private sFtype As String = ""

#End Region

#Region "DECLARACION DEL CONSTRUCTOR"
    Private dsCom As DataSet

    Private er As BrasatiaException.BrasatiaException
    Public Sub New()
        MyBase.New()
        'InitializeComponent
        InitializeComponent()
    End Sub
#End Region
#Region "Declaracion Metodos Publicos"
    'Para poder limpiar el password, recibimos F_Type que nos indica si es un Export o eso
    Public Sub SendOption(ByVal Cert_Id As Integer, ByVal pwd As String, ByVal F_Type As String)
        sFtype = F_Type
        ' In this mode the Cert_Id and pwd arguments are ignored and replaced with fixed
        ' constants.
        If F_Type = DESENCRIPT_EXPORT Then
            nCert_Id = IMPORTAR_DATOS_INCORRECTOS
            ss = IMPORTAR_AS400
            sFtype = F_Type
        Else
            nCert_Id = Cert_Id
            ss = pwd
        End If
    End Sub

    Public Sub SendExport(ByVal CertificateID As Integer, ByVal dData As DataSet, ByVal F_Type As String)
        nCert_Id = CertificateID
        dsCom = dData
        sFtype = F_Type
    End Sub
#End Region
    Private Sub The_Form(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load

        ' The Boolean result of Focus is not used.
        Dim b As Boolean = PasswordTextBox.Focus()

    End Sub
#Region "Declaracion Metodos Privados"
    Private Sub Password_Programm(ByVal sender As Object, ByVal e As System.EventArgs) Handles SubmitButton.Click

        ' Blank or whitespace-only input is rejected before the certificate store is queried.
        If (PasswordTextBox.Text.Trim() = "") Then
            MessageBox.Show(EXCEP_NO_PASSWORD_LOGIN, AppState.DefaultLanguage, MessageBoxButtons.OK, MessageBoxIcon.Warning)
            Exit Sub
        End If

        '===================================================================
        'Debemos comprobar si es correcto el Password.
        '===================================================================
        Dim objPFX As New W23ACDALC.StorePFX()

        'Recuperamos los Datos del Usuario para comprobar los datos
        Dim dtCertificados As DataSet
        dtCertificados = objPFX.GetUser()
        objPFX = Nothing

        'Si se ha logado como Usuario
        If dtCertificados IsNot Nothing Then
            If dtCertificados.Tables(ENTITY_Certificado) IsNot Nothing Then
                'Posicionamos el Fichero Usuario Correctamente
                If (dtCertificados.Tables(ENTITY_Certificado).Rows.Count > 0) Then
                    ' Only row 0 is checked; (typed <> decrypted) = False means the texts are
                    ' equal.
                    If (PasswordTextBox.Text <> EncriptDecript.Decrypt(dtCertificados.Tables(ENTITY_Certificado).Rows(0).Item(ENTITY_Cer_Password))) = False Then
                        ' Any F_Type other than these three opens the session. DoEvents lets the
                        ' close be processed before Connect runs.
                        If (sFtype = PARAMETER_SIGNPDF Or sFtype = DESENCRIPT_EXPORT Or sFtype = FACTURA_GESTION_EXPEDIENTES) = False Then
                            Me.Close()
                            Application.DoEvents()
                            AppSession.Connect()
                        Else
                            ' Setting OK lets a caller using ShowDialog tell success apart from
                            ' CloseButton or Escape.
                            Me.DialogResult = System.Windows.Forms.DialogResult.OK
                            Me.Close()
                        End If
                    Else
                        ' The box is cleared and refocused so the user can retype after dismissing
                        ' the error.
                        PasswordTextBox.Text = ""
                        PasswordTextBox.Focus()

                        Dim Res As DialogResult
                        Res = MessageBox.Show(EXCEP_NO_PASSWORD_CORRECT, AppState.DefaultLanguage, MessageBoxButtons.OK, MessageBoxIcon.Error)
                        Exit Sub
                    End If
                End If
            End If
        End If

    End Sub

    ''' <summary>
    ''' Returns True at the first row of table 0 whose FIELD_CER_ID, read through Val, equals
    ''' Cer_Id. For example, "12abc" gives 12 and matches Cer_Id 12. Any exception gives False.
    ''' </summary>
    Private Function ContainsCertificate(ByVal dts As DataSet, ByVal Cer_Id As Integer) As Boolean
        Dim bRes As Boolean = False
        Try
            If (dts.Tables.Count > 0) Then
                If (dts.Tables(0).Rows.Count > 0) Then
                    For Each ObjRow As DataRow In dts.Tables(0).Rows
                        If (Cer_Id = Val(ObjRow(FIELD_CER_ID))) Then
                            bRes = True
                            Return bRes
                        End If
                    Next
                End If
            End If
        Catch ex As Exception
            bRes = False
        End Try
        Return bRes
    End Function
    Private Sub CloseButton_Click(ByVal sender As Object, ByVal e As EventArgs) Handles CloseButton.Click
        Me.Close()
    End Sub

    Private Sub FormKeyDown(ByVal sender As Object, ByVal e As KeyEventArgs) Handles Me.KeyDown
        ' This handler runs only when the form itself receives the key.
        If e.KeyCode = Keys.Escape Then
            Me.Close()
        End If
    End Sub

#End Region
End Class
