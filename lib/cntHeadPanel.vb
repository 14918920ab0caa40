Namespace cntHaedPanel

    ''' <summary>
    ''' ヘッダーパネル: mcntHP_NAME(0) title, (1) program id, (2) version, (3)/(4) store caption and
    ''' number, (5)/(6) terminal caption and number, (7)/(8) staff caption and number, (9) staff name.
    ''' </summary>
    Public Class cntHeadPanel
        Inherits System.Windows.Forms.UserControl

        Public mcntHP_NAME(9) As String
        Private mlblTitle As New Label With {.Dock = DockStyle.Top, .Height = 40, .TextAlign = ContentAlignment.MiddleCenter,
                                            .Font = New Font(FontFamily.GenericSansSerif, 16, FontStyle.Bold)}
        Private mlblInfo As New Label With {.Dock = DockStyle.Fill, .TextAlign = ContentAlignment.MiddleRight,
                                           .Font = New Font(FontFamily.GenericSansSerif, 10)}

        Public Sub New()
            SetStyle(ControlStyles.Selectable, False)
            BackColor = Color.SteelBlue
            ForeColor = Color.White
            Controls.Add(mlblInfo)
            Controls.Add(mlblTitle)
        End Sub

        Public Sub mcntHP_Init()
            ReDim mcntHP_NAME(9)
            mcntHP_Disp()
        End Sub

        Public Sub mcntHP_Disp()
            mlblTitle.Text = mcntHP_NAME(0)
            mlblInfo.Text = String.Format("  {0}  {1}    {2}{3}    {4}{5}    {6}{7} {8}", mcntHP_NAME(1), mcntHP_NAME(2),
                                          mcntHP_NAME(3), mcntHP_NAME(4), mcntHP_NAME(5), mcntHP_NAME(6), mcntHP_NAME(7), mcntHP_NAME(8), mcntHP_NAME(9))
        End Sub
    End Class

End Namespace

Namespace cntHaedPanel86
    ''' <summary>The same header panel under the name the settings screen uses</summary>
    Public Class cntHeadPanel86
        Inherits cntHaedPanel.cntHeadPanel
    End Class
End Namespace
