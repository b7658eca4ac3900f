<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmPrehMat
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
        Dim ID_MaterialuLabel As System.Windows.Forms.Label
        Dim ID_Merna_JedLabel As System.Windows.Forms.Label
        Dim Nazev_MatLabel As System.Windows.Forms.Label
        Dim Mnoz_Do_PalLabel As System.Windows.Forms.Label
        Dim Mnoz_PojLabel As System.Windows.Forms.Label
        Dim DataGridViewCellStyle1 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle2 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Me.tlpMain = New System.Windows.Forms.TableLayoutPanel()
        Me.TableLayoutPanel1 = New System.Windows.Forms.TableLayoutPanel()
        Me.dgvPalety = New System.Windows.Forms.DataGridView()
        Me.DataGridViewTextBoxColumn8 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn9 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn10 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn11 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn12 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn13 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn14 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.TblPaletyBindingSource = New System.Windows.Forms.BindingSource(Me.components)
        Me.TblMaterialBindingSource = New System.Windows.Forms.BindingSource(Me.components)
        Me.DsData = New Sklad.dsData()
        Me.dgvMaterial = New System.Windows.Forms.DataGridView()
        Me.DataGridViewTextBoxColumn1 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn2 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn3 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn4 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn5 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn6 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn7 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.pnlItems = New System.Windows.Forms.Panel()
        Me.tbMnozPoj = New System.Windows.Forms.TextBox()
        Me.tbMaxDoPal = New System.Windows.Forms.TextBox()
        Me.Panel3 = New System.Windows.Forms.Panel()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.tbCelkoveMnozstvi = New System.Windows.Forms.TextBox()
        Me.tbNazevMat = New System.Windows.Forms.TextBox()
        Me.cmbMerna = New System.Windows.Forms.ComboBox()
        Me.TblMerneJednotkyBindingSource = New System.Windows.Forms.BindingSource(Me.components)
        Me.tbIDMat = New System.Windows.Forms.TextBox()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.pnlUkladani = New System.Windows.Forms.Panel()
        Me.btnVratit = New System.Windows.Forms.Button()
        Me.btnUlozit = New System.Windows.Forms.Button()
        Me.pnlOvladani = New System.Windows.Forms.Panel()
        Me.btnOdstranit = New System.Windows.Forms.Button()
        Me.btnZmenit = New System.Windows.Forms.Button()
        Me.btnVlozit = New System.Windows.Forms.Button()
        Me.tbKomentar = New System.Windows.Forms.TextBox()
        Me.gbRazeni = New System.Windows.Forms.GroupBox()
        Me.rbRaditNazevMat = New System.Windows.Forms.RadioButton()
        Me.rbRaditCisloMat = New System.Windows.Forms.RadioButton()
        Me.pnlNavig = New System.Windows.Forms.Panel()
        Me.btnHledej = New System.Windows.Forms.Button()
        Me.btnPosledni = New System.Windows.Forms.Button()
        Me.btnPrvni = New System.Windows.Forms.Button()
        Me.btnZavrit = New System.Windows.Forms.Button()
        Me.TblMaterialTableAdapter = New Sklad.dsDataTableAdapters.tblMaterialTableAdapter()
        Me.TableAdapterManager = New Sklad.dsDataTableAdapters.TableAdapterManager()
        Me.TblPaletyTableAdapter = New Sklad.dsDataTableAdapters.tblPaletyTableAdapter()
        Me.cmsHledej = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.tstbHledani = New System.Windows.Forms.ToolStripTextBox()
        Me.TblMerneJednotkyTableAdapter = New Sklad.dsDataTableAdapters.tblMerneJednotkyTableAdapter()
        Me.ErrorProvider1 = New System.Windows.Forms.ErrorProvider(Me.components)
        ID_MaterialuLabel = New System.Windows.Forms.Label()
        ID_Merna_JedLabel = New System.Windows.Forms.Label()
        Nazev_MatLabel = New System.Windows.Forms.Label()
        Mnoz_Do_PalLabel = New System.Windows.Forms.Label()
        Mnoz_PojLabel = New System.Windows.Forms.Label()
        Me.tlpMain.SuspendLayout()
        Me.TableLayoutPanel1.SuspendLayout()
        CType(Me.dgvPalety, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TblPaletyBindingSource, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TblMaterialBindingSource, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DsData, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dgvMaterial, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pnlItems.SuspendLayout()
        Me.Panel3.SuspendLayout()
        CType(Me.TblMerneJednotkyBindingSource, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel1.SuspendLayout()
        Me.pnlUkladani.SuspendLayout()
        Me.pnlOvladani.SuspendLayout()
        Me.gbRazeni.SuspendLayout()
        Me.pnlNavig.SuspendLayout()
        Me.cmsHledej.SuspendLayout()
        CType(Me.ErrorProvider1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'ID_MaterialuLabel
        '
        ID_MaterialuLabel.AutoSize = True
        ID_MaterialuLabel.Location = New System.Drawing.Point(14, 19)
        ID_MaterialuLabel.Name = "ID_MaterialuLabel"
        ID_MaterialuLabel.Size = New System.Drawing.Size(34, 13)
        ID_MaterialuLabel.TabIndex = 0
        ID_MaterialuLabel.Text = "Číslo:"
        '
        'ID_Merna_JedLabel
        '
        ID_Merna_JedLabel.AutoSize = True
        ID_Merna_JedLabel.Location = New System.Drawing.Point(138, 19)
        ID_Merna_JedLabel.Name = "ID_Merna_JedLabel"
        ID_Merna_JedLabel.Size = New System.Drawing.Size(84, 13)
        ID_Merna_JedLabel.TabIndex = 2
        ID_Merna_JedLabel.Text = "Měrná jednotka:"
        '
        'Nazev_MatLabel
        '
        Nazev_MatLabel.AutoSize = True
        Nazev_MatLabel.Location = New System.Drawing.Point(14, 69)
        Nazev_MatLabel.Name = "Nazev_MatLabel"
        Nazev_MatLabel.Size = New System.Drawing.Size(62, 13)
        Nazev_MatLabel.TabIndex = 4
        Nazev_MatLabel.Text = "Nazev Mat:"
        '
        'Mnoz_Do_PalLabel
        '
        Mnoz_Do_PalLabel.AutoSize = True
        Mnoz_Do_PalLabel.Location = New System.Drawing.Point(14, 119)
        Mnoz_Do_PalLabel.Name = "Mnoz_Do_PalLabel"
        Mnoz_Do_PalLabel.Size = New System.Drawing.Size(145, 13)
        Mnoz_Do_PalLabel.TabIndex = 8
        Mnoz_Do_PalLabel.Text = "Maximální množství v paletě:"
        '
        'Mnoz_PojLabel
        '
        Mnoz_PojLabel.AutoSize = True
        Mnoz_PojLabel.Location = New System.Drawing.Point(22, 174)
        Mnoz_PojLabel.Name = "Mnoz_PojLabel"
        Mnoz_PojLabel.Size = New System.Drawing.Size(101, 13)
        Mnoz_PojLabel.TabIndex = 9
        Mnoz_PojLabel.Text = "Minimální množství:"
        '
        'tlpMain
        '
        Me.tlpMain.ColumnCount = 1
        Me.tlpMain.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.tlpMain.Controls.Add(Me.TableLayoutPanel1, 0, 0)
        Me.tlpMain.Controls.Add(Me.Panel1, 0, 1)
        Me.tlpMain.Dock = System.Windows.Forms.DockStyle.Fill
        Me.tlpMain.Location = New System.Drawing.Point(0, 0)
        Me.tlpMain.Name = "tlpMain"
        Me.tlpMain.RowCount = 2
        Me.tlpMain.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 70.0!))
        Me.tlpMain.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 30.0!))
        Me.tlpMain.Size = New System.Drawing.Size(793, 501)
        Me.tlpMain.TabIndex = 0
        '
        'TableLayoutPanel1
        '
        Me.TableLayoutPanel1.AutoScroll = True
        Me.TableLayoutPanel1.ColumnCount = 3
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 250.0!))
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TableLayoutPanel1.Controls.Add(Me.dgvPalety, 2, 0)
        Me.TableLayoutPanel1.Controls.Add(Me.dgvMaterial, 1, 0)
        Me.TableLayoutPanel1.Controls.Add(Me.pnlItems, 0, 0)
        Me.TableLayoutPanel1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TableLayoutPanel1.Location = New System.Drawing.Point(3, 3)
        Me.TableLayoutPanel1.Name = "TableLayoutPanel1"
        Me.TableLayoutPanel1.RowCount = 1
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanel1.Size = New System.Drawing.Size(787, 344)
        Me.TableLayoutPanel1.TabIndex = 0
        '
        'dgvPalety
        '
        Me.dgvPalety.AllowUserToAddRows = False
        Me.dgvPalety.AllowUserToDeleteRows = False
        DataGridViewCellStyle1.BackColor = System.Drawing.Color.Gainsboro
        Me.dgvPalety.AlternatingRowsDefaultCellStyle = DataGridViewCellStyle1
        Me.dgvPalety.AutoGenerateColumns = False
        Me.dgvPalety.AutoSizeColumnsMode = System.Windows.Forms.DataGridViewAutoSizeColumnsMode.Fill
        Me.dgvPalety.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.dgvPalety.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.DataGridViewTextBoxColumn8, Me.DataGridViewTextBoxColumn9, Me.DataGridViewTextBoxColumn10, Me.DataGridViewTextBoxColumn11, Me.DataGridViewTextBoxColumn12, Me.DataGridViewTextBoxColumn13, Me.DataGridViewTextBoxColumn14})
        Me.dgvPalety.DataSource = Me.TblPaletyBindingSource
        Me.dgvPalety.Dock = System.Windows.Forms.DockStyle.Fill
        Me.dgvPalety.Location = New System.Drawing.Point(521, 3)
        Me.dgvPalety.Name = "dgvPalety"
        Me.dgvPalety.ReadOnly = True
        Me.dgvPalety.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.dgvPalety.Size = New System.Drawing.Size(263, 338)
        Me.dgvPalety.TabIndex = 1
        '
        'DataGridViewTextBoxColumn8
        '
        Me.DataGridViewTextBoxColumn8.DataPropertyName = "ID_Palety"
        Me.DataGridViewTextBoxColumn8.HeaderText = "Číslo palety"
        Me.DataGridViewTextBoxColumn8.Name = "DataGridViewTextBoxColumn8"
        Me.DataGridViewTextBoxColumn8.ReadOnly = True
        '
        'DataGridViewTextBoxColumn9
        '
        Me.DataGridViewTextBoxColumn9.DataPropertyName = "ID_Typ_Palety"
        Me.DataGridViewTextBoxColumn9.HeaderText = "ID_Typ_Palety"
        Me.DataGridViewTextBoxColumn9.Name = "DataGridViewTextBoxColumn9"
        Me.DataGridViewTextBoxColumn9.ReadOnly = True
        Me.DataGridViewTextBoxColumn9.Visible = False
        '
        'DataGridViewTextBoxColumn10
        '
        Me.DataGridViewTextBoxColumn10.DataPropertyName = "ID_Stav_Pa"
        Me.DataGridViewTextBoxColumn10.HeaderText = "ID_Stav_Pa"
        Me.DataGridViewTextBoxColumn10.Name = "DataGridViewTextBoxColumn10"
        Me.DataGridViewTextBoxColumn10.ReadOnly = True
        Me.DataGridViewTextBoxColumn10.Visible = False
        '
        'DataGridViewTextBoxColumn11
        '
        Me.DataGridViewTextBoxColumn11.DataPropertyName = "Adr_Ulo"
        Me.DataGridViewTextBoxColumn11.HeaderText = "Adresa"
        Me.DataGridViewTextBoxColumn11.Name = "DataGridViewTextBoxColumn11"
        Me.DataGridViewTextBoxColumn11.ReadOnly = True
        '
        'DataGridViewTextBoxColumn12
        '
        Me.DataGridViewTextBoxColumn12.DataPropertyName = "ID_Materialu"
        Me.DataGridViewTextBoxColumn12.HeaderText = "ID_Materialu"
        Me.DataGridViewTextBoxColumn12.Name = "DataGridViewTextBoxColumn12"
        Me.DataGridViewTextBoxColumn12.ReadOnly = True
        Me.DataGridViewTextBoxColumn12.Visible = False
        '
        'DataGridViewTextBoxColumn13
        '
        Me.DataGridViewTextBoxColumn13.DataPropertyName = "Mnoz_Pa"
        Me.DataGridViewTextBoxColumn13.HeaderText = "Množství"
        Me.DataGridViewTextBoxColumn13.Name = "DataGridViewTextBoxColumn13"
        Me.DataGridViewTextBoxColumn13.ReadOnly = True
        '
        'DataGridViewTextBoxColumn14
        '
        Me.DataGridViewTextBoxColumn14.DataPropertyName = "Koment"
        Me.DataGridViewTextBoxColumn14.HeaderText = "Koment"
        Me.DataGridViewTextBoxColumn14.Name = "DataGridViewTextBoxColumn14"
        Me.DataGridViewTextBoxColumn14.ReadOnly = True
        Me.DataGridViewTextBoxColumn14.Visible = False
        '
        'TblPaletyBindingSource
        '
        Me.TblPaletyBindingSource.DataSource = Me.TblMaterialBindingSource
        Me.TblPaletyBindingSource.DataMember = "FK_tblPalety_tblMaterial"
        '
        'TblMaterialBindingSource
        '
        Me.TblMaterialBindingSource.DataMember = "tblMaterial"
        Me.TblMaterialBindingSource.DataSource = Me.DsData
        '
        'DsData
        '
        Me.DsData.DataSetName = "dsData"
        Me.DsData.SchemaSerializationMode = System.Data.SchemaSerializationMode.IncludeSchema
        '
        'dgvMaterial
        '
        Me.dgvMaterial.AllowUserToAddRows = False
        Me.dgvMaterial.AllowUserToDeleteRows = False
        DataGridViewCellStyle2.BackColor = System.Drawing.Color.MintCream
        Me.dgvMaterial.AlternatingRowsDefaultCellStyle = DataGridViewCellStyle2
        Me.dgvMaterial.AutoGenerateColumns = False
        Me.dgvMaterial.AutoSizeColumnsMode = System.Windows.Forms.DataGridViewAutoSizeColumnsMode.Fill
        Me.dgvMaterial.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.dgvMaterial.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.DataGridViewTextBoxColumn1, Me.DataGridViewTextBoxColumn2, Me.DataGridViewTextBoxColumn3, Me.DataGridViewTextBoxColumn4, Me.DataGridViewTextBoxColumn5, Me.DataGridViewTextBoxColumn6, Me.DataGridViewTextBoxColumn7})
        Me.dgvMaterial.DataSource = Me.TblMaterialBindingSource
        Me.dgvMaterial.Dock = System.Windows.Forms.DockStyle.Fill
        Me.dgvMaterial.Location = New System.Drawing.Point(253, 3)
        Me.dgvMaterial.Name = "dgvMaterial"
        Me.dgvMaterial.ReadOnly = True
        Me.dgvMaterial.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.dgvMaterial.Size = New System.Drawing.Size(262, 338)
        Me.dgvMaterial.TabIndex = 0
        '
        'DataGridViewTextBoxColumn1
        '
        Me.DataGridViewTextBoxColumn1.DataPropertyName = "ID_Materialu"
        Me.DataGridViewTextBoxColumn1.HeaderText = "Číslo materiálu"
        Me.DataGridViewTextBoxColumn1.Name = "DataGridViewTextBoxColumn1"
        Me.DataGridViewTextBoxColumn1.ReadOnly = True
        '
        'DataGridViewTextBoxColumn2
        '
        Me.DataGridViewTextBoxColumn2.DataPropertyName = "Nazev_Mat"
        Me.DataGridViewTextBoxColumn2.HeaderText = "Název materiálu"
        Me.DataGridViewTextBoxColumn2.Name = "DataGridViewTextBoxColumn2"
        Me.DataGridViewTextBoxColumn2.ReadOnly = True
        '
        'DataGridViewTextBoxColumn3
        '
        Me.DataGridViewTextBoxColumn3.DataPropertyName = "ID_Merna_Jed"
        Me.DataGridViewTextBoxColumn3.HeaderText = "ID_Merna_Jed"
        Me.DataGridViewTextBoxColumn3.Name = "DataGridViewTextBoxColumn3"
        Me.DataGridViewTextBoxColumn3.ReadOnly = True
        Me.DataGridViewTextBoxColumn3.Visible = False
        '
        'DataGridViewTextBoxColumn4
        '
        Me.DataGridViewTextBoxColumn4.DataPropertyName = "Mnoz_Poj"
        Me.DataGridViewTextBoxColumn4.HeaderText = "Mnoz_Poj"
        Me.DataGridViewTextBoxColumn4.Name = "DataGridViewTextBoxColumn4"
        Me.DataGridViewTextBoxColumn4.ReadOnly = True
        Me.DataGridViewTextBoxColumn4.Visible = False
        '
        'DataGridViewTextBoxColumn5
        '
        Me.DataGridViewTextBoxColumn5.DataPropertyName = "Mnoz_Do_Pal"
        Me.DataGridViewTextBoxColumn5.HeaderText = "Mnoz_Do_Pal"
        Me.DataGridViewTextBoxColumn5.Name = "DataGridViewTextBoxColumn5"
        Me.DataGridViewTextBoxColumn5.ReadOnly = True
        Me.DataGridViewTextBoxColumn5.Visible = False
        '
        'DataGridViewTextBoxColumn6
        '
        Me.DataGridViewTextBoxColumn6.DataPropertyName = "Koment"
        Me.DataGridViewTextBoxColumn6.HeaderText = "Koment"
        Me.DataGridViewTextBoxColumn6.Name = "DataGridViewTextBoxColumn6"
        Me.DataGridViewTextBoxColumn6.ReadOnly = True
        Me.DataGridViewTextBoxColumn6.Visible = False
        '
        'DataGridViewTextBoxColumn7
        '
        Me.DataGridViewTextBoxColumn7.DataPropertyName = "Datum"
        Me.DataGridViewTextBoxColumn7.HeaderText = "Datum"
        Me.DataGridViewTextBoxColumn7.Name = "DataGridViewTextBoxColumn7"
        Me.DataGridViewTextBoxColumn7.ReadOnly = True
        Me.DataGridViewTextBoxColumn7.Visible = False
        '
        'pnlItems
        '
        Me.pnlItems.AutoScroll = True
        Me.pnlItems.BackColor = System.Drawing.Color.WhiteSmoke
        Me.pnlItems.Controls.Add(Mnoz_PojLabel)
        Me.pnlItems.Controls.Add(Me.tbMnozPoj)
        Me.pnlItems.Controls.Add(Mnoz_Do_PalLabel)
        Me.pnlItems.Controls.Add(Me.tbMaxDoPal)
        Me.pnlItems.Controls.Add(Me.Panel3)
        Me.pnlItems.Controls.Add(Nazev_MatLabel)
        Me.pnlItems.Controls.Add(Me.tbNazevMat)
        Me.pnlItems.Controls.Add(ID_Merna_JedLabel)
        Me.pnlItems.Controls.Add(Me.cmbMerna)
        Me.pnlItems.Controls.Add(ID_MaterialuLabel)
        Me.pnlItems.Controls.Add(Me.tbIDMat)
        Me.pnlItems.Dock = System.Windows.Forms.DockStyle.Fill
        Me.pnlItems.Enabled = False
        Me.pnlItems.Location = New System.Drawing.Point(3, 3)
        Me.pnlItems.Name = "pnlItems"
        Me.pnlItems.Size = New System.Drawing.Size(244, 338)
        Me.pnlItems.TabIndex = 2
        '
        'tbMnozPoj
        '
        Me.tbMnozPoj.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.TblMaterialBindingSource, "Mnoz_Poj", True))
        Me.tbMnozPoj.Location = New System.Drawing.Point(18, 190)
        Me.tbMnozPoj.Name = "tbMnozPoj"
        Me.tbMnozPoj.Size = New System.Drawing.Size(204, 20)
        Me.tbMnozPoj.TabIndex = 10
        '
        'tbMaxDoPal
        '
        Me.tbMaxDoPal.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.TblMaterialBindingSource, "Mnoz_Do_Pal", True))
        Me.tbMaxDoPal.Location = New System.Drawing.Point(17, 135)
        Me.tbMaxDoPal.Name = "tbMaxDoPal"
        Me.tbMaxDoPal.Size = New System.Drawing.Size(205, 20)
        Me.tbMaxDoPal.TabIndex = 9
        '
        'Panel3
        '
        Me.Panel3.BackColor = System.Drawing.Color.Gainsboro
        Me.Panel3.Controls.Add(Me.Label1)
        Me.Panel3.Controls.Add(Me.tbCelkoveMnozstvi)
        Me.Panel3.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.Panel3.Location = New System.Drawing.Point(0, 286)
        Me.Panel3.Name = "Panel3"
        Me.Panel3.Size = New System.Drawing.Size(244, 52)
        Me.Panel3.TabIndex = 8
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(11, 11)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(93, 13)
        Me.Label1.TabIndex = 7
        Me.Label1.Text = "Celkové množstvi:"
        '
        'tbCelkoveMnozstvi
        '
        Me.tbCelkoveMnozstvi.Enabled = False
        Me.tbCelkoveMnozstvi.Location = New System.Drawing.Point(11, 30)
        Me.tbCelkoveMnozstvi.Name = "tbCelkoveMnozstvi"
        Me.tbCelkoveMnozstvi.Size = New System.Drawing.Size(226, 20)
        Me.tbCelkoveMnozstvi.TabIndex = 6
        '
        'tbNazevMat
        '
        Me.tbNazevMat.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.TblMaterialBindingSource, "Nazev_Mat", True))
        Me.tbNazevMat.Location = New System.Drawing.Point(17, 85)
        Me.tbNazevMat.Name = "tbNazevMat"
        Me.tbNazevMat.Size = New System.Drawing.Size(205, 20)
        Me.tbNazevMat.TabIndex = 5
        '
        'cmbMerna
        '
        Me.cmbMerna.DataBindings.Add(New System.Windows.Forms.Binding("SelectedValue", Me.TblMaterialBindingSource, "ID_Merna_Jed", True))
        Me.cmbMerna.DataSource = Me.TblMerneJednotkyBindingSource
        Me.cmbMerna.DisplayMember = "Popis"
        Me.cmbMerna.FormattingEnabled = True
        Me.cmbMerna.Location = New System.Drawing.Point(141, 35)
        Me.cmbMerna.Name = "cmbMerna"
        Me.cmbMerna.Size = New System.Drawing.Size(81, 21)
        Me.cmbMerna.TabIndex = 3
        Me.cmbMerna.ValueMember = "ID_Merna_Jed"
        '
        'TblMerneJednotkyBindingSource
        '
        Me.TblMerneJednotkyBindingSource.DataMember = "tblMerneJednotky"
        Me.TblMerneJednotkyBindingSource.DataSource = Me.DsData
        '
        'tbIDMat
        '
        Me.tbIDMat.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.TblMaterialBindingSource, "ID_Materialu", True))
        Me.tbIDMat.Enabled = False
        Me.tbIDMat.Location = New System.Drawing.Point(17, 35)
        Me.tbIDMat.Name = "tbIDMat"
        Me.tbIDMat.Size = New System.Drawing.Size(100, 20)
        Me.tbIDMat.TabIndex = 1
        '
        'Panel1
        '
        Me.Panel1.AutoScroll = True
        Me.Panel1.Controls.Add(Me.pnlUkladani)
        Me.Panel1.Controls.Add(Me.pnlOvladani)
        Me.Panel1.Controls.Add(Me.tbKomentar)
        Me.Panel1.Controls.Add(Me.gbRazeni)
        Me.Panel1.Controls.Add(Me.pnlNavig)
        Me.Panel1.Controls.Add(Me.btnZavrit)
        Me.Panel1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel1.Location = New System.Drawing.Point(3, 353)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(787, 145)
        Me.Panel1.TabIndex = 1
        '
        'pnlUkladani
        '
        Me.pnlUkladani.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.pnlUkladani.BackColor = System.Drawing.Color.Ivory
        Me.pnlUkladani.Controls.Add(Me.btnVratit)
        Me.pnlUkladani.Controls.Add(Me.btnUlozit)
        Me.pnlUkladani.Enabled = False
        Me.pnlUkladani.Location = New System.Drawing.Point(265, 40)
        Me.pnlUkladani.Name = "pnlUkladani"
        Me.pnlUkladani.Size = New System.Drawing.Size(259, 67)
        Me.pnlUkladani.TabIndex = 7
        '
        'btnVratit
        '
        Me.btnVratit.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.btnVratit.Image = My.Resources.Resources.Undo_16x_32
        Me.btnVratit.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnVratit.Location = New System.Drawing.Point(142, 19)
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
        Me.btnUlozit.Location = New System.Drawing.Point(30, 19)
        Me.btnUlozit.Name = "btnUlozit"
        Me.btnUlozit.Size = New System.Drawing.Size(75, 23)
        Me.btnUlozit.TabIndex = 0
        Me.btnUlozit.Text = "Uložit"
        Me.btnUlozit.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btnUlozit.UseVisualStyleBackColor = True
        '
        'pnlOvladani
        '
        Me.pnlOvladani.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.pnlOvladani.BackColor = System.Drawing.Color.LightBlue
        Me.pnlOvladani.Controls.Add(Me.btnOdstranit)
        Me.pnlOvladani.Controls.Add(Me.btnZmenit)
        Me.pnlOvladani.Controls.Add(Me.btnVlozit)
        Me.pnlOvladani.Location = New System.Drawing.Point(265, 3)
        Me.pnlOvladani.Name = "pnlOvladani"
        Me.pnlOvladani.Size = New System.Drawing.Size(259, 31)
        Me.pnlOvladani.TabIndex = 6
        '
        'btnOdstranit
        '
        Me.btnOdstranit.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.btnOdstranit.Location = New System.Drawing.Point(168, 3)
        Me.btnOdstranit.Name = "btnOdstranit"
        Me.btnOdstranit.Size = New System.Drawing.Size(75, 23)
        Me.btnOdstranit.TabIndex = 2
        Me.btnOdstranit.Text = "Odstranit"
        Me.btnOdstranit.UseVisualStyleBackColor = True
        '
        'btnZmenit
        '
        Me.btnZmenit.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.btnZmenit.Location = New System.Drawing.Point(87, 3)
        Me.btnZmenit.Name = "btnZmenit"
        Me.btnZmenit.Size = New System.Drawing.Size(75, 23)
        Me.btnZmenit.TabIndex = 1
        Me.btnZmenit.Text = "Změnit"
        Me.btnZmenit.UseVisualStyleBackColor = True
        '
        'btnVlozit
        '
        Me.btnVlozit.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.btnVlozit.Location = New System.Drawing.Point(6, 3)
        Me.btnVlozit.Name = "btnVlozit"
        Me.btnVlozit.Size = New System.Drawing.Size(75, 23)
        Me.btnVlozit.TabIndex = 0
        Me.btnVlozit.Text = "Vložit"
        Me.btnVlozit.UseVisualStyleBackColor = True
        '
        'tbKomentar
        '
        Me.tbKomentar.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.tbKomentar.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.TblMaterialBindingSource, "Koment", True))
        Me.tbKomentar.Enabled = False
        Me.tbKomentar.Location = New System.Drawing.Point(527, 0)
        Me.tbKomentar.Multiline = True
        Me.tbKomentar.Name = "tbKomentar"
        Me.tbKomentar.Size = New System.Drawing.Size(257, 107)
        Me.tbKomentar.TabIndex = 5
        '
        'gbRazeni
        '
        Me.gbRazeni.BackColor = System.Drawing.Color.Linen
        Me.gbRazeni.Controls.Add(Me.rbRaditNazevMat)
        Me.gbRazeni.Controls.Add(Me.rbRaditCisloMat)
        Me.gbRazeni.Location = New System.Drawing.Point(3, 40)
        Me.gbRazeni.Name = "gbRazeni"
        Me.gbRazeni.Size = New System.Drawing.Size(256, 67)
        Me.gbRazeni.TabIndex = 2
        Me.gbRazeni.TabStop = False
        Me.gbRazeni.Text = "Řadit dle"
        '
        'rbRaditNazevMat
        '
        Me.rbRaditNazevMat.AutoSize = True
        Me.rbRaditNazevMat.Location = New System.Drawing.Point(137, 19)
        Me.rbRaditNazevMat.Name = "rbRaditNazevMat"
        Me.rbRaditNazevMat.Size = New System.Drawing.Size(101, 17)
        Me.rbRaditNazevMat.TabIndex = 1
        Me.rbRaditNazevMat.TabStop = True
        Me.rbRaditNazevMat.Text = "Názvu materiálu"
        Me.rbRaditNazevMat.UseVisualStyleBackColor = True
        '
        'rbRaditCisloMat
        '
        Me.rbRaditCisloMat.AutoSize = True
        Me.rbRaditCisloMat.Location = New System.Drawing.Point(6, 19)
        Me.rbRaditCisloMat.Name = "rbRaditCisloMat"
        Me.rbRaditCisloMat.Size = New System.Drawing.Size(94, 17)
        Me.rbRaditCisloMat.TabIndex = 0
        Me.rbRaditCisloMat.TabStop = True
        Me.rbRaditCisloMat.Text = "Čísla materiálu"
        Me.rbRaditCisloMat.UseVisualStyleBackColor = True
        '
        'pnlNavig
        '
        Me.pnlNavig.BackColor = System.Drawing.SystemColors.ActiveCaption
        Me.pnlNavig.Controls.Add(Me.btnHledej)
        Me.pnlNavig.Controls.Add(Me.btnPosledni)
        Me.pnlNavig.Controls.Add(Me.btnPrvni)
        Me.pnlNavig.Location = New System.Drawing.Point(3, 3)
        Me.pnlNavig.Name = "pnlNavig"
        Me.pnlNavig.Size = New System.Drawing.Size(256, 31)
        Me.pnlNavig.TabIndex = 1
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
        Me.btnZavrit.Location = New System.Drawing.Point(709, 113)
        Me.btnZavrit.Name = "btnZavrit"
        Me.btnZavrit.Size = New System.Drawing.Size(75, 23)
        Me.btnZavrit.TabIndex = 0
        Me.btnZavrit.Text = "Zavřít"
        Me.btnZavrit.UseVisualStyleBackColor = True
        '
        'TblMaterialTableAdapter
        '
        Me.TblMaterialTableAdapter.ClearBeforeFill = True
        '
        'TableAdapterManager
        '
        Me.TableAdapterManager.BackupDataSetBeforeUpdate = False
        Me.TableAdapterManager.tblMaterialTableAdapter = Me.TblMaterialTableAdapter
        Me.TableAdapterManager.tblMerneJednotkyTableAdapter = Nothing
        Me.TableAdapterManager.tblPaletyTableAdapter = Me.TblPaletyTableAdapter
        Me.TableAdapterManager.tblStavyPaletTableAdapter = Nothing
        Me.TableAdapterManager.tblTypyPaletTableAdapter = Nothing
        Me.TableAdapterManager.UpdateOrder = Sklad.dsDataTableAdapters.TableAdapterManager.UpdateOrderOption.InsertUpdateDelete
        '
        'TblPaletyTableAdapter
        '
        Me.TblPaletyTableAdapter.ClearBeforeFill = True
        '
        'cmsHledej
        '
        Me.cmsHledej.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.tstbHledani})
        Me.cmsHledej.Name = "cmsHledej"
        Me.cmsHledej.Size = New System.Drawing.Size(161, 29)
        '
        'tstbHledani
        '
        Me.tstbHledani.AcceptsReturn = True
        Me.tstbHledani.AcceptsTab = True
        Me.tstbHledani.Name = "tstbHledani"
        Me.tstbHledani.Size = New System.Drawing.Size(100, 23)
        '
        'TblMerneJednotkyTableAdapter
        '
        Me.TblMerneJednotkyTableAdapter.ClearBeforeFill = True
        '
        'ErrorProvider1
        '
        Me.ErrorProvider1.ContainerControl = Me
        '
        'frmPrehMat
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(793, 501)
        Me.ControlBox = False
        Me.Controls.Add(Me.tlpMain)
        Me.Name = "frmPrehMat"
        Me.Tag = "Přehled materiálu"
        Me.tlpMain.ResumeLayout(False)
        Me.TableLayoutPanel1.ResumeLayout(False)
        CType(Me.dgvPalety, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TblPaletyBindingSource, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TblMaterialBindingSource, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DsData, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dgvMaterial, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pnlItems.ResumeLayout(False)
        Me.pnlItems.PerformLayout()
        Me.Panel3.ResumeLayout(False)
        Me.Panel3.PerformLayout()
        CType(Me.TblMerneJednotkyBindingSource, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        Me.pnlUkladani.ResumeLayout(False)
        Me.pnlOvladani.ResumeLayout(False)
        Me.gbRazeni.ResumeLayout(False)
        Me.gbRazeni.PerformLayout()
        Me.pnlNavig.ResumeLayout(False)
        Me.cmsHledej.ResumeLayout(False)
        Me.cmsHledej.PerformLayout()
        CType(Me.ErrorProvider1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents tlpMain As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents TableLayoutPanel1 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents DsData As Sklad.dsData
    Friend WithEvents TblMaterialBindingSource As System.Windows.Forms.BindingSource
    Friend WithEvents TblMaterialTableAdapter As Sklad.dsDataTableAdapters.tblMaterialTableAdapter
    Friend WithEvents TableAdapterManager As Sklad.dsDataTableAdapters.TableAdapterManager
    Friend WithEvents dgvMaterial As System.Windows.Forms.DataGridView
    Friend WithEvents TblPaletyTableAdapter As Sklad.dsDataTableAdapters.tblPaletyTableAdapter
    Friend WithEvents TblPaletyBindingSource As System.Windows.Forms.BindingSource
    Friend WithEvents dgvPalety As System.Windows.Forms.DataGridView
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents btnZavrit As System.Windows.Forms.Button
    Friend WithEvents DataGridViewTextBoxColumn8 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn9 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn10 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn11 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn12 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn13 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn14 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn1 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn2 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn3 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn4 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn5 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn6 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn7 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents pnlNavig As System.Windows.Forms.Panel
    Friend WithEvents btnPrvni As System.Windows.Forms.Button
    Friend WithEvents btnPosledni As System.Windows.Forms.Button
    Friend WithEvents gbRazeni As System.Windows.Forms.GroupBox
    Friend WithEvents rbRaditNazevMat As System.Windows.Forms.RadioButton
    Friend WithEvents rbRaditCisloMat As System.Windows.Forms.RadioButton
    Friend WithEvents btnHledej As System.Windows.Forms.Button
    Friend WithEvents cmsHledej As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents tstbHledani As System.Windows.Forms.ToolStripTextBox
    Friend WithEvents pnlOvladani As System.Windows.Forms.Panel
    Friend WithEvents btnOdstranit As System.Windows.Forms.Button
    Friend WithEvents btnZmenit As System.Windows.Forms.Button
    Friend WithEvents btnVlozit As System.Windows.Forms.Button
    Friend WithEvents tbKomentar As System.Windows.Forms.TextBox
    Friend WithEvents pnlUkladani As System.Windows.Forms.Panel
    Friend WithEvents btnUlozit As System.Windows.Forms.Button
    Friend WithEvents btnVratit As System.Windows.Forms.Button
    Friend WithEvents pnlItems As System.Windows.Forms.Panel
    Friend WithEvents cmbMerna As System.Windows.Forms.ComboBox
    Friend WithEvents tbIDMat As System.Windows.Forms.TextBox
    Friend WithEvents TblMerneJednotkyBindingSource As System.Windows.Forms.BindingSource
    Friend WithEvents TblMerneJednotkyTableAdapter As Sklad.dsDataTableAdapters.tblMerneJednotkyTableAdapter
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents tbCelkoveMnozstvi As System.Windows.Forms.TextBox
    Friend WithEvents tbNazevMat As System.Windows.Forms.TextBox
    Friend WithEvents Panel3 As System.Windows.Forms.Panel
    Friend WithEvents tbMnozPoj As System.Windows.Forms.TextBox
    Friend WithEvents tbMaxDoPal As System.Windows.Forms.TextBox
    Friend WithEvents ErrorProvider1 As System.Windows.Forms.ErrorProvider
End Class
