''' <summary>
''' Works out one player's battle figures from army and land counts passed in as text: attack and
''' defence totals, a win chance, minimum and maximum land gain, troop losses, siege losses and
''' return time. The caller first sets the race code, period, advisers, spells and buildings through
''' the properties, then calls the calculators, which read those settings. Several calculators also
''' read Type_race, fort, campement, sort_humain, BonusRoyLycan or mtyperace from the joueur objects
''' at indexes 0 and 1 of the shared arrayjoueur. The type argument, 0 to 4, picks the rate table.
''' The loss and siege methods write result fields that the caller reads back through the matching
''' properties, and calculermin and calculermax both rely on ajuste_gain_parabole when the target is
''' at least as large as the attacker.
''' </summary>
Public Class joueur
    Private mtypejoueur As Integer
    ''' <summary>
    ''' Race code behind most special cases. The calculators compare it with values such as 1, 2, 3,
    ''' 4, 5, 7, 8, 9, 10, 11 and 12, and calculermin and calculermax also read it directly on
    ''' arrayjoueur(1), which works because private fields are reachable from another instance of
    ''' the same class.
    ''' </summary>
    Private mtyperace As Integer
    Private mtotalpoint As Long
    ''' <summary>
    ''' A fraction, not a percent: calculertotalpointatt subtracts the running total times this
    ''' value, so 0.25 turns 10000 points into 7500.
    ''' </summary>
    Private mMagmaluseau As Single
    Private mcercle As Integer
    ''' <summary>
    ''' A fraction added to the defence total in calculertotalpointdef: 0.2 raises it by 20% at that
    ''' step, before defense_dieux is applied.
    ''' </summary>
    Private mMagmur As Single
    Private mattfeu As Integer
    ''' <summary>
    ''' Only the value 1 counts. With type 0 it adds 20% to the attack total in
    ''' calculertotalpointatt and cuts the land gain rate by 30% in calculermin and calculermax.
    ''' </summary>
    Private mgargouille As Integer
    Private mhobbit As Integer
    Private mamazone As Integer
    ''' <summary>
    ''' When it is 1, attack gains 20%, but only for an army of guerriers alone, with no elite,
    ''' sentinel or archer and at least one guerrier.
    ''' </summary>
    Private mlycan As Integer
    ''' <summary>
    ''' Read through sort_humain on arrayjoueur(1) in calculertotalpointdef, where 1 adds peasants
    ''' and beggars at full value to the defence.
    ''' </summary>
    Private mhumain As Integer
    Private mMV As Integer
    Private marcebene As Integer
    Private mroysombre As Integer
    Private mroylicorne As Integer
    Private mroysoleil As Integer
    Private mHumainMV As Integer
    Private mGenieGuerrier As Integer
    Private mOrcElfebois As Integer
    Private mGenieVsGargouille As Integer
    Private metalon As Integer
    Private mbouclierglace As Integer
    Private mconschevaux As Integer
    Private mconsrapide As Integer
    ''' <summary>
    ''' Percent added to the race bonus in every loss method. It shrinks sentinel, archer, guerrier
    ''' and elite losses but never horse losses.
    ''' </summary>
    Private mconsperte As Integer
    ''' <summary>
    ''' Percent applied to the attack total after the water malus and the period bonus, so later
    ''' percentage steps compound on top of it.
    ''' </summary>
    Private mconsforceatt As Integer
    ''' <summary>
    ''' Percent added to the attack total after the expmage step and before the placeforte step.
    ''' </summary>
    Private msciencetactique As Integer
    ''' <summary>
    ''' Percent taken off the return time in calculerretour, except for type 4. The result is
    ''' rounded with CLng.
    ''' </summary>
    Private msciencelogistique As Integer
    Private mconselite As Integer
    ''' <summary>
    ''' Percent by which general_offensif is raised before being added to the attack total: 5000
    ''' with 10 adds 5500.
    ''' </summary>
    Private mconsgen As Integer
    ''' <summary>
    ''' Flat points added to the attack total after every percentage step, so none of them scale it.
    ''' </summary>
    Private mgeneraloff As Long
    ''' <summary>
    ''' Percent taken off the return time, except for type 4. The floor of 10 or 12 still applies
    ''' afterwards.
    ''' </summary>
    Private mmarcherapide As Integer
    ''' <summary>
    ''' Percent added to the defence total unless arrayjoueur(1) has race 9. Read on arrayjoueur(1),
    ''' it also lengthens the return time when that entry has race 9.
    ''' </summary>
    Private mfort As Long
    ''' <summary>
    ''' Read only on arrayjoueur(1): calculermin and calculermax lower the gain rate by this
    ''' percent.
    ''' </summary>
    Private mcampement As Long
    ''' <summary>
    ''' Each castle adds flat defence points: 1000 for race 8, 500 for any other race.
    ''' </summary>
    Private mchateaux As Long
    ''' <summary>
    ''' Flat defence added just before the conseiller_force_defense percent, so that percent also
    ''' scales it, unlike the attack general.
    ''' </summary>
    Private mgeneraldef As Long
    Private mconsforcedef As Long
    Private mbonusroi As Integer
    ''' <summary>
    ''' Percent applied last among the defence percentages, after magie_mur_defense.
    ''' </summary>
    Private mdefdieux As Integer
    ''' <summary>
    ''' Selects the land-gain rate table in calculermin and calculermax. Combined with race 9, the
    ''' value 1 adds 5% to attack.
    ''' </summary>
    Private mperiode As Integer
    ''' <summary>
    ''' Loss results. All four min loss methods write these min fields and all four max methods the
    ''' max fields, so each call overwrites the last one; read them through the properties before
    ''' the next call.
    ''' </summary>
    Private pertesentmin As Long
    Private perteguerriermin As Long
    Private perteelitemin As Long
    Private pertearchermin As Long
    Private pertechevauxmin As Long
    Private pertesentmax As Long
    Private perteguerriermax As Long
    Private perteelitemax As Long
    Private pertearchermax As Long
    Private pertechevauxmax As Long
    Private mbonusarchersiege As Integer
    ''' <summary>
    ''' Siege results, zeroed and refilled by each calculerarmessiege call.
    ''' </summary>
    Private pertesentsi As Long
    Private perteguerriersi As Long
    Private perteelitesi As Long
    Private pertearchersi As Long
    Private pertemursi As Long
    ''' <summary>
    ''' Percent that calculertotalpointatt scales by race: times 2.5 for race 11, times 3 for race
    ''' 12 and times 2 otherwise.
    ''' </summary>
    Private mplaceforte As Long
    ''' <summary>
    ''' A flag. The value 1 adds 10% attack and 7 points to the gain rate. The defence acre-gap
    ''' bonus runs only while it is 0.
    ''' </summary>
    Private mabandon As Integer
    Private mPrestige As Integer
    ''' <summary>
    ''' Read only from arrayjoueur(0) in calculertotalpointatt, whichever joueur is doing the
    ''' computing.
    ''' </summary>
    Private mBonusRoyLycan As Integer

    ''' <summary>
    ''' calculertotalpointatt adds this percent of the running total, reading it from the
    ''' arrayjoueur(0) entry rather than from the object that computes.
    ''' </summary>
    Public Property BonusRoyLycan() As Long
        Get
            BonusRoyLycan = mBonusRoyLycan
        End Get
        Set(ByVal Value As Long)
            mBonusRoyLycan = Value
        End Set
    End Property

    ''' <summary>
    ''' Scaled by race in calculertotalpointatt: a value of 10 gives +25% for race 11, +30% for race
    ''' 12 and +20% for the rest.
    ''' </summary>
    Public Property placeforte() As Long
        Get
            placeforte = mplaceforte
        End Get
        Set(ByVal Value As Long)
            mplaceforte = Value
        End Set
    End Property
    ''' <summary>
    ''' The siege loss properties expose the values calculerarmessiege writes, already clamped to
    ''' the counts that call received.
    ''' </summary>
    Public Property pertesent_si() As Long
        Get
            pertesent_si = pertesentsi
        End Get
        Set(ByVal Value As Long)
            pertesentsi = Value
        End Set
    End Property

    Public Property pertearcher_si() As Long
        Get
            pertearcher_si = pertearchersi
        End Get
        Set(ByVal Value As Long)
            pertearchersi = Value
        End Set
    End Property
    Public Property perteelite_si() As Long
        Get
            perteelite_si = perteelitesi
        End Get
        Set(ByVal Value As Long)
            perteelitesi = Value
        End Set
    End Property

    Public Property perteguerrier_si() As Long
        Get
            perteguerrier_si = perteguerriersi
        End Get
        Set(ByVal Value As Long)
            perteguerriersi = Value
        End Set
    End Property
    Public Property pertemur_si() As Long
        Get
            pertemur_si = pertemursi
        End Get
        Set(ByVal Value As Long)
            pertemursi = Value
        End Set
    End Property
    Public Property archer_siege() As Integer
        Get
            archer_siege = mbonusarchersiege
        End Get
        Set(ByVal Value As Integer)
            mbonusarchersiege = Value
        End Set
    End Property
    Public Property HumainVSMV() As Integer
        Get
            HumainVSMV = mHumainMV
        End Get
        Set(ByVal Value As Integer)
            mHumainMV = Value
        End Set
    End Property
    Public Property OrcVSElfesbois() As Integer
        Get
            OrcVSElfesbois = mOrcElfebois
        End Get
        Set(ByVal Value As Integer)
            mOrcElfebois = Value
        End Set
    End Property
    Public Property GenieMagevoleurGuerrier() As Integer
        Get
            GenieMagevoleurGuerrier = mGenieGuerrier
        End Get
        Set(ByVal Value As Integer)
            mGenieGuerrier = Value
        End Set
    End Property
    Public Property GenieVSGargouille() As Integer
        Get
            GenieVSGargouille = mGenieVsGargouille
        End Get
        Set(ByVal Value As Integer)
            mGenieVsGargouille = Value
        End Set
    End Property

    ''' <summary>
    ''' The min and max loss properties are written by the loss methods as a side effect; they hold
    ''' only the figures from the latest call of each kind.
    ''' </summary>
    Public Property pertesent_min() As Long
        Get
            pertesent_min = pertesentmin
        End Get
        Set(ByVal Value As Long)
            pertesentmin = Value
        End Set
    End Property
    ''' <summary>
    ''' Percent off the return time in calculerretour; ignored for type 4.
    ''' </summary>
    Public Property Marche_rapide() As Long
        Get
            Marche_rapide = mmarcherapide
        End Get
        Set(ByVal Value As Long)
            mmarcherapide = Value
        End Set
    End Property
    Public Property perteguerrier_min() As Long
        Get
            perteguerrier_min = perteguerriermin
        End Get
        Set(ByVal Value As Long)
            perteguerriermin = Value
        End Set
    End Property

    Public Property perteelite_min() As Long
        Get
            perteelite_min = perteelitemin
        End Get
        Set(ByVal Value As Long)
            perteelitemin = Value
        End Set
    End Property
    Public Property pertearcher_min() As Long
        Get
            pertearcher_min = pertearchermin
        End Get
        Set(ByVal Value As Long)
            pertearchermin = Value
        End Set
    End Property

    Public Property pertechevaux_min() As Long
        Get
            pertechevaux_min = pertechevauxmin
        End Get
        Set(ByVal Value As Long)
            pertechevauxmin = Value
        End Set
    End Property
    Public Property pertesent_max() As Long
        Get
            pertesent_max = pertesentmax
        End Get
        Set(ByVal Value As Long)
            pertesentmax = Value
        End Set
    End Property

    Public Property perteguerrier_max() As Long
        Get
            perteguerrier_max = perteguerriermax
        End Get
        Set(ByVal Value As Long)
            perteguerriermax = Value
        End Set
    End Property

    Public Property perteelite_max() As Long
        Get
            perteelite_max = perteelitemax
        End Get
        Set(ByVal Value As Long)
            perteelitemax = Value
        End Set
    End Property
    Public Property pertearcher_max() As Long
        Get
            pertearcher_max = pertearchermax
        End Get
        Set(ByVal Value As Long)
            pertearchermax = Value
        End Set
    End Property

    Public Property pertechevaux_max() As Long
        Get
            pertechevaux_max = pertechevauxmax
        End Get
        Set(ByVal Value As Long)
            pertechevauxmax = Value
        End Set
    End Property
    ''' <summary>
    ''' Periods 0 and 2 use identical rate tables in calculermin and calculermax, while 1 uses
    ''' higher ones. Any other value leaves the base rate at 0 before the abandon bonus.
    ''' </summary>
    Public Property periode() As Integer
        Get
            periode = mperiode
        End Get
        Set(ByVal Value As Integer)
            mperiode = Value
        End Set
    End Property
    Public Property prestige() As Integer
        Get
            prestige = mPrestige
        End Get
        Set(ByVal Value As Integer)
            mPrestige = Value
        End Set
    End Property
    ''' <summary>
    ''' Percent added to the defence total at the very end of the percentage chain.
    ''' </summary>
    Public Property defense_dieux() As Integer
        Get
            defense_dieux = mdefdieux
        End Get
        Set(ByVal Value As Integer)
            mdefdieux = Value
        End Set
    End Property
    Public Property bonus_roi() As Integer
        Get
            bonus_roi = mbonusroi
        End Get
        Set(ByVal Value As Integer)
            mbonusroi = Value
        End Set
    End Property
    ''' <summary>
    ''' Only 1 switches the attack and gain bonuses on, and only 0 lets the defence acre-gap bonus
    ''' run, so any other value does neither.
    ''' </summary>
    Public Property abandon() As Integer
        Get
            abandon = mabandon
        End Get
        Set(ByVal Value As Integer)
            mabandon = Value
        End Set
    End Property
    ''' <summary>
    ''' Percent applied to the defence total after castles and general_defensif have been added.
    ''' </summary>
    Public Property conseiller_force_defense() As Long
        Get
            conseiller_force_defense = mconsforcedef
        End Get
        Set(ByVal Value As Long)
            mconsforcedef = Value
        End Set
    End Property
    ''' <summary>
    ''' Whole time units, not a percent, subtracted from the return time before the percentage cuts;
    ''' skipped for type 4.
    ''' </summary>
    Public Property conseiller_rapide() As Long
        Get
            conseiller_rapide = mconsrapide
        End Get
        Set(ByVal Value As Long)
            mconsrapide = Value
        End Set
    End Property
    ''' <summary>
    ''' Flat defence points, later scaled by conseiller_force_defense, the expmage percent for type
    ''' 3, magie_mur_defense and defense_dieux.
    ''' </summary>
    Public Property general_defensif() As Long
        Get
            general_defensif = mgeneraldef
        End Get
        Set(ByVal Value As Long)
            mgeneraldef = Value
        End Set
    End Property
    Public Property chateaux() As Long
        Get
            chateaux = mchateaux
        End Get
        Set(ByVal Value As Long)
            mchateaux = Value
        End Set
    End Property
    Public Property fort() As Long
        Get
            fort = mfort
        End Get
        Set(ByVal Value As Long)
            mfort = Value
        End Set
    End Property
    ''' <summary>
    ''' Read on arrayjoueur(1) by calculermin and calculermax: 25 keeps 75% of the gain rate. A
    ''' value above 100 makes the rate negative, and the later guard then sets it to 0.25.
    ''' </summary>
    Public Property campement() As Long
        Get
            campement = mcampement
        End Get
        Set(ByVal Value As Long)
            mcampement = Value
        End Set
    End Property
    ''' <summary>
    ''' Flat attack points, raised by conseiller_general and added after all percentages.
    ''' </summary>
    Public Property general_offensif() As Long
        Get
            general_offensif = mgeneraloff
        End Get
        Set(ByVal Value As Long)
            mgeneraloff = Value
        End Set
    End Property
    Public Property conseiller_general() As Integer
        Get
            conseiller_general = mconsgen
        End Get
        Set(ByVal Value As Integer)
            mconsgen = Value
        End Set
    End Property
    ''' <summary>
    ''' Points added to each elite's clsrace attack value: 200 elites with 3 add 600 to the base.
    ''' </summary>
    Public Property conseiller_elite() As Integer
        Get
            conseiller_elite = mconselite
        End Get
        Set(ByVal Value As Integer)
            mconselite = Value
        End Set
    End Property
    Public Property science_logistique() As Integer
        Get
            science_logistique = msciencelogistique
        End Get
        Set(ByVal Value As Integer)
            msciencelogistique = Value
        End Set
    End Property
    Public Property science_tactique() As Integer
        Get
            science_tactique = msciencetactique
        End Get
        Set(ByVal Value As Integer)
            msciencetactique = Value
        End Set
    End Property
    Public Property conseiller_force_attaque() As Integer
        Get
            conseiller_force_attaque = mconsforceatt
        End Get
        Set(ByVal Value As Integer)
            mconsforceatt = Value
        End Set
    End Property
    ''' <summary>
    ''' Points added to each horse's clsrace value in attack. They are removed along with the horse
    ''' term when arrayjoueur(1) has race 1.
    ''' </summary>
    Public Property conseiller_chevaux() As Integer
        Get
            conseiller_chevaux = mconschevaux
        End Get
        Set(ByVal Value As Integer)
            mconschevaux = Value
        End Set
    End Property
    ''' <summary>
    ''' Percent cut on the four main troop losses, summed with any race bonus in every loss method.
    ''' </summary>
    Public Property conseiller_perte() As Integer
        Get
            conseiller_perte = mconsperte
        End Get
        Set(ByVal Value As Integer)
            mconsperte = Value
        End Set
    End Property
    Public Property bouclier_glace() As Integer
        Get
            bouclier_glace = mbouclierglace
        End Get
        Set(ByVal Value As Integer)
            mbouclierglace = Value
        End Set
    End Property
    Public Property arc_ebene() As Integer
        Get
            arc_ebene = marcebene
        End Get
        Set(ByVal Value As Integer)
            marcebene = Value
        End Set
    End Property
    Public Property roy_sombre() As Integer
        Get
            roy_sombre = mroysombre
        End Get
        Set(ByVal Value As Integer)
            mroysombre = Value
        End Set
    End Property
    Public Property roy_soleil() As Integer
        Get
            roy_soleil = mroysoleil
        End Get
        Set(ByVal Value As Integer)
            mroysoleil = Value
        End Set
    End Property
    Public Property roy_licorne() As Integer
        Get
            roy_licorne = mroylicorne
        End Get
        Set(ByVal Value As Integer)
            mroylicorne = Value
        End Set
    End Property
    Public Property etalon() As Integer
        Get
            etalon = metalon
        End Get
        Set(ByVal Value As Integer)
            metalon = Value
        End Set
    End Property
    ''' <summary>
    ''' Flag read as sort_gargouille; only 1 has an effect, and only when type is 0.
    ''' </summary>
    Public Property sort_gargouille() As Integer
        Get
            sort_gargouille = mgargouille
        End Get
        Set(ByVal Value As Integer)
            mgargouille = Value
        End Set
    End Property
    Public Property sort_hobbit() As Integer
        Get
            sort_hobbit = mhobbit
        End Get
        Set(ByVal Value As Integer)
            mhobbit = Value
        End Set
    End Property
    ''' <summary>
    ''' Flag for the guerrier-only attack bonus of 20%.
    ''' </summary>
    Public Property sort_lycan() As Integer
        Get
            sort_lycan = mlycan
        End Get
        Set(ByVal Value As Integer)
            mlycan = Value
        End Set
    End Property
    Public Property sort_amazone() As Integer
        Get
            sort_amazone = mamazone
        End Get
        Set(ByVal Value As Integer)
            mamazone = Value
        End Set
    End Property
    ''' <summary>
    ''' Flag read on arrayjoueur(1) in calculertotalpointdef; 1 adds peasants and beggars in full.
    ''' </summary>
    Public Property sort_humain() As Integer
        Get
            sort_humain = mhumain
        End Get
        Set(ByVal Value As Integer)
            mhumain = Value
        End Set
    End Property
    Public Property sort_MV_Archer() As Integer
        Get
            sort_MV_Archer = mMV
        End Get
        Set(ByVal Value As Integer)
            mMV = Value
        End Set
    End Property
    Public Property attaque_feu() As Integer
        Get
            attaque_feu = mattfeu
        End Get
        Set(ByVal Value As Integer)
            mattfeu = Value
        End Set
    End Property
    ''' <summary>
    ''' A fraction, not a percent: 0.1 raises the defence total by 10% at its step.
    ''' </summary>
    Public Property magie_mur_defense() As Single
        Get
            magie_mur_defense = mMagmur
        End Get
        Set(ByVal Value As Single)
            mMagmur = Value
        End Set
    End Property
    Public Property magie_cercle() As Single
        Get
            magie_cercle = mcercle
        End Get
        Set(ByVal Value As Single)
            mcercle = Value
        End Set
    End Property
    ''' <summary>
    ''' A fraction subtracted from the attack total; applied only when above 0.
    ''' </summary>
    Public Property Magie_malus_eau() As Single
        Get
            Magie_malus_eau = mMagmaluseau
        End Get
        Set(ByVal Value As Single)
            mMagmaluseau = Value
        End Set
    End Property
    Public Property Type_joueur() As Integer
        Get
            Type_joueur = mtypejoueur
        End Get
        Set(ByVal Value As Integer)
            mtypejoueur = Value
        End Set
    End Property
    ''' <summary>
    ''' Other joueur objects also read this on arrayjoueur entries: values 0, 1, 8, 9 and 15 there
    ''' change horses, armour, fort and return time.
    ''' </summary>
    Public Property Type_race() As Integer
        Get
            Type_race = mtyperace
        End Get
        Set(ByVal Value As Integer)
            mtyperace = Value
        End Set
    End Property
    ''' <summary>
    ''' Set by the constructor and the setter only. The total methods return their result and never
    ''' write this field.
    ''' </summary>
    Public Property totalpoint() As Long
        Get
            totalpoint = mtotalpoint
        End Get
        Set(ByVal Value As Long)
            mtotalpoint = Value
        End Set
    End Property
    ''' <summary>
    ''' Only player type, race and total come in. Every modifier and result field starts at 0, so a
    ''' new joueur computes with no bonus until its properties are set.
    ''' </summary>
    Public Sub New(ByVal typejoueur As Integer, ByVal typerace As Integer, ByVal totalpoint As Long)
        mtypejoueur = typejoueur
        mtyperace = typerace
        mtotalpoint = totalpoint
        mMagmaluseau = 0
        mMagmur = 0
        mattfeu = 0
        marcebene = 0
        mroylicorne = 0
        mroysoleil = 0
        mroysombre = 0
        mbouclierglace = 0
        mconschevaux = 0
        mconsforceatt = 0
        msciencetactique = 0
        msciencelogistique = 0
        mconselite = 0
        mconsgen = 0
        mgeneraloff = 0
        mfort = 0
        mcampement = 0
        mchateaux = 0
        mgeneraldef = 0
        mconsforcedef = 0
        mbonusroi = 0
        mdefdieux = 0
        mperiode = 0
        mconsperte = 0
        mconsrapide = 0
        pertesentmin = 0
        perteguerriermin = 0
        perteelitemin = 0
        pertearchermin = 0
        pertechevauxmin = 0
        pertesentmax = 0
        perteguerriermax = 0
        perteelitemax = 0
        pertearchermax = 0
        pertechevauxmax = 0
        mmarcherapide = 0
        mbonusarchersiege = 0
        perteelitesi = 0
        pertearchersi = 0
        pertesentsi = 0
        perteguerriersi = 0
        pertemursi = 0
        mgargouille = 0
        mhobbit = 0
        mamazone = 0
        mlycan = 0
        mabandon = 0
        mplaceforte = 0
        metalon = 0
        mHumainMV = 0
        mhumain = 0
        mMV = 0
        mOrcElfebois = 0
        mGenieVsGargouille = 0
        mPrestige = 0
        mGenieGuerrier = 0
        mBonusRoyLycan = 0
    End Sub

    ''' <summary>
    ''' Random siege losses. Nothing is returned; results land in the *_si properties and change
    ''' from one call to the next. A non-numeric troop, wall or siege engine count shows a message
    ''' and leaves every result at 0.
    ''' </summary>
    Public Function calculerarmessiege(ByVal elite As String, ByVal archer As String, ByVal sentinelle As String, ByVal guerrier As String, ByVal mur As String, ByVal onagre As String, ByVal trebuchet As String, ByVal ballis As String) As String
        ' Each onagre rolls 1 to 6 and hits on 5 or 6, one chance in three. A hit picks one of
        ' four troop kinds at random and kills 1 or 2 of it. Each trebuchet destroys one wall on a
        ' roll of 11 out of 1 to 11.
        Dim indice As Long
        Dim intnbr As Integer
        Dim intperte As Integer
        Dim maxsent As Long
        Dim maxarcher As Long
        Dim maxguerrier As Long
        Dim maxelite As Long
        Dim maxmur As Long
        ' The results are cleared before the input check, so a rejected call leaves zeros rather
        ' than the previous siege's figures.
        pertesentsi = 0
        pertearchersi = 0
        perteelitesi = 0
        perteguerriersi = 0
        pertemursi = 0
        If Not IsNumeric(elite) Or Not IsNumeric(archer) _
             Or Not IsNumeric(sentinelle) Or Not IsNumeric(guerrier) _
             Or Not IsNumeric(mur) Or Not IsNumeric(onagre) _
             Or Not IsNumeric(trebuchet) Or Not IsNumeric(ballis) Then

            MsgBox("Valeur non-numérique dans un champ critique", vbOKOnly, "Erreur de données")
            Exit Function
        End If
        ' Implicit text-to-Long conversions, made possible by the IsNumeric check above; these
        ' counts bound both the loop guards and the final clamp.
        maxsent = sentinelle
        maxarcher = archer
        maxguerrier = guerrier
        maxelite = elite
        maxmur = mur

        ' A count of 0 or less skips the loop. Since Rnd returns a value below 1, truncating 6 *
        ' Rnd() + 1 gives 1 to 6.
        For indice = 1 To onagre
            Randomize()
            intnbr = Fix((6 * Rnd()) + 1)
            ' Only 5 or 6 passes, so about a third of the onagres hit.
            If intnbr >= 5 Then
                Randomize()
                ' Second roll picks the troop kind from 1 to 4, third roll the loss of 1 or 2.
                intnbr = Fix((4 * Rnd()) + 1)
                Randomize()
                intperte = Fix((2 * Rnd()) + 1)
                Select Case intnbr

                    Case 1
                        ' The guard tests before adding, so a kind can overshoot by one: 9 losses
                        ' out of 10 plus 2 gives 11. The clamp after the loops brings it back to
                        ' 10.
                        If maxsent > 0 And pertesentsi < maxsent Then
                            pertesentsi = pertesentsi + intperte
                        End If
                    Case 2
                        If maxarcher > 0 And pertearchersi < maxarcher Then
                            pertearchersi = pertearchersi + intperte
                        End If
                    Case 3
                        If maxguerrier > 0 And perteguerriersi < maxguerrier Then
                            perteguerriersi = perteguerriersi + intperte
                        End If
                    Case 4
                        If maxelite > 0 And perteelitesi < maxelite Then
                            perteelitesi = perteelitesi + intperte
                        End If


                End Select
            End If
        Next


        ' Trebuchets touch only the wall count, never troops.
        For indice = 1 To trebuchet
            Randomize()
            ' Truncating 11 * Rnd() + 1 gives 1 to 11, and only 11 passes, about one roll in
            ' eleven.
            intnbr = Fix((11 * Rnd()) + 1)
            If intnbr > 10 Then
                ' The same pre-add guard as the troops, though the increment here is always 1, so
                ' a wall loss never passes the wall count.
                If maxmur > 0 And pertemursi < maxmur Then
                    pertemursi = pertemursi + 1
                End If
            End If
        Next


        ' Each ballista adds 2% to every loss, applied after both loops so it scales the combined
        ' rolls. With 5 ballistae, 7 losses become 7 + 7 * 10 / 100 = 7.7, which the Long field
        ' stores as 8.
        pertesentsi = pertesentsi + pertesentsi * (CLng(ballis) * 2) / 100
        pertearchersi = pertearchersi + pertearchersi * (CLng(ballis) * 2) / 100
        perteguerriersi = perteguerriersi + perteguerriersi * (CLng(ballis) * 2) / 100
        perteelitesi = perteelitesi + perteelitesi * (CLng(ballis) * 2) / 100
        pertemursi = pertemursi + pertemursi * (CLng(ballis) * 2) / 100

        ' The clamp runs last so that both the onagre overshoot and the ballista raise end within
        ' the counts passed in.
        If pertesentsi > maxsent Then pertesentsi = maxsent
        If pertearchersi > maxarcher Then pertearchersi = maxarcher
        If perteguerriersi > maxguerrier Then perteguerriersi = maxguerrier
        If perteelitesi > maxelite Then perteelitesi = maxelite
        If pertemursi > maxmur Then pertemursi = maxmur


    End Function
    ''' <summary>
    ''' Builds the attack total: troop points from the clsrace attack values plus advisers, flat
    ''' armour and voleur points, then a chain of percentage steps and last the flat general bonus.
    ''' Any non-numeric troop, peasant, beggar, voleur, expmage or armour text returns "0". The Long
    ''' total comes back as text.
    ''' </summary>
    Public Function calculertotalpointatt(ByVal objrace As clsrace, ByVal type As Integer, ByVal elite As String, ByVal archer As String, ByVal sentinelle As String, ByVal guerrier As String, ByVal chevaux As String, ByVal paysan As String, ByVal mendiant As String, ByVal acredef As String, ByVal acreatt As String, ByVal voleur As String, ByVal expmage As String, ByVal Armure As String) As String
        Dim temparmure As Long
        ' Every percentage step stores its Double result back into this Long, so each step rounds,
        ' with halves going to the even number, before the next step builds on it.
        Dim totalpoint As Long
        Dim tempsent As Long
        If Not IsNumeric(elite) Or Not IsNumeric(archer) _
            Or Not IsNumeric(sentinelle) Or Not IsNumeric(guerrier) _
            Or Not IsNumeric(chevaux) Or Not IsNumeric(paysan) _
            Or Not IsNumeric(mendiant) Or Not IsNumeric(voleur) _
            Or Not IsNumeric(expmage) Or Not IsNumeric(Armure) Then

            totalpoint = 0
            Return totalpoint
        End If
        ' Base attack: each troop count times its clsrace value. Elites also get conseiller_elite
        ' and horses conseiller_chevaux per unit.
        totalpoint = CLng(elite) * (objrace.eliteforceatt + mconselite) _
                        + CLng(guerrier) * objrace.guerrierforceatt + CLng(archer) * objrace.archerforceatt _
                        + CLng(sentinelle) * objrace.sentforceatt + CLng(chevaux) * (objrace.chevauxforce + mconschevaux)
        ' When arrayjoueur(1) has race 1, the horse term just added is subtracted again, so horses
        ' add nothing for this computation.
        If arrayjoueur(1).Type_race = 1 Then 'gargouile
            totalpoint = totalpoint - CLng(chevaux) * (objrace.chevauxforce + mconschevaux)
        End If
        ' Armour points are flat, skipped for type 4, and tripled when arrayjoueur(0) has race 15,
        ' a test that reads the shared array and not this object's race.
        If type <> 4 Then
            If arrayjoueur(0).Type_race = 15 Then
                temparmure = Armure * 3
            Else
                temparmure = Armure
            End If

            totalpoint = totalpoint + temparmure
        End If

        ' Voleurs add 3 points each for type 3, or 4 for race 7. Type 4 adds 4 each below for
        ' every race.
        If type = 3 Then 'attaque
            If mtyperace = 7 Then 'drakkendimm
                totalpoint = totalpoint + CLng(voleur) * 4
            Else
                totalpoint = totalpoint + CLng(voleur) * 3
            End If

        End If

        If type = 4 Then
            totalpoint = totalpoint + CLng(voleur) * 4
        End If
        ' The match is on the exact clsrace name text. Each sentinel, archer and guerrier pairs
        ' with one elite for 4 extra points: 300 such troops with 200 elites add 800, and 100 with
        ' 200 elites add 400.
        If objrace.nom = "Elfe noble" Then
            tempsent = CLng(sentinelle) + CLng(archer) + CLng(guerrier)
            If tempsent > CLng(elite) Then
                tempsent = elite
            End If
            totalpoint = totalpoint + tempsent * 4
        End If

        ' Runs only for a positive fraction; 0.25 on 10000 leaves 7500.
        If mMagmaluseau > 0 Then
            totalpoint = totalpoint - (totalpoint * mMagmaluseau)
        End If

        ' A 5% step that needs both period 1 and race 9.
        If mperiode = 1 And mtyperace = 9 Then ' si avril royaume elfique adeptbracelet
            totalpoint = totalpoint + totalpoint * 0.05
        End If
        ' The / operator always yields a Double in Visual Basic, so an Integer percent of 5
        ' becomes 0.05 instead of being cut to 0. Trace: base 1000, adviser 10 gives 1100, tactics
        ' 5 gives 1155, placeforte 2 for a common race gives 1155 + 46.2, stored as 1201.
        totalpoint = totalpoint + (totalpoint * (mconsforceatt / 100))
        ' All four counts are tested, so even one elite, sentinel or archer cancels the 20% bonus.
        If mlycan = 1 And CLng(elite) = 0 And CLng(sentinelle) = 0 And CLng(archer) = 0 And CLng(guerrier) > 0 Then
            totalpoint = totalpoint + (totalpoint * 0.2)
        End If

        ' A percent of the running total, read from arrayjoueur(0).
        totalpoint = totalpoint + ((arrayjoueur(0).BonusRoyLycan / 100) * totalpoint)

        ' The expmage text is converted by the division; only type 3 uses it here.
        If type = 3 Then
            totalpoint = totalpoint + (totalpoint * (expmage / 100))
        End If

        totalpoint = totalpoint + (totalpoint * (msciencetactique / 100))

        ' The place forte percent is scaled by race: 10 gives +25% for race 11, +30% for race 12
        ' and +20% otherwise.
        Select Case mtyperace
            Case 11 ' loup
                totalpoint = totalpoint + (totalpoint * ((mplaceforte / 100) * 2.5))
            Case 12 ' Nain
                totalpoint = totalpoint + (totalpoint * ((mplaceforte / 100) * 3))
            Case Else
                totalpoint = totalpoint + (totalpoint * ((mplaceforte / 100) * 2))
        End Select

        ' Type 4 gets a 20% step here, on top of its 4 points per voleur.
        If type = 4 Then
            totalpoint = totalpoint + (totalpoint * 0.2)
        End If
        ' Only the value 1 of abandon adds this 10%.
        If mabandon = 1 Then
            totalpoint = totalpoint + (totalpoint * 0.1)
        End If
        ' Needs both the flag at 1 and type 0, the same pairing that cuts the gain rate in
        ' calculermin.
        If mgargouille = 1 And type = 0 Then ' combat et gargouille
            totalpoint = totalpoint + totalpoint * 0.2
        End If
        ' Added after every percentage so none of them scale it; conseiller_general raises only
        ' the general itself: 5000 with 10 adds 5500.
        totalpoint = totalpoint + (mgeneraloff + (mgeneraloff * mconsgen / 100))


        Return totalpoint
    End Function
    ''' <summary>
    ''' Builds the defence total from the clsrace defence values, then peasants, voleurs, horses,
    ''' armour, fort, castles and the general, then a chain of percentages. Last comes a flat bonus
    ''' when the defender's acres fall well below the attacker's. Empty acre text counts as 0;
    ''' non-numeric troop, peasant, beggar, voleur, expmage or armour text returns "0".
    ''' </summary>
    Public Function calculertotalpointdef(ByVal objrace As clsrace, ByVal type As Integer, ByVal elite As String, ByVal archer As String, ByVal sentinelle As String, ByVal guerrier As String, ByVal chevaux As String, ByVal paysan As String, ByVal mendiant As String, ByVal acredef As String, ByVal acreatt As String, ByVal voleur As String, ByVal expmage As String, ByVal Armure As String) As String
        Dim totalpoint As Long
        Dim ecartacres As Long
        Dim seuil_acres_cibles As Single
        Dim tempArmure As Long
        ' Blank acre fields become 0 so the acre conversions in the gap bonus can still run.
        If acreatt = "" Then
            acreatt = 0
        End If
        If acredef = "" Then
            acredef = 0
        End If

        If Not IsNumeric(elite) Or Not IsNumeric(archer) _
           Or Not IsNumeric(sentinelle) Or Not IsNumeric(guerrier) _
           Or Not IsNumeric(chevaux) Or Not IsNumeric(paysan) _
           Or Not IsNumeric(mendiant) Or Not IsNumeric(voleur) _
           Or Not IsNumeric(expmage) Or Not IsNumeric(Armure) Then

            totalpoint = 0
            Return totalpoint
        End If

        ' Only the four troop kinds form the base; horses enter through the chevaux_def blocks
        ' alone.
        totalpoint = CLng(elite) * objrace.eliteforcedef + CLng(guerrier) * objrace.guerrierforcedef _
                    + CLng(archer) * objrace.archerforcedef _
                    + CLng(sentinelle) * objrace.sentforcedef
        'paysan


        If type = 1 Then 'defense
            ' Half of peasants plus beggars as a Double: 5 gives 2.5, and 100 + 2.5 is stored as
            ' 102 because halves round to even.
            totalpoint = totalpoint + (CLng(paysan) + CLng(mendiant)) / 2
        End If
        ' Types 3 and 4 both give 2 defence points per voleur.
        If type = 3 Or type = 4 Then
            totalpoint = totalpoint + CLng(voleur) * 2
        End If


        ' Needs a nonzero clsrace chevaux_def and race 8 on arrayjoueur(1). Each horse adds one
        ' point up to the troop count: 300 horses with 200 troops add 200, and 100 horses add 100.
        If objrace.chevaux_def <> 0 And arrayjoueur(1).Type_race = 8 Then
            If (CLng(guerrier) + CLng(archer) + CLng(sentinelle) + CLng(elite)) > CLng(chevaux) Then


                totalpoint = totalpoint + CLng(chevaux)

            Else
                totalpoint = totalpoint + (CLng(guerrier) + CLng(archer) + CLng(sentinelle) + CLng(elite))

            End If
        End If

        ' The same cap with 3 points per horse when arrayjoueur(1) has race 0: 300 horses and 200
        ' troops add 600.
        If objrace.chevaux_def <> 0 And arrayjoueur(1).Type_race = 0 Then
            If (CLng(guerrier) + CLng(archer) + CLng(sentinelle) + CLng(elite)) > CLng(chevaux) Then


                totalpoint = totalpoint + CLng(chevaux * 3)

            Else
                totalpoint = totalpoint + (CLng(guerrier) + CLng(archer) + CLng(sentinelle) + CLng(elite)) * 3

            End If
        End If

        ' Adds peasants and beggars in full, so with type 1 they count one and a half times.
        If arrayjoueur(1).sort_humain = 1 Then
            totalpoint = totalpoint + (CLng(paysan) + CLng(mendiant))
        End If
        ' Armour is skipped for type 4 and skipped entirely when arrayjoueur(0) has race 9;
        ' otherwise it is tripled when arrayjoueur(1) has race 15.
        If type <> 4 Then 'usurpateur ou maitre voleur
            If arrayjoueur(0).Type_race = 9 Then 'vampirique
            Else
                If arrayjoueur(1).Type_race = 15 Then
                    tempArmure = Armure * 3
                Else

                    tempArmure = Armure
                End If
                totalpoint = totalpoint + tempArmure

            End If
        End If
        ' Fort percent on everything so far, except when arrayjoueur(1) has race 9: fort 20 on
        ' 10000 gives 12000.
        If arrayjoueur(1).Type_race <> 9 Then 'vampirique
            totalpoint = totalpoint + (totalpoint * (mfort / 100))
        End If


        ' Castles are flat and added after the fort step, so fort never scales them.
        If mtyperace = 8 Then
            totalpoint = totalpoint + (mchateaux * 1000)
        Else
            totalpoint = totalpoint + (mchateaux * 500)
        End If

        ' The general is added before the adviser percent, so conseiller_force_defense scales
        ' castles and the general as well, unlike on the attack side.
        totalpoint = totalpoint + mgeneraldef
        totalpoint = totalpoint + (totalpoint * (mconsforcedef / 100))


        ' Only type 3 applies the expmage percent to defence.
        If type = 3 Then 'voleur
            totalpoint = totalpoint + (totalpoint * (expmage / 100))
        End If
        ' A fraction, so 0.1 adds 10% of the running total.
        totalpoint = totalpoint + (totalpoint * mMagmur)
        totalpoint = totalpoint + (totalpoint * (mdefdieux / 100))



        ' Runs for every type except 2, and only while abandon is 0. The three thresholds stack:
        ' attacker 1000 acres and defender 450 pass 700, 600 and 500, so the gap of 550 adds 5500
        ' + 13750 + 27500 = 46750. A defender of 650 passes only the first and adds 3500.
        If mabandon = 0 And (type = 0 Or type = 1 Or type = 3 Or type = 4) Then


            ' Threshold at 70% of the attacker's acres; the next two blocks use 60% and 50%.
            seuil_acres_cibles = CLng(acreatt) - CLng(CLng(acreatt) * 0.3)

            ' The comparison is strict, so a defender of exactly 700 acres against 1000 adds
            ' nothing.
            If CLng(acredef) < CLng(seuil_acres_cibles) Then
                ecartacres = CLng(acreatt) - CLng(acredef)
                totalpoint = totalpoint + (ecartacres * 10)


            End If

            ' Every block uses the full gap, not the part below its own threshold, so each passed
            ' threshold adds the whole gap again at a higher rate.
            seuil_acres_cibles = CLng(acreatt) - CLng(CLng(acreatt) * 0.4)


            If CLng(acredef) < CLng(seuil_acres_cibles) Then
                ecartacres = CLng(acreatt) - CLng(acredef)
                totalpoint = totalpoint + (ecartacres * 25)


            End If


            seuil_acres_cibles = CLng(acreatt) - CLng(CLng(acreatt) * 0.5)

            If CLng(acredef) < CLng(seuil_acres_cibles) Then
                ecartacres = CLng(acreatt) - CLng(acredef)
                totalpoint = totalpoint + (ecartacres * 50)

            End If
        End If


        ' The Long total is returned as text, like the attack total.
        Return totalpoint

    End Function
    ''' <summary>
    ''' Turns two totals into a win percent as text. Totals of 0 count as 1 so the divisions stay
    ''' defined. Away from the 50% tie, each percent of difference, measured against the smaller
    ''' total, moves the chance by 2.8 points: attack 1100 against defence 1000 gives 50 + 10 * 2.8
    ''' = 78%.
    ''' </summary>
    Public Function calculerchance(ByVal totaldef As String, ByVal totalatt As String) As String
        Dim calculchance As Single
        Dim diff As Long
        Dim pource As Long
        Dim ldef As Long
        Dim lattaq As Long
        ' Both arguments must convert to Long. No IsNumeric check runs here, so non-numeric text
        ' raises a conversion exception.
        lattaq = totalatt
        ldef = totaldef
        If lattaq = 0 Then
            lattaq = 1
        End If
        If ldef = 0 Then
            ldef = 1
        End If
        ' Equal totals, including two zeros, return "50%" at once.
        If lattaq = ldef Then
            calculchance = 50
            Return calculchance & "%"
        End If
        If lattaq > ldef Then
            diff = lattaq - ldef
            ' pource is a Long, so the lead is rounded to a whole percent first: a lead of 10.4%
            ' counts as 10 and gives 78.
            pource = (diff / ldef) * 100
            calculchance = 50 + (pource * 2.8)
            ' A lead of 18% already gives 100.4, so the chance is set to 99; the highest value
            ' below the cap is 97.6, at 17%.
            If calculchance >= 100 Then
                calculchance = 99
            End If
        End If
        If ldef > lattaq Then
            diff = ldef - lattaq
            pource = (diff / lattaq) * 100
            ' The mirror case: a deficit of 10% gives 22%, and from 18% on the result goes below 0
            ' and is set to 0.
            calculchance = 50 - (pource * 2.8)
            If calculchance < 0 Then
                calculchance = 0
            End If
        End If

        ' The Single is joined to "%" as it stands, so fractions show, as in "97.6%" or "2.4%".
        Return calculchance & "%"
    End Function
    ''' <summary>
    ''' Minimum land gain in acres from the target's acres (acredef) and the attacker's (acreatt). A
    ''' base percent from the period and type table is scaled down for a smaller target or bent by
    ''' ajuste_gain_parabole for an equal or bigger one. It is then adjusted for race, campement and
    ''' the gargouille flag, held to a floor and a cap, and applied to the target's acres.
    ''' calculermax repeats these steps with a higher table.
    ''' </summary>
    Public Function calculermin(ByVal acredef As String, ByVal acreatt As String, ByVal type As Integer) As String
        Dim tauxbase As Single
        Dim tauxinitial As Single
        Dim sommeparabole As Single
        Dim mingain As Long
        Dim lngacredef As Long
        Dim lngacreatt As Long
        Dim tauxajuster As Single

        ' Non-numeric acre text returns 0, given back as "0".
        If Not IsNumeric(acreatt) Or Not IsNumeric(acredef) Then

            Return 0
        End If

        ' Periods 0 and 2 hold identical tables. Any other period, or a type outside 0 to 4,
        ' leaves tauxbase at 0, so only abandon can give a rate.
        Select Case mperiode
            Case 0
                Select Case type
                    Case 0
                        ' Race 12 keeps 60% of the base for types 0 and 4 in periods 0 and 2: 8 *
                        ' 0.6 = 4.8.
                        If mtyperace = 12 Then
                            tauxbase = 8 * 0.6
                        Else
                            tauxbase = 8
                        End If
                    Case 1
                        tauxbase = 12
                    Case 2
                        tauxbase = 14
                    Case 3
                        tauxbase = 11
                    Case 4
                        If mtyperace = 12 Then
                            tauxbase = 3 * 0.6
                        Else
                            tauxbase = 3
                        End If
                End Select
            ' Period 1 raises types 0, 1 and 3 by 4 points and gives race 12 no reduction.
            Case 1
                Select Case type
                    Case 0
                        tauxbase = 12
                    Case 1
                        tauxbase = 16
                    Case 2
                        tauxbase = 14
                    Case 3
                        tauxbase = 15
                    Case 4
                        tauxbase = 3
                End Select
            Case 2
                Select Case type
                    Case 0
                        If mtyperace = 12 Then
                            tauxbase = 8 * 0.6
                        Else
                            tauxbase = 8
                        End If
                    Case 1
                        tauxbase = 12
                    Case 2
                        tauxbase = 14
                    Case 3
                        tauxbase = 11
                    Case 4
                        If mtyperace = 12 Then
                            tauxbase = 3 * 0.6
                        Else
                            tauxbase = 3
                        End If
                End Select
        End Select
        ' Adds 7 points to whatever the table gave: 8 becomes 15.
        If mabandon = 1 Then
            tauxbase = tauxbase + 7
        End If

        ' Implicit conversions; the IsNumeric check above makes them safe to run, and decimal acre
        ' text is rounded to whole acres.
        lngacredef = acredef
        lngacreatt = acreatt

        ' An attacker with 0 acres skips all rate work and gains 0, which also keeps the ratio
        ' below from dividing by zero.
        If lngacreatt <> 0 Then

            ' Ratio of the target's acres to the attacker's; below 1 the target is smaller.
            tauxajuster = lngacredef / lngacreatt
            tauxinitial = tauxajuster
            If tauxajuster < 1 Then
                ' For a smaller target the ceiling is the table rate itself, and since the rate is
                ' only multiplied by a ratio under 1, the later cap never lowers it.
                sommeparabole = tauxbase
                ' Each threshold passed keeps 40% of the ratio, and the thresholds stack. A ratio
                ' of 0.7 passes one and becomes 0.28, so a base of 8 drops to 2.24; 0.5 passes two
                ' and becomes 0.08; 0.3 passes all three and becomes 0.0192.
                If tauxinitial <= 0.8 Then
                    tauxajuster = tauxajuster - (tauxajuster * 0.6)
                End If
                If tauxinitial <= 0.6 Then
                    tauxajuster = tauxajuster - (tauxajuster * 0.6)
                End If
                If tauxinitial <= 0.4 Then
                    tauxajuster = tauxajuster - (tauxajuster * 0.6)
                End If
                tauxbase = tauxbase * tauxajuster

            ElseIf tauxajuster >= 1 Then

                ' Equal or bigger target: the parabola sets the ceiling. At 1000 against 1000 it
                ' returns the base unchanged, and a target of 2000 against 1000 halves it.
                sommeparabole = ajuste_gain_parabole(lngacredef, lngacreatt, tauxbase)

            End If

            ' For a bigger target the table rate always gives way to the parabola result here.
            If tauxbase > sommeparabole Then
                tauxbase = sommeparabole
            End If


            ' Race 11 raises the rate by 10%, after the parabola or ratio step.
            If mtyperace = 11 Then ' loup
                tauxbase = tauxbase + (tauxbase * 0.1)

            End If

            ' Reads the private race field of arrayjoueur(1) directly; race 10 there cuts the rate
            ' by 20%.
            If arrayjoueur(1).mtyperace = 10 Then 'goulls
                tauxbase = tauxbase - (tauxbase * 0.2)
            End If

            ' campement is a percent cut: 25 keeps 75% of the rate.
            If arrayjoueur(1).campement > 0 Then 'campemet
                tauxbase = tauxbase - (tauxbase * (arrayjoueur(1).campement / 100))
            End If
            ' Only flag value 1 together with type 0 triggers the 30% cut.
            If mgargouille = 1 And type = 0 Then ' combat et gargouille
                tauxbase = tauxbase - tauxbase * 0.3

            End If
            ' The test is true when the target has more than twice the attacker's acres; the rate
            ' is then raised to at least 2.5%.
            If CLng(acreatt * 2) < lngacredef Then 'si cible 50% plus grosse que attaquant
                If tauxbase < 2.5 Then
                    tauxbase = 2.5
                End If

            End If
            ' Only a negative rate is reset, which can happen when campement exceeds 100; a rate
            ' of exactly 0 stays 0.
            If tauxbase < 0 Then tauxbase = 0.25
            ' If the gain would pass 35% of the attacker's acres, the rate becomes 35 * acreatt /
            ' acredef, so the gain equals that 35%. An attacker of 100 against a target of 3000 at
            ' the 2.5 floor would take 75 acres and is held to 35.
            If (lngacredef * (tauxbase / 100)) > (acreatt * 0.35) Then
                tauxbase = (((acreatt * 0.35) * tauxbase) / (lngacredef * (tauxbase / 100)))
            End If

            ' The Long assignment rounds: 700 acres at 2.24% is 15.68, stored as 16.
            mingain = lngacredef * (tauxbase / 100)
            ' Type 3 keeps 88% of the gain, rounded again: 16 becomes 14.08, stored as 14.
            If type = 3 Then 'voleur
                mingain = mingain * 0.88
            End If

        Else
            ' The text "0" converts to 0 when stored in the Long.
            mingain = "0"
        End If
        Return mingain
    End Function

    ''' <summary>
    ''' Maximum land gain, computed by the same steps as calculermin. Each table entry is 4 points
    ''' higher except type 4, which stays at 3. A target of 700 against 1000 with type 0 in period 0
    ''' gets 12 * 0.28 = 3.36%, so 700 * 0.0336 = 23.52 is stored as 24, against a minimum of 16.
    ''' </summary>
    Public Function calculermax(ByVal acredef As String, ByVal acreatt As String, ByVal type As Integer) As String
        Dim tauxbasemax As Single
        Dim tauxinitial As Single
        Dim sommeparabole As Single
        Dim maxgain As Long
        Dim lngacredef As Long
        Dim lngacreatt As Long
        Dim tauxajuster As Single

        ' Non-numeric acre text returns 0, as in calculermin.
        If Not IsNumeric(acreatt) Or Not IsNumeric(acredef) Then

            Return 0
        End If

        ' Periods 0 and 2 share a table here too; any other period leaves the rate at 0 before
        ' abandon.
        Select Case mperiode
            Case 0
                Select Case type
                    Case 0
                        ' Race 12 keeps 60% for types 0 and 4 in periods 0 and 2: 12 * 0.6 = 7.2.
                        If mtyperace = 12 Then
                            tauxbasemax = 12 * 0.6
                        Else
                            tauxbasemax = 12
                        End If
                    Case 1
                        tauxbasemax = 16
                    Case 2
                        tauxbasemax = 18
                    Case 3
                        tauxbasemax = 15
                    Case 4
                        If mtyperace = 12 Then
                            tauxbasemax = 3 * 0.6
                        Else
                            tauxbasemax = 3
                        End If
                End Select
            Case 1
                Select Case type
                    Case 0
                        tauxbasemax = 16
                    Case 1
                        tauxbasemax = 20
                    Case 2
                        tauxbasemax = 18
                    Case 3
                        tauxbasemax = 19
                    Case 4
                        tauxbasemax = 3
                End Select
            Case 2
                Select Case type
                    Case 0
                        If mtyperace = 12 Then
                            tauxbasemax = 12 * 0.6
                        Else
                            tauxbasemax = 12
                        End If
                    Case 1
                        tauxbasemax = 16
                    Case 2
                        tauxbasemax = 18
                    Case 3
                        tauxbasemax = 15
                    Case 4
                        If mtyperace = 12 Then
                            tauxbasemax = 3 * 0.6
                        Else
                            tauxbasemax = 3
                        End If
                End Select
        End Select

        ' The same 7 points as in calculermin, so abandon lifts both bounds equally.
        If mabandon = 1 Then
            tauxbasemax = tauxbasemax + 7
        End If

        lngacredef = acredef
        lngacreatt = acreatt

        ' With 0 acres for the attacker the maximum is 0, matching calculermin.
        If lngacreatt <> 0 Then
            tauxajuster = lngacredef / lngacreatt
            tauxinitial = tauxajuster
            ' Tests the saved ratio; the working copy shrinks by 60% per threshold passed, as in
            ' calculermin.
            If tauxinitial < 1 Then
                sommeparabole = tauxbasemax
                If tauxinitial <= 0.8 Then
                    tauxajuster = tauxajuster - (tauxajuster * 0.6)
                End If
                If tauxinitial <= 0.6 Then
                    tauxajuster = tauxajuster - (tauxajuster * 0.6)
                End If
                If tauxinitial <= 0.4 Then
                    tauxajuster = tauxajuster - (tauxajuster * 0.6)
                End If
                tauxbasemax = tauxbasemax * tauxajuster

            ElseIf tauxajuster >= 1 Then

                ' The parabola gets the higher base, so at equal acres the maximum rate is the
                ' full table value.
                sommeparabole = ajuste_gain_parabole(lngacredef, lngacreatt, tauxbasemax)

            End If

            ' For a bigger target the maximum rate becomes the parabola result.
            If tauxbasemax > sommeparabole Then tauxbasemax = sommeparabole


            If mtyperace = 11 Then ' loup
                tauxbasemax = tauxbasemax + (tauxbasemax * 0.1)

            End If

            ' The same race-10 cut on arrayjoueur(1), so the ratio between maximum and minimum is
            ' preserved.
            If arrayjoueur(1).mtyperace = 10 Then 'goulls
                tauxbasemax = tauxbasemax - (tauxbasemax * 0.2)
            End If

            ' The same campement percent cut, read from arrayjoueur(1).
            If arrayjoueur(1).campement > 0 Then 'campement
                tauxbasemax = tauxbasemax - (tauxbasemax * (arrayjoueur(1).campement / 100))
            End If
            If mgargouille = 1 And type = 0 Then ' combat et gargouille
                tauxbasemax = tauxbasemax - tauxbasemax * 0.3

            End If
            ' The same 2.5% floor for a target more than twice the attacker's size, so when the
            ' floor binds on both methods, minimum and maximum can end up equal.
            If CLng(acreatt * 2) < lngacredef Then 'si cible 50% plus grosse que attaquant
                If tauxbasemax < 2.5 Then
                    tauxbasemax = 2.5
                End If

            End If
            If tauxbasemax < 0 Then tauxbasemax = 0.25
            ' The same 35%-of-attacker cap, so both bounds meet at that cap for very large
            ' targets.
            If (lngacredef * (tauxbasemax / 100)) > (acreatt * 0.35) Then
                tauxbasemax = (((acreatt * 0.35) * tauxbasemax) / (lngacredef * (tauxbasemax / 100)))
            End If

            ' The Long assignment rounds to whole acres, and type 3 then keeps 88%.
            maxgain = lngacredef * (tauxbasemax / 100)
            If type = 3 Then 'voleur
                maxgain = maxgain * 0.88
            End If

        Else
            maxgain = "0"
        End If
        Return maxgain
    End Function
    ''' <summary>
    ''' Fills the min loss fields from the troop counts passed in, using this method's rate table
    ''' for the given type. Each count is multiplied by a rate, reduced by the tower ratio, then by
    ''' the race bonus plus conseiller_perte, and finally doubled for race 5. Nothing is returned.
    ''' </summary>
    Public Function calculerperteattminDEF(ByVal type As Integer, ByVal elite As String, ByVal archer As String, ByVal sentinelle As String, ByVal guerrier As String, ByVal chevaux As String, ByVal acre As String, ByVal tour As String)
        ' Non-numeric text is replaced with 0, so these methods never stop early; a blank field
        ' simply means no losses for that troop kind.
        If Not IsNumeric(elite) Then
            elite = 0
        End If
        If Not IsNumeric(sentinelle) Then
            sentinelle = 0
        End If
        If Not IsNumeric(archer) Then
            archer = 0
        End If

        If Not IsNumeric(guerrier) Then
            guerrier = 0
        End If
        If Not IsNumeric(chevaux) Then
            chevaux = 0
        End If
        If Not IsNumeric(acre) Then
            acre = 0
        End If
        If Not IsNumeric(tour) Then
            tour = 0
        End If
        Dim pourcent As Integer
        Dim pourcentext As Integer
        Dim tauxtour As Single
        ' Race 9 skips the rates and zeroes every min field, horses included. A type outside 0 to
        ' 4 writes nothing, leaving the previous call's figures.
        If type = 0 Then
            If mtyperace <> 9 Then 'vampirique
                pourcent = 3
                ' Text times a Double rate, stored in a Long with halves going to even: 150
                ' sentinels at 3% is 4.5, stored as 4.
                pertesentmin = sentinelle * (pourcent / 100)
                pourcent = 9
                perteguerriermin = guerrier * (pourcent / 100)
                pourcent = 5
                perteelitemin = CLng(elite) * (pourcent / 100)
                ' Archer and horse rates are written as decimals; horse losses get no tower, bonus
                ' or race 5 adjustment.
                pertearchermin = archer * 0.04
                pertechevauxmin = chevaux * 0.1
                ' tauxtour is towers over acres times 3, capped at 0.9. Ten towers on 100 acres
                ' give 0.3, so 30 sentinel losses become 30 - 9 = 21. With acre at 0 and towers
                ' above 0, the division gives infinity, which the cap turns into 0.9.
                If CLng(tour) > 0 Then
                    tauxtour = ((tour / acre) * 3)
                    If tauxtour > 0.9 Then tauxtour = 0.9
                    pertesentmin = pertesentmin - CLng(pertesentmin * tauxtour)
                    pertearchermin = pertearchermin - CLng(pertearchermin * tauxtour)
                    perteguerriermin = perteguerriermin - CLng(perteguerriermin * tauxtour)
                    perteelitemin = perteelitemin - CLng(perteelitemin * tauxtour)
                End If

                Dim bonus As Integer
                bonus = 0
                ' Race 4 gets 25% off for this type; race 1's 50% appears only under type 2 in
                ' this method.
                If mtyperace = 4 Then  'qel ninja
                    bonus = 25
                End If
                ' The race bonus and the adviser percent are summed before use: race 4 with
                ' conseiller_perte 10 cuts 35%, so 21 becomes 21 - CLng(7.35) = 14.
                If bonus <> 0 Or mconsperte <> 0 Then
                    pourcentext = bonus + mconsperte

                    pertesentmin = pertesentmin - CLng(pertesentmin * (pourcentext / 100))
                    pertearchermin = pertearchermin - CLng(pertearchermin * (pourcentext / 100))
                    perteguerriermin = perteguerriermin - CLng(perteguerriermin * (pourcentext / 100))
                    perteelitemin = perteelitemin - CLng(perteelitemin * (pourcentext / 100))
                End If


            Else
                pertesentmin = 0
                pertearchermin = 0
                perteguerriermin = 0
                perteelitemin = 0
                pertechevauxmin = 0
            End If
        End If
        ' Type 1 has the heaviest sentinel and guerrier rates after type 4 here: 1000 guerriers
        ' lose 140 before towers.
        If type = 1 Then
            If mtyperace <> 9 Then 'vampirique
                pourcent = 9
                pertesentmin = sentinelle * (pourcent / 100)
                pourcent = 14
                perteguerriermin = guerrier * (pourcent / 100)
                pourcent = 5
                perteelitemin = CLng(elite) * (pourcent / 100)
                pertearchermin = archer * 0.06
                pertechevauxmin = chevaux * 0.14
                ' The same tower reduction as type 0, applied to the four main troop kinds only.
                If CLng(tour) > 0 Then
                    tauxtour = ((tour / acre) * 3)
                    If tauxtour > 0.9 Then tauxtour = 0.9
                    pertesentmin = pertesentmin - CLng(pertesentmin * tauxtour)
                    pertearchermin = pertearchermin - CLng(pertearchermin * tauxtour)
                    perteguerriermin = perteguerriermin - CLng(perteguerriermin * tauxtour)
                    perteelitemin = perteelitemin - CLng(perteelitemin * tauxtour)
                End If

                Dim bonus As Integer
                bonus = 0
                If mtyperace = 4 Then  'qel ninja
                    bonus = 25
                End If

                If bonus <> 0 Or mconsperte <> 0 Then
                    pourcentext = bonus + mconsperte

                    pertesentmin = pertesentmin - CLng(pertesentmin * (pourcentext / 100))
                    pertearchermin = pertearchermin - CLng(pertearchermin * (pourcentext / 100))
                    perteguerriermin = perteguerriermin - CLng(perteguerriermin * (pourcentext / 100))
                    perteelitemin = perteelitemin - CLng(perteelitemin * (pourcentext / 100))
                End If


            Else
                pertesentmin = 0
                pertearchermin = 0
                perteguerriermin = 0
                perteelitemin = 0
                pertechevauxmin = 0
            End If
        End If
        ' Type 2 uses race 1 and 50% as its bonus instead of race 4 and 25%.
        If type = 2 Then
            If mtyperace <> 9 Then 'vampirique
                pourcent = 3
                pertesentmin = sentinelle * (pourcent / 100)
                pourcent = 4
                perteguerriermin = guerrier * (pourcent / 100)
                pourcent = 7
                perteelitemin = CLng(elite) * (pourcent / 100)

                pertearchermin = archer * 0.04
                pertechevauxmin = chevaux * 0.1
                If CLng(tour) > 0 Then
                    tauxtour = ((tour / acre) * 3)
                    If tauxtour > 0.9 Then tauxtour = 0.9
                    pertesentmin = pertesentmin - CLng(pertesentmin * tauxtour)
                    pertearchermin = pertearchermin - CLng(pertearchermin * tauxtour)
                    perteguerriermin = perteguerriermin - CLng(perteguerriermin * tauxtour)
                    perteelitemin = perteelitemin - CLng(perteelitemin * tauxtour)
                End If

                Dim bonus As Integer
                bonus = 0
                ' A race 1 player with conseiller_perte 10 cuts 60%, so 40 guerrier losses become
                ' 16.
                If mtyperace = 1 Then  'orc
                    bonus = 50
                End If
                If bonus <> 0 Or mconsperte <> 0 Then
                    pourcentext = bonus + mconsperte

                    pertesentmin = pertesentmin - CLng(pertesentmin * (pourcentext / 100))
                    pertearchermin = pertearchermin - CLng(pertearchermin * (pourcentext / 100))
                    perteguerriermin = perteguerriermin - CLng(perteguerriermin * (pourcentext / 100))
                    perteelitemin = perteelitemin - CLng(perteelitemin * (pourcentext / 100))
                End If


            Else
                pertesentmin = 0
                pertearchermin = 0
                perteguerriermin = 0
                perteelitemin = 0
                pertechevauxmin = 0
            End If
        End If
        ' Type 3 repeats the type 0 rates and bonus exactly.
        If type = 3 Then
            If mtyperace <> 9 Then 'vampirique
                pourcent = 3
                pertesentmin = sentinelle * (pourcent / 100)
                pourcent = 9
                perteguerriermin = guerrier * (pourcent / 100)
                pourcent = 5
                perteelitemin = CLng(elite) * (pourcent / 100)

                pertearchermin = archer * 0.04
                pertechevauxmin = chevaux * 0.1
                If CLng(tour) > 0 Then
                    tauxtour = ((tour / acre) * 3)
                    If tauxtour > 0.9 Then tauxtour = 0.9
                    pertesentmin = pertesentmin - CLng(pertesentmin * tauxtour)
                    pertearchermin = pertearchermin - CLng(pertearchermin * tauxtour)
                    perteguerriermin = perteguerriermin - CLng(perteguerriermin * tauxtour)
                    perteelitemin = perteelitemin - CLng(perteelitemin * tauxtour)
                End If

                Dim bonus As Integer
                bonus = 0
                If mtyperace = 4 Then  'qel ninja
                    bonus = 25
                End If
                If bonus <> 0 Or mconsperte <> 0 Then
                    pourcentext = bonus + mconsperte
                    pertesentmin = pertesentmin - CLng(pertesentmin * (pourcentext / 100))
                    pertearchermin = pertearchermin - CLng(pertearchermin * (pourcentext / 100))
                    perteguerriermin = perteguerriermin - CLng(perteguerriermin * (pourcentext / 100))
                    perteelitemin = perteelitemin - CLng(perteelitemin * (pourcentext / 100))
                End If


            Else
                pertesentmin = 0
                pertearchermin = 0
                perteguerriermin = 0
                perteelitemin = 0
                pertechevauxmin = 0
            End If
        End If
        ' Type 4 has the highest rates in this table: 1000 guerriers lose 160 and 100 horses lose
        ' 20 before any reduction.
        If type = 4 Then
            If mtyperace <> 9 Then 'vampirique
                pourcent = 9
                pertesentmin = sentinelle * (pourcent / 100)
                pourcent = 16
                perteguerriermin = guerrier * (pourcent / 100)
                pourcent = 8
                perteelitemin = CLng(elite) * (pourcent / 100)

                pertearchermin = archer * 0.1
                pertechevauxmin = chevaux * 0.2
                If CLng(tour) > 0 Then
                    tauxtour = ((tour / acre) * 3)
                    If tauxtour > 0.9 Then tauxtour = 0.9
                    pertesentmin = pertesentmin - CLng(pertesentmin * tauxtour)
                    pertearchermin = pertearchermin - CLng(pertearchermin * tauxtour)
                    perteguerriermin = perteguerriermin - CLng(perteguerriermin * tauxtour)
                    perteelitemin = perteelitemin - CLng(perteelitemin * tauxtour)
                End If

                Dim bonus As Integer
                bonus = 0
                If mtyperace = 4 Then  'qel ninja
                    bonus = 25
                End If
                If bonus <> 0 Or mconsperte <> 0 Then
                    pourcentext = bonus + mconsperte

                    pertesentmin = pertesentmin - CLng(pertesentmin * (pourcentext / 100))
                    pertearchermin = pertearchermin - CLng(pertearchermin * (pourcentext / 100))
                    perteguerriermin = perteguerriermin - CLng(perteguerriermin * (pourcentext / 100))
                    perteelitemin = perteelitemin - CLng(perteelitemin * (pourcentext / 100))
                End If


            Else
                pertesentmin = 0
                pertearchermin = 0
                perteguerriermin = 0
                perteelitemin = 0
                pertechevauxmin = 0
            End If
        End If

        ' The doubling runs after all types, so it also doubles the tower and bonus reductions'
        ' results; horse losses stay as they were.
        If mtyperace = 5 Then 'nain
            pertesentmin = pertesentmin * 2
            pertearchermin = pertearchermin * 2
            perteguerriermin = perteguerriermin * 2
            perteelitemin = perteelitemin * 2

        End If

    End Function
    ''' <summary>
    ''' Fills the max loss fields with the same steps as calculerperteattminDEF and higher or equal
    ''' rates. Here race 1 gets the 50% bonus for most types; for type 1 race 1 gets 35% and race 4
    ''' gets 5%.
    ''' </summary>
    Public Function calculerperteattmaxDEF(ByVal type As Integer, ByVal elite As String, ByVal archer As String, ByVal sentinelle As String, ByVal guerrier As String, ByVal chevaux As String, ByVal acre As String, ByVal tour As String)
        If Not IsNumeric(elite) Then
            elite = 0
        End If
        If Not IsNumeric(sentinelle) Then
            sentinelle = 0
        End If
        If Not IsNumeric(archer) Then
            archer = 0
        End If

        If Not IsNumeric(guerrier) Then
            guerrier = 0
        End If
        If Not IsNumeric(chevaux) Then
            chevaux = 0
        End If
        If Not IsNumeric(acre) Then
            acre = 0
        End If
        If Not IsNumeric(tour) Then
            tour = 0
        End If
        Dim pourcent As Integer
        Dim pourcentext As Integer
        Dim tauxtour As Single
        ' Type 0 maximum: 1000 guerriers lose 120 before towers, against 90 for the minimum.
        If type = 0 Then
            If mtyperace <> 9 Then 'vampirique
                pourcent = 6
                pertesentmax = sentinelle * (pourcent / 100)
                pourcent = 12
                perteguerriermax = guerrier * (pourcent / 100)
                pourcent = 8
                perteelitemax = CLng(elite) * (pourcent / 100)
                pertearchermax = archer * 0.04
                pertechevauxmax = chevaux * 0.1
                If CLng(tour) > 0 Then
                    tauxtour = ((tour / acre) * 3)
                    If tauxtour > 0.9 Then tauxtour = 0.9
                    pertesentmax = pertesentmax - CLng(pertesentmax * tauxtour)
                    pertearchermax = pertearchermax - CLng(pertearchermax * tauxtour)
                    perteguerriermax = perteguerriermax - CLng(perteguerriermax * tauxtour)
                    perteelitemax = perteelitemax - CLng(perteelitemax * tauxtour)
                End If

                Dim bonus As Integer
                bonus = 0
                ' Unlike the minimum method, type 0 here gives the bonus to race 1 rather than
                ' race 4.
                If mtyperace = 1 Then  'orc
                    bonus = 50
                End If


                If bonus <> 0 Or mconsperte <> 0 Then
                    pourcentext = bonus + mconsperte

                    pertesentmax = pertesentmax - CLng(pertesentmax * (pourcentext / 100))
                    pertearchermax = pertearchermax - CLng(pertearchermax * (pourcentext / 100))
                    perteguerriermax = perteguerriermax - CLng(perteguerriermax * (pourcentext / 100))
                    perteelitemax = perteelitemax - CLng(perteelitemax * (pourcentext / 100))
                End If

            Else
                pertesentmax = 0
                pertearchermax = 0
                perteguerriermax = 0
                perteelitemax = 0
                pertechevauxmax = 0
            End If
        End If
        If type = 1 Then
            If mtyperace <> 9 Then 'vampirique
                pourcent = 11
                pertesentmax = sentinelle * (pourcent / 100)
                pourcent = 23
                perteguerriermax = guerrier * (pourcent / 100)
                pourcent = 8
                perteelitemax = CLng(elite) * (pourcent / 100)
                pertearchermax = archer * 0.06
                pertechevauxmax = chevaux * 0.14
                If CLng(tour) > 0 Then
                    tauxtour = ((tour / acre) * 3)
                    If tauxtour > 0.9 Then tauxtour = 0.9
                    pertesentmax = pertesentmax - CLng(pertesentmax * tauxtour)
                    pertearchermax = pertearchermax - CLng(pertearchermax * tauxtour)
                    perteguerriermax = perteguerriermax - CLng(perteguerriermax * tauxtour)
                    perteelitemax = perteelitemax - CLng(perteelitemax * tauxtour)
                End If

                Dim bonus As Integer
                bonus = 0
                ' Type 1 is the only type with two race bonuses here; a race can match only one of
                ' them.
                If mtyperace = 1 Then  'orc
                    bonus = 35
                End If
                If mtyperace = 4 Then  'qel ninja
                    bonus = 5
                End If

                If bonus <> 0 Or mconsperte <> 0 Then
                    pourcentext = bonus + mconsperte

                    pertesentmax = pertesentmax - CLng(pertesentmax * (pourcentext / 100))
                    pertearchermax = pertearchermax - CLng(pertearchermax * (pourcentext / 100))
                    perteguerriermax = perteguerriermax - CLng(perteguerriermax * (pourcentext / 100))
                    perteelitemax = perteelitemax - CLng(perteelitemax * (pourcentext / 100))
                End If

            Else
                pertesentmax = 0
                pertearchermax = 0
                perteguerriermax = 0
                perteelitemax = 0
                pertechevauxmax = 0
            End If
        End If
        ' Type 2 gives race 1 the same 50% as in the minimum method.
        If type = 2 Then 'si offensive
            If mtyperace <> 9 Then 'vampirique
                pourcent = 5
                pertesentmax = sentinelle * (pourcent / 100)
                pourcent = 8
                perteguerriermax = guerrier * (pourcent / 100)
                pourcent = 9
                perteelitemax = CLng(elite) * (pourcent / 100)
                pertearchermax = archer * 0.04
                pertechevauxmax = chevaux * 0.1
                If CLng(tour) > 0 Then
                    tauxtour = ((tour / acre) * 3)
                    If tauxtour > 0.9 Then tauxtour = 0.9
                    pertesentmax = pertesentmax - CLng(pertesentmax * tauxtour)
                    pertearchermax = pertearchermax - CLng(pertearchermax * tauxtour)
                    perteguerriermax = perteguerriermax - CLng(perteguerriermax * tauxtour)
                    perteelitemax = perteelitemax - CLng(perteelitemax * tauxtour)
                End If

                Dim bonus As Integer
                bonus = 0
                If mtyperace = 1 Then  'orc
                    bonus = 50
                End If
                If bonus <> 0 Or mconsperte <> 0 Then
                    pourcentext = bonus + mconsperte

                    pertesentmax = pertesentmax - CLng(pertesentmax * (pourcentext / 100))
                    pertearchermax = pertearchermax - CLng(pertearchermax * (pourcentext / 100))
                    perteguerriermax = perteguerriermax - CLng(perteguerriermax * (pourcentext / 100))
                    perteelitemax = perteelitemax - CLng(perteelitemax * (pourcentext / 100))
                End If


            Else
                pertesentmax = 0
                pertearchermax = 0
                perteguerriermax = 0
                perteelitemax = 0
                pertechevauxmax = 0
            End If
        End If
        If type = 3 Then
            If mtyperace <> 9 Then 'vampirique
                pourcent = 6
                pertesentmax = sentinelle * (pourcent / 100)
                pourcent = 12
                perteguerriermax = guerrier * (pourcent / 100)
                pourcent = 8
                perteelitemax = CLng(elite) * (pourcent / 100)
                pertearchermax = archer * 0.04
                pertechevauxmax = chevaux * 0.1
                If CLng(tour) > 0 Then
                    tauxtour = ((tour / acre) * 3)
                    If tauxtour > 0.9 Then tauxtour = 0.9
                    pertesentmax = pertesentmax - CLng(pertesentmax * tauxtour)
                    pertearchermax = pertearchermax - CLng(pertearchermax * tauxtour)
                    perteguerriermax = perteguerriermax - CLng(perteguerriermax * tauxtour)
                    perteelitemax = perteelitemax - CLng(perteelitemax * tauxtour)
                End If

                Dim bonus As Integer
                bonus = 0
                If mtyperace = 1 Then  'orc
                    bonus = 50
                End If
                If bonus <> 0 Or mconsperte <> 0 Then
                    pourcentext = bonus + mconsperte

                    pertesentmax = pertesentmax - CLng(pertesentmax * (pourcentext / 100))
                    pertearchermax = pertearchermax - CLng(pertearchermax * (pourcentext / 100))
                    perteguerriermax = perteguerriermax - CLng(perteguerriermax * (pourcentext / 100))
                    perteelitemax = perteelitemax - CLng(perteelitemax * (pourcentext / 100))
                End If

            Else
                pertesentmax = 0
                pertearchermax = 0
                perteguerriermax = 0
                perteelitemax = 0
                pertechevauxmax = 0
            End If
        End If
        ' Type 4 maximum: 1000 sentinels lose 120, 1000 guerriers 190.
        If type = 4 Then
            If mtyperace <> 9 Then 'vampirique
                pourcent = 12
                pertesentmax = sentinelle * (pourcent / 100)
                pourcent = 19
                perteguerriermax = guerrier * (pourcent / 100)
                pourcent = 9
                perteelitemax = CLng(elite) * (pourcent / 100)
                pertearchermax = archer * 0.1
                pertechevauxmax = chevaux * 0.2
                If CLng(tour) > 0 Then
                    tauxtour = ((tour / acre) * 3)
                    If tauxtour > 0.9 Then tauxtour = 0.9
                    pertesentmax = pertesentmax - CLng(pertesentmax * tauxtour)
                    pertearchermax = pertearchermax - CLng(pertearchermax * tauxtour)
                    perteguerriermax = perteguerriermax - CLng(perteguerriermax * tauxtour)
                    perteelitemax = perteelitemax - CLng(perteelitemax * tauxtour)
                End If
                Dim bonus As Integer
                bonus = 0
                If mtyperace = 1 Then  'orc
                    bonus = 50
                End If
                If bonus <> 0 Or mconsperte <> 0 Then
                    pourcentext = bonus + mconsperte

                    pertesentmax = pertesentmax - CLng(pertesentmax * (pourcentext / 100))
                    pertearchermax = pertearchermax - CLng(pertearchermax * (pourcentext / 100))
                    perteguerriermax = perteguerriermax - CLng(perteguerriermax * (pourcentext / 100))
                    perteelitemax = perteelitemax - CLng(perteelitemax * (pourcentext / 100))
                End If
            Else
                pertesentmax = 0
                pertearchermax = 0
                perteguerriermax = 0
                perteelitemax = 0
                pertechevauxmax = 0
            End If

        End If
        ' Race 5 doubles the four main maxima after every reduction, matching the minimum method.
        If mtyperace = 5 Then 'nain
            pertesentmax = pertesentmax * 2
            pertearchermax = pertearchermax * 2
            perteguerriermax = perteguerriermax * 2
            perteelitemax = perteelitemax * 2

        End If
    End Function
    ''' <summary>
    ''' Fills the min fields for the four troop kinds, with no horse argument. The race 9 branch
    ''' zeroes only those four fields, so pertechevauxmin keeps its previous value.
    ''' </summary>
    Public Function calculerpertedefminVIC(ByVal type As Integer, ByVal elite As String, ByVal archer As String, ByVal sentinelle As String, ByVal guerrier As String, ByVal acre As String, ByVal tour As String)
        ' Non-numeric counts become 0, as in the other loss methods.
        If Not IsNumeric(elite) Then
            elite = 0
        End If
        If Not IsNumeric(sentinelle) Then
            sentinelle = 0
        End If
        If Not IsNumeric(archer) Then
            archer = 0
        End If

        If Not IsNumeric(guerrier) Then
            guerrier = 0
        End If

        If Not IsNumeric(acre) Then
            acre = 0
        End If
        If Not IsNumeric(tour) Then
            tour = 0
        End If
        Dim pourcent As Integer
        Dim pourcentext As Integer
        Dim tauxtour As Single

        ' Type 0 rates here are low: 1000 guerriers lose 30 before towers.
        If type = 0 Then
            If mtyperace <> 9 Then 'vampirique
                pourcent = 2
                pertesentmin = sentinelle * (pourcent / 100)
                pourcent = 3
                perteguerriermin = guerrier * (pourcent / 100)
                pourcent = 2
                perteelitemin = CLng(elite) * (pourcent / 100)
                pertearchermin = archer * 0.02
                ' The same tower reduction: 10 towers on 100 acres take 30% off each of the four
                ' losses, each cut rounded with CLng before subtracting.
                If CLng(tour) > 0 Then
                    tauxtour = ((tour / acre) * 3)
                    If tauxtour > 0.9 Then tauxtour = 0.9
                    pertesentmin = pertesentmin - CLng(pertesentmin * tauxtour)
                    pertearchermin = pertearchermin - CLng(pertearchermin * tauxtour)
                    perteguerriermin = perteguerriermin - CLng(perteguerriermin * tauxtour)
                    perteelitemin = perteelitemin - CLng(perteelitemin * tauxtour)
                End If

                Dim bonus As Integer
                bonus = 0
                If mtyperace = 4 Then  'qel ninja
                    bonus = 25
                End If
                If bonus <> 0 Or mconsperte <> 0 Then
                    pourcentext = bonus + mconsperte

                    pertesentmin = pertesentmin - CLng(pertesentmin * (pourcentext / 100))
                    pertearchermin = pertearchermin - CLng(pertearchermin * (pourcentext / 100))
                    perteguerriermin = perteguerriermin - CLng(perteguerriermin * (pourcentext / 100))
                    perteelitemin = perteelitemin - CLng(perteelitemin * (pourcentext / 100))
                End If


            Else
                pertesentmin = 0
                pertearchermin = 0
                perteguerriermin = 0
                perteelitemin = 0
            End If
        End If
        ' Type 1 keeps archers at 1%, the lowest archer rate in this method.
        If type = 1 Then
            If mtyperace <> 9 Then 'vampirique
                pourcent = 2
                pertesentmin = sentinelle * (pourcent / 100)
                pourcent = 4
                perteguerriermin = guerrier * (pourcent / 100)
                pourcent = 2
                perteelitemin = CLng(elite) * (pourcent / 100)
                pertearchermin = archer * 0.01
                If CLng(tour) > 0 Then
                    tauxtour = ((tour / acre) * 3)
                    If tauxtour > 0.9 Then tauxtour = 0.9
                    pertesentmin = pertesentmin - CLng(pertesentmin * tauxtour)
                    pertearchermin = pertearchermin - CLng(pertearchermin * tauxtour)
                    perteguerriermin = perteguerriermin - CLng(perteguerriermin * tauxtour)
                    perteelitemin = perteelitemin - CLng(perteelitemin * tauxtour)
                End If
                Dim bonus As Integer
                bonus = 0
                If mtyperace = 4 Then  'qel ninja
                    bonus = 25
                End If
                If bonus <> 0 Or mconsperte <> 0 Then
                    pourcentext = bonus + mconsperte

                    pertesentmin = pertesentmin - CLng(pertesentmin * (pourcentext / 100))
                    pertearchermin = pertearchermin - CLng(pertearchermin * (pourcentext / 100))
                    perteguerriermin = perteguerriermin - CLng(perteguerriermin * (pourcentext / 100))
                    perteelitemin = perteelitemin - CLng(perteelitemin * (pourcentext / 100))
                End If

            Else
                pertesentmin = 0
                pertearchermin = 0
                perteguerriermin = 0
                perteelitemin = 0
            End If
        End If
        ' Type 2 switches the bonus to race 1 at 50%, as in the other tables.
        If type = 2 Then 'si offensive
            If mtyperace <> 9 Then 'vampirique
                pourcent = 3
                pertesentmin = sentinelle * (pourcent / 100)
                pourcent = 2
                perteguerriermin = guerrier * (pourcent / 100)
                pourcent = 2
                perteelitemin = CLng(elite) * (pourcent / 100)
                pertearchermin = archer * 0.02
                If CLng(tour) > 0 Then
                    tauxtour = ((tour / acre) * 3)
                    If tauxtour > 0.9 Then tauxtour = 0.9
                    pertesentmin = pertesentmin - CLng(pertesentmin * tauxtour)
                    pertearchermin = pertearchermin - CLng(pertearchermin * tauxtour)
                    perteguerriermin = perteguerriermin - CLng(perteguerriermin * tauxtour)
                    perteelitemin = perteelitemin - CLng(perteelitemin * tauxtour)
                End If

                Dim bonus As Integer
                bonus = 0
                ' Race 1 with no adviser halves the losses: 20 becomes 10.
                If mtyperace = 1 Then  'orc
                    bonus = 50
                End If
                If bonus <> 0 Or mconsperte <> 0 Then
                    pourcentext = bonus + mconsperte

                    pertesentmin = pertesentmin - CLng(pertesentmin * (pourcentext / 100))
                    pertearchermin = pertearchermin - CLng(pertearchermin * (pourcentext / 100))
                    perteguerriermin = perteguerriermin - CLng(perteguerriermin * (pourcentext / 100))
                    perteelitemin = perteelitemin - CLng(perteelitemin * (pourcentext / 100))
                End If

            Else
                pertesentmin = 0
                pertearchermin = 0
                perteguerriermin = 0
                perteelitemin = 0
            End If
        End If
        If type = 3 Then
            If mtyperace <> 9 Then 'vampirique
                pourcent = 2
                pertesentmin = sentinelle * (pourcent / 100)
                pourcent = 3
                perteguerriermin = guerrier * (pourcent / 100)
                pourcent = 2
                perteelitemin = CLng(elite) * (pourcent / 100)
                pertearchermin = archer * 0.02
                If CLng(tour) > 0 Then
                    tauxtour = ((tour / acre) * 3)
                    If tauxtour > 0.9 Then tauxtour = 0.9
                    pertesentmin = pertesentmin - CLng(pertesentmin * tauxtour)
                    pertearchermin = pertearchermin - CLng(pertearchermin * tauxtour)
                    perteguerriermin = perteguerriermin - CLng(perteguerriermin * tauxtour)
                    perteelitemin = perteelitemin - CLng(perteelitemin * tauxtour)
                End If
                Dim bonus As Integer
                bonus = 0
                If mtyperace = 4 Then  'qel ninja
                    bonus = 25
                End If
                If bonus <> 0 Or mconsperte <> 0 Then
                    pourcentext = bonus + mconsperte

                    pertesentmin = pertesentmin - CLng(pertesentmin * (pourcentext / 100))
                    pertearchermin = pertearchermin - CLng(pertearchermin * (pourcentext / 100))
                    perteguerriermin = perteguerriermin - CLng(perteguerriermin * (pourcentext / 100))
                    perteelitemin = perteelitemin - CLng(perteelitemin * (pourcentext / 100))
                End If

            Else
                pertesentmin = 0
                pertearchermin = 0
                perteguerriermin = 0
                perteelitemin = 0
            End If
        End If
        ' Type 4 uses 1% for every kind: 1000 guerriers lose 10 before towers.
        If type = 4 Then
            If mtyperace <> 9 Then 'vampirique
                pourcent = 1
                pertesentmin = sentinelle * (pourcent / 100)
                pourcent = 1
                perteguerriermin = guerrier * (pourcent / 100)
                pourcent = 1
                perteelitemin = CLng(elite) * (pourcent / 100)
                pertearchermin = archer * 0.01
                If CLng(tour) > 0 Then
                    tauxtour = ((tour / acre) * 3)
                    If tauxtour > 0.9 Then tauxtour = 0.9
                    pertesentmin = pertesentmin - CLng(pertesentmin * tauxtour)
                    pertearchermin = pertearchermin - CLng(pertearchermin * tauxtour)
                    perteguerriermin = perteguerriermin - CLng(perteguerriermin * tauxtour)
                    perteelitemin = perteelitemin - CLng(perteelitemin * tauxtour)
                End If
                Dim bonus As Integer
                bonus = 0
                If mtyperace = 4 Then  'qel ninja
                    bonus = 25
                End If
                If bonus <> 0 Or mconsperte <> 0 Then
                    pourcentext = bonus + mconsperte

                    pertesentmin = pertesentmin - CLng(pertesentmin * (pourcentext / 100))
                    pertearchermin = pertearchermin - CLng(pertearchermin * (pourcentext / 100))
                    perteguerriermin = perteguerriermin - CLng(perteguerriermin * (pourcentext / 100))
                    perteelitemin = perteelitemin - CLng(perteelitemin * (pourcentext / 100))
                End If


            Else
                pertesentmin = 0
                pertearchermin = 0
                perteguerriermin = 0
                perteelitemin = 0
            End If
        End If
        ' The race 5 doubling is applied after towers and bonuses.
        If mtyperace = 5 Then 'nain
            pertesentmin = pertesentmin * 2
            pertearchermin = pertearchermin * 2
            perteguerriermin = perteguerriermin * 2
            perteelitemin = perteelitemin * 2

        End If

    End Function
    ''' <summary>
    ''' Fills the max fields for the four troop kinds. Only type 0 applies the tower reduction here;
    ''' types 1 to 4 go straight from the rates to the bonus step. The race 9 branch also zeroes
    ''' pertechevauxmax.
    ''' </summary>
    Public Function calculerpertedefmaxVIC(ByVal type As Integer, ByVal elite As String, ByVal archer As String, ByVal sentinelle As String, ByVal guerrier As String, ByVal acre As String, ByVal tour As String)
        If Not IsNumeric(elite) Then
            elite = 0
        End If
        If Not IsNumeric(sentinelle) Then
            sentinelle = 0
        End If
        If Not IsNumeric(archer) Then
            archer = 0
        End If

        If Not IsNumeric(guerrier) Then
            guerrier = 0
        End If

        If Not IsNumeric(acre) Then
            acre = 0
        End If
        If Not IsNumeric(tour) Then
            tour = 0
        End If

        Dim pourcent As Integer
        Dim pourcentext As Integer
        Dim tauxtour As Single

        ' Type 0 maximum: 1000 guerriers lose 50.
        If type = 0 Then
            If mtyperace <> 9 Then 'vampirique
                pourcent = 4
                pertesentmax = sentinelle * (pourcent / 100)
                pourcent = 5
                perteguerriermax = guerrier * (pourcent / 100)
                pourcent = 4
                perteelitemax = CLng(elite) * (pourcent / 100)
                pertearchermax = archer * 0.02
                If CLng(tour) > 0 Then
                    tauxtour = ((tour / acre) * 3)
                    If tauxtour > 0.9 Then tauxtour = 0.9
                    pertesentmax = pertesentmax - CLng(pertesentmax * tauxtour)
                    pertearchermax = pertearchermax - CLng(pertearchermax * tauxtour)
                    perteguerriermax = perteguerriermax - CLng(perteguerriermax * tauxtour)
                    perteelitemax = perteelitemax - CLng(perteelitemax * tauxtour)
                End If

                Dim bonus As Integer
                bonus = 0
                If mtyperace = 4 Then  'qel ninja
                    bonus = 25
                End If
                If bonus <> 0 Or mconsperte <> 0 Then
                    pourcentext = bonus + mconsperte

                    pertesentmax = pertesentmax - CLng(pertesentmax * (pourcentext / 100))
                    pertearchermax = pertearchermax - CLng(pertearchermax * (pourcentext / 100))
                    perteguerriermax = perteguerriermax - CLng(perteguerriermax * (pourcentext / 100))
                    perteelitemax = perteelitemax - CLng(perteelitemax * (pourcentext / 100))
                End If


            Else
                pertesentmax = 0
                pertearchermax = 0
                perteguerriermax = 0
                perteelitemax = 0
                pertechevauxmax = 0
            End If
        End If
        ' No tower step in this branch, so towers leave type 1 maxima unchanged.
        If type = 1 Then
            If mtyperace <> 9 Then 'vampirique
                pourcent = 4
                pertesentmax = sentinelle * (pourcent / 100)
                pourcent = 6
                perteguerriermax = guerrier * (pourcent / 100)
                pourcent = 4
                perteelitemax = CLng(elite) * (pourcent / 100)
                pertearchermax = archer * 0.01

                Dim bonus As Integer
                bonus = 0
                If mtyperace = 4 Then  'qel ninja
                    bonus = 25
                End If

                If bonus <> 0 Or mconsperte <> 0 Then
                    pourcentext = bonus + mconsperte

                    pertesentmax = pertesentmax - CLng(pertesentmax * (pourcentext / 100))
                    pertearchermax = pertearchermax - CLng(pertearchermax * (pourcentext / 100))
                    perteguerriermax = perteguerriermax - CLng(perteguerriermax * (pourcentext / 100))
                    perteelitemax = perteelitemax - CLng(perteelitemax * (pourcentext / 100))
                End If


            Else
                pertesentmax = 0
                pertearchermax = 0
                perteguerriermax = 0
                perteelitemax = 0
                pertechevauxmax = 0
            End If
        End If
        ' Type 2 gives 5% for sentinels, guerriers and elites alike, and race 1 gets its 50%.
        If type = 2 Then  'offen
            If mtyperace <> 9 Then 'vampirique
                pourcent = 5
                pertesentmax = sentinelle * (pourcent / 100)
                pourcent = 5
                perteguerriermax = guerrier * (pourcent / 100)
                pourcent = 5
                perteelitemax = CLng(elite) * (pourcent / 100)
                pertearchermax = archer * 0.02

                Dim bonus As Integer
                bonus = 0
                If mtyperace = 1 Then  'orc
                    bonus = 50
                End If
                If bonus <> 0 Or mconsperte <> 0 Then
                    pourcentext = bonus + mconsperte

                    pertesentmax = pertesentmax - CLng(pertesentmax * (pourcentext / 100))
                    pertearchermax = pertearchermax - CLng(pertearchermax * (pourcentext / 100))
                    perteguerriermax = perteguerriermax - CLng(perteguerriermax * (pourcentext / 100))
                    perteelitemax = perteelitemax - CLng(perteelitemax * (pourcentext / 100))
                End If


            Else
                pertesentmax = 0
                pertearchermax = 0
                perteguerriermax = 0
                perteelitemax = 0
                pertechevauxmax = 0
            End If
        End If
        If type = 3 Then
            If mtyperace <> 9 Then 'vampirique
                pourcent = 4
                pertesentmax = sentinelle * (pourcent / 100)
                pourcent = 5
                perteguerriermax = guerrier * (pourcent / 100)
                pourcent = 4
                perteelitemax = CLng(elite) * (pourcent / 100)
                pertearchermax = archer * 0.02

                Dim bonus As Integer
                bonus = 0
                If mtyperace = 4 Then  'qel ninja
                    bonus = 25
                End If

                If bonus <> 0 Or mconsperte <> 0 Then
                    pourcentext = bonus + mconsperte

                    pertesentmax = pertesentmax - CLng(pertesentmax * (pourcentext / 100))
                    pertearchermax = pertearchermax - CLng(pertearchermax * (pourcentext / 100))
                    perteguerriermax = perteguerriermax - CLng(perteguerriermax * (pourcentext / 100))
                    perteelitemax = perteelitemax - CLng(perteelitemax * (pourcentext / 100))
                End If

            Else
                pertesentmax = 0
                pertearchermax = 0
                perteguerriermax = 0
                perteelitemax = 0
                pertechevauxmax = 0
            End If
        End If
        ' Type 4 keeps the 1% rates of the minimum method, so without towers both bounds can
        ' match.
        If type = 4 Then 'pillard
            If mtyperace <> 9 Then 'vampirique
                pourcent = 1
                pertesentmax = sentinelle * (pourcent / 100)
                pourcent = 1
                perteguerriermax = guerrier * (pourcent / 100)
                pourcent = 1
                perteelitemax = CLng(elite) * (pourcent / 100)
                pertearchermax = archer * 0.01

                Dim bonus As Integer
                bonus = 0
                If mtyperace = 4 Then  'qel ninja
                    bonus = 25
                End If
                If bonus <> 0 Or mconsperte <> 0 Then
                    pourcentext = bonus + mconsperte

                    pertesentmax = pertesentmax - CLng(pertesentmax * (pourcentext / 100))
                    pertearchermax = pertearchermax - CLng(pertearchermax * (pourcentext / 100))
                    perteguerriermax = perteguerriermax - CLng(perteguerriermax * (pourcentext / 100))
                    perteelitemax = perteelitemax - CLng(perteelitemax * (pourcentext / 100))
                End If


            Else
                pertesentmax = 0
                pertearchermax = 0
                perteguerriermax = 0
                perteelitemax = 0
                pertechevauxmax = 0
            End If
        End If
        ' Doubling for race 5 after the bonus step.
        If mtyperace = 5 Then 'nain
            pertesentmax = pertesentmax * 2
            pertearchermax = pertearchermax * 2
            perteguerriermax = perteguerriermax * 2
            perteelitemax = perteelitemax * 2

        End If

    End Function
    ''' <summary>
    ''' Fills the min fields, horses included, with this method's rate table. After the race 5
    ''' doubling, race 12 adds 15% of the guerrier count to the guerrier loss.
    ''' </summary>
    Public Function calculerperteattminVIC(ByVal type As Integer, ByVal elite As String, ByVal archer As String, ByVal sentinelle As String, ByVal guerrier As String, ByVal chevaux As String, ByVal acre As String, ByVal tour As String)
        If Not IsNumeric(elite) Then
            elite = 0
        End If
        If Not IsNumeric(sentinelle) Then
            sentinelle = 0
        End If
        If Not IsNumeric(archer) Then
            archer = 0
        End If

        If Not IsNumeric(guerrier) Then
            guerrier = 0
        End If
        If Not IsNumeric(chevaux) Then
            chevaux = 0
        End If
        If Not IsNumeric(acre) Then
            acre = 0
        End If
        If Not IsNumeric(tour) Then
            tour = 0
        End If
        Dim pourcent As Integer
        Dim pourcentext As Integer
        Dim tauxtour As Single

        ' Type 0: 1000 sentinels lose 60 and 1000 guerriers 90 before towers.
        If type = 0 Then
            If mtyperace <> 9 Then 'vampirique
                pourcent = 6
                pertesentmin = sentinelle * (pourcent / 100)
                pourcent = 9
                perteguerriermin = guerrier * (pourcent / 100)
                pourcent = 3
                perteelitemin = CLng(elite) * (pourcent / 100)
                pertearchermin = archer * 0.02
                pertechevauxmin = chevaux * 0.1
                If CLng(tour) > 0 Then
                    tauxtour = ((tour / acre) * 3)
                    If tauxtour > 0.9 Then tauxtour = 0.9
                    pertesentmin = pertesentmin - CLng(pertesentmin * tauxtour)
                    pertearchermin = pertearchermin - CLng(pertearchermin * tauxtour)
                    perteguerriermin = perteguerriermin - CLng(perteguerriermin * tauxtour)
                    perteelitemin = perteelitemin - CLng(perteelitemin * tauxtour)
                End If

                Dim bonus As Integer
                bonus = 0
                If mtyperace = 4 Then  'qel ninja
                    bonus = 25
                End If

                If bonus <> 0 Or mconsperte <> 0 Then
                    pourcentext = bonus + mconsperte

                    pertesentmin = pertesentmin - CLng(pertesentmin * (pourcentext / 100))
                    pertearchermin = pertearchermin - CLng(pertearchermin * (pourcentext / 100))
                    perteguerriermin = perteguerriermin - CLng(perteguerriermin * (pourcentext / 100))
                    perteelitemin = perteelitemin - CLng(perteelitemin * (pourcentext / 100))
                End If


            Else
                pertesentmin = 0
                pertearchermin = 0
                perteguerriermin = 0
                perteelitemin = 0
                pertechevauxmin = 0
            End If
        End If
        ' Type 1 is the only type here with a 13% horse rate in the minimum; other types use 10%
        ' or 20%.
        If type = 1 Then
            If mtyperace <> 9 Then 'vampirique
                pourcent = 4
                pertesentmin = sentinelle * (pourcent / 100)
                pourcent = 5
                perteguerriermin = guerrier * (pourcent / 100)
                pourcent = 3
                perteelitemin = CLng(elite) * (pourcent / 100)
                pertearchermin = archer * 0.02
                pertechevauxmin = chevaux * 0.13
                If CLng(tour) > 0 Then
                    tauxtour = ((tour / acre) * 3)
                    If tauxtour > 0.9 Then tauxtour = 0.9
                    pertesentmin = pertesentmin - CLng(pertesentmin * tauxtour)
                    pertearchermin = pertearchermin - CLng(pertearchermin * tauxtour)
                    perteguerriermin = perteguerriermin - CLng(perteguerriermin * tauxtour)
                    perteelitemin = perteelitemin - CLng(perteelitemin * tauxtour)
                End If

                Dim bonus As Integer
                bonus = 0
                If mtyperace = 4 Then  'qel ninja
                    bonus = 25
                End If

                If bonus <> 0 Or mconsperte <> 0 Then
                    pourcentext = bonus + mconsperte

                    pertesentmin = pertesentmin - CLng(pertesentmin * (pourcentext / 100))
                    pertearchermin = pertearchermin - CLng(pertearchermin * (pourcentext / 100))
                    perteguerriermin = perteguerriermin - CLng(perteguerriermin * (pourcentext / 100))
                    perteelitemin = perteelitemin - CLng(perteelitemin * (pourcentext / 100))
                End If


            Else
                pertesentmin = 0
                pertearchermin = 0
                perteguerriermin = 0
                perteelitemin = 0
                pertechevauxmin = 0
            End If
        End If
        ' Type 2 uses race 1 at 50%, like the other tables.
        If type = 2 Then 'si offensive
            If mtyperace <> 9 Then 'vampirique
                pourcent = 3
                pertesentmin = sentinelle * (pourcent / 100)
                pourcent = 4
                perteguerriermin = guerrier * (pourcent / 100)
                pourcent = 3
                perteelitemin = CLng(elite) * (pourcent / 100)
                pertearchermin = archer * 0.03
                pertechevauxmin = chevaux * 0.1
                If CLng(tour) > 0 Then
                    tauxtour = ((tour / acre) * 3)
                    If tauxtour > 0.9 Then tauxtour = 0.9
                    pertesentmin = pertesentmin - CLng(pertesentmin * tauxtour)
                    pertearchermin = pertearchermin - CLng(pertearchermin * tauxtour)
                    perteguerriermin = perteguerriermin - CLng(perteguerriermin * tauxtour)
                    perteelitemin = perteelitemin - CLng(perteelitemin * tauxtour)
                End If

                Dim bonus As Integer
                bonus = 0
                If mtyperace = 1 Then  'orc
                    bonus = 50
                End If

                If bonus <> 0 Or mconsperte <> 0 Then
                    pourcentext = bonus + mconsperte

                    pertesentmin = pertesentmin - CLng(pertesentmin * (pourcentext / 100))
                    pertearchermin = pertearchermin - CLng(pertearchermin * (pourcentext / 100))
                    perteguerriermin = perteguerriermin - CLng(perteguerriermin * (pourcentext / 100))
                    perteelitemin = perteelitemin - CLng(perteelitemin * (pourcentext / 100))
                End If


            Else
                pertesentmin = 0
                pertearchermin = 0
                perteguerriermin = 0
                perteelitemin = 0
                pertechevauxmin = 0
            End If
        End If
        If type = 3 Then
            If mtyperace <> 9 Then 'vampirique
                pourcent = 6
                pertesentmin = sentinelle * (pourcent / 100)
                pourcent = 9
                perteguerriermin = guerrier * (pourcent / 100)
                pourcent = 3
                perteelitemin = CLng(elite) * (pourcent / 100)
                pertearchermin = archer * 0.02
                pertechevauxmin = chevaux * 0.1
                If CLng(tour) > 0 Then
                    tauxtour = ((tour / acre) * 3)
                    If tauxtour > 0.9 Then tauxtour = 0.9
                    pertesentmin = pertesentmin - CLng(pertesentmin * tauxtour)
                    pertearchermin = pertearchermin - CLng(pertearchermin * tauxtour)
                    perteguerriermin = perteguerriermin - CLng(perteguerriermin * tauxtour)
                    perteelitemin = perteelitemin - CLng(perteelitemin * tauxtour)
                End If

                Dim bonus As Integer
                bonus = 0
                If mtyperace = 4 Then  'qel ninja
                    bonus = 25
                End If

                If bonus <> 0 Or mconsperte <> 0 Then
                    pourcentext = bonus + mconsperte

                    pertesentmin = pertesentmin - CLng(pertesentmin * (pourcentext / 100))
                    pertearchermin = pertearchermin - CLng(pertearchermin * (pourcentext / 100))
                    perteguerriermin = perteguerriermin - CLng(perteguerriermin * (pourcentext / 100))
                    perteelitemin = perteelitemin - CLng(perteelitemin * (pourcentext / 100))
                End If


            Else
                pertesentmin = 0
                pertearchermin = 0
                perteguerriermin = 0
                perteelitemin = 0
                pertechevauxmin = 0
            End If
        End If
        ' Type 4: 1000 guerriers lose 100 and 100 horses lose 20 before reductions.
        If type = 4 Then
            If mtyperace <> 9 Then 'vampirique
                pourcent = 10
                pertesentmin = sentinelle * (pourcent / 100)
                pourcent = 10
                perteguerriermin = guerrier * (pourcent / 100)
                pourcent = 6
                perteelitemin = CLng(elite) * (pourcent / 100)
                pertearchermin = archer * 0.07
                pertechevauxmin = chevaux * 0.2
                If CLng(tour) > 0 Then
                    tauxtour = ((tour / acre) * 3)
                    If tauxtour > 0.9 Then tauxtour = 0.9
                    pertesentmin = pertesentmin - CLng(pertesentmin * tauxtour)
                    pertearchermin = pertearchermin - CLng(pertearchermin * tauxtour)
                    perteguerriermin = perteguerriermin - CLng(perteguerriermin * tauxtour)
                    perteelitemin = perteelitemin - CLng(perteelitemin * tauxtour)
                End If

                Dim bonus As Integer
                bonus = 0
                If mtyperace = 4 Then  'qel ninja
                    bonus = 25
                End If

                If bonus <> 0 Or mconsperte <> 0 Then
                    pourcentext = bonus + mconsperte


                    pertesentmin = pertesentmin - CLng(pertesentmin * (pourcentext / 100))
                    pertearchermin = pertearchermin - CLng(pertearchermin * (pourcentext / 100))
                    perteguerriermin = perteguerriermin - CLng(perteguerriermin * (pourcentext / 100))
                    perteelitemin = perteelitemin - CLng(perteelitemin * (pourcentext / 100))
                End If


            Else
                pertesentmin = 0
                pertearchermin = 0
                perteguerriermin = 0
                perteelitemin = 0
                pertechevauxmin = 0
            End If
        End If
        ' Doubling for race 5, applied before the race 12 addition; the two races never both
        ' apply.
        If mtyperace = 5 Then 'nain
            pertesentmin = pertesentmin * 2
            pertearchermin = pertearchermin * 2
            perteguerriermin = perteguerriermin * 2
            perteelitemin = perteelitemin * 2
        End If
        ' Added after towers, bonuses and doubling, so it is never reduced: 1000 guerriers add 150
        ' to the guerrier loss.
        If mtyperace = 12 Then 'Nain Halforc
            perteguerriermin = perteguerriermin + (guerrier * 0.15)
        End If
    End Function
    ''' <summary>
    ''' Fills the max fields, horses included, with higher rates than calculerperteattminVIC and the
    ''' same reduction order, ending with the race 12 guerrier addition.
    ''' </summary>
    Public Function calculerperteattmaxVIC(ByVal type As Integer, ByVal elite As String, ByVal archer As String, ByVal sentinelle As String, ByVal guerrier As String, ByVal chevaux As String, ByVal acre As String, ByVal tour As String)
        If Not IsNumeric(elite) Then
            elite = 0
        End If
        If Not IsNumeric(sentinelle) Then
            sentinelle = 0
        End If
        If Not IsNumeric(archer) Then
            archer = 0
        End If

        If Not IsNumeric(guerrier) Then
            guerrier = 0
        End If
        If Not IsNumeric(chevaux) Then
            chevaux = 0
        End If
        If Not IsNumeric(acre) Then
            acre = 0
        End If
        If Not IsNumeric(tour) Then
            tour = 0
        End If

        Dim pourcent As Integer
        Dim pourcentext As Integer
        Dim tauxtour As Single

        ' Type 0 maximum: 1000 sentinels lose 110 and 1000 guerriers 140 before towers.
        If type = 0 Then
            If mtyperace <> 9 Then 'vampirique
                pourcent = 11
                pertesentmax = sentinelle * (pourcent / 100)
                pourcent = 14
                perteguerriermax = guerrier * (pourcent / 100)
                pourcent = 5
                perteelitemax = CLng(elite) * (pourcent / 100)
                pertearchermax = archer * 0.02
                pertechevauxmax = chevaux * 0.1
                If CLng(tour) > 0 Then
                    tauxtour = ((tour / acre) * 3)
                    If tauxtour > 0.9 Then tauxtour = 0.9
                    pertesentmax = pertesentmax - CLng(pertesentmax * tauxtour)
                    pertearchermax = pertearchermax - CLng(pertearchermax * tauxtour)
                    perteguerriermax = perteguerriermax - CLng(perteguerriermax * tauxtour)
                    perteelitemax = perteelitemax - CLng(perteelitemax * tauxtour)
                End If

                Dim bonus As Integer
                bonus = 0
                If mtyperace = 4 Then  'qel ninja
                    bonus = 25
                End If
                If bonus <> 0 Or mconsperte <> 0 Then
                    pourcentext = bonus + mconsperte

                    pertesentmax = pertesentmax - CLng(pertesentmax * (pourcentext / 100))
                    pertearchermax = pertearchermax - CLng(pertearchermax * (pourcentext / 100))
                    perteguerriermax = perteguerriermax - CLng(perteguerriermax * (pourcentext / 100))
                    perteelitemax = perteelitemax - CLng(perteelitemax * (pourcentext / 100))
                End If


            Else
                pertesentmax = 0
                pertearchermax = 0
                perteguerriermax = 0
                perteelitemax = 0
                pertechevauxmax = 0
            End If
        End If
        ' Type 1 maximum keeps the 13% horse rate of the minimum.
        If type = 1 Then
            If mtyperace <> 9 Then 'vampirique
                pourcent = 7
                pertesentmax = sentinelle * (pourcent / 100)
                pourcent = 9
                perteguerriermax = guerrier * (pourcent / 100)
                pourcent = 5
                perteelitemax = CLng(elite) * (pourcent / 100)
                pertearchermax = archer * 0.02
                pertechevauxmax = chevaux * 0.13
                If CLng(tour) > 0 Then
                    tauxtour = ((tour / acre) * 3)
                    If tauxtour > 0.9 Then tauxtour = 0.9
                    pertesentmax = pertesentmax - CLng(pertesentmax * tauxtour)
                    pertearchermax = pertearchermax - CLng(pertearchermax * tauxtour)
                    perteguerriermax = perteguerriermax - CLng(perteguerriermax * tauxtour)
                    perteelitemax = perteelitemax - CLng(perteelitemax * tauxtour)
                End If

                Dim bonus As Integer
                bonus = 0
                If mtyperace = 4 Then  'qel ninja
                    bonus = 25
                End If
                If bonus <> 0 Or mconsperte <> 0 Then
                    pourcentext = bonus + mconsperte

                    pertesentmax = pertesentmax - CLng(pertesentmax * (pourcentext / 100))
                    pertearchermax = pertearchermax - CLng(pertearchermax * (pourcentext / 100))
                    perteguerriermax = perteguerriermax - CLng(perteguerriermax * (pourcentext / 100))
                    perteelitemax = perteelitemax - CLng(perteelitemax * (pourcentext / 100))
                End If

            Else
                pertesentmax = 0
                pertearchermax = 0
                perteguerriermax = 0
                perteelitemax = 0
                pertechevauxmax = 0
            End If
        End If
        ' Type 2 uses race 1 at 50%.
        If type = 2 Then 'si offensive
            If mtyperace <> 9 Then 'vampirique
                pourcent = 5
                pertesentmax = sentinelle * (pourcent / 100)
                pourcent = 7
                perteguerriermax = guerrier * (pourcent / 100)
                pourcent = 5
                perteelitemax = CLng(elite) * (pourcent / 100)
                pertearchermax = archer * 0.02
                pertechevauxmax = chevaux * 0.1
                If CLng(tour) > 0 Then
                    tauxtour = ((tour / acre) * 3)
                    If tauxtour > 0.9 Then tauxtour = 0.9
                    pertesentmax = pertesentmax - CLng(pertesentmax * tauxtour)
                    pertearchermax = pertearchermax - CLng(pertearchermax * tauxtour)
                    perteguerriermax = perteguerriermax - CLng(perteguerriermax * tauxtour)
                    perteelitemax = perteelitemax - CLng(perteelitemax * tauxtour)
                End If

                Dim bonus As Integer
                bonus = 0
                If mtyperace = 1 Then  'orc
                    bonus = 50
                End If
                If bonus <> 0 Or mconsperte <> 0 Then
                    pourcentext = bonus + mconsperte

                    pertesentmax = pertesentmax - CLng(pertesentmax * (pourcentext / 100))
                    pertearchermax = pertearchermax - CLng(pertearchermax * (pourcentext / 100))
                    perteguerriermax = perteguerriermax - CLng(perteguerriermax * (pourcentext / 100))
                    perteelitemax = perteelitemax - CLng(perteelitemax * (pourcentext / 100))
                End If


            Else
                pertesentmax = 0
                pertearchermax = 0
                perteguerriermax = 0
                perteelitemax = 0
                pertechevauxmax = 0
            End If
        End If
        ' Type 3 matches type 0, except that horses lose 13% instead of 10%.
        If type = 3 Then
            If mtyperace <> 9 Then 'vampirique
                pourcent = 11
                pertesentmax = sentinelle * (pourcent / 100)
                pourcent = 14
                perteguerriermax = guerrier * (pourcent / 100)
                pourcent = 5
                perteelitemax = CLng(elite) * (pourcent / 100)
                pertearchermax = archer * 0.02
                pertechevauxmax = chevaux * 0.13
                If CLng(tour) > 0 Then
                    tauxtour = ((tour / acre) * 3)
                    If tauxtour > 0.9 Then tauxtour = 0.9
                    pertesentmax = pertesentmax - CLng(pertesentmax * tauxtour)
                    pertearchermax = pertearchermax - CLng(pertearchermax * tauxtour)
                    perteguerriermax = perteguerriermax - CLng(perteguerriermax * tauxtour)
                    perteelitemax = perteelitemax - CLng(perteelitemax * tauxtour)
                End If
                Dim bonus As Integer
                bonus = 0
                If mtyperace = 4 Then  'qel ninja
                    bonus = 25
                End If

                If bonus <> 0 Or mconsperte <> 0 Then
                    pourcentext = bonus + mconsperte

                    pertesentmax = pertesentmax - CLng(pertesentmax * (pourcentext / 100))
                    pertearchermax = pertearchermax - CLng(pertearchermax * (pourcentext / 100))
                    perteguerriermax = perteguerriermax - CLng(perteguerriermax * (pourcentext / 100))
                    perteelitemax = perteelitemax - CLng(perteelitemax * (pourcentext / 100))
                End If

            Else
                pertesentmax = 0
                pertearchermax = 0
                perteguerriermax = 0
                perteelitemax = 0
                pertechevauxmax = 0
            End If
        End If
        ' Type 4 maximum: 1000 sentinels and 1000 guerriers lose 150 each before reductions.
        If type = 4 Then 'pillard
            If mtyperace <> 9 Then 'vampirique
                pourcent = 15
                pertesentmax = sentinelle * (pourcent / 100)
                pourcent = 15
                perteguerriermax = guerrier * (pourcent / 100)
                pourcent = 8
                perteelitemax = CLng(elite) * (pourcent / 100)
                pertearchermax = archer * 0.07
                pertechevauxmax = chevaux * 0.2
                If CLng(tour) > 0 Then
                    tauxtour = ((tour / acre) * 3)
                    If tauxtour > 0.9 Then tauxtour = 0.9
                    pertesentmax = pertesentmax - CLng(pertesentmax * tauxtour)
                    pertearchermax = pertearchermax - CLng(pertearchermax * tauxtour)
                    perteguerriermax = perteguerriermax - CLng(perteguerriermax * tauxtour)
                    perteelitemax = perteelitemax - CLng(perteelitemax * tauxtour)
                End If

                Dim bonus As Integer
                bonus = 0
                If mtyperace = 4 Then  'qel ninja
                    bonus = 25
                End If
                If bonus <> 0 Or mconsperte <> 0 Then
                    pourcentext = bonus + mconsperte

                    pertesentmax = pertesentmax - CLng(pertesentmax * (pourcentext / 100))
                    pertearchermax = pertearchermax - CLng(pertearchermax * (pourcentext / 100))
                    perteguerriermax = perteguerriermax - CLng(perteguerriermax * (pourcentext / 100))
                    perteelitemax = perteelitemax - CLng(perteelitemax * (pourcentext / 100))
                End If


            Else
                pertesentmax = 0
                pertearchermax = 0
                perteguerriermax = 0
                perteelitemax = 0
                pertechevauxmax = 0
            End If
        End If
        ' Race 5 doubling; horse losses are left alone.
        If mtyperace = 5 Then 'nain
            pertesentmax = pertesentmax * 2
            pertearchermax = pertearchermax * 2
            perteguerriermax = perteguerriermax * 2
            perteelitemax = perteelitemax * 2

        End If
        ' The same unreduced 15% guerrier addition as in the minimum, so for race 12 both bounds
        ' grow by the same amount.
        If mtyperace = 12 Then 'Nain Halforc
            perteguerriermax = perteguerriermax + (guerrier * 0.15)
        End If
    End Function

    ''' <summary>
    ''' Fills the min fields for the four troop kinds with this method's table. The race 9 branch
    ''' zeroes only those four, and horses are never touched.
    ''' </summary>
    Public Function calculerpertedefminDEF(ByVal type As Integer, ByVal elite As String, ByVal archer As String, ByVal sentinelle As String, ByVal guerrier As String, ByVal acre As String, ByVal tour As String)
        If Not IsNumeric(elite) Then
            elite = 0
        End If
        If Not IsNumeric(sentinelle) Then
            sentinelle = 0
        End If
        If Not IsNumeric(archer) Then
            archer = 0
        End If

        If Not IsNumeric(guerrier) Then
            guerrier = 0
        End If

        If Not IsNumeric(acre) Then
            acre = 0
        End If
        If Not IsNumeric(tour) Then
            tour = 0
        End If
        Dim pourcent As Integer
        Dim pourcentext As Integer
        Dim tauxtour As Single

        ' Type 0: 1000 archers lose 50 before towers, a higher archer rate than in the VIC tables.
        If type = 0 Then
            If mtyperace <> 9 Then 'vampirique
                pourcent = 2
                pertesentmin = sentinelle * (pourcent / 100)
                pourcent = 3
                perteguerriermin = guerrier * (pourcent / 100)
                pourcent = 3
                perteelitemin = CLng(elite) * (pourcent / 100)
                pertearchermin = archer * 0.05

                ' The same capped tower ratio: 30 towers on 100 acres reach the 0.9 cap, leaving
                ' 10% of each loss.
                If CLng(tour) > 0 Then
                    tauxtour = ((tour / acre) * 3)
                    If tauxtour > 0.9 Then tauxtour = 0.9
                    pertesentmin = pertesentmin - CLng(pertesentmin * tauxtour)
                    pertearchermin = pertearchermin - CLng(pertearchermin * tauxtour)
                    perteguerriermin = perteguerriermin - CLng(perteguerriermin * tauxtour)
                    perteelitemin = perteelitemin - CLng(perteelitemin * tauxtour)
                End If

                Dim bonus As Integer
                bonus = 0
                If mtyperace = 4 Then  'qel ninja
                    bonus = 25
                End If
                If bonus <> 0 Or mconsperte <> 0 Then
                    pourcentext = bonus + mconsperte

                    pertesentmin = pertesentmin - CLng(pertesentmin * (pourcentext / 100))
                    pertearchermin = pertearchermin - CLng(pertearchermin * (pourcentext / 100))
                    perteguerriermin = perteguerriermin - CLng(perteguerriermin * (pourcentext / 100))
                    perteelitemin = perteelitemin - CLng(perteelitemin * (pourcentext / 100))
                End If


            Else
                pertesentmin = 0
                pertearchermin = 0
                perteguerriermin = 0
                perteelitemin = 0
            End If
        End If
        ' Type 1 raises only the guerrier rate over type 0, to 4%, and lowers elites to 2%.
        If type = 1 Then
            If mtyperace <> 9 Then 'vampirique
                pourcent = 2
                pertesentmin = sentinelle * (pourcent / 100)
                pourcent = 4
                perteguerriermin = guerrier * (pourcent / 100)
                pourcent = 2
                perteelitemin = CLng(elite) * (pourcent / 100)
                pertearchermin = archer * 0.05

                If CLng(tour) > 0 Then
                    tauxtour = ((tour / acre) * 3)
                    If tauxtour > 0.9 Then tauxtour = 0.9
                    pertesentmin = pertesentmin - CLng(pertesentmin * tauxtour)
                    pertearchermin = pertearchermin - CLng(pertearchermin * tauxtour)
                    perteguerriermin = perteguerriermin - CLng(perteguerriermin * tauxtour)
                    perteelitemin = perteelitemin - CLng(perteelitemin * tauxtour)
                End If

                Dim bonus As Integer
                bonus = 0
                If mtyperace = 4 Then  'qel ninja
                    bonus = 25
                End If

                If bonus <> 0 Or mconsperte <> 0 Then
                    pourcentext = bonus + mconsperte

                    pertesentmin = pertesentmin - CLng(pertesentmin * (pourcentext / 100))
                    pertearchermin = pertearchermin - CLng(pertearchermin * (pourcentext / 100))
                    perteguerriermin = perteguerriermin - CLng(perteguerriermin * (pourcentext / 100))
                    perteelitemin = perteelitemin - CLng(perteelitemin * (pourcentext / 100))
                End If


            Else
                pertesentmin = 0
                pertearchermin = 0
                perteguerriermin = 0
                perteelitemin = 0
            End If
        End If
        ' Type 2 gives race 1 its 50% bonus.
        If type = 2 Then
            If mtyperace <> 9 Then 'vampirique
                pourcent = 3
                pertesentmin = sentinelle * (pourcent / 100)
                pourcent = 3
                perteguerriermin = guerrier * (pourcent / 100)
                pourcent = 3
                perteelitemin = CLng(elite) * (pourcent / 100)
                pertearchermin = archer * 0.04

                If CLng(tour) > 0 Then
                    tauxtour = ((tour / acre) * 3)
                    If tauxtour > 0.9 Then tauxtour = 0.9
                    pertesentmin = pertesentmin - CLng(pertesentmin * tauxtour)
                    pertearchermin = pertearchermin - CLng(pertearchermin * tauxtour)
                    perteguerriermin = perteguerriermin - CLng(perteguerriermin * tauxtour)
                    perteelitemin = perteelitemin - CLng(perteelitemin * tauxtour)
                End If

                Dim bonus As Integer
                bonus = 0
                If mtyperace = 1 Then  'orc
                    bonus = 50
                End If
                If bonus <> 0 Or mconsperte <> 0 Then
                    pourcentext = bonus + mconsperte

                    pertesentmin = pertesentmin - CLng(pertesentmin * (pourcentext / 100))
                    pertearchermin = pertearchermin - CLng(pertearchermin * (pourcentext / 100))
                    perteguerriermin = perteguerriermin - CLng(perteguerriermin * (pourcentext / 100))
                    perteelitemin = perteelitemin - CLng(perteelitemin * (pourcentext / 100))
                End If


            Else
                pertesentmin = 0
                pertearchermin = 0
                perteguerriermin = 0
                perteelitemin = 0
            End If
        End If
        If type = 3 Then
            If mtyperace <> 9 Then 'vampirique
                pourcent = 2
                pertesentmin = sentinelle * (pourcent / 100)
                pourcent = 3
                perteguerriermin = guerrier * (pourcent / 100)
                pourcent = 3
                perteelitemin = CLng(elite) * (pourcent / 100)
                pertearchermin = archer * 0.05

                If CLng(tour) > 0 Then
                    tauxtour = ((tour / acre) * 3)
                    If tauxtour > 0.9 Then tauxtour = 0.9
                    pertesentmin = pertesentmin - CLng(pertesentmin * tauxtour)
                    pertearchermin = pertearchermin - CLng(pertearchermin * tauxtour)
                    perteguerriermin = perteguerriermin - CLng(perteguerriermin * tauxtour)
                    perteelitemin = perteelitemin - CLng(perteelitemin * tauxtour)
                End If

                Dim bonus As Integer
                bonus = 0
                If mtyperace = 4 Then  'qel ninja
                    bonus = 25
                End If

                If bonus <> 0 Or mconsperte <> 0 Then
                    pourcentext = bonus + mconsperte

                    pertesentmin = pertesentmin - CLng(pertesentmin * (pourcentext / 100))
                    pertearchermin = pertearchermin - CLng(pertearchermin * (pourcentext / 100))
                    perteguerriermin = perteguerriermin - CLng(perteguerriermin * (pourcentext / 100))
                    perteelitemin = perteelitemin - CLng(perteelitemin * (pourcentext / 100))
                End If


            Else
                pertesentmin = 0
                pertearchermin = 0
                perteguerriermin = 0
                perteelitemin = 0
            End If
        End If
        ' Type 4 is the harshest on guerriers here: 1000 lose 110 before towers.
        If type = 4 Then 'pillard
            If mtyperace <> 9 Then 'vampirique
                pourcent = 3
                pertesentmin = sentinelle * (pourcent / 100)
                pourcent = 11
                perteguerriermin = guerrier * (pourcent / 100)
                pourcent = 3
                perteelitemin = CLng(elite) * (pourcent / 100)
                pertearchermin = archer * 0.05

                If CLng(tour) > 0 Then
                    tauxtour = ((tour / acre) * 3)
                    If tauxtour > 0.9 Then tauxtour = 0.9
                    pertesentmin = pertesentmin - CLng(pertesentmin * tauxtour)
                    pertearchermin = pertearchermin - CLng(pertearchermin * tauxtour)
                    perteguerriermin = perteguerriermin - CLng(perteguerriermin * tauxtour)
                    perteelitemin = perteelitemin - CLng(perteelitemin * tauxtour)
                End If

                Dim bonus As Integer
                bonus = 0
                If mtyperace = 4 Then  'qel ninja
                    bonus = 25
                End If

                If bonus <> 0 Or mconsperte <> 0 Then
                    pourcentext = bonus + mconsperte

                    pertesentmin = pertesentmin - CLng(pertesentmin * (pourcentext / 100))
                    pertearchermin = pertearchermin - CLng(pertearchermin * (pourcentext / 100))
                    perteguerriermin = perteguerriermin - CLng(perteguerriermin * (pourcentext / 100))
                    perteelitemin = perteelitemin - CLng(perteelitemin * (pourcentext / 100))
                End If


            Else
                pertesentmin = 0
                pertearchermin = 0
                perteguerriermin = 0
                perteelitemin = 0
            End If
        End If
        ' The race 5 doubling comes last.
        If mtyperace = 5 Then 'nain
            pertesentmin = pertesentmin * 2
            pertearchermin = pertearchermin * 2
            perteguerriermin = perteguerriermin * 2
            perteelitemin = perteelitemin * 2

        End If

    End Function
    ''' <summary>
    ''' Fills the max fields for the four troop kinds with the same steps as calculerpertedefminDEF;
    ''' the race 9 branch also zeroes pertechevauxmax.
    ''' </summary>
    Public Function calculerpertedefmaxDEF(ByVal type As Integer, ByVal elite As String, ByVal archer As String, ByVal sentinelle As String, ByVal guerrier As String, ByVal acre As String, ByVal tour As String)
        If Not IsNumeric(elite) Then
            elite = 0
        End If
        If Not IsNumeric(sentinelle) Then
            sentinelle = 0
        End If
        If Not IsNumeric(archer) Then
            archer = 0
        End If

        If Not IsNumeric(guerrier) Then
            guerrier = 0
        End If

        If Not IsNumeric(acre) Then
            acre = 0
        End If
        If Not IsNumeric(tour) Then
            tour = 0
        End If

        Dim pourcent As Integer
        Dim pourcentext As Integer
        Dim tauxtour As Single

        ' Type 0 maximum: 1000 guerriers and 1000 elites lose 50 each before towers.
        If type = 0 Then
            If mtyperace <> 9 Then 'vampirique
                pourcent = 4
                pertesentmax = sentinelle * (pourcent / 100)
                pourcent = 5
                perteguerriermax = guerrier * (pourcent / 100)
                pourcent = 5
                perteelitemax = CLng(elite) * (pourcent / 100)
                pertearchermax = archer * 0.05

                If CLng(tour) > 0 Then
                    tauxtour = ((tour / acre) * 3)
                    If tauxtour > 0.9 Then tauxtour = 0.9
                    pertesentmax = pertesentmax - CLng(pertesentmax * tauxtour)
                    pertearchermax = pertearchermax - CLng(pertearchermax * tauxtour)
                    perteguerriermax = perteguerriermax - CLng(perteguerriermax * tauxtour)
                    perteelitemax = perteelitemax - CLng(perteelitemax * tauxtour)
                End If

                Dim bonus As Integer
                bonus = 0
                If mtyperace = 4 Then  'qel ninja
                    bonus = 25
                End If
                If bonus <> 0 Or mconsperte <> 0 Then
                    pourcentext = bonus + mconsperte

                    pertesentmax = pertesentmax - CLng(pertesentmax * (pourcentext / 100))
                    pertearchermax = pertearchermax - CLng(pertearchermax * (pourcentext / 100))
                    perteguerriermax = perteguerriermax - CLng(perteguerriermax * (pourcentext / 100))
                    perteelitemax = perteelitemax - CLng(perteelitemax * (pourcentext / 100))
                End If


            Else
                pertesentmax = 0
                pertearchermax = 0
                perteguerriermax = 0
                perteelitemax = 0
                pertechevauxmax = 0
            End If
        End If
        ' Type 1 maximum: 1000 guerriers lose 70.
        If type = 1 Then
            If mtyperace <> 9 Then 'vampirique
                pourcent = 4
                pertesentmax = sentinelle * (pourcent / 100)
                pourcent = 7
                perteguerriermax = guerrier * (pourcent / 100)
                pourcent = 4
                perteelitemax = CLng(elite) * (pourcent / 100)
                pertearchermax = archer * 0.05
                If CLng(tour) > 0 Then
                    tauxtour = ((tour / acre) * 3)
                    If tauxtour > 0.9 Then tauxtour = 0.9
                    pertesentmax = pertesentmax - CLng(pertesentmax * tauxtour)
                    pertearchermax = pertearchermax - CLng(pertearchermax * tauxtour)
                    perteguerriermax = perteguerriermax - CLng(perteguerriermax * tauxtour)
                    perteelitemax = perteelitemax - CLng(perteelitemax * tauxtour)
                End If

                Dim bonus As Integer
                bonus = 0
                If mtyperace = 4 Then  'qel ninja
                    bonus = 25
                End If

                If bonus <> 0 Or mconsperte <> 0 Then
                    pourcentext = bonus + mconsperte

                    pertesentmax = pertesentmax - CLng(pertesentmax * (pourcentext / 100))
                    pertearchermax = pertearchermax - CLng(pertearchermax * (pourcentext / 100))
                    perteguerriermax = perteguerriermax - CLng(perteguerriermax * (pourcentext / 100))
                    perteelitemax = perteelitemax - CLng(perteelitemax * (pourcentext / 100))
                End If


            Else
                pertesentmax = 0
                pertearchermax = 0
                perteguerriermax = 0
                perteelitemax = 0
                pertechevauxmax = 0
            End If
        End If
        ' Type 2 puts sentinels highest at 7%, and race 1 gets 50%.
        If type = 2 Then 'si offensive
            If mtyperace <> 9 Then 'vampirique
                pourcent = 7
                pertesentmax = sentinelle * (pourcent / 100)
                pourcent = 6
                perteguerriermax = guerrier * (pourcent / 100)
                pourcent = 5
                perteelitemax = CLng(elite) * (pourcent / 100)
                pertearchermax = archer * 0.04
                If CLng(tour) > 0 Then
                    tauxtour = ((tour / acre) * 3)
                    If tauxtour > 0.9 Then tauxtour = 0.9
                    pertesentmax = pertesentmax - CLng(pertesentmax * tauxtour)
                    pertearchermax = pertearchermax - CLng(pertearchermax * tauxtour)
                    perteguerriermax = perteguerriermax - CLng(perteguerriermax * tauxtour)
                    perteelitemax = perteelitemax - CLng(perteelitemax * tauxtour)
                End If

                Dim bonus As Integer
                bonus = 0
                If mtyperace = 1 Then  'orc
                    bonus = 50
                End If

                If bonus <> 0 Or mconsperte <> 0 Then
                    pourcentext = bonus + mconsperte

                    pertesentmax = pertesentmax - CLng(pertesentmax * (pourcentext / 100))
                    pertearchermax = pertearchermax - CLng(pertearchermax * (pourcentext / 100))
                    perteguerriermax = perteguerriermax - CLng(perteguerriermax * (pourcentext / 100))
                    perteelitemax = perteelitemax - CLng(perteelitemax * (pourcentext / 100))
                End If


            Else
                pertesentmax = 0
                pertearchermax = 0
                perteguerriermax = 0
                perteelitemax = 0
                pertechevauxmax = 0
            End If
        End If
        If type = 3 Then
            If mtyperace <> 9 Then 'vampirique
                pourcent = 4
                pertesentmax = sentinelle * (pourcent / 100)
                pourcent = 5
                perteguerriermax = guerrier * (pourcent / 100)
                pourcent = 5
                perteelitemax = CLng(elite) * (pourcent / 100)
                pertearchermax = archer * 0.05
                If CLng(tour) > 0 Then
                    tauxtour = ((tour / acre) * 3)
                    If tauxtour > 0.9 Then tauxtour = 0.9
                    pertesentmax = pertesentmax - CLng(pertesentmax * tauxtour)
                    pertearchermax = pertearchermax - CLng(pertearchermax * tauxtour)
                    perteguerriermax = perteguerriermax - CLng(perteguerriermax * tauxtour)
                    perteelitemax = perteelitemax - CLng(perteelitemax * tauxtour)
                End If
                Dim bonus As Integer
                bonus = 0
                If mtyperace = 4 Then  'qel ninja
                    bonus = 25
                End If

                If bonus <> 0 Or mconsperte <> 0 Then
                    pourcentext = bonus + mconsperte

                    pertesentmax = pertesentmax - CLng(pertesentmax * (pourcentext / 100))
                    pertearchermax = pertearchermax - CLng(pertearchermax * (pourcentext / 100))
                    perteguerriermax = perteguerriermax - CLng(perteguerriermax * (pourcentext / 100))
                    perteelitemax = perteelitemax - CLng(perteelitemax * (pourcentext / 100))
                End If

            Else
                pertesentmax = 0
                pertearchermax = 0
                perteguerriermax = 0
                perteelitemax = 0
                pertechevauxmax = 0
            End If
        End If
        ' Type 4 maximum: 1000 guerriers lose 130 before towers.
        If type = 4 Then 'pillard
            If mtyperace <> 9 Then 'vampirique
                pourcent = 5
                pertesentmax = sentinelle * (pourcent / 100)
                pourcent = 13
                perteguerriermax = guerrier * (pourcent / 100)
                pourcent = 5
                perteelitemax = CLng(elite) * (pourcent / 100)
                pertearchermax = archer * 0.05
                If CLng(tour) > 0 Then
                    tauxtour = ((tour / acre) * 3)
                    If tauxtour > 0.9 Then tauxtour = 0.9
                    pertesentmax = pertesentmax - CLng(pertesentmax * tauxtour)
                    pertearchermax = pertearchermax - CLng(pertearchermax * tauxtour)
                    perteguerriermax = perteguerriermax - CLng(perteguerriermax * tauxtour)
                    perteelitemax = perteelitemax - CLng(perteelitemax * tauxtour)
                End If

                Dim bonus As Integer
                bonus = 0
                If mtyperace = 4 Then  'qel ninja
                    bonus = 25
                End If


                If bonus <> 0 Or mconsperte <> 0 Then
                    pourcentext = bonus + mconsperte

                    pertesentmax = pertesentmax - CLng(pertesentmax * (pourcentext / 100))
                    pertearchermax = pertearchermax - CLng(pertearchermax * (pourcentext / 100))
                    perteguerriermax = perteguerriermax - CLng(perteguerriermax * (pourcentext / 100))
                    perteelitemax = perteelitemax - CLng(perteelitemax * (pourcentext / 100))
                End If


            Else
                pertesentmax = 0
                pertearchermax = 0
                perteguerriermax = 0
                perteelitemax = 0
                pertechevauxmax = 0
            End If
        End If
        ' The race 5 doubling comes last, as in every loss method.
        If mtyperace = 5 Then 'nain
            pertesentmax = pertesentmax * 2
            pertearchermax = pertearchermax * 2
            perteguerriermax = perteguerriermax * 2
            perteelitemax = perteelitemax * 2
        End If

    End Function
    ''' <summary>
    ''' Return time for the given type, given back as the text of an Integer. It starts from a base
    ''' time per type and applies flat cuts (race 1, race 5, conseiller_rapide), then percentage
    ''' cuts (science_logistique, Marche_rapide), all skipped for type 4. A floor follows, then two
    ''' additions that can lift the time above it. Example: type 1, race 1, adviser 2, logistics 10
    ''' gives 24 - 7 = 17, then 15, then 15 - CLng(1.5) = 13, above the floor of 12.
    ''' </summary>
    Public Function calculerretour(ByVal type As Integer) As String
        Dim vitesse As Integer

        Select Case type
            Case 0
                ' A type outside 0 to 4 leaves the time at 0, and no floor applies to it later.
                vitesse = 18
            Case 1
                ' Race 2 returns from type 1 as fast as from type 0.
                If mtyperace = 2 Then  'gob
                    vitesse = 18
                Else
                    vitesse = 24
                End If

            Case 2
                vitesse = 18
            Case 3
                vitesse = 20
            Case 4
                vitesse = 6
        End Select
        ' The flat cuts stack: a race 1 player with adviser 3 on type 0 goes 18 - 7 - 3 = 8 before
        ' the floor.
        If mtyperace = 1 And Not type = 4 Then  ' si orc et pas pillage
            vitesse = vitesse - 7
        End If
        If mtyperace = 5 And Not type = 4 Then ' si nain et pas pillage
            vitesse = vitesse - 3
        End If
        If mconsrapide > 0 And Not type = 4 Then ' si conseiller rapide et pas pillage
            vitesse = vitesse - mconsrapide
        End If
        ' Doubling applies only to type 4, so races 3 and 10 take 12 instead of 6.
        If (mtyperace = 3 Or mtyperace = 10) And type = 4 Then  ' si vampirique ou zommbies et pillage
            vitesse = vitesse * 2
        End If

        If msciencelogistique > 0 And Not type = 4 Then
            ' CLng rounds the cut with halves to even: 10% of 15 is 1.5, rounded to 2.
            vitesse = vitesse - CLng((msciencelogistique / 100) * vitesse)
        End If
        If mmarcherapide > 0 And Not type = 4 Then
            ' The Double result is rounded when stored back into the Integer: 20% of 13 leaves
            ' 10.4, stored as 10.
            vitesse = vitesse - (mmarcherapide / 100) * vitesse
        End If
        ' Floors of 10 for types 0, 2 and 3 and 12 for type 1; type 4 has none, so its time can
        ' stay at 6 or 12.
        Select Case type

            Case 0, 2, 3
                If vitesse < 10 Then
                    vitesse = 10
                End If
            Case 1
                If vitesse < 12 Then
                    vitesse = 12
                End If
        End Select

        ' Added after the floor, so race 10 can end above it: a time cut to 10 becomes 14.
        If mtyperace = 10 Then ' si humain soleil malus +4
            vitesse = vitesse + 4
        End If
        ' Reads arrayjoueur(1): with race 9 and fort 20, a time of 13 gains 13 * 0.2 * 1.5 = 3.9
        ' and is stored as 17.
        If arrayjoueur(1).Type_race = 9 And arrayjoueur(1).fort > 0 Then
            vitesse = vitesse + ((arrayjoueur(1).fort / 100) * vitesse * 1.5)
        End If

        Return vitesse

    End Function
    ''' <summary>
    ''' Checks the voleur ratio, for type 4 only. Returns four times the voleur count when the four
    ''' troop kinds together exceed it and there is at least one voleur, and -1 otherwise. With 100
    ''' voleurs, 500 troops return 400 and 400 troops return -1.
    ''' </summary>
    Public Function verifierratiovoleur(ByVal type As Integer, ByVal strvoleur As String, ByVal strsent As String, ByVal strguerrier As String, ByVal strelite As String, ByVal strarcher As String) As Long
        Dim intelite As Long
        Dim intsent As Long
        Dim intguerrier As Long
        Dim intarcher As Long
        Dim intvoleur As Long
        ' Non-numeric text counts as 0 for each troop kind and for the voleurs.
        If Not IsNumeric(strelite) Then

            intelite = 0
        Else

            intelite = strelite
        End If
        If Not IsNumeric(strsent) Then

            intsent = 0
        Else

            intsent = strsent
        End If
        If Not IsNumeric(strarcher) Then

            intarcher = 0
        Else

            intarcher = strarcher
        End If
        If Not IsNumeric(strguerrier) Then

            intguerrier = 0
        Else

            intguerrier = strguerrier
        End If
        If Not IsNumeric(strvoleur) Then

            intvoleur = 0
        Else

            intvoleur = strvoleur
        End If

        ' Not binds more loosely than <= in Visual Basic, so the test reads: troop sum greater
        ' than voleurs times 4.
        If type = 4 And (Not intarcher + intelite + intsent + intguerrier <= intvoleur * 4) And intvoleur > 0 Then

            Return intvoleur * 4

        Else
            Return -1
        End If


    End Function
    ''' <summary>
    ''' Gives the land-gain rate when the target is at least as large as the attacker; calculermin
    ''' and calculermax use it as a ceiling. With C the target's acres, A the attacker's and t the
    ''' base rate, the result is (A*t + (C - A)*t*(2A - C)/C) / C. It equals t when C = A and t*A/C
    ''' when C = 2A, and it falls faster beyond that. The callers reach it only with A nonzero and C
    ''' at least A. With no declared return type, the Double result comes back as Object and the
    ''' callers store it in a Single.
    ''' </summary>
    Public Function ajuste_gain_parabole(ByVal lngAcreCible As Long, ByVal lngAcreAttaquant As Long, ByVal tauxBase As Single)

        ' Target minus attacker; 0 at equal size, positive for a bigger target.
        Dim variable_a As Double
        ' Works out to (2A - C)/A: 1 at equal size, 0 when the target is twice the attacker and
        ' negative beyond, where the adjustment term turns into a subtraction.
        Dim multiplier As Double
        ' Works out to A/C, so the adjustment shrinks as the target grows.
        Dim interval_diviseur_attaquant As Double
        ' A times t, the gain measured in acre-percent before the adjustment; dividing by C at the
        ' end turns it back into a rate.
        Dim gain_maximum As Double
        ' Example C 1200, A 1000, t 8: 8000 plus 200 * 8 * 0.8 * 0.8333 = 9066.7, and 9066.7 /
        ' 1200 gives a rate of about 7.56.
        Dim interval_pertes As Double
        ' With C 3000 against A 1000 the term is -5333.3, leaving 2666.7 / 3000, a rate of about
        ' 0.89.
        Dim interval_gains As Double

        'calculer la variable "-a" à l'aide de l'identité remarquable:
        'y = gain_de_vote * multiplieur * intervalle_diviseur_cible * intervalle_diviseur_attaquant
        '+ gain_de_vote_apres_multiplication
        'éliminer les "-" de la variable a...
        variable_a = lngAcreCible - lngAcreAttaquant

        'calculer le multiplieur...
        multiplier = 1.0 - (variable_a / lngAcreAttaquant)

        'calculer les intervales diviseurs pour le gain
        interval_diviseur_attaquant = 1.0 - (variable_a / lngAcreCible)

        'calculer le gain de vote maximum...
        gain_maximum = lngAcreAttaquant * tauxBase

        'calculer le gain par la parabole avec l'identité original...
        interval_gains = variable_a * tauxBase * multiplier * interval_diviseur_attaquant

        ' ajuster le gain de vote selon l'identité remarquable
        interval_pertes = gain_maximum + interval_gains

        ' ajuster le taux de vote
        ajuste_gain_parabole = interval_pertes / lngAcreCible
    End Function

End Class
