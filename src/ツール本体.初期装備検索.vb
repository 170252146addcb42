Partial Public Class ツール本体
    Inherits Form

    ''' <summary>
    ''' Searches every start time in the range and every consumption count up to the entered
    ''' limit. For each count it simulates synthesis for the bomb textbook, curry pot and first
    ''' aid kit, in that order. It appends a full step listing for each candidate whose
    ''' qualities pass all three filters.
    ''' </summary>
    Public Sub 初期装備検索処理()
        ' The start and end times are read from the controls once, on entry, and nothing below
        ' writes back to the controls. Only the searchHour, searchMinute and searchSecond copies
        ' move after this point. Each part is a Byte, so it fits the single byte that the packed
        ' starting seed gives it.
        Dim startHour As Byte = 詳細検索開始時NumericUpDown.Value
        Dim startMinute As Byte = 詳細検索開始分NumericUpDown.Value
        Dim startSecond As Byte = 詳細検索開始秒NumericUpDown.Value
        ' The end time is used only through the difference in seconds from the start time. That
        ' difference is computed in two places, the loop bound and the clock advance test, and the
        ' two must agree. Start 0:00:10 and end 0:01:05 give 65 − 10 = 55, so elapsed runs from 0
        ' to 55, which is 56 simulated seconds.
        Dim endHour As Byte = 詳細検索終了時NumericUpDown.Value
        Dim endMinute As Byte = 詳細検索終了分NumericUpDown.Value
        Dim endSecond As Byte = 詳細検索終了秒NumericUpDown.Value
        ' These three hold the start time that is actually being simulated. They begin at the
        ' start time and step forward one second at the bottom of each pass. They feed the packed
        ' starting seed, the status label and the header of every candidate listing.
        Dim searchHour As Byte
        Dim searchMinute As Byte
        Dim searchSecond As Byte
        ' slotCount tracks the filled slots of the item being simulated. It is reset to 4 for each
        ' item. Every increment is guarded by slotCount < 7, so it never goes above 7.
        Dim slotCount As Byte
        ' bonusIndex holds the position of the latest granted bonus roll when that roll was also
        ' below bonusLimit, and 0 otherwise. Position 0 never holds a roll, because all array
        ' reads start at 1, so 0 safely means that no tightening applies.
        Dim padIndex As ULong
        Dim bonusIndex As ULong
        ' consumed is the loop variable for both the warm-up and the main loop. After the main
        ' loop it still feeds the report lines and the final status label, so its value after the
        ' loops matters.
        Dim consumed As ULong
        Dim idx As ULong
        Dim startIdx As ULong
        Dim elapsed As ULong
        ' namingCount counts changes in the auto-naming number along the whole sequence, from the
        ' starting seed to the current seed. It restarts at 0 for every simulated second.
        Dim namingCount As ULong
        ' initialSeed keeps the packed time for the report, and seed is the main sequence,
        ' advanced once per step. namingSeed and workSeed are scratch copies, so the first-name
        ' search and the lookahead never move seed.
        Dim initialSeed As ULong
        Dim namingSeed As ULong
        Dim seed As ULong
        Dim workSeed As ULong
        Dim multiplier As ULong
        Dim increment As ULong
        ' lastNaming is the most recent naming number seen. It is compared against each new value
        ' to detect a change.
        Dim lastNaming As ULong
        Dim candidateCount As ULong
        ' The history arrays form a sliding window over entries 1 to 15, and index 0 is declared
        ' but never read. historyRaw, historyRatio, historyNaming and historyMark shift together.
        ' historyHex is not shifted and is rebuilt from historyRaw at every count.
        Dim historyNaming(15) As ULong
        Dim historyRaw(15) As ULong
        ' rawValues, ratios, marks and hexValues share positions 1 to 138, so position k in each
        ' describes the same generated value. Index 0 is not used.
        Dim rawValues(138) As ULong
        Dim bonusCount As ULong
        Dim skillCount As ULong
        Dim commandCount As ULong
        Dim attributeCount As ULong
        Dim characterCount As ULong
        Dim favoriteCount As ULong
        ' thresholds(n) is the bound that a roll must fall below to grant bonus number n, for n
        ' from 1 to 6. Index 0 is not used. Each check selects the entry for the next bonus with
        ' bonusCount + 1.
        Dim historyRatio(15) As Double
        Dim ratios(138) As Double
        Dim thresholds(6) As Double
        ' bonusLimit is a separate bound. It decides whether a granted bonus tightens the later
        ' rolls. It starts each item at 0.36 and drops by 0.05 with each tightening bonus.
        Dim bonusLimit As Double
        Dim seedHex As String
        Dim firstNaming As String
        Dim consumeText As String
        Dim result As String
        Dim hexText As String
        Dim historyMark(15) As String
        Dim marks(138) As String
        Dim extraLines(10) As String
        Dim historyHex(15) As String
        Dim hexValues(138) As String
        Dim statusName As String
        Dim skillName As String
        Dim resistName As String
        Dim chosenSkill As String
        ' These flags mark the kinds that already hold a slot in the current item, so a repeated
        ' kind adds nothing. All are cleared for each item, except HP and SP, which are set for
        ' each item.
        Dim hasHP As Boolean
        Dim hasSP As Boolean
        Dim hasStamina As Boolean
        Dim hasPower As Boolean
        Dim hasDexterity As Boolean
        Dim hasSpeed As Boolean
        Dim hasSpirit As Boolean
        Dim hasFireResist As Boolean
        Dim hasElectricResist As Boolean
        Dim hasLightResist As Boolean
        ' skillAdded becomes True on the first skill roll of an item, whether or not a skill was
        ' actually recorded. It stays True until the next item's reset.
        Dim skillAdded As Boolean

        ' candidateCount numbers each printed candidate block. At the end it decides between
        ' keeping the collected listings and showing the not-found message.
        candidateCount = 0
        ' The title bar shows the running candidate count and starts at 0 for each search.
        Me.Text = "乱数候補数" & candidateCount
        検索結果表示TextBox.Text = ""
        ' result collects every candidate listing for the whole search, across all seconds. It is
        ' copied to the text box only when a candidate is added. Its length is checked after every
        ' consumption count so the search stops before the box overflows.
        consumeText = ""
        result = ""
        searchHour = startHour
        searchMinute = startMinute
        searchSecond = startSecond
        ' Each item's quality block below overwrites all six thresholds, and together those blocks
        ' cover every ratio. These zeros are therefore never read by a bonus roll.
        thresholds(1) = 0
        thresholds(2) = 0
        thresholds(3) = 0
        thresholds(4) = 0
        thresholds(5) = 0
        thresholds(6) = 0
        ' These are the constants of the 64-bit linear congruential generator behind every
        ' step: next = seed × multiplier + increment, modulo 2^64 (18446744073709551616).
        multiplier = 6726279311198226789UL
        increment = 2531011UL
        スキル選択数(skillCount)
        コマンド選択数(commandCount)
        属性選択数(attributeCount)
        キャラ選択数(characterCount)
        お気に入り選択数(favoriteCount)
        ' firstNaming is reassigned on the first warm-up step of every second. Each listing
        ' therefore shows the first name for its own start time, not one left from an earlier
        ' second.
        firstNaming = ""
        ' Makes one pass per second from the start time to the end time, inclusive. 0:00:00 to
        ' 0:00:59 gives 60 passes.
        For elapsed = 0 To endHour * 3600 + endMinute * 60 + endSecond - (startHour * 3600 + startMinute * 60 + startSecond)

            Application.DoEvents()

            ' Clearing the window at each new second matters for the first warm-up step, because
            ' its repeat check reads entry 14. Without the clear, that check would compare against
            ' a naming number left from the previous second.
            For idx = 1 To 15
                historyRaw(idx) = 0
                historyRatio(idx) = 0
                historyHex(idx) = ""
                historyNaming(idx) = 0
                historyMark(idx) = ""

                Application.DoEvents()

            Next

            namingCount = 0
            ' The starting seed packs the time into bytes. 12:34:56 gives 12 × 65536 + 34 ×
            ' 256 + 56 = 795192, which is C2238 hex, so the printed seed reads 00000000
            ' 000C2238 with one byte each for hour, minute and second.
            initialSeed = searchHour * 65536 + searchMinute * 256 + searchSecond
            seed = initialSeed
            ' The starting value's naming number is always 1. Even the largest packed time, 255 ×
            ' 65536 + 255 × 256 + 255 = 16777215, is far below 2^64 / 100, so its ratio is under
            ' 0.01. With lastNaming starting at 1, the starting value is never counted as a
            ' change.
            lastNaming = 1
            ' Fills the 15-entry history with the starting seed and the next 14 values before
            ' any candidate is checked. That is why consumption counts start at 15.
            For consumed = 0 To 14
                ' Shifts the history one place toward 1, so entry 15 always holds the newest
                ' value.
                For idx = 1 To 14
                    historyRaw(idx) = historyRaw(idx + 1)
                    historyRatio(idx) = historyRatio(idx + 1)
                    historyNaming(idx) = historyNaming(idx + 1)
                    historyMark(idx) = historyMark(idx + 1)

                    Application.DoEvents()

                Next
                ' The value is recorded before the seed advances. On the first step, entry 15
                ' therefore holds the packed starting seed itself, and after the fifteen warm-up
                ' steps seed has advanced fifteen times.
                historyRaw(15) = seed
                ' Dividing by 2^64 maps the 64-bit value onto [0, 1). The auto-naming number
                ' is that ratio × 100, rounded down, plus 1, giving 1 to 100. A value of
                ' 8000000000000000 hex gives 0.5 and number 51.
                historyRatio(15) = seed / 1.8446744073709552E+19
                historyNaming(15) = Int(historyRatio(15) * 100) + 1
                ' Marks a value whose naming number repeats the previous one. On the first
                ' step, entry 14 is still 0, which no number from 1 to 100 equals, so that
                ' value is never marked.
                If historyNaming(14) = historyNaming(15) Then
                    historyMark(15) = " ↓スキップ"
                Else
                    historyMark(15) = ""
                End If
                ' Counts how often the naming number changes from one value to the next,
                ' starting from 1. The report prints this count minus 1.
                If lastNaming <> Int(seed / 1.8446744073709552E+19 * 100) + 1 Then
                    lastNaming = Int(seed / 1.8446744073709552E+19 * 100) + 1
                    namingCount = namingCount + 1
                End If
                seed = (seed * multiplier + increment) Mod 18446744073709551616D
                ' Runs only on the first step. Starting from the second value, it takes the
                ' first auto-name that is not 佐藤 and steps past each 佐藤. It works on its own
                ' copy of the seed, so the main sequence does not advance.
                If consumed = 0 Then
                    ' namingSeed is copied after seed has already advanced once. Its own advances
                    ' below never touch seed, so the warm-up continues exactly as if the
                    ' first-name search had not run.
                    namingSeed = seed
                    Do
                        ' オート命名 is looked up with the naming number as text, 1 to 100. The loop
                        ' has no count limit and ends only when the lookup returns a name other
                        ' than 佐藤.
                        firstNaming = オート命名(CStr(Int(namingSeed / 1.8446744073709552E+19 * 100) + 1))
                        If firstNaming <> "佐藤" Then
                            Exit Do
                        End If
                        namingSeed = (namingSeed * multiplier + increment) Mod 18446744073709551616D
                    Loop
                End If

                Application.DoEvents()

            Next
            ' The upper bound is read once when the loop starts. rawValues(1) is taken offset
            ' steps after the current seed, so the last count checked, consumption minus
            ' offset, puts rawValues(1) at the entered consumption.
            For consumed = 15 To 詳細検索乱数消費NumericUpDown.Value - 詳細検索オフセットNumericUpDown.Value
                ' For counts of 10 or more, the status label is refreshed only every
                ' 10^(digits − 2) steps. A count of 12345 has 5 digits, so it refreshes every
                ' 1000 steps. Counts from 10 to 99 still refresh every step.
                If 詳細検索乱数消費NumericUpDown.Value >= 10 Then
                    ' consumeText is used only for its character count, which sets the refresh
                    ' interval below.
                    consumeText = CStr(詳細検索乱数消費NumericUpDown.Value)
                    ' The test uses the displayed total, consumed plus offset, so refreshes land
                    ' on round totals. With an entered consumption of 500 and an offset of 3, the
                    ' interval is 10^1 = 10, and the label refreshes when consumed is 17, 27, 37
                    ' and so on.
                    If (consumed + 詳細検索オフセットNumericUpDown.Value) Mod 10 ^ (Len(consumeText) - 2) = 0 Then
                        処理状況表示Label.Text = "検索時刻" & searchHour & ":" & searchMinute & ":" & searchSecond & " 乱数消費" & consumed + 詳細検索オフセットNumericUpDown.Value & "回"
                    End If
                Else
                    処理状況表示Label.Text = "検索時刻" & searchHour & ":" & searchMinute & ":" & searchSecond & " 乱数消費" & consumed + 詳細検索オフセットNumericUpDown.Value & "回"
                End If

                Application.DoEvents()

                ' The main loop keeps the same window as the warm-up. After this shift and the
                ' writes below, entry 15 holds the value reached after consumed advances from the
                ' starting seed, and entries 1 to 14 hold the fourteen values before it.
                For idx = 1 To 14
                    historyRaw(idx) = historyRaw(idx + 1)
                    historyRatio(idx) = historyRatio(idx + 1)
                    historyNaming(idx) = historyNaming(idx + 1)
                    historyMark(idx) = historyMark(idx + 1)

                    Application.DoEvents()

                Next
                historyRaw(15) = seed
                historyRatio(15) = seed / 1.8446744073709552E+19
                historyNaming(15) = Int(historyRatio(15) * 100) + 1
                If historyNaming(14) = historyNaming(15) Then
                    historyMark(15) = " ↓スキップ"
                Else
                    historyMark(15) = ""
                End If
                ' The change count carries on from the warm-up without a reset. At any count it
                ' therefore covers every value from the starting seed up to the current one.
                If lastNaming <> Int(seed / 1.8446744073709552E+19 * 100) + 1 Then
                    lastNaming = Int(seed / 1.8446744073709552E+19 * 100) + 1
                    namingCount = namingCount + 1
                End If
                ' workSeed is a copy, so seed is untouched and the next count continues from
                ' it.
                workSeed = seed
                ' All fifteen entries are reformatted at every count. The report prints only
                ' entries 5 to 14, and only when a candidate is found.
                For idx = 1 To 15
                    hexText = Hex(historyRaw(idx))
                    historyHex(idx) = ""
                    ' Hex returns "0" for zero, and this branch writes the sixteen zeros directly,
                    ' so a zero value still fills both 8-digit halves.
                    If hexText = "0" Then
                        historyHex(idx) = "0000000000000000"
                    Else
                        ' Hex drops leading zeros, and this padding brings every value to 16
                        ' digits, so C2238 gets 11 zeros in front. The two 8-character halves
                        ' printed later depend on this width.
                        For padIndex = 1 To 16 - Len(hexText)
                            historyHex(idx) &= "0"
                        Next
                        historyHex(idx) &= Hex(historyRaw(idx))
                    End If

                    Application.DoEvents()

                Next
                ' Skips offset values past the current seed. With an offset of 0, the current
                ' seed itself becomes rawValues(1).
                If 詳細検索オフセットNumericUpDown.Value >= 1 Then
                    ' With offset N, the scratch copy moves N steps. rawValues(1) is then the
                    ' value reached after consumed + N advances from the starting seed. An offset
                    ' of 2 at consumed 15 puts rawValues(1) at 17 advances.
                    For idx = 1 To 詳細検索オフセットNumericUpDown.Value
                        workSeed = (workSeed * multiplier + increment) Mod 18446744073709551616D

                        Application.DoEvents()

                    Next
                End If
                ' Precomputes 138 consecutive values and their ratios. Every roll in the
                ' passes below is read from these arrays, which are sized for indexes 1 to
                ' 138.
                For idx = 1 To 138
                    ' marks is cleared at every position here. It is appended after the auto-name
                    ' on each printed step.
                    marks(idx) = ""
                    ' One item uses at most 43 values: a quality roll plus six bonuses of up to 7
                    ' values each. Three items reach at most position 129, including the display's
                    ' lookahead read at idx + 5, which fits within the 138 values computed here.
                    rawValues(idx) = workSeed
                    ratios(idx) = workSeed / 1.8446744073709552E+19
                    workSeed = (workSeed * multiplier + increment) Mod 18446744073709551616D

                    Application.DoEvents()

                Next
                ' Per-item state is reset before each item. Thresholds are overwritten by the
                ' quality block that follows, so values left by the previous item do not carry
                ' over.
                bonusCount = 0
                bonusIndex = 0
                ' Every item starts with bonusLimit at 0.36, equal to the starting non-guaranteed
                ' thresholds. A roll that passes one of those thresholds is therefore also below
                ' the limit and tightens the later rolls.
                bonusLimit = 0.36
                skillAdded = False
                hasHP = True
                hasSP = True
                hasStamina = False
                hasPower = False
                hasDexterity = False
                hasSpeed = False
                hasSpirit = False
                hasFireResist = False
                hasElectricResist = False
                hasLightResist = False
                chosenSkill = ""
                ' Starting equipment counts as 4 filled slots, with HP and SP already present.
                slotCount = 4
                ' The bomb textbook's quality roll is always rawValues(1), the value that the
                ' entered offset reaches. The later items read their quality wherever the previous
                ' walk stopped.
                startIdx = 1
                ' The quality roll is the value at startIdx. Below 0.005 is MP, 0.005 up to
                ' 0.035 is HQ, and 0.035 or above is normal. Normal guarantees bonus 1, HQ
                ' guarantees bonuses 1 and 2, and MP guarantees 1 to 3 (threshold 1). Any
                ' later bonus needs a roll below 0.36.
                If ratios(startIdx) >= 0.035 Then
                    thresholds(1) = 1
                    thresholds(2) = 0.36
                    thresholds(3) = 0.36
                    thresholds(4) = 0.36
                    thresholds(5) = 0.36
                    thresholds(6) = 0.36
                End If
                ' HQ needs both bounds. The And tests 0.005 up to, but not including, 0.035, so a
                ' ratio of exactly 0.035 is treated as normal quality.
                If ratios(startIdx) >= 0.005 And ratios(startIdx) < 0.035 Then
                    thresholds(1) = 1
                    thresholds(2) = 1
                    thresholds(3) = 0.36
                    thresholds(4) = 0.36
                    thresholds(5) = 0.36
                    thresholds(6) = 0.36
                End If
                If ratios(startIdx) < 0.005 Then
                    thresholds(1) = 1
                    thresholds(2) = 1
                    thresholds(3) = 1
                    thresholds(4) = 0.36
                    thresholds(5) = 0.36
                    thresholds(6) = 0.36
                End If
                ' Index 0 keeps only MP, index 1 keeps HQ or MP, and index 2 keeps any
                ' quality. A rejected quality skips the rest of this consumption count, but
                ' the seed still advances at 次の消費.
                Select Case 爆弾教本ComboBox.SelectedIndex
                    Case 0
                        If ratios(startIdx) >= 0.005 Then
                            GoTo 次の消費
                        End If
                    Case 1
                        If ratios(startIdx) >= 0.035 Then
                            GoTo 次の消費
                        End If
                    ' Case 2 falls through without rejecting. So does any index not listed, such
                    ' as −1 when nothing is selected.
                    Case 2
                End Select
                ' Walks the bonus rolls after the quality roll. Each bonus consumes a fixed
                ' run of values that depends only on the rolls. The run lengths here must
                ' match the display pass below step for step, or the printed steps would
                ' differ from what this pass checked.
                For idx = startIdx + 1 To 138
                    ' A roll below the threshold for the next bonus number grants that bonus,
                    ' and the first failing roll ends the synthesis. A threshold of 1 always
                    ' passes, because every ratio is below 1.
                    If ratios(idx) < thresholds(bonusCount + 1) Then
                        ' A roll can pass a guaranteed threshold of 1 without being below
                        ' bonusLimit. At HQ, a second-bonus roll of 0.70 passes threshold 1 but
                        ' sets bonusIndex to 0, so it grants bonus 2 without tightening anything.
                        If ratios(idx) < bonusLimit Then
                            bonusIndex = idx
                        Else
                            bonusIndex = 0
                        End If
                        ' idx is changed inside the For on purpose, and Next then adds one
                        ' more. A status bonus whose roll is at i consumes i to i+4 (5
                        ' values). A resistance or skill consumes i to i+5 (6 values). The
                        ' late status branch consumes i to i+6 (7 values).
                        idx = idx + 1
                        ' In this branch the type roll at idx picks an early status. The table key
                        ' comes from the next value, and the two values after that are consumed as
                        ' the increase pair that the display prints as Ave.
                        If ratios(idx) < 0.4 Then
                            ' Status table keys run 0 to 99 here, with no +1, unlike the 1 to
                            ' 100 auto-naming numbers. A ratio of 0.427 looks up "42".
                            statusName = ステータステーブル(CStr(Int(ratios(idx + 1) * 100)))
                            ' A name outside the seven cases changes no flag or slot. Its values
                            ' are still consumed by the idx step that follows.
                            Select Case statusName
                                Case "HP"
                                    ' HP and SP start already set, so those results never take
                                    ' a slot. Any other kind takes a slot only the first time
                                    ' it appears, and only while fewer than 7 slots are
                                    ' filled. That leaves room for 3 beyond the starting 4.
                                    If Not hasHP And slotCount < 7 Then
                                        hasHP = True
                                        slotCount = slotCount + 1
                                    End If
                                Case "SP"
                                    If Not hasSP And slotCount < 7 Then
                                        hasSP = True
                                        slotCount = slotCount + 1
                                    End If
                                Case "体力"
                                    If Not hasStamina And slotCount < 7 Then
                                        hasStamina = True
                                        slotCount = slotCount + 1
                                    End If
                                Case "力"
                                    If Not hasPower And slotCount < 7 Then
                                        hasPower = True
                                        slotCount = slotCount + 1
                                    End If
                                Case "器用さ"
                                    If Not hasDexterity And slotCount < 7 Then
                                        hasDexterity = True
                                        slotCount = slotCount + 1
                                    End If
                                Case "素早さ"
                                    If Not hasSpeed And slotCount < 7 Then
                                        hasSpeed = True
                                        slotCount = slotCount + 1
                                    End If
                                Case "精神"
                                    If Not hasSpirit And slotCount < 7 Then
                                        hasSpirit = True
                                        slotCount = slotCount + 1
                                    End If
                            End Select
                            ' idx now points at the last value of the increase pair. Next steps
                            ' past it to the next bonus roll.
                            idx = idx + 3
                        Else
                            ' The type roll was 0.4 or above, so the next value decides. Below 0.5
                            ' it gives a resistance. Otherwise a third value decides between a
                            ' skill and a late status.
                            If ratios(idx + 1) < 0.5 Then
                                ' There are three resistance keys, 1 to 3. A ratio of 0.70
                                ' gives Int(2.1) + 1 = 3.
                                resistName = 耐性テーブル(CStr(Int(ratios(idx + 2) * 3) + 1))
                                ' As with status, an unlisted name takes no slot, but the values
                                ' are still consumed.
                                Select Case resistName
                                    Case "火耐性"
                                        If Not hasFireResist And slotCount < 7 Then
                                            hasFireResist = True
                                            slotCount = slotCount + 1
                                        End If
                                    Case "電耐性"
                                        If Not hasElectricResist And slotCount < 7 Then
                                            hasElectricResist = True
                                            slotCount = slotCount + 1
                                        End If
                                    Case "光耐性"
                                        If Not hasLightResist And slotCount < 7 Then
                                            hasLightResist = True
                                            slotCount = slotCount + 1
                                        End If
                                End Select
                                ' Moves idx to the last value of the resistance's increase pair,
                                ' the sixth value this bonus uses.
                                idx = idx + 4
                            Else
                                ' This third deciding value splits skill from late status at 0.5.
                                ' Both outcomes read their table from the value after it.
                                If ratios(idx + 2) < 0.5 Then
                                    ' A second skill roll consumes the same four extra values
                                    ' as the first, so idx moves by 4 in both branches and
                                    ' later rolls stay aligned.
                                    If Not skillAdded Then
                                        ' If the slots are already full, no skill is recorded.
                                        ' skillAdded still becomes True below, so a later skill
                                        ' roll in this item does not try again.
                                        If chosenSkill = "" And slotCount < 7 Then
                                            ' There are twenty-one skill keys, 1 to 21. A ratio
                                            ' of 0.50 gives Int(10.5) + 1 = 11.
                                            skillName = スキルテーブル(CStr(Int(ratios(idx + 3) * 21) + 1))
                                            chosenSkill = skillName
                                            slotCount = slotCount + 1
                                        End If
                                        idx = idx + 4
                                        skillAdded = True
                                    Else
                                        ' A repeated skill roll is consumed without reading the
                                        ' skill table, so it leaves chosenSkill and slotCount
                                        ' unchanged.
                                        idx = idx + 4
                                    End If
                                Else
                                    ' The late status reads its key one value later than the early
                                    ' branch, at idx + 3, because two deciding values come before
                                    ' it.
                                    statusName = ステータステーブル(CStr(Int(ratios(idx + 3) * 100)))
                                    Select Case statusName
                                        Case "HP"
                                            If Not hasHP And slotCount < 7 Then
                                                hasHP = True
                                                slotCount = slotCount + 1
                                            End If
                                        Case "SP"
                                            If Not hasSP And slotCount < 7 Then
                                                hasSP = True
                                                slotCount = slotCount + 1
                                            End If
                                        Case "体力"
                                            If Not hasStamina And slotCount < 7 Then
                                                hasStamina = True
                                                slotCount = slotCount + 1
                                            End If
                                        Case "力"
                                            If Not hasPower And slotCount < 7 Then
                                                hasPower = True
                                                slotCount = slotCount + 1
                                            End If
                                        Case "器用さ"
                                            If Not hasDexterity And slotCount < 7 Then
                                                hasDexterity = True
                                                slotCount = slotCount + 1
                                            End If
                                        Case "素早さ"
                                            If Not hasSpeed And slotCount < 7 Then
                                                hasSpeed = True
                                                slotCount = slotCount + 1
                                            End If
                                        Case "精神"
                                            If Not hasSpirit And slotCount < 7 Then
                                                hasSpirit = True
                                                slotCount = slotCount + 1
                                            End If
                                    End Select
                                    ' Moves idx to the last value of the late status's increase
                                    ' pair, the seventh value of this bonus.
                                    idx = idx + 5
                                End If
                            End If
                        End If
                        ' Only a bonus whose own roll was also below bonusLimit tightens later
                        ' rolls. A guaranteed bonus rolled at 0.50 therefore changes nothing.
                        ' The repeated threshold check compares against the same value that
                        ' granted the bonus.
                        If bonusIndex >= 1 Then
                            If ratios(bonusIndex) < thresholds(bonusCount + 1) Then
                                If ratios(bonusIndex) < bonusLimit Then
                                    ' Each qualifying bonus lowers bonusLimit and the
                                    ' non-guaranteed thresholds by 0.05. Example at normal
                                    ' quality: bonus 1 rolls 0.12, so the limit and thresholds
                                    ' 2 to 6 drop to 0.31. Bonus 2 rolls 0.30, passes, and
                                    ' drops them to 0.26. A third roll of 0.28 then ends the
                                    ' synthesis.
                                    bonusLimit = bonusLimit - 0.05
                                    ' Guaranteed thresholds stay at 1. Normal quality lowers
                                    ' thresholds 2 to 6, HQ lowers 3 to 6, and MP lowers 4 to
                                    ' 6.
                                    If ratios(startIdx) >= 0.035 Then
                                        thresholds(2) = thresholds(2) - 0.05
                                        thresholds(3) = thresholds(3) - 0.05
                                        thresholds(4) = thresholds(4) - 0.05
                                        thresholds(5) = thresholds(5) - 0.05
                                        thresholds(6) = thresholds(6) - 0.05
                                    End If
                                    If ratios(startIdx) >= 0.005 And ratios(startIdx) < 0.035 Then
                                        thresholds(3) = thresholds(3) - 0.05
                                        thresholds(4) = thresholds(4) - 0.05
                                        thresholds(5) = thresholds(5) - 0.05
                                        thresholds(6) = thresholds(6) - 0.05
                                    End If
                                    ' Worked example at MP, where thresholds 1 to 3 stay at 1.
                                    ' Bonus 1 rolls 0.10, so the limit and thresholds 4 to 6 fall
                                    ' to 0.31. Bonus 2 rolls 0.80, which passes threshold 1 but is
                                    ' above 0.31, so nothing changes. Bonus 3 rolls 0.20 and
                                    ' lowers them to 0.26. A fourth roll of 0.28 then ends the
                                    ' synthesis.
                                    If ratios(startIdx) < 0.005 Then
                                        thresholds(4) = thresholds(4) - 0.05
                                        thresholds(5) = thresholds(5) - 0.05
                                        thresholds(6) = thresholds(6) - 0.05
                                    End If
                                End If
                            End If
                        End If
                        ' bonusCount rises for every granted bonus, whether or not it tightened.
                        ' The next iteration therefore compares against the threshold for the
                        ' following bonus number.
                        bonusCount = bonusCount + 1
                        ' Six bonuses is the cap. At that point startIdx points at the first
                        ' unconsumed value, which is where the next item's quality roll is
                        ' read.
                        If bonusCount = 6 Then
                            ' idx is the last value consumed, so idx + 1 is the next
                            ' unconsumed one. Setting idx to 138 makes Next step past the
                            ' bound and leave the loop.
                            startIdx = idx + 1
                            idx = 138
                        End If
                    Else
                        ' A failed bonus roll is itself consumed, so the next item's quality
                        ' roll is the value just after it.
                        startIdx = idx + 1
                        ' A failure at position 12, for example, leaves startIdx at 13, where the
                        ' next item reads its quality.
                        idx = 138
                    End If
                Next
                ' The curry pot's quality roll is read at the startIdx left by the bomb
                ' textbook pass. The three passes must run in this order, because each item
                ' starts where the previous one stopped.
                bonusCount = 0
                bonusLimit = 0.36
                skillAdded = False
                hasHP = True
                hasSP = True
                hasStamina = False
                hasPower = False
                hasDexterity = False
                hasSpeed = False
                hasSpirit = False
                hasFireResist = False
                hasElectricResist = False
                hasLightResist = False
                chosenSkill = ""
                slotCount = 4
                ' Quality is read at the inherited startIdx. The curry pot's quality is therefore
                ' the value just after the bomb textbook's last consumed one.
                If ratios(startIdx) >= 0.035 Then
                    thresholds(1) = 1
                    thresholds(2) = 0.36
                    thresholds(3) = 0.36
                    thresholds(4) = 0.36
                    thresholds(5) = 0.36
                    thresholds(6) = 0.36
                End If
                If ratios(startIdx) >= 0.005 And ratios(startIdx) < 0.035 Then
                    thresholds(1) = 1
                    thresholds(2) = 1
                    thresholds(3) = 0.36
                    thresholds(4) = 0.36
                    thresholds(5) = 0.36
                    thresholds(6) = 0.36
                End If
                If ratios(startIdx) < 0.005 Then
                    thresholds(1) = 1
                    thresholds(2) = 1
                    thresholds(3) = 1
                    thresholds(4) = 0.36
                    thresholds(5) = 0.36
                    thresholds(6) = 0.36
                End If
                ' Rejecting here also skips the first aid kit and the listing, even though the
                ' bomb textbook already passed its filter.
                Select Case カレーなべComboBox.SelectedIndex
                    Case 0
                        If ratios(startIdx) >= 0.005 Then
                            GoTo 次の消費
                        End If
                    Case 1
                        If ratios(startIdx) >= 0.035 Then
                            GoTo 次の消費
                        End If
                    Case 2
                End Select
                ' This loop repeats the bomb textbook's walk step for step, with the same runs of
                ' 5, 6 and 7 values. startIdx therefore lands where the first aid kit's quality
                ' roll is.
                For idx = startIdx + 1 To 138
                    If ratios(idx) < thresholds(bonusCount + 1) Then
                        If ratios(idx) < bonusLimit Then
                            bonusIndex = idx
                        Else
                            bonusIndex = 0
                        End If
                        idx = idx + 1
                        ' The curry pot's status, resistance and skill reads use the same
                        ' positions relative to its bonus roll as the bomb textbook's, only
                        ' starting from a later startIdx.
                        If ratios(idx) < 0.4 Then
                            statusName = ステータステーブル(CStr(Int(ratios(idx + 1) * 100)))
                            Select Case statusName
                                Case "HP"
                                    If Not hasHP And slotCount < 7 Then
                                        hasHP = True
                                        slotCount = slotCount + 1
                                    End If
                                Case "SP"
                                    If Not hasSP And slotCount < 7 Then
                                        hasSP = True
                                        slotCount = slotCount + 1
                                    End If
                                Case "体力"
                                    If Not hasStamina And slotCount < 7 Then
                                        hasStamina = True
                                        slotCount = slotCount + 1
                                    End If
                                Case "力"
                                    If Not hasPower And slotCount < 7 Then
                                        hasPower = True
                                        slotCount = slotCount + 1
                                    End If
                                Case "器用さ"
                                    If Not hasDexterity And slotCount < 7 Then
                                        hasDexterity = True
                                        slotCount = slotCount + 1
                                    End If
                                Case "素早さ"
                                    If Not hasSpeed And slotCount < 7 Then
                                        hasSpeed = True
                                        slotCount = slotCount + 1
                                    End If
                                Case "精神"
                                    If Not hasSpirit And slotCount < 7 Then
                                        hasSpirit = True
                                        slotCount = slotCount + 1
                                    End If
                            End Select
                            idx = idx + 3
                        Else
                            If ratios(idx + 1) < 0.5 Then
                                resistName = 耐性テーブル(CStr(Int(ratios(idx + 2) * 3) + 1))
                                Select Case resistName
                                    Case "火耐性"
                                        If Not hasFireResist And slotCount < 7 Then
                                            hasFireResist = True
                                            slotCount = slotCount + 1
                                        End If
                                    Case "電耐性"
                                        If Not hasElectricResist And slotCount < 7 Then
                                            hasElectricResist = True
                                            slotCount = slotCount + 1
                                        End If
                                    Case "光耐性"
                                        If Not hasLightResist And slotCount < 7 Then
                                            hasLightResist = True
                                            slotCount = slotCount + 1
                                        End If
                                End Select
                                idx = idx + 4
                            Else
                                If ratios(idx + 2) < 0.5 Then
                                    If Not skillAdded Then
                                        If chosenSkill = "" And slotCount < 7 Then
                                            skillName = スキルテーブル(CStr(Int(ratios(idx + 3) * 21) + 1))
                                            chosenSkill = skillName
                                            slotCount = slotCount + 1
                                        End If
                                        idx = idx + 4
                                        skillAdded = True
                                    Else
                                        idx = idx + 4
                                    End If
                                Else
                                    statusName = ステータステーブル(CStr(Int(ratios(idx + 3) * 100)))
                                    Select Case statusName
                                        Case "HP"
                                            If Not hasHP And slotCount < 7 Then
                                                hasHP = True
                                                slotCount = slotCount + 1
                                            End If
                                        Case "SP"
                                            If Not hasSP And slotCount < 7 Then
                                                hasSP = True
                                                slotCount = slotCount + 1
                                            End If
                                        Case "体力"
                                            If Not hasStamina And slotCount < 7 Then
                                                hasStamina = True
                                                slotCount = slotCount + 1
                                            End If
                                        Case "力"
                                            If Not hasPower And slotCount < 7 Then
                                                hasPower = True
                                                slotCount = slotCount + 1
                                            End If
                                        Case "器用さ"
                                            If Not hasDexterity And slotCount < 7 Then
                                                hasDexterity = True
                                                slotCount = slotCount + 1
                                            End If
                                        Case "素早さ"
                                            If Not hasSpeed And slotCount < 7 Then
                                                hasSpeed = True
                                                slotCount = slotCount + 1
                                            End If
                                        Case "精神"
                                            If Not hasSpirit And slotCount < 7 Then
                                                hasSpirit = True
                                                slotCount = slotCount + 1
                                            End If
                                    End Select
                                    idx = idx + 5
                                End If
                            End If
                        End If
                        ' The tightening reads ratios(startIdx), which here is the curry pot's own
                        ' quality roll. The thresholds that drop depend on this item's quality,
                        ' not on the previous item's.
                        If bonusIndex >= 1 Then
                            If ratios(bonusIndex) < thresholds(bonusCount + 1) Then
                                If ratios(bonusIndex) < bonusLimit Then
                                    bonusLimit = bonusLimit - 0.05
                                    If ratios(startIdx) >= 0.035 Then
                                        thresholds(2) = thresholds(2) - 0.05
                                        thresholds(3) = thresholds(3) - 0.05
                                        thresholds(4) = thresholds(4) - 0.05
                                        thresholds(5) = thresholds(5) - 0.05
                                        thresholds(6) = thresholds(6) - 0.05
                                    End If
                                    If ratios(startIdx) >= 0.005 And ratios(startIdx) < 0.035 Then
                                        thresholds(3) = thresholds(3) - 0.05
                                        thresholds(4) = thresholds(4) - 0.05
                                        thresholds(5) = thresholds(5) - 0.05
                                        thresholds(6) = thresholds(6) - 0.05
                                    End If
                                    If ratios(startIdx) < 0.005 Then
                                        thresholds(4) = thresholds(4) - 0.05
                                        thresholds(5) = thresholds(5) - 0.05
                                        thresholds(6) = thresholds(6) - 0.05
                                    End If
                                End If
                            End If
                        End If
                        bonusCount = bonusCount + 1
                        If bonusCount = 6 Then
                            ' If the pot is granted all six bonuses, startIdx becomes the value
                            ' after its last increase pair. Otherwise the failing roll sets it in
                            ' the Else branch.
                            startIdx = idx + 1
                            idx = 138
                        End If
                    Else
                        startIdx = idx + 1
                        idx = 138
                    End If
                Next
                ' Same per-item reset as the two items before. The quality block below depends on
                ' the startIdx left by the curry pot walk.
                bonusCount = 0
                bonusLimit = 0.36
                skillAdded = False
                hasHP = True
                hasSP = True
                hasStamina = False
                hasPower = False
                hasDexterity = False
                hasSpeed = False
                hasSpirit = False
                hasFireResist = False
                hasElectricResist = False
                hasLightResist = False
                chosenSkill = ""
                slotCount = 4
                If ratios(startIdx) >= 0.035 Then
                    thresholds(1) = 1
                    thresholds(2) = 0.36
                    thresholds(3) = 0.36
                    thresholds(4) = 0.36
                    thresholds(5) = 0.36
                    thresholds(6) = 0.36
                End If
                If ratios(startIdx) >= 0.005 And ratios(startIdx) < 0.035 Then
                    thresholds(1) = 1
                    thresholds(2) = 1
                    thresholds(3) = 0.36
                    thresholds(4) = 0.36
                    thresholds(5) = 0.36
                    thresholds(6) = 0.36
                End If
                If ratios(startIdx) < 0.005 Then
                    thresholds(1) = 1
                    thresholds(2) = 1
                    thresholds(3) = 1
                    thresholds(4) = 0.36
                    thresholds(5) = 0.36
                    thresholds(6) = 0.36
                End If
                ' The same quality filter is applied to the first aid kit. Passing it is the
                ' last condition for a candidate.
                Select Case 救急キットComboBox.SelectedIndex
                    Case 0
                        If ratios(startIdx) >= 0.005 Then
                            GoTo 次の消費
                        End If
                    Case 1
                        If ratios(startIdx) >= 0.035 Then
                            GoTo 次の消費
                        End If
                    Case 2
                End Select
                For idx = startIdx + 1 To 138
                    If ratios(idx) < thresholds(bonusCount + 1) Then
                        If ratios(idx) < bonusLimit Then
                            bonusIndex = idx
                        Else
                            bonusIndex = 0
                        End If
                        idx = idx + 1
                        If ratios(idx) < 0.4 Then
                            statusName = ステータステーブル(CStr(Int(ratios(idx + 1) * 100)))
                            Select Case statusName
                                Case "HP"
                                    If Not hasHP And slotCount < 7 Then
                                        hasHP = True
                                        slotCount = slotCount + 1
                                    End If
                                Case "SP"
                                    If Not hasSP And slotCount < 7 Then
                                        hasSP = True
                                        slotCount = slotCount + 1
                                    End If
                                Case "体力"
                                    If Not hasStamina And slotCount < 7 Then
                                        hasStamina = True
                                        slotCount = slotCount + 1
                                    End If
                                Case "力"
                                    If Not hasPower And slotCount < 7 Then
                                        hasPower = True
                                        slotCount = slotCount + 1
                                    End If
                                Case "器用さ"
                                    If Not hasDexterity And slotCount < 7 Then
                                        hasDexterity = True
                                        slotCount = slotCount + 1
                                    End If
                                Case "素早さ"
                                    If Not hasSpeed And slotCount < 7 Then
                                        hasSpeed = True
                                        slotCount = slotCount + 1
                                    End If
                                Case "精神"
                                    If Not hasSpirit And slotCount < 7 Then
                                        hasSpirit = True
                                        slotCount = slotCount + 1
                                    End If
                            End Select
                            idx = idx + 3
                        Else
                            If ratios(idx + 1) < 0.5 Then
                                resistName = 耐性テーブル(CStr(Int(ratios(idx + 2) * 3) + 1))
                                Select Case resistName
                                    Case "火耐性"
                                        If Not hasFireResist And slotCount < 7 Then
                                            hasFireResist = True
                                            slotCount = slotCount + 1
                                        End If
                                    Case "電耐性"
                                        If Not hasElectricResist And slotCount < 7 Then
                                            hasElectricResist = True
                                            slotCount = slotCount + 1
                                        End If
                                    Case "光耐性"
                                        If Not hasLightResist And slotCount < 7 Then
                                            hasLightResist = True
                                            slotCount = slotCount + 1
                                        End If
                                End Select
                                idx = idx + 4
                            Else
                                If ratios(idx + 2) < 0.5 Then
                                    If Not skillAdded Then
                                        If chosenSkill = "" And slotCount < 7 Then
                                            skillName = スキルテーブル(CStr(Int(ratios(idx + 3) * 21) + 1))
                                            chosenSkill = skillName
                                            slotCount = slotCount + 1
                                        End If
                                        idx = idx + 4
                                        skillAdded = True
                                    Else
                                        idx = idx + 4
                                    End If
                                Else
                                    statusName = ステータステーブル(CStr(Int(ratios(idx + 3) * 100)))
                                    Select Case statusName
                                        Case "HP"
                                            If Not hasHP And slotCount < 7 Then
                                                hasHP = True
                                                slotCount = slotCount + 1
                                            End If
                                        Case "SP"
                                            If Not hasSP And slotCount < 7 Then
                                                hasSP = True
                                                slotCount = slotCount + 1
                                            End If
                                        Case "体力"
                                            If Not hasStamina And slotCount < 7 Then
                                                hasStamina = True
                                                slotCount = slotCount + 1
                                            End If
                                        Case "力"
                                            If Not hasPower And slotCount < 7 Then
                                                hasPower = True
                                                slotCount = slotCount + 1
                                            End If
                                        Case "器用さ"
                                            If Not hasDexterity And slotCount < 7 Then
                                                hasDexterity = True
                                                slotCount = slotCount + 1
                                            End If
                                        Case "素早さ"
                                            If Not hasSpeed And slotCount < 7 Then
                                                hasSpeed = True
                                                slotCount = slotCount + 1
                                            End If
                                        Case "精神"
                                            If Not hasSpirit And slotCount < 7 Then
                                                hasSpirit = True
                                                slotCount = slotCount + 1
                                            End If
                                    End Select
                                    idx = idx + 5
                                End If
                            End If
                        End If
                        If bonusIndex >= 1 Then
                            If ratios(bonusIndex) < thresholds(bonusCount + 1) Then
                                If ratios(bonusIndex) < bonusLimit Then
                                    bonusLimit = bonusLimit - 0.05
                                    If ratios(startIdx) >= 0.035 Then
                                        thresholds(2) = thresholds(2) - 0.05
                                        thresholds(3) = thresholds(3) - 0.05
                                        thresholds(4) = thresholds(4) - 0.05
                                        thresholds(5) = thresholds(5) - 0.05
                                        thresholds(6) = thresholds(6) - 0.05
                                    End If
                                    If ratios(startIdx) >= 0.005 And ratios(startIdx) < 0.035 Then
                                        thresholds(3) = thresholds(3) - 0.05
                                        thresholds(4) = thresholds(4) - 0.05
                                        thresholds(5) = thresholds(5) - 0.05
                                        thresholds(6) = thresholds(6) - 0.05
                                    End If
                                    If ratios(startIdx) < 0.005 Then
                                        thresholds(4) = thresholds(4) - 0.05
                                        thresholds(5) = thresholds(5) - 0.05
                                        thresholds(6) = thresholds(6) - 0.05
                                    End If
                                End If
                            End If
                        End If
                        bonusCount = bonusCount + 1
                        If bonusCount = 6 Then
                            ' This is the last item, so startIdx is not needed afterwards and
                            ' is left as it was.
                            idx = 138
                        End If
                    Else
                        idx = 138
                    End If
                Next
                ' Reaching this line means all three quality filters passed. The slot counts
                ' and chosen stats gathered in the passes above do not reject a candidate.
                candidateCount = candidateCount + 1
                Me.Text = "乱数候補数" & candidateCount
                ' The starting seed is padded to sixteen hex digits in the same way as the history
                ' entries, then split into two halves for printing.
                hexText = Hex(initialSeed)
                seedHex = ""
                If hexText = "0" Then
                    seedHex = "0000000000000000"
                Else
                    For padIndex = 1 To 16 - Len(hexText)
                        seedHex &= "0"

                        Application.DoEvents()

                    Next
                    seedHex &= Hex(initialSeed)
                End If
                ' Each candidate block starts with its number, a fixed caption, and the simulated
                ' start time as unpadded numbers, so 12:05:07 prints as 12:5:7.
                result = result & "◆乱数候補" & candidateCount & vbCrLf
                result = result & "◆合成物 ファイル作成時の各仲間の初期装備" & vbCrLf
                result = result & "◆起動時刻 " & searchHour & ":" & searchMinute & ":" & searchSecond & vbCrLf
                ' Mid from position 9 for 16 characters returns only the remaining 8, so the
                ' seed prints as two 8-digit halves.
                result = result & "◆初期seed " & Mid(seedHex, 1, 8) & " " & Mid(seedHex, 9, 16) & vbCrLf
                ' The offset is printed as entered. The step counts below are expressed relative
                ' to it.
                result = result & "◆オフセット " & 詳細検索オフセットNumericUpDown.Value & vbCrLf
                ' Only the non-empty entries among indexes 1 to 10 are written, each on its own
                ' line.
                For idx = 1 To 10
                    If extraLines(idx) <> "" Then
                        result = result & extraLines(idx) & vbCrLf

                        Application.DoEvents()

                    End If
                Next
                ' All 138 values are formatted for every candidate, although the listing prints
                ' only the positions that the display walks visit.
                For idx = 1 To 138
                    hexText = Hex(rawValues(idx))
                    hexValues(idx) = ""
                    If hexText = "0" Then
                        hexValues(idx) = "0000000000000000"
                    Else
                        For padIndex = 1 To 16 - Len(hexText)
                            hexValues(idx) &= "0"
                        Next
                        hexValues(idx) &= Hex(rawValues(idx))
                    End If

                    Application.DoEvents()

                Next
                result = result & "◆起動後最初のオート命名 " & firstNaming & vbCrLf
                ' Steps from the starting seed to rawValues(1) are offset + consumed − 1. With
                ' offset 3 and consumed 20, that prints 22.
                result = result & "◆初期seedからの目標乱数まで " & 詳細検索オフセットNumericUpDown.Value + consumed - 1 & vbCrLf
                ' Splits consumed − 1 into whole offsets plus a remainder. Consumed 20 with
                ' offset 3 prints 19 as 3 × 6 + 1. An offset of 0 takes its own branch, which
                ' keeps the division and Mod from dividing by zero.
                If 詳細検索オフセットNumericUpDown.Value = 0 Then
                    result = result & "◆初期seedからの事前消費乱数 " & consumed - 1 & " (オフセット消費×0＋" & consumed - 1 & ")" & vbCrLf
                Else
                    ' Int floors the floating division and Mod gives the remainder, so the printed
                    ' quotient × offset + remainder always adds up to consumed − 1.
                    result = result & "◆初期seedからの事前消費乱数 " & consumed - 1 & " (オフセット消費×" & Int((consumed - 1) / 詳細検索オフセットNumericUpDown.Value) & "＋" & (consumed - 1) Mod 詳細検索オフセットNumericUpDown.Value & ")" & vbCrLf
                End If
                ' Example: naming numbers 1, 1, 37, 37, 52 from the starting seed onward. The
                ' first two match lastNaming, 37 counts once and 52 counts again, so namingCount
                ' is 2 and the line prints 1.
                result = result & "◆初期seedからのオート命名連打の場合 " & namingCount - 1 & "回" & vbCrLf
                ' Prints history entries 5 to 14, oldest first, numbered 1 to 10. These are
                ' the ten values before the current seed, which sits in entry 15 and is left
                ' out.
                For idx = 5 To 14
                    ' Each history line numbers its entry as idx − 4, so entry 5 prints as 1 and
                    ' entry 14 as 10. The line ends with the repeat mark set when that value
                    ' entered the window.
                    result = result & Mid(historyHex(idx), 1, 8) & " " & Mid(historyHex(idx), 9, 16) & " " & Format(historyRatio(idx), "0.000000000000000") & " オフセット消費前のオート命名" & idx - 4 & " " & オート命名(CStr(Int(historyRatio(idx) * 100) + 1)) & historyMark(idx) & vbCrLf
                Next
                result = result & "◆オフセット" & 詳細検索オフセットNumericUpDown.Value & "回消費" & vbCrLf
                ' The three item headers appear in the same order as the filter passes, and each
                ' display block follows its header.
                result = result & "■堤の爆弾教本" & vbCrLf
                ' The display passes reset only bonusCount, bonusLimit and skillAdded. They do not
                ' track slots or kind flags, so the listing shows each roll's outcome without
                ' reference to slot count.
                bonusCount = 0
                bonusLimit = 0.36
                skillAdded = False
                ' The display pass restarts at value 1 and recomputes startIdx, repeating the
                ' filter passes' consumption while writing each value it reads.
                startIdx = 1
                ' The thresholds are rebuilt from rawValues(1) in the same way as the filter pass,
                ' because the filter passes left them in the state of the last item.
                If ratios(startIdx) >= 0.035 Then
                    thresholds(1) = 1
                    thresholds(2) = 0.36
                    thresholds(3) = 0.36
                    thresholds(4) = 0.36
                    thresholds(5) = 0.36
                    thresholds(6) = 0.36
                End If
                If ratios(startIdx) >= 0.005 And ratios(startIdx) < 0.035 Then
                    thresholds(1) = 1
                    thresholds(2) = 1
                    thresholds(3) = 0.36
                    thresholds(4) = 0.36
                    thresholds(5) = 0.36
                    thresholds(6) = 0.36
                End If
                If ratios(startIdx) < 0.005 Then
                    thresholds(1) = 1
                    thresholds(2) = 1
                    thresholds(3) = 1
                    thresholds(4) = 0.36
                    thresholds(5) = 0.36
                    thresholds(6) = 0.36
                End If
                ' Exactly one of these three lines is written. The ranges below 0.005, 0.005
                ' to under 0.035, and 0.035 and above cover every ratio once.
                If ratios(startIdx) < 0.005 Then
                    ' The quality line has the same leading columns as the bonus lines. It ends
                    ' with MP, HQ or 普通, using the same bounds as the filter.
                    result = result & Mid(hexValues(startIdx), 1, 8) & " " & Mid(hexValues(startIdx), 9, 16) & " " & Format(ratios(startIdx), "0.000000000000000") & " 消費" & startIdx & " " & オート命名(CStr(Int(ratios(startIdx) * 100) + 1)) & marks(startIdx) & " クオリティ判定 MP" & vbCrLf
                End If
                If ratios(startIdx) >= 0.005 And ratios(startIdx) < 0.035 Then
                    result = result & Mid(hexValues(startIdx), 1, 8) & " " & Mid(hexValues(startIdx), 9, 16) & " " & Format(ratios(startIdx), "0.000000000000000") & " 消費" & startIdx & " " & オート命名(CStr(Int(ratios(startIdx) * 100) + 1)) & marks(startIdx) & " クオリティ判定 HQ" & vbCrLf
                End If
                If ratios(startIdx) >= 0.035 Then
                    result = result & Mid(hexValues(startIdx), 1, 8) & " " & Mid(hexValues(startIdx), 9, 16) & " " & Format(ratios(startIdx), "0.000000000000000") & " 消費" & startIdx & " " & オート命名(CStr(Int(ratios(startIdx) * 100) + 1)) & marks(startIdx) & " クオリティ判定 普通" & vbCrLf
                End If
                ' From here each display walk mirrors its filter pass and adds only the result
                ' lines. The idx steps must stay identical for the printed positions to match.
                For idx = startIdx + 1 To 138
                    If ratios(idx) < thresholds(bonusCount + 1) Then
                        If ratios(idx) < bonusLimit Then
                            bonusIndex = idx
                        Else
                            bonusIndex = 0
                        End If
                        ' Each line gives the value as two 8-digit hex halves, the ratio to 15
                        ' places, the step number, the auto-name for that value, and the
                        ' decision the value drove.
                        result = result & Mid(hexValues(idx), 1, 8) & " " & Mid(hexValues(idx), 9, 16) & " " & Format(ratios(idx), "0.000000000000000") & " 消費" & idx & " " & オート命名(CStr(Int(ratios(idx) * 100) + 1)) & marks(idx) & " 消費" & idx & "<" & thresholds(bonusCount + 1) & " 追加ボーナス" & bonusCount + 1 & vbCrLf
                        ' After the bonus line, idx moves to the type roll. Each branch below
                        ' prints one line for every value it consumes, in position order.
                        idx = idx + 1
                        If ratios(idx) < 0.4 Then
                            ' The early status branch prints four lines: the type roll, the table
                            ' value with its name, and the two values averaged for the increase.
                            result = result & Mid(hexValues(idx), 1, 8) & " " & Mid(hexValues(idx), 9, 16) & " " & Format(ratios(idx), "0.000000000000000") & " 消費" & idx & " " & オート命名(CStr(Int(ratios(idx) * 100) + 1)) & marks(idx) & " 消費" & idx & "<0.4 ステータス付加" & vbCrLf
                            statusName = ステータステーブル(CStr(Int(ratios(idx + 1) * 100)))
                            result = result & Mid(hexValues(idx + 1), 1, 8) & " " & Mid(hexValues(idx + 1), 9, 16) & " " & Format(ratios(idx + 1), "0.000000000000000") & " 消費" & idx + 1 & " " & オート命名(CStr(Int(ratios(idx + 1) * 100) + 1)) & marks(idx + 1) & " " & statusName & vbCrLf
                            ' The stat increase is printed as the mean of two consecutive
                            ' values. Ratios of 0.20 and 0.60 print Ave0.400000000000000.
                            result = result & Mid(hexValues(idx + 2), 1, 8) & " " & Mid(hexValues(idx + 2), 9, 16) & " " & Format(ratios(idx + 2), "0.000000000000000") & " 消費" & idx + 2 & " " & オート命名(CStr(Int(ratios(idx + 2) * 100) + 1)) & marks(idx + 2) & " Ave" & Format((ratios(idx + 2) + ratios(idx + 3)) / 2, "0.000000000000000") & vbCrLf
                            result = result & Mid(hexValues(idx + 3), 1, 8) & " " & Mid(hexValues(idx + 3), 9, 16) & " " & Format(ratios(idx + 3), "0.000000000000000") & " 消費" & idx + 3 & " " & オート命名(CStr(Int(ratios(idx + 3) * 100) + 1)) & marks(idx + 3) & " 上昇幅(消費" & idx + 2 & "と消費" & idx + 3 & "のAve)" & vbCrLf
                            idx = idx + 3
                        Else
                            ' A type roll of 0.4 or above is printed as 次へ before the next value
                            ' is examined.
                            result = result & Mid(hexValues(idx), 1, 8) & " " & Mid(hexValues(idx), 9, 16) & " " & Format(ratios(idx), "0.000000000000000") & " 消費" & idx & " " & オート命名(CStr(Int(ratios(idx) * 100) + 1)) & marks(idx) & " 消費" & idx & ">=0.4 次へ" & vbCrLf
                            If ratios(idx + 1) < 0.5 Then
                                ' The resistance branch prints five lines in all, from the type
                                ' roll through the second value of its increase pair.
                                result = result & Mid(hexValues(idx + 1), 1, 8) & " " & Mid(hexValues(idx + 1), 9, 16) & " " & Format(ratios(idx + 1), "0.000000000000000") & " 消費" & idx + 1 & " " & オート命名(CStr(Int(ratios(idx + 1) * 100) + 1)) & marks(idx + 1) & " 消費" & idx + 1 & "<0.5 耐性付加" & vbCrLf
                                resistName = 耐性テーブル(CStr(Int(ratios(idx + 2) * 3) + 1))
                                result = result & Mid(hexValues(idx + 2), 1, 8) & " " & Mid(hexValues(idx + 2), 9, 16) & " " & Format(ratios(idx + 2), "0.000000000000000") & " 消費" & idx + 2 & " " & オート命名(CStr(Int(ratios(idx + 2) * 100) + 1)) & marks(idx + 2) & " " & resistName & vbCrLf
                                result = result & Mid(hexValues(idx + 3), 1, 8) & " " & Mid(hexValues(idx + 3), 9, 16) & " " & Format(ratios(idx + 3), "0.000000000000000") & " 消費" & idx + 3 & " " & オート命名(CStr(Int(ratios(idx + 3) * 100) + 1)) & marks(idx + 3) & " Ave" & Format((ratios(idx + 3) + ratios(idx + 4)) / 2, "0.000000000000000") & vbCrLf
                                result = result & Mid(hexValues(idx + 4), 1, 8) & " " & Mid(hexValues(idx + 4), 9, 16) & " " & Format(ratios(idx + 4), "0.000000000000000") & " 消費" & idx + 4 & " " & オート命名(CStr(Int(ratios(idx + 4) * 100) + 1)) & marks(idx + 4) & " 上昇幅(消費" & idx + 3 & "と消費" & idx + 4 & "のAve)" & vbCrLf
                                idx = idx + 4
                            Else
                                ' A resistance roll of 0.5 or above also prints as 次へ, and the
                                ' third value then decides between skill and late status.
                                result = result & Mid(hexValues(idx + 1), 1, 8) & " " & Mid(hexValues(idx + 1), 9, 16) & " " & Format(ratios(idx + 1), "0.000000000000000") & " 消費" & idx + 1 & " " & オート命名(CStr(Int(ratios(idx + 1) * 100) + 1)) & marks(idx + 1) & " 消費" & idx + 1 & ">=0.5 次へ" & vbCrLf
                                If ratios(idx + 2) < 0.5 Then
                                    ' For the listed selections, every skill roll is printed
                                    ' as a duplicate. The roll consumes the same four extra
                                    ' values either way, so startIdx still matches the filter
                                    ' passes, which do not check this list.
                                    Select Case 合成物選択ComboBox.SelectedIndex
                                        ' skillAdded is reset only at the start of each item's
                                        ' display. Once set here, it stays set for the rest of
                                        ' that item.
                                        Case 78, 81, 84, 85, 87, 88, 89, 90, 91, 99, 101, 107, 109, 110, 114, 117, 119, 120
                                            skillAdded = True
                                    End Select
                                    If Not skillAdded Then
                                        ' The first skill roll prints three lines: the roll, the
                                        ' skill name taken from the next value, and an increase
                                        ' line for the value after that.
                                        result = result & Mid(hexValues(idx + 2), 1, 8) & " " & Mid(hexValues(idx + 2), 9, 16) & " " & Format(ratios(idx + 2), "0.000000000000000") & " 消費" & idx + 2 & " " & オート命名(CStr(Int(ratios(idx + 2) * 100) + 1)) & marks(idx + 2) & " 消費" & idx + 2 & "<0.5 スキル付加" & vbCrLf
                                        skillName = スキルテーブル(CStr(Int(ratios(idx + 3) * 21) + 1))
                                        result = result & Mid(hexValues(idx + 3), 1, 8) & " " & Mid(hexValues(idx + 3), 9, 16) & " " & Format(ratios(idx + 3), "0.000000000000000") & " 消費" & idx + 3 & " " & オート命名(CStr(Int(ratios(idx + 3) * 100) + 1)) & marks(idx + 3) & " " & skillName & vbCrLf
                                        result = result & Mid(hexValues(idx + 4), 1, 8) & " " & Mid(hexValues(idx + 4), 9, 16) & " " & Format(ratios(idx + 4), "0.000000000000000") & " 消費" & idx + 4 & " " & オート命名(CStr(Int(ratios(idx + 4) * 100) + 1)) & marks(idx + 4) & " 上昇幅" & vbCrLf
                                        idx = idx + 4
                                        skillAdded = True
                                    Else
                                        ' A duplicate consumes the same three values but prints
                                        ' the last two as スキップ and does not read the skill table.
                                        result = result & Mid(hexValues(idx + 2), 1, 8) & " " & Mid(hexValues(idx + 2), 9, 16) & " " & Format(ratios(idx + 2), "0.000000000000000") & " 消費" & idx + 2 & " " & オート命名(CStr(Int(ratios(idx + 2) * 100) + 1)) & marks(idx + 2) & " 消費" & idx + 2 & "<0.5 スキル付加重複" & vbCrLf
                                        result = result & Mid(hexValues(idx + 3), 1, 8) & " " & Mid(hexValues(idx + 3), 9, 16) & " " & Format(ratios(idx + 3), "0.000000000000000") & " 消費" & idx + 3 & " " & オート命名(CStr(Int(ratios(idx + 3) * 100) + 1)) & marks(idx + 3) & " スキップ" & vbCrLf
                                        result = result & Mid(hexValues(idx + 4), 1, 8) & " " & Mid(hexValues(idx + 4), 9, 16) & " " & Format(ratios(idx + 4), "0.000000000000000") & " 消費" & idx + 4 & " " & オート命名(CStr(Int(ratios(idx + 4) * 100) + 1)) & marks(idx + 4) & " スキップ" & vbCrLf
                                        idx = idx + 4
                                    End If
                                Else
                                    ' The late status prints four lines, with its Ave pair at idx
                                    ' + 4 and idx + 5.
                                    result = result & Mid(hexValues(idx + 2), 1, 8) & " " & Mid(hexValues(idx + 2), 9, 16) & " " & Format(ratios(idx + 2), "0.000000000000000") & " 消費" & idx + 2 & " " & オート命名(CStr(Int(ratios(idx + 2) * 100) + 1)) & marks(idx + 2) & " 消費" & idx + 2 & ">=0.5 ステータス付加" & vbCrLf
                                    statusName = ステータステーブル(CStr(Int(ratios(idx + 3) * 100)))
                                    result = result & Mid(hexValues(idx + 3), 1, 8) & " " & Mid(hexValues(idx + 3), 9, 16) & " " & Format(ratios(idx + 3), "0.000000000000000") & " 消費" & idx + 3 & " " & オート命名(CStr(Int(ratios(idx + 3) * 100) + 1)) & marks(idx + 3) & " " & statusName & vbCrLf
                                    result = result & Mid(hexValues(idx + 4), 1, 8) & " " & Mid(hexValues(idx + 4), 9, 16) & " " & Format(ratios(idx + 4), "0.000000000000000") & " 消費" & idx + 4 & " " & オート命名(CStr(Int(ratios(idx + 4) * 100) + 1)) & marks(idx + 4) & " Ave" & Format((ratios(idx + 4) + ratios(idx + 5)) / 2, "0.000000000000000") & vbCrLf
                                    result = result & Mid(hexValues(idx + 5), 1, 8) & " " & Mid(hexValues(idx + 5), 9, 16) & " " & Format(ratios(idx + 5), "0.000000000000000") & " 消費" & idx + 5 & " " & オート命名(CStr(Int(ratios(idx + 5) * 100) + 1)) & marks(idx + 5) & " 上昇幅(消費" & idx + 4 & "と消費" & idx + 5 & "のAve)" & vbCrLf
                                    idx = idx + 5
                                End If
                            End If
                        End If
                        If bonusIndex >= 1 Then
                            If ratios(bonusIndex) < thresholds(bonusCount + 1) Then
                                If ratios(bonusIndex) < bonusLimit Then
                                    bonusLimit = bonusLimit - 0.05
                                    If ratios(startIdx) >= 0.035 Then
                                        thresholds(2) = thresholds(2) - 0.05
                                        thresholds(3) = thresholds(3) - 0.05
                                        thresholds(4) = thresholds(4) - 0.05
                                        thresholds(5) = thresholds(5) - 0.05
                                        thresholds(6) = thresholds(6) - 0.05
                                    End If
                                    If ratios(startIdx) >= 0.005 And ratios(startIdx) < 0.035 Then
                                        thresholds(3) = thresholds(3) - 0.05
                                        thresholds(4) = thresholds(4) - 0.05
                                        thresholds(5) = thresholds(5) - 0.05
                                        thresholds(6) = thresholds(6) - 0.05
                                    End If
                                    If ratios(startIdx) < 0.005 Then
                                        thresholds(4) = thresholds(4) - 0.05
                                        thresholds(5) = thresholds(5) - 0.05
                                        thresholds(6) = thresholds(6) - 0.05
                                    End If
                                End If
                            End If
                        End If
                        bonusCount = bonusCount + 1
                        If bonusCount = 6 Then
                            startIdx = idx + 1
                            idx = 138
                        End If
                    Else
                        ' The failing roll's line shows the threshold for the bonus number it did
                        ' not reach, followed by 合成終了.
                        result = result & Mid(hexValues(idx), 1, 8) & " " & Mid(hexValues(idx), 9, 16) & " " & Format(ratios(idx), "0.000000000000000") & " 消費" & idx & " " & オート命名(CStr(Int(ratios(idx) * 100) + 1)) & marks(idx) & " 消費" & idx & ">=" & thresholds(bonusCount + 1) & " 合成終了" & vbCrLf
                        startIdx = idx + 1
                        idx = 138
                    End If
                Next
                ' Starts at the startIdx left by the bomb textbook display, matching the curry
                ' pot filter pass.
                result = result & "■村山のカレーなべ" & vbCrLf
                bonusCount = 0
                bonusLimit = 0.36
                skillAdded = False
                If ratios(startIdx) >= 0.035 Then
                    thresholds(1) = 1
                    thresholds(2) = 0.36
                    thresholds(3) = 0.36
                    thresholds(4) = 0.36
                    thresholds(5) = 0.36
                    thresholds(6) = 0.36
                End If
                If ratios(startIdx) >= 0.005 And ratios(startIdx) < 0.035 Then
                    thresholds(1) = 1
                    thresholds(2) = 1
                    thresholds(3) = 0.36
                    thresholds(4) = 0.36
                    thresholds(5) = 0.36
                    thresholds(6) = 0.36
                End If
                If ratios(startIdx) < 0.005 Then
                    thresholds(1) = 1
                    thresholds(2) = 1
                    thresholds(3) = 1
                    thresholds(4) = 0.36
                    thresholds(5) = 0.36
                    thresholds(6) = 0.36
                End If
                If ratios(startIdx) < 0.005 Then
                    result = result & Mid(hexValues(startIdx), 1, 8) & " " & Mid(hexValues(startIdx), 9, 16) & " " & Format(ratios(startIdx), "0.000000000000000") & " 消費" & startIdx & " " & オート命名(CStr(Int(ratios(startIdx) * 100) + 1)) & marks(startIdx) & " クオリティ判定 MP" & vbCrLf
                End If
                If ratios(startIdx) >= 0.005 And ratios(startIdx) < 0.035 Then
                    result = result & Mid(hexValues(startIdx), 1, 8) & " " & Mid(hexValues(startIdx), 9, 16) & " " & Format(ratios(startIdx), "0.000000000000000") & " 消費" & startIdx & " " & オート命名(CStr(Int(ratios(startIdx) * 100) + 1)) & marks(startIdx) & " クオリティ判定 HQ" & vbCrLf
                End If
                If ratios(startIdx) >= 0.035 Then
                    result = result & Mid(hexValues(startIdx), 1, 8) & " " & Mid(hexValues(startIdx), 9, 16) & " " & Format(ratios(startIdx), "0.000000000000000") & " 消費" & startIdx & " " & オート命名(CStr(Int(ratios(startIdx) * 100) + 1)) & marks(startIdx) & " クオリティ判定 普通" & vbCrLf
                End If
                For idx = startIdx + 1 To 138
                    If ratios(idx) < thresholds(bonusCount + 1) Then
                        If ratios(idx) < bonusLimit Then
                            bonusIndex = idx
                        Else
                            bonusIndex = 0
                        End If
                        result = result & Mid(hexValues(idx), 1, 8) & " " & Mid(hexValues(idx), 9, 16) & " " & Format(ratios(idx), "0.000000000000000") & " 消費" & idx & " " & オート命名(CStr(Int(ratios(idx) * 100) + 1)) & marks(idx) & " 消費" & idx & "<" & thresholds(bonusCount + 1) & " 追加ボーナス" & bonusCount + 1 & vbCrLf
                        idx = idx + 1
                        If ratios(idx) < 0.4 Then
                            result = result & Mid(hexValues(idx), 1, 8) & " " & Mid(hexValues(idx), 9, 16) & " " & Format(ratios(idx), "0.000000000000000") & " 消費" & idx & " " & オート命名(CStr(Int(ratios(idx) * 100) + 1)) & marks(idx) & " 消費" & idx & "<0.4 ステータス付加" & vbCrLf
                            statusName = ステータステーブル(CStr(Int(ratios(idx + 1) * 100)))
                            result = result & Mid(hexValues(idx + 1), 1, 8) & " " & Mid(hexValues(idx + 1), 9, 16) & " " & Format(ratios(idx + 1), "0.000000000000000") & " 消費" & idx + 1 & " " & オート命名(CStr(Int(ratios(idx + 1) * 100) + 1)) & marks(idx + 1) & " " & statusName & vbCrLf
                            result = result & Mid(hexValues(idx + 2), 1, 8) & " " & Mid(hexValues(idx + 2), 9, 16) & " " & Format(ratios(idx + 2), "0.000000000000000") & " 消費" & idx + 2 & " " & オート命名(CStr(Int(ratios(idx + 2) * 100) + 1)) & marks(idx + 2) & " Ave" & Format((ratios(idx + 2) + ratios(idx + 3)) / 2, "0.000000000000000") & vbCrLf
                            result = result & Mid(hexValues(idx + 3), 1, 8) & " " & Mid(hexValues(idx + 3), 9, 16) & " " & Format(ratios(idx + 3), "0.000000000000000") & " 消費" & idx + 3 & " " & オート命名(CStr(Int(ratios(idx + 3) * 100) + 1)) & marks(idx + 3) & " 上昇幅(消費" & idx + 2 & "と消費" & idx + 3 & "のAve)" & vbCrLf
                            idx = idx + 3
                        Else
                            result = result & Mid(hexValues(idx), 1, 8) & " " & Mid(hexValues(idx), 9, 16) & " " & Format(ratios(idx), "0.000000000000000") & " 消費" & idx & " " & オート命名(CStr(Int(ratios(idx) * 100) + 1)) & marks(idx) & " 消費" & idx & ">=0.4 次へ" & vbCrLf
                            If ratios(idx + 1) < 0.5 Then
                                result = result & Mid(hexValues(idx + 1), 1, 8) & " " & Mid(hexValues(idx + 1), 9, 16) & " " & Format(ratios(idx + 1), "0.000000000000000") & " 消費" & idx + 1 & " " & オート命名(CStr(Int(ratios(idx + 1) * 100) + 1)) & marks(idx + 1) & " 消費" & idx + 1 & "<0.5 耐性付加" & vbCrLf
                                resistName = 耐性テーブル(CStr(Int(ratios(idx + 2) * 3) + 1))
                                result = result & Mid(hexValues(idx + 2), 1, 8) & " " & Mid(hexValues(idx + 2), 9, 16) & " " & Format(ratios(idx + 2), "0.000000000000000") & " 消費" & idx + 2 & " " & オート命名(CStr(Int(ratios(idx + 2) * 100) + 1)) & marks(idx + 2) & " " & resistName & vbCrLf
                                result = result & Mid(hexValues(idx + 3), 1, 8) & " " & Mid(hexValues(idx + 3), 9, 16) & " " & Format(ratios(idx + 3), "0.000000000000000") & " 消費" & idx + 3 & " " & オート命名(CStr(Int(ratios(idx + 3) * 100) + 1)) & marks(idx + 3) & " Ave" & Format((ratios(idx + 3) + ratios(idx + 4)) / 2, "0.000000000000000") & vbCrLf
                                result = result & Mid(hexValues(idx + 4), 1, 8) & " " & Mid(hexValues(idx + 4), 9, 16) & " " & Format(ratios(idx + 4), "0.000000000000000") & " 消費" & idx + 4 & " " & オート命名(CStr(Int(ratios(idx + 4) * 100) + 1)) & marks(idx + 4) & " 上昇幅(消費" & idx + 3 & "と消費" & idx + 4 & "のAve)" & vbCrLf
                                idx = idx + 4
                            Else
                                result = result & Mid(hexValues(idx + 1), 1, 8) & " " & Mid(hexValues(idx + 1), 9, 16) & " " & Format(ratios(idx + 1), "0.000000000000000") & " 消費" & idx + 1 & " " & オート命名(CStr(Int(ratios(idx + 1) * 100) + 1)) & marks(idx + 1) & " 消費" & idx + 1 & ">=0.5 次へ" & vbCrLf
                                If ratios(idx + 2) < 0.5 Then
                                    Select Case 合成物選択ComboBox.SelectedIndex
                                        Case 78, 81, 84, 85, 87, 88, 89, 90, 91, 99, 101, 107, 109, 110, 114, 117, 119, 120
                                            skillAdded = True
                                    End Select
                                    If Not skillAdded Then
                                        result = result & Mid(hexValues(idx + 2), 1, 8) & " " & Mid(hexValues(idx + 2), 9, 16) & " " & Format(ratios(idx + 2), "0.000000000000000") & " 消費" & idx + 2 & " " & オート命名(CStr(Int(ratios(idx + 2) * 100) + 1)) & marks(idx + 2) & " 消費" & idx + 2 & "<0.5 スキル付加" & vbCrLf
                                        skillName = スキルテーブル(CStr(Int(ratios(idx + 3) * 21) + 1))
                                        result = result & Mid(hexValues(idx + 3), 1, 8) & " " & Mid(hexValues(idx + 3), 9, 16) & " " & Format(ratios(idx + 3), "0.000000000000000") & " 消費" & idx + 3 & " " & オート命名(CStr(Int(ratios(idx + 3) * 100) + 1)) & marks(idx + 3) & " " & skillName & vbCrLf
                                        result = result & Mid(hexValues(idx + 4), 1, 8) & " " & Mid(hexValues(idx + 4), 9, 16) & " " & Format(ratios(idx + 4), "0.000000000000000") & " 消費" & idx + 4 & " " & オート命名(CStr(Int(ratios(idx + 4) * 100) + 1)) & marks(idx + 4) & " 上昇幅" & vbCrLf
                                        idx = idx + 4
                                        skillAdded = True
                                    Else
                                        result = result & Mid(hexValues(idx + 2), 1, 8) & " " & Mid(hexValues(idx + 2), 9, 16) & " " & Format(ratios(idx + 2), "0.000000000000000") & " 消費" & idx + 2 & " " & オート命名(CStr(Int(ratios(idx + 2) * 100) + 1)) & marks(idx + 2) & " 消費" & idx + 2 & "<0.5 スキル付加重複" & vbCrLf
                                        result = result & Mid(hexValues(idx + 3), 1, 8) & " " & Mid(hexValues(idx + 3), 9, 16) & " " & Format(ratios(idx + 3), "0.000000000000000") & " 消費" & idx + 3 & " " & オート命名(CStr(Int(ratios(idx + 3) * 100) + 1)) & marks(idx + 3) & " スキップ" & vbCrLf
                                        result = result & Mid(hexValues(idx + 4), 1, 8) & " " & Mid(hexValues(idx + 4), 9, 16) & " " & Format(ratios(idx + 4), "0.000000000000000") & " 消費" & idx + 4 & " " & オート命名(CStr(Int(ratios(idx + 4) * 100) + 1)) & marks(idx + 4) & " スキップ" & vbCrLf
                                        idx = idx + 4
                                    End If
                                Else
                                    result = result & Mid(hexValues(idx + 2), 1, 8) & " " & Mid(hexValues(idx + 2), 9, 16) & " " & Format(ratios(idx + 2), "0.000000000000000") & " 消費" & idx + 2 & " " & オート命名(CStr(Int(ratios(idx + 2) * 100) + 1)) & marks(idx + 2) & " 消費" & idx + 2 & ">=0.5 ステータス付加" & vbCrLf
                                    statusName = ステータステーブル(CStr(Int(ratios(idx + 3) * 100)))
                                    result = result & Mid(hexValues(idx + 3), 1, 8) & " " & Mid(hexValues(idx + 3), 9, 16) & " " & Format(ratios(idx + 3), "0.000000000000000") & " 消費" & idx + 3 & " " & オート命名(CStr(Int(ratios(idx + 3) * 100) + 1)) & marks(idx + 3) & " " & statusName & vbCrLf
                                    result = result & Mid(hexValues(idx + 4), 1, 8) & " " & Mid(hexValues(idx + 4), 9, 16) & " " & Format(ratios(idx + 4), "0.000000000000000") & " 消費" & idx + 4 & " " & オート命名(CStr(Int(ratios(idx + 4) * 100) + 1)) & marks(idx + 4) & " Ave" & Format((ratios(idx + 4) + ratios(idx + 5)) / 2, "0.000000000000000") & vbCrLf
                                    result = result & Mid(hexValues(idx + 5), 1, 8) & " " & Mid(hexValues(idx + 5), 9, 16) & " " & Format(ratios(idx + 5), "0.000000000000000") & " 消費" & idx + 5 & " " & オート命名(CStr(Int(ratios(idx + 5) * 100) + 1)) & marks(idx + 5) & " 上昇幅(消費" & idx + 4 & "と消費" & idx + 5 & "のAve)" & vbCrLf
                                    idx = idx + 5
                                End If
                            End If
                        End If
                        ' This tightening must mirror the filter pass, because each 追加ボーナス
                        ' line prints the threshold it produces.
                        If bonusIndex >= 1 Then
                            If ratios(bonusIndex) < thresholds(bonusCount + 1) Then
                                If ratios(bonusIndex) < bonusLimit Then
                                    bonusLimit = bonusLimit - 0.05
                                    If ratios(startIdx) >= 0.035 Then
                                        thresholds(2) = thresholds(2) - 0.05
                                        thresholds(3) = thresholds(3) - 0.05
                                        thresholds(4) = thresholds(4) - 0.05
                                        thresholds(5) = thresholds(5) - 0.05
                                        thresholds(6) = thresholds(6) - 0.05
                                    End If
                                    If ratios(startIdx) >= 0.005 And ratios(startIdx) < 0.035 Then
                                        thresholds(3) = thresholds(3) - 0.05
                                        thresholds(4) = thresholds(4) - 0.05
                                        thresholds(5) = thresholds(5) - 0.05
                                        thresholds(6) = thresholds(6) - 0.05
                                    End If
                                    If ratios(startIdx) < 0.005 Then
                                        thresholds(4) = thresholds(4) - 0.05
                                        thresholds(5) = thresholds(5) - 0.05
                                        thresholds(6) = thresholds(6) - 0.05
                                    End If
                                End If
                            End If
                        End If
                        bonusCount = bonusCount + 1
                        If bonusCount = 6 Then
                            startIdx = idx + 1
                            idx = 138
                        End If
                    Else
                        ' As in the bomb textbook listing, the failing roll is consumed, and the
                        ' next item's listing starts just after it.
                        result = result & Mid(hexValues(idx), 1, 8) & " " & Mid(hexValues(idx), 9, 16) & " " & Format(ratios(idx), "0.000000000000000") & " 消費" & idx & " " & オート命名(CStr(Int(ratios(idx) * 100) + 1)) & marks(idx) & " 消費" & idx & ">=" & thresholds(bonusCount + 1) & " 合成終了" & vbCrLf
                        startIdx = idx + 1
                        idx = 138
                    End If
                Next
                ' The first aid kit starts where the curry pot display stopped.
                result = result & "■るりかの救急キット" & vbCrLf
                bonusCount = 0
                bonusLimit = 0.36
                skillAdded = False
                If ratios(startIdx) >= 0.035 Then
                    thresholds(1) = 1
                    thresholds(2) = 0.36
                    thresholds(3) = 0.36
                    thresholds(4) = 0.36
                    thresholds(5) = 0.36
                    thresholds(6) = 0.36
                End If
                If ratios(startIdx) >= 0.005 And ratios(startIdx) < 0.035 Then
                    thresholds(1) = 1
                    thresholds(2) = 1
                    thresholds(3) = 0.36
                    thresholds(4) = 0.36
                    thresholds(5) = 0.36
                    thresholds(6) = 0.36
                End If
                If ratios(startIdx) < 0.005 Then
                    thresholds(1) = 1
                    thresholds(2) = 1
                    thresholds(3) = 1
                    thresholds(4) = 0.36
                    thresholds(5) = 0.36
                    thresholds(6) = 0.36
                End If
                If ratios(startIdx) < 0.005 Then
                    result = result & Mid(hexValues(startIdx), 1, 8) & " " & Mid(hexValues(startIdx), 9, 16) & " " & Format(ratios(startIdx), "0.000000000000000") & " 消費" & startIdx & " " & オート命名(CStr(Int(ratios(startIdx) * 100) + 1)) & marks(startIdx) & " クオリティ判定 MP" & vbCrLf
                End If
                If ratios(startIdx) >= 0.005 And ratios(startIdx) < 0.035 Then
                    result = result & Mid(hexValues(startIdx), 1, 8) & " " & Mid(hexValues(startIdx), 9, 16) & " " & Format(ratios(startIdx), "0.000000000000000") & " 消費" & startIdx & " " & オート命名(CStr(Int(ratios(startIdx) * 100) + 1)) & marks(startIdx) & " クオリティ判定 HQ" & vbCrLf
                End If
                If ratios(startIdx) >= 0.035 Then
                    result = result & Mid(hexValues(startIdx), 1, 8) & " " & Mid(hexValues(startIdx), 9, 16) & " " & Format(ratios(startIdx), "0.000000000000000") & " 消費" & startIdx & " " & オート命名(CStr(Int(ratios(startIdx) * 100) + 1)) & marks(startIdx) & " クオリティ判定 普通" & vbCrLf
                End If
                ' The kit listing walks to its end but leaves startIdx alone, since no item
                ' follows it.
                For idx = startIdx + 1 To 138
                    If ratios(idx) < thresholds(bonusCount + 1) Then
                        If ratios(idx) < bonusLimit Then
                            bonusIndex = idx
                        Else
                            bonusIndex = 0
                        End If
                        result = result & Mid(hexValues(idx), 1, 8) & " " & Mid(hexValues(idx), 9, 16) & " " & Format(ratios(idx), "0.000000000000000") & " 消費" & idx & " " & オート命名(CStr(Int(ratios(idx) * 100) + 1)) & marks(idx) & " 消費" & idx & "<" & thresholds(bonusCount + 1) & " 追加ボーナス" & bonusCount + 1 & vbCrLf
                        idx = idx + 1
                        If ratios(idx) < 0.4 Then
                            result = result & Mid(hexValues(idx), 1, 8) & " " & Mid(hexValues(idx), 9, 16) & " " & Format(ratios(idx), "0.000000000000000") & " 消費" & idx & " " & オート命名(CStr(Int(ratios(idx) * 100) + 1)) & marks(idx) & " 消費" & idx & "<0.4 ステータス付加" & vbCrLf
                            statusName = ステータステーブル(CStr(Int(ratios(idx + 1) * 100)))
                            result = result & Mid(hexValues(idx + 1), 1, 8) & " " & Mid(hexValues(idx + 1), 9, 16) & " " & Format(ratios(idx + 1), "0.000000000000000") & " 消費" & idx + 1 & " " & オート命名(CStr(Int(ratios(idx + 1) * 100) + 1)) & marks(idx + 1) & " " & statusName & vbCrLf
                            result = result & Mid(hexValues(idx + 2), 1, 8) & " " & Mid(hexValues(idx + 2), 9, 16) & " " & Format(ratios(idx + 2), "0.000000000000000") & " 消費" & idx + 2 & " " & オート命名(CStr(Int(ratios(idx + 2) * 100) + 1)) & marks(idx + 2) & " Ave" & Format((ratios(idx + 2) + ratios(idx + 3)) / 2, "0.000000000000000") & vbCrLf
                            result = result & Mid(hexValues(idx + 3), 1, 8) & " " & Mid(hexValues(idx + 3), 9, 16) & " " & Format(ratios(idx + 3), "0.000000000000000") & " 消費" & idx + 3 & " " & オート命名(CStr(Int(ratios(idx + 3) * 100) + 1)) & marks(idx + 3) & " 上昇幅(消費" & idx + 2 & "と消費" & idx + 3 & "のAve)" & vbCrLf
                            idx = idx + 3
                        Else
                            result = result & Mid(hexValues(idx), 1, 8) & " " & Mid(hexValues(idx), 9, 16) & " " & Format(ratios(idx), "0.000000000000000") & " 消費" & idx & " " & オート命名(CStr(Int(ratios(idx) * 100) + 1)) & marks(idx) & " 消費" & idx & ">=0.4 次へ" & vbCrLf
                            If ratios(idx + 1) < 0.5 Then
                                result = result & Mid(hexValues(idx + 1), 1, 8) & " " & Mid(hexValues(idx + 1), 9, 16) & " " & Format(ratios(idx + 1), "0.000000000000000") & " 消費" & idx + 1 & " " & オート命名(CStr(Int(ratios(idx + 1) * 100) + 1)) & marks(idx + 1) & " 消費" & idx + 1 & "<0.5 耐性付加" & vbCrLf
                                resistName = 耐性テーブル(CStr(Int(ratios(idx + 2) * 3) + 1))
                                result = result & Mid(hexValues(idx + 2), 1, 8) & " " & Mid(hexValues(idx + 2), 9, 16) & " " & Format(ratios(idx + 2), "0.000000000000000") & " 消費" & idx + 2 & " " & オート命名(CStr(Int(ratios(idx + 2) * 100) + 1)) & marks(idx + 2) & " " & resistName & vbCrLf
                                result = result & Mid(hexValues(idx + 3), 1, 8) & " " & Mid(hexValues(idx + 3), 9, 16) & " " & Format(ratios(idx + 3), "0.000000000000000") & " 消費" & idx + 3 & " " & オート命名(CStr(Int(ratios(idx + 3) * 100) + 1)) & marks(idx + 3) & " Ave" & Format((ratios(idx + 3) + ratios(idx + 4)) / 2, "0.000000000000000") & vbCrLf
                                result = result & Mid(hexValues(idx + 4), 1, 8) & " " & Mid(hexValues(idx + 4), 9, 16) & " " & Format(ratios(idx + 4), "0.000000000000000") & " 消費" & idx + 4 & " " & オート命名(CStr(Int(ratios(idx + 4) * 100) + 1)) & marks(idx + 4) & " 上昇幅(消費" & idx + 3 & "と消費" & idx + 4 & "のAve)" & vbCrLf
                                idx = idx + 4
                            Else
                                result = result & Mid(hexValues(idx + 1), 1, 8) & " " & Mid(hexValues(idx + 1), 9, 16) & " " & Format(ratios(idx + 1), "0.000000000000000") & " 消費" & idx + 1 & " " & オート命名(CStr(Int(ratios(idx + 1) * 100) + 1)) & marks(idx + 1) & " 消費" & idx + 1 & ">=0.5 次へ" & vbCrLf
                                If ratios(idx + 2) < 0.5 Then
                                    Select Case 合成物選択ComboBox.SelectedIndex
                                        Case 78, 81, 84, 85, 87, 88, 89, 90, 91, 99, 101, 107, 109, 110, 114, 117, 119, 120
                                            skillAdded = True
                                    End Select
                                    If Not skillAdded Then
                                        result = result & Mid(hexValues(idx + 2), 1, 8) & " " & Mid(hexValues(idx + 2), 9, 16) & " " & Format(ratios(idx + 2), "0.000000000000000") & " 消費" & idx + 2 & " " & オート命名(CStr(Int(ratios(idx + 2) * 100) + 1)) & marks(idx + 2) & " 消費" & idx + 2 & "<0.5 スキル付加" & vbCrLf
                                        skillName = スキルテーブル(CStr(Int(ratios(idx + 3) * 21) + 1))
                                        result = result & Mid(hexValues(idx + 3), 1, 8) & " " & Mid(hexValues(idx + 3), 9, 16) & " " & Format(ratios(idx + 3), "0.000000000000000") & " 消費" & idx + 3 & " " & オート命名(CStr(Int(ratios(idx + 3) * 100) + 1)) & marks(idx + 3) & " " & skillName & vbCrLf
                                        result = result & Mid(hexValues(idx + 4), 1, 8) & " " & Mid(hexValues(idx + 4), 9, 16) & " " & Format(ratios(idx + 4), "0.000000000000000") & " 消費" & idx + 4 & " " & オート命名(CStr(Int(ratios(idx + 4) * 100) + 1)) & marks(idx + 4) & " 上昇幅" & vbCrLf
                                        idx = idx + 4
                                        skillAdded = True
                                    Else
                                        result = result & Mid(hexValues(idx + 2), 1, 8) & " " & Mid(hexValues(idx + 2), 9, 16) & " " & Format(ratios(idx + 2), "0.000000000000000") & " 消費" & idx + 2 & " " & オート命名(CStr(Int(ratios(idx + 2) * 100) + 1)) & marks(idx + 2) & " 消費" & idx + 2 & "<0.5 スキル付加重複" & vbCrLf
                                        result = result & Mid(hexValues(idx + 3), 1, 8) & " " & Mid(hexValues(idx + 3), 9, 16) & " " & Format(ratios(idx + 3), "0.000000000000000") & " 消費" & idx + 3 & " " & オート命名(CStr(Int(ratios(idx + 3) * 100) + 1)) & marks(idx + 3) & " スキップ" & vbCrLf
                                        result = result & Mid(hexValues(idx + 4), 1, 8) & " " & Mid(hexValues(idx + 4), 9, 16) & " " & Format(ratios(idx + 4), "0.000000000000000") & " 消費" & idx + 4 & " " & オート命名(CStr(Int(ratios(idx + 4) * 100) + 1)) & marks(idx + 4) & " スキップ" & vbCrLf
                                        idx = idx + 4
                                    End If
                                Else
                                    result = result & Mid(hexValues(idx + 2), 1, 8) & " " & Mid(hexValues(idx + 2), 9, 16) & " " & Format(ratios(idx + 2), "0.000000000000000") & " 消費" & idx + 2 & " " & オート命名(CStr(Int(ratios(idx + 2) * 100) + 1)) & marks(idx + 2) & " 消費" & idx + 2 & ">=0.5 ステータス付加" & vbCrLf
                                    statusName = ステータステーブル(CStr(Int(ratios(idx + 3) * 100)))
                                    result = result & Mid(hexValues(idx + 3), 1, 8) & " " & Mid(hexValues(idx + 3), 9, 16) & " " & Format(ratios(idx + 3), "0.000000000000000") & " 消費" & idx + 3 & " " & オート命名(CStr(Int(ratios(idx + 3) * 100) + 1)) & marks(idx + 3) & " " & statusName & vbCrLf
                                    result = result & Mid(hexValues(idx + 4), 1, 8) & " " & Mid(hexValues(idx + 4), 9, 16) & " " & Format(ratios(idx + 4), "0.000000000000000") & " 消費" & idx + 4 & " " & オート命名(CStr(Int(ratios(idx + 4) * 100) + 1)) & marks(idx + 4) & " Ave" & Format((ratios(idx + 4) + ratios(idx + 5)) / 2, "0.000000000000000") & vbCrLf
                                    result = result & Mid(hexValues(idx + 5), 1, 8) & " " & Mid(hexValues(idx + 5), 9, 16) & " " & Format(ratios(idx + 5), "0.000000000000000") & " 消費" & idx + 5 & " " & オート命名(CStr(Int(ratios(idx + 5) * 100) + 1)) & marks(idx + 5) & " 上昇幅(消費" & idx + 4 & "と消費" & idx + 5 & "のAve)" & vbCrLf
                                    idx = idx + 5
                                End If
                            End If
                        End If
                        If bonusIndex >= 1 Then
                            If ratios(bonusIndex) < thresholds(bonusCount + 1) Then
                                If ratios(bonusIndex) < bonusLimit Then
                                    bonusLimit = bonusLimit - 0.05
                                    If ratios(startIdx) >= 0.035 Then
                                        thresholds(2) = thresholds(2) - 0.05
                                        thresholds(3) = thresholds(3) - 0.05
                                        thresholds(4) = thresholds(4) - 0.05
                                        thresholds(5) = thresholds(5) - 0.05
                                        thresholds(6) = thresholds(6) - 0.05
                                    End If
                                    If ratios(startIdx) >= 0.005 And ratios(startIdx) < 0.035 Then
                                        thresholds(3) = thresholds(3) - 0.05
                                        thresholds(4) = thresholds(4) - 0.05
                                        thresholds(5) = thresholds(5) - 0.05
                                        thresholds(6) = thresholds(6) - 0.05
                                    End If
                                    If ratios(startIdx) < 0.005 Then
                                        thresholds(4) = thresholds(4) - 0.05
                                        thresholds(5) = thresholds(5) - 0.05
                                        thresholds(6) = thresholds(6) - 0.05
                                    End If
                                End If
                            End If
                        End If
                        bonusCount = bonusCount + 1
                        ' Six bonuses end the kit listing without a 合成終了 line. The same is true
                        ' for the two items before it.
                        If bonusCount = 6 Then
                            idx = 138
                        End If
                    Else
                        result = result & Mid(hexValues(idx), 1, 8) & " " & Mid(hexValues(idx), 9, 16) & " " & Format(ratios(idx), "0.000000000000000") & " 消費" & idx & " " & オート命名(CStr(Int(ratios(idx) * 100) + 1)) & marks(idx) & " 消費" & idx & ">=" & thresholds(bonusCount + 1) & " 合成終了" & vbCrLf
                        idx = 138
                    End If
                Next
                ' A dashed line separates this candidate's block from the next one in result.
                result = result & "------------------------------------------------------------------------------------" & vbCrLf
                検索結果表示TextBox.Text = result
                処理状況表示Label.Text = "検索時刻" & searchHour & ":" & searchMinute & ":" & searchSecond & " 乱数消費" & consumed + 詳細検索オフセットNumericUpDown.Value & "回"

                ' Yielding after the text box write lets it repaint with the new listing before
                ' the search continues.
                Application.DoEvents()

