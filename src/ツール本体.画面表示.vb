' Sets the form's labels and enabled states from the item chosen in 合成物選択ComboBox, and locks the
' input controls while a search runs. 各項目表示設定 reads SelectedIndex in three separate Select Case
' blocks: first for an item-rank caption, then for the broad category group boxes, then for the
' synthesis-type caption along with the stat check boxes and the weapon-family group boxes.
' 検索中チェック禁止 disables the search-mode inputs, the buttons and every group box that 各項目表示設定 toggles.
' A later 各項目表示設定 call turns back on only the category, stat and weapon-family controls for the
' current index, never the search-mode controls, buttons or クオリティGroupBox. The ValueChanged
' handlers keep lower/upper NumericUpDown pairs at least 0.0001 apart by pushing the opposite
' bound, so their events can chain into each other.
Option Explicit On

Partial Public Class ツール本体
    Inherits System.Windows.Forms.Form

    '■■■■■ 画面表示関連 ■■■■■
#Region "画面表示関連"
#Region "モード選択"
    ''' <summary>各項目の表示設定</summary>
    Public Sub 各項目表示設定()
        ' スロット数 is read only by the closing 空きスロット数 call, after all three Select Case blocks have
        ' run. As a Byte declared without an initializer, it holds 0 unless that call sets it
        ' through a ByRef parameter. The call's result is appended to the 空きスロット caption.
        Dim スロット数 As Byte
        'Labelのテキストの内容変更
        Select Case 合成物選択ComboBox.SelectedIndex
            ' Each case lists the combo-box indexes that share one rank, and VB runs only the
            ' first Case that matches. An index listed nowhere, including -1 when nothing is
            ' selected, leaves the previous caption in place. Example: index 30 lands here as rank
            ' 1, while the later blocks put it in the handgun range and label its type 不明.
            Case 0, 15, 30, 31, 46, 76, 77, 98, 99, 123, 124
                アイテムランクLabel.Text = "アイテムランク1"
            Case 1, 16, 32, 47, 48, 61, 62, 78, 79, 80, 100, 101, 102, 114
                アイテムランクLabel.Text = "アイテムランク2"
            Case 2, 3, 17, 33, 49, 63, 81, 82, 83, 103, 104, 105, 106, 115, 116, 125, 126, 127, 136, 137, 138, 139, 140
                アイテムランクLabel.Text = "アイテムランク3"
            Case 4, 18, 19, 34, 35, 36, 50, 51, 52, 64, 65, 66, 84, 85, 86, 107, 108, 117, 118
                アイテムランクLabel.Text = "アイテムランク4"
            Case 5, 6, 7, 20, 37, 38, 53, 87, 88, 89, 109, 119
                アイテムランクLabel.Text = "アイテムランク5"
            Case 8, 21, 22, 39, 40, 54, 67, 68, 90, 91, 92, 110, 111, 141
                アイテムランクLabel.Text = "アイテムランク6"
            Case 9, 10, 23, 41, 42, 55, 56, 57, 69, 70, 71, 93, 94, 120, 128, 129, 130, 131, 132, 133
                アイテムランクLabel.Text = "アイテムランク7"
            Case 11, 24, 25, 43, 58, 72, 73, 74, 95, 96, 112, 121
                アイテムランクLabel.Text = "アイテムランク8"
            Case 12, 13, 26, 27, 28, 44, 59, 134
                アイテムランクLabel.Text = "アイテムランク9"
            Case 14, 29, 45, 60, 75, 97, 113, 122, 135
                アイテムランクLabel.Text = "アイテムランク10"
        End Select

        '各GroupBoxの有効/無効
        Select Case 合成物選択ComboBox.SelectedIndex
            ' This block splits indexes into contiguous inclusive ranges: 0–14, 15–29, 30–45,
            ' 46–60, 61–75 and 76–141. Each of the four ranges from 15 to 75 turns on exactly one
            ' of 刀剣, ハンドガン, ライフル or キャノン and keeps 耐性 off. For 0–14 all four of those are off and
            ' それ以外 is on. An index outside 0–141 matches nothing, so every group box keeps its
            ' current state.
            Case 0 To 14
                武器基本性能GroupBox.Enabled = True
                付加ステータスGroupBox.Enabled = True
                スキルGroupBox.Enabled = True
                コマンドGroupBox.Enabled = True
                属性GroupBox.Enabled = True
                お気に入りGroupBox.Enabled = True
                耐性GroupBox.Enabled = False
                それ以外GroupBox.Enabled = True
                刀剣GroupBox.Enabled = False
                ハンドガンGroupBox.Enabled = False
                ライフルGroupBox.Enabled = False
                キャノンGroupBox.Enabled = False
                属性GroupBox.Enabled = True
                お気に入りGroupBox.Enabled = True
            ' Index 16, for instance, falls here: 刀剣 on and それ以外 off, and the third block then
            ' labels it ナイフ系.
            Case 15 To 29
                武器基本性能GroupBox.Enabled = True
                付加ステータスGroupBox.Enabled = True
                スキルGroupBox.Enabled = True
                コマンドGroupBox.Enabled = True
                属性GroupBox.Enabled = True
                お気に入りGroupBox.Enabled = True
                耐性GroupBox.Enabled = False
                それ以外GroupBox.Enabled = False
                刀剣GroupBox.Enabled = True
                ハンドガンGroupBox.Enabled = False
                ライフルGroupBox.Enabled = False
                キャノンGroupBox.Enabled = False
                属性GroupBox.Enabled = True
                お気に入りGroupBox.Enabled = True
            ' Index 30 matches this range, so the ハンドガン group is enabled even though the type
            ' caption for 30 reads 不明.
            Case 30 To 45
                武器基本性能GroupBox.Enabled = True
                付加ステータスGroupBox.Enabled = True
                スキルGroupBox.Enabled = True
                コマンドGroupBox.Enabled = True
                属性GroupBox.Enabled = True
                お気に入りGroupBox.Enabled = True
                耐性GroupBox.Enabled = False
                それ以外GroupBox.Enabled = False
                刀剣GroupBox.Enabled = False
                ハンドガンGroupBox.Enabled = True
                ライフルGroupBox.Enabled = False
                キャノンGroupBox.Enabled = False
                属性GroupBox.Enabled = True
                お気に入りGroupBox.Enabled = True
            ' 46–60 enable ライフル. Within this range the type block splits indexes across ショットガン系,
            ' マシンガン系, ライフル系 and, for 46 and 55, 不明.
            Case 46 To 60
                武器基本性能GroupBox.Enabled = True
                付加ステータスGroupBox.Enabled = True
                スキルGroupBox.Enabled = True
                コマンドGroupBox.Enabled = True
                属性GroupBox.Enabled = True
                お気に入りGroupBox.Enabled = True
                耐性GroupBox.Enabled = False
                それ以外GroupBox.Enabled = False
                刀剣GroupBox.Enabled = False
                ハンドガンGroupBox.Enabled = False
                ライフルGroupBox.Enabled = True
                キャノンGroupBox.Enabled = False
                属性GroupBox.Enabled = True
                お気に入りGroupBox.Enabled = True
            ' 61–75 enable キャノン, but no case in the type block names a cannon type. These indexes
            ' are split there between ライフル系 and 不明.
            Case 61 To 75
                武器基本性能GroupBox.Enabled = True
                付加ステータスGroupBox.Enabled = True
                スキルGroupBox.Enabled = True
                コマンドGroupBox.Enabled = True
                属性GroupBox.Enabled = True
                お気に入りGroupBox.Enabled = True
                耐性GroupBox.Enabled = False
                それ以外GroupBox.Enabled = False
                刀剣GroupBox.Enabled = False
                ハンドガンGroupBox.Enabled = False
                ライフルGroupBox.Enabled = False
                キャノンGroupBox.Enabled = True
                属性GroupBox.Enabled = True
                お気に入りGroupBox.Enabled = True
            ' Non-weapon indexes disable 基本性能, コマンド, 属性 and お気に入り, and enable 耐性 and それ以外. The
            ' average-attack, hit and SP range pairs are then reset to a 0–1 window. Each
            ' assignment raises ValueChanged only when the value actually changes, and the
            ' handlers below respond for the pairs they cover. Lower is set before upper: with
            ' previous values lower 3 and upper 4, lower becomes 0 (0 ≥ 3.9999 is false, no push),
            ' then upper becomes 1 (1 ≤ 0.0001 is false, no push). Each control's Minimum/Maximum
            ' must include 0 and 1, or the assignment throws ArgumentOutOfRangeException.
            Case 76 To 141
                武器基本性能GroupBox.Enabled = False
                付加ステータスGroupBox.Enabled = True
                スキルGroupBox.Enabled = True
                コマンドGroupBox.Enabled = False
                属性GroupBox.Enabled = False
                お気に入りGroupBox.Enabled = False
                耐性GroupBox.Enabled = True
                それ以外GroupBox.Enabled = True
                刀剣GroupBox.Enabled = False
                ハンドガンGroupBox.Enabled = False
                ライフルGroupBox.Enabled = False
                キャノンGroupBox.Enabled = False
                攻撃力Ave下限NumericUpDown.Value = 0
                攻撃力Ave上限NumericUpDown.Value = 1
                命中下限NumericUpDown.Value = 0
                命中上限NumericUpDown.Value = 1
                消費SP下限NumericUpDown.Value = 0
                消費SP上限NumericUpDown.Value = 1
        End Select

        '合成タイプ
        Select Case 合成物選択ComboBox.SelectedIndex
            ' This third block sets the type caption and toggles the seven stat check boxes per
            ' type. For weapon types it enables exactly one of the ten weapon-family group boxes;
            ' for 指輪, 装飾品 and 不明 it enables none. Unlike the second block, indexes 15–75 are
            ' assigned by scattered explicit lists rather than whole ranges.
            Case 0 To 14
                合成タイプLabel.Text = "合成タイプ：格闘系"
                HPCheckBox.Enabled = True
                SPCheckBox.Enabled = True
                体力CheckBox.Enabled = True
                力CheckBox.Enabled = True
                器用さCheckBox.Enabled = True
                素早さCheckBox.Enabled = True
                精神CheckBox.Enabled = True

                格闘系GroupBox.Enabled = True
                ナイフ系GroupBox.Enabled = False
                剣系GroupBox.Enabled = False
                刀系GroupBox.Enabled = False
                ハンドガン系GroupBox.Enabled = False
                サブマシンガン系GroupBox.Enabled = False
                ショットガン系GroupBox.Enabled = False
                マシンガン系GroupBox.Enabled = False
                ブラスター系GroupBox.Enabled = False
                ライフル系GroupBox.Enabled = False
            ' Indexes 15–29 are split among ナイフ系, 剣系 and 刀系 by explicit lists. Because everything
            ' is keyed on SelectedIndex, reordering the combo-box items means editing these lists,
            ' the rank lists and the ranges above to match.
            Case 16, 17, 19, 20, 24, 25
                合成タイプLabel.Text = "合成タイプ：ナイフ系"
                HPCheckBox.Enabled = True
                SPCheckBox.Enabled = True
                体力CheckBox.Enabled = True
                力CheckBox.Enabled = True
                器用さCheckBox.Enabled = True
                素早さCheckBox.Enabled = True
                精神CheckBox.Enabled = True

                格闘系GroupBox.Enabled = False
                ナイフ系GroupBox.Enabled = True
                剣系GroupBox.Enabled = False
                刀系GroupBox.Enabled = False
                ハンドガン系GroupBox.Enabled = False
                サブマシンガン系GroupBox.Enabled = False
                ショットガン系GroupBox.Enabled = False
                マシンガン系GroupBox.Enabled = False
                ブラスター系GroupBox.Enabled = False
                ライフル系GroupBox.Enabled = False
            Case 18, 22, 26, 27, 28
                合成タイプLabel.Text = "合成タイプ：剣系"
                HPCheckBox.Enabled = True
                SPCheckBox.Enabled = True
                体力CheckBox.Enabled = True
                力CheckBox.Enabled = True
                器用さCheckBox.Enabled = True
                素早さCheckBox.Enabled = True
                精神CheckBox.Enabled = True

                格闘系GroupBox.Enabled = False
                ナイフ系GroupBox.Enabled = False
                剣系GroupBox.Enabled = True
                刀系GroupBox.Enabled = False
                ハンドガン系GroupBox.Enabled = False
                サブマシンガン系GroupBox.Enabled = False
                ショットガン系GroupBox.Enabled = False
                マシンガン系GroupBox.Enabled = False
                ブラスター系GroupBox.Enabled = False
                ライフル系GroupBox.Enabled = False
            ' 刀系 covers 15, 21, 23 and 29; in the first block 15 has rank 1 and 29 has rank 10.
            Case 15, 21, 23, 29
                合成タイプLabel.Text = "合成タイプ：刀系"
                HPCheckBox.Enabled = True
                SPCheckBox.Enabled = True
                体力CheckBox.Enabled = True
                力CheckBox.Enabled = True
                器用さCheckBox.Enabled = True
                素早さCheckBox.Enabled = True
                精神CheckBox.Enabled = True

                格闘系GroupBox.Enabled = False
                ナイフ系GroupBox.Enabled = False
                剣系GroupBox.Enabled = False
                刀系GroupBox.Enabled = True
                ハンドガン系GroupBox.Enabled = False
                サブマシンガン系GroupBox.Enabled = False
                ショットガン系GroupBox.Enabled = False
                マシンガン系GroupBox.Enabled = False
                ブラスター系GroupBox.Enabled = False
                ライフル系GroupBox.Enabled = False
            ' Within 31–45, every index except the サブマシンガン系 and ブラスター系 ones is a handgun; index 30
            ' goes to 不明. All seven stat boxes stay enabled for every weapon family.
            Case 31, 34, 35, 37, 38, 42, 43, 44, 45
                合成タイプLabel.Text = "合成タイプ：ハンドガン系"
                HPCheckBox.Enabled = True
                SPCheckBox.Enabled = True
                体力CheckBox.Enabled = True
                力CheckBox.Enabled = True
                器用さCheckBox.Enabled = True
                素早さCheckBox.Enabled = True
                精神CheckBox.Enabled = True

                格闘系GroupBox.Enabled = False
                ナイフ系GroupBox.Enabled = False
                剣系GroupBox.Enabled = False
                刀系GroupBox.Enabled = False
                ハンドガン系GroupBox.Enabled = True
                サブマシンガン系GroupBox.Enabled = False
                ショットガン系GroupBox.Enabled = False
                マシンガン系GroupBox.Enabled = False
                ブラスター系GroupBox.Enabled = False
                ライフル系GroupBox.Enabled = False
            Case 32, 36, 40
                合成タイプLabel.Text = "合成タイプ：サブマシンガン系"
                HPCheckBox.Enabled = True
                SPCheckBox.Enabled = True
                体力CheckBox.Enabled = True
                力CheckBox.Enabled = True
                器用さCheckBox.Enabled = True
                素早さCheckBox.Enabled = True
                精神CheckBox.Enabled = True

                格闘系GroupBox.Enabled = False
                ナイフ系GroupBox.Enabled = False
                剣系GroupBox.Enabled = False
                刀系GroupBox.Enabled = False
                ハンドガン系GroupBox.Enabled = False
                サブマシンガン系GroupBox.Enabled = True
                ショットガン系GroupBox.Enabled = False
                マシンガン系GroupBox.Enabled = False
                ブラスター系GroupBox.Enabled = False
                ライフル系GroupBox.Enabled = False
            Case 49, 52, 57
                合成タイプLabel.Text = "合成タイプ：ショットガン系"
                HPCheckBox.Enabled = True
                SPCheckBox.Enabled = True
                体力CheckBox.Enabled = True
                力CheckBox.Enabled = True
                器用さCheckBox.Enabled = True
                素早さCheckBox.Enabled = True
                精神CheckBox.Enabled = True

                格闘系GroupBox.Enabled = False
                ナイフ系GroupBox.Enabled = False
                剣系GroupBox.Enabled = False
                刀系GroupBox.Enabled = False
                ハンドガン系GroupBox.Enabled = False
                サブマシンガン系GroupBox.Enabled = False
                ショットガン系GroupBox.Enabled = True
                マシンガン系GroupBox.Enabled = False
                ブラスター系GroupBox.Enabled = False
                ライフル系GroupBox.Enabled = False
            Case 48, 50, 54
                合成タイプLabel.Text = "合成タイプ：マシンガン系"
                HPCheckBox.Enabled = True
                SPCheckBox.Enabled = True
                体力CheckBox.Enabled = True
                力CheckBox.Enabled = True
                器用さCheckBox.Enabled = True
                素早さCheckBox.Enabled = True
                精神CheckBox.Enabled = True

                格闘系GroupBox.Enabled = False
                ナイフ系GroupBox.Enabled = False
                剣系GroupBox.Enabled = False
                刀系GroupBox.Enabled = False
                ハンドガン系GroupBox.Enabled = False
                サブマシンガン系GroupBox.Enabled = False
                ショットガン系GroupBox.Enabled = False
                マシンガン系GroupBox.Enabled = True
                ブラスター系GroupBox.Enabled = False
                ライフル系GroupBox.Enabled = False
            Case 33, 39, 41
                合成タイプLabel.Text = "合成タイプ：ブラスター系"
                HPCheckBox.Enabled = True
                SPCheckBox.Enabled = True
                体力CheckBox.Enabled = True
                力CheckBox.Enabled = True
                器用さCheckBox.Enabled = True
                素早さCheckBox.Enabled = True
                精神CheckBox.Enabled = True

                格闘系GroupBox.Enabled = False
                ナイフ系GroupBox.Enabled = False
                剣系GroupBox.Enabled = False
                刀系GroupBox.Enabled = False
                ハンドガン系GroupBox.Enabled = False
                サブマシンガン系GroupBox.Enabled = False
                ショットガン系GroupBox.Enabled = False
                マシンガン系GroupBox.Enabled = False
                ブラスター系GroupBox.Enabled = True
                ライフル系GroupBox.Enabled = False
            ' The rifle-family list reaches into 61–75, the range the second block gives to キャノン.
            ' So 63 and 72–75 enable the ライフル系 group while the キャノン group is also enabled.
            Case 47, 51, 53, 56, 58 To 60, 63, 67, 68, 72 To 75
                合成タイプLabel.Text = "合成タイプ：ライフル系"
                HPCheckBox.Enabled = True
                SPCheckBox.Enabled = True
                体力CheckBox.Enabled = True
                力CheckBox.Enabled = True
                器用さCheckBox.Enabled = True
                素早さCheckBox.Enabled = True
                精神CheckBox.Enabled = True

                格闘系GroupBox.Enabled = False
                ナイフ系GroupBox.Enabled = False
                剣系GroupBox.Enabled = False
                刀系GroupBox.Enabled = False
                ハンドガン系GroupBox.Enabled = False
                サブマシンガン系GroupBox.Enabled = False
                ショットガン系GroupBox.Enabled = False
                マシンガン系GroupBox.Enabled = False
                ブラスター系GroupBox.Enabled = False
                ライフル系GroupBox.Enabled = True
            ' The armour types differ only in which stat boxes they disable. 体 turns off 素早さ and
            ' 精神, 頭 turns off 素早さ only, and 足 turns off 体力 and 精神.
            Case 76 To 97
                合成タイプLabel.Text = "合成タイプ：体装備"
                HPCheckBox.Enabled = True
                SPCheckBox.Enabled = True
                体力CheckBox.Enabled = True
                力CheckBox.Enabled = True
                器用さCheckBox.Enabled = True
                素早さCheckBox.Enabled = False
                精神CheckBox.Enabled = False
            Case 98 To 113
                合成タイプLabel.Text = "合成タイプ：頭装備"
                HPCheckBox.Enabled = True
                SPCheckBox.Enabled = True
                体力CheckBox.Enabled = True
                力CheckBox.Enabled = True
                器用さCheckBox.Enabled = True
                素早さCheckBox.Enabled = False
                精神CheckBox.Enabled = True
            Case 114 To 122
                合成タイプLabel.Text = "合成タイプ：足装備"
                HPCheckBox.Enabled = True
                SPCheckBox.Enabled = True
                体力CheckBox.Enabled = False
                力CheckBox.Enabled = True
                器用さCheckBox.Enabled = True
                素早さCheckBox.Enabled = True
                精神CheckBox.Enabled = False
            ' 指輪 is the only type that disables HP and SP. The rank for 123–135 comes from the
            ' first block independently of this range, e.g. 123 is rank 1 and 134 is rank 9.
            Case 123 To 135
                合成タイプLabel.Text = "合成タイプ：指輪"
                HPCheckBox.Enabled = False
                SPCheckBox.Enabled = False
                体力CheckBox.Enabled = True
                力CheckBox.Enabled = True
                器用さCheckBox.Enabled = True
                素早さCheckBox.Enabled = True
                精神CheckBox.Enabled = True

                格闘系GroupBox.Enabled = False
                ナイフ系GroupBox.Enabled = False
                剣系GroupBox.Enabled = False
                刀系GroupBox.Enabled = False
                ハンドガン系GroupBox.Enabled = False
                サブマシンガン系GroupBox.Enabled = False
                ショットガン系GroupBox.Enabled = False
                マシンガン系GroupBox.Enabled = False
                ブラスター系GroupBox.Enabled = False
                ライフル系GroupBox.Enabled = False
            ' 136–141 enable all seven stat boxes, as the weapon types do, but no weapon-family
            ' group box.
            Case 136 To 141
                合成タイプLabel.Text = "合成タイプ：装飾品"
                HPCheckBox.Enabled = True
                SPCheckBox.Enabled = True
                体力CheckBox.Enabled = True
                力CheckBox.Enabled = True
                器用さCheckBox.Enabled = True
                素早さCheckBox.Enabled = True
                精神CheckBox.Enabled = True

                格闘系GroupBox.Enabled = False
                ナイフ系GroupBox.Enabled = False
                剣系GroupBox.Enabled = False
                刀系GroupBox.Enabled = False
                ハンドガン系GroupBox.Enabled = False
                サブマシンガン系GroupBox.Enabled = False
                ショットガン系GroupBox.Enabled = False
                マシンガン系GroupBox.Enabled = False
                ブラスター系GroupBox.Enabled = False
                ライフル系GroupBox.Enabled = False

            ' Placing this case last changes nothing, because none of its indexes appears in
            ' another case of this block. They are 30, 46, 55 and most of the cannon range 61–75,
            ' so the caption falls back to 不明 while every stat box stays on.
            Case 30, 46, 55, 61, 62, 64 To 66, 69, 70, 71
                合成タイプLabel.Text = "合成タイプ：不明"
                HPCheckBox.Enabled = True
                SPCheckBox.Enabled = True
                体力CheckBox.Enabled = True
                力CheckBox.Enabled = True
                器用さCheckBox.Enabled = True
                素早さCheckBox.Enabled = True
                精神CheckBox.Enabled = True

                格闘系GroupBox.Enabled = False
                ナイフ系GroupBox.Enabled = False
                剣系GroupBox.Enabled = False
                刀系GroupBox.Enabled = False
                ハンドガン系GroupBox.Enabled = False
                サブマシンガン系GroupBox.Enabled = False
                ショットガン系GroupBox.Enabled = False
                マシンガン系GroupBox.Enabled = False
                ブラスター系GroupBox.Enabled = False
                ライフル系GroupBox.Enabled = False
        End Select

        空きスロットLabel.Text = "空きスロット" & 空きスロット数(スロット数)
    End Sub

#End Region

#Region "乱数検索禁止"
    ''' <summary>実行中の各種変更禁止</summary>
    Public Sub 検索中チェック禁止()
        乱数列検索RadioButton.Enabled = False
        乱数列検索検索時刻Label.Enabled = False
        乱数列検索時Label.Enabled = False
        乱数列検索分Label.Enabled = False
        乱数列表示秒Label.Enabled = False
        乱数列検索乱数範囲Label.Enabled = False
        乱数列検索からLabel.Enabled = False
        乱数列検索時NumericUpDown.Enabled = False
        乱数列検索分NumericUpDown.Enabled = False
        乱数列検索秒NumericUpDown.Enabled = False
        乱数列検索乱数範囲下限NumericUpDown.Enabled = False
        乱数列検索乱数範囲上限NumericUpDown.Enabled = False
        命名順検索CheckBox.Enabled = False
        名前1Label.Enabled = False
        名前1ComboBox.Enabled = False
        名前2Label.Enabled = False
        名前2ComboBox.Enabled = False
        名前3Label.Enabled = False
        名前3ComboBox.Enabled = False
        指定検索RadioButton.Enabled = False
        指定検索検索乱数範囲Label.Enabled = False
        指定検索乱数範囲下限TextBox.Enabled = False
        指定検索からLabel.Enabled = False
        指定検索乱数範囲上限TextBox.Enabled = False
        詳細検索RadioButton.Enabled = False
        詳細検索検索時刻Label.Enabled = False
        詳細検索開始時Label.Enabled = False
        詳細検索開始分Label.Enabled = False
        詳細検索開始秒Label.Enabled = False
        詳細検索終了時Label.Enabled = False
        詳細検索終了分Label.Enabled = False
        詳細検索終了秒Label.Enabled = False
        詳細検索乱数消費Label.Enabled = False
        詳細検索オフセットLabel.Enabled = False
        詳細検索開始時NumericUpDown.Enabled = False
        詳細検索開始分NumericUpDown.Enabled = False
        詳細検索開始秒NumericUpDown.Enabled = False
        詳細検索終了時NumericUpDown.Enabled = False
        詳細検索終了分NumericUpDown.Enabled = False
        詳細検索終了秒NumericUpDown.Enabled = False
        詳細検索乱数消費NumericUpDown.Enabled = False
        詳細検索オフセットNumericUpDown.Enabled = False
        初期装備検索RadioButton.Enabled = False
        爆弾教本Label.Enabled = False
        爆弾教本ComboBox.Enabled = False
        カレーなべLabel.Enabled = False
        カレーなべComboBox.Enabled = False
        救急キットLabel.Enabled = False
        救急キットComboBox.Enabled = False
        合成物Label.Enabled = False
        合成物選択ComboBox.Enabled = False
        設定保存Button.Enabled = False
        設定読込Button.Enabled = False
        リセットButton.Enabled = False
        クオリティGroupBox.Enabled = False
        合成レベルLabel.Enabled = False
        合成レベルNumericUpDown.Enabled = False
        武器基本性能GroupBox.Enabled = False
        付加ステータスGroupBox.Enabled = False
        スキルGroupBox.Enabled = False
        コマンドGroupBox.Enabled = False
        属性GroupBox.Enabled = False
        お気に入りGroupBox.Enabled = False
        耐性GroupBox.Enabled = False
        それ以外GroupBox.Enabled = False
        刀剣GroupBox.Enabled = False
        ハンドガンGroupBox.Enabled = False
        ライフルGroupBox.Enabled = False
        キャノンGroupBox.Enabled = False
        格闘系GroupBox.Enabled = False
        ナイフ系GroupBox.Enabled = False
        剣系GroupBox.Enabled = False
        刀系GroupBox.Enabled = False
        ハンドガン系GroupBox.Enabled = False
        サブマシンガン系GroupBox.Enabled = False
        ショットガン系GroupBox.Enabled = False
        マシンガン系GroupBox.Enabled = False
        ブラスター系GroupBox.Enabled = False
        ライフル系GroupBox.Enabled = False
    End Sub

