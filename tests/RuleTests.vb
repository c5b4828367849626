Imports System.IO

''' <summary>The rules and branches the jobs rest on.</summary>
Public Class RuleTests

    ''' <summary>
    ''' Saves the settings, checks where fields land, edits three rows, and restarts to see how the
    ''' program reads them back.
    ''' </summary>
    <Fact>
    Public Sub SettingRows_KeepTheirPlacesBothWaysAndAnOldAllUpReadsAsStar5()
        Ui.Start()
        Ui.Run(Sub() SystemSettingFileSave())
        ' Rows are read in Shift_JIS, as the program writes them, so the Japanese values compare
        ' equal.
        Dim rows = Ui.Rows("setting.ini")
        ' Checks fixed row positions: the save puts each field at a known index, which the edits
        ' below depend on.
        Assert.Equal({"パートナー選択,A", "StrikerA_Name,真乃", "StrikerA_AbilityType_0,Combo", "2ndAssistRate,100", "PartnerRate,20", "StrikerE_Critical_Up,0"},
                     {rows(0), rows(4), rows(9), rows(79), rows(90), rows(100)})
        ' An All_up row with no star level stands for the old format; on reading, it is expected
        ' to show as All_up☆5.
        rows(9) = "StrikerA_AbilityType_0,All_up"
        rows(90) = "PartnerRate,40"
        rows(100) = "StrikerE_Critical_Up,25"
        ' Written back in Shift_JIS so the reload decodes the file exactly as the program wrote
        ' it.
        File.WriteAllLines("setting.ini", rows, Ui.ShiftJis)
        ' Restart keeps the working directory, so the new main window loads this edited file.
        Ui.Restart()
        Ui.Run(Sub()
                   With Ui.Main
                       Assert.Equal({"All_up☆5", "40", "15.0", "25"}, {.Cmb_StrikerA_AbiType0.Text, .Txt_PartnerRate.Text, .Lbl_StrikerRate0.Text, .Txt_StrikerE_CriticalUp.Text})
                   End With
               End Sub)
    End Sub

    <Fact>
    Public Sub Roster_ShortFilesGetTheLastTwoMembersAndABrokenOneTheFallback()
        Dim names As String() = Nothing
        Ui.Run(Sub() names = Ui.Main.Cmb_StrikerA_Name.Items.Cast(Of String)().ToArray())
        ' Row 0 has the old All_up type and no Critical-up field, row 1 a Critical-up of 30.
        Dim roster = Function(count As Integer) String.Join(vbCrLf, Enumerable.Range(0, count).Select(
            Function(i) names(i) & "," & (1000 + i) & ",UR,0,0," & If(i = 0, "All_up", "Combo") & ",10,---,0,---,0,---,0,---,0" & If(i = 1, ",30", "")))
        ' Selects entry i in Striker A's name list and returns the name, ATK, first ability type
        ' and Critical-up that the selection fills in.
        Dim pick = Function(i As Integer) As String()
                       Dim picked As String() = Nothing
                       Ui.Run(Sub()
                                  With Ui.Main
                                      .Cmb_StrikerA_Name.SelectedIndex = i
                                      picked = {.Cmb_StrikerA_Name.Text, .Txt_StrikerA_ATK.Text, .Cmb_StrikerA_AbiType0.Text, .Txt_StrikerA_CriticalUp.Text}
                                  End With
                              End Sub)
                       Return picked
                   End Function

        ' With 36 rows only entries 0 to 35 have data, so entries 36 and 37 keep their fallback
        ' values (ATK 0, ability ---).
        Ui.Start(memberList:=roster(36))
        Assert.Equal({"サトカ", "1000", "All_up☆5", "0"}, pick(0))
        ' Row 1 carries the extra sixteenth field, so its Critical-up is 30; rows without it read
        ' as 0.
        Assert.Equal({"伊緒", "1001", "Combo", "30"}, pick(1))
        Assert.Equal({"小春", "0", "---", "0"}, pick(36))
        Assert.Equal({"翠", "0", "---", "0"}, pick(37))

        ' A 37th row fills entry 36 (ATK 1000 + 36 = 1036), while entry 37 still has no row.
        Ui.Start(memberList:=roster(37))
        Assert.Equal({"小春", "1036", "Combo", "0"}, pick(36))
        Assert.Equal({"翠", "0", "---", "0"}, pick(37))

        ' A single row of two fields cannot be read, so Load reports an error and every entry
        ' takes the fallback list.
        Dim seen = Ui.Start(memberList:="サトカ,1000")
        Assert.Contains("メンバー情報ファイル読込エラー:メンバー情報ファイルが開けません(その他)", seen)
        Assert.Equal({"サトカ", "200000", "---", "0"}, pick(0))
    End Sub

    <Fact>
    Public Sub SkillRateBoxes_TakeAPointOnlyAfterADigitAndResetMalformedText()
        Ui.Start()
        Dim seen = Ui.Run(Sub()
                              With Ui.Main
                                  .Tab_StrikerSelect.SelectedTab = .TabPageG
                                  .Txt_Skill_2times_Rate.Text = ""
                                  ' An empty box has no digit yet, so a leading point is refused.
                                  Assert.False(Ui.Takes(.Txt_Skill_2times_Rate, "."c))
                                  ' Leaving the box with two points resets it to 0 and raises one
                                  ' error box, which Run returns as caption:message.
                                  Ui.Leave(.Txt_Skill_2times_Rate, "1.2.3", .Txt_Skill_once_Rate)
                                  Assert.Equal("0", .Txt_Skill_2times_Rate.Text)
                                  Assert.Equal("95.0", .Lbl_Skill_3times_Rate.Text)
                              End With
                          End Sub)
        Assert.Equal({"入力エラー:スキル発動 確率(2times)を確認してください"}, seen)
    End Sub

    <Fact>
    Public Sub Battle_EndsAtTheTenthCounterattackWithCritsAndTheChainCappedAtFour()
        Ui.Start()
        ' Every roll is certain here, so one battle has a known total.
        Dim battle = Function(striker As Integer, combo As Integer, assist As Integer) As String()
                         Dim shown As String() = Nothing
                         Ui.Run(Sub()
                                    With Ui.Main
                                        ' Finds a control by name in any nested container; Single
                                        ' fails if the name is missing or repeated.
                                        Dim box = Function(name As String) .Controls.Find(name, True).Single()
                                        For k = 1 To 5
                                            Dim s = "ABCDE".Substring(k - 1, 1)
                                            ' Slots A to E get 100000 to 500000 ATK, 1,500,000 per
                                            ' round of five hits.
                                            box("Txt_Striker" & s & "_ATK").Text = CStr(k * 100000)
                                            box("Txt_Striker" & s & "_CriticalUp").Text = "20"
                                            ' Skills and abilities are turned off so only plain
                                            ' hits, crits and combos remain.
                                            box("Cmb_Striker" & s & "_SkillSelect").Text = "---"
                                            For a = 0 To 4
                                                box("Cmb_Striker" & s & "_AbiType" & a).Text = "---"
                                            Next
                                            box("Txt_Assist" & s & "_ATK").Text = "400000"
                                        Next
                                        .Cmb_Rank.Text = "F"
                                        .Txt_2ndAssistRate.Text = "0"
                                        .Txt_Initial_Critical_Striker.Text = CStr(striker)
                                        .Txt_Initial_Combo_Striker.Text = CStr(combo)
                                        .Txt_Initia_Critical_Assist.Text = CStr(assist)
                                        .Chk_OnceATK.Checked = True
                                        .Btn_Start.PerformClick()
                                        ' The last log line holds the combo and crit counts of the
                                        ' battle.
                                        shown = { .Lbl_Result_Ave.Text, .Txt_Result.Lines.Last()}
                                    End With
                                End Sub)
                         Return shown
                     End Function
        ' No combo: ten hits, two rounds, each crit at 1.5 + 20 %; one assist crit per round.
        Assert.Equal({"6,300,000", "Combo：0_Critical：12"}, battle(100, 0, 100))
        ' Sure combos: every fifth hit banks a chain of four, so ten rounds.
        Assert.Equal({"19,000,000", "Combo：40_Critical：0"}, battle(0, 100, 0))
    End Sub
End Class
