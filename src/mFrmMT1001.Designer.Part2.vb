Partial Class mFrmMT1001
    Inherits System.Windows.Forms.Form

    'メモ: 以下のプロシージャは Windows フォーム デザイナで必要です。
    'Windows フォーム デザイナを使用して変更できます。  
    'コード エディタを使って変更しないでください。
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart2()
        '
        'txtメールアドレス
        '
        Me.txtメールアドレス.Tag = "12"
        '
        'txt携帯番号
        '
        Me.txt携帯番号.AcceptsReturn = True
        Me.txt携帯番号.Anchor = System.Windows.Forms.AnchorStyles.Right
        Me.txt携帯番号.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txt携帯番号.HideSelection = False
        Me.txt携帯番号.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.txt携帯番号.Location = New System.Drawing.Point(173, 149)
        Me.txt携帯番号.MaxLength = 15
        Me.txt携帯番号.Name = "txt携帯番号"
        Me.txt携帯番号.NnsCharMode = NnsTextBox.NnsTextBox.CHAR_MODE.半角英数記号
        Me.txt携帯番号.NnsDecimal = 0
        Me.txt携帯番号.NnsDefault = ""
        Me.txt携帯番号.NnsErrValue = False
        Me.txt携帯番号.NnsExitCheck = True
        Me.txt携帯番号.NnsFormat = ""
        Me.txt携帯番号.NnsMaxByte = 15
        Me.txt携帯番号.NnsMaxValue = CType(999999999, Long)
        Me.txt携帯番号.NnsMinValue = CType(0, Long)
        Me.txt携帯番号.NnsMode = NnsTextBox.NnsTextBox.USE_MODE.無条件
        Me.txt携帯番号.NnsMsg = "入力は 0-9999 です。"
        Me.txt携帯番号.NnsNextFocus = False
        Me.txt携帯番号.NnsOnlyChar = ""
        Me.txt携帯番号.NnsSelAll = True
        Me.txt携帯番号.Nnsﾏｲﾅｽ = False
        Me.txt携帯番号.Size = New System.Drawing.Size(120, 22)
        Me.txt携帯番号.TabIndex = 8
        Me.txt携帯番号.Tag = "11"
        '
        'txtFAX番号
        '
        Me.txtFAX番号.AcceptsReturn = True
        Me.txtFAX番号.Anchor = System.Windows.Forms.AnchorStyles.Right
        Me.txtFAX番号.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txtFAX番号.HideSelection = False
        Me.txtFAX番号.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.txtFAX番号.Location = New System.Drawing.Point(173, 121)
        Me.txtFAX番号.MaxLength = 15
        Me.txtFAX番号.Name = "txtFAX番号"
        Me.txtFAX番号.NnsCharMode = NnsTextBox.NnsTextBox.CHAR_MODE.半角英数記号
        Me.txtFAX番号.NnsDecimal = 0
        Me.txtFAX番号.NnsDefault = ""
        Me.txtFAX番号.NnsErrValue = False
        Me.txtFAX番号.NnsExitCheck = True
        Me.txtFAX番号.NnsFormat = ""
        Me.txtFAX番号.NnsMaxByte = 15
        Me.txtFAX番号.NnsMaxValue = CType(9999, Long)
        Me.txtFAX番号.NnsMinValue = CType(0, Long)
        Me.txtFAX番号.NnsMode = NnsTextBox.NnsTextBox.USE_MODE.無条件
        Me.txtFAX番号.NnsMsg = "入力は 0-9999 です。"
        Me.txtFAX番号.NnsNextFocus = False
        Me.txtFAX番号.NnsOnlyChar = ""
        Me.txtFAX番号.NnsSelAll = True
        Me.txtFAX番号.Nnsﾏｲﾅｽ = False
        Me.txtFAX番号.Size = New System.Drawing.Size(120, 22)
        Me.txtFAX番号.TabIndex = 7
        Me.txtFAX番号.Tag = "10"
        '
        'txt電話番号
        '
        Me.txt電話番号.AcceptsReturn = True
        Me.txt電話番号.Anchor = System.Windows.Forms.AnchorStyles.Right
        Me.txt電話番号.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txt電話番号.HideSelection = False
        Me.txt電話番号.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.txt電話番号.Location = New System.Drawing.Point(173, 93)
        Me.txt電話番号.MaxLength = 15
        Me.txt電話番号.Name = "txt電話番号"
        Me.txt電話番号.NnsCharMode = NnsTextBox.NnsTextBox.CHAR_MODE.半角英数記号
        Me.txt電話番号.NnsDecimal = 0
        Me.txt電話番号.NnsDefault = ""
        Me.txt電話番号.NnsErrValue = False
        Me.txt電話番号.NnsExitCheck = True
        Me.txt電話番号.NnsFormat = ""
        Me.txt電話番号.NnsMaxByte = 15
        Me.txt電話番号.NnsMaxValue = CType(9999, Long)
        Me.txt電話番号.NnsMinValue = CType(0, Long)
        Me.txt電話番号.NnsMode = NnsTextBox.NnsTextBox.USE_MODE.無条件
        Me.txt電話番号.NnsMsg = "入力は 0-9999 です。"
        Me.txt電話番号.NnsNextFocus = False
        Me.txt電話番号.NnsOnlyChar = ""
        Me.txt電話番号.NnsSelAll = True
        Me.txt電話番号.Nnsﾏｲﾅｽ = False
        Me.txt電話番号.Size = New System.Drawing.Size(120, 22)
        Me.txt電話番号.TabIndex = 6
        Me.txt電話番号.Tag = "9"
        '
        'txtカナ名
        '
        Me.txtカナ名.AcceptsReturn = True
        Me.txtカナ名.Anchor = System.Windows.Forms.AnchorStyles.Right
        Me.txtカナ名.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txtカナ名.HideSelection = False
        Me.txtカナ名.ImeMode = System.Windows.Forms.ImeMode.KatakanaHalf
        Me.txtカナ名.Location = New System.Drawing.Point(173, 65)
        Me.txtカナ名.MaxLength = 32
        Me.txtカナ名.Name = "txtカナ名"
        Me.txtカナ名.NnsCharMode = NnsTextBox.NnsTextBox.CHAR_MODE.半角英数記号
        Me.txtカナ名.NnsDecimal = 0
        Me.txtカナ名.NnsDefault = ""
        Me.txtカナ名.NnsErrValue = False
        Me.txtカナ名.NnsExitCheck = True
        Me.txtカナ名.NnsFormat = ""
        Me.txtカナ名.NnsMaxByte = 32
        Me.txtカナ名.NnsMaxValue = CType(0, Long)
        Me.txtカナ名.NnsMinValue = CType(0, Long)
        Me.txtカナ名.NnsMode = NnsTextBox.NnsTextBox.USE_MODE.半角32文字以内
        Me.txtカナ名.NnsMsg = "入力は半角32文字以内です。"
        Me.txtカナ名.NnsNextFocus = False
        Me.txtカナ名.NnsOnlyChar = ""
        Me.txtカナ名.NnsSelAll = True
        Me.txtカナ名.Nnsﾏｲﾅｽ = False
        Me.txtカナ名.Size = New System.Drawing.Size(360, 22)
        Me.txtカナ名.TabIndex = 5
        Me.txtカナ名.Tag = "8"
        '
        'txt顧客名
        '
        Me.txt顧客名.AcceptsReturn = True
        Me.txt顧客名.Anchor = System.Windows.Forms.AnchorStyles.Right
        Me.txt顧客名.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txt顧客名.HideSelection = False
        Me.txt顧客名.ImeMode = System.Windows.Forms.ImeMode.Hiragana
        Me.txt顧客名.Location = New System.Drawing.Point(173, 37)
        Me.txt顧客名.MaxLength = 40
        Me.txt顧客名.Name = "txt顧客名"
        Me.txt顧客名.NnsCharMode = NnsTextBox.NnsTextBox.CHAR_MODE.半角英数記号
        Me.txt顧客名.NnsDecimal = 0
        Me.txt顧客名.NnsDefault = ""
        Me.txt顧客名.NnsErrValue = False
        Me.txt顧客名.NnsExitCheck = True
        Me.txt顧客名.NnsFormat = ""
        Me.txt顧客名.NnsMaxByte = 40
        Me.txt顧客名.NnsMaxValue = CType(0, Long)
        Me.txt顧客名.NnsMinValue = CType(0, Long)
        Me.txt顧客名.NnsMode = NnsTextBox.NnsTextBox.USE_MODE.全角20文字以内
        Me.txt顧客名.NnsMsg = "入力は全角20文字以内です。"
        Me.txt顧客名.NnsNextFocus = False
        Me.txt顧客名.NnsOnlyChar = ""
        Me.txt顧客名.NnsSelAll = True
        Me.txt顧客名.Nnsﾏｲﾅｽ = False
        Me.txt顧客名.Size = New System.Drawing.Size(360, 22)
        Me.txt顧客名.TabIndex = 4
        Me.txt顧客名.Tag = "7"
        '
        'txt履歴コード
        '
        Me.txt履歴コード.AcceptsReturn = True
        Me.txt履歴コード.Anchor = System.Windows.Forms.AnchorStyles.Right
        Me.txt履歴コード.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txt履歴コード.HideSelection = False
        Me.txt履歴コード.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.txt履歴コード.Location = New System.Drawing.Point(173, 9)
        Me.txt履歴コード.Name = "txt履歴コード"
        Me.txt履歴コード.NnsCharMode = NnsTextBox.NnsTextBox.CHAR_MODE.半角英数記号
        Me.txt履歴コード.NnsDecimal = 0
        Me.txt履歴コード.NnsDefault = ""
        Me.txt履歴コード.NnsErrValue = False
        Me.txt履歴コード.NnsExitCheck = True
        Me.txt履歴コード.NnsFormat = ""
        Me.txt履歴コード.NnsMaxByte = 14
        Me.txt履歴コード.NnsMaxValue = CType(99999999999999, Long)
        Me.txt履歴コード.NnsMinValue = CType(0, Long)
        Me.txt履歴コード.NnsMode = NnsTextBox.NnsTextBox.USE_MODE.半角数字入力形式
        Me.txt履歴コード.NnsMsg = "入力は 1-99999999999999 です。"
        Me.txt履歴コード.NnsNextFocus = False
        Me.txt履歴コード.NnsOnlyChar = ""
        Me.txt履歴コード.NnsSelAll = True
        Me.txt履歴コード.Nnsﾏｲﾅｽ = False
        Me.txt履歴コード.Size = New System.Drawing.Size(120, 22)
        Me.txt履歴コード.TabIndex = 3
        Me.txt履歴コード.Tag = "6"
        Me.txt履歴コード.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'lbl紹介者
        '
        Me.lbl紹介者.BackColor = System.Drawing.Color.Transparent
        Me.lbl紹介者.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lbl紹介者.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl紹介者.Location = New System.Drawing.Point(577, 126)
        Me.lbl紹介者.Name = "lbl紹介者"
        Me.lbl紹介者.Size = New System.Drawing.Size(160, 22)
        Me.lbl紹介者.TabIndex = 19
        Me.lbl紹介者.Text = "紹介者 :"
        Me.lbl紹介者.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lbl入会日
        '
        Me.lbl入会日.BackColor = System.Drawing.Color.Transparent
        Me.lbl入会日.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lbl入会日.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl入会日.Location = New System.Drawing.Point(577, 98)
        Me.lbl入会日.Name = "lbl入会日"
        Me.lbl入会日.Size = New System.Drawing.Size(160, 22)
        Me.lbl入会日.TabIndex = 18
        Me.lbl入会日.Text = "入会日 :"
        Me.lbl入会日.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lbl加入店
        '
        Me.lbl加入店.BackColor = System.Drawing.Color.Transparent
        Me.lbl加入店.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lbl加入店.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl加入店.Location = New System.Drawing.Point(577, 42)
        Me.lbl加入店.Name = "lbl加入店"
        Me.lbl加入店.Size = New System.Drawing.Size(160, 22)
        Me.lbl加入店.TabIndex = 16
        Me.lbl加入店.Text = "加入店 :"
        Me.lbl加入店.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lbl親番号
        '
        Me.lbl親番号.BackColor = System.Drawing.Color.Transparent
        Me.lbl親番号.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lbl親番号.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl親番号.Location = New System.Drawing.Point(577, 14)
        Me.lbl親番号.Name = "lbl親番号"
        Me.lbl親番号.Size = New System.Drawing.Size(160, 22)
        Me.lbl親番号.TabIndex = 17
        Me.lbl親番号.Text = "親番号 :"
        Me.lbl親番号.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lbl郵便番号
        '
        Me.lbl郵便番号.BackColor = System.Drawing.Color.Transparent
        Me.lbl郵便番号.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lbl郵便番号.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl郵便番号.Location = New System.Drawing.Point(6, 236)
        Me.lbl郵便番号.Name = "lbl郵便番号"
        Me.lbl郵便番号.Size = New System.Drawing.Size(160, 22)
        Me.lbl郵便番号.TabIndex = 12
        Me.lbl郵便番号.Text = "郵便番号 :"
        Me.lbl郵便番号.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lbl住所１
        '
        Me.lbl住所１.BackColor = System.Drawing.Color.Transparent
        Me.lbl住所１.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lbl住所１.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl住所１.Location = New System.Drawing.Point(6, 264)
        Me.lbl住所１.Name = "lbl住所１"
        Me.lbl住所１.Size = New System.Drawing.Size(160, 22)
        Me.lbl住所１.TabIndex = 10
        Me.lbl住所１.Text = "住所－１ :"
        Me.lbl住所１.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblメールアドレス
        '
        Me.lblメールアドレス.BackColor = System.Drawing.Color.Transparent
        Me.lblメールアドレス.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblメールアドレス.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblメールアドレス.Location = New System.Drawing.Point(7, 181)
        Me.lblメールアドレス.Name = "lblメールアドレス"
        Me.lblメールアドレス.Size = New System.Drawing.Size(160, 22)
        Me.lblメールアドレス.TabIndex = 5
        Me.lblメールアドレス.Text = "メールアドレス :"
        Me.lblメールアドレス.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lbl携帯番号
        '
        Me.lbl携帯番号.BackColor = System.Drawing.Color.Transparent
        Me.lbl携帯番号.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lbl携帯番号.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl携帯番号.Location = New System.Drawing.Point(7, 153)
        Me.lbl携帯番号.Name = "lbl携帯番号"
        Me.lbl携帯番号.Size = New System.Drawing.Size(160, 22)
        Me.lbl携帯番号.TabIndex = 6
        Me.lbl携帯番号.Text = "携帯番号 :"
        Me.lbl携帯番号.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblFAX番号
        '
        Me.lblFAX番号.BackColor = System.Drawing.Color.Transparent
        Me.lblFAX番号.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblFAX番号.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblFAX番号.Location = New System.Drawing.Point(7, 125)
        Me.lblFAX番号.Name = "lblFAX番号"
        Me.lblFAX番号.Size = New System.Drawing.Size(160, 22)
        Me.lblFAX番号.TabIndex = 7
        Me.lblFAX番号.Text = "FAX番号 :"
        Me.lblFAX番号.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lbl電話番号
        '
        Me.lbl電話番号.BackColor = System.Drawing.Color.Transparent
        Me.lbl電話番号.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lbl電話番号.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl電話番号.Location = New System.Drawing.Point(7, 97)
        Me.lbl電話番号.Name = "lbl電話番号"
        Me.lbl電話番号.Size = New System.Drawing.Size(160, 22)
        Me.lbl電話番号.TabIndex = 4
        Me.lbl電話番号.Text = "電話番号 :"
        Me.lbl電話番号.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblカナ名
        '
        Me.lblカナ名.BackColor = System.Drawing.Color.Transparent
        Me.lblカナ名.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblカナ名.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblカナ名.Location = New System.Drawing.Point(7, 68)
        Me.lblカナ名.Name = "lblカナ名"
        Me.lblカナ名.Size = New System.Drawing.Size(160, 22)
        Me.lblカナ名.TabIndex = 1
        Me.lblカナ名.Text = "カナ名 :"
        Me.lblカナ名.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lbl顧客名
        '
        Me.lbl顧客名.BackColor = System.Drawing.Color.Transparent
        Me.lbl顧客名.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lbl顧客名.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl顧客名.Location = New System.Drawing.Point(7, 40)
        Me.lbl顧客名.Name = "lbl顧客名"
        Me.lbl顧客名.Size = New System.Drawing.Size(160, 22)
        Me.lbl顧客名.TabIndex = 2
        Me.lbl顧客名.Text = "顧客名 :"
        Me.lbl顧客名.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lbl履歴コード
        '
        Me.lbl履歴コード.BackColor = System.Drawing.Color.Transparent
        Me.lbl履歴コード.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lbl履歴コード.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl履歴コード.Location = New System.Drawing.Point(7, 13)
        Me.lbl履歴コード.Name = "lbl履歴コード"
        Me.lbl履歴コード.Size = New System.Drawing.Size(160, 22)
        Me.lbl履歴コード.TabIndex = 3
        Me.lbl履歴コード.Text = "履歴コード :"
        Me.lbl履歴コード.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'tab属性
        '
        Me.tab属性.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.tab属性.Controls.Add(Me.txtポイントランク)
        Me.tab属性.Controls.Add(Me.lblポイントランク)
        Me.tab属性.Controls.Add(Me.lbl職業名)
        Me.tab属性.Controls.Add(Me.txt職業)
        Me.tab属性.Controls.Add(Me.lbl職業)
        Me.tab属性.Controls.Add(Me.lbl自由名６)
        Me.tab属性.Controls.Add(Me.lbl自由名５)
        Me.tab属性.Controls.Add(Me.lbl自由名４)
        Me.tab属性.Controls.Add(Me.lbl自由名３)
        Me.tab属性.Controls.Add(Me.lbl自由名２)
        Me.tab属性.Controls.Add(Me.lbl自由名１)
        Me.tab属性.Controls.Add(Me.lbl地区名)
        Me.tab属性.Controls.Add(Me.lbl結婚コメント)
        Me.tab属性.Controls.Add(Me.lbl性別コメント)
        Me.tab属性.Controls.Add(Me.txt自由６)
        Me.tab属性.Controls.Add(Me.lbl自由６)
        Me.tab属性.Controls.Add(Me.txt自由５)
        Me.tab属性.Controls.Add(Me.lbl自由５)
        Me.tab属性.Controls.Add(Me.txt自由４)
        Me.tab属性.Controls.Add(Me.lbl自由４)
        Me.tab属性.Controls.Add(Me.txt自由３)
        Me.tab属性.Controls.Add(Me.lbl自由３)
        Me.tab属性.Controls.Add(Me.txt自由２)
        Me.tab属性.Controls.Add(Me.lbl自由２)
        Me.tab属性.Controls.Add(Me.txt顧客名属性)
        Me.tab属性.Controls.Add(Me.txt自由１)
        Me.tab属性.Controls.Add(Me.txtランク)
        Me.tab属性.Controls.Add(Me.txt地区)
        Me.tab属性.Controls.Add(Me.txt結婚)
        Me.tab属性.Controls.Add(Me.txt性別)
        Me.tab属性.Controls.Add(Me.txt生年月日)
        Me.tab属性.Controls.Add(Me.lbl自由１)
        Me.tab属性.Controls.Add(Me.lblランク)
        Me.tab属性.Controls.Add(Me.lbl地区)
        Me.tab属性.Controls.Add(Me.lbl結婚)
        Me.tab属性.Controls.Add(Me.lbl性別)
        Me.tab属性.Controls.Add(Me.lbl生年月日)
        Me.tab属性.Controls.Add(Me.lbl顧客名属性)
        Me.tab属性.Location = New System.Drawing.Point(4, 28)
        Me.tab属性.Name = "tab属性"
        Me.tab属性.Padding = New System.Windows.Forms.Padding(3)
        Me.tab属性.Size = New System.Drawing.Size(1004, 399)
        Me.tab属性.TabIndex = 1
        Me.tab属性.Text = "属性"
        Me.tab属性.UseVisualStyleBackColor = True
        '
        'txtポイントランク
        '
        Me.txtポイントランク.Anchor = System.Windows.Forms.AnchorStyles.Right
        Me.txtポイントランク.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txtポイントランク.HideSelection = False
        Me.txtポイントランク.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.txtポイントランク.Location = New System.Drawing.Point(234, 258)
        Me.txtポイントランク.MaxLength = 2
        Me.txtポイントランク.Name = "txtポイントランク"
        Me.txtポイントランク.NnsCharMode = NnsTextBox.NnsTextBox.CHAR_MODE.半角英数記号
        Me.txtポイントランク.NnsDecimal = 0
        Me.txtポイントランク.NnsDefault = ""
        Me.txtポイントランク.NnsErrValue = False
        Me.txtポイントランク.NnsExitCheck = True
        Me.txtポイントランク.NnsFormat = "#0"
        Me.txtポイントランク.NnsMaxByte = 2
        Me.txtポイントランク.NnsMaxValue = CType(99, Long)
        Me.txtポイントランク.NnsMinValue = CType(0, Long)
        Me.txtポイントランク.NnsMode = NnsTextBox.NnsTextBox.USE_MODE.半角数字入力形式
        Me.txtポイントランク.NnsMsg = "入力は 0-99 です。"
        Me.txtポイントランク.NnsNextFocus = False
        Me.txtポイントランク.NnsOnlyChar = ""
        Me.txtポイントランク.NnsSelAll = True
        Me.txtポイントランク.Nnsﾏｲﾅｽ = False
        Me.txtポイントランク.Size = New System.Drawing.Size(80, 22)
        Me.txtポイントランク.TabIndex = 102
        Me.txtポイントランク.Tag = "57"
        Me.txtポイントランク.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.txtポイントランク.Visible = False
        '
        'lblポイントランク
        '
        Me.lblポイントランク.BackColor = System.Drawing.Color.Transparent
        Me.lblポイントランク.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblポイントランク.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblポイントランク.Location = New System.Drawing.Point(76, 260)
        Me.lblポイントランク.Name = "lblポイントランク"
        Me.lblポイントランク.Size = New System.Drawing.Size(152, 22)
        Me.lblポイントランク.TabIndex = 103
        Me.lblポイントランク.Text = "ポイントランク :"
        Me.lblポイントランク.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.lblポイントランク.Visible = False
        '
        'lbl職業名
        '
        Me.lbl職業名.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.lbl職業名.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lbl職業名.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl職業名.Location = New System.Drawing.Point(319, 168)
        Me.lbl職業名.Name = "lbl職業名"
        Me.lbl職業名.Size = New System.Drawing.Size(144, 20)
        Me.lbl職業名.TabIndex = 101
        Me.lbl職業名.Text = "職業名"
        Me.lbl職業名.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txt職業
        '
        Me.txt職業.AcceptsReturn = True
        Me.txt職業.Anchor = System.Windows.Forms.AnchorStyles.Right
        Me.txt職業.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txt職業.HideSelection = False
        Me.txt職業.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.txt職業.Location = New System.Drawing.Point(234, 167)
        Me.txt職業.MaxLength = 4
        Me.txt職業.Name = "txt職業"
        Me.txt職業.NnsCharMode = NnsTextBox.NnsTextBox.CHAR_MODE.半角英数記号
        Me.txt職業.NnsDecimal = 0
        Me.txt職業.NnsDefault = ""
        Me.txt職業.NnsErrValue = False
        Me.txt職業.NnsExitCheck = True
        Me.txt職業.NnsFormat = "#0"
        Me.txt職業.NnsMaxByte = 4
        Me.txt職業.NnsMaxValue = CType(9999, Long)
        Me.txt職業.NnsMinValue = CType(0, Long)
        Me.txt職業.NnsMode = NnsTextBox.NnsTextBox.USE_MODE.半角数字入力形式
        Me.txt職業.NnsMsg = "入力は 0-9999 です。"
        Me.txt職業.NnsNextFocus = False
        Me.txt職業.NnsOnlyChar = ""
        Me.txt職業.NnsSelAll = True
        Me.txt職業.Nnsﾏｲﾅｽ = False
        Me.txt職業.Size = New System.Drawing.Size(80, 22)
        Me.txt職業.TabIndex = 100
        Me.txt職業.Tag = "30"
        Me.txt職業.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'lbl職業
        '
        Me.lbl職業.BackColor = System.Drawing.Color.Transparent
        Me.lbl職業.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lbl職業.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl職業.Location = New System.Drawing.Point(76, 167)
        Me.lbl職業.Name = "lbl職業"
        Me.lbl職業.Size = New System.Drawing.Size(152, 22)
        Me.lbl職業.TabIndex = 99
        Me.lbl職業.Text = "職業 :"
        Me.lbl職業.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lbl自由名６
        '
        Me.lbl自由名６.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.lbl自由名６.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lbl自由名６.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl自由名６.Location = New System.Drawing.Point(761, 235)
        Me.lbl自由名６.Name = "lbl自由名６"
        Me.lbl自由名６.Size = New System.Drawing.Size(144, 20)
        Me.lbl自由名６.TabIndex = 98
        Me.lbl自由名６.Text = "自由名６"
        Me.lbl自由名６.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbl自由名５
        '
        Me.lbl自由名５.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.lbl自由名５.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lbl自由名５.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl自由名５.Location = New System.Drawing.Point(761, 201)
        Me.lbl自由名５.Name = "lbl自由名５"
        Me.lbl自由名５.Size = New System.Drawing.Size(144, 20)
        Me.lbl自由名５.TabIndex = 97
        Me.lbl自由名５.Text = "自由名５"
        Me.lbl自由名５.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbl自由名４
        '
        Me.lbl自由名４.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.lbl自由名４.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lbl自由名４.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl自由名４.Location = New System.Drawing.Point(761, 169)
        Me.lbl自由名４.Name = "lbl自由名４"
        Me.lbl自由名４.Size = New System.Drawing.Size(144, 20)
        Me.lbl自由名４.TabIndex = 96
        Me.lbl自由名４.Text = "自由名４"
        Me.lbl自由名４.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbl自由名３
        '
        Me.lbl自由名３.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.lbl自由名３.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lbl自由名３.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl自由名３.Location = New System.Drawing.Point(761, 137)
        Me.lbl自由名３.Name = "lbl自由名３"
        Me.lbl自由名３.Size = New System.Drawing.Size(144, 20)
        Me.lbl自由名３.TabIndex = 95
        Me.lbl自由名３.Text = "自由名３"
        Me.lbl自由名３.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbl自由名２
        '
        Me.lbl自由名２.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.lbl自由名２.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lbl自由名２.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl自由名２.Location = New System.Drawing.Point(761, 104)
        Me.lbl自由名２.Name = "lbl自由名２"
        Me.lbl自由名２.Size = New System.Drawing.Size(144, 20)
        Me.lbl自由名２.TabIndex = 94
        Me.lbl自由名２.Text = "自由名２"
        Me.lbl自由名２.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbl自由名１
        '
        Me.lbl自由名１.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.lbl自由名１.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lbl自由名１.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl自由名１.Location = New System.Drawing.Point(761, 72)
        Me.lbl自由名１.Name = "lbl自由名１"
        Me.lbl自由名１.Size = New System.Drawing.Size(144, 20)
        Me.lbl自由名１.TabIndex = 93
        Me.lbl自由名１.Text = "自由名１"
        Me.lbl自由名１.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbl地区名
        '
        Me.lbl地区名.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.lbl地区名.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lbl地区名.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl地区名.Location = New System.Drawing.Point(319, 201)
        Me.lbl地区名.Name = "lbl地区名"
        Me.lbl地区名.Size = New System.Drawing.Size(144, 20)
        Me.lbl地区名.TabIndex = 92
        Me.lbl地区名.Text = "地区名"
        Me.lbl地区名.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbl結婚コメント
        '
        Me.lbl結婚コメント.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl結婚コメント.ForeColor = System.Drawing.Color.Blue
        Me.lbl結婚コメント.Location = New System.Drawing.Point(261, 136)
        Me.lbl結婚コメント.Name = "lbl結婚コメント"
        Me.lbl結婚コメント.Size = New System.Drawing.Size(131, 20)
        Me.lbl結婚コメント.TabIndex = 75
        Me.lbl結婚コメント.Text = "1：既婚 2：未婚"
        Me.lbl結婚コメント.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbl性別コメント
        '
        Me.lbl性別コメント.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl性別コメント.ForeColor = System.Drawing.Color.Blue
        Me.lbl性別コメント.Location = New System.Drawing.Point(261, 105)
        Me.lbl性別コメント.Name = "lbl性別コメント"
        Me.lbl性別コメント.Size = New System.Drawing.Size(131, 20)
        Me.lbl性別コメント.TabIndex = 74
        Me.lbl性別コメント.Text = "1：女性 2：男性"
        Me.lbl性別コメント.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txt自由６
        '
        Me.txt自由６.Anchor = System.Windows.Forms.AnchorStyles.Right
        Me.txt自由６.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txt自由６.HideSelection = False
        Me.txt自由６.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.txt自由６.Location = New System.Drawing.Point(665, 235)
        Me.txt自由６.MaxLength = 4
        Me.txt自由６.Name = "txt自由６"
        Me.txt自由６.NnsCharMode = NnsTextBox.NnsTextBox.CHAR_MODE.半角英数記号
        Me.txt自由６.NnsDecimal = 0
        Me.txt自由６.NnsDefault = ""
        Me.txt自由６.NnsErrValue = False
        Me.txt自由６.NnsExitCheck = True
        Me.txt自由６.NnsFormat = "#0"
        Me.txt自由６.NnsMaxByte = 4
        Me.txt自由６.NnsMaxValue = CType(9999, Long)
        Me.txt自由６.NnsMinValue = CType(0, Long)
        Me.txt自由６.NnsMode = NnsTextBox.NnsTextBox.USE_MODE.半角数字入力形式
        Me.txt自由６.NnsMsg = "入力は 0-9999 です。"
        Me.txt自由６.NnsNextFocus = False
        Me.txt自由６.NnsOnlyChar = ""
        Me.txt自由６.NnsSelAll = True
        Me.txt自由６.Nnsﾏｲﾅｽ = False
        Me.txt自由６.Size = New System.Drawing.Size(90, 22)
        Me.txt自由６.TabIndex = 72
        Me.txt自由６.Tag = "38"
        Me.txt自由６.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'lbl自由６
        '
        Me.lbl自由６.BackColor = System.Drawing.Color.Transparent
        Me.lbl自由６.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lbl自由６.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl自由６.Location = New System.Drawing.Point(507, 234)
        Me.lbl自由６.Name = "lbl自由６"
        Me.lbl自由６.Size = New System.Drawing.Size(152, 22)
        Me.lbl自由６.TabIndex = 73
        Me.lbl自由６.Text = "自由区分－６ :"
        Me.lbl自由６.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txt自由５
        '
        Me.txt自由５.Anchor = System.Windows.Forms.AnchorStyles.Right
        Me.txt自由５.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txt自由５.HideSelection = False
        Me.txt自由５.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.txt自由５.Location = New System.Drawing.Point(665, 199)
        Me.txt自由５.MaxLength = 4
        Me.txt自由５.Name = "txt自由５"
        Me.txt自由５.NnsCharMode = NnsTextBox.NnsTextBox.CHAR_MODE.半角英数記号
        Me.txt自由５.NnsDecimal = 0
        Me.txt自由５.NnsDefault = ""
        Me.txt自由５.NnsErrValue = False
        Me.txt自由５.NnsExitCheck = True
        Me.txt自由５.NnsFormat = "#0"
        Me.txt自由５.NnsMaxByte = 4
        Me.txt自由５.NnsMaxValue = CType(9999, Long)
        Me.txt自由５.NnsMinValue = CType(0, Long)
        Me.txt自由５.NnsMode = NnsTextBox.NnsTextBox.USE_MODE.半角数字入力形式
        Me.txt自由５.NnsMsg = "入力は 0-9999 です。"
        Me.txt自由５.NnsNextFocus = False
        Me.txt自由５.NnsOnlyChar = ""
        Me.txt自由５.NnsSelAll = True
        Me.txt自由５.Nnsﾏｲﾅｽ = False
        Me.txt自由５.Size = New System.Drawing.Size(90, 22)
        Me.txt自由５.TabIndex = 70
        Me.txt自由５.Tag = "37"
        Me.txt自由５.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'lbl自由５
        '
        Me.lbl自由５.BackColor = System.Drawing.Color.Transparent
        Me.lbl自由５.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lbl自由５.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl自由５.Location = New System.Drawing.Point(507, 198)
        Me.lbl自由５.Name = "lbl自由５"
        Me.lbl自由５.Size = New System.Drawing.Size(152, 22)
        Me.lbl自由５.TabIndex = 71
        Me.lbl自由５.Text = "自由区分－５ :"
        Me.lbl自由５.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txt自由４
        '
        Me.txt自由４.Anchor = System.Windows.Forms.AnchorStyles.Right
        Me.txt自由４.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txt自由４.HideSelection = False
        Me.txt自由４.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.txt自由４.Location = New System.Drawing.Point(665, 169)
        Me.txt自由４.MaxLength = 4
        Me.txt自由４.Name = "txt自由４"
        Me.txt自由４.NnsCharMode = NnsTextBox.NnsTextBox.CHAR_MODE.半角英数記号
        Me.txt自由４.NnsDecimal = 0
        Me.txt自由４.NnsDefault = ""
        Me.txt自由４.NnsErrValue = False
        Me.txt自由４.NnsExitCheck = True
        Me.txt自由４.NnsFormat = "#0"
        Me.txt自由４.NnsMaxByte = 4
        Me.txt自由４.NnsMaxValue = CType(9999, Long)
        Me.txt自由４.NnsMinValue = CType(0, Long)
        Me.txt自由４.NnsMode = NnsTextBox.NnsTextBox.USE_MODE.半角数字入力形式
        Me.txt自由４.NnsMsg = "入力は 0-9999 です。"
        Me.txt自由４.NnsNextFocus = False
        Me.txt自由４.NnsOnlyChar = ""
        Me.txt自由４.NnsSelAll = True
        Me.txt自由４.Nnsﾏｲﾅｽ = False
        Me.txt自由４.Size = New System.Drawing.Size(90, 22)
        Me.txt自由４.TabIndex = 68
        Me.txt自由４.Tag = "36"
        Me.txt自由４.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'lbl自由４
        '
        Me.lbl自由４.BackColor = System.Drawing.Color.Transparent
        Me.lbl自由４.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lbl自由４.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl自由４.Location = New System.Drawing.Point(507, 168)
        Me.lbl自由４.Name = "lbl自由４"
        Me.lbl自由４.Size = New System.Drawing.Size(152, 22)
        Me.lbl自由４.TabIndex = 69
        Me.lbl自由４.Text = "自由区分－４ :"
        Me.lbl自由４.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txt自由３
        '
        Me.txt自由３.Anchor = System.Windows.Forms.AnchorStyles.Right
        Me.txt自由３.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txt自由３.HideSelection = False
        Me.txt自由３.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.txt自由３.Location = New System.Drawing.Point(665, 138)
        Me.txt自由３.MaxLength = 4
        Me.txt自由３.Name = "txt自由３"
        Me.txt自由３.NnsCharMode = NnsTextBox.NnsTextBox.CHAR_MODE.半角英数記号
        Me.txt自由３.NnsDecimal = 0
        Me.txt自由３.NnsDefault = ""
        Me.txt自由３.NnsErrValue = False
        Me.txt自由３.NnsExitCheck = True
        Me.txt自由３.NnsFormat = "#0"
        Me.txt自由３.NnsMaxByte = 4
        Me.txt自由３.NnsMaxValue = CType(9999, Long)
        Me.txt自由３.NnsMinValue = CType(0, Long)
        Me.txt自由３.NnsMode = NnsTextBox.NnsTextBox.USE_MODE.半角数字入力形式
        Me.txt自由３.NnsMsg = "入力は 0-9999 です。"
        Me.txt自由３.NnsNextFocus = False
        Me.txt自由３.NnsOnlyChar = ""
        Me.txt自由３.NnsSelAll = True
        Me.txt自由３.Nnsﾏｲﾅｽ = False
        Me.txt自由３.Size = New System.Drawing.Size(90, 22)
        Me.txt自由３.TabIndex = 66
        Me.txt自由３.Tag = "35"
        Me.txt自由３.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'lbl自由３
        '
        Me.lbl自由３.BackColor = System.Drawing.Color.Transparent
        Me.lbl自由３.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lbl自由３.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl自由３.Location = New System.Drawing.Point(507, 137)
        Me.lbl自由３.Name = "lbl自由３"
        Me.lbl自由３.Size = New System.Drawing.Size(152, 22)
        Me.lbl自由３.TabIndex = 67
        Me.lbl自由３.Text = "自由区分－３ :"
        Me.lbl自由３.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txt自由２
        '
        Me.txt自由２.Anchor = System.Windows.Forms.AnchorStyles.Right
        Me.txt自由２.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txt自由２.HideSelection = False
        Me.txt自由２.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.txt自由２.Location = New System.Drawing.Point(665, 104)
        Me.txt自由２.MaxLength = 4
        Me.txt自由２.Name = "txt自由２"
        Me.txt自由２.NnsCharMode = NnsTextBox.NnsTextBox.CHAR_MODE.半角英数記号
        Me.txt自由２.NnsDecimal = 0
        Me.txt自由２.NnsDefault = ""
        Me.txt自由２.NnsErrValue = False
        Me.txt自由２.NnsExitCheck = True
        Me.txt自由２.NnsFormat = "#0"
        Me.txt自由２.NnsMaxByte = 4
        Me.txt自由２.NnsMaxValue = CType(9999, Long)
        Me.txt自由２.NnsMinValue = CType(0, Long)
        Me.txt自由２.NnsMode = NnsTextBox.NnsTextBox.USE_MODE.半角数字入力形式
        Me.txt自由２.NnsMsg = "入力は 0-9999 です。"
        Me.txt自由２.NnsNextFocus = False
        Me.txt自由２.NnsOnlyChar = ""
        Me.txt自由２.NnsSelAll = True
        Me.txt自由２.Nnsﾏｲﾅｽ = False
        Me.txt自由２.Size = New System.Drawing.Size(90, 22)
        Me.txt自由２.TabIndex = 64
        Me.txt自由２.Tag = "34"
        Me.txt自由２.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'lbl自由２
        '
        Me.lbl自由２.BackColor = System.Drawing.Color.Transparent
        Me.lbl自由２.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lbl自由２.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl自由２.Location = New System.Drawing.Point(507, 103)
        Me.lbl自由２.Name = "lbl自由２"
        Me.lbl自由２.Size = New System.Drawing.Size(152, 22)
        Me.lbl自由２.TabIndex = 65
        Me.lbl自由２.Text = "自由区分－２ :"
        Me.lbl自由２.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txt顧客名属性
        '
        Me.txt顧客名属性.AcceptsReturn = True
        Me.txt顧客名属性.Anchor = System.Windows.Forms.AnchorStyles.Right
        Me.txt顧客名属性.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.txt顧客名属性.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txt顧客名属性.HideSelection = False
        Me.txt顧客名属性.ImeMode = System.Windows.Forms.ImeMode.Hiragana
        Me.txt顧客名属性.Location = New System.Drawing.Point(199, 17)
        Me.txt顧客名属性.MaxLength = 40
        Me.txt顧客名属性.Name = "txt顧客名属性"
        Me.txt顧客名属性.NnsCharMode = NnsTextBox.NnsTextBox.CHAR_MODE.半角英数記号
        Me.txt顧客名属性.NnsDecimal = 0
        Me.txt顧客名属性.NnsDefault = ""
        Me.txt顧客名属性.NnsErrValue = False
        Me.txt顧客名属性.NnsExitCheck = True
        Me.txt顧客名属性.NnsFormat = ""
        Me.txt顧客名属性.NnsMaxByte = 40
        Me.txt顧客名属性.NnsMaxValue = CType(0, Long)
        Me.txt顧客名属性.NnsMinValue = CType(0, Long)
        Me.txt顧客名属性.NnsMode = NnsTextBox.NnsTextBox.USE_MODE.無条件
        Me.txt顧客名属性.NnsMsg = "入力は全角20文字以内です。"
        Me.txt顧客名属性.NnsNextFocus = True
        Me.txt顧客名属性.NnsOnlyChar = ""
        Me.txt顧客名属性.NnsSelAll = True
        Me.txt顧客名属性.Nnsﾏｲﾅｽ = False
        Me.txt顧客名属性.Size = New System.Drawing.Size(260, 22)
        Me.txt顧客名属性.TabIndex = 0
        Me.txt顧客名属性.TabStop = False
        Me.txt顧客名属性.Tag = "26"
        '
        'txt自由１
        '
        Me.txt自由１.Anchor = System.Windows.Forms.AnchorStyles.Right

    End Sub

End Class
