Namespace My
    Partial Friend Class MyApplication
        Protected Overrides Sub OnCreateMainForm()
            Me.MainForm = Global.パワポケ11裏合成用乱数ツール.ツール本体
        End Sub
    End Class
End Namespace
