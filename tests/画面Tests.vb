''' <summary>
''' Checks the form's screen behaviour outside the searches themselves: the title, how choosing a
''' synthesis item changes labels and groups, paired controls that push each other to keep their
''' order, the reset button, and saving and loading settings as a text file. It also checks the
''' load's error messages and stopping a running search. Each test opens its own form with 起動 and
''' closes it at the end. The file tests write to a temporary file and delete it afterwards. Message
''' boxes are answered through 応答しながら, which records them in 表示されたメッセージ for the asserts.
''' </summary>
Public Class 画面Tests
    <Fact>
    Public Sub 起動するとタイトルに版数が出る()
        Dim form As ツール本体 = 起動()
        ' The version is read from the assembly of ツール本体, so the expected title follows whatever
        ' version that assembly carries.
        Assert.Equal("パワポケ11裏合成用乱数ツール - Ver." & GetType(ツール本体).Assembly.GetName().Version.ToString(), form.Text)
        form.Close()
    End Sub

    <Fact>
    Public Sub 合成物を選ぶとラベルとグループが変わりチェックが外れる()
        Dim form As ツール本体 = 起動()
        ' This check and this threshold are set only so that the item change below can be seen to
        ' clear them.
        form.HPCheckBox.Checked = True
        form.各ステータス上昇幅の閾値NumericUpDown.Value = 0.5D
        form.合成物選択ComboBox.SelectedIndex = 80
        Assert.Equal("アイテムランク2", form.アイテムランクLabel.Text)
        Assert.Equal("合成タイプ：体装備", form.合成タイプLabel.Text)
        Assert.Equal("空きスロット5", form.空きスロットLabel.Text)
        Assert.True(form.耐性GroupBox.Enabled)
        Assert.False(form.武器基本性能GroupBox.Enabled)
        Assert.False(form.コマンドGroupBox.Enabled)
        Assert.False(form.HPCheckBox.Checked)
        Assert.Equal(0D, form.各ステータス上昇幅の閾値NumericUpDown.Value)

        form.合成物選択ComboBox.SelectedIndex = 15
        Assert.Equal("アイテムランク1", form.アイテムランクLabel.Text)
        Assert.Equal("合成タイプ：刀系", form.合成タイプLabel.Text)
        Assert.Equal("空きスロット4", form.空きスロットLabel.Text)
        Assert.True(form.刀剣GroupBox.Enabled)
        Assert.True(form.刀系GroupBox.Enabled)
        Assert.False(form.剣系GroupBox.Enabled)
        Assert.False(form.耐性GroupBox.Enabled)

        form.合成物選択ComboBox.SelectedIndex = 120
        Assert.Equal("アイテムランク7", form.アイテムランクLabel.Text)
        form.Close()
    End Sub

    <Fact>
    Public Sub 連動する値は組ごとに離れたままになる()
        Dim form As ツール本体 = 起動()
        ' Consumption stays at least 15 above the offset. Setting consumption to 180 pulls the
        ' offset from 170 down to 165, and raising the offset to 240 pushes consumption up to 255.
        form.詳細検索乱数消費NumericUpDown.Value = 180
        Assert.Equal(165D, form.詳細検索オフセットNumericUpDown.Value)
        form.詳細検索オフセットNumericUpDown.Value = 240
        Assert.Equal(255D, form.詳細検索乱数消費NumericUpDown.Value)

        ' Here the lower and upper bounds may be equal. Raising the lower to 300 lifts the upper
        ' to 300, and lowering the upper to 100 drops the lower to 100.
        form.乱数列検索乱数範囲下限NumericUpDown.Value = 300
        Assert.Equal(300D, form.乱数列検索乱数範囲上限NumericUpDown.Value)
        form.乱数列検索乱数範囲上限NumericUpDown.Value = 100
        Assert.Equal(100D, form.乱数列検索乱数範囲下限NumericUpDown.Value)

        ' Each Ave pair instead keeps a gap of 0.0001. Equal values push the upper to 0.5001, and
        ' an upper of 0.3 pulls the lower to 0.2999. 命中 and 消費SP follow the same rule.
        form.攻撃力Ave上限NumericUpDown.Value = 0.5D
        form.攻撃力Ave下限NumericUpDown.Value = 0.5D
        Assert.Equal(0.5001D, form.攻撃力Ave上限NumericUpDown.Value)
        form.攻撃力Ave上限NumericUpDown.Value = 0.3D
        Assert.Equal(0.2999D, form.攻撃力Ave下限NumericUpDown.Value)
        form.命中上限NumericUpDown.Value = 0.5D
        form.命中下限NumericUpDown.Value = 0.5D
        Assert.Equal(0.5001D, form.命中上限NumericUpDown.Value)
        form.命中上限NumericUpDown.Value = 0.3D
        Assert.Equal(0.2999D, form.命中下限NumericUpDown.Value)
        form.消費SP上限NumericUpDown.Value = 0.5D
        form.消費SP下限NumericUpDown.Value = 0.5D
        Assert.Equal(0.5001D, form.消費SP上限NumericUpDown.Value)
        form.消費SP上限NumericUpDown.Value = 0.3D
        Assert.Equal(0.2999D, form.消費SP下限NumericUpDown.Value)
        form.Close()
    End Sub

    <Fact>
    Public Sub リセットはOKで既定値に戻しキャンセルでもチェックは外す()
        Dim form As ツール本体 = 起動()
        form.乱数列検索時NumericUpDown.Value = 5
        form.指定検索乱数範囲上限TextBox.Text = "FF"
        form.詳細検索開始分NumericUpDown.Value = 7
        form.合成物選択ComboBox.SelectedIndex = 80
        form.合成レベルNumericUpDown.Value = 3
        form.MPCheckBox.Checked = True
        form.HPCheckBox.Checked = True
        応答しながら("Cancel", Sub() form.リセットButton.PerformClick())
        Assert.Equal({"リセット確認:設定をリセットします。"}, 表示されたメッセージ)
        Assert.Equal(5D, form.乱数列検索時NumericUpDown.Value)
        Assert.False(form.HPCheckBox.Checked)

        応答しながら("OK", Sub() form.リセットButton.PerformClick())
        ' OK restores every default checked below, including the item list at index 0 and 爆弾教本 at
        ' index 0. The default offset of 170 keeps the required 15 below the default consumption
        ' of 250.
        Assert.Equal(0D, form.乱数列検索時NumericUpDown.Value)
        Assert.Equal(250D, form.乱数列検索乱数範囲上限NumericUpDown.Value)
        Assert.Equal("147AE147AE14757", form.指定検索乱数範囲上限TextBox.Text)
        Assert.Equal(0D, form.詳細検索開始分NumericUpDown.Value)
        Assert.Equal(59D, form.詳細検索終了秒NumericUpDown.Value)
        Assert.Equal(250D, form.詳細検索乱数消費NumericUpDown.Value)
        Assert.Equal(170D, form.詳細検索オフセットNumericUpDown.Value)
        Assert.Equal(0, form.合成物選択ComboBox.SelectedIndex)
        Assert.Equal(10D, form.合成レベルNumericUpDown.Value)
        Assert.False(form.MPCheckBox.Checked)
        Assert.Equal(0, form.爆弾教本ComboBox.SelectedIndex)
        form.Close()
    End Sub

    <Fact>
    Public Sub 設定保存した値を設定読込で戻す()
        Dim file As String = IO.Path.GetTempFileName()
        Dim form As ツール本体 = 起動()
        form.乱数列検索RadioButton.Checked = True
        form.乱数列検索時NumericUpDown.Value = 1
        form.乱数列検索分NumericUpDown.Value = 2
        form.乱数列検索秒NumericUpDown.Value = 3
        form.乱数列検索乱数範囲上限NumericUpDown.Value = 300
        form.乱数列検索乱数範囲下限NumericUpDown.Value = 5
        form.命名順検索CheckBox.Checked = True
        form.名前2ComboBox.SelectedIndex = 99
        form.詳細検索終了時NumericUpDown.Value = 7
        form.詳細検索乱数消費NumericUpDown.Value = 400
        form.詳細検索オフセットNumericUpDown.Value = 100
        form.合成物選択ComboBox.SelectedIndex = 80
        form.乱数設定保存SaveFileDialog.FileName = file
        ' The save takes its path from the FileName set on 乱数設定保存SaveFileDialog just above. The
        ' file it writes has 52 lines.
        form.ファイル保存処理()
        Assert.Equal(52, IO.File.ReadAllLines(file).Length)

        ' Every value changed here differs from the saved one, so each assert after the load shows
        ' that the load restored that value.
        form.乱数列検索時NumericUpDown.Value = 9
        form.乱数列検索乱数範囲下限NumericUpDown.Value = 0
        form.命名順検索CheckBox.Checked = False
        form.名前2ComboBox.SelectedIndex = 0
        ' Switching to the 詳細検索 mode lets the test prove that the load restores the chosen mode
        ' too.
        form.詳細検索RadioButton.Checked = True
        form.詳細検索終了時NumericUpDown.Value = 23
        form.詳細検索乱数消費NumericUpDown.Value = 250
        form.合成物選択ComboBox.SelectedIndex = 3
        form.ファイル読込処理(file)
        Assert.True(form.乱数列検索RadioButton.Checked)
        Assert.Equal(1D, form.乱数列検索時NumericUpDown.Value)
        Assert.Equal(5D, form.乱数列検索乱数範囲下限NumericUpDown.Value)
        Assert.Equal(300D, form.乱数列検索乱数範囲上限NumericUpDown.Value)
        Assert.True(form.命名順検索CheckBox.Checked)
        Assert.Equal(99, form.名前2ComboBox.SelectedIndex)
        Assert.Equal(7D, form.詳細検索終了時NumericUpDown.Value)
        Assert.Equal(400D, form.詳細検索乱数消費NumericUpDown.Value)
        Assert.Equal(100D, form.詳細検索オフセットNumericUpDown.Value)
        Assert.Equal(80, form.合成物選択ComboBox.SelectedIndex)
        form.Close()
        IO.File.Delete(file)
    End Sub

    <Fact>
    Public Sub 設定読込は無いファイルと壊れたファイルを知らせる()
        Dim file As String = IO.Path.GetTempFileName()
        Dim form As ツール本体 = 起動()
        form.乱数設定保存SaveFileDialog.FileName = file
        form.ファイル保存処理()
        応答しながら("OK", Sub() form.ファイル読込処理(file & ".none"))
        Assert.Equal({"ファイル読込エラー:指定したファイルが見つからなかったため、読込できませんでした。"}, 表示されたメッセージ)
        Dim lines As String() = IO.File.ReadAllLines(file)
        ' Keeps the first 51 lines and replaces the last with one the load cannot parse, which
        ' must be reported as damaged.
        IO.File.WriteAllLines(file, lines.Take(51).Concat({"TrueTrue,0,0,0,0"}))
        応答しながら("OK", Sub() form.ファイル読込処理(file))
        Assert.Equal({"ファイル読込エラー:txtファイル内のデータが破損しているため、破損したデータは読込できませんでした。"}, 表示されたメッセージ)

        ' A first line with too few fields, or with a field that is not a number, is reported as
        ' damaged as well.
        For Each damaged As String In {"True,1,2,3", "True,ab,0,0,0,250,False,0,0,0,"}
            IO.File.WriteAllLines(file, {damaged}.Concat(lines.Skip(1)))
            応答しながら("OK", Sub() form.ファイル読込処理(file))
            Assert.Equal({"ファイル読込エラー:txtファイル内のデータが破損しているため、破損したデータは読込できませんでした。"}, 表示されたメッセージ)
        Next
        ' An empty file that exists counts as damaged, not as missing.
        IO.File.WriteAllText(file, "")
        応答しながら("OK", Sub() form.ファイル読込処理(file))
        Assert.Equal({"ファイル読込エラー:txtファイル内のデータが破損しているため、破損したデータは読込できませんでした。"}, 表示されたメッセージ)
        form.Close()
        IO.File.Delete(file)
    End Sub

    <Fact>
    Public Sub 検索中止で検索が途中で終わる()
        Dim form As ツール本体 = 起動()
        form.乱数列検索RadioButton.Checked = True
        ' A lower bound of 99999999 keeps the listing running long enough for the timer to fire
        ' mid-search.
        form.乱数列検索乱数範囲下限NumericUpDown.Value = 99999999
        Dim timer As New Timer()
        timer.Interval = 300
        ' The timer fires while the search is still running, when the button reads 検索中止. Clicking
        ' the button again ends the run.
        AddHandler timer.Tick, Sub()
                                   timer.Stop()
                                   Assert.Equal("検索中止", form.乱数検索Button.Text)
                                   form.乱数検索Button.PerformClick()
                               End Sub
        timer.Start()
        検索(form)
        Dim label As String = form.処理状況表示Label.Text
        ' The status label ends in 乱数消費N回. N must stay below the lower bound, which proves the run
        ' stopped before finishing.
        Dim stoppedAt As Long = CLng(label.Substring(label.IndexOf("乱数消費") + 4).TrimEnd("回"c))
        Assert.InRange(stoppedAt, 1, 99999998)
        Assert.Equal("乱数検索", form.乱数検索Button.Text)
        Assert.True(form.乱数検索Button.Enabled)
        form.Close()
    End Sub
End Class
