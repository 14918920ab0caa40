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
