''' <summary>
''' Lets the user edit a list of dated tasks and a list of monthly to-do items on working copies,
''' and writes them back only when OK is pressed. Load copies the shared TaskUser and TaskMonthly
''' arrays into UserTaskEdit and TaskMonthlyEdit. Every button then changes only those copies and
''' calls CreateTaskList to rebuild the single ListView for whichever of the three radio views
''' (unfinished, finished, monthly) is checked. The year/month label filters the finished and
''' monthly views. List rows are mapped back to array entries by comparing their due day, content
''' and hidden priority column. OK copies the arrays back and calls SetupUserIni_Write; Cancel just
''' closes, so the edits are dropped.
''' </summary>
Public Class Form_SettingTask

    ''' <summary>
    ''' Each entry is one comma-joined string with four fields, and the fourth field is empty while
    ''' the task is unfinished. An array whose element 0 is empty is treated as holding no tasks.
    ''' Every entry starts with a fixed-width due date and time, so Array.Sort on the array orders
    ''' it by due date.
    ''' </summary>
    Dim UserTaskEdit(0) As String        '(yyyy/MM/dd HH:mm,0:なし/1:優先/2:最優先,内容,yyyy/MM/dd HH:mm)　（「完了した場合」追加登録内容）
    ''' <summary>
    ''' Holds content strings only, in the order shown and moved by the up/down buttons. As with
    ''' UserTaskEdit, an empty element 0 means the list is empty.
    ''' </summary>
    Dim TaskMonthlyEdit(0) As String     '毎月のタスク

    Private Sub Form_SettingTask_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        ' Work is done on copies so that Cancel can discard changes. The ReDim sizes each copy to
        ' the source's length before Array.Copy fills it.
        ReDim UserTaskEdit(UBound(TaskUser))
        Array.Copy(TaskUser, UserTaskEdit, TaskUser.Length)     '要素数と要素をコピー

        ReDim TaskMonthlyEdit(UBound(TaskMonthly))
        Array.Copy(TaskMonthly, TaskMonthlyEdit, TaskMonthly.Length)     '要素数と要素をコピー

        rdiPriority1.ForeColor = Str_TaskPriorityColor      '優先
        rdiPriority2.ForeColor = Str_TaskTopPriorityColor   '最優先

        ' If this changes the checked state, the shared CheckedChanged handler builds the columns
        ' and fills the list.
        rdiTaskUnfinished.Checked = True
        ' The label holds the first seven characters of today's date text. CreateTaskList compares
        ' this against the yyyy/MM prefix of stored due dates. Setting it raises
        ' lblNenGetu_TextChanged, which does nothing while the unfinished view is checked.
        lblNenGetu.Text = Mid(Today, 1, 7)      '当月表示

        Task_InputArea_Clear()                  '入力エリアクリア

    End Sub

#Region "年月"

    'Label NenGetu Changed　（完了のタスク表示⇔毎月のタスク表示）
    Private Sub lblNenGetu_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lblNenGetu.TextChanged
        ' Only the finished and monthly views depend on the selected month, so the unfinished list
        ' is not rebuilt.
        If rdiTaskUnfinished.Checked = True Then Exit Sub       '未完了の場合はタスクを表示しない
        CreateTaskList()                                        '年月が変わるのでタスクリスト表示
    End Sub

    '前月ボタン
    Private Sub btnBackMonth_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnBackMonth.Click
        ' Splits the "year/month" label text into year and month so the month can be stepped back
        ' with a rollover into the previous year.
        Dim NenGetu() As String = Split(lblNenGetu.Text, "/")       '年月
        ' Example: month 1 minus 1 gives 0, which is below 1, so the year drops by one and the
        ' month becomes "12". Month 7 gives 6, which is passed through ZeroStr before being
        ' rejoined.
        If CInt(NenGetu(1)) - 1 < 1 Then            '月が１のとき
            NenGetu(0) = CInt(NenGetu(0)) - 1       '年
            NenGetu(1) = "12"                       '月
        Else
            ' The month must stay in the two-digit form of the stored dates, or the
            ' seven-character comparisons in CreateTaskList would never match.
            NenGetu(1) = ZeroStr(CInt(NenGetu(1)) - 1, 2, 0)
        End If
        ' Assigning the label raises TextChanged, which is what refreshes the finished and monthly
        ' views.
        lblNenGetu.Text = NenGetu(0) & "/" & NenGetu(1)     '表示
    End Sub

    '翌月ボタン
    Private Sub btnNextMonth_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnNextMonth.Click
        Dim NenGetu() As String = Split(lblNenGetu.Text, "/")       '年月
        ' Mirror of the back button: month 12 plus 1 exceeds 12, so the year rises by one and the
        ' month resets to "01".
        If CInt(NenGetu(1)) + 1 > 12 Then
            NenGetu(0) = CInt(NenGetu(0)) + 1       '年
            NenGetu(1) = "01"                       '月
        Else
            NenGetu(1) = ZeroStr(CInt(NenGetu(1)) + 1, 2, 0)
        End If
        lblNenGetu.Text = NenGetu(0) & "/" & NenGetu(1)     '表示
    End Sub

    '当月ボタン
    Private Sub btnNowNenGetu_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnNowNenGetu.Click
        lblNenGetu.Text = Mid(Today, 1, 7)      '当月表示
    End Sub

#End Region

