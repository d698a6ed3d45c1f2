' The program-wide values the screens read as Globals.X: the program caption, the sheet rows the
' AOC-4 checks start from and their counters, and the length limit of the plain-English field.
Namespace Globals

    Public Module GlobalValues
        Public Const gc_str_software_Caption As String = "NORROTIA"
        Public Const msj_aplicación As String = "NORROTIA"
        Public Const gc_int_number_of_characters_in_field_in_Plain_English As Integer = 500

        ''' <summary>A cell counts as filled when its trimmed text is longer than this.</summary>
        Public Const wbString As Integer = 0
        ''' <summary>The first data rows of the sheets (row 1 holds the headings).</summary>
        Public Const wbyear As Integer = 2
        Public Const wbNoteStart As Integer = 2
        ''' <summary>Counters start at these and go up by wbIdx.</summary>
        Public Const wbIdx As Integer = 1
        Public Const wbIdxStart As Integer = 0
        Public Const wbNoteEnd As Integer = 0
        Public Const wbDefect As Integer = 0
        ''' <summary>The difference of the two totals that counts as balanced.</summary>
        Public Const wbdef As Integer = 0
    End Module

End Namespace
