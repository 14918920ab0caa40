<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FrmMT1001_設定
	Inherits System.Windows.Forms.Form

	'Form は Dispose をオーバーライドしてコンポーネントの一覧をクリーンアップします。
	<System.Diagnostics.DebuggerNonUserCode()> _
	Protected Overrides Sub Dispose(ByVal disposing As Boolean)
		If disposing AndAlso components IsNot Nothing Then
			components.Dispose()
		End If
		MyBase.Dispose(disposing)
	End Sub

	'Windows フォーム デザイナーで必要です。
	Private components As System.ComponentModel.IContainer

	'メモ: 以下のプロシージャは Windows フォーム デザイナーで必要です。
	'Windows フォーム デザイナーを使用して変更できます。  
	'コード エディターを使って変更しないでください。
	<System.Diagnostics.DebuggerStepThrough()> _
	Private Sub InitializeComponent()
		Me.CntHP = New cntHaedPanel86.cntHeadPanel86()
		Me.CntFP = New cntFkeyPanel86.cntFkeyPanel86()
		Me.SuspendLayout()
		'
		'CntHP
		'
		Me.CntHP.Location = New System.Drawing.Point(0, 0)
		Me.CntHP.Name = "CntHP"
		Me.CntHP.Size = New System.Drawing.Size(800, 80)
		Me.CntHP.TabIndex = 2
		'
		'CntFP
		'
		Me.CntFP.Location = New System.Drawing.Point(0, 480)
		Me.CntFP.Name = "CntFP"
		Me.CntFP.Size = New System.Drawing.Size(796, 99)
		Me.CntFP.TabIndex = 3
		'
		'FrmMT1001_設定
		'
		Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
		Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
		Me.ClientSize = New System.Drawing.Size(800, 573)
		Me.Controls.Add(Me.CntFP)
		Me.Controls.Add(Me.CntHP)
		Me.Name = "FrmMT1001_設定"
		Me.Text = "FromMT1001_設定"
		Me.ResumeLayout(False)

	End Sub
	Friend WithEvents CntHP As cntHaedPanel86.cntHeadPanel86
	Friend WithEvents CntFP As cntFkeyPanel86.cntFkeyPanel86
End Class
