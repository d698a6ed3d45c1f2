' Provides shared helpers that turn text into Base64 DES ciphertext and back with a key string,
' and that convert a DateTime to and from a Long of the form yyyymmdd. Encrypt pairs with Decrypt
' and Encrypt2 with Decrypt2; each pair must use the same key and the same built-in IV, because
' the IV is not stored in the output. GetDateToNumber and GetNumberToDate mirror each other for
' four-digit years. A module-level Hashtable gives the process one store of values that any
' importing code can share.
Imports NORROTIA
Imports System.Security.Cryptography
Imports System.Text
Imports System.IO

Public Class CODEC1

    ''' <summary>
    ''' Only the first eight characters of the key are used, UTF-8 encoded, as the DES key. The text
    ''' is UTF-8 encoded, written through a CryptoStream into memory and returned as Base64.
    ''' Exceptions are rethrown to the caller.
    ''' </summary>
    Public Shared Function Encrypt(ByVal strText As String, ByVal strEncrKey As String) As String
        Dim byKey() As Byte = {}
        Dim IV() As Byte = {&H12, &H34, &H56, &H78, &H90, _
            &HAB, &HCD, &HEF}
        Try
            byKey = Encoding.UTF8.GetBytes(Left(strEncrKey, 8))
            Dim des As New DESCryptoServiceProvider()
            Dim inputByteArray() As Byte = Encoding.UTF8.GetBytes(strText)
            Dim ms As New MemoryStream()
            Dim cs As New CryptoStream(ms, des.CreateEncryptor(byKey, IV), _
                CryptoStreamMode.Write)
            cs.Write(inputByteArray, 0, inputByteArray.Length)
            ' FlushFinalBlock writes the padded last block; without it the output would be
            ' incomplete and decryption would fail.
            cs.FlushFinalBlock()
            Return Convert.ToBase64String(ms.ToArray())
        Catch e As Exception
            Throw
        End Try
    End Function
    ''' <summary>
    ''' Builds the number as text: the four-digit year, then the month and day, each padded to two
    ''' digits. Month 3 and day 7 therefore append 0307, and the whole string is parsed as a Long.
    ''' </summary>
    Public Shared Function GetDateToNumber(ByVal Date_To_Number As DateTime) As Long
        Dim strNumber As String = CStr(Year(Date_To_Number))
        If Val(Month(Date_To_Number)) < 10 Then
            strNumber = strNumber & "0" & CStr(Month(Date_To_Number))
        Else
            strNumber &= CStr(Month(Date_To_Number))
        End If
        If Date_To_Number.Day < 10 Then strNumber = strNumber & "0" & CStr(Date_To_Number.Day) Else strNumber &= CStr(Date_To_Number.Day)
        Return CLng(Val(strNumber))
    End Function
    ''' <summary>
    ''' Reverses Encrypt: it Base64-decodes the text, decrypts with the same key truncation and IV,
    ''' then decodes UTF-8. Any failure, such as bad Base64, a wrong key or bad padding, returns
    ''' String.Empty instead of throwing. Callers cannot tell that result from an empty plaintext.
    ''' </summary>
    Public Shared Function Decrypt(ByVal strText As String, ByVal sDecrKey As String) As String
        Dim byKey() As Byte = {}
        Dim IV() As Byte = {&H12, &H34, &H56, &H78, &H90, _
        &HAB, &HCD, &HEF}
        Dim inputByteArray(strText.Length) As Byte
        Try
            byKey = Encoding.UTF8.GetBytes(Left(sDecrKey, 8))
            Dim des As New DESCryptoServiceProvider()
            inputByteArray = Convert.FromBase64String(strText)
            Dim ms As New MemoryStream()
            Dim cs As New CryptoStream(ms, des.CreateDecryptor(byKey, IV), _
                    CryptoStreamMode.Write)
            cs.Write(inputByteArray, 0, inputByteArray.Length)
            cs.FlushFinalBlock()
            Dim utf8Encoding As System.Text.Encoding = System.Text.Encoding.UTF8
            Return utf8Encoding.GetString(ms.ToArray())
        Catch e As Exception
            Return String.Empty
        End Try
    End Function
    ''' <summary>
    ''' Works like Encrypt but with its own two-byte IV, so only Decrypt2 can read its output.
    ''' </summary>
    Public Shared Function Encrypt2(ByVal strText As String, ByVal strEncrKey As String) As String
        Dim byKey() As Byte = {}
        Dim IV() As Byte = {1, 2}
        Try
            byKey = Encoding.UTF8.GetBytes(Left(strEncrKey, 8))
            Dim des As New DESCryptoServiceProvider()
            Dim inputByteArray() As Byte = Encoding.UTF8.GetBytes(strText)
            Dim ms As New MemoryStream()
            Dim cs As New CryptoStream(ms, des.CreateEncryptor(byKey, IV), _
                CryptoStreamMode.Write)
            cs.Write(inputByteArray, 0, inputByteArray.Length)
            cs.FlushFinalBlock()
            Return Convert.ToBase64String(ms.ToArray())
        Catch e As Exception
            Throw
        End Try
    End Function
    ''' <summary>
    ''' Mirrors Decrypt using the IV of Encrypt2; failures likewise return String.Empty.
    ''' </summary>
    Public Shared Function Decrypt2(ByVal strText As String, ByVal sDecrKey As String) As String
        Dim byKey() As Byte = {}
        Dim IV() As Byte = {1, 2}
        Dim inputByteArray(strText.Length) As Byte
        Try
            byKey = Encoding.UTF8.GetBytes(Left(sDecrKey, 8))
            Dim des As New DESCryptoServiceProvider()
            inputByteArray = Convert.FromBase64String(strText)
            Dim ms As New MemoryStream()
            Dim cs As New CryptoStream(ms, des.CreateDecryptor(byKey, IV), _
                    CryptoStreamMode.Write)
            cs.Write(inputByteArray, 0, inputByteArray.Length)
            cs.FlushFinalBlock()
            Dim utf8Encoding As System.Text.Encoding = System.Text.Encoding.UTF8
            Return utf8Encoding.GetString(ms.ToArray())
        Catch e As Exception
            Return String.Empty
        End Try
    End Function

    Public Shared Function GetNumberToDate(ByVal Number_To_Date As Long) As DateTime
        ' Any exception is swallowed, and the function then ends without a Return, yielding the
        ' default Date value.
        Try
            ' Zero stands for today's date at midnight.
            If Number_To_Date = 0 Then
                Dim TodayDay, TodayMonth, TodayYear As Short
                TodayMonth = Now.Date.Date.Month
                TodayDay = Now.Date.Date.Day
                TodayYear = Now.Date.Date.Year
                Return New Date(TodayYear, TodayMonth, TodayDay)
            End If

            ' The Long is turned into text and split by position. The first four digits are the
            ' year, digits five and six the month, and the last two the day, so a value ending in
            ' 0307 gives month 3, day 7.
            Dim Month_, Day_, Year_ As Short
            Day_ = Val(Right(Number_To_Date, 2))
            Month_ = Val(Mid(Number_To_Date, 5, 2))
            Year_ = Val(Left(Number_To_Date, 4))
            Return New Date(Year_, Month_, Day_)
        Catch ex As Exception
        End Try
    End Function
End Class

Namespace Global.GlobalData
Module GlobalVariables
    ''' <summary>
    ''' A single untyped key/value table for the whole process; entries stay until removed or the
    ''' process ends.
    ''' </summary>
    Public Values As New Hashtable
End Module
End Namespace