#End Region

#Region "ValueChanged"

    ''' <summary>攻撃力Aveの下限が上限を超えないようにする</summary>
    Private Sub 攻撃力Ave下限NumericUpDown_ValueChanged(sender As Object, e As EventArgs) Handles 攻撃力Ave下限NumericUpDown.ValueChanged
        ' The 0.0001 gap is enforced even when the bounds are exactly equal. With lower and upper
        ' both 1.5, upper is rewritten to 1.5001, which raises the upper handler. There 1.5001 ≤
        ' 1.5001 is true, so lower is assigned 1.5, its current value. NumericUpDown raises
        ' ValueChanged only when the value changes, so the chain stops there.
        If 攻撃力Ave下限NumericUpDown.Value >= 攻撃力Ave上限NumericUpDown.Value - 0.0001 Then
            攻撃力Ave上限NumericUpDown.Value = 攻撃力Ave下限NumericUpDown.Value + 0.0001
        End If
    End Sub

    ''' <summary>攻撃力Aveの上限が下限を下回らないようにする</summary>
    Private Sub 攻撃力Ave上限NumericUpDown_ValueChanged(sender As Object, e As EventArgs) Handles 攻撃力Ave上限NumericUpDown.ValueChanged
        ' This is the mirror rule from the upper side. With lower 0.3, entering upper 0.2 gives
        ' 0.2 ≤ 0.3001, so lower becomes 0.1999. The lower handler then sees 0.1999 ≥ 0.1999 and
        ' assigns upper 0.2, the value it already has, so no further event fires.
        If 攻撃力Ave上限NumericUpDown.Value <= 攻撃力Ave下限NumericUpDown.Value + 0.0001 Then
            攻撃力Ave下限NumericUpDown.Value = 攻撃力Ave上限NumericUpDown.Value - 0.0001
        End If
    End Sub
    ''' <summary>命中の下限が上限を超えないようにする</summary>
    Private Sub 命中下限NumericUpDown_ValueChanged(sender As Object, e As EventArgs) Handles 命中下限NumericUpDown.ValueChanged
        ' The same push applies to 命中. Raising the lower bound to within 0.0001 of the upper bound
        ' moves the upper up, e.g. lower 0.8 against upper 0.8 sets upper to 0.8001.
        If 命中下限NumericUpDown.Value >= 命中上限NumericUpDown.Value - 0.0001 Then
            命中上限NumericUpDown.Value = 命中下限NumericUpDown.Value + 0.0001
        End If
    End Sub

#End Region

#End Region

End Class
