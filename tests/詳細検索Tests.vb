''' <summary>
''' xUnit tests that drive the tool's main form in detailed-search mode and check the candidates it
''' reports. Each test builds a form through 詳細, ticks conditions or sets numeric bounds, runs 検索,
''' splits the result with 候補一覧 and checks each candidate's lines. Some tests reuse one form: they
''' change the item and search again, and they tick a condition again after the item changes so it
''' is set for the new item. Each test closes its form at the end.
''' </summary>
Public Class 詳細検索Tests
    ''' <summary>
    ''' The returned form has all three qualities ticked, so a test narrows them by clearing boxes;
    ''' the last argument to 検索範囲 is always 0 here.
    ''' </summary>
    Function 詳細(ByVal item As Integer, ByVal endSecond As Integer, ByVal consumption As Integer) As ツール本体
        Dim form As ツール本体 = 起動()
        form.詳細検索RadioButton.Checked = True
        検索範囲(form, endSecond, consumption, 0)
        form.合成物選択ComboBox.SelectedIndex = item
        form.普通CheckBox.Checked = True
        form.HQCheckBox.Checked = True
        form.MPCheckBox.Checked = True
        Return form
    End Function

    ''' <summary>Where the kind stands among the kinds a candidate adds, or -1.</summary>
    Function 順位(ByVal candidate As String, ByVal kind As String) As Integer
        ' FindIndex gives -1 when the kind is absent, so a later InRange(…, 0, n) check proves
        ' both that the kind is present and how far forward it sits.
        Return 付加一覧(candidate).FindIndex(Function(added) added.Key = kind)
    End Function

    ''' <summary>The decision on the line after the one whose decision ends with text.</summary>
    Function 次の判定(ByVal candidate As String, ByVal text As String) As List(Of String)
        Dim lines As String() = 行(candidate)
        ' The range stops one short of the end so lines(i + 1) always exists; a match on the last
        ' line is dropped, and a single-line candidate gives an empty list.
        Return Enumerable.Range(0, lines.Length - 1).Where(Function(i) 判定(lines(i)).EndsWith(text)).Select(Function(i) 判定(lines(i + 1))).ToList()
    End Function

    <Fact>
    Public Sub 防具で選んだステータスは閾値以上のAveで枠に入る()
        Dim form As ツール本体 = 詳細(80, 1, 44)
        form.HPCheckBox.Checked = True
        form.各ステータス上昇幅の閾値NumericUpDown.Value = 0.5D
        Dim candidates As List(Of String) = 候補一覧(検索(form))
        Assert.NotEmpty(candidates)
        ' The form's title must report exactly how many candidates the search listed.
        Assert.Equal("乱数候補数" & candidates.Count, form.Text)
        For Each candidate As String In candidates
            Assert.Equal("銅のプロテクター アイテムランク2 合成タイプ：体装備 空きスロット5 合成レベル10", 見出し(candidate, "◆合成物"))
            Assert.Contains("■銅のプロテクター" & vbCrLf, candidate)
            ' Index 0 to 4 means HP lies within the first five added kinds, which matches the five
            ' empty slots in the heading.
            Assert.InRange(順位(candidate, "HP"), 0, 4)
            Assert.True(付加一覧(candidate).First(Function(added) added.Key = "HP").Value >= 0.5)
        Next
        form.Close()
    End Sub

    <Fact>
    Public Sub チェックしたクオリティだけが候補になる()
        Dim form As ツール本体 = 詳細(80, 9, 44)
        form.普通CheckBox.Checked = False
        form.MPCheckBox.Checked = False
        Dim candidates As List(Of String) = 候補一覧(検索(form))
        Assert.NotEmpty(candidates)
        ' With only HQ ticked, the line whose decision is the HQ quality must also contain " 消費1
        ' ".
        Assert.All(candidates, Sub(candidate) Assert.Contains(" 消費1 ", 行(candidate).First(Function(line) line.EndsWith(" クオリティ判定 HQ"))))
        form.HQCheckBox.Checked = False
        form.MPCheckBox.Checked = True
        Assert.All(候補一覧(検索(form)), Sub(candidate) Assert.Contains(" クオリティ判定 MP" & vbCrLf, candidate))
        form.MPCheckBox.Checked = False
        ' With every quality cleared, the search gives the not-found message instead of a
        ' candidate list.
        Assert.Equal("設定した条件で検索しましたが、見つかりませんでした。", 検索(form))
        form.Close()
    End Sub

    <Fact>
    Public Sub 武器基本性能は下限以上上限未満()
        Dim form As ツール本体 = 詳細(0, 2, 44)
        form.攻撃力AveCheckBox.Checked = True
        form.攻撃力Ave下限NumericUpDown.Value = 0.4D
        form.攻撃力Ave上限NumericUpDown.Value = 0.6D
        form.命中AveCheckBox.Checked = True
        form.命中下限NumericUpDown.Value = 0.2D
        form.命中上限NumericUpDown.Value = 0.7D
        form.消費SPCheckBox.Checked = True
        form.消費SP下限NumericUpDown.Value = 0.5D
        Dim candidates As List(Of String) = 候補一覧(検索(form))
        Assert.NotEmpty(candidates)
        For Each candidate As String In candidates
            Dim lines As String() = 行(candidate)
            Dim attack As String = 判定(lines.First(Function(line) line.Contains(" 消費2 ")))
            Assert.StartsWith("攻撃力 Ave", attack)
            ' Substring(7) skips the seven characters of "攻撃力 Ave". The invariant culture keeps
            ' "." as the decimal point on any machine. The upper bound 0.5999999 makes the 0.6
            ' limit exclusive.
            Assert.InRange(Double.Parse(attack.Substring(7), Globalization.CultureInfo.InvariantCulture), 0.4, 0.5999999)
            Assert.InRange(比率(lines.First(Function(line) line.EndsWith(" 命中 上昇幅"))), 0.2, 0.6999999)
            Assert.InRange(比率(lines.First(Function(line) line.EndsWith(" 消費SP 上昇幅"))), 0.5, 0.9999999)
        Next
        form.Close()
    End Sub

    <Fact>
    Public Sub お気に入りと相性はチェックしたものだけ()
        Dim form As ツール本体 = 詳細(0, 1, 44)
        form.青野CheckBox.Checked = True
        form.越後CheckBox.Checked = True
        form.大神CheckBox.Checked = True
        form.有田CheckBox.Checked = True
        form.平山CheckBox.Checked = True
        form.丸CheckBox.Checked = True
        Dim candidates As List(Of String) = 候補一覧(検索(form))
        Assert.NotEmpty(candidates)
        For Each candidate As String In candidates
            Dim lines As String() = 行(candidate)
            Assert.Contains(判定(lines.First(Function(line) line.Contains(" 消費6 "))), {"お気に入り 青野", "お気に入り 越後", "お気に入り 大神", "お気に入り 有田", "お気に入り 平山"})
            Assert.Equal("相性 ○", 判定(lines.First(Function(line) line.Contains(" 消費7 "))))
        Next
        form.Close()
    End Sub

    <Fact>
    Public Sub 空きスロットより多くは付かない()
        Dim form As ツール本体 = 詳細(10, 0, 44)
        form.先制CheckBox.Checked = True
        Dim twoSlots As List(Of String) = 候補一覧(検索(form))
        Assert.NotEmpty(twoSlots)
        ' For item 10, 先制 may only take index 0 or 1, so it never goes past two slots.
        Assert.All(twoSlots, Sub(candidate) Assert.InRange(順位(candidate, "先制"), 0, 1))
        form.合成物選択ComboBox.SelectedIndex = 9
        form.先制CheckBox.Checked = True
        Dim threeSlots As List(Of String) = 候補一覧(検索(form))
        Assert.Contains(threeSlots, Function(candidate) 順位(candidate, "先制") = 2)
        Dim counts = Function(candidates As List(Of String)) candidates.Select(Function(candidate) 見出し(candidate, "◆初期seedからの目標乱数まで")).ToList()
        ' The Where overload passes the index, so each count is matched with its own three-slot
        ' candidate. Dropping the candidates where 先制 takes the third slot must leave the two-slot
        ' seed-distance headings, in the same order.
        Assert.Equal(counts(threeSlots).Where(Function(count, i) 順位(threeSlots(i), "先制") < 2), counts(twoSlots))
        form.Close()
    End Sub

    <Fact>
    Public Sub スキルを持つ防具ではスキルはいつも重複()
        ' For item 79 a 逃走 condition finds candidates; for item 78 it finds nothing.
        Dim form As ツール本体 = 詳細(79, 0, 24)
        form.逃走CheckBox.Checked = True
        Assert.NotEmpty(候補一覧(検索(form)))
        form.合成物選択ComboBox.SelectedIndex = 78
        form.逃走CheckBox.Checked = True
        Assert.Equal("設定した条件で検索しましたが、見つかりませんでした。", 検索(form))
        form.逃走CheckBox.Checked = False
        Dim result As String = 検索(form)
        ' With no skill condition for item 78, the result must show only the duplicate variant of
        ' the below-0.5 skill decision.
        Assert.Contains("<0.5 スキル付加重複", result)
        Assert.DoesNotContain("<0.5 スキル付加" & vbCrLf, result)
        form.Close()
    End Sub

    <Fact>
    Public Sub 武器には属性とコマンドが付きグループのスキルも選べる()
        Dim form As ツール本体 = 詳細(0, 9, 44)
        form.火属性CheckBox.Checked = True
        form.めいそうCheckBox.Checked = True
        Dim candidates As List(Of String) = 候補一覧(検索(form))
        Assert.NotEmpty(candidates)
        For Each candidate As String In candidates
            ' Fire must be the decision on the line after "<0.5 属性付加", and めいそう the one after
            ' ">=0.5 コマンド付加".
            Assert.Contains("火属性", 次の判定(candidate, "<0.5 属性付加"))
            Assert.Contains("めいそう", 次の判定(candidate, ">=0.5 コマンド付加"))
            Assert.InRange(順位(candidate, "火属性"), 0, 3)
            Assert.InRange(順位(candidate, "めいそう"), 0, 3)
        Next
        form.合成物選択ComboBox.SelectedIndex = 15
        form.連携刀剣CheckBox.Checked = True
        検索範囲(form, 5, 44, 0)
        candidates = 候補一覧(検索(form))
        Assert.NotEmpty(candidates)
        ' Ticking 連携刀剣 shows up as the added kind "連携", within the first four.
        Assert.All(candidates, Sub(candidate) Assert.InRange(順位(candidate, "連携"), 0, 3))
        form.Close()
    End Sub
End Class
