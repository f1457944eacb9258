<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class ItemEditor
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(ItemEditor))
        Me.StatusStrip1 = New System.Windows.Forms.StatusStrip()
        Me.ToolStripStatusLabel1 = New System.Windows.Forms.ToolStripStatusLabel()
        Me.ToolStrip1 = New System.Windows.Forms.ToolStrip()
        Me.ToolStripDropDownButton1 = New System.Windows.Forms.ToolStripDropDownButton()
        Me.SaveToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator1 = New System.Windows.Forms.ToolStripSeparator()
        Me.CloseToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripDropDownButton2 = New System.Windows.Forms.ToolStripDropDownButton()
        Me.SearchToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.FindNextToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator2 = New System.Windows.Forms.ToolStripSeparator()
        Me.AddToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.RemoveToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.ListView1 = New System.Windows.Forms.ListView()
        Me.ColumnHeader1 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.Label1 = New System.Windows.Forms.Label()
        Me.TB_ID = New System.Windows.Forms.TextBox()
        Me.TB_Name = New System.Windows.Forms.TextBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Panel2 = New System.Windows.Forms.Panel()
        Me.Panel4 = New System.Windows.Forms.Panel()
        Me.TabControl1 = New System.Windows.Forms.TabControl()
        Me.TabPage1 = New System.Windows.Forms.TabPage()
        Me.CB_FLAG = New System.Windows.Forms.ComboBox()
        Me.NUD_RARITY = New System.Windows.Forms.NumericUpDown()
        Me.NUD_MAXPACK = New System.Windows.Forms.NumericUpDown()
        Me.NUD_LEVEL = New System.Windows.Forms.NumericUpDown()
        Me.CB_SHOPABLE = New System.Windows.Forms.ComboBox()
        Me.NUD_PRICE = New System.Windows.Forms.NumericUpDown()
        Me.CB_GENDER = New System.Windows.Forms.ComboBox()
        Me.CB_JOB = New System.Windows.Forms.ComboBox()
        Me.Label30 = New System.Windows.Forms.Label()
        Me.TB_MODEL = New System.Windows.Forms.TextBox()
        Me.Label16 = New System.Windows.Forms.Label()
        Me.TB_ICON = New System.Windows.Forms.TextBox()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.TB_Description = New System.Windows.Forms.TextBox()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.TabPage2 = New System.Windows.Forms.TabPage()
        Me.CB_DST_EFFECT3 = New System.Windows.Forms.ComboBox()
        Me.CB_DST_EFFECT2 = New System.Windows.Forms.ComboBox()
        Me.CB_DST_EFFECT1 = New System.Windows.Forms.ComboBox()
        Me.NUD_DST_VALUE3 = New System.Windows.Forms.NumericUpDown()
        Me.NUD_DST_VALUE2 = New System.Windows.Forms.NumericUpDown()
        Me.NUD_DST_VALUE1 = New System.Windows.Forms.NumericUpDown()
        Me.CB_HANDED = New System.Windows.Forms.ComboBox()
        Me.NUD_ATK_MAX = New System.Windows.Forms.NumericUpDown()
        Me.NUD_ATK_MIN = New System.Windows.Forms.NumericUpDown()
        Me.CB_ATKSPEED = New System.Windows.Forms.ComboBox()
        Me.Label21 = New System.Windows.Forms.Label()
        Me.Label22 = New System.Windows.Forms.Label()
        Me.Label19 = New System.Windows.Forms.Label()
        Me.Label20 = New System.Windows.Forms.Label()
        Me.Label18 = New System.Windows.Forms.Label()
        Me.Label17 = New System.Windows.Forms.Label()
        Me.Label15 = New System.Windows.Forms.Label()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.TabPage3 = New System.Windows.Forms.TabPage()
        Me.GroupBox2 = New System.Windows.Forms.GroupBox()
        Me.TB_TICKET_X = New System.Windows.Forms.TextBox()
        Me.Label29 = New System.Windows.Forms.Label()
        Me.Label28 = New System.Windows.Forms.Label()
        Me.TB_TICKET_Y = New System.Windows.Forms.TextBox()
        Me.Label27 = New System.Windows.Forms.Label()
        Me.TB_TICKET_Z = New System.Windows.Forms.TextBox()
        Me.TB_TICKET_ID = New System.Windows.Forms.TextBox()
        Me.TB_TICKET_DURABILITY = New System.Windows.Forms.TextBox()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.Label23 = New System.Windows.Forms.Label()
        Me.Label26 = New System.Windows.Forms.Label()
        Me.TB_BLINKWING_ID = New System.Windows.Forms.TextBox()
        Me.TB_BLINKWING_KEYWORD = New System.Windows.Forms.TextBox()
        Me.TB_BLINKWING_X = New System.Windows.Forms.TextBox()
        Me.TB_BLINKWING_READY = New System.Windows.Forms.TextBox()
        Me.Label24 = New System.Windows.Forms.Label()
        Me.Label25 = New System.Windows.Forms.Label()
        Me.TB_BLINKWING_Y = New System.Windows.Forms.TextBox()
        Me.TB_BLINKWING_Z = New System.Windows.Forms.TextBox()
        Me.Panel3 = New System.Windows.Forms.Panel()
        Me.Button2 = New System.Windows.Forms.Button()
        Me.Button1 = New System.Windows.Forms.Button()
        Me.StatusStrip1.SuspendLayout()
        Me.ToolStrip1.SuspendLayout()
        Me.Panel1.SuspendLayout()
        Me.Panel2.SuspendLayout()
        Me.Panel4.SuspendLayout()
        Me.TabControl1.SuspendLayout()
        Me.TabPage1.SuspendLayout()
        CType(Me.NUD_RARITY, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NUD_MAXPACK, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NUD_LEVEL, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NUD_PRICE, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabPage2.SuspendLayout()
        CType(Me.NUD_DST_VALUE3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NUD_DST_VALUE2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NUD_DST_VALUE1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NUD_ATK_MAX, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NUD_ATK_MIN, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabPage3.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        Me.Panel3.SuspendLayout()
        Me.SuspendLayout()
        '
        'StatusStrip1
        '
        Me.StatusStrip1.BackColor = System.Drawing.Color.DodgerBlue
        Me.StatusStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripStatusLabel1})
        Me.StatusStrip1.Location = New System.Drawing.Point(0, 334)
        Me.StatusStrip1.Name = "StatusStrip1"
        Me.StatusStrip1.Size = New System.Drawing.Size(455, 22)
        Me.StatusStrip1.TabIndex = 0
        Me.StatusStrip1.Text = "StatusStrip1"
        '
        'ToolStripStatusLabel1
        '
        Me.ToolStripStatusLabel1.ForeColor = System.Drawing.Color.White
        Me.ToolStripStatusLabel1.Name = "ToolStripStatusLabel1"
        Me.ToolStripStatusLabel1.Size = New System.Drawing.Size(50, 17)
        Me.ToolStripStatusLabel1.Text = "Loading"
        '
        'ToolStrip1
        '
        Me.ToolStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripDropDownButton1, Me.ToolStripDropDownButton2})
        Me.ToolStrip1.Location = New System.Drawing.Point(0, 0)
        Me.ToolStrip1.Name = "ToolStrip1"
        Me.ToolStrip1.RenderMode = System.Windows.Forms.ToolStripRenderMode.System
        Me.ToolStrip1.Size = New System.Drawing.Size(455, 25)
        Me.ToolStrip1.TabIndex = 1
        Me.ToolStrip1.Text = "ToolStrip1"
        '
        'ToolStripDropDownButton1
        '
        Me.ToolStripDropDownButton1.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        Me.ToolStripDropDownButton1.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.SaveToolStripMenuItem, Me.ToolStripSeparator1, Me.CloseToolStripMenuItem})
        Me.ToolStripDropDownButton1.Image = CType(resources.GetObject("ToolStripDropDownButton1.Image"), System.Drawing.Image)
        Me.ToolStripDropDownButton1.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripDropDownButton1.Name = "ToolStripDropDownButton1"
        Me.ToolStripDropDownButton1.Size = New System.Drawing.Size(51, 22)
        Me.ToolStripDropDownButton1.Text = "Menu"
        '
        'SaveToolStripMenuItem
        '
        Me.SaveToolStripMenuItem.Name = "SaveToolStripMenuItem"
        Me.SaveToolStripMenuItem.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.S), System.Windows.Forms.Keys)
        Me.SaveToolStripMenuItem.Size = New System.Drawing.Size(145, 22)
        Me.SaveToolStripMenuItem.Text = "Save"
        '
        'ToolStripSeparator1
        '
        Me.ToolStripSeparator1.Name = "ToolStripSeparator1"
        Me.ToolStripSeparator1.Size = New System.Drawing.Size(142, 6)
        '
        'CloseToolStripMenuItem
        '
        Me.CloseToolStripMenuItem.Name = "CloseToolStripMenuItem"
        Me.CloseToolStripMenuItem.ShortcutKeys = CType((System.Windows.Forms.Keys.Alt Or System.Windows.Forms.Keys.F4), System.Windows.Forms.Keys)
        Me.CloseToolStripMenuItem.Size = New System.Drawing.Size(145, 22)
        Me.CloseToolStripMenuItem.Text = "Close"
        '
        'ToolStripDropDownButton2
        '
        Me.ToolStripDropDownButton2.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        Me.ToolStripDropDownButton2.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.SearchToolStripMenuItem, Me.FindNextToolStripMenuItem, Me.ToolStripSeparator2, Me.AddToolStripMenuItem, Me.RemoveToolStripMenuItem})
        Me.ToolStripDropDownButton2.Image = CType(resources.GetObject("ToolStripDropDownButton2.Image"), System.Drawing.Image)
        Me.ToolStripDropDownButton2.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripDropDownButton2.Name = "ToolStripDropDownButton2"
        Me.ToolStripDropDownButton2.Size = New System.Drawing.Size(44, 22)
        Me.ToolStripDropDownButton2.Text = "Item"
        '
        'SearchToolStripMenuItem
        '
        Me.SearchToolStripMenuItem.Name = "SearchToolStripMenuItem"
        Me.SearchToolStripMenuItem.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.F), System.Windows.Forms.Keys)
        Me.SearchToolStripMenuItem.Size = New System.Drawing.Size(151, 22)
        Me.SearchToolStripMenuItem.Text = "Search"
        '
        'FindNextToolStripMenuItem
        '
        Me.FindNextToolStripMenuItem.Name = "FindNextToolStripMenuItem"
        Me.FindNextToolStripMenuItem.ShortcutKeys = System.Windows.Forms.Keys.F3
        Me.FindNextToolStripMenuItem.Size = New System.Drawing.Size(151, 22)
        Me.FindNextToolStripMenuItem.Text = "Find Next"
        '
        'ToolStripSeparator2
        '
        Me.ToolStripSeparator2.Name = "ToolStripSeparator2"
        Me.ToolStripSeparator2.Size = New System.Drawing.Size(148, 6)
        '
        'AddToolStripMenuItem
        '
        Me.AddToolStripMenuItem.Enabled = False
        Me.AddToolStripMenuItem.Name = "AddToolStripMenuItem"
        Me.AddToolStripMenuItem.Size = New System.Drawing.Size(151, 22)
        Me.AddToolStripMenuItem.Text = "Add"
        '
        'RemoveToolStripMenuItem
        '
        Me.RemoveToolStripMenuItem.Name = "RemoveToolStripMenuItem"
        Me.RemoveToolStripMenuItem.Size = New System.Drawing.Size(151, 22)
        Me.RemoveToolStripMenuItem.Text = "Remove"
        '
        'Panel1
        '
        Me.Panel1.Controls.Add(Me.ListView1)
        Me.Panel1.Dock = System.Windows.Forms.DockStyle.Left
        Me.Panel1.Location = New System.Drawing.Point(0, 25)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(200, 309)
        Me.Panel1.TabIndex = 2
        '
        'ListView1
        '
        Me.ListView1.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.ColumnHeader1})
        Me.ListView1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.ListView1.FullRowSelect = True
        Me.ListView1.GridLines = True
        Me.ListView1.HeaderStyle = System.Windows.Forms.ColumnHeaderStyle.Nonclickable
        Me.ListView1.Location = New System.Drawing.Point(0, 0)
        Me.ListView1.MultiSelect = False
        Me.ListView1.Name = "ListView1"
        Me.ListView1.Size = New System.Drawing.Size(200, 309)
        Me.ListView1.TabIndex = 1
        Me.ListView1.UseCompatibleStateImageBehavior = False
        Me.ListView1.View = System.Windows.Forms.View.Details
        '
        'ColumnHeader1
        '
        Me.ColumnHeader1.Text = "Item List"
        Me.ColumnHeader1.Width = 179
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(8, 9)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(21, 13)
        Me.Label1.TabIndex = 3
        Me.Label1.Text = "ID:"
        '
        'TB_ID
        '
        Me.TB_ID.Enabled = False
        Me.TB_ID.Location = New System.Drawing.Point(73, 6)
        Me.TB_ID.Name = "TB_ID"
        Me.TB_ID.Size = New System.Drawing.Size(71, 20)
        Me.TB_ID.TabIndex = 4
        Me.TB_ID.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'TB_Name
        '
        Me.TB_Name.Location = New System.Drawing.Point(73, 32)
        Me.TB_Name.Name = "TB_Name"
        Me.TB_Name.Size = New System.Drawing.Size(161, 20)
        Me.TB_Name.TabIndex = 5
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(8, 35)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(38, 13)
        Me.Label2.TabIndex = 6
        Me.Label2.Text = "Name:"
        '
        'Panel2
        '
        Me.Panel2.Controls.Add(Me.Panel4)
        Me.Panel2.Controls.Add(Me.Panel3)
        Me.Panel2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel2.Location = New System.Drawing.Point(200, 25)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(255, 309)
        Me.Panel2.TabIndex = 7
        '
        'Panel4
        '
        Me.Panel4.Controls.Add(Me.TabControl1)
        Me.Panel4.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel4.Location = New System.Drawing.Point(0, 0)
        Me.Panel4.Name = "Panel4"
        Me.Panel4.Size = New System.Drawing.Size(255, 268)
        Me.Panel4.TabIndex = 37
        '
        'TabControl1
        '
        Me.TabControl1.Controls.Add(Me.TabPage1)
        Me.TabControl1.Controls.Add(Me.TabPage2)
        Me.TabControl1.Controls.Add(Me.TabPage3)
        Me.TabControl1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TabControl1.Location = New System.Drawing.Point(0, 0)
        Me.TabControl1.Name = "TabControl1"
        Me.TabControl1.SelectedIndex = 0
        Me.TabControl1.Size = New System.Drawing.Size(255, 268)
        Me.TabControl1.TabIndex = 35
        '
        'TabPage1
        '
        Me.TabPage1.Controls.Add(Me.CB_FLAG)
        Me.TabPage1.Controls.Add(Me.NUD_RARITY)
        Me.TabPage1.Controls.Add(Me.NUD_MAXPACK)
        Me.TabPage1.Controls.Add(Me.NUD_LEVEL)
        Me.TabPage1.Controls.Add(Me.CB_SHOPABLE)
        Me.TabPage1.Controls.Add(Me.NUD_PRICE)
        Me.TabPage1.Controls.Add(Me.CB_GENDER)
        Me.TabPage1.Controls.Add(Me.CB_JOB)
        Me.TabPage1.Controls.Add(Me.Label30)
        Me.TabPage1.Controls.Add(Me.TB_MODEL)
        Me.TabPage1.Controls.Add(Me.Label16)
        Me.TabPage1.Controls.Add(Me.TB_ICON)
        Me.TabPage1.Controls.Add(Me.Label1)
        Me.TabPage1.Controls.Add(Me.TB_Name)
        Me.TabPage1.Controls.Add(Me.Label2)
        Me.TabPage1.Controls.Add(Me.Label13)
        Me.TabPage1.Controls.Add(Me.TB_ID)
        Me.TabPage1.Controls.Add(Me.Label3)
        Me.TabPage1.Controls.Add(Me.Label12)
        Me.TabPage1.Controls.Add(Me.TB_Description)
        Me.TabPage1.Controls.Add(Me.Label11)
        Me.TabPage1.Controls.Add(Me.Label4)
        Me.TabPage1.Controls.Add(Me.Label7)
        Me.TabPage1.Controls.Add(Me.Label10)
        Me.TabPage1.Controls.Add(Me.Label9)
        Me.TabPage1.Controls.Add(Me.Label8)
        Me.TabPage1.Location = New System.Drawing.Point(4, 22)
        Me.TabPage1.Name = "TabPage1"
        Me.TabPage1.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage1.Size = New System.Drawing.Size(247, 242)
        Me.TabPage1.TabIndex = 0
        Me.TabPage1.Text = "General"
        Me.TabPage1.UseVisualStyleBackColor = True
        '
        'CB_FLAG
        '
        Me.CB_FLAG.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CB_FLAG.DropDownWidth = 100
        Me.CB_FLAG.FormattingEnabled = True
        Me.CB_FLAG.Items.AddRange(New Object() {"None", "Event", "Soulbind"})
        Me.CB_FLAG.Location = New System.Drawing.Point(179, 163)
        Me.CB_FLAG.Name = "CB_FLAG"
        Me.CB_FLAG.Size = New System.Drawing.Size(55, 21)
        Me.CB_FLAG.TabIndex = 87
        '
        'NUD_RARITY
        '
        Me.NUD_RARITY.Location = New System.Drawing.Point(179, 138)
        Me.NUD_RARITY.Maximum = New Decimal(New Integer() {999, 0, 0, 0})
        Me.NUD_RARITY.Name = "NUD_RARITY"
        Me.NUD_RARITY.Size = New System.Drawing.Size(55, 20)
        Me.NUD_RARITY.TabIndex = 86
        Me.NUD_RARITY.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.NUD_RARITY.ThousandsSeparator = True
        '
        'NUD_MAXPACK
        '
        Me.NUD_MAXPACK.Location = New System.Drawing.Point(73, 164)
        Me.NUD_MAXPACK.Maximum = New Decimal(New Integer() {99999, 0, 0, 0})
        Me.NUD_MAXPACK.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.NUD_MAXPACK.Name = "NUD_MAXPACK"
        Me.NUD_MAXPACK.Size = New System.Drawing.Size(55, 20)
        Me.NUD_MAXPACK.TabIndex = 85
        Me.NUD_MAXPACK.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.NUD_MAXPACK.ThousandsSeparator = True
        Me.NUD_MAXPACK.Value = New Decimal(New Integer() {1, 0, 0, 0})
        '
        'NUD_LEVEL
        '
        Me.NUD_LEVEL.Location = New System.Drawing.Point(190, 7)
        Me.NUD_LEVEL.Maximum = New Decimal(New Integer() {999, 0, 0, 0})
        Me.NUD_LEVEL.Name = "NUD_LEVEL"
        Me.NUD_LEVEL.Size = New System.Drawing.Size(44, 20)
        Me.NUD_LEVEL.TabIndex = 84
        Me.NUD_LEVEL.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.NUD_LEVEL.ThousandsSeparator = True
        '
        'CB_SHOPABLE
        '
        Me.CB_SHOPABLE.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CB_SHOPABLE.DropDownWidth = 100
        Me.CB_SHOPABLE.FormattingEnabled = True
        Me.CB_SHOPABLE.Items.AddRange(New Object() {"No", "Yes"})
        Me.CB_SHOPABLE.Location = New System.Drawing.Point(73, 137)
        Me.CB_SHOPABLE.Name = "CB_SHOPABLE"
        Me.CB_SHOPABLE.Size = New System.Drawing.Size(55, 21)
        Me.CB_SHOPABLE.TabIndex = 83
        '
        'NUD_PRICE
        '
        Me.NUD_PRICE.Location = New System.Drawing.Point(73, 86)
        Me.NUD_PRICE.Maximum = New Decimal(New Integer() {2147483647, 0, 0, 0})
        Me.NUD_PRICE.Name = "NUD_PRICE"
        Me.NUD_PRICE.Size = New System.Drawing.Size(161, 20)
        Me.NUD_PRICE.TabIndex = 82
        Me.NUD_PRICE.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.NUD_PRICE.ThousandsSeparator = True
        '
        'CB_GENDER
        '
        Me.CB_GENDER.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CB_GENDER.DropDownWidth = 100
        Me.CB_GENDER.FormattingEnabled = True
        Me.CB_GENDER.Items.AddRange(New Object() {"Male", "Female", "Sexless"})
        Me.CB_GENDER.Location = New System.Drawing.Point(73, 111)
        Me.CB_GENDER.Name = "CB_GENDER"
        Me.CB_GENDER.Size = New System.Drawing.Size(55, 21)
        Me.CB_GENDER.TabIndex = 81
        '
        'CB_JOB
        '
        Me.CB_JOB.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CB_JOB.DropDownWidth = 125
        Me.CB_JOB.FormattingEnabled = True
        Me.CB_JOB.Items.AddRange(New Object() {"All", "Vagrant", "Mercenary", "Assist", "Acrobat", "Magician", "Knight", "Blade", "Jester", "Ranger", "Ringmaster", "Billposter", "Psykeeper", "Elementor", "Knight (Master)", "Blade (Master)", "Jester (Master)", "Ranger (Master)", "Ringmaster (Master)", "Billposter (Master)", "Psykeeper (Master)", "Elementor (Master)", "Knight (Hero)", "Blade (Hero)", "Jester (Hero)", "Ranger (Hero)", "Ringmaster (Hero)", "Billposter (Hero)", "Psykeeper (Hero)", "Elementor (Hero)", "Templar", "Slayer", "Harlequin", "Crackshooter", "Seraph", "Force Master", "Mentalist", "Arcanist"})
        Me.CB_JOB.Location = New System.Drawing.Point(179, 110)
        Me.CB_JOB.Name = "CB_JOB"
        Me.CB_JOB.Size = New System.Drawing.Size(55, 21)
        Me.CB_JOB.TabIndex = 80
        '
        'Label30
        '
        Me.Label30.AutoSize = True
        Me.Label30.Location = New System.Drawing.Point(8, 218)
        Me.Label30.Name = "Label30"
        Me.Label30.Size = New System.Drawing.Size(39, 13)
        Me.Label30.TabIndex = 36
        Me.Label30.Text = "Model:"
        '
        'TB_MODEL
        '
        Me.TB_MODEL.Location = New System.Drawing.Point(73, 215)
        Me.TB_MODEL.Name = "TB_MODEL"
        Me.TB_MODEL.Size = New System.Drawing.Size(160, 20)
        Me.TB_MODEL.TabIndex = 35
        Me.TB_MODEL.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label16
        '
        Me.Label16.AutoSize = True
        Me.Label16.Location = New System.Drawing.Point(8, 192)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(31, 13)
        Me.Label16.TabIndex = 34
        Me.Label16.Text = "Icon:"
        '
        'TB_ICON
        '
        Me.TB_ICON.Location = New System.Drawing.Point(73, 189)
        Me.TB_ICON.Name = "TB_ICON"
        Me.TB_ICON.Size = New System.Drawing.Size(160, 20)
        Me.TB_ICON.TabIndex = 33
        Me.TB_ICON.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label13
        '
        Me.Label13.AutoSize = True
        Me.Label13.Location = New System.Drawing.Point(136, 166)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(30, 13)
        Me.Label13.TabIndex = 32
        Me.Label13.Text = "Flag:"
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(8, 61)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(63, 13)
        Me.Label3.TabIndex = 7
        Me.Label3.Text = "Description:"
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.Location = New System.Drawing.Point(8, 166)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(58, 13)
        Me.Label12.TabIndex = 30
        Me.Label12.Text = "Max Pack:"
        '
        'TB_Description
        '
        Me.TB_Description.Location = New System.Drawing.Point(73, 58)
        Me.TB_Description.Name = "TB_Description"
        Me.TB_Description.Size = New System.Drawing.Size(161, 20)
        Me.TB_Description.TabIndex = 8
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.Location = New System.Drawing.Point(136, 140)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(37, 13)
        Me.Label11.TabIndex = 28
        Me.Label11.Text = "Rarity:"
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(150, 9)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(36, 13)
        Me.Label4.TabIndex = 10
        Me.Label4.Text = "Level:"
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Location = New System.Drawing.Point(8, 88)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(34, 13)
        Me.Label7.TabIndex = 16
        Me.Label7.Text = "Price:"
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.Location = New System.Drawing.Point(8, 140)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(55, 13)
        Me.Label10.TabIndex = 26
        Me.Label10.Text = "Shopable:"
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Location = New System.Drawing.Point(8, 114)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(45, 13)
        Me.Label9.TabIndex = 20
        Me.Label9.Text = "Gender:"
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Location = New System.Drawing.Point(136, 113)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(27, 13)
        Me.Label8.TabIndex = 17
        Me.Label8.Text = "Job:"
        '
        'TabPage2
        '
        Me.TabPage2.Controls.Add(Me.CB_DST_EFFECT3)
        Me.TabPage2.Controls.Add(Me.CB_DST_EFFECT2)
        Me.TabPage2.Controls.Add(Me.CB_DST_EFFECT1)
        Me.TabPage2.Controls.Add(Me.NUD_DST_VALUE3)
        Me.TabPage2.Controls.Add(Me.NUD_DST_VALUE2)
        Me.TabPage2.Controls.Add(Me.NUD_DST_VALUE1)
        Me.TabPage2.Controls.Add(Me.CB_HANDED)
        Me.TabPage2.Controls.Add(Me.NUD_ATK_MAX)
        Me.TabPage2.Controls.Add(Me.NUD_ATK_MIN)
        Me.TabPage2.Controls.Add(Me.CB_ATKSPEED)
        Me.TabPage2.Controls.Add(Me.Label21)
        Me.TabPage2.Controls.Add(Me.Label22)
        Me.TabPage2.Controls.Add(Me.Label19)
        Me.TabPage2.Controls.Add(Me.Label20)
        Me.TabPage2.Controls.Add(Me.Label18)
        Me.TabPage2.Controls.Add(Me.Label17)
        Me.TabPage2.Controls.Add(Me.Label15)
        Me.TabPage2.Controls.Add(Me.Label14)
        Me.TabPage2.Controls.Add(Me.Label5)
        Me.TabPage2.Controls.Add(Me.Label6)
        Me.TabPage2.Location = New System.Drawing.Point(4, 22)
        Me.TabPage2.Name = "TabPage2"
        Me.TabPage2.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage2.Size = New System.Drawing.Size(247, 242)
        Me.TabPage2.TabIndex = 1
        Me.TabPage2.Text = "Weapon / Shield"
        Me.TabPage2.UseVisualStyleBackColor = True
        '
        'CB_DST_EFFECT3
        '
        Me.CB_DST_EFFECT3.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CB_DST_EFFECT3.DropDownWidth = 200
        Me.CB_DST_EFFECT3.FormattingEnabled = True
        Me.CB_DST_EFFECT3.Items.AddRange(New Object() {"None", "DST_STR", "DST_DEX", "DST_INT", "DST_STA", "DST_YOY_DMG", "DST_BOW_DMG", "DST_CHR_RANGE", "DST_BLOCK_RANGE", "DST_CHR_CHANCECRITICAL", "DST_CHR_BLEEDING", "DST_SPEED", "DST_ABILITY_MIN", "DST_ABILITY_MAX", "DST_BLOCK_MELEE", "DST_MASTRY_EARTH", "DST_STOP_MOVEMENT", "DST_MASTRY_FIRE", "DST_MASTRY_WATER", "DST_MASTRY_ELECTRICITY", "DST_MASTRY_WIND", "DST_KNUCKLE_DMG", "DST_PVP_DMG_RATE", "DST_ATTACKSPEED", "DST_SWD_DMG", "DST_ADJDEF", "DST_RESIST_MAGIC", "DST_RESIST_ELECTRICITY", "DST_REFLECT_DAMAGE", "DST_RESIST_FIRE", "DST_RESIST_WIND", "DST_RESIST_WATER", "DST_RESIST_EARTH", "DST_AXE_DMG", "DST_HP_MAX", "DST_MP_MAX", "DST_FP_MAX", "DST_HP", "DST_MP", "DST_FP", "DST_HP_RECOVERY", "DST_MP_RECOVERY", "DST_FP_RECOVERY", "DST_KILL_HP", "DST_KILL_MP", "DST_KILL_FP", "DST_ADJ_HITRATE", "DST_CLEARBUFF", "DST_CHR_STEALHP_IMM", "DST_ATTACKSPEED_RATE", "DST_HP_MAX_RATE", "DST_MP_MAX_RATE", "DST_FP_MAX_RATE", "DST_CHR_WEAEATKCHANGE", "DST_CHR_STEALHP", "DST_CHR_CHANCESTUN", "DST_AUTOHP", "DST_CHR_CHANCEDARK", "DST_CHR_CHANCEPOISON", "DST_IMMUNITY", "DST_ADDMAGIC", "DST_CHR_DMG", "DST_CHRSTATE", "DST_PARRY", "DST_ATKPOWER_RATE", "DST_EXPERIENCE", "DST_JUMPING", "DST_CHR_CHANCESTEALHP", "DST_CHR_CHANCEBLEEDING", "DST_RECOVERY_EXP", "DST_ADJDEF_RATE", "DST_MP_DEC_RATE", "DST_FP_DEC_RATE", "DST_SPELL_RATE", "DST_CAST_CRITICAL_RATE", "DST_CRITICAL_BONUS", "DST_SKILL_LEVEL", "DST_MONSTER_DMG", "DST_PVP_DMG", "DST_MELEE_STEALHP", "DST_HEAL", "DST_ATKPOWER", "DST_ONEHANDMASTER_DMG", "DST_TWOHANDMASTER_DMG", "DST_YOYOMASTER_DMG", "DST_BOWMASTER_DMG", "DST_KNUCKLEMASTER_DMG", "DST_HAWKEYE_RATE", "DST_RESIST_MAGIC_RATE", "DST_GIFTBOX", "DST_RESTPOINT_RATE", "DST_IGNORE_DMG_PVP", "DST_PVE_DMG_RATE", "MAX_ADJPARAMARY", "DST_GOLD", "DST_PXP", "DST_RESIST_ALL", "DST_STAT_ALLUP", "DST_HPDMG_UP", "DST_DEFHITRATE_DOWN", "DST_CURECHR", "DST_HP_RECOVERY_RATE", "DST_MP_RECOVERY_RATE", "DST_FP_RECOVERY_RATE", "DST_LOCOMOTION", "DST_MASTRY_ALL", "DST_ALL_RECOVERY", "DST_ALL_RECOVERY_RATE", "DST_KILL_ALL", "DST_KILL_HP_RATE", "DST_KILL_MP_RATE", "DST_KILL_FP_RATE", "DST_KILL_ALL_RATE", "DST_ALL_DEC_RATE", "DST_FORCE_DAMAGE_MAX_HP_RATE", "DST_FORCE_DAMAGE_SAFE_HP_RATE", "DST_FORCE_DAMAGE_VALUE", "DST_HEAL_HP_RATE", "DST_HEAL_MP_RATE", "DST_HEAL_FP_RATE", "DST_HEAL_HP_VALUE", "DST_HEAL_MP_VALUE", "DST_HEAL_FP_VALUE"})
        Me.CB_DST_EFFECT3.Location = New System.Drawing.Point(73, 110)
        Me.CB_DST_EFFECT3.Name = "CB_DST_EFFECT3"
        Me.CB_DST_EFFECT3.Size = New System.Drawing.Size(57, 21)
        Me.CB_DST_EFFECT3.TabIndex = 93
        '
        'CB_DST_EFFECT2
        '
        Me.CB_DST_EFFECT2.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CB_DST_EFFECT2.DropDownWidth = 200
        Me.CB_DST_EFFECT2.FormattingEnabled = True
        Me.CB_DST_EFFECT2.Items.AddRange(New Object() {"None", "DST_STR", "DST_DEX", "DST_INT", "DST_STA", "DST_YOY_DMG", "DST_BOW_DMG", "DST_CHR_RANGE", "DST_BLOCK_RANGE", "DST_CHR_CHANCECRITICAL", "DST_CHR_BLEEDING", "DST_SPEED", "DST_ABILITY_MIN", "DST_ABILITY_MAX", "DST_BLOCK_MELEE", "DST_MASTRY_EARTH", "DST_STOP_MOVEMENT", "DST_MASTRY_FIRE", "DST_MASTRY_WATER", "DST_MASTRY_ELECTRICITY", "DST_MASTRY_WIND", "DST_KNUCKLE_DMG", "DST_PVP_DMG_RATE", "DST_ATTACKSPEED", "DST_SWD_DMG", "DST_ADJDEF", "DST_RESIST_MAGIC", "DST_RESIST_ELECTRICITY", "DST_REFLECT_DAMAGE", "DST_RESIST_FIRE", "DST_RESIST_WIND", "DST_RESIST_WATER", "DST_RESIST_EARTH", "DST_AXE_DMG", "DST_HP_MAX", "DST_MP_MAX", "DST_FP_MAX", "DST_HP", "DST_MP", "DST_FP", "DST_HP_RECOVERY", "DST_MP_RECOVERY", "DST_FP_RECOVERY", "DST_KILL_HP", "DST_KILL_MP", "DST_KILL_FP", "DST_ADJ_HITRATE", "DST_CLEARBUFF", "DST_CHR_STEALHP_IMM", "DST_ATTACKSPEED_RATE", "DST_HP_MAX_RATE", "DST_MP_MAX_RATE", "DST_FP_MAX_RATE", "DST_CHR_WEAEATKCHANGE", "DST_CHR_STEALHP", "DST_CHR_CHANCESTUN", "DST_AUTOHP", "DST_CHR_CHANCEDARK", "DST_CHR_CHANCEPOISON", "DST_IMMUNITY", "DST_ADDMAGIC", "DST_CHR_DMG", "DST_CHRSTATE", "DST_PARRY", "DST_ATKPOWER_RATE", "DST_EXPERIENCE", "DST_JUMPING", "DST_CHR_CHANCESTEALHP", "DST_CHR_CHANCEBLEEDING", "DST_RECOVERY_EXP", "DST_ADJDEF_RATE", "DST_MP_DEC_RATE", "DST_FP_DEC_RATE", "DST_SPELL_RATE", "DST_CAST_CRITICAL_RATE", "DST_CRITICAL_BONUS", "DST_SKILL_LEVEL", "DST_MONSTER_DMG", "DST_PVP_DMG", "DST_MELEE_STEALHP", "DST_HEAL", "DST_ATKPOWER", "DST_ONEHANDMASTER_DMG", "DST_TWOHANDMASTER_DMG", "DST_YOYOMASTER_DMG", "DST_BOWMASTER_DMG", "DST_KNUCKLEMASTER_DMG", "DST_HAWKEYE_RATE", "DST_RESIST_MAGIC_RATE", "DST_GIFTBOX", "DST_RESTPOINT_RATE", "DST_IGNORE_DMG_PVP", "DST_PVE_DMG_RATE", "MAX_ADJPARAMARY", "DST_GOLD", "DST_PXP", "DST_RESIST_ALL", "DST_STAT_ALLUP", "DST_HPDMG_UP", "DST_DEFHITRATE_DOWN", "DST_CURECHR", "DST_HP_RECOVERY_RATE", "DST_MP_RECOVERY_RATE", "DST_FP_RECOVERY_RATE", "DST_LOCOMOTION", "DST_MASTRY_ALL", "DST_ALL_RECOVERY", "DST_ALL_RECOVERY_RATE", "DST_KILL_ALL", "DST_KILL_HP_RATE", "DST_KILL_MP_RATE", "DST_KILL_FP_RATE", "DST_KILL_ALL_RATE", "DST_ALL_DEC_RATE", "DST_FORCE_DAMAGE_MAX_HP_RATE", "DST_FORCE_DAMAGE_SAFE_HP_RATE", "DST_FORCE_DAMAGE_VALUE", "DST_HEAL_HP_RATE", "DST_HEAL_MP_RATE", "DST_HEAL_FP_RATE", "DST_HEAL_HP_VALUE", "DST_HEAL_MP_VALUE", "DST_HEAL_FP_VALUE"})
        Me.CB_DST_EFFECT2.Location = New System.Drawing.Point(73, 84)
        Me.CB_DST_EFFECT2.Name = "CB_DST_EFFECT2"
        Me.CB_DST_EFFECT2.Size = New System.Drawing.Size(57, 21)
        Me.CB_DST_EFFECT2.TabIndex = 92
        '
        'CB_DST_EFFECT1
        '
        Me.CB_DST_EFFECT1.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CB_DST_EFFECT1.DropDownWidth = 200
        Me.CB_DST_EFFECT1.FormattingEnabled = True
        Me.CB_DST_EFFECT1.Items.AddRange(New Object() {"None", "DST_STR", "DST_DEX", "DST_INT", "DST_STA", "DST_YOY_DMG", "DST_BOW_DMG", "DST_CHR_RANGE", "DST_BLOCK_RANGE", "DST_CHR_CHANCECRITICAL", "DST_CHR_BLEEDING", "DST_SPEED", "DST_ABILITY_MIN", "DST_ABILITY_MAX", "DST_BLOCK_MELEE", "DST_MASTRY_EARTH", "DST_STOP_MOVEMENT", "DST_MASTRY_FIRE", "DST_MASTRY_WATER", "DST_MASTRY_ELECTRICITY", "DST_MASTRY_WIND", "DST_KNUCKLE_DMG", "DST_PVP_DMG_RATE", "DST_ATTACKSPEED", "DST_SWD_DMG", "DST_ADJDEF", "DST_RESIST_MAGIC", "DST_RESIST_ELECTRICITY", "DST_REFLECT_DAMAGE", "DST_RESIST_FIRE", "DST_RESIST_WIND", "DST_RESIST_WATER", "DST_RESIST_EARTH", "DST_AXE_DMG", "DST_HP_MAX", "DST_MP_MAX", "DST_FP_MAX", "DST_HP", "DST_MP", "DST_FP", "DST_HP_RECOVERY", "DST_MP_RECOVERY", "DST_FP_RECOVERY", "DST_KILL_HP", "DST_KILL_MP", "DST_KILL_FP", "DST_ADJ_HITRATE", "DST_CLEARBUFF", "DST_CHR_STEALHP_IMM", "DST_ATTACKSPEED_RATE", "DST_HP_MAX_RATE", "DST_MP_MAX_RATE", "DST_FP_MAX_RATE", "DST_CHR_WEAEATKCHANGE", "DST_CHR_STEALHP", "DST_CHR_CHANCESTUN", "DST_AUTOHP", "DST_CHR_CHANCEDARK", "DST_CHR_CHANCEPOISON", "DST_IMMUNITY", "DST_ADDMAGIC", "DST_CHR_DMG", "DST_CHRSTATE", "DST_PARRY", "DST_ATKPOWER_RATE", "DST_EXPERIENCE", "DST_JUMPING", "DST_CHR_CHANCESTEALHP", "DST_CHR_CHANCEBLEEDING", "DST_RECOVERY_EXP", "DST_ADJDEF_RATE", "DST_MP_DEC_RATE", "DST_FP_DEC_RATE", "DST_SPELL_RATE", "DST_CAST_CRITICAL_RATE", "DST_CRITICAL_BONUS", "DST_SKILL_LEVEL", "DST_MONSTER_DMG", "DST_PVP_DMG", "DST_MELEE_STEALHP", "DST_HEAL", "DST_ATKPOWER", "DST_ONEHANDMASTER_DMG", "DST_TWOHANDMASTER_DMG", "DST_YOYOMASTER_DMG", "DST_BOWMASTER_DMG", "DST_KNUCKLEMASTER_DMG", "DST_HAWKEYE_RATE", "DST_RESIST_MAGIC_RATE", "DST_GIFTBOX", "DST_RESTPOINT_RATE", "DST_IGNORE_DMG_PVP", "DST_PVE_DMG_RATE", "MAX_ADJPARAMARY", "DST_GOLD", "DST_PXP", "DST_RESIST_ALL", "DST_STAT_ALLUP", "DST_HPDMG_UP", "DST_DEFHITRATE_DOWN", "DST_CURECHR", "DST_HP_RECOVERY_RATE", "DST_MP_RECOVERY_RATE", "DST_FP_RECOVERY_RATE", "DST_LOCOMOTION", "DST_MASTRY_ALL", "DST_ALL_RECOVERY", "DST_ALL_RECOVERY_RATE", "DST_KILL_ALL", "DST_KILL_HP_RATE", "DST_KILL_MP_RATE", "DST_KILL_FP_RATE", "DST_KILL_ALL_RATE", "DST_ALL_DEC_RATE", "DST_FORCE_DAMAGE_MAX_HP_RATE", "DST_FORCE_DAMAGE_SAFE_HP_RATE", "DST_FORCE_DAMAGE_VALUE", "DST_HEAL_HP_RATE", "DST_HEAL_MP_RATE", "DST_HEAL_FP_RATE", "DST_HEAL_HP_VALUE", "DST_HEAL_MP_VALUE", "DST_HEAL_FP_VALUE"})
        Me.CB_DST_EFFECT1.Location = New System.Drawing.Point(73, 58)
        Me.CB_DST_EFFECT1.Name = "CB_DST_EFFECT1"
        Me.CB_DST_EFFECT1.Size = New System.Drawing.Size(57, 21)
        Me.CB_DST_EFFECT1.TabIndex = 91
        '
        'NUD_DST_VALUE3
        '
        Me.NUD_DST_VALUE3.Location = New System.Drawing.Point(189, 110)
        Me.NUD_DST_VALUE3.Maximum = New Decimal(New Integer() {999, 0, 0, 0})
        Me.NUD_DST_VALUE3.Name = "NUD_DST_VALUE3"
        Me.NUD_DST_VALUE3.Size = New System.Drawing.Size(44, 20)
        Me.NUD_DST_VALUE3.TabIndex = 90
        Me.NUD_DST_VALUE3.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.NUD_DST_VALUE3.ThousandsSeparator = True
        '
        'NUD_DST_VALUE2
        '
        Me.NUD_DST_VALUE2.Location = New System.Drawing.Point(189, 84)
        Me.NUD_DST_VALUE2.Maximum = New Decimal(New Integer() {999, 0, 0, 0})
        Me.NUD_DST_VALUE2.Name = "NUD_DST_VALUE2"
        Me.NUD_DST_VALUE2.Size = New System.Drawing.Size(44, 20)
        Me.NUD_DST_VALUE2.TabIndex = 89
        Me.NUD_DST_VALUE2.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.NUD_DST_VALUE2.ThousandsSeparator = True
        '
        'NUD_DST_VALUE1
        '
        Me.NUD_DST_VALUE1.Location = New System.Drawing.Point(189, 58)
        Me.NUD_DST_VALUE1.Maximum = New Decimal(New Integer() {999, 0, 0, 0})
        Me.NUD_DST_VALUE1.Name = "NUD_DST_VALUE1"
        Me.NUD_DST_VALUE1.Size = New System.Drawing.Size(44, 20)
        Me.NUD_DST_VALUE1.TabIndex = 88
        Me.NUD_DST_VALUE1.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.NUD_DST_VALUE1.ThousandsSeparator = True
        '
        'CB_HANDED
        '
        Me.CB_HANDED.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CB_HANDED.DropDownWidth = 100
        Me.CB_HANDED.FormattingEnabled = True
        Me.CB_HANDED.Items.AddRange(New Object() {"None", "One", "Two"})
        Me.CB_HANDED.Location = New System.Drawing.Point(189, 32)
        Me.CB_HANDED.Name = "CB_HANDED"
        Me.CB_HANDED.Size = New System.Drawing.Size(44, 21)
        Me.CB_HANDED.TabIndex = 87
        '
        'NUD_ATK_MAX
        '
        Me.NUD_ATK_MAX.Location = New System.Drawing.Point(163, 6)
        Me.NUD_ATK_MAX.Maximum = New Decimal(New Integer() {9999999, 0, 0, 0})
        Me.NUD_ATK_MAX.Name = "NUD_ATK_MAX"
        Me.NUD_ATK_MAX.Size = New System.Drawing.Size(71, 20)
        Me.NUD_ATK_MAX.TabIndex = 86
        Me.NUD_ATK_MAX.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.NUD_ATK_MAX.ThousandsSeparator = True
        '
        'NUD_ATK_MIN
        '
        Me.NUD_ATK_MIN.Location = New System.Drawing.Point(73, 6)
        Me.NUD_ATK_MIN.Maximum = New Decimal(New Integer() {9999999, 0, 0, 0})
        Me.NUD_ATK_MIN.Name = "NUD_ATK_MIN"
        Me.NUD_ATK_MIN.Size = New System.Drawing.Size(71, 20)
        Me.NUD_ATK_MIN.TabIndex = 85
        Me.NUD_ATK_MIN.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.NUD_ATK_MIN.ThousandsSeparator = True
        '
        'CB_ATKSPEED
        '
        Me.CB_ATKSPEED.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CB_ATKSPEED.DropDownWidth = 100
        Me.CB_ATKSPEED.FormattingEnabled = True
        Me.CB_ATKSPEED.Items.AddRange(New Object() {"None", "Very slow", "Slow", "Normal", "Fast", "Very fast"})
        Me.CB_ATKSPEED.Location = New System.Drawing.Point(73, 32)
        Me.CB_ATKSPEED.Name = "CB_ATKSPEED"
        Me.CB_ATKSPEED.Size = New System.Drawing.Size(57, 21)
        Me.CB_ATKSPEED.TabIndex = 81
        '
        'Label21
        '
        Me.Label21.AutoSize = True
        Me.Label21.Location = New System.Drawing.Point(136, 113)
        Me.Label21.Name = "Label21"
        Me.Label21.Size = New System.Drawing.Size(46, 13)
        Me.Label21.TabIndex = 48
        Me.Label21.Text = "Value 3:"
        '
        'Label22
        '
        Me.Label22.AutoSize = True
        Me.Label22.Location = New System.Drawing.Point(8, 113)
        Me.Label22.Name = "Label22"
        Me.Label22.Size = New System.Drawing.Size(47, 13)
        Me.Label22.TabIndex = 46
        Me.Label22.Text = "Effect 3:"
        '
        'Label19
        '
        Me.Label19.AutoSize = True
        Me.Label19.Location = New System.Drawing.Point(136, 87)
        Me.Label19.Name = "Label19"
        Me.Label19.Size = New System.Drawing.Size(46, 13)
        Me.Label19.TabIndex = 44
        Me.Label19.Text = "Value 2:"
        '
        'Label20
        '
        Me.Label20.AutoSize = True
        Me.Label20.Location = New System.Drawing.Point(8, 87)
        Me.Label20.Name = "Label20"
        Me.Label20.Size = New System.Drawing.Size(47, 13)
        Me.Label20.TabIndex = 42
        Me.Label20.Text = "Effect 2:"
        '
        'Label18
        '
        Me.Label18.AutoSize = True
        Me.Label18.Location = New System.Drawing.Point(136, 61)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(46, 13)
        Me.Label18.TabIndex = 40
        Me.Label18.Text = "Value 1:"
        '
        'Label17
        '
        Me.Label17.AutoSize = True
        Me.Label17.Location = New System.Drawing.Point(8, 61)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(47, 13)
        Me.Label17.TabIndex = 38
        Me.Label17.Text = "Effect 1:"
        '
        'Label15
        '
        Me.Label15.AutoSize = True
        Me.Label15.Location = New System.Drawing.Point(136, 35)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(48, 13)
        Me.Label15.TabIndex = 36
        Me.Label15.Text = "Handed:"
        '
        'Label14
        '
        Me.Label14.AutoSize = True
        Me.Label14.Location = New System.Drawing.Point(8, 35)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(65, 13)
        Me.Label14.TabIndex = 34
        Me.Label14.Text = "ATK Speed:"
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Location = New System.Drawing.Point(8, 9)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(57, 13)
        Me.Label5.TabIndex = 13
        Me.Label5.Text = "ATK/DEF:"
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Location = New System.Drawing.Point(146, 9)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(14, 13)
        Me.Label6.TabIndex = 14
        Me.Label6.Text = "~"
        '
        'TabPage3
        '
        Me.TabPage3.Controls.Add(Me.GroupBox2)
        Me.TabPage3.Controls.Add(Me.GroupBox1)
        Me.TabPage3.Location = New System.Drawing.Point(4, 22)
        Me.TabPage3.Name = "TabPage3"
        Me.TabPage3.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage3.Size = New System.Drawing.Size(247, 242)
        Me.TabPage3.TabIndex = 2
        Me.TabPage3.Text = "Blinkwing / Ticket"
        Me.TabPage3.UseVisualStyleBackColor = True
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.TB_TICKET_X)
        Me.GroupBox2.Controls.Add(Me.Label29)
        Me.GroupBox2.Controls.Add(Me.Label28)
        Me.GroupBox2.Controls.Add(Me.TB_TICKET_Y)
        Me.GroupBox2.Controls.Add(Me.Label27)
        Me.GroupBox2.Controls.Add(Me.TB_TICKET_Z)
        Me.GroupBox2.Controls.Add(Me.TB_TICKET_ID)
        Me.GroupBox2.Controls.Add(Me.TB_TICKET_DURABILITY)
        Me.GroupBox2.Location = New System.Drawing.Point(11, 120)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(228, 90)
        Me.GroupBox2.TabIndex = 43
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.Text = "Ticket"
        '
        'TB_TICKET_X
        '
        Me.TB_TICKET_X.Location = New System.Drawing.Point(71, 46)
        Me.TB_TICKET_X.Name = "TB_TICKET_X"
        Me.TB_TICKET_X.Size = New System.Drawing.Size(44, 20)
        Me.TB_TICKET_X.TabIndex = 42
        Me.TB_TICKET_X.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label29
        '
        Me.Label29.AutoSize = True
        Me.Label29.Location = New System.Drawing.Point(6, 49)
        Me.Label29.Name = "Label29"
        Me.Label29.Size = New System.Drawing.Size(66, 13)
        Me.Label29.TabIndex = 43
        Me.Label29.Text = "Coordinates:"
        '
        'Label28
        '
        Me.Label28.AutoSize = True
        Me.Label28.Location = New System.Drawing.Point(6, 23)
        Me.Label28.Name = "Label28"
        Me.Label28.Size = New System.Drawing.Size(45, 13)
        Me.Label28.TabIndex = 42
        Me.Label28.Text = "Map ID:"
        '
        'TB_TICKET_Y
        '
        Me.TB_TICKET_Y.Location = New System.Drawing.Point(121, 46)
        Me.TB_TICKET_Y.Name = "TB_TICKET_Y"
        Me.TB_TICKET_Y.Size = New System.Drawing.Size(44, 20)
        Me.TB_TICKET_Y.TabIndex = 44
        Me.TB_TICKET_Y.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label27
        '
        Me.Label27.AutoSize = True
        Me.Label27.Location = New System.Drawing.Point(118, 23)
        Me.Label27.Name = "Label27"
        Me.Label27.Size = New System.Drawing.Size(53, 13)
        Me.Label27.TabIndex = 42
        Me.Label27.Text = "Durability:"
        '
        'TB_TICKET_Z
        '
        Me.TB_TICKET_Z.Location = New System.Drawing.Point(171, 46)
        Me.TB_TICKET_Z.Name = "TB_TICKET_Z"
        Me.TB_TICKET_Z.Size = New System.Drawing.Size(44, 20)
        Me.TB_TICKET_Z.TabIndex = 45
        Me.TB_TICKET_Z.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'TB_TICKET_ID
        '
        Me.TB_TICKET_ID.Location = New System.Drawing.Point(71, 20)
        Me.TB_TICKET_ID.Name = "TB_TICKET_ID"
        Me.TB_TICKET_ID.Size = New System.Drawing.Size(44, 20)
        Me.TB_TICKET_ID.TabIndex = 43
        Me.TB_TICKET_ID.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'TB_TICKET_DURABILITY
        '
        Me.TB_TICKET_DURABILITY.Location = New System.Drawing.Point(171, 20)
        Me.TB_TICKET_DURABILITY.Name = "TB_TICKET_DURABILITY"
        Me.TB_TICKET_DURABILITY.Size = New System.Drawing.Size(44, 20)
        Me.TB_TICKET_DURABILITY.TabIndex = 42
        Me.TB_TICKET_DURABILITY.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.Label23)
        Me.GroupBox1.Controls.Add(Me.Label26)
        Me.GroupBox1.Controls.Add(Me.TB_BLINKWING_ID)
        Me.GroupBox1.Controls.Add(Me.TB_BLINKWING_KEYWORD)
        Me.GroupBox1.Controls.Add(Me.TB_BLINKWING_X)
        Me.GroupBox1.Controls.Add(Me.TB_BLINKWING_READY)
        Me.GroupBox1.Controls.Add(Me.Label24)
        Me.GroupBox1.Controls.Add(Me.Label25)
        Me.GroupBox1.Controls.Add(Me.TB_BLINKWING_Y)
        Me.GroupBox1.Controls.Add(Me.TB_BLINKWING_Z)
        Me.GroupBox1.Location = New System.Drawing.Point(11, 6)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(228, 108)
        Me.GroupBox1.TabIndex = 42
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "Blinkwing"
        '
        'Label23
        '
        Me.Label23.AutoSize = True
        Me.Label23.Location = New System.Drawing.Point(6, 23)
        Me.Label23.Name = "Label23"
        Me.Label23.Size = New System.Drawing.Size(45, 13)
        Me.Label23.TabIndex = 4
        Me.Label23.Text = "Map ID:"
        '
        'Label26
        '
        Me.Label26.AutoSize = True
        Me.Label26.Location = New System.Drawing.Point(6, 75)
        Me.Label26.Name = "Label26"
        Me.Label26.Size = New System.Drawing.Size(51, 13)
        Me.Label26.TabIndex = 41
        Me.Label26.Text = "Keyword:"
        '
        'TB_BLINKWING_ID
        '
        Me.TB_BLINKWING_ID.Location = New System.Drawing.Point(71, 20)
        Me.TB_BLINKWING_ID.Name = "TB_BLINKWING_ID"
        Me.TB_BLINKWING_ID.Size = New System.Drawing.Size(44, 20)
        Me.TB_BLINKWING_ID.TabIndex = 5
        Me.TB_BLINKWING_ID.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'TB_BLINKWING_KEYWORD
        '
        Me.TB_BLINKWING_KEYWORD.Location = New System.Drawing.Point(71, 72)
        Me.TB_BLINKWING_KEYWORD.Name = "TB_BLINKWING_KEYWORD"
        Me.TB_BLINKWING_KEYWORD.Size = New System.Drawing.Size(144, 20)
        Me.TB_BLINKWING_KEYWORD.TabIndex = 40
        Me.TB_BLINKWING_KEYWORD.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'TB_BLINKWING_X
        '
        Me.TB_BLINKWING_X.Location = New System.Drawing.Point(71, 46)
        Me.TB_BLINKWING_X.Name = "TB_BLINKWING_X"
        Me.TB_BLINKWING_X.Size = New System.Drawing.Size(44, 20)
        Me.TB_BLINKWING_X.TabIndex = 34
        Me.TB_BLINKWING_X.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'TB_BLINKWING_READY
        '
        Me.TB_BLINKWING_READY.Location = New System.Drawing.Point(171, 20)
        Me.TB_BLINKWING_READY.Name = "TB_BLINKWING_READY"
        Me.TB_BLINKWING_READY.Size = New System.Drawing.Size(44, 20)
        Me.TB_BLINKWING_READY.TabIndex = 39
        Me.TB_BLINKWING_READY.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label24
        '
        Me.Label24.AutoSize = True
        Me.Label24.Location = New System.Drawing.Point(6, 49)
        Me.Label24.Name = "Label24"
        Me.Label24.Size = New System.Drawing.Size(66, 13)
        Me.Label24.TabIndex = 35
        Me.Label24.Text = "Coordinates:"
        '
        'Label25
        '
        Me.Label25.AutoSize = True
        Me.Label25.Location = New System.Drawing.Point(121, 23)
        Me.Label25.Name = "Label25"
        Me.Label25.Size = New System.Drawing.Size(41, 13)
        Me.Label25.TabIndex = 38
        Me.Label25.Text = "Ready:"
        '
        'TB_BLINKWING_Y
        '
        Me.TB_BLINKWING_Y.Location = New System.Drawing.Point(121, 46)
        Me.TB_BLINKWING_Y.Name = "TB_BLINKWING_Y"
        Me.TB_BLINKWING_Y.Size = New System.Drawing.Size(44, 20)
        Me.TB_BLINKWING_Y.TabIndex = 36
        Me.TB_BLINKWING_Y.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'TB_BLINKWING_Z
        '
        Me.TB_BLINKWING_Z.Location = New System.Drawing.Point(171, 46)
        Me.TB_BLINKWING_Z.Name = "TB_BLINKWING_Z"
        Me.TB_BLINKWING_Z.Size = New System.Drawing.Size(44, 20)
        Me.TB_BLINKWING_Z.TabIndex = 37
        Me.TB_BLINKWING_Z.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Panel3
        '
        Me.Panel3.Controls.Add(Me.Button2)
        Me.Panel3.Controls.Add(Me.Button1)
        Me.Panel3.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.Panel3.Location = New System.Drawing.Point(0, 268)
        Me.Panel3.Name = "Panel3"
        Me.Panel3.Size = New System.Drawing.Size(255, 41)
        Me.Panel3.TabIndex = 36
        '
        'Button2
        '
        Me.Button2.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button2.Location = New System.Drawing.Point(131, 5)
        Me.Button2.Name = "Button2"
        Me.Button2.Size = New System.Drawing.Size(106, 32)
        Me.Button2.TabIndex = 1
        Me.Button2.Text = "Reset"
        Me.Button2.UseVisualStyleBackColor = True
        '
        'Button1
        '
        Me.Button1.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button1.Location = New System.Drawing.Point(19, 5)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(106, 32)
        Me.Button1.TabIndex = 0
        Me.Button1.Text = "Save"
        Me.Button1.UseVisualStyleBackColor = True
        '
        'ItemEditor
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(455, 356)
        Me.Controls.Add(Me.Panel2)
        Me.Controls.Add(Me.Panel1)
        Me.Controls.Add(Me.ToolStrip1)
        Me.Controls.Add(Me.StatusStrip1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.MaximizeBox = False
        Me.Name = "ItemEditor"
        Me.Text = "Ruby - Item Editor"
        Me.StatusStrip1.ResumeLayout(False)
        Me.StatusStrip1.PerformLayout()
        Me.ToolStrip1.ResumeLayout(False)
        Me.ToolStrip1.PerformLayout()
        Me.Panel1.ResumeLayout(False)
        Me.Panel2.ResumeLayout(False)
        Me.Panel4.ResumeLayout(False)
        Me.TabControl1.ResumeLayout(False)
        Me.TabPage1.ResumeLayout(False)
        Me.TabPage1.PerformLayout()
        CType(Me.NUD_RARITY, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NUD_MAXPACK, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NUD_LEVEL, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NUD_PRICE, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabPage2.ResumeLayout(False)
        Me.TabPage2.PerformLayout()
        CType(Me.NUD_DST_VALUE3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NUD_DST_VALUE2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NUD_DST_VALUE1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NUD_ATK_MAX, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NUD_ATK_MIN, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabPage3.ResumeLayout(False)
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox2.PerformLayout()
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.Panel3.ResumeLayout(False)
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents StatusStrip1 As System.Windows.Forms.StatusStrip
    Friend WithEvents ToolStrip1 As System.Windows.Forms.ToolStrip
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents ListView1 As System.Windows.Forms.ListView
    Friend WithEvents ColumnHeader1 As System.Windows.Forms.ColumnHeader
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents TB_ID As System.Windows.Forms.TextBox
    Friend WithEvents TB_Name As System.Windows.Forms.TextBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Panel2 As System.Windows.Forms.Panel
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents TB_Description As System.Windows.Forms.TextBox
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents Label14 As System.Windows.Forms.Label
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents Panel3 As System.Windows.Forms.Panel
    Friend WithEvents TabControl1 As System.Windows.Forms.TabControl
    Friend WithEvents TabPage1 As System.Windows.Forms.TabPage
    Friend WithEvents TabPage2 As System.Windows.Forms.TabPage
    Friend WithEvents Panel4 As System.Windows.Forms.Panel
    Friend WithEvents Label15 As System.Windows.Forms.Label
    Friend WithEvents Label16 As System.Windows.Forms.Label
    Friend WithEvents TB_ICON As System.Windows.Forms.TextBox
    Friend WithEvents Label21 As System.Windows.Forms.Label
    Friend WithEvents Label22 As System.Windows.Forms.Label
    Friend WithEvents Label19 As System.Windows.Forms.Label
    Friend WithEvents Label20 As System.Windows.Forms.Label
    Friend WithEvents Label18 As System.Windows.Forms.Label
    Friend WithEvents Label17 As System.Windows.Forms.Label
    Friend WithEvents TabPage3 As System.Windows.Forms.TabPage
    Friend WithEvents TB_BLINKWING_ID As System.Windows.Forms.TextBox
    Friend WithEvents Label23 As System.Windows.Forms.Label
    Friend WithEvents TB_BLINKWING_Z As System.Windows.Forms.TextBox
    Friend WithEvents TB_BLINKWING_Y As System.Windows.Forms.TextBox
    Friend WithEvents Label24 As System.Windows.Forms.Label
    Friend WithEvents TB_BLINKWING_X As System.Windows.Forms.TextBox
    Friend WithEvents Label25 As System.Windows.Forms.Label
    Friend WithEvents TB_BLINKWING_READY As System.Windows.Forms.TextBox
    Friend WithEvents Label26 As System.Windows.Forms.Label
    Friend WithEvents TB_BLINKWING_KEYWORD As System.Windows.Forms.TextBox
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents Label27 As System.Windows.Forms.Label
    Friend WithEvents TB_TICKET_DURABILITY As System.Windows.Forms.TextBox
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents TB_TICKET_X As System.Windows.Forms.TextBox
    Friend WithEvents Label29 As System.Windows.Forms.Label
    Friend WithEvents Label28 As System.Windows.Forms.Label
    Friend WithEvents TB_TICKET_Y As System.Windows.Forms.TextBox
    Friend WithEvents TB_TICKET_Z As System.Windows.Forms.TextBox
    Friend WithEvents TB_TICKET_ID As System.Windows.Forms.TextBox
    Friend WithEvents Label30 As System.Windows.Forms.Label
    Friend WithEvents TB_MODEL As System.Windows.Forms.TextBox
    Friend WithEvents CB_JOB As System.Windows.Forms.ComboBox
    Friend WithEvents CB_GENDER As System.Windows.Forms.ComboBox
    Friend WithEvents NUD_PRICE As System.Windows.Forms.NumericUpDown
    Friend WithEvents CB_SHOPABLE As System.Windows.Forms.ComboBox
    Friend WithEvents NUD_LEVEL As System.Windows.Forms.NumericUpDown
    Friend WithEvents NUD_MAXPACK As System.Windows.Forms.NumericUpDown
    Friend WithEvents Button2 As System.Windows.Forms.Button
    Friend WithEvents Button1 As System.Windows.Forms.Button
    Friend WithEvents ToolStripStatusLabel1 As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents ToolStripDropDownButton1 As System.Windows.Forms.ToolStripDropDownButton
    Friend WithEvents SaveToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator1 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents CloseToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripDropDownButton2 As System.Windows.Forms.ToolStripDropDownButton
    Friend WithEvents SearchToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents FindNextToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator2 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents AddToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents RemoveToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents CB_ATKSPEED As System.Windows.Forms.ComboBox
    Friend WithEvents NUD_ATK_MAX As System.Windows.Forms.NumericUpDown
    Friend WithEvents NUD_ATK_MIN As System.Windows.Forms.NumericUpDown
    Friend WithEvents NUD_RARITY As System.Windows.Forms.NumericUpDown
    Friend WithEvents CB_FLAG As System.Windows.Forms.ComboBox
    Friend WithEvents CB_HANDED As System.Windows.Forms.ComboBox
    Friend WithEvents NUD_DST_VALUE3 As System.Windows.Forms.NumericUpDown
    Friend WithEvents NUD_DST_VALUE2 As System.Windows.Forms.NumericUpDown
    Friend WithEvents NUD_DST_VALUE1 As System.Windows.Forms.NumericUpDown
    Friend WithEvents CB_DST_EFFECT3 As System.Windows.Forms.ComboBox
    Friend WithEvents CB_DST_EFFECT2 As System.Windows.Forms.ComboBox
    Friend WithEvents CB_DST_EFFECT1 As System.Windows.Forms.ComboBox
End Class
