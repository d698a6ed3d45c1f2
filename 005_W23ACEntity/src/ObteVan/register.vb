Imports W23ACEntity
Imports ObteVan.GeneralEntity

Namespace Global.ObteVan
    ''' <summary>
    ''' Marked Serializable so that instances, including their auto-property backing fields, can be
    ''' serialized. This only works if Entity_BaseClass is serializable as well. The record has 22
    ''' columns at positions 0 to 21, and shared code reads them one at a time through the three
    ''' overrides keyed on Pvt_Position.
    ''' </summary>
    <Serializable()>
    Public Class Register
        Inherits Entity_BaseClass
        ''' <summary>
        ''' Gives every property a starting value before the record reaches the base storage code.
        ''' Text columns start as "" rather than Nothing. The numeric columns and FlagN1 to FlagN3
        ''' take their defaults from lSCRIPTS members, so changing one of those members changes the
        ''' defaults of every new Register.
        ''' </summary>
        Public Sub New()


            ' Visual Basic requires MyBase.New to be the first statement of a constructor, so
            ' Entity_BaseClass receives this argument before any property below is assigned.
            MyBase.New(lSCRIPTS.sETT1)


            Me.Id = lSCRIPTS.sETT2

            Me.dirId = lSCRIPTS.sETT3
            Me.NameComapny = ""
            Me.NumSecurity = lSCRIPTS.sETT4
            Me.DesSecurity = ""
            Me.NominalValue = lSCRIPTS.sETT5
            Me.DateAcusaction = lSCRIPTS.sETT6
            Me.PricePaid = lSCRIPTS.sETT7
            Me.OtherConsi = lSCRIPTS.sETT8
            Me.Datedisposal = lSCRIPTS.sETT9

            Me.PriceRecived = lSCRIPTS.sETT10
            Me.OtherConsiRec = lSCRIPTS.sETT11
            Me.camlatveBal = lSCRIPTS.sETT12
            Me.Modeof = ""
            Me.ModeofHolding = ""
            Me.Securityplag = ""
            Me.FlagC1 = ""
            Me.FlagC2 = ""
            Me.FlagC3 = ""
            ' FlagN1 to FlagN3 are declared As String, yet they are filled from lSCRIPTS members
            ' like the Long columns, while FlagC1 to FlagC3 get "".
            Me.FlagN1 = lSCRIPTS.sETT13
            Me.FlagN2 = lSCRIPTS.sETT14
            Me.FlagN3 = lSCRIPTS.sETT15

        End Sub

        ''' <summary>
        ''' The declaration order matches the positions used by CurrObjVal, GetObjName and
        ''' CurrObjOleDataType: Id is 0 and FlagN3 is 21. Only the Select Case blocks define the
        ''' mapping, not this order.
        ''' </summary>
        Public Property Id() As Long
        Public Property dirId() As Long
        Public Property NameComapny() As String
        Public Property NumSecurity() As Long
        Public Property DesSecurity() As String
        Public Property NominalValue() As Long
        Public Property DateAcusaction() As Long
        ''' <summary>
        ''' PricePaid, OtherConsi, PriceRecived, OtherConsiRec and camlatveBal are Long, so this
        ''' record keeps those amounts as whole numbers. RegisterSH_10 uses Double for its money
        ''' columns.
        ''' </summary>
        Public Property PricePaid() As Long
        Public Property OtherConsi() As Long
        Public Property Datedisposal() As Long

        Public Property PriceRecived() As Long
        Public Property OtherConsiRec() As Long
        Public Property camlatveBal() As Long
        Public Property Modeof() As String
        Public Property ModeofHolding() As String
        Public Property Securityplag() As String
        Public Property FlagC1() As String
        Public Property FlagC2() As String
        Public Property FlagC3() As String

        Public Property FlagN1() As String
        Public Property FlagN2() As String
        Public Property FlagN3() As String

        ''' <summary>
        ''' Returns the OleDbType of the column at the base class's current Pvt_Position. With
        ''' CurrObjVal and GetObjName it describes one column per position, so a position must mean
        ''' the same column in all three. For example, position 2 is NameComapny, named by sETT116
        ''' and typed by sETT95. A position outside 0 to 21 matches no Case, so the function falls
        ''' through and returns the enum default, 0 (OleDbType.Empty).
        ''' </summary>
        Public Overrides Function CurrObjOleDataType() As System.Data.OleDb.OleDbType

            Select Case Pvt_Position
                Case 0
                    Return lSCRIPTS.sETT93

                Case 1
                    Return lSCRIPTS.sETT94

                Case 2
                    Return lSCRIPTS.sETT95

                Case 3
                    Return lSCRIPTS.sETT96

                Case 4
                    Return lSCRIPTS.sETT97

                Case 5
                    Return lSCRIPTS.sETT98

                Case 6
                    Return lSCRIPTS.sETT99

                Case 7
                    Return lSCRIPTS.sETT100

                Case 8
                    Return lSCRIPTS.sETT101

                Case 9
                    Return lSCRIPTS.sETT102

                Case 10
                    Return lSCRIPTS.sETT103

                Case 11
                    Return lSCRIPTS.sETT104

                Case 12
                    Return lSCRIPTS.sETT105

                Case 13
                    Return lSCRIPTS.sETT106

                Case 14
                    Return lSCRIPTS.sETT107

                Case 15
                    Return lSCRIPTS.sETT108

                Case 16
                    Return lSCRIPTS.sETT109

                Case 17
                    Return lSCRIPTS.sETT110

                Case 18
                    Return lSCRIPTS.sETT111

                Case 19
                    Return lSCRIPTS.sETT112

                Case 20
                    Return lSCRIPTS.sETT113

                Case 21
                    Return lSCRIPTS.sETT114

            End Select
        End Function

        ''' <summary>
        ''' Returns the current value of the property at Pvt_Position, boxed as Object. Long columns
        ''' come back as boxed Long and text columns as String; for example, position 3 gives
        ''' NumSecurity and position 12 gives camlatveBal. A position past 21 matches no Case and
        ''' returns Nothing.
        ''' </summary>
        Public Overrides Function CurrObjVal() As Object
            Select Case Pvt_Position
                Case 0
                    Return Me.Id

                Case 1
                    Return Me.dirId

                Case 2
                    ' Text columns are set to "" in the constructor, so this case returns Nothing
                    ' only if a caller has since assigned Nothing to the property.
                    Return Me.NameComapny

                Case 3
                    Return Me.NumSecurity

                Case 4
                    Return Me.DesSecurity

                Case 5
                    Return Me.NominalValue

                Case 6
                    Return Me.DateAcusaction

                Case 7
                    Return Me.PricePaid

                Case 8
                    Return Me.OtherConsi

                Case 9
                    Return Me.Datedisposal

                Case 10
                    Return Me.PriceRecived

                Case 11
                    Return Me.OtherConsiRec

                Case 12
                    Return Me.camlatveBal

                Case 13
                    Return Me.Modeof

                Case 14
                    Return Me.ModeofHolding

                Case 15
                    Return Me.Securityplag

                Case 16
                    Return Me.FlagC1

                Case 17
                    Return Me.FlagC2

                Case 18
                    Return Me.FlagC3

                Case 19
                    Return Me.FlagN1

                Case 20
                    Return Me.FlagN2

                Case 21
                    Return Me.FlagN3

            End Select
        End Function

        ''' <summary>
        ''' Returns the column name for Pvt_Position. Position 0 returns sETT35, the same member
        ''' RegisterSH_10 returns for its Id. Positions 16 to 21 return sETT58 to sETT63, the same
        ''' members RegisterSH_10 returns at positions 23 to 28, so editing one of these shared
        ''' members renames the column in both records. Positions outside 0 to 21 return Nothing.
        ''' </summary>
        Public Overrides Function GetObjName() As Object
            Select Case Pvt_Position
                Case 0
                    Return lSCRIPTS.sETT35

                Case 1
                    Return lSCRIPTS.sETT115

                Case 2
                    Return lSCRIPTS.sETT116

                Case 3
                    Return lSCRIPTS.sETT117

                Case 4
                    Return lSCRIPTS.sETT118

                Case 5
                    Return lSCRIPTS.sETT119

                Case 6
                    Return lSCRIPTS.sETT120

                Case 7
                    Return lSCRIPTS.sETT121

                Case 8
                    Return lSCRIPTS.sETT122

                Case 9
                    Return lSCRIPTS.sETT123

                Case 10
                    Return lSCRIPTS.sETT124

                Case 11
                    Return lSCRIPTS.sETT125

                Case 12
                    Return lSCRIPTS.sETT126

                Case 13
                    Return lSCRIPTS.sETT127

                Case 14
                    Return lSCRIPTS.sETT128

                Case 15
                    Return lSCRIPTS.sETT129

                Case 16
                    ' The flag column names start here and reuse the members RegisterSH_10 uses
                    ' for its flags, in the same order: FlagC1 to FlagC3, then FlagN1 to FlagN3.
                    Return lSCRIPTS.sETT58

                Case 17
                    Return lSCRIPTS.sETT59

                Case 18
                    Return lSCRIPTS.sETT60

                Case 19
                    Return lSCRIPTS.sETT61

                Case 20
                    Return lSCRIPTS.sETT62

                Case 21
                    Return lSCRIPTS.sETT63

            End Select
        End Function
    End Class
    ''' <summary>
    ''' Serializable on the same terms as Register. This record has 29 columns at positions 0 to 28,
    ''' read through the same three Pvt_Position overrides. Its last six positions hold the flag
    ''' columns in the same order that Register uses.
    ''' </summary>
    <Serializable()>
    Public Class RegisterSH_10
        Inherits Entity_BaseClass
        ''' <summary>
        ''' Follows the same pattern as Register's constructor: the base class gets sETT16 first,
        ''' then numeric columns and FlagN1 to FlagN3 get lSCRIPTS members and text columns get "".
        ''' </summary>
        Public Sub New()


            MyBase.New(lSCRIPTS.sETT16)


            Me.Id = lSCRIPTS.sETT17
            Me.Dateofpassing = lSCRIPTS.sETT18
            Me.Dateofappr = lSCRIPTS.sETT19
            Me.Numberofshares = lSCRIPTS.sETT20
            ' Priceandamount is one of four Double columns, together with Nominalvalue,
            ' Priceatwhich and Amountpaidfor. The others that take lSCRIPTS defaults are Long.
            Me.Priceandamount = lSCRIPTS.sETT21
            Me.Dateofopening = lSCRIPTS.sETT22
            Me.Datebywhich = lSCRIPTS.sETT23
            Me.Descriptionofshares = ""
            Me.Folionumber = ""
            Me.Nameoflast = ""
            Me.Categoryto = ""
            Me.Dateofbuy = lSCRIPTS.sETT24
            Me.Numberofsecurities = lSCRIPTS.sETT25
            Me.Modeofbuy = ""
            Me.Nominalvalue = lSCRIPTS.sETT26
            Me.Priceatwhich = lSCRIPTS.sETT27
            Me.Dateofpayment = lSCRIPTS.sETT28
            Me.Amountpaidfor = lSCRIPTS.sETT29
            Me.Cumulativetotal = lSCRIPTS.sETT30
            Me.Dateofcancellation = lSCRIPTS.sETT31
            Me.Referencetoentry = ""
            Me.Remarks = ""
            Me.Otherrelevant = ""
            Me.FlagC1 = ""
            Me.FlagC2 = ""
            Me.FlagC3 = ""
            Me.FlagN1 = lSCRIPTS.sETT32
            Me.FlagN2 = lSCRIPTS.sETT33
            Me.FlagN3 = lSCRIPTS.sETT34

        End Sub
        ''' <summary>
        ''' The declaration order matches the positions in the three overrides: Id is 0,
        ''' Descriptionofshares is 7 and FlagN3 is 28.
        ''' </summary>
        Public Property Id() As Long
        Public Property Dateofpassing() As Long
        Public Property Dateofappr() As Long
        Public Property Numberofshares() As Long
        Public Property Priceandamount() As Double
        Public Property Dateofopening() As Long
        Public Property Datebywhich() As Long
        Public Property Descriptionofshares() As String
        Public Property Folionumber() As String
        Public Property Nameoflast() As String
        Public Property Categoryto() As String
        Public Property Dateofbuy() As Long
        Public Property Numberofsecurities() As Long
        Public Property Modeofbuy() As String
        Public Property Nominalvalue() As Double
        Public Property Priceatwhich() As Double
        Public Property Dateofpayment() As Long
        Public Property Amountpaidfor() As Double
        Public Property Cumulativetotal() As Long
        Public Property Dateofcancellation() As Long
        Public Property Referencetoentry() As String
        Public Property Remarks() As String
        Public Property Otherrelevant() As String
        Public Property FlagC1() As String
        Public Property FlagC2() As String
        Public Property FlagC3() As String

        Public Property FlagN1() As String
        Public Property FlagN2() As String
        Public Property FlagN3() As String

        ''' <summary>
        ''' Returns the OleDbType for Pvt_Position, using sETT64 to sETT92 in order for positions 0
        ''' to 28. If a column is inserted, every later Case in all three overrides must move up by
        ''' one. For example, a new column at position 5 pushes Dateofopening to 6, its type to the
        ''' next case and its name from sETT40 to the next case. A position outside 0 to 28 returns
        ''' 0.
        ''' </summary>
        Public Overrides Function CurrObjOleDataType() As System.Data.OleDb.OleDbType

            Select Case Pvt_Position
                Case 0
                    Return lSCRIPTS.sETT64

                Case 1
                    Return lSCRIPTS.sETT65

                Case 2
                    Return lSCRIPTS.sETT66

                Case 3
                    Return lSCRIPTS.sETT67

                Case 4
                    Return lSCRIPTS.sETT68

                Case 5
                    Return lSCRIPTS.sETT69

                Case 6
                    Return lSCRIPTS.sETT70

                Case 7
                    Return lSCRIPTS.sETT71

                Case 8
                    Return lSCRIPTS.sETT72

                Case 9
                    Return lSCRIPTS.sETT73

                Case 10
                    Return lSCRIPTS.sETT74

                Case 11
                    Return lSCRIPTS.sETT75

                Case 12
                    Return lSCRIPTS.sETT76

                Case 13
                    Return lSCRIPTS.sETT77

                Case 14
                    Return lSCRIPTS.sETT78

                Case 15
                    Return lSCRIPTS.sETT79

                Case 16
                    Return lSCRIPTS.sETT80

                Case 17
                    Return lSCRIPTS.sETT81

                Case 18
                    Return lSCRIPTS.sETT82

                Case 19
                    Return lSCRIPTS.sETT83

                Case 20
                    Return lSCRIPTS.sETT84

                Case 21
                    Return lSCRIPTS.sETT85

                Case 22
                    Return lSCRIPTS.sETT86

                Case 23
                    Return lSCRIPTS.sETT87

                Case 24
                    Return lSCRIPTS.sETT88

                Case 25
                    Return lSCRIPTS.sETT89

                Case 26
                    Return lSCRIPTS.sETT90

                Case 27
                    Return lSCRIPTS.sETT91

                Case 28
                    Return lSCRIPTS.sETT92

            End Select
        End Function

        ''' <summary>
        ''' Returns the boxed value at Pvt_Position. Positions 4, 14, 15 and 17 come back as Double;
        ''' for example, position 17 gives Amountpaidfor. The other numeric positions come back as
        ''' Long. Past 28 no Case matches and Nothing is returned.
        ''' </summary>
        Public Overrides Function CurrObjVal() As Object
            Select Case Pvt_Position
                Case 0
                    Return Me.Id

                Case 1
                    Return Me.Dateofpassing

                Case 2
                    Return Me.Dateofappr

                Case 3
                    Return Me.Numberofshares

                Case 4
                    Return Me.Priceandamount

                Case 5
                    Return Me.Dateofopening

                Case 6
                    Return Me.Datebywhich

                Case 7
                    ' Descriptionofshares and the other text columns start as "", so untouched
                    ' records hand back empty strings here rather than Nothing.
                    Return Me.Descriptionofshares

                Case 8
                    Return Me.Folionumber

                Case 9
                    Return Me.Nameoflast

                Case 10
                    Return Me.Categoryto

                Case 11
                    Return Me.Dateofbuy

                Case 12
                    Return Me.Numberofsecurities

                Case 13
                    Return Me.Modeofbuy

                Case 14
                    Return Me.Nominalvalue

                Case 15
                    Return Me.Priceatwhich

                Case 16
                    Return Me.Dateofpayment

                Case 17
                    Return Me.Amountpaidfor

                Case 18
                    Return Me.Cumulativetotal

                Case 19
                    Return Me.Dateofcancellation

                Case 20
                    Return Me.Referencetoentry

                Case 21
                    Return Me.Remarks

                Case 22
                    Return Me.Otherrelevant

                Case 23
                    Return Me.FlagC1

                Case 24
                    Return Me.FlagC2

                Case 25
                    Return Me.FlagC3

                Case 26
                    Return Me.FlagN1

                Case 27
                    Return Me.FlagN2

                Case 28
                    Return Me.FlagN3

            End Select
        End Function

        ''' <summary>
        ''' Returns the column name for Pvt_Position. Position 0 returns sETT35, which Register also
        ''' uses. Positions 1 to 22 return this record's own members, sETT36 to sETT57. Positions 23
        ''' to 28 return sETT58 to sETT63, which are shared with Register's flag columns. Outside 0
        ''' to 28 the result is Nothing.
        ''' </summary>
        Public Overrides Function GetObjName() As Object
            Select Case Pvt_Position
                Case 0
                    Return lSCRIPTS.sETT35

                Case 1
                    Return lSCRIPTS.sETT36

                Case 2
                    Return lSCRIPTS.sETT37

                Case 3
                    Return lSCRIPTS.sETT38

                Case 4
                    Return lSCRIPTS.sETT39

                Case 5
                    Return lSCRIPTS.sETT40

                Case 6
                    Return lSCRIPTS.sETT41

                Case 7
                    Return lSCRIPTS.sETT42

                Case 8
                    Return lSCRIPTS.sETT43

                Case 9
                    Return lSCRIPTS.sETT44

                Case 10
                    Return lSCRIPTS.sETT45

                Case 11
                    Return lSCRIPTS.sETT46

                Case 12
                    Return lSCRIPTS.sETT47

                Case 13
                    Return lSCRIPTS.sETT48

                Case 14
                    Return lSCRIPTS.sETT49

                Case 15
                    Return lSCRIPTS.sETT50

                Case 16
                    Return lSCRIPTS.sETT51

                Case 17
                    Return lSCRIPTS.sETT52

                Case 18
                    Return lSCRIPTS.sETT53

                Case 19
                    Return lSCRIPTS.sETT54

                Case 20
                    Return lSCRIPTS.sETT55

                Case 21
                    Return lSCRIPTS.sETT56

                Case 22
                    Return lSCRIPTS.sETT57

                Case 23
                    ' From here on the names are shared with Register's positions 16 to 21, so
                    ' both records store their flag columns under the same names.
                    Return lSCRIPTS.sETT58

                Case 24
                    Return lSCRIPTS.sETT59

                Case 25
                    Return lSCRIPTS.sETT60

                Case 26
                    Return lSCRIPTS.sETT61

                Case 27
                    Return lSCRIPTS.sETT62

                Case 28
                    Return lSCRIPTS.sETT63

            End Select
        End Function
    End Class
End Namespace
