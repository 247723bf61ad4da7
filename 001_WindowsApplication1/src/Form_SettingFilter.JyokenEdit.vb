' Lets the user edit filter conditions on a settings form: it turns typed text and codes into
' condition rows in lsvJyokenList, fills the year-month range combo boxes from the RInfo array,
' and fills lsvSearchList from a master-search dialog through the shared MasterGetData array.
' Three condition sets share the one list on screen. When the user switches sets, the list is
' saved into EditJ1Data, EditJ2Data or EditJ3Data as comma-joined strings and then rebuilt from
' the chosen set, while EditJNo records which set is shown. Each condition row has twelve cells,
' indices 0 to 11. Adding, saving, restoring and showing the selected row all rely on the same
' cell positions.
Partial Public Class Form_SettingFilter
    Inherits System.Windows.Forms.Form

#Region " 抽出条件区分入力 "
    Private Sub btnAddKubun_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAddKubun.Click
        Dim BackStr As String
        Dim SinryoItemNo As Integer
        Dim SinryoItem As String
        Dim SinryoKubun As String
        Dim SihoName As String
        Dim ItemLine As System.Windows.Forms.ListViewItem
        Dim LvSub As System.Windows.Forms.ListViewItem.ListViewSubItem

        '----<スペース除去>----
        txtSinryoStr.Text = StrConv(Trim(txtSinryoStr.Text), vbWide) 'No.130,133
        ' One Replace pass is not enough. Replace works on pairs that do not overlap, so three
        ' spaces become two, not one, and the loop runs until no pair is left.
        Do Until InStr(txtSinryoStr.Text, "　　") < 1
            txtSinryoStr.Text = Replace(txtSinryoStr.Text, "　　", "　")
        Loop
        txtSinryoStrNot.Text = StrConv(Trim(txtSinryoStrNot.Text), vbWide) 'No.130,133
        Do Until InStr(txtSinryoStrNot.Text, "　　") < 1
            txtSinryoStrNot.Text = Replace(txtSinryoStrNot.Text, "　　", "　")
        Loop
        ' Codes are made lowercase and half-width, and every half-width space is removed, so "Ａ００１
        ' " is stored as "a001". The duplicate check below then compares these normalized forms.
        txtKubunSt.Text = Replace(StrConv(txtKubunSt.Text, vbLowerCase Or vbNarrow), " ", "")
        txtKubunEd.Text = Replace(StrConv(txtKubunEd.Text, vbLowerCase Or vbNarrow), " ", "")

        ' Only the start code is required. The end code and both text boxes may be empty. This
        ' return comes before the wait cursor is set, so the cursor does not need resetting here.
        If txtKubunSt.Text = "" Then
            MsgBox("条件リストへ追加する区分又はICD-10等を入力してください。" & vbCrLf & "（左側入力欄は必須です）", , "文字列及び区分で指定")
            Return
        End If

        Me.Cursor = Cursors.WaitCursor

        Dim i As Integer
        Dim j As Integer
        Dim K As Integer
        Dim JoukenSyubetu As String = ""
        Dim RegistStr As String
        Dim strSinryoKubun As String
        Dim strSinryoItem As String
        Dim chk As Boolean

        RegistStr = txtSinryoStr.Text
        If txtSinryoStrNot.Text <> "" Then
            RegistStr = RegistStr & "　" & "<以後含まない>" & "　" & txtSinryoStrNot.Text
        End If
        strSinryoItem = txtKubunSt.Text
        ' A range is stored as start and end joined by "～", such as "a001～a099". With no end code,
        ' cell 2 holds the start code alone.
        If txtKubunEd.Text <> "" Then
            strSinryoItem = strSinryoItem & "～" & txtKubunEd.Text
        End If

        ' A row counts as a duplicate only when both cell 3 (text) and cell 2 (code range) match.
        ' The type in cell 0 is not compared, so a duplicate with a different type is still not
        ' added, and no message is shown.
        chk = False
        '同じでか区分・項目は入っていないか？*****
        If lsvJyokenList.Items.Count <> 0 Then
            j = lsvJyokenList.Items.Count - 1
            For i = 0 To j
                If RegistStr = lsvJyokenList.Items(i).SubItems.Item(3).Text Then
                    If strSinryoItem = lsvJyokenList.Items(i).SubItems.Item(2).Text Then
                        chk = True
                    End If
                End If
            Next
        End If

        If Not chk Then
            ' The combo text is mapped to the short label stored in cell 0. If the text matches no
            ' case, JoukenSyubetu stays "" and the row gets an empty label.
            Select Case cmbSinryoStrSyubetu.Text
                Case "いずれか"
                    JoukenSyubetu = "－－"
                Case "診療行為"
                    JoukenSyubetu = "診療"
                Case "医薬品"
                    JoukenSyubetu = "医薬"
                Case "特定器材"
                    JoukenSyubetu = "器材"
                Case "コメント"
                    JoukenSyubetu = "ｺﾒﾝﾄ" 'No.81
                Case "傷病名"
                    JoukenSyubetu = "傷病"
                Case "症状詳記"
                    JoukenSyubetu = "詳記"
                Case "診断群分類"
                    JoukenSyubetu = "分類"
            End Select

            ' Cell layout: 0 type, 1 empty, 2 code range, 3 text, 4 match flag ("一致"), 5 category
            ' ("－－"), and 6 to 11 empty. lsvJyokenList_SelectedIndexChanged reads cells 3, 4, 5
            ' and 7 to 10 by these positions.
            ItemLine = New System.Windows.Forms.ListViewItem(JoukenSyubetu)
            With lsvJyokenList
                .Items.Add(ItemLine)
                LvSub = ItemLine.SubItems.Add("")
                LvSub = ItemLine.SubItems.Add(strSinryoItem)
                LvSub = ItemLine.SubItems.Add(RegistStr)
                LvSub = ItemLine.SubItems.Add("一致")
                LvSub = ItemLine.SubItems.Add("－－")
                LvSub = ItemLine.SubItems.Add("")
                LvSub = ItemLine.SubItems.Add("")
                LvSub = ItemLine.SubItems.Add("")
                LvSub = ItemLine.SubItems.Add("")
                LvSub = ItemLine.SubItems.Add("")
                LvSub = ItemLine.SubItems.Add("")
            End With
        End If

        Me.Cursor = Cursors.Default
    End Sub

    ''' <summary>
    ''' 年月の範囲指定のクリック時
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub FilterTaisyo_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rdiTargetNenGetuAll.CheckedChanged, _
                                                                                                                rdiTargetNenGetuSeikyuNow.CheckedChanged, _
                                                                                                                rdiTargetNenGetuSinryoHani.CheckedChanged, _
                                                                                                                rdiTargetNenGetuSeikyuHani.CheckedChanged
        ' All four radio buttons share this handler. It runs for the button being cleared as well
        ' as the one being set, so it branches on which button is Checked rather than on sender.
        Dim i As Integer
        Dim SeirekiDate As String

        System.Windows.Forms.Cursor.Current = System.Windows.Forms.Cursors.WaitCursor

        ' For the current-request and all-months choices, the range panel is greyed out and
        ' disabled, and both combo lists are emptied.
        If rdiTargetNenGetuSeikyuNow.Checked Then
            pnlNengetuHani.BackColor = Color.FromArgb(224, 224, 224)
            pnlNengetuHani.Enabled = False
            cmbNengetuSt.Items.Clear()
            cmbNengetuEd.Items.Clear()
        ElseIf rdiTargetNenGetuAll.Checked Then
            pnlNengetuHani.BackColor = Color.FromArgb(224, 224, 224)
            pnlNengetuHani.Enabled = False
            cmbNengetuSt.Items.Clear()
            cmbNengetuEd.Items.Clear()
        ElseIf rdiTargetNenGetuSeikyuHani.Checked Then
            cmbNengetuSt.Items.Clear()
            cmbNengetuEd.Items.Clear()
            ' Each of the first RezeptMax_All entries is converted and added once. FindStringExact
            ' on the start combo removes duplicates. Both combos receive the same list, in the
            ' order entries are first met.
            For i = 0 To RezeptMax_All - 1
                SeirekiDate = WarekiToSeireki(RInfo(i).RISeikyuDate)
                If cmbNengetuSt.FindStringExact(SeirekiDate) = -1 Then
                    cmbNengetuSt.Items.Add(SeirekiDate)
                    cmbNengetuEd.Items.Add(SeirekiDate)
                End If
            Next
            ' A saved Filter_TargetSt is restored through Text. If none is saved, the first month
            ' is chosen as the start and, below, the last month as the end.
            If Filter_TargetSt <> "" Then
                cmbNengetuSt.Text = Filter_TargetSt
            Else
                cmbNengetuSt.SelectedIndex = 0
            End If
            If Filter_TargetEd <> "" Then
                cmbNengetuEd.Text = Filter_TargetEd
            Else
                cmbNengetuEd.SelectedIndex = cmbNengetuEd.Items.Count - 1
            End If
            pnlNengetuHani.BackColor = Color.LightGray
            pnlNengetuHani.Enabled = True
        ElseIf rdiTargetNenGetuSinryoHani.Checked Then
            cmbNengetuSt.Items.Clear()
            cmbNengetuEd.Items.Clear()
            ' This works like the request-month branch above but takes the months from
            ' RISinryoDate.
            For i = 0 To RezeptMax_All - 1
                SeirekiDate = WarekiToSeireki(RInfo(i).RISinryoDate)
                If cmbNengetuSt.FindStringExact(SeirekiDate) = -1 Then
                    cmbNengetuSt.Items.Add(SeirekiDate)
                    cmbNengetuEd.Items.Add(SeirekiDate)
                End If
            Next
            If Filter_TargetSt <> "" Then
                cmbNengetuSt.Text = Filter_TargetSt
            Else
                cmbNengetuSt.SelectedIndex = 0
            End If
            If Filter_TargetEd <> "" Then
                cmbNengetuEd.Text = Filter_TargetEd
            Else
                cmbNengetuEd.SelectedIndex = cmbNengetuEd.Items.Count - 1
            End If
            pnlNengetuHani.BackColor = Color.LightGray
            pnlNengetuHani.Enabled = True
        End If

        System.Windows.Forms.Cursor.Current = System.Windows.Forms.Cursors.Default
    End Sub
