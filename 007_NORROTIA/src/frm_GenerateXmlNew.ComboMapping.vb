Imports WebUtilCs
Imports NORROTIA.SharedClass

Partial Public Class frm_GenerateXmlNew
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Read only by FillComboMapping, which queries its ConstDatasetTable1 table by financial-year
    ''' filter; it is never checked for Nothing before use.
    ''' </summary>
    Dim ngc As DataSet
    ''' <summary>
    ''' Set by both handlers from the row count of ngm or ngh. It keeps its previous value when that
    ''' dataset or its table is missing.
    ''' </summary>
    Dim ngf As Boolean
    ''' <summary>
    ''' Source rows for FillControlsFromTags and for fillCombo, fillComboNumber, fillComboJoined,
    ''' fillComboText and fillComboType. Both handlers reset it to Nothing when they finish.
    ''' </summary>
    Dim ngg As DataSet
    ''' <summary>
    ''' Used here only to decide ngf in FillControlsFromTags; the controls in that path are filled
    ''' from ngg, not from this dataset.
    ''' </summary>
    Dim ngh As DataSet
    ''' <summary>
    ''' Source rows for FillControlsFromMapping, fillComboMapped, fillComboMappedType and
    ''' FillComboMapping.
    ''' </summary>
    Dim ngl As DataSet
    ''' <summary>
    ''' Used here only to decide ngf in FillControlsFromMapping; the controls are filled from ngl.
    ''' </summary>
    Dim ngm As DataSet

    ''' <summary>
    ''' Runs on ValueChanged of __n68aa2e2ee5dff96e3355e6c7. It records in ngf whether ngm's table
    ''' is empty and calls nhk. Only when ngl's table has rows does it fill the tagging controls
    ''' from ngl, using the mapped helpers. If ngl is Nothing, lacks the table or has no rows, no
    ''' control is touched, but ngg is still cleared at the end.
    ''' </summary>
    Private Sub FillControlsFromMapping() Handles __n68aa2e2ee5dff96e3355e6c7.ValueChanged
        ' Tables(String) returns Nothing for an unknown table name, so both checks are needed
        ' before Rows is read.
        If ngm IsNot Nothing Then
            If ngm.Tables(ConstDatasetTable) IsNot Nothing Then
                If ngm.Tables(ConstDatasetTable).Rows.Count = 0 Then
                    ' An empty table sets ngf from enumTrue and a table with rows sets it from
                    ' enumFalse. CBool turns any non-zero integer into True.
                    ngf = CBool(CInt(enumTrue))
                Else
                    ngf = CBool(CInt(enumFalse))
                End If
            End If
        End If
        ' nhk runs before any fill and also runs when ngl has nothing to fill, so it happens on
        ' every ValueChanged.
        nhk()
        If ngl IsNot Nothing Then
            If ngl.Tables(ConstDatasetTable) IsNot Nothing Then
                ' Every fill below depends on this row count. With zero rows, the controls keep
                ' whatever they showed before.
                If ngl.Tables(ConstDatasetTable).Rows.Count > CInt(enumFalse) Then
                    ngu(__ne77b9a9ae9e30b0dbdb6f510, __nef6cbd2161eaea7943ce8693)
                    ngu(__n67586e98fad27da0b9968bc0, __nca358758f6d27e6cf4527293)
                    ' These six check controls are forced to CBool(CInt(enumFalse)) rather than
                    ' read from ngl. The tags path instead passes each of them to ngv together
                    ' with its own label.
                    __n83891d7fe85c33e52c8b4e58.Checked = CBool(CInt(enumFalse))
                    ' This is the control whose ValueChanged runs FillControlsFromTags.
                    __n452ba1ddef80246c48be7690.Checked = CBool(CInt(enumFalse))
                    __nc3cc23dd4a7202e19f344b6a.Checked = CBool(CInt(enumFalse))
                    __n330f727f4b59150983aa6292.Checked = CBool(CInt(enumFalse))
                    __nd4ea3fc5537ce615543ea44f.Checked = CBool(CInt(enumFalse))
                    __n50cff72c8e550546d661ec23.Checked = CBool(CInt(enumFalse))
                    ngu(__n167fa3bd837a7c1db48f1fdd, __n4a35ad75f928b2364bae7003)
                    ngu(__n57a811f1ed181bb2fd2786c1, __ndffc5883aeb580c84ea339b2)
                    ngu(__n5c6037e17112ad2502ced33a, __n4e354948009000152409650b)
                    ' fillComboMappedType sets the combo's Tag to CInt(enumFalse), not to the
                    ' row's tag name.
                    fillComboMappedType(__nfd43c46a32827174ded67c66, __n49958ca2e72a5dc877c0fa9f)
                    ' The mapping path uses ngy for these three four-control groups, while the
                    ' tags path passes the same groups to ngz.
                    ngy(__ned84881810218c8698a054fd, __n47f844a39ac23142445523cb, __n218dce40be32f613cff79013, __nf700d2c90e33a34b079f7004)
                    ngy(__n0dcf836e8c7001d0faf4a4b2, __n2e02f7288d8ba05c1d03e7f5, __n37bb3b15f28a17babc239305, __n52b8ce9529783f5de541b487)
                    ngy(__nca48add3f02da5be26aadd79, __na8e774a529ecac8cd402f402, __n83cc0c779806c41457a9e876, __n3b1b07a15d2ef91320f5ba77)
                    ngu(__n1d2e36c0b4cdd850e7b387b3, __n1b660866f12d0bbf96a8dbde)
                    ngu(__n5afca95c7d5190420fa373fe, __n56b0b5c83946730ecf5ab1ec)
                    ngu(__nce175b867a1e88f9a5799858, __n39d286a801db89a2f9790778)
                    ngu(__nee3747da99ef96634d147b4b, __n047da525b8931691a621d885)
                    ' Same lookup as fillCombo, but against ngl instead of ngg.
                    fillComboMapped(__necabcf9456f655b8133caeb0, __nbc5959f43bc6e47175374b67)
                    ngu(__n14016934aaeb3931346dc771, __n19d2caac5b173e21e7f0e6a7)
                    ngu(__n3d73c0c831c942c1996ca667, __n907fc8ee5625eb4ce539e155)
                    ngu(__n0c5490ca2f6d61c2d410e790, __nf0f639189843668f480629df)
                    ngu(__n662bb6846ad57116d123d130, __nf028317dba283095d41cf211)
                    ngu(__n2fa1b377bf67309f65e5e7bc, __n67df21b268fabeed13b2f2e4)
                    ' FillComboMapping needs ngc to be assigned whenever ngl holds a row for this
                    ' label's tag.
                    FillComboMapping(__nfbc5bc32805d29f815000497, __n678feb3f747a2d2f550e9442)
                    nhc(__n6cd1a1a840a03e7e590161f9, __n7991e5727f4e5f4d6d8e679e)
                    ngw(__nd68f7bf845d67f3870c38017, __nf54b6bd467e5893e66a69e5e, __n320e5e302b7c4c1bca978524)
                    ngx(__nae592fea7a46588094901044, __n5ef358b2b0d9ec7733f53e68, __n332078622e9d44ebffd2e1df, __n34a6225b83a638ed08f01ecd)
                    ngw(__n690ba5b8a42559f61d848e99, __n3ff9292ba5f21031dff50cc2, __nc8375c97ff4de7ffd388c9d4)
                    ngw(__nb80d00ff2021d295c1d7ac48, __nc745bff5807b8395268c224c, __n216aad30ea7f64d1050f8268)
                    ngw(__naa885d1d2fc9879a4af1d726, __n5ea6d85d0fbe5fe428c0ac09, __n9eefa461c6e7babd740914c9)
                    ngw(__nae73cbf5ed35a09a919057d9, __n0ce3940bebf2b22a5d2108ec, __n421dd6c30feb9149b349ae67)
                    ngw(__n9429193a40303966886d9f1d, __n7ca19a2994e0f667ba5e504e, __n8cbe9b40a9caad8751f0d148)
                    ' The third argument repeats the previous call's, so both calls act on that
                    ' control and this one runs last.
                    ngw(__na7c8b8d447cd4c99415c906a, __ncde0a477c1bd5d1169068fae, __n8cbe9b40a9caad8751f0d148)
                    ngw(__n5ed9f33e4b004682e03bed14, __nd10c8375d0a88efd1bb0fa1a, __ncc3b39181a7b3677e834cc35)
                    ngw(__nc7b99f1c681eaad2096f54c0, __n4e399d0536e9eb556ea05e7c, __na37473f76d4814e67eb34285)
                    ngw(__n48986d85f8c0a0601ef7c44a, __nce43ee4403938454977cd110, __nca6c6588fa01171b20074034)
                End If
            End If
        End If
        ' Clearing ngg here means a later FillControlsFromTags fills nothing until ngg is loaded
        ' again.
        ngg = Nothing
    End Sub

    ''' <summary>
    ''' Runs on ValueChanged of __n452ba1ddef80246c48be7690. It mirrors FillControlsFromMapping, but
    ''' fills from ngg with the unmapped helpers. It also decides ngf from ngh and calls nhg after a
    ''' full fill.
    ''' </summary>
    Private Sub FillControlsFromTags() Handles __n452ba1ddef80246c48be7690.ValueChanged
        If ngh IsNot Nothing Then
            If ngh.Tables(ConstDatasetTable) IsNot Nothing Then
                If ngh.Tables(ConstDatasetTable).Rows.Count = 0 Then
                    ngf = CBool(CInt(enumTrue))
                Else
                    ngf = CBool(CInt(enumFalse))
                End If
            End If
        End If
        nhk()
        If ngg IsNot Nothing Then
            If ngg.Tables(ConstDatasetTable) IsNot Nothing Then
                ' If ngg has no rows, nhg is skipped, though nhk above has already run.
                If ngg.Tables(ConstDatasetTable).Rows.Count > CInt(enumFalse) Then
                    ngv(__ne77b9a9ae9e30b0dbdb6f510, __nef6cbd2161eaea7943ce8693)
                    ngv(__n67586e98fad27da0b9968bc0, __nca358758f6d27e6cf4527293)
                    ngv(__n8f11b05da785e43e713d0377, __n83891d7fe85c33e52c8b4e58)
                    ' The second argument is the control whose own ValueChanged runs this handler.
                    ngv(__n7cb7c4547cf2653590d7a9ac, __n452ba1ddef80246c48be7690)
                    ' The second argument is the control whose ValueChanged runs
                    ' FillControlsFromMapping.
                    ngv(__n58f7b0780592032e4d8602a3, __n68aa2e2ee5dff96e3355e6c7)
                    ngv(__n067dba1d4cb3765f24fcd163, __n434437dd2e551013d4d24b6c)
                    ngv(__n76041893ded822cad95e7825, __n988af319139bfea146ca2abd)
                    ngv(__n7c2f2290b282a9630f38a244, __nd4ea3fc5537ce615543ea44f)
                    ngv(__nb7586d310e5efb1b7d10a917, __n50cff72c8e550546d661ec23)
                    ngv(__n4a095b18e3bbcbddb68389e0, __n730cf5cef8fe9097fe1f450c)
                    ngv(__n65d0cdc55364cc2d9439ebcf, __nc3cc23dd4a7202e19f344b6a)
                    ngv(__n91f2c23bfd965fd6fbf8c7b3, __n330f727f4b59150983aa6292)
                    ngv(__n167fa3bd837a7c1db48f1fdd, __n4a35ad75f928b2364bae7003)
                    ngv(__n57a811f1ed181bb2fd2786c1, __ndffc5883aeb580c84ea339b2)
                    ngv(__n5c6037e17112ad2502ced33a, __n4e354948009000152409650b)
                    ' Unlike fillComboMappedType, fillComboType stores the row's tag name in the
                    ' combo's Tag.
                    fillComboType(__nfd43c46a32827174ded67c66, __n49958ca2e72a5dc877c0fa9f)
                    ngz(__ned84881810218c8698a054fd, __n47f844a39ac23142445523cb, __n218dce40be32f613cff79013, __nf700d2c90e33a34b079f7004)
                    ngz(__n0dcf836e8c7001d0faf4a4b2, __n2e02f7288d8ba05c1d03e7f5, __n37bb3b15f28a17babc239305, __n52b8ce9529783f5de541b487)
                    ngz(__nca48add3f02da5be26aadd79, __na8e774a529ecac8cd402f402, __n83cc0c779806c41457a9e876, __n3b1b07a15d2ef91320f5ba77)
                    ngv(__n1d2e36c0b4cdd850e7b387b3, __n1b660866f12d0bbf96a8dbde)
                    ngv(__n5afca95c7d5190420fa373fe, __n56b0b5c83946730ecf5ab1ec)
                    ngv(__nce175b867a1e88f9a5799858, __n39d286a801db89a2f9790778)
                    ngv(__nee3747da99ef96634d147b4b, __n047da525b8931691a621d885)
                    ' This reads ngg, where the mapping path calls fillComboMapped on ngl for the
                    ' same label and combo.
                    fillCombo(__necabcf9456f655b8133caeb0, __nbc5959f43bc6e47175374b67)
                    ngv(__n14016934aaeb3931346dc771, __n19d2caac5b173e21e7f0e6a7)
                    ngv(__n3d73c0c831c942c1996ca667, __n907fc8ee5625eb4ce539e155)
                    ngv(__n0c5490ca2f6d61c2d410e790, __nf0f639189843668f480629df)
                    ngv(__n662bb6846ad57116d123d130, __nf028317dba283095d41cf211)
                    ngv(__n2fa1b377bf67309f65e5e7bc, __n67df21b268fabeed13b2f2e4)
                    nhb(__nfbc5bc32805d29f815000497, __n678feb3f747a2d2f550e9442)
                    nhd(__n6cd1a1a840a03e7e590161f9, __n7991e5727f4e5f4d6d8e679e)
                    ' This call and the next have no counterpart in FillControlsFromMapping, so
                    ' those controls are filled only from tags.
                    ngz(__ne8546cc76760ca144478fd5a, __n36a9e7f1c95b82ffb99743e0, __na12871fee210fb8619291eae, __n3e6b344042971bc7334681df)
                    ' ngu is called here with three controls, whereas earlier in this handler and
                    ' in the mapping path it takes two.
                    ngu(__nddc33e37775dda87f02e504e, __na352b1a99ea9f8e7a2db9014, __nbd6e29718aa3b7dd0d1df56c)
                    ngu(__nd68f7bf845d67f3870c38017, __nf54b6bd467e5893e66a69e5e, __n320e5e302b7c4c1bca978524)
                    ngw(__nae592fea7a46588094901044, __n5ef358b2b0d9ec7733f53e68, __n332078622e9d44ebffd2e1df, __n34a6225b83a638ed08f01ecd)
                    ngu(__n690ba5b8a42559f61d848e99, __n3ff9292ba5f21031dff50cc2, __nc8375c97ff4de7ffd388c9d4)
                    ngu(__nb80d00ff2021d295c1d7ac48, __nc745bff5807b8395268c224c, __n216aad30ea7f64d1050f8268)
                    ngu(__naa885d1d2fc9879a4af1d726, __n5ea6d85d0fbe5fe428c0ac09, __n9eefa461c6e7babd740914c9)
                    ngu(__nae73cbf5ed35a09a919057d9, __n0ce3940bebf2b22a5d2108ec, __n421dd6c30feb9149b349ae67)
                    ngu(__n9429193a40303966886d9f1d, __n7ca19a2994e0f667ba5e504e, __n8cbe9b40a9caad8751f0d148)
                    ' Shares its third control with the previous call, as in the mapping path.
                    ngu(__na7c8b8d447cd4c99415c906a, __ncde0a477c1bd5d1169068fae, __n8cbe9b40a9caad8751f0d148)
                    ngu(__n5ed9f33e4b004682e03bed14, __nd10c8375d0a88efd1bb0fa1a, __ncc3b39181a7b3677e834cc35)
                    ngu(__nc7b99f1c681eaad2096f54c0, __n4e399d0536e9eb556ea05e7c, __na37473f76d4814e67eb34285)
                    ngu(__n48986d85f8c0a0601ef7c44a, __nce43ee4403938454977cd110, __nca6c6588fa01171b20074034)
                    ngu(__n551f346da20d102527507e36, __nf898c58a70e17247525fa315, __n39f285e3da4228a7b8b4a901)
                    ngu(__n564521f665be2c789b876705, __n3f9c86bb6741971b57d4c425, __n6613e3aac3a10d58350a68e3)
                    ngu(__ne0c06eba2f471b2fd8b6b4c8, __nc2af9027bdd4ca217729bb92, __n34a6d9e79e0e668b4d0283fa)
                    ' nhg runs only after every control has been filled from a non-empty ngg.
                    nhg()
                End If
            End If
        End If
        ' ngg is cleared even though it was just read, so a second ValueChanged without reloading
        ' it does no filling.
        ngg = Nothing
    End Sub

