Partial Public Class frmcalculator
    Inherits System.Windows.Forms.Form

#Region "Code généré par le Concepteur Windows Form "

    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponentPanneaux()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmcalculator))

        Me.pancalcul.Controls.Add(Me.Label59)
        Me.pancalcul.Controls.Add(Me.Label58)
        Me.pancalcul.Controls.Add(Me.Label57)
        Me.pancalcul.Controls.Add(Me.Label56)
        Me.pancalcul.Controls.Add(Me.Label55)
        Me.pancalcul.Controls.Add(Me.Label54)
        Me.pancalcul.Controls.Add(Me.lblatt)
        Me.pancalcul.Controls.Add(Me.txtchance)
        Me.pancalcul.Controls.Add(Me.imgtypedef)
        Me.pancalcul.Controls.Add(Me.imgtypeatt)
        Me.pancalcul.Controls.Add(Me.imgcercleatt)
        Me.pancalcul.Controls.Add(Me.imgracedef)
        Me.pancalcul.Controls.Add(Me.imgraceatt)
        Me.pancalcul.Controls.Add(Me.txttotaldef)
        Me.pancalcul.Controls.Add(Me.txttotalatt)
        Me.pancalcul.Controls.Add(Me.PictureBox1)
        Me.pancalcul.Location = New System.Drawing.Point(688, 48)
        Me.pancalcul.Name = "pancalcul"
        Me.pancalcul.Size = New System.Drawing.Size(208, 608)
        Me.pancalcul.TabIndex = 2
        'txtgenptsdef
        Me.txtgenptsdef.BackColor = System.Drawing.Color.FromArgb(CType(224, Byte), CType(224, Byte), CType(224, Byte))
        Me.txtgenptsdef.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtgenptsdef.Location = New System.Drawing.Point(144, 568)
        Me.txtgenptsdef.Name = "txtgenptsdef"
        Me.txtgenptsdef.ReadOnly = True
        Me.txtgenptsdef.Size = New System.Drawing.Size(48, 21)
        Me.txtgenptsdef.TabIndex = 61
        'txtgenptsvic
        Me.txtgenptsvic.BackColor = System.Drawing.Color.FromArgb(CType(224, Byte), CType(224, Byte), CType(224, Byte))
        Me.txtgenptsvic.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtgenptsvic.Location = New System.Drawing.Point(144, 544)
        Me.txtgenptsvic.Name = "txtgenptsvic"
        Me.txtgenptsvic.ReadOnly = True
        Me.txtgenptsvic.Size = New System.Drawing.Size(48, 21)
        Me.txtgenptsvic.TabIndex = 60
        'Label113
        Me.Label113.AutoSize = True
        Me.Label113.Font = New System.Drawing.Font("Palatino Linotype", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label113.Location = New System.Drawing.Point(8, 568)
        Me.Label113.Name = "Label113"
        Me.Label113.Size = New System.Drawing.Size(131, 16)
        Me.Label113.TabIndex = 59
        Me.Label113.Text = "Point de général défaite:"
        'Label111
        Me.Label111.AutoSize = True
        Me.Label111.Font = New System.Drawing.Font("Palatino Linotype", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label111.Location = New System.Drawing.Point(8, 544)
        Me.Label111.Name = "Label111"
        Me.Label111.Size = New System.Drawing.Size(132, 16)
        Me.Label111.TabIndex = 58
        Me.Label111.Text = "Point de général victoire:"
        'txtdesmax
        Me.txtdesmax.BackColor = System.Drawing.Color.FromArgb(CType(224, Byte), CType(224, Byte), CType(224, Byte))
        Me.txtdesmax.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtdesmax.Location = New System.Drawing.Point(144, 512)
        Me.txtdesmax.Name = "txtdesmax"
        Me.txtdesmax.ReadOnly = True
        Me.txtdesmax.Size = New System.Drawing.Size(48, 21)
        Me.txtdesmax.TabIndex = 57
        Me.txtdesmax.Visible = False
        'lbldesmax
        Me.lbldesmax.AutoSize = True
        Me.lbldesmax.Font = New System.Drawing.Font("Palatino Linotype", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbldesmax.Location = New System.Drawing.Point(8, 512)
        Me.lbldesmax.Name = "lbldesmax"
        Me.lbldesmax.Size = New System.Drawing.Size(119, 16)
        Me.lbldesmax.TabIndex = 56
        Me.lbldesmax.Text = "Destruction maximale:"
        Me.lbldesmax.Visible = False
        'txtdesmin
        Me.txtdesmin.BackColor = System.Drawing.Color.FromArgb(CType(224, Byte), CType(224, Byte), CType(224, Byte))
        Me.txtdesmin.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtdesmin.Location = New System.Drawing.Point(144, 488)
        Me.txtdesmin.Name = "txtdesmin"
        Me.txtdesmin.ReadOnly = True
        Me.txtdesmin.Size = New System.Drawing.Size(48, 21)
        Me.txtdesmin.TabIndex = 55
        Me.txtdesmin.Visible = False
        'lbldesmin
        Me.lbldesmin.AutoSize = True
        Me.lbldesmin.Font = New System.Drawing.Font("Palatino Linotype", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbldesmin.Location = New System.Drawing.Point(8, 488)
        Me.lbldesmin.Name = "lbldesmin"
        Me.lbldesmin.Size = New System.Drawing.Size(117, 16)
        Me.lbldesmin.TabIndex = 54
        Me.lbldesmin.Text = "Destruction minimale:"
        Me.lbldesmin.Visible = False
        'an1
        Me.an1.BackColor = System.Drawing.Color.LightGray
        Me.an1.Font = New System.Drawing.Font("Courier New", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.an1.Location = New System.Drawing.Point(26, 312)
        Me.an1.Name = "an1"
        Me.an1.Size = New System.Drawing.Size(152, 24)
        Me.an1.TabIndex = 53
        Me.an1.Text = "Mettre la défense manuellement"
        Me.an1.UseVisualStyleBackColor = False
        'imgcercledef
        Me.imgcercledef.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.imgcercledef.Location = New System.Drawing.Point(128, 104)
        Me.imgcercledef.Name = "imgcercledef"
        Me.imgcercledef.Size = New System.Drawing.Size(56, 56)
        Me.imgcercledef.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.imgcercledef.TabIndex = 51
        Me.imgcercledef.TabStop = False
        'Label67
        Me.Label67.AutoSize = True
        Me.Label67.BackColor = System.Drawing.Color.LightGray
        Me.Label67.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Underline), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label67.Location = New System.Drawing.Point(40, 0)
        Me.Label67.Name = "Label67"
        Me.Label67.Size = New System.Drawing.Size(137, 18)
        Me.Label67.TabIndex = 50
        Me.Label67.Text = "Calculs militaires"
        'Label64
        Me.Label64.AutoSize = True
        Me.Label64.Font = New System.Drawing.Font("Palatino Linotype", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label64.Location = New System.Drawing.Point(32, 400)
        Me.Label64.Name = "Label64"
        Me.Label64.Size = New System.Drawing.Size(92, 16)
        Me.Label64.TabIndex = 49
        Me.Label64.Text = "Temps de retour:"
        'txtjour
        Me.txtjour.BackColor = System.Drawing.Color.FromArgb(CType(224, Byte), CType(224, Byte), CType(224, Byte))
        Me.txtjour.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtjour.Location = New System.Drawing.Point(144, 400)
        Me.txtjour.Name = "txtjour"
        Me.txtjour.ReadOnly = True
        Me.txtjour.Size = New System.Drawing.Size(48, 21)
        Me.txtjour.TabIndex = 48
        'txtacremax
        Me.txtacremax.BackColor = System.Drawing.Color.FromArgb(CType(224, Byte), CType(224, Byte), CType(224, Byte))
        Me.txtacremax.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtacremax.Location = New System.Drawing.Point(144, 456)
        Me.txtacremax.Name = "txtacremax"
        Me.txtacremax.ReadOnly = True
        Me.txtacremax.Size = New System.Drawing.Size(48, 21)
        Me.txtacremax.TabIndex = 47
        'Label60
        Me.Label60.AutoSize = True
        Me.Label60.Font = New System.Drawing.Font("Palatino Linotype", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label60.Location = New System.Drawing.Point(32, 456)
        Me.Label60.Name = "Label60"
        Me.Label60.Size = New System.Drawing.Size(92, 16)
        Me.Label60.TabIndex = 46
        Me.Label60.Text = "Le gain maximal:"
        'txtacremin
        Me.txtacremin.BackColor = System.Drawing.Color.FromArgb(CType(224, Byte), CType(224, Byte), CType(224, Byte))
        Me.txtacremin.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtacremin.Location = New System.Drawing.Point(144, 432)
        Me.txtacremin.Name = "txtacremin"
        Me.txtacremin.ReadOnly = True
        Me.txtacremin.Size = New System.Drawing.Size(48, 21)
        Me.txtacremin.TabIndex = 45
        'Label59
        Me.Label59.AutoSize = True
        Me.Label59.Font = New System.Drawing.Font("Palatino Linotype", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label59.Location = New System.Drawing.Point(32, 432)
        Me.Label59.Name = "Label59"
        Me.Label59.Size = New System.Drawing.Size(90, 16)
        Me.Label59.TabIndex = 44
        Me.Label59.Text = "Le gain minimal:"
        'Label58
        Me.Label58.AutoSize = True
        Me.Label58.Font = New System.Drawing.Font("Palatino Linotype", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label58.Location = New System.Drawing.Point(72, 344)
        Me.Label58.Name = "Label58"
        Me.Label58.Size = New System.Drawing.Size(91, 22)
        Me.Label58.TabIndex = 43
        Me.Label58.Text = "Estimation"
        'Label57
        Me.Label57.AutoSize = True
        Me.Label57.Font = New System.Drawing.Font("Palatino Linotype", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label57.Location = New System.Drawing.Point(8, 352)
        Me.Label57.Name = "Label57"
        Me.Label57.Size = New System.Drawing.Size(0, 16)
        Me.Label57.TabIndex = 42
        'Label56
        Me.Label56.AutoSize = True
        Me.Label56.Font = New System.Drawing.Font("Palatino Linotype", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label56.Location = New System.Drawing.Point(24, 288)
        Me.Label56.Name = "Label56"
        Me.Label56.Size = New System.Drawing.Size(63, 16)
        Me.Label56.TabIndex = 41
        Me.Label56.Text = "Défenseur:"
        'Label55
        Me.Label55.AutoSize = True
        Me.Label55.Font = New System.Drawing.Font("Palatino Linotype", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label55.Location = New System.Drawing.Point(16, 376)
        Me.Label55.Name = "Label55"
        Me.Label55.Size = New System.Drawing.Size(105, 16)
        Me.Label55.TabIndex = 40
        Me.Label55.Text = "Chance de réussite:"
        'Label54
        Me.Label54.AutoSize = True
        Me.Label54.Font = New System.Drawing.Font("Palatino Linotype", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label54.Location = New System.Drawing.Point(24, 264)
        Me.Label54.Name = "Label54"
        Me.Label54.Size = New System.Drawing.Size(61, 16)
        Me.Label54.TabIndex = 39
        Me.Label54.Text = "Attaquant:"
        'lblatt
        Me.lblatt.AutoSize = True
        Me.lblatt.Font = New System.Drawing.Font("Palatino Linotype", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblatt.Location = New System.Drawing.Point(64, 240)
        Me.lblatt.Name = "lblatt"
        Me.lblatt.Size = New System.Drawing.Size(87, 22)
        Me.lblatt.TabIndex = 38
        Me.lblatt.Text = "Le combat"
        'txtchance
        Me.txtchance.BackColor = System.Drawing.Color.FromArgb(CType(224, Byte), CType(224, Byte), CType(224, Byte))
        Me.txtchance.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtchance.Location = New System.Drawing.Point(144, 376)
        Me.txtchance.Name = "txtchance"
        Me.txtchance.ReadOnly = True
        Me.txtchance.Size = New System.Drawing.Size(48, 21)
        Me.txtchance.TabIndex = 37
        'imgtypedef
        Me.imgtypedef.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.imgtypedef.Location = New System.Drawing.Point(128, 32)
        Me.imgtypedef.Name = "imgtypedef"
        Me.imgtypedef.Size = New System.Drawing.Size(56, 56)
        Me.imgtypedef.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.imgtypedef.TabIndex = 36
        Me.imgtypedef.TabStop = False
        'imgtypeatt
        Me.imgtypeatt.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.imgtypeatt.Location = New System.Drawing.Point(24, 32)
        Me.imgtypeatt.Name = "imgtypeatt"
        Me.imgtypeatt.Size = New System.Drawing.Size(56, 56)
        Me.imgtypeatt.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.imgtypeatt.TabIndex = 35
        Me.imgtypeatt.TabStop = False
        'imgcercleatt
        Me.imgcercleatt.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.imgcercleatt.Location = New System.Drawing.Point(24, 104)
        Me.imgcercleatt.Name = "imgcercleatt"
        Me.imgcercleatt.Size = New System.Drawing.Size(56, 56)
        Me.imgcercleatt.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.imgcercleatt.TabIndex = 33
        Me.imgcercleatt.TabStop = False
        'imgracedef
        Me.imgracedef.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.imgracedef.Location = New System.Drawing.Point(128, 176)
        Me.imgracedef.Name = "imgracedef"
        Me.imgracedef.Size = New System.Drawing.Size(56, 56)
        Me.imgracedef.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.imgracedef.TabIndex = 32
        Me.imgracedef.TabStop = False
        'imgraceatt
        Me.imgraceatt.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.imgraceatt.Location = New System.Drawing.Point(24, 176)
        Me.imgraceatt.Name = "imgraceatt"
        Me.imgraceatt.Size = New System.Drawing.Size(56, 56)
        Me.imgraceatt.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.imgraceatt.TabIndex = 31
        Me.imgraceatt.TabStop = False
        'txttotaldef
        Me.txttotaldef.BackColor = System.Drawing.Color.LightGray
        Me.txttotaldef.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txttotaldef.ForeColor = System.Drawing.Color.Black
        Me.txttotaldef.Location = New System.Drawing.Point(96, 288)
        Me.txttotaldef.Name = "txttotaldef"
        Me.txttotaldef.ReadOnly = True
        Me.txttotaldef.Size = New System.Drawing.Size(80, 21)
        Me.txttotaldef.TabIndex = 29
        'txttotalatt
        Me.txttotalatt.BackColor = System.Drawing.Color.LightGray
        Me.txttotalatt.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txttotalatt.ForeColor = System.Drawing.Color.Black
        Me.txttotalatt.Location = New System.Drawing.Point(96, 264)
        Me.txttotalatt.Name = "txttotalatt"
        Me.txttotalatt.ReadOnly = True
        Me.txttotalatt.Size = New System.Drawing.Size(80, 21)
        Me.txttotalatt.TabIndex = 28
        'PictureBox1
        Me.PictureBox1.Image = CType(resources.GetObject("PictureBox1.Image"), System.Drawing.Image)
        Me.PictureBox1.Location = New System.Drawing.Point(80, 40)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(47, 192)
        Me.PictureBox1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox1.TabIndex = 30
        Me.PictureBox1.TabStop = False
        'pansiege
        Me.pansiege.BackColor = System.Drawing.Color.LightGray
        Me.pansiege.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.pansiege.Controls.Add(Me.PictureBox23)
        Me.pansiege.Controls.Add(Me.PictureBox25)
        Me.pansiege.Controls.Add(Me.txtperteona)
        Me.pansiege.Controls.Add(Me.txtpertetre)
        Me.pansiege.Controls.Add(Me.Label118)
        Me.pansiege.Controls.Add(Me.Label119)
        Me.pansiege.Controls.Add(Me.Label116)
        Me.pansiege.Controls.Add(Me.Label117)
        Me.pansiege.Controls.Add(Me.Label97)
        Me.pansiege.Controls.Add(Me.txtballis)
        Me.pansiege.Controls.Add(Me.Label98)
        Me.pansiege.Controls.Add(Me.PictureBox20)
        Me.pansiege.Controls.Add(Me.PictureBox19)
        Me.pansiege.Controls.Add(Me.cmdsiege)
        Me.pansiege.Controls.Add(Me.PictureBox18)
        Me.pansiege.Controls.Add(Me.PictureBox17)
        Me.pansiege.Controls.Add(Me.txtSImur)
        Me.pansiege.Controls.Add(Me.Label95)
        Me.pansiege.Controls.Add(Me.PictureBox21)
        Me.pansiege.Controls.Add(Me.PictureBox22)
        Me.pansiege.Controls.Add(Me.PictureBox24)
        Me.pansiege.Controls.Add(Me.txtSIelite)
        Me.pansiege.Controls.Add(Me.txtSIarcher)
        Me.pansiege.Controls.Add(Me.txtSIGuerrier)
        Me.pansiege.Controls.Add(Me.txtSiSent)
        Me.pansiege.Controls.Add(Me.Label96)
        Me.pansiege.Controls.Add(Me.Label104)
        Me.pansiege.Controls.Add(Me.Label105)
        Me.pansiege.Controls.Add(Me.Label106)
        Me.pansiege.Controls.Add(Me.Label107)
        Me.pansiege.Controls.Add(Me.Label108)
        Me.pansiege.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.pansiege.Location = New System.Drawing.Point(688, 48)
        Me.pansiege.Name = "pansiege"
        Me.pansiege.Size = New System.Drawing.Size(208, 608)
        Me.pansiege.TabIndex = 133
        'PictureBox23
        Me.PictureBox23.BackColor = System.Drawing.Color.Transparent
        Me.PictureBox23.Image = CType(resources.GetObject("PictureBox23.Image"), System.Drawing.Image)
        Me.PictureBox23.Location = New System.Drawing.Point(168, 312)
        Me.PictureBox23.Name = "PictureBox23"
        Me.PictureBox23.Size = New System.Drawing.Size(24, 16)
        Me.PictureBox23.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox23.TabIndex = 149
        Me.PictureBox23.TabStop = False
        'PictureBox25
        Me.PictureBox25.BackColor = System.Drawing.Color.Transparent
        Me.PictureBox25.Image = CType(resources.GetObject("PictureBox25.Image"), System.Drawing.Image)
        Me.PictureBox25.Location = New System.Drawing.Point(168, 288)
        Me.PictureBox25.Name = "PictureBox25"
        Me.PictureBox25.Size = New System.Drawing.Size(24, 16)
        Me.PictureBox25.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox25.TabIndex = 148
        Me.PictureBox25.TabStop = False
        'txtperteona
        Me.txtperteona.BackColor = System.Drawing.Color.LightGray
        Me.txtperteona.Enabled = False
        Me.txtperteona.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtperteona.Location = New System.Drawing.Point(128, 312)
        Me.txtperteona.Name = "txtperteona"
        Me.txtperteona.Size = New System.Drawing.Size(40, 20)
        Me.txtperteona.TabIndex = 147
        'txtpertetre
        Me.txtpertetre.BackColor = System.Drawing.Color.LightGray
        Me.txtpertetre.Enabled = False
        Me.txtpertetre.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtpertetre.Location = New System.Drawing.Point(128, 288)
        Me.txtpertetre.Name = "txtpertetre"
        Me.txtpertetre.Size = New System.Drawing.Size(40, 20)
        Me.txtpertetre.TabIndex = 146
        'Label118
        Me.Label118.AutoSize = True
        Me.Label118.BackColor = System.Drawing.Color.LightGray
        Me.Label118.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label118.Location = New System.Drawing.Point(56, 312)
        Me.Label118.Name = "Label118"
        Me.Label118.Size = New System.Drawing.Size(58, 13)
        Me.Label118.TabIndex = 145
        Me.Label118.Text = "Onagres:"
        'Label119
        Me.Label119.AutoSize = True
        Me.Label119.BackColor = System.Drawing.Color.LightGray
        Me.Label119.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label119.Location = New System.Drawing.Point(56, 288)
        Me.Label119.Name = "Label119"
        Me.Label119.Size = New System.Drawing.Size(71, 13)
        Me.Label119.TabIndex = 144
        Me.Label119.Text = "trébuchets:"
        'Label116
        Me.Label116.AutoSize = True
        Me.Label116.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label116.ForeColor = System.Drawing.SystemColors.Desktop
        Me.Label116.Location = New System.Drawing.Point(80, 264)
        Me.Label116.Name = "Label116"
        Me.Label116.Size = New System.Drawing.Size(83, 16)
        Me.Label116.TabIndex = 143
        Me.Label116.Text = "Vos pertes"
        'Label117
        Me.Label117.AutoSize = True
        Me.Label117.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label117.ForeColor = System.Drawing.SystemColors.Desktop
        Me.Label117.Location = New System.Drawing.Point(56, 64)
        Me.Label117.Name = "Label117"
        Me.Label117.Size = New System.Drawing.Size(137, 16)
        Me.Label117.TabIndex = 142
        Me.Label117.Text = "Pertes de l'ennemi"
        'Label97
        Me.Label97.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label97.Location = New System.Drawing.Point(176, 224)
        Me.Label97.Name = "Label97"
        Me.Label97.Size = New System.Drawing.Size(24, 23)
        Me.Label97.TabIndex = 140
        Me.Label97.Text = "(%)"
        'txtballis
        Me.txtballis.Location = New System.Drawing.Point(136, 224)
        Me.txtballis.Name = "txtballis"
        Me.txtballis.Size = New System.Drawing.Size(40, 22)
        Me.txtballis.TabIndex = 138
        'Label98
        Me.Label98.AutoSize = True
        Me.Label98.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label98.Location = New System.Drawing.Point(24, 226)
        Me.Label98.Name = "Label98"
        Me.Label98.Size = New System.Drawing.Size(118, 13)
        Me.Label98.TabIndex = 139
        Me.Label98.Text = "Science ballistique:"
        'PictureBox20
        Me.PictureBox20.Image = CType(resources.GetObject("PictureBox20.Image"), System.Drawing.Image)
        Me.PictureBox20.Location = New System.Drawing.Point(8, 408)
        Me.PictureBox20.Name = "PictureBox20"
        Me.PictureBox20.Size = New System.Drawing.Size(192, 176)
        Me.PictureBox20.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox20.TabIndex = 137
        Me.PictureBox20.TabStop = False
        'PictureBox19
        Me.PictureBox19.Image = CType(resources.GetObject("PictureBox19.Image"), System.Drawing.Image)
        Me.PictureBox19.Location = New System.Drawing.Point(16, 0)
        Me.PictureBox19.Name = "PictureBox19"
        Me.PictureBox19.Size = New System.Drawing.Size(24, 208)
        Me.PictureBox19.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox19.TabIndex = 136
        Me.PictureBox19.TabStop = False
        'cmdsiege
        Me.cmdsiege.Location = New System.Drawing.Point(24, 360)
        Me.cmdsiege.Name = "cmdsiege"
        Me.cmdsiege.Size = New System.Drawing.Size(160, 32)
        Me.cmdsiege.TabIndex = 135
        Me.cmdsiege.Text = "Estimer les dégâts"
        'PictureBox18
        Me.PictureBox18.BackColor = System.Drawing.Color.Transparent
        Me.PictureBox18.Image = CType(resources.GetObject("PictureBox18.Image"), System.Drawing.Image)
        Me.PictureBox18.Location = New System.Drawing.Point(172, 192)
        Me.PictureBox18.Name = "PictureBox18"
        Me.PictureBox18.Size = New System.Drawing.Size(24, 16)
        Me.PictureBox18.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox18.TabIndex = 134
        Me.PictureBox18.TabStop = False
        'PictureBox17
        Me.PictureBox17.BackColor = System.Drawing.Color.Transparent
        Me.PictureBox17.Image = CType(resources.GetObject("PictureBox17.Image"), System.Drawing.Image)
        Me.PictureBox17.Location = New System.Drawing.Point(172, 168)
        Me.PictureBox17.Name = "PictureBox17"
        Me.PictureBox17.Size = New System.Drawing.Size(24, 16)
        Me.PictureBox17.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox17.TabIndex = 133
        Me.PictureBox17.TabStop = False
        'txtSImur
        Me.txtSImur.BackColor = System.Drawing.Color.LightGray
        Me.txtSImur.Enabled = False
        Me.txtSImur.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtSImur.Location = New System.Drawing.Point(132, 192)
        Me.txtSImur.Name = "txtSImur"
        Me.txtSImur.Size = New System.Drawing.Size(40, 20)
        Me.txtSImur.TabIndex = 132
        'Label95
        Me.Label95.AutoSize = True
        Me.Label95.BackColor = System.Drawing.Color.LightGray
        Me.Label95.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label95.Location = New System.Drawing.Point(52, 192)
        Me.Label95.Name = "Label95"
        Me.Label95.Size = New System.Drawing.Size(84, 13)
        Me.Label95.TabIndex = 131
        Me.Label95.Text = "Fortifications:"
        'PictureBox21
        Me.PictureBox21.BackColor = System.Drawing.Color.Transparent
        Me.PictureBox21.Image = CType(resources.GetObject("PictureBox21.Image"), System.Drawing.Image)
        Me.PictureBox21.Location = New System.Drawing.Point(172, 120)
        Me.PictureBox21.Name = "PictureBox21"
        Me.PictureBox21.Size = New System.Drawing.Size(24, 16)
        Me.PictureBox21.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox21.TabIndex = 130
        Me.PictureBox21.TabStop = False
        'PictureBox22
        Me.PictureBox22.BackColor = System.Drawing.Color.Transparent
        Me.PictureBox22.Image = CType(resources.GetObject("PictureBox22.Image"), System.Drawing.Image)
        Me.PictureBox22.Location = New System.Drawing.Point(172, 144)
        Me.PictureBox22.Name = "PictureBox22"
        Me.PictureBox22.Size = New System.Drawing.Size(24, 16)
        Me.PictureBox22.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox22.TabIndex = 129
        Me.PictureBox22.TabStop = False
        'PictureBox24
        Me.PictureBox24.BackColor = System.Drawing.Color.Transparent
        Me.PictureBox24.Image = CType(resources.GetObject("PictureBox24.Image"), System.Drawing.Image)
        Me.PictureBox24.Location = New System.Drawing.Point(172, 96)
        Me.PictureBox24.Name = "PictureBox24"
        Me.PictureBox24.Size = New System.Drawing.Size(24, 16)
        Me.PictureBox24.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox24.TabIndex = 127
        Me.PictureBox24.TabStop = False
        'txtSIelite
        Me.txtSIelite.BackColor = System.Drawing.Color.LightGray
        Me.txtSIelite.Enabled = False
        Me.txtSIelite.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtSIelite.Location = New System.Drawing.Point(132, 168)
        Me.txtSIelite.Name = "txtSIelite"
        Me.txtSIelite.Size = New System.Drawing.Size(40, 20)
        Me.txtSIelite.TabIndex = 121
        'txtSIarcher
        Me.txtSIarcher.BackColor = System.Drawing.Color.LightGray
        Me.txtSIarcher.Enabled = False
        Me.txtSIarcher.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtSIarcher.Location = New System.Drawing.Point(132, 144)
        Me.txtSIarcher.Name = "txtSIarcher"
        Me.txtSIarcher.Size = New System.Drawing.Size(40, 20)
        Me.txtSIarcher.TabIndex = 120
        'txtSIGuerrier
        Me.txtSIGuerrier.BackColor = System.Drawing.Color.LightGray
        Me.txtSIGuerrier.Enabled = False
        Me.txtSIGuerrier.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtSIGuerrier.Location = New System.Drawing.Point(132, 120)
        Me.txtSIGuerrier.Name = "txtSIGuerrier"
        Me.txtSIGuerrier.Size = New System.Drawing.Size(40, 20)
        Me.txtSIGuerrier.TabIndex = 119
        'txtSiSent
        Me.txtSiSent.BackColor = System.Drawing.Color.LightGray
        Me.txtSiSent.Enabled = False
        Me.txtSiSent.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtSiSent.Location = New System.Drawing.Point(132, 96)
        Me.txtSiSent.Name = "txtSiSent"
        Me.txtSiSent.Size = New System.Drawing.Size(40, 20)
        Me.txtSiSent.TabIndex = 118
        'Label96
        Me.Label96.AutoSize = True
        Me.Label96.BackColor = System.Drawing.Color.LightGray
        Me.Label96.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label96.Location = New System.Drawing.Point(60, 168)
        Me.Label96.Name = "Label96"
        Me.Label96.Size = New System.Drawing.Size(42, 13)
        Me.Label96.TabIndex = 113
        Me.Label96.Text = "Élites:"
        'Label104
        Me.Label104.AutoSize = True
        Me.Label104.BackColor = System.Drawing.Color.LightGray
        Me.Label104.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label104.Location = New System.Drawing.Point(60, 144)
        Me.Label104.Name = "Label104"
        Me.Label104.Size = New System.Drawing.Size(54, 13)
        Me.Label104.TabIndex = 112
        Me.Label104.Text = "Archers:"
        'Label105
        Me.Label105.AutoSize = True
        Me.Label105.BackColor = System.Drawing.Color.LightGray
        Me.Label105.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label105.Location = New System.Drawing.Point(60, 120)
        Me.Label105.Name = "Label105"
        Me.Label105.Size = New System.Drawing.Size(62, 13)
        Me.Label105.TabIndex = 111
        Me.Label105.Text = "Guerriers:"
        'Label106
        Me.Label106.AutoSize = True
        Me.Label106.BackColor = System.Drawing.Color.LightGray
        Me.Label106.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label106.Location = New System.Drawing.Point(60, 96)
        Me.Label106.Name = "Label106"
        Me.Label106.Size = New System.Drawing.Size(73, 13)
        Me.Label106.TabIndex = 110
        Me.Label106.Text = "Sentinelles:"
        'Label107
        Me.Label107.BackColor = System.Drawing.Color.LightGray
        Me.Label107.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Underline), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label107.Location = New System.Drawing.Point(56, 32)
        Me.Label107.Name = "Label107"
        Me.Label107.Size = New System.Drawing.Size(120, 24)
        Me.Label107.TabIndex = 109
        Me.Label107.Text = "armes de siège"
        'Label108
        Me.Label108.AutoSize = True
        Me.Label108.BackColor = System.Drawing.Color.LightGray
        Me.Label108.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Underline), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label108.Location = New System.Drawing.Point(64, 8)
        Me.Label108.Name = "Label108"
        Me.Label108.Size = New System.Drawing.Size(101, 18)
        Me.Label108.TabIndex = 108
        Me.Label108.Text = "Calculs des "
        'pancolle
        Me.pancolle.BackColor = System.Drawing.Color.LightGray
        Me.pancolle.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.pancolle.Controls.Add(Me.picaide3)
        Me.pancolle.Controls.Add(Me.GroupBox1)
        Me.pancolle.Controls.Add(Me.picaide2)
        Me.pancolle.Controls.Add(Me.picaide1)
        Me.pancolle.Controls.Add(Me.cmdsom)
        Me.pancolle.Controls.Add(Me.cmdcb)
        Me.pancolle.Controls.Add(Me.Label90)
        Me.pancolle.Controls.Add(Me.txtsom)
        Me.pancolle.Controls.Add(Me.Label89)
        Me.pancolle.Controls.Add(Me.txtcb)
        Me.pancolle.Location = New System.Drawing.Point(688, 48)
        Me.pancolle.Name = "pancolle"
        Me.pancolle.Size = New System.Drawing.Size(208, 608)
        Me.pancolle.TabIndex = 9
        'picaide3
        Me.picaide3.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.picaide3.Image = CType(resources.GetObject("picaide3.Image"), System.Drawing.Image)
        Me.picaide3.Location = New System.Drawing.Point(176, 272)
        Me.picaide3.Name = "picaide3"
        Me.picaide3.Size = New System.Drawing.Size(24, 16)
        Me.picaide3.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.picaide3.TabIndex = 62
        Me.picaide3.TabStop = False
        'GroupBox1
        Me.GroupBox1.Controls.Add(Me.optd)
        Me.GroupBox1.Controls.Add(Me.opta)
        Me.GroupBox1.Location = New System.Drawing.Point(133, 264)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(43, 56)
        Me.GroupBox1.TabIndex = 61
        Me.GroupBox1.TabStop = False
        'optd
        Me.optd.Checked = True
        Me.optd.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.optd.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optd.Location = New System.Drawing.Point(8, 32)
        Me.optd.Name = "optd"
        Me.optd.Size = New System.Drawing.Size(24, 16)
        Me.optd.TabIndex = 1
        Me.optd.TabStop = True
        Me.optd.Text = "D"
        'opta
        Me.opta.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.opta.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.opta.Location = New System.Drawing.Point(8, 8)
        Me.opta.Name = "opta"
        Me.opta.Size = New System.Drawing.Size(24, 16)
        Me.opta.TabIndex = 0
        Me.opta.Text = "A"
        'picaide2
        Me.picaide2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.picaide2.Image = CType(resources.GetObject("picaide2.Image"), System.Drawing.Image)
        Me.picaide2.Location = New System.Drawing.Point(160, 547)
        Me.picaide2.Name = "picaide2"
        Me.picaide2.Size = New System.Drawing.Size(24, 16)
        Me.picaide2.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.picaide2.TabIndex = 60
        Me.picaide2.TabStop = False
        'picaide1
        Me.picaide1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.picaide1.Image = CType(resources.GetObject("picaide1.Image"), System.Drawing.Image)
        Me.picaide1.Location = New System.Drawing.Point(176, 296)
        Me.picaide1.Name = "picaide1"
        Me.picaide1.Size = New System.Drawing.Size(24, 16)
        Me.picaide1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.picaide1.TabIndex = 59
        Me.picaide1.TabStop = False
        'cmdsom
        Me.cmdsom.Location = New System.Drawing.Point(16, 544)
        Me.cmdsom.Name = "cmdsom"
        Me.cmdsom.Size = New System.Drawing.Size(120, 24)
        Me.cmdsom.TabIndex = 58
        Me.cmdsom.Text = "Appliquer"
        'cmdcb
        Me.cmdcb.Location = New System.Drawing.Point(8, 280)
        Me.cmdcb.Name = "cmdcb"
        Me.cmdcb.Size = New System.Drawing.Size(120, 24)
        Me.cmdcb.TabIndex = 57
        Me.cmdcb.Text = "Appliquer"
        'Label90
        Me.Label90.AutoSize = True
        Me.Label90.BackColor = System.Drawing.Color.LightGray
        Me.Label90.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Underline), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label90.Location = New System.Drawing.Point(40, 328)
        Me.Label90.Name = "Label90"
        Me.Label90.Size = New System.Drawing.Size(118, 18)
        Me.Label90.TabIndex = 54
        Me.Label90.Text = "Infos militaires"
        'txtsom
        Me.txtsom.Location = New System.Drawing.Point(8, 352)
        Me.txtsom.Multiline = True
        Me.txtsom.Name = "txtsom"
        Me.txtsom.ScrollBars = System.Windows.Forms.ScrollBars.Both
        Me.txtsom.Size = New System.Drawing.Size(192, 184)
        Me.txtsom.TabIndex = 53
        'Label89
        Me.Label89.AutoSize = True
        Me.Label89.BackColor = System.Drawing.Color.LightGray
        Me.Label89.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Underline), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label89.Location = New System.Drawing.Point(40, 8)
        Me.Label89.Name = "Label89"
        Me.Label89.Size = New System.Drawing.Size(125, 18)
        Me.Label89.TabIndex = 52
        Me.Label89.Text = "Boule de cristal"
        'txtcb
        Me.txtcb.Location = New System.Drawing.Point(8, 32)
        Me.txtcb.Multiline = True
        Me.txtcb.Name = "txtcb"
        Me.txtcb.ScrollBars = System.Windows.Forms.ScrollBars.Both
        Me.txtcb.Size = New System.Drawing.Size(192, 232)
        Me.txtcb.TabIndex = 0
        'lstimatool
        Me.lstimatool.ImageStream = CType(resources.GetObject("lstimatool.ImageStream"), System.Windows.Forms.ImageListStreamer)
        Me.lstimatool.TransparentColor = System.Drawing.Color.Transparent
        Me.lstimatool.Images.SetKeyName(0, "")
        Me.lstimatool.Images.SetKeyName(1, "")
        Me.lstimatool.Images.SetKeyName(2, "")
        Me.lstimatool.Images.SetKeyName(3, "")
        Me.lstimatool.Images.SetKeyName(4, "")
        Me.lstimatool.Images.SetKeyName(5, "")
        Me.lstimatool.Images.SetKeyName(6, "")
        Me.lstimatool.Images.SetKeyName(7, "")
        Me.lstimatool.Images.SetKeyName(8, "")
        'lstimacercle
        Me.lstimacercle.ImageStream = CType(resources.GetObject("lstimacercle.ImageStream"), System.Windows.Forms.ImageListStreamer)
        Me.lstimacercle.TransparentColor = System.Drawing.Color.Transparent
        Me.lstimacercle.Images.SetKeyName(0, "")
        Me.lstimacercle.Images.SetKeyName(1, "")
        Me.lstimacercle.Images.SetKeyName(2, "")
        Me.lstimacercle.Images.SetKeyName(3, "")
        Me.lstimacercle.Images.SetKeyName(4, "")
        Me.lstimacercle.Images.SetKeyName(5, "")
        'lstimatype
        Me.lstimatype.ImageStream = CType(resources.GetObject("lstimatype.ImageStream"), System.Windows.Forms.ImageListStreamer)
        Me.lstimatype.TransparentColor = System.Drawing.Color.Transparent
        Me.lstimatype.Images.SetKeyName(0, "")
        Me.lstimatype.Images.SetKeyName(1, "")
        Me.lstimatype.Images.SetKeyName(2, "")
        Me.lstimatype.Images.SetKeyName(3, "")
        Me.lstimatype.Images.SetKeyName(4, "")
        Me.lstimatype.Images.SetKeyName(5, "")
        Me.lstimatype.Images.SetKeyName(6, "")
        Me.lstimatype.Images.SetKeyName(7, "")
        Me.lstimatype.Images.SetKeyName(8, "")
        Me.lstimatype.Images.SetKeyName(9, "")
        'lstimarace
        Me.lstimarace.ImageStream = CType(resources.GetObject("lstimarace.ImageStream"), System.Windows.Forms.ImageListStreamer)
        Me.lstimarace.TransparentColor = System.Drawing.Color.Transparent
        Me.lstimarace.Images.SetKeyName(0, "")
        Me.lstimarace.Images.SetKeyName(1, "")
        Me.lstimarace.Images.SetKeyName(2, "")
        Me.lstimarace.Images.SetKeyName(3, "")
        Me.lstimarace.Images.SetKeyName(4, "")
        Me.lstimarace.Images.SetKeyName(5, "")
        Me.lstimarace.Images.SetKeyName(6, "")
        Me.lstimarace.Images.SetKeyName(7, "")
        Me.lstimarace.Images.SetKeyName(8, "")
        Me.lstimarace.Images.SetKeyName(9, "")
        Me.lstimarace.Images.SetKeyName(10, "")
        Me.lstimarace.Images.SetKeyName(11, "")
        Me.lstimarace.Images.SetKeyName(12, "")
        Me.lstimarace.Images.SetKeyName(13, "")
        Me.lstimarace.Images.SetKeyName(14, "")
        Me.lstimarace.Images.SetKeyName(15, "")
        'tbcalculateur
        Me.tbcalculateur.Appearance = System.Windows.Forms.ToolBarAppearance.Flat
        Me.tbcalculateur.AutoSize = False
        Me.tbcalculateur.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.tbcalculateur.Buttons.AddRange(New System.Windows.Forms.ToolBarButton() {Me.butmil, Me.butperte, Me.butsiege, Me.butbatiment, Me.butcbsom, Me.butedit, Me.butsave, Me.butpropos})
        Me.tbcalculateur.ButtonSize = New System.Drawing.Size(16, 16)
        Me.tbcalculateur.DropDownArrows = True
        Me.tbcalculateur.ImageList = Me.lstimatool
        Me.tbcalculateur.Location = New System.Drawing.Point(0, 0)
        Me.tbcalculateur.Name = "tbcalculateur"
        Me.tbcalculateur.ShowToolTips = True
        Me.tbcalculateur.Size = New System.Drawing.Size(918, 40)
        Me.tbcalculateur.TabIndex = 4
        Me.tt1.SetToolTip(Me.tbcalculateur, "Enregistrer vos infos de base dans votre profil")
        'butmil
        Me.butmil.ImageIndex = 0
        Me.butmil.Name = "butmil"
        Me.butmil.Tag = "0"
        Me.butmil.ToolTipText = "Les calculs militaires"
        'butperte
        Me.butperte.ImageIndex = 1
        Me.butperte.Name = "butperte"
        Me.butperte.Tag = "1"
        Me.butperte.ToolTipText = "Les pertes militaires"
        'butsiege
        Me.butsiege.ImageIndex = 2
        Me.butsiege.Name = "butsiege"
        Me.butsiege.Tag = "2"
        Me.butsiege.ToolTipText = "dégats des armes de siège"
        'butbatiment
        Me.butbatiment.ImageIndex = 6
        Me.butbatiment.Name = "butbatiment"
        Me.butbatiment.Tag = "3"
        Me.butbatiment.ToolTipText = "calcul des taux de batiments"
        'butcbsom
        Me.butcbsom.ImageIndex = 4
        Me.butcbsom.Name = "butcbsom"
        Me.butcbsom.Tag = "5"
        Me.butcbsom.ToolTipText = "Utilisation des Boule de cristal et des infos militaires"
        'butedit
        Me.butedit.ImageIndex = 7
        Me.butedit.Name = "butedit"
        Me.butedit.Tag = "6"
        Me.butedit.ToolTipText = "Outils d'édition de messages"
        'butsave
        Me.butsave.ImageIndex = 8
        Me.butsave.Name = "butsave"
        Me.butsave.Tag = "7"
        Me.butsave.ToolTipText = "Enregistrer les informations de base (voir le formulaire profil pour infos suppl" & _
                                 "émentaires)"
        'butpropos
        Me.butpropos.ImageIndex = 5
        Me.butpropos.Name = "butpropos"
        Me.butpropos.Tag = "8"
        Me.butpropos.ToolTipText = "À propos"
        'tt1
        Me.tt1.AutoPopDelay = 20000
        Me.tt1.InitialDelay = 500
        Me.tt1.ReshowDelay = 100
        'lblere
        Me.lblere.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblere.ForeColor = System.Drawing.Color.DarkRed
        Me.lblere.Location = New System.Drawing.Point(280, 8)
        Me.lblere.Name = "lblere"
        Me.lblere.Size = New System.Drawing.Size(400, 23)
        Me.lblere.TabIndex = 5
        Me.lblere.Text = "L'Oracle de l'ÈRE des clans"
        Me.lblere.TextAlign = System.Drawing.ContentAlignment.TopCenter
        'frmcalculator
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.AutoScroll = True
        Me.BackColor = System.Drawing.Color.Silver
        Me.ClientSize = New System.Drawing.Size(918, 717)
        Me.Controls.Add(Me.lblere)
        Me.Controls.Add(Me.tbcalculateur)
        Me.Controls.Add(Me.pangen)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.Fixed3D
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.Name = "frmcalculator"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Le calculateur Ralnonix"
        Me.pangen.ResumeLayout(False)
        Me.pangen.PerformLayout()
        Me.pandef.ResumeLayout(False)
        Me.pandef.PerformLayout()
        CType(Me.PictureBox2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.panatt.ResumeLayout(False)
        Me.panatt.PerformLayout()
        Me.grpmagie.ResumeLayout(False)
        Me.grpmagie.PerformLayout()
        Me.GroupBox2.ResumeLayout(False)
        CType(Me.PictureBox3, System.ComponentModel.ISupportInitialize).EndInit()
        Me.panperte.ResumeLayout(False)
        Me.panperte.PerformLayout()
        CType(Me.PictureBox16, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox15, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox14, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox13, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox12, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox11, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox10, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox9, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox8, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox7, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox4, System.ComponentModel.ISupportInitialize).EndInit()
        Me.panconstr.ResumeLayout(False)
        Me.pancalcul.ResumeLayout(False)
        Me.pancalcul.PerformLayout()
        CType(Me.imgcercledef, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.imgtypedef, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.imgtypeatt, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.imgcercleatt, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.imgracedef, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.imgraceatt, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pansiege.ResumeLayout(False)
        Me.pansiege.PerformLayout()
        CType(Me.PictureBox23, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox25, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox20, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox19, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox18, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox17, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox21, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox22, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox24, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pancolle.ResumeLayout(False)
        Me.pancolle.PerformLayout()
        CType(Me.picaide3, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox1.ResumeLayout(False)
        CType(Me.picaide2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picaide1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

#End Region

End Class
