''' <summary>
''' Lets the user edit each member's record held in the shared iMemberInfoArray and then either save
''' it to file or throw the edits away. Load reads the file and shows entry 0. Picking another name
''' in the name combo first copies the on-screen values back into the entry last shown, then shows
''' the picked one, so edits to several members are kept in memory together. OverWrite copies the
''' screen into the array, saves the whole array and closes the form. Cancel reloads the file over
''' the array and closes. Each numeric box accepts only digits and becomes "0" when left empty.
''' </summary>
Public Class Frm_MemberInfo
    '---------------------------------------------------------------------------------------
    '---------------------------------------------------------------------------------------
    Private iSelectMember_Old As Integer
    ''' <summary>
    ''' iSelectMember_Old is the array index whose values are on screen, so it is where edits go
    ''' back to on a switch; iSelectMember_New only holds the picked index until it becomes the old
    ''' one.
    ''' </summary>
    Private iSelectMember_New As Integer
    '---------------------------------------------------------------------------------------
    '---------------------------------------------------------------------------------------
    Private iNameChangePermission As Boolean = False
    '---------------------------------------------------------------------------------------
    '---------------------------------------------------------------------------------------
    Private Sub Frm_MemberInfo_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ' Kept False for the whole load, so that setting Cmb_Member_Name.Text below cannot run the
        ' switch handler's write-back before any entry is on screen.
        iNameChangePermission = False                                                       '2016/07/22
        ' Fills iMemberInfoArray from file first, since every field shown below is read from it.
        MemberInfoFileRead()
        ' Entry 0 is always shown first, so the array needs at least one entry after the read or
        ' the lookups below fail.
        iSelectMember_Old = 0
        ' The name is only displayed here and is never copied back to the record in any handler,
        ' so names are picked, not edited, on this form.
        Cmb_Member_Name.Text = iMemberInfoArray(iSelectMember_Old).Name
        Txt_Member_ATK.Text = iMemberInfoArray(iSelectMember_Old).ATK
        Cmb_Member_SkillSelect.Text = iMemberInfoArray(iSelectMember_Old).Skill
        Txt_Member_CriticalBuff.Text = iMemberInfoArray(iSelectMember_Old).CriBuff
        Txt_Member_ComboBuff.Text = iMemberInfoArray(iSelectMember_Old).CmbBuff
        Cmb_Member_AbiType0.Text = iMemberInfoArray(iSelectMember_Old).AbiType0
        Txt_Member_AbiValue0.Text = iMemberInfoArray(iSelectMember_Old).AbiValue0
        Cmb_Member_AbiType1.Text = iMemberInfoArray(iSelectMember_Old).AbiType1
        Txt_Member_AbiValue1.Text = iMemberInfoArray(iSelectMember_Old).AbiValue1
        Cmb_Member_AbiType2.Text = iMemberInfoArray(iSelectMember_Old).AbiType2
        Txt_Member_AbiValue2.Text = iMemberInfoArray(iSelectMember_Old).AbiValue2
        Cmb_Member_AbiType3.Text = iMemberInfoArray(iSelectMember_Old).AbiType3
        Txt_Member_AbiValue3.Text = iMemberInfoArray(iSelectMember_Old).AbiValue3
        Cmb_Member_AbiType4.Text = iMemberInfoArray(iSelectMember_Old).AbiType4
        Txt_Member_AbiValue4.Text = iMemberInfoArray(iSelectMember_Old).AbiValue4
        ' Any new record field has to be added in three places to stay consistent: here, in both
        ' halves of the switch handler, and in OverWrite.
        Txt_Member_CriticalUp.Text = iMemberInfoArray(iSelectMember_Old).CriUp                               '2013/11/13
        ' From here on, a change of name selection is treated as the user switching members.
        iNameChangePermission = True                                                        '2016/07/22
    End Sub
    '---------------------------------------------------------------------------------------
    '---------------------------------------------------------------------------------------
    Private Sub Cmb_Member_Name_SelectedIndexChanged(sender As Object, e As EventArgs) Handles Cmb_Member_Name.SelectedIndexChanged
        ' While the flag is False (during Load), a selection change leaves both the array and the
        ' screen untouched.
        If iNameChangePermission Then
            ' The values on screen still belong to the previous member, so they are stored into
            ' that entry before the screen is refilled. Skipping this step would lose any edits
            ' made to that member.
            With iMemberInfoArray(iSelectMember_Old)
                .ATK = Txt_Member_ATK.Text
                .Skill = Cmb_Member_SkillSelect.Text
                .CriBuff = Txt_Member_CriticalBuff.Text
                .CmbBuff = Txt_Member_ComboBuff.Text
                .AbiType0 = Cmb_Member_AbiType0.Text
                .AbiValue0 = Txt_Member_AbiValue0.Text
                .AbiType1 = Cmb_Member_AbiType1.Text
                .AbiValue1 = Txt_Member_AbiValue1.Text
                .AbiType2 = Cmb_Member_AbiType2.Text
                .AbiValue2 = Txt_Member_AbiValue2.Text
                .AbiType3 = Cmb_Member_AbiType3.Text
                .AbiValue3 = Txt_Member_AbiValue3.Text
                .AbiType4 = Cmb_Member_AbiType4.Text
                .AbiValue4 = Txt_Member_AbiValue4.Text
                .CriUp = Txt_Member_CriticalUp.Text                                                                                     '2013/11/13
            End With
            ' For example, with member 0 on screen and the user picking index 3, member 0's fields
            ' were just stored. Entry 3 is now shown, and iSelectMember_Old becomes 3.
            iSelectMember_New = Cmb_Member_Name.SelectedIndex
            ' Writes back the picked item's own name, so the text matches the entry whose values
            ' follow.
            Cmb_Member_Name.Text = iMemberInfoArray(iSelectMember_New).Name
            Txt_Member_ATK.Text = iMemberInfoArray(iSelectMember_New).ATK
            Cmb_Member_SkillSelect.Text = iMemberInfoArray(iSelectMember_New).Skill
            Txt_Member_CriticalBuff.Text = iMemberInfoArray(iSelectMember_New).CriBuff
            Txt_Member_ComboBuff.Text = iMemberInfoArray(iSelectMember_New).CmbBuff
            Cmb_Member_AbiType0.Text = iMemberInfoArray(iSelectMember_New).AbiType0
            Txt_Member_AbiValue0.Text = iMemberInfoArray(iSelectMember_New).AbiValue0
            Cmb_Member_AbiType1.Text = iMemberInfoArray(iSelectMember_New).AbiType1
            Txt_Member_AbiValue1.Text = iMemberInfoArray(iSelectMember_New).AbiValue1
            Cmb_Member_AbiType2.Text = iMemberInfoArray(iSelectMember_New).AbiType2
            Txt_Member_AbiValue2.Text = iMemberInfoArray(iSelectMember_New).AbiValue2
            Cmb_Member_AbiType3.Text = iMemberInfoArray(iSelectMember_New).AbiType3
            Txt_Member_AbiValue3.Text = iMemberInfoArray(iSelectMember_New).AbiValue3
            Cmb_Member_AbiType4.Text = iMemberInfoArray(iSelectMember_New).AbiType4
            Txt_Member_AbiValue4.Text = iMemberInfoArray(iSelectMember_New).AbiValue4
            Txt_Member_CriticalUp.Text = iMemberInfoArray(iSelectMember_New).CriUp                                                              '2013/11/13
            ' Makes the member now on screen the target of the next write-back, keeping screen and
            ' index in step.
            iSelectMember_Old = iSelectMember_New
        End If
    End Sub
    '---------------------------------------------------------------------------------------
    '---------------------------------------------------------------------------------------
    Private Sub Btn_OverWrite_Click(sender As Object, e As EventArgs) Handles Btn_OverWrite.Click
        ' Writes to the entry at the combo's current SelectedIndex. This expects that index to
        ' name the same member as the values on screen, as the switch handler keeps it.
        With iMemberInfoArray(Cmb_Member_Name.SelectedIndex)
            .ATK = Txt_Member_ATK.Text
            .Skill = Cmb_Member_SkillSelect.Text
            .CriBuff = Txt_Member_CriticalBuff.Text
            .CmbBuff = Txt_Member_ComboBuff.Text
            .AbiType0 = Cmb_Member_AbiType0.Text
            .AbiValue0 = Txt_Member_AbiValue0.Text
            .AbiType1 = Cmb_Member_AbiType1.Text
            .AbiValue1 = Txt_Member_AbiValue1.Text
            .AbiType2 = Cmb_Member_AbiType2.Text
            .AbiValue2 = Txt_Member_AbiValue2.Text
            .AbiType3 = Cmb_Member_AbiType3.Text
            .AbiValue3 = Txt_Member_AbiValue3.Text
            .AbiType4 = Cmb_Member_AbiType4.Text
            .AbiValue4 = Txt_Member_AbiValue4.Text
            .CriUp = Txt_Member_CriticalUp.Text                                                                                     '2013/11/13
        End With
        ' Saves the whole array, including edits stored earlier by member switches, not only the
        ' member on screen.
        MemberInfoFileSave()
        ' Closes only after the save, so the file already holds the edits when the form goes away.
        Me.Close()
    End Sub
    '---------------------------------------------------------------------------------------
    '---------------------------------------------------------------------------------------
    Private Sub Btn_Cancel_Click(sender As Object, e As EventArgs) Handles Btn_Cancel.Click
        ' Reading the file again replaces the in-memory array. Edits stored by member switches
        ' since Load (for example, changes to member 0 before switching to member 3) are therefore
        ' discarded rather than left for other code to see.
        MemberInfoFileRead()
        Me.Close()
    End Sub
    '---------------------------------------------------------------------------------------
    '---------------------------------------------------------------------------------------
    Private Sub Txt_Member_ATK_KeyPress(sender As Object, e As KeyPressEventArgs) Handles Txt_Member_ATK.KeyPress
        ' Lets through only the keys '0' to '9' and Backspace. For example, '-', '.' or a letter
        ' is swallowed, so typed values are non-negative whole numbers.
        If (e.KeyChar < "0"c OrElse "9"c < e.KeyChar) AndAlso e.KeyChar <> ChrW(Keys.Back) Then
            ' Setting Handled stops the TextBox from inserting the rejected character.
            e.Handled = True
        End If
    End Sub
    '2013/11/12--------------------------------------------------------------------------------
    Private Sub Txt_Member_ATK_LostFocus(sender As Object, e As EventArgs) Handles Txt_Member_ATK.LostFocus
        ' An emptied box is turned into "0" on leaving it, so a blank is never stored into the
        ' record as the ATK value.
        If Txt_Member_ATK.Text = "" Then Txt_Member_ATK.Text = "0"
    End Sub
    '---------------------------------------------------------------------------------------
    '---------------------------------------------------------------------------------------
    Private Sub Txt_Member_CriticalBuff_KeyPress(sender As Object, e As KeyPressEventArgs) Handles Txt_Member_CriticalBuff.KeyPress
        ' Same digit-and-Backspace filter as ATK, applied to the critical buff box.
        If (e.KeyChar < "0"c OrElse "9"c < e.KeyChar) AndAlso e.KeyChar <> ChrW(Keys.Back) Then
            e.Handled = True
        End If
    End Sub
    '2013/11/12--------------------------------------------------------------------------------
    Private Sub Txt_Member_CriticalBuff_LostFocus(sender As Object, e As EventArgs) Handles Txt_Member_CriticalBuff.LostFocus
        ' A cleared critical buff box falls back to "0" so that the record never receives an empty
        ' string.
        If Txt_Member_CriticalBuff.Text = "" Then Txt_Member_CriticalBuff.Text = "0"
    End Sub
    '---------------------------------------------------------------------------------------
    '---------------------------------------------------------------------------------------
    Private Sub Txt_Member_ComboBuff_KeyPress(sender As Object, e As KeyPressEventArgs) Handles Txt_Member_ComboBuff.KeyPress
        ' Digits and Backspace only, as for the other numeric boxes.
        If (e.KeyChar < "0"c OrElse "9"c < e.KeyChar) AndAlso e.KeyChar <> ChrW(Keys.Back) Then
            e.Handled = True
        End If

    End Sub
    '2013/11/12--------------------------------------------------------------------------------
    Private Sub Txt_Member_ComboBuff_LostFocus(sender As Object, e As EventArgs) Handles Txt_Member_ComboBuff.LostFocus
        ' An empty combo buff box becomes "0" before it can be copied into the record.
        If Txt_Member_ComboBuff.Text = "" Then Txt_Member_ComboBuff.Text = "0"
    End Sub
    '---------------------------------------------------------------------------------------
    '---------------------------------------------------------------------------------------
    Private Sub Txt_Member_AbiValue0_KeyPress(sender As Object, e As KeyPressEventArgs) Handles Txt_Member_AbiValue0.KeyPress
        ' Each ability value box (0 to 4) has the same filter; its type is chosen in the paired
        ' Cmb_Member_AbiType combo, which has no key filter.
        If (e.KeyChar < "0"c OrElse "9"c < e.KeyChar) AndAlso e.KeyChar <> ChrW(Keys.Back) Then
            e.Handled = True
        End If

    End Sub
    '2013/11/12--------------------------------------------------------------------------------
    Private Sub Txt_Member_AbiValue0_LostFocus(sender As Object, e As EventArgs) Handles Txt_Member_AbiValue0.LostFocus
        ' Empty ability value 0 is normalised to "0" on leaving the box.
        If Txt_Member_AbiValue0.Text = "" Then Txt_Member_AbiValue0.Text = "0"
    End Sub
    '---------------------------------------------------------------------------------------
    '---------------------------------------------------------------------------------------
    Private Sub Txt_Member_AbiValue1_KeyPress(sender As Object, e As KeyPressEventArgs) Handles Txt_Member_AbiValue1.KeyPress
        ' Digit-only filter for ability value 1.
        If (e.KeyChar < "0"c OrElse "9"c < e.KeyChar) AndAlso e.KeyChar <> ChrW(Keys.Back) Then
            e.Handled = True
        End If

    End Sub
    '2013/11/12--------------------------------------------------------------------------------
    Private Sub Txt_Member_AbiValue1_LostFocus(sender As Object, e As EventArgs) Handles Txt_Member_AbiValue1.LostFocus
        ' Empty ability value 1 becomes "0".
        If Txt_Member_AbiValue1.Text = "" Then Txt_Member_AbiValue1.Text = "0"
    End Sub
    '---------------------------------------------------------------------------------------
    '---------------------------------------------------------------------------------------
    Private Sub Txt_Member_AbiValue2_KeyPress(sender As Object, e As KeyPressEventArgs) Handles Txt_Member_AbiValue2.KeyPress
        ' Digit-only filter for ability value 2.
        If (e.KeyChar < "0"c OrElse "9"c < e.KeyChar) AndAlso e.KeyChar <> ChrW(Keys.Back) Then
            e.Handled = True
        End If

    End Sub
    '2013/11/12--------------------------------------------------------------------------------
    Private Sub Txt_Member_AbiValue2_LostFocus(sender As Object, e As EventArgs) Handles Txt_Member_AbiValue2.LostFocus
        ' Empty ability value 2 becomes "0".
        If Txt_Member_AbiValue2.Text = "" Then Txt_Member_AbiValue2.Text = "0"
    End Sub
    '---------------------------------------------------------------------------------------
    '---------------------------------------------------------------------------------------
    Private Sub Txt_Member_AbiValue3_KeyPress(sender As Object, e As KeyPressEventArgs) Handles Txt_Member_AbiValue3.KeyPress
        ' Digit-only filter for ability value 3.
        If (e.KeyChar < "0"c OrElse "9"c < e.KeyChar) AndAlso e.KeyChar <> ChrW(Keys.Back) Then
            e.Handled = True
        End If

    End Sub
    '2013/11/12--------------------------------------------------------------------------------
    Private Sub Txt_Member_AbiValue3_LostFocus(sender As Object, e As EventArgs) Handles Txt_Member_AbiValue3.LostFocus
        ' Empty ability value 3 becomes "0".
        If Txt_Member_AbiValue3.Text = "" Then Txt_Member_AbiValue3.Text = "0"
    End Sub
    '---------------------------------------------------------------------------------------
    '---------------------------------------------------------------------------------------
    Private Sub Txt_Member_AbiValue4_KeyPress(sender As Object, e As KeyPressEventArgs) Handles Txt_Member_AbiValue4.KeyPress
        ' Digit-only filter for ability value 4, the last ability slot.
        If (e.KeyChar < "0"c OrElse "9"c < e.KeyChar) AndAlso e.KeyChar <> ChrW(Keys.Back) Then
            e.Handled = True
        End If

    End Sub
    '2013/11/12--------------------------------------------------------------------------------
    Private Sub Txt_Member_AbiValue4_LostFocus(sender As Object, e As EventArgs) Handles Txt_Member_AbiValue4.LostFocus
        ' Empty ability value 4 becomes "0".
        If Txt_Member_AbiValue4.Text = "" Then Txt_Member_AbiValue4.Text = "0"
    End Sub
    '2013/11/13--------------------------------------------------------------------------------
    Private Sub Txt_Member_CriticalUp_KeyPress(sender As Object, e As KeyPressEventArgs) Handles Txt_Member_CriticalUp.KeyPress
        ' The critical-up box takes the same digit-and-Backspace input as the other numeric boxes.
        If (e.KeyChar < "0"c OrElse "9"c < e.KeyChar) AndAlso e.KeyChar <> ChrW(Keys.Back) Then
            e.Handled = True
        End If
    End Sub
    '2013/11/13--------------------------------------------------------------------------------
    Private Sub Txt_Member_CriticalUp_LostFocus(sender As Object, e As EventArgs) Handles Txt_Member_CriticalUp.LostFocus
        ' An empty critical-up box becomes "0", matching the rule for every other numeric box, so
        ' CriUp is never stored blank.
        If Txt_Member_CriticalUp.Text = "" Then Txt_Member_CriticalUp.Text = "0"
    End Sub
    '2014/02/09 --------------------------------------------------------------------------------
End Class
