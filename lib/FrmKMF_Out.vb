Namespace FrmKMF_Out

    ''' <summary>
    ''' 顧客マスタ出力: writes the customers of company mintInKaisya to the named file as CSV in
    ''' Shift_JIS, a header line and a line per customer, only the columns whose slot of mblnIn有効
    ''' is enabled. Enter or 実行 writes; Esc closes without writing.
    ''' </summary>
    Public Class mFrmKMF_Out
        Inherits System.Windows.Forms.Form

        ''' <summary>
        ''' mintInKaisya selects the company whose customers are written and also names the default
        ''' output file.
        ''' </summary>
        Public mintInKaisya, mintInTenpo, mintInMaster, mintInMode As Integer
        Public CommDB As clsCommDB.mclsCommDB
        ''' <summary>
        ''' Slot i of this array selects column mstrSlots(i - 1); slot 0 is never read. It must be
        ''' assigned before 実行 is clicked.
        ''' </summary>
        Public mblnIn有効() As Boolean

        ' The column of each slot of the customer master's mbln有効
        Private Shared ReadOnly mstrSlots As String() = Split(
            "KAISHA KOKYAKU_CD KOKYAKU_CD_COMP KOKYAKU_NM KOKYAKU_KANA TEL_NO KEITAI_TEL_NO FAX_NO E_MAIL_ADDRESS " &
            "E_MAIL_ADDRESS1 POST_NO ADDRESS1 ADDRESS2 ADDRESS3 PARENT_CD ENTERED_TEMPO_COD TANTO_SYAIN_NO SYOUKAI_KOKYAKU_CD " &
            "ADD_YMD SEX KEKKON_ANI BIRTHDATE SYOKGYOU_ID TIKU_CD KOKYAKU_RANK KOKYAKU_FREE_SEG1 KOKYAKU_FREE_SEG2 " &
            "KOKYAKU_FREE_SEG3 KOKYAKU_FREE_SEG4 KOKYAKU_FREE_SEG5 KOKYAKU_FREE_SEG6 NAME_ATTRIBUTE DMFLG MAILFLG BKKUBN " &
            "KAKFLG URI_OYACODE GENDO SIME_DATE1 SIME_SITE1 SIME_DATE2 SIME_SITE2 SIME_DATE3 SIME_SITE3 SIME_DATE4 SIME_SITE4 " &
            "KOKYAKU_KBN UPD_YMD LAST_BUY_YMD POINT MEMO POINT_RNK_UPD_TIME DEL_YMD POINT_RNK YUKO_YMD - - - - KAITAKU_YMD", " ")

        Private WithEvents txtFile As New TextBox With {.Name = "txtFile", .Location = New Point(20, 40), .Width = 440}
        Private WithEvents cmd実行 As New Button With {.Name = "cmd実行", .Text = "実行", .Location = New Point(470, 38)}
        Private lblResult As New Label With {.Name = "lblResult", .Location = New Point(20, 75), .AutoSize = True}

        Public Sub New()
            Text = "顧客マスタ出力"
            ClientSize = New Size(560, 110)
            StartPosition = FormStartPosition.CenterScreen
            KeyPreview = True
            Controls.AddRange(New Control() {New Label With {.Text = "出力ファイル名", .Location = New Point(20, 15), .AutoSize = True}, txtFile, cmd実行, lblResult})
            AcceptButton = cmd実行
        End Sub

        Protected Overrides Sub OnLoad(ByVal e As EventArgs)
            MyBase.OnLoad(e)
            ' The default is the current directory plus the company number, so company 3 gives
            ' "KMF_3.csv". mintInKaisya must therefore be set before the form is shown.
            txtFile.Text = IO.Path.Combine(Environment.CurrentDirectory, "KMF_" & mintInKaisya & ".csv")
        End Sub

        Protected Overrides Sub OnKeyDown(ByVal e As KeyEventArgs)
            MyBase.OnKeyDown(e)
            ' KeyPreview, set in the constructor, lets the form see Esc even while the text box or
            ' the button has focus.
            If e.KeyCode = Keys.Escape Then Close()
        End Sub

        Private Sub cmd実行_Click(ByVal sender As Object, ByVal e As EventArgs) Handles cmd実行.Click
            Dim lstCol As New List(Of String)
            ' Only slots 1..60 are read, and fewer if the array is shorter. Slot 1 selects
            ' "KAISHA", slot 2 "KOKYAKU_CD", and so on. The four "-" entries are never selected,
            ' whatever their slot holds.
            For i As Integer = 1 To Math.Min(60, mblnIn有効.Length - 1)
                If mblnIn有効(i) AndAlso mstrSlots(i - 1) <> "-" Then lstCol.Add(mstrSlots(i - 1))
            Next
            Dim intCount As Integer = 0
            ' The same lstCol order builds the SELECT list and the header line, so reader column i
            ' always sits under header i.
            Using cmd As New OracleCommand("SELECT " & Join(lstCol.ToArray(), ", ") & " FROM KMF WHERE KAISHA = :kaisya ORDER BY KOKYAKU_CD_COMP", CommDB.mcnnMate)
                cmd.Parameters.AddWithValue(":kaisya", mintInKaisya)
                ' Passing False to StreamWriter overwrites any existing file instead of appending
                ' to it.
                Using rdr As OracleDataReader = cmd.ExecuteReader(), wrt As New IO.StreamWriter(txtFile.Text, False, System.Text.Encoding.GetEncoding("Shift_JIS"))
                    wrt.WriteLine(Join(lstCol.ToArray(), ","))
                    While rdr.Read()
                        Dim strValue(lstCol.Count - 1) As String
                        For i As Integer = 0 To lstCol.Count - 1
                            ' Every value is quoted and its inner quotes are doubled, so ab"c is
                            ' written as "ab""c". This keeps commas and quotes inside a value from
                            ' splitting the CSV field.
                            strValue(i) = """" & Replace(CStr(If(rdr(i), "")), """", """""") & """"
                        Next
                        wrt.WriteLine(Join(strValue, ","))
                        intCount += 1
                    End While
                End Using
            End Using
            ' The count covers only customer lines; the header line is not included.
            lblResult.Text = intCount & " 件出力しました"
        End Sub
    End Class

End Namespace
