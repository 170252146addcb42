Partial Public Class ツール本体
    Inherits Form

    ''' <summary>
    ''' 指定検索: lists every value, taken オフセット steps after the current seed, that lies within
    ''' the two hexadecimal bounds, both inclusive.
    ''' </summary>
    Public Sub 指定検索処理()
        乱数候補検索(2)
    End Sub

    ''' <summary>
    ''' 詳細検索: simulates the synthesis of the item chosen in 合成物選択ComboBox and lists each
    ''' consumption count whose result meets every checked condition.
    ''' </summary>
    Public Sub 詳細検索処理()
        乱数候補検索(3)
    End Sub

    ''' <summary>
    ''' The loops and output of 初期装備検索処理 with one test per consumption count: mode 2 tests the
    ''' value against the 指定検索 bounds, mode 3 the synthesis in 合成判定.
    ''' </summary>
    Sub 乱数候補検索(ByVal mode As Byte)
        ' The search window runs from this start time to the end time below, both inclusive, with
        ' one pass per second. Each part is narrowed from the NumericUpDown's Decimal value to
        ' Byte.
        Dim startHour As Byte = 詳細検索開始時NumericUpDown.Value
        Dim startMinute As Byte = 詳細検索開始分NumericUpDown.Value
        Dim startSecond As Byte = 詳細検索開始秒NumericUpDown.Value
        Dim endHour As Byte = 詳細検索終了時NumericUpDown.Value
        Dim endMinute As Byte = 詳細検索終了分NumericUpDown.Value
        Dim endSecond As Byte = 詳細検索終了秒NumericUpDown.Value
        Dim searchHour As Byte
        Dim searchMinute As Byte
        Dim searchSecond As Byte
        Dim elapsed As Long
        Dim consumed As ULong
        Dim idx As ULong
        Dim namingCount As ULong
        Dim initialSeed As ULong
        Dim namingSeed As ULong
        Dim seed As ULong
        Dim workSeed As ULong
        Dim multiplier As ULong
        Dim increment As ULong
        Dim lastNaming As ULong
        Dim candidateCount As ULong
        Dim lowerBound As ULong
        Dim upperBound As ULong
        Dim historyRaw(15) As ULong
        Dim rawValues(138) As ULong
        Dim seedHex As String
        Dim firstNaming As String
        Dim consumeText As String
        Dim result As String
        Dim itemLine As String
        Dim listing As String
        Dim mark As String

        ' candidateCount numbers the hits and is shown in the form's title as it grows. The
        ' not-found message at the end is decided by whether it is still 0.
        candidateCount = 0
        Me.Text = "乱数候補数" & candidateCount
        検索結果表示TextBox.Text = ""
        ' result gathers every hit's block of lines. The whole string is written back to
        ' 検索結果表示TextBox after each hit, so its length is what the limit check at 次の消費 measures.
        result = ""
        firstNaming = ""
        searchHour = startHour
        searchMinute = startMinute
        searchSecond = startSecond
        ' Each step of the generator is value × multiplier + increment modulo 2^64. The naming
        ' lookahead, the offset walk, the 138-value window and the seed advance all use this one
        ' step, so they all walk the same sequence.
        multiplier = 6726279311198226789UL
        increment = 2531011UL
        ' The bounds are read as hexadecimal with no prefix, and a text that fails to parse leaves
        ' its bound at 0. Both bounds are parsed in either mode, but only mode 2 tests them.
        UInt64.TryParse(指定検索乱数範囲下限TextBox.Text, System.Globalization.NumberStyles.HexNumber, Nothing, lowerBound)
        UInt64.TryParse(指定検索乱数範囲上限TextBox.Text, System.Globalization.NumberStyles.HexNumber, Nothing, upperBound)
        ' itemLine is built once, before any pass, and is repeated at the head of every hit's
        ' block.
        If mode = 2 Then
            itemLine = "◆検索乱数範囲 " & Hex(lowerBound) & "～" & Hex(upperBound)
        Else
            itemLine = "◆合成物 " & 合成物選択ComboBox.Text & " " & アイテムランクLabel.Text & " " & 合成タイプLabel.Text & " " & 空きスロットLabel.Text & " 合成レベル" & 合成レベルNumericUpDown.Value
        End If
        ' elapsed is signed, so a start time after the end time gives a negative bound and no
        ' pass at all rather than a bound that wraps around.
        For elapsed = 0 To endHour * 3600 + endMinute * 60 + endSecond - (startHour * 3600 + startMinute * 60 + startSecond)

            ' Lets the form handle pending messages and repaint between passes, because the whole
            ' search loops inside this call.
            Application.DoEvents()

            namingCount = 0
            ' The start time is packed into the seed: hours from bit 16 up, minutes in the second
            ' byte and seconds in the low byte. For example, 12:34:56 gives 12×65536 + 34×256 + 56
            ' = 795192, which is 0xC2238.
            initialSeed = searchHour * 65536 + searchMinute * 256 + searchSecond
            seed = initialSeed
            ' lastNaming starts at 1, so a first value whose naming number is 1 does not count as
            ' a new run. namingCount counts each change of naming number from one value to the
            ' next.
            lastNaming = 1
            ' The first 15 values only fill the history, so consumption counts start at 15.
            For consumed = 0 To 詳細検索乱数消費NumericUpDown.Value - 詳細検索オフセットNumericUpDown.Value
                For idx = 1 To 14
                    historyRaw(idx) = historyRaw(idx + 1)
                Next
                historyRaw(15) = seed
                ' The naming number is Int(ratio × 100) + 1, which runs from 1 to 100 for a ratio
                ' in [0, 1). For example, numbers 1, 5, 5, 9 over four values raise namingCount
                ' twice, to 2.
                If lastNaming <> Int(seed / 1.8446744073709552E+19 * 100) + 1 Then
                    lastNaming = Int(seed / 1.8446744073709552E+19 * 100) + 1
                    namingCount = namingCount + 1
                End If
                If consumed = 0 Then
                    ' This runs once per pass and starts from the value one step after the initial
                    ' seed. That value and the ones after it are turned into auto-names until one
                    ' differs from the excluded name, and that name is firstNaming for every hit
                    ' in the pass.
                    namingSeed = (seed * multiplier + increment) Mod 18446744073709551616D
                    Do
                        firstNaming = オート命名(CStr(Int(namingSeed / 1.8446744073709552E+19 * 100) + 1))
                        If firstNaming <> "佐藤" Then
                            Exit Do
                        End If
                        namingSeed = (namingSeed * multiplier + increment) Mod 18446744073709551616D
                    Loop
                End If
                If consumed < 15 Then
                    GoTo 次の消費
                End If
                If 詳細検索乱数消費NumericUpDown.Value >= 10 Then
                    consumeText = CStr(詳細検索乱数消費NumericUpDown.Value)
                    ' Above 9, the label is only refreshed every 10^(digits − 2) counts, to limit
                    ' redraws. For example, a 消費 of 5000 has 4 digits, so the label changes every
                    ' 100 counts, while a 2-digit 消費 refreshes it on every count.
                    If (consumed + 詳細検索オフセットNumericUpDown.Value) Mod 10 ^ (Len(consumeText) - 2) = 0 Then
                        処理状況表示Label.Text = "検索時刻" & searchHour & ":" & searchMinute & ":" & searchSecond & " 乱数消費" & consumed + 詳細検索オフセットNumericUpDown.Value & "回"
                    End If
                Else
                    処理状況表示Label.Text = "検索時刻" & searchHour & ":" & searchMinute & ":" & searchSecond & " 乱数消費" & consumed + 詳細検索オフセットNumericUpDown.Value & "回"
                End If

                Application.DoEvents()

                ' workSeed starts from the current seed and takes オフセット steps, so the window below
                ' begins オフセット values after seed. With オフセット 0, the window begins at seed itself.
                workSeed = seed
                If 詳細検索オフセットNumericUpDown.Value >= 1 Then
                    For idx = 1 To 詳細検索オフセットNumericUpDown.Value
                        workSeed = (workSeed * multiplier + increment) Mod 18446744073709551616D
                    Next
                End If
                ' rawValues(1) is workSeed before any further step, and rawValues(k) is k − 1
                ' steps past it. Index 0 is left unused, so each index matches its 消費 label.
                For idx = 1 To 138
                    rawValues(idx) = workSeed
                    workSeed = (workSeed * multiplier + increment) Mod 18446744073709551616D
                Next
                Select Case mode
                    Case 2
                        ' Both bounds are inclusive. For example, with bounds 10 and 20 in hex,
                        ' the values 0x10 and 0x20 are kept and 0x21 is skipped.
                        If rawValues(1) < lowerBound Or rawValues(1) > upperBound Then
                            GoTo 次の消費
                        End If
                        listing = 乱数行(rawValues(1), "消費1") & vbCrLf
                    Case Else
                        ' 合成判定 returns "" for a rejected window, and this test turns that into a
                        ' skip to the next consumption count.
                        listing = 合成判定(rawValues)
                        If listing = "" Then
                            GoTo 次の消費
                        End If
                End Select
                ' The hit is recorded from here on. The title and the result text are updated at
                ' once, so a search that is stopped later still shows every hit found so far.
                candidateCount = candidateCount + 1
                Me.Text = "乱数候補数" & candidateCount
                result = result & "◆乱数候補" & candidateCount & vbCrLf
                result = result & itemLine & vbCrLf
                result = result & "◆起動時刻 " & searchHour & ":" & searchMinute & ":" & searchSecond & vbCrLf
                ' Padding to 16 hex digits lets Mid split the seed into two 8-digit halves. For
                ' example, 0xC2238 shows as 00000000 000C2238.
                seedHex = Hex(initialSeed).PadLeft(16, "0"c)
                result = result & "◆初期seed " & Mid(seedHex, 1, 8) & " " & Mid(seedHex, 9, 8) & vbCrLf
                result = result & "◆オフセット " & 詳細検索オフセットNumericUpDown.Value & vbCrLf
                result = result & "◆起動後最初のオート命名 " & firstNaming & vbCrLf
                ' For example, with オフセット 3 and consumed 20, the target value is 3 + 20 − 1 = 22
                ' steps from the initial seed.
                result = result & "◆初期seedからの目標乱数まで " & 詳細検索オフセットNumericUpDown.Value + consumed - 1 & vbCrLf
                If 詳細検索オフセットNumericUpDown.Value = 0 Then
                    result = result & "◆初期seedからの事前消費乱数 " & consumed - 1 & " (オフセット消費×0＋" & consumed - 1 & ")" & vbCrLf
                Else
                    ' The pre-consumption count is split into whole オフセット runs plus a remainder.
                    ' For example, consumed 20 with オフセット 3 gives 19 = 3×6 + 1. The zero branch
                    ' above avoids dividing by an オフセット of 0.
                    result = result & "◆初期seedからの事前消費乱数 " & consumed - 1 & " (オフセット消費×" & Int((consumed - 1) / 詳細検索オフセットNumericUpDown.Value) & "＋" & (consumed - 1) Mod 詳細検索オフセットNumericUpDown.Value & ")" & vbCrLf
                End If
                ' namingCount counted naming-number changes up to and including the current seed,
                ' and one is taken off for this line.
                result = result & "◆初期seedからのオート命名連打の場合 " & namingCount - 1 & "回" & vbCrLf
                ' History entries 5 to 14 are the ten values before the current seed. A value whose
                ' naming number repeats the one before it is marked.
                For idx = 5 To 14
                    mark = ""
                    ' The comparison uses Int(ratio × 100) without the +1, which is equal exactly
                    ' when the naming numbers are equal. idx 5 is compared with history entry 4,
                    ' which already holds a value because hits start at consumption count 15.
                    If Int(historyRaw(idx - 1) / 1.8446744073709552E+19 * 100) = Int(historyRaw(idx) / 1.8446744073709552E+19 * 100) Then
                        mark = " ↓スキップ"
                    End If
                    result = result & 乱数行(historyRaw(idx), "オフセット消費前のオート命名" & idx - 4) & mark & vbCrLf
                Next
                result = result & "◆オフセット" & 詳細検索オフセットNumericUpDown.Value & "回消費" & vbCrLf
                result = result & listing
                result = result & "------------------------------------------------------------------------------------" & vbCrLf
                検索結果表示TextBox.Text = result
                処理状況表示Label.Text = "検索時刻" & searchHour & ":" & searchMinute & ":" & searchSecond & " 乱数消費" & consumed + 詳細検索オフセットNumericUpDown.Value & "回"

                Application.DoEvents()

