Imports System.Data.OracleClient

Partial Public Class mFrmMT1001
    Inherits System.Windows.Forms.Form

#Region " メソッド - 画面項目セット処理 "

    ''' <summary>
    ''' Lays out every customer field from mudt項目Data for the current terminal and operator
    ''' levels. It sets each field's visibility, caption, position, tab order and tab stop,
    ''' records which fields can be entered, and records the highest tab index reached in each
    ''' of the four sections (main, attributes, credit, other). Every call starts again from a
    ''' blank state, so it can be rerun after the levels or the layout data change. mudt項目Data
    ''' and mbln有効 must both have an entry for every item number from 1 to mintMax_項目, or
    ''' indexing throws.
    ''' </summary>
    Private Sub sub画面項目セット処理()

        ' 画面表示される項目のTabIndexをセットします。
        ' 非表示の項目も含めて、順序をリセットします。

        mintLastFieldOfMain = 0
        ' All four section counters are cleared together because each one holds a running
        ' maximum. Without the reset, a field that was visible in an earlier call would still
        ' count as the end of its section.
        mintLastFieldOfAttr = 0
        ' mintLastFieldOfKake holds the largest mintIndex among the visible credit-section items:
        ' the 顧客名売掛 subtitle, 売掛, 売掛親コード, 得意先, 限度額 and the four closing-day and site pairs.
        ' Because it starts at 0, a credit section with nothing shown reports 0 when the loop
        ' ends.
        mintLastFieldOfKake = 0
        ' mintLastFieldOfEtc holds the same maximum for the other section, fed by 顧客名その他, 売価区分,
        ' 最終ポイント更新日, 最終ポイント and 最終ポイント時間. Example: if only 売価区分 with mintIndex 70 and 最終ポイント with
        ' mintIndex 72 are shown, it ends at 72.
        mintLastFieldOfEtc = 0

        ' 有効コントロール 
        ReDim gobjKmf.mbln有効(60)

        ' The ReDim just above gives gobjKmf.mbln有効 slots 0 to 60. Without Preserve it sets
        ' every slot to False, so any field not switched on below stays not enterable. Slot 60
        ' is the highest one used, and a field needing a higher slot would make its assignment
        ' throw IndexOutOfRangeException. Items are visited in item-number order, but the
        ' section counters only keep a maximum, so that order does not change their result.
        For i As Integer = 1 To mintMax_項目

            ' An item number with no Case here is skipped entirely. Its controls keep their
            ' current state, and its mbln有効 entry keeps whatever value it already had.
            Select Case i

                ' Select Case compares i with each item constant in turn and runs only the first
                ' block whose constant matches, so one item number reaches at most one block per
                ' pass. The company block writes gobjKmf at slot i, so C_会社 must be 60 or less for
                ' that write to stay inside the array.
                Case C_会社

                    ' The company item is always enterable, with no level check and no layout.
                    ' It uses the item number itself as its gobjKmf slot.
                    gobjKmf.mbln有効(i) = True

                    ' [顧客]
                Case C_顧客

                    ' デフォルト：非表示
                    lbl顧客コード.Visible = False
                    ' The code box is hidden together with its caption. When the level check below
                    ' fails, neither control stays on screen from an earlier call.
                    txt顧客コード.Visible = False

                    gobjKmf.mbln有効(i) = False

                    ' 顧客コード
                    mbln有効(3) = False
                    ' A level of 0 or below keeps the field hidden whatever the terminal and
                    ' operator levels are. The hiding steps above therefore always run first,
                    ' so a field shown by an earlier call cannot stay visible when its level
                    ' no longer passes.
                    If mudt項目Data(i).mintLevel > 0 Then
                        ' A field is shown when its level reaches either the terminal level or
                        ' the operator level; one of the two is enough. Example: with terminal
                        ' 3 and operator 5, a field at level 4 passes because 4 >= 3, while a
                        ' field at level 2 fails both and stays hidden. Or evaluates both
                        ' comparisons, which has no side effect here.
                        If mudt項目Data(i).mintLevel >= gintIni端末Level Or mudt項目Data(i).mintLevel >= gintIni担当Level Then

                            ' The shown branch writes False again before any control is placed.
                            ' The True values come only after the captions, positions and tab
                            ' settings for this item have been assigned.
                            gobjKmf.mbln有効(i) = False
                            mbln有効(i) = False

                            ' Caption and box are switched on together, and the same mudt項目Data
                            ' record then supplies both positions. A shown caption therefore
                            ' cannot keep the coordinates of an older layout.
                            lbl顧客コード.Visible = True
                            txt顧客コード.Visible = True

                            ' The caption is copied exactly as stored, so any leading or trailing
                            ' spaces in mstrName appear on screen. The blocks that call Trim drop
                            ' them.
                            lbl顧客コード.Text = mudt項目Data(i).mstrName
                            ' The caption and the input share one row, because both take
                            ' mintLine as Top. Horizontal placement comes from mintPos1 for
                            ' the caption and mintPos2 for the input.
                            lbl顧客コード.Top = mudt項目Data(i).mintLine
                            txt顧客コード.Top = mudt項目Data(i).mintLine

                            lbl顧客コード.Left = mudt項目Data(i).mintPos1
                            ' mintPos2 is an absolute Left inside the parent container, not an
                            ' offset from mintPos1. Example: mintPos1 20 and mintPos2 120 leave
                            ' 100 pixels between the caption's left edge and the box's left edge.
                            txt顧客コード.Left = mudt項目Data(i).mintPos2

                            ' Control.TabIndex does not accept negative values. A visible item
                            ' whose mintIndex is below 0 makes this assignment throw
                            ' ArgumentOutOfRangeException, and the rest of the loop does not run.
                            txt顧客コード.TabIndex = mudt項目Data(i).mintIndex
                            ' A mintTabStop of 0 turns the tab stop off, and any other value,
                            ' such as 1 or 2, turns it on. A field with its tab stop off stays
                            ' visible; it is only skipped by the Tab key.
                            txt顧客コード.TabStop = IIf(mudt項目Data(i).mintTabStop = 0, False, True)

                            gobjKmf.mbln有効(3) = True
                            mbln有効(i) = True

                            ' The section maximum reads only mintIndex. A visible field with its
                            ' tab stop turned off still counts as the last field of its section if
                            ' its index is the highest.
                            If mudt項目Data(i).mintIndex > mintLastFieldOfMain Then
                                mintLastFieldOfMain = mudt項目Data(i).mintIndex
                            End If

                        Else
                            ' 表示レベル以下は使用できない。
                        End If
                    End If

                    ' [ご登録日]
                Case C_登録日
                    ' デフォルト：非表示
                    lbl登録日.Visible = False
                    ' 登録日 owns gobjKmf slot 60. Each field's gobjKmf slot is fixed and is not
                    ' its item number i, so the slot cleared here and the slot set in the
                    ' enabled branch must stay the same number.
                    txt登録日.Visible = False
                    gobjKmf.mbln有効(60) = False

                    ' mbln有効 is indexed by item number, unlike gobjKmf. It is cleared first so
                    ' that a hidden field is never left marked as enterable from an earlier
                    ' call.
                    mbln有効(i) = False

                    If mudt項目Data(i).mintLevel > 0 Then
                        ' Example with terminal level 1 and operator level 1: every item whose
                        ' level is above 0 passes, so all of them are shown. Raising both levels
                        ' to 9 leaves only items at level 9 or above.
                        If mudt項目Data(i).mintLevel >= gintIni端末Level Or mudt項目Data(i).mintLevel >= gintIni担当Level Then

                            ' The date caption and box are shown as a pair, and neither this block
                            ' nor the hiding steps above ever show one without the other.
                            lbl登録日.Visible = True
                            txt登録日.Visible = True

                            ' Trim is called on mstrName, so this caption needs a name that is
                            ' not Nothing in the layout data. Captions assigned without Trim
                            ' accept Nothing.
                            lbl登録日.Text = mudt項目Data(i).mstrName.Trim
                            ' Date captions sit above their box rather than beside it, 22
                            ' pixels higher than mintLine. Example: a mintLine of 100 puts the
                            ' caption at Top 78 and the box at Top 100.
                            lbl登録日.Top = mudt項目Data(i).mintLine - 22
                            ' Only the caption is lifted. The box keeps mintLine, so its row still
                            ' lines up with fields that use the one-row layout.
                            txt登録日.Top = mudt項目Data(i).mintLine
                            lbl登録日.Left = mudt項目Data(i).mintPos1
                            ' Because a date caption sits on its own row above the box, mintPos1
                            ' and mintPos2 may hold the same value. With both at 40, the caption
                            ' sits directly above the left edge of the box.
                            txt登録日.Left = mudt項目Data(i).mintPos2
                            ' TabIndex is copied straight from mintIndex. Nothing here stops
                            ' two visible fields from sharing the same mintIndex.
                            txt登録日.TabIndex = mudt項目Data(i).mintIndex
                            ' IIf returns Object, and the result is converted back to Boolean when
                            ' it is assigned. Both of its branches are constants, so evaluating
                            ' both has no side effect.
                            txt登録日.TabStop = IIf(mudt項目Data(i).mintTabStop = 0, False, True)

                            gobjKmf.mbln有効(60) = True
                            mbln有効(i) = True

                            ' Keeps the largest mintIndex among the visible main-section
                            ' fields. Example: visible fields with mintIndex 4, 9 and 6 leave
                            ' mintLastFieldOfMain at 9. With no main field visible it stays 0.
                            If mudt項目Data(i).mintIndex > mintLastFieldOfMain Then
                                mintLastFieldOfMain = mudt項目Data(i).mintIndex
                            End If
                        End If
                    End If

                    ' [最終買上日]
                Case C_最終買上日
                    ' デフォルト：非表示
                    lbl最終買上日.Visible = False
                    txt最終買上日.Visible = False
                    ' Slot 48 is written False here and True in the shown branch. The date-type
                    ' items outside the main run of slots use the high numbers: 48 for this item,
                    ' 53 for 削除日 and 60 for 登録日.
                    gobjKmf.mbln有効(48) = False

                    mbln有効(i) = False

                    If mudt項目Data(i).mintLevel > 0 Then
                        If mudt項目Data(i).mintLevel >= gintIni端末Level Or mudt項目Data(i).mintLevel >= gintIni担当Level Then

                            lbl最終買上日.Visible = True
                            txt最終買上日.Visible = True

                            ' Trim removes only leading and trailing white space. Spaces inside
                            ' the stored name stay in the caption.
                            lbl最終買上日.Text = mudt項目Data(i).mstrName.Trim
                            ' Uses the same 22-pixel caption offset as 登録日, so the date
                            ' captions line up when they share a mintLine.
                            lbl最終買上日.Top = mudt項目Data(i).mintLine - 22
                            txt最終買上日.Top = mudt項目Data(i).mintLine
                            lbl最終買上日.Left = mudt項目Data(i).mintPos1
                            txt最終買上日.Left = mudt項目Data(i).mintPos2
                            ' Tab order across all sections comes only from these stored indexes.
                            ' The order of the Case blocks in this loop has no effect on which
                            ' field the Tab key reaches next.
                            txt最終買上日.TabIndex = mudt項目Data(i).mintIndex
                            txt最終買上日.TabStop = IIf(mudt項目Data(i).mintTabStop = 0, False, True)

                            gobjKmf.mbln有効(48) = True
                            mbln有効(i) = True

                            If mudt項目Data(i).mintIndex > mintLastFieldOfMain Then
                                mintLastFieldOfMain = mudt項目Data(i).mintIndex
                            End If
                        End If
                    End If

                    ' [削除日]
                Case C_削除日
                    ' デフォルト：非表示
                    lbl削除日.Visible = False
                    txt削除日.Visible = False
                    gobjKmf.mbln有効(53) = False

                    mbln有効(i) = False

                    If mudt項目Data(i).mintLevel > 0 Then
                        If mudt項目Data(i).mintLevel >= gintIni端末Level Or mudt項目Data(i).mintLevel >= gintIni担当Level Then

                            ' 削除日 follows the same date layout as 登録日 and 最終買上日: the trimmed
                            ' caption is lifted 22 pixels, and the box sits on mintLine.
                            lbl削除日.Visible = True
                            txt削除日.Visible = True

                            lbl削除日.Text = mudt項目Data(i).mstrName.Trim
                            ' Example: a mintLine of 300 puts this caption at Top 278 and the box
                            ' at Top 300.
                            lbl削除日.Top = mudt項目Data(i).mintLine - 22
                            txt削除日.Top = mudt項目Data(i).mintLine
                            lbl削除日.Left = mudt項目Data(i).mintPos1
                            txt削除日.Left = mudt項目Data(i).mintPos2
                            txt削除日.TabIndex = mudt項目Data(i).mintIndex
                            txt削除日.TabStop = IIf(mudt項目Data(i).mintTabStop = 0, False, True)

                            gobjKmf.mbln有効(53) = True
                            mbln有効(i) = True

                            If mudt項目Data(i).mintIndex > mintLastFieldOfMain Then
                                mintLastFieldOfMain = mudt項目Data(i).mintIndex
                            End If
                        End If
                    End If

                    ' [履歴]
                Case C_履歴
                    ' デフォルト：非表示
                    lbl履歴コード.Visible = False
                    ' mblnChk_Cancel is set to True whenever this item is visited, before the
                    ' level check, so it becomes True even when the field stays hidden. Nothing in
                    ' this method sets it back to False.
                    mblnChk_Cancel = True
                    txt履歴コード.Visible = False
                    ' 履歴 uses slot 2, the lowest literal slot number written in this method. The
                    ' main-section input items from 履歴 through 担当者 take slots 2 to 17.
                    gobjKmf.mbln有効(2) = False

                    mbln有効(i) = False

                    If mudt項目Data(i).mintLevel > 0 Then
                        If mudt項目Data(i).mintLevel >= gintIni端末Level Or mudt項目Data(i).mintLevel >= gintIni担当Level Then

                            lbl履歴コード.Visible = True
                            txt履歴コード.Visible = True

                            ' 履歴 lays out the same way as the customer code: one row, an untrimmed
                            ' caption at mintPos1 and the box at mintPos2.
                            lbl履歴コード.Text = mudt項目Data(i).mstrName
                            lbl履歴コード.Top = mudt項目Data(i).mintLine
                            txt履歴コード.Top = mudt項目Data(i).mintLine

                            lbl履歴コード.Left = mudt項目Data(i).mintPos1
                            txt履歴コード.Left = mudt項目Data(i).mintPos2

                            txt履歴コード.TabIndex = mudt項目Data(i).mintIndex
                            txt履歴コード.TabStop = IIf(mudt項目Data(i).mintTabStop = 0, False, True)

                            gobjKmf.mbln有効(2) = True
                            mbln有効(i) = True

                            If mudt項目Data(i).mintIndex > mintLastFieldOfMain Then
                                mintLastFieldOfMain = mudt項目Data(i).mintIndex
                            End If
                        End If
                    End If

                    ' [顧客名]
                Case C_顧客名
                    ' デフォルト：非表示
                    lbl顧客名.Visible = False
                    ' As in the 履歴 block, mblnChk_Cancel becomes True here as soon as the loop
                    ' reaches 顧客名, whatever the level check decides.
                    mblnChk_Cancel = True
                    txt顧客名.Visible = False
                    gobjKmf.mbln有効(4) = False

                    mbln有効(i) = False

                    If mudt項目Data(i).mintLevel > 0 Then
                        If mudt項目Data(i).mintLevel >= gintIni端末Level Or mudt項目Data(i).mintLevel >= gintIni担当Level Then

                            lbl顧客名.Visible = True
                            txt顧客名.Visible = True

                            lbl顧客名.Text = mudt項目Data(i).mstrName
                            lbl顧客名.Top = mudt項目Data(i).mintLine
                            txt顧客名.Top = mudt項目Data(i).mintLine

                            lbl顧客名.Left = mudt項目Data(i).mintPos1
                            txt顧客名.Left = mudt項目Data(i).mintPos2

                            txt顧客名.TabIndex = mudt項目Data(i).mintIndex
                            txt顧客名.TabStop = IIf(mudt項目Data(i).mintTabStop = 0, False, True)

                            gobjKmf.mbln有効(4) = True
                            mbln有効(i) = True

                            If mudt項目Data(i).mintIndex > mintLastFieldOfMain Then
                                mintLastFieldOfMain = mudt項目Data(i).mintIndex
                            End If
                        End If
                    End If

                    ' [カナ]
                Case C_カナ
                    ' デフォルト：非表示
                    lblカナ名.Visible = False
                    ' カナ is the third block that sets mblnChk_Cancel. Once the loop has reached
                    ' any one of 履歴, 顧客名 or カナ, the flag is True for the rest of the call.
                    mblnChk_Cancel = True
                    txtカナ名.Visible = False
                    ' カナ takes slot 5, directly after 顧客名 at 4, following the run of slots 2 to 17
                    ' for the main-section items.
                    gobjKmf.mbln有効(5) = False

                    mbln有効(i) = False

                    If mudt項目Data(i).mintLevel > 0 Then
                        If mudt項目Data(i).mintLevel >= gintIni端末Level Or mudt項目Data(i).mintLevel >= gintIni担当Level Then

                            lblカナ名.Visible = True
                            txtカナ名.Visible = True

                            lblカナ名.Text = mudt項目Data(i).mstrName
                            lblカナ名.Top = mudt項目Data(i).mintLine
                            txtカナ名.Top = mudt項目Data(i).mintLine

                            lblカナ名.Left = mudt項目Data(i).mintPos1
                            txtカナ名.Left = mudt項目Data(i).mintPos2

                            txtカナ名.TabIndex = mudt項目Data(i).mintIndex
                            txtカナ名.TabStop = IIf(mudt項目Data(i).mintTabStop = 0, False, True)

                            gobjKmf.mbln有効(5) = True
                            mbln有効(i) = True

                            If mudt項目Data(i).mintIndex > mintLastFieldOfMain Then
                                mintLastFieldOfMain = mudt項目Data(i).mintIndex
                            End If
                        End If
                    End If

                    ' [電話番号]
                Case C_電話番号
                    ' デフォルト：非表示
                    lbl電話番号.Visible = False
                    txt電話番号.Visible = False
                    gobjKmf.mbln有効(6) = False

                    mbln有効(i) = False

                    If mudt項目Data(i).mintLevel > 0 Then
                        If mudt項目Data(i).mintLevel >= gintIni端末Level Or mudt項目Data(i).mintLevel >= gintIni担当Level Then

                            lbl電話番号.Visible = True
                            txt電話番号.Visible = True

                            ' The telephone, FAX and mobile rows all use the plain one-row layout
                            ' with untrimmed captions. They differ only in the controls and
                            ' gobjKmf slots they name.
                            lbl電話番号.Text = mudt項目Data(i).mstrName
                            lbl電話番号.Top = mudt項目Data(i).mintLine
                            txt電話番号.Top = mudt項目Data(i).mintLine

                            lbl電話番号.Left = mudt項目Data(i).mintPos1
                            txt電話番号.Left = mudt項目Data(i).mintPos2

                            txt電話番号.TabIndex = mudt項目Data(i).mintIndex
                            txt電話番号.TabStop = IIf(mudt項目Data(i).mintTabStop = 0, False, True)

                            gobjKmf.mbln有効(6) = True
                            mbln有効(i) = True

                            If mudt項目Data(i).mintIndex > mintLastFieldOfMain Then
                                mintLastFieldOfMain = mudt項目Data(i).mintIndex
                            End If
                        End If
                    End If

                    ' [FAX番号]
                Case C_FAX番号
                    ' デフォルト：非表示
                    lblFAX番号.Visible = False
                    txtFAX番号.Visible = False
                    ' FAX uses slot 8 while 携帯 uses slot 7, so slot numbers do not follow the
                    ' order of the Case blocks.
                    gobjKmf.mbln有効(8) = False

                    mbln有効(i) = False

                    If mudt項目Data(i).mintLevel > 0 Then
                        If mudt項目Data(i).mintLevel >= gintIni端末Level Or mudt項目Data(i).mintLevel >= gintIni担当Level Then

                            lblFAX番号.Visible = True
                            txtFAX番号.Visible = True

                            lblFAX番号.Text = mudt項目Data(i).mstrName
                            lblFAX番号.Top = mudt項目Data(i).mintLine
                            txtFAX番号.Top = mudt項目Data(i).mintLine

                            lblFAX番号.Left = mudt項目Data(i).mintPos1
                            txtFAX番号.Left = mudt項目Data(i).mintPos2

                            txtFAX番号.TabIndex = mudt項目Data(i).mintIndex
                            txtFAX番号.TabStop = IIf(mudt項目Data(i).mintTabStop = 0, False, True)

                            gobjKmf.mbln有効(8) = True
                            mbln有効(i) = True

                            If mudt項目Data(i).mintIndex > mintLastFieldOfMain Then
                                mintLastFieldOfMain = mudt項目Data(i).mintIndex
                            End If
                        End If
                    End If

                    ' [携帯番号]
                Case C_携帯番号
                    ' デフォルト：非表示
                    lbl携帯番号.Visible = False
                    txt携帯番号.Visible = False
                    gobjKmf.mbln有効(7) = False

                    mbln有効(i) = False

                    If mudt項目Data(i).mintLevel > 0 Then
                        If mudt項目Data(i).mintLevel >= gintIni端末Level Or mudt項目Data(i).mintLevel >= gintIni担当Level Then

                            lbl携帯番号.Visible = True
                            txt携帯番号.Visible = True

                            lbl携帯番号.Text = mudt項目Data(i).mstrName
                            lbl携帯番号.Top = mudt項目Data(i).mintLine
                            txt携帯番号.Top = mudt項目Data(i).mintLine

                            lbl携帯番号.Left = mudt項目Data(i).mintPos1
                            txt携帯番号.Left = mudt項目Data(i).mintPos2

                            txt携帯番号.TabIndex = mudt項目Data(i).mintIndex
                            txt携帯番号.TabStop = IIf(mudt項目Data(i).mintTabStop = 0, False, True)

                            gobjKmf.mbln有効(7) = True
                            mbln有効(i) = True

                            If mudt項目Data(i).mintIndex > mintLastFieldOfMain Then
                                mintLastFieldOfMain = mudt項目Data(i).mintIndex
                            End If
                        End If
                    End If

                    ' [メールアドレス]
                Case C_メール
                    ' デフォルト：非表示
                    lblメールアドレス.Visible = False
                    txtメールアドレス.Visible = False
                    gobjKmf.mbln有効(9) = False

                    mbln有効(i) = False

                    If mudt項目Data(i).mintLevel > 0 Then

                        If mudt項目Data(i).mintLevel >= gintIni端末Level Or mudt項目Data(i).mintLevel >= gintIni担当Level Then

                            ' The mail address caption is shown and positioned, but this block
                            ' assigns it no Text. The label keeps the text it already had, and
                            ' mstrName has no effect for this item.
                            lblメールアドレス.Visible = True
                            txtメールアドレス.Visible = True

                            lblメールアドレス.Top = mudt項目Data(i).mintLine
                            txtメールアドレス.Top = mudt項目Data(i).mintLine

                            lblメールアドレス.Left = mudt項目Data(i).mintPos1
                            txtメールアドレス.Left = mudt項目Data(i).mintPos2

                            txtメールアドレス.TabIndex = mudt項目Data(i).mintIndex
                            txtメールアドレス.TabStop = IIf(mudt項目Data(i).mintTabStop = 0, False, True)

                            gobjKmf.mbln有効(9) = True
                            mbln有効(i) = True

                            If mudt項目Data(i).mintIndex > mintLastFieldOfMain Then
                                mintLastFieldOfMain = mudt項目Data(i).mintIndex
                            End If
                        End If
                    End If

                    ' [メールアドレス１]
                Case C_メール1
                    ' デフォルト：非表示
                    lblメールアドレス１.Visible = False
                    txtメールアドレス１.Visible = False
                    gobjKmf.mbln有効(10) = False

                    mbln有効(i) = False

                    If mudt項目Data(i).mintLevel > 0 Then

                        If mudt項目Data(i).mintLevel >= gintIni端末Level Or mudt項目Data(i).mintLevel >= gintIni担当Level Then

                            ' Like メールアドレス, this caption receives no Text from mudt項目Data.
                            ' Changing the stored name for this item does not change the screen.
                            lblメールアドレス１.Visible = True
                            txtメールアドレス１.Visible = True

                            lblメールアドレス１.Top = mudt項目Data(i).mintLine
                            txtメールアドレス１.Top = mudt項目Data(i).mintLine

                            lblメールアドレス１.Left = mudt項目Data(i).mintPos1
                            txtメールアドレス１.Left = mudt項目Data(i).mintPos2

                            txtメールアドレス１.TabIndex = mudt項目Data(i).mintIndex
                            txtメールアドレス１.TabStop = IIf(mudt項目Data(i).mintTabStop = 0, False, True)

                            gobjKmf.mbln有効(10) = True
                            mbln有効(i) = True


                            If mudt項目Data(i).mintIndex > mintLastFieldOfMain Then
                                mintLastFieldOfMain = mudt項目Data(i).mintIndex
                            End If
                        End If
                    End If

                    ' [郵便番号]
                Case C_郵便番号
                    ' デフォルト：非表示
                    lbl郵便番号.Visible = False
                    txt郵便番号.Visible = False
                    gobjKmf.mbln有効(11) = False

                    mbln有効(i) = False

                    If mudt項目Data(i).mintLevel > 0 Then
                        If mudt項目Data(i).mintLevel >= gintIni端末Level Or mudt項目Data(i).mintLevel >= gintIni担当Level Then

                            lbl郵便番号.Visible = True
                            txt郵便番号.Visible = True

                            ' 郵便番号 and the three address rows below use the plain layout:
                            ' untrimmed caption at mintPos1, box at mintPos2, both at mintLine,
                            ' each feeding mintLastFieldOfMain.
                            lbl郵便番号.Text = mudt項目Data(i).mstrName
                            lbl郵便番号.Top = mudt項目Data(i).mintLine
                            txt郵便番号.Top = mudt項目Data(i).mintLine

                            lbl郵便番号.Left = mudt項目Data(i).mintPos1
                            txt郵便番号.Left = mudt項目Data(i).mintPos2

                            txt郵便番号.TabIndex = mudt項目Data(i).mintIndex
                            txt郵便番号.TabStop = IIf(mudt項目Data(i).mintTabStop = 0, False, True)

                            gobjKmf.mbln有効(11) = True
                            mbln有効(i) = True

                            If mudt項目Data(i).mintIndex > mintLastFieldOfMain Then
                                mintLastFieldOfMain = mudt項目Data(i).mintIndex
                            End If
                        End If
                    End If

                    ' [住所１]
                Case C_住所1
                    ' デフォルト：非表示
                    lbl住所１.Visible = False
                    txt住所１.Visible = False
                    gobjKmf.mbln有効(12) = False

                    mbln有効(i) = False

                    If mudt項目Data(i).mintLevel > 0 Then
                        If mudt項目Data(i).mintLevel >= gintIni端末Level Or mudt項目Data(i).mintLevel >= gintIni担当Level Then

                            lbl住所１.Visible = True
                            txt住所１.Visible = True

                            lbl住所１.Text = mudt項目Data(i).mstrName
                            lbl住所１.Top = mudt項目Data(i).mintLine
                            txt住所１.Top = mudt項目Data(i).mintLine

                            lbl住所１.Left = mudt項目Data(i).mintPos1
                            txt住所１.Left = mudt項目Data(i).mintPos2

                            txt住所１.TabIndex = mudt項目Data(i).mintIndex
                            txt住所１.TabStop = IIf(mudt項目Data(i).mintTabStop = 0, False, True)

                            gobjKmf.mbln有効(12) = True
                            mbln有効(i) = True

                            If mudt項目Data(i).mintIndex > mintLastFieldOfMain Then
                                mintLastFieldOfMain = mudt項目Data(i).mintIndex
                            End If
                        End If
                    End If

                    ' [住所２]
                Case C_住所2
                    ' デフォルト：非表示
                    lbl住所２.Visible = False
                    txt住所２.Visible = False
                    gobjKmf.mbln有効(13) = False

                    mbln有効(i) = False

                    If mudt項目Data(i).mintLevel > 0 Then
                        If mudt項目Data(i).mintLevel >= gintIni端末Level Or mudt項目Data(i).mintLevel >= gintIni担当Level Then

                            lbl住所２.Visible = True
                            txt住所２.Visible = True

                            lbl住所２.Text = mudt項目Data(i).mstrName
                            lbl住所２.Top = mudt項目Data(i).mintLine
                            txt住所２.Top = mudt項目Data(i).mintLine

                            lbl住所２.Left = mudt項目Data(i).mintPos1
                            txt住所２.Left = mudt項目Data(i).mintPos2

                            txt住所２.TabIndex = mudt項目Data(i).mintIndex
                            txt住所２.TabStop = IIf(mudt項目Data(i).mintTabStop = 0, False, True)

                            gobjKmf.mbln有効(13) = True
                            mbln有効(i) = True

                            If mudt項目Data(i).mintIndex > mintLastFieldOfMain Then
                                mintLastFieldOfMain = mudt項目Data(i).mintIndex
                            End If
                        End If
                    End If

                    ' [住所３]
                Case C_住所3
                    ' デフォルト：非表示
                    lbl住所３.Visible = False
                    txt住所３.Visible = False
                    gobjKmf.mbln有効(14) = False

                    mbln有効(i) = False

                    If mudt項目Data(i).mintLevel > 0 Then
                        If mudt項目Data(i).mintLevel >= gintIni端末Level Or mudt項目Data(i).mintLevel >= gintIni担当Level Then

                            lbl住所３.Visible = True
                            txt住所３.Visible = True

                            lbl住所３.Text = mudt項目Data(i).mstrName
                            lbl住所３.Top = mudt項目Data(i).mintLine
                            txt住所３.Top = mudt項目Data(i).mintLine

                            lbl住所３.Left = mudt項目Data(i).mintPos1
                            txt住所３.Left = mudt項目Data(i).mintPos2

                            txt住所３.TabIndex = mudt項目Data(i).mintIndex
                            txt住所３.TabStop = IIf(mudt項目Data(i).mintTabStop = 0, False, True)

                            gobjKmf.mbln有効(14) = True
                            mbln有効(i) = True

                            If mudt項目Data(i).mintIndex > mintLastFieldOfMain Then
                                mintLastFieldOfMain = mudt項目Data(i).mintIndex
                            End If
                        End If
                    End If

                    ' [親番号]
                Case C_親番号
                    ' デフォルト：非表示
                    lbl親番号.Visible = False
                    txt親番号.Visible = False
                    ' 親番号 is the first of the code-plus-name rows. These rows read three
                    ' positions: the caption at mintPos1, the code box at mintPos2 and the name
                    ' label at mintPos3.
                    lbl親番号名.Visible = False
                    gobjKmf.mbln有効(15) = False

                    mbln有効(i) = False

                    If mudt項目Data(i).mintLevel > 0 Then

                        If mudt項目Data(i).mintLevel >= gintIni端末Level Or mudt項目Data(i).mintLevel >= gintIni担当Level Then

                            lbl親番号.Visible = True
                            txt親番号.Visible = True
                            ' The name label beside the code goes on the same row at mintPos3.
                            ' It is display only and gets no TabIndex.
                            lbl親番号名.Visible = True

                            lbl親番号.Text = mudt項目Data(i).mstrName
                            lbl親番号.Top = mudt項目Data(i).mintLine
                            txt親番号.Top = mudt項目Data(i).mintLine
                            lbl親番号名.Top = mudt項目Data(i).mintLine

                            lbl親番号.Left = mudt項目Data(i).mintPos1
                            txt親番号.Left = mudt項目Data(i).mintPos2
                            ' mintPos3 is also an absolute Left. Example: mintPos1 10, mintPos2 90
                            ' and mintPos3 160 lay the caption, code and name from left to right
                            ' on one row. Nothing here checks that the three values increase.
                            lbl親番号名.Left = mudt項目Data(i).mintPos3

                            txt親番号.TabIndex = mudt項目Data(i).mintIndex
                            txt親番号.TabStop = IIf(mudt項目Data(i).mintTabStop = 0, False, True)

                            gobjKmf.mbln有効(15) = True
                            mbln有効(i) = True

                            If mudt項目Data(i).mintIndex > mintLastFieldOfMain Then
                                mintLastFieldOfMain = mudt項目Data(i).mintIndex
                            End If
                        End If
                    End If

                    ' [加入店]
                Case C_加入店
                    ' デフォルト：非表示
                    lbl加入店.Visible = False
                    txt加入店.Visible = False
                    ' The name label is hidden together with the code box, so a name never
                    ' shows beside a hidden code.
                    lbl加入店名.Visible = False
                    gobjKmf.mbln有効(16) = False

                    mbln有効(i) = False

                    If mudt項目Data(i).mintLevel > 0 Then

                        If mudt項目Data(i).mintLevel >= gintIni端末Level Or mudt項目Data(i).mintLevel >= gintIni担当Level Then

                            lbl加入店.Visible = True
                            txt加入店.Visible = True
                            lbl加入店名.Visible = True

                            lbl加入店.Text = mudt項目Data(i).mstrName
                            lbl加入店.Top = mudt項目Data(i).mintLine
                            txt加入店.Top = mudt項目Data(i).mintLine
                            lbl加入店名.Top = mudt項目Data(i).mintLine

                            lbl加入店.Left = mudt項目Data(i).mintPos1
                            txt加入店.Left = mudt項目Data(i).mintPos2
                            ' The name label gets a position but no Text in this method. Whatever
                            ' it shows comes from elsewhere.
                            lbl加入店名.Left = mudt項目Data(i).mintPos3

                            txt加入店.TabIndex = mudt項目Data(i).mintIndex
                            txt加入店.TabStop = IIf(mudt項目Data(i).mintTabStop = 0, False, True)

                            gobjKmf.mbln有効(16) = True
                            mbln有効(i) = True

                            If mudt項目Data(i).mintIndex > mintLastFieldOfMain Then
                                mintLastFieldOfMain = mudt項目Data(i).mintIndex
                            End If
                        End If
                    End If

                    ' [担当者]
                Case C_担当者
                    ' デフォルト：非表示
                    lbl担当者.Visible = False
                    txt担当者.Visible = False
                    lbl担当者名.Visible = False
                    gobjKmf.mbln有効(17) = False

                    mbln有効(i) = False

                    If mudt項目Data(i).mintLevel > 0 Then

                        If mudt項目Data(i).mintLevel >= gintIni端末Level Or mudt項目Data(i).mintLevel >= gintIni担当Level Then

                            lbl担当者.Visible = True
                            txt担当者.Visible = True
                            lbl担当者名.Visible = True

                            lbl担当者.Text = mudt項目Data(i).mstrName
                            lbl担当者.Top = mudt項目Data(i).mintLine
                            txt担当者.Top = mudt項目Data(i).mintLine
                            lbl担当者名.Top = mudt項目Data(i).mintLine

                            lbl担当者.Left = mudt項目Data(i).mintPos1
                            txt担当者.Left = mudt項目Data(i).mintPos2
                            lbl担当者名.Left = mudt項目Data(i).mintPos3

                            ' Only the code box joins the tab order. The caption and the name
                            ' label are labels and receive no TabIndex here.
                            txt担当者.TabIndex = mudt項目Data(i).mintIndex

                            txt担当者.TabStop = IIf(mudt項目Data(i).mintTabStop = 0, False, True)

                            gobjKmf.mbln有効(17) = True
                            mbln有効(i) = True

                            If mudt項目Data(i).mintIndex > mintLastFieldOfMain Then
                                mintLastFieldOfMain = mudt項目Data(i).mintIndex
                            End If
                        End If
                    End If

                    ' [入会日]
                Case C_入会日
                    ' デフォルト：非表示
                    lbl入会日.Visible = False
                    txt入会日.Visible = False
                    ' 入会日 uses slot 19 and 紹介者 uses slot 18, so this pair is numbered in the
                    ' reverse order of their blocks.
                    gobjKmf.mbln有効(19) = False

                    mbln有効(i) = False

                    If mudt項目Data(i).mintLevel > 0 Then

                        If mudt項目Data(i).mintLevel >= gintIni端末Level Or mudt項目Data(i).mintLevel >= gintIni担当Level Then

                            lbl入会日.Visible = True
                            txt入会日.Visible = True

                            lbl入会日.Text = mudt項目Data(i).mstrName
                            ' Unlike the three dates at the top, 入会日 keeps its caption on the same
                            ' row as its box, with no 22-pixel lift.
                            lbl入会日.Top = mudt項目Data(i).mintLine
                            txt入会日.Top = mudt項目Data(i).mintLine

                            lbl入会日.Left = mudt項目Data(i).mintPos1
                            txt入会日.Left = mudt項目Data(i).mintPos2

                            txt入会日.TabIndex = mudt項目Data(i).mintIndex
                            txt入会日.TabStop = IIf(mudt項目Data(i).mintTabStop = 0, False, True)
                            ' The section maximum is updated here before the flags are set.
                            ' The two steps are independent, so either order gives the same
                            ' result.
                            If mudt項目Data(i).mintIndex > mintLastFieldOfMain Then
                                mintLastFieldOfMain = mudt項目Data(i).mintIndex
                            End If

                            gobjKmf.mbln有効(19) = True
                            mbln有効(i) = True
                        End If
                    End If

                    ' [紹介者]
                Case C_紹介者
                    ' デフォルト：非表示
                    lbl紹介者.Visible = False
                    txt紹介者.Visible = False
                    lbl紹介者名.Visible = False
                    gobjKmf.mbln有効(18) = False

                    mbln有効(i) = False

                    If mudt項目Data(i).mintLevel > 0 Then

                        If mudt項目Data(i).mintLevel >= gintIni端末Level Or mudt項目Data(i).mintLevel >= gintIni担当Level Then

                            lbl紹介者.Visible = True
                            txt紹介者.Visible = True
                            lbl紹介者名.Visible = True

                            lbl紹介者.Text = mudt項目Data(i).mstrName
                            lbl紹介者.Top = mudt項目Data(i).mintLine
                            txt紹介者.Top = mudt項目Data(i).mintLine
                            lbl紹介者名.Top = mudt項目Data(i).mintLine

                            lbl紹介者.Left = mudt項目Data(i).mintPos1
                            txt紹介者.Left = mudt項目Data(i).mintPos2
                            lbl紹介者名.Left = mudt項目Data(i).mintPos3

                            txt紹介者.TabIndex = mudt項目Data(i).mintIndex
                            txt紹介者.TabStop = IIf(mudt項目Data(i).mintTabStop = 0, False, True)
                            ' As in 入会日, the counter is updated before the flags. Nothing between
                            ' the two steps reads either value.
                            If mudt項目Data(i).mintIndex > mintLastFieldOfMain Then
                                mintLastFieldOfMain = mudt項目Data(i).mintIndex
                            End If

                            gobjKmf.mbln有効(18) = True
                            mbln有効(i) = True
                        End If
                    End If

                    ' [買上履歴集計]
                Case C_買上集計
                    ' デフォルト：非表示
                    chk買上履歴集計.Visible = False
                    ' 買上履歴集計 is a check box whose own Text holds the caption. There is no
                    ' separate label, and only mintPos1 is read for Left.
                    gobjKmf.mbln有効(32) = False

                    mbln有効(i) = False

                    If mudt項目Data(i).mintLevel > 0 Then
                        If mudt項目Data(i).mintLevel >= gintIni端末Level Or mudt項目Data(i).mintLevel >= gintIni担当Level Then

                            chk買上履歴集計.Visible = True

                            ' A check box caption is its own Text. This Trim, like the trimmed
                            ' label captions, needs mstrName to be set, or it throws
                            ' NullReferenceException.
                            chk買上履歴集計.Text = mudt項目Data(i).mstrName.Trim
                            chk買上履歴集計.Top = mudt項目Data(i).mintLine
                            chk買上履歴集計.Left = mudt項目Data(i).mintPos1
                            ' The check box itself takes the TabIndex, so it joins the tab order
                            ' like the text boxes around it.
                            chk買上履歴集計.TabIndex = mudt項目Data(i).mintIndex
                            chk買上履歴集計.TabStop = IIf(mudt項目Data(i).mintTabStop = 0, False, True)
                            If mudt項目Data(i).mintIndex > mintLastFieldOfMain Then
                                mintLastFieldOfMain = mudt項目Data(i).mintIndex
                            End If

                            gobjKmf.mbln有効(32) = True
                            mbln有効(i) = True
                        End If
                    End If

                    ' [ＤＭ送付]
                Case C_DM送付
                    ' デフォルト：非表示
                    lblDM.Visible = False
                    txtDM.Visible = False
                    ' The DM comment label follows the DM box: hidden with it, and placed on
                    ' the same row at mintPos3 when shown.
                    lblDMコメント.Visible = False
                    ' ＤＭ送付 takes slot 33, between the two check boxes at 32 and 34.
                    gobjKmf.mbln有効(33) = False

                    mbln有効(i) = False

                    If mudt項目Data(i).mintLevel > 0 Then

                        If mudt項目Data(i).mintLevel >= gintIni端末Level Or mudt項目Data(i).mintLevel >= gintIni担当Level Then

                            lblDM.Visible = True
                            txtDM.Visible = True
                            lblDMコメント.Visible = True

                            ' The DM caption is trimmed, while the comment label beside the box
                            ' gets only a position here.
                            lblDM.Text = mudt項目Data(i).mstrName.Trim
                            lblDM.Top = mudt項目Data(i).mintLine
                            txtDM.Top = mudt項目Data(i).mintLine
                            lblDMコメント.Top = mudt項目Data(i).mintLine

                            lblDM.Left = mudt項目Data(i).mintPos1
                            txtDM.Left = mudt項目Data(i).mintPos2
                            lblDMコメント.Left = mudt項目Data(i).mintPos3

                            txtDM.TabIndex = mudt項目Data(i).mintIndex
                            txtDM.TabStop = IIf(mudt項目Data(i).mintTabStop = 0, False, True)

                            gobjKmf.mbln有効(33) = True
                            mbln有効(i) = True
                            If mudt項目Data(i).mintIndex > mintLastFieldOfMain Then
                                mintLastFieldOfMain = mudt項目Data(i).mintIndex
                            End If
                        End If
                    End If

                    ' [メール送付]
                Case C_メール送付
                    ' デフォルト：非表示
                    chkメール送付.Visible = False
                    ' メール送付 is a check box like 買上履歴集計, with its caption in its own Text and
                    ' only mintPos1 for placement.
                    gobjKmf.mbln有効(34) = False

                    mbln有効(i) = False

                    If mudt項目Data(i).mintLevel > 0 Then

                        If mudt項目Data(i).mintLevel >= gintIni端末Level Or mudt項目Data(i).mintLevel >= gintIni担当Level Then

                            chkメール送付.Visible = True

                            ' The mail-send check box trims its stored name, as 買上履歴集計 does.
                            chkメール送付.Text = mudt項目Data(i).mstrName.Trim


                            chkメール送付.Top = mudt項目Data(i).mintLine

                            chkメール送付.Left = mudt項目Data(i).mintPos1
                            chkメール送付.TabIndex = mudt項目Data(i).mintIndex
                            chkメール送付.TabStop = IIf(mudt項目Data(i).mintTabStop = 0, False, True)

                            gobjKmf.mbln有効(34) = True
                            mbln有効(i) = True
                            If mudt項目Data(i).mintIndex > mintLastFieldOfMain Then
                                mintLastFieldOfMain = mudt項目Data(i).mintIndex
                            End If

                        End If
                    End If

#Region " サブタイトル "

                    ' [サブタイトル（顧客名属性）]
                Case C_顧客名属性
                    ' デフォルト：非表示
                    lbl顧客名属性.Visible = False
                    txt顧客名属性.Visible = False
                    ' Subtitle items such as 顧客名属性 have no gobjKmf slot and are given no
                    ' TabIndex or TabStop. Only mbln有効 records whether they are shown.
                    mbln有効(i) = False

                    If mudt項目Data(i).mintLevel > 0 Then

                        If mudt項目Data(i).mintLevel >= gintIni端末Level Or mudt項目Data(i).mintLevel >= gintIni担当Level Then

                            lbl顧客名属性.Visible = True
                            txt顧客名属性.Visible = True

                            ' This subtitle caption is copied without Trim. The later subtitles,
                            ' 顧客名売掛 and 顧客名その他, trim theirs.
                            lbl顧客名属性.Text = mudt項目Data(i).mstrName
                            lbl顧客名属性.Top = mudt項目Data(i).mintLine
                            txt顧客名属性.Top = mudt項目Data(i).mintLine

                            lbl顧客名属性.Left = mudt項目Data(i).mintPos1
                            ' txt顧客名属性 is placed like an input box but is given no TabIndex or
                            ' TabStop here. Its place in the tab order is whatever the form
                            ' already held.
                            txt顧客名属性.Left = mudt項目Data(i).mintPos2

                            ' This subtitle updates no section counter, so it never becomes
                            ' the last field of the attribute section.
                            mbln有効(i) = True
                        End If
                    End If

                    ' [生年月日]
                Case C_生年月日
                    ' デフォルト：非表示
                    lbl生年月日.Visible = False
                    txt生年月日.Visible = False
                    ' The attribute items use slots 20 to 25. 生年月日 takes 22 even though its block
                    ' comes first, and 性別 and 結婚 take 20 and 21.
                    gobjKmf.mbln有効(22) = False

                    mbln有効(i) = False

                    If mudt項目Data(i).mintLevel > 0 Then
                        If mudt項目Data(i).mintLevel >= gintIni端末Level Or mudt項目Data(i).mintLevel >= gintIni担当Level Then

                            lbl生年月日.Visible = True
                            txt生年月日.Visible = True

                            ' 生年月日 keeps its caption untrimmed. From 性別 on, every attribute
                            ' caption in this method is trimmed.
                            lbl生年月日.Text = mudt項目Data(i).mstrName
                            lbl生年月日.Top = mudt項目Data(i).mintLine
                            txt生年月日.Top = mudt項目Data(i).mintLine

                            lbl生年月日.Left = mudt項目Data(i).mintPos1
                            txt生年月日.Left = mudt項目Data(i).mintPos2

                            txt生年月日.TabIndex = mudt項目Data(i).mintIndex
                            txt生年月日.TabStop = IIf(mudt項目Data(i).mintTabStop = 0, False, True)

                            gobjKmf.mbln有効(22) = True
                            mbln有効(i) = True

                            ' From 生年月日 on, fields feed mintLastFieldOfAttr instead of the
                            ' main counter, so the attribute section tracks its own last
                            ' field.
                            If mudt項目Data(i).mintIndex > mintLastFieldOfAttr Then
                                mintLastFieldOfAttr = mudt項目Data(i).mintIndex
                            End If
                        End If
                    End If

                    ' [性別]
                Case C_性別
                    ' デフォルト：非表示
                    lbl性別.Visible = False
                    txt性別.Visible = False
                    ' The comment label next to 性別 is hidden and shown with it and takes
                    ' mintPos3 on the same row.
                    lbl性別コメント.Visible = False
                    gobjKmf.mbln有効(20) = False

                    mbln有効(i) = False

                    If mudt項目Data(i).mintLevel > 0 Then

                        If mudt項目Data(i).mintLevel >= gintIni端末Level Or mudt項目Data(i).mintLevel >= gintIni担当Level Then

                            lbl性別.Visible = True
                            txt性別.Visible = True
                            lbl性別コメント.Visible = True

                            lbl性別.Text = mudt項目Data(i).mstrName.Trim
                            lbl性別.Top = mudt項目Data(i).mintLine
                            txt性別.Top = mudt項目Data(i).mintLine
                            lbl性別コメント.Top = mudt項目Data(i).mintLine

                            lbl性別.Left = mudt項目Data(i).mintPos1
                            txt性別.Left = mudt項目Data(i).mintPos2
                            ' The comment label is positioned from mintPos3 on the 性別 row. Its
                            ' text is not set by this method.
                            lbl性別コメント.Left = mudt項目Data(i).mintPos3

                            txt性別.TabIndex = mudt項目Data(i).mintIndex
                            txt性別.TabStop = IIf(mudt項目Data(i).mintTabStop = 0, False, True)

                            gobjKmf.mbln有効(20) = True
                            mbln有効(i) = True

                            If mudt項目Data(i).mintIndex > mintLastFieldOfAttr Then
                                mintLastFieldOfAttr = mudt項目Data(i).mintIndex
                            End If
                        End If
                    End If

                    ' [結婚]
                Case C_結婚
                    ' デフォルト：非表示
                    lbl結婚.Visible = False
                    txt結婚.Visible = False
                    lbl結婚コメント.Visible = False
                    gobjKmf.mbln有効(21) = False

                    mbln有効(i) = False

                    If mudt項目Data(i).mintLevel > 0 Then

                        If mudt項目Data(i).mintLevel >= gintIni端末Level Or mudt項目Data(i).mintLevel >= gintIni担当Level Then

                            lbl結婚.Visible = True
                            txt結婚.Visible = True
                            lbl結婚コメント.Visible = True

                            lbl結婚.Text = mudt項目Data(i).mstrName.Trim
                            lbl結婚.Top = mudt項目Data(i).mintLine
                            txt結婚.Top = mudt項目Data(i).mintLine
                            lbl結婚コメント.Top = mudt項目Data(i).mintLine

                            lbl結婚.Left = mudt項目Data(i).mintPos1
                            txt結婚.Left = mudt項目Data(i).mintPos2
                            lbl結婚コメント.Left = mudt項目Data(i).mintPos3

                            ' 結婚 follows the same three-position row as 性別, with its comment label
                            ' at mintPos3.
                            txt結婚.TabIndex = mudt項目Data(i).mintIndex
                            txt結婚.TabStop = IIf(mudt項目Data(i).mintTabStop = 0, False, True)

                            gobjKmf.mbln有効(21) = True
                            mbln有効(i) = True

                            If mudt項目Data(i).mintIndex > mintLastFieldOfAttr Then
                                mintLastFieldOfAttr = mudt項目Data(i).mintIndex
                            End If
                        End If
                    End If

                    ' [職業]
                Case C_職業
                    ' デフォルト：非表示
                    lbl職業.Visible = False
                    txt職業.Visible = False
                    ' The occupation name label is hidden and shown with the code box and sits
                    ' at mintPos3 on the same row.
                    lbl職業名.Visible = False
                    gobjKmf.mbln有効(23) = False

                    mbln有効(i) = False

                    If mudt項目Data(i).mintLevel > 0 Then

                        If mudt項目Data(i).mintLevel >= gintIni端末Level Or mudt項目Data(i).mintLevel >= gintIni担当Level Then

                            lbl職業.Visible = True
                            txt職業.Visible = True
                            lbl職業名.Visible = True

                            lbl職業.Text = mudt項目Data(i).mstrName.Trim
                            lbl職業.Top = mudt項目Data(i).mintLine
                            txt職業.Top = mudt項目Data(i).mintLine
                            lbl職業名.Top = mudt項目Data(i).mintLine

                            lbl職業.Left = mudt項目Data(i).mintPos1
                            txt職業.Left = mudt項目Data(i).mintPos2
                            lbl職業名.Left = mudt項目Data(i).mintPos3

                            ' Only the occupation code box takes a TabIndex. The name label at
                            ' mintPos3 is display only.
                            txt職業.TabIndex = mudt項目Data(i).mintIndex
                            txt職業.TabStop = IIf(mudt項目Data(i).mintTabStop = 0, False, True)

                            gobjKmf.mbln有効(23) = True
                            mbln有効(i) = True

                            If mudt項目Data(i).mintIndex > mintLastFieldOfAttr Then
                                mintLastFieldOfAttr = mudt項目Data(i).mintIndex
                            End If
                        End If
                    End If

                    ' [地区]
                Case C_地区
                    ' デフォルト：非表示
                    lbl地区.Visible = False
                    txt地区.Visible = False
                    ' The area name label goes with the area code box in the same way, at
                    ' mintPos3.
                    lbl地区名.Visible = False
                    gobjKmf.mbln有効(24) = False

                    mbln有効(i) = False

                    If mudt項目Data(i).mintLevel > 0 Then
                        If mudt項目Data(i).mintLevel >= gintIni端末Level Or mudt項目Data(i).mintLevel >= gintIni担当Level Then

                            lbl地区.Visible = True
                            txt地区.Visible = True
                            lbl地区名.Visible = True

                            lbl地区.Text = mudt項目Data(i).mstrName.Trim
                            lbl地区.Top = mudt項目Data(i).mintLine
                            txt地区.Top = mudt項目Data(i).mintLine
                            lbl地区名.Top = mudt項目Data(i).mintLine

                            lbl地区.Left = mudt項目Data(i).mintPos1
                            txt地区.Left = mudt項目Data(i).mintPos2
                            lbl地区名.Left = mudt項目Data(i).mintPos3

                            ' Only the area code box takes a TabIndex. The area name label is
                            ' display only.
                            txt地区.TabIndex = mudt項目Data(i).mintIndex
                            txt地区.TabStop = IIf(mudt項目Data(i).mintTabStop = 0, False, True)

                            gobjKmf.mbln有効(24) = True
                            mbln有効(i) = True

                            If mudt項目Data(i).mintIndex > mintLastFieldOfAttr Then
                                mintLastFieldOfAttr = mudt項目Data(i).mintIndex
                            End If
                        End If
                    End If

                    ' [ランク]
                Case C_ランク
                    ' デフォルト：非表示
                    lblランク.Visible = False
                    ' ランク has no name label, so only mintPos1 and mintPos2 are read.
                    txtランク.Visible = False

                    gobjKmf.mbln有効(25) = False

                    mbln有効(i) = False

                    If mudt項目Data(i).mintLevel > 0 Then
                        If mudt項目Data(i).mintLevel >= gintIni端末Level Or mudt項目Data(i).mintLevel >= gintIni担当Level Then

                            lblランク.Visible = True
                            txtランク.Visible = True

                            lblランク.Text = mudt項目Data(i).mstrName.Trim
                            lblランク.Top = mudt項目Data(i).mintLine
                            txtランク.Top = mudt項目Data(i).mintLine

                            lblランク.Left = mudt項目Data(i).mintPos1
                            txtランク.Left = mudt項目Data(i).mintPos2

                            ' ランク is the last attribute item before the free fields, and it feeds
                            ' mintLastFieldOfAttr like them.
                            txtランク.TabIndex = mudt項目Data(i).mintIndex
                            txtランク.TabStop = IIf(mudt項目Data(i).mintTabStop = 0, False, True)

                            gobjKmf.mbln有効(25) = True
                            mbln有効(i) = True

                            If mudt項目Data(i).mintIndex > mintLastFieldOfAttr Then
                                mintLastFieldOfAttr = mudt項目Data(i).mintIndex
                            End If
                        End If
                    End If

                    ' [自由１]
                Case C_自由1
                    ' デフォルト：非表示
                    lbl自由１.Visible = False
                    txt自由１.Visible = False
                    ' Each free field has a name label at mintPos3 that is hidden and shown
                    ' with its box.
                    lbl自由名１.Visible = False
                    ' The six free fields take consecutive slots 26 to 31, in the same order as
                    ' 自由１ to 自由６.
                    gobjKmf.mbln有効(26) = False

                    mbln有効(i) = False

                    If mudt項目Data(i).mintLevel > 0 Then

                        If mudt項目Data(i).mintLevel >= gintIni端末Level Or mudt項目Data(i).mintLevel >= gintIni担当Level Then

                            lbl自由１.Visible = True
                            txt自由１.Visible = True
                            lbl自由名１.Visible = True

                            lbl自由１.Text = mudt項目Data(i).mstrName.Trim
                            lbl自由１.Top = mudt項目Data(i).mintLine
                            txt自由１.Top = mudt項目Data(i).mintLine
                            lbl自由名１.Top = mudt項目Data(i).mintLine

                            lbl自由１.Left = mudt項目Data(i).mintPos1
                            txt自由１.Left = mudt項目Data(i).mintPos2
                            ' Example: mintLine 400, mintPos1 12, mintPos2 100 and mintPos3 180
                            ' place caption, box and name label left to right on the row at Top
                            ' 400.
                            lbl自由名１.Left = mudt項目Data(i).mintPos3

                            txt自由１.TabIndex = mudt項目Data(i).mintIndex
                            txt自由１.TabStop = IIf(mudt項目Data(i).mintTabStop = 0, False, True)

                            gobjKmf.mbln有効(26) = True
                            mbln有効(i) = True

                            If mudt項目Data(i).mintIndex > mintLastFieldOfAttr Then
                                mintLastFieldOfAttr = mudt項目Data(i).mintIndex
                            End If
                        End If
                    End If


                    ' [自由２]
                Case C_自由2
                    ' デフォルト：非表示
                    lbl自由２.Visible = False
                    txt自由２.Visible = False
                    lbl自由名２.Visible = False
                    ' 自由２ lays out exactly like 自由１, with slot 27.
                    gobjKmf.mbln有効(27) = False

                    mbln有効(i) = False

                    If mudt項目Data(i).mintLevel > 0 Then

                        If mudt項目Data(i).mintLevel >= gintIni端末Level Or mudt項目Data(i).mintLevel >= gintIni担当Level Then

                            lbl自由２.Visible = True
                            txt自由２.Visible = True
                            lbl自由名２.Visible = True

                            lbl自由２.Text = mudt項目Data(i).mstrName.Trim
                            lbl自由２.Top = mudt項目Data(i).mintLine
                            txt自由２.Top = mudt項目Data(i).mintLine
                            lbl自由名２.Top = mudt項目Data(i).mintLine

                            lbl自由２.Left = mudt項目Data(i).mintPos1
                            txt自由２.Left = mudt項目Data(i).mintPos2
                            lbl自由名２.Left = mudt項目Data(i).mintPos3

                            txt自由２.TabIndex = mudt項目Data(i).mintIndex
                            txt自由２.TabStop = IIf(mudt項目Data(i).mintTabStop = 0, False, True)

                            gobjKmf.mbln有効(27) = True

                            mbln有効(i) = True
                            If mudt項目Data(i).mintIndex > mintLastFieldOfAttr Then
                                mintLastFieldOfAttr = mudt項目Data(i).mintIndex
                            End If
                        End If
                    End If

                    ' [自由３]
                Case C_自由3
                    ' デフォルト：非表示
                    lbl自由３.Visible = False
                    txt自由３.Visible = False
                    lbl自由名３.Visible = False
                    ' 自由３ lays out the same way, with slot 28.
                    gobjKmf.mbln有効(28) = False

                    mbln有効(i) = False

                    If mudt項目Data(i).mintLevel > 0 Then

                        If mudt項目Data(i).mintLevel >= gintIni端末Level Or mudt項目Data(i).mintLevel >= gintIni担当Level Then

                            lbl自由３.Visible = True
                            txt自由３.Visible = True
                            lbl自由名３.Visible = True

                            lbl自由３.Text = mudt項目Data(i).mstrName.Trim
                            lbl自由３.Top = mudt項目Data(i).mintLine
                            txt自由３.Top = mudt項目Data(i).mintLine
                            lbl自由名３.Top = mudt項目Data(i).mintLine

                            lbl自由３.Left = mudt項目Data(i).mintPos1
                            txt自由３.Left = mudt項目Data(i).mintPos2
                            lbl自由名３.Left = mudt項目Data(i).mintPos3

                            txt自由３.TabIndex = mudt項目Data(i).mintIndex
                            txt自由３.TabStop = IIf(mudt項目Data(i).mintTabStop = 0, False, True)

                            gobjKmf.mbln有効(28) = True
                            mbln有効(i) = True

                            If mudt項目Data(i).mintIndex > mintLastFieldOfAttr Then
                                mintLastFieldOfAttr = mudt項目Data(i).mintIndex
                            End If
                        End If
                    End If

                    ' [自由４]
                Case C_自由4
                    ' デフォルト：非表示
                    lbl自由４.Visible = False
                    txt自由４.Visible = False
                    lbl自由名４.Visible = False
                    ' 自由４ uses slot 29, with the same three-position layout.
                    gobjKmf.mbln有効(29) = False

                    mbln有効(i) = False

                    If mudt項目Data(i).mintLevel > 0 Then

                        If mudt項目Data(i).mintLevel >= gintIni端末Level Or mudt項目Data(i).mintLevel >= gintIni担当Level Then

                            lbl自由４.Visible = True
                            txt自由４.Visible = True
                            lbl自由名４.Visible = True

                            lbl自由４.Text = mudt項目Data(i).mstrName.Trim
                            lbl自由４.Top = mudt項目Data(i).mintLine
                            txt自由４.Top = mudt項目Data(i).mintLine
                            lbl自由名４.Top = mudt項目Data(i).mintLine

                            lbl自由４.Left = mudt項目Data(i).mintPos1
                            txt自由４.Left = mudt項目Data(i).mintPos2
                            lbl自由名４.Left = mudt項目Data(i).mintPos3

                            txt自由４.TabIndex = mudt項目Data(i).mintIndex
                            txt自由４.TabStop = IIf(mudt項目Data(i).mintTabStop = 0, False, True)

                            gobjKmf.mbln有効(29) = True
                            mbln有効(i) = True

                            If mudt項目Data(i).mintIndex > mintLastFieldOfAttr Then
                                mintLastFieldOfAttr = mudt項目Data(i).mintIndex
                            End If
                        End If
                    End If


                    ' [自由５]
                Case C_自由5
                    ' デフォルト：非表示
                    lbl自由５.Visible = False
                    txt自由５.Visible = False
                    lbl自由名５.Visible = False
                    ' 自由５ uses slot 30.
                    gobjKmf.mbln有効(30) = False

                    mbln有効(i) = False

                    If mudt項目Data(i).mintLevel > 0 Then

                        If mudt項目Data(i).mintLevel >= gintIni端末Level Or mudt項目Data(i).mintLevel >= gintIni担当Level Then

                            lbl自由５.Visible = True
                            txt自由５.Visible = True
                            lbl自由名５.Visible = True

                            lbl自由５.Text = mudt項目Data(i).mstrName.Trim
                            lbl自由５.Top = mudt項目Data(i).mintLine
                            txt自由５.Top = mudt項目Data(i).mintLine
                            lbl自由名５.Top = mudt項目Data(i).mintLine

                            lbl自由５.Left = mudt項目Data(i).mintPos1
                            txt自由５.Left = mudt項目Data(i).mintPos2
                            lbl自由名５.Left = mudt項目Data(i).mintPos3

                            txt自由５.TabIndex = mudt項目Data(i).mintIndex
                            txt自由５.TabStop = IIf(mudt項目Data(i).mintTabStop = 0, False, True)

                            gobjKmf.mbln有効(30) = True
                            mbln有効(i) = True

                            If mudt項目Data(i).mintIndex > mintLastFieldOfAttr Then
                                mintLastFieldOfAttr = mudt項目Data(i).mintIndex
                            End If
                        End If
                    End If

                    ' [自由６]
                Case C_自由6
                    ' デフォルト：非表示
                    lbl自由６.Visible = False
                    txt自由６.Visible = False
                    lbl自由名６.Visible = False
                    ' 自由６ uses slot 31, the last of the free-field run.
                    gobjKmf.mbln有効(31) = False

                    mbln有効(i) = False

                    If mudt項目Data(i).mintLevel > 0 Then

                        If mudt項目Data(i).mintLevel >= gintIni端末Level Or mudt項目Data(i).mintLevel >= gintIni担当Level Then

                            lbl自由６.Visible = True
                            txt自由６.Visible = True
                            lbl自由名６.Visible = True

                            lbl自由６.Text = mudt項目Data(i).mstrName.Trim
                            lbl自由６.Top = mudt項目Data(i).mintLine
                            txt自由６.Top = mudt項目Data(i).mintLine
                            lbl自由名６.Top = mudt項目Data(i).mintLine

                            lbl自由６.Left = mudt項目Data(i).mintPos1
                            txt自由６.Left = mudt項目Data(i).mintPos2
                            lbl自由名６.Left = mudt項目Data(i).mintPos3

                            txt自由６.TabIndex = mudt項目Data(i).mintIndex
                            txt自由６.TabStop = IIf(mudt項目Data(i).mintTabStop = 0, False, True)

                            gobjKmf.mbln有効(31) = True
                            mbln有効(i) = True

                            If mudt項目Data(i).mintIndex > mintLastFieldOfAttr Then
                                mintLastFieldOfAttr = mudt項目Data(i).mintIndex
                            End If
                        End If
                    End If

#End Region

                ' 顧客名売掛 heads the credit section. It has a trimmed caption and a box placed like
                ' an input, but no gobjKmf slot and no TabIndex.
                Case C_顧客名売掛
                    ' デフォルト：非表示
                    lbl顧客名売掛.Visible = False
                    txt顧客名売掛.Visible = False

                    mbln有効(i) = False

                    If mudt項目Data(i).mintLevel > 0 Then

                        If mudt項目Data(i).mintLevel >= gintIni端末Level Or mudt項目Data(i).mintLevel >= gintIni担当Level Then

                            lbl顧客名売掛.Visible = True
                            txt顧客名売掛.Visible = True

                            lbl顧客名売掛.Text = mudt項目Data(i).mstrName.Trim
                            lbl顧客名売掛.Top = mudt項目Data(i).mintLine
                            txt顧客名売掛.Top = mudt項目Data(i).mintLine

                            lbl顧客名売掛.Left = mudt項目Data(i).mintPos1
                            txt顧客名売掛.Left = mudt項目Data(i).mintPos2

                            mbln有効(i) = True
                            ' This subtitle is given no TabIndex, yet its mintIndex still
                            ' takes part in the mintLastFieldOfKake maximum.
                            If mudt項目Data(i).mintIndex > mintLastFieldOfKake Then
                                mintLastFieldOfKake = mudt項目Data(i).mintIndex
                            End If

                        End If
                    End If

                    ' [売掛]
                Case C_売掛
                    ' デフォルト：非表示
                    chk売掛.Visible = False
                    ' 売掛 is a check box with its caption in its own Text. It feeds the
                    ' credit-section counter.
                    gobjKmf.mbln有効(36) = False

                    mbln有効(i) = False

                    If mudt項目Data(i).mintLevel > 0 Then

                        If mudt項目Data(i).mintLevel >= gintIni端末Level Or mudt項目Data(i).mintLevel >= gintIni担当Level Then

                            chk売掛.Visible = True

                            ' The credit check box trims its stored name for its own Text, so
                            ' mstrName must not be Nothing.
                            chk売掛.Text = mudt項目Data(i).mstrName.Trim

                            chk売掛.Top = mudt項目Data(i).mintLine
                            chk売掛.Left = mudt項目Data(i).mintPos1
                            chk売掛.TabIndex = mudt項目Data(i).mintIndex
                            chk売掛.TabStop = IIf(mudt項目Data(i).mintTabStop = 0, False, True)

                            gobjKmf.mbln有効(36) = True
                            mbln有効(i) = True
                            If mudt項目Data(i).mintIndex > mintLastFieldOfKake Then
                                mintLastFieldOfKake = mudt項目Data(i).mintIndex
                            End If

                        End If
                    End If

                    ' [売掛親コード]
                Case C_売掛親コード
                    ' デフォルト：非表示
                    lbl売掛親コード.Visible = False
                    txt売掛親コード.Visible = False
                    ' The credit parent's name label goes with its code box, on the same row
                    ' at mintPos3.
                    lbl売掛親名.Visible = False
                    ' The credit items from 売掛 through サイト4 take slots 36 to 46 in block order.
                    ' 売掛親コード takes 37.
                    gobjKmf.mbln有効(37) = False

                    mbln有効(i) = False

                    If mudt項目Data(i).mintLevel > 0 Then

                        If mudt項目Data(i).mintLevel >= gintIni端末Level Or mudt項目Data(i).mintLevel >= gintIni担当Level Then
                            lbl売掛親コード.Visible = True
                            txt売掛親コード.Visible = True
                            lbl売掛親名.Visible = True

                            lbl売掛親コード.Text = mudt項目Data(i).mstrName.Trim
                            lbl売掛親コード.Top = mudt項目Data(i).mintLine
                            txt売掛親コード.Top = mudt項目Data(i).mintLine
                            lbl売掛親名.Top = mudt項目Data(i).mintLine

                            lbl売掛親コード.Left = mudt項目Data(i).mintPos1
                            txt売掛親コード.Left = mudt項目Data(i).mintPos2
                            ' The parent name label goes at mintPos3 on the row and receives no
                            ' Text here.
                            lbl売掛親名.Left = mudt項目Data(i).mintPos3

                            txt売掛親コード.TabIndex = mudt項目Data(i).mintIndex
                            txt売掛親コード.TabStop = IIf(mudt項目Data(i).mintTabStop = 0, False, True)

                            gobjKmf.mbln有効(37) = True
                            mbln有効(i) = True

                            If mudt項目Data(i).mintIndex > mintLastFieldOfKake Then
                                mintLastFieldOfKake = mudt項目Data(i).mintIndex
                            End If
                        End If
                    End If

                    ' [得意先]
                Case C_得意先

                    ' デフォルト：非表示
                    lbl得意先.Visible = False
                    txt得意先.Visible = False

                    ' 得意先 takes slot 47, directly after the 36 to 46 run used by the other credit
                    ' items.
                    gobjKmf.mbln有効(47) = False

                    mbln有効(i) = False

                    If mudt項目Data(i).mintLevel > 0 Then

                        If mudt項目Data(i).mintLevel >= gintIni端末Level Or mudt項目Data(i).mintLevel >= gintIni担当Level Then
                            lbl得意先.Visible = True
                            txt得意先.Visible = True


                            lbl得意先.Text = mudt項目Data(i).mstrName.Trim

                            lbl得意先.Top = mudt項目Data(i).mintLine
                            txt得意先.Top = mudt項目Data(i).mintLine

                            lbl得意先.Left = mudt項目Data(i).mintPos1
                            txt得意先.Left = mudt項目Data(i).mintPos2

                            txt得意先.TabIndex = mudt項目Data(i).mintIndex
                            txt得意先.TabStop = IIf(mudt項目Data(i).mintTabStop = 0, False, True)

                            gobjKmf.mbln有効(47) = True
                            mbln有効(i) = True

                            If mudt項目Data(i).mintIndex > mintLastFieldOfKake Then
                                mintLastFieldOfKake = mudt項目Data(i).mintIndex
                            End If
                        End If
                    End If

                    ' [限度額]
                Case C_限度額
                    ' デフォルト：非表示
                    lbl限度額.Visible = False
                    txt限度額.Visible = False
                    ' 限度額 takes slot 38 and uses the plain one-row layout with a trimmed caption.
                    gobjKmf.mbln有効(38) = False

                    mbln有効(i) = False

                    If mudt項目Data(i).mintLevel > 0 Then

                        If mudt項目Data(i).mintLevel >= gintIni端末Level Or mudt項目Data(i).mintLevel >= gintIni担当Level Then

                            lbl限度額.Visible = True
                            txt限度額.Visible = True

                            lbl限度額.Text = mudt項目Data(i).mstrName.Trim
                            lbl限度額.Top = mudt項目Data(i).mintLine
                            txt限度額.Top = mudt項目Data(i).mintLine

                            lbl限度額.Left = mudt項目Data(i).mintPos1
                            txt限度額.Left = mudt項目Data(i).mintPos2

                            txt限度額.TabIndex = mudt項目Data(i).mintIndex
                            txt限度額.TabStop = IIf(mudt項目Data(i).mintTabStop = 0, False, True)

                            gobjKmf.mbln有効(38) = True
                            mbln有効(i) = True

                            If mudt項目Data(i).mintIndex > mintLastFieldOfKake Then
                                mintLastFieldOfKake = mudt項目Data(i).mintIndex
                            End If
                        End If
                    End If

                    ' [締日1]
                Case C_締日1
                    ' デフォルト：非表示
                    lblタイトル０.Visible = False
                    ' 締日1 also owns the headings lblタイトル０ and lblタイトル１, so hiding this item
                    ' hides those headings as well.
                    lblタイトル１.Visible = False
                    lbl締日.Visible = False
                    txt締日１.Visible = False
                    ' 締日1 takes slot 39. Hiding this item hides four controls: both headings, the
                    ' caption and the box.
                    gobjKmf.mbln有効(39) = False

                    mbln有効(i) = False

                    If mudt項目Data(i).mintLevel > 0 Then

                        If mudt項目Data(i).mintLevel >= gintIni端末Level Or mudt項目Data(i).mintLevel >= gintIni担当Level Then

                            lblタイトル０.Visible = True
                            lblタイトル１.Visible = True
                            lbl締日.Visible = True
                            txt締日１.Visible = True

                            lbl締日.Text = mudt項目Data(i).mstrName.Trim
                            ' The headings sit 22 pixels above the row. タイトル０ lines up with
                            ' the caption column (mintPos1) and タイトル１ with the input column
                            ' (mintPos2). Example: a mintLine of 200 and a mintPos2 of 150 put
                            ' タイトル１ at Left 150, Top 178 and the box at Left 150, Top 200.
                            lblタイトル０.Top = mudt項目Data(i).mintLine - 22
                            lblタイトル１.Top = mudt項目Data(i).mintLine - 22
                            lbl締日.Top = mudt項目Data(i).mintLine
                            txt締日１.Top = mudt項目Data(i).mintLine

                            ' lblタイトル０ and the caption share mintPos1. The heading is 22 pixels
                            ' above the caption on the same Left.
                            lblタイトル０.Left = mudt項目Data(i).mintPos1
                            lbl締日.Left = mudt項目Data(i).mintPos1
                            lblタイトル１.Left = mudt項目Data(i).mintPos2
                            txt締日１.Left = mudt項目Data(i).mintPos2

                            ' This second Text assignment replaces the trimmed caption set above,
                            ' so the label ends up showing mstrName exactly as stored.
                            lbl締日.Text = mudt項目Data(i).mstrName

                            txt締日１.TabIndex = mudt項目Data(i).mintIndex
                            txt締日１.TabStop = IIf(mudt項目Data(i).mintTabStop = 0, False, True)

                            gobjKmf.mbln有効(39) = True
                            mbln有効(i) = True

                            If mudt項目Data(i).mintIndex > mintLastFieldOfKake Then
                                mintLastFieldOfKake = mudt項目Data(i).mintIndex
                            End If
                        End If
                    End If

                    ' [サイト1]
                Case C_サイト1
                    ' デフォルト：非表示
                    lblサイト.Visible = False
                    txtサイト１.Visible = False
                    ' サイト1 takes slot 40. The closing days and sites alternate through slots 39 to
                    ' 46.
                    gobjKmf.mbln有効(40) = False

                    mbln有効(i) = False

                    If mudt項目Data(i).mintLevel > 0 Then

                        If mudt項目Data(i).mintLevel >= gintIni端末Level Or mudt項目Data(i).mintLevel >= gintIni担当Level Then

                            ' lblサイト is shown and placed, but this block gives it no Text, so it
                            ' keeps its existing caption.
                            lblサイト.Visible = True
                            txtサイト１.Visible = True


                            ' The caption lblサイト belongs to サイト1 only. サイト2 to サイト4 show just
                            ' a box.
                            lblサイト.Top = mudt項目Data(i).mintLine
                            txtサイト１.Top = mudt項目Data(i).mintLine

                            lblサイト.Left = mudt項目Data(i).mintPos1
                            ' Only this first site row has a caption. The later site boxes line up
                            ' under txtサイト１ when they share its mintPos2.
                            txtサイト１.Left = mudt項目Data(i).mintPos2

                            txtサイト１.TabIndex = mudt項目Data(i).mintIndex
                            txtサイト１.TabStop = IIf(mudt項目Data(i).mintTabStop = 0, False, True)

                            gobjKmf.mbln有効(40) = True
                            mbln有効(i) = True

                            If mudt項目Data(i).mintIndex > mintLastFieldOfKake Then
                                mintLastFieldOfKake = mudt項目Data(i).mintIndex
                            End If
                        End If
                    End If

                    ' [締日２]
                Case C_締日2
                    ' デフォルト：非表示
                    lblタイトル２.Visible = False
                    txt締日２.Visible = False
                    gobjKmf.mbln有効(41) = False

                    mbln有効(i) = False

                    If mudt項目Data(i).mintLevel > 0 Then

                        If mudt項目Data(i).mintLevel >= gintIni端末Level Or mudt項目Data(i).mintLevel >= gintIni担当Level Then

                            lblタイトル２.Visible = True
                            txt締日２.Visible = True

                            ' Example: mintLine 240 puts lblタイトル２ at Top 218 and the box at Top
                            ' 240, both at Left mintPos2.
                            lblタイトル２.Top = mudt項目Data(i).mintLine - 22
                            txt締日２.Top = mudt項目Data(i).mintLine

                            ' Each later closing day puts its heading directly above its own
                            ' box. Both take mintPos2, and the heading sits 22 pixels higher.
                            lblタイトル２.Left = mudt項目Data(i).mintPos2
                            txt締日２.Left = mudt項目Data(i).mintPos2

                            ' The second closing day takes slot 41, between サイト1 at 40 and サイト2 at
                            ' 42.
                            txt締日２.TabIndex = mudt項目Data(i).mintIndex
                            txt締日２.TabStop = IIf(mudt項目Data(i).mintTabStop = 0, False, True)

                            gobjKmf.mbln有効(41) = True
                            mbln有効(i) = True

                            If mudt項目Data(i).mintIndex > mintLastFieldOfKake Then
                                mintLastFieldOfKake = mudt項目Data(i).mintIndex
                            End If
                        End If
                    End If

                    ' [サイト2]
                Case C_サイト2
                    ' デフォルト：非表示
                    txtサイト２.Visible = False
                    ' サイト2 has no caption of its own, so only its box is hidden or shown.
                    gobjKmf.mbln有効(42) = False

                    mbln有効(i) = False

                    If mudt項目Data(i).mintLevel > 0 Then

                        If mudt項目Data(i).mintLevel >= gintIni端末Level Or mudt項目Data(i).mintLevel >= gintIni担当Level Then

                            txtサイト２.Visible = True

                            ' With no caption to lift, this box uses mintLine directly for its
                            ' Top.
                            txtサイト２.Top = mudt項目Data(i).mintLine

                            ' Only mintPos2 is read for this item. Its mintPos1 and mintPos3
                            ' have no effect.
                            txtサイト２.Left = mudt項目Data(i).mintPos2

                            txtサイト２.TabIndex = mudt項目Data(i).mintIndex
                            txtサイト２.TabStop = IIf(mudt項目Data(i).mintTabStop = 0, False, True)

                            gobjKmf.mbln有効(42) = True
                            mbln有効(i) = True

                            If mudt項目Data(i).mintIndex > mintLastFieldOfKake Then
                                mintLastFieldOfKake = mudt項目Data(i).mintIndex
                            End If
                        End If
                    End If

                    ' [締日３]
                Case C_締日3
                    ' デフォルト：非表示
                    lblタイトル３.Visible = False
                    txt締日３.Visible = False
                    ' The third closing day takes slot 43.
                    gobjKmf.mbln有効(43) = False

                    mbln有効(i) = False

                    If mudt項目Data(i).mintLevel > 0 Then

                        If mudt項目Data(i).mintLevel >= gintIni端末Level Or mudt項目Data(i).mintLevel >= gintIni担当Level Then

                            lblタイトル３.Visible = True
                            txt締日３.Visible = True

                            lblタイトル３.Top = mudt項目Data(i).mintLine - 22
                            ' The same heading-over-box layout as 締日２ keeps each closing-day
                            ' column aligned.
                            txt締日３.Top = mudt項目Data(i).mintLine

                            lblタイトル３.Left = mudt項目Data(i).mintPos2
                            txt締日３.Left = mudt項目Data(i).mintPos2

                            ' TabIndex for the third closing day comes from its own mintIndex.
                            ' Placing the box under the first closing day does not make it follow
                            ' that box in tab order.
                            txt締日３.TabIndex = mudt項目Data(i).mintIndex
                            txt締日３.TabStop = IIf(mudt項目Data(i).mintTabStop = 0, False, True)

                            gobjKmf.mbln有効(43) = True
                            mbln有効(i) = True

                            If mudt項目Data(i).mintIndex > mintLastFieldOfKake Then
                                mintLastFieldOfKake = mudt項目Data(i).mintIndex
                            End If
                        End If
                    End If

                    ' [サイト3]
                Case C_サイト3
                    ' デフォルト：非表示
                    txtサイト３.Visible = False
                    ' サイト3 takes slot 44 and, like サイト2, shows only a box.
                    gobjKmf.mbln有効(44) = False

                    mbln有効(i) = False

                    If mudt項目Data(i).mintLevel > 0 Then

                        If mudt項目Data(i).mintLevel >= gintIni端末Level Or mudt項目Data(i).mintLevel >= gintIni担当Level Then

                            txtサイト３.Visible = True

                            txtサイト３.Top = mudt項目Data(i).mintLine

                            ' Only mintPos2 is read for this box. Its mintPos1 and mintPos3 have
                            ' no effect.
                            txtサイト３.Left = mudt項目Data(i).mintPos2

                            txtサイト３.TabIndex = mudt項目Data(i).mintIndex
                            txtサイト３.TabStop = IIf(mudt項目Data(i).mintTabStop = 0, False, True)

                            gobjKmf.mbln有効(44) = True
                            mbln有効(i) = True

                            If mudt項目Data(i).mintIndex > mintLastFieldOfKake Then
                                mintLastFieldOfKake = mudt項目Data(i).mintIndex
                            End If
                        End If
                    End If

                    ' [締日４]
                Case C_締日4
                    ' デフォルト：非表示
                    lblタイトル４.Visible = False
                    txt締日４.Visible = False
                    ' The fourth closing day takes slot 45.
                    gobjKmf.mbln有効(45) = False

                    mbln有効(i) = False

                    If mudt項目Data(i).mintLevel > 0 Then
                        If mudt項目Data(i).mintLevel >= gintIni端末Level Or mudt項目Data(i).mintLevel >= gintIni担当Level Then

                            lblタイトル４.Visible = True
                            txt締日４.Visible = True

                            ' Example: mintLine 320 puts this heading at Top 298 and the box at
                            ' Top 320.
                            lblタイトル４.Top = mudt項目Data(i).mintLine - 22
                            txt締日４.Top = mudt項目Data(i).mintLine

                            lblタイトル４.Left = mudt項目Data(i).mintPos2
                            txt締日４.Left = mudt項目Data(i).mintPos2

                            txt締日４.TabIndex = mudt項目Data(i).mintIndex
                            txt締日４.TabStop = IIf(mudt項目Data(i).mintTabStop = 0, False, True)

                            gobjKmf.mbln有効(45) = True
                            mbln有効(i) = True

                            If mudt項目Data(i).mintIndex > mintLastFieldOfKake Then
                                mintLastFieldOfKake = mudt項目Data(i).mintIndex
                            End If
                        End If
                    End If

                    ' [サイト4]
                Case C_サイト4
                    ' デフォルト：非表示
                    txtサイト４.Visible = False
                    ' サイト4 takes slot 46, the end of the 36 to 46 credit run.
                    gobjKmf.mbln有効(46) = False

                    mbln有効(i) = False

                    If mudt項目Data(i).mintLevel > 0 Then
                        If mudt項目Data(i).mintLevel >= gintIni端末Level Or mudt項目Data(i).mintLevel >= gintIni担当Level Then
                            ' サイト4 is shown on its own. No label is hidden or shown with it.
                            txtサイト４.Visible = True

                            txtサイト４.Top = mudt項目Data(i).mintLine

                            txtサイト４.Left = mudt項目Data(i).mintPos2

                            txtサイト４.TabIndex = mudt項目Data(i).mintIndex
                            txtサイト４.TabStop = IIf(mudt項目Data(i).mintTabStop = 0, False, True)

                            gobjKmf.mbln有効(46) = True
                            mbln有効(i) = True

                            If mudt項目Data(i).mintIndex > mintLastFieldOfKake Then
                                mintLastFieldOfKake = mudt項目Data(i).mintIndex
                            End If
                        End If
                    End If


                    ' [サブタイトル（顧客名その他）]
                Case C_顧客名その他
                    ' デフォルト：非表示
                    lbl顧客名その他.Visible = False
                    ' The other-section subtitle has no gobjKmf slot and is given no TabIndex,
                    ' like the other subtitles.
                    txt顧客名その他.Visible = False

                    mbln有効(i) = False

                    If mudt項目Data(i).mintLevel > 0 Then

                        If mudt項目Data(i).mintLevel >= gintIni端末Level Or mudt項目Data(i).mintLevel >= gintIni担当Level Then

                            lbl顧客名その他.Visible = True
                            txt顧客名その他.Visible = True

                            ' This subtitle caption is trimmed, so mstrName must not be Nothing
                            ' for this item.
                            lbl顧客名その他.Text = mudt項目Data(i).mstrName.Trim
                            lbl顧客名その他.Top = mudt項目Data(i).mintLine
                            txt顧客名その他.Top = mudt項目Data(i).mintLine

                            lbl顧客名その他.Left = mudt項目Data(i).mintPos1
                            txt顧客名その他.Left = mudt項目Data(i).mintPos2

                            mbln有効(i) = True
                            ' This subtitle's mintIndex still takes part in the
                            ' mintLastFieldOfEtc maximum.
                            If mudt項目Data(i).mintIndex > mintLastFieldOfEtc Then
                                mintLastFieldOfEtc = mudt項目Data(i).mintIndex
                            End If

                        End If
                    End If

                    ' [売価区分]
                Case C_売価区分
                    ' デフォルト：非表示
                    lbl売価区分.Visible = False
                    txt売価区分.Visible = False
                    ' 売価区分 feeds the other-section counter, mintLastFieldOfEtc.
                    gobjKmf.mbln有効(35) = False

                    ' 売価区分 takes slot 35, which sits between the main-section check boxes at 32 to
                    ' 34 and the credit run starting at 36.
                    mbln有効(i) = False

                    If mudt項目Data(i).mintLevel > 0 Then

                        If mudt項目Data(i).mintLevel >= gintIni端末Level Or mudt項目Data(i).mintLevel >= gintIni担当Level Then

                            lbl売価区分.Visible = True
                            txt売価区分.Visible = True

                            lbl売価区分.Text = mudt項目Data(i).mstrName.Trim
                            lbl売価区分.Top = mudt項目Data(i).mintLine
                            txt売価区分.Top = mudt項目Data(i).mintLine

                            lbl売価区分.Left = mudt項目Data(i).mintPos1
                            txt売価区分.Left = mudt項目Data(i).mintPos2

                            txt売価区分.TabIndex = mudt項目Data(i).mintIndex
                            txt売価区分.TabStop = IIf(mudt項目Data(i).mintTabStop = 0, False, True)

                            gobjKmf.mbln有効(35) = True
                            mbln有効(i) = True

                            If mudt項目Data(i).mintIndex > mintLastFieldOfEtc Then
                                mintLastFieldOfEtc = mudt項目Data(i).mintIndex
                            End If
                        End If
                    End If

                    ' [最終ポイント更新日]
                Case C_最終ポイント日
                    ' デフォルト：非表示
                    lbl最終ポイント更新日.Visible = False
                    txt最終ﾎﾟｲﾝﾄ更新日.Visible = False
                    ' The point fields use slots 49 to 52, plus 54 for ポイントランク.
                    gobjKmf.mbln有効(49) = False

                    mbln有効(i) = False

                    If mudt項目Data(i).mintLevel > 0 Then

                        If mudt項目Data(i).mintLevel >= gintIni端末Level Or mudt項目Data(i).mintLevel >= gintIni担当Level Then

                            lbl最終ポイント更新日.Visible = True
                            txt最終ﾎﾟｲﾝﾄ更新日.Visible = True

                            txt最終ﾎﾟｲﾝﾄ更新日.Visible = True

                            lbl最終ポイント更新日.Text = mudt項目Data(i).mstrName.Trim
                            lbl最終ポイント更新日.Top = mudt項目Data(i).mintLine
                            ' The label and the box are separate controls with differently spelled
                            ' names. Both take mintLine as Top, on one row.
                            txt最終ﾎﾟｲﾝﾄ更新日.Top = mudt項目Data(i).mintLine
                            lbl最終ポイント更新日.Left = mudt項目Data(i).mintPos1
                            txt最終ﾎﾟｲﾝﾄ更新日.Left = mudt項目Data(i).mintPos2

                            txt最終ﾎﾟｲﾝﾄ更新日.TabIndex = mudt項目Data(i).mintIndex
                            txt最終ﾎﾟｲﾝﾄ更新日.TabStop = IIf(mudt項目Data(i).mintTabStop = 0, False, True)

                            gobjKmf.mbln有効(49) = True
                            mbln有効(i) = True

                            If mudt項目Data(i).mintIndex > mintLastFieldOfEtc Then
                                mintLastFieldOfEtc = mudt項目Data(i).mintIndex
                            End If
                        End If
                    End If

                    ' [最終ポイント]
                Case C_最終ポイント
                    ' デフォルト：非表示
                    lbl最終ﾎﾟｲﾝﾄ.Visible = False
                    txt最終ﾎﾟｲﾝﾄ.Visible = False
                    ' 最終ポイント takes slot 50 and feeds mintLastFieldOfEtc.
                    gobjKmf.mbln有効(50) = False

                    mbln有効(i) = False

                    If mudt項目Data(i).mintLevel > 0 Then

                        If mudt項目Data(i).mintLevel >= gintIni端末Level Or mudt項目Data(i).mintLevel >= gintIni担当Level Then

                            lbl最終ﾎﾟｲﾝﾄ.Visible = True
                            txt最終ﾎﾟｲﾝﾄ.Visible = True

                            lbl最終ﾎﾟｲﾝﾄ.Text = mudt項目Data(i).mstrName.Trim
                            lbl最終ﾎﾟｲﾝﾄ.Top = mudt項目Data(i).mintLine
                            txt最終ﾎﾟｲﾝﾄ.Top = mudt項目Data(i).mintLine

                            lbl最終ﾎﾟｲﾝﾄ.Left = mudt項目Data(i).mintPos1
                            txt最終ﾎﾟｲﾝﾄ.Left = mudt項目Data(i).mintPos2

                            txt最終ﾎﾟｲﾝﾄ.TabIndex = mudt項目Data(i).mintIndex
                            txt最終ﾎﾟｲﾝﾄ.TabStop = IIf(mudt項目Data(i).mintTabStop = 0, False, True)

                            gobjKmf.mbln有効(50) = True
                            mbln有効(i) = True

                            If mudt項目Data(i).mintIndex > mintLastFieldOfEtc Then
                                mintLastFieldOfEtc = mudt項目Data(i).mintIndex
                            End If
                        End If
                    End If

                    ' [備考]
                Case C_備考
                    ' デフォルト：非表示
                    lbl備考.Visible = False
                    txt備考.Visible = False
                    ' 備考 takes slot 51, between the point fields at 50 and 52.
                    gobjKmf.mbln有効(51) = False

                    mbln有効(i) = False

                    If mudt項目Data(i).mintLevel > 0 Then

                        If mudt項目Data(i).mintLevel >= gintIni端末Level Or mudt項目Data(i).mintLevel >= gintIni担当Level Then

                            lbl備考.Visible = True
                            txt備考.Visible = True

                            ' The remark caption is trimmed, like the other captions in this part
                            ' of the list.
                            lbl備考.Text = mudt項目Data(i).mstrName.Trim
                            lbl備考.Top = mudt項目Data(i).mintLine
                            txt備考.Top = mudt項目Data(i).mintLine

                            lbl備考.Left = mudt項目Data(i).mintPos1
                            txt備考.Left = mudt項目Data(i).mintPos2

                            txt備考.TabIndex = mudt項目Data(i).mintIndex
                            txt備考.TabStop = IIf(mudt項目Data(i).mintTabStop = 0, False, True)

                            gobjKmf.mbln有効(51) = True
                            mbln有効(i) = True

                            ' 備考 feeds mintLastFieldOfMain, not the other-section counter used
                            ' by the point fields around it.
                            If mudt項目Data(i).mintIndex > mintLastFieldOfMain Then
                                mintLastFieldOfMain = mudt項目Data(i).mintIndex
                            End If
                        End If
                    End If

                    ' [ﾎﾟｲﾝﾄランク]
                Case C_ポイントランク
                    ' デフォルト：非表示
                    lblポイントランク.Visible = False
                    txtポイントランク.Visible = False
                    ' ポイントランク takes slot 54.
                    gobjKmf.mbln有効(54) = False

                    mbln有効(i) = False

                    If mudt項目Data(i).mintLevel > 0 Then

                        If mudt項目Data(i).mintLevel >= gintIni端末Level Or mudt項目Data(i).mintLevel >= gintIni担当Level Then

                            lblポイントランク.Visible = True
                            txtポイントランク.Visible = True

                            lblポイントランク.Text = mudt項目Data(i).mstrName.Trim
                            lblポイントランク.Top = mudt項目Data(i).mintLine
                            txtポイントランク.Top = mudt項目Data(i).mintLine

                            lblポイントランク.Left = mudt項目Data(i).mintPos1
                            txtポイントランク.Left = mudt項目Data(i).mintPos2

                            txtポイントランク.TabIndex = mudt項目Data(i).mintIndex
                            txtポイントランク.TabStop = IIf(mudt項目Data(i).mintTabStop = 0, False, True)

                            gobjKmf.mbln有効(54) = True
                            mbln有効(i) = True

                            ' ポイントランク feeds mintLastFieldOfAttr, although it sits among the
                            ' point fields in this list.
                            If mudt項目Data(i).mintIndex > mintLastFieldOfAttr Then
                                mintLastFieldOfAttr = mudt項目Data(i).mintIndex
                            End If
                        End If
                    End If

                    ' [最終ポイント時間]
                Case C_最終ポイント時
                    ' デフォルト：非表示
                    lbl最終ポイント時間.Visible = False
                    txt最終ポイント時間.Visible = False
                    ' 最終ポイント時間 takes slot 52.
                    gobjKmf.mbln有効(52) = False

                    mbln有効(i) = False

                    If mudt項目Data(i).mintLevel > 0 Then

                        If mudt項目Data(i).mintLevel >= gintIni端末Level Or mudt項目Data(i).mintLevel >= gintIni担当Level Then

                            lbl最終ポイント時間.Visible = True
                            txt最終ポイント時間.Visible = True

                            lbl最終ポイント時間.Text = mudt項目Data(i).mstrName.Trim
                            lbl最終ポイント時間.Top = mudt項目Data(i).mintLine
                            txt最終ポイント時間.Top = mudt項目Data(i).mintLine

                            lbl最終ポイント時間.Left = mudt項目Data(i).mintPos1
                            txt最終ポイント時間.Left = mudt項目Data(i).mintPos2

                            txt最終ポイント時間.TabIndex = mudt項目Data(i).mintIndex
                            txt最終ポイント時間.TabStop = IIf(mudt項目Data(i).mintTabStop = 0, False, True)

                            gobjKmf.mbln有効(52) = True
                            mbln有効(i) = True

                            ' 最終ポイント時間 feeds mintLastFieldOfEtc.
                            If mudt項目Data(i).mintIndex > mintLastFieldOfEtc Then
                                mintLastFieldOfEtc = mudt項目Data(i).mintIndex
                            End If
                        End If
                    End If

                    ' [有効日]
                Case C_有効日
                    ' デフォルト：非表示
                    lbl有効日.Visible = False
                    txt有効日.Visible = False
                    ' 有効日 takes slot 55, the highest slot this method writes apart from 登録日 at 60.
                    gobjKmf.mbln有効(55) = False

                    mbln有効(i) = False

                    If mudt項目Data(i).mintLevel > 0 Then

                        If mudt項目Data(i).mintLevel >= gintIni端末Level Or mudt項目Data(i).mintLevel >= gintIni担当Level Then

                            lbl有効日.Visible = True
                            txt有効日.Visible = True

                            ' Unlike the three dates at the top, 有効日 keeps its caption on the
                            ' box's row, with no 22-pixel lift.
                            lbl有効日.Text = mudt項目Data(i).mstrName.Trim
                            lbl有効日.Top = mudt項目Data(i).mintLine
                            txt有効日.Top = mudt項目Data(i).mintLine

                            lbl有効日.Left = mudt項目Data(i).mintPos1
                            txt有効日.Left = mudt項目Data(i).mintPos2

                            txt有効日.TabIndex = mudt項目Data(i).mintIndex
                            txt有効日.TabStop = IIf(mudt項目Data(i).mintTabStop = 0, False, True)

                            gobjKmf.mbln有効(55) = True
                            mbln有効(i) = True

                            ' 有効日 feeds mintLastFieldOfMain.
                            If mudt項目Data(i).mintIndex > mintLastFieldOfMain Then
                                mintLastFieldOfMain = mudt項目Data(i).mintIndex
                            End If
                        End If
                    End If

            End Select
        Next
    End Sub

#End Region

End Class
