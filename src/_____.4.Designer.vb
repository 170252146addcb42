Partial Class ツール本体
    Inherits System.Windows.Forms.Form

End Class
