Imports System.Xml.Serialization

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class mFrmMT1001
    Inherits System.Windows.Forms.Form

    'フォームがコンポーネントの一覧をクリーンアップするために dispose をオーバーライドします。
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' Managed components are released only on an explicit Dispose call, not from finalization.
        ' The Nothing check covers a form whose designer code created no components.
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        ' The base Form cleanup runs on every path, including finalization.
        MyBase.Dispose(disposing)
    End Sub

    'Windows フォーム デザイナで必要です。
    Private components As System.ComponentModel.IContainer

    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents Label14 As System.Windows.Forms.Label
    Friend WithEvents lbl自由名６ As System.Windows.Forms.Label
    Friend WithEvents lbl売掛親名 As System.Windows.Forms.Label
    Friend WithEvents lblメールアドレス１ As System.Windows.Forms.Label
    Friend WithEvents lbl職業 As System.Windows.Forms.Label
    Friend WithEvents lbl職業名 As System.Windows.Forms.Label
    Friend WithEvents lblMemo1 As System.Windows.Forms.Label
    Friend WithEvents lblポイントランク As System.Windows.Forms.Label
    Friend WithEvents lbl最終ポイント時間 As System.Windows.Forms.Label
    Friend WithEvents lbl有効日 As System.Windows.Forms.Label
    Friend WithEvents lbl備考 As System.Windows.Forms.Label
    Friend WithEvents lblDMコメント As System.Windows.Forms.Label
    Friend WithEvents lblDM As System.Windows.Forms.Label

    ' 処理区分
    Dim mint処理区分 As Integer

    '処理区分の定数
    Const フリー As Integer = 0
    ''' <summary>
    ''' These values are distinct, and mint処理区分 holds one of them. An Integer field starts at 0, so
    ''' mint処理区分 equals フリー until something sets it.
    ''' </summary>
    Const 新規 As Integer = 1
    Const 変更 As Integer = 2
    Const 削除 As Integer = 3
    Const 出力 As Integer = 4
    Const 印字 As Integer = 5
    Const 設定 As Integer = 6

    'XMLデータ保存用
    Dim mintMax_項目 As Integer = 59
    ' 項目バッファー
    ''' <summary>
    ''' VB array bounds are upper bounds, so this holds 60 entries, indexed 0 to 59. Field
    ''' initializers run in declaration order, so mintMax_項目 must stay declared above every array
    ''' sized from it. Changing mintMax_項目 after construction does not resize any of these arrays.
    ''' </summary>
    Dim mudt項目Data(mintMax_項目) As 項目

    '使用する項目の有効・無効（True:有効、False:無効）
    ''' <summary>
    ''' This array is sized from the same bound as mudt項目Data and cntTextBox, so an index valid in
    ''' one is valid in the others. Keep all three declarations on mintMax_項目 so they cannot drift
    ''' apart.
    ''' </summary>
    Public mbln有効(mintMax_項目) As Boolean

    ''' <summary>
    ''' This value starts with a backslash, so it is a path fragment rather than a complete file
    ''' name. The resolved path is kept separately in mstrXml画面定義_File.
    ''' </summary>
    Dim mstr画面定義_File As String = "\INI\MT1001_顧客マスタメンテ.xml"
    Dim mstrXml画面定義_File As String
    ''' <summary>
    ''' On .NET Framework, Shift_JIS is available from GetEncoding without registering an encoding
    ''' provider. One instance is fetched per form and reused.
    ''' </summary>
    Dim Shift_JIS As System.Text.Encoding = System.Text.Encoding.GetEncoding("Shift_JIS")

    '処理領域
    Public mXml画面定義 As XmlData = Nothing

    ''' <summary>
    ''' The XmlSerializer(Type) overload reuses its generated serialization assembly across
    ''' instances. Creating one per form therefore does not keep adding assemblies to the process.
    ''' It handles only the XmlData type.
    ''' </summary>
    Dim serializer As XmlSerializer = New XmlSerializer(GetType(XmlData))

    ''' <summary>
    ''' This array is sized from mintMax_項目 like the other item arrays. Its elements stay Nothing
    ''' until something assigns them.
    ''' </summary>
    Dim cntTextBox(mintMax_項目) As TextBox

    ''' <summary>
    ''' The bound 24 gives 25 elements, indexed 0 to 24.
    ''' </summary>
    Dim Fkey(24) As Boolean

    ''' <summary>
    ''' These Boolean flags start as False when the form is created.
    ''' </summary>
    Dim mblnChk_Cancel As Boolean ' チェックキャンセルFLAG
    Dim mblnERR_On As Boolean
    Dim mblnFButton_On As Boolean
    Dim mblnEnd As Boolean
    ''' <summary>
    ''' These objects are created with the form instance, before InitializeComponent runs.
    ''' </summary>
    Dim mconCONTROL As New Control
    Dim mlbl処理区分 As New Label

    Dim mintLastFieldOfMain As Integer

    Dim mintLastFieldOfAttr As Integer

    Dim mintLastFieldOfKake As Integer

    Dim mintLastFieldOfEtc As Integer

    ''' <summary>
    ''' All field initializers in this class run before InitializeComponent. That includes the
    ''' arrays, the serializer, the encoding, mconCONTROL and mlbl処理区分, so none of them can depend
    ''' on designer controls.
    ''' </summary>
    Public Sub New()
        InitializeComponent()
    End Sub

End Class
