Imports NORROTIA
Namespace Global.A
    ''' <summary>
    ''' Tuple Class for Additional Directors and Additional Secretaries in Form A
    ''' </summary>
    ''' <typeparam name="A">Name</typeparam>
    ''' <typeparam name="T1">Middle Name</typeparam>
    ''' <typeparam name="T2">Last Name</typeparam>
    ''' <typeparam name="T3">DIN</typeparam>
    ''' <typeparam name="T4">Designation</typeparam>
    ''' <typeparam name="T5">Id</typeparam>
    <DebuggerDisplay("FName={FName}, MName={MName}, LName={LName}, DIN={DIN}, ...")>
    Friend NotInheritable Class Tuple(Of A, T1, T2, T3, T4, T5)
        Implements IEquatable(Of Tuple(Of A, T1, T2, T3, T4, T5))

        ''' <summary>
        ''' All six fields are ReadOnly and are set only in the constructor, so an instance never
        ''' changes after it is built. Its hash code therefore stays stable for as long as it sits
        ''' in a dictionary or hash set.
        ''' </summary>
        Private ReadOnly _fname As A
        Private ReadOnly _mname As T1
        Private ReadOnly _lname As T2
        Private ReadOnly _din As T3
        Private ReadOnly _designation As T4
        Private ReadOnly _id As T5

        ''' <summary>
        ''' Stores the six values exactly as passed, with no checks. Any of them may be Nothing, and
        ''' Equals, GetHashCode and ToString each treat Nothing as a value in its own right rather
        ''' than as an error.
        ''' </summary>
        Public Sub New(ByVal fname As A, ByVal mname As T1, ByVal lname As T2, ByVal din As T3, ByVal designation As T4, ByVal id As T5)
            Me._fname = fname
            Me._mname = mname
            Me._lname = lname
            Me._din = din
            Me._designation = designation
            Me._id = id
        End Sub

        ''' <summary>
        ''' TryCast yields Nothing when obj is Nothing or is any other type, including a Tuple with
        ''' different type arguments, so the typed overload below then returns False instead of
        ''' throwing.
        ''' </summary>
        Public Overrides Function Equals(ByVal obj As Object) As Boolean
            Return Equals(TryCast(obj, Tuple(Of A, T1, T2, T3, T4, T5)))
        End Function

        ''' <summary>
        ''' Compares the fields in declaration order and returns False at the first difference. True
        ''' is reached only after all six fields have matched, so the cost is lowest when first
        ''' names differ.
        ''' </summary>
        Public Overloads Function Equals(ByVal other As Tuple(Of A, T1, T2, T3, T4, T5)) As Boolean Implements IEquatable(Of Tuple(Of A, T1, T2, T3, T4, T5)).Equals
            Dim Result = True
            ' A Nothing argument is never equal, so x.Equals(Nothing) is False even when every
            ' field of x is itself Nothing.
            If other Is Nothing Then Return False
            Dim t As Tuple(Of A, T1, T2, T3, T4, T5) = other

            ' Two Nothing values count as equal, while Nothing on only one side is a mismatch.
            ' After this block the Equals call below runs only when both sides hold a value, so it
            ' is never made on a Nothing receiver. For a value-type argument the Is Nothing tests
            ' are always False and control goes straight to Equals.
            If Me._fname Is Nothing Then
                If t._fname IsNot Nothing Then Return False
            ElseIf t._fname Is Nothing Then
                Return False
            End If
            If Me._fname IsNot Nothing AndAlso t._fname IsNot Nothing Then
                ' Uses the field type's own Equals. Strings therefore compare by content and
                ' case-sensitively, while a reference type that does not override Equals compares
                ' by identity.
                If Not Me._fname.Equals(t._fname) Then Return False
            End If

            If Me._mname Is Nothing Then
                If t._mname IsNot Nothing Then Return False
            ElseIf t._mname Is Nothing Then
                Return False
            End If
            If Me._mname IsNot Nothing AndAlso t._mname IsNot Nothing Then
                If Not Me._mname.Equals(t._mname) Then Return False
            End If


            If Me._lname Is Nothing Then
                If t._lname IsNot Nothing Then Return False
            ElseIf t._lname Is Nothing Then
                Return False
            End If
            If Me._lname IsNot Nothing AndAlso t._lname IsNot Nothing Then
                If Not Me._lname.Equals(t._lname) Then Return False
            End If

            If Me._din Is Nothing Then
                If t._din IsNot Nothing Then Return False
            ElseIf t._din Is Nothing Then
                Return False
            End If
            If Me._din IsNot Nothing AndAlso t._din IsNot Nothing Then
                If Not Me._din.Equals(t._din) Then Return False
            End If
            If Me._designation Is Nothing Then
                If t._designation IsNot Nothing Then Return False
            ElseIf t._designation Is Nothing Then
                Return False
            End If
            ' Same rule as the other fields, written as one condition. AndAlso short-circuits, so
            ' the designation's Equals is called only when both designations are non-Nothing.
            If Me._designation IsNot Nothing AndAlso t._designation IsNot Nothing AndAlso Not Me._designation.Equals(t._designation) Then
                Return False
            End If

            If Me._id Is Nothing Then
                If t._id IsNot Nothing Then Return False
            ElseIf t._id Is Nothing Then
                Return False
            End If
            If Me._id IsNot Nothing AndAlso t._id IsNot Nothing Then
                If Not Me._id.Equals(t._id) Then Return False
            End If

            ' Result is set to True and never changed, so reaching this line means every one of
            ' the six fields matched.
            Return Result

        End Function

        ''' <summary>
        ''' Builds the hash by starting at 17 and, for each field in order, multiplying by 23 and
        ''' then adding that field's hash. A Nothing field adds 0. Fields that are equal under
        ''' Equals give equal hashes, and both methods treat Nothing alike, so tuples that are equal
        ''' always get the same hash code, as dictionaries and hash sets require.
        ''' </summary>
        Public Overrides Function GetHashCode() As Integer
            Dim Result As Long = 17
            ' Multiplying before each addition weights every field by its position. Swapping the
            ' first and middle names therefore generally changes the hash, even though the same
            ' two values are present.
            Result = Result * 23
            If Me._fname IsNot Nothing Then
                Result += Me._fname.GetHashCode()
            End If
            Result = Result * 23
            If Me._mname IsNot Nothing Then
                Result += Me._mname.GetHashCode()
            End If
            Result = Result * 23
            If Me._lname IsNot Nothing Then
                Result += Me._lname.GetHashCode()
            End If
            Result = Result * 23
            If Me._din IsNot Nothing Then
                Result += Me._din.GetHashCode()
            End If
            Result = Result * 23
            If Me._designation IsNot Nothing Then
                Result += Me._designation.GetHashCode()
            End If
            Result = Result * 23
            If Me._id IsNot Nothing Then
                Result += Me._id.GetHashCode()
            End If

            Return CInt(((Result + 2147483648L) And &HFFFFFFFFL) - 2147483648L)


        End Function


        ''' <summary>
        ''' Produces one brace-wrapped, comma-separated list of Label=value pairs in field order,
        ''' for example {FName=X,MName=,LName=Y,DIN=1,Designation=D,Id=5}. AppendFormat writes a
        ''' Nothing value as empty text, so a missing middle name shows as MName= with nothing after
        ''' it.
        ''' </summary>
        Public Overrides Function ToString() As String
            Dim sb As New System.Text.StringBuilder()
            sb.Append("{")
            sb.AppendFormat("{0}={1},", "FName", Me._fname)
            sb.AppendFormat("{0}={1},", "MName", Me._mname)
            sb.AppendFormat("{0}={1},", "LName", Me._lname)
            sb.AppendFormat("{0}={1},", "DIN", Me._din)
            sb.AppendFormat("{0}={1},", "Designation", Me._designation)
            ' The last pair is written without a trailing comma, so the closing brace follows the
            ' Id value directly.
            sb.AppendFormat("{0}={1}", "Id", Me._id)
            sb.Append("}")
            Return sb.ToString()
        End Function


        ''' <summary>
        ''' Name
        ''' </summary>
        Public ReadOnly Property FName() As A
            Get
                ' The accessors return the constructor values unchanged and none has a setter, so
                ' different details require building a new tuple.
                Return Me._fname
            End Get
        End Property
        ''' <summary>
        '''Middle Name
        ''' </summary>
        Public ReadOnly Property MName() As T1
            Get
                Return Me._mname
            End Get
        End Property
        ''' <summary>
        ''' Last Name
        ''' </summary>
        Public ReadOnly Property LName() As T2
            Get
                Return Me._lname
            End Get
        End Property
        ''' <summary>
        ''' DIN
        ''' </summary>
        Public ReadOnly Property DIN() As T3
            Get
                Return Me._din
            End Get
        End Property
        ''' <summary>
        ''' Designation
        ''' </summary>
        Public ReadOnly Property Designation() As T4
            Get
                Return Me._designation
            End Get
        End Property
        ''' <summary>
        ''' Id
        ''' </summary>
        Public ReadOnly Property Id() As T5
            Get
                Return Me._id
            End Get
        End Property

    End Class


    ''' <summary>
    '''  Tuple Class for Additional Directors and Additional Secretaries in Form A
    ''' </summary>
    ''' <typeparam name="A">Name</typeparam>
    ''' <typeparam name="T1">Middle Name</typeparam>
    ''' <typeparam name="T2">Last Name</typeparam>
    ''' <typeparam name="T3">DIN</typeparam>
    ''' <typeparam name="T4">PAN</typeparam>
    ''' <typeparam name="T5">Designation</typeparam>
    ''' <typeparam name="T6">Id</typeparam>
    <DebuggerDisplay("FName={FName}, MName={MName}, LName={LName}, DIN={DIN}, ...")>
    Friend NotInheritable Class Tuple(Of A, T1, T2, T3, T4, T5, T6)
        Implements IEquatable(Of Tuple(Of A, T1, T2, T3, T4, T5, T6))

        ''' <summary>
        ''' Same layout as the six-field tuple, with a PAN slot inserted between DIN and
        ''' designation. Every field is fixed once the constructor has run.
        ''' </summary>
        Private ReadOnly _fname As A
        Private ReadOnly _mname As T1
        Private ReadOnly _lname As T2
        Private ReadOnly _din As T3
        Private ReadOnly _pan As T4
        Private ReadOnly _designation As T5
        Private ReadOnly _id As T6

        ''' <summary>
        ''' Arguments must arrive in field order, with pan fifth. Passing DIN and PAN in swapped
        ''' places builds a tuple that neither equals nor hashes like one built the other way round.
        ''' </summary>
        Public Sub New(ByVal fname As A, ByVal mname As T1, ByVal lname As T2, ByVal din As T3, ByVal pan As T4, ByVal designation As T5, ByVal id As T6)
            Me._fname = fname
            Me._mname = mname
            Me._lname = lname
            Me._din = din
            Me._pan = pan
            Me._designation = designation
            Me._id = id
        End Sub

        ''' <summary>
        ''' Checks the seven fields in the order fname, mname, lname, din, pan, designation, id and
        ''' stops at the first mismatch. A Nothing argument is always unequal.
        ''' </summary>
        Public Overloads Function Equals(ByVal other As Tuple(Of A, T1, T2, T3, T4, T5, T6)) As Boolean Implements IEquatable(Of Tuple(Of A, T1, T2, T3, T4, T5, T6)).Equals
            Dim Result = True
            If other Is Nothing Then Return False
            Dim t As Tuple(Of A, T1, T2, T3, T4, T5, T6) = other

            If Me._fname Is Nothing Then
                If t._fname IsNot Nothing Then Return False
            ElseIf t._fname Is Nothing Then
                Return False
            End If
            ' Single-line form of the value check. Because AndAlso short-circuits, fname.Equals
            ' runs only when both first names are set, and the block above has already rejected a
            ' Nothing on one side only.
            If Me._fname IsNot Nothing AndAlso t._fname IsNot Nothing AndAlso Not Me._fname.Equals(t._fname) Then Return False

            If Me._mname Is Nothing Then
                If t._mname IsNot Nothing Then Return False
            ElseIf t._mname Is Nothing Then
                Return False
            End If
            If Me._mname IsNot Nothing AndAlso t._mname IsNot Nothing Then
                If Not Me._mname.Equals(t._mname) Then Return False
            End If


            If Me._lname Is Nothing Then
                If t._lname IsNot Nothing Then Return False
            ElseIf t._lname Is Nothing Then
                Return False
            End If
            If Me._lname IsNot Nothing AndAlso t._lname IsNot Nothing Then
                If Not Me._lname.Equals(t._lname) Then Return False
            End If

            If Me._din Is Nothing Then
                If t._din IsNot Nothing Then Return False
            ElseIf t._din Is Nothing Then
                Return False
            End If
            If Me._din IsNot Nothing AndAlso t._din IsNot Nothing Then
                If Not Me._din.Equals(t._din) Then Return False
            End If

            ' PAN takes part in equality, so two entries that agree on every other field but
            ' differ in PAN count as distinct, for example in a Distinct query or a hash set.
            If Me._pan Is Nothing Then
                If t._pan IsNot Nothing Then Return False
            ElseIf t._pan Is Nothing Then
                Return False
            End If
            If Me._pan IsNot Nothing AndAlso t._pan IsNot Nothing Then
                If Not Me._pan.Equals(t._pan) Then Return False
            End If

            If Me._designation Is Nothing Then
                If t._designation IsNot Nothing Then Return False
            ElseIf t._designation Is Nothing Then
                Return False
            End If
            If Me._designation IsNot Nothing AndAlso t._designation IsNot Nothing AndAlso Not Me._designation.Equals(t._designation) Then
                Return False
            End If

            If Me._id Is Nothing Then
                If t._id IsNot Nothing Then Return False
            ElseIf t._id Is Nothing Then
                Return False
            End If
            If Me._id IsNot Nothing AndAlso t._id IsNot Nothing Then
                If Not Me._id.Equals(t._id) Then Return False
            End If

            Return Result

        End Function


        ''' <summary>
        ''' Routes Object comparisons to the typed overload. Anything that is not this exact
        ''' seven-argument tuple type becomes Nothing through TryCast and compares unequal.
        ''' </summary>
        Public Overrides Function Equals(ByVal obj As Object) As Boolean
            Return Equals(TryCast(obj, Tuple(Of A, T1, T2, T3, T4, T5, T6)))
        End Function

        ''' <summary>
        ''' Uses the same 17-then-23 scheme across seven fields. For example, if the first name's
        ''' hash is h, Result after the first field is 17 × 23 + h = 391 + h, and each later field
        ''' multiplies by 23 before adding its own hash.
        ''' </summary>
        Public Overrides Function GetHashCode() As Integer
            Dim Result As Long = 17
            Result = Result * 23
            If Me._fname IsNot Nothing Then
                Result += Me._fname.GetHashCode()
            End If
            Result = Result * 23
            If Me._mname IsNot Nothing Then
                Result += Me._mname.GetHashCode()
            End If
            Result = Result * 23
            If Me._lname IsNot Nothing Then
                Result += Me._lname.GetHashCode()
            End If
            Result = Result * 23
            If Me._din IsNot Nothing Then
                Result += Me._din.GetHashCode()
            End If
            Result = Result * 23
            ' PAN is hashed in the fifth position, matching where it is checked in Equals, so
            ' tuples that are equal including PAN always share a hash.
            If Me._pan IsNot Nothing Then
                Result += Me._pan.GetHashCode()
            End If
            Result = Result * 23
            If Me._designation IsNot Nothing Then
                Result += Me._designation.GetHashCode()
            End If
            Result = Result * 23
            If Me._id IsNot Nothing Then
                Result += Me._id.GetHashCode()
            End If

            Return CInt(((Result + 2147483648L) And &HFFFFFFFFL) - 2147483648L)

        End Function

        ''' <summary>
        ''' Writes the seven pairs in field order as
        ''' {FName=...,MName=...,LName=...,DIN=...,PAN=...,Designation=...,Id=...}. Each Append call
        ''' adds to the same builder, so the text appears in exactly the order written.
        ''' </summary>
        Public Overrides Function ToString() As String
            Dim sb As New System.Text.StringBuilder()
            Dim SB1 As System.Text.StringBuilder = sb.Append("{")
            Dim SB2 As System.Text.StringBuilder = sb.AppendFormat("{0}={1},", "FName", Me._fname)
            Dim SB3 As System.Text.StringBuilder = sb.AppendFormat("{0}={1},", "MName", Me._mname)
            Dim SB4 As System.Text.StringBuilder = sb.AppendFormat("{0}={1},", "LName", Me._lname)
            Dim SB5 As System.Text.StringBuilder = sb.AppendFormat("{0}={1},", "DIN", Me._din)
            ' PAN is printed between DIN and Designation, following the constructor's argument
            ' order rather than alphabetical order.
            Dim SB6 As System.Text.StringBuilder = sb.AppendFormat("{0}={1},", "PAN", Me._pan)
            Dim SB7 As System.Text.StringBuilder = sb.AppendFormat("{0}={1},", "Designation", Me._designation)
            Dim SB8 As System.Text.StringBuilder = sb.AppendFormat("{0}={1}", "Id", Me._id)
            Dim SB9 As System.Text.StringBuilder = sb.Append("}")
            Return sb.ToString()
        End Function


        ''' <summary>
        ''' Name
        ''' </summary>
        Public ReadOnly Property FName() As A
            Get
                Return Me._fname
            End Get
        End Property
        ''' <summary>
        ''' MiddleName
        ''' </summary>
        Public ReadOnly Property MName() As T1
            Get
                Return Me._mname
            End Get
        End Property
        ''' <summary>
        ''' LastName
        ''' </summary>
        Public ReadOnly Property LName() As T2
            Get
                Return Me._lname
            End Get
        End Property
        ''' <summary>
        ''' DIN
        ''' </summary>
        Public ReadOnly Property DIN() As T3
            Get
                Return Me._din
            End Get
        End Property
        ''' <summary>
        ''' PAN
        ''' </summary>
        Public ReadOnly Property PAN() As T4
            Get
                ' Returns the PAN slot, which is the fifth constructor argument and typed as T4.
                Return Me._pan
            End Get
        End Property
        ''' <summary>
        ''' Designation
        ''' </summary>
        Public ReadOnly Property Designation() As T5
            Get
                Return Me._designation
            End Get
        End Property
        ''' <summary>
        ''' Id
        ''' </summary>
        Public ReadOnly Property Id() As T6
            Get
                Return Me._id
            End Get
        End Property

    End Class


    ''' <summary>
    ''' Tuple Class for Additional Directors and Additional Secretaries in MGT 7
    ''' </summary>
    ''' <typeparam name="A">Name</typeparam>
    ''' <typeparam name="T1">Id</typeparam>
    ''' <typeparam name="T2">Isfirstmeeting</typeparam>
    <System.Diagnostics.DebuggerDisplay("Name={Name}, Id={Id}, Isfirstmeeting={Isfirstmeeting}")>
    Friend NotInheritable Class Tuple(Of A, T1, T2)
        Implements IEquatable(Of Tuple(Of A, T1, T2))

        ''' <summary>
        ''' The name, id and first-meeting value are fixed at construction. The name is kept in a
        ''' field called ename, while the property that returns it is called Name.
        ''' </summary>
        Private ReadOnly ename As A
        Private ReadOnly _id As T1
        Private ReadOnly _isfirstmeeting As T2


        ''' <summary>
        ''' The parameter ename shares the field's name, so Me. is what makes the assignment write
        ''' the field. Without it the parameter would be assigned to itself and the field would stay
        ''' at its default.
        ''' </summary>
        Public Sub New(ByVal ename As A, ByVal id As T1, ByVal isfirstmeeting As T2)


            Me.ename = ename
            Me._id = id
            Me._isfirstmeeting = isfirstmeeting

        End Sub


        ''' <summary>
        ''' Equal only when name, id and the first-meeting value all match under the same Nothing
        ''' rule as the larger tuples. The name is checked first, so a name mismatch returns before
        ''' id is looked at.
        ''' </summary>
        Public Overloads Function Equals(ByVal other As Tuple(Of A, T1, T2)) As Boolean Implements IEquatable(Of Tuple(Of A, T1, T2)).Equals
            Dim Result = True
            If other Is Nothing Then Return False

            Dim t As Tuple(Of A, T1, T2) = other

            If Me.ename Is Nothing Then
                If t.ename IsNot Nothing Then Return False
            ElseIf t.ename Is Nothing Then
                Return False
            End If
            If Me.ename IsNot Nothing AndAlso t.ename IsNot Nothing Then
                If Not Me.ename.Equals(t.ename) Then Return False
            End If


            If Me._id Is Nothing Then
                If t._id IsNot Nothing Then Return False
            ElseIf t._id Is Nothing Then
                Return False
            End If
            If Me._id IsNot Nothing AndAlso t._id IsNot Nothing Then
                If Not Me._id.Equals(t._id) Then Return False
            End If


            ' The first-meeting value is compared with its own type's Equals. For a Boolean type
            ' argument this is a plain True or False match, so the same person with differing
            ' flags gives two unequal tuples.
            If Me._isfirstmeeting Is Nothing Then
                If t._isfirstmeeting IsNot Nothing Then Return False
            ElseIf t._isfirstmeeting Is Nothing Then
                Return False
            End If
            If Me._isfirstmeeting IsNot Nothing AndAlso t._isfirstmeeting IsNot Nothing Then
                If Not Me._isfirstmeeting.Equals(t._isfirstmeeting) Then Return False
            End If

            Return Result

        End Function


        ''' <summary>
        ''' Object overload that defers to the typed comparison after TryCast. It is used by code
        ''' that only sees Object, such as non-generic collections.
        ''' </summary>
        Public Overrides Function Equals(ByVal obj As Object) As Boolean
            Return Equals(TryCast(obj, Tuple(Of A, T1, T2)))
        End Function

        ''' <summary>
        ''' For example, with all three fields Nothing the hash is 17 × 23 × 23 × 23 = 206839. A
        ''' name with hash h and the other two fields Nothing gives (391 + h) × 23 × 23.
        ''' </summary>
        Public Overrides Function GetHashCode() As Integer
            Dim Result As Long = 17
            Result = Result * 23
            If Me.ename IsNot Nothing Then
                Result += Me.ename.GetHashCode()
            End If
            Result = Result * 23
            If Me._id IsNot Nothing Then
                Result += Me._id.GetHashCode()
            End If



            Result = Result * 23
            If Me._isfirstmeeting IsNot Nothing Then
                Result += Me._isfirstmeeting.GetHashCode()
            End If

            Return CInt(((Result + 2147483648L) And &HFFFFFFFFL) - 2147483648L)


        End Function


        ''' <summary>
        ''' Prints {Name=...,Id=...,Isfirstmeeting=...}. A Boolean flag appears as True or False
        ''' through its ToString, and a Nothing flag appears as empty text.
        ''' </summary>
        Public Overrides Function ToString() As String
            Dim sb As New System.Text.StringBuilder()
            Dim SB1 As System.Text.StringBuilder = sb.Append("{")
            Dim SB2 As System.Text.StringBuilder = sb.AppendFormat("{0}={1},", "Name", Me.ename)
            Dim SB3 As System.Text.StringBuilder = sb.AppendFormat("{0}={1},", "Id", Me._id)
            Dim SB5 As System.Text.StringBuilder = sb.AppendFormat("{0}={1}", "Isfirstmeeting", Me._isfirstmeeting)
            Dim SB6 As System.Text.StringBuilder = sb.Append("}")
            Return sb.ToString()
        End Function


        ''' <summary>
        ''' Name
        ''' </summary>
        Public ReadOnly Property Name() As A
            Get
                Return Me.ename
            End Get
        End Property
        ''' <summary>
        ''' Id
        ''' </summary>
        Public ReadOnly Property Id() As T1
            Get
                Return Me._id
            End Get
        End Property

        ''' <summary>
        ''' First Meeting of the company
        ''' </summary>
        Public ReadOnly Property Isfirstmeeting() As T2
            Get
                Return Me._isfirstmeeting
            End Get
        End Property

    End Class



    ''' <summary>
    ''' Tuple Class for Additional Directors and Additional Secretaries in MGT 7
    ''' </summary>
    ''' <typeparam name="A">Name</typeparam>
    ''' <typeparam name="T1">Id</typeparam>
    ''' <typeparam name="T2">Isfirstmeeting</typeparam>
    ''' <typeparam name="T3">Attend</typeparam>
    ''' <typeparam name="T4">Isnotentitled</typeparam>
    <System.Diagnostics.DebuggerDisplay("Name={Name}, Id={Id}, Isfirstmeeting={Isfirstmeeting}, Attend={Attend}, ...")>
    Friend NotInheritable Class Tuple(Of A, T1, T2, T3, T4)
        Implements IEquatable(Of Tuple(Of A, T1, T2, T3, T4))

        ''' <summary>
        ''' Extends the name, id and first-meeting tuple with an attendance value and an
        ''' Isnotentitled value. All five fields are fixed once the object is built.
        ''' </summary>
        Private ReadOnly ename As A
        Private ReadOnly _id As T1
        Private ReadOnly _isfirstmeeting As T2
        Private ReadOnly _attend As T3
        Private ReadOnly _isnotentitled As T4

        ''' <summary>
        ''' Takes its values in field order, with attend fourth and isnotentitled fifth. As in the
        ''' three-field version, Me. separates the ename field from the parameter of the same name.
        ''' </summary>
        Public Sub New(ByVal ename As A, ByVal id As T1, ByVal isfirstmeeting As T2, ByVal attend As T3, ByVal isnotentitled As T4)


            Me.ename = ename
            Me._id = id
            Me._isfirstmeeting = isfirstmeeting
            Me._attend = attend
            Me._isnotentitled = isnotentitled
        End Sub


        ''' <summary>
        ''' Walks name, id, first-meeting, attendance and isnotentitled in that order. It returns
        ''' False at the first field that differs or that is Nothing on one side only.
        ''' </summary>
        Public Overloads Function Equals(ByVal other As Tuple(Of A, T1, T2, T3, T4)) As Boolean Implements IEquatable(Of Tuple(Of A, T1, T2, T3, T4)).Equals
            Dim Result = True
            If other Is Nothing Then Return False

            Dim t As Tuple(Of A, T1, T2, T3, T4) = other

            If Me.ename Is Nothing Then
                If t.ename IsNot Nothing Then Return False
            ElseIf t.ename Is Nothing Then
                Return False
            End If
            If Me.ename IsNot Nothing AndAlso t.ename IsNot Nothing Then
                If Not Me.ename.Equals(t.ename) Then Return False
            End If


            If Me._id Is Nothing Then
                If t._id IsNot Nothing Then Return False
            ElseIf t._id Is Nothing Then
                Return False
            End If
            If Me._id IsNot Nothing AndAlso t._id IsNot Nothing Then
                If Not Me._id.Equals(t._id) Then Return False
            End If


            If Me._isfirstmeeting Is Nothing Then
                If t._isfirstmeeting IsNot Nothing Then Return False
            ElseIf t._isfirstmeeting Is Nothing Then
                Return False
            End If
            If Me._isfirstmeeting IsNot Nothing AndAlso t._isfirstmeeting IsNot Nothing Then
                If Not Me._isfirstmeeting.Equals(t._isfirstmeeting) Then Return False
            End If

            ' Attendance is part of equality here, so the same person recorded once as attending
            ' and once as absent yields two unequal tuples.
            If Me._attend Is Nothing Then
                If t._attend IsNot Nothing Then Return False
            ElseIf t._attend Is Nothing Then
                Return False
            End If

            If Me._attend IsNot Nothing AndAlso t._attend IsNot Nothing Then
                If Not Me._attend.Equals(t._attend) Then Return False
            End If
            ' The isnotentitled value is the last field checked, so reaching the Return below
            ' means all five fields matched.
            If Me._isnotentitled Is Nothing Then
                If t._isnotentitled IsNot Nothing Then Return False
            ElseIf t._isnotentitled Is Nothing Then
                Return False
            End If
            If Me._isnotentitled IsNot Nothing AndAlso t._isnotentitled IsNot Nothing Then
                If Not Me._isnotentitled.Equals(t._isnotentitled) Then Return False
            End If
            Return Result

        End Function


        ''' <summary>
        ''' TryCast turns Nothing, or any object that is not this five-argument tuple type, into
        ''' Nothing, which the typed overload rejects.
        ''' </summary>
        Public Overrides Function Equals(ByVal obj As Object) As Boolean
            Return Equals(TryCast(obj, Tuple(Of A, T1, T2, T3, T4)))
        End Function

        ''' <summary>
        ''' Five-step version of the 17/23 hash. With every field Nothing the result is 17 × 23^5 =
        ''' 109417831, and each field that is set adds its hash at its own step before the remaining
        ''' multiplications.
        ''' </summary>
        Public Overrides Function GetHashCode() As Integer
            Dim Result As Long = 17
            Result = Result * 23
            If Me.ename IsNot Nothing Then
                Result += Me.ename.GetHashCode()
            End If
            Result = Result * 23
            If Me._id IsNot Nothing Then
                Result += Me._id.GetHashCode()
            End If


            Result = Result * 23
            If Me._isfirstmeeting IsNot Nothing Then
                Result += Me._isfirstmeeting.GetHashCode()
            End If

            Result = Result * 23
            If Me._attend IsNot Nothing Then
                Result += Me._attend.GetHashCode()
            End If
            Result = Result * 23
            If Me._isnotentitled IsNot Nothing Then
                Result += Me._isnotentitled.GetHashCode()
            End If
            Return CInt(((Result + 2147483648L) And &HFFFFFFFFL) - 2147483648L)


        End Function


        Public Overrides Function ToString() As String
            Dim sb As New System.Text.StringBuilder()
            Dim SB1 As System.Text.StringBuilder = sb.Append("{")
            Dim SB2 As System.Text.StringBuilder = sb.AppendFormat("{0}={1},", "Name", Me.ename)
            Dim SB3 As System.Text.StringBuilder = sb.AppendFormat("{0}={1},", "Id", Me._id)
            Dim SB5 As System.Text.StringBuilder = sb.AppendFormat("{0}={1},", "Isfirstmeeting", Me._isfirstmeeting)
            Dim SB6 As System.Text.StringBuilder = sb.AppendFormat("{0}={1},", "Attend", Me._attend)
            ' The Isnotentitled value is printed under the label DID/NIC Not Entitled rather than
            ' under its property name. Text from ToString therefore does not map one to one onto
            ' property names for this field.
            Dim SB7 As System.Text.StringBuilder = sb.AppendFormat("{0}={1}", "DID/NIC Not Entitled", Me._isnotentitled)
            Dim SB8 As System.Text.StringBuilder = sb.Append("}")
            Return sb.ToString()
        End Function


        ''' <summary>
        ''' Name
        ''' </summary>
        Public ReadOnly Property Name() As A
            Get
                Return Me.ename
            End Get
        End Property
        ''' <summary>
        ''' Id
        ''' </summary>
        Public ReadOnly Property Id() As T1
            Get
                Return Me._id
            End Get
        End Property
        ''' <summary>
        ''' First Meeting of the company
        ''' </summary>
        Public ReadOnly Property Isfirstmeeting() As T2
            Get
                Return Me._isfirstmeeting
            End Get
        End Property
        ''' <summary>
        ''' Attend
        ''' </summary>
        Public ReadOnly Property Attend() As T3
            Get
                Return Me._attend
            End Get
        End Property

        ''' <summary>
        ''' Returns the fifth constructor argument, which takes part in Equals and GetHashCode like
        ''' every other field.
        ''' </summary>
        Public ReadOnly Property Isnotentitled() As T4
            Get
                Return Me._isnotentitled
            End Get
        End Property

    End Class

    ''' <summary>
    ''' 3rd Director
    ''' </summary>
    ''' <typeparam name="A">Id3rd</typeparam>
    ''' <typeparam name="T1">Id1st</typeparam>
    <System.Diagnostics.DebuggerDisplay("Id3rd={Id3rd}, Id1st={Id1st}")>
    Friend NotInheritable Class Tuple(Of A, T1)
        Implements IEquatable(Of Tuple(Of A, T1))

        ''' <summary>
        ''' Holds two ids: the first constructor argument goes into _id3rd and the second into
        ''' _id1st. Both are fixed once the object is built.
        ''' </summary>
        Private ReadOnly _id3rd As A
        Private ReadOnly _id1st As T1


        ''' <summary>
        ''' Argument order matters. New(x, y) and New(y, x) give unequal tuples, because _id3rd is
        ''' compared only with _id3rd and _id1st only with _id1st.
        ''' </summary>
        Public Sub New(ByVal id3rd As A, ByVal id1st As T1)
            Me._id3rd = id3rd
            Me._id1st = id1st
        End Sub


        Public Overrides Function Equals(ByVal obj As Object) As Boolean
            Return Equals(TryCast(obj, Tuple(Of A, T1)))
        End Function

        ''' <summary>
        ''' Compares the two ids pairwise under the shared Nothing rule, so two tuples whose ids are
        ''' both Nothing are equal.
        ''' </summary>
        Public Overloads Function Equals(ByVal other As Tuple(Of A, T1)) As Boolean Implements IEquatable(Of Tuple(Of A, T1)).Equals
            Dim Result = True

            If other Is Nothing Then Return False

            Dim t As Tuple(Of A, T1) = other

            If Me._id3rd Is Nothing Then
                If t._id3rd IsNot Nothing Then Return False
            ElseIf t._id3rd Is Nothing Then
                Return False
            End If
            If Me._id3rd IsNot Nothing AndAlso t._id3rd IsNot Nothing Then
                If Not Me._id3rd.Equals(t._id3rd) Then Return False
            End If
            If Me._id1st Is Nothing Then
                If t._id1st IsNot Nothing Then Return False
            ElseIf t._id1st Is Nothing Then
                Return False
            End If
            If Me._id1st IsNot Nothing AndAlso t._id1st IsNot Nothing Then
                If Not Me._id1st.Equals(t._id1st) Then Return False
            End If
            Return Result

        End Function

        ''' <summary>
        ''' For example, with Integer ids 3 and 1, where Int32.GetHashCode returns the value itself,
        ''' the hash is (17 × 23 + 3) × 23 + 1 = 394 × 23 + 1 = 9063. Swapping the ids gives (391 +
        ''' 1) × 23 + 3 = 9019.
        ''' </summary>
        Public Overrides Function GetHashCode() As Integer
            Dim Result As Long = 17
            Result = Result * 23
            If Me._id3rd IsNot Nothing Then
                Result += Me._id3rd.GetHashCode()
            End If
            Result = Result * 23
            If Me._id1st IsNot Nothing Then
                Result += Me._id1st.GetHashCode()
            End If
            Return CInt(((Result + 2147483648L) And &HFFFFFFFFL) - 2147483648L)


        End Function


        ''' <summary>
        ''' Output has the form {Id3rd=3,Id1st=1}, with the first constructor argument printed
        ''' first.
        ''' </summary>
        Public Overrides Function ToString() As String
            Dim sb As New System.Text.StringBuilder()
            Dim SB1 As System.Text.StringBuilder = sb.Append("{")
            Dim SB2 As System.Text.StringBuilder = sb.AppendFormat("{0}={1},", "Id3rd", Me._id3rd)
            Dim SB3 As System.Text.StringBuilder = sb.AppendFormat("{0}={1}", "Id1st", Me._id1st)
            Dim SB4 As System.Text.StringBuilder = sb.Append("}")
            Return sb.ToString()
        End Function

        ''' <summary>
        ''' 3rd Director
        ''' </summary>
        Public ReadOnly Property Id3rd() As A
            Get
                Return Me._id3rd
            End Get
        End Property
        ''' <summary>
        ''' 1st Director
        ''' </summary>
        Public ReadOnly Property Id1st() As T1
            Get
                Return Me._id1st
            End Get
        End Property

    End Class

    ''' <summary>
    ''' Tuple Class for Additional Directors and Additional Secretaries in MGT 7
    ''' </summary>
    ''' <typeparam name="A">Name</typeparam>
    ''' <typeparam name="T1">DIN</typeparam>
    ''' <typeparam name="T2">Designation</typeparam>
    ''' <typeparam name="T3">Id</typeparam>
    ''' <typeparam name="T4">Attend</typeparam>
    ''' <typeparam name="T5">Chairman</typeparam>
    <System.Diagnostics.DebuggerDisplay("Name={Name}, DIN={DIN}, Designation={Designation}, Id={Id}, ...")>
    Friend NotInheritable Class AttendanceTuple(Of A, T1, T2, T3, T4, T5)
        Implements IEquatable(Of AttendanceTuple(Of A, T1, T2, T3, T4, T5))

        ''' <summary>
        ''' Six fields fixed at construction, covering DIN, designation, attendance and a chairman
        ''' value. The class needs a name other than Tuple because a six-argument Tuple is already
        ''' declared in this namespace.
        ''' </summary>
        Private ReadOnly ename As A
        Private ReadOnly _din As T1
        Private ReadOnly _designation As T2
        Private ReadOnly _id As T3
        Private ReadOnly _attend As T4
        Private ReadOnly _chairman As T5

        ''' <summary>
        ''' Argument order is name, din, designation, id, attend, chairman. This differs from the
        ''' six-argument Tuple, where the last name comes before DIN and Id comes last, so values
        ''' must follow this class's own order.
        ''' </summary>
        Public Sub New(ByVal ename As A, ByVal din As T1, ByVal designation As T2, ByVal id As T3, ByVal attend As T4, ByVal chairman As T5)


            Me.ename = ename
            Me._din = din
            Me._designation = designation
            Me._id = id
            Me._attend = attend
            Me._chairman = chairman
        End Sub

        ''' <summary>
        ''' Compares six fields in declaration order. Two Nothing values match, a Nothing on one
        ''' side only fails, and otherwise the field type's Equals decides.
        ''' </summary>
        Public Overloads Function Equals(ByVal other As AttendanceTuple(Of A, T1, T2, T3, T4, T5)) As Boolean Implements IEquatable(Of AttendanceTuple(Of A, T1, T2, T3, T4, T5)).Equals
            Dim Result = True
            If other Is Nothing Then Return False

            Dim t As AttendanceTuple(Of A, T1, T2, T3, T4, T5) = other

            If Me.ename Is Nothing Then
                If t.ename IsNot Nothing Then Return False
            ElseIf t.ename Is Nothing Then
                Return False
            End If
            If Me.ename IsNot Nothing AndAlso t.ename IsNot Nothing Then
                If Not Me.ename.Equals(t.ename) Then Return False
            End If
            If Me._din Is Nothing Then
                If t._din IsNot Nothing Then Return False
            ElseIf t._din Is Nothing Then
                Return False
            End If
            If Me._din IsNot Nothing AndAlso t._din IsNot Nothing Then
                If Not Me._din.Equals(t._din) Then Return False
            End If
            If Me._designation Is Nothing Then
                If t._designation IsNot Nothing Then Return False
            ElseIf t._designation Is Nothing Then
                Return False
            End If
            If Me._designation IsNot Nothing AndAlso t._designation IsNot Nothing AndAlso Not Me._designation.Equals(t._designation) Then
                Return False
            End If

            If Me._id Is Nothing Then
                If t._id IsNot Nothing Then Return False
            ElseIf t._id Is Nothing Then
                Return False
            End If
            If Me._id IsNot Nothing AndAlso t._id IsNot Nothing Then
                If Not Me._id.Equals(t._id) Then Return False
            End If


            ' Attendance and chairman are both part of equality. Changing who attended or who
            ' chairs gives a tuple that is unequal to the earlier one, so a lookup made with the
            ' old tuple will not find the new one.
            If Me._attend Is Nothing Then
                If t._attend IsNot Nothing Then Return False
            ElseIf t._attend Is Nothing Then
                Return False
            End If
            If Me._attend IsNot Nothing AndAlso t._attend IsNot Nothing Then
                If Not Me._attend.Equals(t._attend) Then Return False
            End If
            If Me._chairman Is Nothing Then
                If t._chairman IsNot Nothing Then Return False
            ElseIf t._chairman Is Nothing Then
                Return False
            End If
            ' Combined condition: the chairman value's Equals runs only when both sides hold a
            ' value. The block above has already returned False for a Nothing on one side only.
            If Me._chairman IsNot Nothing AndAlso t._chairman IsNot Nothing AndAlso Not Me._chairman.Equals(t._chairman) Then
                Return False
            End If

            Return Result

        End Function


        ''' <summary>
        ''' Sends Object comparisons to the typed overload. A Tuple with matching field values is
        ''' still unequal, because TryCast to AttendanceTuple gives Nothing.
        ''' </summary>
        Public Overrides Function Equals(ByVal obj As Object) As Boolean
            Return Equals(TryCast(obj, AttendanceTuple(Of A, T1, T2, T3, T4, T5)))
        End Function

        ''' <summary>
        ''' Same positional 17/23 scheme over six fields, with chairman added last so it is
        ''' multiplied the fewest times. Equal tuples still always produce equal hashes.
        ''' </summary>
        Public Overrides Function GetHashCode() As Integer
            Dim Result As Long = 17
            Result = Result * 23
            If Me.ename IsNot Nothing Then
                Result += Me.ename.GetHashCode()
            End If
            Result = Result * 23
            If Me._din IsNot Nothing Then
                Result += Me._din.GetHashCode()
            End If
            Result = Result * 23
            If Me._designation IsNot Nothing Then
                Result += Me._designation.GetHashCode()
            End If
            Result = Result * 23
            If Me._id IsNot Nothing Then
                Result += Me._id.GetHashCode()
            End If

            Result = Result * 23
            If Me._attend IsNot Nothing Then
                Result += Me._attend.GetHashCode()
            End If
            Result = Result * 23
            If Me._chairman IsNot Nothing Then
                Result += Me._chairman.GetHashCode()
            End If
            Return CInt(((Result + 2147483648L) And &HFFFFFFFFL) - 2147483648L)


        End Function


        ''' <summary>
        ''' Prints {Name=...,DIN=...,Designation=...,Id=...,Attend=...,Chairman=...} in field order,
        ''' with no trailing comma before the closing brace.
        ''' </summary>
        Public Overrides Function ToString() As String
            Dim sb As New System.Text.StringBuilder()
            Dim SB1 As System.Text.StringBuilder = sb.Append("{")
            Dim SB2 As System.Text.StringBuilder = sb.AppendFormat("{0}={1},", "Name", Me.ename)
            Dim SB3 As System.Text.StringBuilder = sb.AppendFormat("{0}={1},", "DIN", Me._din)
            Dim SB4 As System.Text.StringBuilder = sb.AppendFormat("{0}={1},", "Designation", Me._designation)
            Dim SB5 As System.Text.StringBuilder = sb.AppendFormat("{0}={1},", "Id", Me._id)
            Dim SB6 As System.Text.StringBuilder = sb.AppendFormat("{0}={1},", "Attend", Me._attend)
            Dim SB7 As System.Text.StringBuilder = sb.AppendFormat("{0}={1}", "Chairman", Me._chairman)
            Dim SB8 As System.Text.StringBuilder = sb.Append("}")
            Return sb.ToString()
        End Function


        ''' <summary>
        ''' Name
        ''' </summary>
        Public ReadOnly Property Name() As A
            Get
                Return Me.ename
            End Get
        End Property
        ''' <summary>
        ''' DIN
        ''' </summary>
        Public ReadOnly Property DIN() As T1
            Get
                Return Me._din
            End Get
        End Property
        ''' <summary>
        ''' Designation
        ''' </summary>
        Public ReadOnly Property Designation() As T2
            Get
                Return Me._designation
            End Get
        End Property
        ''' <summary>
        ''' Id
        ''' </summary>
        Public ReadOnly Property Id() As T3
            Get
                Return Me._id
            End Get
        End Property
        ''' <summary>
        ''' Attend
        ''' </summary>
        Public ReadOnly Property Attend() As T4
            Get
                Return Me._attend
            End Get
        End Property
        ''' <summary>
        ''' Chairman
        ''' </summary>
        Public ReadOnly Property Chairman() As T5
            Get
                ' None of the properties can be set, so updating attendance or the chairman means
                ' creating a new AttendanceTuple.
                Return Me._chairman
            End Get
        End Property

    End Class
End Namespace
