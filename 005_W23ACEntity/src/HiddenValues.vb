' Plain stand-in for the hidden-value calls A.g.ab, A.g.cj, A.h.ad and A.h.bj that the entity
' classes make. The values they hand out are hidden and nothing here holds them: each member only
' returns the empty value of its type (0 / 0.0 / "").
Namespace EntityNames.A

    ''' <summary>
    ''' Each shared function of g ignores its argument n and returns the numeric zero of its type. A
    ''' caller that uses a result as a divisor, a count or a loop bound gets 0 for every n, so that
    ''' caller's code must handle the zero case itself.
    ''' </summary>
    Friend NotInheritable Class g
        ''' <summary>
        ''' Returns the Integer 0 for any n, including negative or very large n; n is never checked
        ''' and nothing is thrown.
        ''' </summary>
        Friend Shared Function ab(ByVal n As Integer) As Integer
            Return 0
        End Function
        ''' <summary>
        ''' The Integer literal 0 widens to the Double 0.0, so the result is the same for every n.
        ''' </summary>
        Friend Shared Function cj(ByVal n As Integer) As Double
            Return 0
        End Function
    End Class

    ''' <summary>
    ''' h is the text counterpart of g: both functions return the empty string and never Nothing.
    ''' Callers can therefore call Length, Trim or Replace on the result without a null check.
    ''' </summary>
    Friend NotInheritable Class h
        ''' <summary>
        ''' Gives "" for every n, including negative or very large n.
        ''' </summary>
        Friend Shared Function ad(ByVal n As Integer) As String
            Return ""
        End Function
        ''' <summary>
        ''' Gives "" for every n, just as ad does.
        ''' </summary>
        Friend Shared Function bj(ByVal n As Integer) As String
            Return ""
        End Function
    End Class

End Namespace

Namespace EntityNames


