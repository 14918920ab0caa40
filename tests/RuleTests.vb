''' <summary>The rules the jobs rest on, through the real screen</summary>
Public Class RuleTests

    <Fact>
    Public Sub Codes_of_the_wrong_mode_are_refused_with_their_message()
        UI.Run(Sub()
                   Dim frm = UI.Open()
                   JobTests2.AddCustomer(510, "山田太郎")
                   UI.FKey(frm, 7)
                   UI.Type(frm, "txt顧客コード", "990")
                   Assert.Contains("顧客コード 990 は登録されていません。", UI.Shown)
                   Assert.Equal("", Ctl(Of Control)(frm, "txt顧客コード").Text)
                   UI.FKey(frm, 6)
                   UI.Type(frm, "txt顧客コード", "510")
                   Assert.Contains("顧客コード 510 は既に登録されています。", UI.Shown)
                   Assert.True(Ctl(Of Control)(frm, "txt顧客コード").Enabled)
                   frm.Close()
               End Sub)
    End Sub

    <Fact>
    Public Sub A_new_customer_gets_the_defaults_of_the_screen_definition()
        UI.Run(Sub()
                   Dim frm = UI.Open()
                   UI.Type(frm, "txt顧客コード", "811")
                   Dim strToday As String = Format(gobjCommDB.mintSYSDATE, "0000/00/00")
                   Assert.Equal(strToday, Ctl(Of Control)(frm, "txt登録日").Text)
                   Assert.Equal(strToday, Ctl(Of Control)(frm, "txt入会日").Text)
                   Assert.Equal("811", Ctl(Of Control)(frm, "txt履歴コード").Text)
                   Assert.Equal("本店", Ctl(Of Label)(frm, "lbl加入店名").Text)
                   Assert.Equal("本部担当", Ctl(Of Label)(frm, "lbl担当者名").Text)
                   Assert.Equal("1", Ctl(Of Control)(frm, "txt性別").Text)
                   Assert.Equal("0000/00/00", Ctl(Of Control)(frm, "txt生年月日").Text)
                   frm.Close()
               End Sub)
    End Sub

    <Fact>
    Public Sub Point_history_is_written_only_when_the_points_change()
        UI.Run(Sub()
                   Dim frm = UI.Open()
                   JobTests2.AddCustomer(512, "山田太郎", 40)
                   UI.Type(frm, "txt顧客コード", "512")
                   Ctl(Of Control)(frm, "txt備考").Text = "電話連絡可"
                   UI.Reply(UI.Press(DialogResult.Yes))
                   UI.FKey(frm, 12)
                   Assert.Equal("電話連絡可", UI.Sql("SELECT MEMO FROM KMF WHERE KOKYAKU_CD_COMP = 512"))
                   Assert.Equal(0L, UI.Sql("SELECT COUNT(*) FROM URTZ"))
                   frm.Close()
               End Sub)
    End Sub

    <Fact>
    Public Sub A_failed_point_history_write_is_undone_and_the_next_change_works()
        UI.Run(Sub()
                   Dim frm = UI.Open()
                   JobTests2.AddCustomer(513, "山田太郎", 40)
                   UI.Sql("ALTER TABLE URTZ_RIREKI RENAME TO URTZ_RIREKI_OFF")
                   UI.Type(frm, "txt顧客コード", "513")
                   Ctl(Of Control)(frm, "txt最終ﾎﾟｲﾝﾄ").Text = "60"
                   UI.Reply(UI.Press(DialogResult.Yes))
                   UI.FKey(frm, 12)
                   ' The table is renamed back at once, so the second change and later tests find
                   ' it.
                   UI.Sql("ALTER TABLE URTZ_RIREKI_OFF RENAME TO URTZ_RIREKI")
                   Assert.Equal(0L, UI.Sql("SELECT COUNT(*) FROM URTZ"))
                   UI.Type(frm, "txt顧客コード", "513")
                   Ctl(Of Control)(frm, "txt最終ﾎﾟｲﾝﾄ").Text = "80"
                   UI.Reply(UI.Press(DialogResult.Yes))
                   UI.FKey(frm, 12)
                   Assert.Equal(20D, UI.Sql("SELECT DATA7 FROM URTZ_RIREKI WHERE CCD = 513"))
                   frm.Close()
               End Sub)
    End Sub

    <Fact>
    Public Sub Declining_the_confirmation_writes_nothing()
        UI.Run(Sub()
                   Dim frm = UI.Open()
                   UI.FKey(frm, 6)
                   UI.Type(frm, "txt顧客コード", "813")
                   UI.Reply(UI.Press(DialogResult.No))
                   UI.FKey(frm, 12)
                   Assert.Equal(0L, UI.Sql("SELECT COUNT(*) FROM KMF"))
                   Assert.Equal("813", Ctl(Of Control)(frm, "txt顧客コード").Text)
                   frm.Close()
               End Sub)
    End Sub

    <Fact>
    Public Sub The_no_credit_box_keeps_its_state_from_register_to_look_up()
        UI.Run(Sub()
                   Dim frm = UI.Open()
                   UI.Type(frm, "txt顧客コード", "814")
                   Ctl(Of CheckBox)(frm, "chk売掛").Checked = True
                   UI.Reply(UI.Press(DialogResult.Yes))
                   UI.FKey(frm, 12)
                   UI.Type(frm, "txt顧客コード", "814")
                   Assert.True(Ctl(Of CheckBox)(frm, "chk売掛").Checked)
                   frm.Close()
               End Sub)
    End Sub

    <Fact>
    Public Sub The_expiry_date_follows_the_join_date_in_register_mode_only()
        UI.Run(Sub()
                   Dim frm = UI.Open()
                   JobTests2.AddCustomer(515, "山田太郎")
                   UI.Type(frm, "txt顧客コード", "515")
                   UI.Type(frm, "txt入会日", "20240101")
                   Assert.Equal("2026/04/01", Ctl(Of Control)(frm, "txt有効日").Text)
                   frm.Close()
               End Sub)
    End Sub

    <Fact>
    Public Sub Every_field_of_the_main_tab_takes_the_focus_in_turn()
        UI.Run(Sub()
                   Dim frm = UI.Open()
                   UI.Type(frm, "txt顧客コード", "816")
                   UI.Type(frm, "txt携帯番号", "090-1234-5678")
                   Assert.True(Ctl(Of Control)(frm, "txtメールアドレス").Focused)
                   Assert.Equal("メールアドレスを入力してください", Ctl(Of Label)(frm, "lblMemo1").Text)
                   UI.Type(frm, "txt紹介者", "0")
                   Assert.Equal("有効日を入力してください（yyyymmdd）", Ctl(Of Label)(frm, "lblMemo1").Text)
                   frm.Close()
               End Sub)
    End Sub

    <Fact>
    Public Sub The_history_code_look_up_keeps_the_chosen_code()
        UI.Run(Sub()
                   Dim frm = UI.Open()
                   JobTests2.AddCustomer(517, "山田太郎")
                   UI.Type(frm, "txt顧客コード", "818")
                   Ctl(Of Control)(frm, "txt履歴コード").Focus()
                   UI.Reply(UI.Pick("517"))
                   UI.Key(frm, Keys.Home)
                   Assert.Equal("517", Ctl(Of Control)(frm, "txt履歴コード").Text)
                   frm.Close()
               End Sub)
    End Sub

    <Fact>
    Public Sub A_tab_with_no_usable_field_says_so()
        Dim strXml As String = IO.Path.Combine(IO.Path.GetTempPath(), "mt1001-tests", "INI", "MT1001_顧客マスタメンテ.xml")
        Dim enc = Text.Encoding.GetEncoding("Shift_JIS")
        Dim strKeep As String = Nothing
        UI.Run(Sub()
                   ' The file is read inside UI.Run because the first Run copies it into the test
                   ' folder through subInit, so outside Run it may not exist yet.
                   strKeep = IO.File.ReadAllText(strXml, enc)
                   ' Turns the ",1," after each listed tag's first value into ",0,". For example,
                   ' "<Xml性別>a,1,b" becomes "<Xml性別>a,0,b", leaving the second tab with no usable
                   ' field.
                   Dim strAttr As String = Text.RegularExpressions.Regex.Replace(strKeep,
                       "(<Xml(顧客名属性|生年月日|性別|結婚|職業|地区|ランク|自由\d|ポイントランク)>[^,]*),1,", "$1,0,")
                   IO.File.WriteAllText(strXml, strAttr, enc)
                   Dim frm = UI.Open()
                   UI.Type(frm, "txt顧客コード", "819")
                   Ctl(Of TabControl)(frm, "Tab顧客").SelectedIndex = 1
                   UI.Pump()
                   Assert.Contains("現在の処理ではこのタブの項目は選択できません。", UI.Shown)
                   ' Selecting the tab shows the message and moves the selection back to the first
                   ' tab.
                   Assert.Equal(0, Ctl(Of TabControl)(frm, "Tab顧客").SelectedIndex)
                   frm.Close()
                   ' A definition cut short to "<XmlData>" cannot be read, so opening the screen
                   ' shows the error and disposes the form.
                   IO.File.WriteAllText(strXml, "<XmlData>", enc)
                   frm = UI.Open()
                   Assert.Contains("画面定義ファイルが読めません。処理を終了します。", UI.Shown)
                   Assert.True(frm.IsDisposed)
               End Sub)
        IO.File.WriteAllText(strXml, strKeep, enc)
    End Sub
End Class
