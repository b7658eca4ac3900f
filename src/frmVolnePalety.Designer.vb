<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmVolnePalety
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
        Dim DataGridViewCellStyle1 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Me.TableLayoutPanel1 = New System.Windows.Forms.TableLayoutPanel()
        Me.btnZavrit = New System.Windows.Forms.Button()
        Me.DsData = New Sklad.dsData()
        Me.TblPaletyBindingSource = New System.Windows.Forms.BindingSource(Me.components)
        Me.TblPaletyTableAdapter = New Sklad.dsDataTableAdapters.tblPaletyTableAdapter()
        Me.TableAdapterManager = New Sklad.dsDataTableAdapters.TableAdapterManager()
        Me.TblPaletyDataGridView = New System.Windows.Forms.DataGridView()
        Me.TblTypyPaletBindingSource = New System.Windows.Forms.BindingSource(Me.components)
        Me.TblTypyPaletTableAdapter = New Sklad.dsDataTableAdapters.tblTypyPaletTableAdapter()
        Me.TblStavyPaletBindingSource = New System.Windows.Forms.BindingSource(Me.components)
        Me.TblStavyPaletTableAdapter = New Sklad.dsDataTableAdapters.tblStavyPaletTableAdapter()
        Me.DataGridViewTextBoxColumn1 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn2 = New System.Windows.Forms.DataGridViewComboBoxColumn()
        Me.DataGridViewTextBoxColumn3 = New System.Windows.Forms.DataGridViewComboBoxColumn()
        Me.DataGridViewTextBoxColumn4 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn5 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn6 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn7 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.TableLayoutPanel1.SuspendLayout()
        CType(Me.DsData, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TblPaletyBindingSource, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TblPaletyDataGridView, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TblTypyPaletBindingSource, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TblStavyPaletBindingSource, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'TableLayoutPanel1
        '
        Me.TableLayoutPanel1.ColumnCount = 1
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanel1.Controls.Add(Me.TblPaletyDataGridView, 0, 0)
        Me.TableLayoutPanel1.Controls.Add(Me.btnZavrit, 0, 1)
        Me.TableLayoutPanel1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TableLayoutPanel1.Location = New System.Drawing.Point(0, 0)
        Me.TableLayoutPanel1.Name = "TableLayoutPanel1"
        Me.TableLayoutPanel1.RowCount = 2
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 25.0!))
        Me.TableLayoutPanel1.Size = New System.Drawing.Size(536, 396)
        Me.TableLayoutPanel1.TabIndex = 0
        '
        'btnZavrit
        '
        Me.btnZavrit.Dock = System.Windows.Forms.DockStyle.Fill
        Me.btnZavrit.Location = New System.Drawing.Point(3, 374)
        Me.btnZavrit.Name = "btnZavrit"
        Me.btnZavrit.Size = New System.Drawing.Size(530, 19)
        Me.btnZavrit.TabIndex = 0
        Me.btnZavrit.Text = "Zavřít"
        Me.btnZavrit.UseVisualStyleBackColor = True
        '
        'DsData
        '
        Me.DsData.DataSetName = "dsData"
        Me.DsData.SchemaSerializationMode = System.Data.SchemaSerializationMode.IncludeSchema
        '
        'TblPaletyBindingSource
        '
        Me.TblPaletyBindingSource.DataMember = "tblPalety"
        Me.TblPaletyBindingSource.DataSource = Me.DsData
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
        'TblPaletyDataGridView
        '
        Me.TblPaletyDataGridView.AllowUserToAddRows = False
        Me.TblPaletyDataGridView.AllowUserToDeleteRows = False
        DataGridViewCellStyle1.BackColor = System.Drawing.Color.AntiqueWhite
        Me.TblPaletyDataGridView.AlternatingRowsDefaultCellStyle = DataGridViewCellStyle1
        Me.TblPaletyDataGridView.AutoGenerateColumns = False
        Me.TblPaletyDataGridView.AutoSizeColumnsMode = System.Windows.Forms.DataGridViewAutoSizeColumnsMode.Fill
        Me.TblPaletyDataGridView.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.TblPaletyDataGridView.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.DataGridViewTextBoxColumn1, Me.DataGridViewTextBoxColumn2, Me.DataGridViewTextBoxColumn3, Me.DataGridViewTextBoxColumn4, Me.DataGridViewTextBoxColumn5, Me.DataGridViewTextBoxColumn6, Me.DataGridViewTextBoxColumn7})
        Me.TblPaletyDataGridView.DataSource = Me.TblPaletyBindingSource
        Me.TblPaletyDataGridView.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TblPaletyDataGridView.Location = New System.Drawing.Point(3, 3)
        Me.TblPaletyDataGridView.Name = "TblPaletyDataGridView"
        Me.TblPaletyDataGridView.ReadOnly = True
        Me.TblPaletyDataGridView.RowHeadersVisible = False
        Me.TblPaletyDataGridView.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.TblPaletyDataGridView.Size = New System.Drawing.Size(530, 365)
        Me.TblPaletyDataGridView.TabIndex = 1
        '
        'TblTypyPaletBindingSource
        '
        Me.TblTypyPaletBindingSource.DataMember = "tblTypyPalet"
        Me.TblTypyPaletBindingSource.DataSource = Me.DsData
        '
        'TblTypyPaletTableAdapter
        '
        Me.TblTypyPaletTableAdapter.ClearBeforeFill = True
        '
        'TblStavyPaletBindingSource
        '
        Me.TblStavyPaletBindingSource.DataMember = "tblStavyPalet"
        Me.TblStavyPaletBindingSource.DataSource = Me.DsData
        '
        'TblStavyPaletTableAdapter
        '
        Me.TblStavyPaletTableAdapter.ClearBeforeFill = True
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
        Me.DataGridViewTextBoxColumn2.DisplayStyleForCurrentCellOnly = True
        Me.DataGridViewTextBoxColumn2.HeaderText = "Typ"
        Me.DataGridViewTextBoxColumn2.Name = "DataGridViewTextBoxColumn2"
        Me.DataGridViewTextBoxColumn2.ReadOnly = True
        Me.DataGridViewTextBoxColumn2.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.DataGridViewTextBoxColumn2.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Automatic
        Me.DataGridViewTextBoxColumn2.ValueMember = "ID_Typ_Palety"
        '
        'DataGridViewTextBoxColumn3
        '
        Me.DataGridViewTextBoxColumn3.DataPropertyName = "ID_Stav_Pa"
        Me.DataGridViewTextBoxColumn3.DataSource = Me.TblStavyPaletBindingSource
        Me.DataGridViewTextBoxColumn3.DisplayMember = "Popis"
        Me.DataGridViewTextBoxColumn3.DisplayStyle = System.Windows.Forms.DataGridViewComboBoxDisplayStyle.Nothing
        Me.DataGridViewTextBoxColumn3.DisplayStyleForCurrentCellOnly = True
        Me.DataGridViewTextBoxColumn3.HeaderText = "Stav"
        Me.DataGridViewTextBoxColumn3.Name = "DataGridViewTextBoxColumn3"
        Me.DataGridViewTextBoxColumn3.ReadOnly = True
        Me.DataGridViewTextBoxColumn3.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.DataGridViewTextBoxColumn3.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Automatic
        Me.DataGridViewTextBoxColumn3.ValueMember = "ID_Stav_Pa"
        '
        'DataGridViewTextBoxColumn4
        '
        Me.DataGridViewTextBoxColumn4.DataPropertyName = "Adr_Ulo"
        Me.DataGridViewTextBoxColumn4.HeaderText = "Adresa"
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
        Me.DataGridViewTextBoxColumn6.HeaderText = "Mnoz_Pa"
        Me.DataGridViewTextBoxColumn6.Name = "DataGridViewTextBoxColumn6"
        Me.DataGridViewTextBoxColumn6.ReadOnly = True
        Me.DataGridViewTextBoxColumn6.Visible = False
        '
        'DataGridViewTextBoxColumn7
        '
        Me.DataGridViewTextBoxColumn7.DataPropertyName = "Koment"
        Me.DataGridViewTextBoxColumn7.HeaderText = "Koment"
        Me.DataGridViewTextBoxColumn7.Name = "DataGridViewTextBoxColumn7"
        Me.DataGridViewTextBoxColumn7.ReadOnly = True
        Me.DataGridViewTextBoxColumn7.Visible = False
        '
        'frmVolnePalety
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(536, 396)
        Me.Controls.Add(Me.TableLayoutPanel1)
        Me.Name = "frmVolnePalety"
        Me.Text = "Přehled volných palet"
        Me.TableLayoutPanel1.ResumeLayout(False)
        CType(Me.DsData, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TblPaletyBindingSource, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TblPaletyDataGridView, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TblTypyPaletBindingSource, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TblStavyPaletBindingSource, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents TableLayoutPanel1 As TableLayoutPanel
    Friend WithEvents btnZavrit As Button
    Friend WithEvents DsData As dsData
    Friend WithEvents TblPaletyBindingSource As BindingSource
    Friend WithEvents TblPaletyTableAdapter As dsDataTableAdapters.tblPaletyTableAdapter
    Friend WithEvents TableAdapterManager As dsDataTableAdapters.TableAdapterManager
    Friend WithEvents TblPaletyDataGridView As DataGridView
    Friend WithEvents TblTypyPaletTableAdapter As dsDataTableAdapters.tblTypyPaletTableAdapter
    Friend WithEvents TblTypyPaletBindingSource As BindingSource
    Friend WithEvents TblStavyPaletTableAdapter As dsDataTableAdapters.tblStavyPaletTableAdapter
    Friend WithEvents TblStavyPaletBindingSource As BindingSource
    Friend WithEvents DataGridViewTextBoxColumn1 As DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn2 As DataGridViewComboBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn3 As DataGridViewComboBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn4 As DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn5 As DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn6 As DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn7 As DataGridViewTextBoxColumn
End Class
