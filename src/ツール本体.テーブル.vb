' Turns numeric codes, passed as strings, into Japanese display labels, and counts the ticked
' skill and command CheckBoxes on the form. Most lookups choose their table from
' 合成物選択ComboBox.SelectedIndex, so that selection must be set before they are called. Each lookup
' takes its argument ByRef, overwrites it with the label and also returns it, so the caller's own
' variable is replaced as well. A code that no case matches leaves the variable holding its
' original numeric text. お気に入りテーブル instead maps a fraction to a rating symbol, and the two
' counters rebuild their totals from the CheckBox states on each call.
Partial Public Class ツール本体
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Declared without an As clause, so the result is an Object that holds the same string now
    ''' stored in stlist. Example: with SelectedIndex 100 (the 98 To 113 group) and stlist "65", the
    ''' 60 To 79 band matches and both stlist and the result become "精神".
    ''' </summary>
    Function ステータステーブル(ByRef stlist As String)
        ' The implicit String-to-Byte conversion throws if the text is not numeric or falls
        ' outside 0 to 255. Values from 100 to 255 convert but match no band below, so stlist
        ' keeps its digits.
        Dim sttable As Byte = stlist '変換する(byteに)

        ' The groups cover indices 0 to 141 only; an index of -1 (nothing selected) or above 141
        ' skips every table and returns the input unchanged.
        Select Case 合成物選択ComboBox.SelectedIndex  '必要なテーブルを選択
            Case 0 To 75 'ナイフ、剣、刀
                ' The bands split 0 to 99 into unequal widths: HP takes 30 values, SP 20, and each
                ' of the other five stats 10.
                Select Case sttable
                    Case 0 To 29
                        stlist = "HP"
                    Case 30 To 49
                        stlist = "SP"
                    Case 50 To 59
                        stlist = "体力"
                    Case 60 To 69
                        stlist = "力"
                    Case 70 To 79
                        stlist = "器用さ"
                    Case 80 To 89
                        stlist = "素早さ"
                    Case 90 To 99
                        stlist = "精神"

                End Select

            ' In this table SP widens to 30 values and 体力 to 20. Only five stats appear, so 素早さ
            ' and 精神 can never be produced for this group.
            Case 76 To 97 '拳関連
                Select Case sttable
                    Case 0 To 29
                        stlist = "HP"
                    Case 30 To 59
                        stlist = "SP"
                    Case 60 To 79
                        stlist = "体力"
                    Case 80 To 89
                        stlist = "力"
                    Case 90 To 99
                        stlist = "器用さ"
                End Select

            ' HP, SP, 体力 and 精神 each get 20 values here, and 力 and 器用さ get 10 each.
            Case 98 To 113 '飛び道具(除く拡散中)
                Select Case sttable
                    Case 0 To 19
                        stlist = "HP"
                    Case 20 To 39
                        stlist = "SP"
                    Case 40 To 59
                        stlist = "体力"
                    Case 60 To 79
                        stlist = "精神"
                    Case 80 To 89
                        stlist = "力"
                    Case 90 To 99
                        stlist = "器用さ"
                End Select

            ' 素早さ covers 40 values (60 to 99) in this group, while 体力 and 精神 are never produced.
            Case 114 To 122 '拡散中
                Select Case sttable
                    Case 0 To 19
                        stlist = "HP"
                    Case 20 To 39
                        stlist = "SP"
                    Case 40 To 49
                        stlist = "力"
                    Case 50 To 59
                        stlist = "器用さ"
                    Case 60 To 99
                        stlist = "素早さ"
                End Select

            ' The same five stats repeat in two runs of 10-wide bands, 0 to 49 and 50 to 99. Each
            ' stat therefore gets 20 of the 100 values, and HP and SP never appear. For example,
            ' 35 and 85 both give "素早さ".
            Case 123 To 135 '爆発物
                Select Case sttable
                    Case 0 To 9
                        stlist = "体力"
                    Case 10 To 19
                        stlist = "力"
                    Case 20 To 29
                        stlist = "器用さ"
                    Case 30 To 39
                        stlist = "素早さ"
                    Case 40 To 49
                        stlist = "精神"
                    Case 50 To 59
                        stlist = "体力"
                    Case 60 To 69
                        stlist = "力"
                    Case 70 To 79
                        stlist = "器用さ"
                    Case 80 To 89
                        stlist = "素早さ"
                    Case 90 To 99
                        stlist = "精神"

                End Select


            ' These bands match the 0 To 75 table exactly, so the two must be edited together to
            ' stay identical.
            Case 136 To 141 'バトンと槍は同じステータスパターン
                Select Case sttable
                    Case 0 To 29
                        stlist = "HP"
                    Case 30 To 49
                        stlist = "SP"
                    Case 50 To 59
                        stlist = "体力"
                    Case 60 To 69
                        stlist = "力"
                    Case 70 To 79
                        stlist = "器用さ"
                    Case 80 To 89
                        stlist = "素早さ"
                    Case 90 To 99
                        stlist = "精神"
                End Select

        End Select

        ' By this point stlist holds either a label or, when nothing matched, the original numeric
        ' text.
        Return (stlist)
    End Function

    ''' <summary>
    ''' This table ignores the ComboBox. It splits 0 to 99 into five equal 20-wide bands, so "45"
    ''' becomes "器用さ". The same Byte conversion rules as in ステータステーブル apply.
    ''' </summary>
    Function 確定ステータステーブル(ByRef kakustlist As String)
        '確定ステータスなし
        Dim sttable As Byte = kakustlist
        Select Case sttable
            Case 0 To 19
                kakustlist = "体力"
            Case 20 To 39
                kakustlist = "力"
            Case 40 To 59
                kakustlist = "器用さ"
            Case 60 To 79
                kakustlist = "素早さ"
            Case 80 To 99
                kakustlist = "精神"

        End Select
        Return (kakustlist)
    End Function

    ''' <summary>
    ''' Codes 1 to 17 give fixed labels. Codes 18 to 21 depend on the ComboBox range, and any other
    ''' code in 0 to 255 leaves the text unchanged.
    ''' </summary>
    Function スキルテーブル(ByRef sukirulist As String)
        ' CByte throws on non-numeric text or on values outside 0 to 255, before any case is
        ' tested.
        Select Case CByte(sukirulist)
            Case 1
                sukirulist = "回避"
            Case 2
                sukirulist = "頑丈"
            Case 3
                sukirulist = "根性"
            Case 4
                sukirulist = "逃走"
            Case 5
                sukirulist = "冷静"
            Case 6
                sukirulist = "バカ"
            Case 7
                sukirulist = "護衛"
            Case 8
                sukirulist = "応援"
            Case 9
                sukirulist = "急所狙い"
            Case 10
                sukirulist = "底力"
            Case 11
                sukirulist = "警戒"
            Case 12
                sukirulist = "治療"
            Case 13
                sukirulist = "愛"
            Case 14
                sukirulist = "解析"
            Case 15
                sukirulist = "回収"
            Case 16
                sukirulist = "暗視"
            Case 17
                sukirulist = "食料調達"
            Case 18
                ' The sub-ranges 15 To 29, 30 To 45, 46 To 60 and 61 To 75 are repeated for codes
                ' 18 to 21. Case Else catches every other index, including 0 to 14, anything above
                ' 75 and -1. Example: code 18 gives "射撃" at index 50 but "体捌き" at index 10.
                Select Case 合成物選択ComboBox.SelectedIndex '必要なテーブルを選択
                    Case 15 To 29
                        sukirulist = "体捌き"
                    Case 30 To 45
                        sukirulist = "射撃"
                    Case 46 To 60
                        sukirulist = "射撃"
                    Case 61 To 75
                        sukirulist = "射撃"
                    Case Else
                        sukirulist = "体捌き"
                End Select
            Case 19
                ' Example: code 19 gives "逆手" at index 20, "狙撃" at index 70 and "連打" at index 100.
                Select Case 合成物選択ComboBox.SelectedIndex '必要なテーブルを選択
                    Case 15 To 29
                        sukirulist = "逆手"
                    Case 30 To 45
                        sukirulist = "逆手"
                    Case 46 To 60
                        sukirulist = "狙撃"
                    Case 61 To 75
                        sukirulist = "狙撃"
                    Case Else
                        sukirulist = "連打"
                End Select
            Case 20
                Select Case 合成物選択ComboBox.SelectedIndex '必要なテーブルを選択
                    Case 15 To 29
                        sukirulist = "反撃"
                    Case 30 To 45
                        sukirulist = "曲撃ち"
                    Case 46 To 60
                        sukirulist = "速射"
                    Case 61 To 75
                        sukirulist = "速射"
                    Case Else
                        sukirulist = "先制"
                End Select
            Case 21
                ' Only the 61 To 75 range differs for code 21, giving "爆発物"; every other index
                ' yields "連携".
                Select Case 合成物選択ComboBox.SelectedIndex '必要なテーブルを選択
                    Case 15 To 29
                        sukirulist = "連携"
                    Case 30 To 45
                        sukirulist = "連携"
                    Case 46 To 60
                        sukirulist = "連携"
                    Case 61 To 75
                        sukirulist = "爆発物"
                    Case Else
                        sukirulist = "連携"
                End Select
        End Select
        Return (sukirulist)
    End Function

    ''' <summary>
    ''' Code numbering restarts at 1 in every ComboBox group, so the same number means different
    ''' commands depending on the selection. Example: "2" gives "足払い" at index 5 but "電光石火" at index
    ''' 18.
    ''' </summary>
    Function コマンドテーブル(ByRef komanndolist As String)
        ' An Integer accepts any value in its range, but only 1 to 11 ever match below.
        ' Non-numeric text still throws during this conversion.
        Dim komanndotable As Integer = komanndolist '変換する(不都合だったのでInteagerに)

        ' Some indices, such as 30, 46, 55, 61, 62, 64 to 66 and 69 to 71, belong to no case, as
        ' does anything above 75. For these, and for codes outside a group's list, the numeric
        ' text is returned as is.
        Select Case 合成物選択ComboBox.SelectedIndex '必要なテーブルを選択
            Case 0 To 14 '射径拳
                Select Case komanndotable
                    Case 1
                        komanndolist = "強打"
                    Case 2
                        komanndolist = "足払い"
                    Case 3
                        komanndolist = "とびげり"
                    Case 4
                        komanndolist = "回しげり"
                    Case 5
                        komanndolist = "ふい打ち"
                    Case 6
                        komanndolist = "体当り"
                    Case 7
                        komanndolist = "ためる"
                    Case 8
                        komanndolist = "めいそう"
                    Case 9
                        komanndolist = "たんけい"
                    Case 10
                        komanndolist = "崩拳"
                    Case 11
                        komanndolist = "乱舞"
                End Select
            ' Each index here appears in exactly one Case list, so a change to one group's
            ' membership must not add the index to another group, or the earlier Case would win.
            Case 16, 17, 19, 20, 24, 25 'ナイフ一部除く
                Select Case komanndotable
                    Case 1
                        komanndolist = "電光石火"
                    Case 2
                        komanndolist = "すね斬り"
                    Case 3
                        komanndolist = "柄打ち"
                End Select
            Case 18, 22, 26, 27, 28 'ナイフ一部専用
                Select Case komanndotable
                    Case 1
                        komanndolist = "構える"
                    Case 2
                        komanndolist = "電光石火"
                    Case 3
                        komanndolist = "かぶと割り"
                    Case 4
                        komanndolist = "ふみ込み斬り"
                    Case 5
                        komanndolist = "なぎ払い"
                    Case 6
                        komanndolist = "すね斬り"
                    Case 7
                        komanndolist = "なで斬り"
                    Case 8
                        komanndolist = "柄打ち"

                End Select

            ' This list repeats the 剣 table but inserts "居合い斬り" and "返し刃" at 6 and 7. As a result,
            ' codes 6 to 8 shift meaning compared with the 18, 22, 26, 27, 28 group.
            Case 15, 21, 23, 29
                Select Case komanndotable '刀・天狗丸
                    Case 1
                        komanndolist = "構える"
                    Case 2
                        komanndolist = "電光石火"
                    Case 3
                        komanndolist = "かぶと割り"
                    Case 4
                        komanndolist = "ふみ込み斬り"
                    Case 5
                        komanndolist = "なぎ払い"
                    Case 6
                        komanndolist = "居合い斬り"
                    Case 7
                        komanndolist = "返し刃"
                    Case 8
                        komanndolist = "すね斬り"
                    Case 9
                        komanndolist = "なで斬り"
                    Case 10
                        komanndolist = "柄打ち"

                End Select
            Case 31, 34, 35, 37, 38, 42, 43, 44, 45 '銃全般、グレ除く
                Select Case komanndotable
                    Case 1
                        komanndolist = "連射"
                    Case 2
                        komanndolist = "バースト"
                    Case 3
                        komanndolist = "散弾"
                    Case 4
                        komanndolist = "抜きうち"
                End Select

            Case 32, 36, 40
                Select Case komanndotable '短機関銃
                    Case 1
                        komanndolist = "フルオート"
                    Case 2
                        komanndolist = "スラッグ"
                End Select

            Case 49, 52, 57
                Select Case komanndotable 'ショットガン
                    Case 1
                        komanndolist = "スラッグ"
                End Select

            Case 48, 50, 54
                Select Case komanndotable 'マシンガン
                    Case 1
                        komanndolist = "フルオート"
                    Case 2
                        komanndolist = "グレネード"
                    Case 3
                        komanndolist = "制圧射げき"
                    Case 4
                        komanndolist = "乱射"
                End Select

            Case 33, 39, 41
                Select Case komanndotable 'ブラスター
                    Case 1
                        komanndolist = "抜きうち"
                    Case 2
                        komanndolist = "ねらう"
                End Select
            Case 47, 51, 53, 56, 58, 59, 60, 63, 67, 68, 72, 73, 74, 75
                Select Case komanndotable 'ライフル
                    Case 1
                        komanndolist = "ねらう"

                End Select

        End Select

        ' komanndolist has been overwritten with a label only when both the group and the code
        ' matched.
        Return (komanndolist)

    End Function

    ''' <summary>
    ''' CByte limits input to 0 to 255, and codes other than 1 to 8 come back unchanged. Unlike the
    ''' weapon tables, this one does not depend on the ComboBox.
    ''' </summary>
    Function 属性テーブル(ByRef zokuseilist As String)
        Select Case CByte(zokuseilist)
            Case 1
                zokuseilist = "火属性"
            Case 2
                zokuseilist = "電属性"
            Case 3
                zokuseilist = "光属性"
            Case 4
                zokuseilist = "転倒"
            Case 5
                zokuseilist = "気絶"
            Case 6
                zokuseilist = "恐怖"
            Case 7
                zokuseilist = "負傷"
            Case 8
                zokuseilist = "貫通"
        End Select
        Return (zokuseilist)
    End Function


    ''' <summary>
    ''' This is a fixed 1 to 19 lookup with the same CByte behaviour as 属性テーブル. Any other number is
    ''' returned as its text.
    ''' </summary>
    Function キャラテーブル(ByRef charalist As String)
        Select Case CByte(charalist)
            Case 1
                charalist = "青野"
            Case 2
                charalist = "越後"
            Case 3
                charalist = "大神"
            Case 4
                charalist = "有田"
            Case 5
                charalist = "平山"
            Case 6
                charalist = "石田"
            Case 7
                charalist = "堤"
            Case 8
                charalist = "村山"
            Case 9
                charalist = "夏菜"
            Case 10
                charalist = "ユイ"
            Case 11
                charalist = "リコ"
            Case 12
                charalist = "白瀬"
            Case 13
                charalist = "委員長" '申し訳ない
            Case 14
                charalist = "エリ"
            Case 15
                charalist = "るりか"
            Case 16
                charalist = "光山"
            Case 17
                charalist = "小野"
            Case 18
                charalist = "ドミオ"
            Case 19
                charalist = "椿"
        End Select
        Return charalist

    End Function

    ''' <summary>
    ''' Unlike the other tables, this one leaves its ByRef argument unchanged and returns a new
    ''' string. The three half-open intervals [0, 1/3), [1/3, 5/6) and [5/6, 1) do not overlap, so
    ''' at most one assignment runs. Example: 0.5 gives "○" and 0.9 gives "◎".
    ''' </summary>
    Function お気に入りテーブル(ByRef okiniirilist As Double)
        Const batu As String = "×"
        Const marutop As String = "○"
        Const maruru As String = "◎"
        ' Starting from an empty string, any value below 0, of 1 or more, or NaN fails every test
        ' and returns "".
        Dim stro As String = ""

        ' And evaluates both comparisons without short-circuiting, which is harmless here because
        ' neither side has side effects.
        If (0 <= okiniirilist And okiniirilist < 1 / 3) Then
            stro = batu
        End If

        If (1 / 3 <= okiniirilist And okiniirilist < 5 / 6) Then
            stro = marutop
        End If

        ' The upper bound is strict, so exactly 1.0 yields the empty string, not "◎".
        If (5 / 6 <= okiniirilist And okiniirilist < 1) Then
            stro = maruru
        End If
        Return stro
    End Function

    ''' <summary>
    ''' CInt accepts a wider range than CByte, but only 1 to 3 map to labels; other integers return
    ''' unchanged. Non-numeric text throws.
    ''' </summary>
    Function 耐性テーブル(ByRef taiseilist As String)
        Select Case CInt(taiseilist)
            Case 1
                taiseilist = "火耐性"
            Case 2
                taiseilist = "電耐性"
            Case 3
                taiseilist = "光耐性"
        End Select
        Return (taiseilist)
    End Function

    ''' <summary>
    ''' The ByRef argument is reset and then used as the running total, so the caller's variable
    ''' ends up holding the count as well as the return value. The result ranges from 0 to 37, one
    ''' for each CheckBox tested.
    ''' </summary>
    Function スキル選択数(ByRef sukirusuu As ULong)
        ' The reset is needed because the caller's variable is reused: without it, a second call
        ' would add onto the previous count.
        sukirusuu = 0

        If 回避CheckBox.Checked = True Then sukirusuu += 1
        If 頑丈CheckBox.Checked = True Then sukirusuu += 1
        If 根性CheckBox.Checked = True Then sukirusuu += 1
        If 逃走CheckBox.Checked = True Then sukirusuu += 1
        If 冷静CheckBox.Checked = True Then sukirusuu += 1
        If バカCheckBox.Checked = True Then sukirusuu += 1
        If 護衛CheckBox.Checked = True Then sukirusuu += 1
        If 応援CheckBox.Checked = True Then sukirusuu += 1
        If 急所狙いCheckBox.Checked = True Then sukirusuu += 1
        If 底力CheckBox.Checked = True Then sukirusuu += 1
        If 警戒CheckBox.Checked = True Then sukirusuu += 1
        If 治療CheckBox.Checked = True Then sukirusuu += 1
        If 愛CheckBox.Checked = True Then sukirusuu += 1
        If 解析CheckBox.Checked = True Then sukirusuu += 1
        If 回収CheckBox.Checked = True Then sukirusuu += 1
        If 暗視CheckBox.Checked = True Then sukirusuu += 1
        If 食料調達CheckBox.Checked = True Then sukirusuu += 1
        ' Skills that share a name are split across separate CheckBoxes by weapon kind, so each
        ' ticked variant adds its own 1.
        If 体捌きそれ以外CheckBox.Checked = True Then sukirusuu += 1
        If 連打CheckBox.Checked = True Then sukirusuu += 1
        If 先制CheckBox.Checked = True Then sukirusuu += 1

        If 連携それ以外CheckBox.Checked = True Then sukirusuu += 1
        If 体捌き刀剣CheckBox.Checked = True Then sukirusuu += 1
        If 逆手刀剣CheckBox.Checked = True Then sukirusuu += 1
        If 反撃CheckBox.Checked = True Then sukirusuu += 1

        If 連携刀剣CheckBox.Checked = True Then sukirusuu += 1
        If 射撃ハンドガンCheckBox.Checked = True Then sukirusuu += 1
        If 逆手ハンドガンCheckBox.Checked = True Then sukirusuu += 1
        If 曲撃ちCheckBox.Checked = True Then sukirusuu += 1

        If 連携ハンドガンCheckBox.Checked = True Then sukirusuu += 1
        If 射撃ライフルCheckBox.Checked = True Then sukirusuu += 1
        If 狙撃ライフルCheckBox.Checked = True Then sukirusuu += 1
        If 速射ライフルCheckBox.Checked = True Then sukirusuu += 1

        If 連携ライフルCheckBox.Checked = True Then sukirusuu += 1
        If 射撃キャノンCheckBox.Checked = True Then sukirusuu += 1
        If 狙撃キャノンCheckBox.Checked = True Then sukirusuu += 1
        If 速射キャノンCheckBox.Checked = True Then sukirusuu += 1
        If 爆発物CheckBox.Checked = True Then sukirusuu += 1

        ' The result is boxed as an Object holding a ULong, because the function has no declared
        ' return type.
        Return (sukirusuu)
    End Function

    ''' <summary>
    ''' This works the same way as スキル選択数: it resets the ByRef total, adds 1 for each ticked command
    ''' CheckBox, and returns the count. The range is 0 to 46.
    ''' </summary>
    Function コマンド選択数(ByRef komanndosuu As ULong)
        komanndosuu = 0
        If 強打CheckBox.Checked = True Then komanndosuu += 1
        If 足払いCheckBox.Checked = True Then komanndosuu += 1
        If とびげりCheckBox.Checked = True Then komanndosuu += 1

        If 回しげりCheckBox.Checked = True Then komanndosuu += 1
        If ふい打ちCheckBox.Checked = True Then komanndosuu += 1
        If 体当りCheckBox.Checked = True Then komanndosuu += 1
        If ためるCheckBox.Checked = True Then komanndosuu += 1
        If めいそうCheckBox.Checked = True Then komanndosuu += 1
        If たんけいCheckBox.Checked = True Then komanndosuu += 1
        If 崩拳CheckBox.Checked = True Then komanndosuu += 1
        If 乱舞CheckBox.Checked = True Then komanndosuu += 1

        ' Commands that appear under several weapon kinds, such as 電光石火 or すね斬り, have one CheckBox
        ' per kind, and each is counted separately.
        If 電光石火ナイフ系CheckBox.Checked = True Then komanndosuu += 1
        If すね斬りナイフ系CheckBox.Checked = True Then komanndosuu += 1
        If 柄打ちナイフ系CheckBox.Checked = True Then komanndosuu += 1

        If 構える剣系CheckBox.Checked = True Then komanndosuu += 1
        If 電光石火剣系CheckBox.Checked = True Then komanndosuu += 1
        If かぶと割り剣系CheckBox.Checked = True Then komanndosuu += 1
        If ふみ込み斬り剣系CheckBox.Checked = True Then komanndosuu += 1

        If なぎ払い剣系CheckBox.Checked = True Then komanndosuu += 1
        If すね斬り剣系CheckBox.Checked = True Then komanndosuu += 1
        If なで斬り剣系CheckBox.Checked = True Then komanndosuu += 1

        If 柄打ち剣系CheckBox.Checked = True Then komanndosuu += 1
        If 構える刀系CheckBox.Checked = True Then komanndosuu += 1
        If 電光石火刀系CheckBox.Checked = True Then komanndosuu += 1
        If かぶと割り刀系CheckBox.Checked = True Then komanndosuu += 1

        If ふみ込み斬り刀系CheckBox.Checked = True Then komanndosuu += 1
        If なぎ払い刀系CheckBox.Checked = True Then komanndosuu += 1
        If 居合い斬りCheckBox.Checked = True Then komanndosuu += 1
        If 返し刃CheckBox.Checked = True Then komanndosuu += 1
        If すね斬り刀系CheckBox.Checked = True Then komanndosuu += 1
        If なで斬り刀系CheckBox.Checked = True Then komanndosuu += 1
        If 柄打ち刀系CheckBox.Checked = True Then komanndosuu += 1
        If 連射CheckBox.Checked = True Then komanndosuu += 1
        If バーストCheckBox.Checked = True Then komanndosuu += 1
        If 散弾CheckBox.Checked = True Then komanndosuu += 1
        If 抜きうちハンドガン系CheckBox.Checked = True Then komanndosuu += 1
        If フルオートサブマシンガン系CheckBox.Checked = True Then komanndosuu += 1
        If スラッグサブマシンガン系CheckBox.Checked = True Then komanndosuu += 1
        If スラッグショットガン系CheckBox.Checked = True Then komanndosuu += 1
        If フルオートマシンガン系CheckBox.Checked = True Then komanndosuu += 1
        If グレネードCheckBox.Checked = True Then komanndosuu += 1
        If 制圧射げきCheckBox.Checked = True Then komanndosuu += 1
        If 乱射CheckBox.Checked = True Then komanndosuu += 1
        If 抜きうちブラスター系CheckBox.Checked = True Then komanndosuu += 1
        If ねらうブラスター系CheckBox.Checked = True Then komanndosuu += 1
        If ねらうライフル系CheckBox.Checked = True Then komanndosuu += 1

        ' The caller's komanndosuu now equals this returned count.
        Return (komanndosuu)
    End Function
End Class
