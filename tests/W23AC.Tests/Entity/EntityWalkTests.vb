' Checks how the two entity base classes expose their columns for SQL building. A walk starts with
' InitPos, reads a name, and repeats while MoveNext returns True; it must visit each column once
' and meet IsLastItem on the final one. The tests also pin the values DBNullConvert returns and
' check that SetMasterId puts a parent id into the child's own column.
Imports System.Collections.Generic
Imports W23ACEntity
Imports Xunit

Namespace Entity
    ''' <summary>
    ''' The rules the data layer rests on when it turns an entity into SQL: it walks the columns in
    ''' position order (InitPos, read, Loop While MoveNext), closes the column list at IsLastItem,
    ''' converts DBNull through DBNullConvert and hands a saved parent's id to its children.
    ''' </summary>
    Public Class EntityWalkTests

        ''' <summary>
        ''' The do-loop reads the first column before any MoveNext. lastAt gathers every name at
        ''' which IsLastItem was True, so a correct entity leaves exactly one entry, equal to the
        ''' last name walked.
        ''' </summary>
        Private Shared Function WalkNew(ByVal e As EntityBaseNew, ByRef lastAt As List(Of String)) As List(Of String)
            Dim names As New List(Of String)
            lastAt = New List(Of String)
            e.InitPos()
            Do
                names.Add(CStr(e.GetObjName))
                If e.IsLastItem Then lastAt.Add(CStr(e.GetObjName))
            Loop While e.MoveNext
            Return names
        End Function

        ''' <summary>
        ''' The same walk for Entity_BaseClass, kept as a separate helper because the parameter type
        ''' differs.
        ''' </summary>
        Private Shared Function WalkOld(ByVal e As Entity_BaseClass, ByRef lastAt As List(Of String)) As List(Of String)
            Dim names As New List(Of String)
            lastAt = New List(Of String)
            e.InitPos()
            Do
                names.Add(CStr(e.GetObjName))
                If e.IsLastItem Then lastAt.Add(CStr(e.GetObjName))
            Loop While e.MoveNext
            Return names
        End Function

        <Fact>
        Public Sub EntityBaseNew_WalksEveryColumnInPositionOrder_AndEndsOnTheLast()
            Dim lastAt As List(Of String) = Nothing
            Dim names = WalkNew(New ApplcantFolio, lastAt)
            ' ApplcantFolio walks 13 columns, with Id first and FlagN4 last, and only FlagN4
            ' reports IsLastItem.
            Assert.Equal(13, names.Count)
            Assert.Equal("Id", names(0))
            Assert.Equal("ApplicantMasterId", names(1))
            Assert.Equal("FlagN4", names(12))
            Assert.Equal(New String() {"FlagN4"}, lastAt.ToArray)
        End Sub

        <Fact>
        Public Sub EntityBaseNew_ColumnCountMatchesTheNamedColumns()
            ' A count larger than the named columns would walk past the last name and the insert
            ' would never close its column list.
            For Each e As EntityBaseNew In New EntityBaseNew() {New Dirpresent_Word, New ShareLedgerFolio, New TransofShare, New BMeetMas_Word}
                Dim lastAt As List(Of String) = Nothing
                Dim names = WalkNew(e, lastAt)
                ' For each of the four entities, no name may be Nothing, and IsLastItem must fire
                ' once, on the last name walked.
                Assert.DoesNotContain(Nothing, names)
                Assert.Single(lastAt)
                Assert.Equal(names(names.Count - 1), lastAt(0))
            Next
        End Sub

        <Fact>
        Public Sub Entity_BaseClass_WalksUntilNoColumnIsNamed()
            Dim lastAt As List(Of String) = Nothing
            Dim names = WalkOld(New AuditorComment, lastAt)
            ' AuditorComment walks its ten columns in this order and stops once MoveNext finds no
            ' further named column.
            Assert.Equal(New String() {"Id", "comments", "TagName", "FlagN1", "FlagN2", "FlagC1", "FlagC2", "Fyear", "DelFlag", "frmtype"}, names.ToArray)
            Assert.Equal(New String() {"frmtype"}, lastAt.ToArray)
        End Sub

        <Fact>
        Public Sub Entity_BaseClass_InitPosRestartsTheWalk()
            Dim e As New AuditorComment With {.comments = "note"}
            ' One MoveNext moves from Id to comments, whose value is the one set above. InitPos
            ' returns False here and puts the position back on Id.
            e.InitPos()
            e.MoveNext()
            Assert.Equal("comments", e.GetObjName)
            Assert.Equal("note", e.CurrObjVal)
            Assert.False(e.InitPos())
            Assert.Equal("Id", e.GetObjName)
        End Sub

        <Fact>
        Public Sub DBNullConvert_GivesTheDefaultOfTheKind()
            ' Worked cases: with "Company" or "location", a null gives 0 and 7 passes through.
            ' With "Corporate", a null gives "" and 5 gives "5", and lower-case "corporate"
            ' matches too. With "Person", even 5 gives "".
            Assert.Equal(0, EntityBaseNew.DBNullConvert(DBNull.Value, "Company"))
            Assert.Equal(0, EntityBaseNew.DBNullConvert(Nothing, "location"))
            Assert.Equal(7, EntityBaseNew.DBNullConvert(7, "Company"))
            Assert.Equal("", EntityBaseNew.DBNullConvert(DBNull.Value, "Corporate"))
            Assert.Equal("5", EntityBaseNew.DBNullConvert(5, "corporate"))
            Assert.Equal("", EntityBaseNew.DBNullConvert(5, "Person"))
        End Sub

        <Fact>
        Public Sub ParentChild_ChildrenTakeTheSavedParentsId()
            Dim pc As New EntityPChild
            pc.Parents = New BMeetMas_Word
            pc.Childs.Add(New Dirpresent_Word)
            pc.Childs.Add(New Dirpresent_Word)
            For Each c As EntityBaseNew In pc.Childs
                ' Each child gets 42 through SetMasterId, and the test expects it both as
                ' MeetmasterId and as the value read at position 12 of the walk.
                c.SetMasterId(42)
            Next
            For Each c As Dirpresent_Word In pc.Childs
                Assert.Equal(42L, c.MeetmasterId)
                c.Position = 12
                Assert.Equal("MeetmasterId", c.GetObjName)
                Assert.Equal(42L, CLng(c.CurrObjVal))
            Next
        End Sub

    End Class
End Namespace
