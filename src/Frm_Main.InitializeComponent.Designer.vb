Partial Class Frm_Main
    Inherits System.Windows.Forms.Form

    'メモ: 以下のプロシージャは Windows フォーム デザイナーで必要です。
    'Windows フォーム デザイナーを使用して変更できます。  
    'コード エディターを使って変更しないでください。
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Me.Btn_Start = New System.Windows.Forms.Button()
        Me.Txt_Result = New System.Windows.Forms.TextBox()
        Me.Tab_StrikerSelect = New System.Windows.Forms.TabControl()
        Me.TabPageA = New System.Windows.Forms.TabPage()
        Me.Lbl_A10 = New System.Windows.Forms.Label()
        Me.Txt_StrikerA_CriticalUp = New System.Windows.Forms.TextBox()
        Me.Cmb_StrikerA_Name = New System.Windows.Forms.ComboBox()
        Me.Lbl_A9 = New System.Windows.Forms.Label()
        Me.Cmb_StrikerA_SkillSelect = New System.Windows.Forms.ComboBox()
        Me.Lbl_A8 = New System.Windows.Forms.Label()
        Me.Cmb_StrikerA_AbiType4 = New System.Windows.Forms.ComboBox()
        Me.Lbl_A7 = New System.Windows.Forms.Label()
        Me.Cmb_StrikerA_AbiType3 = New System.Windows.Forms.ComboBox()
        Me.Lbl_A6 = New System.Windows.Forms.Label()
        Me.Cmb_StrikerA_AbiType2 = New System.Windows.Forms.ComboBox()
        Me.Lbl_A5 = New System.Windows.Forms.Label()
        Me.Cmb_StrikerA_AbiType1 = New System.Windows.Forms.ComboBox()
        Me.Lbl_A4 = New System.Windows.Forms.Label()
        Me.Cmb_StrikerA_AbiType0 = New System.Windows.Forms.ComboBox()
        Me.Lbl_A2 = New System.Windows.Forms.Label()
        Me.Txt_StrikerA_ComboBuff = New System.Windows.Forms.TextBox()
        Me.Lbl_A1 = New System.Windows.Forms.Label()
        Me.Txt_StrikerA_CriticalBuff = New System.Windows.Forms.TextBox()
        Me.Txt_StrikerA_AbiValue4 = New System.Windows.Forms.TextBox()
        Me.Txt_StrikerA_AbiValue3 = New System.Windows.Forms.TextBox()
        Me.Txt_StrikerA_AbiValue2 = New System.Windows.Forms.TextBox()
        Me.Txt_StrikerA_AbiValue1 = New System.Windows.Forms.TextBox()
        Me.Lbl_A3 = New System.Windows.Forms.Label()
        Me.Txt_StrikerA_AbiValue0 = New System.Windows.Forms.TextBox()
        Me.Lbl_A0 = New System.Windows.Forms.Label()
        Me.Txt_StrikerA_ATK = New System.Windows.Forms.TextBox()
        Me.PrgrsBar_ATK1 = New System.Windows.Forms.ProgressBar()
        Me.PrgrsBar_ATK2 = New System.Windows.Forms.ProgressBar()
        Me.TabPageB = New System.Windows.Forms.TabPage()
        Me.Lbl_B10 = New System.Windows.Forms.Label()
        Me.Txt_StrikerB_CriticalUp = New System.Windows.Forms.TextBox()
        Me.Cmb_StrikerB_Name = New System.Windows.Forms.ComboBox()
        Me.Lbl_B7 = New System.Windows.Forms.Label()
        Me.Lbl_B9 = New System.Windows.Forms.Label()
        Me.Txt_StrikerB_ComboBuff = New System.Windows.Forms.TextBox()
        Me.Lbl_B8 = New System.Windows.Forms.Label()
        Me.Txt_StrikerB_CriticalBuff = New System.Windows.Forms.TextBox()
        Me.Cmb_StrikerB_SkillSelect = New System.Windows.Forms.ComboBox()
        Me.Lbl_B6 = New System.Windows.Forms.Label()
        Me.Cmb_StrikerB_AbiType4 = New System.Windows.Forms.ComboBox()
        Me.Lbl_B5 = New System.Windows.Forms.Label()
        Me.Cmb_StrikerB_AbiType3 = New System.Windows.Forms.ComboBox()
        Me.Lbl_B4 = New System.Windows.Forms.Label()
        Me.Cmb_StrikerB_AbiType2 = New System.Windows.Forms.ComboBox()
        Me.Lbl_B3 = New System.Windows.Forms.Label()
        Me.Cmb_StrikerB_AbiType1 = New System.Windows.Forms.ComboBox()
        Me.Lbl_B2 = New System.Windows.Forms.Label()
        Me.Cmb_StrikerB_AbiType0 = New System.Windows.Forms.ComboBox()
        Me.Txt_StrikerB_AbiValue4 = New System.Windows.Forms.TextBox()
        Me.Txt_StrikerB_AbiValue3 = New System.Windows.Forms.TextBox()
        Me.Txt_StrikerB_AbiValue2 = New System.Windows.Forms.TextBox()
        Me.Txt_StrikerB_AbiValue1 = New System.Windows.Forms.TextBox()
        Me.Lbl_B1 = New System.Windows.Forms.Label()
        Me.Txt_StrikerB_AbiValue0 = New System.Windows.Forms.TextBox()
        Me.Lbl_B0 = New System.Windows.Forms.Label()
        Me.Txt_StrikerB_ATK = New System.Windows.Forms.TextBox()
        Me.TabPageC = New System.Windows.Forms.TabPage()
        Me.Lbl_C10 = New System.Windows.Forms.Label()
        Me.Txt_StrikerC_CriticalUp = New System.Windows.Forms.TextBox()
        Me.Cmb_StrikerC_Name = New System.Windows.Forms.ComboBox()
        Me.Lbl_C7 = New System.Windows.Forms.Label()
        Me.Lbl_C9 = New System.Windows.Forms.Label()
        Me.Txt_StrikerC_ComboBuff = New System.Windows.Forms.TextBox()
        Me.Lbl_C8 = New System.Windows.Forms.Label()
        Me.Txt_StrikerC_CriticalBuff = New System.Windows.Forms.TextBox()
        Me.Cmb_StrikerC_SkillSelect = New System.Windows.Forms.ComboBox()
        Me.Lbl_C6 = New System.Windows.Forms.Label()
        Me.Cmb_StrikerC_AbiType4 = New System.Windows.Forms.ComboBox()
        Me.Lbl_C5 = New System.Windows.Forms.Label()
        Me.Cmb_StrikerC_AbiType3 = New System.Windows.Forms.ComboBox()
        Me.Lbl_C4 = New System.Windows.Forms.Label()
        Me.Cmb_StrikerC_AbiType2 = New System.Windows.Forms.ComboBox()
        Me.Lbl_C3 = New System.Windows.Forms.Label()
        Me.Cmb_StrikerC_AbiType1 = New System.Windows.Forms.ComboBox()
        Me.Lbl_C2 = New System.Windows.Forms.Label()
        Me.Cmb_StrikerC_AbiType0 = New System.Windows.Forms.ComboBox()
        Me.Txt_StrikerC_AbiValue4 = New System.Windows.Forms.TextBox()
        Me.Txt_StrikerC_AbiValue3 = New System.Windows.Forms.TextBox()
        Me.Txt_StrikerC_AbiValue2 = New System.Windows.Forms.TextBox()
        Me.Txt_StrikerC_AbiValue1 = New System.Windows.Forms.TextBox()
        Me.Lbl_C1 = New System.Windows.Forms.Label()
        Me.Txt_StrikerC_AbiValue0 = New System.Windows.Forms.TextBox()
        Me.Lbl_C0 = New System.Windows.Forms.Label()
        Me.Txt_StrikerC_ATK = New System.Windows.Forms.TextBox()
        Me.TabPageD = New System.Windows.Forms.TabPage()
        Me.Lbl_D10 = New System.Windows.Forms.Label()
        Me.Txt_StrikerD_CriticalUp = New System.Windows.Forms.TextBox()
        Me.Cmb_StrikerD_Name = New System.Windows.Forms.ComboBox()
        Me.Lbl_D7 = New System.Windows.Forms.Label()
        Me.Lbl_D9 = New System.Windows.Forms.Label()
        Me.Txt_StrikerD_ComboBuff = New System.Windows.Forms.TextBox()
        Me.Lbl_D8 = New System.Windows.Forms.Label()
        Me.Txt_StrikerD_CriticalBuff = New System.Windows.Forms.TextBox()
        Me.Cmb_StrikerD_SkillSelect = New System.Windows.Forms.ComboBox()
        Me.Lbl_D6 = New System.Windows.Forms.Label()
        Me.Cmb_StrikerD_AbiType4 = New System.Windows.Forms.ComboBox()
        Me.Lbl_D5 = New System.Windows.Forms.Label()
        Me.Cmb_StrikerD_AbiType3 = New System.Windows.Forms.ComboBox()
        Me.Lbl_D4 = New System.Windows.Forms.Label()
        Me.Cmb_StrikerD_AbiType2 = New System.Windows.Forms.ComboBox()
        Me.Lbl_D3 = New System.Windows.Forms.Label()
        Me.Cmb_StrikerD_AbiType1 = New System.Windows.Forms.ComboBox()
        Me.Lbl_D2 = New System.Windows.Forms.Label()
        Me.Cmb_StrikerD_AbiType0 = New System.Windows.Forms.ComboBox()
        Me.Txt_StrikerD_AbiValue4 = New System.Windows.Forms.TextBox()
        Me.Txt_StrikerD_AbiValue3 = New System.Windows.Forms.TextBox()
        Me.Txt_StrikerD_AbiValue2 = New System.Windows.Forms.TextBox()
        Me.Txt_StrikerD_AbiValue1 = New System.Windows.Forms.TextBox()
        Me.Lbl_D1 = New System.Windows.Forms.Label()
        Me.Txt_StrikerD_AbiValue0 = New System.Windows.Forms.TextBox()
        Me.Lbl_D0 = New System.Windows.Forms.Label()
        Me.Txt_StrikerD_ATK = New System.Windows.Forms.TextBox()
        Me.TabPageE = New System.Windows.Forms.TabPage()
        Me.Lbl_E10 = New System.Windows.Forms.Label()
        Me.Txt_StrikerE_CriticalUp = New System.Windows.Forms.TextBox()
        Me.Cmb_StrikerE_Name = New System.Windows.Forms.ComboBox()
        Me.Lbl_E7 = New System.Windows.Forms.Label()
        Me.Lbl_E9 = New System.Windows.Forms.Label()
        Me.Txt_StrikerE_ComboBuff = New System.Windows.Forms.TextBox()
        Me.Lbl_E8 = New System.Windows.Forms.Label()
        Me.Txt_StrikerE_CriticalBuff = New System.Windows.Forms.TextBox()
        Me.Cmb_StrikerE_SkillSelect = New System.Windows.Forms.ComboBox()
        Me.Lbl_E6 = New System.Windows.Forms.Label()
        Me.Cmb_StrikerE_AbiType4 = New System.Windows.Forms.ComboBox()
        Me.Lbl_E5 = New System.Windows.Forms.Label()
        Me.Cmb_StrikerE_AbiType3 = New System.Windows.Forms.ComboBox()
        Me.Lbl_E4 = New System.Windows.Forms.Label()
        Me.Cmb_StrikerE_AbiType2 = New System.Windows.Forms.ComboBox()
        Me.Lbl_E3 = New System.Windows.Forms.Label()
        Me.Cmb_StrikerE_AbiType1 = New System.Windows.Forms.ComboBox()
        Me.Lbl_E2 = New System.Windows.Forms.Label()
        Me.Cmb_StrikerE_AbiType0 = New System.Windows.Forms.ComboBox()
        Me.Txt_StrikerE_AbiValue4 = New System.Windows.Forms.TextBox()
        Me.Txt_StrikerE_AbiValue3 = New System.Windows.Forms.TextBox()
        Me.Txt_StrikerE_AbiValue2 = New System.Windows.Forms.TextBox()
        Me.Txt_StrikerE_AbiValue1 = New System.Windows.Forms.TextBox()
        Me.Lbl_E1 = New System.Windows.Forms.Label()
        Me.Txt_StrikerE_AbiValue0 = New System.Windows.Forms.TextBox()
        Me.Lbl_E0 = New System.Windows.Forms.Label()
        Me.Txt_StrikerE_ATK = New System.Windows.Forms.TextBox()
        Me.TabPageF = New System.Windows.Forms.TabPage()
        Me.Cmb_AssistD_Name = New System.Windows.Forms.ComboBox()
        Me.Cmb_AssistC_Name = New System.Windows.Forms.ComboBox()
        Me.Cmb_AssistB_Name = New System.Windows.Forms.ComboBox()
        Me.Cmb_AssistA_Name = New System.Windows.Forms.ComboBox()
        Me.Cmb_AssistE_Name = New System.Windows.Forms.ComboBox()
        Me.Lbl_Assi11 = New System.Windows.Forms.Label()
        Me.Lbl_Assi9 = New System.Windows.Forms.Label()
        Me.Lbl_Assi8 = New System.Windows.Forms.Label()
        Me.Lbl_Assi7 = New System.Windows.Forms.Label()
        Me.Lbl_Assi6 = New System.Windows.Forms.Label()
        Me.Lbl_Assi5 = New System.Windows.Forms.Label()
        Me.Lbl_Assi10 = New System.Windows.Forms.Label()
        Me.Txt_2ndAssistRate = New System.Windows.Forms.TextBox()
        Me.Lbl_Assi4 = New System.Windows.Forms.Label()
        Me.Txt_AssistE_ATK = New System.Windows.Forms.TextBox()
        Me.Lbl_Assi3 = New System.Windows.Forms.Label()
        Me.Txt_AssistD_ATK = New System.Windows.Forms.TextBox()
        Me.Lbl_Assi2 = New System.Windows.Forms.Label()
        Me.Txt_AssistC_ATK = New System.Windows.Forms.TextBox()
        Me.Lbl_Assi1 = New System.Windows.Forms.Label()
        Me.Txt_AssistB_ATK = New System.Windows.Forms.TextBox()
        Me.Lbl_Assi0 = New System.Windows.Forms.Label()
        Me.Txt_AssistA_ATK = New System.Windows.Forms.TextBox()
        Me.TabPageG = New System.Windows.Forms.TabPage()
        Me.Chk_OnceATK = New System.Windows.Forms.CheckBox()
        Me.Btn_DefaultLoad = New System.Windows.Forms.Button()
        Me.GB_InitialValueAssist = New System.Windows.Forms.GroupBox()
        Me.Lbl_OAI1 = New System.Windows.Forms.Label()
        Me.Lbl_OAI0 = New System.Windows.Forms.Label()
        Me.Txt_Initia_Critical_Assist = New System.Windows.Forms.TextBox()
        Me.GB_InitialValueStriker = New System.Windows.Forms.GroupBox()
        Me.Lbl_OSI2 = New System.Windows.Forms.Label()
        Me.Lbl_OSI1 = New System.Windows.Forms.Label()
        Me.Lbl_OSI0 = New System.Windows.Forms.Label()
        Me.Txt_Initial_Combo_Striker = New System.Windows.Forms.TextBox()
        Me.Txt_Initial_Critical_Striker = New System.Windows.Forms.TextBox()
        Me.GB_SkillActivateRate = New System.Windows.Forms.GroupBox()
        Me.Lbl_OS4 = New System.Windows.Forms.Label()
        Me.Lbl_OS3 = New System.Windows.Forms.Label()
        Me.Lbl_OS2 = New System.Windows.Forms.Label()
        Me.Lbl_OS1 = New System.Windows.Forms.Label()
        Me.Lbl_OS0 = New System.Windows.Forms.Label()
        Me.Lbl_Skill_3times_Rate = New System.Windows.Forms.Label()
        Me.Txt_Skill_2times_Rate = New System.Windows.Forms.TextBox()
        Me.Txt_Skill_once_Rate = New System.Windows.Forms.TextBox()
        Me.GB_AttackOrderRate = New System.Windows.Forms.GroupBox()
        Me.Lbl_StrikerRate2 = New System.Windows.Forms.Label()
        Me.Lbl_StrikerRate1 = New System.Windows.Forms.Label()
        Me.Lbl_StrikerRate0 = New System.Windows.Forms.Label()
        Me.Lbl_OA6 = New System.Windows.Forms.Label()
        Me.Lbl_OA5 = New System.Windows.Forms.Label()
        Me.Lbl_OA4 = New System.Windows.Forms.Label()
        Me.Lbl_OA3 = New System.Windows.Forms.Label()
        Me.Lbl_OA2 = New System.Windows.Forms.Label()
        Me.Lbl_OA1 = New System.Windows.Forms.Label()
        Me.Lbl_OA0 = New System.Windows.Forms.Label()
        Me.Lbl_StrikerRate3 = New System.Windows.Forms.Label()
        Me.Txt_PartnerRate = New System.Windows.Forms.TextBox()
        Me.Lbl_3 = New System.Windows.Forms.Label()
        Me.Txt_All_CriticalBuff = New System.Windows.Forms.TextBox()
        Me.Lbl_4 = New System.Windows.Forms.Label()
        Me.Txt_All_ComboBuff = New System.Windows.Forms.TextBox()
        Me.Lbl_2 = New System.Windows.Forms.Label()
        Me.Lbl_0 = New System.Windows.Forms.Label()
        Me.Cmb_Partner = New System.Windows.Forms.ComboBox()
        Me.Lbl_1 = New System.Windows.Forms.Label()
        Me.Lbl_5 = New System.Windows.Forms.Label()
        Me.Lbl_AssistATK_Average = New System.Windows.Forms.Label()
        Me.Lbl_6 = New System.Windows.Forms.Label()
        Me.Lbl_7 = New System.Windows.Forms.Label()
        Me.Lbl_Result_Ave = New System.Windows.Forms.Label()
        Me.Lbl_Result_Max = New System.Windows.Forms.Label()
        Me.Lbl_Result_Min = New System.Windows.Forms.Label()
        Me.MenuStrip = New System.Windows.Forms.MenuStrip()
        Me.Menu_FileOperation = New System.Windows.Forms.ToolStripMenuItem()
        Me.Menu_FileOpen = New System.Windows.Forms.ToolStripMenuItem()
        Me.Menu_FileSave = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator1 = New System.Windows.Forms.ToolStripSeparator()
        Me.Menu_Close = New System.Windows.Forms.ToolStripMenuItem()
        Me.Menu_MemberInfo = New System.Windows.Forms.ToolStripMenuItem()
        Me.Menu_MemberEdit = New System.Windows.Forms.ToolStripMenuItem()
        Me.Menu_Record = New System.Windows.Forms.ToolStripMenuItem()
        Me.Menu_RecordView = New System.Windows.Forms.ToolStripMenuItem()
        Me.Menu_VerInfo = New System.Windows.Forms.ToolStripMenuItem()
        Me.Lbl_ATK_Now = New System.Windows.Forms.Label()
        Me.Cmb_Rank = New System.Windows.Forms.ComboBox()
        Me.OpenFileDialog = New System.Windows.Forms.OpenFileDialog()
        Me.SaveFileDialog = New System.Windows.Forms.SaveFileDialog()
        Me.Lbl_StrikerATK_Sum = New System.Windows.Forms.Label()
        Me.Lbl_8 = New System.Windows.Forms.Label()
        Me.Lbl_DGV01 = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Tab_StrikerSelect.SuspendLayout()
        Me.TabPageA.SuspendLayout()
        Me.TabPageB.SuspendLayout()
        Me.TabPageC.SuspendLayout()
        Me.TabPageD.SuspendLayout()
        Me.TabPageE.SuspendLayout()
        Me.TabPageF.SuspendLayout()
        Me.TabPageG.SuspendLayout()
        Me.GB_InitialValueAssist.SuspendLayout()
        Me.GB_InitialValueStriker.SuspendLayout()
        Me.GB_SkillActivateRate.SuspendLayout()
        Me.GB_AttackOrderRate.SuspendLayout()
        Me.MenuStrip.SuspendLayout()
        Me.SuspendLayout()
        '
        'Btn_Start
        '
        Me.Btn_Start.Location = New System.Drawing.Point(305, 375)
        Me.Btn_Start.Name = "Btn_Start"
        Me.Btn_Start.Size = New System.Drawing.Size(113, 50)
        Me.Btn_Start.TabIndex = 99
        Me.Btn_Start.Text = "Simulate" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Start"
        Me.Btn_Start.UseVisualStyleBackColor = True
        '
        'Txt_Result
        '
        Me.Txt_Result.Location = New System.Drawing.Point(423, 98)
        Me.Txt_Result.Multiline = True
        Me.Txt_Result.Name = "Txt_Result"
        Me.Txt_Result.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.Txt_Result.Size = New System.Drawing.Size(220, 328)
        Me.Txt_Result.TabIndex = 2
        Me.Txt_Result.TabStop = False
        Me.Txt_Result.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.Txt_Result.WordWrap = False
        '
        'Tab_StrikerSelect
        '
        Me.Tab_StrikerSelect.Controls.Add(Me.TabPageA)
        Me.Tab_StrikerSelect.Controls.Add(Me.TabPageB)
        Me.Tab_StrikerSelect.Controls.Add(Me.TabPageC)
        Me.Tab_StrikerSelect.Controls.Add(Me.TabPageD)
        Me.Tab_StrikerSelect.Controls.Add(Me.TabPageE)
        Me.Tab_StrikerSelect.Controls.Add(Me.TabPageF)
        Me.Tab_StrikerSelect.Controls.Add(Me.TabPageG)
        Me.Tab_StrikerSelect.Location = New System.Drawing.Point(7, 127)
        Me.Tab_StrikerSelect.Name = "Tab_StrikerSelect"
        Me.Tab_StrikerSelect.SelectedIndex = 0
        Me.Tab_StrikerSelect.Size = New System.Drawing.Size(415, 248)
        Me.Tab_StrikerSelect.TabIndex = 4
        '
        'TabPageA
        '
        Me.TabPageA.Controls.Add(Me.Lbl_A10)
        Me.TabPageA.Controls.Add(Me.Txt_StrikerA_CriticalUp)
        Me.TabPageA.Controls.Add(Me.Lbl_DGV01)
        Me.TabPageA.Controls.Add(Me.Cmb_StrikerA_Name)
        Me.TabPageA.Controls.Add(Me.Lbl_A9)
        Me.TabPageA.Controls.Add(Me.Cmb_StrikerA_SkillSelect)
        Me.TabPageA.Controls.Add(Me.Lbl_A8)
        Me.TabPageA.Controls.Add(Me.Cmb_StrikerA_AbiType4)
        Me.TabPageA.Controls.Add(Me.Lbl_A7)
        Me.TabPageA.Controls.Add(Me.Cmb_StrikerA_AbiType3)
        Me.TabPageA.Controls.Add(Me.Lbl_A6)
        Me.TabPageA.Controls.Add(Me.Cmb_StrikerA_AbiType2)
        Me.TabPageA.Controls.Add(Me.Lbl_A5)
        Me.TabPageA.Controls.Add(Me.Cmb_StrikerA_AbiType1)
        Me.TabPageA.Controls.Add(Me.Lbl_A4)
        Me.TabPageA.Controls.Add(Me.Cmb_StrikerA_AbiType0)
        Me.TabPageA.Controls.Add(Me.Lbl_A2)
        Me.TabPageA.Controls.Add(Me.Txt_StrikerA_ComboBuff)
        Me.TabPageA.Controls.Add(Me.Lbl_A1)
        Me.TabPageA.Controls.Add(Me.Txt_StrikerA_CriticalBuff)
        Me.TabPageA.Controls.Add(Me.Txt_StrikerA_AbiValue4)
        Me.TabPageA.Controls.Add(Me.Txt_StrikerA_AbiValue3)
        Me.TabPageA.Controls.Add(Me.Txt_StrikerA_AbiValue2)
        Me.TabPageA.Controls.Add(Me.Txt_StrikerA_AbiValue1)
        Me.TabPageA.Controls.Add(Me.Lbl_A3)
        Me.TabPageA.Controls.Add(Me.Txt_StrikerA_AbiValue0)
        Me.TabPageA.Controls.Add(Me.Lbl_A0)
        Me.TabPageA.Controls.Add(Me.Txt_StrikerA_ATK)
        Me.TabPageA.Controls.Add(Me.PrgrsBar_ATK1)
        Me.TabPageA.Controls.Add(Me.PrgrsBar_ATK2)
        Me.TabPageA.Location = New System.Drawing.Point(4, 22)
        Me.TabPageA.Name = "TabPageA"
        Me.TabPageA.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPageA.Size = New System.Drawing.Size(407, 222)
        Me.TabPageA.TabIndex = 0
        Me.TabPageA.Text = "Striker_A"
        Me.TabPageA.UseVisualStyleBackColor = True
        '
        'Lbl_A10
        '
        Me.Lbl_A10.AutoSize = True
        Me.Lbl_A10.Location = New System.Drawing.Point(11, 179)
        Me.Lbl_A10.Name = "Lbl_A10"
        Me.Lbl_A10.Size = New System.Drawing.Size(55, 24)
        Me.Lbl_A10.TabIndex = 109
        Me.Lbl_A10.Text = "Critical" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "威力up(%)"
        Me.Lbl_A10.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Txt_StrikerA_CriticalUp
        '
        Me.Txt_StrikerA_CriticalUp.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Txt_StrikerA_CriticalUp.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.Txt_StrikerA_CriticalUp.Location = New System.Drawing.Point(72, 182)
        Me.Txt_StrikerA_CriticalUp.MaxLength = 5
        Me.Txt_StrikerA_CriticalUp.Name = "Txt_StrikerA_CriticalUp"
        Me.Txt_StrikerA_CriticalUp.Size = New System.Drawing.Size(85, 19)
        Me.Txt_StrikerA_CriticalUp.TabIndex = 108
        Me.Txt_StrikerA_CriticalUp.Text = "0"
        Me.Txt_StrikerA_CriticalUp.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Cmb_StrikerA_Name
        '
        Me.Cmb_StrikerA_Name.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.Cmb_StrikerA_Name.FormattingEnabled = True
        Me.Cmb_StrikerA_Name.Items.AddRange(New Object() {"サトカ", "伊緒", "椿芽", "悠水", "まな", "紗々", "遥", "天音", "真乃", "いつみ", "マリ", "イミナ", "ハヅキ", "リョウコ", "アコ", "依咲里", "華賀利", "二穂", "雪枝", "楓", "夕依", "ほたる", "あおい", "栞", "チカ", "シャルロッテ", "ターニャ", "フェイ", "モニカ", "ノエル", "モルガナ", "幸子", "あから", "小織", "陽奈", "ティエラ", "小春", "翠"})
        Me.Cmb_StrikerA_Name.Location = New System.Drawing.Point(72, 18)
        Me.Cmb_StrikerA_Name.Name = "Cmb_StrikerA_Name"
        Me.Cmb_StrikerA_Name.Size = New System.Drawing.Size(85, 20)
        Me.Cmb_StrikerA_Name.TabIndex = 5
        '
        'Lbl_A9
        '
        Me.Lbl_A9.AutoSize = True
        Me.Lbl_A9.Location = New System.Drawing.Point(32, 21)
        Me.Lbl_A9.Name = "Lbl_A9"
        Me.Lbl_A9.Size = New System.Drawing.Size(34, 12)
        Me.Lbl_A9.TabIndex = 46
        Me.Lbl_A9.Text = "Name"
        Me.Lbl_A9.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Cmb_StrikerA_SkillSelect
        '
        Me.Cmb_StrikerA_SkillSelect.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.Cmb_StrikerA_SkillSelect.FormattingEnabled = True
        Me.Cmb_StrikerA_SkillSelect.Items.AddRange(New Object() {"---", "SR", "SR晩成", "UR", "EXR", "EXR晩成", "XXR"})
        Me.Cmb_StrikerA_SkillSelect.Location = New System.Drawing.Point(72, 81)
        Me.Cmb_StrikerA_SkillSelect.Name = "Cmb_StrikerA_SkillSelect"
        Me.Cmb_StrikerA_SkillSelect.Size = New System.Drawing.Size(85, 20)
        Me.Cmb_StrikerA_SkillSelect.TabIndex = 7
        '
        'Lbl_A8
        '
        Me.Lbl_A8.AutoSize = True
        Me.Lbl_A8.Location = New System.Drawing.Point(39, 85)
        Me.Lbl_A8.Name = "Lbl_A8"
        Me.Lbl_A8.Size = New System.Drawing.Size(27, 12)
        Me.Lbl_A8.TabIndex = 70
        Me.Lbl_A8.Text = "Skill"
        Me.Lbl_A8.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Cmb_StrikerA_AbiType4
        '
        Me.Cmb_StrikerA_AbiType4.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.Cmb_StrikerA_AbiType4.FormattingEnabled = True
        Me.Cmb_StrikerA_AbiType4.Items.AddRange(New Object() {"---", "HP", "ATK", "Critical", "Combo", "All_up☆5", "All_up☆6"})
        Me.Cmb_StrikerA_AbiType4.Location = New System.Drawing.Point(230, 145)
        Me.Cmb_StrikerA_AbiType4.Name = "Cmb_StrikerA_AbiType4"
        Me.Cmb_StrikerA_AbiType4.Size = New System.Drawing.Size(80, 20)
        Me.Cmb_StrikerA_AbiType4.TabIndex = 18
        '
        'Lbl_A7
        '
        Me.Lbl_A7.AutoSize = True
        Me.Lbl_A7.Location = New System.Drawing.Point(178, 149)
        Me.Lbl_A7.Name = "Lbl_A7"
        Me.Lbl_A7.Size = New System.Drawing.Size(48, 12)
        Me.Lbl_A7.TabIndex = 67
        Me.Lbl_A7.Text = "Ability_5"
        Me.Lbl_A7.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Cmb_StrikerA_AbiType3
        '
        Me.Cmb_StrikerA_AbiType3.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.Cmb_StrikerA_AbiType3.FormattingEnabled = True
        Me.Cmb_StrikerA_AbiType3.Items.AddRange(New Object() {"---", "HP", "ATK", "Critical", "Combo", "All_up☆5", "All_up☆6"})
        Me.Cmb_StrikerA_AbiType3.Location = New System.Drawing.Point(230, 121)
        Me.Cmb_StrikerA_AbiType3.Name = "Cmb_StrikerA_AbiType3"
        Me.Cmb_StrikerA_AbiType3.Size = New System.Drawing.Size(80, 20)
        Me.Cmb_StrikerA_AbiType3.TabIndex = 16
        '
        'Lbl_A6
        '
        Me.Lbl_A6.AutoSize = True
        Me.Lbl_A6.Location = New System.Drawing.Point(178, 125)
        Me.Lbl_A6.Name = "Lbl_A6"
        Me.Lbl_A6.Size = New System.Drawing.Size(48, 12)
        Me.Lbl_A6.TabIndex = 65
        Me.Lbl_A6.Text = "Ability_4"
        Me.Lbl_A6.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Cmb_StrikerA_AbiType2
        '
        Me.Cmb_StrikerA_AbiType2.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.Cmb_StrikerA_AbiType2.FormattingEnabled = True
        Me.Cmb_StrikerA_AbiType2.Items.AddRange(New Object() {"---", "HP", "ATK", "Critical", "Combo", "All_up☆5", "All_up☆6"})
        Me.Cmb_StrikerA_AbiType2.Location = New System.Drawing.Point(230, 97)
        Me.Cmb_StrikerA_AbiType2.Name = "Cmb_StrikerA_AbiType2"
        Me.Cmb_StrikerA_AbiType2.Size = New System.Drawing.Size(80, 20)
        Me.Cmb_StrikerA_AbiType2.TabIndex = 14
        '
        'Lbl_A5
        '
        Me.Lbl_A5.AutoSize = True
        Me.Lbl_A5.Location = New System.Drawing.Point(178, 101)
        Me.Lbl_A5.Name = "Lbl_A5"
        Me.Lbl_A5.Size = New System.Drawing.Size(48, 12)
        Me.Lbl_A5.TabIndex = 63
        Me.Lbl_A5.Text = "Ability_3"
        Me.Lbl_A5.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Cmb_StrikerA_AbiType1
        '
        Me.Cmb_StrikerA_AbiType1.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.Cmb_StrikerA_AbiType1.FormattingEnabled = True
        Me.Cmb_StrikerA_AbiType1.Items.AddRange(New Object() {"---", "HP", "ATK", "Critical", "Combo", "All_up☆5", "All_up☆6"})
        Me.Cmb_StrikerA_AbiType1.Location = New System.Drawing.Point(230, 73)
        Me.Cmb_StrikerA_AbiType1.Name = "Cmb_StrikerA_AbiType1"
        Me.Cmb_StrikerA_AbiType1.Size = New System.Drawing.Size(80, 20)
        Me.Cmb_StrikerA_AbiType1.TabIndex = 12
        '
        'Lbl_A4
        '
        Me.Lbl_A4.AutoSize = True
        Me.Lbl_A4.Location = New System.Drawing.Point(178, 77)
        Me.Lbl_A4.Name = "Lbl_A4"
        Me.Lbl_A4.Size = New System.Drawing.Size(48, 12)
        Me.Lbl_A4.TabIndex = 61
        Me.Lbl_A4.Text = "Ability_2"
        Me.Lbl_A4.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Cmb_StrikerA_AbiType0
        '
        Me.Cmb_StrikerA_AbiType0.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.Cmb_StrikerA_AbiType0.FormattingEnabled = True
        Me.Cmb_StrikerA_AbiType0.Items.AddRange(New Object() {"---", "HP", "ATK", "Critical", "Combo", "All_up☆5", "All_up☆6"})
        Me.Cmb_StrikerA_AbiType0.Location = New System.Drawing.Point(230, 49)
        Me.Cmb_StrikerA_AbiType0.Name = "Cmb_StrikerA_AbiType0"
        Me.Cmb_StrikerA_AbiType0.Size = New System.Drawing.Size(80, 20)
        Me.Cmb_StrikerA_AbiType0.TabIndex = 10
        '
        'Lbl_A2
        '
        Me.Lbl_A2.AutoSize = True
        Me.Lbl_A2.Location = New System.Drawing.Point(25, 143)
        Me.Lbl_A2.Name = "Lbl_A2"
        Me.Lbl_A2.Size = New System.Drawing.Size(41, 24)
        Me.Lbl_A2.TabIndex = 59
        Me.Lbl_A2.Text = "Combo" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Buff(%)"
        Me.Lbl_A2.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Txt_StrikerA_ComboBuff
        '
        Me.Txt_StrikerA_ComboBuff.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Txt_StrikerA_ComboBuff.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.Txt_StrikerA_ComboBuff.Location = New System.Drawing.Point(72, 144)
        Me.Txt_StrikerA_ComboBuff.MaxLength = 5
        Me.Txt_StrikerA_ComboBuff.Name = "Txt_StrikerA_ComboBuff"
        Me.Txt_StrikerA_ComboBuff.Size = New System.Drawing.Size(85, 19)
        Me.Txt_StrikerA_ComboBuff.TabIndex = 9
        Me.Txt_StrikerA_ComboBuff.Text = "0"
        Me.Txt_StrikerA_ComboBuff.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Lbl_A1
        '
        Me.Lbl_A1.AutoSize = True
        Me.Lbl_A1.Location = New System.Drawing.Point(24, 111)
        Me.Lbl_A1.Name = "Lbl_A1"
        Me.Lbl_A1.Size = New System.Drawing.Size(42, 24)
        Me.Lbl_A1.TabIndex = 57
        Me.Lbl_A1.Text = "Critical" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Buff(%)"
        Me.Lbl_A1.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Txt_StrikerA_CriticalBuff
        '
        Me.Txt_StrikerA_CriticalBuff.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Txt_StrikerA_CriticalBuff.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.Txt_StrikerA_CriticalBuff.Location = New System.Drawing.Point(72, 113)
        Me.Txt_StrikerA_CriticalBuff.MaxLength = 5
        Me.Txt_StrikerA_CriticalBuff.Name = "Txt_StrikerA_CriticalBuff"
        Me.Txt_StrikerA_CriticalBuff.Size = New System.Drawing.Size(85, 19)
        Me.Txt_StrikerA_CriticalBuff.TabIndex = 8
        Me.Txt_StrikerA_CriticalBuff.Text = "0"
        Me.Txt_StrikerA_CriticalBuff.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Txt_StrikerA_AbiValue4
        '
        Me.Txt_StrikerA_AbiValue4.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Txt_StrikerA_AbiValue4.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.Txt_StrikerA_AbiValue4.Location = New System.Drawing.Point(320, 146)
        Me.Txt_StrikerA_AbiValue4.MaxLength = 5
        Me.Txt_StrikerA_AbiValue4.Name = "Txt_StrikerA_AbiValue4"
        Me.Txt_StrikerA_AbiValue4.Size = New System.Drawing.Size(60, 19)
        Me.Txt_StrikerA_AbiValue4.TabIndex = 19
        Me.Txt_StrikerA_AbiValue4.Text = "0"
        Me.Txt_StrikerA_AbiValue4.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Txt_StrikerA_AbiValue3
        '
        Me.Txt_StrikerA_AbiValue3.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Txt_StrikerA_AbiValue3.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.Txt_StrikerA_AbiValue3.Location = New System.Drawing.Point(320, 122)
        Me.Txt_StrikerA_AbiValue3.MaxLength = 5
        Me.Txt_StrikerA_AbiValue3.Name = "Txt_StrikerA_AbiValue3"
        Me.Txt_StrikerA_AbiValue3.Size = New System.Drawing.Size(60, 19)
        Me.Txt_StrikerA_AbiValue3.TabIndex = 17
        Me.Txt_StrikerA_AbiValue3.Text = "0"
        Me.Txt_StrikerA_AbiValue3.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Txt_StrikerA_AbiValue2
        '
        Me.Txt_StrikerA_AbiValue2.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Txt_StrikerA_AbiValue2.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.Txt_StrikerA_AbiValue2.Location = New System.Drawing.Point(320, 98)
        Me.Txt_StrikerA_AbiValue2.MaxLength = 5
        Me.Txt_StrikerA_AbiValue2.Name = "Txt_StrikerA_AbiValue2"
        Me.Txt_StrikerA_AbiValue2.Size = New System.Drawing.Size(60, 19)
        Me.Txt_StrikerA_AbiValue2.TabIndex = 15
        Me.Txt_StrikerA_AbiValue2.Text = "0"
        Me.Txt_StrikerA_AbiValue2.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Txt_StrikerA_AbiValue1
        '
        Me.Txt_StrikerA_AbiValue1.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Txt_StrikerA_AbiValue1.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.Txt_StrikerA_AbiValue1.Location = New System.Drawing.Point(320, 74)
        Me.Txt_StrikerA_AbiValue1.MaxLength = 5
        Me.Txt_StrikerA_AbiValue1.Name = "Txt_StrikerA_AbiValue1"
        Me.Txt_StrikerA_AbiValue1.Size = New System.Drawing.Size(60, 19)
        Me.Txt_StrikerA_AbiValue1.TabIndex = 13
        Me.Txt_StrikerA_AbiValue1.Text = "0"
        Me.Txt_StrikerA_AbiValue1.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Lbl_A3
        '
        Me.Lbl_A3.AutoSize = True
        Me.Lbl_A3.Location = New System.Drawing.Point(178, 53)
        Me.Lbl_A3.Name = "Lbl_A3"
        Me.Lbl_A3.Size = New System.Drawing.Size(48, 12)
        Me.Lbl_A3.TabIndex = 51
        Me.Lbl_A3.Text = "Ability_1"
        Me.Lbl_A3.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Txt_StrikerA_AbiValue0
        '
        Me.Txt_StrikerA_AbiValue0.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Txt_StrikerA_AbiValue0.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.Txt_StrikerA_AbiValue0.Location = New System.Drawing.Point(320, 50)
        Me.Txt_StrikerA_AbiValue0.MaxLength = 5
        Me.Txt_StrikerA_AbiValue0.Name = "Txt_StrikerA_AbiValue0"
        Me.Txt_StrikerA_AbiValue0.Size = New System.Drawing.Size(60, 19)
        Me.Txt_StrikerA_AbiValue0.TabIndex = 11
        Me.Txt_StrikerA_AbiValue0.Text = "0"
        Me.Txt_StrikerA_AbiValue0.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Lbl_A0
        '
        Me.Lbl_A0.AutoSize = True
        Me.Lbl_A0.Location = New System.Drawing.Point(39, 53)
        Me.Lbl_A0.Name = "Lbl_A0"
        Me.Lbl_A0.Size = New System.Drawing.Size(27, 12)
        Me.Lbl_A0.TabIndex = 43
        Me.Lbl_A0.Text = "ATK"
        Me.Lbl_A0.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Txt_StrikerA_ATK
        '
        Me.Txt_StrikerA_ATK.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Txt_StrikerA_ATK.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.Txt_StrikerA_ATK.Location = New System.Drawing.Point(72, 50)
        Me.Txt_StrikerA_ATK.MaxLength = 7
        Me.Txt_StrikerA_ATK.Name = "Txt_StrikerA_ATK"
        Me.Txt_StrikerA_ATK.Size = New System.Drawing.Size(85, 19)
        Me.Txt_StrikerA_ATK.TabIndex = 6
        Me.Txt_StrikerA_ATK.Text = "400000"
        Me.Txt_StrikerA_ATK.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'PrgrsBar_ATK1
        '
        Me.PrgrsBar_ATK1.BackColor = System.Drawing.SystemColors.ActiveCaption
        Me.PrgrsBar_ATK1.Location = New System.Drawing.Point(45, -1)
        Me.PrgrsBar_ATK1.MarqueeAnimationSpeed = 1
        Me.PrgrsBar_ATK1.Maximum = 5000
        Me.PrgrsBar_ATK1.Name = "PrgrsBar_ATK1"
        Me.PrgrsBar_ATK1.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.PrgrsBar_ATK1.RightToLeftLayout = True
        Me.PrgrsBar_ATK1.Size = New System.Drawing.Size(538, 10)
        Me.PrgrsBar_ATK1.Style = System.Windows.Forms.ProgressBarStyle.Continuous
        Me.PrgrsBar_ATK1.TabIndex = 105
        '
        'PrgrsBar_ATK2
        '
        Me.PrgrsBar_ATK2.BackColor = System.Drawing.SystemColors.ActiveCaption
        Me.PrgrsBar_ATK2.Location = New System.Drawing.Point(41, 106)
        Me.PrgrsBar_ATK2.MarqueeAnimationSpeed = 1
        Me.PrgrsBar_ATK2.Maximum = 5000
        Me.PrgrsBar_ATK2.Name = "PrgrsBar_ATK2"
        Me.PrgrsBar_ATK2.Size = New System.Drawing.Size(538, 10)
        Me.PrgrsBar_ATK2.Style = System.Windows.Forms.ProgressBarStyle.Continuous
        Me.PrgrsBar_ATK2.TabIndex = 103
        '
        'TabPageB
        '
        Me.TabPageB.Controls.Add(Me.Label1)
        Me.TabPageB.Controls.Add(Me.Lbl_B10)
        Me.TabPageB.Controls.Add(Me.Txt_StrikerB_CriticalUp)
        Me.TabPageB.Controls.Add(Me.Cmb_StrikerB_Name)
        Me.TabPageB.Controls.Add(Me.Lbl_B7)
        Me.TabPageB.Controls.Add(Me.Lbl_B9)
        Me.TabPageB.Controls.Add(Me.Txt_StrikerB_ComboBuff)
        Me.TabPageB.Controls.Add(Me.Lbl_B8)
        Me.TabPageB.Controls.Add(Me.Txt_StrikerB_CriticalBuff)
        Me.TabPageB.Controls.Add(Me.Cmb_StrikerB_SkillSelect)
        Me.TabPageB.Controls.Add(Me.Lbl_B6)
        Me.TabPageB.Controls.Add(Me.Cmb_StrikerB_AbiType4)
        Me.TabPageB.Controls.Add(Me.Lbl_B5)
        Me.TabPageB.Controls.Add(Me.Cmb_StrikerB_AbiType3)
        Me.TabPageB.Controls.Add(Me.Lbl_B4)
        Me.TabPageB.Controls.Add(Me.Cmb_StrikerB_AbiType2)
        Me.TabPageB.Controls.Add(Me.Lbl_B3)
        Me.TabPageB.Controls.Add(Me.Cmb_StrikerB_AbiType1)
        Me.TabPageB.Controls.Add(Me.Lbl_B2)
        Me.TabPageB.Controls.Add(Me.Cmb_StrikerB_AbiType0)
        Me.TabPageB.Controls.Add(Me.Txt_StrikerB_AbiValue4)
        Me.TabPageB.Controls.Add(Me.Txt_StrikerB_AbiValue3)
        Me.TabPageB.Controls.Add(Me.Txt_StrikerB_AbiValue2)
        Me.TabPageB.Controls.Add(Me.Txt_StrikerB_AbiValue1)
        Me.TabPageB.Controls.Add(Me.Lbl_B1)
        Me.TabPageB.Controls.Add(Me.Txt_StrikerB_AbiValue0)
        Me.TabPageB.Controls.Add(Me.Lbl_B0)
        Me.TabPageB.Controls.Add(Me.Txt_StrikerB_ATK)
        Me.TabPageB.Location = New System.Drawing.Point(4, 22)
        Me.TabPageB.Name = "TabPageB"
        Me.TabPageB.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPageB.Size = New System.Drawing.Size(407, 222)
        Me.TabPageB.TabIndex = 1
        Me.TabPageB.Text = "Striker_B"
        Me.TabPageB.UseVisualStyleBackColor = True
        '
        'Lbl_B10
        '
        Me.Lbl_B10.AutoSize = True
        Me.Lbl_B10.Location = New System.Drawing.Point(11, 179)
        Me.Lbl_B10.Name = "Lbl_B10"
        Me.Lbl_B10.Size = New System.Drawing.Size(55, 24)
        Me.Lbl_B10.TabIndex = 112
        Me.Lbl_B10.Text = "Critical" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "威力up(%)"
        Me.Lbl_B10.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Txt_StrikerB_CriticalUp
        '
        Me.Txt_StrikerB_CriticalUp.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Txt_StrikerB_CriticalUp.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.Txt_StrikerB_CriticalUp.Location = New System.Drawing.Point(72, 182)
        Me.Txt_StrikerB_CriticalUp.MaxLength = 5
        Me.Txt_StrikerB_CriticalUp.Name = "Txt_StrikerB_CriticalUp"
        Me.Txt_StrikerB_CriticalUp.Size = New System.Drawing.Size(85, 19)
        Me.Txt_StrikerB_CriticalUp.TabIndex = 111
        Me.Txt_StrikerB_CriticalUp.Text = "0"
        Me.Txt_StrikerB_CriticalUp.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Cmb_StrikerB_Name
        '
        Me.Cmb_StrikerB_Name.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.Cmb_StrikerB_Name.FormattingEnabled = True
        Me.Cmb_StrikerB_Name.Items.AddRange(New Object() {"サトカ", "伊緒", "椿芽", "悠水", "まな", "紗々", "遥", "天音", "真乃", "いつみ", "マリ", "イミナ", "ハヅキ", "リョウコ", "アコ", "依咲里", "華賀利", "二穂", "雪枝", "楓", "夕依", "ほたる", "あおい", "栞", "チカ", "シャルロッテ", "ターニャ", "フェイ", "モニカ", "ノエル", "モルガナ", "幸子", "あから", "小織", "陽奈", "ティエラ", "小春", "翠"})
        Me.Cmb_StrikerB_Name.Location = New System.Drawing.Point(72, 18)
        Me.Cmb_StrikerB_Name.Name = "Cmb_StrikerB_Name"
        Me.Cmb_StrikerB_Name.Size = New System.Drawing.Size(85, 20)
        Me.Cmb_StrikerB_Name.TabIndex = 20
        '
        'Lbl_B7
        '
        Me.Lbl_B7.AutoSize = True
        Me.Lbl_B7.Location = New System.Drawing.Point(32, 21)
        Me.Lbl_B7.Name = "Lbl_B7"
        Me.Lbl_B7.Size = New System.Drawing.Size(34, 12)
        Me.Lbl_B7.TabIndex = 105
        Me.Lbl_B7.Text = "Name"
        Me.Lbl_B7.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Lbl_B9
        '
        Me.Lbl_B9.AutoSize = True
        Me.Lbl_B9.Location = New System.Drawing.Point(25, 143)
        Me.Lbl_B9.Name = "Lbl_B9"
        Me.Lbl_B9.Size = New System.Drawing.Size(41, 24)
        Me.Lbl_B9.TabIndex = 109
        Me.Lbl_B9.Text = "Combo" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Buff(%)"
        Me.Lbl_B9.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Txt_StrikerB_ComboBuff
        '
        Me.Txt_StrikerB_ComboBuff.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Txt_StrikerB_ComboBuff.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.Txt_StrikerB_ComboBuff.Location = New System.Drawing.Point(72, 144)
        Me.Txt_StrikerB_ComboBuff.MaxLength = 5
        Me.Txt_StrikerB_ComboBuff.Name = "Txt_StrikerB_ComboBuff"
        Me.Txt_StrikerB_ComboBuff.Size = New System.Drawing.Size(85, 19)
        Me.Txt_StrikerB_ComboBuff.TabIndex = 24
        Me.Txt_StrikerB_ComboBuff.Text = "0"
        Me.Txt_StrikerB_ComboBuff.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Lbl_B8
        '
        Me.Lbl_B8.AutoSize = True
        Me.Lbl_B8.Location = New System.Drawing.Point(24, 111)
        Me.Lbl_B8.Name = "Lbl_B8"
        Me.Lbl_B8.Size = New System.Drawing.Size(42, 24)
        Me.Lbl_B8.TabIndex = 107
        Me.Lbl_B8.Text = "Critical" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Buff(%)"
        Me.Lbl_B8.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Txt_StrikerB_CriticalBuff
        '
        Me.Txt_StrikerB_CriticalBuff.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Txt_StrikerB_CriticalBuff.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.Txt_StrikerB_CriticalBuff.Location = New System.Drawing.Point(72, 113)
        Me.Txt_StrikerB_CriticalBuff.MaxLength = 5
        Me.Txt_StrikerB_CriticalBuff.Name = "Txt_StrikerB_CriticalBuff"
        Me.Txt_StrikerB_CriticalBuff.Size = New System.Drawing.Size(85, 19)
        Me.Txt_StrikerB_CriticalBuff.TabIndex = 23
        Me.Txt_StrikerB_CriticalBuff.Text = "0"
        Me.Txt_StrikerB_CriticalBuff.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Cmb_StrikerB_SkillSelect
        '
        Me.Cmb_StrikerB_SkillSelect.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.Cmb_StrikerB_SkillSelect.FormattingEnabled = True
        Me.Cmb_StrikerB_SkillSelect.Items.AddRange(New Object() {"---", "SR", "SR晩成", "UR", "EXR", "EXR晩成", "XXR"})
        Me.Cmb_StrikerB_SkillSelect.Location = New System.Drawing.Point(72, 81)
        Me.Cmb_StrikerB_SkillSelect.Name = "Cmb_StrikerB_SkillSelect"
        Me.Cmb_StrikerB_SkillSelect.Size = New System.Drawing.Size(85, 20)
        Me.Cmb_StrikerB_SkillSelect.TabIndex = 22
        '
        'Lbl_B6
        '
        Me.Lbl_B6.AutoSize = True
        Me.Lbl_B6.Location = New System.Drawing.Point(39, 85)
        Me.Lbl_B6.Name = "Lbl_B6"
        Me.Lbl_B6.Size = New System.Drawing.Size(27, 12)
        Me.Lbl_B6.TabIndex = 102
        Me.Lbl_B6.Text = "Skill"
        Me.Lbl_B6.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Cmb_StrikerB_AbiType4
        '
        Me.Cmb_StrikerB_AbiType4.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.Cmb_StrikerB_AbiType4.FormattingEnabled = True
        Me.Cmb_StrikerB_AbiType4.Items.AddRange(New Object() {"---", "HP", "ATK", "Critical", "Combo", "All_up☆5", "All_up☆6"})
        Me.Cmb_StrikerB_AbiType4.Location = New System.Drawing.Point(230, 145)
        Me.Cmb_StrikerB_AbiType4.Name = "Cmb_StrikerB_AbiType4"
        Me.Cmb_StrikerB_AbiType4.Size = New System.Drawing.Size(80, 20)
        Me.Cmb_StrikerB_AbiType4.TabIndex = 33
        '
        'Lbl_B5
        '
        Me.Lbl_B5.AutoSize = True
        Me.Lbl_B5.Location = New System.Drawing.Point(178, 149)
        Me.Lbl_B5.Name = "Lbl_B5"
        Me.Lbl_B5.Size = New System.Drawing.Size(48, 12)
        Me.Lbl_B5.TabIndex = 99
        Me.Lbl_B5.Text = "Ability_5"
        Me.Lbl_B5.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Cmb_StrikerB_AbiType3
        '
        Me.Cmb_StrikerB_AbiType3.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.Cmb_StrikerB_AbiType3.FormattingEnabled = True
        Me.Cmb_StrikerB_AbiType3.Items.AddRange(New Object() {"---", "HP", "ATK", "Critical", "Combo", "All_up☆5", "All_up☆6"})
        Me.Cmb_StrikerB_AbiType3.Location = New System.Drawing.Point(230, 121)
        Me.Cmb_StrikerB_AbiType3.Name = "Cmb_StrikerB_AbiType3"
        Me.Cmb_StrikerB_AbiType3.Size = New System.Drawing.Size(80, 20)
        Me.Cmb_StrikerB_AbiType3.TabIndex = 31
        '
        'Lbl_B4
        '
        Me.Lbl_B4.AutoSize = True
        Me.Lbl_B4.Location = New System.Drawing.Point(178, 125)
        Me.Lbl_B4.Name = "Lbl_B4"
        Me.Lbl_B4.Size = New System.Drawing.Size(48, 12)
        Me.Lbl_B4.TabIndex = 97
        Me.Lbl_B4.Text = "Ability_4"
        Me.Lbl_B4.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Cmb_StrikerB_AbiType2
        '
        Me.Cmb_StrikerB_AbiType2.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.Cmb_StrikerB_AbiType2.FormattingEnabled = True
        Me.Cmb_StrikerB_AbiType2.Items.AddRange(New Object() {"---", "HP", "ATK", "Critical", "Combo", "All_up☆5", "All_up☆6"})
        Me.Cmb_StrikerB_AbiType2.Location = New System.Drawing.Point(230, 97)
        Me.Cmb_StrikerB_AbiType2.Name = "Cmb_StrikerB_AbiType2"
        Me.Cmb_StrikerB_AbiType2.Size = New System.Drawing.Size(80, 20)
        Me.Cmb_StrikerB_AbiType2.TabIndex = 29
        '
        'Lbl_B3
        '
        Me.Lbl_B3.AutoSize = True
        Me.Lbl_B3.Location = New System.Drawing.Point(178, 101)
        Me.Lbl_B3.Name = "Lbl_B3"
        Me.Lbl_B3.Size = New System.Drawing.Size(48, 12)
        Me.Lbl_B3.TabIndex = 95
        Me.Lbl_B3.Text = "Ability_3"
        Me.Lbl_B3.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Cmb_StrikerB_AbiType1
        '
        Me.Cmb_StrikerB_AbiType1.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.Cmb_StrikerB_AbiType1.FormattingEnabled = True
        Me.Cmb_StrikerB_AbiType1.Items.AddRange(New Object() {"---", "HP", "ATK", "Critical", "Combo", "All_up☆5", "All_up☆6"})
        Me.Cmb_StrikerB_AbiType1.Location = New System.Drawing.Point(230, 73)
        Me.Cmb_StrikerB_AbiType1.Name = "Cmb_StrikerB_AbiType1"
        Me.Cmb_StrikerB_AbiType1.Size = New System.Drawing.Size(80, 20)
        Me.Cmb_StrikerB_AbiType1.TabIndex = 27
        '
        'Lbl_B2
        '
        Me.Lbl_B2.AutoSize = True
        Me.Lbl_B2.Location = New System.Drawing.Point(178, 77)
        Me.Lbl_B2.Name = "Lbl_B2"
        Me.Lbl_B2.Size = New System.Drawing.Size(48, 12)
        Me.Lbl_B2.TabIndex = 93
        Me.Lbl_B2.Text = "Ability_2"
        Me.Lbl_B2.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Cmb_StrikerB_AbiType0
        '
        Me.Cmb_StrikerB_AbiType0.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.Cmb_StrikerB_AbiType0.FormattingEnabled = True
        Me.Cmb_StrikerB_AbiType0.Items.AddRange(New Object() {"---", "HP", "ATK", "Critical", "Combo", "All_up☆5", "All_up☆6"})
        Me.Cmb_StrikerB_AbiType0.Location = New System.Drawing.Point(230, 49)
        Me.Cmb_StrikerB_AbiType0.Name = "Cmb_StrikerB_AbiType0"
        Me.Cmb_StrikerB_AbiType0.Size = New System.Drawing.Size(80, 20)
        Me.Cmb_StrikerB_AbiType0.TabIndex = 25
        '
        'Txt_StrikerB_AbiValue4
        '
        Me.Txt_StrikerB_AbiValue4.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Txt_StrikerB_AbiValue4.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.Txt_StrikerB_AbiValue4.Location = New System.Drawing.Point(320, 146)
        Me.Txt_StrikerB_AbiValue4.MaxLength = 5
        Me.Txt_StrikerB_AbiValue4.Name = "Txt_StrikerB_AbiValue4"
        Me.Txt_StrikerB_AbiValue4.Size = New System.Drawing.Size(60, 19)
        Me.Txt_StrikerB_AbiValue4.TabIndex = 34
        Me.Txt_StrikerB_AbiValue4.Text = "0"
        Me.Txt_StrikerB_AbiValue4.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Txt_StrikerB_AbiValue3
        '
        Me.Txt_StrikerB_AbiValue3.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Txt_StrikerB_AbiValue3.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.Txt_StrikerB_AbiValue3.Location = New System.Drawing.Point(320, 122)
        Me.Txt_StrikerB_AbiValue3.MaxLength = 5
        Me.Txt_StrikerB_AbiValue3.Name = "Txt_StrikerB_AbiValue3"
        Me.Txt_StrikerB_AbiValue3.Size = New System.Drawing.Size(60, 19)
        Me.Txt_StrikerB_AbiValue3.TabIndex = 32
        Me.Txt_StrikerB_AbiValue3.Text = "0"
        Me.Txt_StrikerB_AbiValue3.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Txt_StrikerB_AbiValue2
        '
        Me.Txt_StrikerB_AbiValue2.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Txt_StrikerB_AbiValue2.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.Txt_StrikerB_AbiValue2.Location = New System.Drawing.Point(320, 98)
        Me.Txt_StrikerB_AbiValue2.MaxLength = 5
        Me.Txt_StrikerB_AbiValue2.Name = "Txt_StrikerB_AbiValue2"
        Me.Txt_StrikerB_AbiValue2.Size = New System.Drawing.Size(60, 19)
        Me.Txt_StrikerB_AbiValue2.TabIndex = 30
        Me.Txt_StrikerB_AbiValue2.Text = "0"
        Me.Txt_StrikerB_AbiValue2.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Txt_StrikerB_AbiValue1
        '
        Me.Txt_StrikerB_AbiValue1.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Txt_StrikerB_AbiValue1.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.Txt_StrikerB_AbiValue1.Location = New System.Drawing.Point(320, 74)
        Me.Txt_StrikerB_AbiValue1.MaxLength = 5
        Me.Txt_StrikerB_AbiValue1.Name = "Txt_StrikerB_AbiValue1"
        Me.Txt_StrikerB_AbiValue1.Size = New System.Drawing.Size(60, 19)
        Me.Txt_StrikerB_AbiValue1.TabIndex = 28
        Me.Txt_StrikerB_AbiValue1.Text = "0"
        Me.Txt_StrikerB_AbiValue1.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Lbl_B1
        '
        Me.Lbl_B1.AutoSize = True
        Me.Lbl_B1.Location = New System.Drawing.Point(178, 53)
        Me.Lbl_B1.Name = "Lbl_B1"
        Me.Lbl_B1.Size = New System.Drawing.Size(48, 12)
        Me.Lbl_B1.TabIndex = 87
        Me.Lbl_B1.Text = "Ability_1"
        Me.Lbl_B1.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Txt_StrikerB_AbiValue0
        '
        Me.Txt_StrikerB_AbiValue0.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Txt_StrikerB_AbiValue0.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.Txt_StrikerB_AbiValue0.Location = New System.Drawing.Point(320, 50)
        Me.Txt_StrikerB_AbiValue0.MaxLength = 5
        Me.Txt_StrikerB_AbiValue0.Name = "Txt_StrikerB_AbiValue0"
        Me.Txt_StrikerB_AbiValue0.Size = New System.Drawing.Size(60, 19)
        Me.Txt_StrikerB_AbiValue0.TabIndex = 26
        Me.Txt_StrikerB_AbiValue0.Text = "0"
        Me.Txt_StrikerB_AbiValue0.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Lbl_B0
        '
        Me.Lbl_B0.AutoSize = True
        Me.Lbl_B0.Location = New System.Drawing.Point(39, 53)
        Me.Lbl_B0.Name = "Lbl_B0"
        Me.Lbl_B0.Size = New System.Drawing.Size(27, 12)
        Me.Lbl_B0.TabIndex = 85
        Me.Lbl_B0.Text = "ATK"
        '
        'Txt_StrikerB_ATK
        '
        Me.Txt_StrikerB_ATK.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Txt_StrikerB_ATK.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.Txt_StrikerB_ATK.Location = New System.Drawing.Point(72, 50)
        Me.Txt_StrikerB_ATK.MaxLength = 7
        Me.Txt_StrikerB_ATK.Name = "Txt_StrikerB_ATK"
        Me.Txt_StrikerB_ATK.Size = New System.Drawing.Size(85, 19)
        Me.Txt_StrikerB_ATK.TabIndex = 21
        Me.Txt_StrikerB_ATK.Text = "400000"
        Me.Txt_StrikerB_ATK.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'TabPageC
        '
        Me.TabPageC.Controls.Add(Me.Label2)
        Me.TabPageC.Controls.Add(Me.Lbl_C10)
        Me.TabPageC.Controls.Add(Me.Txt_StrikerC_CriticalUp)
        Me.TabPageC.Controls.Add(Me.Cmb_StrikerC_Name)
        Me.TabPageC.Controls.Add(Me.Lbl_C7)
        Me.TabPageC.Controls.Add(Me.Lbl_C9)
        Me.TabPageC.Controls.Add(Me.Txt_StrikerC_ComboBuff)
        Me.TabPageC.Controls.Add(Me.Lbl_C8)
        Me.TabPageC.Controls.Add(Me.Txt_StrikerC_CriticalBuff)
        Me.TabPageC.Controls.Add(Me.Cmb_StrikerC_SkillSelect)
        Me.TabPageC.Controls.Add(Me.Lbl_C6)
        Me.TabPageC.Controls.Add(Me.Cmb_StrikerC_AbiType4)
        Me.TabPageC.Controls.Add(Me.Lbl_C5)
        Me.TabPageC.Controls.Add(Me.Cmb_StrikerC_AbiType3)
        Me.TabPageC.Controls.Add(Me.Lbl_C4)
        Me.TabPageC.Controls.Add(Me.Cmb_StrikerC_AbiType2)
        Me.TabPageC.Controls.Add(Me.Lbl_C3)
        Me.TabPageC.Controls.Add(Me.Cmb_StrikerC_AbiType1)
        Me.TabPageC.Controls.Add(Me.Lbl_C2)
        Me.TabPageC.Controls.Add(Me.Cmb_StrikerC_AbiType0)
        Me.TabPageC.Controls.Add(Me.Txt_StrikerC_AbiValue4)
        Me.TabPageC.Controls.Add(Me.Txt_StrikerC_AbiValue3)
        Me.TabPageC.Controls.Add(Me.Txt_StrikerC_AbiValue2)
        Me.TabPageC.Controls.Add(Me.Txt_StrikerC_AbiValue1)
        Me.TabPageC.Controls.Add(Me.Lbl_C1)
        Me.TabPageC.Controls.Add(Me.Txt_StrikerC_AbiValue0)
        Me.TabPageC.Controls.Add(Me.Lbl_C0)
        Me.TabPageC.Controls.Add(Me.Txt_StrikerC_ATK)
        Me.TabPageC.Location = New System.Drawing.Point(4, 22)
        Me.TabPageC.Name = "TabPageC"
        Me.TabPageC.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPageC.Size = New System.Drawing.Size(407, 222)
        Me.TabPageC.TabIndex = 2
        Me.TabPageC.Text = "Striker_C"
        Me.TabPageC.UseVisualStyleBackColor = True
        '
        'Lbl_C10
        '
        Me.Lbl_C10.AutoSize = True
        Me.Lbl_C10.Location = New System.Drawing.Point(11, 179)
        Me.Lbl_C10.Name = "Lbl_C10"
        Me.Lbl_C10.Size = New System.Drawing.Size(55, 24)
        Me.Lbl_C10.TabIndex = 118
        Me.Lbl_C10.Text = "Critical" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "威力up(%)"
        Me.Lbl_C10.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Txt_StrikerC_CriticalUp
        '
        Me.Txt_StrikerC_CriticalUp.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Txt_StrikerC_CriticalUp.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.Txt_StrikerC_CriticalUp.Location = New System.Drawing.Point(72, 182)
        Me.Txt_StrikerC_CriticalUp.MaxLength = 5
        Me.Txt_StrikerC_CriticalUp.Name = "Txt_StrikerC_CriticalUp"
        Me.Txt_StrikerC_CriticalUp.Size = New System.Drawing.Size(85, 19)
        Me.Txt_StrikerC_CriticalUp.TabIndex = 117
        Me.Txt_StrikerC_CriticalUp.Text = "0"
        Me.Txt_StrikerC_CriticalUp.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Cmb_StrikerC_Name
        '
        Me.Cmb_StrikerC_Name.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.Cmb_StrikerC_Name.FormattingEnabled = True
        Me.Cmb_StrikerC_Name.Items.AddRange(New Object() {"サトカ", "伊緒", "椿芽", "悠水", "まな", "紗々", "遥", "天音", "真乃", "いつみ", "マリ", "イミナ", "ハヅキ", "リョウコ", "アコ", "依咲里", "華賀利", "二穂", "雪枝", "楓", "夕依", "ほたる", "あおい", "栞", "チカ", "シャルロッテ", "ターニャ", "フェイ", "モニカ", "ノエル", "モルガナ", "幸子", "あから", "小織", "陽奈", "ティエラ", "小春", "翠"})
        Me.Cmb_StrikerC_Name.Location = New System.Drawing.Point(72, 18)
        Me.Cmb_StrikerC_Name.Name = "Cmb_StrikerC_Name"
        Me.Cmb_StrikerC_Name.Size = New System.Drawing.Size(85, 20)
        Me.Cmb_StrikerC_Name.TabIndex = 35
        '
        'Lbl_C7
        '
        Me.Lbl_C7.AutoSize = True
        Me.Lbl_C7.Location = New System.Drawing.Point(32, 21)
        Me.Lbl_C7.Name = "Lbl_C7"
        Me.Lbl_C7.Size = New System.Drawing.Size(34, 12)
        Me.Lbl_C7.TabIndex = 111
        Me.Lbl_C7.Text = "Name"
        Me.Lbl_C7.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Lbl_C9
        '
        Me.Lbl_C9.AutoSize = True
        Me.Lbl_C9.Location = New System.Drawing.Point(25, 143)
        Me.Lbl_C9.Name = "Lbl_C9"
        Me.Lbl_C9.Size = New System.Drawing.Size(41, 24)
        Me.Lbl_C9.TabIndex = 115
        Me.Lbl_C9.Text = "Combo" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Buff(%)"
        Me.Lbl_C9.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Txt_StrikerC_ComboBuff
        '
        Me.Txt_StrikerC_ComboBuff.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Txt_StrikerC_ComboBuff.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.Txt_StrikerC_ComboBuff.Location = New System.Drawing.Point(72, 144)
        Me.Txt_StrikerC_ComboBuff.MaxLength = 5
        Me.Txt_StrikerC_ComboBuff.Name = "Txt_StrikerC_ComboBuff"
        Me.Txt_StrikerC_ComboBuff.Size = New System.Drawing.Size(85, 19)
        Me.Txt_StrikerC_ComboBuff.TabIndex = 39
        Me.Txt_StrikerC_ComboBuff.Text = "0"
        Me.Txt_StrikerC_ComboBuff.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Lbl_C8
        '
        Me.Lbl_C8.AutoSize = True
        Me.Lbl_C8.Location = New System.Drawing.Point(24, 111)
        Me.Lbl_C8.Name = "Lbl_C8"
        Me.Lbl_C8.Size = New System.Drawing.Size(42, 24)
        Me.Lbl_C8.TabIndex = 113
        Me.Lbl_C8.Text = "Critical" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Buff(%)"
        Me.Lbl_C8.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Txt_StrikerC_CriticalBuff
        '
        Me.Txt_StrikerC_CriticalBuff.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Txt_StrikerC_CriticalBuff.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.Txt_StrikerC_CriticalBuff.Location = New System.Drawing.Point(72, 113)
        Me.Txt_StrikerC_CriticalBuff.MaxLength = 5
        Me.Txt_StrikerC_CriticalBuff.Name = "Txt_StrikerC_CriticalBuff"
        Me.Txt_StrikerC_CriticalBuff.Size = New System.Drawing.Size(85, 19)
        Me.Txt_StrikerC_CriticalBuff.TabIndex = 38
        Me.Txt_StrikerC_CriticalBuff.Text = "0"
        Me.Txt_StrikerC_CriticalBuff.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Cmb_StrikerC_SkillSelect
        '
        Me.Cmb_StrikerC_SkillSelect.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.Cmb_StrikerC_SkillSelect.FormattingEnabled = True
        Me.Cmb_StrikerC_SkillSelect.Items.AddRange(New Object() {"---", "SR", "SR晩成", "UR", "EXR", "EXR晩成", "XXR"})
        Me.Cmb_StrikerC_SkillSelect.Location = New System.Drawing.Point(72, 81)
        Me.Cmb_StrikerC_SkillSelect.Name = "Cmb_StrikerC_SkillSelect"
        Me.Cmb_StrikerC_SkillSelect.Size = New System.Drawing.Size(85, 20)
        Me.Cmb_StrikerC_SkillSelect.TabIndex = 37
        '
        'Lbl_C6
        '
        Me.Lbl_C6.AutoSize = True
        Me.Lbl_C6.Location = New System.Drawing.Point(39, 85)
        Me.Lbl_C6.Name = "Lbl_C6"
        Me.Lbl_C6.Size = New System.Drawing.Size(27, 12)
        Me.Lbl_C6.TabIndex = 104
        Me.Lbl_C6.Text = "Skill"
        Me.Lbl_C6.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Cmb_StrikerC_AbiType4
        '
        Me.Cmb_StrikerC_AbiType4.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.Cmb_StrikerC_AbiType4.FormattingEnabled = True
        Me.Cmb_StrikerC_AbiType4.Items.AddRange(New Object() {"---", "HP", "ATK", "Critical", "Combo", "All_up☆5", "All_up☆6"})
        Me.Cmb_StrikerC_AbiType4.Location = New System.Drawing.Point(230, 145)
        Me.Cmb_StrikerC_AbiType4.Name = "Cmb_StrikerC_AbiType4"
        Me.Cmb_StrikerC_AbiType4.Size = New System.Drawing.Size(80, 20)
        Me.Cmb_StrikerC_AbiType4.TabIndex = 48
        '
        'Lbl_C5
        '
        Me.Lbl_C5.AutoSize = True
        Me.Lbl_C5.Location = New System.Drawing.Point(178, 149)
        Me.Lbl_C5.Name = "Lbl_C5"
        Me.Lbl_C5.Size = New System.Drawing.Size(48, 12)
        Me.Lbl_C5.TabIndex = 99
        Me.Lbl_C5.Text = "Ability_5"
        Me.Lbl_C5.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Cmb_StrikerC_AbiType3
        '
        Me.Cmb_StrikerC_AbiType3.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.Cmb_StrikerC_AbiType3.FormattingEnabled = True
        Me.Cmb_StrikerC_AbiType3.Items.AddRange(New Object() {"---", "HP", "ATK", "Critical", "Combo", "All_up☆5", "All_up☆6"})
        Me.Cmb_StrikerC_AbiType3.Location = New System.Drawing.Point(230, 121)
        Me.Cmb_StrikerC_AbiType3.Name = "Cmb_StrikerC_AbiType3"
        Me.Cmb_StrikerC_AbiType3.Size = New System.Drawing.Size(80, 20)
        Me.Cmb_StrikerC_AbiType3.TabIndex = 46
        '
        'Lbl_C4
        '
        Me.Lbl_C4.AutoSize = True
        Me.Lbl_C4.Location = New System.Drawing.Point(178, 125)
        Me.Lbl_C4.Name = "Lbl_C4"
        Me.Lbl_C4.Size = New System.Drawing.Size(48, 12)
        Me.Lbl_C4.TabIndex = 97
        Me.Lbl_C4.Text = "Ability_4"
        Me.Lbl_C4.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Cmb_StrikerC_AbiType2
        '
        Me.Cmb_StrikerC_AbiType2.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.Cmb_StrikerC_AbiType2.FormattingEnabled = True
        Me.Cmb_StrikerC_AbiType2.Items.AddRange(New Object() {"---", "HP", "ATK", "Critical", "Combo", "All_up☆5", "All_up☆6"})
        Me.Cmb_StrikerC_AbiType2.Location = New System.Drawing.Point(230, 97)
        Me.Cmb_StrikerC_AbiType2.Name = "Cmb_StrikerC_AbiType2"
        Me.Cmb_StrikerC_AbiType2.Size = New System.Drawing.Size(80, 20)
        Me.Cmb_StrikerC_AbiType2.TabIndex = 44
        '
        'Lbl_C3
        '
        Me.Lbl_C3.AutoSize = True
        Me.Lbl_C3.Location = New System.Drawing.Point(178, 101)
        Me.Lbl_C3.Name = "Lbl_C3"
        Me.Lbl_C3.Size = New System.Drawing.Size(48, 12)
        Me.Lbl_C3.TabIndex = 95
        Me.Lbl_C3.Text = "Ability_3"
        Me.Lbl_C3.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Cmb_StrikerC_AbiType1
        '
        Me.Cmb_StrikerC_AbiType1.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.Cmb_StrikerC_AbiType1.FormattingEnabled = True
        Me.Cmb_StrikerC_AbiType1.Items.AddRange(New Object() {"---", "HP", "ATK", "Critical", "Combo", "All_up☆5", "All_up☆6"})
        Me.Cmb_StrikerC_AbiType1.Location = New System.Drawing.Point(230, 73)
        Me.Cmb_StrikerC_AbiType1.Name = "Cmb_StrikerC_AbiType1"
        Me.Cmb_StrikerC_AbiType1.Size = New System.Drawing.Size(80, 20)
        Me.Cmb_StrikerC_AbiType1.TabIndex = 42
        '
        'Lbl_C2
        '
        Me.Lbl_C2.AutoSize = True
        Me.Lbl_C2.Location = New System.Drawing.Point(178, 77)
        Me.Lbl_C2.Name = "Lbl_C2"
        Me.Lbl_C2.Size = New System.Drawing.Size(48, 12)
        Me.Lbl_C2.TabIndex = 93
        Me.Lbl_C2.Text = "Ability_2"
        Me.Lbl_C2.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Cmb_StrikerC_AbiType0
        '
        Me.Cmb_StrikerC_AbiType0.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.Cmb_StrikerC_AbiType0.FormattingEnabled = True
        Me.Cmb_StrikerC_AbiType0.Items.AddRange(New Object() {"---", "HP", "ATK", "Critical", "Combo", "All_up☆5", "All_up☆6"})
        Me.Cmb_StrikerC_AbiType0.Location = New System.Drawing.Point(230, 49)
        Me.Cmb_StrikerC_AbiType0.Name = "Cmb_StrikerC_AbiType0"
        Me.Cmb_StrikerC_AbiType0.Size = New System.Drawing.Size(80, 20)
        Me.Cmb_StrikerC_AbiType0.TabIndex = 40
        '
        'Txt_StrikerC_AbiValue4
        '
        Me.Txt_StrikerC_AbiValue4.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Txt_StrikerC_AbiValue4.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.Txt_StrikerC_AbiValue4.Location = New System.Drawing.Point(320, 146)
        Me.Txt_StrikerC_AbiValue4.MaxLength = 5
        Me.Txt_StrikerC_AbiValue4.Name = "Txt_StrikerC_AbiValue4"
        Me.Txt_StrikerC_AbiValue4.Size = New System.Drawing.Size(60, 19)
        Me.Txt_StrikerC_AbiValue4.TabIndex = 49
        Me.Txt_StrikerC_AbiValue4.Text = "0"
        Me.Txt_StrikerC_AbiValue4.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Txt_StrikerC_AbiValue3
        '
        Me.Txt_StrikerC_AbiValue3.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Txt_StrikerC_AbiValue3.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.Txt_StrikerC_AbiValue3.Location = New System.Drawing.Point(320, 122)
        Me.Txt_StrikerC_AbiValue3.MaxLength = 5
        Me.Txt_StrikerC_AbiValue3.Name = "Txt_StrikerC_AbiValue3"
        Me.Txt_StrikerC_AbiValue3.Size = New System.Drawing.Size(60, 19)
        Me.Txt_StrikerC_AbiValue3.TabIndex = 47
        Me.Txt_StrikerC_AbiValue3.Text = "0"
        Me.Txt_StrikerC_AbiValue3.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Txt_StrikerC_AbiValue2
        '
        Me.Txt_StrikerC_AbiValue2.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Txt_StrikerC_AbiValue2.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.Txt_StrikerC_AbiValue2.Location = New System.Drawing.Point(320, 98)
        Me.Txt_StrikerC_AbiValue2.MaxLength = 5
        Me.Txt_StrikerC_AbiValue2.Name = "Txt_StrikerC_AbiValue2"
        Me.Txt_StrikerC_AbiValue2.Size = New System.Drawing.Size(60, 19)
        Me.Txt_StrikerC_AbiValue2.TabIndex = 45
        Me.Txt_StrikerC_AbiValue2.Text = "0"
        Me.Txt_StrikerC_AbiValue2.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Txt_StrikerC_AbiValue1
        '
        Me.Txt_StrikerC_AbiValue1.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Txt_StrikerC_AbiValue1.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.Txt_StrikerC_AbiValue1.Location = New System.Drawing.Point(320, 74)
        Me.Txt_StrikerC_AbiValue1.MaxLength = 5
        Me.Txt_StrikerC_AbiValue1.Name = "Txt_StrikerC_AbiValue1"
        Me.Txt_StrikerC_AbiValue1.Size = New System.Drawing.Size(60, 19)
        Me.Txt_StrikerC_AbiValue1.TabIndex = 43
        Me.Txt_StrikerC_AbiValue1.Text = "0"
        Me.Txt_StrikerC_AbiValue1.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Lbl_C1
        '
        Me.Lbl_C1.AutoSize = True
        Me.Lbl_C1.Location = New System.Drawing.Point(178, 53)
        Me.Lbl_C1.Name = "Lbl_C1"
        Me.Lbl_C1.Size = New System.Drawing.Size(48, 12)
        Me.Lbl_C1.TabIndex = 87
        Me.Lbl_C1.Text = "Ability_1"
        Me.Lbl_C1.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Txt_StrikerC_AbiValue0
        '
        Me.Txt_StrikerC_AbiValue0.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Txt_StrikerC_AbiValue0.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.Txt_StrikerC_AbiValue0.Location = New System.Drawing.Point(320, 50)
        Me.Txt_StrikerC_AbiValue0.MaxLength = 5
        Me.Txt_StrikerC_AbiValue0.Name = "Txt_StrikerC_AbiValue0"
        Me.Txt_StrikerC_AbiValue0.Size = New System.Drawing.Size(60, 19)
        Me.Txt_StrikerC_AbiValue0.TabIndex = 41
        Me.Txt_StrikerC_AbiValue0.Text = "0"
        Me.Txt_StrikerC_AbiValue0.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Lbl_C0
        '
        Me.Lbl_C0.AutoSize = True
        Me.Lbl_C0.Location = New System.Drawing.Point(39, 53)
        Me.Lbl_C0.Name = "Lbl_C0"
        Me.Lbl_C0.Size = New System.Drawing.Size(27, 12)
        Me.Lbl_C0.TabIndex = 85
        Me.Lbl_C0.Text = "ATK"
        '
        'Txt_StrikerC_ATK
        '
        Me.Txt_StrikerC_ATK.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Txt_StrikerC_ATK.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.Txt_StrikerC_ATK.Location = New System.Drawing.Point(72, 50)
        Me.Txt_StrikerC_ATK.MaxLength = 7
        Me.Txt_StrikerC_ATK.Name = "Txt_StrikerC_ATK"
        Me.Txt_StrikerC_ATK.Size = New System.Drawing.Size(85, 19)
        Me.Txt_StrikerC_ATK.TabIndex = 36
        Me.Txt_StrikerC_ATK.Text = "400000"
        Me.Txt_StrikerC_ATK.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'TabPageD
        '
        Me.TabPageD.Controls.Add(Me.Label3)
        Me.TabPageD.Controls.Add(Me.Lbl_D10)
        Me.TabPageD.Controls.Add(Me.Txt_StrikerD_CriticalUp)
        Me.TabPageD.Controls.Add(Me.Cmb_StrikerD_Name)
        Me.TabPageD.Controls.Add(Me.Lbl_D7)
        Me.TabPageD.Controls.Add(Me.Lbl_D9)
        Me.TabPageD.Controls.Add(Me.Txt_StrikerD_ComboBuff)
        Me.TabPageD.Controls.Add(Me.Lbl_D8)
        Me.TabPageD.Controls.Add(Me.Txt_StrikerD_CriticalBuff)
        Me.TabPageD.Controls.Add(Me.Cmb_StrikerD_SkillSelect)
        Me.TabPageD.Controls.Add(Me.Lbl_D6)
        Me.TabPageD.Controls.Add(Me.Cmb_StrikerD_AbiType4)
        Me.TabPageD.Controls.Add(Me.Lbl_D5)
        Me.TabPageD.Controls.Add(Me.Cmb_StrikerD_AbiType3)
        Me.TabPageD.Controls.Add(Me.Lbl_D4)
        Me.TabPageD.Controls.Add(Me.Cmb_StrikerD_AbiType2)
        Me.TabPageD.Controls.Add(Me.Lbl_D3)
        Me.TabPageD.Controls.Add(Me.Cmb_StrikerD_AbiType1)
        Me.TabPageD.Controls.Add(Me.Lbl_D2)
        Me.TabPageD.Controls.Add(Me.Cmb_StrikerD_AbiType0)
        Me.TabPageD.Controls.Add(Me.Txt_StrikerD_AbiValue4)
        Me.TabPageD.Controls.Add(Me.Txt_StrikerD_AbiValue3)
        Me.TabPageD.Controls.Add(Me.Txt_StrikerD_AbiValue2)
        Me.TabPageD.Controls.Add(Me.Txt_StrikerD_AbiValue1)
        Me.TabPageD.Controls.Add(Me.Lbl_D1)
        Me.TabPageD.Controls.Add(Me.Txt_StrikerD_AbiValue0)
        Me.TabPageD.Controls.Add(Me.Lbl_D0)
        Me.TabPageD.Controls.Add(Me.Txt_StrikerD_ATK)
        Me.TabPageD.Location = New System.Drawing.Point(4, 22)
        Me.TabPageD.Name = "TabPageD"
        Me.TabPageD.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPageD.Size = New System.Drawing.Size(407, 222)
        Me.TabPageD.TabIndex = 3
        Me.TabPageD.Text = "Striker_D"
        Me.TabPageD.UseVisualStyleBackColor = True
        '
        'Lbl_D10
        '
        Me.Lbl_D10.AutoSize = True
        Me.Lbl_D10.Location = New System.Drawing.Point(11, 179)
        Me.Lbl_D10.Name = "Lbl_D10"
        Me.Lbl_D10.Size = New System.Drawing.Size(55, 24)
        Me.Lbl_D10.TabIndex = 118
        Me.Lbl_D10.Text = "Critical" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "威力up(%)"
        Me.Lbl_D10.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Txt_StrikerD_CriticalUp
        '
        Me.Txt_StrikerD_CriticalUp.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Txt_StrikerD_CriticalUp.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.Txt_StrikerD_CriticalUp.Location = New System.Drawing.Point(72, 182)
        Me.Txt_StrikerD_CriticalUp.MaxLength = 5
        Me.Txt_StrikerD_CriticalUp.Name = "Txt_StrikerD_CriticalUp"
        Me.Txt_StrikerD_CriticalUp.Size = New System.Drawing.Size(85, 19)
        Me.Txt_StrikerD_CriticalUp.TabIndex = 117
        Me.Txt_StrikerD_CriticalUp.Text = "0"
        Me.Txt_StrikerD_CriticalUp.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Cmb_StrikerD_Name
        '
        Me.Cmb_StrikerD_Name.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.Cmb_StrikerD_Name.FormattingEnabled = True
        Me.Cmb_StrikerD_Name.Items.AddRange(New Object() {"サトカ", "伊緒", "椿芽", "悠水", "まな", "紗々", "遥", "天音", "真乃", "いつみ", "マリ", "イミナ", "ハヅキ", "リョウコ", "アコ", "依咲里", "華賀利", "二穂", "雪枝", "楓", "夕依", "ほたる", "あおい", "栞", "チカ", "シャルロッテ", "ターニャ", "フェイ", "モニカ", "ノエル", "モルガナ", "幸子", "あから", "小織", "陽奈", "ティエラ", "小春", "翠"})
        Me.Cmb_StrikerD_Name.Location = New System.Drawing.Point(72, 18)
        Me.Cmb_StrikerD_Name.Name = "Cmb_StrikerD_Name"
        Me.Cmb_StrikerD_Name.Size = New System.Drawing.Size(85, 20)
        Me.Cmb_StrikerD_Name.TabIndex = 50
        '
        'Lbl_D7
        '
        Me.Lbl_D7.AutoSize = True
        Me.Lbl_D7.Location = New System.Drawing.Point(32, 21)
        Me.Lbl_D7.Name = "Lbl_D7"
        Me.Lbl_D7.Size = New System.Drawing.Size(34, 12)
        Me.Lbl_D7.TabIndex = 111
        Me.Lbl_D7.Text = "Name"
        Me.Lbl_D7.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Lbl_D9
        '
        Me.Lbl_D9.AutoSize = True
        Me.Lbl_D9.Location = New System.Drawing.Point(25, 143)
        Me.Lbl_D9.Name = "Lbl_D9"
        Me.Lbl_D9.Size = New System.Drawing.Size(41, 24)
        Me.Lbl_D9.TabIndex = 115
        Me.Lbl_D9.Text = "Combo" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Buff(%)"
        Me.Lbl_D9.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Txt_StrikerD_ComboBuff
        '
        Me.Txt_StrikerD_ComboBuff.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Txt_StrikerD_ComboBuff.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.Txt_StrikerD_ComboBuff.Location = New System.Drawing.Point(72, 144)
        Me.Txt_StrikerD_ComboBuff.MaxLength = 5
        Me.Txt_StrikerD_ComboBuff.Name = "Txt_StrikerD_ComboBuff"
        Me.Txt_StrikerD_ComboBuff.Size = New System.Drawing.Size(85, 19)
        Me.Txt_StrikerD_ComboBuff.TabIndex = 54
        Me.Txt_StrikerD_ComboBuff.Text = "0"
        Me.Txt_StrikerD_ComboBuff.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Lbl_D8
        '
        Me.Lbl_D8.AutoSize = True
        Me.Lbl_D8.Location = New System.Drawing.Point(24, 111)
        Me.Lbl_D8.Name = "Lbl_D8"
        Me.Lbl_D8.Size = New System.Drawing.Size(42, 24)
        Me.Lbl_D8.TabIndex = 113
        Me.Lbl_D8.Text = "Critical" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Buff(%)"
        Me.Lbl_D8.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Txt_StrikerD_CriticalBuff
        '
        Me.Txt_StrikerD_CriticalBuff.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Txt_StrikerD_CriticalBuff.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.Txt_StrikerD_CriticalBuff.Location = New System.Drawing.Point(72, 113)
        Me.Txt_StrikerD_CriticalBuff.MaxLength = 5
        Me.Txt_StrikerD_CriticalBuff.Name = "Txt_StrikerD_CriticalBuff"
        Me.Txt_StrikerD_CriticalBuff.Size = New System.Drawing.Size(85, 19)
        Me.Txt_StrikerD_CriticalBuff.TabIndex = 53
        Me.Txt_StrikerD_CriticalBuff.Text = "0"
        Me.Txt_StrikerD_CriticalBuff.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Cmb_StrikerD_SkillSelect
        '
        Me.Cmb_StrikerD_SkillSelect.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.Cmb_StrikerD_SkillSelect.FormattingEnabled = True
        Me.Cmb_StrikerD_SkillSelect.Items.AddRange(New Object() {"---", "SR", "SR晩成", "UR", "EXR", "EXR晩成", "XXR"})
        Me.Cmb_StrikerD_SkillSelect.Location = New System.Drawing.Point(72, 81)
        Me.Cmb_StrikerD_SkillSelect.Name = "Cmb_StrikerD_SkillSelect"
        Me.Cmb_StrikerD_SkillSelect.Size = New System.Drawing.Size(85, 20)
        Me.Cmb_StrikerD_SkillSelect.TabIndex = 52
        '
        'Lbl_D6
        '
        Me.Lbl_D6.AutoSize = True
        Me.Lbl_D6.Location = New System.Drawing.Point(39, 85)
        Me.Lbl_D6.Name = "Lbl_D6"
        Me.Lbl_D6.Size = New System.Drawing.Size(27, 12)
        Me.Lbl_D6.TabIndex = 104
        Me.Lbl_D6.Text = "Skill"
        Me.Lbl_D6.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Cmb_StrikerD_AbiType4
        '
        Me.Cmb_StrikerD_AbiType4.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.Cmb_StrikerD_AbiType4.FormattingEnabled = True
        Me.Cmb_StrikerD_AbiType4.Items.AddRange(New Object() {"---", "HP", "ATK", "Critical", "Combo", "All_up☆5", "All_up☆6"})
        Me.Cmb_StrikerD_AbiType4.Location = New System.Drawing.Point(230, 145)
        Me.Cmb_StrikerD_AbiType4.Name = "Cmb_StrikerD_AbiType4"
        Me.Cmb_StrikerD_AbiType4.Size = New System.Drawing.Size(80, 20)
        Me.Cmb_StrikerD_AbiType4.TabIndex = 63
        '
        'Lbl_D5
        '
        Me.Lbl_D5.AutoSize = True
        Me.Lbl_D5.Location = New System.Drawing.Point(178, 149)
        Me.Lbl_D5.Name = "Lbl_D5"
        Me.Lbl_D5.Size = New System.Drawing.Size(48, 12)
        Me.Lbl_D5.TabIndex = 99
        Me.Lbl_D5.Text = "Ability_5"
        Me.Lbl_D5.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Cmb_StrikerD_AbiType3
        '
        Me.Cmb_StrikerD_AbiType3.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.Cmb_StrikerD_AbiType3.FormattingEnabled = True
        Me.Cmb_StrikerD_AbiType3.Items.AddRange(New Object() {"---", "HP", "ATK", "Critical", "Combo", "All_up☆5", "All_up☆6"})
        Me.Cmb_StrikerD_AbiType3.Location = New System.Drawing.Point(230, 121)
        Me.Cmb_StrikerD_AbiType3.Name = "Cmb_StrikerD_AbiType3"
        Me.Cmb_StrikerD_AbiType3.Size = New System.Drawing.Size(80, 20)
        Me.Cmb_StrikerD_AbiType3.TabIndex = 61
        '
        'Lbl_D4
        '
        Me.Lbl_D4.AutoSize = True
        Me.Lbl_D4.Location = New System.Drawing.Point(178, 125)
        Me.Lbl_D4.Name = "Lbl_D4"
        Me.Lbl_D4.Size = New System.Drawing.Size(48, 12)
        Me.Lbl_D4.TabIndex = 97
        Me.Lbl_D4.Text = "Ability_4"
        Me.Lbl_D4.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Cmb_StrikerD_AbiType2
        '
        Me.Cmb_StrikerD_AbiType2.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.Cmb_StrikerD_AbiType2.FormattingEnabled = True
        Me.Cmb_StrikerD_AbiType2.Items.AddRange(New Object() {"---", "HP", "ATK", "Critical", "Combo", "All_up☆5", "All_up☆6"})
        Me.Cmb_StrikerD_AbiType2.Location = New System.Drawing.Point(230, 97)
        Me.Cmb_StrikerD_AbiType2.Name = "Cmb_StrikerD_AbiType2"
        Me.Cmb_StrikerD_AbiType2.Size = New System.Drawing.Size(80, 20)
        Me.Cmb_StrikerD_AbiType2.TabIndex = 59
        '
        'Lbl_D3
        '
        Me.Lbl_D3.AutoSize = True
        Me.Lbl_D3.Location = New System.Drawing.Point(178, 101)
        Me.Lbl_D3.Name = "Lbl_D3"
        Me.Lbl_D3.Size = New System.Drawing.Size(48, 12)
        Me.Lbl_D3.TabIndex = 95
        Me.Lbl_D3.Text = "Ability_3"
        Me.Lbl_D3.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Cmb_StrikerD_AbiType1
        '
        Me.Cmb_StrikerD_AbiType1.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.Cmb_StrikerD_AbiType1.FormattingEnabled = True
        Me.Cmb_StrikerD_AbiType1.Items.AddRange(New Object() {"---", "HP", "ATK", "Critical", "Combo", "All_up☆5", "All_up☆6"})
        Me.Cmb_StrikerD_AbiType1.Location = New System.Drawing.Point(230, 73)
        Me.Cmb_StrikerD_AbiType1.Name = "Cmb_StrikerD_AbiType1"
        Me.Cmb_StrikerD_AbiType1.Size = New System.Drawing.Size(80, 20)
        Me.Cmb_StrikerD_AbiType1.TabIndex = 57
        '
        'Lbl_D2
        '
        Me.Lbl_D2.AutoSize = True
        Me.Lbl_D2.Location = New System.Drawing.Point(178, 77)
        Me.Lbl_D2.Name = "Lbl_D2"
        Me.Lbl_D2.Size = New System.Drawing.Size(48, 12)
        Me.Lbl_D2.TabIndex = 93
        Me.Lbl_D2.Text = "Ability_2"
        Me.Lbl_D2.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Cmb_StrikerD_AbiType0
        '
        Me.Cmb_StrikerD_AbiType0.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.Cmb_StrikerD_AbiType0.FormattingEnabled = True
        Me.Cmb_StrikerD_AbiType0.Items.AddRange(New Object() {"---", "HP", "ATK", "Critical", "Combo", "All_up☆5", "All_up☆6"})
        Me.Cmb_StrikerD_AbiType0.Location = New System.Drawing.Point(230, 49)
        Me.Cmb_StrikerD_AbiType0.Name = "Cmb_StrikerD_AbiType0"
        Me.Cmb_StrikerD_AbiType0.Size = New System.Drawing.Size(80, 20)
        Me.Cmb_StrikerD_AbiType0.TabIndex = 55
        '
        'Txt_StrikerD_AbiValue4
        '
        Me.Txt_StrikerD_AbiValue4.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Txt_StrikerD_AbiValue4.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.Txt_StrikerD_AbiValue4.Location = New System.Drawing.Point(320, 146)
        Me.Txt_StrikerD_AbiValue4.MaxLength = 5
        Me.Txt_StrikerD_AbiValue4.Name = "Txt_StrikerD_AbiValue4"
        Me.Txt_StrikerD_AbiValue4.Size = New System.Drawing.Size(60, 19)
        Me.Txt_StrikerD_AbiValue4.TabIndex = 64
        Me.Txt_StrikerD_AbiValue4.Text = "0"
        Me.Txt_StrikerD_AbiValue4.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Txt_StrikerD_AbiValue3
        '
        Me.Txt_StrikerD_AbiValue3.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Txt_StrikerD_AbiValue3.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.Txt_StrikerD_AbiValue3.Location = New System.Drawing.Point(320, 122)
        Me.Txt_StrikerD_AbiValue3.MaxLength = 5
        Me.Txt_StrikerD_AbiValue3.Name = "Txt_StrikerD_AbiValue3"
        Me.Txt_StrikerD_AbiValue3.Size = New System.Drawing.Size(60, 19)
        Me.Txt_StrikerD_AbiValue3.TabIndex = 62
        Me.Txt_StrikerD_AbiValue3.Text = "0"
        Me.Txt_StrikerD_AbiValue3.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Txt_StrikerD_AbiValue2
        '
        Me.Txt_StrikerD_AbiValue2.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Txt_StrikerD_AbiValue2.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.Txt_StrikerD_AbiValue2.Location = New System.Drawing.Point(320, 98)
        Me.Txt_StrikerD_AbiValue2.MaxLength = 5
        Me.Txt_StrikerD_AbiValue2.Name = "Txt_StrikerD_AbiValue2"
        Me.Txt_StrikerD_AbiValue2.Size = New System.Drawing.Size(60, 19)
        Me.Txt_StrikerD_AbiValue2.TabIndex = 60
        Me.Txt_StrikerD_AbiValue2.Text = "0"
        Me.Txt_StrikerD_AbiValue2.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Txt_StrikerD_AbiValue1
        '
        Me.Txt_StrikerD_AbiValue1.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Txt_StrikerD_AbiValue1.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.Txt_StrikerD_AbiValue1.Location = New System.Drawing.Point(320, 74)
        Me.Txt_StrikerD_AbiValue1.MaxLength = 5
        Me.Txt_StrikerD_AbiValue1.Name = "Txt_StrikerD_AbiValue1"
        Me.Txt_StrikerD_AbiValue1.Size = New System.Drawing.Size(60, 19)
        Me.Txt_StrikerD_AbiValue1.TabIndex = 58
        Me.Txt_StrikerD_AbiValue1.Text = "0"
        Me.Txt_StrikerD_AbiValue1.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Lbl_D1
        '
        Me.Lbl_D1.AutoSize = True
        Me.Lbl_D1.Location = New System.Drawing.Point(178, 53)
        Me.Lbl_D1.Name = "Lbl_D1"
        Me.Lbl_D1.Size = New System.Drawing.Size(48, 12)
        Me.Lbl_D1.TabIndex = 87
        Me.Lbl_D1.Text = "Ability_1"
        Me.Lbl_D1.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Txt_StrikerD_AbiValue0
        '
        Me.Txt_StrikerD_AbiValue0.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Txt_StrikerD_AbiValue0.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.Txt_StrikerD_AbiValue0.Location = New System.Drawing.Point(320, 50)
        Me.Txt_StrikerD_AbiValue0.MaxLength = 5
        Me.Txt_StrikerD_AbiValue0.Name = "Txt_StrikerD_AbiValue0"
        Me.Txt_StrikerD_AbiValue0.Size = New System.Drawing.Size(60, 19)
        Me.Txt_StrikerD_AbiValue0.TabIndex = 56
        Me.Txt_StrikerD_AbiValue0.Text = "0"
        Me.Txt_StrikerD_AbiValue0.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Lbl_D0
        '
        Me.Lbl_D0.AutoSize = True
        Me.Lbl_D0.Location = New System.Drawing.Point(39, 53)
        Me.Lbl_D0.Name = "Lbl_D0"
        Me.Lbl_D0.Size = New System.Drawing.Size(27, 12)
        Me.Lbl_D0.TabIndex = 85
        Me.Lbl_D0.Text = "ATK"
        '
        'Txt_StrikerD_ATK
        '
        Me.Txt_StrikerD_ATK.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Txt_StrikerD_ATK.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.Txt_StrikerD_ATK.Location = New System.Drawing.Point(72, 50)
        Me.Txt_StrikerD_ATK.MaxLength = 7
        Me.Txt_StrikerD_ATK.Name = "Txt_StrikerD_ATK"
        Me.Txt_StrikerD_ATK.Size = New System.Drawing.Size(85, 19)
        Me.Txt_StrikerD_ATK.TabIndex = 51
        Me.Txt_StrikerD_ATK.Text = "400000"
        Me.Txt_StrikerD_ATK.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'TabPageE
        '
        Me.TabPageE.Controls.Add(Me.Label4)
        Me.TabPageE.Controls.Add(Me.Lbl_E10)
        Me.TabPageE.Controls.Add(Me.Txt_StrikerE_CriticalUp)
        Me.TabPageE.Controls.Add(Me.Cmb_StrikerE_Name)
        Me.TabPageE.Controls.Add(Me.Lbl_E7)
        Me.TabPageE.Controls.Add(Me.Lbl_E9)
        Me.TabPageE.Controls.Add(Me.Txt_StrikerE_ComboBuff)
        Me.TabPageE.Controls.Add(Me.Lbl_E8)
        Me.TabPageE.Controls.Add(Me.Txt_StrikerE_CriticalBuff)
        Me.TabPageE.Controls.Add(Me.Cmb_StrikerE_SkillSelect)
        Me.TabPageE.Controls.Add(Me.Lbl_E6)
        Me.TabPageE.Controls.Add(Me.Cmb_StrikerE_AbiType4)
        Me.TabPageE.Controls.Add(Me.Lbl_E5)
        Me.TabPageE.Controls.Add(Me.Cmb_StrikerE_AbiType3)
        Me.TabPageE.Controls.Add(Me.Lbl_E4)
        Me.TabPageE.Controls.Add(Me.Cmb_StrikerE_AbiType2)
        Me.TabPageE.Controls.Add(Me.Lbl_E3)
        Me.TabPageE.Controls.Add(Me.Cmb_StrikerE_AbiType1)
        Me.TabPageE.Controls.Add(Me.Lbl_E2)
        Me.TabPageE.Controls.Add(Me.Cmb_StrikerE_AbiType0)
        Me.TabPageE.Controls.Add(Me.Txt_StrikerE_AbiValue4)
        Me.TabPageE.Controls.Add(Me.Txt_StrikerE_AbiValue3)
        Me.TabPageE.Controls.Add(Me.Txt_StrikerE_AbiValue2)
        Me.TabPageE.Controls.Add(Me.Txt_StrikerE_AbiValue1)
        Me.TabPageE.Controls.Add(Me.Lbl_E1)
        Me.TabPageE.Controls.Add(Me.Txt_StrikerE_AbiValue0)
        Me.TabPageE.Controls.Add(Me.Lbl_E0)
        Me.TabPageE.Controls.Add(Me.Txt_StrikerE_ATK)
        Me.TabPageE.Location = New System.Drawing.Point(4, 22)
        Me.TabPageE.Name = "TabPageE"
        Me.TabPageE.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPageE.Size = New System.Drawing.Size(407, 222)
        Me.TabPageE.TabIndex = 4
        Me.TabPageE.Text = "Striker_E"
        Me.TabPageE.UseVisualStyleBackColor = True
        '
        'Lbl_E10
        '
        Me.Lbl_E10.AutoSize = True
        Me.Lbl_E10.Location = New System.Drawing.Point(11, 179)
        Me.Lbl_E10.Name = "Lbl_E10"
        Me.Lbl_E10.Size = New System.Drawing.Size(55, 24)
        Me.Lbl_E10.TabIndex = 118
        Me.Lbl_E10.Text = "Critical" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "威力up(%)"
        Me.Lbl_E10.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Txt_StrikerE_CriticalUp
        '
        Me.Txt_StrikerE_CriticalUp.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Txt_StrikerE_CriticalUp.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.Txt_StrikerE_CriticalUp.Location = New System.Drawing.Point(72, 182)
        Me.Txt_StrikerE_CriticalUp.MaxLength = 5
        Me.Txt_StrikerE_CriticalUp.Name = "Txt_StrikerE_CriticalUp"
        Me.Txt_StrikerE_CriticalUp.Size = New System.Drawing.Size(85, 19)
        Me.Txt_StrikerE_CriticalUp.TabIndex = 117
        Me.Txt_StrikerE_CriticalUp.Text = "0"
        Me.Txt_StrikerE_CriticalUp.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Cmb_StrikerE_Name
        '
        Me.Cmb_StrikerE_Name.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.Cmb_StrikerE_Name.FormattingEnabled = True
        Me.Cmb_StrikerE_Name.Items.AddRange(New Object() {"サトカ", "伊緒", "椿芽", "悠水", "まな", "紗々", "遥", "天音", "真乃", "いつみ", "マリ", "イミナ", "ハヅキ", "リョウコ", "アコ", "依咲里", "華賀利", "二穂", "雪枝", "楓", "夕依", "ほたる", "あおい", "栞", "チカ", "シャルロッテ", "ターニャ", "フェイ", "モニカ", "ノエル", "モルガナ", "幸子", "あから", "小織", "陽奈", "ティエラ", "小春", "翠"})
        Me.Cmb_StrikerE_Name.Location = New System.Drawing.Point(72, 18)
        Me.Cmb_StrikerE_Name.Name = "Cmb_StrikerE_Name"
        Me.Cmb_StrikerE_Name.Size = New System.Drawing.Size(85, 20)
        Me.Cmb_StrikerE_Name.TabIndex = 65
        '
        'Lbl_E7
        '
        Me.Lbl_E7.AutoSize = True
        Me.Lbl_E7.Location = New System.Drawing.Point(32, 21)
        Me.Lbl_E7.Name = "Lbl_E7"
        Me.Lbl_E7.Size = New System.Drawing.Size(34, 12)
        Me.Lbl_E7.TabIndex = 111
        Me.Lbl_E7.Text = "Name"
        Me.Lbl_E7.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Lbl_E9
        '
        Me.Lbl_E9.AutoSize = True
        Me.Lbl_E9.Location = New System.Drawing.Point(25, 143)
        Me.Lbl_E9.Name = "Lbl_E9"
        Me.Lbl_E9.Size = New System.Drawing.Size(41, 24)
        Me.Lbl_E9.TabIndex = 115
        Me.Lbl_E9.Text = "Combo" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Buff(%)"
        Me.Lbl_E9.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Txt_StrikerE_ComboBuff
        '
        Me.Txt_StrikerE_ComboBuff.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Txt_StrikerE_ComboBuff.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.Txt_StrikerE_ComboBuff.Location = New System.Drawing.Point(72, 144)
        Me.Txt_StrikerE_ComboBuff.MaxLength = 5
        Me.Txt_StrikerE_ComboBuff.Name = "Txt_StrikerE_ComboBuff"
        Me.Txt_StrikerE_ComboBuff.Size = New System.Drawing.Size(85, 19)
        Me.Txt_StrikerE_ComboBuff.TabIndex = 69
        Me.Txt_StrikerE_ComboBuff.Text = "0"
        Me.Txt_StrikerE_ComboBuff.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Lbl_E8
        '
        Me.Lbl_E8.AutoSize = True
        Me.Lbl_E8.Location = New System.Drawing.Point(24, 111)
        Me.Lbl_E8.Name = "Lbl_E8"
        Me.Lbl_E8.Size = New System.Drawing.Size(42, 24)
        Me.Lbl_E8.TabIndex = 113
        Me.Lbl_E8.Text = "Critical" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Buff(%)"
        Me.Lbl_E8.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Txt_StrikerE_CriticalBuff
        '
        Me.Txt_StrikerE_CriticalBuff.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Txt_StrikerE_CriticalBuff.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.Txt_StrikerE_CriticalBuff.Location = New System.Drawing.Point(72, 113)
        Me.Txt_StrikerE_CriticalBuff.MaxLength = 5
        Me.Txt_StrikerE_CriticalBuff.Name = "Txt_StrikerE_CriticalBuff"
        Me.Txt_StrikerE_CriticalBuff.Size = New System.Drawing.Size(85, 19)
        Me.Txt_StrikerE_CriticalBuff.TabIndex = 68
        Me.Txt_StrikerE_CriticalBuff.Text = "0"
        Me.Txt_StrikerE_CriticalBuff.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Cmb_StrikerE_SkillSelect
        '
        Me.Cmb_StrikerE_SkillSelect.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.Cmb_StrikerE_SkillSelect.FormattingEnabled = True
        Me.Cmb_StrikerE_SkillSelect.Items.AddRange(New Object() {"---", "SR", "SR晩成", "UR", "EXR", "EXR晩成", "XXR"})
        Me.Cmb_StrikerE_SkillSelect.Location = New System.Drawing.Point(72, 81)
        Me.Cmb_StrikerE_SkillSelect.Name = "Cmb_StrikerE_SkillSelect"
        Me.Cmb_StrikerE_SkillSelect.Size = New System.Drawing.Size(85, 20)
        Me.Cmb_StrikerE_SkillSelect.TabIndex = 67
        '
        'Lbl_E6
        '
        Me.Lbl_E6.AutoSize = True
        Me.Lbl_E6.Location = New System.Drawing.Point(39, 85)
        Me.Lbl_E6.Name = "Lbl_E6"
        Me.Lbl_E6.Size = New System.Drawing.Size(27, 12)
        Me.Lbl_E6.TabIndex = 104
        Me.Lbl_E6.Text = "Skill"
        Me.Lbl_E6.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Cmb_StrikerE_AbiType4
        '
        Me.Cmb_StrikerE_AbiType4.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.Cmb_StrikerE_AbiType4.FormattingEnabled = True
        Me.Cmb_StrikerE_AbiType4.Items.AddRange(New Object() {"---", "HP", "ATK", "Critical", "Combo", "All_up☆5", "All_up☆6"})
        Me.Cmb_StrikerE_AbiType4.Location = New System.Drawing.Point(230, 145)
        Me.Cmb_StrikerE_AbiType4.Name = "Cmb_StrikerE_AbiType4"
        Me.Cmb_StrikerE_AbiType4.Size = New System.Drawing.Size(80, 20)
        Me.Cmb_StrikerE_AbiType4.TabIndex = 78
        '
        'Lbl_E5
        '
        Me.Lbl_E5.AutoSize = True
        Me.Lbl_E5.Location = New System.Drawing.Point(178, 149)
        Me.Lbl_E5.Name = "Lbl_E5"
        Me.Lbl_E5.Size = New System.Drawing.Size(48, 12)
        Me.Lbl_E5.TabIndex = 99
        Me.Lbl_E5.Text = "Ability_5"
        Me.Lbl_E5.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Cmb_StrikerE_AbiType3
        '
        Me.Cmb_StrikerE_AbiType3.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.Cmb_StrikerE_AbiType3.FormattingEnabled = True
        Me.Cmb_StrikerE_AbiType3.Items.AddRange(New Object() {"---", "HP", "ATK", "Critical", "Combo", "All_up☆5", "All_up☆6"})
        Me.Cmb_StrikerE_AbiType3.Location = New System.Drawing.Point(230, 121)
        Me.Cmb_StrikerE_AbiType3.Name = "Cmb_StrikerE_AbiType3"
        Me.Cmb_StrikerE_AbiType3.Size = New System.Drawing.Size(80, 20)
        Me.Cmb_StrikerE_AbiType3.TabIndex = 76
        '
        'Lbl_E4
        '
        Me.Lbl_E4.AutoSize = True
        Me.Lbl_E4.Location = New System.Drawing.Point(178, 125)
        Me.Lbl_E4.Name = "Lbl_E4"
        Me.Lbl_E4.Size = New System.Drawing.Size(48, 12)
        Me.Lbl_E4.TabIndex = 97
        Me.Lbl_E4.Text = "Ability_4"
        Me.Lbl_E4.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Cmb_StrikerE_AbiType2
        '
        Me.Cmb_StrikerE_AbiType2.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.Cmb_StrikerE_AbiType2.FormattingEnabled = True
        Me.Cmb_StrikerE_AbiType2.Items.AddRange(New Object() {"---", "HP", "ATK", "Critical", "Combo", "All_up☆5", "All_up☆6"})
        Me.Cmb_StrikerE_AbiType2.Location = New System.Drawing.Point(230, 97)
        Me.Cmb_StrikerE_AbiType2.Name = "Cmb_StrikerE_AbiType2"
        Me.Cmb_StrikerE_AbiType2.Size = New System.Drawing.Size(80, 20)
        Me.Cmb_StrikerE_AbiType2.TabIndex = 74
        '
        'Lbl_E3
        '
        Me.Lbl_E3.AutoSize = True
        Me.Lbl_E3.Location = New System.Drawing.Point(178, 101)
        Me.Lbl_E3.Name = "Lbl_E3"
        Me.Lbl_E3.Size = New System.Drawing.Size(48, 12)
        Me.Lbl_E3.TabIndex = 95
        Me.Lbl_E3.Text = "Ability_3"
        Me.Lbl_E3.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Cmb_StrikerE_AbiType1
        '
        Me.Cmb_StrikerE_AbiType1.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.Cmb_StrikerE_AbiType1.FormattingEnabled = True
        Me.Cmb_StrikerE_AbiType1.Items.AddRange(New Object() {"---", "HP", "ATK", "Critical", "Combo", "All_up☆5", "All_up☆6"})
        Me.Cmb_StrikerE_AbiType1.Location = New System.Drawing.Point(230, 73)
        Me.Cmb_StrikerE_AbiType1.Name = "Cmb_StrikerE_AbiType1"
        Me.Cmb_StrikerE_AbiType1.Size = New System.Drawing.Size(80, 20)
        Me.Cmb_StrikerE_AbiType1.TabIndex = 72
        '
        'Lbl_E2
        '
        Me.Lbl_E2.AutoSize = True
        Me.Lbl_E2.Location = New System.Drawing.Point(178, 77)
        Me.Lbl_E2.Name = "Lbl_E2"
        Me.Lbl_E2.Size = New System.Drawing.Size(48, 12)
        Me.Lbl_E2.TabIndex = 93
        Me.Lbl_E2.Text = "Ability_2"
        Me.Lbl_E2.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Cmb_StrikerE_AbiType0
        '
        Me.Cmb_StrikerE_AbiType0.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.Cmb_StrikerE_AbiType0.FormattingEnabled = True
        Me.Cmb_StrikerE_AbiType0.Items.AddRange(New Object() {"---", "HP", "ATK", "Critical", "Combo", "All_up☆5", "All_up☆6"})
        Me.Cmb_StrikerE_AbiType0.Location = New System.Drawing.Point(230, 49)
        Me.Cmb_StrikerE_AbiType0.Name = "Cmb_StrikerE_AbiType0"
        Me.Cmb_StrikerE_AbiType0.Size = New System.Drawing.Size(80, 20)
        Me.Cmb_StrikerE_AbiType0.TabIndex = 70
        '
        'Txt_StrikerE_AbiValue4
        '
        Me.Txt_StrikerE_AbiValue4.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Txt_StrikerE_AbiValue4.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.Txt_StrikerE_AbiValue4.Location = New System.Drawing.Point(320, 146)
        Me.Txt_StrikerE_AbiValue4.MaxLength = 5
        Me.Txt_StrikerE_AbiValue4.Name = "Txt_StrikerE_AbiValue4"
        Me.Txt_StrikerE_AbiValue4.Size = New System.Drawing.Size(60, 19)
        Me.Txt_StrikerE_AbiValue4.TabIndex = 79
        Me.Txt_StrikerE_AbiValue4.Text = "0"
        Me.Txt_StrikerE_AbiValue4.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Txt_StrikerE_AbiValue3
        '
        Me.Txt_StrikerE_AbiValue3.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Txt_StrikerE_AbiValue3.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.Txt_StrikerE_AbiValue3.Location = New System.Drawing.Point(320, 122)
        Me.Txt_StrikerE_AbiValue3.MaxLength = 5
        Me.Txt_StrikerE_AbiValue3.Name = "Txt_StrikerE_AbiValue3"
        Me.Txt_StrikerE_AbiValue3.Size = New System.Drawing.Size(60, 19)
        Me.Txt_StrikerE_AbiValue3.TabIndex = 77
        Me.Txt_StrikerE_AbiValue3.Text = "0"
        Me.Txt_StrikerE_AbiValue3.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Txt_StrikerE_AbiValue2
        '
        Me.Txt_StrikerE_AbiValue2.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Txt_StrikerE_AbiValue2.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.Txt_StrikerE_AbiValue2.Location = New System.Drawing.Point(320, 98)
        Me.Txt_StrikerE_AbiValue2.MaxLength = 5
        Me.Txt_StrikerE_AbiValue2.Name = "Txt_StrikerE_AbiValue2"
        Me.Txt_StrikerE_AbiValue2.Size = New System.Drawing.Size(60, 19)
        Me.Txt_StrikerE_AbiValue2.TabIndex = 75
        Me.Txt_StrikerE_AbiValue2.Text = "0"
        Me.Txt_StrikerE_AbiValue2.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Txt_StrikerE_AbiValue1
        '
        Me.Txt_StrikerE_AbiValue1.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Txt_StrikerE_AbiValue1.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.Txt_StrikerE_AbiValue1.Location = New System.Drawing.Point(320, 74)
        Me.Txt_StrikerE_AbiValue1.MaxLength = 5
        Me.Txt_StrikerE_AbiValue1.Name = "Txt_StrikerE_AbiValue1"
        Me.Txt_StrikerE_AbiValue1.Size = New System.Drawing.Size(60, 19)
        Me.Txt_StrikerE_AbiValue1.TabIndex = 73
        Me.Txt_StrikerE_AbiValue1.Text = "0"
        Me.Txt_StrikerE_AbiValue1.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Lbl_E1
        '
        Me.Lbl_E1.AutoSize = True
        Me.Lbl_E1.Location = New System.Drawing.Point(178, 53)
        Me.Lbl_E1.Name = "Lbl_E1"
        Me.Lbl_E1.Size = New System.Drawing.Size(48, 12)
        Me.Lbl_E1.TabIndex = 87
        Me.Lbl_E1.Text = "Ability_1"
        Me.Lbl_E1.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Txt_StrikerE_AbiValue0
        '
        Me.Txt_StrikerE_AbiValue0.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Txt_StrikerE_AbiValue0.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.Txt_StrikerE_AbiValue0.Location = New System.Drawing.Point(320, 50)
        Me.Txt_StrikerE_AbiValue0.MaxLength = 5
        Me.Txt_StrikerE_AbiValue0.Name = "Txt_StrikerE_AbiValue0"
        Me.Txt_StrikerE_AbiValue0.Size = New System.Drawing.Size(60, 19)
        Me.Txt_StrikerE_AbiValue0.TabIndex = 71
        Me.Txt_StrikerE_AbiValue0.Text = "0"
        Me.Txt_StrikerE_AbiValue0.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Lbl_E0
        '
        Me.Lbl_E0.AutoSize = True
        Me.Lbl_E0.Location = New System.Drawing.Point(39, 53)
        Me.Lbl_E0.Name = "Lbl_E0"
        Me.Lbl_E0.Size = New System.Drawing.Size(27, 12)
        Me.Lbl_E0.TabIndex = 85
        Me.Lbl_E0.Text = "ATK"
        '
        'Txt_StrikerE_ATK
        '
        Me.Txt_StrikerE_ATK.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Txt_StrikerE_ATK.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.Txt_StrikerE_ATK.Location = New System.Drawing.Point(72, 50)
        Me.Txt_StrikerE_ATK.MaxLength = 7
        Me.Txt_StrikerE_ATK.Name = "Txt_StrikerE_ATK"
        Me.Txt_StrikerE_ATK.Size = New System.Drawing.Size(85, 19)
        Me.Txt_StrikerE_ATK.TabIndex = 66
        Me.Txt_StrikerE_ATK.Text = "400000"
        Me.Txt_StrikerE_ATK.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'TabPageF
        '
        Me.TabPageF.Controls.Add(Me.Cmb_AssistD_Name)
        Me.TabPageF.Controls.Add(Me.Cmb_AssistC_Name)
        Me.TabPageF.Controls.Add(Me.Cmb_AssistB_Name)
        Me.TabPageF.Controls.Add(Me.Cmb_AssistA_Name)
        Me.TabPageF.Controls.Add(Me.Cmb_AssistE_Name)
        Me.TabPageF.Controls.Add(Me.Lbl_Assi11)
        Me.TabPageF.Controls.Add(Me.Lbl_Assi9)
        Me.TabPageF.Controls.Add(Me.Lbl_Assi8)
        Me.TabPageF.Controls.Add(Me.Lbl_Assi7)
        Me.TabPageF.Controls.Add(Me.Lbl_Assi6)
        Me.TabPageF.Controls.Add(Me.Lbl_Assi5)
        Me.TabPageF.Controls.Add(Me.Lbl_Assi10)
        Me.TabPageF.Controls.Add(Me.Txt_2ndAssistRate)
        Me.TabPageF.Controls.Add(Me.Lbl_Assi4)
        Me.TabPageF.Controls.Add(Me.Txt_AssistE_ATK)
        Me.TabPageF.Controls.Add(Me.Lbl_Assi3)
        Me.TabPageF.Controls.Add(Me.Txt_AssistD_ATK)
        Me.TabPageF.Controls.Add(Me.Lbl_Assi2)
        Me.TabPageF.Controls.Add(Me.Txt_AssistC_ATK)
        Me.TabPageF.Controls.Add(Me.Lbl_Assi1)
        Me.TabPageF.Controls.Add(Me.Txt_AssistB_ATK)
        Me.TabPageF.Controls.Add(Me.Lbl_Assi0)
        Me.TabPageF.Controls.Add(Me.Txt_AssistA_ATK)
        Me.TabPageF.Location = New System.Drawing.Point(4, 22)
        Me.TabPageF.Name = "TabPageF"
        Me.TabPageF.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPageF.Size = New System.Drawing.Size(407, 212)
        Me.TabPageF.TabIndex = 5
        Me.TabPageF.Text = "Assist"
        Me.TabPageF.UseVisualStyleBackColor = True
        '
        'Cmb_AssistD_Name
        '
        Me.Cmb_AssistD_Name.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.Cmb_AssistD_Name.FormattingEnabled = True
        Me.Cmb_AssistD_Name.Items.AddRange(New Object() {"サトカ", "伊緒", "椿芽", "悠水", "まな", "紗々", "遥", "天音", "真乃", "いつみ", "マリ", "イミナ", "ハヅキ", "リョウコ", "アコ", "依咲里", "華賀利", "二穂", "雪枝", "楓", "夕依", "ほたる", "あおい", "栞", "チカ", "シャルロッテ", "ターニャ", "フェイ", "モニカ", "ノエル", "モルガナ", "幸子", "あから", "小織", "陽奈", "ティエラ", "小春", "翠"})
        Me.Cmb_AssistD_Name.Location = New System.Drawing.Point(125, 130)
        Me.Cmb_AssistD_Name.Name = "Cmb_AssistD_Name"
        Me.Cmb_AssistD_Name.Size = New System.Drawing.Size(85, 20)
        Me.Cmb_AssistD_Name.TabIndex = 87
        '
        'Cmb_AssistC_Name
        '
        Me.Cmb_AssistC_Name.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.Cmb_AssistC_Name.FormattingEnabled = True
        Me.Cmb_AssistC_Name.Items.AddRange(New Object() {"サトカ", "伊緒", "椿芽", "悠水", "まな", "紗々", "遥", "天音", "真乃", "いつみ", "マリ", "イミナ", "ハヅキ", "リョウコ", "アコ", "依咲里", "華賀利", "二穂", "雪枝", "楓", "夕依", "ほたる", "あおい", "栞", "チカ", "シャルロッテ", "ターニャ", "フェイ", "モニカ", "ノエル", "モルガナ", "幸子", "あから", "小織", "陽奈", "ティエラ", "小春", "翠"})
        Me.Cmb_AssistC_Name.Location = New System.Drawing.Point(125, 105)
        Me.Cmb_AssistC_Name.Name = "Cmb_AssistC_Name"
        Me.Cmb_AssistC_Name.Size = New System.Drawing.Size(85, 20)
        Me.Cmb_AssistC_Name.TabIndex = 85
        '
        'Cmb_AssistB_Name
        '
        Me.Cmb_AssistB_Name.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.Cmb_AssistB_Name.FormattingEnabled = True
        Me.Cmb_AssistB_Name.Items.AddRange(New Object() {"サトカ", "伊緒", "椿芽", "悠水", "まな", "紗々", "遥", "天音", "真乃", "いつみ", "マリ", "イミナ", "ハヅキ", "リョウコ", "アコ", "依咲里", "華賀利", "二穂", "雪枝", "楓", "夕依", "ほたる", "あおい", "栞", "チカ", "シャルロッテ", "ターニャ", "フェイ", "モニカ", "ノエル", "モルガナ", "幸子", "あから", "小織", "陽奈", "ティエラ", "小春", "翠"})
        Me.Cmb_AssistB_Name.Location = New System.Drawing.Point(125, 80)
        Me.Cmb_AssistB_Name.Name = "Cmb_AssistB_Name"
        Me.Cmb_AssistB_Name.Size = New System.Drawing.Size(85, 20)
        Me.Cmb_AssistB_Name.TabIndex = 83
        '
        'Cmb_AssistA_Name
        '
        Me.Cmb_AssistA_Name.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.Cmb_AssistA_Name.FormattingEnabled = True
        Me.Cmb_AssistA_Name.Items.AddRange(New Object() {"サトカ", "伊緒", "椿芽", "悠水", "まな", "紗々", "遥", "天音", "真乃", "いつみ", "マリ", "イミナ", "ハヅキ", "リョウコ", "アコ", "依咲里", "華賀利", "二穂", "雪枝", "楓", "夕依", "ほたる", "あおい", "栞", "チカ", "シャルロッテ", "ターニャ", "フェイ", "モニカ", "ノエル", "モルガナ", "幸子", "あから", "小織", "陽奈", "ティエラ", "小春", "翠"})
        Me.Cmb_AssistA_Name.Location = New System.Drawing.Point(125, 55)
        Me.Cmb_AssistA_Name.Name = "Cmb_AssistA_Name"
        Me.Cmb_AssistA_Name.Size = New System.Drawing.Size(85, 20)
        Me.Cmb_AssistA_Name.TabIndex = 81
        '
        'Cmb_AssistE_Name
        '
        Me.Cmb_AssistE_Name.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.Cmb_AssistE_Name.FormattingEnabled = True
        Me.Cmb_AssistE_Name.Items.AddRange(New Object() {"サトカ", "伊緒", "椿芽", "悠水", "まな", "紗々", "遥", "天音", "真乃", "いつみ", "マリ", "イミナ", "ハヅキ", "リョウコ", "アコ", "依咲里", "華賀利", "二穂", "雪枝", "楓", "夕依", "ほたる", "あおい", "栞", "チカ", "シャルロッテ", "ターニャ", "フェイ", "モニカ", "ノエル", "モルガナ", "幸子", "あから", "小織", "陽奈", "ティエラ", "小春", "翠"})
        Me.Cmb_AssistE_Name.Location = New System.Drawing.Point(125, 155)
        Me.Cmb_AssistE_Name.Name = "Cmb_AssistE_Name"
        Me.Cmb_AssistE_Name.Size = New System.Drawing.Size(85, 20)
        Me.Cmb_AssistE_Name.TabIndex = 89
        '
        'Lbl_Assi11
        '
        Me.Lbl_Assi11.AutoSize = True
        Me.Lbl_Assi11.Location = New System.Drawing.Point(216, 37)
        Me.Lbl_Assi11.Name = "Lbl_Assi11"
        Me.Lbl_Assi11.Size = New System.Drawing.Size(19, 12)
        Me.Lbl_Assi11.TabIndex = 108
        Me.Lbl_Assi11.Text = "(%)"
        Me.Lbl_Assi11.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Lbl_Assi9
        '
        Me.Lbl_Assi9.AutoSize = True
        Me.Lbl_Assi9.Location = New System.Drawing.Point(221, 158)
        Me.Lbl_Assi9.Name = "Lbl_Assi9"
        Me.Lbl_Assi9.Size = New System.Drawing.Size(75, 12)
        Me.Lbl_Assi9.TabIndex = 107
        Me.Lbl_Assi9.Text = "Assist_E ATK"
        '
        'Lbl_Assi8
        '
        Me.Lbl_Assi8.AutoSize = True
        Me.Lbl_Assi8.Location = New System.Drawing.Point(221, 133)
        Me.Lbl_Assi8.Name = "Lbl_Assi8"
        Me.Lbl_Assi8.Size = New System.Drawing.Size(76, 12)
        Me.Lbl_Assi8.TabIndex = 106
        Me.Lbl_Assi8.Text = "Assist_D ATK"
        '
        'Lbl_Assi7
        '
        Me.Lbl_Assi7.AutoSize = True
        Me.Lbl_Assi7.Location = New System.Drawing.Point(221, 108)
        Me.Lbl_Assi7.Name = "Lbl_Assi7"
        Me.Lbl_Assi7.Size = New System.Drawing.Size(76, 12)
        Me.Lbl_Assi7.TabIndex = 105
        Me.Lbl_Assi7.Text = "Assist_C ATK"
        '
        'Lbl_Assi6
        '
        Me.Lbl_Assi6.AutoSize = True
        Me.Lbl_Assi6.Location = New System.Drawing.Point(221, 83)
        Me.Lbl_Assi6.Name = "Lbl_Assi6"
        Me.Lbl_Assi6.Size = New System.Drawing.Size(76, 12)
        Me.Lbl_Assi6.TabIndex = 104
        Me.Lbl_Assi6.Text = "Assist_B ATK"
        '
        'Lbl_Assi5
        '
        Me.Lbl_Assi5.AutoSize = True
        Me.Lbl_Assi5.Location = New System.Drawing.Point(221, 58)
        Me.Lbl_Assi5.Name = "Lbl_Assi5"
        Me.Lbl_Assi5.Size = New System.Drawing.Size(76, 12)
        Me.Lbl_Assi5.TabIndex = 103
        Me.Lbl_Assi5.Text = "Assist_A ATK"
        '
        'Lbl_Assi10
        '
        Me.Lbl_Assi10.AutoSize = True
        Me.Lbl_Assi10.Location = New System.Drawing.Point(15, 33)
        Me.Lbl_Assi10.Name = "Lbl_Assi10"
        Me.Lbl_Assi10.Size = New System.Drawing.Size(104, 12)
        Me.Lbl_Assi10.TabIndex = 97
        Me.Lbl_Assi10.Text = "Assist2人目参戦率"
        '
        'Txt_2ndAssistRate
        '
        Me.Txt_2ndAssistRate.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Txt_2ndAssistRate.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.Txt_2ndAssistRate.Location = New System.Drawing.Point(125, 30)
        Me.Txt_2ndAssistRate.MaxLength = 5
        Me.Txt_2ndAssistRate.Name = "Txt_2ndAssistRate"
        Me.Txt_2ndAssistRate.Size = New System.Drawing.Size(85, 19)
        Me.Txt_2ndAssistRate.TabIndex = 80
        Me.Txt_2ndAssistRate.Text = "400000"
        Me.Txt_2ndAssistRate.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Lbl_Assi4
        '
        Me.Lbl_Assi4.AutoSize = True
        Me.Lbl_Assi4.Location = New System.Drawing.Point(36, 158)
        Me.Lbl_Assi4.Name = "Lbl_Assi4"
        Me.Lbl_Assi4.Size = New System.Drawing.Size(82, 12)
        Me.Lbl_Assi4.TabIndex = 95
        Me.Lbl_Assi4.Text = "Assist_E Name"
        '
        'Txt_AssistE_ATK
        '
        Me.Txt_AssistE_ATK.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Txt_AssistE_ATK.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.Txt_AssistE_ATK.Location = New System.Drawing.Point(300, 155)
        Me.Txt_AssistE_ATK.MaxLength = 7
        Me.Txt_AssistE_ATK.Name = "Txt_AssistE_ATK"
        Me.Txt_AssistE_ATK.Size = New System.Drawing.Size(85, 19)
        Me.Txt_AssistE_ATK.TabIndex = 90
        Me.Txt_AssistE_ATK.Text = "400000"
        Me.Txt_AssistE_ATK.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Lbl_Assi3
        '
        Me.Lbl_Assi3.AutoSize = True
        Me.Lbl_Assi3.Location = New System.Drawing.Point(36, 133)
        Me.Lbl_Assi3.Name = "Lbl_Assi3"
        Me.Lbl_Assi3.Size = New System.Drawing.Size(83, 12)
        Me.Lbl_Assi3.TabIndex = 93
        Me.Lbl_Assi3.Text = "Assist_D Name"
        '
        'Txt_AssistD_ATK
        '
        Me.Txt_AssistD_ATK.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Txt_AssistD_ATK.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.Txt_AssistD_ATK.Location = New System.Drawing.Point(300, 130)
        Me.Txt_AssistD_ATK.MaxLength = 7
        Me.Txt_AssistD_ATK.Name = "Txt_AssistD_ATK"
        Me.Txt_AssistD_ATK.Size = New System.Drawing.Size(85, 19)
        Me.Txt_AssistD_ATK.TabIndex = 88
        Me.Txt_AssistD_ATK.Text = "400000"
        Me.Txt_AssistD_ATK.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Lbl_Assi2
        '
        Me.Lbl_Assi2.AutoSize = True
        Me.Lbl_Assi2.Location = New System.Drawing.Point(36, 108)
        Me.Lbl_Assi2.Name = "Lbl_Assi2"
        Me.Lbl_Assi2.Size = New System.Drawing.Size(83, 12)
        Me.Lbl_Assi2.TabIndex = 91
        Me.Lbl_Assi2.Text = "Assist_C Name"
        '
        'Txt_AssistC_ATK
        '
        Me.Txt_AssistC_ATK.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Txt_AssistC_ATK.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.Txt_AssistC_ATK.Location = New System.Drawing.Point(300, 105)
        Me.Txt_AssistC_ATK.MaxLength = 7
        Me.Txt_AssistC_ATK.Name = "Txt_AssistC_ATK"
        Me.Txt_AssistC_ATK.Size = New System.Drawing.Size(85, 19)
        Me.Txt_AssistC_ATK.TabIndex = 86
        Me.Txt_AssistC_ATK.Text = "400000"
        Me.Txt_AssistC_ATK.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Lbl_Assi1
        '
        Me.Lbl_Assi1.AutoSize = True
        Me.Lbl_Assi1.Location = New System.Drawing.Point(36, 83)
        Me.Lbl_Assi1.Name = "Lbl_Assi1"
        Me.Lbl_Assi1.Size = New System.Drawing.Size(83, 12)
        Me.Lbl_Assi1.TabIndex = 89
        Me.Lbl_Assi1.Text = "Assist_B Name"
        '
        'Txt_AssistB_ATK
        '
        Me.Txt_AssistB_ATK.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Txt_AssistB_ATK.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.Txt_AssistB_ATK.Location = New System.Drawing.Point(300, 80)
        Me.Txt_AssistB_ATK.MaxLength = 7
        Me.Txt_AssistB_ATK.Name = "Txt_AssistB_ATK"
        Me.Txt_AssistB_ATK.Size = New System.Drawing.Size(85, 19)
        Me.Txt_AssistB_ATK.TabIndex = 84
        Me.Txt_AssistB_ATK.Text = "400000"
        Me.Txt_AssistB_ATK.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Lbl_Assi0
        '
        Me.Lbl_Assi0.AutoSize = True
        Me.Lbl_Assi0.Location = New System.Drawing.Point(36, 58)
        Me.Lbl_Assi0.Name = "Lbl_Assi0"
        Me.Lbl_Assi0.Size = New System.Drawing.Size(83, 12)
        Me.Lbl_Assi0.TabIndex = 87
        Me.Lbl_Assi0.Text = "Assist_A Name"
        '
        'Txt_AssistA_ATK
        '
        Me.Txt_AssistA_ATK.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Txt_AssistA_ATK.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.Txt_AssistA_ATK.Location = New System.Drawing.Point(300, 55)
        Me.Txt_AssistA_ATK.MaxLength = 7
        Me.Txt_AssistA_ATK.Name = "Txt_AssistA_ATK"
        Me.Txt_AssistA_ATK.Size = New System.Drawing.Size(85, 19)
        Me.Txt_AssistA_ATK.TabIndex = 82
        Me.Txt_AssistA_ATK.Text = "400000"
        Me.Txt_AssistA_ATK.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'TabPageG
        '
        Me.TabPageG.Controls.Add(Me.Chk_OnceATK)
        Me.TabPageG.Controls.Add(Me.Btn_DefaultLoad)
        Me.TabPageG.Controls.Add(Me.GB_InitialValueAssist)
        Me.TabPageG.Controls.Add(Me.GB_InitialValueStriker)
        Me.TabPageG.Controls.Add(Me.GB_SkillActivateRate)
        Me.TabPageG.Controls.Add(Me.GB_AttackOrderRate)
        Me.TabPageG.Location = New System.Drawing.Point(4, 22)
        Me.TabPageG.Name = "TabPageG"
        Me.TabPageG.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPageG.Size = New System.Drawing.Size(407, 212)
        Me.TabPageG.TabIndex = 6
        Me.TabPageG.Text = "Option"
        Me.TabPageG.UseVisualStyleBackColor = True
        '
        'Chk_OnceATK
        '
        Me.Chk_OnceATK.AutoSize = True
        Me.Chk_OnceATK.Location = New System.Drawing.Point(284, 133)
        Me.Chk_OnceATK.Name = "Chk_OnceATK"
        Me.Chk_OnceATK.Size = New System.Drawing.Size(115, 28)
        Me.Chk_OnceATK.TabIndex = 110
        Me.Chk_OnceATK.Text = "戦闘の詳細を表示" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "(1回だけの戦闘)"
        Me.Chk_OnceATK.UseVisualStyleBackColor = True
        '
        'Btn_DefaultLoad
        '
        Me.Btn_DefaultLoad.Location = New System.Drawing.Point(317, 169)
        Me.Btn_DefaultLoad.Name = "Btn_DefaultLoad"
        Me.Btn_DefaultLoad.Size = New System.Drawing.Size(83, 37)
        Me.Btn_DefaultLoad.TabIndex = 111
        Me.Btn_DefaultLoad.Text = "Default" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Load"
        Me.Btn_DefaultLoad.UseVisualStyleBackColor = True
        '
        'GB_InitialValueAssist
        '
        Me.GB_InitialValueAssist.Controls.Add(Me.Lbl_OAI1)
        Me.GB_InitialValueAssist.Controls.Add(Me.Lbl_OAI0)
        Me.GB_InitialValueAssist.Controls.Add(Me.Txt_Initia_Critical_Assist)
        Me.GB_InitialValueAssist.Location = New System.Drawing.Point(138, 133)
        Me.GB_InitialValueAssist.Name = "GB_InitialValueAssist"
        Me.GB_InitialValueAssist.Size = New System.Drawing.Size(130, 73)
        Me.GB_InitialValueAssist.TabIndex = 102
        Me.GB_InitialValueAssist.TabStop = False
        Me.GB_InitialValueAssist.Text = "Assist初期値"
        '
        'Lbl_OAI1
        '
        Me.Lbl_OAI1.AutoSize = True
        Me.Lbl_OAI1.Location = New System.Drawing.Point(101, 21)
        Me.Lbl_OAI1.Name = "Lbl_OAI1"
        Me.Lbl_OAI1.Size = New System.Drawing.Size(19, 12)
        Me.Lbl_OAI1.TabIndex = 43
        Me.Lbl_OAI1.Text = "(%)"
        Me.Lbl_OAI1.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Lbl_OAI0
        '
        Me.Lbl_OAI0.AutoSize = True
        Me.Lbl_OAI0.Location = New System.Drawing.Point(15, 31)
        Me.Lbl_OAI0.Name = "Lbl_OAI0"
        Me.Lbl_OAI0.Size = New System.Drawing.Size(42, 24)
        Me.Lbl_OAI0.TabIndex = 40
        Me.Lbl_OAI0.Text = "初期" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Critical"
        Me.Lbl_OAI0.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Txt_Initia_Critical_Assist
        '
        Me.Txt_Initia_Critical_Assist.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Txt_Initia_Critical_Assist.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.Txt_Initia_Critical_Assist.Location = New System.Drawing.Point(60, 36)
        Me.Txt_Initia_Critical_Assist.MaxLength = 5
        Me.Txt_Initia_Critical_Assist.Name = "Txt_Initia_Critical_Assist"
        Me.Txt_Initia_Critical_Assist.Size = New System.Drawing.Size(60, 19)
        Me.Txt_Initia_Critical_Assist.TabIndex = 94
        Me.Txt_Initia_Critical_Assist.Text = "0"
        Me.Txt_Initia_Critical_Assist.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'GB_InitialValueStriker
        '
        Me.GB_InitialValueStriker.Controls.Add(Me.Lbl_OSI2)
        Me.GB_InitialValueStriker.Controls.Add(Me.Lbl_OSI1)
        Me.GB_InitialValueStriker.Controls.Add(Me.Lbl_OSI0)
        Me.GB_InitialValueStriker.Controls.Add(Me.Txt_Initial_Combo_Striker)
        Me.GB_InitialValueStriker.Controls.Add(Me.Txt_Initial_Critical_Striker)
        Me.GB_InitialValueStriker.Location = New System.Drawing.Point(138, 6)
        Me.GB_InitialValueStriker.Name = "GB_InitialValueStriker"
        Me.GB_InitialValueStriker.Size = New System.Drawing.Size(130, 121)
        Me.GB_InitialValueStriker.TabIndex = 101
        Me.GB_InitialValueStriker.TabStop = False
        Me.GB_InitialValueStriker.Text = "Striker初期値"
        '
        'Lbl_OSI2
        '
        Me.Lbl_OSI2.AutoSize = True
        Me.Lbl_OSI2.Location = New System.Drawing.Point(101, 29)
        Me.Lbl_OSI2.Name = "Lbl_OSI2"
        Me.Lbl_OSI2.Size = New System.Drawing.Size(19, 12)
        Me.Lbl_OSI2.TabIndex = 43
        Me.Lbl_OSI2.Text = "(%)"
        Me.Lbl_OSI2.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Lbl_OSI1
        '
        Me.Lbl_OSI1.AutoSize = True
        Me.Lbl_OSI1.Location = New System.Drawing.Point(15, 71)
        Me.Lbl_OSI1.Name = "Lbl_OSI1"
        Me.Lbl_OSI1.Size = New System.Drawing.Size(40, 24)
        Me.Lbl_OSI1.TabIndex = 41
        Me.Lbl_OSI1.Text = "初期" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Combo"
        Me.Lbl_OSI1.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Lbl_OSI0
        '
        Me.Lbl_OSI0.AutoSize = True
        Me.Lbl_OSI0.Location = New System.Drawing.Point(15, 39)
        Me.Lbl_OSI0.Name = "Lbl_OSI0"
        Me.Lbl_OSI0.Size = New System.Drawing.Size(42, 24)
        Me.Lbl_OSI0.TabIndex = 40
        Me.Lbl_OSI0.Text = "初期" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Critical"
        Me.Lbl_OSI0.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Txt_Initial_Combo_Striker
        '
        Me.Txt_Initial_Combo_Striker.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Txt_Initial_Combo_Striker.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.Txt_Initial_Combo_Striker.Location = New System.Drawing.Point(60, 76)
        Me.Txt_Initial_Combo_Striker.MaxLength = 5
        Me.Txt_Initial_Combo_Striker.Name = "Txt_Initial_Combo_Striker"
        Me.Txt_Initial_Combo_Striker.Size = New System.Drawing.Size(60, 19)
        Me.Txt_Initial_Combo_Striker.TabIndex = 93
        Me.Txt_Initial_Combo_Striker.Text = "0"
        Me.Txt_Initial_Combo_Striker.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Txt_Initial_Critical_Striker
        '
        Me.Txt_Initial_Critical_Striker.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Txt_Initial_Critical_Striker.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.Txt_Initial_Critical_Striker.Location = New System.Drawing.Point(60, 44)
        Me.Txt_Initial_Critical_Striker.MaxLength = 5
        Me.Txt_Initial_Critical_Striker.Name = "Txt_Initial_Critical_Striker"
        Me.Txt_Initial_Critical_Striker.Size = New System.Drawing.Size(60, 19)
        Me.Txt_Initial_Critical_Striker.TabIndex = 92
        Me.Txt_Initial_Critical_Striker.Text = "0"
        Me.Txt_Initial_Critical_Striker.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'GB_SkillActivateRate
        '
        Me.GB_SkillActivateRate.Controls.Add(Me.Lbl_OS4)
        Me.GB_SkillActivateRate.Controls.Add(Me.Lbl_OS3)
        Me.GB_SkillActivateRate.Controls.Add(Me.Lbl_OS2)
        Me.GB_SkillActivateRate.Controls.Add(Me.Lbl_OS1)
        Me.GB_SkillActivateRate.Controls.Add(Me.Lbl_OS0)
        Me.GB_SkillActivateRate.Controls.Add(Me.Lbl_Skill_3times_Rate)
        Me.GB_SkillActivateRate.Controls.Add(Me.Txt_Skill_2times_Rate)
        Me.GB_SkillActivateRate.Controls.Add(Me.Txt_Skill_once_Rate)
        Me.GB_SkillActivateRate.Location = New System.Drawing.Point(270, 6)
        Me.GB_SkillActivateRate.Name = "GB_SkillActivateRate"
        Me.GB_SkillActivateRate.Size = New System.Drawing.Size(130, 121)
        Me.GB_SkillActivateRate.TabIndex = 103
        Me.GB_SkillActivateRate.TabStop = False
        Me.GB_SkillActivateRate.Text = "スキル発動 確率"
        '
        'Lbl_OS4
        '
        Me.Lbl_OS4.AutoSize = True
        Me.Lbl_OS4.Font = New System.Drawing.Font("MS UI Gothic", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Lbl_OS4.Location = New System.Drawing.Point(28, 19)
        Me.Lbl_OS4.Name = "Lbl_OS4"
        Me.Lbl_OS4.Size = New System.Drawing.Size(71, 11)
        Me.Lbl_OS4.TabIndex = 98
        Me.Lbl_OS4.Text = "※小数点有効"
        Me.Lbl_OS4.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Lbl_OS3
        '
        Me.Lbl_OS3.AutoSize = True
        Me.Lbl_OS3.Location = New System.Drawing.Point(101, 19)
        Me.Lbl_OS3.Name = "Lbl_OS3"
        Me.Lbl_OS3.Size = New System.Drawing.Size(19, 12)
        Me.Lbl_OS3.TabIndex = 43
        Me.Lbl_OS3.Text = "(%)"
        Me.Lbl_OS3.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Lbl_OS2
        '
        Me.Lbl_OS2.AutoSize = True
        Me.Lbl_OS2.Location = New System.Drawing.Point(14, 90)
        Me.Lbl_OS2.Name = "Lbl_OS2"
        Me.Lbl_OS2.Size = New System.Drawing.Size(43, 12)
        Me.Lbl_OS2.TabIndex = 42
        Me.Lbl_OS2.Text = "3 times"
        Me.Lbl_OS2.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Lbl_OS1
        '
        Me.Lbl_OS1.AutoSize = True
        Me.Lbl_OS1.Location = New System.Drawing.Point(14, 63)
        Me.Lbl_OS1.Name = "Lbl_OS1"
        Me.Lbl_OS1.Size = New System.Drawing.Size(43, 12)
        Me.Lbl_OS1.TabIndex = 41
        Me.Lbl_OS1.Text = "2 times"
        Me.Lbl_OS1.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Lbl_OS0
        '
        Me.Lbl_OS0.AutoSize = True
        Me.Lbl_OS0.Location = New System.Drawing.Point(28, 37)
        Me.Lbl_OS0.Name = "Lbl_OS0"
        Me.Lbl_OS0.Size = New System.Drawing.Size(29, 12)
        Me.Lbl_OS0.TabIndex = 40
        Me.Lbl_OS0.Text = "once"
        Me.Lbl_OS0.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Lbl_Skill_3times_Rate
        '
        Me.Lbl_Skill_3times_Rate.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.Lbl_Skill_3times_Rate.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Lbl_Skill_3times_Rate.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Lbl_Skill_3times_Rate.Location = New System.Drawing.Point(60, 86)
        Me.Lbl_Skill_3times_Rate.Name = "Lbl_Skill_3times_Rate"
        Me.Lbl_Skill_3times_Rate.Size = New System.Drawing.Size(60, 19)
        Me.Lbl_Skill_3times_Rate.TabIndex = 37
        Me.Lbl_Skill_3times_Rate.Text = "Label2"
        Me.Lbl_Skill_3times_Rate.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Txt_Skill_2times_Rate
        '
        Me.Txt_Skill_2times_Rate.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Txt_Skill_2times_Rate.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.Txt_Skill_2times_Rate.Location = New System.Drawing.Point(60, 60)
        Me.Txt_Skill_2times_Rate.MaxLength = 5
        Me.Txt_Skill_2times_Rate.Name = "Txt_Skill_2times_Rate"
        Me.Txt_Skill_2times_Rate.Size = New System.Drawing.Size(60, 19)
        Me.Txt_Skill_2times_Rate.TabIndex = 96
        Me.Txt_Skill_2times_Rate.Text = "0"
        Me.Txt_Skill_2times_Rate.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Txt_Skill_once_Rate
        '
        Me.Txt_Skill_once_Rate.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Txt_Skill_once_Rate.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.Txt_Skill_once_Rate.Location = New System.Drawing.Point(60, 34)
        Me.Txt_Skill_once_Rate.MaxLength = 5
        Me.Txt_Skill_once_Rate.Name = "Txt_Skill_once_Rate"
        Me.Txt_Skill_once_Rate.Size = New System.Drawing.Size(60, 19)
        Me.Txt_Skill_once_Rate.TabIndex = 95
        Me.Txt_Skill_once_Rate.Text = "0"
        Me.Txt_Skill_once_Rate.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'GB_AttackOrderRate
        '
        Me.GB_AttackOrderRate.Controls.Add(Me.Lbl_StrikerRate2)
        Me.GB_AttackOrderRate.Controls.Add(Me.Lbl_StrikerRate1)
        Me.GB_AttackOrderRate.Controls.Add(Me.Lbl_StrikerRate0)
        Me.GB_AttackOrderRate.Controls.Add(Me.Lbl_OA6)
        Me.GB_AttackOrderRate.Controls.Add(Me.Lbl_OA5)
        Me.GB_AttackOrderRate.Controls.Add(Me.Lbl_OA4)
        Me.GB_AttackOrderRate.Controls.Add(Me.Lbl_OA3)
        Me.GB_AttackOrderRate.Controls.Add(Me.Lbl_OA2)
        Me.GB_AttackOrderRate.Controls.Add(Me.Lbl_OA1)
        Me.GB_AttackOrderRate.Controls.Add(Me.Lbl_OA0)
        Me.GB_AttackOrderRate.Controls.Add(Me.Lbl_StrikerRate3)
        Me.GB_AttackOrderRate.Controls.Add(Me.Txt_PartnerRate)
        Me.GB_AttackOrderRate.Location = New System.Drawing.Point(6, 6)
        Me.GB_AttackOrderRate.Name = "GB_AttackOrderRate"
        Me.GB_AttackOrderRate.Size = New System.Drawing.Size(130, 200)
        Me.GB_AttackOrderRate.TabIndex = 100
        Me.GB_AttackOrderRate.TabStop = False
        Me.GB_AttackOrderRate.Text = "攻撃順抽選 確率"
        '
        'Lbl_StrikerRate2
        '
        Me.Lbl_StrikerRate2.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.Lbl_StrikerRate2.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Lbl_StrikerRate2.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Lbl_StrikerRate2.Location = New System.Drawing.Point(60, 117)
        Me.Lbl_StrikerRate2.Name = "Lbl_StrikerRate2"
        Me.Lbl_StrikerRate2.Size = New System.Drawing.Size(60, 19)
        Me.Lbl_StrikerRate2.TabIndex = 47
        Me.Lbl_StrikerRate2.Text = "Label2"
        Me.Lbl_StrikerRate2.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Lbl_StrikerRate1
        '
        Me.Lbl_StrikerRate1.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.Lbl_StrikerRate1.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Lbl_StrikerRate1.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Lbl_StrikerRate1.Location = New System.Drawing.Point(60, 91)
        Me.Lbl_StrikerRate1.Name = "Lbl_StrikerRate1"
        Me.Lbl_StrikerRate1.Size = New System.Drawing.Size(60, 19)
        Me.Lbl_StrikerRate1.TabIndex = 46
        Me.Lbl_StrikerRate1.Text = "Label2"
        Me.Lbl_StrikerRate1.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Lbl_StrikerRate0
        '
        Me.Lbl_StrikerRate0.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.Lbl_StrikerRate0.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Lbl_StrikerRate0.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Lbl_StrikerRate0.Location = New System.Drawing.Point(60, 65)
        Me.Lbl_StrikerRate0.Name = "Lbl_StrikerRate0"
        Me.Lbl_StrikerRate0.Size = New System.Drawing.Size(60, 19)
        Me.Lbl_StrikerRate0.TabIndex = 45
        Me.Lbl_StrikerRate0.Text = "Label2"
        Me.Lbl_StrikerRate0.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Lbl_OA6
        '
        Me.Lbl_OA6.AutoSize = True
        Me.Lbl_OA6.Font = New System.Drawing.Font("MS UI Gothic", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Lbl_OA6.Location = New System.Drawing.Point(6, 170)
        Me.Lbl_OA6.Name = "Lbl_OA6"
        Me.Lbl_OA6.Size = New System.Drawing.Size(119, 22)
        Me.Lbl_OA6.TabIndex = 44
        Me.Lbl_OA6.Text = "注：パートナーが先頭攻撃" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "する確率のみ変更可"
        Me.Lbl_OA6.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Lbl_OA5
        '
        Me.Lbl_OA5.AutoSize = True
        Me.Lbl_OA5.Location = New System.Drawing.Point(101, 24)
        Me.Lbl_OA5.Name = "Lbl_OA5"
        Me.Lbl_OA5.Size = New System.Drawing.Size(19, 12)
        Me.Lbl_OA5.TabIndex = 43
        Me.Lbl_OA5.Text = "(%)"
        Me.Lbl_OA5.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Lbl_OA4
        '
        Me.Lbl_OA4.AutoSize = True
        Me.Lbl_OA4.Location = New System.Drawing.Point(12, 147)
        Me.Lbl_OA4.Name = "Lbl_OA4"
        Me.Lbl_OA4.Size = New System.Drawing.Size(45, 12)
        Me.Lbl_OA4.TabIndex = 42
        Me.Lbl_OA4.Text = "Striker4"
        Me.Lbl_OA4.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Lbl_OA3
        '
        Me.Lbl_OA3.AutoSize = True
        Me.Lbl_OA3.Location = New System.Drawing.Point(12, 120)
        Me.Lbl_OA3.Name = "Lbl_OA3"
        Me.Lbl_OA3.Size = New System.Drawing.Size(45, 12)
        Me.Lbl_OA3.TabIndex = 41
        Me.Lbl_OA3.Text = "Striker3"
        Me.Lbl_OA3.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Lbl_OA2
        '
        Me.Lbl_OA2.AutoSize = True
        Me.Lbl_OA2.Location = New System.Drawing.Point(12, 94)
        Me.Lbl_OA2.Name = "Lbl_OA2"
        Me.Lbl_OA2.Size = New System.Drawing.Size(45, 12)
        Me.Lbl_OA2.TabIndex = 40
        Me.Lbl_OA2.Text = "Striker2"
        Me.Lbl_OA2.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Lbl_OA1
        '
        Me.Lbl_OA1.AutoSize = True
        Me.Lbl_OA1.Location = New System.Drawing.Point(12, 68)
        Me.Lbl_OA1.Name = "Lbl_OA1"
        Me.Lbl_OA1.Size = New System.Drawing.Size(45, 12)
        Me.Lbl_OA1.TabIndex = 39
        Me.Lbl_OA1.Text = "Striker1"
        Me.Lbl_OA1.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Lbl_OA0
        '
        Me.Lbl_OA0.AutoSize = True
        Me.Lbl_OA0.Location = New System.Drawing.Point(15, 42)
        Me.Lbl_OA0.Name = "Lbl_OA0"
        Me.Lbl_OA0.Size = New System.Drawing.Size(42, 12)
        Me.Lbl_OA0.TabIndex = 38
        Me.Lbl_OA0.Text = "Partner"
        Me.Lbl_OA0.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Lbl_StrikerRate3
        '
        Me.Lbl_StrikerRate3.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.Lbl_StrikerRate3.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Lbl_StrikerRate3.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Lbl_StrikerRate3.Location = New System.Drawing.Point(60, 143)
        Me.Lbl_StrikerRate3.Name = "Lbl_StrikerRate3"
        Me.Lbl_StrikerRate3.Size = New System.Drawing.Size(60, 19)
        Me.Lbl_StrikerRate3.TabIndex = 37
        Me.Lbl_StrikerRate3.Text = "Label2"
        Me.Lbl_StrikerRate3.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Txt_PartnerRate
        '
        Me.Txt_PartnerRate.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Txt_PartnerRate.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.Txt_PartnerRate.Location = New System.Drawing.Point(60, 39)
        Me.Txt_PartnerRate.MaxLength = 5
        Me.Txt_PartnerRate.Name = "Txt_PartnerRate"
        Me.Txt_PartnerRate.Size = New System.Drawing.Size(60, 19)
        Me.Txt_PartnerRate.TabIndex = 91
        Me.Txt_PartnerRate.Text = "0"
        Me.Txt_PartnerRate.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Lbl_3
        '
        Me.Lbl_3.AutoSize = True
        Me.Lbl_3.Location = New System.Drawing.Point(301, 38)
        Me.Lbl_3.Name = "Lbl_3"
        Me.Lbl_3.Size = New System.Drawing.Size(102, 12)
        Me.Lbl_3.TabIndex = 25
        Me.Lbl_3.Text = "全体CriticalBuff(%)"
        '
        'Txt_All_CriticalBuff
        '
        Me.Txt_All_CriticalBuff.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Txt_All_CriticalBuff.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.Txt_All_CriticalBuff.Location = New System.Drawing.Point(333, 53)
        Me.Txt_All_CriticalBuff.MaxLength = 5
        Me.Txt_All_CriticalBuff.Name = "Txt_All_CriticalBuff"
        Me.Txt_All_CriticalBuff.Size = New System.Drawing.Size(85, 19)
        Me.Txt_All_CriticalBuff.TabIndex = 2
        Me.Txt_All_CriticalBuff.Text = "0"
        Me.Txt_All_CriticalBuff.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Lbl_4
        '
        Me.Lbl_4.AutoSize = True
        Me.Lbl_4.Location = New System.Drawing.Point(301, 82)
        Me.Lbl_4.Name = "Lbl_4"
        Me.Lbl_4.Size = New System.Drawing.Size(100, 12)
        Me.Lbl_4.TabIndex = 27
        Me.Lbl_4.Text = "全体ComboBuff(%)"
        '
        'Txt_All_ComboBuff
        '
        Me.Txt_All_ComboBuff.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Txt_All_ComboBuff.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.Txt_All_ComboBuff.Location = New System.Drawing.Point(333, 97)
        Me.Txt_All_ComboBuff.MaxLength = 5
        Me.Txt_All_ComboBuff.Name = "Txt_All_ComboBuff"
        Me.Txt_All_ComboBuff.Size = New System.Drawing.Size(85, 19)
        Me.Txt_All_ComboBuff.TabIndex = 3
        Me.Txt_All_ComboBuff.Text = "0"
        Me.Txt_All_ComboBuff.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Lbl_2
        '
        Me.Lbl_2.AutoSize = True
        Me.Lbl_2.Location = New System.Drawing.Point(153, 38)
        Me.Lbl_2.Name = "Lbl_2"
        Me.Lbl_2.Size = New System.Drawing.Size(55, 12)
        Me.Lbl_2.TabIndex = 29
        Me.Lbl_2.Text = "対戦Rank"
        '
        'Lbl_0
        '
        Me.Lbl_0.AutoSize = True
        Me.Lbl_0.Location = New System.Drawing.Point(153, 84)
        Me.Lbl_0.Name = "Lbl_0"
        Me.Lbl_0.Size = New System.Drawing.Size(42, 12)
        Me.Lbl_0.TabIndex = 30
        Me.Lbl_0.Text = "Partner"
        '
        'Cmb_Partner
        '
        Me.Cmb_Partner.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.Cmb_Partner.FormattingEnabled = True
        Me.Cmb_Partner.Items.AddRange(New Object() {"A", "B", "C", "D", "E"})
        Me.Cmb_Partner.Location = New System.Drawing.Point(190, 97)
        Me.Cmb_Partner.Name = "Cmb_Partner"
        Me.Cmb_Partner.Size = New System.Drawing.Size(65, 20)
        Me.Cmb_Partner.TabIndex = 0
        '
        'Lbl_1
        '
        Me.Lbl_1.AutoSize = True
        Me.Lbl_1.Location = New System.Drawing.Point(10, 82)
        Me.Lbl_1.Name = "Lbl_1"
        Me.Lbl_1.Size = New System.Drawing.Size(84, 12)
        Me.Lbl_1.TabIndex = 33
        Me.Lbl_1.Text = "AssistATK平均"
        '
        'Lbl_5
        '
        Me.Lbl_5.AutoSize = True
        Me.Lbl_5.Location = New System.Drawing.Point(506, 34)
        Me.Lbl_5.Name = "Lbl_5"
        Me.Lbl_5.Size = New System.Drawing.Size(34, 12)
        Me.Lbl_5.TabIndex = 34
        Me.Lbl_5.Text = "Max．"
        '
        'Lbl_AssistATK_Average
        '
        Me.Lbl_AssistATK_Average.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.Lbl_AssistATK_Average.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Lbl_AssistATK_Average.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Lbl_AssistATK_Average.Location = New System.Drawing.Point(47, 97)
        Me.Lbl_AssistATK_Average.Name = "Lbl_AssistATK_Average"
        Me.Lbl_AssistATK_Average.Size = New System.Drawing.Size(85, 21)
        Me.Lbl_AssistATK_Average.TabIndex = 36
        Me.Lbl_AssistATK_Average.Text = "Label2"
        Me.Lbl_AssistATK_Average.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Lbl_6
        '
        Me.Lbl_6.AutoSize = True
        Me.Lbl_6.Location = New System.Drawing.Point(506, 56)
        Me.Lbl_6.Name = "Lbl_6"
        Me.Lbl_6.Size = New System.Drawing.Size(33, 12)
        Me.Lbl_6.TabIndex = 37
        Me.Lbl_6.Text = "Ave．"
        '
        'Lbl_7
        '
        Me.Lbl_7.AutoSize = True
        Me.Lbl_7.Location = New System.Drawing.Point(506, 78)
        Me.Lbl_7.Name = "Lbl_7"
        Me.Lbl_7.Size = New System.Drawing.Size(31, 12)
        Me.Lbl_7.TabIndex = 39
        Me.Lbl_7.Text = "Min．"
        '
        'Lbl_Result_Ave
        '
        Me.Lbl_Result_Ave.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.Lbl_Result_Ave.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Lbl_Result_Ave.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Lbl_Result_Ave.Location = New System.Drawing.Point(546, 51)
        Me.Lbl_Result_Ave.Name = "Lbl_Result_Ave"
        Me.Lbl_Result_Ave.Size = New System.Drawing.Size(97, 21)
        Me.Lbl_Result_Ave.TabIndex = 41
        Me.Lbl_Result_Ave.Text = "Label2"
        Me.Lbl_Result_Ave.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Lbl_Result_Max
        '
        Me.Lbl_Result_Max.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.Lbl_Result_Max.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Lbl_Result_Max.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Lbl_Result_Max.Location = New System.Drawing.Point(546, 29)
        Me.Lbl_Result_Max.Name = "Lbl_Result_Max"
        Me.Lbl_Result_Max.Size = New System.Drawing.Size(97, 21)
        Me.Lbl_Result_Max.TabIndex = 42
        Me.Lbl_Result_Max.Text = "Label2"
        Me.Lbl_Result_Max.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Lbl_Result_Min
        '
        Me.Lbl_Result_Min.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.Lbl_Result_Min.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Lbl_Result_Min.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Lbl_Result_Min.Location = New System.Drawing.Point(546, 73)
        Me.Lbl_Result_Min.Name = "Lbl_Result_Min"
        Me.Lbl_Result_Min.Size = New System.Drawing.Size(97, 21)
        Me.Lbl_Result_Min.TabIndex = 43
        Me.Lbl_Result_Min.Text = "Label2"
        Me.Lbl_Result_Min.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'MenuStrip
        '
        Me.MenuStrip.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.Menu_FileOperation, Me.Menu_MemberInfo, Me.Menu_Record, Me.Menu_VerInfo})
        Me.MenuStrip.Location = New System.Drawing.Point(0, 0)
        Me.MenuStrip.Name = "MenuStrip"
        Me.MenuStrip.Size = New System.Drawing.Size(649, 26)
        Me.MenuStrip.TabIndex = 56
        Me.MenuStrip.Text = "MenuStrip1"
        '
        'Menu_FileOperation
        '
        Me.Menu_FileOperation.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.Menu_FileOpen, Me.Menu_FileSave, Me.ToolStripSeparator1, Me.Menu_Close})
        Me.Menu_FileOperation.Name = "Menu_FileOperation"
        Me.Menu_FileOperation.ShortcutKeyDisplayString = ""
        Me.Menu_FileOperation.Size = New System.Drawing.Size(85, 22)
        Me.Menu_FileOperation.Text = "ファイル(&F)"
        '
        'Menu_FileOpen
        '
        Me.Menu_FileOpen.Name = "Menu_FileOpen"
        Me.Menu_FileOpen.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.O), System.Windows.Forms.Keys)
        Me.Menu_FileOpen.Size = New System.Drawing.Size(263, 22)
        Me.Menu_FileOpen.Text = "設定ファイルを開く(O)..."
        '
        'Menu_FileSave
        '
        Me.Menu_FileSave.Name = "Menu_FileSave"
        Me.Menu_FileSave.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.S), System.Windows.Forms.Keys)
        Me.Menu_FileSave.Size = New System.Drawing.Size(263, 22)
        Me.Menu_FileSave.Text = "設定ファイルを保存(S)..."
        '
        'ToolStripSeparator1
        '
        Me.ToolStripSeparator1.Name = "ToolStripSeparator1"
        Me.ToolStripSeparator1.Size = New System.Drawing.Size(260, 6)
        '
        'Menu_Close
        '
        Me.Menu_Close.Name = "Menu_Close"
        Me.Menu_Close.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.X), System.Windows.Forms.Keys)
        Me.Menu_Close.Size = New System.Drawing.Size(263, 22)
        Me.Menu_Close.Text = "終了"
        '
        'Menu_MemberInfo
        '
        Me.Menu_MemberInfo.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.Menu_MemberEdit})
        Me.Menu_MemberInfo.Name = "Menu_MemberInfo"
        Me.Menu_MemberInfo.ShortcutKeys = CType((System.Windows.Forms.Keys.Alt Or System.Windows.Forms.Keys.M), System.Windows.Forms.Keys)
        Me.Menu_MemberInfo.Size = New System.Drawing.Size(112, 22)
        Me.Menu_MemberInfo.Text = "メンバー情報(&M)"
        '
        'Menu_MemberEdit
        '
        Me.Menu_MemberEdit.Name = "Menu_MemberEdit"
        Me.Menu_MemberEdit.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.H), System.Windows.Forms.Keys)
        Me.Menu_MemberEdit.Size = New System.Drawing.Size(251, 22)
        Me.Menu_MemberEdit.Text = "メンバー情報編集(H)..."
        '
        'Menu_Record
        '
        Me.Menu_Record.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.Menu_RecordView})
        Me.Menu_Record.Name = "Menu_Record"
        Me.Menu_Record.ShortcutKeys = CType((System.Windows.Forms.Keys.Alt Or System.Windows.Forms.Keys.R), System.Windows.Forms.Keys)
        Me.Menu_Record.Size = New System.Drawing.Size(86, 22)
        Me.Menu_Record.Text = "履歴表示(&R)"
        '
        'Menu_RecordView
        '
        Me.Menu_RecordView.Name = "Menu_RecordView"
        Me.Menu_RecordView.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.B), System.Windows.Forms.Keys)
        Me.Menu_RecordView.Size = New System.Drawing.Size(273, 22)
        Me.Menu_RecordView.Text = "シミュレート履歴表示(B)..."
        '
        'Menu_VerInfo
        '
        Me.Menu_VerInfo.Name = "Menu_VerInfo"
        Me.Menu_VerInfo.Size = New System.Drawing.Size(122, 22)
        Me.Menu_VerInfo.Text = "バージョン情報(&V)"
        '
        'Lbl_ATK_Now
        '
        Me.Lbl_ATK_Now.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.Lbl_ATK_Now.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Lbl_ATK_Now.Font = New System.Drawing.Font("MS UI Gothic", 50.0!)
        Me.Lbl_ATK_Now.ForeColor = System.Drawing.Color.Black
        Me.Lbl_ATK_Now.Location = New System.Drawing.Point(54, 156)
        Me.Lbl_ATK_Now.Name = "Lbl_ATK_Now"
        Me.Lbl_ATK_Now.Size = New System.Drawing.Size(540, 118)
        Me.Lbl_ATK_Now.TabIndex = 57
        Me.Lbl_ATK_Now.Text = "<<戦闘中>>"
        Me.Lbl_ATK_Now.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Cmb_Rank
        '
        Me.Cmb_Rank.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.Cmb_Rank.FormattingEnabled = True
        Me.Cmb_Rank.Items.AddRange(New Object() {"Ultimate", "SSS", "SS", "S", "A", "B", "C", "D", "E", "F"})
        Me.Cmb_Rank.Location = New System.Drawing.Point(190, 52)
        Me.Cmb_Rank.Name = "Cmb_Rank"
        Me.Cmb_Rank.Size = New System.Drawing.Size(90, 20)
        Me.Cmb_Rank.TabIndex = 1
        '
        'OpenFileDialog
        '
        Me.OpenFileDialog.FileName = "OpenFileDialog1"
        '
        'Lbl_StrikerATK_Sum
        '
        Me.Lbl_StrikerATK_Sum.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.Lbl_StrikerATK_Sum.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Lbl_StrikerATK_Sum.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Lbl_StrikerATK_Sum.Location = New System.Drawing.Point(47, 52)
        Me.Lbl_StrikerATK_Sum.Name = "Lbl_StrikerATK_Sum"
        Me.Lbl_StrikerATK_Sum.Size = New System.Drawing.Size(85, 21)
        Me.Lbl_StrikerATK_Sum.TabIndex = 101
        Me.Lbl_StrikerATK_Sum.Text = "Label2"
        Me.Lbl_StrikerATK_Sum.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Lbl_8
        '
        Me.Lbl_8.AutoSize = True
        Me.Lbl_8.Location = New System.Drawing.Point(10, 37)
        Me.Lbl_8.Name = "Lbl_8"
        Me.Lbl_8.Size = New System.Drawing.Size(85, 12)
        Me.Lbl_8.TabIndex = 100
        Me.Lbl_8.Text = "StrikerATK合計"
        '
        'Lbl_DGV01
        '
        Me.Lbl_DGV01.AutoSize = True
        Me.Lbl_DGV01.Location = New System.Drawing.Point(180, 170)
        Me.Lbl_DGV01.Name = "Lbl_DGV01"
        Me.Lbl_DGV01.Size = New System.Drawing.Size(223, 48)
        Me.Lbl_DGV01.TabIndex = 107
        Me.Lbl_DGV01.Text = "↑All_up選択時は入力値は無視され" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "　☆5：ATK+8750、Critical・Combo各+10％" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "　☆6：ATK+15000、Critical・Combo各+15％" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "　が適用されます"
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(180, 170)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(223, 48)
        Me.Label1.TabIndex = 113
        Me.Label1.Text = "↑All_up選択時は入力値は無視され" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "　☆5：ATK+8750、Critical・Combo各+10％" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "　☆6：ATK+15000、Critical・Combo各+15％" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "　が適用されます"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(180, 170)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(223, 48)
        Me.Label2.TabIndex = 119
        Me.Label2.Text = "↑All_up選択時は入力値は無視され" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "　☆5：ATK+8750、Critical・Combo各+10％" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "　☆6：ATK+15000、Critical・Combo各+15％" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "　が適用されます"
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(180, 170)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(223, 48)
        Me.Label3.TabIndex = 119
        Me.Label3.Text = "↑All_up選択時は入力値は無視され" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "　☆5：ATK+8750、Critical・Combo各+10％" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "　☆6：ATK+15000、Critical・Combo各+15％" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "　が適用されます"
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(180, 170)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(223, 48)
        Me.Label4.TabIndex = 119
        Me.Label4.Text = "↑All_up選択時は入力値は無視され" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "　☆5：ATK+8750、Critical・Combo各+10％" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "　☆6：ATK+15000、Critical・Combo各+15％" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "　が適用されます"
        '
        'Frm_Main
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(649, 431)
        Me.Controls.Add(Me.Lbl_StrikerATK_Sum)
        Me.Controls.Add(Me.Lbl_8)
        Me.Controls.Add(Me.Cmb_Rank)
        Me.Controls.Add(Me.Tab_StrikerSelect)
        Me.Controls.Add(Me.Lbl_Result_Min)
        Me.Controls.Add(Me.Lbl_Result_Max)
        Me.Controls.Add(Me.Lbl_Result_Ave)
        Me.Controls.Add(Me.Lbl_7)
        Me.Controls.Add(Me.Lbl_6)
        Me.Controls.Add(Me.Lbl_AssistATK_Average)
        Me.Controls.Add(Me.Lbl_5)
        Me.Controls.Add(Me.Lbl_1)
        Me.Controls.Add(Me.Cmb_Partner)
        Me.Controls.Add(Me.Lbl_0)
        Me.Controls.Add(Me.Lbl_2)
        Me.Controls.Add(Me.Lbl_4)
        Me.Controls.Add(Me.Txt_All_ComboBuff)
        Me.Controls.Add(Me.Lbl_3)
        Me.Controls.Add(Me.Txt_All_CriticalBuff)
        Me.Controls.Add(Me.Btn_Start)
        Me.Controls.Add(Me.MenuStrip)
        Me.Controls.Add(Me.Txt_Result)
        Me.Controls.Add(Me.Lbl_ATK_Now)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.MainMenuStrip = Me.MenuStrip
        Me.MaximizeBox = False
        Me.Name = "Frm_Main"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "SGS_DamageSimulator Ver240108"
        Me.Tab_StrikerSelect.ResumeLayout(False)
        Me.TabPageA.ResumeLayout(False)
        Me.TabPageA.PerformLayout()
        Me.TabPageB.ResumeLayout(False)
        Me.TabPageB.PerformLayout()
        Me.TabPageC.ResumeLayout(False)
        Me.TabPageC.PerformLayout()
        Me.TabPageD.ResumeLayout(False)
        Me.TabPageD.PerformLayout()
        Me.TabPageE.ResumeLayout(False)
        Me.TabPageE.PerformLayout()
        Me.TabPageF.ResumeLayout(False)
        Me.TabPageF.PerformLayout()
        Me.TabPageG.ResumeLayout(False)
        Me.TabPageG.PerformLayout()
        Me.GB_InitialValueAssist.ResumeLayout(False)
        Me.GB_InitialValueAssist.PerformLayout()
        Me.GB_InitialValueStriker.ResumeLayout(False)
        Me.GB_InitialValueStriker.PerformLayout()
        Me.GB_SkillActivateRate.ResumeLayout(False)
        Me.GB_SkillActivateRate.PerformLayout()
        Me.GB_AttackOrderRate.ResumeLayout(False)
        Me.GB_AttackOrderRate.PerformLayout()
        Me.MenuStrip.ResumeLayout(False)
        Me.MenuStrip.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

End Class
