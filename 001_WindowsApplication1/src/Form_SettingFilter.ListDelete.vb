' Handles the filter settings form's delete button and two checkbox toggles. Deletion asks for
' confirmation, then rebuilds the Filter_Data line array by copying every line except those
' belonging to the selected filters. It then calls FormInit and FilterListCreate, resets the radio
' choice and reports the result. The checkbox handlers only recolor a label or enable a panel from
' the current checkbox state.
Option Strict On

Partial Public Class Form_SettingFilter
    Inherits System.Windows.Forms.Form

    '----- ﾌｨｰﾙﾄﾞ -----

    '----- ｲﾍﾞﾝﾄ -----
#Region "イベント"

    '+++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++
    '   ファイル(メニュー) - フィルタ削除 クリック処理
    '+++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++
    Private Sub btnListDelete_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnListDelete.Click

        ' Holds only the first selected item's name, which is used in the single-selection
        ' messages.
        Dim strFilterSelect As String       '選択されているフィルタ名
        Dim intFilterCnt As Integer         '選択されているフィルタの数
        Dim intLp As Integer                '削除用カウンタ(追加)

        'フィルタリストで選択されていない場合
        If lsvFilterList.SelectedItems.Count = 0 Then
            MsgBox("フィルタの削除は、登録フィルタリストから選択して実行します。", MsgBoxStyle.OkOnly, "フィルタ削除")
            Exit Sub
        End If

        '選択されているフィルタ名を取得
        strFilterSelect = lsvFilterList.SelectedItems(0).SubItems(0).Text
        '選択されているフィルタ数を取得
        intFilterCnt = lsvFilterList.SelectedItems.Count
        '選択フィルタの数
        intLp = 0

        '確認メッセージ
        '選択が1件の場合
        If intFilterCnt = 1 Then
            ' Answering No returns before Filter_Data is touched.
            If MsgBox("選択されているフィルタ「" & strFilterSelect & "」を削除してもよろしいですか？", MsgBoxStyle.YesNo, "フィルタ削除") = MsgBoxResult.No Then
                '削除キャンセル
                Exit Sub
            End If
            '複数の場合
        Else
            ' The count is shown in full-width digits, so 3 appears as "３".
            If MsgBox("選択されているフィルタ " & StrConv(CStr(intFilterCnt), VbStrConv.Wide) & "件を削除してもよろしいですか？", MsgBoxStyle.YesNo, "フィルタ削除") = MsgBoxResult.No Then
                '削除キャンセル
                Exit Sub
            End If
        End If

        '----- フィルタリスト削除処理 -----
        'フィルタデータを一時配列へ退避
        ReDim Filter_DataTemp(UBound(Filter_Data))
        ' Arrays are reference types, so this makes the temp point at the old array; the ReDim
        ' below gives Filter_Data a new array and leaves the old lines in Filter_DataTemp.
        Filter_DataTemp = Filter_Data

        ReDim Filter_Data(0)    '再宣言
        ' An empty first slot means no line has been kept yet.
        Filter_Data(0) = ""

        Dim LineCnt As Integer          '配列カウンター
        ' The flag persists across lines. A matching Filter_Name line sets it, and every following
        ' line is dropped until the next Filter_Name line, so that filter's whole block goes.
        ' Lines before the first Filter_Name line are kept because the flag starts False.
        Dim DeleteFlg As Boolean = False    '削除フラグ
        ' Index of the next selected item still waiting to be matched.
        Dim ItemCnt As Integer = 0          '削除アイテムカウンタ

        Me.Cursor = Cursors.WaitCursor      '砂時計カーソル

        For LineCnt = 0 To UBound(Filter_DataTemp)
            Dim Temp() As String
            ' Each stored line is key=value; only the key decides handling here.
            Temp = Split(Filter_DataTemp(LineCnt), "=")

            Select Case Temp(0)
                Case "Filter_Name"      'フィルタ名
                    Dim Name() As String
                    ' For "Filter_Name=x,A", Name(1) is "A", the name compared with the list.
                    Name = Split(Temp(1), ",")

                    ' Once every selected item has matched, the remaining filters are kept and
                    ' SelectedItems is not indexed past its end.
                    If ItemCnt <= intFilterCnt - 1 Then
                        ' Only the next unmatched selection is compared, so selections must follow
                        ' the data order. For data A,B,C with A and C selected: A matches and
                        ' ItemCnt becomes 1, B does not match C, then C matches.
                        If Name(1) = lsvFilterList.SelectedItems(ItemCnt).SubItems(0).Text Then
                            DeleteFlg = True
                            ItemCnt = ItemCnt + 1
                        Else
                            DeleteFlg = False
                        End If
                    Else
                        DeleteFlg = False
                    End If
            End Select

            '削除しない場合配列にコピー
            If DeleteFlg = False Then
                ' The first kept line fills slot 0; each later one grows the array by one, keeping
                ' its contents.
                If Filter_Data(0) <> "" Then ReDim Preserve Filter_Data(UBound(Filter_Data) + 1)
                Filter_Data(UBound(Filter_Data)) = Filter_DataTemp(LineCnt)
            End If
        Next

        '<<<<<<<<<<<<<<<<<<<<<<<<<<<<<<<<<<<<<<<<<<<<<<<<<<<<<<<<<<<<<<<<<
        '   フォーム初期化
        '<<<<<<<<<<<<<<<<<<<<<<<<<<<<<<<<<<<<<<<<<<<<<<<<<<<<<<<<<<<<<<<<<
        Call FormInit()

        '-------------------------------
        'フィルタリスト一覧を作成・表示
        '-------------------------------
        Call FilterListCreate()

        '選択初期化
        rdiGetMasterCode.Checked = True

        Me.Cursor = Me.DefaultCursor        'カーソルをもとに戻す

        '削除完了メッセージ
        If intFilterCnt = 1 Then
            MsgBox("「 " & strFilterSelect & " 」を削除しました。", MsgBoxStyle.OkOnly, "フィルタ削除")
        Else
            MsgBox("フィルタ " & StrConv(CStr(intFilterCnt), VbStrConv.Wide) & "件を削除しました。", MsgBoxStyle.OkOnly, "フィルタ削除")
        End If

        lsvFilterList.Focus()

    End Sub

    '+++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++
    '   基本抽出条件 - 査定，全選択チェックボックスイベント
    '+++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++
    Private Sub chkSateiData_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkSateiData.CheckedChanged, chkSateiDataNone.CheckedChanged
        ' Both checkboxes share this handler; either one checked highlights the label.
        If chkSateiData.Checked = True Or chkSateiDataNone.Checked = True Then
            lblSateiData.BackColor = KihonSelectColor
        Else
            lblSateiData.BackColor = KihonDefaultColor
        End If
    End Sub

    '+++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++
    '   抽出情報区分
    '+++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++
    '>>>>>>>>> 入院外入院情報
    Private Sub chkNyuGaiNyuin_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkNyuGaiNyuin.CheckedChanged
        ' The panel is usable only while the checkbox is checked.
        If chkNyuGaiNyuin.Checked = True Then
            pnlNyuinSyubetu.Enabled = True
        Else
            pnlNyuinSyubetu.Enabled = False
        End If
    End Sub

#End Region

End Class
