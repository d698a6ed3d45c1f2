' Members that the pieces of frm_Form8 use and no piece declares, written from their callers.
' Where the callers show only a member's shape: a value holder is an Object left empty (Nothing), a
' function hands back its first argument, and a Sub does nothing.
Partial Class frm_Form8
    ''' <summary>
    ''' ParamArray lets callers pass any number of arguments of any type, so every call shape
    ''' compiles against this one Sub; with an empty body no call changes the form's state.
    ''' </summary>
    Friend Sub checkValueChange(ParamArray args() As Object)
    End Sub
    ''' <summary>
    ''' Every member is Shared, so it is read through the class name with no instance, and the whole
    ''' program sees one copy; each Object field stays Nothing until something assigns it, so a
    ''' comparison against one of them compares against Nothing.
    ''' </summary>
    Friend NotInheritable Class Cls_L
        Public Shared GL_CodingStandardtb As Object
        Public Shared GL_GroupingCode As Object
        Public Shared C_GlNull As Object
        Public Shared C_GlOne As Object
        Public Shared GL_BusinessDesc As Object
        Public Shared GL_CodeID As Object
        ''' <summary>
        ''' The brackets are needed because True and False are keywords; as Boolean constants
        ''' Cls_L.True and Cls_L.False are replaced by the literal values when compiled.
        ''' </summary>
        Public Const [True] As Boolean = True
        Public Shared C_GlEmptStr As Object
        Public Const [False] As Boolean = False
        Public Shared C_Gl_ZamanFun As Object
        Public Shared C_Gl_BeMoj As Object
        Public Shared C_Gl_Moafeq As Object
        Public Shared RightMouseButton As Object
        Public Shared GL_DjiForm As Object
    End Class
    Friend VI As Object
    ''' <summary>
    ''' One Shared Object per name that callers pass around; assigning one field affects every
    ''' reader of modCon for the rest of the run.
    ''' </summary>
    Friend NotInheritable Class modCon
        Public Shared Form8_Mas As Object
        Public Shared fld_FormDesign_Id As Object
        Public Shared fld_HTMLElementId As Object
        Public Shared fld_XmlTagNameId As Object
        Public Shared ChargeHolder_Mas As Object
        Public Shared fld_ChrgeHolder_Name As Object
        Public Shared BtnSelectText As Object
        Public Shared Form8_NameCategory As Object
        Public Shared fld_NameChargeCatgry_Name As Object
        Public Shared fld_NameCatRef_No As Object
        Public Shared Wrn_FrmSerNo As Object
    End Class
    Friend TAB_Compl_Yiel As Object
    Friend Titre2 As Object
    Friend VZ As Object
    ' ConstTable and StringTable hand out values the code hides: plain stand-ins returning 0 and "".
    Friend NotInheritable Class ConstTable
        ''' <summary>
        ''' The arguments are never read, so every call gives 0 whatever it is handed: GetInt(5,
        ''' "x") and GetInt() both return 0.
        ''' </summary>
        Public Shared Function GetInt(ParamArray args() As Object) As Integer
            Return 0
        End Function
    End Class
    Friend NotInheritable Class StringTable
        ''' <summary>
        ''' The arguments are never read, so every call returns the same String whatever it is
        ''' handed.
        ''' </summary>
        Public Shared Function GetString(ParamArray args() As Object) As String
            Return ""
        End Function
    End Class
    Friend __ncb496541ddb528b03ee3e2b5 As Object
    Friend NotInheritable Class gs
        Public NotInheritable Class ea
            ''' <summary>
            ''' Hands back its first argument as the same object, or Nothing when called with none;
            ''' later arguments are ignored, so aazp(x, y) gives x.
            ''' </summary>
            Public Shared Function aazp(ParamArray args() As Object) As Object
                Return If(args.Length > 0, args(0), Nothing)
            End Function
            ''' <summary>
            ''' Same rule as aazp: vxv(7) gives 7 and vxv() gives Nothing.
            ''' </summary>
            Public Shared Function vxv(ParamArray args() As Object) As Object
                Return If(args.Length > 0, args(0), Nothing)
            End Function
        End Class
        Public NotInheritable Class dy
            Public Shared vvs As Object
        End Class
    End Class
    Friend txb_Name7And5_DetailNewAsset As Object
    Friend txb_Name7And5_DetailDate As Object
    Friend txb_Name7And5_DetailAmosAsset As Object
    Friend TextBox31 As Object
    ''' <summary>
    ''' Cls_G.GL_DjiForm and Cls_L.GL_DjiForm are two separate Shared fields; setting one leaves the
    ''' other unchanged.
    ''' </summary>
    Friend NotInheritable Class Cls_G
        Public Shared GL_Title As Object
        Public Shared GL_DjiForm As Object
    End Class
    Friend NotInheritable Class Cls_Msg
        Public Shared MSG_DelRow As Object
        Public Shared MsgDelGoodAccess As Object
        Public Shared MSG_th8 As Object
    End Class
    Friend NotInheritable Class GetBasicCnt
        Public Shared dsFrm25_State As Object
        Public Shared dsFrm25_District As Object
        ''' <summary>
        ''' Returns its first argument unchanged, or Nothing with no arguments, so no lookup happens
        ''' here.
        ''' </summary>
        Public Shared Function vtf_GetExciseCode(ParamArray args() As Object) As Object
            Return If(args.Length > 0, args(0), Nothing)
        End Function
    End Class
    Friend ds_Designation As Object
    Friend txb_FundCrType_Val As Object
    ''' <summary>
    ''' As New builds the RadioButton when the form is constructed, so reading Checked gives False
    ''' instead of throwing; the code here never adds it to the form's Controls.
    ''' </summary>
    Friend rdo_FundCrDesition_One As New RadioButton
    Friend cmb_FundCrObject As New WebControl.WebCombo
    ''' <summary>
    ''' Declared without New, so the field is Nothing until assigned; calling a member of it before
    ''' that throws NullReferenceException. The same holds for obj_DesignationMaster.
    ''' </summary>
    Friend obj_XmlStructureMas As W23ACBLL.XmlStructureMas_BLL
    Friend ds_Form18District As Object
    Friend gn_CurrentRow As Object
    Friend obj_DesignationMaster As W23ACBLL.DesignationMaster
    Friend NotInheritable Class FunUtil
        ''' <summary>
        ''' Returns its first argument as given, so STR_Trim(" a ") gives " a " and STR_Trim() gives
        ''' Nothing.
        ''' </summary>
        Public Shared Function STR_Trim(ParamArray args() As Object) As Object
            Return If(args.Length > 0, args(0), Nothing)
        End Function
        ''' <summary>
        ''' Same pass-through as STR_Trim: FormLoade(x, y) gives x.
        ''' </summary>
        Public Shared Function FormLoade(ParamArray args() As Object) As Object
            Return If(args.Length > 0, args(0), Nothing)
        End Function
    End Class
    Friend txb_Name7And5_Detail As Object
    ''' <summary>
    ''' Like cmb_FundCrObject, this combo exists from the form's construction, so callers can read
    ''' it at once without a null check.
    ''' </summary>
    Friend CmbName7And5_Detail As New WebControl.WebCombo
    Friend Sub DeleteGridDetailNew(ParamArray args() As Object)
    End Sub
    ''' <summary>
    ''' Created with the form but not placed on it here, so the user cannot click it; code can still
    ''' read and set its properties.
    ''' </summary>
    Friend btn_Name7And21_Insert As New Button
    Friend PRECISER As Object
    Friend Sub dhc(ParamArray args() As Object)
    End Sub
    ''' <summary>
    ''' Returns its first argument; this body touches no control, so no list is filled by the call.
    ''' </summary>
    Friend Function PopulateCombobox4(ParamArray args() As Object) As Object
        Return If(args.Length > 0, args(0), Nothing)
    End Function
    Friend NotInheritable Class ObjCmndef
        Public Shared GetSelectedcompanySno As Object
    End Class
    Friend Function PopulateCombobox12(ParamArray args() As Object) As Object
        Return If(args.Length > 0, args(0), Nothing)
    End Function
    Friend Sub FillComboGrouping(ParamArray args() As Object)
    End Sub
    Friend txb_Name7And5_DetailYes As Object
    Friend txb_Name7And5_DetailTahAmArzN As Object
    Friend txb_Name7And5_DetailEslAsas As Object
    Friend txb_Name7And5_DetailEslAsas2 As Object
    Friend txb_Name7And5_DetailLastDeprec As Object
    Friend TextBox32 As Object
    Friend TextBox33 As Object
    Friend TextBox34 As Object
    Friend TextBox35 As Object
    Friend Sub GridDetailNew(ParamArray args() As Object)
    End Sub
    Friend Sub GridDocNew(ParamArray args() As Object)
    End Sub
    Friend dcDTPctNtdTitle As Object
    Friend dcDTPctNtdCompany As Object
    Friend Sub Excisenumber(ParamArray args() As Object)
    End Sub
    Friend Sub Delete_both_form(ParamArray args() As Object)
    End Sub
    Friend Sub Loadcombo(ParamArray args() As Object)
    End Sub
    Friend Sub LoadTitleFirm(ParamArray args() As Object)
    End Sub
    Friend Sub math_district(ParamArray args() As Object)
    End Sub
    Friend dcPctNtdTitle As Object
    Friend dcPctNtdCompany As Object
    ''' <summary>
    ''' Pass-through: aapm(x) gives x and aapm() gives Nothing, so a caller testing the result sees
    ''' exactly what it passed in.
    ''' </summary>
    Friend Function aapm(ParamArray args() As Object) As Object
        Return If(args.Length > 0, args(0), Nothing)
    End Function
    Friend RENSEIGNER_LE_CHAMP_COMMENTAIRE_CONTRAT As Object
    Friend ERROR_TEXT_TVA_RCS As Object
    Friend ERROR_TEXT_NUM_MSA As Object
    Friend ERROR_TEXT_NUM_SIRET_CINUM As Object
    Friend PRE_ANU_TON_LIV_POMME As Object
    Friend FORMAT_PERIODE_NON_PRECISER As Object
    Friend DUPLICATA As Object
    Friend CHAMP_R_S As Object
    Friend SVP_CHOISIR_CHAMP_LD As Object
    Friend SVP_CHOISIR_CHAMP_SA As Object
    ''' <summary>
    ''' The first argument comes back as is, DBNull included: NzValeur(DBNull.Value, 0) gives
    ''' DBNull.Value, not 0.
    ''' </summary>
    Friend Function NzValeur(ParamArray args() As Object) As Object
        Return If(args.Length > 0, args(0), Nothing)
    End Function
    Friend CGR_CODE_ASSU As Object
    Friend ENTRER_LE_CODE_DE_FIDELITE_DU_PRODUCTEUR As Object
    Friend VU As Object
    Friend VDX As Object
    Friend LE_CODE_FIDELITE_DOIT_FAIRE_10_CARACTER As Object
    Friend ERROR_CODE_FIDELITE As Object
    Friend Sub save_location_data(ParamArray args() As Object)
    End Sub
    Friend __n3583fc672f8bba139cdb6f8a As Object
    Friend __nfe5cd61f2088b17ead633ff8 As Object
    Friend __n781460f019e0c639245bc12d As Object
    Friend __n7e80fcd9a404d52be6cb6a0e As Object
    Friend __n31bf9e1978b6a90511a0b7c3 As Object
    Friend __n6a8c6e8627af70589f2df105 As Object
    Friend __n1fb3b094d8104b358a60785f As Object
    Friend Sub dhe(ParamArray args() As Object)
    End Sub
    Friend __n6ce59dd6d92067814f6e4f0a As Object
    Friend __n0d95dedc99951bc847fe9999 As Object
    Friend __n6b6daa8334bbcc8f6b5906b6 As Object
    Friend __nc62eb9f702c5de92c10120f5 As Object
    Friend __n1b47e3acf9cd496936430df4 As Object
    Friend __n7060584c3e59f0b2f12f34aa As Object
    Friend __n36c2e3ba73226a26143753f7 As Object
    Friend __n24425aff3642fda4c9e82267 As Object
    Friend __n5d582fc7e025819796e74893 As Object
    Friend __n9cf3dfc3c7e7762c2089883a As Object
    Friend __nb1001fa04eef0ba4f38c4b0b As Object
    Friend __n89c0c2d74467289c8bf954f4 As Object
    Friend __n0150db2f57f465a132223652 As Object
    Friend __ne46547bc05b1d4fd1cba7bae As Object
    Friend __n52b0030b43d9ad34047ec088 As Object
    Friend __n94190f0fcbf8b25e62422658 As Object
    Friend __ncd3d0eba4b4b2f92d3505cb5 As Object
    Friend __na278fcf5fb0aa30f8eaff61b As Object
    Friend __n91eec9f9e2ad2a65cee124b7 As Object
    Friend __n22bc4de3a478ac1fc40d8817 As Object
    Friend __n6f7ede00fead96f7cefe77e6 As Object
    Friend __nce450ce86e9a9f5c0e100236 As Object
    Friend __nd06f5aa956644f69c80b9236 As Object
    Friend __ne07b7ccc462a059149c33aed As Object
    Friend __nc7b89cfb9abf2c4cb212a484 As Object
    Friend __na69673139980b4a6c36653b1 As Object
    Friend __n9f2c6ae8fc94c5273c171c6b As Object
    Friend __nd94ad3e9fab9eff7b6322694 As Object
    Friend __n63423999811162719c22b4c7 As Object
    Friend __n2deb7fbb54e355c629190636 As Object
    Friend __ne7d8059f4dab08d0644e81d8 As Object
    Friend __n9dfe6416bca92691b08d8ebd As Object
    Friend __n76003d0023ae381a7c0a88a2 As Object
    Friend __n82cb0b6c8239aa1dad7532c6 As Object
    Friend __ne37c8326d81bd33bc8410e54 As Object
    Friend __ne7cb0e2eee308f3556ad0a88 As Object
    Friend __na8cb50bcfab3e40c0b1e5c89 As Object
    Friend __nfac59fd986da995eac3ad1fc As Object
    Friend __n42cf92d66156bb4e2ebb1627 As Object
    Friend __n97203c850a13dee500082b8a As Object
    Friend __n1155e08212408195053ea668 As Object
    Friend __ne583ba1359ea3383562f9fb0 As Object
    Friend __n6ad5e2ca49baf38ed23255a6 As Object
    Friend __nab257c49c86dfd9404ee6a01 As Object
    Friend __n649ba1b2f65d31054f4e7022 As Object
    Friend __na8bbf6f4735ec9f7f78372df As Object
    Friend __n8410712ea6e18e4ebe5b367a As Object
    Friend __n55d89d08086a1c63eedb7894 As Object
    Friend __ne8c6c784e5a68b6a25c2d9a6 As Object
    Friend __n90bd5f29726c4ec95799dc2b As Object
    Friend __n907e1e843d8263c0981a226a As Object
    Friend __n4b3ad3a092aaa00fb3f57db4 As Object
    Friend __n653b3bb3e18ef84d5b1e8ff9 As Object
    Friend __nad007c5c39db8f02734805c4 As Object
    Friend __nb5bb0f8ed101edbd174adea3 As Object
    Friend __n99f13aa2f47a9490ac8aa878 As Object
    Friend __n817191358b955319ed0809cc As Object
    Friend __nad2419214b0cb1ebf71c7a0e As Object
    Friend __n6f8a0b8c21586537fc32110f As Object
    Friend __ndb7e41204b0ea6cb933dfc1c As Object
    Friend __na6d286d70768d37e88f7e51c As Object
    Friend __n5b99193246c9fab889620a7f As Object
    Friend __n07653ec08000c93dedea7816 As Object
    ''' <summary>
    ''' Returns the first argument as the same object with no conversion, so a String passed in
    ''' comes back as a String, not a Date.
    ''' </summary>
    Friend Function GetDate(ParamArray args() As Object) As Object
        Return If(args.Length > 0, args(0), Nothing)
    End Function
    Friend __n9e6282e4f25e370ce617e21d As Object
    Friend __nde02a9e3b3e97b411fae5869 As Object
    Friend __n19e3cd7e6f87199d50a61a6f As Object
    Friend __n1caf79a37337b53c4f3ae0d0 As Object
    Friend __n69987d9dbeb0371cd9e95af4 As Object
    Friend __n817a8eb3e78d86de4f46ae08 As Object
    Friend __n31609426297325bdb28c86ab As Object
    Friend __nfa3b026410137a2445d8b01e As Object
    Friend __n73907589101a7e8ab83178e7 As Object
    Friend __n9fdded952da6a0b5e0b5caa9 As Object
    Friend __n4b2871da34670fde248604e0 As Object
    Friend __nac9e61d54eb6967e212c06aa As Object
    Friend __ne1a664df756c35c7ec9b5c83 As Object
    Friend __nfd298acc3b6e6831c60e2e0e As Object
    Friend Sub dhb(ParamArray args() As Object)
    End Sub
    Friend __n17ad7c180b87fe33a4031ee9 As Object
    Friend __n60c2c15bacace4ea1abe2bcf As Object
    Friend __nb7b0c5dca5a8b7a81780b5e0 As Object
    Friend __n0473cd25797cf73bdd04c61a As Object
    Friend __n4fa6a745891da8c465f62189 As Object
    Friend __n7d773ae93d86b415303e01dd As Object
    Friend __n1041c8358b05357711c5ed04 As Object
    Friend __nd7b7af63870551553faf46d2 As Object
    Friend __nc3cc23dd4a7202e19f344b6a As Object
    Friend __n71e44ad13a62c1ea8c843189 As Object
    Friend __n7eb70257593da06f682a3ddd As Object
    Friend __n376c8353f8b69e84c3a7f00e As Object
    Friend __n51b05cecae8a29507731d305 As Object
    Friend __n170f7f9197ab92fa15a0a1ab As Object
    Friend Function PopulateCombobox3(ParamArray args() As Object) As Object
        Return If(args.Length > 0, args(0), Nothing)
    End Function
    Friend Function GetComboboxText2(ParamArray args() As Object) As Object
        Return If(args.Length > 0, args(0), Nothing)
    End Function
    Friend Function PopulateCombobox1(ParamArray args() As Object) As Object
        Return If(args.Length > 0, args(0), Nothing)
    End Function
    ''' <summary>
    ''' PopulateCombobox, PopulateCombobox1, 3, 4 and 12 share one rule: the first argument is
    ''' returned and nothing else is read or changed.
    ''' </summary>
    Friend Function PopulateCombobox(ParamArray args() As Object) As Object
        Return If(args.Length > 0, args(0), Nothing)
    End Function
    ''' <summary>
    ''' GetComboboxText and GetComboboxText2 also return their first argument, so the text a caller
    ''' gets is whatever it passed in.
    ''' </summary>
    Friend Function GetComboboxText(ParamArray args() As Object) As Object
        Return If(args.Length > 0, args(0), Nothing)
    End Function
    Friend GMsgCap As Object