#End Region

#Region " 診療データ検索リスト作成 "
    ''' <summary>
    ''' マスター検索
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub btnGetMasterItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnGetMasterItem.Click
        ' MasterSearchCode and MasterGetData are shared with Form_MasterSearch. MasterGetData is
        ' reset to one empty string before the modal dialog opens. Afterwards, "Cancel" keeps the
        ' current list, "" clears it, and any other value is read as comma-separated records.
        Dim i As Integer
        Dim SearchData() As String
        Dim ItemLine As System.Windows.Forms.ListViewItem
        Dim LvSub As System.Windows.Forms.ListViewItem.ListViewSubItem
        Dim ColumnH As System.Windows.Forms.ColumnHeader
        Dim loopCnt As Integer

        MasterSearchCode = "Filter"
        ReDim MasterGetData(0)
        MasterGetData(0) = ""
        Dim mf As New Form_MasterSearch
        mf.ShowDialog()

        ' Returning before Items.Clear keeps the previous search results when the dialog is
        ' cancelled.
        If MasterGetData(0) = "Cancel" Then
            Return
        End If

        lsvSearchList.Items.Clear()
        If MasterGetData(0) = "" Then
            Return
        End If

        Me.Cursor = Cursors.WaitCursor

        ' Each record is split on commas and fields 0 to 5 become the six cells. A record with
        ' fewer than six fields would raise an index error here.
        For i = 0 To UBound(MasterGetData)
            SearchData = Split(MasterGetData(i), ",")
            ItemLine = New System.Windows.Forms.ListViewItem(SearchData(0))
            With lsvSearchList
                .Items.Add(ItemLine)
                LvSub = ItemLine.SubItems.Add(SearchData(1))
                LvSub = ItemLine.SubItems.Add(SearchData(2))
                LvSub = ItemLine.SubItems.Add(SearchData(3))
                LvSub = ItemLine.SubItems.Add(SearchData(4))
                LvSub = ItemLine.SubItems.Add(SearchData(5))
            End With
        Next

        loopCnt = 0
        ' A width of -2 makes each column fit the wider of its header and its contents.
        For Each ColumnH In lsvSearchList.Columns
            ColumnH.Width = -2
            loopCnt = loopCnt + 1
        Next ColumnH

        Me.Cursor = Cursors.Default
    End Sub