次の消費:
                ' Advances to the next consumption count for both accepted and rejected
                ' candidates, using the same step as every other advance.
                seed = (seed * multiplier + increment) Mod 18446744073709551616D
                ' Stops with 6000 characters still free before the text box limit. Setting the
                ' button text to 乱数検索 reuses the stop check that follows.
                If Len(result) >= 検索結果表示TextBox.MaxLength - 6000 Then
                    ' MessageBox.Show returns only after the user closes it, so the search pauses
                    ' here before the stop below takes effect.
                    MessageBox.Show(Me, "検索結果に表示できる文字数を超えてしまうため、検索を終了します。", "結果表示文字数限界", MessageBoxButtons.OK, MessageBoxIcon.Information)
                    乱数検索Button.Text = "乱数検索"
                End If
                ' The search runs until the button text reads 乱数検索. The DoEvents calls
                ' throughout let a click be handled while this loop is running.
                If 乱数検索Button.Text = "乱数検索" Then

                    Application.DoEvents()

                    ' Jumping to 検索終了 leaves both loops at once. The clock is therefore not
                    ' advanced, and the final label shows the second that was being searched.
                    GoTo 検索終了
                End If

                Application.DoEvents()

            Next
            ' A For that runs to the end leaves consumed one past its bound. Stepping it back
            ' makes the final status label show the last count tried. An early exit to 検索終了
            ' skips this step.
            consumed = consumed - 1
            ' The clock advances only between seconds, so after the last second the label
            ' still shows the end time. Seconds carry into minutes and minutes into hours, but
            ' hours do not wrap.
            If elapsed < endHour * 3600 + endMinute * 60 + endSecond - (startHour * 3600 + startMinute * 60 + startSecond) Then
                ' From 0:59:59, the second rolls to 60. The first check sets it to 0 and the
                ' minute to 60, and the second check then turns that into 1:00:00 in the same
                ' pass.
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
        ' This branch is also reached when the button stops the search before any match.
        If candidateCount = 0 Then
            ' When at least one candidate was found, this is skipped and the text box keeps the
            ' listings already written.
            result = "設定した条件で検索しましたが、見つかりませんでした。"
            検索結果表示TextBox.Text = result

            Application.DoEvents()

        End If

        ' The final label uses consumed after the step-back, or the count being processed if the
        ' search was stopped early.
        Application.DoEvents()

        処理状況表示Label.Text = "検索時刻" & searchHour & ":" & searchMinute & ":" & searchSecond & " 乱数消費" & consumed + 詳細検索オフセットNumericUpDown.Value & "回"

    End Sub

End Class
