' Counts the ticked options in groups of check boxes, maps the selected item of 合成物選択ComboBox to a
' slot count, and runs the random-number search chosen by the radio buttons. A click on 乱数検索Button
' runs 乱数検索処理 synchronously on the UI thread. The loops call Application.DoEvents, so a second
' click can re-enter the handler and set the button text back to "乱数検索"; that text is the shared
' flag the loops check to stop. 乱数検索処理 checks the range or time inputs for the chosen mode, calls
' that mode's procedure, and then re-enables the controls and restores the button. 乱数列検索処理 steps a
' 64-bit linear congruential recurrence from a seed built from the start time and lists each state
' with its fraction, its roll, and any repeat or naming-order marks.
Partial Public Class ツール本体
    Inherits Form

    ''' <summary>
    ''' Sets the ByRef argument to the number of ticked boxes among the eight attribute check boxes
    ''' and returns the same count, 0 to 8, so callers can read either one.
    ''' </summary>
    Function 属性選択数(ByRef zokuseisuu As UInt64)
        zokuseisuu = 0
        If (火属性CheckBox.Checked = True) Then
            zokuseisuu += 1
        End If
        If (電属性CheckBox.Checked = True) Then
            zokuseisuu += 1
        End If
        If (光属性CheckBox.Checked = True) Then
            zokuseisuu += 1
        End If
        If (転倒属性CheckBox.Checked = True) Then
            zokuseisuu += 1
        End If
        If (気絶属性CheckBox.Checked = True) Then
            zokuseisuu += 1
        End If
        If (恐怖属性CheckBox.Checked = True) Then
            zokuseisuu += 1
        End If
        If (負傷属性CheckBox.Checked = True) Then
            zokuseisuu += 1
        End If
        If (貫通属性CheckBox.Checked = True) Then
            zokuseisuu += 1
        End If
        Return zokuseisuu
    End Function

    ''' <summary>
    ''' Same pattern over the nineteen character check boxes: the argument is reset to 0, then
    ''' incremented once per ticked box, giving 0 to 19; three ticked boxes leave 3 in both the
    ''' argument and the return value.
    ''' </summary>
    Function キャラ選択数(ByRef charasuu As UInt64)
        charasuu = 0
        If (青野CheckBox.Checked = True) Then
            charasuu += 1
        End If
        If (越後CheckBox.Checked = True) Then
            charasuu += 1
        End If
        If (大神CheckBox.Checked = True) Then
            charasuu += 1
        End If
        If (有田CheckBox.Checked = True) Then
            charasuu += 1
        End If
        If (平山CheckBox.Checked = True) Then
            charasuu += 1
        End If
        If (石田CheckBox.Checked = True) Then
            charasuu += 1
        End If
        If (堤CheckBox.Checked = True) Then
            charasuu += 1
        End If
        If (村山CheckBox.Checked = True) Then
            charasuu += 1
        End If
        If (夏菜CheckBox.Checked = True) Then
            charasuu += 1
        End If
        If (ユイCheckBox.Checked = True) Then
            charasuu += 1
        End If
        If (リコCheckBox.Checked = True) Then
            charasuu += 1
        End If
        If (白瀬CheckBox.Checked = True) Then
            charasuu += 1
        End If
        If (委員長CheckBox.Checked = True) Then
            charasuu += 1
        End If
        If (エリCheckBox.Checked = True) Then
            charasuu += 1
        End If
        If (るりかCheckBox.Checked = True) Then
            charasuu += 1
        End If
        If (光山CheckBox.Checked = True) Then
            charasuu += 1
        End If
        If (小野CheckBox.Checked = True) Then
            charasuu += 1
        End If
        If (ドミオCheckBox.Checked = True) Then
            charasuu += 1
        End If
        If (椿CheckBox.Checked = True) Then
            charasuu += 1
        End If
        Return charasuu
    End Function

    ''' <summary>
    ''' Counts the three favourite check boxes the same way, giving 0 to 3.
    ''' </summary>
    Function お気に入り選択数(ByRef okiniirisuu As UInt64)
        okiniirisuu = 0
        If (バツCheckBox.Checked = True) Then
            okiniirisuu += 1
        End If
        If (丸CheckBox.Checked = True) Then
            okiniirisuu += 1
        End If
        If (二重丸CheckBox.Checked = True) Then
            okiniirisuu += 1
        End If
        Return okiniirisuu
    End Function

    ''' <summary>
    ''' Maps the selected index of 合成物選択ComboBox to a slot count through fixed index lists. The
    ''' branches are tested top to bottom, so an index that appears in more than one list takes the
    ''' first match. For example, index 10 gives 2, 100 gives 6 and 97 gives 3.
    ''' </summary>
    Function 空きスロット数(ByRef akisurotto As Byte)
        akisurotto = 0
        Dim j As Integer

        j = 合成物選択ComboBox.SelectedIndex
        'スロットなし
        If ((j >= 0 And j <= 6) Or j = 8 Or (j >= 14 And j <= 18) Or (j >= 31 And j <= 33) Or j = 45 Or
                (j >= 47 And j <= 50) Or j = 52 Or j = 62) Then
            ' Index 6 also appears in the next list, but it is caught here first, so it yields 4.
            akisurotto = 4
            'スロット3
        ElseIf (j = 6 Or
                j = 7 Or
                j = 9 Or
                (j >= 11 And j <= 13) Or
                (j >= 19 And j <= 22) Or
                (j >= 25 And j <= 30) Or
                (j >= 34 And j <= 44) Or
                 j = 46 Or
                 j = 51 Or
                (j >= 53 And j <= 61) Or
                (j >= 63 And j <= 66) Or
                (j >= 69 And j <= 71) Or
                 j = 75) Then
            akisurotto = 3
            'スロット2
        ElseIf (j = 10 Or j = 23 Or j = 24 Or j = 67 Or j = 68 Or (j >= 72 And j <= 74)) Then
            akisurotto = 2
            'スロット6
        ElseIf (j = 100 Or j = 102 Or j = 111 Or j = 116 Or j = 134 Or j = 136 Or j = 140) Then
            akisurotto = 6
            'スロット5
        ElseIf (j = 76 Or j = 77 Or j = 79 Or j = 80 Or j = 82 Or j = 83 Or j = 86 Or
                (j >= 92 And j <= 94) Or
                j = 98 Or j = 99 Or j = 101 Or j = 103 Or j = 104 Or
                (j >= 106 And j <= 108) Or
                j = 112 Or j = 115 Or j = 117 Or j = 118 Or j = 121 Or
                (j >= 123 And j <= 130) Or
                j = 132 Or j = 141) Then
            akisurotto = 5
            'スロット4
        ElseIf (j = 78 Or j = 81 Or j = 84 Or j = 85 Or
                (j >= 87 And j <= 91) Or
                j = 95 Or j = 96 Or j = 105 Or j = 109 Or j = 110 Or j = 114 Or
                j = 119 Or j = 120 Or j = 131 Or j = 137 Or j = 138 Or j = 139) Then
            akisurotto = 4
            'スロット3
        ElseIf (j = 97 Or j = 113 Or j = 122 Or j = 133 Or j = 135) Then
            akisurotto = 3
            'スロット0
        Else
            ' Any index in none of the lists, including -1 when nothing is selected, yields 0.
            akisurotto = 0
        End If
        Return akisurotto
    End Function

    ''' <summary>
    ''' If a second click arrives while the search runs, it re-enters this handler through DoEvents.
    ''' The text is then "検索中止", so only the second block runs: it sets the stop text and disables
    ''' the button until 乱数検索処理 re-enables it. On the outer call the second block does not fire,
    ''' because 乱数検索処理 has already restored the text before returning.
    ''' </summary>
    Private Sub 乱数検索Button_Click(sender As Object, e As EventArgs) Handles 乱数検索Button.Click
        '検索ボタンが押された時
        If (乱数検索Button.Text = "乱数検索") Then
            '乱数検索処理　開始
            乱数検索Button.Text = "検索中止"
            ' Lets the new caption paint before the long-running search takes over the UI thread.
            Application.DoEvents()
            乱数検索処理()
        End If
        If (乱数検索Button.Text = "検索中止") Then
            '乱数検索処理　中止
            乱数検索Button.Text = "乱数検索"
            乱数検索Button.Enabled = False
            ' Processes pending messages so the caption and disabled state show at once while the
            ' stopped loop winds down.
            Application.DoEvents()
        End If
    End Sub

    ''' <summary>
    ''' Each mode is tested in its own If, and the re-enable block at the end runs whatever the
    ''' outcome: finished, stopped or rejected by a range check.
    ''' </summary>
    Sub 乱数検索処理()
        Dim lowerBound As UInt64
        ' Forces a selection so the mode procedures start with an item chosen rather than index
        ' -1.
        If (合成物選択ComboBox.SelectedIndex = -1) Then
            合成物選択ComboBox.SelectedIndex = 0
        End If
        検索中チェック禁止()
        If (乱数列検索RadioButton.Checked = True) Then
            乱数列検索処理()
        End If
        If (指定検索RadioButton.Checked = True) Then
            ' A failed or empty hex parse leaves the bound at 0; an empty upper box takes the default.
            UInt64.TryParse(指定検索乱数範囲下限TextBox.Text, System.Globalization.NumberStyles.HexNumber, Nothing, lowerBound)
            Dim upperBound As UInt64
            UInt64.TryParse(指定検索乱数範囲上限TextBox.Text, System.Globalization.NumberStyles.HexNumber, Nothing, upperBound)
            ' The defaults are written back into the boxes so the text matches the bounds compared
            ' below.
            If (指定検索乱数範囲下限TextBox.Text = "") Then
                指定検索乱数範囲下限TextBox.Text = "0"
            End If
            If (指定検索乱数範囲上限TextBox.Text = "") Then
                指定検索乱数範囲上限TextBox.Text = "147AE147AE14757"
                ' The failed parse of an empty box left 0, so the default is also set here;
                ' otherwise an empty upper box with any non-zero lower bound would be rejected.
                upperBound = &H147AE147AE14757UL
            End If
            ' Equal bounds pass, so a single-value range is accepted.
            If (lowerBound > upperBound) Then
                MessageBox.Show(Me, "指定検索で乱数検索する時は、乱数下限上限を" +
                                        "超えないように設定してください。",
                                        "乱数設定範囲エラー", MessageBoxButtons.OK,
                                        MessageBoxIcon.Warning)
            Else
                指定検索処理()
            End If
        End If
        If (詳細検索RadioButton.Checked = True) Then
            Dim startHour As Byte
            Dim startMinute As Byte
            Dim startSecond As Byte
            Dim endHour As Byte
            Dim endMinute As Byte
            Dim endSecond As Byte

            startHour = 詳細検索開始時NumericUpDown.Value
            startMinute = 詳細検索開始分NumericUpDown.Value
            startSecond = 詳細検索開始秒NumericUpDown.Value
            endHour = 詳細検索終了時NumericUpDown.Value
            endMinute = 詳細検索終了分NumericUpDown.Value
            endSecond = 詳細検索終了秒NumericUpDown.Value

            Dim startTime As UInt64
            Dim endTime As UInt64
            ' Packs the time as hour*65536 + minute*256 + second so that one integer comparison
            ' orders two times; 1:02:03 packs to 65536+512+3 = 66051. Because minute and second
            ' are Bytes, the fields never carry into each other.
            startTime = startHour * 65536 + startMinute * 256 + startSecond
            endTime = endHour * 65536 + endMinute * 256 + endSecond
            ' Equal start and end times are accepted.
            If (startTime > endTime) Then
                MessageBox.Show(Me, "詳細検索で乱数検索する時は、検索終了時刻を検索開始時刻" +
                                        "以降の時刻になるように設定してください。",
                                        "時刻設定範囲エラー", MessageBoxButtons.OK,
                                        MessageBoxIcon.Warning)
            Else
                詳細検索処理()
            End If

        End If
        ' Checks the same 詳細検索 time controls as the mode above, with its own message.
        If (初期装備検索RadioButton.Checked = True) Then
            Dim startHour As Byte
            Dim startMinute As Byte
            Dim startSecond As Byte
            Dim endHour As Byte
            Dim endMinute As Byte
            Dim endSecond As Byte
            startHour = 詳細検索開始時NumericUpDown.Value
            startMinute = 詳細検索開始分NumericUpDown.Value
            startSecond = 詳細検索開始秒NumericUpDown.Value
            endHour = 詳細検索終了時NumericUpDown.Value
            endMinute = 詳細検索終了分NumericUpDown.Value
            endSecond = 詳細検索終了秒NumericUpDown.Value

            Dim startTime As UInt64
            Dim endTime As UInt64
            startTime = startHour * 65536 + startMinute * 256 + startSecond
            endTime = endHour * 65536 + endMinute * 256 + endSecond
            If (startTime > endTime) Then
                MessageBox.Show(Me, "初期装備検索で乱数検索する時は、検索終了時刻を" +
                                        "検索開始時刻以降の時刻になるように設定してください。",
                                        "時刻設定範囲エラー", MessageBoxButtons.OK,
                                        MessageBoxIcon.Warning)
            Else
                初期装備検索処理()
            End If

        End If

        乱数列検索RadioButton.Enabled = True
        乱数列検索検索時刻Label.Enabled = True
        乱数列検索時Label.Enabled = True
        乱数列検索分Label.Enabled = True
        乱数列表示秒Label.Enabled = True
        乱数列検索乱数範囲Label.Enabled = True
        乱数列検索からLabel.Enabled = True
        乱数列検索時NumericUpDown.Enabled = True
        乱数列検索分NumericUpDown.Enabled = True
        乱数列検索秒NumericUpDown.Enabled = True
        乱数列検索乱数範囲下限NumericUpDown.Enabled = True
        乱数列検索乱数範囲上限NumericUpDown.Enabled = True
        命名順検索CheckBox.Enabled = True
        名前1Label.Enabled = True
        名前1ComboBox.Enabled = True
        名前2Label.Enabled = True
        名前2ComboBox.Enabled = True
        名前3Label.Enabled = True
        名前3ComboBox.Enabled = True
        指定検索RadioButton.Enabled = True
        指定検索検索乱数範囲Label.Enabled = True
        指定検索乱数範囲下限TextBox.Enabled = True
        指定検索からLabel.Enabled = True
        指定検索乱数範囲上限TextBox.Enabled = True
        詳細検索RadioButton.Enabled = True
        詳細検索検索時刻Label.Enabled = True
        詳細検索開始時Label.Enabled = True
        詳細検索開始分Label.Enabled = True
        詳細検索開始秒Label.Enabled = True
        詳細検索終了時Label.Enabled = True
        詳細検索終了分Label.Enabled = True
        詳細検索終了秒Label.Enabled = True
        詳細検索乱数消費Label.Enabled = True
        詳細検索オフセットLabel.Enabled = True
        詳細検索開始時NumericUpDown.Enabled = True
        詳細検索開始分NumericUpDown.Enabled = True
        詳細検索開始秒NumericUpDown.Enabled = True
        詳細検索終了時NumericUpDown.Enabled = True
        詳細検索終了分NumericUpDown.Enabled = True
        詳細検索終了秒NumericUpDown.Enabled = True
        詳細検索乱数消費NumericUpDown.Enabled = True
        詳細検索オフセットNumericUpDown.Enabled = True
        初期装備検索RadioButton.Enabled = True
        爆弾教本Label.Enabled = True
        爆弾教本ComboBox.Enabled = True
        カレーなべLabel.Enabled = True
        カレーなべComboBox.Enabled = True
        救急キットLabel.Enabled = True
        救急キットComboBox.Enabled = True
        合成物Label.Enabled = True
        合成物選択ComboBox.Enabled = True
        クオリティGroupBox.Enabled = True
        合成レベルLabel.Enabled = True
        合成レベルNumericUpDown.Enabled = True
        各項目表示設定()
        設定保存Button.Enabled = True
        設定読込Button.Enabled = True
        リセットButton.Enabled = True

        '乱数検索ボタン復帰
        乱数検索Button.Text = "乱数検索"
        乱数検索Button.Enabled = True
    End Sub

    ''' <summary>
    ''' Lists consecutive generator states from step 0 to the upper limit. One line is appended per
    ''' step at or above the lower limit. It can also track a naming-order match across three
    ''' consecutive rolls. The loop stops early when the button text reads "乱数検索", set either by a
    ''' user click or by the length check below.
    ''' </summary>
    Sub 乱数列検索処理()
        'Doイベントは必要簡潔な場面で使用するようにして重さを軽減する
        Dim matchCount As UInt64
        '乱数列検索
        Dim ht As Byte
        Dim mt As Byte
        Dim st As Byte
        '乱数列検索時刻
        Dim initialSeed As UInt64
        Dim consumed As UInt64
        '乱数列検索乱数範囲上限
        Dim upperLimit As UInt64
        Dim seed As UInt64
        '乱数初期化
        Dim multiplier As UInt64
        Dim increment As UInt64
        '乱数使用量
        Dim lastNaming As UInt64
        Dim fx As Double
        Dim skipMark As String
        Dim limitText As String
        Dim 命名 As String
        ' Stays False unless the loop exits early; it decides whether the final step count needs
        ' correcting.
        Dim tyuushi As Boolean

        '命名順
        Dim meizyunkensaki_num As UInt64

        ht = 乱数列検索時NumericUpDown.Value
        mt = 乱数列検索分NumericUpDown.Value
        st = 乱数列検索秒NumericUpDown.Value

        ' Naming-order state: 0 waits for 名前1, 1 waits for 名前2, 2 waits for 名前3.
        meizyunkensaki_num = 0
        matchCount = 0

        If (命名順検索CheckBox.Checked = True) Then
            Me.Text = "命名順一致" & matchCount
        Else
            Me.Text = "乱数列表示処理中です…"
        End If

        ' Same packing as the time checks; 1:02:03 gives 66051, which is 10203 in hex.
        initialSeed = ht * 65536 + mt * 256 + st '起動時刻設定
        seed = initialSeed '種時刻設定
        lastNaming = 1

        skipMark = ""
        limitText = ""
        命名 = "" '命名

        ' Coefficients of the recurrence applied at the end of each step.
        multiplier = 6726279311198226789 '乱数初期化
        increment = 2531011 '乱数初期化

        検索結果表示TextBox.Text = ""
        Dim result As String
        Dim seedHex As String
        Dim hexText As String
        result = ""
        Dim keta As Integer
        hexText = Hex(initialSeed)
        seedHex = ""
        ' Hex drops leading zeros, so the digits are left-padded to 16: 66051 becomes
        ' 0000000000010203 and prints as 00000000 00010203.
        If hexText = "0" Then
            seedHex = "0000000000000000"
        Else
            For keta = 1 To 16 - Len(hexText)
                seedHex = seedHex & "0"
            Next
            seedHex = seedHex & Hex(initialSeed)
        End If

        result = result + "◆起動時刻 " & ht & ":" & mt & ":" & st & vbCrLf
        result = result + "◆初期seed " + Mid(seedHex, 1, 8) + " " + Mid(seedHex, 9, 16) + vbCrLf

        '検索乱数範囲上限キャスト処理
        upperLimit = CULng(乱数列検索乱数範囲上限NumericUpDown.Value)
        ' Both ends are inclusive, so an upper limit of 100 processes 101 states, steps 0 through
        ' 100.
        For consumed = 0 To upperLimit
            Application.DoEvents()
            ' Throttles label updates on long runs. With an upper limit of 12345 (5 digits) the
            ' label changes every 10^3 = 1000 steps; below 10 it changes every step.
            If (乱数列検索乱数範囲上限NumericUpDown.Value >= 10) Then
                limitText = 乱数列検索乱数範囲上限NumericUpDown.Value
                If consumed Mod (10 ^ (Len(limitText) - 2)) = 0 Then
                    処理状況表示Label.Text = "検索時刻" & ht & ":" & mt & ":" & st & " 乱数消費" & consumed & "回"
                End If
            Else
                処理状況表示Label.Text = "検索時刻" & ht & ":" & mt & ":" & st & " 乱数消費" & consumed & "回"
            End If

            ' Divides the state by 2^64 to get a fraction; the roll used below is Int(fx*100)+1,
            ' so state 8000000000000000 hex gives fx 0.5 and roll 51.
            fx = seed / 1.8446744073709552E+19
            ' lastNaming holds the last roll that was not a repeat, starting at 1; step 0 never
            ' updates it. A roll equal to lastNaming is marked as skipped and leaves it unchanged, so
            ' in a run of equal rolls every one after the first is marked.
            If (consumed >= 1) Then
                'スキップ処理
                If (lastNaming <> Int(fx * 100) + 1) Then
                    lastNaming = Int(fx * 100) + 1
                    skipMark = ""
                Else
                    skipMark = " ↓スキップ"
                End If
            End If

            If (命名順検索CheckBox.Checked = True) Then
                命名 = ""
                ' This check runs on every step, including steps below the lower limit, so matches
                ' there add to matchCount but get no output line. A mismatch at any stage resets
                ' to 0 without testing that roll against 名前1 again: with the names at rolls 5, 7
                ' and 9, the rolls 5, 5, 7, 9 give no match, while 5, 7, 9 mark the third step.
                If (meizyunkensaki_num = 0) Then
                    If (名前1ComboBox.SelectedIndex + 1 =
                            Int(fx * 100) + 1) Then
                        meizyunkensaki_num = 1
                    Else
                        meizyunkensaki_num = 0
                    End If
                Else
                    If (meizyunkensaki_num = 1) Then
                        If (名前2ComboBox.SelectedIndex + 1 =
                            Int(fx * 100) + 1) Then
                            meizyunkensaki_num = 2
                        Else
                            meizyunkensaki_num = 0
                        End If
                    Else
                        If (meizyunkensaki_num = 2) Then
                            If (名前3ComboBox.SelectedIndex + 1 =
                            Int(fx * 100) + 1) Then
                                命名 = " ★命名順一致"
                                matchCount += 1
                                Me.Text = "命名順一致" & matchCount
                                処理状況表示Label.Text = "検索時刻" & ht & ":" & mt & ":" & st & " 乱数消費" & consumed & "回"
                                Application.DoEvents()
                                ' Resets after a full match, so the next match needs three new
                                ' rolls.
                                meizyunkensaki_num = 0
                            Else
                                meizyunkensaki_num = 0
                            End If
                        End If
                    End If
                End If
            End If

            hexText = Hex(seed)
            seedHex = ""
            If hexText = "0" Then
                seedHex = "0000000000000000"
            Else
                For keta = 1 To 16 - Len(hexText)
                    seedHex = seedHex & "0"
                Next
                seedHex = seedHex & Hex(seed)
            End If

            ' Steps below the lower limit still advance the seed and the skip and naming state;
            ' they are only left out of the text.
            If consumed >= 乱数列検索乱数範囲下限NumericUpDown.Value Then
                ' Each line holds the step, the state as two 8-digit hex halves, the fraction to
                ' 15 places, the text オート命名 returns for the roll, and then any skip and naming
                ' marks.
                result &= "消費" & consumed & " " &
                    Mid(seedHex, 1, 8) & " " &
                    Mid(seedHex, 9, 16) & " " &
                    Format(fx, "0.000000000000000") & " " &
                    オート命名(Int(fx * 100) + 1) & skipMark &
                        命名 & vbCrLf
            End If

            ' The state advances only after it has been printed, so step 0 shows the initial seed.
            seed = (seed * multiplier + increment) Mod 18446744073709551616D

            ' Stops 100 characters short of the text box's MaxLength; setting the caption reuses
            ' the stop path below.
            If Len(result) >= (検索結果表示TextBox.MaxLength - 100) Then
                MessageBox.Show(Me, "検索結果に表示できる文字数を超えてしまうため、" +
                                        "検索を終了します。", "結果表示文字数限界", MessageBoxButtons.OK,
                                        MessageBoxIcon.Asterisk)
                乱数検索Button.Text = "乱数検索"
            End If
            ' The caption is the stop flag shared with the click handler, so a stopped run still
            ' shows the lines gathered so far.
            If (乱数検索Button.Text = "乱数検索") Then
                tyuushi = True
                Exit For
            Else
                Application.DoEvents()
            End If

        Next consumed

        ' After a full run the For leaves consumed one past the upper limit (101 for a limit of
        ' 100), so it is stepped back to the last step processed; an early exit already holds that
        ' step.
        If (tyuushi = False) Then
            consumed -= 1
        End If
        Application.DoEvents()

        処理状況表示Label.Text = "検索時刻" & ht & ":" & mt & ":" & st & " 乱数消費" & consumed & "回"
        検索結果表示TextBox.Text = result

        ' With naming search on, the title keeps the final match count instead.
        If (命名順検索CheckBox.Checked = False) Then
            Me.Text = "乱数列表示処理終了"
        End If

    End Sub

End Class
