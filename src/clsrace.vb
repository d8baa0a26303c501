''' <summary>
''' Strengths of one race, one entry of arrayrace. The eight numbers of New are the defence
''' strengths of sentinel, warrior, archer and elite, then their attack strengths in the same
''' order: read so, every race keeps the roles that the unit names and the FA/FD labels give
''' (sentinels defend 4, warriors attack 4, archers defend 3 and attack 2, the elite varies), and
''' Maléas, which copies a profile, has all of them 0. Then come the elite's name, the attack
''' strength of a horse and the horses' defence pairing (1 for Humain and 3 for Amazone, as
''' lbldefch shows; 0 for the others).
''' The form sets the bonus flags of arrayjoueur and shows a strength right after: each strength
''' includes them, attack ones from the attacker arrayjoueur(0), defence ones from the defender
''' arrayjoueur(1). Setting a strength stores its base value.
''' </summary>
Public Class clsrace
    Private mnom As String
    Private msentforcedef As Integer
    Private mguerrierforcedef As Integer
    Private marcherforcedef As Integer
    Private meliteforcedef As Integer
    Private msentforceatt As Integer
    Private mguerrierforceatt As Integer
    Private marcherforceatt As Integer
    Private meliteforceatt As Integer
    Private mchevauxforce As Integer
    Private mchevauxdef As Integer

    Public Sub New(ByVal nom As String, ByVal sentdef As Integer, ByVal guerrierdef As Integer, ByVal archerdef As Integer, ByVal elitedef As Integer, ByVal sentatt As Integer, ByVal guerrieratt As Integer, ByVal archeratt As Integer, ByVal eliteatt As Integer, ByVal nomelite As String, ByVal chevauxforce As Integer, Optional ByVal chevauxdef As Integer = 0)
        mnom = nom
        msentforcedef = sentdef
        mguerrierforcedef = guerrierdef
        marcherforcedef = archerdef
        meliteforcedef = elitedef
        msentforceatt = sentatt
        mguerrierforceatt = guerrieratt
        marcherforceatt = archeratt
        meliteforceatt = eliteatt
        mchevauxforce = chevauxforce
        mchevauxdef = chevauxdef
    End Sub

    Public ReadOnly Property nom() As String
        Get
            nom = mnom
        End Get
    End Property
    ''' <summary>
    ''' Humain against the races of HumainVSMV, Orc against the elves, and the hobbit and amazon
    ''' spells.
    ''' </summary>
    Public Property eliteforceatt() As Integer
        Get
            eliteforceatt = meliteforceatt + arrayjoueur(0).HumainVSMV + arrayjoueur(0).OrcVSElfesbois _
                + arrayjoueur(0).sort_hobbit + arrayjoueur(0).sort_amazone
        End Get
        Set(ByVal Value As Integer)
            meliteforceatt = Value
        End Set
    End Property
    ''' <summary>
    ''' The sun kingdom.
    ''' </summary>
    Public Property eliteforcedef() As Integer
        Get
            eliteforcedef = meliteforcedef + arrayjoueur(1).roy_soleil
        End Get
        Set(ByVal Value As Integer)
            meliteforcedef = Value
        End Set
    End Property
    ''' <summary>
    ''' The genie's thief-mage warriors on attack type 3, and the fire attack.
    ''' </summary>
    Public Property guerrierforceatt() As Integer
        Get
            guerrierforceatt = mguerrierforceatt + arrayjoueur(0).GenieMagevoleurGuerrier + arrayjoueur(0).attaque_feu
        End Get
        Set(ByVal Value As Integer)
            mguerrierforceatt = Value
        End Set
    End Property
    Public Property guerrierforcedef() As Integer
        Get
            guerrierforcedef = mguerrierforcedef
        End Get
        Set(ByVal Value As Integer)
            mguerrierforcedef = Value
        End Set
    End Property
    ''' <summary>
    ''' The ebony bow and the dark kingdom.
    ''' </summary>
    Public Property archerforceatt() As Integer
        Get
            archerforceatt = marcherforceatt + arrayjoueur(0).arc_ebene + arrayjoueur(0).roy_sombre
        End Get
        Set(ByVal Value As Integer)
            marcherforceatt = Value
        End Set
    End Property
    ''' <summary>
    ''' The siege archers of attack type 1 and the undead archer spell.
    ''' </summary>
    Public Property archerforcedef() As Integer
        Get
            archerforcedef = marcherforcedef + arrayjoueur(1).archer_siege + arrayjoueur(1).sort_MV_Archer
        End Get
        Set(ByVal Value As Integer)
            marcherforcedef = Value
        End Set
    End Property
    Public Property sentforceatt() As Integer
        Get
            sentforceatt = msentforceatt
        End Get
        Set(ByVal Value As Integer)
            msentforceatt = Value
        End Set
    End Property
    ''' <summary>
    ''' The ice shield.
    ''' </summary>
    Public Property sentforcedef() As Integer
        Get
            sentforcedef = msentforcedef + arrayjoueur(1).bouclier_glace
        End Get
        Set(ByVal Value As Integer)
            msentforcedef = Value
        End Set
    End Property
    ''' <summary>
    ''' Attack strength of a horse, with the stallion spell and the unicorn kingdom.
    ''' </summary>
    Public ReadOnly Property chevauxforce() As Integer
        Get
            chevauxforce = mchevauxforce + arrayjoueur(0).etalon + arrayjoueur(0).roy_licorne
        End Get
    End Property
    Public ReadOnly Property chevaux_def() As Integer
        Get
            chevaux_def = mchevauxdef
        End Get
    End Property
End Class
