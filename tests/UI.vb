Imports System.Reflection
Imports System.Threading

''' <summary>
''' Runs the program's screens for the tests as Sub Main sets them up: one thread with a message
''' loop, the settings read by sub初期処理 (pointed at the test database), and every modal window
''' (message boxes and dialogs) answered by the replies a test queues, or closed when none is left.
''' </summary>
Public Module UI
    Private mctlInvoker As Control
    Private ReadOnly mqueReply As New Queue(Of Action(Of Form))
    Private ReadOnly mhshSeen As New HashSet(Of Form)
    ''' <summary>Every modal window shown: its message (a message box) or its title</summary>
    Public ReadOnly Shown As New List(Of String)

    ''' <summary>Runs act on the screens' thread and hands back what it throws</summary>
    Public Sub Run(ByVal act As Action)
        If mctlInvoker Is Nothing Then
            Dim evtReady As New ManualResetEvent(False)
            Dim thr As New Thread(Sub()
                                      mctlInvoker = New Control
                                      mctlInvoker.CreateControl()
                                      Dim tmr As New Windows.Forms.Timer With {.Interval = 50, .Enabled = True}
                                      AddHandler tmr.Tick, AddressOf subAnswer
                                      subInit()
                                      evtReady.Set()
                                      Application.Run()
                                  End Sub)
            thr.IsBackground = True
            thr.SetApartmentState(ApartmentState.STA)
            thr.Start()
            evtReady.WaitOne()
        End If
        Dim exErr As Exception = Nothing
        mctlInvoker.Invoke(Sub()
                               Try
                                   act()
                               Catch ex As Exception
                                   exErr = ex
                               End Try
                           End Sub)
        If exErr IsNot Nothing Then Throw New Exception(exErr.Message, exErr)
    End Sub

    ''' <summary>The settings file of the program with its database line pointed at the test database</summary>
    Private Sub subInit()
        Dim strDir As String = IO.Path.Combine(IO.Path.GetTempPath(), "mt1001-tests")
        IO.Directory.CreateDirectory(IO.Path.Combine(strDir, "INI"))
        Dim strSrc As String = IO.Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "INI")
        IO.File.Copy(IO.Path.Combine(strSrc, "MT1001_顧客マスタメンテ.xml"), IO.Path.Combine(strDir, "INI", "MT1001_顧客マスタメンテ.xml"), True)
        IO.File.WriteAllText(IO.Path.Combine(strDir, "INI", "MT1001.ini"),
                             IO.File.ReadAllText(IO.Path.Combine(strSrc, "MT1001.ini")).Replace("Database=mt1001;", "Database=mt1001_test;"))
        ModMT1001_Main.gstrAPL_PATH = strDir
        ModMT1001_Main.sub初期処理()
    End Sub

    ''' <summary>Queues the answers to the next modal windows, in order</summary>
    Public Sub Reply(ByVal ParamArray actReply() As Action(Of Form))
        For Each act In actReply
            mqueReply.Enqueue(act)
        Next
    End Sub

    ''' <summary>A reply that presses the button of a message box or dialog result</summary>
    Public Function Press(ByVal res As DialogResult) As Action(Of Form)
        Return Sub(f) f.DialogResult = res
    End Function

    ''' <summary>Answers the topmost modal window once: a queued reply, or Close</summary>
    Private Sub subAnswer(ByVal sender As Object, ByVal e As EventArgs)
        mhshSeen.RemoveWhere(Function(f) f.IsDisposed OrElse Not f.Visible)
        Dim frm As Form = Application.OpenForms.Cast(Of Form).LastOrDefault(Function(f) f.Modal AndAlso f.Visible)
        If frm Is Nothing OrElse mhshSeen.Contains(frm) Then Exit Sub
        mhshSeen.Add(frm)
        RemoveHandler frm.VisibleChanged, AddressOf subForget
        AddHandler frm.VisibleChanged, AddressOf subForget
        Dim fld As FieldInfo = frm.GetType().GetField("msgbox_text", BindingFlags.NonPublic Or BindingFlags.Instance)
        Shown.Add(If(fld Is Nothing, frm.Text, CStr(fld.GetValue(frm))))
        If mqueReply.Count > 0 Then
            mqueReply.Dequeue()(frm)
        Else
            frm.Close()
        End If
    End Sub

    ''' <summary>A window shown again (the same password dialog) is answered again</summary>
    Private Sub subForget(ByVal sender As Object, ByVal e As EventArgs)
        If Not CType(sender, Form).Visible Then mhshSeen.Remove(CType(sender, Form))
    End Sub

    ''' <summary>Empties the test database's customer data and the record of shown windows</summary>
    Public Sub Reset()
        Sql("TRUNCATE KMF, SKMF, URTZ, URTZ_RIREKI, ZIPMF")
        Sql("DELETE FROM TANTO WHERE TANTO_CD <> 1")
        Sql("DELETE FROM SNAME WHERE MAIN_CD <> 999")
        Shown.Clear()
        mqueReply.Clear()
    End Sub

    ''' <summary>Runs a statement on the program's own connection; a query gives its first value</summary>
    Public Function Sql(ByVal strSQL As String) As Object
        Using cmd As New OracleCommand(strSQL, gobjCommDB.mcnnMate)
            Return cmd.ExecuteScalar()
        End Using
    End Function

    ''' <summary>A new main screen, shown as the program shows it</summary>
    Public Function Open() As mFrmMT1001
        Reset()
        Dim frm As New mFrmMT1001
        frm.Show()
        Pump()
        Return frm
    End Function

    ''' <summary>Lets the screens handle what is waiting, dialogs included</summary>
    Public Sub Pump(Optional ByVal intMs As Integer = 300)
        Dim dte As Date = Now.AddMilliseconds(intMs)
        While Now < dte
            Application.DoEvents()
            Thread.Sleep(10)
        End While
    End Sub

    ''' <summary>A control of the form by its name</summary>
    Public Function Ctl(Of T As Control)(ByVal frm As Form, ByVal strName As String) As T
        Return CType(frm.Controls.Find(strName, True)(0), T)
    End Function

    ''' <summary>A key pressed on the form, as its KeyDown (and KeyUp) sees it</summary>
    Public Sub Key(ByVal frm As Form, ByVal k As Keys)
        KeyOnly(frm, k)
        GetType(Control).GetMethod("OnKeyUp", BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(frm, New Object() {New KeyEventArgs(k)})
        Pump()
    End Sub

    ''' <summary>A key down on a form, with nothing handled after it (for replies to dialogs)</summary>
    Public Sub KeyOnly(ByVal frm As Form, ByVal k As Keys)
        GetType(Control).GetMethod("OnKeyDown", BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(frm, New Object() {New KeyEventArgs(k)})
    End Sub

    ''' <summary>A key as the keyboard delivers it: to the control that has the focus, or to the form when none has</summary>
    Public Sub KeyIn(ByVal frm As Form, ByVal k As Keys)
        Dim ctl As Control = frm
        Do
            Dim chd As Control = ctl.Controls.Cast(Of Control).FirstOrDefault(Function(c) c.ContainsFocus)
            If chd Is Nothing Then Exit Do
            ctl = chd
        Loop
        Dim msg As Message = Message.Create(ctl.Handle, &H100, New IntPtr(k), IntPtr.Zero)
        If Not ctl.PreProcessMessage(msg) Then
            GetType(Control).GetMethod("WndProc", BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(ctl, New Object() {msg})
        End If
    End Sub

    ''' <summary>A reply to the look-up dialog: the row of the code, then Enter</summary>
    Public Function Pick(ByVal strCode As String) As Action(Of Form)
        Return Sub(f)
                   Dim lvw As ListView = Ctl(Of ListView)(f, "lvwList")
                   lvw.SelectedItems.Clear()
                   lvw.Items.Cast(Of ListViewItem).First(Function(i) i.Text = strCode).Selected = True
                   KeyOnly(f, Keys.Enter)
               End Sub
    End Function

    ''' <summary>A reply to the password dialog: the number, then OK</summary>
    Public Function PassWord(ByVal strPass As String) As Action(Of Form)
        Return Sub(f)
                   Ctl(Of TextBox)(f, "txtPassWord").Text = strPass
                   GetType(Button).GetMethod("OnClick", BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(Ctl(Of Button)(f, "cmdOK"), New Object() {EventArgs.Empty})
               End Sub
    End Function

    ''' <summary>A function key of the F-key panel (13..24: with Shift)</summary>
    Public Sub FKey(ByVal frm As Form, ByVal n As Integer)
        Dim pnl As cntFkeyPanel.cntFkeyPanel = Ctl(Of cntFkeyPanel.cntFkeyPanel)(frm, "CntFP")
        pnl.cntsubFP_Disp(If(n > 12, 2, 1))
        pnl.cntFkey_Down_Chk(If(n > 12, n - 12, n))
        pnl.cntsubFP_Disp(1)
        Pump()
    End Sub

    ''' <summary>Types text into a field: focus, text, then Enter</summary>
    Public Sub Type(ByVal frm As Form, ByVal strName As String, ByVal strText As String)
        Dim txt As Control = Ctl(Of Control)(frm, strName)
        txt.Focus()
        Pump(100)
        txt.Text = strText
        Key(frm, Keys.Enter)
    End Sub
End Module
