Partial Class mFrmMT1001
    Inherits System.Windows.Forms.Form

    'メモ: 以下のプロシージャは Windows フォーム デザイナで必要です。
    'Windows フォーム デザイナを使用して変更できます。  
    'コード エディタを使って変更しないでください。
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart3()
        Me.txt自由１.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txt自由１.HideSelection = False
        Me.txt自由１.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.txt自由１.Location = New System.Drawing.Point(665, 72)
        Me.txt自由１.MaxLength = 4
        Me.txt自由１.Name = "txt自由１"
        Me.txt自由１.NnsCharMode = NnsTextBox.NnsTextBox.CHAR_MODE.デフォルト
        Me.txt自由１.NnsDecimal = 0
        Me.txt自由１.NnsDefault = ""
        Me.txt自由１.NnsErrValue = False
        Me.txt自由１.NnsExitCheck = True
        Me.txt自由１.NnsFormat = "#0"
        Me.txt自由１.NnsMaxByte = 4
        Me.txt自由１.NnsMaxValue = New Decimal(New Integer() {9999, 0, 0, 0})
        Me.txt自由１.NnsMinValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.txt自由１.NnsMode = NnsTextBox.NnsTextBox.USE_MODE.数値
        Me.txt自由１.NnsMsg = "入力は 0-9999 です。"
        Me.txt自由１.NnsNextFocus = False
        Me.txt自由１.NnsOnlyChar = ""
        Me.txt自由１.NnsSelAll = True
        Me.txt自由１.Nnsﾏｲﾅｽ = False
        Me.txt自由１.Size = New System.Drawing.Size(90, 22)
        Me.txt自由１.TabIndex = 52
        Me.txt自由１.Tag = "33"
        Me.txt自由１.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtランク
        '
        Me.txtランク.Anchor = System.Windows.Forms.AnchorStyles.Right
        Me.txtランク.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txtランク.HideSelection = False
        Me.txtランク.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.txtランク.Location = New System.Drawing.Point(234, 229)
        Me.txtランク.MaxLength = 2
        Me.txtランク.Name = "txtランク"
        Me.txtランク.NnsCharMode = NnsTextBox.NnsTextBox.CHAR_MODE.デフォルト
        Me.txtランク.NnsDecimal = 0
        Me.txtランク.NnsDefault = ""
        Me.txtランク.NnsErrValue = False
        Me.txtランク.NnsExitCheck = True
        Me.txtランク.NnsFormat = "#0"
        Me.txtランク.NnsMaxByte = 2
        Me.txtランク.NnsMaxValue = New Decimal(New Integer() {99, 0, 0, 0})
        Me.txtランク.NnsMinValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.txtランク.NnsMode = NnsTextBox.NnsTextBox.USE_MODE.数値
        Me.txtランク.NnsMsg = "入力は 0-99 です。"
        Me.txtランク.NnsNextFocus = False
        Me.txtランク.NnsOnlyChar = ""
        Me.txtランク.NnsSelAll = True
        Me.txtランク.Nnsﾏｲﾅｽ = False
        Me.txtランク.Size = New System.Drawing.Size(80, 22)
        Me.txtランク.TabIndex = 51
        Me.txtランク.Tag = "32"
        Me.txtランク.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txt地区
        '
        Me.txt地区.AcceptsReturn = True
        Me.txt地区.Anchor = System.Windows.Forms.AnchorStyles.Right
        Me.txt地区.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txt地区.HideSelection = False
        Me.txt地区.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.txt地区.Location = New System.Drawing.Point(234, 201)
        Me.txt地区.MaxLength = 5
        Me.txt地区.Name = "txt地区"
        Me.txt地区.NnsCharMode = NnsTextBox.NnsTextBox.CHAR_MODE.デフォルト
        Me.txt地区.NnsDecimal = 0
        Me.txt地区.NnsDefault = ""
        Me.txt地区.NnsErrValue = False
        Me.txt地区.NnsExitCheck = True
        Me.txt地区.NnsFormat = "#0"
        Me.txt地区.NnsMaxByte = 5
        Me.txt地区.NnsMaxValue = New Decimal(New Integer() {99999, 0, 0, 0})
        Me.txt地区.NnsMinValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.txt地区.NnsMode = NnsTextBox.NnsTextBox.USE_MODE.数値
        Me.txt地区.NnsMsg = "入力は 0-99999 です。"
        Me.txt地区.NnsNextFocus = False
        Me.txt地区.NnsOnlyChar = ""
        Me.txt地区.NnsSelAll = True
        Me.txt地区.Nnsﾏｲﾅｽ = False
        Me.txt地区.Size = New System.Drawing.Size(80, 22)
        Me.txt地区.TabIndex = 50
        Me.txt地区.Tag = "31"
        Me.txt地区.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txt結婚
        '
        Me.txt結婚.AcceptsReturn = True
        Me.txt結婚.Anchor = System.Windows.Forms.AnchorStyles.Right
        Me.txt結婚.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txt結婚.HideSelection = False
        Me.txt結婚.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.txt結婚.Location = New System.Drawing.Point(234, 136)
        Me.txt結婚.MaxLength = 1
        Me.txt結婚.Name = "txt結婚"
        Me.txt結婚.NnsCharMode = NnsTextBox.NnsTextBox.CHAR_MODE.デフォルト
        Me.txt結婚.NnsDecimal = 0
        Me.txt結婚.NnsDefault = ""
        Me.txt結婚.NnsErrValue = False
        Me.txt結婚.NnsExitCheck = True
        Me.txt結婚.NnsFormat = "0"
        Me.txt結婚.NnsMaxByte = 1
        Me.txt結婚.NnsMaxValue = New Decimal(New Integer() {2, 0, 0, 0})
        Me.txt結婚.NnsMinValue = New Decimal(New Integer() {1, 0, 0, 0})
        Me.txt結婚.NnsMode = NnsTextBox.NnsTextBox.USE_MODE.数値
        Me.txt結婚.NnsMsg = "入力は 1：既婚 2：未婚 です。"
        Me.txt結婚.NnsNextFocus = False
        Me.txt結婚.NnsOnlyChar = ""
        Me.txt結婚.NnsSelAll = True
        Me.txt結婚.Nnsﾏｲﾅｽ = False
        Me.txt結婚.Size = New System.Drawing.Size(21, 22)
        Me.txt結婚.TabIndex = 49
        Me.txt結婚.Tag = "29"
        Me.txt結婚.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txt性別
        '
        Me.txt性別.AcceptsReturn = True
        Me.txt性別.Anchor = System.Windows.Forms.AnchorStyles.Right
        Me.txt性別.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txt性別.HideSelection = False
        Me.txt性別.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.txt性別.Location = New System.Drawing.Point(234, 103)
        Me.txt性別.MaxLength = 1
        Me.txt性別.Name = "txt性別"
        Me.txt性別.NnsCharMode = NnsTextBox.NnsTextBox.CHAR_MODE.デフォルト
        Me.txt性別.NnsDecimal = 0
        Me.txt性別.NnsDefault = ""
        Me.txt性別.NnsErrValue = False
        Me.txt性別.NnsExitCheck = True
        Me.txt性別.NnsFormat = "0"
        Me.txt性別.NnsMaxByte = 1
        Me.txt性別.NnsMaxValue = New Decimal(New Integer() {2, 0, 0, 0})
        Me.txt性別.NnsMinValue = New Decimal(New Integer() {1, 0, 0, 0})
        Me.txt性別.NnsMode = NnsTextBox.NnsTextBox.USE_MODE.数値
        Me.txt性別.NnsMsg = "入力は 1：女性、2：男性 です。"
        Me.txt性別.NnsNextFocus = False
        Me.txt性別.NnsOnlyChar = ""
        Me.txt性別.NnsSelAll = True
        Me.txt性別.Nnsﾏｲﾅｽ = False
        Me.txt性別.Size = New System.Drawing.Size(21, 22)
        Me.txt性別.TabIndex = 48
        Me.txt性別.Tag = "28"
        Me.txt性別.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txt生年月日
        '
        Me.txt生年月日.AcceptsReturn = True
        Me.txt生年月日.Anchor = System.Windows.Forms.AnchorStyles.Right
        Me.txt生年月日.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txt生年月日.HideSelection = False
        Me.txt生年月日.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.txt生年月日.Location = New System.Drawing.Point(234, 72)
        Me.txt生年月日.MaxLength = 10
        Me.txt生年月日.Name = "txt生年月日"
        Me.txt生年月日.NnsCharMode = NnsTextBox.NnsTextBox.CHAR_MODE.デフォルト
        Me.txt生年月日.NnsDecimal = 0
        Me.txt生年月日.NnsDefault = ""
        Me.txt生年月日.NnsErrValue = False
        Me.txt生年月日.NnsExitCheck = True
        Me.txt生年月日.NnsFormat = "0000/00/00"
        Me.txt生年月日.NnsMaxByte = 10
        Me.txt生年月日.NnsMaxValue = New Decimal(New Integer() {99999999, 0, 0, 0})
        Me.txt生年月日.NnsMinValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.txt生年月日.NnsMode = NnsTextBox.NnsTextBox.USE_MODE.日付
        Me.txt生年月日.NnsMsg = "入力は日付です。"
        Me.txt生年月日.NnsNextFocus = False
        Me.txt生年月日.NnsOnlyChar = ""
        Me.txt生年月日.NnsSelAll = True
        Me.txt生年月日.Nnsﾏｲﾅｽ = False
        Me.txt生年月日.Size = New System.Drawing.Size(90, 22)
        Me.txt生年月日.TabIndex = 47
        Me.txt生年月日.Tag = "27"
        Me.txt生年月日.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'lbl自由１
        '
        Me.lbl自由１.BackColor = System.Drawing.Color.Transparent
        Me.lbl自由１.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lbl自由１.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl自由１.Location = New System.Drawing.Point(507, 71)
        Me.lbl自由１.Name = "lbl自由１"
        Me.lbl自由１.Size = New System.Drawing.Size(152, 22)
        Me.lbl自由１.TabIndex = 63
        Me.lbl自由１.Text = "自由区分－１ :"
        Me.lbl自由１.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblランク
        '
        Me.lblランク.BackColor = System.Drawing.Color.Transparent
        Me.lblランク.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblランク.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblランク.Location = New System.Drawing.Point(76, 231)
        Me.lblランク.Name = "lblランク"
        Me.lblランク.Size = New System.Drawing.Size(152, 22)
        Me.lblランク.TabIndex = 62
        Me.lblランク.Text = "ランク :"
        Me.lblランク.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lbl地区
        '
        Me.lbl地区.BackColor = System.Drawing.Color.Transparent
        Me.lbl地区.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lbl地区.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl地区.Location = New System.Drawing.Point(76, 200)
        Me.lbl地区.Name = "lbl地区"
        Me.lbl地区.Size = New System.Drawing.Size(152, 22)
        Me.lbl地区.TabIndex = 61
        Me.lbl地区.Text = "地区 :"
        Me.lbl地区.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lbl結婚
        '
        Me.lbl結婚.BackColor = System.Drawing.Color.Transparent
        Me.lbl結婚.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lbl結婚.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl結婚.Location = New System.Drawing.Point(76, 135)
        Me.lbl結婚.Name = "lbl結婚"
        Me.lbl結婚.Size = New System.Drawing.Size(152, 22)
        Me.lbl結婚.TabIndex = 60
        Me.lbl結婚.Text = "結婚 :"
        Me.lbl結婚.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lbl性別
        '
        Me.lbl性別.BackColor = System.Drawing.Color.Transparent
        Me.lbl性別.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lbl性別.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl性別.Location = New System.Drawing.Point(76, 103)
        Me.lbl性別.Name = "lbl性別"
        Me.lbl性別.Size = New System.Drawing.Size(152, 22)
        Me.lbl性別.TabIndex = 59
        Me.lbl性別.Text = "性別 :"
        Me.lbl性別.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lbl生年月日
        '
        Me.lbl生年月日.BackColor = System.Drawing.Color.Transparent
        Me.lbl生年月日.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lbl生年月日.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl生年月日.Location = New System.Drawing.Point(76, 71)
        Me.lbl生年月日.Name = "lbl生年月日"
        Me.lbl生年月日.Size = New System.Drawing.Size(152, 22)
        Me.lbl生年月日.TabIndex = 58
        Me.lbl生年月日.Text = "生年月日 :"
        Me.lbl生年月日.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lbl顧客名属性
        '
        Me.lbl顧客名属性.BackColor = System.Drawing.Color.Transparent
        Me.lbl顧客名属性.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lbl顧客名属性.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl顧客名属性.Location = New System.Drawing.Point(41, 17)
        Me.lbl顧客名属性.Name = "lbl顧客名属性"
        Me.lbl顧客名属性.Size = New System.Drawing.Size(152, 22)
        Me.lbl顧客名属性.TabIndex = 0
        Me.lbl顧客名属性.Text = "顧客名 :"
        Me.lbl顧客名属性.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'tab売掛
        '
        Me.tab売掛.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.tab売掛.Controls.Add(Me.lbl売掛親名)
        Me.tab売掛.Controls.Add(Me.txtサイト４)
        Me.tab売掛.Controls.Add(Me.txtサイト３)
        Me.tab売掛.Controls.Add(Me.txtサイト２)
        Me.tab売掛.Controls.Add(Me.txt締日４)
        Me.tab売掛.Controls.Add(Me.txt締日３)
        Me.tab売掛.Controls.Add(Me.txt締日２)
        Me.tab売掛.Controls.Add(Me.lblタイトル４)
        Me.tab売掛.Controls.Add(Me.lblタイトル３)
        Me.tab売掛.Controls.Add(Me.lblタイトル２)
        Me.tab売掛.Controls.Add(Me.lblタイトル１)
        Me.tab売掛.Controls.Add(Me.lblタイトル０)
        Me.tab売掛.Controls.Add(Me.txtサイト１)
        Me.tab売掛.Controls.Add(Me.lblサイト)
        Me.tab売掛.Controls.Add(Me.txt締日１)
        Me.tab売掛.Controls.Add(Me.lbl締日)
        Me.tab売掛.Controls.Add(Me.txt限度額)
        Me.tab売掛.Controls.Add(Me.lbl限度額)
        Me.tab売掛.Controls.Add(Me.txt得意先)
        Me.tab売掛.Controls.Add(Me.lbl得意先)
        Me.tab売掛.Controls.Add(Me.txt売掛親コード)
        Me.tab売掛.Controls.Add(Me.lbl売掛親コード)
        Me.tab売掛.Controls.Add(Me.chk売掛)
        Me.tab売掛.Controls.Add(Me.txt顧客名売掛)
        Me.tab売掛.Controls.Add(Me.lbl顧客名売掛)
        Me.tab売掛.Location = New System.Drawing.Point(4, 28)
        Me.tab売掛.Name = "tab売掛"
        Me.tab売掛.Padding = New System.Windows.Forms.Padding(3)
        Me.tab売掛.Size = New System.Drawing.Size(1004, 399)
        Me.tab売掛.TabIndex = 2
        Me.tab売掛.Text = "売掛"
        Me.tab売掛.UseVisualStyleBackColor = True
        '
        'lbl売掛親名
        '
        Me.lbl売掛親名.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.lbl売掛親名.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lbl売掛親名.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl売掛親名.Location = New System.Drawing.Point(283, 102)
        Me.lbl売掛親名.Name = "lbl売掛親名"
        Me.lbl売掛親名.Size = New System.Drawing.Size(260, 22)
        Me.lbl売掛親名.TabIndex = 109
        Me.lbl売掛親名.Text = "売掛親名"
        Me.lbl売掛親名.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtサイト４
        '
        Me.txtサイト４.AcceptsReturn = True
        Me.txtサイト４.Anchor = System.Windows.Forms.AnchorStyles.Right
        Me.txtサイト４.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txtサイト４.HideSelection = False
        Me.txtサイト４.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.txtサイト４.Location = New System.Drawing.Point(501, 277)
        Me.txtサイト４.MaxLength = 3
        Me.txtサイト４.Name = "txtサイト４"
        Me.txtサイト４.NnsCharMode = NnsTextBox.NnsTextBox.CHAR_MODE.デフォルト
        Me.txtサイト４.NnsDecimal = 0
        Me.txtサイト４.NnsDefault = ""
        Me.txtサイト４.NnsErrValue = False
        Me.txtサイト４.NnsExitCheck = True
        Me.txtサイト４.NnsFormat = ""
        Me.txtサイト４.NnsMaxByte = 3
        Me.txtサイト４.NnsMaxValue = New Decimal(New Integer() {999, 0, 0, 0})
        Me.txtサイト４.NnsMinValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.txtサイト４.NnsMode = NnsTextBox.NnsTextBox.USE_MODE.数値
        Me.txtサイト４.NnsMsg = "入力は 0-999 です。"
        Me.txtサイト４.NnsNextFocus = False
        Me.txtサイト４.NnsOnlyChar = ""
        Me.txtサイト４.NnsSelAll = True
        Me.txtサイト４.Nnsﾏｲﾅｽ = False
        Me.txtサイト４.Size = New System.Drawing.Size(100, 22)
        Me.txtサイト４.TabIndex = 108
        Me.txtサイト４.Tag = "51"
        Me.txtサイト４.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtサイト３
        '
        Me.txtサイト３.AcceptsReturn = True
        Me.txtサイト３.Anchor = System.Windows.Forms.AnchorStyles.Right
        Me.txtサイト３.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txtサイト３.HideSelection = False
        Me.txtサイト３.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.txtサイト３.Location = New System.Drawing.Point(392, 277)
        Me.txtサイト３.MaxLength = 3
        Me.txtサイト３.Name = "txtサイト３"
        Me.txtサイト３.NnsCharMode = NnsTextBox.NnsTextBox.CHAR_MODE.デフォルト
        Me.txtサイト３.NnsDecimal = 0
        Me.txtサイト３.NnsDefault = ""
        Me.txtサイト３.NnsErrValue = False
        Me.txtサイト３.NnsExitCheck = True
        Me.txtサイト３.NnsFormat = "#0"
        Me.txtサイト３.NnsMaxByte = 3
        Me.txtサイト３.NnsMaxValue = New Decimal(New Integer() {999, 0, 0, 0})
        Me.txtサイト３.NnsMinValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.txtサイト３.NnsMode = NnsTextBox.NnsTextBox.USE_MODE.数値
        Me.txtサイト３.NnsMsg = "入力は 0-999 です。"
        Me.txtサイト３.NnsNextFocus = False
        Me.txtサイト３.NnsOnlyChar = ""
        Me.txtサイト３.NnsSelAll = True
        Me.txtサイト３.Nnsﾏｲﾅｽ = False
        Me.txtサイト３.Size = New System.Drawing.Size(100, 22)
        Me.txtサイト３.TabIndex = 107
        Me.txtサイト３.Tag = "49"
        Me.txtサイト３.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtサイト２
        '
        Me.txtサイト２.AcceptsReturn = True
        Me.txtサイト２.Anchor = System.Windows.Forms.AnchorStyles.Right
        Me.txtサイト２.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txtサイト２.HideSelection = False
        Me.txtサイト２.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.txtサイト２.Location = New System.Drawing.Point(283, 277)
        Me.txtサイト２.MaxLength = 3
        Me.txtサイト２.Name = "txtサイト２"
        Me.txtサイト２.NnsCharMode = NnsTextBox.NnsTextBox.CHAR_MODE.デフォルト
        Me.txtサイト２.NnsDecimal = 0
        Me.txtサイト２.NnsDefault = ""
        Me.txtサイト２.NnsErrValue = False
        Me.txtサイト２.NnsExitCheck = True
        Me.txtサイト２.NnsFormat = "#0"
        Me.txtサイト２.NnsMaxByte = 3
        Me.txtサイト２.NnsMaxValue = New Decimal(New Integer() {999, 0, 0, 0})
        Me.txtサイト２.NnsMinValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.txtサイト２.NnsMode = NnsTextBox.NnsTextBox.USE_MODE.数値
        Me.txtサイト２.NnsMsg = "入力は 0-999 です。"
        Me.txtサイト２.NnsNextFocus = False
        Me.txtサイト２.NnsOnlyChar = ""
        Me.txtサイト２.NnsSelAll = True
        Me.txtサイト２.Nnsﾏｲﾅｽ = False
        Me.txtサイト２.Size = New System.Drawing.Size(100, 22)
        Me.txtサイト２.TabIndex = 106
        Me.txtサイト２.Tag = "47"
        Me.txtサイト２.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txt締日４
        '
        Me.txt締日４.AcceptsReturn = True
        Me.txt締日４.Anchor = System.Windows.Forms.AnchorStyles.Right
        Me.txt締日４.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txt締日４.HideSelection = False
        Me.txt締日４.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.txt締日４.Location = New System.Drawing.Point(501, 255)
        Me.txt締日４.MaxLength = 2
        Me.txt締日４.Name = "txt締日４"
        Me.txt締日４.NnsCharMode = NnsTextBox.NnsTextBox.CHAR_MODE.デフォルト
        Me.txt締日４.NnsDecimal = 0
        Me.txt締日４.NnsDefault = ""
        Me.txt締日４.NnsErrValue = False
        Me.txt締日４.NnsExitCheck = True
        Me.txt締日４.NnsFormat = "#0"
        Me.txt締日４.NnsMaxByte = 2
        Me.txt締日４.NnsMaxValue = New Decimal(New Integer() {99, 0, 0, 0})
        Me.txt締日４.NnsMinValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.txt締日４.NnsMode = NnsTextBox.NnsTextBox.USE_MODE.数値
        Me.txt締日４.NnsMsg = "入力は 0-99 です。"
        Me.txt締日４.NnsNextFocus = False
        Me.txt締日４.NnsOnlyChar = ""
        Me.txt締日４.NnsSelAll = True
        Me.txt締日４.Nnsﾏｲﾅｽ = False
        Me.txt締日４.Size = New System.Drawing.Size(100, 22)
        Me.txt締日４.TabIndex = 105
        Me.txt締日４.Tag = "50"
        Me.txt締日４.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txt締日３
        '
        Me.txt締日３.AcceptsReturn = True
        Me.txt締日３.Anchor = System.Windows.Forms.AnchorStyles.Right
        Me.txt締日３.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txt締日３.HideSelection = False
        Me.txt締日３.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.txt締日３.Location = New System.Drawing.Point(392, 255)
        Me.txt締日３.MaxLength = 2
        Me.txt締日３.Name = "txt締日３"
        Me.txt締日３.NnsCharMode = NnsTextBox.NnsTextBox.CHAR_MODE.デフォルト
        Me.txt締日３.NnsDecimal = 0
        Me.txt締日３.NnsDefault = ""
        Me.txt締日３.NnsErrValue = False
        Me.txt締日３.NnsExitCheck = True
        Me.txt締日３.NnsFormat = "#0"
        Me.txt締日３.NnsMaxByte = 2
        Me.txt締日３.NnsMaxValue = New Decimal(New Integer() {99, 0, 0, 0})
        Me.txt締日３.NnsMinValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.txt締日３.NnsMode = NnsTextBox.NnsTextBox.USE_MODE.数値
        Me.txt締日３.NnsMsg = "入力は 0-99 です。"
        Me.txt締日３.NnsNextFocus = False
        Me.txt締日３.NnsOnlyChar = ""
        Me.txt締日３.NnsSelAll = True
        Me.txt締日３.Nnsﾏｲﾅｽ = False
        Me.txt締日３.Size = New System.Drawing.Size(100, 22)
        Me.txt締日３.TabIndex = 104
        Me.txt締日３.Tag = "48"
        Me.txt締日３.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txt締日２
        '
        Me.txt締日２.AcceptsReturn = True
        Me.txt締日２.Anchor = System.Windows.Forms.AnchorStyles.Right
        Me.txt締日２.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txt締日２.HideSelection = False
        Me.txt締日２.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.txt締日２.Location = New System.Drawing.Point(283, 255)
        Me.txt締日２.MaxLength = 2
        Me.txt締日２.Name = "txt締日２"
        Me.txt締日２.NnsCharMode = NnsTextBox.NnsTextBox.CHAR_MODE.デフォルト
        Me.txt締日２.NnsDecimal = 0
        Me.txt締日２.NnsDefault = ""
        Me.txt締日２.NnsErrValue = False
        Me.txt締日２.NnsExitCheck = True
        Me.txt締日２.NnsFormat = "#0"
        Me.txt締日２.NnsMaxByte = 2
        Me.txt締日２.NnsMaxValue = New Decimal(New Integer() {99, 0, 0, 0})
        Me.txt締日２.NnsMinValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.txt締日２.NnsMode = NnsTextBox.NnsTextBox.USE_MODE.数値
        Me.txt締日２.NnsMsg = "入力は 0-99 です。"
        Me.txt締日２.NnsNextFocus = False
        Me.txt締日２.NnsOnlyChar = ""
        Me.txt締日２.NnsSelAll = True
        Me.txt締日２.Nnsﾏｲﾅｽ = False
        Me.txt締日２.Size = New System.Drawing.Size(100, 22)
        Me.txt締日２.TabIndex = 103
        Me.txt締日２.Tag = "46"
        Me.txt締日２.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'lblタイトル４
        '
        Me.lblタイトル４.BackColor = System.Drawing.Color.Transparent
        Me.lblタイトル４.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblタイトル４.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblタイトル４.Location = New System.Drawing.Point(501, 233)
        Me.lblタイトル４.Name = "lblタイトル４"
        Me.lblタイトル４.Size = New System.Drawing.Size(100, 22)
        Me.lblタイトル４.TabIndex = 102
        Me.lblタイトル４.Text = "④"
        Me.lblタイトル４.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblタイトル３
        '
        Me.lblタイトル３.BackColor = System.Drawing.Color.Transparent
        Me.lblタイトル３.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblタイトル３.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblタイトル３.Location = New System.Drawing.Point(392, 233)
        Me.lblタイトル３.Name = "lblタイトル３"
        Me.lblタイトル３.Size = New System.Drawing.Size(100, 22)
        Me.lblタイトル３.TabIndex = 101
        Me.lblタイトル３.Text = "③"
        Me.lblタイトル３.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblタイトル２
        '
        Me.lblタイトル２.BackColor = System.Drawing.Color.Transparent
        Me.lblタイトル２.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblタイトル２.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblタイトル２.Location = New System.Drawing.Point(283, 233)
        Me.lblタイトル２.Name = "lblタイトル２"
        Me.lblタイトル２.Size = New System.Drawing.Size(100, 22)
        Me.lblタイトル２.TabIndex = 100
        Me.lblタイトル２.Text = "②"
        Me.lblタイトル２.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblタイトル１
        '
        Me.lblタイトル１.BackColor = System.Drawing.Color.Transparent
        Me.lblタイトル１.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblタイトル１.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblタイトル１.Location = New System.Drawing.Point(174, 233)
        Me.lblタイトル１.Name = "lblタイトル１"
        Me.lblタイトル１.Size = New System.Drawing.Size(100, 22)
        Me.lblタイトル１.TabIndex = 99
        Me.lblタイトル１.Text = "①"
        Me.lblタイトル１.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblタイトル０
        '
        Me.lblタイトル０.BackColor = System.Drawing.Color.Transparent
        Me.lblタイトル０.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblタイトル０.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblタイトル０.Location = New System.Drawing.Point(18, 233)
        Me.lblタイトル０.Name = "lblタイトル０"
        Me.lblタイトル０.Size = New System.Drawing.Size(160, 22)
        Me.lblタイトル０.TabIndex = 98
        Me.lblタイトル０.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txtサイト１
        '
        Me.txtサイト１.AcceptsReturn = True
        Me.txtサイト１.Anchor = System.Windows.Forms.AnchorStyles.Right
        Me.txtサイト１.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txtサイト１.HideSelection = False
        Me.txtサイト１.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.txtサイト１.Location = New System.Drawing.Point(174, 277)
        Me.txtサイト１.MaxLength = 3
        Me.txtサイト１.Name = "txtサイト１"
        Me.txtサイト１.NnsCharMode = NnsTextBox.NnsTextBox.CHAR_MODE.デフォルト
        Me.txtサイト１.NnsDecimal = 0
        Me.txtサイト１.NnsDefault = ""
        Me.txtサイト１.NnsErrValue = False
        Me.txtサイト１.NnsExitCheck = True
        Me.txtサイト１.NnsFormat = "#0"
        Me.txtサイト１.NnsMaxByte = 3
        Me.txtサイト１.NnsMaxValue = New Decimal(New Integer() {999, 0, 0, 0})
        Me.txtサイト１.NnsMinValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.txtサイト１.NnsMode = NnsTextBox.NnsTextBox.USE_MODE.数値
        Me.txtサイト１.NnsMsg = "入力は 0-999 です。"
        Me.txtサイト１.NnsNextFocus = False
        Me.txtサイト１.NnsOnlyChar = ""
        Me.txtサイト１.NnsSelAll = True
        Me.txtサイト１.Nnsﾏｲﾅｽ = False
        Me.txtサイト１.Size = New System.Drawing.Size(100, 22)
        Me.txtサイト１.TabIndex = 96
        Me.txtサイト１.Tag = "45"
        Me.txtサイト１.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'lblサイト
        '
        Me.lblサイト.BackColor = System.Drawing.Color.Transparent
        Me.lblサイト.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblサイト.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblサイト.Location = New System.Drawing.Point(18, 277)
        Me.lblサイト.Name = "lblサイト"
        Me.lblサイト.Size = New System.Drawing.Size(160, 22)
        Me.lblサイト.TabIndex = 97
        Me.lblサイト.Text = "サイト :"
        Me.lblサイト.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txt締日１
        '
        Me.txt締日１.AcceptsReturn = True
        Me.txt締日１.Anchor = System.Windows.Forms.AnchorStyles.Right
        Me.txt締日１.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txt締日１.HideSelection = False
        Me.txt締日１.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.txt締日１.Location = New System.Drawing.Point(174, 255)
        Me.txt締日１.MaxLength = 2
        Me.txt締日１.Name = "txt締日１"
        Me.txt締日１.NnsCharMode = NnsTextBox.NnsTextBox.CHAR_MODE.デフォルト
        Me.txt締日１.NnsDecimal = 0
        Me.txt締日１.NnsDefault = ""
        Me.txt締日１.NnsErrValue = False
        Me.txt締日１.NnsExitCheck = True
        Me.txt締日１.NnsFormat = "#0"
        Me.txt締日１.NnsMaxByte = 2
        Me.txt締日１.NnsMaxValue = New Decimal(New Integer() {99, 0, 0, 0})
        Me.txt締日１.NnsMinValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.txt締日１.NnsMode = NnsTextBox.NnsTextBox.USE_MODE.数値
        Me.txt締日１.NnsMsg = "入力は 0-99 です。"
        Me.txt締日１.NnsNextFocus = False
        Me.txt締日１.NnsOnlyChar = ""
        Me.txt締日１.NnsSelAll = True
        Me.txt締日１.Nnsﾏｲﾅｽ = False
        Me.txt締日１.Size = New System.Drawing.Size(100, 22)
        Me.txt締日１.TabIndex = 94
        Me.txt締日１.Tag = "44"
        Me.txt締日１.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'lbl締日
        '
        Me.lbl締日.BackColor = System.Drawing.Color.Transparent
        Me.lbl締日.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lbl締日.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl締日.Location = New System.Drawing.Point(18, 255)
        Me.lbl締日.Name = "lbl締日"
        Me.lbl締日.Size = New System.Drawing.Size(160, 22)
        Me.lbl締日.TabIndex = 95
        Me.lbl締日.Text = "締日 :"
        Me.lbl締日.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txt限度額
        '
        Me.txt限度額.AcceptsReturn = True
        Me.txt限度額.Anchor = System.Windows.Forms.AnchorStyles.Right
        Me.txt限度額.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txt限度額.HideSelection = False
        Me.txt限度額.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.txt限度額.Location = New System.Drawing.Point(174, 169)
        Me.txt限度額.MaxLength = 10
        Me.txt限度額.Name = "txt限度額"
        Me.txt限度額.NnsCharMode = NnsTextBox.NnsTextBox.CHAR_MODE.デフォルト
        Me.txt限度額.NnsDecimal = 0
        Me.txt限度額.NnsDefault = ""
        Me.txt限度額.NnsErrValue = False
        Me.txt限度額.NnsExitCheck = True
        Me.txt限度額.NnsFormat = "#,##0"
        Me.txt限度額.NnsMaxByte = 8
        Me.txt限度額.NnsMaxValue = New Decimal(New Integer() {99999999, 0, 0, 0})
        Me.txt限度額.NnsMinValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.txt限度額.NnsMode = NnsTextBox.NnsTextBox.USE_MODE.数値
        Me.txt限度額.NnsMsg = "入力は 0-99999999 です。"
        Me.txt限度額.NnsNextFocus = False
        Me.txt限度額.NnsOnlyChar = ""
        Me.txt限度額.NnsSelAll = True
        Me.txt限度額.Nnsﾏｲﾅｽ = False
        Me.txt限度額.Size = New System.Drawing.Size(100, 22)
        Me.txt限度額.TabIndex = 92
        Me.txt限度額.Tag = "43"
        Me.txt限度額.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'lbl限度額
        '
        Me.lbl限度額.BackColor = System.Drawing.Color.Transparent
        Me.lbl限度額.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lbl限度額.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl限度額.Location = New System.Drawing.Point(8, 169)
        Me.lbl限度額.Name = "lbl限度額"
        Me.lbl限度額.Size = New System.Drawing.Size(160, 22)
        Me.lbl限度額.TabIndex = 93
        Me.lbl限度額.Text = "限度額 :"
        Me.lbl限度額.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txt得意先
        '
        Me.txt得意先.AcceptsReturn = True
        Me.txt得意先.Anchor = System.Windows.Forms.AnchorStyles.Right
        Me.txt得意先.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txt得意先.HideSelection = False
        Me.txt得意先.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.txt得意先.Location = New System.Drawing.Point(174, 136)
        Me.txt得意先.MaxLength = 2
        Me.txt得意先.Name = "txt得意先"
        Me.txt得意先.NnsCharMode = NnsTextBox.NnsTextBox.CHAR_MODE.デフォルト
        Me.txt得意先.NnsDecimal = 0
        Me.txt得意先.NnsDefault = ""
        Me.txt得意先.NnsErrValue = False
        Me.txt得意先.NnsExitCheck = True
        Me.txt得意先.NnsFormat = ""
        Me.txt得意先.NnsMaxByte = 2
        Me.txt得意先.NnsMaxValue = New Decimal(New Integer() {99, 0, 0, 0})
        Me.txt得意先.NnsMinValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.txt得意先.NnsMode = NnsTextBox.NnsTextBox.USE_MODE.数値
        Me.txt得意先.NnsMsg = "入力は 0-99 です。"
        Me.txt得意先.NnsNextFocus = False
        Me.txt得意先.NnsOnlyChar = ""
        Me.txt得意先.NnsSelAll = True
        Me.txt得意先.Nnsﾏｲﾅｽ = False
        Me.txt得意先.Size = New System.Drawing.Size(100, 22)
        Me.txt得意先.TabIndex = 90
        Me.txt得意先.Tag = "42"
        Me.txt得意先.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'lbl得意先
        '
        Me.lbl得意先.BackColor = System.Drawing.Color.Transparent
        Me.lbl得意先.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lbl得意先.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl得意先.Location = New System.Drawing.Point(8, 136)
        Me.lbl得意先.Name = "lbl得意先"
        Me.lbl得意先.Size = New System.Drawing.Size(160, 22)
        Me.lbl得意先.TabIndex = 91
        Me.lbl得意先.Text = "得意先区分 :"
        Me.lbl得意先.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txt売掛親コード
        '
        Me.txt売掛親コード.AcceptsReturn = True
        Me.txt売掛親コード.Anchor = System.Windows.Forms.AnchorStyles.Right
        Me.txt売掛親コード.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txt売掛親コード.HideSelection = False
        Me.txt売掛親コード.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.txt売掛親コード.Location = New System.Drawing.Point(174, 102)
        Me.txt売掛親コード.MaxLength = 14
        Me.txt売掛親コード.Name = "txt売掛親コード"
        Me.txt売掛親コード.NnsCharMode = NnsTextBox.NnsTextBox.CHAR_MODE.デフォルト
        Me.txt売掛親コード.NnsDecimal = 0
        Me.txt売掛親コード.NnsDefault = ""
        Me.txt売掛親コード.NnsErrValue = False
        Me.txt売掛親コード.NnsExitCheck = True
        Me.txt売掛親コード.NnsFormat = ""
        Me.txt売掛親コード.NnsMaxByte = 14
        Me.txt売掛親コード.NnsMaxValue = New Decimal(New Integer() {276447231, 23283, 0, 0})
        Me.txt売掛親コード.NnsMinValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.txt売掛親コード.NnsMode = NnsTextBox.NnsTextBox.USE_MODE.数値
        Me.txt売掛親コード.NnsMsg = "入力は 0-99999999999999 です。"
        Me.txt売掛親コード.NnsNextFocus = False
        Me.txt売掛親コード.NnsOnlyChar = ""
        Me.txt売掛親コード.NnsSelAll = True
        Me.txt売掛親コード.Nnsﾏｲﾅｽ = False
        Me.txt売掛親コード.Size = New System.Drawing.Size(100, 22)
        Me.txt売掛親コード.TabIndex = 88
        Me.txt売掛親コード.Tag = "41"
        Me.txt売掛親コード.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'lbl売掛親コード
        '
        Me.lbl売掛親コード.BackColor = System.Drawing.Color.Transparent
        Me.lbl売掛親コード.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lbl売掛親コード.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl売掛親コード.Location = New System.Drawing.Point(8, 102)
        Me.lbl売掛親コード.Name = "lbl売掛親コード"
        Me.lbl売掛親コード.Size = New System.Drawing.Size(160, 22)
        Me.lbl売掛親コード.TabIndex = 89
        Me.lbl売掛親コード.Text = "売掛親コード :"
        Me.lbl売掛親コード.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'chk売掛
        '
        Me.chk売掛.AutoSize = True
        Me.chk売掛.Location = New System.Drawing.Point(85, 76)
        Me.chk売掛.Name = "chk売掛"
        Me.chk売掛.Size = New System.Drawing.Size(97, 19)
        Me.chk売掛.TabIndex = 87
        Me.chk売掛.Tag = "40"
        Me.chk売掛.Text = "売掛しない"
        Me.chk売掛.UseVisualStyleBackColor = True
        '
        'txt顧客名売掛
        '
        Me.txt顧客名売掛.AcceptsReturn = True
        Me.txt顧客名売掛.Anchor = System.Windows.Forms.AnchorStyles.Right
        Me.txt顧客名売掛.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.txt顧客名売掛.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txt顧客名売掛.HideSelection = False
        Me.txt顧客名売掛.ImeMode = System.Windows.Forms.ImeMode.Hiragana
        Me.txt顧客名売掛.Location = New System.Drawing.Point(199, 18)
        Me.txt顧客名売掛.MaxLength = 40
        Me.txt顧客名売掛.Name = "txt顧客名売掛"
        Me.txt顧客名売掛.NnsCharMode = NnsTextBox.NnsTextBox.CHAR_MODE.デフォルト
        Me.txt顧客名売掛.NnsDecimal = 0
        Me.txt顧客名売掛.NnsDefault = ""
        Me.txt顧客名売掛.NnsErrValue = False
        Me.txt顧客名売掛.NnsExitCheck = True
        Me.txt顧客名売掛.NnsFormat = ""
        Me.txt顧客名売掛.NnsMaxByte = 40
        Me.txt顧客名売掛.NnsMaxValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.txt顧客名売掛.NnsMinValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.txt顧客名売掛.NnsMode = NnsTextBox.NnsTextBox.USE_MODE.全角文字
        Me.txt顧客名売掛.NnsMsg = "入力は全角20文字以内です。"
        Me.txt顧客名売掛.NnsNextFocus = True
        Me.txt顧客名売掛.NnsOnlyChar = ""
        Me.txt顧客名売掛.NnsSelAll = True
        Me.txt顧客名売掛.Nnsﾏｲﾅｽ = False
        Me.txt顧客名売掛.Size = New System.Drawing.Size(260, 22)
        Me.txt顧客名売掛.TabIndex = 0
        Me.txt顧客名売掛.TabStop = False
        Me.txt顧客名売掛.Tag = "39"

    End Sub

End Class
