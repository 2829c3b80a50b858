<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class PrecambrianDBASE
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
        Me.RESDataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.TDataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.RockUnitDataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.CDataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.CompDataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.CratonDataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.SlatDataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.SlonDataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.LMADataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.HMADataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.IsoageDataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.MetDataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.AgeReferencesDataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.AgeDataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.BDataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.NDataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.PDataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.RDataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DDataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.IDataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Alfa95DataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.KDataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.SDataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Field24DataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.LambdaDataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ThetaDataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.PlatDataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.PlonDataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DpDataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DmDataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.A95DataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn1 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn2 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn3 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn4 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn5 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn6 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.AVDataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.AuthorsDataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.TitleDataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.JournalDataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.YearDataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.VolDataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.PagesDataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.CommentsDataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.RecalculationDataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Field47DataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.BindingSource2 = New System.Windows.Forms.BindingSource(Me.components)
        Me.PrecambrianDB_Aug2014DataSet1 = New GMAP2015.PrecambrianDB_Aug2014DataSet1()
        Me.BindingSource1 = New System.Windows.Forms.BindingSource(Me.components)
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.Button1 = New System.Windows.Forms.Button()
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
        Me.MenuStrip1 = New System.Windows.Forms.MenuStrip()
        Me.OrganizeToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.CopyToVGPFormatToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator1 = New System.Windows.Forms.ToolStripSeparator()
        Me.ExitToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me._2014_08_05_20_20TableAdapter1 = New GMAP2015.PrecambrianDB_Aug2014DataSet1TableAdapters._2014_08_05_20_20TableAdapter()
        CType(Me.DataGridView1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BindingSource2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PrecambrianDB_Aug2014DataSet1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BindingSource1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox1.SuspendLayout()
        Me.MenuStrip1.SuspendLayout()
        Me.SuspendLayout()
        '
        'DataGridView1
        '
        Me.DataGridView1.AutoGenerateColumns = False
        Me.DataGridView1.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.DataGridView1.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.IDDataGridViewTextBoxColumn, Me.RESDataGridViewTextBoxColumn, Me.TDataGridViewTextBoxColumn, Me.RockUnitDataGridViewTextBoxColumn, Me.CDataGridViewTextBoxColumn, Me.CompDataGridViewTextBoxColumn, Me.CratonDataGridViewTextBoxColumn, Me.SlatDataGridViewTextBoxColumn, Me.SlonDataGridViewTextBoxColumn, Me.LMADataGridViewTextBoxColumn, Me.HMADataGridViewTextBoxColumn, Me.IsoageDataGridViewTextBoxColumn, Me.MetDataGridViewTextBoxColumn, Me.AgeReferencesDataGridViewTextBoxColumn, Me.AgeDataGridViewTextBoxColumn, Me.BDataGridViewTextBoxColumn, Me.NDataGridViewTextBoxColumn, Me.PDataGridViewTextBoxColumn, Me.RDataGridViewTextBoxColumn, Me.DDataGridViewTextBoxColumn, Me.IDataGridViewTextBoxColumn, Me.Alfa95DataGridViewTextBoxColumn, Me.KDataGridViewTextBoxColumn, Me.SDataGridViewTextBoxColumn, Me.Field24DataGridViewTextBoxColumn, Me.LambdaDataGridViewTextBoxColumn, Me.ThetaDataGridViewTextBoxColumn, Me.PlatDataGridViewTextBoxColumn, Me.PlonDataGridViewTextBoxColumn, Me.DpDataGridViewTextBoxColumn, Me.DmDataGridViewTextBoxColumn, Me.A95DataGridViewTextBoxColumn, Me.DataGridViewTextBoxColumn1, Me.DataGridViewTextBoxColumn2, Me.DataGridViewTextBoxColumn3, Me.DataGridViewTextBoxColumn4, Me.DataGridViewTextBoxColumn5, Me.DataGridViewTextBoxColumn6, Me.AVDataGridViewTextBoxColumn, Me.AuthorsDataGridViewTextBoxColumn, Me.TitleDataGridViewTextBoxColumn, Me.JournalDataGridViewTextBoxColumn, Me.YearDataGridViewTextBoxColumn, Me.VolDataGridViewTextBoxColumn, Me.PagesDataGridViewTextBoxColumn, Me.CommentsDataGridViewTextBoxColumn, Me.RecalculationDataGridViewTextBoxColumn, Me.Field47DataGridViewTextBoxColumn})
        Me.DataGridView1.DataSource = Me.BindingSource2
        Me.DataGridView1.Location = New System.Drawing.Point(3, 120)
        Me.DataGridView1.Name = "DataGridView1"
        Me.DataGridView1.RowTemplate.Height = 24
        Me.DataGridView1.Size = New System.Drawing.Size(1005, 404)
        Me.DataGridView1.TabIndex = 0
        '
        'IDDataGridViewTextBoxColumn
        '
        Me.IDDataGridViewTextBoxColumn.DataPropertyName = "ID"
        Me.IDDataGridViewTextBoxColumn.HeaderText = "ID"
        Me.IDDataGridViewTextBoxColumn.Name = "IDDataGridViewTextBoxColumn"
        '
        'RESDataGridViewTextBoxColumn
        '
        Me.RESDataGridViewTextBoxColumn.DataPropertyName = "RES#"
        Me.RESDataGridViewTextBoxColumn.HeaderText = "RES#"
        Me.RESDataGridViewTextBoxColumn.Name = "RESDataGridViewTextBoxColumn"
        '
        'TDataGridViewTextBoxColumn
        '
        Me.TDataGridViewTextBoxColumn.DataPropertyName = "T"
        Me.TDataGridViewTextBoxColumn.HeaderText = "T"
        Me.TDataGridViewTextBoxColumn.Name = "TDataGridViewTextBoxColumn"
        '
        'RockUnitDataGridViewTextBoxColumn
        '
        Me.RockUnitDataGridViewTextBoxColumn.DataPropertyName = "Rock unit"
        Me.RockUnitDataGridViewTextBoxColumn.HeaderText = "Rock unit"
        Me.RockUnitDataGridViewTextBoxColumn.Name = "RockUnitDataGridViewTextBoxColumn"
        '
        'CDataGridViewTextBoxColumn
        '
        Me.CDataGridViewTextBoxColumn.DataPropertyName = "C"
        Me.CDataGridViewTextBoxColumn.HeaderText = "C"
        Me.CDataGridViewTextBoxColumn.Name = "CDataGridViewTextBoxColumn"
        '
        'CompDataGridViewTextBoxColumn
        '
        Me.CompDataGridViewTextBoxColumn.DataPropertyName = "Comp"
        Me.CompDataGridViewTextBoxColumn.HeaderText = "Comp"
        Me.CompDataGridViewTextBoxColumn.Name = "CompDataGridViewTextBoxColumn"
        '
        'CratonDataGridViewTextBoxColumn
        '
        Me.CratonDataGridViewTextBoxColumn.DataPropertyName = "Craton"
        Me.CratonDataGridViewTextBoxColumn.HeaderText = "Craton"
        Me.CratonDataGridViewTextBoxColumn.Name = "CratonDataGridViewTextBoxColumn"
        '
        'SlatDataGridViewTextBoxColumn
        '
        Me.SlatDataGridViewTextBoxColumn.DataPropertyName = "Slat"
        Me.SlatDataGridViewTextBoxColumn.HeaderText = "Slat"
        Me.SlatDataGridViewTextBoxColumn.Name = "SlatDataGridViewTextBoxColumn"
        '
        'SlonDataGridViewTextBoxColumn
        '
        Me.SlonDataGridViewTextBoxColumn.DataPropertyName = "Slon"
        Me.SlonDataGridViewTextBoxColumn.HeaderText = "Slon"
        Me.SlonDataGridViewTextBoxColumn.Name = "SlonDataGridViewTextBoxColumn"
        '
        'LMADataGridViewTextBoxColumn
        '
        Me.LMADataGridViewTextBoxColumn.DataPropertyName = "LMA"
        Me.LMADataGridViewTextBoxColumn.HeaderText = "LMA"
        Me.LMADataGridViewTextBoxColumn.Name = "LMADataGridViewTextBoxColumn"
        '
        'HMADataGridViewTextBoxColumn
        '
        Me.HMADataGridViewTextBoxColumn.DataPropertyName = "HMA"
        Me.HMADataGridViewTextBoxColumn.HeaderText = "HMA"
        Me.HMADataGridViewTextBoxColumn.Name = "HMADataGridViewTextBoxColumn"
        '
        'IsoageDataGridViewTextBoxColumn
        '
        Me.IsoageDataGridViewTextBoxColumn.DataPropertyName = "Isoage"
        Me.IsoageDataGridViewTextBoxColumn.HeaderText = "Isoage"
        Me.IsoageDataGridViewTextBoxColumn.Name = "IsoageDataGridViewTextBoxColumn"
        '
        'MetDataGridViewTextBoxColumn
        '
        Me.MetDataGridViewTextBoxColumn.DataPropertyName = "Met"
        Me.MetDataGridViewTextBoxColumn.HeaderText = "Met"
        Me.MetDataGridViewTextBoxColumn.Name = "MetDataGridViewTextBoxColumn"
        '
        'AgeReferencesDataGridViewTextBoxColumn
        '
        Me.AgeReferencesDataGridViewTextBoxColumn.DataPropertyName = "Age references"
        Me.AgeReferencesDataGridViewTextBoxColumn.HeaderText = "Age references"
        Me.AgeReferencesDataGridViewTextBoxColumn.Name = "AgeReferencesDataGridViewTextBoxColumn"
        '
        'AgeDataGridViewTextBoxColumn
        '
        Me.AgeDataGridViewTextBoxColumn.DataPropertyName = "Age"
        Me.AgeDataGridViewTextBoxColumn.HeaderText = "Age"
        Me.AgeDataGridViewTextBoxColumn.Name = "AgeDataGridViewTextBoxColumn"
        '
        'BDataGridViewTextBoxColumn
        '
        Me.BDataGridViewTextBoxColumn.DataPropertyName = "B"
        Me.BDataGridViewTextBoxColumn.HeaderText = "B"
        Me.BDataGridViewTextBoxColumn.Name = "BDataGridViewTextBoxColumn"
        '
        'NDataGridViewTextBoxColumn
        '
        Me.NDataGridViewTextBoxColumn.DataPropertyName = "N"
        Me.NDataGridViewTextBoxColumn.HeaderText = "N"
        Me.NDataGridViewTextBoxColumn.Name = "NDataGridViewTextBoxColumn"
        '
        'PDataGridViewTextBoxColumn
        '
        Me.PDataGridViewTextBoxColumn.DataPropertyName = "P"
        Me.PDataGridViewTextBoxColumn.HeaderText = "P"
        Me.PDataGridViewTextBoxColumn.Name = "PDataGridViewTextBoxColumn"
        '
        'RDataGridViewTextBoxColumn
        '
        Me.RDataGridViewTextBoxColumn.DataPropertyName = "R%"
        Me.RDataGridViewTextBoxColumn.HeaderText = "R%"
        Me.RDataGridViewTextBoxColumn.Name = "RDataGridViewTextBoxColumn"
        '
        'DDataGridViewTextBoxColumn
        '
        Me.DDataGridViewTextBoxColumn.DataPropertyName = "D"
        Me.DDataGridViewTextBoxColumn.HeaderText = "D"
        Me.DDataGridViewTextBoxColumn.Name = "DDataGridViewTextBoxColumn"
        '
        'IDataGridViewTextBoxColumn
        '
        Me.IDataGridViewTextBoxColumn.DataPropertyName = "I"
        Me.IDataGridViewTextBoxColumn.HeaderText = "I"
        Me.IDataGridViewTextBoxColumn.Name = "IDataGridViewTextBoxColumn"
        '
        'Alfa95DataGridViewTextBoxColumn
        '
        Me.Alfa95DataGridViewTextBoxColumn.DataPropertyName = "alfa95"
        Me.Alfa95DataGridViewTextBoxColumn.HeaderText = "alfa95"
        Me.Alfa95DataGridViewTextBoxColumn.Name = "Alfa95DataGridViewTextBoxColumn"
        '
        'KDataGridViewTextBoxColumn
        '
        Me.KDataGridViewTextBoxColumn.DataPropertyName = "k"
        Me.KDataGridViewTextBoxColumn.HeaderText = "k"
        Me.KDataGridViewTextBoxColumn.Name = "KDataGridViewTextBoxColumn"
        '
        'SDataGridViewTextBoxColumn
        '
        Me.SDataGridViewTextBoxColumn.DataPropertyName = "s"
        Me.SDataGridViewTextBoxColumn.HeaderText = "s"
        Me.SDataGridViewTextBoxColumn.Name = "SDataGridViewTextBoxColumn"
        '
        'Field24DataGridViewTextBoxColumn
        '
        Me.Field24DataGridViewTextBoxColumn.DataPropertyName = "Field24"
        Me.Field24DataGridViewTextBoxColumn.HeaderText = "Field24"
        Me.Field24DataGridViewTextBoxColumn.Name = "Field24DataGridViewTextBoxColumn"
        '
        'LambdaDataGridViewTextBoxColumn
        '
        Me.LambdaDataGridViewTextBoxColumn.DataPropertyName = "lambda"
        Me.LambdaDataGridViewTextBoxColumn.HeaderText = "lambda"
        Me.LambdaDataGridViewTextBoxColumn.Name = "LambdaDataGridViewTextBoxColumn"
        '
        'ThetaDataGridViewTextBoxColumn
        '
        Me.ThetaDataGridViewTextBoxColumn.DataPropertyName = "Theta"
        Me.ThetaDataGridViewTextBoxColumn.HeaderText = "Theta"
        Me.ThetaDataGridViewTextBoxColumn.Name = "ThetaDataGridViewTextBoxColumn"
        '
        'PlatDataGridViewTextBoxColumn
        '
        Me.PlatDataGridViewTextBoxColumn.DataPropertyName = "Plat"
        Me.PlatDataGridViewTextBoxColumn.HeaderText = "Plat"
        Me.PlatDataGridViewTextBoxColumn.Name = "PlatDataGridViewTextBoxColumn"
        '
        'PlonDataGridViewTextBoxColumn
        '
        Me.PlonDataGridViewTextBoxColumn.DataPropertyName = "Plon"
        Me.PlonDataGridViewTextBoxColumn.HeaderText = "Plon"
        Me.PlonDataGridViewTextBoxColumn.Name = "PlonDataGridViewTextBoxColumn"
        '
        'DpDataGridViewTextBoxColumn
        '
        Me.DpDataGridViewTextBoxColumn.DataPropertyName = "dp"
        Me.DpDataGridViewTextBoxColumn.HeaderText = "dp"
        Me.DpDataGridViewTextBoxColumn.Name = "DpDataGridViewTextBoxColumn"
        '
        'DmDataGridViewTextBoxColumn
        '
        Me.DmDataGridViewTextBoxColumn.DataPropertyName = "dm"
        Me.DmDataGridViewTextBoxColumn.HeaderText = "dm"
        Me.DmDataGridViewTextBoxColumn.Name = "DmDataGridViewTextBoxColumn"
        '
        'A95DataGridViewTextBoxColumn
        '
        Me.A95DataGridViewTextBoxColumn.DataPropertyName = "A95"
        Me.A95DataGridViewTextBoxColumn.HeaderText = "A95"
        Me.A95DataGridViewTextBoxColumn.Name = "A95DataGridViewTextBoxColumn"
        '
        'DataGridViewTextBoxColumn1
        '
        Me.DataGridViewTextBoxColumn1.DataPropertyName = "1"
        Me.DataGridViewTextBoxColumn1.HeaderText = "1"
        Me.DataGridViewTextBoxColumn1.Name = "DataGridViewTextBoxColumn1"
        '
        'DataGridViewTextBoxColumn2
        '
        Me.DataGridViewTextBoxColumn2.DataPropertyName = "2"
        Me.DataGridViewTextBoxColumn2.HeaderText = "2"
        Me.DataGridViewTextBoxColumn2.Name = "DataGridViewTextBoxColumn2"
        '
        'DataGridViewTextBoxColumn3
        '
        Me.DataGridViewTextBoxColumn3.DataPropertyName = "3"
        Me.DataGridViewTextBoxColumn3.HeaderText = "3"
        Me.DataGridViewTextBoxColumn3.Name = "DataGridViewTextBoxColumn3"
        '
        'DataGridViewTextBoxColumn4
        '
        Me.DataGridViewTextBoxColumn4.DataPropertyName = "4"
        Me.DataGridViewTextBoxColumn4.HeaderText = "4"
        Me.DataGridViewTextBoxColumn4.Name = "DataGridViewTextBoxColumn4"
        '
        'DataGridViewTextBoxColumn5
        '
        Me.DataGridViewTextBoxColumn5.DataPropertyName = "5"
        Me.DataGridViewTextBoxColumn5.HeaderText = "5"
        Me.DataGridViewTextBoxColumn5.Name = "DataGridViewTextBoxColumn5"
        '
        'DataGridViewTextBoxColumn6
        '
        Me.DataGridViewTextBoxColumn6.DataPropertyName = "6"
        Me.DataGridViewTextBoxColumn6.HeaderText = "6"
        Me.DataGridViewTextBoxColumn6.Name = "DataGridViewTextBoxColumn6"
        '
        'AVDataGridViewTextBoxColumn
        '
        Me.AVDataGridViewTextBoxColumn.DataPropertyName = "AV"
        Me.AVDataGridViewTextBoxColumn.HeaderText = "AV"
        Me.AVDataGridViewTextBoxColumn.Name = "AVDataGridViewTextBoxColumn"
        '
        'AuthorsDataGridViewTextBoxColumn
        '
        Me.AuthorsDataGridViewTextBoxColumn.DataPropertyName = "Authors"
        Me.AuthorsDataGridViewTextBoxColumn.HeaderText = "Authors"
        Me.AuthorsDataGridViewTextBoxColumn.Name = "AuthorsDataGridViewTextBoxColumn"
        '
        'TitleDataGridViewTextBoxColumn
        '
        Me.TitleDataGridViewTextBoxColumn.DataPropertyName = "Title"
        Me.TitleDataGridViewTextBoxColumn.HeaderText = "Title"
        Me.TitleDataGridViewTextBoxColumn.Name = "TitleDataGridViewTextBoxColumn"
        '
        'JournalDataGridViewTextBoxColumn
        '
        Me.JournalDataGridViewTextBoxColumn.DataPropertyName = "Journal"
        Me.JournalDataGridViewTextBoxColumn.HeaderText = "Journal"
        Me.JournalDataGridViewTextBoxColumn.Name = "JournalDataGridViewTextBoxColumn"
        '
        'YearDataGridViewTextBoxColumn
        '
        Me.YearDataGridViewTextBoxColumn.DataPropertyName = "Year"
        Me.YearDataGridViewTextBoxColumn.HeaderText = "Year"
        Me.YearDataGridViewTextBoxColumn.Name = "YearDataGridViewTextBoxColumn"
        '
        'VolDataGridViewTextBoxColumn
        '
        Me.VolDataGridViewTextBoxColumn.DataPropertyName = "Vol"
        Me.VolDataGridViewTextBoxColumn.HeaderText = "Vol"
        Me.VolDataGridViewTextBoxColumn.Name = "VolDataGridViewTextBoxColumn"
        '
        'PagesDataGridViewTextBoxColumn
        '
        Me.PagesDataGridViewTextBoxColumn.DataPropertyName = "Pages"
        Me.PagesDataGridViewTextBoxColumn.HeaderText = "Pages"
        Me.PagesDataGridViewTextBoxColumn.Name = "PagesDataGridViewTextBoxColumn"
        '
        'CommentsDataGridViewTextBoxColumn
        '
        Me.CommentsDataGridViewTextBoxColumn.DataPropertyName = "Comments"
        Me.CommentsDataGridViewTextBoxColumn.HeaderText = "Comments"
        Me.CommentsDataGridViewTextBoxColumn.Name = "CommentsDataGridViewTextBoxColumn"
        '
        'RecalculationDataGridViewTextBoxColumn
        '
        Me.RecalculationDataGridViewTextBoxColumn.DataPropertyName = "Recalculation"
        Me.RecalculationDataGridViewTextBoxColumn.HeaderText = "Recalculation"
        Me.RecalculationDataGridViewTextBoxColumn.Name = "RecalculationDataGridViewTextBoxColumn"
        '
        'Field47DataGridViewTextBoxColumn
        '
        Me.Field47DataGridViewTextBoxColumn.DataPropertyName = "Field47"
        Me.Field47DataGridViewTextBoxColumn.HeaderText = "Field47"
        Me.Field47DataGridViewTextBoxColumn.Name = "Field47DataGridViewTextBoxColumn"
        '
        'BindingSource2
        '
        Me.BindingSource2.DataMember = "_2014-08-05_20-20"
        Me.BindingSource2.DataSource = Me.PrecambrianDB_Aug2014DataSet1
        '
        'PrecambrianDB_Aug2014DataSet1
        '
        Me.PrecambrianDB_Aug2014DataSet1.DataSetName = "PrecambrianDB_Aug2014DataSet1"
        Me.PrecambrianDB_Aug2014DataSet1.SchemaSerializationMode = System.Data.SchemaSerializationMode.IncludeSchema
        '
        'BindingSource1
        '
        Me.BindingSource1.DataMember = "_2014-08-05_20-20"
        Me.BindingSource1.DataSource = Me.PrecambrianDB_Aug2014DataSet1
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.Button1)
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
        Me.GroupBox1.Location = New System.Drawing.Point(3, 41)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(1095, 73)
        Me.GroupBox1.TabIndex = 10
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "Filter Criteria"
        '
        'Button1
        '
        Me.Button1.Location = New System.Drawing.Point(884, 17)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(60, 36)
        Me.Button1.TabIndex = 23
        Me.Button1.Text = "Reset"
        Me.Button1.UseVisualStyleBackColor = True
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
        Me.Button2.Location = New System.Drawing.Point(814, 17)
        Me.Button2.Name = "Button2"
        Me.Button2.Size = New System.Drawing.Size(64, 36)
        Me.Button2.TabIndex = 18
        Me.Button2.Text = "Filter"
        Me.Button2.UseVisualStyleBackColor = True
        '
        'TextBox4
        '
        Me.TextBox4.Location = New System.Drawing.Point(731, 27)
        Me.TextBox4.Name = "TextBox4"
        Me.TextBox4.Size = New System.Drawing.Size(45, 20)
        Me.TextBox4.TabIndex = 17
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(682, 30)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(43, 13)
        Me.Label4.TabIndex = 16
        Me.Label4.Text = "Country"
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(564, 30)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(38, 13)
        Me.Label3.TabIndex = 15
        Me.Label3.Text = "Craton"
        '
        'TextBox3
        '
        Me.TextBox3.Location = New System.Drawing.Point(608, 27)
        Me.TextBox3.Name = "TextBox3"
        Me.TextBox3.Size = New System.Drawing.Size(61, 20)
        Me.TextBox3.TabIndex = 14
        '
        'TextBox2
        '
        Me.TextBox2.Location = New System.Drawing.Point(457, 27)
        Me.TextBox2.Name = "TextBox2"
        Me.TextBox2.Size = New System.Drawing.Size(95, 20)
        Me.TextBox2.TabIndex = 13
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(411, 30)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(46, 13)
        Me.Label2.TabIndex = 12
        Me.Label2.Text = "Authors "
        '
        'TextBox1
        '
        Me.TextBox1.Location = New System.Drawing.Point(358, 27)
        Me.TextBox1.Name = "TextBox1"
        Me.TextBox1.Size = New System.Drawing.Size(40, 20)
        Me.TextBox1.TabIndex = 11
        Me.TextBox1.Text = "1"
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(265, 30)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(87, 13)
        Me.Label1.TabIndex = 10
        Me.Label1.Text = "Q-Factor (1-7) >="
        '
        'MenuStrip1
        '
        Me.MenuStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.OrganizeToolStripMenuItem})
        Me.MenuStrip1.Location = New System.Drawing.Point(0, 0)
        Me.MenuStrip1.Name = "MenuStrip1"
        Me.MenuStrip1.Size = New System.Drawing.Size(1110, 24)
        Me.MenuStrip1.TabIndex = 11
        Me.MenuStrip1.Text = "MenuStrip1"
        '
        'OrganizeToolStripMenuItem
        '
        Me.OrganizeToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.CopyToVGPFormatToolStripMenuItem, Me.ToolStripSeparator1, Me.ExitToolStripMenuItem})
        Me.OrganizeToolStripMenuItem.Name = "OrganizeToolStripMenuItem"
        Me.OrganizeToolStripMenuItem.Size = New System.Drawing.Size(66, 20)
        Me.OrganizeToolStripMenuItem.Text = "Organize"
        '
        'CopyToVGPFormatToolStripMenuItem
        '
        Me.CopyToVGPFormatToolStripMenuItem.Name = "CopyToVGPFormatToolStripMenuItem"
        Me.CopyToVGPFormatToolStripMenuItem.Size = New System.Drawing.Size(182, 22)
        Me.CopyToVGPFormatToolStripMenuItem.Text = "Copy to VGP Format"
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
        '_2014_08_05_20_20TableAdapter1
        '
        Me._2014_08_05_20_20TableAdapter1.ClearBeforeFill = True
        '
        'PrecambrianDBASE
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1110, 473)
        Me.Controls.Add(Me.GroupBox1)
        Me.Controls.Add(Me.DataGridView1)
        Me.Controls.Add(Me.MenuStrip1)
        Me.MainMenuStrip = Me.MenuStrip1
        Me.Name = "PrecambrianDBASE"
        Me.Text = "PALEOMAGIA (Precambrian paleomagnetic database, Virtanen, Korhonen  and Mill" & _
    "er 2014) [GMAP Version is August 2014]"
        Me.WindowState = System.Windows.Forms.FormWindowState.Maximized
        CType(Me.DataGridView1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BindingSource2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PrecambrianDB_Aug2014DataSet1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BindingSource1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.MenuStrip1.ResumeLayout(False)
        Me.MenuStrip1.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents DataGridView1 As System.Windows.Forms.DataGridView
    Friend WithEvents BindingSource1 As System.Windows.Forms.BindingSource
    Friend WithEvents IDDataGridViewTextBoxColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents RESDataGridViewTextBoxColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents TDataGridViewTextBoxColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents RockUnitDataGridViewTextBoxColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents CDataGridViewTextBoxColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents CompDataGridViewTextBoxColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents CratonDataGridViewTextBoxColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents SlatDataGridViewTextBoxColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents SlonDataGridViewTextBoxColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents LMADataGridViewTextBoxColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents HMADataGridViewTextBoxColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents IsoageDataGridViewTextBoxColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents MetDataGridViewTextBoxColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents AgeReferencesDataGridViewTextBoxColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents AgeDataGridViewTextBoxColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents BDataGridViewTextBoxColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents NDataGridViewTextBoxColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents PDataGridViewTextBoxColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents RDataGridViewTextBoxColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DDataGridViewTextBoxColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents IDataGridViewTextBoxColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Alfa95DataGridViewTextBoxColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents KDataGridViewTextBoxColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents SDataGridViewTextBoxColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Field24DataGridViewTextBoxColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents LambdaDataGridViewTextBoxColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ThetaDataGridViewTextBoxColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents PlatDataGridViewTextBoxColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents PlonDataGridViewTextBoxColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DpDataGridViewTextBoxColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DmDataGridViewTextBoxColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents A95DataGridViewTextBoxColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn1 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn2 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn3 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn4 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn5 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn6 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents AVDataGridViewTextBoxColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents AuthorsDataGridViewTextBoxColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents TitleDataGridViewTextBoxColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents JournalDataGridViewTextBoxColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents YearDataGridViewTextBoxColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents VolDataGridViewTextBoxColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents PagesDataGridViewTextBoxColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents CommentsDataGridViewTextBoxColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents RecalculationDataGridViewTextBoxColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Field47DataGridViewTextBoxColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents TextBox4 As System.Windows.Forms.TextBox
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents TextBox3 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox2 As System.Windows.Forms.TextBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents TextBox1 As System.Windows.Forms.TextBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Button2 As System.Windows.Forms.Button
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents TextBox5 As System.Windows.Forms.TextBox
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents TextBox6 As System.Windows.Forms.TextBox
    Friend WithEvents Button1 As System.Windows.Forms.Button
    Friend WithEvents MenuStrip1 As System.Windows.Forms.MenuStrip
    Friend WithEvents OrganizeToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ExitToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents CopyToVGPFormatToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator1 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents PrecambrianDB_Aug2014DataSet1 As GMAP2015.PrecambrianDB_Aug2014DataSet1
    Friend WithEvents BindingSource2 As System.Windows.Forms.BindingSource
    Friend WithEvents _2014_08_05_20_20TableAdapter1 As GMAP2015.PrecambrianDB_Aug2014DataSet1TableAdapters._2014_08_05_20_20TableAdapter
End Class
