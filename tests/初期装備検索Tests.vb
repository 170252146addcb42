''' <summary>
''' Checks the 初期装備検索 mode, which reports boot times whose seeds give each of the three starting
''' items at least the chosen quality. A start time later than the end time must be refused with a
''' message instead of a search.
''' </summary>
Public Class 初期装備検索Tests
    <Fact>
    Public Sub 候補は三つの初期装備が選んだクオリティを満たす()
        Dim form As ツール本体 = 起動()
        form.初期装備検索RadioButton.Checked = True
        検索範囲(form, 40, 44, 0)
        form.爆弾教本ComboBox.SelectedIndex = 2
        form.カレーなべComboBox.SelectedIndex = 1
        form.救急キットComboBox.SelectedIndex = 1
        Dim candidates As List(Of String) = 候補一覧(検索(form))
        Assert.NotEmpty(candidates)
        Assert.Equal("乱数候補数" & candidates.Count, form.Text)
        For Each candidate As String In candidates
            Dim lines As String() = 行(candidate)
            ' The quality verdict sits on the line right after an item's heading line. 判定 returns
            ' whatever text follows the first five space-separated fields.
            Dim quality = Function(item As String) 判定(lines(Array.IndexOf(lines, item) + 1))
            Assert.StartsWith("クオリティ判定 ", quality("■堤の爆弾教本"))
            Assert.Contains(quality("■村山のカレーなべ"), {"クオリティ判定 HQ", "クオリティ判定 MP"})
            Assert.Contains(quality("■るりかの救急キット"), {"クオリティ判定 HQ", "クオリティ判定 MP"})
        Next
        form.Close()
    End Sub

    <Fact>
    Public Sub 開始時刻が終了時刻より後なら知らせて検索しない()
        Dim form As ツール本体 = 起動()
        form.初期装備検索RadioButton.Checked = True
        検索範囲(form, 0, 44, 0)
        form.詳細検索開始秒NumericUpDown.Value = 5
        form.検索結果表示TextBox.Text = "前の結果"
        応答しながら("OK", Sub() 検索(form))
        Assert.Equal(1, 表示されたメッセージ.Count)
        Assert.StartsWith("時刻設定範囲エラー:初期装備検索で", 表示されたメッセージ(0))
        ' The result box keeps its old text, which shows that no search ran.
        Assert.Equal("前の結果", form.検索結果表示TextBox.Text)
        form.Close()
    End Sub
End Class
