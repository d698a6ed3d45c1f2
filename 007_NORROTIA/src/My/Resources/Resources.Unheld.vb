' Resources the code names and no file holds, in their plainest working form: every picture is a
' blank placeholder and every text is empty, except the stored values of a choice (SW_YES/SW_NO, SW4..SW7:
' the first, second, third or no option; Yes/No, 1 and 0, which the Form 20B grid's Signed column is read
' against), which must differ to be read back, and the Form 20B screen's check messages.
Namespace My.Resources

    Partial Friend Module Resources
        ''' <summary>
        ''' These properties join the partial module Resources, so each name here must differ from
        ''' every property its other part declares. As module members they are reached as
        ''' My.Resources.Name, with no module name between.
        ''' </summary>
        Friend ReadOnly Property FillNullElement() As String
            Get
                ' A fixed English literal, not a ResourceManager lookup, so it reads the same
                ' under any UI culture, as does every text in this module.
                Return "Please fill in this entry."
            End Get
        End Property
        Friend ReadOnly Property ConfigMaxFolderName() As String
            Get
                Return ""
            End Get
        End Property
        ''' <summary>
        ''' Yes and SW4 both give "1", and No and SW7 both give "0", so a stored "1" equals either
        ''' value and cannot show which of the two wrote it.
        ''' </summary>
        Friend ReadOnly Property Yes() As String
            Get
                Return "1"
            End Get
        End Property
        ''' <summary>
        ''' No must differ from Yes: if both returned the same text, a Signed value that passes a
        ''' test against Yes would also pass one against No.
        ''' </summary>
        Friend ReadOnly Property No() As String
            Get
                Return "0"
            End Get
        End Property
        ''' <summary>
        ''' SW_YES and SW_NO are words, not digits, so a value stored from them never equals Yes or
        ''' No ("1" and "0"); the two pairs cannot be mixed in one comparison.
        ''' </summary>
        Friend ReadOnly Property SW_YES() As String
            Get
                Return "Yes"
            End Get
        End Property
        Friend ReadOnly Property SW_NO() As String
            Get
                Return "No"
            End Get
        End Property
        ''' <summary>
        ''' The four option values are "1", "2", "3" and "0". The first three count up from one and
        ''' the no-option value stands apart at zero, so each of the four reads back to exactly one
        ''' option.
        ''' </summary>
        Friend ReadOnly Property SW4() As String
            Get
                Return "1"
            End Get
        End Property
        Friend ReadOnly Property SW5() As String
            Get
                Return "2"
            End Get
        End Property
        Friend ReadOnly Property SW6() As String
            Get
                Return "3"
            End Get
        End Property
        Friend ReadOnly Property SW7() As String
            Get
                Return "0"
            End Get
        End Property
        Friend ReadOnly Property ConfigMaxServerPath() As String
            Get
                Return ""
            End Get
        End Property
        Friend ReadOnly Property CCompulsory() As String
            Get
                Return "Please tick this confirmation."
            End Get
        End Property
        ' The ADT-1 sample that frm_AcountADT previews (shipped under Templates\DEF).
        Friend ReadOnly Property smplADT1() As String
            Get
                ' Only the file name, with no folder part, so whoever opens it joins it to a
                ' folder first.
                Return "smplADT1.rtf"
            End Get
        End Property
        Friend ReadOnly Property cpc() As String
            Get
                Return ""
            End Get
        End Property
        Friend ReadOnly Property StopServices() As String
            Get
                Return ""
            End Get
        End Property
        Friend ReadOnly Property ConfigMaxLocalPath() As String
            Get
                Return ""
            End Get
        End Property
        Friend ReadOnly Property ConfigMaxFileName() As String
            Get
                Return ""
            End Get
        End Property
        ''' <summary>
        ''' The three ChkdtBasicbaseDateComp texts each name a different date ordering: director
        ''' approval against report approval, against the start of the year, and signing against
        ''' director approval. The three therefore read differently.
        ''' </summary>
        Friend ReadOnly Property ChkdtBasicbaseDateComp() As String
            Get
                Return "The report approval date of the director is before the approval date of the report."
            End Get
        End Property
        Friend ReadOnly Property ChkdtBasicbaseDateComp1() As String
            Get
                Return "The report approval date of the director is before the beginning of the year."
            End Get
        End Property
        Friend ReadOnly Property ChkdtBasicbaseDateComp2() As String
            Get
                Return "The date of signing is after the report approval date of the director."
            End Get
        End Property
        Friend ReadOnly Property ApplicationName() As String
            Get
                Return ""
            End Get
        End Property
        ''' <summary>
        ''' All eleven CheckRadioBtn texts return the same empty text, so none of them tells the
        ''' radio groups apart.
        ''' </summary>
        Friend ReadOnly Property CheckRadioBtnFemm() As String
            Get
                Return ""
            End Get
        End Property
        Friend ReadOnly Property CheckRadioBtnGrp1() As String
            Get
                Return ""
            End Get
        End Property
        Friend ReadOnly Property CheckRadioBtnGrp1b() As String
            Get
                Return ""
            End Get
        End Property
        Friend ReadOnly Property CheckRadioBtnGrp2() As String
            Get
                Return ""
            End Get
        End Property
        Friend ReadOnly Property CheckRadioBtnGrp2a() As String
            Get
                Return ""
            End Get
        End Property
        Friend ReadOnly Property CheckRadioBtnGrp3() As String
            Get
                Return ""
            End Get
        End Property
        Friend ReadOnly Property CheckRadioBtnGrp4() As String
            Get
                Return ""
            End Get
        End Property
        Friend ReadOnly Property CheckRadioBtnGrp5() As String
            Get
                Return ""
            End Get
        End Property
        Friend ReadOnly Property CheckRadioBtnGrp6() As String
            Get
                Return ""
            End Get
        End Property
        Friend ReadOnly Property CheckRadioBtnGrp7() As String
            Get
                Return ""
            End Get
        End Property
        Friend ReadOnly Property CheckRadioBtnGrp8() As String
            Get
                Return ""
            End Get
        End Property
        ''' <summary>
        ''' ChkDir34Audit, ChkIsinSecContr and ChkRound are whole sentences, ready to show without
        ''' joining other text to them.
        ''' </summary>
        Friend ReadOnly Property ChkDir34Audit() As String
            Get
                Return "A director chosen for the report is also chosen among the auditors."
            End Get
        End Property
        Friend ReadOnly Property ChkIsinSecContr() As String
            Get
                Return "The shares of the chosen directors exceed the number of shares subscribed."
            End Get
        End Property
        Friend ReadOnly Property ChkRound() As String
            Get
                Return "Please choose at least one director."
            End Get
        End Property
        ''' <summary>
        ''' The one confirming text in this module; every other non-empty message here asks for an
        ''' entry or a tick, or reports a rule broken.
        ''' </summary>
        Friend ReadOnly Property ChkSaveSuccess() As String
            Get
                Return "Record saved successfully."
            End Get
        End Property
    End Module

    ''' <summary>
    ''' Not partial and not part of Resources, so Blank is called through the module name, as
    ''' BlankPicture.Blank, by every picture class below and by W23AC_Resource.
    ''' </summary>
    Friend Module BlankPicture
        ''' <summary>A new 1 x 1 transparent picture for each caller, which may dispose it.</summary>
        Friend Function Blank() As System.Drawing.Bitmap
            ' No instance is cached. Two reads of the same picture give two different Bitmap
            ' objects, so a reference comparison between them is never equal, and disposing one
            ' leaves the other usable.
            Return New System.Drawing.Bitmap(1, 1)
        End Function
    End Module

    ''' <summary>
    ''' Each picture class here holds only Shared properties, so callers name them as
    ''' My.Resources.icons.close and so on without making an instance. A picture name found in
    ''' several classes (close, save, NewDoc, EditDoc) gives the same kind of blank picture in each.
    ''' </summary>
    Friend NotInheritable Class icons
        Friend Shared ReadOnly Property add_file() As System.Drawing.Bitmap
            Get
                Return BlankPicture.Blank()
            End Get
        End Property
        Friend Shared ReadOnly Property EditDoc() As System.Drawing.Bitmap
            Get
                Return BlankPicture.Blank()
            End Get
        End Property
        Friend Shared ReadOnly Property Down() As System.Drawing.Bitmap
            Get
                Return BlankPicture.Blank()
            End Get
        End Property
        Friend Shared ReadOnly Property NewDoc() As System.Drawing.Bitmap
            Get
                Return BlankPicture.Blank()
            End Get
        End Property
        Friend Shared ReadOnly Property Report() As System.Drawing.Bitmap
            Get
                Return BlankPicture.Blank()
            End Get
        End Property
        Friend Shared ReadOnly Property Up() As System.Drawing.Bitmap
            Get
                Return BlankPicture.Blank()
            End Get
        End Property
        Friend Shared ReadOnly Property close() As System.Drawing.Bitmap
            Get
                Return BlankPicture.Blank()
            End Get
        End Property
        Friend Shared ReadOnly Property save() As System.Drawing.Bitmap
            Get
                Return BlankPicture.Blank()
            End Get
        End Property
    End Class

    ''' <summary>
    ''' Import and delete1 appear in this class only, and xls1 here and in Icons512. Each is still a
    ''' new 1 x 1 picture per read.
    ''' </summary>
    Friend NotInheritable Class Brasatia_Imagenes
        Friend Shared ReadOnly Property Import() As System.Drawing.Bitmap
            Get
                Return BlankPicture.Blank()
            End Get
        End Property
        Friend Shared ReadOnly Property NewDoc() As System.Drawing.Bitmap
            Get
                Return BlankPicture.Blank()
            End Get
        End Property
        Friend Shared ReadOnly Property close() As System.Drawing.Bitmap
            Get
                Return BlankPicture.Blank()
            End Get
        End Property
        Friend Shared ReadOnly Property delete1() As System.Drawing.Bitmap
            Get
                Return BlankPicture.Blank()
            End Get
        End Property
        Friend Shared ReadOnly Property save() As System.Drawing.Bitmap
            Get
                Return BlankPicture.Blank()
            End Get
        End Property
        Friend Shared ReadOnly Property xls1() As System.Drawing.Bitmap
            Get
                Return BlankPicture.Blank()
            End Get
        End Property
    End Class

    ''' <summary>
    ''' IMAGES and Icons512 both give movie_file; the two are separate objects, like every picture
    ''' read.
    ''' </summary>
    Friend NotInheritable Class IMAGES
        Friend Shared ReadOnly Property NewDoc() As System.Drawing.Bitmap
            Get
                Return BlankPicture.Blank()
            End Get
        End Property
        Friend Shared ReadOnly Property close() As System.Drawing.Bitmap
            Get
                Return BlankPicture.Blank()
            End Get
        End Property
        Friend Shared ReadOnly Property delete() As System.Drawing.Bitmap
            Get
                Return BlankPicture.Blank()
            End Get
        End Property
        Friend Shared ReadOnly Property movie_file() As System.Drawing.Bitmap
            Get
                Return BlankPicture.Blank()
            End Get
        End Property
        Friend Shared ReadOnly Property save() As System.Drawing.Bitmap
            Get
                Return BlankPicture.Blank()
            End Get
        End Property
    End Class

    Friend NotInheritable Class Icons512
        Friend Shared ReadOnly Property EditDoc() As System.Drawing.Bitmap
            Get
                Return BlankPicture.Blank()
            End Get
        End Property
        Friend Shared ReadOnly Property close() As System.Drawing.Bitmap
            Get
                Return BlankPicture.Blank()
            End Get
        End Property
        Friend Shared ReadOnly Property movie_file() As System.Drawing.Bitmap
            Get
                Return BlankPicture.Blank()
            End Get
        End Property
        Friend Shared ReadOnly Property xls1() As System.Drawing.Bitmap
            Get
                Return BlankPicture.Blank()
            End Get
        End Property
    End Class

    Friend NotInheritable Class ImageResourceOCIS
        Friend Shared ReadOnly Property EditDoc() As System.Drawing.Bitmap
            Get
                Return BlankPicture.Blank()
            End Get
        End Property
        Friend Shared ReadOnly Property NewDoc() As System.Drawing.Bitmap
            Get
                Return BlankPicture.Blank()
            End Get
        End Property
        Friend Shared ReadOnly Property close() As System.Drawing.Bitmap
            Get
                Return BlankPicture.Blank()
            End Get
        End Property
    End Class

    Friend NotInheritable Class ButtonImages
        Friend Shared ReadOnly Property add_file() As System.Drawing.Bitmap
            Get
                Return BlankPicture.Blank()
            End Get
        End Property
        Friend Shared ReadOnly Property close() As System.Drawing.Bitmap
            Get
                Return BlankPicture.Blank()
            End Get
        End Property
    End Class

    Friend NotInheritable Class My_Resoures
        Friend Shared ReadOnly Property _Select() As System.Drawing.Bitmap
            Get
                Return BlankPicture.Blank()
            End Get
        End Property
    End Class

    ''' <summary>
    ''' MsgConstants holds texts rather than pictures, and all three are empty; like the picture
    ''' classes, its members are Shared and are called on the class.
    ''' </summary>
    Friend NotInheritable Class MsgConstants
        Friend Shared ReadOnly Property ADDIN_Manual_FileName() As String
            Get
                Return ""
            End Get
        End Property
        Friend Shared ReadOnly Property Selectreport() As String
            Get
                Return ""
            End Get
        End Property
        Friend Shared ReadOnly Property enddatemsg() As String
            Get
                Return ""
            End Get
        End Property
    End Class

    ''' <summary>
    ''' Unlike the module's Yes and No, both properties here return the same empty text. A value
    ''' tested against Resource_UI.Yes therefore also matches Resource_UI.No; the distinct stored
    ''' values are the module's "1" and "0".
    ''' </summary>
    Friend NotInheritable Class Resource_UI
        Friend Shared ReadOnly Property No() As String
            Get
                Return ""
            End Get
        End Property
        Friend Shared ReadOnly Property Yes() As String
            Get
                Return ""
            End Get
        End Property
    End Class

