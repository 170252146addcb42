<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

''' <summary>
''' Drives the form as a user does: shows it, sets the search row, clicks 乱数検索, answers the
''' message boxes, and reads the result back.
''' </summary>
Module 操作
    ''' <summary>The messages answered so far, as caption:text.</summary>
    Public 表示されたメッセージ As New List(Of String)

    Function 起動() As ツール本体
        Dim form As New ツール本体()
        form.Show()
        Application.DoEvents()
        Return form
    End Function

    ''' <summary>
    ''' Runs action while a timer answers every message box with the button of that text and
    ''' records each message.
    ''' </summary>
    Sub 応答しながら(ByVal buttonText As String, ByVal action As Action)
        Dim timer As New Timer()
        timer.Interval = 50
        AddHandler timer.Tick,
            Sub()
                For Each open As Form In New List(Of Form)(Application.OpenForms.Cast(Of Form)())
                    If open.GetType().Name = "MessageBoxForm" Then
                        Dim text As Object = open.GetType().GetField("msgbox_text", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).GetValue(open)
                        表示されたメッセージ.Add(open.Text & ":" & CStr(text))
                        For Each control As Control In open.Controls
                            If TypeOf control Is Button AndAlso control.Text = buttonText Then
                                CType(control, Button).PerformClick()
                            End If
                        Next
                    End If
                Next
            End Sub
        表示されたメッセージ.Clear()
        timer.Start()
        Try
            action()
        Finally
            timer.Stop()
            timer.Dispose()
        End Try
    End Sub

    ''' <summary>Clicks 乱数検索 and returns the result text once the search has ended.</summary>
    Function 検索(ByVal form As ツール本体) As String
        form.乱数検索Button.PerformClick()
        Return form.検索結果表示TextBox.Text
    End Function

    ''' <summary>Sets the 詳細検索 row: 0:00:00 to 0:00:endSecond, offset, then consumption.</summary>
    Sub 検索範囲(ByVal form As ツール本体, ByVal endSecond As Integer, ByVal consumption As Integer, ByVal offset As Integer)
        form.詳細検索開始時NumericUpDown.Value = 0
        form.詳細検索開始分NumericUpDown.Value = 0
        form.詳細検索開始秒NumericUpDown.Value = 0
        form.詳細検索終了時NumericUpDown.Value = 0
        form.詳細検索終了分NumericUpDown.Value = 0
        form.詳細検索終了秒NumericUpDown.Value = endSecond
        form.詳細検索オフセットNumericUpDown.Value = 0
        form.詳細検索乱数消費NumericUpDown.Value = consumption
        form.詳細検索オフセットNumericUpDown.Value = offset
    End Sub

    ''' <summary>The candidates of a result, each from its ◆乱数候補 line to its dashed line.</summary>
    Function 候補一覧(ByVal result As String) As List(Of String)
        Dim candidates As New List(Of String)
        For Each part As String In result.Split({"◆乱数候補"}, StringSplitOptions.RemoveEmptyEntries)
            If part.Contains("-----") Then candidates.Add(part)
        Next
        Return candidates
    End Function

    Function 行(ByVal text As String) As String()
        Return text.Split({vbCrLf}, StringSplitOptions.RemoveEmptyEntries)
    End Function

    ''' <summary>The text after a header such as ◆起動時刻 in a candidate.</summary>
    Function 見出し(ByVal candidate As String, ByVal header As String) As String
        Return 行(candidate).First(Function(line) line.StartsWith(header & " ")).Substring(header.Length + 1)
    End Function

    ''' <summary>What a listing line says after the value, its number and its auto-name.</summary>
    Function 判定(ByVal line As String) As String
        Dim fields As String() = line.Split(" "c)
        Return If(fields.Length > 5, String.Join(" ", fields, 5, fields.Length - 5), "")
    End Function

    ''' <summary>The ratio printed on a listing line.</summary>
    Function 比率(ByVal line As String) As Double
        Return Double.Parse(line.Split(" "c)(2), Globalization.CultureInfo.InvariantCulture)
    End Function

    ''' <summary>
    ''' The kinds that the listing of a candidate adds, in the order they first come, each with
    ''' its Ave (or, for a skill, its 上昇幅). A duplicate skill adds none.
    ''' </summary>
    Function 付加一覧(ByVal candidate As String) As List(Of KeyValuePair(Of String, Double))
        Dim kinds As New List(Of KeyValuePair(Of String, Double))
        Dim lines As String() = 行(candidate)
        For i = 0 To lines.Length - 3
            Dim decision As String = 判定(lines(i))
            Dim value As Double = -1
            If decision.EndsWith("スキル付加") Then
                value = 比率(lines(i + 2))
            ElseIf decision.EndsWith("ステータス付加") Or decision.EndsWith("耐性付加") Or decision.EndsWith("属性付加") Or decision.EndsWith("コマンド付加") Then
                value = Double.Parse(判定(lines(i + 2)).Substring(3), Globalization.CultureInfo.InvariantCulture)
            End If
            Dim name As String = 判定(lines(i + 1))
            If value >= 0 AndAlso Not kinds.Any(Function(kind) kind.Key = name) Then
                kinds.Add(New KeyValuePair(Of String, Double)(name, value))
            End If
        Next
        Return kinds
    End Function

    ''' <summary>The generator step, modulo 2^64.</summary>
    Function 次(ByVal seed As ULong) As ULong
        Return seed * 6726279311198226789UL + 2531011UL
    End Function
End Module
