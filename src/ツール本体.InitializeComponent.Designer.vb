Partial Class ツール本体
    Inherits System.Windows.Forms.Form

    'メモ: 以下のプロシージャは Windows フォーム デザイナーで必要です。
    'Windows フォーム デザイナーを使用して変更できます。  
    'コード エディターを使って変更しないでください。
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(ツール本体))
        Me.検索結果表示TextBox = New System.Windows.Forms.TextBox()
        Me.詳細検索RadioButton = New System.Windows.Forms.RadioButton()
        Me.乱数検索Button = New System.Windows.Forms.Button()
        Me.詳細検索終了時NumericUpDown = New System.Windows.Forms.NumericUpDown()
        Me.詳細検索終了秒NumericUpDown = New System.Windows.Forms.NumericUpDown()
        Me.詳細検索終了分NumericUpDown = New System.Windows.Forms.NumericUpDown()
        Me.詳細検索終了時Label = New System.Windows.Forms.Label()
        Me.詳細検索終了分Label = New System.Windows.Forms.Label()
        Me.詳細検索終了秒Label = New System.Windows.Forms.Label()
        Me.詳細検索開始時Label = New System.Windows.Forms.Label()
        Me.リセットButton = New System.Windows.Forms.Button()
        Me.処理状況表示Label = New System.Windows.Forms.Label()
        Me.処理状況Label = New System.Windows.Forms.Label()
        Me.名前3ComboBox = New System.Windows.Forms.ComboBox()
        Me.名前3Label = New System.Windows.Forms.Label()
        Me.名前2ComboBox = New System.Windows.Forms.ComboBox()
        Me.名前2Label = New System.Windows.Forms.Label()
        Me.名前1ComboBox = New System.Windows.Forms.ComboBox()
        Me.名前1Label = New System.Windows.Forms.Label()
        Me.命名順検索CheckBox = New System.Windows.Forms.CheckBox()
        Me.検索結果Label = New System.Windows.Forms.Label()
        Me.乱数列検索乱数範囲上限NumericUpDown = New System.Windows.Forms.NumericUpDown()
        Me.乱数列検索からLabel = New System.Windows.Forms.Label()
        Me.乱数列検索乱数範囲Label = New System.Windows.Forms.Label()
        Me.乱数列検索乱数範囲下限NumericUpDown = New System.Windows.Forms.NumericUpDown()
        Me.乱数列検索検索時刻Label = New System.Windows.Forms.Label()
        Me.乱数列検索時NumericUpDown = New System.Windows.Forms.NumericUpDown()
        Me.乱数列検索秒NumericUpDown = New System.Windows.Forms.NumericUpDown()
        Me.乱数列検索分NumericUpDown = New System.Windows.Forms.NumericUpDown()
        Me.乱数列検索時Label = New System.Windows.Forms.Label()
        Me.乱数列検索分Label = New System.Windows.Forms.Label()
        Me.乱数列表示秒Label = New System.Windows.Forms.Label()
        Me.乱数列検索RadioButton = New System.Windows.Forms.RadioButton()
        Me.詳細検索開始時NumericUpDown = New System.Windows.Forms.NumericUpDown()
        Me.詳細検索開始分Label = New System.Windows.Forms.Label()
        Me.詳細検索開始秒Label = New System.Windows.Forms.Label()
        Me.詳細検索開始分NumericUpDown = New System.Windows.Forms.NumericUpDown()
        Me.詳細検索検索時刻Label = New System.Windows.Forms.Label()
        Me.詳細検索オフセットLabel = New System.Windows.Forms.Label()
        Me.詳細検索乱数消費Label = New System.Windows.Forms.Label()
        Me.詳細検索オフセットNumericUpDown = New System.Windows.Forms.NumericUpDown()
        Me.詳細検索乱数消費NumericUpDown = New System.Windows.Forms.NumericUpDown()
        Me.詳細検索開始秒NumericUpDown = New System.Windows.Forms.NumericUpDown()
        Me.設定読込Button = New System.Windows.Forms.Button()
        Me.設定保存Button = New System.Windows.Forms.Button()
        Me.乱数設定保存SaveFileDialog = New System.Windows.Forms.SaveFileDialog()
        Me.乱数設定読込OpenFileDialog = New System.Windows.Forms.OpenFileDialog()
        Me.合成物Label = New System.Windows.Forms.Label()
        Me.合成物選択ComboBox = New System.Windows.Forms.ComboBox()
        Me.検索条件GroupBox = New System.Windows.Forms.GroupBox()
        Me.合成レベルLabel = New System.Windows.Forms.Label()
        Me.合成レベルNumericUpDown = New System.Windows.Forms.NumericUpDown()
        Me.空きスロットLabel = New System.Windows.Forms.Label()
        Me.合成タイプLabel = New System.Windows.Forms.Label()
        Me.アイテムランクLabel = New System.Windows.Forms.Label()
        Me.武器基本性能GroupBox = New System.Windows.Forms.GroupBox()
        Me.消費SP上限NumericUpDown = New System.Windows.Forms.NumericUpDown()
        Me.消費SP範囲Label = New System.Windows.Forms.Label()
        Me.消費SP下限NumericUpDown = New System.Windows.Forms.NumericUpDown()
        Me.命中上限NumericUpDown = New System.Windows.Forms.NumericUpDown()
        Me.命中Ave範囲Label = New System.Windows.Forms.Label()
        Me.命中下限NumericUpDown = New System.Windows.Forms.NumericUpDown()
        Me.攻撃力Ave上限NumericUpDown = New System.Windows.Forms.NumericUpDown()
        Me.攻撃力Ave範囲Label = New System.Windows.Forms.Label()
        Me.攻撃力Ave下限NumericUpDown = New System.Windows.Forms.NumericUpDown()
        Me.消費SPCheckBox = New System.Windows.Forms.CheckBox()
        Me.命中AveCheckBox = New System.Windows.Forms.CheckBox()
        Me.攻撃力AveCheckBox = New System.Windows.Forms.CheckBox()
        Me.TabControl1 = New System.Windows.Forms.TabControl()
        Me.TabPage1 = New System.Windows.Forms.TabPage()
        Me.お気に入りGroupBox = New System.Windows.Forms.GroupBox()
        Me.GroupBox2 = New System.Windows.Forms.GroupBox()
        Me.青野CheckBox = New System.Windows.Forms.CheckBox()
        Me.椿CheckBox = New System.Windows.Forms.CheckBox()
        Me.越後CheckBox = New System.Windows.Forms.CheckBox()
        Me.ドミオCheckBox = New System.Windows.Forms.CheckBox()
        Me.有田CheckBox = New System.Windows.Forms.CheckBox()
        Me.小野CheckBox = New System.Windows.Forms.CheckBox()
        Me.平山CheckBox = New System.Windows.Forms.CheckBox()
        Me.リコCheckBox = New System.Windows.Forms.CheckBox()
        Me.石田CheckBox = New System.Windows.Forms.CheckBox()
        Me.光山CheckBox = New System.Windows.Forms.CheckBox()
        Me.堤CheckBox = New System.Windows.Forms.CheckBox()
        Me.るりかCheckBox = New System.Windows.Forms.CheckBox()
        Me.村山CheckBox = New System.Windows.Forms.CheckBox()
        Me.エリCheckBox = New System.Windows.Forms.CheckBox()
        Me.大神CheckBox = New System.Windows.Forms.CheckBox()
        Me.委員長CheckBox = New System.Windows.Forms.CheckBox()
        Me.夏菜CheckBox = New System.Windows.Forms.CheckBox()
        Me.白瀬CheckBox = New System.Windows.Forms.CheckBox()
        Me.ユイCheckBox = New System.Windows.Forms.CheckBox()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.二重丸CheckBox = New System.Windows.Forms.CheckBox()
        Me.丸CheckBox = New System.Windows.Forms.CheckBox()
        Me.バツCheckBox = New System.Windows.Forms.CheckBox()
        Me.耐性GroupBox = New System.Windows.Forms.GroupBox()
        Me.耐性以上Label = New System.Windows.Forms.Label()
        Me.各耐性上昇幅の閾値NumericUpDown = New System.Windows.Forms.NumericUpDown()
        Me.各耐性上昇幅の閾値Label = New System.Windows.Forms.Label()
        Me.光耐性CheckBox = New System.Windows.Forms.CheckBox()
        Me.電耐性CheckBox = New System.Windows.Forms.CheckBox()
        Me.火耐性CheckBox = New System.Windows.Forms.CheckBox()
        Me.属性GroupBox = New System.Windows.Forms.GroupBox()
        Me.光属性CheckBox = New System.Windows.Forms.CheckBox()
        Me.貫通属性CheckBox = New System.Windows.Forms.CheckBox()
        Me.負傷属性CheckBox = New System.Windows.Forms.CheckBox()
        Me.恐怖属性CheckBox = New System.Windows.Forms.CheckBox()
        Me.気絶属性CheckBox = New System.Windows.Forms.CheckBox()
        Me.転倒属性CheckBox = New System.Windows.Forms.CheckBox()
        Me.電属性CheckBox = New System.Windows.Forms.CheckBox()
        Me.火属性CheckBox = New System.Windows.Forms.CheckBox()
        Me.付加ステータスGroupBox = New System.Windows.Forms.GroupBox()
        Me.ステータス以上Label = New System.Windows.Forms.Label()
        Me.各ステータス上昇幅の閾値NumericUpDown = New System.Windows.Forms.NumericUpDown()
        Me.各ステータス上昇幅の閾値Label = New System.Windows.Forms.Label()
        Me.精神CheckBox = New System.Windows.Forms.CheckBox()
        Me.素早さCheckBox = New System.Windows.Forms.CheckBox()
        Me.器用さCheckBox = New System.Windows.Forms.CheckBox()
        Me.力CheckBox = New System.Windows.Forms.CheckBox()
        Me.体力CheckBox = New System.Windows.Forms.CheckBox()
        Me.SPCheckBox = New System.Windows.Forms.CheckBox()
        Me.HPCheckBox = New System.Windows.Forms.CheckBox()
        Me.TabPage2 = New System.Windows.Forms.TabPage()
        Me.スキルGroupBox = New System.Windows.Forms.GroupBox()
        Me.スキル以上Label = New System.Windows.Forms.Label()
        Me.各スキル上昇幅の閾値NumericUpDown = New System.Windows.Forms.NumericUpDown()
        Me.各スキル上昇幅の閾値Label = New System.Windows.Forms.Label()
        Me.食料調達CheckBox = New System.Windows.Forms.CheckBox()
        Me.暗視CheckBox = New System.Windows.Forms.CheckBox()
        Me.回収CheckBox = New System.Windows.Forms.CheckBox()
        Me.解析CheckBox = New System.Windows.Forms.CheckBox()
        Me.愛CheckBox = New System.Windows.Forms.CheckBox()
        Me.治療CheckBox = New System.Windows.Forms.CheckBox()
        Me.警戒CheckBox = New System.Windows.Forms.CheckBox()
        Me.底力CheckBox = New System.Windows.Forms.CheckBox()
        Me.急所狙いCheckBox = New System.Windows.Forms.CheckBox()
        Me.応援CheckBox = New System.Windows.Forms.CheckBox()
        Me.護衛CheckBox = New System.Windows.Forms.CheckBox()
        Me.バカCheckBox = New System.Windows.Forms.CheckBox()
        Me.冷静CheckBox = New System.Windows.Forms.CheckBox()
        Me.それ以外GroupBox = New System.Windows.Forms.GroupBox()
        Me.連打CheckBox = New System.Windows.Forms.CheckBox()
        Me.体捌きそれ以外CheckBox = New System.Windows.Forms.CheckBox()
        Me.連携それ以外CheckBox = New System.Windows.Forms.CheckBox()
        Me.先制CheckBox = New System.Windows.Forms.CheckBox()
        Me.刀剣GroupBox = New System.Windows.Forms.GroupBox()
        Me.反撃CheckBox = New System.Windows.Forms.CheckBox()
        Me.体捌き刀剣CheckBox = New System.Windows.Forms.CheckBox()
        Me.連携刀剣CheckBox = New System.Windows.Forms.CheckBox()
        Me.逆手刀剣CheckBox = New System.Windows.Forms.CheckBox()
        Me.ハンドガンGroupBox = New System.Windows.Forms.GroupBox()
        Me.曲撃ちCheckBox = New System.Windows.Forms.CheckBox()
        Me.射撃ハンドガンCheckBox = New System.Windows.Forms.CheckBox()
        Me.連携ハンドガンCheckBox = New System.Windows.Forms.CheckBox()
        Me.逆手ハンドガンCheckBox = New System.Windows.Forms.CheckBox()
        Me.ライフルGroupBox = New System.Windows.Forms.GroupBox()
        Me.速射ライフルCheckBox = New System.Windows.Forms.CheckBox()
        Me.射撃ライフルCheckBox = New System.Windows.Forms.CheckBox()
        Me.連携ライフルCheckBox = New System.Windows.Forms.CheckBox()
        Me.狙撃ライフルCheckBox = New System.Windows.Forms.CheckBox()
        Me.逃走CheckBox = New System.Windows.Forms.CheckBox()
        Me.根性CheckBox = New System.Windows.Forms.CheckBox()
        Me.頑丈CheckBox = New System.Windows.Forms.CheckBox()
        Me.回避CheckBox = New System.Windows.Forms.CheckBox()
        Me.キャノンGroupBox = New System.Windows.Forms.GroupBox()
        Me.速射キャノンCheckBox = New System.Windows.Forms.CheckBox()
        Me.射撃キャノンCheckBox = New System.Windows.Forms.CheckBox()
        Me.爆発物CheckBox = New System.Windows.Forms.CheckBox()
        Me.狙撃キャノンCheckBox = New System.Windows.Forms.CheckBox()
        Me.TabPage3 = New System.Windows.Forms.TabPage()
        Me.コマンドGroupBox = New System.Windows.Forms.GroupBox()
        Me.マシンガン系GroupBox = New System.Windows.Forms.GroupBox()
        Me.制圧射げきCheckBox = New System.Windows.Forms.CheckBox()
        Me.フルオートマシンガン系CheckBox = New System.Windows.Forms.CheckBox()
        Me.乱射CheckBox = New System.Windows.Forms.CheckBox()
        Me.グレネードCheckBox = New System.Windows.Forms.CheckBox()
        Me.ブラスター系GroupBox = New System.Windows.Forms.GroupBox()
        Me.抜きうちブラスター系CheckBox = New System.Windows.Forms.CheckBox()
        Me.ねらうブラスター系CheckBox = New System.Windows.Forms.CheckBox()
        Me.ライフル系GroupBox = New System.Windows.Forms.GroupBox()
        Me.ねらうライフル系CheckBox = New System.Windows.Forms.CheckBox()
        Me.ショットガン系GroupBox = New System.Windows.Forms.GroupBox()
        Me.スラッグショットガン系CheckBox = New System.Windows.Forms.CheckBox()
        Me.サブマシンガン系GroupBox = New System.Windows.Forms.GroupBox()
        Me.フルオートサブマシンガン系CheckBox = New System.Windows.Forms.CheckBox()
        Me.スラッグサブマシンガン系CheckBox = New System.Windows.Forms.CheckBox()
        Me.ハンドガン系GroupBox = New System.Windows.Forms.GroupBox()
        Me.散弾CheckBox = New System.Windows.Forms.CheckBox()
        Me.連射CheckBox = New System.Windows.Forms.CheckBox()
        Me.抜きうちハンドガン系CheckBox = New System.Windows.Forms.CheckBox()
        Me.バーストCheckBox = New System.Windows.Forms.CheckBox()
        Me.刀系GroupBox = New System.Windows.Forms.GroupBox()
        Me.なで斬り刀系CheckBox = New System.Windows.Forms.CheckBox()
        Me.柄打ち刀系CheckBox = New System.Windows.Forms.CheckBox()
        Me.返し刃CheckBox = New System.Windows.Forms.CheckBox()
        Me.なぎ払い刀系CheckBox = New System.Windows.Forms.CheckBox()
        Me.すね斬り刀系CheckBox = New System.Windows.Forms.CheckBox()
        Me.居合い斬りCheckBox = New System.Windows.Forms.CheckBox()
        Me.かぶと割り刀系CheckBox = New System.Windows.Forms.CheckBox()
        Me.構える刀系CheckBox = New System.Windows.Forms.CheckBox()
        Me.ふみ込み斬り刀系CheckBox = New System.Windows.Forms.CheckBox()
        Me.電光石火刀系CheckBox = New System.Windows.Forms.CheckBox()
        Me.剣系GroupBox = New System.Windows.Forms.GroupBox()
        Me.なで斬り剣系CheckBox = New System.Windows.Forms.CheckBox()
        Me.なぎ払い剣系CheckBox = New System.Windows.Forms.CheckBox()
        Me.柄打ち剣系CheckBox = New System.Windows.Forms.CheckBox()
        Me.すね斬り剣系CheckBox = New System.Windows.Forms.CheckBox()
        Me.かぶと割り剣系CheckBox = New System.Windows.Forms.CheckBox()
        Me.構える剣系CheckBox = New System.Windows.Forms.CheckBox()
        Me.ふみ込み斬り剣系CheckBox = New System.Windows.Forms.CheckBox()
        Me.電光石火剣系CheckBox = New System.Windows.Forms.CheckBox()
        Me.ナイフ系GroupBox = New System.Windows.Forms.GroupBox()
        Me.柄打ちナイフ系CheckBox = New System.Windows.Forms.CheckBox()
        Me.電光石火ナイフ系CheckBox = New System.Windows.Forms.CheckBox()
        Me.すね斬りナイフ系CheckBox = New System.Windows.Forms.CheckBox()
        Me.格闘系GroupBox = New System.Windows.Forms.GroupBox()
        Me.崩拳CheckBox = New System.Windows.Forms.CheckBox()
        Me.乱舞CheckBox = New System.Windows.Forms.CheckBox()
        Me.たんけいCheckBox = New System.Windows.Forms.CheckBox()
        Me.ためるCheckBox = New System.Windows.Forms.CheckBox()
        Me.ふい打ちCheckBox = New System.Windows.Forms.CheckBox()
        Me.めいそうCheckBox = New System.Windows.Forms.CheckBox()
        Me.体当りCheckBox = New System.Windows.Forms.CheckBox()
        Me.とびげりCheckBox = New System.Windows.Forms.CheckBox()
        Me.強打CheckBox = New System.Windows.Forms.CheckBox()
        Me.回しげりCheckBox = New System.Windows.Forms.CheckBox()
        Me.足払いCheckBox = New System.Windows.Forms.CheckBox()
        Me.クオリティGroupBox = New System.Windows.Forms.GroupBox()
        Me.MPCheckBox = New System.Windows.Forms.CheckBox()
        Me.HQCheckBox = New System.Windows.Forms.CheckBox()
        Me.普通CheckBox = New System.Windows.Forms.CheckBox()
        Me.指定検索RadioButton = New System.Windows.Forms.RadioButton()
        Me.指定検索からLabel = New System.Windows.Forms.Label()
        Me.指定検索乱数範囲下限TextBox = New System.Windows.Forms.TextBox()
        Me.指定検索乱数範囲上限TextBox = New System.Windows.Forms.TextBox()
        Me.指定検索検索乱数範囲Label = New System.Windows.Forms.Label()
        Me.初期装備検索RadioButton = New System.Windows.Forms.RadioButton()
        Me.爆弾教本ComboBox = New System.Windows.Forms.ComboBox()
        Me.爆弾教本Label = New System.Windows.Forms.Label()
        Me.カレーなべLabel = New System.Windows.Forms.Label()
        Me.カレーなべComboBox = New System.Windows.Forms.ComboBox()
        Me.救急キットLabel = New System.Windows.Forms.Label()
        Me.救急キットComboBox = New System.Windows.Forms.ComboBox()
        CType(Me.詳細検索終了時NumericUpDown, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.詳細検索終了秒NumericUpDown, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.詳細検索終了分NumericUpDown, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.乱数列検索乱数範囲上限NumericUpDown, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.乱数列検索乱数範囲下限NumericUpDown, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.乱数列検索時NumericUpDown, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.乱数列検索秒NumericUpDown, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.乱数列検索分NumericUpDown, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.詳細検索開始時NumericUpDown, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.詳細検索開始分NumericUpDown, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.詳細検索オフセットNumericUpDown, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.詳細検索乱数消費NumericUpDown, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.詳細検索開始秒NumericUpDown, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.検索条件GroupBox.SuspendLayout()
        CType(Me.合成レベルNumericUpDown, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.武器基本性能GroupBox.SuspendLayout()
        CType(Me.消費SP上限NumericUpDown, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.消費SP下限NumericUpDown, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.命中上限NumericUpDown, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.命中下限NumericUpDown, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.攻撃力Ave上限NumericUpDown, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.攻撃力Ave下限NumericUpDown, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabControl1.SuspendLayout()
        Me.TabPage1.SuspendLayout()
        Me.お気に入りGroupBox.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        Me.耐性GroupBox.SuspendLayout()
        CType(Me.各耐性上昇幅の閾値NumericUpDown, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.属性GroupBox.SuspendLayout()
        Me.付加ステータスGroupBox.SuspendLayout()
        CType(Me.各ステータス上昇幅の閾値NumericUpDown, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabPage2.SuspendLayout()
        Me.スキルGroupBox.SuspendLayout()
        CType(Me.各スキル上昇幅の閾値NumericUpDown, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.それ以外GroupBox.SuspendLayout()
        Me.刀剣GroupBox.SuspendLayout()
        Me.ハンドガンGroupBox.SuspendLayout()
        Me.ライフルGroupBox.SuspendLayout()
        Me.キャノンGroupBox.SuspendLayout()
        Me.TabPage3.SuspendLayout()
        Me.コマンドGroupBox.SuspendLayout()
        Me.マシンガン系GroupBox.SuspendLayout()
        Me.ブラスター系GroupBox.SuspendLayout()
        Me.ライフル系GroupBox.SuspendLayout()
        Me.ショットガン系GroupBox.SuspendLayout()
        Me.サブマシンガン系GroupBox.SuspendLayout()
        Me.ハンドガン系GroupBox.SuspendLayout()
        Me.刀系GroupBox.SuspendLayout()
        Me.剣系GroupBox.SuspendLayout()
        Me.ナイフ系GroupBox.SuspendLayout()
        Me.格闘系GroupBox.SuspendLayout()
        Me.クオリティGroupBox.SuspendLayout()
        Me.SuspendLayout()
        '
        '検索結果表示TextBox
        '
        Me.検索結果表示TextBox.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.検索結果表示TextBox.Location = New System.Drawing.Point(672, 121)
        Me.検索結果表示TextBox.MaxLength = 2147483647
        Me.検索結果表示TextBox.Multiline = True
        Me.検索結果表示TextBox.Name = "検索結果表示TextBox"
        Me.検索結果表示TextBox.ReadOnly = True
        Me.検索結果表示TextBox.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.検索結果表示TextBox.Size = New System.Drawing.Size(550, 527)
        Me.検索結果表示TextBox.TabIndex = 53
        Me.検索結果表示TextBox.Text = resources.GetString("検索結果表示TextBox.Text")
        Me.検索結果表示TextBox.WordWrap = False
        '
        '詳細検索RadioButton
        '
        Me.詳細検索RadioButton.AutoSize = True
        Me.詳細検索RadioButton.Checked = True
        Me.詳細検索RadioButton.Location = New System.Drawing.Point(12, 62)
        Me.詳細検索RadioButton.Name = "詳細検索RadioButton"
        Me.詳細検索RadioButton.Size = New System.Drawing.Size(71, 16)
        Me.詳細検索RadioButton.TabIndex = 24
        Me.詳細検索RadioButton.TabStop = True
        Me.詳細検索RadioButton.Text = "詳細検索"
        Me.詳細検索RadioButton.UseVisualStyleBackColor = True
        '
        '乱数検索Button
        '
        Me.乱数検索Button.Location = New System.Drawing.Point(1048, 654)
        Me.乱数検索Button.Name = "乱数検索Button"
        Me.乱数検索Button.Size = New System.Drawing.Size(84, 23)
        Me.乱数検索Button.TabIndex = 56
        Me.乱数検索Button.Text = "乱数検索"
        Me.乱数検索Button.UseVisualStyleBackColor = True
        '
        '詳細検索終了時NumericUpDown
        '
        Me.詳細検索終了時NumericUpDown.Location = New System.Drawing.Point(346, 74)
        Me.詳細検索終了時NumericUpDown.Margin = New System.Windows.Forms.Padding(1, 3, 1, 3)
        Me.詳細検索終了時NumericUpDown.Maximum = New Decimal(New Integer() {23, 0, 0, 0})
        Me.詳細検索終了時NumericUpDown.Name = "詳細検索終了時NumericUpDown"
        Me.詳細検索終了時NumericUpDown.Size = New System.Drawing.Size(33, 19)
        Me.詳細検索終了時NumericUpDown.TabIndex = 33
        Me.詳細検索終了時NumericUpDown.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.詳細検索終了時NumericUpDown.Value = New Decimal(New Integer() {23, 0, 0, 0})
        '
        '詳細検索終了秒NumericUpDown
        '
        Me.詳細検索終了秒NumericUpDown.Location = New System.Drawing.Point(454, 74)
        Me.詳細検索終了秒NumericUpDown.Margin = New System.Windows.Forms.Padding(1, 3, 1, 3)
        Me.詳細検索終了秒NumericUpDown.Maximum = New Decimal(New Integer() {59, 0, 0, 0})
        Me.詳細検索終了秒NumericUpDown.Name = "詳細検索終了秒NumericUpDown"
        Me.詳細検索終了秒NumericUpDown.Size = New System.Drawing.Size(33, 19)
        Me.詳細検索終了秒NumericUpDown.TabIndex = 37
        Me.詳細検索終了秒NumericUpDown.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.詳細検索終了秒NumericUpDown.Value = New Decimal(New Integer() {59, 0, 0, 0})
        '
        '詳細検索終了分NumericUpDown
        '
        Me.詳細検索終了分NumericUpDown.Location = New System.Drawing.Point(400, 74)
        Me.詳細検索終了分NumericUpDown.Margin = New System.Windows.Forms.Padding(1, 3, 1, 3)
        Me.詳細検索終了分NumericUpDown.Maximum = New Decimal(New Integer() {59, 0, 0, 0})
        Me.詳細検索終了分NumericUpDown.Name = "詳細検索終了分NumericUpDown"
        Me.詳細検索終了分NumericUpDown.Size = New System.Drawing.Size(33, 19)
        Me.詳細検索終了分NumericUpDown.TabIndex = 35
        Me.詳細検索終了分NumericUpDown.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.詳細検索終了分NumericUpDown.Value = New Decimal(New Integer() {59, 0, 0, 0})
        '
        '詳細検索終了時Label
        '
        Me.詳細検索終了時Label.AutoSize = True
        Me.詳細検索終了時Label.Location = New System.Drawing.Point(381, 76)
        Me.詳細検索終了時Label.Margin = New System.Windows.Forms.Padding(1, 0, 1, 0)
        Me.詳細検索終了時Label.Name = "詳細検索終了時Label"
        Me.詳細検索終了時Label.Size = New System.Drawing.Size(17, 12)
        Me.詳細検索終了時Label.TabIndex = 34
        Me.詳細検索終了時Label.Text = "時"
        '
        '詳細検索終了分Label
        '
        Me.詳細検索終了分Label.AutoSize = True
        Me.詳細検索終了分Label.Location = New System.Drawing.Point(435, 76)
        Me.詳細検索終了分Label.Margin = New System.Windows.Forms.Padding(1, 0, 1, 0)
        Me.詳細検索終了分Label.Name = "詳細検索終了分Label"
        Me.詳細検索終了分Label.Size = New System.Drawing.Size(17, 12)
        Me.詳細検索終了分Label.TabIndex = 36
        Me.詳細検索終了分Label.Text = "分"
        '
        '詳細検索終了秒Label
        '
        Me.詳細検索終了秒Label.AutoSize = True
        Me.詳細検索終了秒Label.Location = New System.Drawing.Point(489, 76)
        Me.詳細検索終了秒Label.Margin = New System.Windows.Forms.Padding(1, 0, 3, 0)
        Me.詳細検索終了秒Label.Name = "詳細検索終了秒Label"
        Me.詳細検索終了秒Label.Size = New System.Drawing.Size(17, 12)
        Me.詳細検索終了秒Label.TabIndex = 38
        Me.詳細検索終了秒Label.Text = "秒"
        '
        '詳細検索開始時Label
        '
        Me.詳細検索開始時Label.AutoSize = True
        Me.詳細検索開始時Label.Location = New System.Drawing.Point(207, 76)
        Me.詳細検索開始時Label.Margin = New System.Windows.Forms.Padding(1, 0, 1, 0)
        Me.詳細検索開始時Label.Name = "詳細検索開始時Label"
        Me.詳細検索開始時Label.Size = New System.Drawing.Size(17, 12)
        Me.詳細検索開始時Label.TabIndex = 28
        Me.詳細検索開始時Label.Text = "時"
        '
        'リセットButton
        '
        Me.リセットButton.Location = New System.Drawing.Point(1138, 654)
        Me.リセットButton.Name = "リセットButton"
        Me.リセットButton.Size = New System.Drawing.Size(84, 23)
        Me.リセットButton.TabIndex = 57
        Me.リセットButton.Text = "リセット"
        Me.リセットButton.UseVisualStyleBackColor = True
        '
        '処理状況表示Label
        '
        Me.処理状況表示Label.AutoSize = True
        Me.処理状況表示Label.Location = New System.Drawing.Point(815, 106)
        Me.処理状況表示Label.Name = "処理状況表示Label"
        Me.処理状況表示Label.Size = New System.Drawing.Size(11, 12)
        Me.処理状況表示Label.TabIndex = 52
        Me.処理状況表示Label.Text = "-"
        '
        '処理状況Label
        '
        Me.処理状況Label.AutoSize = True
        Me.処理状況Label.Location = New System.Drawing.Point(758, 106)
        Me.処理状況Label.Margin = New System.Windows.Forms.Padding(3, 0, 1, 0)
        Me.処理状況Label.Name = "処理状況Label"
        Me.処理状況Label.Size = New System.Drawing.Size(53, 12)
        Me.処理状況Label.TabIndex = 51
        Me.処理状況Label.Text = "処理状況"
        '
        '名前3ComboBox
        '
        Me.名前3ComboBox.AutoCompleteCustomSource.AddRange(New String() {"佐藤", "鈴木", "高橋", "田中", "渡辺", "伊藤", "山本", "中村", "小林", "加藤", "松尾", "菊池", "野村", "新井", "渡部", "佐野", "杉本", "大西", "桜井", "古川", "吉田", "山田", "佐々木", "斉藤", "山口", "松本", "井上", "木村", "林", "清水", "山崎", "池田", "阿部", "橋本", "森", "石川", "中嶋", "前田", "小川", "藤田", "岡田", "後藤", "長谷川", "石井", "村上", "近藤", "坂本", "遠藤", "青木", "藤井", "西村", "福田", "三浦", "藤原", "岡本", "松田", "中川", "中野", "原田", "小野", "田村", "竹内", "金子", "斉藤", "和田", "中山", "石田", "上田", "森田", "柴田", "原", "酒井", "工藤", "宮崎", "横山", "宮本", "内田", "高木", "谷口", "高田", "丸山", "今井", "河野", "小島", "藤本", "村田", "武田", "上野", "杉山", "増田", "小山", "大塚", "平野", "菅原", "久保", "千葉", "松井", "岩崎", "木下", "野口"})
        Me.名前3ComboBox.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.SuggestAppend
        Me.名前3ComboBox.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.ListItems
        Me.名前3ComboBox.DropDownWidth = 60
        Me.名前3ComboBox.FormattingEnabled = True
        Me.名前3ComboBox.ItemHeight = 12
        Me.名前3ComboBox.Items.AddRange(New Object() {"佐藤", "鈴木", "高橋", "田中", "渡辺", "伊藤", "山本", "中村", "小林", "加藤", "松尾", "菊池", "野村", "新井", "渡部", "佐野", "杉本", "大西", "桜井", "古川", "吉田", "山田", "佐々木", "斉藤", "山口", "松本", "井上", "木村", "林", "清水", "山崎", "池田", "阿部", "橋本", "森", "石川", "中嶋", "前田", "小川", "藤田", "岡田", "後藤", "長谷川", "石井", "村上", "近藤", "坂本", "遠藤", "青木", "藤井", "西村", "福田", "三浦", "藤原", "岡本", "松田", "中川", "中野", "原田", "小野", "田村", "竹内", "金子", "斉藤", "和田", "中山", "石田", "上田", "森田", "柴田", "原", "酒井", "工藤", "宮崎", "横山", "宮本", "内田", "高木", "谷口", "高田", "丸山", "今井", "河野", "小島", "藤本", "村田", "武田", "上野", "杉山", "増田", "小山", "大塚", "平野", "菅原", "久保", "千葉", "松井", "岩崎", "木下", "野口"})
        Me.名前3ComboBox.Location = New System.Drawing.Point(917, 11)
        Me.名前3ComboBox.MaxDropDownItems = 45
        Me.名前3ComboBox.MaxLength = 3
        Me.名前3ComboBox.Name = "名前3ComboBox"
        Me.名前3ComboBox.Size = New System.Drawing.Size(75, 20)
        Me.名前3ComboBox.TabIndex = 18
        Me.名前3ComboBox.Text = "佐藤"
        '
        '名前3Label
        '
        Me.名前3Label.AutoSize = True
        Me.名前3Label.Location = New System.Drawing.Point(878, 14)
        Me.名前3Label.Margin = New System.Windows.Forms.Padding(1, 0, 1, 0)
        Me.名前3Label.Name = "名前3Label"
        Me.名前3Label.Size = New System.Drawing.Size(35, 12)
        Me.名前3Label.TabIndex = 17
        Me.名前3Label.Text = "名前3"
        '
        '名前2ComboBox
        '
        Me.名前2ComboBox.AutoCompleteCustomSource.AddRange(New String() {"佐藤", "鈴木", "高橋", "田中", "渡辺", "伊藤", "山本", "中村", "小林", "加藤", "松尾", "菊池", "野村", "新井", "渡部", "佐野", "杉本", "大西", "桜井", "古川", "吉田", "山田", "佐々木", "斉藤", "山口", "松本", "井上", "木村", "林", "清水", "山崎", "池田", "阿部", "橋本", "森", "石川", "中嶋", "前田", "小川", "藤田", "岡田", "後藤", "長谷川", "石井", "村上", "近藤", "坂本", "遠藤", "青木", "藤井", "西村", "福田", "三浦", "藤原", "岡本", "松田", "中川", "中野", "原田", "小野", "田村", "竹内", "金子", "斉藤", "和田", "中山", "石田", "上田", "森田", "柴田", "原", "酒井", "工藤", "宮崎", "横山", "宮本", "内田", "高木", "谷口", "高田", "丸山", "今井", "河野", "小島", "藤本", "村田", "武田", "上野", "杉山", "増田", "小山", "大塚", "平野", "菅原", "久保", "千葉", "松井", "岩崎", "木下", "野口"})
        Me.名前2ComboBox.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.SuggestAppend
        Me.名前2ComboBox.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.ListItems
        Me.名前2ComboBox.DropDownWidth = 60
        Me.名前2ComboBox.FormattingEnabled = True
        Me.名前2ComboBox.ItemHeight = 12
        Me.名前2ComboBox.Items.AddRange(New Object() {"佐藤", "鈴木", "高橋", "田中", "渡辺", "伊藤", "山本", "中村", "小林", "加藤", "松尾", "菊池", "野村", "新井", "渡部", "佐野", "杉本", "大西", "桜井", "古川", "吉田", "山田", "佐々木", "斉藤", "山口", "松本", "井上", "木村", "林", "清水", "山崎", "池田", "阿部", "橋本", "森", "石川", "中嶋", "前田", "小川", "藤田", "岡田", "後藤", "長谷川", "石井", "村上", "近藤", "坂本", "遠藤", "青木", "藤井", "西村", "福田", "三浦", "藤原", "岡本", "松田", "中川", "中野", "原田", "小野", "田村", "竹内", "金子", "斉藤", "和田", "中山", "石田", "上田", "森田", "柴田", "原", "酒井", "工藤", "宮崎", "横山", "宮本", "内田", "高木", "谷口", "高田", "丸山", "今井", "河野", "小島", "藤本", "村田", "武田", "上野", "杉山", "増田", "小山", "大塚", "平野", "菅原", "久保", "千葉", "松井", "岩崎", "木下", "野口"})
        Me.名前2ComboBox.Location = New System.Drawing.Point(799, 11)
        Me.名前2ComboBox.MaxDropDownItems = 45
        Me.名前2ComboBox.MaxLength = 3
        Me.名前2ComboBox.Name = "名前2ComboBox"
        Me.名前2ComboBox.Size = New System.Drawing.Size(75, 20)
        Me.名前2ComboBox.TabIndex = 16
        Me.名前2ComboBox.Text = "佐藤"
        '
        '名前2Label
        '
        Me.名前2Label.AutoSize = True
        Me.名前2Label.Location = New System.Drawing.Point(760, 14)
        Me.名前2Label.Margin = New System.Windows.Forms.Padding(1, 0, 1, 0)
        Me.名前2Label.Name = "名前2Label"
        Me.名前2Label.Size = New System.Drawing.Size(35, 12)
        Me.名前2Label.TabIndex = 15
        Me.名前2Label.Text = "名前2"
        '
        '名前1ComboBox
        '
        Me.名前1ComboBox.AutoCompleteCustomSource.AddRange(New String() {"佐藤", "鈴木", "高橋", "田中", "渡辺", "伊藤", "山本", "中村", "小林", "加藤", "松尾", "菊池", "野村", "新井", "渡部", "佐野", "杉本", "大西", "桜井", "古川", "吉田", "山田", "佐々木", "斉藤", "山口", "松本", "井上", "木村", "林", "清水", "山崎", "池田", "阿部", "橋本", "森", "石川", "中嶋", "前田", "小川", "藤田", "岡田", "後藤", "長谷川", "石井", "村上", "近藤", "坂本", "遠藤", "青木", "藤井", "西村", "福田", "三浦", "藤原", "岡本", "松田", "中川", "中野", "原田", "小野", "田村", "竹内", "金子", "斉藤", "和田", "中山", "石田", "上田", "森田", "柴田", "原", "酒井", "工藤", "宮崎", "横山", "宮本", "内田", "高木", "谷口", "高田", "丸山", "今井", "河野", "小島", "藤本", "村田", "武田", "上野", "杉山", "増田", "小山", "大塚", "平野", "菅原", "久保", "千葉", "松井", "岩崎", "木下", "野口"})
        Me.名前1ComboBox.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.SuggestAppend
        Me.名前1ComboBox.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.ListItems
        Me.名前1ComboBox.DropDownWidth = 60
        Me.名前1ComboBox.FormattingEnabled = True
        Me.名前1ComboBox.ItemHeight = 12
        Me.名前1ComboBox.Items.AddRange(New Object() {"佐藤", "鈴木", "高橋", "田中", "渡辺", "伊藤", "山本", "中村", "小林", "加藤", "松尾", "菊池", "野村", "新井", "渡部", "佐野", "杉本", "大西", "桜井", "古川", "吉田", "山田", "佐々木", "斉藤", "山口", "松本", "井上", "木村", "林", "清水", "山崎", "池田", "阿部", "橋本", "森", "石川", "中嶋", "前田", "小川", "藤田", "岡田", "後藤", "長谷川", "石井", "村上", "近藤", "坂本", "遠藤", "青木", "藤井", "西村", "福田", "三浦", "藤原", "岡本", "松田", "中川", "中野", "原田", "小野", "田村", "竹内", "金子", "斉藤", "和田", "中山", "石田", "上田", "森田", "柴田", "原", "酒井", "工藤", "宮崎", "横山", "宮本", "内田", "高木", "谷口", "高田", "丸山", "今井", "河野", "小島", "藤本", "村田", "武田", "上野", "杉山", "増田", "小山", "大塚", "平野", "菅原", "久保", "千葉", "松井", "岩崎", "木下", "野口"})
        Me.名前1ComboBox.Location = New System.Drawing.Point(681, 11)
        Me.名前1ComboBox.MaxDropDownItems = 45
        Me.名前1ComboBox.MaxLength = 3
        Me.名前1ComboBox.Name = "名前1ComboBox"
        Me.名前1ComboBox.Size = New System.Drawing.Size(75, 20)
        Me.名前1ComboBox.TabIndex = 14
        Me.名前1ComboBox.Text = "佐藤"
        '
        '名前1Label
        '
        Me.名前1Label.AutoSize = True
        Me.名前1Label.Location = New System.Drawing.Point(642, 14)
        Me.名前1Label.Margin = New System.Windows.Forms.Padding(3, 0, 1, 0)
        Me.名前1Label.Name = "名前1Label"
        Me.名前1Label.Size = New System.Drawing.Size(35, 12)
        Me.名前1Label.TabIndex = 13
        Me.名前1Label.Text = "名前1"
        '
        '命名順検索CheckBox
        '
        Me.命名順検索CheckBox.AutoSize = True
        Me.命名順検索CheckBox.Location = New System.Drawing.Point(552, 13)
        Me.命名順検索CheckBox.Name = "命名順検索CheckBox"
        Me.命名順検索CheckBox.Size = New System.Drawing.Size(84, 16)
        Me.命名順検索CheckBox.TabIndex = 12
        Me.命名順検索CheckBox.Text = "命名順検索"
        Me.命名順検索CheckBox.UseVisualStyleBackColor = True
        '
        '検索結果Label
        '
        Me.検索結果Label.AutoSize = True
        Me.検索結果Label.Location = New System.Drawing.Point(672, 106)
        Me.検索結果Label.Name = "検索結果Label"
        Me.検索結果Label.Size = New System.Drawing.Size(53, 12)
        Me.検索結果Label.TabIndex = 50
        Me.検索結果Label.Text = "検索結果"
        '
        '乱数列検索乱数範囲上限NumericUpDown
        '
        Me.乱数列検索乱数範囲上限NumericUpDown.Location = New System.Drawing.Point(477, 12)
        Me.乱数列検索乱数範囲上限NumericUpDown.Maximum = New Decimal(New Integer() {99999999, 0, 0, 0})
        Me.乱数列検索乱数範囲上限NumericUpDown.Name = "乱数列検索乱数範囲上限NumericUpDown"
        Me.乱数列検索乱数範囲上限NumericUpDown.Size = New System.Drawing.Size(69, 19)
        Me.乱数列検索乱数範囲上限NumericUpDown.TabIndex = 11
        Me.乱数列検索乱数範囲上限NumericUpDown.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.乱数列検索乱数範囲上限NumericUpDown.Value = New Decimal(New Integer() {250, 0, 0, 0})
        '
        '乱数列検索からLabel
        '
        Me.乱数列検索からLabel.AutoSize = True
        Me.乱数列検索からLabel.Location = New System.Drawing.Point(456, 14)
        Me.乱数列検索からLabel.Margin = New System.Windows.Forms.Padding(1, 0, 1, 0)
        Me.乱数列検索からLabel.Name = "乱数列検索からLabel"
        Me.乱数列検索からLabel.Size = New System.Drawing.Size(17, 12)
        Me.乱数列検索からLabel.TabIndex = 10
        Me.乱数列検索からLabel.Text = "～"
        '
        '乱数列検索乱数範囲Label
        '
        Me.乱数列検索乱数範囲Label.AutoSize = True
        Me.乱数列検索乱数範囲Label.Location = New System.Drawing.Point(324, 14)
        Me.乱数列検索乱数範囲Label.Name = "乱数列検索乱数範囲Label"
        Me.乱数列検索乱数範囲Label.Size = New System.Drawing.Size(53, 12)
        Me.乱数列検索乱数範囲Label.TabIndex = 8
        Me.乱数列検索乱数範囲Label.Text = "乱数範囲"
        '
        '乱数列検索乱数範囲下限NumericUpDown
        '
        Me.乱数列検索乱数範囲下限NumericUpDown.Location = New System.Drawing.Point(383, 12)
        Me.乱数列検索乱数範囲下限NumericUpDown.Maximum = New Decimal(New Integer() {99999999, 0, 0, 0})
        Me.乱数列検索乱数範囲下限NumericUpDown.Name = "乱数列検索乱数範囲下限NumericUpDown"
        Me.乱数列検索乱数範囲下限NumericUpDown.Size = New System.Drawing.Size(69, 19)
        Me.乱数列検索乱数範囲下限NumericUpDown.TabIndex = 9
        Me.乱数列検索乱数範囲下限NumericUpDown.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        '乱数列検索検索時刻Label
        '
        Me.乱数列検索検索時刻Label.AutoSize = True
        Me.乱数列検索検索時刻Label.Location = New System.Drawing.Point(101, 14)
        Me.乱数列検索検索時刻Label.Name = "乱数列検索検索時刻Label"
        Me.乱数列検索検索時刻Label.Size = New System.Drawing.Size(53, 12)
        Me.乱数列検索検索時刻Label.TabIndex = 1
        Me.乱数列検索検索時刻Label.Text = "検索時刻"
        '
        '乱数列検索時NumericUpDown
        '
        Me.乱数列検索時NumericUpDown.Location = New System.Drawing.Point(160, 12)
        Me.乱数列検索時NumericUpDown.Margin = New System.Windows.Forms.Padding(3, 3, 1, 3)
        Me.乱数列検索時NumericUpDown.Maximum = New Decimal(New Integer() {23, 0, 0, 0})
        Me.乱数列検索時NumericUpDown.Name = "乱数列検索時NumericUpDown"
        Me.乱数列検索時NumericUpDown.Size = New System.Drawing.Size(33, 19)
        Me.乱数列検索時NumericUpDown.TabIndex = 2
        Me.乱数列検索時NumericUpDown.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        '乱数列検索秒NumericUpDown
        '
        Me.乱数列検索秒NumericUpDown.Location = New System.Drawing.Point(268, 12)
        Me.乱数列検索秒NumericUpDown.Margin = New System.Windows.Forms.Padding(1, 3, 1, 3)
        Me.乱数列検索秒NumericUpDown.Maximum = New Decimal(New Integer() {59, 0, 0, 0})
        Me.乱数列検索秒NumericUpDown.Name = "乱数列検索秒NumericUpDown"
        Me.乱数列検索秒NumericUpDown.Size = New System.Drawing.Size(33, 19)
        Me.乱数列検索秒NumericUpDown.TabIndex = 6
        Me.乱数列検索秒NumericUpDown.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        '乱数列検索分NumericUpDown
        '
        Me.乱数列検索分NumericUpDown.Location = New System.Drawing.Point(214, 12)
        Me.乱数列検索分NumericUpDown.Margin = New System.Windows.Forms.Padding(1, 3, 1, 3)
        Me.乱数列検索分NumericUpDown.Maximum = New Decimal(New Integer() {59, 0, 0, 0})
        Me.乱数列検索分NumericUpDown.Name = "乱数列検索分NumericUpDown"
        Me.乱数列検索分NumericUpDown.Size = New System.Drawing.Size(33, 19)
        Me.乱数列検索分NumericUpDown.TabIndex = 4
        Me.乱数列検索分NumericUpDown.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        '乱数列検索時Label
        '
        Me.乱数列検索時Label.AutoSize = True
        Me.乱数列検索時Label.Location = New System.Drawing.Point(195, 14)
        Me.乱数列検索時Label.Margin = New System.Windows.Forms.Padding(1, 0, 1, 0)
        Me.乱数列検索時Label.Name = "乱数列検索時Label"
        Me.乱数列検索時Label.Size = New System.Drawing.Size(17, 12)
        Me.乱数列検索時Label.TabIndex = 3
        Me.乱数列検索時Label.Text = "時"
        '
        '乱数列検索分Label
        '
        Me.乱数列検索分Label.AutoSize = True
        Me.乱数列検索分Label.Location = New System.Drawing.Point(249, 14)
        Me.乱数列検索分Label.Margin = New System.Windows.Forms.Padding(1, 0, 1, 0)
        Me.乱数列検索分Label.Name = "乱数列検索分Label"
        Me.乱数列検索分Label.Size = New System.Drawing.Size(17, 12)
        Me.乱数列検索分Label.TabIndex = 5
        Me.乱数列検索分Label.Text = "分"
        '
        '乱数列表示秒Label
        '
        Me.乱数列表示秒Label.AutoSize = True
        Me.乱数列表示秒Label.Location = New System.Drawing.Point(303, 14)
        Me.乱数列表示秒Label.Margin = New System.Windows.Forms.Padding(1, 3, 3, 3)
        Me.乱数列表示秒Label.Name = "乱数列表示秒Label"
        Me.乱数列表示秒Label.Size = New System.Drawing.Size(17, 12)
        Me.乱数列表示秒Label.TabIndex = 7
        Me.乱数列表示秒Label.Text = "秒"
        '
        '乱数列検索RadioButton
        '
        Me.乱数列検索RadioButton.AutoSize = True
        Me.乱数列検索RadioButton.Location = New System.Drawing.Point(12, 12)
        Me.乱数列検索RadioButton.Name = "乱数列検索RadioButton"
        Me.乱数列検索RadioButton.Size = New System.Drawing.Size(83, 16)
        Me.乱数列検索RadioButton.TabIndex = 0
        Me.乱数列検索RadioButton.Text = "乱数列検索"
        Me.乱数列検索RadioButton.UseVisualStyleBackColor = True
        '
        '詳細検索開始時NumericUpDown
        '
        Me.詳細検索開始時NumericUpDown.Location = New System.Drawing.Point(172, 74)
        Me.詳細検索開始時NumericUpDown.Margin = New System.Windows.Forms.Padding(3, 3, 1, 3)
        Me.詳細検索開始時NumericUpDown.Maximum = New Decimal(New Integer() {23, 0, 0, 0})
        Me.詳細検索開始時NumericUpDown.Name = "詳細検索開始時NumericUpDown"
        Me.詳細検索開始時NumericUpDown.Size = New System.Drawing.Size(33, 19)
        Me.詳細検索開始時NumericUpDown.TabIndex = 27
        Me.詳細検索開始時NumericUpDown.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        '詳細検索開始分Label
        '
        Me.詳細検索開始分Label.AutoSize = True
        Me.詳細検索開始分Label.Location = New System.Drawing.Point(261, 76)
        Me.詳細検索開始分Label.Margin = New System.Windows.Forms.Padding(1, 0, 1, 0)
        Me.詳細検索開始分Label.Name = "詳細検索開始分Label"
        Me.詳細検索開始分Label.Size = New System.Drawing.Size(17, 12)
        Me.詳細検索開始分Label.TabIndex = 30
        Me.詳細検索開始分Label.Text = "分"
        '
        '詳細検索開始秒Label
        '
        Me.詳細検索開始秒Label.AutoSize = True
        Me.詳細検索開始秒Label.Location = New System.Drawing.Point(315, 76)
        Me.詳細検索開始秒Label.Margin = New System.Windows.Forms.Padding(1, 0, 1, 0)
        Me.詳細検索開始秒Label.Name = "詳細検索開始秒Label"
        Me.詳細検索開始秒Label.Size = New System.Drawing.Size(29, 12)
        Me.詳細検索開始秒Label.TabIndex = 32
        Me.詳細検索開始秒Label.Text = "秒～"
        '
        '詳細検索開始分NumericUpDown
        '
        Me.詳細検索開始分NumericUpDown.Location = New System.Drawing.Point(226, 74)
        Me.詳細検索開始分NumericUpDown.Margin = New System.Windows.Forms.Padding(1, 3, 1, 3)
        Me.詳細検索開始分NumericUpDown.Maximum = New Decimal(New Integer() {59, 0, 0, 0})
        Me.詳細検索開始分NumericUpDown.Name = "詳細検索開始分NumericUpDown"
        Me.詳細検索開始分NumericUpDown.Size = New System.Drawing.Size(33, 19)
        Me.詳細検索開始分NumericUpDown.TabIndex = 29
        Me.詳細検索開始分NumericUpDown.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        '詳細検索検索時刻Label
        '
        Me.詳細検索検索時刻Label.AutoSize = True
        Me.詳細検索検索時刻Label.Location = New System.Drawing.Point(113, 76)
        Me.詳細検索検索時刻Label.Name = "詳細検索検索時刻Label"
        Me.詳細検索検索時刻Label.Size = New System.Drawing.Size(53, 12)
        Me.詳細検索検索時刻Label.TabIndex = 26
        Me.詳細検索検索時刻Label.Text = "検索時刻"
        '
        '詳細検索オフセットLabel
        '
        Me.詳細検索オフセットLabel.AutoSize = True
        Me.詳細検索オフセットLabel.Location = New System.Drawing.Point(646, 76)
        Me.詳細検索オフセットLabel.Name = "詳細検索オフセットLabel"
        Me.詳細検索オフセットLabel.Size = New System.Drawing.Size(47, 12)
        Me.詳細検索オフセットLabel.TabIndex = 41
        Me.詳細検索オフセットLabel.Text = "オフセット"
        '
        '詳細検索乱数消費Label
        '
        Me.詳細検索乱数消費Label.AutoSize = True
        Me.詳細検索乱数消費Label.Location = New System.Drawing.Point(512, 76)
        Me.詳細検索乱数消費Label.Name = "詳細検索乱数消費Label"
        Me.詳細検索乱数消費Label.Size = New System.Drawing.Size(53, 12)
        Me.詳細検索乱数消費Label.TabIndex = 39
        Me.詳細検索乱数消費Label.Text = "乱数消費"
        '
        '詳細検索オフセットNumericUpDown
        '
        Me.詳細検索オフセットNumericUpDown.Location = New System.Drawing.Point(699, 74)
        Me.詳細検索オフセットNumericUpDown.Maximum = New Decimal(New Integer() {99999984, 0, 0, 0})
        Me.詳細検索オフセットNumericUpDown.Name = "詳細検索オフセットNumericUpDown"
        Me.詳細検索オフセットNumericUpDown.Size = New System.Drawing.Size(69, 19)
        Me.詳細検索オフセットNumericUpDown.TabIndex = 42
        Me.詳細検索オフセットNumericUpDown.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.詳細検索オフセットNumericUpDown.Value = New Decimal(New Integer() {170, 0, 0, 0})
        '
        '詳細検索乱数消費NumericUpDown
        '
        Me.詳細検索乱数消費NumericUpDown.Location = New System.Drawing.Point(571, 74)
        Me.詳細検索乱数消費NumericUpDown.Maximum = New Decimal(New Integer() {99999999, 0, 0, 0})
        Me.詳細検索乱数消費NumericUpDown.Minimum = New Decimal(New Integer() {15, 0, 0, 0})
        Me.詳細検索乱数消費NumericUpDown.Name = "詳細検索乱数消費NumericUpDown"
        Me.詳細検索乱数消費NumericUpDown.Size = New System.Drawing.Size(69, 19)
        Me.詳細検索乱数消費NumericUpDown.TabIndex = 40
        Me.詳細検索乱数消費NumericUpDown.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.詳細検索乱数消費NumericUpDown.Value = New Decimal(New Integer() {250, 0, 0, 0})
        '
        '詳細検索開始秒NumericUpDown
        '
        Me.詳細検索開始秒NumericUpDown.Location = New System.Drawing.Point(280, 74)
        Me.詳細検索開始秒NumericUpDown.Margin = New System.Windows.Forms.Padding(1, 3, 1, 3)
        Me.詳細検索開始秒NumericUpDown.Maximum = New Decimal(New Integer() {59, 0, 0, 0})
        Me.詳細検索開始秒NumericUpDown.Name = "詳細検索開始秒NumericUpDown"
        Me.詳細検索開始秒NumericUpDown.Size = New System.Drawing.Size(33, 19)
        Me.詳細検索開始秒NumericUpDown.TabIndex = 31
        Me.詳細検索開始秒NumericUpDown.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        '設定読込Button
        '
        Me.設定読込Button.Location = New System.Drawing.Point(958, 654)
        Me.設定読込Button.Name = "設定読込Button"
        Me.設定読込Button.Size = New System.Drawing.Size(84, 23)
        Me.設定読込Button.TabIndex = 55
        Me.設定読込Button.Text = "設定読込"
        Me.設定読込Button.UseVisualStyleBackColor = True
        Me.設定読込Button.Visible = False
        '
        '設定保存Button
        '
        Me.設定保存Button.Location = New System.Drawing.Point(868, 654)
        Me.設定保存Button.Name = "設定保存Button"
        Me.設定保存Button.Size = New System.Drawing.Size(84, 23)
        Me.設定保存Button.TabIndex = 54
        Me.設定保存Button.Text = "設定保存"
        Me.設定保存Button.UseVisualStyleBackColor = True
        Me.設定保存Button.Visible = False
        '
        '合成物Label
        '
        Me.合成物Label.AutoSize = True
        Me.合成物Label.Location = New System.Drawing.Point(6, 21)
        Me.合成物Label.Name = "合成物Label"
        Me.合成物Label.Size = New System.Drawing.Size(41, 12)
        Me.合成物Label.TabIndex = 0
        Me.合成物Label.Text = "合成物"
        '
        '合成物選択ComboBox
        '
        Me.合成物選択ComboBox.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.SuggestAppend
        Me.合成物選択ComboBox.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.ListItems
        Me.合成物選択ComboBox.DropDownWidth = 60
        Me.合成物選択ComboBox.FormattingEnabled = True
        Me.合成物選択ComboBox.ItemHeight = 12
        Me.合成物選択ComboBox.Items.AddRange(New Object() {"バンテージ", "革グローブ", "強化バンテージ", "銅のナックル", "鉄のナックル", "鋼のナックル", "ヒートグローブ", "スタングローブ", "スーパーナックル", "ヘビーナックル", "幸せバンテージ", "ビーストファング", "フレアグローブ", "プラズマグローブ", "ドラゴンハート", "木刀", "銅のナイフ", "鉄のナイフ", "サーベル", "ビームナイフ", "小太刀", "日本刀", "村田刀", "雷神刀", "ビーストエッジ", "自在剣", "プラズマブレード", "ライトサーベル", "コスモミキサー", "宇宙ムラマサ", "クリアワルザー", "ハンドガン", "マシンピストル", "ハンドブラスター", "レイガン", "アキュレイト", "ラピッドガン", "ルマットガン", "デュアルガン", "フレアブラスター", "パルスガン", "レイブラスター", "リフレクター", "ブラックドッグ", "ドラゴイーター", "アポカリプス", "モンスターYM", "ライフル", "マシンガン", "ソードオフ", "ペインレス", "スナイパー", "ショットガン", "レーザーライフル", "スパークガン", "火炎放射器", "ストーマー", "ガルガンチュア", "キュウビ", "マンティコア", "ジャジメント", "DQT2000", "キャノン", "対物ライフル", "ヒートキャノン", "ビームキャノン", "サンダーキャノン", "クイックファイア", "エイミング", "バーストキャノン", "ダズルキャノン", "プラズマキャノン", "フレイムキッス", "フォトンスパイク", "サンダーボルト", "パニッシャー", "ボロマント", "エプロン", "白衣", "プロテクター", "銅のプロテクター", "ジャージ", "革のジャケット", "鉄のプロテクター", "ゴキユニ", "黄色のジャージ", "鋼のプロテクター", "黒服", "長ラン", "迷彩服", "防刃ベスト", "防弾チョッキ", "幻のプロテクター", "宇宙プロテクター", "魔獣ジャケット", "耐電ジャケット", "耐火ジャケット", "逆鱗スーツ", "ヘルメット", "気合ハチマキ", "帽子", "ゴキメット", "毛皮の帽子", "ナースキャップ", "ハチガネ", "光るハチガネ", "鉄のヘルメット", "野球帽", "安全ヘルメット", "ヘッドライト", "解析モノクル", "幻のヘルメット", "ドラゴンメット", "逆鱗メット", "ゴキブーツ", "運動ぐつ", "革ぐつ", "安全ぐつ", "テツゲタ", "ジャングルブーツ", "魔獣のブーツ", "ジェットブーツ", "逆鱗ブーツ", "汚い指輪", "光る指輪", "赤石の指輪", "青石の指輪", "白石の指輪", "赤光の指輪", "青光の指輪", "白光の指輪", "獣骨の指輪", "竜鱗の指輪", "機械の指輪", "虹色の指輪", "逆鱗の指輪", "赤いマフラー", "救急キット", "カレーなべ", "爆弾教本", "身代わり人形", "シールド"})
        Me.合成物選択ComboBox.Location = New System.Drawing.Point(51, 18)
        Me.合成物選択ComboBox.MaxDropDownItems = 45
        Me.合成物選択ComboBox.MaxLength = 3
        Me.合成物選択ComboBox.Name = "合成物選択ComboBox"
        Me.合成物選択ComboBox.Size = New System.Drawing.Size(120, 20)
        Me.合成物選択ComboBox.TabIndex = 1
        Me.合成物選択ComboBox.Text = "バンテージ"
        '
        '検索条件GroupBox
        '
        Me.検索条件GroupBox.Controls.Add(Me.合成レベルLabel)
        Me.検索条件GroupBox.Controls.Add(Me.合成レベルNumericUpDown)
        Me.検索条件GroupBox.Controls.Add(Me.空きスロットLabel)
        Me.検索条件GroupBox.Controls.Add(Me.合成タイプLabel)
        Me.検索条件GroupBox.Controls.Add(Me.アイテムランクLabel)
        Me.検索条件GroupBox.Controls.Add(Me.武器基本性能GroupBox)
        Me.検索条件GroupBox.Controls.Add(Me.TabControl1)
        Me.検索条件GroupBox.Controls.Add(Me.クオリティGroupBox)
        Me.検索条件GroupBox.Controls.Add(Me.合成物選択ComboBox)
        Me.検索条件GroupBox.Controls.Add(Me.合成物Label)
        Me.検索条件GroupBox.Location = New System.Drawing.Point(12, 106)
        Me.検索条件GroupBox.Name = "検索条件GroupBox"
        Me.検索条件GroupBox.Size = New System.Drawing.Size(654, 571)
        Me.検索条件GroupBox.TabIndex = 49
        Me.検索条件GroupBox.TabStop = False
        Me.検索条件GroupBox.Text = "検索条件"
        '
        '合成レベルLabel
        '
        Me.合成レベルLabel.AutoSize = True
        Me.合成レベルLabel.Location = New System.Drawing.Point(217, 41)
        Me.合成レベルLabel.Name = "合成レベルLabel"
        Me.合成レベルLabel.Size = New System.Drawing.Size(58, 12)
        Me.合成レベルLabel.TabIndex = 36
        Me.合成レベルLabel.Text = "合成レベル"
        '
        '合成レベルNumericUpDown
        '
        Me.合成レベルNumericUpDown.Location = New System.Drawing.Point(281, 39)
        Me.合成レベルNumericUpDown.Margin = New System.Windows.Forms.Padding(3, 3, 1, 3)
        Me.合成レベルNumericUpDown.Maximum = New Decimal(New Integer() {10, 0, 0, 0})
        Me.合成レベルNumericUpDown.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.合成レベルNumericUpDown.Name = "合成レベルNumericUpDown"
        Me.合成レベルNumericUpDown.Size = New System.Drawing.Size(33, 19)
        Me.合成レベルNumericUpDown.TabIndex = 5
        Me.合成レベルNumericUpDown.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.合成レベルNumericUpDown.Value = New Decimal(New Integer() {10, 0, 0, 0})
        '
        '空きスロットLabel
        '
        Me.空きスロットLabel.AutoSize = True
        Me.空きスロットLabel.Location = New System.Drawing.Point(6, 83)
        Me.空きスロットLabel.Name = "空きスロットLabel"
        Me.空きスロットLabel.Size = New System.Drawing.Size(65, 12)
        Me.空きスロットLabel.TabIndex = 4
        Me.空きスロットLabel.Text = "空きスロット4"
        '
        '合成タイプLabel
        '
        Me.合成タイプLabel.AutoSize = True
        Me.合成タイプLabel.Location = New System.Drawing.Point(6, 62)
        Me.合成タイプLabel.Name = "合成タイプLabel"
        Me.合成タイプLabel.Size = New System.Drawing.Size(97, 12)
        Me.合成タイプLabel.TabIndex = 3
        Me.合成タイプLabel.Text = "合成タイプ：格闘系"
        '
        'アイテムランクLabel
        '
        Me.アイテムランクLabel.AutoSize = True
        Me.アイテムランクLabel.Location = New System.Drawing.Point(6, 41)
        Me.アイテムランクLabel.Name = "アイテムランクLabel"
        Me.アイテムランクLabel.Size = New System.Drawing.Size(73, 12)
        Me.アイテムランクLabel.TabIndex = 2
        Me.アイテムランクLabel.Text = "アイテムランク1"
        '
        '武器基本性能GroupBox
        '
        Me.武器基本性能GroupBox.AutoSize = True
        Me.武器基本性能GroupBox.Controls.Add(Me.消費SP上限NumericUpDown)
        Me.武器基本性能GroupBox.Controls.Add(Me.消費SP範囲Label)
        Me.武器基本性能GroupBox.Controls.Add(Me.消費SP下限NumericUpDown)
        Me.武器基本性能GroupBox.Controls.Add(Me.命中上限NumericUpDown)
        Me.武器基本性能GroupBox.Controls.Add(Me.命中Ave範囲Label)
        Me.武器基本性能GroupBox.Controls.Add(Me.命中下限NumericUpDown)
        Me.武器基本性能GroupBox.Controls.Add(Me.攻撃力Ave上限NumericUpDown)
        Me.武器基本性能GroupBox.Controls.Add(Me.攻撃力Ave範囲Label)
        Me.武器基本性能GroupBox.Controls.Add(Me.攻撃力Ave下限NumericUpDown)
        Me.武器基本性能GroupBox.Controls.Add(Me.消費SPCheckBox)
        Me.武器基本性能GroupBox.Controls.Add(Me.命中AveCheckBox)
        Me.武器基本性能GroupBox.Controls.Add(Me.攻撃力AveCheckBox)
        Me.武器基本性能GroupBox.Location = New System.Drawing.Point(371, 18)
        Me.武器基本性能GroupBox.Name = "武器基本性能GroupBox"
        Me.武器基本性能GroupBox.Size = New System.Drawing.Size(277, 98)
        Me.武器基本性能GroupBox.TabIndex = 7
        Me.武器基本性能GroupBox.TabStop = False
        Me.武器基本性能GroupBox.Text = "武器基本性能"
        '
        '消費SP上限NumericUpDown
        '
        Me.消費SP上限NumericUpDown.DecimalPlaces = 4
        Me.消費SP上限NumericUpDown.Increment = New Decimal(New Integer() {1, 0, 0, 262144})
        Me.消費SP上限NumericUpDown.Location = New System.Drawing.Point(218, 61)
        Me.消費SP上限NumericUpDown.Margin = New System.Windows.Forms.Padding(1, 3, 3, 3)
        Me.消費SP上限NumericUpDown.Maximum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.消費SP上限NumericUpDown.Minimum = New Decimal(New Integer() {1, 0, 0, 196608})
        Me.消費SP上限NumericUpDown.Name = "消費SP上限NumericUpDown"
        Me.消費SP上限NumericUpDown.Size = New System.Drawing.Size(53, 19)
        Me.消費SP上限NumericUpDown.TabIndex = 11
        Me.消費SP上限NumericUpDown.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.消費SP上限NumericUpDown.Value = New Decimal(New Integer() {1, 0, 0, 0})
        '
        '消費SP範囲Label
        '
        Me.消費SP範囲Label.AutoSize = True
        Me.消費SP範囲Label.Location = New System.Drawing.Point(129, 63)
        Me.消費SP範囲Label.Margin = New System.Windows.Forms.Padding(1, 0, 1, 0)
        Me.消費SP範囲Label.Name = "消費SP範囲Label"
        Me.消費SP範囲Label.Size = New System.Drawing.Size(87, 12)
        Me.消費SP範囲Label.TabIndex = 10
        Me.消費SP範囲Label.Text = "<= 　上昇幅 　 <"
        Me.消費SP範囲Label.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        '消費SP下限NumericUpDown
        '
        Me.消費SP下限NumericUpDown.DecimalPlaces = 4
        Me.消費SP下限NumericUpDown.Increment = New Decimal(New Integer() {1, 0, 0, 262144})
        Me.消費SP下限NumericUpDown.Location = New System.Drawing.Point(74, 61)
        Me.消費SP下限NumericUpDown.Margin = New System.Windows.Forms.Padding(3, 3, 1, 3)
        Me.消費SP下限NumericUpDown.Maximum = New Decimal(New Integer() {999, 0, 0, 196608})
        Me.消費SP下限NumericUpDown.Name = "消費SP下限NumericUpDown"
        Me.消費SP下限NumericUpDown.Size = New System.Drawing.Size(53, 19)
        Me.消費SP下限NumericUpDown.TabIndex = 9
        Me.消費SP下限NumericUpDown.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        '命中上限NumericUpDown
        '
        Me.命中上限NumericUpDown.DecimalPlaces = 4
        Me.命中上限NumericUpDown.Increment = New Decimal(New Integer() {1, 0, 0, 262144})
        Me.命中上限NumericUpDown.Location = New System.Drawing.Point(218, 39)
        Me.命中上限NumericUpDown.Margin = New System.Windows.Forms.Padding(1, 3, 3, 3)
        Me.命中上限NumericUpDown.Maximum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.命中上限NumericUpDown.Minimum = New Decimal(New Integer() {1, 0, 0, 196608})
        Me.命中上限NumericUpDown.Name = "命中上限NumericUpDown"
        Me.命中上限NumericUpDown.Size = New System.Drawing.Size(53, 19)
        Me.命中上限NumericUpDown.TabIndex = 7
        Me.命中上限NumericUpDown.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.命中上限NumericUpDown.Value = New Decimal(New Integer() {1000, 0, 0, 196608})
        '
        '命中Ave範囲Label
        '
        Me.命中Ave範囲Label.AutoSize = True
        Me.命中Ave範囲Label.Location = New System.Drawing.Point(129, 41)
        Me.命中Ave範囲Label.Margin = New System.Windows.Forms.Padding(1, 0, 1, 0)
        Me.命中Ave範囲Label.Name = "命中Ave範囲Label"
        Me.命中Ave範囲Label.Size = New System.Drawing.Size(87, 12)
        Me.命中Ave範囲Label.TabIndex = 6
        Me.命中Ave範囲Label.Text = "<= 　上昇幅 　 <"
        Me.命中Ave範囲Label.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        '命中下限NumericUpDown
        '
        Me.命中下限NumericUpDown.DecimalPlaces = 4
        Me.命中下限NumericUpDown.Increment = New Decimal(New Integer() {1, 0, 0, 262144})
        Me.命中下限NumericUpDown.Location = New System.Drawing.Point(74, 39)
        Me.命中下限NumericUpDown.Margin = New System.Windows.Forms.Padding(3, 3, 1, 3)
        Me.命中下限NumericUpDown.Maximum = New Decimal(New Integer() {999, 0, 0, 196608})
        Me.命中下限NumericUpDown.Name = "命中下限NumericUpDown"
        Me.命中下限NumericUpDown.Size = New System.Drawing.Size(53, 19)
        Me.命中下限NumericUpDown.TabIndex = 5
        Me.命中下限NumericUpDown.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        '攻撃力Ave上限NumericUpDown
        '
        Me.攻撃力Ave上限NumericUpDown.DecimalPlaces = 4
        Me.攻撃力Ave上限NumericUpDown.Increment = New Decimal(New Integer() {1, 0, 0, 262144})
        Me.攻撃力Ave上限NumericUpDown.Location = New System.Drawing.Point(218, 17)
        Me.攻撃力Ave上限NumericUpDown.Margin = New System.Windows.Forms.Padding(1, 3, 3, 3)
        Me.攻撃力Ave上限NumericUpDown.Maximum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.攻撃力Ave上限NumericUpDown.Minimum = New Decimal(New Integer() {1, 0, 0, 196608})
        Me.攻撃力Ave上限NumericUpDown.Name = "攻撃力Ave上限NumericUpDown"
        Me.攻撃力Ave上限NumericUpDown.Size = New System.Drawing.Size(53, 19)
        Me.攻撃力Ave上限NumericUpDown.TabIndex = 3
        Me.攻撃力Ave上限NumericUpDown.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.攻撃力Ave上限NumericUpDown.Value = New Decimal(New Integer() {1000, 0, 0, 196608})
        '
        '攻撃力Ave範囲Label
        '
        Me.攻撃力Ave範囲Label.AutoSize = True
        Me.攻撃力Ave範囲Label.Location = New System.Drawing.Point(129, 19)
        Me.攻撃力Ave範囲Label.Margin = New System.Windows.Forms.Padding(1, 0, 1, 0)
        Me.攻撃力Ave範囲Label.Name = "攻撃力Ave範囲Label"
        Me.攻撃力Ave範囲Label.Size = New System.Drawing.Size(87, 12)
        Me.攻撃力Ave範囲Label.TabIndex = 2
        Me.攻撃力Ave範囲Label.Text = "<= 上昇幅Ave <"
        Me.攻撃力Ave範囲Label.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        '攻撃力Ave下限NumericUpDown
        '
        Me.攻撃力Ave下限NumericUpDown.AutoSize = True
        Me.攻撃力Ave下限NumericUpDown.DecimalPlaces = 4
        Me.攻撃力Ave下限NumericUpDown.Increment = New Decimal(New Integer() {1, 0, 0, 262144})
        Me.攻撃力Ave下限NumericUpDown.Location = New System.Drawing.Point(74, 17)
        Me.攻撃力Ave下限NumericUpDown.Margin = New System.Windows.Forms.Padding(3, 3, 1, 3)
        Me.攻撃力Ave下限NumericUpDown.Maximum = New Decimal(New Integer() {999, 0, 0, 196608})
        Me.攻撃力Ave下限NumericUpDown.Name = "攻撃力Ave下限NumericUpDown"
        Me.攻撃力Ave下限NumericUpDown.Size = New System.Drawing.Size(53, 19)
        Me.攻撃力Ave下限NumericUpDown.TabIndex = 1
        Me.攻撃力Ave下限NumericUpDown.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        '消費SPCheckBox
        '
        Me.消費SPCheckBox.AutoSize = True
        Me.消費SPCheckBox.Location = New System.Drawing.Point(6, 62)
        Me.消費SPCheckBox.Name = "消費SPCheckBox"
        Me.消費SPCheckBox.Size = New System.Drawing.Size(62, 16)
        Me.消費SPCheckBox.TabIndex = 8
        Me.消費SPCheckBox.Text = "消費SP"
        Me.消費SPCheckBox.UseVisualStyleBackColor = True
        '
        '命中AveCheckBox
        '
        Me.命中AveCheckBox.AutoSize = True
        Me.命中AveCheckBox.Location = New System.Drawing.Point(6, 40)
        Me.命中AveCheckBox.Name = "命中AveCheckBox"
        Me.命中AveCheckBox.Size = New System.Drawing.Size(48, 16)
        Me.命中AveCheckBox.TabIndex = 4
        Me.命中AveCheckBox.Text = "命中"
        Me.命中AveCheckBox.UseVisualStyleBackColor = True
        '
        '攻撃力AveCheckBox
        '
        Me.攻撃力AveCheckBox.AutoSize = True
        Me.攻撃力AveCheckBox.Location = New System.Drawing.Point(6, 18)
        Me.攻撃力AveCheckBox.Name = "攻撃力AveCheckBox"
        Me.攻撃力AveCheckBox.Size = New System.Drawing.Size(60, 16)
        Me.攻撃力AveCheckBox.TabIndex = 0
        Me.攻撃力AveCheckBox.Text = "攻撃力"
        Me.攻撃力AveCheckBox.UseVisualStyleBackColor = True
        '
        'TabControl1
        '
        Me.TabControl1.Controls.Add(Me.TabPage1)
        Me.TabControl1.Controls.Add(Me.TabPage2)
        Me.TabControl1.Controls.Add(Me.TabPage3)
        Me.TabControl1.Location = New System.Drawing.Point(6, 122)
        Me.TabControl1.Name = "TabControl1"
        Me.TabControl1.SelectedIndex = 0
        Me.TabControl1.Size = New System.Drawing.Size(640, 443)
        Me.TabControl1.TabIndex = 0
        '
        'TabPage1
        '
        Me.TabPage1.Controls.Add(Me.お気に入りGroupBox)
        Me.TabPage1.Controls.Add(Me.耐性GroupBox)
        Me.TabPage1.Controls.Add(Me.属性GroupBox)
        Me.TabPage1.Controls.Add(Me.付加ステータスGroupBox)
        Me.TabPage1.Location = New System.Drawing.Point(4, 22)
        Me.TabPage1.Name = "TabPage1"
        Me.TabPage1.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage1.Size = New System.Drawing.Size(632, 417)
        Me.TabPage1.TabIndex = 0
        Me.TabPage1.Text = "ステータス・その他"
        Me.TabPage1.UseVisualStyleBackColor = True
        '
        'お気に入りGroupBox
        '
        Me.お気に入りGroupBox.AutoSize = True
        Me.お気に入りGroupBox.Controls.Add(Me.GroupBox2)
        Me.お気に入りGroupBox.Controls.Add(Me.GroupBox1)
        Me.お気に入りGroupBox.Location = New System.Drawing.Point(6, 86)
        Me.お気に入りGroupBox.Name = "お気に入りGroupBox"
        Me.お気に入りGroupBox.Size = New System.Drawing.Size(270, 286)
        Me.お気に入りGroupBox.TabIndex = 2
        Me.お気に入りGroupBox.TabStop = False
        Me.お気に入りGroupBox.Text = "お気に入り"
        '
        'GroupBox2
        '
        Me.GroupBox2.AutoSize = True
        Me.GroupBox2.Controls.Add(Me.青野CheckBox)
        Me.GroupBox2.Controls.Add(Me.椿CheckBox)
        Me.GroupBox2.Controls.Add(Me.越後CheckBox)
        Me.GroupBox2.Controls.Add(Me.ドミオCheckBox)
        Me.GroupBox2.Controls.Add(Me.有田CheckBox)
        Me.GroupBox2.Controls.Add(Me.小野CheckBox)
        Me.GroupBox2.Controls.Add(Me.平山CheckBox)
        Me.GroupBox2.Controls.Add(Me.リコCheckBox)
        Me.GroupBox2.Controls.Add(Me.石田CheckBox)
        Me.GroupBox2.Controls.Add(Me.光山CheckBox)
        Me.GroupBox2.Controls.Add(Me.堤CheckBox)
        Me.GroupBox2.Controls.Add(Me.るりかCheckBox)
        Me.GroupBox2.Controls.Add(Me.村山CheckBox)
        Me.GroupBox2.Controls.Add(Me.エリCheckBox)
        Me.GroupBox2.Controls.Add(Me.大神CheckBox)
        Me.GroupBox2.Controls.Add(Me.委員長CheckBox)
        Me.GroupBox2.Controls.Add(Me.夏菜CheckBox)
        Me.GroupBox2.Controls.Add(Me.白瀬CheckBox)
        Me.GroupBox2.Controls.Add(Me.ユイCheckBox)
        Me.GroupBox2.Location = New System.Drawing.Point(6, 18)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(126, 250)
        Me.GroupBox2.TabIndex = 0
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.Text = "キャラクター"
        '
        '青野CheckBox
        '
        Me.青野CheckBox.AutoSize = True
        Me.青野CheckBox.Location = New System.Drawing.Point(6, 18)
        Me.青野CheckBox.Name = "青野CheckBox"
        Me.青野CheckBox.Size = New System.Drawing.Size(48, 16)
        Me.青野CheckBox.TabIndex = 0
        Me.青野CheckBox.Text = "青野"
        Me.青野CheckBox.UseVisualStyleBackColor = True
        '
        '椿CheckBox
        '
        Me.椿CheckBox.AutoSize = True
        Me.椿CheckBox.Location = New System.Drawing.Point(60, 194)
        Me.椿CheckBox.Name = "椿CheckBox"
        Me.椿CheckBox.Size = New System.Drawing.Size(36, 16)
        Me.椿CheckBox.TabIndex = 18
        Me.椿CheckBox.Text = "椿"
        Me.椿CheckBox.UseVisualStyleBackColor = True
        '
        '越後CheckBox
        '
        Me.越後CheckBox.AutoSize = True
        Me.越後CheckBox.Location = New System.Drawing.Point(6, 40)
        Me.越後CheckBox.Name = "越後CheckBox"
        Me.越後CheckBox.Size = New System.Drawing.Size(48, 16)
        Me.越後CheckBox.TabIndex = 1
        Me.越後CheckBox.Text = "越後"
        Me.越後CheckBox.UseVisualStyleBackColor = True
        '
        'ドミオCheckBox
        '
        Me.ドミオCheckBox.AutoSize = True
        Me.ドミオCheckBox.Location = New System.Drawing.Point(60, 172)
        Me.ドミオCheckBox.Name = "ドミオCheckBox"
        Me.ドミオCheckBox.Size = New System.Drawing.Size(49, 16)
        Me.ドミオCheckBox.TabIndex = 17
        Me.ドミオCheckBox.Text = "ドミオ"
        Me.ドミオCheckBox.UseVisualStyleBackColor = True
        '
        '有田CheckBox
        '
        Me.有田CheckBox.AutoSize = True
        Me.有田CheckBox.Location = New System.Drawing.Point(6, 84)
        Me.有田CheckBox.Name = "有田CheckBox"
        Me.有田CheckBox.Size = New System.Drawing.Size(48, 16)
        Me.有田CheckBox.TabIndex = 3
        Me.有田CheckBox.Text = "有田"
        Me.有田CheckBox.UseVisualStyleBackColor = True
        '
        '小野CheckBox
        '
        Me.小野CheckBox.AutoSize = True
        Me.小野CheckBox.Location = New System.Drawing.Point(60, 150)
        Me.小野CheckBox.Name = "小野CheckBox"
        Me.小野CheckBox.Size = New System.Drawing.Size(48, 16)
        Me.小野CheckBox.TabIndex = 16
        Me.小野CheckBox.Text = "小野"
        Me.小野CheckBox.UseVisualStyleBackColor = True
        '
        '平山CheckBox
        '
        Me.平山CheckBox.AutoSize = True
        Me.平山CheckBox.Location = New System.Drawing.Point(6, 106)
        Me.平山CheckBox.Name = "平山CheckBox"
        Me.平山CheckBox.Size = New System.Drawing.Size(48, 16)
        Me.平山CheckBox.TabIndex = 4
        Me.平山CheckBox.Text = "平山"
        Me.平山CheckBox.UseVisualStyleBackColor = True
        '
        'リコCheckBox
        '
        Me.リコCheckBox.AutoSize = True
        Me.リコCheckBox.Location = New System.Drawing.Point(60, 18)
        Me.リコCheckBox.Name = "リコCheckBox"
        Me.リコCheckBox.Size = New System.Drawing.Size(39, 16)
        Me.リコCheckBox.TabIndex = 10
        Me.リコCheckBox.Text = "リコ"
        Me.リコCheckBox.UseVisualStyleBackColor = True
        '
        '石田CheckBox
        '
        Me.石田CheckBox.AutoSize = True
        Me.石田CheckBox.Location = New System.Drawing.Point(6, 128)
        Me.石田CheckBox.Name = "石田CheckBox"
        Me.石田CheckBox.Size = New System.Drawing.Size(48, 16)
        Me.石田CheckBox.TabIndex = 5
        Me.石田CheckBox.Text = "石田"
        Me.石田CheckBox.UseVisualStyleBackColor = True
        '
        '光山CheckBox
        '
        Me.光山CheckBox.AutoSize = True
        Me.光山CheckBox.Location = New System.Drawing.Point(60, 128)
        Me.光山CheckBox.Name = "光山CheckBox"
        Me.光山CheckBox.Size = New System.Drawing.Size(48, 16)
        Me.光山CheckBox.TabIndex = 15
        Me.光山CheckBox.Text = "光山"
        Me.光山CheckBox.UseVisualStyleBackColor = True
        '
        '堤CheckBox
        '
        Me.堤CheckBox.AutoSize = True
        Me.堤CheckBox.Location = New System.Drawing.Point(6, 150)
        Me.堤CheckBox.Name = "堤CheckBox"
        Me.堤CheckBox.Size = New System.Drawing.Size(36, 16)
        Me.堤CheckBox.TabIndex = 6
        Me.堤CheckBox.Text = "堤"
        Me.堤CheckBox.UseVisualStyleBackColor = True
        '
        'るりかCheckBox
        '
        Me.るりかCheckBox.AutoSize = True
        Me.るりかCheckBox.Location = New System.Drawing.Point(60, 106)
        Me.るりかCheckBox.Name = "るりかCheckBox"
        Me.るりかCheckBox.Size = New System.Drawing.Size(51, 16)
        Me.るりかCheckBox.TabIndex = 14
        Me.るりかCheckBox.Text = "るりか"
        Me.るりかCheckBox.UseVisualStyleBackColor = True
        '
        '村山CheckBox
        '
        Me.村山CheckBox.AutoSize = True
        Me.村山CheckBox.Location = New System.Drawing.Point(6, 172)
        Me.村山CheckBox.Name = "村山CheckBox"
        Me.村山CheckBox.Size = New System.Drawing.Size(48, 16)
        Me.村山CheckBox.TabIndex = 7
        Me.村山CheckBox.Text = "村山"
        Me.村山CheckBox.UseVisualStyleBackColor = True
        '
        'エリCheckBox
        '
        Me.エリCheckBox.AutoSize = True
        Me.エリCheckBox.Location = New System.Drawing.Point(60, 84)
        Me.エリCheckBox.Name = "エリCheckBox"
        Me.エリCheckBox.Size = New System.Drawing.Size(40, 16)
        Me.エリCheckBox.TabIndex = 13
        Me.エリCheckBox.Text = "エリ"
        Me.エリCheckBox.UseVisualStyleBackColor = True
        '
        '大神CheckBox
        '
        Me.大神CheckBox.AutoSize = True
        Me.大神CheckBox.Location = New System.Drawing.Point(6, 62)
        Me.大神CheckBox.Name = "大神CheckBox"
        Me.大神CheckBox.Size = New System.Drawing.Size(48, 16)
        Me.大神CheckBox.TabIndex = 2
        Me.大神CheckBox.Text = "大神"
        Me.大神CheckBox.UseVisualStyleBackColor = True
        '
        '委員長CheckBox
        '
        Me.委員長CheckBox.AutoSize = True
        Me.委員長CheckBox.Location = New System.Drawing.Point(60, 62)
        Me.委員長CheckBox.Name = "委員長CheckBox"
        Me.委員長CheckBox.Size = New System.Drawing.Size(60, 16)
        Me.委員長CheckBox.TabIndex = 12
        Me.委員長CheckBox.Text = "委員長"
        Me.委員長CheckBox.UseVisualStyleBackColor = True
        '
        '夏菜CheckBox
        '
        Me.夏菜CheckBox.AutoSize = True
        Me.夏菜CheckBox.Location = New System.Drawing.Point(6, 194)
        Me.夏菜CheckBox.Name = "夏菜CheckBox"
        Me.夏菜CheckBox.Size = New System.Drawing.Size(48, 16)
        Me.夏菜CheckBox.TabIndex = 8
        Me.夏菜CheckBox.Text = "夏菜"
        Me.夏菜CheckBox.UseVisualStyleBackColor = True
        '
        '白瀬CheckBox
        '
        Me.白瀬CheckBox.AutoSize = True
        Me.白瀬CheckBox.Location = New System.Drawing.Point(60, 40)
        Me.白瀬CheckBox.Name = "白瀬CheckBox"
        Me.白瀬CheckBox.Size = New System.Drawing.Size(48, 16)
        Me.白瀬CheckBox.TabIndex = 11
        Me.白瀬CheckBox.Text = "白瀬"
        Me.白瀬CheckBox.UseVisualStyleBackColor = True
        '
        'ユイCheckBox
        '
        Me.ユイCheckBox.AutoSize = True
        Me.ユイCheckBox.Location = New System.Drawing.Point(6, 216)
        Me.ユイCheckBox.Name = "ユイCheckBox"
        Me.ユイCheckBox.Size = New System.Drawing.Size(43, 16)
        Me.ユイCheckBox.TabIndex = 9
        Me.ユイCheckBox.Text = "ユイ"
        Me.ユイCheckBox.UseVisualStyleBackColor = True
        '
        'GroupBox1
        '
        Me.GroupBox1.AutoSize = True
        Me.GroupBox1.Controls.Add(Me.二重丸CheckBox)
        Me.GroupBox1.Controls.Add(Me.丸CheckBox)
        Me.GroupBox1.Controls.Add(Me.バツCheckBox)
        Me.GroupBox1.Location = New System.Drawing.Point(138, 18)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(126, 96)
        Me.GroupBox1.TabIndex = 1
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "相性"
        '
        '二重丸CheckBox
        '
        Me.二重丸CheckBox.AutoSize = True
        Me.二重丸CheckBox.Location = New System.Drawing.Point(6, 62)
        Me.二重丸CheckBox.Name = "二重丸CheckBox"
        Me.二重丸CheckBox.Size = New System.Drawing.Size(36, 16)
        Me.二重丸CheckBox.TabIndex = 2
        Me.二重丸CheckBox.Text = "◎"
        Me.二重丸CheckBox.UseVisualStyleBackColor = True
        '
        '丸CheckBox
        '
        Me.丸CheckBox.AutoSize = True
        Me.丸CheckBox.Location = New System.Drawing.Point(6, 40)
        Me.丸CheckBox.Name = "丸CheckBox"
        Me.丸CheckBox.Size = New System.Drawing.Size(36, 16)
        Me.丸CheckBox.TabIndex = 1
        Me.丸CheckBox.Text = "○"
        Me.丸CheckBox.UseVisualStyleBackColor = True
        '
        'バツCheckBox
        '
        Me.バツCheckBox.AutoSize = True
        Me.バツCheckBox.Location = New System.Drawing.Point(6, 18)
        Me.バツCheckBox.Name = "バツCheckBox"
        Me.バツCheckBox.Size = New System.Drawing.Size(36, 16)
        Me.バツCheckBox.TabIndex = 0
        Me.バツCheckBox.Text = "×"
        Me.バツCheckBox.UseVisualStyleBackColor = True
        '
        '耐性GroupBox
        '
        Me.耐性GroupBox.AutoSize = True
        Me.耐性GroupBox.Controls.Add(Me.耐性以上Label)
        Me.耐性GroupBox.Controls.Add(Me.各耐性上昇幅の閾値NumericUpDown)
        Me.耐性GroupBox.Controls.Add(Me.各耐性上昇幅の閾値Label)
        Me.耐性GroupBox.Controls.Add(Me.光耐性CheckBox)
        Me.耐性GroupBox.Controls.Add(Me.電耐性CheckBox)
        Me.耐性GroupBox.Controls.Add(Me.火耐性CheckBox)
        Me.耐性GroupBox.Location = New System.Drawing.Point(381, 6)
        Me.耐性GroupBox.Name = "耐性GroupBox"
        Me.耐性GroupBox.Size = New System.Drawing.Size(192, 77)
        Me.耐性GroupBox.TabIndex = 3
        Me.耐性GroupBox.TabStop = False
        Me.耐性GroupBox.Text = "耐性"
        '
        '耐性以上Label
        '
        Me.耐性以上Label.AutoSize = True
        Me.耐性以上Label.Location = New System.Drawing.Point(157, 42)
        Me.耐性以上Label.Margin = New System.Windows.Forms.Padding(1, 0, 3, 0)
        Me.耐性以上Label.Name = "耐性以上Label"
        Me.耐性以上Label.Size = New System.Drawing.Size(29, 12)
        Me.耐性以上Label.TabIndex = 5
        Me.耐性以上Label.Text = "以上"
        '
        '各耐性上昇幅の閾値NumericUpDown
        '
        Me.各耐性上昇幅の閾値NumericUpDown.DecimalPlaces = 4
        Me.各耐性上昇幅の閾値NumericUpDown.Increment = New Decimal(New Integer() {1, 0, 0, 262144})
        Me.各耐性上昇幅の閾値NumericUpDown.Location = New System.Drawing.Point(100, 40)
        Me.各耐性上昇幅の閾値NumericUpDown.Maximum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.各耐性上昇幅の閾値NumericUpDown.Name = "各耐性上昇幅の閾値NumericUpDown"
        Me.各耐性上昇幅の閾値NumericUpDown.Size = New System.Drawing.Size(53, 19)
        Me.各耐性上昇幅の閾値NumericUpDown.TabIndex = 4
        Me.各耐性上昇幅の閾値NumericUpDown.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        '各耐性上昇幅の閾値Label
        '
        Me.各耐性上昇幅の閾値Label.AutoSize = True
        Me.各耐性上昇幅の閾値Label.Location = New System.Drawing.Point(7, 42)
        Me.各耐性上昇幅の閾値Label.Name = "各耐性上昇幅の閾値Label"
        Me.各耐性上昇幅の閾値Label.Size = New System.Drawing.Size(87, 12)
        Me.各耐性上昇幅の閾値Label.TabIndex = 3
        Me.各耐性上昇幅の閾値Label.Text = "各上昇幅の閾値"
        Me.各耐性上昇幅の閾値Label.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        '光耐性CheckBox
        '
        Me.光耐性CheckBox.AutoSize = True
        Me.光耐性CheckBox.Location = New System.Drawing.Point(90, 18)
        Me.光耐性CheckBox.Name = "光耐性CheckBox"
        Me.光耐性CheckBox.Size = New System.Drawing.Size(36, 16)
        Me.光耐性CheckBox.TabIndex = 2
        Me.光耐性CheckBox.Text = "光"
        Me.光耐性CheckBox.UseVisualStyleBackColor = True
        '
        '電耐性CheckBox
        '
        Me.電耐性CheckBox.AutoSize = True
        Me.電耐性CheckBox.Location = New System.Drawing.Point(48, 18)
        Me.電耐性CheckBox.Name = "電耐性CheckBox"
        Me.電耐性CheckBox.Size = New System.Drawing.Size(36, 16)
        Me.電耐性CheckBox.TabIndex = 1
        Me.電耐性CheckBox.Text = "電"
        Me.電耐性CheckBox.UseVisualStyleBackColor = True
        '
        '火耐性CheckBox
        '
        Me.火耐性CheckBox.AutoSize = True
        Me.火耐性CheckBox.Location = New System.Drawing.Point(6, 18)
        Me.火耐性CheckBox.Name = "火耐性CheckBox"
        Me.火耐性CheckBox.Size = New System.Drawing.Size(36, 16)
        Me.火耐性CheckBox.TabIndex = 0
        Me.火耐性CheckBox.Text = "火"
        Me.火耐性CheckBox.UseVisualStyleBackColor = True
        '
        '属性GroupBox
        '
        Me.属性GroupBox.AutoSize = True
        Me.属性GroupBox.Controls.Add(Me.光属性CheckBox)
        Me.属性GroupBox.Controls.Add(Me.貫通属性CheckBox)
        Me.属性GroupBox.Controls.Add(Me.負傷属性CheckBox)
        Me.属性GroupBox.Controls.Add(Me.恐怖属性CheckBox)
        Me.属性GroupBox.Controls.Add(Me.気絶属性CheckBox)
        Me.属性GroupBox.Controls.Add(Me.転倒属性CheckBox)
        Me.属性GroupBox.Controls.Add(Me.電属性CheckBox)
        Me.属性GroupBox.Controls.Add(Me.火属性CheckBox)
        Me.属性GroupBox.Location = New System.Drawing.Point(282, 86)
        Me.属性GroupBox.Name = "属性GroupBox"
        Me.属性GroupBox.Size = New System.Drawing.Size(60, 206)
        Me.属性GroupBox.TabIndex = 1
        Me.属性GroupBox.TabStop = False
        Me.属性GroupBox.Text = "属性"
        '
        '光属性CheckBox
        '
        Me.光属性CheckBox.AutoSize = True
        Me.光属性CheckBox.Location = New System.Drawing.Point(6, 62)
        Me.光属性CheckBox.Name = "光属性CheckBox"
        Me.光属性CheckBox.Size = New System.Drawing.Size(36, 16)
        Me.光属性CheckBox.TabIndex = 2
        Me.光属性CheckBox.Text = "光"
        Me.光属性CheckBox.UseVisualStyleBackColor = True
        '
        '貫通属性CheckBox
        '
        Me.貫通属性CheckBox.AutoSize = True
        Me.貫通属性CheckBox.Location = New System.Drawing.Point(6, 172)
        Me.貫通属性CheckBox.Name = "貫通属性CheckBox"
        Me.貫通属性CheckBox.Size = New System.Drawing.Size(48, 16)
        Me.貫通属性CheckBox.TabIndex = 7
        Me.貫通属性CheckBox.Text = "貫通"
        Me.貫通属性CheckBox.UseVisualStyleBackColor = True
        '
        '負傷属性CheckBox
        '
        Me.負傷属性CheckBox.AutoSize = True
        Me.負傷属性CheckBox.Location = New System.Drawing.Point(6, 150)
        Me.負傷属性CheckBox.Name = "負傷属性CheckBox"
        Me.負傷属性CheckBox.Size = New System.Drawing.Size(48, 16)
        Me.負傷属性CheckBox.TabIndex = 6
        Me.負傷属性CheckBox.Text = "負傷"
        Me.負傷属性CheckBox.UseVisualStyleBackColor = True
        '
        '恐怖属性CheckBox
        '
        Me.恐怖属性CheckBox.AutoSize = True
        Me.恐怖属性CheckBox.Location = New System.Drawing.Point(6, 128)
        Me.恐怖属性CheckBox.Name = "恐怖属性CheckBox"
        Me.恐怖属性CheckBox.Size = New System.Drawing.Size(48, 16)
        Me.恐怖属性CheckBox.TabIndex = 5
        Me.恐怖属性CheckBox.Text = "恐怖"
        Me.恐怖属性CheckBox.UseVisualStyleBackColor = True
        '
        '気絶属性CheckBox
        '
        Me.気絶属性CheckBox.AutoSize = True
        Me.気絶属性CheckBox.Location = New System.Drawing.Point(6, 106)
        Me.気絶属性CheckBox.Name = "気絶属性CheckBox"
        Me.気絶属性CheckBox.Size = New System.Drawing.Size(48, 16)
        Me.気絶属性CheckBox.TabIndex = 4
        Me.気絶属性CheckBox.Text = "気絶"
        Me.気絶属性CheckBox.UseVisualStyleBackColor = True
        '
        '転倒属性CheckBox
        '
        Me.転倒属性CheckBox.AutoSize = True
        Me.転倒属性CheckBox.Location = New System.Drawing.Point(6, 84)
        Me.転倒属性CheckBox.Name = "転倒属性CheckBox"
        Me.転倒属性CheckBox.Size = New System.Drawing.Size(48, 16)
        Me.転倒属性CheckBox.TabIndex = 3
        Me.転倒属性CheckBox.Text = "転倒"
        Me.転倒属性CheckBox.UseVisualStyleBackColor = True
        '
        '電属性CheckBox
        '
        Me.電属性CheckBox.AutoSize = True
        Me.電属性CheckBox.Location = New System.Drawing.Point(6, 40)
        Me.電属性CheckBox.Name = "電属性CheckBox"
        Me.電属性CheckBox.Size = New System.Drawing.Size(36, 16)
        Me.電属性CheckBox.TabIndex = 1
        Me.電属性CheckBox.Text = "電"
        Me.電属性CheckBox.UseVisualStyleBackColor = True
        '
        '火属性CheckBox
        '
        Me.火属性CheckBox.AutoSize = True
        Me.火属性CheckBox.Location = New System.Drawing.Point(6, 18)
        Me.火属性CheckBox.Name = "火属性CheckBox"
        Me.火属性CheckBox.Size = New System.Drawing.Size(36, 16)
        Me.火属性CheckBox.TabIndex = 0
        Me.火属性CheckBox.Text = "火"
        Me.火属性CheckBox.UseVisualStyleBackColor = True
        '
        '付加ステータスGroupBox
        '
        Me.付加ステータスGroupBox.AutoSize = True
        Me.付加ステータスGroupBox.Controls.Add(Me.ステータス以上Label)
        Me.付加ステータスGroupBox.Controls.Add(Me.各ステータス上昇幅の閾値NumericUpDown)
        Me.付加ステータスGroupBox.Controls.Add(Me.各ステータス上昇幅の閾値Label)
        Me.付加ステータスGroupBox.Controls.Add(Me.精神CheckBox)
        Me.付加ステータスGroupBox.Controls.Add(Me.素早さCheckBox)
        Me.付加ステータスGroupBox.Controls.Add(Me.器用さCheckBox)
        Me.付加ステータスGroupBox.Controls.Add(Me.力CheckBox)
        Me.付加ステータスGroupBox.Controls.Add(Me.体力CheckBox)
        Me.付加ステータスGroupBox.Controls.Add(Me.SPCheckBox)
        Me.付加ステータスGroupBox.Controls.Add(Me.HPCheckBox)
        Me.付加ステータスGroupBox.Location = New System.Drawing.Point(6, 3)
        Me.付加ステータスGroupBox.Name = "付加ステータスGroupBox"
        Me.付加ステータスGroupBox.Size = New System.Drawing.Size(369, 77)
        Me.付加ステータスGroupBox.TabIndex = 0
        Me.付加ステータスGroupBox.TabStop = False
        Me.付加ステータスGroupBox.Text = "付加ステータス"
        '
        'ステータス以上Label
        '
        Me.ステータス以上Label.AutoSize = True
        Me.ステータス以上Label.Location = New System.Drawing.Point(157, 42)
        Me.ステータス以上Label.Margin = New System.Windows.Forms.Padding(1, 0, 3, 0)
        Me.ステータス以上Label.Name = "ステータス以上Label"
        Me.ステータス以上Label.Size = New System.Drawing.Size(29, 12)
        Me.ステータス以上Label.TabIndex = 9
        Me.ステータス以上Label.Text = "以上"
        '
        '各ステータス上昇幅の閾値NumericUpDown
        '
        Me.各ステータス上昇幅の閾値NumericUpDown.DecimalPlaces = 4
        Me.各ステータス上昇幅の閾値NumericUpDown.Increment = New Decimal(New Integer() {1, 0, 0, 262144})
        Me.各ステータス上昇幅の閾値NumericUpDown.Location = New System.Drawing.Point(100, 40)
        Me.各ステータス上昇幅の閾値NumericUpDown.Maximum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.各ステータス上昇幅の閾値NumericUpDown.Name = "各ステータス上昇幅の閾値NumericUpDown"
        Me.各ステータス上昇幅の閾値NumericUpDown.Size = New System.Drawing.Size(53, 19)
        Me.各ステータス上昇幅の閾値NumericUpDown.TabIndex = 8
        Me.各ステータス上昇幅の閾値NumericUpDown.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        '各ステータス上昇幅の閾値Label
        '
        Me.各ステータス上昇幅の閾値Label.AutoSize = True
        Me.各ステータス上昇幅の閾値Label.Location = New System.Drawing.Point(7, 42)
        Me.各ステータス上昇幅の閾値Label.Name = "各ステータス上昇幅の閾値Label"
        Me.各ステータス上昇幅の閾値Label.Size = New System.Drawing.Size(87, 12)
        Me.各ステータス上昇幅の閾値Label.TabIndex = 7
        Me.各ステータス上昇幅の閾値Label.Text = "各上昇幅の閾値"
        Me.各ステータス上昇幅の閾値Label.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        '精神CheckBox
        '
        Me.精神CheckBox.AutoSize = True
        Me.精神CheckBox.Location = New System.Drawing.Point(315, 18)
        Me.精神CheckBox.Name = "精神CheckBox"
        Me.精神CheckBox.Size = New System.Drawing.Size(48, 16)
        Me.精神CheckBox.TabIndex = 6
        Me.精神CheckBox.Text = "精神"
        Me.精神CheckBox.UseVisualStyleBackColor = True
        '
        '素早さCheckBox
        '
        Me.素早さCheckBox.AutoSize = True
        Me.素早さCheckBox.Location = New System.Drawing.Point(253, 18)
        Me.素早さCheckBox.Name = "素早さCheckBox"
        Me.素早さCheckBox.Size = New System.Drawing.Size(56, 16)
        Me.素早さCheckBox.TabIndex = 5
        Me.素早さCheckBox.Text = "素早さ"
        Me.素早さCheckBox.UseVisualStyleBackColor = True
        '
        '器用さCheckBox
        '
        Me.器用さCheckBox.AutoSize = True
        Me.器用さCheckBox.Location = New System.Drawing.Point(191, 18)
        Me.器用さCheckBox.Name = "器用さCheckBox"
        Me.器用さCheckBox.Size = New System.Drawing.Size(56, 16)
        Me.器用さCheckBox.TabIndex = 4
        Me.器用さCheckBox.Text = "器用さ"
        Me.器用さCheckBox.UseVisualStyleBackColor = True
        '
        '力CheckBox
        '
        Me.力CheckBox.AutoSize = True
        Me.力CheckBox.Location = New System.Drawing.Point(149, 18)
        Me.力CheckBox.Name = "力CheckBox"
        Me.力CheckBox.Size = New System.Drawing.Size(36, 16)
        Me.力CheckBox.TabIndex = 3
        Me.力CheckBox.Text = "力"
        Me.力CheckBox.UseVisualStyleBackColor = True
        '
        '体力CheckBox
        '
        Me.体力CheckBox.AutoSize = True
        Me.体力CheckBox.Location = New System.Drawing.Point(95, 18)
        Me.体力CheckBox.Name = "体力CheckBox"
        Me.体力CheckBox.Size = New System.Drawing.Size(48, 16)
        Me.体力CheckBox.TabIndex = 2
        Me.体力CheckBox.Text = "体力"
        Me.体力CheckBox.UseVisualStyleBackColor = True
        '
        'SPCheckBox
        '
        Me.SPCheckBox.AutoSize = True
        Me.SPCheckBox.Location = New System.Drawing.Point(51, 18)
        Me.SPCheckBox.Name = "SPCheckBox"
        Me.SPCheckBox.Size = New System.Drawing.Size(38, 16)
        Me.SPCheckBox.TabIndex = 1
        Me.SPCheckBox.Text = "SP"
        Me.SPCheckBox.UseVisualStyleBackColor = True
        '
        'HPCheckBox
        '
        Me.HPCheckBox.AutoSize = True
        Me.HPCheckBox.Location = New System.Drawing.Point(6, 18)
        Me.HPCheckBox.Name = "HPCheckBox"
        Me.HPCheckBox.Size = New System.Drawing.Size(39, 16)
        Me.HPCheckBox.TabIndex = 0
        Me.HPCheckBox.Text = "HP"
        Me.HPCheckBox.UseVisualStyleBackColor = True
        '
        'TabPage2
        '
        Me.TabPage2.Controls.Add(Me.スキルGroupBox)
        Me.TabPage2.Location = New System.Drawing.Point(4, 22)
        Me.TabPage2.Name = "TabPage2"
        Me.TabPage2.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage2.Size = New System.Drawing.Size(632, 417)
        Me.TabPage2.TabIndex = 1
        Me.TabPage2.Text = "スキル"
        Me.TabPage2.UseVisualStyleBackColor = True
        '
        'スキルGroupBox
        '
        Me.スキルGroupBox.AutoSize = True
        Me.スキルGroupBox.Controls.Add(Me.スキル以上Label)
        Me.スキルGroupBox.Controls.Add(Me.各スキル上昇幅の閾値NumericUpDown)
        Me.スキルGroupBox.Controls.Add(Me.各スキル上昇幅の閾値Label)
        Me.スキルGroupBox.Controls.Add(Me.食料調達CheckBox)
        Me.スキルGroupBox.Controls.Add(Me.暗視CheckBox)
        Me.スキルGroupBox.Controls.Add(Me.回収CheckBox)
        Me.スキルGroupBox.Controls.Add(Me.解析CheckBox)
        Me.スキルGroupBox.Controls.Add(Me.愛CheckBox)
        Me.スキルGroupBox.Controls.Add(Me.治療CheckBox)
        Me.スキルGroupBox.Controls.Add(Me.警戒CheckBox)
        Me.スキルGroupBox.Controls.Add(Me.底力CheckBox)
        Me.スキルGroupBox.Controls.Add(Me.急所狙いCheckBox)
        Me.スキルGroupBox.Controls.Add(Me.応援CheckBox)
        Me.スキルGroupBox.Controls.Add(Me.護衛CheckBox)
        Me.スキルGroupBox.Controls.Add(Me.バカCheckBox)
        Me.スキルGroupBox.Controls.Add(Me.冷静CheckBox)
        Me.スキルGroupBox.Controls.Add(Me.それ以外GroupBox)
        Me.スキルGroupBox.Controls.Add(Me.刀剣GroupBox)
        Me.スキルGroupBox.Controls.Add(Me.ハンドガンGroupBox)
        Me.スキルGroupBox.Controls.Add(Me.ライフルGroupBox)
        Me.スキルGroupBox.Controls.Add(Me.逃走CheckBox)
        Me.スキルGroupBox.Controls.Add(Me.根性CheckBox)
        Me.スキルGroupBox.Controls.Add(Me.頑丈CheckBox)
        Me.スキルGroupBox.Controls.Add(Me.回避CheckBox)
        Me.スキルGroupBox.Controls.Add(Me.キャノンGroupBox)
        Me.スキルGroupBox.Location = New System.Drawing.Point(6, 6)
        Me.スキルGroupBox.Name = "スキルGroupBox"
        Me.スキルGroupBox.Size = New System.Drawing.Size(620, 404)
        Me.スキルGroupBox.TabIndex = 0
        Me.スキルGroupBox.TabStop = False
        Me.スキルGroupBox.Text = "スキル"
        '
        'スキル以上Label
        '
        Me.スキル以上Label.AutoSize = True
        Me.スキル以上Label.Location = New System.Drawing.Point(324, 32)
        Me.スキル以上Label.Margin = New System.Windows.Forms.Padding(1, 0, 3, 0)
        Me.スキル以上Label.Name = "スキル以上Label"
        Me.スキル以上Label.Size = New System.Drawing.Size(29, 12)
        Me.スキル以上Label.TabIndex = 19
        Me.スキル以上Label.Text = "以上"
        '
        '各スキル上昇幅の閾値NumericUpDown
        '
        Me.各スキル上昇幅の閾値NumericUpDown.DecimalPlaces = 4
        Me.各スキル上昇幅の閾値NumericUpDown.Increment = New Decimal(New Integer() {1, 0, 0, 262144})
        Me.各スキル上昇幅の閾値NumericUpDown.Location = New System.Drawing.Point(267, 30)
        Me.各スキル上昇幅の閾値NumericUpDown.Maximum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.各スキル上昇幅の閾値NumericUpDown.Name = "各スキル上昇幅の閾値NumericUpDown"
        Me.各スキル上昇幅の閾値NumericUpDown.Size = New System.Drawing.Size(53, 19)
        Me.各スキル上昇幅の閾値NumericUpDown.TabIndex = 18
        Me.各スキル上昇幅の閾値NumericUpDown.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        '各スキル上昇幅の閾値Label
        '
        Me.各スキル上昇幅の閾値Label.AutoSize = True
        Me.各スキル上昇幅の閾値Label.Location = New System.Drawing.Point(246, 15)
        Me.各スキル上昇幅の閾値Label.Name = "各スキル上昇幅の閾値Label"
        Me.各スキル上昇幅の閾値Label.Size = New System.Drawing.Size(87, 12)
        Me.各スキル上昇幅の閾値Label.TabIndex = 17
        Me.各スキル上昇幅の閾値Label.Text = "各上昇幅の閾値"
        Me.各スキル上昇幅の閾値Label.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        '食料調達CheckBox
        '
        Me.食料調達CheckBox.Location = New System.Drawing.Point(6, 370)
        Me.食料調達CheckBox.Name = "食料調達CheckBox"
        Me.食料調達CheckBox.Size = New System.Drawing.Size(72, 16)
        Me.食料調達CheckBox.TabIndex = 16
        Me.食料調達CheckBox.Text = "食料調達"
        Me.食料調達CheckBox.UseVisualStyleBackColor = True
        '
        '暗視CheckBox
        '
        Me.暗視CheckBox.Location = New System.Drawing.Point(6, 348)
        Me.暗視CheckBox.Name = "暗視CheckBox"
        Me.暗視CheckBox.Size = New System.Drawing.Size(72, 16)
        Me.暗視CheckBox.TabIndex = 15
        Me.暗視CheckBox.Text = "暗視"
        Me.暗視CheckBox.UseVisualStyleBackColor = True
        '
        '回収CheckBox
        '
        Me.回収CheckBox.Location = New System.Drawing.Point(6, 326)
        Me.回収CheckBox.Name = "回収CheckBox"
        Me.回収CheckBox.Size = New System.Drawing.Size(72, 16)
        Me.回収CheckBox.TabIndex = 14
        Me.回収CheckBox.Text = "回収"
        Me.回収CheckBox.UseVisualStyleBackColor = True
        '
        '解析CheckBox
        '
        Me.解析CheckBox.Location = New System.Drawing.Point(6, 304)
        Me.解析CheckBox.Name = "解析CheckBox"
        Me.解析CheckBox.Size = New System.Drawing.Size(72, 16)
        Me.解析CheckBox.TabIndex = 13
        Me.解析CheckBox.Text = "解析"
        Me.解析CheckBox.UseVisualStyleBackColor = True
        '
        '愛CheckBox
        '
        Me.愛CheckBox.Location = New System.Drawing.Point(6, 282)
        Me.愛CheckBox.Name = "愛CheckBox"
        Me.愛CheckBox.Size = New System.Drawing.Size(72, 16)
        Me.愛CheckBox.TabIndex = 12
        Me.愛CheckBox.Text = "愛"
        Me.愛CheckBox.UseVisualStyleBackColor = True
        '
        '治療CheckBox
        '
        Me.治療CheckBox.Location = New System.Drawing.Point(6, 260)
        Me.治療CheckBox.Name = "治療CheckBox"
        Me.治療CheckBox.Size = New System.Drawing.Size(72, 16)
        Me.治療CheckBox.TabIndex = 11
        Me.治療CheckBox.Text = "治療"
        Me.治療CheckBox.UseVisualStyleBackColor = True
        '
        '警戒CheckBox
        '
        Me.警戒CheckBox.Location = New System.Drawing.Point(6, 238)
        Me.警戒CheckBox.Name = "警戒CheckBox"
        Me.警戒CheckBox.Size = New System.Drawing.Size(72, 16)
        Me.警戒CheckBox.TabIndex = 10
        Me.警戒CheckBox.Text = "警戒"
        Me.警戒CheckBox.UseVisualStyleBackColor = True
        '
        '底力CheckBox
        '
        Me.底力CheckBox.Location = New System.Drawing.Point(6, 216)
        Me.底力CheckBox.Name = "底力CheckBox"
        Me.底力CheckBox.Size = New System.Drawing.Size(72, 16)
        Me.底力CheckBox.TabIndex = 9
        Me.底力CheckBox.Text = "底力"
        Me.底力CheckBox.UseVisualStyleBackColor = True
        '
        '急所狙いCheckBox
        '
        Me.急所狙いCheckBox.Location = New System.Drawing.Point(6, 194)
        Me.急所狙いCheckBox.Name = "急所狙いCheckBox"
        Me.急所狙いCheckBox.Size = New System.Drawing.Size(72, 16)
        Me.急所狙いCheckBox.TabIndex = 8
        Me.急所狙いCheckBox.Text = "急所狙い"
        Me.急所狙いCheckBox.UseVisualStyleBackColor = True
        '
        '応援CheckBox
        '
        Me.応援CheckBox.Location = New System.Drawing.Point(6, 172)
        Me.応援CheckBox.Name = "応援CheckBox"
        Me.応援CheckBox.Size = New System.Drawing.Size(72, 16)
        Me.応援CheckBox.TabIndex = 7
        Me.応援CheckBox.Text = "応援"
        Me.応援CheckBox.UseVisualStyleBackColor = True
        '
        '護衛CheckBox
        '
        Me.護衛CheckBox.Location = New System.Drawing.Point(6, 150)
        Me.護衛CheckBox.Name = "護衛CheckBox"
        Me.護衛CheckBox.Size = New System.Drawing.Size(72, 16)
        Me.護衛CheckBox.TabIndex = 6
        Me.護衛CheckBox.Text = "護衛"
        Me.護衛CheckBox.UseVisualStyleBackColor = True
        '
        'バカCheckBox
        '
        Me.バカCheckBox.Location = New System.Drawing.Point(6, 128)
        Me.バカCheckBox.Name = "バカCheckBox"
        Me.バカCheckBox.Size = New System.Drawing.Size(72, 16)
        Me.バカCheckBox.TabIndex = 5
        Me.バカCheckBox.Text = "バカ"
        Me.バカCheckBox.UseVisualStyleBackColor = True
        '
        '冷静CheckBox
        '
        Me.冷静CheckBox.Location = New System.Drawing.Point(6, 106)
        Me.冷静CheckBox.Name = "冷静CheckBox"
        Me.冷静CheckBox.Size = New System.Drawing.Size(72, 16)
        Me.冷静CheckBox.TabIndex = 4
        Me.冷静CheckBox.Text = "冷静"
        Me.冷静CheckBox.UseVisualStyleBackColor = True
        '
        'それ以外GroupBox
        '
        Me.それ以外GroupBox.AutoSize = True
        Me.それ以外GroupBox.Controls.Add(Me.連打CheckBox)
        Me.それ以外GroupBox.Controls.Add(Me.体捌きそれ以外CheckBox)
        Me.それ以外GroupBox.Controls.Add(Me.連携それ以外CheckBox)
        Me.それ以外GroupBox.Controls.Add(Me.先制CheckBox)
        Me.それ以外GroupBox.Location = New System.Drawing.Point(84, 18)
        Me.それ以外GroupBox.Name = "それ以外GroupBox"
        Me.それ以外GroupBox.Size = New System.Drawing.Size(75, 118)
        Me.それ以外GroupBox.TabIndex = 17
        Me.それ以外GroupBox.TabStop = False
        Me.それ以外GroupBox.Text = "それ以外"
        '
        '連打CheckBox
        '
        Me.連打CheckBox.AutoSize = True
        Me.連打CheckBox.Location = New System.Drawing.Point(6, 62)
        Me.連打CheckBox.Name = "連打CheckBox"
        Me.連打CheckBox.Size = New System.Drawing.Size(48, 16)
        Me.連打CheckBox.TabIndex = 2
        Me.連打CheckBox.Text = "連打"
        Me.連打CheckBox.UseVisualStyleBackColor = True
        '
        '体捌きそれ以外CheckBox
        '
        Me.体捌きそれ以外CheckBox.AutoSize = True
        Me.体捌きそれ以外CheckBox.Location = New System.Drawing.Point(6, 18)
        Me.体捌きそれ以外CheckBox.Name = "体捌きそれ以外CheckBox"
        Me.体捌きそれ以外CheckBox.Size = New System.Drawing.Size(57, 16)
        Me.体捌きそれ以外CheckBox.TabIndex = 0
        Me.体捌きそれ以外CheckBox.Text = "体捌き"
        Me.体捌きそれ以外CheckBox.UseVisualStyleBackColor = True
        '
        '連携それ以外CheckBox
        '
        Me.連携それ以外CheckBox.AutoSize = True
        Me.連携それ以外CheckBox.Location = New System.Drawing.Point(6, 84)
        Me.連携それ以外CheckBox.Name = "連携それ以外CheckBox"
        Me.連携それ以外CheckBox.Size = New System.Drawing.Size(48, 16)
        Me.連携それ以外CheckBox.TabIndex = 3
        Me.連携それ以外CheckBox.Text = "連携"
        Me.連携それ以外CheckBox.UseVisualStyleBackColor = True
        '
        '先制CheckBox
        '
        Me.先制CheckBox.AutoSize = True
        Me.先制CheckBox.Location = New System.Drawing.Point(6, 40)
        Me.先制CheckBox.Name = "先制CheckBox"
        Me.先制CheckBox.Size = New System.Drawing.Size(48, 16)
        Me.先制CheckBox.TabIndex = 1
        Me.先制CheckBox.Text = "先制"
        Me.先制CheckBox.UseVisualStyleBackColor = True
        '
        '刀剣GroupBox
        '
        Me.刀剣GroupBox.AutoSize = True
        Me.刀剣GroupBox.Controls.Add(Me.反撃CheckBox)
        Me.刀剣GroupBox.Controls.Add(Me.体捌き刀剣CheckBox)
        Me.刀剣GroupBox.Controls.Add(Me.連携刀剣CheckBox)
        Me.刀剣GroupBox.Controls.Add(Me.逆手刀剣CheckBox)
        Me.刀剣GroupBox.Location = New System.Drawing.Point(84, 142)
        Me.刀剣GroupBox.Name = "刀剣GroupBox"
        Me.刀剣GroupBox.Size = New System.Drawing.Size(75, 118)
        Me.刀剣GroupBox.TabIndex = 18
        Me.刀剣GroupBox.TabStop = False
        Me.刀剣GroupBox.Text = "刀剣"
        '
        '反撃CheckBox
        '
        Me.反撃CheckBox.AutoSize = True
        Me.反撃CheckBox.Location = New System.Drawing.Point(6, 62)
        Me.反撃CheckBox.Name = "反撃CheckBox"
        Me.反撃CheckBox.Size = New System.Drawing.Size(48, 16)
        Me.反撃CheckBox.TabIndex = 2
        Me.反撃CheckBox.Text = "反撃"
        Me.反撃CheckBox.UseVisualStyleBackColor = True
        '
        '体捌き刀剣CheckBox
        '
        Me.体捌き刀剣CheckBox.AutoSize = True
        Me.体捌き刀剣CheckBox.Location = New System.Drawing.Point(6, 18)
        Me.体捌き刀剣CheckBox.Name = "体捌き刀剣CheckBox"
        Me.体捌き刀剣CheckBox.Size = New System.Drawing.Size(57, 16)
        Me.体捌き刀剣CheckBox.TabIndex = 0
        Me.体捌き刀剣CheckBox.Text = "体捌き"
        Me.体捌き刀剣CheckBox.UseVisualStyleBackColor = True
        '
        '連携刀剣CheckBox
        '
        Me.連携刀剣CheckBox.AutoSize = True
        Me.連携刀剣CheckBox.Location = New System.Drawing.Point(6, 84)
        Me.連携刀剣CheckBox.Name = "連携刀剣CheckBox"
        Me.連携刀剣CheckBox.Size = New System.Drawing.Size(48, 16)
        Me.連携刀剣CheckBox.TabIndex = 3
        Me.連携刀剣CheckBox.Text = "連携"
        Me.連携刀剣CheckBox.UseVisualStyleBackColor = True
        '
        '逆手刀剣CheckBox
        '
        Me.逆手刀剣CheckBox.AutoSize = True
        Me.逆手刀剣CheckBox.Location = New System.Drawing.Point(6, 40)
        Me.逆手刀剣CheckBox.Name = "逆手刀剣CheckBox"
        Me.逆手刀剣CheckBox.Size = New System.Drawing.Size(48, 16)
        Me.逆手刀剣CheckBox.TabIndex = 1
        Me.逆手刀剣CheckBox.Text = "逆手"
        Me.逆手刀剣CheckBox.UseVisualStyleBackColor = True
        '
        'ハンドガンGroupBox
        '
        Me.ハンドガンGroupBox.AutoSize = True
        Me.ハンドガンGroupBox.Controls.Add(Me.曲撃ちCheckBox)
        Me.ハンドガンGroupBox.Controls.Add(Me.射撃ハンドガンCheckBox)
        Me.ハンドガンGroupBox.Controls.Add(Me.連携ハンドガンCheckBox)
        Me.ハンドガンGroupBox.Controls.Add(Me.逆手ハンドガンCheckBox)
        Me.ハンドガンGroupBox.Location = New System.Drawing.Point(84, 266)
        Me.ハンドガンGroupBox.Name = "ハンドガンGroupBox"
        Me.ハンドガンGroupBox.Size = New System.Drawing.Size(75, 118)
        Me.ハンドガンGroupBox.TabIndex = 19
        Me.ハンドガンGroupBox.TabStop = False
        Me.ハンドガンGroupBox.Text = "ハンドガン"
        '
        '曲撃ちCheckBox
        '
        Me.曲撃ちCheckBox.AutoSize = True
        Me.曲撃ちCheckBox.Location = New System.Drawing.Point(6, 62)
        Me.曲撃ちCheckBox.Name = "曲撃ちCheckBox"
        Me.曲撃ちCheckBox.Size = New System.Drawing.Size(57, 16)
        Me.曲撃ちCheckBox.TabIndex = 2
        Me.曲撃ちCheckBox.Text = "曲撃ち"
        Me.曲撃ちCheckBox.UseVisualStyleBackColor = True
        '
        '射撃ハンドガンCheckBox
        '
        Me.射撃ハンドガンCheckBox.AutoSize = True
        Me.射撃ハンドガンCheckBox.Location = New System.Drawing.Point(6, 18)
        Me.射撃ハンドガンCheckBox.Name = "射撃ハンドガンCheckBox"
        Me.射撃ハンドガンCheckBox.Size = New System.Drawing.Size(48, 16)
        Me.射撃ハンドガンCheckBox.TabIndex = 0
        Me.射撃ハンドガンCheckBox.Text = "射撃"
        Me.射撃ハンドガンCheckBox.UseVisualStyleBackColor = True
        '
        '連携ハンドガンCheckBox
        '
        Me.連携ハンドガンCheckBox.AutoSize = True
        Me.連携ハンドガンCheckBox.Location = New System.Drawing.Point(6, 84)
        Me.連携ハンドガンCheckBox.Name = "連携ハンドガンCheckBox"
        Me.連携ハンドガンCheckBox.Size = New System.Drawing.Size(48, 16)
        Me.連携ハンドガンCheckBox.TabIndex = 3
        Me.連携ハンドガンCheckBox.Text = "連携"
        Me.連携ハンドガンCheckBox.UseVisualStyleBackColor = True
        '
        '逆手ハンドガンCheckBox
        '
        Me.逆手ハンドガンCheckBox.AutoSize = True
        Me.逆手ハンドガンCheckBox.Location = New System.Drawing.Point(6, 40)
        Me.逆手ハンドガンCheckBox.Name = "逆手ハンドガンCheckBox"
        Me.逆手ハンドガンCheckBox.Size = New System.Drawing.Size(48, 16)
        Me.逆手ハンドガンCheckBox.TabIndex = 1
        Me.逆手ハンドガンCheckBox.Text = "逆手"
        Me.逆手ハンドガンCheckBox.UseVisualStyleBackColor = True
        '
        'ライフルGroupBox
        '
        Me.ライフルGroupBox.AutoSize = True
        Me.ライフルGroupBox.Controls.Add(Me.速射ライフルCheckBox)
        Me.ライフルGroupBox.Controls.Add(Me.射撃ライフルCheckBox)
        Me.ライフルGroupBox.Controls.Add(Me.連携ライフルCheckBox)
        Me.ライフルGroupBox.Controls.Add(Me.狙撃ライフルCheckBox)
        Me.ライフルGroupBox.Location = New System.Drawing.Point(165, 18)
        Me.ライフルGroupBox.Name = "ライフルGroupBox"
        Me.ライフルGroupBox.Size = New System.Drawing.Size(75, 118)
        Me.ライフルGroupBox.TabIndex = 20
        Me.ライフルGroupBox.TabStop = False
        Me.ライフルGroupBox.Text = "ライフル"
        '
        '速射ライフルCheckBox
        '
        Me.速射ライフルCheckBox.AutoSize = True
        Me.速射ライフルCheckBox.Location = New System.Drawing.Point(6, 62)
        Me.速射ライフルCheckBox.Name = "速射ライフルCheckBox"
        Me.速射ライフルCheckBox.Size = New System.Drawing.Size(48, 16)
        Me.速射ライフルCheckBox.TabIndex = 2
        Me.速射ライフルCheckBox.Text = "速射"
        Me.速射ライフルCheckBox.UseVisualStyleBackColor = True
        '
        '射撃ライフルCheckBox
        '
        Me.射撃ライフルCheckBox.AutoSize = True
        Me.射撃ライフルCheckBox.Location = New System.Drawing.Point(6, 18)
        Me.射撃ライフルCheckBox.Name = "射撃ライフルCheckBox"
        Me.射撃ライフルCheckBox.Size = New System.Drawing.Size(48, 16)
        Me.射撃ライフルCheckBox.TabIndex = 0
        Me.射撃ライフルCheckBox.Text = "射撃"
        Me.射撃ライフルCheckBox.UseVisualStyleBackColor = True
        '
        '連携ライフルCheckBox
        '
        Me.連携ライフルCheckBox.AutoSize = True
        Me.連携ライフルCheckBox.Location = New System.Drawing.Point(6, 84)
        Me.連携ライフルCheckBox.Name = "連携ライフルCheckBox"
        Me.連携ライフルCheckBox.Size = New System.Drawing.Size(48, 16)
        Me.連携ライフルCheckBox.TabIndex = 3
        Me.連携ライフルCheckBox.Text = "連携"
        Me.連携ライフルCheckBox.UseVisualStyleBackColor = True
        '
        '狙撃ライフルCheckBox
        '
        Me.狙撃ライフルCheckBox.AutoSize = True
        Me.狙撃ライフルCheckBox.Location = New System.Drawing.Point(6, 40)
        Me.狙撃ライフルCheckBox.Name = "狙撃ライフルCheckBox"
        Me.狙撃ライフルCheckBox.Size = New System.Drawing.Size(48, 16)
        Me.狙撃ライフルCheckBox.TabIndex = 1
        Me.狙撃ライフルCheckBox.Text = "狙撃"
        Me.狙撃ライフルCheckBox.UseVisualStyleBackColor = True
        '
        '逃走CheckBox
        '
        Me.逃走CheckBox.Location = New System.Drawing.Point(6, 84)
        Me.逃走CheckBox.Name = "逃走CheckBox"
        Me.逃走CheckBox.Size = New System.Drawing.Size(72, 16)
        Me.逃走CheckBox.TabIndex = 3
        Me.逃走CheckBox.Text = "逃走"
        Me.逃走CheckBox.UseVisualStyleBackColor = True
        '
        '根性CheckBox
        '
        Me.根性CheckBox.Location = New System.Drawing.Point(6, 62)
        Me.根性CheckBox.Name = "根性CheckBox"
        Me.根性CheckBox.Size = New System.Drawing.Size(72, 16)
        Me.根性CheckBox.TabIndex = 2
        Me.根性CheckBox.Text = "根性"
        Me.根性CheckBox.UseVisualStyleBackColor = True
        '
        '頑丈CheckBox
        '
        Me.頑丈CheckBox.Location = New System.Drawing.Point(6, 40)
        Me.頑丈CheckBox.Name = "頑丈CheckBox"
        Me.頑丈CheckBox.Size = New System.Drawing.Size(72, 16)
        Me.頑丈CheckBox.TabIndex = 1
        Me.頑丈CheckBox.Text = "頑丈"
        Me.頑丈CheckBox.UseVisualStyleBackColor = True
        '
        '回避CheckBox
        '
        Me.回避CheckBox.Location = New System.Drawing.Point(6, 18)
        Me.回避CheckBox.Name = "回避CheckBox"
        Me.回避CheckBox.Size = New System.Drawing.Size(72, 16)
        Me.回避CheckBox.TabIndex = 0
        Me.回避CheckBox.Text = "回避"
        Me.回避CheckBox.UseVisualStyleBackColor = True
        '
        'キャノンGroupBox
        '
        Me.キャノンGroupBox.AutoSize = True
        Me.キャノンGroupBox.Controls.Add(Me.速射キャノンCheckBox)
        Me.キャノンGroupBox.Controls.Add(Me.射撃キャノンCheckBox)
        Me.キャノンGroupBox.Controls.Add(Me.爆発物CheckBox)
        Me.キャノンGroupBox.Controls.Add(Me.狙撃キャノンCheckBox)
        Me.キャノンGroupBox.Location = New System.Drawing.Point(165, 142)
        Me.キャノンGroupBox.Name = "キャノンGroupBox"
        Me.キャノンGroupBox.Size = New System.Drawing.Size(75, 118)
        Me.キャノンGroupBox.TabIndex = 21
        Me.キャノンGroupBox.TabStop = False
        Me.キャノンGroupBox.Text = "キャノン"
        '
        '速射キャノンCheckBox
        '
        Me.速射キャノンCheckBox.AutoSize = True
        Me.速射キャノンCheckBox.Location = New System.Drawing.Point(6, 62)
        Me.速射キャノンCheckBox.Name = "速射キャノンCheckBox"
        Me.速射キャノンCheckBox.Size = New System.Drawing.Size(48, 16)
        Me.速射キャノンCheckBox.TabIndex = 2
        Me.速射キャノンCheckBox.Text = "速射"
        Me.速射キャノンCheckBox.UseVisualStyleBackColor = True
        '
        '射撃キャノンCheckBox
        '
        Me.射撃キャノンCheckBox.AutoSize = True
        Me.射撃キャノンCheckBox.Location = New System.Drawing.Point(6, 18)
        Me.射撃キャノンCheckBox.Name = "射撃キャノンCheckBox"
        Me.射撃キャノンCheckBox.Size = New System.Drawing.Size(48, 16)
        Me.射撃キャノンCheckBox.TabIndex = 0
        Me.射撃キャノンCheckBox.Text = "射撃"
        Me.射撃キャノンCheckBox.UseVisualStyleBackColor = True
        '
        '爆発物CheckBox
        '
        Me.爆発物CheckBox.AutoSize = True
        Me.爆発物CheckBox.Location = New System.Drawing.Point(6, 84)
        Me.爆発物CheckBox.Name = "爆発物CheckBox"
        Me.爆発物CheckBox.Size = New System.Drawing.Size(60, 16)
        Me.爆発物CheckBox.TabIndex = 3
        Me.爆発物CheckBox.Text = "爆発物"
        Me.爆発物CheckBox.UseVisualStyleBackColor = True
        '
        '狙撃キャノンCheckBox
        '
        Me.狙撃キャノンCheckBox.AutoSize = True
        Me.狙撃キャノンCheckBox.Location = New System.Drawing.Point(6, 40)
        Me.狙撃キャノンCheckBox.Name = "狙撃キャノンCheckBox"
        Me.狙撃キャノンCheckBox.Size = New System.Drawing.Size(48, 16)
        Me.狙撃キャノンCheckBox.TabIndex = 1
        Me.狙撃キャノンCheckBox.Text = "狙撃"
        Me.狙撃キャノンCheckBox.UseVisualStyleBackColor = True
        '
        'TabPage3
        '
        Me.TabPage3.Controls.Add(Me.コマンドGroupBox)
        Me.TabPage3.Location = New System.Drawing.Point(4, 22)
        Me.TabPage3.Name = "TabPage3"
        Me.TabPage3.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage3.Size = New System.Drawing.Size(632, 417)
        Me.TabPage3.TabIndex = 2
        Me.TabPage3.Text = "コマンド"
        Me.TabPage3.UseVisualStyleBackColor = True
        '
        'コマンドGroupBox
        '
        Me.コマンドGroupBox.AutoSize = True
        Me.コマンドGroupBox.Controls.Add(Me.マシンガン系GroupBox)
        Me.コマンドGroupBox.Controls.Add(Me.ブラスター系GroupBox)
        Me.コマンドGroupBox.Controls.Add(Me.ライフル系GroupBox)
        Me.コマンドGroupBox.Controls.Add(Me.ショットガン系GroupBox)
        Me.コマンドGroupBox.Controls.Add(Me.サブマシンガン系GroupBox)
        Me.コマンドGroupBox.Controls.Add(Me.ハンドガン系GroupBox)
        Me.コマンドGroupBox.Controls.Add(Me.刀系GroupBox)
        Me.コマンドGroupBox.Controls.Add(Me.剣系GroupBox)
        Me.コマンドGroupBox.Controls.Add(Me.ナイフ系GroupBox)
        Me.コマンドGroupBox.Controls.Add(Me.格闘系GroupBox)
        Me.コマンドGroupBox.Location = New System.Drawing.Point(6, 6)
        Me.コマンドGroupBox.Name = "コマンドGroupBox"
        Me.コマンドGroupBox.Size = New System.Drawing.Size(620, 405)
        Me.コマンドGroupBox.TabIndex = 0
        Me.コマンドGroupBox.TabStop = False
        Me.コマンドGroupBox.Text = "コマンド"
        '
        'マシンガン系GroupBox
        '
        Me.マシンガン系GroupBox.AutoSize = True
        Me.マシンガン系GroupBox.Controls.Add(Me.制圧射げきCheckBox)
        Me.マシンガン系GroupBox.Controls.Add(Me.フルオートマシンガン系CheckBox)
        Me.マシンガン系GroupBox.Controls.Add(Me.乱射CheckBox)
        Me.マシンガン系GroupBox.Controls.Add(Me.グレネードCheckBox)
        Me.マシンガン系GroupBox.Location = New System.Drawing.Point(430, 18)
        Me.マシンガン系GroupBox.Name = "マシンガン系GroupBox"
        Me.マシンガン系GroupBox.Size = New System.Drawing.Size(100, 118)
        Me.マシンガン系GroupBox.TabIndex = 7
        Me.マシンガン系GroupBox.TabStop = False
        Me.マシンガン系GroupBox.Text = "マシンガン系"
        '
        '制圧射げきCheckBox
        '
        Me.制圧射げきCheckBox.AutoSize = True
        Me.制圧射げきCheckBox.Location = New System.Drawing.Point(6, 62)
        Me.制圧射げきCheckBox.Name = "制圧射げきCheckBox"
        Me.制圧射げきCheckBox.Size = New System.Drawing.Size(79, 16)
        Me.制圧射げきCheckBox.TabIndex = 2
        Me.制圧射げきCheckBox.Text = "制圧射げき"
        Me.制圧射げきCheckBox.UseVisualStyleBackColor = True
        '
        'フルオートマシンガン系CheckBox
        '
        Me.フルオートマシンガン系CheckBox.AutoSize = True
        Me.フルオートマシンガン系CheckBox.Location = New System.Drawing.Point(6, 18)
        Me.フルオートマシンガン系CheckBox.Name = "フルオートマシンガン系CheckBox"
        Me.フルオートマシンガン系CheckBox.Size = New System.Drawing.Size(69, 16)
        Me.フルオートマシンガン系CheckBox.TabIndex = 0
        Me.フルオートマシンガン系CheckBox.Text = "フルオート"
        Me.フルオートマシンガン系CheckBox.UseVisualStyleBackColor = True
        '
        '乱射CheckBox
        '
        Me.乱射CheckBox.AutoSize = True
        Me.乱射CheckBox.Location = New System.Drawing.Point(6, 84)
        Me.乱射CheckBox.Name = "乱射CheckBox"
        Me.乱射CheckBox.Size = New System.Drawing.Size(48, 16)
        Me.乱射CheckBox.TabIndex = 3
        Me.乱射CheckBox.Text = "乱射"
        Me.乱射CheckBox.UseVisualStyleBackColor = True
        '
        'グレネードCheckBox
        '
        Me.グレネードCheckBox.AutoSize = True
        Me.グレネードCheckBox.Location = New System.Drawing.Point(6, 40)
        Me.グレネードCheckBox.Name = "グレネードCheckBox"
        Me.グレネードCheckBox.Size = New System.Drawing.Size(71, 16)
        Me.グレネードCheckBox.TabIndex = 1
        Me.グレネードCheckBox.Text = "グレネード"
        Me.グレネードCheckBox.UseVisualStyleBackColor = True
        '
        'ブラスター系GroupBox
        '
        Me.ブラスター系GroupBox.AutoSize = True
        Me.ブラスター系GroupBox.Controls.Add(Me.抜きうちブラスター系CheckBox)
        Me.ブラスター系GroupBox.Controls.Add(Me.ねらうブラスター系CheckBox)
        Me.ブラスター系GroupBox.Location = New System.Drawing.Point(430, 142)
        Me.ブラスター系GroupBox.Name = "ブラスター系GroupBox"
        Me.ブラスター系GroupBox.Size = New System.Drawing.Size(100, 74)
        Me.ブラスター系GroupBox.TabIndex = 8
        Me.ブラスター系GroupBox.TabStop = False
        Me.ブラスター系GroupBox.Text = "ブラスター系"
        '
        '抜きうちブラスター系CheckBox
        '
        Me.抜きうちブラスター系CheckBox.AutoSize = True
        Me.抜きうちブラスター系CheckBox.Location = New System.Drawing.Point(6, 18)
        Me.抜きうちブラスター系CheckBox.Name = "抜きうちブラスター系CheckBox"
        Me.抜きうちブラスター系CheckBox.Size = New System.Drawing.Size(61, 16)
        Me.抜きうちブラスター系CheckBox.TabIndex = 0
        Me.抜きうちブラスター系CheckBox.Text = "抜きうち"
        Me.抜きうちブラスター系CheckBox.UseVisualStyleBackColor = True
        '
        'ねらうブラスター系CheckBox
        '
        Me.ねらうブラスター系CheckBox.AutoSize = True
        Me.ねらうブラスター系CheckBox.Location = New System.Drawing.Point(6, 40)
        Me.ねらうブラスター系CheckBox.Name = "ねらうブラスター系CheckBox"
        Me.ねらうブラスター系CheckBox.Size = New System.Drawing.Size(50, 16)
        Me.ねらうブラスター系CheckBox.TabIndex = 1
        Me.ねらうブラスター系CheckBox.Text = "ねらう"
        Me.ねらうブラスター系CheckBox.UseVisualStyleBackColor = True
        '
        'ライフル系GroupBox
        '
        Me.ライフル系GroupBox.AutoSize = True
        Me.ライフル系GroupBox.Controls.Add(Me.ねらうライフル系CheckBox)
        Me.ライフル系GroupBox.Location = New System.Drawing.Point(430, 222)
        Me.ライフル系GroupBox.Name = "ライフル系GroupBox"
        Me.ライフル系GroupBox.Size = New System.Drawing.Size(100, 52)
        Me.ライフル系GroupBox.TabIndex = 9
        Me.ライフル系GroupBox.TabStop = False
        Me.ライフル系GroupBox.Text = "ライフル系"
        '
        'ねらうライフル系CheckBox
        '
        Me.ねらうライフル系CheckBox.AutoSize = True
        Me.ねらうライフル系CheckBox.Location = New System.Drawing.Point(6, 18)
        Me.ねらうライフル系CheckBox.Name = "ねらうライフル系CheckBox"
        Me.ねらうライフル系CheckBox.Size = New System.Drawing.Size(50, 16)
        Me.ねらうライフル系CheckBox.TabIndex = 0
        Me.ねらうライフル系CheckBox.Text = "ねらう"
        Me.ねらうライフル系CheckBox.UseVisualStyleBackColor = True
        '
        'ショットガン系GroupBox
        '
        Me.ショットガン系GroupBox.AutoSize = True
        Me.ショットガン系GroupBox.Controls.Add(Me.スラッグショットガン系CheckBox)
        Me.ショットガン系GroupBox.Location = New System.Drawing.Point(324, 222)
        Me.ショットガン系GroupBox.Name = "ショットガン系GroupBox"
        Me.ショットガン系GroupBox.Size = New System.Drawing.Size(100, 52)
        Me.ショットガン系GroupBox.TabIndex = 6
        Me.ショットガン系GroupBox.TabStop = False
        Me.ショットガン系GroupBox.Text = "ショットガン系"
        '
        'スラッグショットガン系CheckBox
        '
        Me.スラッグショットガン系CheckBox.AutoSize = True
        Me.スラッグショットガン系CheckBox.Location = New System.Drawing.Point(6, 18)
        Me.スラッグショットガン系CheckBox.Name = "スラッグショットガン系CheckBox"
        Me.スラッグショットガン系CheckBox.Size = New System.Drawing.Size(57, 16)
        Me.スラッグショットガン系CheckBox.TabIndex = 0
        Me.スラッグショットガン系CheckBox.Text = "スラッグ"
        Me.スラッグショットガン系CheckBox.UseVisualStyleBackColor = True
        '
        'サブマシンガン系GroupBox
        '
        Me.サブマシンガン系GroupBox.AutoSize = True
        Me.サブマシンガン系GroupBox.Controls.Add(Me.フルオートサブマシンガン系CheckBox)
        Me.サブマシンガン系GroupBox.Controls.Add(Me.スラッグサブマシンガン系CheckBox)
        Me.サブマシンガン系GroupBox.Location = New System.Drawing.Point(324, 142)
        Me.サブマシンガン系GroupBox.Name = "サブマシンガン系GroupBox"
        Me.サブマシンガン系GroupBox.Size = New System.Drawing.Size(100, 74)
        Me.サブマシンガン系GroupBox.TabIndex = 5
        Me.サブマシンガン系GroupBox.TabStop = False
        Me.サブマシンガン系GroupBox.Text = "サブマシンガン系"
        '
        'フルオートサブマシンガン系CheckBox
        '
        Me.フルオートサブマシンガン系CheckBox.AutoSize = True
        Me.フルオートサブマシンガン系CheckBox.Location = New System.Drawing.Point(6, 18)
        Me.フルオートサブマシンガン系CheckBox.Name = "フルオートサブマシンガン系CheckBox"
        Me.フルオートサブマシンガン系CheckBox.Size = New System.Drawing.Size(69, 16)
        Me.フルオートサブマシンガン系CheckBox.TabIndex = 0
        Me.フルオートサブマシンガン系CheckBox.Text = "フルオート"
        Me.フルオートサブマシンガン系CheckBox.UseVisualStyleBackColor = True
        '
        'スラッグサブマシンガン系CheckBox
        '
        Me.スラッグサブマシンガン系CheckBox.AutoSize = True
        Me.スラッグサブマシンガン系CheckBox.Location = New System.Drawing.Point(6, 40)
        Me.スラッグサブマシンガン系CheckBox.Name = "スラッグサブマシンガン系CheckBox"
        Me.スラッグサブマシンガン系CheckBox.Size = New System.Drawing.Size(57, 16)
        Me.スラッグサブマシンガン系CheckBox.TabIndex = 1
        Me.スラッグサブマシンガン系CheckBox.Text = "スラッグ"
        Me.スラッグサブマシンガン系CheckBox.UseVisualStyleBackColor = True
        '
        'ハンドガン系GroupBox
        '
        Me.ハンドガン系GroupBox.AutoSize = True
        Me.ハンドガン系GroupBox.Controls.Add(Me.散弾CheckBox)
        Me.ハンドガン系GroupBox.Controls.Add(Me.連射CheckBox)
        Me.ハンドガン系GroupBox.Controls.Add(Me.抜きうちハンドガン系CheckBox)
        Me.ハンドガン系GroupBox.Controls.Add(Me.バーストCheckBox)
        Me.ハンドガン系GroupBox.Location = New System.Drawing.Point(324, 18)
        Me.ハンドガン系GroupBox.Name = "ハンドガン系GroupBox"
        Me.ハンドガン系GroupBox.Size = New System.Drawing.Size(100, 118)
        Me.ハンドガン系GroupBox.TabIndex = 4
        Me.ハンドガン系GroupBox.TabStop = False
        Me.ハンドガン系GroupBox.Text = "ハンドガン系"
        '
        '散弾CheckBox
        '
        Me.散弾CheckBox.AutoSize = True
        Me.散弾CheckBox.Location = New System.Drawing.Point(6, 62)
        Me.散弾CheckBox.Name = "散弾CheckBox"
        Me.散弾CheckBox.Size = New System.Drawing.Size(48, 16)
        Me.散弾CheckBox.TabIndex = 2
        Me.散弾CheckBox.Text = "散弾"
        Me.散弾CheckBox.UseVisualStyleBackColor = True
        '
        '連射CheckBox
        '
        Me.連射CheckBox.AutoSize = True
        Me.連射CheckBox.Location = New System.Drawing.Point(6, 18)
        Me.連射CheckBox.Name = "連射CheckBox"
        Me.連射CheckBox.Size = New System.Drawing.Size(48, 16)
        Me.連射CheckBox.TabIndex = 0
        Me.連射CheckBox.Text = "連射"
        Me.連射CheckBox.UseVisualStyleBackColor = True
        '
        '抜きうちハンドガン系CheckBox
        '
        Me.抜きうちハンドガン系CheckBox.AutoSize = True
        Me.抜きうちハンドガン系CheckBox.Location = New System.Drawing.Point(6, 84)
        Me.抜きうちハンドガン系CheckBox.Name = "抜きうちハンドガン系CheckBox"
        Me.抜きうちハンドガン系CheckBox.Size = New System.Drawing.Size(61, 16)
        Me.抜きうちハンドガン系CheckBox.TabIndex = 3
        Me.抜きうちハンドガン系CheckBox.Text = "抜きうち"
        Me.抜きうちハンドガン系CheckBox.UseVisualStyleBackColor = True
        '
        'バーストCheckBox
        '
        Me.バーストCheckBox.AutoSize = True
        Me.バーストCheckBox.Location = New System.Drawing.Point(6, 40)
        Me.バーストCheckBox.Name = "バーストCheckBox"
        Me.バーストCheckBox.Size = New System.Drawing.Size(61, 16)
        Me.バーストCheckBox.TabIndex = 1
        Me.バーストCheckBox.Text = "バースト"
        Me.バーストCheckBox.UseVisualStyleBackColor = True
        '
        '刀系GroupBox
        '
        Me.刀系GroupBox.AutoSize = True
        Me.刀系GroupBox.Controls.Add(Me.なで斬り刀系CheckBox)
        Me.刀系GroupBox.Controls.Add(Me.柄打ち刀系CheckBox)
        Me.刀系GroupBox.Controls.Add(Me.返し刃CheckBox)
        Me.刀系GroupBox.Controls.Add(Me.なぎ払い刀系CheckBox)
        Me.刀系GroupBox.Controls.Add(Me.すね斬り刀系CheckBox)
        Me.刀系GroupBox.Controls.Add(Me.居合い斬りCheckBox)
        Me.刀系GroupBox.Controls.Add(Me.かぶと割り刀系CheckBox)
        Me.刀系GroupBox.Controls.Add(Me.構える刀系CheckBox)
        Me.刀系GroupBox.Controls.Add(Me.ふみ込み斬り刀系CheckBox)
        Me.刀系GroupBox.Controls.Add(Me.電光石火刀系CheckBox)
        Me.刀系GroupBox.Location = New System.Drawing.Point(218, 18)
        Me.刀系GroupBox.Name = "刀系GroupBox"
        Me.刀系GroupBox.Size = New System.Drawing.Size(100, 250)
        Me.刀系GroupBox.TabIndex = 3
        Me.刀系GroupBox.TabStop = False
        Me.刀系GroupBox.Text = "刀系"
        '
        'なで斬り刀系CheckBox
        '
        Me.なで斬り刀系CheckBox.AutoSize = True
        Me.なで斬り刀系CheckBox.Location = New System.Drawing.Point(6, 194)
        Me.なで斬り刀系CheckBox.Name = "なで斬り刀系CheckBox"
        Me.なで斬り刀系CheckBox.Size = New System.Drawing.Size(64, 16)
        Me.なで斬り刀系CheckBox.TabIndex = 8
        Me.なで斬り刀系CheckBox.Text = "なで斬り"
        Me.なで斬り刀系CheckBox.UseVisualStyleBackColor = True
        '
        '柄打ち刀系CheckBox
        '
        Me.柄打ち刀系CheckBox.AutoSize = True
        Me.柄打ち刀系CheckBox.Location = New System.Drawing.Point(6, 216)
        Me.柄打ち刀系CheckBox.Name = "柄打ち刀系CheckBox"
        Me.柄打ち刀系CheckBox.Size = New System.Drawing.Size(57, 16)
        Me.柄打ち刀系CheckBox.TabIndex = 9
        Me.柄打ち刀系CheckBox.Text = "柄打ち"
        Me.柄打ち刀系CheckBox.UseVisualStyleBackColor = True
        '
        '返し刃CheckBox
        '
        Me.返し刃CheckBox.AutoSize = True
        Me.返し刃CheckBox.Location = New System.Drawing.Point(6, 150)
        Me.返し刃CheckBox.Name = "返し刃CheckBox"
        Me.返し刃CheckBox.Size = New System.Drawing.Size(57, 16)
        Me.返し刃CheckBox.TabIndex = 6
        Me.返し刃CheckBox.Text = "返し刃"
        Me.返し刃CheckBox.UseVisualStyleBackColor = True
        '
        'なぎ払い刀系CheckBox
        '
        Me.なぎ払い刀系CheckBox.AutoSize = True
        Me.なぎ払い刀系CheckBox.Location = New System.Drawing.Point(6, 106)
        Me.なぎ払い刀系CheckBox.Name = "なぎ払い刀系CheckBox"
        Me.なぎ払い刀系CheckBox.Size = New System.Drawing.Size(66, 16)
        Me.なぎ払い刀系CheckBox.TabIndex = 4
        Me.なぎ払い刀系CheckBox.Text = "なぎ払い"
        Me.なぎ払い刀系CheckBox.UseVisualStyleBackColor = True
        '
        'すね斬り刀系CheckBox
        '
        Me.すね斬り刀系CheckBox.AutoSize = True
        Me.すね斬り刀系CheckBox.Location = New System.Drawing.Point(6, 172)
        Me.すね斬り刀系CheckBox.Name = "すね斬り刀系CheckBox"
        Me.すね斬り刀系CheckBox.Size = New System.Drawing.Size(65, 16)
        Me.すね斬り刀系CheckBox.TabIndex = 7
        Me.すね斬り刀系CheckBox.Text = "すね斬り"
        Me.すね斬り刀系CheckBox.UseVisualStyleBackColor = True
        '
        '居合い斬りCheckBox
        '
        Me.居合い斬りCheckBox.AutoSize = True
        Me.居合い斬りCheckBox.Location = New System.Drawing.Point(6, 128)
        Me.居合い斬りCheckBox.Name = "居合い斬りCheckBox"
        Me.居合い斬りCheckBox.Size = New System.Drawing.Size(78, 16)
        Me.居合い斬りCheckBox.TabIndex = 5
        Me.居合い斬りCheckBox.Text = "居合い斬り"
        Me.居合い斬りCheckBox.UseVisualStyleBackColor = True
        '
        'かぶと割り刀系CheckBox
        '
        Me.かぶと割り刀系CheckBox.AutoSize = True
        Me.かぶと割り刀系CheckBox.Location = New System.Drawing.Point(6, 62)
        Me.かぶと割り刀系CheckBox.Name = "かぶと割り刀系CheckBox"
        Me.かぶと割り刀系CheckBox.Size = New System.Drawing.Size(72, 16)
        Me.かぶと割り刀系CheckBox.TabIndex = 2
        Me.かぶと割り刀系CheckBox.Text = "かぶと割り"
        Me.かぶと割り刀系CheckBox.UseVisualStyleBackColor = True
        '
        '構える刀系CheckBox
        '
        Me.構える刀系CheckBox.AutoSize = True
        Me.構える刀系CheckBox.Location = New System.Drawing.Point(6, 18)
        Me.構える刀系CheckBox.Name = "構える刀系CheckBox"
        Me.構える刀系CheckBox.Size = New System.Drawing.Size(54, 16)
        Me.構える刀系CheckBox.TabIndex = 0
        Me.構える刀系CheckBox.Text = "構える"
        Me.構える刀系CheckBox.UseVisualStyleBackColor = True
        '
        'ふみ込み斬り刀系CheckBox
        '
        Me.ふみ込み斬り刀系CheckBox.AutoSize = True
        Me.ふみ込み斬り刀系CheckBox.Location = New System.Drawing.Point(6, 84)
        Me.ふみ込み斬り刀系CheckBox.Name = "ふみ込み斬り刀系CheckBox"
        Me.ふみ込み斬り刀系CheckBox.Size = New System.Drawing.Size(88, 16)
        Me.ふみ込み斬り刀系CheckBox.TabIndex = 3
        Me.ふみ込み斬り刀系CheckBox.Text = "ふみ込み斬り"
        Me.ふみ込み斬り刀系CheckBox.UseVisualStyleBackColor = True
        '
        '電光石火刀系CheckBox
        '
        Me.電光石火刀系CheckBox.AutoSize = True
        Me.電光石火刀系CheckBox.Location = New System.Drawing.Point(6, 40)
        Me.電光石火刀系CheckBox.Name = "電光石火刀系CheckBox"
        Me.電光石火刀系CheckBox.Size = New System.Drawing.Size(72, 16)
        Me.電光石火刀系CheckBox.TabIndex = 1
        Me.電光石火刀系CheckBox.Text = "電光石火"
        Me.電光石火刀系CheckBox.UseVisualStyleBackColor = True
        '
        '剣系GroupBox
        '
        Me.剣系GroupBox.AutoSize = True
        Me.剣系GroupBox.Controls.Add(Me.なで斬り剣系CheckBox)
        Me.剣系GroupBox.Controls.Add(Me.なぎ払い剣系CheckBox)
        Me.剣系GroupBox.Controls.Add(Me.柄打ち剣系CheckBox)
        Me.剣系GroupBox.Controls.Add(Me.すね斬り剣系CheckBox)
        Me.剣系GroupBox.Controls.Add(Me.かぶと割り剣系CheckBox)
        Me.剣系GroupBox.Controls.Add(Me.構える剣系CheckBox)
        Me.剣系GroupBox.Controls.Add(Me.ふみ込み斬り剣系CheckBox)
        Me.剣系GroupBox.Controls.Add(Me.電光石火剣系CheckBox)
        Me.剣系GroupBox.Location = New System.Drawing.Point(112, 120)
        Me.剣系GroupBox.Name = "剣系GroupBox"
        Me.剣系GroupBox.Size = New System.Drawing.Size(100, 206)
        Me.剣系GroupBox.TabIndex = 2
        Me.剣系GroupBox.TabStop = False
        Me.剣系GroupBox.Text = "剣系"
        '
        'なで斬り剣系CheckBox
        '
        Me.なで斬り剣系CheckBox.AutoSize = True
        Me.なで斬り剣系CheckBox.Location = New System.Drawing.Point(5, 150)
        Me.なで斬り剣系CheckBox.Name = "なで斬り剣系CheckBox"
        Me.なで斬り剣系CheckBox.Size = New System.Drawing.Size(64, 16)
        Me.なで斬り剣系CheckBox.TabIndex = 6
        Me.なで斬り剣系CheckBox.Text = "なで斬り"
        Me.なで斬り剣系CheckBox.UseVisualStyleBackColor = True
        '
        'なぎ払い剣系CheckBox
        '
        Me.なぎ払い剣系CheckBox.AutoSize = True
        Me.なぎ払い剣系CheckBox.Location = New System.Drawing.Point(5, 106)
        Me.なぎ払い剣系CheckBox.Name = "なぎ払い剣系CheckBox"
        Me.なぎ払い剣系CheckBox.Size = New System.Drawing.Size(66, 16)
        Me.なぎ払い剣系CheckBox.TabIndex = 4
        Me.なぎ払い剣系CheckBox.Text = "なぎ払い"
        Me.なぎ払い剣系CheckBox.UseVisualStyleBackColor = True
        '
        '柄打ち剣系CheckBox
        '
        Me.柄打ち剣系CheckBox.AutoSize = True
        Me.柄打ち剣系CheckBox.Location = New System.Drawing.Point(5, 172)
        Me.柄打ち剣系CheckBox.Name = "柄打ち剣系CheckBox"
        Me.柄打ち剣系CheckBox.Size = New System.Drawing.Size(57, 16)
        Me.柄打ち剣系CheckBox.TabIndex = 7
        Me.柄打ち剣系CheckBox.Text = "柄打ち"
        Me.柄打ち剣系CheckBox.UseVisualStyleBackColor = True
        '
        'すね斬り剣系CheckBox
        '
        Me.すね斬り剣系CheckBox.AutoSize = True
        Me.すね斬り剣系CheckBox.Location = New System.Drawing.Point(5, 128)
        Me.すね斬り剣系CheckBox.Name = "すね斬り剣系CheckBox"
        Me.すね斬り剣系CheckBox.Size = New System.Drawing.Size(65, 16)
        Me.すね斬り剣系CheckBox.TabIndex = 5
        Me.すね斬り剣系CheckBox.Text = "すね斬り"
        Me.すね斬り剣系CheckBox.UseVisualStyleBackColor = True
        '
        'かぶと割り剣系CheckBox
        '
        Me.かぶと割り剣系CheckBox.AutoSize = True
        Me.かぶと割り剣系CheckBox.Location = New System.Drawing.Point(6, 62)
        Me.かぶと割り剣系CheckBox.Name = "かぶと割り剣系CheckBox"
        Me.かぶと割り剣系CheckBox.Size = New System.Drawing.Size(72, 16)
        Me.かぶと割り剣系CheckBox.TabIndex = 2
        Me.かぶと割り剣系CheckBox.Text = "かぶと割り"
        Me.かぶと割り剣系CheckBox.UseVisualStyleBackColor = True
        '
        '構える剣系CheckBox
        '
        Me.構える剣系CheckBox.AutoSize = True
        Me.構える剣系CheckBox.Location = New System.Drawing.Point(6, 18)
        Me.構える剣系CheckBox.Name = "構える剣系CheckBox"
        Me.構える剣系CheckBox.Size = New System.Drawing.Size(54, 16)
        Me.構える剣系CheckBox.TabIndex = 0
        Me.構える剣系CheckBox.Text = "構える"
        Me.構える剣系CheckBox.UseVisualStyleBackColor = True
        '
        'ふみ込み斬り剣系CheckBox
        '
        Me.ふみ込み斬り剣系CheckBox.AutoSize = True
        Me.ふみ込み斬り剣系CheckBox.Location = New System.Drawing.Point(6, 84)
        Me.ふみ込み斬り剣系CheckBox.Name = "ふみ込み斬り剣系CheckBox"
        Me.ふみ込み斬り剣系CheckBox.Size = New System.Drawing.Size(88, 16)
        Me.ふみ込み斬り剣系CheckBox.TabIndex = 3
        Me.ふみ込み斬り剣系CheckBox.Text = "ふみ込み斬り"
        Me.ふみ込み斬り剣系CheckBox.UseVisualStyleBackColor = True
        '
        '電光石火剣系CheckBox
        '
        Me.電光石火剣系CheckBox.AutoSize = True
        Me.電光石火剣系CheckBox.Location = New System.Drawing.Point(6, 40)
        Me.電光石火剣系CheckBox.Name = "電光石火剣系CheckBox"
        Me.電光石火剣系CheckBox.Size = New System.Drawing.Size(72, 16)
        Me.電光石火剣系CheckBox.TabIndex = 1
        Me.電光石火剣系CheckBox.Text = "電光石火"
        Me.電光石火剣系CheckBox.UseVisualStyleBackColor = True
        '
        'ナイフ系GroupBox
        '
        Me.ナイフ系GroupBox.AutoSize = True
        Me.ナイフ系GroupBox.Controls.Add(Me.柄打ちナイフ系CheckBox)
        Me.ナイフ系GroupBox.Controls.Add(Me.電光石火ナイフ系CheckBox)
        Me.ナイフ系GroupBox.Controls.Add(Me.すね斬りナイフ系CheckBox)
        Me.ナイフ系GroupBox.Location = New System.Drawing.Point(112, 18)
        Me.ナイフ系GroupBox.Name = "ナイフ系GroupBox"
        Me.ナイフ系GroupBox.Size = New System.Drawing.Size(100, 96)
        Me.ナイフ系GroupBox.TabIndex = 1
        Me.ナイフ系GroupBox.TabStop = False
        Me.ナイフ系GroupBox.Text = "ナイフ系"
        '
        '柄打ちナイフ系CheckBox
        '
        Me.柄打ちナイフ系CheckBox.AutoSize = True
        Me.柄打ちナイフ系CheckBox.Location = New System.Drawing.Point(6, 62)
        Me.柄打ちナイフ系CheckBox.Name = "柄打ちナイフ系CheckBox"
        Me.柄打ちナイフ系CheckBox.Size = New System.Drawing.Size(57, 16)
        Me.柄打ちナイフ系CheckBox.TabIndex = 2
        Me.柄打ちナイフ系CheckBox.Text = "柄打ち"
        Me.柄打ちナイフ系CheckBox.UseVisualStyleBackColor = True
        '
        '電光石火ナイフ系CheckBox
        '
        Me.電光石火ナイフ系CheckBox.AutoSize = True
        Me.電光石火ナイフ系CheckBox.Location = New System.Drawing.Point(6, 18)
        Me.電光石火ナイフ系CheckBox.Name = "電光石火ナイフ系CheckBox"
        Me.電光石火ナイフ系CheckBox.Size = New System.Drawing.Size(72, 16)
        Me.電光石火ナイフ系CheckBox.TabIndex = 0
        Me.電光石火ナイフ系CheckBox.Text = "電光石火"
        Me.電光石火ナイフ系CheckBox.UseVisualStyleBackColor = True
        '
        'すね斬りナイフ系CheckBox
        '
        Me.すね斬りナイフ系CheckBox.AutoSize = True
        Me.すね斬りナイフ系CheckBox.Location = New System.Drawing.Point(6, 40)
        Me.すね斬りナイフ系CheckBox.Name = "すね斬りナイフ系CheckBox"
        Me.すね斬りナイフ系CheckBox.Size = New System.Drawing.Size(65, 16)
        Me.すね斬りナイフ系CheckBox.TabIndex = 1
        Me.すね斬りナイフ系CheckBox.Text = "すね斬り"
        Me.すね斬りナイフ系CheckBox.UseVisualStyleBackColor = True
        '
        '格闘系GroupBox
        '
        Me.格闘系GroupBox.AutoSize = True
        Me.格闘系GroupBox.Controls.Add(Me.崩拳CheckBox)
        Me.格闘系GroupBox.Controls.Add(Me.乱舞CheckBox)
        Me.格闘系GroupBox.Controls.Add(Me.たんけいCheckBox)
        Me.格闘系GroupBox.Controls.Add(Me.ためるCheckBox)
        Me.格闘系GroupBox.Controls.Add(Me.ふい打ちCheckBox)
        Me.格闘系GroupBox.Controls.Add(Me.めいそうCheckBox)
        Me.格闘系GroupBox.Controls.Add(Me.体当りCheckBox)
        Me.格闘系GroupBox.Controls.Add(Me.とびげりCheckBox)
        Me.格闘系GroupBox.Controls.Add(Me.強打CheckBox)
        Me.格闘系GroupBox.Controls.Add(Me.回しげりCheckBox)
        Me.格闘系GroupBox.Controls.Add(Me.足払いCheckBox)
        Me.格闘系GroupBox.Location = New System.Drawing.Point(6, 18)
        Me.格闘系GroupBox.Name = "格闘系GroupBox"
        Me.格闘系GroupBox.Size = New System.Drawing.Size(100, 272)
        Me.格闘系GroupBox.TabIndex = 0
        Me.格闘系GroupBox.TabStop = False
        Me.格闘系GroupBox.Text = "格闘系"
        '
        '崩拳CheckBox
        '
        Me.崩拳CheckBox.AutoSize = True
        Me.崩拳CheckBox.Location = New System.Drawing.Point(6, 216)
        Me.崩拳CheckBox.Name = "崩拳CheckBox"
        Me.崩拳CheckBox.Size = New System.Drawing.Size(48, 16)
        Me.崩拳CheckBox.TabIndex = 9
        Me.崩拳CheckBox.Text = "崩拳"
        Me.崩拳CheckBox.UseVisualStyleBackColor = True
        '
        '乱舞CheckBox
        '
        Me.乱舞CheckBox.AutoSize = True
        Me.乱舞CheckBox.Location = New System.Drawing.Point(6, 238)
        Me.乱舞CheckBox.Name = "乱舞CheckBox"
        Me.乱舞CheckBox.Size = New System.Drawing.Size(48, 16)
        Me.乱舞CheckBox.TabIndex = 10
        Me.乱舞CheckBox.Text = "乱舞"
        Me.乱舞CheckBox.UseVisualStyleBackColor = True
        '
        'たんけいCheckBox
        '
        Me.たんけいCheckBox.AutoSize = True
        Me.たんけいCheckBox.Location = New System.Drawing.Point(6, 194)
        Me.たんけいCheckBox.Name = "たんけいCheckBox"
        Me.たんけいCheckBox.Size = New System.Drawing.Size(63, 16)
        Me.たんけいCheckBox.TabIndex = 8
        Me.たんけいCheckBox.Text = "たんけい"
        Me.たんけいCheckBox.UseVisualStyleBackColor = True
        '
        'ためるCheckBox
        '
        Me.ためるCheckBox.AutoSize = True
        Me.ためるCheckBox.Location = New System.Drawing.Point(6, 150)
        Me.ためるCheckBox.Name = "ためるCheckBox"
        Me.ためるCheckBox.Size = New System.Drawing.Size(52, 16)
        Me.ためるCheckBox.TabIndex = 6
        Me.ためるCheckBox.Text = "ためる"
        Me.ためるCheckBox.UseVisualStyleBackColor = True
        '
        'ふい打ちCheckBox
        '
        Me.ふい打ちCheckBox.AutoSize = True
        Me.ふい打ちCheckBox.Location = New System.Drawing.Point(6, 106)
        Me.ふい打ちCheckBox.Name = "ふい打ちCheckBox"
        Me.ふい打ちCheckBox.Size = New System.Drawing.Size(65, 16)
        Me.ふい打ちCheckBox.TabIndex = 4
        Me.ふい打ちCheckBox.Text = "ふい打ち"
        Me.ふい打ちCheckBox.UseVisualStyleBackColor = True
        '
        'めいそうCheckBox
        '
        Me.めいそうCheckBox.AutoSize = True
        Me.めいそうCheckBox.Location = New System.Drawing.Point(6, 172)
        Me.めいそうCheckBox.Name = "めいそうCheckBox"
        Me.めいそうCheckBox.Size = New System.Drawing.Size(60, 16)
        Me.めいそうCheckBox.TabIndex = 7
        Me.めいそうCheckBox.Text = "めいそう"
        Me.めいそうCheckBox.UseVisualStyleBackColor = True
        '
        '体当りCheckBox
        '
        Me.体当りCheckBox.AutoSize = True
        Me.体当りCheckBox.Location = New System.Drawing.Point(6, 128)
        Me.体当りCheckBox.Name = "体当りCheckBox"
        Me.体当りCheckBox.Size = New System.Drawing.Size(56, 16)
        Me.体当りCheckBox.TabIndex = 5
        Me.体当りCheckBox.Text = "体当り"
        Me.体当りCheckBox.UseVisualStyleBackColor = True
        '
        'とびげりCheckBox
        '
        Me.とびげりCheckBox.AutoSize = True
        Me.とびげりCheckBox.Location = New System.Drawing.Point(6, 62)
        Me.とびげりCheckBox.Name = "とびげりCheckBox"
        Me.とびげりCheckBox.Size = New System.Drawing.Size(60, 16)
        Me.とびげりCheckBox.TabIndex = 2
        Me.とびげりCheckBox.Text = "とびげり"
        Me.とびげりCheckBox.UseVisualStyleBackColor = True
        '
        '強打CheckBox
        '
        Me.強打CheckBox.AutoSize = True
        Me.強打CheckBox.Location = New System.Drawing.Point(6, 18)
        Me.強打CheckBox.Name = "強打CheckBox"
        Me.強打CheckBox.Size = New System.Drawing.Size(48, 16)
        Me.強打CheckBox.TabIndex = 0
        Me.強打CheckBox.Text = "強打"
        Me.強打CheckBox.UseVisualStyleBackColor = True
        '
        '回しげりCheckBox
        '
        Me.回しげりCheckBox.AutoSize = True
        Me.回しげりCheckBox.Location = New System.Drawing.Point(6, 84)
        Me.回しげりCheckBox.Name = "回しげりCheckBox"
        Me.回しげりCheckBox.Size = New System.Drawing.Size(63, 16)
        Me.回しげりCheckBox.TabIndex = 3
        Me.回しげりCheckBox.Text = "回しげり"
        Me.回しげりCheckBox.UseVisualStyleBackColor = True
        '
        '足払いCheckBox
        '
        Me.足払いCheckBox.AutoSize = True
        Me.足払いCheckBox.Location = New System.Drawing.Point(6, 40)
        Me.足払いCheckBox.Name = "足払いCheckBox"
        Me.足払いCheckBox.Size = New System.Drawing.Size(58, 16)
        Me.足払いCheckBox.TabIndex = 1
        Me.足払いCheckBox.Text = "足払い"
        Me.足払いCheckBox.UseVisualStyleBackColor = True
        '
        'クオリティGroupBox
        '
        Me.クオリティGroupBox.AutoSize = True
        Me.クオリティGroupBox.Controls.Add(Me.MPCheckBox)
        Me.クオリティGroupBox.Controls.Add(Me.HQCheckBox)
        Me.クオリティGroupBox.Controls.Add(Me.普通CheckBox)
        Me.クオリティGroupBox.Location = New System.Drawing.Point(213, 64)
        Me.クオリティGroupBox.Name = "クオリティGroupBox"
        Me.クオリティGroupBox.Size = New System.Drawing.Size(152, 52)
        Me.クオリティGroupBox.TabIndex = 6
        Me.クオリティGroupBox.TabStop = False
        Me.クオリティGroupBox.Text = "クオリティ"
        '
        'MPCheckBox
        '
        Me.MPCheckBox.AutoSize = True
        Me.MPCheckBox.Checked = True
        Me.MPCheckBox.CheckState = System.Windows.Forms.CheckState.Checked
        Me.MPCheckBox.Location = New System.Drawing.Point(106, 18)
        Me.MPCheckBox.Name = "MPCheckBox"
        Me.MPCheckBox.Size = New System.Drawing.Size(40, 16)
        Me.MPCheckBox.TabIndex = 2
        Me.MPCheckBox.Text = "MP"
        Me.MPCheckBox.UseVisualStyleBackColor = True
        '
        'HQCheckBox
        '
        Me.HQCheckBox.AutoSize = True
        Me.HQCheckBox.Location = New System.Drawing.Point(60, 18)
        Me.HQCheckBox.Name = "HQCheckBox"
        Me.HQCheckBox.Size = New System.Drawing.Size(40, 16)
        Me.HQCheckBox.TabIndex = 1
        Me.HQCheckBox.Text = "HQ"
        Me.HQCheckBox.UseVisualStyleBackColor = True
        '
        '普通CheckBox
        '
        Me.普通CheckBox.AutoSize = True
        Me.普通CheckBox.Location = New System.Drawing.Point(6, 18)
        Me.普通CheckBox.Name = "普通CheckBox"
        Me.普通CheckBox.Size = New System.Drawing.Size(48, 16)
        Me.普通CheckBox.TabIndex = 0
        Me.普通CheckBox.Text = "普通"
        Me.普通CheckBox.UseVisualStyleBackColor = True
        '
        '指定検索RadioButton
        '
        Me.指定検索RadioButton.AutoSize = True
        Me.指定検索RadioButton.Location = New System.Drawing.Point(12, 37)
        Me.指定検索RadioButton.Name = "指定検索RadioButton"
        Me.指定検索RadioButton.Size = New System.Drawing.Size(71, 16)
        Me.指定検索RadioButton.TabIndex = 19
        Me.指定検索RadioButton.Text = "指定検索"
        Me.指定検索RadioButton.UseVisualStyleBackColor = True
        '
        '指定検索からLabel
        '
        Me.指定検索からLabel.AutoSize = True
        Me.指定検索からLabel.Location = New System.Drawing.Point(298, 39)
        Me.指定検索からLabel.Margin = New System.Windows.Forms.Padding(1, 0, 1, 0)
        Me.指定検索からLabel.Name = "指定検索からLabel"
        Me.指定検索からLabel.Size = New System.Drawing.Size(17, 12)
        Me.指定検索からLabel.TabIndex = 22
        Me.指定検索からLabel.Text = "～"
        '
        '指定検索乱数範囲下限TextBox
        '
        Me.指定検索乱数範囲下限TextBox.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.指定検索乱数範囲下限TextBox.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.指定検索乱数範囲下限TextBox.Location = New System.Drawing.Point(184, 36)
        Me.指定検索乱数範囲下限TextBox.MaxLength = 16
        Me.指定検索乱数範囲下限TextBox.Name = "指定検索乱数範囲下限TextBox"
        Me.指定検索乱数範囲下限TextBox.Size = New System.Drawing.Size(110, 19)
        Me.指定検索乱数範囲下限TextBox.TabIndex = 21
        Me.指定検索乱数範囲下限TextBox.Text = "0"
        Me.指定検索乱数範囲下限TextBox.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        '指定検索乱数範囲上限TextBox
        '
        Me.指定検索乱数範囲上限TextBox.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.指定検索乱数範囲上限TextBox.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.指定検索乱数範囲上限TextBox.Location = New System.Drawing.Point(319, 36)
        Me.指定検索乱数範囲上限TextBox.MaxLength = 16
        Me.指定検索乱数範囲上限TextBox.Name = "指定検索乱数範囲上限TextBox"
        Me.指定検索乱数範囲上限TextBox.Size = New System.Drawing.Size(110, 19)
        Me.指定検索乱数範囲上限TextBox.TabIndex = 23
        Me.指定検索乱数範囲上限TextBox.Text = "147AE147AE14757"
        Me.指定検索乱数範囲上限TextBox.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        '指定検索検索乱数範囲Label
        '
        Me.指定検索検索乱数範囲Label.AutoSize = True
        Me.指定検索検索乱数範囲Label.Location = New System.Drawing.Point(101, 39)
        Me.指定検索検索乱数範囲Label.Name = "指定検索検索乱数範囲Label"
        Me.指定検索検索乱数範囲Label.Size = New System.Drawing.Size(77, 12)
        Me.指定検索検索乱数範囲Label.TabIndex = 20
        Me.指定検索検索乱数範囲Label.Text = "検索乱数範囲"
        '
        '初期装備検索RadioButton
        '
        Me.初期装備検索RadioButton.AutoSize = True
        Me.初期装備検索RadioButton.Location = New System.Drawing.Point(12, 84)
        Me.初期装備検索RadioButton.Name = "初期装備検索RadioButton"
        Me.初期装備検索RadioButton.Size = New System.Drawing.Size(95, 16)
        Me.初期装備検索RadioButton.TabIndex = 25
        Me.初期装備検索RadioButton.Text = "初期装備検索"
        Me.初期装備検索RadioButton.UseVisualStyleBackColor = True
        '
        '爆弾教本ComboBox
        '
        Me.爆弾教本ComboBox.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.SuggestAppend
        Me.爆弾教本ComboBox.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.ListItems
        Me.爆弾教本ComboBox.DropDownWidth = 60
        Me.爆弾教本ComboBox.FormattingEnabled = True
        Me.爆弾教本ComboBox.ItemHeight = 12
        Me.爆弾教本ComboBox.Items.AddRange(New Object() {"MPのみ", "HQ以上", "普通以上"})
        Me.爆弾教本ComboBox.Location = New System.Drawing.Point(833, 83)
        Me.爆弾教本ComboBox.MaxDropDownItems = 45
        Me.爆弾教本ComboBox.MaxLength = 3
        Me.爆弾教本ComboBox.Name = "爆弾教本ComboBox"
        Me.爆弾教本ComboBox.Size = New System.Drawing.Size(80, 20)
        Me.爆弾教本ComboBox.TabIndex = 44
        Me.爆弾教本ComboBox.Text = "MPのみ"
        '
        '爆弾教本Label
        '
        Me.爆弾教本Label.AutoSize = True
        Me.爆弾教本Label.Location = New System.Drawing.Point(774, 86)
        Me.爆弾教本Label.Name = "爆弾教本Label"
        Me.爆弾教本Label.Size = New System.Drawing.Size(53, 12)
        Me.爆弾教本Label.TabIndex = 43
        Me.爆弾教本Label.Text = "爆弾教本"
        '
        'カレーなべLabel
        '
        Me.カレーなべLabel.AutoSize = True
        Me.カレーなべLabel.Location = New System.Drawing.Point(919, 86)
        Me.カレーなべLabel.Name = "カレーなべLabel"
        Me.カレーなべLabel.Size = New System.Drawing.Size(53, 12)
        Me.カレーなべLabel.TabIndex = 45
        Me.カレーなべLabel.Text = "カレーなべ"
        '
        'カレーなべComboBox
        '
        Me.カレーなべComboBox.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.SuggestAppend
        Me.カレーなべComboBox.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.ListItems
        Me.カレーなべComboBox.DropDownWidth = 60
        Me.カレーなべComboBox.FormattingEnabled = True
        Me.カレーなべComboBox.ItemHeight = 12
        Me.カレーなべComboBox.Items.AddRange(New Object() {"MPのみ", "HQ以上", "普通以上"})
        Me.カレーなべComboBox.Location = New System.Drawing.Point(978, 83)
        Me.カレーなべComboBox.MaxDropDownItems = 45
        Me.カレーなべComboBox.MaxLength = 3
        Me.カレーなべComboBox.Name = "カレーなべComboBox"
        Me.カレーなべComboBox.Size = New System.Drawing.Size(80, 20)
        Me.カレーなべComboBox.TabIndex = 46
        Me.カレーなべComboBox.Text = "MPのみ"
        '
        '救急キットLabel
        '
        Me.救急キットLabel.AutoSize = True
        Me.救急キットLabel.Location = New System.Drawing.Point(1064, 86)
        Me.救急キットLabel.Name = "救急キットLabel"
        Me.救急キットLabel.Size = New System.Drawing.Size(54, 12)
        Me.救急キットLabel.TabIndex = 47
        Me.救急キットLabel.Text = "救急キット"
        '
        '救急キットComboBox
        '
        Me.救急キットComboBox.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.SuggestAppend
        Me.救急キットComboBox.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.ListItems
        Me.救急キットComboBox.DropDownWidth = 60
        Me.救急キットComboBox.FormattingEnabled = True
        Me.救急キットComboBox.ItemHeight = 12
        Me.救急キットComboBox.Items.AddRange(New Object() {"MPのみ", "HQ以上", "普通以上"})
        Me.救急キットComboBox.Location = New System.Drawing.Point(1124, 83)
        Me.救急キットComboBox.MaxDropDownItems = 45
        Me.救急キットComboBox.MaxLength = 3
        Me.救急キットComboBox.Name = "救急キットComboBox"
        Me.救急キットComboBox.Size = New System.Drawing.Size(80, 20)
        Me.救急キットComboBox.TabIndex = 48
        Me.救急キットComboBox.Text = "MPのみ"
        '
        'ツール本体
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1234, 689)
        Me.Controls.Add(Me.救急キットLabel)
        Me.Controls.Add(Me.救急キットComboBox)
        Me.Controls.Add(Me.カレーなべLabel)
        Me.Controls.Add(Me.カレーなべComboBox)
        Me.Controls.Add(Me.爆弾教本Label)
        Me.Controls.Add(Me.爆弾教本ComboBox)
        Me.Controls.Add(Me.初期装備検索RadioButton)
        Me.Controls.Add(Me.指定検索検索乱数範囲Label)
        Me.Controls.Add(Me.指定検索乱数範囲上限TextBox)
        Me.Controls.Add(Me.指定検索乱数範囲下限TextBox)
        Me.Controls.Add(Me.指定検索からLabel)
        Me.Controls.Add(Me.指定検索RadioButton)
        Me.Controls.Add(Me.検索条件GroupBox)
        Me.Controls.Add(Me.検索結果表示TextBox)
        Me.Controls.Add(Me.詳細検索RadioButton)
        Me.Controls.Add(Me.乱数検索Button)
        Me.Controls.Add(Me.詳細検索終了時NumericUpDown)
        Me.Controls.Add(Me.詳細検索終了秒NumericUpDown)
        Me.Controls.Add(Me.詳細検索終了分NumericUpDown)
        Me.Controls.Add(Me.詳細検索終了時Label)
        Me.Controls.Add(Me.詳細検索終了分Label)
        Me.Controls.Add(Me.詳細検索終了秒Label)
        Me.Controls.Add(Me.詳細検索開始時Label)
        Me.Controls.Add(Me.リセットButton)
        Me.Controls.Add(Me.処理状況表示Label)
        Me.Controls.Add(Me.処理状況Label)
        Me.Controls.Add(Me.名前3ComboBox)
        Me.Controls.Add(Me.名前3Label)
        Me.Controls.Add(Me.名前2ComboBox)
        Me.Controls.Add(Me.名前2Label)
        Me.Controls.Add(Me.名前1ComboBox)
        Me.Controls.Add(Me.名前1Label)
        Me.Controls.Add(Me.命名順検索CheckBox)
        Me.Controls.Add(Me.検索結果Label)
        Me.Controls.Add(Me.乱数列検索乱数範囲上限NumericUpDown)
        Me.Controls.Add(Me.乱数列検索からLabel)
        Me.Controls.Add(Me.乱数列検索乱数範囲Label)
        Me.Controls.Add(Me.乱数列検索乱数範囲下限NumericUpDown)
        Me.Controls.Add(Me.乱数列検索検索時刻Label)
        Me.Controls.Add(Me.乱数列検索時NumericUpDown)
        Me.Controls.Add(Me.乱数列検索秒NumericUpDown)
        Me.Controls.Add(Me.乱数列検索分NumericUpDown)
        Me.Controls.Add(Me.乱数列検索時Label)
        Me.Controls.Add(Me.乱数列検索分Label)
        Me.Controls.Add(Me.乱数列表示秒Label)
        Me.Controls.Add(Me.乱数列検索RadioButton)
        Me.Controls.Add(Me.詳細検索開始時NumericUpDown)
        Me.Controls.Add(Me.詳細検索開始分Label)
        Me.Controls.Add(Me.詳細検索開始秒Label)
        Me.Controls.Add(Me.詳細検索開始分NumericUpDown)
        Me.Controls.Add(Me.詳細検索検索時刻Label)
        Me.Controls.Add(Me.詳細検索オフセットLabel)
        Me.Controls.Add(Me.詳細検索乱数消費Label)
        Me.Controls.Add(Me.詳細検索オフセットNumericUpDown)
        Me.Controls.Add(Me.詳細検索乱数消費NumericUpDown)
        Me.Controls.Add(Me.詳細検索開始秒NumericUpDown)
        Me.Controls.Add(Me.設定読込Button)
        Me.Controls.Add(Me.設定保存Button)
        Me.MaximumSize = New System.Drawing.Size(1250, 728)
        Me.MinimumSize = New System.Drawing.Size(1250, 728)
        Me.Name = "ツール本体"
        Me.Text = "パワポケ11裏合成用乱数ツール - Ver.0.0.0.0"
        CType(Me.詳細検索終了時NumericUpDown, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.詳細検索終了秒NumericUpDown, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.詳細検索終了分NumericUpDown, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.乱数列検索乱数範囲上限NumericUpDown, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.乱数列検索乱数範囲下限NumericUpDown, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.乱数列検索時NumericUpDown, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.乱数列検索秒NumericUpDown, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.乱数列検索分NumericUpDown, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.詳細検索開始時NumericUpDown, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.詳細検索開始分NumericUpDown, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.詳細検索オフセットNumericUpDown, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.詳細検索乱数消費NumericUpDown, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.詳細検索開始秒NumericUpDown, System.ComponentModel.ISupportInitialize).EndInit()
        Me.検索条件GroupBox.ResumeLayout(False)
        Me.検索条件GroupBox.PerformLayout()
        CType(Me.合成レベルNumericUpDown, System.ComponentModel.ISupportInitialize).EndInit()
        Me.武器基本性能GroupBox.ResumeLayout(False)
        Me.武器基本性能GroupBox.PerformLayout()
        CType(Me.消費SP上限NumericUpDown, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.消費SP下限NumericUpDown, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.命中上限NumericUpDown, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.命中下限NumericUpDown, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.攻撃力Ave上限NumericUpDown, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.攻撃力Ave下限NumericUpDown, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabControl1.ResumeLayout(False)
        Me.TabPage1.ResumeLayout(False)
        Me.TabPage1.PerformLayout()
        Me.お気に入りGroupBox.ResumeLayout(False)
        Me.お気に入りGroupBox.PerformLayout()
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox2.PerformLayout()
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.耐性GroupBox.ResumeLayout(False)
        Me.耐性GroupBox.PerformLayout()
        CType(Me.各耐性上昇幅の閾値NumericUpDown, System.ComponentModel.ISupportInitialize).EndInit()
        Me.属性GroupBox.ResumeLayout(False)
        Me.属性GroupBox.PerformLayout()
        Me.付加ステータスGroupBox.ResumeLayout(False)
        Me.付加ステータスGroupBox.PerformLayout()
        CType(Me.各ステータス上昇幅の閾値NumericUpDown, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabPage2.ResumeLayout(False)
        Me.TabPage2.PerformLayout()
        Me.スキルGroupBox.ResumeLayout(False)
        Me.スキルGroupBox.PerformLayout()
        CType(Me.各スキル上昇幅の閾値NumericUpDown, System.ComponentModel.ISupportInitialize).EndInit()
        Me.それ以外GroupBox.ResumeLayout(False)
        Me.それ以外GroupBox.PerformLayout()
        Me.刀剣GroupBox.ResumeLayout(False)
        Me.刀剣GroupBox.PerformLayout()
        Me.ハンドガンGroupBox.ResumeLayout(False)
        Me.ハンドガンGroupBox.PerformLayout()
        Me.ライフルGroupBox.ResumeLayout(False)
        Me.ライフルGroupBox.PerformLayout()
        Me.キャノンGroupBox.ResumeLayout(False)
        Me.キャノンGroupBox.PerformLayout()
        Me.TabPage3.ResumeLayout(False)
        Me.TabPage3.PerformLayout()
        Me.コマンドGroupBox.ResumeLayout(False)
        Me.コマンドGroupBox.PerformLayout()
        Me.マシンガン系GroupBox.ResumeLayout(False)
        Me.マシンガン系GroupBox.PerformLayout()
        Me.ブラスター系GroupBox.ResumeLayout(False)
        Me.ブラスター系GroupBox.PerformLayout()
        Me.ライフル系GroupBox.ResumeLayout(False)
        Me.ライフル系GroupBox.PerformLayout()
        Me.ショットガン系GroupBox.ResumeLayout(False)
        Me.ショットガン系GroupBox.PerformLayout()
        Me.サブマシンガン系GroupBox.ResumeLayout(False)
        Me.サブマシンガン系GroupBox.PerformLayout()
        Me.ハンドガン系GroupBox.ResumeLayout(False)
        Me.ハンドガン系GroupBox.PerformLayout()
        Me.刀系GroupBox.ResumeLayout(False)
        Me.刀系GroupBox.PerformLayout()
        Me.剣系GroupBox.ResumeLayout(False)
        Me.剣系GroupBox.PerformLayout()
        Me.ナイフ系GroupBox.ResumeLayout(False)
        Me.ナイフ系GroupBox.PerformLayout()
        Me.格闘系GroupBox.ResumeLayout(False)
        Me.格闘系GroupBox.PerformLayout()
        Me.クオリティGroupBox.ResumeLayout(False)
        Me.クオリティGroupBox.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

End Class
