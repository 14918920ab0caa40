Partial Class mFrmMT1001
    Inherits System.Windows.Forms.Form

    'メモ: 以下のプロシージャは Windows フォーム デザイナで必要です。
    'Windows フォーム デザイナを使用して変更できます。  
    'コード エディタを使って変更しないでください。
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.CntHP = New cntHaedPanel.cntHeadPanel()
        Me.CntFP = New cntFkeyPanel.cntFkeyPanel()
        Me.Tab顧客 = New System.Windows.Forms.TabControl()
        Me.tabメイン = New System.Windows.Forms.TabPage()
        Me.lblDMコメント = New System.Windows.Forms.Label()
        Me.txtDM = New NnsTextBox.NnsTextBox()
        Me.lblDM = New System.Windows.Forms.Label()
        Me.txt備考 = New NnsTextBox.NnsTextBox()
        Me.lbl備考 = New System.Windows.Forms.Label()
        Me.txt有効日 = New NnsTextBox.NnsTextBox()
        Me.lbl有効日 = New System.Windows.Forms.Label()
        Me.txtメールアドレス１ = New NnsTextBox.NnsTextBox()
        Me.lblメールアドレス１ = New System.Windows.Forms.Label()
        Me.lbl紹介者名 = New System.Windows.Forms.Label()
        Me.lbl担当者名 = New System.Windows.Forms.Label()
        Me.lbl加入店名 = New System.Windows.Forms.Label()
        Me.lbl親番号名 = New System.Windows.Forms.Label()
        Me.chkメール送付 = New System.Windows.Forms.CheckBox()
        Me.chk買上履歴集計 = New System.Windows.Forms.CheckBox()
        Me.lbl住所３ = New System.Windows.Forms.Label()
        Me.txt住所３ = New NnsTextBox.NnsTextBox()
        Me.lbl住所２ = New System.Windows.Forms.Label()
        Me.txt担当者 = New NnsTextBox.NnsTextBox()
        Me.lbl担当者 = New System.Windows.Forms.Label()
        Me.txt紹介者 = New NnsTextBox.NnsTextBox()
        Me.txt入会日 = New NnsTextBox.NnsTextBox()
        Me.txt加入店 = New NnsTextBox.NnsTextBox()
        Me.txt親番号 = New NnsTextBox.NnsTextBox()
        Me.txt住所２ = New NnsTextBox.NnsTextBox()
        Me.txt住所１ = New NnsTextBox.NnsTextBox()
        Me.txt郵便番号 = New NnsTextBox.NnsTextBox()
        Me.txtメールアドレス = New NnsTextBox.NnsTextBox()
        Me.txt携帯番号 = New NnsTextBox.NnsTextBox()
        Me.txtFAX番号 = New NnsTextBox.NnsTextBox()
        Me.txt電話番号 = New NnsTextBox.NnsTextBox()
        Me.txtカナ名 = New NnsTextBox.NnsTextBox()
        Me.txt顧客名 = New NnsTextBox.NnsTextBox()
        Me.txt履歴コード = New NnsTextBox.NnsTextBox()
        Me.lbl紹介者 = New System.Windows.Forms.Label()
        Me.lbl入会日 = New System.Windows.Forms.Label()
        Me.lbl加入店 = New System.Windows.Forms.Label()
        Me.lbl親番号 = New System.Windows.Forms.Label()
        Me.lbl郵便番号 = New System.Windows.Forms.Label()
        Me.lbl住所１ = New System.Windows.Forms.Label()
        Me.lblメールアドレス = New System.Windows.Forms.Label()
        Me.lbl携帯番号 = New System.Windows.Forms.Label()
        Me.lblFAX番号 = New System.Windows.Forms.Label()
        Me.lbl電話番号 = New System.Windows.Forms.Label()
        Me.lblカナ名 = New System.Windows.Forms.Label()
        Me.lbl顧客名 = New System.Windows.Forms.Label()
        Me.lbl履歴コード = New System.Windows.Forms.Label()
        Me.tab属性 = New System.Windows.Forms.TabPage()
        Me.txtポイントランク = New NnsTextBox.NnsTextBox()
        Me.lblポイントランク = New System.Windows.Forms.Label()
        Me.lbl職業名 = New System.Windows.Forms.Label()
        Me.txt職業 = New NnsTextBox.NnsTextBox()
        Me.lbl職業 = New System.Windows.Forms.Label()
        Me.lbl自由名６ = New System.Windows.Forms.Label()
        Me.lbl自由名５ = New System.Windows.Forms.Label()
        Me.lbl自由名４ = New System.Windows.Forms.Label()
        Me.lbl自由名３ = New System.Windows.Forms.Label()
        Me.lbl自由名２ = New System.Windows.Forms.Label()
        Me.lbl自由名１ = New System.Windows.Forms.Label()
        Me.lbl地区名 = New System.Windows.Forms.Label()
        Me.lbl結婚コメント = New System.Windows.Forms.Label()
        Me.lbl性別コメント = New System.Windows.Forms.Label()
        Me.txt自由６ = New NnsTextBox.NnsTextBox()
        Me.lbl自由６ = New System.Windows.Forms.Label()
        Me.txt自由５ = New NnsTextBox.NnsTextBox()
        Me.lbl自由５ = New System.Windows.Forms.Label()
        Me.txt自由４ = New NnsTextBox.NnsTextBox()
        Me.lbl自由４ = New System.Windows.Forms.Label()
        Me.txt自由３ = New NnsTextBox.NnsTextBox()
        Me.lbl自由３ = New System.Windows.Forms.Label()
        Me.txt自由２ = New NnsTextBox.NnsTextBox()
        Me.lbl自由２ = New System.Windows.Forms.Label()
        Me.txt顧客名属性 = New NnsTextBox.NnsTextBox()
        Me.txt自由１ = New NnsTextBox.NnsTextBox()
        Me.txtランク = New NnsTextBox.NnsTextBox()
        Me.txt地区 = New NnsTextBox.NnsTextBox()
        Me.txt結婚 = New NnsTextBox.NnsTextBox()
        Me.txt性別 = New NnsTextBox.NnsTextBox()
        Me.txt生年月日 = New NnsTextBox.NnsTextBox()
        Me.lbl自由１ = New System.Windows.Forms.Label()
        Me.lblランク = New System.Windows.Forms.Label()
        Me.lbl地区 = New System.Windows.Forms.Label()
        Me.lbl結婚 = New System.Windows.Forms.Label()
        Me.lbl性別 = New System.Windows.Forms.Label()
        Me.lbl生年月日 = New System.Windows.Forms.Label()
        Me.lbl顧客名属性 = New System.Windows.Forms.Label()
        Me.tab売掛 = New System.Windows.Forms.TabPage()
        Me.lbl売掛親名 = New System.Windows.Forms.Label()
        Me.txtサイト４ = New NnsTextBox.NnsTextBox()
        Me.txtサイト３ = New NnsTextBox.NnsTextBox()
        Me.txtサイト２ = New NnsTextBox.NnsTextBox()
        Me.txt締日４ = New NnsTextBox.NnsTextBox()
        Me.txt締日３ = New NnsTextBox.NnsTextBox()
        Me.txt締日２ = New NnsTextBox.NnsTextBox()
        Me.lblタイトル４ = New System.Windows.Forms.Label()
        Me.lblタイトル３ = New System.Windows.Forms.Label()
        Me.lblタイトル２ = New System.Windows.Forms.Label()
        Me.lblタイトル１ = New System.Windows.Forms.Label()
        Me.lblタイトル０ = New System.Windows.Forms.Label()
        Me.txtサイト１ = New NnsTextBox.NnsTextBox()
        Me.lblサイト = New System.Windows.Forms.Label()
        Me.txt締日１ = New NnsTextBox.NnsTextBox()
        Me.lbl締日 = New System.Windows.Forms.Label()
        Me.txt限度額 = New NnsTextBox.NnsTextBox()
        Me.lbl限度額 = New System.Windows.Forms.Label()
        Me.txt得意先 = New NnsTextBox.NnsTextBox()
        Me.lbl得意先 = New System.Windows.Forms.Label()
        Me.txt売掛親コード = New NnsTextBox.NnsTextBox()
        Me.lbl売掛親コード = New System.Windows.Forms.Label()
        Me.chk売掛 = New System.Windows.Forms.CheckBox()
        Me.txt顧客名売掛 = New NnsTextBox.NnsTextBox()
        Me.lbl顧客名売掛 = New System.Windows.Forms.Label()
        Me.tabその他 = New System.Windows.Forms.TabPage()
        Me.txt最終ポイント時間 = New NnsTextBox.NnsTextBox()
        Me.lbl最終ポイント時間 = New System.Windows.Forms.Label()
        Me.txt顧客名その他 = New NnsTextBox.NnsTextBox()
        Me.txt最終ﾎﾟｲﾝﾄ = New NnsTextBox.NnsTextBox()
        Me.txt最終ﾎﾟｲﾝﾄ更新日 = New NnsTextBox.NnsTextBox()
        Me.txt売価区分 = New NnsTextBox.NnsTextBox()
        Me.lbl最終ﾎﾟｲﾝﾄ = New System.Windows.Forms.Label()
        Me.lbl最終ポイント更新日 = New System.Windows.Forms.Label()
        Me.lbl売価区分 = New System.Windows.Forms.Label()
        Me.lbl顧客名その他 = New System.Windows.Forms.Label()
        Me.FrmKey = New System.Windows.Forms.GroupBox()
        Me.cmd検索 = New System.Windows.Forms.Button()
        Me.lbl削除日 = New System.Windows.Forms.Label()
        Me.lbl最終買上日 = New System.Windows.Forms.Label()
        Me.lbl登録日 = New System.Windows.Forms.Label()
        Me.txt削除日 = New NnsTextBox.NnsTextBox()
        Me.txt最終買上日 = New NnsTextBox.NnsTextBox()
        Me.txt登録日 = New NnsTextBox.NnsTextBox()
        Me.txt顧客コード = New NnsTextBox.NnsTextBox()
        Me.lbl顧客コード = New System.Windows.Forms.Label()
        Me.lbl処理区分 = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.NnsTextBox1 = New NnsTextBox.NnsTextBox()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.NnsTextBox2 = New NnsTextBox.NnsTextBox()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.NnsTextBox3 = New NnsTextBox.NnsTextBox()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.NnsTextBox4 = New NnsTextBox.NnsTextBox()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.NnsTextBox5 = New NnsTextBox.NnsTextBox()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.NnsTextBox6 = New NnsTextBox.NnsTextBox()
        Me.NnsTextBox7 = New NnsTextBox.NnsTextBox()
        Me.NnsTextBox8 = New NnsTextBox.NnsTextBox()
        Me.NnsTextBox9 = New NnsTextBox.NnsTextBox()
        Me.NnsTextBox10 = New NnsTextBox.NnsTextBox()
        Me.NnsTextBox11 = New NnsTextBox.NnsTextBox()
        Me.NnsTextBox12 = New NnsTextBox.NnsTextBox()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.lblMemo1 = New System.Windows.Forms.Label()
        Me.Tab顧客.SuspendLayout()
        Me.tabメイン.SuspendLayout()
        Me.tab属性.SuspendLayout()
        Me.tab売掛.SuspendLayout()
        Me.tabその他.SuspendLayout()
        Me.FrmKey.SuspendLayout()
        Me.SuspendLayout()
        '
        'CntHP
        '
        Me.CntHP.Location = New System.Drawing.Point(0, -4)
        Me.CntHP.Name = "CntHP"
        Me.CntHP.Size = New System.Drawing.Size(1012, 96)
        Me.CntHP.TabIndex = 0
        Me.CntHP.TabStop = False
        '
        'CntFP
        '
        Me.CntFP.Location = New System.Drawing.Point(0, 616)
        Me.CntFP.Name = "CntFP"
        Me.CntFP.Size = New System.Drawing.Size(1012, 100)
        Me.CntFP.TabIndex = 0
        Me.CntFP.TabStop = False
        '
        'Tab顧客
        '
        Me.Tab顧客.Controls.Add(Me.tabメイン)
        Me.Tab顧客.Controls.Add(Me.tab属性)
        Me.Tab顧客.Controls.Add(Me.tab売掛)
        Me.Tab顧客.Controls.Add(Me.tabその他)
        Me.Tab顧客.DrawMode = System.Windows.Forms.TabDrawMode.OwnerDrawFixed
        Me.Tab顧客.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Tab顧客.ItemSize = New System.Drawing.Size(252, 24)
        Me.Tab顧客.Location = New System.Drawing.Point(0, 188)
        Me.Tab顧客.Name = "Tab顧客"
        Me.Tab顧客.SelectedIndex = 0
        Me.Tab顧客.Size = New System.Drawing.Size(1012, 431)
        Me.Tab顧客.SizeMode = System.Windows.Forms.TabSizeMode.Fixed
        Me.Tab顧客.TabIndex = 0
        Me.Tab顧客.TabStop = False
        '
        'tabメイン
        '
        Me.tabメイン.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.tabメイン.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.tabメイン.Controls.Add(Me.lblDMコメント)
        Me.tabメイン.Controls.Add(Me.txtDM)
        Me.tabメイン.Controls.Add(Me.lblDM)
        Me.tabメイン.Controls.Add(Me.txt備考)
        Me.tabメイン.Controls.Add(Me.lbl備考)
        Me.tabメイン.Controls.Add(Me.txt有効日)
        Me.tabメイン.Controls.Add(Me.lbl有効日)
        Me.tabメイン.Controls.Add(Me.txtメールアドレス１)
        Me.tabメイン.Controls.Add(Me.lblメールアドレス１)
        Me.tabメイン.Controls.Add(Me.lbl紹介者名)
        Me.tabメイン.Controls.Add(Me.lbl担当者名)
        Me.tabメイン.Controls.Add(Me.lbl加入店名)
        Me.tabメイン.Controls.Add(Me.lbl親番号名)
        Me.tabメイン.Controls.Add(Me.chkメール送付)
        Me.tabメイン.Controls.Add(Me.chk買上履歴集計)
        Me.tabメイン.Controls.Add(Me.lbl住所３)
        Me.tabメイン.Controls.Add(Me.txt住所３)
        Me.tabメイン.Controls.Add(Me.lbl住所２)
        Me.tabメイン.Controls.Add(Me.txt担当者)
        Me.tabメイン.Controls.Add(Me.lbl担当者)
        Me.tabメイン.Controls.Add(Me.txt紹介者)
        Me.tabメイン.Controls.Add(Me.txt入会日)
        Me.tabメイン.Controls.Add(Me.txt加入店)
        Me.tabメイン.Controls.Add(Me.txt親番号)
        Me.tabメイン.Controls.Add(Me.txt住所２)
        Me.tabメイン.Controls.Add(Me.txt住所１)
        Me.tabメイン.Controls.Add(Me.txt郵便番号)
        Me.tabメイン.Controls.Add(Me.txtメールアドレス)
        Me.tabメイン.Controls.Add(Me.txt携帯番号)
        Me.tabメイン.Controls.Add(Me.txtFAX番号)
        Me.tabメイン.Controls.Add(Me.txt電話番号)
        Me.tabメイン.Controls.Add(Me.txtカナ名)
        Me.tabメイン.Controls.Add(Me.txt顧客名)
        Me.tabメイン.Controls.Add(Me.txt履歴コード)
        Me.tabメイン.Controls.Add(Me.lbl紹介者)
        Me.tabメイン.Controls.Add(Me.lbl入会日)
        Me.tabメイン.Controls.Add(Me.lbl加入店)
        Me.tabメイン.Controls.Add(Me.lbl親番号)
        Me.tabメイン.Controls.Add(Me.lbl郵便番号)
        Me.tabメイン.Controls.Add(Me.lbl住所１)
        Me.tabメイン.Controls.Add(Me.lblメールアドレス)
        Me.tabメイン.Controls.Add(Me.lbl携帯番号)
        Me.tabメイン.Controls.Add(Me.lblFAX番号)
        Me.tabメイン.Controls.Add(Me.lbl電話番号)
        Me.tabメイン.Controls.Add(Me.lblカナ名)
        Me.tabメイン.Controls.Add(Me.lbl顧客名)
        Me.tabメイン.Controls.Add(Me.lbl履歴コード)
        Me.tabメイン.Location = New System.Drawing.Point(4, 28)
        Me.tabメイン.Name = "tabメイン"
        Me.tabメイン.Padding = New System.Windows.Forms.Padding(3)
        Me.tabメイン.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.tabメイン.Size = New System.Drawing.Size(1004, 399)
        Me.tabメイン.TabIndex = 0
        Me.tabメイン.Tag = ""
        Me.tabメイン.Text = "メイン"
        Me.tabメイン.UseVisualStyleBackColor = True
        '
        'lblDMコメント
        '
        Me.lblDMコメント.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblDMコメント.ForeColor = System.Drawing.Color.Blue
        Me.lblDMコメント.Location = New System.Drawing.Point(772, 184)
        Me.lblDMコメント.Name = "lblDMコメント"
        Me.lblDMコメント.Size = New System.Drawing.Size(171, 20)
        Me.lblDMコメント.TabIndex = 109
        Me.lblDMコメント.Text = "0:送付,1:しない,2:エラー"
        Me.lblDMコメント.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.lblDMコメント.Visible = False
        '
        'txtDM
        '
        Me.txtDM.AcceptsReturn = True
        Me.txtDM.Anchor = System.Windows.Forms.AnchorStyles.Right
        Me.txtDM.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txtDM.HideSelection = False
        Me.txtDM.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.txtDM.Location = New System.Drawing.Point(745, 182)
        Me.txtDM.MaxLength = 1
        Me.txtDM.Name = "txtDM"
        Me.txtDM.NnsCharMode = NnsTextBox.NnsTextBox.CHAR_MODE.NOCHECK
        Me.txtDM.NnsDecimal = CType(0, Byte)
        Me.txtDM.NnsDefault = ""
        Me.txtDM.NnsErrValue = False
        Me.txtDM.NnsExitCheck = True
        Me.txtDM.NnsFormat = "0"
        Me.txtDM.NnsMaxByte = 1
        Me.txtDM.NnsMaxValue = New Decimal(New Integer() {2, 0, 0, 0})
        Me.txtDM.NnsMinValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.txtDM.NnsMode = NnsTextBox.NnsTextBox.USE_MODE.NUM
        Me.txtDM.NnsMsg = "入力は 0:送付,1:しない,2:エラー  です。"
        Me.txtDM.NnsNextFocus = False
        Me.txtDM.NnsOnlyChar = ""
        Me.txtDM.NnsSelAll = True
        Me.txtDM.Nnsﾏｲﾅｽ = False
        Me.txtDM.Size = New System.Drawing.Size(21, 22)
        Me.txtDM.TabIndex = 107
        Me.txtDM.Tag = "24"
        Me.txtDM.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'lblDM
        '
        Me.lblDM.BackColor = System.Drawing.Color.Transparent
        Me.lblDM.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblDM.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblDM.Location = New System.Drawing.Point(580, 180)
        Me.lblDM.Name = "lblDM"
        Me.lblDM.Size = New System.Drawing.Size(160, 22)
        Me.lblDM.TabIndex = 108
        Me.lblDM.Text = "ＤＭフラグ :"
        Me.lblDM.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.lblDM.Visible = False
        '
        'txt備考
        '
        Me.txt備考.AcceptsReturn = True
        Me.txt備考.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txt備考.HideSelection = False
        Me.txt備考.ImeMode = System.Windows.Forms.ImeMode.Hiragana
        Me.txt備考.Location = New System.Drawing.Point(172, 344)
        Me.txt備考.MaxLength = 60
        Me.txt備考.Name = "txt備考"
        Me.txt備考.NnsCharMode = NnsTextBox.NnsTextBox.CHAR_MODE.NOCHECK
        Me.txt備考.NnsDecimal = CType(0, Byte)
        Me.txt備考.NnsDefault = ""
        Me.txt備考.NnsErrValue = False
        Me.txt備考.NnsExitCheck = True
        Me.txt備考.NnsFormat = ""
        Me.txt備考.NnsMaxByte = 60
        Me.txt備考.NnsMaxValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.txt備考.NnsMinValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.txt備考.NnsMode = NnsTextBox.NnsTextBox.USE_MODE.CHAR
        Me.txt備考.NnsMsg = "入力は半角60文字以内です。"
        Me.txt備考.NnsNextFocus = False
        Me.txt備考.NnsOnlyChar = ""
        Me.txt備考.NnsSelAll = True
        Me.txt備考.Nnsﾏｲﾅｽ = False
        Me.txt備考.Size = New System.Drawing.Size(500, 22)
        Me.txt備考.TabIndex = 98
        Me.txt備考.Tag = "56"
        '
        'lbl備考
        '
        Me.lbl備考.BackColor = System.Drawing.Color.Transparent
        Me.lbl備考.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lbl備考.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl備考.Location = New System.Drawing.Point(14, 344)
        Me.lbl備考.Name = "lbl備考"
        Me.lbl備考.Size = New System.Drawing.Size(152, 22)
        Me.lbl備考.TabIndex = 97
        Me.lbl備考.Text = "備考 :"
        Me.lbl備考.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txt有効日
        '
        Me.txt有効日.AcceptsReturn = True
        Me.txt有効日.Anchor = System.Windows.Forms.AnchorStyles.Right
        Me.txt有効日.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txt有効日.HideSelection = False
        Me.txt有効日.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.txt有効日.Location = New System.Drawing.Point(744, 152)
        Me.txt有効日.MaxLength = 10
        Me.txt有効日.Name = "txt有効日"
        Me.txt有効日.NnsCharMode = NnsTextBox.NnsTextBox.CHAR_MODE.NOCHECK
        Me.txt有効日.NnsDecimal = CType(0, Byte)
        Me.txt有効日.NnsDefault = ""
        Me.txt有効日.NnsErrValue = False
        Me.txt有効日.NnsExitCheck = True
        Me.txt有効日.NnsFormat = "0000/00/00"
        Me.txt有効日.NnsMaxByte = 10
        Me.txt有効日.NnsMaxValue = New Decimal(New Integer() {99999999, 0, 0, 0})
        Me.txt有効日.NnsMinValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.txt有効日.NnsMode = NnsTextBox.NnsTextBox.USE_MODE.DATE
        Me.txt有効日.NnsMsg = "入力は日付です。"
        Me.txt有効日.NnsNextFocus = False
        Me.txt有効日.NnsOnlyChar = ""
        Me.txt有効日.NnsSelAll = True
        Me.txt有効日.Nnsﾏｲﾅｽ = False
        Me.txt有効日.Size = New System.Drawing.Size(103, 22)
        Me.txt有効日.TabIndex = 96
        Me.txt有効日.Tag = "59"
        Me.txt有効日.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'lbl有効日
        '
        Me.lbl有効日.BackColor = System.Drawing.Color.Transparent
        Me.lbl有効日.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lbl有効日.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl有効日.Location = New System.Drawing.Point(580, 152)
        Me.lbl有効日.Name = "lbl有効日"
        Me.lbl有効日.Size = New System.Drawing.Size(160, 22)
        Me.lbl有効日.TabIndex = 95
        Me.lbl有効日.Text = "有効日 :"
        Me.lbl有効日.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txtメールアドレス１
        '
        Me.txtメールアドレス１.AcceptsReturn = True
        Me.txtメールアドレス１.Anchor = System.Windows.Forms.AnchorStyles.Right
        Me.txtメールアドレス１.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txtメールアドレス１.HideSelection = False
        Me.txtメールアドレス１.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.txtメールアドレス１.Location = New System.Drawing.Point(172, 205)
        Me.txtメールアドレス１.MaxLength = 50
        Me.txtメールアドレス１.Name = "txtメールアドレス１"
        Me.txtメールアドレス１.NnsCharMode = NnsTextBox.NnsTextBox.CHAR_MODE.NOCHECK
        Me.txtメールアドレス１.NnsDecimal = CType(0, Byte)
        Me.txtメールアドレス１.NnsDefault = ""
        Me.txtメールアドレス１.NnsErrValue = False
        Me.txtメールアドレス１.NnsExitCheck = True
        Me.txtメールアドレス１.NnsFormat = "\\#,##0.00"
        Me.txtメールアドレス１.NnsMaxByte = 50
        Me.txtメールアドレス１.NnsMaxValue = New Decimal(New Integer() {1215752191, 23, 0, 131072})
        Me.txtメールアドレス１.NnsMinValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.txtメールアドレス１.NnsMode = NnsTextBox.NnsTextBox.USE_MODE.CHAR
        Me.txtメールアドレス１.NnsMsg = "入力は 0-999999999.99 です。"
        Me.txtメールアドレス１.NnsNextFocus = False
        Me.txtメールアドレス１.NnsOnlyChar = ""
        Me.txtメールアドレス１.NnsSelAll = True
        Me.txtメールアドレス１.Nnsﾏｲﾅｽ = False
        Me.txtメールアドレス１.Size = New System.Drawing.Size(360, 22)
        Me.txtメールアドレス１.TabIndex = 94
        Me.txtメールアドレス１.Tag = "13"
        '
        'lblメールアドレス１
        '
        Me.lblメールアドレス１.BackColor = System.Drawing.Color.Transparent
        Me.lblメールアドレス１.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblメールアドレス１.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblメールアドレス１.Location = New System.Drawing.Point(6, 209)
        Me.lblメールアドレス１.Name = "lblメールアドレス１"
        Me.lblメールアドレス１.Size = New System.Drawing.Size(160, 22)
        Me.lblメールアドレス１.TabIndex = 93
        Me.lblメールアドレス１.Text = "メールアドレス１ :"
        Me.lblメールアドレス１.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lbl紹介者名
        '
        Me.lbl紹介者名.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.lbl紹介者名.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lbl紹介者名.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl紹介者名.Location = New System.Drawing.Point(852, 127)
        Me.lbl紹介者名.Name = "lbl紹介者名"
        Me.lbl紹介者名.Size = New System.Drawing.Size(144, 20)
        Me.lbl紹介者名.TabIndex = 92
        Me.lbl紹介者名.Text = "紹介者名"
        Me.lbl紹介者名.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbl担当者名
        '
        Me.lbl担当者名.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.lbl担当者名.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lbl担当者名.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl担当者名.Location = New System.Drawing.Point(795, 71)
        Me.lbl担当者名.Name = "lbl担当者名"
        Me.lbl担当者名.Size = New System.Drawing.Size(144, 20)
        Me.lbl担当者名.TabIndex = 91
        Me.lbl担当者名.Text = "担当者名"
        Me.lbl担当者名.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbl加入店名
        '
        Me.lbl加入店名.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.lbl加入店名.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lbl加入店名.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl加入店名.Location = New System.Drawing.Point(795, 43)
        Me.lbl加入店名.Name = "lbl加入店名"
        Me.lbl加入店名.Size = New System.Drawing.Size(144, 20)
        Me.lbl加入店名.TabIndex = 90
        Me.lbl加入店名.Text = "加入店名"
        Me.lbl加入店名.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbl親番号名
        '
        Me.lbl親番号名.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.lbl親番号名.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lbl親番号名.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl親番号名.Location = New System.Drawing.Point(852, 15)
        Me.lbl親番号名.Name = "lbl親番号名"
        Me.lbl親番号名.Size = New System.Drawing.Size(144, 20)
        Me.lbl親番号名.TabIndex = 89
        Me.lbl親番号名.Text = "親番号名"
        Me.lbl親番号名.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'chkメール送付
        '
        Me.chkメール送付.AutoSize = True
        Me.chkメール送付.Location = New System.Drawing.Point(576, 320)
        Me.chkメール送付.Name = "chkメール送付"
        Me.chkメール送付.Size = New System.Drawing.Size(118, 19)
        Me.chkメール送付.TabIndex = 88
        Me.chkメール送付.Tag = "25"
        Me.chkメール送付.Text = "メール付しない"
        Me.chkメール送付.UseVisualStyleBackColor = True
        '
        'chk買上履歴集計
        '
        Me.chk買上履歴集計.AutoSize = True
        Me.chk買上履歴集計.Location = New System.Drawing.Point(576, 275)
        Me.chk買上履歴集計.Name = "chk買上履歴集計"
        Me.chk買上履歴集計.Size = New System.Drawing.Size(161, 19)
        Me.chk買上履歴集計.TabIndex = 86
        Me.chk買上履歴集計.Tag = "23"
        Me.chk買上履歴集計.Text = "買上履歴集計しない"
        Me.chk買上履歴集計.UseVisualStyleBackColor = True
        '
        'lbl住所３
        '
        Me.lbl住所３.BackColor = System.Drawing.Color.Transparent
        Me.lbl住所３.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lbl住所３.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl住所３.Location = New System.Drawing.Point(6, 320)
        Me.lbl住所３.Name = "lbl住所３"
        Me.lbl住所３.Size = New System.Drawing.Size(160, 22)
        Me.lbl住所３.TabIndex = 85
        Me.lbl住所３.Text = "住所－３ :"
        Me.lbl住所３.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txt住所３
        '
        Me.txt住所３.AcceptsReturn = True
        Me.txt住所３.Anchor = System.Windows.Forms.AnchorStyles.Right
        Me.txt住所３.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txt住所３.HideSelection = False
        Me.txt住所３.ImeMode = System.Windows.Forms.ImeMode.Hiragana
        Me.txt住所３.Location = New System.Drawing.Point(172, 316)
        Me.txt住所３.MaxLength = 30
        Me.txt住所３.Name = "txt住所３"
        Me.txt住所３.NnsCharMode = NnsTextBox.NnsTextBox.CHAR_MODE.NOCHECK
        Me.txt住所３.NnsDecimal = CType(0, Byte)
        Me.txt住所３.NnsDefault = ""
        Me.txt住所３.NnsErrValue = False
        Me.txt住所３.NnsExitCheck = True
        Me.txt住所３.NnsFormat = ""
        Me.txt住所３.NnsMaxByte = 30
        Me.txt住所３.NnsMaxValue = New Decimal(New Integer() {2, 0, 0, 0})
        Me.txt住所３.NnsMinValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.txt住所３.NnsMode = NnsTextBox.NnsTextBox.USE_MODE.CHAR
        Me.txt住所３.NnsMsg = "入力は 0,1,2 です。"
        Me.txt住所３.NnsNextFocus = False
        Me.txt住所３.NnsOnlyChar = ""
        Me.txt住所３.NnsSelAll = True
        Me.txt住所３.Nnsﾏｲﾅｽ = False
        Me.txt住所３.Size = New System.Drawing.Size(280, 22)
        Me.txt住所３.TabIndex = 84
        Me.txt住所３.Tag = "17"
        Me.txt住所３.Text = "123456789012345678901234567890"
        '
        'lbl住所２
        '
        Me.lbl住所２.BackColor = System.Drawing.Color.Transparent
        Me.lbl住所２.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lbl住所２.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl住所２.Location = New System.Drawing.Point(6, 291)
        Me.lbl住所２.Name = "lbl住所２"
        Me.lbl住所２.Size = New System.Drawing.Size(160, 22)
        Me.lbl住所２.TabIndex = 83
        Me.lbl住所２.Text = "住所－２ :"
        Me.lbl住所２.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txt担当者
        '
        Me.txt担当者.AcceptsReturn = True
        Me.txt担当者.Anchor = System.Windows.Forms.AnchorStyles.Right
        Me.txt担当者.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txt担当者.HideSelection = False
        Me.txt担当者.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.txt担当者.Location = New System.Drawing.Point(743, 66)
        Me.txt担当者.MaxLength = 5
        Me.txt担当者.Name = "txt担当者"
        Me.txt担当者.NnsCharMode = NnsTextBox.NnsTextBox.CHAR_MODE.NOCHECK
        Me.txt担当者.NnsDecimal = CType(0, Byte)
        Me.txt担当者.NnsDefault = ""
        Me.txt担当者.NnsErrValue = False
        Me.txt担当者.NnsExitCheck = True
        Me.txt担当者.NnsFormat = "#0"
        Me.txt担当者.NnsMaxByte = 5
        Me.txt担当者.NnsMaxValue = New Decimal(New Integer() {99999, 0, 0, 0})
        Me.txt担当者.NnsMinValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.txt担当者.NnsMode = NnsTextBox.NnsTextBox.USE_MODE.NUM
        Me.txt担当者.NnsMsg = "入力は 0-99999 です。"
        Me.txt担当者.NnsNextFocus = False
        Me.txt担当者.NnsOnlyChar = ""
        Me.txt担当者.NnsSelAll = True
        Me.txt担当者.Nnsﾏｲﾅｽ = False
        Me.txt担当者.Size = New System.Drawing.Size(46, 22)
        Me.txt担当者.TabIndex = 21
        Me.txt担当者.Tag = "20"
        Me.txt担当者.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'lbl担当者
        '
        Me.lbl担当者.BackColor = System.Drawing.Color.Transparent
        Me.lbl担当者.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lbl担当者.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl担当者.Location = New System.Drawing.Point(577, 70)
        Me.lbl担当者.Name = "lbl担当者"
        Me.lbl担当者.Size = New System.Drawing.Size(160, 22)
        Me.lbl担当者.TabIndex = 82
        Me.lbl担当者.Text = "担当者 :"
        Me.lbl担当者.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txt紹介者
        '
        Me.txt紹介者.AcceptsReturn = True
        Me.txt紹介者.Anchor = System.Windows.Forms.AnchorStyles.Right
        Me.txt紹介者.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txt紹介者.HideSelection = False
        Me.txt紹介者.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.txt紹介者.Location = New System.Drawing.Point(743, 122)
        Me.txt紹介者.MaxLength = 14
        Me.txt紹介者.Name = "txt紹介者"
        Me.txt紹介者.NnsCharMode = NnsTextBox.NnsTextBox.CHAR_MODE.NOCHECK
        Me.txt紹介者.NnsDecimal = CType(0, Byte)
        Me.txt紹介者.NnsDefault = ""
        Me.txt紹介者.NnsErrValue = False
        Me.txt紹介者.NnsExitCheck = True
        Me.txt紹介者.NnsFormat = "#0"
        Me.txt紹介者.NnsMaxByte = 14
        Me.txt紹介者.NnsMaxValue = New Decimal(New Integer() {276447231, 23283, 0, 0})
        Me.txt紹介者.NnsMinValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.txt紹介者.NnsMode = NnsTextBox.NnsTextBox.USE_MODE.NUM
        Me.txt紹介者.NnsMsg = "入力は 0-99999999999999 です。"
        Me.txt紹介者.NnsNextFocus = False
        Me.txt紹介者.NnsOnlyChar = ""
        Me.txt紹介者.NnsSelAll = True
        Me.txt紹介者.Nnsﾏｲﾅｽ = False
        Me.txt紹介者.Size = New System.Drawing.Size(103, 22)
        Me.txt紹介者.TabIndex = 20
        Me.txt紹介者.Tag = "22"
        Me.txt紹介者.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txt入会日
        '
        Me.txt入会日.AcceptsReturn = True
        Me.txt入会日.Anchor = System.Windows.Forms.AnchorStyles.Right
        Me.txt入会日.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txt入会日.HideSelection = False
        Me.txt入会日.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.txt入会日.Location = New System.Drawing.Point(743, 94)
        Me.txt入会日.MaxLength = 10
        Me.txt入会日.Name = "txt入会日"
        Me.txt入会日.NnsCharMode = NnsTextBox.NnsTextBox.CHAR_MODE.NOCHECK
        Me.txt入会日.NnsDecimal = CType(0, Byte)
        Me.txt入会日.NnsDefault = ""
        Me.txt入会日.NnsErrValue = False
        Me.txt入会日.NnsExitCheck = True
        Me.txt入会日.NnsFormat = "0000/00/00"
        Me.txt入会日.NnsMaxByte = 10
        Me.txt入会日.NnsMaxValue = New Decimal(New Integer() {99999999, 0, 0, 0})
        Me.txt入会日.NnsMinValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.txt入会日.NnsMode = NnsTextBox.NnsTextBox.USE_MODE.DATE
        Me.txt入会日.NnsMsg = "入力は日付です。"
        Me.txt入会日.NnsNextFocus = False
        Me.txt入会日.NnsOnlyChar = ""
        Me.txt入会日.NnsSelAll = True
        Me.txt入会日.Nnsﾏｲﾅｽ = False
        Me.txt入会日.Size = New System.Drawing.Size(103, 22)
        Me.txt入会日.TabIndex = 19
        Me.txt入会日.Tag = "21"
        Me.txt入会日.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txt加入店
        '
        Me.txt加入店.AcceptsReturn = True
        Me.txt加入店.Anchor = System.Windows.Forms.AnchorStyles.Right
        Me.txt加入店.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txt加入店.HideSelection = False
        Me.txt加入店.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.txt加入店.Location = New System.Drawing.Point(743, 38)
        Me.txt加入店.MaxLength = 5
        Me.txt加入店.Name = "txt加入店"
        Me.txt加入店.NnsCharMode = NnsTextBox.NnsTextBox.CHAR_MODE.NOCHECK
        Me.txt加入店.NnsDecimal = CType(0, Byte)
        Me.txt加入店.NnsDefault = ""
        Me.txt加入店.NnsErrValue = False
        Me.txt加入店.NnsExitCheck = True
        Me.txt加入店.NnsFormat = "#0"
        Me.txt加入店.NnsMaxByte = 5
        Me.txt加入店.NnsMaxValue = New Decimal(New Integer() {99999, 0, 0, 0})
        Me.txt加入店.NnsMinValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.txt加入店.NnsMode = NnsTextBox.NnsTextBox.USE_MODE.NUM
        Me.txt加入店.NnsMsg = "入力は 0-99999 です。"
        Me.txt加入店.NnsNextFocus = False
        Me.txt加入店.NnsOnlyChar = ""
        Me.txt加入店.NnsSelAll = True
        Me.txt加入店.Nnsﾏｲﾅｽ = False
        Me.txt加入店.Size = New System.Drawing.Size(46, 22)
        Me.txt加入店.TabIndex = 17
        Me.txt加入店.Tag = "19"
        Me.txt加入店.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txt親番号
        '
        Me.txt親番号.AcceptsReturn = True
        Me.txt親番号.Anchor = System.Windows.Forms.AnchorStyles.Right
        Me.txt親番号.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txt親番号.HideSelection = False
        Me.txt親番号.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.txt親番号.Location = New System.Drawing.Point(743, 10)
        Me.txt親番号.MaxLength = 14
        Me.txt親番号.Name = "txt親番号"
        Me.txt親番号.NnsCharMode = NnsTextBox.NnsTextBox.CHAR_MODE.NOCHECK
        Me.txt親番号.NnsDecimal = CType(0, Byte)
        Me.txt親番号.NnsDefault = ""
        Me.txt親番号.NnsErrValue = False
        Me.txt親番号.NnsExitCheck = True
        Me.txt親番号.NnsFormat = ""
        Me.txt親番号.NnsMaxByte = 14
        Me.txt親番号.NnsMaxValue = New Decimal(New Integer() {276447231, 23283, 0, 0})
        Me.txt親番号.NnsMinValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.txt親番号.NnsMode = NnsTextBox.NnsTextBox.USE_MODE.NUM
        Me.txt親番号.NnsMsg = "入力は 0-99999999999999 です。"
        Me.txt親番号.NnsNextFocus = False
        Me.txt親番号.NnsOnlyChar = ""
        Me.txt親番号.NnsSelAll = True
        Me.txt親番号.Nnsﾏｲﾅｽ = False
        Me.txt親番号.Size = New System.Drawing.Size(103, 22)
        Me.txt親番号.TabIndex = 16
        Me.txt親番号.Tag = "18"
        Me.txt親番号.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txt住所２
        '
        Me.txt住所２.AcceptsReturn = True
        Me.txt住所２.Anchor = System.Windows.Forms.AnchorStyles.Right
        Me.txt住所２.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txt住所２.HideSelection = False
        Me.txt住所２.ImeMode = System.Windows.Forms.ImeMode.Hiragana
        Me.txt住所２.Location = New System.Drawing.Point(172, 288)
        Me.txt住所２.MaxLength = 30
        Me.txt住所２.Name = "txt住所２"
        Me.txt住所２.NnsCharMode = NnsTextBox.NnsTextBox.CHAR_MODE.NOCHECK
        Me.txt住所２.NnsDecimal = CType(0, Byte)
        Me.txt住所２.NnsDefault = ""
        Me.txt住所２.NnsErrValue = False
        Me.txt住所２.NnsExitCheck = True
        Me.txt住所２.NnsFormat = ""
        Me.txt住所２.NnsMaxByte = 30
        Me.txt住所２.NnsMaxValue = New Decimal(New Integer() {2, 0, 0, 0})
        Me.txt住所２.NnsMinValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.txt住所２.NnsMode = NnsTextBox.NnsTextBox.USE_MODE.CHAR
        Me.txt住所２.NnsMsg = "入力は 0,1,2 です。"
        Me.txt住所２.NnsNextFocus = False
        Me.txt住所２.NnsOnlyChar = ""
        Me.txt住所２.NnsSelAll = True
        Me.txt住所２.Nnsﾏｲﾅｽ = False
        Me.txt住所２.Size = New System.Drawing.Size(280, 22)
        Me.txt住所２.TabIndex = 11
        Me.txt住所２.Tag = "16"
        '
        'txt住所１
        '
        Me.txt住所１.AcceptsReturn = True
        Me.txt住所１.Anchor = System.Windows.Forms.AnchorStyles.Right
        Me.txt住所１.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txt住所１.HideSelection = False
        Me.txt住所１.ImeMode = System.Windows.Forms.ImeMode.Hiragana
        Me.txt住所１.Location = New System.Drawing.Point(172, 260)
        Me.txt住所１.MaxLength = 30
        Me.txt住所１.Name = "txt住所１"
        Me.txt住所１.NnsCharMode = NnsTextBox.NnsTextBox.CHAR_MODE.NOCHECK
        Me.txt住所１.NnsDecimal = CType(0, Byte)
        Me.txt住所１.NnsDefault = ""
        Me.txt住所１.NnsErrValue = False
        Me.txt住所１.NnsExitCheck = True
        Me.txt住所１.NnsFormat = ""
        Me.txt住所１.NnsMaxByte = 30
        Me.txt住所１.NnsMaxValue = New Decimal(New Integer() {2, 0, 0, 0})
        Me.txt住所１.NnsMinValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.txt住所１.NnsMode = NnsTextBox.NnsTextBox.USE_MODE.CHAR
        Me.txt住所１.NnsMsg = "入力は 0,1,2 です。"
        Me.txt住所１.NnsNextFocus = False
        Me.txt住所１.NnsOnlyChar = ""
        Me.txt住所１.NnsSelAll = True
        Me.txt住所１.Nnsﾏｲﾅｽ = False
        Me.txt住所１.Size = New System.Drawing.Size(280, 22)
        Me.txt住所１.TabIndex = 10
        Me.txt住所１.Tag = "15"
        '
        'txt郵便番号
        '
        Me.txt郵便番号.AcceptsReturn = True
        Me.txt郵便番号.Anchor = System.Windows.Forms.AnchorStyles.Right
        Me.txt郵便番号.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txt郵便番号.HideSelection = False
        Me.txt郵便番号.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.txt郵便番号.Location = New System.Drawing.Point(172, 232)
        Me.txt郵便番号.MaxLength = 8
        Me.txt郵便番号.Name = "txt郵便番号"
        Me.txt郵便番号.NnsCharMode = NnsTextBox.NnsTextBox.CHAR_MODE.NOCHECK
        Me.txt郵便番号.NnsDecimal = CType(0, Byte)
        Me.txt郵便番号.NnsDefault = ""
        Me.txt郵便番号.NnsErrValue = False
        Me.txt郵便番号.NnsExitCheck = True
        Me.txt郵便番号.NnsFormat = "\\#,##0.00"
        Me.txt郵便番号.NnsMaxByte = 8
        Me.txt郵便番号.NnsMaxValue = New Decimal(New Integer() {1215752191, 23, 0, 131072})
        Me.txt郵便番号.NnsMinValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.txt郵便番号.NnsMode = NnsTextBox.NnsTextBox.USE_MODE.CHAR
        Me.txt郵便番号.NnsMsg = "入力は 0-999999999.99 です。"
        Me.txt郵便番号.NnsNextFocus = False
        Me.txt郵便番号.NnsOnlyChar = ""
        Me.txt郵便番号.NnsSelAll = True
        Me.txt郵便番号.Nnsﾏｲﾅｽ = False
        Me.txt郵便番号.Size = New System.Drawing.Size(120, 22)
        Me.txt郵便番号.TabIndex = 0
        Me.txt郵便番号.TabStop = False
        Me.txt郵便番号.Tag = "14"
        '
        'txtメールアドレス
        '
        Me.txtメールアドレス.AcceptsReturn = True
        Me.txtメールアドレス.Anchor = System.Windows.Forms.AnchorStyles.Right
        Me.txtメールアドレス.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txtメールアドレス.HideSelection = False
        Me.txtメールアドレス.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.txtメールアドレス.Location = New System.Drawing.Point(173, 177)
        Me.txtメールアドレス.MaxLength = 50
        Me.txtメールアドレス.Name = "txtメールアドレス"
        Me.txtメールアドレス.NnsCharMode = NnsTextBox.NnsTextBox.CHAR_MODE.NOCHECK
        Me.txtメールアドレス.NnsDecimal = CType(0, Byte)
        Me.txtメールアドレス.NnsDefault = ""
        Me.txtメールアドレス.NnsErrValue = False
        Me.txtメールアドレス.NnsExitCheck = True
        Me.txtメールアドレス.NnsFormat = "\\#,##0.00"
        Me.txtメールアドレス.NnsMaxByte = 50
        Me.txtメールアドレス.NnsMaxValue = New Decimal(New Integer() {1215752191, 23, 0, 131072})
        Me.txtメールアドレス.NnsMinValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.txtメールアドレス.NnsMode = NnsTextBox.NnsTextBox.USE_MODE.CHAR
        Me.txtメールアドレス.NnsMsg = "入力は 0-999999999.99 です。"
        Me.txtメールアドレス.NnsNextFocus = False
        Me.txtメールアドレス.NnsOnlyChar = ""
        Me.txtメールアドレス.NnsSelAll = True
        Me.txtメールアドレス.Nnsﾏｲﾅｽ = False
        Me.txtメールアドレス.Size = New System.Drawing.Size(360, 22)
        Me.txtメールアドレス.TabIndex = 9
        '
        Call Me.InitializeComponentPart2() 'InitializeComponent呼び出しその2
        Call Me.InitializeComponentPart3() 'InitializeComponent呼び出しその3
        Call Me.InitializeComponentPart4() 'InitializeComponent呼び出しその4
        Call Me.InitializeComponentPart5() 'InitializeComponent呼び出しその5
    End Sub
End Class
