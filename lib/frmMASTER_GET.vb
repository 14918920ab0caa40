Namespace frmMASTER_GET

    ''' <summary>
    ''' マスタ呼出し: lists the rows of master mintInMaster (12 stores, 14 staff, 22 customers,
    ''' 30 postal codes, 40 other names of main code mintInMasterSub) of company mintInKaisya with
    ''' codes mlngInCond1_From..mlngInCond1_To. Enter or a double-click picks a row (mblnOutFlag,
    ''' mlngOutCD, mstrOutNM, mstrOutNM2); Esc closes without a pick.
    ''' </summary>
    Public Class mfrmMASTER_GET
        Inherits System.Windows.Forms.Form

        Public mobjCmn As clsCommDB.mclsCommDB
        ''' <summary>
        ''' OnLoad uses this connection when it is set and otherwise uses mobjCmn's, so one of the
        ''' two must be set before the form is shown.
        ''' </summary>
        Public mcnnMate As OracleConnection
        Public mintInMaster, mintInMasterSub, mintInKaisya As Integer
        Public mblnInCond1_Flag, mblnInCond2_Flag As Boolean
        Public mstrInCond1_Name, mstrInCond2_Name As String
        ''' <summary>
        ''' Only the Cond1 bounds reach the query, and BETWEEN includes both ends: From 100 and To
        ''' 199 list codes 100 through 199.
        ''' </summary>
        Public mlngInCond1_From, mlngInCond1_To, mlngInCond2_From, mlngInCond2_To As Long
        ''' <summary>
        ''' Only subPick sets this True and only Esc sets it False. Closing the window any other way
        ''' leaves whatever value it had.
        ''' </summary>
        Public mblnOutFlag As Boolean
        Public mlngOutCD As Long
        Public mstrOutNM As String = ""
        Public mstrOutNM2 As String = ""

        Private lblCond As New Label With {.Dock = DockStyle.Top, .Height = 28, .TextAlign = ContentAlignment.MiddleLeft}
        Private WithEvents lvwList As New ListView With {.Name = "lvwList", .Dock = DockStyle.Fill, .View = View.Details,
                                                        .FullRowSelect = True, .MultiSelect = False, .HideSelection = False}

        Public Sub New()
            Text = "検索"
            ClientSize = New Size(600, 420)
            StartPosition = FormStartPosition.CenterScreen
            ' Lets OnKeyDown see Enter and Esc even while the list has focus.
            KeyPreview = True
            lvwList.Columns.Add("コード", 120)
            lvwList.Columns.Add("名称", 260)
            ' The third column shows ADDRESS2 for postal codes and stays blank for every other
            ' master.
            lvwList.Columns.Add("", 200)
            ' The Fill list is added before the top label, so the label docks first and the list
            ' takes the space left below it.
            Controls.Add(lvwList)
            Controls.Add(lblCond)
        End Sub

        Protected Overrides Sub OnLoad(ByVal e As EventArgs)
            MyBase.OnLoad(e)
            Dim strSQL As String
            ' Any master number other than 12, 14, 22 or 30 reads the name table, with
            ' mintInMasterSub as its main code.
            Select Case mintInMaster
                Case 12 : strSQL = "SELECT TENPO_CD, TENPO_NM, '' FROM TENPO WHERE KAISHA = :kaisya AND TENPO_CD BETWEEN :cd1 AND :cd2"
                Case 14 : strSQL = "SELECT TANTO_CD, TANTO_NM, '' FROM TANTO WHERE KAISHA = :kaisya AND TANTO_CD BETWEEN :cd1 AND :cd2"
                Case 22 : strSQL = "SELECT KOKYAKU_CD_COMP, KOKYAKU_NM, '' FROM KMF WHERE KAISHA = :kaisya AND KOKYAKU_CD_COMP BETWEEN :cd1 AND :cd2"
                ' Postal codes are listed across all companies, with no company condition.
                Case 30 : strSQL = "SELECT ZIP_CD, ADDRESS1, ADDRESS2 FROM ZIPMF WHERE ZIP_CD BETWEEN :cd1 AND :cd2"
                Case Else : strSQL = "SELECT SUB_CD, SNAME_NM, '' FROM SNAME WHERE KAISHA = :kaisya AND MAIN_CD = :main AND SUB_CD BETWEEN :cd1 AND :cd2"
            End Select
            ' ORDER BY 1 sorts by the code column, whichever table was chosen.
            Using cmd As New OracleCommand(strSQL & " ORDER BY 1", If(mcnnMate, mobjCmn.mcnnMate))
                cmd.Parameters.AddWithValue(":kaisya", mintInKaisya)
                cmd.Parameters.AddWithValue(":main", mintInMasterSub)
                cmd.Parameters.AddWithValue(":cd1", mlngInCond1_From)
                cmd.Parameters.AddWithValue(":cd2", mlngInCond1_To)
                Using rdr As OracleDataReader = cmd.ExecuteReader()
                    While rdr.Read()
                        lvwList.Items.Add(New ListViewItem(New String() {CStr(rdr(0)), If(rdr(1), ""), If(rdr(2), "")}))
                    End While
                End Using
            End Using
            ' With name X and range 1 to 99, the label reads "X 1 - 99".
            lblCond.Text = String.Format("{0} {1} - {2}", mstrInCond1_Name, mlngInCond1_From, mlngInCond1_To)
            ' With no rows, nothing gets selected, so Enter and double-click do nothing and only
            ' Esc leaves.
            If lvwList.Items.Count = 0 Then
                lblCond.Text &= "    該当データがありません (Esc で戻ります)"
            Else
                ' Preselecting the first row lets Enter pick it at once.
                lvwList.Items(0).Selected = True
                lvwList.Items(0).Focused = True
            End If
        End Sub

        Protected Overrides Sub OnKeyDown(ByVal e As KeyEventArgs)
            MyBase.OnKeyDown(e)
            If e.KeyCode = Keys.Enter Then
                subPick()
            ElseIf e.KeyCode = Keys.Escape Then
                mblnOutFlag = False
                Close()
            End If
        End Sub

        Private Sub lvwList_DoubleClick(ByVal sender As Object, ByVal e As EventArgs) Handles lvwList.DoubleClick
            subPick()
        End Sub

        ''' <summary>選択: the selected row becomes the answer</summary>
        Private Sub subPick()
            If lvwList.SelectedItems.Count = 0 Then Exit Sub
            With lvwList.SelectedItems(0)
                mlngOutCD = CLng(.SubItems(0).Text)
                mstrOutNM = .SubItems(1).Text
                mstrOutNM2 = .SubItems(2).Text
            End With
            mblnOutFlag = True
            ' The caller reads the Out fields after the form closes.
            Close()
        End Sub
    End Class

End Namespace
