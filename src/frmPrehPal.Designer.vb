<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmPrehPal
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
        Me.components = New System.ComponentModel.Container()
        Dim Mnoz_PojLabel As System.Windows.Forms.Label
        Dim Mnoz_Do_PalLabel As System.Windows.Forms.Label
        Dim Nazev_MatLabel As System.Windows.Forms.Label
        Dim ID_PaletyLabel As System.Windows.Forms.Label
        Dim Adr_UloLabel As System.Windows.Forms.Label
        Dim ID_Typ_PaletyLabel As System.Windows.Forms.Label
        Dim ID_MaterialuLabel As System.Windows.Forms.Label
        Dim Mnoz_PaLabel As System.Windows.Forms.Label
        Dim DataGridViewCellStyle1 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Me.tlpMain = New System.Windows.Forms.TableLayoutPanel()
        Me.TableLayoutPanel1 = New System.Windows.Forms.TableLayoutPanel()
        Me.dgvPalety = New System.Windows.Forms.DataGridView()
        Me.DataGridViewTextBoxColumn1 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn2 = New System.Windows.Forms.DataGridViewComboBoxColumn()
        Me.TblTypyPaletBindingSource = New System.Windows.Forms.BindingSource(Me.components)
        Me.DsData = New Sklad.dsData()
        Me.colStav = New System.Windows.Forms.DataGridViewComboBoxColumn()
        Me.TblStavyPaletBindingSource = New System.Windows.Forms.BindingSource(Me.components)
        Me.DataGridViewTextBoxColumn4 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn5 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn6 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn7 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.TblPaletyBindingSource = New System.Windows.Forms.BindingSource(Me.components)
        Me.pnlPalety = New System.Windows.Forms.Panel()
        Me.tbMnozPa = New System.Windows.Forms.TextBox()
        Me.cmbMaterial = New System.Windows.Forms.ComboBox()
        Me.TblMaterialBindingSource = New System.Windows.Forms.BindingSource(Me.components)
        Me.cmbTypPalety = New System.Windows.Forms.ComboBox()
        Me.tbAdrUlo = New System.Windows.Forms.TextBox()
        Me.tbIDPalety = New System.Windows.Forms.TextBox()
        Me.pnlMaterial = New System.Windows.Forms.Panel()
        Me.tbMnozCelk = New System.Windows.Forms.TextBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.tbNazevMat = New System.Windows.Forms.TextBox()
        Me.tbMnozDoPa = New System.Windows.Forms.TextBox()
        Me.tbMnozPoj = New System.Windows.Forms.TextBox()
        Me.pnlVse = New System.Windows.Forms.Panel()
        Me.pnlDalsiAkce = New System.Windows.Forms.Panel()
        Me.btnVolnePalety = New System.Windows.Forms.Button()
        Me.btnRezervace = New System.Windows.Forms.Button()
        Me.pnlZmenaObsahu = New System.Windows.Forms.Panel()
        Me.btnStornoMnozstvi = New System.Windows.Forms.Button()
        Me.btnOKMnozstvi = New System.Windows.Forms.Button()
        Me.mtbMnozstvi = New System.Windows.Forms.MaskedTextBox()
        Me.rbUbrat = New System.Windows.Forms.RadioButton()
        Me.rbPridat = New System.Windows.Forms.RadioButton()
        Me.btnZmenaObsahu = New System.Windows.Forms.Button()
        Me.tbKoment = New System.Windows.Forms.TextBox()
        Me.pnlZasklVyskl = New System.Windows.Forms.Panel()
        Me.btnVyskladnit = New System.Windows.Forms.Button()
        Me.btnZaskladnit = New System.Windows.Forms.Button()
        Me.lblStav = New System.Windows.Forms.Label()
        Me.pnlUkladani = New System.Windows.Forms.Panel()
        Me.btnVratit = New System.Windows.Forms.Button()
        Me.btnUlozit = New System.Windows.Forms.Button()
        Me.pnlAkce = New System.Windows.Forms.Panel()
        Me.btnOdstranit = New System.Windows.Forms.Button()
        Me.btnZmenit = New System.Windows.Forms.Button()
        Me.btnVlozit = New System.Windows.Forms.Button()
        Me.pnlNavig = New System.Windows.Forms.Panel()
        Me.btnHledej = New System.Windows.Forms.Button()
        Me.btnPosledni = New System.Windows.Forms.Button()
        Me.btnPrvni = New System.Windows.Forms.Button()
        Me.btnZavrit = New System.Windows.Forms.Button()
        Me.TblPaletyTableAdapter = New Sklad.dsDataTableAdapters.tblPaletyTableAdapter()
        Me.TableAdapterManager = New Sklad.dsDataTableAdapters.TableAdapterManager()
        Me.TblStavyPaletTableAdapter = New Sklad.dsDataTableAdapters.tblStavyPaletTableAdapter()
        Me.TblTypyPaletTableAdapter = New Sklad.dsDataTableAdapters.tblTypyPaletTableAdapter()
        Me.TblMaterialTableAdapter = New Sklad.dsDataTableAdapters.tblMaterialTableAdapter()
        Me.ErrorProvider = New System.Windows.Forms.ErrorProvider(Me.components)
        Me.cmsHledej = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.ToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.tstbHledani = New System.Windows.Forms.ToolStripTextBox()
        Mnoz_PojLabel = New System.Windows.Forms.Label()
        Mnoz_Do_PalLabel = New System.Windows.Forms.Label()
        Nazev_MatLabel = New System.Windows.Forms.Label()
        ID_PaletyLabel = New System.Windows.Forms.Label()
        Adr_UloLabel = New System.Windows.Forms.Label()
        ID_Typ_PaletyLabel = New System.Windows.Forms.Label()
        ID_MaterialuLabel = New System.Windows.Forms.Label()
        Mnoz_PaLabel = New System.Windows.Forms.Label()
        Me.tlpMain.SuspendLayout()
        Me.TableLayoutPanel1.SuspendLayout()
        CType(Me.dgvPalety, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TblTypyPaletBindingSource, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DsData, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TblStavyPaletBindingSource, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TblPaletyBindingSource, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pnlPalety.SuspendLayout()
        CType(Me.TblMaterialBindingSource, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pnlMaterial.SuspendLayout()
        Me.pnlVse.SuspendLayout()
        Me.pnlDalsiAkce.SuspendLayout()
        Me.pnlZmenaObsahu.SuspendLayout()
        Me.pnlZasklVyskl.SuspendLayout()
        Me.pnlUkladani.SuspendLayout()
        Me.pnlAkce.SuspendLayout()
        Me.pnlNavig.SuspendLayout()
        CType(Me.ErrorProvider, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.cmsHledej.SuspendLayout()
        Me.SuspendLayout()
        '
        'Mnoz_PojLabel
        '
        Mnoz_PojLabel.AutoSize = True
        Mnoz_PojLabel.Location = New System.Drawing.Point(9, 187)
        Mnoz_PojLabel.Name = "Mnoz_PojLabel"
        Mnoz_PojLabel.Size = New System.Drawing.Size(101, 13)
        Mnoz_PojLabel.TabIndex = 0
        Mnoz_PojLabel.Text = "Minimální množství:"
        '
        'Mnoz_Do_PalLabel
        '
        Mnoz_Do_PalLabel.AutoSize = True
        Mnoz_Do_PalLabel.Location = New System.Drawing.Point(9, 148)
        Mnoz_Do_PalLabel.Name = "Mnoz_Do_PalLabel"
        Mnoz_Do_PalLabel.Size = New System.Drawing.Size(71, 13)
        Mnoz_Do_PalLabel.TabIndex = 2
        Mnoz_Do_PalLabel.Text = "Max v paletě:"
        '
        'Nazev_MatLabel
        '
        Nazev_MatLabel.AutoSize = True
        Nazev_MatLabel.Location = New System.Drawing.Point(9, 26)
        Nazev_MatLabel.Name = "Nazev_MatLabel"
        Nazev_MatLabel.Size = New System.Drawing.Size(88, 13)
        Nazev_MatLabel.TabIndex = 4
        Nazev_MatLabel.Text = "Materiál v paletě:"
        '
        'ID_PaletyLabel
        '
        ID_PaletyLabel.AutoSize = True
        ID_PaletyLabel.Location = New System.Drawing.Point(18, 26)
        ID_PaletyLabel.Name = "ID_PaletyLabel"
        ID_PaletyLabel.Size = New System.Drawing.Size(65, 13)
        ID_PaletyLabel.TabIndex = 0
        ID_PaletyLabel.Text = "Číslo palety:"
        '
        'Adr_UloLabel
        '
        Adr_UloLabel.AutoSize = True
        Adr_UloLabel.Location = New System.Drawing.Point(18, 72)
        Adr_UloLabel.Name = "Adr_UloLabel"
        Adr_UloLabel.Size = New System.Drawing.Size(81, 13)
        Adr_UloLabel.TabIndex = 2
        Adr_UloLabel.Text = "Adresa uložení:"
        '
        'ID_Typ_PaletyLabel
        '
        ID_Typ_PaletyLabel.AutoSize = True
        ID_Typ_PaletyLabel.Location = New System.Drawing.Point(18, 118)
        ID_Typ_PaletyLabel.Name = "ID_Typ_PaletyLabel"
        ID_Typ_PaletyLabel.Size = New System.Drawing.Size(59, 13)
        ID_Typ_PaletyLabel.TabIndex = 4
        ID_Typ_PaletyLabel.Text = "Typ palety:"
        '
        'ID_MaterialuLabel
        '
        ID_MaterialuLabel.AutoSize = True
        ID_MaterialuLabel.Location = New System.Drawing.Point(18, 164)
        ID_MaterialuLabel.Name = "ID_MaterialuLabel"
        ID_MaterialuLabel.Size = New System.Drawing.Size(47, 13)
        ID_MaterialuLabel.TabIndex = 6
        ID_MaterialuLabel.Text = "Materiál:"
        '
        'Mnoz_PaLabel
        '
        Mnoz_PaLabel.AutoSize = True
        Mnoz_PaLabel.Location = New System.Drawing.Point(19, 210)
        Mnoz_PaLabel.Name = "Mnoz_PaLabel"
        Mnoz_PaLabel.Size = New System.Drawing.Size(54, 13)
        Mnoz_PaLabel.TabIndex = 8
        Mnoz_PaLabel.Text = "Množství:"
        '
        'tlpMain
        '
        Me.tlpMain.ColumnCount = 1
        Me.tlpMain.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.tlpMain.Controls.Add(Me.TableLayoutPanel1, 0, 0)
        Me.tlpMain.Controls.Add(Me.pnlVse, 0, 1)
        Me.tlpMain.Dock = System.Windows.Forms.DockStyle.Fill
        Me.tlpMain.Location = New System.Drawing.Point(0, 0)
        Me.tlpMain.Name = "tlpMain"
        Me.tlpMain.RowCount = 2
        Me.tlpMain.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.tlpMain.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 170.0!))
        Me.tlpMain.Size = New System.Drawing.Size(839, 550)
        Me.tlpMain.TabIndex = 0
        '
        'TableLayoutPanel1
        '
        Me.TableLayoutPanel1.ColumnCount = 3
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 200.0!))
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 200.0!))
        Me.TableLayoutPanel1.Controls.Add(Me.dgvPalety, 1, 0)
        Me.TableLayoutPanel1.Controls.Add(Me.pnlPalety, 0, 0)
        Me.TableLayoutPanel1.Controls.Add(Me.pnlMaterial, 2, 0)
        Me.TableLayoutPanel1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TableLayoutPanel1.Location = New System.Drawing.Point(3, 3)
        Me.TableLayoutPanel1.Name = "TableLayoutPanel1"
        Me.TableLayoutPanel1.RowCount = 1
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanel1.Size = New System.Drawing.Size(833, 374)
        Me.TableLayoutPanel1.TabIndex = 0
        '
        'dgvPalety
        '
        Me.dgvPalety.AllowUserToAddRows = False
        Me.dgvPalety.AllowUserToDeleteRows = False
        DataGridViewCellStyle1.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.dgvPalety.AlternatingRowsDefaultCellStyle = DataGridViewCellStyle1
        Me.dgvPalety.AutoGenerateColumns = False
        Me.dgvPalety.AutoSizeColumnsMode = System.Windows.Forms.DataGridViewAutoSizeColumnsMode.Fill
        Me.dgvPalety.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.dgvPalety.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.DataGridViewTextBoxColumn1, Me.DataGridViewTextBoxColumn2, Me.colStav, Me.DataGridViewTextBoxColumn4, Me.DataGridViewTextBoxColumn5, Me.DataGridViewTextBoxColumn6, Me.DataGridViewTextBoxColumn7})
        Me.dgvPalety.DataSource = Me.TblPaletyBindingSource
        Me.dgvPalety.Dock = System.Windows.Forms.DockStyle.Fill
        Me.dgvPalety.Location = New System.Drawing.Point(203, 3)
        Me.dgvPalety.MultiSelect = False
        Me.dgvPalety.Name = "dgvPalety"
        Me.dgvPalety.ReadOnly = True
        Me.dgvPalety.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.dgvPalety.Size = New System.Drawing.Size(427, 368)
        Me.dgvPalety.TabIndex = 0
        '
        'DataGridViewTextBoxColumn1
        '
        Me.DataGridViewTextBoxColumn1.DataPropertyName = "ID_Palety"
        Me.DataGridViewTextBoxColumn1.HeaderText = "Číslo palety"
        Me.DataGridViewTextBoxColumn1.Name = "DataGridViewTextBoxColumn1"
        Me.DataGridViewTextBoxColumn1.ReadOnly = True
        '
        'DataGridViewTextBoxColumn2
        '
        Me.DataGridViewTextBoxColumn2.DataPropertyName = "ID_Typ_Palety"
        Me.DataGridViewTextBoxColumn2.DataSource = Me.TblTypyPaletBindingSource
        Me.DataGridViewTextBoxColumn2.DisplayMember = "Popis"
        Me.DataGridViewTextBoxColumn2.DisplayStyle = System.Windows.Forms.DataGridViewComboBoxDisplayStyle.Nothing
        Me.DataGridViewTextBoxColumn2.HeaderText = "Typ"
        Me.DataGridViewTextBoxColumn2.Name = "DataGridViewTextBoxColumn2"
        Me.DataGridViewTextBoxColumn2.ReadOnly = True
        Me.DataGridViewTextBoxColumn2.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.DataGridViewTextBoxColumn2.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Automatic
        Me.DataGridViewTextBoxColumn2.ValueMember = "ID_Typ_Palety"
        '
        'TblTypyPaletBindingSource
        '
        Me.TblTypyPaletBindingSource.DataMember = "tblTypyPalet"
        Me.TblTypyPaletBindingSource.DataSource = Me.DsData
        '
        'DsData
        '
        Me.DsData.DataSetName = "dsData"
        Me.DsData.SchemaSerializationMode = System.Data.SchemaSerializationMode.IncludeSchema
        '
        'colStav
        '
        Me.colStav.DataPropertyName = "ID_Stav_Pa"
        Me.colStav.DataSource = Me.TblStavyPaletBindingSource
        Me.colStav.DisplayMember = "Popis"
        Me.colStav.DisplayStyle = System.Windows.Forms.DataGridViewComboBoxDisplayStyle.Nothing
        Me.colStav.HeaderText = "Stav"
        Me.colStav.Name = "colStav"
        Me.colStav.ReadOnly = True
        Me.colStav.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.colStav.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Automatic
        Me.colStav.ValueMember = "ID_Stav_Pa"
        '
        'TblStavyPaletBindingSource
        '
        Me.TblStavyPaletBindingSource.DataMember = "tblStavyPalet"
        Me.TblStavyPaletBindingSource.DataSource = Me.DsData
        '
        'DataGridViewTextBoxColumn4
        '
        Me.DataGridViewTextBoxColumn4.DataPropertyName = "Adr_Ulo"
        Me.DataGridViewTextBoxColumn4.HeaderText = "Adresa uložení"
        Me.DataGridViewTextBoxColumn4.Name = "DataGridViewTextBoxColumn4"
        Me.DataGridViewTextBoxColumn4.ReadOnly = True
        '
        'DataGridViewTextBoxColumn5
        '
        Me.DataGridViewTextBoxColumn5.DataPropertyName = "ID_Materialu"
        Me.DataGridViewTextBoxColumn5.HeaderText = "ID_Materialu"
        Me.DataGridViewTextBoxColumn5.Name = "DataGridViewTextBoxColumn5"
        Me.DataGridViewTextBoxColumn5.ReadOnly = True
        Me.DataGridViewTextBoxColumn5.Visible = False
        '
        'DataGridViewTextBoxColumn6
        '
        Me.DataGridViewTextBoxColumn6.DataPropertyName = "Mnoz_Pa"
        Me.DataGridViewTextBoxColumn6.HeaderText = "Množství v paletě"
        Me.DataGridViewTextBoxColumn6.Name = "DataGridViewTextBoxColumn6"
        Me.DataGridViewTextBoxColumn6.ReadOnly = True
        '
        'DataGridViewTextBoxColumn7
        '
        Me.DataGridViewTextBoxColumn7.DataPropertyName = "Koment"
        Me.DataGridViewTextBoxColumn7.HeaderText = "Koment"
        Me.DataGridViewTextBoxColumn7.Name = "DataGridViewTextBoxColumn7"
        Me.DataGridViewTextBoxColumn7.ReadOnly = True
        Me.DataGridViewTextBoxColumn7.Visible = False
        '
        'TblPaletyBindingSource
        '
        Me.TblPaletyBindingSource.DataMember = "tblPalety"
        Me.TblPaletyBindingSource.DataSource = Me.DsData
        '
        'pnlPalety
        '
        Me.pnlPalety.AutoScroll = True
        Me.pnlPalety.BackColor = System.Drawing.Color.Ivory
        Me.pnlPalety.Controls.Add(Mnoz_PaLabel)
        Me.pnlPalety.Controls.Add(Me.tbMnozPa)
        Me.pnlPalety.Controls.Add(ID_MaterialuLabel)
        Me.pnlPalety.Controls.Add(Me.cmbMaterial)
        Me.pnlPalety.Controls.Add(ID_Typ_PaletyLabel)
        Me.pnlPalety.Controls.Add(Me.cmbTypPalety)
        Me.pnlPalety.Controls.Add(Adr_UloLabel)
        Me.pnlPalety.Controls.Add(Me.tbAdrUlo)
        Me.pnlPalety.Controls.Add(ID_PaletyLabel)
        Me.pnlPalety.Controls.Add(Me.tbIDPalety)
        Me.pnlPalety.Dock = System.Windows.Forms.DockStyle.Fill
        Me.pnlPalety.Location = New System.Drawing.Point(3, 3)
        Me.pnlPalety.Name = "pnlPalety"
        Me.pnlPalety.Size = New System.Drawing.Size(194, 368)
        Me.pnlPalety.TabIndex = 1
        '
        'tbMnozPa
        '
        Me.tbMnozPa.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.TblPaletyBindingSource, "Mnoz_Pa", True))
        Me.tbMnozPa.Enabled = False
        Me.tbMnozPa.Location = New System.Drawing.Point(22, 224)
        Me.tbMnozPa.Name = "tbMnozPa"
        Me.tbMnozPa.Size = New System.Drawing.Size(157, 20)
        Me.tbMnozPa.TabIndex = 9
        '
        'cmbMaterial
        '
        Me.cmbMaterial.DataBindings.Add(New System.Windows.Forms.Binding("SelectedValue", Me.TblPaletyBindingSource, "ID_Materialu", True))
        Me.cmbMaterial.DataSource = Me.TblMaterialBindingSource
        Me.cmbMaterial.DisplayMember = "Nazev_Mat"
        Me.cmbMaterial.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbMaterial.Enabled = False
        Me.cmbMaterial.FormattingEnabled = True
        Me.cmbMaterial.Location = New System.Drawing.Point(21, 178)
        Me.cmbMaterial.Name = "cmbMaterial"
        Me.cmbMaterial.Size = New System.Drawing.Size(158, 21)
        Me.cmbMaterial.TabIndex = 7
        Me.cmbMaterial.ValueMember = "ID_Materialu"
        '
        'TblMaterialBindingSource
        '
        Me.TblMaterialBindingSource.DataMember = "tblMaterial"
        Me.TblMaterialBindingSource.DataSource = Me.DsData
        '
        'cmbTypPalety
        '
        Me.cmbTypPalety.DataBindings.Add(New System.Windows.Forms.Binding("SelectedValue", Me.TblPaletyBindingSource, "ID_Typ_Palety", True))
        Me.cmbTypPalety.DataSource = Me.TblTypyPaletBindingSource
        Me.cmbTypPalety.DisplayMember = "Popis"
        Me.cmbTypPalety.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbTypPalety.Enabled = False
        Me.cmbTypPalety.FormattingEnabled = True
        Me.cmbTypPalety.Location = New System.Drawing.Point(21, 132)
        Me.cmbTypPalety.Name = "cmbTypPalety"
        Me.cmbTypPalety.Size = New System.Drawing.Size(158, 21)
        Me.cmbTypPalety.TabIndex = 5
        Me.cmbTypPalety.ValueMember = "ID_Typ_Palety"
        '
        'tbAdrUlo
        '
        Me.tbAdrUlo.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.TblPaletyBindingSource, "Adr_Ulo", True))
        Me.tbAdrUlo.Enabled = False
        Me.tbAdrUlo.Location = New System.Drawing.Point(21, 87)
        Me.tbAdrUlo.Name = "tbAdrUlo"
        Me.tbAdrUlo.Size = New System.Drawing.Size(158, 20)
        Me.tbAdrUlo.TabIndex = 3
        '
        'tbIDPalety
        '
        Me.tbIDPalety.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.TblPaletyBindingSource, "ID_Palety", True))
        Me.tbIDPalety.Enabled = False
        Me.tbIDPalety.Location = New System.Drawing.Point(21, 42)
        Me.tbIDPalety.Name = "tbIDPalety"
        Me.tbIDPalety.Size = New System.Drawing.Size(158, 20)
        Me.tbIDPalety.TabIndex = 1
        '
        'pnlMaterial
        '
        Me.pnlMaterial.AutoScroll = True
        Me.pnlMaterial.BackColor = System.Drawing.Color.Azure
        Me.pnlMaterial.Controls.Add(Me.tbMnozCelk)
        Me.pnlMaterial.Controls.Add(Me.Label1)
        Me.pnlMaterial.Controls.Add(Nazev_MatLabel)
        Me.pnlMaterial.Controls.Add(Me.tbNazevMat)
        Me.pnlMaterial.Controls.Add(Mnoz_Do_PalLabel)
        Me.pnlMaterial.Controls.Add(Me.tbMnozDoPa)
        Me.pnlMaterial.Controls.Add(Mnoz_PojLabel)
        Me.pnlMaterial.Controls.Add(Me.tbMnozPoj)
        Me.pnlMaterial.Dock = System.Windows.Forms.DockStyle.Fill
        Me.pnlMaterial.Location = New System.Drawing.Point(636, 3)
        Me.pnlMaterial.Name = "pnlMaterial"
        Me.pnlMaterial.Size = New System.Drawing.Size(194, 368)
        Me.pnlMaterial.TabIndex = 2
        '
        'tbMnozCelk
        '
        Me.tbMnozCelk.Enabled = False
        Me.tbMnozCelk.Location = New System.Drawing.Point(12, 85)
        Me.tbMnozCelk.Name = "tbMnozCelk"
        Me.tbMnozCelk.Size = New System.Drawing.Size(153, 20)
        Me.tbMnozCelk.TabIndex = 7
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.Label1.Location = New System.Drawing.Point(9, 69)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(172, 13)
        Me.Label1.TabIndex = 6
        Me.Label1.Text = "Množství ve všech paletách:"
        '
        'tbNazevMat
        '
        Me.tbNazevMat.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.TblMaterialBindingSource, "Nazev_Mat", True))
        Me.tbNazevMat.Enabled = False
        Me.tbNazevMat.Location = New System.Drawing.Point(12, 42)
        Me.tbNazevMat.Name = "tbNazevMat"
        Me.tbNazevMat.Size = New System.Drawing.Size(176, 20)
        Me.tbNazevMat.TabIndex = 5
        '
        'tbMnozDoPa
        '
        Me.tbMnozDoPa.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.TblMaterialBindingSource, "Mnoz_Do_Pal", True))
        Me.tbMnozDoPa.Enabled = False
        Me.tbMnozDoPa.Location = New System.Drawing.Point(12, 164)
        Me.tbMnozDoPa.Name = "tbMnozDoPa"
        Me.tbMnozDoPa.Size = New System.Drawing.Size(176, 20)
        Me.tbMnozDoPa.TabIndex = 3
        '
        'tbMnozPoj
        '
        Me.tbMnozPoj.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.TblMaterialBindingSource, "Mnoz_Poj", True))
        Me.tbMnozPoj.Enabled = False
        Me.tbMnozPoj.Location = New System.Drawing.Point(12, 203)
        Me.tbMnozPoj.Name = "tbMnozPoj"
        Me.tbMnozPoj.Size = New System.Drawing.Size(176, 20)
        Me.tbMnozPoj.TabIndex = 1
        '
        'pnlVse
        '
        Me.pnlVse.AutoScroll = True
        Me.pnlVse.Controls.Add(Me.pnlDalsiAkce)
        Me.pnlVse.Controls.Add(Me.pnlZmenaObsahu)
        Me.pnlVse.Controls.Add(Me.tbKoment)
        Me.pnlVse.Controls.Add(Me.pnlZasklVyskl)
        Me.pnlVse.Controls.Add(Me.pnlUkladani)
        Me.pnlVse.Controls.Add(Me.pnlAkce)
        Me.pnlVse.Controls.Add(Me.pnlNavig)
        Me.pnlVse.Controls.Add(Me.btnZavrit)
        Me.pnlVse.Dock = System.Windows.Forms.DockStyle.Fill
        Me.pnlVse.Location = New System.Drawing.Point(3, 383)
        Me.pnlVse.Name = "pnlVse"
        Me.pnlVse.Size = New System.Drawing.Size(833, 164)
        Me.pnlVse.TabIndex = 1
        '
        'pnlDalsiAkce
        '
        Me.pnlDalsiAkce.BackColor = System.Drawing.Color.LightGray
        Me.pnlDalsiAkce.Controls.Add(Me.btnVolnePalety)
        Me.pnlDalsiAkce.Controls.Add(Me.btnRezervace)
        Me.pnlDalsiAkce.Location = New System.Drawing.Point(698, 3)
        Me.pnlDalsiAkce.Name = "pnlDalsiAkce"
        Me.pnlDalsiAkce.Size = New System.Drawing.Size(119, 79)
        Me.pnlDalsiAkce.TabIndex = 15
        '
        'btnVolnePalety
        '
        Me.btnVolnePalety.Location = New System.Drawing.Point(6, 37)
        Me.btnVolnePalety.Name = "btnVolnePalety"
        Me.btnVolnePalety.Size = New System.Drawing.Size(104, 23)
        Me.btnVolnePalety.TabIndex = 1
        Me.btnVolnePalety.Text = "Volné Palety"
        Me.btnVolnePalety.UseVisualStyleBackColor = True
        '
        'btnRezervace
        '
        Me.btnRezervace.Location = New System.Drawing.Point(6, 3)
        Me.btnRezervace.Name = "btnRezervace"
        Me.btnRezervace.Size = New System.Drawing.Size(104, 23)
        Me.btnRezervace.TabIndex = 0
        Me.btnRezervace.Text = "Rezervace"
        Me.btnRezervace.UseVisualStyleBackColor = True
        '
        'pnlZmenaObsahu
        '
        Me.pnlZmenaObsahu.BackColor = System.Drawing.Color.LightBlue
        Me.pnlZmenaObsahu.Controls.Add(Me.btnStornoMnozstvi)
        Me.pnlZmenaObsahu.Controls.Add(Me.btnOKMnozstvi)
        Me.pnlZmenaObsahu.Controls.Add(Me.mtbMnozstvi)
        Me.pnlZmenaObsahu.Controls.Add(Me.rbUbrat)
        Me.pnlZmenaObsahu.Controls.Add(Me.rbPridat)
        Me.pnlZmenaObsahu.Controls.Add(Me.btnZmenaObsahu)
        Me.pnlZmenaObsahu.Location = New System.Drawing.Point(536, 3)
        Me.pnlZmenaObsahu.Name = "pnlZmenaObsahu"
        Me.pnlZmenaObsahu.Size = New System.Drawing.Size(156, 152)
        Me.pnlZmenaObsahu.TabIndex = 14
        '
        'btnStornoMnozstvi
        '
        Me.btnStornoMnozstvi.Enabled = False
        Me.btnStornoMnozstvi.Location = New System.Drawing.Point(79, 98)
        Me.btnStornoMnozstvi.Name = "btnStornoMnozstvi"
        Me.btnStornoMnozstvi.Size = New System.Drawing.Size(63, 23)
        Me.btnStornoMnozstvi.TabIndex = 5
        Me.btnStornoMnozstvi.Text = "Storno"
        Me.btnStornoMnozstvi.UseVisualStyleBackColor = True
        '
        'btnOKMnozstvi
        '
        Me.btnOKMnozstvi.Enabled = False
        Me.btnOKMnozstvi.Location = New System.Drawing.Point(11, 98)
        Me.btnOKMnozstvi.Name = "btnOKMnozstvi"
        Me.btnOKMnozstvi.Size = New System.Drawing.Size(63, 23)
        Me.btnOKMnozstvi.TabIndex = 4
        Me.btnOKMnozstvi.Text = "OK"
        Me.btnOKMnozstvi.UseVisualStyleBackColor = True
        '
        'mtbMnozstvi
        '
        Me.mtbMnozstvi.Enabled = False
        Me.mtbMnozstvi.Location = New System.Drawing.Point(11, 62)
        Me.mtbMnozstvi.Mask = "000000"
        Me.mtbMnozstvi.Name = "mtbMnozstvi"
        Me.mtbMnozstvi.Size = New System.Drawing.Size(131, 20)
        Me.mtbMnozstvi.TabIndex = 3
        '
        'rbUbrat
        '
        Me.rbUbrat.AutoSize = True
        Me.rbUbrat.Enabled = False
        Me.rbUbrat.Location = New System.Drawing.Point(91, 39)
        Me.rbUbrat.Name = "rbUbrat"
        Me.rbUbrat.Size = New System.Drawing.Size(51, 17)
        Me.rbUbrat.TabIndex = 2
        Me.rbUbrat.Text = "Ubrat"
        Me.rbUbrat.UseVisualStyleBackColor = True
        '
        'rbPridat
        '
        Me.rbPridat.AutoSize = True
        Me.rbPridat.Checked = True
        Me.rbPridat.Enabled = False
        Me.rbPridat.Location = New System.Drawing.Point(11, 39)
        Me.rbPridat.Name = "rbPridat"
        Me.rbPridat.Size = New System.Drawing.Size(53, 17)
        Me.rbPridat.TabIndex = 1
        Me.rbPridat.TabStop = True
        Me.rbPridat.Text = "Přidat"
        Me.rbPridat.UseVisualStyleBackColor = True
        '
        'btnZmenaObsahu
        '
        Me.btnZmenaObsahu.Location = New System.Drawing.Point(11, 3)
        Me.btnZmenaObsahu.Name = "btnZmenaObsahu"
        Me.btnZmenaObsahu.Size = New System.Drawing.Size(131, 23)
        Me.btnZmenaObsahu.TabIndex = 0
        Me.btnZmenaObsahu.Text = "Změna obsahu"
        Me.btnZmenaObsahu.UseVisualStyleBackColor = True
        '
        'tbKoment
        '
        Me.tbKoment.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.TblPaletyBindingSource, "Koment", True))
        Me.tbKoment.Enabled = False
        Me.tbKoment.Location = New System.Drawing.Point(9, 113)
        Me.tbKoment.Multiline = True
        Me.tbKoment.Name = "tbKoment"
        Me.tbKoment.Size = New System.Drawing.Size(521, 42)
        Me.tbKoment.TabIndex = 13
        '
        'pnlZasklVyskl
        '
        Me.pnlZasklVyskl.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.pnlZasklVyskl.Controls.Add(Me.btnVyskladnit)
        Me.pnlZasklVyskl.Controls.Add(Me.btnZaskladnit)
        Me.pnlZasklVyskl.Controls.Add(Me.lblStav)
        Me.pnlZasklVyskl.Location = New System.Drawing.Point(9, 40)
        Me.pnlZasklVyskl.Name = "pnlZasklVyskl"
        Me.pnlZasklVyskl.Size = New System.Drawing.Size(259, 67)
        Me.pnlZasklVyskl.TabIndex = 12
        '
        'btnVyskladnit
        '
        Me.btnVyskladnit.Location = New System.Drawing.Point(128, 20)
        Me.btnVyskladnit.Name = "btnVyskladnit"
        Me.btnVyskladnit.Size = New System.Drawing.Size(110, 40)
        Me.btnVyskladnit.TabIndex = 2
        Me.btnVyskladnit.Text = "Vyskladnit"
        Me.btnVyskladnit.UseVisualStyleBackColor = True
        '
        'btnZaskladnit
        '
        Me.btnZaskladnit.Location = New System.Drawing.Point(9, 20)
        Me.btnZaskladnit.Name = "btnZaskladnit"
        Me.btnZaskladnit.Size = New System.Drawing.Size(110, 40)
        Me.btnZaskladnit.TabIndex = 1
        Me.btnZaskladnit.Text = "Zaskladnit"
        Me.btnZaskladnit.UseVisualStyleBackColor = True
        '
        'lblStav
        '
        Me.lblStav.AutoSize = True
        Me.lblStav.Location = New System.Drawing.Point(6, 4)
        Me.lblStav.Name = "lblStav"
        Me.lblStav.Size = New System.Drawing.Size(32, 13)
        Me.lblStav.TabIndex = 0
        Me.lblStav.Text = "Stav:"
        '
        'pnlUkladani
        '
        Me.pnlUkladani.BackColor = System.Drawing.Color.Ivory
        Me.pnlUkladani.Controls.Add(Me.btnVratit)
        Me.pnlUkladani.Controls.Add(Me.btnUlozit)
        Me.pnlUkladani.Enabled = False
        Me.pnlUkladani.Location = New System.Drawing.Point(274, 40)
        Me.pnlUkladani.Name = "pnlUkladani"
        Me.pnlUkladani.Size = New System.Drawing.Size(256, 67)
        Me.pnlUkladani.TabIndex = 11
        '
        'btnVratit
        '
        Me.btnVratit.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.btnVratit.Image = My.Resources.Resources.Undo_16x_32
        Me.btnVratit.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnVratit.Location = New System.Drawing.Point(141, 19)
        Me.btnVratit.Name = "btnVratit"
        Me.btnVratit.Size = New System.Drawing.Size(75, 23)
        Me.btnVratit.TabIndex = 1
        Me.btnVratit.Text = "Vrátit"
        Me.btnVratit.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btnVratit.UseVisualStyleBackColor = True
        '
        'btnUlozit
        '
        Me.btnUlozit.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.btnUlozit.Image = My.Resources.Resources.Save_6530_32
        Me.btnUlozit.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnUlozit.Location = New System.Drawing.Point(29, 19)
        Me.btnUlozit.Name = "btnUlozit"
        Me.btnUlozit.Size = New System.Drawing.Size(75, 23)
        Me.btnUlozit.TabIndex = 0
        Me.btnUlozit.Text = "Uložit"
        Me.btnUlozit.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btnUlozit.UseVisualStyleBackColor = True
        '
        'pnlAkce
        '
        Me.pnlAkce.BackColor = System.Drawing.Color.LightBlue
        Me.pnlAkce.Controls.Add(Me.btnOdstranit)
        Me.pnlAkce.Controls.Add(Me.btnZmenit)
        Me.pnlAkce.Controls.Add(Me.btnVlozit)
        Me.pnlAkce.Location = New System.Drawing.Point(274, 3)
        Me.pnlAkce.Name = "pnlAkce"
        Me.pnlAkce.Size = New System.Drawing.Size(256, 31)
        Me.pnlAkce.TabIndex = 10
        '
        'btnOdstranit
        '
        Me.btnOdstranit.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.btnOdstranit.Location = New System.Drawing.Point(167, 3)
        Me.btnOdstranit.Name = "btnOdstranit"
        Me.btnOdstranit.Size = New System.Drawing.Size(75, 23)
        Me.btnOdstranit.TabIndex = 2
        Me.btnOdstranit.Text = "Odstranit"
        Me.btnOdstranit.UseVisualStyleBackColor = True
        '
        'btnZmenit
        '
        Me.btnZmenit.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.btnZmenit.Location = New System.Drawing.Point(86, 3)
        Me.btnZmenit.Name = "btnZmenit"
        Me.btnZmenit.Size = New System.Drawing.Size(75, 23)
        Me.btnZmenit.TabIndex = 1
        Me.btnZmenit.Text = "Přemístit"
        Me.btnZmenit.UseVisualStyleBackColor = True
        '
        'btnVlozit
        '
        Me.btnVlozit.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.btnVlozit.Location = New System.Drawing.Point(5, 3)
        Me.btnVlozit.Name = "btnVlozit"
        Me.btnVlozit.Size = New System.Drawing.Size(75, 23)
        Me.btnVlozit.TabIndex = 0
        Me.btnVlozit.Text = "Vložit"
        Me.btnVlozit.UseVisualStyleBackColor = True
        '
        'pnlNavig
        '
        Me.pnlNavig.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.pnlNavig.BackColor = System.Drawing.SystemColors.ActiveCaption
        Me.pnlNavig.Controls.Add(Me.btnHledej)
        Me.pnlNavig.Controls.Add(Me.btnPosledni)
        Me.pnlNavig.Controls.Add(Me.btnPrvni)
        Me.pnlNavig.Location = New System.Drawing.Point(9, 3)
        Me.pnlNavig.Name = "pnlNavig"
        Me.pnlNavig.Size = New System.Drawing.Size(259, 31)
        Me.pnlNavig.TabIndex = 2
        '
        'btnHledej
        '
        Me.btnHledej.Location = New System.Drawing.Point(168, 3)
        Me.btnHledej.Name = "btnHledej"
        Me.btnHledej.Size = New System.Drawing.Size(75, 23)
        Me.btnHledej.TabIndex = 2
        Me.btnHledej.Text = "Hledej"
        Me.btnHledej.UseVisualStyleBackColor = True
        '
        'btnPosledni
        '
        Me.btnPosledni.Location = New System.Drawing.Point(87, 3)
        Me.btnPosledni.Name = "btnPosledni"
        Me.btnPosledni.Size = New System.Drawing.Size(75, 23)
        Me.btnPosledni.TabIndex = 1
        Me.btnPosledni.Text = "Poslední"
        Me.btnPosledni.UseVisualStyleBackColor = True
        '
        'btnPrvni
        '
        Me.btnPrvni.Location = New System.Drawing.Point(6, 3)
        Me.btnPrvni.Name = "btnPrvni"
        Me.btnPrvni.Size = New System.Drawing.Size(75, 23)
        Me.btnPrvni.TabIndex = 0
        Me.btnPrvni.Text = "První"
        Me.btnPrvni.UseVisualStyleBackColor = True
        '
        'btnZavrit
        '
        Me.btnZavrit.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnZavrit.Location = New System.Drawing.Point(749, 132)
        Me.btnZavrit.Name = "btnZavrit"
        Me.btnZavrit.Size = New System.Drawing.Size(75, 23)
        Me.btnZavrit.TabIndex = 0
        Me.btnZavrit.Text = "Zavřít"
        Me.btnZavrit.UseVisualStyleBackColor = True
        '
        'TblPaletyTableAdapter
        '
        Me.TblPaletyTableAdapter.ClearBeforeFill = True
        '
        'TableAdapterManager
        '
        Me.TableAdapterManager.BackupDataSetBeforeUpdate = False
        Me.TableAdapterManager.tblMaterialTableAdapter = Nothing
        Me.TableAdapterManager.tblMerneJednotkyTableAdapter = Nothing
        Me.TableAdapterManager.tblPaletyTableAdapter = Me.TblPaletyTableAdapter
        Me.TableAdapterManager.tblStavyPaletTableAdapter = Me.TblStavyPaletTableAdapter
        Me.TableAdapterManager.tblTypyPaletTableAdapter = Me.TblTypyPaletTableAdapter
        Me.TableAdapterManager.UpdateOrder = Sklad.dsDataTableAdapters.TableAdapterManager.UpdateOrderOption.InsertUpdateDelete
        '
        'TblStavyPaletTableAdapter
        '
        Me.TblStavyPaletTableAdapter.ClearBeforeFill = True
        '
        'TblTypyPaletTableAdapter
        '
        Me.TblTypyPaletTableAdapter.ClearBeforeFill = True
        '
        'TblMaterialTableAdapter
        '
        Me.TblMaterialTableAdapter.ClearBeforeFill = True
        '
        'ErrorProvider
        '
        Me.ErrorProvider.ContainerControl = Me
        '
        'cmsHledej
        '
        Me.cmsHledej.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripMenuItem1, Me.tstbHledani})
        Me.cmsHledej.Name = "cmsHledej"
        Me.cmsHledej.Size = New System.Drawing.Size(196, 51)
        '
        'ToolStripMenuItem1
        '
        Me.ToolStripMenuItem1.Name = "ToolStripMenuItem1"
        Me.ToolStripMenuItem1.Size = New System.Drawing.Size(195, 22)
        Me.ToolStripMenuItem1.Text = "Zadejte adresu uložení:"
        '
        'tstbHledani
        '
        Me.tstbHledani.Name = "tstbHledani"
        Me.tstbHledani.Size = New System.Drawing.Size(100, 23)
        '
        'frmPrehPal
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(839, 550)
        Me.ControlBox = False
        Me.Controls.Add(Me.tlpMain)
        Me.Name = "frmPrehPal"
        Me.Tag = "Přehled palet"
        Me.tlpMain.ResumeLayout(False)
        Me.TableLayoutPanel1.ResumeLayout(False)
        CType(Me.dgvPalety, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TblTypyPaletBindingSource, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DsData, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TblStavyPaletBindingSource, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TblPaletyBindingSource, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pnlPalety.ResumeLayout(False)
        Me.pnlPalety.PerformLayout()
        CType(Me.TblMaterialBindingSource, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pnlMaterial.ResumeLayout(False)
        Me.pnlMaterial.PerformLayout()
        Me.pnlVse.ResumeLayout(False)
        Me.pnlVse.PerformLayout()
        Me.pnlDalsiAkce.ResumeLayout(False)
        Me.pnlZmenaObsahu.ResumeLayout(False)
        Me.pnlZmenaObsahu.PerformLayout()
        Me.pnlZasklVyskl.ResumeLayout(False)
        Me.pnlZasklVyskl.PerformLayout()
        Me.pnlUkladani.ResumeLayout(False)
        Me.pnlAkce.ResumeLayout(False)
        Me.pnlNavig.ResumeLayout(False)
        CType(Me.ErrorProvider, System.ComponentModel.ISupportInitialize).EndInit()
        Me.cmsHledej.ResumeLayout(False)
        Me.cmsHledej.PerformLayout()
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents tlpMain As TableLayoutPanel
    Friend WithEvents TableLayoutPanel1 As TableLayoutPanel
    Friend WithEvents pnlVse As Panel
    Friend WithEvents btnZavrit As Button
    Friend WithEvents DsData As Sklad.dsData
    Friend WithEvents TblPaletyBindingSource As BindingSource
    Friend WithEvents TblPaletyTableAdapter As Sklad.dsDataTableAdapters.tblPaletyTableAdapter
    Friend WithEvents TableAdapterManager As Sklad.dsDataTableAdapters.TableAdapterManager
    Friend WithEvents dgvPalety As DataGridView
    Friend WithEvents pnlPalety As Panel
    Friend WithEvents pnlMaterial As Panel
    Friend WithEvents TblTypyPaletTableAdapter As Sklad.dsDataTableAdapters.tblTypyPaletTableAdapter
    Friend WithEvents TblTypyPaletBindingSource As BindingSource
    Friend WithEvents TblStavyPaletTableAdapter As Sklad.dsDataTableAdapters.tblStavyPaletTableAdapter
    Friend WithEvents TblStavyPaletBindingSource As BindingSource
    Friend WithEvents TblMaterialBindingSource As BindingSource
    Friend WithEvents TblMaterialTableAdapter As Sklad.dsDataTableAdapters.tblMaterialTableAdapter
    Friend WithEvents tbMnozDoPa As TextBox
    Friend WithEvents tbMnozPoj As TextBox
    Friend WithEvents tbNazevMat As TextBox
    Friend WithEvents tbMnozCelk As TextBox
    Friend WithEvents Label1 As Label
    Friend WithEvents ErrorProvider As ErrorProvider
    Friend WithEvents DataGridViewTextBoxColumn1 As DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn2 As DataGridViewComboBoxColumn
    Friend WithEvents colStav As DataGridViewComboBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn4 As DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn5 As DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn6 As DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn7 As DataGridViewTextBoxColumn
    Friend WithEvents tbMnozPa As TextBox
    Friend WithEvents cmbMaterial As ComboBox
    Friend WithEvents cmbTypPalety As ComboBox
    Friend WithEvents tbAdrUlo As TextBox
    Friend WithEvents tbIDPalety As TextBox
    Friend WithEvents pnlNavig As Panel
    Friend WithEvents btnHledej As Button
    Friend WithEvents btnPosledni As Button
    Friend WithEvents btnPrvni As Button
    Friend WithEvents pnlAkce As Panel
    Friend WithEvents btnOdstranit As Button
    Friend WithEvents btnZmenit As Button
    Friend WithEvents btnVlozit As Button
    Friend WithEvents pnlUkladani As Panel
    Friend WithEvents btnVratit As Button
    Friend WithEvents btnUlozit As Button
    Friend WithEvents pnlZasklVyskl As Panel
    Friend WithEvents lblStav As Label
    Friend WithEvents btnVyskladnit As Button
    Friend WithEvents btnZaskladnit As Button
    Friend WithEvents tbKoment As TextBox
    Friend WithEvents pnlZmenaObsahu As Panel
    Friend WithEvents btnZmenaObsahu As Button
    Friend WithEvents btnStornoMnozstvi As Button
    Friend WithEvents btnOKMnozstvi As Button
    Friend WithEvents mtbMnozstvi As MaskedTextBox
    Friend WithEvents rbUbrat As RadioButton
    Friend WithEvents rbPridat As RadioButton
    Friend WithEvents pnlDalsiAkce As Panel
    Friend WithEvents btnVolnePalety As Button
    Friend WithEvents btnRezervace As Button
    Friend WithEvents cmsHledej As ContextMenuStrip
    Friend WithEvents tstbHledani As ToolStripTextBox
    Friend WithEvents ToolStripMenuItem1 As ToolStripMenuItem
End Class
