' Restricts the form's numeric text boxes to typed whole numbers and fills a blank box with "0"
' when it loses focus, so values read later are never empty text. Each box pairs a KeyPress
' handler, which discards any character other than the digits 0 to 9 and backspace, with a
' LostFocus handler that normalizes blank text. The LostFocus handlers that also call ReCalc,
' always after normalizing, belong to the attack boxes of strikers A to E and assists A to E, the
' partner rate box and the skill-once rate box. The buff, ability-value, critical-up, all-buff and
' second-assist-rate boxes do not call ReCalc from here. The skill-once rate box alone accepts a
' decimal point and resets non-numeric text to "0" with a message, and the result box refuses
' every typed character.
Option Explicit On
Option Strict On

Partial Public Class Frm_Main
    Inherits Form

    'All_Buff
    Private Sub Txt_All_CriticalBuff_KeyPress(sender As Object, e As KeyPressEventArgs) Handles Txt_All_CriticalBuff.KeyPress
        ' A character is let through only if it lies between '0' and '9' or is backspace, and the
        ' comparison is by character code. For example, typing '7' passes both bounds and the If
        ' is skipped. Typing 'a' is above '9', so it is dropped. Typing '-' or '.' is below '0'
        ' and is dropped too, so this box can only hold a non-negative whole number. Backspace is
        ' also below '0', which is why it needs its own exception after AndAlso.
        If (e.KeyChar < CChar("0") OrElse e.KeyChar > CChar("9")) AndAlso e.KeyChar <> ControlChars.Back Then
            ' Marking the event handled makes the text box discard the character, so the keystroke
            ' has no effect on the text and nothing else is reported to the user.
            e.Handled = True
        End If
    End Sub
    ''' <summary>
    ''' Runs when the all-critical-buff box loses focus, the point where its value is taken as
    ''' final. This box is only normalized and does not call ReCalc from here.
    ''' </summary>
    Private Sub Txt_All_CriticalBuff_LostFocus(sender As Object, e As EventArgs) Handles Txt_All_CriticalBuff.LostFocus
        ' Only exactly empty text is replaced. The key filter blocks spaces, so a box that looks
        ' blank is really empty and this test catches it. Text such as "00" is left as it is.
        If Txt_All_CriticalBuff.Text = "" Then
            ' Writing "0" means any later numeric read of this box sees a number rather than an
            ' empty string.
            Txt_All_CriticalBuff.Text = "0"
        End If
    End Sub
    ''' <summary>
    ''' Applies the same digits-and-backspace filter as the all-critical-buff box, here to the
    ''' all-combo-buff box.
    ''' </summary>
    Private Sub Txt_All_ComboBuff_KeyPress(sender As Object, e As KeyPressEventArgs) Handles Txt_All_ComboBuff.KeyPress
        If (e.KeyChar < CChar("0") OrElse e.KeyChar > CChar("9")) AndAlso e.KeyChar <> ControlChars.Back Then
            e.Handled = True
        End If
    End Sub
    ''' <summary>
    ''' Normalizes a blank all-combo-buff box to "0". Like its critical counterpart, it triggers no
    ''' recalculation here.
    ''' </summary>
    Private Sub Txt_All_ComboBuff_LostFocus(sender As Object, e As EventArgs) Handles Txt_All_ComboBuff.LostFocus
        If Txt_All_ComboBuff.Text = "" Then
            Txt_All_ComboBuff.Text = "0"
        End If
    End Sub

    'Tab 1_All
    'StrikerA
    Private Sub Txt_StrikerA_ATK_KeyPress(sender As Object, e As KeyPressEventArgs) Handles Txt_StrikerA_ATK.KeyPress
        ' Striker A's attack box takes whole digits only, with the same filter as the all-buff
        ' boxes above.
        If (e.KeyChar < CChar("0") OrElse e.KeyChar > CChar("9")) AndAlso e.KeyChar <> ControlChars.Back Then
            e.Handled = True
        End If
    End Sub
    ''' <summary>
    ''' Unlike the buff boxes, leaving an attack box both normalizes it and refreshes the computed
    ''' result.
    ''' </summary>
    Private Sub Txt_StrikerA_ATK_LostFocus(sender As Object, e As EventArgs) Handles Txt_StrikerA_ATK.LostFocus
        If Txt_StrikerA_ATK.Text = "" Then
            Txt_StrikerA_ATK.Text = "0"
        End If
        ' ReCalc comes after the blank check, so it reads "0" rather than empty text. It runs on
        ' every focus loss, even if the value did not change. Moving the call above the If would
        ' let ReCalc see an empty box.
        ReCalc()
    End Sub

    ''' <summary>
    ''' Striker A's critical buff accepts only digits and backspace, so a value such as 12.5 cannot
    ''' be typed.
    ''' </summary>
    Private Sub Txt_StrikerA_CriticalBuff_KeyPress(sender As Object, e As KeyPressEventArgs) Handles Txt_StrikerA_CriticalBuff.KeyPress
        If (e.KeyChar < CChar("0") OrElse e.KeyChar > CChar("9")) AndAlso e.KeyChar <> ControlChars.Back Then
            e.Handled = True
        End If
    End Sub
    ''' <summary>
    ''' A blank critical buff becomes "0". This handler does not call ReCalc.
    ''' </summary>
    Private Sub Txt_StrikerA_CriticalBuff_LostFocus(sender As Object, e As EventArgs) Handles Txt_StrikerA_CriticalBuff.LostFocus
        If Txt_StrikerA_CriticalBuff.Text = "" Then
            Txt_StrikerA_CriticalBuff.Text = "0"
        End If
    End Sub

    ''' <summary>
    ''' Striker A's combo buff uses the same whole-number filter.
    ''' </summary>
    Private Sub Txt_StrikerA_ComboBuff_KeyPress(sender As Object, e As KeyPressEventArgs) Handles Txt_StrikerA_ComboBuff.KeyPress
        If (e.KeyChar < CChar("0") OrElse e.KeyChar > CChar("9")) AndAlso e.KeyChar <> ControlChars.Back Then
            e.Handled = True
        End If
    End Sub
    ''' <summary>
    ''' Fills a blank combo buff with "0" and calls nothing else.
    ''' </summary>
    Private Sub Txt_StrikerA_ComboBuff_LostFocus(sender As Object, e As EventArgs) Handles Txt_StrikerA_ComboBuff.LostFocus
        If Txt_StrikerA_ComboBuff.Text = "" Then
            Txt_StrikerA_ComboBuff.Text = "0"
        End If
    End Sub

    ''' <summary>
    ''' The five ability boxes per striker, AbiValue0 to AbiValue4, share one rule set: digits only,
    ''' blank becomes "0", no recompute.
    ''' </summary>
    Private Sub Txt_StrikerA_AbiValue0_KeyPress(sender As Object, e As KeyPressEventArgs) Handles Txt_StrikerA_AbiValue0.KeyPress
        ' Leading zeros such as "007" pass the filter and are kept, because nothing in this file
        ' trims them.
        If (e.KeyChar < CChar("0") OrElse e.KeyChar > CChar("9")) AndAlso e.KeyChar <> ControlChars.Back Then
            e.Handled = True
        End If
    End Sub
    Private Sub Txt_StrikerA_AbiValue0_LostFocus(sender As Object, e As EventArgs) Handles Txt_StrikerA_AbiValue0.LostFocus
        ' Zero-fill applies to an empty box only. A box already holding "0" is untouched.
        If Txt_StrikerA_AbiValue0.Text = "" Then
            Txt_StrikerA_AbiValue0.Text = "0"
        End If
    End Sub
    ''' <summary>
    ''' Ability value 1 of Striker A follows the shared rule set.
    ''' </summary>
    Private Sub Txt_StrikerA_AbiValue1_KeyPress(sender As Object, e As KeyPressEventArgs) Handles Txt_StrikerA_AbiValue1.KeyPress
        If (e.KeyChar < CChar("0") OrElse e.KeyChar > CChar("9")) AndAlso e.KeyChar <> ControlChars.Back Then
            e.Handled = True
        End If
    End Sub
    Private Sub Txt_StrikerA_AbiValue1_LostFocus(sender As Object, e As EventArgs) Handles Txt_StrikerA_AbiValue1.LostFocus
        If Txt_StrikerA_AbiValue1.Text = "" Then
            Txt_StrikerA_AbiValue1.Text = "0"
        End If
    End Sub
    ''' <summary>
    ''' Ability value 2 of Striker A follows the shared rule set.
    ''' </summary>
    Private Sub Txt_StrikerA_AbiValue2_KeyPress(sender As Object, e As KeyPressEventArgs) Handles Txt_StrikerA_AbiValue2.KeyPress
        If (e.KeyChar < CChar("0") OrElse e.KeyChar > CChar("9")) AndAlso e.KeyChar <> ControlChars.Back Then
            e.Handled = True
        End If
    End Sub
    Private Sub Txt_StrikerA_AbiValue2_LostFocus(sender As Object, e As EventArgs) Handles Txt_StrikerA_AbiValue2.LostFocus
        If Txt_StrikerA_AbiValue2.Text = "" Then
            Txt_StrikerA_AbiValue2.Text = "0"
        End If
    End Sub
    ''' <summary>
    ''' Ability value 3 of Striker A follows the shared rule set.
    ''' </summary>
    Private Sub Txt_StrikerA_AbiValue3_KeyPress(sender As Object, e As KeyPressEventArgs) Handles Txt_StrikerA_AbiValue3.KeyPress
        If (e.KeyChar < CChar("0") OrElse e.KeyChar > CChar("9")) AndAlso e.KeyChar <> ControlChars.Back Then
            e.Handled = True
        End If
    End Sub
    Private Sub Txt_StrikerA_AbiValue3_LostFocus(sender As Object, e As EventArgs) Handles Txt_StrikerA_AbiValue3.LostFocus
        If Txt_StrikerA_AbiValue3.Text = "" Then
            Txt_StrikerA_AbiValue3.Text = "0"
        End If
    End Sub
    ''' <summary>
    ''' Ability value 4 is the last of Striker A's five ability boxes.
    ''' </summary>
    Private Sub Txt_StrikerA_AbiValue4_KeyPress(sender As Object, e As KeyPressEventArgs) Handles Txt_StrikerA_AbiValue4.KeyPress
        If (e.KeyChar < CChar("0") OrElse e.KeyChar > CChar("9")) AndAlso e.KeyChar <> ControlChars.Back Then
            e.Handled = True
        End If
    End Sub
    Private Sub Txt_StrikerA_AbiValue4_LostFocus(sender As Object, e As EventArgs) Handles Txt_StrikerA_AbiValue4.LostFocus
        If Txt_StrikerA_AbiValue4.Text = "" Then
            Txt_StrikerA_AbiValue4.Text = "0"
        End If
    End Sub

    ''' <summary>
    ''' Striker A's critical-up box is digit-only, like the ability values.
    ''' </summary>
    Private Sub Txt_StrikerA_CriticalUp_KeyPress(sender As Object, e As KeyPressEventArgs) Handles Txt_StrikerA_CriticalUp.KeyPress
        If (e.KeyChar < CChar("0") OrElse e.KeyChar > CChar("9")) AndAlso e.KeyChar <> ControlChars.Back Then
            e.Handled = True
        End If
    End Sub
    ''' <summary>
    ''' Normalizes to "0". As with Striker A's other non-attack boxes, there is no ReCalc call.
    ''' </summary>
    Private Sub Txt_StrikerA_CriticalUp_LostFocus(sender As Object, e As EventArgs) Handles Txt_StrikerA_CriticalUp.LostFocus
        If Txt_StrikerA_CriticalUp.Text = "" Then
            Txt_StrikerA_CriticalUp.Text = "0"
        End If
    End Sub

    'StrikerB
    Private Sub Txt_StrikerB_ATK_KeyPress(sender As Object, e As KeyPressEventArgs) Handles Txt_StrikerB_ATK.KeyPress
        ' Striker B's boxes repeat Striker A's rules one for one: every box filters to digits, and
        ' only the attack box recalculates on focus loss.
        If (e.KeyChar < CChar("0") OrElse e.KeyChar > CChar("9")) AndAlso e.KeyChar <> ControlChars.Back Then
            e.Handled = True
        End If
    End Sub
    ''' <summary>
    ''' Normalizes Striker B's attack box first, then recalculates.
    ''' </summary>
    Private Sub Txt_StrikerB_ATK_LostFocus(sender As Object, e As EventArgs) Handles Txt_StrikerB_ATK.LostFocus
        If Txt_StrikerB_ATK.Text = "" Then
            Txt_StrikerB_ATK.Text = "0"
        End If
        ' Same ordering as for Striker A, so ReCalc never reads a blank Striker B attack value.
        ReCalc()
    End Sub

    ''' <summary>
    ''' Striker B's critical buff is digit-only.
    ''' </summary>
    Private Sub Txt_StrikerB_CriticalBuff_KeyPress(sender As Object, e As KeyPressEventArgs) Handles Txt_StrikerB_CriticalBuff.KeyPress
        If (e.KeyChar < CChar("0") OrElse e.KeyChar > CChar("9")) AndAlso e.KeyChar <> ControlChars.Back Then
            e.Handled = True
        End If
    End Sub
    ''' <summary>
    ''' Striker B's critical buff is zero-filled without recalculation.
    ''' </summary>
    Private Sub Txt_StrikerB_CriticalBuff_LostFocus(sender As Object, e As EventArgs) Handles Txt_StrikerB_CriticalBuff.LostFocus
        If Txt_StrikerB_CriticalBuff.Text = "" Then
            Txt_StrikerB_CriticalBuff.Text = "0"
        End If
    End Sub

    ''' <summary>
    ''' Striker B's combo buff is digit-only.
    ''' </summary>
    Private Sub Txt_StrikerB_ComboBuff_KeyPress(sender As Object, e As KeyPressEventArgs) Handles Txt_StrikerB_ComboBuff.KeyPress
        If (e.KeyChar < CChar("0") OrElse e.KeyChar > CChar("9")) AndAlso e.KeyChar <> ControlChars.Back Then
            e.Handled = True
        End If
    End Sub
    Private Sub Txt_StrikerB_ComboBuff_LostFocus(sender As Object, e As EventArgs) Handles Txt_StrikerB_ComboBuff.LostFocus
        If Txt_StrikerB_ComboBuff.Text = "" Then
            Txt_StrikerB_ComboBuff.Text = "0"
        End If
    End Sub

    ''' <summary>
    ''' Striker B's ability values 0 to 4 each get their own handler pair with the shared rules.
    ''' </summary>
    Private Sub Txt_StrikerB_AbiValue0_KeyPress(sender As Object, e As KeyPressEventArgs) Handles Txt_StrikerB_AbiValue0.KeyPress
        If (e.KeyChar < CChar("0") OrElse e.KeyChar > CChar("9")) AndAlso e.KeyChar <> ControlChars.Back Then
            e.Handled = True
        End If
    End Sub
    ''' <summary>
    ''' A blank Striker B ability value 0 becomes "0".
    ''' </summary>
    Private Sub Txt_StrikerB_AbiValue0_LostFocus(sender As Object, e As EventArgs) Handles Txt_StrikerB_AbiValue0.LostFocus
        If Txt_StrikerB_AbiValue0.Text = "" Then
            Txt_StrikerB_AbiValue0.Text = "0"
        End If
    End Sub
    Private Sub Txt_StrikerB_AbiValue1_KeyPress(sender As Object, e As KeyPressEventArgs) Handles Txt_StrikerB_AbiValue1.KeyPress
        If (e.KeyChar < CChar("0") OrElse e.KeyChar > CChar("9")) AndAlso e.KeyChar <> ControlChars.Back Then
            e.Handled = True
        End If
    End Sub
    Private Sub Txt_StrikerB_AbiValue1_LostFocus(sender As Object, e As EventArgs) Handles Txt_StrikerB_AbiValue1.LostFocus
        If Txt_StrikerB_AbiValue1.Text = "" Then
            Txt_StrikerB_AbiValue1.Text = "0"
        End If
    End Sub
    Private Sub Txt_StrikerB_AbiValue2_KeyPress(sender As Object, e As KeyPressEventArgs) Handles Txt_StrikerB_AbiValue2.KeyPress
        If (e.KeyChar < CChar("0") OrElse e.KeyChar > CChar("9")) AndAlso e.KeyChar <> ControlChars.Back Then
            e.Handled = True
        End If
    End Sub
    Private Sub Txt_StrikerB_AbiValue2_LostFocus(sender As Object, e As EventArgs) Handles Txt_StrikerB_AbiValue2.LostFocus
        If Txt_StrikerB_AbiValue2.Text = "" Then
            Txt_StrikerB_AbiValue2.Text = "0"
        End If
    End Sub
    Private Sub Txt_StrikerB_AbiValue3_KeyPress(sender As Object, e As KeyPressEventArgs) Handles Txt_StrikerB_AbiValue3.KeyPress
        If (e.KeyChar < CChar("0") OrElse e.KeyChar > CChar("9")) AndAlso e.KeyChar <> ControlChars.Back Then
            e.Handled = True
        End If
    End Sub
    Private Sub Txt_StrikerB_AbiValue3_LostFocus(sender As Object, e As EventArgs) Handles Txt_StrikerB_AbiValue3.LostFocus
        If Txt_StrikerB_AbiValue3.Text = "" Then
            Txt_StrikerB_AbiValue3.Text = "0"
        End If
    End Sub
    Private Sub Txt_StrikerB_AbiValue4_KeyPress(sender As Object, e As KeyPressEventArgs) Handles Txt_StrikerB_AbiValue4.KeyPress
        If (e.KeyChar < CChar("0") OrElse e.KeyChar > CChar("9")) AndAlso e.KeyChar <> ControlChars.Back Then
            e.Handled = True
        End If
    End Sub
    Private Sub Txt_StrikerB_AbiValue4_LostFocus(sender As Object, e As EventArgs) Handles Txt_StrikerB_AbiValue4.LostFocus
        If Txt_StrikerB_AbiValue4.Text = "" Then
            Txt_StrikerB_AbiValue4.Text = "0"
        End If
    End Sub

    ''' <summary>
    ''' Striker B's critical-up box is digit-only.
    ''' </summary>
    Private Sub Txt_StrikerB_CriticalUp_KeyPress(sender As Object, e As KeyPressEventArgs) Handles Txt_StrikerB_CriticalUp.KeyPress
        If (e.KeyChar < CChar("0") OrElse e.KeyChar > CChar("9")) AndAlso e.KeyChar <> ControlChars.Back Then
            e.Handled = True
        End If
    End Sub
    ''' <summary>
    ''' Zero-fills Striker B's critical-up box and calls no ReCalc.
    ''' </summary>
    Private Sub Txt_StrikerB_CriticalUp_LostFocus(sender As Object, e As EventArgs) Handles Txt_StrikerB_CriticalUp.LostFocus
        If Txt_StrikerB_CriticalUp.Text = "" Then
            Txt_StrikerB_CriticalUp.Text = "0"
        End If
    End Sub

    'StrikerC
    Private Sub Txt_StrikerC_ATK_KeyPress(sender As Object, e As KeyPressEventArgs) Handles Txt_StrikerC_ATK.KeyPress
        ' Striker C mirrors A and B: a digit filter on every box and a recalculation only from the
        ' attack box.
        If (e.KeyChar < CChar("0") OrElse e.KeyChar > CChar("9")) AndAlso e.KeyChar <> ControlChars.Back Then
            e.Handled = True
        End If
    End Sub
    ''' <summary>
    ''' Striker C's attack box is zero-filled before the recalculation below.
    ''' </summary>
    Private Sub Txt_StrikerC_ATK_LostFocus(sender As Object, e As EventArgs) Handles Txt_StrikerC_ATK.LostFocus
        If Txt_StrikerC_ATK.Text = "" Then
            Txt_StrikerC_ATK.Text = "0"
        End If
        ' Recalculates after Striker C's attack value is normalized.
        ReCalc()
    End Sub

    ''' <summary>
    ''' Striker C's critical buff is digit-only.
    ''' </summary>
    Private Sub Txt_StrikerC_CriticalBuff_KeyPress(sender As Object, e As KeyPressEventArgs) Handles Txt_StrikerC_CriticalBuff.KeyPress
        If (e.KeyChar < CChar("0") OrElse e.KeyChar > CChar("9")) AndAlso e.KeyChar <> ControlChars.Back Then
            e.Handled = True
        End If
    End Sub
    Private Sub Txt_StrikerC_CriticalBuff_LostFocus(sender As Object, e As EventArgs) Handles Txt_StrikerC_CriticalBuff.LostFocus
        If Txt_StrikerC_CriticalBuff.Text = "" Then
            Txt_StrikerC_CriticalBuff.Text = "0"
        End If
    End Sub

    Private Sub Txt_StrikerC_ComboBuff_KeyPress(sender As Object, e As KeyPressEventArgs) Handles Txt_StrikerC_ComboBuff.KeyPress
        If (e.KeyChar < CChar("0") OrElse e.KeyChar > CChar("9")) AndAlso e.KeyChar <> ControlChars.Back Then
            e.Handled = True
        End If
    End Sub
    Private Sub Txt_StrikerC_ComboBuff_LostFocus(sender As Object, e As EventArgs) Handles Txt_StrikerC_ComboBuff.LostFocus
        If Txt_StrikerC_ComboBuff.Text = "" Then
            Txt_StrikerC_ComboBuff.Text = "0"
        End If
    End Sub

    ''' <summary>
    ''' Striker C's five ability boxes, 0 to 4, follow.
    ''' </summary>
    Private Sub Txt_StrikerC_AbiValue0_KeyPress(sender As Object, e As KeyPressEventArgs) Handles Txt_StrikerC_AbiValue0.KeyPress
        If (e.KeyChar < CChar("0") OrElse e.KeyChar > CChar("9")) AndAlso e.KeyChar <> ControlChars.Back Then
            e.Handled = True
        End If
    End Sub
    Private Sub Txt_StrikerC_AbiValue0_LostFocus(sender As Object, e As EventArgs) Handles Txt_StrikerC_AbiValue0.LostFocus
        If Txt_StrikerC_AbiValue0.Text = "" Then
            Txt_StrikerC_AbiValue0.Text = "0"
        End If
    End Sub
    Private Sub Txt_StrikerC_AbiValue1_KeyPress(sender As Object, e As KeyPressEventArgs) Handles Txt_StrikerC_AbiValue1.KeyPress
        If (e.KeyChar < CChar("0") OrElse e.KeyChar > CChar("9")) AndAlso e.KeyChar <> ControlChars.Back Then
            e.Handled = True
        End If
    End Sub
    Private Sub Txt_StrikerC_AbiValue1_LostFocus(sender As Object, e As EventArgs) Handles Txt_StrikerC_AbiValue1.LostFocus
        If Txt_StrikerC_AbiValue1.Text = "" Then
            Txt_StrikerC_AbiValue1.Text = "0"
        End If
    End Sub
    Private Sub Txt_StrikerC_AbiValue2_KeyPress(sender As Object, e As KeyPressEventArgs) Handles Txt_StrikerC_AbiValue2.KeyPress
        If (e.KeyChar < CChar("0") OrElse e.KeyChar > CChar("9")) AndAlso e.KeyChar <> ControlChars.Back Then
            e.Handled = True
        End If
    End Sub
    Private Sub Txt_StrikerC_AbiValue2_LostFocus(sender As Object, e As EventArgs) Handles Txt_StrikerC_AbiValue2.LostFocus
        If Txt_StrikerC_AbiValue2.Text = "" Then
            Txt_StrikerC_AbiValue2.Text = "0"
        End If
    End Sub
    Private Sub Txt_StrikerC_AbiValue3_KeyPress(sender As Object, e As KeyPressEventArgs) Handles Txt_StrikerC_AbiValue3.KeyPress
        If (e.KeyChar < CChar("0") OrElse e.KeyChar > CChar("9")) AndAlso e.KeyChar <> ControlChars.Back Then
            e.Handled = True
        End If
    End Sub
    Private Sub Txt_StrikerC_AbiValue3_LostFocus(sender As Object, e As EventArgs) Handles Txt_StrikerC_AbiValue3.LostFocus
        If Txt_StrikerC_AbiValue3.Text = "" Then
            Txt_StrikerC_AbiValue3.Text = "0"
        End If
    End Sub
    Private Sub Txt_StrikerC_AbiValue4_KeyPress(sender As Object, e As KeyPressEventArgs) Handles Txt_StrikerC_AbiValue4.KeyPress
        If (e.KeyChar < CChar("0") OrElse e.KeyChar > CChar("9")) AndAlso e.KeyChar <> ControlChars.Back Then
            e.Handled = True
        End If
    End Sub
    Private Sub Txt_StrikerC_AbiValue4_LostFocus(sender As Object, e As EventArgs) Handles Txt_StrikerC_AbiValue4.LostFocus
        If Txt_StrikerC_AbiValue4.Text = "" Then
            Txt_StrikerC_AbiValue4.Text = "0"
        End If
    End Sub

    ''' <summary>
    ''' Striker C's critical-up box is digit-only.
    ''' </summary>
    Private Sub Txt_StrikerC_CriticalUp_KeyPress(sender As Object, e As KeyPressEventArgs) Handles Txt_StrikerC_CriticalUp.KeyPress
        If (e.KeyChar < CChar("0") OrElse e.KeyChar > CChar("9")) AndAlso e.KeyChar <> ControlChars.Back Then
            e.Handled = True
        End If
    End Sub
    ''' <summary>
    ''' Zero-fills Striker C's critical-up box without ReCalc.
    ''' </summary>
    Private Sub Txt_StrikerC_CriticalUp_LostFocus(sender As Object, e As EventArgs) Handles Txt_StrikerC_CriticalUp.LostFocus
        If Txt_StrikerC_CriticalUp.Text = "" Then
            Txt_StrikerC_CriticalUp.Text = "0"
        End If
    End Sub

    'StrikerD
    Private Sub Txt_StrikerD_ATK_KeyPress(sender As Object, e As KeyPressEventArgs) Handles Txt_StrikerD_ATK.KeyPress
        ' Striker D follows the same pattern as the other strikers.
        If (e.KeyChar < CChar("0") OrElse e.KeyChar > CChar("9")) AndAlso e.KeyChar <> ControlChars.Back Then
            e.Handled = True
        End If
    End Sub
    ''' <summary>
    ''' Striker D's attack box is zero-filled, then recalculated.
    ''' </summary>
    Private Sub Txt_StrikerD_ATK_LostFocus(sender As Object, e As EventArgs) Handles Txt_StrikerD_ATK.LostFocus
        If Txt_StrikerD_ATK.Text = "" Then
            Txt_StrikerD_ATK.Text = "0"
        End If
        ' Recalculates only after the Striker D attack box is guaranteed non-empty.
        ReCalc()
    End Sub

    ''' <summary>
    ''' Striker D's critical buff is digit-only.
    ''' </summary>
    Private Sub Txt_StrikerD_CriticalBuff_KeyPress(sender As Object, e As KeyPressEventArgs) Handles Txt_StrikerD_CriticalBuff.KeyPress
        If (e.KeyChar < CChar("0") OrElse e.KeyChar > CChar("9")) AndAlso e.KeyChar <> ControlChars.Back Then
            e.Handled = True
        End If
    End Sub
    Private Sub Txt_StrikerD_CriticalBuff_LostFocus(sender As Object, e As EventArgs) Handles Txt_StrikerD_CriticalBuff.LostFocus
        If Txt_StrikerD_CriticalBuff.Text = "" Then
            Txt_StrikerD_CriticalBuff.Text = "0"
        End If
    End Sub

    Private Sub Txt_StrikerD_ComboBuff_KeyPress(sender As Object, e As KeyPressEventArgs) Handles Txt_StrikerD_ComboBuff.KeyPress
        If (e.KeyChar < CChar("0") OrElse e.KeyChar > CChar("9")) AndAlso e.KeyChar <> ControlChars.Back Then
            e.Handled = True
        End If
    End Sub
    Private Sub Txt_StrikerD_ComboBuff_LostFocus(sender As Object, e As EventArgs) Handles Txt_StrikerD_ComboBuff.LostFocus
        If Txt_StrikerD_ComboBuff.Text = "" Then
            Txt_StrikerD_ComboBuff.Text = "0"
        End If
    End Sub

    ''' <summary>
    ''' Striker D's five ability boxes, 0 to 4, follow.
    ''' </summary>
    Private Sub Txt_StrikerD_AbiValue0_KeyPress(sender As Object, e As KeyPressEventArgs) Handles Txt_StrikerD_AbiValue0.KeyPress
        If (e.KeyChar < CChar("0") OrElse e.KeyChar > CChar("9")) AndAlso e.KeyChar <> ControlChars.Back Then
            e.Handled = True
        End If
    End Sub
    Private Sub Txt_StrikerD_AbiValue0_LostFocus(sender As Object, e As EventArgs) Handles Txt_StrikerD_AbiValue0.LostFocus
        If Txt_StrikerD_AbiValue0.Text = "" Then
            Txt_StrikerD_AbiValue0.Text = "0"
        End If
    End Sub
    Private Sub Txt_StrikerD_AbiValue1_KeyPress(sender As Object, e As KeyPressEventArgs) Handles Txt_StrikerD_AbiValue1.KeyPress
        If (e.KeyChar < CChar("0") OrElse e.KeyChar > CChar("9")) AndAlso e.KeyChar <> ControlChars.Back Then
            e.Handled = True
        End If
    End Sub
    Private Sub Txt_StrikerD_AbiValue1_LostFocus(sender As Object, e As EventArgs) Handles Txt_StrikerD_AbiValue1.LostFocus
        If Txt_StrikerD_AbiValue1.Text = "" Then
            Txt_StrikerD_AbiValue1.Text = "0"
        End If
    End Sub
    Private Sub Txt_StrikerD_AbiValue2_KeyPress(sender As Object, e As KeyPressEventArgs) Handles Txt_StrikerD_AbiValue2.KeyPress
        If (e.KeyChar < CChar("0") OrElse e.KeyChar > CChar("9")) AndAlso e.KeyChar <> ControlChars.Back Then
            e.Handled = True
        End If
    End Sub
    Private Sub Txt_StrikerD_AbiValue2_LostFocus(sender As Object, e As EventArgs) Handles Txt_StrikerD_AbiValue2.LostFocus
        If Txt_StrikerD_AbiValue2.Text = "" Then
            Txt_StrikerD_AbiValue2.Text = "0"
        End If
    End Sub
    Private Sub Txt_StrikerD_AbiValue3_KeyPress(sender As Object, e As KeyPressEventArgs) Handles Txt_StrikerD_AbiValue3.KeyPress
        If (e.KeyChar < CChar("0") OrElse e.KeyChar > CChar("9")) AndAlso e.KeyChar <> ControlChars.Back Then
            e.Handled = True
        End If
    End Sub
    Private Sub Txt_StrikerD_AbiValue3_LostFocus(sender As Object, e As EventArgs) Handles Txt_StrikerD_AbiValue3.LostFocus
        If Txt_StrikerD_AbiValue3.Text = "" Then
            Txt_StrikerD_AbiValue3.Text = "0"
        End If
    End Sub
    Private Sub Txt_StrikerD_AbiValue4_KeyPress(sender As Object, e As KeyPressEventArgs) Handles Txt_StrikerD_AbiValue4.KeyPress
        If (e.KeyChar < CChar("0") OrElse e.KeyChar > CChar("9")) AndAlso e.KeyChar <> ControlChars.Back Then
            e.Handled = True
        End If
    End Sub
    Private Sub Txt_StrikerD_AbiValue4_LostFocus(sender As Object, e As EventArgs) Handles Txt_StrikerD_AbiValue4.LostFocus
        If Txt_StrikerD_AbiValue4.Text = "" Then
            Txt_StrikerD_AbiValue4.Text = "0"
        End If
    End Sub

    ''' <summary>
    ''' Striker D's critical-up box is digit-only.
    ''' </summary>
    Private Sub Txt_StrikerD_CriticalUp_KeyPress(sender As Object, e As KeyPressEventArgs) Handles Txt_StrikerD_CriticalUp.KeyPress
        If (e.KeyChar < CChar("0") OrElse e.KeyChar > CChar("9")) AndAlso e.KeyChar <> ControlChars.Back Then
            e.Handled = True
        End If
    End Sub
    ''' <summary>
    ''' Zero-fills Striker D's critical-up box without ReCalc.
    ''' </summary>
    Private Sub Txt_StrikerD_CriticalUp_LostFocus(sender As Object, e As EventArgs) Handles Txt_StrikerD_CriticalUp.LostFocus
        If Txt_StrikerD_CriticalUp.Text = "" Then
            Txt_StrikerD_CriticalUp.Text = "0"
        End If
    End Sub

    'StrikerE
    Private Sub Txt_StrikerE_ATK_KeyPress(sender As Object, e As KeyPressEventArgs) Handles Txt_StrikerE_ATK.KeyPress
        ' Striker E is the last striker and follows the same pattern.
        If (e.KeyChar < CChar("0") OrElse e.KeyChar > CChar("9")) AndAlso e.KeyChar <> ControlChars.Back Then
            e.Handled = True
        End If
    End Sub
    ''' <summary>
    ''' Striker E's attack box is zero-filled, then recalculated.
    ''' </summary>
    Private Sub Txt_StrikerE_ATK_LostFocus(sender As Object, e As EventArgs) Handles Txt_StrikerE_ATK.LostFocus
        If Txt_StrikerE_ATK.Text = "" Then
            Txt_StrikerE_ATK.Text = "0"
        End If
        ' Recalculates after normalizing, as for strikers A to D.
        ReCalc()
    End Sub

    ''' <summary>
    ''' Striker E's critical buff is digit-only.
    ''' </summary>
    Private Sub Txt_StrikerE_CriticalBuff_KeyPress(sender As Object, e As KeyPressEventArgs) Handles Txt_StrikerE_CriticalBuff.KeyPress
        If (e.KeyChar < CChar("0") OrElse e.KeyChar > CChar("9")) AndAlso e.KeyChar <> ControlChars.Back Then
            e.Handled = True
        End If
    End Sub
    Private Sub Txt_StrikerE_CriticalBuff_LostFocus(sender As Object, e As EventArgs) Handles Txt_StrikerE_CriticalBuff.LostFocus
        If Txt_StrikerE_CriticalBuff.Text = "" Then
            Txt_StrikerE_CriticalBuff.Text = "0"
        End If
    End Sub

    Private Sub Txt_StrikerE_ComboBuff_KeyPress(sender As Object, e As KeyPressEventArgs) Handles Txt_StrikerE_ComboBuff.KeyPress
        If (e.KeyChar < CChar("0") OrElse e.KeyChar > CChar("9")) AndAlso e.KeyChar <> ControlChars.Back Then
            e.Handled = True
        End If
    End Sub
    Private Sub Txt_StrikerE_ComboBuff_LostFocus(sender As Object, e As EventArgs) Handles Txt_StrikerE_ComboBuff.LostFocus
        If Txt_StrikerE_ComboBuff.Text = "" Then
            Txt_StrikerE_ComboBuff.Text = "0"
        End If
    End Sub

    ''' <summary>
    ''' Striker E's five ability boxes, 0 to 4, follow.
    ''' </summary>
    Private Sub Txt_StrikerE_AbiValue0_KeyPress(sender As Object, e As KeyPressEventArgs) Handles Txt_StrikerE_AbiValue0.KeyPress
        If (e.KeyChar < CChar("0") OrElse e.KeyChar > CChar("9")) AndAlso e.KeyChar <> ControlChars.Back Then
            e.Handled = True
        End If
    End Sub
    Private Sub Txt_StrikerE_AbiValue0_LostFocus(sender As Object, e As EventArgs) Handles Txt_StrikerE_AbiValue0.LostFocus
        If Txt_StrikerE_AbiValue0.Text = "" Then
            Txt_StrikerE_AbiValue0.Text = "0"
        End If
    End Sub
    Private Sub Txt_StrikerE_AbiValue1_KeyPress(sender As Object, e As KeyPressEventArgs) Handles Txt_StrikerE_AbiValue1.KeyPress
        If (e.KeyChar < CChar("0") OrElse e.KeyChar > CChar("9")) AndAlso e.KeyChar <> ControlChars.Back Then
            e.Handled = True
        End If
    End Sub
    Private Sub Txt_StrikerE_AbiValue1_LostFocus(sender As Object, e As EventArgs) Handles Txt_StrikerE_AbiValue1.LostFocus
        If Txt_StrikerE_AbiValue1.Text = "" Then
            Txt_StrikerE_AbiValue1.Text = "0"
        End If
    End Sub
    Private Sub Txt_StrikerE_AbiValue2_KeyPress(sender As Object, e As KeyPressEventArgs) Handles Txt_StrikerE_AbiValue2.KeyPress
        If (e.KeyChar < CChar("0") OrElse e.KeyChar > CChar("9")) AndAlso e.KeyChar <> ControlChars.Back Then
            e.Handled = True
        End If
    End Sub
    Private Sub Txt_StrikerE_AbiValue2_LostFocus(sender As Object, e As EventArgs) Handles Txt_StrikerE_AbiValue2.LostFocus
        If Txt_StrikerE_AbiValue2.Text = "" Then
            Txt_StrikerE_AbiValue2.Text = "0"
        End If
    End Sub
    Private Sub Txt_StrikerE_AbiValue3_KeyPress(sender As Object, e As KeyPressEventArgs) Handles Txt_StrikerE_AbiValue3.KeyPress
        If (e.KeyChar < CChar("0") OrElse e.KeyChar > CChar("9")) AndAlso e.KeyChar <> ControlChars.Back Then
            e.Handled = True
        End If
    End Sub
    Private Sub Txt_StrikerE_AbiValue3_LostFocus(sender As Object, e As EventArgs) Handles Txt_StrikerE_AbiValue3.LostFocus
        If Txt_StrikerE_AbiValue3.Text = "" Then
            Txt_StrikerE_AbiValue3.Text = "0"
        End If
    End Sub
    Private Sub Txt_StrikerE_AbiValue4_KeyPress(sender As Object, e As KeyPressEventArgs) Handles Txt_StrikerE_AbiValue4.KeyPress
        If (e.KeyChar < CChar("0") OrElse e.KeyChar > CChar("9")) AndAlso e.KeyChar <> ControlChars.Back Then
            e.Handled = True
        End If
    End Sub
    Private Sub Txt_StrikerE_AbiValue4_LostFocus(sender As Object, e As EventArgs) Handles Txt_StrikerE_AbiValue4.LostFocus
        If Txt_StrikerE_AbiValue4.Text = "" Then
            Txt_StrikerE_AbiValue4.Text = "0"
        End If
    End Sub

    ''' <summary>
    ''' Striker E's critical-up box is digit-only.
    ''' </summary>
    Private Sub Txt_StrikerE_CriticalUp_KeyPress(sender As Object, e As KeyPressEventArgs) Handles Txt_StrikerE_CriticalUp.KeyPress
        If (e.KeyChar < CChar("0") OrElse e.KeyChar > CChar("9")) AndAlso e.KeyChar <> ControlChars.Back Then
            e.Handled = True
        End If
    End Sub
    ''' <summary>
    ''' Zero-fills Striker E's critical-up box without ReCalc.
    ''' </summary>
    Private Sub Txt_StrikerE_CriticalUp_LostFocus(sender As Object, e As EventArgs) Handles Txt_StrikerE_CriticalUp.LostFocus
        If Txt_StrikerE_CriticalUp.Text = "" Then
            Txt_StrikerE_CriticalUp.Text = "0"
        End If
    End Sub

    'Assist
    Private Sub Txt_AssistA_ATK_KeyPress(sender As Object, e As KeyPressEventArgs) Handles Txt_AssistA_ATK.KeyPress
        ' Assists A to E each have only an attack box here, and every one of them recalculates
        ' when it loses focus.
        If (e.KeyChar < CChar("0") OrElse e.KeyChar > CChar("9")) AndAlso e.KeyChar <> ControlChars.Back Then
            e.Handled = True
        End If
    End Sub
    ''' <summary>
    ''' Assist A's attack box is normalized, then recalculated.
    ''' </summary>
    Private Sub Txt_AssistA_ATK_LostFocus(sender As Object, e As EventArgs) Handles Txt_AssistA_ATK.LostFocus
        If Txt_AssistA_ATK.Text = "" Then
            Txt_AssistA_ATK.Text = "0"
        End If
        ' Normalization precedes the call, so a cleared assist attack box feeds "0" into ReCalc.
        ReCalc()
    End Sub
    ''' <summary>
    ''' Assist B's attack box uses the same digit filter.
    ''' </summary>
    Private Sub Txt_AssistB_ATK_KeyPress(sender As Object, e As KeyPressEventArgs) Handles Txt_AssistB_ATK.KeyPress
        If (e.KeyChar < CChar("0") OrElse e.KeyChar > CChar("9")) AndAlso e.KeyChar <> ControlChars.Back Then
            e.Handled = True
        End If
    End Sub
    Private Sub Txt_AssistB_ATK_LostFocus(sender As Object, e As EventArgs) Handles Txt_AssistB_ATK.LostFocus
        If Txt_AssistB_ATK.Text = "" Then
            Txt_AssistB_ATK.Text = "0"
        End If
        ' Recalculates after Assist B's attack box is normalized.
        ReCalc()
    End Sub
    ''' <summary>
    ''' Assist C's attack box uses the same digit filter.
    ''' </summary>
    Private Sub Txt_AssistC_ATK_KeyPress(sender As Object, e As KeyPressEventArgs) Handles Txt_AssistC_ATK.KeyPress
        If (e.KeyChar < CChar("0") OrElse e.KeyChar > CChar("9")) AndAlso e.KeyChar <> ControlChars.Back Then
            e.Handled = True
        End If
    End Sub
    Private Sub Txt_AssistC_ATK_LostFocus(sender As Object, e As EventArgs) Handles Txt_AssistC_ATK.LostFocus
        If Txt_AssistC_ATK.Text = "" Then
            Txt_AssistC_ATK.Text = "0"
        End If
        ' Recalculates after Assist C's attack box is normalized.
        ReCalc()
    End Sub
    ''' <summary>
    ''' Assist D's attack box uses the same digit filter.
    ''' </summary>
    Private Sub Txt_AssistD_ATK_KeyPress(sender As Object, e As KeyPressEventArgs) Handles Txt_AssistD_ATK.KeyPress
        If (e.KeyChar < CChar("0") OrElse e.KeyChar > CChar("9")) AndAlso e.KeyChar <> ControlChars.Back Then
            e.Handled = True
        End If
    End Sub
    Private Sub Txt_AssistD_ATK_LostFocus(sender As Object, e As EventArgs) Handles Txt_AssistD_ATK.LostFocus
        If Txt_AssistD_ATK.Text = "" Then
            Txt_AssistD_ATK.Text = "0"
        End If
        ' Recalculates after Assist D's attack box is normalized.
        ReCalc()
    End Sub
    ''' <summary>
    ''' Assist E's attack box uses the same digit filter.
    ''' </summary>
    Private Sub Txt_AssistE_ATK_KeyPress(sender As Object, e As KeyPressEventArgs) Handles Txt_AssistE_ATK.KeyPress
        If (e.KeyChar < CChar("0") OrElse e.KeyChar > CChar("9")) AndAlso e.KeyChar <> ControlChars.Back Then
            e.Handled = True
        End If
    End Sub
    Private Sub Txt_AssistE_ATK_LostFocus(sender As Object, e As EventArgs) Handles Txt_AssistE_ATK.LostFocus
        If Txt_AssistE_ATK.Text = "" Then
            Txt_AssistE_ATK.Text = "0"
        End If
        ' Recalculates after Assist E's attack box is normalized.
        ReCalc()
    End Sub

    ''' <summary>
    ''' Although this box holds a rate, it takes whole digits only. The decimal point is rejected
    ''' like any other non-digit, unlike in the skill-once rate box below.
    ''' </summary>
    Private Sub Txt_2ndAssistRate_KeyPress(sender As Object, e As KeyPressEventArgs) Handles Txt_2ndAssistRate.KeyPress
        If (e.KeyChar < CChar("0") OrElse e.KeyChar > CChar("9")) AndAlso e.KeyChar <> ControlChars.Back Then
            e.Handled = True
        End If
    End Sub
    ''' <summary>
    ''' The second-assist rate is zero-filled without a ReCalc call, unlike the partner and
    ''' skill-once rates.
    ''' </summary>
    Private Sub Txt_2ndAssistRate_LostFocus(sender As Object, e As EventArgs) Handles Txt_2ndAssistRate.LostFocus
        If Txt_2ndAssistRate.Text = "" Then
            Txt_2ndAssistRate.Text = "0"
        End If
    End Sub

    'Partner
    Private Sub Txt_Result_KeyPress(sender As Object, e As KeyPressEventArgs) Handles Txt_Result.KeyPress
        ' Every typed character, backspace included, is discarded, so typing never alters the
        ' result box's text.
        e.Handled = True
    End Sub
    ''' <summary>
    ''' The partner rate is digits only, so it is always a whole number such as 30, never 30.5.
    ''' </summary>
    Private Sub Txt_PartnerRate_KeyPress(sender As Object, e As KeyPressEventArgs) Handles Txt_PartnerRate.KeyPress
        If (e.KeyChar < CChar("0") OrElse e.KeyChar > CChar("9")) AndAlso e.KeyChar <> ControlChars.Back Then
            e.Handled = True
        End If
    End Sub
    ''' <summary>
    ''' The partner rate is zero-filled, then recalculated.
    ''' </summary>
    Private Sub Txt_PartnerRate_LostFocus(sender As Object, e As EventArgs) Handles Txt_PartnerRate.LostFocus
        If Txt_PartnerRate.Text = "" Then
            Txt_PartnerRate.Text = "0"
        End If
        ' This box and the skill-once rate box are the rate boxes in this file that recalculate on
        ' focus loss.
        ReCalc()
    End Sub

    'SkillOnceRate
    Private Sub Txt_Skill_once_Rate_KeyPress(sender As Object, e As KeyPressEventArgs) Handles Txt_Skill_once_Rate.KeyPress
        ' The allowed set depends on whether the box already holds text: a decimal point is
        ' refused as the very first character but accepted once anything is present.
        If Txt_Skill_once_Rate.Text <> "" Then
            ' The test looks at the whole text, not at the caret position or at whether a dot
            ' already exists, so text such as "1.2.3" can still be typed. LostFocus catches that
            ' case with IsNumeric. For example, with "0" present, typing "." gives "0." and then
            ' "25" gives "0.25".
            If (e.KeyChar < CChar("0") OrElse e.KeyChar > CChar("9")) AndAlso e.KeyChar <> ControlChars.Back AndAlso e.KeyChar <> "."c Then
                e.Handled = True
            End If
        Else
            ' With an empty box the ordinary digit filter applies, so '.' as the first keystroke
            ' is dropped and the user must type a digit such as "0" first.
            If (e.KeyChar < CChar("0") OrElse e.KeyChar > CChar("9")) AndAlso e.KeyChar <> ControlChars.Back Then
                e.Handled = True
            End If
        End If
    End Sub
    Private Sub Txt_Skill_once_Rate_LostFocus(sender As Object, e As EventArgs) Handles Txt_Skill_once_Rate.LostFocus
        ' Blank text is turned into "0" before the numeric check, so clearing the box gives a
        ' silent zero rather than the error message.
        If Txt_Skill_once_Rate.Text = "" Then
            Txt_Skill_once_Rate.Text = "0"
        End If
        ' IsNumeric accepts text such as "0.25" or "12". Text such as "1.2.3" fails and takes the
        ' reset path.
        If Not IsNumeric(Txt_Skill_once_Rate.Text) Then
            ' The box is reset before the message appears, so the dialog is shown over a box that
            ' already reads "0".
            Txt_Skill_once_Rate.Text = "0"
            ' Shows a modal information box owned by the form, with an OK button only. Its text
            ' asks the user to check the skill activation (once) probability, and its title marks
            ' it as an input error.
            MessageBox.Show(Me, "スキル発動 確率(once)を確認してください", "入力エラー", MessageBoxButtons.OK, MessageBoxIcon.Information)
        End If
        ' ReCalc runs on every focus loss, including after an error reset, so the result then
        ' reflects a rate of 0.
        ReCalc()
    End Sub

End Class
