' Stand-in for the Scripting Runtime's FileSystemObject and TextStream (scrrun.dll, COM), which is
' not here. Only the members the code calls are present; they do the real file work through
' System.IO.
Imports System.IO
Imports System.Text

Namespace Scripting
    Public Enum IOMode
        ForReading = 1
    End Enum

    Public Enum Tristate
        TristateTrue = -1
        TristateFalse = 0
    End Enum

    Public Class FileSystemObject
        Public Function FileExists(ByVal FileSpec As String) As Boolean
            Return File.Exists(FileSpec)
        End Function

        Public Sub DeleteFile(ByVal FileSpec As String, Optional ByVal Force As Boolean = False)
            If Force AndAlso File.Exists(FileSpec) Then
                File.SetAttributes(FileSpec, FileAttributes.Normal)
            End If
            File.Delete(FileSpec)
        End Sub

        Public Sub CopyFile(ByVal Source As String, ByVal Destination As String, Optional ByVal OverWriteFiles As Boolean = True)
            File.Copy(Source, Destination, OverWriteFiles)
        End Sub

        ' Unicode True writes UTF-16 (with its byte order mark), False writes ANSI text.
        Public Function CreateTextFile(ByVal FileName As String, Optional ByVal Overwrite As Boolean = True, Optional ByVal Unicode As Boolean = False) As TextStream
            If Not Overwrite AndAlso File.Exists(FileName) Then
                Throw New IOException("File already exists: " & FileName)
            End If
            Dim enc As Encoding = If(Unicode, Encoding.Unicode, Encoding.Default)
            Return New TextStream(New StreamWriter(New FileStream(FileName, FileMode.Create, FileAccess.Write, FileShare.Read), enc))
        End Function

        ' Only reading is called (IOMode.ForReading); the file is opened so that others may still read it.
        Public Function OpenTextFile(ByVal FileName As String, Optional ByVal IOMode As IOMode = IOMode.ForReading, Optional ByVal Create As Boolean = False, Optional ByVal Format As Tristate = Tristate.TristateFalse) As TextStream
            Dim enc As Encoding = If(Format = Tristate.TristateTrue, Encoding.Unicode, Encoding.Default)
            Dim mode As FileMode = If(Create, FileMode.OpenOrCreate, FileMode.Open)
            Return New TextStream(New StreamReader(New FileStream(FileName, mode, FileAccess.Read, FileShare.ReadWrite Or FileShare.Delete), enc))
        End Function
    End Class

    Public Class TextStream
        Private ReadOnly _reader As TextReader
        Private ReadOnly _writer As TextWriter

        Friend Sub New(ByVal reader As TextReader)
            _reader = reader
        End Sub

        Friend Sub New(ByVal writer As TextWriter)
            _writer = writer
        End Sub

        ' Lines end with CR LF, as the Scripting Runtime writes them.
        Public Sub WriteLine(Optional ByVal Text As String = "")
            _writer.Write(Text & vbCrLf)
        End Sub

        Public Sub Close()
            If _writer IsNot Nothing Then _writer.Close()
            If _reader IsNot Nothing Then _reader.Close()
        End Sub
    End Class
End Namespace
