' Filters and normalises the main form's numeric text boxes, runs its menu commands, and fills
' striker and assist rows from stored member records, with most changes ending in a call to
' ReCalc. Each text box is filtered keystroke by keystroke in KeyPress, then tidied in LostFocus
' so an emptied box reads "0" rather than blank. Choosing a name in a striker or assist combo box
' copies that member's record from iMemberInfoArray into the matching row of controls, but only
' while the form-level flag iNameChangePermission is True. Settings files with the .sgs extension
' are loaded and saved through the form's own file dialogs, and a load is followed by ReCalc so
' the results match the file.
Partial Public Class Frm_Main
    Inherits System.Windows.Forms.Form

    'Windows フォーム デザイナで必要です。

    Private Sub Txt_Skill_2times_Rate_KeyPress(sender As Object, e As KeyPressEventArgs) Handles Txt_Skill_2times_Rate.KeyPress
        ' Digits and Backspace are always accepted, but a decimal point only once the box already
        ' holds some text, so a value cannot begin with ".". More than one point can still be
        ' typed, for example "1..5", and that is left for the LostFocus check.
        If (Txt_Skill_2times_Rate.Text <> "") Then
            If (e.KeyChar < "0"c OrElse "9"c < e.KeyChar) AndAlso e.KeyChar <> ControlChars.Back AndAlso e.KeyChar <> "."c Then e.Handled = True
        Else
            If (e.KeyChar < "0"c OrElse "9"c < e.KeyChar) AndAlso e.KeyChar <> ControlChars.Back Then e.Handled = True
        End If
    End Sub

    Private Sub Txt_Skill_2times_Rate_LostFocus(sender As Object, e As EventArgs) Handles Txt_Skill_2times_Rate.LostFocus
        ' Blank becomes "0" first, so the IsNumeric test below passes for an emptied box and the
        ' message appears only for text that is really malformed.
        If Txt_Skill_2times_Rate.Text = "" Then Txt_Skill_2times_Rate.Text = "0"

        ' This catches what the KeyPress filter lets through, such as "1..5". The box is reset to
        ' "0" before the message is shown, so the ReCalc that follows sees a number.
        If IsNumeric(Txt_Skill_2times_Rate.Text) = False Then
            Txt_Skill_2times_Rate.Text = "0"
            MessageBox.Show(Me, "スキル発動 確率(2times)を確認してください", "入力エラー", MessageBoxButtons.OK, MessageBoxIcon.Information)
        End If

        ' ReCalc runs on every focus loss, even when the value was not changed.
        ReCalc()
    End Sub

    Private Sub Txt_Initial_Critical_Striker_KeyPress(sender As Object, e As KeyPressEventArgs) Handles Txt_Initial_Critical_Striker.KeyPress
        ' Whole numbers only: any key other than 0–9 and Backspace is swallowed, so "-" and "."
        ' can never be typed here.
        If (e.KeyChar < "0"c OrElse "9"c < e.KeyChar) AndAlso e.KeyChar <> ControlChars.Back Then e.Handled = True
    End Sub

    Private Sub Txt_Initial_Critical_Striker_LostFocus(sender As Object, e As EventArgs) Handles Txt_Initial_Critical_Striker.LostFocus
        ' Only the blank case is handled. Unlike the rate box, there is no IsNumeric check and no
        ' call to ReCalc from this handler.
        If Txt_Initial_Critical_Striker.Text = "" Then Txt_Initial_Critical_Striker.Text = "0"
    End Sub

    Private Sub Txt_Initial_Combo_Striker_KeyPress(sender As Object, e As KeyPressEventArgs) Handles Txt_Initial_Combo_Striker.KeyPress
        ' Same digit-only filter as the critical striker box.
        If (e.KeyChar < "0"c OrElse "9"c < e.KeyChar) AndAlso e.KeyChar <> ControlChars.Back Then e.Handled = True
    End Sub

    Private Sub Txt_Initial_Combo_Striker_LostFocus(sender As Object, e As EventArgs) Handles Txt_Initial_Combo_Striker.LostFocus
        ' As with the other initial-value boxes, an emptied box becomes "0" and nothing is
        ' recalculated here.
        If Txt_Initial_Combo_Striker.Text = "" Then Txt_Initial_Combo_Striker.Text = "0"
    End Sub

    Private Sub Txt_Initia_Critical_Assist_KeyPress(sender As Object, e As KeyPressEventArgs) Handles Txt_Initia_Critical_Assist.KeyPress
        ' Same digit-only filter, applied to the assist critical box.
        If (e.KeyChar < "0"c OrElse "9"c < e.KeyChar) AndAlso e.KeyChar <> ControlChars.Back Then e.Handled = True
    End Sub

    Private Sub Txt_Initia_Critical_Assist_LostFocus(sender As Object, e As EventArgs) Handles Txt_Initia_Critical_Assist.LostFocus
        If Txt_Initia_Critical_Assist.Text = "" Then Txt_Initia_Critical_Assist.Text = "0"
    End Sub

    Private Sub Menu_FileOpen_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Menu_FileOpen.Click

        With Me.OpenFileDialog
            .Filter = "設定ファイル(*.sgs)|*.sgs"
            ' Clearing FileName on each use keeps the dialog from offering the last file picked.
            .FileName = ""

            ' Cancelling the dialog leaves the form as it was.
            If .ShowDialog() = Windows.Forms.DialogResult.OK Then
                SettingFileRead(.FileName)
                ' The loaded values are pushed through ReCalc so the results shown match the file
                ' just read.
                ReCalc()
            End If

        End With
    End Sub

    Private Sub Menu_FileSave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Menu_FileSave.Click

        With Me.SaveFileDialog
            .Filter = "設定ファイル(*.sgs)|*.sgs"
            ' Cleared for the same reason as in the open dialog.
            .FileName = ""

            If .ShowDialog() = System.Windows.Forms.DialogResult.OK Then
                ' Only the save runs here; the form's values are not changed, so no recalculation
                ' follows.
                SettingFileSave(.FileName)
            End If

        End With
    End Sub

    Private Sub Menu_Close_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Menu_Close.Click
        Me.Close()
    End Sub

    Private Sub Menu_MemberEdit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Menu_MemberEdit.Click
        ' The member editor opens modally through the default form instance, so this form waits
        ' until the editor is closed.
        Frm_MemberInfo.ShowDialog()
    End Sub

    Private Sub Menu_RecordView_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Menu_RecordView.Click
        ' The record viewer is modeless and can stay open. If it is minimized, it is only
        ' restored; otherwise Show opens it or leaves it open, and Activate brings it to the
        ' front.
        If Frm_RecordView.WindowState = FormWindowState.Minimized Then
            Frm_RecordView.WindowState = FormWindowState.Normal
        Else
            Frm_RecordView.Show()
            Frm_RecordView.Activate()
        End If
    End Sub

    Private Sub Menu_VerInfo_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Menu_VerInfo.Click
        Frm_VerInfo.ShowDialog()
    End Sub

    Private Sub Cmb_StrikerA_Name_SelectedIndexChanged(sender As Object, e As EventArgs) Handles Cmb_StrikerA_Name.SelectedIndexChanged

        ' When iNameChangePermission is False, the row keeps whatever its controls already hold.
        If (iNameChangePermission = True) Then
            Dim iIndex As Integer
            ' SelectedIndex is used directly as the array position, so the combo items must be in
            ' the same order as iMemberInfoArray. Picking the third item, for example, reads
            ' iMemberInfoArray(2).
            iIndex = Cmb_StrikerA_Name.SelectedIndex

            ' The combo text is rewritten from the record, then the rest of the record fills ATK,
            ' skill, both buffs, the five ability type/value pairs and CriUp for row A.
            Cmb_StrikerA_Name.Text = iMemberInfoArray(iIndex).Name
            Txt_StrikerA_ATK.Text = iMemberInfoArray(iIndex).ATK
            Cmb_StrikerA_SkillSelect.Text = iMemberInfoArray(iIndex).Skill
            Txt_StrikerA_CriticalBuff.Text = iMemberInfoArray(iIndex).CriBuff
            Txt_StrikerA_ComboBuff.Text = iMemberInfoArray(iIndex).CmbBuff
            Cmb_StrikerA_AbiType0.Text = iMemberInfoArray(iIndex).AbiType0
            Txt_StrikerA_AbiValue0.Text = iMemberInfoArray(iIndex).AbiValue0
            Cmb_StrikerA_AbiType1.Text = iMemberInfoArray(iIndex).AbiType1
            Txt_StrikerA_AbiValue1.Text = iMemberInfoArray(iIndex).AbiValue1
            Cmb_StrikerA_AbiType2.Text = iMemberInfoArray(iIndex).AbiType2
            Txt_StrikerA_AbiValue2.Text = iMemberInfoArray(iIndex).AbiValue2
            Cmb_StrikerA_AbiType3.Text = iMemberInfoArray(iIndex).AbiType3
            Txt_StrikerA_AbiValue3.Text = iMemberInfoArray(iIndex).AbiValue3
            Cmb_StrikerA_AbiType4.Text = iMemberInfoArray(iIndex).AbiType4
            Txt_StrikerA_AbiValue4.Text = iMemberInfoArray(iIndex).AbiValue4

            ' CriUp is filled last, after the five ability pairs.
            Txt_StrikerA_CriticalUp.Text = iMemberInfoArray(iIndex).CriUp
        End If

        ' For striker A, ReCalc sits outside the If, so it runs even when the flag blocked the
        ' copy.
        ReCalc()

    End Sub

    Private Sub Cmb_StrikerB_Name_SelectedIndexChanged(sender As Object, e As EventArgs) Handles Cmb_StrikerB_Name.SelectedIndexChanged

        ' Same copy as striker A, but into row B's controls.
        If (iNameChangePermission = True) Then
            Dim iIndex As Integer
            iIndex = Cmb_StrikerB_Name.SelectedIndex

            Cmb_StrikerB_Name.Text = iMemberInfoArray(iIndex).Name
            Txt_StrikerB_ATK.Text = iMemberInfoArray(iIndex).ATK
            Cmb_StrikerB_SkillSelect.Text = iMemberInfoArray(iIndex).Skill
            Txt_StrikerB_CriticalBuff.Text = iMemberInfoArray(iIndex).CriBuff
            Txt_StrikerB_ComboBuff.Text = iMemberInfoArray(iIndex).CmbBuff
            Cmb_StrikerB_AbiType0.Text = iMemberInfoArray(iIndex).AbiType0
            Txt_StrikerB_AbiValue0.Text = iMemberInfoArray(iIndex).AbiValue0
            Cmb_StrikerB_AbiType1.Text = iMemberInfoArray(iIndex).AbiType1
            Txt_StrikerB_AbiValue1.Text = iMemberInfoArray(iIndex).AbiValue1
            Cmb_StrikerB_AbiType2.Text = iMemberInfoArray(iIndex).AbiType2
            Txt_StrikerB_AbiValue2.Text = iMemberInfoArray(iIndex).AbiValue2
            Cmb_StrikerB_AbiType3.Text = iMemberInfoArray(iIndex).AbiType3
            Txt_StrikerB_AbiValue3.Text = iMemberInfoArray(iIndex).AbiValue3
            Cmb_StrikerB_AbiType4.Text = iMemberInfoArray(iIndex).AbiType4
            Txt_StrikerB_AbiValue4.Text = iMemberInfoArray(iIndex).AbiValue4

            Txt_StrikerB_CriticalUp.Text = iMemberInfoArray(iIndex).CriUp
            ' For strikers B to E, ReCalc sits inside the If and runs only when the record was
            ' actually copied.
            ReCalc()
        End If
    End Sub

    Private Sub Cmb_StrikerC_Name_SelectedIndexChanged(sender As Object, e As EventArgs) Handles Cmb_StrikerC_Name.SelectedIndexChanged

        ' Row C receives the same fields from the selected record.
        If (iNameChangePermission = True) Then
            Dim iIndex As Integer
            iIndex = Cmb_StrikerC_Name.SelectedIndex

            Cmb_StrikerC_Name.Text = iMemberInfoArray(iIndex).Name
            Txt_StrikerC_ATK.Text = iMemberInfoArray(iIndex).ATK
            Cmb_StrikerC_SkillSelect.Text = iMemberInfoArray(iIndex).Skill
            Txt_StrikerC_CriticalBuff.Text = iMemberInfoArray(iIndex).CriBuff
            Txt_StrikerC_ComboBuff.Text = iMemberInfoArray(iIndex).CmbBuff
            Cmb_StrikerC_AbiType0.Text = iMemberInfoArray(iIndex).AbiType0
            Txt_StrikerC_AbiValue0.Text = iMemberInfoArray(iIndex).AbiValue0
            Cmb_StrikerC_AbiType1.Text = iMemberInfoArray(iIndex).AbiType1
            Txt_StrikerC_AbiValue1.Text = iMemberInfoArray(iIndex).AbiValue1
            Cmb_StrikerC_AbiType2.Text = iMemberInfoArray(iIndex).AbiType2
            Txt_StrikerC_AbiValue2.Text = iMemberInfoArray(iIndex).AbiValue2
            Cmb_StrikerC_AbiType3.Text = iMemberInfoArray(iIndex).AbiType3
            Txt_StrikerC_AbiValue3.Text = iMemberInfoArray(iIndex).AbiValue3
            Cmb_StrikerC_AbiType4.Text = iMemberInfoArray(iIndex).AbiType4
            Txt_StrikerC_AbiValue4.Text = iMemberInfoArray(iIndex).AbiValue4

            Txt_StrikerC_CriticalUp.Text = iMemberInfoArray(iIndex).CriUp
            ' Runs only when the flag allowed the copy.
            ReCalc()
        End If
    End Sub

    Private Sub Cmb_StrikerD_Name_SelectedIndexChanged(sender As Object, e As EventArgs) Handles Cmb_StrikerD_Name.SelectedIndexChanged

        ' Row D receives the same fields from the selected record.
        If (iNameChangePermission = True) Then
            Dim iIndex As Integer
            iIndex = Cmb_StrikerD_Name.SelectedIndex

            Cmb_StrikerD_Name.Text = iMemberInfoArray(iIndex).Name
            Txt_StrikerD_ATK.Text = iMemberInfoArray(iIndex).ATK
            Cmb_StrikerD_SkillSelect.Text = iMemberInfoArray(iIndex).Skill
            Txt_StrikerD_CriticalBuff.Text = iMemberInfoArray(iIndex).CriBuff
            Txt_StrikerD_ComboBuff.Text = iMemberInfoArray(iIndex).CmbBuff
            Cmb_StrikerD_AbiType0.Text = iMemberInfoArray(iIndex).AbiType0
            Txt_StrikerD_AbiValue0.Text = iMemberInfoArray(iIndex).AbiValue0
            Cmb_StrikerD_AbiType1.Text = iMemberInfoArray(iIndex).AbiType1
            Txt_StrikerD_AbiValue1.Text = iMemberInfoArray(iIndex).AbiValue1
            Cmb_StrikerD_AbiType2.Text = iMemberInfoArray(iIndex).AbiType2
            Txt_StrikerD_AbiValue2.Text = iMemberInfoArray(iIndex).AbiValue2
            Cmb_StrikerD_AbiType3.Text = iMemberInfoArray(iIndex).AbiType3
            Txt_StrikerD_AbiValue3.Text = iMemberInfoArray(iIndex).AbiValue3
            Cmb_StrikerD_AbiType4.Text = iMemberInfoArray(iIndex).AbiType4
            Txt_StrikerD_AbiValue4.Text = iMemberInfoArray(iIndex).AbiValue4

            Txt_StrikerD_CriticalUp.Text = iMemberInfoArray(iIndex).CriUp
            ' Runs only when the flag allowed the copy.
            ReCalc()
        End If
    End Sub

    Private Sub Cmb_StrikerE_Name_SelectedIndexChanged(sender As Object, e As EventArgs) Handles Cmb_StrikerE_Name.SelectedIndexChanged

        ' Row E receives the same fields from the selected record.
        If (iNameChangePermission = True) Then
            Dim iIndex As Integer
            iIndex = Cmb_StrikerE_Name.SelectedIndex

            Cmb_StrikerE_Name.Text = iMemberInfoArray(iIndex).Name
            Txt_StrikerE_ATK.Text = iMemberInfoArray(iIndex).ATK
            Cmb_StrikerE_SkillSelect.Text = iMemberInfoArray(iIndex).Skill
            Txt_StrikerE_CriticalBuff.Text = iMemberInfoArray(iIndex).CriBuff
            Txt_StrikerE_ComboBuff.Text = iMemberInfoArray(iIndex).CmbBuff
            Cmb_StrikerE_AbiType0.Text = iMemberInfoArray(iIndex).AbiType0
            Txt_StrikerE_AbiValue0.Text = iMemberInfoArray(iIndex).AbiValue0
            Cmb_StrikerE_AbiType1.Text = iMemberInfoArray(iIndex).AbiType1
            Txt_StrikerE_AbiValue1.Text = iMemberInfoArray(iIndex).AbiValue1
            Cmb_StrikerE_AbiType2.Text = iMemberInfoArray(iIndex).AbiType2
            Txt_StrikerE_AbiValue2.Text = iMemberInfoArray(iIndex).AbiValue2
            Cmb_StrikerE_AbiType3.Text = iMemberInfoArray(iIndex).AbiType3
            Txt_StrikerE_AbiValue3.Text = iMemberInfoArray(iIndex).AbiValue3
            Cmb_StrikerE_AbiType4.Text = iMemberInfoArray(iIndex).AbiType4
            Txt_StrikerE_AbiValue4.Text = iMemberInfoArray(iIndex).AbiValue4

            Txt_StrikerE_CriticalUp.Text = iMemberInfoArray(iIndex).CriUp
            ' Runs only when the flag allowed the copy.
            ReCalc()
        End If
    End Sub

    Private Sub Cmb_AssistA_Name_SelectedIndexChanged(sender As Object, e As EventArgs) Handles Cmb_AssistA_Name.SelectedIndexChanged
        ' Assist rows take only the name and ATK from the record. Skill, buff, ability and CriUp
        ' fields are not copied for assists.
        If (iNameChangePermission = True) Then
            Dim iIndex As Integer
            ' The combo order must follow iMemberInfoArray here as well, since the index is used
            ' as the array position.
            iIndex = Cmb_AssistA_Name.SelectedIndex

            Cmb_AssistA_Name.Text = iMemberInfoArray(iIndex).Name
            Txt_AssistA_ATK.Text = iMemberInfoArray(iIndex).ATK
        End If

        ' As with striker A, the assist handlers call ReCalc outside the If, so the flag does not
        ' stop the recalculation.
        ReCalc()
    End Sub

    Private Sub Cmb_AssistB_Name_SelectedIndexChanged(sender As Object, e As EventArgs) Handles Cmb_AssistB_Name.SelectedIndexChanged
        ' Same name-and-ATK copy for assist B.
        If (iNameChangePermission = True) Then
            Dim iIndex As Integer
            iIndex = Cmb_AssistB_Name.SelectedIndex

            Cmb_AssistB_Name.Text = iMemberInfoArray(iIndex).Name
            Txt_AssistB_ATK.Text = iMemberInfoArray(iIndex).ATK
        End If
        ' Runs whether or not the copy happened.
        ReCalc()
    End Sub

    Private Sub Cmb_AssistC_Name_SelectedIndexChanged(sender As Object, e As EventArgs) Handles Cmb_AssistC_Name.SelectedIndexChanged
        ' Same name-and-ATK copy for assist C.
        If (iNameChangePermission = True) Then
            Dim iIndex As Integer
            iIndex = Cmb_AssistC_Name.SelectedIndex

            Cmb_AssistC_Name.Text = iMemberInfoArray(iIndex).Name
            Txt_AssistC_ATK.Text = iMemberInfoArray(iIndex).ATK
        End If
        ' Runs whether or not the copy happened.
        ReCalc()
    End Sub

    Private Sub Cmb_AssistD_Name_SelectedIndexChanged(sender As Object, e As EventArgs) Handles Cmb_AssistD_Name.SelectedIndexChanged
        ' Same name-and-ATK copy for assist D.
        If (iNameChangePermission = True) Then
            Dim iIndex As Integer
            iIndex = Cmb_AssistD_Name.SelectedIndex

            Cmb_AssistD_Name.Text = iMemberInfoArray(iIndex).Name
            Txt_AssistD_ATK.Text = iMemberInfoArray(iIndex).ATK
        End If

        ' Runs whether or not the copy happened.
        ReCalc()
    End Sub

    Private Sub Cmb_AssistE_Name_SelectedIndexChanged(sender As Object, e As EventArgs) Handles Cmb_AssistE_Name.SelectedIndexChanged
        ' Same name-and-ATK copy for assist E.
        If (iNameChangePermission = True) Then
            Dim iIndex As Integer
            iIndex = Cmb_AssistE_Name.SelectedIndex

            Cmb_AssistE_Name.Text = iMemberInfoArray(iIndex).Name
            Txt_AssistE_ATK.Text = iMemberInfoArray(iIndex).ATK
        End If

        ' Runs whether or not the copy happened.
        ReCalc()
    End Sub

    'フォームがコンポーネントの一覧をクリーンアップするために dispose をオーバーライドします。
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            ' The designer's components container is released only on an explicit Dispose, not
            ' during finalisation, and only if it was created.
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            ' Because this is in Finally, the base Form is always disposed, even if releasing the
            ' components throws.
            MyBase.Dispose(disposing)
        End Try
    End Sub

End Class