' lSCRIPTS and ConstantStore hand out hidden values too: plain stand-ins, empty values only.
Friend NotInheritable Class lSCRIPTS
    ''' <summary>
    ''' The fields are listed in text order of their names (sETT1, sETT10, sETT100, sETT101 and so
    ''' on), not numeric order, so the type changes partway through the list. Every Integer field
    ''' holds 0. These are Shared ReadOnly fields, not Const, so none of them can be used where
    ''' Visual Basic needs a constant expression, such as an Optional parameter default or an
    ''' attribute argument.
    ''' </summary>
    Public Shared ReadOnly sETT1 As Integer = 0
    Public Shared ReadOnly sETT10 As Integer = 0
    Public Shared ReadOnly sETT100 As Integer = 0
    Public Shared ReadOnly sETT101 As Integer = 0
    Public Shared ReadOnly sETT102 As Integer = 0
    Public Shared ReadOnly sETT103 As Integer = 0
    Public Shared ReadOnly sETT104 As Integer = 0
    Public Shared ReadOnly sETT105 As Integer = 0
    Public Shared ReadOnly sETT106 As Integer = 0
    Public Shared ReadOnly sETT107 As Integer = 0
    Public Shared ReadOnly sETT108 As Integer = 0
    Public Shared ReadOnly sETT109 As Integer = 0
    Public Shared ReadOnly sETT11 As Integer = 0
    Public Shared ReadOnly sETT110 As Integer = 0
    Public Shared ReadOnly sETT111 As Integer = 0
    Public Shared ReadOnly sETT112 As Integer = 0
    Public Shared ReadOnly sETT113 As Integer = 0
    Public Shared ReadOnly sETT114 As Integer = 0
    ''' <summary>
    ''' sETT115 to sETT129 are String fields and hold the empty string. Any name with a number from
    ''' 1 to 34 or from 64 to 114 is an Integer field.
    ''' </summary>
    Public Shared ReadOnly sETT115 As String = ""
    Public Shared ReadOnly sETT116 As String = ""
    Public Shared ReadOnly sETT117 As String = ""
    Public Shared ReadOnly sETT118 As String = ""
    Public Shared ReadOnly sETT119 As String = ""
    Public Shared ReadOnly sETT12 As Integer = 0
    Public Shared ReadOnly sETT120 As String = ""
    Public Shared ReadOnly sETT121 As String = ""
    Public Shared ReadOnly sETT122 As String = ""
    Public Shared ReadOnly sETT123 As String = ""
    Public Shared ReadOnly sETT124 As String = ""
    Public Shared ReadOnly sETT125 As String = ""
    Public Shared ReadOnly sETT126 As String = ""
    Public Shared ReadOnly sETT127 As String = ""
    Public Shared ReadOnly sETT128 As String = ""
    Public Shared ReadOnly sETT129 As String = ""
    Public Shared ReadOnly sETT13 As Integer = 0
    Public Shared ReadOnly sETT14 As Integer = 0
    Public Shared ReadOnly sETT15 As Integer = 0
    Public Shared ReadOnly sETT16 As Integer = 0
    Public Shared ReadOnly sETT17 As Integer = 0
    Public Shared ReadOnly sETT18 As Integer = 0
    Public Shared ReadOnly sETT19 As Integer = 0
    Public Shared ReadOnly sETT2 As Integer = 0
    Public Shared ReadOnly sETT20 As Integer = 0
    Public Shared ReadOnly sETT21 As Integer = 0
    Public Shared ReadOnly sETT22 As Integer = 0
    Public Shared ReadOnly sETT23 As Integer = 0
    Public Shared ReadOnly sETT24 As Integer = 0
    Public Shared ReadOnly sETT25 As Integer = 0
    Public Shared ReadOnly sETT26 As Integer = 0
    Public Shared ReadOnly sETT27 As Integer = 0
    Public Shared ReadOnly sETT28 As Integer = 0
    Public Shared ReadOnly sETT29 As Integer = 0
    Public Shared ReadOnly sETT3 As Integer = 0
    Public Shared ReadOnly sETT30 As Integer = 0
    Public Shared ReadOnly sETT31 As Integer = 0
    Public Shared ReadOnly sETT32 As Integer = 0
    Public Shared ReadOnly sETT33 As Integer = 0
    Public Shared ReadOnly sETT34 As Integer = 0
    ''' <summary>
    ''' sETT35 to sETT63 are String fields and hold the empty string. The Integer fields sETT4,
    ''' sETT5 and sETT6 appear among them only because of the text ordering.
    ''' </summary>
    Public Shared ReadOnly sETT35 As String = ""
    Public Shared ReadOnly sETT36 As String = ""
    Public Shared ReadOnly sETT37 As String = ""
    Public Shared ReadOnly sETT38 As String = ""
    Public Shared ReadOnly sETT39 As String = ""
    Public Shared ReadOnly sETT4 As Integer = 0
    Public Shared ReadOnly sETT40 As String = ""
    Public Shared ReadOnly sETT41 As String = ""
    Public Shared ReadOnly sETT42 As String = ""
    Public Shared ReadOnly sETT43 As String = ""
    Public Shared ReadOnly sETT44 As String = ""
    Public Shared ReadOnly sETT45 As String = ""
    Public Shared ReadOnly sETT46 As String = ""
    Public Shared ReadOnly sETT47 As String = ""
    Public Shared ReadOnly sETT48 As String = ""
    Public Shared ReadOnly sETT49 As String = ""
    Public Shared ReadOnly sETT5 As Integer = 0
    Public Shared ReadOnly sETT50 As String = ""
    Public Shared ReadOnly sETT51 As String = ""
    Public Shared ReadOnly sETT52 As String = ""
    Public Shared ReadOnly sETT53 As String = ""
    Public Shared ReadOnly sETT54 As String = ""
    Public Shared ReadOnly sETT55 As String = ""
    Public Shared ReadOnly sETT56 As String = ""
    Public Shared ReadOnly sETT57 As String = ""
    Public Shared ReadOnly sETT58 As String = ""
    Public Shared ReadOnly sETT59 As String = ""
    Public Shared ReadOnly sETT6 As Integer = 0
    Public Shared ReadOnly sETT60 As String = ""
    Public Shared ReadOnly sETT61 As String = ""
    Public Shared ReadOnly sETT62 As String = ""
    Public Shared ReadOnly sETT63 As String = ""
    ''' <summary>
    ''' From sETT64 on, the fields are Integer 0 again, up to sETT99 here and sETT114 in the block
    ''' above.
    ''' </summary>
    Public Shared ReadOnly sETT64 As Integer = 0
    Public Shared ReadOnly sETT65 As Integer = 0
    Public Shared ReadOnly sETT66 As Integer = 0
    Public Shared ReadOnly sETT67 As Integer = 0
    Public Shared ReadOnly sETT68 As Integer = 0
    Public Shared ReadOnly sETT69 As Integer = 0
    Public Shared ReadOnly sETT7 As Integer = 0
    Public Shared ReadOnly sETT70 As Integer = 0
    Public Shared ReadOnly sETT71 As Integer = 0
    Public Shared ReadOnly sETT72 As Integer = 0
    Public Shared ReadOnly sETT73 As Integer = 0
    Public Shared ReadOnly sETT74 As Integer = 0
    Public Shared ReadOnly sETT75 As Integer = 0
    Public Shared ReadOnly sETT76 As Integer = 0
    Public Shared ReadOnly sETT77 As Integer = 0
    Public Shared ReadOnly sETT78 As Integer = 0
    Public Shared ReadOnly sETT79 As Integer = 0
    Public Shared ReadOnly sETT8 As Integer = 0
    Public Shared ReadOnly sETT80 As Integer = 0
    Public Shared ReadOnly sETT81 As Integer = 0
    Public Shared ReadOnly sETT82 As Integer = 0
    Public Shared ReadOnly sETT83 As Integer = 0
    Public Shared ReadOnly sETT84 As Integer = 0
    Public Shared ReadOnly sETT85 As Integer = 0
    Public Shared ReadOnly sETT86 As Integer = 0
    Public Shared ReadOnly sETT87 As Integer = 0
    Public Shared ReadOnly sETT88 As Integer = 0
    Public Shared ReadOnly sETT89 As Integer = 0
    Public Shared ReadOnly sETT9 As Integer = 0
    Public Shared ReadOnly sETT90 As Integer = 0
    Public Shared ReadOnly sETT91 As Integer = 0
    Public Shared ReadOnly sETT92 As Integer = 0
    Public Shared ReadOnly sETT93 As Integer = 0
    Public Shared ReadOnly sETT94 As Integer = 0
    Public Shared ReadOnly sETT95 As Integer = 0
    Public Shared ReadOnly sETT96 As Integer = 0
    Public Shared ReadOnly sETT97 As Integer = 0
    Public Shared ReadOnly sETT98 As Integer = 0
    Public Shared ReadOnly sETT99 As Integer = 0
End Class

''' <summary>
''' ConstantStore groups its lookups by result type: Numbers for Integer and Double, Texts for
''' String. Each function ignores its argument and returns 0, 0.0 or "".
''' </summary>
Friend NotInheritable Class ConstantStore
    Friend NotInheritable Class Numbers
        ''' <summary>
        ''' Returns 0 whatever n is.
        ''' </summary>
        Friend Shared Function GetInteger(ByVal n As Integer) As Integer
            Return 0
        End Function
        ''' <summary>
        ''' Returns the Double 0.0 whatever n is.
        ''' </summary>
        Friend Shared Function GetDouble(ByVal n As Integer) As Double
            Return 0
        End Function
    End Class
    Friend NotInheritable Class Texts
        ''' <summary>
        ''' Returns "" whatever n is, never Nothing.
        ''' </summary>
        Friend Shared Function GetText(ByVal n As Integer) As String
            Return ""
        End Function
    End Class
End Class
End Namespace