#Region "Task一覧"

    '画面2（未完了）、3（完了）、4（毎月のタスク）をクリック
    Private Sub rdiTaskUnfinished_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rdiTaskUnfinished.CheckedChanged, rdiTaskFinished.CheckedChanged, rdiTaskMonthly.CheckedChanged

        ' One handler serves all three radio buttons, so it can run for both the button being
        ' unchecked and the one being checked. Each run rebuilds from the current checked state,
        ' so the result is the same either way.
        If rdiTaskUnfinished.Checked = True Then        '未完了
            pnlTaskMonthlyNenGetu.Visible = False       '毎月のやること：当月ボタン等を表示しない
            With lsvTaskList        'タスクリスト
                ' ListView.Clear removes columns as well as items, so each view rebuilds its own
                ' column set from scratch.
                .Clear()
                .Sorting = SortOrder.None
                .Columns.Add("期限日時", 170, HorizontalAlignment.Left)
                ' The priority column has width 0 so it is hidden. Its text still drives the row
                ' colouring and is one of the keys used to find the matching array entry when a
                ' row is selected.
                .Columns.Add("優先度", 0, HorizontalAlignment.Left)
                .Columns.Add("タスク", 320, HorizontalAlignment.Left)
                .Height = 560
            End With
        ElseIf rdiTaskFinished.Checked = True Then      '完了
            ' In the finished view the month panel is shown so the list can be limited to one
            ' month of due dates.
            pnlTaskMonthlyNenGetu.Visible = True       '毎月のやること：当月ボタン等を表示する
            With lsvTaskList
                .Clear()
                .Sorting = SortOrder.None
                .Columns.Add("期限日", 100, HorizontalAlignment.Left)
                .Columns.Add("優先度", 0, HorizontalAlignment.Left)
                .Columns.Add("タスク", 220, HorizontalAlignment.Left)
                .Columns.Add("完了日時", 170, HorizontalAlignment.Left)
                .Height = 560
            End With
        Else
            pnlTaskMonthlyNenGetu.Visible = True       '毎月のやること：当月ボタン等を表示する
            With lsvTaskList        'こうしないとリストが下に表示されてしまう
                .Clear()
                .Sorting = SortOrder.None
                .Columns.Add("毎月やること", 490, HorizontalAlignment.Left)
                .Height = 532
            End With
        End If

        ' Runs after the columns exist, because CreateTaskList adds subitems that assume this
        ' column layout.
        CreateTaskList()        'タスクリスト表示

    End Sub

    'タスクリスト表示
    Private Sub CreateTaskList()

        ' Sorting is turned off before adding rows so each new row stays at Items.Count - 1, which
        ' the colouring code below relies on. Sorting is applied again after the list is filled.
        lsvTaskList.Sorting = SortOrder.None        'ソート無し
        lsvTaskList.Items.Clear()

        '1)未完了のタスク（期限日時,優先度,タスク情報）
        If rdiTaskUnfinished.Checked = True Then
            ' An empty first element means no tasks. Without this check Split would give one field
            ' and Task(3) would be out of range.
            If UserTaskEdit(0) <> "" Then
                Dim i As Integer
                Dim Today As Date = Now
                ' The current time is put in the same fixed-width text form as the stored due
                ' dates, so the string comparison below orders them as dates.
                Dim TaskDate As String = Today.ToString("yyyy/MM/dd HH:mm")
                For i = 0 To UBound(UserTaskEdit)
                    ' Every entry is written with three commas, so Split yields four fields even
                    ' when the finished field is empty.
                    Dim Task() As String = Split(UserTaskEdit(i), ",")      '完了TASK  yyyy/MM/dd HH:mm,0:なし/1:優先/2:最優先,内容,yyyy/MM/dd HH:mm
                    Dim KigenDate As Date = Date.Parse(Task(0))      '期限日時
                    If Task(3) = "" Then    '未完了の場合

                        'リストに追加
                        Dim WorkListViewItem As New ListViewItem(KigenDate.ToString("yyyy/MM/dd (ddd) HH:mm"))
                        With lsvTaskList        'yyyy/MM/dd HH:mm
                            .Items.Add(WorkListViewItem)                    '期限
                            WorkListViewItem.SubItems.Add(Task(1))          '優先度
                            WorkListViewItem.SubItems.Add(Task(2))          'タスク
                        End With

                        '色づけ
                        If TaskDate >= Task(0) Then      '期限が過ぎている場合
                            lsvTaskList.Items(lsvTaskList.Items.Count - 1).BackColor = Bak_TDSDL_ExpiredColor        '要素数から、色付き
                        End If

                        ' Priority "1" and "2" set the text colour; "0" or any other value keeps
                        ' the default colour.
                        Select Case lsvTaskList.Items(lsvTaskList.Items.Count - 1).SubItems(1).Text     '優先度
                            Case "1" '優先
                                lsvTaskList.Items(lsvTaskList.Items.Count - 1).ForeColor = Str_TaskPriorityColor
                            Case "2" '最優先
                                lsvTaskList.Items(lsvTaskList.Items.Count - 1).ForeColor = Str_TaskTopPriorityColor
                            Case Else
                        End Select

                    End If
                Next
            End If
            ' The ascending sort is by the first column's text. It begins with the date and ends
            ' with the time, so rows come out in due order.
            lsvTaskList.Sorting = SortOrder.Ascending       '期限日時順

            '2)完了のタスク（期限日,優先度,タスク,処理日時）
        ElseIf rdiTaskFinished.Checked = True Then
            If UserTaskEdit(0) <> "" Then
                Dim i As Integer
                For i = 0 To UBound(UserTaskEdit)
                    Dim Task() As String = Split(UserTaskEdit(i), ",")      '完了TASK  yyyy/MM/dd HH:mm,0:なし/1:優先/2:最優先,内容,yyyy/MM/dd HH:mm
                    ' A finished entry is shown only when the year/month prefix of its due date,
                    ' not of its finish date, equals the label.
                    If Task(3) <> "" Then       '完了
                        If Mid(Task(0), 1, 7) = lblNenGetu.Text Then     '年月が一致していら
                            Dim KigenDate As Date = Date.Parse(Task(0))          '期限日
                            Dim FinishedDate As Date = Date.Parse(Task(3))       '完了日時

                            'リストに追加
                            Dim WorkListViewItem As New ListViewItem(KigenDate.ToString("yyyy/MM/dd (ddd) HH:mm"))
                            With lsvTaskList        'yyyy/MM/dd HH:mm
                                .Items.Add(WorkListViewItem)                           '期限
                                WorkListViewItem.SubItems.Add(Task(1))                 '優先度
                                WorkListViewItem.SubItems.Add(Task(2))                 'タスク
                                ' btnTaskUnfinished_Click compares the first ten characters of
                                ' this fourth column against the stored finish time.
                                WorkListViewItem.SubItems.Add(FinishedDate.ToString("yyyy/MM/dd (ddd) HH:mm"))  '完了日時
                            End With
                        End If
                    End If
                Next
            End If
            lsvTaskList.Sorting = SortOrder.Ascending        '期限日順

            '3)毎月やること（色づけは、指定年月ですでに期限が設定されている場合）
        Else
            Dim i As Integer

            '登録されている毎月のやることを表示
            If TaskMonthlyEdit(0) <> "" Then

                For i = 0 To UBound(TaskMonthlyEdit)
                    ' Empty strings are skipped, and no add path stores one past element 0. Row i
                    ' therefore is array entry i, which the up, down and delete handlers rely on.
                    If TaskMonthlyEdit(i) <> "" Then
                        Dim WorkListViewItem As New ListViewItem(TaskMonthlyEdit(i))
                        lsvTaskList.Items.Add(WorkListViewItem)
                    End If
                Next

                '毎月のやることの背景色を変える(指定年月ですでに期限が設定されている場合)
                If UserTaskEdit(0) <> "" Then

                    Dim j As Integer
                    ' Each row is compared against every task. A task whose due year/month equals
                    ' the label and whose content equals the row text gives the row the period
                    ' colour, finished or not. Example: monthly item "X" plus a task "X" due in
                    ' the shown month colours the row, while a task "X" due in another month does
                    ' not.
                    For i = 0 To lsvTaskList.Items.Count - 1
                        For j = 0 To UBound(UserTaskEdit)

                            ' The seven-character prefix is checked before splitting the entry, so
                            ' only tasks of the shown month are split.
                            If lblNenGetu.Text = Mid(UserTaskEdit(j), 1, 7) Then        '年月が一致していら
                                Dim Task() As String = Split(UserTaskEdit(j), ",")          '完了TASK  yyyy/MM/dd HH:mm,0:なし/1:優先/2:最優先,内容,yyyy/MM/dd HH:mm
                                If Task(2) = lsvTaskList.Items(i).SubItems(0).Text Then     'タスクが一致している場合
                                    lsvTaskList.Items(i).BackColor = Bak_TDSDL_PeriodDateColor  '色づけ
                                End If
                            End If
                        Next
                    Next
                End If
            End If
        End If

    End Sub

