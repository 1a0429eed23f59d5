''' <summary>
''' Runs a five-choice quiz over six pairs of parallel string tables: brand to generic, generic to
''' brand, brand to class, brand to treatment, abbreviation to meaning and stem to meaning. Each
''' RePrompt method rebuilds its pair, draws five indexes into CurrentQuestion, shows their
''' answer-side texts on Label1 to Label5 and one index's question-side text on Label6, and records
''' that position in Result and the pair in Mode. Button handlers score a click by comparing their
''' fixed position with Result, update the counters a and c, and redraw through Mode after a correct
''' answer. Menu handlers skip, restart or switch mode; Load draws first.
''' </summary>
Public Class Form1
    ''' <summary>
    ''' Holds the current question: five drawn indexes (Answer1 to Answer5), which of them is the
    ''' question (Result), and the mode (Mode). Each RePrompt overwrites all of it before the
    ''' user can answer.
    ''' </summary>
    Dim CurrentQuestion As New Relay
    Dim Incorrect As New Wrong
    ''' <summary>
    ''' a counts scored answer clicks, correct or not, since the last reset. It is the divisor in
    ''' p(), so it must be raised before p() runs.
    ''' </summary>
    Dim a As Integer = 0
    ''' <summary>
    ''' c counts correct answers only. Every place that raises c also raises a, so c never exceeds a
    ''' and p() never exceeds 100.
    ''' </summary>
    Dim c As Integer = 0

    ''' <summary>
    ''' Mode codes compared against CurrentQuestion.Mode. They only need to be distinct: Brand 1,
    ''' Generic 2, DrugClass 3, Treatment 4, Abbreviations 5, Stems 6. They are plain fields rather
    ''' than constants, so assigning one of them would break the dispatch in every handler.
    ''' </summary>
    Dim Brand As Integer = 1
    Dim Generic As Integer = 2
    Dim DrugClass As Integer = 3
    Dim Treatment As Integer = 4
    Dim Abbreviations As Integer = 5
    Dim Stems As Integer = 6


    ''' <summary>
    ''' Brand mode. The question is a brand name from WordArray, and the five choices are generic
    ''' names from DictionaryArray at the same indexes. Both tables are rebuilt on every call, and
    ''' all of CurrentQuestion is overwritten. The brand list is repeated in the generic, drug class and
    ''' treatment modes, and index i must name the same drug in every copy.
    ''' </summary>
    Private Function RePromptBrand()

        ' Dim WordArray(194) declares 195 slots, 0 to 194. Only 0 to 193 are filled, and slot 194
        ' stays Nothing. RandomBrandMeaning never returns 194, so the empty slot is never shown.
        Dim WordArray(194) As String
        ' These tables are locals, so every call allocates and refills all of them. Between
        ' questions nothing survives except the five indexes, Result and Mode in CurrentQuestion
        ' and the texts already copied into the labels. An edited entry therefore shows up on the
        ' very next draw, with no other reset needed.
        WordArray(0) = "Accupril ®"
        WordArray(1) = "Aciphex ®"
        WordArray(2) = "Actonel ®"
        WordArray(3) = "Actos ®"
        WordArray(4) = "Adderall ®"
        WordArray(5) = "Adderall ® XR"
        WordArray(6) = "Advair Diskus ®"
        WordArray(7) = "Advil ®"
        WordArray(8) = "Aldactone ®"
        ' This brand text ends with a space, as do the entries at 57, 72, 102, 104, 114, 130, 171
        ' and 190. The space stays in Label6 and in the Correct dialog text. No code compares
        ' brand strings, so it never changes which button scores.
        WordArray(9) = "Allegra ®"
        WordArray(10) = "Allegra-D ® 12 Hour"
        WordArray(11) = "Altace ®"
        WordArray(12) = "Amaryl ®"
        WordArray(13) = "Ambien ®"
        WordArray(14) = "Amoxil ®"
        WordArray(15) = "Antivert ®"
        WordArray(16) = "Aricept ®"
        WordArray(17) = "Ativan ®"
        WordArray(18) = "Augmentin ®"
        WordArray(19) = "Avalide ®"
        WordArray(20) = "Avandia ®"
        WordArray(21) = "Avapro ®"
        WordArray(22) = "Aviane ®"
        WordArray(23) = "Bactrim ®"
        WordArray(24) = "Benicar ®"
        WordArray(25) = "Benicar HCT ®"
        WordArray(26) = "Buspar ®"
        WordArray(27) = "Cardizem ® CD"
        WordArray(28) = "Cardura ®"
        WordArray(29) = "Cartia ® XT"
        WordArray(30) = "Cataflam ®"
        WordArray(31) = "Catapres ®"
        WordArray(32) = "Celebrex ®"
        WordArray(33) = "Celexa ®"
        WordArray(34) = "Cialis ®"
        WordArray(35) = "Cipro ®"
        WordArray(36) = "Clarinex ®"
        WordArray(37) = "Cleocin ®"
        WordArray(38) = "Combivent ®"
        WordArray(39) = "Concerta ®"
        WordArray(40) = "Coreg ®"
        WordArray(41) = "Coumadin ®"
        WordArray(42) = "Cozaar ®"
        WordArray(43) = "Crestor ®"
        WordArray(44) = "Cymbalta ®"
        WordArray(45) = "Darvocet-N ®"
        WordArray(46) = "Deltasone ®"
        WordArray(47) = "Depakote ®"
        WordArray(48) = "Desyrel ®"
        WordArray(49) = "Detrol ® LA"
        WordArray(50) = "Diflucan ®"
        ' Digitek ® here and Lanoxin ® at 87 map to the same generic text below. In brand mode,
        ' either question is therefore answered by a label reading Digoxin, and the two can only
        ' be told apart by position.
        WordArray(51) = "Digitek ®"
        WordArray(52) = "Dilantin ®"
        WordArray(53) = "Diovan ®"
        WordArray(54) = "Diovan HCT ® "
        WordArray(55) = "Effexor ® XR"
        WordArray(56) = "Elavil ®"
        WordArray(57) = "Endocet ® "
        WordArray(58) = "Esidrix ®"
        WordArray(59) = "Estrace ®"
        WordArray(60) = "Evista ®"
        WordArray(61) = "Fioricet ®"
        WordArray(62) = "Flagyl ®"
        WordArray(63) = "Flexeril ®"
        WordArray(64) = "Flomax ®"
        WordArray(65) = "Flonase ®"
        WordArray(66) = "Folvite ®"
        WordArray(67) = "Fosamax ®"
        WordArray(68) = "Glucophage ®"
        WordArray(69) = "Glucophage ® XR"
        WordArray(70) = "Glucotrol ®"
        WordArray(71) = "Glucotrol ® XL"
        WordArray(72) = "Glucovance ® "
        WordArray(73) = "GlycoLax ®"
        WordArray(74) = "Humalog ®"
        WordArray(75) = "Hytrin ®"
        WordArray(76) = "Hyzaar ®"
        WordArray(77) = "Imitrex ®"
        WordArray(78) = "Inderal ®"
        WordArray(79) = "Ionamin ®"
        WordArray(80) = "Isoptin ® SR"
        WordArray(81) = "Isordil ®"
        WordArray(82) = "Keflex ®"
        WordArray(83) = "Klonopin ®"
        WordArray(84) = "Klor-Con ®"
        WordArray(85) = "K-Tab ®"
        WordArray(86) = "Lamictal ®"
        WordArray(87) = "Lanoxin ®"
        WordArray(88) = "Lantus ®"
        WordArray(89) = "Lasix ®"
        WordArray(90) = "Levaquin ®"
        WordArray(91) = "Levothroid ®"
        WordArray(92) = "Levoxyl ®"
        WordArray(93) = "Lexapro ®"
        WordArray(94) = "Lipitor ®"
        WordArray(95) = "Lodine ®"
        WordArray(96) = "Lopid ®"
        WordArray(97) = "Lopressor ®"
        WordArray(98) = "Lotensin ®"
        WordArray(99) = "Lotrel ®"
        WordArray(100) = "Lotrisone ®"
        WordArray(101) = "Macrodantin ®"
        WordArray(102) = "Maxzide ® "
        WordArray(103) = "Medrol ®"
        WordArray(104) = "Mevacor ® "
        WordArray(105) = "Micronase ®"
        WordArray(106) = "Minocin ®"
        WordArray(107) = "Mobic ®"
        WordArray(108) = "Monodox ®"
        WordArray(109) = "Naprosyn ®"
        WordArray(110) = "Nasacort ®"
        WordArray(111) = "Nasacort ® AQ"
        WordArray(112) = "Nasonex ®"
        WordArray(113) = "Neurontin ®"
        WordArray(114) = "Nexium ® "
        WordArray(115) = "Niaspan ®"
        WordArray(116) = "Nitroquick ®"
        WordArray(117) = "Norvasc ®"
        WordArray(118) = "Omnicef ®"
        WordArray(119) = "Ortho Evra ®"
        WordArray(120) = "Ortho Tri-Cyclen ®"
        WordArray(121) = "Ortho Tri-Cyclen ® LO"
        WordArray(122) = "OxyContin ®"
        WordArray(123) = "Oxyir ®"
        WordArray(124) = "Pamelor ®"
        WordArray(125) = "Patanol ®"
        WordArray(126) = "Paxil ®"
        WordArray(127) = "Paxil CR ®"
        WordArray(128) = "Pen Vee K ®"
        WordArray(129) = "Pepcid ®"
        WordArray(130) = "Percocet ® "
        WordArray(131) = "Phenergan ®"
        WordArray(132) = "Phenergan w. Codeine ®"
        WordArray(133) = "Plavix ®"
        WordArray(134) = "Pravachol ®"
        WordArray(135) = "Premarin ®"
        WordArray(136) = "Prevacid ®"
        WordArray(137) = "Prilosec ®"
        WordArray(138) = "Prinzide ®"
        WordArray(139) = "Procardia ® XL"
        WordArray(140) = "Protonix ®"
        WordArray(141) = "Proventil ® nebulizer solution"
        ' This entry and Tri-Sprintec ™ at 164 carry ™ rather than ®. The marks are ordinary
        ' characters inside the strings, and nothing in the form strips, tests or compares them.
        WordArray(142) = "Quinerva ™"
        WordArray(143) = "Reglan ®"
        WordArray(144) = "Relafen ®"
        WordArray(145) = "Remeron ®"
        WordArray(146) = "Restoril ®"
        WordArray(147) = "Rhinocort Aqua ®"
        WordArray(148) = "Risperdal ®"
        WordArray(149) = "Sarafem ®"
        WordArray(150) = "Seroquel ®"
        WordArray(151) = "Singulair ®"
        WordArray(152) = "Skelaxin ®"
        WordArray(153) = "Soma ®"
        WordArray(154) = "Strattera ®"
        WordArray(155) = "Synthroid ®"
        WordArray(156) = "Tenoretic ®"
        WordArray(157) = "Tenormin ®"
        WordArray(158) = "Tessalon ®"
        WordArray(159) = "Topamax ®"
        WordArray(160) = "Toprol-XL ®"
        WordArray(161) = "Trexall ®"
        WordArray(162) = "Tricor ®"
        WordArray(163) = "TriNessa ®"
        WordArray(164) = "Tri-Sprintec ™"
        WordArray(165) = "Tussionex ®"
        WordArray(166) = "Tylenol w. Codeine ®"
        WordArray(167) = "Ultracet ®"
        WordArray(168) = "Ultram ®"
        WordArray(169) = "Valium ®"
        WordArray(170) = "Valtrex ®"
        WordArray(171) = "Vasotec ® "
        WordArray(172) = "Ventolin ®"
        WordArray(173) = "Viagra ®"
        WordArray(174) = "Vicodin ®"
        WordArray(175) = "Vistaril ®"
        WordArray(176) = "Vytorin ®"
        WordArray(177) = "Wellbutrin ® SR"
        WordArray(178) = "Wellbutrin ® XL"
        WordArray(179) = "Xalatan ®"
        WordArray(180) = "Xanax ®"
        WordArray(181) = "Yasmin ® 28"
        WordArray(182) = "Zantac ®"
        WordArray(183) = "Zestril ®"
        WordArray(184) = "Zetia ®"
        WordArray(185) = "Ziac ®"
        WordArray(186) = "Zithromax ®"
        WordArray(187) = "Zocor ®"
        WordArray(188) = "Zoloft ®"
        WordArray(189) = "Zovirax ®"
        WordArray(190) = "Zyloprim ® "
        WordArray(191) = "Zyprexa ®"
        WordArray(192) = "Zyrtec ®"
        WordArray(193) = "Zyrtec ® Syrup"

        ' Entry i here must be the generic for brand i in WordArray above. The quiz pairs the two
        ' tables only by index. Inserting, removing or reordering a line in one table but not the
        ' other makes questions silently score the wrong choice as correct.
        Dim DictionaryArray(194) As String
        ' In this method DictionaryArray feeds only Label1 to Label5, and WordArray feeds only
        ' Label6. Entry 0 is the choice text shown on whichever label's position drew index 0.
        DictionaryArray(0) = "Quinapril"
        DictionaryArray(1) = "Rabeprazole"
        DictionaryArray(2) = "Risedronate"
        DictionaryArray(3) = "Pioglitazone"
        DictionaryArray(4) = "Amphetamine mixed salts"
        DictionaryArray(5) = "Dextroamphetamine + Amphetamine"
        DictionaryArray(6) = "Salmeterol + Fluticasone"
        DictionaryArray(7) = "Ibuprofen"
        DictionaryArray(8) = "Spironolactone"
        DictionaryArray(9) = "Fexofenadine"
        DictionaryArray(10) = "Fexofenadine + Pseudoephedrine"
        DictionaryArray(11) = "Ramipril"
        DictionaryArray(12) = "Glimepiride"
        DictionaryArray(13) = "Zolpidem"
        DictionaryArray(14) = "Amoxicillin"
        DictionaryArray(15) = "Meclizine"
        DictionaryArray(16) = "Donepezil"
        DictionaryArray(17) = "Lorazepam"
        DictionaryArray(18) = "Amoxicillin + Potassium Clavulanate"
        DictionaryArray(19) = "Irbesartan + Hydrochlorothiazide"
        DictionaryArray(20) = "Rosiglitazone"
        DictionaryArray(21) = "Irbesartan"
        DictionaryArray(22) = "Levonorgestrel + Ethinyl estradiol"
        DictionaryArray(23) = "Trimethoprim + Sulfamethoxazole"
        DictionaryArray(24) = "Olmesartan"
        DictionaryArray(25) = "Olmesartan + Hydrochlorothiazide"
        DictionaryArray(26) = "Buspirone"
        DictionaryArray(27) = "Diltiazem, CR"
        DictionaryArray(28) = "Doxazosin"
        DictionaryArray(29) = "Diltiazem Hydrochloride XR"
        DictionaryArray(30) = "Diclofenac potassium"
        DictionaryArray(31) = "Clonidine"
        DictionaryArray(32) = "Celecoxib"
        DictionaryArray(33) = "Citalopram"
        DictionaryArray(34) = "Tadalafil"
        DictionaryArray(35) = "Ciprofloxacin"
        DictionaryArray(36) = "Desloratadine"
        DictionaryArray(37) = "Clindamycin"
        DictionaryArray(38) = "Ipratropium + Albuterol"
        DictionaryArray(39) = "Methylphenidate XR"
        DictionaryArray(40) = "Carvedilol"
        DictionaryArray(41) = "Warfarin"
        DictionaryArray(42) = "Losartan"
        DictionaryArray(43) = "Rosuvastatin"
        DictionaryArray(44) = "Duloxetine"
        DictionaryArray(45) = "Propoxyphene napsylate + Acetaminophen"
        DictionaryArray(46) = "Prednisone"
        DictionaryArray(47) = "Divalproex"
        DictionaryArray(48) = "Trazodone"
        DictionaryArray(49) = "Tolterodine XR"
        DictionaryArray(50) = "Fluconazole"
        DictionaryArray(51) = "Digoxin"
        DictionaryArray(52) = "Phenytoin"
        DictionaryArray(53) = "Valsartan"
        DictionaryArray(54) = "Valsartan + Hydrochlorothiazide"
        DictionaryArray(55) = "Venlafaxine XR"
        DictionaryArray(56) = "Amitriptyline"
        ' Index 130 below names the same two ingredients in the opposite order. The strings
        ' differ, so a question on Endocet ® and a question on Percocet ® never produce two
        ' identical choice labels from this pair.
        DictionaryArray(57) = "Acetaminophen + Oxycodone"
        DictionaryArray(58) = "Hydrochlorothiazide"
        DictionaryArray(59) = "Estradiol"
        DictionaryArray(60) = "Raloxifene"
        DictionaryArray(61) = "Butalbital + Acetaminophen + Caffeine"
        DictionaryArray(62) = "Metronidazole tabs"
        DictionaryArray(63) = "Cyclobenzaprine"
        DictionaryArray(64) = "Tamsulosin"
        DictionaryArray(65) = "Fluticasone"
        DictionaryArray(66) = "Folic Acid"
        DictionaryArray(67) = "Alendronate"
        DictionaryArray(68) = "Metformin"
        DictionaryArray(69) = "Metformin XR"
        DictionaryArray(70) = "Glipizide"
        DictionaryArray(71) = "Glipizide ER"
        DictionaryArray(72) = "Glyburide + Metformin"
        DictionaryArray(73) = "Polyethylene glycol 3350"
        DictionaryArray(74) = "Insulin lispro (human)"
        DictionaryArray(75) = "Terazosin"
        DictionaryArray(76) = "Losartan + Hydrochlorothiazide"
        DictionaryArray(77) = "Sumatriptan"
        DictionaryArray(78) = "Propranolol"
        DictionaryArray(79) = "Phentermine"
        DictionaryArray(80) = "Verapamil SR"
        DictionaryArray(81) = "Isosorbide dinitrate"
        DictionaryArray(82) = "Cephalexin"
        DictionaryArray(83) = "Clonazepam"
        DictionaryArray(84) = "Potassium chloride"
        DictionaryArray(85) = "Potassium chloride XR"
        DictionaryArray(86) = "Lamotrigine"
        DictionaryArray(87) = "Digoxin"
        DictionaryArray(88) = "Insulin glargine (human)"
        DictionaryArray(89) = "Furosemide"
        DictionaryArray(90) = "Levofloxacin"
        DictionaryArray(91) = "Levothyroxine"
        DictionaryArray(92) = "Levothyroxine"
        DictionaryArray(93) = "Escitalopram"
        DictionaryArray(94) = "Atorvastatin"
        DictionaryArray(95) = "Etodolac"
        DictionaryArray(96) = "Gemfibrozil"
        DictionaryArray(97) = "Metoprolol"
        DictionaryArray(98) = "Benazepril"
        DictionaryArray(99) = "Amlodipine + Benazepril"
        DictionaryArray(100) = "Betamethasone + Clotrimazole"
        DictionaryArray(101) = "Nitrofurantoin"
        DictionaryArray(102) = "Triamterene + Hydrochlorothiazide"
        DictionaryArray(103) = "Methylprednisolone"
        DictionaryArray(104) = "Lovastatin"
        DictionaryArray(105) = "Glyburide"
        DictionaryArray(106) = "Minocycline"
        DictionaryArray(107) = "Meloxicam"
        DictionaryArray(108) = "Doxycycline monohydrate"
        DictionaryArray(109) = "Naproxen"
        DictionaryArray(110) = "Triamcinolone"
        DictionaryArray(111) = "Triamcinolone acetonide"
        DictionaryArray(112) = "Mometasone"
        DictionaryArray(113) = "Gabapentin"
        DictionaryArray(114) = "Esomeprazole"
        DictionaryArray(115) = "Niacin XR"
        DictionaryArray(116) = "Nitroglycerin"
        DictionaryArray(117) = "Amlodipine"
        DictionaryArray(118) = "Cefdinir"
        DictionaryArray(119) = "Norelgestromin + Ethinyl estradiol, transdermal"
        DictionaryArray(120) = "Norgestimate + Ethinyl estradiol"
        DictionaryArray(121) = "Norgestimate + Ethinyl estradiol LO"
        DictionaryArray(122) = "Oxycodone CR"
        DictionaryArray(123) = "Oxycodone"
        DictionaryArray(124) = "Nortriptyline"
        DictionaryArray(125) = "Olopatadine"
        DictionaryArray(126) = "Paroxetine"
        DictionaryArray(127) = "Paroxetine CR"
        DictionaryArray(128) = "Penicillin V Potassium"
        DictionaryArray(129) = "Famotidine"
        DictionaryArray(130) = "Oxycodone + Acetaminophen"
        DictionaryArray(131) = "Promethazine"
        DictionaryArray(132) = "Promethazine + Codeine"
        DictionaryArray(133) = "Clopidogrel"
        DictionaryArray(134) = "Pravastatin"
        DictionaryArray(135) = "Estrogens, conjugated"
        DictionaryArray(136) = "Lansoprazole"
        DictionaryArray(137) = "Omeprazole"
        DictionaryArray(138) = "Lisinopril + Hydrochlorothiazide"
        DictionaryArray(139) = "Nifedipine XR"
        DictionaryArray(140) = "Pantoprazole"
        DictionaryArray(141) = "Albuterol nebulizer solution"
        DictionaryArray(142) = "Quinine"
        DictionaryArray(143) = "Metoclopramide"
        DictionaryArray(144) = "Nabumetone"
        DictionaryArray(145) = "Mirtazapine"
        DictionaryArray(146) = "Temazepam"
        DictionaryArray(147) = "Budesonide"
        DictionaryArray(148) = "Risperidone"
        DictionaryArray(149) = "Fluoxetine"
        DictionaryArray(150) = "Quetiapine"
        DictionaryArray(151) = "Montelukast"
        DictionaryArray(152) = "Metaxalone"
        DictionaryArray(153) = "Carisoprodol"
        DictionaryArray(154) = "Atomoxetine"
        DictionaryArray(155) = "Levothyroxine"
        DictionaryArray(156) = "Atenolol + Chlorthalidone"
        DictionaryArray(157) = "Atenolol"
        DictionaryArray(158) = "Benzonatate"
        DictionaryArray(159) = "Topiramate"
        DictionaryArray(160) = "Metoprolol XR"
        DictionaryArray(161) = "Methotrexate"
        DictionaryArray(162) = "Fenofibrate"
        DictionaryArray(163) = "Norgestimate + Ethinyl estradiol"
        ' Entries 120, 163 and 164 hold this same text, so three different brands share one
        ' correct choice string. When one of them is the question, a second label with the exact
        ' same wording is likelier than for most entries, and only the label at Result's position
        ' scores.
        DictionaryArray(164) = "Norgestimate + Ethinyl estradiol"
        DictionaryArray(165) = "Hydrocodone + Chlorpheniramine"
        DictionaryArray(166) = "Acetaminophen + Codeine"
        DictionaryArray(167) = "Tramadol/Acetaminophen"
        DictionaryArray(168) = "Tramadol"
        DictionaryArray(169) = "Diazepam"
        DictionaryArray(170) = "Valacyclovir"
        DictionaryArray(171) = "Enalapril"
        DictionaryArray(172) = "Albuterol aerosol"
        DictionaryArray(173) = "Sildenafil"
        DictionaryArray(174) = "Hydrocodone + Acetaminophen"
        DictionaryArray(175) = "Hydroxyzine pamoate"
        DictionaryArray(176) = "Ezetimibe + Simvastatin"
        DictionaryArray(177) = "Bupropion Hydrochloride SR"
        DictionaryArray(178) = "Bupropion, XR"
        DictionaryArray(179) = "Latanoprost"
        DictionaryArray(180) = "Alprazolam"
        DictionaryArray(181) = "Drospirenone + Ethinyl estradiol"
        DictionaryArray(182) = "Ranitidine"
        DictionaryArray(183) = "Lisinopril"
        DictionaryArray(184) = "Ezetimibe"
        DictionaryArray(185) = "Bisoprolol Fumarate + Hydrochlorothiazide"
        DictionaryArray(186) = "Azithromycin"
        DictionaryArray(187) = "Simvastatin"
        DictionaryArray(188) = "Sertraline"
        DictionaryArray(189) = "Acyclovir"
        DictionaryArray(190) = "Allopurinol"
        DictionaryArray(191) = "Olanzapine"
        DictionaryArray(192) = "Cetirizine HCl"
        ' Cetirizine HCl repeats index 192, so Zyrtec ® and Zyrtec ® Syrup share one answer text.
        ' A question on either accepts only the button at its own drawn position.
        DictionaryArray(193) = "Cetirizine HCl"

        ' The five choices are drawn independently, so two of them can land on the same index.
        ' Different indexes can also hold identical text, such as Levothyroxine at 91, 92 and 155.
        ' The labels then repeat, and only the button that matches CurrentQuestion.Result is scored
        ' correct, even if another label reads the same.
        CurrentQuestion.Answer1 = RandomBrandMeaning()
        CurrentQuestion.Answer2 = RandomBrandMeaning()
        CurrentQuestion.Answer3 = RandomBrandMeaning()
        CurrentQuestion.Answer4 = RandomBrandMeaning()
        CurrentQuestion.Answer5 = RandomBrandMeaning()
        ' Mode records which table pair is active. Every later answer click, Skip and New
        ' reads it to draw the next question in the same mode. It must be set here, after the
        ' draws, so the handlers dispatch back to this method.
        CurrentQuestion.Mode = Brand

        ' Worked trace: suppose the draws are 12, 40, 7, 190 and 88, and Result later comes out 2.
        ' The choices read Glimepiride, Carvedilol, Ibuprofen, Allopurinol and Insulin glargine
        ' (human), and Label6 reads Advil ®. Button3 is the scored answer, because Label6 and
        ' Label3 both come from index 7.
        Label1.Text = DictionaryArray(CurrentQuestion.Answer1)
        Label2.Text = DictionaryArray(CurrentQuestion.Answer2)
        Label3.Text = DictionaryArray(CurrentQuestion.Answer3)
        Label4.Text = DictionaryArray(CurrentQuestion.Answer4)
        ' The labels are filled before Result is drawn. The order does not matter, because Result
        ' only chooses among indexes already fixed, so the right answer is on screen whichever
        ' position is picked.
        Label5.Text = DictionaryArray(CurrentQuestion.Answer5)
        ' The prompt is rewritten with each new question, replacing the "Correct!" text left by an
        ' answer handler.
        ToolStripStatusLabel2.Text = "Which generic correlates to this brand?"

        ' QuestionArray(i) always equals i. The array only names the five answer positions
        ' compared against Result.
        Dim QuestionArray(4) As Integer
        QuestionArray(0) = 0
        QuestionArray(1) = 1
        QuestionArray(2) = 2
        QuestionArray(3) = 3
        QuestionArray(4) = 4
        ' Result picks which of the five drawn indexes becomes the question in Label6. The
        ' question and its correct choice share that index. So the choice label at the same
        ' position (Result 0 is Label1 and Button1, up to 4 is Label5 and Button5) is the one the
        ' click handlers score as correct.
        CurrentQuestion.Result = RandomWord()


        ' Exactly one of these five tests matches, because Result is always 0 to 4 and
        ' QuestionArray(i) holds i. The five Ifs therefore set Label6.Text exactly once.
        If QuestionArray(0) = CurrentQuestion.Result Then

            ' Reached when Result is 0. The question is the brand of Answer1, whose generic Label1
            ' already shows.
            Label6.Text = WordArray(CurrentQuestion.Answer1)

        End If

        If QuestionArray(1) = CurrentQuestion.Result Then

            Label6.Text = WordArray(CurrentQuestion.Answer2)

        End If

        If QuestionArray(2) = CurrentQuestion.Result Then

            Label6.Text = WordArray(CurrentQuestion.Answer3)

        End If

        If QuestionArray(3) = CurrentQuestion.Result Then

            Label6.Text = WordArray(CurrentQuestion.Answer4)

        End If

        If QuestionArray(4) = CurrentQuestion.Result Then

            ' All five branches read WordArray and never DictionaryArray, so Label6 always shows
            ' the question side and never one of the choice texts.
            Label6.Text = WordArray(CurrentQuestion.Answer5)

        End If

        ' Centres the question across the form. Label6 is AutoSize, so its Width reflects the new
        ' text only because Text is set above. Moving this line before those assignments would
        ' centre the previous question's width. The right side is a Double, rounded on assignment
        ' to Left, with halves going to the even neighbour. A form width of 428 and a label width
        ' of 67 give 214 - 33.5 = 180.5, which becomes 180. Me.Width is the outer window width,
        ' borders included, not ClientSize.
        Label6.Left = Me.Width / 2 - Label6.Width / 2
        ' This applies only before the first scored answer. Once a is nonzero, the status keeps
        ' the running score, so drawing a new question must not overwrite it.
        If a = 0 Then
            ' When a is 0, c is 0 as well, since c only rises in the same step as a. The fixed
            ' text therefore agrees with both counters.
            ToolStripStatusLabel1.Text = "0% = 0 of 0"
        End If

    End Function
    ''' <summary>
    ''' Generic mode, the reverse of brand mode. The question is a generic name, and the choices are
    ''' brand names at the same indexes. The two tables here are the brand mode tables swapped line
    ''' for line. A drug edited in one method must be edited at the same index in the other.
    ''' </summary>
    Private Function RePromptGeneric()

        Dim WordArray(194) As String
        WordArray(0) = "Quinapril"
        WordArray(1) = "Rabeprazole"
        WordArray(2) = "Risedronate"
        WordArray(3) = "Pioglitazone"
        WordArray(4) = "Amphetamine mixed salts"
        WordArray(5) = "Dextroamphetamine + Amphetamine"
        WordArray(6) = "Salmeterol + Fluticasone"
        WordArray(7) = "Ibuprofen"
        WordArray(8) = "Spironolactone"
        WordArray(9) = "Fexofenadine"
        WordArray(10) = "Fexofenadine + Pseudoephedrine"
        WordArray(11) = "Ramipril"
        WordArray(12) = "Glimepiride"
        WordArray(13) = "Zolpidem"
        WordArray(14) = "Amoxicillin"
        WordArray(15) = "Meclizine"
        WordArray(16) = "Donepezil"
        WordArray(17) = "Lorazepam"
        WordArray(18) = "Amoxicillin + Potassium Clavulanate"
        WordArray(19) = "Irbesartan + Hydrochlorothiazide"
        WordArray(20) = "Rosiglitazone"
        WordArray(21) = "Irbesartan"
        WordArray(22) = "Levonorgestrel + Ethinyl estradiol"
        WordArray(23) = "Trimethoprim + Sulfamethoxazole"
        WordArray(24) = "Olmesartan"
        WordArray(25) = "Olmesartan + Hydrochlorothiazide"
        WordArray(26) = "Buspirone"
        WordArray(27) = "Diltiazem, CR"
        WordArray(28) = "Doxazosin"
        WordArray(29) = "Diltiazem Hydrochloride XR"
        WordArray(30) = "Diclofenac potassium"
        WordArray(31) = "Clonidine"
        WordArray(32) = "Celecoxib"
        WordArray(33) = "Citalopram"
        WordArray(34) = "Tadalafil"
        WordArray(35) = "Ciprofloxacin"
        WordArray(36) = "Desloratadine"
        WordArray(37) = "Clindamycin"
        WordArray(38) = "Ipratropium + Albuterol"
        WordArray(39) = "Methylphenidate XR"
        WordArray(40) = "Carvedilol"
        WordArray(41) = "Warfarin"
        WordArray(42) = "Losartan"
        WordArray(43) = "Rosuvastatin"
        WordArray(44) = "Duloxetine"
        WordArray(45) = "Propoxyphene napsylate + Acetaminophen"
        WordArray(46) = "Prednisone"
        WordArray(47) = "Divalproex"
        WordArray(48) = "Trazodone"
        WordArray(49) = "Tolterodine XR"
        WordArray(50) = "Fluconazole"
        WordArray(51) = "Digoxin"
        WordArray(52) = "Phenytoin"
        WordArray(53) = "Valsartan"
        WordArray(54) = "Valsartan + Hydrochlorothiazide"
        WordArray(55) = "Venlafaxine XR"
        WordArray(56) = "Amitriptyline"
        WordArray(57) = "Acetaminophen + Oxycodone"
        WordArray(58) = "Hydrochlorothiazide"
        WordArray(59) = "Estradiol"
        WordArray(60) = "Raloxifene"
        WordArray(61) = "Butalbital + Acetaminophen + Caffeine"
        WordArray(62) = "Metronidazole tabs"
        WordArray(63) = "Cyclobenzaprine"
        WordArray(64) = "Tamsulosin"
        WordArray(65) = "Fluticasone"
        WordArray(66) = "Folic Acid"
        WordArray(67) = "Alendronate"
        WordArray(68) = "Metformin"
        WordArray(69) = "Metformin XR"
        WordArray(70) = "Glipizide"
        WordArray(71) = "Glipizide ER"
        WordArray(72) = "Glyburide + Metformin"
        WordArray(73) = "Polyethylene glycol 3350"
        WordArray(74) = "Insulin lispro (human)"
        WordArray(75) = "Terazosin"
        WordArray(76) = "Losartan + Hydrochlorothiazide"
        WordArray(77) = "Sumatriptan"
        WordArray(78) = "Propranolol"
        WordArray(79) = "Phentermine"
        WordArray(80) = "Verapamil SR"
        WordArray(81) = "Isosorbide dinitrate"
        WordArray(82) = "Cephalexin"
        WordArray(83) = "Clonazepam"
        WordArray(84) = "Potassium chloride"
        WordArray(85) = "Potassium chloride XR"
        WordArray(86) = "Lamotrigine"
        WordArray(87) = "Digoxin"
        WordArray(88) = "Insulin glargine (human)"
        WordArray(89) = "Furosemide"
        WordArray(90) = "Levofloxacin"
        WordArray(91) = "Levothyroxine"
        WordArray(92) = "Levothyroxine"
        WordArray(93) = "Escitalopram"
        WordArray(94) = "Atorvastatin"
        WordArray(95) = "Etodolac"
        WordArray(96) = "Gemfibrozil"
        WordArray(97) = "Metoprolol"
        WordArray(98) = "Benazepril"
        WordArray(99) = "Amlodipine + Benazepril"
        WordArray(100) = "Betamethasone + Clotrimazole"
        WordArray(101) = "Nitrofurantoin"
        WordArray(102) = "Triamterene + Hydrochlorothiazide"
        WordArray(103) = "Methylprednisolone"
        WordArray(104) = "Lovastatin"
        WordArray(105) = "Glyburide"
        WordArray(106) = "Minocycline"
        WordArray(107) = "Meloxicam"
        WordArray(108) = "Doxycycline monohydrate"
        WordArray(109) = "Naproxen"
        WordArray(110) = "Triamcinolone"
        WordArray(111) = "Triamcinolone acetonide"
        WordArray(112) = "Mometasone"
        WordArray(113) = "Gabapentin"
        WordArray(114) = "Esomeprazole"
        WordArray(115) = "Niacin XR"
        WordArray(116) = "Nitroglycerin"
        WordArray(117) = "Amlodipine"
        WordArray(118) = "Cefdinir"
        WordArray(119) = "Norelgestromin + Ethinyl estradiol, transdermal"
        WordArray(120) = "Norgestimate + Ethinyl estradiol"
        WordArray(121) = "Norgestimate + Ethinyl estradiol LO"
        WordArray(122) = "Oxycodone CR"
        WordArray(123) = "Oxycodone"
        WordArray(124) = "Nortriptyline"
        WordArray(125) = "Olopatadine"
        WordArray(126) = "Paroxetine"
        WordArray(127) = "Paroxetine CR"
        WordArray(128) = "Penicillin V Potassium"
        WordArray(129) = "Famotidine"
        WordArray(130) = "Oxycodone + Acetaminophen"
        WordArray(131) = "Promethazine"
        WordArray(132) = "Promethazine + Codeine"
        WordArray(133) = "Clopidogrel"
        WordArray(134) = "Pravastatin"
        WordArray(135) = "Estrogens, conjugated"
        WordArray(136) = "Lansoprazole"
        WordArray(137) = "Omeprazole"
        WordArray(138) = "Lisinopril + Hydrochlorothiazide"
        WordArray(139) = "Nifedipine XR"
        WordArray(140) = "Pantoprazole"
        WordArray(141) = "Albuterol nebulizer solution"
        WordArray(142) = "Quinine"
        WordArray(143) = "Metoclopramide"
        WordArray(144) = "Nabumetone"
        WordArray(145) = "Mirtazapine"
        WordArray(146) = "Temazepam"
        WordArray(147) = "Budesonide"
        WordArray(148) = "Risperidone"
        WordArray(149) = "Fluoxetine"
        WordArray(150) = "Quetiapine"
        WordArray(151) = "Montelukast"
        WordArray(152) = "Metaxalone"
        WordArray(153) = "Carisoprodol"
        WordArray(154) = "Atomoxetine"
        WordArray(155) = "Levothyroxine"
        WordArray(156) = "Atenolol + Chlorthalidone"
        WordArray(157) = "Atenolol"
        WordArray(158) = "Benzonatate"
        WordArray(159) = "Topiramate"
        WordArray(160) = "Metoprolol XR"
        WordArray(161) = "Methotrexate"
        WordArray(162) = "Fenofibrate"
        WordArray(163) = "Norgestimate + Ethinyl estradiol"
        WordArray(164) = "Norgestimate + Ethinyl estradiol"
        WordArray(165) = "Hydrocodone + Chlorpheniramine"
        WordArray(166) = "Acetaminophen + Codeine"
        WordArray(167) = "Tramadol/Acetaminophen"
        WordArray(168) = "Tramadol"
        WordArray(169) = "Diazepam"
        WordArray(170) = "Valacyclovir"
        WordArray(171) = "Enalapril"
        WordArray(172) = "Albuterol aerosol"
        WordArray(173) = "Sildenafil"
        WordArray(174) = "Hydrocodone + Acetaminophen"
        WordArray(175) = "Hydroxyzine pamoate"
        WordArray(176) = "Ezetimibe + Simvastatin"
        WordArray(177) = "Bupropion Hydrochloride SR"
        WordArray(178) = "Bupropion, XR"
        WordArray(179) = "Latanoprost"
        WordArray(180) = "Alprazolam"
        WordArray(181) = "Drospirenone + Ethinyl estradiol"
        WordArray(182) = "Ranitidine"
        WordArray(183) = "Lisinopril"
        WordArray(184) = "Ezetimibe"
        WordArray(185) = "Bisoprolol Fumarate + Hydrochlorothiazide"
        WordArray(186) = "Azithromycin"
        WordArray(187) = "Simvastatin"
        WordArray(188) = "Sertraline"
        WordArray(189) = "Acyclovir"
        WordArray(190) = "Allopurinol"
        WordArray(191) = "Olanzapine"
        WordArray(192) = "Cetirizine HCl"
        WordArray(193) = "Cetirizine HCl"


        ' Entry i must be the brand for generic i in WordArray above. Several generics appear more
        ' than once, for example Digoxin at 51 and 87. For those, the question text alone does not
        ' decide the answer; only the drawn index does.
        Dim DictionaryArray(194) As String
        ' This is the answer side in generic mode. These brand texts fill the choice labels, so
        ' the Correct dialog, built as Label6, " = ", then the chosen label, reads generic =
        ' brand, the reverse of brand mode.
        DictionaryArray(0) = "Accupril ®"
        DictionaryArray(1) = "Aciphex ®"
        DictionaryArray(2) = "Actonel ®"
        DictionaryArray(3) = "Actos ®"
        DictionaryArray(4) = "Adderall ®"
        DictionaryArray(5) = "Adderall ® XR"
        DictionaryArray(6) = "Advair Diskus ®"
        DictionaryArray(7) = "Advil ®"
        DictionaryArray(8) = "Aldactone ®"
        DictionaryArray(9) = "Allegra ®"
        DictionaryArray(10) = "Allegra-D ® 12 Hour"
        DictionaryArray(11) = "Altace ®"
        DictionaryArray(12) = "Amaryl ®"
        DictionaryArray(13) = "Ambien ®"
        DictionaryArray(14) = "Amoxil ®"
        DictionaryArray(15) = "Antivert ®"
        DictionaryArray(16) = "Aricept ®"
        DictionaryArray(17) = "Ativan ®"
        DictionaryArray(18) = "Augmentin ®"
        DictionaryArray(19) = "Avalide ®"
        DictionaryArray(20) = "Avandia ®"
        DictionaryArray(21) = "Avapro ®"
        DictionaryArray(22) = "Aviane ®"
        DictionaryArray(23) = "Bactrim ®"
        DictionaryArray(24) = "Benicar ®"
        DictionaryArray(25) = "Benicar HCT ®"
        DictionaryArray(26) = "Buspar ®"
        DictionaryArray(27) = "Cardizem ® CD"
        DictionaryArray(28) = "Cardura ®"
        DictionaryArray(29) = "Cartia ® XT"
        DictionaryArray(30) = "Cataflam ®"
        DictionaryArray(31) = "Catapres ®"
        DictionaryArray(32) = "Celebrex ®"
        DictionaryArray(33) = "Celexa ®"
        DictionaryArray(34) = "Cialis ®"
        DictionaryArray(35) = "Cipro ®"
        DictionaryArray(36) = "Clarinex ®"
        DictionaryArray(37) = "Cleocin ®"
        DictionaryArray(38) = "Combivent ®"
        DictionaryArray(39) = "Concerta ®"
        DictionaryArray(40) = "Coreg ®"
        DictionaryArray(41) = "Coumadin ®"
        DictionaryArray(42) = "Cozaar ®"
        DictionaryArray(43) = "Crestor ®"
        DictionaryArray(44) = "Cymbalta ®"
        DictionaryArray(45) = "Darvocet-N ®"
        DictionaryArray(46) = "Deltasone ®"
        DictionaryArray(47) = "Depakote ®"
        DictionaryArray(48) = "Desyrel ®"
        DictionaryArray(49) = "Detrol ® LA"
        DictionaryArray(50) = "Diflucan ®"
        DictionaryArray(51) = "Digitek ®"
        DictionaryArray(52) = "Dilantin ®"
        DictionaryArray(53) = "Diovan ®"
        DictionaryArray(54) = "Diovan HCT ® "
        DictionaryArray(55) = "Effexor ® XR"
        DictionaryArray(56) = "Elavil ®"
        DictionaryArray(57) = "Endocet ® "
        DictionaryArray(58) = "Esidrix ®"
        DictionaryArray(59) = "Estrace ®"
        DictionaryArray(60) = "Evista ®"
        DictionaryArray(61) = "Fioricet ®"
        DictionaryArray(62) = "Flagyl ®"
        DictionaryArray(63) = "Flexeril ®"
        DictionaryArray(64) = "Flomax ®"
        DictionaryArray(65) = "Flonase ®"
        DictionaryArray(66) = "Folvite ®"
        DictionaryArray(67) = "Fosamax ®"
        DictionaryArray(68) = "Glucophage ®"
        DictionaryArray(69) = "Glucophage ® XR"
        DictionaryArray(70) = "Glucotrol ®"
        DictionaryArray(71) = "Glucotrol ® XL"
        DictionaryArray(72) = "Glucovance ® "
        DictionaryArray(73) = "GlycoLax ®"
        DictionaryArray(74) = "Humalog ®"
        DictionaryArray(75) = "Hytrin ®"
        DictionaryArray(76) = "Hyzaar ®"
        DictionaryArray(77) = "Imitrex ®"
        DictionaryArray(78) = "Inderal ®"
        DictionaryArray(79) = "Ionamin ®"
        DictionaryArray(80) = "Isoptin ® SR"
        DictionaryArray(81) = "Isordil ®"
        DictionaryArray(82) = "Keflex ®"
        DictionaryArray(83) = "Klonopin ®"
        DictionaryArray(84) = "Klor-Con ®"
        DictionaryArray(85) = "K-Tab ®"
        DictionaryArray(86) = "Lamictal ®"
        DictionaryArray(87) = "Lanoxin ®"
        DictionaryArray(88) = "Lantus ®"
        DictionaryArray(89) = "Lasix ®"
        DictionaryArray(90) = "Levaquin ®"
        DictionaryArray(91) = "Levothroid ®"
        DictionaryArray(92) = "Levoxyl ®"
        DictionaryArray(93) = "Lexapro ®"
        DictionaryArray(94) = "Lipitor ®"
        DictionaryArray(95) = "Lodine ®"
        DictionaryArray(96) = "Lopid ®"
        DictionaryArray(97) = "Lopressor ®"
        DictionaryArray(98) = "Lotensin ®"
        DictionaryArray(99) = "Lotrel ®"
        DictionaryArray(100) = "Lotrisone ®"
        DictionaryArray(101) = "Macrodantin ®"
        DictionaryArray(102) = "Maxzide ® "
        DictionaryArray(103) = "Medrol ®"
        DictionaryArray(104) = "Mevacor ® "
        DictionaryArray(105) = "Micronase ®"
        DictionaryArray(106) = "Minocin ®"
        DictionaryArray(107) = "Mobic ®"
        DictionaryArray(108) = "Monodox ®"
        DictionaryArray(109) = "Naprosyn ®"
        DictionaryArray(110) = "Nasacort ®"
        DictionaryArray(111) = "Nasacort ® AQ"
        DictionaryArray(112) = "Nasonex ®"
        DictionaryArray(113) = "Neurontin ®"
        DictionaryArray(114) = "Nexium ® "
        DictionaryArray(115) = "Niaspan ®"
        DictionaryArray(116) = "Nitroquick ®"
        DictionaryArray(117) = "Norvasc ®"
        DictionaryArray(118) = "Omnicef ®"
        DictionaryArray(119) = "Ortho Evra ®"
        DictionaryArray(120) = "Ortho Tri-Cyclen ®"
        DictionaryArray(121) = "Ortho Tri-Cyclen ® LO"
        DictionaryArray(122) = "OxyContin ®"
        DictionaryArray(123) = "Oxyir ®"
        DictionaryArray(124) = "Pamelor ®"
        DictionaryArray(125) = "Patanol ®"
        DictionaryArray(126) = "Paxil ®"
        DictionaryArray(127) = "Paxil CR ®"
        DictionaryArray(128) = "Pen Vee K ®"
        DictionaryArray(129) = "Pepcid ®"
        DictionaryArray(130) = "Percocet ® "
        DictionaryArray(131) = "Phenergan ®"
        DictionaryArray(132) = "Phenergan w. Codeine ®"
        DictionaryArray(133) = "Plavix ®"
        DictionaryArray(134) = "Pravachol ®"
        DictionaryArray(135) = "Premarin ®"
        DictionaryArray(136) = "Prevacid ®"
        DictionaryArray(137) = "Prilosec ®"
        DictionaryArray(138) = "Prinzide ®"
        DictionaryArray(139) = "Procardia ® XL"
        DictionaryArray(140) = "Protonix ®"
        DictionaryArray(141) = "Proventil ® nebulizer solution"
        DictionaryArray(142) = "Quinerva ™"
        DictionaryArray(143) = "Reglan ®"
        DictionaryArray(144) = "Relafen ®"
        DictionaryArray(145) = "Remeron ®"
        DictionaryArray(146) = "Restoril ®"
        DictionaryArray(147) = "Rhinocort Aqua ®"
        DictionaryArray(148) = "Risperdal ®"
        DictionaryArray(149) = "Sarafem ®"
        DictionaryArray(150) = "Seroquel ®"
        DictionaryArray(151) = "Singulair ®"
        DictionaryArray(152) = "Skelaxin ®"
        DictionaryArray(153) = "Soma ®"
        DictionaryArray(154) = "Strattera ®"
        DictionaryArray(155) = "Synthroid ®"
        DictionaryArray(156) = "Tenoretic ®"
        DictionaryArray(157) = "Tenormin ®"
        DictionaryArray(158) = "Tessalon ®"
        DictionaryArray(159) = "Topamax ®"
        DictionaryArray(160) = "Toprol-XL ®"
        DictionaryArray(161) = "Trexall ®"
        DictionaryArray(162) = "Tricor ®"
        DictionaryArray(163) = "TriNessa ®"
        DictionaryArray(164) = "Tri-Sprintec ™"
        DictionaryArray(165) = "Tussionex ®"
        DictionaryArray(166) = "Tylenol w. Codeine ®"
        DictionaryArray(167) = "Ultracet ®"
        DictionaryArray(168) = "Ultram ®"
        DictionaryArray(169) = "Valium ®"
        DictionaryArray(170) = "Valtrex ®"
        DictionaryArray(171) = "Vasotec ® "
        DictionaryArray(172) = "Ventolin ®"
        DictionaryArray(173) = "Viagra ®"
        DictionaryArray(174) = "Vicodin ®"
        DictionaryArray(175) = "Vistaril ®"
        DictionaryArray(176) = "Vytorin ®"
        DictionaryArray(177) = "Wellbutrin ® SR"
        DictionaryArray(178) = "Wellbutrin ® XL"
        DictionaryArray(179) = "Xalatan ®"
        DictionaryArray(180) = "Xanax ®"
        DictionaryArray(181) = "Yasmin ® 28"
        DictionaryArray(182) = "Zantac ®"
        DictionaryArray(183) = "Zestril ®"
        DictionaryArray(184) = "Zetia ®"
        DictionaryArray(185) = "Ziac ®"
        DictionaryArray(186) = "Zithromax ®"
        DictionaryArray(187) = "Zocor ®"
        DictionaryArray(188) = "Zoloft ®"
        DictionaryArray(189) = "Zovirax ®"
        DictionaryArray(190) = "Zyloprim ® "
        DictionaryArray(191) = "Zyprexa ®"
        DictionaryArray(192) = "Zyrtec ®"
        DictionaryArray(193) = "Zyrtec ® Syrup"

        ' Five independent draws from 0 to 193. The chance that all five differ is 193/194 ×
        ' 192/194 × 191/194 × 190/194, about 0.95, so roughly one question in twenty shows a
        ' repeated choice.
        CurrentQuestion.Answer1 = RandomGenericMeaning()
        CurrentQuestion.Answer2 = RandomGenericMeaning()
        CurrentQuestion.Answer3 = RandomGenericMeaning()
        CurrentQuestion.Answer4 = RandomGenericMeaning()
        CurrentQuestion.Answer5 = RandomGenericMeaning()
        ' Nothing in this method reads Mode, so its place among these steps is free. It only has
        ' to be set before the method returns, because the dispatching caller tests Mode again
        ' right after this call.
        CurrentQuestion.Mode = Generic

        ' Trace in this mode: the draws 41, 3, 160, 94 and 12 give the labels Coumadin ®, Actos ®,
        ' Toprol-XL ®, Lipitor ® and Amaryl ®. If Result is 3, Label6 reads Atorvastatin and
        ' Button4 is the scored answer.
        Label1.Text = DictionaryArray(CurrentQuestion.Answer1)
        Label2.Text = DictionaryArray(CurrentQuestion.Answer2)
        Label3.Text = DictionaryArray(CurrentQuestion.Answer3)
        Label4.Text = DictionaryArray(CurrentQuestion.Answer4)
        Label5.Text = DictionaryArray(CurrentQuestion.Answer5)
        ' ToolStripStatusLabel2 carries the prompt and ToolStripStatusLabel1 the score. Each
        ' RePrompt writes the prompt every time, but writes the score only when a is 0.
        ToolStripStatusLabel2.Text = "Which brand correlates to this generic?"

        ' This holds the same identity values as in every other method here. Each comparison below
        ' therefore tests Result against a plain 0, 1, 2, 3 or 4.
        Dim QuestionArray(4) As Integer
        QuestionArray(0) = 0
        QuestionArray(1) = 1
        QuestionArray(2) = 2
        QuestionArray(3) = 3
        QuestionArray(4) = 4
        ' Result selects which drawn generic is shown. The matching button position holds that
        ' generic's brand.
        CurrentQuestion.Result = RandomWord()


        If QuestionArray(0) = CurrentQuestion.Result Then

            Label6.Text = WordArray(CurrentQuestion.Answer1)

        End If

        If QuestionArray(1) = CurrentQuestion.Result Then

            Label6.Text = WordArray(CurrentQuestion.Answer2)

        End If

        If QuestionArray(2) = CurrentQuestion.Result Then

            Label6.Text = WordArray(CurrentQuestion.Answer3)

        End If

        If QuestionArray(3) = CurrentQuestion.Result Then

            Label6.Text = WordArray(CurrentQuestion.Answer4)

        End If

        If QuestionArray(4) = CurrentQuestion.Result Then

            ' After the five tests exactly one assignment has run, so Label6 never keeps the
            ' previous question's generic.
            Label6.Text = WordArray(CurrentQuestion.Answer5)

        End If

        ' Text is set above, so the AutoSize width used here belongs to this question. Long
        ' generic names such as the combinations give a wide label and a small Left value.
        Label6.Left = Me.Width / 2 - Label6.Width / 2
        ' Skipped while a score is running. For example, after "50% = 1 of 2" a Skip redraws the
        ' question but leaves that text until the next answer updates it.
        If a = 0 Then
            ToolStripStatusLabel1.Text = "0% = 0 of 0"
        End If

    End Function
    ''' <summary>
    ''' Drug class mode. The question is a brand, and the choices are class descriptions at the same
    ''' indexes. Many descriptions repeat, such as "hypotensive agent", so a choice can read exactly
    ''' like the correct one and still be scored wrong, because scoring goes by position, not text.
    ''' </summary>
    Private Function RePromptDrugClass()

        Dim WordArray(194) As String
        WordArray(0) = "Accupril ®"
        WordArray(1) = "Aciphex ®"
        WordArray(2) = "Actonel ®"
        WordArray(3) = "Actos ®"
        WordArray(4) = "Adderall ®"
        WordArray(5) = "Adderall ® XR"
        WordArray(6) = "Advair Diskus ®"
        WordArray(7) = "Advil ®"
        WordArray(8) = "Aldactone ®"
        WordArray(9) = "Allegra ®"
        WordArray(10) = "Allegra-D ® 12 Hour"
        WordArray(11) = "Altace ®"
        WordArray(12) = "Amaryl ®"
        WordArray(13) = "Ambien ®"
        WordArray(14) = "Amoxil ®"
        WordArray(15) = "Antivert ®"
        WordArray(16) = "Aricept ®"
        WordArray(17) = "Ativan ®"
        WordArray(18) = "Augmentin ®"
        WordArray(19) = "Avalide ®"
        WordArray(20) = "Avandia ®"
        WordArray(21) = "Avapro ®"
        WordArray(22) = "Aviane ®"
        WordArray(23) = "Bactrim ®"
        WordArray(24) = "Benicar ®"
        WordArray(25) = "Benicar HCT ®"
        WordArray(26) = "Buspar ®"
        WordArray(27) = "Cardizem ® CD"
        WordArray(28) = "Cardura ®"
        WordArray(29) = "Cartia ® XT"
        WordArray(30) = "Cataflam ®"
        WordArray(31) = "Catapres ®"
        WordArray(32) = "Celebrex ®"
        WordArray(33) = "Celexa ®"
        WordArray(34) = "Cialis ®"
        WordArray(35) = "Cipro ®"
        WordArray(36) = "Clarinex ®"
        WordArray(37) = "Cleocin ®"
        WordArray(38) = "Combivent ®"
        WordArray(39) = "Concerta ®"
        WordArray(40) = "Coreg ®"
        WordArray(41) = "Coumadin ®"
        WordArray(42) = "Cozaar ®"
        WordArray(43) = "Crestor ®"
        WordArray(44) = "Cymbalta ®"
        WordArray(45) = "Darvocet-N ®"
        WordArray(46) = "Deltasone ®"
        WordArray(47) = "Depakote ®"
        WordArray(48) = "Desyrel ®"
        WordArray(49) = "Detrol ® LA"
        WordArray(50) = "Diflucan ®"
        WordArray(51) = "Digitek ®"
        WordArray(52) = "Dilantin ®"
        WordArray(53) = "Diovan ®"
        WordArray(54) = "Diovan HCT ® "
        WordArray(55) = "Effexor ® XR"
        WordArray(56) = "Elavil ®"
        WordArray(57) = "Endocet ® "
        WordArray(58) = "Esidrix ®"
        WordArray(59) = "Estrace ®"
        WordArray(60) = "Evista ®"
        WordArray(61) = "Fioricet ®"
        WordArray(62) = "Flagyl ®"
        WordArray(63) = "Flexeril ®"
        WordArray(64) = "Flomax ®"
        WordArray(65) = "Flonase ®"
        WordArray(66) = "Folvite ®"
        WordArray(67) = "Fosamax ®"
        WordArray(68) = "Glucophage ®"
        WordArray(69) = "Glucophage ® XR"
        WordArray(70) = "Glucotrol ®"
        WordArray(71) = "Glucotrol ® XL"
        WordArray(72) = "Glucovance ® "
        WordArray(73) = "GlycoLax ®"
        WordArray(74) = "Humalog ®"
        WordArray(75) = "Hytrin ®"
        WordArray(76) = "Hyzaar ®"
        WordArray(77) = "Imitrex ®"
        WordArray(78) = "Inderal ®"
        WordArray(79) = "Ionamin ®"
        WordArray(80) = "Isoptin ® SR"
        WordArray(81) = "Isordil ®"
        WordArray(82) = "Keflex ®"
        WordArray(83) = "Klonopin ®"
        WordArray(84) = "Klor-Con ®"
        WordArray(85) = "K-Tab ®"
        WordArray(86) = "Lamictal ®"
        WordArray(87) = "Lanoxin ®"
        WordArray(88) = "Lantus ®"
        WordArray(89) = "Lasix ®"
        WordArray(90) = "Levaquin ®"
        WordArray(91) = "Levothroid ®"
        WordArray(92) = "Levoxyl ®"
        WordArray(93) = "Lexapro ®"
        WordArray(94) = "Lipitor ®"
        WordArray(95) = "Lodine ®"
        WordArray(96) = "Lopid ®"
        WordArray(97) = "Lopressor ®"
        WordArray(98) = "Lotensin ®"
        WordArray(99) = "Lotrel ®"
        WordArray(100) = "Lotrisone ®"
        WordArray(101) = "Macrodantin ®"
        WordArray(102) = "Maxzide ® "
        WordArray(103) = "Medrol ®"
        WordArray(104) = "Mevacor ® "
        WordArray(105) = "Micronase ®"
        WordArray(106) = "Minocin ®"
        WordArray(107) = "Mobic ®"
        WordArray(108) = "Monodox ®"
        WordArray(109) = "Naprosyn ®"
        WordArray(110) = "Nasacort ®"
        WordArray(111) = "Nasacort ® AQ"
        WordArray(112) = "Nasonex ®"
        WordArray(113) = "Neurontin ®"
        WordArray(114) = "Nexium ® "
        WordArray(115) = "Niaspan ®"
        WordArray(116) = "Nitroquick ®"
        WordArray(117) = "Norvasc ®"
        WordArray(118) = "Omnicef ®"
        WordArray(119) = "Ortho Evra ®"
        WordArray(120) = "Ortho Tri-Cyclen ®"
        WordArray(121) = "Ortho Tri-Cyclen ® LO"
        WordArray(122) = "OxyContin ®"
        WordArray(123) = "Oxyir ®"
        WordArray(124) = "Pamelor ®"
        WordArray(125) = "Patanol ®"
        WordArray(126) = "Paxil ®"
        WordArray(127) = "Paxil CR ®"
        WordArray(128) = "Pen Vee K ®"
        WordArray(129) = "Pepcid ®"
        WordArray(130) = "Percocet ® "
        WordArray(131) = "Phenergan ®"
        WordArray(132) = "Phenergan w. Codeine ®"
        WordArray(133) = "Plavix ®"
        WordArray(134) = "Pravachol ®"
        WordArray(135) = "Premarin ®"
        WordArray(136) = "Prevacid ®"
        WordArray(137) = "Prilosec ®"
        WordArray(138) = "Prinzide ®"
        WordArray(139) = "Procardia ® XL"
        WordArray(140) = "Protonix ®"
        WordArray(141) = "Proventil ® nebulizer solution"
        WordArray(142) = "Quinerva ™"
        WordArray(143) = "Reglan ®"
        WordArray(144) = "Relafen ®"
        WordArray(145) = "Remeron ®"
        WordArray(146) = "Restoril ®"
        WordArray(147) = "Rhinocort Aqua ®"
        WordArray(148) = "Risperdal ®"
        WordArray(149) = "Sarafem ®"
        WordArray(150) = "Seroquel ®"
        WordArray(151) = "Singulair ®"
        WordArray(152) = "Skelaxin ®"
        WordArray(153) = "Soma ®"
        WordArray(154) = "Strattera ®"
        WordArray(155) = "Synthroid ®"
        WordArray(156) = "Tenoretic ®"
        WordArray(157) = "Tenormin ®"
        WordArray(158) = "Tessalon ®"
        WordArray(159) = "Topamax ®"
        WordArray(160) = "Toprol-XL ®"
        WordArray(161) = "Trexall ®"
        WordArray(162) = "Tricor ®"
        WordArray(163) = "TriNessa ®"
        WordArray(164) = "Tri-Sprintec ™"
        WordArray(165) = "Tussionex ®"
        WordArray(166) = "Tylenol w. Codeine ®"
        WordArray(167) = "Ultracet ®"
        WordArray(168) = "Ultram ®"
        WordArray(169) = "Valium ®"
        WordArray(170) = "Valtrex ®"
        WordArray(171) = "Vasotec ® "
        WordArray(172) = "Ventolin ®"
        WordArray(173) = "Viagra ®"
        WordArray(174) = "Vicodin ®"
        WordArray(175) = "Vistaril ®"
        WordArray(176) = "Vytorin ®"
        WordArray(177) = "Wellbutrin ® SR"
        WordArray(178) = "Wellbutrin ® XL"
        WordArray(179) = "Xalatan ®"
        WordArray(180) = "Xanax ®"
        WordArray(181) = "Yasmin ® 28"
        WordArray(182) = "Zantac ®"
        WordArray(183) = "Zestril ®"
        WordArray(184) = "Zetia ®"
        WordArray(185) = "Ziac ®"
        WordArray(186) = "Zithromax ®"
        WordArray(187) = "Zocor ®"
        WordArray(188) = "Zoloft ®"
        WordArray(189) = "Zovirax ®"
        WordArray(190) = "Zyloprim ® "
        WordArray(191) = "Zyprexa ®"
        WordArray(192) = "Zyrtec ®"
        WordArray(193) = "Zyrtec ® Syrup"

        ' Entry i must describe brand i in WordArray above. Index 194 is declared but left empty
        ' and is never drawn, because RandomDrugClassMeaning stops at 193.
        Dim DictionaryArray(194) As String
        ' Answer side for this mode. Class texts fill the choice labels, so the Correct dialog
        ' reads brand = class.
        DictionaryArray(0) = "hypotensive agent"
        DictionaryArray(1) = "gastrointestinal"
        DictionaryArray(2) = "endocrine agent; metabolic agent"
        DictionaryArray(3) = "antidiabetic agent"
        DictionaryArray(4) = "stimulant: respiratory; cerebral"
        DictionaryArray(5) = "ADHD/anti-narcolepsy/anti-obesity/anorexiant"
        DictionaryArray(6) = "sympathomimetic (adrenergic) agent; anti-inflammatory agent"
        DictionaryArray(7) = "nonsteroidal anti-inflammatory agent"
        DictionaryArray(8) = "potassium sparing diuretic"
        DictionaryArray(9) = "antihistamine"
        DictionaryArray(10) = "antihistamine + decongestant"
        ' "hypotensive agent" is the most repeated class text, at 0, 11, 25, 28, 31, 42, 53, 54,
        ' 75, 76, 98, 99, 138, 156, 160, 183 and 185 (17 of 194 entries). When it is the
        ' question's class, the chance that at least one of the other four draws shows it too is 1
        ' − (177/194)^4, about 31%.
        DictionaryArray(11) = "hypotensive agent"
        DictionaryArray(12) = "antidiabetic agent"
        DictionaryArray(13) = "sedative; hypnotic"
        DictionaryArray(14) = "antibiotic: penicillin"
        DictionaryArray(15) = "antiemetic"
        DictionaryArray(16) = "treatment of alzeimer's disease"
        DictionaryArray(17) = "benzodiazepine"
        DictionaryArray(18) = "antibiotic: penicillin"
        DictionaryArray(19) = "antihypertensive"
        DictionaryArray(20) = "treatment of type II diabetes"
        DictionaryArray(21) = "antihypertensive"
        DictionaryArray(22) = "oral contraceptive"
        DictionaryArray(23) = "anti-infective"
        ' The capital A makes this string differ from "hypotensive agent" elsewhere. Scoring never
        ' compares text, so the case only changes how the label looks.
        DictionaryArray(24) = "hypotensive Agent"
        DictionaryArray(25) = "hypotensive agent"
        DictionaryArray(26) = "anxiolytic - sedative and hypnotic"
        DictionaryArray(27) = "cardiac"
        DictionaryArray(28) = "hypotensive agent"
        DictionaryArray(29) = "cardiac"
        DictionaryArray(30) = "nonsteroidal anti-inflammatory agent"
        DictionaryArray(31) = "hypotensive agent"
        DictionaryArray(32) = "nonsteroidal anti-inflammatory agent (cox–2 inhibitor)"
        DictionaryArray(33) = "antidepressant"
        DictionaryArray(34) = "treatment of erectile dysfunction"
        DictionaryArray(35) = "quinolone antibiotic"
        DictionaryArray(36) = "antihistamine"
        ' This entry and "antifungal  " at 100 end with two spaces. The spaces stay in the label
        ' text. They make no difference to scoring, which goes by position.
        DictionaryArray(37) = "antibiotic  "
        DictionaryArray(38) = "bronchodilator"
        DictionaryArray(39) = "respiratory and cerebral stimulant"
        DictionaryArray(40) = "cardiac"
        DictionaryArray(41) = "anticoagulant"
        DictionaryArray(42) = "hypotensive agent"
        DictionaryArray(43) = "antilipemic agent"
        DictionaryArray(44) = "antidepressant"
        DictionaryArray(45) = "opiate agonist"
        DictionaryArray(46) = "adrenal"
        DictionaryArray(47) = "anticonvulsant"
        DictionaryArray(48) = "antidepressant"
        DictionaryArray(49) = "urinary antispasmodic"
        DictionaryArray(50) = "antifungal antibiotic"
        DictionaryArray(51) = "cardiac"
        DictionaryArray(52) = "hydantoin"
        DictionaryArray(53) = "hypotensive agent"
        DictionaryArray(54) = "hypotensive agent"
        DictionaryArray(55) = "antidepressant"
        DictionaryArray(56) = "antidepressant"
        DictionaryArray(57) = "opiate agonist"
        DictionaryArray(58) = "diuretic"
        DictionaryArray(59) = "estrogen"
        DictionaryArray(60) = "prevention of postmenopausal osteoporosis"
        DictionaryArray(61) = "analgesic; antipyretic"
        DictionaryArray(62) = "anti-infective"
        DictionaryArray(63) = "skeletal muscle relaxant"
        DictionaryArray(64) = "treatment of benign prostatic hyperplasia (BPH)"
        DictionaryArray(65) = "anti-inflammatory agent"
        DictionaryArray(66) = "vitamin-B complex"
        DictionaryArray(67) = "osteoporosis"
        DictionaryArray(68) = "antidiabetic agent"
        DictionaryArray(69) = "antidiabetic agent"
        DictionaryArray(70) = "sulfonylurea"
        DictionaryArray(71) = "sulfonylurea"
        DictionaryArray(72) = "antidiabetic agent"
        DictionaryArray(73) = "bowel evacuant"
        DictionaryArray(74) = "insulin"
        DictionaryArray(75) = "hypotensive agent"
        DictionaryArray(76) = "hypotensive agent"
        DictionaryArray(77) = "therapeutic agent (migraine)"
        DictionaryArray(78) = "cardiac"
        DictionaryArray(79) = "appetite suppressant"
        DictionaryArray(80) = "cardiac"
        DictionaryArray(81) = "vasodilating agent"
        DictionaryArray(82) = "antibiotic: cephalosporin"
        DictionaryArray(83) = "benzodiazepine"
        DictionaryArray(84) = "potassium replacement"
        DictionaryArray(85) = "potassium replacement"
        DictionaryArray(86) = "anticonvulsant"
        DictionaryArray(87) = "cardiac"
        DictionaryArray(88) = "insulin"
        DictionaryArray(89) = "diuretic"
        DictionaryArray(90) = "quinolone antibiotic"
        DictionaryArray(91) = "thyroid agent"
        DictionaryArray(92) = "thyroid agent"
        DictionaryArray(93) = "antidepressant"
        DictionaryArray(94) = "antilipemic agent"
        DictionaryArray(95) = "nonsteroidal anti-inflammatory agent"
        DictionaryArray(96) = "lipotropic agent"
        DictionaryArray(97) = "cardiac"
        DictionaryArray(98) = "hypotensive agent"
        DictionaryArray(99) = "hypotensive agent"
        DictionaryArray(100) = "antifungal  "
        DictionaryArray(101) = "urinary anti-infective"
        DictionaryArray(102) = "diuretic"
        DictionaryArray(103) = "adrenal"
        DictionaryArray(104) = "antilipemic agent"
        DictionaryArray(105) = "sulfonylurea"
        DictionaryArray(106) = "antibiotic - tetracycline"
        DictionaryArray(107) = "nonsteroidal anti-inflammatory agent"
        DictionaryArray(108) = "antibiotic - tetracycline"
        DictionaryArray(109) = "nonsteroidal anti-inflammatory agent"
        DictionaryArray(110) = "anti-inflammatory agent"
        DictionaryArray(111) = "anti-inflammatory agent"
        DictionaryArray(112) = "anti-inflammatory agent"
        DictionaryArray(113) = "anticonvulsant"
        DictionaryArray(114) = "gastrointestinal"
        DictionaryArray(115) = "antilipemic agent"
        DictionaryArray(116) = "vasodilating agent"
        DictionaryArray(117) = "cardiac"
        DictionaryArray(118) = "antibiotic: cephalosporin"
        DictionaryArray(119) = "estrogen; progestin"
        DictionaryArray(120) = "contraceptive"
        DictionaryArray(121) = "contraceptive"
        DictionaryArray(122) = "opiate agonist"
        DictionaryArray(123) = "opiate agonist"
        DictionaryArray(124) = "antidepressant"
        DictionaryArray(125) = "treatment of allergic conjunctivitis"
        DictionaryArray(126) = "antidepressant"
        DictionaryArray(127) = "antidepressant"
        DictionaryArray(128) = "antibiotic: penicillin"
        DictionaryArray(129) = "gastrointestinal"
        DictionaryArray(130) = "opiate agonist"
        DictionaryArray(131) = "antihistamine"
        DictionaryArray(132) = "antitussive"
        DictionaryArray(133) = "reduction of atherosclerotic events"
        DictionaryArray(134) = "antilipemic agent"
        DictionaryArray(135) = "estrogen"
        DictionaryArray(136) = "gastrointestinal"
        DictionaryArray(137) = "gastrointestinal"
        DictionaryArray(138) = "hypotensive agent"
        DictionaryArray(139) = "cardiac"
        DictionaryArray(140) = "proton pump inhibitor"
        ' Differs from entry 172 only by the trailing space. The two can therefore appear side by
        ' side looking the same, and only the one at Result's position scores.
        DictionaryArray(141) = "sympathomimetic (adrenergic) agent "
        DictionaryArray(142) = "antimalarial agent"
        DictionaryArray(143) = "gastrointestinal"
        DictionaryArray(144) = "nonsteroidal anti-inflammatory agent"
        DictionaryArray(145) = "antidepressant"
        DictionaryArray(146) = "benzodiazepine"
        DictionaryArray(147) = "anti-inflammatory agent"
        DictionaryArray(148) = "tranquilizer"
        DictionaryArray(149) = "treatment of PMS"
        DictionaryArray(150) = "antipsychotic"
        DictionaryArray(151) = "prophylaxis; treatment of chronic pediatric asthma"
        DictionaryArray(152) = "skeletal muscle relaxant"
        DictionaryArray(153) = "skeletal muscle relaxant"
        DictionaryArray(154) = "treatment of ADHD"
        DictionaryArray(155) = "thyroid agent"
        DictionaryArray(156) = "hypotensive agent"
        DictionaryArray(157) = "cardiac"
        DictionaryArray(158) = "antitussive"
        DictionaryArray(159) = "anticonvulsant"
        DictionaryArray(160) = "hypotensive agent"
        DictionaryArray(161) = "antineoplastic agent"
        DictionaryArray(162) = "antilipemic agent"
        DictionaryArray(163) = "contraceptive"
        DictionaryArray(164) = "contraceptive"
        DictionaryArray(165) = "antitussive-expects & mucyolotic agent"
        DictionaryArray(166) = "opiate agonist"
        DictionaryArray(167) = "opiate agonist"
        DictionaryArray(168) = "opiate agonist"
        DictionaryArray(169) = "benzodiazepine"
        DictionaryArray(170) = "antiviral"
        DictionaryArray(171) = "cardiac"
        DictionaryArray(172) = "sympathomimetic (adrenergic) agent"
        DictionaryArray(173) = "treatment of erectile dysfunction"
        DictionaryArray(174) = "opiate agonist"
        DictionaryArray(175) = "anxiolytic - sedative and hypnotic"
        DictionaryArray(176) = "antilipemic agent"
        DictionaryArray(177) = "antidepressant"
        DictionaryArray(178) = "antidepressant"
        DictionaryArray(179) = "glaucoma therapy"
        DictionaryArray(180) = "benzodiazepine"
        DictionaryArray(181) = "contraceptive"
        DictionaryArray(182) = "gastrointestinal"
        DictionaryArray(183) = "hypotensive agent"
        DictionaryArray(184) = "antilipemic agent"
        DictionaryArray(185) = "hypotensive agent"
        DictionaryArray(186) = "antibiotic: erythromycin"
        DictionaryArray(187) = "antilipemic agent"
        DictionaryArray(188) = "antidepressant"
        DictionaryArray(189) = "antiviral"
        DictionaryArray(190) = "anti-hyperuricemic"
        ' Differs from "antipsychotic" at 150 only by a trailing space, so Zyprexa ® and Seroquel
        ' ® questions show choice labels that read alike.
        DictionaryArray(191) = "antipsychotic "
        DictionaryArray(192) = "antihistamine"
        DictionaryArray(193) = "antihistamine"

        CurrentQuestion.Answer1 = RandomDrugClassMeaning()
        CurrentQuestion.Answer2 = RandomDrugClassMeaning()
        CurrentQuestion.Answer3 = RandomDrugClassMeaning()
        CurrentQuestion.Answer4 = RandomDrugClassMeaning()
        CurrentQuestion.Answer5 = RandomDrugClassMeaning()
        ' Mode must be DrugClass, so the answer handlers, Skip and New redraw from these class
        ' tables.
        CurrentQuestion.Mode = DrugClass

        ' Trace: draws 24, 0, 11, 45 and 88 give "hypotensive Agent", "hypotensive agent",
        ' "hypotensive agent", "opiate agonist" and "insulin". With Result 1, Label6 reads
        ' Accupril ® and only Button2 scores, although Button3's label has identical text.
        Label1.Text = DictionaryArray(CurrentQuestion.Answer1)
        Label2.Text = DictionaryArray(CurrentQuestion.Answer2)
        Label3.Text = DictionaryArray(CurrentQuestion.Answer3)
        Label4.Text = DictionaryArray(CurrentQuestion.Answer4)
        Label5.Text = DictionaryArray(CurrentQuestion.Answer5)
        ' The class and treatment modes ask about the same brand list. This prompt is the only
        ' on-screen text that tells the two modes apart.
        ToolStripStatusLabel2.Text = "Which class correlates to this drug?"

        Dim QuestionArray(4) As Integer
        QuestionArray(0) = 0
        QuestionArray(1) = 1
        QuestionArray(2) = 2
        QuestionArray(3) = 3
        QuestionArray(4) = 4
        ' RandomWord is shared by all six modes. Only the number of choice positions, five, ties
        ' it to this form.
        CurrentQuestion.Result = RandomWord()


        If QuestionArray(0) = CurrentQuestion.Result Then

            Label6.Text = WordArray(CurrentQuestion.Answer1)

        End If

        If QuestionArray(1) = CurrentQuestion.Result Then

            Label6.Text = WordArray(CurrentQuestion.Answer2)

        End If

        If QuestionArray(2) = CurrentQuestion.Result Then

            Label6.Text = WordArray(CurrentQuestion.Answer3)

        End If

        If QuestionArray(3) = CurrentQuestion.Result Then

            Label6.Text = WordArray(CurrentQuestion.Answer4)

        End If

        If QuestionArray(4) = CurrentQuestion.Result Then

            Label6.Text = WordArray(CurrentQuestion.Answer5)

        End If

        ' Runs after the five Label6 branches and before the status check, so the status text
        ' never affects where Label6 lands.
        Label6.Left = Me.Width / 2 - Label6.Width / 2
        ' a is 0 before the first scored answer after startup, after New, or after a mode switch
        ' has cleared it. Only in those states is the score text rewritten here.
        If a = 0 Then
            ToolStripStatusLabel1.Text = "0% = 0 of 0"
        End If
    End Function
    ''' <summary>
    ''' Treatment mode. The question is a brand, and the choices are treatment texts at the same
    ''' indexes. As with classes, repeated texts such as "high blood pressure" mean a choice can
    ''' match the correct wording and still be scored wrong.
    ''' </summary>
    Private Function RePromptTreatment()

        Dim WordArray(194) As String
        WordArray(0) = "Accupril ®"
        WordArray(1) = "Aciphex ®"
        WordArray(2) = "Actonel ®"
        WordArray(3) = "Actos ®"
        WordArray(4) = "Adderall ®"
        WordArray(5) = "Adderall ® XR"
        WordArray(6) = "Advair Diskus ®"
        WordArray(7) = "Advil ®"
        WordArray(8) = "Aldactone ®"
        WordArray(9) = "Allegra ®"
        WordArray(10) = "Allegra-D ® 12 Hour"
        WordArray(11) = "Altace ®"
        WordArray(12) = "Amaryl ®"
        WordArray(13) = "Ambien ®"
        WordArray(14) = "Amoxil ®"
        WordArray(15) = "Antivert ®"
        WordArray(16) = "Aricept ®"
        WordArray(17) = "Ativan ®"
        WordArray(18) = "Augmentin ®"
        WordArray(19) = "Avalide ®"
        WordArray(20) = "Avandia ®"
        WordArray(21) = "Avapro ®"
        WordArray(22) = "Aviane ®"
        WordArray(23) = "Bactrim ®"
        WordArray(24) = "Benicar ®"
        WordArray(25) = "Benicar HCT ®"
        WordArray(26) = "Buspar ®"
        WordArray(27) = "Cardizem ® CD"
        WordArray(28) = "Cardura ®"
        WordArray(29) = "Cartia ® XT"
        WordArray(30) = "Cataflam ®"
        WordArray(31) = "Catapres ®"
        WordArray(32) = "Celebrex ®"
        WordArray(33) = "Celexa ®"
        WordArray(34) = "Cialis ®"
        WordArray(35) = "Cipro ®"
        WordArray(36) = "Clarinex ®"
        WordArray(37) = "Cleocin ®"
        WordArray(38) = "Combivent ®"
        WordArray(39) = "Concerta ®"
        WordArray(40) = "Coreg ®"
        WordArray(41) = "Coumadin ®"
        WordArray(42) = "Cozaar ®"
        WordArray(43) = "Crestor ®"
        WordArray(44) = "Cymbalta ®"
        WordArray(45) = "Darvocet-N ®"
        WordArray(46) = "Deltasone ®"
        WordArray(47) = "Depakote ®"
        WordArray(48) = "Desyrel ®"
        WordArray(49) = "Detrol ® LA"
        WordArray(50) = "Diflucan ®"
        WordArray(51) = "Digitek ®"
        WordArray(52) = "Dilantin ®"
        WordArray(53) = "Diovan ®"
        WordArray(54) = "Diovan HCT ® "
        WordArray(55) = "Effexor ® XR"
        WordArray(56) = "Elavil ®"
        WordArray(57) = "Endocet ® "
        WordArray(58) = "Esidrix ®"
        WordArray(59) = "Estrace ®"
        WordArray(60) = "Evista ®"
        WordArray(61) = "Fioricet ®"
        WordArray(62) = "Flagyl ®"
        WordArray(63) = "Flexeril ®"
        WordArray(64) = "Flomax ®"
        WordArray(65) = "Flonase ®"
        WordArray(66) = "Folvite ®"
        WordArray(67) = "Fosamax ®"
        WordArray(68) = "Glucophage ®"
        WordArray(69) = "Glucophage ® XR"
        WordArray(70) = "Glucotrol ®"
        WordArray(71) = "Glucotrol ® XL"
        WordArray(72) = "Glucovance ® "
        WordArray(73) = "GlycoLax ®"
        WordArray(74) = "Humalog ®"
        WordArray(75) = "Hytrin ®"
        WordArray(76) = "Hyzaar ®"
        WordArray(77) = "Imitrex ®"
        WordArray(78) = "Inderal ®"
        WordArray(79) = "Ionamin ®"
        WordArray(80) = "Isoptin ® SR"
        WordArray(81) = "Isordil ®"
        WordArray(82) = "Keflex ®"
        WordArray(83) = "Klonopin ®"
        WordArray(84) = "Klor-Con ®"
        WordArray(85) = "K-Tab ®"
        WordArray(86) = "Lamictal ®"
        WordArray(87) = "Lanoxin ®"
        WordArray(88) = "Lantus ®"
        WordArray(89) = "Lasix ®"
        WordArray(90) = "Levaquin ®"
        WordArray(91) = "Levothroid ®"
        WordArray(92) = "Levoxyl ®"
        WordArray(93) = "Lexapro ®"
        WordArray(94) = "Lipitor ®"
        WordArray(95) = "Lodine ®"
        WordArray(96) = "Lopid ®"
        WordArray(97) = "Lopressor ®"
        WordArray(98) = "Lotensin ®"
        WordArray(99) = "Lotrel ®"
        WordArray(100) = "Lotrisone ®"
        WordArray(101) = "Macrodantin ®"
        WordArray(102) = "Maxzide ® "
        WordArray(103) = "Medrol ®"
        WordArray(104) = "Mevacor ® "
        WordArray(105) = "Micronase ®"
        WordArray(106) = "Minocin ®"
        WordArray(107) = "Mobic ®"
        WordArray(108) = "Monodox ®"
        WordArray(109) = "Naprosyn ®"
        WordArray(110) = "Nasacort ®"
        WordArray(111) = "Nasacort ® AQ"
        WordArray(112) = "Nasonex ®"
        WordArray(113) = "Neurontin ®"
        WordArray(114) = "Nexium ® "
        WordArray(115) = "Niaspan ®"
        WordArray(116) = "Nitroquick ®"
        WordArray(117) = "Norvasc ®"
        WordArray(118) = "Omnicef ®"
        WordArray(119) = "Ortho Evra ®"
        WordArray(120) = "Ortho Tri-Cyclen ®"
        WordArray(121) = "Ortho Tri-Cyclen ® LO"
        WordArray(122) = "OxyContin ®"
        WordArray(123) = "Oxyir ®"
        WordArray(124) = "Pamelor ®"
        WordArray(125) = "Patanol ®"
        WordArray(126) = "Paxil ®"
        WordArray(127) = "Paxil CR ®"
        WordArray(128) = "Pen Vee K ®"
        WordArray(129) = "Pepcid ®"
        WordArray(130) = "Percocet ® "
        WordArray(131) = "Phenergan ®"
        WordArray(132) = "Phenergan w. Codeine ®"
        WordArray(133) = "Plavix ®"
        WordArray(134) = "Pravachol ®"
        WordArray(135) = "Premarin ®"
        WordArray(136) = "Prevacid ®"
        WordArray(137) = "Prilosec ®"
        WordArray(138) = "Prinzide ®"
        WordArray(139) = "Procardia ® XL"
        WordArray(140) = "Protonix ®"
        WordArray(141) = "Proventil ® nebulizer solution"
        WordArray(142) = "Quinerva ™"
        WordArray(143) = "Reglan ®"
        WordArray(144) = "Relafen ®"
        WordArray(145) = "Remeron ®"
        WordArray(146) = "Restoril ®"
        WordArray(147) = "Rhinocort Aqua ®"
        WordArray(148) = "Risperdal ®"
        WordArray(149) = "Sarafem ®"
        WordArray(150) = "Seroquel ®"
        WordArray(151) = "Singulair ®"
        WordArray(152) = "Skelaxin ®"
        WordArray(153) = "Soma ®"
        WordArray(154) = "Strattera ®"
        WordArray(155) = "Synthroid ®"
        WordArray(156) = "Tenoretic ®"
        WordArray(157) = "Tenormin ®"
        WordArray(158) = "Tessalon ®"
        WordArray(159) = "Topamax ®"
        WordArray(160) = "Toprol-XL ®"
        WordArray(161) = "Trexall ®"
        WordArray(162) = "Tricor ®"
        WordArray(163) = "TriNessa ®"
        WordArray(164) = "Tri-Sprintec ™"
        WordArray(165) = "Tussionex ®"
        WordArray(166) = "Tylenol w. Codeine ®"
        WordArray(167) = "Ultracet ®"
        WordArray(168) = "Ultram ®"
        WordArray(169) = "Valium ®"
        WordArray(170) = "Valtrex ®"
        WordArray(171) = "Vasotec ® "
        WordArray(172) = "Ventolin ®"
        WordArray(173) = "Viagra ®"
        WordArray(174) = "Vicodin ®"
        WordArray(175) = "Vistaril ®"
        WordArray(176) = "Vytorin ®"
        WordArray(177) = "Wellbutrin ® SR"
        WordArray(178) = "Wellbutrin ® XL"
        WordArray(179) = "Xalatan ®"
        WordArray(180) = "Xanax ®"
        WordArray(181) = "Yasmin ® 28"
        WordArray(182) = "Zantac ®"
        WordArray(183) = "Zestril ®"
        WordArray(184) = "Zetia ®"
        WordArray(185) = "Ziac ®"
        WordArray(186) = "Zithromax ®"
        WordArray(187) = "Zocor ®"
        WordArray(188) = "Zoloft ®"
        WordArray(189) = "Zovirax ®"
        WordArray(190) = "Zyloprim ® "
        WordArray(191) = "Zyprexa ®"
        WordArray(192) = "Zyrtec ®"
        WordArray(193) = "Zyrtec ® Syrup"

        ' Entry i must list the uses of brand i in WordArray above. Some texts are cut short with
        ' an ellipsis on purpose to keep the choice labels narrow.
        Dim DictionaryArray(194) As String
        ' Answer side: treatment texts fill the choice labels. Only Label6 is repositioned by this
        ' method, so Label1 to Label5 keep their designer positions however long these texts are.
        DictionaryArray(0) = "congestive heart failure"
        DictionaryArray(1) = "heartburn; acid reflux; GERD; ulcers"
        DictionaryArray(2) = "osteoporosis"
        DictionaryArray(3) = "type 2 diabetes mellitus"
        DictionaryArray(4) = "ADHD"
        DictionaryArray(5) = "ADHD; narcolepsy; obesity; anorexia"
        DictionaryArray(6) = "asthma"
        DictionaryArray(7) = "osteoarthritis"
        ' "high blood pressure" appears exactly at 8, 24, 25, 42, 54, 76, 98, 99, 138, 139 and
        ' 185, 11 of 194 entries. When it is the correct text, the chance that another of the four
        ' draws repeats it is 1 − (183/194)^4, about 21%.
        DictionaryArray(8) = "high blood pressure"
        DictionaryArray(9) = "allergic reactions"
        DictionaryArray(10) = "relieve symptoms of seasonal allergies"
        DictionaryArray(11) = "treat high blood pressure"
        DictionaryArray(12) = "blood-glucose-lowering drug"
        DictionaryArray(13) = "sleep disorders"
        DictionaryArray(14) = "urinary tract infections"
        DictionaryArray(15) = "treat nausea, vomiting, and dizziness"
        DictionaryArray(16) = "treatment of alzeimer's disease"
        DictionaryArray(17) = "anxiety; depression"
        DictionaryArray(18) = "pneumonia"
        DictionaryArray(19) = "treat high blood pressure"
        DictionaryArray(20) = "treatment of type II diabetes"
        DictionaryArray(21) = "angiotensin II recepter antagonist"
        DictionaryArray(22) = "prevention of pregnancy"
        DictionaryArray(23) = "bladder infections"
        DictionaryArray(24) = "high blood pressure"
        DictionaryArray(25) = "high blood pressure"
        DictionaryArray(26) = "anxiety  "
        ' The trailing … is a single ellipsis character inside the string, not three full stops,
        ' and is shown exactly as written.
        DictionaryArray(27) = "hypertension (high blood pressure); angina (chest pain); …"
        DictionaryArray(28) = "high blood pressure; benign prostatic hyperplasia (BPH)"
        DictionaryArray(29) = "angina (chest pain) or high blood pressure"
        DictionaryArray(30) = "mild to moderate pain; arthritis"
        DictionaryArray(31) = "hypertension (high blood pressure) "
        DictionaryArray(32) = "pain; inflammation; arthritis; menstrual periods"
        DictionaryArray(33) = "depression"
        DictionaryArray(34) = "sexual dysfunction"
        DictionaryArray(35) = "bacterial infections"
        DictionaryArray(36) = "allergies"
        DictionaryArray(37) = "serious bacterial infections"
        DictionaryArray(38) = "asthma; chronic bronchitis; emphysema"
        DictionaryArray(39) = "ADHD"
        DictionaryArray(40) = "high blood pressure; heart failure"
        DictionaryArray(41) = "venous thrombosis; pulmonary embolism; atrial fibrillation"
        DictionaryArray(42) = "high blood pressure"
        DictionaryArray(43) = "lower cholesterol and fat (triglyceride) levels"
        DictionaryArray(44) = "depression"
        DictionaryArray(45) = "pain"
        DictionaryArray(46) = "endocrine (hormonal) disorders; arthritis; lupus; …"
        DictionaryArray(47) = "seizures"
        DictionaryArray(48) = "depression"
        DictionaryArray(49) = "overactive bladder"
        DictionaryArray(50) = "yeast infection of the mouth, throat, and esophagus; …"
        DictionaryArray(51) = "heart failure; irregular heart rhythms"
        DictionaryArray(52) = "seizures"
        DictionaryArray(53) = "high blood pressure (hypertension); heart failure"
        DictionaryArray(54) = "high blood pressure"
        DictionaryArray(55) = "depression"
        DictionaryArray(56) = "depression; insomnia; appetite changes; tiredness; …"
        DictionaryArray(57) = "moderate to severe pain"
        DictionaryArray(58) = "fluid retention (edema)"
        DictionaryArray(59) = "menopausal symptoms; breast cancer; …"
        DictionaryArray(60) = "post-menopausal osteoporosis"
        DictionaryArray(61) = "pain; fever; tension; headaches"
        DictionaryArray(62) = "infections"
        DictionaryArray(63) = "muscle spasms"
        DictionaryArray(64) = "benign prostatic hypertrophy (BPH)"
        DictionaryArray(65) = "inflammation"
        DictionaryArray(66) = "Folic Acid Deficiency"
        DictionaryArray(67) = "osteoporosis: postmenopausal or steroid-induced"
        DictionaryArray(68) = "control blood sugar levels"
        DictionaryArray(69) = "high blood sugar for type 2 diabetes"
        DictionaryArray(70) = "type 2 diabetes  "
        DictionaryArray(71) = "high blood sugar"
        DictionaryArray(72) = "high blood sugar for type 2 diabetes"
        DictionaryArray(73) = "constipation"
        DictionaryArray(74) = "diabetes mellitus"
        DictionaryArray(75) = "hypertension; benign prostatic hyperplasia"
        DictionaryArray(76) = "high blood pressure"
        DictionaryArray(77) = "migraine headaches"
        DictionaryArray(78) = "tremors; angina; hypertension; heart rhythm disorders; …"
        DictionaryArray(79) = "obesity"
        DictionaryArray(80) = "hypertension; angina; irregular heartbeats"
        DictionaryArray(81) = "angina"
        DictionaryArray(82) = "bacterial infections"
        DictionaryArray(83) = "seizures; panic disorder"
        DictionaryArray(84) = "potassium deficiency"
        DictionaryArray(85) = "low potassium blood levels"
        DictionaryArray(86) = "seizures"
        DictionaryArray(87) = "congestive heart failure; atrial fibrillation/flutter"
        DictionaryArray(88) = "diabetes"
        ' Differs from entry 58 only by the trailing space. Lasix ® and Esidrix ® questions
        ' therefore have choice texts that look the same on screen.
        DictionaryArray(89) = "fluid retention (edema) "
        DictionaryArray(90) = "bacterial infections"
        DictionaryArray(91) = "low thyroid levels"
        DictionaryArray(92) = "low thyroid levels"
        DictionaryArray(93) = "depression; generalized anxiety disorder (GAD)"
        DictionaryArray(94) = "reduce LDL cholesterol, triglycerides, apolipoprotein B"
        DictionaryArray(95) = "pain; inflammation; stiffness"
        DictionaryArray(96) = "high levels of cholesterol and triglycerides"
        DictionaryArray(97) = "angina; hypertension; heart attack"
        DictionaryArray(98) = "high blood pressure"
        DictionaryArray(99) = "high blood pressure"
        DictionaryArray(100) = "skin infections"
        DictionaryArray(101) = "urinary tract infections"
        DictionaryArray(102) = "edema (fluid retention); hypertension"
        DictionaryArray(103) = "endocrine (hormonal) disorders; allergic disorders; arthritis"
        DictionaryArray(104) = "lower cholesterol and triglyceride blood levels"
        DictionaryArray(105) = "high blood sugar"
        DictionaryArray(106) = "bacterial infections; urinary tract infections; severe acne; …"
        DictionaryArray(107) = "pain; inflammation; stiffness; arthritis; …"
        DictionaryArray(108) = "bacterial infections"
        DictionaryArray(109) = "pain and swelling (inflammation)"
        DictionaryArray(110) = "allergies; seasonal reactions"
        DictionaryArray(111) = "seasonal and perennial allergic rhinitis"
        DictionaryArray(112) = "seasonal and perennial allergic rhinitis"
        DictionaryArray(113) = "seizures; postherpetic neuralgia"
        DictionaryArray(114) = "heartburn; gastroesophageal reflux"
        DictionaryArray(115) = "decrease cholesterol and triglyceride blood levels"
        DictionaryArray(116) = "angina (chest pain)  "
        DictionaryArray(117) = "hypertension (high blood pressure); angina (chest pain)"
        DictionaryArray(118) = "bacterial infections"
        DictionaryArray(119) = "prevention of pregnancy"
        DictionaryArray(120) = "prevention of pregnancy"
        DictionaryArray(121) = "prevention of pregnancy"
        DictionaryArray(122) = "moderate to severe pain"
        DictionaryArray(123) = "moderate to severe pain"
        DictionaryArray(124) = "depression"
        DictionaryArray(125) = "eye itching due to allergies"
        DictionaryArray(126) = "depression; obsessive-compulsive disorder; …"
        DictionaryArray(127) = "depression; panic attacks; social anxiety disorder; …"
        DictionaryArray(128) = "infections: tonsilitis, pneumonia, strep throat, bronchitis"
        DictionaryArray(129) = "ulcers; heartburn; gastroesophageal reflux disease (GERD)"
        DictionaryArray(130) = "moderate to severe pain"
        DictionaryArray(131) = "nausea, vomiting, or motion sickness"
        DictionaryArray(132) = "coughs; allergies; common cold"
        DictionaryArray(133) = "heart attack; stroke; blood clots; acute coronary syndrome"
        DictionaryArray(134) = "reduce LDL cholesterol, triglycerides, apolipoprotein B"
        DictionaryArray(135) = "menopausal vaginal dryness"
        DictionaryArray(136) = "stomach and intestinal ulcers; erosive esophagitis; …"
        DictionaryArray(137) = "ulcers; GERD (gastroesophageal reflux disease)"
        DictionaryArray(138) = "high blood pressure"
        DictionaryArray(139) = "high blood pressure"
        DictionaryArray(140) = "ulcers; gastroesophageal reflux disease (GERD), …"
        DictionaryArray(141) = "asthma, bronchitis, emphysema"
        DictionaryArray(142) = "malaria"
        DictionaryArray(143) = "gastroesophageal reflux; esophageal erosion/ulcers"
        DictionaryArray(144) = "osteoarthritis; rheumatoid arthritis"
        DictionaryArray(145) = "depression; appetite changes; tiredness; insomnia; …"
        DictionaryArray(146) = "sleep disorders"
        DictionaryArray(147) = "seasonal and perennial allergic rhinitis"
        DictionaryArray(148) = "emotional and mood disorders"
        DictionaryArray(149) = "premenstrual dysphoric disorder (PMDD)"
        DictionaryArray(150) = "emtional or mood disorders; schizophrenia"
        DictionaryArray(151) = "asthma"
        DictionaryArray(152) = "muscle pain"
        DictionaryArray(153) = "muscular conditions"
        DictionaryArray(154) = "ADHD (attention deficit hyperactivity disorder"
        DictionaryArray(155) = "low thyroid levels"
        DictionaryArray(156) = "hypertension (high blood pressure)"
        DictionaryArray(157) = "angina; hypertension (high blood pressure); …"
        DictionaryArray(158) = "cough"
        DictionaryArray(159) = "seizures"
        DictionaryArray(160) = "hypertension; angina pectoris; congestive heart failure"
        DictionaryArray(161) = "cancer; severe psoriasis; rheumatoid arthritis"
        DictionaryArray(162) = "high cholesterol and triglyceride blood levels"
        DictionaryArray(163) = "prevention of pregnancy"
        DictionaryArray(164) = "prevention of pregnancy"
        DictionaryArray(165) = "cough; runny nose; sneezing; watery eyes"
        DictionaryArray(166) = "moderate to severe pain"
        DictionaryArray(167) = "pain"
        DictionaryArray(168) = "moderate to severe chronic pain"
        DictionaryArray(169) = "anxiety; alcohol withdrawal; muscle spasms"
        DictionaryArray(170) = "herpes zoster infections (shingles); genital herpes"
        DictionaryArray(171) = "high blood pressure; heart failure"
        DictionaryArray(172) = "bronchospasm; asthma"
        DictionaryArray(173) = "impotence; erectile dysfunction"
        DictionaryArray(174) = "moderate to severe pain"
        DictionaryArray(175) = "anxiety; allergic itching; to cause drowsiness"
        DictionaryArray(176) = "high cholesterol  "
        DictionaryArray(177) = "depression"
        DictionaryArray(178) = "depression"
        DictionaryArray(179) = "glaucoma"
        DictionaryArray(180) = "anxiety; nervousness; tension; anxiety disorder; …"
        DictionaryArray(181) = "prevent pregnancy"
        DictionaryArray(182) = "ulcers; Zollinger-Ellison syndrome"
        DictionaryArray(183) = "blood-pressure; congestive heart failure"
        DictionaryArray(184) = "lower blood cholesterol"
        DictionaryArray(185) = "high blood pressure"
        DictionaryArray(186) = "infections: respiratory, skin, ear, STDs"
        DictionaryArray(187) = "reduce LDL cholesterol, triglycerides, apolipoprotein B"
        DictionaryArray(188) = "depression; obsessive-compulsive disorder; …"
        DictionaryArray(189) = "herpes viruses: genital herpes, cold sores, shingles, …"
        DictionaryArray(190) = "lower blood uric acid levels"
        DictionaryArray(191) = "schizophrenia; bipolar disorder (manic depression)"
        DictionaryArray(192) = "allergic symptoms"
        DictionaryArray(193) = "allergic symptoms"

        ' Same 0 to 193 range as the class mode. Because both modes ask about the same brand list,
        ' index i gives the same question text in either, with a treatment choice here and a class
        ' choice there.
        CurrentQuestion.Answer1 = RandomTreatmentMeaning()
        CurrentQuestion.Answer2 = RandomTreatmentMeaning()
        CurrentQuestion.Answer3 = RandomTreatmentMeaning()
        CurrentQuestion.Answer4 = RandomTreatmentMeaning()
        CurrentQuestion.Answer5 = RandomTreatmentMeaning()
        CurrentQuestion.Mode = Treatment

        ' Trace: draws 8, 24, 66, 151 and 79 show "high blood pressure", "high blood pressure",
        ' "Folic Acid Deficiency", "asthma" and "obesity". With Result 1, Label6 reads Benicar ®
        ' and Button2 scores, while Button1 reads the same and counts as wrong.
        Label1.Text = DictionaryArray(CurrentQuestion.Answer1)
        Label2.Text = DictionaryArray(CurrentQuestion.Answer2)
        Label3.Text = DictionaryArray(CurrentQuestion.Answer3)
        Label4.Text = DictionaryArray(CurrentQuestion.Answer4)
        Label5.Text = DictionaryArray(CurrentQuestion.Answer5)
        ToolStripStatusLabel2.Text = "Which treatment correlates to this drug?"

        Dim QuestionArray(4) As Integer
        QuestionArray(0) = 0
        QuestionArray(1) = 1
        QuestionArray(2) = 2
        QuestionArray(3) = 3
        QuestionArray(4) = 4
        CurrentQuestion.Result = RandomWord()


        If QuestionArray(0) = CurrentQuestion.Result Then

            Label6.Text = WordArray(CurrentQuestion.Answer1)

        End If

        If QuestionArray(1) = CurrentQuestion.Result Then

            Label6.Text = WordArray(CurrentQuestion.Answer2)

        End If

        If QuestionArray(2) = CurrentQuestion.Result Then

            Label6.Text = WordArray(CurrentQuestion.Answer3)

        End If

        If QuestionArray(3) = CurrentQuestion.Result Then

            Label6.Text = WordArray(CurrentQuestion.Answer4)

        End If

        If QuestionArray(4) = CurrentQuestion.Result Then

            Label6.Text = WordArray(CurrentQuestion.Answer5)

        End If

        ' Label1 to Label5 are not moved here. Only the question label is recentred, whatever the
        ' length of the treatment texts on the choices.
        Label6.Left = Me.Width / 2 - Label6.Width / 2
        ' p() is never called while a is 0, because it divides by a. This fixed text is what shows
        ' instead until the first answer in the current score.
        If a = 0 Then
            ToolStripStatusLabel1.Text = "0% = 0 of 0"
        End If
    End Function
    ''' <summary>
    ''' Abbreviations mode. The question is an abbreviation, and the choices are meanings at the
    ''' same indexes. This table has 218 filled entries (0 to 217), more than the drug tables, so it
    ''' needs its own draw function.
    ''' </summary>
    Private Function RePromptAbbreviations()

        ' 219 slots are declared and 0 to 217 are filled. Slot 218 stays Nothing, and
        ' RandomAbbreviationsMeaning never returns it.
        Dim WordArray(218) As String
        WordArray(0) = "/"
        WordArray(1) = "aa"
        WordArray(2) = "a.c."
        WordArray(3) = "a.d."
        WordArray(4) = "ad lib."
        WordArray(5) = "aer"
        WordArray(6) = "a.l."
        WordArray(7) = "AM"
        WordArray(8) = "amt"
        WordArray(9) = "aq."
        WordArray(10) = "a.u."
        WordArray(11) = "b.i.d."
        WordArray(12) = "b.i.n."
        WordArray(13) = "B.P."
        WordArray(14) = "C"
        WordArray(15) = "C"
        WordArray(16) = "c/o"
        WordArray(17) = "CAD"
        WordArray(18) = "cap(s)"
        WordArray(19) = "cath"
        WordArray(20) = "C.B.C."
        WordArray(21) = "CD"
        WordArray(22) = "CHF"
        WordArray(23) = "chol"
        WordArray(24) = "Cl"
        WordArray(25) = "cm"
        WordArray(26) = "CNS"
        WordArray(27) = "comp"
        WordArray(28) = "COPD"
        WordArray(29) = "CR"
        WordArray(30) = "crm"
        WordArray(31) = "CSF"
        WordArray(32) = "CV"
        WordArray(33) = "CXR"
        WordArray(34) = "d"
        WordArray(35) = "daw"
        WordArray(36) = "d/c"
        WordArray(37) = "dil"
        WordArray(38) = "disch"
        WordArray(39) = "disp"
        WordArray(40) = "div."
        WordArray(41) = "dL"
        WordArray(42) = "DNA"
        WordArray(43) = "dr"
        WordArray(44) = "DS"
        WordArray(45) = "DUB"
        WordArray(46) = "Dx"
        WordArray(47) = "ECG"
        WordArray(48) = "EEG"
        WordArray(49) = "E.E.N.T."
        WordArray(50) = "elix"
        WordArray(51) = "Eq"
        WordArray(52) = "eq.pts."
        WordArray(53) = "ER"
        WordArray(54) = "etc."
        WordArray(55) = "exp"
        WordArray(56) = "ext"
        WordArray(57) = "ext.fl."
        WordArray(58) = "F."
        WordArray(59) = "fl."
        WordArray(60) = "fl.dr."
        WordArray(61) = "fl.oz."
        WordArray(62) = "ft."
        WordArray(63) = "F.U.O."
        WordArray(64) = "g"
        WordArray(65) = "GI"
        WordArray(66) = "gm"
        WordArray(67) = "gr"
        WordArray(68) = "gtt."
        WordArray(69) = "h."
        ' "H2 " ends with a space, which is kept in Label6. As with every entry, scoring ignores
        ' the text and goes by index.
        WordArray(70) = "H2 "
        WordArray(71) = "H2O"
        WordArray(72) = "HCl"
        WordArray(73) = "HCT"
        WordArray(74) = "HCTZ"
        WordArray(75) = "HEME"
        WordArray(76) = "Hg"
        WordArray(77) = "HGB"
        WordArray(78) = "hr."
        WordArray(79) = "h.s."
        WordArray(80) = "HSV"
        WordArray(81) = "hypo"
        WordArray(82) = "IgG"
        WordArray(83) = "IB"
        WordArray(84) = "I.M."
        WordArray(85) = "INF"
        WordArray(86) = "INH"
        WordArray(87) = "inj"
        WordArray(88) = "I.V."
        WordArray(89) = "JCAHO"
        WordArray(90) = "k"
        WordArray(91) = "KCl"
        WordArray(92) = "kg"
        WordArray(93) = "L"
        WordArray(94) = "LA"
        WordArray(95) = "lb."
        WordArray(96) = "liq"
        WordArray(97) = "L/min"
        WordArray(98) = "LO"
        WordArray(99) = "LOZ"
        WordArray(100) = "M."
        WordArray(101) = "mcg."
        WordArray(102) = "MDI"
        WordArray(103) = "med(s)"
        WordArray(104) = "mEq."
        WordArray(105) = "mEq/L"
        WordArray(106) = "mg"
        WordArray(107) = "min"
        WordArray(108) = "ml"
        WordArray(109) = "mm."
        WordArray(110) = "mmol"
        WordArray(111) = "MO"
        WordArray(112) = "MRx1"
        ' The first character is an en dash, not a hyphen, and it is shown exactly as written.
        WordArray(113) = "–N"
        WordArray(114) = "N&V"
        WordArray(115) = "NEB"
        WordArray(116) = "Na"
        WordArray(117) = "ng"
        WordArray(118) = "nka"
        WordArray(119) = "no."
        WordArray(120) = "Noct."
        WordArray(121) = "noxt"
        WordArray(122) = "NPO"
        WordArray(123) = "NR"
        WordArray(124) = "NS"
        WordArray(125) = "NTG"
        WordArray(126) = "O."
        WordArray(127) = "o.d."
        WordArray(128) = "OPV"
        WordArray(129) = "o.s."
        WordArray(130) = "OINT"
        WordArray(131) = "OTC"
        WordArray(132) = "o.u."
        WordArray(133) = "oz."
        WordArray(134) = "P"
        WordArray(135) = "P.A."
        WordArray(136) = "PABA"
        WordArray(137) = "Pb"
        WordArray(138) = "p.c."
        WordArray(139) = "PCN"
        WordArray(140) = "pil"
        WordArray(141) = "PM"
        WordArray(142) = "P.O."
        WordArray(143) = "PR"
        WordArray(144) = "p.r.n."
        WordArray(145) = "pt"
        WordArray(146) = "pulv."
        WordArray(147) = "P.V."
        WordArray(148) = "pwd"
        WordArray(149) = "PZI"
        WordArray(150) = "q"
        WordArray(151) = "q1d"
        WordArray(152) = "q1w"
        WordArray(153) = "q3h"
        ' "Q4°" here and "q4h" at 155 share the meaning "every 4 hours", as "Q6°" and "q6h" do at
        ' 156 and 157. Two such questions have identical correct choice texts.
        WordArray(154) = "Q4°"
        WordArray(155) = "q4h"
        WordArray(156) = "Q6°"
        WordArray(157) = "q6h"
        WordArray(158) = "qAM"
        WordArray(159) = "q.h."
        WordArray(160) = "qhr"
        WordArray(161) = "qid"
        WordArray(162) = "qnoc"
        WordArray(163) = "qPM"
        WordArray(164) = "q.s."
        WordArray(165) = "qt."
        WordArray(166) = "Q.V."
        WordArray(167) = "RBC"
        WordArray(168) = "RESP"
        WordArray(169) = "RNA"
        WordArray(170) = "Rx"
        WordArray(171) = "s"
        WordArray(172) = "S."
        WordArray(173) = "SC"
        WordArray(174) = "s.i.d."
        WordArray(175) = "Sig."
        WordArray(176) = "SL"
        WordArray(177) = "sol."
        WordArray(178) = "solv."
        WordArray(179) = "s.o.s."
        WordArray(180) = "SR"
        WordArray(181) = "ss"
        WordArray(182) = "stat."
        WordArray(183) = "supp"
        WordArray(184) = "SUSP"
        WordArray(185) = "SUST"
        WordArray(186) = "syr"
        WordArray(187) = "T3"
        WordArray(188) = "T4"
        WordArray(189) = "tab"
        WordArray(190) = "tbs"
        WordArray(191) = "tbsp"
        WordArray(192) = "tid"
        WordArray(193) = "tinc"
        WordArray(194) = "TPN"
        WordArray(195) = "T.R."
        WordArray(196) = "TRANS"
        WordArray(197) = "tsp"
        WordArray(198) = "U"
        WordArray(199) = "UA"
        WordArray(200) = "ud"
        WordArray(201) = "uL"
        WordArray(202) = "ung"
        WordArray(203) = "URI"
        WordArray(204) = "ut dict"
        WordArray(205) = "VAG"
        WordArray(206) = "Vit"
        WordArray(207) = "vol."
        WordArray(208) = "VS"
        WordArray(209) = "w."
        WordArray(210) = "w/"
        WordArray(211) = "WBC"
        WordArray(212) = "wt"
        WordArray(213) = "XL"
        WordArray(214) = "XR"
        WordArray(215) = "XT"
        WordArray(216) = "WK"
        WordArray(217) = "YR"

        ' Entry i is the meaning of abbreviation i above. The same abbreviation can appear twice
        ' with different meanings, as "C" does at 14 and 15, and the same meaning recurs under
        ' several abbreviations, as "with" does at 0, 15, 209 and 210. Scoring follows the drawn
        ' index, not the text.
        Dim DictionaryArray(218) As String
        DictionaryArray(0) = "with"
        DictionaryArray(1) = "of each; amount to be taken"
        DictionaryArray(2) = "before meals"
        DictionaryArray(3) = "right ear"
        DictionaryArray(4) = "as desired"
        DictionaryArray(5) = "aerosol"
        DictionaryArray(6) = "left ear"
        DictionaryArray(7) = "morning"
        DictionaryArray(8) = "amount"
        DictionaryArray(9) = "water, aqueous"
        DictionaryArray(10) = "each ear"
        DictionaryArray(11) = "twice daily; twice a day"
        DictionaryArray(12) = "twice a night"
        DictionaryArray(13) = "blood pressure"
        DictionaryArray(14) = "compound "
        DictionaryArray(15) = "with"
        DictionaryArray(16) = "complains of"
        DictionaryArray(17) = "coronary artery disease"
        DictionaryArray(18) = "capsule(s)"
        DictionaryArray(19) = "catheter"
        DictionaryArray(20) = "complete blood count"
        DictionaryArray(21) = "controlled–delivery"
        DictionaryArray(22) = "congestive heart failure"
        DictionaryArray(23) = "cholesterol"
        DictionaryArray(24) = "chloride"
        DictionaryArray(25) = "centimeter"
        DictionaryArray(26) = "central nervous system"
        DictionaryArray(27) = "compounded of"
        DictionaryArray(28) = "chronic obstructive pulmonary disease"
        DictionaryArray(29) = "controlled–release"
        DictionaryArray(30) = "cream"
        DictionaryArray(31) = "cerebral spinal fluid"
        DictionaryArray(32) = "cardiovascular"
        DictionaryArray(33) = "chest x-ray"
        DictionaryArray(34) = "day"
        DictionaryArray(35) = "dispense as written (do not substitute generic or brand name drugs)"
        DictionaryArray(36) = "discontinue"
        DictionaryArray(37) = "dilute"
        DictionaryArray(38) = "discharge"
        DictionaryArray(39) = "dispensary"
        DictionaryArray(40) = "divide"
        DictionaryArray(41) = "deciliter"
        DictionaryArray(42) = "deoxyribonucleic acid"
        DictionaryArray(43) = "dram"
        DictionaryArray(44) = "double strength"
        DictionaryArray(45) = "dysfunctional uterine bleeding"
        DictionaryArray(46) = "diagnosis"
        DictionaryArray(47) = "electrocardiogram"
        DictionaryArray(48) = "electroencephalogram"
        DictionaryArray(49) = "eye, ear, nose, throat"
        DictionaryArray(50) = "elixir"
        DictionaryArray(51) = "equivalents"
        DictionaryArray(52) = "equal parts"
        DictionaryArray(53) = "extended–release"
        DictionaryArray(54) = "and so on"
        DictionaryArray(55) = "expired"
        DictionaryArray(56) = "extract, external"
        DictionaryArray(57) = "fluid extract"
        DictionaryArray(58) = "make it"
        DictionaryArray(59) = "fluid"
        DictionaryArray(60) = "fluidram"
        DictionaryArray(61) = "fluid ounce"
        DictionaryArray(62) = "let there be made"
        DictionaryArray(63) = "fever of unknown origin"
        DictionaryArray(64) = "gram"
        DictionaryArray(65) = "gastrointestinal"
        ' "gram" repeats index 64. Other meaning pairs also repeat: "hour" at 69 and 78,
        ' "hydrochlorothiazide" at 73 and 74, "kilogram" at 90 and 92, "equal parts" at 52 and
        ' 135, "powder" at 146 and 148, "write on the label" at 172 and 175, "tincture" at 193 and
        ' 195, and "ointment" at 130 and 202.
        DictionaryArray(66) = "gram"
        DictionaryArray(67) = "grain"
        DictionaryArray(68) = "drop(s)"
        DictionaryArray(69) = "hour"
        DictionaryArray(70) = "histamine 2"
        DictionaryArray(71) = "water"
        DictionaryArray(72) = "hydrochloride"
        DictionaryArray(73) = "hydrochlorothiazide"
        DictionaryArray(74) = "hydrochlorothiazide"
        DictionaryArray(75) = "hematologic"
        DictionaryArray(76) = "mercury"
        DictionaryArray(77) = "hemoglobin"
        DictionaryArray(78) = "hour"
        DictionaryArray(79) = "at bedtime"
        DictionaryArray(80) = "herpes simplex virus"
        DictionaryArray(81) = "hypodermic syringe or injection"
        DictionaryArray(82) = "immunoglobin G"
        DictionaryArray(83) = "Ibuprofen"
        DictionaryArray(84) = "intramuscular; into the muscle"
        DictionaryArray(85) = "infusion"
        DictionaryArray(86) = "inhalation"
        DictionaryArray(87) = "injection"
        DictionaryArray(88) = "intravenous"
        DictionaryArray(89) = "Joint Commission on Accreditation of Healthcare Organizations"
        DictionaryArray(90) = "kilogram"
        DictionaryArray(91) = "potassium chloride"
        DictionaryArray(92) = "kilogram"
        DictionaryArray(93) = "liter, left, put left first"
        DictionaryArray(94) = "long–acting"
        DictionaryArray(95) = "pound"
        DictionaryArray(96) = "liquid"
        DictionaryArray(97) = "liters per minute"
        DictionaryArray(98) = "low–dose"
        DictionaryArray(99) = "lozenge"
        DictionaryArray(100) = "mix"
        DictionaryArray(101) = "microgram"
        DictionaryArray(102) = "metered dose inhaler"
        DictionaryArray(103) = "medicine(s)"
        DictionaryArray(104) = "milliequivalent"
        DictionaryArray(105) = "milliequivalent per liter"
        DictionaryArray(106) = "milligram"
        DictionaryArray(107) = "minute"
        DictionaryArray(108) = "milliliter"
        DictionaryArray(109) = "millimeter"
        DictionaryArray(110) = "millimole"
        DictionaryArray(111) = "mineral oil"
        DictionaryArray(112) = "may repeat 1 time"
        DictionaryArray(113) = "napsylate "
        DictionaryArray(114) = "nausea and vomiting"
        DictionaryArray(115) = "nebulizer"
        DictionaryArray(116) = "sodium"
        DictionaryArray(117) = "nanogram"
        DictionaryArray(118) = "no known allergies"
        DictionaryArray(119) = "number"
        DictionaryArray(120) = "night"
        DictionaryArray(121) = "at night"
        DictionaryArray(122) = "nothing by mouth"
        DictionaryArray(123) = "no refill"
        DictionaryArray(124) = "normal saline"
        DictionaryArray(125) = "nitroglycerin"
        DictionaryArray(126) = "pint"
        DictionaryArray(127) = "right eye"
        DictionaryArray(128) = "oral polio vaccine"
        DictionaryArray(129) = "left eye"
        DictionaryArray(130) = "ointment"
        DictionaryArray(131) = "over the counter"
        DictionaryArray(132) = "each eye"
        DictionaryArray(133) = "ounce"
        DictionaryArray(134) = "pulse, pint"
        DictionaryArray(135) = "equal parts"
        DictionaryArray(136) = "para-aminobenzoic acid"
        DictionaryArray(137) = "phenobarbital"
        DictionaryArray(138) = "after meals"
        DictionaryArray(139) = "penicillin"
        DictionaryArray(140) = "pill"
        DictionaryArray(141) = "afternoon, evening"
        DictionaryArray(142) = "by mouth"
        DictionaryArray(143) = "rectally"
        DictionaryArray(144) = "as needed; as occasion requires"
        DictionaryArray(145) = "patient, pint"
        DictionaryArray(146) = "powder"
        DictionaryArray(147) = "vaginally"
        DictionaryArray(148) = "powder"
        DictionaryArray(149) = "protamine zinc insulin"
        DictionaryArray(150) = "every"
        DictionaryArray(151) = "every day"
        DictionaryArray(152) = "every week"
        DictionaryArray(153) = "every 3 hours"
        DictionaryArray(154) = "every 4 hours"
        DictionaryArray(155) = "every 4 hours"
        DictionaryArray(156) = "every 6 hours"
        DictionaryArray(157) = "every 6 hours"
        DictionaryArray(158) = "every morning"
        DictionaryArray(159) = "every hour"
        DictionaryArray(160) = "every hour"
        DictionaryArray(161) = "four times a day"
        DictionaryArray(162) = "every night"
        DictionaryArray(163) = "every evening"
        DictionaryArray(164) = "a sufficient quantity"
        DictionaryArray(165) = "quart"
        DictionaryArray(166) = "as much as you please"
        DictionaryArray(167) = "red blood cell"
        DictionaryArray(168) = "respiratory"
        DictionaryArray(169) = "ribonucleic acid"
        DictionaryArray(170) = "a prescription"
        DictionaryArray(171) = "without"
        DictionaryArray(172) = "write on the label"
        DictionaryArray(173) = "subcutaneous; beneath the skin"
        DictionaryArray(174) = "once a day"
        DictionaryArray(175) = "write on the label"
        DictionaryArray(176) = "sublingual; under the tongue"
        DictionaryArray(177) = "solution"
        DictionaryArray(178) = "dissolve"
        DictionaryArray(179) = "if necessary or required"
        DictionaryArray(180) = "sustained–release"
        DictionaryArray(181) = "one half"
        DictionaryArray(182) = "now; immediately"
        DictionaryArray(183) = "suppository"
        DictionaryArray(184) = "suspension"
        DictionaryArray(185) = "sustained"
        DictionaryArray(186) = "syrup"
        DictionaryArray(187) = "triiodothyronine"
        DictionaryArray(188) = "thyroxine"
        DictionaryArray(189) = "tablet"
        DictionaryArray(190) = "tablespoon"
        DictionaryArray(191) = "tablespoonful"
        DictionaryArray(192) = "three times a day"
        DictionaryArray(193) = "tincture"
        DictionaryArray(194) = "total parenteral nutrition"
        DictionaryArray(195) = "tincture"
        DictionaryArray(196) = "transdermal"
        DictionaryArray(197) = "teaspoonful"
        DictionaryArray(198) = "unit"
        DictionaryArray(199) = "urinalysis"
        DictionaryArray(200) = "as directed"
        DictionaryArray(201) = "microliter"
        DictionaryArray(202) = "ointment"
        DictionaryArray(203) = "upper respiratory infection"
        DictionaryArray(204) = "as directed by doctor"
        DictionaryArray(205) = "vaginal"
        DictionaryArray(206) = "vitamin"
        DictionaryArray(207) = "volume"
        DictionaryArray(208) = "vital signs"
        DictionaryArray(209) = "with"
        DictionaryArray(210) = "with"
        DictionaryArray(211) = "white blood count"
        DictionaryArray(212) = "weight"
        ' "extended–release" occurs at 53, 213, 214 and 215, the most repeated meaning after
        ' "with". ER, XL, XR and XT questions all expect this same text, told apart only by
        ' position.
        DictionaryArray(213) = "extended–release"
        DictionaryArray(214) = "extended–release"
        DictionaryArray(215) = "extended–release"
        DictionaryArray(216) = "week"
        DictionaryArray(217) = "year"

        ' Draws run from 0 to 217. The chance that all five differ is 217/218 × 216/218 × 215/218
        ' × 214/218, about 0.955, slightly better than the drug modes because the table is larger.
        CurrentQuestion.Answer1 = RandomAbbreviationsMeaning()
        CurrentQuestion.Answer2 = RandomAbbreviationsMeaning()
        CurrentQuestion.Answer3 = RandomAbbreviationsMeaning()
        CurrentQuestion.Answer4 = RandomAbbreviationsMeaning()
        CurrentQuestion.Answer5 = RandomAbbreviationsMeaning()
        CurrentQuestion.Mode = Abbreviations

        ' Trace: draws 11, 150, 79, 192 and 2 show "twice daily; twice a day", "every", "at
        ' bedtime", "three times a day" and "before meals". With Result 0, Label6 reads "b.i.d."
        ' and Button1 scores.
        Label1.Text = DictionaryArray(CurrentQuestion.Answer1)
        Label2.Text = DictionaryArray(CurrentQuestion.Answer2)
        Label3.Text = DictionaryArray(CurrentQuestion.Answer3)
        Label4.Text = DictionaryArray(CurrentQuestion.Answer4)
        Label5.Text = DictionaryArray(CurrentQuestion.Answer5)
        ToolStripStatusLabel2.Text = "Which definition correlates to this abbreviation?"

        Dim QuestionArray(4) As Integer
        QuestionArray(0) = 0
        QuestionArray(1) = 1
        QuestionArray(2) = 2
        QuestionArray(3) = 3
        QuestionArray(4) = 4
        ' The same 0 to 4 draw as every mode. It is independent of the table size, so the larger
        ' abbreviation table needs no change here.
        CurrentQuestion.Result = RandomWord()

        If QuestionArray(0) = CurrentQuestion.Result Then

            Label6.Text = WordArray(CurrentQuestion.Answer1)

        End If

        If QuestionArray(1) = CurrentQuestion.Result Then

            Label6.Text = WordArray(CurrentQuestion.Answer2)

        End If

        If QuestionArray(2) = CurrentQuestion.Result Then

            Label6.Text = WordArray(CurrentQuestion.Answer3)

        End If

        If QuestionArray(3) = CurrentQuestion.Result Then

            Label6.Text = WordArray(CurrentQuestion.Answer4)

        End If

        If QuestionArray(4) = CurrentQuestion.Result Then

            Label6.Text = WordArray(CurrentQuestion.Answer5)

        End If

        ' Most abbreviations are only a few characters, so Label6.Width is small and Left lands
        ' close to half the form width.
        Label6.Left = Me.Width / 2 - Label6.Width / 2
        ' A Skip while a is 0 rewrites the same zero text, so repeated Skips before any answer
        ' leave the status unchanged.
        If a = 0 Then
            ToolStripStatusLabel1.Text = "0% = 0 of 0"
        End If

    End Function
    ''' <summary>
    ''' Drug stem mode. The question is a name stem, and the choices are stem meanings at the same
    ''' indexes. Only 55 entries exist, so five independent draws repeat a choice more often than in
    ''' the drug modes.
    ''' </summary>
    Private Function RePromptStems()

        Dim WordArray(55) As String

        ' Stem texts mark the attachment point with hyphens, and "estr-" at 20 has only a trailing
        ' one. They are display text only, and nothing in the form parses them.
        WordArray(0) = "-alol"
        WordArray(1) = "-andr-"
        WordArray(2) = "-anserin"
        WordArray(3) = "-arabine"
        WordArray(4) = "-ase"
        WordArray(5) = "-azepam"
        WordArray(6) = "-azosin"
        WordArray(7) = "-bactam"
        WordArray(8) = "-bamate"
        WordArray(9) = "-barb"
        WordArray(10) = "-butazone"
        WordArray(11) = "-caine"
        WordArray(12) = "-cef"
        WordArray(13) = "-cillin"
        WordArray(14) = "-conazole"
        WordArray(15) = "-cort-"
        WordArray(16) = "-curium"
        WordArray(17) = "-cycline"
        WordArray(18) = "-dralazine"
        WordArray(19) = "-erg-"
        WordArray(20) = "estr-"
        WordArray(21) = "-fibrate"
        WordArray(22) = "-flurane"
        WordArray(23) = "-gest-"
        WordArray(24) = "-irudin"
        WordArray(25) = "-leukin"
        WordArray(26) = "-lukast"
        WordArray(27) = "-mab"
        WordArray(28) = "-mantadine"
        WordArray(29) = "-monam"
        WordArray(30) = "-mustine"
        WordArray(31) = "-mycin"
        WordArray(32) = "-olol"
        WordArray(33) = "-olone"
        WordArray(34) = "-oxacin"
        WordArray(35) = "-pamide"
        WordArray(36) = "-pamil"
        WordArray(37) = "-parin"
        WordArray(38) = "-peridol"
        WordArray(39) = "-poetin"
        WordArray(40) = "-pramine"
        WordArray(41) = "-pred"
        WordArray(42) = "-pril"
        WordArray(43) = "-profen"
        WordArray(44) = "-rubicin"
        WordArray(45) = "-sartan"
        WordArray(46) = "-sertron"
        WordArray(47) = "-sulfa"
        WordArray(48) = "-terol"
        WordArray(49) = "-thiazide"
        WordArray(50) = "-tiazem"
        WordArray(51) = "-tocin"
        WordArray(52) = "-trexate"
        WordArray(53) = "-triptyline"
        WordArray(54) = "-vastatin"

        ' Entry i is the meaning of stem i above. Both tables end at index 54, and slot 55 stays
        ' Nothing and is never drawn.
        Dim DictionaryArray(55) As String

        ' Every meaning text in this table is distinct, and so is every stem above. Identical
        ' choice labels in this mode therefore arise only when the same index is drawn twice.
        DictionaryArray(0) = "a combined alpha- and beta- blocker"
        DictionaryArray(1) = "an androgen"
        DictionaryArray(2) = "a serotonin 5-HT2 receptor antagonist"
        DictionaryArray(3) = "an antineoplastic (arabinofuranosyl derivative)"
        DictionaryArray(4) = "an enzyme"
        DictionaryArray(5) = "an antianxiety agent (diazepam type)"
        DictionaryArray(6) = "an antihypertensive (prazosin type)"
        DictionaryArray(7) = "a beta-lactamase inhibitor"
        DictionaryArray(8) = "a tranquilizers/antiepileptic"
        DictionaryArray(9) = "a barbituric acid derivative"
        DictionaryArray(10) = "an anti-inflammatory analgesic (pheylbutazone type)"
        DictionaryArray(11) = "a local anesthetic"
        DictionaryArray(12) = "a cephalosporin"
        DictionaryArray(13) = "a penicillin"
        DictionaryArray(14) = "an anti-fungal (miconazole type)"
        DictionaryArray(15) = "a cortisone derivative"
        DictionaryArray(16) = "a neuromuscular blocking agent"
        DictionaryArray(17) = "an antibiotic (tetracycline type)"
        DictionaryArray(18) = "an antihypertensive (hydrazine-phthalazine)"
        DictionaryArray(19) = "an ergot alkaloid derivative"
        DictionaryArray(20) = "an estrogen"
        DictionaryArray(21) = "an antihyperlipidemic"
        DictionaryArray(22) = "an inhalation anesthetic"
        DictionaryArray(23) = "a progestin"
        DictionaryArray(24) = "an anticoagulant (hirudin type)"
        DictionaryArray(25) = "an interleukin–2 derivative"
        DictionaryArray(26) = "a leukotriene antagonist"
        DictionaryArray(27) = "a monoclonal antibiotic"
        DictionaryArray(28) = "an antiviral"
        DictionaryArray(29) = "a monobactam antibiotic"
        DictionaryArray(30) = "an antineoplastic"
        DictionaryArray(31) = "an antibiotic"
        DictionaryArray(32) = "a beta-blocker (propranolol type)"
        DictionaryArray(33) = "a steroid"
        DictionaryArray(34) = "an antibiotic (quinolone derivative)"
        DictionaryArray(35) = "a diuretic (sulfamoylbenzoic acid derivative)"
        DictionaryArray(36) = "a coronary vasodilator"
        DictionaryArray(37) = "a heparin derivative"
        DictionaryArray(38) = "an antipsychotic (haloperidol type)"
        DictionaryArray(39) = "an erythropoietin"
        DictionaryArray(40) = "an antidepressant (imipramine type)"
        DictionaryArray(41) = "a prednisone derivative"
        DictionaryArray(42) = "an antihypertensive (ACE inhibitor)"
        DictionaryArray(43) = "an anti-inflammatory/analgesic agent (ibuprofen type)"
        DictionaryArray(44) = "an antineoplastic antibiotic (daunorubicin type)"
        DictionaryArray(45) = "an angiotensin II receptor antagonist (ARB)"
        DictionaryArray(46) = "a serotonin 5-HT3 receptor antagonist"
        DictionaryArray(47) = "an antibiotic (sulfonamide derivative)"
        DictionaryArray(48) = "a bronchodilator (phenethylamine derivative)"
        DictionaryArray(49) = "a diuretic (thiazide derivative)"
        DictionaryArray(50) = "a calcium channel blocker (diltiazem derivative)"
        DictionaryArray(51) = "an oxytocin derivative"
        DictionaryArray(52) = "an antimetabolite (folic acid derivative)"
        DictionaryArray(53) = "an antidepressant"
        DictionaryArray(54) = "an antihyperlipidemic (HMG-CoA inhibitor)"


        ' Draws run from 0 to 54. The chance that all five differ is 54/55 × 53/55 × 52/55 ×
        ' 51/55, about 0.83, so about one stem question in six shows a repeated choice.
        CurrentQuestion.Answer1 = RandomStemsMeaning()
        CurrentQuestion.Answer2 = RandomStemsMeaning()
        CurrentQuestion.Answer3 = RandomStemsMeaning()
        CurrentQuestion.Answer4 = RandomStemsMeaning()
        CurrentQuestion.Answer5 = RandomStemsMeaning()
        ' Stems is 6, the last mode code. Every dispatch block ends with a test for it, and that
        ' test must stay in step if a mode is added.
        CurrentQuestion.Mode = Stems

        ' Trace: draws 42, 13, 45, 32 and 5 show the ACE inhibitor, penicillin, ARB, beta-blocker
        ' and antianxiety meanings. With Result 2, Label6 reads "-sartan" and Button3 scores.
        Label1.Text = DictionaryArray(CurrentQuestion.Answer1)
        Label2.Text = DictionaryArray(CurrentQuestion.Answer2)
        Label3.Text = DictionaryArray(CurrentQuestion.Answer3)
        Label4.Text = DictionaryArray(CurrentQuestion.Answer4)
        Label5.Text = DictionaryArray(CurrentQuestion.Answer5)
        ToolStripStatusLabel2.Text = "What does the above stem mean?"

        Dim QuestionArray(4) As Integer
        QuestionArray(0) = 0
        QuestionArray(1) = 1
        QuestionArray(2) = 2
        QuestionArray(3) = 3
        QuestionArray(4) = 4
        ' As in the other modes, this is drawn after the choices are set. It only picks which of
        ' them becomes the stem shown in Label6.
        CurrentQuestion.Result = RandomWord()


        If QuestionArray(0) = CurrentQuestion.Result Then

            Label6.Text = WordArray(CurrentQuestion.Answer1)

        End If

        If QuestionArray(1) = CurrentQuestion.Result Then

            Label6.Text = WordArray(CurrentQuestion.Answer2)

        End If

        If QuestionArray(2) = CurrentQuestion.Result Then

            Label6.Text = WordArray(CurrentQuestion.Answer3)

        End If

        If QuestionArray(3) = CurrentQuestion.Result Then

            Label6.Text = WordArray(CurrentQuestion.Answer4)

        End If

        If QuestionArray(4) = CurrentQuestion.Result Then

            Label6.Text = WordArray(CurrentQuestion.Answer5)

        End If

        ' With a short stem such as "-sartan" the label is narrow. Subtracting half its width puts
        ' its centre, not its left edge, at half the form width.
        Label6.Left = Me.Width / 2 - Label6.Width / 2
        ' When a is nonzero, the status from the last answer stays in place, for example "75% = 3
        ' of 4", while the new stem is shown.
        If a = 0 Then
            ToolStripStatusLabel1.Text = "0% = 0 of 0"
        End If

    End Function

    ''' <summary>
    ''' Int(194 * Rnd()) is a Single holding a whole number. It converts to the declared Integer on
    ''' return without change.
    ''' </summary>
    Private Function RandomBrandMeaning() As Integer

        ' Randomize with no argument reseeds Rnd from the system timer. It runs on every draw, so
        ' one question reseeds six times: five index draws and one RandomWord call.
        Randomize()
        ' Rnd returns a value from 0 up to but not including 1, so Int(194 * Rnd()) gives 0
        ' through 193. A draw of 0.9999 gives 193.98, truncated to 193. That range covers exactly
        ' the filled slots of the brand mode tables. Adding an entry means raising this 194, or
        ' the new entry is never asked.
        Return Int(194 * Rnd())

    End Function
    ''' <summary>
    ''' Same body as RandomBrandMeaning, but only RePromptGeneric calls it, so its multiplier
    ''' follows the generic mode tables alone.
    ''' </summary>
    Private Function RandomGenericMeaning() As Integer

        Randomize()
        ' Same range, 0 to 193, for the generic mode tables. This multiplier and the filled length
        ' of both generic mode tables must change together.
        Return Int(194 * Rnd())

    End Function
    ''' <summary>
    ''' Called only by RePromptDrugClass. Its result indexes both the brand column and the class
    ''' column of that method.
    ''' </summary>
    Private Function RandomDrugClassMeaning() As Integer

        Randomize()
        ' Same range, 0 to 193, for the drug class tables. This multiplier and the last filled
        ' index of both tables must stay in step.
        Return Int(194 * Rnd())

    End Function

    ''' <summary>
    ''' Called only by RePromptTreatment. Its result indexes both the brand column and the treatment
    ''' column of that method.
    ''' </summary>
    Private Function RandomTreatmentMeaning() As Integer

        Randomize()
        ' Same range, 0 to 193, for the treatment tables. This multiplier and the last filled
        ' index of both tables must stay in step.
        Return Int(194 * Rnd())

    End Function

    ''' <summary>
    ''' Called only by RePromptStems, five times per question.
    ''' </summary>
    Private Function RandomStemsMeaning() As Integer

        Randomize()
        ' Gives 0 through 54, matching the 55 filled stem entries (0 to 54). The stem tables are
        ' much shorter than the drug tables, so this value is not interchangeable with 194.
        Return Int(55 * Rnd())

    End Function

    ''' <summary>
    ''' Called only by RePromptAbbreviations. It is the one draw function whose range exceeds the
    ''' drug tables.
    ''' </summary>
    Private Function RandomAbbreviationsMeaning() As Integer

        Randomize()
        ' Gives 0 through 217, matching the 218 filled abbreviation entries (0 to 217). Reusing
        ' 194 here would leave the last 24 abbreviations unasked.
        Return Int(218 * Rnd())

    End Function


    ''' <summary>
    ''' Called once per question by each RePrompt. Its value goes straight into
    ''' CurrentQuestion.Result, which both the five Label6 branches and the five button handlers
    ''' compare against. Each position is correct with probability 1/5.
    ''' </summary>
    Private Function RandomWord() As Integer

        Randomize()
        ' Gives 0 through 4, one value per answer position. 0 stands for Label1 and Button1, 1 for
        ' Label2 and Button2, up to 4 for Label5 and Button5.
        Return Int(5 * Rnd())

    End Function
    ''' <summary>
    ''' Returns the running score as a whole percentage: c divided by a, times 100. The Double is
    ''' converted to Integer on return, and that conversion rounds halves to the even neighbour.
    ''' With c = 2 and a = 3 the value is 66.67, shown as 67. With c = 1 and a = 8 it is exactly
    ''' 12.5, shown as 12.
    ''' </summary>
    Private Function p() As Integer
        ' The / operator always divides as Double in Visual Basic, so c = 2 and a = 3 give 0.666…,
        ' not 0. Integer division with \ would show 0%.
        Dim s As Double

        ' The division needs a to be greater than zero. With a = 0, c / a is a Double NaN or
        ' infinity, and converting that to the Integer return value throws OverflowException.
        ' Every caller in this form raises a by one first, so a is at least 1 here.
        s = c / a

        ' The result stays between 0 and 100: c = 0 gives 0 for any a, and c = a gives exactly
        ' 100.
        Return s * 100

    End Function
    ''' <summary>
    ''' Runs at startup and also when the tray icon is double-clicked. Each run draws a new brand
    ''' question and sets Mode to Brand, but leaves a and c untouched. A double-click during
    ''' another mode therefore switches to brands while keeping the old score.
    ''' </summary>
    Private Sub Form1_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load, NotifyIcon1.DoubleClick

        ' This must run before any answer button is clicked. It sets CurrentQuestion.Result and
        ' CurrentQuestion.Mode, which every click handler and menu item reads. With a still 0, it
        ' also replaces the designer's placeholder status text with "0% = 0 of 0".
        RePromptBrand()

    End Sub
    ''' <summary>
    ''' First of five answer handlers. All five are identical except for the position compared with
    ''' Result, the label quoted in the Correct dialog and the button whose Focus is tried, so any
    ''' change to scoring has to be made in all five.
    ''' </summary>
    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        ' QuestionArray(i) holds i, so QuestionArray(0) is simply 0. Button1 is correct only when
        ' Result is 0, meaning the question came from Answer1, whose text is in Label1.
        Dim QuestionArray(4) As Integer
        QuestionArray(0) = 0
        QuestionArray(1) = 1
        QuestionArray(2) = 2
        QuestionArray(3) = 3
        QuestionArray(4) = 4


        ' This is the only place the handler reads CurrentQuestion. Answer1 to Answer5 are never
        ' consulted, so scoring depends on the button's position alone.
        If QuestionArray(0) = CurrentQuestion.Result Then

            ' Set before the dialog, so it shows while the dialog is open. After Ok the RePrompt
            ' call replaces it with the mode's prompt, so "Correct!" is visible only until the
            ' redraw.
            ToolStripStatusLabel2.Text = "Correct! Please try another one."

            ' The score and the next question are applied only when MsgBox returns Ok. The message
            ' pairs the question with the chosen text, for example "Accupril ® = Quinapril".
            If MsgBox(Label6.Text & " = " & Label1.Text, , "Correct!") = MsgBoxResult.Ok Then

                ' a counts every scored click, right or wrong, and c counts only correct ones.
                ' Both must rise before p() is called, so the percentage includes this answer and
                ' a is never zero when it divides.
                a = a + 1

                c = c + 1

                ' For example, after one wrong and then one right click on the same question, c =
                ' 1 and a = 2. The status then reads "50% = 1 of 2".
                ToolStripStatusLabel1.Text = p() & "% = " & c & " of " & a

                ' These tests run in sequence rather than as ElseIf. That works only because each
                ' RePrompt leaves Mode at the value that selected it. After RePromptBrand,
                ' Mode is still Brand, so none of the later tests fire for the same click. A
                ' RePrompt that set a different Mode would draw a second question at once.
                If CurrentQuestion.Mode = Brand Then

                    RePromptBrand()

                End If

                If CurrentQuestion.Mode = Generic Then

                    RePromptGeneric()

                End If

                If CurrentQuestion.Mode = DrugClass Then

                    RePromptDrugClass()

                End If

                If CurrentQuestion.Mode = Treatment Then

                    RePromptTreatment()

                End If

                If CurrentQuestion.Mode = Abbreviations Then

                    RePromptAbbreviations()

                End If

                If CurrentQuestion.Mode = Stems Then

                    RePromptStems()
                End If
            End If
        Else
            ' A wrong choice counts as an attempt but leaves the question in place, so the user
            ' can keep choosing. Each further wrong click on the same question lowers the
            ' percentage again. Three wrong clicks and then a right one give c = 1, a = 4, or "25%
            ' = 1 of 4".
            ToolStripStatusLabel2.Text = "Incorrect. Please select another choice."
            ' a must rise before p() below, which divides by it.
            a = a + 1
            ToolStripStatusLabel1.Text = p() & "% = " & c & " of " & a
            ' The status labels are already updated when this dialog appears. The question is not
            ' redrawn after it closes.
            MsgBox("   Incorrect", , "")
        End If
        ' Focus() is a method call here, not a property read. It tries to move focus to Button1
        ' and returns True on success. Only then is Label6.Focus called.
        If Button1.Focus Then
            Label6.Focus()
        End If
    End Sub
    ''' <summary>
    ''' Handler for the second answer position. It is the same as Button1_Click with position 1,
    ''' Label2 and Button2.
    ''' </summary>
    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click
        Dim QuestionArray(4) As Integer
        QuestionArray(0) = 0
        QuestionArray(1) = 1
        QuestionArray(2) = 2
        QuestionArray(3) = 3
        QuestionArray(4) = 4


        ' Button2 is correct only when Result is 1, meaning the question came from Answer2, whose
        ' text is in Label2.
        If QuestionArray(1) = CurrentQuestion.Result Then

            ToolStripStatusLabel2.Text = "Correct! Please try another one."
            ' The dialog joins the question with Label2's text. This branch runs only when Result
            ' is 1, so Label2 holds the answer-side text at the question's own index.
            If MsgBox(Label6.Text & " = " & Label2.Text, , "Correct!") = MsgBoxResult.Ok Then


                ' Same counting rule as Button1: both counters rise only after the Correct dialog
                ' returns Ok, and before p() divides by a.
                a = a + 1
                c = c + 1
                ToolStripStatusLabel1.Text = p() & "% = " & c & " of " & a

                ' MsgBox is modal, so no other click can change Mode between the Ok test and this
                ' dispatch.
                If CurrentQuestion.Mode = Brand Then

                    RePromptBrand()

                End If

                If CurrentQuestion.Mode = Generic Then

                    RePromptGeneric()

                End If

                If CurrentQuestion.Mode = DrugClass Then

                    RePromptDrugClass()

                End If

                If CurrentQuestion.Mode = Treatment Then

                    RePromptTreatment()

                End If

                If CurrentQuestion.Mode = Abbreviations Then

                    RePromptAbbreviations()

                End If

                If CurrentQuestion.Mode = Stems Then

                    RePromptStems()
                End If
            End If
        Else
            ' The question stays unchanged, and only a rises. The user can keep guessing until a
            ' correct choice redraws.
            ToolStripStatusLabel2.Text = "Incorrect. Please select another choice."
            a = a + 1
            ToolStripStatusLabel1.Text = p() & "% = " & c & " of " & a
            ' The Incorrect dialog's return value is not tested. It only pauses the handler until
            ' the dialog is dismissed.
            MsgBox("   Incorrect", , "")
        End If
        ' Runs after either branch, so it follows a correct redraw and a wrong answer alike.
        If Button2.Focus Then
            Label6.Focus()
        End If
    End Sub
    ''' <summary>
    ''' Handler for the third answer position: position 2, Label3 and Button3, with Button1_Click's
    ''' logic.
    ''' </summary>
    Private Sub Button3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button3.Click
        Dim QuestionArray(4) As Integer
        QuestionArray(0) = 0
        QuestionArray(1) = 1
        QuestionArray(2) = 2
        QuestionArray(3) = 3
        QuestionArray(4) = 4


        ' Button3 is correct only when Result is 2, matching Answer3 and Label3.
        If QuestionArray(2) = CurrentQuestion.Result Then

            ToolStripStatusLabel2.Text = "Correct! Please try another one."
            ' If the dialog returns anything other than Ok, neither counter changes and the
            ' question stays, while the prompt still reads "Correct!".
            If MsgBox(Label6.Text & " = " & Label3.Text, , "Correct!") = MsgBoxResult.Ok Then


                ' Both counters rise before the status text calls p(), as in the other answer
                ' handlers.
                a = a + 1
                c = c + 1
                ToolStripStatusLabel1.Text = p() & "% = " & c & " of " & a

                ' Mode always holds one of the six codes set by a RePrompt, so exactly one of
                ' these tests starts a redraw.
                If CurrentQuestion.Mode = Brand Then

                    RePromptBrand()

                End If

                If CurrentQuestion.Mode = Generic Then

                    RePromptGeneric()

                End If

                If CurrentQuestion.Mode = DrugClass Then

                    RePromptDrugClass()

                End If

                If CurrentQuestion.Mode = Treatment Then

                    RePromptTreatment()

                End If

                If CurrentQuestion.Mode = Abbreviations Then

                    RePromptAbbreviations()

                End If

                If CurrentQuestion.Mode = Stems Then

                    RePromptStems()
                End If
            End If
        Else
            ToolStripStatusLabel2.Text = "Incorrect. Please select another choice."
            ' Result is equally likely at each position. A user who clicks positions at random
            ' without repeating a wrong one needs (1+2+3+4+5)/5 = 3 clicks on average, which
            ' pushes the score toward about 33%.
            a = a + 1
            ToolStripStatusLabel1.Text = p() & "% = " & c & " of " & a
            MsgBox("   Incorrect", , "")
        End If
        If Button3.Focus Then
            Label6.Focus()
        End If
    End Sub
    ''' <summary>
    ''' Handler for the fourth answer position: position 3, Label4 and Button4, with Button1_Click's
    ''' logic.
    ''' </summary>
    Private Sub Button4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button4.Click
        Dim QuestionArray(4) As Integer
        QuestionArray(0) = 0
        QuestionArray(1) = 1
        QuestionArray(2) = 2
        QuestionArray(3) = 3
        QuestionArray(4) = 4


        ' Button4 is correct only when Result is 3, matching Answer4 and Label4.
        If QuestionArray(3) = CurrentQuestion.Result Then

            ToolStripStatusLabel2.Text = "Correct! Please try another one."
            If MsgBox(Label6.Text & " = " & Label4.Text, , "Correct!") = MsgBoxResult.Ok Then


                a = a + 1
                c = c + 1
                ToolStripStatusLabel1.Text = p() & "% = " & c & " of " & a


                ' The redraw runs only inside the Ok branch. A wrong click never draws a new
                ' question.
                If CurrentQuestion.Mode = Brand Then

                    RePromptBrand()

                End If

                If CurrentQuestion.Mode = Generic Then

                    RePromptGeneric()

                End If

                If CurrentQuestion.Mode = DrugClass Then

                    RePromptDrugClass()

                End If

                If CurrentQuestion.Mode = Treatment Then

                    RePromptTreatment()

                End If

                If CurrentQuestion.Mode = Abbreviations Then

                    RePromptAbbreviations()

                End If

                If CurrentQuestion.Mode = Stems Then

                    RePromptStems()
                End If


            End If
        Else
            ToolStripStatusLabel2.Text = "Incorrect. Please select another choice."
            a = a + 1
            ' p() runs after a rises but c does not. Starting from "100% = 1 of 1", a wrong click
            ' here shows "50% = 1 of 2".
            ToolStripStatusLabel1.Text = p() & "% = " & c & " of " & a
            MsgBox("   Incorrect", , "")
        End If
        If Button4.Focus Then
            Label6.Focus()
        End If
    End Sub
    ''' <summary>
    ''' Handler for the fifth answer position: position 4, Label5 and Button5, with Button1_Click's
    ''' logic.
    ''' </summary>
    Private Sub Button5_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button5.Click
        Dim QuestionArray(4) As Integer
        QuestionArray(0) = 0
        QuestionArray(1) = 1
        QuestionArray(2) = 2
        QuestionArray(3) = 3
        QuestionArray(4) = 4


        ' Button5 is correct only when Result is 4, the highest value RandomWord returns, matching
        ' Answer5 and Label5.
        If QuestionArray(4) = CurrentQuestion.Result Then

            ToolStripStatusLabel2.Text = "Correct! Please try another one."
            ' As in the other handlers, the dialog pairs Label6 with this button's own label. The
            ' pair is shown only when this position is the scored one.
            If MsgBox(Label6.Text & " = " & Label5.Text, , "Correct!") = MsgBoxResult.Ok Then


                a = a + 1
                c = c + 1

                ' With c = 4 and a = 5 this reads "80% = 4 of 5".
                ToolStripStatusLabel1.Text = p() & "% = " & c & " of " & a


                If CurrentQuestion.Mode = Brand Then

                    RePromptBrand()

                End If

                If CurrentQuestion.Mode = Generic Then

                    RePromptGeneric()

                End If

                If CurrentQuestion.Mode = DrugClass Then

                    RePromptDrugClass()

                End If

                If CurrentQuestion.Mode = Treatment Then

                    RePromptTreatment()

                End If

                If CurrentQuestion.Mode = Abbreviations Then

                    RePromptAbbreviations()

                End If

                If CurrentQuestion.Mode = Stems Then

                    RePromptStems()
                End If

            End If
        Else
            ToolStripStatusLabel2.Text = "Incorrect. Please select another choice."
            a = a + 1
            ' Starting from "80% = 4 of 5", a wrong click gives 4 / 6 = 66.67, shown as "67% = 4
            ' of 6".
            ToolStripStatusLabel1.Text = p() & "% = " & c & " of " & a
            MsgBox("   Incorrect", , "")
        End If
        If Button5.Focus Then
            Label6.Focus()
        End If
    End Sub
    ''' <summary>
    ''' Draws a new question in the current mode without touching a or c. A skipped question is not
    ''' counted as an attempt, and the percentage stays as it was.
    ''' </summary>
    Private Sub SkipToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SkipToolStripMenuItem.Click



        ' No counter changes here, so the score text stays as it was. A RePrompt rewrites it only
        ' while a is 0.
        If CurrentQuestion.Mode = Brand Then

            RePromptBrand()

        End If

        If CurrentQuestion.Mode = Generic Then

            RePromptGeneric()

        End If

        If CurrentQuestion.Mode = DrugClass Then

            RePromptDrugClass()

        End If

        If CurrentQuestion.Mode = Treatment Then

            RePromptTreatment()

        End If

        If CurrentQuestion.Mode = Abbreviations Then

            RePromptAbbreviations()

        End If

        If CurrentQuestion.Mode = Stems Then

            RePromptStems()
        End If
    End Sub
    ''' <summary>
    ''' Opens About modally with this form as owner. The quiz does not respond until the dialog
    ''' closes. The menu item's text reads "&amp;Purchase".
    ''' </summary>
    Private Sub HelpToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles HelpToolStripMenuItem.Click

        ' A new About instance is created on every click.
        Dim dlg As New About
        dlg.ShowDialog(Me)

    End Sub

    ''' <summary>
    ''' Zeroes the counters before redrawing. RePrompt then sees a = 0 and writes "0% = 0 of 0"
    ''' itself. The mode stays as it was.
    ''' </summary>
    Private Sub NewToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles NewToolStripMenuItem.Click
        a = 0
        c = 0


        If CurrentQuestion.Mode = Brand Then

            RePromptBrand()

        End If

        If CurrentQuestion.Mode = Generic Then

            RePromptGeneric()

        End If

        If CurrentQuestion.Mode = DrugClass Then

            RePromptDrugClass()

        End If

        If CurrentQuestion.Mode = Treatment Then

            RePromptTreatment()

        End If

        If CurrentQuestion.Mode = Abbreviations Then

            RePromptAbbreviations()

        End If

        If CurrentQuestion.Mode = Stems Then

            RePromptStems()
        End If

    End Sub

    ''' <summary>
    ''' End stops the process at once. FormClosing and FormClosed do not run, and forms are not
    ''' disposed in the usual way.
    ''' </summary>
    Private Sub ExitToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ExitToolStripMenuItem.Click, ExitToolStripMenuItem1.Click

        ' Hides the tray icon before the process stops, because End skips the disposal that would
        ' otherwise take it away.
        NotifyIcon1.Visible = False
        End

    End Sub
    Private Sub GenericToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)

        RePromptGeneric()
        ToolStripStatusLabel1.Text = "0% = 0 of 0"
        a = 0
        c = 0
    End Sub

    ''' <summary>
    ''' The redraw runs before the counters are reset. RePromptBrand may therefore see a nonzero a
    ''' and leave the old score in the status, and the explicit "0% = 0 of 0" below is what clears
    ''' it. Switching modes always restarts the score.
    ''' </summary>
    Private Sub ByBrandsToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ByBrandsToolStripMenuItem.Click

        ' This also sets Mode to Brand. Later Skip, New and answer clicks stay in brand mode
        ' until another mode is chosen.
        RePromptBrand()
        ToolStripStatusLabel1.Text = "0% = 0 of 0"
        ' The counters are cleared only after the new question is drawn, so that question is the
        ' first one counted in the restarted score.
        a = 0
        c = 0
    End Sub

    Private Sub ByDrugClassToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ByDrugClassToolStripMenuItem.Click

        ' Sets Mode to DrugClass. The status reset below is needed for the same reason as in
        ' the brand switch.
        RePromptDrugClass()
        ToolStripStatusLabel1.Text = "0% = 0 of 0"
        a = 0
        c = 0
    End Sub

    Private Sub ByTreatmentToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ByTreatmentToolStripMenuItem.Click

        ' Sets Mode to Treatment. The score restarts through the assignments below, not
        ' through RePromptTreatment.
        RePromptTreatment()
        ToolStripStatusLabel1.Text = "0% = 0 of 0"
        a = 0
        c = 0
    End Sub

    Private Sub AbbreviationsToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles AbbreviationsToolStripMenuItem.Click

        ' Sets Mode to Abbreviations. RePromptAbbreviations writes the zero status only if a
        ' was already 0, so the line below covers the other case.
        RePromptAbbreviations()
        ToolStripStatusLabel1.Text = "0% = 0 of 0"
        a = 0
        c = 0
    End Sub
    Private Sub DrugStemsToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles DrugStemsToolStripMenuItem.Click

        ' Sets Mode to Stems. The counters are cleared after the redraw, so the first answer
        ' in this mode scores as "100% = 1 of 1" or "0% = 0 of 1".
        RePromptStems()
        ToolStripStatusLabel1.Text = "0% = 0 of 0"
        a = 0
        c = 0
    End Sub

    ''' <summary>
    ''' The menu item labelled Generics is wired here. It starts generic mode with a fresh score, in
    ''' the same order as the other mode switches.
    ''' </summary>
    Private Sub ByScientificNamesToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ByScientificNamesToolStripMenuItem.Click

        ' Calls RePromptGeneric, which sets Mode to Generic, so later answers, Skip and New stay
        ' in generic mode until another mode is chosen.
        RePromptGeneric()
        ToolStripStatusLabel1.Text = "0% = 0 of 0"
        a = 0
        c = 0
    End Sub
End Class
