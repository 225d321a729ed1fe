Option Compare Text
''' <summary>
''' Holds every user-facing string of the term life and critical-illness quote in French and
''' English. It returns the wording for the language chosen at construction, or for a language set
''' later through Language.
''' </summary>
Public Class C_T10T20_Labels
    ''' <summary>
    ''' Each array is declared with upper bound 2, giving slots 0, 1 and 2. Strings are stored only
    ''' at eLanguage.French (1) and eLanguage.English (2), and slot 0 stays Nothing. Shrinking the
    ''' bound to 1 would make every English lookup throw IndexOutOfRangeException.
    ''' </summary>
    Private csPrime_annuelle(2), csFrais_administratifs(2), csMontantInvalide(2), csChampsObligatoire(2) As String
    ''' <summary>
    ''' csComprisEntre has no getter of its own; GetMoneyTextBoxIntervalMessage is its only reader.
    ''' csCapital_assure holds a caption that already ends in " :", while its neighbours on this
    ''' line are plain titles or words.
    ''' </summary>
    Private csComprisEntre(2), csSoumission_Assurance_vie(2), csAucune(2), csSoumission_abregee(2), csCapital_assure(2) As String
    ''' <summary>
    ''' The Temporaire fields on this line and the next cover the terms 10, 15, 20, 25, 30, 75 and
    ''' 80. Each has its own getter of the same name without the cs prefix, and none of them is
    ''' built from a number.
    ''' </summary>
    Private csSoumission_Complete(2), csTemporaire_10_ans(2), csTemporaire_15_ans(2), csTemporaire_20_ans(2), csTemporaire_25_ans(2) As String
    ''' <summary>
    ''' csAvenants and csAvenants2 hold the same word, with and without the trailing colon. They are
    ''' two independent entries, so changing the word means editing both pairs of writes in New.
    ''' </summary>
    Private csTemporaire_30_ans(2), csTemporaire_75_ans(2), csTemporaire_80_ans(2), csAvenants(2), csAvenants2(2), csExoneration_des_primes(2) As String
    ''' <summary>
    ''' These four entries are rider and product captions. Each is read by exactly one getter whose
    ''' name matches the field without the cs prefix.
    ''' </summary>
    Private csRDP_retour_de_primes_15(2), csRDP_retour_de_primes_65(2), csDMA_deces_mutilation_accidentel(2), csAssurance_temporaire_10_ans_ou_20_ans(2) As String
    ''' <summary>
    ''' Apart from csImprimer, which carries a " ..." suffix, these seven entries are plain captions
    ''' about printing and the printable sections. Each is read by one getter of matching name.
    ''' </summary>
    Private csImpression(2), csPage_couverture(2), csSommaire_de_la_soumission(2), csDescription_complete_de_toutes_les_garanties(2), csComparatifs(2), csImprimer(2) As String
    ''' <summary>
    ''' csEt has two readers: the Et property and GetMoneyTextBoxIntervalMessage.
    ''' csLorsque_la_boite_cocher has no getter; the function Lorsque_la_boite_cocher reads it and
    ''' substitutes its token. The other fields here are sentence pieces or whole messages.
    ''' </summary>
    Private csChoix_des_sections_a_imprimer(2), csEt(2), csLe_montant_de_capital_assure(2), csSaisie_est_invalide(2), csEst_obligatoire(2), csDoit_etre_compris_entre(2), csVous_devez_choisir_au_moins_un_type_assurance_temporaire(2), csSoumissionIncomplete(2), csErreurUCASE(2), csLorsque_la_boite_cocher(2) As String
    ''' <summary>
    ''' The waiver texts for life term cover 10, 15, 20, 25, 30 and 80 years. There is no 75-year
    ''' life entry, so no ExoVieT75 getter exists.
    ''' </summary>
    Private csExoVieT10(2), csExoVieT15(2), csExoVieT20(2), csExoVieT25(2), csExoVieT30(2), csExoVieT80(2) As String
    ''' <summary>
    ''' The critical-illness waiver texts cover 10, 15, 20, 25, 30 and 75 years. The 80-year slot
    ''' present on the life side has no counterpart here.
    ''' </summary>
    Private csExoMgT10(2), csExoMgT15(2), csExoMgT20(2), csExoMgT25(2), csExoMgT30(2), csExoMgT75(2) As String
    ''' <summary>
    ''' The life-term captions use the same set of durations as the ExoVie fields, ending at 80
    ''' years rather than 75.
    ''' </summary>
    Private csAssurance_vie_temporaire_10_ans(2), csAssurance_vie_temporaire_15_ans(2), csAssurance_vie_temporaire_20_ans(2), csAssurance_vie_temporaire_25_ans(2), csAssurance_vie_temporaire_30_ans(2), csAssurance_vie_temporaire_80_ans(2) As String
    ''' <summary>
    ''' The first six fields end at 75 years, like the ExoMg fields. The last five carry no duration
    ''' and are short pieces: a product name, the unit word, an issue phrase and a 10-or-20 caption.
    ''' </summary>
    Private csAssurance_mg_temporaire_10_ans(2), csAssurance_mg_temporaire_15_ans(2), csAssurance_mg_temporaire_20_ans(2), csAssurance_mg_temporaire_25_ans(2), csAssurance_mg_temporaire_30_ans(2), csAssurance_mg_temporaire_75_ans(2), csAssurance_vie_temporaire(2), csAssurance_mg_temporaire(2), csAns(2), csA_Emission(2), csT10ouT20(2) As String
    ''' <summary>
    ''' csLimitePolice is the only entry whose value comes partly from a call made during
    ''' construction. Every other entry is a literal.
    ''' </summary>
    Private csAucunePrimeCalcule(2), csImpossible_de_calculer_la_prime(2), csPrimeMensTotal(2), csPrimeAnnuelTotal(2), csMontantDMASuperieur(2), csLimitePolice(2) As String
    ''' <summary>
    ''' The csDesc_ fields are read by getters named Description4MG, Description4MG_Av,
    ''' Description4MG_Rpd and the matching Description25MG ones. Their names differ from the field
    ''' names, so a search by field name will not find the getters.
    ''' </summary>
    Private csMultipleDe100(2), csMultipleDe1000(2), csDesc_4MG(2), csDesc_4MG_AV(2), csDesc_4MG_RPD(2), csDesc_25MG(2), csDesc_25MG_AV(2), csDesc_25MG_RPD(2) As String
    ''' <summary>
    ''' This holds 0, which is not a defined eLanguage member, until New assigns the chosen language
    ''' through the Language property.
    ''' </summary>
    Private ceLanguage As eLanguage
    ''' <summary>
    ''' Language is assigned before the tables are filled, but the tables do not depend on it. Both
    ''' languages are always loaded, so a later change to Language is honoured.
    ''' </summary>
    Sub New(ByVal peLanguage As eLanguage)
        ' The value is assigned through the Language property rather than straight into
        ' ceLanguage, so the setter's handling applies at construction too. As written it stores
        ' any value unchecked: an object built with an undefined value still gets every table
        ' filled, and its getters return "" until Language is set to French or English.
        Language = peLanguage

        ' Each entry is written as a pair, French slot and then English slot. A getter copies its
        ' slot over the initial "", so a slot never written here would make that getter return
        ' Nothing, not "", for that language. A new field therefore needs both writes.
        csPrime_annuelle(eLanguage.French) = "Prime annuelle"
        csPrime_annuelle(eLanguage.English) = "Annual Premium"

        ' Plain captions like this one have no colon and no trailing space. Compare
        ' csCapital_assure and csAvenants, which carry " :" inside the stored value.
        csFrais_administratifs(eLanguage.French) = "Frais administratifs"
        csFrais_administratifs(eLanguage.English) = "Administration fee"

        ' MontantInvalide, ChampsObligatoire and the two multiple-of messages are whole sentences
        ' without a final period. MontantDMASuperieur and the at-least-one-term message do end
        ' with one, so any punctuation a caller adds has to be checked text by text.
        csMontantInvalide(eLanguage.French) = "Le montant saisie est invalide"
        csMontantInvalide(eLanguage.English) = "This amount is not valid"

        csChampsObligatoire(eLanguage.French) = "Ce champs est obligatoire"
        csChampsObligatoire(eLanguage.English) = "This field is mandatory"

        ' This text stops before the bounds. GetMoneyTextBoxIntervalMessage appends a space, the
        ' formatted minimum, the csEt word, the formatted maximum and a period. Ending this value
        ' with a space or a period would therefore double it in that message.
        csComprisEntre(eLanguage.French) = "Le montant doit être compris entre"
        csComprisEntre(eLanguage.English) = "This amount must be between"

        ' The divisor is written into the text as a literal, not taken from any variable. These
        ' messages stay in step with whatever rule they report only by hand.
        csMultipleDe100(eLanguage.French) = "Le montant doit être un multiple de 100"
        csMultipleDe100(eLanguage.English) = "This amount must be a multiple of 100"

        csMultipleDe1000(eLanguage.French) = "Le montant doit être un multiple de 1000"
        csMultipleDe1000(eLanguage.English) = "This amount must be a multiple of 1000"


        ' Each _AV and _RPD entry repeats its base text and then adds " - " and a qualifier.
        ' Editing the base wording therefore means editing three pairs of writes.
        csDesc_4MG(eLanguage.French) = "4 maladies graves"
        csDesc_4MG(eLanguage.English) = "4 Critical illnesses"

        csDesc_4MG_AV(eLanguage.French) = "4 maladies graves - assurance vie"
        csDesc_4MG_AV(eLanguage.English) = "4 Critical illnesses - life insurance"

        csDesc_4MG_RPD(eLanguage.French) = "4 maladies graves - retour de primes au décès"
        csDesc_4MG_RPD(eLanguage.English) = "4 Critical illnesses - refund of premium on death"


        ' The 25-illness texts differ from the 4-illness texts only in the leading count. Changing
        ' the wording of one set leaves the other set as it was.
        csDesc_25MG(eLanguage.French) = "25 maladies graves"
        csDesc_25MG(eLanguage.English) = "25 Critical illnesses"

        csDesc_25MG_AV(eLanguage.French) = "25 maladies graves - assurance vie"
        csDesc_25MG_AV(eLanguage.English) = "25 Critical illnesses - life insurance"

        csDesc_25MG_RPD(eLanguage.French) = "25 maladies graves - retour de primes au décès"
        csDesc_25MG_RPD(eLanguage.English) = "25 Critical illnesses - refund of premium on death"

        ' This connective feeds two places: the Et getter and the middle of the range sentence.
        ' With English selected that sentence reads "This amount must be between <min> and
        ' <max>.", so changing this word changes both uses.
        csEt(eLanguage.French) = "et"
        csEt(eLanguage.English) = "and"

        ' The three illustration titles render the French word soumission as "illustration" in
        ' English. A text search in one language will not find the other.
        csSoumission_Assurance_vie(eLanguage.French) = "Soumission Assurance vie"
        csSoumission_Assurance_vie(eLanguage.English) = "Life Insurance illustration"

        csAucune(eLanguage.French) = "Aucune"
        csAucune(eLanguage.English) = "None"

        csSoumission_abregee(eLanguage.French) = "Soumission abrégée"
        csSoumission_abregee(eLanguage.English) = "Short illustration"

        ' The " :" suffix is part of the label in both languages.
        csCapital_assure(eLanguage.French) = "Capital assuré :"
        csCapital_assure(eLanguage.English) = "Insured Capital :"

        csSoumission_Complete(eLanguage.French) = "Soumission complète"
        csSoumission_Complete(eLanguage.English) = "Full illustration"

        ' All seven Temporaire pairs follow "Temporaire N ans" / "Term N year". No code here
        ' builds them from N, so a new duration needs a field, two writes here and a getter.
        csTemporaire_10_ans(eLanguage.French) = "Temporaire 10 ans"
        csTemporaire_10_ans(eLanguage.English) = "Term 10 year"

        csTemporaire_15_ans(eLanguage.French) = "Temporaire 15 ans"
        csTemporaire_15_ans(eLanguage.English) = "Term 15 year"

        csTemporaire_20_ans(eLanguage.French) = "Temporaire 20 ans"
        csTemporaire_20_ans(eLanguage.English) = "Term 20 year"

        csTemporaire_25_ans(eLanguage.French) = "Temporaire 25 ans"
        csTemporaire_25_ans(eLanguage.English) = "Term 25 year"

        csTemporaire_30_ans(eLanguage.French) = "Temporaire 30 ans"
        csTemporaire_30_ans(eLanguage.English) = "Term 30 year"

        csTemporaire_75_ans(eLanguage.French) = "Temporaire 75 ans"
        csTemporaire_75_ans(eLanguage.English) = "Term 75 year"

        csTemporaire_80_ans(eLanguage.French) = "Temporaire 80 ans"
        csTemporaire_80_ans(eLanguage.English) = "Term 80 year"


        ' Avenants ends with " :" for use as a caption. Avenants2 is the same word without the
        ' colon.
        csAvenants(eLanguage.French) = "Avenants :"
        csAvenants(eLanguage.English) = "Riders :"

        csAvenants2(eLanguage.French) = "Avenants"
        csAvenants2(eLanguage.English) = "Riders"

        csExoneration_des_primes(eLanguage.French) = "Exonération des primes"
        csExoneration_des_primes(eLanguage.English) = "Waiver of premium"

        ' The two refund entries are separate riders, and their wording ties one to a 15-year span
        ' and the other to age 65. Each is read only by its own getter.
        csRDP_retour_de_primes_15(eLanguage.French) = "Remboursement de primes aux 15 ans"
        csRDP_retour_de_primes_15(eLanguage.English) = "15-year premium refund"

        csRDP_retour_de_primes_65(eLanguage.French) = "Remboursement de primes à 65 ans"
        csRDP_retour_de_primes_65(eLanguage.English) = "Premium refund at age 65"

        ' The French text keeps the acronym DMA with its expansion in parentheses, while the
        ' English text spells the phrase out with no acronym. MontantDMASuperieur uses "DMA" in
        ' English as well, so the two languages name this rider differently across messages.
        csDMA_deces_mutilation_accidentel(eLanguage.French) = "DMA (décès mutilation accidentel)"
        csDMA_deces_mutilation_accidentel(eLanguage.English) = "Death, dismemberment as a result of an accident"

        ' This caption and csT10ouT20 further down both name a 10-or-20-year term choice with
        ' different wording. They are separate fields, so editing one leaves the other unchanged.
        csAssurance_temporaire_10_ans_ou_20_ans(eLanguage.French) = "Assurance temporaire 10 ans ou 20 ans"
        csAssurance_temporaire_10_ans_ou_20_ans(eLanguage.English) = "Term Insurance 10 year or 20 year"


        ' From here to csChoix_des_sections_a_imprimer the entries are a printing title, four
        ' section names, a command text and a prompt. The class stores them as written and never
        ' trims or joins them.
        csImpression(eLanguage.French) = "Impression"
        csImpression(eLanguage.English) = "Printing"

        csPage_couverture(eLanguage.French) = "Page couverture"
        csPage_couverture(eLanguage.English) = "Cover Page"

        ' The French text has spaces inside its parentheses and the English text has none. Both
        ' are returned exactly as stored.
        csSommaire_de_la_soumission(eLanguage.French) = "Sommaire de la soumission ( taux )"
        csSommaire_de_la_soumission(eLanguage.English) = "Insurance illustration summary (rates)"

        csDescription_complete_de_toutes_les_garanties(eLanguage.French) = "Description complète de toutes les garanties"
        csDescription_complete_de_toutes_les_garanties(eLanguage.English) = "Full description of coverage"

        csComparatifs(eLanguage.French) = "Comparatifs"
        csComparatifs(eLanguage.English) = "Alternate illustration"

        ' The " ..." suffix is part of the value in both languages, so the getter returns it with
        ' the text.
        csImprimer(eLanguage.French) = "Imprimer ..."
        csImprimer(eLanguage.English) = "Print ..."

        csChoix_des_sections_a_imprimer(eLanguage.French) = "Choix des sections à imprimer"
        csChoix_des_sections_a_imprimer(eLanguage.English) = "Select the sections to print"

        ' The trailing space is part of the value in both languages. Fragments such as
        ' Saisie_est_invalide, Est_obligatoire and Doit_etre_compris_entre carry no space at
        ' either end.
        csLe_montant_de_capital_assure(eLanguage.French) = "Le montant de capital assuré "
        csLe_montant_de_capital_assure(eLanguage.English) = "Insured capital amount of "

        ' Saisie_est_invalide, Est_obligatoire and Doit_etre_compris_entre read as lower-case
        ' sentence tails with no subject. Any subject placed before them, such as
        ' Le_montant_de_capital_assure, has to supply the gap, and any value after them needs its
        ' own leading space.
        csSaisie_est_invalide(eLanguage.French) = "saisie est invalide"
        csSaisie_est_invalide(eLanguage.English) = "is not valid"

        csEst_obligatoire(eLanguage.French) = "est obligatoire"
        csEst_obligatoire(eLanguage.English) = "is mandatory"

        ' Unlike csComprisEntre, this tail has no subject of its own, and nothing in this class
        ' appends bounds to it.
        csDoit_etre_compris_entre(eLanguage.French) = "doit être compris entre"
        csDoit_etre_compris_entre(eLanguage.English) = "must be between"

        ' This is a complete sentence ending in a period in both languages. It can be shown as is
        ' without added punctuation.
        csVous_devez_choisir_au_moins_un_type_assurance_temporaire(eLanguage.French) = "Vous devez choisir au moins un type d'assurance temporaire."
        csVous_devez_choisir_au_moins_un_type_assurance_temporaire(eLanguage.English) = "You must choose at least one type of term insurance."

        ' Both texts end with ": " so that a detail can be appended directly after them.
        csSoumissionIncomplete(eLanguage.French) = "Vous n'avez pas complété la soumission correctement : "
        csSoumissionIncomplete(eLanguage.English) = "Your illustration is not completed properly : "

        ' The value is stored already in capitals. Neither the getter nor anything else in this
        ' class converts case.
        csErreurUCASE(eLanguage.French) = "ERREUR"
        csErreurUCASE(eLanguage.English) = "ERROR"

        ' The token &&ControlDisplayName&& is substituted by Lorsque_la_boite_cocher in both
        ' languages. Renaming it here without changing that Replace call would show the raw token
        ' to the user.
        csLorsque_la_boite_cocher(eLanguage.French) = "Lorsque la boite à cocher &&ControlDisplayName&& l'est, le montant de capital assuré correspondant est obligatoire."
        csLorsque_la_boite_cocher(eLanguage.English) = "When &&ControlDisplayName&&  check box is checked, the corresponding insured capital is mandatory"

        ' The six ExoVie pairs follow "Exonération des primes de l'assurance vie temporaire N ans"
        ' / "Waiver of premium on Term Life Insurance N year". N runs 10, 15, 20, 25, 30 and 80,
        ' the same set as the life-term captions further down.
        csExoVieT10(eLanguage.French) = "Exonération des primes de l'assurance vie temporaire 10 ans"
        csExoVieT10(eLanguage.English) = "Waiver of premium on Term Life Insurance 10 year"

        csExoVieT15(eLanguage.French) = "Exonération des primes de l'assurance vie temporaire 15 ans"
        csExoVieT15(eLanguage.English) = "Waiver of premium on Term Life Insurance 15 year"

        csExoVieT20(eLanguage.French) = "Exonération des primes de l'assurance vie temporaire 20 ans"
        csExoVieT20(eLanguage.English) = "Waiver of premium on Term Life Insurance 20 year"

        csExoVieT25(eLanguage.French) = "Exonération des primes de l'assurance vie temporaire 25 ans"
        csExoVieT25(eLanguage.English) = "Waiver of premium on Term Life Insurance 25 year"

        csExoVieT30(eLanguage.French) = "Exonération des primes de l'assurance vie temporaire 30 ans"
        csExoVieT30(eLanguage.English) = "Waiver of premium on Term Life Insurance 30 year"

        csExoVieT80(eLanguage.French) = "Exonération des primes de l'assurance vie temporaire 80 ans"
        csExoVieT80(eLanguage.English) = "Waiver of premium on Term Life Insurance 80 year"

        ' The ExoMg pairs use the critical-illness wording with N in 10, 15, 20, 25, 30 and 75.
        ' The 80-year form exists only on the life side.
        csExoMgT10(eLanguage.French) = "Exonération des primes de l'assurance maladies graves temporaire 10 ans"
        csExoMgT10(eLanguage.English) = "Waiver of premium on Term Critical Illness Insurance 10 year"

        csExoMgT15(eLanguage.French) = "Exonération des primes de l'assurance maladies graves temporaire 15 ans"
        csExoMgT15(eLanguage.English) = "Waiver of premium on Term Critical Illness Insurance 15 year"

        csExoMgT20(eLanguage.French) = "Exonération des primes de l'assurance maladies graves temporaire 20 ans"
        csExoMgT20(eLanguage.English) = "Waiver of premium on Term Critical Illness Insurance 20 year"

        csExoMgT25(eLanguage.French) = "Exonération des primes de l'assurance maladies graves temporaire 25 ans"
        csExoMgT25(eLanguage.English) = "Waiver of premium on Term Critical Illness Insurance 25 year"

        csExoMgT30(eLanguage.French) = "Exonération des primes de l'assurance maladies graves temporaire 30 ans"
        csExoMgT30(eLanguage.English) = "Waiver of premium on Term Critical Illness Insurance 30 year"

        csExoMgT75(eLanguage.French) = "Exonération des primes de l'assurance maladies graves temporaire 75 ans"
        csExoMgT75(eLanguage.English) = "Waiver of premium on Term Critical Illness Insurance 75 year"

        ' There are life-term captions for 10, 15, 20, 25, 30 and 80 years and critical-illness
        ' captions for 10, 15, 20, 25, 30 and 75. A caller choosing a caption by term and product
        ' must stay inside these sets, since no getter exists for the other combinations.
        csAssurance_vie_temporaire_10_ans(eLanguage.French) = "Assurance vie temporaire 10 ans"
        csAssurance_vie_temporaire_10_ans(eLanguage.English) = "Term Life Insurance 10 year"

        csAssurance_vie_temporaire_15_ans(eLanguage.French) = "Assurance vie temporaire 15 ans"
        csAssurance_vie_temporaire_15_ans(eLanguage.English) = "Term Life Insurance 15 year"

        csAssurance_vie_temporaire_20_ans(eLanguage.French) = "Assurance vie temporaire 20 ans"
        csAssurance_vie_temporaire_20_ans(eLanguage.English) = "Term Life Insurance 20 year"

        csAssurance_vie_temporaire_25_ans(eLanguage.French) = "Assurance vie temporaire 25 ans"
        csAssurance_vie_temporaire_25_ans(eLanguage.English) = "Term Life Insurance 25 year"

        csAssurance_vie_temporaire_30_ans(eLanguage.French) = "Assurance vie temporaire 30 ans"
        csAssurance_vie_temporaire_30_ans(eLanguage.English) = "Term Life Insurance 30 year"

        csAssurance_vie_temporaire_80_ans(eLanguage.French) = "Assurance vie temporaire 80 ans"
        csAssurance_vie_temporaire_80_ans(eLanguage.English) = "Term Life Insurance 80 year"

        ' The critical-illness captions follow "Assurance maladies graves temporaire N ans" /
        ' "Term Critical Illness Insurance N year". They are independent literals, not derived
        ' from the life-term captions.
        csAssurance_mg_temporaire_10_ans(eLanguage.French) = "Assurance maladies graves temporaire 10 ans"
        csAssurance_mg_temporaire_10_ans(eLanguage.English) = "Term Critical Illness Insurance 10 year"

        csAssurance_mg_temporaire_15_ans(eLanguage.French) = "Assurance maladies graves temporaire 15 ans"
        csAssurance_mg_temporaire_15_ans(eLanguage.English) = "Term Critical Illness Insurance 15 year"

        csAssurance_mg_temporaire_20_ans(eLanguage.French) = "Assurance maladies graves temporaire 20 ans"
        csAssurance_mg_temporaire_20_ans(eLanguage.English) = "Term Critical Illness Insurance 20 year"

        csAssurance_mg_temporaire_25_ans(eLanguage.French) = "Assurance maladies graves temporaire 25 ans"
        csAssurance_mg_temporaire_25_ans(eLanguage.English) = "Term Critical Illness Insurance 25 year"

        csAssurance_mg_temporaire_30_ans(eLanguage.French) = "Assurance maladies graves temporaire 30 ans"
        csAssurance_mg_temporaire_30_ans(eLanguage.English) = "Term Critical Illness Insurance 30 year"

        csAssurance_mg_temporaire_75_ans(eLanguage.French) = "Assurance maladies graves temporaire 75 ans"
        csAssurance_mg_temporaire_75_ans(eLanguage.English) = "Term Critical Illness Insurance 75 year"

        ' These two product names carry no duration. Their French texts start in lower case while
        ' the English texts are capitalised, and they have no surrounding spaces, so a caller
        ' joining them with Ans or a number supplies the spacing.
        csAssurance_vie_temporaire(eLanguage.French) = "assurance vie temporaire"
        csAssurance_vie_temporaire(eLanguage.English) = "Term Life Insurance"

        csAssurance_mg_temporaire(eLanguage.French) = "assurance maladies graves temporaire"
        csAssurance_mg_temporaire(eLanguage.English) = "Term Critical Illness Insurance"

        ' This is the unit word alone: "ans" in French and the singular "year" in English,
        ' whatever the number. That matches the singular used in every "Term N year" text.
        csAns(eLanguage.French) = "ans"
        csAns(eLanguage.English) = "year"

        ' Both texts start in lower case, so this phrase reads as a continuation placed after
        ' other text rather than as a standalone caption.
        csA_Emission(eLanguage.French) = "à l'émission"
        csA_Emission(eLanguage.English) = "at policy issue"

        ' The English wording here ("Life Term Insurance") differs from the other English captions
        ' ("Term Life Insurance"). It is its own literal, so a wording change elsewhere will not
        ' reach it.
        csT10ouT20(eLanguage.French) = "assurance vie 10 ou 20 ans"
        csT10ouT20(eLanguage.English) = "Life Term Insurance 10 or 20 year"

        ' There are two separate calculation-failure texts. This one mentions the current
        ' parameters; Impossible_de_calculer_la_prime gives no reason. Neither ends with a period.
        csAucunePrimeCalcule(eLanguage.French) = "Aucune prime ne peut être calculé avec les paramètres actuels"
        csAucunePrimeCalcule(eLanguage.English) = "No premium calculated using the current parameters"

        csImpossible_de_calculer_la_prime(eLanguage.French) = "Impossible de calculer la prime"
        csImpossible_de_calculer_la_prime(eLanguage.English) = "Unable to calculate the premium"

        ' The monthly and annual totals are separate entries. Their getters are not adjacent:
        ' PrimeAnnuelTotal sits after the Description getters near the end of the class.
        csPrimeMensTotal(eLanguage.French) = "Prime mensuelle totale"
        csPrimeMensTotal(eLanguage.English) = "Total Monthly Premium"

        csPrimeAnnuelTotal(eLanguage.French) = "Prime annuelle totale"
        csPrimeAnnuelTotal(eLanguage.English) = "Total Annual Premium"

        ' This is a full sentence with its own period in both languages. A caller appending a
        ' detail after it would follow that period.
        csMontantDMASuperieur(eLanguage.French) = "Le montant de DMA ne peut pas être supérieur au total des capitaux assurés."
        csMontantDMASuperieur(eLanguage.English) = "DMA can not exceed the total of the sums insured."

        ' The 2,000,000 limit is formatted into both texts once, when the object is built. This
        ' message does not follow any other variable or setting, so a changed limit has to be
        ' edited here by hand.
        csLimitePolice(eLanguage.French) = "Le total du capital assuré ne peut dépasser " & TelreNix.FORMATER_Dollar_PasCenne(2000000D)
        ' The same call with the same argument runs for each language, and no language is passed
        ' to it. Both sentences therefore end with identical figure text, whatever
        ' TelreNix.FORMATER_Dollar_PasCenne returns for 2000000D.
        csLimitePolice(eLanguage.English) = "Total insured capital can not exceed " & TelreNix.FORMATER_Dollar_PasCenne(2000000D)

    End Sub
    ''' <summary>
    ''' Every property below follows the same pattern. It starts from "", then copies the entry for
    ''' the current Language. Language is read on each call, so changing it after construction
    ''' switches all wording without rebuilding the object. A Language value outside the enum yields
    ''' "" rather than an index error.
    ''' </summary>
    Public ReadOnly Property Prime_annuelle As String
        Get
            ' Prime_annuelle acts as the getter's implicit return variable. The initial "" is what
            ' an unmatched Language leaves behind; without it the String default, Nothing, would
            ' be returned.
            Prime_annuelle = ""
            ' The Select reads the Language property once per call, not ceLanguage. For example,
            ' with Language set to English this getter returns "Annual Premium".
            Select Case Language
                Case eLanguage.French : Prime_annuelle = csPrime_annuelle(eLanguage.French)
                Case eLanguage.English : Prime_annuelle = csPrime_annuelle(eLanguage.English)
            End Select
        End Get
    End Property
    Public ReadOnly Property Frais_administratifs As String
        Get
            Frais_administratifs = ""
            Select Case Language
                Case eLanguage.French : Frais_administratifs = csFrais_administratifs(eLanguage.French)
                Case eLanguage.English : Frais_administratifs = csFrais_administratifs(eLanguage.English)
            End Select
        End Get
    End Property
    Public ReadOnly Property MontantInvalide As String
        Get
            MontantInvalide = ""
            Select Case Language
                Case eLanguage.French : MontantInvalide = csMontantInvalide(eLanguage.French)
                Case eLanguage.English : MontantInvalide = csMontantInvalide(eLanguage.English)
            End Select
        End Get
    End Property
    Public ReadOnly Property ChampsObligatoire As String
        Get
            ChampsObligatoire = ""
            Select Case Language
                Case eLanguage.French : ChampsObligatoire = csChampsObligatoire(eLanguage.French)
                Case eLanguage.English : ChampsObligatoire = csChampsObligatoire(eLanguage.English)
            End Select
        End Get
    End Property
    Public ReadOnly Property Soumission_Assurance_vie As String
        Get
            Soumission_Assurance_vie = ""
            Select Case Language
                Case eLanguage.French : Soumission_Assurance_vie = csSoumission_Assurance_vie(eLanguage.French)
                Case eLanguage.English : Soumission_Assurance_vie = csSoumission_Assurance_vie(eLanguage.English)
            End Select
        End Get
    End Property
    Public ReadOnly Property Aucune As String
        Get
            Aucune = ""
            Select Case Language
                Case eLanguage.French : Aucune = csAucune(eLanguage.French)
                Case eLanguage.English : Aucune = csAucune(eLanguage.English)
            End Select
        End Get
    End Property
    Public ReadOnly Property Soumission_abregee As String
        Get
            Soumission_abregee = ""
            Select Case Language
                Case eLanguage.French : Soumission_abregee = csSoumission_abregee(eLanguage.French)
                Case eLanguage.English : Soumission_abregee = csSoumission_abregee(eLanguage.English)
            End Select
        End Get
    End Property
    ''' <summary>
    ''' The result already includes " :", so with English selected it is "Insured Capital :". A
    ''' value placed after it needs only a separating space, and adding another colon would double
    ''' it.
    ''' </summary>
    Public ReadOnly Property Capital_assure As String
        Get
            Capital_assure = ""
            Select Case Language
                Case eLanguage.French : Capital_assure = csCapital_assure(eLanguage.French)
                Case eLanguage.English : Capital_assure = csCapital_assure(eLanguage.English)
            End Select
        End Get
    End Property
    Public ReadOnly Property Soumission_Complete As String
        Get
            Soumission_Complete = ""
            Select Case Language
                Case eLanguage.French : Soumission_Complete = csSoumission_Complete(eLanguage.French)
                Case eLanguage.English : Soumission_Complete = csSoumission_Complete(eLanguage.English)
            End Select
        End Get
    End Property
    ''' <summary>
    ''' The seven Temporaire getters differ only in the field they read. None takes a term as an
    ''' argument, so the term length is fixed by which getter is called.
    ''' </summary>
    Public ReadOnly Property Temporaire_10_ans As String
        Get
            Temporaire_10_ans = ""
            Select Case Language
                Case eLanguage.French : Temporaire_10_ans = csTemporaire_10_ans(eLanguage.French)
                Case eLanguage.English : Temporaire_10_ans = csTemporaire_10_ans(eLanguage.English)
            End Select
        End Get
    End Property
    Public ReadOnly Property Temporaire_15_ans As String
        Get
            Temporaire_15_ans = ""
            Select Case Language
                Case eLanguage.French : Temporaire_15_ans = csTemporaire_15_ans(eLanguage.French)
                Case eLanguage.English : Temporaire_15_ans = csTemporaire_15_ans(eLanguage.English)
            End Select
        End Get
    End Property
    Public ReadOnly Property Temporaire_20_ans As String
        Get
            Temporaire_20_ans = ""
            Select Case Language
                Case eLanguage.French : Temporaire_20_ans = csTemporaire_20_ans(eLanguage.French)
                Case eLanguage.English : Temporaire_20_ans = csTemporaire_20_ans(eLanguage.English)
            End Select
        End Get
    End Property
    Public ReadOnly Property Temporaire_25_ans As String
        Get
            Temporaire_25_ans = ""
            Select Case Language
                Case eLanguage.French : Temporaire_25_ans = csTemporaire_25_ans(eLanguage.French)
                Case eLanguage.English : Temporaire_25_ans = csTemporaire_25_ans(eLanguage.English)
            End Select
        End Get
    End Property
    Public ReadOnly Property Temporaire_30_ans As String
        Get
            Temporaire_30_ans = ""
            Select Case Language
                Case eLanguage.French : Temporaire_30_ans = csTemporaire_30_ans(eLanguage.French)
                Case eLanguage.English : Temporaire_30_ans = csTemporaire_30_ans(eLanguage.English)
            End Select
        End Get
    End Property
    Public ReadOnly Property Temporaire_75_ans As String
        Get
            Temporaire_75_ans = ""
            Select Case Language
                Case eLanguage.French : Temporaire_75_ans = csTemporaire_75_ans(eLanguage.French)
                Case eLanguage.English : Temporaire_75_ans = csTemporaire_75_ans(eLanguage.English)
            End Select
        End Get
    End Property
    Public ReadOnly Property Temporaire_80_ans As String
        Get
            Temporaire_80_ans = ""
            Select Case Language
                Case eLanguage.French : Temporaire_80_ans = csTemporaire_80_ans(eLanguage.French)
                Case eLanguage.English : Temporaire_80_ans = csTemporaire_80_ans(eLanguage.English)
            End Select
        End Get
    End Property
    ''' <summary>
    ''' This getter returns the colon form, "Riders :" in English. Avenants2 just below returns the
    ''' same word without " :", so the choice between them is made at the call site.
    ''' </summary>
    Public ReadOnly Property Avenants As String
        Get
            Avenants = ""
            Select Case Language
                Case eLanguage.French : Avenants = csAvenants(eLanguage.French)
                Case eLanguage.English : Avenants = csAvenants(eLanguage.English)
            End Select
        End Get
    End Property
    Public ReadOnly Property Avenants2 As String
        Get
            Avenants2 = ""
            Select Case Language
                Case eLanguage.French : Avenants2 = csAvenants2(eLanguage.French)
                Case eLanguage.English : Avenants2 = csAvenants2(eLanguage.English)
            End Select
        End Get
    End Property
    Public ReadOnly Property Exoneration_des_primes As String
        Get
            Exoneration_des_primes = ""
            Select Case Language
                Case eLanguage.French : Exoneration_des_primes = csExoneration_des_primes(eLanguage.French)
                Case eLanguage.English : Exoneration_des_primes = csExoneration_des_primes(eLanguage.English)
            End Select
        End Get
    End Property
    Public ReadOnly Property RDP_retour_de_primes_15 As String
        Get
            RDP_retour_de_primes_15 = ""
            Select Case Language
                Case eLanguage.French : RDP_retour_de_primes_15 = csRDP_retour_de_primes_15(eLanguage.French)
                Case eLanguage.English : RDP_retour_de_primes_15 = csRDP_retour_de_primes_15(eLanguage.English)
            End Select
        End Get
    End Property
    Public ReadOnly Property RDP_retour_de_primes_65 As String
        Get
            RDP_retour_de_primes_65 = ""
            Select Case Language
                Case eLanguage.French : RDP_retour_de_primes_65 = csRDP_retour_de_primes_65(eLanguage.French)
                Case eLanguage.English : RDP_retour_de_primes_65 = csRDP_retour_de_primes_65(eLanguage.English)
            End Select
        End Get
    End Property
    Public ReadOnly Property DMA_deces_mutilation_accidentel As String
        Get
            DMA_deces_mutilation_accidentel = ""
            Select Case Language
                Case eLanguage.French : DMA_deces_mutilation_accidentel = csDMA_deces_mutilation_accidentel(eLanguage.French)
                Case eLanguage.English : DMA_deces_mutilation_accidentel = csDMA_deces_mutilation_accidentel(eLanguage.English)
            End Select
        End Get
    End Property
    Public ReadOnly Property Assurance_temporaire_10_ans_ou_20_ans As String
        Get
            Assurance_temporaire_10_ans_ou_20_ans = ""
            Select Case Language
                Case eLanguage.French : Assurance_temporaire_10_ans_ou_20_ans = csAssurance_temporaire_10_ans_ou_20_ans(eLanguage.French)
                Case eLanguage.English : Assurance_temporaire_10_ans_ou_20_ans = csAssurance_temporaire_10_ans_ou_20_ans(eLanguage.English)
            End Select
        End Get
    End Property
    Public ReadOnly Property Impression As String
        Get
            Impression = ""
            Select Case Language
                Case eLanguage.French : Impression = csImpression(eLanguage.French)
                Case eLanguage.English : Impression = csImpression(eLanguage.English)
            End Select
        End Get
    End Property
    Public ReadOnly Property Page_couverture As String
        Get
            Page_couverture = ""
            Select Case Language
                Case eLanguage.French : Page_couverture = csPage_couverture(eLanguage.French)
                Case eLanguage.English : Page_couverture = csPage_couverture(eLanguage.English)
            End Select
        End Get
    End Property
    Public ReadOnly Property Sommaire_de_la_soumission As String
        Get
            Sommaire_de_la_soumission = ""
            Select Case Language
                Case eLanguage.French : Sommaire_de_la_soumission = csSommaire_de_la_soumission(eLanguage.French)
                Case eLanguage.English : Sommaire_de_la_soumission = csSommaire_de_la_soumission(eLanguage.English)
            End Select
        End Get
    End Property
    Public ReadOnly Property Description_complete_de_toutes_les_garanties As String
        Get
            Description_complete_de_toutes_les_garanties = ""
            Select Case Language
                Case eLanguage.French : Description_complete_de_toutes_les_garanties = csDescription_complete_de_toutes_les_garanties(eLanguage.French)
                Case eLanguage.English : Description_complete_de_toutes_les_garanties = csDescription_complete_de_toutes_les_garanties(eLanguage.English)
            End Select
        End Get
    End Property
    Public ReadOnly Property Comparatifs As String
        Get
            Comparatifs = ""
            Select Case Language
                Case eLanguage.French : Comparatifs = csComparatifs(eLanguage.French)
                Case eLanguage.English : Comparatifs = csComparatifs(eLanguage.English)
            End Select
        End Get
    End Property
    ''' <summary>
    ''' The command text keeps its " ..." suffix, for example "Print ..." in English.
    ''' </summary>
    Public ReadOnly Property Imprimer As String
        Get
            Imprimer = ""
            Select Case Language
                Case eLanguage.French : Imprimer = csImprimer(eLanguage.French)
                Case eLanguage.English : Imprimer = csImprimer(eLanguage.English)
            End Select
        End Get
    End Property
    Public ReadOnly Property Choix_des_sections_a_imprimer As String
        Get
            Choix_des_sections_a_imprimer = ""
            Select Case Language
                Case eLanguage.French : Choix_des_sections_a_imprimer = csChoix_des_sections_a_imprimer(eLanguage.French)
                Case eLanguage.English : Choix_des_sections_a_imprimer = csChoix_des_sections_a_imprimer(eLanguage.English)
            End Select
        End Get
    End Property
    ''' <summary>
    ''' The trailing space comes back with the value. For example, with English selected,
    ''' Le_montant_de_capital_assure &amp; "X" gives "Insured capital amount of X" with no extra
    ''' separator needed.
    ''' </summary>
    Public ReadOnly Property Le_montant_de_capital_assure As String
        Get
            Le_montant_de_capital_assure = ""
            Select Case Language
                Case eLanguage.French : Le_montant_de_capital_assure = csLe_montant_de_capital_assure(eLanguage.French)
                Case eLanguage.English : Le_montant_de_capital_assure = csLe_montant_de_capital_assure(eLanguage.English)
            End Select
        End Get
    End Property
    ''' <summary>
    ''' This returns a lower-case tail with no leading space, "is not valid" in English, so joining
    ''' it directly after another text needs a space added by the caller.
    ''' </summary>
    Public ReadOnly Property Saisie_est_invalide As String
        Get
            Saisie_est_invalide = ""
            Select Case Language
                Case eLanguage.French : Saisie_est_invalide = csSaisie_est_invalide(eLanguage.French)
                Case eLanguage.English : Saisie_est_invalide = csSaisie_est_invalide(eLanguage.English)
            End Select
        End Get
    End Property
    Public ReadOnly Property Est_obligatoire As String
        Get
            Est_obligatoire = ""
            Select Case Language
                Case eLanguage.French : Est_obligatoire = csEst_obligatoire(eLanguage.French)
                Case eLanguage.English : Est_obligatoire = csEst_obligatoire(eLanguage.English)
            End Select
        End Get
    End Property
    ''' <summary>
    ''' This returns the same connective that GetMoneyTextBoxIntervalMessage places between the two
    ''' amounts, with no spaces around it: "et" or "and".
    ''' </summary>
    Public ReadOnly Property Et As String
        Get
            Et = ""
            Select Case Language
                Case eLanguage.French : Et = csEt(eLanguage.French)
                Case eLanguage.English : Et = csEt(eLanguage.English)
            End Select
        End Get
    End Property
    ''' <summary>
    ''' This returns only the connecting phrase, "must be between" in English. No bounds are added
    ''' here, unlike GetMoneyTextBoxIntervalMessage, which builds a complete range sentence from
    ''' csComprisEntre.
    ''' </summary>
    Public ReadOnly Property Doit_etre_compris_entre As String
        Get
            Doit_etre_compris_entre = ""
            Select Case Language
                Case eLanguage.French : Doit_etre_compris_entre = csDoit_etre_compris_entre(eLanguage.French)
                Case eLanguage.English : Doit_etre_compris_entre = csDoit_etre_compris_entre(eLanguage.English)
            End Select
        End Get
    End Property
    Public ReadOnly Property Vous_devez_choisir_au_moins_un_type_assurance_temporaire As String
        Get
            Vous_devez_choisir_au_moins_un_type_assurance_temporaire = ""
            Select Case Language
                Case eLanguage.French : Vous_devez_choisir_au_moins_un_type_assurance_temporaire = csVous_devez_choisir_au_moins_un_type_assurance_temporaire(eLanguage.French)
                Case eLanguage.English : Vous_devez_choisir_au_moins_un_type_assurance_temporaire = csVous_devez_choisir_au_moins_un_type_assurance_temporaire(eLanguage.English)
            End Select
        End Get
    End Property
    ''' <summary>
    ''' The trailing space is part of the stored value. Trimming the result before appending a
    ''' detail would join that detail to the colon.
    ''' </summary>
    Public ReadOnly Property SoumissionIncomplete As String
        Get
            SoumissionIncomplete = ""
            Select Case Language
                Case eLanguage.French : SoumissionIncomplete = csSoumissionIncomplete(eLanguage.French)
                Case eLanguage.English : SoumissionIncomplete = csSoumissionIncomplete(eLanguage.English)
            End Select
        End Get
    End Property
    ''' <summary>
    ''' With Language set to a value other than French or English this returns "", not an uppercase
    ''' word, so a caller cannot rely on a non-empty error heading.
    ''' </summary>
    Public ReadOnly Property ErreurUCASE As String
        Get
            ErreurUCASE = ""
            Select Case Language
                Case eLanguage.French : ErreurUCASE = csErreurUCASE(eLanguage.French)
                Case eLanguage.English : ErreurUCASE = csErreurUCASE(eLanguage.English)
            End Select
        End Get
    End Property
    ''' <summary>
    ''' From here on the getters are declared with an empty () after the name. In Visual Basic that
    ''' declares the same parameterless property as the earlier form, so callers write ExoVieT10
    ''' either way.
    ''' </summary>
    Public ReadOnly Property ExoVieT10() As String
        Get
            ExoVieT10 = ""
            Select Case Language
                Case eLanguage.French : ExoVieT10 = csExoVieT10(eLanguage.French)
                Case eLanguage.English : ExoVieT10 = csExoVieT10(eLanguage.English)
            End Select
        End Get
    End Property
    Public ReadOnly Property ExoVieT15() As String
        Get
            ExoVieT15 = ""
            Select Case Language
                Case eLanguage.French : ExoVieT15 = csExoVieT15(eLanguage.French)
                Case eLanguage.English : ExoVieT15 = csExoVieT15(eLanguage.English)
            End Select
        End Get
    End Property
    Public ReadOnly Property ExoVieT20() As String
        Get
            ExoVieT20 = ""
            Select Case Language
                Case eLanguage.French : ExoVieT20 = csExoVieT20(eLanguage.French)
                Case eLanguage.English : ExoVieT20 = csExoVieT20(eLanguage.English)
            End Select
        End Get
    End Property
    Public ReadOnly Property ExoVieT25() As String
        Get
            ExoVieT25 = ""
            Select Case Language
                Case eLanguage.French : ExoVieT25 = csExoVieT25(eLanguage.French)
                Case eLanguage.English : ExoVieT25 = csExoVieT25(eLanguage.English)
            End Select
        End Get
    End Property
    Public ReadOnly Property ExoVieT30() As String
        Get
            ExoVieT30 = ""
            Select Case Language
                Case eLanguage.French : ExoVieT30 = csExoVieT30(eLanguage.French)
                Case eLanguage.English : ExoVieT30 = csExoVieT30(eLanguage.English)
            End Select
        End Get
    End Property
    Public ReadOnly Property ExoVieT80() As String
        Get
            ExoVieT80 = ""
            Select Case Language
                Case eLanguage.French : ExoVieT80 = csExoVieT80(eLanguage.French)
                Case eLanguage.English : ExoVieT80 = csExoVieT80(eLanguage.English)
            End Select
        End Get
    End Property
    ''' <summary>
    ''' The ExoMg getters stop at 75 years and the ExoVie getters at 80. Neither ExoMgT80 nor
    ''' ExoVieT75 exists to be called.
    ''' </summary>
    Public ReadOnly Property ExoMgT10() As String
        Get
            ExoMgT10 = ""
            Select Case Language
                Case eLanguage.French : ExoMgT10 = csExoMgT10(eLanguage.French)
                Case eLanguage.English : ExoMgT10 = csExoMgT10(eLanguage.English)
            End Select
        End Get
    End Property
    Public ReadOnly Property ExoMgT15() As String
        Get
            ExoMgT15 = ""
            Select Case Language
                Case eLanguage.French : ExoMgT15 = csExoMgT15(eLanguage.French)
                Case eLanguage.English : ExoMgT15 = csExoMgT15(eLanguage.English)
            End Select
        End Get
    End Property
    Public ReadOnly Property ExoMgT20() As String
        Get
            ExoMgT20 = ""
            Select Case Language
                Case eLanguage.French : ExoMgT20 = csExoMgT20(eLanguage.French)
                Case eLanguage.English : ExoMgT20 = csExoMgT20(eLanguage.English)
            End Select
        End Get
    End Property
    Public ReadOnly Property ExoMgT25() As String
        Get
            ExoMgT25 = ""
            Select Case Language
                Case eLanguage.French : ExoMgT25 = csExoMgT25(eLanguage.French)
                Case eLanguage.English : ExoMgT25 = csExoMgT25(eLanguage.English)
            End Select
        End Get
    End Property
    Public ReadOnly Property ExoMgT30() As String
        Get
            ExoMgT30 = ""
            Select Case Language
                Case eLanguage.French : ExoMgT30 = csExoMgT30(eLanguage.French)
                Case eLanguage.English : ExoMgT30 = csExoMgT30(eLanguage.English)
            End Select
        End Get
    End Property
    Public ReadOnly Property ExoMgT75() As String
        Get
            ExoMgT75 = ""
            Select Case Language
                Case eLanguage.French : ExoMgT75 = csExoMgT75(eLanguage.French)
                Case eLanguage.English : ExoMgT75 = csExoMgT75(eLanguage.English)
            End Select
        End Get
    End Property
    ''' <summary>
    ''' With English selected this returns "Term Life Insurance 10 year". The other life-term
    ''' getters differ only in the number.
    ''' </summary>
    Public ReadOnly Property Assurance_vie_temporaire_10_ans() As String
        Get
            Assurance_vie_temporaire_10_ans = ""
            Select Case Language
                Case eLanguage.French : Assurance_vie_temporaire_10_ans = csAssurance_vie_temporaire_10_ans(eLanguage.French)
                Case eLanguage.English : Assurance_vie_temporaire_10_ans = csAssurance_vie_temporaire_10_ans(eLanguage.English)
            End Select
        End Get
    End Property
    Public ReadOnly Property Assurance_vie_temporaire_15_ans() As String
        Get
            Assurance_vie_temporaire_15_ans = ""
            Select Case Language
                Case eLanguage.French : Assurance_vie_temporaire_15_ans = csAssurance_vie_temporaire_15_ans(eLanguage.French)
                Case eLanguage.English : Assurance_vie_temporaire_15_ans = csAssurance_vie_temporaire_15_ans(eLanguage.English)
            End Select
        End Get
    End Property
    Public ReadOnly Property Assurance_vie_temporaire_20_ans() As String
        Get
            Assurance_vie_temporaire_20_ans = ""
            Select Case Language
                Case eLanguage.French : Assurance_vie_temporaire_20_ans = csAssurance_vie_temporaire_20_ans(eLanguage.French)
                Case eLanguage.English : Assurance_vie_temporaire_20_ans = csAssurance_vie_temporaire_20_ans(eLanguage.English)
            End Select
        End Get
    End Property
    Public ReadOnly Property Assurance_vie_temporaire_25_ans() As String
        Get
            Assurance_vie_temporaire_25_ans = ""
            Select Case Language
                Case eLanguage.French : Assurance_vie_temporaire_25_ans = csAssurance_vie_temporaire_25_ans(eLanguage.French)
                Case eLanguage.English : Assurance_vie_temporaire_25_ans = csAssurance_vie_temporaire_25_ans(eLanguage.English)
            End Select
        End Get
    End Property
    Public ReadOnly Property Assurance_vie_temporaire_30_ans() As String
        Get
            Assurance_vie_temporaire_30_ans = ""
            Select Case Language
                Case eLanguage.French : Assurance_vie_temporaire_30_ans = csAssurance_vie_temporaire_30_ans(eLanguage.French)
                Case eLanguage.English : Assurance_vie_temporaire_30_ans = csAssurance_vie_temporaire_30_ans(eLanguage.English)
            End Select
        End Get
    End Property
    Public ReadOnly Property Assurance_vie_temporaire_80_ans() As String
        Get
            Assurance_vie_temporaire_80_ans = ""
            Select Case Language
                Case eLanguage.French : Assurance_vie_temporaire_80_ans = csAssurance_vie_temporaire_80_ans(eLanguage.French)
                Case eLanguage.English : Assurance_vie_temporaire_80_ans = csAssurance_vie_temporaire_80_ans(eLanguage.English)
            End Select
        End Get
    End Property
    ''' <summary>
    ''' With English selected this returns "Term Critical Illness Insurance 10 year". This family
    ''' stops at 75 years, not 80.
    ''' </summary>
    Public ReadOnly Property Assurance_mg_temporaire_10_ans() As String
        Get
            Assurance_mg_temporaire_10_ans = ""
            Select Case Language
                Case eLanguage.French : Assurance_mg_temporaire_10_ans = csAssurance_mg_temporaire_10_ans(eLanguage.French)
                Case eLanguage.English : Assurance_mg_temporaire_10_ans = csAssurance_mg_temporaire_10_ans(eLanguage.English)
            End Select
        End Get
    End Property
    Public ReadOnly Property Assurance_mg_temporaire_15_ans() As String
        Get
            Assurance_mg_temporaire_15_ans = ""
            Select Case Language
                Case eLanguage.French : Assurance_mg_temporaire_15_ans = csAssurance_mg_temporaire_15_ans(eLanguage.French)
                Case eLanguage.English : Assurance_mg_temporaire_15_ans = csAssurance_mg_temporaire_15_ans(eLanguage.English)
            End Select
        End Get
    End Property
    Public ReadOnly Property Assurance_mg_temporaire_20_ans() As String
        Get
            Assurance_mg_temporaire_20_ans = ""
            Select Case Language
                Case eLanguage.French : Assurance_mg_temporaire_20_ans = csAssurance_mg_temporaire_20_ans(eLanguage.French)
                Case eLanguage.English : Assurance_mg_temporaire_20_ans = csAssurance_mg_temporaire_20_ans(eLanguage.English)
            End Select
        End Get
    End Property
    Public ReadOnly Property Assurance_mg_temporaire_25_ans() As String
        Get
            Assurance_mg_temporaire_25_ans = ""
            Select Case Language
                Case eLanguage.French : Assurance_mg_temporaire_25_ans = csAssurance_mg_temporaire_25_ans(eLanguage.French)
                Case eLanguage.English : Assurance_mg_temporaire_25_ans = csAssurance_mg_temporaire_25_ans(eLanguage.English)
            End Select
        End Get
    End Property
    Public ReadOnly Property Assurance_mg_temporaire_30_ans() As String
        Get
            Assurance_mg_temporaire_30_ans = ""
            Select Case Language
                Case eLanguage.French : Assurance_mg_temporaire_30_ans = csAssurance_mg_temporaire_30_ans(eLanguage.French)
                Case eLanguage.English : Assurance_mg_temporaire_30_ans = csAssurance_mg_temporaire_30_ans(eLanguage.English)
            End Select
        End Get
    End Property
    Public ReadOnly Property Assurance_mg_temporaire_75_ans() As String
        Get
            Assurance_mg_temporaire_75_ans = ""
            Select Case Language
                Case eLanguage.French : Assurance_mg_temporaire_75_ans = csAssurance_mg_temporaire_75_ans(eLanguage.French)
                Case eLanguage.English : Assurance_mg_temporaire_75_ans = csAssurance_mg_temporaire_75_ans(eLanguage.English)
            End Select
        End Get
    End Property
    ''' <summary>
    ''' This returns the product name without a duration, lower case in French ("assurance vie
    ''' temporaire") and capitalised in English.
    ''' </summary>
    Public ReadOnly Property Assurance_vie_temporaire() As String
        Get
            Assurance_vie_temporaire = ""
            Select Case Language
                Case eLanguage.French : Assurance_vie_temporaire = csAssurance_vie_temporaire(eLanguage.French)
                Case eLanguage.English : Assurance_vie_temporaire = csAssurance_vie_temporaire(eLanguage.English)
            End Select
        End Get
    End Property
    Public ReadOnly Property Assurance_mg_temporaire() As String
        Get
            Assurance_mg_temporaire = ""
            Select Case Language
                Case eLanguage.French : Assurance_mg_temporaire = csAssurance_mg_temporaire(eLanguage.French)
                Case eLanguage.English : Assurance_mg_temporaire = csAssurance_mg_temporaire(eLanguage.English)
            End Select
        End Get
    End Property
    ''' <summary>
    ''' This returns the unit word alone, with no number and no spaces around it.
    ''' </summary>
    Public ReadOnly Property Ans() As String
        Get
            Ans = ""
            Select Case Language
                Case eLanguage.French : Ans = csAns(eLanguage.French)
                Case eLanguage.English : Ans = csAns(eLanguage.English)
            End Select
        End Get
    End Property
    Public ReadOnly Property A_Emission() As String
        Get
            A_Emission = ""
            Select Case Language
                Case eLanguage.French : A_Emission = csA_Emission(eLanguage.French)
                Case eLanguage.English : A_Emission = csA_Emission(eLanguage.English)
            End Select
        End Get
    End Property
    ''' <summary>
    ''' With English selected this returns "Life Term Insurance 10 or 20 year".
    ''' Assurance_temporaire_10_ans_ou_20_ans returns a differently worded caption for a similar
    ''' choice.
    ''' </summary>
    Public ReadOnly Property T10ouT20() As String
        Get
            T10ouT20 = ""
            Select Case Language
                Case eLanguage.French : T10ouT20 = csT10ouT20(eLanguage.French)
                Case eLanguage.English : T10ouT20 = csT10ouT20(eLanguage.English)
            End Select
        End Get
    End Property
    ''' <summary>
    ''' This returns the sentence that refers to the current parameters.
    ''' Impossible_de_calculer_la_prime is the shorter alternative without a reason.
    ''' </summary>
    Public ReadOnly Property AucunePrimeCalcule() As String
        Get
            AucunePrimeCalcule = ""
            Select Case Language
                Case eLanguage.French : AucunePrimeCalcule = csAucunePrimeCalcule(eLanguage.French)
                Case eLanguage.English : AucunePrimeCalcule = csAucunePrimeCalcule(eLanguage.English)
            End Select
        End Get
    End Property
    Public ReadOnly Property Impossible_de_calculer_la_prime() As String
        Get
            Impossible_de_calculer_la_prime = ""
            Select Case Language
                Case eLanguage.French : Impossible_de_calculer_la_prime = csImpossible_de_calculer_la_prime(eLanguage.French)
                Case eLanguage.English : Impossible_de_calculer_la_prime = csImpossible_de_calculer_la_prime(eLanguage.English)
            End Select
        End Get
    End Property
    ''' <summary>
    ''' This returns the monthly total caption. The annual counterpart is PrimeAnnuelTotal, declared
    ''' further down.
    ''' </summary>
    Public ReadOnly Property PrimeMensTotal() As String
        Get
            PrimeMensTotal = ""
            Select Case Language
                Case eLanguage.French : PrimeMensTotal = csPrimeMensTotal(eLanguage.French)
                Case eLanguage.English : PrimeMensTotal = csPrimeMensTotal(eLanguage.English)
            End Select
        End Get
    End Property

    ''' <summary>
    ''' This returns only the message text. It checks no amount, and the divisor it names is part of
    ''' the literal set in New.
    ''' </summary>
    Public ReadOnly Property MultipleDe100() As String
        Get
            MultipleDe100 = ""
            Select Case Language
                Case eLanguage.French : MultipleDe100 = csMultipleDe100(eLanguage.French)
                Case eLanguage.English : MultipleDe100 = csMultipleDe100(eLanguage.English)
            End Select
        End Get
    End Property

    Public ReadOnly Property MultipleDe1000() As String
        Get
            MultipleDe1000 = ""
            Select Case Language
                Case eLanguage.French : MultipleDe1000 = csMultipleDe1000(eLanguage.French)
                Case eLanguage.English : MultipleDe1000 = csMultipleDe1000(eLanguage.English)
            End Select
        End Get
    End Property


    ''' <summary>
    ''' This getter reads csDesc_4MG, whose name differs from the property name. For example, with
    ''' English selected it returns "4 Critical illnesses".
    ''' </summary>
    Public ReadOnly Property Description4MG() As String
        Get
            Description4MG = ""
            Select Case Language
                Case eLanguage.French : Description4MG = csDesc_4MG(eLanguage.French)
                Case eLanguage.English : Description4MG = csDesc_4MG(eLanguage.English)
            End Select
        End Get
    End Property


    ''' <summary>
    ''' This reads csDesc_4MG_AV. The result is the 4-illness base text followed by " - " and the
    ''' life-insurance qualifier.
    ''' </summary>
    Public ReadOnly Property Description4MG_Av() As String
        Get
            Description4MG_Av = ""
            Select Case Language
                Case eLanguage.French : Description4MG_Av = csDesc_4MG_AV(eLanguage.French)
                Case eLanguage.English : Description4MG_Av = csDesc_4MG_AV(eLanguage.English)
            End Select
        End Get
    End Property

    ''' <summary>
    ''' This reads csDesc_4MG_RPD. The result is the 4-illness base text followed by " - " and the
    ''' refund-on-death qualifier.
    ''' </summary>
    Public ReadOnly Property Description4MG_Rpd() As String
        Get
            Description4MG_Rpd = ""
            Select Case Language
                Case eLanguage.French : Description4MG_Rpd = csDesc_4MG_RPD(eLanguage.French)
                Case eLanguage.English : Description4MG_Rpd = csDesc_4MG_RPD(eLanguage.English)
            End Select
        End Get
    End Property


    ''' <summary>
    ''' This reads csDesc_25MG. It matches Description4MG except for the leading count in the text.
    ''' </summary>
    Public ReadOnly Property Description25MG() As String
        Get
            Description25MG = ""
            Select Case Language
                Case eLanguage.French : Description25MG = csDesc_25MG(eLanguage.French)
                Case eLanguage.English : Description25MG = csDesc_25MG(eLanguage.English)
            End Select
        End Get
    End Property


    ''' <summary>
    ''' This reads csDesc_25MG_AV, the 25-illness base text with the life-insurance qualifier.
    ''' </summary>
    Public ReadOnly Property Description25MG_Av() As String
        Get
            Description25MG_Av = ""
            Select Case Language
                Case eLanguage.French : Description25MG_Av = csDesc_25MG_AV(eLanguage.French)
                Case eLanguage.English : Description25MG_Av = csDesc_25MG_AV(eLanguage.English)
            End Select
        End Get
    End Property

    ''' <summary>
    ''' This reads csDesc_25MG_RPD, the 25-illness base text with the refund-on-death qualifier.
    ''' </summary>
    Public ReadOnly Property Description25MG_Rpd() As String
        Get
            Description25MG_Rpd = ""
            Select Case Language
                Case eLanguage.French : Description25MG_Rpd = csDesc_25MG_RPD(eLanguage.French)
                Case eLanguage.English : Description25MG_Rpd = csDesc_25MG_RPD(eLanguage.English)
            End Select
        End Get
    End Property
    ''' <summary>
    ''' This returns "Total Annual Premium" or "Prime annuelle totale". Prime_annuelle near the top
    ''' is the caption without "total".
    ''' </summary>
    Public ReadOnly Property PrimeAnnuelTotal() As String
        Get
            PrimeAnnuelTotal = ""
            Select Case Language
                Case eLanguage.French : PrimeAnnuelTotal = csPrimeAnnuelTotal(eLanguage.French)
                Case eLanguage.English : PrimeAnnuelTotal = csPrimeAnnuelTotal(eLanguage.English)
            End Select
        End Get
    End Property
    ''' <summary>
    ''' This returns the full sentence, period included, about the DMA amount and the total insured
    ''' capital.
    ''' </summary>
    Public ReadOnly Property MontantDMASuperieur() As String
        Get
            MontantDMASuperieur = ""
            Select Case Language
                Case eLanguage.French : MontantDMASuperieur = csMontantDMASuperieur(eLanguage.French)
                Case eLanguage.English : MontantDMASuperieur = csMontantDMASuperieur(eLanguage.English)
            End Select
        End Get
    End Property

    ''' <summary>
    ''' This returns the text fixed in New. Switching Language changes the surrounding words, while
    ''' the formatted amount at the end is the same in both languages.
    ''' </summary>
    Public ReadOnly Property LimitePolice() As String
        Get
            LimitePolice = ""
            Select Case Language
                Case eLanguage.French : LimitePolice = csLimitePolice(eLanguage.French)
                Case eLanguage.English : LimitePolice = csLimitePolice(eLanguage.English)
            End Select
        End Get
    End Property

    ''' <summary>
    ''' These values are used directly as array indices, which is why they start at 1 and stay
    ''' within the bound of 2 used in the field declarations. A third language needs a larger bound
    ''' on every array, its own assignments in New, and a new Case in every getter and in both
    ''' functions.
    ''' </summary>
    Public Enum eLanguage
        ''' <summary>
        ''' Starting at 1 also keeps every member distinct from 0, the value ceLanguage holds before
        ''' New runs. A member equal to 0 would read and write slot 0, which New leaves as Nothing.
        ''' </summary>
        French = 1
        English = 2
    End Enum
    ''' <summary>
    ''' The setter does no validation. Any integer cast to eLanguage is stored, and the getters then
    ''' return "" for it.
    ''' </summary>
    Public Property Language() As eLanguage
        Get
            ' This returns the stored value as is, which may lie outside the enum if one was set.
            ' Every getter and both functions read the language through this property.
            Return ceLanguage
        End Get
        Set(ByVal value As eLanguage)
            ' Nothing is raised or refreshed here. Text a caller fetched earlier keeps the old
            ' wording until that caller reads a property again.
            ceLanguage = value
        End Set
    End Property
    ''' <summary>
    ''' Builds "&lt;between text&gt; &lt;formatted MinRange&gt; &lt;and&gt; &lt;formatted
    ''' MaxRange&gt;." in the current language. For example, with MinRange 25000 and MaxRange 500000
    ''' in English, the result is "This amount must be between " followed by the formatted 25000,
    ''' then " and ", the formatted 500000 and a final period. The range is read from the control on
    ''' each call, so the message reflects whatever bounds the control holds at that moment. Passing
    ''' Nothing raises NullReferenceException when Language is French or English.
    ''' </summary>
    Public Function GetMoneyTextBoxIntervalMessage(ByVal poMoneyTextBox As LS_dotNetControls.MoneyTextBox) As String
        ' The empty string is what a Language value other than French or English produces, because
        ' neither Case matches. In that case the control is never touched.
        GetMoneyTextBoxIntervalMessage = ""
        ' Language is read once for the whole message. The two branches run the same steps with a
        ' different index, so wording changes belong in New rather than here.
        Select Case Language
            Case eLanguage.French
                ' This overwrites the initial "" with the opening phrase; each &= that follows
                ' appends to it.
                GetMoneyTextBoxIntervalMessage = csComprisEntre(eLanguage.French)
                ' csComprisEntre and csEt have no leading or trailing spaces, so each separator
                ' space is added here. Removing one joins the words to the amounts.
                GetMoneyTextBoxIntervalMessage &= " "
                ' MinRange is read from the control here. How the amount is written is left
                ' entirely to TelreNix.FORMATER_Dollar_PasCenne, since this function adds no
                ' currency sign or digit grouping of its own.
                GetMoneyTextBoxIntervalMessage &= TelreNix.FORMATER_Dollar_PasCenne(poMoneyTextBox.MinRange)
                GetMoneyTextBoxIntervalMessage &= " "
                GetMoneyTextBoxIntervalMessage &= csEt(eLanguage.French)
                GetMoneyTextBoxIntervalMessage &= " "
                ' MaxRange is read here, after MinRange. The function does not compare the two, so
                ' the bounds appear in the order the control holds them.
                GetMoneyTextBoxIntervalMessage &= TelreNix.FORMATER_Dollar_PasCenne(poMoneyTextBox.MaxRange)
                ' The closing period is added here. That is why csComprisEntre must not end with
                ' one, and a caller appending its own period would produce two.
                GetMoneyTextBoxIntervalMessage &= "."
            ' The English branch repeats the French steps with index English, producing for
            ' example "This amount must be between " followed by the minimum, " and ", the maximum
            ' and ".".
            Case eLanguage.English
                GetMoneyTextBoxIntervalMessage = csComprisEntre(eLanguage.English)
                GetMoneyTextBoxIntervalMessage &= " "
                GetMoneyTextBoxIntervalMessage &= TelreNix.FORMATER_Dollar_PasCenne(poMoneyTextBox.MinRange)
                GetMoneyTextBoxIntervalMessage &= " "
                GetMoneyTextBoxIntervalMessage &= csEt(eLanguage.English)
                GetMoneyTextBoxIntervalMessage &= " "
                GetMoneyTextBoxIntervalMessage &= TelreNix.FORMATER_Dollar_PasCenne(poMoneyTextBox.MaxRange)
                GetMoneyTextBoxIntervalMessage &= "."
        End Select

    End Function
    ''' <summary>
    ''' Returns the message for a ticked box whose insured amount is missing, with the box's display
    ''' name inserted. If psControlDisplayName is empty, the name is left blank in the sentence.
    ''' </summary>
    Public Function Lorsque_la_boite_cocher(ByVal psControlDisplayName As String) As String
        ' When Language is neither French nor English, this "" is returned and
        ' psControlDisplayName is never used.
        Lorsque_la_boite_cocher = ""

        Select Case Language
            ' For example, with psControlDisplayName "X" and French selected, the result is
            ' "Lorsque la boite à cocher X l'est, le montant de capital assuré correspondant est
            ' obligatoire."
            Case eLanguage.French
                ' String.Replace is an ordinal, case-sensitive match, so Option Compare Text does
                ' not apply to it. The token must match the one in csLorsque_la_boite_cocher
                ' exactly, and every occurrence is replaced. If psControlDisplayName is Nothing,
                ' the token is removed and no name appears in the message.
                Lorsque_la_boite_cocher = csLorsque_la_boite_cocher(eLanguage.French).Replace("&&ControlDisplayName&&", psControlDisplayName)
            Case eLanguage.English
                ' This branch uses the same token as the French one. Both stored texts must
                ' contain it exactly for the display name to appear in that language.
                Lorsque_la_boite_cocher = csLorsque_la_boite_cocher(eLanguage.English).Replace("&&ControlDisplayName&&", psControlDisplayName)
        End Select
    End Function
End Class
