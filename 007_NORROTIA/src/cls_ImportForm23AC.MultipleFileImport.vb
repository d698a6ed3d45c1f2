Imports System.Xml
Imports W23AC.W23ACDatabase

Partial Public Class cls_ImportForm23AC

    ''' <summary>
    ''' zvk is read right after each abdt call. Above zero, zvn gets MSG_ALREADY_EXISTS; otherwise
    ''' it gets MSG_ADD.
    ''' </summary>
    Private zvk As Integer
    Private zvn As Integer
    ''' <summary>
    ''' Path each archive is unzipped into. It is deleted before every unzip and then loaded as XML
    ''' into zvp.
    ''' </summary>
    Private zvo As String = Application.StartupPath & "\Temp_art62.xml"
    Private zvp As Xml.XmlDocument
    ''' <summary>
    ''' Holds the first ART62_DATI element of zvp as a document of its own, rebuilt for every file.
    ''' </summary>
    Private zvq As Xml.XmlDocument

    ''' <summary>
    ''' Value of ART62_TIPO_RET for the current file. It is used when zvu is zero and again in the
    ''' second pass.
    ''' </summary>
    Private zvt As String
    ''' <summary>
    ''' Result of abds on ART62_TOTALE_COMPONENTI. Above zero, the file is imported at once by type;
    ''' zero or less sends it through the checks in the second branch.
    ''' </summary>
    Private zvu As Integer
    ''' <summary>
    ''' Wait form kept up during the import. It is hidden around each yes/no prompt so it does not
    ''' cover the box, and it is closed and disposed once both passes end.
    ''' </summary>
    Private zvv As frm_wait

#Region "Import from multiple files"

    ''' <summary>
    ''' Runs in two passes over the chosen folder. In the first pass, files whose zvu is above zero
    ''' are imported by type at once, warehouse files with zvu zero are imported only if abdy
    ''' passes, and daily journal files with zvu zero are queued in arrPeriodo2. The second pass
    ''' imports the queued files after all the others. Files that fail to unzip, lack ART62_DATI,
    ''' have an unknown type or fail their check are moved to the Imported subfolder.
    ''' </summary>
    Public Sub ImportDataFromMultipleFiles()
        Dim dat() As String
        Dim xNam As String = ""
        Dim fil As String = ""
        Dim objFileCopiedList As New ArrayList
        Dim arrPeriodo1 As New ArrayList
        Dim arrPeriodo2 As New ArrayList
        Dim strMainPath As String = ""
        Dim i As Integer
        Dim importError As Exception = Nothing

        Dim fb As New FolderBrowserDialog

        fb.Description = "Selezionare la cartella contenente i files da importare"

        fb.ShowNewFolderButton = True

        If fb.ShowDialog = Windows.Forms.DialogResult.OK Then

            strMainPath = fb.SelectedPath

            xNam = fb.SelectedPath & "\ZipFiles"
            ' Destination for moved files. It is created before the loop, and GetFiles lists only
            ' the top folder, so files moved here are never scanned again.
            fil = fb.SelectedPath & "\Imported"

            zvv = New frm_wait
            ' DoEvents lets the wait form paint before the blocking work starts.
            zvv.Show()
            Application.DoEvents()

            ' One Try covers both passes. An exception not caught inside ends the remaining
            ' files; the wait form is still closed and an error message is shown instead of the
            ' completion message.
            Try
                dat = System.IO.Directory.GetFiles(strMainPath)

                System.IO.Directory.CreateDirectory(fil)

                For i = 0 To UBound(dat)

                    Dim ndTes As Xml.XmlNodeList

                    ' Removing the old file means each unzip starts with nothing at zvo.
                    If IO.File.Exists(Me.zvo) = True Then
                        IO.File.Delete(Me.zvo)
                    End If

                    'unzippo il file
                    If m_utility.UnZipAFile(dat(i), Me.zvo) = True Then

                        Me.zvp = New Xml.XmlDocument

                        Me.zvp.Load(Me.zvo)

                        ndTes = Me.zvp.GetElementsByTagName(ART62_DATI)

                        ' Only the first ART62_DATI element is used. A file without one falls to
                        ' the Else that moves it to Imported.
                        If ndTes.Count > 0 Then
                            Me.zvq = New Xml.XmlDocument
                            Me.zvq.LoadXml(ndTes.Item(0).OuterXml)

                            Me.zvy()

                            Me.zvu = Me.abds(Me.abdu(ART62_TOTALE_COMPONENTI))

                            If Me.zvu > 0 Then

                                If Me.abdu(ART62_TIPO_RET) = ART62_MAGAZZINO Then

                                    'periodo imposta
                                    Me.zvx(CONTAB_GIORNALI_PERIODO_IMPOSTA)

                                    ' The value of zvk after abdt decides whether zvn reports an
                                    ' existing entry or a new one.
                                    Me.abdt(CONTAB_GIORNALI_NOME)
                                    If Me.zvk > 0 Then
                                        Me.zvn = MSG_ALREADY_EXISTS
                                    Else
                                        Me.zvn = MSG_ADD
                                    End If

                                    Me.zvw()

                                    ' If zvw returns False, zvz runs directly. If it returns True,
                                    ' the user decides whether zvz runs again; answering No leaves
                                    ' the file where it is, neither imported nor moved.
                                    If Me.zvw(CONTAB_GIORNALI_NOME) = False Then

                                        Me.zvz(CONTAB_GIORNALI_NOME)
                                    Else
                                        Me.zvv.Hide()
                                        Application.DoEvents()

                                        If MessageBox.Show(Me.abdu(ID_CODICE_FORNITURA) & INFO_ALREADY_IMPORTED, MAIN_TITLE_MESSAGE, MessageBoxButtons.YesNo, MessageBoxIcon.Information) = Windows.Forms.DialogResult.Yes Then
                                            Me.zvv.Show()
                                            Application.DoEvents()
                                            Me.zvz(CONTAB_GIORNALI_NOME)
                                        Else
                                            Me.zvv.Show()
                                            Application.DoEvents()
                                        End If

                                    End If

                                ElseIf Me.abdu(ART62_TIPO_RET) = ART62_QUOTIDIANO Then

                                    ' Same flow as the warehouse branch, but with the daily VAT
                                    ' journal keys and GIOR_IVA_ALREADY_IMPORTED as the prompt
                                    ' text.
                                    Me.zvx(CONTAB_GIORNALE_IVA_VENDITE_CORRISPETTIVI_PERIODO_IMPOSTA)

                                    Me.abdt(CONTAB_GIORNALE_IVA_VENDITE_CORRISPETTIVI_NOME)
                                    If Me.zvk > 0 Then
                                        Me.zvn = MSG_ALREADY_EXISTS
                                    Else
                                        Me.zvn = MSG_ADD
                                    End If

                                    Me.zvw()

                                    If Me.zvw(CONTAB_GIORNALE_IVA_VENDITE_CORRISPETTIVI_NOME) = False Then

                                        Me.zvz(CONTAB_GIORNALE_IVA_VENDITE_CORRISPETTIVI_NOME)
                                    Else
                                        Me.zvv.Hide()
                                        Application.DoEvents()

                                        If MessageBox.Show(Me.abdu(ID_CODICE_FORNITURA) & GIOR_IVA_ALREADY_IMPORTED, MAIN_TITLE_MESSAGE, MessageBoxButtons.YesNo, MessageBoxIcon.Information) = Windows.Forms.DialogResult.Yes Then
                                            Me.zvv.Show()
                                            Application.DoEvents()
                                            Me.zvz(CONTAB_GIORNALE_IVA_VENDITE_CORRISPETTIVI_NOME)
                                        Else
                                            Me.zvv.Show()
                                            Application.DoEvents()
                                        End If

                                    End If

                                Else

                                    ' A file with an unknown ART62_TIPO_RET is moved to Imported.
                                    ' Copy does not overwrite, so if a file of that name is
                                    ' already there it throws; the empty Catch then leaves the
                                    ' source in place and unlisted.
                                    Try

                                        System.IO.File.Copy(dat(i), fil & "\" & FileNameFromPath(dat(i)))

                                        System.IO.File.Delete(dat(i))


                                        Dim j As Integer
                                        ' objFileCopiedList records each moved file; j only
                                        ' receives the index that Add returns.
                                        j = objFileCopiedList.Add(dat(i))


                                    Catch ex As Exception


                                    End Try

                                End If

                            Else

                                Me.zvt = Me.abdu(ART62_TIPO_RET)

                                If Me.zvt = ART62_MAGAZZINO Then

                                    ' A warehouse file with zvu zero is imported only when abdy
                                    ' returns True; otherwise it is moved like an unknown file.
                                    If Me.abdy() = True Then

                                        Me.zvx()
                                        Me.zwa()

                                        ' Val gives 0 for text that does not start with a number,
                                        ' so "12" runs zwb and "abc" does not.
                                        If Val(Me.abdu("")) > 0 Then
                                            Me.zwb()
                                        End If

                                        'periodo imposta
                                        Me.zvx(CONTAB_GIORNALI_PERIODO_IMPOSTA)

                                        Me.abdt(CONTAB_GIORNALI_NOME)
                                        If Me.zvk > 0 Then
                                            Me.zvn = MSG_ALREADY_EXISTS
                                        Else
                                            Me.zvn = MSG_ADD
                                        End If

                                        Me.zvw()

                                        ' Unlike the first branch, zvz runs here with no zvw check
                                        ' and no prompt.
                                        Me.zvz(CONTAB_GIORNALI_NOME)

                                    Else

                                        Try

                                            System.IO.File.Copy(dat(i), fil & "\" & FileNameFromPath(dat(i)))

                                            System.IO.File.Delete(dat(i))

                                            objFileCopiedList.Add(dat(i))

                                        Catch ex As Exception


                                        End Try

                                    End If

                                ElseIf Me.zvt = ART62_QUOTIDIANO Then

                                    Dim j As Integer
                                    ' Daily journal files with zvu zero are only queued here. They
                                    ' are unzipped and read again in the second pass, after every
                                    ' warehouse file in this pass has been imported.
                                    j = arrPeriodo2.Add(dat(i))

                                Else

                                    Try

                                        System.IO.File.Copy(dat(i), fil & "\" & FileNameFromPath(dat(i)))

                                        System.IO.File.Delete(dat(i))


                                        Dim j As Integer
                                        j = objFileCopiedList.Add(dat(i))


                                    Catch ex As Exception


                                    End Try

                                End If
                            End If

                        Else

                            ' Reached when the unzipped XML has no ART62_DATI element.
                            Try

                                System.IO.File.Copy(dat(i), fil & "\" & FileNameFromPath(dat(i)))

                                System.IO.File.Delete(dat(i))


                                Dim j As Integer
                                j = objFileCopiedList.Add(dat(i))


                            Catch ex As Exception


                            End Try

                        End If

                    Else


                        ' Reached when UnZipAFile returns False.
                        Try

                            System.IO.File.Copy(dat(i), fil & "\" & FileNameFromPath(dat(i)))

                            System.IO.File.Delete(dat(i))


                            Dim j As Integer
                            j = objFileCopiedList.Add(dat(i))


                        Catch ex As Exception


                        End Try

                    End If

                Next

                ' Second pass over the queued daily journal files. Each one is unzipped into zvo
                ' again, because later files in the first pass reused zvo, zvp and zvq.
                For j As Integer = 0 To arrPeriodo2.Count - 1

                    Dim ndTes As Xml.XmlNodeList

                    If IO.File.Exists(Me.zvo) = True Then
                        IO.File.Delete(Me.zvo)
                    End If

                    'unzippo il file
                    If m_utility.UnZipAFile(CStr(arrPeriodo2(j)), Me.zvo) = True Then

                        Me.zvp = New Xml.XmlDocument

                        Me.zvp.Load(Me.zvo)

                        ndTes = Me.zvp.GetElementsByTagName(ART62_DATI)

                        If ndTes.Count > 0 Then
                            Me.zvq = New Xml.XmlDocument
                            Me.zvq.LoadXml(ndTes.Item(0).OuterXml)

                            Me.zvy()

                            Me.zvt = Me.abdu(ART62_TIPO_RET)

                            ' The type is checked again, and a file that no longer reads as
                            ' ART62_QUOTIDIANO is moved.
                            If Me.zvt = ART62_QUOTIDIANO Then

                                ' abdz gates the import here just as abdy does for warehouse
                                ' files; on False the file is moved.
                                If Me.abdz() = True Then

                                    'periodo imposta
                                    Me.zvx(CONTAB_GIORNALE_IVA_VENDITE_CORRISPETTIVI_PERIODO_IMPOSTA)

                                    Me.abdt(CONTAB_GIORNALE_IVA_VENDITE_CORRISPETTIVI_NOME)
                                    If Me.zvk > 0 Then
                                        Me.zvn = MSG_ALREADY_EXISTS
                                    Else
                                        Me.zvn = MSG_ADD
                                    End If

                                    Me.zvw()

                                    Me.zvz(CONTAB_GIORNALE_IVA_VENDITE_CORRISPETTIVI_NOME)

                                Else

                                    Try

                                        ' Files moved in this pass are not added to
                                        ' objFileCopiedList.
                                        System.IO.File.Copy(CStr(arrPeriodo2(j)), fil & "\" & FileNameFromPath(CStr(arrPeriodo2(j))))

                                        System.IO.File.Delete(CStr(arrPeriodo2(j)))


                                    Catch ex As Exception

                                    End Try
                                End If

                            Else

                                Try

                                    System.IO.File.Copy(CStr(arrPeriodo2(j)), fil & "\" & FileNameFromPath(CStr(arrPeriodo2(j))))

                                    System.IO.File.Delete(CStr(arrPeriodo2(j)))


                                Catch ex As Exception

                                End Try

                            End If

                        End If

                    End If

                Next

            Catch ex As Exception
                importError = ex
            End Try

            zvv.Close()
            Application.DoEvents()

            zvv.Dispose()
            Application.DoEvents()

            ' The message names the Imported folder. Files that were imported rather than moved
            ' stay in the chosen folder.
            If importError IsNot Nothing Then
                MessageBox.Show("Import interrotto: " & importError.Message, MAIN_TITLE_MESSAGE, MessageBoxButtons.OK, MessageBoxIcon.Error)
            Else
                MessageBox.Show("Import terminato. I files sono stati spostati nella cartella " & fil & "", MAIN_TITLE_MESSAGE, MessageBoxButtons.OK, MessageBoxIcon.Information)
            End If

        End If

        fb.Dispose()

    End Sub

    ''' <summary>
    ''' Returns the text after the last backslash (or slash), so "C:\in\a.zip" gives "a.zip". With
    ''' neither, LastIndexOfAny gives -1 and the whole string comes back. Any exception, such as a
    ''' Nothing path, is caught, and "" is returned.
    ''' </summary>
    Private Function FileNameFromPath(ByVal pathFile As String) As String

        Dim retFileName As String = ""

        Try

            Dim intPosLastBS As Integer = pathFile.LastIndexOfAny("\/".ToCharArray())

            retFileName = pathFile.Substring(intPosLastBS + 1)

        Catch ex As Exception

        End Try

        Return retFileName

    End Function

#End Region

End Class
