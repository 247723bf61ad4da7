' Handles the main form's shutdown, window layout, schedule and task list and display options. On
' closing, the search history is read back from its list view into SearchHistory and saved with
' SetupUserIni_Write, but only when a user is logged in and the user confirms. ScheduleListMake
' rebuilds lsvScheduleList from the shared arrays ScheduleAllUser, ScheduleUser and TaskUser, and
' it runs again each time the schedule or task dialog closes. The view toggles keep each menu
' check in step with a shared setting value (1 for shown, 2 for hidden) and with the visible state
' of the matching panels. The review-limit window stays open on its own; its menu check and the
' ViewSinkuLimit flag are cleared in its FormClosed handler.
Option Strict Off
Option Explicit On

Partial Public Class Form_Main
    Inherits System.Windows.Forms.Form

    '審査上限

#Region "フォーム定義関連（フォーム終了処理、フォームサイズ変更、フォーム再表示）"
    'フォーム終了
    Private Sub FileEnd_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles mnuFileEnd.Click
        'アプリケーション終了
        Me.Close()
    End Sub
    ''' <summary>
    ''' メインフォームクロージング
    ''' </summary>
    Private Sub Form_Main_Closing(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles Me.Closing
        Dim i, j As Integer

        ' The prompt and the saving of settings only happen when UserID is non-empty, so with no
        ' user logged in the form closes without asking and saves nothing.
        If UserID <> "" Then
            ' DefaultButton2 makes "No" the default button, so pressing Enter keeps the
            ' application open.
            If MsgBox("E-Rezept3を終了しますか？", MsgBoxStyle.YesNo + MsgBoxStyle.DefaultButton2, "E-Rezept3 終了") = MsgBoxResult.No Then
                e.Cancel = True
                Exit Sub
            End If
            Me.Cursor = Cursors.WaitCursor
            ' Forms owned by the main form are closed first, so they cannot outlive the settings
            ' save below.
            For Each ObjectForm As Form In Me.OwnedForms
                ObjectForm.Close()
            Next

            SearchHistoryCount = nudSearchHistoryCount.Value

            '検索履歴の格納
            If lsvSearchHistory.Items.Count <> 0 Then
                ' Each history entry is saved as sub-items 0 to 7 joined by commas, eight fields
                ' per row in column order.
                ReDim SearchHistory(lsvSearchHistory.Items.Count - 1)
                For i = 0 To lsvSearchHistory.Items.Count - 1
                    SearchHistory(i) = lsvSearchHistory.Items(i).SubItems(0).Text
                    For j = 1 To 7

                        SearchHistory(i) = SearchHistory(i) & "," & lsvSearchHistory.Items(i).SubItems(j).Text

                    Next
                Next
            Else
                ' When there is no history, it is stored as a one-element array holding an empty
                ' string rather than as a zero-length array.
                ReDim SearchHistory(0)
                SearchHistory(0) = ""
            End If

            ' This must run after SearchHistoryCount and SearchHistory are filled above, or the
            ' previous values would be written instead.
            SetupUserIni_Write()
            Me.Cursor = Me.DefaultCursor
        End If
    End Sub

    ''' <summary>
    '''　メインフォーム位置・サイズ記録処理
    ''' </summary>
    Private Sub Form_Main_ResizeEnd(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.ResizeEnd
        'メインフォームの位置、サイズを記録
        Win_MainSize = Me.Left & "," & Me.Top & "," & Me.Width & "," & Me.Height
    End Sub

    ''' <summary>
    '''  メインフォームが最小化された時に、他の最小化されていないフォームも最小化する。
    ''' </summary>
    Private Sub Form_Main_SizeChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.SizeChanged
        ' Any state other than Minimized, including Maximized, puts every other open form back to
        ' Normal. Because SizeChanged fires on each resize, even resizing the main window resets
        ' maximized child forms.
        If Me.WindowState = FormWindowState.Minimized Then
            For Each foreach_form As Form In My.Application.OpenForms
                ' Forms are matched by their Name property, not by reference, so any form named
                ' "Form_Main" is left alone.
                If foreach_form.Name <> "Form_Main" Then foreach_form.WindowState = FormWindowState.Minimized
            Next
        Else
            For Each foreach_form As Form In My.Application.OpenForms
                If foreach_form.Name <> "Form_Main" Then foreach_form.WindowState = FormWindowState.Normal
            Next
        End If
    End Sub

    ''' <summary>
    ''' 審査月表示選択処理
    ''' </summary>
    Private Sub CheckStatusClerk_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmbCheckStatusClerk.SelectedIndexChanged
    End Sub

    ''' <summary>
    ''' 審査月表示選択処理
    ''' </summary>
    Private Sub CheckStatusDoctor_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmbCheckStatusDoctor.SelectedIndexChanged

    End Sub

    ''' <summary>
    '''　情報エリアのサイズを変更
    ''' </summary>
    Private Sub InfoAreaSizeChange(ByVal sender As Object, ByVal e As System.EventArgs) Handles lblRezeptReference.DoubleClick, lblFilterList.DoubleClick, lblCommentInput.DoubleClick, lblSearchHistory.DoubleClick, lblSchedule.DoubleClick, lblMessage.DoubleClick, lblSearchList.DoubleClick, lblKarteNoList.DoubleClick, lblSateiHenreiInfo.DoubleClick
        ' message starts empty, so a sender whose name matches no case gets a blank prompt.
        Dim message As String = "", str As String
        With sender
            ' sender is an Object, and Option Strict Off lets .name resolve at run time to the
            ' clicked label's name.
            Select Case sender.name
                Case "lblRezeptReference"
                    message = "【 レセプト参照 】 の高さを 86 ～ 800 の範囲で指定してください。" & vbCrLf & "（現在は " & pnlRezeptReference.Height & " に設定されています。）"
                Case "lblFilterList"
                    message = "【 フィルタリスト 】 の高さを 86 ～ 800 の範囲で指定してください。" & vbCrLf & "（現在は " & pnlFilterList.Height & " に設定されています。）"
                Case "lblCommentInput"
                    message = "【 コメント入力・参照 】 の高さを 86 ～ 800 の範囲で指定してください。" & vbCrLf & "（現在は " & pnlCommentInput.Height & " に設定されています。）"
                Case "lblSearchHistory"
                    message = "【 検索履歴 】 の高さを 86 ～ 800 の範囲で指定してください。" & vbCrLf & "（現在は " & pnlSearchHistory.Height & " に設定されています。）"
                Case "lblSateiHenreiInfo"
                    message = "【 査定・返戻対策 】 の高さを 86 ～ 800 の範囲で指定してください。" & vbCrLf & "（現在は " & pnlSateiHenreiInfo.Height & " に設定されています。）"
                Case "lblKarteNoList"
                    message = "【 カルテ番号リスト 】 の高さを 86 ～ 800 の範囲で指定してください。" & vbCrLf & "（現在は " & pnlKarteNoList.Height & " に設定されています。）"
                Case "lblSearchList"
                    message = "【 文字列検索 】 の高さを 86 ～ 800 の範囲で指定してください。" & vbCrLf & "（現在は " & pnlSearchList.Height & " に設定されています。）"
                Case "lblMessage"
                    message = "【 メッセージ 】 の高さを 86 ～ 800 の範囲で指定してください。" & vbCrLf & "（現在は " & pnlMessage.Height & " に設定されています。）"
                Case "lblSchedule"
                    message = "【 ｽｹｼﾞｭｰﾙ & ﾀｽｸ 】 の高さを 86 ～ 800 の範囲で指定してください。" & vbCrLf & "（現在は " & pnlSchedule.Height & " に設定されています。）"
                Case Else
            End Select
        End With

        ' InputBox returns an empty string both on Cancel and on empty input, so both end at the
        ' Trim check without a change.
        str = InputBox(message, "情報エリアサイズ変更")

        '入力値の確認
        If Trim(str) <> "" Then
            If IsNumeric(str) = True Then
                ' The range test uses the rounded value. For example, "85.6" rounds to 86 and is
                ' accepted, while "800.4" rounds to 800 and is also accepted.
                If Math.Round(CDbl(str)) < 86 Or Math.Round(CDbl(str)) > 800 Then
                    Call MsgBox("設定可能範囲外の数値が入力されています。" & vbCrLf & "正しく指定されなかったため、中止します。", , "情報エリアサイズ変更")
                    Exit Sub
                End If
            Else
                Call MsgBox("数値以外の文字が含まれています。" & vbCrLf & "正しく指定されなかったため、中止します。", , "情報エリアサイズ変更")
                Exit Sub
            End If
        Else
            Exit Sub
        End If

        ' The names here must match the first Select. An unmatched name passes validation but
        ' changes no panel.
        With sender
            Select Case sender.name
                Case "lblRezeptReference"
                    pnlRezeptReference.Height = CInt(str)
                Case "lblFilterList"
                    pnlFilterList.Height = CInt(str)
                Case "lblCommentInput"
                    pnlCommentInput.Height = CInt(str)
                Case "lblSearchHistory"
                    pnlSearchHistory.Height = CInt(str)
                Case "lblSateiHenreiInfo"
                    pnlSateiHenreiInfo.Height = CInt(str)
                Case "lblKarteNoList"
                    pnlKarteNoList.Height = CInt(str)
                Case "lblSearchList"
                    pnlSearchList.Height = CInt(str)
                Case "lblMessage"
                    pnlMessage.Height = CInt(str)
                Case "lblSchedule"
                    pnlSchedule.Height = CInt(str)
                Case Else
            End Select
        End With
    End Sub
#End Region

#Region "タスク、スケジュール設定関連"

    ''' <summary>
    ''' スケジュールリスト作成処理
    ''' </summary>
    Private Sub ScheduleListMake()
        ' The brackets let a local variable use the name CDate, which is also a VB conversion
        ' keyword.
        Dim [CDate], AddMM As Date
        Dim GetDate As Date
        Dim StrOWari As String
        Dim ComDate As Boolean = True
        Dim DiffDate As Integer
        Dim i As Integer

        [CDate] = Today
        lsvScheduleList.Items.Clear()

        ' Sorting stays off while items are added, so Items.Count - 1 below always refers to the
        ' item just added; sorting is turned on once at the end.
        lsvScheduleList.Sorting = SortOrder.None

        '共通スケジュール
        i = 0
        ' An empty first element marks the whole array as having no entries.
        If ScheduleAllUser(0) <> "" Then
            For Each strTEXT As String In ScheduleAllUser
                If strTEXT <> "" Then
                    Dim strRec() As String = Split(strTEXT, ",")

                    ' strRec(0) must start with a date laid out as four year digits, a separator,
                    ' two month digits, a separator and two day digits, read from positions 1, 6
                    ' and 9.
                    GetDate = New Date(Mid(strRec(0), 1, 4), Mid(strRec(0), 6, 2), Mid(strRec(0), 9, 2))

                    StrOWari = GetDate.ToString("ddd")

                    '削除基準日の計算
                    AddMM = New Date(Mid(strRec(0), 1, 4), Mid(strRec(0), 6, 2), Mid(strRec(0), 9, 2))

                    ' The day difference is taken from date-only values, so an entry dated today
                    ' gives 0 and is kept, while any earlier date gives a negative value and is
                    ' left out.
                    DiffDate = DateDiff("d", [CDate], AddMM)

                    If DiffDate >= 0 Then
                        ComDate = True
                    Else
                        ComDate = False
                    End If

                    If ComDate = True Then

                        ' strRec(1) below needs a time after a space in the first field; the date
                        ' and time are split apart here.
                        Dim strRec1() As String = Split(strRec(0), " ")

                        ' The item text is the full date-time string and is the sort key. The
                        ' sub-items are the source label, the array position, "MM/dd (weekday)
                        ' time" and the next two CSV fields.
                        With lsvScheduleList.Items.Add(strRec(0))
                            .SubItems.Add("共通")
                            ' i is the position in ScheduleAllUser, counting blank entries as
                            ' well, because it is incremented outside the If.
                            .SubItems.Add(i)
                            .SubItems.Add(Mid(strRec1(0), 6, 5) & " (" & GetDate.ToString("ddd") & ") " & strRec1(1))
                            .SubItems.Add(strRec(1))
                            .SubItems.Add(strRec(2))
                        End With
                    End If
                End If
                ' The counter advances for blank and past entries too, so each stored index still
                ' points at the right array element.
                i = i + 1
            Next
        End If

        'ユーザースケジュール
        i = 0
        If ScheduleUser(0) <> "" Then
            For Each strTEXT As String In ScheduleUser
                If strTEXT <> "" Then
                    Dim strRec() As String = Split(strTEXT, ",")

                    GetDate = New Date(Mid(strRec(0), 1, 4), Mid(strRec(0), 6, 2), Mid(strRec(0), 9, 2))

                    StrOWari = GetDate.ToString("ddd")

                    '削除基準日の計算
                    AddMM = New Date(Mid(strRec(0), 1, 4), Mid(strRec(0), 6, 2), Mid(strRec(0), 9, 2))

                    DiffDate = DateDiff("d", [CDate], AddMM)

                    If DiffDate >= 0 Then
                        ComDate = True
                    Else
                        ComDate = False
                    End If

                    If ComDate = True Then

                        Dim strRec1() As String = Split(strRec(0), " ")

                        With lsvScheduleList.Items.Add(strRec(0))
                            ' User schedules go through the same date filter as shared ones and
                            ' differ only in the label and the source array.
                            .SubItems.Add("ﾕｰｻﾞｰ")
                            .SubItems.Add(i)
                            .SubItems.Add(Mid(strRec1(0), 6, 5) & " (" & GetDate.ToString("ddd") & ") " & strRec1(1))
                            .SubItems.Add(strRec(1))
                            .SubItems.Add(strRec(2))
                        End With
                    End If
                End If
                i = i + 1
            Next
        End If

        'ユーザータスク
        i = 0
        ' Tasks are not filtered by date; past tasks stay in the list and are shaded as expired
        ' instead.
        If TaskUser(0) <> "" Then
            Dim nowDateTime As DateTime = Now
            ' The current time is formatted in the same fixed-width layout as the task field, so
            ' the string comparison below follows date order.
            Dim nowDateTimeStr As String = nowDateTime.ToString("yyyy/MM/dd HH:mm")

            For Each strTEXT As String In TaskUser
                If strTEXT <> "" Then
                    Dim strRec() As String = Split(strTEXT, ",")

                    ' Only tasks whose fourth field is empty are listed; any value there hides the
                    ' task.
                    If strRec(3) = "" Then
                        GetDate = New Date(Mid(strRec(0), 1, 4), Mid(strRec(0), 6, 2), Mid(strRec(0), 9, 2))

                        StrOWari = GetDate.ToString("ddd")

                        Dim strRec1() As String = Split(strRec(0), " ")

                        With lsvScheduleList

                            With .Items.Add(strRec(0))
                                .SubItems.Add("ﾀｽｸ")
                                .SubItems.Add(i)
                                .SubItems.Add(Mid(strRec1(0), 6, 5) & " (" & GetDate.ToString("ddd") & ") " & strRec1(1))
                                .SubItems.Add(strRec(2))
                                .SubItems.Add("")
                            End With

                            ' A task is marked expired once the current minute has reached its due
                            ' time, including exactly at that time.
                            If nowDateTimeStr >= strRec(0) Then .Items(.Items.Count - 1).BackColor = Bak_TDSDL_ExpiredColor
                            ' Field 1 sets the text color: "1" and "2" each pick a priority color,
                            ' and any other value keeps the default.
                            Select Case strRec(1)
                                Case "1"
                                    .Items(.Items.Count - 1).ForeColor = Str_TaskPriorityColor
                                Case "2"
                                    .Items(.Items.Count - 1).ForeColor = Str_TaskTopPriorityColor
                            End Select
                        End With
                    End If
                End If
                i = i + 1
            Next
        End If

        ' With nothing listed, the method returns early and leaves Sorting at None.
        If lsvScheduleList.Items.Count = 0 Then
            Exit Sub
        End If

        '当日の色変え
        For i = 0 To lsvScheduleList.Items.Count - 1
            ' Entries dated today get the period-date color, which overrides the expired color set
            ' above for tasks due earlier today. The match depends on ToShortDateString giving the
            ' same 10-character layout as the stored text.
            If Mid(lsvScheduleList.Items.Item(i).SubItems(0).Text, 1, 10) = [CDate].ToShortDateString Then
                lsvScheduleList.Items.Item(i).BackColor = Bak_TDSDL_PeriodDateColor
            End If
        Next

        ' Turning on ascending sort orders the rows by item text, which is the full date-time
        ' string.
        lsvScheduleList.Sorting = SortOrder.Ascending
    End Sub

    ''' <summary>
    ''' ユーザースケジュール設定
    ''' </summary>
    Private Sub UserSchedule_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnUserSchedule.Click

        'ユーザースケジュールフォームの設定
        ScheduleEditMode = 2

        'ユーザースケジュールフォームを開く
        Dim Form_SettingSchedule_Dialog As New Form_SettingSchedule()

        'フォームの表示
        Form_SettingSchedule_Dialog.ShowDialog()
        ' ShowDialog blocks, so disposing the dialog and rebuilding the list happen only after the
        ' user closes it.
        Form_SettingSchedule_Dialog.Dispose()     '閉じたダイアログは破棄する（残すと終了時に Mono のファイナライザーが落ちる）

        'スケジュールリストの再表示
        Call ScheduleListMake()

        '色のデフォルト設定
        Call ToolLeftButtonColorChange("Schedule")
    End Sub

    ''' <summary>
    ''' ユーザータスク設定
    ''' </summary>
    Private Sub UserTask_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnUserTask.Click

        'ユーザータスクフォームを開く
        Dim Form_SettingTask_Dialog As New Form_SettingTask()

        'フォームの表示
        Form_SettingTask_Dialog.ShowDialog()
        ' As with the schedule dialog, the list is rebuilt only after this modal dialog has
        ' returned.
        Form_SettingTask_Dialog.Dispose()     '閉じたダイアログは破棄する（残すと終了時に Mono のファイナライザーが落ちる）

        'スケジュールリストの再表示
        Call ScheduleListMake()

        '色のデフォルト設定
        Call ToolLeftButtonColorChange("Schedule")
    End Sub

#End Region
#Region "オプション設定 (表示関連)"

    ''' <summary>
    ''' 適用連番表示処理
    ''' </summary>
    Private Sub ViewTekiyoRenbanAsterisk_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles mnuViewTekiyoRenbanAsterisk.Click
        ' Any value other than 1 is treated as hidden, so the toggle always switches to shown in
        ' that case.
        If TekiyoKukuri = 1 Then '表示中
            TekiyoKukuri = 2 '表示しない
            mnuViewTekiyoRenbanAsterisk.Checked = False
        Else '表示しない
            TekiyoKukuri = 1 '表示中
            mnuViewTekiyoRenbanAsterisk.Checked = True
        End If
        ' The statement detail for the current RezeptDispNo is redrawn so the new marker setting
        ' takes effect right away.
        Call GetMeisai(RezeptDispNo, 0)

    End Sub


    ''' <summary>
    ''' 傷病名表示処理
    ''' </summary>
    Private Sub ViewTensuranSyobyoDisplay_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles lblF7.Click, mnuViewTensuranSyobyoDisplay.Click
        ' A checked menu item means rdiTensuranSyobyo is selected, and an unchecked one means
        ' rdiTensuranTensu. The F7 label and the menu item share this toggle.
        If mnuViewTensuranSyobyoDisplay.Checked = True Then
            mnuViewTensuranSyobyoDisplay.Checked = False
            rdiTensuranTensu.Checked = True
        Else
            mnuViewTensuranSyobyoDisplay.Checked = True
            rdiTensuranSyobyo.Checked = True
        End If
    End Sub


    ''' <summary>
    ''' 療養・保険情報・食事情報の表示非表示処理
    ''' </summary>
    Private Sub ViewRyoyoSyokujiNoDisplay_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles lblF8.Click, mnuViewRyoyoSyokujiNoDisplay.Click
        ' Here a checked menu item means the panels are hidden. RyoyoKyuhuHyoji records 1 for
        ' shown and 2 for hidden.
        If mnuViewRyoyoSyokujiNoDisplay.Checked = True Then
            mnuViewRyoyoSyokujiNoDisplay.Checked = False
            ' When shown again, the meal and living panel stays hidden for statements whose
            ' RezeptDispType is 1.
            pnlSyokujiSeikatu.Visible = (RezeptDispType <> 1) '表示（外来のレセプトでは出さない）
            pnlRyoyoKyuhu.Visible = True '表示
            RyoyoKyuhuHyoji = 1
        Else
            mnuViewRyoyoSyokujiNoDisplay.Checked = True
            pnlSyokujiSeikatu.Visible = False '非表示
            pnlRyoyoKyuhu.Visible = False '非表示
            RyoyoKyuhuHyoji = 2
        End If
    End Sub

    ''' <summary>
    ''' ファンクションガイドの表示非表示処理
    ''' </summary>
    Private Sub ViewFunctionGuideNoDisplay_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles mnuViewFunctionGuideNoDisplay.Click
        ' As above, checked means hidden, and FunctionKeyGuide records 1 for shown or 2 for
        ' hidden.
        If mnuViewFunctionGuideNoDisplay.Checked = True Then
            mnuViewFunctionGuideNoDisplay.Checked = False
            pnlFunction.Visible = True '表示
            FunctionKeyGuide = 1
        Else
            mnuViewFunctionGuideNoDisplay.Checked = True
            pnlFunction.Visible = False '非表示
            FunctionKeyGuide = 2
        End If
    End Sub


    ''' <summary>
    ''' 審査上限回数設定
    ''' </summary>
    Private Sub SinkuLimit_Click(sender As Object, e As EventArgs) Handles mnuViewSinkuLimit.Click

        ' A new window opens only while the item is unchecked, so repeated clicks do not create a
        ' second instance. Show is modeless, so the main form stays usable.
        If mnuViewSinkuLimit.Checked = False Then
            Dim settingSinkuLimitForm As New Form_SettingSinkuLimit()
            ViewSinkuLimit = True
            ' The close handler is what clears the check and the flag again.
            AddHandler settingSinkuLimitForm.FormClosed, AddressOf Form_SettingSinkuLimit_FormClosed
            settingSinkuLimitForm.Show()
        End If
        ' The check is set on every click, so a click while the window is open still leaves the
        ' item checked.
        mnuViewSinkuLimit.Checked = True
    End Sub

    Private Sub Form_SettingSinkuLimit_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs)
        Dim openform As Form_SettingSinkuLimit = CType(sender, Form_SettingSinkuLimit)
        ' Clearing both the check and ViewSinkuLimit lets the next menu click open a new window.
        mnuViewSinkuLimit.Checked = False
        ViewSinkuLimit = False
        ' The statement is redrawn after ViewSinkuLimit is set to False, so the redraw uses the
        ' cleared flag.
        RezeptDisp()
    End Sub

#End Region
End Class