End Class

Partial Class frm_Form8
    ' dgz called from code (after aapm passed): the same as the button's click.
    Private Sub dgz()
        ' With two arguments this call resolves to the click handler overload, not back to this
        ' Sub; the handler receives Nothing as sender and EventArgs.Empty, so any code in it that
        ' reads sender finds Nothing.
        dgz(Nothing, EventArgs.Empty)
    End Sub
End Class

Partial Class frm_Form8
    ' Reads stored values that may be empty.
    Friend NotInheritable Class ReadNullValues
        ' Text of a stored value: Nothing and DBNull give "".
        Public Overloads Shared Function ToString(ByVal value As Object) As String
            ' The test comes first because CStr(DBNull.Value) throws InvalidCastException; a
            ' DBNull cell therefore gives "" while 12 gives "12".
            If value Is Nothing OrElse IsDBNull(value) Then Return ""
            ' Any other value goes through CStr, so a Boolean True becomes "True". Overloads
            ' Shared with a parameter keeps this apart from Object.ToString() by signature.
            Return CStr(value)
        End Function
    End Class
End Class

' The program's form colours (NORROTIA.ColorSetting), as Form 8 calls it.
Friend Module ColorSetting
    ' Gives the form the standard window background.
    Friend Sub SetBackColortoForm(ByVal frm As Form)
        ' SystemColors.Control follows the Windows colour scheme of the running machine, so the
        ' shade can differ between users rather than being one fixed colour.
        frm.BackColor = SystemColors.Control
    End Sub
End Module
