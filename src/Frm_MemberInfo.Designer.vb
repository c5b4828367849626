<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Frm_MemberInfo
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
        Me.Btn_Cancel = New System.Windows.Forms.Button()
        Me.Btn_OverWrite = New System.Windows.Forms.Button()
        Me.Cmb_Member_Name = New System.Windows.Forms.ComboBox()
        Me.Lbl_ME0 = New System.Windows.Forms.Label()
        Me.Cmb_Member_SkillSelect = New System.Windows.Forms.ComboBox()
        Me.Lbl_ME2 = New System.Windows.Forms.Label()
        Me.Cmb_Member_AbiType4 = New System.Windows.Forms.ComboBox()
        Me.Lbl_ME9 = New System.Windows.Forms.Label()
        Me.Cmb_Member_AbiType3 = New System.Windows.Forms.ComboBox()
        Me.Lbl_ME8 = New System.Windows.Forms.Label()
        Me.Cmb_Member_AbiType2 = New System.Windows.Forms.ComboBox()
        Me.Lbl_ME7 = New System.Windows.Forms.Label()
        Me.Cmb_Member_AbiType1 = New System.Windows.Forms.ComboBox()
        Me.Lbl_ME6 = New System.Windows.Forms.Label()
        Me.Cmb_Member_AbiType0 = New System.Windows.Forms.ComboBox()
        Me.Lbl_ME4 = New System.Windows.Forms.Label()
        Me.Txt_Member_ComboBuff = New System.Windows.Forms.TextBox()
        Me.Lbl_ME3 = New System.Windows.Forms.Label()
        Me.Txt_Member_CriticalBuff = New System.Windows.Forms.TextBox()
        Me.Txt_Member_AbiValue4 = New System.Windows.Forms.TextBox()
        Me.Txt_Member_AbiValue3 = New System.Windows.Forms.TextBox()
        Me.Txt_Member_AbiValue2 = New System.Windows.Forms.TextBox()
        Me.Txt_Member_AbiValue1 = New System.Windows.Forms.TextBox()
        Me.Lbl_ME5 = New System.Windows.Forms.Label()
        Me.Txt_Member_AbiValue0 = New System.Windows.Forms.TextBox()
        Me.Lbl_ME1 = New System.Windows.Forms.Label()
        Me.Txt_Member_ATK = New System.Windows.Forms.TextBox()
        Me.Lbl_DGV01 = New System.Windows.Forms.Label()
        Me.Lbl_ME10 = New System.Windows.Forms.Label()
        Me.Txt_Member_CriticalUp = New System.Windows.Forms.TextBox()
        Me.SuspendLayout()
        '
        'Btn_Cancel
        '
        Me.Btn_Cancel.Location = New System.Drawing.Point(290, 185)
        Me.Btn_Cancel.Name = "Btn_Cancel"
        Me.Btn_Cancel.Size = New System.Drawing.Size(94, 40)
        Me.Btn_Cancel.TabIndex = 0
        Me.Btn_Cancel.Text = "キャンセル"
        Me.Btn_Cancel.UseVisualStyleBackColor = True
        '
        'Btn_OverWrite
        '
        Me.Btn_OverWrite.Location = New System.Drawing.Point(190, 185)
        Me.Btn_OverWrite.Name = "Btn_OverWrite"
        Me.Btn_OverWrite.Size = New System.Drawing.Size(94, 40)
        Me.Btn_OverWrite.TabIndex = 16
        Me.Btn_OverWrite.Text = "上書き保存"
        Me.Btn_OverWrite.UseVisualStyleBackColor = True
        '
        'Cmb_Member_Name
        '
        Me.Cmb_Member_Name.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.Cmb_Member_Name.FormattingEnabled = True
        Me.Cmb_Member_Name.Items.AddRange(New Object() {"サトカ", "伊緒", "椿芽", "悠水", "まな", "紗々", "遥", "天音", "真乃", "いつみ", "マリ", "イミナ", "ハヅキ", "リョウコ", "アコ", "依咲里", "華賀利", "二穂", "雪枝", "楓", "夕依", "ほたる", "あおい", "栞", "チカ", "シャルロッテ", "ターニャ", "フェイ", "モニカ", "ノエル", "モルガナ", "幸子", "あから", "小織", "陽奈", "ティエラ", "小春", "翠"})
        Me.Cmb_Member_Name.Location = New System.Drawing.Point(74, 30)
        Me.Cmb_Member_Name.Name = "Cmb_Member_Name"
        Me.Cmb_Member_Name.Size = New System.Drawing.Size(85, 20)
        Me.Cmb_Member_Name.TabIndex = 1
        '
        'Lbl_ME0
        '
        Me.Lbl_ME0.AutoSize = True
        Me.Lbl_ME0.Location = New System.Drawing.Point(34, 33)
        Me.Lbl_ME0.Name = "Lbl_ME0"
        Me.Lbl_ME0.Size = New System.Drawing.Size(34, 12)
        Me.Lbl_ME0.TabIndex = 87
        Me.Lbl_ME0.Text = "Name"
        Me.Lbl_ME0.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Cmb_Member_SkillSelect
        '
        Me.Cmb_Member_SkillSelect.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.Cmb_Member_SkillSelect.FormattingEnabled = True
        Me.Cmb_Member_SkillSelect.Items.AddRange(New Object() {"---", "SR", "SR晩成", "UR", "EXR", "EXR晩成", "XXR"})
        Me.Cmb_Member_SkillSelect.Location = New System.Drawing.Point(74, 93)
        Me.Cmb_Member_SkillSelect.Name = "Cmb_Member_SkillSelect"
        Me.Cmb_Member_SkillSelect.Size = New System.Drawing.Size(85, 20)
        Me.Cmb_Member_SkillSelect.TabIndex = 3
        '
        'Lbl_ME2
        '
        Me.Lbl_ME2.AutoSize = True
        Me.Lbl_ME2.Location = New System.Drawing.Point(41, 97)
        Me.Lbl_ME2.Name = "Lbl_ME2"
        Me.Lbl_ME2.Size = New System.Drawing.Size(27, 12)
        Me.Lbl_ME2.TabIndex = 95
        Me.Lbl_ME2.Text = "Skill"
        Me.Lbl_ME2.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Cmb_Member_AbiType4
        '
        Me.Cmb_Member_AbiType4.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.Cmb_Member_AbiType4.FormattingEnabled = True
        Me.Cmb_Member_AbiType4.Items.AddRange(New Object() {"---", "HP", "ATK", "Critical", "Combo", "All_up☆5", "All_up☆6"})
        Me.Cmb_Member_AbiType4.Location = New System.Drawing.Point(225, 157)
        Me.Cmb_Member_AbiType4.Name = "Cmb_Member_AbiType4"
        Me.Cmb_Member_AbiType4.Size = New System.Drawing.Size(80, 20)
        Me.Cmb_Member_AbiType4.TabIndex = 14
        '
        'Lbl_ME9
        '
        Me.Lbl_ME9.AutoSize = True
        Me.Lbl_ME9.Location = New System.Drawing.Point(175, 161)
        Me.Lbl_ME9.Name = "Lbl_ME9"
        Me.Lbl_ME9.Size = New System.Drawing.Size(48, 12)
        Me.Lbl_ME9.TabIndex = 94
        Me.Lbl_ME9.Text = "Ability_5"
        Me.Lbl_ME9.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Cmb_Member_AbiType3
        '
        Me.Cmb_Member_AbiType3.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.Cmb_Member_AbiType3.FormattingEnabled = True
        Me.Cmb_Member_AbiType3.Items.AddRange(New Object() {"---", "HP", "ATK", "Critical", "Combo", "All_up☆5", "All_up☆6"})
        Me.Cmb_Member_AbiType3.Location = New System.Drawing.Point(225, 133)
        Me.Cmb_Member_AbiType3.Name = "Cmb_Member_AbiType3"
        Me.Cmb_Member_AbiType3.Size = New System.Drawing.Size(80, 20)
        Me.Cmb_Member_AbiType3.TabIndex = 12
        '
        'Lbl_ME8
        '
        Me.Lbl_ME8.AutoSize = True
        Me.Lbl_ME8.Location = New System.Drawing.Point(175, 137)
        Me.Lbl_ME8.Name = "Lbl_ME8"
        Me.Lbl_ME8.Size = New System.Drawing.Size(48, 12)
        Me.Lbl_ME8.TabIndex = 93
        Me.Lbl_ME8.Text = "Ability_4"
        Me.Lbl_ME8.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Cmb_Member_AbiType2
        '
        Me.Cmb_Member_AbiType2.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.Cmb_Member_AbiType2.FormattingEnabled = True
        Me.Cmb_Member_AbiType2.Items.AddRange(New Object() {"---", "HP", "ATK", "Critical", "Combo", "All_up☆5", "All_up☆6"})
        Me.Cmb_Member_AbiType2.Location = New System.Drawing.Point(225, 109)
        Me.Cmb_Member_AbiType2.Name = "Cmb_Member_AbiType2"
        Me.Cmb_Member_AbiType2.Size = New System.Drawing.Size(80, 20)
        Me.Cmb_Member_AbiType2.TabIndex = 10
        '
        'Lbl_ME7
        '
        Me.Lbl_ME7.AutoSize = True
        Me.Lbl_ME7.Location = New System.Drawing.Point(175, 113)
        Me.Lbl_ME7.Name = "Lbl_ME7"
        Me.Lbl_ME7.Size = New System.Drawing.Size(48, 12)
        Me.Lbl_ME7.TabIndex = 92
        Me.Lbl_ME7.Text = "Ability_3"
        Me.Lbl_ME7.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Cmb_Member_AbiType1
        '
        Me.Cmb_Member_AbiType1.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.Cmb_Member_AbiType1.FormattingEnabled = True
        Me.Cmb_Member_AbiType1.Items.AddRange(New Object() {"---", "HP", "ATK", "Critical", "Combo", "All_up☆5", "All_up☆6"})
        Me.Cmb_Member_AbiType1.Location = New System.Drawing.Point(225, 85)
        Me.Cmb_Member_AbiType1.Name = "Cmb_Member_AbiType1"
        Me.Cmb_Member_AbiType1.Size = New System.Drawing.Size(80, 20)
        Me.Cmb_Member_AbiType1.TabIndex = 8
        '
        'Lbl_ME6
        '
        Me.Lbl_ME6.AutoSize = True
        Me.Lbl_ME6.Location = New System.Drawing.Point(175, 89)
        Me.Lbl_ME6.Name = "Lbl_ME6"
        Me.Lbl_ME6.Size = New System.Drawing.Size(48, 12)
        Me.Lbl_ME6.TabIndex = 91
        Me.Lbl_ME6.Text = "Ability_2"
        Me.Lbl_ME6.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Cmb_Member_AbiType0
        '
        Me.Cmb_Member_AbiType0.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.Cmb_Member_AbiType0.FormattingEnabled = True
        Me.Cmb_Member_AbiType0.Items.AddRange(New Object() {"---", "HP", "ATK", "Critical", "Combo", "All_up☆5", "All_up☆6"})
        Me.Cmb_Member_AbiType0.Location = New System.Drawing.Point(225, 61)
        Me.Cmb_Member_AbiType0.Name = "Cmb_Member_AbiType0"
        Me.Cmb_Member_AbiType0.Size = New System.Drawing.Size(80, 20)
        Me.Cmb_Member_AbiType0.TabIndex = 6
        '
        'Lbl_ME4
        '
        Me.Lbl_ME4.AutoSize = True
        Me.Lbl_ME4.Location = New System.Drawing.Point(27, 154)
        Me.Lbl_ME4.Name = "Lbl_ME4"
        Me.Lbl_ME4.Size = New System.Drawing.Size(41, 24)
        Me.Lbl_ME4.TabIndex = 90
        Me.Lbl_ME4.Text = "Combo" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Buff(%)"
        Me.Lbl_ME4.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Txt_Member_ComboBuff
        '
        Me.Txt_Member_ComboBuff.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Txt_Member_ComboBuff.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.Txt_Member_ComboBuff.Location = New System.Drawing.Point(74, 156)
        Me.Txt_Member_ComboBuff.MaxLength = 5
        Me.Txt_Member_ComboBuff.Name = "Txt_Member_ComboBuff"
        Me.Txt_Member_ComboBuff.Size = New System.Drawing.Size(85, 19)
        Me.Txt_Member_ComboBuff.TabIndex = 5
        Me.Txt_Member_ComboBuff.Text = "0"
        Me.Txt_Member_ComboBuff.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Lbl_ME3
        '
        Me.Lbl_ME3.AutoSize = True
        Me.Lbl_ME3.Location = New System.Drawing.Point(26, 123)
        Me.Lbl_ME3.Name = "Lbl_ME3"
        Me.Lbl_ME3.Size = New System.Drawing.Size(42, 24)
        Me.Lbl_ME3.TabIndex = 89
        Me.Lbl_ME3.Text = "Critical" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Buff(%)"
        Me.Lbl_ME3.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Txt_Member_CriticalBuff
        '
        Me.Txt_Member_CriticalBuff.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Txt_Member_CriticalBuff.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.Txt_Member_CriticalBuff.Location = New System.Drawing.Point(74, 125)
        Me.Txt_Member_CriticalBuff.MaxLength = 5
        Me.Txt_Member_CriticalBuff.Name = "Txt_Member_CriticalBuff"
        Me.Txt_Member_CriticalBuff.Size = New System.Drawing.Size(85, 19)
        Me.Txt_Member_CriticalBuff.TabIndex = 4
        Me.Txt_Member_CriticalBuff.Text = "0"
        Me.Txt_Member_CriticalBuff.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Txt_Member_AbiValue4
        '
        Me.Txt_Member_AbiValue4.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Txt_Member_AbiValue4.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.Txt_Member_AbiValue4.Location = New System.Drawing.Point(310, 158)
        Me.Txt_Member_AbiValue4.MaxLength = 10
        Me.Txt_Member_AbiValue4.Name = "Txt_Member_AbiValue4"
        Me.Txt_Member_AbiValue4.Size = New System.Drawing.Size(60, 19)
        Me.Txt_Member_AbiValue4.TabIndex = 15
        Me.Txt_Member_AbiValue4.Text = "0"
        Me.Txt_Member_AbiValue4.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Txt_Member_AbiValue3
        '
        Me.Txt_Member_AbiValue3.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Txt_Member_AbiValue3.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.Txt_Member_AbiValue3.Location = New System.Drawing.Point(310, 134)
        Me.Txt_Member_AbiValue3.MaxLength = 10
        Me.Txt_Member_AbiValue3.Name = "Txt_Member_AbiValue3"
        Me.Txt_Member_AbiValue3.Size = New System.Drawing.Size(60, 19)
        Me.Txt_Member_AbiValue3.TabIndex = 13
        Me.Txt_Member_AbiValue3.Text = "0"
        Me.Txt_Member_AbiValue3.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Txt_Member_AbiValue2
        '
        Me.Txt_Member_AbiValue2.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Txt_Member_AbiValue2.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.Txt_Member_AbiValue2.Location = New System.Drawing.Point(310, 110)
        Me.Txt_Member_AbiValue2.MaxLength = 10
        Me.Txt_Member_AbiValue2.Name = "Txt_Member_AbiValue2"
        Me.Txt_Member_AbiValue2.Size = New System.Drawing.Size(60, 19)
        Me.Txt_Member_AbiValue2.TabIndex = 11
        Me.Txt_Member_AbiValue2.Text = "0"
        Me.Txt_Member_AbiValue2.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Txt_Member_AbiValue1
        '
        Me.Txt_Member_AbiValue1.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Txt_Member_AbiValue1.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.Txt_Member_AbiValue1.Location = New System.Drawing.Point(310, 86)
        Me.Txt_Member_AbiValue1.MaxLength = 10
        Me.Txt_Member_AbiValue1.Name = "Txt_Member_AbiValue1"
        Me.Txt_Member_AbiValue1.Size = New System.Drawing.Size(60, 19)
        Me.Txt_Member_AbiValue1.TabIndex = 9
        Me.Txt_Member_AbiValue1.Text = "0"
        Me.Txt_Member_AbiValue1.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Lbl_ME5
        '
        Me.Lbl_ME5.AutoSize = True
        Me.Lbl_ME5.Location = New System.Drawing.Point(175, 65)
        Me.Lbl_ME5.Name = "Lbl_ME5"
        Me.Lbl_ME5.Size = New System.Drawing.Size(48, 12)
        Me.Lbl_ME5.TabIndex = 88
        Me.Lbl_ME5.Text = "Ability_1"
        Me.Lbl_ME5.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Txt_Member_AbiValue0
        '
        Me.Txt_Member_AbiValue0.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Txt_Member_AbiValue0.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.Txt_Member_AbiValue0.Location = New System.Drawing.Point(310, 62)
        Me.Txt_Member_AbiValue0.MaxLength = 10
        Me.Txt_Member_AbiValue0.Name = "Txt_Member_AbiValue0"
        Me.Txt_Member_AbiValue0.Size = New System.Drawing.Size(60, 19)
        Me.Txt_Member_AbiValue0.TabIndex = 7
        Me.Txt_Member_AbiValue0.Text = "0"
        Me.Txt_Member_AbiValue0.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Lbl_ME1
        '
        Me.Lbl_ME1.AutoSize = True
        Me.Lbl_ME1.Location = New System.Drawing.Point(41, 65)
        Me.Lbl_ME1.Name = "Lbl_ME1"
        Me.Lbl_ME1.Size = New System.Drawing.Size(27, 12)
        Me.Lbl_ME1.TabIndex = 86
        Me.Lbl_ME1.Text = "ATK"
        Me.Lbl_ME1.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Txt_Member_ATK
        '
        Me.Txt_Member_ATK.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Txt_Member_ATK.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.Txt_Member_ATK.Location = New System.Drawing.Point(74, 62)
        Me.Txt_Member_ATK.MaxLength = 10
        Me.Txt_Member_ATK.Name = "Txt_Member_ATK"
        Me.Txt_Member_ATK.Size = New System.Drawing.Size(85, 19)
        Me.Txt_Member_ATK.TabIndex = 2
        Me.Txt_Member_ATK.Text = "400000"
        Me.Txt_Member_ATK.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Lbl_DGV01
        '
        Me.Lbl_DGV01.AutoSize = True
        Me.Lbl_DGV01.Location = New System.Drawing.Point(169, 6)
        Me.Lbl_DGV01.Name = "Lbl_DGV01"
        Me.Lbl_DGV01.Size = New System.Drawing.Size(223, 48)
        Me.Lbl_DGV01.TabIndex = 106
        Me.Lbl_DGV01.Text = "↓All_up選択時は入力値は無視され" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "　☆5：ATK+8750、Critical・Combo各+10％" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "　☆6：ATK+15000、Critical・Combo各+15％" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "　が適用されます" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10)
        '
        'Lbl_ME10
        '
        Me.Lbl_ME10.AutoSize = True
        Me.Lbl_ME10.Location = New System.Drawing.Point(13, 199)
        Me.Lbl_ME10.Name = "Lbl_ME10"
        Me.Lbl_ME10.Size = New System.Drawing.Size(55, 24)
        Me.Lbl_ME10.TabIndex = 108
        Me.Lbl_ME10.Text = "Critical" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "威力up(%)"
        Me.Lbl_ME10.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Txt_Member_CriticalUp
        '
        Me.Txt_Member_CriticalUp.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Txt_Member_CriticalUp.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.Txt_Member_CriticalUp.Location = New System.Drawing.Point(74, 202)
        Me.Txt_Member_CriticalUp.MaxLength = 5
        Me.Txt_Member_CriticalUp.Name = "Txt_Member_CriticalUp"
        Me.Txt_Member_CriticalUp.Size = New System.Drawing.Size(85, 19)
        Me.Txt_Member_CriticalUp.TabIndex = 107
        Me.Txt_Member_CriticalUp.Text = "0"
        Me.Txt_Member_CriticalUp.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Frm_MemberInfo
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(394, 231)
        Me.ControlBox = False
        Me.Controls.Add(Me.Lbl_ME10)
        Me.Controls.Add(Me.Txt_Member_CriticalUp)
        Me.Controls.Add(Me.Lbl_DGV01)
        Me.Controls.Add(Me.Cmb_Member_Name)
        Me.Controls.Add(Me.Lbl_ME0)
        Me.Controls.Add(Me.Cmb_Member_SkillSelect)
        Me.Controls.Add(Me.Lbl_ME2)
        Me.Controls.Add(Me.Cmb_Member_AbiType4)
        Me.Controls.Add(Me.Lbl_ME9)
        Me.Controls.Add(Me.Cmb_Member_AbiType3)
        Me.Controls.Add(Me.Lbl_ME8)
        Me.Controls.Add(Me.Cmb_Member_AbiType2)
        Me.Controls.Add(Me.Lbl_ME7)
        Me.Controls.Add(Me.Cmb_Member_AbiType1)
        Me.Controls.Add(Me.Lbl_ME6)
        Me.Controls.Add(Me.Cmb_Member_AbiType0)
        Me.Controls.Add(Me.Lbl_ME4)
        Me.Controls.Add(Me.Txt_Member_ComboBuff)
        Me.Controls.Add(Me.Lbl_ME3)
        Me.Controls.Add(Me.Txt_Member_CriticalBuff)
        Me.Controls.Add(Me.Txt_Member_AbiValue4)
        Me.Controls.Add(Me.Txt_Member_AbiValue3)
        Me.Controls.Add(Me.Txt_Member_AbiValue2)
        Me.Controls.Add(Me.Txt_Member_AbiValue1)
        Me.Controls.Add(Me.Lbl_ME5)
        Me.Controls.Add(Me.Txt_Member_AbiValue0)
        Me.Controls.Add(Me.Lbl_ME1)
        Me.Controls.Add(Me.Txt_Member_ATK)
        Me.Controls.Add(Me.Btn_OverWrite)
        Me.Controls.Add(Me.Btn_Cancel)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.Name = "Frm_MemberInfo"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "メンバー情報編集"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents Btn_Cancel As System.Windows.Forms.Button
    Friend WithEvents Btn_OverWrite As System.Windows.Forms.Button
    Friend WithEvents Cmb_Member_Name As System.Windows.Forms.ComboBox
    Friend WithEvents Lbl_ME0 As System.Windows.Forms.Label
    Friend WithEvents Cmb_Member_SkillSelect As System.Windows.Forms.ComboBox
    Friend WithEvents Lbl_ME2 As System.Windows.Forms.Label
    Friend WithEvents Cmb_Member_AbiType4 As System.Windows.Forms.ComboBox
    Friend WithEvents Lbl_ME9 As System.Windows.Forms.Label
    Friend WithEvents Cmb_Member_AbiType3 As System.Windows.Forms.ComboBox
    Friend WithEvents Lbl_ME8 As System.Windows.Forms.Label
    Friend WithEvents Cmb_Member_AbiType2 As System.Windows.Forms.ComboBox
    Friend WithEvents Lbl_ME7 As System.Windows.Forms.Label
    Friend WithEvents Cmb_Member_AbiType1 As System.Windows.Forms.ComboBox
    Friend WithEvents Lbl_ME6 As System.Windows.Forms.Label
    Friend WithEvents Cmb_Member_AbiType0 As System.Windows.Forms.ComboBox
    Friend WithEvents Lbl_ME4 As System.Windows.Forms.Label
    Friend WithEvents Txt_Member_ComboBuff As System.Windows.Forms.TextBox
    Friend WithEvents Lbl_ME3 As System.Windows.Forms.Label
    Friend WithEvents Txt_Member_CriticalBuff As System.Windows.Forms.TextBox
    Friend WithEvents Txt_Member_AbiValue4 As System.Windows.Forms.TextBox
    Friend WithEvents Txt_Member_AbiValue3 As System.Windows.Forms.TextBox
    Friend WithEvents Txt_Member_AbiValue2 As System.Windows.Forms.TextBox
    Friend WithEvents Txt_Member_AbiValue1 As System.Windows.Forms.TextBox
    Friend WithEvents Lbl_ME5 As System.Windows.Forms.Label
    Friend WithEvents Txt_Member_AbiValue0 As System.Windows.Forms.TextBox
    Friend WithEvents Lbl_ME1 As System.Windows.Forms.Label
    Friend WithEvents Txt_Member_ATK As System.Windows.Forms.TextBox
    Friend WithEvents Lbl_DGV01 As System.Windows.Forms.Label
    Friend WithEvents Lbl_ME10 As System.Windows.Forms.Label
    Friend WithEvents Txt_Member_CriticalUp As System.Windows.Forms.TextBox
End Class
