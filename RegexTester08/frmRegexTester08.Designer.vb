Option Strict On
Option Explicit On 
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmRegexTester08
    Inherits System.Windows.Forms.Form

    'Das Formular überschreibt den Löschvorgang, um die Komponentenliste zu bereinigen.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Wird vom Windows Form-Designer benötigt.
    Private components As System.ComponentModel.IContainer

    'Hinweis: Die folgende Prozedur ist für den Windows Form-Designer erforderlich.
    'Das Bearbeiten ist mit dem Windows Form-Designer möglich.  
    'Das Bearbeiten mit dem Code-Editor ist nicht möglich.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Dim DataGridViewCellStyle1 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle2 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle3 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle4 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle5 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle6 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmRegexTester08))
        Me.SaveFileDialog1 = New System.Windows.Forms.SaveFileDialog
        Me.SplitContainer7 = New System.Windows.Forms.SplitContainer
        Me.CaptionedSplitContainer1 = New System.Windows.Forms.CaptionedSplitContainer
        Me.SplitContainer1 = New System.Windows.Forms.SplitContainer
        Me.rtbSearchpattern = New RegexTester08.IndentRichTextBox
        Me.SampleBindingSource = New System.Windows.Forms.BindingSource(Me.components)
        Me.DTS = New RegexTester08.RegexDataSet
        Me.Label1 = New System.Windows.Forms.Label
        Me.SplitContainer2 = New System.Windows.Forms.SplitContainer
        Me.rtbComments = New System.Windows.Forms.RichTextBox
        Me.Label2 = New System.Windows.Forms.Label
        Me.OptionGrid = New System.Windows.Forms.DataGridView
        Me.CheckedDataGridViewCheckBoxColumn = New System.Windows.Forms.DataGridViewCheckBoxColumn
        Me.NameDataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.RgxOptionBindingSource = New System.Windows.Forms.BindingSource(Me.components)
        Me.MatchesSplitter = New System.Windows.Forms.CaptionedSplitContainer
        Me.CaptionedSplitContainer3 = New System.Windows.Forms.CaptionedSplitContainer
        Me.rtbReplacepattern = New System.Windows.Forms.RichTextBox
        Me.CaptionedSplitContainer4 = New System.Windows.Forms.CaptionedSplitContainer
        Me.rtbToParse = New System.Windows.Forms.RichTextBox
        Me.rtbReplaceResult = New System.Windows.Forms.RichTextBox
        Me.tlvMatches = New TreeListview.uclTreeListview
        Me.NumberColumn = New TreeListview.TreelistviewColumn
        Me.NameColumn = New TreeListview.TreelistviewColumn
        Me.ValueColumn = New TreeListview.TreelistviewColumn
        Me.DataGridView1 = New System.Windows.Forms.DataGridView
        Me.DescriptionDataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.MenuStripEx1 = New System.Windows.Forms.MenuStripEx
        Me.ToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem
        Me.ReloadToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.ChangeToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.SaveToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.QuitNoSaveToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.ParseToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.ReferenceToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.ManualToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.CloneSampleToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.ExportToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.ResetFontsToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.SplitContainer7.Panel1.SuspendLayout()
        Me.SplitContainer7.Panel2.SuspendLayout()
        Me.SplitContainer7.SuspendLayout()
        CType(Me.CaptionedSplitContainer1, System.Windows.Forms.SplitContainer).Panel1.SuspendLayout()
        CType(Me.CaptionedSplitContainer1, System.Windows.Forms.SplitContainer).Panel2.SuspendLayout()
        CType(Me.CaptionedSplitContainer1, System.Windows.Forms.Control).SuspendLayout()
        Me.SplitContainer1.Panel1.SuspendLayout()
        Me.SplitContainer1.Panel2.SuspendLayout()
        Me.SplitContainer1.SuspendLayout()
        CType(Me.SampleBindingSource, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DTS, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SplitContainer2.Panel1.SuspendLayout()
        Me.SplitContainer2.Panel2.SuspendLayout()
        Me.SplitContainer2.SuspendLayout()
        CType(Me.OptionGrid, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RgxOptionBindingSource, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.MatchesSplitter, System.Windows.Forms.SplitContainer).Panel1.SuspendLayout()
        CType(Me.MatchesSplitter, System.Windows.Forms.SplitContainer).Panel2.SuspendLayout()
        CType(Me.MatchesSplitter, System.Windows.Forms.Control).SuspendLayout()
        CType(Me.CaptionedSplitContainer3, System.Windows.Forms.SplitContainer).Panel1.SuspendLayout()
        CType(Me.CaptionedSplitContainer3, System.Windows.Forms.SplitContainer).Panel2.SuspendLayout()
        CType(Me.CaptionedSplitContainer3, System.Windows.Forms.Control).SuspendLayout()
        CType(Me.CaptionedSplitContainer4, System.Windows.Forms.SplitContainer).Panel1.SuspendLayout()
        CType(Me.CaptionedSplitContainer4, System.Windows.Forms.SplitContainer).Panel2.SuspendLayout()
        CType(Me.CaptionedSplitContainer4, System.Windows.Forms.Control).SuspendLayout()
        CType(Me.tlvMatches, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DataGridView1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.MenuStripEx1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.MenuStripEx1.SuspendLayout()
        Me.SuspendLayout()
        '
        'SaveFileDialog1
        '
        Me.SaveFileDialog1.Filter = "Xml|*.Xml|all files|*.*"
        Me.SaveFileDialog1.OverwritePrompt = False
        '
        'SplitContainer7
        '
        Me.SplitContainer7.Dock = System.Windows.Forms.DockStyle.Fill
        Me.SplitContainer7.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.SplitContainer7.Location = New System.Drawing.Point(0, 24)
        Me.SplitContainer7.Name = "SplitContainer7"
        '
        'SplitContainer7.Panel1
        '
        Me.SplitContainer7.Panel1.Controls.Add(Me.CaptionedSplitContainer1)
        '
        'SplitContainer7.Panel2
        '
        Me.SplitContainer7.Panel2.Controls.Add(Me.DataGridView1)
        Me.SplitContainer7.Size = New System.Drawing.Size(637, 437)
        Me.SplitContainer7.SplitterDistance = 498
        Me.SplitContainer7.SplitterWidth = 10
        Me.SplitContainer7.TabIndex = 10
        '
        'CaptionedSplitContainer1
        '
        Me.CaptionedSplitContainer1.Dock = System.Windows.Forms.DockStyle.Fill
        CType(Me.CaptionedSplitContainer1, System.Windows.Forms.Control).Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.CaptionedSplitContainer1.Location = New System.Drawing.Point(0, 0)
        Me.CaptionedSplitContainer1.Name = "CaptionedSplitContainer1"
        CType(Me.CaptionedSplitContainer1, System.Windows.Forms.SplitContainer).Orientation = System.Windows.Forms.Orientation.Horizontal
        '
        'CaptionedSplitContainer1.Panel1
        '
        CType(Me.CaptionedSplitContainer1, System.Windows.Forms.SplitContainer).Panel1.Controls.Add(Me.SplitContainer1)
        '
        'CaptionedSplitContainer1.Panel2
        '
        CType(Me.CaptionedSplitContainer1, System.Windows.Forms.SplitContainer).Panel2.Controls.Add(Me.MatchesSplitter)
        CType(Me.CaptionedSplitContainer1, System.Windows.Forms.Control).Size = New System.Drawing.Size(498, 437)
        CType(Me.CaptionedSplitContainer1, System.Windows.Forms.SplitContainer).SplitterDistance = 120
        CType(Me.CaptionedSplitContainer1, System.Windows.Forms.SplitContainer).SplitterWidth = 19
        CType(Me.CaptionedSplitContainer1, System.Windows.Forms.Control).TabIndex = 7
        Me.CaptionedSplitContainer1.Text = "Replacepattern"
        Me.CaptionedSplitContainer1.TextAlign = System.Drawing.StringAlignment.Near
        '
        'SplitContainer1
        '
        Me.SplitContainer1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.SplitContainer1.FixedPanel = System.Windows.Forms.FixedPanel.Panel2
        Me.SplitContainer1.Location = New System.Drawing.Point(0, 0)
        Me.SplitContainer1.Name = "SplitContainer1"
        '
        'SplitContainer1.Panel1
        '
        Me.SplitContainer1.Panel1.Controls.Add(Me.rtbSearchpattern)
        Me.SplitContainer1.Panel1.Controls.Add(Me.Label1)
        Me.SplitContainer1.Panel1.Font = New System.Drawing.Font("Courier New", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        '
        'SplitContainer1.Panel2
        '
        Me.SplitContainer1.Panel2.Controls.Add(Me.SplitContainer2)
        Me.SplitContainer1.Size = New System.Drawing.Size(498, 120)
        Me.SplitContainer1.SplitterDistance = 93
        Me.SplitContainer1.SplitterWidth = 10
        Me.SplitContainer1.TabIndex = 6
        '
        'rtbSearchpattern
        '
        Me.rtbSearchpattern.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.SampleBindingSource, "Searchpattern", True))
        Me.rtbSearchpattern.DetectUrls = False
        Me.rtbSearchpattern.Dock = System.Windows.Forms.DockStyle.Fill
        Me.rtbSearchpattern.Font = New System.Drawing.Font("Courier New", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rtbSearchpattern.HideSelection = False
        Me.rtbSearchpattern.Location = New System.Drawing.Point(0, 13)
        Me.rtbSearchpattern.Name = "rtbSearchpattern"
        Me.rtbSearchpattern.Size = New System.Drawing.Size(93, 107)
        Me.rtbSearchpattern.TabIndex = 5
        Me.rtbSearchpattern.Text = ""
        '
        'SampleBindingSource
        '
        Me.SampleBindingSource.DataMember = "Sample"
        Me.SampleBindingSource.DataSource = Me.DTS
        '
        'DTS
        '
        Me.DTS.DataSetName = "RegexDataSet"
        Me.DTS.SchemaSerializationMode = System.Data.SchemaSerializationMode.IncludeSchema
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Dock = System.Windows.Forms.DockStyle.Top
        Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Location = New System.Drawing.Point(0, 0)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(74, 13)
        Me.Label1.TabIndex = 7
        Me.Label1.Text = "Searchpattern"
        '
        'SplitContainer2
        '
        Me.SplitContainer2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.SplitContainer2.FixedPanel = System.Windows.Forms.FixedPanel.Panel2
        Me.SplitContainer2.Location = New System.Drawing.Point(0, 0)
        Me.SplitContainer2.Name = "SplitContainer2"
        '
        'SplitContainer2.Panel1
        '
        Me.SplitContainer2.Panel1.Controls.Add(Me.rtbComments)
        Me.SplitContainer2.Panel1.Controls.Add(Me.Label2)
        Me.SplitContainer2.Panel1.Font = New System.Drawing.Font("Courier New", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        '
        'SplitContainer2.Panel2
        '
        Me.SplitContainer2.Panel2.Controls.Add(Me.OptionGrid)
        Me.SplitContainer2.Size = New System.Drawing.Size(395, 120)
        Me.SplitContainer2.SplitterDistance = 229
        Me.SplitContainer2.SplitterWidth = 3
        Me.SplitContainer2.TabIndex = 9
        '
        'rtbComments
        '
        Me.rtbComments.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.SampleBindingSource, "Comment", True))
        Me.rtbComments.DetectUrls = False
        Me.rtbComments.Dock = System.Windows.Forms.DockStyle.Fill
        Me.rtbComments.Location = New System.Drawing.Point(0, 13)
        Me.rtbComments.Name = "rtbComments"
        Me.rtbComments.Size = New System.Drawing.Size(229, 107)
        Me.rtbComments.TabIndex = 0
        Me.rtbComments.Text = ""
        Me.rtbComments.WordWrap = False
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Dock = System.Windows.Forms.DockStyle.Top
        Me.Label2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.Label2.Location = New System.Drawing.Point(0, 0)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(62, 13)
        Me.Label2.TabIndex = 7
        Me.Label2.Text = "(Comments)"
        '
        'OptionGrid
        '
        Me.OptionGrid.AllowUserToAddRows = False
        Me.OptionGrid.AllowUserToDeleteRows = False
        Me.OptionGrid.AllowUserToResizeRows = False
        Me.OptionGrid.AutoGenerateColumns = False
        Me.OptionGrid.AutoSizeColumnsMode = System.Windows.Forms.DataGridViewAutoSizeColumnsMode.AllCells
        Me.OptionGrid.CellBorderStyle = System.Windows.Forms.DataGridViewCellBorderStyle.None
        Me.OptionGrid.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.OptionGrid.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.CheckedDataGridViewCheckBoxColumn, Me.NameDataGridViewTextBoxColumn})
        Me.OptionGrid.DataSource = Me.RgxOptionBindingSource
        DataGridViewCellStyle1.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle1.BackColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        DataGridViewCellStyle1.ForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle1.SelectionBackColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle1.SelectionForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle1.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.OptionGrid.DefaultCellStyle = DataGridViewCellStyle1
        Me.OptionGrid.Dock = System.Windows.Forms.DockStyle.Fill
        Me.OptionGrid.Location = New System.Drawing.Point(0, 0)
        Me.OptionGrid.Name = "OptionGrid"
        Me.OptionGrid.RowHeadersVisible = False
        Me.OptionGrid.RowTemplate.Height = 18
        Me.OptionGrid.Size = New System.Drawing.Size(163, 120)
        Me.OptionGrid.TabIndex = 8
        '
        'CheckedDataGridViewCheckBoxColumn
        '
        Me.CheckedDataGridViewCheckBoxColumn.DataPropertyName = "Checked"
        Me.CheckedDataGridViewCheckBoxColumn.HeaderText = ""
        Me.CheckedDataGridViewCheckBoxColumn.Name = "CheckedDataGridViewCheckBoxColumn"
        Me.CheckedDataGridViewCheckBoxColumn.Width = 5
        '
        'NameDataGridViewTextBoxColumn
        '
        Me.NameDataGridViewTextBoxColumn.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        Me.NameDataGridViewTextBoxColumn.DataPropertyName = "Name"
        Me.NameDataGridViewTextBoxColumn.HeaderText = "Options"
        Me.NameDataGridViewTextBoxColumn.Name = "NameDataGridViewTextBoxColumn"
        Me.NameDataGridViewTextBoxColumn.ReadOnly = True
        Me.NameDataGridViewTextBoxColumn.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        '
        'RgxOptionBindingSource
        '
        Me.RgxOptionBindingSource.DataMember = "RgxOption"
        Me.RgxOptionBindingSource.DataSource = Me.DTS
        '
        'MatchesSplitter
        '
        Me.MatchesSplitter.Dock = System.Windows.Forms.DockStyle.Fill
        Me.MatchesSplitter.FixedPanel = System.Windows.Forms.FixedPanel.Panel2
        Me.MatchesSplitter.Location = New System.Drawing.Point(0, 0)
        Me.MatchesSplitter.Name = "MatchesSplitter"
        CType(Me.MatchesSplitter, System.Windows.Forms.SplitContainer).Orientation = System.Windows.Forms.Orientation.Horizontal
        '
        'MatchesSplitter.Panel1
        '
        CType(Me.MatchesSplitter, System.Windows.Forms.SplitContainer).Panel1.Controls.Add(Me.CaptionedSplitContainer3)
        '
        'MatchesSplitter.Panel2
        '
        CType(Me.MatchesSplitter, System.Windows.Forms.SplitContainer).Panel2.Controls.Add(Me.tlvMatches)
        CType(Me.MatchesSplitter, System.Windows.Forms.Control).Size = New System.Drawing.Size(498, 298)
        CType(Me.MatchesSplitter, System.Windows.Forms.SplitContainer).SplitterDistance = 137
        CType(Me.MatchesSplitter, System.Windows.Forms.SplitContainer).SplitterWidth = 19
        CType(Me.MatchesSplitter, System.Windows.Forms.Control).TabIndex = 0
        Me.MatchesSplitter.Text = "Matches=Regex.Matches(ToParse, SearchPattern, Options)"
        Me.MatchesSplitter.TextAlign = System.Drawing.StringAlignment.Near
        '
        'CaptionedSplitContainer3
        '
        Me.CaptionedSplitContainer3.Dock = System.Windows.Forms.DockStyle.Fill
        Me.CaptionedSplitContainer3.Location = New System.Drawing.Point(0, 0)
        Me.CaptionedSplitContainer3.Name = "CaptionedSplitContainer3"
        CType(Me.CaptionedSplitContainer3, System.Windows.Forms.SplitContainer).Orientation = System.Windows.Forms.Orientation.Horizontal
        '
        'CaptionedSplitContainer3.Panel1
        '
        CType(Me.CaptionedSplitContainer3, System.Windows.Forms.SplitContainer).Panel1.Controls.Add(Me.rtbReplacepattern)
        '
        'CaptionedSplitContainer3.Panel2
        '
        CType(Me.CaptionedSplitContainer3, System.Windows.Forms.SplitContainer).Panel2.Controls.Add(Me.CaptionedSplitContainer4)
        CType(Me.CaptionedSplitContainer3, System.Windows.Forms.Control).Size = New System.Drawing.Size(498, 137)
        CType(Me.CaptionedSplitContainer3, System.Windows.Forms.SplitContainer).SplitterDistance = 25
        CType(Me.CaptionedSplitContainer3, System.Windows.Forms.SplitContainer).SplitterWidth = 19
        CType(Me.CaptionedSplitContainer3, System.Windows.Forms.Control).TabIndex = 0
        Me.CaptionedSplitContainer3.Text = "To Parse"
        Me.CaptionedSplitContainer3.TextAlign = System.Drawing.StringAlignment.Near
        '
        'rtbReplacepattern
        '
        Me.rtbReplacepattern.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.SampleBindingSource, "Replacepattern", True))
        Me.rtbReplacepattern.Dock = System.Windows.Forms.DockStyle.Fill
        Me.rtbReplacepattern.HideSelection = False
        Me.rtbReplacepattern.Location = New System.Drawing.Point(0, 0)
        Me.rtbReplacepattern.Name = "rtbReplacepattern"
        Me.rtbReplacepattern.Size = New System.Drawing.Size(498, 25)
        Me.rtbReplacepattern.TabIndex = 8
        Me.rtbReplacepattern.Text = ""
        '
        'CaptionedSplitContainer4
        '
        Me.CaptionedSplitContainer4.Dock = System.Windows.Forms.DockStyle.Fill
        Me.CaptionedSplitContainer4.Location = New System.Drawing.Point(0, 0)
        Me.CaptionedSplitContainer4.Name = "CaptionedSplitContainer4"
        CType(Me.CaptionedSplitContainer4, System.Windows.Forms.SplitContainer).Orientation = System.Windows.Forms.Orientation.Horizontal
        '
        'CaptionedSplitContainer4.Panel1
        '
        CType(Me.CaptionedSplitContainer4, System.Windows.Forms.SplitContainer).Panel1.Controls.Add(Me.rtbToParse)
        '
        'CaptionedSplitContainer4.Panel2
        '
        CType(Me.CaptionedSplitContainer4, System.Windows.Forms.SplitContainer).Panel2.Controls.Add(Me.rtbReplaceResult)
        CType(Me.CaptionedSplitContainer4, System.Windows.Forms.Control).Size = New System.Drawing.Size(498, 93)
        CType(Me.CaptionedSplitContainer4, System.Windows.Forms.SplitContainer).SplitterDistance = 42
        CType(Me.CaptionedSplitContainer4, System.Windows.Forms.SplitContainer).SplitterWidth = 19
        CType(Me.CaptionedSplitContainer4, System.Windows.Forms.Control).TabIndex = 0
        Me.CaptionedSplitContainer4.Text = "ReplaceResult=Regex.Replace(ToParse, SearchPattern, ReplacePattern, Options)"
        Me.CaptionedSplitContainer4.TextAlign = System.Drawing.StringAlignment.Near
        '
        'rtbToParse
        '
        Me.rtbToParse.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.SampleBindingSource, "ToParse", True))
        Me.rtbToParse.Dock = System.Windows.Forms.DockStyle.Fill
        Me.rtbToParse.HideSelection = False
        Me.rtbToParse.Location = New System.Drawing.Point(0, 0)
        Me.rtbToParse.Name = "rtbToParse"
        Me.rtbToParse.Size = New System.Drawing.Size(498, 42)
        Me.rtbToParse.TabIndex = 8
        Me.rtbToParse.Text = ""
        '
        'rtbReplaceResult
        '
        Me.rtbReplaceResult.Dock = System.Windows.Forms.DockStyle.Fill
        Me.rtbReplaceResult.HideSelection = False
        Me.rtbReplaceResult.Location = New System.Drawing.Point(0, 0)
        Me.rtbReplaceResult.Name = "rtbReplaceResult"
        Me.rtbReplaceResult.Size = New System.Drawing.Size(498, 32)
        Me.rtbReplaceResult.TabIndex = 9
        Me.rtbReplaceResult.Text = ""
        '
        'tlvMatches
        '
        Me.tlvMatches.Columns.Add(Me.NumberColumn)
        Me.tlvMatches.Columns.Add(Me.NameColumn)
        Me.tlvMatches.Columns.Add(Me.ValueColumn)
        Me.tlvMatches.Dock = System.Windows.Forms.DockStyle.Fill
        CType(Me.tlvMatches, System.Windows.Forms.Control).Font = New System.Drawing.Font("Courier New", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tlvMatches.HeadersHeight = 20
        Me.tlvMatches.ImageList = Nothing
        CType(Me.tlvMatches, System.Windows.Forms.Control).Location = New System.Drawing.Point(0, 0)
        CType(Me.tlvMatches, System.Windows.Forms.Control).Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        CType(Me.tlvMatches, System.Windows.Forms.Control).Name = "tlvMatches"
        CType(Me.tlvMatches, System.Windows.Forms.Control).Size = New System.Drawing.Size(498, 142)
        CType(Me.tlvMatches, System.Windows.Forms.Control).TabIndex = 7
        '
        'NumberColumn
        '
        Me.NumberColumn.DefaultCellStyle = DataGridViewCellStyle2
        Me.NumberColumn.HeaderText = "Number"
        Me.NumberColumn.Name = "NumberColumn"
        Me.NumberColumn.Width = 60
        '
        'NameColumn
        '
        Me.NameColumn.DefaultCellStyle = DataGridViewCellStyle3
        Me.NameColumn.HeaderText = "Name"
        Me.NameColumn.Name = "NameColumn"
        '
        'ValueColumn
        '
        Me.ValueColumn.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        Me.ValueColumn.DefaultCellStyle = DataGridViewCellStyle4
        Me.ValueColumn.HeaderText = "Value"
        Me.ValueColumn.Name = "ValueColumn"
        '
        'DataGridView1
        '
        Me.DataGridView1.AutoGenerateColumns = False
        DataGridViewCellStyle5.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle5.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle5.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle5.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle5.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle5.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle5.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.DataGridView1.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle5
        Me.DataGridView1.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.DataGridView1.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.DescriptionDataGridViewTextBoxColumn})
        Me.DataGridView1.DataSource = Me.SampleBindingSource
        DataGridViewCellStyle6.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle6.BackColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle6.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle6.ForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle6.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle6.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle6.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.DataGridView1.DefaultCellStyle = DataGridViewCellStyle6
        Me.DataGridView1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.DataGridView1.Location = New System.Drawing.Point(0, 0)
        Me.DataGridView1.Name = "DataGridView1"
        Me.DataGridView1.RowHeadersWidth = 25
        Me.DataGridView1.Size = New System.Drawing.Size(129, 437)
        Me.DataGridView1.TabIndex = 6
        '
        'DescriptionDataGridViewTextBoxColumn
        '
        Me.DescriptionDataGridViewTextBoxColumn.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        Me.DescriptionDataGridViewTextBoxColumn.DataPropertyName = "Description"
        Me.DescriptionDataGridViewTextBoxColumn.HeaderText = "Sample-Name"
        Me.DescriptionDataGridViewTextBoxColumn.Name = "DescriptionDataGridViewTextBoxColumn"
        '
        'MenuStripEx1
        '
        Me.MenuStripEx1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripMenuItem1, Me.ParseToolStripMenuItem, Me.ReferenceToolStripMenuItem, Me.ManualToolStripMenuItem, Me.CloneSampleToolStripMenuItem, Me.ExportToolStripMenuItem, Me.ResetFontsToolStripMenuItem})
        Me.MenuStripEx1.Location = New System.Drawing.Point(0, 0)
        Me.MenuStripEx1.Name = "MenuStripEx1"
        Me.MenuStripEx1.Size = New System.Drawing.Size(637, 24)
        Me.MenuStripEx1.TabIndex = 12
        Me.MenuStripEx1.Text = "MenuStripEx1"
        '
        'ToolStripMenuItem1
        '
        Me.ToolStripMenuItem1.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ReloadToolStripMenuItem, Me.ChangeToolStripMenuItem, Me.SaveToolStripMenuItem, Me.QuitNoSaveToolStripMenuItem})
        Me.ToolStripMenuItem1.Name = "ToolStripMenuItem1"
        Me.ToolStripMenuItem1.Size = New System.Drawing.Size(35, 20)
        Me.ToolStripMenuItem1.Text = "&File"
        '
        'ReloadToolStripMenuItem
        '
        Me.ReloadToolStripMenuItem.Name = "ReloadToolStripMenuItem"
        Me.ReloadToolStripMenuItem.Size = New System.Drawing.Size(143, 22)
        Me.ReloadToolStripMenuItem.Text = "&Reload"
        '
        'ChangeToolStripMenuItem
        '
        Me.ChangeToolStripMenuItem.Name = "ChangeToolStripMenuItem"
        Me.ChangeToolStripMenuItem.Size = New System.Drawing.Size(143, 22)
        Me.ChangeToolStripMenuItem.Text = "&Change..."
        '
        'SaveToolStripMenuItem
        '
        Me.SaveToolStripMenuItem.Name = "SaveToolStripMenuItem"
        Me.SaveToolStripMenuItem.Size = New System.Drawing.Size(143, 22)
        Me.SaveToolStripMenuItem.Text = "&Save"
        '
        'QuitNoSaveToolStripMenuItem
        '
        Me.QuitNoSaveToolStripMenuItem.Name = "QuitNoSaveToolStripMenuItem"
        Me.QuitNoSaveToolStripMenuItem.Size = New System.Drawing.Size(143, 22)
        Me.QuitNoSaveToolStripMenuItem.Text = "&Quit - no Save"
        '
        'ParseToolStripMenuItem
        '
        Me.ParseToolStripMenuItem.Name = "ParseToolStripMenuItem"
        Me.ParseToolStripMenuItem.Size = New System.Drawing.Size(50, 20)
        Me.ParseToolStripMenuItem.Text = "&Parse!"
        '
        'ReferenceToolStripMenuItem
        '
        Me.ReferenceToolStripMenuItem.Name = "ReferenceToolStripMenuItem"
        Me.ReferenceToolStripMenuItem.Size = New System.Drawing.Size(69, 20)
        Me.ReferenceToolStripMenuItem.Text = "&Reference"
        '
        'ManualToolStripMenuItem
        '
        Me.ManualToolStripMenuItem.Name = "ManualToolStripMenuItem"
        Me.ManualToolStripMenuItem.Size = New System.Drawing.Size(53, 20)
        Me.ManualToolStripMenuItem.Text = "&Manual"
        '
        'CloneSampleToolStripMenuItem
        '
        Me.CloneSampleToolStripMenuItem.Name = "CloneSampleToolStripMenuItem"
        Me.CloneSampleToolStripMenuItem.Size = New System.Drawing.Size(80, 20)
        Me.CloneSampleToolStripMenuItem.Text = "&CloneSample"
        '
        'ExportToolStripMenuItem
        '
        Me.ExportToolStripMenuItem.Name = "ExportToolStripMenuItem"
        Me.ExportToolStripMenuItem.Size = New System.Drawing.Size(51, 20)
        Me.ExportToolStripMenuItem.Text = "E&xport"
        '
        'ResetFontsToolStripMenuItem
        '
        Me.ResetFontsToolStripMenuItem.Name = "ResetFontsToolStripMenuItem"
        Me.ResetFontsToolStripMenuItem.Size = New System.Drawing.Size(74, 20)
        Me.ResetFontsToolStripMenuItem.Text = "ResetF&onts"
        '
        'frmRegexTester08
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(637, 461)
        Me.Controls.Add(Me.SplitContainer7)
        Me.Controls.Add(Me.MenuStripEx1)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "frmRegexTester08"
        Me.Text = "RegexTester08"
        Me.WindowState = System.Windows.Forms.FormWindowState.Maximized
        Me.SplitContainer7.Panel1.ResumeLayout(False)
        Me.SplitContainer7.Panel2.ResumeLayout(False)
        Me.SplitContainer7.ResumeLayout(False)
        CType(Me.CaptionedSplitContainer1, System.Windows.Forms.SplitContainer).Panel1.ResumeLayout(False)
        CType(Me.CaptionedSplitContainer1, System.Windows.Forms.SplitContainer).Panel2.ResumeLayout(False)
        CType(Me.CaptionedSplitContainer1, System.Windows.Forms.Control).ResumeLayout(False)
        Me.SplitContainer1.Panel1.ResumeLayout(False)
        Me.SplitContainer1.Panel1.PerformLayout()
        Me.SplitContainer1.Panel2.ResumeLayout(False)
        Me.SplitContainer1.ResumeLayout(False)
        CType(Me.SampleBindingSource, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DTS, System.ComponentModel.ISupportInitialize).EndInit()
        Me.SplitContainer2.Panel1.ResumeLayout(False)
        Me.SplitContainer2.Panel1.PerformLayout()
        Me.SplitContainer2.Panel2.ResumeLayout(False)
        Me.SplitContainer2.ResumeLayout(False)
        CType(Me.OptionGrid, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RgxOptionBindingSource, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.MatchesSplitter, System.Windows.Forms.SplitContainer).Panel1.ResumeLayout(False)
        CType(Me.MatchesSplitter, System.Windows.Forms.SplitContainer).Panel2.ResumeLayout(False)
        CType(Me.MatchesSplitter, System.Windows.Forms.Control).ResumeLayout(False)
        CType(Me.CaptionedSplitContainer3, System.Windows.Forms.SplitContainer).Panel1.ResumeLayout(False)
        CType(Me.CaptionedSplitContainer3, System.Windows.Forms.SplitContainer).Panel2.ResumeLayout(False)
        CType(Me.CaptionedSplitContainer3, System.Windows.Forms.Control).ResumeLayout(False)
        CType(Me.CaptionedSplitContainer4, System.Windows.Forms.SplitContainer).Panel1.ResumeLayout(False)
        CType(Me.CaptionedSplitContainer4, System.Windows.Forms.SplitContainer).Panel2.ResumeLayout(False)
        CType(Me.CaptionedSplitContainer4, System.Windows.Forms.Control).ResumeLayout(False)
        CType(Me.tlvMatches, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DataGridView1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.MenuStripEx1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.MenuStripEx1.ResumeLayout(False)
        Me.MenuStripEx1.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents SampleBindingSource As System.Windows.Forms.BindingSource
    Friend WithEvents DTS As RegexTester08.RegexDataSet
    Friend WithEvents SaveFileDialog1 As System.Windows.Forms.SaveFileDialog
    Friend WithEvents SplitContainer7 As System.Windows.Forms.SplitContainer
    Friend WithEvents DataGridView1 As System.Windows.Forms.DataGridView
    Friend WithEvents CaptionedSplitContainer1 As System.Windows.Forms.CaptionedSplitContainer
    Friend WithEvents rtbSearchpattern As RegexTester08.IndentRichTextBox
    Friend WithEvents MatchesSplitter As System.Windows.Forms.CaptionedSplitContainer
    Friend WithEvents CaptionedSplitContainer3 As System.Windows.Forms.CaptionedSplitContainer
    Friend WithEvents rtbReplacepattern As System.Windows.Forms.RichTextBox
    Friend WithEvents CaptionedSplitContainer4 As System.Windows.Forms.CaptionedSplitContainer
    Friend WithEvents rtbToParse As System.Windows.Forms.RichTextBox
    Friend WithEvents rtbReplaceResult As System.Windows.Forms.RichTextBox
    Friend WithEvents tlvMatches As TreeListview.uclTreeListview
    Friend WithEvents NumberColumn As TreeListview.TreelistviewColumn
    Friend WithEvents NameColumn As TreeListview.TreelistviewColumn
    Friend WithEvents ValueColumn As TreeListview.TreelistviewColumn
    Friend WithEvents SplitContainer1 As System.Windows.Forms.SplitContainer
    Friend WithEvents rtbComments As System.Windows.Forms.RichTextBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents MenuStripEx1 As System.Windows.Forms.MenuStripEx
    Friend WithEvents ToolStripMenuItem1 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ReloadToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ChangeToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents SaveToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents QuitNoSaveToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ParseToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ReferenceToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ManualToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents CloneSampleToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ExportToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents OptionGrid As System.Windows.Forms.DataGridView
    Friend WithEvents RgxOptionBindingSource As System.Windows.Forms.BindingSource
    Friend WithEvents SplitContainer2 As System.Windows.Forms.SplitContainer
    Friend WithEvents CheckedDataGridViewCheckBoxColumn As System.Windows.Forms.DataGridViewCheckBoxColumn
    Friend WithEvents NameDataGridViewTextBoxColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ResetFontsToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents DescriptionDataGridViewTextBoxColumn As System.Windows.Forms.DataGridViewTextBoxColumn

End Class
