Partial Class Form1
    Inherits System.Windows.Forms.Form
#Region "Windows Form Designer generated code "
	<System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Form1))
        Me.MainMenu1 = New System.Windows.Forms.MenuStrip
        Me._Mnu_2 = New System.Windows.Forms.ToolStripMenuItem
        Me._mnfic_2 = New System.Windows.Forms.ToolStripMenuItem
        Me._mnfic_3 = New System.Windows.Forms.ToolStripMenuItem
        Me._mnfic_4 = New System.Windows.Forms.ToolStripMenuItem
        Me._mnfic_5 = New System.Windows.Forms.ToolStripMenuItem
        Me._mnfic_6 = New System.Windows.Forms.ToolStripMenuItem
        Me._mnfic_8 = New System.Windows.Forms.ToolStripMenuItem
        Me._mnfic_9 = New System.Windows.Forms.ToolStripMenuItem
        Me.ASCPoiWarnerToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me._mnfic_12 = New System.Windows.Forms.ToolStripMenuItem
        Me._FrmPoiImport_1 = New System.Windows.Forms.ToolStripMenuItem
        Me.BaseCampCoordPhotoToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.OzipltToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.GpxToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.RteToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me._mnfic_15 = New System.Windows.Forms.ToolStripMenuItem
        Me._Mnu_3 = New System.Windows.Forms.ToolStripMenuItem
        Me._MnOp_2 = New System.Windows.Forms.ToolStripMenuItem
        Me._MnOp_4 = New System.Windows.Forms.ToolStripMenuItem
        Me._MnPrm_3 = New System.Windows.Forms.ToolStripMenuItem
        Me._MnPrm_6 = New System.Windows.Forms.ToolStripMenuItem
        Me._MnPrm_7 = New System.Windows.Forms.ToolStripMenuItem
        Me._MnPrm_8 = New System.Windows.Forms.ToolStripMenuItem
        Me._MnOpInout_1 = New System.Windows.Forms.ToolStripMenuItem
        Me.SansToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.AvecToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me._MnOpInout_2 = New System.Windows.Forms.ToolStripMenuItem
        Me._Mnutypimport_2 = New System.Windows.Forms.ToolStripMenuItem
        Me._Mnutypimport_3 = New System.Windows.Forms.ToolStripMenuItem
        Me.CoordEnGradesToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me._Mnu_9 = New System.Windows.Forms.ToolStripMenuItem
        Me._ConvertMenu_1 = New System.Windows.Forms.ToolStripMenuItem
        Me.EffacerLaGrilleToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.AProposToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.MiseÀJourToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.ImportCoordonnéesToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.Frame8 = New System.Windows.Forms.GroupBox
        Me.Button3 = New System.Windows.Forms.Button
        Me._Command10_0 = New System.Windows.Forms.Button
        Me._Command10_1 = New System.Windows.Forms.Button
        Me.Check1 = New System.Windows.Forms.CheckBox
        Me.Text5 = New System.Windows.Forms.TextBox
        Me._Label5_0 = New System.Windows.Forms.Label
        Me._Label5_1 = New System.Windows.Forms.Label
        Me.MonthCalendar1 = New System.Windows.Forms.MonthCalendar
        Me.Command9 = New System.Windows.Forms.Button
        Me.Frame7 = New System.Windows.Forms.GroupBox
        Me.CheckBox3 = New System.Windows.Forms.CheckBox
        Me.CheckBox1 = New System.Windows.Forms.CheckBox
        Me.Button5 = New System.Windows.Forms.Button
        Me.Button4 = New System.Windows.Forms.Button
        Me.Text4 = New System.Windows.Forms.TextBox
        Me._Command6_0 = New System.Windows.Forms.Button
        Me.Frame6 = New System.Windows.Forms.GroupBox
        Me._Command8_1 = New System.Windows.Forms.Button
        Me._Command8_0 = New System.Windows.Forms.Button
        Me.Text3 = New System.Windows.Forms.TextBox
        Me.Frame5 = New System.Windows.Forms.GroupBox
        Me._Command7_1 = New System.Windows.Forms.Button
        Me._Command7_0 = New System.Windows.Forms.Button
        Me._Text2_1 = New System.Windows.Forms.TextBox
        Me._Text2_0 = New System.Windows.Forms.TextBox
        Me._Label1_1 = New System.Windows.Forms.Label
        Me._Label1_0 = New System.Windows.Forms.Label
        Me.Frame4 = New System.Windows.Forms.GroupBox
        Me._Option1_1 = New System.Windows.Forms.RadioButton
        Me._Option1_0 = New System.Windows.Forms.RadioButton
        Me.FraFlash = New System.Windows.Forms.GroupBox
        Me.LblflashX = New System.Windows.Forms.Label
        Me.Frame3 = New System.Windows.Forms.GroupBox
        Me.CheckBox2 = New System.Windows.Forms.CheckBox
        Me._Command3_2 = New System.Windows.Forms.Button
        Me._Command3_4 = New System.Windows.Forms.Button
        Me._Text1_1 = New System.Windows.Forms.TextBox
        Me._Text1_0 = New System.Windows.Forms.TextBox
        Me._Command3_1 = New System.Windows.Forms.Button
        Me._Command3_0 = New System.Windows.Forms.Button
        Me._Label2_1 = New System.Windows.Forms.Label
        Me._Label2_0 = New System.Windows.Forms.Label
        Me.CMDialog1Open = New System.Windows.Forms.OpenFileDialog
        Me.CMDialog1Save = New System.Windows.Forms.SaveFileDialog
        Me.Frame2 = New System.Windows.Forms.GroupBox
        Me._Command1_3 = New System.Windows.Forms.Button
        Me._Command1_1 = New System.Windows.Forms.Button
        Me._Command1_2 = New System.Windows.Forms.Button
        Me.Command5 = New System.Windows.Forms.Button
        Me._Command2_0 = New System.Windows.Forms.Button
        Me._Command2_1 = New System.Windows.Forms.Button
        Me.Frame1 = New System.Windows.Forms.GroupBox
        Me.Button6 = New System.Windows.Forms.Button
        Me.Button2 = New System.Windows.Forms.Button
        Me._Text1_8 = New System.Windows.Forms.TextBox
        Me._Text1_5 = New System.Windows.Forms.TextBox
        Me._Text1_4 = New System.Windows.Forms.TextBox
        Me._Text1_7 = New System.Windows.Forms.TextBox
        Me._Text1_6 = New System.Windows.Forms.TextBox
        Me._Text1_2 = New System.Windows.Forms.TextBox
        Me._Text1_3 = New System.Windows.Forms.TextBox
        Me._Label2_8 = New System.Windows.Forms.Label
        Me._Label2_5 = New System.Windows.Forms.Label
        Me.Command4 = New System.Windows.Forms.Button
        Me._Label2_4 = New System.Windows.Forms.Label
        Me._Label2_7 = New System.Windows.Forms.Label
        Me._Label2_6 = New System.Windows.Forms.Label
        Me._Label2_2 = New System.Windows.Forms.Label
        Me.TextBox1 = New System.Windows.Forms.TextBox
        Me._Command1_0 = New System.Windows.Forms.Button
        Me.ListView2 = New System.Windows.Forms.ListView
        Me._listview2_ColumnHeader_1 = New System.Windows.Forms.ColumnHeader
        Me._listview2_ColumnHeader_2 = New System.Windows.Forms.ColumnHeader
        Me._listview2_ColumnHeader_3 = New System.Windows.Forms.ColumnHeader
        Me.Toolbar1 = New System.Windows.Forms.ToolStrip
        Me.Label4 = New System.Windows.Forms.Label
        Me.Label3 = New System.Windows.Forms.Label
        Me._CcLbl_0 = New System.Windows.Forms.Label
        Me.OpenFileDialog1 = New System.Windows.Forms.OpenFileDialog
        Me.SaveFileDialog1 = New System.Windows.Forms.SaveFileDialog
        Me.Button1 = New System.Windows.Forms.Button
        Me.GroupBox1 = New System.Windows.Forms.GroupBox
        Me.Label6 = New System.Windows.Forms.Label
        Me.Label7 = New System.Windows.Forms.Label
        Me._Command2_2 = New System.Windows.Forms.Button
        Me.MainMenu1.SuspendLayout()
        Me.Frame8.SuspendLayout()
        Me.Frame7.SuspendLayout()
        Me.Frame6.SuspendLayout()
        Me.Frame5.SuspendLayout()
        Me.Frame4.SuspendLayout()
        Me.FraFlash.SuspendLayout()
        Me.Frame3.SuspendLayout()
        Me.Frame2.SuspendLayout()
        Me.Frame1.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        Me.SuspendLayout()
        '
        'MainMenu1
        '
        Me.MainMenu1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me._Mnu_2, Me._Mnu_3, Me._Mnu_9, Me.AProposToolStripMenuItem})
        Me.MainMenu1.Location = New System.Drawing.Point(0, 0)
        Me.MainMenu1.Name = "MainMenu1"
        Me.MainMenu1.Size = New System.Drawing.Size(935, 24)
        Me.MainMenu1.TabIndex = 65
        '
        '_Mnu_2
        '
        Me._Mnu_2.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me._mnfic_2, Me._mnfic_3, Me._mnfic_4, Me._mnfic_5, Me._mnfic_6, Me._mnfic_8, Me._mnfic_9, Me._mnfic_12, Me._mnfic_15})
        Me._Mnu_2.Name = "_Mnu_2"
        Me._Mnu_2.Size = New System.Drawing.Size(59, 20)
        Me._Mnu_2.Text = "Fichiers"
        '
        '_mnfic_2
        '
        Me._mnfic_2.Name = "_mnfic_2"
        Me._mnfic_2.Size = New System.Drawing.Size(204, 22)
        Me._mnfic_2.Text = "Charger"
        '
        '_mnfic_3
        '
        Me._mnfic_3.Name = "_mnfic_3"
        Me._mnfic_3.Size = New System.Drawing.Size(204, 22)
        Me._mnfic_3.Text = "Sauver"
        '
        '_mnfic_4
        '
        Me._mnfic_4.Name = "_mnfic_4"
        Me._mnfic_4.Size = New System.Drawing.Size(204, 22)
        Me._mnfic_4.Text = "Sauver sous ..."
        '
        '_mnfic_5
        '
        Me._mnfic_5.Name = "_mnfic_5"
        Me._mnfic_5.Size = New System.Drawing.Size(204, 22)
        Me._mnfic_5.Text = "Nouvelle liste"
        '
        '_mnfic_6
        '
        Me._mnfic_6.Name = "_mnfic_6"
        Me._mnfic_6.Size = New System.Drawing.Size(204, 22)
        Me._mnfic_6.Text = "Concaténer"
        '
        '_mnfic_8
        '
        Me._mnfic_8.Name = "_mnfic_8"
        Me._mnfic_8.Size = New System.Drawing.Size(204, 22)
        Me._mnfic_8.Text = "Import POI presse papier"
        '
        '_mnfic_9
        '
        Me._mnfic_9.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ASCPoiWarnerToolStripMenuItem})
        Me._mnfic_9.Name = "_mnfic_9"
        Me._mnfic_9.Size = New System.Drawing.Size(204, 22)
        Me._mnfic_9.Text = "export POI"
        '
        'ASCPoiWarnerToolStripMenuItem
        '
        Me.ASCPoiWarnerToolStripMenuItem.Name = "ASCPoiWarnerToolStripMenuItem"
        Me.ASCPoiWarnerToolStripMenuItem.Size = New System.Drawing.Size(154, 22)
        Me.ASCPoiWarnerToolStripMenuItem.Text = "ASC poiWarner"
        '
        '_mnfic_12
        '
        Me._mnfic_12.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me._FrmPoiImport_1, Me.BaseCampCoordPhotoToolStripMenuItem, Me.OzipltToolStripMenuItem, Me.GpxToolStripMenuItem, Me.RteToolStripMenuItem})
        Me._mnfic_12.Name = "_mnfic_12"
        Me._mnfic_12.Size = New System.Drawing.Size(204, 22)
        Me._mnfic_12.Text = "Format POI import"
        '
        '_FrmPoiImport_1
        '
        Me._FrmPoiImport_1.Checked = True
        Me._FrmPoiImport_1.CheckState = System.Windows.Forms.CheckState.Checked
        Me._FrmPoiImport_1.Name = "_FrmPoiImport_1"
        Me._FrmPoiImport_1.Size = New System.Drawing.Size(201, 22)
        Me._FrmPoiImport_1.Text = "ASC "
        '
        'BaseCampCoordPhotoToolStripMenuItem
        '
        Me.BaseCampCoordPhotoToolStripMenuItem.Name = "BaseCampCoordPhotoToolStripMenuItem"
        Me.BaseCampCoordPhotoToolStripMenuItem.Size = New System.Drawing.Size(201, 22)
        Me.BaseCampCoordPhotoToolStripMenuItem.Text = "BaseCamp Coord Photo"
        '
        'OzipltToolStripMenuItem
        '
        Me.OzipltToolStripMenuItem.Name = "OzipltToolStripMenuItem"
        Me.OzipltToolStripMenuItem.Size = New System.Drawing.Size(201, 22)
        Me.OzipltToolStripMenuItem.Text = "Ozi .plt"
        '
        'GpxToolStripMenuItem
        '
        Me.GpxToolStripMenuItem.Name = "GpxToolStripMenuItem"
        Me.GpxToolStripMenuItem.Size = New System.Drawing.Size(201, 22)
        Me.GpxToolStripMenuItem.Text = ".Gpx"
        '
        'RteToolStripMenuItem
        '
        Me.RteToolStripMenuItem.Name = "RteToolStripMenuItem"
        Me.RteToolStripMenuItem.Size = New System.Drawing.Size(201, 22)
        Me.RteToolStripMenuItem.Text = ".Rte"
        '
        '_mnfic_15
        '
        Me._mnfic_15.Name = "_mnfic_15"
        Me._mnfic_15.Size = New System.Drawing.Size(204, 22)
        Me._mnfic_15.Text = "Quitter"
        '
        '_Mnu_3
        '
        Me._Mnu_3.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me._MnOp_2, Me._MnOp_4, Me._MnPrm_3, Me._MnPrm_6, Me._MnPrm_7, Me._MnPrm_8, Me._MnOpInout_1, Me._MnOpInout_2, Me.CoordEnGradesToolStripMenuItem})
        Me._Mnu_3.Name = "_Mnu_3"
        Me._Mnu_3.Size = New System.Drawing.Size(61, 20)
        Me._Mnu_3.Text = "Options"
        '
        '_MnOp_2
        '
        Me._MnOp_2.Name = "_MnOp_2"
        Me._MnOp_2.Size = New System.Drawing.Size(236, 22)
        Me._MnOp_2.Text = "Sauver paramètres par défaut *"
        '
        '_MnOp_4
        '
        Me._MnOp_4.Enabled = False
        Me._MnOp_4.Name = "_MnOp_4"
        Me._MnOp_4.Size = New System.Drawing.Size(236, 22)
        Me._MnOp_4.Text = "Charger param par defaut"
        '
        '_MnPrm_3
        '
        Me._MnPrm_3.Name = "_MnPrm_3"
        Me._MnPrm_3.Size = New System.Drawing.Size(236, 22)
        Me._MnPrm_3.Text = "Fichier  par défaut"
        '
        '_MnPrm_6
        '
        Me._MnPrm_6.Enabled = False
        Me._MnPrm_6.Name = "_MnPrm_6"
        Me._MnPrm_6.Size = New System.Drawing.Size(236, 22)
        Me._MnPrm_6.Text = "Lieudit"
        '
        '_MnPrm_7
        '
        Me._MnPrm_7.Enabled = False
        Me._MnPrm_7.Name = "_MnPrm_7"
        Me._MnPrm_7.Size = New System.Drawing.Size(236, 22)
        Me._MnPrm_7.Text = "Récolteur"
        '
        '_MnPrm_8
        '
        Me._MnPrm_8.Enabled = False
        Me._MnPrm_8.Name = "_MnPrm_8"
        Me._MnPrm_8.Size = New System.Drawing.Size(236, 22)
        Me._MnPrm_8.Text = "Déterminateur"
        '
        '_MnOpInout_1
        '
        Me._MnOpInout_1.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.SansToolStripMenuItem, Me.AvecToolStripMenuItem})
        Me._MnOpInout_1.Name = "_MnOpInout_1"
        Me._MnOpInout_1.Size = New System.Drawing.Size(236, 22)
        Me._MnOpInout_1.Text = "Suffixe"
        '
        'SansToolStripMenuItem
        '
        Me.SansToolStripMenuItem.Checked = True
        Me.SansToolStripMenuItem.CheckState = System.Windows.Forms.CheckState.Checked
        Me.SansToolStripMenuItem.Name = "SansToolStripMenuItem"
        Me.SansToolStripMenuItem.Size = New System.Drawing.Size(100, 22)
        Me.SansToolStripMenuItem.Text = "Sans"
        '
        'AvecToolStripMenuItem
        '
        Me.AvecToolStripMenuItem.Name = "AvecToolStripMenuItem"
        Me.AvecToolStripMenuItem.Size = New System.Drawing.Size(100, 22)
        Me.AvecToolStripMenuItem.Text = "Avec"
        '
        '_MnOpInout_2
        '
        Me._MnOpInout_2.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me._Mnutypimport_2, Me._Mnutypimport_3})
        Me._MnOpInout_2.Name = "_MnOpInout_2"
        Me._MnOpInout_2.Size = New System.Drawing.Size(236, 22)
        Me._MnOpInout_2.Text = "format POI"
        '
        '_Mnutypimport_2
        '
        Me._Mnutypimport_2.Checked = True
        Me._Mnutypimport_2.CheckState = System.Windows.Forms.CheckState.Checked
        Me._Mnutypimport_2.Name = "_Mnutypimport_2"
        Me._Mnutypimport_2.Size = New System.Drawing.Size(147, 22)
        Me._Mnutypimport_2.Text = "asc générique"
        '
        '_Mnutypimport_3
        '
        Me._Mnutypimport_3.Enabled = False
        Me._Mnutypimport_3.Name = "_Mnutypimport_3"
        Me._Mnutypimport_3.Size = New System.Drawing.Size(147, 22)
        Me._Mnutypimport_3.Text = "csv garmin"
        '
        'CoordEnGradesToolStripMenuItem
        '
        Me.CoordEnGradesToolStripMenuItem.Enabled = False
        Me.CoordEnGradesToolStripMenuItem.Name = "CoordEnGradesToolStripMenuItem"
        Me.CoordEnGradesToolStripMenuItem.Size = New System.Drawing.Size(236, 22)
        Me.CoordEnGradesToolStripMenuItem.Text = "chercher (grades)"
        '
        '_Mnu_9
        '
        Me._Mnu_9.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me._ConvertMenu_1, Me.EffacerLaGrilleToolStripMenuItem})
        Me._Mnu_9.Name = "_Mnu_9"
        Me._Mnu_9.Size = New System.Drawing.Size(50, 20)
        Me._Mnu_9.Text = "Outils"
        '
        '_ConvertMenu_1
        '
        Me._ConvertMenu_1.Name = "_ConvertMenu_1"
        Me._ConvertMenu_1.Size = New System.Drawing.Size(186, 22)
        Me._ConvertMenu_1.Text = "Convertisseur via Net"
        '
        'EffacerLaGrilleToolStripMenuItem
        '
        Me.EffacerLaGrilleToolStripMenuItem.Name = "EffacerLaGrilleToolStripMenuItem"
        Me.EffacerLaGrilleToolStripMenuItem.Size = New System.Drawing.Size(186, 22)
        Me.EffacerLaGrilleToolStripMenuItem.Text = "Effacer la grille"
        '
        'AProposToolStripMenuItem
        '
        Me.AProposToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.MiseÀJourToolStripMenuItem, Me.ImportCoordonnéesToolStripMenuItem})
        Me.AProposToolStripMenuItem.Name = "AProposToolStripMenuItem"
        Me.AProposToolStripMenuItem.Size = New System.Drawing.Size(67, 20)
        Me.AProposToolStripMenuItem.Text = "A propos"
        '
        'MiseÀJourToolStripMenuItem
        '
        Me.MiseÀJourToolStripMenuItem.Name = "MiseÀJourToolStripMenuItem"
        Me.MiseÀJourToolStripMenuItem.Size = New System.Drawing.Size(182, 22)
        Me.MiseÀJourToolStripMenuItem.Text = "mise à jour"
        '
        'ImportCoordonnéesToolStripMenuItem
        '
        Me.ImportCoordonnéesToolStripMenuItem.Name = "ImportCoordonnéesToolStripMenuItem"
        Me.ImportCoordonnéesToolStripMenuItem.Size = New System.Drawing.Size(182, 22)
        Me.ImportCoordonnéesToolStripMenuItem.Text = "Import coordonnées"
        '
        'Frame8
        '
        Me.Frame8.BackColor = System.Drawing.SystemColors.Control
        Me.Frame8.Controls.Add(Me.Button3)
        Me.Frame8.Controls.Add(Me._Command10_0)
        Me.Frame8.Controls.Add(Me._Command10_1)
        Me.Frame8.Controls.Add(Me.Check1)
        Me.Frame8.Controls.Add(Me.Text5)
        Me.Frame8.Controls.Add(Me._Label5_0)
        Me.Frame8.Controls.Add(Me._Label5_1)
        Me.Frame8.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Frame8.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Frame8.Location = New System.Drawing.Point(615, 32)
        Me.Frame8.Name = "Frame8"
        Me.Frame8.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Frame8.Size = New System.Drawing.Size(308, 95)
        Me.Frame8.TabIndex = 58
        Me.Frame8.TabStop = False
        '
        'Button3
        '
        Me.Button3.BackColor = System.Drawing.SystemColors.Control
        Me.Button3.Cursor = System.Windows.Forms.Cursors.Default
        Me.Button3.Font = New System.Drawing.Font("Times New Roman", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button3.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Button3.Location = New System.Drawing.Point(6, 64)
        Me.Button3.Name = "Button3"
        Me.Button3.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Button3.Size = New System.Drawing.Size(83, 25)
        Me.Button3.TabIndex = 64
        Me.Button3.Text = "Itinéraire"
        Me.Button3.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.Button3.UseVisualStyleBackColor = False
        '
        '_Command10_0
        '
        Me._Command10_0.BackColor = System.Drawing.SystemColors.Control
        Me._Command10_0.Cursor = System.Windows.Forms.Cursors.Default
        Me._Command10_0.Font = New System.Drawing.Font("Times New Roman", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._Command10_0.ForeColor = System.Drawing.SystemColors.ControlText
        Me._Command10_0.Location = New System.Drawing.Point(7, 11)
        Me._Command10_0.Name = "_Command10_0"
        Me._Command10_0.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._Command10_0.Size = New System.Drawing.Size(83, 25)
        Me._Command10_0.TabIndex = 61
        Me._Command10_0.Text = "Valide Origine"
        Me._Command10_0.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me._Command10_0.UseVisualStyleBackColor = False
        '
        '_Command10_1
        '
        Me._Command10_1.BackColor = System.Drawing.SystemColors.Control
        Me._Command10_1.Cursor = System.Windows.Forms.Cursors.Default
        Me._Command10_1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._Command10_1.ForeColor = System.Drawing.SystemColors.ControlText
        Me._Command10_1.Location = New System.Drawing.Point(7, 37)
        Me._Command10_1.Name = "_Command10_1"
        Me._Command10_1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._Command10_1.Size = New System.Drawing.Size(83, 25)
        Me._Command10_1.TabIndex = 60
        Me._Command10_1.Text = "dist/ Origine"
        Me._Command10_1.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me._Command10_1.UseVisualStyleBackColor = False
        '
        'Check1
        '
        Me.Check1.BackColor = System.Drawing.SystemColors.Control
        Me.Check1.Checked = True
        Me.Check1.CheckState = System.Windows.Forms.CheckState.Checked
        Me.Check1.Cursor = System.Windows.Forms.Cursors.Default
        Me.Check1.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Check1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Check1.Location = New System.Drawing.Point(106, 76)
        Me.Check1.Name = "Check1"
        Me.Check1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Check1.Size = New System.Drawing.Size(105, 17)
        Me.Check1.TabIndex = 54
        Me.Check1.Text = "Ignorer la casse"
        Me.Check1.UseVisualStyleBackColor = False
        '
        'Text5
        '
        Me.Text5.AcceptsReturn = True
        Me.Text5.BackColor = System.Drawing.SystemColors.Window
        Me.Text5.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.Text5.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Text5.ForeColor = System.Drawing.SystemColors.WindowText
        Me.Text5.Location = New System.Drawing.Point(120, 40)
        Me.Text5.MaxLength = 0
        Me.Text5.Name = "Text5"
        Me.Text5.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Text5.Size = New System.Drawing.Size(97, 20)
        Me.Text5.TabIndex = 59
        Me.Text5.Text = "dist."
        '
        '_Label5_0
        '
        Me._Label5_0.BackColor = System.Drawing.SystemColors.Control
        Me._Label5_0.Cursor = System.Windows.Forms.Cursors.Default
        Me._Label5_0.Font = New System.Drawing.Font("Times New Roman", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._Label5_0.ForeColor = System.Drawing.SystemColors.ControlText
        Me._Label5_0.Location = New System.Drawing.Point(96, 18)
        Me._Label5_0.Name = "_Label5_0"
        Me._Label5_0.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._Label5_0.Size = New System.Drawing.Size(210, 15)
        Me._Label5_0.TabIndex = 63
        Me._Label5_0.Text = "..."
        '
        '_Label5_1
        '
        Me._Label5_1.BackColor = System.Drawing.SystemColors.Control
        Me._Label5_1.Cursor = System.Windows.Forms.Cursors.Default
        Me._Label5_1.Font = New System.Drawing.Font("Times New Roman", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._Label5_1.ForeColor = System.Drawing.SystemColors.ControlText
        Me._Label5_1.Location = New System.Drawing.Point(90, 63)
        Me._Label5_1.Name = "_Label5_1"
        Me._Label5_1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._Label5_1.Size = New System.Drawing.Size(210, 15)
        Me._Label5_1.TabIndex = 62
        Me._Label5_1.Text = "..."
        '
        'MonthCalendar1
        '
        Me.MonthCalendar1.Location = New System.Drawing.Point(514, 408)
        Me.MonthCalendar1.Name = "MonthCalendar1"
        Me.MonthCalendar1.TabIndex = 66
        Me.MonthCalendar1.Visible = False
        '
        'Command9
        '
        Me.Command9.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.Command9.Cursor = System.Windows.Forms.Cursors.Default
        Me.Command9.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Command9.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Command9.Location = New System.Drawing.Point(19, 92)
        Me.Command9.Name = "Command9"
        Me.Command9.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Command9.Size = New System.Drawing.Size(32, 25)
        Me.Command9.TabIndex = 55
        Me.Command9.Text = "Command9"
        Me.Command9.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.Command9.UseVisualStyleBackColor = False
        Me.Command9.Visible = False
        '
        'Frame7
        '
        Me.Frame7.BackColor = System.Drawing.SystemColors.Control
        Me.Frame7.Controls.Add(Me.CheckBox3)
        Me.Frame7.Controls.Add(Me.CheckBox1)
        Me.Frame7.Controls.Add(Me.Button5)
        Me.Frame7.Controls.Add(Me.Button4)
        Me.Frame7.Controls.Add(Me.Text4)
        Me.Frame7.Controls.Add(Me._Command6_0)
        Me.Frame7.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Frame7.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Frame7.Location = New System.Drawing.Point(613, 121)
        Me.Frame7.Name = "Frame7"
        Me.Frame7.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Frame7.Size = New System.Drawing.Size(292, 81)
        Me.Frame7.TabIndex = 50
        Me.Frame7.TabStop = False
        '
        'CheckBox3
        '
        Me.CheckBox3.BackColor = System.Drawing.SystemColors.Control
        Me.CheckBox3.Cursor = System.Windows.Forms.Cursors.Default
        Me.CheckBox3.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CheckBox3.ForeColor = System.Drawing.SystemColors.ControlText
        Me.CheckBox3.Location = New System.Drawing.Point(113, 10)
        Me.CheckBox3.Name = "CheckBox3"
        Me.CheckBox3.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.CheckBox3.Size = New System.Drawing.Size(98, 17)
        Me.CheckBox3.TabIndex = 65
        Me.CheckBox3.Text = "Aff. référence"
        Me.CheckBox3.UseVisualStyleBackColor = False
        '
        'CheckBox1
        '
        Me.CheckBox1.AutoSize = True
        Me.CheckBox1.Enabled = False
        Me.CheckBox1.Location = New System.Drawing.Point(192, 58)
        Me.CheckBox1.Name = "CheckBox1"
        Me.CheckBox1.Size = New System.Drawing.Size(50, 17)
        Me.CheckBox1.TabIndex = 56
        Me.CheckBox1.Text = "Tous"
        Me.CheckBox1.UseVisualStyleBackColor = True
        '
        'Button5
        '
        Me.Button5.Location = New System.Drawing.Point(106, 55)
        Me.Button5.Name = "Button5"
        Me.Button5.Size = New System.Drawing.Size(80, 20)
        Me.Button5.TabIndex = 55
        Me.Button5.Text = "Carte"
        Me.Button5.UseVisualStyleBackColor = True
        '
        'Button4
        '
        Me.Button4.Location = New System.Drawing.Point(10, 55)
        Me.Button4.Name = "Button4"
        Me.Button4.Size = New System.Drawing.Size(80, 20)
        Me.Button4.TabIndex = 21
        Me.Button4.Text = "Extraire"
        Me.Button4.UseVisualStyleBackColor = True
        '
        'Text4
        '
        Me.Text4.AcceptsReturn = True
        Me.Text4.BackColor = System.Drawing.SystemColors.Window
        Me.Text4.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.Text4.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Text4.ForeColor = System.Drawing.SystemColors.WindowText
        Me.Text4.Location = New System.Drawing.Point(9, 31)
        Me.Text4.MaxLength = 0
        Me.Text4.Name = "Text4"
        Me.Text4.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Text4.Size = New System.Drawing.Size(225, 20)
        Me.Text4.TabIndex = 52
        '
        '_Command6_0
        '
        Me._Command6_0.BackColor = System.Drawing.SystemColors.Control
        Me._Command6_0.Cursor = System.Windows.Forms.Cursors.Default
        Me._Command6_0.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._Command6_0.ForeColor = System.Drawing.SystemColors.ControlText
        Me._Command6_0.Location = New System.Drawing.Point(9, 7)
        Me._Command6_0.Name = "_Command6_0"
        Me._Command6_0.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._Command6_0.Size = New System.Drawing.Size(81, 20)
        Me._Command6_0.TabIndex = 51
        Me._Command6_0.Text = "Chercher"
        Me._Command6_0.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me._Command6_0.UseVisualStyleBackColor = False
        '
        'Frame6
        '
        Me.Frame6.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Frame6.Controls.Add(Me._Command8_1)
        Me.Frame6.Controls.Add(Me._Command8_0)
        Me.Frame6.Controls.Add(Me.Text3)
        Me.Frame6.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Frame6.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Frame6.Location = New System.Drawing.Point(616, 357)
        Me.Frame6.Name = "Frame6"
        Me.Frame6.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Frame6.Size = New System.Drawing.Size(478, 229)
        Me.Frame6.TabIndex = 46
        Me.Frame6.TabStop = False
        Me.Frame6.Text = "Frame6"
        Me.Frame6.Visible = False
        '
        '_Command8_1
        '
        Me._Command8_1.BackColor = System.Drawing.SystemColors.Control
        Me._Command8_1.Cursor = System.Windows.Forms.Cursors.Default
        Me._Command8_1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._Command8_1.ForeColor = System.Drawing.SystemColors.ControlText
        Me._Command8_1.Location = New System.Drawing.Point(120, 264)
        Me._Command8_1.Name = "_Command8_1"
        Me._Command8_1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._Command8_1.Size = New System.Drawing.Size(57, 25)
        Me._Command8_1.TabIndex = 49
        Me._Command8_1.Text = "Annuler"
        Me._Command8_1.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me._Command8_1.UseVisualStyleBackColor = False
        '
        '_Command8_0
        '
        Me._Command8_0.BackColor = System.Drawing.SystemColors.Control
        Me._Command8_0.Cursor = System.Windows.Forms.Cursors.Default
        Me._Command8_0.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._Command8_0.ForeColor = System.Drawing.SystemColors.ControlText
        Me._Command8_0.Location = New System.Drawing.Point(16, 264)
        Me._Command8_0.Name = "_Command8_0"
        Me._Command8_0.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._Command8_0.Size = New System.Drawing.Size(81, 25)
        Me._Command8_0.TabIndex = 48
        Me._Command8_0.Text = "Valider"
        Me._Command8_0.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me._Command8_0.UseVisualStyleBackColor = False
        '
        'Text3
        '
        Me.Text3.AcceptsReturn = True
        Me.Text3.BackColor = System.Drawing.SystemColors.Window
        Me.Text3.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.Text3.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Text3.ForeColor = System.Drawing.SystemColors.WindowText
        Me.Text3.Location = New System.Drawing.Point(22, 19)
        Me.Text3.MaxLength = 0
        Me.Text3.Multiline = True
        Me.Text3.Name = "Text3"
        Me.Text3.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Text3.ScrollBars = System.Windows.Forms.ScrollBars.Both
        Me.Text3.Size = New System.Drawing.Size(450, 204)
        Me.Text3.TabIndex = 47
        Me.Text3.Text = "Text3"
        Me.Text3.WordWrap = False
        '
        'Frame5
        '
        Me.Frame5.BackColor = System.Drawing.SystemColors.Control
        Me.Frame5.Controls.Add(Me._Command7_1)
        Me.Frame5.Controls.Add(Me._Command7_0)
        Me.Frame5.Controls.Add(Me._Text2_1)
        Me.Frame5.Controls.Add(Me._Text2_0)
        Me.Frame5.Controls.Add(Me._Label1_1)
        Me.Frame5.Controls.Add(Me._Label1_0)
        Me.Frame5.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Frame5.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Frame5.Location = New System.Drawing.Point(129, 376)
        Me.Frame5.Name = "Frame5"
        Me.Frame5.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Frame5.Size = New System.Drawing.Size(121, 86)
        Me.Frame5.TabIndex = 39
        Me.Frame5.TabStop = False
        Me.Frame5.Visible = False
        '
        '_Command7_1
        '
        Me._Command7_1.BackColor = System.Drawing.SystemColors.Control
        Me._Command7_1.Cursor = System.Windows.Forms.Cursors.Default
        Me._Command7_1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._Command7_1.ForeColor = System.Drawing.SystemColors.ControlText
        Me._Command7_1.Location = New System.Drawing.Point(56, 55)
        Me._Command7_1.Name = "_Command7_1"
        Me._Command7_1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._Command7_1.Size = New System.Drawing.Size(57, 17)
        Me._Command7_1.TabIndex = 45
        Me._Command7_1.Text = "Annule"
        Me._Command7_1.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me._Command7_1.UseVisualStyleBackColor = False
        '
        '_Command7_0
        '
        Me._Command7_0.BackColor = System.Drawing.SystemColors.Control
        Me._Command7_0.Cursor = System.Windows.Forms.Cursors.Default
        Me._Command7_0.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._Command7_0.ForeColor = System.Drawing.SystemColors.ControlText
        Me._Command7_0.Location = New System.Drawing.Point(8, 55)
        Me._Command7_0.Name = "_Command7_0"
        Me._Command7_0.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._Command7_0.Size = New System.Drawing.Size(33, 17)
        Me._Command7_0.TabIndex = 44
        Me._Command7_0.Text = "OK"
        Me._Command7_0.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me._Command7_0.UseVisualStyleBackColor = False
        '
        '_Text2_1
        '
        Me._Text2_1.AcceptsReturn = True
        Me._Text2_1.BackColor = System.Drawing.SystemColors.Window
        Me._Text2_1.Cursor = System.Windows.Forms.Cursors.IBeam
        Me._Text2_1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._Text2_1.ForeColor = System.Drawing.SystemColors.WindowText
        Me._Text2_1.Location = New System.Drawing.Point(72, 24)
        Me._Text2_1.MaxLength = 0
        Me._Text2_1.Name = "_Text2_1"
        Me._Text2_1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._Text2_1.Size = New System.Drawing.Size(41, 20)
        Me._Text2_1.TabIndex = 41
        Me._Text2_1.Text = ".Poi"
        '
        '_Text2_0
        '
        Me._Text2_0.AcceptsReturn = True
        Me._Text2_0.BackColor = System.Drawing.SystemColors.Window
        Me._Text2_0.Cursor = System.Windows.Forms.Cursors.IBeam
        Me._Text2_0.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._Text2_0.ForeColor = System.Drawing.SystemColors.WindowText
        Me._Text2_0.Location = New System.Drawing.Point(72, 8)
        Me._Text2_0.MaxLength = 0
        Me._Text2_0.Name = "_Text2_0"
        Me._Text2_0.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._Text2_0.Size = New System.Drawing.Size(41, 20)
        Me._Text2_0.TabIndex = 40
        Me._Text2_0.Text = ".Bot"
        '
        '_Label1_1
        '
        Me._Label1_1.BackColor = System.Drawing.SystemColors.Control
        Me._Label1_1.Cursor = System.Windows.Forms.Cursors.Default
        Me._Label1_1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._Label1_1.ForeColor = System.Drawing.SystemColors.ControlText
        Me._Label1_1.Location = New System.Drawing.Point(9, 28)
        Me._Label1_1.Name = "_Label1_1"
        Me._Label1_1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._Label1_1.Size = New System.Drawing.Size(57, 17)
        Me._Label1_1.TabIndex = 43
        Me._Label1_1.Text = "Suffixe POI"
        '
        '_Label1_0
        '
        Me._Label1_0.BackColor = System.Drawing.SystemColors.Control
        Me._Label1_0.Cursor = System.Windows.Forms.Cursors.Default
        Me._Label1_0.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._Label1_0.ForeColor = System.Drawing.SystemColors.ControlText
        Me._Label1_0.Location = New System.Drawing.Point(9, 11)
        Me._Label1_0.Name = "_Label1_0"
        Me._Label1_0.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._Label1_0.Size = New System.Drawing.Size(57, 17)
        Me._Label1_0.TabIndex = 42
        Me._Label1_0.Text = "Suffixe Bota"
        '
        'Frame4
        '
        Me.Frame4.BackColor = System.Drawing.SystemColors.Control
        Me.Frame4.Controls.Add(Me._Option1_1)
        Me.Frame4.Controls.Add(Me._Option1_0)
        Me.Frame4.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Frame4.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Frame4.Location = New System.Drawing.Point(8, 32)
        Me.Frame4.Name = "Frame4"
        Me.Frame4.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Frame4.Size = New System.Drawing.Size(65, 49)
        Me.Frame4.TabIndex = 25
        Me.Frame4.TabStop = False
        '
        '_Option1_1
        '
        Me._Option1_1.BackColor = System.Drawing.SystemColors.Control
        Me._Option1_1.Cursor = System.Windows.Forms.Cursors.Default
        Me._Option1_1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._Option1_1.ForeColor = System.Drawing.SystemColors.ControlText
        Me._Option1_1.Location = New System.Drawing.Point(8, 32)
        Me._Option1_1.Name = "_Option1_1"
        Me._Option1_1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._Option1_1.Size = New System.Drawing.Size(73, 13)
        Me._Option1_1.TabIndex = 27
        Me._Option1_1.Text = "POI"
        Me._Option1_1.UseVisualStyleBackColor = False
        '
        '_Option1_0
        '
        Me._Option1_0.BackColor = System.Drawing.SystemColors.Control
        Me._Option1_0.Checked = True
        Me._Option1_0.Cursor = System.Windows.Forms.Cursors.Default
        Me._Option1_0.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._Option1_0.ForeColor = System.Drawing.SystemColors.ControlText
        Me._Option1_0.Location = New System.Drawing.Point(8, 16)
        Me._Option1_0.Name = "_Option1_0"
        Me._Option1_0.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._Option1_0.Size = New System.Drawing.Size(73, 13)
        Me._Option1_0.TabIndex = 26
        Me._Option1_0.TabStop = True
        Me._Option1_0.Text = "Bota"
        Me._Option1_0.UseVisualStyleBackColor = False
        '
        'FraFlash
        '
        Me.FraFlash.BackColor = System.Drawing.SystemColors.Menu
        Me.FraFlash.Controls.Add(Me.LblflashX)
        Me.FraFlash.Font = New System.Drawing.Font("Times New Roman", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FraFlash.ForeColor = System.Drawing.SystemColors.ControlText
        Me.FraFlash.Location = New System.Drawing.Point(0, 568)
        Me.FraFlash.Name = "FraFlash"
        Me.FraFlash.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.FraFlash.Size = New System.Drawing.Size(145, 33)
        Me.FraFlash.TabIndex = 23
        Me.FraFlash.TabStop = False
        Me.FraFlash.Text = "FraFlash"
        Me.FraFlash.Visible = False
        '
        'LblflashX
        '
        Me.LblflashX.BackColor = System.Drawing.Color.White
        Me.LblflashX.Cursor = System.Windows.Forms.Cursors.Default
        Me.LblflashX.Font = New System.Drawing.Font("Times New Roman", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblflashX.ForeColor = System.Drawing.Color.Red
        Me.LblflashX.Location = New System.Drawing.Point(8, 24)
        Me.LblflashX.Name = "LblflashX"
        Me.LblflashX.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.LblflashX.Size = New System.Drawing.Size(185, 17)
        Me.LblflashX.TabIndex = 24
        Me.LblflashX.Text = "LblflashX"
        Me.LblflashX.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'Frame3
        '
        Me.Frame3.BackColor = System.Drawing.SystemColors.Control
        Me.Frame3.Controls.Add(Me.CheckBox2)
        Me.Frame3.Controls.Add(Me._Command3_2)
        Me.Frame3.Controls.Add(Me._Command3_4)
        Me.Frame3.Controls.Add(Me._Text1_1)
        Me.Frame3.Controls.Add(Me._Text1_0)
        Me.Frame3.Controls.Add(Me._Command3_1)
        Me.Frame3.Controls.Add(Me._Command3_0)
        Me.Frame3.Controls.Add(Me._Label2_1)
        Me.Frame3.Controls.Add(Me._Label2_0)
        Me.Frame3.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Frame3.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Frame3.Location = New System.Drawing.Point(80, 34)
        Me.Frame3.Name = "Frame3"
        Me.Frame3.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Frame3.Size = New System.Drawing.Size(313, 112)
        Me.Frame3.TabIndex = 14
        Me.Frame3.TabStop = False
        '
        'CheckBox2
        '
        Me.CheckBox2.AutoSize = True
        Me.CheckBox2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CheckBox2.Location = New System.Drawing.Point(7, 83)
        Me.CheckBox2.Name = "CheckBox2"
        Me.CheckBox2.Size = New System.Drawing.Size(42, 17)
        Me.CheckBox2.TabIndex = 25
        Me.CheckBox2.Text = "l/L"
        Me.CheckBox2.UseVisualStyleBackColor = True
        '
        '_Command3_2
        '
        Me._Command3_2.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me._Command3_2.Cursor = System.Windows.Forms.Cursors.Default
        Me._Command3_2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._Command3_2.ForeColor = System.Drawing.SystemColors.ControlText
        Me._Command3_2.Location = New System.Drawing.Point(195, 79)
        Me._Command3_2.Name = "_Command3_2"
        Me._Command3_2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._Command3_2.Size = New System.Drawing.Size(113, 25)
        Me._Command3_2.TabIndex = 24
        Me._Command3_2.Text = "Imp. OpenstreetMap"
        Me._Command3_2.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me._Command3_2.UseVisualStyleBackColor = False
        '
        '_Command3_4
        '
        Me._Command3_4.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me._Command3_4.Cursor = System.Windows.Forms.Cursors.Default
        Me._Command3_4.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._Command3_4.ForeColor = System.Drawing.SystemColors.ControlText
        Me._Command3_4.Location = New System.Drawing.Point(54, 79)
        Me._Command3_4.Name = "_Command3_4"
        Me._Command3_4.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._Command3_4.Size = New System.Drawing.Size(134, 25)
        Me._Command3_4.TabIndex = 23
        Me._Command3_4.Text = "Imp. Lat. , Long. asc"
        Me._Command3_4.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me._Command3_4.UseVisualStyleBackColor = False
        '
        '_Text1_1
        '
        Me._Text1_1.AcceptsReturn = True
        Me._Text1_1.BackColor = System.Drawing.SystemColors.Window
        Me._Text1_1.Cursor = System.Windows.Forms.Cursors.IBeam
        Me._Text1_1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._Text1_1.ForeColor = System.Drawing.SystemColors.WindowText
        Me._Text1_1.Location = New System.Drawing.Point(67, 21)
        Me._Text1_1.MaxLength = 0
        Me._Text1_1.Name = "_Text1_1"
        Me._Text1_1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._Text1_1.Size = New System.Drawing.Size(113, 20)
        Me._Text1_1.TabIndex = 18
        '
        '_Text1_0
        '
        Me._Text1_0.AcceptsReturn = True
        Me._Text1_0.BackColor = System.Drawing.SystemColors.Window
        Me._Text1_0.Cursor = System.Windows.Forms.Cursors.IBeam
        Me._Text1_0.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._Text1_0.ForeColor = System.Drawing.SystemColors.WindowText
        Me._Text1_0.Location = New System.Drawing.Point(67, 47)
        Me._Text1_0.MaxLength = 0
        Me._Text1_0.Name = "_Text1_0"
        Me._Text1_0.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._Text1_0.Size = New System.Drawing.Size(113, 20)
        Me._Text1_0.TabIndex = 17
        '
        '_Command3_1
        '
        Me._Command3_1.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me._Command3_1.Cursor = System.Windows.Forms.Cursors.Default
        Me._Command3_1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._Command3_1.ForeColor = System.Drawing.SystemColors.ControlText
        Me._Command3_1.Location = New System.Drawing.Point(195, 48)
        Me._Command3_1.Name = "_Command3_1"
        Me._Command3_1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._Command3_1.Size = New System.Drawing.Size(113, 25)
        Me._Command3_1.TabIndex = 16
        Me._Command3_1.Text = "Import Geoportail"
        Me._Command3_1.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me._Command3_1.UseVisualStyleBackColor = False
        '
        '_Command3_0
        '
        Me._Command3_0.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me._Command3_0.Cursor = System.Windows.Forms.Cursors.Default
        Me._Command3_0.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._Command3_0.ForeColor = System.Drawing.SystemColors.ControlText
        Me._Command3_0.Location = New System.Drawing.Point(195, 16)
        Me._Command3_0.Name = "_Command3_0"
        Me._Command3_0.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._Command3_0.Size = New System.Drawing.Size(113, 25)
        Me._Command3_0.TabIndex = 15
        Me._Command3_0.Text = "Import GoogleMap"
        Me._Command3_0.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me._Command3_0.UseVisualStyleBackColor = False
        '
        '_Label2_1
        '
        Me._Label2_1.BackColor = System.Drawing.SystemColors.Control
        Me._Label2_1.Cursor = System.Windows.Forms.Cursors.Default
        Me._Label2_1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._Label2_1.ForeColor = System.Drawing.SystemColors.ControlText
        Me._Label2_1.Location = New System.Drawing.Point(6, 22)
        Me._Label2_1.Name = "_Label2_1"
        Me._Label2_1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._Label2_1.Size = New System.Drawing.Size(57, 17)
        Me._Label2_1.TabIndex = 20
        Me._Label2_1.Text = "Latitude"
        '
        '_Label2_0
        '
        Me._Label2_0.BackColor = System.Drawing.SystemColors.Control
        Me._Label2_0.Cursor = System.Windows.Forms.Cursors.Default
        Me._Label2_0.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._Label2_0.ForeColor = System.Drawing.SystemColors.ControlText
        Me._Label2_0.Location = New System.Drawing.Point(6, 48)
        Me._Label2_0.Name = "_Label2_0"
        Me._Label2_0.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._Label2_0.Size = New System.Drawing.Size(57, 17)
        Me._Label2_0.TabIndex = 19
        Me._Label2_0.Text = "Longitude"
        '
        'Frame2
        '
        Me.Frame2.BackColor = System.Drawing.SystemColors.Control
        Me.Frame2.Controls.Add(Me._Command1_3)
        Me.Frame2.Controls.Add(Me._Command1_1)
        Me.Frame2.Controls.Add(Me._Command1_2)
        Me.Frame2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Frame2.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Frame2.Location = New System.Drawing.Point(416, 40)
        Me.Frame2.Name = "Frame2"
        Me.Frame2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Frame2.Size = New System.Drawing.Size(201, 121)
        Me.Frame2.TabIndex = 9
        Me.Frame2.TabStop = False
        '
        '_Command1_3
        '
        Me._Command1_3.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer))
        Me._Command1_3.Cursor = System.Windows.Forms.Cursors.Default
        Me._Command1_3.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._Command1_3.ForeColor = System.Drawing.SystemColors.ControlText
        Me._Command1_3.Location = New System.Drawing.Point(6, 81)
        Me._Command1_3.Name = "_Command1_3"
        Me._Command1_3.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._Command1_3.Size = New System.Drawing.Size(185, 27)
        Me._Command1_3.TabIndex = 12
        Me._Command1_3.Text = " effacer la  ligne active"
        Me._Command1_3.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me._Command1_3.UseVisualStyleBackColor = False
        '
        '_Command1_1
        '
        Me._Command1_1.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer))
        Me._Command1_1.Cursor = System.Windows.Forms.Cursors.Default
        Me._Command1_1.Enabled = False
        Me._Command1_1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._Command1_1.ForeColor = System.Drawing.SystemColors.ControlText
        Me._Command1_1.Location = New System.Drawing.Point(8, 16)
        Me._Command1_1.Name = "_Command1_1"
        Me._Command1_1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._Command1_1.Size = New System.Drawing.Size(185, 27)
        Me._Command1_1.TabIndex = 11
        Me._Command1_1.Text = "modifier les données  de la  ligne"
        Me._Command1_1.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me._Command1_1.UseVisualStyleBackColor = False
        '
        '_Command1_2
        '
        Me._Command1_2.BackColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer))
        Me._Command1_2.Cursor = System.Windows.Forms.Cursors.Default
        Me._Command1_2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._Command1_2.ForeColor = System.Drawing.SystemColors.ControlText
        Me._Command1_2.Location = New System.Drawing.Point(8, 48)
        Me._Command1_2.Name = "_Command1_2"
        Me._Command1_2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._Command1_2.Size = New System.Drawing.Size(185, 27)
        Me._Command1_2.TabIndex = 10
        Me._Command1_2.Text = " valider comme nouvelle  ligne"
        Me._Command1_2.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me._Command1_2.UseVisualStyleBackColor = False
        '
        'Command5
        '
        Me.Command5.BackColor = System.Drawing.SystemColors.Control
        Me.Command5.Cursor = System.Windows.Forms.Cursors.Default
        Me.Command5.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Command5.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Command5.Location = New System.Drawing.Point(600, 592)
        Me.Command5.Name = "Command5"
        Me.Command5.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Command5.Size = New System.Drawing.Size(41, 33)
        Me.Command5.TabIndex = 8
        Me.Command5.Text = "Command5"
        Me.Command5.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.Command5.UseVisualStyleBackColor = False
        Me.Command5.Visible = False
        '
        '_Command2_0
        '
        Me._Command2_0.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me._Command2_0.Cursor = System.Windows.Forms.Cursors.Default
        Me._Command2_0.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._Command2_0.ForeColor = System.Drawing.SystemColors.ControlText
        Me._Command2_0.Location = New System.Drawing.Point(28, 152)
        Me._Command2_0.Name = "_Command2_0"
        Me._Command2_0.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._Command2_0.Size = New System.Drawing.Size(117, 33)
        Me._Command2_0.TabIndex = 6
        Me._Command2_0.Text = "appel GoogleMap"
        Me._Command2_0.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me._Command2_0.UseVisualStyleBackColor = False
        '
        '_Command2_1
        '
        Me._Command2_1.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me._Command2_1.Cursor = System.Windows.Forms.Cursors.Default
        Me._Command2_1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._Command2_1.ForeColor = System.Drawing.SystemColors.ControlText
        Me._Command2_1.Location = New System.Drawing.Point(158, 152)
        Me._Command2_1.Name = "_Command2_1"
        Me._Command2_1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._Command2_1.Size = New System.Drawing.Size(108, 33)
        Me._Command2_1.TabIndex = 5
        Me._Command2_1.Text = "appel Geoportail"
        Me._Command2_1.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me._Command2_1.UseVisualStyleBackColor = False
        '
        'Frame1
        '
        Me.Frame1.BackColor = System.Drawing.SystemColors.Control
        Me.Frame1.Controls.Add(Me.Button6)
        Me.Frame1.Controls.Add(Me.Button2)
        Me.Frame1.Controls.Add(Me._Text1_8)
        Me.Frame1.Controls.Add(Me._Text1_5)
        Me.Frame1.Controls.Add(Me._Text1_4)
        Me.Frame1.Controls.Add(Me._Text1_7)
        Me.Frame1.Controls.Add(Me._Text1_6)
        Me.Frame1.Controls.Add(Me._Text1_2)
        Me.Frame1.Controls.Add(Me._Text1_3)
        Me.Frame1.Controls.Add(Me._Label2_8)
        Me.Frame1.Controls.Add(Me._Label2_5)
        Me.Frame1.Controls.Add(Me.Command4)
        Me.Frame1.Controls.Add(Me._Label2_4)
        Me.Frame1.Controls.Add(Me._Label2_7)
        Me.Frame1.Controls.Add(Me._Label2_6)
        Me.Frame1.Controls.Add(Me._Label2_2)
        Me.Frame1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Frame1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Frame1.Location = New System.Drawing.Point(12, 197)
        Me.Frame1.Name = "Frame1"
        Me.Frame1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Frame1.Size = New System.Drawing.Size(894, 100)
        Me.Frame1.TabIndex = 4
        Me.Frame1.TabStop = False
        '
        'Button6
        '
        Me.Button6.Enabled = False
        Me.Button6.Font = New System.Drawing.Font("Times New Roman", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button6.Location = New System.Drawing.Point(118, 45)
        Me.Button6.Name = "Button6"
        Me.Button6.Size = New System.Drawing.Size(64, 18)
        Me.Button6.TabIndex = 71
        Me.Button6.Text = "Altitude"
        Me.Button6.UseVisualStyleBackColor = True
        Me.Button6.Visible = False
        '
        'Button2
        '
        Me.Button2.Enabled = False
        Me.Button2.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button2.Location = New System.Drawing.Point(27, 43)
        Me.Button2.Name = "Button2"
        Me.Button2.Size = New System.Drawing.Size(83, 20)
        Me.Button2.TabIndex = 69
        Me.Button2.Text = "Chercher Lieudit"
        Me.Button2.UseVisualStyleBackColor = True
        Me.Button2.Visible = False
        '
        '_Text1_8
        '
        Me._Text1_8.AcceptsReturn = True
        Me._Text1_8.BackColor = System.Drawing.SystemColors.Window
        Me._Text1_8.Cursor = System.Windows.Forms.Cursors.IBeam
        Me._Text1_8.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._Text1_8.ForeColor = System.Drawing.SystemColors.WindowText
        Me._Text1_8.Location = New System.Drawing.Point(357, 32)
        Me._Text1_8.MaxLength = 0
        Me._Text1_8.Name = "_Text1_8"
        Me._Text1_8.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._Text1_8.Size = New System.Drawing.Size(33, 20)
        Me._Text1_8.TabIndex = 56
        Me._Text1_8.Text = "Dep"
        '
        '_Text1_5
        '
        Me._Text1_5.AcceptsReturn = True
        Me._Text1_5.BackColor = System.Drawing.SystemColors.Window
        Me._Text1_5.Cursor = System.Windows.Forms.Cursors.IBeam
        Me._Text1_5.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._Text1_5.ForeColor = System.Drawing.SystemColors.WindowText
        Me._Text1_5.Location = New System.Drawing.Point(542, 73)
        Me._Text1_5.MaxLength = 0
        Me._Text1_5.Name = "_Text1_5"
        Me._Text1_5.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._Text1_5.Size = New System.Drawing.Size(345, 20)
        Me._Text1_5.TabIndex = 36
        Me._Text1_5.Text = "habitat"
        '
        '_Text1_4
        '
        Me._Text1_4.AcceptsReturn = True
        Me._Text1_4.BackColor = System.Drawing.SystemColors.Window
        Me._Text1_4.Cursor = System.Windows.Forms.Cursors.IBeam
        Me._Text1_4.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._Text1_4.ForeColor = System.Drawing.SystemColors.WindowText
        Me._Text1_4.Location = New System.Drawing.Point(85, 73)
        Me._Text1_4.MaxLength = 0
        Me._Text1_4.Name = "_Text1_4"
        Me._Text1_4.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._Text1_4.Size = New System.Drawing.Size(385, 20)
        Me._Text1_4.TabIndex = 35
        Me._Text1_4.Text = "especes"
        '
        '_Text1_7
        '
        Me._Text1_7.AcceptsReturn = True
        Me._Text1_7.BackColor = System.Drawing.SystemColors.Window
        Me._Text1_7.Cursor = System.Windows.Forms.Cursors.IBeam
        Me._Text1_7.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._Text1_7.ForeColor = System.Drawing.SystemColors.WindowText
        Me._Text1_7.Location = New System.Drawing.Point(746, 24)
        Me._Text1_7.MaxLength = 0
        Me._Text1_7.Name = "_Text1_7"
        Me._Text1_7.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._Text1_7.Size = New System.Drawing.Size(153, 20)
        Me._Text1_7.TabIndex = 33
        Me._Text1_7.Text = "rec/dec"
        '
        '_Text1_6
        '
        Me._Text1_6.AcceptsReturn = True
        Me._Text1_6.BackColor = System.Drawing.SystemColors.Window
        Me._Text1_6.Cursor = System.Windows.Forms.Cursors.IBeam
        Me._Text1_6.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._Text1_6.ForeColor = System.Drawing.SystemColors.WindowText
        Me._Text1_6.Location = New System.Drawing.Point(618, 24)
        Me._Text1_6.MaxLength = 0
        Me._Text1_6.Name = "_Text1_6"
        Me._Text1_6.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._Text1_6.Size = New System.Drawing.Size(57, 20)
        Me._Text1_6.TabIndex = 31
        Me._Text1_6.Text = "zone"
        '
        '_Text1_2
        '
        Me._Text1_2.AcceptsReturn = True
        Me._Text1_2.BackColor = System.Drawing.SystemColors.Window
        Me._Text1_2.Cursor = System.Windows.Forms.Cursors.IBeam
        Me._Text1_2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._Text1_2.ForeColor = System.Drawing.SystemColors.WindowText
        Me._Text1_2.Location = New System.Drawing.Point(69, 24)
        Me._Text1_2.MaxLength = 0
        Me._Text1_2.Name = "_Text1_2"
        Me._Text1_2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._Text1_2.Size = New System.Drawing.Size(273, 20)
        Me._Text1_2.TabIndex = 29
        Me._Text1_2.Text = "lieudit"
        '
        '_Text1_3
        '
        Me._Text1_3.AcceptsReturn = True
        Me._Text1_3.BackColor = System.Drawing.SystemColors.Window
        Me._Text1_3.Cursor = System.Windows.Forms.Cursors.IBeam
        Me._Text1_3.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._Text1_3.ForeColor = System.Drawing.SystemColors.WindowText
        Me._Text1_3.Location = New System.Drawing.Point(485, 24)
        Me._Text1_3.MaxLength = 0
        Me._Text1_3.Name = "_Text1_3"
        Me._Text1_3.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._Text1_3.Size = New System.Drawing.Size(73, 20)
        Me._Text1_3.TabIndex = 28
        Me._Text1_3.Text = "date"
        '
        '_Label2_8
        '
        Me._Label2_8.BackColor = System.Drawing.SystemColors.Control
        Me._Label2_8.Cursor = System.Windows.Forms.Cursors.Default
        Me._Label2_8.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._Label2_8.ForeColor = System.Drawing.SystemColors.ControlText
        Me._Label2_8.Location = New System.Drawing.Point(365, 16)
        Me._Label2_8.Name = "_Label2_8"
        Me._Label2_8.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._Label2_8.Size = New System.Drawing.Size(33, 17)
        Me._Label2_8.TabIndex = 57
        Me._Label2_8.Text = "dep."
        '
        '_Label2_5
        '
        Me._Label2_5.BackColor = System.Drawing.SystemColors.Control
        Me._Label2_5.Cursor = System.Windows.Forms.Cursors.Default
        Me._Label2_5.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._Label2_5.ForeColor = System.Drawing.SystemColors.ControlText
        Me._Label2_5.Location = New System.Drawing.Point(485, 76)
        Me._Label2_5.Name = "_Label2_5"
        Me._Label2_5.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._Label2_5.Size = New System.Drawing.Size(49, 17)
        Me._Label2_5.TabIndex = 38
        Me._Label2_5.Text = "Ecologie"
        '
        'Command4
        '
        Me.Command4.BackColor = System.Drawing.SystemColors.Control
        Me.Command4.Cursor = System.Windows.Forms.Cursors.Default
        Me.Command4.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Command4.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Command4.Location = New System.Drawing.Point(405, 19)
        Me.Command4.Name = "Command4"
        Me.Command4.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Command4.Size = New System.Drawing.Size(57, 33)
        Me.Command4.TabIndex = 13
        Me.Command4.Text = "Changer la date"
        Me.Command4.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.Command4.UseVisualStyleBackColor = False
        '
        '_Label2_4
        '
        Me._Label2_4.BackColor = System.Drawing.SystemColors.Control
        Me._Label2_4.Cursor = System.Windows.Forms.Cursors.Default
        Me._Label2_4.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._Label2_4.ForeColor = System.Drawing.SystemColors.ControlText
        Me._Label2_4.Location = New System.Drawing.Point(30, 73)
        Me._Label2_4.Name = "_Label2_4"
        Me._Label2_4.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._Label2_4.Size = New System.Drawing.Size(49, 17)
        Me._Label2_4.TabIndex = 37
        Me._Label2_4.Text = "especes"
        '
        '_Label2_7
        '
        Me._Label2_7.BackColor = System.Drawing.SystemColors.Control
        Me._Label2_7.Cursor = System.Windows.Forms.Cursors.Default
        Me._Label2_7.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._Label2_7.ForeColor = System.Drawing.SystemColors.ControlText
        Me._Label2_7.Location = New System.Drawing.Point(691, 29)
        Me._Label2_7.Name = "_Label2_7"
        Me._Label2_7.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._Label2_7.Size = New System.Drawing.Size(49, 17)
        Me._Label2_7.TabIndex = 34
        Me._Label2_7.Text = "rec/det"
        '
        '_Label2_6
        '
        Me._Label2_6.BackColor = System.Drawing.SystemColors.Control
        Me._Label2_6.Cursor = System.Windows.Forms.Cursors.Default
        Me._Label2_6.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._Label2_6.ForeColor = System.Drawing.SystemColors.ControlText
        Me._Label2_6.Location = New System.Drawing.Point(564, 27)
        Me._Label2_6.Name = "_Label2_6"
        Me._Label2_6.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._Label2_6.Size = New System.Drawing.Size(49, 17)
        Me._Label2_6.TabIndex = 32
        Me._Label2_6.Text = "zone"
        '
        '_Label2_2
        '
        Me._Label2_2.BackColor = System.Drawing.SystemColors.Control
        Me._Label2_2.Cursor = System.Windows.Forms.Cursors.Default
        Me._Label2_2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._Label2_2.ForeColor = System.Drawing.SystemColors.ControlText
        Me._Label2_2.Location = New System.Drawing.Point(29, 24)
        Me._Label2_2.Name = "_Label2_2"
        Me._Label2_2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._Label2_2.Size = New System.Drawing.Size(41, 17)
        Me._Label2_2.TabIndex = 30
        Me._Label2_2.Text = "lieudit"
        '
        'TextBox1
        '
        Me.TextBox1.Location = New System.Drawing.Point(19, 425)
        Me.TextBox1.Multiline = True
        Me.TextBox1.Name = "TextBox1"
        Me.TextBox1.ScrollBars = System.Windows.Forms.ScrollBars.Both
        Me.TextBox1.Size = New System.Drawing.Size(153, 69)
        Me.TextBox1.TabIndex = 58
        Me.TextBox1.Visible = False
        '
        '_Command1_0
        '
        Me._Command1_0.BackColor = System.Drawing.SystemColors.Control
        Me._Command1_0.Cursor = System.Windows.Forms.Cursors.Default
        Me._Command1_0.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._Command1_0.ForeColor = System.Drawing.SystemColors.ControlText
        Me._Command1_0.Location = New System.Drawing.Point(424, 164)
        Me._Command1_0.Name = "_Command1_0"
        Me._Command1_0.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._Command1_0.Size = New System.Drawing.Size(105, 21)
        Me._Command1_0.TabIndex = 3
        Me._Command1_0.Text = "effacer les champs"
        Me._Command1_0.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me._Command1_0.UseVisualStyleBackColor = False
        '
        'ListView2
        '
        Me.ListView2.BackColor = System.Drawing.SystemColors.Window
        Me.ListView2.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me._listview2_ColumnHeader_1, Me._listview2_ColumnHeader_2, Me._listview2_ColumnHeader_3})
        Me.ListView2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ListView2.ForeColor = System.Drawing.SystemColors.WindowText
        Me.ListView2.FullRowSelect = True
        Me.ListView2.LabelEdit = True
        Me.ListView2.Location = New System.Drawing.Point(12, 303)
        Me.ListView2.Name = "ListView2"
        Me.ListView2.Size = New System.Drawing.Size(893, 225)
        Me.ListView2.TabIndex = 68
        Me.ListView2.UseCompatibleStateImageBehavior = False
        Me.ListView2.View = System.Windows.Forms.View.Details
        '
        '_listview2_ColumnHeader_1
        '
        Me._listview2_ColumnHeader_1.Text = "numérique$$"
        Me._listview2_ColumnHeader_1.Width = 97
        '
        '_listview2_ColumnHeader_2
        '
        Me._listview2_ColumnHeader_2.Text = "texte"
        Me._listview2_ColumnHeader_2.Width = 163
        '
        '_listview2_ColumnHeader_3
        '
        Me._listview2_ColumnHeader_3.Text = "date"
        Me._listview2_ColumnHeader_3.Width = 97
        '
        'Toolbar1
        '
        Me.Toolbar1.Location = New System.Drawing.Point(0, 24)
        Me.Toolbar1.Name = "Toolbar1"
        Me.Toolbar1.Size = New System.Drawing.Size(935, 25)
        Me.Toolbar1.TabIndex = 64
        '
        'Label4
        '
        Me.Label4.BackColor = System.Drawing.SystemColors.Control
        Me.Label4.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label4.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label4.Location = New System.Drawing.Point(16, 592)
        Me.Label4.Name = "Label4"
        Me.Label4.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label4.Size = New System.Drawing.Size(537, 25)
        Me.Label4.TabIndex = 22
        Me.Label4.Text = "//"
        '
        'Label3
        '
        Me.Label3.BackColor = System.Drawing.SystemColors.Control
        Me.Label3.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label3.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label3.Location = New System.Drawing.Point(424, 24)
        Me.Label3.Name = "Label3"
        Me.Label3.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label3.Size = New System.Drawing.Size(161, 17)
        Me.Label3.TabIndex = 21
        '
        '_CcLbl_0
        '
        Me._CcLbl_0.BackColor = System.Drawing.SystemColors.Control
        Me._CcLbl_0.Cursor = System.Windows.Forms.Cursors.Default
        Me._CcLbl_0.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._CcLbl_0.ForeColor = System.Drawing.SystemColors.ControlText
        Me._CcLbl_0.Location = New System.Drawing.Point(832, 40)
        Me._CcLbl_0.Name = "_CcLbl_0"
        Me._CcLbl_0.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._CcLbl_0.Size = New System.Drawing.Size(61, 29)
        Me._CcLbl_0.TabIndex = 2
        '
        'OpenFileDialog1
        '
        Me.OpenFileDialog1.FileName = "OpenFileDialog1"
        '
        'Button1
        '
        Me.Button1.Location = New System.Drawing.Point(12, 117)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(46, 23)
        Me.Button1.TabIndex = 67
        Me.Button1.Text = "essai"
        Me.Button1.UseVisualStyleBackColor = True
        Me.Button1.Visible = False
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.Label6)
        Me.GroupBox1.Location = New System.Drawing.Point(256, 394)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(200, 100)
        Me.GroupBox1.TabIndex = 21
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "GroupBox1"
        Me.GroupBox1.Visible = False
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Location = New System.Drawing.Point(26, 28)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(39, 13)
        Me.Label6.TabIndex = 0
        Me.Label6.Text = "Label6"
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Location = New System.Drawing.Point(528, 172)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(79, 13)
        Me.Label7.TabIndex = 1
        Me.Label7.Text = "-                       "
        '
        '_Command2_2
        '
        Me._Command2_2.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me._Command2_2.Cursor = System.Windows.Forms.Cursors.Default
        Me._Command2_2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._Command2_2.ForeColor = System.Drawing.SystemColors.ControlText
        Me._Command2_2.Location = New System.Drawing.Point(277, 152)
        Me._Command2_2.Name = "_Command2_2"
        Me._Command2_2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._Command2_2.Size = New System.Drawing.Size(116, 33)
        Me._Command2_2.TabIndex = 70
        Me._Command2_2.Text = "appel Openstreemap"
        Me._Command2_2.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me._Command2_2.UseVisualStyleBackColor = False
        '
        'Form1
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.BackColor = System.Drawing.SystemColors.Control
        Me.ClientSize = New System.Drawing.Size(935, 638)
        Me.Controls.Add(Me._Command2_2)
        Me.Controls.Add(Me.Label7)
        Me.Controls.Add(Me.GroupBox1)
        Me.Controls.Add(Me.TextBox1)
        Me.Controls.Add(Me.Button1)
        Me.Controls.Add(Me.MonthCalendar1)
        Me.Controls.Add(Me.Frame5)
        Me.Controls.Add(Me.Frame8)
        Me.Controls.Add(Me.Command9)
        Me.Controls.Add(Me.Frame7)
        Me.Controls.Add(Me.Frame6)
        Me.Controls.Add(Me.Frame4)
        Me.Controls.Add(Me.FraFlash)
        Me.Controls.Add(Me.Frame3)
        Me.Controls.Add(Me.Frame2)
        Me.Controls.Add(Me.Command5)
        Me.Controls.Add(Me._Command2_0)
        Me.Controls.Add(Me._Command2_1)
        Me.Controls.Add(Me._Command1_0)
        Me.Controls.Add(Me.ListView2)
        Me.Controls.Add(Me.Toolbar1)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me._CcLbl_0)
        Me.Controls.Add(Me.MainMenu1)
        Me.Controls.Add(Me.Frame1)
        Me.Cursor = System.Windows.Forms.Cursors.Default
        Me.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Location = New System.Drawing.Point(10, 56)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "Form1"
        Me.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Text = "Poi_base10janv1"
        Me.MainMenu1.ResumeLayout(False)
        Me.MainMenu1.PerformLayout()
        Me.Frame8.ResumeLayout(False)
        Me.Frame8.PerformLayout()
        Me.Frame7.ResumeLayout(False)
        Me.Frame7.PerformLayout()
        Me.Frame6.ResumeLayout(False)
        Me.Frame6.PerformLayout()
        Me.Frame5.ResumeLayout(False)
        Me.Frame5.PerformLayout()
        Me.Frame4.ResumeLayout(False)
        Me.FraFlash.ResumeLayout(False)
        Me.Frame3.ResumeLayout(False)
        Me.Frame3.PerformLayout()
        Me.Frame2.ResumeLayout(False)
        Me.Frame1.ResumeLayout(False)
        Me.Frame1.PerformLayout()
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
#End Region 
End Class
