''' <summary>
''' Holds one sentence prepared for a word replacement. It keeps the sentence's start and end
''' positions, the old and new text, the sentence split into words and the position where the
''' replacement word goes. SplitWord fills WordList from Sentance, and SetNewReplacePos works out
''' the replacement span from EndPos and OldSenttoRep. Clone and CreateDeepCopy both duplicate an
''' instance, but only CreateDeepCopy gives the copy its own WordList array.
''' </summary>
<Serializable()>
Public Class clsWord
    Implements ICloneable

    ''' <summary>
    ''' The constructor sets the strings to empty values rather than Nothing so that String.Copy in
    ''' Clone and Trim in SetNewReplacePos can run on a new object, and WordList stays Nothing until
    ''' SplitWord fills it.
    ''' </summary>
    Public Sub New()
        StartPos = 0
        EndPos = 0
        Sentance = ""
        OldSenttoRep = ""
        NewSenttoRep = ""
        WordList = Nothing
        NewWordStartPos = 0
        NewWordEndPos = 0
    End Sub

    Private _StartPos As Integer
    Public Property StartPos() As Integer
        Get
            Return _StartPos
        End Get
        Set(ByVal Value As Integer)
            _StartPos = Value
        End Set
    End Property

    Private _EndPos As Integer
    Public Property EndPos() As Integer
        Get
            Return _EndPos
        End Get
        Set(ByVal Value As Integer)
            _EndPos = Value
        End Set
    End Property

    Private _Sentance As String
    Public Property Sentance() As String
        Get
            Return _Sentance
        End Get
        Set(ByVal Value As String)
            _Sentance = Value
        End Set
    End Property

    Private _OldSenttoRep As String
    Public Property OldSenttoRep() As String
        Get
            Return _OldSenttoRep
        End Get
        Set(ByVal Value As String)
            _OldSenttoRep = Value
        End Set
    End Property

    Private _NewSenttoRep As String
    Public Property NewSenttoRep() As String
        Get
            Return _NewSenttoRep
        End Get
        Set(ByVal Value As String)
            _NewSenttoRep = Value
        End Set
    End Property

    Private _WordList As String()
    Public Property WordList() As String()
        Get
            Return _WordList
        End Get
        Set(ByVal Value As String())
            _WordList = Value
        End Set
    End Property

    Private _NewWordStartPos As Integer
    Public Property NewWordStartPos() As Integer
        Get
            Return _NewWordStartPos
        End Get
        Set(ByVal Value As Integer)
            _NewWordStartPos = Value
        End Set
    End Property

    Private _NewWordEndPos As Integer
    Public Property NewWordEndPos() As Integer
        Get
            Return _NewWordEndPos
        End Get
        Set(ByVal Value As Integer)
            _NewWordEndPos = Value
        End Set
    End Property


    Public Sub SplitWord()

        ' If the sentence has five characters or fewer, WordList keeps whatever value it had
        ' before.
        If Sentance.Length > 5 Then
            Try
                ' The sentence is split only on spaces and empty entries are dropped, so "a  b"
                ' gives two words, while tabs and line breaks stay inside the words.
                WordList = Sentance.Split({Chr(32)}, StringSplitOptions.RemoveEmptyEntries)
            Catch ex As Exception

            End Try
        End If
    End Sub

    Public Sub SetNewReplacePos()
        ' The trimmed old text ends one position before EndPos. For example, with EndPos 20 and
        ' OldSenttoRep " cat ", the trimmed length is 3, so the start is 20-3-1=16 and the end is
        ' 16+3=19.
        NewWordStartPos = EndPos - OldSenttoRep.Trim.Length - 1
        NewWordEndPos = NewWordStartPos + OldSenttoRep.Trim.Length
    End Sub

    Public Function Clone() As Object Implements ICloneable.Clone
        Dim newObj As New clsWord
        newObj.StartPos = Me.StartPos
        newObj.EndPos = Me.EndPos
        ' String.Copy creates new string instances, and it throws if any of these three strings is
        ' Nothing.
        newObj.Sentance = String.Copy(Me.Sentance)
        newObj.OldSenttoRep = String.Copy(Me.OldSenttoRep)
        newObj.NewSenttoRep = String.Copy(Me.NewSenttoRep)
        If Not Me.WordList Is Nothing Then
            ' The array reference is shared, so changing one element through either object also
            ' changes it in the other.
            newObj.WordList = Me.WordList
        Else
            newObj.WordList = Nothing
        End If
        newObj.NewWordStartPos = Me.NewWordStartPos
        newObj.NewWordEndPos = Me.NewWordEndPos
        Return newObj
    End Function

    ''' <summary>
    ''' This copies the object passed in, not Me, and it returns Nothing when the input is Nothing.
    ''' </summary>
    Public Function CreateDeepCopy(ByVal inputcls As clsWord) As clsWord
        If inputcls Is Nothing Then Return Nothing

        ' Copy each member into a new object.
        Dim newObj As New clsWord
        newObj.StartPos = inputcls.StartPos
        newObj.EndPos = inputcls.EndPos
        newObj.Sentance = inputcls.Sentance
        newObj.OldSenttoRep = inputcls.OldSenttoRep
        newObj.NewSenttoRep = inputcls.NewSenttoRep
        If Not inputcls.WordList Is Nothing Then
            ' Array.Clone creates a separate array, and because strings can't be changed, this
            ' fully separates the two word lists.
            newObj.WordList = CType(inputcls.WordList.Clone(), String())
        Else
            newObj.WordList = Nothing
        End If
        newObj.NewWordStartPos = inputcls.NewWordStartPos
        newObj.NewWordEndPos = inputcls.NewWordEndPos

        Return newObj
    End Function

End Class