次の消費:
                ' Every consumption count reaches this label, hit or not. The seed moves one step
                ' here, so the next count tests a window that starts one value later.
                seed = (seed * multiplier + increment) Mod 18446744073709551616D
                ' When the text has come within 6000 characters of the box's MaxLength, the search
                ' is stopped by setting the button caption that the next test reads.
                If Len(result) >= 検索結果表示TextBox.MaxLength - 6000 Then
                    MessageBox.Show(Me, "検索結果に表示できる文字数を超えてしまうため、検索を終了します。", "結果表示文字数限界", MessageBoxButtons.OK, MessageBoxIcon.Information)
                    乱数検索Button.Text = "乱数検索"
                End If
                ' The button caption doubles as the run flag. When it reads 乱数検索 at this point,
                ' the whole search ends, leaving consumed and the search time at the count just
                ' tested.
                If 乱数検索Button.Text = "乱数検索" Then

                    Application.DoEvents()

                    GoTo 検索終了
                End If
            Next
            ' A For loop leaves its counter one past the end value. Stepping back here makes the
            ' final label show the last count that was tested.
            consumed = consumed - 1
            ' The clock only advances between passes, so after the last pass the search time still
            ' holds the last second tested. Seconds carry into minutes and minutes into hours, but
            ' hours are not wrapped at 24.
            If elapsed < endHour * 3600 + endMinute * 60 + endSecond - (startHour * 3600 + startMinute * 60 + startSecond) Then
                searchSecond = searchSecond + 1
                If searchSecond = 60 Then
                    searchSecond = 0
                    searchMinute = searchMinute + 1
                End If
                If searchMinute = 60 Then
                    searchMinute = 0
                    searchHour = searchHour + 1
                End If
            End If

            Application.DoEvents()

        Next
