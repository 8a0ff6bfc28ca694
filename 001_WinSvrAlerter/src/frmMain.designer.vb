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

    '注意: 以下のプロシージャは Windows フォーム デザイナーで必要です。
    'Windows フォーム デザイナーを使用して変更できます。  
    'コード エディターを使って変更しないでください。
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.grpMonitor = New System.Windows.Forms.GroupBox
        Me.dgvService = New System.Windows.Forms.DataGridView
        Me.dgvServiceTextBoxColumn1 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.dgvServiceTextBoxColumn2 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.dgvApplicationLog = New System.Windows.Forms.DataGridView
        Me.dgvApplicationLogTextBoxColumn1 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.dgvApplicationLogTextBoxColumn2 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.dgvApplicationLogTextBoxColumn3 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.dgvApplicationLogTextBoxColumn4 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.dgvApplicationLogTextBoxColumn5 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.dgvSecurityLog = New System.Windows.Forms.DataGridView
        Me.dgvSecurityLogTextBoxColumn1 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.dgvSecurityLogTextBoxColumn2 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.dgvSecurityLogTextBoxColumn3 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.dgvSecurityLogTextBoxColumn4 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.dgvSecurityLogTextBoxColumn5 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.dgvSystemLog = New System.Windows.Forms.DataGridView
        Me.dgvSystemLogTextBoxColumn1 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.dgvSystemLogTextBoxColumn2 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.dgvSystemLogTextBoxColumn3 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.dgvSystemLogTextBoxColumn4 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.dgvSystemLogTextBoxColumn5 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.lblService = New System.Windows.Forms.Label
        Me.lblApplicationLog = New System.Windows.Forms.Label
        Me.lblSecurityLog = New System.Windows.Forms.Label
        Me.lblSystemLog = New System.Windows.Forms.Label
        Me.ToolStripStatusLabel1 = New System.Windows.Forms.ToolStripStatusLabel
        Me.tmrChk = New System.Timers.Timer
        Me.grpMonitor.SuspendLayout()
        CType(Me.dgvService, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dgvApplicationLog, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dgvSecurityLog, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dgvSystemLog, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.tmrChk, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'grpMonitor
        '
        Me.grpMonitor.Controls.Add(Me.dgvService)
        Me.grpMonitor.Controls.Add(Me.dgvApplicationLog)
        Me.grpMonitor.Controls.Add(Me.dgvSecurityLog)
        Me.grpMonitor.Controls.Add(Me.dgvSystemLog)
        Me.grpMonitor.Controls.Add(Me.lblService)
        Me.grpMonitor.Controls.Add(Me.lblApplicationLog)
        Me.grpMonitor.Controls.Add(Me.lblSecurityLog)
        Me.grpMonitor.Controls.Add(Me.lblSystemLog)
        Me.grpMonitor.Location = New System.Drawing.Point(12, 12)
        Me.grpMonitor.Name = "grpMonitor"
        Me.grpMonitor.Size = New System.Drawing.Size(481, 530)
        Me.grpMonitor.TabIndex = 1
        Me.grpMonitor.TabStop = False
        Me.grpMonitor.Text = "監視ルール"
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
        Me.dgvApplicationLogTextBoxColumn2.Width = 60
        '
        'dgvApplicationLogTextBoxColumn3
        '
        Me.dgvApplicationLogTextBoxColumn3.HeaderText = "ソース"
        Me.dgvApplicationLogTextBoxColumn3.Name = "dgvApplicationLogTextBoxColumn3"
        Me.dgvApplicationLogTextBoxColumn3.ReadOnly = True
        Me.dgvApplicationLogTextBoxColumn3.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.dgvApplicationLogTextBoxColumn3.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.dgvApplicationLogTextBoxColumn3.Width = 150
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
        Me.dgvSecurityLogTextBoxColumn2.Width = 60
        '
        'dgvSecurityLogTextBoxColumn3
        '
        Me.dgvSecurityLogTextBoxColumn3.HeaderText = "ソース"
        Me.dgvSecurityLogTextBoxColumn3.Name = "dgvSecurityLogTextBoxColumn3"
        Me.dgvSecurityLogTextBoxColumn3.ReadOnly = True
        Me.dgvSecurityLogTextBoxColumn3.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.dgvSecurityLogTextBoxColumn3.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.dgvSecurityLogTextBoxColumn3.Width = 150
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
        Me.dgvSystemLogTextBoxColumn2.Width = 60
        '
        'dgvSystemLogTextBoxColumn3
        '
        Me.dgvSystemLogTextBoxColumn3.HeaderText = "ソース"
        Me.dgvSystemLogTextBoxColumn3.Name = "dgvSystemLogTextBoxColumn3"
        Me.dgvSystemLogTextBoxColumn3.ReadOnly = True
        Me.dgvSystemLogTextBoxColumn3.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.dgvSystemLogTextBoxColumn3.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.dgvSystemLogTextBoxColumn3.Width = 150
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
        'lblService
        '
        Me.lblService.AutoSize = True
        Me.lblService.Location = New System.Drawing.Point(6, 401)
        Me.lblService.Name = "lblService"
        Me.lblService.Size = New System.Drawing.Size(42, 12)
        Me.lblService.TabIndex = 51
        Me.lblService.Text = "サービス"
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
        'lblSecurityLog
        '
        Me.lblSecurityLog.AutoSize = True
        Me.lblSecurityLog.Location = New System.Drawing.Point(6, 150)
        Me.lblSecurityLog.Name = "lblSecurityLog"
        Me.lblSecurityLog.Size = New System.Drawing.Size(74, 12)
        Me.lblSecurityLog.TabIndex = 47
        Me.lblSecurityLog.Text = "セキュリティログ"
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
        'ToolStripStatusLabel1
        '
        Me.ToolStripStatusLabel1.Name = "ToolStripStatusLabel1"
        Me.ToolStripStatusLabel1.Size = New System.Drawing.Size(23, 23)
        '
        'tmrChk
        '
        Me.tmrChk.Interval = 10000
        Me.tmrChk.SynchronizingObject = Me
        '
        'frmMain
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(503, 552)
        Me.Controls.Add(Me.grpMonitor)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.Fixed3D
        Me.HelpButton = True
        Me.MaximizeBox = False
        Me.Name = "frmMain"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "WinSvrAlerter"
        Me.grpMonitor.ResumeLayout(False)
        Me.grpMonitor.PerformLayout()
        CType(Me.dgvService, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dgvApplicationLog, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dgvSecurityLog, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dgvSystemLog, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.tmrChk, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents grpMonitor As System.Windows.Forms.GroupBox
    Friend WithEvents dgvSystemLog As System.Windows.Forms.DataGridView
    Friend WithEvents lblSystemLog As System.Windows.Forms.Label
    Friend WithEvents lblService As System.Windows.Forms.Label
    Friend WithEvents dgvService As System.Windows.Forms.DataGridView
    Friend WithEvents lblApplicationLog As System.Windows.Forms.Label
    Friend WithEvents dgvApplicationLog As System.Windows.Forms.DataGridView
    Friend WithEvents lblSecurityLog As System.Windows.Forms.Label
    Friend WithEvents dgvSecurityLog As System.Windows.Forms.DataGridView
    Friend WithEvents dgvServiceTextBoxColumn1 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents dgvServiceTextBoxColumn2 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ToolStripStatusLabel1 As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents tmrChk As System.Timers.Timer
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

End Class
