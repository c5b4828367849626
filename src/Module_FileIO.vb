Imports System
Imports System.Text
Imports System.IO
Imports Microsoft.VisualBasic
Imports Microsoft.VisualBasic.FileIO

''' <summary>
''' File reading and writing for the team setup, kept in label,value rows, and for the member
''' roster, kept one record per row. Every file is read and written as Shift_JIS so the Japanese
''' labels and names survive a round trip. Changing the encoding on only one side garbles them.
''' </summary>
Module Module_FileIO
    '''' ------------------------------------------
    '''' <summary>
    '''' システム設定ファイル読み込み処理。
    '''' </summary>
    '''' <returns>0の場合、処理結果 正常。0以外の場合、処理結果 異常</returns>
    '''' ------------------------------------------
    Public Function SystemSettingFileRead() As Integer
        ' Field counter across the whole file, not per row. Each row is written as label,value, so
        ' the value of row k sits at index 2k+1. The even indices, the labels, fall through the
        ' Select Case unused. For example, StrikerA_Name is row 4, so its value is field 9.
        Dim wCnt As Integer = 0

        ' Opening the file and every field assignment sit inside this one Try, so the four Catch
        ' blocks below cover both a file that cannot be opened and a failure partway through the
        ' rows. In each failing case a modal message box is shown and dismissed before the code
        ' comes back, so the user has already been told by the time the caller sees 90 to 93.
        Try
            'ファイルをオープンする
            Using parser As New TextFieldParser("setting.ini", Encoding.GetEncoding("Shift_JIS"))
                '区切り文字はカンマ
                parser.TextFieldType = FieldType.Delimited
                ' Only the comma separates fields. TextFieldParser trims leading and trailing
                ' white space from each field by default, so a value saved as " 120" comes back as
                ' "120". A field that begins with a double quote is read as a quoted field that
                ' may itself hold commas. The writers never add quotes, so a plain round trip
                ' yields only unquoted fields.
                parser.SetDelimiters(",")
                '最後のまでCSVファイルを読み込む
                While Not parser.EndOfData
                    ' 行を読み込む
                    Dim row As String() = parser.ReadFields

                    ' Because the index runs on across rows, every row must yield exactly two
                    ' fields. A row with an extra field, such as a value containing a comma, or a
                    ' row with only one field moves every later value onto the wrong control.
                    ' TextFieldParser skips blank lines, so an empty line does not shift the
                    ' count.
                    For Each iDataChar As String In row

                        ' Only the indices listed are applied. A file that ends early leaves the
                        ' remaining controls with whatever text they already had. Fields past 201
                        ' are ignored.
                        Select Case wCnt
                            ' These numbers must match the row order in SystemSettingFileSave and
                            ' SettingFileSave. The labels written there are never compared on
                            ' reading, so position alone links a value to its control.
                            Case 1
                                ' Field 0, the label of row 0, matches no Case, and the value
                                ' beside it is field 1. The text goes into the combo box as read,
                                ' and nothing here checks that it is one of the combo box's items
                                ' or that it is not empty.
                                Frm_Main.Cmb_Partner.Text = iDataChar
                            Case 3
                                ' Field 3 is the value of row 1, the rank row that both savers
                                ' write second.
                                Frm_Main.Cmb_Rank.Text = iDataChar
                                '----------------------------------------------------------------
                            Case 5
                                ' Fields 5 and 7 are the values of rows 2 and 3, the two team-wide
                                ' buffs. They stay text in the text boxes and no number is parsed
                                ' here, so a value such as "abc" loads without complaint and is
                                ' left for whatever code reads the box later.
                                Frm_Main.Txt_All_CriticalBuff.Text = iDataChar
                            Case 7
                                Frm_Main.Txt_All_ComboBuff.Text = iDataChar

                                '----------------------------------------------------------------
                            Case 9
                                ' Each striker takes 15 rows, hence 30 fields: name, ATK, skill,
                                ' two buffs, five ability types, then five ability values.
                                ' StrikerA runs from 9 to 37, and each following striker starts 30
                                ' later, at 39, 69, 99 and 129.
                                Frm_Main.Cmb_StrikerA_Name.Text = iDataChar
                            ' Inside a striker block, the value of row k of the block sits at the
                            ' block start plus 2k. ATK is row k = 1, so StrikerA's ATK is 9 + 2 =
                            ' 11, and the skill that follows is 9 + 4 = 13.
                            Case 11
                                Frm_Main.Txt_StrikerA_ATK.Text = iDataChar
                            ' Skill is row 6 of the file, field 13, and is put into the combo box
                            ' by its text rather than by an item index.
                            Case 13
                                Frm_Main.Cmb_StrikerA_SkillSelect.Text = iDataChar
                            Case 15
                                ' The per-striker buffs are rows 7 and 8, fields 15 and 17. They
                                ' are separate from the team-wide buffs at fields 5 and 7.
                                Frm_Main.Txt_StrikerA_CriticalBuff.Text = iDataChar
                            Case 17
                                Frm_Main.Txt_StrikerA_ComboBuff.Text = iDataChar
                            ' AbilityType_0 is row k = 5 of the block, so its field is 9 + 10 =
                            ' 19, which is row 9 of the file. The five types then occupy fields
                            ' 19, 21, 23, 25 and 27.
                            Case 19
                                ' A stored ability type of exactly All_up is put into the combo
                                ' box as All_up☆5. Any other text, an empty field included, passes
                                ' through unchanged. The same rewrite is applied to all 25 ability
                                ' type slots here and in the member roster.
                                If iDataChar = "All_up" Then
                                    ' The rewrite changes only the loop variable, so the row array
                                    ' keeps the original text, and only the text given to the
                                    ' control differs. A field that already holds All_up☆5, as a
                                    ' file saved from these controls can, fails the equality test
                                    ' and loads unchanged, so reading the same file twice gives
                                    ' the same result.
                                    iDataChar = "All_up☆5"
                                End If
                                ' After the rewrite the text lands in StrikerA's first type box.
                                ' Type 1 follows two fields later, at 21.
                                Frm_Main.Cmb_StrikerA_AbiType0.Text = iDataChar
                            Case 21
                                If iDataChar = "All_up" Then
                                    iDataChar = "All_up☆5"
                                End If
                                Frm_Main.Cmb_StrikerA_AbiType1.Text = iDataChar
                            Case 23
                                If iDataChar = "All_up" Then
                                    iDataChar = "All_up☆5"
                                End If
                                Frm_Main.Cmb_StrikerA_AbiType2.Text = iDataChar
                            Case 25
                                If iDataChar = "All_up" Then
                                    iDataChar = "All_up☆5"
                                End If
                                Frm_Main.Cmb_StrikerA_AbiType3.Text = iDataChar
                            Case 27
                                If iDataChar = "All_up" Then
                                    iDataChar = "All_up☆5"
                                End If
                                Frm_Main.Cmb_StrikerA_AbiType4.Text = iDataChar
                            ' AbilityValue_0 is row k = 10 of the block, so its field is 9 + 20 =
                            ' 29, which is row 14. The values go into plain text boxes and get no
                            ' rewrite, unlike the type fields just above.
                            Case 29
                                Frm_Main.Txt_StrikerA_AbiValue0.Text = iDataChar
                            Case 31
                                Frm_Main.Txt_StrikerA_AbiValue1.Text = iDataChar
                            Case 33
                                Frm_Main.Txt_StrikerA_AbiValue2.Text = iDataChar
                            Case 35
                                Frm_Main.Txt_StrikerA_AbiValue3.Text = iDataChar
                            Case 37
                                ' Field 37 is StrikerA's last value, row k = 14, which is row 18
                                ' of the file. The next field, 38, is the label of row 19 and is
                                ' skipped.
                                Frm_Main.Txt_StrikerA_AbiValue4.Text = iDataChar

                                '----------------------------------------------------------------
                            Case 39
                                ' StrikerB's block starts at 39 = 9 + 30, row 19, and keeps
                                ' StrikerA's offsets: ATK at 41, skill at 43, types at 49 to 57,
                                ' values at 59 to 67.
                                Frm_Main.Cmb_StrikerB_Name.Text = iDataChar
                            Case 41
                                Frm_Main.Txt_StrikerB_ATK.Text = iDataChar
                            Case 43
                                Frm_Main.Cmb_StrikerB_SkillSelect.Text = iDataChar
                            Case 45
                                Frm_Main.Txt_StrikerB_CriticalBuff.Text = iDataChar
                            Case 47
                                Frm_Main.Txt_StrikerB_ComboBuff.Text = iDataChar
                            Case 49
                                ' SettingFileRead has its own copy of every one of these tests. If
                                ' only one reader is edited, the two readers can end up treating
                                ' the same stored type differently.
                                If iDataChar = "All_up" Then
                                    iDataChar = "All_up☆5"
                                End If
                                ' StrikerB's first type is 39 + 10 = 49, row 24.
                                Frm_Main.Cmb_StrikerB_AbiType0.Text = iDataChar
                            Case 51
                                If iDataChar = "All_up" Then
                                    iDataChar = "All_up☆5"
                                End If
                                Frm_Main.Cmb_StrikerB_AbiType1.Text = iDataChar
                            Case 53
                                If iDataChar = "All_up" Then
                                    iDataChar = "All_up☆5"
                                End If
                                Frm_Main.Cmb_StrikerB_AbiType2.Text = iDataChar
                            Case 55
                                If iDataChar = "All_up" Then
                                    iDataChar = "All_up☆5"
                                End If
                                Frm_Main.Cmb_StrikerB_AbiType3.Text = iDataChar
                            Case 57
                                If iDataChar = "All_up" Then
                                    iDataChar = "All_up☆5"
                                End If
                                Frm_Main.Cmb_StrikerB_AbiType4.Text = iDataChar
                            Case 59
                                ' StrikerB's first value is 39 + 20 = 59, row 29.
                                Frm_Main.Txt_StrikerB_AbiValue0.Text = iDataChar
                            Case 61
                                Frm_Main.Txt_StrikerB_AbiValue1.Text = iDataChar
                            Case 63
                                Frm_Main.Txt_StrikerB_AbiValue2.Text = iDataChar
                            Case 65
                                Frm_Main.Txt_StrikerB_AbiValue3.Text = iDataChar
                            Case 67
                                Frm_Main.Txt_StrikerB_AbiValue4.Text = iDataChar

                                '----------------------------------------------------------------
                            Case 69
                                ' StrikerC starts at field 69, row 34. For example, its
                                ' AbilityType_2 is row k = 7, giving 69 + 14 = 83. That is row 41:
                                ' 4 leading rows, 30 rows for StrikerA and StrikerB, and 7 rows
                                ' into StrikerC.
                                Frm_Main.Cmb_StrikerC_Name.Text = iDataChar
                            Case 71
                                Frm_Main.Txt_StrikerC_ATK.Text = iDataChar
                            Case 73
                                Frm_Main.Cmb_StrikerC_SkillSelect.Text = iDataChar
                            Case 75
                                Frm_Main.Txt_StrikerC_CriticalBuff.Text = iDataChar
                            Case 77
                                Frm_Main.Txt_StrikerC_ComboBuff.Text = iDataChar
                            Case 79
                                If iDataChar = "All_up" Then
                                    iDataChar = "All_up☆5"
                                End If
                                ' StrikerC's first type is 69 + 10 = 79, row 39.
                                Frm_Main.Cmb_StrikerC_AbiType0.Text = iDataChar
                            Case 81
                                If iDataChar = "All_up" Then
                                    iDataChar = "All_up☆5"
                                End If
                                Frm_Main.Cmb_StrikerC_AbiType1.Text = iDataChar
                            Case 83
                                If iDataChar = "All_up" Then
                                    iDataChar = "All_up☆5"
                                End If
                                Frm_Main.Cmb_StrikerC_AbiType2.Text = iDataChar
                            Case 85
                                If iDataChar = "All_up" Then
                                    iDataChar = "All_up☆5"
                                End If
                                Frm_Main.Cmb_StrikerC_AbiType3.Text = iDataChar
                            Case 87
                                If iDataChar = "All_up" Then
                                    iDataChar = "All_up☆5"
                                End If
                                Frm_Main.Cmb_StrikerC_AbiType4.Text = iDataChar
                            Case 89
                                ' StrikerC's first value is 69 + 20 = 89, row 44.
                                Frm_Main.Txt_StrikerC_AbiValue0.Text = iDataChar
                            Case 91
                                Frm_Main.Txt_StrikerC_AbiValue1.Text = iDataChar
                            Case 93
                                Frm_Main.Txt_StrikerC_AbiValue2.Text = iDataChar
                            Case 95
                                Frm_Main.Txt_StrikerC_AbiValue3.Text = iDataChar
                            Case 97
                                Frm_Main.Txt_StrikerC_AbiValue4.Text = iDataChar

                                '----------------------------------------------------------------
                            Case 99
                                ' StrikerD starts at field 99, row 49, and ends at field 127, row
                                ' 63.
                                Frm_Main.Cmb_StrikerD_Name.Text = iDataChar
                            Case 101
                                Frm_Main.Txt_StrikerD_ATK.Text = iDataChar
                            Case 103
                                Frm_Main.Cmb_StrikerD_SkillSelect.Text = iDataChar
                            Case 105
                                Frm_Main.Txt_StrikerD_CriticalBuff.Text = iDataChar
                            Case 107
                                Frm_Main.Txt_StrikerD_ComboBuff.Text = iDataChar
                            Case 109
                                If iDataChar = "All_up" Then
                                    iDataChar = "All_up☆5"
                                End If
                                ' StrikerD's first type is 99 + 10 = 109, row 54.
                                Frm_Main.Cmb_StrikerD_AbiType0.Text = iDataChar
                            Case 111
                                If iDataChar = "All_up" Then
                                    iDataChar = "All_up☆5"
                                End If
                                Frm_Main.Cmb_StrikerD_AbiType1.Text = iDataChar
                            Case 113
                                If iDataChar = "All_up" Then
                                    iDataChar = "All_up☆5"
                                End If
                                Frm_Main.Cmb_StrikerD_AbiType2.Text = iDataChar
                            Case 115
                                If iDataChar = "All_up" Then
                                    iDataChar = "All_up☆5"
                                End If
                                Frm_Main.Cmb_StrikerD_AbiType3.Text = iDataChar
                            Case 117
                                If iDataChar = "All_up" Then
                                    iDataChar = "All_up☆5"
                                End If
                                Frm_Main.Cmb_StrikerD_AbiType4.Text = iDataChar
                            Case 119
                                ' StrikerD's first value is 99 + 20 = 119, row 59.
                                Frm_Main.Txt_StrikerD_AbiValue0.Text = iDataChar
                            Case 121
                                Frm_Main.Txt_StrikerD_AbiValue1.Text = iDataChar
                            Case 123
                                Frm_Main.Txt_StrikerD_AbiValue2.Text = iDataChar
                            Case 125
                                Frm_Main.Txt_StrikerD_AbiValue3.Text = iDataChar
                            Case 127
                                Frm_Main.Txt_StrikerD_AbiValue4.Text = iDataChar

                                '----------------------------------------------------------------
                            Case 129
                                ' StrikerE starts at field 129, row 64. Its fifth ability value,
                                ' row k = 14, is 129 + 28 = 157, row 78, the last striker field.
                                Frm_Main.Cmb_StrikerE_Name.Text = iDataChar
                            Case 131
                                Frm_Main.Txt_StrikerE_ATK.Text = iDataChar
                            Case 133
                                Frm_Main.Cmb_StrikerE_SkillSelect.Text = iDataChar
                            Case 135
                                Frm_Main.Txt_StrikerE_CriticalBuff.Text = iDataChar
                            Case 137
                                Frm_Main.Txt_StrikerE_ComboBuff.Text = iDataChar
                            Case 139
                                If iDataChar = "All_up" Then
                                    iDataChar = "All_up☆5"
                                End If
                                ' StrikerE's first type is 129 + 10 = 139, row 69.
                                Frm_Main.Cmb_StrikerE_AbiType0.Text = iDataChar
                            Case 141
                                If iDataChar = "All_up" Then
                                    iDataChar = "All_up☆5"
                                End If
                                Frm_Main.Cmb_StrikerE_AbiType1.Text = iDataChar
                            Case 143
                                If iDataChar = "All_up" Then
                                    iDataChar = "All_up☆5"
                                End If
                                Frm_Main.Cmb_StrikerE_AbiType2.Text = iDataChar
                            Case 145
                                If iDataChar = "All_up" Then
                                    iDataChar = "All_up☆5"
                                End If
                                Frm_Main.Cmb_StrikerE_AbiType3.Text = iDataChar
                            Case 147
                                If iDataChar = "All_up" Then
                                    iDataChar = "All_up☆5"
                                End If
                                Frm_Main.Cmb_StrikerE_AbiType4.Text = iDataChar
                            Case 149
                                ' StrikerE's first value is 129 + 20 = 149, row 74.
                                Frm_Main.Txt_StrikerE_AbiValue0.Text = iDataChar
                            Case 151
                                Frm_Main.Txt_StrikerE_AbiValue1.Text = iDataChar
                            Case 153
                                Frm_Main.Txt_StrikerE_AbiValue2.Text = iDataChar
                            Case 155
                                Frm_Main.Txt_StrikerE_AbiValue3.Text = iDataChar
                            Case 157
                                Frm_Main.Txt_StrikerE_AbiValue4.Text = iDataChar
                                '----------------------------------------------------------------
                            Case 159
                                ' Field 159 is row 79, the first row after the striker blocks: 4
                                ' leading rows plus 5 × 15 striker rows gives 79.
                                Frm_Main.Txt_2ndAssistRate.Text = iDataChar

                                '----------------------------------------------------------------
                            Case 161
                                ' Assists take two rows each, name then ATK, and have no ability
                                ' fields. They run from 161 to 179.
                                Frm_Main.Cmb_AssistA_Name.Text = iDataChar
                            ' Each assist's ATK comes two fields after its name. AssistA's ATK is
                            ' field 163, row 81.
                            Case 163
                                Frm_Main.Txt_AssistA_ATK.Text = iDataChar
                            Case 165
                                Frm_Main.Cmb_AssistB_Name.Text = iDataChar
                            Case 167
                                Frm_Main.Txt_AssistB_ATK.Text = iDataChar
                            Case 169
                                Frm_Main.Cmb_AssistC_Name.Text = iDataChar
                            Case 171
                                Frm_Main.Txt_AssistC_ATK.Text = iDataChar
                            Case 173
                                Frm_Main.Cmb_AssistD_Name.Text = iDataChar
                            Case 175
                                Frm_Main.Txt_AssistD_ATK.Text = iDataChar
                            Case 177
                                Frm_Main.Cmb_AssistE_Name.Text = iDataChar
                            Case 179
                                ' Field 179, row 89, is the last assist field. Field 180 is the
                                ' PartnerRate label, which is skipped.
                                Frm_Main.Txt_AssistE_ATK.Text = iDataChar
                            Case 181
                                ' PartnerRate is row 90; it follows the assist rows, not the
                                ' partner row at the top.
                                Frm_Main.Txt_PartnerRate.Text = iDataChar
                                '----------------------------------------------------------------
                            Case 183
                                ' Fields 183 and 185 are rows 91 and 92, the two striker initial
                                ' values. Field 187 is row 93, the assist initial value.
                                Frm_Main.Txt_Initial_Critical_Striker.Text = iDataChar
                            Case 185
                                Frm_Main.Txt_Initial_Combo_Striker.Text = iDataChar
                            Case 187
                                Frm_Main.Txt_Initia_Critical_Assist.Text = iDataChar
                                '----------------------------------------------------------------
                            Case 189
                                ' Fields 189 and 191 are rows 94 and 95, the two skill rates.
                                Frm_Main.Txt_Skill_once_Rate.Text = iDataChar
                            Case 191
                                Frm_Main.Txt_Skill_2times_Rate.Text = iDataChar
                                '----------------------------------------------------------------
                            Case 193
                                ' The five Critical_Up values are the last rows. Field 201 is row
                                ' 100, so a complete file has 101 rows and 202 fields.
                                Frm_Main.Txt_StrikerA_CriticalUp.Text = iDataChar
                            Case 195
                                ' The Critical_Up values run two fields apart, from 193 for
                                ' StrikerA to 201 for StrikerE, which is rows 96 to 100, in the
                                ' same A to E order as the striker blocks.
                                Frm_Main.Txt_StrikerB_CriticalUp.Text = iDataChar
                            Case 197
                                Frm_Main.Txt_StrikerC_CriticalUp.Text = iDataChar
                            Case 199
                                Frm_Main.Txt_StrikerD_CriticalUp.Text = iDataChar
                            Case 201
                                Frm_Main.Txt_StrikerE_CriticalUp.Text = iDataChar
                        End Select

                        ' The counter moves on after the Select Case for every field, labels
                        ' included, so the split of labels onto even indices and values onto odd
                        ' ones holds only while each row yields two fields. For example, if row 0
                        ' held a label with no comma, it would yield one field at index 0. The
                        ' next row's label would then become field 1 and land on Cmb_Partner, and
                        ' every later label would take a value's place.
                        wCnt = wCnt + 1
                    Next iDataChar
                End While
            End Using
        Catch ex As System.IO.FileNotFoundException
            ' FileNotFoundException derives from IOException, so its Catch must stay ahead of the
            ' IOException one, or code 90 could never be returned. UnauthorizedAccessException is
            ' not an IOException and gets its own code, 92. Anything else returns 93, including an
            ' exception raised while a control's text is being set.
            MessageBox.Show("初期設定ファイルが見つかりません", "初期設定ファイル読込エラー", MessageBoxButtons.OK, MessageBoxIcon.Error)
            ' Code 90 comes back only when the file is not found at open time.
            Return 90
        Catch ex As System.IO.IOException
            ' Any IOException other than FileNotFoundException returns 91, whatever its cause. The
            ' code depends only on the exception type, not on the lock mentioned in the message.
            MessageBox.Show("初期設定ファイルが開けません(ファイルロック)", "初期設定ファイル読込エラー", MessageBoxButtons.OK, MessageBoxIcon.Error)
            'IOエクセプションは参照がロックされている可能性がある。
            Return 91
        Catch ex As System.UnauthorizedAccessException
            ' Code 92 is also chosen by exception type alone. A read permission that is denied
            ' raises UnauthorizedAccessException and lands here.
            MessageBox.Show("初期設定ファイルが開けません(権限エラー)", "初期設定ファイル読込エラー", MessageBoxButtons.OK, MessageBoxIcon.Error)
            '長いファイル名の可能性がある。（確認できず）
            Return 92
        Catch ex As Exception
            ' A failure after reading has begun leaves every control set so far with its new text.
            ' Nothing is rolled back, and the return code is the only sign that the load was
            ' partial.
            MessageBox.Show("初期設定ファイルが開けません(その他)", "初期設定ファイル読込エラー", MessageBoxButtons.OK, MessageBoxIcon.Error)
            ' Anything not caught above gets 93. That includes MalformedLineException, which
            ' ReadFields raises for a line it cannot parse, such as a field that opens with a
            ' double quote and never closes it.
            Return 93
        End Try
        ' 0 is also returned for an empty file, in which case no control changes.
        Return 0

    End Function
    '''' ------------------------------------------
    '''' <summary>
    '''' システム設定ファイル書き込み処理。
    '''' </summary>
    '''' ------------------------------------------
    Public Sub SystemSettingFileSave()
        ' Writes the 101 label,value rows that SystemSettingFileRead expects, in the same order.
        ' The label text is for a person opening the file, since the reader matches on position
        ' only. Values are written as they stand, with no quoting.
        ' False overwrites an existing setting.ini. There is no Try here, so an open or write
        ' failure propagates to the caller instead of showing a message box and a code.
        Dim fs As New StreamWriter("setting.ini", False, Encoding.GetEncoding("Shift_JIS"))
        ' The first four rows, partner, rank and the two team-wide buffs, are read back at fields
        ' 1, 3, 5 and 7.
        fs.Write("パートナー選択")
        ' The label, comma, value and CRLF are each written with a separate call, and nothing is
        ' quoted. Each row is therefore exactly label,value, the two-field shape the readers count
        ' on.
        fs.Write(",")
        ' The combo box's Text is written, so whatever it currently shows is saved, whether or not
        ' that text came from its item list.
        fs.Write(Frm_Main.Cmb_Partner.Text)
        ' The CRLF ends the row. Without it, this value and the next label would run together into
        ' one line of three fields, and every later value would shift.
        fs.Write(ControlChars.CrLf) '改行

        ' Row 1, read back as field 3.
        fs.Write("対戦ランク")
        fs.Write(",")
        fs.Write(Frm_Main.Cmb_Rank.Text)
        fs.Write(ControlChars.CrLf) '改行

        ' Rows 2 and 3 hold the team-wide buffs and are read back as fields 5 and 7.
        fs.Write("全体CriticalBuff")
        fs.Write(",")
        fs.Write(Frm_Main.Txt_All_CriticalBuff.Text)
        fs.Write(ControlChars.CrLf) '改行

        fs.Write("全体ComboBuff")
        fs.Write(",")
        fs.Write(Frm_Main.Txt_All_ComboBuff.Text)
        fs.Write(ControlChars.CrLf) '改行


        ' Each striker block is 15 rows, with the five ability types written before the five
        ' values. The readers' case numbers assume this order, so adding a row here shifts every
        ' later case by 2.
        fs.Write("StrikerA_Name")
        fs.Write(",")
        fs.Write(Frm_Main.Cmb_StrikerA_Name.Text)
        fs.Write(ControlChars.CrLf) '改行

        ' StrikerA occupies rows 4 to 18. Its ATK is row 5, read back as field 11.
        fs.Write("StrikerA_ATK")
        fs.Write(",")
        fs.Write(Frm_Main.Txt_StrikerA_ATK.Text)
        fs.Write(ControlChars.CrLf) '改行

        fs.Write("StrikerA_Skill")
        fs.Write(",")
        fs.Write(Frm_Main.Cmb_StrikerA_SkillSelect.Text)
        fs.Write(ControlChars.CrLf) '改行

        fs.Write("StrikerA_個別CriticalBuff")
        fs.Write(",")
        fs.Write(Frm_Main.Txt_StrikerA_CriticalBuff.Text)
        fs.Write(ControlChars.CrLf) '改行

        fs.Write("StrikerA_個別ComboBuff")
        fs.Write(",")
        fs.Write(Frm_Main.Txt_StrikerA_ComboBuff.Text)
        fs.Write(ControlChars.CrLf) '改行

        ' Row 9 holds the first ability type and is read back as field 19. The combo box text is
        ' written as shown, so All_up☆5 is saved in that form. Because only a bare All_up is
        ' rewritten on reading, the saved form comes back unchanged.
        fs.Write("StrikerA_AbilityType_0")
        fs.Write(",")
        fs.Write(Frm_Main.Cmb_StrikerA_AbiType0.Text)
        fs.Write(ControlChars.CrLf) '改行

        fs.Write("StrikerA_AbilityType_1")
        fs.Write(",")
        fs.Write(Frm_Main.Cmb_StrikerA_AbiType1.Text)
        fs.Write(ControlChars.CrLf) '改行

        fs.Write("StrikerA_AbilityType_2")
        fs.Write(",")
        fs.Write(Frm_Main.Cmb_StrikerA_AbiType2.Text)
        fs.Write(ControlChars.CrLf) '改行

        fs.Write("StrikerA_AbilityType_3")
        fs.Write(",")
        fs.Write(Frm_Main.Cmb_StrikerA_AbiType3.Text)
        fs.Write(ControlChars.CrLf) '改行

        fs.Write("StrikerA_AbilityType_4")
        fs.Write(",")
        fs.Write(Frm_Main.Cmb_StrikerA_AbiType4.Text)
        fs.Write(ControlChars.CrLf) '改行

        ' The values start at row 14, five rows after the first type, and are read back as fields
        ' 29 to 37.
        fs.Write("StrikerA_AbilityValue_0")
        fs.Write(",")
        fs.Write(Frm_Main.Txt_StrikerA_AbiValue0.Text)
        fs.Write(ControlChars.CrLf) '改行

        fs.Write("StrikerA_AbilityValue_1")
        fs.Write(",")
        fs.Write(Frm_Main.Txt_StrikerA_AbiValue1.Text)
        fs.Write(ControlChars.CrLf) '改行

        fs.Write("StrikerA_AbilityValue_2")
        fs.Write(",")
        fs.Write(Frm_Main.Txt_StrikerA_AbiValue2.Text)
        fs.Write(ControlChars.CrLf) '改行

        fs.Write("StrikerA_AbilityValue_3")
        fs.Write(",")
        fs.Write(Frm_Main.Txt_StrikerA_AbiValue3.Text)
        fs.Write(ControlChars.CrLf) '改行

        fs.Write("StrikerA_AbilityValue_4")
        fs.Write(",")
        fs.Write(Frm_Main.Txt_StrikerA_AbiValue4.Text)
        fs.Write(ControlChars.CrLf) '改行


        ' StrikerB takes rows 19 to 33 and is read back as fields 39 to 67. Its rows are in the
        ' same order as StrikerA's.
        fs.Write("StrikerB_Name")
        fs.Write(",")
        fs.Write(Frm_Main.Cmb_StrikerB_Name.Text)
        fs.Write(ControlChars.CrLf) '改行

        fs.Write("StrikerB_ATK")
        fs.Write(",")
        fs.Write(Frm_Main.Txt_StrikerB_ATK.Text)
        fs.Write(ControlChars.CrLf) '改行

        fs.Write("StrikerB_Skill")
        fs.Write(",")
        fs.Write(Frm_Main.Cmb_StrikerB_SkillSelect.Text)
        fs.Write(ControlChars.CrLf) '改行

        fs.Write("StrikerB_個別CriticalBuff")
        fs.Write(",")
        fs.Write(Frm_Main.Txt_StrikerB_CriticalBuff.Text)
        fs.Write(ControlChars.CrLf) '改行

        fs.Write("StrikerB_個別ComboBuff")
        fs.Write(",")
        fs.Write(Frm_Main.Txt_StrikerB_ComboBuff.Text)
        fs.Write(ControlChars.CrLf) '改行

        fs.Write("StrikerB_AbilityType_0")
        fs.Write(",")
        fs.Write(Frm_Main.Cmb_StrikerB_AbiType0.Text)
        fs.Write(ControlChars.CrLf) '改行

        fs.Write("StrikerB_AbilityType_1")
        fs.Write(",")
        fs.Write(Frm_Main.Cmb_StrikerB_AbiType1.Text)
        fs.Write(ControlChars.CrLf) '改行

        fs.Write("StrikerB_AbilityType_2")
        fs.Write(",")
        fs.Write(Frm_Main.Cmb_StrikerB_AbiType2.Text)
        fs.Write(ControlChars.CrLf) '改行

        fs.Write("StrikerB_AbilityType_3")
        fs.Write(",")
        fs.Write(Frm_Main.Cmb_StrikerB_AbiType3.Text)
        fs.Write(ControlChars.CrLf) '改行

        fs.Write("StrikerB_AbilityType_4")
        fs.Write(",")
        fs.Write(Frm_Main.Cmb_StrikerB_AbiType4.Text)
        fs.Write(ControlChars.CrLf) '改行

        fs.Write("StrikerB_AbilityValue_0")
        fs.Write(",")
        fs.Write(Frm_Main.Txt_StrikerB_AbiValue0.Text)
        fs.Write(ControlChars.CrLf) '改行

        fs.Write("StrikerB_AbilityValue_1")
        fs.Write(",")
        fs.Write(Frm_Main.Txt_StrikerB_AbiValue1.Text)
        fs.Write(ControlChars.CrLf) '改行

        fs.Write("StrikerB_AbilityValue_2")
        fs.Write(",")
        fs.Write(Frm_Main.Txt_StrikerB_AbiValue2.Text)
        fs.Write(ControlChars.CrLf) '改行

        fs.Write("StrikerB_AbilityValue_3")
        fs.Write(",")
        fs.Write(Frm_Main.Txt_StrikerB_AbiValue3.Text)
        fs.Write(ControlChars.CrLf) '改行

        fs.Write("StrikerB_AbilityValue_4")
        fs.Write(",")
        fs.Write(Frm_Main.Txt_StrikerB_AbiValue4.Text)
        fs.Write(ControlChars.CrLf) '改行


        ' StrikerC takes rows 34 to 48, read back as fields 69 to 97.
        fs.Write("StrikerC_Name")
        fs.Write(",")
        fs.Write(Frm_Main.Cmb_StrikerC_Name.Text)
        fs.Write(ControlChars.CrLf) '改行

        fs.Write("StrikerC_ATK")
        fs.Write(",")
        fs.Write(Frm_Main.Txt_StrikerC_ATK.Text)
        fs.Write(ControlChars.CrLf) '改行

        fs.Write("StrikerC_Skill")
        fs.Write(",")
        fs.Write(Frm_Main.Cmb_StrikerC_SkillSelect.Text)
        fs.Write(ControlChars.CrLf) '改行

        fs.Write("StrikerC_個別CriticalBuff")
        fs.Write(",")
        fs.Write(Frm_Main.Txt_StrikerC_CriticalBuff.Text)
        fs.Write(ControlChars.CrLf) '改行

        fs.Write("StrikerC_個別ComboBuff")
        fs.Write(",")
        fs.Write(Frm_Main.Txt_StrikerC_ComboBuff.Text)
        fs.Write(ControlChars.CrLf) '改行

        fs.Write("StrikerC_AbilityType_0")
        fs.Write(",")
        fs.Write(Frm_Main.Cmb_StrikerC_AbiType0.Text)
        fs.Write(ControlChars.CrLf) '改行

        fs.Write("StrikerC_AbilityType_1")
        fs.Write(",")
        fs.Write(Frm_Main.Cmb_StrikerC_AbiType1.Text)
        fs.Write(ControlChars.CrLf) '改行

        fs.Write("StrikerC_AbilityType_2")
        fs.Write(",")
        fs.Write(Frm_Main.Cmb_StrikerC_AbiType2.Text)
        fs.Write(ControlChars.CrLf) '改行

        fs.Write("StrikerC_AbilityType_3")
        fs.Write(",")
        fs.Write(Frm_Main.Cmb_StrikerC_AbiType3.Text)
        fs.Write(ControlChars.CrLf) '改行

        fs.Write("StrikerC_AbilityType_4")
        fs.Write(",")
        fs.Write(Frm_Main.Cmb_StrikerC_AbiType4.Text)
        fs.Write(ControlChars.CrLf) '改行

        fs.Write("StrikerC_AbilityValue_0")
        fs.Write(",")
        fs.Write(Frm_Main.Txt_StrikerC_AbiValue0.Text)
        fs.Write(ControlChars.CrLf) '改行

        fs.Write("StrikerC_AbilityValue_1")
        fs.Write(",")
        fs.Write(Frm_Main.Txt_StrikerC_AbiValue1.Text)
        fs.Write(ControlChars.CrLf) '改行

        fs.Write("StrikerC_AbilityValue_2")
        fs.Write(",")
        fs.Write(Frm_Main.Txt_StrikerC_AbiValue2.Text)
        fs.Write(ControlChars.CrLf) '改行

        fs.Write("StrikerC_AbilityValue_3")
        fs.Write(",")
        fs.Write(Frm_Main.Txt_StrikerC_AbiValue3.Text)
        fs.Write(ControlChars.CrLf) '改行

        fs.Write("StrikerC_AbilityValue_4")
        fs.Write(",")
        fs.Write(Frm_Main.Txt_StrikerC_AbiValue4.Text)
        fs.Write(ControlChars.CrLf) '改行


        ' StrikerD takes rows 49 to 63, read back as fields 99 to 127.
        fs.Write("StrikerD_Name")
        fs.Write(",")
        fs.Write(Frm_Main.Cmb_StrikerD_Name.Text)
        fs.Write(ControlChars.CrLf) '改行

        fs.Write("StrikerD_ATK")
        fs.Write(",")
        fs.Write(Frm_Main.Txt_StrikerD_ATK.Text)
        fs.Write(ControlChars.CrLf) '改行

        fs.Write("StrikerD_Skill")
        fs.Write(",")
        fs.Write(Frm_Main.Cmb_StrikerD_SkillSelect.Text)
        fs.Write(ControlChars.CrLf) '改行

        fs.Write("StrikerD_個別CriticalBuff")
        fs.Write(",")
        fs.Write(Frm_Main.Txt_StrikerD_CriticalBuff.Text)
        fs.Write(ControlChars.CrLf) '改行

        fs.Write("StrikerD_個別ComboBuff")
        fs.Write(",")
        fs.Write(Frm_Main.Txt_StrikerD_ComboBuff.Text)
        fs.Write(ControlChars.CrLf) '改行

        fs.Write("StrikerD_AbilityType_0")
        fs.Write(",")
        fs.Write(Frm_Main.Cmb_StrikerD_AbiType0.Text)
        fs.Write(ControlChars.CrLf) '改行

        fs.Write("StrikerD_AbilityType_1")
        fs.Write(",")
        fs.Write(Frm_Main.Cmb_StrikerD_AbiType1.Text)
        fs.Write(ControlChars.CrLf) '改行

        fs.Write("StrikerD_AbilityType_2")
        fs.Write(",")
        fs.Write(Frm_Main.Cmb_StrikerD_AbiType2.Text)
        fs.Write(ControlChars.CrLf) '改行

        fs.Write("StrikerD_AbilityType_3")
        fs.Write(",")
        fs.Write(Frm_Main.Cmb_StrikerD_AbiType3.Text)
        fs.Write(ControlChars.CrLf) '改行

        fs.Write("StrikerD_AbilityType_4")
        fs.Write(",")
        fs.Write(Frm_Main.Cmb_StrikerD_AbiType4.Text)
        fs.Write(ControlChars.CrLf) '改行

        fs.Write("StrikerD_AbilityValue_0")
        fs.Write(",")
        fs.Write(Frm_Main.Txt_StrikerD_AbiValue0.Text)
        fs.Write(ControlChars.CrLf) '改行

        fs.Write("StrikerD_AbilityValue_1")
        fs.Write(",")
        fs.Write(Frm_Main.Txt_StrikerD_AbiValue1.Text)
        fs.Write(ControlChars.CrLf) '改行

        fs.Write("StrikerD_AbilityValue_2")
        fs.Write(",")
        fs.Write(Frm_Main.Txt_StrikerD_AbiValue2.Text)
        fs.Write(ControlChars.CrLf) '改行

        fs.Write("StrikerD_AbilityValue_3")
        fs.Write(",")
        fs.Write(Frm_Main.Txt_StrikerD_AbiValue3.Text)
        fs.Write(ControlChars.CrLf) '改行

        fs.Write("StrikerD_AbilityValue_4")
        fs.Write(",")
        fs.Write(Frm_Main.Txt_StrikerD_AbiValue4.Text)
        fs.Write(ControlChars.CrLf) '改行


        ' StrikerE takes rows 64 to 78, read back as fields 129 to 157.
        fs.Write("StrikerE_Name")
        fs.Write(",")
        fs.Write(Frm_Main.Cmb_StrikerE_Name.Text)
        fs.Write(ControlChars.CrLf) '改行

        fs.Write("StrikerE_ATK")
        fs.Write(",")
        fs.Write(Frm_Main.Txt_StrikerE_ATK.Text)
        fs.Write(ControlChars.CrLf) '改行

        fs.Write("StrikerE_Skill")
        fs.Write(",")
        fs.Write(Frm_Main.Cmb_StrikerE_SkillSelect.Text)
        fs.Write(ControlChars.CrLf) '改行

        fs.Write("StrikerE_個別CriticalBuff")
        fs.Write(",")
        fs.Write(Frm_Main.Txt_StrikerE_CriticalBuff.Text)
        fs.Write(ControlChars.CrLf) '改行

        fs.Write("StrikerE_個別ComboBuff")
        fs.Write(",")
        fs.Write(Frm_Main.Txt_StrikerE_ComboBuff.Text)
        fs.Write(ControlChars.CrLf) '改行

        fs.Write("StrikerE_AbilityType_0")
        fs.Write(",")
        fs.Write(Frm_Main.Cmb_StrikerE_AbiType0.Text)
        fs.Write(ControlChars.CrLf) '改行

        fs.Write("StrikerE_AbilityType_1")
        fs.Write(",")
        fs.Write(Frm_Main.Cmb_StrikerE_AbiType1.Text)
        fs.Write(ControlChars.CrLf) '改行

        fs.Write("StrikerE_AbilityType_2")
        fs.Write(",")
        fs.Write(Frm_Main.Cmb_StrikerE_AbiType2.Text)
        fs.Write(ControlChars.CrLf) '改行

        fs.Write("StrikerE_AbilityType_3")
        fs.Write(",")
        fs.Write(Frm_Main.Cmb_StrikerE_AbiType3.Text)
        fs.Write(ControlChars.CrLf) '改行

        fs.Write("StrikerE_AbilityType_4")
        fs.Write(",")
        fs.Write(Frm_Main.Cmb_StrikerE_AbiType4.Text)
        fs.Write(ControlChars.CrLf) '改行

        fs.Write("StrikerE_AbilityValue_0")
        fs.Write(",")
        fs.Write(Frm_Main.Txt_StrikerE_AbiValue0.Text)
        fs.Write(ControlChars.CrLf) '改行

        fs.Write("StrikerE_AbilityValue_1")
        fs.Write(",")
        fs.Write(Frm_Main.Txt_StrikerE_AbiValue1.Text)
        fs.Write(ControlChars.CrLf) '改行

        fs.Write("StrikerE_AbilityValue_2")
        fs.Write(",")
        fs.Write(Frm_Main.Txt_StrikerE_AbiValue2.Text)
        fs.Write(ControlChars.CrLf) '改行

        fs.Write("StrikerE_AbilityValue_3")
        fs.Write(",")
        fs.Write(Frm_Main.Txt_StrikerE_AbiValue3.Text)
        fs.Write(ControlChars.CrLf) '改行

        ' Row 78 is the last striker row and is read back as field 157. The next row,
        ' 2ndAssistRate, is row 79.
        fs.Write("StrikerE_AbilityValue_4")
        fs.Write(",")
        fs.Write(Frm_Main.Txt_StrikerE_AbiValue4.Text)
        fs.Write(ControlChars.CrLf) '改行

        ' Row 79, read back at field 159.
        fs.Write("2ndAssistRate")
        fs.Write(",")
        fs.Write(Frm_Main.Txt_2ndAssistRate.Text)
        fs.Write(ControlChars.CrLf) '改行

        ' The assist rows, 80 to 89, alternate name and ATK and are read back at fields 161 to
        ' 179.
        fs.Write("AssistA_Name")
        fs.Write(",")
        fs.Write(Frm_Main.Cmb_AssistA_Name.Text)
        fs.Write(ControlChars.CrLf) '改行

        fs.Write("AssistA_ATK")
        fs.Write(",")
        fs.Write(Frm_Main.Txt_AssistA_ATK.Text)
        fs.Write(ControlChars.CrLf) '改行


        ' Each assist takes two rows, so AssistB starts at row 82, field 165.
        fs.Write("AssistB_Name")
        fs.Write(",")
        fs.Write(Frm_Main.Cmb_AssistB_Name.Text)
        fs.Write(ControlChars.CrLf) '改行

        fs.Write("AssistB_ATK")
        fs.Write(",")
        fs.Write(Frm_Main.Txt_AssistB_ATK.Text)
        fs.Write(ControlChars.CrLf) '改行


        fs.Write("AssistC_Name")
        fs.Write(",")
        fs.Write(Frm_Main.Cmb_AssistC_Name.Text)
        fs.Write(ControlChars.CrLf) '改行

        fs.Write("AssistC_ATK")
        fs.Write(",")
        fs.Write(Frm_Main.Txt_AssistC_ATK.Text)
        fs.Write(ControlChars.CrLf) '改行


        fs.Write("AssistD_Name")
        fs.Write(",")
        fs.Write(Frm_Main.Cmb_AssistD_Name.Text)
        fs.Write(ControlChars.CrLf) '改行

        fs.Write("AssistD_ATK")
        fs.Write(",")
        fs.Write(Frm_Main.Txt_AssistD_ATK.Text)
        fs.Write(ControlChars.CrLf) '改行


        ' AssistE's two rows are 88 and 89, read back as fields 177 and 179.
        fs.Write("AssistE_Name")
        fs.Write(",")
        fs.Write(Frm_Main.Cmb_AssistE_Name.Text)
        fs.Write(ControlChars.CrLf) '改行

        fs.Write("AssistE_ATK")
        fs.Write(",")
        fs.Write(Frm_Main.Txt_AssistE_ATK.Text)
        fs.Write(ControlChars.CrLf) '改行

        ' Row 90, read back at field 181.
        fs.Write("PartnerRate")
        fs.Write(",")
        fs.Write(Frm_Main.Txt_PartnerRate.Text)
        fs.Write(ControlChars.CrLf) '改行


        ' Rows 91 and 92, read back as fields 183 and 185.
        fs.Write("Initial_Critical_Striker")
        fs.Write(",")
        fs.Write(Frm_Main.Txt_Initial_Critical_Striker.Text)
        fs.Write(ControlChars.CrLf) '改行

        fs.Write("Initial_Combo_Striker")
        fs.Write(",")
        fs.Write(Frm_Main.Txt_Initial_Combo_Striker.Text)
        fs.Write(ControlChars.CrLf) '改行
        '----------------------------------------------------------------
        fs.Write("Initial_Critical_Assist")
        fs.Write(",")
        ' Row 93, read back as field 187. The label written here does not have to match the
        ' control's name, since the reader goes by position alone.
        fs.Write(Frm_Main.Txt_Initia_Critical_Assist.Text)
        fs.Write(ControlChars.CrLf) '改行
        '----------------------------------------------------------------
        fs.Write("Skill_once_Rate")
        ' Rows 94 and 95, read back as fields 189 and 191.
        fs.Write(",")
        fs.Write(Frm_Main.Txt_Skill_once_Rate.Text)
        fs.Write(ControlChars.CrLf) '改行
        fs.Write("Skill_2times_Rate")
        fs.Write(",")
        fs.Write(Frm_Main.Txt_Skill_2times_Rate.Text)
        fs.Write(ControlChars.CrLf) '改行
        '----------------------------------------------------------------
        fs.Write("StrikerA_Critical_Up")
        ' Rows 96 to 100, StrikerA to StrikerE, read back as fields 193 to 201.
        fs.Write(",")
        fs.Write(Frm_Main.Txt_StrikerA_CriticalUp.Text)
        fs.Write(ControlChars.CrLf) '改行

        fs.Write("StrikerB_Critical_Up")
        fs.Write(",")
        fs.Write(Frm_Main.Txt_StrikerB_CriticalUp.Text)
        fs.Write(ControlChars.CrLf) '改行

        fs.Write("StrikerC_Critical_Up")
        fs.Write(",")
        fs.Write(Frm_Main.Txt_StrikerC_CriticalUp.Text)
        fs.Write(ControlChars.CrLf) '改行

        fs.Write("StrikerD_Critical_Up")
        fs.Write(",")
        fs.Write(Frm_Main.Txt_StrikerD_CriticalUp.Text)
        fs.Write(ControlChars.CrLf) '改行

        ' Row 100 is the last row. Its trailing CRLF ends the file, and TextFieldParser reports
        ' EndOfData after it without producing an empty row, so the reader sees exactly 202
        ' fields.
        fs.Write("StrikerE_Critical_Up")
        fs.Write(",")
        fs.Write(Frm_Main.Txt_StrikerE_CriticalUp.Text)
        fs.Write(ControlChars.CrLf) '改行


        'ファイルをクローズする
        fs.Close()
    End Sub

    '''' ------------------------------------------
    '''' <summary>
    '''' 設定ファイル読み込み処理。
    '''' </summary>
    '''' <returns>0の場合、処理結果 正常。0以外の場合、処理結果 異常</returns>
    '''' ------------------------------------------
    Public Function SettingFileRead(ByVal iFileName As String) As Integer
        ' Same layout and case numbers as SystemSettingFileRead, but for a file the caller names.
        ' Both savers write the same row order, so any change to a case number here must be made
        ' in the other reader as well. The message boxes use the same initial-settings text
        ' whichever file failed.
        Dim wCnt As Integer = 0

        ' The caller's path goes straight to TextFieldParser. A relative path resolves against the
        ' process's current directory, just as the fixed setting.ini name does in
        ' SystemSettingFileRead.
        Try
            'ファイルをオープンする
            Using parser As New TextFieldParser(iFileName, Encoding.GetEncoding("Shift_JIS"))
                '区切り文字はカンマ
                parser.TextFieldType = FieldType.Delimited
                ' The parser setup matches the system reader: comma only, with TextFieldParser's
                ' default quoting and trimming.
                parser.SetDelimiters(",")
                '最後のまでCSVファイルを読み込む
                While Not parser.EndOfData
                    ' 行を読み込む
                    Dim row As String() = parser.ReadFields

                    ' Each field of the row, label and value alike, passes through this loop and
                    ' advances wCnt once, so wCnt counts fields across the whole file.
                    For Each iDataChar As String In row

                        ' Only odd values of wCnt from 1 to 201 have a Case. An even wCnt, or one
                        ' above 201, matches nothing and that field is dropped.
                        Select Case wCnt
                            Case 1
                                Frm_Main.Cmb_Partner.Text = iDataChar
                            Case 3
                                Frm_Main.Cmb_Rank.Text = iDataChar
                                '----------------------------------------------------------------
                            Case 5
                                Frm_Main.Txt_All_CriticalBuff.Text = iDataChar
                            Case 7
                                Frm_Main.Txt_All_ComboBuff.Text = iDataChar

                                '----------------------------------------------------------------
                            Case 9
                                ' Row 4, the first StrikerA row.
                                Frm_Main.Cmb_StrikerA_Name.Text = iDataChar
                            Case 11
                                Frm_Main.Txt_StrikerA_ATK.Text = iDataChar
                            Case 13
                                Frm_Main.Cmb_StrikerA_SkillSelect.Text = iDataChar
                            Case 15
                                Frm_Main.Txt_StrikerA_CriticalBuff.Text = iDataChar
                            Case 17
                                Frm_Main.Txt_StrikerA_ComboBuff.Text = iDataChar
                            ' Row 9. This is the same exact-match rewrite as in
                            ' SystemSettingFileRead, so any other spelling passes through.
                            Case 19
                                If iDataChar = "All_up" Then
                                    iDataChar = "All_up☆5"
                                End If
                                Frm_Main.Cmb_StrikerA_AbiType0.Text = iDataChar
                            Case 21
                                If iDataChar = "All_up" Then
                                    iDataChar = "All_up☆5"
                                End If
                                Frm_Main.Cmb_StrikerA_AbiType1.Text = iDataChar
                            Case 23
                                If iDataChar = "All_up" Then
                                    iDataChar = "All_up☆5"
                                End If
                                Frm_Main.Cmb_StrikerA_AbiType2.Text = iDataChar
                            Case 25
                                If iDataChar = "All_up" Then
                                    iDataChar = "All_up☆5"
                                End If
                                Frm_Main.Cmb_StrikerA_AbiType3.Text = iDataChar
                            Case 27
                                If iDataChar = "All_up" Then
                                    iDataChar = "All_up☆5"
                                End If
                                Frm_Main.Cmb_StrikerA_AbiType4.Text = iDataChar
                            ' Row 14, the first of StrikerA's five values.
                            Case 29
                                Frm_Main.Txt_StrikerA_AbiValue0.Text = iDataChar
                            Case 31
                                Frm_Main.Txt_StrikerA_AbiValue1.Text = iDataChar
                            Case 33
                                Frm_Main.Txt_StrikerA_AbiValue2.Text = iDataChar
                            Case 35
                                Frm_Main.Txt_StrikerA_AbiValue3.Text = iDataChar
                            Case 37
                                Frm_Main.Txt_StrikerA_AbiValue4.Text = iDataChar

                                '----------------------------------------------------------------
                            Case 39
                                ' Row 19, the first row of StrikerB.
                                Frm_Main.Cmb_StrikerB_Name.Text = iDataChar
                            Case 41
                                Frm_Main.Txt_StrikerB_ATK.Text = iDataChar
                            Case 43
                                Frm_Main.Cmb_StrikerB_SkillSelect.Text = iDataChar
                            Case 45
                                Frm_Main.Txt_StrikerB_CriticalBuff.Text = iDataChar
                            Case 47
                                Frm_Main.Txt_StrikerB_ComboBuff.Text = iDataChar
                            Case 49
                                If iDataChar = "All_up" Then
                                    iDataChar = "All_up☆5"
                                End If
                                Frm_Main.Cmb_StrikerB_AbiType0.Text = iDataChar
                            Case 51
                                If iDataChar = "All_up" Then
                                    iDataChar = "All_up☆5"
                                End If
                                Frm_Main.Cmb_StrikerB_AbiType1.Text = iDataChar
                            Case 53
                                If iDataChar = "All_up" Then
                                    iDataChar = "All_up☆5"
                                End If
                                Frm_Main.Cmb_StrikerB_AbiType2.Text = iDataChar
                            Case 55
                                If iDataChar = "All_up" Then
                                    iDataChar = "All_up☆5"
                                End If
                                Frm_Main.Cmb_StrikerB_AbiType3.Text = iDataChar
                            Case 57
                                If iDataChar = "All_up" Then
                                    iDataChar = "All_up☆5"
                                End If
                                Frm_Main.Cmb_StrikerB_AbiType4.Text = iDataChar
                            Case 59
                                Frm_Main.Txt_StrikerB_AbiValue0.Text = iDataChar
                            Case 61
                                Frm_Main.Txt_StrikerB_AbiValue1.Text = iDataChar
                            Case 63
                                Frm_Main.Txt_StrikerB_AbiValue2.Text = iDataChar
                            Case 65
                                Frm_Main.Txt_StrikerB_AbiValue3.Text = iDataChar
                            Case 67
                                Frm_Main.Txt_StrikerB_AbiValue4.Text = iDataChar

                                '----------------------------------------------------------------
                            Case 69
                                ' Row 34, the first row of StrikerC.
                                Frm_Main.Cmb_StrikerC_Name.Text = iDataChar
                            Case 71
                                Frm_Main.Txt_StrikerC_ATK.Text = iDataChar
                            Case 73
                                Frm_Main.Cmb_StrikerC_SkillSelect.Text = iDataChar
                            Case 75
                                Frm_Main.Txt_StrikerC_CriticalBuff.Text = iDataChar
                            Case 77
                                Frm_Main.Txt_StrikerC_ComboBuff.Text = iDataChar
                            Case 79
                                If iDataChar = "All_up" Then
                                    iDataChar = "All_up☆5"
                                End If
                                Frm_Main.Cmb_StrikerC_AbiType0.Text = iDataChar
                            Case 81
                                If iDataChar = "All_up" Then
                                    iDataChar = "All_up☆5"
                                End If
                                Frm_Main.Cmb_StrikerC_AbiType1.Text = iDataChar
                            Case 83
                                If iDataChar = "All_up" Then
                                    iDataChar = "All_up☆5"
                                End If
                                Frm_Main.Cmb_StrikerC_AbiType2.Text = iDataChar
                            Case 85
                                If iDataChar = "All_up" Then
                                    iDataChar = "All_up☆5"
                                End If
                                Frm_Main.Cmb_StrikerC_AbiType3.Text = iDataChar
                            Case 87
                                If iDataChar = "All_up" Then
                                    iDataChar = "All_up☆5"
                                End If
                                Frm_Main.Cmb_StrikerC_AbiType4.Text = iDataChar
                            Case 89
                                Frm_Main.Txt_StrikerC_AbiValue0.Text = iDataChar
                            Case 91
                                Frm_Main.Txt_StrikerC_AbiValue1.Text = iDataChar
                            Case 93
                                Frm_Main.Txt_StrikerC_AbiValue2.Text = iDataChar
                            Case 95
                                Frm_Main.Txt_StrikerC_AbiValue3.Text = iDataChar
                            Case 97
                                Frm_Main.Txt_StrikerC_AbiValue4.Text = iDataChar

                                '----------------------------------------------------------------
                            Case 99
                                ' Row 49, the first row of StrikerD.
                                Frm_Main.Cmb_StrikerD_Name.Text = iDataChar
                            Case 101
                                Frm_Main.Txt_StrikerD_ATK.Text = iDataChar
                            Case 103
                                Frm_Main.Cmb_StrikerD_SkillSelect.Text = iDataChar
                            Case 105
                                Frm_Main.Txt_StrikerD_CriticalBuff.Text = iDataChar
                            Case 107
                                Frm_Main.Txt_StrikerD_ComboBuff.Text = iDataChar
                            Case 109
                                If iDataChar = "All_up" Then
                                    iDataChar = "All_up☆5"
                                End If
                                Frm_Main.Cmb_StrikerD_AbiType0.Text = iDataChar
                            Case 111
                                If iDataChar = "All_up" Then
                                    iDataChar = "All_up☆5"
                                End If
                                Frm_Main.Cmb_StrikerD_AbiType1.Text = iDataChar
                            Case 113
                                If iDataChar = "All_up" Then
                                    iDataChar = "All_up☆5"
                                End If
                                Frm_Main.Cmb_StrikerD_AbiType2.Text = iDataChar
                            Case 115
                                If iDataChar = "All_up" Then
                                    iDataChar = "All_up☆5"
                                End If
                                Frm_Main.Cmb_StrikerD_AbiType3.Text = iDataChar
                            Case 117
                                If iDataChar = "All_up" Then
                                    iDataChar = "All_up☆5"
                                End If
                                Frm_Main.Cmb_StrikerD_AbiType4.Text = iDataChar
                            Case 119
                                Frm_Main.Txt_StrikerD_AbiValue0.Text = iDataChar
                            Case 121
                                Frm_Main.Txt_StrikerD_AbiValue1.Text = iDataChar
                            Case 123
                                Frm_Main.Txt_StrikerD_AbiValue2.Text = iDataChar
                            Case 125
                                Frm_Main.Txt_StrikerD_AbiValue3.Text = iDataChar
                            Case 127
                                Frm_Main.Txt_StrikerD_AbiValue4.Text = iDataChar

                                '----------------------------------------------------------------
                            Case 129
                                ' Row 64, the first row of StrikerE.
                                Frm_Main.Cmb_StrikerE_Name.Text = iDataChar
                            Case 131
                                Frm_Main.Txt_StrikerE_ATK.Text = iDataChar
                            Case 133
                                Frm_Main.Cmb_StrikerE_SkillSelect.Text = iDataChar
                            Case 135
                                Frm_Main.Txt_StrikerE_CriticalBuff.Text = iDataChar
                            Case 137
                                Frm_Main.Txt_StrikerE_ComboBuff.Text = iDataChar
                            Case 139
                                If iDataChar = "All_up" Then
                                    iDataChar = "All_up☆5"
                                End If
                                Frm_Main.Cmb_StrikerE_AbiType0.Text = iDataChar
                            Case 141
                                If iDataChar = "All_up" Then
                                    iDataChar = "All_up☆5"
                                End If
                                Frm_Main.Cmb_StrikerE_AbiType1.Text = iDataChar
                            Case 143
                                If iDataChar = "All_up" Then
                                    iDataChar = "All_up☆5"
                                End If
                                Frm_Main.Cmb_StrikerE_AbiType2.Text = iDataChar
                            Case 145
                                If iDataChar = "All_up" Then
                                    iDataChar = "All_up☆5"
                                End If
                                Frm_Main.Cmb_StrikerE_AbiType3.Text = iDataChar
                            Case 147
                                If iDataChar = "All_up" Then
                                    iDataChar = "All_up☆5"
                                End If
                                Frm_Main.Cmb_StrikerE_AbiType4.Text = iDataChar
                            Case 149
                                Frm_Main.Txt_StrikerE_AbiValue0.Text = iDataChar
                            Case 151
                                Frm_Main.Txt_StrikerE_AbiValue1.Text = iDataChar
                            Case 153
                                Frm_Main.Txt_StrikerE_AbiValue2.Text = iDataChar
                            Case 155
                                Frm_Main.Txt_StrikerE_AbiValue3.Text = iDataChar
                            Case 157
                                Frm_Main.Txt_StrikerE_AbiValue4.Text = iDataChar
                                '----------------------------------------------------------------
                            Case 159
                                ' Row 79, the row right after the last striker block.
                                Frm_Main.Txt_2ndAssistRate.Text = iDataChar

                                '----------------------------------------------------------------
                            Case 161
                                ' Rows 80 to 89 hold the five assists, each as a name row followed
                                ' by an ATK row.
                                Frm_Main.Cmb_AssistA_Name.Text = iDataChar
                            Case 163
                                Frm_Main.Txt_AssistA_ATK.Text = iDataChar
                            Case 165
                                Frm_Main.Cmb_AssistB_Name.Text = iDataChar
                            Case 167
                                Frm_Main.Txt_AssistB_ATK.Text = iDataChar
                            Case 169
                                Frm_Main.Cmb_AssistC_Name.Text = iDataChar
                            Case 171
                                Frm_Main.Txt_AssistC_ATK.Text = iDataChar
                            Case 173
                                Frm_Main.Cmb_AssistD_Name.Text = iDataChar
                            Case 175
                                Frm_Main.Txt_AssistD_ATK.Text = iDataChar
                            Case 177
                                Frm_Main.Cmb_AssistE_Name.Text = iDataChar
                            Case 179
                                Frm_Main.Txt_AssistE_ATK.Text = iDataChar
                            Case 181
                                ' Row 90.
                                Frm_Main.Txt_PartnerRate.Text = iDataChar
                                '----------------------------------------------------------------
                            Case 183
                                ' Rows 91 to 93 hold the three initial values.
                                Frm_Main.Txt_Initial_Critical_Striker.Text = iDataChar
                            Case 185
                                Frm_Main.Txt_Initial_Combo_Striker.Text = iDataChar
                            Case 187
                                Frm_Main.Txt_Initia_Critical_Assist.Text = iDataChar
                                '----------------------------------------------------------------
                            Case 189
                                ' Rows 94 and 95 hold the two skill rates.
                                Frm_Main.Txt_Skill_once_Rate.Text = iDataChar
                            Case 191
                                Frm_Main.Txt_Skill_2times_Rate.Text = iDataChar
                                '----------------------------------------------------------------
                            Case 193
                                ' Rows 96 to 100 hold the five Critical_Up values.
                                Frm_Main.Txt_StrikerA_CriticalUp.Text = iDataChar
                            Case 195
                                Frm_Main.Txt_StrikerB_CriticalUp.Text = iDataChar
                            Case 197
                                Frm_Main.Txt_StrikerC_CriticalUp.Text = iDataChar
                            Case 199
                                Frm_Main.Txt_StrikerD_CriticalUp.Text = iDataChar
                            Case 201
                                ' Field 201, row 100, is the last field with a Case.
                                Frm_Main.Txt_StrikerE_CriticalUp.Text = iDataChar
                        End Select

                        ' The counter advances for every field, including one that matched no
                        ' Case.
                        wCnt = wCnt + 1
                    Next iDataChar
                End While
            End Using
        Catch ex As System.IO.FileNotFoundException
            ' The same 90 to 93 codes and Catch order as SystemSettingFileRead, with the same
            ' reason for FileNotFoundException coming before IOException.
            MessageBox.Show("初期設定ファイルが見つかりません", "初期設定ファイル読込エラー", MessageBoxButtons.OK, MessageBoxIcon.Error)
            ' The same modal message box and code as in the system reader, shown before the code
            ' returns.
            Return 90
        Catch ex As System.IO.IOException
            MessageBox.Show("初期設定ファイルが開けません(ファイルロック)", "初期設定ファイル読込エラー", MessageBoxButtons.OK, MessageBoxIcon.Error)
            'IOエクセプションは参照がロックされている可能性がある。
            Return 91
        Catch ex As System.UnauthorizedAccessException
            MessageBox.Show("初期設定ファイルが開けません(権限エラー)", "初期設定ファイル読込エラー", MessageBoxButtons.OK, MessageBoxIcon.Error)
            '長いファイル名の可能性がある。（確認できず）
            Return 92
        Catch ex As Exception
            MessageBox.Show("初期設定ファイルが開けません(その他)", "初期設定ファイル読込エラー", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Return 93
        End Try
        ' A return of 0 means the file opened and every line parsed, not that all 202 fields were
        ' present. For example, a file of 50 rows fills the controls up to field 99, StrikerD's
        ' name, and leaves every later control as it was.
        Return 0


    End Function
    '''' ------------------------------------------
    '''' <summary>
    '''' 設定ファイル書き込み処理。
    '''' </summary>
    '''' <returns>0の場合、処理結果 正常。0以外の場合、処理結果 異常</returns>
    '''' ------------------------------------------
    Public Function SettingFileSave(ByVal iFileName As String) As Integer
        ' Writes the same 101 rows as SystemSettingFileSave to the given path, overwriting any
        ' existing file. An open or write failure comes out as an exception rather than as a
        ' nonzero code, so when the function returns, it returns 0.
        Dim fs As New StreamWriter(iFileName, False, Encoding.GetEncoding("Shift_JIS"))

        ' Row 0 of the 101 rows. This body matches SystemSettingFileSave row for row, and only the
        ' path differs, so a file from either saver loads in either reader.
        fs.Write("パートナー選択")
        fs.Write(",")
        fs.Write(Frm_Main.Cmb_Partner.Text)
        fs.Write(ControlChars.CrLf) '改行

        ' Row 1, read back as field 3.
        fs.Write("対戦ランク")
        fs.Write(",")
        fs.Write(Frm_Main.Cmb_Rank.Text)
        fs.Write(ControlChars.CrLf) '改行

        fs.Write("全体CriticalBuff")
        fs.Write(",")
        fs.Write(Frm_Main.Txt_All_CriticalBuff.Text)
        fs.Write(ControlChars.CrLf) '改行

        fs.Write("全体ComboBuff")
        fs.Write(",")
        fs.Write(Frm_Main.Txt_All_ComboBuff.Text)
        fs.Write(ControlChars.CrLf) '改行


        ' StrikerA takes rows 4 to 18.
        fs.Write("StrikerA_Name")
        fs.Write(",")
        fs.Write(Frm_Main.Cmb_StrikerA_Name.Text)
        fs.Write(ControlChars.CrLf) '改行

        fs.Write("StrikerA_ATK")
        fs.Write(",")
        fs.Write(Frm_Main.Txt_StrikerA_ATK.Text)
        fs.Write(ControlChars.CrLf) '改行

        fs.Write("StrikerA_Skill")
        fs.Write(",")
        fs.Write(Frm_Main.Cmb_StrikerA_SkillSelect.Text)
        fs.Write(ControlChars.CrLf) '改行

        fs.Write("StrikerA_個別CriticalBuff")
        fs.Write(",")
        fs.Write(Frm_Main.Txt_StrikerA_CriticalBuff.Text)
        fs.Write(ControlChars.CrLf) '改行

        fs.Write("StrikerA_個別ComboBuff")
        fs.Write(",")
        fs.Write(Frm_Main.Txt_StrikerA_ComboBuff.Text)
        fs.Write(ControlChars.CrLf) '改行

        fs.Write("StrikerA_AbilityType_0")
        fs.Write(",")
        fs.Write(Frm_Main.Cmb_StrikerA_AbiType0.Text)
        fs.Write(ControlChars.CrLf) '改行

        fs.Write("StrikerA_AbilityType_1")
        fs.Write(",")
        fs.Write(Frm_Main.Cmb_StrikerA_AbiType1.Text)
        fs.Write(ControlChars.CrLf) '改行

        fs.Write("StrikerA_AbilityType_2")
        fs.Write(",")
        fs.Write(Frm_Main.Cmb_StrikerA_AbiType2.Text)
        fs.Write(ControlChars.CrLf) '改行

        fs.Write("StrikerA_AbilityType_3")
        fs.Write(",")
        fs.Write(Frm_Main.Cmb_StrikerA_AbiType3.Text)
        fs.Write(ControlChars.CrLf) '改行

        fs.Write("StrikerA_AbilityType_4")
        fs.Write(",")
        fs.Write(Frm_Main.Cmb_StrikerA_AbiType4.Text)
        fs.Write(ControlChars.CrLf) '改行

        fs.Write("StrikerA_AbilityValue_0")
        fs.Write(",")
        fs.Write(Frm_Main.Txt_StrikerA_AbiValue0.Text)
        fs.Write(ControlChars.CrLf) '改行

        fs.Write("StrikerA_AbilityValue_1")
        fs.Write(",")
        fs.Write(Frm_Main.Txt_StrikerA_AbiValue1.Text)
        fs.Write(ControlChars.CrLf) '改行

        fs.Write("StrikerA_AbilityValue_2")
        fs.Write(",")
        fs.Write(Frm_Main.Txt_StrikerA_AbiValue2.Text)
        fs.Write(ControlChars.CrLf) '改行

        fs.Write("StrikerA_AbilityValue_3")
        fs.Write(",")
        fs.Write(Frm_Main.Txt_StrikerA_AbiValue3.Text)
        fs.Write(ControlChars.CrLf) '改行

        fs.Write("StrikerA_AbilityValue_4")
        fs.Write(",")
        fs.Write(Frm_Main.Txt_StrikerA_AbiValue4.Text)
        fs.Write(ControlChars.CrLf) '改行


        ' StrikerB takes rows 19 to 33.
        fs.Write("StrikerB_Name")
        fs.Write(",")
        fs.Write(Frm_Main.Cmb_StrikerB_Name.Text)
        fs.Write(ControlChars.CrLf) '改行

        fs.Write("StrikerB_ATK")
        fs.Write(",")
        fs.Write(Frm_Main.Txt_StrikerB_ATK.Text)
        fs.Write(ControlChars.CrLf) '改行

        fs.Write("StrikerB_Skill")
        fs.Write(",")
        fs.Write(Frm_Main.Cmb_StrikerB_SkillSelect.Text)
        fs.Write(ControlChars.CrLf) '改行

        fs.Write("StrikerB_個別CriticalBuff")
        fs.Write(",")
        fs.Write(Frm_Main.Txt_StrikerB_CriticalBuff.Text)
        fs.Write(ControlChars.CrLf) '改行

        fs.Write("StrikerB_個別ComboBuff")
        fs.Write(",")
        fs.Write(Frm_Main.Txt_StrikerB_ComboBuff.Text)
        fs.Write(ControlChars.CrLf) '改行

        fs.Write("StrikerB_AbilityType_0")
        fs.Write(",")
        fs.Write(Frm_Main.Cmb_StrikerB_AbiType0.Text)
        fs.Write(ControlChars.CrLf) '改行

        fs.Write("StrikerB_AbilityType_1")
        fs.Write(",")
        fs.Write(Frm_Main.Cmb_StrikerB_AbiType1.Text)
        fs.Write(ControlChars.CrLf) '改行

        fs.Write("StrikerB_AbilityType_2")
        fs.Write(",")
        fs.Write(Frm_Main.Cmb_StrikerB_AbiType2.Text)
        fs.Write(ControlChars.CrLf) '改行

        fs.Write("StrikerB_AbilityType_3")
        fs.Write(",")
        fs.Write(Frm_Main.Cmb_StrikerB_AbiType3.Text)
        fs.Write(ControlChars.CrLf) '改行

        fs.Write("StrikerB_AbilityType_4")
        fs.Write(",")
        fs.Write(Frm_Main.Cmb_StrikerB_AbiType4.Text)
        fs.Write(ControlChars.CrLf) '改行

        fs.Write("StrikerB_AbilityValue_0")
        fs.Write(",")
        fs.Write(Frm_Main.Txt_StrikerB_AbiValue0.Text)
        fs.Write(ControlChars.CrLf) '改行

        fs.Write("StrikerB_AbilityValue_1")
        fs.Write(",")
        fs.Write(Frm_Main.Txt_StrikerB_AbiValue1.Text)
        fs.Write(ControlChars.CrLf) '改行

        fs.Write("StrikerB_AbilityValue_2")
        fs.Write(",")
        fs.Write(Frm_Main.Txt_StrikerB_AbiValue2.Text)
        fs.Write(ControlChars.CrLf) '改行

        fs.Write("StrikerB_AbilityValue_3")
        fs.Write(",")
        fs.Write(Frm_Main.Txt_StrikerB_AbiValue3.Text)
        fs.Write(ControlChars.CrLf) '改行

        fs.Write("StrikerB_AbilityValue_4")
        fs.Write(",")
        fs.Write(Frm_Main.Txt_StrikerB_AbiValue4.Text)
        fs.Write(ControlChars.CrLf) '改行


        ' StrikerC takes rows 34 to 48.
        fs.Write("StrikerC_Name")
        fs.Write(",")
        fs.Write(Frm_Main.Cmb_StrikerC_Name.Text)
        fs.Write(ControlChars.CrLf) '改行

        fs.Write("StrikerC_ATK")
        fs.Write(",")
        fs.Write(Frm_Main.Txt_StrikerC_ATK.Text)
        fs.Write(ControlChars.CrLf) '改行

        fs.Write("StrikerC_Skill")
        fs.Write(",")
        fs.Write(Frm_Main.Cmb_StrikerC_SkillSelect.Text)
        fs.Write(ControlChars.CrLf) '改行

        fs.Write("StrikerC_個別CriticalBuff")
        fs.Write(",")
        fs.Write(Frm_Main.Txt_StrikerC_CriticalBuff.Text)
        fs.Write(ControlChars.CrLf) '改行

        fs.Write("StrikerC_個別ComboBuff")
        fs.Write(",")
        fs.Write(Frm_Main.Txt_StrikerC_ComboBuff.Text)
        fs.Write(ControlChars.CrLf) '改行

        fs.Write("StrikerC_AbilityType_0")
        fs.Write(",")
        fs.Write(Frm_Main.Cmb_StrikerC_AbiType0.Text)
        fs.Write(ControlChars.CrLf) '改行

        fs.Write("StrikerC_AbilityType_1")
        fs.Write(",")
        fs.Write(Frm_Main.Cmb_StrikerC_AbiType1.Text)
        fs.Write(ControlChars.CrLf) '改行

        fs.Write("StrikerC_AbilityType_2")
        fs.Write(",")
        fs.Write(Frm_Main.Cmb_StrikerC_AbiType2.Text)
        fs.Write(ControlChars.CrLf) '改行

        fs.Write("StrikerC_AbilityType_3")
        fs.Write(",")
        fs.Write(Frm_Main.Cmb_StrikerC_AbiType3.Text)
        fs.Write(ControlChars.CrLf) '改行

        fs.Write("StrikerC_AbilityType_4")
        fs.Write(",")
        fs.Write(Frm_Main.Cmb_StrikerC_AbiType4.Text)
        fs.Write(ControlChars.CrLf) '改行

        fs.Write("StrikerC_AbilityValue_0")
        fs.Write(",")
        fs.Write(Frm_Main.Txt_StrikerC_AbiValue0.Text)
        fs.Write(ControlChars.CrLf) '改行

        fs.Write("StrikerC_AbilityValue_1")
        fs.Write(",")
        fs.Write(Frm_Main.Txt_StrikerC_AbiValue1.Text)
        fs.Write(ControlChars.CrLf) '改行

        fs.Write("StrikerC_AbilityValue_2")
        fs.Write(",")
        fs.Write(Frm_Main.Txt_StrikerC_AbiValue2.Text)
        fs.Write(ControlChars.CrLf) '改行

        fs.Write("StrikerC_AbilityValue_3")
        fs.Write(",")
        fs.Write(Frm_Main.Txt_StrikerC_AbiValue3.Text)
        fs.Write(ControlChars.CrLf) '改行

        fs.Write("StrikerC_AbilityValue_4")
        fs.Write(",")
        fs.Write(Frm_Main.Txt_StrikerC_AbiValue4.Text)
        fs.Write(ControlChars.CrLf) '改行


        ' StrikerD takes rows 49 to 63.
        fs.Write("StrikerD_Name")
        fs.Write(",")
        fs.Write(Frm_Main.Cmb_StrikerD_Name.Text)
        fs.Write(ControlChars.CrLf) '改行

        fs.Write("StrikerD_ATK")
        fs.Write(",")
        fs.Write(Frm_Main.Txt_StrikerD_ATK.Text)
        fs.Write(ControlChars.CrLf) '改行

        fs.Write("StrikerD_Skill")
        fs.Write(",")
        fs.Write(Frm_Main.Cmb_StrikerD_SkillSelect.Text)
        fs.Write(ControlChars.CrLf) '改行

        fs.Write("StrikerD_個別CriticalBuff")
        fs.Write(",")
        fs.Write(Frm_Main.Txt_StrikerD_CriticalBuff.Text)
        fs.Write(ControlChars.CrLf) '改行

        fs.Write("StrikerD_個別ComboBuff")
        fs.Write(",")
        fs.Write(Frm_Main.Txt_StrikerD_ComboBuff.Text)
        fs.Write(ControlChars.CrLf) '改行

        fs.Write("StrikerD_AbilityType_0")
        fs.Write(",")
        fs.Write(Frm_Main.Cmb_StrikerD_AbiType0.Text)
        fs.Write(ControlChars.CrLf) '改行

        fs.Write("StrikerD_AbilityType_1")
        fs.Write(",")
        fs.Write(Frm_Main.Cmb_StrikerD_AbiType1.Text)
        fs.Write(ControlChars.CrLf) '改行

        fs.Write("StrikerD_AbilityType_2")
        fs.Write(",")
        fs.Write(Frm_Main.Cmb_StrikerD_AbiType2.Text)
        fs.Write(ControlChars.CrLf) '改行

        fs.Write("StrikerD_AbilityType_3")
        fs.Write(",")
        fs.Write(Frm_Main.Cmb_StrikerD_AbiType3.Text)
        fs.Write(ControlChars.CrLf) '改行

        fs.Write("StrikerD_AbilityType_4")
        fs.Write(",")
        fs.Write(Frm_Main.Cmb_StrikerD_AbiType4.Text)
        fs.Write(ControlChars.CrLf) '改行

        fs.Write("StrikerD_AbilityValue_0")
        fs.Write(",")
        fs.Write(Frm_Main.Txt_StrikerD_AbiValue0.Text)
        fs.Write(ControlChars.CrLf) '改行

        fs.Write("StrikerD_AbilityValue_1")
        fs.Write(",")
        fs.Write(Frm_Main.Txt_StrikerD_AbiValue1.Text)
        fs.Write(ControlChars.CrLf) '改行

        fs.Write("StrikerD_AbilityValue_2")
        fs.Write(",")
        fs.Write(Frm_Main.Txt_StrikerD_AbiValue2.Text)
        fs.Write(ControlChars.CrLf) '改行

        fs.Write("StrikerD_AbilityValue_3")
        fs.Write(",")
        fs.Write(Frm_Main.Txt_StrikerD_AbiValue3.Text)
        fs.Write(ControlChars.CrLf) '改行

        fs.Write("StrikerD_AbilityValue_4")
        fs.Write(",")
        fs.Write(Frm_Main.Txt_StrikerD_AbiValue4.Text)
        fs.Write(ControlChars.CrLf) '改行


        ' StrikerE takes rows 64 to 78.
        fs.Write("StrikerE_Name")
        fs.Write(",")
        fs.Write(Frm_Main.Cmb_StrikerE_Name.Text)
        fs.Write(ControlChars.CrLf) '改行

        fs.Write("StrikerE_ATK")
        fs.Write(",")
        fs.Write(Frm_Main.Txt_StrikerE_ATK.Text)
        fs.Write(ControlChars.CrLf) '改行

        fs.Write("StrikerE_Skill")
        fs.Write(",")
        fs.Write(Frm_Main.Cmb_StrikerE_SkillSelect.Text)
        fs.Write(ControlChars.CrLf) '改行

        fs.Write("StrikerE_個別CriticalBuff")
        fs.Write(",")
        fs.Write(Frm_Main.Txt_StrikerE_CriticalBuff.Text)
        fs.Write(ControlChars.CrLf) '改行

        fs.Write("StrikerE_個別ComboBuff")
        fs.Write(",")
        fs.Write(Frm_Main.Txt_StrikerE_ComboBuff.Text)
        fs.Write(ControlChars.CrLf) '改行

        fs.Write("StrikerE_AbilityType_0")
        fs.Write(",")
        fs.Write(Frm_Main.Cmb_StrikerE_AbiType0.Text)
        fs.Write(ControlChars.CrLf) '改行

        fs.Write("StrikerE_AbilityType_1")
        fs.Write(",")
        fs.Write(Frm_Main.Cmb_StrikerE_AbiType1.Text)
        fs.Write(ControlChars.CrLf) '改行

        fs.Write("StrikerE_AbilityType_2")
        fs.Write(",")
        fs.Write(Frm_Main.Cmb_StrikerE_AbiType2.Text)
        fs.Write(ControlChars.CrLf) '改行

        fs.Write("StrikerE_AbilityType_3")
        fs.Write(",")
        fs.Write(Frm_Main.Cmb_StrikerE_AbiType3.Text)
        fs.Write(ControlChars.CrLf) '改行

        fs.Write("StrikerE_AbilityType_4")
        fs.Write(",")
        fs.Write(Frm_Main.Cmb_StrikerE_AbiType4.Text)
        fs.Write(ControlChars.CrLf) '改行

        fs.Write("StrikerE_AbilityValue_0")
        fs.Write(",")
        fs.Write(Frm_Main.Txt_StrikerE_AbiValue0.Text)
        fs.Write(ControlChars.CrLf) '改行

        fs.Write("StrikerE_AbilityValue_1")
        fs.Write(",")
        fs.Write(Frm_Main.Txt_StrikerE_AbiValue1.Text)
        fs.Write(ControlChars.CrLf) '改行

        fs.Write("StrikerE_AbilityValue_2")
        fs.Write(",")
        fs.Write(Frm_Main.Txt_StrikerE_AbiValue2.Text)
        fs.Write(ControlChars.CrLf) '改行

        fs.Write("StrikerE_AbilityValue_3")
        fs.Write(",")
        fs.Write(Frm_Main.Txt_StrikerE_AbiValue3.Text)
        fs.Write(ControlChars.CrLf) '改行

        fs.Write("StrikerE_AbilityValue_4")
        fs.Write(",")
        fs.Write(Frm_Main.Txt_StrikerE_AbiValue4.Text)
        fs.Write(ControlChars.CrLf) '改行

        ' Row 79.
        fs.Write("2ndAssistRate")
        fs.Write(",")
        fs.Write(Frm_Main.Txt_2ndAssistRate.Text)
        fs.Write(ControlChars.CrLf) '改行

        ' Rows 80 to 89 alternate assist name and ATK.
        fs.Write("AssistA_Name")
        fs.Write(",")
        fs.Write(Frm_Main.Cmb_AssistA_Name.Text)
        fs.Write(ControlChars.CrLf) '改行

        fs.Write("AssistA_ATK")
        fs.Write(",")
        fs.Write(Frm_Main.Txt_AssistA_ATK.Text)
        fs.Write(ControlChars.CrLf) '改行


        fs.Write("AssistB_Name")
        fs.Write(",")
        fs.Write(Frm_Main.Cmb_AssistB_Name.Text)
        fs.Write(ControlChars.CrLf) '改行

        fs.Write("AssistB_ATK")
        fs.Write(",")
        fs.Write(Frm_Main.Txt_AssistB_ATK.Text)
        fs.Write(ControlChars.CrLf) '改行


        fs.Write("AssistC_Name")
        fs.Write(",")
        fs.Write(Frm_Main.Cmb_AssistC_Name.Text)
        fs.Write(ControlChars.CrLf) '改行

        fs.Write("AssistC_ATK")
        fs.Write(",")
        fs.Write(Frm_Main.Txt_AssistC_ATK.Text)
        fs.Write(ControlChars.CrLf) '改行


        fs.Write("AssistD_Name")
        fs.Write(",")
        fs.Write(Frm_Main.Cmb_AssistD_Name.Text)
        fs.Write(ControlChars.CrLf) '改行

        fs.Write("AssistD_ATK")
        fs.Write(",")
        fs.Write(Frm_Main.Txt_AssistD_ATK.Text)
        fs.Write(ControlChars.CrLf) '改行


        fs.Write("AssistE_Name")
        fs.Write(",")
        fs.Write(Frm_Main.Cmb_AssistE_Name.Text)
        fs.Write(ControlChars.CrLf) '改行

        fs.Write("AssistE_ATK")
        fs.Write(",")
        fs.Write(Frm_Main.Txt_AssistE_ATK.Text)
        fs.Write(ControlChars.CrLf) '改行

        ' Row 90.
        fs.Write("PartnerRate")
        fs.Write(",")
        fs.Write(Frm_Main.Txt_PartnerRate.Text)
        fs.Write(ControlChars.CrLf) '改行


        ' Rows 91 to 93.
        fs.Write("Initial_Critical_Striker")
        fs.Write(",")
        fs.Write(Frm_Main.Txt_Initial_Critical_Striker.Text)
        fs.Write(ControlChars.CrLf) '改行

        fs.Write("Initial_Combo_Striker")
        fs.Write(",")
        fs.Write(Frm_Main.Txt_Initial_Combo_Striker.Text)
        fs.Write(ControlChars.CrLf) '改行
        '----------------------------------------------------------------
        fs.Write("Initial_Critical_Assist")
        fs.Write(",")
        fs.Write(Frm_Main.Txt_Initia_Critical_Assist.Text)
        fs.Write(ControlChars.CrLf) '改行
        '----------------------------------------------------------------
        fs.Write("Skill_once_Rate")
        fs.Write(",")
        ' Rows 94 and 95.
        fs.Write(Frm_Main.Txt_Skill_once_Rate.Text)
        fs.Write(ControlChars.CrLf) '改行
        fs.Write("Skill_2times_Rate")
        fs.Write(",")
        fs.Write(Frm_Main.Txt_Skill_2times_Rate.Text)
        fs.Write(ControlChars.CrLf) '改行
        '----------------------------------------------------------------
        fs.Write("StrikerA_Critical_Up")
        fs.Write(",")
        ' Rows 96 to 100, the last rows of the file.
        fs.Write(Frm_Main.Txt_StrikerA_CriticalUp.Text)
        fs.Write(ControlChars.CrLf) '改行

        fs.Write("StrikerB_Critical_Up")
        fs.Write(",")
        fs.Write(Frm_Main.Txt_StrikerB_CriticalUp.Text)
        fs.Write(ControlChars.CrLf) '改行

        fs.Write("StrikerC_Critical_Up")
        fs.Write(",")
        fs.Write(Frm_Main.Txt_StrikerC_CriticalUp.Text)
        fs.Write(ControlChars.CrLf) '改行

        fs.Write("StrikerD_Critical_Up")
        fs.Write(",")
        fs.Write(Frm_Main.Txt_StrikerD_CriticalUp.Text)
        fs.Write(ControlChars.CrLf) '改行

        fs.Write("StrikerE_Critical_Up")
        fs.Write(",")
        fs.Write(Frm_Main.Txt_StrikerE_CriticalUp.Text)
        fs.Write(ControlChars.CrLf) '改行


        'ファイルをクローズする
        fs.Close()
        ' This line is reached only after every row has been written and the file closed.
        Return 0

    End Function

    ''' <summary>
    ''' Loads the member roster, one member per row, into iMemberInfoArray starting at slot 0. Each
    ''' row is a full record, not a label,value pair. It returns 0 on success and the same 90 to 93
    ''' codes as the settings readers.
    ''' </summary>
    Public Function MemberInfoFileRead() As Integer
        ' Here wCnt counts rows, not fields. It is also the array slot for the current row, and
        ' after the loop it is the number of rows stored.
        Dim wCnt As Integer = 0

        ' The open, every row and the default filling below all sit inside this Try, so a failure
        ' in any of them returns a code after the message box.
        Try
            'ファイルをオープンする
            Using parser As New TextFieldParser("member_info.list", Encoding.GetEncoding("Shift_JIS"))
                '区切り文字はカンマ
                parser.TextFieldType = FieldType.Delimited
                ' The setup matches the settings readers: comma only, with TextFieldParser's
                ' default trimming and quoting.
                parser.SetDelimiters(",")
                '最後のまでCSVファイルを読み込む
                While Not parser.EndOfData

                    ' Fields 0 to 14 are required. A row with fewer than 15 fields raises
                    ' IndexOutOfRangeException, which falls into the last Catch and returns 93.
                    ' The slots stored before that row keep their values.
                    Dim row As String() = parser.ReadFields
                    ' wCnt is also the slot index. The array holds slots 0 to 38, so a 40th row
                    ' raises IndexOutOfRangeException and returns 93 after the first 39 have been
                    ' stored.
                    With iMemberInfoArray(wCnt)
                        ' The With binds to the array element itself, since an array element is a
                        ' variable, so each assignment below changes the stored structure and not
                        ' a copy.
                        .Name = row(0)
                        .ATK = row(1)
                        .Skill = row(2)
                        .CriBuff = row(3)
                        .CmbBuff = row(4)
                        ' Ability types sit at the odd indices 5 to 13, each followed by its value
                        ' at 6 to 14. This differs from the settings files, where the five types
                        ' come before the five values. The rewrite changes only the parsed array,
                        ' never the file.
                        If row(5) = "All_up" Then
                            ' Assigning into row changes only the array that ReadFields returned
                            ' for this line. The new text then flows into AbiType0 on the next
                            ' line.
                            row(5) = "All_up☆5"
                        End If
                        .AbiType0 = row(5)
                        ' Each value is taken from the field right after its type, so type j is
                        ' row(5 + 2j) and its value is row(6 + 2j). For j = 4 that gives fields 13
                        ' and 14.
                        .AbiValue0 = row(6)
                        If row(7) = "All_up" Then
                            row(7) = "All_up☆5"
                        End If
                        .AbiType1 = row(7)
                        .AbiValue1 = row(8)
                        If row(9) = "All_up" Then
                            row(9) = "All_up☆5"
                        End If
                        .AbiType2 = row(9)
                        .AbiValue2 = row(10)
                        If row(11) = "All_up" Then
                            row(11) = "All_up☆5"
                        End If
                        .AbiType3 = row(11)
                        .AbiValue3 = row(12)
                        If row(13) = "All_up" Then
                            row(13) = "All_up☆5"
                        End If
                        .AbiType4 = row(13)
                        .AbiValue4 = row(14)
                        ' Only a row of exactly 16 fields supplies CriUp. A 15-field row gets "0",
                        ' and so does a row of 17 or more fields, whose extra fields are dropped.
                        If row.Length = 16 Then
                            ' Index 15 is the sixteenth field, which MemberInfoFileSave writes
                            ' last.
                            .CriUp = row(15)
                        Else
                            ' The text "0" matches the numeric default that the filled-in members
                            ' below use for CriUp.
                            .CriUp = "0"
                        End If

                    End With

                    ' The counter moves only after a row has been stored in full. If a row fails,
                    ' wCnt still points at that row's slot when the Catch runs.
                    wCnt = wCnt + 1
                End While
            End Using

            ' A roster of exactly 36 rows gets the two default members in slots 36 and 37. The
            ' defaults use 0 for the numeric fields and --- for skill and ability types. With
            ' fewer than 36 rows no defaults are added, and the unread slots keep whatever they
            ' held before. With 38 or 39 rows nothing is added either.
            If wCnt = 36 Then
                ' Slot 36 is filled here only when exactly 36 rows were read, so the reader did
                ' not write it on this load. The fixed name, the zeros and the --- text overwrite
                ' whatever the slot held from an earlier load.
                With iMemberInfoArray(36)
                    .Name = "小春"
                    .ATK = "0"
                    .Skill = "---"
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

                ' This slot 37 default is written out again in the 37-row branch below. Keep the
                ' two copies identical, or the roster will differ depending on whether 36 or 37
                ' rows were read.
                With iMemberInfoArray(37)
                    ' Slot 37 gets the second fixed member, field for field the same as in the
                    ' 37-row branch below.
                    .Name = "翠"
                    .ATK = "0"
                    .Skill = "---"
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
            End If

            ' This check stands apart from the one above because that block does not change wCnt.
            ' A 36-row roster never reaches it, and a 37-row roster gets only slot 37.
            If wCnt = 37 Then
                ' With 37 rows, the file supplied slot 36 itself, so only slot 37 needs the
                ' default.
                With iMemberInfoArray(37)
                    .Name = "翠"
                    .ATK = "0"
                    .Skill = "---"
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
            End If


        Catch ex As System.IO.FileNotFoundException
            ' The roster uses the same four-way split as the settings readers, with 90 for a
            ' missing file, but its messages name the member file.
            MessageBox.Show("メンバー情報ファイルが見つかりません", "メンバー情報ファイル読込エラー", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Return 90
        Catch ex As System.IO.IOException
            ' Code 91 covers any other IOException.
            MessageBox.Show("メンバー情報ファイルが開けません(ファイルロック)", "メンバー情報ファイル読込エラー", MessageBoxButtons.OK, MessageBoxIcon.Error)
            'IOエクセプションは参照がロックされている可能性がある。
            Return 91
        Catch ex As System.UnauthorizedAccessException
            ' Code 92 covers UnauthorizedAccessException.
            MessageBox.Show("メンバー情報ファイルが開けません(権限エラー)", "メンバー情報ファイル読込エラー", MessageBoxButtons.OK, MessageBoxIcon.Error)
            '長いファイル名の可能性がある。（確認できず）
            Return 92
        Catch ex As Exception
            ' Code 93 covers everything else, including a short row, a 40th row, and a
            ' MalformedLineException from ReadFields.
            MessageBox.Show("メンバー情報ファイルが開けません(その他)", "メンバー情報ファイル読込エラー", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Return 93
        End Try
        ' 0 is also returned for an empty file, which fills no slot and adds no defaults.
        Return 0
    End Function
    ''' <summary>
    ''' Writes slots 0 to 37, 38 rows of 16 fields each. A roster saved here therefore reloads with
    ''' CriUp read and no defaults added. Slot 38 is never written, even when the reader filled it.
    ''' A slot that was never filled holds Nothing fields, which come out as empty text between the
    ''' commas.
    ''' </summary>
    Public Function MemberInfoFileSave() As Integer
        ' False overwrites an existing member_info.list. There is no Try here, so an open or write
        ' failure reaches the caller as an exception rather than as a nonzero code. When the
        ' method returns, it returns 0.
        Dim fs As New StreamWriter("member_info.list", False, Encoding.GetEncoding("Shift_JIS"))
        ' Exactly 38 rows are written, one for each of slots 0 to 37, whatever count the reader
        ' stored. A roster read from 36 rows and completed with the two defaults is saved as 38,
        ' so the next load reads 38 rows and adds no defaults.
        For i As Integer = 0 To 37
            '------------------------------------------------------------
            With iMemberInfoArray(i)
                ' Fields are written one by one with commas between and no quoting, in the order
                ' the reader expects: name, ATK, skill, the two buffs, then type and value for
                ' each ability.
                fs.Write(.Name)
                fs.Write(",")
                fs.Write(.ATK)
                fs.Write(",")
                fs.Write(.Skill)
                fs.Write(",")
                fs.Write(.CriBuff)
                fs.Write(",")
                fs.Write(.CmbBuff)
                fs.Write(",")
                ' The ability fields alternate type then value, matching row(5) to row(14) on
                ' reading. A stored All_up☆5 is written as it stands.
                fs.Write(.AbiType0)
                fs.Write(",")
                fs.Write(.AbiValue0)
                fs.Write(",")
                fs.Write(.AbiType1)
                fs.Write(",")
                fs.Write(.AbiValue1)
                fs.Write(",")
                fs.Write(.AbiType2)
                fs.Write(",")
                fs.Write(.AbiValue2)
                fs.Write(",")
                fs.Write(.AbiType3)
                fs.Write(",")
                fs.Write(.AbiValue3)
                fs.Write(",")
                fs.Write(.AbiType4)
                fs.Write(",")
                fs.Write(.AbiValue4)
                fs.Write(",")
                ' CriUp is the sixteenth field, with no comma after it, so the reloaded row has
                ' exactly 16 fields and CriUp is read rather than set to "0".
                fs.Write(.CriUp)
                fs.Write(ControlChars.CrLf) '改行
            End With
        Next i

        'ファイルをクローズする
        fs.Close()

        ' As in SettingFileSave, an open or write failure leaves by exception, so this line is
        ' reached only after the file has been closed.
        Return 0

    End Function

    ''' <summary>
    ''' One roster entry. Every field, numbers included, is kept as the text read from the file, and
    ''' nothing in this module parses it or checks its range. Fields are declared in the same order
    ''' as the roster columns: name, ATK, skill, two buffs, then five type/value pairs and CriUp.
    ''' </summary>
    Public Structure MemberInfoType
        ''' <summary>
        ''' Dim inside a Structure declares a Public field, so code outside this module can read and
        ''' set each one.
        ''' </summary>
        Dim Name As String
        Dim ATK As String
        Dim Skill As String
        Dim CriBuff As String
        Dim CmbBuff As String
        ''' <summary>
        ''' AbiType0 to AbiType4 hold the ability type text. A stored All_up has already been
        ''' rewritten to All_up☆5 by the reader.
        ''' </summary>
        Dim AbiType0 As String
        ''' <summary>
        ''' Each AbiValue sits right after its AbiType, both here and in the roster file, not after
        ''' all five types as in the settings files.
        ''' </summary>
        Dim AbiValue0 As String
        Dim AbiType1 As String
        Dim AbiValue1 As String
        Dim AbiType2 As String
        Dim AbiValue2 As String
        Dim AbiType3 As String
        Dim AbiValue3 As String
        Dim AbiType4 As String
        Dim AbiValue4 As String
        ''' <summary>
        ''' CriUp is the only field a roster row may leave out. The reader stores "0" here when a
        ''' row does not have exactly 16 fields.
        ''' </summary>
        Dim CriUp As String
    End Structure
    ''' <summary>
    ''' An upper bound of 38 gives 39 slots, 0 to 38. The reader can fill all 39, while
    ''' MemberInfoFileSave writes only 0 to 37.
    ''' </summary>
    Public iMemberInfoArray(38) As MemberInfoType
End Module
