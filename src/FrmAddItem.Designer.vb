<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FrmAddItem
    Inherits System.Windows.Forms.Form

    'Das Formular überschreibt den Löschvorgang, um die Komponentenliste zu bereinigen.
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

    'Wird vom Windows Form-Designer benötigt.
    Private components As System.ComponentModel.IContainer

    'Hinweis: Die folgende Prozedur ist für den Windows Form-Designer erforderlich.
    'Das Bearbeiten ist mit dem Windows Form-Designer möglich.  
    'Das Bearbeiten mit dem Code-Editor ist nicht möglich.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.CB_ITEMTYP = New System.Windows.Forms.ComboBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Label16 = New System.Windows.Forms.Label()
        Me.TB_ICON = New System.Windows.Forms.TextBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.TB_Name = New System.Windows.Forms.TextBox()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.TB_ID = New System.Windows.Forms.TextBox()
        Me.TB_FLAG = New System.Windows.Forms.TextBox()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.TB_Description = New System.Windows.Forms.TextBox()
        Me.TB_MAXPACK = New System.Windows.Forms.TextBox()
        Me.TB_Level = New System.Windows.Forms.TextBox()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.TB_RARITY = New System.Windows.Forms.TextBox()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.TB_PRICE = New System.Windows.Forms.TextBox()
        Me.TB_SHOPABLE = New System.Windows.Forms.TextBox()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.CB_ATKSPEED = New System.Windows.Forms.ComboBox()
        Me.CB_JOB = New System.Windows.Forms.ComboBox()
        Me.CB_GENDER = New System.Windows.Forms.ComboBox()
        Me.Label21 = New System.Windows.Forms.Label()
        Me.TB_DST_VALUE3 = New System.Windows.Forms.TextBox()
        Me.Label22 = New System.Windows.Forms.Label()
        Me.TB_DST_EFFECT3 = New System.Windows.Forms.TextBox()
        Me.Label19 = New System.Windows.Forms.Label()
        Me.TB_DST_VALUE2 = New System.Windows.Forms.TextBox()
        Me.Label20 = New System.Windows.Forms.Label()
        Me.TB_DST_EFFECT2 = New System.Windows.Forms.TextBox()
        Me.Label18 = New System.Windows.Forms.Label()
        Me.TB_DST_VALUE1 = New System.Windows.Forms.TextBox()
        Me.Label17 = New System.Windows.Forms.Label()
        Me.TB_DST_EFFECT1 = New System.Windows.Forms.TextBox()
        Me.Label15 = New System.Windows.Forms.Label()
        Me.TB_HANDED = New System.Windows.Forms.TextBox()
        Me.TB_ATK_MIN = New System.Windows.Forms.TextBox()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.TB_ATK_MAX = New System.Windows.Forms.TextBox()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.Label23 = New System.Windows.Forms.Label()
        Me.Button1 = New System.Windows.Forms.Button()
        Me.GroupBox1.SuspendLayout()
        Me.SuspendLayout()
        '
        'CB_ITEMTYP
        '
        Me.CB_ITEMTYP.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CB_ITEMTYP.FormattingEnabled = True
        Me.CB_ITEMTYP.Items.AddRange(New Object() {"Weapon (Sword)"})
        Me.CB_ITEMTYP.Location = New System.Drawing.Point(77, 12)
        Me.CB_ITEMTYP.Name = "CB_ITEMTYP"
        Me.CB_ITEMTYP.Size = New System.Drawing.Size(179, 21)
        Me.CB_ITEMTYP.TabIndex = 0
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(12, 15)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(51, 13)
        Me.Label1.TabIndex = 1
        Me.Label1.Text = "Item Typ:"
        '
        'Label16
        '
        Me.Label16.AutoSize = True
        Me.Label16.Location = New System.Drawing.Point(6, 205)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(31, 13)
        Me.Label16.TabIndex = 58
        Me.Label16.Text = "Icon:"
        '
        'TB_ICON
        '
        Me.TB_ICON.Location = New System.Drawing.Point(71, 202)
        Me.TB_ICON.Name = "TB_ICON"
        Me.TB_ICON.Size = New System.Drawing.Size(161, 20)
        Me.TB_ICON.TabIndex = 57
        Me.TB_ICON.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(6, 22)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(21, 13)
        Me.Label2.TabIndex = 35
        Me.Label2.Text = "ID:"
        '
        'TB_Name
        '
        Me.TB_Name.Location = New System.Drawing.Point(71, 45)
        Me.TB_Name.Name = "TB_Name"
        Me.TB_Name.Size = New System.Drawing.Size(161, 20)
        Me.TB_Name.TabIndex = 37
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(6, 48)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(38, 13)
        Me.Label3.TabIndex = 38
        Me.Label3.Text = "Name:"
        '
        'Label13
        '
        Me.Label13.AutoSize = True
        Me.Label13.Location = New System.Drawing.Point(144, 179)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(30, 13)
        Me.Label13.TabIndex = 56
        Me.Label13.Text = "Flag:"
        '
        'TB_ID
        '
        Me.TB_ID.Enabled = False
        Me.TB_ID.Location = New System.Drawing.Point(71, 19)
        Me.TB_ID.Name = "TB_ID"
        Me.TB_ID.Size = New System.Drawing.Size(71, 20)
        Me.TB_ID.TabIndex = 36
        Me.TB_ID.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'TB_FLAG
        '
        Me.TB_FLAG.Location = New System.Drawing.Point(188, 176)
        Me.TB_FLAG.Name = "TB_FLAG"
        Me.TB_FLAG.Size = New System.Drawing.Size(44, 20)
        Me.TB_FLAG.TabIndex = 55
        Me.TB_FLAG.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(6, 74)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(63, 13)
        Me.Label4.TabIndex = 39
        Me.Label4.Text = "Description:"
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.Location = New System.Drawing.Point(6, 179)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(58, 13)
        Me.Label12.TabIndex = 54
        Me.Label12.Text = "Max Pack:"
        '
        'TB_Description
        '
        Me.TB_Description.Location = New System.Drawing.Point(71, 71)
        Me.TB_Description.Name = "TB_Description"
        Me.TB_Description.Size = New System.Drawing.Size(161, 20)
        Me.TB_Description.TabIndex = 40
        '
        'TB_MAXPACK
        '
        Me.TB_MAXPACK.Location = New System.Drawing.Point(71, 176)
        Me.TB_MAXPACK.Name = "TB_MAXPACK"
        Me.TB_MAXPACK.Size = New System.Drawing.Size(44, 20)
        Me.TB_MAXPACK.TabIndex = 53
        Me.TB_MAXPACK.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'TB_Level
        '
        Me.TB_Level.Location = New System.Drawing.Point(188, 19)
        Me.TB_Level.Name = "TB_Level"
        Me.TB_Level.Size = New System.Drawing.Size(44, 20)
        Me.TB_Level.TabIndex = 41
        Me.TB_Level.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.Location = New System.Drawing.Point(144, 153)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(37, 13)
        Me.Label11.TabIndex = 52
        Me.Label11.Text = "Rarity:"
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Location = New System.Drawing.Point(148, 22)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(36, 13)
        Me.Label5.TabIndex = 42
        Me.Label5.Text = "Level:"
        '
        'TB_RARITY
        '
        Me.TB_RARITY.Location = New System.Drawing.Point(188, 150)
        Me.TB_RARITY.Name = "TB_RARITY"
        Me.TB_RARITY.Size = New System.Drawing.Size(44, 20)
        Me.TB_RARITY.TabIndex = 51
        Me.TB_RARITY.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Location = New System.Drawing.Point(6, 101)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(34, 13)
        Me.Label7.TabIndex = 44
        Me.Label7.Text = "Price:"
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.Location = New System.Drawing.Point(6, 153)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(55, 13)
        Me.Label10.TabIndex = 50
        Me.Label10.Text = "Shopable:"
        '
        'TB_PRICE
        '
        Me.TB_PRICE.Location = New System.Drawing.Point(71, 98)
        Me.TB_PRICE.Name = "TB_PRICE"
        Me.TB_PRICE.Size = New System.Drawing.Size(161, 20)
        Me.TB_PRICE.TabIndex = 43
        Me.TB_PRICE.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'TB_SHOPABLE
        '
        Me.TB_SHOPABLE.Location = New System.Drawing.Point(71, 150)
        Me.TB_SHOPABLE.Name = "TB_SHOPABLE"
        Me.TB_SHOPABLE.Size = New System.Drawing.Size(44, 20)
        Me.TB_SHOPABLE.TabIndex = 49
        Me.TB_SHOPABLE.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Location = New System.Drawing.Point(6, 127)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(45, 13)
        Me.Label9.TabIndex = 46
        Me.Label9.Text = "Gender:"
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Location = New System.Drawing.Point(144, 127)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(27, 13)
        Me.Label8.TabIndex = 45
        Me.Label8.Text = "Job:"
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.CB_ATKSPEED)
        Me.GroupBox1.Controls.Add(Me.CB_JOB)
        Me.GroupBox1.Controls.Add(Me.CB_GENDER)
        Me.GroupBox1.Controls.Add(Me.Label21)
        Me.GroupBox1.Controls.Add(Me.TB_DST_VALUE3)
        Me.GroupBox1.Controls.Add(Me.Label22)
        Me.GroupBox1.Controls.Add(Me.TB_DST_EFFECT3)
        Me.GroupBox1.Controls.Add(Me.Label19)
        Me.GroupBox1.Controls.Add(Me.TB_DST_VALUE2)
        Me.GroupBox1.Controls.Add(Me.Label20)
        Me.GroupBox1.Controls.Add(Me.TB_DST_EFFECT2)
        Me.GroupBox1.Controls.Add(Me.Label18)
        Me.GroupBox1.Controls.Add(Me.TB_DST_VALUE1)
        Me.GroupBox1.Controls.Add(Me.Label17)
        Me.GroupBox1.Controls.Add(Me.TB_DST_EFFECT1)
        Me.GroupBox1.Controls.Add(Me.Label15)
        Me.GroupBox1.Controls.Add(Me.TB_HANDED)
        Me.GroupBox1.Controls.Add(Me.TB_ATK_MIN)
        Me.GroupBox1.Controls.Add(Me.Label14)
        Me.GroupBox1.Controls.Add(Me.TB_ATK_MAX)
        Me.GroupBox1.Controls.Add(Me.Label6)
        Me.GroupBox1.Controls.Add(Me.Label23)
        Me.GroupBox1.Controls.Add(Me.Label2)
        Me.GroupBox1.Controls.Add(Me.Label8)
        Me.GroupBox1.Controls.Add(Me.Label16)
        Me.GroupBox1.Controls.Add(Me.TB_ICON)
        Me.GroupBox1.Controls.Add(Me.Label9)
        Me.GroupBox1.Controls.Add(Me.TB_SHOPABLE)
        Me.GroupBox1.Controls.Add(Me.TB_Name)
        Me.GroupBox1.Controls.Add(Me.TB_PRICE)
        Me.GroupBox1.Controls.Add(Me.Label3)
        Me.GroupBox1.Controls.Add(Me.Label10)
        Me.GroupBox1.Controls.Add(Me.Label13)
        Me.GroupBox1.Controls.Add(Me.Label7)
        Me.GroupBox1.Controls.Add(Me.TB_ID)
        Me.GroupBox1.Controls.Add(Me.TB_RARITY)
        Me.GroupBox1.Controls.Add(Me.TB_FLAG)
        Me.GroupBox1.Controls.Add(Me.Label5)
        Me.GroupBox1.Controls.Add(Me.Label4)
        Me.GroupBox1.Controls.Add(Me.Label11)
        Me.GroupBox1.Controls.Add(Me.Label12)
        Me.GroupBox1.Controls.Add(Me.TB_Level)
        Me.GroupBox1.Controls.Add(Me.TB_Description)
        Me.GroupBox1.Controls.Add(Me.TB_MAXPACK)
        Me.GroupBox1.Location = New System.Drawing.Point(12, 39)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(244, 365)
        Me.GroupBox1.TabIndex = 61
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "Settings"
        '
        'CB_ATKSPEED
        '
        Me.CB_ATKSPEED.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CB_ATKSPEED.DropDownWidth = 100
        Me.CB_ATKSPEED.FormattingEnabled = True
        Me.CB_ATKSPEED.Items.AddRange(New Object() {"Very slow", "Slow", "Normal", "Fast", "Very fast"})
        Me.CB_ATKSPEED.Location = New System.Drawing.Point(71, 254)
        Me.CB_ATKSPEED.Name = "CB_ATKSPEED"
        Me.CB_ATKSPEED.Size = New System.Drawing.Size(44, 21)
        Me.CB_ATKSPEED.TabIndex = 80
        '
        'CB_JOB
        '
        Me.CB_JOB.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CB_JOB.DropDownWidth = 125
        Me.CB_JOB.FormattingEnabled = True
        Me.CB_JOB.Items.AddRange(New Object() {"=", "Vagrant", "Mercenary", "Assist", "Acrobat", "Magician", "Knight", "Blade", "Jester", "Ranger", "Ringmaster", "Billposter", "Psykeeper", "Elementor", "Knight (Master)", "Blade (Master)", "Jester (Master)", "Ranger (Master)", "Ringmaster (Master)", "Billposter (Master)", "Psykeeper (Master)", "Elementor (Master)", "Knight (Hero)", "Blade (Hero)", "Jester (Hero)", "Ranger (Hero)", "Ringmaster (Hero)", "Billposter (Hero)", "Psykeeper (Hero)", "Elementor (Hero)", "Templar", "Slayer", "Harlequin", "Crackshooter", "Seraph", "Force Master", "Mentalist", "Arcanist"})
        Me.CB_JOB.Location = New System.Drawing.Point(188, 124)
        Me.CB_JOB.Name = "CB_JOB"
        Me.CB_JOB.Size = New System.Drawing.Size(44, 21)
        Me.CB_JOB.TabIndex = 79
        '
        'CB_GENDER
        '
        Me.CB_GENDER.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CB_GENDER.DropDownWidth = 100
        Me.CB_GENDER.FormattingEnabled = True
        Me.CB_GENDER.Items.AddRange(New Object() {"Male", "Female", "Sexless"})
        Me.CB_GENDER.Location = New System.Drawing.Point(71, 124)
        Me.CB_GENDER.Name = "CB_GENDER"
        Me.CB_GENDER.Size = New System.Drawing.Size(44, 21)
        Me.CB_GENDER.TabIndex = 63
        '
        'Label21
        '
        Me.Label21.AutoSize = True
        Me.Label21.Location = New System.Drawing.Point(134, 335)
        Me.Label21.Name = "Label21"
        Me.Label21.Size = New System.Drawing.Size(46, 13)
        Me.Label21.TabIndex = 78
        Me.Label21.Text = "Value 3:"
        '
        'TB_DST_VALUE3
        '
        Me.TB_DST_VALUE3.Location = New System.Drawing.Point(188, 332)
        Me.TB_DST_VALUE3.Name = "TB_DST_VALUE3"
        Me.TB_DST_VALUE3.Size = New System.Drawing.Size(44, 20)
        Me.TB_DST_VALUE3.TabIndex = 77
        Me.TB_DST_VALUE3.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label22
        '
        Me.Label22.AutoSize = True
        Me.Label22.Location = New System.Drawing.Point(6, 335)
        Me.Label22.Name = "Label22"
        Me.Label22.Size = New System.Drawing.Size(47, 13)
        Me.Label22.TabIndex = 76
        Me.Label22.Text = "Effect 3:"
        '
        'TB_DST_EFFECT3
        '
        Me.TB_DST_EFFECT3.Location = New System.Drawing.Point(71, 332)
        Me.TB_DST_EFFECT3.Name = "TB_DST_EFFECT3"
        Me.TB_DST_EFFECT3.Size = New System.Drawing.Size(44, 20)
        Me.TB_DST_EFFECT3.TabIndex = 75
        Me.TB_DST_EFFECT3.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label19
        '
        Me.Label19.AutoSize = True
        Me.Label19.Location = New System.Drawing.Point(134, 309)
        Me.Label19.Name = "Label19"
        Me.Label19.Size = New System.Drawing.Size(46, 13)
        Me.Label19.TabIndex = 74
        Me.Label19.Text = "Value 2:"
        '
        'TB_DST_VALUE2
        '
        Me.TB_DST_VALUE2.Location = New System.Drawing.Point(188, 306)
        Me.TB_DST_VALUE2.Name = "TB_DST_VALUE2"
        Me.TB_DST_VALUE2.Size = New System.Drawing.Size(44, 20)
        Me.TB_DST_VALUE2.TabIndex = 73
        Me.TB_DST_VALUE2.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label20
        '
        Me.Label20.AutoSize = True
        Me.Label20.Location = New System.Drawing.Point(6, 309)
        Me.Label20.Name = "Label20"
        Me.Label20.Size = New System.Drawing.Size(47, 13)
        Me.Label20.TabIndex = 72
        Me.Label20.Text = "Effect 2:"
        '
        'TB_DST_EFFECT2
        '
        Me.TB_DST_EFFECT2.Location = New System.Drawing.Point(71, 306)
        Me.TB_DST_EFFECT2.Name = "TB_DST_EFFECT2"
        Me.TB_DST_EFFECT2.Size = New System.Drawing.Size(44, 20)
        Me.TB_DST_EFFECT2.TabIndex = 71
        Me.TB_DST_EFFECT2.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label18
        '
        Me.Label18.AutoSize = True
        Me.Label18.Location = New System.Drawing.Point(134, 283)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(46, 13)
        Me.Label18.TabIndex = 70
        Me.Label18.Text = "Value 1:"
        '
        'TB_DST_VALUE1
        '
        Me.TB_DST_VALUE1.Location = New System.Drawing.Point(188, 280)
        Me.TB_DST_VALUE1.Name = "TB_DST_VALUE1"
        Me.TB_DST_VALUE1.Size = New System.Drawing.Size(44, 20)
        Me.TB_DST_VALUE1.TabIndex = 69
        Me.TB_DST_VALUE1.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label17
        '
        Me.Label17.AutoSize = True
        Me.Label17.Location = New System.Drawing.Point(6, 283)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(47, 13)
        Me.Label17.TabIndex = 68
        Me.Label17.Text = "Effect 1:"
        '
        'TB_DST_EFFECT1
        '
        Me.TB_DST_EFFECT1.Location = New System.Drawing.Point(71, 280)
        Me.TB_DST_EFFECT1.Name = "TB_DST_EFFECT1"
        Me.TB_DST_EFFECT1.Size = New System.Drawing.Size(44, 20)
        Me.TB_DST_EFFECT1.TabIndex = 67
        Me.TB_DST_EFFECT1.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label15
        '
        Me.Label15.AutoSize = True
        Me.Label15.Location = New System.Drawing.Point(134, 257)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(48, 13)
        Me.Label15.TabIndex = 66
        Me.Label15.Text = "Handed:"
        '
        'TB_HANDED
        '
        Me.TB_HANDED.Location = New System.Drawing.Point(188, 254)
        Me.TB_HANDED.Name = "TB_HANDED"
        Me.TB_HANDED.Size = New System.Drawing.Size(44, 20)
        Me.TB_HANDED.TabIndex = 65
        Me.TB_HANDED.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'TB_ATK_MIN
        '
        Me.TB_ATK_MIN.Location = New System.Drawing.Point(71, 228)
        Me.TB_ATK_MIN.Name = "TB_ATK_MIN"
        Me.TB_ATK_MIN.Size = New System.Drawing.Size(71, 20)
        Me.TB_ATK_MIN.TabIndex = 59
        Me.TB_ATK_MIN.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label14
        '
        Me.Label14.AutoSize = True
        Me.Label14.Location = New System.Drawing.Point(6, 257)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(65, 13)
        Me.Label14.TabIndex = 64
        Me.Label14.Text = "ATK Speed:"
        '
        'TB_ATK_MAX
        '
        Me.TB_ATK_MAX.Location = New System.Drawing.Point(161, 228)
        Me.TB_ATK_MAX.Name = "TB_ATK_MAX"
        Me.TB_ATK_MAX.Size = New System.Drawing.Size(71, 20)
        Me.TB_ATK_MAX.TabIndex = 60
        Me.TB_ATK_MAX.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Location = New System.Drawing.Point(6, 231)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(57, 13)
        Me.Label6.TabIndex = 61
        Me.Label6.Text = "ATK/DEF:"
        '
        'Label23
        '
        Me.Label23.AutoSize = True
        Me.Label23.Location = New System.Drawing.Point(144, 231)
        Me.Label23.Name = "Label23"
        Me.Label23.Size = New System.Drawing.Size(14, 13)
        Me.Label23.TabIndex = 62
        Me.Label23.Text = "~"
        '
        'Button1
        '
        Me.Button1.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button1.Location = New System.Drawing.Point(12, 410)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(244, 34)
        Me.Button1.TabIndex = 62
        Me.Button1.Text = "Add Item"
        Me.Button1.UseVisualStyleBackColor = True
        '
        'FrmAddItem
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(266, 452)
        Me.Controls.Add(Me.Button1)
        Me.Controls.Add(Me.GroupBox1)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.CB_ITEMTYP)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.MaximizeBox = False
        Me.Name = "FrmAddItem"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Add new Item"
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents CB_ITEMTYP As System.Windows.Forms.ComboBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label16 As System.Windows.Forms.Label
    Friend WithEvents TB_ICON As System.Windows.Forms.TextBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents TB_Name As System.Windows.Forms.TextBox
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents TB_ID As System.Windows.Forms.TextBox
    Friend WithEvents TB_FLAG As System.Windows.Forms.TextBox
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents TB_Description As System.Windows.Forms.TextBox
    Friend WithEvents TB_MAXPACK As System.Windows.Forms.TextBox
    Friend WithEvents TB_Level As System.Windows.Forms.TextBox
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents TB_RARITY As System.Windows.Forms.TextBox
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents TB_PRICE As System.Windows.Forms.TextBox
    Friend WithEvents TB_SHOPABLE As System.Windows.Forms.TextBox
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents Label21 As System.Windows.Forms.Label
    Friend WithEvents TB_DST_VALUE3 As System.Windows.Forms.TextBox
    Friend WithEvents Label22 As System.Windows.Forms.Label
    Friend WithEvents TB_DST_EFFECT3 As System.Windows.Forms.TextBox
    Friend WithEvents Label19 As System.Windows.Forms.Label
    Friend WithEvents TB_DST_VALUE2 As System.Windows.Forms.TextBox
    Friend WithEvents Label20 As System.Windows.Forms.Label
    Friend WithEvents TB_DST_EFFECT2 As System.Windows.Forms.TextBox
    Friend WithEvents Label18 As System.Windows.Forms.Label
    Friend WithEvents TB_DST_VALUE1 As System.Windows.Forms.TextBox
    Friend WithEvents Label17 As System.Windows.Forms.Label
    Friend WithEvents TB_DST_EFFECT1 As System.Windows.Forms.TextBox
    Friend WithEvents Label15 As System.Windows.Forms.Label
    Friend WithEvents TB_HANDED As System.Windows.Forms.TextBox
    Friend WithEvents TB_ATK_MIN As System.Windows.Forms.TextBox
    Friend WithEvents Label14 As System.Windows.Forms.Label
    Friend WithEvents TB_ATK_MAX As System.Windows.Forms.TextBox
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents Label23 As System.Windows.Forms.Label
    Friend WithEvents Button1 As System.Windows.Forms.Button
    Friend WithEvents CB_JOB As System.Windows.Forms.ComboBox
    Friend WithEvents CB_GENDER As System.Windows.Forms.ComboBox
    Friend WithEvents CB_ATKSPEED As System.Windows.Forms.ComboBox
End Class
