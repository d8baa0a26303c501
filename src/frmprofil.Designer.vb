<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmprofil
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    Protected Overloads Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing Then
            If Not (components Is Nothing) Then
                components.Dispose()
            End If
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents txturl As System.Windows.Forms.TextBox
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents txtcomgen As System.Windows.Forms.TextBox
    Friend WithEvents txtcomroy As System.Windows.Forms.TextBox
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents cmdenregistrer As System.Windows.Forms.Button
    Friend WithEvents cmdquitter As System.Windows.Forms.Button
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents cbostyle As System.Windows.Forms.ComboBox
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents txtusager As System.Windows.Forms.TextBox
    Friend WithEvents txtseigneur As System.Windows.Forms.TextBox
    Friend WithEvents txtseigneurie As System.Windows.Forms.TextBox
    Friend WithEvents grsexe As System.Windows.Forms.GroupBox
    Friend WithEvents optf As System.Windows.Forms.RadioButton
    Friend WithEvents opth As System.Windows.Forms.RadioButton
    Friend WithEvents txtprovenance As System.Windows.Forms.TextBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents picaide3 As System.Windows.Forms.PictureBox
    Friend WithEvents ToolTip1 As System.Windows.Forms.ToolTip
    Friend WithEvents PictureBox1 As System.Windows.Forms.PictureBox
    Friend WithEvents lbl1 As System.Windows.Forms.Label
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents PictureBox2 As System.Windows.Forms.PictureBox
    Friend WithEvents Label3 As System.Windows.Forms.Label
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(frmprofil))
        Me.Label2 = New System.Windows.Forms.Label
        Me.GroupBox1 = New System.Windows.Forms.GroupBox
        Me.Label3 = New System.Windows.Forms.Label
        Me.PictureBox2 = New System.Windows.Forms.PictureBox
        Me.txtcomgen = New System.Windows.Forms.TextBox
        Me.txturl = New System.Windows.Forms.TextBox
        Me.Label6 = New System.Windows.Forms.Label
        Me.Label5 = New System.Windows.Forms.Label
        Me.txtcomroy = New System.Windows.Forms.TextBox
        Me.GroupBox2 = New System.Windows.Forms.GroupBox
        Me.txtprovenance = New System.Windows.Forms.TextBox
        Me.Label1 = New System.Windows.Forms.Label
        Me.grsexe = New System.Windows.Forms.GroupBox
        Me.optf = New System.Windows.Forms.RadioButton
        Me.opth = New System.Windows.Forms.RadioButton
        Me.txtseigneurie = New System.Windows.Forms.TextBox
        Me.txtseigneur = New System.Windows.Forms.TextBox
        Me.txtusager = New System.Windows.Forms.TextBox
        Me.Label9 = New System.Windows.Forms.Label
        Me.Label8 = New System.Windows.Forms.Label
        Me.Label7 = New System.Windows.Forms.Label
        Me.cbostyle = New System.Windows.Forms.ComboBox
        Me.Label4 = New System.Windows.Forms.Label
        Me.cmdenregistrer = New System.Windows.Forms.Button
        Me.cmdquitter = New System.Windows.Forms.Button
        Me.picaide3 = New System.Windows.Forms.PictureBox
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.PictureBox1 = New System.Windows.Forms.PictureBox
        Me.lbl1 = New System.Windows.Forms.Label
        Me.Label10 = New System.Windows.Forms.Label
        Me.GroupBox1.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        Me.grsexe.SuspendLayout()
        Me.SuspendLayout()
        '
        'Label2
        '
        Me.Label2.AccessibleDescription = CType(resources.GetObject("Label2.AccessibleDescription"), String)
        Me.Label2.AccessibleName = CType(resources.GetObject("Label2.AccessibleName"), String)
        Me.Label2.Anchor = CType(resources.GetObject("Label2.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.Label2.AutoSize = CType(resources.GetObject("Label2.AutoSize"), Boolean)
        Me.Label2.Dock = CType(resources.GetObject("Label2.Dock"), System.Windows.Forms.DockStyle)
        Me.Label2.Enabled = CType(resources.GetObject("Label2.Enabled"), Boolean)
        Me.Label2.Font = CType(resources.GetObject("Label2.Font"), System.Drawing.Font)
        Me.Label2.ForeColor = System.Drawing.SystemColors.Desktop
        Me.Label2.Image = CType(resources.GetObject("Label2.Image"), System.Drawing.Image)
        Me.Label2.ImageAlign = CType(resources.GetObject("Label2.ImageAlign"), System.Drawing.ContentAlignment)
        Me.Label2.ImageIndex = CType(resources.GetObject("Label2.ImageIndex"), Integer)
        Me.Label2.ImeMode = CType(resources.GetObject("Label2.ImeMode"), System.Windows.Forms.ImeMode)
        Me.Label2.Location = CType(resources.GetObject("Label2.Location"), System.Drawing.Point)
        Me.Label2.Name = "Label2"
        Me.Label2.RightToLeft = CType(resources.GetObject("Label2.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.Label2.Size = CType(resources.GetObject("Label2.Size"), System.Drawing.Size)
        Me.Label2.TabIndex = CType(resources.GetObject("Label2.TabIndex"), Integer)
        Me.Label2.Text = resources.GetString("Label2.Text")
        Me.Label2.TextAlign = CType(resources.GetObject("Label2.TextAlign"), System.Drawing.ContentAlignment)
        Me.ToolTip1.SetToolTip(Me.Label2, resources.GetString("Label2.ToolTip"))
        Me.Label2.Visible = CType(resources.GetObject("Label2.Visible"), Boolean)
        '
        'GroupBox1
        '
        Me.GroupBox1.AccessibleDescription = CType(resources.GetObject("GroupBox1.AccessibleDescription"), String)
        Me.GroupBox1.AccessibleName = CType(resources.GetObject("GroupBox1.AccessibleName"), String)
        Me.GroupBox1.Anchor = CType(resources.GetObject("GroupBox1.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.GroupBox1.BackgroundImage = CType(resources.GetObject("GroupBox1.BackgroundImage"), System.Drawing.Image)
        Me.GroupBox1.Controls.AddRange(New System.Windows.Forms.Control() {Me.Label3, Me.PictureBox2, Me.txtcomgen, Me.txturl, Me.Label6, Me.Label5, Me.txtcomroy})
        Me.GroupBox1.Dock = CType(resources.GetObject("GroupBox1.Dock"), System.Windows.Forms.DockStyle)
        Me.GroupBox1.Enabled = CType(resources.GetObject("GroupBox1.Enabled"), Boolean)
        Me.GroupBox1.Font = CType(resources.GetObject("GroupBox1.Font"), System.Drawing.Font)
        Me.GroupBox1.ImeMode = CType(resources.GetObject("GroupBox1.ImeMode"), System.Windows.Forms.ImeMode)
        Me.GroupBox1.Location = CType(resources.GetObject("GroupBox1.Location"), System.Drawing.Point)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.RightToLeft = CType(resources.GetObject("GroupBox1.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.GroupBox1.Size = CType(resources.GetObject("GroupBox1.Size"), System.Drawing.Size)
        Me.GroupBox1.TabIndex = CType(resources.GetObject("GroupBox1.TabIndex"), Integer)
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = resources.GetString("GroupBox1.Text")
        Me.ToolTip1.SetToolTip(Me.GroupBox1, resources.GetString("GroupBox1.ToolTip"))
        Me.GroupBox1.Visible = CType(resources.GetObject("GroupBox1.Visible"), Boolean)
        '
        'Label3
        '
        Me.Label3.AccessibleDescription = CType(resources.GetObject("Label3.AccessibleDescription"), String)
        Me.Label3.AccessibleName = CType(resources.GetObject("Label3.AccessibleName"), String)
        Me.Label3.Anchor = CType(resources.GetObject("Label3.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.Label3.AutoSize = CType(resources.GetObject("Label3.AutoSize"), Boolean)
        Me.Label3.Dock = CType(resources.GetObject("Label3.Dock"), System.Windows.Forms.DockStyle)
        Me.Label3.Enabled = CType(resources.GetObject("Label3.Enabled"), Boolean)
        Me.Label3.Font = CType(resources.GetObject("Label3.Font"), System.Drawing.Font)
        Me.Label3.Image = CType(resources.GetObject("Label3.Image"), System.Drawing.Image)
        Me.Label3.ImageAlign = CType(resources.GetObject("Label3.ImageAlign"), System.Drawing.ContentAlignment)
        Me.Label3.ImageIndex = CType(resources.GetObject("Label3.ImageIndex"), Integer)
        Me.Label3.ImeMode = CType(resources.GetObject("Label3.ImeMode"), System.Windows.Forms.ImeMode)
        Me.Label3.Location = CType(resources.GetObject("Label3.Location"), System.Drawing.Point)
        Me.Label3.Name = "Label3"
        Me.Label3.RightToLeft = CType(resources.GetObject("Label3.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.Label3.Size = CType(resources.GetObject("Label3.Size"), System.Drawing.Size)
        Me.Label3.TabIndex = CType(resources.GetObject("Label3.TabIndex"), Integer)
        Me.Label3.Text = resources.GetString("Label3.Text")
        Me.Label3.TextAlign = CType(resources.GetObject("Label3.TextAlign"), System.Drawing.ContentAlignment)
        Me.ToolTip1.SetToolTip(Me.Label3, resources.GetString("Label3.ToolTip"))
        Me.Label3.Visible = CType(resources.GetObject("Label3.Visible"), Boolean)
        '
        'PictureBox2
        '
        Me.PictureBox2.AccessibleDescription = CType(resources.GetObject("PictureBox2.AccessibleDescription"), String)
        Me.PictureBox2.AccessibleName = CType(resources.GetObject("PictureBox2.AccessibleName"), String)
        Me.PictureBox2.Anchor = CType(resources.GetObject("PictureBox2.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.PictureBox2.BackgroundImage = CType(resources.GetObject("PictureBox2.BackgroundImage"), System.Drawing.Image)
        Me.PictureBox2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.PictureBox2.Dock = CType(resources.GetObject("PictureBox2.Dock"), System.Windows.Forms.DockStyle)
        Me.PictureBox2.Enabled = CType(resources.GetObject("PictureBox2.Enabled"), Boolean)
        Me.PictureBox2.Font = CType(resources.GetObject("PictureBox2.Font"), System.Drawing.Font)
        Me.PictureBox2.Image = CType(resources.GetObject("PictureBox2.Image"), System.Drawing.Bitmap)
        Me.PictureBox2.ImeMode = CType(resources.GetObject("PictureBox2.ImeMode"), System.Windows.Forms.ImeMode)
        Me.PictureBox2.Location = CType(resources.GetObject("PictureBox2.Location"), System.Drawing.Point)
        Me.PictureBox2.Name = "PictureBox2"
        Me.PictureBox2.RightToLeft = CType(resources.GetObject("PictureBox2.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.PictureBox2.Size = CType(resources.GetObject("PictureBox2.Size"), System.Drawing.Size)
        Me.PictureBox2.SizeMode = CType(resources.GetObject("PictureBox2.SizeMode"), System.Windows.Forms.PictureBoxSizeMode)
        Me.PictureBox2.TabIndex = CType(resources.GetObject("PictureBox2.TabIndex"), Integer)
        Me.PictureBox2.TabStop = False
        Me.PictureBox2.Text = resources.GetString("PictureBox2.Text")
        Me.ToolTip1.SetToolTip(Me.PictureBox2, resources.GetString("PictureBox2.ToolTip"))
        Me.PictureBox2.Visible = CType(resources.GetObject("PictureBox2.Visible"), Boolean)
        '
        'txtcomgen
        '
        Me.txtcomgen.AccessibleDescription = CType(resources.GetObject("txtcomgen.AccessibleDescription"), String)
        Me.txtcomgen.AccessibleName = CType(resources.GetObject("txtcomgen.AccessibleName"), String)
        Me.txtcomgen.Anchor = CType(resources.GetObject("txtcomgen.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.txtcomgen.AutoSize = CType(resources.GetObject("txtcomgen.AutoSize"), Boolean)
        Me.txtcomgen.BackgroundImage = CType(resources.GetObject("txtcomgen.BackgroundImage"), System.Drawing.Image)
        Me.txtcomgen.Dock = CType(resources.GetObject("txtcomgen.Dock"), System.Windows.Forms.DockStyle)
        Me.txtcomgen.Enabled = CType(resources.GetObject("txtcomgen.Enabled"), Boolean)
        Me.txtcomgen.Font = CType(resources.GetObject("txtcomgen.Font"), System.Drawing.Font)
        Me.txtcomgen.ImeMode = CType(resources.GetObject("txtcomgen.ImeMode"), System.Windows.Forms.ImeMode)
        Me.txtcomgen.Location = CType(resources.GetObject("txtcomgen.Location"), System.Drawing.Point)
        Me.txtcomgen.MaxLength = CType(resources.GetObject("txtcomgen.MaxLength"), Integer)
        Me.txtcomgen.Multiline = CType(resources.GetObject("txtcomgen.Multiline"), Boolean)
        Me.txtcomgen.Name = "txtcomgen"
        Me.txtcomgen.PasswordChar = CType(resources.GetObject("txtcomgen.PasswordChar"), Char)
        Me.txtcomgen.RightToLeft = CType(resources.GetObject("txtcomgen.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.txtcomgen.ScrollBars = CType(resources.GetObject("txtcomgen.ScrollBars"), System.Windows.Forms.ScrollBars)
        Me.txtcomgen.Size = CType(resources.GetObject("txtcomgen.Size"), System.Drawing.Size)
        Me.txtcomgen.TabIndex = CType(resources.GetObject("txtcomgen.TabIndex"), Integer)
        Me.txtcomgen.Text = resources.GetString("txtcomgen.Text")
        Me.txtcomgen.TextAlign = CType(resources.GetObject("txtcomgen.TextAlign"), System.Windows.Forms.HorizontalAlignment)
        Me.ToolTip1.SetToolTip(Me.txtcomgen, resources.GetString("txtcomgen.ToolTip"))
        Me.txtcomgen.Visible = CType(resources.GetObject("txtcomgen.Visible"), Boolean)
        Me.txtcomgen.WordWrap = CType(resources.GetObject("txtcomgen.WordWrap"), Boolean)
        '
        'txturl
        '
        Me.txturl.AccessibleDescription = CType(resources.GetObject("txturl.AccessibleDescription"), String)
        Me.txturl.AccessibleName = CType(resources.GetObject("txturl.AccessibleName"), String)
        Me.txturl.Anchor = CType(resources.GetObject("txturl.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.txturl.AutoSize = CType(resources.GetObject("txturl.AutoSize"), Boolean)
        Me.txturl.BackgroundImage = CType(resources.GetObject("txturl.BackgroundImage"), System.Drawing.Image)
        Me.txturl.Dock = CType(resources.GetObject("txturl.Dock"), System.Windows.Forms.DockStyle)
        Me.txturl.Enabled = CType(resources.GetObject("txturl.Enabled"), Boolean)
        Me.txturl.Font = CType(resources.GetObject("txturl.Font"), System.Drawing.Font)
        Me.txturl.ImeMode = CType(resources.GetObject("txturl.ImeMode"), System.Windows.Forms.ImeMode)
        Me.txturl.Location = CType(resources.GetObject("txturl.Location"), System.Drawing.Point)
        Me.txturl.MaxLength = CType(resources.GetObject("txturl.MaxLength"), Integer)
        Me.txturl.Multiline = CType(resources.GetObject("txturl.Multiline"), Boolean)
        Me.txturl.Name = "txturl"
        Me.txturl.PasswordChar = CType(resources.GetObject("txturl.PasswordChar"), Char)
        Me.txturl.RightToLeft = CType(resources.GetObject("txturl.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.txturl.ScrollBars = CType(resources.GetObject("txturl.ScrollBars"), System.Windows.Forms.ScrollBars)
        Me.txturl.Size = CType(resources.GetObject("txturl.Size"), System.Drawing.Size)
        Me.txturl.TabIndex = CType(resources.GetObject("txturl.TabIndex"), Integer)
        Me.txturl.Text = resources.GetString("txturl.Text")
        Me.txturl.TextAlign = CType(resources.GetObject("txturl.TextAlign"), System.Windows.Forms.HorizontalAlignment)
        Me.ToolTip1.SetToolTip(Me.txturl, resources.GetString("txturl.ToolTip"))
        Me.txturl.Visible = CType(resources.GetObject("txturl.Visible"), Boolean)
        Me.txturl.WordWrap = CType(resources.GetObject("txturl.WordWrap"), Boolean)
        '
        'Label6
        '
        Me.Label6.AccessibleDescription = CType(resources.GetObject("Label6.AccessibleDescription"), String)
        Me.Label6.AccessibleName = CType(resources.GetObject("Label6.AccessibleName"), String)
        Me.Label6.Anchor = CType(resources.GetObject("Label6.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.Label6.AutoSize = CType(resources.GetObject("Label6.AutoSize"), Boolean)
        Me.Label6.Dock = CType(resources.GetObject("Label6.Dock"), System.Windows.Forms.DockStyle)
        Me.Label6.Enabled = CType(resources.GetObject("Label6.Enabled"), Boolean)
        Me.Label6.Font = CType(resources.GetObject("Label6.Font"), System.Drawing.Font)
        Me.Label6.Image = CType(resources.GetObject("Label6.Image"), System.Drawing.Image)
        Me.Label6.ImageAlign = CType(resources.GetObject("Label6.ImageAlign"), System.Drawing.ContentAlignment)
        Me.Label6.ImageIndex = CType(resources.GetObject("Label6.ImageIndex"), Integer)
        Me.Label6.ImeMode = CType(resources.GetObject("Label6.ImeMode"), System.Windows.Forms.ImeMode)
        Me.Label6.Location = CType(resources.GetObject("Label6.Location"), System.Drawing.Point)
        Me.Label6.Name = "Label6"
        Me.Label6.RightToLeft = CType(resources.GetObject("Label6.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.Label6.Size = CType(resources.GetObject("Label6.Size"), System.Drawing.Size)
        Me.Label6.TabIndex = CType(resources.GetObject("Label6.TabIndex"), Integer)
        Me.Label6.Text = resources.GetString("Label6.Text")
        Me.Label6.TextAlign = CType(resources.GetObject("Label6.TextAlign"), System.Drawing.ContentAlignment)
        Me.ToolTip1.SetToolTip(Me.Label6, resources.GetString("Label6.ToolTip"))
        Me.Label6.Visible = CType(resources.GetObject("Label6.Visible"), Boolean)
        '
        'Label5
        '
        Me.Label5.AccessibleDescription = CType(resources.GetObject("Label5.AccessibleDescription"), String)
        Me.Label5.AccessibleName = CType(resources.GetObject("Label5.AccessibleName"), String)
        Me.Label5.Anchor = CType(resources.GetObject("Label5.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.Label5.AutoSize = CType(resources.GetObject("Label5.AutoSize"), Boolean)
        Me.Label5.Dock = CType(resources.GetObject("Label5.Dock"), System.Windows.Forms.DockStyle)
        Me.Label5.Enabled = CType(resources.GetObject("Label5.Enabled"), Boolean)
        Me.Label5.Font = CType(resources.GetObject("Label5.Font"), System.Drawing.Font)
        Me.Label5.Image = CType(resources.GetObject("Label5.Image"), System.Drawing.Image)
        Me.Label5.ImageAlign = CType(resources.GetObject("Label5.ImageAlign"), System.Drawing.ContentAlignment)
        Me.Label5.ImageIndex = CType(resources.GetObject("Label5.ImageIndex"), Integer)
        Me.Label5.ImeMode = CType(resources.GetObject("Label5.ImeMode"), System.Windows.Forms.ImeMode)
        Me.Label5.Location = CType(resources.GetObject("Label5.Location"), System.Drawing.Point)
        Me.Label5.Name = "Label5"
        Me.Label5.RightToLeft = CType(resources.GetObject("Label5.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.Label5.Size = CType(resources.GetObject("Label5.Size"), System.Drawing.Size)
        Me.Label5.TabIndex = CType(resources.GetObject("Label5.TabIndex"), Integer)
        Me.Label5.Text = resources.GetString("Label5.Text")
        Me.Label5.TextAlign = CType(resources.GetObject("Label5.TextAlign"), System.Drawing.ContentAlignment)
        Me.ToolTip1.SetToolTip(Me.Label5, resources.GetString("Label5.ToolTip"))
        Me.Label5.Visible = CType(resources.GetObject("Label5.Visible"), Boolean)
        '
        'txtcomroy
        '
        Me.txtcomroy.AccessibleDescription = CType(resources.GetObject("txtcomroy.AccessibleDescription"), String)
        Me.txtcomroy.AccessibleName = CType(resources.GetObject("txtcomroy.AccessibleName"), String)
        Me.txtcomroy.Anchor = CType(resources.GetObject("txtcomroy.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.txtcomroy.AutoSize = CType(resources.GetObject("txtcomroy.AutoSize"), Boolean)
        Me.txtcomroy.BackgroundImage = CType(resources.GetObject("txtcomroy.BackgroundImage"), System.Drawing.Image)
        Me.txtcomroy.Dock = CType(resources.GetObject("txtcomroy.Dock"), System.Windows.Forms.DockStyle)
        Me.txtcomroy.Enabled = CType(resources.GetObject("txtcomroy.Enabled"), Boolean)
        Me.txtcomroy.Font = CType(resources.GetObject("txtcomroy.Font"), System.Drawing.Font)
        Me.txtcomroy.ImeMode = CType(resources.GetObject("txtcomroy.ImeMode"), System.Windows.Forms.ImeMode)
        Me.txtcomroy.Location = CType(resources.GetObject("txtcomroy.Location"), System.Drawing.Point)
        Me.txtcomroy.MaxLength = CType(resources.GetObject("txtcomroy.MaxLength"), Integer)
        Me.txtcomroy.Multiline = CType(resources.GetObject("txtcomroy.Multiline"), Boolean)
        Me.txtcomroy.Name = "txtcomroy"
        Me.txtcomroy.PasswordChar = CType(resources.GetObject("txtcomroy.PasswordChar"), Char)
        Me.txtcomroy.RightToLeft = CType(resources.GetObject("txtcomroy.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.txtcomroy.ScrollBars = CType(resources.GetObject("txtcomroy.ScrollBars"), System.Windows.Forms.ScrollBars)
        Me.txtcomroy.Size = CType(resources.GetObject("txtcomroy.Size"), System.Drawing.Size)
        Me.txtcomroy.TabIndex = CType(resources.GetObject("txtcomroy.TabIndex"), Integer)
        Me.txtcomroy.Text = resources.GetString("txtcomroy.Text")
        Me.txtcomroy.TextAlign = CType(resources.GetObject("txtcomroy.TextAlign"), System.Windows.Forms.HorizontalAlignment)
        Me.ToolTip1.SetToolTip(Me.txtcomroy, resources.GetString("txtcomroy.ToolTip"))
        Me.txtcomroy.Visible = CType(resources.GetObject("txtcomroy.Visible"), Boolean)
        Me.txtcomroy.WordWrap = CType(resources.GetObject("txtcomroy.WordWrap"), Boolean)
        '
        'GroupBox2
        '
        Me.GroupBox2.AccessibleDescription = CType(resources.GetObject("GroupBox2.AccessibleDescription"), String)
        Me.GroupBox2.AccessibleName = CType(resources.GetObject("GroupBox2.AccessibleName"), String)
        Me.GroupBox2.Anchor = CType(resources.GetObject("GroupBox2.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.GroupBox2.BackgroundImage = CType(resources.GetObject("GroupBox2.BackgroundImage"), System.Drawing.Image)
        Me.GroupBox2.Controls.AddRange(New System.Windows.Forms.Control() {Me.txtprovenance, Me.Label1, Me.grsexe, Me.txtseigneurie, Me.txtseigneur, Me.txtusager, Me.Label9, Me.Label8, Me.Label7, Me.cbostyle, Me.Label4})
        Me.GroupBox2.Dock = CType(resources.GetObject("GroupBox2.Dock"), System.Windows.Forms.DockStyle)
        Me.GroupBox2.Enabled = CType(resources.GetObject("GroupBox2.Enabled"), Boolean)
        Me.GroupBox2.Font = CType(resources.GetObject("GroupBox2.Font"), System.Drawing.Font)
        Me.GroupBox2.ImeMode = CType(resources.GetObject("GroupBox2.ImeMode"), System.Windows.Forms.ImeMode)
        Me.GroupBox2.Location = CType(resources.GetObject("GroupBox2.Location"), System.Drawing.Point)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.RightToLeft = CType(resources.GetObject("GroupBox2.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.GroupBox2.Size = CType(resources.GetObject("GroupBox2.Size"), System.Drawing.Size)
        Me.GroupBox2.TabIndex = CType(resources.GetObject("GroupBox2.TabIndex"), Integer)
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.Text = resources.GetString("GroupBox2.Text")
        Me.ToolTip1.SetToolTip(Me.GroupBox2, resources.GetString("GroupBox2.ToolTip"))
        Me.GroupBox2.Visible = CType(resources.GetObject("GroupBox2.Visible"), Boolean)
        '
        'txtprovenance
        '
        Me.txtprovenance.AccessibleDescription = CType(resources.GetObject("txtprovenance.AccessibleDescription"), String)
        Me.txtprovenance.AccessibleName = CType(resources.GetObject("txtprovenance.AccessibleName"), String)
        Me.txtprovenance.Anchor = CType(resources.GetObject("txtprovenance.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.txtprovenance.AutoSize = CType(resources.GetObject("txtprovenance.AutoSize"), Boolean)
        Me.txtprovenance.BackgroundImage = CType(resources.GetObject("txtprovenance.BackgroundImage"), System.Drawing.Image)
        Me.txtprovenance.Dock = CType(resources.GetObject("txtprovenance.Dock"), System.Windows.Forms.DockStyle)
        Me.txtprovenance.Enabled = CType(resources.GetObject("txtprovenance.Enabled"), Boolean)
        Me.txtprovenance.Font = CType(resources.GetObject("txtprovenance.Font"), System.Drawing.Font)
        Me.txtprovenance.ImeMode = CType(resources.GetObject("txtprovenance.ImeMode"), System.Windows.Forms.ImeMode)
        Me.txtprovenance.Location = CType(resources.GetObject("txtprovenance.Location"), System.Drawing.Point)
        Me.txtprovenance.MaxLength = CType(resources.GetObject("txtprovenance.MaxLength"), Integer)
        Me.txtprovenance.Multiline = CType(resources.GetObject("txtprovenance.Multiline"), Boolean)
        Me.txtprovenance.Name = "txtprovenance"
        Me.txtprovenance.PasswordChar = CType(resources.GetObject("txtprovenance.PasswordChar"), Char)
        Me.txtprovenance.RightToLeft = CType(resources.GetObject("txtprovenance.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.txtprovenance.ScrollBars = CType(resources.GetObject("txtprovenance.ScrollBars"), System.Windows.Forms.ScrollBars)
        Me.txtprovenance.Size = CType(resources.GetObject("txtprovenance.Size"), System.Drawing.Size)
        Me.txtprovenance.TabIndex = CType(resources.GetObject("txtprovenance.TabIndex"), Integer)
        Me.txtprovenance.Text = resources.GetString("txtprovenance.Text")
        Me.txtprovenance.TextAlign = CType(resources.GetObject("txtprovenance.TextAlign"), System.Windows.Forms.HorizontalAlignment)
        Me.ToolTip1.SetToolTip(Me.txtprovenance, resources.GetString("txtprovenance.ToolTip"))
        Me.txtprovenance.Visible = CType(resources.GetObject("txtprovenance.Visible"), Boolean)
        Me.txtprovenance.WordWrap = CType(resources.GetObject("txtprovenance.WordWrap"), Boolean)
        '
        'Label1
        '
        Me.Label1.AccessibleDescription = CType(resources.GetObject("Label1.AccessibleDescription"), String)
        Me.Label1.AccessibleName = CType(resources.GetObject("Label1.AccessibleName"), String)
        Me.Label1.Anchor = CType(resources.GetObject("Label1.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.Label1.AutoSize = CType(resources.GetObject("Label1.AutoSize"), Boolean)
        Me.Label1.Dock = CType(resources.GetObject("Label1.Dock"), System.Windows.Forms.DockStyle)
        Me.Label1.Enabled = CType(resources.GetObject("Label1.Enabled"), Boolean)
        Me.Label1.Font = CType(resources.GetObject("Label1.Font"), System.Drawing.Font)
        Me.Label1.Image = CType(resources.GetObject("Label1.Image"), System.Drawing.Image)
        Me.Label1.ImageAlign = CType(resources.GetObject("Label1.ImageAlign"), System.Drawing.ContentAlignment)
        Me.Label1.ImageIndex = CType(resources.GetObject("Label1.ImageIndex"), Integer)
        Me.Label1.ImeMode = CType(resources.GetObject("Label1.ImeMode"), System.Windows.Forms.ImeMode)
        Me.Label1.Location = CType(resources.GetObject("Label1.Location"), System.Drawing.Point)
        Me.Label1.Name = "Label1"
        Me.Label1.RightToLeft = CType(resources.GetObject("Label1.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.Label1.Size = CType(resources.GetObject("Label1.Size"), System.Drawing.Size)
        Me.Label1.TabIndex = CType(resources.GetObject("Label1.TabIndex"), Integer)
        Me.Label1.Text = resources.GetString("Label1.Text")
        Me.Label1.TextAlign = CType(resources.GetObject("Label1.TextAlign"), System.Drawing.ContentAlignment)
        Me.ToolTip1.SetToolTip(Me.Label1, resources.GetString("Label1.ToolTip"))
        Me.Label1.Visible = CType(resources.GetObject("Label1.Visible"), Boolean)
        '
        'grsexe
        '
        Me.grsexe.AccessibleDescription = CType(resources.GetObject("grsexe.AccessibleDescription"), String)
        Me.grsexe.AccessibleName = CType(resources.GetObject("grsexe.AccessibleName"), String)
        Me.grsexe.Anchor = CType(resources.GetObject("grsexe.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.grsexe.BackgroundImage = CType(resources.GetObject("grsexe.BackgroundImage"), System.Drawing.Image)
        Me.grsexe.Controls.AddRange(New System.Windows.Forms.Control() {Me.optf, Me.opth})
        Me.grsexe.Dock = CType(resources.GetObject("grsexe.Dock"), System.Windows.Forms.DockStyle)
        Me.grsexe.Enabled = CType(resources.GetObject("grsexe.Enabled"), Boolean)
        Me.grsexe.Font = CType(resources.GetObject("grsexe.Font"), System.Drawing.Font)
        Me.grsexe.ImeMode = CType(resources.GetObject("grsexe.ImeMode"), System.Windows.Forms.ImeMode)
        Me.grsexe.Location = CType(resources.GetObject("grsexe.Location"), System.Drawing.Point)
        Me.grsexe.Name = "grsexe"
        Me.grsexe.RightToLeft = CType(resources.GetObject("grsexe.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.grsexe.Size = CType(resources.GetObject("grsexe.Size"), System.Drawing.Size)
        Me.grsexe.TabIndex = CType(resources.GetObject("grsexe.TabIndex"), Integer)
        Me.grsexe.TabStop = False
        Me.grsexe.Text = resources.GetString("grsexe.Text")
        Me.ToolTip1.SetToolTip(Me.grsexe, resources.GetString("grsexe.ToolTip"))
        Me.grsexe.Visible = CType(resources.GetObject("grsexe.Visible"), Boolean)
        '
        'optf
        '
        Me.optf.AccessibleDescription = CType(resources.GetObject("optf.AccessibleDescription"), String)
        Me.optf.AccessibleName = CType(resources.GetObject("optf.AccessibleName"), String)
        Me.optf.Anchor = CType(resources.GetObject("optf.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.optf.Appearance = CType(resources.GetObject("optf.Appearance"), System.Windows.Forms.Appearance)
        Me.optf.BackgroundImage = CType(resources.GetObject("optf.BackgroundImage"), System.Drawing.Image)
        Me.optf.CheckAlign = CType(resources.GetObject("optf.CheckAlign"), System.Drawing.ContentAlignment)
        Me.optf.Dock = CType(resources.GetObject("optf.Dock"), System.Windows.Forms.DockStyle)
        Me.optf.Enabled = CType(resources.GetObject("optf.Enabled"), Boolean)
        Me.optf.FlatStyle = CType(resources.GetObject("optf.FlatStyle"), System.Windows.Forms.FlatStyle)
        Me.optf.Font = CType(resources.GetObject("optf.Font"), System.Drawing.Font)
        Me.optf.Image = CType(resources.GetObject("optf.Image"), System.Drawing.Image)
        Me.optf.ImageAlign = CType(resources.GetObject("optf.ImageAlign"), System.Drawing.ContentAlignment)
        Me.optf.ImageIndex = CType(resources.GetObject("optf.ImageIndex"), Integer)
        Me.optf.ImeMode = CType(resources.GetObject("optf.ImeMode"), System.Windows.Forms.ImeMode)
        Me.optf.Location = CType(resources.GetObject("optf.Location"), System.Drawing.Point)
        Me.optf.Name = "optf"
        Me.optf.RightToLeft = CType(resources.GetObject("optf.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.optf.Size = CType(resources.GetObject("optf.Size"), System.Drawing.Size)
        Me.optf.TabIndex = CType(resources.GetObject("optf.TabIndex"), Integer)
        Me.optf.Text = resources.GetString("optf.Text")
        Me.optf.TextAlign = CType(resources.GetObject("optf.TextAlign"), System.Drawing.ContentAlignment)
        Me.ToolTip1.SetToolTip(Me.optf, resources.GetString("optf.ToolTip"))
        Me.optf.Visible = CType(resources.GetObject("optf.Visible"), Boolean)
        '
        'opth
        '
        Me.opth.AccessibleDescription = CType(resources.GetObject("opth.AccessibleDescription"), String)
        Me.opth.AccessibleName = CType(resources.GetObject("opth.AccessibleName"), String)
        Me.opth.Anchor = CType(resources.GetObject("opth.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.opth.Appearance = CType(resources.GetObject("opth.Appearance"), System.Windows.Forms.Appearance)
        Me.opth.BackgroundImage = CType(resources.GetObject("opth.BackgroundImage"), System.Drawing.Image)
        Me.opth.CheckAlign = CType(resources.GetObject("opth.CheckAlign"), System.Drawing.ContentAlignment)
        Me.opth.Checked = True
        Me.opth.Dock = CType(resources.GetObject("opth.Dock"), System.Windows.Forms.DockStyle)
        Me.opth.Enabled = CType(resources.GetObject("opth.Enabled"), Boolean)
        Me.opth.FlatStyle = CType(resources.GetObject("opth.FlatStyle"), System.Windows.Forms.FlatStyle)
        Me.opth.Font = CType(resources.GetObject("opth.Font"), System.Drawing.Font)
        Me.opth.Image = CType(resources.GetObject("opth.Image"), System.Drawing.Image)
        Me.opth.ImageAlign = CType(resources.GetObject("opth.ImageAlign"), System.Drawing.ContentAlignment)
        Me.opth.ImageIndex = CType(resources.GetObject("opth.ImageIndex"), Integer)
        Me.opth.ImeMode = CType(resources.GetObject("opth.ImeMode"), System.Windows.Forms.ImeMode)
        Me.opth.Location = CType(resources.GetObject("opth.Location"), System.Drawing.Point)
        Me.opth.Name = "opth"
        Me.opth.RightToLeft = CType(resources.GetObject("opth.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.opth.Size = CType(resources.GetObject("opth.Size"), System.Drawing.Size)
        Me.opth.TabIndex = CType(resources.GetObject("opth.TabIndex"), Integer)
        Me.opth.TabStop = True
        Me.opth.Text = resources.GetString("opth.Text")
        Me.opth.TextAlign = CType(resources.GetObject("opth.TextAlign"), System.Drawing.ContentAlignment)
        Me.ToolTip1.SetToolTip(Me.opth, resources.GetString("opth.ToolTip"))
        Me.opth.Visible = CType(resources.GetObject("opth.Visible"), Boolean)
        '
        'txtseigneurie
        '
        Me.txtseigneurie.AccessibleDescription = CType(resources.GetObject("txtseigneurie.AccessibleDescription"), String)
        Me.txtseigneurie.AccessibleName = CType(resources.GetObject("txtseigneurie.AccessibleName"), String)
        Me.txtseigneurie.Anchor = CType(resources.GetObject("txtseigneurie.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.txtseigneurie.AutoSize = CType(resources.GetObject("txtseigneurie.AutoSize"), Boolean)
        Me.txtseigneurie.BackgroundImage = CType(resources.GetObject("txtseigneurie.BackgroundImage"), System.Drawing.Image)
        Me.txtseigneurie.Dock = CType(resources.GetObject("txtseigneurie.Dock"), System.Windows.Forms.DockStyle)
        Me.txtseigneurie.Enabled = CType(resources.GetObject("txtseigneurie.Enabled"), Boolean)
        Me.txtseigneurie.Font = CType(resources.GetObject("txtseigneurie.Font"), System.Drawing.Font)
        Me.txtseigneurie.ImeMode = CType(resources.GetObject("txtseigneurie.ImeMode"), System.Windows.Forms.ImeMode)
        Me.txtseigneurie.Location = CType(resources.GetObject("txtseigneurie.Location"), System.Drawing.Point)
        Me.txtseigneurie.MaxLength = CType(resources.GetObject("txtseigneurie.MaxLength"), Integer)
        Me.txtseigneurie.Multiline = CType(resources.GetObject("txtseigneurie.Multiline"), Boolean)
        Me.txtseigneurie.Name = "txtseigneurie"
        Me.txtseigneurie.PasswordChar = CType(resources.GetObject("txtseigneurie.PasswordChar"), Char)
        Me.txtseigneurie.RightToLeft = CType(resources.GetObject("txtseigneurie.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.txtseigneurie.ScrollBars = CType(resources.GetObject("txtseigneurie.ScrollBars"), System.Windows.Forms.ScrollBars)
        Me.txtseigneurie.Size = CType(resources.GetObject("txtseigneurie.Size"), System.Drawing.Size)
        Me.txtseigneurie.TabIndex = CType(resources.GetObject("txtseigneurie.TabIndex"), Integer)
        Me.txtseigneurie.Text = resources.GetString("txtseigneurie.Text")
        Me.txtseigneurie.TextAlign = CType(resources.GetObject("txtseigneurie.TextAlign"), System.Windows.Forms.HorizontalAlignment)
        Me.ToolTip1.SetToolTip(Me.txtseigneurie, resources.GetString("txtseigneurie.ToolTip"))
        Me.txtseigneurie.Visible = CType(resources.GetObject("txtseigneurie.Visible"), Boolean)
        Me.txtseigneurie.WordWrap = CType(resources.GetObject("txtseigneurie.WordWrap"), Boolean)
        '
        'txtseigneur
        '
        Me.txtseigneur.AccessibleDescription = CType(resources.GetObject("txtseigneur.AccessibleDescription"), String)
        Me.txtseigneur.AccessibleName = CType(resources.GetObject("txtseigneur.AccessibleName"), String)
        Me.txtseigneur.Anchor = CType(resources.GetObject("txtseigneur.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.txtseigneur.AutoSize = CType(resources.GetObject("txtseigneur.AutoSize"), Boolean)
        Me.txtseigneur.BackgroundImage = CType(resources.GetObject("txtseigneur.BackgroundImage"), System.Drawing.Image)
        Me.txtseigneur.Dock = CType(resources.GetObject("txtseigneur.Dock"), System.Windows.Forms.DockStyle)
        Me.txtseigneur.Enabled = CType(resources.GetObject("txtseigneur.Enabled"), Boolean)
        Me.txtseigneur.Font = CType(resources.GetObject("txtseigneur.Font"), System.Drawing.Font)
        Me.txtseigneur.ImeMode = CType(resources.GetObject("txtseigneur.ImeMode"), System.Windows.Forms.ImeMode)
        Me.txtseigneur.Location = CType(resources.GetObject("txtseigneur.Location"), System.Drawing.Point)
        Me.txtseigneur.MaxLength = CType(resources.GetObject("txtseigneur.MaxLength"), Integer)
        Me.txtseigneur.Multiline = CType(resources.GetObject("txtseigneur.Multiline"), Boolean)
        Me.txtseigneur.Name = "txtseigneur"
        Me.txtseigneur.PasswordChar = CType(resources.GetObject("txtseigneur.PasswordChar"), Char)
        Me.txtseigneur.RightToLeft = CType(resources.GetObject("txtseigneur.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.txtseigneur.ScrollBars = CType(resources.GetObject("txtseigneur.ScrollBars"), System.Windows.Forms.ScrollBars)
        Me.txtseigneur.Size = CType(resources.GetObject("txtseigneur.Size"), System.Drawing.Size)
        Me.txtseigneur.TabIndex = CType(resources.GetObject("txtseigneur.TabIndex"), Integer)
        Me.txtseigneur.Text = resources.GetString("txtseigneur.Text")
        Me.txtseigneur.TextAlign = CType(resources.GetObject("txtseigneur.TextAlign"), System.Windows.Forms.HorizontalAlignment)
        Me.ToolTip1.SetToolTip(Me.txtseigneur, resources.GetString("txtseigneur.ToolTip"))
        Me.txtseigneur.Visible = CType(resources.GetObject("txtseigneur.Visible"), Boolean)
        Me.txtseigneur.WordWrap = CType(resources.GetObject("txtseigneur.WordWrap"), Boolean)
        '
        'txtusager
        '
        Me.txtusager.AccessibleDescription = CType(resources.GetObject("txtusager.AccessibleDescription"), String)
        Me.txtusager.AccessibleName = CType(resources.GetObject("txtusager.AccessibleName"), String)
        Me.txtusager.Anchor = CType(resources.GetObject("txtusager.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.txtusager.AutoSize = CType(resources.GetObject("txtusager.AutoSize"), Boolean)
        Me.txtusager.BackgroundImage = CType(resources.GetObject("txtusager.BackgroundImage"), System.Drawing.Image)
        Me.txtusager.Dock = CType(resources.GetObject("txtusager.Dock"), System.Windows.Forms.DockStyle)
        Me.txtusager.Enabled = CType(resources.GetObject("txtusager.Enabled"), Boolean)
        Me.txtusager.Font = CType(resources.GetObject("txtusager.Font"), System.Drawing.Font)
        Me.txtusager.ImeMode = CType(resources.GetObject("txtusager.ImeMode"), System.Windows.Forms.ImeMode)
        Me.txtusager.Location = CType(resources.GetObject("txtusager.Location"), System.Drawing.Point)
        Me.txtusager.MaxLength = CType(resources.GetObject("txtusager.MaxLength"), Integer)
        Me.txtusager.Multiline = CType(resources.GetObject("txtusager.Multiline"), Boolean)
        Me.txtusager.Name = "txtusager"
        Me.txtusager.PasswordChar = CType(resources.GetObject("txtusager.PasswordChar"), Char)
        Me.txtusager.RightToLeft = CType(resources.GetObject("txtusager.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.txtusager.ScrollBars = CType(resources.GetObject("txtusager.ScrollBars"), System.Windows.Forms.ScrollBars)
        Me.txtusager.Size = CType(resources.GetObject("txtusager.Size"), System.Drawing.Size)
        Me.txtusager.TabIndex = CType(resources.GetObject("txtusager.TabIndex"), Integer)
        Me.txtusager.Text = resources.GetString("txtusager.Text")
        Me.txtusager.TextAlign = CType(resources.GetObject("txtusager.TextAlign"), System.Windows.Forms.HorizontalAlignment)
        Me.ToolTip1.SetToolTip(Me.txtusager, resources.GetString("txtusager.ToolTip"))
        Me.txtusager.Visible = CType(resources.GetObject("txtusager.Visible"), Boolean)
        Me.txtusager.WordWrap = CType(resources.GetObject("txtusager.WordWrap"), Boolean)
        '
        'Label9
        '
        Me.Label9.AccessibleDescription = CType(resources.GetObject("Label9.AccessibleDescription"), String)
        Me.Label9.AccessibleName = CType(resources.GetObject("Label9.AccessibleName"), String)
        Me.Label9.Anchor = CType(resources.GetObject("Label9.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.Label9.AutoSize = CType(resources.GetObject("Label9.AutoSize"), Boolean)
        Me.Label9.Dock = CType(resources.GetObject("Label9.Dock"), System.Windows.Forms.DockStyle)
        Me.Label9.Enabled = CType(resources.GetObject("Label9.Enabled"), Boolean)
        Me.Label9.Font = CType(resources.GetObject("Label9.Font"), System.Drawing.Font)
        Me.Label9.Image = CType(resources.GetObject("Label9.Image"), System.Drawing.Image)
        Me.Label9.ImageAlign = CType(resources.GetObject("Label9.ImageAlign"), System.Drawing.ContentAlignment)
        Me.Label9.ImageIndex = CType(resources.GetObject("Label9.ImageIndex"), Integer)
        Me.Label9.ImeMode = CType(resources.GetObject("Label9.ImeMode"), System.Windows.Forms.ImeMode)
        Me.Label9.Location = CType(resources.GetObject("Label9.Location"), System.Drawing.Point)
        Me.Label9.Name = "Label9"
        Me.Label9.RightToLeft = CType(resources.GetObject("Label9.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.Label9.Size = CType(resources.GetObject("Label9.Size"), System.Drawing.Size)
        Me.Label9.TabIndex = CType(resources.GetObject("Label9.TabIndex"), Integer)
        Me.Label9.Text = resources.GetString("Label9.Text")
        Me.Label9.TextAlign = CType(resources.GetObject("Label9.TextAlign"), System.Drawing.ContentAlignment)
        Me.ToolTip1.SetToolTip(Me.Label9, resources.GetString("Label9.ToolTip"))
        Me.Label9.Visible = CType(resources.GetObject("Label9.Visible"), Boolean)
        '
        'Label8
        '
        Me.Label8.AccessibleDescription = CType(resources.GetObject("Label8.AccessibleDescription"), String)
        Me.Label8.AccessibleName = CType(resources.GetObject("Label8.AccessibleName"), String)
        Me.Label8.Anchor = CType(resources.GetObject("Label8.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.Label8.AutoSize = CType(resources.GetObject("Label8.AutoSize"), Boolean)
        Me.Label8.Dock = CType(resources.GetObject("Label8.Dock"), System.Windows.Forms.DockStyle)
        Me.Label8.Enabled = CType(resources.GetObject("Label8.Enabled"), Boolean)
        Me.Label8.Font = CType(resources.GetObject("Label8.Font"), System.Drawing.Font)
        Me.Label8.Image = CType(resources.GetObject("Label8.Image"), System.Drawing.Image)
        Me.Label8.ImageAlign = CType(resources.GetObject("Label8.ImageAlign"), System.Drawing.ContentAlignment)
        Me.Label8.ImageIndex = CType(resources.GetObject("Label8.ImageIndex"), Integer)
        Me.Label8.ImeMode = CType(resources.GetObject("Label8.ImeMode"), System.Windows.Forms.ImeMode)
        Me.Label8.Location = CType(resources.GetObject("Label8.Location"), System.Drawing.Point)
        Me.Label8.Name = "Label8"
        Me.Label8.RightToLeft = CType(resources.GetObject("Label8.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.Label8.Size = CType(resources.GetObject("Label8.Size"), System.Drawing.Size)
        Me.Label8.TabIndex = CType(resources.GetObject("Label8.TabIndex"), Integer)
        Me.Label8.Text = resources.GetString("Label8.Text")
        Me.Label8.TextAlign = CType(resources.GetObject("Label8.TextAlign"), System.Drawing.ContentAlignment)
        Me.ToolTip1.SetToolTip(Me.Label8, resources.GetString("Label8.ToolTip"))
        Me.Label8.Visible = CType(resources.GetObject("Label8.Visible"), Boolean)
        '
        'Label7
        '
        Me.Label7.AccessibleDescription = CType(resources.GetObject("Label7.AccessibleDescription"), String)
        Me.Label7.AccessibleName = CType(resources.GetObject("Label7.AccessibleName"), String)
        Me.Label7.Anchor = CType(resources.GetObject("Label7.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.Label7.AutoSize = CType(resources.GetObject("Label7.AutoSize"), Boolean)
        Me.Label7.Dock = CType(resources.GetObject("Label7.Dock"), System.Windows.Forms.DockStyle)
        Me.Label7.Enabled = CType(resources.GetObject("Label7.Enabled"), Boolean)
        Me.Label7.Font = CType(resources.GetObject("Label7.Font"), System.Drawing.Font)
        Me.Label7.Image = CType(resources.GetObject("Label7.Image"), System.Drawing.Image)
        Me.Label7.ImageAlign = CType(resources.GetObject("Label7.ImageAlign"), System.Drawing.ContentAlignment)
        Me.Label7.ImageIndex = CType(resources.GetObject("Label7.ImageIndex"), Integer)
        Me.Label7.ImeMode = CType(resources.GetObject("Label7.ImeMode"), System.Windows.Forms.ImeMode)
        Me.Label7.Location = CType(resources.GetObject("Label7.Location"), System.Drawing.Point)
        Me.Label7.Name = "Label7"
        Me.Label7.RightToLeft = CType(resources.GetObject("Label7.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.Label7.Size = CType(resources.GetObject("Label7.Size"), System.Drawing.Size)
        Me.Label7.TabIndex = CType(resources.GetObject("Label7.TabIndex"), Integer)
        Me.Label7.Text = resources.GetString("Label7.Text")
        Me.Label7.TextAlign = CType(resources.GetObject("Label7.TextAlign"), System.Drawing.ContentAlignment)
        Me.ToolTip1.SetToolTip(Me.Label7, resources.GetString("Label7.ToolTip"))
        Me.Label7.Visible = CType(resources.GetObject("Label7.Visible"), Boolean)
        '
        'cbostyle
        '
        Me.cbostyle.AccessibleDescription = CType(resources.GetObject("cbostyle.AccessibleDescription"), String)
        Me.cbostyle.AccessibleName = CType(resources.GetObject("cbostyle.AccessibleName"), String)
        Me.cbostyle.Anchor = CType(resources.GetObject("cbostyle.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.cbostyle.BackgroundImage = CType(resources.GetObject("cbostyle.BackgroundImage"), System.Drawing.Image)
        Me.cbostyle.Dock = CType(resources.GetObject("cbostyle.Dock"), System.Windows.Forms.DockStyle)
        Me.cbostyle.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbostyle.Enabled = CType(resources.GetObject("cbostyle.Enabled"), Boolean)
        Me.cbostyle.Font = CType(resources.GetObject("cbostyle.Font"), System.Drawing.Font)
        Me.cbostyle.ImeMode = CType(resources.GetObject("cbostyle.ImeMode"), System.Windows.Forms.ImeMode)
        Me.cbostyle.IntegralHeight = CType(resources.GetObject("cbostyle.IntegralHeight"), Boolean)
        Me.cbostyle.ItemHeight = CType(resources.GetObject("cbostyle.ItemHeight"), Integer)
        Me.cbostyle.Items.AddRange(New Object() {resources.GetString("cbostyle.Items.Items"), resources.GetString("cbostyle.Items.Items1"), resources.GetString("cbostyle.Items.Items2"), resources.GetString("cbostyle.Items.Items3"), resources.GetString("cbostyle.Items.Items4"), resources.GetString("cbostyle.Items.Items5"), resources.GetString("cbostyle.Items.Items6"), resources.GetString("cbostyle.Items.Items7")})
        Me.cbostyle.Location = CType(resources.GetObject("cbostyle.Location"), System.Drawing.Point)
        Me.cbostyle.MaxDropDownItems = CType(resources.GetObject("cbostyle.MaxDropDownItems"), Integer)
        Me.cbostyle.MaxLength = CType(resources.GetObject("cbostyle.MaxLength"), Integer)
        Me.cbostyle.Name = "cbostyle"
        Me.cbostyle.RightToLeft = CType(resources.GetObject("cbostyle.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.cbostyle.Size = CType(resources.GetObject("cbostyle.Size"), System.Drawing.Size)
        Me.cbostyle.TabIndex = CType(resources.GetObject("cbostyle.TabIndex"), Integer)
        Me.cbostyle.Text = resources.GetString("cbostyle.Text")
        Me.ToolTip1.SetToolTip(Me.cbostyle, resources.GetString("cbostyle.ToolTip"))
        Me.cbostyle.Visible = CType(resources.GetObject("cbostyle.Visible"), Boolean)
        '
        'Label4
        '
        Me.Label4.AccessibleDescription = CType(resources.GetObject("Label4.AccessibleDescription"), String)
        Me.Label4.AccessibleName = CType(resources.GetObject("Label4.AccessibleName"), String)
        Me.Label4.Anchor = CType(resources.GetObject("Label4.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.Label4.AutoSize = CType(resources.GetObject("Label4.AutoSize"), Boolean)
        Me.Label4.Dock = CType(resources.GetObject("Label4.Dock"), System.Windows.Forms.DockStyle)
        Me.Label4.Enabled = CType(resources.GetObject("Label4.Enabled"), Boolean)
        Me.Label4.Font = CType(resources.GetObject("Label4.Font"), System.Drawing.Font)
        Me.Label4.Image = CType(resources.GetObject("Label4.Image"), System.Drawing.Image)
        Me.Label4.ImageAlign = CType(resources.GetObject("Label4.ImageAlign"), System.Drawing.ContentAlignment)
        Me.Label4.ImageIndex = CType(resources.GetObject("Label4.ImageIndex"), Integer)
        Me.Label4.ImeMode = CType(resources.GetObject("Label4.ImeMode"), System.Windows.Forms.ImeMode)
        Me.Label4.Location = CType(resources.GetObject("Label4.Location"), System.Drawing.Point)
        Me.Label4.Name = "Label4"
        Me.Label4.RightToLeft = CType(resources.GetObject("Label4.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.Label4.Size = CType(resources.GetObject("Label4.Size"), System.Drawing.Size)
        Me.Label4.TabIndex = CType(resources.GetObject("Label4.TabIndex"), Integer)
        Me.Label4.Text = resources.GetString("Label4.Text")
        Me.Label4.TextAlign = CType(resources.GetObject("Label4.TextAlign"), System.Drawing.ContentAlignment)
        Me.ToolTip1.SetToolTip(Me.Label4, resources.GetString("Label4.ToolTip"))
        Me.Label4.Visible = CType(resources.GetObject("Label4.Visible"), Boolean)
        '
        'cmdenregistrer
        '
        Me.cmdenregistrer.AccessibleDescription = CType(resources.GetObject("cmdenregistrer.AccessibleDescription"), String)
        Me.cmdenregistrer.AccessibleName = CType(resources.GetObject("cmdenregistrer.AccessibleName"), String)
        Me.cmdenregistrer.Anchor = CType(resources.GetObject("cmdenregistrer.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.cmdenregistrer.BackgroundImage = CType(resources.GetObject("cmdenregistrer.BackgroundImage"), System.Drawing.Image)
        Me.cmdenregistrer.Dock = CType(resources.GetObject("cmdenregistrer.Dock"), System.Windows.Forms.DockStyle)
        Me.cmdenregistrer.Enabled = CType(resources.GetObject("cmdenregistrer.Enabled"), Boolean)
        Me.cmdenregistrer.FlatStyle = CType(resources.GetObject("cmdenregistrer.FlatStyle"), System.Windows.Forms.FlatStyle)
        Me.cmdenregistrer.Font = CType(resources.GetObject("cmdenregistrer.Font"), System.Drawing.Font)
        Me.cmdenregistrer.Image = CType(resources.GetObject("cmdenregistrer.Image"), System.Drawing.Image)
        Me.cmdenregistrer.ImageAlign = CType(resources.GetObject("cmdenregistrer.ImageAlign"), System.Drawing.ContentAlignment)
        Me.cmdenregistrer.ImageIndex = CType(resources.GetObject("cmdenregistrer.ImageIndex"), Integer)
        Me.cmdenregistrer.ImeMode = CType(resources.GetObject("cmdenregistrer.ImeMode"), System.Windows.Forms.ImeMode)
        Me.cmdenregistrer.Location = CType(resources.GetObject("cmdenregistrer.Location"), System.Drawing.Point)
        Me.cmdenregistrer.Name = "cmdenregistrer"
        Me.cmdenregistrer.RightToLeft = CType(resources.GetObject("cmdenregistrer.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.cmdenregistrer.Size = CType(resources.GetObject("cmdenregistrer.Size"), System.Drawing.Size)
        Me.cmdenregistrer.TabIndex = CType(resources.GetObject("cmdenregistrer.TabIndex"), Integer)
        Me.cmdenregistrer.Text = resources.GetString("cmdenregistrer.Text")
        Me.cmdenregistrer.TextAlign = CType(resources.GetObject("cmdenregistrer.TextAlign"), System.Drawing.ContentAlignment)
        Me.ToolTip1.SetToolTip(Me.cmdenregistrer, resources.GetString("cmdenregistrer.ToolTip"))
        Me.cmdenregistrer.Visible = CType(resources.GetObject("cmdenregistrer.Visible"), Boolean)
        '
        'cmdquitter
        '
        Me.cmdquitter.AccessibleDescription = CType(resources.GetObject("cmdquitter.AccessibleDescription"), String)
        Me.cmdquitter.AccessibleName = CType(resources.GetObject("cmdquitter.AccessibleName"), String)
        Me.cmdquitter.Anchor = CType(resources.GetObject("cmdquitter.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.cmdquitter.BackgroundImage = CType(resources.GetObject("cmdquitter.BackgroundImage"), System.Drawing.Image)
        Me.cmdquitter.Dock = CType(resources.GetObject("cmdquitter.Dock"), System.Windows.Forms.DockStyle)
        Me.cmdquitter.Enabled = CType(resources.GetObject("cmdquitter.Enabled"), Boolean)
        Me.cmdquitter.FlatStyle = CType(resources.GetObject("cmdquitter.FlatStyle"), System.Windows.Forms.FlatStyle)
        Me.cmdquitter.Font = CType(resources.GetObject("cmdquitter.Font"), System.Drawing.Font)
        Me.cmdquitter.Image = CType(resources.GetObject("cmdquitter.Image"), System.Drawing.Image)
        Me.cmdquitter.ImageAlign = CType(resources.GetObject("cmdquitter.ImageAlign"), System.Drawing.ContentAlignment)
        Me.cmdquitter.ImageIndex = CType(resources.GetObject("cmdquitter.ImageIndex"), Integer)
        Me.cmdquitter.ImeMode = CType(resources.GetObject("cmdquitter.ImeMode"), System.Windows.Forms.ImeMode)
        Me.cmdquitter.Location = CType(resources.GetObject("cmdquitter.Location"), System.Drawing.Point)
        Me.cmdquitter.Name = "cmdquitter"
        Me.cmdquitter.RightToLeft = CType(resources.GetObject("cmdquitter.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.cmdquitter.Size = CType(resources.GetObject("cmdquitter.Size"), System.Drawing.Size)
        Me.cmdquitter.TabIndex = CType(resources.GetObject("cmdquitter.TabIndex"), Integer)
        Me.cmdquitter.Text = resources.GetString("cmdquitter.Text")
        Me.cmdquitter.TextAlign = CType(resources.GetObject("cmdquitter.TextAlign"), System.Drawing.ContentAlignment)
        Me.ToolTip1.SetToolTip(Me.cmdquitter, resources.GetString("cmdquitter.ToolTip"))
        Me.cmdquitter.Visible = CType(resources.GetObject("cmdquitter.Visible"), Boolean)
        '
        'picaide3
        '
        Me.picaide3.AccessibleDescription = CType(resources.GetObject("picaide3.AccessibleDescription"), String)
        Me.picaide3.AccessibleName = CType(resources.GetObject("picaide3.AccessibleName"), String)
        Me.picaide3.Anchor = CType(resources.GetObject("picaide3.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.picaide3.BackgroundImage = CType(resources.GetObject("picaide3.BackgroundImage"), System.Drawing.Image)
        Me.picaide3.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.picaide3.Dock = CType(resources.GetObject("picaide3.Dock"), System.Windows.Forms.DockStyle)
        Me.picaide3.Enabled = CType(resources.GetObject("picaide3.Enabled"), Boolean)
        Me.picaide3.Font = CType(resources.GetObject("picaide3.Font"), System.Drawing.Font)
        Me.picaide3.Image = CType(resources.GetObject("picaide3.Image"), System.Drawing.Bitmap)
        Me.picaide3.ImeMode = CType(resources.GetObject("picaide3.ImeMode"), System.Windows.Forms.ImeMode)
        Me.picaide3.Location = CType(resources.GetObject("picaide3.Location"), System.Drawing.Point)
        Me.picaide3.Name = "picaide3"
        Me.picaide3.RightToLeft = CType(resources.GetObject("picaide3.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.picaide3.Size = CType(resources.GetObject("picaide3.Size"), System.Drawing.Size)
        Me.picaide3.SizeMode = CType(resources.GetObject("picaide3.SizeMode"), System.Windows.Forms.PictureBoxSizeMode)
        Me.picaide3.TabIndex = CType(resources.GetObject("picaide3.TabIndex"), Integer)
        Me.picaide3.TabStop = False
        Me.picaide3.Text = resources.GetString("picaide3.Text")
        Me.ToolTip1.SetToolTip(Me.picaide3, resources.GetString("picaide3.ToolTip"))
        Me.picaide3.Visible = CType(resources.GetObject("picaide3.Visible"), Boolean)
        '
        'ToolTip1
        '
        Me.ToolTip1.AutomaticDelay = 2000
        '
        'PictureBox1
        '
        Me.PictureBox1.AccessibleDescription = CType(resources.GetObject("PictureBox1.AccessibleDescription"), String)
        Me.PictureBox1.AccessibleName = CType(resources.GetObject("PictureBox1.AccessibleName"), String)
        Me.PictureBox1.Anchor = CType(resources.GetObject("PictureBox1.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.PictureBox1.BackgroundImage = CType(resources.GetObject("PictureBox1.BackgroundImage"), System.Drawing.Image)
        Me.PictureBox1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.PictureBox1.Dock = CType(resources.GetObject("PictureBox1.Dock"), System.Windows.Forms.DockStyle)
        Me.PictureBox1.Enabled = CType(resources.GetObject("PictureBox1.Enabled"), Boolean)
        Me.PictureBox1.Font = CType(resources.GetObject("PictureBox1.Font"), System.Drawing.Font)
        Me.PictureBox1.Image = CType(resources.GetObject("PictureBox1.Image"), System.Drawing.Bitmap)
        Me.PictureBox1.ImeMode = CType(resources.GetObject("PictureBox1.ImeMode"), System.Windows.Forms.ImeMode)
        Me.PictureBox1.Location = CType(resources.GetObject("PictureBox1.Location"), System.Drawing.Point)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.RightToLeft = CType(resources.GetObject("PictureBox1.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.PictureBox1.Size = CType(resources.GetObject("PictureBox1.Size"), System.Drawing.Size)
        Me.PictureBox1.SizeMode = CType(resources.GetObject("PictureBox1.SizeMode"), System.Windows.Forms.PictureBoxSizeMode)
        Me.PictureBox1.TabIndex = CType(resources.GetObject("PictureBox1.TabIndex"), Integer)
        Me.PictureBox1.TabStop = False
        Me.PictureBox1.Text = resources.GetString("PictureBox1.Text")
        Me.ToolTip1.SetToolTip(Me.PictureBox1, resources.GetString("PictureBox1.ToolTip"))
        Me.PictureBox1.Visible = CType(resources.GetObject("PictureBox1.Visible"), Boolean)
        '
        'lbl1
        '
        Me.lbl1.AccessibleDescription = CType(resources.GetObject("lbl1.AccessibleDescription"), String)
        Me.lbl1.AccessibleName = CType(resources.GetObject("lbl1.AccessibleName"), String)
        Me.lbl1.Anchor = CType(resources.GetObject("lbl1.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.lbl1.AutoSize = CType(resources.GetObject("lbl1.AutoSize"), Boolean)
        Me.lbl1.Dock = CType(resources.GetObject("lbl1.Dock"), System.Windows.Forms.DockStyle)
        Me.lbl1.Enabled = CType(resources.GetObject("lbl1.Enabled"), Boolean)
        Me.lbl1.Font = CType(resources.GetObject("lbl1.Font"), System.Drawing.Font)
        Me.lbl1.Image = CType(resources.GetObject("lbl1.Image"), System.Drawing.Image)
        Me.lbl1.ImageAlign = CType(resources.GetObject("lbl1.ImageAlign"), System.Drawing.ContentAlignment)
        Me.lbl1.ImageIndex = CType(resources.GetObject("lbl1.ImageIndex"), Integer)
        Me.lbl1.ImeMode = CType(resources.GetObject("lbl1.ImeMode"), System.Windows.Forms.ImeMode)
        Me.lbl1.Location = CType(resources.GetObject("lbl1.Location"), System.Drawing.Point)
        Me.lbl1.Name = "lbl1"
        Me.lbl1.RightToLeft = CType(resources.GetObject("lbl1.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.lbl1.Size = CType(resources.GetObject("lbl1.Size"), System.Drawing.Size)
        Me.lbl1.TabIndex = CType(resources.GetObject("lbl1.TabIndex"), Integer)
        Me.lbl1.Text = resources.GetString("lbl1.Text")
        Me.lbl1.TextAlign = CType(resources.GetObject("lbl1.TextAlign"), System.Drawing.ContentAlignment)
        Me.ToolTip1.SetToolTip(Me.lbl1, resources.GetString("lbl1.ToolTip"))
        Me.lbl1.Visible = CType(resources.GetObject("lbl1.Visible"), Boolean)
        '
        'Label10
        '
        Me.Label10.AccessibleDescription = CType(resources.GetObject("Label10.AccessibleDescription"), String)
        Me.Label10.AccessibleName = CType(resources.GetObject("Label10.AccessibleName"), String)
        Me.Label10.Anchor = CType(resources.GetObject("Label10.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.Label10.AutoSize = CType(resources.GetObject("Label10.AutoSize"), Boolean)
        Me.Label10.Dock = CType(resources.GetObject("Label10.Dock"), System.Windows.Forms.DockStyle)
        Me.Label10.Enabled = CType(resources.GetObject("Label10.Enabled"), Boolean)
        Me.Label10.Font = CType(resources.GetObject("Label10.Font"), System.Drawing.Font)
        Me.Label10.Image = CType(resources.GetObject("Label10.Image"), System.Drawing.Image)
        Me.Label10.ImageAlign = CType(resources.GetObject("Label10.ImageAlign"), System.Drawing.ContentAlignment)
        Me.Label10.ImageIndex = CType(resources.GetObject("Label10.ImageIndex"), Integer)
        Me.Label10.ImeMode = CType(resources.GetObject("Label10.ImeMode"), System.Windows.Forms.ImeMode)
        Me.Label10.Location = CType(resources.GetObject("Label10.Location"), System.Drawing.Point)
        Me.Label10.Name = "Label10"
        Me.Label10.RightToLeft = CType(resources.GetObject("Label10.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.Label10.Size = CType(resources.GetObject("Label10.Size"), System.Drawing.Size)
        Me.Label10.TabIndex = CType(resources.GetObject("Label10.TabIndex"), Integer)
        Me.Label10.Text = resources.GetString("Label10.Text")
        Me.Label10.TextAlign = CType(resources.GetObject("Label10.TextAlign"), System.Drawing.ContentAlignment)
        Me.ToolTip1.SetToolTip(Me.Label10, resources.GetString("Label10.ToolTip"))
        Me.Label10.Visible = CType(resources.GetObject("Label10.Visible"), Boolean)
        '
        'frmprofil
        '
        Me.AccessibleDescription = CType(resources.GetObject("$this.AccessibleDescription"), String)
        Me.AccessibleName = CType(resources.GetObject("$this.AccessibleName"), String)
        Me.Anchor = CType(resources.GetObject("$this.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.AutoScaleBaseSize = CType(resources.GetObject("$this.AutoScaleBaseSize"), System.Drawing.Size)
        Me.AutoScroll = CType(resources.GetObject("$this.AutoScroll"), Boolean)
        Me.AutoScrollMargin = CType(resources.GetObject("$this.AutoScrollMargin"), System.Drawing.Size)
        Me.AutoScrollMinSize = CType(resources.GetObject("$this.AutoScrollMinSize"), System.Drawing.Size)
        Me.BackgroundImage = CType(resources.GetObject("$this.BackgroundImage"), System.Drawing.Image)
        Me.ClientSize = CType(resources.GetObject("$this.ClientSize"), System.Drawing.Size)
        Me.Controls.AddRange(New System.Windows.Forms.Control() {Me.Label10, Me.lbl1, Me.PictureBox1, Me.picaide3, Me.cmdquitter, Me.cmdenregistrer, Me.GroupBox2, Me.GroupBox1, Me.Label2})
        Me.Dock = CType(resources.GetObject("$this.Dock"), System.Windows.Forms.DockStyle)
        Me.Enabled = CType(resources.GetObject("$this.Enabled"), Boolean)
        Me.Font = CType(resources.GetObject("$this.Font"), System.Drawing.Font)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.ImeMode = CType(resources.GetObject("$this.ImeMode"), System.Windows.Forms.ImeMode)
        Me.Location = CType(resources.GetObject("$this.Location"), System.Drawing.Point)
        Me.MaximumSize = CType(resources.GetObject("$this.MaximumSize"), System.Drawing.Size)
        Me.MinimumSize = CType(resources.GetObject("$this.MinimumSize"), System.Drawing.Size)
        Me.Name = "frmprofil"
        Me.RightToLeft = CType(resources.GetObject("$this.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.StartPosition = CType(resources.GetObject("$this.StartPosition"), System.Windows.Forms.FormStartPosition)
        Me.Text = resources.GetString("$this.Text")
        Me.ToolTip1.SetToolTip(Me, resources.GetString("$this.ToolTip"))
        Me.Visible = CType(resources.GetObject("$this.Visible"), Boolean)
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox2.ResumeLayout(False)
        Me.grsexe.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub

End Class
