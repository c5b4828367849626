' Recomputes the summary labels on the main form from the attack and rate text boxes, and also
' handles the defaults button and form closing. The defaults button fills the rate and initial
' boxes, then calls ReCalc so the labels match. ReCalc writes no label unless every box it
' converts is numeric.
Option Explicit On
Partial Public Class Frm_Main
    Inherits System.Windows.Forms.Form

    'For Debug Developping
    '============================================================================================
    Private Sub Frm_Main_Closing(ByVal sender As Object, ByVal e As ComponentModel.CancelEventArgs) Handles Me.Closing
        ' Settings are saved before End, because End stops the application at once and nothing
        ' after it runs.
        Call SystemSettingFileSave()
        End
    End Sub
    Private Sub Btn_DefaultLoad_Click(sender As Object, e As EventArgs) Handles Btn_DefaultLoad.Click
        Txt_PartnerRate.Text = "20"
        Txt_Skill_once_Rate.Text = "5.0"
        Txt_Skill_2times_Rate.Text = "47.5"
        Txt_Initial_Critical_Striker.Text = "10"
        Txt_Initial_Combo_Striker.Text = "10"
        Txt_Initia_Critical_Assist.Text = "10"
        ' Only rates and initials are reset, so empty attack boxes still send ReCalc to the input
        ' check.
        Call ReCalc()
    End Sub

    'FUNCTIONS
    '============================================================================================
    Private Sub ReCalc()
        ' An empty or non-numeric box among those converted below would make them throw, so the
        ' input check names it instead and nothing is recomputed. A typo in any other box is left
        ' to Start's input check.
        If Not (IsNumeric(Txt_StrikerA_ATK.Text) And IsNumeric(Txt_StrikerB_ATK.Text) And IsNumeric(Txt_StrikerC_ATK.Text) And IsNumeric(Txt_StrikerD_ATK.Text) And IsNumeric(Txt_StrikerE_ATK.Text) And IsNumeric(Txt_AssistA_ATK.Text) And IsNumeric(Txt_AssistB_ATK.Text) And IsNumeric(Txt_AssistC_ATK.Text) And IsNumeric(Txt_AssistD_ATK.Text) And IsNumeric(Txt_AssistE_ATK.Text) And IsNumeric(Txt_PartnerRate.Text) And IsNumeric(Txt_Skill_once_Rate.Text) And IsNumeric(Txt_Skill_2times_Rate.Text)) Then
            Call Function_ChkValue()
            Exit Sub
        End If
        ' CInt rounds each box to a whole number before summing, e.g. 1200+1300+1400+1500+1600
        ' shows "7,000".
        Lbl_StrikerATK_Sum.Text = Math.Floor(CDec(CInt(Txt_StrikerA_ATK.Text) + CInt(Txt_StrikerB_ATK.Text) + CInt(Txt_StrikerC_ATK.Text) + CInt(Txt_StrikerD_ATK.Text) + CInt(Txt_StrikerE_ATK.Text))).ToString("#,0")
        ' The integer sum divided by 5 is floored, e.g. 5013/5 = 1002.6 shows "1,002".
        Lbl_AssistATK_Average.Text = Math.Floor((CInt(Txt_AssistA_ATK.Text) + CInt(Txt_AssistB_ATK.Text) + CInt(Txt_AssistC_ATK.Text) + CInt(Txt_AssistD_ATK.Text) + CInt(Txt_AssistE_ATK.Text)) / 5).ToString("#,0")
        ' What the partner rate leaves is split evenly over four strikers: partner 20 gives 80/4 =
        ' "20.0" on all four labels.
        Lbl_StrikerRate0.Text = ((100 - CDec(Txt_PartnerRate.Text)) / 4).ToString("F1")
        Lbl_StrikerRate1.Text = ((100 - CDec(Txt_PartnerRate.Text)) / 4).ToString("F1")
        Lbl_StrikerRate2.Text = ((100 - CDec(Txt_PartnerRate.Text)) / 4).ToString("F1")
        Lbl_StrikerRate3.Text = ((100 - CDec(Txt_PartnerRate.Text)) / 4).ToString("F1")
        ' The third rate is whatever the first two leave of 100: defaults give 100-5.0-47.5 =
        ' "47.5".
        Lbl_Skill_3times_Rate.Text = (100 - CDec(Txt_Skill_once_Rate.Text) - CDec(Txt_Skill_2times_Rate.Text)).ToString("F1")


    End Sub
End Class
