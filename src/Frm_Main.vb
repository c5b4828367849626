' Prepares the main form when it loads: it hides the ATK label and its two progress bars, then
' calls SystemSettingFileRead and, on a nonzero result, writes a fixed default set straight into
' the controls. From those boxes it derives the supporter ATK average, the four striker rates and
' the third skill rate. It then resets the results to placeholders and calls MemberInfoFileRead,
' and a nonzero result rebuilds a 38-entry default roster in iMemberInfoArray. The steps must run
' in this order because each derived label reads boxes filled earlier, and iNameChangePermission
' turns True only at the very end.
Partial Public Class Frm_Main
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Starts False and becomes True only as the last step of Load, so it stays False while Load
    ''' writes names into the combos and after any failure that stops Load early.
    ''' </summary>
    Private iNameChangePermission As Boolean = False

    ''' <summary>
    ''' InitializeComponent creates the controls that Load and every other member reference, so
    ''' nothing may touch a control before this call returns.
    ''' </summary>
    Public Sub New()
        InitializeComponent()
    End Sub

    'フォームロード
    Private Sub Frm_Main_Load(sender As Object, e As EventArgs) Handles Me.Load
        ' Once parented to Lbl_ATK_Now, both bars sit inside the label, so their Left is measured
        ' from the label's left edge and the Left = 0 lines below put them flush with it.
        ' BringToFront then raises the label, bars included, above its sibling controls.
        PrgrsBar_ATK1.Parent = Lbl_ATK_Now
        PrgrsBar_ATK2.Parent = Lbl_ATK_Now
        Lbl_ATK_Now.BringToFront()

        ' All three start hidden, so the progress display appears only when other code sets
        ' Visible back to True.
        Lbl_ATK_Now.Visible = False
        PrgrsBar_ATK1.Visible = False
        PrgrsBar_ATK2.Visible = False
        PrgrsBar_ATK1.Left = 0
        PrgrsBar_ATK2.Left = 0

        'フォームロード時のシステム設定初期化
        Dim iSystemSettingFileReadResult As Integer = SystemSettingFileRead()

        ' A nonzero return selects the defaults below, and on zero the controls keep whatever the
        ' read left in them. The defaults are typed as text, so the numeric checks further down
        ' treat them exactly like user entries.
        If iSystemSettingFileReadResult <> 0 Then
            'Partnerランク
            Cmb_Partner.Text = "A"
            'ランク
            Cmb_Rank.Text = "S"

            '会心UPと連撃率UP
            Txt_All_CriticalBuff.Text = "0"
            Txt_All_ComboBuff.Text = "0"

            'Aストライカー
            Cmb_StrikerA_Name.Text = "真乃"
            Txt_StrikerA_ATK.Text = "459805"
            Cmb_StrikerA_SkillSelect.Text = "EXR"
            'Aストライカーのアビリティ
            Cmb_StrikerA_AbiType0.Text = "Combo"
            Cmb_StrikerA_AbiType1.Text = "Combo"
            Cmb_StrikerA_AbiType2.Text = "Combo"
            Cmb_StrikerA_AbiType3.Text = "Combo"
            Cmb_StrikerA_AbiType4.Text = "Combo"
            ' Each value box pairs by index with the type combo of the same number, so striker A's
            ' defaults are slot 0 at 15 and slots 1 to 4 at 10, all Combo.
            Txt_StrikerA_AbiValue0.Text = "15"
            Txt_StrikerA_AbiValue1.Text = "10"
            Txt_StrikerA_AbiValue2.Text = "10"
            Txt_StrikerA_AbiValue3.Text = "10"
            Txt_StrikerA_AbiValue4.Text = "10"
            'Aストライカーの会心UPと連撃率UP
            Txt_StrikerA_CriticalBuff.Text = "0"
            Txt_StrikerA_ComboBuff.Text = "0"



            'Bストライカー
            Cmb_StrikerB_Name.Text = "まな"
            Txt_StrikerB_ATK.Text = "492564"
            Cmb_StrikerB_SkillSelect.Text = "EXR"
            'Bストライカーのアビリティ
            Cmb_StrikerB_AbiType0.Text = "Combo"
            Cmb_StrikerB_AbiType1.Text = "Combo"
            Cmb_StrikerB_AbiType2.Text = "Combo"
            Cmb_StrikerB_AbiType3.Text = "Combo"
            Cmb_StrikerB_AbiType4.Text = "Combo"
            Txt_StrikerB_AbiValue0.Text = "10"
            Txt_StrikerB_AbiValue1.Text = "10"
            Txt_StrikerB_AbiValue2.Text = "10"
            Txt_StrikerB_AbiValue3.Text = "10"
            Txt_StrikerB_AbiValue4.Text = "10"
            'Bストライカーの会心UPと連撃率UP
            Txt_StrikerB_CriticalBuff.Text = "0"
            Txt_StrikerB_ComboBuff.Text = "0"



            'Cストライカー
            Cmb_StrikerC_Name.Text = "ほたる"
            Txt_StrikerC_ATK.Text = "446456"
            Cmb_StrikerC_SkillSelect.Text = "EXR"
            'Cストライカーのアビリティ
            Cmb_StrikerC_AbiType0.Text = "Combo"
            Cmb_StrikerC_AbiType1.Text = "Combo"
            Cmb_StrikerC_AbiType2.Text = "Combo"
            Cmb_StrikerC_AbiType3.Text = "Combo"
            Cmb_StrikerC_AbiType4.Text = "Combo"
            Txt_StrikerC_AbiValue0.Text = "15"
            Txt_StrikerC_AbiValue1.Text = "10"
            Txt_StrikerC_AbiValue2.Text = "10"
            Txt_StrikerC_AbiValue3.Text = "10"
            Txt_StrikerC_AbiValue4.Text = "10"
            'Cストライカーの会心UPと連撃率UP
            Txt_StrikerC_CriticalBuff.Text = "0"
            Txt_StrikerC_ComboBuff.Text = "0"

            'Dストライカー
            Cmb_StrikerD_Name.Text = "華賀利"
            Txt_StrikerD_ATK.Text = "452046"
            Cmb_StrikerD_SkillSelect.Text = "EXR"
            'Dストライカーのアビリティ
            Cmb_StrikerD_AbiType0.Text = "Combo"
            Cmb_StrikerD_AbiType1.Text = "Combo"
            Cmb_StrikerD_AbiType2.Text = "Combo"
            Cmb_StrikerD_AbiType3.Text = "Combo"
            Cmb_StrikerD_AbiType4.Text = "Combo"
            Txt_StrikerD_AbiValue0.Text = "10"
            Txt_StrikerD_AbiValue1.Text = "10"
            Txt_StrikerD_AbiValue2.Text = "10"
            Txt_StrikerD_AbiValue3.Text = "10"
            Txt_StrikerD_AbiValue4.Text = "10"
            'Dストライカーの会心UPと連撃率UP
            Txt_StrikerD_CriticalBuff.Text = "0"
            Txt_StrikerD_ComboBuff.Text = "0"

            'Eストライカー
            Cmb_StrikerE_Name.Text = "紗々"
            Txt_StrikerE_ATK.Text = "450183"
            Cmb_StrikerE_SkillSelect.Text = "EXR"
            'Eストライカーのアビリティ
            Cmb_StrikerE_AbiType0.Text = "Combo"
            ' Striker E is the only default striker with Critical abilities, in slots 1 and 2 at
            ' 25 each, while slots 0, 3 and 4 stay Combo.
            Cmb_StrikerE_AbiType1.Text = "Critical"
            Cmb_StrikerE_AbiType2.Text = "Critical"
            Cmb_StrikerE_AbiType3.Text = "Combo"
            Cmb_StrikerE_AbiType4.Text = "Combo"
            Txt_StrikerE_AbiValue0.Text = "15"
            Txt_StrikerE_AbiValue1.Text = "25"
            Txt_StrikerE_AbiValue2.Text = "25"
            Txt_StrikerE_AbiValue3.Text = "10"
            Txt_StrikerE_AbiValue4.Text = "10"
            'Eストライカーの会心UPと連撃率UP
            Txt_StrikerE_CriticalBuff.Text = "0"
            Txt_StrikerE_ComboBuff.Text = "0"


            '二次補正
            Txt_2ndAssistRate.Text = "100"

            'サポートNAME
            Cmb_AssistA_Name.Text = "椿芽"
            Cmb_AssistB_Name.Text = "二穂"
            Cmb_AssistC_Name.Text = "ターニャ"
            Cmb_AssistD_Name.Text = "サトカ"
            Cmb_AssistE_Name.Text = "あから"

            'サポーターのATK
            Txt_AssistA_ATK.Text = "417107"
            Txt_AssistB_ATK.Text = "422803"
            Txt_AssistC_ATK.Text = "434959"
            Txt_AssistD_ATK.Text = "433985"
            Txt_AssistE_ATK.Text = "390805"

            Txt_PartnerRate.Text = "20"

            ' Strikers get an initial critical and an initial combo value of 10 each, while the
            ' assist side has only an initial critical box, Txt_Initia_Critical_Assist, also set
            ' to 10.
            Txt_Initial_Critical_Striker.Text = "10"
            Txt_Initial_Combo_Striker.Text = "10"
            Txt_Initia_Critical_Assist.Text = "10"

            Txt_Skill_once_Rate.Text = "5.0"
            Txt_Skill_2times_Rate.Text = "47.5"
        End If


        ' A box converted below that setting.ini left empty or non-numeric would make it throw, so
        ' the input check names it instead and these labels keep their text. A typo in any other
        ' box is left to Start's input check.
        If Not (IsNumeric(Txt_AssistA_ATK.Text) And IsNumeric(Txt_AssistB_ATK.Text) And IsNumeric(Txt_AssistC_ATK.Text) And IsNumeric(Txt_AssistD_ATK.Text) And IsNumeric(Txt_AssistE_ATK.Text) And IsNumeric(Txt_PartnerRate.Text) And IsNumeric(Txt_Skill_once_Rate.Text) And IsNumeric(Txt_Skill_2times_Rate.Text)) Then
            ' When this branch runs, the average, striker rate and third skill rate labels keep
            ' their old text, and Load still goes on to the result reset and the member file read.
            Call Function_ChkValue()
        Else
            ' Average supporter ATK, rounded down. Each text must parse as an Integer, which the
            ' check above makes sure of. The five values are summed as Integer before dividing, so
            ' a total above Integer.MaxValue overflows. "/" yields a Double, which Math.Floor
            ' truncates. Example with the defaults: 417107 + 422803 + 434959 + 433985 + 390805 =
            ' 2099659, and 2099659 / 5 = 419931.8, shown as "419,931".
            Lbl_AssistATK_Average.Text = Math.Floor((CInt(Txt_AssistA_ATK.Text) + CInt(Txt_AssistB_ATK.Text) + CInt(Txt_AssistC_ATK.Text) + CInt(Txt_AssistD_ATK.Text) + CInt(Txt_AssistE_ATK.Text)) / 5).ToString("#,0")

            ' Each striker gets a quarter of what the partner does not take, so partner plus four
            ' strikers always sum to 100. Example: partner 20 gives (100 - 20) / 4 = 20.0. A
            ' partner rate above 100 gives negative rates. The same expression is repeated on the
            ' next three lines and must stay identical.
            Lbl_StrikerRate0.Text = ((100 - CDec(Txt_PartnerRate.Text)) / 4).ToString("F1")
            Lbl_StrikerRate1.Text = ((100 - CDec(Txt_PartnerRate.Text)) / 4).ToString("F1")
            Lbl_StrikerRate2.Text = ((100 - CDec(Txt_PartnerRate.Text)) / 4).ToString("F1")
            Lbl_StrikerRate3.Text = ((100 - CDec(Txt_PartnerRate.Text)) / 4).ToString("F1")

            ' The third rate is whatever the first two leave of 100. With the defaults, 100 - 5.0
            ' - 47.5 = 47.5, shown as "47.5". If the first two add up to more than 100, the label
            ' shows a negative rate.
            Lbl_Skill_3times_Rate.Text = (100 - CDec(Txt_Skill_once_Rate.Text) - CDec(Txt_Skill_2times_Rate.Text)).ToString("F1")
        End If

        ' These resets run after either branch, so the result labels show "---" and the result box
        ' stays empty until a calculation writes them.
        Lbl_Result_Max.Text = "---"
        Lbl_Result_Min.Text = "---"
        Lbl_Result_Ave.Text = "---"
        Txt_Result.Text = ""

        'メンバーデータファイル読込
        Dim iResult As Integer = MemberInfoFileRead()

        ' Any nonzero result rebuilds the default roster in place. The loop writes indices 0 to
        ' 37, one for each name in the name lists, so iMemberInfoArray must hold at least 38
        ' entries or the assignment throws.
        If iResult <> 0 Then

            ' Each index from 0 to 37 has its own Case, so every entry gets a name. Adding a
            ' member means widening the loop bound and adding a Case together.
            For iObjCnt As Integer = 0 To 37
                '必ず名前を初期化する。
                Select Case iObjCnt
                    Case 0
                        iMemberInfoArray(iObjCnt).Name = "サトカ"
                    Case 1
                        iMemberInfoArray(iObjCnt).Name = "伊緒"
                    Case 2
                        iMemberInfoArray(iObjCnt).Name = "椿芽"
                    Case 3
                        iMemberInfoArray(iObjCnt).Name = "悠水"
                    Case 4
                        iMemberInfoArray(iObjCnt).Name = "まな"
                    Case 5
                        iMemberInfoArray(iObjCnt).Name = "紗々"
                    Case 6
                        iMemberInfoArray(iObjCnt).Name = "遥"
                    Case 7
                        iMemberInfoArray(iObjCnt).Name = "天音"
                    Case 8
                        iMemberInfoArray(iObjCnt).Name = "真乃"
                    Case 9
                        iMemberInfoArray(iObjCnt).Name = "いつみ"
                    Case 10
                        iMemberInfoArray(iObjCnt).Name = "マリ"
                    Case 11
                        iMemberInfoArray(iObjCnt).Name = "イミナ"
                    Case 12
                        iMemberInfoArray(iObjCnt).Name = "ハヅキ"
                    Case 13
                        iMemberInfoArray(iObjCnt).Name = "リョウコ"
                    Case 14
                        iMemberInfoArray(iObjCnt).Name = "アコ"
                    Case 15
                        iMemberInfoArray(iObjCnt).Name = "依咲里"

                    Case 16
                        iMemberInfoArray(iObjCnt).Name = "華賀利"
                    Case 17
                        iMemberInfoArray(iObjCnt).Name = "二穂"
                    Case 18
                        iMemberInfoArray(iObjCnt).Name = "雪枝"
                    Case 19
                        iMemberInfoArray(iObjCnt).Name = "楓"
                    Case 20
                        iMemberInfoArray(iObjCnt).Name = "夕依"
                    Case 21
                        iMemberInfoArray(iObjCnt).Name = "ほたる"
                    Case 22
                        iMemberInfoArray(iObjCnt).Name = "あおい"
                    Case 23
                        iMemberInfoArray(iObjCnt).Name = "栞"
                    Case 24
                        iMemberInfoArray(iObjCnt).Name = "チカ"
                    Case 25
                        iMemberInfoArray(iObjCnt).Name = "シャルロッテ"
                    Case 26
                        iMemberInfoArray(iObjCnt).Name = "ターニャ"
                    Case 27
                        iMemberInfoArray(iObjCnt).Name = "フェイ"
                    Case 28
                        iMemberInfoArray(iObjCnt).Name = "モニカ"
                    Case 29
                        iMemberInfoArray(iObjCnt).Name = "ノエル"
                    Case 30
                        iMemberInfoArray(iObjCnt).Name = "モルガナ"
                    Case 31
                        iMemberInfoArray(iObjCnt).Name = "幸子"
                    Case 32
                        iMemberInfoArray(iObjCnt).Name = "あから"
                    Case 33
                        iMemberInfoArray(iObjCnt).Name = "小織"
                    Case 34
                        iMemberInfoArray(iObjCnt).Name = "陽奈"
                    Case 35
                        iMemberInfoArray(iObjCnt).Name = "ティエラ"
                    Case 36
                        iMemberInfoArray(iObjCnt).Name = "小春"
                    Case 37
                        iMemberInfoArray(iObjCnt).Name = "翠"

                End Select


                ' After the name is set, every entry gets the same values, all stored as strings:
                ' ATK 200000, skill "UR", zero buffs, every ability slot set to type "---" with
                ' value "0", and CriUp "0". Because the loop overwrites these fields for all 38
                ' entries, a rebuilt roster discards whatever MemberInfoFileRead had put in them.
                With iMemberInfoArray(iObjCnt)
                    '　すべて共通は下記の設定にする。
                    .ATK = "200000"
                    .Skill = "UR"
                    .CriBuff = "0"
                    .CmbBuff = "0"
                    .AbiType0 = "---"
                    .AbiValue0 = "0"
                    .AbiType1 = "---"
                    .AbiValue1 = "0"
                    .AbiType2 = "---"
                    .AbiValue2 = "0"
                    .AbiType3 = "---"
                    .AbiValue3 = "0"
                    .AbiType4 = "---"
                    .AbiValue4 = "0"
                    .CriUp = "0"
                End With
            Next iObjCnt

        End If

        ' This is set only after both reads and any default filling have finished. If anything
        ' above throws, Load exits first and the flag stays False.
        iNameChangePermission = True
    End Sub

End Class
