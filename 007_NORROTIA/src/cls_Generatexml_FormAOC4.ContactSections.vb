Imports System.Text

Imports W23ACEntity
Imports W23ACBLL

Partial Public Class cls_Generatexml_FormAOC4

    ''' <summary>
    ''' Writes one fiscal-year contact block for the X_AOF_FU_YEAR row whose Fiscal_Year_Query_ID
    ''' equals pId. If no row matches, nothing is written at all. pName is emitted as a line at the
    ''' current depth before the block, and pIndex numbers both the wrapper tag and the context id,
    ''' so pIndex 2 yields d21:y2 and a context id of the prefix followed by 2.
    ''' </summary>
    Private Sub zqf(ByVal pId As Integer, ByVal pName As String, ByVal pIndex As Integer)

        If Not (zpz Is Nothing) Then
            If Not (zpz.Tables("X_AOF_FU_YEAR") Is Nothing) Then
                Dim zdQuery() As DataRow
                Dim zdRow As DataRow
                Dim zdKeyPer() As DataRow
                Dim zdLookup() As DataRow
                Dim zdStartLen As Integer = 0
                Dim zdStartDepth As Integer = zpt
                ' Any exception raised while reading rows is caught and discarded, so the method
                ' ends quietly with zps and the depth as they were before this block.
                Try
                    zdStartLen = zps.Length
                    zdQuery = zpz.Tables("X_AOF_FU_YEAR").Select("Fiscal_Year_Query_ID=" & pId)
                    If zdQuery.Length > 0 Then
                        ' Only the first matching fiscal-year row is used when several share the
                        ' same query id.
                        zdRow = zdQuery(0)
                        Dim zXValStart As String
                        Dim zXValEnd As String
                        Dim zXValPhone As String
                        Dim zXValFax As String
                        Dim zXValMail As String
                        Dim zXValAddress As String

                        ' The six contact values start empty so that a missing key-personnel row
                        ' or lookup row still produces every child element, just with empty
                        ' content.
                        zXValStart = ""
                        zXValEnd = ""
                        zXValPhone = ""
                        zXValFax = ""
                        zXValMail = ""
                        zXValAddress = ""

                        If Not (zpz.Tables("X_Key_Personel") Is Nothing) Then
                            ' The chain is fiscal-year row, then key-personnel row via
                            ' Key_Personel_ID, then lookup row via that person's Contact_Type, and
                            ' in each case only the first match is used. A miss at either step
                            ' leaves all six values empty.
                            zdKeyPer = zpz.Tables("X_Key_Personel").Select("KEY_PERSONEL_ID=" & Ctx(zdRow.Item("Key_Personel_ID")))
                            If zdKeyPer.Length > 0 Then
                                zdLookup = zpz.Tables("X_LOOK_UP").Select("LOOK_UP_ID=" & Ctx(zdKeyPer(0).Item("Contact_Type")))
                                If zdLookup.Length > 0 Then
                                    zXValStart = Trim(Ctz(zdLookup(0).Item("Start_Date")))
                                    zXValEnd = Trim(Ctz(zdLookup(0).Item("END_DATE")))

                                    zXValPhone = Trim(Ctz(zdLookup(0).Item("Phone")))
                                    zXValFax = Trim(Ctz(zdLookup(0).Item("Fax")))

                                    ' An Address_Changed flag of 1 takes the mail value from BM_ID
                                    ' through CtzXFAmount and replaces the postal address with
                                    ' gsAddressEmpty. Any other flag value uses the stored
                                    ' Mailing_Address and formats Address_ID through
                                    ' Generatexml_Address.
                                    If Ctx(zdLookup(0).Item("Address_Changed")) = 1 Then
                                        zXValMail = CtzXFAmount(Ctx(zdLookup(0).Item("BM_ID")))
                                        zXValAddress = gsAddressEmpty
                                    Else
                                        zXValMail = Trim(Ctz(zdLookup(0).Item("Mailing_Address")))
                                        zXValAddress = Trim(Generatexml_Address(Ctx(zdLookup(0).Item("Address_ID"))))
                                    End If
                                End If
                            End If
                        End If

                        zps.Append(gsTab(zpt) & pName & vbNewLine)
                        ' The context, role and contact elements sit one level deeper than the
                        ' pName line and the closing d21:y tag, and the depth is restored before
                        ' that closing tag.
                        zpt = zpt + 1

                        zps.Append(gsTab(zpt) & "<d21:y" & pIndex & ">" & vbNewLine)                    'XBRL
                        zps.Append(gsTab(zpt) & "    <xbrli:context id=""" & mcstrXBRLContextIDPrefix & pIndex & """>" & vbNewLine)   'XBRL
                        zps.Append(gsTab(zpt) & "        <xbrli:entity>" & vbNewLine)                   'XBRL
                        zps.Append(gsTab(zpt) & "            <xbrli:identifier scheme=""http://www.ird.govt.nz/lodgementservices/"">" & Ctz(zdRow("Key_Personel_ID")).Trim & "</xbrli:identifier>" & vbNewLine)
                        zps.Append(gsTab(zpt) & "        </xbrli:entity>" & vbNewLine)                  'XBRL
                        ' A Corresp_Individual_ID of 1 gives an empty scenario. Any other value
                        ' wraps the formatted Employer_AID address in d21:a/d21:co inside the
                        ' scenario.
                        If Ctx(zdRow.Item("Corresp_Individual_ID")) = 1 Then
                            zps.Append(gsTab(zpt) & "        <xbrli:scenario />" & vbNewLine)               'XBRL
                        Else
                            zps.Append(gsTab(zpt) & "        <xbrli:scenario>" & vbNewLine)                  'XBRL
                            zps.Append(gsTab(zpt) & "            <d21:a>" & vbNewLine)                   'XBRL
                            zps.Append(gsTab(zpt) & "                <d21:co>" & Trim(Generatexml_Address(zdRow("Employer_AID"))) & "</d21:co>" & vbNewLine)             'XBRL
                            zps.Append(gsTab(zpt) & "            </d21:a>" & vbNewLine)                  'XBRL
                            zps.Append(gsTab(zpt) & "        </xbrli:scenario>" & vbNewLine)                  'XBRL
                        End If
                        zps.Append(gsTab(zpt) & "    </xbrli:context>" & vbNewLine)               'XBRL
                        ' Role_ID is trimmed as stored. Person_AID below is passed through
                        ' Generatexml_Address, unlike the raw value abdj writes.
                        zps.Append(gsTab(zpt) & "<d21:ar>" & Trim(zdRow.Item("Role_ID")) & "</d21:ar>" & vbNewLine)             'XBRL
                        zps.Append(gsTab(zpt) & "   <d21:c>" & vbNewLine)                   'XBRL
                        zps.Append(gsTab(zpt) & "        <d21:ad>" & Trim(Generatexml_Address(zdRow.Item("Person_AID"))) & "</d21:ad>" & vbNewLine)             'XBRL
                        zps.Append(gsTab(zpt) & "        <d21:n1>" & Trim(zXValStart) & "</d21:n1>" & vbNewLine)             'XBRL
                        zps.Append(gsTab(zpt) & "        <d21:n2>" & Trim(zXValEnd) & "</d21:n2>" & vbNewLine)             'XBRL
                        zps.Append(gsTab(zpt) & "        <d21:ph>" & Trim(zXValPhone) & "</d21:ph>" & vbNewLine)             'XBRL
                        zps.Append(gsTab(zpt) & "        <d21:fa>" & Trim(zXValFax) & "</d21:fa>" & vbNewLine)             'XBRL
                        zps.Append(gsTab(zpt) & "        <d21:ma>" & Trim(System.Security.SecurityElement.Escape(zXValMail)) & "</d21:ma>" & vbNewLine)             'XBRL
                        zps.Append(gsTab(zpt) & "        <d21:pa>" & Trim(zXValAddress) & "</d21:pa>" & vbNewLine)             'XBRL
                        zps.Append(gsTab(zpt) & "    </d21:c>" & vbNewLine)                   'XBRL

                        zpt = zpt - 1
                        zps.Append(gsTab(zpt) & "</d21:y" & pIndex & ">" & vbNewLine)                    'XBRL
                    End If

                Catch ex As Exception
                    If Not (zps Is Nothing) Then zps.Length = zdStartLen
                    zpt = zdStartDepth
                End Try

            End If
        End If
    End Sub

    ''' <summary>
    ''' Writes the party block into a fresh zps and then moves it to zpr. The full form with a
    ''' nested contact address is written only when CF_SplitFilter applied to the selected menu
    ''' node's Tag with argument 3 returns "226". Every other selection gets a self-closing party
    ''' element.
    ''' </summary>
    Private Sub abdi()
        zps = New StringBuilder
        If CF_SplitFilter(frmMDI.zml_trvMenu.SelectedNode.Tag, 3) = "226" Then
            zps.Append(gsTab(zpt) & "<party>" & vbNewLine)    'XBRL
            ' Two levels are entered for year1 and contact-details and both are left again, so zpt
            ' ends at its starting value.
            zpt = zpt + 1
            zps.Append(gsTab(zpt) & "<year1>" & vbNewLine)                       'XBRL
            zpt = zpt + 1
            zps.Append(gsTab(zpt) & "<contact-details>" & vbNewLine)                       'XBRL
            ' The address comes from Generatexml_Address applied to the result of zXT51AG, then
            ' trimmed.
            zps.Append(gsTab(zpt) & "<address>" & Ctx(Generatexml_Address(zXT51AG()), "").Trim & "</address>" & vbNewLine)       'XBRL
            zps.Append(gsTab(zpt) & "</contact-details>" & vbNewLine)                       'XBRL
            zpt = zpt - 1
            zps.Append(gsTab(zpt) & "</year1>" & vbNewLine)                       'XBRL
            zpt = zpt - 1
            zps.Append(gsTab(zpt) & "</party>" & vbNewLine)       'XBRL
        Else
            zps.Append(gsTab(zpt) & "<party />" & vbNewLine)    'XBRL
        End If
        ' Both branches append at least one line, so the copy into zpr always happens here. zps is
        ' then released for the next section.
        If zps.ToString().Length > 0 Then
            zpr.Append(zps.ToString())
        End If
        zps = Nothing
    End Sub

    ''' <summary>
    ''' Writes the primary-contact-person section with one person element per X_Key_Personel row.
    ''' Each person carries an empty context-id, the trimmed Role_ID and the raw Person_AID. zIndex
    ''' is used as a counter, so it finishes at row count plus one.
    ''' </summary>
    Private Sub abdj()
        Dim zIndex As Integer
        ' zIndex stays at 1 only when the dataset, the table or its rows are absent. That case
        ' triggers the placeholder block below, so the section is never missing from the output.
        zIndex = 1
        zps = New StringBuilder
        Dim zdRow As DataRow
        If Not (zpz Is Nothing) Then
            If Not (zpz.Tables("X_Key_Personel") Is Nothing) Then
                If zpz.Tables("X_Key_Personel").Rows.Count > 0 Then
                    zps.Append(gsTab(zpt) + "<primary-contact-person>" + System.Environment.NewLine)    'XBRL
                    zpt = zpt + 1

                    For Each zdRow In zpz.Tables("X_Key_Personel").Rows                          'XBRL
                        zps.Append(gsTab(zpt) + "<person>" + System.Environment.NewLine)                       'XBRL
                        ' Each person raises zpt once for its year1 contents and lowers it before
                        ' closing, so every row starts at the same depth.
                        zpt = zpt + 1
                        zps.Append(gsTab(zpt) + "<year1>" + System.Environment.NewLine)                       'XBRL
                        zps.Append(gsTab(zpt) + "<context-id></context-id>" + System.Environment.NewLine)      'XBRL
                        zps.Append(gsTab(zpt) + "" + System.Environment.NewLine)
                        zps.Append(gsTab(zpt) + "<contact-details>" + System.Environment.NewLine)       'XBRL
                        zps.Append(gsTab(zpt) & "<person-role>" & Ctx(Ctz(zdRow("Role_ID")).Trim) & "</person-role>" & System.Environment.NewLine)     'XBRL
                        zps.Append(gsTab(zpt) & "<address>" & Ctx(Ctz(zdRow("Person_AID")).Trim) & "</address>" & System.Environment.NewLine)       'XBRL
                        zps.Append(gsTab(zpt) + "</contact-details>" + System.Environment.NewLine)       'XBRL
                        zps.Append(gsTab(zpt) + "" + System.Environment.NewLine)
                        zps.Append(gsTab(zpt) + "</year1>" + System.Environment.NewLine)                       'XBRL

                        zpt = zpt - 1
                        zps.Append(gsTab(zpt) + "</person>" + System.Environment.NewLine)                       'XBRL
                        ' For example, with three rows zIndex ends at 4 and the placeholder is
                        ' skipped.
                        zIndex += 1
                    Next

                    zpt = zpt - 1
                    zps.Append(gsTab(zpt) + "</primary-contact-person>" + System.Environment.NewLine)    'XBRL
                End If
            End If
        End If
        ' The placeholder mirrors a single person's structure, but the role and address lines are
        ' replaced by blank, indented lines.
        If zIndex = 1 Then
            zps.Append(gsTab(zpt) + "<primary-contact-person>" + System.Environment.NewLine)    'XBRL
            zpt = zpt + 1
            zps.Append(gsTab(zpt) + "<person>" + System.Environment.NewLine)                       'XBRL
            zpt = zpt + 1
            zps.Append(gsTab(zpt) + "<year1>" + System.Environment.NewLine)                       'XBRL
            zps.Append(gsTab(zpt) + "<context-id></context-id>" + System.Environment.NewLine)      'XBRL
            zps.Append(gsTab(zpt) + "" + System.Environment.NewLine)
            zps.Append(gsTab(zpt) + "<contact-details>" + System.Environment.NewLine)       'XBRL
            zps.Append(gsTab(zpt) + "" + System.Environment.NewLine)
            zps.Append(gsTab(zpt) + "" + System.Environment.NewLine)
            zps.Append(gsTab(zpt) + "</contact-details>" + System.Environment.NewLine)       'XBRL
            zps.Append(gsTab(zpt) + "" + System.Environment.NewLine)
            zps.Append(gsTab(zpt) + "</year1>" + System.Environment.NewLine)                       'XBRL
            ' Two levels were entered for person and year1, and both are left so zpt returns to
            ' its value before the section.
            zpt = zpt - 1
            zps.Append(gsTab(zpt) + "</person>" + System.Environment.NewLine)                       'XBRL
            zpt = zpt - 1
            zps.Append(gsTab(zpt) + "</primary-contact-person>" + System.Environment.NewLine)    'XBRL
        End If
        If zps.ToString().Length > 0 Then
            zpr.Append(zps.ToString())
        End If
        zps = Nothing
    End Sub

    ''' <summary>
    ''' Appends a fixed valuation-method metadata block straight to zpr without using zps or reading
    ''' the dataset. Every line is at the current depth and zpt is never changed, so the children
    ''' are not indented beyond the wrapper.
    ''' </summary>
    Private Sub abdk()
        zpr.Append(gsTab(zpt) + "<valuation-method>" + System.Environment.NewLine)                       'XBRL
        ' The literal values are written unchanged on every call: control type
        ' XFAFunctionArguments, mandatory 0 and maximum length 30. The remaining properties are
        ' self-closing empty elements.
        zpr.Append(gsTab(zpt) + "<control-type>XFAFunctionArguments</control-type>" + System.Environment.NewLine)       'XBRL
        zpr.Append(gsTab(zpt) + "<mandatory>0</mandatory>" + System.Environment.NewLine)                       'XBRL
        zpr.Append(gsTab(zpt) + "<maximum-length>30</maximum-length>" + System.Environment.NewLine)       'XBRL
        zpr.Append(gsTab(zpt) + "<minimum-value />" + System.Environment.NewLine)       'XBRL
        zpr.Append(gsTab(zpt) + "<maximum-value />" + System.Environment.NewLine)       'XBRL
        zpr.Append(gsTab(zpt) + "<render-hint />" + System.Environment.NewLine)       'XBRL
        zpr.Append(gsTab(zpt) + "<character-repertoire />" + System.Environment.NewLine)       'XBRL
        zpr.Append(gsTab(zpt) + "<numeric-scale />" + System.Environment.NewLine)       'XBRL
        zpr.Append(gsTab(zpt) + "<field-separator />" + System.Environment.NewLine)       'XBRL
        zpr.Append(gsTab(zpt) + "<fraction-separator />" + System.Environment.NewLine)       'XBRL
        zpr.Append(gsTab(zpt) + "<pad-character />" + System.Environment.NewLine)       'XBRL
        zpr.Append(gsTab(zpt) + "<allow-negative />" + System.Environment.NewLine)       'XBRL
        ' Each of these lines emits only the current indentation followed by a newline, producing
        ' blank padding lines inside the element before it closes.
        zpr.Append(gsTab(zpt) + "" + System.Environment.NewLine)
        zpr.Append(gsTab(zpt) + "" + System.Environment.NewLine)
        zpr.Append(gsTab(zpt) + "" + System.Environment.NewLine)
        zpr.Append(gsTab(zpt) + "" + System.Environment.NewLine)
        zpr.Append(gsTab(zpt) + "" + System.Environment.NewLine)
        zpr.Append(gsTab(zpt) + "" + System.Environment.NewLine)
        zpr.Append(gsTab(zpt) + "" + System.Environment.NewLine)
        zpr.Append(gsTab(zpt) + "" + System.Environment.NewLine)
        zpr.Append(gsTab(zpt) + "" + System.Environment.NewLine)
        zpr.Append(gsTab(zpt) + "" + System.Environment.NewLine)
        zpr.Append(gsTab(zpt) + "" + System.Environment.NewLine)
        zpr.Append(gsTab(zpt) + "" + System.Environment.NewLine)
        zpr.Append(gsTab(zpt) + "" + System.Environment.NewLine)
        zpr.Append(gsTab(zpt) + "" + System.Environment.NewLine)
        zpr.Append(gsTab(zpt) + "" + System.Environment.NewLine)
        zpr.Append(gsTab(zpt) + "" + System.Environment.NewLine)
        zpr.Append(gsTab(zpt) + "" + System.Environment.NewLine)
        zpr.Append(gsTab(zpt) + "" + System.Environment.NewLine)
        zpr.Append(gsTab(zpt) + "" + System.Environment.NewLine)
        zpr.Append(gsTab(zpt) + "" + System.Environment.NewLine)
        zpr.Append(gsTab(zpt) + "" + System.Environment.NewLine)
        zpr.Append(gsTab(zpt) + "" + System.Environment.NewLine)
        zpr.Append(gsTab(zpt) + "</valuation-method>" + System.Environment.NewLine)                       'XBRL
    End Sub

End Class