#Region "Common Functions"
    ''' <summary>
    ''' Looks up the first ngl row whose filter matches the label's Tag. It sets the combo text to
    ''' ngv of that row's description, with nulls replaced by ConstNullReplace. When no row matches,
    ''' the combo keeps its previous text and Tag.
    ''' </summary>
    Private Sub fillComboMapped(ByVal e As Label, ByRef i As WebControl.WebCombo)
        Dim dr As DataRow()
        If ngl IsNot Nothing Then
            If ngl.Tables(ConstDatasetTable) IsNot Nothing Then
                ' The filter is ConstFilterName, then the label's Tag, then ConstQuoteOperator. A
                ' Tag of Nothing concatenates as an empty string.
                dr = ngl.Tables(ConstDatasetTable).Select(ConstFilterName & e.Tag & ConstQuoteOperator)
                If dr.Length > CInt(enumFalse) Then
                    ' Only the first matching row is used when several match.
                    CType(i, ComboBox).Text = ngv(CStr(CheckNull(dr(CInt(enumFalse))(ConstTagDescName), ConstNullReplace)))
                    ' The tag name is stored without CheckNull, so a DBNull column value becomes
                    ' the Tag.
                    CType(i, Control).Tag = dr(CInt(enumFalse))(ConstTagName)
                End If
            End If
        End If
    End Sub

    ''' <summary>
    ''' Same lookup and assignments as fillComboMapped, but the rows come from ngg.
    ''' </summary>
    Private Sub fillCombo(ByVal e As Label, ByRef i As WebControl.WebCombo)
        Dim dr As DataRow()
        If ngg IsNot Nothing Then
            If ngg.Tables(ConstDatasetTable) IsNot Nothing Then
                dr = ngg.Tables(ConstDatasetTable).Select(ConstFilterName & e.Tag & ConstQuoteOperator)
                If dr.Length > CInt(enumFalse) Then
                    CType(i, ComboBox).Text = ngv(CStr(CheckNull(dr(CInt(enumFalse))(ConstTagDescName), ConstNullReplace)))
                    CType(i, Control).Tag = dr(CInt(enumFalse))(ConstTagName)
                End If
            End If
        End If
    End Sub

    ''' <summary>
    ''' The description must convert to Integer; CInt throws InvalidCastException for a non-numeric
    ''' value. GetNumberText then builds the shown text from that number.
    ''' </summary>
    Private Sub fillComboNumber(ByVal e As Label, ByRef i As WebControl.WebCombo)
        Dim dr As DataRow()
        If ngg IsNot Nothing Then
            If ngg.Tables(ConstDatasetTable) IsNot Nothing Then
                dr = ngg.Tables(ConstDatasetTable).Select(ConstFilterName & e.Tag & ConstQuoteOperator)
                If dr.Length > CInt(enumFalse) Then
                    CType(i, ComboBox).Text = GetNumberText(CInt(CheckNull(dr(CInt(enumFalse))(ConstTagDescName), ConstNullReplace)))
                    ' A null tag name is replaced with ConstNullReplaceTag here, unlike fillCombo.
                    CType(i, Control).Tag = CheckNull(dr(CInt(enumFalse))(ConstTagName), ConstNullReplaceTag)
                End If
            End If
        End If
    End Sub

    ''' <summary>
    ''' The shown text puts the description in twice: GetCodeText of it, then enumJ, then the
    ''' description itself. For a description X, the text is GetCodeText("X") followed by enumJ and
    ''' X.
    ''' </summary>
    Private Sub fillComboJoined(ByVal e As Label, ByRef i As WebControl.WebCombo)
        Dim dr As DataRow()
        If ngg IsNot Nothing Then
            If ngg.Tables(ConstDatasetTable) IsNot Nothing Then
                dr = ngg.Tables(ConstDatasetTable).Select(ConstFilterName & e.Tag & ConstQuoteOperator)
                If dr.Length > CInt(enumFalse) Then
                    CType(i, ComboBox).Text = CStr(GetCodeText(CStr(CheckNull(dr(CInt(enumFalse))(ConstTagDescName), ConstNullReplace))) & enumJ & CheckNull(dr(CInt(enumFalse))(ConstTagDescName), ConstNullReplace))
                    CType(i, Control).Tag = CheckNull(dr(CInt(enumFalse))(ConstTagName), ConstNullReplaceTag)
                End If
            End If
        End If
    End Sub

    ''' <summary>
    ''' The description passes through GetFormattedText before being shown; the raw tag name is
    ''' stored as Tag.
    ''' </summary>
    Private Sub fillComboText(ByVal e As Label, ByRef i As WebControl.WebCombo)
        Dim dr As DataRow()
        If ngg IsNot Nothing Then
            If ngg.Tables(ConstDatasetTable) IsNot Nothing Then
                dr = ngg.Tables(ConstDatasetTable).Select(ConstFilterName & e.Tag & ConstQuoteOperator)
                If dr.Length > CInt(enumFalse) Then
                    CType(i, ComboBox).Text = GetFormattedText(CStr(CheckNull(dr(CInt(enumFalse))(ConstTagDescName), ConstNullReplace)))
                    CType(i, Control).Tag = dr(CInt(enumFalse))(ConstTagName)
                End If
            End If
        End If
    End Sub

    ''' <summary>
    ''' Reads ngl and turns the description into a data-type label via fillComboBoolean. The Tag is
    ''' always CInt(enumFalse) when a row matches.
    ''' </summary>
    Private Sub fillComboMappedType(ByVal e As Label, ByRef i As WebControl.WebCombo)
        Dim dr As DataRow()
        If ngl IsNot Nothing Then
            If ngl.Tables(ConstDatasetTable) IsNot Nothing Then
                dr = ngl.Tables(ConstDatasetTable).Select(ConstFilterName & e.Tag & ConstQuoteOperator)
                If dr.Length > CInt(enumFalse) Then
                    CType(i, ComboBox).Text = fillComboBoolean(CStr(CheckNull(dr(CInt(enumFalse))(ConstTagDescName), ConstNullReplace)))
                    CType(i, Control).Tag = CInt(enumFalse)
                End If
            End If
        End If
    End Sub

    ''' <summary>
    ''' The single AndAlso test gives the same guard as the nested checks in the other helpers.
    ''' </summary>
    Private Sub fillComboType(ByVal e As Label, ByRef i As WebControl.WebCombo)
        Dim dr As DataRow()
        If ngg IsNot Nothing AndAlso ngg.Tables(ConstDatasetTable) IsNot Nothing Then
            dr = ngg.Tables(ConstDatasetTable).Select(ConstFilterName & e.Tag & ConstQuoteOperator)
            If dr.Length > CInt(enumFalse) Then
                CType(i, ComboBox).Text = fillComboBoolean(CStr(CheckNull(dr(CInt(enumFalse))(ConstTagDescName), ConstNullReplace)))
                CType(i, Control).Tag = dr(CInt(enumFalse))(ConstTagName)
            End If
        End If
    End Sub

    ''' <summary>
    ''' Maps a stored code to a data-type constant by comparing it with four constants converted to
    ''' strings. The pairs are as written: enumAmount1 gives DataTypeBoolean, enumNonNumeric gives
    ''' DataTypeString, enumDescription gives DataTypeMonetary and enumEmpty gives DataTypeDatetime.
    ''' Any other input returns an empty string, which blanks the combo.
    ''' </summary>
    Private Function fillComboBoolean(ByVal e As String) As String
        Dim st As String = ""
        If CStr(e) = CStr(enumAmount1) Then
            st = DataTypeBoolean
        ElseIf CStr(e) = CStr(enumNonNumeric) Then
            st = DataTypeString
        ElseIf CStr(e) = CStr(enumDescription) Then
            st = DataTypeMonetary
        ElseIf CStr(e) = CStr(enumEmpty) Then
            st = DataTypeDatetime
        End If
        Return st
    End Function

    ''' <summary>
    ''' Two-step lookup. The label's Tag finds a row in ngl, whose financial-year code then finds a
    ''' row in ngc's ConstDatasetTable1. The text comes from ngt applied to that second row's type,
    ''' subtype and code.
    ''' </summary>
    Private Sub FillComboMapping(ByVal e As Label, ByRef i As WebControl.WebCombo)
        Dim dr As DataRow()
        Dim dr1 As DataRow()
        If ngl IsNot Nothing Then
            If ngl.Tables(ConstDatasetTable) IsNot Nothing Then
                dr = ngl.Tables(ConstDatasetTable).Select(ConstFilterName & e.Tag & ConstQuoteOperator)
                If dr.Length > CInt(enumFalse) Then
                    ' ngc itself is not checked, so a matching ngl row with ngc unset throws
                    ' NullReferenceException.
                    If ngc.Tables(ConstDatasetTable1) IsNot Nothing Then
                        If ngc.Tables(ConstDatasetTable1).Rows.Count > CInt(enumFalse) Then
                            ' A null financial-year code is replaced with ConstNullReplaceTag
                            ' before being appended to ConstnTablefinYear.
                            dr1 = ngc.Tables(ConstDatasetTable1).Select(ConstnTablefinYear & CheckNull(dr(CInt(enumFalse))(ConstTagFYCode), ConstNullReplaceTag))
                            If dr1.Length > CInt(enumFalse) Then
                                ' Each of the three fields has nulls replaced by ConstNullReplace
                                ' before ngt combines them.
                                CType(i, ComboBox).Text = ngt(CStr(CheckNull(dr1(CInt(enumFalse))(ConstTagType), ConstNullReplace)), CStr(CheckNull(dr1(CInt(enumFalse))(ConstTagSubType), ConstNullReplace)), CStr(CheckNull(dr1(CInt(enumFalse))(ConstTagCode), ConstNullReplace)))
                            End If
                        End If
                    End If
                    ' The Tag is set whenever ngl matched, even when the ngc lookup found nothing
                    ' and the text was left unchanged.
                    CType(i, Control).Tag = CInt(enumFalse)
                End If
            End If
        End If
    End Sub
#End Region

End Class