#End Region

#Region "Task作成・変更"

    '新規作成
    Private Sub btnNewTask_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnNewTask.Click
        ' Clearing a selection raises SelectedIndexChanged, which already resets the input area
        ' when nothing is selected.
        lsvTaskList.SelectedItems.Clear()           '選択クリア
        Task_InputArea_Clear()                      '入力エリアの初期化
    End Sub

    '入力エリアの初期化
    Private Sub Task_InputArea_Clear()
        ' Resets to the current date and time and normal priority, so a new task starts from now.
        dtpKigenDate.Value = Now        '現在日時表示
        txtTask.Text = ""               'クリア
        rdiPriority0.Checked = True     '普通
    End Sub

    '新規登録ボタン
    Private Sub btnTaskNewRegist_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnTaskNewRegist.Click

        ' Whitespace-only input is rejected before any entry is built.
        If Trim(txtTask.Text) = "" Then
            MsgBox("タスクが入力されていません。", , "タスク設定")
            txtTask.Focus()
            Exit Sub
        End If

        ' Commas separate the fields of a stored entry, so any comma in the content becomes a
        ' full-width comma. Otherwise Split would shift the priority and finished fields.
        txtTask.Text = Trim(Replace(txtTask.Text, ",", "，"))     '内容（入力された場合の文字種変換を行う）

        Dim i As Integer
        Dim KigenDate As Date = dtpKigenDate.Value
        ' The display form is used only for its first ten characters in the duplicate check; the
        ' stored form is what goes into the entry.
        Dim KigenDate1 As String = KigenDate.ToString("yyyy/MM/dd (ddd) HH:mm")    '期限日時（表示用）
        Dim KigenDate2 As String = KigenDate.ToString("yyyy/MM/dd HH:mm")          '期限日時（登録用）
        Dim NewTask As String
        Dim Priority As String

        '重複確認（同日に同じタスク）
        If UserTaskEdit(0) <> "" Then
            For i = 0 To UBound(UserTaskEdit)
                'yyyy/MM/dd HH:mm,0:なし/1:優先/2:最優先,内容,yyyy/MM/dd HH:mm
                Dim Task() As String = Split(UserTaskEdit(i), ",")      'リストのタスク
                ' A duplicate is the same calendar day with identical content, regardless of time,
                ' priority or whether the existing task is finished. This matters because the
                ' other handlers find entries by day, content and priority, not by exact time.
                If Mid(KigenDate1, 1, 10) = Mid(Task(0), 1, 10) And Task(2) = txtTask.Text Then
                    MsgBox("同日に同じタスクが登録されています。", , "タスク設定")
                    dtpKigenDate.Focus()
                    Exit Sub
                End If
            Next
        End If

        '優先度（0:なし/1:優先/2:最優先）
        If rdiPriority0.Checked = True Then
            Priority = "0"
        ElseIf rdiPriority1.Checked = True Then
            Priority = "1"
        Else
            Priority = "2"
        End If

        ' The trailing comma leaves an empty fourth field, which marks the new task as unfinished.
        NewTask = KigenDate2 & "," & Priority & "," & txtTask.Text & ","

        '追加
        If UserTaskEdit(0) = "" Then        '未登録
            UserTaskEdit(0) = NewTask
        Else                                '登録あり
            ReDim Preserve UserTaskEdit(UBound(UserTaskEdit) + 1)
            UserTaskEdit(UBound(UserTaskEdit)) = NewTask
        End If
        ' Sorting after every change keeps entries in due-date order for the display and for
        ' Array.Copy back on OK.
        Array.Sort(UserTaskEdit)            'ソート

        ' The finished view is not refreshed because a new task is always unfinished. The monthly
        ' view is refreshed because the new task may colour a monthly row.
        If rdiTaskUnfinished.Checked = True Or rdiTaskMonthly.Checked = True Then CreateTaskList()      'リスト再表示
        txtTask.Text = ""
        txtTask.Focus()

    End Sub

    '登録内容変更ボタン
    Private Sub btnTaskUpdate_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnTaskUpdate.Click

        ' Editing is limited to the unfinished view because the entry is rebuilt below without a
        ' finish field.
        If rdiTaskUnfinished.Checked = False Then       '未完了ではない場合
            MsgBox("タスクリストの表示が未完了ではありません。" & vbCrLf & "（登録内容編集は未完了のみ）", , "タスク設定")
            Exit Sub
        End If

        If lsvTaskList.SelectedItems.Count = 0 Then
            MsgBox("タスクが選択されていません。", , "タスク設定")
            Exit Sub
        End If

        ' This is the same comma substitution as new registration, so the rebuilt entry keeps four
        ' fields.
        txtTask.Text = Trim(Replace(txtTask.Text, ",", "，"))     '内容（入力された場合の文字種変換を行う）

        '優先度（0:なし/1:優先/2:最優先）
        Dim Priority As String
        If rdiPriority0.Checked = True Then
            Priority = "0"
        ElseIf rdiPriority1.Checked = True Then
            Priority = "1"
        Else
            Priority = "2"
        End If

        Dim i As Integer
        Dim KigenDate As Date = dtpKigenDate.Value
        Dim KigenDate2 As String = KigenDate.ToString("yyyy/MM/dd HH:mm")          '期限日時（登録用）
        Dim UpdateTask As String

        '変更されていない場合
        For i = 0 To UBound(UserTaskEdit)
            'yyyy/MM/dd HH:mm,0:なし/1:優先/2:最優先,内容,yyyy/MM/dd HH:mm
            Dim Task() As String = Split(UserTaskEdit(i), ",")      'リストのタスク
            ' Every entry is checked, not just the selected one. If any task already has this
            ' exact due time, content and priority, the user is sent back to change the input.
            If KigenDate2 = Task(0) And Task(2) = txtTask.Text And Task(1) = Priority Then
                MsgBox("Step.2で内容を変更してください。", , "タスク設定")
                dtpKigenDate.Focus()
                Exit Sub
            End If
        Next

        ' DefaultButton2 makes "No" the default button, so pressing Enter does not confirm the
        ' change.
        If MsgBox("登録内容を変更してもよろしいですか？", MsgBoxStyle.YesNo Or MsgBoxStyle.DefaultButton2, "タスク設定") = MsgBoxResult.No Then Exit Sub       'いいえの場合

        ' The empty fourth field keeps the edited task unfinished.
        UpdateTask = KigenDate2 & "," & Priority & "," & txtTask.Text & ","

        '選択されたタスクを検索して内容を変更
        For i = 0 To UBound(UserTaskEdit)
            'yyyy/MM/dd HH:mm,0:なし/1:優先/2:最優先,内容,yyyy/MM/dd HH:mm
            Dim Task() As String = Split(UserTaskEdit(i), ",")      'リストのタスク
            ' The selected row is mapped back by due day (first ten characters of the displayed
            ' date), content and the hidden priority column. The time is not compared, and only
            ' the first matching entry is replaced.
            If Mid(Task(0), 1, 10) = Mid(lsvTaskList.SelectedItems(0).SubItems(0).Text, 1, 10) And _
               Task(2) = lsvTaskList.SelectedItems(0).SubItems(2).Text And _
               Task(1) = lsvTaskList.SelectedItems(0).SubItems(1).Text Then   '期限日、タスク、優先度が一致している場合
                UserTaskEdit(i) = UpdateTask        '変更した内容に置き換える
                Exit For
            End If
        Next
        ' The new due date may move the entry, so the array is sorted again.
        Array.Sort(UserTaskEdit)            'ソート

        If rdiTaskUnfinished.Checked = True Then CreateTaskList()      'リスト再表示
        txtTask.Text = ""
        txtTask.Focus()

    End Sub

