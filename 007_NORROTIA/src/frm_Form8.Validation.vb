Imports System
Imports String23AC.ChString
Imports WebControlCS.UtilHelper
Imports W23ACBLL.blFiche
Imports WC = WebControlCS
Imports System.Security.Cryptography
Imports W23ACEntity.enCom
Imports WebWinFormsUI.Docking
Imports W23ACBLL.blPack
Imports Brasatia.Web.WebUtil23AC
Imports W23ACEntity.enFiche
Imports Constantes23AC
Imports Constantes23AC.Utilitaire23AC
Imports WebUtilCs.UtilControles
Imports BrasatiaException.WebEx
Imports SystemEntityCS.stUti
Imports SystemEntityCS.Utilitaire_BD
Partial Public Class frm_Form8
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Checks the registration form field by field in a fixed order and stops at the first rule
    ''' that fails, returning VI; it returns VU only when every check passes. Each failure switches
    ''' tbCtrlCESEC to the TAB_Compl_Yiel tab, shows a warning titled Titre2 and puts focus on the
    ''' offending control, so the user lands on the field to correct. The checks run in this order:
    ''' the producer-only loyalty fields, then apple origins, vehicle counts, contract, tax and
    ''' company numbers, tonnage, period, signature, contact and identity fields. After those come
    ''' the count-versus-choice rules, the date ordering and "not in the future" rules, the orchard
    ''' fields and irrigation. Some failures also clear the field (the vehicle count, or a date
    ''' picker's Checked flag), so the bad value cannot be accepted unchanged on the next save. The
    ''' form fields mDateNum1 and mDateNum2 are overwritten here as scratch space for the two
    ''' date-order comparisons.
    ''' </summary>
    Private Function VerifierSaisie() As Boolean
        Dim mDateNum1 As Object
        Dim mDateNum2 As Object
        ' Fails when Rdb_Assu and Rdb_Prod both have Checked equal to VI, so a form with neither
        ' role in that state passes on to the role-specific checks below.
        If Rdb_Assu.Checked = VI And Rdb_Prod.Checked = VI Then
            tbCtrlCESEC.SelectTab(TAB_Compl_Yiel)
            MessageBox.Show(CGR_CODE_ASSU, Titre2, MessageBoxButtons.OK, MessageBoxIcon.Warning)
            Rdb_Assu.Focus()
            Return VI
        End If
        ' Everything in this block applies only to producers; insured members skip the loyalty
        ' code, numbering and adhesion-date requirements here.
        If Rdb_Prod.Checked Then
            If TxtCodeFideliteProd.Text.Trim.Length = VZ Then
                tbCtrlCESEC.SelectTab(TAB_Compl_Yiel)
                MessageBox.Show(ENTRER_LE_CODE_DE_FIDELITE_DU_PRODUCTEUR, Titre2, MessageBoxButtons.OK, MessageBoxIcon.Warning)
                TxtCodeFideliteProd.Focus()
                Return VI
            ElseIf TxtCodeFideliteProd.Text.Trim.Length > VZ And TxtCodeFideliteProd.Text.Trim.Length < VDX Then
                tbCtrlCESEC.SelectTab(TAB_Compl_Yiel)
                Dim result As DialogResult
                result = MessageBox.Show(LE_CODE_FIDELITE_DOIT_FAIRE_10_CARACTER, Titre2, MessageBoxButtons.OK, MessageBoxIcon.Warning)
                TxtCodeFideliteProd.Focus()
                Return VI
            End If
            ' The network/brand choice for the loyalty code is a pair of radio buttons; the check
            ' fails when both have the same Checked value, VI.
            If rdbCodeFideliteProdParReseau.Checked = VI And rdbCodeFideliteProdParEnseigne.Checked = VI Then
                tbCtrlCESEC.SelectTab(TAB_Compl_Yiel)
                Dim result As DialogResult
                result = MessageBox.Show(ERROR_CODE_FIDELITE, Titre2, MessageBoxButtons.OK, MessageBoxIcon.Warning)
                rdbCodeFideliteProdParReseau.Focus()
                Return VI
            End If
            ' A second, independent pair (supply versus non-supply) is tested the same way, after
            ' the network/brand pair.
            If rdbCodeFideliteProdParAppro.Checked = VI And rdbCodeFideliteProdParNonAppro.Checked = VI Then
                tbCtrlCESEC.SelectTab(TAB_Compl_Yiel)
                Dim result As DialogResult
                result = MessageBox.Show("Préciser le type de code fidelité", Titre2, MessageBoxButtons.OK, MessageBoxIcon.Warning)
                rdbCodeFideliteProdParAppro.Focus()
                Return VI
            End If
            If TxtNumeroProducteur.Text.Trim.Length = VZ Then
                tbCtrlCESEC.SelectTab(TAB_Compl_Yiel)
                Dim result As DialogResult
                result = MessageBox.Show("Entrer le numéro producteur", Titre2, MessageBoxButtons.OK, MessageBoxIcon.Warning)
                TxtNumeroProducteur.Focus()
                Return VI
            End If
            ' An unchecked date picker means no adhesion date was chosen, whatever date the
            ' control happens to display.
            If Not DtpDateAdhesion.Checked Then
                tbCtrlCESEC.SelectTab(TAB_Compl_Yiel)
                Dim result As DialogResult
                result = MessageBox.Show("Préciser la date d'adhésion", Titre2, MessageBoxButtons.OK, MessageBoxIcon.Warning)
                DtpDateAdhesion.Focus()
                Return VI
            End If
        End If
        '*******************Origine Pomme
        If ChBox_Triqu.Checked = VI And ChBox_Gala.Checked = VI And ChBox_Delic.Checked = VI And ChBox_Cript.Checked = VI _
            And ChBox_Grann.Checked = VI And ChBox_Fuji.Checked = VI And ChBox_Stark.Checked = VI And ChBox_Golg.Checked = VI _
            And ChBox_ChBxRedDel.Checked = VI And ChBox_Canada.Checked = VI And ChBox_Reinette.Checked = VI And ChBox_Pink.Checked = VI _
            And ChBox_Braeburn.Checked = VI And ChBox_Jonagold.Checked = VI And ChBox_Elstar.Checked = VI And ChBox_Autre.Checked = VI Then
            ' Reached only when all sixteen apple-origin boxes, Autre included, equal VI; focus
            ' goes to the first box of the group.
            tbCtrlCESEC.SelectTab(TAB_Compl_Yiel)
            Dim result As DialogResult
            result = MessageBox.Show("Préciser Origine Pomme", Titre2, MessageBoxButtons.OK, MessageBoxIcon.Warning)
            ChBox_Triqu.Focus()
            Return VI
        End If
        ' Ticking Autre makes the free-text origin mandatory; whitespace alone counts as empty
        ' because the text is trimmed.
        If ChBox_Autre.Checked Then
            If Txt_OrigineAutre.Text.Trim.Length = VZ Then
                tbCtrlCESEC.SelectTab(TAB_Compl_Yiel)
                Dim result As DialogResult
                result = MessageBox.Show("Préciser l'autre origine", Titre2, MessageBoxButtons.OK, MessageBoxIcon.Warning)
                Txt_OrigineAutre.Focus()
                Return VI
            End If
        End If
        '***************** Roulant
        If Rdb_RoudD.Checked = VI And Rdb_RoudDNon.Checked = VI Then
            ' The three vehicle checks form one If/ElseIf chain, so only the first missing item is
            ' reported. The count field is required even when both answers are "no"; its value is
            ' matched against the answers further down.
            tbCtrlCESEC.SelectTab(TAB_Compl_Yiel)
            Dim result As DialogResult
            result = MessageBox.Show("Préciser Roulant", Titre2, MessageBoxButtons.OK, MessageBoxIcon.Warning)
            Rdb_RoudD.Focus()
            Return VI
        ElseIf Rdb_RoudF.Checked = VI And Rdb_RoudFNon.Checked = VI Then
            ' This is the second yes/no pair, for supplied vehicles; it is only examined once the
            ' first pair passes.
            tbCtrlCESEC.SelectTab(TAB_Compl_Yiel)
            MessageBox.Show("Préciser Roulant fourni", Titre2, MessageBoxButtons.OK, MessageBoxIcon.Warning)
            Rdb_RoudF.Focus()
            Return VI
        ElseIf Txt_NbRoulant.Text.Trim.Length = VZ Then
            ' The vehicle count is required here regardless of the yes/no answers; the range check
            ' that depends on them comes later, after the identity fields.
            tbCtrlCESEC.SelectTab(TAB_Compl_Yiel)
            Dim result As DialogResult
            result = MessageBox.Show("Entrer le nombre de roulants", Titre2, MessageBoxButtons.OK, MessageBoxIcon.Warning)
            Txt_NbRoulant.Focus()
            Return VI
        End If
        '***************Commentaire Contrats
        If cmbxTypeContrat.Text.Trim.ToUpper = "AUTRE" Then
            ' The contract comment is required only when the contract type reads AUTRE after
            ' trimming and upper-casing, so "autre " or "Autre" also triggers it.
            If TxtCommentContrat.Text.Trim.Length = VZ Then
                tbCtrlCESEC.SelectTab(TAB_Compl_Yiel)
                Dim result As DialogResult
                result = MessageBox.Show(RENSEIGNER_LE_CHAMP_COMMENTAIRE_CONTRAT, Titre2, MessageBoxButtons.OK, MessageBoxIcon.Warning)
                TxtCommentContrat.Focus()
                Return VI
            End If
        End If
        ' From here to the legal-form check, a single ElseIf chain covers tax, MSA, SIRET,
        ' tonnage, period, signature, duplicate and contact fields, and reports only the first
        ' gap.
        If TxtNumeroTVARCS.Text.Trim.Length = VZ Then
            tbCtrlCESEC.SelectTab(TAB_Compl_Yiel)
            MessageBox.Show(ERROR_TEXT_TVA_RCS, Titre2, MessageBoxButtons.OK, MessageBoxIcon.Warning)
            TxtNumeroTVARCS.Focus()
            Return VI
        ElseIf TxtNumeroMSA.Text.Trim.Length = VZ Then
            tbCtrlCESEC.SelectTab(TAB_Compl_Yiel)
            Dim result As DialogResult
            result = MessageBox.Show(ERROR_TEXT_NUM_MSA, Titre2, MessageBoxButtons.OK, MessageBoxIcon.Warning)
            TxtNumeroMSA.Focus()
            Return VI
        ElseIf TxtSiretCinum.Text.Trim.Length = VZ Then
            tbCtrlCESEC.SelectTab(TAB_Compl_Yiel)
            Dim result As DialogResult
            result = MessageBox.Show(ERROR_TEXT_NUM_SIRET_CINUM, Titre2, MessageBoxButtons.OK, MessageBoxIcon.Warning)
            TxtSiretCinum.Focus()
            Return VI
        ElseIf TxtSiretCinum.Text.Trim.Length < 14 Then
            tbCtrlCESEC.SelectTab(TAB_Compl_Yiel)
            Dim result As DialogResult
            result = MessageBox.Show("Le numéro SIRET doit faire 14 caractères", Titre2, MessageBoxButtons.OK, MessageBoxIcon.Warning)
            TxtSiretCinum.Focus()
            Return VI
        '************** Prévision de tonnage
        ElseIf Txt_PrevKgTn.Text.Trim.Length = VZ Then
            tbCtrlCESEC.SelectTab(TAB_Compl_Yiel)
            Dim result As DialogResult
            result = MessageBox.Show(PRE_ANU_TON_LIV_POMME, Titre2, MessageBoxButtons.OK, MessageBoxIcon.Warning)
            Txt_PrevKgTn.Focus()
            Return VI
        ElseIf Not WC.WebControlHelper.IsFloat(Txt_PrevKgTn.Text.Trim) Then
            tbCtrlCESEC.SelectTab(TAB_Compl_Yiel)
            Dim result As DialogResult
            result = MessageBox.Show("Format de kg non reconnu", Titre2, MessageBoxButtons.OK, MessageBoxIcon.Warning)
            Txt_PrevKgTn.Focus()
            Return VI
        '*************** Exercice Période
        ElseIf cmbxExerciceDC.Text.Trim.ToUpper = PRECISER Then
            tbCtrlCESEC.SelectTab(TAB_Compl_Yiel)
            Dim MyDialogRes As DialogResult
            MyDialogRes = MessageBox.Show(FORMAT_PERIODE_NON_PRECISER, Titre2, MessageBoxButtons.OK, MessageBoxIcon.Warning)
            cmbxExerciceDC.Focus()
            Return VI
        ElseIf cmbxPeriodeDC.Text.Trim.ToUpper = PRECISER Then
            tbCtrlCESEC.SelectTab(TAB_Compl_Yiel)
            Dim result As DialogResult
            result = MessageBox.Show("Préciser la période", Titre2, MessageBoxButtons.OK, MessageBoxIcon.Warning)
            cmbxPeriodeDC.Focus()
            Return VI
        ElseIf Not DtpDateSignature.Checked Then
            tbCtrlCESEC.SelectTab(TAB_Compl_Yiel)
            Dim result As DialogResult
            result = MessageBox.Show("Préciser la date de signature", Titre2, MessageBoxButtons.OK, MessageBoxIcon.Warning)
            DtpDateSignature.Focus()
            Return VI
        ElseIf TxtNomSignataire.Text.Trim.Length = VZ Then
            tbCtrlCESEC.SelectTab(TAB_Compl_Yiel)
            MessageBox.Show("Entrer le nom du signataire", Titre2, MessageBoxButtons.OK, MessageBoxIcon.Warning)
            TxtNomSignataire.Focus()
            Return VI
        ElseIf rdbduplicata.Checked = VI And rdbDuplicata0.Checked = VI Then
            tbCtrlCESEC.SelectTab(TAB_Compl_Yiel)
            MessageBox.Show(DUPLICATA, Titre2, MessageBoxButtons.OK, MessageBoxIcon.Warning)
            rdbduplicata.Focus()
            Return VI
        ElseIf TxtAdresse.Text.Trim.Length = VZ Then
            tbCtrlCESEC.SelectTab(TAB_Compl_Yiel)
            Dim result As DialogResult
            result = MessageBox.Show("Entrer l'adresse", Titre2, MessageBoxButtons.OK, MessageBoxIcon.Warning)
            TxtAdresse.Focus()
            Return VI
        ElseIf TxtCodePostal.Text.Trim.Length = VZ Then
            tbCtrlCESEC.SelectTab(TAB_Compl_Yiel)
            Dim result As DialogResult
            result = MessageBox.Show("Entrer le code postal", Titre2, MessageBoxButtons.OK, MessageBoxIcon.Warning)
            TxtCodePostal.Focus()
            Return VI
        ElseIf TxtVille.Text.Trim.Length = VZ Then
            tbCtrlCESEC.SelectTab(TAB_Compl_Yiel)
            MessageBox.Show("Entrer la ville", Titre2, MessageBoxButtons.OK, MessageBoxIcon.Warning)
            TxtVille.Focus()
            Return VI
        ElseIf TxtTelephone.Text.Trim.Length = VZ Then
            tbCtrlCESEC.SelectTab(TAB_Compl_Yiel)
            Dim result As DialogResult
            result = MessageBox.Show("Entrer le numéro de téléphone", Titre2, MessageBoxButtons.OK, MessageBoxIcon.Warning)
            TxtTelephone.Focus()
            Return VI
        ElseIf TxtNomContact.Text.Trim.Length = VZ Then
            tbCtrlCESEC.SelectTab(TAB_Compl_Yiel)
            MessageBox.Show("Entrer le nom du contact", Titre2, MessageBoxButtons.OK, MessageBoxIcon.Warning)
            TxtNomContact.Focus()
            Return VI
        ElseIf TxtFonctionContact.Text.Trim.Length = VZ Then
            tbCtrlCESEC.SelectTab(TAB_Compl_Yiel)
            Dim result As DialogResult
            result = MessageBox.Show("Entrer la fonction du contact", Titre2, MessageBoxButtons.OK, MessageBoxIcon.Warning)
            TxtFonctionContact.Focus()
            Return VI
        ElseIf Rdb_PM.Checked = VI And Rdb_PP.Checked = VI Then
            tbCtrlCESEC.SelectTab(TAB_Compl_Yiel)
            Dim result As DialogResult
            result = MessageBox.Show("Préciser personne morale ou personne physique", Titre2, MessageBoxButtons.OK, MessageBoxIcon.Warning)
            Rdb_PM.Focus()
            Return VI
        End If
        If Rdb_PM.Checked Then
            ' A legal entity (Rdb_PM) must give TxtComplRs; natural persons skip this.
            If TxtComplRs.Text.Trim.Length = VZ Then
                tbCtrlCESEC.SelectTab(TAB_Compl_Yiel)
                Dim result As DialogResult
                result = MessageBox.Show(CHAMP_R_S, Titre2, MessageBoxButtons.OK, MessageBoxIcon.Warning)
                TxtComplRs.Focus()
                Return VI
            End If
        End If
        If Rdb_IdentPmNat.Checked Then
            ' When Rdb_IdentPmNat is checked, three fields become mandatory in turn: the name, a
            ' birth date and a non-blank choice in MemComboBxFRNChoisi.
            If TxtComplNom.Text.Trim.Length = VZ Then
                tbCtrlCESEC.SelectTab(TAB_Compl_Yiel)
                Dim result As DialogResult
                result = MessageBox.Show(SVP_CHOISIR_CHAMP_LD, Titre2, MessageBoxButtons.OK, MessageBoxIcon.Warning)
                TxtComplNom.Focus()
                Return VI
            End If
            If Not DtpDateNaissance.Checked Then
                tbCtrlCESEC.SelectTab(TAB_Compl_Yiel)
                Dim result As DialogResult
                result = MessageBox.Show("Préciser la date de naissance", Titre2, MessageBoxButtons.OK, MessageBoxIcon.Warning)
                DtpDateNaissance.Focus()
                Return VI
            End If
            If MemComboBxFRNChoisi.Text.Trim = "" Then
                tbCtrlCESEC.SelectTab(TAB_Compl_Yiel)
                Dim result As DialogResult
                result = MessageBox.Show(SVP_CHOISIR_CHAMP_SA, Titre2, MessageBoxButtons.OK, MessageBoxIcon.Warning)
                MemComboBxFRNChoisi.Focus()
                Return VI
            End If
        End If
        ' Farm name and department apply to every record; the department combo is tested for blank
        ' text, not for a selected index.
        If TxtNomExploitation.Text.Trim.Length = VZ Then
            tbCtrlCESEC.SelectTab(TAB_Compl_Yiel)
            MessageBox.Show("Entrer le nom de l'exploitation", Titre2, MessageBoxButtons.OK, MessageBoxIcon.Warning)
            TxtNomExploitation.Focus()
            Return VI
        ElseIf cmbxDepartement.Text.Trim = "" Then
            tbCtrlCESEC.SelectTab(TAB_Compl_Yiel)
            MessageBox.Show("Choisir le département", Titre2, MessageBoxButtons.OK, MessageBoxIcon.Warning)
            cmbxDepartement.Focus()
            Return VI
        End If
        If Rdb_Prod.Checked Then
            ' The network name is needed only for a producer whose loyalty code is by network; the
            ' brand option has no extra field here.
            If rdbCodeFideliteProdParReseau.Checked Then
                If TxtNomReseau.Text.Trim.Length = VZ Then
                    tbCtrlCESEC.SelectTab(TAB_Compl_Yiel)
                    Dim result As DialogResult
                    result = MessageBox.Show("Entrer le nom du réseau", Titre2, MessageBoxButtons.OK, MessageBoxIcon.Warning)
                    TxtNomReseau.Focus()
                    Return VI
                End If
            End If
        End If
        ' The vehicle count is converted to an integer here; its presence was already enforced in
        ' the vehicle chain above.
        Dim i As Integer
        If Not Integer.TryParse(CStr(NzValeur(Txt_NbRoulant.Text.Trim, "0")), i) Then
            tbCtrlCESEC.SelectTab(TAB_Compl_Yiel)
            MessageBox.Show("Nombre de roulants incorrect", Titre2, MessageBoxButtons.OK, MessageBoxIcon.Warning)
            Txt_NbRoulant.Text = ""
            Txt_NbRoulant.Focus()
            Return VI
        End If
        ' The allowed count follows from the two yes/no answers: both "no" allows only 0, both
        ' "yes" allows only 2, and exactly one "yes" allows only 1. Any failure here blanks the
        ' count so it must be typed again.
        If Rdb_RoudDNon.Checked And Rdb_RoudFNon.Checked Then
            If i <> 0 Then
                tbCtrlCESEC.SelectTab(TAB_Compl_Yiel)
                MessageBox.Show("Le nombre de roulants doit être 0", Titre2, MessageBoxButtons.OK, MessageBoxIcon.Warning)
                Txt_NbRoulant.Text = ""
                Txt_NbRoulant.Focus()
                Return VI
            End If
        ElseIf Rdb_RoudD.Checked And Rdb_RoudF.Checked Then
            ' This accepts only i = 2. For example, i = 3 gives i > 1 true and (i > 2) = False
            ' false, so the inner test is false and Not makes it fail; i = 1 fails on i > 1.
            If Not (i > 1 And (i > 2) = False) Then
                tbCtrlCESEC.SelectTab(TAB_Compl_Yiel)
                Dim result As DialogResult
                result = MessageBox.Show("Nombre de roulants incorrect", Titre2, MessageBoxButtons.OK, MessageBoxIcon.Warning)
                Txt_NbRoulant.Text = ""
                Txt_NbRoulant.Focus()
                Return VI
            End If
        ElseIf Rdb_RoudD.Checked And Rdb_RoudFNon.Checked Then
            ' This accepts only i = 1: i must be above 0 and not above 1. For example, 0 and 2 are
            ' both rejected.
            If Not (i > 0 And (i > 1) = False) Then
                tbCtrlCESEC.SelectTab(TAB_Compl_Yiel)
                MessageBox.Show("Nombre de roulants incorrect", Titre2, MessageBoxButtons.OK, MessageBoxIcon.Warning)
                Txt_NbRoulant.Text = ""
                Txt_NbRoulant.Focus()
                Return VI
            End If
        ElseIf Rdb_RoudDNon.Checked And Rdb_RoudF.Checked Then
            ' Same single-vehicle rule as the branch above, for the opposite combination of
            ' answers.
            If Not (i > 0 And (i > 1) = False) Then
                tbCtrlCESEC.SelectTab(TAB_Compl_Yiel)
                MessageBox.Show("Nombre de roulants incorrect", Titre2, MessageBoxButtons.OK, MessageBoxIcon.Warning)
                Txt_NbRoulant.Text = ""
                Txt_NbRoulant.Focus()
                Return VI
            End If
        End If
        If DtpDateFinActivite.Checked Then
            ' mDateNum1 and mDateNum2 hold the DateToNumber forms of the two dates being compared.
            ' Each is updated only when its picker is checked.
            mDateNum1 = Convert.ToInt32(DateToNumber(DtpDateFinActivite.Value))
        End If
        If DtpDateDebutActivite.Checked Then
            mDateNum2 = Convert.ToInt32(DateToNumber(DtpDateDebutActivite.Value))
        End If
        ' The end-before-start test runs only when both start and end dates are checked, and uses a strict
        ' comparison, so equal start and end dates pass. A failure unchecks the end date rather
        ' than the start date.
        If DtpDateDebutActivite.Checked AndAlso DtpDateFinActivite.Checked AndAlso mDateNum1 < mDateNum2 Then
            tbCtrlCESEC.SelectTab(TAB_Compl_Yiel)
            Dim result As DialogResult
            result = MessageBox.Show("La date de fin doit être postérieure à la date de début", Titre2, MessageBoxButtons.OK, MessageBoxIcon.Warning)
            DtpDateFinActivite.Checked = False
            DtpDateFinActivite.Focus()
            Return VI
        End If
        If DtpDateAdhesion.Checked Then
            ' The same two fields are reused for the adhesion/signature pair, overwriting the
            ' activity values compared just above.
            mDateNum1 = Convert.ToInt32(DateToNumber(DtpDateAdhesion.Value))
        End If
        If DtpDateSignature.Checked Then
            mDateNum2 = Convert.ToInt32(DateToNumber(DtpDateSignature.Value))
        End If
        ' Adhesion may not fall after signature; the same day passes because the test is strict. A
        ' failure unchecks the adhesion date.
        If DtpDateAdhesion.Checked AndAlso mDateNum1 > mDateNum2 Then
            tbCtrlCESEC.SelectTab(TAB_Compl_Yiel)
            Dim result As DialogResult
            result = MessageBox.Show("La date d'adhésion doit être antérieure à la date de signature", Titre2, MessageBoxButtons.OK, MessageBoxIcon.Warning)
            DtpDateAdhesion.Checked = False
            DtpDateAdhesion.Focus()
            Return VI
        End If
        If DtpDateSignature.Checked Then
            ' DateTime.Compare uses the full date and time against DateTime.Now, so any picker
            ' value after the current moment is rejected. A rejected date is unchecked, forcing a
            ' new choice.
            If DateTime.Compare(DtpDateSignature.Value, DateTime.Now) > 0 Then
                tbCtrlCESEC.SelectTab(TAB_Compl_Yiel)
                Dim result As DialogResult
                result = MessageBox.Show("La date de signature ne peut pas être postérieure à la date du jour", Titre2, MessageBoxButtons.OK, MessageBoxIcon.Warning)
                DtpDateSignature.Checked = False
                DtpDateSignature.Focus()
                Return VI
            End If
        End If
        If DtpDateAdhesion.Checked Then
            ' This future-date test on adhesion runs only after the adhesion-before-signature
            ' order has passed.
            If DateTime.Compare(DtpDateAdhesion.Value, DateTime.Now) > 0 Then
                tbCtrlCESEC.SelectTab(TAB_Compl_Yiel)
                Dim result As DialogResult
                result = MessageBox.Show("La date ne peut pas être postérieure à la date du jour", Titre2, MessageBoxButtons.OK, MessageBoxIcon.Warning)
                DtpDateAdhesion.Checked = False
                DtpDateAdhesion.Focus()
                Return VI
            End If
        End If
        If DtpDateCreation.Checked Then
            ' The creation date is optional; it is checked only when its picker is ticked.
            If DateTime.Compare(DtpDateCreation.Value, DateTime.Now) > 0 Then
                tbCtrlCESEC.SelectTab(TAB_Compl_Yiel)
                Dim result As DialogResult
                result = MessageBox.Show("La date ne peut pas être postérieure à la date du jour", Titre2, MessageBoxButtons.OK, MessageBoxIcon.Warning)
                DtpDateCreation.Checked = False
                DtpDateCreation.Focus()
                Return VI
            End If
        End If
        If DtpDateFinActivite.Checked Then
            ' Activity end and start dates get the same future-date rule, end first, after their
            ' relative order was already checked above.
            If DateTime.Compare(DtpDateFinActivite.Value, DateTime.Now) > 0 Then
                tbCtrlCESEC.SelectTab(TAB_Compl_Yiel)
                MessageBox.Show("La date de fin ne peut pas être postérieure à la date du jour", Titre2, MessageBoxButtons.OK, MessageBoxIcon.Warning)
                DtpDateFinActivite.Checked = False
                DtpDateFinActivite.Focus()
                Return VI
            End If
        End If
        If DtpDateDebutActivite.Checked Then
            If DateTime.Compare(DtpDateDebutActivite.Value, DateTime.Now) > 0 Then
                tbCtrlCESEC.SelectTab(TAB_Compl_Yiel)
                Dim result As DialogResult
                result = MessageBox.Show("La date de début ne peut pas être postérieure à la date du jour", Titre2, MessageBoxButtons.OK, MessageBoxIcon.Warning)
                DtpDateDebutActivite.Checked = False
                DtpDateDebutActivite.Focus()
                Return VI
            End If
        End If
        ' For surface and plot count, only presence is checked here; no numeric format test is
        ' applied to them.
        If TxtSurfaceVerger.Text.Trim.Length = VZ Then
            tbCtrlCESEC.SelectTab(TAB_Compl_Yiel)
            Dim result As DialogResult
            result = MessageBox.Show("Entrer la surface du verger", Titre2, MessageBoxButtons.OK, MessageBoxIcon.Warning)
            TxtSurfaceVerger.Focus()
            Return VI
        ElseIf TxtNbParcelles.Text.Trim.Length = VZ Then
            tbCtrlCESEC.SelectTab(TAB_Compl_Yiel)
            Dim result As DialogResult
            result = MessageBox.Show("Entrer le nombre de parcelles", Titre2, MessageBoxButtons.OK, MessageBoxIcon.Warning)
            TxtNbParcelles.Focus()
            Return VI
        End If
        If Rdb_Irrigation.Checked Then
            ' An irrigation mode text is required only when Rdb_Irrigation is checked.
            If TxtModeIrrigation.Text.Trim.Length = VZ Then
                tbCtrlCESEC.SelectTab(TAB_Compl_Yiel)
                Dim result As DialogResult
                result = MessageBox.Show("Préciser le mode d'irrigation", Titre2, MessageBoxButtons.OK, MessageBoxIcon.Warning)
                TxtModeIrrigation.Focus()
                Return VI
            End If
        End If
        ' Producers need an adhesion date at this final stage as well. None of the earlier
        ' failures that uncheck DtpDateAdhesion reach this point, because each of them returns
        ' first.
        If Rdb_Prod.Checked AndAlso Not DtpDateAdhesion.Checked Then
            tbCtrlCESEC.SelectTab(TAB_Compl_Yiel)
            Dim result As DialogResult
            result = MessageBox.Show("Préciser la date d'adhésion du producteur", Titre2, MessageBoxButtons.OK, MessageBoxIcon.Warning)
            DtpDateAdhesion.Focus()
            Return VI
        End If
        ' Reached only when no check above has returned, which signals that the form may be saved.
        Return VU
    End Function
End Class
