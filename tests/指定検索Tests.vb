''' <summary>
''' Checks the 指定検索 mode, which finds every value between a hex lower and upper bound within the
''' consumption window over a range of boot seconds. Each hit is reported with its seed and its
''' count from that seed. 乱数 rebuilds the expected values by stepping 次 from each second's seed, and
''' 指定 opens a form in this mode with the given bounds.
''' </summary>
Public Class 指定検索Tests
    ''' <summary>The values that a plain walk of the generator puts at consumption counts
    ''' 15 + offset to consumption, for each second from 0:00:00 to 0:00:endSecond.</summary>
    Function 乱数(ByVal endSecond As Integer, ByVal consumption As Integer, ByVal offset As Integer) As List(Of ULong)
        Dim values As New List(Of ULong)
        For bootSecond As Integer = 0 To endSecond
            Dim seed As ULong = CULng(bootSecond)
            For count = 1 To consumption
                seed = 次(seed)
                ' With consumption 60 and offset 10, this keeps counts 25 to 60, which is 36
                ' values per second.
                If count >= 15 + offset Then values.Add(seed)
            Next
        Next
        Return values
    End Function

    Function 指定(ByVal lower As String, ByVal upper As String) As ツール本体
        Dim form As ツール本体 = 起動()
        form.指定検索RadioButton.Checked = True
        form.指定検索乱数範囲下限TextBox.Text = lower
        form.指定検索乱数範囲上限TextBox.Text = upper
        Return form
    End Function

    <Fact>
    Public Sub 範囲内の値だけをその消費回数とともに出す()
        Dim form As ツール本体 = 指定("0", "0800000000000000")
        検索範囲(form, 2, 60, 10)
        Dim candidates As List(Of String) = 候補一覧(検索(form))
        Dim found As New List(Of ULong)
        For Each candidate As String In candidates
            Assert.Equal("0～800000000000000", 見出し(candidate, "◆検索乱数範囲"))
            Dim line As String = 行(candidate).Reverse().Skip(1).First()
            Assert.Equal("消費1", line.Split(" "c)(3))
            ' The value line is the second from last in a candidate, just above its dashed line.
            ' The value is printed as two 8-digit hex halves separated by a space, so the halves
            ' are joined before parsing.
            Dim value As ULong = Convert.ToUInt64(line.Substring(0, 8) & line.Substring(9, 8), 16)
            Assert.InRange(value, 0UL, &H800000000000000UL)
            Dim seed As ULong = Convert.ToUInt64(見出し(candidate, "◆初期seed").Replace(" ", ""), 16)
            ' The loop runs the printed count plus one times, so the value lies one step further
            ' from the seed than the printed number.
            For count = 0 To CInt(見出し(candidate, "◆初期seedからの目標乱数まで"))
                seed = 次(seed)
            Next
            Assert.Equal(seed, value)
            found.Add(value)
        Next
        ' Candidates must match a walk taken second by second and count by count, in the same
        ' order, with none missing or extra.
        Assert.Equal(乱数(2, 60, 10).Where(Function(value) value <= &H800000000000000UL), found)
        Assert.Equal("乱数候補数" & found.Count, form.Text)
        form.Close()
    End Sub

    <Fact>
    Public Sub 範囲の端も含み空の範囲や逆の範囲では見つからない()
        Dim target As ULong = 乱数(0, 30, 0)(5)
        Dim form As ツール本体 = 指定(Hex(target), Hex(target))
        検索範囲(form, 0, 30, 0)
        Dim candidates As List(Of String) = 候補一覧(検索(form))
        Assert.Equal(1, candidates.Count)
        ' Index 5 from count 15 is the value 20 steps from seed 0, and it is printed as 19 because
        ' of the extra step in the loop above.
        Assert.Equal("19", 見出し(candidates(0), "◆初期seedからの目標乱数まで"))

        form.指定検索乱数範囲下限TextBox.Text = Hex(target + 1UL)
        form.指定検索乱数範囲上限TextBox.Text = Hex(target + 1UL)
        Assert.Equal("設定した条件で検索しましたが、見つかりませんでした。", 検索(form))

        form.指定検索乱数範囲下限TextBox.Text = "0"
        form.指定検索乱数範囲上限TextBox.Text = "FFFFFFFFFFFFFFFF"
        ' A start second after the end second yields the not-found text here, while 初期装備検索 shows
        ' an error message for the same setting.
        form.詳細検索開始秒NumericUpDown.Value = 1
        form.詳細検索終了秒NumericUpDown.Value = 0
        Assert.Equal("設定した条件で検索しましたが、見つかりませんでした。", 検索(form))

        form.指定検索乱数範囲下限TextBox.Text = "2"
        form.指定検索乱数範囲上限TextBox.Text = "1"
        form.検索結果表示TextBox.Text = "前の結果"
        応答しながら("OK", Sub() 検索(form))
        Assert.Equal({"乱数設定範囲エラー:指定検索で乱数検索する時は、乱数下限上限を超えないように設定してください。"}, 表示されたメッセージ)
        Assert.Equal("前の結果", form.検索結果表示TextBox.Text)
        form.Close()
    End Sub
End Class
