' Lets the user edit either the shared all-user schedule or the current user's schedule, chosen by
' ScheduleEditMode, on a private copy of the chosen string array. Each record is one string,
' "yyyy/MM/dd HH:mm,title,contents,notifyDays", and line breaks in the contents are stored as
' "<CRLF>". Setting lblNenGetu to a year/month raises TextChanged, which rebuilds the month list
' from ScheduleEdit. The register, update and delete handlers change ScheduleEdit, re-sort it and
' rebuild the list. Only OK copies the array back and writes it out; Cancel just closes.
Imports WindowsApplication1.Module_Setting

Public Class Form_SettingSchedule

    ''' <summary>
    ''' Working copy of the schedule records. When there are no records it holds one element set to
    ''' "", and the handlers test ScheduleEdit(0) &lt;&gt; "" to detect that state.
    ''' </summary>
    Private ScheduleEdit(0) As String
    ''' <summary>
    ''' Index of the record picked in the list. The selection handler sets it to UBound+1 when
    ''' nothing matches, and update and delete refuse to run in that case.
    ''' </summary>
    Private EditRec As Integer = 0

    Private Sub Form_SettingSchedule_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        ' Clone gives the form its own array, so edits stay out of the module arrays until OK is
        ' pressed.
        If ScheduleEditMode = 1 Then
            ' 全ユーザー共通スケジュール設定
            ReDim ScheduleEdit(UBound(ScheduleAllUser))
            ScheduleEdit = ScheduleAllUser.Clone()
            Me.Text = "共通スケジュール設定"
            Me.lblHeader1.Text = "全ユーザー共通のスケジュールを設定します。"
            Me.lblHeader2.Text = "登録した内容は全ユーザーのスケジュール＆ＴｏＤｏに表示されます。"
        Else
            ' ユーザー用スケジュール設定
            ReDim ScheduleEdit(UBound(ScheduleUser))
            ScheduleEdit = ScheduleUser.Clone()
            Me.Text = "ユーザースケジュール設定"
            Me.lblHeader1.Text = "ユーザースケジュールを設定します。"
            Me.lblHeader2.Text = ""
        End If
        ' Takes the "yyyy/MM" prefix of today's date string. Assigning it raises TextChanged, so
        ' the list is built here.
        Me.lblNenGetu.Text = Mid(Today, 1, 7)
        FormClear()
        Me.DateTimePicker.Focus()

    End Sub

    Private Sub lblNenGetu_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lblNenGetu.TextChanged
        ' 年月捲し
        CreateScheduleList()
    End Sub

    '========================================================================================
    ' スケジュール一覧作成
    Private Sub CreateScheduleList()

        ' Guards the TextChanged call made while the label is still empty.
        If lblNenGetu.Text = "" Then Exit Sub

        lsvScheduleList.Items.Clear()
        lsvScheduleList.BackColor = Color.White

        ' One counter per possible day of the month, index = day - 1, so day 09 counts into slot
        ' 8.
        Dim intLineCnt(30) As Integer
        Dim intLine As Integer
        Dim i As Integer
        For i = 0 To UBound(intLineCnt)
            intLineCnt(i) = 0
        Next

        If ScheduleEdit(0) <> "" Then
            For i = 0 To UBound(ScheduleEdit)
                ' Characters 9-10 of a record are its two-digit day.
                If Mid(ScheduleEdit(i), 1, 7) = Me.lblNenGetu.Text Then intLineCnt(CInt(Mid(ScheduleEdit(i), 9, 2)) - 1) += 1
            Next
        End If

        Dim intYear As String = Mid(Me.lblNenGetu.Text, 1, 4)
        Dim intMonth As String = Mid(Me.lblNenGetu.Text, 6, 2)

        Dim intDays As Integer = System.DateTime.DaysInMonth(intYear, intMonth)

        ' A day with n records gets max(1, n) rows. For n = 3, intLine runs 0..3: row 0 carries
        ' the day number and weekday, intLine 1 adds nothing, and 2 and 3 add blank rows, giving 3
        ' rows. For n = 0 or 1 there is a single row.
        For i = 1 To intDays
            Dim lineCnt As Integer = intLineCnt(i - 1)

            For intLine = 0 To lineCnt
                If intLine = 0 Then
                    Dim LI As ListViewItem = _
                        New ListViewItem(Me.lblNenGetu.Text & "/" & _
                                         Module_Tools.ZeroStr(i, 2, 0) & _
                                         " 00:00")
                    ' Turned off so the weekend and holiday colours below can be set on single
                    ' sub-items.
                    LI.UseItemStyleForSubItems = False
                    With lsvScheduleList
                        .Items.Add(LI)
                        LI.SubItems.Add(i)
                        Dim dt As New DateTime(CInt(intYear), CInt(intMonth), i)
                        ' Column 2 holds the culture's short weekday name, and the colouring below
                        ' compares it with the Japanese characters.
                        LI.SubItems.Add(dt.ToString("ddd"))
                        LI.SubItems.Add("")
                        LI.SubItems.Add("")
                        LI.SubItems.Add("")
                    End With
                ElseIf intLine >= 2 Then
                    Dim LI As ListViewItem = _
                    New ListViewItem(Me.lblNenGetu.Text & "/" & _
                                     Module_Tools.ZeroStr(i, 2, 0) & _
                                     " 00:00")
                    LI.UseItemStyleForSubItems = False
                    With lsvScheduleList
                        .Items.Add(LI)
                        LI.SubItems.Add("")
                        LI.SubItems.Add("")
                        LI.SubItems.Add("")
                        LI.SubItems.Add("")
                        LI.SubItems.Add("")
                    End With
                End If
            Next
        Next

        ' 背景色設定
        For i = 0 To lsvScheduleList.Items.Count - 1
            If lsvScheduleList.Items(i).SubItems(2).Text = "土" Then
                lsvScheduleList.Items(i).SubItems(1).ForeColor = Color.Blue
                lsvScheduleList.Items(i).SubItems(1).BackColor() = Color.PowderBlue
                lsvScheduleList.Items(i).SubItems(2).ForeColor = Color.Blue
                lsvScheduleList.Items(i).SubItems(2).BackColor() = Color.PowderBlue
            ElseIf lsvScheduleList.Items(i).SubItems(2).Text = "日" Then
                lsvScheduleList.Items(i).SubItems(1).ForeColor = Color.Red
                lsvScheduleList.Items(i).SubItems(1).BackColor() = Color.MistyRose
                lsvScheduleList.Items(i).SubItems(2).ForeColor = Color.Red
                lsvScheduleList.Items(i).SubItems(2).BackColor() = Color.MistyRose
            End If
        Next

        ' 祝日チェック
        For i = 0 To UBound(NationalHoliday)
            If Mid(NationalHoliday(i), 1, 7) = Me.lblNenGetu.Text Then
                Dim arrHol() As String = Split(NationalHoliday(i), ",")
                ' CInt drops the leading zero, so "05" becomes "5", which matches the unpadded day
                ' number in column 1. Continuation rows have "" there and never match.
                Dim intHol As String = CInt(Mid(arrHol(0), 9, 2))
                For intLine = 0 To lsvScheduleList.Items.Count - 1
                    If intHol = lsvScheduleList.Items(intLine).SubItems(1).Text Then
                        lsvScheduleList.Items(intLine).SubItems(1).ForeColor = Color.Red
                        lsvScheduleList.Items(intLine).SubItems(1).BackColor() = Color.MistyRose
                        lsvScheduleList.Items(intLine).SubItems(2).ForeColor = Color.Red
                        lsvScheduleList.Items(intLine).SubItems(2).BackColor() = Color.MistyRose
                    End If
                Next
            End If
        Next

        ' Fills each day's rows in array order, which is time order after sorting. Each record
        ' takes the first row of its day whose notify column (5) is still empty. Once filled, that
        ' column holds the notify-day count, so the row is skipped for the next record of the same
        ' day.
        If ScheduleEdit(0) <> "" Then
            For i = 0 To UBound(ScheduleEdit)
                If Me.lblNenGetu.Text = Mid(ScheduleEdit(i), 1, 7) Then
                    Dim arr_v() As String = Split(ScheduleEdit(i), ",")
                    For intLine = 0 To lsvScheduleList.Items.Count - 1
                        If Mid(ScheduleEdit(i), 9, 2) = Mid(lsvScheduleList.Items(intLine).SubItems(0).Text, 9, 2) And _
                            lsvScheduleList.Items(intLine).SubItems(5).Text = "" Then
                            lsvScheduleList.Items(intLine).SubItems(0).Text = arr_v(0)
                            Dim arr_h() As String = Split(arr_v(0), " ")
                            ' Column 3 shows the "HH:mm" part of the timestamp.
                            lsvScheduleList.Items(intLine).SubItems(3).Text = arr_h(1)
                            lsvScheduleList.Items(intLine).SubItems(4).Text = arr_v(1)
                            lsvScheduleList.Items(intLine).SubItems(5).Text = arr_v(3)
                            Exit For
                        End If
                    Next
                End If
            Next
        End If


    End Sub

    '========================================================================================
    ' キャンセル
    Private Sub btnCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCancel.Click
        Dim intRet As Integer
        intRet = MsgBox("スケジュール設定を中止しますか？" & vbCrLf & _
                        "（新規登録または変更内容は破棄されます。）", MsgBoxStyle.YesNo, "スケジュール設定")
        ' Closing without writing leaves the module arrays untouched, because all edits were made
        ' on the clone.
        If intRet = vbYes Then Close()
    End Sub

    '========================================================================================
    ' 年月変更
    Private Sub btnNextMonth_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnNextMonth.Click
        ' Month stepping wraps the year: month "12" + 1 gives next year with "01". The "yyyyMM"
        ' strings are compared as text, which orders correctly because years have four digits and
        ' months two. A step past the picker's MaxDate month is ignored.
        Dim ym() As String = Split(Me.lblNenGetu.Text, "/")
        Dim nenMax() As String = Split(Mid(Me.DateTimePicker.MaxDate, 1, 7), "/")
        If CInt(ym(1)) + 1 > 12 Then
            ym(0) = (CInt(ym(0)) + 1)
            ym(1) = "01"
        Else
            ym(1) = ZeroStr(CInt(ym(1)) + 1, 2, 0)
        End If
        If nenMax(0) & nenMax(1) < ym(0) & ym(1) Then
            Exit Sub
        Else
            Me.lblNenGetu.Text = ym(0) & "/" & ym(1)
        End If
    End Sub

    Private Sub btnNextYear_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnNextYear.Click
        Dim ym() As String = Split(Me.lblNenGetu.Text, "/")
        Dim nenMax() As String = Split(Mid(Me.DateTimePicker.MaxDate, 1, 7), "/")
        ' Unlike the month buttons, stepping a year past the limit clamps to the MaxDate year and
        ' month instead of doing nothing.
        ym(0) = CInt(ym(0)) + 1
        If nenMax(0) & nenMax(1) < ym(0) & ym(1) Then
            ym = nenMax
            Me.lblNenGetu.Text = ym(0) & "/" & ym(1)
        Else
            Me.lblNenGetu.Text = ym(0) & "/" & ym(1)
        End If
    End Sub

    Private Sub btnBackMonth_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnBackMonth.Click
        Dim ym() As String = Split(Me.lblNenGetu.Text, "/")
        Dim nenMin() As String = Split(Mid(Me.DateTimePicker.MinDate, 1, 7), "/")
        ' Mirror of the next-month logic: month "01" - 1 moves to December of the previous year,
        ' and a month before the MinDate month is ignored.
        If CInt(ym(1)) - 1 < 1 Then
            ym(0) = (CInt(ym(0)) - 1)
            ym(1) = "12"
        Else
            ym(1) = ZeroStr(CInt(ym(1)) - 1, 2, 0)
        End If
        If nenMin(0) & nenMin(1) > ym(0) & ym(1) Then
            Exit Sub
        Else
            Me.lblNenGetu.Text = ym(0) & "/" & ym(1)
        End If
    End Sub

    Private Sub btnBackYear_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnBackYear.Click
        Dim ym() As String = Split(Me.lblNenGetu.Text, "/")
        Dim nenMin() As String = Split(Mid(Me.DateTimePicker.MinDate, 1, 7), "/")
        ' Clamps to the MinDate year and month when a full year back would pass it.
        ym(0) = (CInt(ym(0)) - 1)
        If nenMin(0) & nenMin(1) > ym(0) & ym(1) Then
            ym = nenMin
            Me.lblNenGetu.Text = ym(0) & "/" & ym(1)
        Else
            Me.lblNenGetu.Text = ym(0) & "/" & ym(1)
        End If
    End Sub

    '========================================================================================
    ' クリア
    Private Sub FormClear()
        Me.txtSchedule.Text = ""
        Me.txtScheduleContents.Text = ""
        ' Seven is the default notify-day value for a new entry.
        Me.nudNotifyDay.Value = 7
    End Sub

    Private Sub btnNewSchedule_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnNewSchedule.Click
        FormClear()
        Me.DateTimePicker.Focus()
    End Sub

    '========================================================================================
    ' ",""カンマ不可に変更

    Private Sub txtSchedule_LostFocus(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtSchedule.LostFocus
        txtSchedule.Text = Replace(txtSchedule.Text, ",", "，")
    End Sub

    Private Sub txtScheduleContents_LostFocus(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtScheduleContents.LostFocus
        txtScheduleContents.Text = Replace(txtScheduleContents.Text, ",", "，")
    End Sub

    '========================================================================================
    ' スケジュール選択
    Private Sub lsvScheduleList_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lsvScheduleList.SelectedIndexChanged
        If lsvScheduleList.SelectedItems.Count = 0 Then Exit Sub
        If lsvScheduleList.Items.Count = 0 Then Exit Sub

        ' EditRec is the loop variable, so its final value tells the other handlers what was
        ' found. A match exits with EditRec at the record's index. A "" record (the empty-array
        ' state) or a full loop with no match leaves EditRec at UBound + 1.
        For Me.EditRec = 0 To UBound(ScheduleEdit)
            Dim v() As String = Split(ScheduleEdit(EditRec), ",")
            If v(0) = "" Then
                Me.EditRec = UBound(ScheduleEdit) + 1
                Exit For
            End If
            ' A record is identified by its date (first 10 characters) plus its title, which is
            ' also the pair the duplicate checks keep unique.
            If Mid(v(0), 1, 10) = Mid(lsvScheduleList.SelectedItems(0).SubItems(0).Text, 1, 10) And _
               v(1) = lsvScheduleList.SelectedItems(0).SubItems(4).Text Then
                ' 該当あり
                Me.DateTimePicker.Value = v(0)
                Me.txtSchedule.Text = v(1)
                ' Turns the "<CRLF>" markers back into real line breaks for the multi-line box.
                Me.txtScheduleContents.Text = Replace(v(2), "<CRLF>", vbCrLf)
                Me.nudNotifyDay.Value = CInt(v(3))
                Me.DateTimePicker.Focus()
                Exit Sub
            End If
        Next

        ' No record matched, for example a blank day row. The picker is preset to the selected day
        ' at the current time of day and the inputs are cleared, ready for a new entry.
        Dim todayTime As DateTime = DateTime.Now
        Dim arrDM() As String = Split(todayTime.ToString("yyyy/MM/dd HH:mm"), " ")
        Dim strDateTime As String = Mid(lsvScheduleList.SelectedItems(0).SubItems(0).Text, 1, 10) & " " & arrDM(1)
        Me.DateTimePicker.Value = CDate(strDateTime)
        Me.txtSchedule.Text = ""
        Me.txtScheduleContents.Text = ""
        Me.nudNotifyDay.Value = 7

    End Sub

    '========================================================================================
    ' ＯＫ
    Private Sub btnOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOK.Click

        Cursor = Cursors.WaitCursor

        If ScheduleEditMode = 1 Then
            ' 全ユーザー共通スケジュール設定を保存
            ReDim ScheduleAllUser(UBound(ScheduleEdit))
            ' Arrays are reference types, so the module variable now refers to this form's
            ' ScheduleEdit array rather than a copy. The write routine that follows saves it.
            ScheduleAllUser = ScheduleEdit
            Call Module_FileInOut.ScheduleAllUser_Write()
        Else
            ' ユーザー用スケジュール設定を保存
            ReDim ScheduleUser(UBound(ScheduleEdit))
            ScheduleUser = ScheduleEdit
            Call Module_FileInOut.SetupUserIni_Write()
        End If

        Cursor = Cursors.Default
        Close()

    End Sub

    '========================================================================================
    ' 新規登録
    Private Sub btnScheduleNewRegist_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnScheduleNewRegist.Click
        Dim intRec As Integer

        ' A title is required, and it is stored trimmed.
        If Trim(txtSchedule.Text) = "" Then
            MsgBox("「予定」が入力されていません。", MsgBoxStyle.OkOnly, "スケジュール設定")
            Me.txtSchedule.Focus()
            Exit Sub
        End If

        If nudNotifyDay.Value < 0 And nudNotifyDay.Value > 100 Then
            MsgBox("「通知」が正しく指定されていません。", MsgBoxStyle.OkOnly, "スケジュール設定")
            Me.nudNotifyDay.Focus()
            Exit Sub
        End If

        Dim todayTime As DateTime = Me.DateTimePicker.Value
        Dim strDateTime As String = todayTime.ToString("yyyy/MM/dd HH:mm")

        ' Rejects a second record with the same date and title. The time of day is not part of
        ' this comparison.
        If ScheduleEdit(0) <> "" Then
            For intRec = 0 To UBound(ScheduleEdit)
                Dim v() As String = Split(ScheduleEdit(intRec), ",")
                If Mid(v(0), 1, 10) = Mid(strDateTime, 1, 10) And _
                    v(1) = Trim(txtSchedule.Text) Then
                    MsgBox("同一日に同じ予定がすでに登録されています。", MsgBoxStyle.OkOnly, "スケジュール設定")
                    Me.DateTimePicker.Focus()
                    Exit Sub
                End If
            Next
        End If
        Cursor = Cursors.WaitCursor

        Dim strEdt As String

        ' Builds the stored record. Line breaks become "<CRLF>" so the record stays on one line
        ' and can still be split on commas.
        strEdt = todayTime.ToString("yyyy/MM/dd HH:mm") & "," & _
            Trim(txtSchedule.Text) & "," & _
            Replace(Trim(txtScheduleContents.Text), vbCrLf, "<CRLF>") & "," & _
            nudNotifyDay.Value

        ' The single "" slot of an empty array is reused. Otherwise the array grows by one.
        If ScheduleEdit(0) = "" Then
            ScheduleEdit(0) = strEdt
        Else
            ReDim Preserve ScheduleEdit(UBound(ScheduleEdit) + 1)
            ScheduleEdit(UBound(ScheduleEdit)) = strEdt
        End If

        ' Every record starts with a fixed-width "yyyy/MM/dd HH:mm" stamp, so sorting the strings
        ' puts them in date-time order. The list filling and the row order depend on this.
        Array.Sort(ScheduleEdit)

        CreateScheduleList()

        FormClear()
        Me.nudNotifyDay.Focus()

        Cursor = Cursors.Default

    End Sub

    '========================================================================================
    ' 変更
    Private Sub btnScheduleUpdate_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnScheduleUpdate.Click
        Dim intRec As Integer

        ' EditRec beyond the last index means the selected row has no matching record, as set by
        ' the selection handler.
        If lsvScheduleList.SelectedItems.Count = 0 OrElse EditRec > UBound(ScheduleEdit) Then
            MsgBox("「予定」が選択されていません。", MsgBoxStyle.OkOnly, "スケジュール設定")
            Exit Sub
        End If

        If Trim(txtSchedule.Text) = "" Then
            MsgBox("「予定」が入力されていません。", MsgBoxStyle.OkOnly, "スケジュール設定")
            Me.txtSchedule.Focus()
            Exit Sub
        End If

        If nudNotifyDay.Value < 0 And nudNotifyDay.Value > 100 Then
            MsgBox("「通知」が正しく指定されていません。", MsgBoxStyle.OkOnly, "スケジュール設定")
            Me.nudNotifyDay.Focus()
            Exit Sub
        End If

        Dim todayTime As DateTime = Me.DateTimePicker.Value
        Dim strDateTime As String = todayTime.ToString("yyyy/MM/dd HH:mm")

        ' Same duplicate rule as registering, except the record being edited is skipped so it can
        ' keep its own date and title.
        If ScheduleEdit(0) <> "" Then
            For intRec = 0 To UBound(ScheduleEdit)
                If EditRec <> intRec Then
                    Dim v() As String = Split(ScheduleEdit(intRec), ",")
                    If Mid(v(0), 1, 10) = Mid(strDateTime, 1, 10) And _
                        v(1) = Trim(txtSchedule.Text) Then
                        MsgBox("「予定」が重複するため変更できません。", MsgBoxStyle.OkOnly, "スケジュール設定")
                        Me.DateTimePicker.Focus()
                        Exit Sub
                    End If
                End If
            Next
        End If

        ' DefaultButton2 makes "No" the default answer, so pressing Enter does not change the
        ' record.
        If MsgBox("予定内容を変更してもよろしいですか？", MsgBoxStyle.YesNo + MsgBoxStyle.DefaultButton2, _
                    "スケジュール設定") = MsgBoxResult.No Then
            Exit Sub
        End If
        Cursor = Cursors.WaitCursor

        Dim strEdt As String

        strEdt = todayTime.ToString("yyyy/MM/dd HH:mm") & "," & _
            Trim(txtSchedule.Text) & "," & _
            Replace(Trim(txtScheduleContents.Text), vbCrLf, "<CRLF>") & "," & _
            nudNotifyDay.Value

        ' Overwrites the selected record in place, then re-sorts it because its date may have
        ' changed.
        ScheduleEdit(EditRec) = strEdt

        Array.Sort(ScheduleEdit)

        CreateScheduleList()

        FormClear()
        Me.nudNotifyDay.Focus()

        Cursor = Cursors.Default
    End Sub

    '========================================================================================
    ' 削除
    Private Sub btnScheduleDelete_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnScheduleDelete.Click
        Dim intRec As Integer

        If lsvScheduleList.SelectedItems.Count = 0 OrElse EditRec > UBound(ScheduleEdit) Then
            MsgBox("削除する「予定」が選択されていません。", MsgBoxStyle.OkOnly, "スケジュール設定")
            Exit Sub
        End If

        Dim strMsg As String = lsvScheduleList.SelectedItems(0).SubItems(4).Text

        If MsgBox("予定「" & strMsg & "」を削除してもよろしいですか？", MsgBoxStyle.YesNo + MsgBoxStyle.DefaultButton2, _
                    "スケジュール設定") = MsgBoxResult.No Then
            Exit Sub
        End If
        Cursor = Cursors.WaitCursor

        ' Shifts later records down one slot over the deleted one. For example, with 3 records and
        ' EditRec = 1, element 2 moves to 1 and the array is then cut to upper bound 1.
        If EditRec <> UBound(ScheduleEdit) Then
            For intRec = EditRec To UBound(ScheduleEdit) - 1
                ScheduleEdit(intRec) = ScheduleEdit(intRec + 1)
            Next
        End If
        ' An array cannot shrink below one element, so deleting the last record resets it to the
        ' single "" empty state.
        If UBound(ScheduleEdit) = 0 Then
            ScheduleEdit(0) = ""
        Else
            ReDim Preserve ScheduleEdit(UBound(ScheduleEdit) - 1)
        End If

        CreateScheduleList()

        FormClear()
        Me.nudNotifyDay.Focus()

        Cursor = Cursors.Default

        ' strMsg was read from the list before CreateScheduleList cleared the list, so the deleted
        ' title can still be shown here.
        MsgBox("予定「" & strMsg & "」を削除しました。", MsgBoxStyle.OkOnly, "スケジュール設定")

    End Sub

End Class
