' Builds the combo lists of a multi-quote form and switches its text between French and English.
' The Load handler fills each bilingual combo from a table whose rows hold a French description, a
' code and an English description. It then sets mEndLoad and calls InitializeLanguage.
' InitializeLanguage picks a branch from g_s_Lang. It sets the thread culture, chooses which
' description column each combo shows, rewrites labels and stores localized messages in member
' fields. It then refreshes the birthday, age, client list and tooltips. Option Compare Text makes
' string comparisons, including the Select Case on g_s_Lang, ignore case.
Option Compare Text

Imports Infragistics.Win.UltraWinGrid
Imports Infragistics.Win.UltraWinEditors
Imports Infragistics.Win.UltraWinToolTip

Partial Public Class F_MultiConfig
  Inherits System.Windows.Forms.Form

  ''' <summary>
  ''' Can be called again at any time to switch language, because each branch sets every combo's
  ''' display column both ways. It returns at once until mEndLoad is True, so calls made before the
  ''' Load handler has filled the combos do nothing.
  ''' </summary>
  Friend Sub InitializeLanguage()
    Dim wEtape As String = ""

    ' Holds a description of the step being run, so the error message box can say where a failure
    ' happened.
    Dim wObject As String = ""
    Try

      If mEndLoad = False Then
        Exit Sub
      End If

      ' Stays True for the whole relocalization and is cleared in the Finally block, so it is
      ' False again after both success and an exception.
      mPosting = True

      Select Case g_s_Lang
        Case "F"
          wObject = " Start load in french "
          ' Passing False for useUserOverride uses the culture's default formats instead of the
          ' user's system overrides, so later date and number formatting and parsing on this
          ' thread follow standard fr-CA rules.
          Threading.Thread.CurrentThread.CurrentCulture = New Globalization.CultureInfo("fr-CA", False)

          '** Translate toolbar
          wObject = " Translate toolbar 'tbarBtnModifer' in french "

          '** Translate combo box sex
          wObject = " Translate comboBox sex in french "
          ' DisplayMember sets which column's text shows in the edit area, and hiding columns in
          ' band 0 sets what the dropdown lists. ValueMember stays "Code", so the selected value
          ' survives a language switch.
          With cbo_U_Sexe
            .DisplayMember = "Desc_Fra"
            .DisplayLayout.Bands(0).Columns("Desc_Ang").Hidden = True
            .DisplayLayout.Bands(0).Columns("Desc_Fra").Hidden = False
          End With

          '** Translate comboBox smoke type
          wObject = " Translate comboBox smoke type in french "
          With cbo_U_Fumeur
            .DisplayMember = "Desc_Fra"
            .DisplayLayout.Bands(0).Columns("Desc_Ang").Hidden = True
            .DisplayLayout.Bands(0).Columns("Desc_Fra").Hidden = False
          End With

          '** Translate comboBox coverage type
          wObject = " Translate comboBox coverage type in french "
          With cbo_CoverageType
            .DisplayMember = "Desc_Fra"
            .DisplayLayout.Bands(0).Columns("Desc_Ang").Hidden = True
            .DisplayLayout.Bands(0).Columns("Desc_Fra").Hidden = False
          End With

          '** Translate comboBox benefit period
          wObject = " Translate comboBox benefit period in french "
          ' Both benefit-period combos get the same treatment, since each shows one of the two
          ' coverage lines.
          With cbo_L1_Periode
            .DisplayMember = "Desc_Fra"
            .DisplayLayout.Bands(0).Columns("Desc_Ang").Hidden = True
            .DisplayLayout.Bands(0).Columns("Desc_Fra").Hidden = False
          End With
          With cbo_L2_Periode
            .DisplayMember = "Desc_Fra"
            .DisplayLayout.Bands(0).Columns("Desc_Ang").Hidden = True
            .DisplayLayout.Bands(0).Columns("Desc_Fra").Hidden = False
          End With

          '** Translate combo box return of premium life and critical illness
          With cboRdpVie
            .DisplayMember = "Desc_Fra"
            .DisplayLayout.Bands(0).Columns("Desc_Ang").Hidden = True
            .DisplayLayout.Bands(0).Columns("Desc_Fra").Hidden = False
          End With
          With cboRdpMg
            .DisplayMember = "Desc_Fra"
            .DisplayLayout.Bands(0).Columns("Desc_Ang").Hidden = True
            .DisplayLayout.Bands(0).Columns("Desc_Fra").Hidden = False
          End With

          '** Translate labels
          wObject = " Translate labels in french "
          ' The client number is built into the label from mClientNumber's value at the time of
          ' this call.
          lblClient.Text = "Client #" & mClientNumber & " :"
          Me.Text = "Velretro Assurance - Soumission multiple"
          lblNom.Text = "Nom :"
          lblPrenom.Text = "Prénom :"
          lblDdN.Text = "Date de Nais. :"
          lblAge.Text = "Âge :"
          ' This mask hint puts the day first, matching the mDateMask and mDateFormat values set
          ' further down.
          lblFormatDate.Text = "JJ-MM-AAAA"
          lblSexe.Text = "Sexe :"
          lblFumeur.Text = "Fumeur :"
          btnAddress.Text = "Coordonnées..."

          '**** Occupational class
          lbl_Classe.Text = "Catégorie d'emploi :"
          cmd_CategEmploi.Text = "Rechercher la catégorie d'emploi"
          cmdHlp_Surclasse.Text = "Reclassification"
          lbl_SalaireAnn.Text = "Salaire annuel :"

          '**** Type de couverture
          lbl_VieCapAss.Text = "Capital assuré"
          chk_Vie.Text = "Vie"
          chk_MaladieGrave.Text = "Maladies graves"

          '**** Critical illness described
          lbl_MgCapAss.Text = "Capital assuré"
          lbl_Conditions.Text = "Conditions"
          lbl_TypeCouvertures.Text = "Type de couverture"

          '**** Assur-Dette
          chk_AssurDette.Text = "Assur-Dette"

          '**** Rider 
          lbl_Avenants_AD.Text = "Avenants :"

          '**** Return of premiums
          lbl_Rdp_Vie.Text = "Retour de primes :"
          lbl_Rdp_Mg.Text = "Retour de primes :"

          '**** Assur-dette
          lbl_IndemInval_65.Text = "Indemnité mensuelle d'invalidité totale"
          lbl_Carence_65.Text = "Délai de carence Accident/Maladie    (en jours)"
          lbl_Periode_65.Text = "Période d'indemnisation"

          '** control toolTips
          ttClearClient.SetToolTip(btnClearClient, " Initialiser la configuration ")

          '** New C_T10T20_Labels
          mLabels = New C_T10T20_Labels(C_T10T20_Labels.eLanguage.French)

          '** MsgBox title
          s_Titre_Mbox = "Velretro Assurance - Soumission"

          '** Translate error messages
          wObject = " Translate error messages in french "
          ' These message fields only store text here. The branch run last decides which language
          ' they hold for the rest of the form.
          mErrorLastName = "Le nom est invalide!"
          mErrorFirstName = "Le prénom est invalide!"

          '**Translate Label
          mTextPPA = "PPA = "

          '** Translate format date
          mDateFormat = "ddMMyyyy"
          ' mDateFormat is a digits-only pattern and mDateMask is the hint shown to the user. In
          ' French, 15 March 1980 becomes "15031980" under ddMMyyyy, while the English branch's
          ' MMddyyyy gives "03151980".
          mDateMask = "JJ-MM-AAAA"

          '** Translate message erreur date
          mDateError = " La date de naissance est invalide! "
          mErrorBirthdayChange = "ATTENTION! Le changement de date va créer un nouveau client."

          ' Set before ShowAgePPA is called at the end of this method, so the age and PPA display
          ' is redrawn after the prefix text has changed.
          mAge = "Âge = "
          mAgeError100 = "L'âge du client dépasse 100 ans."
          mAgeError110 = "L'âge du client dépasse les limites permises."
          mAgeErrorNeg = "L'âge du client est inférieur à 0 ans."

          'Messages des iuserErrors sur le Summary
          mErrorMessage = "SVP corrigez toutes les erreurs et regénérer le sommaire à nouveau."
          mTitreMessageBox = "Velretro Assurance - Soumission"
          mNameRequired = "Le nom est obligatoire!"
          mClientRequired = "Veuillez faire une sélection!"
          mFirstNameRequired = "Le prénom est obligatoire!"
          mError = "ERREUR"
          mSameClient = "Vous ne pouvez pas faire deux soumissions avec le même client. Choississez un autre client."
          mAtLeastOneAmountVie = "Vous devez ajouter au moins un montant d'assurance vie."
          mAtLeastOneAmountMG = "Vous devez ajouter au moins un montant pour la maladie grave."
          mAtLeastOneConditionMG = "Vous devez choisir au moins une condition pour la maladie grave."
          mAtLeastOneTypeMG = "Vous devez choisir au moins un type de couverture pour la maladie grave."
          mAtLeastOneAmountAD = "Vous devez ajouter au moins un montant pour Assur-Dette."
          mAtLeastOneWaitingPeriodAD = "Vous devez ajouter au moins un délai de carence pour Assur-Dette."
          mAtLeastOneBenefitPeriodAD = "Vous devez ajouter au moins une période d'indemnisation pour Assur-Dette."

          'Avenants
          mClasseB = "La Catégorie B limite l'avenant Profession Habituelle à la durée 5 ans seulement"
          mClasseC = "La Catégorie C limite l'avenant Profession Habituelle à la durée 5 ans seulement"

          'Âge requis
          mAgeErrorAD = "ASSUR-DETTE - L'âge requis est de 18 à 59 ans"
          ' These messages state the age ranges per product: 18 to 59 for Assur-Dette, 0 to 70 for
          ' life and 0 to 65 for critical illness. Here they are only text.
          mAge18ErrorMG = "Les assurés âgés de moins de 18 ans peuvent choisir uniquement la liste des 25 maladies"
          mAgeErrorVie = "Vie - L'âge requis est de 0 à 70 ans"
          mAgeErrorMG = "Maladies Graves - L'âge requis est de 0 à 65 ans"

          'Avertissements changement d'âge
          mWarningReselectRDP = "Le changement d'âge exige une nouvelle sélection des paramètres pour le retour de primes."
          mWarningReselectCond = "Le changement d'âge ne permet que la sélection des 25 maladies pour l'assurance maladies graves."

          'Conditions spéciales exonération des primes
          mWarningExoMg = "L'âge requis pour l'exonération des primes est de 18 à 60 ans."

          'Titres MsgBox messages d'erreurs
          mTitleVie = "Assurance Vie Temporaire"
          mTitleMg = "Assurance Maladies Graves Temporaire"

          '** Translate inserted client 
          wObject = " Translate inserted client in french "
          ' Becomes the first entry of cbo_Client, replacing whatever text that entry held before.
          mInsertedRow = "Insérer un nouveau client..."

        ' Mirrors the French branch field for field, so every member set there is also set here
        ' and a switch leaves no stale French text.
        Case "A"
          wObject = " Start load in english "
          ' en-US is also created with user overrides off, so dates and numbers use that culture's
          ' standard formats.
          Threading.Thread.CurrentThread.CurrentCulture = New Globalization.CultureInfo("en-US", False)

          '** Translate combo box sex
          wObject = " Translate comboBox sex in english "
          With cbo_U_Sexe
            .DisplayMember = "Desc_Ang"
            .DisplayLayout.Bands(0).Columns("Desc_Ang").Hidden = False
            .DisplayLayout.Bands(0).Columns("Desc_Fra").Hidden = True
          End With

          '** Translate combo box smoke type 
          wObject = " Translate comboBox smoke type in english "
          With cbo_U_Fumeur
            .DisplayMember = "Desc_Ang"
            .DisplayLayout.Bands(0).Columns("Desc_Ang").Hidden = False
            .DisplayLayout.Bands(0).Columns("Desc_Fra").Hidden = True
          End With

          '** Translate comboBox coverage type
          wObject = " Translate comboBox coverage type in english "
          With cbo_CoverageType
            .DisplayMember = "Desc_Ang"
            .DisplayLayout.Bands(0).Columns("Desc_Ang").Hidden = False
            .DisplayLayout.Bands(0).Columns("Desc_Fra").Hidden = True
          End With

          '** Translate comboBox benefit period
          wObject = " Translate comboBox benefit period in french "
          With cbo_L1_Periode
            .DisplayMember = "Desc_Ang"
            .DisplayLayout.Bands(0).Columns("Desc_Ang").Hidden = False
            .DisplayLayout.Bands(0).Columns("Desc_Fra").Hidden = True
          End With
          With cbo_L2_Periode
            .DisplayMember = "Desc_Ang"
            .DisplayLayout.Bands(0).Columns("Desc_Ang").Hidden = False
            .DisplayLayout.Bands(0).Columns("Desc_Fra").Hidden = True
          End With

          '** Translate combo box return of premium life and critical illness
          With cboRdpVie
            .DisplayMember = "Desc_Ang"
            .DisplayLayout.Bands(0).Columns("Desc_Ang").Hidden = False
            .DisplayLayout.Bands(0).Columns("Desc_Fra").Hidden = True
          End With
          With cboRdpMg
            .DisplayMember = "Desc_Ang"
            .DisplayLayout.Bands(0).Columns("Desc_Ang").Hidden = False
            .DisplayLayout.Bands(0).Columns("Desc_Fra").Hidden = True
          End With

          '** Translate labels
          wObject = " Translate labels in english "
          lblClient.Text = "Client #" & mClientNumber & " :"
          Me.Text = "Velretro Assurance - Multiple quotes"
          lblNom.Text = "Family Name :"
          lblPrenom.Text = "First Name :"
          lblDdN.Text = "Date of Birth :"
          lblAge.Text = "Age :"
          ' The English mask puts the month first, in step with mDateFormat "MMddyyyy" below.
          lblFormatDate.Text = "MM-DD-YYYY"
          lblSexe.Text = "Sex :"
          lblFumeur.Text = "Smoker :"
          btnAddress.Text = "Coordinates..."

          '**** Occupational class
          lbl_Classe.Text = "Occupational class :"
          cmd_CategEmploi.Text = "Search the occupational class"
          cmdHlp_Surclasse.Text = "Reclassification"
          lbl_SalaireAnn.Text = "Annual salary :"

          '**** Type de couverture
          lbl_VieCapAss.Text = "Insured Capital"
          chk_Vie.Text = "Life"
          chk_MaladieGrave.Text = "Critical illness"

          '**** Critical illness described
          lbl_MgCapAss.Text = "Insured Capital"
          lbl_Conditions.Text = "Conditions"
          lbl_TypeCouvertures.Text = "Type of coverage"

          '**** Assur-Dette
          chk_AssurDette.Text = "Assure-Debt"

          '**** Rider
          lbl_Avenants_AD.Text = "Riders :"

          '**** Return of premiums
          lbl_Rdp_Vie.Text = "Premium refund :"
          lbl_Rdp_Mg.Text = "Premium refund :"

          '**** Assur-dette
          lbl_IndemInval_65.Text = "Monthly total disability benefit"
          lbl_Carence_65.Text = "Waiting period accident/sickness    (in days)"
          lbl_Periode_65.Text = "Maximum benefit period"

          '** control toolTips
          ttClearClient.SetToolTip(btnClearClient, " Initialize the configuration ")

          '** New C_T10T20_Labels
          mLabels = New C_T10T20_Labels(C_T10T20_Labels.eLanguage.English)

          '** MsgBox title
          s_Titre_Mbox = "Velretro Assurance - Illustration"

          '** Translate error messages
          wObject = " Translate error messages in english "
          mErrorLastName = "The family name is invalid!"
          mErrorFirstName = "The first name is invalid!"

          '**Translate Label
          mTextPPA = "NB = "

          '** Translate format date
          mDateFormat = "MMddyyyy"
          ' The display mask and the parse pattern must use the same day/month order, or a typed
          ' date would be read with day and month swapped.
          mDateMask = "MM-DD-YYYY"

          '** Translate message erreur date
          mDateError = " Invalid date of birth "

          mErrorBirthdayChange = "ATTENTION! The date change will create a new customer."

          mAge = "Age = "
          mAgeError100 = "The client's age exceeds 100 years."
          mAgeError110 = "The client's age exceeds allowable limits."
          mAgeErrorNeg = "The client is under age 0 "

          'Messages des iuserErrors sur le Summary
          mErrorMessage = "Please fix all errors and regenerate the summary again."
          mTitreMessageBox = "Velretro Assurance - Illustration"
          mNameRequired = "The family name is required!"
          mClientRequired = "Please make a selection!"
          mFirstNameRequired = "The first name is required!"
          mError = "ERROR"
          mSameClient = "You can not do two quotes with the same client. Choose another client."
          mAtLeastOneAmountVie = "You must add at least one life insurance amount."
          mAtLeastOneAmountMG = "You must add at least one amount for critical illness."
          mAtLeastOneConditionMG = "You must select at least one condition for critical illness."
          mAtLeastOneTypeMG = "You must select at least one type of coverage for critical illness."
          mAtLeastOneAmountAD = "You must add at least one amount for Assure-Debt."
          mAtLeastOneWaitingPeriodAD = "You must add at least one waiting period for Assure-Debt."
          mAtLeastOneBenefitPeriodAD = "You must add at least one benefit period for Assur-Debt."

          'Avenants
          mClasseB = "Duration option for Regular Occupation rider is limited to a duration of 5 years."
          mClasseC = "Duration option for Regular Occupation rider is limited to a duration of 5 years."

          'Âge requis
          mAgeErrorAD = "ASSURE-DEBT - Age required from 18 to 59 years"
          mAge18ErrorMG = "Insured under the age of 18 can only select the complete list of covered (25 illnesses)"
          mAgeErrorVie = "Life - Age required from 0 to 70 years"
          mAgeErrorMG = "Critical illness - Age required from 0 to 65 years"

          'Avertissements changement d'âge
          mWarningReselectRDP = "The age change requires a new parameter selection for the return of premiums."
          mWarningReselectCond = "The age change only allows the selection of the 25 illnesses for critical illness insurance."

          'Condition spéciale exonération
          mWarningExoMg = "The age requirement for the waiver of premiums is 18 to 60 years."

          'Titres MsgBox messages d'erreurs
          mTitleVie = "Term Life Insurance"
          mTitleMg = "Term Critical Illness Insurance"

          '** Translate inserted client
          wObject = " Translate inserted client in english "
          mInsertedRow = "Insert new client..."

      End Select

      '** premium riders title
      chk_DMA_Vie.Text = mLabels.DMA_deces_mutilation_accidentel
      ' The rider titles are set after the Select because both languages take them from mLabels,
      ' whose language comes from its constructor argument. This relies on a branch having created
      ' mLabels on this or an earlier call.
      chk_DMA_Mg.Text = mLabels.DMA_deces_mutilation_accidentel
      chk_ExoPrimes_Vie.Text = mLabels.Exoneration_des_primes
      chk_ExoPrimes_Mg.Text = mLabels.Exoneration_des_primes

      ' Any error while reformatting the birthday, such as a stored date CDate cannot convert, is
      ' swallowed here so the rest of the relocalization still runs.
      Try
        Dim index As Integer = cbo_Client.SelectedIndex
        ' Entry 0 of cbo_Client is the insert-new-client line, so real clients start at index 1
        ' and map to table row index - 1. For example, SelectedIndex 3 reads mTableClient row 2,
        ' while -1 (no selection) and 0 skip this step.
        If index > 0 Then
          ' Reformat birthday
          index = index - 1
          With mTableClient.Rows(index)
            ' Redisplays the stored birthday so it follows the newly chosen date order.
            ShowBirthday(CDate(.Item("Cl_DtNais")))
          End With
        End If
        
      Catch ex As Exception

      End Try

      '** reformat Age and PPA
      ShowAgePPA()

      '** Translate combo'Client 
      cbo_Client.Items.RemoveAt(0)
      ' Replaces the old first entry with the localized insert text at the same position, so the
      ' client rows keep their indexes. This needs the list to already hold an entry at 0.
      cbo_Client.Items.Insert(0, mInsertedRow)

      ' Only numeric text is stored as the current client number. PositionCboClient gets the raw
      ' text either way to reselect the matching entry.
      If IsNumeric(txtNoClient.Text) Then
        mIndexNoClient(0) = Convert.ToInt32(txtNoClient.Text)
      End If
      PositionCboClient(txtNoClient.Text)

      '** informations pictures
      InitializeToolTips()

    Catch ex As Exception
      ' The error is logged without the step, while the message box also shows the last step
      ' stored in wObject.
      WriteErrLog("Multi configuration form" & " Sub InitializeLanguage() ", ex.Message)
      MsgBox("Multi configuration form" & vbCrLf & " Sub InitializeLanguage() " & vbCrLf & " Etape = " & wObject & vbCrLf & ex.Message, MsgBoxStyle.Exclamation)
    Finally
      mPosting = False
    End Try
  End Sub
  ''' <summary>
  ''' Fills the tooltip title and text of two labels from the tooltip manager in the current
  ''' language. All strings start empty, so a language code matching neither branch leaves both
  ''' tooltips blank.
  ''' </summary>
  Private Sub InitializeToolTips()
    Dim wTextClass As String
    Dim wRuleA As String = ""
    Dim wRuleC As String
    Dim wRuleB As String = ""
    wRuleC = ""
    Dim wTitleRules As String = ""
    Dim wTitleClass As String = ""
    wTextClass = ""
    Dim wTipIndem As UltraToolTipInfo
    Dim wTipClass As UltraToolTipInfo

    Try
      Select Case g_s_Lang
        Case "F"
          ' The benefit rules appear only as tooltip text here: at least $400 per line, at most
          ' $2,500, and a multiple of $100. For example, 1,250 breaks rule c and 2,600 breaks rule
          ' b.
          wRuleA = " a) Minimum par ligne = 400 $ "
          wRuleB = " b) Maximum 2 500 $ "
          wRuleC = " c)  Chaque montant doit être un multiple de 100 $ "
          wTitleRules = " Règles montant(s) d'indemnité "
          wTitleClass = " Classe "
          wTextClass = " La classe est obligatoire "
        Case "A"
          wRuleA = " a) Minimum per line = $400 "
          wRuleB = " b) Maximum $2500 "
          wRuleC = " c)  Each amount must be a multiple of $100 "
          wTitleRules = " Rules applicable for total disability benefit "
          wTitleClass = " Class "
          wTextClass = " Class is mandatory "
      End Select

      ' GetUltraToolTip returns the tooltip settings tied to that control on this manager, so
      ' setting its properties changes what the label shows on hover.
      wTipIndem = UltraToolTipManager_AD.GetUltraToolTip(lbl_IndemInval_65)
      wTipClass = UltraToolTipManager_AD.GetUltraToolTip(lbl_Classe)

      '** Total disability benefit rules
      With wTipIndem
        ' The three rules are joined with vbCrLf so each one shows on its own line.
        .ToolTipText = wRuleA & vbCrLf & wRuleB & vbCrLf & wRuleC
        .ToolTipTitle = wTitleRules
      End With

      '** Occupational class
      With wTipClass
        .ToolTipText = wTextClass
        .ToolTipTitle = wTitleClass
      End With

    Catch ex As Exception
      WriteErrLog(" Sub InitializeToolTips() ", ex.Message)
      MsgBox("Multi configuration form" & vbCrLf & " Sub InitializeToolTips() " & vbCrLf & ex.Message, MsgBoxStyle.Exclamation)
    End Try
  End Sub
  ''' <summary>
  ''' Order matters. The combos must be filled before InitializeLanguage rewrites their columns and
  ''' the first cbo_Client entry. mEndLoad must be True before that call, or it returns at once.
  ''' ResetForm runs last, and mLoading stays True throughout and is cleared in the Finally block.
  ''' </summary>
  Private Sub F_MultiClient_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
    Try
      mLoading = True

      ' Load all Combos
      LoadComboBoxes()

      ' The clear-client button takes its image from mButtonClearImage once, at load time.
      btnClearClient.Image = mButtonClearImage

      mEndLoad = True

      ' Load Config Form in the right Language
      InitializeLanguage()

      ResetForm()

    Catch ex As Exception
      WriteErrLog("Multi configuration form" & " Sub F_MultiClient_Load() ", ex.Message)
      MsgBox("Multi configuration form" & vbCrLf & " Sub F_MultiClient_Load() " & vbCrLf & ex.Message, MsgBoxStyle.Exclamation)
    Finally
      mLoading = False
    End Try
  End Sub
  ''' <summary>
  ''' Etape is passed ByRef, so each loader writes the step it has reached and the error box can
  ''' show the last one. LoadCboClient takes no step argument, so a failure there still reports the
  ''' step left by LoadCboReturnOfPremium.
  ''' </summary>
  Private Sub LoadComboBoxes()

    Dim Etape As String = ""
    Try
      LoadCboSex(Etape)

      LoadCboSmokeType(Etape)

      LoadCboOccupationalClass(Etape)

      LoadCboCoverageType(Etape)

      LoadCboWaitingPeriod(Etape)

      LoadCboBenefitPeriod(Etape)

      LoadCboReturnOfPremium(Etape)

      LoadCboClient()

    Catch ex As Exception
      WriteErrLog("Multi configuration form" & " Sub LoadComboBoxes() ", ex.Message)
      MsgBox("Multi configuration form" & vbCrLf & " Sub LoadComboBoxes() " & vbCrLf & " Etape = " & Etape & vbCrLf & ex.Message, MsgBoxStyle.Exclamation)
    End Try

  End Sub
  ''' <summary>
  ''' Builds a three-column table so one combo can show either language while keeping the same code
  ''' value. The combo starts with the French layout, English hidden, until InitializeLanguage swaps
  ''' it.
  ''' </summary>
  Private Sub LoadCboSex(ByRef etape As String)

    ' Create Table 
    Dim dtTable As DataTable = New DataTable()

    ' The ByRef step text is updated before each stage, so a failure while building the table or
    ' binding the combo is reported with its stage.
    etape = " Load DataTable for sexe "

    With dtTable

      .Columns.Add("Desc_Fra", GetType(System.String))
      .Columns.Add("Code", GetType(System.String))
      .Columns.Add("Desc_Ang", GetType(System.String))

      ' Rows are added male first, then female. Each row pairs the code with the text held in the
      ' member fields for each language.
      .Rows.Add(mSexMaleFrench, "H", mSexMaleEnglish)
      .Rows.Add(mSexFemaleFrench, "F", mSexFemaleEnglish)

    End With

    '*** load comboBox  'cbo_U_Sexe'
    etape = " Load comboBox 'cbo_U_Sexe' for sexe "

    With cbo_U_Sexe
      .DataSource = dtTable
      .DisplayMember = "Desc_Fra"
      .ValueMember = "Code"
      ' Both description columns are given the full combo width, so whichever one is visible fills
      ' the dropdown. Column headers are hidden, so the list shows the text alone.
      .DisplayLayout.Bands(0).Columns("Desc_Fra").Width = .Width
      .DisplayLayout.Bands(0).Columns("Desc_Ang").Width = .Width
      .DisplayLayout.Bands(0).ColHeadersVisible = False
      .DisplayLayout.Bands(0).Columns("Code").Hidden = True
      .DisplayLayout.Bands(0).Columns("Desc_Ang").Hidden = True

      ' Setting Value selects the row whose Code matches through ValueMember, so male is the
      ' default.
      .Value = "H"

    End With

  End Sub
  ''' <summary>
  ''' Follows the same three-column pattern as the sex combo, with "Non" and "Oui" as codes, so code
  ''' values stay the same in both languages.
  ''' </summary>
  Private Sub LoadCboSmokeType(ByRef etape As String)

    Dim dtTable As DataTable
    dtTable = New DataTable()

    etape = " Load DataTable for smoke type "

    With dtTable

      .Columns.Add("Desc_Fra", GetType(System.String))
      .Columns.Add("Code", GetType(System.String))
      .Columns.Add("Desc_Ang", GetType(System.String))

      .Rows.Add(mNoFrench, "Non", mNoEnglish)
      .Rows.Add(mYesFrench, "Oui", mYesEnglish)

    End With

    '*** load comboBox 'cbo_U_Fumeur'
    etape = " Load comboBox 'cbo_U_Fumeur' for smoking type "

    With cbo_U_Fumeur
      .DataSource = dtTable
      .DisplayMember = "Desc_Fra"
      .ValueMember = "Code"
      .DisplayLayout.Bands(0).Columns("Desc_Fra").Width = .Width
      .DisplayLayout.Bands(0).Columns("Desc_Ang").Width = .Width
      .DisplayLayout.Bands(0).ColHeadersVisible = False
      .DisplayLayout.Bands(0).Columns("Code").Hidden = True
      .DisplayLayout.Bands(0).Columns("Desc_Ang").Hidden = True
      ' Defaults the smoker combo to the row with code "Non".
      .Value = "Non"
    End With

  End Sub
End Class
