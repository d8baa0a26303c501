Option Explicit On 
Imports System.Drawing.Printing
Imports System.Drawing.Bitmap
Imports System.Drawing.Image
Imports System.ComponentModel

Partial Public Class frmcalculator
    Inherits System.Windows.Forms.Form

#Region " On Fait le Design "

    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponentAttaquant()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmcalculator))
        Me.Label16.Location = New System.Drawing.Point(224, 76)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(24, 23)
        Me.Label16.TabIndex = 51
        Me.Label16.Text = "Mur"
        Me.chkMmurair.Enabled = False
        Me.chkMmurair.Location = New System.Drawing.Point(254, 68)
        Me.chkMmurair.Name = "chkMmurair"
        Me.chkMmurair.Size = New System.Drawing.Size(40, 24)
        Me.chkMmurair.TabIndex = 50
        Me.chkMmurair.Text = "air"
        Me.chkMmurmagma.Enabled = False
        Me.chkMmurmagma.Location = New System.Drawing.Point(310, 92)
        Me.chkMmurmagma.Name = "chkMmurmagma"
        Me.chkMmurmagma.Size = New System.Drawing.Size(66, 24)
        Me.chkMmurmagma.TabIndex = 49
        Me.chkMmurmagma.Text = "magma"
        Me.Label15.Location = New System.Drawing.Point(224, 100)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(24, 23)
        Me.Label15.TabIndex = 48
        Me.Label15.Text = "Mur"
        Me.chkMmurfeu.Enabled = False
        Me.chkMmurfeu.Location = New System.Drawing.Point(254, 92)
        Me.chkMmurfeu.Name = "chkMmurfeu"
        Me.chkMmurfeu.Size = New System.Drawing.Size(42, 24)
        Me.chkMmurfeu.TabIndex = 47
        Me.chkMmurfeu.Text = "feu "
        Me.cbomagiedef.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbomagiedef.Items.AddRange(New Object() {"Air", "Eau", "Feu", "Terre", "Noir", "Lumière"})
        Me.cbomagiedef.Location = New System.Drawing.Point(280, 44)
        Me.cbomagiedef.Name = "cbomagiedef"
        Me.cbomagiedef.Size = New System.Drawing.Size(112, 21)
        Me.cbomagiedef.TabIndex = 27
        Me.Label14.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label14.Location = New System.Drawing.Point(224, 44)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(56, 23)
        Me.Label14.TabIndex = 45
        Me.Label14.Text = "Magie:"
        Me.Label18.AutoSize = True
        Me.Label18.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label18.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Label18.Location = New System.Drawing.Point(8, 1)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(84, 16)
        Me.Label18.TabIndex = 42
        Me.Label18.Text = "Défendeur:"
        Me.lblmendiantforce.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblmendiantforce.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblmendiantforce.Location = New System.Drawing.Point(189, 184)
        Me.lblmendiantforce.Name = "lblmendiantforce"
        Me.lblmendiantforce.Size = New System.Drawing.Size(24, 23)
        Me.lblmendiantforce.TabIndex = 22
        Me.lblmendiantforce.Text = "0"
        Me.lblmendiantforce.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.lblpaysanforce.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblpaysanforce.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblpaysanforce.Location = New System.Drawing.Point(189, 160)
        Me.lblpaysanforce.Name = "lblpaysanforce"
        Me.lblpaysanforce.Size = New System.Drawing.Size(24, 23)
        Me.lblpaysanforce.TabIndex = 21
        Me.lblpaysanforce.Text = "0"
        Me.lblpaysanforce.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.lblEDF.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblEDF.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblEDF.Location = New System.Drawing.Point(189, 136)
        Me.lblEDF.Name = "lblEDF"
        Me.lblEDF.Size = New System.Drawing.Size(24, 23)
        Me.lblEDF.TabIndex = 20
        Me.lblEDF.Text = "0"
        Me.lblEDF.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.lblADF.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblADF.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblADF.Location = New System.Drawing.Point(189, 112)
        Me.lblADF.Name = "lblADF"
        Me.lblADF.Size = New System.Drawing.Size(24, 23)
        Me.lblADF.TabIndex = 19
        Me.lblADF.Text = "0"
        Me.lblADF.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.lblGDF.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblGDF.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblGDF.Location = New System.Drawing.Point(189, 88)
        Me.lblGDF.Name = "lblGDF"
        Me.lblGDF.Size = New System.Drawing.Size(24, 23)
        Me.lblGDF.TabIndex = 18
        Me.lblGDF.Text = "0"
        Me.lblGDF.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.lblSDF.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblSDF.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblSDF.Location = New System.Drawing.Point(189, 64)
        Me.lblSDF.Name = "lblSDF"
        Me.lblSDF.Size = New System.Drawing.Size(24, 23)
        Me.lblSDF.TabIndex = 17
        Me.lblSDF.Text = "0"
        Me.lblSDF.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.Label10.AutoSize = True
        Me.Label10.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label10.Location = New System.Drawing.Point(189, 40)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(28, 16)
        Me.Label10.TabIndex = 16
        Me.Label10.Text = "FD"
        Me.tt1.SetToolTip(Me.Label10, "Force défensive")
        Me.txtmendiant.Enabled = False
        Me.txtmendiant.Location = New System.Drawing.Point(101, 184)
        Me.txtmendiant.Name = "txtmendiant"
        Me.txtmendiant.Size = New System.Drawing.Size(80, 20)
        Me.txtmendiant.TabIndex = 26
        Me.Label9.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label9.Location = New System.Drawing.Point(8, 184)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(82, 16)
        Me.Label9.TabIndex = 14
        Me.Label9.Text = "Mendiants:"
        Me.txtpaysan.Enabled = False
        Me.txtpaysan.Location = New System.Drawing.Point(101, 160)
        Me.txtpaysan.Name = "txtpaysan"
        Me.txtpaysan.Size = New System.Drawing.Size(80, 20)
        Me.txtpaysan.TabIndex = 25
        Me.Label7.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label7.Location = New System.Drawing.Point(8, 160)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(82, 16)
        Me.Label7.TabIndex = 12
        Me.Label7.Text = "Paysans:"
        Me.txtelitedef.Location = New System.Drawing.Point(101, 136)
        Me.txtelitedef.Name = "txtelitedef"
        Me.txtelitedef.Size = New System.Drawing.Size(80, 20)
        Me.txtelitedef.TabIndex = 24
        Me.txtarcherdef.Location = New System.Drawing.Point(101, 112)
        Me.txtarcherdef.Name = "txtarcherdef"
        Me.txtarcherdef.Size = New System.Drawing.Size(80, 20)
        Me.txtarcherdef.TabIndex = 23
        Me.txtguerrierdef.Location = New System.Drawing.Point(101, 88)
        Me.txtguerrierdef.Name = "txtguerrierdef"
        Me.txtguerrierdef.Size = New System.Drawing.Size(80, 20)
        Me.txtguerrierdef.TabIndex = 22
        Me.txtsentdef.Location = New System.Drawing.Point(101, 64)
        Me.txtsentdef.Name = "txtsentdef"
        Me.txtsentdef.Size = New System.Drawing.Size(80, 20)
        Me.txtsentdef.TabIndex = 21
        Me.Label6.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label6.Location = New System.Drawing.Point(8, 136)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(82, 16)
        Me.Label6.TabIndex = 7
        Me.Label6.Text = "Élites:"
        Me.Label5.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label5.Location = New System.Drawing.Point(8, 112)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(82, 23)
        Me.Label5.TabIndex = 6
        Me.Label5.Text = "Archers:"
        Me.Label4.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.Location = New System.Drawing.Point(8, 88)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(82, 23)
        Me.Label4.TabIndex = 5
        Me.Label4.Text = "Guerriers:"
        Me.Label3.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.Location = New System.Drawing.Point(8, 64)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(82, 23)
        Me.Label3.TabIndex = 4
        Me.Label3.Text = "Sentinelles:"
        Me.Label2.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.Location = New System.Drawing.Point(8, 18)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(56, 16)
        Me.Label2.TabIndex = 3
        Me.Label2.Text = "Race:"
        Me.cboracedef.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboracedef.Location = New System.Drawing.Point(101, 16)
        Me.cboracedef.Name = "cboracedef"
        Me.cboracedef.Size = New System.Drawing.Size(112, 21)
        Me.cboracedef.TabIndex = 19
        Me.panatt.BackColor = System.Drawing.Color.Silver
        Me.panatt.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.panatt.Controls.Add(Me.chksombre)
        Me.panatt.Controls.Add(Me.chklicorne)
        Me.panatt.Controls.Add(Me.Label128)
        Me.panatt.Controls.Add(Me.txtbonusroylycan)
        Me.panatt.Controls.Add(Me.lblbonusroy)
        Me.panatt.Controls.Add(Me.cboprestige)
        Me.panatt.Controls.Add(Me.Prestige)
        Me.panatt.Controls.Add(Me.lblarmuresatt)
        Me.panatt.Controls.Add(Me.txtArmuresAtt)
        Me.panatt.Controls.Add(Me.Label131)
        Me.panatt.Controls.Add(Me.grpmagie)
        Me.panatt.Controls.Add(Me.GroupBox2)
        Me.panatt.Controls.Add(Me.lblprofilatt)
        Me.panatt.Controls.Add(Me.cboprofilatt)
        Me.panatt.Controls.Add(Me.Label46)
        Me.panatt.Controls.Add(Me.txtplaceforte)
        Me.panatt.Controls.Add(Me.Label44)
        Me.panatt.Controls.Add(Me.lblattvoleur)
        Me.panatt.Controls.Add(Me.txtvoleuratt)
        Me.panatt.Controls.Add(Me.Label112)
        Me.panatt.Controls.Add(Me.Label103)
        Me.panatt.Controls.Add(Me.txtmageattpc)
        Me.panatt.Controls.Add(Me.Label109)
        Me.panatt.Controls.Add(Me.txtmageattpt)
        Me.panatt.Controls.Add(Me.Label110)
        Me.panatt.Controls.Add(Me.lblattaquant)
        Me.panatt.Controls.Add(Me.txtona)
        Me.panatt.Controls.Add(Me.Label94)
        Me.panatt.Controls.Add(Me.txttre)
        Me.panatt.Controls.Add(Me.Label92)
        Me.panatt.Controls.Add(Me.lblgenies)
        Me.panatt.Controls.Add(Me.txtpertecons)
        Me.panatt.Controls.Add(Me.Label85)
        Me.panatt.Controls.Add(Me.Label86)
        Me.panatt.Controls.Add(Me.Label66)
        Me.panatt.Controls.Add(Me.txtsclogistique)
        Me.panatt.Controls.Add(Me.Label65)
        Me.panatt.Controls.Add(Me.txtconsjour)
        Me.panatt.Controls.Add(Me.Label62)
        Me.panatt.Controls.Add(Me.cboperiode)
        Me.panatt.Controls.Add(Me.Label61)
        Me.panatt.Controls.Add(Me.PictureBox3)
        Me.panatt.Controls.Add(Me.txtacreatt)
        Me.panatt.Controls.Add(Me.Label48)
        Me.panatt.Controls.Add(Me.Label45)
        Me.panatt.Controls.Add(Me.txtconschevaux)
        Me.panatt.Controls.Add(Me.Label43)
        Me.panatt.Controls.Add(Me.Label40)
        Me.panatt.Controls.Add(Me.Label37)
        Me.panatt.Controls.Add(Me.Label36)
        Me.panatt.Controls.Add(Me.Label35)
        Me.panatt.Controls.Add(Me.txtconsgen)
        Me.panatt.Controls.Add(Me.Label29)
        Me.panatt.Controls.Add(Me.txtconsatt)
        Me.panatt.Controls.Add(Me.Label28)
        Me.panatt.Controls.Add(Me.txtgenoff)
        Me.panatt.Controls.Add(Me.Label27)
        Me.panatt.Controls.Add(Me.Label26)
        Me.panatt.Controls.Add(Me.txtsctactique)
        Me.panatt.Controls.Add(Me.Label25)
        Me.panatt.Controls.Add(Me.cbomagieatt)
        Me.panatt.Controls.Add(Me.Label13)
        Me.panatt.Controls.Add(Me.cbotype)
        Me.panatt.Controls.Add(Me.Label11)
        Me.panatt.Controls.Add(Me.Label12)
        Me.panatt.Controls.Add(Me.lblCAF)
        Me.panatt.Controls.Add(Me.lblEAF)
        Me.panatt.Controls.Add(Me.lblAAF)
        Me.panatt.Controls.Add(Me.lblGAF)
        Me.panatt.Controls.Add(Me.lblSAF)
        Me.panatt.Controls.Add(Me.Label17)
        Me.panatt.Controls.Add(Me.txteliteatt)
        Me.panatt.Controls.Add(Me.txtarcheratt)
        Me.panatt.Controls.Add(Me.txtguerrieratt)
        Me.panatt.Controls.Add(Me.txtsentatt)
        Me.panatt.Controls.Add(Me.Label20)
        Me.panatt.Controls.Add(Me.Label21)
        Me.panatt.Controls.Add(Me.Label22)
        Me.panatt.Controls.Add(Me.Label23)
        Me.panatt.Controls.Add(Me.txtchevaux)
        Me.panatt.Controls.Add(Me.Label8)
        Me.panatt.Controls.Add(Me.Label1)
        Me.panatt.Controls.Add(Me.cboraceatt)
        Me.panatt.Controls.Add(Me.Label63)
        Me.panatt.Location = New System.Drawing.Point(8, 40)
        Me.panatt.Name = "panatt"
        Me.panatt.Size = New System.Drawing.Size(672, 354)
        Me.panatt.TabIndex = 0
        Me.chksombre.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chksombre.Location = New System.Drawing.Point(11, 312)
        Me.chksombre.Name = "chksombre"
        Me.chksombre.Size = New System.Drawing.Size(202, 19)
        Me.chksombre.TabIndex = 139
        Me.chksombre.Text = "Royaume  sombre"
        Me.chklicorne.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chklicorne.Location = New System.Drawing.Point(11, 331)
        Me.chklicorne.Name = "chklicorne"
        Me.chklicorne.Size = New System.Drawing.Size(202, 19)
        Me.chklicorne.TabIndex = 138
        Me.chklicorne.Text = "Royaume  de la licorne"
        Me.Label128.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label128.Location = New System.Drawing.Point(388, 314)
        Me.Label128.Name = "Label128"
        Me.Label128.Size = New System.Drawing.Size(40, 16)
        Me.Label128.TabIndex = 136
        Me.Label128.Text = "(%)"
        Me.txtbonusroylycan.Location = New System.Drawing.Point(358, 312)
        Me.txtbonusroylycan.Name = "txtbonusroylycan"
        Me.txtbonusroylycan.Size = New System.Drawing.Size(24, 20)
        Me.txtbonusroylycan.TabIndex = 135
        Me.lblbonusroy.AutoSize = True
        Me.lblbonusroy.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblbonusroy.Location = New System.Drawing.Point(219, 316)
        Me.lblbonusroy.Name = "lblbonusroy"
        Me.lblbonusroy.Size = New System.Drawing.Size(154, 12)
        Me.lblbonusroy.TabIndex = 134
        Me.lblbonusroy.Text = "Bonus de royaume des lycans"
        Me.cboprestige.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboprestige.Items.AddRange(New Object() {"Normal +", "Faible", "Très faible", "Inexistant"})
        Me.cboprestige.Location = New System.Drawing.Point(360, 62)
        Me.cboprestige.Name = "cboprestige"
        Me.cboprestige.Size = New System.Drawing.Size(64, 21)
        Me.cboprestige.TabIndex = 133
        Me.cboprestige.Visible = False
        Me.Prestige.AutoSize = True
        Me.Prestige.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Prestige.Location = New System.Drawing.Point(360, 43)
        Me.Prestige.Name = "Prestige"
        Me.Prestige.Size = New System.Drawing.Size(66, 16)
        Me.Prestige.TabIndex = 132
        Me.Prestige.Text = "Prestige"
        Me.Prestige.Visible = False
        Me.lblarmuresatt.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblarmuresatt.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblarmuresatt.Location = New System.Drawing.Point(192, 291)
        Me.lblarmuresatt.Name = "lblarmuresatt"
        Me.lblarmuresatt.Size = New System.Drawing.Size(24, 23)
        Me.lblarmuresatt.TabIndex = 131
        Me.lblarmuresatt.Text = "1"
        Me.lblarmuresatt.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.txtArmuresAtt.Location = New System.Drawing.Point(104, 291)
        Me.txtArmuresAtt.Name = "txtArmuresAtt"
        Me.txtArmuresAtt.Size = New System.Drawing.Size(80, 20)
        Me.txtArmuresAtt.TabIndex = 130
        Me.Label131.AutoSize = True
        Me.Label131.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label131.Location = New System.Drawing.Point(8, 291)
        Me.Label131.Name = "Label131"
        Me.Label131.Size = New System.Drawing.Size(69, 16)
        Me.Label131.TabIndex = 129
        Me.Label131.Text = "Armures:"
        Me.grpmagie.Controls.Add(Me.chkMpaladin)
        Me.grpmagie.Controls.Add(Me.chkMEtalon)
        Me.grpmagie.Controls.Add(Me.chkMetoilebrillante)
        Me.grpmagie.Controls.Add(Me.Label87)
        Me.grpmagie.Controls.Add(Me.txtmarcherapide)
        Me.grpmagie.Controls.Add(Me.chkMarcterre)
        Me.grpmagie.Controls.Add(Me.chkMmarcheair)
        Me.grpmagie.Controls.Add(Me.chkMmurmaluseau)
        Me.grpmagie.Controls.Add(Me.chkMattfeu)
        Me.grpmagie.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.grpmagie.Location = New System.Drawing.Point(224, 85)
        Me.grpmagie.Name = "grpmagie"
        Me.grpmagie.Size = New System.Drawing.Size(200, 104)
        Me.grpmagie.TabIndex = 125
        Me.grpmagie.TabStop = False
        Me.grpmagie.Text = "Sort de magie"
        Me.chkMpaladin.BackColor = System.Drawing.Color.Silver
        Me.chkMpaladin.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkMpaladin.Location = New System.Drawing.Point(96, 58)
        Me.chkMpaladin.Name = "chkMpaladin"
        Me.chkMpaladin.Size = New System.Drawing.Size(56, 16)
        Me.chkMpaladin.TabIndex = 127
        Me.chkMpaladin.Text = "Paladin"
        Me.chkMpaladin.UseVisualStyleBackColor = False
        Me.chkMEtalon.BackColor = System.Drawing.Color.Silver
        Me.chkMEtalon.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkMEtalon.Location = New System.Drawing.Point(8, 58)
        Me.chkMEtalon.Name = "chkMEtalon"
        Me.chkMEtalon.Size = New System.Drawing.Size(64, 16)
        Me.chkMEtalon.TabIndex = 126
        Me.chkMEtalon.Text = "Étalon"
        Me.chkMEtalon.UseVisualStyleBackColor = False
        Me.chkMetoilebrillante.BackColor = System.Drawing.Color.Silver
        Me.chkMetoilebrillante.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkMetoilebrillante.Location = New System.Drawing.Point(8, 80)
        Me.chkMetoilebrillante.Name = "chkMetoilebrillante"
        Me.chkMetoilebrillante.Size = New System.Drawing.Size(88, 16)
        Me.chkMetoilebrillante.TabIndex = 125
        Me.chkMetoilebrillante.Text = "Étoile brillante"
        Me.chkMetoilebrillante.UseVisualStyleBackColor = False
        Me.Label87.BackColor = System.Drawing.Color.Silver
        Me.Label87.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label87.Location = New System.Drawing.Point(120, 16)
        Me.Label87.Name = "Label87"
        Me.Label87.Size = New System.Drawing.Size(24, 23)
        Me.Label87.TabIndex = 124
        Me.Label87.Text = "(%)"
        Me.txtmarcherapide.Enabled = False
        Me.txtmarcherapide.Location = New System.Drawing.Point(96, 12)
        Me.txtmarcherapide.Name = "txtmarcherapide"
        Me.txtmarcherapide.Size = New System.Drawing.Size(24, 20)
        Me.txtmarcherapide.TabIndex = 123
        Me.chkMarcterre.BackColor = System.Drawing.Color.Silver
        Me.chkMarcterre.Enabled = False
        Me.chkMarcterre.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkMarcterre.Location = New System.Drawing.Point(96, 38)
        Me.chkMarcterre.Name = "chkMarcterre"
        Me.chkMarcterre.Size = New System.Drawing.Size(72, 17)
        Me.chkMarcterre.TabIndex = 122
        Me.chkMarcterre.Text = "Arc ébène"
        Me.chkMarcterre.UseVisualStyleBackColor = False
        Me.chkMmarcheair.BackColor = System.Drawing.Color.Silver
        Me.chkMmarcheair.Enabled = False
        Me.chkMmarcheair.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkMmarcheair.Location = New System.Drawing.Point(8, 18)
        Me.chkMmarcheair.Name = "chkMmarcheair"
        Me.chkMmarcheair.Size = New System.Drawing.Size(88, 16)
        Me.chkMmarcheair.TabIndex = 121
        Me.chkMmarcheair.Text = "Marche rapide"
        Me.chkMmarcheair.UseVisualStyleBackColor = False
        Me.chkMmurmaluseau.BackColor = System.Drawing.Color.Silver
        Me.chkMmurmaluseau.Enabled = False
        Me.chkMmurmaluseau.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkMmurmaluseau.Location = New System.Drawing.Point(96, 80)
        Me.chkMmurmaluseau.Name = "chkMmurmaluseau"
        Me.chkMmurmaluseau.Size = New System.Drawing.Size(88, 16)
        Me.chkMmurmaluseau.TabIndex = 120
        Me.chkMmurmaluseau.Text = "-5% mur glace"
        Me.chkMmurmaluseau.UseVisualStyleBackColor = False
        Me.chkMattfeu.BackColor = System.Drawing.Color.Silver
        Me.chkMattfeu.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkMattfeu.Location = New System.Drawing.Point(8, 38)
        Me.chkMattfeu.Name = "chkMattfeu"
        Me.chkMattfeu.Size = New System.Drawing.Size(80, 18)
        Me.chkMattfeu.TabIndex = 119
        Me.chkMattfeu.Text = "Coeur de feu "
        Me.chkMattfeu.UseVisualStyleBackColor = False
        Me.GroupBox2.Controls.Add(Me.shobbit2)
        Me.GroupBox2.Controls.Add(Me.slycan)
        Me.GroupBox2.Controls.Add(Me.samazone)
        Me.GroupBox2.Controls.Add(Me.shobbit)
        Me.GroupBox2.Controls.Add(Me.sgargouille)
        Me.GroupBox2.Controls.Add(Me.CheckBox2)
        Me.GroupBox2.Controls.Add(Me.CheckBox3)
        Me.GroupBox2.Controls.Add(Me.CheckBox4)
        Me.GroupBox2.Controls.Add(Me.CheckBox5)
        Me.GroupBox2.Controls.Add(Me.CheckBox6)
        Me.GroupBox2.Controls.Add(Me.CheckBox7)
        Me.GroupBox2.Controls.Add(Me.CheckBox8)
        Me.GroupBox2.Controls.Add(Me.CheckBox9)
        Me.GroupBox2.Controls.Add(Me.CheckBox10)
        Me.GroupBox2.Controls.Add(Me.CheckBox11)
        Me.GroupBox2.Controls.Add(Me.CheckBox12)
        Me.GroupBox2.Controls.Add(Me.CheckBox13)
        Me.GroupBox2.Controls.Add(Me.CheckBox14)
        Me.GroupBox2.Controls.Add(Me.CheckBox15)
        Me.GroupBox2.Controls.Add(Me.CheckBox16)
        Me.GroupBox2.Controls.Add(Me.CheckBox17)
        Me.GroupBox2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox2.Location = New System.Drawing.Point(224, 191)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(200, 112)
        Me.GroupBox2.TabIndex = 124
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.Text = "Sort de race"
        Me.shobbit2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.shobbit2.Location = New System.Drawing.Point(136, 40)
        Me.shobbit2.Name = "shobbit2"
        Me.shobbit2.Size = New System.Drawing.Size(48, 16)
        Me.shobbit2.TabIndex = 120
        Me.shobbit2.Text = "niv II"
        Me.slycan.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.slycan.Location = New System.Drawing.Point(8, 88)
        Me.slycan.Name = "slycan"
        Me.slycan.Size = New System.Drawing.Size(144, 16)
        Me.slycan.TabIndex = 119
        Me.slycan.Text = "Attaque en meute"
        Me.samazone.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.samazone.Location = New System.Drawing.Point(8, 64)
        Me.samazone.Name = "samazone"
        Me.samazone.Size = New System.Drawing.Size(144, 16)
        Me.samazone.TabIndex = 118
        Me.samazone.Text = "Furie en siège"
        Me.shobbit.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.shobbit.Location = New System.Drawing.Point(8, 40)
        Me.shobbit.Name = "shobbit"
        Me.shobbit.Size = New System.Drawing.Size(120, 16)
        Me.shobbit.TabIndex = 117
        Me.shobbit.Text = "Soif de combat niv I"
        Me.sgargouille.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.sgargouille.Location = New System.Drawing.Point(8, 16)
        Me.sgargouille.Name = "sgargouille"
        Me.sgargouille.Size = New System.Drawing.Size(144, 16)
        Me.sgargouille.TabIndex = 116
        Me.sgargouille.Text = "Fénésie totale"
        Me.CheckBox2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CheckBox2.Location = New System.Drawing.Point(400, 328)
        Me.CheckBox2.Name = "CheckBox2"
        Me.CheckBox2.Size = New System.Drawing.Size(136, 16)
        Me.CheckBox2.TabIndex = 117
        Me.CheckBox2.Text = "Soif de combat niv I"
        Me.CheckBox3.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CheckBox3.Location = New System.Drawing.Point(400, 376)
        Me.CheckBox3.Name = "CheckBox3"
        Me.CheckBox3.Size = New System.Drawing.Size(144, 16)
        Me.CheckBox3.TabIndex = 119
        Me.CheckBox3.Text = "Attaque en meute"
        Me.CheckBox4.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CheckBox4.Location = New System.Drawing.Point(400, 352)
        Me.CheckBox4.Name = "CheckBox4"
        Me.CheckBox4.Size = New System.Drawing.Size(144, 16)
        Me.CheckBox4.TabIndex = 118
        Me.CheckBox4.Text = "Furie en siège"
        Me.CheckBox5.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CheckBox5.Location = New System.Drawing.Point(400, 304)
        Me.CheckBox5.Name = "CheckBox5"
        Me.CheckBox5.Size = New System.Drawing.Size(144, 16)
        Me.CheckBox5.TabIndex = 116
        Me.CheckBox5.Text = "Fénésie totale"
        Me.CheckBox6.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CheckBox6.Location = New System.Drawing.Point(320, 280)
        Me.CheckBox6.Name = "CheckBox6"
        Me.CheckBox6.Size = New System.Drawing.Size(136, 16)
        Me.CheckBox6.TabIndex = 117
        Me.CheckBox6.Text = "Soif de combat niv I"
        Me.CheckBox7.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CheckBox7.Location = New System.Drawing.Point(320, 328)
        Me.CheckBox7.Name = "CheckBox7"
        Me.CheckBox7.Size = New System.Drawing.Size(144, 16)
        Me.CheckBox7.TabIndex = 119
        Me.CheckBox7.Text = "Attaque en meute"
        Me.CheckBox8.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CheckBox8.Location = New System.Drawing.Point(320, 304)
        Me.CheckBox8.Name = "CheckBox8"
        Me.CheckBox8.Size = New System.Drawing.Size(144, 16)
        Me.CheckBox8.TabIndex = 118
        Me.CheckBox8.Text = "Furie en siège"
        Me.CheckBox9.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CheckBox9.Location = New System.Drawing.Point(320, 256)
        Me.CheckBox9.Name = "CheckBox9"
        Me.CheckBox9.Size = New System.Drawing.Size(144, 16)
        Me.CheckBox9.TabIndex = 116
        Me.CheckBox9.Text = "Fénésie totale"
        Me.CheckBox10.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CheckBox10.Location = New System.Drawing.Point(392, 352)
        Me.CheckBox10.Name = "CheckBox10"
        Me.CheckBox10.Size = New System.Drawing.Size(144, 16)
        Me.CheckBox10.TabIndex = 118
        Me.CheckBox10.Text = "Furie en siège"
        Me.CheckBox11.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CheckBox11.Location = New System.Drawing.Point(392, 328)
        Me.CheckBox11.Name = "CheckBox11"
        Me.CheckBox11.Size = New System.Drawing.Size(136, 16)
        Me.CheckBox11.TabIndex = 117
        Me.CheckBox11.Text = "Soif de combat niv I"
        Me.CheckBox12.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CheckBox12.Location = New System.Drawing.Point(392, 304)
        Me.CheckBox12.Name = "CheckBox12"
        Me.CheckBox12.Size = New System.Drawing.Size(144, 16)
        Me.CheckBox12.TabIndex = 116
        Me.CheckBox12.Text = "Fénésie totale"
        Me.CheckBox13.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CheckBox13.Location = New System.Drawing.Point(712, 568)
        Me.CheckBox13.Name = "CheckBox13"
        Me.CheckBox13.Size = New System.Drawing.Size(136, 16)
        Me.CheckBox13.TabIndex = 117
        Me.CheckBox13.Text = "Soif de combat niv I"
        Me.CheckBox14.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CheckBox14.Location = New System.Drawing.Point(712, 616)
        Me.CheckBox14.Name = "CheckBox14"
        Me.CheckBox14.Size = New System.Drawing.Size(144, 16)
        Me.CheckBox14.TabIndex = 119
        Me.CheckBox14.Text = "Attaque en meute"
        Me.CheckBox15.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CheckBox15.Location = New System.Drawing.Point(392, 376)
        Me.CheckBox15.Name = "CheckBox15"
        Me.CheckBox15.Size = New System.Drawing.Size(144, 16)
        Me.CheckBox15.TabIndex = 119
        Me.CheckBox15.Text = "Attaque en meute"
        Me.CheckBox16.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CheckBox16.Location = New System.Drawing.Point(712, 592)
        Me.CheckBox16.Name = "CheckBox16"
        Me.CheckBox16.Size = New System.Drawing.Size(144, 16)
        Me.CheckBox16.TabIndex = 118
        Me.CheckBox16.Text = "Furie en siège"
        Me.CheckBox17.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CheckBox17.Location = New System.Drawing.Point(712, 544)
        Me.CheckBox17.Name = "CheckBox17"
        Me.CheckBox17.Size = New System.Drawing.Size(144, 16)
        Me.CheckBox17.TabIndex = 116
        Me.CheckBox17.Text = "Fénésie totale"
        Me.lblprofilatt.AutoSize = True
        Me.lblprofilatt.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblprofilatt.Location = New System.Drawing.Point(232, 23)
        Me.lblprofilatt.Name = "lblprofilatt"
        Me.lblprofilatt.Size = New System.Drawing.Size(48, 16)
        Me.lblprofilatt.TabIndex = 123
        Me.lblprofilatt.Text = "Profil:"
        Me.lblprofilatt.Visible = False
        Me.cboprofilatt.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboprofilatt.Location = New System.Drawing.Point(288, 19)
        Me.cboprofilatt.Name = "cboprofilatt"
        Me.cboprofilatt.Size = New System.Drawing.Size(128, 21)
        Me.cboprofilatt.TabIndex = 122
        Me.cboprofilatt.Visible = False
        Me.Label46.AutoSize = True
        Me.Label46.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label46.Location = New System.Drawing.Point(568, 112)
        Me.Label46.Name = "Label46"
        Me.Label46.Size = New System.Drawing.Size(50, 13)
        Me.Label46.TabIndex = 121
        Me.Label46.Text = "(%) brut"
        Me.txtplaceforte.Location = New System.Drawing.Point(528, 112)
        Me.txtplaceforte.Name = "txtplaceforte"
        Me.txtplaceforte.Size = New System.Drawing.Size(40, 20)
        Me.txtplaceforte.TabIndex = 119
        Me.Label44.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label44.Location = New System.Drawing.Point(432, 113)
        Me.Label44.Name = "Label44"
        Me.Label44.Size = New System.Drawing.Size(81, 16)
        Me.Label44.TabIndex = 120
        Me.Label44.Text = "Place forte"
        Me.lblattvoleur.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblattvoleur.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblattvoleur.Location = New System.Drawing.Point(192, 219)
        Me.lblattvoleur.Name = "lblattvoleur"
        Me.lblattvoleur.Size = New System.Drawing.Size(24, 23)
        Me.lblattvoleur.TabIndex = 111
        Me.lblattvoleur.Text = "3"
        Me.lblattvoleur.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.txtvoleuratt.Location = New System.Drawing.Point(104, 219)
        Me.txtvoleuratt.Name = "txtvoleuratt"
        Me.txtvoleuratt.Size = New System.Drawing.Size(80, 20)
        Me.txtvoleuratt.TabIndex = 109
        Me.Label112.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label112.Location = New System.Drawing.Point(8, 219)
        Me.Label112.Name = "Label112"
        Me.Label112.Size = New System.Drawing.Size(82, 16)
        Me.Label112.TabIndex = 110
        Me.Label112.Text = "Voleurs:"
        Me.Label103.AutoSize = True
        Me.Label103.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label103.Location = New System.Drawing.Point(584, 306)
        Me.Label103.Name = "Label103"
        Me.Label103.Size = New System.Drawing.Size(29, 12)
        Me.Label103.TabIndex = 108
        Me.Label103.Text = "(pts)"
        Me.txtmageattpc.Location = New System.Drawing.Point(611, 299)
        Me.txtmageattpc.Name = "txtmageattpc"
        Me.txtmageattpc.Size = New System.Drawing.Size(21, 20)
        Me.txtmageattpc.TabIndex = 107
        Me.Label109.AutoSize = True
        Me.Label109.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label109.Location = New System.Drawing.Point(640, 304)
        Me.Label109.Name = "Label109"
        Me.Label109.Size = New System.Drawing.Size(24, 13)
        Me.Label109.TabIndex = 106
        Me.Label109.Text = "(%)"
        Me.txtmageattpt.Location = New System.Drawing.Point(528, 299)
        Me.txtmageattpt.Name = "txtmageattpt"
        Me.txtmageattpt.Size = New System.Drawing.Size(48, 20)
        Me.txtmageattpt.TabIndex = 104
        Me.Label110.AutoSize = True
        Me.Label110.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label110.Location = New System.Drawing.Point(432, 301)
        Me.Label110.Name = "Label110"
        Me.Label110.Size = New System.Drawing.Size(91, 12)
        Me.Label110.TabIndex = 105
        Me.Label110.Text = "Expérience mage"
        Me.lblattaquant.AutoSize = True
        Me.lblattaquant.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblattaquant.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.lblattaquant.Location = New System.Drawing.Point(80, 0)
        Me.lblattaquant.Name = "lblattaquant"
        Me.lblattaquant.Size = New System.Drawing.Size(0, 16)
        Me.lblattaquant.TabIndex = 103
        Me.txtona.Location = New System.Drawing.Point(104, 267)
        Me.txtona.Name = "txtona"
        Me.txtona.Size = New System.Drawing.Size(80, 20)
        Me.txtona.TabIndex = 101
        Me.Label94.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label94.Location = New System.Drawing.Point(8, 267)
        Me.Label94.Name = "Label94"
        Me.Label94.Size = New System.Drawing.Size(82, 16)
        Me.Label94.TabIndex = 102
        Me.Label94.Text = "Onagres:"
        Me.txttre.Location = New System.Drawing.Point(104, 243)
        Me.txttre.Name = "txttre"
        Me.txttre.Size = New System.Drawing.Size(80, 20)
        Me.txttre.TabIndex = 99
        Me.Label92.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label92.Location = New System.Drawing.Point(8, 243)
        Me.Label92.Name = "Label92"
        Me.Label92.Size = New System.Drawing.Size(82, 16)
        Me.Label92.TabIndex = 100
        Me.Label92.Text = "Trébuchets:"
        Me.lblgenies.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblgenies.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblgenies.ForeColor = System.Drawing.Color.Blue
        Me.lblgenies.Location = New System.Drawing.Point(229, 16)
        Me.lblgenies.Name = "lblgenies"
        Me.lblgenies.Size = New System.Drawing.Size(144, 24)
        Me.lblgenies.TabIndex = 98
        Me.lblgenies.Text = "Un génie possèdent plusieurs cercles"
        Me.lblgenies.Visible = False
        Me.txtpertecons.Location = New System.Drawing.Point(528, 266)
        Me.txtpertecons.Name = "txtpertecons"
        Me.txtpertecons.Size = New System.Drawing.Size(40, 20)
        Me.txtpertecons.TabIndex = 18
        Me.Label85.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label85.Location = New System.Drawing.Point(432, 266)
        Me.Label85.Name = "Label85"
        Me.Label85.Size = New System.Drawing.Size(88, 24)
        Me.Label85.TabIndex = 92
        Me.Label85.Text = "Conseiller des pertes militaires"
        Me.Label86.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label86.Location = New System.Drawing.Point(568, 276)
        Me.Label86.Name = "Label86"
        Me.Label86.Size = New System.Drawing.Size(40, 23)
        Me.Label86.TabIndex = 93
        Me.Label86.Text = "(%)"
        Me.Label66.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label66.Location = New System.Drawing.Point(568, 58)
        Me.Label66.Name = "Label66"
        Me.Label66.Size = New System.Drawing.Size(24, 23)
        Me.Label66.TabIndex = 90
        Me.Label66.Text = "(%)"
        Me.txtsclogistique.Location = New System.Drawing.Point(528, 58)
        Me.txtsclogistique.Name = "txtsclogistique"
        Me.txtsclogistique.Size = New System.Drawing.Size(40, 20)
        Me.txtsclogistique.TabIndex = 11
        Me.Label65.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label65.Location = New System.Drawing.Point(432, 58)
        Me.Label65.Name = "Label65"
        Me.Label65.Size = New System.Drawing.Size(88, 16)
        Me.Label65.TabIndex = 88
        Me.Label65.Text = "Sc. logistique"
        Me.txtconsjour.Location = New System.Drawing.Point(528, 234)
        Me.txtconsjour.Name = "txtconsjour"
        Me.txtconsjour.Size = New System.Drawing.Size(40, 20)
        Me.txtconsjour.TabIndex = 17
        Me.Label62.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label62.Location = New System.Drawing.Point(432, 236)
        Me.Label62.Name = "Label62"
        Me.Label62.Size = New System.Drawing.Size(88, 24)
        Me.Label62.TabIndex = 86
        Me.Label62.Text = "Conseiller de retour plus rapide"
        Me.cboperiode.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboperiode.Items.AddRange(New Object() {"Paix", "Guerre", "Après-guerre"})
        Me.cboperiode.Location = New System.Drawing.Point(336, 62)
        Me.cboperiode.Name = "cboperiode"
        Me.cboperiode.Size = New System.Drawing.Size(88, 21)
        Me.cboperiode.TabIndex = 9
        Me.Label61.AutoSize = True
        Me.Label61.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label61.Location = New System.Drawing.Point(336, 43)
        Me.Label61.Name = "Label61"
        Me.Label61.Size = New System.Drawing.Size(63, 16)
        Me.Label61.TabIndex = 83
        Me.Label61.Text = "Période"
        Me.PictureBox3.Image = CType(resources.GetObject("PictureBox3.Image"), System.Drawing.Image)
        Me.PictureBox3.Location = New System.Drawing.Point(616, 8)
        Me.PictureBox3.Name = "PictureBox3"
        Me.PictureBox3.Size = New System.Drawing.Size(40, 272)
        Me.PictureBox3.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox3.TabIndex = 82
        Me.PictureBox3.TabStop = False
        Me.txtacreatt.Location = New System.Drawing.Point(104, 75)
        Me.txtacreatt.Name = "txtacreatt"
        Me.txtacreatt.Size = New System.Drawing.Size(80, 20)
        Me.txtacreatt.TabIndex = 2
        Me.Label48.AutoSize = True
        Me.Label48.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label48.Location = New System.Drawing.Point(8, 75)
        Me.Label48.Name = "Label48"
        Me.Label48.Size = New System.Drawing.Size(52, 16)
        Me.Label48.TabIndex = 70
        Me.Label48.Text = "Acres:"
    End Sub

#End Region

End Class
