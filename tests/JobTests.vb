Imports System.IO
Imports System.Text.RegularExpressions
Imports DamageSimulator.My

''' <summary>One test for each job of ../shared/JOBS.md, through the program's own forms.</summary>
Public Class JobTests

    <Fact>
    Public Sub Job01_StartShowsTheDefaultTeamWhenBothFilesAreMissing()
        ' Both read errors are expected, in this order: the settings file first, then the member
        ' file. After them the main form must still open, filled with built-in defaults.
        Dim seen = Ui.Start()
        Assert.Equal({"初期設定ファイル読込エラー:初期設定ファイルが見つかりません", "メンバー情報ファイル読込エラー:メンバー情報ファイルが見つかりません"}, seen)
        Ui.Run(Sub()
                   With Ui.Main
                       Assert.True(.Visible)
                       ' With the default team, the striker sum is 2,301,054 and the assist
                       ' average is 419,931. Job05 and Job06 measure their changes against these
                       ' numbers.
                       Assert.Equal("2,301,054", .Lbl_StrikerATK_Sum.Text)
                       Assert.Equal("419,931", .Lbl_AssistATK_Average.Text)
                       ' The partner rate defaults to 20, and the other 80 percent is split evenly
                       ' over the four striker slots, giving 20.0 each. Job08 checks the same
                       ' split with a partner rate of 40.
                       Assert.Equal({"20.0", "20.0", "20.0", "20.0"}, {.Lbl_StrikerRate0.Text, .Lbl_StrikerRate1.Text, .Lbl_StrikerRate2.Text, .Lbl_StrikerRate3.Text})
                       ' The third skill rate is what the first two leave: 100 − 5.0 − 47.5 =
                       ' 47.5.
                       Assert.Equal("47.5", .Lbl_Skill_3times_Rate.Text)
                       Assert.Equal({"---", "---", "---"}, {.Lbl_Result_Max.Text, .Lbl_Result_Ave.Text, .Lbl_Result_Min.Text})
                   End With
               End Sub)
        ' The exe itself: My.Application opens Frm_Main and keeps running, where it would stop at
        ' once with no startup form.
        Dim exe As New ProcessStartInfo("mono", """" & GetType(Frm_Main).Assembly.Location & """") With {.UseShellExecute = False}
        ' Mono runs the built assembly as a separate process. If WaitForExit returns False after
        ' five seconds, the program is still alive. Kill then ends it, so the Using block does not
        ' leave it running.
        Using program = Process.Start(exe)
            Assert.False(program.WaitForExit(5000))
            program.Kill()
        End Using
    End Sub

    <Fact>
    Public Sub Job02_StartRuns5000BattlesAndShowsMaxAveMin()
        Ui.Start()
        Ui.Run(Sub()
                   With Ui.Main
                       .Btn_Start.PerformClick()
                       ' Blank lines are dropped before counting. What remains must be exactly one
                       ' line per battle.
                       Dim lines = .Txt_Result.Lines.Where(Function(l) l <> "").ToArray()
                       Assert.Equal(5000, lines.Length)
                       ' Each line holds a comma-grouped damage total, a tab, a plain integer, a
                       ' tab and another plain integer.
                       Assert.All(lines, Sub(l) Assert.Matches("^[\d,]+\t\d+\t\d+$", l))
                       Dim max = CDec(.Lbl_Result_Max.Text), ave = CDec(.Lbl_Result_Ave.Text), min = CDec(.Lbl_Result_Min.Text)
                       Assert.InRange(ave, min, max)
                       ' Requiring min < max means the 5000 battles did not all produce the same
                       ' total.
                       Assert.True(min > 0 AndAlso min < max)
                       ' The progress bar must be hidden again once the run has finished.
                       Assert.False(.PrgrsBar_ATK1.Visible)
                   End With
               End Sub)
    End Sub

    <Fact>
    Public Sub Job03_OneDetailedBattleLogsItsStepsAndShowsItsTotalAsAve()
        Ui.Start()
        Ui.Run(Sub()
                   With Ui.Main
                       ' The detailed single-battle mode is only set after TabPageG is selected.
                       .Tab_StrikerSelect.SelectedTab = .TabPageG
                       .Chk_OnceATK.Checked = True
                       .Btn_Start.PerformClick()
                       Dim log = .Txt_Result.Text
                       Assert.Contains("◆Striker攻撃順◆", log)
                       Assert.Contains("◆Skill_1◆", log)
                       ' The pattern has no Multiline option, so $ only matches at the very end of
                       ' the log (or before a final newline). The Combo/Critical summary must
                       ' therefore be the log's last line.
                       Dim counts = Regex.Match(log, "Combo：(\d+)_Critical：(\d+)$")
                       Assert.True(counts.Success, log)
                       ' Every hit of the battle is logged as a number; the crits' halves are rounded apiece.
                       Dim battle = log.Substring(log.IndexOf("◆戦闘開始◆"))
                       ' Only lines made wholly of digits, after the battle-start marker, count as
                       ' hits. Headings and the summary line are left out.
                       Dim hits = battle.Split({vbCrLf}, StringSplitOptions.None).Where(Function(l) Regex.IsMatch(l, "^\d+$")).Sum(Function(l) CLng(l))
                       ' The tolerance equals the critical count, because each crit can move the
                       ' total by its rounding. For example, with 3 crits and hits summing to
                       ' 10,000, any value from 9,997 to 10,003 passes.
                       Assert.InRange(CLng(.Lbl_Result_Ave.Text), hits - CInt(counts.Groups(2).Value), hits + CInt(counts.Groups(2).Value))
                       ' A single battle fills only Ave. Max stays at its placeholder.
                       Assert.Equal("---", .Lbl_Result_Max.Text)
                   End With
               End Sub)
    End Sub

    <Fact>
    Public Sub Job04_AnEmptyBoxStopsStartWithAMessageNamingIt()
        Ui.Start()
        Dim seen = Ui.Run(Sub()
                              Ui.Main.Txt_StrikerA_ATK.Text = ""
                              Ui.Main.Btn_Start.PerformClick()
                          End Sub)
        ' Exactly one message is expected, and it names the emptied box.
        Assert.Equal({"入力エラー:Striker_A ATKを確認してください"}, seen)
        Ui.Run(Sub()
                   ' Start stops before any battle runs: the result box stays empty and Ave keeps
                   ' its "---".
                   Assert.Equal("", Ui.Main.Txt_Result.Text)
                   Assert.Equal("---", Ui.Main.Lbl_Result_Ave.Text)
               End Sub)
    End Sub

    <Fact>
    Public Sub Job05_NumberBoxesTakeDigitsAndRecomputeWhenLeft()
        Ui.Start()
        Ui.Run(Sub()
                   With Ui.Main
                       ' The ATK box takes digits only. A letter and a period are both refused.
                       Assert.False(Ui.Takes(.Txt_StrikerA_ATK, "a"c))
                       Assert.False(Ui.Takes(.Txt_StrikerA_ATK, "."c))
                       Assert.True(Ui.Takes(.Txt_StrikerA_ATK, "7"c))
                       ' Rate boxes hold decimals such as 5.0, so they accept a period.
                       Assert.True(Ui.Takes(.Txt_Skill_once_Rate, "."c))
                       Ui.Leave(.Txt_StrikerA_ATK, "", .Txt_StrikerA_CriticalBuff)
                       ' Leaving an emptied ATK box puts 0 in it and recomputes the sum. The new
                       ' sum of 1,841,249 shows that Striker A's default attack made up 2,301,054
                       ' − 1,841,249 = 459,805 of the total.
                       Assert.Equal("0", .Txt_StrikerA_ATK.Text)
                       Assert.Equal("1,841,249", .Lbl_StrikerATK_Sum.Text)
                   End With
               End Sub)
    End Sub

    <Fact>
    Public Sub Job06_PickingAMemberFillsTheStrikerFromTheFallbackRoster()
        Ui.Start()
        Dim seen = Ui.Run(Sub()
                              With Ui.Main
                                  ' With no member file, the fallback roster is in use. Its 38
                                  ' entries put 小春 and 翠 at indexes 36 and 37.
                                  .Cmb_StrikerA_Name.SelectedIndex = 36
                                  Assert.Equal("小春", .Cmb_StrikerA_Name.Text)
                                  .Cmb_AssistA_Name.SelectedIndex = 37
                                  Assert.Equal("翠", .Cmb_AssistA_Name.Text)
                                  ' Setting the name by text, not by index, must still fill the
                                  ' member's boxes.
                                  .Cmb_StrikerA_Name.Text = "サトカ"
                                  Assert.Equal("200000", .Txt_StrikerA_ATK.Text)
                                  Assert.Equal("0", .Txt_StrikerA_CriticalUp.Text)
                                  ' Worked example: 1,841,249 without Striker A, plus 200,000,
                                  ' gives 2,041,249.
                                  Assert.Equal("2,041,249", .Lbl_StrikerATK_Sum.Text)
                                  .Tab_StrikerSelect.SelectedTab = .TabPageG
                                  .Chk_OnceATK.Checked = True
                                  .Btn_Start.PerformClick()
                                  Assert.NotEqual("---", .Lbl_Result_Ave.Text)
                              End With
                          End Sub)
        ' Nothing in this whole sequence, including the battle, may raise a message.
        Assert.Empty(seen)
    End Sub

    <Fact>
    Public Sub Job07_DefaultLoadResetsTheRateBoxes()
        Ui.Start()
        Ui.Run(Sub()
                   With Ui.Main
                       .Tab_StrikerSelect.SelectedTab = .TabPageG
                       ' Every box is set to 30 so that each reset can be seen.
                       ' Txt_Initia_Critical_Assist is the control's own name.
                       For Each box In {.Txt_PartnerRate, .Txt_Skill_once_Rate, .Txt_Skill_2times_Rate, .Txt_Initial_Critical_Striker, .Txt_Initial_Combo_Striker, .Txt_Initia_Critical_Assist}
                           box.Text = "30"
                       Next
                       .Btn_DefaultLoad.PerformClick()
                       ' The defaults are restored with their own formats: 5.0 and 47.5 keep one
                       ' decimal, the others are whole numbers.
                       Assert.Equal({"20", "5.0", "47.5", "10", "10", "10"}, {.Txt_PartnerRate.Text, .Txt_Skill_once_Rate.Text, .Txt_Skill_2times_Rate.Text, .Txt_Initial_Critical_Striker.Text, .Txt_Initial_Combo_Striker.Text, .Txt_Initia_Critical_Assist.Text})
                       Assert.Equal("20.0", .Lbl_StrikerRate3.Text)
                       Assert.Equal("47.5", .Lbl_Skill_3times_Rate.Text)
                   End With
               End Sub)
        ' An attack box that holds no number is named, where its conversion used to crash.
        Dim seen = Ui.Run(Sub()
                              ' "abc" is not a number, so the reset stops on this box and names
                              ' it.
                              Ui.Main.Txt_StrikerA_ATK.Text = "abc"
                              Ui.Main.Btn_DefaultLoad.PerformClick()
                          End Sub)
        Assert.Equal({"入力エラー:Striker_A ATKを確認してください"}, seen)
    End Sub

    <Fact>
    Public Sub Job08_OpeningATeamFileShowsItsRates()
        Ui.Start()
        Dim file = Path.GetFullPath("partner40.sgs")
        Ui.Run(Sub()
                   Ui.Main.Txt_PartnerRate.Text = "40"
                   ' The file is written from the current boxes, so it stores 40. The box is set
                   ' back to 20 afterwards, which means a 40 seen after opening can only have come
                   ' from the file.
                   SettingFileSave(file)
                   Ui.Main.Txt_PartnerRate.Text = "20"
               End Sub)
        Ui.Run(Sub() Ui.Main.Menu_FileOpen.PerformClick(), Ui.Choose(file))
        Ui.Run(Sub()
                   With Ui.Main
                       Assert.Equal("40", .Txt_PartnerRate.Text)
                       ' Worked example: (100 − 40) / 4 = 15.0 for each striker slot.
                       Assert.Equal({"15.0", "15.0", "15.0", "15.0"}, {.Lbl_StrikerRate0.Text, .Lbl_StrikerRate1.Text, .Lbl_StrikerRate2.Text, .Lbl_StrikerRate3.Text})
                   End With
               End Sub)
        ' A typo in a buff box is left to Start: the file opens with no message and its sums show.
        Dim typo = Path.GetFullPath("typo.sgs")
        Ui.Run(Sub()
                   With Ui.Main
                       ' "1O" ends in a letter O, not a zero, so the value cannot be read as a
                       ' number.
                       .Txt_StrikerB_CriticalBuff.Text = "1O"
                       .Txt_StrikerA_ATK.Text = "0"
                       .Txt_AssistA_ATK.Text = "0"
                       SettingFileSave(typo)
                   End With
               End Sub)
        ' Opening must not raise any input-error message over the bad buff value.
        Dim seen = Ui.Run(Sub() Ui.Main.Menu_FileOpen.PerformClick(), Ui.Choose(typo))
        Assert.DoesNotContain(seen, Function(s) s.StartsWith("入力エラー"))
        ' Both ATK boxes were saved as 0. The striker sum drops by Striker A's 459,805, and the
        ' assist average moves from 419,931 to 336,510.
        Ui.Run(Sub() Assert.Equal({"1,841,249", "336,510"}, {Ui.Main.Lbl_StrikerATK_Sum.Text, Ui.Main.Lbl_AssistATK_Average.Text}))
    End Sub

    <Fact>
    Public Sub Job09_ATeamSavedAndOpenedAgainRestoresEveryBox()
        Ui.Start()
        Dim file = Path.GetFullPath("team.sgs")
        Dim saved As Dictionary(Of String, String) = Nothing
        ' This snapshot of every box is what the reopened file must reproduce.
        Ui.Run(Sub() saved = Ui.Team())
        Ui.Run(Sub() Ui.Main.Menu_FileSave.PerformClick(), Ui.Choose(file))
        Dim rows = Ui.Rows(file)
        ' The team file has 101 rows. Row 4 stores Striker A's default member by key and value.
        Assert.Equal(101, rows.Length)
        Assert.Equal("StrikerA_Name,真乃", rows(4))
        ' The boxes are changed after saving, so equality at the end proves the values came from
        ' the file.
        Ui.Run(Sub() Ui.Scramble())
        Ui.Run(Sub() Ui.Main.Menu_FileOpen.PerformClick(), Ui.Choose(file))
        Ui.Run(Sub() Assert.Equal(saved, Ui.Team()))
    End Sub

    <Fact>
    Public Sub Job10_TheTeamSavedOnCloseIsShownAtTheNextStart()
        Ui.Start()
        Dim closed As Dictionary(Of String, String) = Nothing
        Ui.Run(Sub()
                   Ui.Scramble()
                   closed = Ui.Team()
                   ' What the Closing handler does before it ends the process.
                   SystemSettingFileSave()
               End Sub)
        Dim seen = Ui.Restart()
        ' Only the absence of a settings read error is required here; the member-file message may
        ' still appear.
        Assert.DoesNotContain(seen, Function(s) s.StartsWith("初期設定ファイル読込エラー"))
        Ui.Run(Sub() Assert.Equal(closed, Ui.Team()))
        ' Closed while an assist's ATK box was emptied: the next start names it and opens.
        Ui.Run(Sub()
                   Ui.Main.Txt_AssistE_ATK.Text = ""
                   SystemSettingFileSave()
               End Sub)
        ' An emptied ATK box in the saved settings produces a named input error first. Job 10 then
        ' checks that startup goes on and the main form still shows.
        Assert.Equal("入力エラー:Assist_E ATKを確認してください", Ui.Restart().First())
        Ui.Run(Sub() Assert.True(Ui.Main.Visible))
    End Sub

    <Fact>
    Public Sub Job11_TheMemberEditorSavesOrDiscardsItsEdits()
        Ui.Start()
        Dim editor = Sub(f As Form)
                         ' Any other dialog that appears is simply closed, and the handler leaves
                         ' it alone.
                         If TypeOf f IsNot Frm_MemberInfo Then f.Close() : Return
                         With DirectCast(f, Frm_MemberInfo)
                             Assert.Equal("サトカ", .Cmb_Member_Name.Text)
                             .Txt_Member_ATK.Text = "123456"
                             ' Edits made before switching members are kept in memory. Switching
                             ' back to index 0 must show 123456 again, not the file's value.
                             .Cmb_Member_Name.SelectedIndex = 1
                             .Txt_Member_ATK.Text = "654321"
                             .Cmb_Member_Name.SelectedIndex = 0
                             Assert.Equal("123456", .Txt_Member_ATK.Text)
                             .Btn_OverWrite.PerformClick()
                         End With
                     End Sub
        Ui.Run(Sub() Ui.Main.Menu_MemberEdit.PerformClick(), editor)
        Dim rows = Ui.Rows("member_info.list")
        ' Overwrite writes one row per member, 38 in all, beginning with the edited name and ATK
        ' values.
        Assert.Equal(38, rows.Length)
        Assert.StartsWith("サトカ,123456,", rows(0))
        Assert.StartsWith("伊緒,654321,", rows(1))

        Dim cancel = Sub(f As Form)
                         With DirectCast(f, Frm_MemberInfo)
                             Assert.Equal("123456", .Txt_Member_ATK.Text)
                             .Txt_Member_ATK.Text = "1"
                             .Cmb_Member_Name.SelectedIndex = 1
                             .Btn_Cancel.PerformClick()
                         End With
                     End Sub
        Dim seen = Ui.Run(Sub() Ui.Main.Menu_MemberEdit.PerformClick(), cancel)
        ' Cancelling produces exactly one message, and the file stays as it was.
        Assert.Single(seen)
        Assert.Equal(rows, Ui.Rows("member_info.list"))
        Ui.Run(Sub()
                   Ui.Main.Cmb_StrikerA_Name.SelectedIndex = 0
                   ' The main form's roster now uses the overwritten file, so picking index 0
                   ' fills in the edited ATK.
                   Assert.Equal("123456", Ui.Main.Txt_StrikerA_ATK.Text)
               End Sub)
    End Sub

    <Fact>
    Public Sub Job12_TheRecordViewAddsAndRemovesRowsAndKeepsThemWhenClosed()
        Ui.Start()
        Ui.Run(Sub()
                   Ui.Main.Menu_RecordView.PerformClick()
                   With MyProject.Forms.Frm_RecordView
                       .Btn_Add.PerformClick()
                       .Btn_Add.PerformClick()
                       .Btn_Add.PerformClick()
                       ' The first column is skipped, and the rest are compared as text against
                       ' the sums, ranks and result placeholders.
                       Dim row = .DGV_Record.Rows(0).Cells.Cast(Of DataGridViewCell).Skip(1).Select(Function(c) CStr(c.Value))
                       Assert.Equal({"2,301,054", "419,931", "S", "A", "---", "---", "---"}, row)
                       .DGV_Record.ClearSelection()
                       .DGV_Record.Rows(1).Selected = True
                       ' Only row 1 is selected, so exactly one of the three rows is removed.
                       .Btn_Del.PerformClick()
                       Assert.Equal(2, .DGV_Record.Rows.Count)
                       .Close()
                       ' Closing hides the form. Reopening it through the menu must show the same
                       ' two rows.
                       Assert.False(.Visible)
                   End With
                   Ui.Main.Menu_RecordView.PerformClick()
                   With MyProject.Forms.Frm_RecordView
                       Assert.True(.Visible)
                       Assert.Equal(2, .DGV_Record.Rows.Count)
                       .Btn_All_Del.PerformClick()
                       Assert.Equal(0, .DGV_Record.Rows.Count)
                       .Close()
                   End With
               End Sub)
    End Sub

    <Fact>
    Public Sub Job13_TheVersionDialogOpensModallyAndItsButtonClosesIt()
        Ui.Start()
        ' The dialog's own button is clicked from inside the handler, and this must close it.
        Dim seen = Ui.Run(Sub() Ui.Main.Menu_VerInfo.PerformClick(), Sub(f) DirectCast(f, Frm_VerInfo).Btn_VerInfo.PerformClick())
        Assert.Equal({"バージョン情報:"}, seen)
        ' Once the modal dialog returns, the version form must no longer be visible.
        Ui.Run(Sub() Assert.False(MyProject.Forms.Frm_VerInfo.Visible))
    End Sub
End Class
