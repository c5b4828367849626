<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Frm_RecordView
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
        Me.Btn_Add = New System.Windows.Forms.Button()
        Me.Btn_All_Del = New System.Windows.Forms.Button()
        Me.Btn_Del = New System.Windows.Forms.Button()
        Me.DGV_Record = New System.Windows.Forms.DataGridView()
        Me.Comment = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Str_ATK = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Ass_ATK = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Rank = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Partner = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.MaxDamage = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.AveDamage = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.MinDamage = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Lbl_DGV01 = New System.Windows.Forms.Label()
        CType(Me.DGV_Record, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'Btn_Add
        '
        Me.Btn_Add.Location = New System.Drawing.Point(379, 317)
        Me.Btn_Add.Name = "Btn_Add"
        Me.Btn_Add.Size = New System.Drawing.Size(113, 40)
        Me.Btn_Add.TabIndex = 101
        Me.Btn_Add.Text = "履歴に追加"
        Me.Btn_Add.UseVisualStyleBackColor = True
        '
        'Btn_All_Del
        '
        Me.Btn_All_Del.Location = New System.Drawing.Point(617, 317)
        Me.Btn_All_Del.Name = "Btn_All_Del"
        Me.Btn_All_Del.Size = New System.Drawing.Size(113, 40)
        Me.Btn_All_Del.TabIndex = 102
        Me.Btn_All_Del.Text = "全履歴を削除"
        Me.Btn_All_Del.UseVisualStyleBackColor = True
        '
        'Btn_Del
        '
        Me.Btn_Del.Location = New System.Drawing.Point(498, 317)
        Me.Btn_Del.Name = "Btn_Del"
        Me.Btn_Del.Size = New System.Drawing.Size(113, 40)
        Me.Btn_Del.TabIndex = 103
        Me.Btn_Del.Text = "履歴から削除"
        Me.Btn_Del.UseVisualStyleBackColor = True
        '
        'DGV_Record
        '
        Me.DGV_Record.AllowUserToAddRows = False
        Me.DGV_Record.AllowUserToDeleteRows = False
        Me.DGV_Record.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.DGV_Record.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.Comment, Me.Str_ATK, Me.Ass_ATK, Me.Rank, Me.Partner, Me.MaxDamage, Me.AveDamage, Me.MinDamage})
        Me.DGV_Record.Location = New System.Drawing.Point(3, 3)
        Me.DGV_Record.Name = "DGV_Record"
        Me.DGV_Record.RowTemplate.Height = 21
        Me.DGV_Record.Size = New System.Drawing.Size(728, 308)
        Me.DGV_Record.TabIndex = 104
        '
        'Comment
        '
        Me.Comment.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.None
        Me.Comment.HeaderText = "コメント"
        Me.Comment.MaxInputLength = 50
        Me.Comment.Name = "Comment"
        Me.Comment.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
        Me.Comment.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.Comment.Width = 210
        '
        'Str_ATK
        '
        Me.Str_ATK.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.None
        Me.Str_ATK.HeaderText = "StrikerATK"
        Me.Str_ATK.Name = "Str_ATK"
        Me.Str_ATK.ReadOnly = True
        Me.Str_ATK.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
        Me.Str_ATK.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.Str_ATK.Width = 70
        '
        'Ass_ATK
        '
        Me.Ass_ATK.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.None
        Me.Ass_ATK.HeaderText = "AssistAve."
        Me.Ass_ATK.Name = "Ass_ATK"
        Me.Ass_ATK.ReadOnly = True
        Me.Ass_ATK.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
        Me.Ass_ATK.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.Ass_ATK.Width = 70
        '
        'Rank
        '
        Me.Rank.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.None
        Me.Rank.HeaderText = "Rank"
        Me.Rank.Name = "Rank"
        Me.Rank.ReadOnly = True
        Me.Rank.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
        Me.Rank.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.Rank.Width = 45
        '
        'Partner
        '
        Me.Partner.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.None
        Me.Partner.HeaderText = "Partner"
        Me.Partner.Name = "Partner"
        Me.Partner.ReadOnly = True
        Me.Partner.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
        Me.Partner.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.Partner.Width = 50
        '
        'MaxDamage
        '
        Me.MaxDamage.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.None
        Me.MaxDamage.HeaderText = "Max.Damage"
        Me.MaxDamage.Name = "MaxDamage"
        Me.MaxDamage.ReadOnly = True
        Me.MaxDamage.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
        Me.MaxDamage.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.MaxDamage.Width = 80
        '
        'AveDamage
        '
        Me.AveDamage.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.None
        Me.AveDamage.HeaderText = "Ave.Damage"
        Me.AveDamage.Name = "AveDamage"
        Me.AveDamage.ReadOnly = True
        Me.AveDamage.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
        Me.AveDamage.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.AveDamage.Width = 80
        '
        'MinDamage
        '
        Me.MinDamage.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.None
        Me.MinDamage.HeaderText = "Min.Damage"
        Me.MinDamage.Name = "MinDamage"
        Me.MinDamage.ReadOnly = True
        Me.MinDamage.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
        Me.MinDamage.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.MinDamage.Width = 80
        '
        'Lbl_DGV01
        '
        Me.Lbl_DGV01.AutoSize = True
        Me.Lbl_DGV01.Location = New System.Drawing.Point(5, 317)
        Me.Lbl_DGV01.Name = "Lbl_DGV01"
        Me.Lbl_DGV01.Size = New System.Drawing.Size(231, 36)
        Me.Lbl_DGV01.TabIndex = 105
        Me.Lbl_DGV01.Text = "↑削除する履歴を選択するときは左端をクリック" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "　　　・複数選択時はCtrlキー" & _
    "を押しながら選択" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "　　　・連続選択時はShiftキーを押しながら選" & _
    "択"
        '
        'Frm_RecordView
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(734, 361)
        Me.Controls.Add(Me.Lbl_DGV01)
        Me.Controls.Add(Me.DGV_Record)
        Me.Controls.Add(Me.Btn_Del)
        Me.Controls.Add(Me.Btn_All_Del)
        Me.Controls.Add(Me.Btn_Add)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.MaximizeBox = False
        Me.Name = "Frm_RecordView"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "シミュレーション履歴"
        CType(Me.DGV_Record, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents Btn_Add As System.Windows.Forms.Button
    Friend WithEvents Btn_All_Del As System.Windows.Forms.Button
    Friend WithEvents Btn_Del As System.Windows.Forms.Button
    Friend WithEvents DGV_Record As System.Windows.Forms.DataGridView
    Friend WithEvents Comment As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Str_ATK As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Ass_ATK As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Rank As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Partner As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents MaxDamage As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents AveDamage As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents MinDamage As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Lbl_DGV01 As Label
End Class
