' Lets the user choose an away message, its text alignment and a list of stock phrases, and offers
' today's schedule entries as ready-made messages. On load, the phrase list is filled from the
' RisekiTeikei array, and the schedule list is filled from ScheduleAllUser and then ScheduleUser.
' Clicking either list copies text into the message box, whose TextChanged handler mirrors it into
' the preview label. Phrase edits stay in the list view until the display button copies them back
' to RisekiTeikei and calls Module_FileInOut.SetupUserIni_Write. Alignment is different: the radio
' handler writes RisekiMessageAlign at once, so it is not undone by cancelling.
Option Explicit On
Public Class Form_SettingRiseki

    Private Sub Form_SettingRiseki_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Dim wkStrMsg As String
        Dim wkDate As Date
        Dim i As Integer
        Dim lsv As ListViewItem

        '初期表示
        Me.txtMessage.Text = ""
        ' Setting this raises CheckedChanged, which stores the same code back into RisekiMessageAlign.
        Select Case RisekiMessageAlign
            Case "1"
                Me.rdiStrLeft.Checked = True
            Case "3"
                Me.rdiStrRight.Checked = True
            Case Else
                Me.rdiStrCenter.Checked = True
        End Select
        '定型文編集部分
        Me.lsvRisekiTeikei.Items.Clear()
        ' A first element equal to "" marks an empty phrase list; btnDisp_Click saves an empty
        ' list as exactly that one-element array, so loading and saving agree.
        If RisekiTeikei(0) <> "" Then
            For i = 0 To UBound(RisekiTeikei)
                lsv = New ListViewItem(RisekiTeikei(i))
                Me.lsvRisekiTeikei.Items.Add(lsv)
            Next
        End If

        '今日のスケジュール表示
        wkDate = Today '日付取得
        Me.lsvTodaySchedule.Items.Clear()
        ' No sorting keeps insertion order, so shared entries come before personal ones, each in
        ' array order.
        Me.lsvTodaySchedule.Sorting = Windows.Forms.SortOrder.None

        '全体スケジュールから--------------------------------------------
        If ScheduleAllUser(0) <> "" Then
            ' Each entry must begin with ten characters of date text matching the implicit string
            ' form of today's Date in the current culture. A date written in any other format is
            ' silently skipped.
            For Each wkSch As String In ScheduleAllUser
                '日付が一致した場合のみ作業する
                If Mid(wkSch, 1, 10) = Mid(wkDate.Date, 1, 10) Then

                    '時刻のみ取得
                    Dim wkItem() As String = Split(wkSch, ",")

                    'wkStrMsgで時刻取得
                    Dim wkItemDate() As String = Split(wkItem(0), " ")
                    ' The part after the first space of the first comma field is taken as the
                    ' time; an entry with no space there makes this index throw.
                    wkStrMsg = wkItemDate(1)

                    lsv = New ListViewItem(wkStrMsg)
                    With Me.lsvTodaySchedule
                        .Items.Add(lsv)
                        ' Only the text between the first and second commas becomes the message
                        ' column, and an entry without a comma makes wkItem(1) throw.
                        lsv.SubItems.Add(wkItem(1))
                    End With

                End If

            Next
        End If

        '個人スケジュールから-----------------------------------------
        If ScheduleUser(0) <> "" Then
            ' Same parsing as the shared loop; these rows are appended after the shared ones.
            For Each wkSch As String In ScheduleUser
                '日付が一致した場合のみ作業する
                If Mid(wkSch, 1, 10) = Mid(wkDate.Date, 1, 10) Then

                    '時刻のみ取得
                    Dim wkItem() As String = Split(wkSch, ",")

                    'wkStrMsgで時刻取得
                    Dim wkItemDate() As String = Split(wkItem(0), " ")
                    wkStrMsg = wkItemDate(1)

                    lsv = New ListViewItem(wkStrMsg)
                    With Me.lsvTodaySchedule
                        .Items.Add(lsv)
                        lsv.SubItems.Add(wkItem(1))
                    End With

                End If

            Next
        End If

    End Sub

    '入力メッセージを表示する
    Private Sub txtMessage_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtMessage.TextChanged

        ' An empty box previews the same default text that btnDisp_Click stores as the message.
        If Me.txtMessage.Text = "" Then
            Me.lblMessage.Text = "離席中"
        Else
            Me.lblMessage.Text = Me.txtMessage.Text
        End If

    End Sub

    '文字位置選択表示
    Private Sub rdiStrLeft_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rdiStrLeft.CheckedChanged, rdiStrCenter.CheckedChanged, rdiStrRight.CheckedChanged

        ' This handler runs for all three buttons, including the one being unchecked, and each run
        ' reads the current state. Codes 1, 2 and 3 mean left, center and right; Load maps any
        ' other code to center.
        If Me.rdiStrLeft.Checked = True Then
            Me.lblMessage.TextAlign = ContentAlignment.MiddleLeft
            RisekiMessageAlign = "1"
        ElseIf Me.rdiStrCenter.Checked = True Then
            Me.lblMessage.TextAlign = ContentAlignment.MiddleCenter
            RisekiMessageAlign = "2"
        Else
            Me.lblMessage.TextAlign = ContentAlignment.MiddleRight
            RisekiMessageAlign = "3"
        End If

    End Sub

    'キャンセル
    Private Sub btnCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCancel.Click

        ' Closing here leaves RisekiTeikei and RisekiMessage untouched, so phrase-list edits made
        ' in this session are lost.
        Me.Close()

    End Sub

    'メッセージを表示
    Private Sub btnDisp_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnDisp.Click

        Dim cnt As Integer

        '未入力の場合は「離席中」とする
        If Me.txtMessage.Text = "" Then
            ' Assigning the text fires txtMessage_TextChanged, so the preview label also shows the
            ' default.
            Me.txtMessage.Text = "離席中"
        End If

        '定型文を設定ファイルに書き込む（表示に直接反映させるため）
        If Me.lsvRisekiTeikei.Items.Count = 0 Then
            ' Stores the empty-list marker that Form_SettingRiseki_Load tests.
            ReDim RisekiTeikei(0)
            RisekiTeikei(0) = ""
        Else
            ' The array is rebuilt in list-view order, so the up and down buttons decide the saved
            ' order.
            ReDim RisekiTeikei(Me.lsvRisekiTeikei.Items.Count - 1)
            For cnt = 0 To Me.lsvRisekiTeikei.Items.Count - 1
                RisekiTeikei(cnt) = Me.lsvRisekiTeikei.Items(cnt).SubItems.Item(0).Text
            Next
        End If
        '書込処理
        Call Module_FileInOut.SetupUserIni_Write()

        ' The chosen message is set only on this path; cancelling keeps the previous one.
        RisekiMessage = Me.txtMessage.Text

        '画面を閉じる
        Me.Close()

    End Sub

    '選択時にメッセージ入力欄にセットする
    Private Sub lsvRisekiTeikei_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles lsvRisekiTeikei.SelectedIndexChanged, lsvRisekiTeikei.Click
        ' Handles both SelectedIndexChanged and Click. During a selection change the old item is
        ' deselected first, giving a count of zero, which this guard ignores.
        If Me.lsvRisekiTeikei.SelectedItems.Count = 0 Then
            Exit Sub
        End If

        Me.txtMessage.Text = Me.lsvRisekiTeikei.SelectedItems.Item(0).SubItems.Item(0).Text
        Me.btnDisp.Focus()

    End Sub

    '選択時にメッセージ入力欄にセットする
    Private Sub lsvTodaySchedule_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles lsvTodaySchedule.SelectedIndexChanged, lsvTodaySchedule.Click
        If Me.lsvTodaySchedule.SelectedItems.Count = 0 Then
            Exit Sub
        End If

        ' Sub-item 1 is the schedule text added on load; sub-item 0 is only the time.
        Me.txtMessage.Text = Me.lsvTodaySchedule.SelectedItems.Item(0).SubItems.Item(1).Text
        Me.btnDisp.Focus()

    End Sub

    '定型文を追加する
    Private Sub bntRisekiTeikeiAdd_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles bntRisekiTeikeiAdd.Click

        Dim wkVal As String
        Dim lsv As ListViewItem

        '入力された項目があるかどうか
        If Trim(Me.txtRisekiTeikeiStr.Text) = "" Then
            ' Style 0 + 0 shows an OK button with no icon.
            MsgBox("定型文が入力されていません。", 0 + 0, "離席メッセージ設定")
            Exit Sub
        Else
            '入力文字中のカンマを全角カンマに置き換える
            wkVal = Trim(Replace(Me.txtRisekiTeikeiStr.Text, ",", "，"))
        End If

        Dim i As Integer
        ' wkBln is set here but never read; duplicates are rejected inside the loop below.
        Dim wkBln As Boolean = True

        '同じデータがないか調べます
        If Me.lsvRisekiTeikei.Items.Count <> 0 Then
            For i = 0 To Me.lsvRisekiTeikei.Items.Count - 1
                ' The comparison is exact and case-sensitive, done after trimming and comma
                ' conversion. So "a,b" is rejected when "a，b" already exists.
                If Me.lsvRisekiTeikei.Items(i).SubItems.Item(0).Text = wkVal Then
                    MsgBox(wkVal & " はすでに登録されています。", 0 + 0, "離席メッセージ設定")
                    Me.txtRisekiTeikeiStr.Focus()
                    Exit Sub
                End If
            Next
        End If

        '既存定型文に追加する
        lsv = New ListViewItem(wkVal)
        ' The new phrase goes to the end of the list and reaches the saved settings only through
        ' btnDisp_Click.
        Me.lsvRisekiTeikei.Items.Add(lsv)
        Me.txtRisekiTeikeiStr.Text = ""
    End Sub

    '定型文を削除する
    Private Sub btnRisekiTeikeiDel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnRisekiTeikeiDel.Click

        '定型文が選択されているか
        If Me.lsvRisekiTeikei.SelectedItems.Count = 0 Then
            MsgBox("削除する定型文が選択されていません。", 0 + 0, "離席メッセージ設定")
            Exit Sub
        End If

        '実行確認
        If MsgBox("定型文「 " & (Me.lsvRisekiTeikei.SelectedItems.Item(0).SubItems.Item(0).Text & " 」を削除してもよろしいですか？"), _
        4 + 256, "離席メッセージ設定") = vbNo Then

            ' Style 4 + 256 is Yes/No with No as the default button, so pressing Enter keeps the
            ' phrase.
            Exit Sub

        End If

        '選択中の項目を削除
        Me.lsvRisekiTeikei.SelectedItems.Item(0).Remove()

    End Sub

    '定型文を上に移動する
    Private Sub btnRisekiTeikeiUp_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnRisekiTeikeiUp.Click

        '定型文が選択されているか
        If Me.lsvRisekiTeikei.SelectedItems.Count = 0 Then
            MsgBox("定型文が選択されていません。", 0 + 0, "離席メッセージ設定")
            Exit Sub
        End If

        '一番上であればアラートを出す
        If Me.lsvRisekiTeikei.SelectedItems.Item(0).Index = 0 Then
            Beep()
            Me.lsvRisekiTeikei.Focus()
        Else
            Dim mIndex As Integer
            Dim mText As String

            ' Example: a phrase at index 2 swaps its column-0 text with index 1. The ListViewItem
            ' objects keep their positions, and only their texts are exchanged.
            mIndex = Me.lsvRisekiTeikei.SelectedItems.Item(0).Index
            mText = Me.lsvRisekiTeikei.SelectedItems.Item(0).SubItems.Item(0).Text

            '上の項目と入れ替える
            Me.lsvRisekiTeikei.Items.Item(mIndex).SubItems.Item(0).Text = Me.lsvRisekiTeikei.Items.Item(mIndex - 1).SubItems.Item(0).Text
            Me.lsvRisekiTeikei.Items.Item(mIndex - 1).SubItems.Item(0).Text = mText
            ' Selecting the upper row makes SelectedItems(0) point at the moved phrase, so the
            ' next click moves it again.
            Me.lsvRisekiTeikei.Items.Item(mIndex - 1).Selected = True
            Me.lsvRisekiTeikei.Focus()
        End If


    End Sub

    '定型文を下に移動する
    Private Sub btnRisekiTeikeiDown_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnRisekiTeikeiDown.Click

        '定型文が選択されているか
        If Me.lsvRisekiTeikei.SelectedItems.Count = 0 Then
            MsgBox("定型文が選択されていません。", 0 + 0, "離席メッセージ設定")
            Exit Sub
        End If

        '一番下であればアラートを出す
        If Me.lsvRisekiTeikei.SelectedItems.Item(0).Index = Me.lsvRisekiTeikei.Items.Count - 1 Then
            Beep()
            Me.lsvRisekiTeikei.Focus()
        Else
            Dim mIndex As Integer
            Dim mText As String

            mIndex = Me.lsvRisekiTeikei.SelectedItems.Item(0).Index
            mText = Me.lsvRisekiTeikei.SelectedItems.Item(0).SubItems.Item(0).Text

            '下の項目と入れ替える
            Me.lsvRisekiTeikei.Items.Item(mIndex).SubItems.Item(0).Text = Me.lsvRisekiTeikei.Items.Item(mIndex + 1).SubItems.Item(0).Text
            Me.lsvRisekiTeikei.Items.Item(mIndex + 1).SubItems.Item(0).Text = mText
            Me.lsvRisekiTeikei.Items.Item(mIndex + 1).Selected = True
            Me.lsvRisekiTeikei.Focus()
        End If


    End Sub

End Class