#End Region

#Region " 条件A・Bボタン押下時 "
    ''' <summary>
    ''' The order matters. EditJyokenBackup saves the list under the old EditJNo, the list is then
    ''' cleared, and EditJyokenDisp loads the set for the radio button that is now checked and
    ''' updates EditJNo.
    ''' </summary>
    Private Sub rdiJyoken_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles rdiJyoken1.Click, rdiJyoken2.Click, rdiJyoken3.Click
        EditJyokenBackup()
        lsvJyokenList.Items.Clear()
        EditJyokenDisp()
    End Sub

    ''' <summary>
    ''' The set shown before the switch (EditJNo 1 to 3) gets the three combo selections and one
    ''' string per row, with cells 0 to 11 joined by commas. An empty list is stored as a single ""
    ''' element, which EditJyokenDisp reads as "no rows". Cell text must not contain commas, because
    ''' restoring splits on them.
    ''' </summary>
    Private Sub EditJyokenBackup()
        Dim JData As String
        '直前に見ていた条件のデータを退避
        Select Case EditJNo
            Case 1
                EditJyokenHani(0) = CStr(cmbSinryoJyokenHani.SelectedItem)
                EditJyokenA(0) = CStr(cmbSinryoJyokenA.SelectedItem)
                EditJyokenB(0) = CStr(cmbSinryoJyokenB.SelectedItem)
                If lsvJyokenList.Items.Count = 0 Then
                    ReDim EditJ1Data(0)
                    EditJ1Data(0) = ""
                Else
                    ReDim EditJ1Data(lsvJyokenList.Items.Count - 1)
                    For i As Integer = 0 To lsvJyokenList.Items.Count - 1
                        JData = lsvJyokenList.Items.Item(i).SubItems(0).Text
                        ' Cells 1 to 11 are read without checking, so every row must have twelve
                        ' cells, as btnAddKubun_Click creates them.
                        For j As Integer = 1 To 11
                            JData = JData & "," & lsvJyokenList.Items.Item(i).SubItems(j).Text
                        Next
                        EditJ1Data(i) = JData
                    Next
                End If
            Case 2
                EditJyokenHani(1) = CStr(cmbSinryoJyokenHani.SelectedItem)
                EditJyokenA(1) = CStr(cmbSinryoJyokenA.SelectedItem)
                EditJyokenB(1) = CStr(cmbSinryoJyokenB.SelectedItem)
                If lsvJyokenList.Items.Count = 0 Then
                    ReDim EditJ2Data(0)
                    EditJ2Data(0) = ""
                Else
                    ReDim EditJ2Data(lsvJyokenList.Items.Count - 1)
                    For i As Integer = 0 To lsvJyokenList.Items.Count - 1
                        JData = lsvJyokenList.Items.Item(i).SubItems(0).Text
                        For j As Integer = 1 To 11
                            JData = JData & "," & lsvJyokenList.Items.Item(i).SubItems(j).Text
                        Next
                        EditJ2Data(i) = JData
                    Next
                End If
            Case 3
                EditJyokenHani(2) = CStr(cmbSinryoJyokenHani.SelectedItem)
                EditJyokenA(2) = CStr(cmbSinryoJyokenA.SelectedItem)
                EditJyokenB(2) = CStr(cmbSinryoJyokenB.SelectedItem)
                If lsvJyokenList.Items.Count = 0 Then
                    ReDim EditJ3Data(0)
                    EditJ3Data(0) = ""
                Else
                    ReDim EditJ3Data(lsvJyokenList.Items.Count - 1)
                    For i As Integer = 0 To lsvJyokenList.Items.Count - 1
                        JData = lsvJyokenList.Items.Item(i).SubItems(0).Text
                        For j As Integer = 1 To 11
                            JData = JData & "," & lsvJyokenList.Items.Item(i).SubItems(j).Text
                        Next
                        EditJ3Data(i) = JData
                    Next
                End If
        End Select
    End Sub

    ''' <summary>
    ''' The set is chosen from the checked radio button, and the third set is the fallback. Its
    ''' combo selections are restored, EditJNo is set so the next backup writes to the same set, and
    ''' rows are rebuilt from the saved strings. Each EditJnData array must have at least element 0.
    ''' </summary>
    Private Sub EditJyokenDisp()
        Dim i As Integer
        Dim j As Integer
        Dim ColumnH As System.Windows.Forms.ColumnHeader
        Dim SplitData() As String
        Dim lvSub As System.Windows.Forms.ListViewItem.ListViewSubItem
        Dim lvItem As System.Windows.Forms.ListViewItem

        If rdiJyoken1.Checked Then
            lblJyokenLabelA.Text = "条件①の抽出は、リストの"
            lblJyokenLabelB.Text = "診療内容条件①の範囲"
            cmbSinryoJyokenHani.SelectedItem = EditJyokenHani(0)
            cmbSinryoJyokenA.SelectedItem = EditJyokenA(0)
            cmbSinryoJyokenB.SelectedItem = EditJyokenB(0)
            EditJNo = 1
            ' A first element of "" is the marker for an empty set. For example, saving an empty
            ' list stores {""}, so no rows are added here.
            If EditJ1Data(0) <> "" Then
                For i = 0 To UBound(EditJ1Data)
                    SplitData = Split(EditJ1Data(i), ",")
                    lvItem = New System.Windows.Forms.ListViewItem(SplitData(0))
                    With lsvJyokenList
                        .Items.Add(lvItem)
                        lvSub = lvItem.SubItems.Add(SplitData(1))
                        lvSub = lvItem.SubItems.Add(SplitData(2))
                        lvSub = lvItem.SubItems.Add(SplitData(3))
                        lvSub = lvItem.SubItems.Add(SplitData(4))
                        lvSub = lvItem.SubItems.Add(SplitData(5))
                        lvSub = lvItem.SubItems.Add(SplitData(6))
                        lvSub = lvItem.SubItems.Add(SplitData(7))
                        lvSub = lvItem.SubItems.Add(SplitData(8))
                        lvSub = lvItem.SubItems.Add(SplitData(9))
                        lvSub = lvItem.SubItems.Add(SplitData(10))
                        lvSub = lvItem.SubItems.Add(SplitData(11))
                    End With
                Next
            End If
        ElseIf rdiJyoken2.Checked Then
            lblJyokenLabelA.Text = "条件②の抽出は、リストの"
            lblJyokenLabelB.Text = "診療内容条件②の範囲"
            cmbSinryoJyokenHani.SelectedItem = EditJyokenHani(1)
            cmbSinryoJyokenA.SelectedItem = EditJyokenA(1)
            cmbSinryoJyokenB.SelectedItem = EditJyokenB(1)
            EditJNo = 2
            If EditJ2Data(0) <> "" Then
                For i = 0 To UBound(EditJ2Data)
                    SplitData = Split(EditJ2Data(i), ",")
                    lvItem = New System.Windows.Forms.ListViewItem(SplitData(0))
                    With lsvJyokenList
                        .Items.Add(lvItem)
                        lvSub = lvItem.SubItems.Add(SplitData(1))
                        lvSub = lvItem.SubItems.Add(SplitData(2))
                        lvSub = lvItem.SubItems.Add(SplitData(3))
                        lvSub = lvItem.SubItems.Add(SplitData(4))
                        lvSub = lvItem.SubItems.Add(SplitData(5))
                        lvSub = lvItem.SubItems.Add(SplitData(6))
                        lvSub = lvItem.SubItems.Add(SplitData(7))
                        lvSub = lvItem.SubItems.Add(SplitData(8))
                        lvSub = lvItem.SubItems.Add(SplitData(9))
                        lvSub = lvItem.SubItems.Add(SplitData(10))
                        lvSub = lvItem.SubItems.Add(SplitData(11))
                    End With
                Next
            End If
        Else
            lblJyokenLabelA.Text = "条件③の抽出は、リストの"
            lblJyokenLabelB.Text = "診療内容条件③の範囲"
            cmbSinryoJyokenHani.SelectedItem = EditJyokenHani(2)
            cmbSinryoJyokenA.SelectedItem = EditJyokenA(2)
            cmbSinryoJyokenB.SelectedItem = EditJyokenB(2)
            EditJNo = 3
            If EditJ3Data(0) <> "" Then
                For i = 0 To UBound(EditJ3Data)
                    SplitData = Split(EditJ3Data(i), ",")
                    lvItem = New System.Windows.Forms.ListViewItem(SplitData(0))
                    With lsvJyokenList
                        .Items.Add(lvItem)
                        lvSub = lvItem.SubItems.Add(SplitData(1))
                        lvSub = lvItem.SubItems.Add(SplitData(2))
                        lvSub = lvItem.SubItems.Add(SplitData(3))
                        lvSub = lvItem.SubItems.Add(SplitData(4))
                        lvSub = lvItem.SubItems.Add(SplitData(5))
                        lvSub = lvItem.SubItems.Add(SplitData(6))
                        lvSub = lvItem.SubItems.Add(SplitData(7))
                        lvSub = lvItem.SubItems.Add(SplitData(8))
                        lvSub = lvItem.SubItems.Add(SplitData(9))
                        lvSub = lvItem.SubItems.Add(SplitData(10))
                        lvSub = lvItem.SubItems.Add(SplitData(11))
                    End With
                Next
            End If
        End If

        ' The columns are re-fitted to the restored rows, using the same -2 auto-size width as the
        ' search list.
        i = 0
        For Each ColumnH In lsvJyokenList.Columns
            ColumnH.Width = -2
            i = i + 1
        Next ColumnH
    End Sub
