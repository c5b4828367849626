' Validates the numeric inputs on the main form before they are used, one text box at a time in a
' fixed order. At the first text box whose content IsNumeric rejects, it shows an information
' message box naming that field and returns that field's integer code. Later fields are not
' examined on that call. If every field passes, it returns 0. No values are parsed or stored here:
' the method only reads the Text of the form's text boxes and reports the first failure, so
' converting the inputs is left to other code.
Partial Public Class Frm_Main
    Inherits Form

    ''' <summary>
    ''' Gets its result from a chain of 59 independent IsNumeric checks, each of which returns
    ''' immediately on failure. The result is therefore the code of the earliest bad field in this
    ''' order, not of the most important one or of every bad one. Zero means success. Because the
    ''' lowest field code is 10, zero never collides with a field.
    ''' </summary>
    Private Function Function_ChkValue() As Integer

        ' Global fields use codes 10 and 11. Codes are unique across the whole
        ' method, so the returned value alone identifies the field.
        If IsNumeric(Txt_All_CriticalBuff.Text) = False Then
            ' Passing Me makes the form the owner of the box. The box is modal, so the Return
            ' below runs only after the user dismisses it. Every failure uses the same caption, so
            ' only the message text tells the user which field to fix.
            MessageBox.Show(Me, "全体CriticalBuffを確認してください", "入力エラー", MessageBoxButtons.OK, MessageBoxIcon.Information)
            ' Returning here skips every later check. At most one message is shown per call, even
            ' when several fields are bad.
            Return 10
        End If

        ' IsNumeric returns False for an empty string, so a blank field fails just like text such
        ' as "abc". It does not test sign, range or whole-number form, so values such as -5 or 1.5
        ' pass.
        If IsNumeric(Txt_All_ComboBuff.Text) = False Then
            MessageBox.Show(Me, "全体ComboBuffを確認してください", "入力エラー", MessageBoxButtons.OK, MessageBoxIcon.Information)
            Return 11
        End If
        ' Each striker has a block that starts 10 above the previous one: A at 20, B at
        ' 30, C at 40, D at 50, E at 60. Inside a block, offset 0 is ATK, 1 is
        ' CriticalBuff, 2 is ComboBuff, and 3 to 7 are the five abilities. For example, Striker C
        ' Ability_3 is 40 + 5 = 45.
        If IsNumeric(Txt_StrikerA_ATK.Text) = False Then
            ' Order example: if Txt_All_ComboBuff is blank and Striker A ATK is also blank, the
            ' call returns 11. The user sees the ATK message only on a later call, after fixing
            ' ComboBuff.
            MessageBox.Show(Me, "Striker_A ATKを確認してください", "入力エラー", MessageBoxButtons.OK, MessageBoxIcon.Information)
            Return 20
        End If

        If IsNumeric(Txt_StrikerA_CriticalBuff.Text) = False Then
            MessageBox.Show(Me, "Striker_A CriticalBuffを確認してください", "入力エラー", MessageBoxButtons.OK, MessageBoxIcon.Information)
            Return 21
        End If

        If IsNumeric(Txt_StrikerA_ComboBuff.Text) = False Then
            MessageBox.Show(Me, "Striker_A ComboBuffを確認してください", "入力エラー", MessageBoxButtons.OK, MessageBoxIcon.Information)
            Return 22
        End If
        ' The text boxes are numbered from 0 while the messages say Ability_1 to Ability_5.
        ' AbiValueN therefore takes code block + 3 + N. For example, Striker A AbiValue4 is 20 + 3
        ' + 4 = 27.
        If IsNumeric(Txt_StrikerA_AbiValue0.Text) = False Then
            MessageBox.Show(Me, "Striker_A Ability_1を確認してください", "入力エラー", MessageBoxButtons.OK, MessageBoxIcon.Information)
            Return 23
        End If
        If IsNumeric(Txt_StrikerA_AbiValue1.Text) = False Then
            MessageBox.Show(Me, "Striker_A Ability_2を確認してください", "入力エラー", MessageBoxButtons.OK, MessageBoxIcon.Information)
            Return 24
        End If
        If IsNumeric(Txt_StrikerA_AbiValue2.Text) = False Then
            MessageBox.Show(Me, "Striker_A Ability_3を確認してください", "入力エラー", MessageBoxButtons.OK, MessageBoxIcon.Information)
            Return 25
        End If
        If IsNumeric(Txt_StrikerA_AbiValue3.Text) = False Then
            MessageBox.Show(Me, "Striker_A Ability_4を確認してください", "入力エラー", MessageBoxButtons.OK, MessageBoxIcon.Information)
            Return 26
        End If
        If IsNumeric(Txt_StrikerA_AbiValue4.Text) = False Then
            MessageBox.Show(Me, "Striker_A Ability_5を確認してください", "入力エラー", MessageBoxButtons.OK, MessageBoxIcon.Information)
            ' Offsets 8 and 9 are never used inside a block, so codes 28 and 29 (and 38, 39 and so
            ' on) are never returned.
            Return 27
        End If


        ' Same layout as Striker A, shifted up by 10: 30 to 37.
        If IsNumeric(Txt_StrikerB_ATK.Text) = False Then
            ' Blocks are checked strictly in letter order. If Striker A Ability_5 and Striker B
            ' ATK are both blank, 27 is returned, not 30.
            MessageBox.Show(Me, "Striker_B ATKを確認してください", "入力エラー", MessageBoxButtons.OK, MessageBoxIcon.Information)
            Return 30
        End If

        If IsNumeric(Txt_StrikerB_CriticalBuff.Text) = False Then
            MessageBox.Show(Me, "Striker_B CriticalBuffを確認してください", "入力エラー", MessageBoxButtons.OK, MessageBoxIcon.Information)
            Return 31
        End If

        If IsNumeric(Txt_StrikerB_ComboBuff.Text) = False Then
            MessageBox.Show(Me, "Striker_B ComboBuffを確認してください", "入力エラー", MessageBoxButtons.OK, MessageBoxIcon.Information)
            Return 32
        End If
        If IsNumeric(Txt_StrikerB_AbiValue0.Text) = False Then
            MessageBox.Show(Me, "Striker_B Ability_1を確認してください", "入力エラー", MessageBoxButtons.OK, MessageBoxIcon.Information)
            Return 33
        End If
        If IsNumeric(Txt_StrikerB_AbiValue1.Text) = False Then
            MessageBox.Show(Me, "Striker_B Ability_2を確認してください", "入力エラー", MessageBoxButtons.OK, MessageBoxIcon.Information)
            Return 34
        End If
        If IsNumeric(Txt_StrikerB_AbiValue2.Text) = False Then
            MessageBox.Show(Me, "Striker_B Ability_3を確認してください", "入力エラー", MessageBoxButtons.OK, MessageBoxIcon.Information)
            Return 35
        End If
        If IsNumeric(Txt_StrikerB_AbiValue3.Text) = False Then
            MessageBox.Show(Me, "Striker_B Ability_4を確認してください", "入力エラー", MessageBoxButtons.OK, MessageBoxIcon.Information)
            Return 36
        End If
        If IsNumeric(Txt_StrikerB_AbiValue4.Text) = False Then
            MessageBox.Show(Me, "Striker_B Ability_5を確認してください", "入力エラー", MessageBoxButtons.OK, MessageBoxIcon.Information)
            Return 37
        End If


        ' Same layout again, covering 40 to 47.
        If IsNumeric(Txt_StrikerC_ATK.Text) = False Then
            ' For the striker blocks, integer division of the code by 10 gives 2 to 6 for A to E,
            ' and code Mod 10 gives the field offset. For example, 45 gives 4 (C) and 5
            ' (Ability_3). This only holds from 20 to 67.
            MessageBox.Show(Me, "Striker_C ATKを確認してください", "入力エラー", MessageBoxButtons.OK, MessageBoxIcon.Information)
            Return 40
        End If

        If IsNumeric(Txt_StrikerC_CriticalBuff.Text) = False Then
            MessageBox.Show(Me, "Striker_C CriticalBuffを確認してください", "入力エラー", MessageBoxButtons.OK, MessageBoxIcon.Information)
            Return 41
        End If

        If IsNumeric(Txt_StrikerC_ComboBuff.Text) = False Then
            MessageBox.Show(Me, "Striker_C ComboBuffを確認してください", "入力エラー", MessageBoxButtons.OK, MessageBoxIcon.Information)
            Return 42
        End If

        If IsNumeric(Txt_StrikerC_AbiValue0.Text) = False Then
            MessageBox.Show(Me, "Striker_C Ability_1を確認してください", "入力エラー", MessageBoxButtons.OK, MessageBoxIcon.Information)
            Return 43
        End If
        If IsNumeric(Txt_StrikerC_AbiValue1.Text) = False Then
            MessageBox.Show(Me, "Striker_C Ability_2を確認してください", "入力エラー", MessageBoxButtons.OK, MessageBoxIcon.Information)
            Return 44
        End If
        If IsNumeric(Txt_StrikerC_AbiValue2.Text) = False Then
            MessageBox.Show(Me, "Striker_C Ability_3を確認してください", "入力エラー", MessageBoxButtons.OK, MessageBoxIcon.Information)
            Return 45
        End If
        If IsNumeric(Txt_StrikerC_AbiValue3.Text) = False Then
            MessageBox.Show(Me, "Striker_C Ability_4を確認してください", "入力エラー", MessageBoxButtons.OK, MessageBoxIcon.Information)
            Return 46
        End If
        If IsNumeric(Txt_StrikerC_AbiValue4.Text) = False Then
            MessageBox.Show(Me, "Striker_C Ability_5を確認してください", "入力エラー", MessageBoxButtons.OK, MessageBoxIcon.Information)
            Return 47
        End If

        ' Same layout again, covering 50 to 57.
        If IsNumeric(Txt_StrikerD_ATK.Text) = False Then
            ' Striker D uses the same pattern: 52 is Mod 10 = 2, which is ComboBuff, and 56 is
            ' offset 6, which is AbiValue3 shown as Ability_4.
            MessageBox.Show(Me, "Striker_D ATKを確認してください", "入力エラー", MessageBoxButtons.OK, MessageBoxIcon.Information)
            Return 50
        End If

        If IsNumeric(Txt_StrikerD_CriticalBuff.Text) = False Then
            MessageBox.Show(Me, "Striker_D CriticalBuffを確認してください", "入力エラー", MessageBoxButtons.OK, MessageBoxIcon.Information)
            Return 51
        End If

        If IsNumeric(Txt_StrikerD_ComboBuff.Text) = False Then
            MessageBox.Show(Me, "Striker_D ComboBuffを確認してください", "入力エラー", MessageBoxButtons.OK, MessageBoxIcon.Information)
            Return 52
        End If

        If IsNumeric(Txt_StrikerD_AbiValue0.Text) = False Then
            MessageBox.Show(Me, "Striker_D Ability_1を確認してください", "入力エラー", MessageBoxButtons.OK, MessageBoxIcon.Information)
            Return 53
        End If
        If IsNumeric(Txt_StrikerD_AbiValue1.Text) = False Then
            MessageBox.Show(Me, "Striker_D Ability_2を確認してください", "入力エラー", MessageBoxButtons.OK, MessageBoxIcon.Information)
            Return 54
        End If
        If IsNumeric(Txt_StrikerD_AbiValue2.Text) = False Then
            MessageBox.Show(Me, "Striker_D Ability_3を確認してください", "入力エラー", MessageBoxButtons.OK, MessageBoxIcon.Information)
            Return 55
        End If
        If IsNumeric(Txt_StrikerD_AbiValue3.Text) = False Then
            MessageBox.Show(Me, "Striker_D Ability_4を確認してください", "入力エラー", MessageBoxButtons.OK, MessageBoxIcon.Information)
            Return 56
        End If
        If IsNumeric(Txt_StrikerD_AbiValue4.Text) = False Then
            MessageBox.Show(Me, "Striker_D Ability_5を確認してください", "入力エラー", MessageBoxButtons.OK, MessageBoxIcon.Information)
            Return 57
        End If

        ' Same layout again, covering 60 to 67.
        If IsNumeric(Txt_StrikerE_ATK.Text) = False Then
            ' The last block ends at 67, so 68 and 69 are never returned before the assist group
            ' starts.
            MessageBox.Show(Me, "Striker_E ATKを確認してください", "入力エラー", MessageBoxButtons.OK, MessageBoxIcon.Information)
            Return 60
        End If

        If IsNumeric(Txt_StrikerE_CriticalBuff.Text) = False Then
            MessageBox.Show(Me, "Striker_E CriticalBuffを確認してください", "入力エラー", MessageBoxButtons.OK, MessageBoxIcon.Information)
            Return 61
        End If

        If IsNumeric(Txt_StrikerE_ComboBuff.Text) = False Then
            MessageBox.Show(Me, "Striker_E ComboBuffを確認してください", "入力エラー", MessageBoxButtons.OK, MessageBoxIcon.Information)
            Return 62
        End If

        If IsNumeric(Txt_StrikerE_AbiValue0.Text) = False Then
            MessageBox.Show(Me, "Striker_E Ability_1を確認してください", "入力エラー", MessageBoxButtons.OK, MessageBoxIcon.Information)
            Return 63
        End If
        If IsNumeric(Txt_StrikerE_AbiValue1.Text) = False Then
            MessageBox.Show(Me, "Striker_E Ability_2を確認してください", "入力エラー", MessageBoxButtons.OK, MessageBoxIcon.Information)
            Return 64
        End If
        If IsNumeric(Txt_StrikerE_AbiValue2.Text) = False Then
            MessageBox.Show(Me, "Striker_E Ability_3を確認してください", "入力エラー", MessageBoxButtons.OK, MessageBoxIcon.Information)
            Return 65
        End If
        If IsNumeric(Txt_StrikerE_AbiValue3.Text) = False Then
            MessageBox.Show(Me, "Striker_E Ability_4を確認してください", "入力エラー", MessageBoxButtons.OK, MessageBoxIcon.Information)
            Return 66
        End If
        If IsNumeric(Txt_StrikerE_AbiValue4.Text) = False Then
            MessageBox.Show(Me, "Striker_E Ability_5を確認してください", "入力エラー", MessageBoxButtons.OK, MessageBoxIcon.Information)
            Return 67
        End If


        ' The assist group starts at 70. The second-assist rate comes first, and assists A
        ' to E follow at 71 to 75.
        If IsNumeric(Txt_2ndAssistRate.Text) = False Then
            ' The rate field is only checked for being numeric. A value such as 150 or -1 passes
            ' here, and any range rule would have to be applied where the value is used.
            MessageBox.Show(Me, "Assist2人目参戦率を確認してください", "入力エラー", MessageBoxButtons.OK, MessageBoxIcon.Information)
            Return 70
        End If

        ' Each assist has only an ATK field checked here, so the assist letter is code − 70: A is
        ' 71 and E is 75. Codes 76 to 79 are never returned.
        If IsNumeric(Txt_AssistA_ATK.Text) = False Then
            MessageBox.Show(Me, "Assist_A ATKを確認してください", "入力エラー", MessageBoxButtons.OK, MessageBoxIcon.Information)
            Return 71
        End If
        If IsNumeric(Txt_AssistB_ATK.Text) = False Then
            MessageBox.Show(Me, "Assist_B ATKを確認してください", "入力エラー", MessageBoxButtons.OK, MessageBoxIcon.Information)
            Return 72
        End If
        If IsNumeric(Txt_AssistC_ATK.Text) = False Then
            MessageBox.Show(Me, "Assist_C ATKを確認してください", "入力エラー", MessageBoxButtons.OK, MessageBoxIcon.Information)
            Return 73
        End If
        If IsNumeric(Txt_AssistD_ATK.Text) = False Then
            MessageBox.Show(Me, "Assist_D ATKを確認してください", "入力エラー", MessageBoxButtons.OK, MessageBoxIcon.Information)
            Return 74
        End If
        If IsNumeric(Txt_AssistE_ATK.Text) = False Then
            MessageBox.Show(Me, "Assist_E ATKを確認してください", "入力エラー", MessageBoxButtons.OK, MessageBoxIcon.Information)
            Return 75
        End If
        ' The rate and initial-value fields run from 80 upward. They are checked only after
        ' every striker and assist field has passed, so a bad value here is reported only once all
        ' the earlier fields are numeric.
        If IsNumeric(Txt_PartnerRate.Text) = False Then
            ' Like every other check, this accepts any text that IsNumeric can read as a number,
            ' with no bound. A rate entered as 0 or above 100 passes.
            MessageBox.Show(Me, "Partner攻撃順抽選確率を確認してください", "入力エラー", MessageBoxButtons.OK, MessageBoxIcon.Information)
            Return 80
        End If
        ' The Striker initial Critical and Combo fields take 81 and 82, in that order. If both are
        ' blank, only 81 is reported.
        If IsNumeric(Txt_Initial_Critical_Striker.Text) = False Then
            MessageBox.Show(Me, "Striker初期Criticalを確認してください", "入力エラー", MessageBoxButtons.OK, MessageBoxIcon.Information)
            Return 81
        End If
        If IsNumeric(Txt_Initial_Combo_Striker.Text) = False Then
            MessageBox.Show(Me, "Striker初期Comboを確認してください", "入力エラー", MessageBoxButtons.OK, MessageBoxIcon.Information)
            Return 82
        End If
        ' 83 directly follows the two Striker initial fields. This field is checked after them
        ' even though it belongs to the assist side.
        If IsNumeric(Txt_Initia_Critical_Assist.Text) = False Then
            MessageBox.Show(Me, "Assist初期Criticalを確認してください", "入力エラー", MessageBoxButtons.OK, MessageBoxIcon.Information)
            Return 83
        End If

        ' The two skill rates take consecutive codes, 84 for once and 85 for 2times.
        If IsNumeric(Txt_Skill_once_Rate.Text) = False Then
            ' Both skill rates are checked only after the partner rate and initial values have
            ' passed. A bad once-rate is not reported while, for example, code 81 still fails.
            MessageBox.Show(Me, "スキル発動 確率(once)を確認してください", "入力エラー", MessageBoxButtons.OK, MessageBoxIcon.Information)
            Return 84
        End If


        If IsNumeric(Txt_Skill_2times_Rate.Text) = False Then
            MessageBox.Show(Me, "スキル発動 確率(2times)を確認してください", "入力エラー", MessageBoxButtons.OK, MessageBoxIcon.Information)
            Return 85
        End If
        ' The per-striker CriticalUp fields sit at 86 to 90, outside each striker's
        ' own block. A striker's codes are therefore not all in one range. Adding a field should
        ' reuse no existing code.
        If IsNumeric(Txt_StrikerA_CriticalUp.Text) = False Then
            ' The CriticalUp code is 86 plus the striker's position counted from A = 0. For
            ' example, Striker D is 86 + 3 = 89. Unlike the block codes, integer division by 10
            ' gives 8 or 9 here, not the striker's block number.
            MessageBox.Show(Me, "StrikerA_Critical威力upを確認してください", "入力エラー", MessageBoxButtons.OK, MessageBoxIcon.Information)
            Return 86
        End If
        If IsNumeric(Txt_StrikerB_CriticalUp.Text) = False Then
            MessageBox.Show(Me, "StrikerB_Critical威力upを確認してください", "入力エラー", MessageBoxButtons.OK, MessageBoxIcon.Information)
            Return 87
        End If
        If IsNumeric(Txt_StrikerC_CriticalUp.Text) = False Then
            MessageBox.Show(Me, "StrikerC_Critical威力upを確認してください", "入力エラー", MessageBoxButtons.OK, MessageBoxIcon.Information)
            Return 88
        End If
        If IsNumeric(Txt_StrikerD_CriticalUp.Text) = False Then
            MessageBox.Show(Me, "StrikerD_Critical威力upを確認してください", "入力エラー", MessageBoxButtons.OK, MessageBoxIcon.Information)
            Return 89
        End If
        ' This is the last field check, so 90 is the highest code the method can return.
        If IsNumeric(Txt_StrikerE_CriticalUp.Text) = False Then
            MessageBox.Show(Me, "StrikerE_Critical威力upを確認してください", "入力エラー", MessageBoxButtons.OK, MessageBoxIcon.Information)
            Return 90
        End If
        ' Reached only when all 59 checks have passed, and no message box is shown on this path.
        ' Any nonzero result means at least one field failed and its message was already shown.
        Return 0
    End Function

End Class
