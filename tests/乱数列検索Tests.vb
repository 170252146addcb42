''' <summary>
''' Checks the 乱数列検索 mode, which lists the generator's values starting from a boot time's seed. Each
''' row holds a consumption count, the value as two hex halves, its share of 2^64 and a name. 時刻0130
''' sets a boot time of 0:01:30 and an upper bound of 3, then returns the same form so calls can be
''' chained.
''' </summary>
Public Class 乱数列検索Tests
    Function 時刻0130(ByVal form As ツール本体) As ツール本体
        form.乱数列検索RadioButton.Checked = True
        form.乱数列検索時NumericUpDown.Value = 0
        form.乱数列検索分NumericUpDown.Value = 1
        form.乱数列検索秒NumericUpDown.Value = 30
        form.乱数列検索乱数範囲上限NumericUpDown.Value = 3
        Return form
    End Function

    <Fact>
    Public Sub 起動時刻からの乱数列を出す()
        Dim form As ツール本体 = 時刻0130(起動())
        Dim lines As String() = 行(検索(form))
        Assert.Equal({"◆起動時刻 0:1:30",
                      "◆初期seed 00000000 0000011E",
                      "消費0 00000000 0000011E 0.000000000000000 佐藤",
                      "消費1 48EBBB4E B0921D99 0.284846979819641 林",
                      "消費2 FF323B62 36D22D20 0.996860228994429 野口",
                      "消費3 81D5557E D7188C63 0.507161467997408 西村"}, lines)
        Assert.Equal("乱数列表示処理終了", form.Text)
        form.Close()
    End Sub

    <Fact>
    Public Sub 命名順検索は三つ続いた所に印を付ける()
        Dim form As ツール本体 = 時刻0130(起動())
        form.命名順検索CheckBox.Checked = True
        ' Each index is the name number less one. 消費1 has ratio 0.2848…, so Int(28.48)+1 gives 29
        ' and index 28. The ★ goes only on 消費3, where the run of three names ends.
        form.名前1ComboBox.SelectedIndex = 28
        form.名前2ComboBox.SelectedIndex = 99
        form.名前3ComboBox.SelectedIndex = 50
        Dim lines As String() = 行(検索(form))
        Assert.Equal("消費3 81D5557E D7188C63 0.507161467997408 西村 ★命名順一致", lines(5))
        Assert.Equal(1, lines.Count(Function(line) line.Contains("★")))
        Assert.Equal("命名順一致1", form.Text)
        form.名前3ComboBox.SelectedIndex = 49
        Assert.DoesNotContain("★", 検索(form))
        Assert.Equal("命名順一致0", form.Text)
        form.Close()
    End Sub

    <Fact>
    Public Sub 下限より前の値は出さず同じ番号の続きにはスキップを付ける()
        Dim form As ツール本体 = 起動()
        form.乱数列検索RadioButton.Checked = True
        form.乱数列検索乱数範囲上限NumericUpDown.Value = 200
        form.乱数列検索乱数範囲下限NumericUpDown.Value = 100
        Dim lines As String() = 行(検索(form)).Skip(2).ToArray()
        Assert.Equal(101, lines.Length)
        Assert.StartsWith("消費100 ", lines(0))
        Dim seed As ULong = 0
        Dim previous As Integer = 1
        For i = 1 To 200
            seed = 次(seed)
            ' Uses the same rule as the form: the value's share of 2^64, times 100, plus one,
            ' giving 1 to 100.
            Dim naming As Integer = Int(seed / 1.8446744073709552E+19 * 100) + 1
            If i >= 100 Then
                ' ↓スキップ marks exactly the rows whose name number repeats the one before. This
                ' includes 消費100, whose predecessor is not printed.
                Assert.Equal(naming = previous, lines(i - 100).EndsWith(" ↓スキップ"))
            End If
            previous = naming
        Next
        form.Close()
    End Sub
End Class
