''' <summary>
''' Turns a numeric amount into words one character at a time. ConverttoString and
''' ConverttoStringwithoutRuppes turn the number into text, cut it at a separator and walk its
''' characters with a position counter i, handing every pass to the one helper chosen by the digit
''' count tot. Each helper acts only at the positions it tests for: it builds text in the instance
''' field result and parks a digit in strten, so that a later pass can turn the pair into words
''' through TwoDigitsToWords, which in turn relies on DigitToWord. Because result, strten and tot
''' are instance fields, one instance must not run two conversions at once, and a helper's output is
''' right only when the loop calls it position by position. The number field is Shared, so every
''' constructor and conversion on any instance writes the same value.
''' </summary>
Public Class numbertextconverter


	''' <summary>
	''' number to be converted
	''' </summary>
	''' <remarks></remarks>

	Public Shared number As Double

	''' <summary>
	''' after conversion final numeric value in string
	''' </summary>
	''' <remarks></remarks>
	Public textnumber As String

	''' <summary>
	''' intermedite variable for final conversion
	''' </summary>
	''' <remarks></remarks>

	Private result As String


	''' <summary>
	''' a intermediate value
	''' </summary>
	''' <remarks></remarks>

	Public strten As String

	''' <summary>
	''' length of integer number
	''' </summary>
	''' <remarks></remarks>
	Private tot As Integer

	''' <summary>
	'''numbertextconverter class constructor
	''' </summary>
	''' <remarks></remarks>

	Sub New()
		' number is Shared, so building any instance overwrites the value that every other
		' instance last stored.
		number = A.j.aaos(651488)
		textnumber = ""
	End Sub


	''' <summary>
	'''numbertextconverter class constructor to assign values
	''' </summary>
	''' <param name="no">number to be converted</param>
	''' <param name="textno">string after conversion</param>
	''' <remarks></remarks>
	Sub New(ByVal no As Double, ByVal textno As String)
		' This assigns the Shared number, which all instances see, while textnumber belongs to
		' this instance alone.
		number = no
		textnumber = textno
	End Sub


	''' <summary>
	''' numbertextconverter class constructor to assing values
	''' </summary>
	''' <param name="no">number to be converted</param>
	''' <remarks></remarks>
	Sub New(ByVal no As Double)
		number = no
	End Sub

	''' <summary>
	''' numbertextconverter class constructor to assignvalues
	''' </summary>
	''' <param name="textno">string after conversion</param>
	''' <remarks></remarks>
	Sub New(ByVal textno As String)
		textnumber = textno
	End Sub

	''' <summary>
	''' set property of class to assign attribute value from user
	''' </summary>
	''' <param name="no">number to be converted</param>
	''' <remarks></remarks>

	Public Sub assignno(ByVal no As Double)
		' Both conversion methods reassign number from their own argument, so a value set here
		' lasts only until the next conversion call on any instance.
		number = no
	End Sub

	''' <summary>
	''' set property of class to assign attribute value from user
	''' </summary>
	''' <param name="str">string after conversion</param>
	''' <remarks></remarks>

	Public Sub assignstring(ByVal str As String)
		textnumber = str
	End Sub

	''' <summary>
	''' actual function for converting number to string with the help of other function called
	''' </summary>
	''' <param name="no">number to be convert</param>
	''' <returns>String: convert string along with Rupees and paise</returns>
	''' <remarks>Required other functions</remarks>

	Public Function ConverttoString(ByVal no As Double) As String

		' The method stores its argument in the Shared field but takes its digits from the
		' argument itself, so other instances converting at the same moment do not change them.
		number = no

		Dim num As String
		Dim ca As String
		Dim ce As String

		Dim i As Int32
		Dim k As Int32

		Dim temp As String
		' The integer part is taken before the implicit Double-to-String conversion, so 1234.5
		' becomes "1234" and 500 becomes "500". Values of 1E+15 and above come out in
		' exponent form.
		num = Math.Truncate(no)

		' The method finds the first occurrence of the separator string from A.k.sj(1631). When
		' the search result differs from the value A.j.re supplies, num keeps k characters
		' starting at the index A.j.re gives.
		k = num.IndexOf(A.k.sj(1631))
		If k <> A.j.re(650460) Then
			num = num.Substring(A.j.re(650464), k)
		End If

		' tot is the length of the kept text, so "12345" gives 5. tot chooses the helper below and
		' bounds the loop, and DigitToWord also reads it, so it must be set before any helper
		' runs.
		tot = num.Length

		i = A.j.re(650468)

		Dim words As String

		' Do...Loop While runs the body once before testing, so even a one-character num is
		' converted.
		Do
			temp = num
			' On each pass, ca comes from a fixed place in num and ce from position i. Helpers
			' that add one digit per pass use ce, and a few use ca to name a leading digit.
			ca = temp.Substring(A.j.re(650472), A.j.re(650476))
			ce = temp.Substring(i, A.j.re(650480))

			' The same helper is called on every pass, and its own position checks decide what
			' each pass adds. If tot matches none of the listed values, words stays Nothing and
			' the Trim in the return throws NullReferenceException.
			If (tot = A.j.re(650484)) Then
				words = DigitToWord(ce)

			ElseIf (tot = A.j.re(650488)) Then
				words = TwoDigitsToWords(ca, ce)

			ElseIf (tot = A.j.re(650492)) Then
				words = HundredsToWords(ca, i, ce)
			ElseIf (tot = A.j.re(650496)) Then
				words = ThousandsToWords(ca, i, ce)

			ElseIf (tot = A.j.re(650500)) Then
				words = TenThousandsToWords(ca, i, ce)

			ElseIf (tot = A.j.re(650504)) Then
				words = LakhsToWords(ca, i, ce)

			ElseIf (tot = A.j.re(650508)) Then
				words = TenLakhsToWords(ca, i, ce)
			ElseIf (tot = A.j.re(650512)) Then
				words = CroresToWords(ca, i, ce)
			ElseIf (tot = A.j.re(650516)) Then
				words = TenCroresToWords(ca, i, ce)
			ElseIf (tot = A.j.re(650520)) Then
				words = HundredCroresToWords(ca, i, ce)
			End If

			' i advances by a fixed step from A.j.re, and the loop ends once i is no longer below
			' tot.
			i = i + A.j.re(650524)
		Loop While (i < tot)


		' Only the last helper call's text is kept, which is enough because each helper
		' accumulates into the result field across passes. Fixed texts from A.k.sj are placed
		' before and after the trimmed words.
		Return A.k.sj(891555) + words.Trim() + A.k.sj(891570)



	End Function

	''' <summary>
	''' actual function for converting number to string with the help of other function called
	''' </summary>
	''' <param name="no">number to be convert</param>
	''' <returns>String: convert string along without Rupees and paise</returns>
	''' <remarks>Required other functions</remarks>
	Public Function ConverttoStringwithoutRuppes(ByVal no As Double) As String

		' This method takes the same steps as ConverttoString but uses its own A.j.re keys, so a
		' change to the digit handling has to be made in both methods.
		number = no

		Dim num As String
		Dim ca As String
		Dim ce As String

		Dim i As Int32
		Dim k As Int32

		Dim temp As String
		num = Math.Truncate(no)

		k = num.IndexOf(A.k.sj(1631))
		If k <> A.j.re(650528) Then
			num = num.Substring(A.j.re(650532), k)
		End If
		tot = num.Length

		i = A.j.re(650536)

		Dim words As String

		Do
			temp = num
			ca = temp.Substring(A.j.re(650540), A.j.re(650544))
			ce = temp.Substring(i, A.j.re(650548))

			If (tot = A.j.re(650552)) Then
				words = DigitToWord(ce)

			ElseIf (tot = A.j.re(650556)) Then
				words = TwoDigitsToWords(ca, ce)

			ElseIf (tot = A.j.re(650560)) Then
				words = HundredsToWords(ca, i, ce)
			ElseIf (tot = A.j.re(650564)) Then
				words = ThousandsToWords(ca, i, ce)

			ElseIf (tot = A.j.re(650568)) Then
				words = TenThousandsToWords(ca, i, ce)

			ElseIf (tot = A.j.re(650572)) Then
				words = LakhsToWords(ca, i, ce)

			ElseIf (tot = A.j.re(650576)) Then
				words = TenLakhsToWords(ca, i, ce)
			ElseIf (tot = A.j.re(650580)) Then
				words = CroresToWords(ca, i, ce)
			ElseIf (tot = A.j.re(650584)) Then
				words = TenCroresToWords(ca, i, ce)
			ElseIf (tot = A.j.re(650588)) Then
				words = HundredCroresToWords(ca, i, ce)
			End If

			i = i + A.j.re(650592)
		Loop While (i < tot)


		' It returns the trimmed words alone, without the texts that ConverttoString wraps around
		' them.
		Return words.Trim()

	End Function

#Region "function to convert string to number "

	''' <summary>
	''' Assign Number according to digit for simple number
	''' </summary>
	''' <param name="e">number as digit</param>
	''' <returns>Equivalent String</returns>
	''' <remarks></remarks>
	Private Function DigitToWord(ByVal e As String) As String
		' Maps one digit string to its word through a Select Case on A.k.sj keys. A string that
		' matches no case returns Nothing, which VB string concatenation treats as empty, but a
		' caller that calls Trim on that result throws.
		Dim i As String
		Select Case e
			Case A.k.sj(277781)
				' The key 277781 yields an empty word whenever tot is above the value from
				' A.j.re(650604), so that digit adds nothing inside longer numbers and gets its
				' own word only in short ones.
				If tot > A.j.re(650604) Then
					i = ""
				Else : i = A.k.sj(891581)
				End If
			Case A.k.sj(277216)
				i = A.k.sj(891592)
			Case A.k.sj(277282)
				i = A.k.sj(891601)
			Case A.k.sj(277778)
				i = A.k.sj(891610)
			Case A.k.sj(415271)
				i = A.k.sj(891623)
			Case A.k.sj(417334)
				i = A.k.sj(891634)
			Case A.k.sj(417331)
				i = A.k.sj(891645)
			Case A.k.sj(417328)
				i = A.k.sj(891654)
			Case A.k.sj(529508)
				i = A.k.sj(891667)
			Case A.k.sj(529626)
				i = A.k.sj(891680)
		End Select
		Return i
	End Function

	''' <summary>
	''' convert string from two digit number
	''' </summary>
	''' <param name="e">first digit of number</param>
	''' <param name="i">second digit of number</param>
	''' <returns>equivalent string</returns>
	''' <remarks></remarks>
	Private Function TwoDigitsToWords(ByVal e As String, ByVal i As String) As String
		' Picks the word for a pair first by the leading digit e and then by the second digit i.
		' One leading case hands the whole job to DigitToWord(i), one gives a separate fixed word
		' for each second digit, and the rest join a fixed prefix word to DigitToWord(i), using
		' the prefix alone when i matches 277781. A leading digit that matches no case returns
		' Nothing.
		Dim o As String
		Select Case e

			Case A.k.sj(277781)
				' Going through DigitToWord applies its tot check, so the word for this pair
				' depends on the length of the whole number being converted.
				o = DigitToWord(i)


			Case A.k.sj(277216)
				Select Case i

					Case A.k.sj(277781)

						o = A.k.sj(891691)

					Case A.k.sj(277216)
						o = A.k.sj(891700)

					Case A.k.sj(277282)
						o = A.k.sj(891715)

					Case A.k.sj(277778)
						o = A.k.sj(891732)

					Case A.k.sj(415271)
						o = A.k.sj(891751)

					Case A.k.sj(417334)
						o = A.k.sj(891768)

					Case A.k.sj(417331)
						o = A.k.sj(891785)

					Case A.k.sj(417328)
						o = A.k.sj(891802)

					Case A.k.sj(529508)
						o = A.k.sj(891823)

					' Case Else catches every second digit not listed above, including strings
					' that are not digits at all.
					Case Else
						o = A.k.sj(891842)
				End Select
			Case A.k.sj(277282)
				Select Case i

					Case A.k.sj(277781)
						o = A.k.sj(891859)

					Case Else
						o = A.k.sj(891859) + DigitToWord(i)

				End Select
			Case A.k.sj(277778)
				Select Case i

					Case A.k.sj(277781)
						o = A.k.sj(891874)

					Case Else
						o = A.k.sj(891874) + DigitToWord(i)
				End Select
			Case A.k.sj(415271)
				Select Case i

					Case A.k.sj(277781)
						o = A.k.sj(891889)

					Case Else
						o = A.k.sj(891889) + DigitToWord(i)
				End Select
			Case A.k.sj(417334)
				Select Case i

					Case A.k.sj(277781)
						o = A.k.sj(891902)

					Case Else
						o = A.k.sj(891902) + DigitToWord(i)
				End Select
			Case A.k.sj(417331)
				Select Case i

					Case A.k.sj(277781)
						o = A.k.sj(891915)

					Case Else
						o = A.k.sj(891915) + DigitToWord(i)
				End Select
			Case A.k.sj(417328)
				Select Case i

					Case A.k.sj(277781)
						o = A.k.sj(891928)

					Case Else
						o = A.k.sj(891928) + DigitToWord(i)
				End Select
			Case A.k.sj(529508)
				Select Case i

					Case A.k.sj(277781)
						o = A.k.sj(891945)

					Case Else
						o = A.k.sj(891945) + DigitToWord(i)
				End Select
			Case A.k.sj(529626)
				Select Case i

					Case A.k.sj(277781)
						o = A.k.sj(891960)

					Case Else
						o = A.k.sj(891960) + DigitToWord(i)
				End Select

		End Select
		Return o
	End Function

	''' <summary>
	''' convert string from  number greater than hundred or thousand
	''' </summary>
	''' <param name="e">first digit</param>
	''' <param name="i">iterator of number place</param>
	''' <param name="o">second digit</param>
	''' <returns>equivalent string</returns>
	''' <remarks></remarks>
	Private Function HundredsToWords(ByVal e As String, ByVal i As Int32, ByVal o As String) As String


		' Each If fires at exactly one value of i. This block assigns result with = instead of
		' appending, so it starts the text for the conversion, and it must be reached before the
		' blocks that append.
		If (i = A.j.re(650896)) Then
			result = DigitToWord(e)
			result += A.k.sj(891973)
		End If

		If (i = A.j.re(650900)) Then

			' The digit is parked here until the next block pairs it with its own o.
			strten = o

		End If

		If (i = A.j.re(650904)) Then

			' When both the parked digit and o match the key 277781, the pair gets no word and
			' only the fixed text A.k.sj(1620) is appended. Every helper below uses this same rule
			' for its pairs.
			If (strten = A.k.sj(277781) And o = A.k.sj(277781)) Then
				result += A.k.sj(1620)
			Else
				result += TwoDigitsToWords(strten, o)
			End If
		End If

		Return result

	End Function

	''' <summary>
	''' The parameters are Object, so these comparisons are late-bound: i is compared with an
	''' Integer, and e and o with strings, coerced at run time.
	''' </summary>
	Private Function ThousandsToWords(ByVal e As Object, ByVal i As Object, ByVal o As Object) As String


		If (i = A.j.re(650924)) Then

			result = DigitToWord(e)
			result += A.k.sj(891992)
		End If

		If (i = A.j.re(650932)) Then


			If (o = A.k.sj(277781)) Then
				result += A.k.sj(1620)
			ElseIf (DigitToWord(o).Trim.Length > A.j.re(650944)) Then
				result = result + DigitToWord(o) + A.k.sj(892011)

			Else
				result = result
			End If
		End If

		If (i = A.j.re(650948)) Then

			strten = o

		End If
		If (i = A.j.re(650956)) Then

			If (strten = A.k.sj(277781) And o = A.k.sj(277781)) Then
				result += A.k.sj(1620)
			Else
				result = result + TwoDigitsToWords(strten, o)
			End If
		End If
		Return result
	End Function


	''' <summary>
	''' convert string from string having number of thousands
	''' </summary>
	''' <param name="e">first digit of number</param>
	''' <param name="i">iterator of number place</param>
	''' <param name="o">second digit</param>
	''' <returns>equivalent string</returns>
	''' <remarks></remarks>
	Private Function TenThousandsToWords(ByVal e As String, ByVal i As Int32, ByVal o As String) As String

		' TwoDigitsToWords in the next block reads strten, and only this block sets it here, so
		' this position must come up first in the loop.
		If (i = A.j.re(650976)) Then

			strten = o

		End If
		If (i = A.j.re(650980)) Then


			' Assigning with = makes the leading pair, followed by suffix A.k.sj(891992), the
			' start of the text.
			result = TwoDigitsToWords(strten, o)
			result += A.k.sj(891992)


		End If

		If (i = A.j.re(650984)) Then

			If (o = A.k.sj(277781)) Then
				result += A.k.sj(1620)
			Else

				' The single digit gets suffix A.k.sj(892011), the same one ThousandsToWords and
				' LakhsToWords use for this place.
				result = result + DigitToWord(o) + A.k.sj(892011)

			End If
		End If

		If (i = A.j.re(650996)) Then

			strten = ""
			' strten is reused for the final pair, replacing the digit from the leading pair after
			' that pair has been consumed.
			strten = o

		End If

		If (i = A.j.re(651000)) Then

			If (strten = (A.k.sj(277781)) And o = (A.k.sj(277781))) Then
				result += A.k.sj(1620)

			Else

				Dim j As String = TwoDigitsToWords(strten, o)
				result += j


			End If
		End If
		Return result

	End Function
	''' <summary>
	''' i is a String here, so the caller's Int32 is converted on the way in, and each test compares
	''' it with a value from A.j.aaos instead of A.j.re.
	''' </summary>
	Private Function LakhsToWords(ByVal e As String, ByVal i As String, ByVal o As String) As String

		If (i = A.j.aaos(651020)) Then


			' Unlike HundredsToWords, the leading word here comes from o, the digit at position i,
			' not from e.
			result = DigitToWord(o) + A.k.sj(892028)

		End If

		If (i = A.j.aaos(651028)) Then

			strten = o

		End If

		If (i = A.j.aaos(651036)) Then

			' TwoDigitsToWords is called twice: once to test whether the pair yields text longer
			' than the value from A.j.re(651044), and once to append it with its suffix. A pair
			' with no text adds nothing, not even the suffix.
			If (TwoDigitsToWords(strten, o).Trim.Length > A.j.re(651044)) Then
				result += TwoDigitsToWords(strten, o) + (A.k.sj(891992))
			Else
				result += ""
			End If

		End If
		If (i = A.j.aaos(651048)) Then

			If (o = A.k.sj(277781)) Then
				result += A.k.sj(1620)
			Else

				result += DigitToWord(o) + A.k.sj(892011)
			End If

		End If
		If (i = A.j.aaos(651064)) Then

			strten = ""
			strten = o

		End If
		If (i = A.j.aaos(651072)) Then
			If (strten = (A.k.sj(277781)) And o = (A.k.sj(277781))) Then
				result += A.k.sj(1620)

			Else

				Dim j As String = TwoDigitsToWords(strten, o)
				result += j

			End If
		End If
		Return result
	End Function

	''' <summary>
	''' convert string from string having number of hundred thousands and more
	''' </summary>
	''' <param name="e">first digit of number</param>
	''' <param name="i">iterator of number place</param>
	''' <param name="o">second digit</param>
	''' <returns>equivalent string</returns>
	''' <remarks></remarks>
	Private Function TenLakhsToWords(ByVal e As String, ByVal i As Int32, ByVal o As String) As String


		If (i = A.j.re(651096)) Then

			strten = o

		End If
		If (i = A.j.re(651100)) Then

			If (strten = A.k.sj(277781) And o = A.k.sj(277781)) Then
				result += A.k.sj(1620)

			Else

				' Suffix A.k.sj(892039) follows the leading pair here, while the same suffix
				' follows the second group in CroresToWords and the second pair in
				' TenCroresToWords. Each helper thus shifts the word scale by its own digit count.
				result = TwoDigitsToWords(strten, o) + A.k.sj(892039)

			End If
		End If

		If (i = A.j.re(651120)) Then

			strten = o

		End If

		If (i = A.j.re(651124)) Then

			If (strten = A.k.sj(277781) And o = A.k.sj(277781)) Then
				result += A.k.sj(1620)

			Else
				' The second pair gets suffix A.k.sj(891992), the one that ThousandsToWords and
				' TenThousandsToWords put after their leading part.
				result = result + TwoDigitsToWords(strten, o) + A.k.sj(891992)

			End If
		End If
		If (i = A.j.re(651144)) Then

			If (o = A.k.sj(277781)) Then
				result += A.k.sj(1620)
			Else

				result = result + DigitToWord(o) + A.k.sj(892011)

			End If
		End If

		If (i = A.j.re(651156)) Then

			strten = ""
			strten = o

		End If

		If (i = A.j.re(651160)) Then

			If (strten = (A.k.sj(277781)) And o = (A.k.sj(277781))) Then
				result += A.k.sj(1620)

			Else

				Dim j As String = TwoDigitsToWords(strten, o)
				result += j

			End If
		End If

		Return result
	End Function


	''' <summary>
	''' convert string from string having number of hundred thousands and more 4
	''' </summary>
	''' <param name="e">first digit of number</param>
	''' <param name="i">iterator of number place</param>
	''' <param name="o">second digit</param>
	''' <returns>equivalent string</returns>
	''' <remarks></remarks>

	Private Function CroresToWords(ByVal e As String, ByVal i As Int32, ByVal o As String) As String

		' This builds like LakhsToWords with one more leading group: a single digit with suffix
		' A.k.sj(892052), then pairs with suffixes 892039 and 892065, a digit with suffix 892086,
		' and a final pair with no suffix.
		If (i = A.j.re(651180)) Then

			result = DigitToWord(o) + A.k.sj(892052)

		End If

		If (i = A.j.re(651184)) Then

			strten = o

		End If

		If (i = A.j.re(651188)) Then

			If (strten = A.k.sj(277781) And o = A.k.sj(277781)) Then
				result += A.k.sj(1620)

			Else
				result = result + TwoDigitsToWords(strten, o) + A.k.sj(892039)

			End If
		End If

		If (i = A.j.re(651208)) Then


			strten = o

		End If

		If (i = A.j.re(651212)) Then


			If (strten = A.k.sj(277781) And o = A.k.sj(277781)) Then
				result += A.k.sj(1620)

			Else
				result = result + TwoDigitsToWords(strten, o) + A.k.sj(892065)

			End If
		End If

		If (i = A.j.re(651232)) Then

			If (o = A.k.sj(277781)) Then
				result += A.k.sj(1620)
			Else

				result = result + DigitToWord(o) + A.k.sj(892086)

			End If

		End If


		If (i = A.j.re(651244)) Then

			strten = ""
			strten = o

		End If

		If (i = A.j.re(651248)) Then

			If (strten = (A.k.sj(277781)) And o = (A.k.sj(277781))) Then
				result += A.k.sj(1620)

			Else

				Dim j As String = TwoDigitsToWords(strten, o)
				result += j


			End If
		End If
		Return result

	End Function


	''' <summary>
	''' convert string from string having number of hundred thousands and more 5
	''' </summary>
	''' <param name="e">first digit of number</param>
	''' <param name="i">iterator of number place</param>
	''' <param name="o">second digit</param>
	''' <returns>equivalent string</returns>
	''' <remarks></remarks>

	Private Function TenCroresToWords(ByVal e As String, ByVal i As Int32, ByVal o As String) As String


		' The sequence is a pair with suffix 892105, a pair with 892039, a pair with 892065, a
		' digit with 892086 and then a final pair. Each pair's first digit is parked in strten by
		' the block just before it.
		If (i = A.j.re(651268)) Then

			strten = o

		End If

		If (i = A.j.re(651272)) Then

			If (strten = (A.k.sj(277781)) And o = (A.k.sj(277781))) Then
				result += A.k.sj(1620)

			Else

				' This pair opens the text with =, so the blocks after it append to it.
				result = TwoDigitsToWords(strten, o) + A.k.sj(892105)

			End If
		End If

		If (i = A.j.re(651292)) Then

			strten = o

		End If

		If (i = A.j.re(651296)) Then

			If (strten = (A.k.sj(277781)) And o = (A.k.sj(277781))) Then
				result += A.k.sj(1620)
			Else

				result = result + TwoDigitsToWords(strten, o) + A.k.sj(892039)

			End If
		End If

		If (i = A.j.re(651316)) Then

			strten = o

		End If

		If (i = A.j.re(651320)) Then

			If (strten = A.k.sj(277781) And o = A.k.sj(277781)) Then
				result += A.k.sj(1620)
			Else

				result = result + TwoDigitsToWords(strten, o) + A.k.sj(892065)

			End If
		End If

		If (i = A.j.re(651340)) Then

			If (o = A.k.sj(277781)) Then
				result += A.k.sj(1620)
			Else

				result = result + DigitToWord(o) + A.k.sj(892086)
			End If
		End If

		If (i = A.j.re(651352)) Then

			strten = ""
			strten = o

		End If

		If (i = A.j.re(651356)) Then

			If (strten = (A.k.sj(277781)) And o = (A.k.sj(277781))) Then
				result += A.k.sj(1620)

			Else

				Dim j As String = TwoDigitsToWords(strten, o)
				result += j


			End If
		End If


		Return result
	End Function


	''' <summary>
	''' Like TenCroresToWords, but it opens with a single leading digit taken from e, followed by
	''' the suffix A.k.sj(891973) that HundredsToWords also uses, before the same chain of pairs.
	''' </summary>
	Private Function HundredCroresToWords(ByVal e As String, ByVal i As Int32, ByVal o As String) As String

		If (i = A.j.re(651376)) Then
			result = DigitToWord(e)
			result += A.k.sj(891973)
		End If

		If (i = A.j.re(651380)) Then

			strten = o

		End If

		If (i = A.j.re(651384)) Then

			If (strten = (A.k.sj(277781)) And o = (A.k.sj(277781))) Then
				result += A.k.sj(1620)

			Else

				result = result + TwoDigitsToWords(strten, o) + A.k.sj(892105)

			End If
		End If

		If (i = A.j.re(651404)) Then

			strten = o

		End If

		If (i = A.j.re(651408)) Then

			If (strten = A.k.sj(277781) And o = A.k.sj(277781)) Then
				result += A.k.sj(1620)
			Else

				result = result + TwoDigitsToWords(strten, o) + A.k.sj(892039)

			End If
		End If
		If (i = A.j.re(651428)) Then

			strten = o

		End If

		If (i = A.j.re(651432)) Then

			If (strten = A.k.sj(277781) And o = A.k.sj(277781)) Then
				result += A.k.sj(1620)
			Else

				result = result + TwoDigitsToWords(strten, o) + A.k.sj(892065)

			End If
		End If
		If (i = A.j.re(651452)) Then

			If (o = A.k.sj(277781)) Then
				result += A.k.sj(1620)
			Else

				result = result + DigitToWord(o) + A.k.sj(892086)

			End If
		End If

		If (i = A.j.re(651464)) Then

			strten = ""
			strten = o

		End If

		If (i = A.j.re(651468)) Then

			If (strten = (A.k.sj(277781)) And o = (A.k.sj(277781))) Then
				result += A.k.sj(1620)
			Else

				' The last pair carries no suffix, so the text ends with its plain word, or with
				' A.k.sj(1620) when both digits match 277781.
				Dim j As String = TwoDigitsToWords(strten, o)
				result += j

			End If
		End If
		Return result
	End Function

#End Region


End Class
