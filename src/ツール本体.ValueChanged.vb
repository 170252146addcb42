' Keeps each lower/upper NumericUpDown pair at least 0.0001 apart by pushing the partner control
' when one crosses it, and disposes the designer components.
Partial Public Class ツール本体
    Inherits System.Windows.Forms.Form

    'Windows フォーム デザイナーで必要です。

    Private Sub 命中上限NumericUpDown_ValueChanged(sender As Object, e As EventArgs) Handles 命中上限NumericUpDown.ValueChanged
        ' Example: upper set to 5 while lower is 5 gives lower 4.9999.
        If 命中上限NumericUpDown.Value <= 命中下限NumericUpDown.Value + 0.0001 Then
            命中下限NumericUpDown.Value = 命中上限NumericUpDown.Value - 0.0001
        End If
    End Sub

    '消費SPのバリデーション
    Private Sub 消費SP下限NumericUpDown_ValueChanged(sender As Object, e As EventArgs) Handles 消費SP下限NumericUpDown.ValueChanged
        ' Raising the upper here fires the upper handler, which finds a gap of exactly 0.0001 and
        ' sets the lower to its current value, so the chain stops.
        If 消費SP下限NumericUpDown.Value >= 消費SP上限NumericUpDown.Value - 0.0001 Then
            消費SP上限NumericUpDown.Value = 消費SP下限NumericUpDown.Value + 0.0001
        End If
    End Sub

    Private Sub 消費SP上限NumericUpDown_ValueChanged(sender As Object, e As EventArgs) Handles 消費SP上限NumericUpDown.ValueChanged
        ' Mirrors the lower-bound handler above in the other direction.
        If 消費SP上限NumericUpDown.Value <= 消費SP下限NumericUpDown.Value + 0.0001 Then
            消費SP下限NumericUpDown.Value = 消費SP上限NumericUpDown.Value - 0.0001
        End If
    End Sub

    'フォームがコンポーネントの一覧をクリーンアップするために dispose をオーバーライドします。
    <System.Diagnostics.DebuggerNonUserCode()>
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            ' Sits in Finally so base disposal still runs if component disposal throws.
            MyBase.Dispose(disposing)
        End Try
    End Sub

End Class
