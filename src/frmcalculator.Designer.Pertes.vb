Partial Public Class frmcalculator
    Inherits System.Windows.Forms.Form

    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponentPertes()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmcalculator))
        '
        'Label45
        '
        Me.Label45.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label45.Location = New System.Drawing.Point(568, 206)
        Me.Label45.Name = "Label45"
        Me.Label45.Size = New System.Drawing.Size(40, 23)
        Me.Label45.TabIndex = 68
        Me.Label45.Text = "(points)"
        '
        'txtconschevaux
        '
        Me.txtconschevaux.Location = New System.Drawing.Point(528, 206)
        Me.txtconschevaux.Name = "txtconschevaux"
        Me.txtconschevaux.Size = New System.Drawing.Size(40, 20)
        Me.txtconschevaux.TabIndex = 15
        '
        'Label43
        '
        Me.Label43.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label43.Location = New System.Drawing.Point(432, 200)
        Me.Label43.Name = "Label43"
        Me.Label43.Size = New System.Drawing.Size(88, 24)
        Me.Label43.TabIndex = 64
        Me.Label43.Text = "Conseiller pour la force chevaux"
        '
        'Label40
        '
        Me.Label40.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label40.Location = New System.Drawing.Point(568, 82)
        Me.Label40.Name = "Label40"
        Me.Label40.Size = New System.Drawing.Size(40, 23)
        Me.Label40.TabIndex = 63
        Me.Label40.Text = "(points)"
        '
        'Label37
        '
        Me.Label37.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label37.Location = New System.Drawing.Point(568, 174)
        Me.Label37.Name = "Label37"
        Me.Label37.Size = New System.Drawing.Size(24, 23)
        Me.Label37.TabIndex = 62
        Me.Label37.Text = "(%)"
        '
        'Label36
        '
        Me.Label36.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label36.Location = New System.Drawing.Point(568, 142)
        Me.Label36.Name = "Label36"
        Me.Label36.Size = New System.Drawing.Size(24, 23)
        Me.Label36.TabIndex = 61
        Me.Label36.Text = "(%)"
        '
        'Label35
        '
        Me.Label35.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label35.Location = New System.Drawing.Point(568, 34)
        Me.Label35.Name = "Label35"
        Me.Label35.Size = New System.Drawing.Size(24, 23)
        Me.Label35.TabIndex = 60
        Me.Label35.Text = "(%)"
        '
        'txtconsgen
        '
        Me.txtconsgen.Location = New System.Drawing.Point(528, 174)
        Me.txtconsgen.Name = "txtconsgen"
        Me.txtconsgen.Size = New System.Drawing.Size(40, 20)
        Me.txtconsgen.TabIndex = 14
        '
        'Label29
        '
        Me.Label29.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label29.Location = New System.Drawing.Point(432, 168)
        Me.Label29.Name = "Label29"
        Me.Label29.Size = New System.Drawing.Size(88, 24)
        Me.Label29.TabIndex = 58
        Me.Label29.Text = "Conseiller pour la force du général"
        '
        'txtconsatt
        '
        Me.txtconsatt.Location = New System.Drawing.Point(528, 142)
        Me.txtconsatt.Name = "txtconsatt"
        Me.txtconsatt.Size = New System.Drawing.Size(40, 20)
        Me.txtconsatt.TabIndex = 13
        '
        'Label28
        '
        Me.Label28.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label28.Location = New System.Drawing.Point(432, 136)
        Me.Label28.Name = "Label28"
        Me.Label28.Size = New System.Drawing.Size(88, 32)
        Me.Label28.TabIndex = 56
        Me.Label28.Text = "Conseiller pour la force d'attaque"
        '
        'txtgenoff
        '
        Me.txtgenoff.Location = New System.Drawing.Point(528, 82)
        Me.txtgenoff.Name = "txtgenoff"
        Me.txtgenoff.Size = New System.Drawing.Size(40, 20)
        Me.txtgenoff.TabIndex = 12
        '
        'Label27
        '
        Me.Label27.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label27.Location = New System.Drawing.Point(432, 82)
        Me.Label27.Name = "Label27"
        Me.Label27.Size = New System.Drawing.Size(88, 16)
        Me.Label27.TabIndex = 54
        Me.Label27.Text = "Général offensif:"
        '
        'Label26
        '
        Me.Label26.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label26.Location = New System.Drawing.Point(432, 34)
        Me.Label26.Name = "Label26"
        Me.Label26.Size = New System.Drawing.Size(88, 16)
        Me.Label26.TabIndex = 53
        Me.Label26.Text = "Sc. tactique:"
        '
        'txtsctactique
        '
        Me.txtsctactique.Location = New System.Drawing.Point(528, 34)
        Me.txtsctactique.Name = "txtsctactique"
        Me.txtsctactique.Size = New System.Drawing.Size(40, 20)
        Me.txtsctactique.TabIndex = 10
        '
        'Label25
        '
        Me.Label25.AutoSize = True
        Me.Label25.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label25.Location = New System.Drawing.Point(432, 8)
        Me.Label25.Name = "Label25"
        Me.Label25.Size = New System.Drawing.Size(115, 16)
        Me.Label25.TabIndex = 51
        Me.Label25.Text = "Autres facteurs:"
        '
        'cbomagieatt
        '
        Me.cbomagieatt.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbomagieatt.Items.AddRange(New Object() {"Air", "Eau", "Feu", "Terre", "Noir", "Lumière"})
        Me.cbomagieatt.Location = New System.Drawing.Point(224, 62)
        Me.cbomagieatt.Name = "cbomagieatt"
        Me.cbomagieatt.Size = New System.Drawing.Size(104, 21)
        Me.cbomagieatt.TabIndex = 8
        '
        'Label13
        '
        Me.Label13.AutoSize = True
        Me.Label13.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label13.Location = New System.Drawing.Point(224, 43)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(51, 16)
        Me.Label13.TabIndex = 44
        Me.Label13.Text = "Magie"
        '
        'cbotype
        '
        Me.cbotype.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbotype.Items.AddRange(New Object() {"Traditionnelle", "Siège", "Intra", "Mage-voleur", "Raid"})
        Me.cbotype.Location = New System.Drawing.Point(104, 49)
        Me.cbotype.Name = "cbotype"
        Me.cbotype.Size = New System.Drawing.Size(112, 21)
        Me.cbotype.TabIndex = 1
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label11.Location = New System.Drawing.Point(8, 51)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(48, 16)
        Me.Label11.TabIndex = 42
        Me.Label11.Text = "Type:"
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label12.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label12.Location = New System.Drawing.Point(8, 0)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(77, 16)
        Me.Label12.TabIndex = 41
        Me.Label12.Text = "Attaquant:"
        '
        'lblCAF
        '
        Me.lblCAF.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblCAF.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblCAF.Location = New System.Drawing.Point(192, 195)
        Me.lblCAF.Name = "lblCAF"
        Me.lblCAF.Size = New System.Drawing.Size(24, 23)
        Me.lblCAF.TabIndex = 40
        Me.lblCAF.Text = "0"
        Me.lblCAF.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblEAF
        '
        Me.lblEAF.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblEAF.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblEAF.Location = New System.Drawing.Point(192, 171)
        Me.lblEAF.Name = "lblEAF"
        Me.lblEAF.Size = New System.Drawing.Size(24, 23)
        Me.lblEAF.TabIndex = 39
        Me.lblEAF.Text = "0"
        Me.lblEAF.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblAAF
        '
        Me.lblAAF.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblAAF.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblAAF.Location = New System.Drawing.Point(192, 147)
        Me.lblAAF.Name = "lblAAF"
        Me.lblAAF.Size = New System.Drawing.Size(24, 23)
        Me.lblAAF.TabIndex = 38
        Me.lblAAF.Text = "0"
        Me.lblAAF.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblGAF
        '
        Me.lblGAF.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblGAF.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblGAF.Location = New System.Drawing.Point(192, 123)
        Me.lblGAF.Name = "lblGAF"
        Me.lblGAF.Size = New System.Drawing.Size(24, 23)
        Me.lblGAF.TabIndex = 37
        Me.lblGAF.Text = "0"
        Me.lblGAF.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblSAF
        '
        Me.lblSAF.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblSAF.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblSAF.Location = New System.Drawing.Point(192, 99)
        Me.lblSAF.Name = "lblSAF"
        Me.lblSAF.Size = New System.Drawing.Size(24, 23)
        Me.lblSAF.TabIndex = 36
        Me.lblSAF.Text = "0"
        Me.lblSAF.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label17
        '
        Me.Label17.AutoSize = True
        Me.Label17.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label17.Location = New System.Drawing.Point(192, 87)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(27, 16)
        Me.Label17.TabIndex = 35
        Me.Label17.Text = "FA"
        Me.tt1.SetToolTip(Me.Label17, "Force d'attaque")
        '
        'txteliteatt
        '
        Me.txteliteatt.Location = New System.Drawing.Point(104, 171)
        Me.txteliteatt.Name = "txteliteatt"
        Me.txteliteatt.Size = New System.Drawing.Size(80, 20)
        Me.txteliteatt.TabIndex = 6
        '
        'txtarcheratt
        '
        Me.txtarcheratt.Location = New System.Drawing.Point(104, 147)
        Me.txtarcheratt.Name = "txtarcheratt"
        Me.txtarcheratt.Size = New System.Drawing.Size(80, 20)
        Me.txtarcheratt.TabIndex = 5
        '
        'txtguerrieratt
        '
        Me.txtguerrieratt.Location = New System.Drawing.Point(104, 123)
        Me.txtguerrieratt.Name = "txtguerrieratt"
        Me.txtguerrieratt.Size = New System.Drawing.Size(80, 20)
        Me.txtguerrieratt.TabIndex = 4
        '
        'txtsentatt
        '
        Me.txtsentatt.Location = New System.Drawing.Point(104, 99)
        Me.txtsentatt.Name = "txtsentatt"
        Me.txtsentatt.Size = New System.Drawing.Size(80, 20)
        Me.txtsentatt.TabIndex = 3
        '
        'Label20
        '
        Me.Label20.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label20.Location = New System.Drawing.Point(8, 171)
        Me.Label20.Name = "Label20"
        Me.Label20.Size = New System.Drawing.Size(82, 16)
        Me.Label20.TabIndex = 26
        Me.Label20.Text = "Élites:"
        '
        'Label21
        '
        Me.Label21.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label21.Location = New System.Drawing.Point(8, 147)
        Me.Label21.Name = "Label21"
        Me.Label21.Size = New System.Drawing.Size(82, 23)
        Me.Label21.TabIndex = 25
        Me.Label21.Text = "Archers:"
        '
        'Label22
        '
        Me.Label22.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label22.Location = New System.Drawing.Point(8, 123)
        Me.Label22.Name = "Label22"
        Me.Label22.Size = New System.Drawing.Size(82, 23)
        Me.Label22.TabIndex = 24
        Me.Label22.Text = "Guerriers:"
        '
        'Label23
        '
        Me.Label23.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label23.Location = New System.Drawing.Point(8, 99)
        Me.Label23.Name = "Label23"
        Me.Label23.Size = New System.Drawing.Size(82, 23)
        Me.Label23.TabIndex = 23
        Me.Label23.Text = "Sentinelles:"
        '
        'txtchevaux
        '
        Me.txtchevaux.Location = New System.Drawing.Point(104, 195)
        Me.txtchevaux.Name = "txtchevaux"
        Me.txtchevaux.Size = New System.Drawing.Size(80, 20)
        Me.txtchevaux.TabIndex = 7
        '
        'Label8
        '
        Me.Label8.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label8.Location = New System.Drawing.Point(8, 195)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(82, 16)
        Me.Label8.TabIndex = 14
        Me.Label8.Text = "Chevaux:"
        '
        'Label1
        '
        Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Location = New System.Drawing.Point(8, 23)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(56, 22)
        Me.Label1.TabIndex = 1
        Me.Label1.Text = "Race:"
        '
        'cboraceatt
        '
        Me.cboraceatt.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboraceatt.Location = New System.Drawing.Point(104, 19)
        Me.cboraceatt.Name = "cboraceatt"
        Me.cboraceatt.Size = New System.Drawing.Size(112, 21)
        Me.cboraceatt.TabIndex = 0
        '
        'Label63
        '
        Me.Label63.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label63.Location = New System.Drawing.Point(568, 242)
        Me.Label63.Name = "Label63"
        Me.Label63.Size = New System.Drawing.Size(40, 23)
        Me.Label63.TabIndex = 87
        Me.Label63.Text = "(jours)"
        '
        'panperte
        '
        Me.panperte.BackColor = System.Drawing.Color.LightGray
        Me.panperte.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.panperte.Controls.Add(Me.Label126)
        Me.panperte.Controls.Add(Me.Label125)
        Me.panperte.Controls.Add(Me.txtTGdef)
        Me.panperte.Controls.Add(Me.txtTGatt)
        Me.panperte.Controls.Add(Me.Label121)
        Me.panperte.Controls.Add(Me.Label53)
        Me.panperte.Controls.Add(Me.PictureBox16)
        Me.panperte.Controls.Add(Me.PictureBox15)
        Me.panperte.Controls.Add(Me.PictureBox14)
        Me.panperte.Controls.Add(Me.PictureBox13)
        Me.panperte.Controls.Add(Me.PictureBox12)
        Me.panperte.Controls.Add(Me.PictureBox11)
        Me.panperte.Controls.Add(Me.PictureBox10)
        Me.panperte.Controls.Add(Me.PictureBox9)
        Me.panperte.Controls.Add(Me.PictureBox8)
        Me.panperte.Controls.Add(Me.PictureBox7)
        Me.panperte.Controls.Add(Me.PictureBox6)
        Me.panperte.Controls.Add(Me.PictureBox5)
        Me.panperte.Controls.Add(Me.PictureBox4)
        Me.panperte.Controls.Add(Me.Label88)
        Me.panperte.Controls.Add(Me.optdefaite)
        Me.panperte.Controls.Add(Me.optvictoire)
        Me.panperte.Controls.Add(Me.cmdperte)
        Me.panperte.Controls.Add(Me.Label78)
        Me.panperte.Controls.Add(Me.Label79)
        Me.panperte.Controls.Add(Me.Label80)
        Me.panperte.Controls.Add(Me.txtelitedmax)
        Me.panperte.Controls.Add(Me.txtarcherdmax)
        Me.panperte.Controls.Add(Me.txtguerrierdmax)
        Me.panperte.Controls.Add(Me.txtsentdmax)
        Me.panperte.Controls.Add(Me.txtelitedmin)
        Me.panperte.Controls.Add(Me.txtarcherdmin)
        Me.panperte.Controls.Add(Me.txtguerrierdmin)
        Me.panperte.Controls.Add(Me.txtsentdmin)
        Me.panperte.Controls.Add(Me.Label81)
        Me.panperte.Controls.Add(Me.Label82)
        Me.panperte.Controls.Add(Me.Label83)
        Me.panperte.Controls.Add(Me.Label84)
        Me.panperte.Controls.Add(Me.Label77)
        Me.panperte.Controls.Add(Me.Label76)
        Me.panperte.Controls.Add(Me.Label75)
        Me.panperte.Controls.Add(Me.txtelitemax)
        Me.panperte.Controls.Add(Me.txtarchermax)
        Me.panperte.Controls.Add(Me.txtguerriermax)
        Me.panperte.Controls.Add(Me.txtsentmax)
        Me.panperte.Controls.Add(Me.txtchevauxmax)
        Me.panperte.Controls.Add(Me.txtelitemin)
        Me.panperte.Controls.Add(Me.txtarchermin)
        Me.panperte.Controls.Add(Me.txtguerriermin)
        Me.panperte.Controls.Add(Me.txtsentmin)
        Me.panperte.Controls.Add(Me.Label70)
        Me.panperte.Controls.Add(Me.Label71)
        Me.panperte.Controls.Add(Me.Label72)
        Me.panperte.Controls.Add(Me.Label73)
        Me.panperte.Controls.Add(Me.txtchevauxmin)
        Me.panperte.Controls.Add(Me.Label74)
        Me.panperte.Controls.Add(Me.Label69)
        Me.panperte.Controls.Add(Me.Label68)
        Me.panperte.Location = New System.Drawing.Point(688, 48)
        Me.panperte.Name = "panperte"
        Me.panperte.Size = New System.Drawing.Size(208, 610)
        Me.panperte.TabIndex = 8
        '
        'Label126
        '
        Me.Label126.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label126.Location = New System.Drawing.Point(136, 450)
        Me.Label126.Name = "Label126"
        Me.Label126.Size = New System.Drawing.Size(40, 23)
        Me.Label126.TabIndex = 114
        Me.Label126.Text = "(unités)"
        '
        'Label125
        '
        Me.Label125.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label125.Location = New System.Drawing.Point(136, 250)
        Me.Label125.Name = "Label125"
        Me.Label125.Size = New System.Drawing.Size(40, 23)
        Me.Label125.TabIndex = 113
        Me.Label125.Text = "(unités)"
        '
        'txtTGdef
        '
        Me.txtTGdef.BackColor = System.Drawing.Color.White
        Me.txtTGdef.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtTGdef.ForeColor = System.Drawing.Color.Black
        Me.txtTGdef.Location = New System.Drawing.Point(88, 448)
        Me.txtTGdef.Name = "txtTGdef"
        Me.txtTGdef.Size = New System.Drawing.Size(40, 20)
        Me.txtTGdef.TabIndex = 112
        '
        'txtTGatt
        '
        Me.txtTGatt.BackColor = System.Drawing.Color.White
        Me.txtTGatt.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtTGatt.ForeColor = System.Drawing.Color.Black
        Me.txtTGatt.Location = New System.Drawing.Point(88, 246)
        Me.txtTGatt.Name = "txtTGatt"
        Me.txtTGatt.Size = New System.Drawing.Size(40, 20)
        Me.txtTGatt.TabIndex = 111
        '
        'Label121
        '
        Me.Label121.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label121.Location = New System.Drawing.Point(8, 250)
        Me.Label121.Name = "Label121"
        Me.Label121.Size = New System.Drawing.Size(96, 16)
        Me.Label121.TabIndex = 110
        Me.Label121.Text = "Tour de guet:"
        '
        'Label53
        '
        Me.Label53.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label53.Location = New System.Drawing.Point(8, 450)
        Me.Label53.Name = "Label53"
        Me.Label53.Size = New System.Drawing.Size(88, 16)
        Me.Label53.TabIndex = 109
        Me.Label53.Text = "Tour de guet"
        '
        'PictureBox16
        '
        Me.PictureBox16.BackColor = System.Drawing.Color.Transparent
        Me.PictureBox16.Image = CType(resources.GetObject("PictureBox16.Image"), System.Drawing.Image)
        Me.PictureBox16.Location = New System.Drawing.Point(168, 416)
        Me.PictureBox16.Name = "PictureBox16"
        Me.PictureBox16.Size = New System.Drawing.Size(24, 16)
        Me.PictureBox16.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox16.TabIndex = 108
        Me.PictureBox16.TabStop = False
        '
        'PictureBox15
        '
        Me.PictureBox15.BackColor = System.Drawing.Color.Transparent
        Me.PictureBox15.Image = CType(resources.GetObject("PictureBox15.Image"), System.Drawing.Image)
        Me.PictureBox15.Location = New System.Drawing.Point(168, 144)
        Me.PictureBox15.Name = "PictureBox15"
        Me.PictureBox15.Size = New System.Drawing.Size(24, 16)
        Me.PictureBox15.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox15.TabIndex = 107
        Me.PictureBox15.TabStop = False
        '
        'PictureBox14
        '
        Me.PictureBox14.BackColor = System.Drawing.Color.Transparent
        Me.PictureBox14.Image = CType(resources.GetObject("PictureBox14.Image"), System.Drawing.Image)
        Me.PictureBox14.Location = New System.Drawing.Point(168, 168)
        Me.PictureBox14.Name = "PictureBox14"
        Me.PictureBox14.Size = New System.Drawing.Size(24, 16)
        Me.PictureBox14.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox14.TabIndex = 106
        Me.PictureBox14.TabStop = False
        '
        'PictureBox13
        '
        Me.PictureBox13.BackColor = System.Drawing.Color.Transparent
        Me.PictureBox13.Image = CType(resources.GetObject("PictureBox13.Image"), System.Drawing.Image)
        Me.PictureBox13.Location = New System.Drawing.Point(168, 192)
        Me.PictureBox13.Name = "PictureBox13"
        Me.PictureBox13.Size = New System.Drawing.Size(24, 16)
        Me.PictureBox13.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox13.TabIndex = 105
        Me.PictureBox13.TabStop = False
        '
        'PictureBox12
        '
        Me.PictureBox12.BackColor = System.Drawing.Color.Transparent
        Me.PictureBox12.Image = CType(resources.GetObject("PictureBox12.Image"), System.Drawing.Image)
        Me.PictureBox12.Location = New System.Drawing.Point(168, 216)
        Me.PictureBox12.Name = "PictureBox12"
        Me.PictureBox12.Size = New System.Drawing.Size(24, 16)
        Me.PictureBox12.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox12.TabIndex = 104
        Me.PictureBox12.TabStop = False
        '
        'PictureBox11
        '
        Me.PictureBox11.BackColor = System.Drawing.Color.Transparent
        Me.PictureBox11.Image = CType(resources.GetObject("PictureBox11.Image"), System.Drawing.Image)
        Me.PictureBox11.Location = New System.Drawing.Point(168, 344)
        Me.PictureBox11.Name = "PictureBox11"
        Me.PictureBox11.Size = New System.Drawing.Size(24, 16)
        Me.PictureBox11.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox11.TabIndex = 103
        Me.PictureBox11.TabStop = False
        '
        'PictureBox10
        '
        Me.PictureBox10.BackColor = System.Drawing.Color.Transparent
        Me.PictureBox10.Image = CType(resources.GetObject("PictureBox10.Image"), System.Drawing.Image)
        Me.PictureBox10.Location = New System.Drawing.Point(168, 368)
        Me.PictureBox10.Name = "PictureBox10"
        Me.PictureBox10.Size = New System.Drawing.Size(24, 16)
        Me.PictureBox10.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox10.TabIndex = 102
        Me.PictureBox10.TabStop = False
        '
        'PictureBox9
        '
        Me.PictureBox9.BackColor = System.Drawing.Color.Transparent
        Me.PictureBox9.Image = CType(resources.GetObject("PictureBox9.Image"), System.Drawing.Image)
        Me.PictureBox9.Location = New System.Drawing.Point(168, 392)
        Me.PictureBox9.Name = "PictureBox9"
        Me.PictureBox9.Size = New System.Drawing.Size(24, 16)
        Me.PictureBox9.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox9.TabIndex = 101
        Me.PictureBox9.TabStop = False
        '
        'PictureBox8
        '
        Me.PictureBox8.BackColor = System.Drawing.Color.Transparent
        Me.PictureBox8.Image = CType(resources.GetObject("PictureBox8.Image"), System.Drawing.Image)
        Me.PictureBox8.Location = New System.Drawing.Point(168, 120)
        Me.PictureBox8.Name = "PictureBox8"
        Me.PictureBox8.Size = New System.Drawing.Size(24, 16)
        Me.PictureBox8.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox8.TabIndex = 100
        Me.PictureBox8.TabStop = False
        '
        'PictureBox7
        '
        Me.PictureBox7.BackColor = System.Drawing.Color.Transparent
        Me.PictureBox7.Image = CType(resources.GetObject("PictureBox7.Image"), System.Drawing.Image)
        Me.PictureBox7.Location = New System.Drawing.Point(144, 288)
        Me.PictureBox7.Name = "PictureBox7"
        Me.PictureBox7.Size = New System.Drawing.Size(24, 32)
        Me.PictureBox7.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox7.TabIndex = 99
        Me.PictureBox7.TabStop = False
        '
        'PictureBox6
        '
        Me.PictureBox6.BackColor = System.Drawing.Color.Transparent
        Me.PictureBox6.Image = CType(resources.GetObject("PictureBox6.Image"), System.Drawing.Image)
        Me.PictureBox6.Location = New System.Drawing.Point(144, 64)
        Me.PictureBox6.Name = "PictureBox6"
        Me.PictureBox6.Size = New System.Drawing.Size(24, 32)
        Me.PictureBox6.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox6.TabIndex = 98
        Me.PictureBox6.TabStop = False
        '
        'PictureBox5
        '
        Me.PictureBox5.BackColor = System.Drawing.Color.Transparent
        Me.PictureBox5.Image = CType(resources.GetObject("PictureBox5.Image"), System.Drawing.Image)
        Me.PictureBox5.Location = New System.Drawing.Point(26, 288)
        Me.PictureBox5.Name = "PictureBox5"
        Me.PictureBox5.Size = New System.Drawing.Size(24, 32)
        Me.PictureBox5.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox5.TabIndex = 97
        Me.PictureBox5.TabStop = False
        '
        'PictureBox4
        '
        Me.PictureBox4.BackColor = System.Drawing.Color.Transparent
        Me.PictureBox4.Image = CType(resources.GetObject("PictureBox4.Image"), System.Drawing.Image)
        Me.PictureBox4.Location = New System.Drawing.Point(26, 64)
        Me.PictureBox4.Name = "PictureBox4"
        Me.PictureBox4.Size = New System.Drawing.Size(24, 32)
        Me.PictureBox4.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox4.TabIndex = 96
        Me.PictureBox4.TabStop = False
        '
        'Label88
        '
        Me.Label88.AutoSize = True
        Me.Label88.Font = New System.Drawing.Font("Palatino Linotype", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label88.Location = New System.Drawing.Point(32, 488)
        Me.Label88.Name = "Label88"
        Me.Label88.Size = New System.Drawing.Size(150, 22)
        Me.Label88.TabIndex = 95
        Me.Label88.Text = "Résultats possibles"
        '
        'optdefaite
        '
        Me.optdefaite.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.optdefaite.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optdefaite.Location = New System.Drawing.Point(32, 544)
        Me.optdefaite.Name = "optdefaite"
        Me.optdefaite.Size = New System.Drawing.Size(136, 16)
        Me.optdefaite.TabIndex = 94
        Me.optdefaite.Text = "Victoire défenseur"
        '
        'optvictoire
        '
        Me.optvictoire.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.optvictoire.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optvictoire.Location = New System.Drawing.Point(32, 512)
        Me.optvictoire.Name = "optvictoire"
        Me.optvictoire.Size = New System.Drawing.Size(136, 24)
        Me.optvictoire.TabIndex = 93
        Me.optvictoire.Text = "Victoire attaquant"
        '
        'cmdperte
        '
        Me.cmdperte.BackColor = System.Drawing.Color.WhiteSmoke
        Me.cmdperte.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdperte.Location = New System.Drawing.Point(40, 576)
        Me.cmdperte.Name = "cmdperte"
        Me.cmdperte.Size = New System.Drawing.Size(120, 24)
        Me.cmdperte.TabIndex = 92
        Me.cmdperte.Text = "calculer les pertes "
        Me.cmdperte.UseVisualStyleBackColor = False
        '
        'Label78
        '
        Me.Label78.AutoSize = True
        Me.Label78.Font = New System.Drawing.Font("Palatino Linotype", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label78.Location = New System.Drawing.Point(136, 320)
        Me.Label78.Name = "Label78"
        Me.Label78.Size = New System.Drawing.Size(34, 18)
        Me.Label78.TabIndex = 88
        Me.Label78.Text = "Max"
        '
        'Label79
        '
        Me.Label79.AutoSize = True
        Me.Label79.Font = New System.Drawing.Font("Palatino Linotype", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label79.Location = New System.Drawing.Point(88, 320)
        Me.Label79.Name = "Label79"
        Me.Label79.Size = New System.Drawing.Size(33, 18)
        Me.Label79.TabIndex = 87
        Me.Label79.Text = "Min"
        '
        'Label80
        '
        Me.Label80.AutoSize = True
        Me.Label80.Font = New System.Drawing.Font("Palatino Linotype", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label80.Location = New System.Drawing.Point(56, 296)
        Me.Label80.Name = "Label80"
        Me.Label80.Size = New System.Drawing.Size(87, 22)
        Me.Label80.TabIndex = 86
        Me.Label80.Text = "Défenseur"
        '
        'txtelitedmax
        '
        Me.txtelitedmax.BackColor = System.Drawing.Color.LightGray
        Me.txtelitedmax.Enabled = False
        Me.txtelitedmax.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtelitedmax.Location = New System.Drawing.Point(128, 416)
        Me.txtelitedmax.Name = "txtelitedmax"
        Me.txtelitedmax.Size = New System.Drawing.Size(40, 20)
        Me.txtelitedmax.TabIndex = 85
        '
        'txtarcherdmax
        '
        Me.txtarcherdmax.BackColor = System.Drawing.Color.LightGray
        Me.txtarcherdmax.Enabled = False
        Me.txtarcherdmax.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtarcherdmax.Location = New System.Drawing.Point(128, 392)
        Me.txtarcherdmax.Name = "txtarcherdmax"
        Me.txtarcherdmax.Size = New System.Drawing.Size(40, 20)
        Me.txtarcherdmax.TabIndex = 84
        '
        'txtguerrierdmax
        '
        Me.txtguerrierdmax.BackColor = System.Drawing.Color.LightGray
        Me.txtguerrierdmax.Enabled = False
        Me.txtguerrierdmax.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtguerrierdmax.Location = New System.Drawing.Point(128, 368)
        Me.txtguerrierdmax.Name = "txtguerrierdmax"
        Me.txtguerrierdmax.Size = New System.Drawing.Size(40, 20)
        Me.txtguerrierdmax.TabIndex = 83
        '
        'txtsentdmax
        '
        Me.txtsentdmax.BackColor = System.Drawing.Color.LightGray
        Me.txtsentdmax.Enabled = False
        Me.txtsentdmax.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtsentdmax.Location = New System.Drawing.Point(128, 344)
        Me.txtsentdmax.Name = "txtsentdmax"
        Me.txtsentdmax.Size = New System.Drawing.Size(40, 20)
        Me.txtsentdmax.TabIndex = 82
        '
        'txtelitedmin
        '
        Me.txtelitedmin.BackColor = System.Drawing.Color.LightGray
        Me.txtelitedmin.Enabled = False
        Me.txtelitedmin.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtelitedmin.Location = New System.Drawing.Point(80, 416)
        Me.txtelitedmin.Name = "txtelitedmin"
        Me.txtelitedmin.Size = New System.Drawing.Size(40, 20)
        Me.txtelitedmin.TabIndex = 80
        '
        'txtarcherdmin
        '
        Me.txtarcherdmin.BackColor = System.Drawing.Color.LightGray
        Me.txtarcherdmin.Enabled = False
        Me.txtarcherdmin.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtarcherdmin.Location = New System.Drawing.Point(80, 392)
        Me.txtarcherdmin.Name = "txtarcherdmin"
        Me.txtarcherdmin.Size = New System.Drawing.Size(40, 20)
        Me.txtarcherdmin.TabIndex = 79
        '
        'txtguerrierdmin
        '
        Me.txtguerrierdmin.BackColor = System.Drawing.Color.LightGray
        Me.txtguerrierdmin.Enabled = False
        Me.txtguerrierdmin.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtguerrierdmin.Location = New System.Drawing.Point(80, 368)
        Me.txtguerrierdmin.Name = "txtguerrierdmin"
        Me.txtguerrierdmin.Size = New System.Drawing.Size(40, 20)
        Me.txtguerrierdmin.TabIndex = 78
        '
        'txtsentdmin
        '
        Me.txtsentdmin.BackColor = System.Drawing.Color.LightGray
        Me.txtsentdmin.Enabled = False
        Me.txtsentdmin.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtsentdmin.Location = New System.Drawing.Point(80, 344)
        Me.txtsentdmin.Name = "txtsentdmin"
        Me.txtsentdmin.Size = New System.Drawing.Size(40, 20)
        Me.txtsentdmin.TabIndex = 77
        '
        'Label81
        '
        Me.Label81.AutoSize = True
        Me.Label81.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label81.Location = New System.Drawing.Point(8, 416)
        Me.Label81.Name = "Label81"
        Me.Label81.Size = New System.Drawing.Size(42, 13)
        Me.Label81.TabIndex = 76
        Me.Label81.Text = "Élites:"
        '
        'Label82
        '
        Me.Label82.AutoSize = True
        Me.Label82.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label82.Location = New System.Drawing.Point(8, 392)
        Me.Label82.Name = "Label82"
        Me.Label82.Size = New System.Drawing.Size(54, 13)
        Me.Label82.TabIndex = 75
        Me.Label82.Text = "Archers:"
        '
        'Label83
        '
        Me.Label83.AutoSize = True
        Me.Label83.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label83.Location = New System.Drawing.Point(8, 368)
        Me.Label83.Name = "Label83"
        Me.Label83.Size = New System.Drawing.Size(62, 13)
        Me.Label83.TabIndex = 74
        Me.Label83.Text = "Guerriers:"
        '
        'Label84
        '
        Me.Label84.AutoSize = True
        Me.Label84.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label84.Location = New System.Drawing.Point(8, 344)
        Me.Label84.Name = "Label84"
        Me.Label84.Size = New System.Drawing.Size(73, 13)
        Me.Label84.TabIndex = 73
        Me.Label84.Text = "Sentinelles:"
        '
        'Label77
        '
        Me.Label77.AutoSize = True
        Me.Label77.Font = New System.Drawing.Font("Palatino Linotype", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label77.Location = New System.Drawing.Point(136, 96)
        Me.Label77.Name = "Label77"
        Me.Label77.Size = New System.Drawing.Size(34, 18)
        Me.Label77.TabIndex = 70
        Me.Label77.Text = "Max"
        '
        'Label76
        '
        Me.Label76.AutoSize = True
        Me.Label76.Font = New System.Drawing.Font("Palatino Linotype", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label76.Location = New System.Drawing.Point(88, 96)
        Me.Label76.Name = "Label76"
        Me.Label76.Size = New System.Drawing.Size(33, 18)
        Me.Label76.TabIndex = 69
        Me.Label76.Text = "Min"
        '
        'Label75
        '
        Me.Label75.AutoSize = True
        Me.Label75.Font = New System.Drawing.Font("Palatino Linotype", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label75.Location = New System.Drawing.Point(56, 72)
        Me.Label75.Name = "Label75"
        Me.Label75.Size = New System.Drawing.Size(85, 22)
        Me.Label75.TabIndex = 68
        Me.Label75.Text = "Attaquant"
        '
        'txtelitemax
        '
        Me.txtelitemax.BackColor = System.Drawing.Color.LightGray
        Me.txtelitemax.Enabled = False
        Me.txtelitemax.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtelitemax.Location = New System.Drawing.Point(128, 192)
        Me.txtelitemax.Name = "txtelitemax"
        Me.txtelitemax.Size = New System.Drawing.Size(40, 20)
        Me.txtelitemax.TabIndex = 67
        '
        'txtarchermax
        '
        Me.txtarchermax.BackColor = System.Drawing.Color.LightGray
        Me.txtarchermax.Enabled = False
        Me.txtarchermax.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtarchermax.Location = New System.Drawing.Point(128, 168)
        Me.txtarchermax.Name = "txtarchermax"
        Me.txtarchermax.Size = New System.Drawing.Size(40, 20)
        Me.txtarchermax.TabIndex = 66
        '
        'txtguerriermax
        '
        Me.txtguerriermax.BackColor = System.Drawing.Color.LightGray
        Me.txtguerriermax.Enabled = False
        Me.txtguerriermax.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtguerriermax.Location = New System.Drawing.Point(128, 144)
        Me.txtguerriermax.Name = "txtguerriermax"
        Me.txtguerriermax.Size = New System.Drawing.Size(40, 20)
        Me.txtguerriermax.TabIndex = 65
        '
        'txtsentmax
        '
        Me.txtsentmax.BackColor = System.Drawing.Color.LightGray
        Me.txtsentmax.Enabled = False
        Me.txtsentmax.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtsentmax.Location = New System.Drawing.Point(128, 120)
        Me.txtsentmax.Name = "txtsentmax"
        Me.txtsentmax.Size = New System.Drawing.Size(40, 20)
        Me.txtsentmax.TabIndex = 64
        '
        'txtchevauxmax
        '
        Me.txtchevauxmax.BackColor = System.Drawing.Color.LightGray
        Me.txtchevauxmax.Enabled = False
        Me.txtchevauxmax.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtchevauxmax.Location = New System.Drawing.Point(128, 216)
        Me.txtchevauxmax.Name = "txtchevauxmax"
        Me.txtchevauxmax.Size = New System.Drawing.Size(40, 20)
        Me.txtchevauxmax.TabIndex = 63
        '
        'txtelitemin
        '
        Me.txtelitemin.BackColor = System.Drawing.Color.LightGray
        Me.txtelitemin.Enabled = False
        Me.txtelitemin.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtelitemin.Location = New System.Drawing.Point(80, 192)
        Me.txtelitemin.Name = "txtelitemin"
        Me.txtelitemin.Size = New System.Drawing.Size(40, 20)
        Me.txtelitemin.TabIndex = 62
        '
        'txtarchermin
        '
        Me.txtarchermin.BackColor = System.Drawing.Color.LightGray
        Me.txtarchermin.Enabled = False
        Me.txtarchermin.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtarchermin.Location = New System.Drawing.Point(80, 168)
        Me.txtarchermin.Name = "txtarchermin"
        Me.txtarchermin.Size = New System.Drawing.Size(40, 20)
        Me.txtarchermin.TabIndex = 61
        '
        'txtguerriermin
        '
        Me.txtguerriermin.BackColor = System.Drawing.Color.LightGray
        Me.txtguerriermin.Enabled = False
        Me.txtguerriermin.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtguerriermin.Location = New System.Drawing.Point(80, 144)
        Me.txtguerriermin.Name = "txtguerriermin"
        Me.txtguerriermin.Size = New System.Drawing.Size(40, 20)
        Me.txtguerriermin.TabIndex = 60
        '
        'txtsentmin
        '
        Me.txtsentmin.BackColor = System.Drawing.Color.LightGray
        Me.txtsentmin.Enabled = False
        Me.txtsentmin.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtsentmin.Location = New System.Drawing.Point(80, 120)
        Me.txtsentmin.Name = "txtsentmin"
        Me.txtsentmin.Size = New System.Drawing.Size(40, 20)
        Me.txtsentmin.TabIndex = 59
        '
        'Label70
        '
        Me.Label70.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label70.Location = New System.Drawing.Point(8, 192)
        Me.Label70.Name = "Label70"
        Me.Label70.Size = New System.Drawing.Size(48, 16)
        Me.Label70.TabIndex = 58
        Me.Label70.Text = "Élites:"
        '
        'Label71
        '
        Me.Label71.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label71.Location = New System.Drawing.Point(8, 168)
        Me.Label71.Name = "Label71"
        Me.Label71.Size = New System.Drawing.Size(56, 23)
        Me.Label71.TabIndex = 57
        Me.Label71.Text = "Archers:"
        '
        'Label72
        '
        Me.Label72.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label72.Location = New System.Drawing.Point(8, 144)
        Me.Label72.Name = "Label72"
        Me.Label72.Size = New System.Drawing.Size(56, 23)
        Me.Label72.TabIndex = 56
        Me.Label72.Text = "Guerriers:"
        '
        'Label73
        '
        Me.Label73.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label73.Location = New System.Drawing.Point(8, 120)
        Me.Label73.Name = "Label73"
        Me.Label73.Size = New System.Drawing.Size(72, 23)
        Me.Label73.TabIndex = 55
        Me.Label73.Text = "Sentinelles:"
        '
        'txtchevauxmin
        '
        Me.txtchevauxmin.BackColor = System.Drawing.Color.LightGray
        Me.txtchevauxmin.Enabled = False
        Me.txtchevauxmin.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtchevauxmin.Location = New System.Drawing.Point(80, 216)
        Me.txtchevauxmin.Name = "txtchevauxmin"
        Me.txtchevauxmin.Size = New System.Drawing.Size(40, 20)
        Me.txtchevauxmin.TabIndex = 54
        '
        'Label74
        '
        Me.Label74.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label74.Location = New System.Drawing.Point(8, 216)
        Me.Label74.Name = "Label74"
        Me.Label74.Size = New System.Drawing.Size(56, 16)
        Me.Label74.TabIndex = 53
        Me.Label74.Text = "Chevaux:"
        '
        'Label69
        '
        Me.Label69.AutoSize = True
        Me.Label69.BackColor = System.Drawing.Color.LightGray
        Me.Label69.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Underline), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label69.Location = New System.Drawing.Point(56, 32)
        Me.Label69.Name = "Label69"
        Me.Label69.Size = New System.Drawing.Size(76, 18)
        Me.Label69.TabIndex = 52
        Me.Label69.Text = "Militaires"
        '
        'Label68
        '
        Me.Label68.AutoSize = True
        Me.Label68.BackColor = System.Drawing.Color.LightGray
        Me.Label68.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Underline), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label68.Location = New System.Drawing.Point(24, 8)
        Me.Label68.Name = "Label68"
        Me.Label68.Size = New System.Drawing.Size(148, 18)
        Me.Label68.TabIndex = 51
        Me.Label68.Text = "Calculs des pertes"
        '
        'panconstr
        '
        Me.panconstr.BackColor = System.Drawing.Color.LightGray
        Me.panconstr.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.panconstr.Controls.Add(Me.Label91)
        Me.panconstr.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.panconstr.Location = New System.Drawing.Point(688, 48)
        Me.panconstr.Name = "panconstr"
        Me.panconstr.Size = New System.Drawing.Size(208, 608)
        Me.panconstr.TabIndex = 10
        '
        'Label91
        '
        Me.Label91.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label91.Location = New System.Drawing.Point(8, 16)
        Me.Label91.Name = "Label91"
        Me.Label91.Size = New System.Drawing.Size(192, 72)
        Me.Label91.TabIndex = 0
        Me.Label91.Text = "Cette option est présentement en construction"
        '
        'pancalcul
        '
        Me.pancalcul.BackColor = System.Drawing.Color.LightGray
        Me.pancalcul.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.pancalcul.Controls.Add(Me.txtgenptsdef)
        Me.pancalcul.Controls.Add(Me.txtgenptsvic)
        Me.pancalcul.Controls.Add(Me.Label113)
        Me.pancalcul.Controls.Add(Me.Label111)
        Me.pancalcul.Controls.Add(Me.txtdesmax)
        Me.pancalcul.Controls.Add(Me.lbldesmax)
        Me.pancalcul.Controls.Add(Me.txtdesmin)
        Me.pancalcul.Controls.Add(Me.lbldesmin)
        Me.pancalcul.Controls.Add(Me.an1)
        Me.pancalcul.Controls.Add(Me.imgcercledef)
        Me.pancalcul.Controls.Add(Me.Label67)
        Me.pancalcul.Controls.Add(Me.Label64)
        Me.pancalcul.Controls.Add(Me.txtjour)
        Me.pancalcul.Controls.Add(Me.txtacremax)
        Me.pancalcul.Controls.Add(Me.Label60)
        Me.pancalcul.Controls.Add(Me.txtacremin)
    End Sub

End Class
