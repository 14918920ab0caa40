Namespace cntFkeyPanel

    ''' <summary>
    ''' ファンクションキーパネル: twelve keys F1..F12 and a message line. Slots 1..12 are the keys,
    ''' 13..24 the same keys with Shift; mcntFPintF_FUNC(0) switches the whole panel. The panel
    ''' takes no focus, so a key acts on the field that has it.
    ''' </summary>
    Public Class cntFkeyPanel
        Inherits System.Windows.Forms.UserControl

        Public mcntFPintF_FUNC(24) As Boolean
        Public mcntFPstrL_NAME(24) As String
        Public mcntFPstrB_NAME(24) As String
        Public mcntFPcolBColor(24) As Color
        Public mcntFPcolFColor(24) As Color
        Public mcntFPstrMsg As String = ""

        ''' <summary>A key pressed or clicked: its slot number</summary>
        Public Event cntFkey_Down(ByVal e As Integer)
        ''' <summary>The pointer enters (True) or leaves (False) key n</summary>
        Public Event cntFkey_Mouse(ByVal e As Boolean, ByVal intI As Integer)

        Private mbtnKey(12) As Label
        Private mlblMsg As New Label With {.Dock = DockStyle.Top, .Height = 28, .TextAlign = ContentAlignment.MiddleLeft,
                                          .Font = New Font(FontFamily.GenericSansSerif, 11, FontStyle.Bold), .ForeColor = Color.Blue}
        Private mintShift As Integer

        Public Sub New()
            SetStyle(ControlStyles.Selectable, False)
            Dim pnlKeys As New TableLayoutPanel With {.Dock = DockStyle.Fill, .ColumnCount = 12, .RowCount = 1}
            For i As Integer = 1 To 12
                Dim n As Integer = i
                pnlKeys.ColumnStyles.Add(New ColumnStyle(SizeType.Percent, 100 / 12))
                mbtnKey(i) = New Label With {.Dock = DockStyle.Fill, .BorderStyle = BorderStyle.Fixed3D, .Name = "F" & i,
                                             .TextAlign = ContentAlignment.MiddleCenter, .Font = New Font(FontFamily.GenericSansSerif, 10, FontStyle.Bold)}
                AddHandler mbtnKey(i).Click, Sub() cntFkey_Down_Chk(n)
                AddHandler mbtnKey(i).MouseEnter, Sub() RaiseEvent cntFkey_Mouse(True, n)
                AddHandler mbtnKey(i).MouseLeave, Sub() RaiseEvent cntFkey_Mouse(False, n)
                pnlKeys.Controls.Add(mbtnKey(i), i - 1, 0)
            Next
            Controls.Add(pnlKeys)
            Controls.Add(mlblMsg)
        End Sub

        Public Sub mcntFP_Init()
            ReDim mcntFPintF_FUNC(24), mcntFPstrL_NAME(24), mcntFPstrB_NAME(24), mcntFPcolBColor(24), mcntFPcolFColor(24)
            mcntFPstrMsg = ""
            cntsubFP_Disp(1)
            cntsubFP_Disp(5)
        End Sub

        ''' <summary>1: draws keys 1..12, 2: the Shift set 13..24, 5: shows mcntFPstrMsg</summary>
        Public Sub cntsubFP_Disp(ByVal intMode As Integer)
            If intMode = 5 Then
                mlblMsg.Text = mcntFPstrMsg
                Exit Sub
            End If
            mintShift = If(intMode = 2, 12, 0)
            For i As Integer = 1 To 12
                Dim n As Integer = i + mintShift
                mbtnKey(i).Text = If(mcntFPstrB_NAME(n) = "", "", mcntFPstrL_NAME(n) & vbCrLf & mcntFPstrB_NAME(n))
                mbtnKey(i).Enabled = mcntFPintF_FUNC(0) AndAlso mcntFPintF_FUNC(n)
                mbtnKey(i).BackColor = If(mbtnKey(i).Enabled AndAlso Not mcntFPcolBColor(n).IsEmpty, mcntFPcolBColor(n), SystemColors.Control)
                mbtnKey(i).ForeColor = If(mcntFPcolFColor(n).IsEmpty, Color.Black, mcntFPcolFColor(n))
            Next
        End Sub

        ''' <summary>Raises cntFkey_Down for key n (n + 12 while the Shift set is drawn) when it is enabled</summary>
        Public Sub cntFkey_Down_Chk(ByVal n As Integer)
            If n < 1 OrElse n > 12 Then Exit Sub
            n += mintShift
            If mcntFPintF_FUNC(0) AndAlso mcntFPintF_FUNC(n) Then RaiseEvent cntFkey_Down(n)
        End Sub
    End Class

End Namespace

Namespace cntFkeyPanel86
    ''' <summary>The same function-key panel under the name the settings screen uses</summary>
    Public Class cntFkeyPanel86
        Inherits cntFkeyPanel.cntFkeyPanel
    End Class
End Namespace
