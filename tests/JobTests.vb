''' <summary>One test a job of the program, through the real screen as Sub Main sets it up</summary>
Public Class JobTests

    <Fact>
    Public Sub Start_lays_out_the_screen_and_header()
        UI.Run(Sub()
                   Dim frm = UI.Open()
                   Assert.Equal("顧客コード :", Ctl(Of Label)(frm, "lbl顧客コード").Text)
                   Assert.Equal(178, Ctl(Of Control)(frm, "txt顧客コード").Left)
                   Assert.Equal("フリー", Ctl(Of Label)(frm, "lbl処理区分").Text)
                   Dim hp = Ctl(Of cntHaedPanel.cntHeadPanel)(frm, "CntHP")
                   Assert.Equal("本部担当", hp.mcntHP_NAME(9))
                   Assert.True(frm.ContainsFocus)
                   frm.Close()
               End Sub)
    End Sub
End Class

Public Class JobTests2
    ''' <summary>A customer row written straight into the test database</summary>
    Public Shared Sub AddCustomer(ByVal lngCCD As Long, ByVal strName As String, Optional ByVal intPoint As Integer = 0)
        UI.Sql("INSERT INTO KMF (KAISHA, KOKYAKU_CD, KOKYAKU_CD_COMP, KOKYAKU_NM, KOKYAKU_KANA, TEL_NO, POST_NO, ADDRESS1, " &
               "ENTERED_TEMPO_COD, TANTO_SYAIN_NO, ADD_YMD, SEX, KEKKON_ANI, POINT, KAKFLG, GENDO, DEL_YMD, YUKO_YMD) VALUES (1, " &
               lngCCD & ", " & lngCCD & ", '" & strName & "', 'ﾔﾏﾀﾞ', '03-1111-2222', '100-0001', '東京都千代田区', 1, 1, 20250401, 1, 2, " &
               intPoint & ", 0, 50000, 0, 20260401)")
    End Sub

    <Fact>
    Public Sub Lookup_shows_a_found_customer_in_change_mode()
        UI.Run(Sub()
                   Dim frm = UI.Open()
                   AddCustomer(500, "山田太郎", 120)
                   UI.Type(frm, "txt顧客コード", "500")
                   Assert.Equal("山田太郎", Ctl(Of Control)(frm, "txt顧客名").Text)
                   Assert.Equal("03-1111-2222", Ctl(Of Control)(frm, "txt電話番号").Text)
                   Assert.Equal("2025/04/01", Ctl(Of Control)(frm, "txt入会日").Text)
                   Assert.Equal("120", Ctl(Of Control)(frm, "txt最終ﾎﾟｲﾝﾄ").Text)
                   Assert.Equal("50,000", Ctl(Of Control)(frm, "txt限度額").Text)
                   Assert.Equal("変更", Ctl(Of Label)(frm, "lbl処理区分").Text)
                   frm.Close()
               End Sub)
    End Sub

    <Fact>
    Public Sub Register_writes_the_customer_its_copy_and_point_history()
        UI.Run(Sub()
                   Dim frm = UI.Open()
                   UI.FKey(frm, 6)
                   UI.Type(frm, "txt顧客コード", "700")
                   Assert.Equal("新規登録", Ctl(Of Label)(frm, "lbl処理区分").Text)
                   Ctl(Of Control)(frm, "txt顧客名").Text = "鈴木花子"
                   Ctl(Of Control)(frm, "txt最終ﾎﾟｲﾝﾄ").Text = "300"
                   UI.Reply(UI.Press(DialogResult.Yes))
                   UI.FKey(frm, 12)
                   Assert.Equal("鈴木花子", UI.Sql("SELECT KOKYAKU_NM FROM KMF WHERE KOKYAKU_CD_COMP = 700"))
                   Assert.Equal(0L, UI.Sql("SELECT COUNT(*) FROM SKMF WHERE KOKYAKU_CD_COMP = 700 AND DEL_FLAG = 0") - 1)
                   Assert.Equal(300D, UI.Sql("SELECT DATA7 FROM URTZ WHERE CCD = 700"))
                   Assert.StartsWith("顧客を登録しました : 700", Ctl(Of cntFkeyPanel.cntFkeyPanel)(frm, "CntFP").mcntFPstrMsg)
                   frm.Close()
               End Sub)
    End Sub

    <Fact>
    Public Sub Change_updates_the_customer_and_writes_the_point_change()
        UI.Run(Sub()
                   Dim frm = UI.Open()
                   AddCustomer(501, "山田太郎", 100)
                   UI.Type(frm, "txt顧客コード", "501")
                   Ctl(Of Control)(frm, "txt顧客名").Text = "山田次郎"
                   Ctl(Of Control)(frm, "txt最終ﾎﾟｲﾝﾄ").Text = "150"
                   UI.Reply(UI.Press(DialogResult.Yes))
                   UI.FKey(frm, 12)
                   Assert.Equal("山田次郎", UI.Sql("SELECT KOKYAKU_NM FROM KMF WHERE KOKYAKU_CD_COMP = 501"))
                   Assert.Equal("山田次郎", UI.Sql("SELECT KOKYAKU_NM FROM SKMF WHERE KOKYAKU_CD_COMP = 501"))
                   Assert.Equal(50D, UI.Sql("SELECT DATA7 FROM URTZ WHERE CCD = 501"))
                   frm.Close()
               End Sub)
    End Sub

    <Fact>
    Public Sub Delete_stamps_the_deletion_date_and_keeps_the_row()
        UI.Run(Sub()
                   Dim frm = UI.Open()
                   AddCustomer(502, "佐藤一郎")
                   UI.FKey(frm, 8)
                   UI.Type(frm, "txt顧客コード", "502")
                   UI.Reply(UI.Press(DialogResult.Yes))
                   UI.FKey(frm, 12)
                   Assert.Equal(CInt(gobjCommDB.mintSYSDATE), UI.Sql("SELECT DEL_YMD FROM KMF WHERE KOKYAKU_CD_COMP = 502"))
                   Assert.Equal(1, UI.Sql("SELECT DEL_FLAG FROM SKMF WHERE KOKYAKU_CD_COMP = 502"))
                   frm.Close()
               End Sub)
    End Sub
End Class
