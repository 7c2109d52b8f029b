Partial Class Form1
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()>
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Me.LV1 = New System.Windows.Forms.ListView()
        Me.OFD1 = New System.Windows.Forms.OpenFileDialog()
        Me.MenuStrip1 = New System.Windows.Forms.MenuStrip()
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.FileToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.EditFeildsToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.AmmoToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.AmmoColorLegendToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolsToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.GeneralNotesToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.UpdateDatabaseToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.PasswordToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.AboutToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator1 = New System.Windows.Forms.ToolStripSeparator()
        Me.ToolStripSeparator2 = New System.Windows.Forms.ToolStripSeparator()
        Me.ToolStripSeparator3 = New System.Windows.Forms.ToolStripSeparator()
        Me.ToolStripMenuItem2 = New System.Windows.Forms.ToolStripMenuItem()
        Me.GridLinesToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem3 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem4 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem5 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem6 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem7 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem8 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem9 = New System.Windows.Forms.ToolStripMenuItem()
        Me.UpdateToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ExitToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.CalibersToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ActionToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.WeaponTypesToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.BoxCountToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.BulletTypesToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.AccessoryListToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ShotShellToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.Panel3 = New System.Windows.Forms.Panel()
        Me.Panel2 = New System.Windows.Forms.Panel()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.TextBox1 = New System.Windows.Forms.TextBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.TextBox2 = New System.Windows.Forms.TextBox()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.TextBox3 = New System.Windows.Forms.TextBox()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.CB1 = New System.Windows.Forms.ComboBox()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.CB2 = New System.Windows.Forms.ComboBox()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.CB3 = New System.Windows.Forms.ComboBox()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.TextBox5 = New System.Windows.Forms.TextBox()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.TextBox6 = New System.Windows.Forms.TextBox()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.DTP1 = New System.Windows.Forms.DateTimePicker()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.TextBox10 = New System.Windows.Forms.TextBox()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.TextBox8 = New System.Windows.Forms.TextBox()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.TextBox11 = New System.Windows.Forms.TextBox()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.TextBox4 = New System.Windows.Forms.TextBox()
        Me.Label15 = New System.Windows.Forms.Label()
        Me.Label16 = New System.Windows.Forms.Label()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.TextBox9 = New System.Windows.Forms.TextBox()
        Me.CheckBox1 = New System.Windows.Forms.CheckBox()
        Me.Button1 = New System.Windows.Forms.Button()
        Me.Button2 = New System.Windows.Forms.Button()
        Me.Button3 = New System.Windows.Forms.Button()
        Me.Button6 = New System.Windows.Forms.Button()
        Me.Button7 = New System.Windows.Forms.Button()
        Me.Button4 = New System.Windows.Forms.Button()
        Me.Button5 = New System.Windows.Forms.Button()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.PB1 = New System.Windows.Forms.PictureBox()
        Me.PB2 = New System.Windows.Forms.PictureBox()
        Me.PB3 = New System.Windows.Forms.PictureBox()
        Me.PB4 = New System.Windows.Forms.PictureBox()
        Me.PB5 = New System.Windows.Forms.PictureBox()
        Me.PB6 = New System.Windows.Forms.PictureBox()
        Me.PB7 = New System.Windows.Forms.PictureBox()
        Me.PB8 = New System.Windows.Forms.PictureBox()
        Me.PB9 = New System.Windows.Forms.PictureBox()
        Me.PB10 = New System.Windows.Forms.PictureBox()
        Me.Button8 = New System.Windows.Forms.Button()
        Me.Button9 = New System.Windows.Forms.Button()
        Me.CheckBox2 = New System.Windows.Forms.CheckBox()
        Me.CheckBox3 = New System.Windows.Forms.CheckBox()
        Me.Label18 = New System.Windows.Forms.Label()
        Me.LinkLabel1 = New System.Windows.Forms.LinkLabel()
        Me.LinkLabel2 = New System.Windows.Forms.LinkLabel()
        Me.Label17 = New System.Windows.Forms.Label()
        Me.LV2 = New System.Windows.Forms.ListView()
        Me.Label19 = New System.Windows.Forms.Label()
        Me.MenuStrip1.SuspendLayout()
        Me.Panel1.SuspendLayout()
        Me.Panel3.SuspendLayout()
        Me.Panel2.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        CType(Me.PB1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PB2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PB3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PB4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PB5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PB6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PB7, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PB8, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PB9, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PB10, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'LV1
        '
        Me.LV1.FullRowSelect = True
        Me.LV1.HideSelection = False
        Me.LV1.Location = New System.Drawing.Point(0, 27)
        Me.LV1.MultiSelect = False
        Me.LV1.Name = "LV1"
        Me.LV1.OwnerDraw = True
        Me.LV1.Size = New System.Drawing.Size(700, 725)
        Me.LV1.TabIndex = 0
        Me.LV1.UseCompatibleStateImageBehavior = False
        Me.LV1.View = System.Windows.Forms.View.Details
        '
        'OFD1
        '
        Me.OFD1.FileName = ""
        '
        'MenuStrip1
        '
        Me.MenuStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.FileToolStripMenuItem, Me.EditFeildsToolStripMenuItem, Me.AmmoToolStripMenuItem, Me.AmmoColorLegendToolStripMenuItem, Me.ToolsToolStripMenuItem, Me.GeneralNotesToolStripMenuItem, Me.UpdateDatabaseToolStripMenuItem, Me.PasswordToolStripMenuItem, Me.AboutToolStripMenuItem})
        Me.MenuStrip1.Location = New System.Drawing.Point(0, 0)
        Me.MenuStrip1.Name = "MenuStrip1"
        Me.MenuStrip1.Size = New System.Drawing.Size(1400, 24)
        Me.MenuStrip1.TabIndex = 1
        '
        'FileToolStripMenuItem
        '
        Me.FileToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripMenuItem1, Me.ToolStripMenuItem2, Me.ToolStripSeparator1, Me.GridLinesToolStripMenuItem, Me.ToolStripSeparator2, Me.ToolStripMenuItem3, Me.ToolStripMenuItem4, Me.ToolStripMenuItem5, Me.ToolStripMenuItem6, Me.ToolStripMenuItem7, Me.ToolStripMenuItem8, Me.ToolStripSeparator3, Me.ToolStripMenuItem9, Me.UpdateToolStripMenuItem, Me.ExitToolStripMenuItem})
        Me.FileToolStripMenuItem.Name = "FileToolStripMenuItem"
        Me.FileToolStripMenuItem.Text = "File"
        '
        'EditFeildsToolStripMenuItem
        '
        Me.EditFeildsToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.CalibersToolStripMenuItem, Me.ActionToolStripMenuItem, Me.WeaponTypesToolStripMenuItem, Me.BoxCountToolStripMenuItem, Me.BulletTypesToolStripMenuItem, Me.AccessoryListToolStripMenuItem, Me.ShotShellToolStripMenuItem})
        Me.EditFeildsToolStripMenuItem.Name = "EditFeildsToolStripMenuItem"
        Me.EditFeildsToolStripMenuItem.Text = "Edit Fields"
        '
        'AmmoToolStripMenuItem
        '
        Me.AmmoToolStripMenuItem.Name = "AmmoToolStripMenuItem"
        Me.AmmoToolStripMenuItem.Text = "Ammo"
        '
        'AmmoColorLegendToolStripMenuItem
        '
        Me.AmmoColorLegendToolStripMenuItem.Name = "AmmoColorLegendToolStripMenuItem"
        Me.AmmoColorLegendToolStripMenuItem.Text = "Ammo Color Legend"
        '
        'ToolsToolStripMenuItem
        '
        Me.ToolsToolStripMenuItem.Name = "ToolsToolStripMenuItem"
        Me.ToolsToolStripMenuItem.Text = "Tools"
        '
        'GeneralNotesToolStripMenuItem
        '
        Me.GeneralNotesToolStripMenuItem.Name = "GeneralNotesToolStripMenuItem"
        Me.GeneralNotesToolStripMenuItem.Text = "General Notes"
        '
        'UpdateDatabaseToolStripMenuItem
        '
        Me.UpdateDatabaseToolStripMenuItem.Name = "UpdateDatabaseToolStripMenuItem"
        Me.UpdateDatabaseToolStripMenuItem.Text = "Update Database"
        '
        'PasswordToolStripMenuItem
        '
        Me.PasswordToolStripMenuItem.Name = "PasswordToolStripMenuItem"
        Me.PasswordToolStripMenuItem.Text = "Password"
        '
        'AboutToolStripMenuItem
        '
        Me.AboutToolStripMenuItem.Name = "AboutToolStripMenuItem"
        Me.AboutToolStripMenuItem.Text = "About"
        '
        'ToolStripMenuItem1
        '
        Me.ToolStripMenuItem1.Name = "ToolStripMenuItem1"
        Me.ToolStripMenuItem1.Text = "Range"
        '
        'ToolStripMenuItem2
        '
        Me.ToolStripMenuItem2.Name = "ToolStripMenuItem2"
        Me.ToolStripMenuItem2.Text = "Other PDFs"
        '
        'ToolStripSeparator1
        '
        Me.ToolStripSeparator1.Name = "ToolStripSeparator1"
        '
        'GridLinesToolStripMenuItem
        '
        Me.GridLinesToolStripMenuItem.Name = "GridLinesToolStripMenuItem"
        Me.GridLinesToolStripMenuItem.Text = "Grid Lines"
        '
        'ToolStripSeparator2
        '
        Me.ToolStripSeparator2.Name = "ToolStripSeparator2"
        '
        'ToolStripMenuItem3
        '
        Me.ToolStripMenuItem3.Name = "ToolStripMenuItem3"
        Me.ToolStripMenuItem3.Text = "Sort by Manufacture"
        '
        'ToolStripMenuItem4
        '
        Me.ToolStripMenuItem4.Name = "ToolStripMenuItem4"
        Me.ToolStripMenuItem4.Text = "Sort by Model"
        '
        'ToolStripMenuItem5
        '
        Me.ToolStripMenuItem5.Name = "ToolStripMenuItem5"
        Me.ToolStripMenuItem5.Text = "Sort by Caliber"
        '
        'ToolStripMenuItem6
        '
        Me.ToolStripMenuItem6.Name = "ToolStripMenuItem6"
        Me.ToolStripMenuItem6.Text = "Sort by Type"
        '
        'ToolStripMenuItem7
        '
        Me.ToolStripMenuItem7.Name = "ToolStripMenuItem7"
        Me.ToolStripMenuItem7.Text = "Sort by Serial"
        '
        'ToolStripMenuItem8
        '
        Me.ToolStripMenuItem8.Name = "ToolStripMenuItem8"
        Me.ToolStripMenuItem8.Text = "Sort by Purchase Date"
        '
        'ToolStripSeparator3
        '
        Me.ToolStripSeparator3.Name = "ToolStripSeparator3"
        '
        'ToolStripMenuItem9
        '
        Me.ToolStripMenuItem9.Name = "ToolStripMenuItem9"
        Me.ToolStripMenuItem9.Text = "Manual"
        '
        'UpdateToolStripMenuItem
        '
        Me.UpdateToolStripMenuItem.Name = "UpdateToolStripMenuItem"
        Me.UpdateToolStripMenuItem.Text = "Update"
        '
        'ExitToolStripMenuItem
        '
        Me.ExitToolStripMenuItem.Name = "ExitToolStripMenuItem"
        Me.ExitToolStripMenuItem.Text = "Exit"
        '
        'CalibersToolStripMenuItem
        '
        Me.CalibersToolStripMenuItem.Name = "CalibersToolStripMenuItem"
        Me.CalibersToolStripMenuItem.Text = "Calibers"
        '
        'ActionToolStripMenuItem
        '
        Me.ActionToolStripMenuItem.Name = "ActionToolStripMenuItem"
        Me.ActionToolStripMenuItem.Text = "Action"
        '
        'WeaponTypesToolStripMenuItem
        '
        Me.WeaponTypesToolStripMenuItem.Name = "WeaponTypesToolStripMenuItem"
        Me.WeaponTypesToolStripMenuItem.Text = "Weapon Types"
        '
        'BoxCountToolStripMenuItem
        '
        Me.BoxCountToolStripMenuItem.Name = "BoxCountToolStripMenuItem"
        Me.BoxCountToolStripMenuItem.Text = "Box Count"
        '
        'BulletTypesToolStripMenuItem
        '
        Me.BulletTypesToolStripMenuItem.Name = "BulletTypesToolStripMenuItem"
        Me.BulletTypesToolStripMenuItem.Text = "Bullet Types"
        '
        'AccessoryListToolStripMenuItem
        '
        Me.AccessoryListToolStripMenuItem.Name = "AccessoryListToolStripMenuItem"
        Me.AccessoryListToolStripMenuItem.Text = "Accessory List"
        '
        'ShotShellToolStripMenuItem
        '
        Me.ShotShellToolStripMenuItem.Name = "ShotShellToolStripMenuItem"
        Me.ShotShellToolStripMenuItem.Text = "Shot Shell"
        '
        'ToolStripSeparator1
        '
        Me.ToolStripSeparator1.Name = "ToolStripSeparator1"
        '
        'ToolStripSeparator2
        '
        Me.ToolStripSeparator2.Name = "ToolStripSeparator2"
        '
        'ToolStripSeparator3
        '
        Me.ToolStripSeparator3.Name = "ToolStripSeparator3"
        '
        'Panel1
        '
        Me.Panel1.BackColor = System.Drawing.Color.White
        Me.Panel1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel1.Controls.Add(Me.GroupBox1)
        Me.Panel1.Controls.Add(Me.Button5)
        Me.Panel1.Controls.Add(Me.Button4)
        Me.Panel1.Controls.Add(Me.Button7)
        Me.Panel1.Controls.Add(Me.Button6)
        Me.Panel1.Controls.Add(Me.Button3)
        Me.Panel1.Controls.Add(Me.Button2)
        Me.Panel1.Controls.Add(Me.Button1)
        Me.Panel1.Controls.Add(Me.CheckBox1)
        Me.Panel1.Controls.Add(Me.TextBox9)
        Me.Panel1.Controls.Add(Me.Label11)
        Me.Panel1.Controls.Add(Me.Label16)
        Me.Panel1.Controls.Add(Me.Label15)
        Me.Panel1.Controls.Add(Me.TextBox4)
        Me.Panel1.Controls.Add(Me.Label4)
        Me.Panel1.Controls.Add(Me.TextBox11)
        Me.Panel1.Controls.Add(Me.Label13)
        Me.Panel1.Controls.Add(Me.TextBox8)
        Me.Panel1.Controls.Add(Me.Label10)
        Me.Panel1.Controls.Add(Me.TextBox10)
        Me.Panel1.Controls.Add(Me.Label12)
        Me.Panel1.Controls.Add(Me.DTP1)
        Me.Panel1.Controls.Add(Me.Label9)
        Me.Panel1.Controls.Add(Me.TextBox6)
        Me.Panel1.Controls.Add(Me.Label8)
        Me.Panel1.Controls.Add(Me.TextBox5)
        Me.Panel1.Controls.Add(Me.Label7)
        Me.Panel1.Controls.Add(Me.CB3)
        Me.Panel1.Controls.Add(Me.Label14)
        Me.Panel1.Controls.Add(Me.CB2)
        Me.Panel1.Controls.Add(Me.Label6)
        Me.Panel1.Controls.Add(Me.CB1)
        Me.Panel1.Controls.Add(Me.Label5)
        Me.Panel1.Controls.Add(Me.TextBox3)
        Me.Panel1.Controls.Add(Me.Label3)
        Me.Panel1.Controls.Add(Me.TextBox2)
        Me.Panel1.Controls.Add(Me.Label2)
        Me.Panel1.Controls.Add(Me.TextBox1)
        Me.Panel1.Controls.Add(Me.Label1)
        Me.Panel1.Font = New System.Drawing.Font("Consolas", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Panel1.Location = New System.Drawing.Point(705, 27)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(692, 560)
        Me.Panel1.TabIndex = 2
        '
        'Panel3
        '
        Me.Panel3.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel3.Controls.Add(Me.LinkLabel2)
        Me.Panel3.Controls.Add(Me.LinkLabel1)
        Me.Panel3.Controls.Add(Me.Label18)
        Me.Panel3.Controls.Add(Me.CheckBox3)
        Me.Panel3.Controls.Add(Me.CheckBox2)
        Me.Panel3.Controls.Add(Me.Button9)
        Me.Panel3.Controls.Add(Me.Button8)
        Me.Panel3.Font = New System.Drawing.Font("Consolas", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Panel3.Location = New System.Drawing.Point(0, 755)
        Me.Panel3.Name = "Panel3"
        Me.Panel3.Size = New System.Drawing.Size(700, 40)
        Me.Panel3.TabIndex = 3
        '
        'Panel2
        '
        Me.Panel2.BackColor = System.Drawing.Color.White
        Me.Panel2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel2.Controls.Add(Me.Label19)
        Me.Panel2.Controls.Add(Me.LV2)
        Me.Panel2.Controls.Add(Me.Label17)
        Me.Panel2.Font = New System.Drawing.Font("Consolas", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Panel2.Location = New System.Drawing.Point(705, 590)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(692, 205)
        Me.Panel2.TabIndex = 4
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(10, 18)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(110, 14)
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "Manufacture"
        '
        'TextBox1
        '
        Me.TextBox1.Location = New System.Drawing.Point(130, 15)
        Me.TextBox1.Name = "TextBox1"
        Me.TextBox1.Size = New System.Drawing.Size(200, 22)
        Me.TextBox1.TabIndex = 1
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(10, 48)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(110, 14)
        Me.Label2.TabIndex = 2
        Me.Label2.Text = "Model"
        '
        'TextBox2
        '
        Me.TextBox2.Location = New System.Drawing.Point(130, 45)
        Me.TextBox2.Name = "TextBox2"
        Me.TextBox2.Size = New System.Drawing.Size(200, 22)
        Me.TextBox2.TabIndex = 3
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(10, 78)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(110, 14)
        Me.Label3.TabIndex = 4
        Me.Label3.Text = "Serial"
        '
        'TextBox3
        '
        Me.TextBox3.Location = New System.Drawing.Point(130, 75)
        Me.TextBox3.Name = "TextBox3"
        Me.TextBox3.Size = New System.Drawing.Size(200, 22)
        Me.TextBox3.TabIndex = 5
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Location = New System.Drawing.Point(10, 108)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(110, 14)
        Me.Label5.TabIndex = 6
        Me.Label5.Text = "Caliber"
        '
        'CB1
        '
        Me.CB1.FormattingEnabled = True
        Me.CB1.Location = New System.Drawing.Point(130, 105)
        Me.CB1.Name = "CB1"
        Me.CB1.Size = New System.Drawing.Size(200, 22)
        Me.CB1.TabIndex = 7
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Location = New System.Drawing.Point(10, 138)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(110, 14)
        Me.Label6.TabIndex = 8
        Me.Label6.Text = "Action"
        '
        'CB2
        '
        Me.CB2.FormattingEnabled = True
        Me.CB2.Location = New System.Drawing.Point(130, 135)
        Me.CB2.Name = "CB2"
        Me.CB2.Size = New System.Drawing.Size(200, 22)
        Me.CB2.TabIndex = 9
        '
        'Label14
        '
        Me.Label14.AutoSize = True
        Me.Label14.Location = New System.Drawing.Point(10, 168)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(110, 14)
        Me.Label14.TabIndex = 10
        Me.Label14.Text = "Type"
        '
        'CB3
        '
        Me.CB3.FormattingEnabled = True
        Me.CB3.Location = New System.Drawing.Point(130, 165)
        Me.CB3.Name = "CB3"
        Me.CB3.Size = New System.Drawing.Size(200, 22)
        Me.CB3.TabIndex = 11
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Location = New System.Drawing.Point(10, 198)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(110, 14)
        Me.Label7.TabIndex = 12
        Me.Label7.Text = "Barrel Length"
        '
        'TextBox5
        '
        Me.TextBox5.Location = New System.Drawing.Point(130, 195)
        Me.TextBox5.Name = "TextBox5"
        Me.TextBox5.Size = New System.Drawing.Size(200, 22)
        Me.TextBox5.TabIndex = 13
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Location = New System.Drawing.Point(350, 18)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(110, 14)
        Me.Label8.TabIndex = 14
        Me.Label8.Text = "Purchase Price"
        '
        'TextBox6
        '
        Me.TextBox6.Location = New System.Drawing.Point(470, 15)
        Me.TextBox6.Name = "TextBox6"
        Me.TextBox6.Size = New System.Drawing.Size(200, 22)
        Me.TextBox6.TabIndex = 15
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Location = New System.Drawing.Point(350, 48)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(110, 14)
        Me.Label9.TabIndex = 16
        Me.Label9.Text = "Purchase Date"
        '
        'DTP1
        '
        Me.DTP1.Location = New System.Drawing.Point(470, 45)
        Me.DTP1.Name = "DTP1"
        Me.DTP1.Size = New System.Drawing.Size(200, 22)
        Me.DTP1.TabIndex = 17
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.Location = New System.Drawing.Point(350, 78)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(110, 14)
        Me.Label12.TabIndex = 18
        Me.Label12.Text = "Purchased From"
        '
        'TextBox10
        '
        Me.TextBox10.Location = New System.Drawing.Point(470, 75)
        Me.TextBox10.Name = "TextBox10"
        Me.TextBox10.Size = New System.Drawing.Size(200, 22)
        Me.TextBox10.TabIndex = 19
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.Location = New System.Drawing.Point(350, 108)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(110, 14)
        Me.Label10.TabIndex = 20
        Me.Label10.Text = "TAC"
        '
        'TextBox8
        '
        Me.TextBox8.Location = New System.Drawing.Point(470, 105)
        Me.TextBox8.Name = "TextBox8"
        Me.TextBox8.Size = New System.Drawing.Size(200, 22)
        Me.TextBox8.TabIndex = 21
        '
        'Label13
        '
        Me.Label13.AutoSize = True
        Me.Label13.Location = New System.Drawing.Point(350, 138)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(110, 14)
        Me.Label13.TabIndex = 22
        Me.Label13.Text = "Rating"
        '
        'TextBox11
        '
        Me.TextBox11.Location = New System.Drawing.Point(470, 135)
        Me.TextBox11.Name = "TextBox11"
        Me.TextBox11.Size = New System.Drawing.Size(200, 22)
        Me.TextBox11.TabIndex = 23
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(350, 168)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(110, 14)
        Me.Label4.TabIndex = 24
        Me.Label4.Text = "Manual"
        '
        'TextBox4
        '
        Me.TextBox4.Location = New System.Drawing.Point(470, 165)
        Me.TextBox4.Name = "TextBox4"
        Me.TextBox4.Size = New System.Drawing.Size(200, 22)
        Me.TextBox4.TabIndex = 25
        '
        'Label15
        '
        Me.Label15.AutoSize = True
        Me.Label15.Location = New System.Drawing.Point(350, 198)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(110, 14)
        Me.Label15.TabIndex = 26
        Me.Label15.Text = "ID:"
        '
        'Label16
        '
        Me.Label16.AutoSize = True
        Me.Label16.Location = New System.Drawing.Point(470, 198)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(110, 14)
        Me.Label16.TabIndex = 27
        Me.Label16.Text = ""
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.Location = New System.Drawing.Point(10, 228)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(110, 14)
        Me.Label11.TabIndex = 28
        Me.Label11.Text = "Notes"
        '
        'TextBox9
        '
        Me.TextBox9.Location = New System.Drawing.Point(130, 225)
        Me.TextBox9.Multiline = True
        Me.TextBox9.Name = "TextBox9"
        Me.TextBox9.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.TextBox9.Size = New System.Drawing.Size(540, 70)
        Me.TextBox9.TabIndex = 29
        '
        'CheckBox1
        '
        Me.CheckBox1.AutoSize = True
        Me.CheckBox1.Location = New System.Drawing.Point(10, 305)
        Me.CheckBox1.Name = "CheckBox1"
        Me.CheckBox1.Size = New System.Drawing.Size(150, 18)
        Me.CheckBox1.TabIndex = 30
        Me.CheckBox1.Text = "Sold/Gifted/Loaned"
        Me.CheckBox1.UseVisualStyleBackColor = True
        '
        'Button1
        '
        Me.Button1.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button1.Location = New System.Drawing.Point(200, 300)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(85, 30)
        Me.Button1.TabIndex = 31
        Me.Button1.Text = "Save"
        Me.Button1.UseVisualStyleBackColor = True
        '
        'Button2
        '
        Me.Button2.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button2.Location = New System.Drawing.Point(290, 300)
        Me.Button2.Name = "Button2"
        Me.Button2.Size = New System.Drawing.Size(85, 30)
        Me.Button2.TabIndex = 32
        Me.Button2.Text = "New"
        Me.Button2.UseVisualStyleBackColor = True
        '
        'Button3
        '
        Me.Button3.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button3.Location = New System.Drawing.Point(380, 300)
        Me.Button3.Name = "Button3"
        Me.Button3.Size = New System.Drawing.Size(85, 30)
        Me.Button3.TabIndex = 33
        Me.Button3.Text = "Delete"
        Me.Button3.UseVisualStyleBackColor = True
        '
        'Button6
        '
        Me.Button6.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button6.Location = New System.Drawing.Point(470, 300)
        Me.Button6.Name = "Button6"
        Me.Button6.Size = New System.Drawing.Size(85, 30)
        Me.Button6.TabIndex = 34
        Me.Button6.Text = "Receipt"
        Me.Button6.UseVisualStyleBackColor = True
        '
        'Button7
        '
        Me.Button7.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button7.Location = New System.Drawing.Point(560, 300)
        Me.Button7.Name = "Button7"
        Me.Button7.Size = New System.Drawing.Size(85, 30)
        Me.Button7.TabIndex = 35
        Me.Button7.Text = "Manual"
        Me.Button7.UseVisualStyleBackColor = True
        '
        'Button4
        '
        Me.Button4.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button4.Location = New System.Drawing.Point(200, 340)
        Me.Button4.Name = "Button4"
        Me.Button4.Size = New System.Drawing.Size(130, 30)
        Me.Button4.TabIndex = 36
        Me.Button4.Text = "Range"
        Me.Button4.UseVisualStyleBackColor = True
        '
        'Button5
        '
        Me.Button5.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button5.Location = New System.Drawing.Point(340, 340)
        Me.Button5.Name = "Button5"
        Me.Button5.Size = New System.Drawing.Size(130, 30)
        Me.Button5.TabIndex = 37
        Me.Button5.Text = "Other PDFs"
        Me.Button5.UseVisualStyleBackColor = True
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.PB10)
        Me.GroupBox1.Controls.Add(Me.PB9)
        Me.GroupBox1.Controls.Add(Me.PB8)
        Me.GroupBox1.Controls.Add(Me.PB7)
        Me.GroupBox1.Controls.Add(Me.PB6)
        Me.GroupBox1.Controls.Add(Me.PB5)
        Me.GroupBox1.Controls.Add(Me.PB4)
        Me.GroupBox1.Controls.Add(Me.PB3)
        Me.GroupBox1.Controls.Add(Me.PB2)
        Me.GroupBox1.Controls.Add(Me.PB1)
        Me.GroupBox1.Location = New System.Drawing.Point(10, 380)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(665, 170)
        Me.GroupBox1.TabIndex = 38
        Me.GroupBox1.Text = "Pictures"
        '
        'PB1
        '
        Me.PB1.BackColor = System.Drawing.Color.WhiteSmoke
        Me.PB1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.PB1.Cursor = System.Windows.Forms.Cursors.Hand
        Me.PB1.Location = New System.Drawing.Point(10, 20)
        Me.PB1.Name = "PB1"
        Me.PB1.Size = New System.Drawing.Size(120, 70)
        Me.PB1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.PB1.TabIndex = 0
        Me.PB1.TabStop = False
        '
        'PB2
        '
        Me.PB2.BackColor = System.Drawing.Color.WhiteSmoke
        Me.PB2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.PB2.Cursor = System.Windows.Forms.Cursors.Hand
        Me.PB2.Location = New System.Drawing.Point(140, 20)
        Me.PB2.Name = "PB2"
        Me.PB2.Size = New System.Drawing.Size(120, 70)
        Me.PB2.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.PB2.TabIndex = 1
        Me.PB2.TabStop = False
        '
        'PB3
        '
        Me.PB3.BackColor = System.Drawing.Color.WhiteSmoke
        Me.PB3.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.PB3.Cursor = System.Windows.Forms.Cursors.Hand
        Me.PB3.Location = New System.Drawing.Point(270, 20)
        Me.PB3.Name = "PB3"
        Me.PB3.Size = New System.Drawing.Size(120, 70)
        Me.PB3.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.PB3.TabIndex = 2
        Me.PB3.TabStop = False
        '
        'PB4
        '
        Me.PB4.BackColor = System.Drawing.Color.WhiteSmoke
        Me.PB4.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.PB4.Cursor = System.Windows.Forms.Cursors.Hand
        Me.PB4.Location = New System.Drawing.Point(400, 20)
        Me.PB4.Name = "PB4"
        Me.PB4.Size = New System.Drawing.Size(120, 70)
        Me.PB4.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.PB4.TabIndex = 3
        Me.PB4.TabStop = False
        '
        'PB5
        '
        Me.PB5.BackColor = System.Drawing.Color.WhiteSmoke
        Me.PB5.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.PB5.Cursor = System.Windows.Forms.Cursors.Hand
        Me.PB5.Location = New System.Drawing.Point(530, 20)
        Me.PB5.Name = "PB5"
        Me.PB5.Size = New System.Drawing.Size(120, 70)
        Me.PB5.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.PB5.TabIndex = 4
        Me.PB5.TabStop = False
        '
        'PB6
        '
        Me.PB6.BackColor = System.Drawing.Color.WhiteSmoke
        Me.PB6.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.PB6.Cursor = System.Windows.Forms.Cursors.Hand
        Me.PB6.Location = New System.Drawing.Point(10, 95)
        Me.PB6.Name = "PB6"
        Me.PB6.Size = New System.Drawing.Size(120, 70)
        Me.PB6.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.PB6.TabIndex = 5
        Me.PB6.TabStop = False
        '
        'PB7
        '
        Me.PB7.BackColor = System.Drawing.Color.WhiteSmoke
        Me.PB7.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.PB7.Cursor = System.Windows.Forms.Cursors.Hand
        Me.PB7.Location = New System.Drawing.Point(140, 95)
        Me.PB7.Name = "PB7"
        Me.PB7.Size = New System.Drawing.Size(120, 70)
        Me.PB7.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.PB7.TabIndex = 6
        Me.PB7.TabStop = False
        '
        'PB8
        '
        Me.PB8.BackColor = System.Drawing.Color.WhiteSmoke
        Me.PB8.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.PB8.Cursor = System.Windows.Forms.Cursors.Hand
        Me.PB8.Location = New System.Drawing.Point(270, 95)
        Me.PB8.Name = "PB8"
        Me.PB8.Size = New System.Drawing.Size(120, 70)
        Me.PB8.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.PB8.TabIndex = 7
        Me.PB8.TabStop = False
        '
        'PB9
        '
        Me.PB9.BackColor = System.Drawing.Color.WhiteSmoke
        Me.PB9.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.PB9.Cursor = System.Windows.Forms.Cursors.Hand
        Me.PB9.Location = New System.Drawing.Point(400, 95)
        Me.PB9.Name = "PB9"
        Me.PB9.Size = New System.Drawing.Size(120, 70)
        Me.PB9.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.PB9.TabIndex = 8
        Me.PB9.TabStop = False
        '
        'PB10
        '
        Me.PB10.BackColor = System.Drawing.Color.WhiteSmoke
        Me.PB10.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.PB10.Cursor = System.Windows.Forms.Cursors.Hand
        Me.PB10.Location = New System.Drawing.Point(530, 95)
        Me.PB10.Name = "PB10"
        Me.PB10.Size = New System.Drawing.Size(120, 70)
        Me.PB10.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.PB10.TabIndex = 9
        Me.PB10.TabStop = False
        '
        'Button8
        '
        Me.Button8.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button8.Location = New System.Drawing.Point(5, 5)
        Me.Button8.Name = "Button8"
        Me.Button8.Size = New System.Drawing.Size(40, 30)
        Me.Button8.TabIndex = 0
        Me.Button8.Text = "<"
        Me.Button8.UseVisualStyleBackColor = True
        '
        'Button9
        '
        Me.Button9.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button9.Location = New System.Drawing.Point(50, 5)
        Me.Button9.Name = "Button9"
        Me.Button9.Size = New System.Drawing.Size(40, 30)
        Me.Button9.TabIndex = 1
        Me.Button9.Text = ">"
        Me.Button9.UseVisualStyleBackColor = True
        '
        'CheckBox2
        '
        Me.CheckBox2.AutoSize = True
        Me.CheckBox2.Location = New System.Drawing.Point(100, 11)
        Me.CheckBox2.Name = "CheckBox2"
        Me.CheckBox2.Size = New System.Drawing.Size(190, 18)
        Me.CheckBox2.TabIndex = 2
        Me.CheckBox2.Text = "Show Sold/Gifted/Loaned"
        Me.CheckBox2.UseVisualStyleBackColor = True
        '
        'CheckBox3
        '
        Me.CheckBox3.AutoSize = True
        Me.CheckBox3.Location = New System.Drawing.Point(300, 11)
        Me.CheckBox3.Name = "CheckBox3"
        Me.CheckBox3.Size = New System.Drawing.Size(110, 18)
        Me.CheckBox3.TabIndex = 3
        Me.CheckBox3.Text = "Color Legend"
        Me.CheckBox3.UseVisualStyleBackColor = True
        '
        'Label18
        '
        Me.Label18.AutoSize = True
        Me.Label18.Location = New System.Drawing.Point(420, 13)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(110, 14)
        Me.Label18.TabIndex = 4
        Me.Label18.Text = "Weapons: 0"
        '
        'LinkLabel1
        '
        Me.LinkLabel1.AutoSize = True
        Me.LinkLabel1.Location = New System.Drawing.Point(560, 13)
        Me.LinkLabel1.Name = "LinkLabel1"
        Me.LinkLabel1.Size = New System.Drawing.Size(0, 14)
        Me.LinkLabel1.TabIndex = 5
        '
        'LinkLabel2
        '
        Me.LinkLabel2.AutoSize = True
        Me.LinkLabel2.Location = New System.Drawing.Point(630, 13)
        Me.LinkLabel2.Name = "LinkLabel2"
        Me.LinkLabel2.Size = New System.Drawing.Size(0, 14)
        Me.LinkLabel2.TabIndex = 6
        '
        'Label17
        '
        Me.Label17.AutoSize = True
        Me.Label17.Location = New System.Drawing.Point(5, 5)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(110, 14)
        Me.Label17.TabIndex = 0
        Me.Label17.Text = "Range Visits"
        '
        'LV2
        '
        Me.LV2.FullRowSelect = True
        Me.LV2.HideSelection = False
        Me.LV2.Location = New System.Drawing.Point(5, 25)
        Me.LV2.MultiSelect = False
        Me.LV2.OwnerDraw = True
        Me.LV2.Name = "LV2"
        Me.LV2.Size = New System.Drawing.Size(678, 150)
        Me.LV2.TabIndex = 1
        Me.LV2.UseCompatibleStateImageBehavior = False
        Me.LV2.View = System.Windows.Forms.View.Details
        '
        'Label19
        '
        Me.Label19.AutoSize = True
        Me.Label19.Location = New System.Drawing.Point(5, 182)
        Me.Label19.Name = "Label19"
        Me.Label19.Size = New System.Drawing.Size(110, 14)
        Me.Label19.TabIndex = 2
        Me.Label19.Text = "Total TAC: 0"
        '
        'Form1
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 14.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1400, 800)
        Me.Controls.Add(Me.Panel2)
        Me.Controls.Add(Me.Panel3)
        Me.Controls.Add(Me.Panel1)
        Me.Controls.Add(Me.LV1)
        Me.Controls.Add(Me.MenuStrip1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.MainMenuStrip = Me.MenuStrip1
        Me.Name = "Form1"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "MyGunSafe"
        Me.MenuStrip1.ResumeLayout(False)
        Me.MenuStrip1.PerformLayout()
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        Me.Panel3.ResumeLayout(False)
        Me.Panel3.PerformLayout()
        Me.Panel2.ResumeLayout(False)
        Me.Panel2.PerformLayout()
        Me.GroupBox1.ResumeLayout(False)
        CType(Me.PB1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PB2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PB3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PB4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PB5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PB6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PB7, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PB8, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PB9, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PB10, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents LV1 As ListView
    Friend WithEvents OFD1 As OpenFileDialog
    Friend WithEvents MenuStrip1 As MenuStrip
    Friend WithEvents Panel1 As Panel
    Friend WithEvents Button3 As Button
    Friend WithEvents Button2 As Button
    Friend WithEvents Button1 As Button
    Friend WithEvents Button4 As Button
    Friend WithEvents TextBox11 As TextBox
    Friend WithEvents Label13 As Label
    Friend WithEvents TextBox10 As TextBox
    Friend WithEvents TextBox9 As TextBox
    Friend WithEvents Label12 As Label
    Friend WithEvents Label11 As Label
    Friend WithEvents TextBox8 As TextBox
    Friend WithEvents TextBox6 As TextBox
    Friend WithEvents Label10 As Label
    Friend WithEvents Label9 As Label
    Friend WithEvents Label8 As Label
    Friend WithEvents TextBox5 As TextBox
    Friend WithEvents Label7 As Label
    Friend WithEvents CB2 As ComboBox
    Friend WithEvents Label6 As Label
    Friend WithEvents CB1 As ComboBox
    Friend WithEvents Label5 As Label
    Friend WithEvents TextBox4 As TextBox
    Friend WithEvents Label4 As Label
    Friend WithEvents TextBox3 As TextBox
    Friend WithEvents Label3 As Label
    Friend WithEvents TextBox2 As TextBox
    Friend WithEvents Label2 As Label
    Friend WithEvents TextBox1 As TextBox
    Friend WithEvents Label1 As Label
    Friend WithEvents FileToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents ExitToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem1 As ToolStripMenuItem
    Friend WithEvents ToolStripSeparator1 As ToolStripSeparator
    Friend WithEvents GridLinesToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents Label14 As Label
    Friend WithEvents CB3 As ComboBox
    Friend WithEvents GroupBox1 As GroupBox
    Friend WithEvents PB5 As PictureBox
    Friend WithEvents PB4 As PictureBox
    Friend WithEvents PB3 As PictureBox
    Friend WithEvents PB2 As PictureBox
    Friend WithEvents PB1 As PictureBox
    Friend WithEvents EditFeildsToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents CalibersToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents ActionToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents WeaponTypesToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents AmmoToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents BoxCountToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents Button5 As Button
    Friend WithEvents AboutToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents PasswordToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents PB10 As PictureBox
    Friend WithEvents PB9 As PictureBox
    Friend WithEvents PB8 As PictureBox
    Friend WithEvents PB7 As PictureBox
    Friend WithEvents PB6 As PictureBox
    Friend WithEvents DTP1 As DateTimePicker
    Friend WithEvents BulletTypesToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents Button6 As Button
    Friend WithEvents CheckBox1 As CheckBox
    Friend WithEvents ToolTip1 As ToolTip
    Friend WithEvents Label15 As Label
    Friend WithEvents Label16 As Label
    Friend WithEvents Button7 As Button
    Friend WithEvents AccessoryListToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents Panel2 As Panel
    Friend WithEvents Label17 As Label
    Friend WithEvents LV2 As ListView
    Friend WithEvents ShotShellToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents LinkLabel1 As LinkLabel
    Friend WithEvents LinkLabel2 As LinkLabel
    Friend WithEvents ToolStripMenuItem2 As ToolStripMenuItem
    Friend WithEvents Button8 As Button
    Friend WithEvents Button9 As Button
    Friend WithEvents ToolStripSeparator2 As ToolStripSeparator
    Friend WithEvents ToolStripMenuItem3 As ToolStripMenuItem
    Friend WithEvents CheckBox2 As CheckBox
    Friend WithEvents ToolStripMenuItem4 As ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem5 As ToolStripMenuItem
    Friend WithEvents ToolStripSeparator3 As ToolStripSeparator
    Friend WithEvents ToolStripMenuItem6 As ToolStripMenuItem
    Friend WithEvents CheckBox3 As CheckBox
    Friend WithEvents ToolStripMenuItem7 As ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem8 As ToolStripMenuItem
    Friend WithEvents AmmoColorLegendToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents ToolsToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents GeneralNotesToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents UpdateDatabaseToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents UpdateToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents Label18 As Label
    Friend WithEvents Label19 As Label
    Friend WithEvents ToolStripMenuItem9 As ToolStripMenuItem
    Friend WithEvents Panel3 As Panel
End Class
