<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmPalety
    Inherits System.Windows.Forms.Form

    'Form přepisuje metodu Dispose a uklízí po seznamu součástí.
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

    'Požadováno návrháře Windows Form
    Private components As System.ComponentModel.IContainer

    'POZNÁMKA: Následující procedura je vyžadována návrhářem Windows Form
    'Může být upraveno pomocí nástroje Windows Form Designer.  
    'Neupravovat v editoru kódu.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmPalety))
        Dim DataGridViewCellStyle8 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Me.tlpMain = New System.Windows.Forms.TableLayoutPanel()
        Me.TblPaletyBindingNavigator = New System.Windows.Forms.BindingNavigator(Me.components)
        Me.BindingNavigatorAddNewItem = New System.Windows.Forms.ToolStripButton()
        Me.TblPaletyBindingSource = New System.Windows.Forms.BindingSource(Me.components)
        Me.DsData = New Sklad.dsData()
        Me.BindingNavigatorCountItem = New System.Windows.Forms.ToolStripLabel()
        Me.BindingNavigatorDeleteItem = New System.Windows.Forms.ToolStripButton()
        Me.BindingNavigatorMoveFirstItem = New System.Windows.Forms.ToolStripButton()
        Me.BindingNavigatorMovePreviousItem = New System.Windows.Forms.ToolStripButton()
        Me.BindingNavigatorSeparator = New System.Windows.Forms.ToolStripSeparator()
        Me.BindingNavigatorPositionItem = New System.Windows.Forms.ToolStripTextBox()
        Me.BindingNavigatorSeparator1 = New System.Windows.Forms.ToolStripSeparator()
        Me.BindingNavigatorMoveNextItem = New System.Windows.Forms.ToolStripButton()
        Me.BindingNavigatorMoveLastItem = New System.Windows.Forms.ToolStripButton()
        Me.BindingNavigatorSeparator2 = New System.Windows.Forms.ToolStripSeparator()
        Me.TblPaletyBindingNavigatorSaveItem = New System.Windows.Forms.ToolStripButton()
        Me.dgvPalety = New System.Windows.Forms.DataGridView()
        Me.DataGridViewTextBoxColumn1 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn2 = New System.Windows.Forms.DataGridViewComboBoxColumn()
        Me.TblTypyPaletBindingSource = New System.Windows.Forms.BindingSource(Me.components)
        Me.DataGridViewTextBoxColumn3 = New System.Windows.Forms.DataGridViewComboBoxColumn()
        Me.TblStavyPaletBindingSource = New System.Windows.Forms.BindingSource(Me.components)
        Me.DataGridViewTextBoxColumn4 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn5 = New System.Windows.Forms.DataGridViewComboBoxColumn()
        Me.TblMaterialBindingSource = New System.Windows.Forms.BindingSource(Me.components)
        Me.DataGridViewTextBoxColumn6 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn7 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.btnZavrit = New System.Windows.Forms.Button()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.TblPaletyTableAdapter = New Sklad.dsDataTableAdapters.tblPaletyTableAdapter()
        Me.TableAdapterManager = New Sklad.dsDataTableAdapters.TableAdapterManager()
        Me.TblMaterialTableAdapter = New Sklad.dsDataTableAdapters.tblMaterialTableAdapter()
        Me.TblStavyPaletTableAdapter = New Sklad.dsDataTableAdapters.tblStavyPaletTableAdapter()
        Me.TblTypyPaletTableAdapter = New Sklad.dsDataTableAdapters.tblTypyPaletTableAdapter()
        Me.tlpMain.SuspendLayout()
        CType(Me.TblPaletyBindingNavigator, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TblPaletyBindingNavigator.SuspendLayout()
        CType(Me.TblPaletyBindingSource, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DsData, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dgvPalety, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TblTypyPaletBindingSource, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TblStavyPaletBindingSource, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TblMaterialBindingSource, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'tlpMain
        '
        Me.tlpMain.ColumnCount = 1
        Me.tlpMain.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.tlpMain.Controls.Add(Me.TblPaletyBindingNavigator, 0, 2)
        Me.tlpMain.Controls.Add(Me.dgvPalety, 0, 1)
        Me.tlpMain.Controls.Add(Me.btnZavrit, 0, 3)
        Me.tlpMain.Controls.Add(Me.Label1, 0, 0)
        Me.tlpMain.Dock = System.Windows.Forms.DockStyle.Fill
        Me.tlpMain.Location = New System.Drawing.Point(0, 0)
        Me.tlpMain.Name = "tlpMain"
        Me.tlpMain.RowCount = 4
        Me.tlpMain.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 25.0!))
        Me.tlpMain.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.tlpMain.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 25.0!))
        Me.tlpMain.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 25.0!))
        Me.tlpMain.Size = New System.Drawing.Size(772, 485)
        Me.tlpMain.TabIndex = 1
        '
        'TblPaletyBindingNavigator
        '
        Me.TblPaletyBindingNavigator.AddNewItem = Me.BindingNavigatorAddNewItem
        Me.TblPaletyBindingNavigator.BindingSource = Me.TblPaletyBindingSource
        Me.TblPaletyBindingNavigator.CountItem = Me.BindingNavigatorCountItem
        Me.TblPaletyBindingNavigator.DeleteItem = Me.BindingNavigatorDeleteItem
        Me.TblPaletyBindingNavigator.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TblPaletyBindingNavigator.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.BindingNavigatorMoveFirstItem, Me.BindingNavigatorMovePreviousItem, Me.BindingNavigatorSeparator, Me.BindingNavigatorPositionItem, Me.BindingNavigatorCountItem, Me.BindingNavigatorSeparator1, Me.BindingNavigatorMoveNextItem, Me.BindingNavigatorMoveLastItem, Me.BindingNavigatorSeparator2, Me.BindingNavigatorAddNewItem, Me.BindingNavigatorDeleteItem, Me.TblPaletyBindingNavigatorSaveItem})
        Me.TblPaletyBindingNavigator.Location = New System.Drawing.Point(0, 435)
        Me.TblPaletyBindingNavigator.MoveFirstItem = Me.BindingNavigatorMoveFirstItem
        Me.TblPaletyBindingNavigator.MoveLastItem = Me.BindingNavigatorMoveLastItem
        Me.TblPaletyBindingNavigator.MoveNextItem = Me.BindingNavigatorMoveNextItem
        Me.TblPaletyBindingNavigator.MovePreviousItem = Me.BindingNavigatorMovePreviousItem
        Me.TblPaletyBindingNavigator.Name = "TblPaletyBindingNavigator"
        Me.TblPaletyBindingNavigator.PositionItem = Me.BindingNavigatorPositionItem
        Me.TblPaletyBindingNavigator.Size = New System.Drawing.Size(772, 25)
        Me.TblPaletyBindingNavigator.TabIndex = 2
        Me.TblPaletyBindingNavigator.Text = "BindingNavigator1"
        '
        'BindingNavigatorAddNewItem
        '
        Me.BindingNavigatorAddNewItem.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.BindingNavigatorAddNewItem.Image = CType(resources.GetObject("BindingNavigatorAddNewItem.Image"), System.Drawing.Image)
        Me.BindingNavigatorAddNewItem.Name = "BindingNavigatorAddNewItem"
        Me.BindingNavigatorAddNewItem.RightToLeftAutoMirrorImage = True
        Me.BindingNavigatorAddNewItem.Size = New System.Drawing.Size(23, 22)
        Me.BindingNavigatorAddNewItem.Text = "Add new"
        '
        'TblPaletyBindingSource
        '
        Me.TblPaletyBindingSource.DataMember = "tblPalety"
        Me.TblPaletyBindingSource.DataSource = Me.DsData
        '
        'DsData
        '
        Me.DsData.DataSetName = "dsData"
        Me.DsData.SchemaSerializationMode = System.Data.SchemaSerializationMode.IncludeSchema
        '
        'BindingNavigatorCountItem
        '
        Me.BindingNavigatorCountItem.Name = "BindingNavigatorCountItem"
        Me.BindingNavigatorCountItem.Size = New System.Drawing.Size(35, 22)
        Me.BindingNavigatorCountItem.Text = "of {0}"
        Me.BindingNavigatorCountItem.ToolTipText = "Total number of items"
        '
        'BindingNavigatorDeleteItem
        '
        Me.BindingNavigatorDeleteItem.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.BindingNavigatorDeleteItem.Image = CType(resources.GetObject("BindingNavigatorDeleteItem.Image"), System.Drawing.Image)
        Me.BindingNavigatorDeleteItem.Name = "BindingNavigatorDeleteItem"
        Me.BindingNavigatorDeleteItem.RightToLeftAutoMirrorImage = True
        Me.BindingNavigatorDeleteItem.Size = New System.Drawing.Size(23, 22)
        Me.BindingNavigatorDeleteItem.Text = "Delete"
        '
        'BindingNavigatorMoveFirstItem
        '
        Me.BindingNavigatorMoveFirstItem.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.BindingNavigatorMoveFirstItem.Image = CType(resources.GetObject("BindingNavigatorMoveFirstItem.Image"), System.Drawing.Image)
        Me.BindingNavigatorMoveFirstItem.Name = "BindingNavigatorMoveFirstItem"
        Me.BindingNavigatorMoveFirstItem.RightToLeftAutoMirrorImage = True
        Me.BindingNavigatorMoveFirstItem.Size = New System.Drawing.Size(23, 22)
        Me.BindingNavigatorMoveFirstItem.Text = "Move first"
        '
        'BindingNavigatorMovePreviousItem
        '
        Me.BindingNavigatorMovePreviousItem.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.BindingNavigatorMovePreviousItem.Image = CType(resources.GetObject("BindingNavigatorMovePreviousItem.Image"), System.Drawing.Image)
        Me.BindingNavigatorMovePreviousItem.Name = "BindingNavigatorMovePreviousItem"
        Me.BindingNavigatorMovePreviousItem.RightToLeftAutoMirrorImage = True
        Me.BindingNavigatorMovePreviousItem.Size = New System.Drawing.Size(23, 22)
        Me.BindingNavigatorMovePreviousItem.Text = "Move previous"
        '
        'BindingNavigatorSeparator
        '
        Me.BindingNavigatorSeparator.Name = "BindingNavigatorSeparator"
        Me.BindingNavigatorSeparator.Size = New System.Drawing.Size(6, 25)
        '
        'BindingNavigatorPositionItem
        '
        Me.BindingNavigatorPositionItem.AccessibleName = "Position"
        Me.BindingNavigatorPositionItem.AutoSize = False
        Me.BindingNavigatorPositionItem.Name = "BindingNavigatorPositionItem"
        Me.BindingNavigatorPositionItem.Size = New System.Drawing.Size(50, 23)
        Me.BindingNavigatorPositionItem.Text = "0"
        Me.BindingNavigatorPositionItem.ToolTipText = "Current position"
        '
        'BindingNavigatorSeparator1
        '
        Me.BindingNavigatorSeparator1.Name = "BindingNavigatorSeparator1"
        Me.BindingNavigatorSeparator1.Size = New System.Drawing.Size(6, 25)
        '
        'BindingNavigatorMoveNextItem
        '
        Me.BindingNavigatorMoveNextItem.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.BindingNavigatorMoveNextItem.Image = CType(resources.GetObject("BindingNavigatorMoveNextItem.Image"), System.Drawing.Image)
        Me.BindingNavigatorMoveNextItem.Name = "BindingNavigatorMoveNextItem"
        Me.BindingNavigatorMoveNextItem.RightToLeftAutoMirrorImage = True
        Me.BindingNavigatorMoveNextItem.Size = New System.Drawing.Size(23, 22)
        Me.BindingNavigatorMoveNextItem.Text = "Move next"
        '
        'BindingNavigatorMoveLastItem
        '
        Me.BindingNavigatorMoveLastItem.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.BindingNavigatorMoveLastItem.Image = CType(resources.GetObject("BindingNavigatorMoveLastItem.Image"), System.Drawing.Image)
        Me.BindingNavigatorMoveLastItem.Name = "BindingNavigatorMoveLastItem"
        Me.BindingNavigatorMoveLastItem.RightToLeftAutoMirrorImage = True
        Me.BindingNavigatorMoveLastItem.Size = New System.Drawing.Size(23, 22)
        Me.BindingNavigatorMoveLastItem.Text = "Move last"
        '
        'BindingNavigatorSeparator2
        '
        Me.BindingNavigatorSeparator2.Name = "BindingNavigatorSeparator2"
        Me.BindingNavigatorSeparator2.Size = New System.Drawing.Size(6, 25)
        '
        'TblPaletyBindingNavigatorSaveItem
        '
        Me.TblPaletyBindingNavigatorSaveItem.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.TblPaletyBindingNavigatorSaveItem.Image = CType(resources.GetObject("TblPaletyBindingNavigatorSaveItem.Image"), System.Drawing.Image)
        Me.TblPaletyBindingNavigatorSaveItem.Name = "TblPaletyBindingNavigatorSaveItem"
        Me.TblPaletyBindingNavigatorSaveItem.Size = New System.Drawing.Size(23, 22)
        Me.TblPaletyBindingNavigatorSaveItem.Text = "Save Data"
        '
        'dgvPalety
        '
        DataGridViewCellStyle8.BackColor = System.Drawing.Color.Cornsilk
        Me.dgvPalety.AlternatingRowsDefaultCellStyle = DataGridViewCellStyle8
        Me.dgvPalety.AutoGenerateColumns = False
        Me.dgvPalety.AutoSizeColumnsMode = System.Windows.Forms.DataGridViewAutoSizeColumnsMode.Fill
        Me.dgvPalety.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.dgvPalety.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.DataGridViewTextBoxColumn1, Me.DataGridViewTextBoxColumn2, Me.DataGridViewTextBoxColumn3, Me.DataGridViewTextBoxColumn4, Me.DataGridViewTextBoxColumn5, Me.DataGridViewTextBoxColumn6, Me.DataGridViewTextBoxColumn7})
        Me.dgvPalety.DataSource = Me.TblPaletyBindingSource
        Me.dgvPalety.Dock = System.Windows.Forms.DockStyle.Fill
        Me.dgvPalety.Location = New System.Drawing.Point(3, 28)
        Me.dgvPalety.Name = "dgvPalety"
        Me.dgvPalety.Size = New System.Drawing.Size(766, 404)
        Me.dgvPalety.TabIndex = 3
        '
        'DataGridViewTextBoxColumn1
        '
        Me.DataGridViewTextBoxColumn1.DataPropertyName = "ID_Palety"
        Me.DataGridViewTextBoxColumn1.HeaderText = "Číslo palety"
        Me.DataGridViewTextBoxColumn1.Name = "DataGridViewTextBoxColumn1"
        '
        'DataGridViewTextBoxColumn2
        '
        Me.DataGridViewTextBoxColumn2.DataPropertyName = "ID_Typ_Palety"
        Me.DataGridViewTextBoxColumn2.DataSource = Me.TblTypyPaletBindingSource
        Me.DataGridViewTextBoxColumn2.DisplayMember = "Popis"
        Me.DataGridViewTextBoxColumn2.DisplayStyleForCurrentCellOnly = True
        Me.DataGridViewTextBoxColumn2.HeaderText = "Typ palety"
        Me.DataGridViewTextBoxColumn2.Name = "DataGridViewTextBoxColumn2"
        Me.DataGridViewTextBoxColumn2.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.DataGridViewTextBoxColumn2.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Automatic
        Me.DataGridViewTextBoxColumn2.ValueMember = "ID_Typ_Palety"
        '
        'TblTypyPaletBindingSource
        '
        Me.TblTypyPaletBindingSource.DataMember = "tblTypyPalet"
        Me.TblTypyPaletBindingSource.DataSource = Me.DsData
        '
        'DataGridViewTextBoxColumn3
        '
        Me.DataGridViewTextBoxColumn3.DataPropertyName = "ID_Stav_Pa"
        Me.DataGridViewTextBoxColumn3.DataSource = Me.TblStavyPaletBindingSource
        Me.DataGridViewTextBoxColumn3.DisplayMember = "Popis"
        Me.DataGridViewTextBoxColumn3.DisplayStyleForCurrentCellOnly = True
        Me.DataGridViewTextBoxColumn3.HeaderText = "Stav palety"
        Me.DataGridViewTextBoxColumn3.Name = "DataGridViewTextBoxColumn3"
        Me.DataGridViewTextBoxColumn3.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.DataGridViewTextBoxColumn3.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Automatic
        Me.DataGridViewTextBoxColumn3.ValueMember = "ID_Stav_Pa"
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
        '
        'DataGridViewTextBoxColumn5
        '
        Me.DataGridViewTextBoxColumn5.DataPropertyName = "ID_Materialu"
        Me.DataGridViewTextBoxColumn5.DataSource = Me.TblMaterialBindingSource
        Me.DataGridViewTextBoxColumn5.DisplayMember = "Nazev_Mat"
        Me.DataGridViewTextBoxColumn5.DisplayStyleForCurrentCellOnly = True
        Me.DataGridViewTextBoxColumn5.HeaderText = "Materiál"
        Me.DataGridViewTextBoxColumn5.Name = "DataGridViewTextBoxColumn5"
        Me.DataGridViewTextBoxColumn5.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.DataGridViewTextBoxColumn5.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Automatic
        Me.DataGridViewTextBoxColumn5.ValueMember = "ID_Materialu"
        '
        'TblMaterialBindingSource
        '
        Me.TblMaterialBindingSource.DataMember = "tblMaterial"
        Me.TblMaterialBindingSource.DataSource = Me.DsData
        '
        'DataGridViewTextBoxColumn6
        '
        Me.DataGridViewTextBoxColumn6.DataPropertyName = "Mnoz_Pa"
        Me.DataGridViewTextBoxColumn6.HeaderText = "Množství"
        Me.DataGridViewTextBoxColumn6.Name = "DataGridViewTextBoxColumn6"
        '
        'DataGridViewTextBoxColumn7
        '
        Me.DataGridViewTextBoxColumn7.DataPropertyName = "Koment"
        Me.DataGridViewTextBoxColumn7.FillWeight = 150.0!
        Me.DataGridViewTextBoxColumn7.HeaderText = "Koment"
        Me.DataGridViewTextBoxColumn7.Name = "DataGridViewTextBoxColumn7"
        '
        'btnZavrit
        '
        Me.btnZavrit.Dock = System.Windows.Forms.DockStyle.Right
        Me.btnZavrit.Location = New System.Drawing.Point(694, 463)
        Me.btnZavrit.Name = "btnZavrit"
        Me.btnZavrit.Size = New System.Drawing.Size(75, 19)
        Me.btnZavrit.TabIndex = 2
        Me.btnZavrit.Text = "Zavřít"
        Me.btnZavrit.UseVisualStyleBackColor = True
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Dock = System.Windows.Forms.DockStyle.Left
        Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.Label1.Location = New System.Drawing.Point(3, 0)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(59, 25)
        Me.Label1.TabIndex = 3
        Me.Label1.Text = "Palety:"
        '
        'TblPaletyTableAdapter
        '
        Me.TblPaletyTableAdapter.ClearBeforeFill = True
        '
        'TableAdapterManager
        '
        Me.TableAdapterManager.BackupDataSetBeforeUpdate = False
        Me.TableAdapterManager.tblMaterialTableAdapter = Me.TblMaterialTableAdapter
        Me.TableAdapterManager.tblMerneJednotkyTableAdapter = Nothing
        Me.TableAdapterManager.tblPaletyTableAdapter = Me.TblPaletyTableAdapter
        Me.TableAdapterManager.tblStavyPaletTableAdapter = Me.TblStavyPaletTableAdapter
        Me.TableAdapterManager.tblTypyPaletTableAdapter = Me.TblTypyPaletTableAdapter
        Me.TableAdapterManager.UpdateOrder = Sklad.dsDataTableAdapters.TableAdapterManager.UpdateOrderOption.InsertUpdateDelete
        '
        'TblMaterialTableAdapter
        '
        Me.TblMaterialTableAdapter.ClearBeforeFill = True
        '
        'TblStavyPaletTableAdapter
        '
        Me.TblStavyPaletTableAdapter.ClearBeforeFill = True
        '
        'TblTypyPaletTableAdapter
        '
        Me.TblTypyPaletTableAdapter.ClearBeforeFill = True
        '
        'frmPalety
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(772, 485)
        Me.ControlBox = False
        Me.Controls.Add(Me.tlpMain)
        Me.Name = "frmPalety"
        Me.Tag = "Palety"
        Me.tlpMain.ResumeLayout(False)
        Me.tlpMain.PerformLayout()
        CType(Me.TblPaletyBindingNavigator, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TblPaletyBindingNavigator.ResumeLayout(False)
        Me.TblPaletyBindingNavigator.PerformLayout()
        CType(Me.TblPaletyBindingSource, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DsData, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dgvPalety, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TblTypyPaletBindingSource, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TblStavyPaletBindingSource, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TblMaterialBindingSource, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents tlpMain As TableLayoutPanel
    Friend WithEvents btnZavrit As Button
    Friend WithEvents Label1 As Label
    Friend WithEvents DsData As dsData
    Friend WithEvents TblPaletyBindingSource As BindingSource
    Friend WithEvents TblPaletyTableAdapter As dsDataTableAdapters.tblPaletyTableAdapter
    Friend WithEvents TableAdapterManager As dsDataTableAdapters.TableAdapterManager
    Friend WithEvents TblPaletyBindingNavigator As BindingNavigator
    Friend WithEvents BindingNavigatorAddNewItem As ToolStripButton
    Friend WithEvents BindingNavigatorCountItem As ToolStripLabel
    Friend WithEvents BindingNavigatorDeleteItem As ToolStripButton
    Friend WithEvents BindingNavigatorMoveFirstItem As ToolStripButton
    Friend WithEvents BindingNavigatorMovePreviousItem As ToolStripButton
    Friend WithEvents BindingNavigatorSeparator As ToolStripSeparator
    Friend WithEvents BindingNavigatorPositionItem As ToolStripTextBox
    Friend WithEvents BindingNavigatorSeparator1 As ToolStripSeparator
    Friend WithEvents BindingNavigatorMoveNextItem As ToolStripButton
    Friend WithEvents BindingNavigatorMoveLastItem As ToolStripButton
    Friend WithEvents BindingNavigatorSeparator2 As ToolStripSeparator
    Friend WithEvents TblPaletyBindingNavigatorSaveItem As ToolStripButton
    Friend WithEvents dgvPalety As DataGridView
    Friend WithEvents TblTypyPaletTableAdapter As dsDataTableAdapters.tblTypyPaletTableAdapter
    Friend WithEvents TblTypyPaletBindingSource As BindingSource
    Friend WithEvents TblStavyPaletTableAdapter As dsDataTableAdapters.tblStavyPaletTableAdapter
    Friend WithEvents TblStavyPaletBindingSource As BindingSource
    Friend WithEvents TblMaterialTableAdapter As dsDataTableAdapters.tblMaterialTableAdapter
    Friend WithEvents TblMaterialBindingSource As BindingSource
    Friend WithEvents DataGridViewTextBoxColumn1 As DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn2 As DataGridViewComboBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn3 As DataGridViewComboBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn4 As DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn5 As DataGridViewComboBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn6 As DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn7 As DataGridViewTextBoxColumn
End Class
