<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmRules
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
        Me.lblSystemLog = New System.Windows.Forms.Label
        Me.dgvSystemLog = New System.Windows.Forms.DataGridView
        Me.dgvSystemLogTextBoxColumn1 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.dgvSystemLogTextBoxColumn2 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.dgvSystemLogTextBoxColumn3 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.dgvSystemLogTextBoxColumn4 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.dgvSystemLogTextBoxColumn5 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.lblSecurityLog = New System.Windows.Forms.Label
        Me.dgvSecurityLog = New System.Windows.Forms.DataGridView
        Me.dgvSecurityLogTextBoxColumn1 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.dgvSecurityLogTextBoxColumn2 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.dgvSecurityLogTextBoxColumn3 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.dgvSecurityLogTextBoxColumn4 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.dgvSecurityLogTextBoxColumn5 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.lblApplicationLog = New System.Windows.Forms.Label
        Me.dgvApplicationLog = New System.Windows.Forms.DataGridView
        Me.dgvApplicationLogTextBoxColumn1 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.dgvApplicationLogTextBoxColumn2 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.dgvApplicationLogTextBoxColumn3 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.dgvApplicationLogTextBoxColumn4 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.dgvApplicationLogTextBoxColumn5 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.lblService = New System.Windows.Forms.Label
        Me.dgvService = New System.Windows.Forms.DataGridView
        Me.dgvServiceTextBoxColumn1 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.dgvServiceTextBoxColumn2 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.btnSave = New System.Windows.Forms.Button
        Me.btnCancel = New System.Windows.Forms.Button
        CType(Me.dgvSystemLog, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dgvSecurityLog, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dgvApplicationLog, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dgvService, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'lblSystemLog
        '
        Me.lblSystemLog.AutoSize = True
        Me.lblSystemLog.Location = New System.Drawing.Point(12, 21)
        Me.lblSystemLog.Name = "lblSystemLog"
        Me.lblSystemLog.Text = "システムログ"
        '
        'dgvSystemLog
        '
        Me.dgvSystemLog.AllowUserToResizeRows = False
        Me.dgvSystemLog.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.dgvSystemLog.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.dgvSystemLogTextBoxColumn1, Me.dgvSystemLogTextBoxColumn2, Me.dgvSystemLogTextBoxColumn3, Me.dgvSystemLogTextBoxColumn4, Me.dgvSystemLogTextBoxColumn5})
        Me.dgvSystemLog.Location = New System.Drawing.Point(14, 36)
        Me.dgvSystemLog.Name = "dgvSystemLog"
        Me.dgvSystemLog.RowHeadersWidth = 30
        Me.dgvSystemLog.RowTemplate.Height = 21
        Me.dgvSystemLog.Size = New System.Drawing.Size(513, 102)
        '
        'dgvSystemLogTextBoxColumn1
        '
        Me.dgvSystemLogTextBoxColumn1.HeaderText = "指定"
        Me.dgvSystemLogTextBoxColumn1.Name = "dgvSystemLogTextBoxColumn1"
        Me.dgvSystemLogTextBoxColumn1.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.dgvSystemLogTextBoxColumn1.Width = 55
        '
        'dgvSystemLogTextBoxColumn2
        '
        Me.dgvSystemLogTextBoxColumn2.HeaderText = "種類"
        Me.dgvSystemLogTextBoxColumn2.Name = "dgvSystemLogTextBoxColumn2"
        Me.dgvSystemLogTextBoxColumn2.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.dgvSystemLogTextBoxColumn2.Width = 90
        '
        'dgvSystemLogTextBoxColumn3
        '
        Me.dgvSystemLogTextBoxColumn3.HeaderText = "ソース"
        Me.dgvSystemLogTextBoxColumn3.Name = "dgvSystemLogTextBoxColumn3"
        Me.dgvSystemLogTextBoxColumn3.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.dgvSystemLogTextBoxColumn3.Width = 140
        '
        'dgvSystemLogTextBoxColumn4
        '
        Me.dgvSystemLogTextBoxColumn4.HeaderText = "イベントID"
        Me.dgvSystemLogTextBoxColumn4.Name = "dgvSystemLogTextBoxColumn4"
        Me.dgvSystemLogTextBoxColumn4.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.dgvSystemLogTextBoxColumn4.Width = 80
        '
        'dgvSystemLogTextBoxColumn5
        '
        Me.dgvSystemLogTextBoxColumn5.HeaderText = "タスクのカテゴリ"
        Me.dgvSystemLogTextBoxColumn5.Name = "dgvSystemLogTextBoxColumn5"
        Me.dgvSystemLogTextBoxColumn5.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.dgvSystemLogTextBoxColumn5.Width = 98
        '
        'lblSecurityLog
        '
        Me.lblSecurityLog.AutoSize = True
        Me.lblSecurityLog.Location = New System.Drawing.Point(12, 150)
        Me.lblSecurityLog.Name = "lblSecurityLog"
        Me.lblSecurityLog.Text = "セキュリティログ"
        '
        'dgvSecurityLog
        '
        Me.dgvSecurityLog.AllowUserToResizeRows = False
        Me.dgvSecurityLog.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.dgvSecurityLog.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.dgvSecurityLogTextBoxColumn1, Me.dgvSecurityLogTextBoxColumn2, Me.dgvSecurityLogTextBoxColumn3, Me.dgvSecurityLogTextBoxColumn4, Me.dgvSecurityLogTextBoxColumn5})
        Me.dgvSecurityLog.Location = New System.Drawing.Point(14, 165)
        Me.dgvSecurityLog.Name = "dgvSecurityLog"
        Me.dgvSecurityLog.RowHeadersWidth = 30
        Me.dgvSecurityLog.RowTemplate.Height = 21
        Me.dgvSecurityLog.Size = New System.Drawing.Size(513, 102)
        '
        'dgvSecurityLogTextBoxColumn1
        '
        Me.dgvSecurityLogTextBoxColumn1.HeaderText = "指定"
        Me.dgvSecurityLogTextBoxColumn1.Name = "dgvSecurityLogTextBoxColumn1"
        Me.dgvSecurityLogTextBoxColumn1.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.dgvSecurityLogTextBoxColumn1.Width = 55
        '
        'dgvSecurityLogTextBoxColumn2
        '
        Me.dgvSecurityLogTextBoxColumn2.HeaderText = "種類"
        Me.dgvSecurityLogTextBoxColumn2.Name = "dgvSecurityLogTextBoxColumn2"
        Me.dgvSecurityLogTextBoxColumn2.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.dgvSecurityLogTextBoxColumn2.Width = 90
        '
        'dgvSecurityLogTextBoxColumn3
        '
        Me.dgvSecurityLogTextBoxColumn3.HeaderText = "ソース"
        Me.dgvSecurityLogTextBoxColumn3.Name = "dgvSecurityLogTextBoxColumn3"
        Me.dgvSecurityLogTextBoxColumn3.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.dgvSecurityLogTextBoxColumn3.Width = 140
        '
        'dgvSecurityLogTextBoxColumn4
        '
        Me.dgvSecurityLogTextBoxColumn4.HeaderText = "イベントID"
        Me.dgvSecurityLogTextBoxColumn4.Name = "dgvSecurityLogTextBoxColumn4"
        Me.dgvSecurityLogTextBoxColumn4.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.dgvSecurityLogTextBoxColumn4.Width = 80
        '
        'dgvSecurityLogTextBoxColumn5
        '
        Me.dgvSecurityLogTextBoxColumn5.HeaderText = "タスクのカテゴリ"
        Me.dgvSecurityLogTextBoxColumn5.Name = "dgvSecurityLogTextBoxColumn5"
        Me.dgvSecurityLogTextBoxColumn5.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.dgvSecurityLogTextBoxColumn5.Width = 98
        '
        'lblApplicationLog
        '
        Me.lblApplicationLog.AutoSize = True
        Me.lblApplicationLog.Location = New System.Drawing.Point(12, 279)
        Me.lblApplicationLog.Name = "lblApplicationLog"
        Me.lblApplicationLog.Text = "アプリケーションログ"
        '
        'dgvApplicationLog
        '
        Me.dgvApplicationLog.AllowUserToResizeRows = False
        Me.dgvApplicationLog.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.dgvApplicationLog.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.dgvApplicationLogTextBoxColumn1, Me.dgvApplicationLogTextBoxColumn2, Me.dgvApplicationLogTextBoxColumn3, Me.dgvApplicationLogTextBoxColumn4, Me.dgvApplicationLogTextBoxColumn5})
        Me.dgvApplicationLog.Location = New System.Drawing.Point(14, 294)
        Me.dgvApplicationLog.Name = "dgvApplicationLog"
        Me.dgvApplicationLog.RowHeadersWidth = 30
        Me.dgvApplicationLog.RowTemplate.Height = 21
        Me.dgvApplicationLog.Size = New System.Drawing.Size(513, 102)
        '
        'dgvApplicationLogTextBoxColumn1
        '
        Me.dgvApplicationLogTextBoxColumn1.HeaderText = "指定"
        Me.dgvApplicationLogTextBoxColumn1.Name = "dgvApplicationLogTextBoxColumn1"
        Me.dgvApplicationLogTextBoxColumn1.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.dgvApplicationLogTextBoxColumn1.Width = 55
        '
        'dgvApplicationLogTextBoxColumn2
        '
        Me.dgvApplicationLogTextBoxColumn2.HeaderText = "種類"
        Me.dgvApplicationLogTextBoxColumn2.Name = "dgvApplicationLogTextBoxColumn2"
        Me.dgvApplicationLogTextBoxColumn2.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.dgvApplicationLogTextBoxColumn2.Width = 90
        '
        'dgvApplicationLogTextBoxColumn3
        '
        Me.dgvApplicationLogTextBoxColumn3.HeaderText = "ソース"
        Me.dgvApplicationLogTextBoxColumn3.Name = "dgvApplicationLogTextBoxColumn3"
        Me.dgvApplicationLogTextBoxColumn3.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.dgvApplicationLogTextBoxColumn3.Width = 140
        '
        'dgvApplicationLogTextBoxColumn4
        '
        Me.dgvApplicationLogTextBoxColumn4.HeaderText = "イベントID"
        Me.dgvApplicationLogTextBoxColumn4.Name = "dgvApplicationLogTextBoxColumn4"
        Me.dgvApplicationLogTextBoxColumn4.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.dgvApplicationLogTextBoxColumn4.Width = 80
        '
        'dgvApplicationLogTextBoxColumn5
        '
        Me.dgvApplicationLogTextBoxColumn5.HeaderText = "タスクのカテゴリ"
        Me.dgvApplicationLogTextBoxColumn5.Name = "dgvApplicationLogTextBoxColumn5"
        Me.dgvApplicationLogTextBoxColumn5.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.dgvApplicationLogTextBoxColumn5.Width = 98
        '
        'lblService
        '
        Me.lblService.AutoSize = True
        Me.lblService.Location = New System.Drawing.Point(12, 408)
        Me.lblService.Name = "lblService"
        Me.lblService.Text = "サービス"
        '
        'dgvService
        '
        Me.dgvService.AllowUserToResizeRows = False
        Me.dgvService.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.dgvService.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.dgvServiceTextBoxColumn1, Me.dgvServiceTextBoxColumn2})
        Me.dgvService.Location = New System.Drawing.Point(14, 423)
        Me.dgvService.Name = "dgvService"
        Me.dgvService.RowHeadersWidth = 30
        Me.dgvService.RowTemplate.Height = 21
        Me.dgvService.Size = New System.Drawing.Size(513, 102)
        '
        'dgvServiceTextBoxColumn1
        '
        Me.dgvServiceTextBoxColumn1.HeaderText = "サービス名"
        Me.dgvServiceTextBoxColumn1.Name = "dgvServiceTextBoxColumn1"
        Me.dgvServiceTextBoxColumn1.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.dgvServiceTextBoxColumn1.Width = 345
        '
        'dgvServiceTextBoxColumn2
        '
        Me.dgvServiceTextBoxColumn2.HeaderText = "状態"
        Me.dgvServiceTextBoxColumn2.Name = "dgvServiceTextBoxColumn2"
        Me.dgvServiceTextBoxColumn2.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.dgvServiceTextBoxColumn2.Width = 118
        '
        'btnSave
        '
        Me.btnSave.Location = New System.Drawing.Point(400, 535)
        Me.btnSave.Name = "btnSave"
        Me.btnSave.Size = New System.Drawing.Size(81, 23)
        Me.btnSave.TabIndex = 4
        Me.btnSave.Text = "保存(&S)"
        Me.btnSave.UseVisualStyleBackColor = True
        '
        'btnCancel
        '
        Me.btnCancel.Location = New System.Drawing.Point(487, 535)
        Me.btnCancel.Name = "btnCancel"
        Me.btnCancel.Size = New System.Drawing.Size(81, 23)
        Me.btnCancel.TabIndex = 5
        Me.btnCancel.Text = "キャンセル(&C)"
        Me.btnCancel.UseVisualStyleBackColor = True
        '
        'frmRules
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(580, 570)
        Me.Controls.Add(Me.lblSystemLog)
        Me.Controls.Add(Me.dgvSystemLog)
        Me.Controls.Add(Me.lblSecurityLog)
        Me.Controls.Add(Me.dgvSecurityLog)
        Me.Controls.Add(Me.lblApplicationLog)
        Me.Controls.Add(Me.dgvApplicationLog)
        Me.Controls.Add(Me.lblService)
        Me.Controls.Add(Me.dgvService)
        Me.Controls.Add(Me.btnSave)
        Me.Controls.Add(Me.btnCancel)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmRules"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "監視ルールの設定"
        CType(Me.dgvSystemLog, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dgvSecurityLog, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dgvApplicationLog, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dgvService, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents lblSystemLog As System.Windows.Forms.Label
    Friend WithEvents dgvSystemLog As System.Windows.Forms.DataGridView
    Friend WithEvents dgvSystemLogTextBoxColumn1 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents dgvSystemLogTextBoxColumn2 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents dgvSystemLogTextBoxColumn3 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents dgvSystemLogTextBoxColumn4 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents dgvSystemLogTextBoxColumn5 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents lblSecurityLog As System.Windows.Forms.Label
    Friend WithEvents dgvSecurityLog As System.Windows.Forms.DataGridView
    Friend WithEvents dgvSecurityLogTextBoxColumn1 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents dgvSecurityLogTextBoxColumn2 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents dgvSecurityLogTextBoxColumn3 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents dgvSecurityLogTextBoxColumn4 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents dgvSecurityLogTextBoxColumn5 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents lblApplicationLog As System.Windows.Forms.Label
    Friend WithEvents dgvApplicationLog As System.Windows.Forms.DataGridView
    Friend WithEvents dgvApplicationLogTextBoxColumn1 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents dgvApplicationLogTextBoxColumn2 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents dgvApplicationLogTextBoxColumn3 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents dgvApplicationLogTextBoxColumn4 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents dgvApplicationLogTextBoxColumn5 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents lblService As System.Windows.Forms.Label
    Friend WithEvents dgvService As System.Windows.Forms.DataGridView
    Friend WithEvents dgvServiceTextBoxColumn1 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents dgvServiceTextBoxColumn2 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents btnSave As System.Windows.Forms.Button
    Friend WithEvents btnCancel As System.Windows.Forms.Button
End Class
