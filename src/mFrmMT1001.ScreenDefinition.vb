' Builds the form's item layout from a screen-definition XML file and limits typing in the phone,
' fax, mobile and postal-code boxes. The read routine opens the file as Shift_JIS and deserializes
' it. It then converts each item's comma-separated definition into a slot of mudt項目Data and only
' after that applies the slots to the screen. Any failure along this path ends with the form
' closing. The key filter is a shared function that the four KeyPress handlers call and whose
' result decides whether the typed character is discarded.
Option Strict Off
Option Explicit On

Partial Public Class mFrmMT1001
    Inherits System.Windows.Forms.Form

    '20141018 項目追加－－↓
    '20141018 項目追加－－↑

    '*****　20090407　追跡【No2１】【Ｓ】　*****
    '-----------------------
    'XML定義を読込む
    '-----------------------
    Private Sub subXml_画面定義_Read()
        Dim reader As System.IO.StreamReader = Nothing

        ' The path is a plain concatenation with no separator added, so gstrAPL_PATH must already
        ' end with one for the file to be found.
        mstrXml画面定義_File = gstrAPL_PATH & mstr画面定義_File
        ' The StreamReader is created inside the Try, so a file that cannot be opened is handled
        ' by this Catch too.
        Try
            ' The Shift_JIS encoding must match how the definition file is saved, or Japanese item
            ' names will be misread.
            reader = New System.IO.StreamReader(mstrXml画面定義_File, Shift_JIS)
            'XMLをデータ型に読み込み
            mXml画面定義 = serializer.Deserialize(reader)
            ' The reader is closed before conversion, so the file is not held open while the
            ' screen is built.
            reader.Close()
            '画面定義→項目Dataに変換
            Call subXml_to_項目Data()
            '画面項目セット
            Call sub画面項目セット処理()
        Catch ex As Exception
            ' The Catch handles any failure in deserializing, converting or setting the screen
            ' items, and in opening the file. The message is shown only when it can be fetched,
            ' but the form is always closed.
            If gobjCommDB.FncGET_MSG(90, 90) = True Then
                MsgBox(gobjCommDB.mstrMsg_1)
            End If
            ' After a failure in conversion or screen setup the reader is already closed but not
            ' Nothing; calling Close on a closed StreamReader again does nothing harmful.
            If reader IsNot Nothing Then reader.Close()
            Me.Close()
        End Try
    End Sub
    '-----------------------
    '画面定義→項目Dataに変換
    '-----------------------
    Private Sub subXml_to_項目Data()

        ' This is set before any row is converted, so if any C_ constant equals 0, that row's
        ' converted Home value replaces it.
        mudt項目Data(0).mintHome = 14
        Dim arrstr項目 As String() 'Split配列
        ' Each line stores one item's split definition in the slot named by its constant. These
        ' items are mandatory: a missing value splits to a single empty string, so reading field 1
        ' raises an exception that the read routine catches, and the form closes.
        arrstr項目 = Split(mXml画面定義.Xml会社, ",") : Call sub各項目定義変換処理(arrstr項目, C_会社)
        arrstr項目 = Split(mXml画面定義.Xml顧客, ",") : Call sub各項目定義変換処理(arrstr項目, C_顧客)
        arrstr項目 = Split(mXml画面定義.Xml登録日, ",") : Call sub各項目定義変換処理(arrstr項目, C_登録日)
        arrstr項目 = Split(mXml画面定義.Xml最終買上日, ",") : Call sub各項目定義変換処理(arrstr項目, C_最終買上日)
        arrstr項目 = Split(mXml画面定義.Xml削除日, ",") : Call sub各項目定義変換処理(arrstr項目, C_削除日)
        arrstr項目 = Split(mXml画面定義.Xml履歴, ",") : Call sub各項目定義変換処理(arrstr項目, C_履歴)
        arrstr項目 = Split(mXml画面定義.Xml顧客名, ",") : Call sub各項目定義変換処理(arrstr項目, C_顧客名)
        arrstr項目 = Split(mXml画面定義.Xmlカナ, ",") : Call sub各項目定義変換処理(arrstr項目, C_カナ)
        arrstr項目 = Split(mXml画面定義.Xml電話番号, ",") : Call sub各項目定義変換処理(arrstr項目, C_電話番号)
        arrstr項目 = Split(mXml画面定義.XmlFAX番号, ",") : Call sub各項目定義変換処理(arrstr項目, C_FAX番号)
        arrstr項目 = Split(mXml画面定義.Xml携帯番号, ",") : Call sub各項目定義変換処理(arrstr項目, C_携帯番号)
        arrstr項目 = Split(mXml画面定義.Xmlメール, ",") : Call sub各項目定義変換処理(arrstr項目, C_メール)
        arrstr項目 = Split(mXml画面定義.Xmlメール1, ",") : Call sub各項目定義変換処理(arrstr項目, C_メール1)
        arrstr項目 = Split(mXml画面定義.Xml郵便番号, ",") : Call sub各項目定義変換処理(arrstr項目, C_郵便番号)
        arrstr項目 = Split(mXml画面定義.Xml住所1, ",") : Call sub各項目定義変換処理(arrstr項目, C_住所1)
        arrstr項目 = Split(mXml画面定義.Xml住所2, ",") : Call sub各項目定義変換処理(arrstr項目, C_住所2)
        arrstr項目 = Split(mXml画面定義.Xml住所3, ",") : Call sub各項目定義変換処理(arrstr項目, C_住所3)
        arrstr項目 = Split(mXml画面定義.Xml親番号, ",") : Call sub各項目定義変換処理(arrstr項目, C_親番号)
        arrstr項目 = Split(mXml画面定義.Xml加入店, ",") : Call sub各項目定義変換処理(arrstr項目, C_加入店)
        arrstr項目 = Split(mXml画面定義.Xml担当者, ",") : Call sub各項目定義変換処理(arrstr項目, C_担当者)
        arrstr項目 = Split(mXml画面定義.Xml入会日, ",") : Call sub各項目定義変換処理(arrstr項目, C_入会日)
        arrstr項目 = Split(mXml画面定義.Xml紹介者, ",") : Call sub各項目定義変換処理(arrstr項目, C_紹介者)
        arrstr項目 = Split(mXml画面定義.Xml買上集計, ",") : Call sub各項目定義変換処理(arrstr項目, C_買上集計)
        arrstr項目 = Split(mXml画面定義.XmlDM送付, ",") : Call sub各項目定義変換処理(arrstr項目, C_DM送付)
        arrstr項目 = Split(mXml画面定義.Xmlメール送付, ",") : Call sub各項目定義変換処理(arrstr項目, C_メール送付)
        arrstr項目 = Split(mXml画面定義.Xml顧客名属性, ",") : Call sub各項目定義変換処理(arrstr項目, C_顧客名属性)
        arrstr項目 = Split(mXml画面定義.Xml生年月日, ",") : Call sub各項目定義変換処理(arrstr項目, C_生年月日)
        arrstr項目 = Split(mXml画面定義.Xml性別, ",") : Call sub各項目定義変換処理(arrstr項目, C_性別)
        arrstr項目 = Split(mXml画面定義.Xml結婚, ",") : Call sub各項目定義変換処理(arrstr項目, C_結婚)
        arrstr項目 = Split(mXml画面定義.Xml職業, ",") : Call sub各項目定義変換処理(arrstr項目, C_職業)
        arrstr項目 = Split(mXml画面定義.Xml地区, ",") : Call sub各項目定義変換処理(arrstr項目, C_地区)
        arrstr項目 = Split(mXml画面定義.Xmlランク, ",") : Call sub各項目定義変換処理(arrstr項目, C_ランク)
        arrstr項目 = Split(mXml画面定義.Xml自由1, ",") : Call sub各項目定義変換処理(arrstr項目, C_自由1)
        arrstr項目 = Split(mXml画面定義.Xml自由2, ",") : Call sub各項目定義変換処理(arrstr項目, C_自由2)
        arrstr項目 = Split(mXml画面定義.Xml自由3, ",") : Call sub各項目定義変換処理(arrstr項目, C_自由3)
        arrstr項目 = Split(mXml画面定義.Xml自由4, ",") : Call sub各項目定義変換処理(arrstr項目, C_自由4)
        arrstr項目 = Split(mXml画面定義.Xml自由5, ",") : Call sub各項目定義変換処理(arrstr項目, C_自由5)
        arrstr項目 = Split(mXml画面定義.Xml自由6, ",") : Call sub各項目定義変換処理(arrstr項目, C_自由6)
        arrstr項目 = Split(mXml画面定義.Xml顧客名売掛, ",") : Call sub各項目定義変換処理(arrstr項目, C_顧客名売掛)
        arrstr項目 = Split(mXml画面定義.Xml売掛, ",") : Call sub各項目定義変換処理(arrstr項目, C_売掛)
        arrstr項目 = Split(mXml画面定義.Xml売掛親コード, ",") : Call sub各項目定義変換処理(arrstr項目, C_売掛親コード)
        arrstr項目 = Split(mXml画面定義.Xml得意先, ",") : Call sub各項目定義変換処理(arrstr項目, C_得意先)
        arrstr項目 = Split(mXml画面定義.Xml限度額, ",") : Call sub各項目定義変換処理(arrstr項目, C_限度額)
        arrstr項目 = Split(mXml画面定義.Xml締日1, ",") : Call sub各項目定義変換処理(arrstr項目, C_締日1)
        arrstr項目 = Split(mXml画面定義.Xmlサイト1, ",") : Call sub各項目定義変換処理(arrstr項目, C_サイト1)
        arrstr項目 = Split(mXml画面定義.Xml締日2, ",") : Call sub各項目定義変換処理(arrstr項目, C_締日2)
        arrstr項目 = Split(mXml画面定義.Xmlサイト2, ",") : Call sub各項目定義変換処理(arrstr項目, C_サイト2)
        arrstr項目 = Split(mXml画面定義.Xml締日3, ",") : Call sub各項目定義変換処理(arrstr項目, C_締日3)
        arrstr項目 = Split(mXml画面定義.Xmlサイト3, ",") : Call sub各項目定義変換処理(arrstr項目, C_サイト3)
        arrstr項目 = Split(mXml画面定義.Xml締日4, ",") : Call sub各項目定義変換処理(arrstr項目, C_締日4)
        arrstr項目 = Split(mXml画面定義.Xmlサイト4, ",") : Call sub各項目定義変換処理(arrstr項目, C_サイト4)
        arrstr項目 = Split(mXml画面定義.Xml顧客名その他, ",") : Call sub各項目定義変換処理(arrstr項目, C_顧客名その他)
        arrstr項目 = Split(mXml画面定義.Xml売価区分, ",") : Call sub各項目定義変換処理(arrstr項目, C_売価区分)
        arrstr項目 = Split(mXml画面定義.Xml最終ポイント日, ",") : Call sub各項目定義変換処理(arrstr項目, C_最終ポイント日)
        arrstr項目 = Split(mXml画面定義.Xml最終ポイント, ",") : Call sub各項目定義変換処理(arrstr項目, C_最終ポイント)
        arrstr項目 = Split(mXml画面定義.Xml備考, ",") : Call sub各項目定義変換処理(arrstr項目, C_備考)

        ' For a String, "= Nothing" is true for both Nothing and an empty string. These three
        ' newer items are optional: when absent, they are skipped and their slots keep whatever
        ' they held before.
        If mXml画面定義.Xmlポイントランク = Nothing Then
        Else
            arrstr項目 = Split(mXml画面定義.Xmlポイントランク, ",") : Call sub各項目定義変換処理(arrstr項目, C_ポイントランク)
        End If
        If mXml画面定義.Xml最終ポイント時 = Nothing Then
        Else
            arrstr項目 = Split(mXml画面定義.Xml最終ポイント時, ",") : Call sub各項目定義変換処理(arrstr項目, C_最終ポイント時)
        End If
        If mXml画面定義.Xml有効日 = Nothing Then
        Else
            arrstr項目 = Split(mXml画面定義.Xml有効日, ",") : Call sub各項目定義変換処理(arrstr項目, C_有効日)
        End If

    End Sub
    Private Sub sub各項目定義変換処理(ByVal strData() As String, ByVal intI As Integer)
        mudt項目Data(intI).mstrName = strData(0)
        mudt項目Data(intI).mintLevel = CInt(strData(1))
        mudt項目Data(intI).mintTag = CInt(strData(2))
        mudt項目Data(intI).mintLine = CInt(strData(3))
        mudt項目Data(intI).mintPos1 = CInt(strData(4))
        mudt項目Data(intI).mintPos2 = CInt(strData(5))
        mudt項目Data(intI).mintPos3 = CInt(strData(6))
        mudt項目Data(intI).mintPos4 = CInt(strData(7))
        mudt項目Data(intI).mintIndex = CInt(strData(8))
        mudt項目Data(intI).mintTabStop = CInt(strData(9))
        mudt項目Data(intI).mintHome = CInt(strData(10))
        mudt項目Data(intI).mstrNewSet = strData(11)
        mudt項目Data(intI).mstrMemo1 = strData(12)
        mudt項目Data(intI).mstrMemo2 = strData(13)
    End Sub

    ''' <summary>
    ''' Setting Handled to True discards the key, so the box receives only characters the filter
    ''' allows; the next three handlers work the same way.
    ''' </summary>
    Private Sub txt電話番号_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txt電話番号.KeyPress
        e.Handled = fncKeyControl(sender, e.KeyChar)
    End Sub

    Private Sub txtFAX番号_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtFAX番号.KeyPress
        e.Handled = fncKeyControl(sender, e.KeyChar)
    End Sub
    Private Sub txt携帯番号_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txt携帯番号.KeyPress
        e.Handled = fncKeyControl(sender, e.KeyChar)
    End Sub
    Private Sub txt郵便番号_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txt郵便番号.KeyPress
        e.Handled = fncKeyControl(sender, e.KeyChar)
    End Sub

    ''' <summary>
    ''' Returns True to block a key. Hyphen and backspace match the first, empty case and fall
    ''' through to the default False, so they are allowed. Any other character outside "0" to "9" is
    ''' blocked. Digits match no case and also return False. Examples: "5" and "-" are accepted, and
    ''' "a" is rejected because it compares greater than "9".
    ''' </summary>
    Private Function fncKeyControl(ByRef objtext As Object, ByRef KeyChar As Char) As Boolean
        Select Case KeyChar
            Case "-"c, vbBack
            Case Is < "0", Is > "9"
                Return True
        End Select
    End Function
End Class
