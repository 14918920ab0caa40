' When the form is first shown, this code maps each item index to its text box in cntTextBox and
' gives every mapped box shared focus and mouse handlers. It then fills and draws the header panel
' (CntHP) and the function-key panel (CntFP). The 24 key enable flags are saved into Fkey so that
' subFkey_Function can restore them later. Next it sets the processing mode, reads the screen
' definition, initialises the screen and keeps asking for a staff number until a positive one is
' set. Focus then goes to the customer code box.
Option Strict Off
Option Explicit On

Imports System.Data.OracleClient

Partial Public Class mFrmMT1001
    Inherits System.Windows.Forms.Form

#Region " Windows フォーム デザイナで生成されたコード "

    Private WithEvents NnsTextBox6 As NnsTextBox.NnsTextBox
    Private WithEvents NnsTextBox7 As NnsTextBox.NnsTextBox
    Private WithEvents NnsTextBox8 As NnsTextBox.NnsTextBox
    Private WithEvents NnsTextBox9 As NnsTextBox.NnsTextBox
    Private WithEvents NnsTextBox10 As NnsTextBox.NnsTextBox
    Private WithEvents NnsTextBox11 As NnsTextBox.NnsTextBox
    Private WithEvents NnsTextBox12 As NnsTextBox.NnsTextBox
    ''' <summary>
    ''' These boxes are placed into cntTextBox by FrmMt1001_Shown, so they get the same Leave, focus
    ''' and click handlers as the other item boxes.
    ''' </summary>
    Private WithEvents txtメールアドレス１ As NnsTextBox.NnsTextBox
    Private WithEvents txt職業 As NnsTextBox.NnsTextBox
    Private WithEvents txtポイントランク As NnsTextBox.NnsTextBox
    Private WithEvents txt最終ポイント時間 As NnsTextBox.NnsTextBox
    Private WithEvents txt有効日 As NnsTextBox.NnsTextBox
    Private WithEvents txt備考 As NnsTextBox.NnsTextBox
    Private WithEvents txtDM As NnsTextBox.NnsTextBox
