#Region "Imports"

Imports System.Text

#End Region

Partial Public Class Frm_Main
    Inherits Form

#Region "シミュレーション"

    ''' <summary>
    ''' シミュレーション開始ボタンクリック
    ''' </summary>
    Private Sub Btn_Start_Click(sender As Object, e As EventArgs) Handles Btn_Start.Click

        '入力チェック
        If (Function_ChkValue()) Then
            ' A True result stops the run before any control or label is changed.
            Exit Sub
        End If

        'ここから先はシミュレーション
        Dim Rand As New Random   'ランダム関数定義
        ' In multi-battle mode this collects one tab-separated line per battle, written to
        ' Txt_Result only once at the end.
        Dim SB = New StringBuilder   'データグリッドビュー用ストリングビルダー
        ' The cumulative thresholds compared with Rand.Next(1000), 0 to 999, are set below. Rates
        ' in percent are multiplied by 10, so one decimal place survives. Example: partner 30.0
        ' and strikers 20.0, 20.0 and 15.0 give 300, 500, 700 and 850, leaving draws 850–999, that
        ' is 15%, for slot 4. CInt rounds a half to even, so 12.25 becomes 122. Once a threshold
        ' reaches 1000, every later slot gets no draws.
        Dim TrgStrikerList(4) As Integer
        ' The chance of a second assist, on the same per-mille scale as the thresholds, compared
        ' with Rand.Next(1000). Example: 25.0 gives 250, so draws 0–249 add a second assist.
        Dim TrgSkill_2times_Rate As Integer
        ' The four letters other than the partner, in A–E order, filled by the partner Select
        ' below. Only indices 0–3 are ever assigned or read, because every lookup uses
        ' Rand.Next(4), so entry 4 stays Nothing. The party shuffle and the skill-caster order
        ' both index into this same list, which is why neither of them can ever produce the
        ' partner's letter.
        Dim TrgAssistList(4) As String
        ' EndLoopCount is the last battle index, 0 or 4999, chosen from Chk_OnceATK just before
        ' the loop. CriticalCount and ComboCount describe only the battle in progress: they are
        ' zeroed at the top of each battle and written into that battle's result line, so neither
        ' is a total over the whole run.
        Dim EndLoopCount, CriticalCount, ComboCount As Integer
        ' A Long, because 5000 battle totals can exceed the Integer range once added up.
        Dim HP_SUM As Long
        ' The largest battle total seen so far in this click. Starting at 0 means any positive
        ' total replaces it on the first battle, while a run whose totals are all 0 or below
        ' reports 0 as its maximum.
        Dim HP_MAX As Integer = 0
        ' Starts far above any expected total so the first battle's result replaces it.
        Dim HP_MIN As Integer = 999999999
        ' The rank adds this many percent to every striker's combo chance. A rank text that
        ' matches no Case leaves it at 0.
        Dim Combo As Integer

        'プログレスバー表示開始
        Lbl_ATK_Now.Visible = True
        ' Both bars are shown and reset before the long loop starts. During the loop each bar's
        ' Value is set to the battle number, so without this reset the value left by the previous
        ' run would show until the first battle finishes. In single-battle mode each bar only ever
        ' reaches 1.
        PrgrsBar_ATK1.Visible = True
        PrgrsBar_ATK2.Visible = True
        ' ReCalc runs just after this, and it has to run before the thresholds below are built,
        ' because striker slots 1–3 and the three-skill bound read Lbl_StrikerRate0–2 and
        ' Lbl_Skill_3times_Rate, which ReCalc rewrites from the text boxes as they are now.
        PrgrsBar_ATK1.Value = 0
        PrgrsBar_ATK2.Value = 0

        '再計算
        ReCalc()

        'ランク判定
        Select Case Cmb_Rank.Text
            ' From F to Ultimate the rank bonus rises 0, 5, 10, 15, 20, 25, 30, 40, 45 and 50.
            Case "F"
                ' F's bonus of 0 equals the Integer default. Each Case sets the bonus that is
                ' added to every slot's combo chance when the stats are read. Example: rank C adds
                ' 15, so with an initial combo of 10 and no buffs a striker's combo chance is 25
                ' before abilities.
                Combo = 0
            Case "E"
                Combo = 5
            Case "D"
                Combo = 10
            Case "C"
                Combo = 15
            Case "B"
                Combo = 20
            Case "A"
                Combo = 25
            Case "S"
                Combo = 30
            Case "SS"
                ' SS is the only rank whose bonus rises by 10 over the rank before it (S gives 30,
                ' SS gives 40); every other step in the table is 5.
                Combo = 40
            Case "SSS"
                Combo = 45
            Case "Ultimate"
                Combo = 50
        End Select

        '反映内容表示クリア
        Txt_Result.Text = ""

        '予想ダメージクリア
        Lbl_Result_Max.Text = "---"
        ' The average, maximum and minimum show "---" while the run is going. The average is
        ' written in both modes once the loop finishes, but the maximum and minimum are only
        ' overwritten in multi-battle mode.
        Lbl_Result_Ave.Text = "---"
        Lbl_Result_Min.Text = "---"

        '操作不能にする
        Me.Enabled = False

        'パートナー抽選率計算
        TrgStrikerList(0) = CInt(CDec(Txt_PartnerRate.Text) * 10)

        'ストライカー1抽選率計算
        TrgStrikerList(1) = TrgStrikerList(0) + CInt(CDec(Lbl_StrikerRate0.Text) * 10)

        'ストライカー2抽選率計算
        TrgStrikerList(2) = TrgStrikerList(1) + CInt(CDec(Lbl_StrikerRate1.Text) * 10)

        'ストライカー3抽選率計算
        TrgStrikerList(3) = TrgStrikerList(2) + CInt(CDec(Lbl_StrikerRate2.Text) * 10)

        '2回アシスト成功率計算
        TrgSkill_2times_Rate = CInt(CDec(Txt_2ndAssistRate.Text) * 10)

        'アシスト枠の設定
        Select Case Cmb_Partner.Text
            ' Each seat list holds the four letters other than the partner, in A–E order. Its
            ' index is what the shuffle loops draw. A partner text outside A–E leaves every entry
            ' Nothing, and those Nothing entries would then be placed into slots.
            Case "A"
                ' For partner A the indices 0–3 map to B, C, D and E. Example: a shuffle that
                ' accepts 2, 0, 3, 1 in that order gives TrgDoll_Stk = D, B, E, C. Every other
                ' Case below keeps the same A–E order with the partner's own letter left out.
                TrgAssistList(0) = "B"
                TrgAssistList(1) = "C"
                TrgAssistList(2) = "D"
                TrgAssistList(3) = "E"
            Case "B"
                TrgAssistList(0) = "A"
                TrgAssistList(1) = "C"
                TrgAssistList(2) = "D"
                TrgAssistList(3) = "E"
            Case "C"
                TrgAssistList(0) = "A"
                TrgAssistList(1) = "B"
                TrgAssistList(2) = "D"
                TrgAssistList(3) = "E"
            Case "D"
                TrgAssistList(0) = "A"
                TrgAssistList(1) = "B"
                TrgAssistList(2) = "C"
                TrgAssistList(3) = "E"
            Case "E"
                ' For partner E the list is A to D, so each index here happens to match the 0–4 to
                ' A–E mapping that the assist draws use; for every other partner the two mappings
                ' differ.
                TrgAssistList(0) = "A"
                TrgAssistList(1) = "B"
                TrgAssistList(2) = "C"
                TrgAssistList(3) = "D"
        End Select

        '計算開始時刻
        Debug.Print("STRT_" + Now.ToString("HH:mm:ss"))

        '結果内容クリア
        SB.Clear()


        'ループ開始
        If Chk_OnceATK.Checked = True Then
            ' Single-battle mode runs one battle and writes the detailed log.
            EndLoopCount = 0
        Else
            ' Multi-battle mode runs 5000 battles, numbered 0 to 4999.
            EndLoopCount = 4999
        End If

        ' All per-battle arrays are declared inside this loop, but are still cleared explicitly
        ' below.
        For LoopCount As Integer = 0 To EndLoopCount

            '抽選素俵番号
            Dim TrgNumber As Integer

            '一時抽選内容
            Dim TrgDoll_1(4) As Integer
            ' The letter held by each of the five slots. The slot index is the attack order in
            ' battle, and every later lookup by letter (base stats, ability rows, skill box,
            ' caster match) starts from this array.
            Dim TrgDoll_2(4) As String

            '攻撃者名
            Dim ATK_Name(4) As String

            '保持抽選内容
            Dim TrgDoll_Stk(4) As String

            '使用済み確認
            Dim Partner_Slot(4), Filled_Slot(4) As Boolean

            'アシスト責任者決定
            Dim TrgAssist(1) As String
            ' Assist display names for the log only, set from the assist name boxes in the same
            ' Case that sets TrgAssist and Assist_ATK.
            Dim TrgAssistName(1) As String

            'ステータス最大HP
            Dim StatusHP(4) As Integer

            '攻撃力用
            Dim ATK_WK(4) As Integer

            'クリティカル率用
            Dim Rate_Critical(4) As Integer
            ' For each slot, the critical and the combo chance, both in percent against
            ' Rand.Next(100).
            Dim Rate_Combo(4) As Integer

            'クリティカル倍率アップ
            Dim CriticalUp(4) As Integer

            'アシスト攻撃力・クリティカル率
            Dim Assist_ATK(2) As Integer
            ' Each assist's attack and critical chance in percent; indices 0 and 1 are the two
            ' assist seats.
            Dim Assist_Critical(2) As Integer

            'アビリティ内容退避
            Dim TgtAbility(4, 4) As String
            ' Both arrays are indexed by slot and then by ability row 0–4, copied from the letter
            ' placed in that slot.
            Dim AbilityValue(4, 4) As Integer

            'HP・ダメージ合計
            Dim HP_WK, Battle_Damage As Integer
            ' The length of the current combo chain, from 0 to 4.
            Dim Combo_Chain As Integer

            'スキル対象順
            Dim StrengthOrder(4) As Integer

            'スキル発動者
            Dim TrgDoll_Use(4) As String

            'プログレスバー
            PrgrsBar_ATK1.Value = LoopCount + 1
            ' This reaches 5000 on the last battle, so both bars need a Maximum of at least that.
            ' ProgressBar.Value throws an ArgumentException outside Minimum to Maximum.
            PrgrsBar_ATK2.Value = LoopCount + 1

            ' Per-slot working values are reset at the top of every battle, before the partner is
            ' placed. The stat arrays are later assigned with "=" and then raised by additions, so
            ' a slot whose letter matches none of A–E keeps crit 0 and combo 0, and only gains ATK
            ' from skills that happen to target it.
            For LoopCount2 As Integer = 0 To 4
                ' 9 lies outside every draw range used here (0–4), so an unused TrgDoll_1 entry
                ' can never equal a draw in the rejection loops.
                TrgDoll_1(LoopCount2) = 9
                StatusHP(LoopCount2) = 0
                ATK_WK(LoopCount2) = 0
                Rate_Critical(LoopCount2) = 0
                Rate_Combo(LoopCount2) = 0
                CriticalUp(LoopCount2) = 0
                ' Partner_Slot and Filled_Slot start False so the placement below begins from an
                ' empty board. After the partner Select exactly one Partner_Slot entry is True,
                ' and the first skill and the assist attacks both depend on that single flag.
                Partner_Slot(LoopCount2) = False
                Filled_Slot(LoopCount2) = False
                ' "#" marks a slot not yet filled; the letter loops below replace all five.
                TrgDoll_2(LoopCount2) = "#"
            Next

            'カウント初期化
            CriticalCount = 0
            ' Both counts are per battle and are reset before every battle.
            ComboCount = 0

            'ストライカー抽選

            TrgNumber = Rand.Next(1000)

            ' The partner is placed first, in the slot whose threshold range contains the draw;
            ' any draw from the last threshold up to 999 falls to slot 4. The Cases are tested in
            ' order, so each threshold must be at least the one before it.
            Select Case TrgNumber
                ' With the defaults (partner 20 and ReCalc's equal split of 20.0), the thresholds
                ' are 200, 400, 600 and 800, so draws 0–199 put the partner in slot 0 and each of
                ' the five slots gets 200 of the 1000 possible draws.
                Case Is < TrgStrikerList(0)
                    ' Partner_Slot marks the partner's slot: only that slot casts the first
                    ' skill and triggers the assist attacks in battle. Filled_Slot marks a slot
                    ' as filled for the fill loop below.
                    Partner_Slot(0) = True
                    ' The partner's letter comes straight from Cmb_Partner.Text, while the other
                    ' four come from TrgAssistList, which leaves that letter out; so, for a
                    ' partner of A to E, each letter ends up in exactly one slot.
                    TrgDoll_2(0) = Cmb_Partner.Text
                    ' Setting Filled_Slot here is what makes the fill loop skip the partner's
                    ' slot, so it can never be overwritten by a shuffled letter.
                    Filled_Slot(0) = True

                ' Slot 1's range runs from TrgStrikerList(0) up to TrgStrikerList(1), so its width
                ' is Lbl_StrikerRate0 × 10; slots 2 and 3 likewise take their widths from
                ' Lbl_StrikerRate1 and Lbl_StrikerRate2.
                Case Is < TrgStrikerList(1)
                    Partner_Slot(1) = True
                    TrgDoll_2(1) = Cmb_Partner.Text
                    Filled_Slot(1) = True

                Case Is < TrgStrikerList(2)
                    Partner_Slot(2) = True
                    TrgDoll_2(2) = Cmb_Partner.Text
                    Filled_Slot(2) = True

                Case Is < TrgStrikerList(3)
                    Partner_Slot(3) = True
                    TrgDoll_2(3) = Cmb_Partner.Text
                    Filled_Slot(3) = True

                ' Slot 4 has no threshold of its own: TrgStrikerList(4) is never assigned, and
                ' slot 4's share is whatever is left, 1000 minus TrgStrikerList(3).
                ' Lbl_StrikerRate3 is not read here, so slot 4's chance follows only from the
                ' partner rate and the other three striker rates.
                Case Else
                    Partner_Slot(4) = True
                    TrgDoll_2(4) = Cmb_Partner.Text
                    Filled_Slot(4) = True
            End Select

            'ユーザープレイの場合パーティ構成をちゃんと作る。　###########################################################################
            Dim StrCount As Integer = 0

            ' This builds a random order of the four non-partner letters by rejection. Draws
            ' already recorded in TrgDoll_1(0..3) are retried, and the 9s set above never match a
            ' draw.
            Do
                ' The form was disabled before the run, so the messages pumped here repaint the
                ' progress bars without letting clicks reach Start or the other inputs.
                My.Application.DoEvents()
                ' Rand.Next(4) yields 0 to 3, one index per entry of TrgAssistList, so the
                ' partner's own letter can never be picked here.
                TrgNumber = Rand.Next(4) 'A-E
                ' TrgDoll_1(0..3) records the indices accepted so far, and a draw matching any of
                ' them is simply retried. Collecting all four takes on average 4/4 + 4/3 + 4/2 +
                ' 4/1, about 8.3 draws, and every pass, accepted or not, also pumps window
                ' messages. The loop only ends once every index from 0 to 3 has been drawn.
                If Not (TrgDoll_1(0) = TrgNumber) And Not (TrgDoll_1(1) = TrgNumber) And Not (TrgDoll_1(2) = TrgNumber) And Not (TrgDoll_1(3) = TrgNumber) Then
                    ' Each Case copies the same entry, TrgAssistList(TrgNumber), into the next
                    ' position of TrgDoll_Stk; together the Cases cover exactly the values
                    ' Rand.Next(4) can return.
                    Select Case TrgNumber
                        Case 0
                            TrgDoll_Stk(StrCount) = TrgAssistList(TrgNumber)
                        Case 1
                            TrgDoll_Stk(StrCount) = TrgAssistList(TrgNumber)
                        Case 2
                            TrgDoll_Stk(StrCount) = TrgAssistList(TrgNumber)
                        Case 3
                            TrgDoll_Stk(StrCount) = TrgAssistList(TrgNumber)
                    End Select

                    ' Writing the accepted index into position StrCount is what makes it rejected
                    ' on later passes; positions not yet written still hold the 9 set at the start
                    ' of the battle.
                    TrgDoll_1(StrCount) = TrgNumber
                    ' StrCount is both the number of letters stored and the TrgDoll_Stk position
                    ' the next accepted letter goes to; it reaches 4 exactly when all four letters
                    ' are stored.
                    StrCount = StrCount + 1

                    ' The loop stops once four distinct indices are stored, so TrgDoll_Stk(0..3)
                    ' holds each non-partner letter exactly once.
                    If StrCount > 3 Then
                        Exit Do
                    End If
                End If
            Loop


            ' SetCount counts the free slots filled so far and is also the next position read from
            ' TrgDoll_Stk. Because TrgDoll_Stk is a uniform shuffle drawn separately, each
            ' non-partner letter is equally likely to land in any free slot whatever the slot
            ' weights are; the weights only decide the order in which the free slots are reached.
            Dim SetCount As Integer = 0

            ' Free slots are drawn with the same weights as the partner. A draw that lands on a
            ' filled slot is thrown away and drawn again, so each free slot takes the next letter
            ' of the shuffled TrgDoll_Stk. The loop ends only after four different free slots have
            ' been drawn, so each free slot needs a nonzero range in TrgStrikerList.
            Do
                My.Application.DoEvents()
                ' Each pass draws a slot with the same weights as the partner draw. Example with
                ' the default even weights: one slot of five is already taken, so filling the
                ' other four takes on average 5/4 + 5/3 + 5/2 + 5/1, about 10.4 draws.
                TrgNumber = Rand.Next(1000)

                Select Case TrgNumber
                    Case Is < TrgStrikerList(0)
                        ' Filled_Slot True means the slot is already filled, whether by the
                        ' partner above or by an earlier pass of this loop.
                        If Filled_Slot(0) = False Then
                            ' The next letter of the shuffle goes into slot 0, which then counts
                            ' as filled, so any later draw in this range changes nothing and the
                            ' loop just draws again.
                            TrgDoll_2(0) = TrgDoll_Stk(SetCount)
                            Filled_Slot(0) = True
                            SetCount = SetCount + 1
                        End If
                    Case Is < TrgStrikerList(1)
                        If Filled_Slot(1) = False Then
                            TrgDoll_2(1) = TrgDoll_Stk(SetCount)
                            Filled_Slot(1) = True
                            SetCount = SetCount + 1
                        End If
                    Case Is < TrgStrikerList(2)
                        If Filled_Slot(2) = False Then
                            TrgDoll_2(2) = TrgDoll_Stk(SetCount)
                            Filled_Slot(2) = True
                            SetCount = SetCount + 1
                        End If
                    Case Is < TrgStrikerList(3)
                        If Filled_Slot(3) = False Then
                            TrgDoll_2(3) = TrgDoll_Stk(SetCount)
                            Filled_Slot(3) = True
                            SetCount = SetCount + 1
                        End If
                    Case Else
                        If Filled_Slot(4) = False Then
                            TrgDoll_2(4) = TrgDoll_Stk(SetCount)
                            Filled_Slot(4) = True
                            SetCount = SetCount + 1
                        End If
                End Select

                ' Four fills plus the partner's slot mean all five slots now hold a letter, and no
                ' slot in TrgDoll_2 is left at "#".
                If SetCount > 3 Then
                    Exit Do
                End If
            Loop


            ' ##############################################################################################
            ' 攻撃順決定（ストライカー　4体分）
            ' ##############################################################################################

            For LoopCount2 As Integer = 0 To 4

                ' Stats are read by the letter placed in each slot, so the slot order decides the
                ' attack order while the letter decides the numbers.
                Select Case TrgDoll_2(LoopCount2)
                    ' The letter decides whose text boxes are read, while LoopCount2 decides where
                    ' the numbers are stored. Example: if slot 2 holds "A", ATK_WK(2) gets
                    ' Txt_StrikerA_ATK, and A attacks third in every round of this battle.
                    Case "A"
                        ' The text converts implicitly to Integer, and non-numeric text throws an
                        ' InvalidCastException.
                        ATK_WK(LoopCount2) = Txt_StrikerA_ATK.Text
                        ' The critical chance is the sum of the striker's own buff, the initial
                        ' striker value and the all-striker buff.
                        Rate_Critical(LoopCount2) = CInt(Txt_StrikerA_CriticalBuff.Text) + CInt(Txt_Initial_Critical_Striker.Text) + CInt(Txt_All_CriticalBuff.Text)
                        ' The combo chance also adds the rank bonus from Combo, for example 25 at
                        ' rank A.
                        Rate_Combo(LoopCount2) = CInt(Txt_StrikerA_ComboBuff.Text) + CInt(Txt_Initial_Combo_Striker.Text) + Combo + CInt(Txt_All_ComboBuff.Text)
                        ' ATK_Name feeds only the single-battle log lines; the damage, crit and
                        ' combo logic never reads it.
                        ATK_Name(LoopCount2) = Cmb_StrikerA_Name.Text
                        ' CriticalUp raises the crit multiplier in battle by this many hundredths
                        ' of ATK.
                        CriticalUp(LoopCount2) = Txt_StrikerA_CriticalUp.Text
                    ' B to E repeat A's four formulas with their own boxes and share the same
                    ' initial values, all-striker buffs and rank bonus. Example: with an initial
                    ' crit of 10, a crit buff of 5 for B and an all-striker buff of 0,
                    ' Rate_Critical is 15, so 15 of the 100 possible crit draws succeed.
                    Case "B"
                        ' ATK_WK and CriticalUp are Integer arrays, so the text is converted on
                        ' assignment, and non-numeric text in either box throws here, just as it
                        ' does for A.
                        ATK_WK(LoopCount2) = Txt_StrikerB_ATK.Text
                        Rate_Critical(LoopCount2) = CInt(Txt_StrikerB_CriticalBuff.Text) + CInt(Txt_Initial_Critical_Striker.Text) + CInt(Txt_All_CriticalBuff.Text)
                        Rate_Combo(LoopCount2) = CInt(Txt_StrikerB_ComboBuff.Text) + CInt(Txt_Initial_Combo_Striker.Text) + Combo + CInt(Txt_All_ComboBuff.Text)
                        ATK_Name(LoopCount2) = Cmb_StrikerB_Name.Text
                        CriticalUp(LoopCount2) = Txt_StrikerB_CriticalUp.Text
                    Case "C"
                        ATK_WK(LoopCount2) = Txt_StrikerC_ATK.Text
                        Rate_Critical(LoopCount2) = CInt(Txt_StrikerC_CriticalBuff.Text) + CInt(Txt_Initial_Critical_Striker.Text) + CInt(Txt_All_CriticalBuff.Text)
                        Rate_Combo(LoopCount2) = CInt(Txt_StrikerC_ComboBuff.Text) + CInt(Txt_Initial_Combo_Striker.Text) + Combo + CInt(Txt_All_ComboBuff.Text)
                        ATK_Name(LoopCount2) = Cmb_StrikerC_Name.Text
                        CriticalUp(LoopCount2) = Txt_StrikerC_CriticalUp.Text
                    Case "D"
                        ATK_WK(LoopCount2) = Txt_StrikerD_ATK.Text
                        Rate_Critical(LoopCount2) = CInt(Txt_StrikerD_CriticalBuff.Text) + CInt(Txt_Initial_Critical_Striker.Text) + CInt(Txt_All_CriticalBuff.Text)
                        Rate_Combo(LoopCount2) = CInt(Txt_StrikerD_ComboBuff.Text) + CInt(Txt_Initial_Combo_Striker.Text) + Combo + CInt(Txt_All_ComboBuff.Text)
                        ATK_Name(LoopCount2) = Cmb_StrikerD_Name.Text
                        CriticalUp(LoopCount2) = Txt_StrikerD_CriticalUp.Text
                    Case "E"
                        ATK_WK(LoopCount2) = Txt_StrikerE_ATK.Text
                        Rate_Critical(LoopCount2) = CInt(Txt_StrikerE_CriticalBuff.Text) + CInt(Txt_Initial_Critical_Striker.Text) + CInt(Txt_All_CriticalBuff.Text)
                        Rate_Combo(LoopCount2) = CInt(Txt_StrikerE_ComboBuff.Text) + CInt(Txt_Initial_Combo_Striker.Text) + Combo + CInt(Txt_All_ComboBuff.Text)
                        ATK_Name(LoopCount2) = Cmb_StrikerE_Name.Text
                        CriticalUp(LoopCount2) = Txt_StrikerE_CriticalUp.Text
                End Select
            Next


            ' ##############################################################################################
            ' デバフアビリティの設定（アシスト抽選前に実施）
            ' ##############################################################################################

            For LoopCount2 As Integer = 0 To 4

                ' Abilities are copied per slot here and rolled later, after the assists are
                ' drawn.
                Select Case TrgDoll_2(LoopCount2)
                    ' Each row is a type box paired with a value box. CInt runs on all five value
                    ' boxes whenever the letter is matched, so an empty or non-numeric value
                    ' throws even in a row whose type is "---" and would never be applied.
                    Case "A"
                        TgtAbility(LoopCount2, 0) = Cmb_StrikerA_AbiType0.Text
                        ' Row r of AbilityValue pairs with row r of TgtAbility for the same slot;
                        ' the (slot, row) pair is exactly what the ability roll looks up later in
                        ' this battle.
                        AbilityValue(LoopCount2, 0) = CInt(Txt_StrikerA_AbiValue0.Text)
                        TgtAbility(LoopCount2, 1) = Cmb_StrikerA_AbiType1.Text
                        AbilityValue(LoopCount2, 1) = CInt(Txt_StrikerA_AbiValue1.Text)
                        TgtAbility(LoopCount2, 2) = Cmb_StrikerA_AbiType2.Text
                        AbilityValue(LoopCount2, 2) = CInt(Txt_StrikerA_AbiValue2.Text)
                        TgtAbility(LoopCount2, 3) = Cmb_StrikerA_AbiType3.Text
                        AbilityValue(LoopCount2, 3) = CInt(Txt_StrikerA_AbiValue3.Text)
                        TgtAbility(LoopCount2, 4) = Cmb_StrikerA_AbiType4.Text
                        AbilityValue(LoopCount2, 4) = CInt(Txt_StrikerA_AbiValue4.Text)

                    ' As with A, B's five rows are copied into the row of the slot B occupies, so
                    ' the rows travel with the letter wherever the shuffle places it.
                    Case "B"
                        TgtAbility(LoopCount2, 0) = Cmb_StrikerB_AbiType0.Text
                        AbilityValue(LoopCount2, 0) = CInt(Txt_StrikerB_AbiValue0.Text)
                        TgtAbility(LoopCount2, 1) = Cmb_StrikerB_AbiType1.Text
                        AbilityValue(LoopCount2, 1) = CInt(Txt_StrikerB_AbiValue1.Text)
                        TgtAbility(LoopCount2, 2) = Cmb_StrikerB_AbiType2.Text
                        AbilityValue(LoopCount2, 2) = CInt(Txt_StrikerB_AbiValue2.Text)
                        TgtAbility(LoopCount2, 3) = Cmb_StrikerB_AbiType3.Text
                        AbilityValue(LoopCount2, 3) = CInt(Txt_StrikerB_AbiValue3.Text)
                        TgtAbility(LoopCount2, 4) = Cmb_StrikerB_AbiType4.Text
                        AbilityValue(LoopCount2, 4) = CInt(Txt_StrikerB_AbiValue4.Text)

                    Case "C"
                        TgtAbility(LoopCount2, 0) = Cmb_StrikerC_AbiType0.Text
                        AbilityValue(LoopCount2, 0) = CInt(Txt_StrikerC_AbiValue0.Text)
                        TgtAbility(LoopCount2, 1) = Cmb_StrikerC_AbiType1.Text
                        AbilityValue(LoopCount2, 1) = CInt(Txt_StrikerC_AbiValue1.Text)
                        TgtAbility(LoopCount2, 2) = Cmb_StrikerC_AbiType2.Text
                        AbilityValue(LoopCount2, 2) = CInt(Txt_StrikerC_AbiValue2.Text)
                        TgtAbility(LoopCount2, 3) = Cmb_StrikerC_AbiType3.Text
                        AbilityValue(LoopCount2, 3) = CInt(Txt_StrikerC_AbiValue3.Text)
                        TgtAbility(LoopCount2, 4) = Cmb_StrikerC_AbiType4.Text
                        AbilityValue(LoopCount2, 4) = CInt(Txt_StrikerC_AbiValue4.Text)

                    Case "D"
                        TgtAbility(LoopCount2, 0) = Cmb_StrikerD_AbiType0.Text
                        AbilityValue(LoopCount2, 0) = CInt(Txt_StrikerD_AbiValue0.Text)
                        TgtAbility(LoopCount2, 1) = Cmb_StrikerD_AbiType1.Text
                        AbilityValue(LoopCount2, 1) = CInt(Txt_StrikerD_AbiValue1.Text)
                        TgtAbility(LoopCount2, 2) = Cmb_StrikerD_AbiType2.Text
                        AbilityValue(LoopCount2, 2) = CInt(Txt_StrikerD_AbiValue2.Text)
                        TgtAbility(LoopCount2, 3) = Cmb_StrikerD_AbiType3.Text
                        AbilityValue(LoopCount2, 3) = CInt(Txt_StrikerD_AbiValue3.Text)
                        TgtAbility(LoopCount2, 4) = Cmb_StrikerD_AbiType4.Text
                        AbilityValue(LoopCount2, 4) = CInt(Txt_StrikerD_AbiValue4.Text)

                    Case "E"
                        TgtAbility(LoopCount2, 0) = Cmb_StrikerE_AbiType0.Text
                        AbilityValue(LoopCount2, 0) = CInt(Txt_StrikerE_AbiValue0.Text)
                        TgtAbility(LoopCount2, 1) = Cmb_StrikerE_AbiType1.Text
                        AbilityValue(LoopCount2, 1) = CInt(Txt_StrikerE_AbiValue1.Text)
                        TgtAbility(LoopCount2, 2) = Cmb_StrikerE_AbiType2.Text
                        AbilityValue(LoopCount2, 2) = CInt(Txt_StrikerE_AbiValue2.Text)
                        TgtAbility(LoopCount2, 3) = Cmb_StrikerE_AbiType3.Text
                        AbilityValue(LoopCount2, 3) = CInt(Txt_StrikerE_AbiValue3.Text)
                        TgtAbility(LoopCount2, 4) = Cmb_StrikerE_AbiType4.Text
                        AbilityValue(LoopCount2, 4) = CInt(Txt_StrikerE_AbiValue4.Text)
                End Select

            Next

            ' The order printed is slots 0 to 4, which is the attack order in battle.
            If Chk_OnceATK.Checked Then
                ' Txt_Result was cleared before the loop, and AppendText adds each line at the
                ' end, so in single-battle mode the log reads in the same order as the steps run.
                Txt_Result.AppendText("◆Striker攻撃順◆" & vbCrLf)
                Txt_Result.AppendText(ATK_Name(0) & vbCrLf)
                Txt_Result.AppendText(ATK_Name(1) & vbCrLf)
                Txt_Result.AppendText(ATK_Name(2) & vbCrLf)
                Txt_Result.AppendText(ATK_Name(3) & vbCrLf)
                Txt_Result.AppendText(ATK_Name(4) & vbCrLf)
            End If

            ' ##############################################################################################
            ' アシスト抽選処理
            ' ##############################################################################################

            For LoopCount2 As Integer = 0 To 1
                ' These are cleared per battle. TrgDoll_1(0) is then reused to hold the first
                ' assist's index.
                TrgDoll_1(LoopCount2) = 9
                ' Both seats start at zero ATK. The first seat is always assigned by the draw
                ' below, while the second keeps zero when no second assist is drawn.
                Assist_ATK(LoopCount2) = 0
                ' Zeroing matters because the crit rate is added with "+" after the draws rather
                ' than assigned, so it has to start from zero in every battle.
                Assist_Critical(LoopCount2) = 0
                ' "#" marks an empty assist seat.
                TrgAssist(LoopCount2) = "#"
            Next

            'アシスト抽選
            TrgNumber = Rand.Next(5)

            ' The first assist is always present and is any of A to E with equal chance. It comes
            ' from the assist boxes, not from the striker slots.
            Select Case TrgNumber
                ' Rand.Next(5) returns 0 to 4, mapped in order to A to E. Nothing excludes the
                ' partner's letter here, so an assist can share a letter with a striker slot.
                Case 0
                    TrgAssist(0) = "A"
                    ' Assist_ATK is an Integer array, so the text is converted on assignment, and
                    ' non-numeric text throws here.
                    Assist_ATK(0) = Txt_AssistA_ATK.Text
                    TrgAssistName(0) = Cmb_AssistA_Name.Text
                Case 1
                    TrgAssist(0) = "B"
                    Assist_ATK(0) = Txt_AssistB_ATK.Text
                    TrgAssistName(0) = Cmb_AssistB_Name.Text
                Case 2
                    TrgAssist(0) = "C"
                    Assist_ATK(0) = Txt_AssistC_ATK.Text
                    TrgAssistName(0) = Cmb_AssistC_Name.Text
                Case 3
                    TrgAssist(0) = "D"
                    Assist_ATK(0) = Txt_AssistD_ATK.Text
                    TrgAssistName(0) = Cmb_AssistD_Name.Text
                Case 4
                    TrgAssist(0) = "E"
                    Assist_ATK(0) = Txt_AssistE_ATK.Text
                    TrgAssistName(0) = Cmb_AssistE_Name.Text
            End Select
            ' The first assist's index is kept so the second draw below can reject it.
            TrgDoll_1(0) = TrgNumber

            'アシスト2枠目
            TrgNumber = Rand.Next(1000)

            ' The second assist exists only when this per-mille draw falls below the rate.
            ' Otherwise TrgAssist(1) stays "#" and it never attacks.
            If TrgNumber < TrgSkill_2times_Rate Then

                Do
                    My.Application.DoEvents()
                    ' Rand.Next(5) again spans all five letters, so only the first assist's letter
                    ' is excluded. The loop needs 5/4 = 1.25 draws on average, and each of the
                    ' other four letters is equally likely to become the second assist.
                    TrgNumber = Rand.Next(5)
                    ' Redraws until the index differs from the first assist, so the two assists
                    ' are never the same letter.
                    If Not TrgDoll_1(0) = TrgNumber Then
                        Exit Do
                    End If
                Loop

                ' The same 0–4 to A–E mapping as the first seat fills seat 1; TrgAssist(1) then
                ' holds a letter instead of "#", and that is what lets the second assist attack in
                ' battle.
                Select Case TrgNumber
                    Case 0
                        TrgAssist(1) = "A"
                        Assist_ATK(1) = Txt_AssistA_ATK.Text
                        TrgAssistName(1) = Cmb_AssistA_Name.Text
                    Case 1
                        TrgAssist(1) = "B"
                        Assist_ATK(1) = Txt_AssistB_ATK.Text
                        TrgAssistName(1) = Cmb_AssistB_Name.Text
                    Case 2
                        TrgAssist(1) = "C"
                        Assist_ATK(1) = Txt_AssistC_ATK.Text
                        TrgAssistName(1) = Cmb_AssistC_Name.Text
                    Case 3
                        TrgAssist(1) = "D"
                        Assist_ATK(1) = Txt_AssistD_ATK.Text
                        TrgAssistName(1) = Cmb_AssistD_Name.Text
                    Case 4
                        TrgAssist(1) = "E"
                        Assist_ATK(1) = Txt_AssistE_ATK.Text
                        TrgAssistName(1) = Cmb_AssistE_Name.Text
                End Select

            End If

            ' Both assists get the same initial critical rate, whether or not a second assist was
            ' drawn.
            Assist_Critical(0) = Assist_Critical(0) + CInt(Txt_Initia_Critical_Assist.Text)
            ' No buff or ability ever reaches the assists, so this is their whole crit chance.
            ' Example: with the default of 10, draws 0–9 of Rand.Next(100) crit, one assist attack
            ' in ten on average.
            Assist_Critical(1) = Assist_Critical(1) + CInt(Txt_Initia_Critical_Assist.Text)
            ' TrgAssistName(1) is Nothing when there is no second assist, and it prints as an
            ' empty line.
            If Chk_OnceATK.Checked Then
                ' The header and both assist names are printed once per battle, before the ability
                ' lines.
                Txt_Result.AppendText("◆Assist◆" & vbCrLf)
                Txt_Result.AppendText(TrgAssistName(0) & vbCrLf)
                Txt_Result.AppendText(TrgAssistName(1) & vbCrLf)
                Txt_Result.AppendText("◆Ability◆" & vbCrLf)
            End If

            ' Every change below is an addition to the slot's stats, so the final ATK, crit and
            ' combo do not depend on whether abilities or skills are applied first; the order
            ' matters only for the log and for which random numbers each step consumes.
            For LoopCount2 As Integer = 0 To 4

                '抽選
                TrgNumber = Rand.Next(5)

                ' Each slot rolls one of its five ability rows with equal chance, and only that
                ' row applies in this battle.
                Select Case TrgNumber

                    Case 0
                        Select Case TgtAbility(LoopCount2, 0)
                            ' "---" and "HP" change nothing here, and neither does any text not
                            ' listed below.
                            Case "---"
                                'なにもなし
                            Case "HP"
                                'HP回復なし
                            Case "ATK"
                                ' Example: a base ATK of 20000 plus an "ATK" row of 3000 gives
                                ' 23000 for every attack by this slot in this battle. A negative
                                ' value lowers it in the same way.
                                ATK_WK(LoopCount2) = ATK_WK(LoopCount2) + AbilityValue(LoopCount2, 0)
                            Case "Critical"
                                ' Crit and combo values are whole percentage points on the same
                                ' 0–99 scale as the battle rolls. Example: a base crit of 10 with
                                ' a "Critical" row of 15 gives 25, so a quarter of this slot's
                                ' crit draws succeed.
                                Rate_Critical(LoopCount2) = Rate_Critical(LoopCount2) + AbilityValue(LoopCount2, 0)
                            Case "Combo"
                                Rate_Combo(LoopCount2) = Rate_Combo(LoopCount2) + AbilityValue(LoopCount2, 0)
                            ' The All_up entries use fixed bonuses and ignore AbilityValue: ☆5
                            ' gives +8750 ATK, +10 crit and +10 combo, and ☆6 gives +15000, +15
                            ' and +15.
                            Case "All_up☆5"
                                ' These fixed bonuses apply whatever number the row's value box
                                ' holds, because AbilityValue is not read for the All_up types.
                                ATK_WK(LoopCount2) = ATK_WK(LoopCount2) + 8750
                                Rate_Critical(LoopCount2) = Rate_Critical(LoopCount2) + 10
                                Rate_Combo(LoopCount2) = Rate_Combo(LoopCount2) + 10
                            Case "All_up☆6"
                                ATK_WK(LoopCount2) = ATK_WK(LoopCount2) + 15000
                                Rate_Critical(LoopCount2) = Rate_Critical(LoopCount2) + 15
                                Rate_Combo(LoopCount2) = Rate_Combo(LoopCount2) + 15
                        End Select
                    ' Rows 1 to 4 use the same type table as row 0, each reading its own
                    ' AbilityValue column; only the row matching this slot's draw is applied in
                    ' this battle.
                    Case 1
                        Select Case TgtAbility(LoopCount2, 1)
                            Case "---"
                                'なにもなし
                            Case "HP"
                                'HP回復なし
                            Case "ATK"
                                ATK_WK(LoopCount2) = ATK_WK(LoopCount2) + AbilityValue(LoopCount2, 1)
                            Case "Critical"
                                Rate_Critical(LoopCount2) = Rate_Critical(LoopCount2) + AbilityValue(LoopCount2, 1)
                            Case "Combo"
                                Rate_Combo(LoopCount2) = Rate_Combo(LoopCount2) + AbilityValue(LoopCount2, 1)
                            Case "All_up☆5"
                                ATK_WK(LoopCount2) = ATK_WK(LoopCount2) + 8750
                                Rate_Critical(LoopCount2) = Rate_Critical(LoopCount2) + 10
                                Rate_Combo(LoopCount2) = Rate_Combo(LoopCount2) + 10
                            Case "All_up☆6"
                                ATK_WK(LoopCount2) = ATK_WK(LoopCount2) + 15000
                                Rate_Critical(LoopCount2) = Rate_Critical(LoopCount2) + 15
                                Rate_Combo(LoopCount2) = Rate_Combo(LoopCount2) + 15
                        End Select
                    Case 2
                        Select Case TgtAbility(LoopCount2, 2)
                            Case "---"
                                'なにもなし
                            Case "HP"
                                'HP回復なし
                            Case "ATK"
                                ATK_WK(LoopCount2) = ATK_WK(LoopCount2) + AbilityValue(LoopCount2, 2)
                            Case "Critical"
                                Rate_Critical(LoopCount2) = Rate_Critical(LoopCount2) + AbilityValue(LoopCount2, 2)
                            Case "Combo"
                                Rate_Combo(LoopCount2) = Rate_Combo(LoopCount2) + AbilityValue(LoopCount2, 2)
                            Case "All_up☆5"
                                ATK_WK(LoopCount2) = ATK_WK(LoopCount2) + 8750
                                Rate_Critical(LoopCount2) = Rate_Critical(LoopCount2) + 10
                                Rate_Combo(LoopCount2) = Rate_Combo(LoopCount2) + 10
                            Case "All_up☆6"
                                ATK_WK(LoopCount2) = ATK_WK(LoopCount2) + 15000
                                Rate_Critical(LoopCount2) = Rate_Critical(LoopCount2) + 15
                                Rate_Combo(LoopCount2) = Rate_Combo(LoopCount2) + 15
                        End Select
                    Case 3
                        Select Case TgtAbility(LoopCount2, 3)
                            Case "---"
                                'なにもなし
                            Case "HP"
                                'HP回復なし
                            Case "ATK"
                                ATK_WK(LoopCount2) = ATK_WK(LoopCount2) + AbilityValue(LoopCount2, 3)
                            Case "Critical"
                                Rate_Critical(LoopCount2) = Rate_Critical(LoopCount2) + AbilityValue(LoopCount2, 3)
                            Case "Combo"
                                Rate_Combo(LoopCount2) = Rate_Combo(LoopCount2) + AbilityValue(LoopCount2, 3)
                            Case "All_up☆5"
                                ATK_WK(LoopCount2) = ATK_WK(LoopCount2) + 8750
                                Rate_Critical(LoopCount2) = Rate_Critical(LoopCount2) + 10
                                Rate_Combo(LoopCount2) = Rate_Combo(LoopCount2) + 10
                            Case "All_up☆6"
                                ATK_WK(LoopCount2) = ATK_WK(LoopCount2) + 15000
                                Rate_Critical(LoopCount2) = Rate_Critical(LoopCount2) + 15
                                Rate_Combo(LoopCount2) = Rate_Combo(LoopCount2) + 15
                        End Select

                    Case 4
                        Select Case TgtAbility(LoopCount2, 4)
                            Case "---"
                                'なにもなし
                            Case "HP"
                                'HP回復なし
                            Case "ATK"
                                ATK_WK(LoopCount2) = ATK_WK(LoopCount2) + AbilityValue(LoopCount2, 4)
                            Case "Critical"
                                Rate_Critical(LoopCount2) = Rate_Critical(LoopCount2) + AbilityValue(LoopCount2, 4)
                            Case "Combo"
                                Rate_Combo(LoopCount2) = Rate_Combo(LoopCount2) + AbilityValue(LoopCount2, 4)
                            Case "All_up☆5"
                                ATK_WK(LoopCount2) = ATK_WK(LoopCount2) + 8750
                                Rate_Critical(LoopCount2) = Rate_Critical(LoopCount2) + 10
                                Rate_Combo(LoopCount2) = Rate_Combo(LoopCount2) + 10
                            Case "All_up☆6"
                                ATK_WK(LoopCount2) = ATK_WK(LoopCount2) + 15000
                                Rate_Critical(LoopCount2) = Rate_Critical(LoopCount2) + 15
                                Rate_Combo(LoopCount2) = Rate_Combo(LoopCount2) + 15
                        End Select
                End Select

                ' In single-battle mode one ability line is printed per slot, in slot order,
                ' naming the attacker and the row it rolled.
                If Chk_OnceATK.Checked Then
                    ' TrgNumber still holds this slot's rolled ability row, because no other draw
                    ' happens between the roll and this line.
                    If TgtAbility(LoopCount2, TrgNumber) = "All_up☆5" Or TgtAbility(LoopCount2, TrgNumber) = "All_up☆6" Then
                        ' All_up rows print only their type, because their bonus is fixed and the
                        ' value box plays no part in it.
                        Txt_Result.AppendText(ATK_Name(LoopCount2) + "_" + TgtAbility(LoopCount2, TrgNumber) + vbCrLf)
                    Else
                        ' The value is appended straight after the type with no separator, for
                        ' example "Name_ATK3000". "---" and "HP" rows print their value too.
                        Txt_Result.AppendText(ATK_Name(LoopCount2) & "_" & TgtAbility(LoopCount2, TrgNumber) & AbilityValue(LoopCount2, TrgNumber) & vbCrLf)
                    End If
                End If

            Next

            '攻撃順決定（ストライカースキル　2枠まで）
            For LoopCount2 As Integer = 0 To 4
                ' The sentinel is cleared so the five-slot order below can draw all five values.
                TrgDoll_1(LoopCount2) = 9
            Next

            ' Both flags are declared inside the battle loop without an initializer, and VB keeps
            ' the values of such locals between passes, so the two assignments below are what
            ' clear the previous battle's choice.
            Dim TgtSkill_2times, TgtSkill_3times As Boolean

            ' One skill always fires; these two flags add the second and third.
            TgtSkill_2times = False
            TgtSkill_3times = False

            ' One draw on 0–999 decides how many skills fire this battle; the same number is
            ' tested against both bounds below.
            TrgNumber = Rand.Next(1000)

            ' Both bounds are cumulative on the 0–999 draw. Example: Txt_Skill_2times_Rate 10.0
            ' and Lbl_Skill_3times_Rate 5.0 give 0–99 for two skills, 100–149 for three, and
            ' 150–999 for only the first skill. The third skill is only ever set together with the
            ' second.
            Select Case TrgNumber
                ' The two-skill bound comes from the text box, while the three-skill width comes
                ' from the label ReCalc wrote from the once and two-times rates at the start of
                ' this click. Example with the defaults 5.0 and 47.5: the label is 47.5, so draws
                ' 0–474 give two skills, 475–949 give three, and 950–999, that is 5%, give only
                ' the first.
                Case Is < CInt(CDec(Txt_Skill_2times_Rate.Text) * 10)
                    TgtSkill_2times = True 'ストライカー1人のみ発生
                ' The upper bound adds the three-skill rate on top of the two-skill bound, so the
                ' two ranges never overlap.
                Case Is < CInt(CDec(Txt_Skill_2times_Rate.Text) * 10) + CInt(CDec(Lbl_Skill_3times_Rate.Text) * 10)
                    ' The three-skill case sets both flags, so the second-skill block always runs,
                    ' and draws its order, before the third.
                    TgtSkill_2times = True
                    TgtSkill_3times = True
                ' Case Else leaves both flags False, so only the partner's skill fires in this
                ' battle.
                Case Else
            End Select

            ' 1つ目のスキル発動
            For LoopCount2 As Integer = 0 To 4
                ' Only the partner's slot has this flag, so the first skill always comes from the
                ' partner and fires in every battle.
                If Partner_Slot(LoopCount2) Then
                    ' The partner's skill is logged once, with the caster's name, before the lines
                    ' for the targets it boosts.
                    If Chk_OnceATK.Checked Then
                        Txt_Result.AppendText("◆Skill_1◆" & vbCrLf)
                        Txt_Result.AppendText(ATK_Name(LoopCount2) & "_Skill発動!" & vbCrLf)

                    End If

                    '対象の並び抽選
                    Dim OrderCount As Integer = 0
                    ' This draws a random order of all five slots, 0 to 4, with repeats rejected
                    ' against TrgDoll_1(0..4). Only StrengthOrder(0..2) are used as targets, so a
                    ' skill can land on its own caster and never lands on the same slot twice in
                    ' one cast.
                    Do
                        ' Messages are pumped on every pass, including rejected draws.
                        My.Application.DoEvents()
                        TrgNumber = Rand.Next(5)
                        ' Unlike the party shuffle, this test checks all five entries and draws
                        ' from 0 to 4, so the result is a full random order of the five slots. On
                        ' average it takes 5/5 + 5/4 + 5/3 + 5/2 + 5/1, about 11.4 draws, although
                        ' only the first three entries are ever used as targets.
                        If Not (TrgDoll_1(0) = TrgNumber) And Not (TrgDoll_1(1) = TrgNumber) And Not (TrgDoll_1(2) = TrgNumber) And Not (TrgDoll_1(3) = TrgNumber) And Not (TrgDoll_1(4) = TrgNumber) Then
                            ' Each Case stores the drawn number itself, so StrengthOrder holds
                            ' slot indices directly and can index ATK_WK and ATK_Name.
                            Select Case TrgNumber
                                Case 0
                                    StrengthOrder(OrderCount) = 0
                                Case 1
                                    StrengthOrder(OrderCount) = 1
                                Case 2
                                    StrengthOrder(OrderCount) = 2
                                Case 3
                                    StrengthOrder(OrderCount) = 3
                                Case 4
                                    StrengthOrder(OrderCount) = 4
                            End Select

                            ' TrgDoll_1 now fills up with the slot order. It has to be reset to 9
                            ' before the next order draw, because once it holds all of 0–4 every
                            ' draw would be rejected and that loop would never end.
                            TrgDoll_1(OrderCount) = TrgNumber
                            OrderCount = OrderCount + 1
                            If OrderCount > 4 Then
                                Exit Do
                            End If
                        End If
                    Loop

                    ' The caster's letter picks which skill box is read, while the bonus is always
                    ' stored by slot: either the caster's own slot or the slots at the front of
                    ' StrengthOrder.
                    Select Case TrgDoll_2(LoopCount2)
                        Case "A"
                            ' Skill table for the caster's skill box. SR adds 1400 to the caster
                            ' alone. SR晩成 adds 1400 to two random slots and UR adds 2400 to two.
                            ' EXR adds 4800 to three, EXR晩成 6000 to three, and XXR 8400 to three.
                            ' Any other text adds nothing.
                            Select Case Cmb_StrikerA_SkillSelect.Text
                                Case "SR"
                                    ' SR adds only to the caster's slot and ignores the order
                                    ' drawn above. Example: a partner with ATK 20000 and SR
                                    ' attacks for 21400 every time in this battle.
                                    ATK_WK(LoopCount2) = ATK_WK(LoopCount2) + 1400
                                    If Chk_OnceATK.Checked Then
                                        Txt_Result.AppendText(ATK_Name(LoopCount2) + "_ATK+1400" & vbCrLf)
                                    End If

                                Case "SR晩成"
                                    ' The targets are the first entries of the random order, not
                                    ' chosen by attack, so the caster may or may not be among
                                    ' them.
                                    ATK_WK(StrengthOrder(0)) = ATK_WK(StrengthOrder(0)) + 1400
                                    ' StrengthOrder(0) and (1) are always different slots, so SR晩成
                                    ' always raises two slots by 1400 each. Example: an order
                                    ' starting 3, 0 adds 1400 to slots 3 and 0.
                                    ATK_WK(StrengthOrder(1)) = ATK_WK(StrengthOrder(1)) + 1400
                                    If Chk_OnceATK.Checked Then
                                        ' One log line per target, in the order the targets were
                                        ' drawn, each naming the letter now in that slot.
                                        Txt_Result.AppendText(ATK_Name(StrengthOrder(0)) + "_ATK+1400" & vbCrLf)
                                        Txt_Result.AppendText(ATK_Name(StrengthOrder(1)) + "_ATK+1400" & vbCrLf)
                                    End If

                                Case "UR"
                                    ' UR reaches the same two distinct slots as SR晩成 but adds 2400
                                    ' to each, 4800 in total per cast.
                                    ATK_WK(StrengthOrder(0)) = ATK_WK(StrengthOrder(0)) + 2400
                                    ATK_WK(StrengthOrder(1)) = ATK_WK(StrengthOrder(1)) + 2400
                                    If Chk_OnceATK.Checked Then
                                        Txt_Result.AppendText(ATK_Name(StrengthOrder(0)) + "_ATK+2400" & vbCrLf)
                                        Txt_Result.AppendText(ATK_Name(StrengthOrder(1)) + "_ATK+2400" & vbCrLf)
                                    End If

                                Case "EXR"
                                    ' EXR and the two types after it reach three distinct slots,
                                    ' so one EXR cast adds 3 × 4800 = 14400 ATK across the team;
                                    ' EXR晩成 adds 18000 in total and XXR 25200.
                                    ATK_WK(StrengthOrder(0)) = ATK_WK(StrengthOrder(0)) + 4800
                                    ATK_WK(StrengthOrder(1)) = ATK_WK(StrengthOrder(1)) + 4800
                                    ATK_WK(StrengthOrder(2)) = ATK_WK(StrengthOrder(2)) + 4800
                                    If Chk_OnceATK.Checked Then
                                        Txt_Result.AppendText(ATK_Name(StrengthOrder(0)) + "_ATK+4800" & vbCrLf)
                                        Txt_Result.AppendText(ATK_Name(StrengthOrder(1)) + "_ATK+4800" & vbCrLf)
                                        Txt_Result.AppendText(ATK_Name(StrengthOrder(2)) + "_ATK+4800" & vbCrLf)
                                    End If

                                Case "EXR晩成"
                                    ' Example: a targeted slot with base ATK 20000 attacks for
                                    ' 26000 after one EXR晩成 cast.
                                    ATK_WK(StrengthOrder(0)) = ATK_WK(StrengthOrder(0)) + 6000
                                    ATK_WK(StrengthOrder(1)) = ATK_WK(StrengthOrder(1)) + 6000
                                    ATK_WK(StrengthOrder(2)) = ATK_WK(StrengthOrder(2)) + 6000
                                    If Chk_OnceATK.Checked Then
                                        Txt_Result.AppendText(ATK_Name(StrengthOrder(0)) + "_ATK+6000" & vbCrLf)
                                        Txt_Result.AppendText(ATK_Name(StrengthOrder(1)) + "_ATK+6000" & vbCrLf)
                                        Txt_Result.AppendText(ATK_Name(StrengthOrder(2)) + "_ATK+6000" & vbCrLf)
                                    End If

                                Case "XXR"
                                    ATK_WK(StrengthOrder(0)) = ATK_WK(StrengthOrder(0)) + 8400
                                    ATK_WK(StrengthOrder(1)) = ATK_WK(StrengthOrder(1)) + 8400
                                    ATK_WK(StrengthOrder(2)) = ATK_WK(StrengthOrder(2)) + 8400
                                    If Chk_OnceATK.Checked Then
                                        Txt_Result.AppendText(ATK_Name(StrengthOrder(0)) + "_ATK+8400" & vbCrLf)
                                        Txt_Result.AppendText(ATK_Name(StrengthOrder(1)) + "_ATK+8400" & vbCrLf)
                                        Txt_Result.AppendText(ATK_Name(StrengthOrder(2)) + "_ATK+8400" & vbCrLf)
                                    End If
                            End Select

                        ' B's skill box is read here, with the same bonuses as A; C, D and E below
                        ' follow the same table.
                        Case "B"
                            Select Case Cmb_StrikerB_SkillSelect.Text
                                Case "SR"
                                    ATK_WK(LoopCount2) = ATK_WK(LoopCount2) + 1400
                                    If Chk_OnceATK.Checked Then
                                        Txt_Result.AppendText(ATK_Name(LoopCount2) + "_ATK+1400" & vbCrLf)
                                    End If

                                Case "SR晩成"
                                    ATK_WK(StrengthOrder(0)) = ATK_WK(StrengthOrder(0)) + 1400
                                    ATK_WK(StrengthOrder(1)) = ATK_WK(StrengthOrder(1)) + 1400
                                    If Chk_OnceATK.Checked Then
                                        Txt_Result.AppendText(ATK_Name(StrengthOrder(0)) + "_ATK+1400" & vbCrLf)
                                        Txt_Result.AppendText(ATK_Name(StrengthOrder(1)) + "_ATK+1400" & vbCrLf)
                                    End If

                                Case "UR"
                                    ATK_WK(StrengthOrder(0)) = ATK_WK(StrengthOrder(0)) + 2400
                                    ATK_WK(StrengthOrder(1)) = ATK_WK(StrengthOrder(1)) + 2400
                                    If Chk_OnceATK.Checked Then
                                        Txt_Result.AppendText(ATK_Name(StrengthOrder(0)) + "_ATK+2400" & vbCrLf)
                                        Txt_Result.AppendText(ATK_Name(StrengthOrder(1)) + "_ATK+2400" & vbCrLf)
                                    End If

                                Case "EXR"
                                    ATK_WK(StrengthOrder(0)) = ATK_WK(StrengthOrder(0)) + 4800
                                    ATK_WK(StrengthOrder(1)) = ATK_WK(StrengthOrder(1)) + 4800
                                    ATK_WK(StrengthOrder(2)) = ATK_WK(StrengthOrder(2)) + 4800
                                    If Chk_OnceATK.Checked Then
                                        Txt_Result.AppendText(ATK_Name(StrengthOrder(0)) + "_ATK+4800" & vbCrLf)
                                        Txt_Result.AppendText(ATK_Name(StrengthOrder(1)) + "_ATK+4800" & vbCrLf)
                                        Txt_Result.AppendText(ATK_Name(StrengthOrder(2)) + "_ATK+4800" & vbCrLf)
                                    End If

                                Case "EXR晩成"
                                    ATK_WK(StrengthOrder(0)) = ATK_WK(StrengthOrder(0)) + 6000
                                    ATK_WK(StrengthOrder(1)) = ATK_WK(StrengthOrder(1)) + 6000
                                    ATK_WK(StrengthOrder(2)) = ATK_WK(StrengthOrder(2)) + 6000
                                    If Chk_OnceATK.Checked Then
                                        Txt_Result.AppendText(ATK_Name(StrengthOrder(0)) + "_ATK+6000" & vbCrLf)
                                        Txt_Result.AppendText(ATK_Name(StrengthOrder(1)) + "_ATK+6000" & vbCrLf)
                                        Txt_Result.AppendText(ATK_Name(StrengthOrder(2)) + "_ATK+6000" & vbCrLf)
                                    End If

                                Case "XXR"
                                    ATK_WK(StrengthOrder(0)) = ATK_WK(StrengthOrder(0)) + 8400
                                    ATK_WK(StrengthOrder(1)) = ATK_WK(StrengthOrder(1)) + 8400
                                    ATK_WK(StrengthOrder(2)) = ATK_WK(StrengthOrder(2)) + 8400
                                    If Chk_OnceATK.Checked Then
                                        Txt_Result.AppendText(ATK_Name(StrengthOrder(0)) + "_ATK+8400" & vbCrLf)
                                        Txt_Result.AppendText(ATK_Name(StrengthOrder(1)) + "_ATK+8400" & vbCrLf)
                                        Txt_Result.AppendText(ATK_Name(StrengthOrder(2)) + "_ATK+8400" & vbCrLf)
                                    End If
                            End Select

                        Case "C"
                            Select Case Cmb_StrikerC_SkillSelect.Text
                                Case "SR"
                                    ATK_WK(LoopCount2) = ATK_WK(LoopCount2) + 1400
                                    If Chk_OnceATK.Checked Then
                                        Txt_Result.AppendText(ATK_Name(LoopCount2) + "_ATK+1400" & vbCrLf)
                                    End If
                                Case "SR晩成"
                                    ATK_WK(StrengthOrder(0)) = ATK_WK(StrengthOrder(0)) + 1400
                                    ATK_WK(StrengthOrder(1)) = ATK_WK(StrengthOrder(1)) + 1400
                                    If Chk_OnceATK.Checked Then
                                        Txt_Result.AppendText(ATK_Name(StrengthOrder(0)) + "_ATK+1400" & vbCrLf)
                                        Txt_Result.AppendText(ATK_Name(StrengthOrder(1)) + "_ATK+1400" & vbCrLf)
                                    End If
                                Case "UR"
                                    ATK_WK(StrengthOrder(0)) = ATK_WK(StrengthOrder(0)) + 2400
                                    ATK_WK(StrengthOrder(1)) = ATK_WK(StrengthOrder(1)) + 2400
                                    If Chk_OnceATK.Checked Then
                                        Txt_Result.AppendText(ATK_Name(StrengthOrder(0)) + "_ATK+2400" & vbCrLf)
                                        Txt_Result.AppendText(ATK_Name(StrengthOrder(1)) + "_ATK+2400" & vbCrLf)
                                    End If
                                Case "EXR"
                                    ATK_WK(StrengthOrder(0)) = ATK_WK(StrengthOrder(0)) + 4800
                                    ATK_WK(StrengthOrder(1)) = ATK_WK(StrengthOrder(1)) + 4800
                                    ATK_WK(StrengthOrder(2)) = ATK_WK(StrengthOrder(2)) + 4800
                                    If Chk_OnceATK.Checked Then
                                        Txt_Result.AppendText(ATK_Name(StrengthOrder(0)) + "_ATK+4800" & vbCrLf)
                                        Txt_Result.AppendText(ATK_Name(StrengthOrder(1)) + "_ATK+4800" & vbCrLf)
                                        Txt_Result.AppendText(ATK_Name(StrengthOrder(2)) + "_ATK+4800" & vbCrLf)
                                    End If
                                Case "EXR晩成"
                                    ATK_WK(StrengthOrder(0)) = ATK_WK(StrengthOrder(0)) + 6000
                                    ATK_WK(StrengthOrder(1)) = ATK_WK(StrengthOrder(1)) + 6000
                                    ATK_WK(StrengthOrder(2)) = ATK_WK(StrengthOrder(2)) + 6000
                                    If Chk_OnceATK.Checked Then
                                        Txt_Result.AppendText(ATK_Name(StrengthOrder(0)) + "_ATK+6000" & vbCrLf)
                                        Txt_Result.AppendText(ATK_Name(StrengthOrder(1)) + "_ATK+6000" & vbCrLf)
                                        Txt_Result.AppendText(ATK_Name(StrengthOrder(2)) + "_ATK+6000" & vbCrLf)
                                    End If
                                Case "XXR"
                                    ATK_WK(StrengthOrder(0)) = ATK_WK(StrengthOrder(0)) + 8400
                                    ATK_WK(StrengthOrder(1)) = ATK_WK(StrengthOrder(1)) + 8400
                                    ATK_WK(StrengthOrder(2)) = ATK_WK(StrengthOrder(2)) + 8400
                                    If Chk_OnceATK.Checked Then
                                        Txt_Result.AppendText(ATK_Name(StrengthOrder(0)) + "_ATK+8400" & vbCrLf)
                                        Txt_Result.AppendText(ATK_Name(StrengthOrder(1)) + "_ATK+8400" & vbCrLf)
                                        Txt_Result.AppendText(ATK_Name(StrengthOrder(2)) + "_ATK+8400" & vbCrLf)
                                    End If
                            End Select

                        Case "D"
                            Select Case Cmb_StrikerD_SkillSelect.Text
                                Case "SR"
                                    ATK_WK(LoopCount2) = ATK_WK(LoopCount2) + 1400
                                    If Chk_OnceATK.Checked Then
                                        Txt_Result.AppendText(ATK_Name(LoopCount2) + "_ATK+1400" & vbCrLf)
                                    End If
                                Case "SR晩成"
                                    ATK_WK(StrengthOrder(0)) = ATK_WK(StrengthOrder(0)) + 1400
                                    ATK_WK(StrengthOrder(1)) = ATK_WK(StrengthOrder(1)) + 1400
                                    If Chk_OnceATK.Checked Then
                                        Txt_Result.AppendText(ATK_Name(StrengthOrder(0)) + "_ATK+1400" & vbCrLf)
                                        Txt_Result.AppendText(ATK_Name(StrengthOrder(1)) + "_ATK+1400" & vbCrLf)
                                    End If
                                Case "UR"
                                    ATK_WK(StrengthOrder(0)) = ATK_WK(StrengthOrder(0)) + 2400
                                    ATK_WK(StrengthOrder(1)) = ATK_WK(StrengthOrder(1)) + 2400
                                    If Chk_OnceATK.Checked Then
                                        Txt_Result.AppendText(ATK_Name(StrengthOrder(0)) + "_ATK+2400" & vbCrLf)
                                        Txt_Result.AppendText(ATK_Name(StrengthOrder(1)) + "_ATK+2400" & vbCrLf)
                                    End If
                                Case "EXR"
                                    ATK_WK(StrengthOrder(0)) = ATK_WK(StrengthOrder(0)) + 4800
                                    ATK_WK(StrengthOrder(1)) = ATK_WK(StrengthOrder(1)) + 4800
                                    ATK_WK(StrengthOrder(2)) = ATK_WK(StrengthOrder(2)) + 4800
                                    If Chk_OnceATK.Checked Then
                                        Txt_Result.AppendText(ATK_Name(StrengthOrder(0)) + "_ATK+4800" & vbCrLf)
                                        Txt_Result.AppendText(ATK_Name(StrengthOrder(1)) + "_ATK+4800" & vbCrLf)
                                        Txt_Result.AppendText(ATK_Name(StrengthOrder(2)) + "_ATK+4800" & vbCrLf)
                                    End If
                                Case "EXR晩成"
                                    ATK_WK(StrengthOrder(0)) = ATK_WK(StrengthOrder(0)) + 6000
                                    ATK_WK(StrengthOrder(1)) = ATK_WK(StrengthOrder(1)) + 6000
                                    ATK_WK(StrengthOrder(2)) = ATK_WK(StrengthOrder(2)) + 6000
                                    If Chk_OnceATK.Checked Then
                                        Txt_Result.AppendText(ATK_Name(StrengthOrder(0)) + "_ATK+6000" & vbCrLf)
                                        Txt_Result.AppendText(ATK_Name(StrengthOrder(1)) + "_ATK+6000" & vbCrLf)
                                        Txt_Result.AppendText(ATK_Name(StrengthOrder(2)) + "_ATK+6000" & vbCrLf)
                                    End If
                                Case "XXR"
                                    ATK_WK(StrengthOrder(0)) = ATK_WK(StrengthOrder(0)) + 8400
                                    ATK_WK(StrengthOrder(1)) = ATK_WK(StrengthOrder(1)) + 8400
                                    ATK_WK(StrengthOrder(2)) = ATK_WK(StrengthOrder(2)) + 8400
                                    If Chk_OnceATK.Checked Then
                                        Txt_Result.AppendText(ATK_Name(StrengthOrder(0)) + "_ATK+8400" & vbCrLf)
                                        Txt_Result.AppendText(ATK_Name(StrengthOrder(1)) + "_ATK+8400" & vbCrLf)
                                        Txt_Result.AppendText(ATK_Name(StrengthOrder(2)) + "_ATK+8400" & vbCrLf)
                                    End If
                            End Select

                        Case "E"
                            Select Case Cmb_StrikerE_SkillSelect.Text
                                Case "SR"
                                    ATK_WK(LoopCount2) = ATK_WK(LoopCount2) + 1400
                                    If Chk_OnceATK.Checked Then
                                        Txt_Result.AppendText(ATK_Name(LoopCount2) + "_ATK+1400" & vbCrLf)
                                    End If
                                Case "SR晩成"
                                    ATK_WK(StrengthOrder(0)) = ATK_WK(StrengthOrder(0)) + 1400
                                    ATK_WK(StrengthOrder(1)) = ATK_WK(StrengthOrder(1)) + 1400
                                    If Chk_OnceATK.Checked Then
                                        Txt_Result.AppendText(ATK_Name(StrengthOrder(0)) + "_ATK+1400" & vbCrLf)
                                        Txt_Result.AppendText(ATK_Name(StrengthOrder(1)) + "_ATK+1400" & vbCrLf)
                                    End If
                                Case "UR"
                                    ATK_WK(StrengthOrder(0)) = ATK_WK(StrengthOrder(0)) + 2400
                                    ATK_WK(StrengthOrder(1)) = ATK_WK(StrengthOrder(1)) + 2400
                                    If Chk_OnceATK.Checked Then
                                        Txt_Result.AppendText(ATK_Name(StrengthOrder(0)) + "_ATK+2400" & vbCrLf)
                                        Txt_Result.AppendText(ATK_Name(StrengthOrder(1)) + "_ATK+2400" & vbCrLf)
                                    End If
                                Case "EXR"
                                    ATK_WK(StrengthOrder(0)) = ATK_WK(StrengthOrder(0)) + 4800
                                    ATK_WK(StrengthOrder(1)) = ATK_WK(StrengthOrder(1)) + 4800
                                    ATK_WK(StrengthOrder(2)) = ATK_WK(StrengthOrder(2)) + 4800
                                    If Chk_OnceATK.Checked Then
                                        Txt_Result.AppendText(ATK_Name(StrengthOrder(0)) + "_ATK+4800" & vbCrLf)
                                        Txt_Result.AppendText(ATK_Name(StrengthOrder(1)) + "_ATK+4800" & vbCrLf)
                                        Txt_Result.AppendText(ATK_Name(StrengthOrder(2)) + "_ATK+4800" & vbCrLf)
                                    End If
                                Case "EXR晩成"
                                    ATK_WK(StrengthOrder(0)) = ATK_WK(StrengthOrder(0)) + 6000
                                    ATK_WK(StrengthOrder(1)) = ATK_WK(StrengthOrder(1)) + 6000
                                    ATK_WK(StrengthOrder(2)) = ATK_WK(StrengthOrder(2)) + 6000
                                    If Chk_OnceATK.Checked Then
                                        Txt_Result.AppendText(ATK_Name(StrengthOrder(0)) + "_ATK+6000" & vbCrLf)
                                        Txt_Result.AppendText(ATK_Name(StrengthOrder(1)) + "_ATK+6000" & vbCrLf)
                                        Txt_Result.AppendText(ATK_Name(StrengthOrder(2)) + "_ATK+6000" & vbCrLf)
                                    End If
                                Case "XXR"
                                    ATK_WK(StrengthOrder(0)) = ATK_WK(StrengthOrder(0)) + 8400
                                    ATK_WK(StrengthOrder(1)) = ATK_WK(StrengthOrder(1)) + 8400
                                    ATK_WK(StrengthOrder(2)) = ATK_WK(StrengthOrder(2)) + 8400
                                    If Chk_OnceATK.Checked Then
                                        Txt_Result.AppendText(ATK_Name(StrengthOrder(0)) + "_ATK+8400" & vbCrLf)
                                        Txt_Result.AppendText(ATK_Name(StrengthOrder(1)) + "_ATK+8400" & vbCrLf)
                                        Txt_Result.AppendText(ATK_Name(StrengthOrder(2)) + "_ATK+8400" & vbCrLf)
                                    End If
                            End Select
                    End Select
                End If
            Next

            ' 2つ目のスキル発動
            For LoopCount2 As Integer = 0 To 4
                ' Cleared so the caster order below starts with no values taken.
                TrgDoll_1(LoopCount2) = 9
            Next

            'スキル発動者の並び抽選
            Dim UseCount As Integer = 0
            ' This draws the casters of skills two and three from the four non-partner letters in
            ' random order. TrgDoll_Use(0) casts the second skill and TrgDoll_Use(1) the third, so
            ' neither is ever the partner and they are never the same letter. The order is drawn
            ' even when no extra skill fires.
            Do
                My.Application.DoEvents()
                ' As in the party shuffle, an index from 0 to 3 maps into TrgAssistList, and
                ' repeats are rejected by checking TrgDoll_1(0..3).
                TrgNumber = Rand.Next(4)
                ' All four indices are collected, about 8.3 draws on average, even though only the
                ' first two entries of TrgDoll_Use are read later.
                If Not (TrgDoll_1(0) = TrgNumber) And Not (TrgDoll_1(1) = TrgNumber) And Not (TrgDoll_1(2) = TrgNumber) And Not (TrgDoll_1(3) = TrgNumber) Then
                    Select Case TrgNumber
                        Case 0
                            ' TrgDoll_Use stores letters, not slots; the skill blocks below find
                            ' each caster's slot by searching TrgDoll_2 for that letter.
                            TrgDoll_Use(UseCount) = TrgAssistList(TrgNumber)
                        Case 1
                            TrgDoll_Use(UseCount) = TrgAssistList(TrgNumber)
                        Case 2
                            TrgDoll_Use(UseCount) = TrgAssistList(TrgNumber)
                        Case 3
                            TrgDoll_Use(UseCount) = TrgAssistList(TrgNumber)
                    End Select

                    ' After this loop TrgDoll_1(0..3) hold all four indices, which is why the
                    ' array is reset to 9 before the next five-slot order draw.
                    TrgDoll_1(UseCount) = TrgNumber
                    UseCount = UseCount + 1
                    If UseCount > 3 Then
                        Exit Do
                    End If
                End If
            Loop

            For LoopCount2 As Integer = 0 To 4
                ' Cleared again because the caster loop filled TrgDoll_1(0..3).
                TrgDoll_1(LoopCount2) = 9
            Next

            ' Bonuses from this skill add on top of the first skill's, so a slot hit by several
            ' skills keeps every increase until the battle.
            If TgtSkill_2times Then

                ' This scan over all five slots is how the second caster's slot is found from its
                ' letter; LoopCount2 then serves as the caster's slot for SR and for the log.
                For LoopCount2 As Integer = 0 To 4
                    ' Every letter sits in exactly one slot, so this matches one slot at most, and
                    ' the skill fires once.
                    If TrgDoll_2(LoopCount2) = TrgDoll_Use(0) Then
                        ' The second skill's header and caster name are printed only when it
                        ' actually fires.
                        If Chk_OnceATK.Checked Then
                            Txt_Result.AppendText("◆Skill_2◆" & vbCrLf)
                            Txt_Result.AppendText(ATK_Name(LoopCount2) & "_Skill発動!" & vbCrLf)
                        End If

                        '対象の並び抽選
                        Dim OrderCount As Integer = 0
                        ' A fresh five-slot order is drawn for this cast, because TrgDoll_1 was
                        ' reset to 9 just before.
                        Do
                            My.Application.DoEvents()
                            TrgNumber = Rand.Next(5)
                            ' This is the same five-slot order draw as the first skill, with fresh
                            ' random numbers, so the second cast may hit the same slots as the
                            ' first or different ones.
                            If Not (TrgDoll_1(0) = TrgNumber) And Not (TrgDoll_1(1) = TrgNumber) And Not (TrgDoll_1(2) = TrgNumber) And Not (TrgDoll_1(3) = TrgNumber) And Not (TrgDoll_1(4) = TrgNumber) Then
                                Select Case TrgNumber
                                    Case 0
                                        StrengthOrder(OrderCount) = 0
                                    Case 1
                                        StrengthOrder(OrderCount) = 1
                                    Case 2
                                        StrengthOrder(OrderCount) = 2
                                    Case 3
                                        StrengthOrder(OrderCount) = 3
                                    Case 4
                                        StrengthOrder(OrderCount) = 4
                                End Select

                                TrgDoll_1(OrderCount) = TrgNumber
                                OrderCount = OrderCount + 1
                                If OrderCount > 4 Then
                                    Exit Do
                                End If
                            End If
                        Loop

                        ' The bonus table matches the first skill's, and the additions stack on
                        ' whatever the first skill and the abilities already added. Example: a
                        ' slot given 8400 by an XXR first skill and 2400 by a UR second skill ends
                        ' 10800 above its base plus ability value.
                        Select Case TrgDoll_2(LoopCount2)
                            Case "A"
                                Select Case Cmb_StrikerA_SkillSelect.Text
                                    Case "SR"
                                        ' SR here raises the second caster's own slot, which is
                                        ' never the partner's slot, so an SR first skill and an SR
                                        ' second skill never stack on one slot.
                                        ATK_WK(LoopCount2) = ATK_WK(LoopCount2) + 1400
                                        If Chk_OnceATK.Checked Then
                                            Txt_Result.AppendText(ATK_Name(LoopCount2) + "_ATK+1400" & vbCrLf)
                                        End If

                                    Case "SR晩成"
                                        ATK_WK(StrengthOrder(0)) = ATK_WK(StrengthOrder(0)) + 1400
                                        ATK_WK(StrengthOrder(1)) = ATK_WK(StrengthOrder(1)) + 1400
                                        If Chk_OnceATK.Checked Then
                                            Txt_Result.AppendText(ATK_Name(StrengthOrder(0)) + "_ATK+1400" & vbCrLf)
                                            Txt_Result.AppendText(ATK_Name(StrengthOrder(1)) + "_ATK+1400" & vbCrLf)
                                        End If

                                    Case "UR"
                                        ATK_WK(StrengthOrder(0)) = ATK_WK(StrengthOrder(0)) + 2400
                                        ATK_WK(StrengthOrder(1)) = ATK_WK(StrengthOrder(1)) + 2400
                                        If Chk_OnceATK.Checked Then
                                            Txt_Result.AppendText(ATK_Name(StrengthOrder(0)) + "_ATK+2400" & vbCrLf)
                                            Txt_Result.AppendText(ATK_Name(StrengthOrder(1)) + "_ATK+2400" & vbCrLf)
                                        End If

                                    Case "EXR"
                                        ATK_WK(StrengthOrder(0)) = ATK_WK(StrengthOrder(0)) + 4800
                                        ATK_WK(StrengthOrder(1)) = ATK_WK(StrengthOrder(1)) + 4800
                                        ATK_WK(StrengthOrder(2)) = ATK_WK(StrengthOrder(2)) + 4800
                                        If Chk_OnceATK.Checked Then
                                            Txt_Result.AppendText(ATK_Name(StrengthOrder(0)) + "_ATK+4800" & vbCrLf)
                                            Txt_Result.AppendText(ATK_Name(StrengthOrder(1)) + "_ATK+4800" & vbCrLf)
                                            Txt_Result.AppendText(ATK_Name(StrengthOrder(2)) + "_ATK+4800" & vbCrLf)
                                        End If

                                    Case "EXR晩成"
                                        ATK_WK(StrengthOrder(0)) = ATK_WK(StrengthOrder(0)) + 6000
                                        ATK_WK(StrengthOrder(1)) = ATK_WK(StrengthOrder(1)) + 6000
                                        ATK_WK(StrengthOrder(2)) = ATK_WK(StrengthOrder(2)) + 6000
                                        If Chk_OnceATK.Checked Then
                                            Txt_Result.AppendText(ATK_Name(StrengthOrder(0)) + "_ATK+6000" & vbCrLf)
                                            Txt_Result.AppendText(ATK_Name(StrengthOrder(1)) + "_ATK+6000" & vbCrLf)
                                            Txt_Result.AppendText(ATK_Name(StrengthOrder(2)) + "_ATK+6000" & vbCrLf)
                                        End If

                                    Case "XXR"
                                        ATK_WK(StrengthOrder(0)) = ATK_WK(StrengthOrder(0)) + 8400
                                        ATK_WK(StrengthOrder(1)) = ATK_WK(StrengthOrder(1)) + 8400
                                        ATK_WK(StrengthOrder(2)) = ATK_WK(StrengthOrder(2)) + 8400
                                        If Chk_OnceATK.Checked Then
                                            Txt_Result.AppendText(ATK_Name(StrengthOrder(0)) + "_ATK+8400" & vbCrLf)
                                            Txt_Result.AppendText(ATK_Name(StrengthOrder(1)) + "_ATK+8400" & vbCrLf)
                                            Txt_Result.AppendText(ATK_Name(StrengthOrder(2)) + "_ATK+8400" & vbCrLf)
                                        End If
                                End Select

                            Case "B"
                                Select Case Cmb_StrikerB_SkillSelect.Text
                                    Case "SR"
                                        ATK_WK(LoopCount2) = ATK_WK(LoopCount2) + 1400
                                        If Chk_OnceATK.Checked Then
                                            Txt_Result.AppendText(ATK_Name(LoopCount2) + "_ATK+1400" & vbCrLf)
                                        End If

                                    Case "SR晩成"
                                        ATK_WK(StrengthOrder(0)) = ATK_WK(StrengthOrder(0)) + 1400
                                        ATK_WK(StrengthOrder(1)) = ATK_WK(StrengthOrder(1)) + 1400
                                        If Chk_OnceATK.Checked Then
                                            Txt_Result.AppendText(ATK_Name(StrengthOrder(0)) + "_ATK+1400" & vbCrLf)
                                            Txt_Result.AppendText(ATK_Name(StrengthOrder(1)) + "_ATK+1400" & vbCrLf)
                                        End If

                                    Case "UR"
                                        ATK_WK(StrengthOrder(0)) = ATK_WK(StrengthOrder(0)) + 2400
                                        ATK_WK(StrengthOrder(1)) = ATK_WK(StrengthOrder(1)) + 2400
                                        If Chk_OnceATK.Checked Then
                                            Txt_Result.AppendText(ATK_Name(StrengthOrder(0)) + "_ATK+2400" & vbCrLf)
                                            Txt_Result.AppendText(ATK_Name(StrengthOrder(1)) + "_ATK+2400" & vbCrLf)
                                        End If

                                    Case "EXR"
                                        ATK_WK(StrengthOrder(0)) = ATK_WK(StrengthOrder(0)) + 4800
                                        ATK_WK(StrengthOrder(1)) = ATK_WK(StrengthOrder(1)) + 4800
                                        ATK_WK(StrengthOrder(2)) = ATK_WK(StrengthOrder(2)) + 4800
                                        If Chk_OnceATK.Checked Then
                                            Txt_Result.AppendText(ATK_Name(StrengthOrder(0)) + "_ATK+4800" & vbCrLf)
                                            Txt_Result.AppendText(ATK_Name(StrengthOrder(1)) + "_ATK+4800" & vbCrLf)
                                            Txt_Result.AppendText(ATK_Name(StrengthOrder(2)) + "_ATK+4800" & vbCrLf)
                                        End If

                                    Case "EXR晩成"
                                        ATK_WK(StrengthOrder(0)) = ATK_WK(StrengthOrder(0)) + 6000
                                        ATK_WK(StrengthOrder(1)) = ATK_WK(StrengthOrder(1)) + 6000
                                        ATK_WK(StrengthOrder(2)) = ATK_WK(StrengthOrder(2)) + 6000
                                        If Chk_OnceATK.Checked Then
                                            Txt_Result.AppendText(ATK_Name(StrengthOrder(0)) + "_ATK+6000" & vbCrLf)
                                            Txt_Result.AppendText(ATK_Name(StrengthOrder(1)) + "_ATK+6000" & vbCrLf)
                                            Txt_Result.AppendText(ATK_Name(StrengthOrder(2)) + "_ATK+6000" & vbCrLf)
                                        End If

                                    Case "XXR"
                                        ATK_WK(StrengthOrder(0)) = ATK_WK(StrengthOrder(0)) + 8400
                                        ATK_WK(StrengthOrder(1)) = ATK_WK(StrengthOrder(1)) + 8400
                                        ATK_WK(StrengthOrder(2)) = ATK_WK(StrengthOrder(2)) + 8400
                                        If Chk_OnceATK.Checked Then
                                            Txt_Result.AppendText(ATK_Name(StrengthOrder(0)) + "_ATK+8400" & vbCrLf)
                                            Txt_Result.AppendText(ATK_Name(StrengthOrder(1)) + "_ATK+8400" & vbCrLf)
                                            Txt_Result.AppendText(ATK_Name(StrengthOrder(2)) + "_ATK+8400" & vbCrLf)
                                        End If
                                End Select

                            Case "C"
                                Select Case Cmb_StrikerC_SkillSelect.Text
                                    Case "SR"
                                        ATK_WK(LoopCount2) = ATK_WK(LoopCount2) + 1400
                                        If Chk_OnceATK.Checked Then
                                            Txt_Result.AppendText(ATK_Name(LoopCount2) + "_ATK+1400" & vbCrLf)
                                        End If
                                    Case "SR晩成"
                                        ATK_WK(StrengthOrder(0)) = ATK_WK(StrengthOrder(0)) + 1400
                                        ATK_WK(StrengthOrder(1)) = ATK_WK(StrengthOrder(1)) + 1400
                                        If Chk_OnceATK.Checked Then
                                            Txt_Result.AppendText(ATK_Name(StrengthOrder(0)) + "_ATK+1400" & vbCrLf)
                                            Txt_Result.AppendText(ATK_Name(StrengthOrder(1)) + "_ATK+1400" & vbCrLf)
                                        End If
                                    Case "UR"
                                        ATK_WK(StrengthOrder(0)) = ATK_WK(StrengthOrder(0)) + 2400
                                        ATK_WK(StrengthOrder(1)) = ATK_WK(StrengthOrder(1)) + 2400
                                        If Chk_OnceATK.Checked Then
                                            Txt_Result.AppendText(ATK_Name(StrengthOrder(0)) + "_ATK+2400" & vbCrLf)
                                            Txt_Result.AppendText(ATK_Name(StrengthOrder(1)) + "_ATK+2400" & vbCrLf)
                                        End If
                                    Case "EXR"
                                        ATK_WK(StrengthOrder(0)) = ATK_WK(StrengthOrder(0)) + 4800
                                        ATK_WK(StrengthOrder(1)) = ATK_WK(StrengthOrder(1)) + 4800
                                        ATK_WK(StrengthOrder(2)) = ATK_WK(StrengthOrder(2)) + 4800
                                        If Chk_OnceATK.Checked Then
                                            Txt_Result.AppendText(ATK_Name(StrengthOrder(0)) + "_ATK+4800" & vbCrLf)
                                            Txt_Result.AppendText(ATK_Name(StrengthOrder(1)) + "_ATK+4800" & vbCrLf)
                                            Txt_Result.AppendText(ATK_Name(StrengthOrder(2)) + "_ATK+4800" & vbCrLf)
                                        End If
                                    Case "EXR晩成"
                                        ATK_WK(StrengthOrder(0)) = ATK_WK(StrengthOrder(0)) + 6000
                                        ATK_WK(StrengthOrder(1)) = ATK_WK(StrengthOrder(1)) + 6000
                                        ATK_WK(StrengthOrder(2)) = ATK_WK(StrengthOrder(2)) + 6000
                                        If Chk_OnceATK.Checked Then
                                            Txt_Result.AppendText(ATK_Name(StrengthOrder(0)) + "_ATK+6000" & vbCrLf)
                                            Txt_Result.AppendText(ATK_Name(StrengthOrder(1)) + "_ATK+6000" & vbCrLf)
                                            Txt_Result.AppendText(ATK_Name(StrengthOrder(2)) + "_ATK+6000" & vbCrLf)
                                        End If
                                    Case "XXR"
                                        ATK_WK(StrengthOrder(0)) = ATK_WK(StrengthOrder(0)) + 8400
                                        ATK_WK(StrengthOrder(1)) = ATK_WK(StrengthOrder(1)) + 8400
                                        ATK_WK(StrengthOrder(2)) = ATK_WK(StrengthOrder(2)) + 8400
                                        If Chk_OnceATK.Checked Then
                                            Txt_Result.AppendText(ATK_Name(StrengthOrder(0)) + "_ATK+8400" & vbCrLf)
                                            Txt_Result.AppendText(ATK_Name(StrengthOrder(1)) + "_ATK+8400" & vbCrLf)
                                            Txt_Result.AppendText(ATK_Name(StrengthOrder(2)) + "_ATK+8400" & vbCrLf)
                                        End If
                                End Select

                            Case "D"
                                Select Case Cmb_StrikerD_SkillSelect.Text
                                    Case "SR"
                                        ATK_WK(LoopCount2) = ATK_WK(LoopCount2) + 1400
                                        If Chk_OnceATK.Checked Then
                                            Txt_Result.AppendText(ATK_Name(LoopCount2) + "_ATK+1400" & vbCrLf)
                                        End If
                                    Case "SR晩成"
                                        ATK_WK(StrengthOrder(0)) = ATK_WK(StrengthOrder(0)) + 1400
                                        ATK_WK(StrengthOrder(1)) = ATK_WK(StrengthOrder(1)) + 1400
                                        If Chk_OnceATK.Checked Then
                                            Txt_Result.AppendText(ATK_Name(StrengthOrder(0)) + "_ATK+1400" & vbCrLf)
                                            Txt_Result.AppendText(ATK_Name(StrengthOrder(1)) + "_ATK+1400" & vbCrLf)
                                        End If
                                    Case "UR"
                                        ATK_WK(StrengthOrder(0)) = ATK_WK(StrengthOrder(0)) + 2400
                                        ATK_WK(StrengthOrder(1)) = ATK_WK(StrengthOrder(1)) + 2400
                                        If Chk_OnceATK.Checked Then
                                            Txt_Result.AppendText(ATK_Name(StrengthOrder(0)) + "_ATK+2400" & vbCrLf)
                                            Txt_Result.AppendText(ATK_Name(StrengthOrder(1)) + "_ATK+2400" & vbCrLf)
                                        End If
                                    Case "EXR"
                                        ATK_WK(StrengthOrder(0)) = ATK_WK(StrengthOrder(0)) + 4800
                                        ATK_WK(StrengthOrder(1)) = ATK_WK(StrengthOrder(1)) + 4800
                                        ATK_WK(StrengthOrder(2)) = ATK_WK(StrengthOrder(2)) + 4800
                                        If Chk_OnceATK.Checked Then
                                            Txt_Result.AppendText(ATK_Name(StrengthOrder(0)) + "_ATK+4800" & vbCrLf)
                                            Txt_Result.AppendText(ATK_Name(StrengthOrder(1)) + "_ATK+4800" & vbCrLf)
                                            Txt_Result.AppendText(ATK_Name(StrengthOrder(2)) + "_ATK+4800" & vbCrLf)
                                        End If
                                    Case "EXR晩成"
                                        ATK_WK(StrengthOrder(0)) = ATK_WK(StrengthOrder(0)) + 6000
                                        ATK_WK(StrengthOrder(1)) = ATK_WK(StrengthOrder(1)) + 6000
                                        ATK_WK(StrengthOrder(2)) = ATK_WK(StrengthOrder(2)) + 6000
                                        If Chk_OnceATK.Checked Then
                                            Txt_Result.AppendText(ATK_Name(StrengthOrder(0)) + "_ATK+6000" & vbCrLf)
                                            Txt_Result.AppendText(ATK_Name(StrengthOrder(1)) + "_ATK+6000" & vbCrLf)
                                            Txt_Result.AppendText(ATK_Name(StrengthOrder(2)) + "_ATK+6000" & vbCrLf)
                                        End If
                                    Case "XXR"
                                        ATK_WK(StrengthOrder(0)) = ATK_WK(StrengthOrder(0)) + 8400
                                        ATK_WK(StrengthOrder(1)) = ATK_WK(StrengthOrder(1)) + 8400
                                        ATK_WK(StrengthOrder(2)) = ATK_WK(StrengthOrder(2)) + 8400
                                        If Chk_OnceATK.Checked Then
                                            Txt_Result.AppendText(ATK_Name(StrengthOrder(0)) + "_ATK+8400" & vbCrLf)
                                            Txt_Result.AppendText(ATK_Name(StrengthOrder(1)) + "_ATK+8400" & vbCrLf)
                                            Txt_Result.AppendText(ATK_Name(StrengthOrder(2)) + "_ATK+8400" & vbCrLf)
                                        End If
                                End Select

                            Case "E"
                                Select Case Cmb_StrikerE_SkillSelect.Text
                                    Case "SR"
                                        ATK_WK(LoopCount2) = ATK_WK(LoopCount2) + 1400
                                        If Chk_OnceATK.Checked Then
                                            Txt_Result.AppendText(ATK_Name(LoopCount2) + "_ATK+1400" & vbCrLf)
                                        End If
                                    Case "SR晩成"
                                        ATK_WK(StrengthOrder(0)) = ATK_WK(StrengthOrder(0)) + 1400
                                        ATK_WK(StrengthOrder(1)) = ATK_WK(StrengthOrder(1)) + 1400
                                        If Chk_OnceATK.Checked Then
                                            Txt_Result.AppendText(ATK_Name(StrengthOrder(0)) + "_ATK+1400" & vbCrLf)
                                            Txt_Result.AppendText(ATK_Name(StrengthOrder(1)) + "_ATK+1400" & vbCrLf)
                                        End If
                                    Case "UR"
                                        ATK_WK(StrengthOrder(0)) = ATK_WK(StrengthOrder(0)) + 2400
                                        ATK_WK(StrengthOrder(1)) = ATK_WK(StrengthOrder(1)) + 2400
                                        If Chk_OnceATK.Checked Then
                                            Txt_Result.AppendText(ATK_Name(StrengthOrder(0)) + "_ATK+2400" & vbCrLf)
                                            Txt_Result.AppendText(ATK_Name(StrengthOrder(1)) + "_ATK+2400" & vbCrLf)
                                        End If
                                    Case "EXR"
                                        ATK_WK(StrengthOrder(0)) = ATK_WK(StrengthOrder(0)) + 4800
                                        ATK_WK(StrengthOrder(1)) = ATK_WK(StrengthOrder(1)) + 4800
                                        ATK_WK(StrengthOrder(2)) = ATK_WK(StrengthOrder(2)) + 4800
                                        If Chk_OnceATK.Checked Then
                                            Txt_Result.AppendText(ATK_Name(StrengthOrder(0)) + "_ATK+4800" & vbCrLf)
                                            Txt_Result.AppendText(ATK_Name(StrengthOrder(1)) + "_ATK+4800" & vbCrLf)
                                            Txt_Result.AppendText(ATK_Name(StrengthOrder(2)) + "_ATK+4800" & vbCrLf)
                                        End If
                                    Case "EXR晩成"
                                        ATK_WK(StrengthOrder(0)) = ATK_WK(StrengthOrder(0)) + 6000
                                        ATK_WK(StrengthOrder(1)) = ATK_WK(StrengthOrder(1)) + 6000
                                        ATK_WK(StrengthOrder(2)) = ATK_WK(StrengthOrder(2)) + 6000
                                        If Chk_OnceATK.Checked Then
                                            Txt_Result.AppendText(ATK_Name(StrengthOrder(0)) + "_ATK+6000" & vbCrLf)
                                            Txt_Result.AppendText(ATK_Name(StrengthOrder(1)) + "_ATK+6000" & vbCrLf)
                                            Txt_Result.AppendText(ATK_Name(StrengthOrder(2)) + "_ATK+6000" & vbCrLf)
                                        End If
                                    Case "XXR"
                                        ATK_WK(StrengthOrder(0)) = ATK_WK(StrengthOrder(0)) + 8400
                                        ATK_WK(StrengthOrder(1)) = ATK_WK(StrengthOrder(1)) + 8400
                                        ATK_WK(StrengthOrder(2)) = ATK_WK(StrengthOrder(2)) + 8400
                                        If Chk_OnceATK.Checked Then
                                            Txt_Result.AppendText(ATK_Name(StrengthOrder(0)) + "_ATK+8400" & vbCrLf)
                                            Txt_Result.AppendText(ATK_Name(StrengthOrder(1)) + "_ATK+8400" & vbCrLf)
                                            Txt_Result.AppendText(ATK_Name(StrengthOrder(2)) + "_ATK+8400" & vbCrLf)
                                        End If
                                End Select
                        End Select
                    End If
                Next

            End If
            '2つ目のスキル

            '3つ目のスキル
            For LoopCount2 As Integer = 0 To 4
                ' Cleared because the second skill's order draw left TrgDoll_1 filled.
                TrgDoll_1(LoopCount2) = 9
            Next

            ' The third skill runs only when the draw set both flags; its caster TrgDoll_Use(1) is
            ' a third letter, different from both the partner and the second caster.
            If TgtSkill_3times Then
                For LoopCount2 As Integer = 0 To 4
                    ' The third caster comes from TrgDoll_Use(1), which always differs from the
                    ' second caster.
                    If TrgDoll_2(LoopCount2) = TrgDoll_Use(1) Then
                        If Chk_OnceATK.Checked Then
                            Txt_Result.AppendText("◆Skill_3◆" & vbCrLf)
                            ' As with the second skill, the header is printed only when the third
                            ' skill fires.
                            Txt_Result.AppendText(ATK_Name(LoopCount2) & "_Skill発動!" & vbCrLf)
                        End If

                        '対象の並び抽選
                        Dim OrderCount As Integer = 0
                        Do
                            My.Application.DoEvents()
                            TrgNumber = Rand.Next(5)
                            ' A fresh five-slot order again, possible only because TrgDoll_1 was
                            ' reset just above.
                            If Not (TrgDoll_1(0) = TrgNumber) And Not (TrgDoll_1(1) = TrgNumber) And Not (TrgDoll_1(2) = TrgNumber) And Not (TrgDoll_1(3) = TrgNumber) And Not (TrgDoll_1(4) = TrgNumber) Then
                                Select Case TrgNumber
                                    Case 0
                                        StrengthOrder(OrderCount) = 0
                                    Case 1
                                        StrengthOrder(OrderCount) = 1
                                    Case 2
                                        StrengthOrder(OrderCount) = 2
                                    Case 3
                                        StrengthOrder(OrderCount) = 3
                                    Case 4
                                        StrengthOrder(OrderCount) = 4
                                End Select

                                TrgDoll_1(OrderCount) = TrgNumber
                                OrderCount = OrderCount + 1
                                If OrderCount > 4 Then
                                    Exit Do
                                End If
                            End If
                        Loop

                        ' The same table again. This cast is the last ATK change before the
                        ' battle, so from here on ATK_WK holds each slot's final attack for every
                        ' round, and the battle loop never changes it.
                        Select Case TrgDoll_2(LoopCount2)
                            Case "A"
                                Select Case Cmb_StrikerA_SkillSelect.Text
                                    Case "SR"
                                        ' SR raises the third caster's own slot, which differs
                                        ' from the partner's and the second caster's, so each SR
                                        ' cast in a battle lands on its own slot.
                                        ATK_WK(LoopCount2) = ATK_WK(LoopCount2) + 1400
                                        If Chk_OnceATK.Checked Then
                                            Txt_Result.AppendText(ATK_Name(LoopCount2) + "_ATK+1400" & vbCrLf)
                                        End If

                                    Case "SR晩成"
                                        ATK_WK(StrengthOrder(0)) = ATK_WK(StrengthOrder(0)) + 1400
                                        ATK_WK(StrengthOrder(1)) = ATK_WK(StrengthOrder(1)) + 1400
                                        If Chk_OnceATK.Checked Then
                                            Txt_Result.AppendText(ATK_Name(StrengthOrder(0)) + "_ATK+1400" & vbCrLf)
                                            Txt_Result.AppendText(ATK_Name(StrengthOrder(1)) + "_ATK+1400" & vbCrLf)
                                        End If

                                    Case "UR"
                                        ATK_WK(StrengthOrder(0)) = ATK_WK(StrengthOrder(0)) + 2400
                                        ATK_WK(StrengthOrder(1)) = ATK_WK(StrengthOrder(1)) + 2400
                                        If Chk_OnceATK.Checked Then
                                            Txt_Result.AppendText(ATK_Name(StrengthOrder(0)) + "_ATK+2400" & vbCrLf)
                                            Txt_Result.AppendText(ATK_Name(StrengthOrder(1)) + "_ATK+2400" & vbCrLf)
                                        End If

                                    Case "EXR"
                                        ATK_WK(StrengthOrder(0)) = ATK_WK(StrengthOrder(0)) + 4800
                                        ATK_WK(StrengthOrder(1)) = ATK_WK(StrengthOrder(1)) + 4800
                                        ATK_WK(StrengthOrder(2)) = ATK_WK(StrengthOrder(2)) + 4800
                                        If Chk_OnceATK.Checked Then
                                            Txt_Result.AppendText(ATK_Name(StrengthOrder(0)) + "_ATK+4800" & vbCrLf)
                                            Txt_Result.AppendText(ATK_Name(StrengthOrder(1)) + "_ATK+4800" & vbCrLf)
                                            Txt_Result.AppendText(ATK_Name(StrengthOrder(2)) + "_ATK+4800" & vbCrLf)
                                        End If

                                    Case "EXR晩成"
                                        ATK_WK(StrengthOrder(0)) = ATK_WK(StrengthOrder(0)) + 6000
                                        ATK_WK(StrengthOrder(1)) = ATK_WK(StrengthOrder(1)) + 6000
                                        ATK_WK(StrengthOrder(2)) = ATK_WK(StrengthOrder(2)) + 6000
                                        If Chk_OnceATK.Checked Then
                                            Txt_Result.AppendText(ATK_Name(StrengthOrder(0)) + "_ATK+6000" & vbCrLf)
                                            Txt_Result.AppendText(ATK_Name(StrengthOrder(1)) + "_ATK+6000" & vbCrLf)
                                            Txt_Result.AppendText(ATK_Name(StrengthOrder(2)) + "_ATK+6000" & vbCrLf)
                                        End If

                                    Case "XXR"
                                        ATK_WK(StrengthOrder(0)) = ATK_WK(StrengthOrder(0)) + 8400
                                        ATK_WK(StrengthOrder(1)) = ATK_WK(StrengthOrder(1)) + 8400
                                        ATK_WK(StrengthOrder(2)) = ATK_WK(StrengthOrder(2)) + 8400
                                        If Chk_OnceATK.Checked Then
                                            Txt_Result.AppendText(ATK_Name(StrengthOrder(0)) + "_ATK+8400" & vbCrLf)
                                            Txt_Result.AppendText(ATK_Name(StrengthOrder(1)) + "_ATK+8400" & vbCrLf)
                                            Txt_Result.AppendText(ATK_Name(StrengthOrder(2)) + "_ATK+8400" & vbCrLf)
                                        End If
                                End Select

                            Case "B"
                                Select Case Cmb_StrikerB_SkillSelect.Text
                                    Case "SR"
                                        ATK_WK(LoopCount2) = ATK_WK(LoopCount2) + 1400
                                        If Chk_OnceATK.Checked Then
                                            Txt_Result.AppendText(ATK_Name(LoopCount2) + "_ATK+1400" & vbCrLf)
                                        End If
                                    Case "SR晩成"
                                        ATK_WK(StrengthOrder(0)) = ATK_WK(StrengthOrder(0)) + 1400
                                        ATK_WK(StrengthOrder(1)) = ATK_WK(StrengthOrder(1)) + 1400
                                        If Chk_OnceATK.Checked Then
                                            Txt_Result.AppendText(ATK_Name(StrengthOrder(0)) + "_ATK+1400" & vbCrLf)
                                            Txt_Result.AppendText(ATK_Name(StrengthOrder(1)) + "_ATK+1400" & vbCrLf)
                                        End If
                                    Case "UR"
                                        ATK_WK(StrengthOrder(0)) = ATK_WK(StrengthOrder(0)) + 2400
                                        ATK_WK(StrengthOrder(1)) = ATK_WK(StrengthOrder(1)) + 2400
                                        If Chk_OnceATK.Checked Then
                                            Txt_Result.AppendText(ATK_Name(StrengthOrder(0)) + "_ATK+2400" & vbCrLf)
                                            Txt_Result.AppendText(ATK_Name(StrengthOrder(1)) + "_ATK+2400" & vbCrLf)
                                        End If
                                    Case "EXR"
                                        ATK_WK(StrengthOrder(0)) = ATK_WK(StrengthOrder(0)) + 4800
                                        ATK_WK(StrengthOrder(1)) = ATK_WK(StrengthOrder(1)) + 4800
                                        ATK_WK(StrengthOrder(2)) = ATK_WK(StrengthOrder(2)) + 4800
                                        If Chk_OnceATK.Checked Then
                                            Txt_Result.AppendText(ATK_Name(StrengthOrder(0)) + "_ATK+4800" & vbCrLf)
                                            Txt_Result.AppendText(ATK_Name(StrengthOrder(1)) + "_ATK+4800" & vbCrLf)
                                            Txt_Result.AppendText(ATK_Name(StrengthOrder(2)) + "_ATK+4800" & vbCrLf)
                                        End If
                                    Case "EXR晩成"
                                        ATK_WK(StrengthOrder(0)) = ATK_WK(StrengthOrder(0)) + 6000
                                        ATK_WK(StrengthOrder(1)) = ATK_WK(StrengthOrder(1)) + 6000
                                        ATK_WK(StrengthOrder(2)) = ATK_WK(StrengthOrder(2)) + 6000
                                        If Chk_OnceATK.Checked Then
                                            Txt_Result.AppendText(ATK_Name(StrengthOrder(0)) + "_ATK+6000" & vbCrLf)
                                            Txt_Result.AppendText(ATK_Name(StrengthOrder(1)) + "_ATK+6000" & vbCrLf)
                                            Txt_Result.AppendText(ATK_Name(StrengthOrder(2)) + "_ATK+6000" & vbCrLf)
                                        End If

                                    Case "XXR"
                                        ATK_WK(StrengthOrder(0)) = ATK_WK(StrengthOrder(0)) + 8400
                                        ATK_WK(StrengthOrder(1)) = ATK_WK(StrengthOrder(1)) + 8400
                                        ATK_WK(StrengthOrder(2)) = ATK_WK(StrengthOrder(2)) + 8400
                                        If Chk_OnceATK.Checked Then
                                            Txt_Result.AppendText(ATK_Name(StrengthOrder(0)) + "_ATK+8400" & vbCrLf)
                                            Txt_Result.AppendText(ATK_Name(StrengthOrder(1)) + "_ATK+8400" & vbCrLf)
                                            Txt_Result.AppendText(ATK_Name(StrengthOrder(2)) + "_ATK+8400" & vbCrLf)
                                        End If
                                End Select

                            Case "C"
                                Select Case Cmb_StrikerC_SkillSelect.Text
                                    Case "SR"
                                        ATK_WK(LoopCount2) = ATK_WK(LoopCount2) + 1400
                                        If Chk_OnceATK.Checked Then
                                            Txt_Result.AppendText(ATK_Name(LoopCount2) + "_ATK+1400" & vbCrLf)
                                        End If
                                    Case "SR晩成"
                                        ATK_WK(StrengthOrder(0)) = ATK_WK(StrengthOrder(0)) + 1400
                                        ATK_WK(StrengthOrder(1)) = ATK_WK(StrengthOrder(1)) + 1400
                                        If Chk_OnceATK.Checked Then
                                            Txt_Result.AppendText(ATK_Name(StrengthOrder(0)) + "_ATK+1400" & vbCrLf)
                                            Txt_Result.AppendText(ATK_Name(StrengthOrder(1)) + "_ATK+1400" & vbCrLf)
                                        End If
                                    Case "UR"
                                        ATK_WK(StrengthOrder(0)) = ATK_WK(StrengthOrder(0)) + 2400
                                        ATK_WK(StrengthOrder(1)) = ATK_WK(StrengthOrder(1)) + 2400
                                        If Chk_OnceATK.Checked Then
                                            Txt_Result.AppendText(ATK_Name(StrengthOrder(0)) + "_ATK+2400" & vbCrLf)
                                            Txt_Result.AppendText(ATK_Name(StrengthOrder(1)) + "_ATK+2400" & vbCrLf)
                                        End If
                                    Case "EXR"
                                        ATK_WK(StrengthOrder(0)) = ATK_WK(StrengthOrder(0)) + 4800
                                        ATK_WK(StrengthOrder(1)) = ATK_WK(StrengthOrder(1)) + 4800
                                        ATK_WK(StrengthOrder(2)) = ATK_WK(StrengthOrder(2)) + 4800
                                        If Chk_OnceATK.Checked Then
                                            Txt_Result.AppendText(ATK_Name(StrengthOrder(0)) + "_ATK+4800" & vbCrLf)
                                            Txt_Result.AppendText(ATK_Name(StrengthOrder(1)) + "_ATK+4800" & vbCrLf)
                                            Txt_Result.AppendText(ATK_Name(StrengthOrder(2)) + "_ATK+4800" & vbCrLf)
                                        End If
                                    Case "EXR晩成"
                                        ATK_WK(StrengthOrder(0)) = ATK_WK(StrengthOrder(0)) + 6000
                                        ATK_WK(StrengthOrder(1)) = ATK_WK(StrengthOrder(1)) + 6000
                                        ATK_WK(StrengthOrder(2)) = ATK_WK(StrengthOrder(2)) + 6000
                                        If Chk_OnceATK.Checked Then
                                            Txt_Result.AppendText(ATK_Name(StrengthOrder(0)) + "_ATK+6000" & vbCrLf)
                                            Txt_Result.AppendText(ATK_Name(StrengthOrder(1)) + "_ATK+6000" & vbCrLf)
                                            Txt_Result.AppendText(ATK_Name(StrengthOrder(2)) + "_ATK+6000" & vbCrLf)
                                        End If
                                    Case "XXR"
                                        ATK_WK(StrengthOrder(0)) = ATK_WK(StrengthOrder(0)) + 8400
                                        ATK_WK(StrengthOrder(1)) = ATK_WK(StrengthOrder(1)) + 8400
                                        ATK_WK(StrengthOrder(2)) = ATK_WK(StrengthOrder(2)) + 8400
                                        If Chk_OnceATK.Checked Then
                                            Txt_Result.AppendText(ATK_Name(StrengthOrder(0)) + "_ATK+8400" & vbCrLf)
                                            Txt_Result.AppendText(ATK_Name(StrengthOrder(1)) + "_ATK+8400" & vbCrLf)
                                            Txt_Result.AppendText(ATK_Name(StrengthOrder(2)) + "_ATK+8400" & vbCrLf)
                                        End If
                                End Select

                            Case "D"
                                Select Case Cmb_StrikerD_SkillSelect.Text
                                    Case "SR"
                                        ATK_WK(LoopCount2) = ATK_WK(LoopCount2) + 1400
                                        If Chk_OnceATK.Checked Then
                                            Txt_Result.AppendText(ATK_Name(LoopCount2) + "_ATK+1400" & vbCrLf)
                                        End If
                                    Case "SR晩成"
                                        ATK_WK(StrengthOrder(0)) = ATK_WK(StrengthOrder(0)) + 1400
                                        ATK_WK(StrengthOrder(1)) = ATK_WK(StrengthOrder(1)) + 1400
                                        If Chk_OnceATK.Checked Then
                                            Txt_Result.AppendText(ATK_Name(StrengthOrder(0)) + "_ATK+1400" & vbCrLf)
                                            Txt_Result.AppendText(ATK_Name(StrengthOrder(1)) + "_ATK+1400" & vbCrLf)
                                        End If
                                    Case "UR"
                                        ATK_WK(StrengthOrder(0)) = ATK_WK(StrengthOrder(0)) + 2400
                                        ATK_WK(StrengthOrder(1)) = ATK_WK(StrengthOrder(1)) + 2400
                                        If Chk_OnceATK.Checked Then
                                            Txt_Result.AppendText(ATK_Name(StrengthOrder(0)) + "_ATK+2400" & vbCrLf)
                                            Txt_Result.AppendText(ATK_Name(StrengthOrder(1)) + "_ATK+2400" & vbCrLf)
                                        End If
                                    Case "EXR"
                                        ATK_WK(StrengthOrder(0)) = ATK_WK(StrengthOrder(0)) + 4800
                                        ATK_WK(StrengthOrder(1)) = ATK_WK(StrengthOrder(1)) + 4800
                                        ATK_WK(StrengthOrder(2)) = ATK_WK(StrengthOrder(2)) + 4800
                                        If Chk_OnceATK.Checked Then
                                            Txt_Result.AppendText(ATK_Name(StrengthOrder(0)) + "_ATK+4800" & vbCrLf)
                                            Txt_Result.AppendText(ATK_Name(StrengthOrder(1)) + "_ATK+4800" & vbCrLf)
                                            Txt_Result.AppendText(ATK_Name(StrengthOrder(2)) + "_ATK+4800" & vbCrLf)
                                        End If
                                    Case "EXR晩成"
                                        ATK_WK(StrengthOrder(0)) = ATK_WK(StrengthOrder(0)) + 6000
                                        ATK_WK(StrengthOrder(1)) = ATK_WK(StrengthOrder(1)) + 6000
                                        ATK_WK(StrengthOrder(2)) = ATK_WK(StrengthOrder(2)) + 6000
                                        If Chk_OnceATK.Checked Then
                                            Txt_Result.AppendText(ATK_Name(StrengthOrder(0)) + "_ATK+6000" & vbCrLf)
                                            Txt_Result.AppendText(ATK_Name(StrengthOrder(1)) + "_ATK+6000" & vbCrLf)
                                            Txt_Result.AppendText(ATK_Name(StrengthOrder(2)) + "_ATK+6000" & vbCrLf)
                                        End If
                                    Case "XXR"
                                        ATK_WK(StrengthOrder(0)) = ATK_WK(StrengthOrder(0)) + 8400
                                        ATK_WK(StrengthOrder(1)) = ATK_WK(StrengthOrder(1)) + 8400
                                        ATK_WK(StrengthOrder(2)) = ATK_WK(StrengthOrder(2)) + 8400
                                        If Chk_OnceATK.Checked Then
                                            Txt_Result.AppendText(ATK_Name(StrengthOrder(0)) + "_ATK+8400" & vbCrLf)
                                            Txt_Result.AppendText(ATK_Name(StrengthOrder(1)) + "_ATK+8400" & vbCrLf)
                                            Txt_Result.AppendText(ATK_Name(StrengthOrder(2)) + "_ATK+8400" & vbCrLf)
                                        End If
                                End Select

                            Case "E"
                                Select Case Cmb_StrikerE_SkillSelect.Text
                                    Case "SR"
                                        ATK_WK(LoopCount2) = ATK_WK(LoopCount2) + 1400
                                        If Chk_OnceATK.Checked Then
                                            Txt_Result.AppendText(ATK_Name(LoopCount2) + "_ATK+1400" & vbCrLf)
                                        End If
                                    Case "SR晩成"
                                        ATK_WK(StrengthOrder(0)) = ATK_WK(StrengthOrder(0)) + 1400
                                        ATK_WK(StrengthOrder(1)) = ATK_WK(StrengthOrder(1)) + 1400
                                        If Chk_OnceATK.Checked Then
                                            Txt_Result.AppendText(ATK_Name(StrengthOrder(0)) + "_ATK+1400" & vbCrLf)
                                            Txt_Result.AppendText(ATK_Name(StrengthOrder(1)) + "_ATK+1400" & vbCrLf)
                                        End If
                                    Case "UR"
                                        ATK_WK(StrengthOrder(0)) = ATK_WK(StrengthOrder(0)) + 2400
                                        ATK_WK(StrengthOrder(1)) = ATK_WK(StrengthOrder(1)) + 2400
                                        If Chk_OnceATK.Checked Then
                                            Txt_Result.AppendText(ATK_Name(StrengthOrder(0)) + "_ATK+2400" & vbCrLf)
                                            Txt_Result.AppendText(ATK_Name(StrengthOrder(1)) + "_ATK+2400" & vbCrLf)
                                        End If
                                    Case "EXR"
                                        ATK_WK(StrengthOrder(0)) = ATK_WK(StrengthOrder(0)) + 4800
                                        ATK_WK(StrengthOrder(1)) = ATK_WK(StrengthOrder(1)) + 4800
                                        ATK_WK(StrengthOrder(2)) = ATK_WK(StrengthOrder(2)) + 4800
                                        If Chk_OnceATK.Checked Then
                                            Txt_Result.AppendText(ATK_Name(StrengthOrder(0)) + "_ATK+4800" & vbCrLf)
                                            Txt_Result.AppendText(ATK_Name(StrengthOrder(1)) + "_ATK+4800" & vbCrLf)
                                            Txt_Result.AppendText(ATK_Name(StrengthOrder(2)) + "_ATK+4800" & vbCrLf)
                                        End If
                                    Case "EXR晩成"
                                        ATK_WK(StrengthOrder(0)) = ATK_WK(StrengthOrder(0)) + 6000
                                        ATK_WK(StrengthOrder(1)) = ATK_WK(StrengthOrder(1)) + 6000
                                        ATK_WK(StrengthOrder(2)) = ATK_WK(StrengthOrder(2)) + 6000
                                        If Chk_OnceATK.Checked Then
                                            Txt_Result.AppendText(ATK_Name(StrengthOrder(0)) + "_ATK+6000" & vbCrLf)
                                            Txt_Result.AppendText(ATK_Name(StrengthOrder(1)) + "_ATK+6000" & vbCrLf)
                                            Txt_Result.AppendText(ATK_Name(StrengthOrder(2)) + "_ATK+6000" & vbCrLf)
                                        End If
                                    Case "XXR"
                                        ATK_WK(StrengthOrder(0)) = ATK_WK(StrengthOrder(0)) + 8400
                                        ATK_WK(StrengthOrder(1)) = ATK_WK(StrengthOrder(1)) + 8400
                                        ATK_WK(StrengthOrder(2)) = ATK_WK(StrengthOrder(2)) + 8400
                                        If Chk_OnceATK.Checked Then
                                            Txt_Result.AppendText(ATK_Name(StrengthOrder(0)) + "_ATK+8400" & vbCrLf)
                                            Txt_Result.AppendText(ATK_Name(StrengthOrder(1)) + "_ATK+8400" & vbCrLf)
                                            Txt_Result.AppendText(ATK_Name(StrengthOrder(2)) + "_ATK+8400" & vbCrLf)
                                        End If
                                End Select
                        End Select
                    End If
                Next
            End If

            '戦闘開始　##################################################################################################################################
            HP_WK = 10

            ' Battle_Damage collects this battle's total damage from strikers and assists alike; it
            ' is the value reported per battle.
            Battle_Damage = 0
            ' The chain starts at 0 in every battle. HP only drops in branches that also zero the
            ' chain, so a battle always ends with no chain left to bank and ComboCount holds every
            ' combo that succeeded.
            Combo_Chain = 0

            ' The battle header separates the setup log from the attack lines that follow.
            If Chk_OnceATK.Checked Then
                Txt_Result.AppendText("◆戦闘開始◆" & vbCrLf)
            End If

            ' Each pass is one round in which slots 0 to 4 attack in that order. The only exit is
            ' HP_WK reaching zero, which happens after the tenth counterattack since HP_WK was set
            ' to 10 just above. A slot whose combo rate is 100 or more never takes a
            ' counterattack, so the loop relies on some roll failing or on the chain cap.
            Do While True
                ' Messages are pumped once per round, and rounds repeat until HP_WK reaches 0.
                My.Application.DoEvents()

                '先制攻撃 ここにヘルパースキルの1,2回目の抽選
                For LoopCount2 As Integer = 0 To 4
                    ' The assists attack once per round, just before the partner's slot attacks,
                    ' and only then.
                    If Partner_Slot(LoopCount2) Then
                        ' Crit chances are whole percents compared with Rand.Next(100), 0 to 99. A
                        ' chance of 100 or more always crits, and 0 or less never does. Assist
                        ' crits count toward CriticalCount as well.
                        If Rand.Next(100) < Assist_Critical(0) Then
                            ' Battle_Damage is an Integer, so each Double sum is converted back on
                            ' assignment, and VB rounds a half to the even neighbour. Example:
                            ' with 12345 ATK the crit is 18517.5. From a total of 0 this gives
                            ' 18518, but from a total of 1 it gives 18518 again, so only 18517 is
                            ' added. The log line always shows CInt(18517.5) = 18518, so the
                            ' logged hits can differ from the total by one.
                            Battle_Damage = Battle_Damage + (Assist_ATK(0) * 1.5)
                            ' Assist and striker crits share this counter, so the per-battle
                            ' figure cannot tell them apart.
                            CriticalCount = CriticalCount + 1
                            If Chk_OnceATK.Checked Then
                                Txt_Result.AppendText(TrgAssistName(0) + "：Crt_Ast" & vbCrLf)
                                Txt_Result.AppendText(CInt(Assist_ATK(0) * 1.5) & vbCrLf)
                            End If
                        Else
                            ' A normal assist hit adds Assist_ATK unchanged. Assist hits never
                            ' roll a combo and never cost HP, so they add damage without
                            ' shortening the battle.
                            Battle_Damage = Battle_Damage + Assist_ATK(0)
                            If Chk_OnceATK.Checked Then
                                Txt_Result.AppendText(TrgAssistName(0) + "：Ast" & vbCrLf)
                                Txt_Result.AppendText(Assist_ATK(0) & vbCrLf)
                            End If
                        End If

                        ' "#" in TrgAssist(1) means no second assist was drawn for this battle.
                        If Not TrgAssist(1) = "#" Then
                            ' The second assist rolls its own crit, separately from the first;
                            ' with both chances at 10, both crit in the same round about once in a
                            ' hundred rounds.
                            If Rand.Next(100) < Assist_Critical(1) Then
                                Battle_Damage = Battle_Damage + (Assist_ATK(1) * 1.5)
                                CriticalCount = CriticalCount + 1
                                If Chk_OnceATK.Checked Then
                                    Txt_Result.AppendText(TrgAssistName(1) + "：Crt_Ast" & vbCrLf)
                                    Txt_Result.AppendText(CInt(Assist_ATK(1) * 1.5) & vbCrLf)
                                End If
                            Else
                                Battle_Damage = Battle_Damage + Assist_ATK(1)
                                If Chk_OnceATK.Checked Then
                                    Txt_Result.AppendText(TrgAssistName(1) + "：Ast" & vbCrLf)
                                    Txt_Result.AppendText(Assist_ATK(1) & vbCrLf)
                                End If
                            End If
                        End If
                    End If

                    ' Striker crits use the slot's final critical rate, which includes its base,
                    ' the global buffs and the rolled ability.
                    If Rand.Next(100) < Rate_Critical(LoopCount2) Then
                        ' A striker crit multiplies by 1.5 plus CriticalUp as a percent; "/" is
                        ' floating division, so small values still count. Example: ATK 20000 with
                        ' CriticalUp 20 gives 20000 × 1.7 = 34000. The same rounding as the
                        ' assist hits applies when this is added to the Integer total.
                        Battle_Damage = Battle_Damage + (ATK_WK(LoopCount2) * (1.5 + (CriticalUp(LoopCount2) / 100)))
                        ' Each striker crit adds one to CriticalCount, the same counter the
                        ' assists use.
                        CriticalCount = CriticalCount + 1
                        If Chk_OnceATK.Checked Then
                            Txt_Result.AppendText(ATK_Name(LoopCount2) + "：Crt_ATK" & vbCrLf)
                            Txt_Result.AppendText(CInt(ATK_WK(LoopCount2) * (1.5 + (CriticalUp(LoopCount2) / 100))) & vbCrLf)
                        End If
                    Else
                        ' A normal hit adds ATK_WK exactly; both operands are Integers, so no
                        ' rounding happens here.
                        Battle_Damage = Battle_Damage + ATK_WK(LoopCount2)
                        If Chk_OnceATK.Checked Then
                            Txt_Result.AppendText(ATK_Name(LoopCount2) + "：ATK" & vbCrLf)
                            Txt_Result.AppendText(ATK_WK(LoopCount2) & vbCrLf)
                        End If
                    End If

                    ' The combo chain is capped at four. Once Combo_Chain reaches 4, the next
                    ' attacker still deals damage but rolls no combo: the chain is banked and a
                    ' counterattack is taken at once. Example: combos on slots 0–3 give Combo_Chain
                    ' 4, so slot 4 attacks, then 4 is added to ComboCount and HP_WK drops by one.
                    If Combo_Chain < 4 Then
                        ' A successful combo roll takes no counterattack. Combo_Chain is never reset
                        ' at the start of a round, so a chain carries from slot 4 into slot 0 of
                        ' the next round.
                        If Rand.Next(100) < Rate_Combo(LoopCount2) Then
                            ' Example: a combo chance of 35 (initial 10 plus rank A's 25) succeeds
                            ' on draws 0–34. Three successes in a row make Combo_Chain 3, and the
                            ' next failure banks those 3.
                            Combo_Chain = Combo_Chain + 1
                            If Chk_OnceATK.Checked Then
                                Txt_Result.AppendText("Combo!" & vbCrLf)
                            End If
                        Else
                            ' A failed roll banks the chain into ComboCount, clears it and costs
                            ' one counterattack. Adding zero when no chain was running would not
                            ' change ComboCount either.
                            If Combo_Chain > 0 Then
                                ' Every successful roll raises the chain by one and every chain is
                                ' banked in full, so ComboCount ends as the number of successful
                                ' combo rolls in the battle.
                                ComboCount = ComboCount + Combo_Chain
                            End If

                            ' After a failure the next attacker starts a new chain from 0.
                            Combo_Chain = 0
                            ' Every counterattack costs one of the 10 HP set above.
                            HP_WK = HP_WK - 1
                            ' Each counterattack gets its own log line, so counting them in the
                            ' log gives how many of the 10 HP have gone.
                            If Chk_OnceATK.Checked Then
                                Txt_Result.AppendText("▽反撃▽" & vbCrLf)
                            End If
                        End If
                    Else
                        ' This is reached only when the chain has hit its cap of 4, so exactly 4
                        ' is banked.
                        ComboCount = ComboCount + Combo_Chain
                        Combo_Chain = 0
                        ' Both kinds of counterattack, a failed roll and a capped chain, cost
                        ' exactly one HP. Example: with every combo chance at 0 each attack draws
                        ' a counterattack, so a battle is exactly ten striker attacks, slots 0–4
                        ' twice, with the assists attacking twice and ComboCount 0.
                        HP_WK = HP_WK - 1
                        If Chk_OnceATK.Checked Then
                            Txt_Result.AppendText("▽反撃▽" & vbCrLf)
                        End If
                    End If

                    ' HP is checked after every slot, so a battle can stop in the middle of a
                    ' round, and later slots do not attack. Exit Do leaves the enclosing Do While
                    ' True even though it sits inside the For, because a For is not a Do.
                    If HP_WK <= 0 Then
                        ' The closing lines appear only in single-battle mode; multi-battle mode
                        ' records the same counts in the table instead.
                        If Chk_OnceATK.Checked Then
                            Txt_Result.AppendText("◆戦闘終了◆" + vbCrLf)
                            ' The battle's combo and crit counts end the log, with no line break
                            ' after them.
                            Txt_Result.AppendText("Combo：" & ComboCount _
                                            & "_Critical：" & CriticalCount)
                        End If
                        Exit Do
                    End If

                Next

            Loop
            '戦闘終了　##################################################################################################################################


            If Chk_OnceATK.Checked = False Then
                ' "00000000,0" pads to at least nine digits with group separators from the current
                ' culture. Example: 1234567 becomes "001,234,567".
                SB.Append(Battle_Damage.ToString("00000000,0"))
                ' Battle total, combo count and crit count are separated by tabs, one battle per
                ' line.
                SB.Append(vbTab)
                ' "00" pads to two digits, so 3 becomes "03", while 123 stays at three digits.
                SB.Append(ComboCount.ToString("00"))
                SB.Append(vbTab)
                SB.Append(CriticalCount.ToString("00"))
                ' Each battle's line ends with a CRLF, so multi-battle mode builds 5000 lines
                ' before Txt_Result is set once at the end.
                SB.Append(vbCrLf)
            End If


            ' In single-battle mode this single total is also the average shown.
            HP_SUM = HP_SUM + Battle_Damage

            ' Both comparisons use this battle's Integer total; in single-battle mode they still
            ' run, but the results are never shown.
            If HP_MAX < Battle_Damage Then
                HP_MAX = Battle_Damage
            End If

            ' A total at or above 999,999,999 would never replace the starting minimum.
            If HP_MIN > Battle_Damage Then
                ' In multi-battle mode the minimum shown is the lowest of the 5000 battle totals.
                HP_MIN = Battle_Damage
            End If

        Next

        ' The division is by the battle count, 1 or 5000, and VB "/" gives a Double. Example: a
        ' sum of 1,250,000,000 over 5000 battles shows "250,000".
        Lbl_Result_Ave.Text = (HP_SUM / (EndLoopCount + 1)).ToString("#,0")

        ' Single-battle mode keeps the appended log and leaves the maximum and minimum at "---".
        If Chk_OnceATK.Checked = False Then
            ' The whole table replaces the box's text in one assignment rather than 5000 appends;
            ' single-battle mode skips this, so its appended log stays.
            Txt_Result.Text = SB.ToString
            ' Maximum and minimum come only from this run, because HP_MAX and HP_MIN are locals
            ' set afresh on every click.
            Lbl_Result_Max.Text = HP_MAX.ToString("#,0")
            Lbl_Result_Min.Text = HP_MIN.ToString("#,0")
        End If

        'フォーム再描画のタイミングを取る
        Me.Enabled = True

        'プログレスバー終了
        Lbl_ATK_Now.Visible = False
        ' The bars are hidden again only after the results are written and the form is re-enabled.
        PrgrsBar_ATK1.Visible = False
        PrgrsBar_ATK2.Visible = False

        ' Debug.Print compiles only when DEBUG is defined, so the start and end times appear in
        ' debug builds only.
        Debug.Print("END__" + Now.ToString("HH:mm:ss"))

    End Sub

#End Region

End Class
