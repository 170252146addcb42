Partial Public Class ツール本体
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' InitializeComponent runs first so that the form's designer-built controls exist before any
    ''' other code uses them. The constructor sets nothing else, so オート命名 depends on no state
    ''' prepared here.
    ''' </summary>
    Public Sub New()
        InitializeComponent()
    End Sub

    ''' <summary>
    ''' Replaces the caller's variable with the surname through ByRef and also returns it. Because
    ''' no return type is declared, the result comes back as Object.
    ''' </summary>
    Function オート命名(ByRef namelist As String)
        ' The string is converted to a number to compare with each Case, so "7" and "07" both give
        ' 山本. Text that is not a number throws InvalidCastException here.
        Select Case namelist
            ' Example: a caller's variable holding "3" is read once as the number 3. It skips Case
            ' 1 and Case 2, matches Case 3, and both the variable and the return value become 高橋.
            ' Cases are tried from top to bottom, but no Case value appears twice, so reordering
            ' them changes no result.
            Case 1
                ' Assigning inside a Case does not run the Select again, because the test value
                ' was read once at Select Case. The new surname text is never compared against the
                ' other Cases.
                namelist = "佐藤"
            Case 2
                namelist = "鈴木"
            ' Only whole numbers can match, because each Case value is compared against the
            ' converted number. "2.5" lies between Case 2 and Case 3, matches neither, and is
            ' returned as typed.
            Case 3
                namelist = "高橋"
            Case 4
                namelist = "田中"
            Case 5
                namelist = "渡辺"
            Case 6
                namelist = "伊藤"
            Case 7
                namelist = "山本"
            Case 8
                namelist = "中村"
            Case 9
                namelist = "小林"
            Case 10
                namelist = "加藤"
            Case 11
                namelist = "松尾"
            Case 12
                namelist = "菊池"
            Case 13
                namelist = "野村"
            Case 14
                namelist = "新井"
            Case 15
                namelist = "渡部"
            Case 16
                namelist = "佐野"
            Case 17
                namelist = "杉本"
            Case 18
                namelist = "大西"
            Case 19
                namelist = "桜井"
            Case 20
                namelist = "古川"
            Case 21
                namelist = "吉田"
            Case 22
                namelist = "山田"
            Case 23
                namelist = "佐々木"
            Case 24
                namelist = "斉藤"
            Case 25
                namelist = "山口"
            Case 26
                namelist = "松本"
            Case 27
                namelist = "井上"
            Case 28
                namelist = "木村"
            Case 29
                namelist = "林"
            Case 30
                namelist = "清水"
            ' The caller's variable now holds a surname, so passing that same variable in again
            ' makes the numeric comparison fail on the name text and throw. A caller that wants
            ' another name must put a number back into the variable first.
            Case 31
                namelist = "山崎"
            Case 32
                namelist = "池田"
            Case 33
                namelist = "阿部"
            Case 34
                namelist = "橋本"
            Case 35
                namelist = "森"
            Case 36
                namelist = "石川"
            Case 37
                namelist = "中嶋"
            Case 38
                namelist = "前田"
            Case 39
                namelist = "小川"
            Case 40
                namelist = "藤田"
            Case 41
                namelist = "岡田"
            Case 42
                namelist = "後藤"
            Case 43
                namelist = "長谷川"
            Case 44
                namelist = "石井"
            Case 45
                namelist = "村上"
            Case 46
                namelist = "近藤"
            Case 47
                namelist = "坂本"
            Case 48
                namelist = "遠藤"
            Case 49
                namelist = "青木"
            Case 50
                namelist = "藤井"
            Case 51
                namelist = "西村"
            Case 52
                namelist = "福田"
            Case 53
                namelist = "三浦"
            Case 54
                namelist = "藤原"
            Case 55
                namelist = "岡本"
            Case 56
                namelist = "松田"
            Case 57
                namelist = "中川"
            Case 58
                namelist = "中野"
            Case 59
                namelist = "原田"
            Case 60
                namelist = "小野"
            Case 61
                namelist = "田村"
            Case 62
                namelist = "竹内"
            Case 63
                namelist = "金子"
            ' The same surname as Case 24, so two numbers map to one name and a name cannot be
            ' turned back into a unique number.
            Case 64
                namelist = "斉藤"
            Case 65
                namelist = "和田"
            Case 66
                namelist = "中山"
            Case 67
                namelist = "石田"
            Case 68
                namelist = "上田"
            Case 69
                namelist = "森田"
            Case 70
                namelist = "柴田"
            Case 71
                namelist = "原"
            Case 72
                namelist = "酒井"
            Case 73
                namelist = "工藤"
            Case 74
                namelist = "宮崎"
            Case 75
                namelist = "横山"
            Case 76
                namelist = "宮本"
            Case 77
                namelist = "内田"
            Case 78
                namelist = "高木"
            Case 79
                namelist = "谷口"
            Case 80
                namelist = "高田"
            Case 81
                namelist = "丸山"
            Case 82
                namelist = "今井"
            Case 83
                namelist = "河野"
            Case 84
                namelist = "小島"
            Case 85
                namelist = "藤本"
            Case 86
                namelist = "村田"
            Case 87
                namelist = "武田"
            Case 88
                namelist = "上野"
            Case 89
                namelist = "杉山"
            Case 90
                namelist = "増田"
            Case 91
                namelist = "小山"
            Case 92
                namelist = "大塚"
            Case 93
                namelist = "平野"
            Case 94
                namelist = "菅原"
            Case 95
                namelist = "久保"
            Case 96
                namelist = "千葉"
            Case 97
                namelist = "松井"
            Case 98
                namelist = "岩崎"
            Case 99
                namelist = "木下"
            ' Case 100 is the highest value, and text such as "100.0" also lands here because it
            ' converts to the same number. If callers pick from 1 to 100 evenly, 斉藤 comes up for 2
            ' numbers in 100, while every other surname comes up for 1.
            Case 100
                namelist = "野口"
        End Select
        ' When the number is outside 1 to 100, no Case matches and the input text is returned
        ' unchanged rather than a surname.
        Return namelist
    End Function
End Class
