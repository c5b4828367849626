Partial Public Class Frm_Main
    Inherits Form

    ''' <summary>
    ''' Checks every numeric input box in a fixed order and stops at the first one that fails. It
    ''' shows a modal message naming that field, then returns its code. It returns 0 only when all
    ''' fields pass. Only the numeric form is tested. No range or sign check is made, so negative
    ''' values get through here.
    ''' </summary>
    Private Function Function_ChkValue() As Integer

        ' Global fields use codes &HA and &HB (10 and 11). Codes are unique across the whole
        ' method, so the returned value alone identifies the field.
        If IsNumeric(Txt_All_CriticalBuff.Text) = False Then
            MessageBox.Show(Me, "全体CriticalBuffを確認してください", "入力エラー", MessageBoxButtons.OK, MessageBoxIcon.Information)
            Return &HA
        End If

        If IsNumeric(Txt_All_ComboBuff.Text) = False Then
            MessageBox.Show(Me, "全体ComboBuffを確認してください", "入力エラー", MessageBoxButtons.OK, MessageBoxIcon.Information)
            Return &HB
        End If
        ' Each striker has a block that starts 10 (decimal) above the previous one: A at 20
        ' (&H14), B at 30, C at 40, D at 50, E at 60. Inside a block, offset 0 is ATK, 1 is
        ' CriticalBuff, 2 is ComboBuff, and 3 to 7 are the five abilities. For example, Striker C
        ' Ability_3 is 40 + 5 = 45 = &H2D.
        If IsNumeric(Txt_StrikerA_ATK.Text) = False Then
            MessageBox.Show(Me, "Striker_A ATKを確認してください", "入力エラー", MessageBoxButtons.OK, MessageBoxIcon.Information)
            Return &H14
        End If

        If IsNumeric(Txt_StrikerA_CriticalBuff.Text) = False Then
            MessageBox.Show(Me, "Striker_A CriticalBuffを確認してください", "入力エラー", MessageBoxButtons.OK, MessageBoxIcon.Information)
            Return &H15
        End If

        If IsNumeric(Txt_StrikerA_ComboBuff.Text) = False Then
            MessageBox.Show(Me, "Striker_A ComboBuffを確認してください", "入力エラー", MessageBoxButtons.OK, MessageBoxIcon.Information)
            Return &H16
        End If
        ' Control suffixes are zero-based but the messages are one-based, so AbiValue0 is reported
        ' as Ability_1 and AbiValue4 as Ability_5.
        If IsNumeric(Txt_StrikerA_AbiValue0.Text) = False Then
            MessageBox.Show(Me, "Striker_A Ability_1を確認してください", "入力エラー", MessageBoxButtons.OK, MessageBoxIcon.Information)
            Return &H17
        End If
        If IsNumeric(Txt_StrikerA_AbiValue1.Text) = False Then
            MessageBox.Show(Me, "Striker_A Ability_2を確認してください", "入力エラー", MessageBoxButtons.OK, MessageBoxIcon.Information)
            Return &H18
        End If
        If IsNumeric(Txt_StrikerA_AbiValue2.Text) = False Then
            MessageBox.Show(Me, "Striker_A Ability_3を確認してください", "入力エラー", MessageBoxButtons.OK, MessageBoxIcon.Information)
            Return &H19
        End If
        If IsNumeric(Txt_StrikerA_AbiValue3.Text) = False Then
            MessageBox.Show(Me, "Striker_A Ability_4を確認してください", "入力エラー", MessageBoxButtons.OK, MessageBoxIcon.Information)
            Return &H1A
        End If
        If IsNumeric(Txt_StrikerA_AbiValue4.Text) = False Then
            MessageBox.Show(Me, "Striker_A Ability_5を確認してください", "入力エラー", MessageBoxButtons.OK, MessageBoxIcon.Information)
            Return &H1B
        End If


        ' Same layout as Striker A, shifted up by 10: &H1E to &H25.
        If IsNumeric(Txt_StrikerB_ATK.Text) = False Then
            MessageBox.Show(Me, "Striker_B ATKを確認してください", "入力エラー", MessageBoxButtons.OK, MessageBoxIcon.Information)
            Return &H1E
        End If

        If IsNumeric(Txt_StrikerB_CriticalBuff.Text) = False Then
            MessageBox.Show(Me, "Striker_B CriticalBuffを確認してください", "入力エラー", MessageBoxButtons.OK, MessageBoxIcon.Information)
            Return &H1F
        End If

        If IsNumeric(Txt_StrikerB_ComboBuff.Text) = False Then
            MessageBox.Show(Me, "Striker_B ComboBuffを確認してください", "入力エラー", MessageBoxButtons.OK, MessageBoxIcon.Information)
            Return &H20
        End If
        If IsNumeric(Txt_StrikerB_AbiValue0.Text) = False Then
            MessageBox.Show(Me, "Striker_B Ability_1を確認してください", "入力エラー", MessageBoxButtons.OK, MessageBoxIcon.Information)
            Return &H21
        End If
        If IsNumeric(Txt_StrikerB_AbiValue1.Text) = False Then
            MessageBox.Show(Me, "Striker_B Ability_2を確認してください", "入力エラー", MessageBoxButtons.OK, MessageBoxIcon.Information)
            Return &H22
        End If
        If IsNumeric(Txt_StrikerB_AbiValue2.Text) = False Then
            MessageBox.Show(Me, "Striker_B Ability_3を確認してください", "入力エラー", MessageBoxButtons.OK, MessageBoxIcon.Information)
            Return &H23
        End If
        If IsNumeric(Txt_StrikerB_AbiValue3.Text) = False Then
            MessageBox.Show(Me, "Striker_B Ability_4を確認してください", "入力エラー", MessageBoxButtons.OK, MessageBoxIcon.Information)
            Return &H24
        End If
        If IsNumeric(Txt_StrikerB_AbiValue4.Text) = False Then
            MessageBox.Show(Me, "Striker_B Ability_5を確認してください", "入力エラー", MessageBoxButtons.OK, MessageBoxIcon.Information)
            Return &H25
        End If


        ' Same layout again, covering &H28 to &H2F.
        If IsNumeric(Txt_StrikerC_ATK.Text) = False Then
            MessageBox.Show(Me, "Striker_C ATKを確認してください", "入力エラー", MessageBoxButtons.OK, MessageBoxIcon.Information)
            Return &H28
        End If

        If IsNumeric(Txt_StrikerC_CriticalBuff.Text) = False Then
            MessageBox.Show(Me, "Striker_C CriticalBuffを確認してください", "入力エラー", MessageBoxButtons.OK, MessageBoxIcon.Information)
            Return &H29
        End If

        If IsNumeric(Txt_StrikerC_ComboBuff.Text) = False Then
            MessageBox.Show(Me, "Striker_C ComboBuffを確認してください", "入力エラー", MessageBoxButtons.OK, MessageBoxIcon.Information)
            Return &H2A
        End If

        If IsNumeric(Txt_StrikerC_AbiValue0.Text) = False Then
            MessageBox.Show(Me, "Striker_C Ability_1を確認してください", "入力エラー", MessageBoxButtons.OK, MessageBoxIcon.Information)
            Return &H2B
        End If
        If IsNumeric(Txt_StrikerC_AbiValue1.Text) = False Then
            MessageBox.Show(Me, "Striker_C Ability_2を確認してください", "入力エラー", MessageBoxButtons.OK, MessageBoxIcon.Information)
            Return &H2C
        End If
        If IsNumeric(Txt_StrikerC_AbiValue2.Text) = False Then
            MessageBox.Show(Me, "Striker_C Ability_3を確認してください", "入力エラー", MessageBoxButtons.OK, MessageBoxIcon.Information)
            Return &H2D
        End If
        If IsNumeric(Txt_StrikerC_AbiValue3.Text) = False Then
            MessageBox.Show(Me, "Striker_C Ability_4を確認してください", "入力エラー", MessageBoxButtons.OK, MessageBoxIcon.Information)
            Return &H2E
        End If
        If IsNumeric(Txt_StrikerC_AbiValue4.Text) = False Then
            MessageBox.Show(Me, "Striker_C Ability_5を確認してください", "入力エラー", MessageBoxButtons.OK, MessageBoxIcon.Information)
            Return &H2F
        End If

        ' Same layout again, covering &H32 to &H39.
        If IsNumeric(Txt_StrikerD_ATK.Text) = False Then
            MessageBox.Show(Me, "Striker_D ATKを確認してください", "入力エラー", MessageBoxButtons.OK, MessageBoxIcon.Information)
            Return &H32
        End If

        If IsNumeric(Txt_StrikerD_CriticalBuff.Text) = False Then
            MessageBox.Show(Me, "Striker_D CriticalBuffを確認してください", "入力エラー", MessageBoxButtons.OK, MessageBoxIcon.Information)
            Return &H33
        End If

        If IsNumeric(Txt_StrikerD_ComboBuff.Text) = False Then
            MessageBox.Show(Me, "Striker_D ComboBuffを確認してください", "入力エラー", MessageBoxButtons.OK, MessageBoxIcon.Information)
            Return &H34
        End If

        If IsNumeric(Txt_StrikerD_AbiValue0.Text) = False Then
            MessageBox.Show(Me, "Striker_D Ability_1を確認してください", "入力エラー", MessageBoxButtons.OK, MessageBoxIcon.Information)
            Return &H35
        End If
        If IsNumeric(Txt_StrikerD_AbiValue1.Text) = False Then
            MessageBox.Show(Me, "Striker_D Ability_2を確認してください", "入力エラー", MessageBoxButtons.OK, MessageBoxIcon.Information)
            Return &H36
        End If
        If IsNumeric(Txt_StrikerD_AbiValue2.Text) = False Then
            MessageBox.Show(Me, "Striker_D Ability_3を確認してください", "入力エラー", MessageBoxButtons.OK, MessageBoxIcon.Information)
            Return &H37
        End If
        If IsNumeric(Txt_StrikerD_AbiValue3.Text) = False Then
            MessageBox.Show(Me, "Striker_D Ability_4を確認してください", "入力エラー", MessageBoxButtons.OK, MessageBoxIcon.Information)
            Return &H38
        End If
        If IsNumeric(Txt_StrikerD_AbiValue4.Text) = False Then
            MessageBox.Show(Me, "Striker_D Ability_5を確認してください", "入力エラー", MessageBoxButtons.OK, MessageBoxIcon.Information)
            Return &H39
        End If

        ' Same layout again, covering &H3C to &H43.
        If IsNumeric(Txt_StrikerE_ATK.Text) = False Then
            MessageBox.Show(Me, "Striker_E ATKを確認してください", "入力エラー", MessageBoxButtons.OK, MessageBoxIcon.Information)
            Return &H3C
        End If

        If IsNumeric(Txt_StrikerE_CriticalBuff.Text) = False Then
            MessageBox.Show(Me, "Striker_E CriticalBuffを確認してください", "入力エラー", MessageBoxButtons.OK, MessageBoxIcon.Information)
            Return &H3D
        End If

        If IsNumeric(Txt_StrikerE_ComboBuff.Text) = False Then
            MessageBox.Show(Me, "Striker_E ComboBuffを確認してください", "入力エラー", MessageBoxButtons.OK, MessageBoxIcon.Information)
            Return &H3E
        End If

        If IsNumeric(Txt_StrikerE_AbiValue0.Text) = False Then
            MessageBox.Show(Me, "Striker_E Ability_1を確認してください", "入力エラー", MessageBoxButtons.OK, MessageBoxIcon.Information)
            Return &H3F
        End If
        If IsNumeric(Txt_StrikerE_AbiValue1.Text) = False Then
            MessageBox.Show(Me, "Striker_E Ability_2を確認してください", "入力エラー", MessageBoxButtons.OK, MessageBoxIcon.Information)
            Return &H40
        End If
        If IsNumeric(Txt_StrikerE_AbiValue2.Text) = False Then
            MessageBox.Show(Me, "Striker_E Ability_3を確認してください", "入力エラー", MessageBoxButtons.OK, MessageBoxIcon.Information)
            Return &H41
        End If
        If IsNumeric(Txt_StrikerE_AbiValue3.Text) = False Then
            MessageBox.Show(Me, "Striker_E Ability_4を確認してください", "入力エラー", MessageBoxButtons.OK, MessageBoxIcon.Information)
            Return &H42
        End If
        If IsNumeric(Txt_StrikerE_AbiValue4.Text) = False Then
            MessageBox.Show(Me, "Striker_E Ability_5を確認してください", "入力エラー", MessageBoxButtons.OK, MessageBoxIcon.Information)
            Return &H43
        End If


        ' The assist group starts at 70 (&H46). The second-assist rate comes first, and assists A
        ' to E follow at 71 to 75 (&H47 to &H4B).
        If IsNumeric(Txt_2ndAssistRate.Text) = False Then
            MessageBox.Show(Me, "Assist2人目参戦率を確認してください", "入力エラー", MessageBoxButtons.OK, MessageBoxIcon.Information)
            Return &H46
        End If

        If IsNumeric(Txt_AssistA_ATK.Text) = False Then
            MessageBox.Show(Me, "Assist_A ATKを確認してください", "入力エラー", MessageBoxButtons.OK, MessageBoxIcon.Information)
            Return &H47
        End If
        If IsNumeric(Txt_AssistB_ATK.Text) = False Then
            MessageBox.Show(Me, "Assist_B ATKを確認してください", "入力エラー", MessageBoxButtons.OK, MessageBoxIcon.Information)
            Return &H48
        End If
        If IsNumeric(Txt_AssistC_ATK.Text) = False Then
            MessageBox.Show(Me, "Assist_C ATKを確認してください", "入力エラー", MessageBoxButtons.OK, MessageBoxIcon.Information)
            Return &H49
        End If
        If IsNumeric(Txt_AssistD_ATK.Text) = False Then
            MessageBox.Show(Me, "Assist_D ATKを確認してください", "入力エラー", MessageBoxButtons.OK, MessageBoxIcon.Information)
            Return &H4A
        End If
        If IsNumeric(Txt_AssistE_ATK.Text) = False Then
            MessageBox.Show(Me, "Assist_E ATKを確認してください", "入力エラー", MessageBoxButtons.OK, MessageBoxIcon.Information)
            Return &H4B
        End If
        ' The rate and initial-value fields run from 80 (&H50) upward. They are checked only after
        ' every striker and assist field has passed, so a bad value here is reported only once all
        ' the earlier fields are numeric.
        If IsNumeric(Txt_PartnerRate.Text) = False Then
            MessageBox.Show(Me, "Partner攻撃順抽選確率を確認してください", "入力エラー", MessageBoxButtons.OK, MessageBoxIcon.Information)
            Return &H50
        End If
        If IsNumeric(Txt_Initial_Critical_Striker.Text) = False Then
            MessageBox.Show(Me, "Striker初期Criticalを確認してください", "入力エラー", MessageBoxButtons.OK, MessageBoxIcon.Information)
            Return &H51
        End If
        If IsNumeric(Txt_Initial_Combo_Striker.Text) = False Then
            MessageBox.Show(Me, "Striker初期Comboを確認してください", "入力エラー", MessageBoxButtons.OK, MessageBoxIcon.Information)
            Return &H52
        End If
        If IsNumeric(Txt_Initia_Critical_Assist.Text) = False Then
            MessageBox.Show(Me, "Assist初期Criticalを確認してください", "入力エラー", MessageBoxButtons.OK, MessageBoxIcon.Information)
            Return &H53
        End If

        ' The two skill rates take consecutive codes, &H54 for once and &H55 for 2times.
        If IsNumeric(Txt_Skill_once_Rate.Text) = False Then
            MessageBox.Show(Me, "スキル発動 確率(once)を確認してください", "入力エラー", MessageBoxButtons.OK, MessageBoxIcon.Information)
            Return &H54
        End If


        If IsNumeric(Txt_Skill_2times_Rate.Text) = False Then
            MessageBox.Show(Me, "スキル発動 確率(2times)を確認してください", "入力エラー", MessageBoxButtons.OK, MessageBoxIcon.Information)
            Return &H55
        End If
        ' The per-striker CriticalUp fields sit at 86 to 90 (&H56 to &H5A), outside each striker's
        ' own block. A striker's codes are therefore not all in one range. Adding a field should
        ' reuse no existing code.
        If IsNumeric(Txt_StrikerA_CriticalUp.Text) = False Then
            MessageBox.Show(Me, "StrikerA_Critical威力upを確認してください", "入力エラー", MessageBoxButtons.OK, MessageBoxIcon.Information)
            Return &H56
        End If
        If IsNumeric(Txt_StrikerB_CriticalUp.Text) = False Then
            MessageBox.Show(Me, "StrikerB_Critical威力upを確認してください", "入力エラー", MessageBoxButtons.OK, MessageBoxIcon.Information)
            Return &H57
        End If
        If IsNumeric(Txt_StrikerC_CriticalUp.Text) = False Then
            MessageBox.Show(Me, "StrikerC_Critical威力upを確認してください", "入力エラー", MessageBoxButtons.OK, MessageBoxIcon.Information)
            Return &H58
        End If
        If IsNumeric(Txt_StrikerD_CriticalUp.Text) = False Then
            MessageBox.Show(Me, "StrikerD_Critical威力upを確認してください", "入力エラー", MessageBoxButtons.OK, MessageBoxIcon.Information)
            Return &H59
        End If
        If IsNumeric(Txt_StrikerE_CriticalUp.Text) = False Then
            MessageBox.Show(Me, "StrikerE_Critical威力upを確認してください", "入力エラー", MessageBoxButtons.OK, MessageBoxIcon.Information)
            Return &H5A
        End If
        ' Reached only when every check above passed. Zero is the single success value, and every
        ' failure code is nonzero.
        Return &H0
    End Function

End Class
