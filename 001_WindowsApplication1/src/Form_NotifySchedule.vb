''' <summary>
''' Shows a notification window listing upcoming shared and per-user schedule entries alongside
''' unfinished tasks, read from the comma-separated string arrays ScheduleAllUser, ScheduleUser and
''' TaskUser. On load the header message is picked from ScheduleDispFlag, then ScheduleListMake
''' fills lsvScheduleList with schedules and lsvScheduleList2 with tasks, colouring rows for
''' priority, expiry and today. ScheduleDispFlag also sets the filtering: value 1 lists every
''' schedule entry, and any other value lists only entries inside their own notice window. When both
''' lists end up empty the form closes itself; otherwise the OK button or Escape closes it.
''' </summary>
Public Class Form_NotifySchedule

    Private Sub Form_NotifySchedule_Load(sender As System.Object, e As System.EventArgs) Handles MyBase.Load

        ' The two labels act as a colour legend, using the same colours that priority 1 and 2
        ' tasks get below.
        lblTask1.ForeColor = Str_TaskPriorityColor
        lblTask2.ForeColor = Str_TaskTopPriorityColor

        Select Case ScheduleDispFlag
            Case 0
                lblMessage.Text = "スケジュールとタスクを確認してください。"
            Case 1
                lblMessage.Text = "スケジュールの内容を確認するには、下の通知リストから予定を選択します。"
            Case 2
                lblMessage.Text = "共通スケジュールが変更されました。スケジュールを確認してください。"
        End Select

        ScheduleListMake()

        ' Clears any selection left after filling, so no schedule entry starts out selected.
        lsvScheduleList.SelectedItems.Clear()

    End Sub

    Private Sub ScheduleListMake()
        Dim ToDayWk As Date = Today
        ' Starts True and is only changed when ScheduleDispFlag is not 1, so in that mode every
        ' schedule row passes the filter.
        Dim flgWk As Boolean = True

        lsvScheduleList.Items.Clear()
        ' Sorting stays off while rows are added so each new row lands at the end of Items; the
        ' task code relies on Count - 1 being the row just added, and sorting is switched on only
        ' at the end.
        lsvScheduleList.Sorting = Windows.Forms.SortOrder.None
        lsvScheduleList2.Items.Clear()
        lsvScheduleList2.Sorting = Windows.Forms.SortOrder.None

        ' Only the first slot is checked here; empty slots later in the array are skipped inside
        ' the loop.
        If ScheduleAllUser(0) <> "" Then
            Dim lsvItem As System.Windows.Forms.ListViewItem
            Dim StrWork() As String
            Dim DateWk As Date
            Dim StrWy As String
            Dim DateWk2 As Date
            Dim KanziHiduke As Integer

            For Each strW As String In ScheduleAllUser
                If strW <> "" Then
                    ' Field 0 is a date-time text with year, month and day at characters 1-4, 6-7
                    ' and 9-10 and the time after a space; fields 1 and 2 are shown as they are,
                    ' and field 3 is the number of days ahead to start notifying.
                    StrWork = Split(strW, ",")

                    DateWk = New Date(Mid(StrWork(0), 1, 4), Mid(StrWork(0), 6, 2), Mid(StrWork(0), 9, 2))

                    StrWy = DateWk.ToString("ddd")

                    DateWk2 = New Date(Mid(StrWork(0), 1, 4), Mid(StrWork(0), 6, 2), Mid(StrWork(0), 9, 2))

                    ' Whole days from today to the entry date, negative for past entries.
                    KanziHiduke = DateDiff("d", ToDayWk, DateWk2)

                    If ScheduleDispFlag <> 1 Then
                        ' Example: an entry three days away with field 3 of 5 is shown (0 <= 3 <=
                        ' 5); with field 3 of 2, or any past entry, it is hidden.
                        If KanziHiduke >= 0 And KanziHiduke <= CInt(StrWork(3)) Then
                            flgWk = True
                        Else
                            flgWk = False
                        End If
                    End If
                    If flgWk = True Then

                        Dim StrWorkW() As String = Split(StrWork(0), " ")

                        ' The full field 0 text is the row key, so the final ascending sort orders
                        ' rows by date and time.
                        lsvItem = New System.Windows.Forms.ListViewItem(StrWork(0))
                        With lsvScheduleList
                            .Items.Add(lsvItem)
                            lsvItem.SubItems.Add("共通")
                            ' Shows month/day, the weekday abbreviation for the current culture,
                            ' and the time, as MM/dd (ddd) HH:mm.
                            lsvItem.SubItems.Add(Mid(StrWorkW(0), 6, 5) & " (" & DateWk.ToString("ddd") & ") " & StrWorkW(1))
                            lsvItem.SubItems.Add(StrWork(1))
                            lsvItem.SubItems.Add(StrWork(2))
                        End With
                    End If
                End If
            Next
        End If

        ' Per-user schedules go into the same list with identical parsing and filtering, told
        ' apart by the second column.
        If ScheduleUser(0) <> "" Then
            Dim lsvItem As System.Windows.Forms.ListViewItem
            Dim StrWork() As String
            Dim DateWk As Date
            Dim StrWy As String
            Dim DateWk2 As Date
            Dim KanziHiduke As Integer

            For Each strW As String In ScheduleUser
                If strW <> "" Then
                    StrWork = Split(strW, ",")

                    DateWk = New Date(Mid(StrWork(0), 1, 4), Mid(StrWork(0), 6, 2), Mid(StrWork(0), 9, 2))

                    StrWy = DateWk.ToString("ddd")

                    DateWk2 = New Date(Mid(StrWork(0), 1, 4), Mid(StrWork(0), 6, 2), Mid(StrWork(0), 9, 2))

                    KanziHiduke = DateDiff("d", ToDayWk, DateWk2)

                    If ScheduleDispFlag <> 1 Then
                        If KanziHiduke >= 0 And KanziHiduke <= CInt(StrWork(3)) Then
                            flgWk = True
                        Else
                            flgWk = False
                        End If
                    End If

                    If flgWk = True Then

                        Dim StrWorkW() As String = Split(StrWork(0), " ")

                        lsvItem = New System.Windows.Forms.ListViewItem(StrWork(0))
                        With lsvScheduleList
                            .Items.Add(lsvItem)
                            lsvItem.SubItems.Add("ﾕｰｻﾞｰ")
                            lsvItem.SubItems.Add(Mid(StrWorkW(0), 6, 5) & " (" & DateWk.ToString("ddd") & ") " & StrWorkW(1))
                            lsvItem.SubItems.Add(StrWork(1))
                            lsvItem.SubItems.Add(StrWork(2))
                        End With
                    End If

                End If
            Next
        End If

        If TaskUser(0) <> "" Then
            Dim lsvItem2 As System.Windows.Forms.ListViewItem
            Dim StrWork() As String
            ' The current time is formatted the same way as task field 0, so a plain string
            ' comparison below orders them chronologically.
            Dim TimeNow As Date = Now
            Dim HenkanDateNow As String = TimeNow.ToString("yyyy/MM/dd HH:mm")

            For Each strW As String In TaskUser
                If strW <> "" Then
                    StrWork = Split(strW, ",") 'Task - 0:日付 1:優先度 2:内容 3:完了フラグ

                    ' A non-empty completion flag means the task is done, so it is not listed.
                    If StrWork(3) = "" Then 'Task完了フラグ
                        Dim DateWk As Date = New Date(Mid(StrWork(0), 1, 4), Mid(StrWork(0), 6, 2), Mid(StrWork(0), 9, 2))
                        Dim StrWy As String = DateWk.ToString("ddd")

                        Dim StrWorkW() As String = Split(StrWork(0), " ")

                        lsvItem2 = New System.Windows.Forms.ListViewItem(StrWork(0))

                        With lsvScheduleList2
                            .Items.Add(lsvItem2)
                            lsvItem2.SubItems.Add(Mid(StrWorkW(0), 6, 5) & " (" & DateWk.ToString("ddd") & ") " & StrWorkW(1))
                            lsvItem2.SubItems.Add(StrWork(2))
                        End With

                        ' Tasks whose due time is now or earlier get the expired background.
                        If HenkanDateNow >= StrWork(0) Then
                            lsvScheduleList2.Items.Item(lsvScheduleList2.Items.Count - 1).BackColor = Bak_TDSDL_ExpiredColor
                        End If

                        ' Priority 1 and 2 map to the legend colours set in Load; any other value
                        ' keeps the default text colour.
                        Select Case StrWork(1) '優先度字ｶﾗｰ
                            Case "1"
                                lsvScheduleList2.Items.Item(lsvScheduleList2.Items.Count - 1).ForeColor = Str_TaskPriorityColor
                            Case "2"
                                lsvScheduleList2.Items.Item(lsvScheduleList2.Items.Count - 1).ForeColor = Str_TaskTopPriorityColor
                        End Select
                    End If
                End If
            Next
        End If

        ' With nothing to notify, the form closes itself and skips the highlighting and sorting.
        If lsvScheduleList.Items.Count = 0 And lsvScheduleList2.Items.Count = 0 Then
            Me.Close()
            Exit Sub
        End If

        For ii As Integer = 0 To lsvScheduleList.Items.Count - 1
            ' Matches when the first ten characters of the row key equal today's short date
            ' string; for tasks this overwrites the expired colour set earlier.
            If Mid(lsvScheduleList.Items(ii).SubItems(0).Text, 1, 10) = ToDayWk.ToShortDateString Then
                lsvScheduleList.Items(ii).BackColor = Bak_TDSDL_PeriodDateColor
            End If
        Next

        For ii As Integer = 0 To lsvScheduleList2.Items.Count - 1
            If Mid(lsvScheduleList2.Items(ii).SubItems(0).Text, 1, 10) = ToDayWk.ToShortDateString Then
                lsvScheduleList2.Items(ii).BackColor = Bak_TDSDL_PeriodDateColor
            End If
        Next

        ' Sorting now rearranges rows by key text, after all the per-index colouring is done.
        lsvScheduleList.Sorting = Windows.Forms.SortOrder.Ascending
        lsvScheduleList2.Sorting = Windows.Forms.SortOrder.Ascending

    End Sub

    Private Sub btnOK_Click(sender As System.Object, e As System.EventArgs) Handles btnOK.Click
        Me.Close()
    End Sub

    Private Sub Form_NotifySchedule_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles MyBase.KeyPress
        ' Escape closes the form just like the OK button.
        If e.KeyChar = ChrW(Keys.Escape) Then Me.Close()
    End Sub

End Class
