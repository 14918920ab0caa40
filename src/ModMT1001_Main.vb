''' <summary>
''' 顧客マスターメンテナンス: the start, the settings read from INI\MT1001.ini, and the objects and
''' values every screen of the program shares.
''' </summary>
Module ModMT1001_Main

    '/* 固定値 */
    Public Const gstrName As String = "MT1001"
    Public Const gstrVER As String = "Ver 1.00"
    Public Const gstrPGMID As String = "MT1001"
    ''' <summary>The folder that holds INI\</summary>
    Public gstrAPL_PATH As String = AppDomain.CurrentDomain.BaseDirectory.TrimEnd("\"c, "/"c)

    '/* 設定 (INI\MT1001.ini) */
    Public gintIni会社 As Integer
    Public gintIni店舗 As Integer
    Public gintIni処理店舗 As Integer
    Public gintIni端末 As Integer
    Public glngIni担当者 As Long
    Public gintIni端末Level As Integer
    Public gintIni担当Level As Integer
    ''' <summary>0-2: the mode at start (フリー, 新規, 変更); 3 and above: free</summary>
    Public gintIniメンテMode As Integer
    ''' <summary>Ask before F12 runs</summary>
    Public gblnIni実行chk As Boolean
    ''' <summary>
    ''' Compared with the number from the password dialog before the settings screen stays open.
    ''' </summary>
    Public gintIniSuperPassWord As Integer
    ''' <summary>Captions of free codes 1-6</summary>
    Public gstrFreeCode(5) As String
    ''' <summary>
    ''' Passed unchanged to the mclsCommDB constructor in sub初期処理.
    ''' </summary>
    Public gstrIniDB As String

    '/* 処理区分の色と表示 */
    Public gcolBフリー As Color = Color.FromArgb(224, 224, 224)
    Public gcolFフリー As Color = Color.Black
    Public gcolB新規 As Color = Color.FromArgb(204, 236, 255)
    Public gcolF新規 As Color = Color.Blue
    Public gcolB変更 As Color = Color.FromArgb(204, 255, 204)
    Public gcolF変更 As Color = Color.DarkGreen
    Public gcolB削除 As Color = Color.FromArgb(255, 214, 214)
    Public gcolF削除 As Color = Color.Red
    Public gcolB印字 As Color = Color.LightYellow
    Public gcolF印字 As Color = Color.Black
    Public Const gstrフリー処理 As String = "フリー"
    Public Const gstr新規処理 As String = "新規登録"
    Public Const gstr変更処理 As String = "変更"
    Public Const gstr削除処理 As String = "削除"

    ''' <summary>The points of the customer on screen as read, before any edit</summary>
    Public gintPoint_Old As Integer

    '/* 項目番号 (cntTextBox and the designer's Tag) */
    Public Const C_会社 As Integer = 1, C_顧客 As Integer = 2, C_登録日 As Integer = 3, C_最終買上日 As Integer = 4
    Public Const C_削除日 As Integer = 5, C_履歴 As Integer = 6, C_顧客名 As Integer = 7, C_カナ As Integer = 8
    Public Const C_電話番号 As Integer = 9, C_FAX番号 As Integer = 10, C_携帯番号 As Integer = 11, C_メール As Integer = 12
    Public Const C_メール1 As Integer = 13, C_郵便番号 As Integer = 14, C_住所1 As Integer = 15, C_住所2 As Integer = 16
    Public Const C_住所3 As Integer = 17, C_親番号 As Integer = 18, C_加入店 As Integer = 19, C_担当者 As Integer = 20
    Public Const C_紹介者 As Integer = 21, C_入会日 As Integer = 22, C_買上集計 As Integer = 23, C_DM送付 As Integer = 24
    Public Const C_メール送付 As Integer = 25, C_顧客名属性 As Integer = 26, C_生年月日 As Integer = 27, C_性別 As Integer = 28
    Public Const C_結婚 As Integer = 29, C_職業 As Integer = 30, C_地区 As Integer = 31, C_ランク As Integer = 32
    Public Const C_自由1 As Integer = 33, C_自由2 As Integer = 34, C_自由3 As Integer = 35, C_自由4 As Integer = 36
    Public Const C_自由5 As Integer = 37, C_自由6 As Integer = 38, C_顧客名売掛 As Integer = 39, C_売掛 As Integer = 40
    Public Const C_売掛親コード As Integer = 41, C_得意先 As Integer = 42, C_限度額 As Integer = 43, C_締日1 As Integer = 44
    Public Const C_サイト1 As Integer = 45, C_締日2 As Integer = 46, C_サイト2 As Integer = 47, C_締日3 As Integer = 48
    Public Const C_サイト3 As Integer = 49, C_締日4 As Integer = 50, C_サイト4 As Integer = 51, C_顧客名その他 As Integer = 52
    Public Const C_売価区分 As Integer = 53, C_最終ポイント日 As Integer = 54, C_最終ポイント As Integer = 55, C_備考 As Integer = 56
    Public Const C_ポイントランク As Integer = 57, C_最終ポイント時 As Integer = 58, C_有効日 As Integer = 59
    '/* タブ */
    Public Const C_メインTab As Integer = 0, C_属性Tab As Integer = 1, C_売掛Tab As Integer = 2, C_その他Tab As Integer = 3

    '/* 共通オブジェクト */
    Public gobjCommDB As clsCommDB.mclsCommDB
    Public gobjKmf As clsKMF.mclsKMF
    Public gobjSKmf As clsSKMF.mclsSKMF
    Public gobjZipmf As clsZIPMF.mclsZIPMF
    Public gobjTanto As clsTANTO.mclsTANTO
    Public gobjTenpo As clsTENPO.mclsTENPO
    Public gobjSname As clsSNAME.mclsSNAME
    ''' <summary>
    ''' A single dialog instance, created once in sub初期処理 and shown again on each request.
    ''' </summary>
    Public gobjPassWord As frmPassWord.mfrmPassWord

    Public Sub Main()
        Application.EnableVisualStyles()
        ' Settings and the database objects are set up before the main form exists, so its
        ' handlers can rely on them. An error here ends Main before any form opens.
        Call sub初期処理()
        ' Run returns when mFrmMT1001 closes, which ends the program.
        Application.Run(New mFrmMT1001)
    End Sub

    ''' <summary>設定読込、DB接続、共通オブジェクト作成、システム日付取得</summary>
    Public Sub sub初期処理()
        Dim dicIni As New Dictionary(Of String, String)
        ' Each line holding "=" becomes a key and a value, split at the first "=" and both
        ' trimmed, so "DB = a=b" gives key "DB" and value "a=b". A line is skipped only when ";"
        ' is its very first character, and a repeated key keeps its last value.
        For Each strLine As String In IO.File.ReadAllLines(gstrAPL_PATH & "\INI\MT1001.ini", Text.Encoding.UTF8)
            If strLine.Contains("=") AndAlso Not strLine.StartsWith(";") Then
                dicIni(strLine.Substring(0, strLine.IndexOf("=")).Trim) = strLine.Substring(strLine.IndexOf("=") + 1).Trim
            End If
        Next
        ' Every key read below must be in the file, since the dictionary indexer throws when a key
        ' is missing. Val gives 0 for text that does not start with a number.
        gintIni会社 = Val(dicIni("会社"))
        gintIni店舗 = Val(dicIni("店舗"))
        gintIni処理店舗 = Val(dicIni("処理店舗"))
        gintIni端末 = Val(dicIni("端末"))
        glngIni担当者 = Val(dicIni("担当者"))
        gintIni端末Level = Val(dicIni("端末Level"))
        gintIni担当Level = Val(dicIni("担当Level"))
        gintIniメンテMode = Val(dicIni("メンテMode"))
        ' Any non-zero number turns the confirmation on, while 0, blank or non-numeric text turns
        ' it off.
        gblnIni実行chk = Val(dicIni("実行chk")) <> 0
        gintIniSuperPassWord = Val(dicIni("SuperPassWord"))
        ' Keys 自由1 to 自由6 fill indices 0 to 5.
        For i As Integer = 0 To 5
            gstrFreeCode(i) = dicIni("自由" & (i + 1))
        Next
        gstrIniDB = dicIni("DB")

        ' Created first, since each master object below takes it as its constructor argument.
        gobjCommDB = New clsCommDB.mclsCommDB(gstrIniDB)
        gobjKmf = New clsKMF.mclsKMF(gobjCommDB)
        gobjSKmf = New clsSKMF.mclsSKMF(gobjCommDB)
        gobjZipmf = New clsZIPMF.mclsZIPMF(gobjCommDB)
        gobjTanto = New clsTANTO.mclsTANTO(gobjCommDB)
        gobjTenpo = New clsTENPO.mclsTENPO(gobjCommDB)
        gobjSname = New clsSNAME.mclsSNAME(gobjCommDB)
        gobjPassWord = New frmPassWord.mfrmPassWord
        ' Called last, once the shared connection object exists.
        gobjCommDB.pfcGetSysdate()
    End Sub

End Module
