Partial Public Class frmcalculator
    Inherits System.Windows.Forms.Form

    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmcalculator))
        Me.pangen = New System.Windows.Forms.Panel
        Me.weblink = New System.Windows.Forms.LinkLabel
        Me.pandef = New System.Windows.Forms.Panel
        Me.chksoleil = New System.Windows.Forms.CheckBox
        Me.lblarmuresdef = New System.Windows.Forms.Label
        Me.txtArmuresDef = New System.Windows.Forms.TextBox
        Me.Label129 = New System.Windows.Forms.Label
        Me.lblprofildef = New System.Windows.Forms.Label
        Me.cboprofildef = New System.Windows.Forms.ComboBox
        Me.sMV = New System.Windows.Forms.CheckBox
        Me.Label122 = New System.Windows.Forms.Label
        Me.txtcampementunite = New System.Windows.Forms.TextBox
        Me.Label123 = New System.Windows.Forms.Label
        Me.Label124 = New System.Windows.Forms.Label
        Me.txtcampement = New System.Windows.Forms.TextBox
        Me.shumain = New System.Windows.Forms.CheckBox
        Me.chkMmurcristal = New System.Windows.Forms.CheckBox
        Me.chkMmurlumiere = New System.Windows.Forms.CheckBox
        Me.Label120 = New System.Windows.Forms.Label
        Me.abandon = New System.Windows.Forms.CheckBox
        Me.lbldefch = New System.Windows.Forms.Label
        Me.lbldefvoleur = New System.Windows.Forms.Label
        Me.txtvoleurdef = New System.Windows.Forms.TextBox
        Me.Label114 = New System.Windows.Forms.Label
        Me.Label102 = New System.Windows.Forms.Label
        Me.txtdefmagepc = New System.Windows.Forms.TextBox
        Me.Label100 = New System.Windows.Forms.Label
        Me.txtdefmagept = New System.Windows.Forms.TextBox
        Me.Label101 = New System.Windows.Forms.Label
        Me.lbldefendeur = New System.Windows.Forms.Label
        Me.chkMmurnoir = New System.Windows.Forms.CheckBox
        Me.Label99 = New System.Windows.Forms.Label
        Me.txtchevauxdef = New System.Windows.Forms.TextBox
        Me.Label93 = New System.Windows.Forms.Label
        Me.Label52 = New System.Windows.Forms.Label
        Me.txtfortunité = New System.Windows.Forms.TextBox
        Me.PictureBox2 = New System.Windows.Forms.PictureBox
        Me.Label51 = New System.Windows.Forms.Label
        Me.txtdefdieux = New System.Windows.Forms.TextBox
        Me.Label50 = New System.Windows.Forms.Label
        Me.txtacredef = New System.Windows.Forms.TextBox
        Me.Label49 = New System.Windows.Forms.Label
        Me.roi = New System.Windows.Forms.CheckBox
        Me.Label47 = New System.Windows.Forms.Label
        Me.Label42 = New System.Windows.Forms.Label
        Me.Label41 = New System.Windows.Forms.Label
        Me.Label39 = New System.Windows.Forms.Label
        Me.Label38 = New System.Windows.Forms.Label
        Me.txtconsdef = New System.Windows.Forms.TextBox
        Me.Label30 = New System.Windows.Forms.Label
        Me.txtgendef = New System.Windows.Forms.TextBox
        Me.Label31 = New System.Windows.Forms.Label
        Me.txtchateaux = New System.Windows.Forms.TextBox
        Me.Label32 = New System.Windows.Forms.Label
        Me.Label33 = New System.Windows.Forms.Label
        Me.txtfort = New System.Windows.Forms.TextBox
        Me.Label34 = New System.Windows.Forms.Label
        Me.chkMbouclierglace = New System.Windows.Forms.CheckBox
        Me.lblgenies2 = New System.Windows.Forms.Label
        Me.chkMmurgranite = New System.Windows.Forms.CheckBox
        Me.Label24 = New System.Windows.Forms.Label
        Me.chkMmurpierre = New System.Windows.Forms.CheckBox
        Me.chkMmurglace = New System.Windows.Forms.CheckBox
        Me.Label19 = New System.Windows.Forms.Label
        Me.chkMmureau = New System.Windows.Forms.CheckBox
        Me.chkMmurelectrique = New System.Windows.Forms.CheckBox
        Me.Label16 = New System.Windows.Forms.Label
        Me.chkMmurair = New System.Windows.Forms.CheckBox
        Me.chkMmurmagma = New System.Windows.Forms.CheckBox
        Me.Label15 = New System.Windows.Forms.Label
        Me.chkMmurfeu = New System.Windows.Forms.CheckBox
        Me.cbomagiedef = New System.Windows.Forms.ComboBox
        Me.Label14 = New System.Windows.Forms.Label
        Me.Label18 = New System.Windows.Forms.Label
        Me.lblmendiantforce = New System.Windows.Forms.Label
        Me.lblpaysanforce = New System.Windows.Forms.Label
        Me.lblEDF = New System.Windows.Forms.Label
        Me.lblADF = New System.Windows.Forms.Label
        Me.lblGDF = New System.Windows.Forms.Label
        Me.lblSDF = New System.Windows.Forms.Label
        Me.Label10 = New System.Windows.Forms.Label
        Me.txtmendiant = New System.Windows.Forms.TextBox
        Me.Label9 = New System.Windows.Forms.Label
        Me.txtpaysan = New System.Windows.Forms.TextBox
        Me.Label7 = New System.Windows.Forms.Label
        Me.txtelitedef = New System.Windows.Forms.TextBox
        Me.txtarcherdef = New System.Windows.Forms.TextBox
        Me.txtguerrierdef = New System.Windows.Forms.TextBox
        Me.txtsentdef = New System.Windows.Forms.TextBox
        Me.Label6 = New System.Windows.Forms.Label
        Me.Label5 = New System.Windows.Forms.Label
        Me.Label4 = New System.Windows.Forms.Label
        Me.Label3 = New System.Windows.Forms.Label
        Me.Label2 = New System.Windows.Forms.Label
        Me.cboracedef = New System.Windows.Forms.ComboBox
        Me.panatt = New System.Windows.Forms.Panel
        Me.chksombre = New System.Windows.Forms.CheckBox
        Me.chklicorne = New System.Windows.Forms.CheckBox
        Me.Label128 = New System.Windows.Forms.Label
        Me.txtbonusroylycan = New System.Windows.Forms.TextBox
        Me.lblbonusroy = New System.Windows.Forms.Label
        Me.cboprestige = New System.Windows.Forms.ComboBox
        Me.Prestige = New System.Windows.Forms.Label
        Me.lblarmuresatt = New System.Windows.Forms.Label
        Me.txtArmuresAtt = New System.Windows.Forms.TextBox
        Me.Label131 = New System.Windows.Forms.Label
        Me.grpmagie = New System.Windows.Forms.GroupBox
        Me.chkMpaladin = New System.Windows.Forms.CheckBox
        Me.chkMEtalon = New System.Windows.Forms.CheckBox
        Me.chkMetoilebrillante = New System.Windows.Forms.CheckBox
        Me.Label87 = New System.Windows.Forms.Label
        Me.txtmarcherapide = New System.Windows.Forms.TextBox
        Me.chkMarcterre = New System.Windows.Forms.CheckBox
        Me.chkMmarcheair = New System.Windows.Forms.CheckBox
        Me.chkMmurmaluseau = New System.Windows.Forms.CheckBox
        Me.chkMattfeu = New System.Windows.Forms.CheckBox
        Me.GroupBox2 = New System.Windows.Forms.GroupBox
        Me.shobbit2 = New System.Windows.Forms.CheckBox
        Me.slycan = New System.Windows.Forms.CheckBox
        Me.samazone = New System.Windows.Forms.CheckBox
        Me.shobbit = New System.Windows.Forms.CheckBox
        Me.sgargouille = New System.Windows.Forms.CheckBox
        Me.CheckBox2 = New System.Windows.Forms.CheckBox
        Me.CheckBox3 = New System.Windows.Forms.CheckBox
        Me.CheckBox4 = New System.Windows.Forms.CheckBox
        Me.CheckBox5 = New System.Windows.Forms.CheckBox
        Me.CheckBox6 = New System.Windows.Forms.CheckBox
        Me.CheckBox7 = New System.Windows.Forms.CheckBox
        Me.CheckBox8 = New System.Windows.Forms.CheckBox
        Me.CheckBox9 = New System.Windows.Forms.CheckBox
        Me.CheckBox10 = New System.Windows.Forms.CheckBox
        Me.CheckBox11 = New System.Windows.Forms.CheckBox
        Me.CheckBox12 = New System.Windows.Forms.CheckBox
        Me.CheckBox13 = New System.Windows.Forms.CheckBox
        Me.CheckBox14 = New System.Windows.Forms.CheckBox
        Me.CheckBox15 = New System.Windows.Forms.CheckBox
        Me.CheckBox16 = New System.Windows.Forms.CheckBox
        Me.CheckBox17 = New System.Windows.Forms.CheckBox
        Me.lblprofilatt = New System.Windows.Forms.Label
        Me.cboprofilatt = New System.Windows.Forms.ComboBox
        Me.Label46 = New System.Windows.Forms.Label
        Me.txtplaceforte = New System.Windows.Forms.TextBox
        Me.Label44 = New System.Windows.Forms.Label
        Me.lblattvoleur = New System.Windows.Forms.Label
        Me.txtvoleuratt = New System.Windows.Forms.TextBox
        Me.Label112 = New System.Windows.Forms.Label
        Me.Label103 = New System.Windows.Forms.Label
        Me.txtmageattpc = New System.Windows.Forms.TextBox
        Me.Label109 = New System.Windows.Forms.Label
        Me.txtmageattpt = New System.Windows.Forms.TextBox
        Me.Label110 = New System.Windows.Forms.Label
        Me.lblattaquant = New System.Windows.Forms.Label
        Me.txtona = New System.Windows.Forms.TextBox
        Me.Label94 = New System.Windows.Forms.Label
        Me.txttre = New System.Windows.Forms.TextBox
        Me.Label92 = New System.Windows.Forms.Label
        Me.lblgenies = New System.Windows.Forms.Label
        Me.txtpertecons = New System.Windows.Forms.TextBox
        Me.Label85 = New System.Windows.Forms.Label
        Me.Label86 = New System.Windows.Forms.Label
        Me.Label66 = New System.Windows.Forms.Label
        Me.txtsclogistique = New System.Windows.Forms.TextBox
        Me.Label65 = New System.Windows.Forms.Label
        Me.txtconsjour = New System.Windows.Forms.TextBox
        Me.Label62 = New System.Windows.Forms.Label
        Me.cboperiode = New System.Windows.Forms.ComboBox
        Me.Label61 = New System.Windows.Forms.Label
        Me.PictureBox3 = New System.Windows.Forms.PictureBox
        Me.txtacreatt = New System.Windows.Forms.TextBox
        Me.Label48 = New System.Windows.Forms.Label
        Me.Label45 = New System.Windows.Forms.Label
        Me.txtconschevaux = New System.Windows.Forms.TextBox
        Me.Label43 = New System.Windows.Forms.Label
        Me.Label40 = New System.Windows.Forms.Label
        Me.Label37 = New System.Windows.Forms.Label
        Me.Label36 = New System.Windows.Forms.Label
        Me.Label35 = New System.Windows.Forms.Label
        Me.txtconsgen = New System.Windows.Forms.TextBox
        Me.Label29 = New System.Windows.Forms.Label
        Me.txtconsatt = New System.Windows.Forms.TextBox
        Me.Label28 = New System.Windows.Forms.Label
        Me.txtgenoff = New System.Windows.Forms.TextBox
        Me.Label27 = New System.Windows.Forms.Label
        Me.Label26 = New System.Windows.Forms.Label
        Me.txtsctactique = New System.Windows.Forms.TextBox
        Me.Label25 = New System.Windows.Forms.Label
        Me.cbomagieatt = New System.Windows.Forms.ComboBox
        Me.Label13 = New System.Windows.Forms.Label
        Me.cbotype = New System.Windows.Forms.ComboBox
        Me.Label11 = New System.Windows.Forms.Label
        Me.Label12 = New System.Windows.Forms.Label
        Me.lblCAF = New System.Windows.Forms.Label
        Me.lblEAF = New System.Windows.Forms.Label
        Me.lblAAF = New System.Windows.Forms.Label
        Me.lblGAF = New System.Windows.Forms.Label
        Me.lblSAF = New System.Windows.Forms.Label
        Me.Label17 = New System.Windows.Forms.Label
        Me.txteliteatt = New System.Windows.Forms.TextBox
        Me.txtarcheratt = New System.Windows.Forms.TextBox
        Me.txtguerrieratt = New System.Windows.Forms.TextBox
        Me.txtsentatt = New System.Windows.Forms.TextBox
        Me.Label20 = New System.Windows.Forms.Label
        Me.Label21 = New System.Windows.Forms.Label
        Me.Label22 = New System.Windows.Forms.Label
        Me.Label23 = New System.Windows.Forms.Label
        Me.txtchevaux = New System.Windows.Forms.TextBox
        Me.Label8 = New System.Windows.Forms.Label
        Me.Label1 = New System.Windows.Forms.Label
        Me.cboraceatt = New System.Windows.Forms.ComboBox
        Me.Label63 = New System.Windows.Forms.Label
        Me.panperte = New System.Windows.Forms.Panel
        Me.Label126 = New System.Windows.Forms.Label
        Me.Label125 = New System.Windows.Forms.Label
        Me.txtTGdef = New System.Windows.Forms.TextBox
        Me.txtTGatt = New System.Windows.Forms.TextBox
        Me.Label121 = New System.Windows.Forms.Label
        Me.Label53 = New System.Windows.Forms.Label
        Me.PictureBox16 = New System.Windows.Forms.PictureBox
        Me.PictureBox15 = New System.Windows.Forms.PictureBox
        Me.PictureBox14 = New System.Windows.Forms.PictureBox
        Me.PictureBox13 = New System.Windows.Forms.PictureBox
        Me.PictureBox12 = New System.Windows.Forms.PictureBox
        Me.PictureBox11 = New System.Windows.Forms.PictureBox
        Me.PictureBox10 = New System.Windows.Forms.PictureBox
        Me.PictureBox9 = New System.Windows.Forms.PictureBox
        Me.PictureBox8 = New System.Windows.Forms.PictureBox
        Me.PictureBox7 = New System.Windows.Forms.PictureBox
        Me.PictureBox6 = New System.Windows.Forms.PictureBox
        Me.PictureBox5 = New System.Windows.Forms.PictureBox
        Me.PictureBox4 = New System.Windows.Forms.PictureBox
        Me.Label88 = New System.Windows.Forms.Label
        Me.optdefaite = New System.Windows.Forms.RadioButton
        Me.optvictoire = New System.Windows.Forms.RadioButton
        Me.cmdperte = New System.Windows.Forms.Button
        Me.Label78 = New System.Windows.Forms.Label
        Me.Label79 = New System.Windows.Forms.Label
        Me.Label80 = New System.Windows.Forms.Label
        Me.txtelitedmax = New System.Windows.Forms.TextBox
        Me.txtarcherdmax = New System.Windows.Forms.TextBox
        Me.txtguerrierdmax = New System.Windows.Forms.TextBox
        Me.txtsentdmax = New System.Windows.Forms.TextBox
        Me.txtelitedmin = New System.Windows.Forms.TextBox
        Me.txtarcherdmin = New System.Windows.Forms.TextBox
        Me.txtguerrierdmin = New System.Windows.Forms.TextBox
        Me.txtsentdmin = New System.Windows.Forms.TextBox
        Me.Label81 = New System.Windows.Forms.Label
        Me.Label82 = New System.Windows.Forms.Label
        Me.Label83 = New System.Windows.Forms.Label
        Me.Label84 = New System.Windows.Forms.Label
        Me.Label77 = New System.Windows.Forms.Label
        Me.Label76 = New System.Windows.Forms.Label
        Me.Label75 = New System.Windows.Forms.Label
        Me.txtelitemax = New System.Windows.Forms.TextBox
        Me.txtarchermax = New System.Windows.Forms.TextBox
        Me.txtguerriermax = New System.Windows.Forms.TextBox
        Me.txtsentmax = New System.Windows.Forms.TextBox
        Me.txtchevauxmax = New System.Windows.Forms.TextBox
        Me.txtelitemin = New System.Windows.Forms.TextBox
        Me.txtarchermin = New System.Windows.Forms.TextBox
        Me.txtguerriermin = New System.Windows.Forms.TextBox
        Me.txtsentmin = New System.Windows.Forms.TextBox
        Me.Label70 = New System.Windows.Forms.Label
        Me.Label71 = New System.Windows.Forms.Label
        Me.Label72 = New System.Windows.Forms.Label
        Me.Label73 = New System.Windows.Forms.Label
        Me.txtchevauxmin = New System.Windows.Forms.TextBox
        Me.Label74 = New System.Windows.Forms.Label
        Me.Label69 = New System.Windows.Forms.Label
        Me.Label68 = New System.Windows.Forms.Label
        Me.panconstr = New System.Windows.Forms.Panel
        Me.Label91 = New System.Windows.Forms.Label
        Me.pancalcul = New System.Windows.Forms.Panel
        Me.txtgenptsdef = New System.Windows.Forms.TextBox
        Me.txtgenptsvic = New System.Windows.Forms.TextBox
        Me.Label113 = New System.Windows.Forms.Label
        Me.Label111 = New System.Windows.Forms.Label
        Me.txtdesmax = New System.Windows.Forms.TextBox
        Me.lbldesmax = New System.Windows.Forms.Label
        Me.txtdesmin = New System.Windows.Forms.TextBox
        Me.lbldesmin = New System.Windows.Forms.Label
        Me.an1 = New System.Windows.Forms.CheckBox
        Me.imgcercledef = New System.Windows.Forms.PictureBox
        Me.Label67 = New System.Windows.Forms.Label
        Me.Label64 = New System.Windows.Forms.Label
        Me.txtjour = New System.Windows.Forms.TextBox
        Me.txtacremax = New System.Windows.Forms.TextBox
        Me.Label60 = New System.Windows.Forms.Label
        Me.txtacremin = New System.Windows.Forms.TextBox
        Me.Label59 = New System.Windows.Forms.Label
        Me.Label58 = New System.Windows.Forms.Label
        Me.Label57 = New System.Windows.Forms.Label
        Me.Label56 = New System.Windows.Forms.Label
        Me.Label55 = New System.Windows.Forms.Label
        Me.Label54 = New System.Windows.Forms.Label
        Me.lblatt = New System.Windows.Forms.Label
        Me.txtchance = New System.Windows.Forms.TextBox
        Me.imgtypedef = New System.Windows.Forms.PictureBox
        Me.imgtypeatt = New System.Windows.Forms.PictureBox
        Me.imgcercleatt = New System.Windows.Forms.PictureBox
        Me.imgracedef = New System.Windows.Forms.PictureBox
        Me.imgraceatt = New System.Windows.Forms.PictureBox
        Me.txttotaldef = New System.Windows.Forms.TextBox
        Me.txttotalatt = New System.Windows.Forms.TextBox
        Me.PictureBox1 = New System.Windows.Forms.PictureBox
        Me.pansiege = New System.Windows.Forms.Panel
        Me.PictureBox23 = New System.Windows.Forms.PictureBox
        Me.PictureBox25 = New System.Windows.Forms.PictureBox
        Me.txtperteona = New System.Windows.Forms.TextBox
        Me.txtpertetre = New System.Windows.Forms.TextBox
        Me.Label118 = New System.Windows.Forms.Label
        Me.Label119 = New System.Windows.Forms.Label
        Me.Label116 = New System.Windows.Forms.Label
        Me.Label117 = New System.Windows.Forms.Label
        Me.Label97 = New System.Windows.Forms.Label
        Me.txtballis = New System.Windows.Forms.TextBox
        Me.Label98 = New System.Windows.Forms.Label
        Me.PictureBox20 = New System.Windows.Forms.PictureBox
        Me.PictureBox19 = New System.Windows.Forms.PictureBox
        Me.cmdsiege = New System.Windows.Forms.Button
        Me.PictureBox18 = New System.Windows.Forms.PictureBox
        Me.PictureBox17 = New System.Windows.Forms.PictureBox
        Me.txtSImur = New System.Windows.Forms.TextBox
        Me.Label95 = New System.Windows.Forms.Label
        Me.PictureBox21 = New System.Windows.Forms.PictureBox
        Me.PictureBox22 = New System.Windows.Forms.PictureBox
        Me.PictureBox24 = New System.Windows.Forms.PictureBox
        Me.txtSIelite = New System.Windows.Forms.TextBox
        Me.txtSIarcher = New System.Windows.Forms.TextBox
        Me.txtSIGuerrier = New System.Windows.Forms.TextBox
        Me.txtSiSent = New System.Windows.Forms.TextBox
        Me.Label96 = New System.Windows.Forms.Label
        Me.Label104 = New System.Windows.Forms.Label
        Me.Label105 = New System.Windows.Forms.Label
        Me.Label106 = New System.Windows.Forms.Label
        Me.Label107 = New System.Windows.Forms.Label
        Me.Label108 = New System.Windows.Forms.Label
        Me.pancolle = New System.Windows.Forms.Panel
        Me.picaide3 = New System.Windows.Forms.PictureBox
        Me.GroupBox1 = New System.Windows.Forms.GroupBox
        Me.optd = New System.Windows.Forms.RadioButton
        Me.opta = New System.Windows.Forms.RadioButton
        Me.picaide2 = New System.Windows.Forms.PictureBox
        Me.picaide1 = New System.Windows.Forms.PictureBox
        Me.cmdsom = New System.Windows.Forms.Button
        Me.cmdcb = New System.Windows.Forms.Button
        Me.Label90 = New System.Windows.Forms.Label
        Me.txtsom = New System.Windows.Forms.TextBox
        Me.Label89 = New System.Windows.Forms.Label
        Me.txtcb = New System.Windows.Forms.TextBox
        Me.lstimatool = New System.Windows.Forms.ImageList(Me.components)
        Me.lstimacercle = New System.Windows.Forms.ImageList(Me.components)
        Me.lstimatype = New System.Windows.Forms.ImageList(Me.components)
        Me.lstimarace = New System.Windows.Forms.ImageList(Me.components)
        Me.tbcalculateur = New System.Windows.Forms.ToolBar
        Me.butmil = New System.Windows.Forms.ToolBarButton
        Me.butperte = New System.Windows.Forms.ToolBarButton
        Me.butsiege = New System.Windows.Forms.ToolBarButton
        Me.butbatiment = New System.Windows.Forms.ToolBarButton
        Me.butcbsom = New System.Windows.Forms.ToolBarButton
        Me.butedit = New System.Windows.Forms.ToolBarButton
        Me.butsave = New System.Windows.Forms.ToolBarButton
        Me.butpropos = New System.Windows.Forms.ToolBarButton
        Me.tt1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.lblere = New System.Windows.Forms.Label
        Me.pangen.SuspendLayout()
        Me.pandef.SuspendLayout()
        CType(Me.PictureBox2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.panatt.SuspendLayout()
        Me.grpmagie.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        CType(Me.PictureBox3, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.panperte.SuspendLayout()
        CType(Me.PictureBox16, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox15, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox14, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox13, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox12, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox11, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox10, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox9, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox8, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox7, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox4, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.panconstr.SuspendLayout()
        Me.pancalcul.SuspendLayout()
        CType(Me.imgcercledef, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.imgtypedef, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.imgtypeatt, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.imgcercleatt, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.imgracedef, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.imgraceatt, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pansiege.SuspendLayout()
        CType(Me.PictureBox23, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox25, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox20, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox19, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox18, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox17, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox21, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox22, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox24, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pancolle.SuspendLayout()
        CType(Me.picaide3, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox1.SuspendLayout()
        CType(Me.picaide2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picaide1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'pangen
        '
        Me.pangen.BackColor = System.Drawing.Color.Silver
        Me.pangen.Controls.Add(Me.weblink)
        Me.pangen.Controls.Add(Me.pandef)
        Me.pangen.Controls.Add(Me.panatt)
        Me.pangen.Controls.Add(Me.panperte)
        Me.pangen.Controls.Add(Me.panconstr)
        Me.pangen.Controls.Add(Me.pancalcul)
        Me.pangen.Controls.Add(Me.pansiege)
        Me.pangen.Controls.Add(Me.pancolle)
        Me.pangen.Location = New System.Drawing.Point(0, 0)
        Me.pangen.Name = "pangen"
        Me.pangen.Size = New System.Drawing.Size(904, 715)
        Me.pangen.TabIndex = 0
        '
        'weblink
        '
        Me.weblink.AccessibleName = "http://www.calculator.example"
        Me.weblink.AutoSize = True
        Me.weblink.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.weblink.Location = New System.Drawing.Point(762, 685)
        Me.weblink.Name = "weblink"
        Me.weblink.Size = New System.Drawing.Size(68, 9)
        Me.weblink.TabIndex = 134
        Me.weblink.TabStop = True
        Me.weblink.Text = "www.calculator.example"
        '
        'pandef
        '
        Me.pandef.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.pandef.Controls.Add(Me.chksoleil)
        Me.pandef.Controls.Add(Me.lblarmuresdef)
        Me.pandef.Controls.Add(Me.txtArmuresDef)
        Me.pandef.Controls.Add(Me.Label129)
        Me.pandef.Controls.Add(Me.lblprofildef)
        Me.pandef.Controls.Add(Me.cboprofildef)
        Me.pandef.Controls.Add(Me.sMV)
        Me.pandef.Controls.Add(Me.Label122)
        Me.pandef.Controls.Add(Me.txtcampementunite)
        Me.pandef.Controls.Add(Me.Label123)
        Me.pandef.Controls.Add(Me.Label124)
        Me.pandef.Controls.Add(Me.txtcampement)
        Me.pandef.Controls.Add(Me.shumain)
        Me.pandef.Controls.Add(Me.chkMmurcristal)
        Me.pandef.Controls.Add(Me.chkMmurlumiere)
        Me.pandef.Controls.Add(Me.Label120)
        Me.pandef.Controls.Add(Me.abandon)
        Me.pandef.Controls.Add(Me.lbldefch)
        Me.pandef.Controls.Add(Me.lbldefvoleur)
        Me.pandef.Controls.Add(Me.txtvoleurdef)
        Me.pandef.Controls.Add(Me.Label114)
        Me.pandef.Controls.Add(Me.Label102)
        Me.pandef.Controls.Add(Me.txtdefmagepc)
        Me.pandef.Controls.Add(Me.Label100)
        Me.pandef.Controls.Add(Me.txtdefmagept)
        Me.pandef.Controls.Add(Me.Label101)
        Me.pandef.Controls.Add(Me.lbldefendeur)
        Me.pandef.Controls.Add(Me.chkMmurnoir)
        Me.pandef.Controls.Add(Me.Label99)
        Me.pandef.Controls.Add(Me.txtchevauxdef)
        Me.pandef.Controls.Add(Me.Label93)
        Me.pandef.Controls.Add(Me.Label52)
        Me.pandef.Controls.Add(Me.txtfortunité)
        Me.pandef.Controls.Add(Me.PictureBox2)
        Me.pandef.Controls.Add(Me.Label51)
        Me.pandef.Controls.Add(Me.txtdefdieux)
        Me.pandef.Controls.Add(Me.Label50)
        Me.pandef.Controls.Add(Me.txtacredef)
        Me.pandef.Controls.Add(Me.Label49)
        Me.pandef.Controls.Add(Me.roi)
        Me.pandef.Controls.Add(Me.Label47)
        Me.pandef.Controls.Add(Me.Label42)
        Me.pandef.Controls.Add(Me.Label41)
        Me.pandef.Controls.Add(Me.Label39)
        Me.pandef.Controls.Add(Me.Label38)
        Me.pandef.Controls.Add(Me.txtconsdef)
        Me.pandef.Controls.Add(Me.Label30)
        Me.pandef.Controls.Add(Me.txtgendef)
        Me.pandef.Controls.Add(Me.Label31)
        Me.pandef.Controls.Add(Me.txtchateaux)
        Me.pandef.Controls.Add(Me.Label32)
        Me.pandef.Controls.Add(Me.Label33)
        Me.pandef.Controls.Add(Me.txtfort)
        Me.pandef.Controls.Add(Me.Label34)
        Me.pandef.Controls.Add(Me.chkMbouclierglace)
        Me.pandef.Controls.Add(Me.lblgenies2)
        Me.pandef.Controls.Add(Me.chkMmurgranite)
        Me.pandef.Controls.Add(Me.Label24)
        Me.pandef.Controls.Add(Me.chkMmurpierre)
        Me.pandef.Controls.Add(Me.chkMmurglace)
        Me.pandef.Controls.Add(Me.Label19)
        Me.pandef.Controls.Add(Me.chkMmureau)
        Me.pandef.Controls.Add(Me.chkMmurelectrique)
        Me.pandef.Controls.Add(Me.Label16)
        Me.pandef.Controls.Add(Me.chkMmurair)
        Me.pandef.Controls.Add(Me.chkMmurmagma)
        Me.pandef.Controls.Add(Me.Label15)
        Me.pandef.Controls.Add(Me.chkMmurfeu)
        Me.pandef.Controls.Add(Me.cbomagiedef)
        Me.pandef.Controls.Add(Me.Label14)
        Me.pandef.Controls.Add(Me.Label18)
        Me.pandef.Controls.Add(Me.lblmendiantforce)
        Me.pandef.Controls.Add(Me.lblpaysanforce)
        Me.pandef.Controls.Add(Me.lblEDF)
        Me.pandef.Controls.Add(Me.lblADF)
        Me.pandef.Controls.Add(Me.lblGDF)
        Me.pandef.Controls.Add(Me.lblSDF)
        Me.pandef.Controls.Add(Me.Label10)
        Me.pandef.Controls.Add(Me.txtmendiant)
        Me.pandef.Controls.Add(Me.Label9)
        Me.pandef.Controls.Add(Me.txtpaysan)
        Me.pandef.Controls.Add(Me.Label7)
        Me.pandef.Controls.Add(Me.txtelitedef)
        Me.pandef.Controls.Add(Me.txtarcherdef)
        Me.pandef.Controls.Add(Me.txtguerrierdef)
        Me.pandef.Controls.Add(Me.txtsentdef)
        Me.pandef.Controls.Add(Me.Label6)
        Me.pandef.Controls.Add(Me.Label5)
        Me.pandef.Controls.Add(Me.Label4)
        Me.pandef.Controls.Add(Me.Label3)
        Me.pandef.Controls.Add(Me.Label2)
        Me.pandef.Controls.Add(Me.cboracedef)
        Me.pandef.Location = New System.Drawing.Point(8, 400)
        Me.pandef.Name = "pandef"
        Me.pandef.Size = New System.Drawing.Size(672, 312)
        Me.pandef.TabIndex = 1
        '
        'chksoleil
        '
        Me.chksoleil.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chksoleil.Location = New System.Drawing.Point(11, 282)
        Me.chksoleil.Name = "chksoleil"
        Me.chksoleil.Size = New System.Drawing.Size(220, 21)
        Me.chksoleil.TabIndex = 139
        Me.chksoleil.Text = "Royaume du soleil"
        '
        'lblarmuresdef
        '
        Me.lblarmuresdef.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblarmuresdef.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblarmuresdef.Location = New System.Drawing.Point(189, 256)
        Me.lblarmuresdef.Name = "lblarmuresdef"
        Me.lblarmuresdef.Size = New System.Drawing.Size(24, 23)
        Me.lblarmuresdef.TabIndex = 128
        Me.lblarmuresdef.Text = "1"
        Me.lblarmuresdef.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'txtArmuresDef
        '
        Me.txtArmuresDef.Location = New System.Drawing.Point(101, 256)
        Me.txtArmuresDef.Name = "txtArmuresDef"
        Me.txtArmuresDef.Size = New System.Drawing.Size(80, 20)
        Me.txtArmuresDef.TabIndex = 127
        '
        'Label129
        '
        Me.Label129.AutoSize = True
        Me.Label129.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label129.Location = New System.Drawing.Point(8, 256)
        Me.Label129.Name = "Label129"
        Me.Label129.Size = New System.Drawing.Size(69, 16)
        Me.Label129.TabIndex = 126
        Me.Label129.Text = "Armures:"
        '
        'lblprofildef
        '
        Me.lblprofildef.AutoSize = True
        Me.lblprofildef.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblprofildef.Location = New System.Drawing.Point(224, 20)
        Me.lblprofildef.Name = "lblprofildef"
        Me.lblprofildef.Size = New System.Drawing.Size(48, 16)
        Me.lblprofildef.TabIndex = 125
        Me.lblprofildef.Text = "Profil:"
        Me.lblprofildef.Visible = False
        '
        'cboprofildef
        '
        Me.cboprofildef.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboprofildef.Location = New System.Drawing.Point(280, 16)
        Me.cboprofildef.Name = "cboprofildef"
        Me.cboprofildef.Size = New System.Drawing.Size(112, 21)
        Me.cboprofildef.TabIndex = 124
        Me.cboprofildef.Visible = False
        '
        'sMV
        '
        Me.sMV.Location = New System.Drawing.Point(254, 264)
        Me.sMV.Name = "sMV"
        Me.sMV.Size = New System.Drawing.Size(136, 16)
        Me.sMV.TabIndex = 123
        Me.sMV.Text = "Sort archers zombies"
        '
        'Label122
        '
        Me.Label122.AutoSize = True
        Me.Label122.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label122.Location = New System.Drawing.Point(568, 80)
        Me.Label122.Name = "Label122"
        Me.Label122.Size = New System.Drawing.Size(44, 12)
        Me.Label122.TabIndex = 122
        Me.Label122.Text = "(unités)"
        '
        'txtcampementunite
        '
        Me.txtcampementunite.Location = New System.Drawing.Point(523, 72)
        Me.txtcampementunite.Name = "txtcampementunite"
        Me.txtcampementunite.Size = New System.Drawing.Size(40, 20)
        Me.txtcampementunite.TabIndex = 118
        '
        'Label123
        '
        Me.Label123.AutoSize = True
        Me.Label123.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label123.Location = New System.Drawing.Point(568, 104)
        Me.Label123.Name = "Label123"
        Me.Label123.Size = New System.Drawing.Size(24, 13)
        Me.Label123.TabIndex = 121
        Me.Label123.Text = "(%)"
        '
        'Label124
        '
        Me.Label124.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label124.Location = New System.Drawing.Point(412, 88)
        Me.Label124.Name = "Label124"
        Me.Label124.Size = New System.Drawing.Size(80, 23)
        Me.Label124.TabIndex = 120
        Me.Label124.Text = "Tour de guet:"
        '
        'txtcampement
        '
        Me.txtcampement.Location = New System.Drawing.Point(523, 96)
        Me.txtcampement.Name = "txtcampement"
        Me.txtcampement.Size = New System.Drawing.Size(40, 20)
        Me.txtcampement.TabIndex = 119
        '
        'shumain
        '
        Me.shumain.Location = New System.Drawing.Point(254, 240)
        Me.shumain.Name = "shumain"
        Me.shumain.Size = New System.Drawing.Size(120, 16)
        Me.shumain.TabIndex = 117
        Me.shumain.Text = "Sort mobilisation"
        '
        'chkMmurcristal
        '
        Me.chkMmurcristal.Enabled = False
        Me.chkMmurcristal.Location = New System.Drawing.Point(356, 164)
        Me.chkMmurcristal.Name = "chkMmurcristal"
        Me.chkMmurcristal.Size = New System.Drawing.Size(56, 24)
        Me.chkMmurcristal.TabIndex = 56
        Me.chkMmurcristal.Text = "Cristal"
        '
        'chkMmurlumiere
        '
        Me.chkMmurlumiere.Enabled = False
        Me.chkMmurlumiere.Location = New System.Drawing.Point(254, 216)
        Me.chkMmurlumiere.Name = "chkMmurlumiere"
        Me.chkMmurlumiere.Size = New System.Drawing.Size(104, 16)
        Me.chkMmurlumiere.TabIndex = 61
        Me.chkMmurlumiere.Text = "Lumière"
        '
        'Label120
        '
        Me.Label120.Location = New System.Drawing.Point(224, 212)
        Me.Label120.Name = "Label120"
        Me.Label120.Size = New System.Drawing.Size(24, 23)
        Me.Label120.TabIndex = 116
        Me.Label120.Text = "Mur"
        '
        'abandon
        '
        Me.abandon.CheckAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.abandon.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.abandon.Location = New System.Drawing.Point(416, 256)
        Me.abandon.Name = "abandon"
        Me.abandon.Size = New System.Drawing.Size(120, 24)
        Me.abandon.TabIndex = 115
        Me.abandon.Text = "En situation d'abandon territorial:"
        Me.abandon.Visible = False
        '
        'lbldefch
        '
        Me.lbldefch.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lbldefch.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbldefch.Location = New System.Drawing.Point(189, 232)
        Me.lbldefch.Name = "lbldefch"
        Me.lbldefch.Size = New System.Drawing.Size(24, 23)
        Me.lbldefch.TabIndex = 99
        Me.lbldefch.Text = "1"
        Me.lbldefch.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lbldefvoleur
        '
        Me.lbldefvoleur.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lbldefvoleur.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbldefvoleur.Location = New System.Drawing.Point(189, 208)
        Me.lbldefvoleur.Name = "lbldefvoleur"
        Me.lbldefvoleur.Size = New System.Drawing.Size(24, 23)
        Me.lbldefvoleur.TabIndex = 97
        Me.lbldefvoleur.Text = "2"
        Me.lbldefvoleur.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'txtvoleurdef
        '
        Me.txtvoleurdef.Enabled = False
        Me.txtvoleurdef.Location = New System.Drawing.Point(101, 208)
        Me.txtvoleurdef.Name = "txtvoleurdef"
        Me.txtvoleurdef.Size = New System.Drawing.Size(80, 20)
        Me.txtvoleurdef.TabIndex = 98
        '
        'Label114
        '
        Me.Label114.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label114.Location = New System.Drawing.Point(8, 208)
        Me.Label114.Name = "Label114"
        Me.Label114.Size = New System.Drawing.Size(82, 16)
        Me.Label114.TabIndex = 96
        Me.Label114.Text = "Voleurs:"
        '
        'Label102
        '
        Me.Label102.AutoSize = True
        Me.Label102.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label102.Location = New System.Drawing.Point(579, 240)
        Me.Label102.Name = "Label102"
        Me.Label102.Size = New System.Drawing.Size(44, 12)
        Me.Label102.TabIndex = 95
        Me.Label102.Text = "(points)"
        '
        'txtdefmagepc
        '
        Me.txtdefmagepc.Location = New System.Drawing.Point(624, 232)
        Me.txtdefmagepc.Name = "txtdefmagepc"
        Me.txtdefmagepc.Size = New System.Drawing.Size(24, 20)
        Me.txtdefmagepc.TabIndex = 94
        '
        'Label100
        '
        Me.Label100.AutoSize = True
        Me.Label100.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label100.Location = New System.Drawing.Point(648, 236)
        Me.Label100.Name = "Label100"
        Me.Label100.Size = New System.Drawing.Size(24, 13)
        Me.Label100.TabIndex = 93
        Me.Label100.Text = "(%)"
        '
        'txtdefmagept
        '
        Me.txtdefmagept.Location = New System.Drawing.Point(523, 232)
        Me.txtdefmagept.Name = "txtdefmagept"
        Me.txtdefmagept.Size = New System.Drawing.Size(48, 20)
        Me.txtdefmagept.TabIndex = 91
        '
        'Label101
        '
        Me.Label101.AutoSize = True
        Me.Label101.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label101.Location = New System.Drawing.Point(412, 232)
        Me.Label101.Name = "Label101"
        Me.Label101.Size = New System.Drawing.Size(91, 12)
        Me.Label101.TabIndex = 92
        Me.Label101.Text = "Expérience mage"
        '
        'lbldefendeur
        '
        Me.lbldefendeur.AutoSize = True
        Me.lbldefendeur.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbldefendeur.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lbldefendeur.Location = New System.Drawing.Point(96, 1)
        Me.lbldefendeur.Name = "lbldefendeur"
        Me.lbldefendeur.Size = New System.Drawing.Size(0, 16)
        Me.lbldefendeur.TabIndex = 90
        '
        'chkMmurnoir
        '
        Me.chkMmurnoir.Enabled = False
        Me.chkMmurnoir.Location = New System.Drawing.Point(254, 140)
        Me.chkMmurnoir.Name = "chkMmurnoir"
        Me.chkMmurnoir.Size = New System.Drawing.Size(98, 24)
        Me.chkMmurnoir.TabIndex = 89
        Me.chkMmurnoir.Text = "ténèbres"
        '
        'Label99
        '
        Me.Label99.Location = New System.Drawing.Point(224, 148)
        Me.Label99.Name = "Label99"
        Me.Label99.Size = New System.Drawing.Size(24, 23)
        Me.Label99.TabIndex = 88
        Me.Label99.Text = "Mur"
        '
        'txtchevauxdef
        '
        Me.txtchevauxdef.Location = New System.Drawing.Point(101, 232)
        Me.txtchevauxdef.Name = "txtchevauxdef"
        Me.txtchevauxdef.Size = New System.Drawing.Size(80, 20)
        Me.txtchevauxdef.TabIndex = 87
        '
        'Label93
        '
        Me.Label93.AutoSize = True
        Me.Label93.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label93.Location = New System.Drawing.Point(8, 232)
        Me.Label93.Name = "Label93"
        Me.Label93.Size = New System.Drawing.Size(71, 16)
        Me.Label93.TabIndex = 85
        Me.Label93.Text = "Chevaux:"
        '
        'Label52
        '
        Me.Label52.AutoSize = True
        Me.Label52.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label52.Location = New System.Drawing.Point(568, 32)
        Me.Label52.Name = "Label52"
        Me.Label52.Size = New System.Drawing.Size(44, 12)
        Me.Label52.TabIndex = 83
        Me.Label52.Text = "(unités)"
        '
        'txtfortunité
        '
        Me.txtfortunité.Location = New System.Drawing.Point(523, 24)
        Me.txtfortunité.Name = "txtfortunité"
        Me.txtfortunité.Size = New System.Drawing.Size(40, 20)
        Me.txtfortunité.TabIndex = 28
        '
        'PictureBox2
        '
        Me.PictureBox2.Image = CType(resources.GetObject("PictureBox2.Image"), System.Drawing.Image)
        Me.PictureBox2.Location = New System.Drawing.Point(616, 8)
        Me.PictureBox2.Name = "PictureBox2"
        Me.PictureBox2.Size = New System.Drawing.Size(48, 200)
        Me.PictureBox2.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox2.TabIndex = 81
        Me.PictureBox2.TabStop = False
        '
        'Label51
        '
        Me.Label51.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label51.Location = New System.Drawing.Point(563, 208)
        Me.Label51.Name = "Label51"
        Me.Label51.Size = New System.Drawing.Size(24, 23)
        Me.Label51.TabIndex = 80
        Me.Label51.Text = "(%)"
        '
        'txtdefdieux
        '
        Me.txtdefdieux.Location = New System.Drawing.Point(523, 208)
        Me.txtdefdieux.Name = "txtdefdieux"
        Me.txtdefdieux.Size = New System.Drawing.Size(40, 20)
        Me.txtdefdieux.TabIndex = 32
        '
        'Label50
        '
        Me.Label50.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label50.Location = New System.Drawing.Point(412, 200)
        Me.Label50.Name = "Label50"
        Me.Label50.Size = New System.Drawing.Size(96, 27)
        Me.Label50.TabIndex = 78
        Me.Label50.Text = "Défense des dieux(multiples attaques)"
        '
        'txtacredef
        '
        Me.txtacredef.Location = New System.Drawing.Point(101, 40)
        Me.txtacredef.Name = "txtacredef"
        Me.txtacredef.Size = New System.Drawing.Size(80, 20)
        Me.txtacredef.TabIndex = 20
        '
        'Label49
        '
        Me.Label49.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label49.Location = New System.Drawing.Point(8, 40)
        Me.Label49.Name = "Label49"
        Me.Label49.Size = New System.Drawing.Size(56, 23)
        Me.Label49.TabIndex = 76
        Me.Label49.Text = "Acres:"
        '
        'roi
        '
        Me.roi.Location = New System.Drawing.Point(624, 264)
        Me.roi.Name = "roi"
        Me.roi.Size = New System.Drawing.Size(40, 16)
        Me.roi.TabIndex = 33
        Me.roi.Visible = False
        '
        'Label47
        '
        Me.Label47.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label47.Location = New System.Drawing.Point(624, 256)
        Me.Label47.Name = "Label47"
        Me.Label47.Size = New System.Drawing.Size(88, 16)
        Me.Label47.TabIndex = 74
        Me.Label47.Text = "Bonus du roi"
        Me.Label47.Visible = False
        '
        'Label42
        '
        Me.Label42.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label42.Location = New System.Drawing.Point(563, 128)
        Me.Label42.Name = "Label42"
        Me.Label42.Size = New System.Drawing.Size(40, 23)
        Me.Label42.TabIndex = 73
        Me.Label42.Text = "(unités)"
        '
        'Label41
        '
        Me.Label41.AutoSize = True
        Me.Label41.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label41.Location = New System.Drawing.Point(563, 152)
        Me.Label41.Name = "Label41"
        Me.Label41.Size = New System.Drawing.Size(44, 12)
        Me.Label41.TabIndex = 72
        Me.Label41.Text = "(points)"
        '
        'Label39
        '
        Me.Label39.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label39.Location = New System.Drawing.Point(563, 184)
        Me.Label39.Name = "Label39"
        Me.Label39.Size = New System.Drawing.Size(24, 23)
        Me.Label39.TabIndex = 71
        Me.Label39.Text = "(%)"
        '
        'Label38
        '
        Me.Label38.AutoSize = True
        Me.Label38.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label38.Location = New System.Drawing.Point(568, 48)
        Me.Label38.Name = "Label38"
        Me.Label38.Size = New System.Drawing.Size(24, 13)
        Me.Label38.TabIndex = 70
        Me.Label38.Text = "(%)"
        '
        'txtconsdef
        '
        Me.txtconsdef.Location = New System.Drawing.Point(523, 176)
        Me.txtconsdef.Name = "txtconsdef"
        Me.txtconsdef.Size = New System.Drawing.Size(40, 20)
        Me.txtconsdef.TabIndex = 31
        '
        'Label30
        '
        Me.Label30.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label30.Location = New System.Drawing.Point(412, 168)
        Me.Label30.Name = "Label30"
        Me.Label30.Size = New System.Drawing.Size(104, 27)
        Me.Label30.TabIndex = 68
        Me.Label30.Text = "Conseiller pour la force défensive"
        '
        'txtgendef
        '
        Me.txtgendef.Location = New System.Drawing.Point(523, 144)
        Me.txtgendef.Name = "txtgendef"
        Me.txtgendef.Size = New System.Drawing.Size(40, 20)
        Me.txtgendef.TabIndex = 30
        '
        'Label31
        '
        Me.Label31.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label31.Location = New System.Drawing.Point(412, 144)
        Me.Label31.Name = "Label31"
        Me.Label31.Size = New System.Drawing.Size(96, 16)
        Me.Label31.TabIndex = 66
        Me.Label31.Text = "Général défensif:"
        '
        'txtchateaux
        '
        Me.txtchateaux.Location = New System.Drawing.Point(523, 120)
        Me.txtchateaux.Name = "txtchateaux"
        Me.txtchateaux.Size = New System.Drawing.Size(40, 20)
        Me.txtchateaux.TabIndex = 29
        '
        'Label32
        '
        Me.Label32.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label32.Location = New System.Drawing.Point(412, 122)
        Me.Label32.Name = "Label32"
        Me.Label32.Size = New System.Drawing.Size(96, 11)
        Me.Label32.TabIndex = 64
        Me.Label32.Text = "Châteaux:"
        '
        'Label33
        '
        Me.Label33.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label33.Location = New System.Drawing.Point(412, 40)
        Me.Label33.Name = "Label33"
        Me.Label33.Size = New System.Drawing.Size(80, 23)
        Me.Label33.TabIndex = 63
        Me.Label33.Text = "Fortifications:"
        '
        'txtfort
        '
        Me.txtfort.Location = New System.Drawing.Point(523, 48)
        Me.txtfort.Name = "txtfort"
        Me.txtfort.Size = New System.Drawing.Size(40, 20)
        Me.txtfort.TabIndex = 62
        '
        'Label34
        '
        Me.Label34.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label34.Location = New System.Drawing.Point(408, 8)
        Me.Label34.Name = "Label34"
        Me.Label34.Size = New System.Drawing.Size(144, 23)
        Me.Label34.TabIndex = 61
        Me.Label34.Text = "Autres facteurs:"
        '
        'chkMbouclierglace
        '
        Me.chkMbouclierglace.Enabled = False
        Me.chkMbouclierglace.Location = New System.Drawing.Point(254, 188)
        Me.chkMbouclierglace.Name = "chkMbouclierglace"
        Me.chkMbouclierglace.Size = New System.Drawing.Size(120, 24)
        Me.chkMbouclierglace.TabIndex = 60
        Me.chkMbouclierglace.Text = "Bouclier de glace"
        '
        'lblgenies2
        '
        Me.lblgenies2.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblgenies2.ForeColor = System.Drawing.Color.Blue
        Me.lblgenies2.Location = New System.Drawing.Point(224, 12)
        Me.lblgenies2.Name = "lblgenies2"
        Me.lblgenies2.Size = New System.Drawing.Size(96, 24)
        Me.lblgenies2.TabIndex = 59
        Me.lblgenies2.Text = "Un génie possèdent plusieurs cercles"
        '
        'chkMmurgranite
        '
        Me.chkMmurgranite.Enabled = False
        Me.chkMmurgranite.Location = New System.Drawing.Point(310, 116)
        Me.chkMmurgranite.Name = "chkMmurgranite"
        Me.chkMmurgranite.Size = New System.Drawing.Size(58, 24)
        Me.chkMmurgranite.TabIndex = 58
        Me.chkMmurgranite.Text = "granite"
        '
        'Label24
        '
        Me.Label24.Location = New System.Drawing.Point(224, 124)
        Me.Label24.Name = "Label24"
        Me.Label24.Size = New System.Drawing.Size(24, 23)
        Me.Label24.TabIndex = 57
        Me.Label24.Text = "Mur"
        '
        'chkMmurpierre
        '
        Me.chkMmurpierre.Enabled = False
        Me.chkMmurpierre.Location = New System.Drawing.Point(254, 116)
        Me.chkMmurpierre.Name = "chkMmurpierre"
        Me.chkMmurpierre.Size = New System.Drawing.Size(58, 24)
        Me.chkMmurpierre.TabIndex = 56
        Me.chkMmurpierre.Text = "pierre"
        '
        'chkMmurglace
        '
        Me.chkMmurglace.Enabled = False
        Me.chkMmurglace.Location = New System.Drawing.Point(303, 164)
        Me.chkMmurglace.Name = "chkMmurglace"
        Me.chkMmurglace.Size = New System.Drawing.Size(57, 24)
        Me.chkMmurglace.TabIndex = 55
        Me.chkMmurglace.Text = "glace"
        '
        'Label19
        '
        Me.Label19.Location = New System.Drawing.Point(224, 172)
        Me.Label19.Name = "Label19"
        Me.Label19.Size = New System.Drawing.Size(24, 23)
        Me.Label19.TabIndex = 54
        Me.Label19.Text = "Mur"
        '
        'chkMmureau
        '
        Me.chkMmureau.Enabled = False
        Me.chkMmureau.Location = New System.Drawing.Point(254, 164)
        Me.chkMmureau.Name = "chkMmureau"
        Me.chkMmureau.Size = New System.Drawing.Size(42, 24)
        Me.chkMmureau.TabIndex = 53
        Me.chkMmureau.Text = "eau"
        '
        'chkMmurelectrique
        '
        Me.chkMmurelectrique.Enabled = False
        Me.chkMmurelectrique.Location = New System.Drawing.Point(310, 68)
        Me.chkMmurelectrique.Name = "chkMmurelectrique"
        Me.chkMmurelectrique.Size = New System.Drawing.Size(72, 24)
        Me.chkMmurelectrique.TabIndex = 52
        Me.chkMmurelectrique.Text = "électrique"
        InitializeComponentAttaquant()
        InitializeComponentPertes()
        InitializeComponentPanneaux()
    End Sub

End Class