#End Region

    '****************************************************************************
    'オープニングＯＫボタンクリック処理
    '****************************************************************************
    Private Sub FrmMt1001_Shown(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Shown
        '/* テキストボックス配列設定 */
        cntTextBox(C_会社) = Nothing
        ' Index C_会社 holds Nothing, and the handler loop starts at C_顧客 in any case.
        cntTextBox(C_顧客) = txt顧客コード
        cntTextBox(C_登録日) = txt登録日
        cntTextBox(C_最終買上日) = txt最終買上日
        cntTextBox(C_削除日) = txt削除日
        cntTextBox(C_履歴) = txt履歴コード
        cntTextBox(C_顧客名) = txt顧客名
        cntTextBox(C_カナ) = txtカナ名
        cntTextBox(C_電話番号) = txt電話番号
        cntTextBox(C_FAX番号) = txtFAX番号
        cntTextBox(C_携帯番号) = txt携帯番号
        cntTextBox(C_メール) = txtメールアドレス
        cntTextBox(C_メール1) = txtメールアドレス１
        cntTextBox(C_郵便番号) = txt郵便番号
        cntTextBox(C_住所1) = txt住所１
        cntTextBox(C_住所2) = txt住所２
        cntTextBox(C_住所3) = txt住所３
        cntTextBox(C_親番号) = txt親番号
        cntTextBox(C_加入店) = txt加入店
        cntTextBox(C_担当者) = txt担当者
        cntTextBox(C_紹介者) = txt紹介者
        cntTextBox(C_入会日) = txt入会日
        ' Slots set to Nothing have no text box on this form, and the IsNot Nothing check in the
        ' loop below skips them.
        cntTextBox(C_買上集計) = Nothing
        cntTextBox(C_DM送付) = Nothing
        cntTextBox(C_メール送付) = Nothing
        cntTextBox(C_顧客名属性) = txt顧客名属性
        cntTextBox(C_生年月日) = txt生年月日
        cntTextBox(C_性別) = txt性別
        cntTextBox(C_結婚) = txt結婚
        cntTextBox(C_職業) = txt職業
        cntTextBox(C_地区) = txt地区
        cntTextBox(C_ランク) = txtランク
        cntTextBox(C_自由1) = txt自由１
        cntTextBox(C_自由2) = txt自由２
        cntTextBox(C_自由3) = txt自由３
        cntTextBox(C_自由4) = txt自由４
        cntTextBox(C_自由5) = txt自由５
        cntTextBox(C_自由6) = txt自由６
        cntTextBox(C_顧客名売掛) = txt顧客名売掛
        cntTextBox(C_売掛) = Nothing
        cntTextBox(C_売掛親コード) = txt売掛親コード
        cntTextBox(C_得意先) = txt得意先
        cntTextBox(C_限度額) = txt限度額
        cntTextBox(C_締日1) = txt締日１
        cntTextBox(C_サイト1) = txtサイト１
        cntTextBox(C_締日2) = txt締日２
        cntTextBox(C_サイト2) = txtサイト２
        cntTextBox(C_締日3) = txt締日３
        cntTextBox(C_サイト3) = txtサイト３
        cntTextBox(C_締日4) = txt締日４
        cntTextBox(C_サイト4) = txtサイト４
        cntTextBox(C_顧客名その他) = txt顧客名その他
        cntTextBox(C_売価区分) = txt売価区分
        cntTextBox(C_最終ポイント日) = txt最終ﾎﾟｲﾝﾄ更新日
        cntTextBox(C_最終ポイント) = txt最終ﾎﾟｲﾝﾄ
        cntTextBox(C_備考) = txt備考
        cntTextBox(C_ポイントランク) = txtポイントランク
        cntTextBox(C_最終ポイント時) = txt最終ポイント時間
        cntTextBox(C_有効日) = txt有効日
        ' This replaces the Nothing stored for C_DM送付 a few lines above, so txtDM is wired up like
        ' the other boxes.
        cntTextBox(C_DM送付) = txtDM
        ' Only slots from C_顧客 through mintMax_項目 get handlers. Every box in that range shares the
        ' same four routines, which tell the boxes apart by their sender.
        For i As Integer = C_顧客 To mintMax_項目
            If cntTextBox(i) IsNot Nothing Then
                AddHandler cntTextBox(i).Leave, AddressOf subTextBox_Leave
                AddHandler cntTextBox(i).GotFocus, AddressOf subTextBox_GotFocus
                AddHandler cntTextBox(i).LostFocus, AddressOf subTextBox_LostFocus
                AddHandler cntTextBox(i).MouseClick, AddressOf subTextBox_MouseClick
            End If
        Next

        ' Both panels are initialised first. Their name, flag and colour arrays are filled
        ' afterwards and then drawn by mcntHP_Disp and cntsubFP_Disp.
        CntHP.mcntHP_Init()
        CntFP.mcntFP_Init()

        '/* ヘッダラインの表示 */
        CntHP.mcntHP_NAME(0) = "顧客マスター メンテナンス"
        CntHP.mcntHP_NAME(1) = gstrName      '/* プログラムID */
        CntHP.mcntHP_NAME(2) = gstrVER      '/* バージョン */
        CntHP.mcntHP_NAME(3) = "店舗番号:"            '/* 店舗 */
        ' The "####0" format prints the number with no leading zeros, so shop 12 shows as "12" and
        ' 0 shows as "0".
        CntHP.mcntHP_NAME(4) = Format(gintIni店舗, "####0")  '/* 店舗番号 */
        CntHP.mcntHP_NAME(5) = "端末番号:"            '/* 端末 */
        CntHP.mcntHP_NAME(6) = Format(gintIni端末, "####0")  '/* 端末番号 */
        CntHP.mcntHP_NAME(7) = "担当者:"            '/* 担当者 */
        CntHP.mcntHP_NAME(8) = Format(glngIni担当者, "####0") '/* 担当者 */
        CntHP.mcntHP_Disp()

        '/* ボタン初期処理 */
        CntFP.mcntFPintF_FUNC(0) = True
        ' F1 (end), F5, F6, F7, F8 and F9 start enabled. F3 (cancel), F11 (search) and F12
        ' (execute) start disabled, so those keys can act only after something turns their flags
        ' on.
        CntFP.mcntFPintF_FUNC(1) = True            '/* 1:F1 */
        CntFP.mcntFPstrL_NAME(1) = "F" & 1        '/* Func.No */
        CntFP.mcntFPstrB_NAME(1) = "終了"         '/* ボタン名 */
        CntFP.mcntFPcolBColor(1) = Color.LightCoral      '/* 背景色 */
        CntFP.mcntFPcolFColor(1) = Color.Black     '/* 文字色 */
        CntFP.mcntFPintF_FUNC(3) = False           '/* 3:F3 */
        CntFP.mcntFPstrL_NAME(3) = "F" & 3        '/* Func.No */
        CntFP.mcntFPstrB_NAME(3) = "中止"         '/* ボタン名 */
        CntFP.mcntFPcolBColor(3) = Color.LightPink      '/* 背景色 */
        CntFP.mcntFPcolFColor(3) = Color.Red     '/* 文字色 */
        CntFP.mcntFPintF_FUNC(5) = True            '/* 5:F5 */
        CntFP.mcntFPstrL_NAME(5) = "F" & 5        '/* Func.No */
        CntFP.mcntFPstrB_NAME(5) = "フリー"         '/* ボタン名 */
        CntFP.mcntFPcolBColor(5) = gcolBフリー     '/* 背景色 */
        CntFP.mcntFPcolFColor(5) = gcolFフリー     '/* 文字色 */
        CntFP.mcntFPintF_FUNC(6) = True            '/* 6:F6 */
        CntFP.mcntFPstrL_NAME(6) = "F" & 6        '/* Func.No */
        CntFP.mcntFPstrB_NAME(6) = "新規"           '/* ボタン名 */
        CntFP.mcntFPcolBColor(6) = gcolB新規              '/* 背景色 */
        CntFP.mcntFPcolFColor(6) = gcolF新規              '/* 文字色 */
        CntFP.mcntFPintF_FUNC(7) = True            '/* 7:F7 */
        CntFP.mcntFPstrL_NAME(7) = "F" & 7        '/* Func.No */
        CntFP.mcntFPstrB_NAME(7) = "変更"          '/* ボタン名 */
        CntFP.mcntFPcolBColor(7) = gcolB変更              '/* 背景色 */
        CntFP.mcntFPcolFColor(7) = gcolF変更              '/* 文字色 */
        CntFP.mcntFPintF_FUNC(8) = True            '/* 8:F8 */
        CntFP.mcntFPstrL_NAME(8) = "F" & 8        '/* Func.No */
        CntFP.mcntFPstrB_NAME(8) = "削除"          '/* ボタン名 */
        CntFP.mcntFPcolBColor(8) = gcolB削除              '/* 背景色 */
        CntFP.mcntFPcolFColor(8) = gcolF削除              '/* 文字色 */
        CntFP.mcntFPintF_FUNC(9) = True            '/* 9:F9 */
        CntFP.mcntFPstrL_NAME(9) = "F" & 9        '/* Func.No */
        CntFP.mcntFPstrB_NAME(9) = "出力"          '/* ボタン名 */
        CntFP.mcntFPcolBColor(9) = gcolB印字              '/* 背景色 */
        CntFP.mcntFPcolFColor(9) = gcolF印字              '/* 文字色 */
        CntFP.mcntFPintF_FUNC(11) = False            '/* 11:F11 */
        CntFP.mcntFPstrL_NAME(11) = "F" & 11        '/* Func.No */
        CntFP.mcntFPstrB_NAME(11) = "検索"          '/* ボタン名 */
        CntFP.mcntFPcolBColor(11) = Color.LightGray      '/* 背景色 */
        CntFP.mcntFPcolFColor(11) = Color.Black     '/* 文字色 */
        CntFP.mcntFPintF_FUNC(12) = False            '/* 12:F12 */
        CntFP.mcntFPstrL_NAME(12) = "F" & 12        '/* Func.No */
        CntFP.mcntFPstrB_NAME(12) = "実行"          '/* ボタン名 */
        CntFP.mcntFPcolBColor(12) = Color.WhiteSmoke      '/* 背景色 */
        CntFP.mcntFPcolFColor(12) = Color.DarkGreen     '/* 文字色 */
        ' Slots above 12 are labelled with their slot number minus 12, so slot 13 shows "F1" and
        ' slot 17 shows "F5".
        CntFP.mcntFPintF_FUNC(13) = True
        CntFP.mcntFPstrL_NAME(13) = "F" & 1        '/* Func.No */
        CntFP.mcntFPstrB_NAME(13) = "担当者"         '/* ボタン名 */
        CntFP.mcntFPcolBColor(13) = Color.LightGray     '/* 背景色 */
        CntFP.mcntFPcolFColor(13) = Color.Black    '/* 文字色 */
        CntFP.mcntFPintF_FUNC(17) = True
        CntFP.mcntFPstrL_NAME(17) = "F" & 5        '/* Func.No */
        CntFP.mcntFPstrB_NAME(17) = "設定"         '/* ボタン名 */
        CntFP.mcntFPcolBColor(17) = Color.LightGray      '/* 背景色 */
        CntFP.mcntFPcolFColor(17) = Color.Black     '/* 文字色 */
        ' Saves a copy of all 24 enable flags in Fkey, which subFkey_Function later copies back
        ' into CntFP.
        For i As Integer = 1 To 24
            Fkey(i) = CntFP.mcntFPintF_FUNC(i)
        Next

        CntFP.cntsubFP_Disp(1)

        '/* コントロールの設定 */
        mconCONTROL = Me.txt顧客コード
        '/* 実行モードの設定 */
        mint処理区分 = フリー      '/* 主画面 */
        '/* モード設定 */
        Call sub処理区分画面設定()
        '/* 項目定義/画面情報の初期化 */
        Call subXml_画面定義_Read()
        ' The mode is first set to フリー and applied, then the XML screen definition is read, then
        ' the screen is initialised. After that, the configured maintenance mode replaces フリー only
        ' when it is below 3.
        Call sub画面初期化()
        If gintIniメンテMode < 3 Then
            '/* 実行モードの設定 */
            mint処理区分 = gintIniメンテMode
            '/* モード設定 */
            Call sub処理区分画面設定()
        End If
        ' The header slot is set from glngIni担当者 after the first call. The loop repeats
        ' subTANTO_Get until mcntHP_NAME(8), converted to Long, is above zero. For example, a
        ' staff value of 0 formats as "0" and keeps the loop going.
        Call subTANTO_Get(False)
        CntHP.mcntHP_NAME(8) = Format(glngIni担当者, "####0") '/* 担当者 */
        While CType(CntHP.mcntHP_NAME(8), Long) <= 0
            Call subTANTO_Get(False)
        End While
        ' Redraws the header so that it shows the staff number settled above.
        CntHP.mcntHP_Disp()

        '/* 初期フォーカスの設定 */
        txt顧客コード.Focus()           '/* フォーカス初期設定 */
        ' NnsExitCheckSh is set through the NnsTextBox class rather than on one box, so the
        ' setting is shared by every NnsTextBox.
        NnsTextBox.NnsTextBox.NnsExitCheckSh = True '//2014.11.27
        ' Puts the mode label above any control that overlaps it.
        lbl処理区分.BringToFront()
        '/* キャンセルフラグ初期化 */
        mblnChk_Cancel = False
    End Sub

    ''' <summary>
    ''' Copies the 24 flags saved in Fkey back into CntFP and redraws the key panel with the same
    ''' argument as the first display. This returns the keys to the enable state saved when the form
    ''' was shown.
    ''' </summary>
    Private Sub subFkey_Function()
        For i As Integer = 1 To 24
            CntFP.mcntFPintF_FUNC(i) = Fkey(i)
        Next
        CntFP.cntsubFP_Disp(1)
    End Sub

End Class