End Namespace

Namespace Global.Resources

    ''' <summary>The resource set frm_ExportList's designer names by its full name; its pictures are blank placeholders.</summary>
    Friend NotInheritable Class W23AC_Resource
        ''' <summary>
        ''' W23AC_Resource lives in Global.Resources, outside the program's root namespace, so it
        ''' reaches the blank-picture module by its full name, NORROTIA.My.Resources.BlankPicture.
        ''' </summary>
        Friend Shared ReadOnly Property close() As System.Drawing.Bitmap
            Get
                Return NORROTIA.My.Resources.BlankPicture.Blank()
            End Get
        End Property
        Friend Shared ReadOnly Property delete() As System.Drawing.Bitmap
            Get
                Return NORROTIA.My.Resources.BlankPicture.Blank()
            End Get
        End Property
    End Class

    ''' <summary>The message texts and labels that some screens name under Resources; each is empty.</summary>
    Friend NotInheritable Class messages
        ''' <summary>
        ''' Shared, so it is called as Resources.messages.g_MessageCaption with no instance; the
        ''' same holds for WordLabel.strNA below.
        ''' </summary>
        Friend Shared ReadOnly Property g_MessageCaption() As String
            Get
                Return ""
            End Get
        End Property
    End Class

    Friend NotInheritable Class WordLabel
        Friend Shared ReadOnly Property strNA() As String
            Get
                Return ""
            End Get
        End Property
    End Class

End Namespace
