Partial Public Class frmbatiment
    Inherits System.Windows.Forms.Form

#Region " Code généré par le Concepteur Windows Form "

    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        ' The count boxes read each other when their text changes; modif keeps their handlers idle
        ' until frmbatiment_Load sets it back to 0.
        Me.modif = 1
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmbatiment))
        Me.GroupBox1 = New System.Windows.Forms.GroupBox
        Me.GroupBox2 = New System.Windows.Forms.GroupBox
        Me.GroupBox3 = New System.Windows.Forms.GroupBox
        Me.GroupBox4 = New System.Windows.Forms.GroupBox
        Me.batmaison = New System.Windows.Forms.PictureBox
        Me.Label3 = New System.Windows.Forms.Label
        Me.txtmaison = New System.Windows.Forms.TextBox
        Me.txtpmaison = New System.Windows.Forms.TextBox
        Me.batferme = New System.Windows.Forms.PictureBox
        Me.Label4 = New System.Windows.Forms.Label
        Me.txtferme = New System.Windows.Forms.TextBox
        Me.txtpferme = New System.Windows.Forms.TextBox
        Me.batscierie = New System.Windows.Forms.PictureBox
        Me.Label6 = New System.Windows.Forms.Label
        Me.txtscierie = New System.Windows.Forms.TextBox
        Me.txtpscierie = New System.Windows.Forms.TextBox
        Me.batmine = New System.Windows.Forms.PictureBox
        Me.Label5 = New System.Windows.Forms.Label
        Me.txtmine = New System.Windows.Forms.TextBox
        Me.txtpmine = New System.Windows.Forms.TextBox
        Me.batauberge = New System.Windows.Forms.PictureBox
        Me.Label8 = New System.Windows.Forms.Label
        Me.txtauberge = New System.Windows.Forms.TextBox
        Me.txtpauberge = New System.Windows.Forms.TextBox
        Me.battemple = New System.Windows.Forms.PictureBox
        Me.Label7 = New System.Windows.Forms.Label
        Me.txttemple = New System.Windows.Forms.TextBox
        Me.txtptemple = New System.Windows.Forms.TextBox
        Me.battour = New System.Windows.Forms.PictureBox
        Me.Label14 = New System.Windows.Forms.Label
        Me.txttour = New System.Windows.Forms.TextBox
        Me.txtptour = New System.Windows.Forms.TextBox
        Me.batfort = New System.Windows.Forms.PictureBox
        Me.Label13 = New System.Windows.Forms.Label
        Me.txtfort = New System.Windows.Forms.TextBox
        Me.txtpfort = New System.Windows.Forms.TextBox
        Me.batforge = New System.Windows.Forms.PictureBox
        Me.Label12 = New System.Windows.Forms.Label
        Me.txtforge = New System.Windows.Forms.TextBox
        Me.txtpforge = New System.Windows.Forms.TextBox
        Me.batecurie = New System.Windows.Forms.PictureBox
        Me.Label11 = New System.Windows.Forms.Label
        Me.txtecurie = New System.Windows.Forms.TextBox
        Me.txtpecurie = New System.Windows.Forms.TextBox
        Me.batplaceforte = New System.Windows.Forms.PictureBox
        Me.Label10 = New System.Windows.Forms.Label
        Me.txtplaceforte = New System.Windows.Forms.TextBox
        Me.txtpplaceforte = New System.Windows.Forms.TextBox
        Me.batchateau = New System.Windows.Forms.PictureBox
        Me.Label9 = New System.Windows.Forms.Label
        Me.txtchateau = New System.Windows.Forms.TextBox
        Me.batmonument = New System.Windows.Forms.PictureBox
        Me.Label33 = New System.Windows.Forms.Label
        Me.txtmonument = New System.Windows.Forms.TextBox
        Me.txtpmonument = New System.Windows.Forms.TextBox
        Me.batatelier = New System.Windows.Forms.PictureBox
        Me.Label34 = New System.Windows.Forms.Label
        Me.txtatelier = New System.Windows.Forms.TextBox
        Me.txtpatelier = New System.Windows.Forms.TextBox
        Me.Label15 = New System.Windows.Forms.Label
        Me.Label16 = New System.Windows.Forms.Label
        Me.Label17 = New System.Windows.Forms.Label
        Me.Label20 = New System.Windows.Forms.Label
        Me.Label35 = New System.Windows.Forms.Label
        Me.Label32 = New System.Windows.Forms.Label
        Me.Label2 = New System.Windows.Forms.Label
        Me.txtacre = New System.Windows.Forms.TextBox
        Me.Label18 = New System.Windows.Forms.Label
        Me.txtacreslibres = New System.Windows.Forms.TextBox
        Me.Label19 = New System.Windows.Forms.Label
        Me.txtpacreslibres = New System.Windows.Forms.TextBox
        Me.Label1 = New System.Windows.Forms.Label
        Me.txtpop = New System.Windows.Forms.TextBox
        Me.PictureBox1 = New System.Windows.Forms.PictureBox
        Me.Label21 = New System.Windows.Forms.Label
        Me.txtemploi = New System.Windows.Forms.TextBox
        Me.PictureBox2 = New System.Windows.Forms.PictureBox
        Me.Label22 = New System.Windows.Forms.Label
        Me.txtnourriture = New System.Windows.Forms.TextBox
        Me.PictureBox3 = New System.Windows.Forms.PictureBox
        Me.Label25 = New System.Windows.Forms.Label
        Me.txtbois = New System.Windows.Forms.TextBox
        Me.PictureBox4 = New System.Windows.Forms.PictureBox
        Me.Label26 = New System.Windows.Forms.Label
        Me.txtchevaux = New System.Windows.Forms.TextBox
        Me.Label30 = New System.Windows.Forms.Label
        Me.txtcons = New System.Windows.Forms.TextBox
        Me.Label24 = New System.Windows.Forms.Label
        Me.txtor = New System.Windows.Forms.TextBox
        Me.Label23 = New System.Windows.Forms.Label
        Me.txtimpot = New System.Windows.Forms.TextBox
        Me.Label27 = New System.Windows.Forms.Label
        Me.txtdimrev = New System.Windows.Forms.TextBox
        Me.Label28 = New System.Windows.Forms.Label
        Me.txtrevenus = New System.Windows.Forms.TextBox
        Me.Label29 = New System.Windows.Forms.Label
        Me.txtpertenourriture = New System.Windows.Forms.TextBox
        Me.Label31 = New System.Windows.Forms.Label
        Me.txtpertebois = New System.Windows.Forms.TextBox
        Me.tbar1 = New System.Windows.Forms.ToolBar
        Me.btnenregistrer = New System.Windows.Forms.ToolBarButton
        Me.btnaide = New System.Windows.Forms.ToolBarButton
        Me.lstbatiment = New System.Windows.Forms.ImageList(Me.components)
        Me.lsttoolbar = New System.Windows.Forms.ImageList(Me.components)
        Me.GroupBox1.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        Me.GroupBox3.SuspendLayout()
        Me.GroupBox4.SuspendLayout()
        CType(Me.batmaison, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.batferme, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.batscierie, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.batmine, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.batauberge, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.battemple, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.battour, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.batfort, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.batforge, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.batecurie, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.batplaceforte, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.batchateau, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.batmonument, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.batatelier, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox4, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        'GroupBox1
        Me.GroupBox1.Controls.Add(Me.Label15)
        Me.GroupBox1.Controls.Add(Me.Label16)
        Me.GroupBox1.Controls.Add(Me.Label17)
        Me.GroupBox1.Controls.Add(Me.batmaison)
        Me.GroupBox1.Controls.Add(Me.Label3)
        Me.GroupBox1.Controls.Add(Me.txtmaison)
        Me.GroupBox1.Controls.Add(Me.txtpmaison)
        Me.GroupBox1.Controls.Add(Me.batferme)
        Me.GroupBox1.Controls.Add(Me.Label4)
        Me.GroupBox1.Controls.Add(Me.txtferme)
        Me.GroupBox1.Controls.Add(Me.txtpferme)
        Me.GroupBox1.Controls.Add(Me.batscierie)
        Me.GroupBox1.Controls.Add(Me.Label6)
        Me.GroupBox1.Controls.Add(Me.txtscierie)
        Me.GroupBox1.Controls.Add(Me.txtpscierie)
        Me.GroupBox1.Controls.Add(Me.batmine)
        Me.GroupBox1.Controls.Add(Me.Label5)
        Me.GroupBox1.Controls.Add(Me.txtmine)
        Me.GroupBox1.Controls.Add(Me.txtpmine)
        Me.GroupBox1.Controls.Add(Me.batauberge)
        Me.GroupBox1.Controls.Add(Me.Label8)
        Me.GroupBox1.Controls.Add(Me.txtauberge)
        Me.GroupBox1.Controls.Add(Me.txtpauberge)
        Me.GroupBox1.Controls.Add(Me.battemple)
        Me.GroupBox1.Controls.Add(Me.Label7)
        Me.GroupBox1.Controls.Add(Me.txttemple)
        Me.GroupBox1.Controls.Add(Me.txtptemple)
        Me.GroupBox1.Controls.Add(Me.battour)
        Me.GroupBox1.Controls.Add(Me.Label14)
        Me.GroupBox1.Controls.Add(Me.txttour)
        Me.GroupBox1.Controls.Add(Me.txtptour)
        Me.GroupBox1.Controls.Add(Me.batfort)
        Me.GroupBox1.Controls.Add(Me.Label13)
        Me.GroupBox1.Controls.Add(Me.txtfort)
        Me.GroupBox1.Controls.Add(Me.txtpfort)
        Me.GroupBox1.Controls.Add(Me.batforge)
        Me.GroupBox1.Controls.Add(Me.Label12)
        Me.GroupBox1.Controls.Add(Me.txtforge)
        Me.GroupBox1.Controls.Add(Me.txtpforge)
        Me.GroupBox1.Controls.Add(Me.batecurie)
        Me.GroupBox1.Controls.Add(Me.Label11)
        Me.GroupBox1.Controls.Add(Me.txtecurie)
        Me.GroupBox1.Controls.Add(Me.txtpecurie)
        Me.GroupBox1.Controls.Add(Me.batplaceforte)
        Me.GroupBox1.Controls.Add(Me.Label10)
        Me.GroupBox1.Controls.Add(Me.txtplaceforte)
        Me.GroupBox1.Controls.Add(Me.txtpplaceforte)
        Me.GroupBox1.Controls.Add(Me.batmonument)
        Me.GroupBox1.Controls.Add(Me.Label33)
        Me.GroupBox1.Controls.Add(Me.txtmonument)
        Me.GroupBox1.Controls.Add(Me.txtpmonument)
        Me.GroupBox1.Controls.Add(Me.batatelier)
        Me.GroupBox1.Controls.Add(Me.Label34)
        Me.GroupBox1.Controls.Add(Me.txtatelier)
        Me.GroupBox1.Controls.Add(Me.txtpatelier)
        Me.GroupBox1.Controls.Add(Me.batchateau)
        Me.GroupBox1.Controls.Add(Me.Label9)
        Me.GroupBox1.Controls.Add(Me.txtchateau)
        Me.GroupBox1.Location = New System.Drawing.Point(8, 36)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(340, 470)
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "Bâtiments"
        'GroupBox2
        Me.GroupBox2.Controls.Add(Me.Label2)
        Me.GroupBox2.Controls.Add(Me.txtacre)
        Me.GroupBox2.Controls.Add(Me.Label18)
        Me.GroupBox2.Controls.Add(Me.txtacreslibres)
        Me.GroupBox2.Controls.Add(Me.Label19)
        Me.GroupBox2.Controls.Add(Me.txtpacreslibres)
        Me.GroupBox2.Controls.Add(Me.Label20)
        Me.GroupBox2.Location = New System.Drawing.Point(356, 36)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(300, 130)
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.Text = "Superficie"
        'GroupBox3
        Me.GroupBox3.Controls.Add(Me.PictureBox1)
        Me.GroupBox3.Controls.Add(Me.Label1)
        Me.GroupBox3.Controls.Add(Me.txtpop)
        Me.GroupBox3.Controls.Add(Me.PictureBox2)
        Me.GroupBox3.Controls.Add(Me.Label21)
        Me.GroupBox3.Controls.Add(Me.txtemploi)
        Me.GroupBox3.Controls.Add(Me.PictureBox3)
        Me.GroupBox3.Controls.Add(Me.Label22)
        Me.GroupBox3.Controls.Add(Me.txtnourriture)
        Me.GroupBox3.Controls.Add(Me.PictureBox4)
        Me.GroupBox3.Controls.Add(Me.Label25)
        Me.GroupBox3.Controls.Add(Me.txtbois)
        Me.GroupBox3.Controls.Add(Me.Label26)
        Me.GroupBox3.Controls.Add(Me.txtchevaux)
        Me.GroupBox3.Controls.Add(Me.Label30)
        Me.GroupBox3.Controls.Add(Me.txtcons)
        Me.GroupBox3.Controls.Add(Me.Label35)
        Me.GroupBox3.Location = New System.Drawing.Point(356, 170)
        Me.GroupBox3.Name = "GroupBox3"
        Me.GroupBox3.Size = New System.Drawing.Size(300, 214)
        Me.GroupBox3.TabStop = False
        Me.GroupBox3.Text = "Population et production"
        'GroupBox4
        Me.GroupBox4.Controls.Add(Me.Label24)
        Me.GroupBox4.Controls.Add(Me.txtor)
        Me.GroupBox4.Controls.Add(Me.Label23)
        Me.GroupBox4.Controls.Add(Me.txtimpot)
        Me.GroupBox4.Controls.Add(Me.Label27)
        Me.GroupBox4.Controls.Add(Me.txtdimrev)
        Me.GroupBox4.Controls.Add(Me.Label28)
        Me.GroupBox4.Controls.Add(Me.txtrevenus)
        Me.GroupBox4.Controls.Add(Me.Label29)
        Me.GroupBox4.Controls.Add(Me.txtpertenourriture)
        Me.GroupBox4.Controls.Add(Me.Label31)
        Me.GroupBox4.Controls.Add(Me.txtpertebois)
        Me.GroupBox4.Controls.Add(Me.Label32)
        Me.GroupBox4.Location = New System.Drawing.Point(356, 388)
        Me.GroupBox4.Name = "GroupBox4"
        Me.GroupBox4.Size = New System.Drawing.Size(300, 214)
        Me.GroupBox4.TabStop = False
        Me.GroupBox4.Text = "Or et revenus"
        'Label15
        Me.Label15.Location = New System.Drawing.Point(40, 18)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(150, 16)
        Me.Label15.Text = "Bâtiment"
        'Label16
        Me.Label16.Location = New System.Drawing.Point(200, 18)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(80, 16)
        Me.Label16.Text = "Nombre"
        'Label17
        Me.Label17.Location = New System.Drawing.Point(280, 18)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(80, 16)
        Me.Label17.Text = "% des acres"
        'Label2
        Me.Label2.Location = New System.Drawing.Point(32, 23)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(160, 16)
        Me.Label2.Text = "Nombre d'acres"
        'txtacre
        Me.txtacre.Location = New System.Drawing.Point(200, 20)
        Me.txtacre.Name = "txtacre"
        Me.txtacre.Size = New System.Drawing.Size(90, 20)
        Me.txtacre.TabIndex = 0
        Me.txtacre.Text = "0"
        'Label18
        Me.Label18.Location = New System.Drawing.Point(32, 49)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(160, 16)
        Me.Label18.Text = "Acres libres"
        'txtacreslibres
        Me.txtacreslibres.Location = New System.Drawing.Point(200, 46)
        Me.txtacreslibres.Name = "txtacreslibres"
        Me.txtacreslibres.Size = New System.Drawing.Size(90, 20)
        Me.txtacreslibres.TabIndex = 1
        Me.txtacreslibres.Text = "0"
        'Label19
        Me.Label19.Location = New System.Drawing.Point(32, 75)
        Me.Label19.Name = "Label19"
        Me.Label19.Size = New System.Drawing.Size(160, 16)
        Me.Label19.Text = "% d'acres libres"
        'txtpacreslibres
        Me.txtpacreslibres.Location = New System.Drawing.Point(200, 72)
        Me.txtpacreslibres.Name = "txtpacreslibres"
        Me.txtpacreslibres.Size = New System.Drawing.Size(90, 20)
        Me.txtpacreslibres.TabIndex = 2
        Me.txtpacreslibres.Text = "0"
        'Label20
        Me.Label20.Location = New System.Drawing.Point(8, 98)
        Me.Label20.Name = "Label20"
        Me.Label20.Size = New System.Drawing.Size(284, 30)
        Me.Label20.Text = "Un bâtiment ne peut dépasser les acres libres; les maisons, 60 % des acres."
        'batmaison
        Me.batmaison.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.batmaison.Location = New System.Drawing.Point(8, 38)
        Me.batmaison.Name = "batmaison"
        Me.batmaison.Size = New System.Drawing.Size(24, 24)
        'Label3
        Me.Label3.Location = New System.Drawing.Point(40, 42)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(150, 16)
        Me.Label3.Text = "Maisons"
        'txtmaison
        Me.txtmaison.Location = New System.Drawing.Point(200, 40)
        Me.txtmaison.Name = "txtmaison"
        Me.txtmaison.Size = New System.Drawing.Size(70, 20)
        Me.txtmaison.TabIndex = 3
        Me.txtmaison.Text = "0"
        'txtpmaison
        Me.txtpmaison.Location = New System.Drawing.Point(280, 40)
        Me.txtpmaison.Name = "txtpmaison"
        Me.txtpmaison.Size = New System.Drawing.Size(50, 20)
        Me.txtpmaison.TabIndex = 4
        Me.txtpmaison.Text = "0"
        'batferme
        Me.batferme.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.batferme.Location = New System.Drawing.Point(8, 68)
        Me.batferme.Name = "batferme"
        Me.batferme.Size = New System.Drawing.Size(24, 24)
        'Label4
        Me.Label4.Location = New System.Drawing.Point(40, 72)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(150, 16)
        Me.Label4.Text = "Fermes"
        'txtferme
        Me.txtferme.Location = New System.Drawing.Point(200, 70)
        Me.txtferme.Name = "txtferme"
        Me.txtferme.Size = New System.Drawing.Size(70, 20)
        Me.txtferme.TabIndex = 5
        Me.txtferme.Text = "0"
        'txtpferme
        Me.txtpferme.Location = New System.Drawing.Point(280, 70)
        Me.txtpferme.Name = "txtpferme"
        Me.txtpferme.Size = New System.Drawing.Size(50, 20)
        Me.txtpferme.TabIndex = 6
        Me.txtpferme.Text = "0"
        'batscierie
        Me.batscierie.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.batscierie.Location = New System.Drawing.Point(8, 98)
        Me.batscierie.Name = "batscierie"
        Me.batscierie.Size = New System.Drawing.Size(24, 24)
        'Label6
        Me.Label6.Location = New System.Drawing.Point(40, 102)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(150, 16)
        Me.Label6.Text = "Scieries"
        'txtscierie
        Me.txtscierie.Location = New System.Drawing.Point(200, 100)
        Me.txtscierie.Name = "txtscierie"
        Me.txtscierie.Size = New System.Drawing.Size(70, 20)
        Me.txtscierie.TabIndex = 7
        Me.txtscierie.Text = "0"
        'txtpscierie
        Me.txtpscierie.Location = New System.Drawing.Point(280, 100)
        Me.txtpscierie.Name = "txtpscierie"
        Me.txtpscierie.Size = New System.Drawing.Size(50, 20)
        Me.txtpscierie.TabIndex = 8
        Me.txtpscierie.Text = "0"
        'batmine
        Me.batmine.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.batmine.Location = New System.Drawing.Point(8, 128)
        Me.batmine.Name = "batmine"
        Me.batmine.Size = New System.Drawing.Size(24, 24)
        'Label5
        Me.Label5.Location = New System.Drawing.Point(40, 132)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(150, 16)
        Me.Label5.Text = "Mines"
        'txtmine
        Me.txtmine.Location = New System.Drawing.Point(200, 130)
        Me.txtmine.Name = "txtmine"
        Me.txtmine.Size = New System.Drawing.Size(70, 20)
        Me.txtmine.TabIndex = 9
        Me.txtmine.Text = "0"
        'txtpmine
        Me.txtpmine.Location = New System.Drawing.Point(280, 130)
        Me.txtpmine.Name = "txtpmine"
        Me.txtpmine.Size = New System.Drawing.Size(50, 20)
        Me.txtpmine.TabIndex = 10
        Me.txtpmine.Text = "0"
        'batauberge
        Me.batauberge.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.batauberge.Location = New System.Drawing.Point(8, 158)
        Me.batauberge.Name = "batauberge"
        Me.batauberge.Size = New System.Drawing.Size(24, 24)
        'Label8
        Me.Label8.Location = New System.Drawing.Point(40, 162)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(150, 16)
        Me.Label8.Text = "Auberges"
        'txtauberge
        Me.txtauberge.Location = New System.Drawing.Point(200, 160)
        Me.txtauberge.Name = "txtauberge"
        Me.txtauberge.Size = New System.Drawing.Size(70, 20)
        Me.txtauberge.TabIndex = 11
        Me.txtauberge.Text = "0"
        'txtpauberge
        Me.txtpauberge.Location = New System.Drawing.Point(280, 160)
        Me.txtpauberge.Name = "txtpauberge"
        Me.txtpauberge.Size = New System.Drawing.Size(50, 20)
        Me.txtpauberge.TabIndex = 12
        Me.txtpauberge.Text = "0"
        'battemple
        Me.battemple.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.battemple.Location = New System.Drawing.Point(8, 188)
        Me.battemple.Name = "battemple"
        Me.battemple.Size = New System.Drawing.Size(24, 24)
        'Label7
        Me.Label7.Location = New System.Drawing.Point(40, 192)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(150, 16)
        Me.Label7.Text = "Temples"
        'txttemple
        Me.txttemple.Location = New System.Drawing.Point(200, 190)
        Me.txttemple.Name = "txttemple"
        Me.txttemple.Size = New System.Drawing.Size(70, 20)
        Me.txttemple.TabIndex = 13
        Me.txttemple.Text = "0"
        'txtptemple
        Me.txtptemple.Location = New System.Drawing.Point(280, 190)
        Me.txtptemple.Name = "txtptemple"
        Me.txtptemple.Size = New System.Drawing.Size(50, 20)
        Me.txtptemple.TabIndex = 14
        Me.txtptemple.Text = "0"
        'battour
        Me.battour.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.battour.Location = New System.Drawing.Point(8, 218)
        Me.battour.Name = "battour"
        Me.battour.Size = New System.Drawing.Size(24, 24)
        'Label14
        Me.Label14.Location = New System.Drawing.Point(40, 222)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(150, 16)
        Me.Label14.Text = "Tours"
        'txttour
        Me.txttour.Location = New System.Drawing.Point(200, 220)
        Me.txttour.Name = "txttour"
        Me.txttour.Size = New System.Drawing.Size(70, 20)
        Me.txttour.TabIndex = 15
        Me.txttour.Text = "0"
        'txtptour
        Me.txtptour.Location = New System.Drawing.Point(280, 220)
        Me.txtptour.Name = "txtptour"
        Me.txtptour.Size = New System.Drawing.Size(50, 20)
        Me.txtptour.TabIndex = 16
        Me.txtptour.Text = "0"
        'batfort
        Me.batfort.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.batfort.Location = New System.Drawing.Point(8, 248)
        Me.batfort.Name = "batfort"
        Me.batfort.Size = New System.Drawing.Size(24, 24)
        'Label13
        Me.Label13.Location = New System.Drawing.Point(40, 252)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(150, 16)
        Me.Label13.Text = "Forts"
        'txtfort
        Me.txtfort.Location = New System.Drawing.Point(200, 250)
        Me.txtfort.Name = "txtfort"
        Me.txtfort.Size = New System.Drawing.Size(70, 20)
        Me.txtfort.TabIndex = 17
        Me.txtfort.Text = "0"
        'txtpfort
        Me.txtpfort.Location = New System.Drawing.Point(280, 250)
        Me.txtpfort.Name = "txtpfort"
        Me.txtpfort.Size = New System.Drawing.Size(50, 20)
        Me.txtpfort.TabIndex = 18
        Me.txtpfort.Text = "0"
        'batforge
        Me.batforge.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.batforge.Location = New System.Drawing.Point(8, 278)
        Me.batforge.Name = "batforge"
        Me.batforge.Size = New System.Drawing.Size(24, 24)
        'Label12
        Me.Label12.Location = New System.Drawing.Point(40, 282)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(150, 16)
        Me.Label12.Text = "Forges"
        'txtforge
        Me.txtforge.Location = New System.Drawing.Point(200, 280)
        Me.txtforge.Name = "txtforge"
        Me.txtforge.Size = New System.Drawing.Size(70, 20)
        Me.txtforge.TabIndex = 19
        Me.txtforge.Text = "0"
        'txtpforge
        Me.txtpforge.Location = New System.Drawing.Point(280, 280)
        Me.txtpforge.Name = "txtpforge"
        Me.txtpforge.Size = New System.Drawing.Size(50, 20)
        Me.txtpforge.TabIndex = 20
        Me.txtpforge.Text = "0"
        'batecurie
        Me.batecurie.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.batecurie.Location = New System.Drawing.Point(8, 308)
        Me.batecurie.Name = "batecurie"
        Me.batecurie.Size = New System.Drawing.Size(24, 24)
        'Label11
        Me.Label11.Location = New System.Drawing.Point(40, 312)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(150, 16)
        Me.Label11.Text = "Écuries"
        'txtecurie
        Me.txtecurie.Location = New System.Drawing.Point(200, 310)
        Me.txtecurie.Name = "txtecurie"
        Me.txtecurie.Size = New System.Drawing.Size(70, 20)
        Me.txtecurie.TabIndex = 21
        Me.txtecurie.Text = "0"
        'txtpecurie
        Me.txtpecurie.Location = New System.Drawing.Point(280, 310)
        Me.txtpecurie.Name = "txtpecurie"
        Me.txtpecurie.Size = New System.Drawing.Size(50, 20)
        Me.txtpecurie.TabIndex = 22
        Me.txtpecurie.Text = "0"
        'batplaceforte
        Me.batplaceforte.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.batplaceforte.Location = New System.Drawing.Point(8, 338)
        Me.batplaceforte.Name = "batplaceforte"
        Me.batplaceforte.Size = New System.Drawing.Size(24, 24)
        'Label10
        Me.Label10.Location = New System.Drawing.Point(40, 342)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(150, 16)
        Me.Label10.Text = "Places fortes"
        'txtplaceforte
        Me.txtplaceforte.Location = New System.Drawing.Point(200, 340)
        Me.txtplaceforte.Name = "txtplaceforte"
        Me.txtplaceforte.Size = New System.Drawing.Size(70, 20)
        Me.txtplaceforte.TabIndex = 23
        Me.txtplaceforte.Text = "0"
        'txtpplaceforte
        Me.txtpplaceforte.Location = New System.Drawing.Point(280, 340)
        Me.txtpplaceforte.Name = "txtpplaceforte"
        Me.txtpplaceforte.Size = New System.Drawing.Size(50, 20)
        Me.txtpplaceforte.TabIndex = 24
        Me.txtpplaceforte.Text = "0"
        'batmonument
        Me.batmonument.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.batmonument.Location = New System.Drawing.Point(8, 398)
        Me.batmonument.Name = "batmonument"
        Me.batmonument.Size = New System.Drawing.Size(24, 24)
        'Label33
        Me.Label33.Location = New System.Drawing.Point(40, 402)
        Me.Label33.Name = "Label33"
        Me.Label33.Size = New System.Drawing.Size(150, 16)
        Me.Label33.Text = "Monuments"
        'txtmonument
        Me.txtmonument.Location = New System.Drawing.Point(200, 400)
        Me.txtmonument.Name = "txtmonument"
        Me.txtmonument.Size = New System.Drawing.Size(70, 20)
        Me.txtmonument.TabIndex = 25
        Me.txtmonument.Text = "0"
        'txtpmonument
        Me.txtpmonument.Location = New System.Drawing.Point(280, 400)
        Me.txtpmonument.Name = "txtpmonument"
        Me.txtpmonument.Size = New System.Drawing.Size(50, 20)
        Me.txtpmonument.TabIndex = 26
        Me.txtpmonument.Text = "0"
        'batatelier
        Me.batatelier.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.batatelier.Location = New System.Drawing.Point(8, 428)
        Me.batatelier.Name = "batatelier"
        Me.batatelier.Size = New System.Drawing.Size(24, 24)
        'Label34
        Me.Label34.Location = New System.Drawing.Point(40, 432)
        Me.Label34.Name = "Label34"
        Me.Label34.Size = New System.Drawing.Size(150, 16)
        Me.Label34.Text = "Ateliers"
        'txtatelier
        Me.txtatelier.Location = New System.Drawing.Point(200, 430)
        Me.txtatelier.Name = "txtatelier"
        Me.txtatelier.Size = New System.Drawing.Size(70, 20)
        Me.txtatelier.TabIndex = 27
        Me.txtatelier.Text = "0"
        'txtpatelier
        Me.txtpatelier.Location = New System.Drawing.Point(280, 430)
        Me.txtpatelier.Name = "txtpatelier"
        Me.txtpatelier.Size = New System.Drawing.Size(50, 20)
        Me.txtpatelier.TabIndex = 28
        Me.txtpatelier.Text = "0"
        ' The castle box recalculates whatever modif holds, so it is filled after every other count.
        'batchateau
        Me.batchateau.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.batchateau.Location = New System.Drawing.Point(8, 368)
        Me.batchateau.Name = "batchateau"
        Me.batchateau.Size = New System.Drawing.Size(24, 24)
        'Label9
        Me.Label9.Location = New System.Drawing.Point(40, 372)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(150, 16)
        Me.Label9.Text = "Châteaux"
        'txtchateau
        Me.txtchateau.Location = New System.Drawing.Point(200, 370)
        Me.txtchateau.Name = "txtchateau"
        Me.txtchateau.Size = New System.Drawing.Size(70, 20)
        Me.txtchateau.TabIndex = 29
        Me.txtchateau.Text = "0"
        'PictureBox1
        Me.PictureBox1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox1.Location = New System.Drawing.Point(8, 20)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(20, 20)
        'Label1
        Me.Label1.Location = New System.Drawing.Point(32, 23)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(160, 16)
        Me.Label1.Text = "Population"
        'txtpop
        Me.txtpop.Location = New System.Drawing.Point(200, 20)
        Me.txtpop.Name = "txtpop"
        Me.txtpop.Size = New System.Drawing.Size(90, 20)
        Me.txtpop.TabIndex = 30
        Me.txtpop.Text = "0"
        'PictureBox2
        Me.PictureBox2.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox2.Location = New System.Drawing.Point(8, 46)
        Me.PictureBox2.Name = "PictureBox2"
        Me.PictureBox2.Size = New System.Drawing.Size(20, 20)
        'Label21
        Me.Label21.Location = New System.Drawing.Point(32, 49)
        Me.Label21.Name = "Label21"
        Me.Label21.Size = New System.Drawing.Size(160, 16)
        Me.Label21.Text = "Emplois"
        'txtemploi
        Me.txtemploi.Location = New System.Drawing.Point(200, 46)
        Me.txtemploi.Name = "txtemploi"
        Me.txtemploi.Size = New System.Drawing.Size(90, 20)
        Me.txtemploi.TabIndex = 31
        Me.txtemploi.Text = "0"
        'PictureBox3
        Me.PictureBox3.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox3.Location = New System.Drawing.Point(8, 72)
        Me.PictureBox3.Name = "PictureBox3"
        Me.PictureBox3.Size = New System.Drawing.Size(20, 20)
        'Label22
        Me.Label22.Location = New System.Drawing.Point(32, 75)
        Me.Label22.Name = "Label22"
        Me.Label22.Size = New System.Drawing.Size(160, 16)
        Me.Label22.Text = "Nourriture produite"
        'txtnourriture
        Me.txtnourriture.Location = New System.Drawing.Point(200, 72)
        Me.txtnourriture.Name = "txtnourriture"
        Me.txtnourriture.Size = New System.Drawing.Size(90, 20)
        Me.txtnourriture.TabIndex = 32
        Me.txtnourriture.Text = "0"
        'PictureBox4
        Me.PictureBox4.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox4.Location = New System.Drawing.Point(8, 98)
        Me.PictureBox4.Name = "PictureBox4"
        Me.PictureBox4.Size = New System.Drawing.Size(20, 20)
        'Label25
        Me.Label25.Location = New System.Drawing.Point(32, 101)
        Me.Label25.Name = "Label25"
        Me.Label25.Size = New System.Drawing.Size(160, 16)
        Me.Label25.Text = "Bois produit"
        'txtbois
        Me.txtbois.Location = New System.Drawing.Point(200, 98)
        Me.txtbois.Name = "txtbois"
        Me.txtbois.Size = New System.Drawing.Size(90, 20)
        Me.txtbois.TabIndex = 33
        Me.txtbois.Text = "0"
        'Label26
        Me.Label26.Location = New System.Drawing.Point(32, 127)
        Me.Label26.Name = "Label26"
        Me.Label26.Size = New System.Drawing.Size(160, 16)
        Me.Label26.Text = "Chevaux des écuries"
        'txtchevaux
        Me.txtchevaux.Location = New System.Drawing.Point(200, 124)
        Me.txtchevaux.Name = "txtchevaux"
        Me.txtchevaux.Size = New System.Drawing.Size(90, 20)
        Me.txtchevaux.TabIndex = 34
        Me.txtchevaux.Text = "0"
        'Label30
        Me.Label30.Location = New System.Drawing.Point(32, 153)
        Me.Label30.Name = "Label30"
        Me.Label30.Size = New System.Drawing.Size(160, 16)
        Me.Label30.Text = "Consommation de nourriture"
        'txtcons
        Me.txtcons.Location = New System.Drawing.Point(200, 150)
        Me.txtcons.Name = "txtcons"
        Me.txtcons.Size = New System.Drawing.Size(90, 20)
        Me.txtcons.TabIndex = 35
        Me.txtcons.Text = "0"
        'Label35
        Me.Label35.Location = New System.Drawing.Point(8, 176)
        Me.Label35.Name = "Label35"
        Me.Label35.Size = New System.Drawing.Size(284, 30)
        Me.Label35.Text = "Par acre : 18 habitants par maison, 10 par auberge, 10 emplois par bâtiment de travail."
        'Label24
        Me.Label24.Location = New System.Drawing.Point(32, 23)
        Me.Label24.Name = "Label24"
        Me.Label24.Size = New System.Drawing.Size(160, 16)
        Me.Label24.Text = "Or (mines et châteaux)"
        'txtor
        Me.txtor.Location = New System.Drawing.Point(200, 20)
        Me.txtor.Name = "txtor"
        Me.txtor.Size = New System.Drawing.Size(90, 20)
        Me.txtor.TabIndex = 36
        Me.txtor.Text = "0"
        'Label23
        Me.Label23.Location = New System.Drawing.Point(32, 49)
        Me.Label23.Name = "Label23"
        Me.Label23.Size = New System.Drawing.Size(160, 16)
        Me.Label23.Text = "Impôts"
        'txtimpot
        Me.txtimpot.Location = New System.Drawing.Point(200, 46)
        Me.txtimpot.Name = "txtimpot"
        Me.txtimpot.Size = New System.Drawing.Size(90, 20)
        Me.txtimpot.TabIndex = 37
        Me.txtimpot.Text = "0"
        'Label27
        Me.Label27.Location = New System.Drawing.Point(32, 75)
        Me.Label27.Name = "Label27"
        Me.Label27.Size = New System.Drawing.Size(160, 16)
        Me.Label27.Text = "Diminution du revenu"
        'txtdimrev
        Me.txtdimrev.Location = New System.Drawing.Point(200, 72)
        Me.txtdimrev.Name = "txtdimrev"
        Me.txtdimrev.Size = New System.Drawing.Size(90, 20)
        Me.txtdimrev.TabIndex = 38
        Me.txtdimrev.Text = "0"
        'Label28
        Me.Label28.Location = New System.Drawing.Point(32, 101)
        Me.Label28.Name = "Label28"
        Me.Label28.Size = New System.Drawing.Size(160, 16)
        Me.Label28.Text = "Revenus"
        'txtrevenus
        Me.txtrevenus.Location = New System.Drawing.Point(200, 98)
        Me.txtrevenus.Name = "txtrevenus"
        Me.txtrevenus.Size = New System.Drawing.Size(90, 20)
        Me.txtrevenus.TabIndex = 39
        Me.txtrevenus.Text = "0"
        'Label29
        Me.Label29.Location = New System.Drawing.Point(32, 127)
        Me.Label29.Name = "Label29"
        Me.Label29.Size = New System.Drawing.Size(160, 16)
        Me.Label29.Text = "Perte de nourriture"
        'txtpertenourriture
        Me.txtpertenourriture.Location = New System.Drawing.Point(200, 124)
        Me.txtpertenourriture.Name = "txtpertenourriture"
        Me.txtpertenourriture.Size = New System.Drawing.Size(90, 20)
        Me.txtpertenourriture.TabIndex = 40
        Me.txtpertenourriture.Text = "0"
        'Label31
        Me.Label31.Location = New System.Drawing.Point(32, 153)
        Me.Label31.Name = "Label31"
        Me.Label31.Size = New System.Drawing.Size(160, 16)
        Me.Label31.Text = "Perte de bois"
        'txtpertebois
        Me.txtpertebois.Location = New System.Drawing.Point(200, 150)
        Me.txtpertebois.Name = "txtpertebois"
        Me.txtpertebois.Size = New System.Drawing.Size(90, 20)
        Me.txtpertebois.TabIndex = 41
        Me.txtpertebois.Text = "0"
        'Label32
        Me.Label32.Location = New System.Drawing.Point(8, 176)
        Me.Label32.Name = "Label32"
        Me.Label32.Size = New System.Drawing.Size(284, 30)
        Me.Label32.Text = "Les auberges retirent leur pourcentage (deux fois pour l'or) des ressources."
        'lstbatiment
        Me.lstbatiment.ImageStream = CType(resources.GetObject("lstbatiment.ImageStream"), System.Windows.Forms.ImageListStreamer)
        Me.lstbatiment.TransparentColor = System.Drawing.Color.Transparent
        'lsttoolbar
        Me.lsttoolbar.ImageStream = CType(resources.GetObject("lsttoolbar.ImageStream"), System.Windows.Forms.ImageListStreamer)
        Me.lsttoolbar.TransparentColor = System.Drawing.Color.Transparent
        'tbar1
        Me.tbar1.Appearance = System.Windows.Forms.ToolBarAppearance.Flat
        Me.tbar1.Buttons.AddRange(New System.Windows.Forms.ToolBarButton() {Me.btnenregistrer, Me.btnaide})
        Me.tbar1.ButtonSize = New System.Drawing.Size(16, 16)
        Me.tbar1.ImageList = Me.lsttoolbar
        Me.tbar1.Location = New System.Drawing.Point(0, 0)
        Me.tbar1.Name = "tbar1"
        Me.tbar1.ShowToolTips = True
        Me.tbar1.Size = New System.Drawing.Size(664, 28)
        Me.tbar1.TabIndex = 42
        'btnenregistrer
        Me.btnenregistrer.ImageIndex = 0
        Me.btnenregistrer.Name = "btnenregistrer"
        Me.btnenregistrer.Tag = "0"
        Me.btnenregistrer.ToolTipText = "Enregistrer les acres et les bâtiments dans votre profil"
        'btnaide
        Me.btnaide.ImageIndex = 1
        Me.btnaide.Name = "btnaide"
        Me.btnaide.Tag = "1"
        Me.btnaide.ToolTipText = "Aide"
        'frmbatiment
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.ClientSize = New System.Drawing.Size(664, 610)
        Me.Controls.Add(Me.GroupBox4)
        Me.Controls.Add(Me.GroupBox3)
        Me.Controls.Add(Me.GroupBox2)
        Me.Controls.Add(Me.GroupBox1)
        Me.Controls.Add(Me.tbar1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.MaximizeBox = False
        Me.Name = "frmbatiment"
        Me.Text = "Calcul des taux de bâtiments"
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox2.PerformLayout()
        Me.GroupBox3.ResumeLayout(False)
        Me.GroupBox3.PerformLayout()
        Me.GroupBox4.ResumeLayout(False)
        Me.GroupBox4.PerformLayout()
        CType(Me.batmaison, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.batferme, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.batscierie, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.batmine, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.batauberge, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.battemple, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.battour, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.batfort, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.batforge, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.batecurie, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.batplaceforte, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.batchateau, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.batmonument, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.batatelier, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox4, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

#End Region

End Class