#End Region

#Region "画面下部のボタンクリック"

    ' キャンセル
    Private Sub btnCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCancel.Click
        ' Nothing is copied back on this path, so every change made since Load is dropped.
        Dim Ans As Integer = MsgBox("タスク設定を中止しますか？" & vbCrLf & "（新規登録または変更内容は破棄されます。）", MsgBoxStyle.YesNo, "タスク設定")
        If Ans = MsgBoxResult.Yes Then Me.Close()
    End Sub

    ' ＯＫ（変更内容を確定する。）
    Private Sub btnOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOK.Click

        Me.Cursor = Cursors.WaitCursor

        ' The shared arrays are resized to the working copies before copying, so deletions that
        ' shrank the copies also shrink the shared data.
        ReDim TaskUser(UBound(UserTaskEdit))
        Array.Copy(UserTaskEdit, TaskUser, UserTaskEdit.Length)     '変更内容を書き戻し

        ReDim TaskMonthly(UBound(TaskMonthlyEdit))
        Array.Copy(TaskMonthlyEdit, TaskMonthly, TaskMonthlyEdit.Length)     '変更内容を書き戻し

        '起動時のセットアップファイル更新
        SetupUserIni_Write()

        Me.Cursor = Cursors.Default

        Me.Close()
    End Sub

    ' リストから選択された場合、選択項目の内容を表示
    Private Sub lsvTaskList_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles lsvTaskList.SelectedIndexChanged

        ' With no selection, for example after the list is rebuilt, the input area goes back to
        ' its defaults.
        If lsvTaskList.SelectedItems.Count = 0 Then     '選択されていない場合
            Task_InputArea_Clear()                          '入力エリアの初期化
            Exit Sub
        End If

        If rdiTaskUnfinished.Checked = True Then            '未完了の場合（期限日時,優先度,タスク情報）
            'yyyy/MM/dd HH:mm,0:なし/1:優先/2:最優先,内容,yyyy/MM/dd HH:mm
            Dim KigenDate1 As Date = Date.Parse(lsvTaskList.SelectedItems(0).SubItems(0).Text)   '期限日時
            dtpKigenDate.Value = KigenDate1                                                 '期限日時
            txtTask.Text = lsvTaskList.SelectedItems(0).SubItems(2).Text                    '内容

            Select Case lsvTaskList.SelectedItems(0).SubItems(1).Text   '優先度によって（0:なし/1:優先/2:最優先）
                Case "0"
                    rdiPriority0.Checked = True
                Case "1"
                    rdiPriority1.Checked = True
                Case "2"
                    rdiPriority2.Checked = True
            End Select

        ElseIf rdiTaskFinished.Checked = True Then          '完了の場合（期限日,優先度,タスク,処理日時）

            ' Finished tasks cannot be edited here, so the input area is reset rather than loaded.
            Task_InputArea_Clear()                 '入力エリアの初期化（完了の場合はクリア）

        Else            '毎月のやること（毎月のやる内容のみ）
            ' Filling both boxes lets the monthly text be reused either as a monthly entry or as
            ' content for a dated task.
            txtTaskMonthly.Text = lsvTaskList.SelectedItems(0).SubItems(0).Text     'メモエリアに選択された内容を表示
            txtTask.Text = lsvTaskList.SelectedItems(0).SubItems(0).Text            '入力エリア側にも選択された内容を表示
        End If

    End Sub

    '完了ボタン（未完了一覧から選択している時）に変更
    Private Sub btnTaskFinished_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnTaskFinished.Click

        If rdiTaskUnfinished.Checked = False Then       '未完了ではない場合
            MsgBox("タスクリストの表示が未完了ではありません。", , "タスク設定")
            Exit Sub
        End If

        If lsvTaskList.SelectedItems.Count = 0 Then
            MsgBox("完了にするタスクが選択されていません。", , "タスク設定")
            Exit Sub
        End If

        ' The finish time comes from its own picker, separate from the due-date picker.
        Dim FinishedDate As Date = dtpFinishedDate.Value
        Dim FinishedDate1 As String = FinishedDate.ToString("yyyy/MM/dd HH:mm")     '完了日時

        '選択されたタスクを検索して内容を変更
        Dim i As Integer
        For i = 0 To UBound(UserTaskEdit)
            'yyyy/MM/dd HH:mm,0:なし/1:優先/2:最優先,内容,yyyy/MM/dd HH:mm
            Dim Task() As String = Split(UserTaskEdit(i), ",")      'リストのタスク
            ' The same day, content and priority match as the update handler is used; the first
            ' match is the one changed.
            If Mid(Task(0), 1, 10) = Mid(lsvTaskList.SelectedItems(0).SubItems(0).Text, 1, 10) And _
               Task(2) = lsvTaskList.SelectedItems(0).SubItems(2).Text And _
               Task(1) = lsvTaskList.SelectedItems(0).SubItems(1).Text Then   '期限日、タスク、優先度が一致している場合

                ' Answering No leaves the array untouched and skips the sort and refresh below.
                If MsgBox(Task(2) & " を " & FinishedDate1 & " 完了にしてもよろしいですか？", MsgBoxStyle.YesNo Or MsgBoxStyle.DefaultButton2, "タスク設定") = MsgBoxResult.No Then       'いいえの場合
                    Exit Sub
                Else
                    ' The first three fields are kept as stored, including the exact due time. The
                    ' finish time becomes the fourth field, which moves the task to the finished
                    ' view.
                    UserTaskEdit(i) = Task(0) & "," & Task(1) & "," & Task(2) & "," & FinishedDate1     '処理完了した内容に置き換える
                End If

                Exit For
            End If
        Next
        Array.Sort(UserTaskEdit)            'ソート

        ' After the refresh the finished task no longer appears in the unfinished list.
        CreateTaskList()                    'リスト再表示
        Task_InputArea_Clear()              '入力エリアの初期化
    End Sub


    '未完了ボタン（完了一覧から選択している時）に変更
    Private Sub btnTaskUnfinished_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnTaskUnfinished.Click

        If rdiTaskFinished.Checked = False Then  '完了ではない場合
            MsgBox("タスクリストの表示が完了ではありません。", , "タスク設定")
            Exit Sub
        End If

        If lsvTaskList.SelectedItems.Count = 0 Then
            MsgBox("未完了に戻すタスクが選択されていません。", , "タスク設定")
            Exit Sub
        End If

        '選択されたタスクを検索して内容を変更
        Dim i As Integer
        For i = 0 To UBound(UserTaskEdit)
            'yyyy/MM/dd HH:mm,0:なし/1:優先/2:最優先,内容,yyyy/MM/dd HH:mm
            Dim Task() As String = Split(UserTaskEdit(i), ",")      'リストのタスク
            ' In the finished view the finish day is also compared, using the first ten characters
            ' of the fourth column and of the stored finish time.
            If Mid(Task(0), 1, 10) = Mid(lsvTaskList.SelectedItems(0).SubItems(0).Text, 1, 10) And _
               Task(2) = lsvTaskList.SelectedItems(0).SubItems(2).Text And _
               Task(1) = lsvTaskList.SelectedItems(0).SubItems(1).Text And _
               Mid(Task(3), 1, 10) = Mid(lsvTaskList.SelectedItems(0).SubItems(3).Text, 1, 10) Then   '期限日、タスク、優先度、完了日が一致している

                If MsgBox(Task(3) & " 完了の " & Task(2) & " を未完了に戻してもよろしいですか？", MsgBoxStyle.YesNo Or MsgBoxStyle.DefaultButton2, "タスク設定") = MsgBoxResult.No Then       'いいえの場合
                    Exit Sub
                Else
                    ' The trailing comma empties the fourth field, which returns the entry to the
                    ' unfinished view.
                    UserTaskEdit(i) = Task(0) & "," & Task(1) & "," & Task(2) & ","     '処理未完了した内容に置き換える
                End If

                Exit For
            End If
        Next
        Array.Sort(UserTaskEdit)            'ソート

        CreateTaskList()                    'リスト再表示
        Task_InputArea_Clear()              '入力エリアの初期化
    End Sub


    '削除 ボタン
    Private Sub btnTaskDelete_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnTaskDelete.Click

        ' Monthly items have their own delete handler; this one works in both the unfinished and
        ' finished views.
        If rdiTaskMonthly.Checked = True Then   '毎月やることの場合は削除できない
            MsgBox("タスクリストの表示が完了または未完了ではありません。", , "タスク設定")
            Exit Sub
        End If

        If lsvTaskList.SelectedItems.Count = 0 Then
            MsgBox("削除するタスクが選択されていません。", , "タスク設定")
            Exit Sub
        End If

        '選択された内容をUserTaskEditより削除する
        Dim i As Integer
        For i = 0 To UBound(UserTaskEdit)
            'yyyy/MM/dd HH:mm,0:なし/1:優先/2:最優先,内容,yyyy/MM/dd HH:mm
            Dim Task() As String = Split(UserTaskEdit(i), ",")      'リストのタスク
            If Mid(Task(0), 1, 10) = Mid(lsvTaskList.SelectedItems(0).SubItems(0).Text, 1, 10) And _
               Task(2) = lsvTaskList.SelectedItems(0).SubItems(2).Text And _
               Task(1) = lsvTaskList.SelectedItems(0).SubItems(1).Text Then   '期限日、タスク、優先度が一致している場合

                ' The confirmation shows the due time for an unfinished task and the finish time
                ' for a finished one.
                If rdiTaskUnfinished.Checked = True Then
                    If MsgBox("期限日時：" & Task(0) & Chr(13) & Chr(10) & Task(2) & " を削除してもよろしいですか？", MsgBoxStyle.YesNo Or MsgBoxStyle.DefaultButton2, "タスク設定") = MsgBoxResult.No Then       'いいえの場合
                        Exit Sub
                    End If
                Else
                    If MsgBox("完了日時：" & Task(3) & Chr(13) & Chr(10) & Task(2) & " を削除してもよろしいですか？", MsgBoxStyle.YesNo Or MsgBoxStyle.DefaultButton2, "タスク設定") = MsgBoxResult.No Then       'いいえの場合
                        Exit Sub
                    End If
                End If

                ' The entry is only blanked here, and the block below removes the blank. Answering
                ' No above exits before anything changes.
                UserTaskEdit(i) = ""        'クリア
                Exit For                    '見つかったら抜けて次の処理へ
            End If
        Next

        '(空白の要素を作らないよう、配列から１つの要素を削除する)
        Dim WorkList(UBound(UserTaskEdit)) As String
        Dim j As Integer = 0
        For i = 0 To UBound(UserTaskEdit)
            If UserTaskEdit(i) <> "" Then
                WorkList(j) = UserTaskEdit(i)       '空白でないものはコピー
                j += 1
            End If
        Next

        ' With a single entry, deleting it leaves WorkList as one empty string. That is the
        ' array's own empty-state marker, so it is not trimmed. If nothing matched, the last slot
        ' is filled and no trim happens.
        If UBound(WorkList) >= 1 Then                                                           '2つ以上ある場合
            If WorkList(UBound(WorkList)) = "" Then ReDim Preserve WorkList(UBound(WorkList) - 1)  '最後が空白の場合は、全体をその分減らす
        End If

        'それで空白のエントリーを含む配列を使用して、実際に使う配列の要素数を減らす
        ReDim UserTaskEdit(UBound(WorkList))
        ' The compacted array replaces the working copy, so later loops no longer see the blank.
        UserTaskEdit = WorkList

        CreateTaskList()                    'リスト再表示
        Task_InputArea_Clear()     '入力エリアの初期化
    End Sub


