Namespace NnsTextBox

    ''' <summary>
    ''' 入力チェック付きテキストボックス: checks its text by NnsMode on leaving, limits typing to
    ''' NnsMaxByte bytes of Shift_JIS, and reports the reading of what is typed (NnsFurigana).
    ''' </summary>
    Public Class NnsTextBox
        Inherits System.Windows.Forms.TextBox

        Public Enum CHAR_MODE
            デフォルト
            両方
            半角英数記号
            NUMBER_CHAR_MODE
            NOCHECK
        End Enum

        ''' <summary>
        ''' fncCheck groups these modes. NUM, 数値, 数字のみ, 半角数字入力形式 and SET_RANGE are checked as
        ''' numbers. 日付 and DATE are checked as dates, and 時間 as a time. Every other mode gets only
        ''' the byte-length check.
        ''' </summary>
        Public Enum USE_MODE
            無条件
            [CHAR]
            全角
            全角文字
            全角20文字以内
            半角32文字以内
            NUM
            数値
            数字のみ
            半角数字入力形式
            SET_RANGE
            日付
            [DATE]
            時間
        End Enum

        ''' <summary>Shared switch: the leave check runs only while this is True</summary>
        Public Shared NnsExitCheckSh As Boolean

        Public Property NnsCharMode As CHAR_MODE
        Public Property NnsDecimal As Byte
        Public Property NnsDefault As String = ""
        Public Property NnsErrValue As Boolean
        ''' <summary>
        ''' The leave check needs both this per-box flag and the shared NnsExitCheckSh to be True.
        ''' </summary>
        Public Property NnsExitCheck As Boolean = True
        Public Property NnsFormat As String = ""
        ''' <summary>
        ''' Zero means no limit. Lengths are counted in Shift_JIS bytes, so a full-width character
        ''' counts 2 and a half-width one counts 1.
        ''' </summary>
        Public Property NnsMaxByte As Integer
        Public Property NnsMaxValue As Decimal
        Public Property NnsMinValue As Decimal
        Public Property NnsMode As USE_MODE
        Public Property NnsMsg As String = ""
        Public Property NnsNextFocus As Boolean
        Public Property NnsOnlyChar As String = ""
        Public Property NnsSelAll As Boolean
        Public Property Nnsﾏｲﾅｽ As Boolean

        ''' <summary>The reading of what is typed; "" when the box is emptied</summary>
        Public Event NnsFurigana(ByVal strFurigana As String)

        Private Shared ReadOnly Shift_JIS As System.Text.Encoding = System.Text.Encoding.GetEncoding("Shift_JIS")
        ''' <summary>
        ''' Holds the text as of the previous change, so OnTextChanged can find the part that was
        ''' just appended.
        ''' </summary>
        Private mstrLast As String = ""

        Protected Overrides Sub OnGotFocus(ByVal e As EventArgs)
            MyBase.OnGotFocus(e)
            If NnsSelAll Then SelectAll()
        End Sub

        Protected Overrides Sub OnKeyPress(ByVal e As KeyPressEventArgs)
            If Not Char.IsControl(e.KeyChar) Then
                ' The key is appended at the end, not at the caret. Only the byte count of strNew
                ' is used, and that count is the same wherever the character lands.
                Dim strNew As String = Text.Remove(SelectionStart, SelectionLength) & e.KeyChar
                ' An empty NnsOnlyChar allows any character. Control keys such as Backspace skip
                ' both of these checks.
                If NnsOnlyChar <> "" AndAlso NnsOnlyChar.IndexOf(e.KeyChar) < 0 Then e.Handled = True
                ' With NnsMaxByte 4 and "あ" (2 bytes) in the box, typing "い" makes 4 bytes and is
                ' allowed. Typing "a" after that would make 5 bytes and is dropped.
                If NnsMaxByte > 0 AndAlso Shift_JIS.GetByteCount(strNew) > NnsMaxByte Then e.Handled = True
            End If
            MyBase.OnKeyPress(e)
        End Sub

        ''' <summary>
        ''' No IME runs here: as its stand-in, the kana typed into the box are its reading.
        ''' </summary>
        Protected Overrides Sub OnTextChanged(ByVal e As EventArgs)
            MyBase.OnTextChanged(e)
            ' Text set while the box lacks focus raises no reading, but mstrLast is still updated
            ' below.
            If Focused Then
                If Text = "" Then
                    RaiseEvent NnsFurigana("")
                ElseIf Text.StartsWith(mstrLast) Then
                    Dim strKana As String = ""
                    For Each c As Char In Text.Substring(mstrLast.Length)
                        ' The ranges keep hiragana, full-width katakana including the long mark,
                        ' and half-width katakana. Going from "田中" to "田中たなか" raises "たなか"; the
                        ' kanji are never passed on.
                        If (c >= "ぁ"c AndAlso c <= "ゖ"c) OrElse (c >= "ァ"c AndAlso c <= "ー"c) OrElse (c >= "ｦ"c AndAlso c <= "ﾟ"c) Then strKana &= c
                    Next
                    If strKana <> "" Then RaiseEvent NnsFurigana(strKana)
                End If
            End If
            mstrLast = Text
        End Sub

        Protected Overrides Sub OnLostFocus(ByVal e As EventArgs)
            Dim blnOK As Boolean = True
            If NnsExitCheck AndAlso NnsExitCheckSh Then
                blnOK = fncCheck()
                ' NnsErrValue keeps the result of the last check that ran. It is left as it was
                ' when checking is switched off.
                NnsErrValue = Not blnOK
            End If
            MyBase.OnLostFocus(e)
            If Not blnOK Then
                MsgBox(NnsMsg, MsgBoxStyle.OkOnly, "入力エラー")
                ' Focus is taken back so the user has to correct the value before moving on.
                Focus()
            End If
        End Sub

        ''' <summary>入力チェック: True when the text fits NnsMode; a good value is shown in NnsFormat</summary>
        Private Function fncCheck() As Boolean
            Dim strText As String = Text.Trim
            ' Empty or blank text passes in every mode.
            If strText = "" Then Return True
            Select Case NnsMode
                Case USE_MODE.NUM, USE_MODE.数値, USE_MODE.数字のみ, USE_MODE.半角数字入力形式, USE_MODE.SET_RANGE
                    Dim decValue As Decimal
                    ' Thousands separators are removed first, so "1,234.5" parses as 1234.5.
                    strText = strText.Replace(",", "")
                    If Not Decimal.TryParse(strText, Globalization.NumberStyles.AllowLeadingSign Or Globalization.NumberStyles.AllowDecimalPoint,
                                            Globalization.CultureInfo.InvariantCulture, decValue) Then Return False
                    If decValue < 0 AndAlso Not Nnsﾏｲﾅｽ Then Return False
                    ' NnsMinValue and NnsMaxValue both default to 0, so unless both are set only 0
                    ' passes.
                    If decValue < NnsMinValue OrElse decValue > NnsMaxValue Then Return False
                    ' The value may have at most NnsDecimal decimal places. With NnsDecimal 1,
                    ' 2.34 rounds to 2.3, which differs from 2.34, so it is rejected.
                    If decValue <> Math.Round(decValue, NnsDecimal) Then Return False
                    If NnsFormat <> "" Then Text = Format(decValue, NnsFormat)
                Case USE_MODE.日付, USE_MODE.DATE
                    strText = strText.Replace("/", "")
                    Dim dteValue As Date
                    ' With the slashes removed, a date in yyyy/MM/dd form must leave exactly eight
                    ' digits.
                    If strText.Length <> 8 OrElse Not IsNumeric(strText) Then Return False
                    ' "00000000" is accepted as an empty date without being checked as a calendar
                    ' day.
                    If strText <> "00000000" AndAlso Not Date.TryParseExact(strText, "yyyyMMdd", Nothing, Globalization.DateTimeStyles.None, dteValue) Then Return False
                    ' The eight digits are formatted as a number, so a format such as "0000/00/00"
                    ' puts the slashes back.
                    If NnsFormat <> "" Then Text = Format(CLng(strText), NnsFormat)
                Case USE_MODE.時間
                    strText = strText.Replace(":", "")
                    ' "9:05" becomes "905", which is up to four digits.
                    If strText.Length > 4 OrElse Not IsNumeric(strText) Then Return False
                    ' Hours are the value \ 100 and minutes the value Mod 100. For 905 that gives
                    ' 9 and 5, both within range.
                    If CInt(strText) \ 100 > 23 OrElse CInt(strText) Mod 100 > 59 Then Return False
                    If NnsFormat <> "" Then Text = Format(CInt(strText), NnsFormat)
                Case Else
                    ' Typing is already held to NnsMaxByte, so this catches text that was pasted
                    ' or set by code.
                    If NnsMaxByte > 0 AndAlso Shift_JIS.GetByteCount(Text) > NnsMaxByte Then Return False
            End Select
            Return True
        End Function

    End Class

End Namespace