検索終了:
        ' Only a search with no hit at all replaces the box's text with the not-found message.
        ' Otherwise the hits already shown stay in place.
        If candidateCount = 0 Then
            result = "設定した条件で検索しましたが、見つかりませんでした。"
            検索結果表示TextBox.Text = result
        End If

        ' Lets pending repaints finish before the final status line is written.
        Application.DoEvents()

        処理状況表示Label.Text = "検索時刻" & searchHour & ":" & searchMinute & ":" & searchSecond & " 乱数消費" & consumed + 詳細検索オフセットNumericUpDown.Value & "回"

    End Sub

    ''' <summary>
    ''' Simulates the synthesis of the chosen item from rawValues(1) on, as 初期装備検索処理 does for
    ''' its three items, and returns the listing of every value consumed, or "" when a checked
    ''' condition is not met.
    ''' </summary>
    Function 合成判定(ByRef rawValues() As ULong) As String
        ' item is the list position of the chosen item. Positions 0 to 75 take the weapon path
        ' below, and the Select further down gives each position its command count.
        Dim item As Integer = 合成物選択ComboBox.SelectedIndex
        Dim slotLimit As Byte
        Dim idx As ULong
        Dim bonusIndex As ULong
        Dim bonusCount As ULong
        Dim startIdx As ULong
        Dim guaranteed As ULong
        Dim thresholdIdx As ULong
        Dim commandKinds As Integer
        Dim skillCount As ULong
        Dim commandCount As ULong
        Dim attributeCount As ULong
        Dim characterCount As ULong
        Dim favoriteCount As ULong
        Dim ratios(138) As Double
        Dim thresholds(6) As Double
        Dim bonusLimit As Double
        Dim attack As Double
        Dim kindValue As Double
        ' These thresholds are used in the final checks. Statuses and resistances are compared
        ' with the Ave they took a slot with, and skills with their single 上昇幅 value.
        Dim statusThreshold As Double = 各ステータス上昇幅の閾値NumericUpDown.Value
        Dim resistThreshold As Double = 各耐性上昇幅の閾値NumericUpDown.Value
        Dim skillThreshold As Double = 各スキル上昇幅の閾値NumericUpDown.Value
        Dim quality As String
        Dim favorite As String
        Dim mark As String
        Dim kindName As String
        Dim kindText As String
        Dim listing As String
        Dim chosen As Boolean
        Dim skillAdded As Boolean
        ' slots maps each kind that took a slot to its Ave or 上昇幅. The first arrival of a kind
        ' keeps its value, and the count never goes above slotLimit.
        Dim slots As New Dictionary(Of String, Double)

        空きスロット数(slotLimit)
        スキル選択数(skillCount)
        コマンド選択数(commandCount)
        属性選択数(attributeCount)
        キャラ選択数(characterCount)
        お気に入り選択数(favoriteCount)
        ' The number of commands in the table that コマンドテーブル uses for this item. 0 means
        ' no table (合成タイプ：不明), and such a weapon takes the late status instead.
        Select Case item
            Case 0 To 14
                commandKinds = 11
            Case 16, 17, 19, 20, 24, 25
                commandKinds = 3
            Case 18, 22, 26, 27, 28
                commandKinds = 8
            Case 15, 21, 23, 29
                commandKinds = 10
            Case 31, 34, 35, 37, 38, 42, 43, 44, 45, 48, 50, 54
                commandKinds = 4
            Case 32, 36, 40, 33, 39, 41
                commandKinds = 2
            Case 49, 52, 57, 47, 51, 53, 56, 58, 59, 60, 63, 67, 68, 72, 73, 74, 75
                commandKinds = 1
            Case Else
                commandKinds = 0
        End Select
        ' Every raw value becomes a ratio in [0, 1), and all of the branch tests below compare
        ' these ratios with fixed bars.
        For idx = 1 To 138
            ratios(idx) = rawValues(idx) / 1.8446744073709552E+19
        Next
        startIdx = 1
        ' For example, a first ratio of 0.004 gives MP, 0.02 gives HQ and 0.5 gives 普通. The number
        ' of guaranteed bonuses is 3, 2 and 1 respectively.
        Select Case ratios(startIdx)
            Case Is < 0.005
                quality = "MP"
                guaranteed = 3
                chosen = MPCheckBox.Checked
            Case Is < 0.035
                quality = "HQ"
                guaranteed = 2
                chosen = HQCheckBox.Checked
            Case Else
                quality = "普通"
                guaranteed = 1
                chosen = 普通CheckBox.Checked
        End Select
        ' An unchecked quality rejects the window at once, before any bonus is simulated.
        If Not chosen Then
            Return ""
        End If
        ' thresholds(k) is the bar for the k-th bonus roll. Guaranteed rolls get 1, so any ratio
        ' below 1 passes, and the rest start at 0.36.
        For idx = 1 To 6
            If idx <= guaranteed Then
                thresholds(idx) = 1
            Else
                thresholds(idx) = 0.36
            End If
        Next
        ' A bonus roll below bonusLimit tightens the later bars. Because the non-guaranteed
        ' thresholds start at the same value and drop with it, every non-guaranteed bonus that
        ' comes also tightens them.
        bonusLimit = 0.36
        listing = "■" & 合成物選択ComboBox.Text & vbCrLf
        listing = listing & 乱数行(rawValues(startIdx), "消費" & startIdx) & " クオリティ判定 " & quality & vbCrLf
        ' A weapon's next six values give its basic performance, favourite and mark, so its
        ' bonuses start at value 8.
        If item >= 0 And item <= 75 Then
            ' A weapon reads values 2 to 7 in a fixed order, whatever their size. Values 2 and 3
            ' are averaged for attack, 4 and 5 are used as ratios for 命中 and 消費SP, 6 picks one of
            ' 19 characters by Int(ratio × 19) + 1, and 7 goes whole to お気に入りテーブル.
            attack = (ratios(2) + ratios(3)) / 2
            favorite = キャラテーブル(CStr(Int(ratios(6) * 19) + 1))
            mark = お気に入りテーブル(ratios(7))
            listing = listing & 乱数行(rawValues(2), "消費2") & " 攻撃力 Ave" & Format(attack, "0.000000000000000") & vbCrLf
            listing = listing & 乱数行(rawValues(3), "消費3") & " 上昇幅(消費2と消費3のAve)" & vbCrLf
            listing = listing & 乱数行(rawValues(4), "消費4") & " 命中 上昇幅" & vbCrLf
            listing = listing & 乱数行(rawValues(5), "消費5") & " 消費SP 上昇幅" & vbCrLf
            listing = listing & 乱数行(rawValues(6), "消費6") & " お気に入り " & favorite & vbCrLf
            listing = listing & 乱数行(rawValues(7), "消費7") & " 相性 " & mark & vbCrLf
            ' Each range is lower-inclusive and upper-exclusive. For example, with bounds 0.5 and
            ' 0.8, an Ave of 0.5 passes and an Ave of 0.8 is rejected.
            If 攻撃力AveCheckBox.Checked = True And (attack < 攻撃力Ave下限NumericUpDown.Value Or attack >= 攻撃力Ave上限NumericUpDown.Value) Then Return ""
            If 命中AveCheckBox.Checked = True And (ratios(4) < 命中下限NumericUpDown.Value Or ratios(4) >= 命中上限NumericUpDown.Value) Then Return ""
            If 消費SPCheckBox.Checked = True And (ratios(5) < 消費SP下限NumericUpDown.Value Or ratios(5) >= 消費SP上限NumericUpDown.Value) Then Return ""
            ' chosen is True on entry, left so by the quality check. A favourite outside these
            ' cases leaves it True, so such a favourite passes.
            If characterCount >= 1 Then
                Select Case favorite
                    Case "青野"
                        chosen = 青野CheckBox.Checked
                    Case "越後"
                        chosen = 越後CheckBox.Checked
                    Case "大神"
                        chosen = 大神CheckBox.Checked
                    Case "有田"
                        chosen = 有田CheckBox.Checked
                    Case "平山"
                        chosen = 平山CheckBox.Checked
                    Case "石田"
                        chosen = 石田CheckBox.Checked
                    Case "堤"
                        chosen = 堤CheckBox.Checked
                    Case "村山"
                        chosen = 村山CheckBox.Checked
                    Case "夏菜"
                        chosen = 夏菜CheckBox.Checked
                    Case "ユイ"
                        chosen = ユイCheckBox.Checked
                    Case "リコ"
                        chosen = リコCheckBox.Checked
                    Case "白瀬"
                        chosen = 白瀬CheckBox.Checked
                    Case "委員長"
                        chosen = 委員長CheckBox.Checked
                    Case "エリ"
                        chosen = エリCheckBox.Checked
                    Case "るりか"
                        chosen = るりかCheckBox.Checked
                    Case "光山"
                        chosen = 光山CheckBox.Checked
                    Case "小野"
                        chosen = 小野CheckBox.Checked
                    Case "ドミオ"
                        chosen = ドミオCheckBox.Checked
                    Case "椿"
                        chosen = 椿CheckBox.Checked
                End Select
                If Not chosen Then
                    Return ""
                End If
            End If
            ' As with the favourite, a mark outside the three cases leaves chosen True and passes.
            If favoriteCount >= 1 Then
                Select Case mark
                    Case "×"
                        chosen = バツCheckBox.Checked
                    Case "○"
                        chosen = 丸CheckBox.Checked
                    Case "◎"
                        chosen = 二重丸CheckBox.Checked
                End Select
                If Not chosen Then
                    Return ""
                End If
            End If
            ' The bonus loop starts one past startIdx: at value 8 for a weapon and at value 2 for
            ' any other item.
            startIdx = 7
        End If
        ' The bonus rolls of 初期装備検索処理. Each kind that comes takes a slot the first time, while
        ' fewer than the item's free slots are filled, and keeps the Ave or 上昇幅 it came with.
        For idx = startIdx + 1 To 138
            ' A worked case for 普通: bonus 1's bar is 1. A roll of 0.2 is below 0.36, so afterwards
            ' bonusLimit and thresholds 2 to 6 fall to 0.31. A later roll of 0.25 gives bonus 2
            ' and lowers them to 0.26, and a roll of 0.3 would then end the synthesis.
            If ratios(idx) < thresholds(bonusCount + 1) Then
                If ratios(idx) < bonusLimit Then
                    bonusIndex = idx
                Else
                    bonusIndex = 0
                End If
                listing = listing & 乱数行(rawValues(idx), "消費" & idx) & " 消費" & idx & "<" & thresholds(bonusCount + 1) & " 追加ボーナス" & bonusCount + 1 & vbCrLf
                ' idx now points at the kind roll. Each branch below leaves idx on the last value
                ' it read, so that Next lands on the following bonus roll.
                idx = idx + 1
                ' The kind is chosen in steps. A status takes four values from here; otherwise the
                ' next value decides between attribute or resistance (five values) and a further
                ' test. For example, 0.7 then 0.3 gives an attribute, read from the two values
                ' after the table roll.
                If ratios(idx) < 0.4 Then
                    ' ステータステーブル is keyed by Int(ratio × 100), from 0 to 99, with no +1, unlike the
                    ' other tables.
                    kindName = ステータステーブル(CStr(Int(ratios(idx + 1) * 100)))
                    kindValue = (ratios(idx + 2) + ratios(idx + 3)) / 2
                    listing = listing & 乱数行(rawValues(idx), "消費" & idx) & " 消費" & idx & "<0.4 ステータス付加" & vbCrLf
                    listing = listing & 乱数行(rawValues(idx + 1), "消費" & idx + 1) & " " & kindName & vbCrLf
                    listing = listing & 乱数行(rawValues(idx + 2), "消費" & idx + 2) & " Ave" & Format(kindValue, "0.000000000000000") & vbCrLf
                    listing = listing & 乱数行(rawValues(idx + 3), "消費" & idx + 3) & " 上昇幅(消費" & idx + 2 & "と消費" & idx + 3 & "のAve)" & vbCrLf
                    idx = idx + 3
                Else
                    listing = listing & 乱数行(rawValues(idx), "消費" & idx) & " 消費" & idx & ">=0.4 次へ" & vbCrLf
                    ' This point is reached with a kind roll of 0.4 or more, and the next value
                    ' sends the bonus either to attribute or resistance, or on to a further test.
                    If ratios(idx + 1) < 0.5 Then
                        ' Weapons take an attribute where other items take a resistance.
                        If item >= 0 And item <= 75 Then
                            ' Attributes are keyed 1 to 8 by Int(ratio × 8) + 1, and resistances 1
                            ' to 3 by Int(ratio × 3) + 1.
                            kindName = 属性テーブル(CStr(Int(ratios(idx + 2) * 8) + 1))
                            kindText = "属性付加"
                        Else
                            kindName = 耐性テーブル(CStr(Int(ratios(idx + 2) * 3) + 1))
                            kindText = "耐性付加"
                        End If
                        kindValue = (ratios(idx + 3) + ratios(idx + 4)) / 2
                        listing = listing & 乱数行(rawValues(idx + 1), "消費" & idx + 1) & " 消費" & idx + 1 & "<0.5 " & kindText & vbCrLf
                        listing = listing & 乱数行(rawValues(idx + 2), "消費" & idx + 2) & " " & kindName & vbCrLf
                        listing = listing & 乱数行(rawValues(idx + 3), "消費" & idx + 3) & " Ave" & Format(kindValue, "0.000000000000000") & vbCrLf
                        listing = listing & 乱数行(rawValues(idx + 4), "消費" & idx + 4) & " 上昇幅(消費" & idx + 3 & "と消費" & idx + 4 & "のAve)" & vbCrLf
                        idx = idx + 4
                    Else
                        listing = listing & 乱数行(rawValues(idx + 1), "消費" & idx + 1) & " 消費" & idx + 1 & ">=0.5 次へ" & vbCrLf
                        If ratios(idx + 2) < 0.5 Then
                            ' For the items listed, skillAdded is already True before the test, so
                            ' every skill roll they make takes the repeat path. Other items add a
                            ' skill only on their first skill roll in the synthesis.
                            Select Case item
                                Case 78, 81, 84, 85, 87, 88, 89, 90, 91, 99, 101, 107, 109, 110, 114, 117, 119, 120
                                    skillAdded = True
                            End Select
                            If Not skillAdded Then
                                kindName = スキルテーブル(CStr(Int(ratios(idx + 3) * 21) + 1))
                                ' Unlike the other kinds, a skill's value is one ratio and not an
                                ' average of two.
                                kindValue = ratios(idx + 4)
                                listing = listing & 乱数行(rawValues(idx + 2), "消費" & idx + 2) & " 消費" & idx + 2 & "<0.5 スキル付加" & vbCrLf
                                listing = listing & 乱数行(rawValues(idx + 3), "消費" & idx + 3) & " " & kindName & vbCrLf
                                listing = listing & 乱数行(rawValues(idx + 4), "消費" & idx + 4) & " 上昇幅" & vbCrLf
                                skillAdded = True
                            Else
                                ' A repeated skill still uses up its table and value rolls, but
                                ' with kindName empty it takes no slot.
                                kindName = ""
                                listing = listing & 乱数行(rawValues(idx + 2), "消費" & idx + 2) & " 消費" & idx + 2 & "<0.5 スキル付加重複" & vbCrLf
                                listing = listing & 乱数行(rawValues(idx + 3), "消費" & idx + 3) & " スキップ" & vbCrLf
                                listing = listing & 乱数行(rawValues(idx + 4), "消費" & idx + 4) & " スキップ" & vbCrLf
                            End If
                            ' Both skill paths move idx past five values: three branch rolls, the
                            ' table roll and the 上昇幅.
                            idx = idx + 4
                        Else
                            ' Weapons with a command table take a command where other items take
                            ' the late status.
                            If item >= 0 And item <= 75 And commandKinds >= 1 Then
                                ' Commands are keyed 1 to commandKinds. For example, with 3 kinds
                                ' a ratio of 0.7 gives Int(2.1) + 1 = 3.
                                kindName = コマンドテーブル(CStr(Int(ratios(idx + 3) * commandKinds) + 1))
                                kindText = "コマンド付加"
                            Else
                                kindName = ステータステーブル(CStr(Int(ratios(idx + 3) * 100)))
                                kindText = "ステータス付加"
                            End If
                            ' This path reads six values in all, the most of any branch, which the
                            ' idx + 5 step below reflects.
                            kindValue = (ratios(idx + 4) + ratios(idx + 5)) / 2
                            listing = listing & 乱数行(rawValues(idx + 2), "消費" & idx + 2) & " 消費" & idx + 2 & ">=0.5 " & kindText & vbCrLf
                            listing = listing & 乱数行(rawValues(idx + 3), "消費" & idx + 3) & " " & kindName & vbCrLf
                            listing = listing & 乱数行(rawValues(idx + 4), "消費" & idx + 4) & " Ave" & Format(kindValue, "0.000000000000000") & vbCrLf
                            listing = listing & 乱数行(rawValues(idx + 5), "消費" & idx + 5) & " 上昇幅(消費" & idx + 4 & "と消費" & idx + 5 & "のAve)" & vbCrLf
                            idx = idx + 5
                        End If
                    End If
                End If
                ' For example, with slotLimit 2 and kinds HP, HP, 力, 精神 in that order, HP keeps
                ' its first Ave and 力 takes the second slot. The second HP and 精神 take none.
                If kindName <> "" And Not slots.ContainsKey(kindName) And slots.Count < slotLimit Then
                    slots.Add(kindName, kindValue)
                End If
                ' A bonus whose own roll was below bonusLimit tightens the limit and every
                ' threshold past the guaranteed ones by 0.05.
                If bonusIndex >= 1 Then
                    ' bonusIndex was set from this bonus's own roll, so guaranteed bonuses tighten
                    ' the bars only when their roll is below the current limit.
                    bonusLimit = bonusLimit - 0.05
                    For thresholdIdx = guaranteed + 1 To 6
                        thresholds(thresholdIdx) = thresholds(thresholdIdx) - 0.05
                    Next
                End If
                bonusCount = bonusCount + 1
                ' Six bonuses is the most allowed. Setting idx to 138 makes the following Next
                ' leave the loop.
                If bonusCount = 6 Then
                    idx = 138
                End If
            Else
                ' A roll at or above the current bar ends the synthesis. Setting idx to 138 makes
                ' Next leave the loop, so later values are neither read nor listed.
                listing = listing & 乱数行(rawValues(idx), "消費" & idx) & " 消費" & idx & ">=" & thresholds(bonusCount + 1) & " 合成終了" & vbCrLf
                idx = 138
            End If
        Next
        ' Each checked status and resistance must have taken a slot with an Ave at least its
        ' threshold.
        If HPCheckBox.Checked = True And スロット上昇幅(slots, "HP") < statusThreshold Then Return ""
        If SPCheckBox.Checked = True And スロット上昇幅(slots, "SP") < statusThreshold Then Return ""
        If 体力CheckBox.Checked = True And スロット上昇幅(slots, "体力") < statusThreshold Then Return ""
        If 力CheckBox.Checked = True And スロット上昇幅(slots, "力") < statusThreshold Then Return ""
        If 器用さCheckBox.Checked = True And スロット上昇幅(slots, "器用さ") < statusThreshold Then Return ""
        If 素早さCheckBox.Checked = True And スロット上昇幅(slots, "素早さ") < statusThreshold Then Return ""
        If 精神CheckBox.Checked = True And スロット上昇幅(slots, "精神") < statusThreshold Then Return ""
        If 火耐性CheckBox.Checked = True And スロット上昇幅(slots, "火耐性") < resistThreshold Then Return ""
        If 電耐性CheckBox.Checked = True And スロット上昇幅(slots, "電耐性") < resistThreshold Then Return ""
        If 光耐性CheckBox.Checked = True And スロット上昇幅(slots, "光耐性") < resistThreshold Then Return ""
        ' Each checked skill must be the one that took the slot, with its 上昇幅 at least the
        ' threshold. The group boxes name スキルテーブル's codes 18 to 21 for their item group.
        If skillCount >= 1 Then
            ' Several boxes test the same kind name, such as 体捌き, 連携, 逆手, 射撃, 狙撃 and 速射. Each of
            ' them is checked against the one slot entry that kind holds.
            If 回避CheckBox.Checked = True And スロット上昇幅(slots, "回避") < skillThreshold Then Return ""
            If 頑丈CheckBox.Checked = True And スロット上昇幅(slots, "頑丈") < skillThreshold Then Return ""
            If 根性CheckBox.Checked = True And スロット上昇幅(slots, "根性") < skillThreshold Then Return ""
            If 逃走CheckBox.Checked = True And スロット上昇幅(slots, "逃走") < skillThreshold Then Return ""
            If 冷静CheckBox.Checked = True And スロット上昇幅(slots, "冷静") < skillThreshold Then Return ""
            If バカCheckBox.Checked = True And スロット上昇幅(slots, "バカ") < skillThreshold Then Return ""
            If 護衛CheckBox.Checked = True And スロット上昇幅(slots, "護衛") < skillThreshold Then Return ""
            If 応援CheckBox.Checked = True And スロット上昇幅(slots, "応援") < skillThreshold Then Return ""
            If 急所狙いCheckBox.Checked = True And スロット上昇幅(slots, "急所狙い") < skillThreshold Then Return ""
            If 底力CheckBox.Checked = True And スロット上昇幅(slots, "底力") < skillThreshold Then Return ""
            If 警戒CheckBox.Checked = True And スロット上昇幅(slots, "警戒") < skillThreshold Then Return ""
            If 治療CheckBox.Checked = True And スロット上昇幅(slots, "治療") < skillThreshold Then Return ""
            If 愛CheckBox.Checked = True And スロット上昇幅(slots, "愛") < skillThreshold Then Return ""
            If 解析CheckBox.Checked = True And スロット上昇幅(slots, "解析") < skillThreshold Then Return ""
            If 回収CheckBox.Checked = True And スロット上昇幅(slots, "回収") < skillThreshold Then Return ""
            If 暗視CheckBox.Checked = True And スロット上昇幅(slots, "暗視") < skillThreshold Then Return ""
            If 食料調達CheckBox.Checked = True And スロット上昇幅(slots, "食料調達") < skillThreshold Then Return ""
            If 体捌きそれ以外CheckBox.Checked = True And スロット上昇幅(slots, "体捌き") < skillThreshold Then Return ""
            If 連打CheckBox.Checked = True And スロット上昇幅(slots, "連打") < skillThreshold Then Return ""
            If 先制CheckBox.Checked = True And スロット上昇幅(slots, "先制") < skillThreshold Then Return ""
            If 連携それ以外CheckBox.Checked = True And スロット上昇幅(slots, "連携") < skillThreshold Then Return ""
            If 体捌き刀剣CheckBox.Checked = True And スロット上昇幅(slots, "体捌き") < skillThreshold Then Return ""
            If 逆手刀剣CheckBox.Checked = True And スロット上昇幅(slots, "逆手") < skillThreshold Then Return ""
            If 反撃CheckBox.Checked = True And スロット上昇幅(slots, "反撃") < skillThreshold Then Return ""
            If 連携刀剣CheckBox.Checked = True And スロット上昇幅(slots, "連携") < skillThreshold Then Return ""
            If 射撃ハンドガンCheckBox.Checked = True And スロット上昇幅(slots, "射撃") < skillThreshold Then Return ""
            If 逆手ハンドガンCheckBox.Checked = True And スロット上昇幅(slots, "逆手") < skillThreshold Then Return ""
            If 曲撃ちCheckBox.Checked = True And スロット上昇幅(slots, "曲撃ち") < skillThreshold Then Return ""
            If 連携ハンドガンCheckBox.Checked = True And スロット上昇幅(slots, "連携") < skillThreshold Then Return ""
            If 射撃ライフルCheckBox.Checked = True And スロット上昇幅(slots, "射撃") < skillThreshold Then Return ""
            If 狙撃ライフルCheckBox.Checked = True And スロット上昇幅(slots, "狙撃") < skillThreshold Then Return ""
            If 速射ライフルCheckBox.Checked = True And スロット上昇幅(slots, "速射") < skillThreshold Then Return ""
            If 連携ライフルCheckBox.Checked = True And スロット上昇幅(slots, "連携") < skillThreshold Then Return ""
            If 射撃キャノンCheckBox.Checked = True And スロット上昇幅(slots, "射撃") < skillThreshold Then Return ""
            If 狙撃キャノンCheckBox.Checked = True And スロット上昇幅(slots, "狙撃") < skillThreshold Then Return ""
            If 速射キャノンCheckBox.Checked = True And スロット上昇幅(slots, "速射") < skillThreshold Then Return ""
            If 爆発物CheckBox.Checked = True And スロット上昇幅(slots, "爆発物") < skillThreshold Then Return ""
        End If
        ' Each checked attribute and command must have taken a slot.
        If attributeCount >= 1 Then
            ' The keys are the kind names returned by 属性テーブル, and the last five are matched
            ' without the 属性 suffix that the first three carry.
            If 火属性CheckBox.Checked = True And Not slots.ContainsKey("火属性") Then Return ""
            If 電属性CheckBox.Checked = True And Not slots.ContainsKey("電属性") Then Return ""
            If 光属性CheckBox.Checked = True And Not slots.ContainsKey("光属性") Then Return ""
            If 転倒属性CheckBox.Checked = True And Not slots.ContainsKey("転倒") Then Return ""
            If 気絶属性CheckBox.Checked = True And Not slots.ContainsKey("気絶") Then Return ""
            If 恐怖属性CheckBox.Checked = True And Not slots.ContainsKey("恐怖") Then Return ""
            If 負傷属性CheckBox.Checked = True And Not slots.ContainsKey("負傷") Then Return ""
            If 貫通属性CheckBox.Checked = True And Not slots.ContainsKey("貫通") Then Return ""
        End If
        If commandCount >= 1 Then
            ' Kinds shared by several command boxes, such as 電光石火, すね斬り or 抜きうち, are satisfied by
            ' one slot entry.
            If 強打CheckBox.Checked = True And Not slots.ContainsKey("強打") Then Return ""
            If 足払いCheckBox.Checked = True And Not slots.ContainsKey("足払い") Then Return ""
            If とびげりCheckBox.Checked = True And Not slots.ContainsKey("とびげり") Then Return ""
            If 回しげりCheckBox.Checked = True And Not slots.ContainsKey("回しげり") Then Return ""
            If ふい打ちCheckBox.Checked = True And Not slots.ContainsKey("ふい打ち") Then Return ""
            If 体当りCheckBox.Checked = True And Not slots.ContainsKey("体当り") Then Return ""
            If ためるCheckBox.Checked = True And Not slots.ContainsKey("ためる") Then Return ""
            If めいそうCheckBox.Checked = True And Not slots.ContainsKey("めいそう") Then Return ""
            If たんけいCheckBox.Checked = True And Not slots.ContainsKey("たんけい") Then Return ""
            If 崩拳CheckBox.Checked = True And Not slots.ContainsKey("崩拳") Then Return ""
            If 乱舞CheckBox.Checked = True And Not slots.ContainsKey("乱舞") Then Return ""
            If 電光石火ナイフ系CheckBox.Checked = True And Not slots.ContainsKey("電光石火") Then Return ""
            If すね斬りナイフ系CheckBox.Checked = True And Not slots.ContainsKey("すね斬り") Then Return ""
            If 柄打ちナイフ系CheckBox.Checked = True And Not slots.ContainsKey("柄打ち") Then Return ""
            If 構える剣系CheckBox.Checked = True And Not slots.ContainsKey("構える") Then Return ""
            If 電光石火剣系CheckBox.Checked = True And Not slots.ContainsKey("電光石火") Then Return ""
            If かぶと割り剣系CheckBox.Checked = True And Not slots.ContainsKey("かぶと割り") Then Return ""
            If ふみ込み斬り剣系CheckBox.Checked = True And Not slots.ContainsKey("ふみ込み斬り") Then Return ""
            If なぎ払い剣系CheckBox.Checked = True And Not slots.ContainsKey("なぎ払い") Then Return ""
            If すね斬り剣系CheckBox.Checked = True And Not slots.ContainsKey("すね斬り") Then Return ""
            If なで斬り剣系CheckBox.Checked = True And Not slots.ContainsKey("なで斬り") Then Return ""
            If 柄打ち剣系CheckBox.Checked = True And Not slots.ContainsKey("柄打ち") Then Return ""
            If 構える刀系CheckBox.Checked = True And Not slots.ContainsKey("構える") Then Return ""
            If 電光石火刀系CheckBox.Checked = True And Not slots.ContainsKey("電光石火") Then Return ""
            If かぶと割り刀系CheckBox.Checked = True And Not slots.ContainsKey("かぶと割り") Then Return ""
            If ふみ込み斬り刀系CheckBox.Checked = True And Not slots.ContainsKey("ふみ込み斬り") Then Return ""
            If なぎ払い刀系CheckBox.Checked = True And Not slots.ContainsKey("なぎ払い") Then Return ""
            If 居合い斬りCheckBox.Checked = True And Not slots.ContainsKey("居合い斬り") Then Return ""
            If 返し刃CheckBox.Checked = True And Not slots.ContainsKey("返し刃") Then Return ""
            If すね斬り刀系CheckBox.Checked = True And Not slots.ContainsKey("すね斬り") Then Return ""
            If なで斬り刀系CheckBox.Checked = True And Not slots.ContainsKey("なで斬り") Then Return ""
            If 柄打ち刀系CheckBox.Checked = True And Not slots.ContainsKey("柄打ち") Then Return ""
            If 連射CheckBox.Checked = True And Not slots.ContainsKey("連射") Then Return ""
            If バーストCheckBox.Checked = True And Not slots.ContainsKey("バースト") Then Return ""
            If 散弾CheckBox.Checked = True And Not slots.ContainsKey("散弾") Then Return ""
            If 抜きうちハンドガン系CheckBox.Checked = True And Not slots.ContainsKey("抜きうち") Then Return ""
            If フルオートサブマシンガン系CheckBox.Checked = True And Not slots.ContainsKey("フルオート") Then Return ""
            If スラッグサブマシンガン系CheckBox.Checked = True And Not slots.ContainsKey("スラッグ") Then Return ""
            If スラッグショットガン系CheckBox.Checked = True And Not slots.ContainsKey("スラッグ") Then Return ""
            If フルオートマシンガン系CheckBox.Checked = True And Not slots.ContainsKey("フルオート") Then Return ""
            If グレネードCheckBox.Checked = True And Not slots.ContainsKey("グレネード") Then Return ""
            If 制圧射げきCheckBox.Checked = True And Not slots.ContainsKey("制圧射げき") Then Return ""
            If 乱射CheckBox.Checked = True And Not slots.ContainsKey("乱射") Then Return ""
            If 抜きうちブラスター系CheckBox.Checked = True And Not slots.ContainsKey("抜きうち") Then Return ""
            If ねらうブラスター系CheckBox.Checked = True And Not slots.ContainsKey("ねらう") Then Return ""
            If ねらうライフル系CheckBox.Checked = True And Not slots.ContainsKey("ねらう") Then Return ""
        End If
        ' Reaching this point means every checked condition held. The listing covers every value
        ' consumed, up to and including the roll that ended the synthesis.
        Return listing
    End Function

    ''' <summary>
    ''' One line of the listing in 初期装備検索処理's format: the value as two 8-digit hex halves, its
    ''' ratio to 15 places, the label and the auto-name for that value.
    ''' </summary>
    Function 乱数行(ByVal value As ULong, ByVal label As String) As String
        ' Padding to 16 hex digits keeps both halves 8 digits long, even for small values.
        Dim hexText As String = Hex(value).PadLeft(16, "0"c)
        ' The ratio is taken against 2^64 as a Double, which puts it in [0, 1) as used by the
        ' naming number.
        Dim ratio As Double = value / 1.8446744073709552E+19
        ' For example, the value 0x8000000000000000 gives 80000000 00000000 0.500000000000000, the
        ' label, and the auto-name for number Int(50) + 1 = 51.
        Return Mid(hexText, 1, 8) & " " & Mid(hexText, 9, 8) & " " & Format(ratio, "0.000000000000000") & " " & label & " " & オート命名(CStr(Int(ratio * 100) + 1))
    End Function

    ''' <summary>
    ''' The Ave or 上昇幅 that the kind took its slot with, or -1 when it took none.
    ''' </summary>
    Function スロット上昇幅(ByRef slots As Dictionary(Of String, Double), ByVal kindName As String) As Double
        ' A kind is present only if it took a slot in 合成判定, so a kind that came after the slots
        ' were full still counts as absent.
        If slots.ContainsKey(kindName) Then
            Return slots(kindName)
        End If
        ' Any threshold of zero or more is above -1, so an absent kind fails every status,
        ' resistance and skill check that tests it.
        Return -1
    End Function

End Class
