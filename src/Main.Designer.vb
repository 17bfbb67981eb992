<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Main
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Main))
        Dim DataGridViewCellStyle1 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle2 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle3 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle4 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle5 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle6 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle7 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle8 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle9 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle10 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Me.OuterSContainer = New System.Windows.Forms.SplitContainer
        Me.AddSource = New System.Windows.Forms.Button
        Me.TableDataLabel = New System.Windows.Forms.TableLayoutPanel
        Me.SourceDescription = New System.Windows.Forms.Label
        Me.SourceGrid = New System.Windows.Forms.DataGridView
        Me.SDelete = New System.Windows.Forms.DataGridViewButtonColumn
        Me.InnerSContainer = New System.Windows.Forms.SplitContainer
        Me.AddConversionStep = New System.Windows.Forms.Button
        Me.TableDataLabel2 = New System.Windows.Forms.TableLayoutPanel
        Me.ConversionGrid = New System.Windows.Forms.DataGridView
        Me.Up = New System.Windows.Forms.DataGridViewButtonColumn
        Me.Down = New System.Windows.Forms.DataGridViewButtonColumn
        Me.Delete = New System.Windows.Forms.DataGridViewButtonColumn
        Me.ConversionDescription = New System.Windows.Forms.Label
        Me.Splitter1 = New System.Windows.Forms.Splitter
        Me.TableDataLabel3 = New System.Windows.Forms.TableLayoutPanel
        Me.ResultsGrid = New System.Windows.Forms.DataGridView
        Me.TotalConversions = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DataGridViewTextBoxColumn6 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.TotalSpend = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.GrossRevenue = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.TotalProfit = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.AcquisitionCost = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.VisitorProfit = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Label2 = New System.Windows.Forms.Label
        Me.MenuStrip1 = New System.Windows.Forms.MenuStrip
        Me.FileToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.NewToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem
        Me.OpenToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.toolStripSeparator = New System.Windows.Forms.ToolStripSeparator
        Me.SaveToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.SaveAsToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.toolStripSeparator1 = New System.Windows.Forms.ToolStripSeparator
        Me.ExitToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripMenuItem3 = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripMenuItem4 = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripMenuItem5 = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripMenuItem6 = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripMenuItem7 = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripMenuItem8 = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripMenuItem9 = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripMenuItem10 = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripMenuItem11 = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripMenuItem12 = New System.Windows.Forms.ToolStripMenuItem
        Me.QuickHelpToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.SaveFile = New System.Windows.Forms.SaveFileDialog
        Me.OpenFile = New System.Windows.Forms.OpenFileDialog
        Me.GlobalTips = New System.Windows.Forms.ToolTip(Me.components)
        Me.SourceSelection = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.Organic = New System.Windows.Forms.ToolStripMenuItem
        Me.PPCGoogleContent = New System.Windows.Forms.ToolStripMenuItem
        Me.PPCGooglesSearch = New System.Windows.Forms.ToolStripMenuItem
        Me.PPCYahoo = New System.Windows.Forms.ToolStripMenuItem
        Me.PPCMicrosoft = New System.Windows.Forms.ToolStripMenuItem
        Me.PPCOther = New System.Windows.Forms.ToolStripMenuItem
        Me.PPI = New System.Windows.Forms.ToolStripMenuItem
        Me.Referral = New System.Windows.Forms.ToolStripMenuItem
        Me.Offline = New System.Windows.Forms.ToolStripMenuItem
        Me.Newsletter = New System.Windows.Forms.ToolStripMenuItem
        Me.NodeSelection = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.AttemptedHitsToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.SuccessfulHitsToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.InterestedVisitorsToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.AttemptedClicksToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.SuccessfulClicksToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.DownloadInitiationsToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.DownloadSuccessesToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.InstallInitiationsToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.InstallSuccessesToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.SuccessfulUsesToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.SaleInitiationsToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.SaleCompletionsToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.SupportInquiriesToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.ChargebacksToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.RefundsToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.ReferralsToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.OuterSContainer.Panel1.SuspendLayout()
        Me.OuterSContainer.Panel2.SuspendLayout()
        Me.OuterSContainer.SuspendLayout()
        Me.TableDataLabel.SuspendLayout()
        CType(Me.SourceGrid, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.InnerSContainer.Panel1.SuspendLayout()
        Me.InnerSContainer.Panel2.SuspendLayout()
        Me.InnerSContainer.SuspendLayout()
        Me.TableDataLabel2.SuspendLayout()
        CType(Me.ConversionGrid, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TableDataLabel3.SuspendLayout()
        CType(Me.ResultsGrid, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.MenuStrip1.SuspendLayout()
        Me.SourceSelection.SuspendLayout()
        Me.NodeSelection.SuspendLayout()
        Me.SuspendLayout()
        '
        'OuterSContainer
        '
        Me.OuterSContainer.BackColor = System.Drawing.SystemColors.Control
        Me.OuterSContainer.Dock = System.Windows.Forms.DockStyle.Fill
        Me.OuterSContainer.Location = New System.Drawing.Point(0, 24)
        Me.OuterSContainer.Name = "OuterSContainer"
        Me.OuterSContainer.Orientation = System.Windows.Forms.Orientation.Horizontal
        '
        'OuterSContainer.Panel1
        '
        Me.OuterSContainer.Panel1.Controls.Add(Me.AddSource)
        Me.OuterSContainer.Panel1.Controls.Add(Me.TableDataLabel)
        '
        'OuterSContainer.Panel2
        '
        Me.OuterSContainer.Panel2.Controls.Add(Me.InnerSContainer)
        Me.OuterSContainer.Size = New System.Drawing.Size(808, 538)
        Me.OuterSContainer.SplitterDistance = 139
        Me.OuterSContainer.TabIndex = 0
        '
        'AddSource
        '
        Me.AddSource.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.AddSource.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.AddSource.Location = New System.Drawing.Point(614, 4)
        Me.AddSource.Name = "AddSource"
        Me.AddSource.Size = New System.Drawing.Size(37, 23)
        Me.AddSource.TabIndex = 3
        Me.AddSource.Text = "+"
        Me.GlobalTips.SetToolTip(Me.AddSource, "New Source")
        Me.AddSource.UseVisualStyleBackColor = True
        '
        'TableDataLabel
        '
        Me.TableDataLabel.BackgroundImage = CType(resources.GetObject("TableDataLabel.BackgroundImage"), System.Drawing.Image)
        Me.TableDataLabel.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.TableDataLabel.ColumnCount = 1
        Me.TableDataLabel.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableDataLabel.Controls.Add(Me.SourceDescription, 0, 0)
        Me.TableDataLabel.Controls.Add(Me.SourceGrid, 0, 1)
        Me.TableDataLabel.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TableDataLabel.Location = New System.Drawing.Point(0, 0)
        Me.TableDataLabel.Name = "TableDataLabel"
        Me.TableDataLabel.RowCount = 2
        Me.TableDataLabel.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 29.0!))
        Me.TableDataLabel.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableDataLabel.Size = New System.Drawing.Size(808, 139)
        Me.TableDataLabel.TabIndex = 2
        '
        'SourceDescription
        '
        Me.SourceDescription.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.SourceDescription.BackColor = System.Drawing.Color.Transparent
        Me.SourceDescription.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.SourceDescription.ForeColor = System.Drawing.Color.MidnightBlue
        Me.SourceDescription.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.SourceDescription.Location = New System.Drawing.Point(3, 0)
        Me.SourceDescription.MaximumSize = New System.Drawing.Size(0, 29)
        Me.SourceDescription.MinimumSize = New System.Drawing.Size(0, 29)
        Me.SourceDescription.Name = "SourceDescription"
        Me.SourceDescription.Size = New System.Drawing.Size(802, 29)
        Me.SourceDescription.TabIndex = 1
        Me.SourceDescription.Text = "Visitor Sources"
        Me.SourceDescription.TextAlign = System.Drawing.ContentAlignment.BottomRight
        '
        'SourceGrid
        '
        Me.SourceGrid.BorderStyle = System.Windows.Forms.BorderStyle.None
        DataGridViewCellStyle1.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle1.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle1.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle1.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle1.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle1.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.SourceGrid.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle1
        Me.SourceGrid.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.SourceGrid.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.SDelete})
        DataGridViewCellStyle2.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle2.BackColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle2.ForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle2.SelectionBackColor = System.Drawing.Color.White
        DataGridViewCellStyle2.SelectionForeColor = System.Drawing.Color.Black
        DataGridViewCellStyle2.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.SourceGrid.DefaultCellStyle = DataGridViewCellStyle2
        Me.SourceGrid.Dock = System.Windows.Forms.DockStyle.Fill
        Me.SourceGrid.Location = New System.Drawing.Point(3, 32)
        Me.SourceGrid.Name = "SourceGrid"
        DataGridViewCellStyle3.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle3.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle3.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle3.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle3.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle3.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle3.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.SourceGrid.RowHeadersDefaultCellStyle = DataGridViewCellStyle3
        Me.SourceGrid.RowHeadersVisible = False
        Me.SourceGrid.Size = New System.Drawing.Size(802, 104)
        Me.SourceGrid.TabIndex = 0
        '
        'SDelete
        '
        Me.SDelete.HeaderText = "X"
        Me.SDelete.Name = "SDelete"
        '
        'InnerSContainer
        '
        Me.InnerSContainer.BackColor = System.Drawing.SystemColors.Control
        Me.InnerSContainer.Dock = System.Windows.Forms.DockStyle.Fill
        Me.InnerSContainer.Location = New System.Drawing.Point(0, 0)
        Me.InnerSContainer.Name = "InnerSContainer"
        Me.InnerSContainer.Orientation = System.Windows.Forms.Orientation.Horizontal
        '
        'InnerSContainer.Panel1
        '
        Me.InnerSContainer.Panel1.Controls.Add(Me.AddConversionStep)
        Me.InnerSContainer.Panel1.Controls.Add(Me.TableDataLabel2)
        Me.InnerSContainer.Panel1.Controls.Add(Me.Splitter1)
        Me.InnerSContainer.Panel1MinSize = 100
        '
        'InnerSContainer.Panel2
        '
        Me.InnerSContainer.Panel2.Controls.Add(Me.TableDataLabel3)
        Me.InnerSContainer.Panel2MinSize = 100
        Me.InnerSContainer.Size = New System.Drawing.Size(808, 395)
        Me.InnerSContainer.SplitterDistance = 271
        Me.InnerSContainer.TabIndex = 0
        '
        'AddConversionStep
        '
        Me.AddConversionStep.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.AddConversionStep.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.AddConversionStep.Location = New System.Drawing.Point(592, 5)
        Me.AddConversionStep.Name = "AddConversionStep"
        Me.AddConversionStep.Size = New System.Drawing.Size(37, 23)
        Me.AddConversionStep.TabIndex = 4
        Me.AddConversionStep.Text = "+"
        Me.GlobalTips.SetToolTip(Me.AddConversionStep, "New Step")
        Me.AddConversionStep.UseVisualStyleBackColor = True
        '
        'TableDataLabel2
        '
        Me.TableDataLabel2.BackgroundImage = CType(resources.GetObject("TableDataLabel2.BackgroundImage"), System.Drawing.Image)
        Me.TableDataLabel2.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.TableDataLabel2.ColumnCount = 1
        Me.TableDataLabel2.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableDataLabel2.Controls.Add(Me.ConversionGrid, 0, 1)
        Me.TableDataLabel2.Controls.Add(Me.ConversionDescription, 0, 0)
        Me.TableDataLabel2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TableDataLabel2.Location = New System.Drawing.Point(0, 1)
        Me.TableDataLabel2.Name = "TableDataLabel2"
        Me.TableDataLabel2.RowCount = 2
        Me.TableDataLabel2.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 29.0!))
        Me.TableDataLabel2.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableDataLabel2.Size = New System.Drawing.Size(808, 270)
        Me.TableDataLabel2.TabIndex = 3
        '
        'ConversionGrid
        '
        Me.ConversionGrid.BorderStyle = System.Windows.Forms.BorderStyle.None
        DataGridViewCellStyle4.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle4.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle4.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle4.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle4.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle4.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle4.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.ConversionGrid.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle4
        Me.ConversionGrid.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.ConversionGrid.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.Up, Me.Down, Me.Delete})
        DataGridViewCellStyle5.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle5.BackColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle5.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle5.ForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle5.SelectionBackColor = System.Drawing.Color.White
        DataGridViewCellStyle5.SelectionForeColor = System.Drawing.Color.Black
        DataGridViewCellStyle5.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.ConversionGrid.DefaultCellStyle = DataGridViewCellStyle5
        Me.ConversionGrid.Dock = System.Windows.Forms.DockStyle.Fill
        Me.ConversionGrid.Location = New System.Drawing.Point(3, 32)
        Me.ConversionGrid.Name = "ConversionGrid"
        DataGridViewCellStyle6.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle6.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle6.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle6.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle6.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle6.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle6.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.ConversionGrid.RowHeadersDefaultCellStyle = DataGridViewCellStyle6
        Me.ConversionGrid.RowHeadersVisible = False
        Me.ConversionGrid.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.CellSelect
        Me.ConversionGrid.Size = New System.Drawing.Size(802, 235)
        Me.ConversionGrid.TabIndex = 0
        '
        'Up
        '
        Me.Up.HeaderText = "Up"
        Me.Up.Name = "Up"
        '
        'Down
        '
        Me.Down.HeaderText = "Dn"
        Me.Down.Name = "Down"
        '
        'Delete
        '
        Me.Delete.HeaderText = "X"
        Me.Delete.Name = "Delete"
        '
        'ConversionDescription
        '
        Me.ConversionDescription.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.ConversionDescription.BackColor = System.Drawing.Color.Transparent
        Me.ConversionDescription.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ConversionDescription.ForeColor = System.Drawing.Color.DarkRed
        Me.ConversionDescription.Location = New System.Drawing.Point(3, 0)
        Me.ConversionDescription.MaximumSize = New System.Drawing.Size(0, 29)
        Me.ConversionDescription.MinimumSize = New System.Drawing.Size(0, 29)
        Me.ConversionDescription.Name = "ConversionDescription"
        Me.ConversionDescription.Size = New System.Drawing.Size(802, 29)
        Me.ConversionDescription.TabIndex = 1
        Me.ConversionDescription.Text = "Conversion Steps"
        Me.ConversionDescription.TextAlign = System.Drawing.ContentAlignment.BottomRight
        '
        'Splitter1
        '
        Me.Splitter1.BackColor = System.Drawing.SystemColors.ControlLight
        Me.Splitter1.Dock = System.Windows.Forms.DockStyle.Top
        Me.Splitter1.Location = New System.Drawing.Point(0, 0)
        Me.Splitter1.MinExtra = 5
        Me.Splitter1.Name = "Splitter1"
        Me.Splitter1.Size = New System.Drawing.Size(808, 1)
        Me.Splitter1.TabIndex = 0
        Me.Splitter1.TabStop = False
        '
        'TableDataLabel3
        '
        Me.TableDataLabel3.BackColor = System.Drawing.SystemColors.Control
        Me.TableDataLabel3.BackgroundImage = CType(resources.GetObject("TableDataLabel3.BackgroundImage"), System.Drawing.Image)
        Me.TableDataLabel3.ColumnCount = 1
        Me.TableDataLabel3.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableDataLabel3.Controls.Add(Me.ResultsGrid, 0, 1)
        Me.TableDataLabel3.Controls.Add(Me.Label2, 0, 0)
        Me.TableDataLabel3.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TableDataLabel3.Location = New System.Drawing.Point(0, 0)
        Me.TableDataLabel3.Name = "TableDataLabel3"
        Me.TableDataLabel3.RowCount = 2
        Me.TableDataLabel3.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 26.0!))
        Me.TableDataLabel3.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 50.0!))
        Me.TableDataLabel3.Size = New System.Drawing.Size(808, 120)
        Me.TableDataLabel3.TabIndex = 4
        '
        'ResultsGrid
        '
        Me.ResultsGrid.AllowUserToAddRows = False
        Me.ResultsGrid.AllowUserToDeleteRows = False
        DataGridViewCellStyle7.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle7.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle7.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle7.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle7.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle7.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle7.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.ResultsGrid.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle7
        Me.ResultsGrid.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.ResultsGrid.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.TotalConversions, Me.DataGridViewTextBoxColumn6, Me.TotalSpend, Me.GrossRevenue, Me.TotalProfit, Me.AcquisitionCost, Me.VisitorProfit})
        DataGridViewCellStyle8.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle8.BackColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle8.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle8.ForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle8.SelectionBackColor = System.Drawing.Color.White
        DataGridViewCellStyle8.SelectionForeColor = System.Drawing.Color.Black
        DataGridViewCellStyle8.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.ResultsGrid.DefaultCellStyle = DataGridViewCellStyle8
        Me.ResultsGrid.Dock = System.Windows.Forms.DockStyle.Fill
        Me.ResultsGrid.Location = New System.Drawing.Point(3, 29)
        Me.ResultsGrid.Name = "ResultsGrid"
        Me.ResultsGrid.ReadOnly = True
        DataGridViewCellStyle9.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle9.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle9.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle9.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle9.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle9.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle9.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.ResultsGrid.RowHeadersDefaultCellStyle = DataGridViewCellStyle9
        Me.ResultsGrid.RowHeadersVisible = False
        Me.ResultsGrid.RowTemplate.DefaultCellStyle.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        Me.ResultsGrid.RowTemplate.DefaultCellStyle.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.ResultsGrid.RowTemplate.DefaultCellStyle.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ResultsGrid.RowTemplate.DefaultCellStyle.Padding = New System.Windows.Forms.Padding(5)
        Me.ResultsGrid.RowTemplate.Height = 50
        Me.ResultsGrid.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.CellSelect
        Me.ResultsGrid.Size = New System.Drawing.Size(802, 88)
        Me.ResultsGrid.TabIndex = 0
        '
        'TotalConversions
        '
        DataGridViewCellStyle10.BackColor = System.Drawing.Color.SkyBlue
        Me.TotalConversions.DefaultCellStyle = DataGridViewCellStyle10
        Me.TotalConversions.HeaderText = "Profitable Events"
        Me.TotalConversions.Name = "TotalConversions"
        Me.TotalConversions.ReadOnly = True
        '
        'DataGridViewTextBoxColumn6
        '
        Me.DataGridViewTextBoxColumn6.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        Me.DataGridViewTextBoxColumn6.HeaderText = "Total Source Spend"
        Me.DataGridViewTextBoxColumn6.Name = "DataGridViewTextBoxColumn6"
        Me.DataGridViewTextBoxColumn6.ReadOnly = True
        '
        'TotalSpend
        '
        Me.TotalSpend.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        Me.TotalSpend.HeaderText = "Total Spend (Add Conversion)"
        Me.TotalSpend.Name = "TotalSpend"
        Me.TotalSpend.ReadOnly = True
        '
        'GrossRevenue
        '
        Me.GrossRevenue.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        Me.GrossRevenue.HeaderText = "Gross Revenue"
        Me.GrossRevenue.Name = "GrossRevenue"
        Me.GrossRevenue.ReadOnly = True
        '
        'TotalProfit
        '
        Me.TotalProfit.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        Me.TotalProfit.HeaderText = "Total Profit"
        Me.TotalProfit.Name = "TotalProfit"
        Me.TotalProfit.ReadOnly = True
        '
        'AcquisitionCost
        '
        Me.AcquisitionCost.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        Me.AcquisitionCost.HeaderText = "Final Step Conversion Cost"
        Me.AcquisitionCost.Name = "AcquisitionCost"
        Me.AcquisitionCost.ReadOnly = True
        '
        'VisitorProfit
        '
        Me.VisitorProfit.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        Me.VisitorProfit.HeaderText = "Profit Per Initial Visitor"
        Me.VisitorProfit.Name = "VisitorProfit"
        Me.VisitorProfit.ReadOnly = True
        '
        'Label2
        '
        Me.Label2.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label2.BackColor = System.Drawing.Color.Transparent
        Me.Label2.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.ForeColor = System.Drawing.Color.DarkGreen
        Me.Label2.Location = New System.Drawing.Point(3, 0)
        Me.Label2.MaximumSize = New System.Drawing.Size(0, 29)
        Me.Label2.MinimumSize = New System.Drawing.Size(0, 29)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(802, 29)
        Me.Label2.TabIndex = 1
        Me.Label2.Text = "Results"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.BottomLeft
        '
        'MenuStrip1
        '
        Me.MenuStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.FileToolStripMenuItem, Me.ToolStripMenuItem3, Me.QuickHelpToolStripMenuItem})
        Me.MenuStrip1.Location = New System.Drawing.Point(0, 0)
        Me.MenuStrip1.Name = "MenuStrip1"
        Me.MenuStrip1.Size = New System.Drawing.Size(808, 24)
        Me.MenuStrip1.TabIndex = 1
        Me.MenuStrip1.Text = "MenuStrip1"
        '
        'FileToolStripMenuItem
        '
        Me.FileToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.NewToolStripMenuItem, Me.ToolStripMenuItem1, Me.OpenToolStripMenuItem, Me.toolStripSeparator, Me.SaveToolStripMenuItem, Me.SaveAsToolStripMenuItem, Me.toolStripSeparator1, Me.ExitToolStripMenuItem})
        Me.FileToolStripMenuItem.Name = "FileToolStripMenuItem"
        Me.FileToolStripMenuItem.Size = New System.Drawing.Size(35, 20)
        Me.FileToolStripMenuItem.Text = "&File"
        '
        'NewToolStripMenuItem
        '
        Me.NewToolStripMenuItem.Image = CType(resources.GetObject("NewToolStripMenuItem.Image"), System.Drawing.Image)
        Me.NewToolStripMenuItem.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.NewToolStripMenuItem.Name = "NewToolStripMenuItem"
        Me.NewToolStripMenuItem.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.N), System.Windows.Forms.Keys)
        Me.NewToolStripMenuItem.Size = New System.Drawing.Size(206, 22)
        Me.NewToolStripMenuItem.Text = "&New"
        '
        'ToolStripMenuItem1
        '
        Me.ToolStripMenuItem1.Image = CType(resources.GetObject("ToolStripMenuItem1.Image"), System.Drawing.Image)
        Me.ToolStripMenuItem1.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripMenuItem1.Name = "ToolStripMenuItem1"
        Me.ToolStripMenuItem1.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.W), System.Windows.Forms.Keys)
        Me.ToolStripMenuItem1.Size = New System.Drawing.Size(206, 22)
        Me.ToolStripMenuItem1.Text = "&Welcome Screen"
        '
        'OpenToolStripMenuItem
        '
        Me.OpenToolStripMenuItem.Image = CType(resources.GetObject("OpenToolStripMenuItem.Image"), System.Drawing.Image)
        Me.OpenToolStripMenuItem.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.OpenToolStripMenuItem.Name = "OpenToolStripMenuItem"
        Me.OpenToolStripMenuItem.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.O), System.Windows.Forms.Keys)
        Me.OpenToolStripMenuItem.Size = New System.Drawing.Size(206, 22)
        Me.OpenToolStripMenuItem.Text = "&Open"
        '
        'toolStripSeparator
        '
        Me.toolStripSeparator.Name = "toolStripSeparator"
        Me.toolStripSeparator.Size = New System.Drawing.Size(203, 6)
        '
        'SaveToolStripMenuItem
        '
        Me.SaveToolStripMenuItem.Image = CType(resources.GetObject("SaveToolStripMenuItem.Image"), System.Drawing.Image)
        Me.SaveToolStripMenuItem.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.SaveToolStripMenuItem.Name = "SaveToolStripMenuItem"
        Me.SaveToolStripMenuItem.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.S), System.Windows.Forms.Keys)
        Me.SaveToolStripMenuItem.Size = New System.Drawing.Size(206, 22)
        Me.SaveToolStripMenuItem.Text = "&Save"
        '
        'SaveAsToolStripMenuItem
        '
        Me.SaveAsToolStripMenuItem.Name = "SaveAsToolStripMenuItem"
        Me.SaveAsToolStripMenuItem.Size = New System.Drawing.Size(206, 22)
        Me.SaveAsToolStripMenuItem.Text = "Save &As"
        '
        'toolStripSeparator1
        '
        Me.toolStripSeparator1.Name = "toolStripSeparator1"
        Me.toolStripSeparator1.Size = New System.Drawing.Size(203, 6)
        '
        'ExitToolStripMenuItem
        '
        Me.ExitToolStripMenuItem.Name = "ExitToolStripMenuItem"
        Me.ExitToolStripMenuItem.Size = New System.Drawing.Size(206, 22)
        Me.ExitToolStripMenuItem.Text = "E&xit"
        '
        'ToolStripMenuItem3
        '
        Me.ToolStripMenuItem3.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripMenuItem4, Me.ToolStripMenuItem5, Me.ToolStripMenuItem6, Me.ToolStripMenuItem7, Me.ToolStripMenuItem8, Me.ToolStripMenuItem9, Me.ToolStripMenuItem10, Me.ToolStripMenuItem11, Me.ToolStripMenuItem12})
        Me.ToolStripMenuItem3.Name = "ToolStripMenuItem3"
        Me.ToolStripMenuItem3.Size = New System.Drawing.Size(77, 20)
        Me.ToolStripMenuItem3.Text = "EvteVio"
        '
        'ToolStripMenuItem4
        '
        Me.ToolStripMenuItem4.Name = "ToolStripMenuItem4"
        Me.ToolStripMenuItem4.Size = New System.Drawing.Size(192, 22)
        Me.ToolStripMenuItem4.Text = "Computers"
        '
        'ToolStripMenuItem5
        '
        Me.ToolStripMenuItem5.Name = "ToolStripMenuItem5"
        Me.ToolStripMenuItem5.Size = New System.Drawing.Size(192, 22)
        Me.ToolStripMenuItem5.Text = "Money"
        '
        'ToolStripMenuItem6
        '
        Me.ToolStripMenuItem6.Name = "ToolStripMenuItem6"
        Me.ToolStripMenuItem6.Size = New System.Drawing.Size(192, 22)
        Me.ToolStripMenuItem6.Text = "Marketing"
        '
        'ToolStripMenuItem7
        '
        Me.ToolStripMenuItem7.Name = "ToolStripMenuItem7"
        Me.ToolStripMenuItem7.Size = New System.Drawing.Size(192, 22)
        Me.ToolStripMenuItem7.Text = "Home"
        '
        'ToolStripMenuItem8
        '
        Me.ToolStripMenuItem8.Name = "ToolStripMenuItem8"
        Me.ToolStripMenuItem8.Size = New System.Drawing.Size(192, 22)
        Me.ToolStripMenuItem8.Text = "Health"
        '
        'ToolStripMenuItem9
        '
        Me.ToolStripMenuItem9.Name = "ToolStripMenuItem9"
        Me.ToolStripMenuItem9.Size = New System.Drawing.Size(192, 22)
        Me.ToolStripMenuItem9.Text = "Entertainment"
        '
        'ToolStripMenuItem10
        '
        Me.ToolStripMenuItem10.Name = "ToolStripMenuItem10"
        Me.ToolStripMenuItem10.Size = New System.Drawing.Size(192, 22)
        Me.ToolStripMenuItem10.Text = "Sports and Recreation"
        '
        'ToolStripMenuItem11
        '
        Me.ToolStripMenuItem11.Name = "ToolStripMenuItem11"
        Me.ToolStripMenuItem11.Size = New System.Drawing.Size(192, 22)
        Me.ToolStripMenuItem11.Text = "Society and Culture"
        '
        'ToolStripMenuItem12
        '
        Me.ToolStripMenuItem12.Name = "ToolStripMenuItem12"
        Me.ToolStripMenuItem12.Size = New System.Drawing.Size(192, 22)
        Me.ToolStripMenuItem12.Text = "Business to Business"
        '
        'QuickHelpToolStripMenuItem
        '
        Me.QuickHelpToolStripMenuItem.Image = CType(resources.GetObject("QuickHelpToolStripMenuItem.Image"), System.Drawing.Image)
        Me.QuickHelpToolStripMenuItem.Name = "QuickHelpToolStripMenuItem"
        Me.QuickHelpToolStripMenuItem.Size = New System.Drawing.Size(85, 20)
        Me.QuickHelpToolStripMenuItem.Text = "Quick Help"
        '
        'SaveFile
        '
        Me.SaveFile.Filter = "Conversion Data (*.zvt)|*.zvt"
        '
        'OpenFile
        '
        Me.OpenFile.DefaultExt = "zvt"
        Me.OpenFile.Filter = "Conversion Data (*.zvt)|*.zvt"
        '
        'SourceSelection
        '
        Me.SourceSelection.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.Organic, Me.PPCGoogleContent, Me.PPCGooglesSearch, Me.PPCYahoo, Me.PPCMicrosoft, Me.PPCOther, Me.PPI, Me.Referral, Me.Offline, Me.Newsletter})
        Me.SourceSelection.Name = "SourceSelection"
        Me.SourceSelection.Size = New System.Drawing.Size(246, 224)
        '
        'Organic
        '
        Me.Organic.Name = "Organic"
        Me.Organic.Size = New System.Drawing.Size(245, 22)
        Me.Organic.Tag = "Organic"
        Me.Organic.Text = "Organic"
        '
        'PPCGoogleContent
        '
        Me.PPCGoogleContent.Name = "PPCGoogleContent"
        Me.PPCGoogleContent.Size = New System.Drawing.Size(245, 22)
        Me.PPCGoogleContent.Tag = "PPCGoogleAdWordsContent"
        Me.PPCGoogleContent.Text = "(PPC) Google AdWords [Content]"
        '
        'PPCGooglesSearch
        '
        Me.PPCGooglesSearch.Name = "PPCGooglesSearch"
        Me.PPCGooglesSearch.Size = New System.Drawing.Size(245, 22)
        Me.PPCGooglesSearch.Tag = "PPCGoogleAdWordsSearch"
        Me.PPCGooglesSearch.Text = "(PPC) Google AdWords [Search]"
        '
        'PPCYahoo
        '
        Me.PPCYahoo.Name = "PPCYahoo"
        Me.PPCYahoo.Size = New System.Drawing.Size(245, 22)
        Me.PPCYahoo.Tag = "PPCYahooSearch"
        Me.PPCYahoo.Text = "(PPC) Yahoo Search Marketing"
        '
        'PPCMicrosoft
        '
        Me.PPCMicrosoft.Name = "PPCMicrosoft"
        Me.PPCMicrosoft.Size = New System.Drawing.Size(245, 22)
        Me.PPCMicrosoft.Tag = "PPCMicrosoftadCenter"
        Me.PPCMicrosoft.Text = "(PPC) Microsoft AdCenter"
        '
        'PPCOther
        '
        Me.PPCOther.Name = "PPCOther"
        Me.PPCOther.Size = New System.Drawing.Size(245, 22)
        Me.PPCOther.Tag = "PPCOther"
        Me.PPCOther.Text = "(PPC) Other"
        '
        'PPI
        '
        Me.PPI.Name = "PPI"
        Me.PPI.Size = New System.Drawing.Size(245, 22)
        Me.PPI.Tag = "PPIClick"
        Me.PPI.Text = "(PPI) Click"
        '
        'Referral
        '
        Me.Referral.Name = "Referral"
        Me.Referral.Size = New System.Drawing.Size(245, 22)
        Me.Referral.Tag = "Referral"
        Me.Referral.Text = "Referral"
        '
        'Offline
        '
        Me.Offline.Name = "Offline"
        Me.Offline.Size = New System.Drawing.Size(245, 22)
        Me.Offline.Tag = "Offline"
        Me.Offline.Text = "Offline"
        '
        'Newsletter
        '
        Me.Newsletter.Name = "Newsletter"
        Me.Newsletter.Size = New System.Drawing.Size(245, 22)
        Me.Newsletter.Tag = "Newsletter"
        Me.Newsletter.Text = "Newsletter Click"
        '
        'NodeSelection
        '
        Me.NodeSelection.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.AttemptedHitsToolStripMenuItem, Me.SuccessfulHitsToolStripMenuItem, Me.InterestedVisitorsToolStripMenuItem, Me.AttemptedClicksToolStripMenuItem, Me.SuccessfulClicksToolStripMenuItem, Me.DownloadInitiationsToolStripMenuItem, Me.DownloadSuccessesToolStripMenuItem, Me.InstallInitiationsToolStripMenuItem, Me.InstallSuccessesToolStripMenuItem, Me.SuccessfulUsesToolStripMenuItem, Me.SaleInitiationsToolStripMenuItem, Me.SaleCompletionsToolStripMenuItem, Me.SupportInquiriesToolStripMenuItem, Me.ChargebacksToolStripMenuItem, Me.RefundsToolStripMenuItem, Me.ReferralsToolStripMenuItem})
        Me.NodeSelection.Name = "NodeSelection"
        Me.NodeSelection.Size = New System.Drawing.Size(185, 356)
        '
        'AttemptedHitsToolStripMenuItem
        '
        Me.AttemptedHitsToolStripMenuItem.Name = "AttemptedHitsToolStripMenuItem"
        Me.AttemptedHitsToolStripMenuItem.Size = New System.Drawing.Size(184, 22)
        Me.AttemptedHitsToolStripMenuItem.Tag = "AttemptedHits"
        Me.AttemptedHitsToolStripMenuItem.Text = "Attempted Hits"
        '
        'SuccessfulHitsToolStripMenuItem
        '
        Me.SuccessfulHitsToolStripMenuItem.Name = "SuccessfulHitsToolStripMenuItem"
        Me.SuccessfulHitsToolStripMenuItem.Size = New System.Drawing.Size(184, 22)
        Me.SuccessfulHitsToolStripMenuItem.Tag = "SuccessfulHits"
        Me.SuccessfulHitsToolStripMenuItem.Text = "Successful Hits"
        '
        'InterestedVisitorsToolStripMenuItem
        '
        Me.InterestedVisitorsToolStripMenuItem.Name = "InterestedVisitorsToolStripMenuItem"
        Me.InterestedVisitorsToolStripMenuItem.Size = New System.Drawing.Size(184, 22)
        Me.InterestedVisitorsToolStripMenuItem.Tag = "InterestedVisitors"
        Me.InterestedVisitorsToolStripMenuItem.Text = "Interested Visitors"
        '
        'AttemptedClicksToolStripMenuItem
        '
        Me.AttemptedClicksToolStripMenuItem.Name = "AttemptedClicksToolStripMenuItem"
        Me.AttemptedClicksToolStripMenuItem.Size = New System.Drawing.Size(184, 22)
        Me.AttemptedClicksToolStripMenuItem.Tag = "AttemptedClicks"
        Me.AttemptedClicksToolStripMenuItem.Text = "Attempted Clicks"
        '
        'SuccessfulClicksToolStripMenuItem
        '
        Me.SuccessfulClicksToolStripMenuItem.Name = "SuccessfulClicksToolStripMenuItem"
        Me.SuccessfulClicksToolStripMenuItem.Size = New System.Drawing.Size(184, 22)
        Me.SuccessfulClicksToolStripMenuItem.Tag = "SuccessfulClicks"
        Me.SuccessfulClicksToolStripMenuItem.Text = "Successful Clicks"
        '
        'DownloadInitiationsToolStripMenuItem
        '
        Me.DownloadInitiationsToolStripMenuItem.Name = "DownloadInitiationsToolStripMenuItem"
        Me.DownloadInitiationsToolStripMenuItem.Size = New System.Drawing.Size(184, 22)
        Me.DownloadInitiationsToolStripMenuItem.Tag = "DownloadInitiations"
        Me.DownloadInitiationsToolStripMenuItem.Text = "Download Initiations"
        '
        'DownloadSuccessesToolStripMenuItem
        '
        Me.DownloadSuccessesToolStripMenuItem.Name = "DownloadSuccessesToolStripMenuItem"
        Me.DownloadSuccessesToolStripMenuItem.Size = New System.Drawing.Size(184, 22)
        Me.DownloadSuccessesToolStripMenuItem.Tag = "DownloadSuccesses"
        Me.DownloadSuccessesToolStripMenuItem.Text = "Download Successes"
        '
        'InstallInitiationsToolStripMenuItem
        '
        Me.InstallInitiationsToolStripMenuItem.Name = "InstallInitiationsToolStripMenuItem"
        Me.InstallInitiationsToolStripMenuItem.Size = New System.Drawing.Size(184, 22)
        Me.InstallInitiationsToolStripMenuItem.Tag = "InstallInitiations"
        Me.InstallInitiationsToolStripMenuItem.Text = "Install Initiations"
        '
        'InstallSuccessesToolStripMenuItem
        '
        Me.InstallSuccessesToolStripMenuItem.Name = "InstallSuccessesToolStripMenuItem"
        Me.InstallSuccessesToolStripMenuItem.Size = New System.Drawing.Size(184, 22)
        Me.InstallSuccessesToolStripMenuItem.Tag = "InstallSuccesses"
        Me.InstallSuccessesToolStripMenuItem.Text = "Install Successes"
        '
        'SuccessfulUsesToolStripMenuItem
        '
        Me.SuccessfulUsesToolStripMenuItem.Name = "SuccessfulUsesToolStripMenuItem"
        Me.SuccessfulUsesToolStripMenuItem.Size = New System.Drawing.Size(184, 22)
        Me.SuccessfulUsesToolStripMenuItem.Tag = "SuccessfulUses"
        Me.SuccessfulUsesToolStripMenuItem.Text = "Successful Uses"
        '
        'SaleInitiationsToolStripMenuItem
        '
        Me.SaleInitiationsToolStripMenuItem.Name = "SaleInitiationsToolStripMenuItem"
        Me.SaleInitiationsToolStripMenuItem.Size = New System.Drawing.Size(184, 22)
        Me.SaleInitiationsToolStripMenuItem.Tag = "SaleInitiations"
        Me.SaleInitiationsToolStripMenuItem.Text = "Sale Initiations"
        '
        'SaleCompletionsToolStripMenuItem
        '
        Me.SaleCompletionsToolStripMenuItem.Name = "SaleCompletionsToolStripMenuItem"
        Me.SaleCompletionsToolStripMenuItem.Size = New System.Drawing.Size(184, 22)
        Me.SaleCompletionsToolStripMenuItem.Tag = "SaleCompletions"
        Me.SaleCompletionsToolStripMenuItem.Text = "Sale Completions"
        '
        'SupportInquiriesToolStripMenuItem
        '
        Me.SupportInquiriesToolStripMenuItem.Name = "SupportInquiriesToolStripMenuItem"
        Me.SupportInquiriesToolStripMenuItem.Size = New System.Drawing.Size(184, 22)
        Me.SupportInquiriesToolStripMenuItem.Tag = "SupportInquiries"
        Me.SupportInquiriesToolStripMenuItem.Text = "Support Inquiries"
        '
        'ChargebacksToolStripMenuItem
        '
        Me.ChargebacksToolStripMenuItem.Name = "ChargebacksToolStripMenuItem"
        Me.ChargebacksToolStripMenuItem.Size = New System.Drawing.Size(184, 22)
        Me.ChargebacksToolStripMenuItem.Tag = "Chargebacks"
        Me.ChargebacksToolStripMenuItem.Text = "Chargebacks"
        '
        'RefundsToolStripMenuItem
        '
        Me.RefundsToolStripMenuItem.Name = "RefundsToolStripMenuItem"
        Me.RefundsToolStripMenuItem.Size = New System.Drawing.Size(184, 22)
        Me.RefundsToolStripMenuItem.Tag = "Refunds"
        Me.RefundsToolStripMenuItem.Text = "Refunds"
        '
        'ReferralsToolStripMenuItem
        '
        Me.ReferralsToolStripMenuItem.Name = "ReferralsToolStripMenuItem"
        Me.ReferralsToolStripMenuItem.Size = New System.Drawing.Size(184, 22)
        Me.ReferralsToolStripMenuItem.Tag = "Referrals"
        Me.ReferralsToolStripMenuItem.Text = "Referrals"
        '
        'Main
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackgroundImage = CType(resources.GetObject("$this.BackgroundImage"), System.Drawing.Image)
        Me.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.ClientSize = New System.Drawing.Size(808, 562)
        Me.Controls.Add(Me.OuterSContainer)
        Me.Controls.Add(Me.MenuStrip1)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "Main"
        Me.Text = "ZenConversion"
        Me.OuterSContainer.Panel1.ResumeLayout(False)
        Me.OuterSContainer.Panel2.ResumeLayout(False)
        Me.OuterSContainer.ResumeLayout(False)
        Me.TableDataLabel.ResumeLayout(False)
        CType(Me.SourceGrid, System.ComponentModel.ISupportInitialize).EndInit()
        Me.InnerSContainer.Panel1.ResumeLayout(False)
        Me.InnerSContainer.Panel2.ResumeLayout(False)
        Me.InnerSContainer.ResumeLayout(False)
        Me.TableDataLabel2.ResumeLayout(False)
        CType(Me.ConversionGrid, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TableDataLabel3.ResumeLayout(False)
        CType(Me.ResultsGrid, System.ComponentModel.ISupportInitialize).EndInit()
        Me.MenuStrip1.ResumeLayout(False)
        Me.MenuStrip1.PerformLayout()
        Me.SourceSelection.ResumeLayout(False)
        Me.NodeSelection.ResumeLayout(False)
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents OuterSContainer As System.Windows.Forms.SplitContainer
    Friend WithEvents InnerSContainer As System.Windows.Forms.SplitContainer
    Friend WithEvents SourceGrid As System.Windows.Forms.DataGridView
    Friend WithEvents TableDataLabel As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents SourceDescription As System.Windows.Forms.Label
    Friend WithEvents Splitter1 As System.Windows.Forms.Splitter
    Friend WithEvents TableDataLabel2 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents ConversionDescription As System.Windows.Forms.Label
    Friend WithEvents ConversionGrid As System.Windows.Forms.DataGridView
    Friend WithEvents TableDataLabel3 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents ResultsGrid As System.Windows.Forms.DataGridView
    Friend WithEvents AddSource As System.Windows.Forms.Button
    Friend WithEvents AddConversionStep As System.Windows.Forms.Button
    Friend WithEvents MenuStrip1 As System.Windows.Forms.MenuStrip
    Friend WithEvents FileToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents NewToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents OpenToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents toolStripSeparator As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents SaveToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents SaveAsToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents toolStripSeparator1 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ExitToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem3 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem4 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem5 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem6 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem7 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem8 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem9 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem10 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem11 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem12 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents SaveFile As System.Windows.Forms.SaveFileDialog
    Friend WithEvents OpenFile As System.Windows.Forms.OpenFileDialog
    Friend WithEvents GlobalTips As System.Windows.Forms.ToolTip
    Friend WithEvents SourceSelection As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents Organic As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents PPCGoogleContent As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents PPCGooglesSearch As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents PPCYahoo As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents PPCMicrosoft As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents PPCOther As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Referral As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Offline As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents PPI As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Newsletter As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents NodeSelection As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents AttemptedHitsToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents SuccessfulHitsToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents InterestedVisitorsToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents AttemptedClicksToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents SuccessfulClicksToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents DownloadInitiationsToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents DownloadSuccessesToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents InstallInitiationsToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents InstallSuccessesToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents SuccessfulUsesToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents SaleInitiationsToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents SaleCompletionsToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents SupportInquiriesToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ChargebacksToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents RefundsToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ReferralsToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Up As System.Windows.Forms.DataGridViewButtonColumn
    Friend WithEvents Down As System.Windows.Forms.DataGridViewButtonColumn
    Friend WithEvents Delete As System.Windows.Forms.DataGridViewButtonColumn
    Friend WithEvents SDelete As System.Windows.Forms.DataGridViewButtonColumn
    Friend WithEvents TotalConversions As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn6 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents TotalSpend As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents GrossRevenue As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents TotalProfit As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents AcquisitionCost As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents VisitorProfit As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ToolStripMenuItem1 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents QuickHelpToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem

End Class
