<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Frm_VerInfo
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
        Me.Btn_VerInfo = New System.Windows.Forms.Button()
        Me.Lbl_VerInfo01 = New System.Windows.Forms.Label()
        Me.Lbl_Notice = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.SuspendLayout()
        '
        'Btn_VerInfo
        '
        Me.Btn_VerInfo.Location = New System.Drawing.Point(112, 158)
        Me.Btn_VerInfo.Name = "Btn_VerInfo"
        Me.Btn_VerInfo.Size = New System.Drawing.Size(111, 31)
        Me.Btn_VerInfo.TabIndex = 0
        Me.Btn_VerInfo.Text = "OK"
        Me.Btn_VerInfo.UseVisualStyleBackColor = True
        '
        'Lbl_VerInfo01
        '
        Me.Lbl_VerInfo01.AutoSize = True
        Me.Lbl_VerInfo01.Location = New System.Drawing.Point(66, 14)
        Me.Lbl_VerInfo01.Name = "Lbl_VerInfo01"
        Me.Lbl_VerInfo01.Size = New System.Drawing.Size(203, 12)
        Me.Lbl_VerInfo01.TabIndex = 1
        Me.Lbl_VerInfo01.Text = "SGS_DamageSimulator　Version240108"
        Me.Lbl_VerInfo01.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'Lbl_Notice
        '
        Me.Lbl_Notice.AutoSize = True
        Me.Lbl_Notice.Location = New System.Drawing.Point(24, 38)
        Me.Lbl_Notice.Name = "Lbl_Notice"
        Me.Lbl_Notice.Size = New System.Drawing.Size(286, 84)
        Me.Lbl_Notice.TabIndex = 2
        Me.Lbl_Notice.Text = "<<変更点>>" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Ver190707：小春参戦への対応・その他" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Ver191231：誤記修正" & _
    "・その他" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Ver200614：翠参戦・パトリ拡張(Critical威力up)対応" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Ver201207：ダメージ履" & _
    "歴表示修正・誤記修正" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Ver211101：スキル修正等(EXR晩成修正・XXRメモカ追加)" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Ver2" & _
    "40108：All_up☆6追加"
        Me.Lbl_Notice.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(107, 134)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(120, 12)
        Me.Label1.TabIndex = 4
        Me.Label1.Text = "作成：作者A/作者B"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Frm_VerInfo
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(334, 201)
        Me.ControlBox = False
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.Lbl_Notice)
        Me.Controls.Add(Me.Lbl_VerInfo01)
        Me.Controls.Add(Me.Btn_VerInfo)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "Frm_VerInfo"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "バージョン情報"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents Btn_VerInfo As System.Windows.Forms.Button
    Friend WithEvents Lbl_VerInfo01 As System.Windows.Forms.Label
    Friend WithEvents Lbl_Notice As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
End Class