#End Region

#Region "毎月やること"

    '毎月やることに追加　ボタン　/　追加Clickイベント
    Private Sub btnTaskMonthlyAdd_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnTaskMonthlyAdd.Click

        ' Monthly items are added from the main task box, not from txtTaskMonthly.
        If Trim(txtTask.Text) = "" Then
            MsgBox("タスクが入力されていません。", , "タスク設定")
            Exit Sub
        End If

        Dim i As Integer
        ' Commas are swapped for full-width commas as in task content. The trimmed result is what
        ' is compared and stored.
        Dim InputText As String = Trim(Replace(txtTask.Text, ",", "，"))

        '重複確認
        If TaskMonthlyEdit(0) <> "" Then
            For i = 0 To UBound(TaskMonthlyEdit)
                ' Duplicates are exact string matches against the existing items.
                If TaskMonthlyEdit(i) = InputText Then      '内容
                    MsgBox(InputText & " は毎月やることに登録されています。", , "タスク設定")
                    txtTask.Focus()
                    Exit Sub
                End If
            Next
        End If

        '表示されているListに追加
        If TaskMonthlyEdit(0) = "" Then     '未登録
            TaskMonthlyEdit(0) = InputText
        Else                                '登録あり
            ReDim Preserve TaskMonthlyEdit(UBound(TaskMonthlyEdit) + 1)
            TaskMonthlyEdit(UBound(TaskMonthlyEdit)) = InputText
        End If

        ' The new item appears only when the monthly view is checked; other views rebuild their
        ' own rows.
        CreateTaskList()        'タスクリスト表示
        txtTask.Focus()

    End Sub


    '毎月やることを登録内容変更　ボタン　/　追加Clickイベント
    Private Sub btnTaskMonthlyUpdate_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnTaskMonthlyUpdate.Click

        If rdiTaskMonthly.Checked = False Then       '毎月やることではない場合
            MsgBox("タスクリストの表示が毎月やることではありません。", , "タスク設定")
            Exit Sub
        End If

        If Trim(txtTaskMonthly.Text) = "" Then
            MsgBox("毎月やることが入力されていません。", , "タスク設定")
            Exit Sub
        End If

        Dim i As Integer
        ' The text comes from txtTaskMonthly, which selecting a monthly row fills.
        Dim InputText As String = Trim(Replace(txtTaskMonthly.Text, ",", "，"))     '内容（入力された場合の文字種変換を行う）

        '重複チェック
        If TaskMonthlyEdit(0) <> "" Then
            For i = 0 To UBound(TaskMonthlyEdit)
                ' If the text is left as it was copied from the selected row, this check rejects
                ' it as already registered.
                If TaskMonthlyEdit(i) = InputText Then      '内容
                    MsgBox(InputText & " は毎日やることに登録されています。", , "タスク設定")
                    txtTaskMonthly.Focus()
                    Exit Sub
                End If
            Next
        End If

        '表示されているListに追加
        If TaskMonthlyEdit(0) = "" Then                         '未登録の場合
            TaskMonthlyEdit(0) = InputText
        Else                                                    '登録済みの場合
            ReDim Preserve TaskMonthlyEdit(UBound(TaskMonthlyEdit) + 1)
            TaskMonthlyEdit(UBound(TaskMonthlyEdit)) = InputText
        End If

        CreateTaskList()        'タスクリスト表示
        ' The box is cleared after adding, so pressing Enter again is stopped by the empty check
        ' above.
        txtTaskMonthly.Text = ""

    End Sub

    ' キー押下
    Private Sub txtTaskMonthly_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtTaskMonthly.KeyDown
        ' Enter in the monthly box acts like clicking the monthly update button.
        If e.KeyCode = Keys.Enter Then btnTaskMonthlyUpdate.PerformClick()
    End Sub

    '毎月やることを登録内容削除　ボタン　（表示クリックで更新）
    Private Sub btnTaskMonthlyDelete_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnTaskMonthlyDelete.Click

        If rdiTaskMonthly.Checked = False Then       '毎月やることではない場合
            MsgBox("タスクリストの表示が毎月やることではありません。", , "タスク設定")
            Exit Sub
        End If

        If lsvTaskList.SelectedItems.Count = 0 Then
            MsgBox("削除するタスクリストの毎日やることが選択されていません。", , "タスク設定")
            Exit Sub
        End If

        ' Answering No leaves both the list and the array untouched.
        If MsgBox("毎月やること「 " & lsvTaskList.SelectedItems(0).SubItems(0).Text & " 」を削除してもよろしいですか？", MsgBoxStyle.YesNo Or MsgBoxStyle.DefaultButton2, "タスク設定") = MsgBoxResult.No Then       'いいえの場合
            Exit Sub
        Else
            ' The row is removed from the list first, and the array is then rebuilt from the
            ' remaining rows in their shown order. This relies on the monthly view listing the
            ' items in array order.
            lsvTaskList.SelectedItems(0).Remove()       'リストから削除
            If lsvTaskList.Items.Count = 0 Then         '全て削除された場合
                ' When the last row goes, the array returns to a single empty entry, the
                ' empty-list marker the other handlers test.
                ReDim TaskMonthlyEdit(0)
                TaskMonthlyEdit(0) = ""
            Else
                ReDim TaskMonthlyEdit(lsvTaskList.Items.Count - 1)

                '時刻のない内容のみを作成する
                Dim i As Integer
                For i = 0 To lsvTaskList.Items.Count - 1
                    TaskMonthlyEdit(i) = lsvTaskList.Items(i).SubItems(0).Text      '内容
                Next
            End If
            CreateTaskList()        'タスクリスト表示
        End If

        txtTaskMonthly.Text = ""

    End Sub

    '毎月やること 上へ
    Private Sub btnTaskMonthlyUp_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnTaskMonthlyUp.Click

        If rdiTaskMonthly.Checked = False Then       '毎月やることではない場合
            MsgBox("タスクリストの表示が毎月やることではありません。", , "タスク設定")
            Exit Sub
        End If

        If lsvTaskList.SelectedItems.Count = 0 Then
            MsgBox("タスクリストの毎日やることが選択されていません。", , "タスク設定")
            Exit Sub
        End If

        '選択されているものが最初の場合は実行しない（ビープ音）
        If lsvTaskList.SelectedItems(0).Index = 0 Then
            ' The first item cannot move up, so the handler beeps and returns focus to the list.
            Beep()
            lsvTaskList.Focus()
            Exit Sub
        End If

        ' The row index is used directly as the array index. This holds because the monthly view
        ' adds items in array order with sorting off.
        Dim i As Integer = lsvTaskList.SelectedItems(0).Index       '番号

        '配列を書き替える
        Dim WorkTaskMonthlyEdit As String = TaskMonthlyEdit(i)
        ' Swaps the array entry with the one above it, so the order stored on OK matches the new
        ' display order.
        TaskMonthlyEdit(i) = TaskMonthlyEdit(i - 1)
        TaskMonthlyEdit(i - 1) = WorkTaskMonthlyEdit

        '表示を書き替える
        WorkTaskMonthlyEdit = lsvTaskList.SelectedItems(0).SubItems(0).Text
        ' The two rows are swapped by text instead of rebuilding the list, so the list stays in
        ' step with the array without calling CreateTaskList.
        lsvTaskList.Items(i).SubItems(0).Text = lsvTaskList.Items(i - 1).SubItems(0).Text
        lsvTaskList.Items(i - 1).SubItems(0).Text = WorkTaskMonthlyEdit
        ' The upper row is selected so the moved item stays highlighted for another move.
        lsvTaskList.Items(i - 1).Selected = True

        lsvTaskList.Focus()

    End Sub

    '毎月やること 下へ
    Private Sub TaskMonthlyDown_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnTaskMonthlyDown.Click

        If rdiTaskMonthly.Checked = False Then       '毎月やることではない場合
            MsgBox("タスクリストの表示が毎月やることではありません。", , "タスク設定")
            Exit Sub
        End If

        If lsvTaskList.SelectedItems.Count = 0 Then
            MsgBox("タスクリストの毎日やることが選択されていません。", , "タスク設定")
            Exit Sub
        End If

        '選択されているものが最後の場合は実行しない（ビープ音）
        If lsvTaskList.SelectedItems(0).Index = lsvTaskList.Items.Count - 1 Then
            ' The last item cannot move down, so the handler beeps and returns focus to the list.
            Beep()
            lsvTaskList.Focus()
            Exit Sub
        End If

        ' The row index doubles as the array index, for the same reason as in the up handler.
        Dim i As Integer = lsvTaskList.SelectedItems(0).Index       '番号

        '配列を書き替える
        Dim WorkTaskMonthlyEdit As String = TaskMonthlyEdit(i)
        ' Swaps the array entry with the one below it, keeping the stored order equal to the shown
        ' order.
        TaskMonthlyEdit(i) = TaskMonthlyEdit(i + 1)
        TaskMonthlyEdit(i + 1) = WorkTaskMonthlyEdit

        '表示を書き替える
        WorkTaskMonthlyEdit = lsvTaskList.SelectedItems(0).SubItems(0).Text
        ' The row texts are swapped to match the array, and the lower row is then selected so the
        ' moved item stays highlighted.
        lsvTaskList.Items(i).SubItems(0).Text = lsvTaskList.Items(i + 1).SubItems(0).Text
        lsvTaskList.Items(i + 1).SubItems(0).Text = WorkTaskMonthlyEdit
        lsvTaskList.Items(i + 1).Selected = True

        lsvTaskList.Focus()

    End Sub


#End Region
End Class
