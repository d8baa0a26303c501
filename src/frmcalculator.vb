Option Explicit On

Partial Public Class frmcalculator
    Inherits System.Windows.Forms.Form

#Region "Code généré par le Concepteur Windows Form"
    ''' <summary>
    ''' The Windows Forms designer regenerates everything in this region, so declarations edited by
    ''' hand here can be lost; change them through the designer. This container is the usual owner
    ''' for components that are not controls, such as the ImageList and ToolTip fields below. They
    ''' never join a Controls collection, so disposing the form's controls does not reach them.
    ''' </summary>
    Private components As System.ComponentModel.IContainer
    ''' <summary>
    ''' Every field here is Friend WithEvents. WithEvents makes each one a property to which Handles
    ''' clauses are bound: assigning a new control rewires those handlers to it, and assigning
    ''' Nothing detaches them. Renaming a field breaks any Handles clause or other code that names
    ''' it. Friend lets any code in the same assembly reach the control directly.
    ''' </summary>
    Friend WithEvents pangen As System.Windows.Forms.Panel
    Friend WithEvents Label1 As System.Windows.Forms.Label
    ''' <summary>
    ''' With no item chosen, a ComboBox reports SelectedIndex -1 and SelectedItem Nothing. This
    ''' holds for every ComboBox declared here until a selection is made.
    ''' </summary>
    Friend WithEvents cboraceatt As System.Windows.Forms.ComboBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents cboracedef As System.Windows.Forms.ComboBox
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Label6 As System.Windows.Forms.Label
    ''' <summary>
    ''' TextBox.Text is always a String and may be empty. Every value typed into the text boxes here
    ''' exists only as text until the code reading it converts it.
    ''' </summary>
    Friend WithEvents txtsentdef As System.Windows.Forms.TextBox
    Friend WithEvents txtguerrierdef As System.Windows.Forms.TextBox
    Friend WithEvents txtarcherdef As System.Windows.Forms.TextBox
    Friend WithEvents txtelitedef As System.Windows.Forms.TextBox
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents lblSDF As System.Windows.Forms.Label
    Friend WithEvents lblGDF As System.Windows.Forms.Label
    Friend WithEvents lblEDF As System.Windows.Forms.Label
    Friend WithEvents lblpaysanforce As System.Windows.Forms.Label
    Friend WithEvents lblmendiantforce As System.Windows.Forms.Label
    Friend WithEvents Label17 As System.Windows.Forms.Label
    Friend WithEvents Label20 As System.Windows.Forms.Label
    Friend WithEvents Label21 As System.Windows.Forms.Label
    Friend WithEvents Label22 As System.Windows.Forms.Label
    Friend WithEvents Label23 As System.Windows.Forms.Label
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents Label18 As System.Windows.Forms.Label
    Friend WithEvents lblADF As System.Windows.Forms.Label
    Friend WithEvents lblCAF As System.Windows.Forms.Label
    Friend WithEvents lblEAF As System.Windows.Forms.Label
    Friend WithEvents lblAAF As System.Windows.Forms.Label
    Friend WithEvents lblGAF As System.Windows.Forms.Label
    Friend WithEvents lblSAF As System.Windows.Forms.Label
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents cbotype As System.Windows.Forms.ComboBox
    Friend WithEvents txttotalatt As System.Windows.Forms.TextBox
    Friend WithEvents txttotaldef As System.Windows.Forms.TextBox
    Friend WithEvents txteliteatt As System.Windows.Forms.TextBox
    Friend WithEvents txtarcheratt As System.Windows.Forms.TextBox
    Friend WithEvents txtguerrieratt As System.Windows.Forms.TextBox
    Friend WithEvents txtsentatt As System.Windows.Forms.TextBox
    Friend WithEvents txtchevaux As System.Windows.Forms.TextBox
    Friend WithEvents txtmendiant As System.Windows.Forms.TextBox
    Friend WithEvents txtpaysan As System.Windows.Forms.TextBox
    Friend WithEvents panatt As System.Windows.Forms.Panel
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents Label14 As System.Windows.Forms.Label
    Friend WithEvents cbomagieatt As System.Windows.Forms.ComboBox
    Friend WithEvents cbomagiedef As System.Windows.Forms.ComboBox
    Friend WithEvents pandef As System.Windows.Forms.Panel
    Friend WithEvents Label15 As System.Windows.Forms.Label
    Friend WithEvents Label16 As System.Windows.Forms.Label
    Friend WithEvents Label19 As System.Windows.Forms.Label
    Friend WithEvents Label24 As System.Windows.Forms.Label
    Friend WithEvents chkMmurfeu As System.Windows.Forms.CheckBox
    Friend WithEvents chkMmurmagma As System.Windows.Forms.CheckBox
    Friend WithEvents chkMmurelectrique As System.Windows.Forms.CheckBox
    Friend WithEvents chkMmurair As System.Windows.Forms.CheckBox
    Friend WithEvents chkMmurglace As System.Windows.Forms.CheckBox
    Friend WithEvents chkMmureau As System.Windows.Forms.CheckBox
    Friend WithEvents chkMmurgranite As System.Windows.Forms.CheckBox
    Friend WithEvents chkMmurpierre As System.Windows.Forms.CheckBox
    Friend WithEvents chkMbouclierglace As System.Windows.Forms.CheckBox
    Friend WithEvents lblgenies2 As System.Windows.Forms.Label
    Friend WithEvents Label25 As System.Windows.Forms.Label
    Friend WithEvents txtsctactique As System.Windows.Forms.TextBox
    Friend WithEvents Label26 As System.Windows.Forms.Label
    Friend WithEvents Label27 As System.Windows.Forms.Label
    Friend WithEvents txtgenoff As System.Windows.Forms.TextBox
    Friend WithEvents Label28 As System.Windows.Forms.Label
    Friend WithEvents txtconsatt As System.Windows.Forms.TextBox
    Friend WithEvents Label29 As System.Windows.Forms.Label
    Friend WithEvents txtconsgen As System.Windows.Forms.TextBox
    Friend WithEvents Label30 As System.Windows.Forms.Label
    Friend WithEvents Label31 As System.Windows.Forms.Label
    Friend WithEvents Label32 As System.Windows.Forms.Label
    Friend WithEvents Label33 As System.Windows.Forms.Label
    Friend WithEvents Label34 As System.Windows.Forms.Label
    Friend WithEvents Label35 As System.Windows.Forms.Label
    Friend WithEvents Label36 As System.Windows.Forms.Label
    Friend WithEvents Label37 As System.Windows.Forms.Label
    Friend WithEvents Label38 As System.Windows.Forms.Label
    Friend WithEvents Label39 As System.Windows.Forms.Label
    Friend WithEvents Label40 As System.Windows.Forms.Label
    Friend WithEvents Label41 As System.Windows.Forms.Label
    Friend WithEvents Label42 As System.Windows.Forms.Label
    Friend WithEvents txtconsdef As System.Windows.Forms.TextBox
    Friend WithEvents txtgendef As System.Windows.Forms.TextBox
    Friend WithEvents txtchateaux As System.Windows.Forms.TextBox
    Friend WithEvents txtfort As System.Windows.Forms.TextBox
    Friend WithEvents Label43 As System.Windows.Forms.Label
    Friend WithEvents txtconschevaux As System.Windows.Forms.TextBox
    Friend WithEvents Label45 As System.Windows.Forms.Label
    Friend WithEvents Label47 As System.Windows.Forms.Label
    Friend WithEvents PictureBox1 As System.Windows.Forms.PictureBox
    Friend WithEvents pancalcul As System.Windows.Forms.Panel
    Friend WithEvents imgraceatt As System.Windows.Forms.PictureBox
    Friend WithEvents imgracedef As System.Windows.Forms.PictureBox
    Friend WithEvents Label48 As System.Windows.Forms.Label
    Friend WithEvents Label49 As System.Windows.Forms.Label
    Friend WithEvents imgcercleatt As System.Windows.Forms.PictureBox
    Friend WithEvents imgtypeatt As System.Windows.Forms.PictureBox
    Friend WithEvents roi As System.Windows.Forms.CheckBox
    Friend WithEvents txtacredef As System.Windows.Forms.TextBox
    Friend WithEvents txtacreatt As System.Windows.Forms.TextBox
    Friend WithEvents Label50 As System.Windows.Forms.Label
    Friend WithEvents txtdefdieux As System.Windows.Forms.TextBox
    Friend WithEvents Label51 As System.Windows.Forms.Label
    Friend WithEvents txtchance As System.Windows.Forms.TextBox
    ''' <summary>
    ''' ImageList is a Component, not a Control, so it never appears on the form's surface. It only
    ''' supplies images to whatever reads from it. Images are addressed by index or key, so
    ''' reordering the list changes which picture a given index yields.
    ''' </summary>
    Friend WithEvents lstimacercle As System.Windows.Forms.ImageList
    Friend WithEvents lstimatype As System.Windows.Forms.ImageList
    Friend WithEvents imgtypedef As System.Windows.Forms.PictureBox
    Friend WithEvents lstimarace As System.Windows.Forms.ImageList
    Friend WithEvents PictureBox2 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox3 As System.Windows.Forms.PictureBox
    ''' <summary>
    ''' This identifier contains a non-ASCII letter, which Visual Basic accepts. The source file
    ''' must stay in an encoding that preserves it, or references to txtfortunité will stop matching
    ''' the declaration.
    ''' </summary>
    Friend WithEvents txtfortunité As System.Windows.Forms.TextBox
    Friend WithEvents Label52 As System.Windows.Forms.Label
    Friend WithEvents lblatt As System.Windows.Forms.Label
    Friend WithEvents Label54 As System.Windows.Forms.Label
    Friend WithEvents Label55 As System.Windows.Forms.Label
    Friend WithEvents Label56 As System.Windows.Forms.Label
    Friend WithEvents Label57 As System.Windows.Forms.Label
    Friend WithEvents Label58 As System.Windows.Forms.Label
    Friend WithEvents Label59 As System.Windows.Forms.Label
    Friend WithEvents txtacremin As System.Windows.Forms.TextBox
    Friend WithEvents Label60 As System.Windows.Forms.Label
    Friend WithEvents txtacremax As System.Windows.Forms.TextBox
    Friend WithEvents Label61 As System.Windows.Forms.Label
    Friend WithEvents cboperiode As System.Windows.Forms.ComboBox
    Friend WithEvents txtjour As System.Windows.Forms.TextBox
    Friend WithEvents txtconsjour As System.Windows.Forms.TextBox
    Friend WithEvents Label62 As System.Windows.Forms.Label
    Friend WithEvents Label63 As System.Windows.Forms.Label
    Friend WithEvents Label64 As System.Windows.Forms.Label
    Friend WithEvents lstimatool As System.Windows.Forms.ImageList
    Friend WithEvents Label65 As System.Windows.Forms.Label
    Friend WithEvents txtsclogistique As System.Windows.Forms.TextBox
    Friend WithEvents Label66 As System.Windows.Forms.Label
    Friend WithEvents Label67 As System.Windows.Forms.Label
    Friend WithEvents imgcercledef As System.Windows.Forms.PictureBox
    Friend WithEvents panperte As System.Windows.Forms.Panel
    Friend WithEvents Label78 As System.Windows.Forms.Label
    Friend WithEvents Label79 As System.Windows.Forms.Label
    Friend WithEvents Label80 As System.Windows.Forms.Label
    Friend WithEvents Label81 As System.Windows.Forms.Label
    Friend WithEvents Label82 As System.Windows.Forms.Label
    Friend WithEvents Label83 As System.Windows.Forms.Label
    Friend WithEvents Label84 As System.Windows.Forms.Label
    Friend WithEvents Label77 As System.Windows.Forms.Label
    Friend WithEvents Label76 As System.Windows.Forms.Label
    Friend WithEvents Label75 As System.Windows.Forms.Label
    Friend WithEvents Label70 As System.Windows.Forms.Label
    Friend WithEvents Label71 As System.Windows.Forms.Label
    Friend WithEvents Label72 As System.Windows.Forms.Label
    Friend WithEvents Label73 As System.Windows.Forms.Label
    Friend WithEvents Label74 As System.Windows.Forms.Label
    Friend WithEvents Label69 As System.Windows.Forms.Label
    Friend WithEvents Label68 As System.Windows.Forms.Label
    ''' <summary>
    ''' These fields come as separate min and max boxes. Nothing in the controls themselves keeps a
    ''' min value at or below its max. The same holds for txtacremin with txtacremax and txtdesmin
    ''' with txtdesmax.
    ''' </summary>
    Friend WithEvents txtelitedmax As System.Windows.Forms.TextBox
    Friend WithEvents txtarcherdmax As System.Windows.Forms.TextBox
    Friend WithEvents txtguerrierdmax As System.Windows.Forms.TextBox
    Friend WithEvents txtsentdmax As System.Windows.Forms.TextBox
    Friend WithEvents txtelitedmin As System.Windows.Forms.TextBox
    Friend WithEvents txtarcherdmin As System.Windows.Forms.TextBox
    Friend WithEvents txtguerrierdmin As System.Windows.Forms.TextBox
    Friend WithEvents txtsentdmin As System.Windows.Forms.TextBox
    Friend WithEvents txtelitemax As System.Windows.Forms.TextBox
    Friend WithEvents txtarchermax As System.Windows.Forms.TextBox
    Friend WithEvents txtguerriermax As System.Windows.Forms.TextBox
    Friend WithEvents txtsentmax As System.Windows.Forms.TextBox
    Friend WithEvents txtchevauxmax As System.Windows.Forms.TextBox
    Friend WithEvents txtelitemin As System.Windows.Forms.TextBox
    Friend WithEvents txtarchermin As System.Windows.Forms.TextBox
    Friend WithEvents txtguerriermin As System.Windows.Forms.TextBox
    Friend WithEvents txtsentmin As System.Windows.Forms.TextBox
    Friend WithEvents txtchevauxmin As System.Windows.Forms.TextBox
    Friend WithEvents Label85 As System.Windows.Forms.Label
    Friend WithEvents Label86 As System.Windows.Forms.Label
    ''' <summary>
    ''' The ToolBar control keeps its buttons in its own Buttons collection, not in the form's
    ''' Controls collection.
    ''' </summary>
    Friend WithEvents tbcalculateur As System.Windows.Forms.ToolBar
    ''' <summary>
    ''' ToolBarButton is a Component, not a Control, and raises no Click event of its own. Clicks
    ''' arrive through the ButtonClick event of tbcalculateur. There the clicked button can be told
    ''' apart only through the event argument's Button property, for instance by comparing it with
    ''' these fields. Each field must therefore keep referring to the instance actually placed on
    ''' the toolbar.
    ''' </summary>
    Friend WithEvents butmil As System.Windows.Forms.ToolBarButton
    Friend WithEvents butperte As System.Windows.Forms.ToolBarButton
    Friend WithEvents butbatiment As System.Windows.Forms.ToolBarButton
    Friend WithEvents txtpertecons As System.Windows.Forms.TextBox
    Friend WithEvents cmdperte As System.Windows.Forms.Button
    ''' <summary>
    ''' RadioButtons exclude one another only among siblings in the same parent container. Keep
    ''' optvictoire and optdefaite under one parent, or both can end up checked.
    ''' </summary>
    Friend WithEvents optvictoire As System.Windows.Forms.RadioButton
    Friend WithEvents optdefaite As System.Windows.Forms.RadioButton
    Friend WithEvents Label88 As System.Windows.Forms.Label
    Friend WithEvents PictureBox4 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox5 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox6 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox7 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox8 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox9 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox10 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox11 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox12 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox13 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox14 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox15 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox16 As System.Windows.Forms.PictureBox
    Friend WithEvents txtcb As System.Windows.Forms.TextBox
    Friend WithEvents Label89 As System.Windows.Forms.Label
    Friend WithEvents Label90 As System.Windows.Forms.Label
    Friend WithEvents txtsom As System.Windows.Forms.TextBox
    Friend WithEvents cmdcb As System.Windows.Forms.Button
    Friend WithEvents cmdsom As System.Windows.Forms.Button
    Friend WithEvents butpropos As System.Windows.Forms.ToolBarButton
    Friend WithEvents butcbsom As System.Windows.Forms.ToolBarButton
    Friend WithEvents butsiege As System.Windows.Forms.ToolBarButton
    Friend WithEvents butedit As System.Windows.Forms.ToolBarButton
    Friend WithEvents panconstr As System.Windows.Forms.Panel
    Friend WithEvents Label91 As System.Windows.Forms.Label
    ''' <summary>
    ''' One ToolTip serves every control it is given text for through SetToolTip. The text is stored
    ''' on the ToolTip, not on those controls, so replacing or disposing tt1 removes all of those
    ''' hints at once.
    ''' </summary>
    Friend WithEvents tt1 As System.Windows.Forms.ToolTip
    Friend WithEvents picaide1 As System.Windows.Forms.PictureBox
    Friend WithEvents picaide2 As System.Windows.Forms.PictureBox
    Friend WithEvents an1 As System.Windows.Forms.CheckBox
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    ''' <summary>
    ''' The same rule holds for opta and optd: their mutual exclusion depends on sharing a parent
    ''' container. Being declared next to GroupBox1 does not make them exclusive.
    ''' </summary>
    Friend WithEvents opta As System.Windows.Forms.RadioButton
    Friend WithEvents optd As System.Windows.Forms.RadioButton
    Friend WithEvents pancolle As System.Windows.Forms.Panel
    Friend WithEvents picaide3 As System.Windows.Forms.PictureBox
    Friend WithEvents lblgenies As System.Windows.Forms.Label
    Friend WithEvents txtchevauxdef As System.Windows.Forms.TextBox
    Friend WithEvents Label93 As System.Windows.Forms.Label
    Friend WithEvents txttre As System.Windows.Forms.TextBox
    Friend WithEvents Label92 As System.Windows.Forms.Label
    Friend WithEvents txtona As System.Windows.Forms.TextBox
    Friend WithEvents Label94 As System.Windows.Forms.Label
    Friend WithEvents txtSImur As System.Windows.Forms.TextBox
    Friend WithEvents Label95 As System.Windows.Forms.Label
    Friend WithEvents PictureBox21 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox22 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox24 As System.Windows.Forms.PictureBox
    Friend WithEvents txtSIelite As System.Windows.Forms.TextBox
    Friend WithEvents txtSIarcher As System.Windows.Forms.TextBox
    Friend WithEvents txtSIGuerrier As System.Windows.Forms.TextBox
    Friend WithEvents txtSiSent As System.Windows.Forms.TextBox
    Friend WithEvents Label96 As System.Windows.Forms.Label
    Friend WithEvents Label104 As System.Windows.Forms.Label
    Friend WithEvents Label105 As System.Windows.Forms.Label
    Friend WithEvents Label106 As System.Windows.Forms.Label
    Friend WithEvents Label107 As System.Windows.Forms.Label
    Friend WithEvents Label108 As System.Windows.Forms.Label
    Friend WithEvents pansiege As System.Windows.Forms.Panel
    Friend WithEvents PictureBox17 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox18 As System.Windows.Forms.PictureBox
    Friend WithEvents cmdsiege As System.Windows.Forms.Button
    Friend WithEvents PictureBox19 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox20 As System.Windows.Forms.PictureBox
    Friend WithEvents Label97 As System.Windows.Forms.Label
    Friend WithEvents Label98 As System.Windows.Forms.Label
    Friend WithEvents txtballis As System.Windows.Forms.TextBox
    Friend WithEvents Label99 As System.Windows.Forms.Label
    Friend WithEvents chkMmurnoir As System.Windows.Forms.CheckBox
    Friend WithEvents lblattaquant As System.Windows.Forms.Label
    Friend WithEvents lbldefendeur As System.Windows.Forms.Label
    Friend WithEvents butsave As System.Windows.Forms.ToolBarButton
    Friend WithEvents Label100 As System.Windows.Forms.Label
    Friend WithEvents txtdefmagept As System.Windows.Forms.TextBox
    Friend WithEvents Label101 As System.Windows.Forms.Label
    Friend WithEvents txtdefmagepc As System.Windows.Forms.TextBox
    Friend WithEvents Label102 As System.Windows.Forms.Label
    Friend WithEvents Label103 As System.Windows.Forms.Label
    Friend WithEvents Label109 As System.Windows.Forms.Label
    Friend WithEvents Label110 As System.Windows.Forms.Label
    Friend WithEvents txtmageattpc As System.Windows.Forms.TextBox
    Friend WithEvents txtmageattpt As System.Windows.Forms.TextBox
    Friend WithEvents txtvoleuratt As System.Windows.Forms.TextBox
    Friend WithEvents Label112 As System.Windows.Forms.Label
    Friend WithEvents txtvoleurdef As System.Windows.Forms.TextBox
    Friend WithEvents Label114 As System.Windows.Forms.Label
    ''' <summary>
    ''' A LinkLabel only raises LinkClicked; nothing opens unless a handler does it.
    ''' </summary>
    Friend WithEvents weblink As System.Windows.Forms.LinkLabel
    Friend WithEvents txtdesmax As System.Windows.Forms.TextBox
    Friend WithEvents txtdesmin As System.Windows.Forms.TextBox
    Friend WithEvents lbldesmax As System.Windows.Forms.Label
    Friend WithEvents lbldesmin As System.Windows.Forms.Label
    Friend WithEvents Label117 As System.Windows.Forms.Label
    Friend WithEvents Label116 As System.Windows.Forms.Label
    Friend WithEvents PictureBox23 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox25 As System.Windows.Forms.PictureBox
    Friend WithEvents txtperteona As System.Windows.Forms.TextBox
    Friend WithEvents txtpertetre As System.Windows.Forms.TextBox
    Friend WithEvents Label118 As System.Windows.Forms.Label
    Friend WithEvents Label119 As System.Windows.Forms.Label
    Friend WithEvents abandon As System.Windows.Forms.CheckBox
    Friend WithEvents chkMmurlumiere As System.Windows.Forms.CheckBox
    Friend WithEvents Label120 As System.Windows.Forms.Label
    Friend WithEvents Label44 As System.Windows.Forms.Label
    Friend WithEvents Label46 As System.Windows.Forms.Label
    Friend WithEvents txtplaceforte As System.Windows.Forms.TextBox
    Friend WithEvents chkMmurcristal As System.Windows.Forms.CheckBox
    Friend WithEvents lbldefvoleur As System.Windows.Forms.Label
    Friend WithEvents lblattvoleur As System.Windows.Forms.Label
    Friend WithEvents Label111 As System.Windows.Forms.Label
    Friend WithEvents Label113 As System.Windows.Forms.Label
    Friend WithEvents txtgenptsdef As System.Windows.Forms.TextBox
    Friend WithEvents txtgenptsvic As System.Windows.Forms.TextBox
    Friend WithEvents Label122 As System.Windows.Forms.Label
    Friend WithEvents Label123 As System.Windows.Forms.Label
    Friend WithEvents Label124 As System.Windows.Forms.Label
    Friend WithEvents txtcampementunite As System.Windows.Forms.TextBox
    Friend WithEvents txtcampement As System.Windows.Forms.TextBox
    Friend WithEvents Label53 As System.Windows.Forms.Label
    Friend WithEvents Label121 As System.Windows.Forms.Label
    Friend WithEvents txtTGatt As System.Windows.Forms.TextBox
    Friend WithEvents txtTGdef As System.Windows.Forms.TextBox
    Friend WithEvents Label125 As System.Windows.Forms.Label
    Friend WithEvents Label126 As System.Windows.Forms.Label
    Friend WithEvents sMV As System.Windows.Forms.CheckBox
    Friend WithEvents shumain As System.Windows.Forms.CheckBox
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents slycan As System.Windows.Forms.CheckBox
    Friend WithEvents samazone As System.Windows.Forms.CheckBox
    Friend WithEvents shobbit As System.Windows.Forms.CheckBox
    Friend WithEvents sgargouille As System.Windows.Forms.CheckBox
    Friend WithEvents grpmagie As System.Windows.Forms.GroupBox
    Friend WithEvents chkMpaladin As System.Windows.Forms.CheckBox
    Friend WithEvents chkMEtalon As System.Windows.Forms.CheckBox
    Friend WithEvents chkMetoilebrillante As System.Windows.Forms.CheckBox
    Friend WithEvents Label87 As System.Windows.Forms.Label
    Friend WithEvents txtmarcherapide As System.Windows.Forms.TextBox
    Friend WithEvents chkMarcterre As System.Windows.Forms.CheckBox
    Friend WithEvents chkMmarcheair As System.Windows.Forms.CheckBox
    Friend WithEvents chkMmurmaluseau As System.Windows.Forms.CheckBox
    Friend WithEvents chkMattfeu As System.Windows.Forms.CheckBox
    Friend WithEvents cboprofildef As System.Windows.Forms.ComboBox
    Friend WithEvents cboprofilatt As System.Windows.Forms.ComboBox
    Friend WithEvents lblprofilatt As System.Windows.Forms.Label
    Friend WithEvents lblprofildef As System.Windows.Forms.Label
    Friend WithEvents Label129 As System.Windows.Forms.Label
    Friend WithEvents Label131 As System.Windows.Forms.Label
    Friend WithEvents txtArmuresDef As System.Windows.Forms.TextBox
    Friend WithEvents txtArmuresAtt As System.Windows.Forms.TextBox
    Friend WithEvents lblarmuresdef As System.Windows.Forms.Label
    Friend WithEvents Prestige As System.Windows.Forms.Label
    Friend WithEvents cboprestige As System.Windows.Forms.ComboBox
    Friend WithEvents CheckBox2 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox3 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox4 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox5 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox6 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox7 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox8 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox9 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox10 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox11 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox12 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox13 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox14 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox15 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox16 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox17 As System.Windows.Forms.CheckBox
    Friend WithEvents shobbit2 As System.Windows.Forms.CheckBox
    Friend WithEvents lblarmuresatt As System.Windows.Forms.Label
    Friend WithEvents lblere As System.Windows.Forms.Label
    Friend WithEvents Label128 As System.Windows.Forms.Label
    Friend WithEvents txtbonusroylycan As System.Windows.Forms.TextBox
    Friend WithEvents lblbonusroy As System.Windows.Forms.Label
    Friend WithEvents chklicorne As System.Windows.Forms.CheckBox
    Friend WithEvents chksoleil As System.Windows.Forms.CheckBox
    Friend WithEvents chksombre As System.Windows.Forms.CheckBox
    Friend WithEvents lbldefch As System.Windows.Forms.Label
#End Region
End Class
