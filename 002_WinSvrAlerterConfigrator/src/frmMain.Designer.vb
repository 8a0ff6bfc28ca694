<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmMain
    Inherits System.Windows.Forms.Form

    'フォームがコンポーネントの一覧をクリーンアップするために dispose をオーバーライドします。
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

    'Windows フォーム デザイナーで必要です。
    Private components As System.ComponentModel.IContainer

    'メモ: 以下のプロシージャは Windows フォーム デザイナーで必要です。
    'Windows フォーム デザイナーを使用して変更できます。  
    'コード エディターを使って変更しないでください。
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmMain))
        Me.mnuMain = New System.Windows.Forms.MenuStrip
        Me.FileToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.StartToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.StopToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripSeparator2 = New System.Windows.Forms.ToolStripSeparator
        Me.ExitToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.ConfToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.ConfRuleToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.ConfAplToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.HelpToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.HelpTopicsToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripSeparator1 = New System.Windows.Forms.ToolStripSeparator
        Me.HelpVersionToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.grpMonitor = New System.Windows.Forms.GroupBox
        Me.btnRuleSetting = New System.Windows.Forms.Button
        Me.lblService = New System.Windows.Forms.Label
        Me.dgvService = New System.Windows.Forms.DataGridView
        Me.dgvServiceTextBoxColumn1 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.dgvServiceTextBoxColumn2 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.lblApplicationLog = New System.Windows.Forms.Label
        Me.dgvApplicationLog = New System.Windows.Forms.DataGridView
        Me.dgvApplicationLogTextBoxColumn1 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.dgvApplicationLogTextBoxColumn2 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.dgvApplicationLogTextBoxColumn3 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.dgvApplicationLogTextBoxColumn4 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.dgvApplicationLogTextBoxColumn5 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.lblSecurityLog = New System.Windows.Forms.Label
        Me.dgvSecurityLog = New System.Windows.Forms.DataGridView
        Me.dgvSecurityLogTextBoxColumn1 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.dgvSecurityLogTextBoxColumn2 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.dgvSecurityLogTextBoxColumn3 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.dgvSecurityLogTextBoxColumn4 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.dgvSecurityLogTextBoxColumn5 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.lblSystemLog = New System.Windows.Forms.Label
        Me.dgvSystemLog = New System.Windows.Forms.DataGridView
        Me.dgvSystemLogTextBoxColumn1 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.dgvSystemLogTextBoxColumn2 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.dgvSystemLogTextBoxColumn3 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.dgvSystemLogTextBoxColumn4 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.dgvSystemLogTextBoxColumn5 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.grpAplSetting = New System.Windows.Forms.GroupBox
        Me.btnAplSetting = New System.Windows.Forms.Button
        Me.grpMail = New System.Windows.Forms.GroupBox
        Me.txtMailFrom = New System.Windows.Forms.TextBox
        Me.Label4 = New System.Windows.Forms.Label
        Me.txtMailTo = New System.Windows.Forms.TextBox
        Me.Label2 = New System.Windows.Forms.Label
        Me.txtMailTitle = New System.Windows.Forms.TextBox
        Me.Label3 = New System.Windows.Forms.Label
        Me.grpSetting = New System.Windows.Forms.GroupBox
        Me.txtInterval = New System.Windows.Forms.TextBox
        Me.Label8 = New System.Windows.Forms.Label
        Me.Label7 = New System.Windows.Forms.Label
        Me.grpControl = New System.Windows.Forms.GroupBox
        Me.btnStop = New System.Windows.Forms.Button
        Me.btnStart = New System.Windows.Forms.Button
        Me.lblStatus = New System.Windows.Forms.Label
        Me.Label9 = New System.Windows.Forms.Label
        Me.ToolStripStatusLabel1 = New System.Windows.Forms.ToolStripStatusLabel
        Me.StatusStrip1 = New System.Windows.Forms.StatusStrip
        Me.tsStatusComputer = New System.Windows.Forms.ToolStripStatusLabel
        Me.tsStatusMessage = New System.Windows.Forms.ToolStripStatusLabel
        Me.btnSend = New System.Windows.Forms.Button
        Me.btnLog = New System.Windows.Forms.Button
        Me.HelpProvider1 = New System.Windows.Forms.HelpProvider
        Me.mnuMain.SuspendLayout()
        Me.grpMonitor.SuspendLayout()
        CType(Me.dgvService, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dgvApplicationLog, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dgvSecurityLog, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dgvSystemLog, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.grpAplSetting.SuspendLayout()
        Me.grpMail.SuspendLayout()
        Me.grpSetting.SuspendLayout()
        Me.grpControl.SuspendLayout()
        Me.StatusStrip1.SuspendLayout()
        Me.SuspendLayout()
        '
        'mnuMain
        '
        Me.mnuMain.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.FileToolStripMenuItem, Me.ConfToolStripMenuItem, Me.HelpToolStripMenuItem})
        Me.mnuMain.Location = New System.Drawing.Point(0, 0)
        Me.mnuMain.Name = "mnuMain"
        Me.mnuMain.Size = New System.Drawing.Size(773, 26)
        Me.mnuMain.TabIndex = 42
        '
        'FileToolStripMenuItem
        '
        Me.FileToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.StartToolStripMenuItem, Me.StopToolStripMenuItem, Me.ToolStripSeparator2, Me.ExitToolStripMenuItem})
        Me.FileToolStripMenuItem.Name = "FileToolStripMenuItem"
        Me.FileToolStripMenuItem.Size = New System.Drawing.Size(85, 22)
        Me.FileToolStripMenuItem.Text = "ファイル(&F)"
        '
        'StartToolStripMenuItem
        '
        Me.StartToolStripMenuItem.Image = My.Resources.Resources.control_play_blue
        Me.StartToolStripMenuItem.Name = "StartToolStripMenuItem"
        Me.StartToolStripMenuItem.Size = New System.Drawing.Size(166, 22)
        Me.StartToolStripMenuItem.Text = "開始(&S)"
        '
        'StopToolStripMenuItem
        '
        Me.StopToolStripMenuItem.Image = My.Resources.Resources.control_stop_blue
        Me.StopToolStripMenuItem.Name = "StopToolStripMenuItem"
        Me.StopToolStripMenuItem.Size = New System.Drawing.Size(166, 22)
        Me.StopToolStripMenuItem.Text = "停止(&T)"
        '
        'ToolStripSeparator2
        '
        Me.ToolStripSeparator2.Name = "ToolStripSeparator2"
        Me.ToolStripSeparator2.Size = New System.Drawing.Size(163, 6)
        '
        'ExitToolStripMenuItem
        '
        Me.ExitToolStripMenuItem.Image = My.Resources.Resources.exit_icon
        Me.ExitToolStripMenuItem.Name = "ExitToolStripMenuItem"
        Me.ExitToolStripMenuItem.ShortcutKeys = CType((System.Windows.Forms.Keys.Alt Or System.Windows.Forms.Keys.F4), System.Windows.Forms.Keys)
        Me.ExitToolStripMenuItem.Size = New System.Drawing.Size(166, 22)
        Me.ExitToolStripMenuItem.Text = "終了(&X)"
        '
        'ConfToolStripMenuItem
        '
        Me.ConfToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ConfRuleToolStripMenuItem, Me.ConfAplToolStripMenuItem})
        Me.ConfToolStripMenuItem.Name = "ConfToolStripMenuItem"
        Me.ConfToolStripMenuItem.Size = New System.Drawing.Size(62, 22)
        Me.ConfToolStripMenuItem.Text = "設定(&C)"
        '
        'ConfRuleToolStripMenuItem
        '
        Me.ConfRuleToolStripMenuItem.Image = My.Resources.Resources.wrench
        Me.ConfRuleToolStripMenuItem.Name = "ConfRuleToolStripMenuItem"
        Me.ConfRuleToolStripMenuItem.Size = New System.Drawing.Size(226, 22)
        Me.ConfRuleToolStripMenuItem.Text = "監視ルールの設定(&S)"
        '
        'ConfAplToolStripMenuItem
        '
        Me.ConfAplToolStripMenuItem.Image = My.Resources.Resources.mail
        Me.ConfAplToolStripMenuItem.Name = "ConfAplToolStripMenuItem"
        Me.ConfAplToolStripMenuItem.Size = New System.Drawing.Size(226, 22)
        Me.ConfAplToolStripMenuItem.Text = "アプリケーションの設定(&A)"
        '
        'HelpToolStripMenuItem
        '
        Me.HelpToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.HelpTopicsToolStripMenuItem, Me.ToolStripSeparator1, Me.HelpVersionToolStripMenuItem})
        Me.HelpToolStripMenuItem.Name = "HelpToolStripMenuItem"
        Me.HelpToolStripMenuItem.Size = New System.Drawing.Size(75, 22)
        Me.HelpToolStripMenuItem.Text = "ヘルプ(&H)"
        '
        'HelpTopicsToolStripMenuItem
        '
        Me.HelpTopicsToolStripMenuItem.Image = My.Resources.Resources.help
        Me.HelpTopicsToolStripMenuItem.Name = "HelpTopicsToolStripMenuItem"
        Me.HelpTopicsToolStripMenuItem.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.F1), System.Windows.Forms.Keys)
        Me.HelpTopicsToolStripMenuItem.Size = New System.Drawing.Size(219, 22)
        Me.HelpTopicsToolStripMenuItem.Text = "ヘルプの表示(V)"
        '
        'ToolStripSeparator1
        '
        Me.ToolStripSeparator1.Name = "ToolStripSeparator1"
        Me.ToolStripSeparator1.Size = New System.Drawing.Size(216, 6)
        '
        'HelpVersionToolStripMenuItem
        '
        Me.HelpVersionToolStripMenuItem.Name = "HelpVersionToolStripMenuItem"
        Me.HelpVersionToolStripMenuItem.Size = New System.Drawing.Size(219, 22)
        Me.HelpVersionToolStripMenuItem.Text = "バージョン情報(&A)"
        '
        'grpMonitor
        '
        Me.grpMonitor.Controls.Add(Me.btnRuleSetting)
        Me.grpMonitor.Controls.Add(Me.lblService)
        Me.grpMonitor.Controls.Add(Me.dgvService)
        Me.grpMonitor.Controls.Add(Me.lblApplicationLog)
        Me.grpMonitor.Controls.Add(Me.dgvApplicationLog)
        Me.grpMonitor.Controls.Add(Me.lblSecurityLog)
        Me.grpMonitor.Controls.Add(Me.dgvSecurityLog)
        Me.grpMonitor.Controls.Add(Me.lblSystemLog)
        Me.grpMonitor.Controls.Add(Me.dgvSystemLog)
        Me.grpMonitor.Location = New System.Drawing.Point(12, 36)
        Me.grpMonitor.Name = "grpMonitor"
        Me.grpMonitor.Size = New System.Drawing.Size(481, 530)
        Me.grpMonitor.TabIndex = 1
        Me.grpMonitor.TabStop = False
        Me.grpMonitor.Text = "監視ルール"
        '
        'btnRuleSetting
        '
        Me.btnRuleSetting.Image = My.Resources.Resources.wrench
        Me.btnRuleSetting.Location = New System.Drawing.Point(397, 10)
        Me.btnRuleSetting.Name = "btnRuleSetting"
        Me.btnRuleSetting.Size = New System.Drawing.Size(75, 23)
        Me.btnRuleSetting.TabIndex = 0
        Me.btnRuleSetting.Text = "設定(&S)"
        Me.btnRuleSetting.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.btnRuleSetting.UseVisualStyleBackColor = True
        '
        'lblService
        '
        Me.lblService.AutoSize = True
        Me.lblService.Location = New System.Drawing.Point(6, 401)
        Me.lblService.Name = "lblService"
        Me.lblService.Size = New System.Drawing.Size(42, 12)
        Me.lblService.TabIndex = 51
        Me.lblService.Text = "サービス"
        '
        'dgvService
        '
        Me.dgvService.AllowUserToAddRows = False
        Me.dgvService.AllowUserToDeleteRows = False
        Me.dgvService.AllowUserToResizeRows = False
        Me.dgvService.AutoSizeRowsMode = System.Windows.Forms.DataGridViewAutoSizeRowsMode.AllCells
        Me.dgvService.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.dgvService.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.dgvServiceTextBoxColumn1, Me.dgvServiceTextBoxColumn2})
        Me.dgvService.Location = New System.Drawing.Point(8, 416)
        Me.dgvService.Name = "dgvService"
        Me.dgvService.ReadOnly = True
        Me.dgvService.RowHeadersVisible = False
        Me.dgvService.RowHeadersWidth = 30
        Me.dgvService.RowTemplate.Height = 21
        Me.dgvService.Size = New System.Drawing.Size(464, 102)
        Me.dgvService.TabIndex = 50
        Me.dgvService.TabStop = False
        '
        'dgvServiceTextBoxColumn1
        '
        Me.dgvServiceTextBoxColumn1.HeaderText = "サービス名"
        Me.dgvServiceTextBoxColumn1.Name = "dgvServiceTextBoxColumn1"
        Me.dgvServiceTextBoxColumn1.ReadOnly = True
        Me.dgvServiceTextBoxColumn1.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.dgvServiceTextBoxColumn1.Width = 345
        '
        'dgvServiceTextBoxColumn2
        '
        Me.dgvServiceTextBoxColumn2.HeaderText = "状態"
        Me.dgvServiceTextBoxColumn2.Name = "dgvServiceTextBoxColumn2"
        Me.dgvServiceTextBoxColumn2.ReadOnly = True
        Me.dgvServiceTextBoxColumn2.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
        Me.dgvServiceTextBoxColumn2.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.dgvServiceTextBoxColumn2.Width = 98
        '
        'lblApplicationLog
        '
        Me.lblApplicationLog.AutoSize = True
        Me.lblApplicationLog.Location = New System.Drawing.Point(6, 275)
        Me.lblApplicationLog.Name = "lblApplicationLog"
        Me.lblApplicationLog.Size = New System.Drawing.Size(92, 12)
        Me.lblApplicationLog.TabIndex = 49
        Me.lblApplicationLog.Text = "アプリケーションログ"
        '
        'dgvApplicationLog
        '
        Me.dgvApplicationLog.AllowUserToAddRows = False
        Me.dgvApplicationLog.AllowUserToDeleteRows = False
        Me.dgvApplicationLog.AllowUserToResizeRows = False
        Me.dgvApplicationLog.AutoSizeRowsMode = System.Windows.Forms.DataGridViewAutoSizeRowsMode.AllCells
        Me.dgvApplicationLog.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.dgvApplicationLog.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.dgvApplicationLogTextBoxColumn1, Me.dgvApplicationLogTextBoxColumn2, Me.dgvApplicationLogTextBoxColumn3, Me.dgvApplicationLogTextBoxColumn4, Me.dgvApplicationLogTextBoxColumn5})
        Me.dgvApplicationLog.Location = New System.Drawing.Point(8, 290)
        Me.dgvApplicationLog.Name = "dgvApplicationLog"
        Me.dgvApplicationLog.ReadOnly = True
        Me.dgvApplicationLog.RowHeadersVisible = False
        Me.dgvApplicationLog.RowHeadersWidth = 30
        Me.dgvApplicationLog.RowTemplate.Height = 21
        Me.dgvApplicationLog.Size = New System.Drawing.Size(464, 102)
        Me.dgvApplicationLog.TabIndex = 48
        Me.dgvApplicationLog.TabStop = False
        '
        'dgvApplicationLogTextBoxColumn1
        '
        Me.dgvApplicationLogTextBoxColumn1.HeaderText = "指定"
        Me.dgvApplicationLogTextBoxColumn1.Name = "dgvApplicationLogTextBoxColumn1"
        Me.dgvApplicationLogTextBoxColumn1.ReadOnly = True
        Me.dgvApplicationLogTextBoxColumn1.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
        Me.dgvApplicationLogTextBoxColumn1.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.dgvApplicationLogTextBoxColumn1.Width = 55
        '
        'dgvApplicationLogTextBoxColumn2
        '
        Me.dgvApplicationLogTextBoxColumn2.HeaderText = "種類"
        Me.dgvApplicationLogTextBoxColumn2.Name = "dgvApplicationLogTextBoxColumn2"
        Me.dgvApplicationLogTextBoxColumn2.ReadOnly = True
        Me.dgvApplicationLogTextBoxColumn2.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
        Me.dgvApplicationLogTextBoxColumn2.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.dgvApplicationLogTextBoxColumn2.Width = 70
        '
        'dgvApplicationLogTextBoxColumn3
        '
        Me.dgvApplicationLogTextBoxColumn3.HeaderText = "ソース"
        Me.dgvApplicationLogTextBoxColumn3.Name = "dgvApplicationLogTextBoxColumn3"
        Me.dgvApplicationLogTextBoxColumn3.ReadOnly = True
        Me.dgvApplicationLogTextBoxColumn3.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.dgvApplicationLogTextBoxColumn3.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.dgvApplicationLogTextBoxColumn3.Width = 140
        '
        'dgvApplicationLogTextBoxColumn4
        '
        Me.dgvApplicationLogTextBoxColumn4.HeaderText = "イベントID"
        Me.dgvApplicationLogTextBoxColumn4.Name = "dgvApplicationLogTextBoxColumn4"
        Me.dgvApplicationLogTextBoxColumn4.ReadOnly = True
        Me.dgvApplicationLogTextBoxColumn4.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.dgvApplicationLogTextBoxColumn4.Width = 80
        '
        'dgvApplicationLogTextBoxColumn5
        '
        Me.dgvApplicationLogTextBoxColumn5.HeaderText = "タスクのカテゴリ"
        Me.dgvApplicationLogTextBoxColumn5.Name = "dgvApplicationLogTextBoxColumn5"
        Me.dgvApplicationLogTextBoxColumn5.ReadOnly = True
        Me.dgvApplicationLogTextBoxColumn5.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.dgvApplicationLogTextBoxColumn5.Width = 98
        '
        'lblSecurityLog
        '
        Me.lblSecurityLog.AutoSize = True
        Me.lblSecurityLog.Location = New System.Drawing.Point(6, 150)
        Me.lblSecurityLog.Name = "lblSecurityLog"
        Me.lblSecurityLog.Size = New System.Drawing.Size(74, 12)
        Me.lblSecurityLog.TabIndex = 47
        Me.lblSecurityLog.Text = "セキュリティログ"
        '
        'dgvSecurityLog
        '
        Me.dgvSecurityLog.AllowUserToAddRows = False
        Me.dgvSecurityLog.AllowUserToDeleteRows = False
        Me.dgvSecurityLog.AllowUserToResizeRows = False
        Me.dgvSecurityLog.AutoSizeRowsMode = System.Windows.Forms.DataGridViewAutoSizeRowsMode.AllCells
        Me.dgvSecurityLog.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.dgvSecurityLog.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.dgvSecurityLogTextBoxColumn1, Me.dgvSecurityLogTextBoxColumn2, Me.dgvSecurityLogTextBoxColumn3, Me.dgvSecurityLogTextBoxColumn4, Me.dgvSecurityLogTextBoxColumn5})
        Me.dgvSecurityLog.Location = New System.Drawing.Point(8, 165)
        Me.dgvSecurityLog.Name = "dgvSecurityLog"
        Me.dgvSecurityLog.ReadOnly = True
        Me.dgvSecurityLog.RowHeadersVisible = False
        Me.dgvSecurityLog.RowHeadersWidth = 30
        Me.dgvSecurityLog.RowTemplate.Height = 21
        Me.dgvSecurityLog.Size = New System.Drawing.Size(464, 102)
        Me.dgvSecurityLog.TabIndex = 46
        Me.dgvSecurityLog.TabStop = False
        '
        'dgvSecurityLogTextBoxColumn1
        '
        Me.dgvSecurityLogTextBoxColumn1.HeaderText = "指定"
        Me.dgvSecurityLogTextBoxColumn1.Name = "dgvSecurityLogTextBoxColumn1"
        Me.dgvSecurityLogTextBoxColumn1.ReadOnly = True
        Me.dgvSecurityLogTextBoxColumn1.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
        Me.dgvSecurityLogTextBoxColumn1.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.dgvSecurityLogTextBoxColumn1.Width = 55
        '
        'dgvSecurityLogTextBoxColumn2
        '
        Me.dgvSecurityLogTextBoxColumn2.HeaderText = "種類"
        Me.dgvSecurityLogTextBoxColumn2.Name = "dgvSecurityLogTextBoxColumn2"
        Me.dgvSecurityLogTextBoxColumn2.ReadOnly = True
        Me.dgvSecurityLogTextBoxColumn2.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
        Me.dgvSecurityLogTextBoxColumn2.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.dgvSecurityLogTextBoxColumn2.Width = 70
        '
        'dgvSecurityLogTextBoxColumn3
        '
        Me.dgvSecurityLogTextBoxColumn3.HeaderText = "ソース"
        Me.dgvSecurityLogTextBoxColumn3.Name = "dgvSecurityLogTextBoxColumn3"
        Me.dgvSecurityLogTextBoxColumn3.ReadOnly = True
        Me.dgvSecurityLogTextBoxColumn3.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.dgvSecurityLogTextBoxColumn3.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.dgvSecurityLogTextBoxColumn3.Width = 140
        '
        'dgvSecurityLogTextBoxColumn4
        '
        Me.dgvSecurityLogTextBoxColumn4.HeaderText = "イベントID"
        Me.dgvSecurityLogTextBoxColumn4.Name = "dgvSecurityLogTextBoxColumn4"
        Me.dgvSecurityLogTextBoxColumn4.ReadOnly = True
        Me.dgvSecurityLogTextBoxColumn4.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.dgvSecurityLogTextBoxColumn4.Width = 80
        '
        'dgvSecurityLogTextBoxColumn5
        '
        Me.dgvSecurityLogTextBoxColumn5.HeaderText = "タスクのカテゴリ"
        Me.dgvSecurityLogTextBoxColumn5.Name = "dgvSecurityLogTextBoxColumn5"
        Me.dgvSecurityLogTextBoxColumn5.ReadOnly = True
        Me.dgvSecurityLogTextBoxColumn5.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.dgvSecurityLogTextBoxColumn5.Width = 98
        '
        'lblSystemLog
        '
        Me.lblSystemLog.AutoSize = True
        Me.lblSystemLog.Location = New System.Drawing.Point(6, 21)
        Me.lblSystemLog.Name = "lblSystemLog"
        Me.lblSystemLog.Size = New System.Drawing.Size(61, 12)
        Me.lblSystemLog.TabIndex = 45
        Me.lblSystemLog.Text = "システムログ"
        '
        'dgvSystemLog
        '
        Me.dgvSystemLog.AllowUserToAddRows = False
        Me.dgvSystemLog.AllowUserToDeleteRows = False
        Me.dgvSystemLog.AllowUserToResizeRows = False
        Me.dgvSystemLog.AutoSizeRowsMode = System.Windows.Forms.DataGridViewAutoSizeRowsMode.AllCells
        Me.dgvSystemLog.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.dgvSystemLog.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.dgvSystemLogTextBoxColumn1, Me.dgvSystemLogTextBoxColumn2, Me.dgvSystemLogTextBoxColumn3, Me.dgvSystemLogTextBoxColumn4, Me.dgvSystemLogTextBoxColumn5})
        Me.dgvSystemLog.Location = New System.Drawing.Point(8, 36)
        Me.dgvSystemLog.Name = "dgvSystemLog"
        Me.dgvSystemLog.ReadOnly = True
        Me.dgvSystemLog.RowHeadersVisible = False
        Me.dgvSystemLog.RowHeadersWidth = 30
        Me.dgvSystemLog.RowTemplate.Height = 21
        Me.dgvSystemLog.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.dgvSystemLog.Size = New System.Drawing.Size(464, 102)
        Me.dgvSystemLog.TabIndex = 44
        Me.dgvSystemLog.TabStop = False
        '
        'dgvSystemLogTextBoxColumn1
        '
        Me.dgvSystemLogTextBoxColumn1.HeaderText = "指定"
        Me.dgvSystemLogTextBoxColumn1.Name = "dgvSystemLogTextBoxColumn1"
        Me.dgvSystemLogTextBoxColumn1.ReadOnly = True
        Me.dgvSystemLogTextBoxColumn1.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
        Me.dgvSystemLogTextBoxColumn1.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.dgvSystemLogTextBoxColumn1.Width = 55
        '
        'dgvSystemLogTextBoxColumn2
        '
        Me.dgvSystemLogTextBoxColumn2.HeaderText = "種類"
        Me.dgvSystemLogTextBoxColumn2.Name = "dgvSystemLogTextBoxColumn2"
        Me.dgvSystemLogTextBoxColumn2.ReadOnly = True
        Me.dgvSystemLogTextBoxColumn2.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
        Me.dgvSystemLogTextBoxColumn2.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.dgvSystemLogTextBoxColumn2.Width = 70
        '
        'dgvSystemLogTextBoxColumn3
        '
        Me.dgvSystemLogTextBoxColumn3.HeaderText = "ソース"
        Me.dgvSystemLogTextBoxColumn3.Name = "dgvSystemLogTextBoxColumn3"
        Me.dgvSystemLogTextBoxColumn3.ReadOnly = True
        Me.dgvSystemLogTextBoxColumn3.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.dgvSystemLogTextBoxColumn3.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.dgvSystemLogTextBoxColumn3.Width = 140
        '
        'dgvSystemLogTextBoxColumn4
        '
        Me.dgvSystemLogTextBoxColumn4.HeaderText = "イベントID"
        Me.dgvSystemLogTextBoxColumn4.Name = "dgvSystemLogTextBoxColumn4"
        Me.dgvSystemLogTextBoxColumn4.ReadOnly = True
        Me.dgvSystemLogTextBoxColumn4.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.dgvSystemLogTextBoxColumn4.Width = 80
        '
        'dgvSystemLogTextBoxColumn5
        '
        Me.dgvSystemLogTextBoxColumn5.HeaderText = "タスクのカテゴリ"
        Me.dgvSystemLogTextBoxColumn5.Name = "dgvSystemLogTextBoxColumn5"
        Me.dgvSystemLogTextBoxColumn5.ReadOnly = True
        Me.dgvSystemLogTextBoxColumn5.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.dgvSystemLogTextBoxColumn5.Width = 98
        '
        'grpAplSetting
        '
        Me.grpAplSetting.Controls.Add(Me.btnAplSetting)
        Me.grpAplSetting.Controls.Add(Me.grpMail)
        Me.grpAplSetting.Controls.Add(Me.grpSetting)
        Me.grpAplSetting.Location = New System.Drawing.Point(509, 36)
        Me.grpAplSetting.Name = "grpAplSetting"
        Me.grpAplSetting.Size = New System.Drawing.Size(254, 203)
        Me.grpAplSetting.TabIndex = 2
        Me.grpAplSetting.TabStop = False
        Me.grpAplSetting.Text = "アプリケーション設定"
        '
        'btnAplSetting
        '
        Me.btnAplSetting.Image = My.Resources.Resources.mail
        Me.btnAplSetting.Location = New System.Drawing.Point(164, 170)
        Me.btnAplSetting.Name = "btnAplSetting"
        Me.btnAplSetting.Size = New System.Drawing.Size(75, 23)
        Me.btnAplSetting.TabIndex = 0
        Me.btnAplSetting.Text = "設定(&A)"
        Me.btnAplSetting.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.btnAplSetting.UseVisualStyleBackColor = True
        '
        'grpMail
        '
        Me.grpMail.Controls.Add(Me.txtMailFrom)
        Me.grpMail.Controls.Add(Me.Label4)
        Me.grpMail.Controls.Add(Me.txtMailTo)
        Me.grpMail.Controls.Add(Me.Label2)
        Me.grpMail.Controls.Add(Me.txtMailTitle)
        Me.grpMail.Controls.Add(Me.Label3)
        Me.grpMail.Location = New System.Drawing.Point(8, 66)
        Me.grpMail.Name = "grpMail"
        Me.grpMail.Size = New System.Drawing.Size(237, 98)
        Me.grpMail.TabIndex = 40
        Me.grpMail.TabStop = False
        Me.grpMail.Text = "メール送信先"
        '
        'txtMailFrom
        '
        Me.txtMailFrom.Location = New System.Drawing.Point(52, 68)
        Me.txtMailFrom.Name = "txtMailFrom"
        Me.txtMailFrom.ReadOnly = True
        Me.txtMailFrom.Size = New System.Drawing.Size(179, 19)
        Me.txtMailFrom.TabIndex = 45
        Me.txtMailFrom.TabStop = False
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(6, 71)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(41, 12)
        Me.Label4.TabIndex = 44
        Me.Label4.Text = "送信元"
        '
        'txtMailTo
        '
        Me.txtMailTo.Location = New System.Drawing.Point(52, 43)
        Me.txtMailTo.Name = "txtMailTo"
        Me.txtMailTo.ReadOnly = True
        Me.txtMailTo.Size = New System.Drawing.Size(179, 19)
        Me.txtMailTo.TabIndex = 43
        Me.txtMailTo.TabStop = False
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(6, 46)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(29, 12)
        Me.Label2.TabIndex = 42
        Me.Label2.Text = "宛先"
        '
        'txtMailTitle
        '
        Me.txtMailTitle.Location = New System.Drawing.Point(52, 18)
        Me.txtMailTitle.Name = "txtMailTitle"
        Me.txtMailTitle.ReadOnly = True
        Me.txtMailTitle.Size = New System.Drawing.Size(179, 19)
        Me.txtMailTitle.TabIndex = 41
        Me.txtMailTitle.TabStop = False
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(6, 21)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(40, 12)
        Me.Label3.TabIndex = 40
        Me.Label3.Text = "タイトル"
        '
        'grpSetting
        '
        Me.grpSetting.Controls.Add(Me.txtInterval)
        Me.grpSetting.Controls.Add(Me.Label8)
        Me.grpSetting.Controls.Add(Me.Label7)
        Me.grpSetting.Location = New System.Drawing.Point(8, 18)
        Me.grpSetting.Name = "grpSetting"
        Me.grpSetting.Size = New System.Drawing.Size(237, 42)
        Me.grpSetting.TabIndex = 39
        Me.grpSetting.TabStop = False
        Me.grpSetting.Text = "監視設定"
        '
        'txtInterval
        '
        Me.txtInterval.Location = New System.Drawing.Point(81, 15)
        Me.txtInterval.Name = "txtInterval"
        Me.txtInterval.ReadOnly = True
        Me.txtInterval.Size = New System.Drawing.Size(47, 19)
        Me.txtInterval.TabIndex = 47
        Me.txtInterval.TabStop = False
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Location = New System.Drawing.Point(134, 18)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(17, 12)
        Me.Label8.TabIndex = 44
        Me.Label8.Text = "分"
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Location = New System.Drawing.Point(6, 18)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(53, 12)
        Me.Label7.TabIndex = 43
        Me.Label7.Text = "監視間隔"
        '
        'grpControl
        '
        Me.grpControl.Controls.Add(Me.btnStop)
        Me.grpControl.Controls.Add(Me.btnStart)
        Me.grpControl.Controls.Add(Me.lblStatus)
        Me.grpControl.Controls.Add(Me.Label9)
        Me.grpControl.Location = New System.Drawing.Point(509, 257)
        Me.grpControl.Name = "grpControl"
        Me.grpControl.Size = New System.Drawing.Size(254, 76)
        Me.grpControl.TabIndex = 0
        Me.grpControl.TabStop = False
        Me.grpControl.Text = "稼働状況"
        '
        'btnStop
        '
        Me.btnStop.Cursor = System.Windows.Forms.Cursors.Default
        Me.btnStop.Image = My.Resources.Resources.control_stop_blue
        Me.btnStop.Location = New System.Drawing.Point(164, 43)
        Me.btnStop.Name = "btnStop"
        Me.btnStop.Size = New System.Drawing.Size(75, 23)
        Me.btnStop.TabIndex = 1
        Me.btnStop.Text = "停止(&T)"
        Me.btnStop.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.btnStop.UseVisualStyleBackColor = True
        '
        'btnStart
        '
        Me.btnStart.Image = My.Resources.Resources.control_play_blue
        Me.btnStart.Location = New System.Drawing.Point(16, 43)
        Me.btnStart.Name = "btnStart"
        Me.btnStart.Size = New System.Drawing.Size(75, 23)
        Me.btnStart.TabIndex = 0
        Me.btnStart.Text = "開始(&S)"
        Me.btnStart.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.btnStart.UseVisualStyleBackColor = True
        '
        'lblStatus
        '
        Me.lblStatus.AutoSize = True
        Me.lblStatus.Location = New System.Drawing.Point(109, 18)
        Me.lblStatus.Name = "lblStatus"
        Me.lblStatus.Size = New System.Drawing.Size(50, 12)
        Me.lblStatus.TabIndex = 60
        Me.lblStatus.Text = "ステータス"
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Location = New System.Drawing.Point(14, 18)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(76, 12)
        Me.Label9.TabIndex = 59
        Me.Label9.Text = "サービスの状態"
        '
        'ToolStripStatusLabel1
        '
        Me.ToolStripStatusLabel1.Name = "ToolStripStatusLabel1"
        Me.ToolStripStatusLabel1.Size = New System.Drawing.Size(23, 23)
        '
        'StatusStrip1
        '
        Me.StatusStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.tsStatusComputer, Me.tsStatusMessage})
        Me.StatusStrip1.Location = New System.Drawing.Point(0, 574)
        Me.StatusStrip1.Name = "StatusStrip1"
        Me.StatusStrip1.Size = New System.Drawing.Size(773, 27)
        Me.StatusStrip1.SizingGrip = False
        Me.StatusStrip1.TabIndex = 43
        Me.StatusStrip1.Text = "StatusStrip1"
        '
        'tsStatusComputer
        '
        Me.tsStatusComputer.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.tsStatusComputer.BorderSides = System.Windows.Forms.ToolStripStatusLabelBorderSides.Right
        Me.tsStatusComputer.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        Me.tsStatusComputer.Name = "tsStatusComputer"
        Me.tsStatusComputer.Size = New System.Drawing.Size(119, 22)
        Me.tsStatusComputer.Text = "tsStatusComputer"
        '
        'tsStatusMessage
        '
        Me.tsStatusMessage.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.tsStatusMessage.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        Me.tsStatusMessage.Name = "tsStatusMessage"
        Me.tsStatusMessage.Size = New System.Drawing.Size(639, 22)
        Me.tsStatusMessage.Spring = True
        Me.tsStatusMessage.Text = "tsStatusMessage"
        '
        'btnSend
        '
        Me.btnSend.Location = New System.Drawing.Point(525, 543)
        Me.btnSend.Name = "btnSend"
        Me.btnSend.Size = New System.Drawing.Size(104, 23)
        Me.btnSend.TabIndex = 44
        Me.btnSend.TabStop = False
        Me.btnSend.Text = "送信テスト"
        Me.btnSend.UseVisualStyleBackColor = True
        Me.btnSend.Visible = False
        '
        'btnLog
        '
        Me.btnLog.Location = New System.Drawing.Point(644, 543)
        Me.btnLog.Name = "btnLog"
        Me.btnLog.Size = New System.Drawing.Size(104, 23)
        Me.btnLog.TabIndex = 45
        Me.btnLog.TabStop = False
        Me.btnLog.Text = "イベントログテスト"
        Me.btnLog.UseVisualStyleBackColor = True
        Me.btnLog.Visible = False
        '
        'HelpProvider1
        '
        Me.HelpProvider1.HelpNamespace = "WinSvrAlerter.chm"
        '
        'frmMain
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(773, 601)
        Me.Controls.Add(Me.btnSend)
        Me.Controls.Add(Me.btnLog)
        Me.Controls.Add(Me.StatusStrip1)
        Me.Controls.Add(Me.grpControl)
        Me.Controls.Add(Me.grpAplSetting)
        Me.Controls.Add(Me.grpMonitor)
        Me.Controls.Add(Me.mnuMain)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.Fixed3D
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MainMenuStrip = Me.mnuMain
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmMain"
        Me.HelpProvider1.SetShowHelp(Me, False)
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "WinSvrAlerter設定ツール"
        Me.mnuMain.ResumeLayout(False)
        Me.mnuMain.PerformLayout()
        Me.grpMonitor.ResumeLayout(False)
        Me.grpMonitor.PerformLayout()
        CType(Me.dgvService, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dgvApplicationLog, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dgvSecurityLog, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dgvSystemLog, System.ComponentModel.ISupportInitialize).EndInit()
        Me.grpAplSetting.ResumeLayout(False)
        Me.grpMail.ResumeLayout(False)
        Me.grpMail.PerformLayout()
        Me.grpSetting.ResumeLayout(False)
        Me.grpSetting.PerformLayout()
        Me.grpControl.ResumeLayout(False)
        Me.grpControl.PerformLayout()
        Me.StatusStrip1.ResumeLayout(False)
        Me.StatusStrip1.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents mnuMain As System.Windows.Forms.MenuStrip
    Friend WithEvents grpMonitor As System.Windows.Forms.GroupBox
    Friend WithEvents dgvSystemLog As System.Windows.Forms.DataGridView
    Friend WithEvents lblSystemLog As System.Windows.Forms.Label
    Friend WithEvents lblService As System.Windows.Forms.Label
    Friend WithEvents dgvService As System.Windows.Forms.DataGridView
    Friend WithEvents lblApplicationLog As System.Windows.Forms.Label
    Friend WithEvents dgvApplicationLog As System.Windows.Forms.DataGridView
    Friend WithEvents lblSecurityLog As System.Windows.Forms.Label
    Friend WithEvents dgvSecurityLog As System.Windows.Forms.DataGridView
    Friend WithEvents grpAplSetting As System.Windows.Forms.GroupBox
    Friend WithEvents btnAplSetting As System.Windows.Forms.Button
    Friend WithEvents grpMail As System.Windows.Forms.GroupBox
    Friend WithEvents txtMailFrom As System.Windows.Forms.TextBox
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents txtMailTo As System.Windows.Forms.TextBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents txtMailTitle As System.Windows.Forms.TextBox
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents grpSetting As System.Windows.Forms.GroupBox
    Friend WithEvents txtInterval As System.Windows.Forms.TextBox
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents grpControl As System.Windows.Forms.GroupBox
    Friend WithEvents btnStop As System.Windows.Forms.Button
    Friend WithEvents btnStart As System.Windows.Forms.Button
    Friend WithEvents lblStatus As System.Windows.Forms.Label
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents btnRuleSetting As System.Windows.Forms.Button
    Friend WithEvents dgvServiceTextBoxColumn1 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents dgvServiceTextBoxColumn2 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents FileToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents StartToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents StopToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ConfToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ConfRuleToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ConfAplToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents HelpToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents HelpTopicsToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator1 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents HelpVersionToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripStatusLabel1 As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents StatusStrip1 As System.Windows.Forms.StatusStrip
    Friend WithEvents tsStatusComputer As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents tsStatusMessage As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents btnSend As System.Windows.Forms.Button
    Friend WithEvents btnLog As System.Windows.Forms.Button
    Friend WithEvents ToolStripSeparator2 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ExitToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents dgvApplicationLogTextBoxColumn1 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents dgvApplicationLogTextBoxColumn2 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents dgvApplicationLogTextBoxColumn3 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents dgvApplicationLogTextBoxColumn4 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents dgvApplicationLogTextBoxColumn5 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents dgvSecurityLogTextBoxColumn1 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents dgvSecurityLogTextBoxColumn2 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents dgvSecurityLogTextBoxColumn3 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents dgvSecurityLogTextBoxColumn4 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents dgvSecurityLogTextBoxColumn5 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents dgvSystemLogTextBoxColumn1 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents dgvSystemLogTextBoxColumn2 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents dgvSystemLogTextBoxColumn3 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents dgvSystemLogTextBoxColumn4 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents dgvSystemLogTextBoxColumn5 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents HelpProvider1 As System.Windows.Forms.HelpProvider

End Class
