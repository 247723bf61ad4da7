' Handles a review form's list actions: saving either list view to a CSV file, refreshing the
' detail list when a filter option changes, and highlighting detail rows when an upper-list row is
' selected. The two save handlers share the Folder_SateiListFolder setting, so each save dialog
' opens in the folder of the previous save. Both selection handlers can set SateiRezeptNo from
' SatInfo, using an index read from column 30 of an upper-list row. A timer clears both lists
' whenever SateiInfoReViewFlag has been raised.
Option Strict Off
Option Explicit On

Partial Public Class Form_Win_SateiView
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Writes the upper list as CSV: a header row of column titles, then one line per item,
    ''' stopping one column short of the last column.
    ''' </summary>
    Private Sub SateiListSave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSateiListSave.Click
        Dim Filename As String
        Dim wkdate As Date
        Dim Outf As Integer
        Dim i, j As Integer
        Dim PrtStr As String

        If lsvSateiList.Items.Count = 0 Then
            MsgBox("査定情報リスト(上)に保存する内容が表示されていません。", MsgBoxStyle.OkOnly, "査定情報リスト保存")
            Exit Sub
        End If

        wkdate = Now
        With SaveFileDialog
            .InitialDirectory = Folder_SateiListFolder
            .Title = "査定情報リストを保存するファイルを指定してください。"
            .Filter = "ＣＳＶ形式（*.csv）|*.csv"
            ' The default name is the current time as yyyyMMdd_HHmmss followed by a suffix;
            ' ZeroStr is called with width 2 so each single-digit part is zero-padded.
            .FileName = wkdate.Year & ZeroStr(wkdate.Month, 2, 0) & ZeroStr(wkdate.Day, 2, 0) & "_" & ZeroStr(wkdate.Hour, 2, 0) & ZeroStr(wkdate.Minute, 2, 0) & ZeroStr(wkdate.Second, 2, 0) & "_査定情報リスト"
            .FilterIndex = 1
            .OverwritePrompt = True

            If .ShowDialog() = System.Windows.Forms.DialogResult.Cancel Then
                Exit Sub
            End If
            Filename = .FileName
        End With

        If Trim(Filename) <> "" Then
            ' Saves the chosen folder with a trailing separator so the next save dialog starts
            ' there.
            Folder_SateiListFolder = My.Computer.FileSystem.GetParentPath(Filename) & "\"
        End If

        Cursor = Cursors.WaitCursor

        Outf = FreeFile()
        PrtStr = "" '書き込む内容
        PrtStr = lsvSateiList.Columns.Item(0).Text
        ' The bound Count - 2 leaves the last column out of the header, matching the data loop
        ' below.
        For j = 1 To lsvSateiList.Columns.Count - 2
            PrtStr = PrtStr & "," & lsvSateiList.Columns.Item(j).Text
        Next
        Try
            FileOpen(Outf, Filename, OpenMode.Output)
            PrintLine(Outf, PrtStr)
            For j = 0 To lsvSateiList.Items.Count - 1
                PrtStr = lsvSateiList.Items.Item(j).SubItems(0).Text '書き込む内容
                For i = 1 To lsvSateiList.Columns.Count - 2
                    ' Commas inside cells become full-width commas so they do not split the CSV
                    ' field; the first cell is written unchanged.
                    PrtStr = PrtStr & "," & Replace(lsvSateiList.Items.Item(j).SubItems(i).Text, ",", "，")
                Next
                PrintLine(Outf, PrtStr)
            Next
            FileClose(Outf)
            Cursor = Cursors.Default
            MsgBox("リストを保存しました。", MsgBoxStyle.OkOnly, "査定情報リスト保存")
        Catch ex As Exception
            Cursor = Cursors.Default
            ' Closes the file number taken by FreeFile so it is released even when writing fails
            ' partway.
            FileClose(Outf)
            MsgBox("リストの保存に失敗しました。", MsgBoxStyle.OkOnly, "査定情報リスト保存")
            Exit Sub
        End Try

    End Sub

    ''' <summary>
    ''' The same handler serves all three radio buttons and both check boxes: the two check boxes
    ''' are only editable when "all" is not selected, and the detail list is rebuilt on every click.
    ''' </summary>
    Private Sub DetailsAll_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rdiDetailsAll.Click, rdiDetailsSasihiki.Click, rdiDetailsZogen.Click, chkDetailsRiyuu.Click, chkDetailsSanteiDays.Click

        If rdiDetailsAll.Checked Then
            chkDetailsRiyuu.Enabled = False
            chkDetailsSanteiDays.Enabled = False
        Else
            chkDetailsRiyuu.Enabled = True
            chkDetailsSanteiDays.Enabled = True
        End If
        Call MakeMeisaiList()

    End Sub

    ''' <summary>
    ''' Shades the detail rows whose first column matches the selected upper row's first column, and
    ''' scrolls to the first such row.
    ''' </summary>
    Private Sub SateiList_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lsvSateiList.SelectedIndexChanged
        Dim RezeNo As String
        Dim MeisaiCol As Integer
        Dim i As Integer
        Dim FirstFlg As Boolean = False
        Dim EnsureNo As Integer

        If lsvSateiList.SelectedItems.Count <> 1 Then
            Exit Sub
        End If

        If lsvMeisaiList.Items.Count = 0 Then
            Exit Sub
        End If

        Cursor = Cursors.WaitCursor

        RezeNo = lsvSateiList.SelectedItems.Item(0).SubItems(0).Text
        If rdiDetailsAll.Checked Then
            ' Column 9 is the grouping column when rdiDetailsZogen is checked; in every other case
            ' column 20 is used.
            MeisaiCol = 20
        ElseIf rdiDetailsZogen.Checked Then
            MeisaiCol = 9
        Else
            MeisaiCol = 20
        End If

        EnsureNo = -1
        For i = 0 To lsvMeisaiList.Items.Count - 1
            If RezeNo <> lsvMeisaiList.Items(i).SubItems(0).Text Then '明細行のレセＮＯと画面上のレセＮＯが不一致
                ' Rows for other entries are reset to white, which clears shading left by an
                ' earlier selection.
                lsvMeisaiList.Items(i).BackColor = SystemColors.Window '明細行の背景色を白に
            Else
                If lsvMeisaiList.Items(i).SubItems(MeisaiCol).Text <> "" Then
                    ' Each matching row with a non-empty grouping cell starts a new band. The flag
                    ' starts False, so the first band is PaleGoldenrod, the next LemonChiffon, and
                    ' so on. Matching rows before the first non-empty cell stay LemonChiffon.
                    If FirstFlg Then FirstFlg = False Else FirstFlg = True 'True>False>Trueの切替
                End If

                If FirstFlg Then
                    lsvMeisaiList.Items(i).BackColor = Drawing.Color.PaleGoldenrod '明細行の背景色を薄黄色に
                Else
                    lsvMeisaiList.Items(i).BackColor = Drawing.Color.LemonChiffon '明細行の背景色をさらに薄くした黄色に
                End If
                If rdiDetailsAll.Checked Then
                    If lsvMeisaiList.Items(i).SubItems(21).Text <> "" Then '個別査定理由にセットがある
                        lsvMeisaiList.Items(i).BackColor = Drawing.Color.LightGray '明細行の背景色を薄灰色に
                    Else
                        ' The i >= 1 test keeps i - 1 in range. Because the previous row was
                        ' already coloured in this pass, grey carries down through consecutive
                        ' matching rows until one without a column 21 value follows a non-grey
                        ' row. For example, with column 21 values "x", "", "" in that order, all
                        ' three rows become grey.
                        If lsvMeisaiList.Items.Count >= 2 And i >= 1 Then
                            If lsvMeisaiList.Items(i - 1).BackColor = Drawing.Color.LightGray Then
                                lsvMeisaiList.Items(i).BackColor = Drawing.Color.LightGray
                            End If
                        End If
                    End If
                End If

                ' Records only the first matching row so EnsureVisible scrolls to the start of the
                ' group.
                If EnsureNo < 0 Then
                    EnsureNo = i
                End If
            End If
        Next

        If EnsureNo >= 0 Then
            lsvMeisaiList.EnsureVisible(EnsureNo)
        End If

        If chkSateiRezeptDispFlag.Checked Then
            ' Column 30 holds the index into SatInfo.
            SateiRezeptNo = SatInfo(lsvSateiList.SelectedItems.Item(0).SubItems(30).Text).SatDispNo
        End If
        Cursor = Cursors.Default

    End Sub

    Private Sub MeisaiListSave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnMeisaiListSave.Click
        Dim Filename As String
        Dim wkdate As Date
        Dim Outf As Integer
        Dim i, j As Integer
        Dim PrtStr As String

        If lsvMeisaiList.Items.Count = 0 Then
            MsgBox("査定明細リスト(下)に保存する内容が表示されていません。", MsgBoxStyle.OkOnly, "査定明細リスト保存")
            Exit Sub
        End If

        wkdate = Now
        With SaveFileDialog
            .InitialDirectory = Folder_SateiListFolder
            .Title = "査定明細リストを保存するファイルを指定してください。"
            .Filter = "ＣＳＶ形式（*.csv）|*.csv"
            .FileName = wkdate.Year & ZeroStr(wkdate.Month, 2, 0) & ZeroStr(wkdate.Day, 2, 0) & "_" & ZeroStr(wkdate.Hour, 2, 0) & ZeroStr(wkdate.Minute, 2, 0) & ZeroStr(wkdate.Second, 2, 0) & "_査定明細リスト"
            .FilterIndex = 1
            .OverwritePrompt = True

            If .ShowDialog() = System.Windows.Forms.DialogResult.Cancel Then
                Exit Sub
            End If
            Filename = .FileName
        End With

        If Trim(Filename) <> "" Then
            Folder_SateiListFolder = My.Computer.FileSystem.GetParentPath(Filename) & "\"
        End If

        Cursor = Cursors.WaitCursor

        Outf = FreeFile()
        PrtStr = "" '書き込む内容
        PrtStr = lsvMeisaiList.Columns.Item(0).Text
        For j = 1 To lsvMeisaiList.Columns.Count - 1
            PrtStr = PrtStr & "," & lsvMeisaiList.Columns.Item(j).Text
        Next

        Try
            FileOpen(Outf, Filename, OpenMode.Output)
            PrintLine(Outf, PrtStr)
            For j = 0 To lsvMeisaiList.Items.Count - 1
                PrtStr = lsvMeisaiList.Items.Item(j).SubItems(0).Text '書き込む内容
                For i = 1 To lsvMeisaiList.Columns.Count - 1
                    PrtStr = PrtStr & "," & Replace(lsvMeisaiList.Items.Item(j).SubItems(i).Text, ",", "，")
                Next
                PrintLine(Outf, PrtStr)
            Next
            FileClose(Outf)
            Cursor = Cursors.Default
            MsgBox("リストを保存しました。", MsgBoxStyle.OkOnly, "査定明細リスト保存")
        Catch ex As Exception
            Cursor = Cursors.Default
            FileClose(Outf)
            MsgBox("リストの保存に失敗しました。", MsgBoxStyle.OkOnly, "査定明細リスト保存")
            Exit Sub
        End Try

    End Sub

    Private Sub MeisaiList_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lsvMeisaiList.SelectedIndexChanged
        Dim SelectNo As Integer
        Dim CurGetNo As Integer

        If lsvMeisaiList.SelectedItems.Count <> 1 Then
            Exit Sub
        End If

        ' The detail row's first cell is converted to a number implicitly under Option Strict Off.
        ' It is used as a 1-based position in the upper list, so "3" reads upper row index 2,
        ' whose column 30 then indexes SatInfo.
        If chkSateiRezeptDispFlag.Checked Then
            CurGetNo = lsvMeisaiList.SelectedItems.Item(0).SubItems(0).Text
            SelectNo = lsvSateiList.Items(CurGetNo - 1).SubItems(30).Text
            SateiRezeptNo = SatInfo(SelectNo).SatDispNo
        End If

    End Sub

    Private Sub Timer_SateiCheck_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer_DispRezeptCheck.Tick

        ' Stops the timer while the tick runs so a slow clear cannot overlap the next tick, then
        ' restarts it.
        Timer_DispRezeptCheck.Enabled = False
        If SateiInfoReViewFlag = True Then
            ' Clearing both lists resets them together, so stale detail rows never remain beside
            ' an emptied upper list.
            lsvSateiList.Items.Clear()
            lsvMeisaiList.Items.Clear()
            SateiInfoReViewFlag = False
        End If
        Timer_DispRezeptCheck.Enabled = True

    End Sub

End Class
