<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class MainForm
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
        Dim DataGridViewCellStyle6 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle7 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle8 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle9 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(MainForm))
        Me.ToolStrip1 = New System.Windows.Forms.ToolStrip
        Me.btnAdd = New System.Windows.Forms.ToolStripButton
        Me.btnSaveAs = New System.Windows.Forms.ToolStripButton
        Me.ToolStripSeparator4 = New System.Windows.Forms.ToolStripSeparator
        Me.btnStart = New System.Windows.Forms.ToolStripButton
        Me.btnStop = New System.Windows.Forms.ToolStripButton
        Me.ToolStripSeparator5 = New System.Windows.Forms.ToolStripSeparator
        Me.btnExit = New System.Windows.Forms.ToolStripButton
        Me.OpenFileDialog1 = New System.Windows.Forms.OpenFileDialog
        Me.SaveFileDialog1 = New System.Windows.Forms.SaveFileDialog
        Me.workerCompress = New System.ComponentModel.BackgroundWorker
        Me.ProcessPipe = New System.Diagnostics.Process
        Me.BottomToolStripPanel = New System.Windows.Forms.ToolStripPanel
        Me.TopToolStripPanel = New System.Windows.Forms.ToolStripPanel
        Me.MenuStrip1 = New System.Windows.Forms.MenuStrip
        Me.mnFile = New System.Windows.Forms.ToolStripMenuItem
        Me.OpenToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripSeparator1 = New System.Windows.Forms.ToolStripSeparator
        Me.mnStart = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripSeparator8 = New System.Windows.Forms.ToolStripSeparator
        Me.mnExit = New System.Windows.Forms.ToolStripMenuItem
        Me.mnSettings = New System.Windows.Forms.ToolStripMenuItem
        Me.mnLanguage = New System.Windows.Forms.ToolStripMenuItem
        Me.cbxLanguage = New System.Windows.Forms.ToolStripComboBox
        Me.mnTools = New System.Windows.Forms.ToolStripMenuItem
        Me.mnRepair = New System.Windows.Forms.ToolStripMenuItem
        Me.mnHelpMain = New System.Windows.Forms.ToolStripMenuItem
        Me.mnInfoCSO = New System.Windows.Forms.ToolStripMenuItem
        Me.mnDAXInfo = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripSeparator6 = New System.Windows.Forms.ToolStripSeparator
        Me.mnChangesEN = New System.Windows.Forms.ToolStripMenuItem
        Me.mnChangesRU = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripSeparator7 = New System.Windows.Forms.ToolStripSeparator
        Me.mnSupportEN = New System.Windows.Forms.ToolStripMenuItem
        Me.mnSupportRU = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripSeparator2 = New System.Windows.Forms.ToolStripSeparator
        Me.mnAbout = New System.Windows.Forms.ToolStripMenuItem
        Me.RightToolStripPanel = New System.Windows.Forms.ToolStripPanel
        Me.LeftToolStripPanel = New System.Windows.Forms.ToolStripPanel
        Me.ColorWithAlpha1 = New BlueActivity.Controls.ColorWithAlpha
        Me.ColorWithAlpha2 = New BlueActivity.Controls.ColorWithAlpha
        Me.ProgressTimer = New System.Windows.Forms.Timer(Me.components)
        Me.ProgressBar1 = New System.Windows.Forms.ProgressBar
        Me.ToolStrip2 = New System.Windows.Forms.ToolStrip
        Me.mbtnUp = New System.Windows.Forms.ToolStripButton
        Me.mbtnDown = New System.Windows.Forms.ToolStripButton
        Me.ToolStripSeparator3 = New System.Windows.Forms.ToolStripSeparator
        Me.mbtnDelete = New System.Windows.Forms.ToolStripButton
        Me.DataGridView1 = New System.Windows.Forms.DataGridView
        Me.Status = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.InputName = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.OutputName = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Output = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Level = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.JobListBindingSource = New System.Windows.Forms.BindingSource(Me.components)
        Me.JobListDataSet = New ISO_Compressor.JobListDataSet
        Me.ColorWithAlpha3 = New BlueActivity.Controls.ColorWithAlpha
        Me.AlphaGradientPanel1 = New BlueActivity.Controls.AlphaGradientPanel
        Me.ColorWithAlpha4 = New BlueActivity.Controls.ColorWithAlpha
        Me.chbxCopyToPSP = New System.Windows.Forms.CheckBox
        Me.lblLevel = New System.Windows.Forms.Label
        Me.lblFormat = New System.Windows.Forms.Label
        Me.chbxSpaceToDash = New System.Windows.Forms.CheckBox
        Me.chbxDeleteSource = New System.Windows.Forms.CheckBox
        Me.cbxFormat = New System.Windows.Forms.ComboBox
        Me.cbxLevel = New System.Windows.Forms.ComboBox
        Me.JobListTableAdapter = New ISO_Compressor.JobListDataSetTableAdapters.JobListTableAdapter
        Me.PopupNotifier1 = New PopupNotifier
        Me.ToolStrip1.SuspendLayout()
        Me.MenuStrip1.SuspendLayout()
        Me.ToolStrip2.SuspendLayout()
        CType(Me.DataGridView1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.JobListBindingSource, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.JobListDataSet, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.AlphaGradientPanel1.SuspendLayout()
        Me.SuspendLayout()
        '
        'ToolStrip1
        '
        Me.ToolStrip1.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.ToolStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.btnAdd, Me.btnSaveAs, Me.ToolStripSeparator4, Me.btnStart, Me.btnStop, Me.ToolStripSeparator5, Me.btnExit})
        Me.ToolStrip1.Location = New System.Drawing.Point(0, 396)
        Me.ToolStrip1.Name = "ToolStrip1"
        Me.ToolStrip1.Size = New System.Drawing.Size(664, 39)
        Me.ToolStrip1.TabIndex = 17
        Me.ToolStrip1.Text = "ToolStrip1"
        '
        'btnAdd
        '
        Me.btnAdd.Font = New System.Drawing.Font("Tahoma", 9.75!)
        Me.btnAdd.Image = Global.ISO_Compressor.My.Resources.Resources.add_32
        Me.btnAdd.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.btnAdd.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.btnAdd.Name = "btnAdd"
        Me.btnAdd.Size = New System.Drawing.Size(74, 36)
        Me.btnAdd.Text = "Open"
        '
        'btnSaveAs
        '
        Me.btnSaveAs.Font = New System.Drawing.Font("Tahoma", 9.75!)
        Me.btnSaveAs.Image = Global.ISO_Compressor.My.Resources.Resources.save_32
        Me.btnSaveAs.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.btnSaveAs.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.btnSaveAs.Name = "btnSaveAs"
        Me.btnSaveAs.Size = New System.Drawing.Size(90, 36)
        Me.btnSaveAs.Text = "Save As"
        '
        'ToolStripSeparator4
        '
        Me.ToolStripSeparator4.Name = "ToolStripSeparator4"
        Me.ToolStripSeparator4.Size = New System.Drawing.Size(6, 39)
        '
        'btnStart
        '
        Me.btnStart.Enabled = False
        Me.btnStart.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.btnStart.Image = Global.ISO_Compressor.My.Resources.Resources.start2_32
        Me.btnStart.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.btnStart.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.btnStart.Name = "btnStart"
        Me.btnStart.Size = New System.Drawing.Size(72, 36)
        Me.btnStart.Text = "Start"
        '
        'btnStop
        '
        Me.btnStop.Enabled = False
        Me.btnStop.Font = New System.Drawing.Font("Tahoma", 9.75!)
        Me.btnStop.Image = Global.ISO_Compressor.My.Resources.Resources.stop_32
        Me.btnStop.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.btnStop.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.btnStop.Name = "btnStop"
        Me.btnStop.Size = New System.Drawing.Size(70, 36)
        Me.btnStop.Text = "Stop"
        '
        'ToolStripSeparator5
        '
        Me.ToolStripSeparator5.Name = "ToolStripSeparator5"
        Me.ToolStripSeparator5.Size = New System.Drawing.Size(6, 39)
        '
        'btnExit
        '
        Me.btnExit.Font = New System.Drawing.Font("Tahoma", 9.75!)
        Me.btnExit.Image = Global.ISO_Compressor.My.Resources.Resources.exit_32
        Me.btnExit.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.btnExit.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.btnExit.Name = "btnExit"
        Me.btnExit.Size = New System.Drawing.Size(64, 36)
        Me.btnExit.Text = "Exit"
        '
        'OpenFileDialog1
        '
        Me.OpenFileDialog1.FileName = "OpenFileDialog1"
        '
        'workerCompress
        '
        Me.workerCompress.WorkerSupportsCancellation = True
        '
        'ProcessPipe
        '
        Me.ProcessPipe.StartInfo.Domain = ""
        Me.ProcessPipe.StartInfo.LoadUserProfile = False
        Me.ProcessPipe.StartInfo.Password = Nothing
        Me.ProcessPipe.StartInfo.StandardErrorEncoding = Nothing
        Me.ProcessPipe.StartInfo.StandardOutputEncoding = Nothing
        Me.ProcessPipe.StartInfo.UserName = ""
        Me.ProcessPipe.SynchronizingObject = Me
        '
        'BottomToolStripPanel
        '
        Me.BottomToolStripPanel.Location = New System.Drawing.Point(0, 0)
        Me.BottomToolStripPanel.Name = "BottomToolStripPanel"
        Me.BottomToolStripPanel.Orientation = System.Windows.Forms.Orientation.Horizontal
        Me.BottomToolStripPanel.RowMargin = New System.Windows.Forms.Padding(3, 0, 0, 0)
        Me.BottomToolStripPanel.Size = New System.Drawing.Size(0, 0)
        '
        'TopToolStripPanel
        '
        Me.TopToolStripPanel.Location = New System.Drawing.Point(0, 0)
        Me.TopToolStripPanel.Name = "TopToolStripPanel"
        Me.TopToolStripPanel.Orientation = System.Windows.Forms.Orientation.Horizontal
        Me.TopToolStripPanel.RowMargin = New System.Windows.Forms.Padding(3, 0, 0, 0)
        Me.TopToolStripPanel.Size = New System.Drawing.Size(0, 0)
        '
        'MenuStrip1
        '
        Me.MenuStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.mnFile, Me.mnSettings, Me.mnTools, Me.mnHelpMain})
        Me.MenuStrip1.Location = New System.Drawing.Point(0, 0)
        Me.MenuStrip1.Name = "MenuStrip1"
        Me.MenuStrip1.Size = New System.Drawing.Size(664, 24)
        Me.MenuStrip1.TabIndex = 18
        Me.MenuStrip1.Text = "MenuStrip1"
        '
        'mnFile
        '
        Me.mnFile.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.OpenToolStripMenuItem, Me.ToolStripSeparator1, Me.mnStart, Me.ToolStripSeparator8, Me.mnExit})
        Me.mnFile.Image = Global.ISO_Compressor.My.Resources.Resources.add_disk_16
        Me.mnFile.Name = "mnFile"
        Me.mnFile.Size = New System.Drawing.Size(53, 20)
        Me.mnFile.Text = "File"
        '
        'OpenToolStripMenuItem
        '
        Me.OpenToolStripMenuItem.Image = Global.ISO_Compressor.My.Resources.Resources.add_disk_16
        Me.OpenToolStripMenuItem.Name = "OpenToolStripMenuItem"
        Me.OpenToolStripMenuItem.Size = New System.Drawing.Size(103, 22)
        Me.OpenToolStripMenuItem.Text = "Open"
        '
        'ToolStripSeparator1
        '
        Me.ToolStripSeparator1.Name = "ToolStripSeparator1"
        Me.ToolStripSeparator1.Size = New System.Drawing.Size(100, 6)
        '
        'mnStart
        '
        Me.mnStart.Enabled = False
        Me.mnStart.Image = Global.ISO_Compressor.My.Resources.Resources.start_16
        Me.mnStart.Name = "mnStart"
        Me.mnStart.Size = New System.Drawing.Size(103, 22)
        Me.mnStart.Text = "Start"
        '
        'ToolStripSeparator8
        '
        Me.ToolStripSeparator8.Name = "ToolStripSeparator8"
        Me.ToolStripSeparator8.Size = New System.Drawing.Size(100, 6)
        '
        'mnExit
        '
        Me.mnExit.Image = Global.ISO_Compressor.My.Resources.Resources.stop2_16
        Me.mnExit.Name = "mnExit"
        Me.mnExit.Size = New System.Drawing.Size(103, 22)
        Me.mnExit.Text = "Exit"
        '
        'mnSettings
        '
        Me.mnSettings.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.mnLanguage})
        Me.mnSettings.Image = Global.ISO_Compressor.My.Resources.Resources.settings_16
        Me.mnSettings.Name = "mnSettings"
        Me.mnSettings.Size = New System.Drawing.Size(77, 20)
        Me.mnSettings.Text = "Settings"
        '
        'mnLanguage
        '
        Me.mnLanguage.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.cbxLanguage})
        Me.mnLanguage.Image = Global.ISO_Compressor.My.Resources.Resources.internet_116
        Me.mnLanguage.Name = "mnLanguage"
        Me.mnLanguage.Size = New System.Drawing.Size(126, 22)
        Me.mnLanguage.Text = "Language"
        '
        'cbxLanguage
        '
        Me.cbxLanguage.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbxLanguage.Items.AddRange(New Object() {"Russian", "English"})
        Me.cbxLanguage.Name = "cbxLanguage"
        Me.cbxLanguage.Size = New System.Drawing.Size(121, 23)
        '
        'mnTools
        '
        Me.mnTools.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.mnRepair})
        Me.mnTools.Image = Global.ISO_Compressor.My.Resources.Resources.tools_16
        Me.mnTools.Name = "mnTools"
        Me.mnTools.Size = New System.Drawing.Size(64, 20)
        Me.mnTools.Text = "Tools"
        '
        'mnRepair
        '
        Me.mnRepair.Image = Global.ISO_Compressor.My.Resources.Resources.repair_16
        Me.mnRepair.Name = "mnRepair"
        Me.mnRepair.Size = New System.Drawing.Size(218, 22)
        Me.mnRepair.Text = "Repair Corrupted PSP Icons"
        '
        'mnHelpMain
        '
        Me.mnHelpMain.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.mnInfoCSO, Me.mnDAXInfo, Me.ToolStripSeparator6, Me.mnChangesEN, Me.mnChangesRU, Me.ToolStripSeparator7, Me.mnSupportEN, Me.mnSupportRU, Me.ToolStripSeparator2, Me.mnAbout})
        Me.mnHelpMain.Image = Global.ISO_Compressor.My.Resources.Resources.help_16
        Me.mnHelpMain.Name = "mnHelpMain"
        Me.mnHelpMain.Size = New System.Drawing.Size(60, 20)
        Me.mnHelpMain.Text = "Help"
        '
        'mnInfoCSO
        '
        Me.mnInfoCSO.Image = Global.ISO_Compressor.My.Resources.Resources.help2_16
        Me.mnInfoCSO.Name = "mnInfoCSO"
        Me.mnInfoCSO.Size = New System.Drawing.Size(138, 22)
        Me.mnInfoCSO.Text = "Info CSO"
        Me.mnInfoCSO.Visible = False
        '
        'mnDAXInfo
        '
        Me.mnDAXInfo.Image = Global.ISO_Compressor.My.Resources.Resources.help2_16
        Me.mnDAXInfo.Name = "mnDAXInfo"
        Me.mnDAXInfo.Size = New System.Drawing.Size(138, 22)
        Me.mnDAXInfo.Text = "Info DAX"
        Me.mnDAXInfo.Visible = False
        '
        'ToolStripSeparator6
        '
        Me.ToolStripSeparator6.Name = "ToolStripSeparator6"
        Me.ToolStripSeparator6.Size = New System.Drawing.Size(135, 6)
        Me.ToolStripSeparator6.Visible = False
        '
        'mnChangesEN
        '
        Me.mnChangesEN.Image = Global.ISO_Compressor.My.Resources.Resources.infonames_16
        Me.mnChangesEN.Name = "mnChangesEN"
        Me.mnChangesEN.Size = New System.Drawing.Size(138, 22)
        Me.mnChangesEN.Text = "Changes EN"
        '
        'mnChangesRU
        '
        Me.mnChangesRU.Image = Global.ISO_Compressor.My.Resources.Resources.infonames_16
        Me.mnChangesRU.Name = "mnChangesRU"
        Me.mnChangesRU.Size = New System.Drawing.Size(138, 22)
        Me.mnChangesRU.Text = "Changes RU"
        '
        'ToolStripSeparator7
        '
        Me.ToolStripSeparator7.Name = "ToolStripSeparator7"
        Me.ToolStripSeparator7.Size = New System.Drawing.Size(135, 6)
        '
        'mnSupportEN
        '
        Me.mnSupportEN.Image = Global.ISO_Compressor.My.Resources.Resources.home_16
        Me.mnSupportEN.Name = "mnSupportEN"
        Me.mnSupportEN.Size = New System.Drawing.Size(138, 22)
        Me.mnSupportEN.Text = "Support EN"
        '
        'mnSupportRU
        '
        Me.mnSupportRU.Image = Global.ISO_Compressor.My.Resources.Resources.home_16
        Me.mnSupportRU.Name = "mnSupportRU"
        Me.mnSupportRU.Size = New System.Drawing.Size(138, 22)
        Me.mnSupportRU.Text = "Support RU"
        '
        'ToolStripSeparator2
        '
        Me.ToolStripSeparator2.Name = "ToolStripSeparator2"
        Me.ToolStripSeparator2.Size = New System.Drawing.Size(135, 6)
        '
        'mnAbout
        '
        Me.mnAbout.Image = Global.ISO_Compressor.My.Resources.Resources.about_16
        Me.mnAbout.Name = "mnAbout"
        Me.mnAbout.Size = New System.Drawing.Size(138, 22)
        Me.mnAbout.Text = "About"
        '
        'RightToolStripPanel
        '
        Me.RightToolStripPanel.Location = New System.Drawing.Point(0, 0)
        Me.RightToolStripPanel.Name = "RightToolStripPanel"
        Me.RightToolStripPanel.Orientation = System.Windows.Forms.Orientation.Horizontal
        Me.RightToolStripPanel.RowMargin = New System.Windows.Forms.Padding(3, 0, 0, 0)
        Me.RightToolStripPanel.Size = New System.Drawing.Size(0, 0)
        '
        'LeftToolStripPanel
        '
        Me.LeftToolStripPanel.Location = New System.Drawing.Point(0, 0)
        Me.LeftToolStripPanel.Name = "LeftToolStripPanel"
        Me.LeftToolStripPanel.Orientation = System.Windows.Forms.Orientation.Horizontal
        Me.LeftToolStripPanel.RowMargin = New System.Windows.Forms.Padding(3, 0, 0, 0)
        Me.LeftToolStripPanel.Size = New System.Drawing.Size(0, 0)
        '
        'ColorWithAlpha1
        '
        Me.ColorWithAlpha1.Alpha = 200
        Me.ColorWithAlpha1.Color = System.Drawing.SystemColors.GradientActiveCaption
        Me.ColorWithAlpha1.Parent = Nothing
        '
        'ColorWithAlpha2
        '
        Me.ColorWithAlpha2.Alpha = 100
        Me.ColorWithAlpha2.Color = System.Drawing.Color.White
        Me.ColorWithAlpha2.Parent = Nothing
        '
        'ProgressTimer
        '
        Me.ProgressTimer.Interval = 20
        '
        'ProgressBar1
        '
        Me.ProgressBar1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.ProgressBar1.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.ProgressBar1.Location = New System.Drawing.Point(0, 377)
        Me.ProgressBar1.Name = "ProgressBar1"
        Me.ProgressBar1.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.ProgressBar1.Size = New System.Drawing.Size(665, 18)
        Me.ProgressBar1.TabIndex = 20
        '
        'ToolStrip2
        '
        Me.ToolStrip2.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.mbtnUp, Me.mbtnDown, Me.ToolStripSeparator3, Me.mbtnDelete})
        Me.ToolStrip2.Location = New System.Drawing.Point(0, 24)
        Me.ToolStrip2.Name = "ToolStrip2"
        Me.ToolStrip2.Size = New System.Drawing.Size(664, 25)
        Me.ToolStrip2.TabIndex = 22
        Me.ToolStrip2.Text = "ToolStrip2"
        '
        'mbtnUp
        '
        Me.mbtnUp.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.mbtnUp.Image = Global.ISO_Compressor.My.Resources.Resources.up_16
        Me.mbtnUp.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.mbtnUp.Name = "mbtnUp"
        Me.mbtnUp.Size = New System.Drawing.Size(23, 22)
        Me.mbtnUp.Text = "Up"
        Me.mbtnUp.Visible = False
        '
        'mbtnDown
        '
        Me.mbtnDown.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.mbtnDown.Image = Global.ISO_Compressor.My.Resources.Resources.down_16
        Me.mbtnDown.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.mbtnDown.Name = "mbtnDown"
        Me.mbtnDown.Size = New System.Drawing.Size(23, 22)
        Me.mbtnDown.Text = "Down"
        Me.mbtnDown.Visible = False
        '
        'ToolStripSeparator3
        '
        Me.ToolStripSeparator3.Name = "ToolStripSeparator3"
        Me.ToolStripSeparator3.Size = New System.Drawing.Size(6, 25)
        Me.ToolStripSeparator3.Visible = False
        '
        'mbtnDelete
        '
        Me.mbtnDelete.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.mbtnDelete.Enabled = False
        Me.mbtnDelete.Image = Global.ISO_Compressor.My.Resources.Resources.stop2_16
        Me.mbtnDelete.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.mbtnDelete.Name = "mbtnDelete"
        Me.mbtnDelete.Size = New System.Drawing.Size(23, 22)
        Me.mbtnDelete.Text = "Delete"
        '
        'DataGridView1
        '
        Me.DataGridView1.AllowDrop = True
        Me.DataGridView1.AllowUserToAddRows = False
        Me.DataGridView1.AllowUserToResizeColumns = False
        Me.DataGridView1.AllowUserToResizeRows = False
        DataGridViewCellStyle6.BackColor = System.Drawing.Color.White
        Me.DataGridView1.AlternatingRowsDefaultCellStyle = DataGridViewCellStyle6
        Me.DataGridView1.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.DataGridView1.AutoGenerateColumns = False
        Me.DataGridView1.AutoSizeColumnsMode = System.Windows.Forms.DataGridViewAutoSizeColumnsMode.DisplayedCells
        Me.DataGridView1.BackgroundColor = System.Drawing.SystemColors.InactiveCaptionText
        Me.DataGridView1.BorderStyle = System.Windows.Forms.BorderStyle.None
        DataGridViewCellStyle7.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle7.BackColor = System.Drawing.SystemColors.GradientInactiveCaption
        DataGridViewCellStyle7.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        DataGridViewCellStyle7.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle7.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle7.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle7.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.DataGridView1.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle7
        Me.DataGridView1.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.DisableResizing
        Me.DataGridView1.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.Status, Me.InputName, Me.OutputName, Me.Output, Me.Level})
        Me.DataGridView1.DataSource = Me.JobListBindingSource
        DataGridViewCellStyle8.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle8.BackColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle8.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        DataGridViewCellStyle8.ForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle8.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle8.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle8.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.DataGridView1.DefaultCellStyle = DataGridViewCellStyle8
        Me.DataGridView1.GridColor = System.Drawing.SystemColors.GradientInactiveCaption
        Me.DataGridView1.Location = New System.Drawing.Point(0, 49)
        Me.DataGridView1.MultiSelect = False
        Me.DataGridView1.Name = "DataGridView1"
        Me.DataGridView1.ReadOnly = True
        DataGridViewCellStyle9.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle9.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle9.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        DataGridViewCellStyle9.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle9.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle9.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle9.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.DataGridView1.RowHeadersDefaultCellStyle = DataGridViewCellStyle9
        Me.DataGridView1.RowHeadersVisible = False
        Me.DataGridView1.RowHeadersWidth = 20
        Me.DataGridView1.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.DataGridView1.Size = New System.Drawing.Size(665, 231)
        Me.DataGridView1.TabIndex = 23
        '
        'Status
        '
        Me.Status.DataPropertyName = "Status"
        Me.Status.HeaderText = "Status:"
        Me.Status.Name = "Status"
        Me.Status.ReadOnly = True
        Me.Status.Width = 67
        '
        'InputName
        '
        Me.InputName.DataPropertyName = "InputName"
        Me.InputName.HeaderText = "In:"
        Me.InputName.Name = "InputName"
        Me.InputName.ReadOnly = True
        Me.InputName.Width = 46
        '
        'OutputName
        '
        Me.OutputName.DataPropertyName = "OutputName"
        Me.OutputName.HeaderText = "Out:"
        Me.OutputName.Name = "OutputName"
        Me.OutputName.ReadOnly = True
        Me.OutputName.Width = 54
        '
        'Output
        '
        Me.Output.DataPropertyName = "Output"
        Me.Output.HeaderText = "Format:"
        Me.Output.Name = "Output"
        Me.Output.ReadOnly = True
        Me.Output.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.Output.Width = 70
        '
        'Level
        '
        Me.Level.DataPropertyName = "Level"
        Me.Level.HeaderText = "Level:"
        Me.Level.Name = "Level"
        Me.Level.ReadOnly = True
        Me.Level.Width = 61
        '
        'JobListBindingSource
        '
        Me.JobListBindingSource.DataMember = "JobList"
        Me.JobListBindingSource.DataSource = Me.JobListDataSet
        '
        'JobListDataSet
        '
        Me.JobListDataSet.DataSetName = "JobListDataSet"
        Me.JobListDataSet.SchemaSerializationMode = System.Data.SchemaSerializationMode.IncludeSchema
        '
        'ColorWithAlpha3
        '
        Me.ColorWithAlpha3.Alpha = 200
        Me.ColorWithAlpha3.Color = System.Drawing.SystemColors.GradientActiveCaption
        Me.ColorWithAlpha3.Parent = Me.AlphaGradientPanel1
        '
        'AlphaGradientPanel1
        '
        Me.AlphaGradientPanel1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.AlphaGradientPanel1.BackColor = System.Drawing.Color.Transparent
        Me.AlphaGradientPanel1.Border = True
        Me.AlphaGradientPanel1.BorderColor = System.Drawing.SystemColors.ActiveBorder
        Me.AlphaGradientPanel1.Colors.Add(Me.ColorWithAlpha3)
        Me.AlphaGradientPanel1.Colors.Add(Me.ColorWithAlpha4)
        Me.AlphaGradientPanel1.ContentPadding = New System.Windows.Forms.Padding(0)
        Me.AlphaGradientPanel1.Controls.Add(Me.chbxCopyToPSP)
        Me.AlphaGradientPanel1.Controls.Add(Me.lblLevel)
        Me.AlphaGradientPanel1.Controls.Add(Me.lblFormat)
        Me.AlphaGradientPanel1.Controls.Add(Me.chbxSpaceToDash)
        Me.AlphaGradientPanel1.Controls.Add(Me.chbxDeleteSource)
        Me.AlphaGradientPanel1.Controls.Add(Me.cbxFormat)
        Me.AlphaGradientPanel1.Controls.Add(Me.cbxLevel)
        Me.AlphaGradientPanel1.CornerRadius = 10
        Me.AlphaGradientPanel1.Corners = CType(0, BlueActivity.Controls.Corner)
        Me.AlphaGradientPanel1.Gradient = True
        Me.AlphaGradientPanel1.GradientMode = System.Drawing.Drawing2D.LinearGradientMode.Vertical
        Me.AlphaGradientPanel1.GradientOffset = 1.0!
        Me.AlphaGradientPanel1.GradientSize = New System.Drawing.Size(0, 0)
        Me.AlphaGradientPanel1.GradientWrapMode = System.Drawing.Drawing2D.WrapMode.Tile
        Me.AlphaGradientPanel1.Grayscale = False
        Me.AlphaGradientPanel1.Image = Global.ISO_Compressor.My.Resources.Resources.disk_72
        Me.AlphaGradientPanel1.ImageAlpha = 75
        Me.AlphaGradientPanel1.ImagePadding = New System.Windows.Forms.Padding(5, 5, 5, 10)
        Me.AlphaGradientPanel1.ImagePosition = CType(4, BlueActivity.Controls.ImagePosition)
        Me.AlphaGradientPanel1.ImageSize = New System.Drawing.Size(72, 72)
        Me.AlphaGradientPanel1.Location = New System.Drawing.Point(0, 280)
        Me.AlphaGradientPanel1.Name = "AlphaGradientPanel1"
        Me.AlphaGradientPanel1.Rounded = True
        Me.AlphaGradientPanel1.Size = New System.Drawing.Size(664, 96)
        Me.AlphaGradientPanel1.TabIndex = 28
        '
        'ColorWithAlpha4
        '
        Me.ColorWithAlpha4.Alpha = 100
        Me.ColorWithAlpha4.Color = System.Drawing.SystemColors.HighlightText
        Me.ColorWithAlpha4.Parent = Me.AlphaGradientPanel1
        '
        'chbxCopyToPSP
        '
        Me.chbxCopyToPSP.AutoSize = True
        Me.chbxCopyToPSP.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.chbxCopyToPSP.Location = New System.Drawing.Point(323, 66)
        Me.chbxCopyToPSP.Name = "chbxCopyToPSP"
        Me.chbxCopyToPSP.Size = New System.Drawing.Size(174, 17)
        Me.chbxCopyToPSP.TabIndex = 34
        Me.chbxCopyToPSP.Text = "Copy to PSP after compression"
        Me.chbxCopyToPSP.UseVisualStyleBackColor = True
        '
        'lblLevel
        '
        Me.lblLevel.AutoSize = True
        Me.lblLevel.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.lblLevel.Location = New System.Drawing.Point(22, 54)
        Me.lblLevel.Name = "lblLevel"
        Me.lblLevel.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblLevel.Size = New System.Drawing.Size(36, 13)
        Me.lblLevel.TabIndex = 33
        Me.lblLevel.Text = "Level:"
        Me.lblLevel.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblFormat
        '
        Me.lblFormat.AutoSize = True
        Me.lblFormat.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.lblFormat.Location = New System.Drawing.Point(22, 28)
        Me.lblFormat.Name = "lblFormat"
        Me.lblFormat.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblFormat.Size = New System.Drawing.Size(45, 13)
        Me.lblFormat.TabIndex = 32
        Me.lblFormat.Text = "Format:"
        Me.lblFormat.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'chbxSpaceToDash
        '
        Me.chbxSpaceToDash.AutoSize = True
        Me.chbxSpaceToDash.Checked = True
        Me.chbxSpaceToDash.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chbxSpaceToDash.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.chbxSpaceToDash.Location = New System.Drawing.Point(323, 40)
        Me.chbxSpaceToDash.Name = "chbxSpaceToDash"
        Me.chbxSpaceToDash.Size = New System.Drawing.Size(152, 17)
        Me.chbxSpaceToDash.TabIndex = 29
        Me.chbxSpaceToDash.Text = "Replace Spaces to Dashes"
        Me.chbxSpaceToDash.UseVisualStyleBackColor = True
        '
        'chbxDeleteSource
        '
        Me.chbxDeleteSource.AutoSize = True
        Me.chbxDeleteSource.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.chbxDeleteSource.Location = New System.Drawing.Point(323, 14)
        Me.chbxDeleteSource.Name = "chbxDeleteSource"
        Me.chbxDeleteSource.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.chbxDeleteSource.Size = New System.Drawing.Size(181, 17)
        Me.chbxDeleteSource.TabIndex = 28
        Me.chbxDeleteSource.Text = "Delete source after compression"
        Me.chbxDeleteSource.UseVisualStyleBackColor = True
        '
        'cbxFormat
        '
        Me.cbxFormat.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.JobListBindingSource, "Output", True))
        Me.cbxFormat.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbxFormat.Enabled = False
        Me.cbxFormat.FormattingEnabled = True
        Me.cbxFormat.Items.AddRange(New Object() {"ISO", "JSO", "CSO", "DAX"})
        Me.cbxFormat.Location = New System.Drawing.Point(86, 25)
        Me.cbxFormat.Name = "cbxFormat"
        Me.cbxFormat.Size = New System.Drawing.Size(100, 21)
        Me.cbxFormat.TabIndex = 24
        '
        'cbxLevel
        '
        Me.cbxLevel.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.JobListBindingSource, "Level", True))
        Me.cbxLevel.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbxLevel.Enabled = False
        Me.cbxLevel.FormattingEnabled = True
        Me.cbxLevel.Items.AddRange(New Object() {"0", "1", "2", "3", "4", "5", "6", "7", "8", "9"})
        Me.cbxLevel.Location = New System.Drawing.Point(86, 51)
        Me.cbxLevel.Name = "cbxLevel"
        Me.cbxLevel.Size = New System.Drawing.Size(100, 21)
        Me.cbxLevel.TabIndex = 25
        '
        'JobListTableAdapter
        '
        Me.JobListTableAdapter.ClearBeforeFill = True
        '
        'PopupNotifier1
        '
        Me.PopupNotifier1.BodyColor = System.Drawing.SystemColors.GradientInactiveCaption
        Me.PopupNotifier1.ContentFont = New System.Drawing.Font("Tahoma", 11.0!)
        Me.PopupNotifier1.ContentText = Nothing
        Me.PopupNotifier1.HeaderColor = System.Drawing.SystemColors.GradientInactiveCaption
        Me.PopupNotifier1.Image = Global.ISO_Compressor.My.Resources.Resources.disk_72
        Me.PopupNotifier1.ImagePosition = New System.Drawing.Point(9, 14)
        Me.PopupNotifier1.ImageSize = New System.Drawing.Size(72, 72)
        Me.PopupNotifier1.OptionsMenu = Nothing
        Me.PopupNotifier1.Size = New System.Drawing.Size(300, 90)
        Me.PopupNotifier1.TextPadding = New System.Windows.Forms.Padding(10, 0, 0, 0)
        Me.PopupNotifier1.TitleColor = System.Drawing.Color.CornflowerBlue
        Me.PopupNotifier1.TitleFont = New System.Drawing.Font("Trebuchet MS", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.PopupNotifier1.TitleText = Nothing
        '
        'MainForm
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.SystemColors.InactiveCaptionText
        Me.ClientSize = New System.Drawing.Size(664, 435)
        Me.Controls.Add(Me.AlphaGradientPanel1)
        Me.Controls.Add(Me.DataGridView1)
        Me.Controls.Add(Me.ToolStrip2)
        Me.Controls.Add(Me.ProgressBar1)
        Me.Controls.Add(Me.MenuStrip1)
        Me.Controls.Add(Me.ToolStrip1)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MainMenuStrip = Me.MenuStrip1
        Me.Name = "MainForm"
        Me.Text = "ISO Compressor"
        Me.ToolStrip1.ResumeLayout(False)
        Me.ToolStrip1.PerformLayout()
        Me.MenuStrip1.ResumeLayout(False)
        Me.MenuStrip1.PerformLayout()
        Me.ToolStrip2.ResumeLayout(False)
        Me.ToolStrip2.PerformLayout()
        CType(Me.DataGridView1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.JobListBindingSource, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.JobListDataSet, System.ComponentModel.ISupportInitialize).EndInit()
        Me.AlphaGradientPanel1.ResumeLayout(False)
        Me.AlphaGradientPanel1.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents OpenFileDialog1 As System.Windows.Forms.OpenFileDialog
    Friend WithEvents SaveFileDialog1 As System.Windows.Forms.SaveFileDialog
    Friend WithEvents workerCompress As System.ComponentModel.BackgroundWorker
    Friend WithEvents ProcessPipe As System.Diagnostics.Process
    Friend WithEvents ToolStrip1 As System.Windows.Forms.ToolStrip
    Friend WithEvents btnStart As System.Windows.Forms.ToolStripButton
    Friend WithEvents btnExit As System.Windows.Forms.ToolStripButton
    Friend WithEvents btnAdd As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripSeparator4 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ToolStripSeparator5 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents PopupNotifier1 As PopupNotifier
    Friend WithEvents MenuStrip1 As System.Windows.Forms.MenuStrip
    Friend WithEvents mnFile As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents OpenToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnExit As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnTools As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnRepair As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnHelpMain As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents BottomToolStripPanel As System.Windows.Forms.ToolStripPanel
    Friend WithEvents TopToolStripPanel As System.Windows.Forms.ToolStripPanel
    Friend WithEvents RightToolStripPanel As System.Windows.Forms.ToolStripPanel
    Friend WithEvents LeftToolStripPanel As System.Windows.Forms.ToolStripPanel
    Friend WithEvents mnSupportRU As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator2 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents mnAbout As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnInfoCSO As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnDAXInfo As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator6 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents mnStart As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator8 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ColorWithAlpha1 As BlueActivity.Controls.ColorWithAlpha
    Friend WithEvents ColorWithAlpha2 As BlueActivity.Controls.ColorWithAlpha
    Friend WithEvents ProgressTimer As System.Windows.Forms.Timer
    Friend WithEvents ProgressBar1 As System.Windows.Forms.ProgressBar
    Friend WithEvents ToolStrip2 As System.Windows.Forms.ToolStrip
    Friend WithEvents mbtnDelete As System.Windows.Forms.ToolStripButton
    Friend WithEvents DataGridView1 As System.Windows.Forms.DataGridView
    Friend WithEvents JobListDataSet As ISO_Compressor.JobListDataSet
    Friend WithEvents JobListBindingSource As System.Windows.Forms.BindingSource
    Friend WithEvents JobListTableAdapter As ISO_Compressor.JobListDataSetTableAdapters.JobListTableAdapter
    Friend WithEvents cbxFormat As System.Windows.Forms.ComboBox
    Friend WithEvents cbxLevel As System.Windows.Forms.ComboBox
    Friend WithEvents AlphaGradientPanel1 As BlueActivity.Controls.AlphaGradientPanel
    Friend WithEvents ColorWithAlpha3 As BlueActivity.Controls.ColorWithAlpha
    Friend WithEvents ColorWithAlpha4 As BlueActivity.Controls.ColorWithAlpha
    Friend WithEvents chbxDeleteSource As System.Windows.Forms.CheckBox
    Friend WithEvents chbxSpaceToDash As System.Windows.Forms.CheckBox
    Friend WithEvents ToolStripSeparator1 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents mnSupportEN As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mbtnUp As System.Windows.Forms.ToolStripButton
    Friend WithEvents mbtnDown As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripSeparator3 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents mnSettings As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnLanguage As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents lblLevel As System.Windows.Forms.Label
    Friend WithEvents lblFormat As System.Windows.Forms.Label
    Friend WithEvents chbxCopyToPSP As System.Windows.Forms.CheckBox
    Friend WithEvents cbxLanguage As System.Windows.Forms.ToolStripComboBox
    Friend WithEvents Status As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents InputName As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents OutputName As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Output As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Level As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents btnSaveAs As System.Windows.Forms.ToolStripButton
    Friend WithEvents btnStop As System.Windows.Forms.ToolStripButton
    Friend WithEvents mnChangesEN As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnChangesRU As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator7 As System.Windows.Forms.ToolStripSeparator

End Class