#End Region

#Region " 条件リスト操作 "
    Private Sub btnJyokenAllSelect_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnJyokenAllSelect.Click
        Dim i As Integer

        If lsvJyokenList.Items.Count = 0 Then
            Return
        End If

        For i = 0 To lsvJyokenList.Items.Count - 1
            lsvJyokenList.Items.Item(i).Selected = True
        Next

        lsvJyokenList.Focus()
    End Sub

    Private Sub btnJyokenAllRelease_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnJyokenAllRelease.Click
        If lsvJyokenList.Items.Count = 0 Then
            Return
        End If

        ' SelectedItems shrinks each time an item is deselected, so the loop always clears element
        ' 0 until none is left.
        Do Until lsvJyokenList.SelectedItems.Count < 1
            lsvJyokenList.SelectedItems.Item(0).Selected = False
        Loop

        lsvJyokenList.Focus()
    End Sub

    Private Sub btnJyokenUp_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnJyokenUp.Click
        Dim i As Integer
        Dim ItemLine As System.Windows.Forms.ListViewItem

        If lsvJyokenList.SelectedItems.Count = 0 Then
            Return
        End If

        If lsvJyokenList.Items.Count <= 1 Then
            Return
        End If

        ' Each unselected row directly above a selected row is moved down one place, so a selected
        ' block rises by one. Trace [A, B*, C*, D]: at i=1, A is moved giving [B, A, C, D]; at
        ' i=2, A moves again giving [B, C, A, D]. A selected row already at the top stays there.
        For i = 1 To lsvJyokenList.Items.Count - 1
            If lsvJyokenList.Items.Item(i - 1).Selected = False And _
                       lsvJyokenList.Items.Item(i).Selected = True Then
                ItemLine = lsvJyokenList.Items.Item(i - 1)
                lsvJyokenList.Items.Item(i - 1).Remove()
                lsvJyokenList.Items.Insert(i, ItemLine)
            End If
        Next
    End Sub

    Private Sub btnJyokenDown_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnJyokenDown.Click
        Dim i As Integer
        Dim ItemLine As System.Windows.Forms.ListViewItem

        If lsvJyokenList.SelectedItems.Count = 0 Then
            Return
        End If

        If lsvJyokenList.Items.Count <= 1 Then
            Return
        End If

        ' The loop mirrors the Up button, going from the bottom. Trace [A, B*, C*, D]: at i=2, D
        ' moves giving [A, B, D, C]; at i=1, D moves again giving [A, D, B, C]. A selected last
        ' row stays where it is.
        For i = lsvJyokenList.Items.Count - 2 To 0 Step -1
            If lsvJyokenList.Items.Item(i + 1).Selected = False And _
                       lsvJyokenList.Items.Item(i).Selected = True Then
                ItemLine = lsvJyokenList.Items.Item(i + 1)
                lsvJyokenList.Items.Item(i + 1).Remove()
                lsvJyokenList.Items.Insert(i, ItemLine)
            End If
        Next
    End Sub

    Private Sub btnJyokenDelete_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnJyokenDelete.Click
        Me.Cursor = Cursors.WaitCursor

        ' Removing an item also drops it from SelectedItems, so element 0 is removed each time
        ' until the selection is empty. With no selection, the loop does nothing.
        Do Until lsvJyokenList.SelectedItems.Count < 1
            lsvJyokenList.SelectedItems.Item(0).Remove()
        Loop

        Me.Cursor = Cursors.Default
    End Sub

    Private Sub lsvJyokenList_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lsvJyokenList.SelectedIndexChanged
        ' Only a single selection loads the detail fields from cells 3, 4 and 7 to 10. Zero or
        ' several selected rows reset the fields to blank or their defaults.
        If lsvJyokenList.SelectedItems.Count = 1 Then
            lblItemName.Text = lsvJyokenList.SelectedItems.Item(0).SubItems.Item(3).Text()
            If lsvJyokenList.SelectedItems.Item(0).SubItems.Item(4).Text() = "一致" Then
                rdiItemMatch.Checked = True
            Else
                rdiItemUnMatch.Checked = True
            End If
            txtItemSuu.Text = lsvJyokenList.SelectedItems.Item(0).SubItems.Item(7).Text()
            txtItemKai.Text = lsvJyokenList.SelectedItems.Item(0).SubItems.Item(8).Text()
            txtItemTotalSuu.Text = lsvJyokenList.SelectedItems.Item(0).SubItems.Item(9).Text()
            cmbItemSuuJyoken.SelectedItem = lsvJyokenList.SelectedItems.Item(0).SubItems.Item(10).Text()
            ' The category in cell 5 maps to combo positions 0 to 12 in the order listed. A value
            ' not listed leaves cmbItemSinku at its previous selection.
            Select Case lsvJyokenList.SelectedItems.Item(0).SubItems.Item(5).Text()
                Case "－－"
                    cmbItemSinku.SelectedIndex = 0
                Case "初・再診料"
                    cmbItemSinku.SelectedIndex = 1
                Case "医学管理等"
                    cmbItemSinku.SelectedIndex = 2
                Case "在宅医療"
                    cmbItemSinku.SelectedIndex = 3
                Case "投薬"
                    cmbItemSinku.SelectedIndex = 4
                Case "注射"
                    cmbItemSinku.SelectedIndex = 5
                Case "処置"
                    cmbItemSinku.SelectedIndex = 6
                Case "手術･麻酔"
                    cmbItemSinku.SelectedIndex = 7
                Case "検査"
                    cmbItemSinku.SelectedIndex = 8
                Case "画像診断"
                    cmbItemSinku.SelectedIndex = 9
                Case "その他"
                    cmbItemSinku.SelectedIndex = 10
                Case "入院料等"
                    cmbItemSinku.SelectedIndex = 11
                Case "食事・生活"
                    cmbItemSinku.SelectedIndex = 12
            End Select
        Else
            lblItemName.Text = ""
            rdiItemMatch.Checked = True
            txtItemSuu.Text = ""
            txtItemKai.Text = ""
            txtItemTotalSuu.Text = ""
            cmbItemSuuJyoken.SelectedIndex = 0
            cmbItemSinku.SelectedIndex = 0
        End If
    End Sub
#End Region
End Class
