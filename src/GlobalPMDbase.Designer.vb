<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class GlobalPMDbase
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
        Me.DataGridView1 = New System.Windows.Forms.DataGridView()
        Me.IDDataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.REFNODataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.RocknameDataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.PlaceDataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.CONTINENTDataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DecDataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.IncDataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ED95DataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.SLATDataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.SLONGDataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.PLATDataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.PLONGDataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DpDataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DmDataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.MeanMAGAGEDataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.LOMAGAGEDataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.HIMAGAGEDataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DemagcodeDataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.AuthorsDataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.YearDataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.STRATAGEDataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.STRATADataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.LOWAGEDataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.HIGHAGEDataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.RocktypeDataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.RockunitnoDataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.PmoutBindingSource = New System.Windows.Forms.BindingSource(Me.components)
        Me.Gobal2003_OneTableDataSet = New GMAP2015.Gobal2003_OneTableDataSet()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.TextBox8 = New System.Windows.Forms.TextBox()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.ComboBox4 = New System.Windows.Forms.ComboBox()
        Me.TextBox7 = New System.Windows.Forms.TextBox()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.ComboBox3 = New System.Windows.Forms.ComboBox()
        Me.ComboBox2 = New System.Windows.Forms.ComboBox()
        Me.ComboBox1 = New System.Windows.Forms.ComboBox()
        Me.TextBox6 = New System.Windows.Forms.TextBox()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.TextBox5 = New System.Windows.Forms.TextBox()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.Button2 = New System.Windows.Forms.Button()
        Me.TextBox4 = New System.Windows.Forms.TextBox()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.TextBox3 = New System.Windows.Forms.TextBox()
        Me.TextBox2 = New System.Windows.Forms.TextBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.TextBox1 = New System.Windows.Forms.TextBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.BindingSource1 = New System.Windows.Forms.BindingSource(Me.components)
        Me.MenuStrip1 = New System.Windows.Forms.MenuStrip()
        Me.CopyToGPFormatToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.CopyToGPFormatToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator1 = New System.Windows.Forms.ToolStripSeparator()
        Me.ExitToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.PmoutTableAdapter = New GMAP2015.Gobal2003_OneTableDataSetTableAdapters.pmoutTableAdapter()
        CType(Me.DataGridView1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PmoutBindingSource, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Gobal2003_OneTableDataSet, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox1.SuspendLayout()
        CType(Me.BindingSource1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.MenuStrip1.SuspendLayout()
        Me.SuspendLayout()
        '
        'DataGridView1
        '
        Me.DataGridView1.AllowUserToAddRows = False
        Me.DataGridView1.AllowUserToDeleteRows = False
        Me.DataGridView1.AutoGenerateColumns = False
        Me.DataGridView1.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.DataGridView1.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.IDDataGridViewTextBoxColumn, Me.REFNODataGridViewTextBoxColumn, Me.RocknameDataGridViewTextBoxColumn, Me.PlaceDataGridViewTextBoxColumn, Me.CONTINENTDataGridViewTextBoxColumn, Me.DecDataGridViewTextBoxColumn, Me.IncDataGridViewTextBoxColumn, Me.ED95DataGridViewTextBoxColumn, Me.SLATDataGridViewTextBoxColumn, Me.SLONGDataGridViewTextBoxColumn, Me.PLATDataGridViewTextBoxColumn, Me.PLONGDataGridViewTextBoxColumn, Me.DpDataGridViewTextBoxColumn, Me.DmDataGridViewTextBoxColumn, Me.MeanMAGAGEDataGridViewTextBoxColumn, Me.LOMAGAGEDataGridViewTextBoxColumn, Me.HIMAGAGEDataGridViewTextBoxColumn, Me.DemagcodeDataGridViewTextBoxColumn, Me.AuthorsDataGridViewTextBoxColumn, Me.YearDataGridViewTextBoxColumn, Me.STRATAGEDataGridViewTextBoxColumn, Me.STRATADataGridViewTextBoxColumn, Me.LOWAGEDataGridViewTextBoxColumn, Me.HIGHAGEDataGridViewTextBoxColumn, Me.RocktypeDataGridViewTextBoxColumn, Me.RockunitnoDataGridViewTextBoxColumn})
        Me.DataGridView1.DataSource = Me.PmoutBindingSource
        Me.DataGridView1.Location = New System.Drawing.Point(6, 124)
        Me.DataGridView1.Name = "DataGridView1"
        Me.DataGridView1.ReadOnly = True
        Me.DataGridView1.RowTemplate.Height = 24
        Me.DataGridView1.Size = New System.Drawing.Size(1241, 321)
        Me.DataGridView1.TabIndex = 0
        '
        'IDDataGridViewTextBoxColumn
        '
        Me.IDDataGridViewTextBoxColumn.DataPropertyName = "ID"
        Me.IDDataGridViewTextBoxColumn.HeaderText = "ID"
        Me.IDDataGridViewTextBoxColumn.Name = "IDDataGridViewTextBoxColumn"
        Me.IDDataGridViewTextBoxColumn.ReadOnly = True
        '
        'REFNODataGridViewTextBoxColumn
        '
        Me.REFNODataGridViewTextBoxColumn.DataPropertyName = "REFNO"
        Me.REFNODataGridViewTextBoxColumn.HeaderText = "REFNO"
        Me.REFNODataGridViewTextBoxColumn.Name = "REFNODataGridViewTextBoxColumn"
        Me.REFNODataGridViewTextBoxColumn.ReadOnly = True
        '
        'RocknameDataGridViewTextBoxColumn
        '
        Me.RocknameDataGridViewTextBoxColumn.DataPropertyName = "Rockname"
        Me.RocknameDataGridViewTextBoxColumn.HeaderText = "Rockname"
        Me.RocknameDataGridViewTextBoxColumn.Name = "RocknameDataGridViewTextBoxColumn"
        Me.RocknameDataGridViewTextBoxColumn.ReadOnly = True
        '
        'PlaceDataGridViewTextBoxColumn
        '
        Me.PlaceDataGridViewTextBoxColumn.DataPropertyName = "Place"
        Me.PlaceDataGridViewTextBoxColumn.HeaderText = "Place"
        Me.PlaceDataGridViewTextBoxColumn.Name = "PlaceDataGridViewTextBoxColumn"
        Me.PlaceDataGridViewTextBoxColumn.ReadOnly = True
        '
        'CONTINENTDataGridViewTextBoxColumn
        '
        Me.CONTINENTDataGridViewTextBoxColumn.DataPropertyName = "CONTINENT"
        Me.CONTINENTDataGridViewTextBoxColumn.HeaderText = "CONTINENT"
        Me.CONTINENTDataGridViewTextBoxColumn.Name = "CONTINENTDataGridViewTextBoxColumn"
        Me.CONTINENTDataGridViewTextBoxColumn.ReadOnly = True
        '
        'DecDataGridViewTextBoxColumn
        '
        Me.DecDataGridViewTextBoxColumn.DataPropertyName = "Dec"
        Me.DecDataGridViewTextBoxColumn.HeaderText = "Dec"
        Me.DecDataGridViewTextBoxColumn.Name = "DecDataGridViewTextBoxColumn"
        Me.DecDataGridViewTextBoxColumn.ReadOnly = True
        '
        'IncDataGridViewTextBoxColumn
        '
        Me.IncDataGridViewTextBoxColumn.DataPropertyName = "Inc"
        Me.IncDataGridViewTextBoxColumn.HeaderText = "Inc"
        Me.IncDataGridViewTextBoxColumn.Name = "IncDataGridViewTextBoxColumn"
        Me.IncDataGridViewTextBoxColumn.ReadOnly = True
        '
        'ED95DataGridViewTextBoxColumn
        '
        Me.ED95DataGridViewTextBoxColumn.DataPropertyName = "ED95"
        Me.ED95DataGridViewTextBoxColumn.HeaderText = "ED95"
        Me.ED95DataGridViewTextBoxColumn.Name = "ED95DataGridViewTextBoxColumn"
        Me.ED95DataGridViewTextBoxColumn.ReadOnly = True
        '
        'SLATDataGridViewTextBoxColumn
        '
        Me.SLATDataGridViewTextBoxColumn.DataPropertyName = "SLAT"
        Me.SLATDataGridViewTextBoxColumn.HeaderText = "SLAT"
        Me.SLATDataGridViewTextBoxColumn.Name = "SLATDataGridViewTextBoxColumn"
        Me.SLATDataGridViewTextBoxColumn.ReadOnly = True
        '
        'SLONGDataGridViewTextBoxColumn
        '
        Me.SLONGDataGridViewTextBoxColumn.DataPropertyName = "SLONG"
        Me.SLONGDataGridViewTextBoxColumn.HeaderText = "SLONG"
        Me.SLONGDataGridViewTextBoxColumn.Name = "SLONGDataGridViewTextBoxColumn"
        Me.SLONGDataGridViewTextBoxColumn.ReadOnly = True
        '
        'PLATDataGridViewTextBoxColumn
        '
        Me.PLATDataGridViewTextBoxColumn.DataPropertyName = "PLAT"
        Me.PLATDataGridViewTextBoxColumn.HeaderText = "PLAT"
        Me.PLATDataGridViewTextBoxColumn.Name = "PLATDataGridViewTextBoxColumn"
        Me.PLATDataGridViewTextBoxColumn.ReadOnly = True
        '
        'PLONGDataGridViewTextBoxColumn
        '
        Me.PLONGDataGridViewTextBoxColumn.DataPropertyName = "PLONG"
        Me.PLONGDataGridViewTextBoxColumn.HeaderText = "PLONG"
        Me.PLONGDataGridViewTextBoxColumn.Name = "PLONGDataGridViewTextBoxColumn"
        Me.PLONGDataGridViewTextBoxColumn.ReadOnly = True
        '
        'DpDataGridViewTextBoxColumn
        '
        Me.DpDataGridViewTextBoxColumn.DataPropertyName = "Dp"
        Me.DpDataGridViewTextBoxColumn.HeaderText = "Dp"
        Me.DpDataGridViewTextBoxColumn.Name = "DpDataGridViewTextBoxColumn"
        Me.DpDataGridViewTextBoxColumn.ReadOnly = True
        '
        'DmDataGridViewTextBoxColumn
        '
        Me.DmDataGridViewTextBoxColumn.DataPropertyName = "Dm"
        Me.DmDataGridViewTextBoxColumn.HeaderText = "Dm"
        Me.DmDataGridViewTextBoxColumn.Name = "DmDataGridViewTextBoxColumn"
        Me.DmDataGridViewTextBoxColumn.ReadOnly = True
        '
        'MeanMAGAGEDataGridViewTextBoxColumn
        '
        Me.MeanMAGAGEDataGridViewTextBoxColumn.DataPropertyName = "MeanMAGAGE"
        Me.MeanMAGAGEDataGridViewTextBoxColumn.HeaderText = "MeanMAGAGE"
        Me.MeanMAGAGEDataGridViewTextBoxColumn.Name = "MeanMAGAGEDataGridViewTextBoxColumn"
        Me.MeanMAGAGEDataGridViewTextBoxColumn.ReadOnly = True
        '
        'LOMAGAGEDataGridViewTextBoxColumn
        '
        Me.LOMAGAGEDataGridViewTextBoxColumn.DataPropertyName = "LOMAGAGE"
        Me.LOMAGAGEDataGridViewTextBoxColumn.HeaderText = "LOMAGAGE"
        Me.LOMAGAGEDataGridViewTextBoxColumn.Name = "LOMAGAGEDataGridViewTextBoxColumn"
        Me.LOMAGAGEDataGridViewTextBoxColumn.ReadOnly = True
        '
        'HIMAGAGEDataGridViewTextBoxColumn
        '
        Me.HIMAGAGEDataGridViewTextBoxColumn.DataPropertyName = "HIMAGAGE"
        Me.HIMAGAGEDataGridViewTextBoxColumn.HeaderText = "HIMAGAGE"
        Me.HIMAGAGEDataGridViewTextBoxColumn.Name = "HIMAGAGEDataGridViewTextBoxColumn"
        Me.HIMAGAGEDataGridViewTextBoxColumn.ReadOnly = True
        '
        'DemagcodeDataGridViewTextBoxColumn
        '
        Me.DemagcodeDataGridViewTextBoxColumn.DataPropertyName = "Demagcode"
        Me.DemagcodeDataGridViewTextBoxColumn.HeaderText = "Demagcode"
        Me.DemagcodeDataGridViewTextBoxColumn.Name = "DemagcodeDataGridViewTextBoxColumn"
        Me.DemagcodeDataGridViewTextBoxColumn.ReadOnly = True
        '
        'AuthorsDataGridViewTextBoxColumn
        '
        Me.AuthorsDataGridViewTextBoxColumn.DataPropertyName = "Authors"
        Me.AuthorsDataGridViewTextBoxColumn.HeaderText = "Authors"
        Me.AuthorsDataGridViewTextBoxColumn.Name = "AuthorsDataGridViewTextBoxColumn"
        Me.AuthorsDataGridViewTextBoxColumn.ReadOnly = True
        '
        'YearDataGridViewTextBoxColumn
        '
        Me.YearDataGridViewTextBoxColumn.DataPropertyName = "Year"
        Me.YearDataGridViewTextBoxColumn.HeaderText = "Year"
        Me.YearDataGridViewTextBoxColumn.Name = "YearDataGridViewTextBoxColumn"
        Me.YearDataGridViewTextBoxColumn.ReadOnly = True
        '
        'STRATAGEDataGridViewTextBoxColumn
        '
        Me.STRATAGEDataGridViewTextBoxColumn.DataPropertyName = "STRATAGE"
        Me.STRATAGEDataGridViewTextBoxColumn.HeaderText = "STRATAGE"
        Me.STRATAGEDataGridViewTextBoxColumn.Name = "STRATAGEDataGridViewTextBoxColumn"
        Me.STRATAGEDataGridViewTextBoxColumn.ReadOnly = True
        '
        'STRATADataGridViewTextBoxColumn
        '
        Me.STRATADataGridViewTextBoxColumn.DataPropertyName = "STRATA"
        Me.STRATADataGridViewTextBoxColumn.HeaderText = "STRATA"
        Me.STRATADataGridViewTextBoxColumn.Name = "STRATADataGridViewTextBoxColumn"
        Me.STRATADataGridViewTextBoxColumn.ReadOnly = True
        '
        'LOWAGEDataGridViewTextBoxColumn
        '
        Me.LOWAGEDataGridViewTextBoxColumn.DataPropertyName = "LOWAGE"
        Me.LOWAGEDataGridViewTextBoxColumn.HeaderText = "LOWAGE"
        Me.LOWAGEDataGridViewTextBoxColumn.Name = "LOWAGEDataGridViewTextBoxColumn"
        Me.LOWAGEDataGridViewTextBoxColumn.ReadOnly = True
        '
        'HIGHAGEDataGridViewTextBoxColumn
        '
        Me.HIGHAGEDataGridViewTextBoxColumn.DataPropertyName = "HIGHAGE"
        Me.HIGHAGEDataGridViewTextBoxColumn.HeaderText = "HIGHAGE"
        Me.HIGHAGEDataGridViewTextBoxColumn.Name = "HIGHAGEDataGridViewTextBoxColumn"
        Me.HIGHAGEDataGridViewTextBoxColumn.ReadOnly = True
        '
        'RocktypeDataGridViewTextBoxColumn
        '
        Me.RocktypeDataGridViewTextBoxColumn.DataPropertyName = "Rocktype"
        Me.RocktypeDataGridViewTextBoxColumn.HeaderText = "Rocktype"
        Me.RocktypeDataGridViewTextBoxColumn.Name = "RocktypeDataGridViewTextBoxColumn"
        Me.RocktypeDataGridViewTextBoxColumn.ReadOnly = True
        '
        'RockunitnoDataGridViewTextBoxColumn
        '
        Me.RockunitnoDataGridViewTextBoxColumn.DataPropertyName = "Rockunitno"
        Me.RockunitnoDataGridViewTextBoxColumn.HeaderText = "Rockunitno"
        Me.RockunitnoDataGridViewTextBoxColumn.Name = "RockunitnoDataGridViewTextBoxColumn"
        Me.RockunitnoDataGridViewTextBoxColumn.ReadOnly = True
        '
        'PmoutBindingSource
        '
        Me.PmoutBindingSource.DataMember = "pmout"
        Me.PmoutBindingSource.DataSource = Me.Gobal2003_OneTableDataSet
        '
        'Gobal2003_OneTableDataSet
        '
        Me.Gobal2003_OneTableDataSet.DataSetName = "Gobal2003_OneTableDataSet"
        Me.Gobal2003_OneTableDataSet.SchemaSerializationMode = System.Data.SchemaSerializationMode.IncludeSchema
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.TextBox8)
        Me.GroupBox1.Controls.Add(Me.Label8)
        Me.GroupBox1.Controls.Add(Me.ComboBox4)
        Me.GroupBox1.Controls.Add(Me.TextBox7)
        Me.GroupBox1.Controls.Add(Me.Label7)
        Me.GroupBox1.Controls.Add(Me.ComboBox3)
        Me.GroupBox1.Controls.Add(Me.ComboBox2)
        Me.GroupBox1.Controls.Add(Me.ComboBox1)
        Me.GroupBox1.Controls.Add(Me.TextBox6)
        Me.GroupBox1.Controls.Add(Me.Label6)
        Me.GroupBox1.Controls.Add(Me.TextBox5)
        Me.GroupBox1.Controls.Add(Me.Label5)
        Me.GroupBox1.Controls.Add(Me.Button2)
        Me.GroupBox1.Controls.Add(Me.TextBox4)
        Me.GroupBox1.Controls.Add(Me.Label4)
        Me.GroupBox1.Controls.Add(Me.Label3)
        Me.GroupBox1.Controls.Add(Me.TextBox3)
        Me.GroupBox1.Controls.Add(Me.TextBox2)
        Me.GroupBox1.Controls.Add(Me.Label2)
        Me.GroupBox1.Controls.Add(Me.TextBox1)
        Me.GroupBox1.Controls.Add(Me.Label1)
        Me.GroupBox1.Location = New System.Drawing.Point(4, 28)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(1243, 89)
        Me.GroupBox1.TabIndex = 11
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "Filter Criteria"
        '
        'TextBox8
        '
        Me.TextBox8.Location = New System.Drawing.Point(1021, 52)
        Me.TextBox8.Margin = New System.Windows.Forms.Padding(2, 2, 2, 2)
        Me.TextBox8.Name = "TextBox8"
        Me.TextBox8.Size = New System.Drawing.Size(51, 20)
        Me.TextBox8.TabIndex = 31
        Me.TextBox8.Text = "1940"
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Location = New System.Drawing.Point(932, 54)
        Me.Label8.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(81, 13)
        Me.Label8.TabIndex = 30
        Me.Label8.Text = "Published since"
        '
        'ComboBox4
        '
        Me.ComboBox4.FormattingEnabled = True
        Me.ComboBox4.Location = New System.Drawing.Point(488, 49)
        Me.ComboBox4.Margin = New System.Windows.Forms.Padding(2, 2, 2, 2)
        Me.ComboBox4.Name = "ComboBox4"
        Me.ComboBox4.Size = New System.Drawing.Size(144, 21)
        Me.ComboBox4.TabIndex = 29
        '
        'TextBox7
        '
        Me.TextBox7.Location = New System.Drawing.Point(579, 27)
        Me.TextBox7.Margin = New System.Windows.Forms.Padding(2, 2, 2, 2)
        Me.TextBox7.Name = "TextBox7"
        Me.TextBox7.Size = New System.Drawing.Size(53, 20)
        Me.TextBox7.TabIndex = 28
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Location = New System.Drawing.Point(482, 30)
        Me.Label7.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(95, 13)
        Me.Label7.TabIndex = 27
        Me.Label7.Text = "Remanence Mode"
        '
        'ComboBox3
        '
        Me.ComboBox3.FormattingEnabled = True
        Me.ComboBox3.Location = New System.Drawing.Point(802, 47)
        Me.ComboBox3.Margin = New System.Windows.Forms.Padding(2, 2, 2, 2)
        Me.ComboBox3.Name = "ComboBox3"
        Me.ComboBox3.Size = New System.Drawing.Size(118, 21)
        Me.ComboBox3.TabIndex = 26
        '
        'ComboBox2
        '
        Me.ComboBox2.FormattingEnabled = True
        Me.ComboBox2.Location = New System.Drawing.Point(653, 47)
        Me.ComboBox2.Margin = New System.Windows.Forms.Padding(2, 2, 2, 2)
        Me.ComboBox2.Name = "ComboBox2"
        Me.ComboBox2.Size = New System.Drawing.Size(130, 21)
        Me.ComboBox2.TabIndex = 25
        '
        'ComboBox1
        '
        Me.ComboBox1.FormattingEnabled = True
        Me.ComboBox1.Location = New System.Drawing.Point(268, 50)
        Me.ComboBox1.Margin = New System.Windows.Forms.Padding(2, 2, 2, 2)
        Me.ComboBox1.Name = "ComboBox1"
        Me.ComboBox1.Size = New System.Drawing.Size(199, 21)
        Me.ComboBox1.TabIndex = 24
        '
        'TextBox6
        '
        Me.TextBox6.Location = New System.Drawing.Point(208, 27)
        Me.TextBox6.Name = "TextBox6"
        Me.TextBox6.Size = New System.Drawing.Size(47, 20)
        Me.TextBox6.TabIndex = 22
        Me.TextBox6.Text = "4000"
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Location = New System.Drawing.Point(138, 30)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(64, 13)
        Me.Label6.TabIndex = 21
        Me.Label6.Text = "HIMAGAGE"
        '
        'TextBox5
        '
        Me.TextBox5.Location = New System.Drawing.Point(88, 27)
        Me.TextBox5.Name = "TextBox5"
        Me.TextBox5.Size = New System.Drawing.Size(42, 20)
        Me.TextBox5.TabIndex = 20
        Me.TextBox5.Text = "0"
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Location = New System.Drawing.Point(13, 30)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(67, 13)
        Me.Label5.TabIndex = 19
        Me.Label5.Text = "LOMAGAGE"
        '
        'Button2
        '
        Me.Button2.Location = New System.Drawing.Point(1111, 24)
        Me.Button2.Name = "Button2"
        Me.Button2.Size = New System.Drawing.Size(64, 49)
        Me.Button2.TabIndex = 18
        Me.Button2.Text = "Filter"
        Me.Button2.UseVisualStyleBackColor = True
        '
        'TextBox4
        '
        Me.TextBox4.Location = New System.Drawing.Point(849, 21)
        Me.TextBox4.Name = "TextBox4"
        Me.TextBox4.Size = New System.Drawing.Size(72, 20)
        Me.TextBox4.TabIndex = 17
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(800, 24)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(43, 13)
        Me.Label4.TabIndex = 16
        Me.Label4.Text = "Country"
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(650, 24)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(52, 13)
        Me.Label3.TabIndex = 15
        Me.Label3.Text = "Continent"
        '
        'TextBox3
        '
        Me.TextBox3.Location = New System.Drawing.Point(706, 23)
        Me.TextBox3.Name = "TextBox3"
        Me.TextBox3.Size = New System.Drawing.Size(78, 20)
        Me.TextBox3.TabIndex = 14
        '
        'TextBox2
        '
        Me.TextBox2.Location = New System.Drawing.Point(978, 26)
        Me.TextBox2.Name = "TextBox2"
        Me.TextBox2.Size = New System.Drawing.Size(95, 20)
        Me.TextBox2.TabIndex = 13
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(932, 29)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(46, 13)
        Me.Label2.TabIndex = 12
        Me.Label2.Text = "Authors "
        '
        'TextBox1
        '
        Me.TextBox1.Location = New System.Drawing.Point(375, 27)
        Me.TextBox1.Name = "TextBox1"
        Me.TextBox1.Size = New System.Drawing.Size(92, 20)
        Me.TextBox1.TabIndex = 11
        Me.TextBox1.Text = "0"
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(266, 28)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(108, 13)
        Me.Label1.TabIndex = 10
        Me.Label1.Text = "Demag Code (0-5) >="
        '
        'BindingSource1
        '
        Me.BindingSource1.DataMember = "pmout"
        Me.BindingSource1.DataSource = Me.Gobal2003_OneTableDataSet
        '
        'MenuStrip1
        '
        Me.MenuStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.CopyToGPFormatToolStripMenuItem})
        Me.MenuStrip1.Location = New System.Drawing.Point(0, 0)
        Me.MenuStrip1.Name = "MenuStrip1"
        Me.MenuStrip1.Padding = New System.Windows.Forms.Padding(4, 2, 0, 2)
        Me.MenuStrip1.Size = New System.Drawing.Size(1257, 24)
        Me.MenuStrip1.TabIndex = 12
        Me.MenuStrip1.Text = "MenuStrip1"
        '
        'CopyToGPFormatToolStripMenuItem
        '
        Me.CopyToGPFormatToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.CopyToGPFormatToolStripMenuItem1, Me.ToolStripSeparator1, Me.ExitToolStripMenuItem})
        Me.CopyToGPFormatToolStripMenuItem.Name = "CopyToGPFormatToolStripMenuItem"
        Me.CopyToGPFormatToolStripMenuItem.Size = New System.Drawing.Size(66, 20)
        Me.CopyToGPFormatToolStripMenuItem.Text = "Organize"
        '
        'CopyToGPFormatToolStripMenuItem1
        '
        Me.CopyToGPFormatToolStripMenuItem1.Name = "CopyToGPFormatToolStripMenuItem1"
        Me.CopyToGPFormatToolStripMenuItem1.Size = New System.Drawing.Size(182, 22)
        Me.CopyToGPFormatToolStripMenuItem1.Text = "Copy to VGP Format"
        '
        'ToolStripSeparator1
        '
        Me.ToolStripSeparator1.Name = "ToolStripSeparator1"
        Me.ToolStripSeparator1.Size = New System.Drawing.Size(179, 6)
        '
        'ExitToolStripMenuItem
        '
        Me.ExitToolStripMenuItem.Name = "ExitToolStripMenuItem"
        Me.ExitToolStripMenuItem.Size = New System.Drawing.Size(182, 22)
        Me.ExitToolStripMenuItem.Text = "Exit"
        '
        'PmoutTableAdapter
        '
        Me.PmoutTableAdapter.ClearBeforeFill = True
        '
        'GlobalPMDbase
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1257, 471)
        Me.Controls.Add(Me.GroupBox1)
        Me.Controls.Add(Me.DataGridView1)
        Me.Controls.Add(Me.MenuStrip1)
        Me.MainMenuStrip = Me.MenuStrip1
        Me.Name = "GlobalPMDbase"
        Me.Text = "GlobalPMDbase"
        Me.WindowState = System.Windows.Forms.FormWindowState.Maximized
        CType(Me.DataGridView1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PmoutBindingSource, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Gobal2003_OneTableDataSet, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        CType(Me.BindingSource1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.MenuStrip1.ResumeLayout(False)
        Me.MenuStrip1.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents DataGridView1 As System.Windows.Forms.DataGridView
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents TextBox6 As System.Windows.Forms.TextBox
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents TextBox5 As System.Windows.Forms.TextBox
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Button2 As System.Windows.Forms.Button
    Friend WithEvents TextBox4 As System.Windows.Forms.TextBox
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents TextBox3 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox2 As System.Windows.Forms.TextBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents TextBox1 As System.Windows.Forms.TextBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents BindingSource1 As System.Windows.Forms.BindingSource
    Friend WithEvents MenuStrip1 As System.Windows.Forms.MenuStrip
    Friend WithEvents CopyToGPFormatToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents CopyToGPFormatToolStripMenuItem1 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator1 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ExitToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Gobal2003_OneTableDataSet As GMAP2015.Gobal2003_OneTableDataSet
    Friend WithEvents PmoutBindingSource As System.Windows.Forms.BindingSource
    Friend WithEvents PmoutTableAdapter As GMAP2015.Gobal2003_OneTableDataSetTableAdapters.pmoutTableAdapter
    Friend WithEvents IDDataGridViewTextBoxColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents REFNODataGridViewTextBoxColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents RocknameDataGridViewTextBoxColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents PlaceDataGridViewTextBoxColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents CONTINENTDataGridViewTextBoxColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DecDataGridViewTextBoxColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents IncDataGridViewTextBoxColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ED95DataGridViewTextBoxColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents SLATDataGridViewTextBoxColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents SLONGDataGridViewTextBoxColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents PLATDataGridViewTextBoxColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents PLONGDataGridViewTextBoxColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DpDataGridViewTextBoxColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DmDataGridViewTextBoxColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents MeanMAGAGEDataGridViewTextBoxColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents LOMAGAGEDataGridViewTextBoxColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents HIMAGAGEDataGridViewTextBoxColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DemagcodeDataGridViewTextBoxColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents AuthorsDataGridViewTextBoxColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents YearDataGridViewTextBoxColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents STRATAGEDataGridViewTextBoxColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents STRATADataGridViewTextBoxColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents LOWAGEDataGridViewTextBoxColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents HIGHAGEDataGridViewTextBoxColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents RocktypeDataGridViewTextBoxColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents RockunitnoDataGridViewTextBoxColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ComboBox4 As System.Windows.Forms.ComboBox
    Friend WithEvents TextBox7 As System.Windows.Forms.TextBox
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents ComboBox3 As System.Windows.Forms.ComboBox
    Friend WithEvents ComboBox2 As System.Windows.Forms.ComboBox
    Friend WithEvents ComboBox1 As System.Windows.Forms.ComboBox
    Friend WithEvents TextBox8 As System.Windows.Forms.TextBox
    Friend WithEvents Label8 As System.Windows.Forms.Label

End Class
