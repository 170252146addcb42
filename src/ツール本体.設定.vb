' Saves, loads and resets the form's search settings, and keeps paired numeric inputs consistent
' with each other. The save and load buttons only open dialogs; the dialogs' FileOk handlers call
' ファイル保存処理 and ファイル読込処理, which share one fixed 52-line comma-separated layout. That layout is two
' 11-field lines of control values, then 40 three-field lines and 10 five-field lines. The reader
' matches data to controls by line position alone, so the writer and the reader must change
' together. While values are reset or loaded, the ValueChanged handlers for the range boxes and
' the consumption/offset boxes fire and may push the partner box.
Imports System.ComponentModel
Imports Microsoft.VisualBasic.FileIO

Partial Public Class ツール本体
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Appends the assembly version from My.Application.Info to the title, so the window shows
    ''' which build is running.
    ''' </summary>
    Private Sub ツール本体_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Me.Text = "パワポケ11裏合成用乱数ツール - Ver." + My.Application.Info.Version.ToString
    End Sub

    ''' <summary>
    ''' チェックリセット runs even when the user cancels the confirmation, because リセット処理 returns nothing to
    ''' say whether it reset anything.
    ''' </summary>
    Private Sub リセットButton_Click(sender As Object, e As EventArgs) Handles リセットButton.Click
        'リセット処理
        リセット処理()

        'チェックボックスリセット
        チェックリセット()

    End Sub

    ''' <summary>
    ''' Restores every search input to its default, but only after the user confirms. The assignment
    ''' order works with the partner handlers. The range lower bound is set to 0 before the upper
    ''' bound is set to 250, so the lower-bound handler never raises the upper bound above 250.
    ''' Setting consumption to 250 first pulls any large offset down to 235 (250 − 15), and offset
    ''' 170 then stays within the 15 gap. The three threshold boxes are also zeroed by チェックリセット.
    ''' </summary>
    Public Sub リセット処理()
        'リセット確認表示
        If MessageBox.Show(Me, "設定をリセットします。", "リセット確認", MessageBoxButtons.OKCancel, MessageBoxIcon.Information) = Windows.Forms.DialogResult.OK Then
            乱数列検索時NumericUpDown.Value = 0
            乱数列検索分NumericUpDown.Value = 0
            乱数列検索秒NumericUpDown.Value = 0
            乱数列検索乱数範囲下限NumericUpDown.Value = 0
            乱数列検索乱数範囲上限NumericUpDown.Value = 250
            命名順検索CheckBox.Checked = False
            名前1ComboBox.SelectedIndex = 0
            名前2ComboBox.SelectedIndex = 0
            名前3ComboBox.SelectedIndex = 0
            指定検索乱数範囲下限TextBox.Text = "0"
            指定検索乱数範囲上限TextBox.Text = "147AE147AE14757"
            詳細検索開始時NumericUpDown.Value = 0
            詳細検索開始分NumericUpDown.Value = 0
            詳細検索開始秒NumericUpDown.Value = 0
            詳細検索終了時NumericUpDown.Value = 23
            詳細検索終了分NumericUpDown.Value = 59
            詳細検索終了秒NumericUpDown.Value = 59
            詳細検索乱数消費NumericUpDown.Value = 250
            詳細検索オフセットNumericUpDown.Value = 170
            合成物選択ComboBox.SelectedIndex = 0
            合成レベルNumericUpDown.Value = 10
            普通CheckBox.Checked = False
            HQCheckBox.Checked = False
            MPCheckBox.Checked = False
            爆弾教本ComboBox.SelectedIndex = 0
            カレーなべComboBox.SelectedIndex = 0
            救急キットComboBox.SelectedIndex = 0
            攻撃力Ave下限NumericUpDown.Value = 0
            攻撃力Ave上限NumericUpDown.Value = 1
            命中下限NumericUpDown.Value = 0
            命中上限NumericUpDown.Value = 1
            消費SP下限NumericUpDown.Value = 0
            消費SP上限NumericUpDown.Value = 1
            各ステータス上昇幅の閾値NumericUpDown.Value = 0
            各スキル上昇幅の閾値NumericUpDown.Value = 0
            各耐性上昇幅の閾値NumericUpDown.Value = 0
        End If
    End Sub

    ''' <summary>
    ''' The file is not loaded here. ShowDialog's result is ignored, and loading happens in the
    ''' FileOk handler, which fires only when the user confirms a file. FileName is cleared so that
    ''' no earlier path is offered.
    ''' </summary>
    Private Sub 設定読込Button_Click(sender As Object, e As EventArgs) Handles 設定読込Button.Click
        乱数設定読込OpenFileDialog.Filter = "txtファイル|*.txt"
        乱数設定読込OpenFileDialog.FileName = ""
        乱数設定読込OpenFileDialog.ShowDialog()
    End Sub

    ''' <summary>
    ''' Suggests a file name built from the start time of the active search mode, as hours, 時,
    ''' minutes, 分, seconds, 秒. For example, 1, 2 and 3 give 1時2分3秒. Saving happens in FileOk, not
    ''' here.
    ''' </summary>
    Private Sub 設定保存Button_Click(sender As Object, e As EventArgs) Handles 設定保存Button.Click
        乱数設定保存SaveFileDialog.Filter = "txtファイル|*.txt"
        ' If neither radio button is checked, FileName keeps whatever value the dialog had from
        ' its last use.
        If 乱数列検索RadioButton.Checked = True Then
            乱数設定保存SaveFileDialog.FileName = 乱数列検索時NumericUpDown.Value & "時" & 乱数列検索分NumericUpDown.Value & "分" & 乱数列検索秒NumericUpDown.Value & "秒"
        End If
        ' This check runs after the first one, so if both radio buttons were checked, the
        ' detailed-search start time would win.
        If 詳細検索RadioButton.Checked = True Then
            乱数設定保存SaveFileDialog.FileName = 詳細検索開始時NumericUpDown.Value & "時" & 詳細検索開始分NumericUpDown.Value & "分" & 詳細検索開始秒NumericUpDown.Value & "秒"
        End If
        乱数設定保存SaveFileDialog.ShowDialog()
    End Sub

    ''' <summary>
    ''' Keeps consumption more than 15 above the offset by pulling the offset down. For example,
    ''' with offset 170, setting consumption to 180 gives 180 ≤ 185, so the offset becomes 165.
    ''' </summary>
    Private Sub 詳細検索乱数消費NumericUpDown_ValueChanged(sender As Object, e As EventArgs) Handles 詳細検索乱数消費NumericUpDown.ValueChanged
        ' At an exact gap of 15 the test still passes, but it writes the same value. No further
        ' ValueChanged is raised, so the two handlers do not loop.
        If 詳細検索乱数消費NumericUpDown.Value <= 詳細検索オフセットNumericUpDown.Value + 15 Then
            詳細検索オフセットNumericUpDown.Value = 詳細検索乱数消費NumericUpDown.Value - 15
        End If
    End Sub

    ''' <summary>
    ''' The mirror of the consumption handler: raising the offset pushes consumption up. For
    ''' example, with consumption 250, setting the offset to 240 gives 240 ≥ 235, so consumption
    ''' becomes 255.
    ''' </summary>
    Private Sub 詳細検索オフセットNumericUpDown_ValueChanged(sender As Object, e As EventArgs) Handles 詳細検索オフセットNumericUpDown.ValueChanged
        ' When the first handler has just set the offset to consumption − 15, this condition is
        ' true, but the resulting consumption equals its current value. The chain therefore stops
        ' after one round.
        If 詳細検索オフセットNumericUpDown.Value >= 詳細検索乱数消費NumericUpDown.Value - 15 Then
            詳細検索乱数消費NumericUpDown.Value = 詳細検索オフセットNumericUpDown.Value + 15
        End If
    End Sub

    ''' <summary>
    ''' FileOk fires after the user confirms a path, so FileName already holds the chosen file when
    ''' the writer reads it.
    ''' </summary>
    Private Sub 乱数設定保存SaveFileDialog_FileOk(sender As Object, e As CancelEventArgs) Handles 乱数設定保存SaveFileDialog.FileOk
        ファイル保存処理()
    End Sub

    Public Sub ファイル保存処理()
        Dim i As Integer
        Dim fWTxt As String = ""
        Dim date_01_1 As String = ""
        Dim date_01_2 As String = ""
        Dim date_01_3 As String = ""
        Dim date_01_4 As String = ""
        Dim date_01_5 As String = ""
        Dim date_01_6 As String = ""
        Dim date_01_7 As String = ""
        Dim date_01_8 As String = ""
        Dim date_01_9 As String = ""
        Dim date_01_10 As String = ""
        Dim date_01_11 As String = ""
        Dim date_02_1 As String = ""
        Dim date_02_2 As String = ""
        Dim date_02_3 As String = ""
        Dim date_02_4 As String = ""
        Dim date_02_5 As String = ""
        Dim date_02_6 As String = ""
        Dim date_02_7 As String = ""
        Dim date_02_8 As String = ""
        Dim date_02_9 As String = ""
        Dim date_02_10 As String = ""
        Dim date_02_11 As String = ""
        ' Sized 0 to 40 and 0 to 10. Only indexes 1 to 40 and 1 to 10 are written, giving exactly
        ' 40 and 10 lines; index 0 is never output.
        Dim date_03_1(40) As String
        Dim date_03_2(40) As String
        Dim date_03_3(40) As String
        Dim date_04_1(10) As String
        Dim date_04_2(10) As String
        Dim date_04_3(10) As String
        Dim date_04_4(10) As String
        Dim date_04_5(10) As String

        'i、変数を初期化
        fWTxt = ""
        date_01_1 = ""
        date_01_2 = ""
        date_01_3 = ""
        date_01_4 = ""
        date_01_5 = ""
        date_01_6 = ""
        date_01_7 = ""
        date_01_8 = ""
        date_01_9 = ""
        date_01_10 = ""
        date_01_11 = ""
        date_02_1 = ""
        date_02_2 = ""
        date_02_3 = ""
        date_02_4 = ""
        date_02_5 = ""
        date_02_6 = ""
        date_02_7 = ""
        date_02_8 = ""
        date_02_9 = ""
        date_02_10 = ""
        date_02_11 = ""
        ' Clears both array groups, so each of the later lines contains only commas.
        For i = 0 To 40
            date_03_1(i) = ""
            date_03_2(i) = ""
            date_03_3(i) = ""
        Next i
        For i = 0 To 10
            date_04_1(i) = ""
            date_04_2(i) = ""
            date_04_3(i) = ""
            date_04_4(i) = ""
            date_04_5(i) = ""
        Next i

        '各項目をCommaSeparatedValues化
        date_01_1 = 乱数列検索RadioButton.Checked
        ' Implicit conversion to String turns Booleans into True or False and Decimals into their
        ' digits. The reader's length limits are sized for these forms; for example, False has 5
        ' characters, within the limit of 5.
        date_01_2 = 乱数列検索時NumericUpDown.Value
        date_01_3 = 乱数列検索分NumericUpDown.Value
        date_01_4 = 乱数列検索秒NumericUpDown.Value
        date_01_5 = 乱数列検索乱数範囲下限NumericUpDown.Value
        date_01_6 = 乱数列検索乱数範囲上限NumericUpDown.Value
        date_01_7 = 命名順検索CheckBox.Checked
        ' SelectedIndex becomes text such as 0 or 12. The reader allows at most 3 characters for
        ' this field, so -1 from an empty selection still fits.
        date_01_8 = 名前1ComboBox.SelectedIndex
        date_01_9 = 名前2ComboBox.SelectedIndex
        date_01_10 = 名前3ComboBox.SelectedIndex
        date_02_1 = 詳細検索RadioButton.Checked
        date_02_2 = 詳細検索開始時NumericUpDown.Value
        date_02_3 = 詳細検索開始分NumericUpDown.Value
        date_02_4 = 詳細検索開始秒NumericUpDown.Value
        date_02_5 = 詳細検索終了時NumericUpDown.Value
        date_02_6 = 詳細検索終了分NumericUpDown.Value
        date_02_7 = 詳細検索終了秒NumericUpDown.Value
        date_02_8 = 詳細検索乱数消費NumericUpDown.Value
        date_02_9 = 詳細検索オフセットNumericUpDown.Value
        date_02_11 = 合成物選択ComboBox.SelectedIndex


        '各項目のCommaSeparatedValuesをText型に結合
        '乱数検索系の値をtxtファイルに反映
        fWTxt = fWTxt & date_01_1 & "," & date_01_2 & "," & date_01_3 & "," & date_01_4 & "," & date_01_5 & "," & date_01_6 & "," & date_01_7 & "," & date_01_8 & "," & date_01_9 & "," & date_01_10 & "," & date_01_11 & vbCrLf
        fWTxt = fWTxt & date_02_1 & "," & date_02_2 & "," & date_02_3 & "," & date_02_4 & "," & date_02_5 & "," & date_02_6 & "," & date_02_7 & "," & date_02_8 & "," & date_02_9 & "," & date_02_10 & "," & date_02_11 & vbCrLf
        For i = 1 To 40
            fWTxt = fWTxt & date_03_1(i) & "," & date_03_2(i) & "," & date_03_3(i) & vbCrLf
        Next i
        For i = 1 To 9
            fWTxt = fWTxt & date_04_1(i) & "," & date_04_2(i) & "," & date_04_3(i) & "," & date_04_4(i) & "," & date_04_5(i) & vbCrLf
        Next i
        fWTxt = fWTxt & date_04_1(10) & "," & date_04_2(10) & "," & date_04_3(10) & "," & date_04_4(10) & "," & date_04_5(10)

        ' Any exception from the read or the write lands in the Catch block.
        Try
            'テキストデータ読み込み
            If My.Computer.FileSystem.FileExists(乱数設定保存SaveFileDialog.FileName) Then
                Dim data_set As String = My.Computer.FileSystem.ReadAllText(乱数設定保存SaveFileDialog.FileName)
            End If
            ' Processes pending window messages so the form can repaint after the dialog closes,
            ' before the file is written.
            Application.DoEvents()
            'テキストボックスの内容をテキストデータに書き込む
            My.Computer.FileSystem.WriteAllText(乱数設定保存SaveFileDialog.FileName, fWTxt, False)
        Catch ex As Exception
            ' The same message is shown for every exception. Answering Yes calls this method again
            ' from the start, so the text is rebuilt and each retry nests one level deeper.
            ' Answering No gives up without writing.
            If MessageBox.Show(Me, 乱数設定保存SaveFileDialog.FileName + "が別のプロセスで開かれているため、保存できません。再試行しますか？",
                               "ファイル保存処理エラー", MessageBoxButtons.YesNo, MessageBoxIcon.Error) =
                Windows.Forms.DialogResult.Yes Then
                ファイル保存処理()
            End If
        End Try
    End Sub

    ''' <summary>
    ''' The chosen path goes straight to the loader, which checks the path exists and reports errors
    ''' itself.
    ''' </summary>
    Private Sub 乱数設定読込OpenFileDialog_FileOk(sender As Object, e As CancelEventArgs) Handles 乱数設定読込OpenFileDialog.FileOk
        ファイル読込処理(乱数設定読込OpenFileDialog.FileName)
    End Sub

    Public Sub ファイル読込処理(ByRef txtFile As String)
        Dim fields() As String
        Dim field As String
        '一時読込エリア
        Dim mode_1 As String
        Dim mode_2 As String
        Dim mode_3 As String
        Dim mode_4 As String
        Dim mode_5 As String
        Dim mode_6 As String
        Dim mode_7 As String
        Dim mode_8 As String
        Dim mode_9 As String
        Dim mode_10 As String
        Dim mode_11 As String
        Dim mode_12 As String
        Dim mode_13 As String
        Dim mode_14 As String
        Dim mode_15 As String
        Dim mode_16 As String
        Dim mode_17 As String
        Dim mode_18 As String
        Dim mode_19 As String
        Dim mode_20 As String
        Dim mode_21 As String
        Dim mode_22 As String
        '一時読込データ格納エリア
        Dim mode_11_1() As String
        Dim mode_11_2() As String
        Dim mode_11_3() As String
        Dim mode_11_4() As String
        Dim mode_11_5() As String
        Dim mode_11_6() As String
        Dim mode_11_7() As String
        Dim mode_11_8() As String
        Dim j As Integer
        ' DateError is set by any failure on any line and stays set, so it decides whether the
        ' damage message is shown.
        Dim DateError As Integer
        ' DateErrorNum is cleared at the start of each field loop and set by that line's length
        ' checks.
        Dim DateErrorNum As Integer

        'ファイルが存在するか確認
        If My.Computer.FileSystem.FileExists(txtFile) Then
            'ファイル読み込み
            Using MyReader As New FileIO.TextFieldParser(txtFile)
                ' The parser splits each record on commas. TextFieldParser skips blank lines, so
                ' they do not advance Mode_number.
                MyReader.TextFieldType = FileIO.FieldType.Delimited
                MyReader.SetDelimiters(",")

                'ライン3～52の情報が含まれる配列を生成
                ReDim mode_11_1(40)
                ' Sized to match the writer, 0 to 40 and 0 to 10, with line N stored at index N −
                ' 2 or N − 42. Index 0 is left unused.
                ReDim mode_11_2(40)
                ReDim mode_11_3(40)
                ReDim mode_11_4(10)
                ReDim mode_11_5(10)
                ReDim mode_11_6(10)
                ReDim mode_11_7(10)
                ReDim mode_11_8(10)

                DateError = 0
                ' 1-based number of the record being read. It selects which branch stores the
                ' record and advances once per record.
                Dim Mode_number As Integer = 1
                ' Starting every field at an empty string means a missing or rejected line leaves
                ' "". Converting "" later throws, which counts as damage.
                mode_1 = ""
                mode_2 = ""
                mode_3 = ""
                mode_4 = ""
                mode_5 = ""
                mode_6 = ""
                mode_7 = ""
                mode_8 = ""
                mode_9 = ""
                mode_10 = ""
                mode_11 = ""
                mode_12 = ""
                mode_13 = ""
                mode_14 = ""
                mode_15 = ""
                mode_16 = ""
                mode_17 = ""
                mode_18 = ""
                mode_19 = ""
                mode_20 = ""
                mode_21 = ""
                mode_22 = ""

                'モード番号のリセット
                For j = 0 To 40
                    mode_11_1(j) = False
                    mode_11_2(j) = ""
                    mode_11_3(j) = ""
                Next j
                For j = 0 To 10
                    mode_11_4(j) = False
                    mode_11_5(j) = ""
                    mode_11_6(j) = ""
                    mode_11_7(j) = ""
                    mode_11_8(j) = ""
                Next j

                'フィールド内容取得
                While Not MyReader.EndOfData
                    'テキストファイル一行読み取る
                    fields = MyReader.ReadFields()
                    ' Position of the current field within the record, used to route each field to
                    ' its variable.
                    Dim FieldCount As Integer = 0

                    'モード1はライン1～1読込 計11データ
                    If Mode_number = 1 Then
                        '各フィールドデータを取得（数 計11フィールドデータ）
                        If fields.Length = 11 Then
                            For Each field In fields
                                DateErrorNum = 0
                                If FieldCount = 0 Then
                                    mode_1 = field
                                    FieldCount = FieldCount + 1
                                ElseIf FieldCount = 1 Then
                                    mode_2 = field
                                    FieldCount = FieldCount + 1
                                ElseIf FieldCount = 2 Then
                                    mode_3 = field
                                    FieldCount = FieldCount + 1
                                ElseIf FieldCount = 3 Then
                                    mode_4 = field
                                    FieldCount = FieldCount + 1
                                ElseIf FieldCount = 4 Then
                                    mode_5 = field
                                    FieldCount = FieldCount + 1
                                ElseIf FieldCount = 5 Then
                                    mode_6 = field
                                    FieldCount = FieldCount + 1
                                ElseIf FieldCount = 6 Then
                                    mode_7 = field
                                    FieldCount = FieldCount + 1
                                ElseIf FieldCount = 7 Then
                                    mode_8 = field
                                    FieldCount = FieldCount + 1
                                ElseIf FieldCount = 8 Then
                                    mode_9 = field
                                    FieldCount = FieldCount + 1
                                ElseIf FieldCount = 9 Then
                                    mode_10 = field
                                    FieldCount = FieldCount + 1
                                ElseIf FieldCount = 10 Then
                                    mode_11 = field
                                    FieldCount = FieldCount + 1
                                End If
                            Next field

                            '各データの入力規制
                            If Len(mode_1) > 5 Then
                                DateError = 1
                                DateErrorNum = 1
                            End If
                            If Len(mode_2) > 2 Then
                                DateError = 1
                                DateErrorNum = 1
                            End If
                            If Len(mode_3) > 2 Then
                                DateError = 1
                                DateErrorNum = 1
                            End If
                            If Len(mode_4) > 2 Then
                                DateError = 1
                                DateErrorNum = 1
                            End If
                            If Len(mode_5) > 7 Then
                                DateError = 1
                                DateErrorNum = 1
                            End If
                            If Len(mode_6) > 7 Then
                                DateError = 1
                                DateErrorNum = 1
                            End If
                            If Len(mode_7) > 5 Then
                                DateError = 1
                                DateErrorNum = 1
                            End If
                            If Len(mode_8) > 3 Then
                                DateError = 1
                                DateErrorNum = 1
                            End If
                            If Len(mode_9) > 3 Then
                                DateError = 1
                                DateErrorNum = 1
                            End If
                            If Len(mode_10) > 3 Then
                                DateError = 1
                                DateErrorNum = 1
                            End If
                            If Len(mode_11) > 1 Then
                                DateError = 1
                                DateErrorNum = 1
                            End If
                        Else
                            ' A wrong field count marks damage, and mode_1 to mode_11 stay empty.
                            DateError = 1
                        End If
                    End If

                    'モード2はライン2～2読込 計11データ
                    If Mode_number = 2 Then
                        '各フィールドデータを取得（数 計11フィールドデータ）
                        If fields.Length = 11 Then
                            For Each field In fields
                                DateErrorNum = 0
                                If FieldCount = 0 Then
                                    mode_12 = field
                                    FieldCount = FieldCount + 1
                                ElseIf FieldCount = 1 Then
                                    mode_13 = field
                                    FieldCount = FieldCount + 1
                                ElseIf FieldCount = 2 Then
                                    mode_14 = field
                                    FieldCount = FieldCount + 1
                                ElseIf FieldCount = 3 Then
                                    mode_15 = field
                                    FieldCount = FieldCount + 1
                                ElseIf FieldCount = 4 Then
                                    mode_16 = field
                                    FieldCount = FieldCount + 1
                                ElseIf FieldCount = 5 Then
                                    mode_17 = field
                                    FieldCount = FieldCount + 1
                                ElseIf FieldCount = 6 Then
                                    mode_18 = field
                                    FieldCount = FieldCount + 1
                                ElseIf FieldCount = 7 Then
                                    mode_19 = field
                                    FieldCount = FieldCount + 1
                                ElseIf FieldCount = 8 Then
                                    mode_20 = field
                                    FieldCount = FieldCount + 1
                                ElseIf FieldCount = 9 Then
                                    mode_21 = field
                                    FieldCount = FieldCount + 1
                                ElseIf FieldCount = 10 Then
                                    mode_22 = field
                                    FieldCount = FieldCount + 1
                                End If
                            Next field

                            '各データの入力規制
                            If Len(mode_12) > 5 Then
                                DateError = 1
                                DateErrorNum = 1
                            End If
                            If Len(mode_13) > 2 Then
                                DateError = 1
                                DateErrorNum = 1
                            End If
                            If Len(mode_14) > 2 Then
                                DateError = 1
                                DateErrorNum = 1
                            End If
                            If Len(mode_15) > 2 Then
                                DateError = 1
                                DateErrorNum = 1
                            End If
                            If Len(mode_16) > 2 Then
                                DateError = 1
                                DateErrorNum = 1
                            End If
                            If Len(mode_17) > 2 Then
                                DateError = 1
                                DateErrorNum = 1
                            End If
                            If Len(mode_18) > 2 Then
                                DateError = 1
                                DateErrorNum = 1
                            End If
                            If Len(mode_19) > 7 Then
                                DateError = 1
                                DateErrorNum = 1
                            End If
                            If Len(mode_20) > 7 Then
                                DateError = 1
                                DateErrorNum = 1
                            End If
                            If Len(mode_21) > 5 Then
                                DateError = 1
                                DateErrorNum = 1
                            End If
                            If Len(mode_22) > 3 Then
                                DateError = 1
                                DateErrorNum = 1
                            End If
                        Else
                            ' A wrong field count marks damage; mode_12 to mode_22 stay empty, so
                            ' their later conversions fail as well.
                            DateError = 1
                        End If
                    End If

                    'モード3はライン3～42読込 計40データ
                    If Mode_number >= 3 And Mode_number <= 42 Then
                        '各フィールドデータを取得（数 計3フィールドデータ）
                        If fields.Length = 3 Then
                            For Each field In fields
                                DateErrorNum = 0
                                If FieldCount = 0 Then
                                    mode_11_1(Mode_number - 2) = field
                                    FieldCount = FieldCount + 1
                                ElseIf FieldCount = 1 Then
                                    mode_11_2(Mode_number - 2) = field
                                    FieldCount = FieldCount + 1
                                ElseIf FieldCount = 2 Then
                                    mode_11_3(Mode_number - 2) = field
                                    FieldCount = FieldCount + 1
                                End If
                            Next field

                            '各データの入力規制
                            If Len(mode_11_1(Mode_number - 2)) > 1 Then
                                DateError = 1
                                DateErrorNum = 1
                            End If
                            If Len(mode_11_2(Mode_number - 2)) > 5 Then
                                DateError = 1
                                DateErrorNum = 1
                            End If
                            If Len(mode_11_3(Mode_number - 2)) > 5 Then
                                DateError = 1
                                DateErrorNum = 1
                            End If
                        Else
                            DateError = 1
                        End If
                    End If

                    'モード4はライン43～52読込 計10データ
                    If Mode_number >= 43 And Mode_number <= 52 Then
                        '各フィールドデータを取得（数 計5フィールドデータ）
                        If fields.Length = 5 Then
                            For Each field In fields
                                DateErrorNum = 0
                                If FieldCount = 0 Then
                                    mode_11_4(Mode_number - 42) = field
                                    FieldCount = FieldCount + 1
                                ElseIf FieldCount = 1 Then
                                    mode_11_5(Mode_number - 42) = field
                                    FieldCount = FieldCount + 1
                                ElseIf FieldCount = 2 Then
                                    mode_11_6(Mode_number - 42) = field
                                    FieldCount = FieldCount + 1
                                ElseIf FieldCount = 3 Then
                                    mode_11_7(Mode_number - 42) = field
                                    FieldCount = FieldCount + 1
                                ElseIf FieldCount = 4 Then
                                    mode_11_8(Mode_number - 42) = field
                                    FieldCount = FieldCount + 1
                                End If
                            Next field

                            '各データの入力規制
                            If Len(mode_11_4(Mode_number - 42)) > 5 Then
                                DateError = 1
                                DateErrorNum = 1
                            End If
                            If Len(mode_11_5(Mode_number - 42)) > 2 Then
                                DateError = 1
                                DateErrorNum = 1
                            End If
                            If Len(mode_11_6(Mode_number - 42)) > 2 Then
                                DateError = 1
                                DateErrorNum = 1
                            End If
                            If Len(mode_11_7(Mode_number - 42)) > 5 Then
                                DateError = 1
                                DateErrorNum = 1
                            End If
                            If Len(mode_11_8(Mode_number - 42)) > 5 Then
                                DateError = 1
                                DateErrorNum = 1
                            End If
                        Else
                            DateError = 1
                        End If
                    End If

                    'モード番号を進める
                    Mode_number = Mode_number + 1
                    ' Lets the form process window messages between records so it stays responsive
                    ' while the file is parsed.
                    Application.DoEvents()
                End While
                'テキストファイル情報読込完了

                'テキストファイル読込データ反映
                If DateErrorNum = 0 Then
                    ' A field that does not convert, or a value outside its box, counts as damage.
                    Try
                        乱数列検索RadioButton.Checked = CBool(mode_1)
                        乱数列検索時NumericUpDown.Value = CDec(mode_2)
                        乱数列検索分NumericUpDown.Value = CDec(mode_3)
                        乱数列検索秒NumericUpDown.Value = CDec(mode_4)
                        乱数列検索乱数範囲上限NumericUpDown.Value = CDec(mode_6)
                        乱数列検索乱数範囲下限NumericUpDown.Value = CDec(mode_5)
                        命名順検索CheckBox.Checked = CBool(mode_7)
                        ' Processes pending window messages between the two groups of assignments.
                        Application.DoEvents()
                        名前1ComboBox.SelectedIndex = CInt(mode_8)
                        名前2ComboBox.SelectedIndex = CInt(mode_9)
                        名前3ComboBox.SelectedIndex = CInt(mode_10)
                        詳細検索RadioButton.Checked = CBool(mode_12)
                        詳細検索開始時NumericUpDown.Value = CDec(mode_13)
                        詳細検索開始分NumericUpDown.Value = CDec(mode_14)
                        詳細検索開始秒NumericUpDown.Value = CDec(mode_15)
                        詳細検索終了時NumericUpDown.Value = CDec(mode_16)
                        詳細検索終了分NumericUpDown.Value = CDec(mode_17)
                        詳細検索終了秒NumericUpDown.Value = CDec(mode_18)
                        詳細検索乱数消費NumericUpDown.Value = CDec(mode_19)
                        詳細検索オフセットNumericUpDown.Value = CDec(mode_20)
                        合成物選択ComboBox.SelectedIndex = CInt(mode_22)
                        ' Flushes the UI events raised by the assignments above before the damage
                        ' check shows its dialog.
                        Application.DoEvents()
                        Application.DoEvents()
                    Catch ex As Exception
                        ' A failed CBool, CDec or CInt conversion, or a NumericUpDown value
                        ' outside its minimum and maximum, ends up here.
                        DateError = 1
                    End Try
                End If

                'テキストファイルの破損を検知
                If DateError = 1 Then
                    ' One message covers every kind of damage. Controls that were assigned before
                    ' the failure keep their loaded values.
                    MessageBox.Show(Me, "txtファイル内のデータが破損しているため、破損したデータは読込できませんでした。",
                               "ファイル読込エラー", MessageBoxButtons.OK, MessageBoxIcon.Error)
                End If
            End Using
        Else
            'ファイルが存在しなかったら

            MessageBox.Show(Me, "指定したファイルが見つからなかったため、読込できませんでした。",
                            "ファイル読込エラー", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End If
    End Sub

    ''' <summary>
    ''' Puts the search button back to its default caption when the form closes.
    ''' </summary>
    Private Sub ツール本体_FormClosing(sender As Object, e As FormClosingEventArgs) Handles Me.FormClosing
        乱数検索Button.Text = "乱数検索"
    End Sub

    ''' <summary>
    ''' Raising the lower bound above the upper bound pulls the upper bound up to the same value.
    ''' Equal bounds are allowed; for example, a lower bound of 120 with an upper bound of 100 makes
    ''' the upper bound 120.
    ''' </summary>
    Private Sub 乱数列検索乱数範囲下限NumericUpDown_ValueChanged(sender As Object, e As EventArgs) Handles 乱数列検索乱数範囲下限NumericUpDown.ValueChanged
        If 乱数列検索乱数範囲上限NumericUpDown.Value <= 乱数列検索乱数範囲下限NumericUpDown.Value Then
            乱数列検索乱数範囲上限NumericUpDown.Value = 乱数列検索乱数範囲下限NumericUpDown.Value
        End If
    End Sub

    ''' <summary>
    ''' Lowering the upper bound below the lower bound pulls the lower bound down to the same value.
    ''' The paired handler then sees equal values and writes nothing new.
    ''' </summary>
    Private Sub 乱数列検索乱数範囲上限NumericUpDown_ValueChanged(sender As Object, e As EventArgs) Handles 乱数列検索乱数範囲上限NumericUpDown.ValueChanged
        If 乱数列検索乱数範囲下限NumericUpDown.Value >= 乱数列検索乱数範囲上限NumericUpDown.Value Then
            乱数列検索乱数範囲下限NumericUpDown.Value = 乱数列検索乱数範囲上限NumericUpDown.Value
        End If
    End Sub

    ''' <summary>
    ''' Changing the composite item clears every filter checkbox and threshold, then calls 各項目表示設定.
    ''' </summary>
    Private Sub 合成物選択ComboBox_SelectedIndexChanged(sender As Object, e As EventArgs) Handles 合成物選択ComboBox.SelectedIndexChanged
        'チェックボックスリセット
        チェックリセット()

        '各項目表示設定
        各項目表示設定()
    End Sub

    ''' <summary>
    ''' Unchecks every listed filter checkbox and zeroes the status, skill and resistance
    ''' thresholds. Both the reset button and a change of composite item call it.
    ''' </summary>
    Public Sub チェックリセット()
        攻撃力AveCheckBox.Checked = False
        命中AveCheckBox.Checked = False
        消費SPCheckBox.Checked = False
        HPCheckBox.Checked = False
        SPCheckBox.Checked = False
        体力CheckBox.Checked = False
        力CheckBox.Checked = False
        器用さCheckBox.Checked = False
        素早さCheckBox.Checked = False
        精神CheckBox.Checked = False
        火属性CheckBox.Checked = False
        電属性CheckBox.Checked = False
        光属性CheckBox.Checked = False
        転倒属性CheckBox.Checked = False
        気絶属性CheckBox.Checked = False
        恐怖属性CheckBox.Checked = False
        負傷属性CheckBox.Checked = False
        貫通属性CheckBox.Checked = False
        青野CheckBox.Checked = False
        越後CheckBox.Checked = False
        大神CheckBox.Checked = False
        有田CheckBox.Checked = False
        平山CheckBox.Checked = False
        石田CheckBox.Checked = False
        堤CheckBox.Checked = False
        村山CheckBox.Checked = False
        夏菜CheckBox.Checked = False
        ユイCheckBox.Checked = False
        リコCheckBox.Checked = False
        白瀬CheckBox.Checked = False
        委員長CheckBox.Checked = False
        エリCheckBox.Checked = False
        るりかCheckBox.Checked = False
        光山CheckBox.Checked = False
        小野CheckBox.Checked = False
        ドミオCheckBox.Checked = False
        椿CheckBox.Checked = False
        バツCheckBox.Checked = False
        丸CheckBox.Checked = False
        二重丸CheckBox.Checked = False
        火耐性CheckBox.Checked = False
        電耐性CheckBox.Checked = False
        光耐性CheckBox.Checked = False
        回避CheckBox.Checked = False
        頑丈CheckBox.Checked = False
        根性CheckBox.Checked = False
        逃走CheckBox.Checked = False
        冷静CheckBox.Checked = False
        バカCheckBox.Checked = False
        護衛CheckBox.Checked = False
        応援CheckBox.Checked = False
        急所狙いCheckBox.Checked = False
        底力CheckBox.Checked = False
        警戒CheckBox.Checked = False
        治療CheckBox.Checked = False
        愛CheckBox.Checked = False
        解析CheckBox.Checked = False
        回収CheckBox.Checked = False
        暗視CheckBox.Checked = False
        食料調達CheckBox.Checked = False
        体捌きそれ以外CheckBox.Checked = False
        先制CheckBox.Checked = False
        連打CheckBox.Checked = False
        連携それ以外CheckBox.Checked = False
        体捌き刀剣CheckBox.Checked = False
        逆手刀剣CheckBox.Checked = False
        反撃CheckBox.Checked = False
        連携刀剣CheckBox.Checked = False
        射撃ハンドガンCheckBox.Checked = False
        逆手ハンドガンCheckBox.Checked = False
        曲撃ちCheckBox.Checked = False
        連携ハンドガンCheckBox.Checked = False
        射撃ライフルCheckBox.Checked = False
        狙撃ライフルCheckBox.Checked = False
        速射ライフルCheckBox.Checked = False
        連携ライフルCheckBox.Checked = False
        射撃キャノンCheckBox.Checked = False
        狙撃キャノンCheckBox.Checked = False
        速射キャノンCheckBox.Checked = False
        爆発物CheckBox.Checked = False
        強打CheckBox.Checked = False
        足払いCheckBox.Checked = False
        とびげりCheckBox.Checked = False
        回しげりCheckBox.Checked = False
        ふい打ちCheckBox.Checked = False
        体当りCheckBox.Checked = False
        ためるCheckBox.Checked = False
        めいそうCheckBox.Checked = False
        たんけいCheckBox.Checked = False
        崩拳CheckBox.Checked = False
        乱舞CheckBox.Checked = False
        電光石火ナイフ系CheckBox.Checked = False
        すね斬りナイフ系CheckBox.Checked = False
        柄打ちナイフ系CheckBox.Checked = False
        構える剣系CheckBox.Checked = False
        電光石火剣系CheckBox.Checked = False
        かぶと割り剣系CheckBox.Checked = False
        ふみ込み斬り剣系CheckBox.Checked = False
        なぎ払い剣系CheckBox.Checked = False
        すね斬り剣系CheckBox.Checked = False
        なで斬り剣系CheckBox.Checked = False
        柄打ち剣系CheckBox.Checked = False
        構える刀系CheckBox.Checked = False
        電光石火刀系CheckBox.Checked = False
        かぶと割り刀系CheckBox.Checked = False
        ふみ込み斬り刀系CheckBox.Checked = False
        なぎ払い刀系CheckBox.Checked = False
        居合い斬りCheckBox.Checked = False
        返し刃CheckBox.Checked = False
        すね斬り刀系CheckBox.Checked = False
        なで斬り刀系CheckBox.Checked = False
        柄打ち刀系CheckBox.Checked = False
        連射CheckBox.Checked = False
        バーストCheckBox.Checked = False
        散弾CheckBox.Checked = False
        抜きうちハンドガン系CheckBox.Checked = False
        フルオートサブマシンガン系CheckBox.Checked = False
        スラッグサブマシンガン系CheckBox.Checked = False
        スラッグショットガン系CheckBox.Checked = False
        フルオートマシンガン系CheckBox.Checked = False
        グレネードCheckBox.Checked = False
        制圧射げきCheckBox.Checked = False
        乱射CheckBox.Checked = False
        抜きうちブラスター系CheckBox.Checked = False
        ねらうブラスター系CheckBox.Checked = False
        ねらうライフル系CheckBox.Checked = False

        各ステータス上昇幅の閾値NumericUpDown.Value = 0
        各スキル上昇幅の閾値NumericUpDown.Value = 0
        各耐性上昇幅の閾値NumericUpDown.Value = 0
    End Sub


End Class
