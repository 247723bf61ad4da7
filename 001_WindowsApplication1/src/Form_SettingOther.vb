''' <summary>
''' Settings dialog that copies shared setting values into its controls on load, lets the user edit
''' them, and writes them back only when OK passes every check. The chart-number tab offers three
''' modes: no processing, splitting by a separator, or taking digit ranges. The message tab holds
''' polling and deletion options, and the check-system tab describes the columns of CSV result files
''' from another checking system. Reading sample CSV files fills the sample grid, the display-item
''' list and the column combos from the combined headers of those files. Choosing an outpatient,
''' inpatient or DPC column then fills the matching string combo with that column's distinct values.
''' Cancel and Clear change only the form, while OK assigns the shared values, calls SetupIni_Write
''' and closes.
''' </summary>
Public Class Form_SettingOther

    ''' <summary>
    ''' Selects which cancel prompt is shown: the prompt warning about discarded changes when True,
    ''' and a plain stop prompt otherwise. It is reset to False each time the form loads.
    ''' </summary>
    Private SettingChangeFlag As Boolean


    Private Sub Form_SettingOther_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Cleared first so that each opening of the form starts with the plain cancel prompt.
        SettingChangeFlag = False
        SettingInit()
    End Sub

    ''' <summary>
    ''' Copies the shared settings into the controls and writes nothing back, so the controls are
    ''' the only working copy until OK saves them.
    ''' </summary>
    Private Sub SettingInit()
        ' IDProcessing values 0, 1 and 2 map to no processing, separator split and digit ranges.
        ' Any other value leaves the three radio buttons as the designer set them.
        Select Case IDProcessing
            Case 0
                rdiIDNoProcessing.Checked = True
            Case 1
                rdiIDSplitProcessing.Checked = True
            Case 2
                rdiIDRangeProcessing.Checked = True
        End Select
        txtIDSplitStr.Text = IDSplitStr
        ' IDSplitNo is used directly as a combo index, so it must be -1 or within the combo's item
        ' range, or the assignment throws.
        cmbIDSplitNo.SelectedIndex = IDSplitNo
        chkIDSplitUse1.Checked = IDSplitUse1
        txtIDSplitItem1.Text = IDSplitItem1
        chkIDSplitUse2.Checked = IDSplitUse2
        txtIDSplitItem2.Text = IDSplitItem2

        ' NumericUpDown.Value throws when given a value outside the control's Minimum to Maximum
        ' range, so every stored number must stay inside the designer limits.
        nudIDRange1St.Value = IDRange1St
        nudIDRange1Ed.Value = IDRange1Ed
        chkIDRange2Use.Checked = IDRange2Use
        nudIDRange2St.Value = IDRange2St
        nudIDRange2Ed.Value = IDRange2Ed
        txtIDRange2Item.Text = IDRange2Item
        chkIDRange3Use.Checked = IDRange3Use
        nudIDRange3St.Value = IDRange3St
        nudIDRange3Ed.Value = IDRange3Ed
        txtIDRange3Item.Text = IDRange3Item
        chkIDDeleteZero.Checked = IDDeleteZero
        chkIDOtherDeleteZero.Checked = IDOtherDeleteZero

        nudSchedulePeriodCommon.Value = SchedulePeriodCommon
        nudSchedulePeriodPrivate.Value = SchedulePeriodPrivate

        nudMsgGetRangeSt.Value = MsgGetRangeSt
        nudMsgGetRangeEd.Value = MsgGetRangeEd
        chkMsgGetSecondLock.Checked = MsgGetSecondLock
        nudMsgGetSecond.Value = MsgGetSecond
        chkMsgDeleteAfterPass.Checked = MsgDeleteAfterPass
        nudMsgDeleteAfterDay.Value = MsgDeleteAfterDay
        chkMsgDeleteAfterRead.Checked = MsgDeleteAfterRead

        ' Clear drops the columns as well as the items, so the single header column is added again
        ' before the saved items go in.
        With Me.lsvCheckSystemItemList
            .Clear()
            .Sorting = SortOrder.None
            .Columns.Add("項目名", 316, HorizontalAlignment.Left)
        End With

        ' CSDisplayItem is the comma-joined list built by btnOK in display order, so
        ' "ID,Name,Ward" becomes three rows in that order. The guard matters because splitting an
        ' empty string yields one empty entry.
        If CSDisplayItem <> "" Then
            Dim arr() As String = Split(CSDisplayItem, ",")
            Dim intMSG1 As Integer
            For Each str As String In arr
                lsvCheckSystemItemList.Items.Add(str)
            Next
            ' Every saved entry was a checked item when it was saved, so all are checked again.
            ' Only these names appear in the list until sample files are read again.
            For intMSG1 = 0 To lsvCheckSystemItemList.Items.Count - 1
                lsvCheckSystemItemList.Items(intMSG1).Checked = True
            Next
        End If

        ' Only Text is set, so the drop-down lists stay empty until sample files are read. Because
        ' the sample grid is empty, the string combos keep their saved text.
        cmbCheckSystemIDItem.Text = CSIDItem
        If CSIDProcessing = True Then
            rdiCheckSystemIDProcessing.Checked = True
        Else
            rdiCheckSystemIDNoProcessing.Checked = True
        End If

        cmbCheckSystemOutPatientItem.Text = CSOutPatientItem
        cmbCheckSystemOutPatientItemStr.Text = CSOutPatientItemStr
        cmbCheckSystemInPatientItem.Text = CSInPatientItem
        cmbCheckSystemInPatientItemStr.Text = CSInPatientItemStr
        cmbCheckSystemDPCPatientItem.Text = CSDPCPatientItem
        cmbCheckSystemDPCPatientItemStr.Text = CSDPCPatientItemStr
        cmbCheckSystemSinryoNengetuItem.Text = CSSinryoNengetuItem

        txtCheckSystemName.Text = CSName

    End Sub

    ''' <summary>
    ''' The form closes only on Yes. Shared settings are written only by btnOK, so closing here
    ''' discards every edit made on the form.
    ''' </summary>
    Private Sub btnCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCancel.Click
        If SettingChangeFlag = True Then
            If MsgBox("設定が変更されています。" & vbCrLf & "変更を取り消し、共通設定を中止しますか？", _
                      MsgBoxStyle.YesNo, "共通設定") = MsgBoxResult.Yes Then
                Me.Close()
            End If
        Else
            If MsgBox("共通設定を中止しますか？", _
                      MsgBoxStyle.YesNo, "共通設定") = MsgBoxResult.Yes Then
                Me.Close()
            End If
        End If
    End Sub

    ''' <summary>
    ''' Whitespace-only input becomes empty, so the OK check for a missing separator catches it.
    ''' StrConv with vbNarrow then turns full-width characters into half-width ones, so a full-width
    ''' slash becomes '/'.
    ''' </summary>
    Private Sub txtIDSplitStr_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtIDSplitStr.LostFocus
        If Trim(txtIDSplitStr.Text) = "" Then txtIDSplitStr.Text = ""
        txtIDSplitStr.Text = StrConv(txtIDSplitStr.Text, vbNarrow)
    End Sub

    ''' <summary>
    ''' Lets the user pick one or more CSV result files and passes the whole array to
    ''' CheckSystemFileRead.
    ''' </summary>
    Private Sub btnCheckSystemSampleRead_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCheckSystemSampleRead.Click
        Dim strFname() As String
        With OpenFileDialog
            .InitialDirectory = Folder_CheckSystemListImport
            .Title = "点検結果ファイルを選択してください。（複数選択可）"
            .Filter = "点検結果ファイル（*.csv）|*.csv"
            .Multiselect = True
            .FileName = ""
            .FilterIndex = 1
            ' Cancel leaves the current grid, lists and combos untouched.
            If .ShowDialog = DialogResult.Cancel Then Exit Sub
            strFname = .FileNames
        End With

        ' The parent folder of the first chosen file, with a trailing backslash added, becomes the
        ' starting folder for the next dialog.
        If Trim(strFname(0)) <> "" Then
            Folder_CheckSystemListImport = My.Computer.FileSystem.GetParentPath(strFname(0)) & "\"
        End If

        CheckSystemFileRead(strFname)

    End Sub

    ''' <summary>
    ''' Builds the check-system lists in two passes over the same files. Pass one collects the
    ''' header names of every file into strItem, in order of first appearance and without
    ''' duplicates. Pass two re-reads each file and places its data rows under those shared columns,
    ''' matched by header name. FilePath is untyped and only has to be enumerable.
    ''' </summary>
    Private Sub CheckSystemFileRead(ByVal FilePath)
        Me.Refresh()
        Me.Cursor = Cursors.WaitCursor
        Dim myCnt As Integer
        Dim myCnt2 As Integer
        Dim myCheck As Boolean
        ' Starts with one empty slot that the first new name fills, and the array grows only when
        ' its last slot is already used. Files headed 'ID,Name' and 'Name,Ward' give {ID, Name,
        ' Ward}.
        Dim strItem(0) As String
        For Each f As Object In FilePath
            ' The test only requires '.csv' somewhere in the lowercased path. Other files are
            ' reported and skipped, and the loop continues with the next file.
            If InStr(LCase(f), ".csv") < 1 Then
                MsgBox("選択された以下のファイルは読込可能なＣＳＶ形式ファイルではありません。" & vbCrLf & f, MsgBoxStyle.Information, "共通設定")
            Else
                Try
                    Dim objEnc As Text.Encoding
                    ' Code page 0 gives the system's default ANSI encoding, so each file is
                    ' decoded with the machine's local code page.
                    objEnc = System.Text.Encoding.GetEncoding(0)
                    Dim strReadLine As String() = IO.File.ReadAllLines(f, objEnc)

                    ' Only the first line is treated as the header row. An empty file throws here,
                    ' and the Catch below reports it.
                    Dim strPickupItem() As String = Split(strReadLine(0), ",")

                    For myCnt = 0 To UBound(strPickupItem)
                        myCheck = False
                        For myCnt2 = 0 To UBound(strItem)
                            If strItem(myCnt2) = strPickupItem(myCnt) Then
                                myCheck = True
                                Exit For
                            End If
                        Next
                        If myCheck = False Then
                            If strItem(UBound(strItem)) <> "" Then
                                ReDim Preserve strItem(UBound(strItem) + 1)
                            End If
                            strItem(UBound(strItem)) = strPickupItem(myCnt)
                        End If
                    Next
                Catch exc As Exception
                    ' A failure in one file is shown with its path, and the next file is still
                    ' processed. Names already collected from earlier files are kept.
                    MsgBox(exc.Message & vbCrLf & "以下の点検結果ファイルの項目名チェックに失敗しました。" & vbCrLf & "再選択してください。" & vbCrLf & f, MsgBoxStyle.Information, "共通設定")
                End Try
            End If
        Next

        ' Clear removes columns as well as rows, so the sample grid is rebuilt entirely from
        ' strItem.
        lsvCheckSystemSampleList.Clear()
        lsvCheckSystemSampleList.Sorting = SortOrder.None
        ' The display-item list is rebuilt unchecked and in header order. The saved checks and
        ' ordering are lost and must be set again before OK.
        lsvCheckSystemItemList.Clear()
        lsvCheckSystemItemList.Columns.Add("", 280, HorizontalAlignment.Left)
        lsvCheckSystemItemList.Sorting = SortOrder.None
        ' Only the column-choice combos are emptied here. The outpatient, inpatient and DPC string
        ' combos are refilled later, when a column is chosen.
        cmbCheckSystemIDItem.Items.Clear()
        cmbCheckSystemOutPatientItem.Items.Clear()
        cmbCheckSystemInPatientItem.Items.Clear()
        cmbCheckSystemDPCPatientItem.Items.Clear()
        cmbCheckSystemSinryoNengetuItem.Items.Clear()

        ' Every list is filled from the same strItem order, so a combo's SelectedIndex equals the
        ' column index in the sample grid, and the SelectedIndexChanged handlers rely on this. If
        ' no header was read, strItem still holds one empty name, so one blank entry is added
        ' everywhere.
        For myCnt = 0 To UBound(strItem)
            lsvCheckSystemSampleList.Columns.Add(strItem(myCnt), 100, HorizontalAlignment.Left)
            ' The second argument is an image index, not a check state.
            lsvCheckSystemItemList.Items.Add(strItem(myCnt), myCnt + 1)
            cmbCheckSystemIDItem.Items.Add(strItem(myCnt))
            cmbCheckSystemOutPatientItem.Items.Add(strItem(myCnt))
            cmbCheckSystemInPatientItem.Items.Add(strItem(myCnt))
            cmbCheckSystemDPCPatientItem.Items.Add(strItem(myCnt))
            cmbCheckSystemSinryoNengetuItem.Items.Add(strItem(myCnt))
        Next

        For Each f As Object In FilePath
            If InStr(LCase(f), ".csv") < 1 Then
                MsgBox("選択された以下のファイルは読込可能なＣＳＶ形式ファイルではありません。" & vbCrLf & f, MsgBoxStyle.Information, "共通設定")
            Else
                Try
                    Dim objEnc As Text.Encoding
                    objEnc = System.Text.Encoding.GetEncoding(0)
                    Dim strReadLine As String() = IO.File.ReadAllLines(f, objEnc)
                    ' This file's own header order, used to map each of its fields to a shared
                    ' column.
                    Dim strName As String() = Split(strReadLine(0), ",")
                    Dim myLsv As ListViewItem
                    ' Data starts after the header line. The Exit For below stops after the 100th
                    ' data row, so each file adds at most 100 rows.
                    For myCnt = 1 To UBound(strReadLine)
                        ' A fresh row sized to the shared columns and blank by default, so columns
                        ' this file lacks stay empty.
                        Dim strRet(UBound(strItem)) As String
                        Dim strReadComma() As String = Split(strReadLine(myCnt), ",")
                        For myCnt2 = 0 To UBound(strItem)
                            strRet(myCnt2) = ""
                        Next

                        ' Each field goes to the shared column with the same header name, and if a
                        ' file repeats a name the later field wins. A row with fewer fields than
                        ' the header throws, which ends that file's rows at that point but keeps
                        ' the rows already added.
                        For myCnt2 = 0 To UBound(strName)
                            For myCnt3 As Integer = 0 To UBound(strItem)
                                If strName(myCnt2) = strItem(myCnt3) Then
                                    strRet(myCnt3) = strReadComma(myCnt2)
                                End If
                            Next
                        Next

                        ' Column 0 is the item text and the rest are subitems, so SubItems(n)
                        ' lines up with shared column n.
                        myLsv = New ListViewItem(strRet(0))
                        With lsvCheckSystemSampleList
                            .Items.Add(myLsv)
                            For myCnt2 = 1 To UBound(strItem)
                                myLsv.SubItems.Add(strRet(myCnt2))
                            Next
                        End With
                        If myCnt = 100 Then Exit For
                    Next

                Catch ex As Exception
                    ' Content errors are reported per file in the same way as header errors. Rows
                    ' added before the error stay in the grid.
                    MsgBox(ex.Message & vbCrLf & "以下の点検結果ファイルの内容チェックに失敗しました。" & vbCrLf & "再選択してください。" & vbCrLf & f, MsgBoxStyle.Information, "共通設定")
                End Try
            End If
        Next

        ' HeaderSize sizes each column to fit its header text.
        lsvCheckSystemSampleList.AutoResizeColumns(ColumnHeaderAutoResizeStyle.HeaderSize)

        Me.Cursor = Cursors.Default
    End Sub

    ''' <summary>
    ''' Fills the outpatient string combo with the distinct non-blank values found in the chosen
    ''' column of the sample grid.
    ''' </summary>
    Private Sub cmbCheckSystemOutPatientItem_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmbCheckSystemOutPatientItem.SelectedIndexChanged
        ' With no sample rows, as right after loading saved settings, the string combo keeps
        ' whatever text it already has.
        If lsvCheckSystemSampleList.Items.Count = 0 Then Exit Sub
        If cmbCheckSystemOutPatientItem.SelectedItem <> "" Then
            Dim strPickupItem As String
            Dim myCnt As Integer
            Dim myCnt2 As Integer
            Dim myEx As Boolean
            ' Items are cleared first, so choosing another column replaces the list instead of
            ' adding to it.
            cmbCheckSystemOutPatientItemStr.Items.Clear()
            For myCnt = 0 To lsvCheckSystemSampleList.Items.Count - 1
                ' SelectedIndex serves as the subitem index because the combo and the grid columns
                ' were built from the same list. Values are trimmed, so column values 'A', ' A',
                ' '' and 'B' give the combo 'A' and 'B'.
                strPickupItem = Trim(lsvCheckSystemSampleList.Items(myCnt).SubItems(cmbCheckSystemOutPatientItem.SelectedIndex).Text)
                If strPickupItem <> "" Then
                    If cmbCheckSystemOutPatientItemStr.Items.Count <> 0 Then
                        myEx = False
                        ' A linear scan for an equal entry drops repeats and keeps values in order
                        ' of first occurrence.
                        For myCnt2 = 0 To cmbCheckSystemOutPatientItemStr.Items.Count - 1
                            If strPickupItem = cmbCheckSystemOutPatientItemStr.Items(myCnt2) Then
                                myEx = True
                                Exit For
                            End If
                        Next
                        If myEx = False Then
                            cmbCheckSystemOutPatientItemStr.Items.Add(strPickupItem)
                        End If
                    Else
                        cmbCheckSystemOutPatientItemStr.Items.Add(strPickupItem)
                    End If
                End If
            Next
        Else
            ' When no column is chosen, only the string combo's selected text is set to empty.
            ' btnOK also blanks the string whenever its column is empty.
            cmbCheckSystemOutPatientItemStr.SelectedText = ""
        End If
    End Sub

    ''' <summary>
    ''' Same steps as the outpatient handler, applied to the inpatient column and its string combo.
    ''' </summary>
    Private Sub cmbCheckSystemInPatientItem_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmbCheckSystemInPatientItem.SelectedIndexChanged
        If lsvCheckSystemSampleList.Items.Count = 0 Then Exit Sub
        If cmbCheckSystemInPatientItem.SelectedItem <> "" Then
            Dim strPickupItem As String
            Dim myCnt As Integer
            Dim myCnt2 As Integer
            Dim myEx As Boolean
            cmbCheckSystemInPatientItemStr.Items.Clear()
            For myCnt = 0 To lsvCheckSystemSampleList.Items.Count - 1
                strPickupItem = Trim(lsvCheckSystemSampleList.Items(myCnt).SubItems(cmbCheckSystemInPatientItem.SelectedIndex).Text)
                If strPickupItem <> "" Then
                    If cmbCheckSystemInPatientItemStr.Items.Count <> 0 Then
                        myEx = False
                        For myCnt2 = 0 To cmbCheckSystemInPatientItemStr.Items.Count - 1
                            If strPickupItem = cmbCheckSystemInPatientItemStr.Items(myCnt2) Then
                                myEx = True
                                Exit For
                            End If
                        Next
                        If myEx = False Then
                            cmbCheckSystemInPatientItemStr.Items.Add(strPickupItem)
                        End If
                    Else
                        cmbCheckSystemInPatientItemStr.Items.Add(strPickupItem)
                    End If
                End If
            Next
        Else
            cmbCheckSystemInPatientItemStr.SelectedText = ""
        End If
    End Sub

    ''' <summary>
    ''' Same steps again for the DPC column and its string combo.
    ''' </summary>
    Private Sub cmbCheckSystemDPCPatientItem_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmbCheckSystemDPCPatientItem.SelectedIndexChanged
        If lsvCheckSystemSampleList.Items.Count = 0 Then Exit Sub
        If cmbCheckSystemDPCPatientItem.SelectedItem <> "" Then
            Dim strPickupItem As String
            Dim myCnt As Integer
            Dim myCnt2 As Integer
            Dim myEx As Boolean
            cmbCheckSystemDPCPatientItemStr.Items.Clear()
            For myCnt = 0 To lsvCheckSystemSampleList.Items.Count - 1
                strPickupItem = Trim(lsvCheckSystemSampleList.Items(myCnt).SubItems(cmbCheckSystemDPCPatientItem.SelectedIndex).Text)
                If strPickupItem <> "" Then
                    If cmbCheckSystemDPCPatientItemStr.Items.Count <> 0 Then
                        myEx = False
                        For myCnt2 = 0 To cmbCheckSystemDPCPatientItemStr.Items.Count - 1
                            If strPickupItem = cmbCheckSystemDPCPatientItemStr.Items(myCnt2) Then
                                myEx = True
                                Exit For
                            End If
                        Next
                        If myEx = False Then
                            cmbCheckSystemDPCPatientItemStr.Items.Add(strPickupItem)
                        End If
                    Else
                        cmbCheckSystemDPCPatientItemStr.Items.Add(strPickupItem)
                    End If
                End If
            Next

        Else
            cmbCheckSystemDPCPatientItemStr.SelectedText = ""
        End If
    End Sub

    ''' <summary>
    ''' Moves every selected item up one place while keeping adjacent selected items together.
    ''' </summary>
    Private Sub btnCheckSystemItemListUp_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCheckSystemItemListUp.Click
        If lsvCheckSystemItemList.SelectedItems.Count = 0 Then Exit Sub

        Dim intLsvPos As Integer

        ' SelectedItems is walked in ascending index order, and the unselected upper neighbour is
        ' moved below the selected item rather than the item itself. With A, B, C and C selected,
        ' B is removed (A, C) and inserted after C (A, C, B). A neighbour that is itself selected
        ' is left alone, so a block already at the top stays where it is.
        For intLsvPos = 0 To lsvCheckSystemItemList.SelectedItems.Count - 1
            If lsvCheckSystemItemList.SelectedItems(intLsvPos).Index <> 0 Then
                If lsvCheckSystemItemList.Items(lsvCheckSystemItemList.SelectedItems(intLsvPos).Index - 1).Selected = False Then
                    Dim moveItem As ListViewItem = Me.lsvCheckSystemItemList.Items(Me.lsvCheckSystemItemList.SelectedItems(intLsvPos).Index - 1)
                    Me.lsvCheckSystemItemList.Items(Me.lsvCheckSystemItemList.SelectedItems(intLsvPos).Index - 1).Remove()
                    ' After the removal the selected item has shifted up by one, so Index + 1 is
                    ' the slot directly below it.
                    Me.lsvCheckSystemItemList.Items.Insert(Me.lsvCheckSystemItemList.SelectedItems(intLsvPos).Index + 1, moveItem)
                End If
            End If
        Next
        ' Focus returns to the list after the button click took it.
        lsvCheckSystemItemList.Focus()
    End Sub

    ''' <summary>
    ''' Mirror of the up button, walking the selection from the bottom so the lowest items move
    ''' first.
    ''' </summary>
    Private Sub btnCheckSystemItemListDown_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCheckSystemItemListDown.Click
        If lsvCheckSystemItemList.SelectedItems.Count = 0 Then Exit Sub

        Dim intLsvPos As Integer

        For intLsvPos = lsvCheckSystemItemList.SelectedItems.Count - 1 To 0 Step -1
            If lsvCheckSystemItemList.SelectedItems(intLsvPos).Index <> lsvCheckSystemItemList.Items.Count - 1 Then
                ' The unselected lower neighbour is removed and inserted at the selected item's
                ' index, which pushes the selected item down. With A, B, C and A selected, B is
                ' removed (A, C) and inserted at 0 (B, A, C).
                If lsvCheckSystemItemList.Items(lsvCheckSystemItemList.SelectedItems(intLsvPos).Index + 1).Selected = False Then
                    Dim moveItem As ListViewItem = Me.lsvCheckSystemItemList.Items(Me.lsvCheckSystemItemList.SelectedItems(intLsvPos).Index + 1)
                    Me.lsvCheckSystemItemList.Items(Me.lsvCheckSystemItemList.SelectedItems(intLsvPos).Index + 1).Remove()
                    Me.lsvCheckSystemItemList.Items.Insert(Me.lsvCheckSystemItemList.SelectedItems(intLsvPos).Index, moveItem)
                End If
            End If
        Next
        lsvCheckSystemItemList.Focus()
    End Sub


    ''' <summary>
    ''' All checks run first. Each failure switches to the tab holding the control, focuses it,
    ''' shows a message and returns before any shared value changes. Only when every check passes
    ''' are the control values copied to the shared settings, SetupIni_Write called and the form
    ''' closed.
    ''' </summary>
    Private Sub btnOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOK.Click
        ' The separator is required only in split mode, and each item name only when its part is
        ' enabled.
        If rdiIDSplitProcessing.Checked = True Then
            If txtIDSplitStr.Text = "" Then
                TabControl1.SelectedTab = tpKarteID
                txtIDSplitStr.Focus()
                MsgBox("カルテ番号の区切り文字が指定されていません。", MsgBoxStyle.OkOnly, "共通設定") : Exit Sub
            End If
            If chkIDSplitUse1.Checked = True Then
                If Trim(txtIDSplitItem1.Text) = "" Then
                    TabControl1.SelectedTab = tpKarteID
                    txtIDSplitItem1.Focus()
                    MsgBox("カルテ番号を区切った後の、残りの１つ目を利用する場合、項目名が必要です。", MsgBoxStyle.OkOnly, "共通設定") : Exit Sub
                End If
            End If
            If chkIDSplitUse2.Checked = True Then
                If Trim(txtIDSplitItem2.Text) = "" Then
                    TabControl1.SelectedTab = tpKarteID
                    txtIDSplitItem2.Focus()
                    MsgBox("カルテ番号を区切った後の、残りの２つ目を利用する場合、項目名が必要です。", MsgBoxStyle.OkOnly, "共通設定") : Exit Sub
                End If
            End If
        End If

        If rdiIDRangeProcessing.Checked = True Then
            ' A start greater than the end is rejected, while an equal start and end passes.
            If nudIDRange1St.Value > nudIDRange1Ed.Value Then
                TabControl1.SelectedTab = tpKarteID
                nudIDRange1St.Focus()
                MsgBox("カルテ番号の、桁指定の大小関係が正しくありません。" & vbCrLf & _
                       "指定する桁数は、開始桁 ＜ 終了桁 で指定します。", MsgBoxStyle.OkOnly, "共通設定") : Exit Sub
            End If
            If chkIDRange2Use.Checked = True Then
                ' The name is checked only after the range order passes, so only one message is
                ' shown at a time.
                If nudIDRange2St.Value > nudIDRange2Ed.Value Then
                    TabControl1.SelectedTab = tpKarteID
                    nudIDRange2St.Focus()
                    MsgBox("カルテ番号以外の桁を利用する項目の、桁指定の大小関係が正しくありません。" & vbCrLf & _
                           "指定する桁数は、開始桁 ＜ 終了桁 で指定します。", MsgBoxStyle.OkOnly, "共通設定") : Exit Sub
                ElseIf Trim(txtIDRange2Item.Text) = "" Then
                    TabControl1.SelectedTab = tpKarteID
                    txtIDRange2Item.Focus()
                    MsgBox("カルテ番号以外の桁を利用する場合、項目名が必要です。", MsgBoxStyle.OkOnly, "共通設定") : Exit Sub
                End If
            End If
            If chkIDRange3Use.Checked = True Then
                If nudIDRange3St.Value > nudIDRange3Ed.Value Then
                    TabControl1.SelectedTab = tpKarteID
                    nudIDRange3St.Focus()
                    MsgBox("カルテ番号以外の桁を利用する項目の、桁指定の大小関係が正しくありません。" & vbCrLf & _
                           "指定する桁数は、開始桁 ＜ 終了桁 で指定します。", MsgBoxStyle.OkOnly, "共通設定") : Exit Sub
                ElseIf Trim(txtIDRange3Item.Text) = "" Then
                    TabControl1.SelectedTab = tpKarteID
                    txtIDRange3Item.Focus()
                    MsgBox("カルテ番号以外の桁を利用する場合、項目名が必要です。", MsgBoxStyle.OkOnly, "共通設定") : Exit Sub
                End If
            End If
        End If

        ' Checked in every mode, unlike the chart-number checks above.
        If nudMsgGetRangeSt.Value > nudMsgGetRangeEd.Value Then
            TabControl1.SelectedTab = tpMessage
            nudMsgGetRangeSt.Focus()
            MsgBox("メッセージ自動取得間隔のユーザー設定可能範囲の大小関係が正しくありません。" & vbCrLf & _
                   "指定する秒数は、最小秒数 ＜ 最大秒数 で指定します。", MsgBoxStyle.OkOnly, "共通設定") : Exit Sub
        End If

        ' An empty display-item list skips these checks. With items but none checked, Yes
        ' continues and saves an empty display list. With at least one checked, the chart-number
        ' column must be chosen.
        If lsvCheckSystemItemList.Items.Count <> 0 Then
            If lsvCheckSystemItemList.CheckedItems.Count = 0 Then
                TabControl1.SelectedTab = tpCheckSystem
                lsvCheckSystemItemList.Focus()
                If MsgBox("他の点検システム結果の表示する項目がチェックされていません。" & vbCrLf & _
                          "他の点検システムについて、設定せずに終了してもよろしいですか？", MsgBoxStyle.YesNo Or MsgBoxStyle.DefaultButton2, "共通設定") = MsgBoxResult.No Then
                    Exit Sub
                End If
            Else
                If cmbCheckSystemIDItem.Text = "" Then
                    TabControl1.SelectedTab = tpCheckSystem
                    cmbCheckSystemIDItem.Focus()
                    MsgBox("他の点検システム結果のカルテ番号の項目が選択されていません。", MsgBoxStyle.OkOnly, "共通設定") : Exit Sub
                End If
            End If
        End If
        ' A chosen outpatient, inpatient or DPC column needs its distinguishing string. With no
        ' column chosen, the string is blanked so that a leftover value is not saved.
        If cmbCheckSystemOutPatientItem.Text <> "" Then
            If cmbCheckSystemOutPatientItemStr.Text = "" Then
                TabControl1.SelectedTab = tpCheckSystem
                cmbCheckSystemOutPatientItemStr.Focus()
                MsgBox("他の点検システム結果の外来を区別するための文字列が選択されていません。", MsgBoxStyle.OkOnly, "共通設定") : Exit Sub
            End If
        Else
            cmbCheckSystemOutPatientItemStr.Text = ""
        End If
        If cmbCheckSystemInPatientItem.Text <> "" Then
            If cmbCheckSystemInPatientItemStr.Text = "" Then
                TabControl1.SelectedTab = tpCheckSystem
                cmbCheckSystemInPatientItemStr.Focus()
                MsgBox("他の点検システム結果の入院を区別するための文字列が選択されていません。", MsgBoxStyle.OkOnly, "共通設定") : Exit Sub
            End If
        Else
            cmbCheckSystemInPatientItemStr.Text = ""
        End If
        If cmbCheckSystemDPCPatientItem.Text <> "" Then
            If cmbCheckSystemDPCPatientItemStr.Text = "" Then
                TabControl1.SelectedTab = tpCheckSystem
                cmbCheckSystemDPCPatientItemStr.Focus()
                MsgBox("他の点検システム結果のＤＰＣを区別するための文字列が選択されていません。", MsgBoxStyle.OkOnly, "共通設定") : Exit Sub
            End If
        Else
            cmbCheckSystemDPCPatientItemStr.Text = ""
        End If
        ' If none of the three radio buttons is checked, IDProcessing keeps its previous value.
        If rdiIDNoProcessing.Checked = True Then
            IDProcessing = 0
        End If
        If rdiIDSplitProcessing.Checked = True Then
            IDProcessing = 1
        End If
        If rdiIDRangeProcessing.Checked = True Then
            IDProcessing = 2
        End If

        ' Only the separator is trimmed; the item names are saved as typed.
        IDSplitStr = Trim(txtIDSplitStr.Text)
        IDSplitNo = cmbIDSplitNo.SelectedIndex
        IDSplitUse1 = chkIDSplitUse1.Checked
        IDSplitItem1 = txtIDSplitItem1.Text
        IDSplitUse2 = chkIDSplitUse2.Checked
        IDSplitItem2 = txtIDSplitItem2.Text

        IDRange1St = nudIDRange1St.Value
        IDRange1Ed = nudIDRange1Ed.Value
        IDRange2Use = chkIDRange2Use.Checked
        IDRange2St = nudIDRange2St.Value
        IDRange2Ed = nudIDRange2Ed.Value
        IDRange2Item = txtIDRange2Item.Text
        IDRange3Use = chkIDRange3Use.Checked
        IDRange3St = nudIDRange3St.Value
        IDRange3Ed = nudIDRange3Ed.Value
        IDRange3Item = txtIDRange3Item.Text

        IDDeleteZero = chkIDDeleteZero.Checked
        IDOtherDeleteZero = chkIDOtherDeleteZero.Checked

        SchedulePeriodCommon = nudSchedulePeriodCommon.Value
        SchedulePeriodPrivate = nudSchedulePeriodPrivate.Value

        MsgGetRangeSt = nudMsgGetRangeSt.Value
        MsgGetRangeEd = nudMsgGetRangeEd.Value
        MsgGetSecondLock = chkMsgGetSecondLock.Checked
        MsgGetSecond = nudMsgGetSecond.Value
        MsgDeleteAfterPass = chkMsgDeleteAfterPass.Checked
        MsgDeleteAfterDay = nudMsgDeleteAfterDay.Value
        MsgDeleteAfterRead = chkMsgDeleteAfterRead.Checked

        ' Checked items are joined with commas in list order, so the up and down buttons decide
        ' the saved order. Checking ID and then Name gives "ID,Name", which SettingInit splits
        ' back on load.
        If lsvCheckSystemItemList.CheckedItems.Count = 0 Then
            CSDisplayItem = ""
        Else
            CSDisplayItem = lsvCheckSystemItemList.CheckedItems(0).Text
            If lsvCheckSystemItemList.CheckedItems.Count >= 2 Then
                Dim myCnt As Integer
                For myCnt = 1 To lsvCheckSystemItemList.CheckedItems.Count - 1
                    CSDisplayItem &= "," & lsvCheckSystemItemList.CheckedItems(myCnt).Text
                Next
            End If
        End If
        CSIDItem = cmbCheckSystemIDItem.Text

        If rdiCheckSystemIDProcessing.Checked = True Then
            CSIDProcessing = True
        Else
            CSIDProcessing = False
        End If
        CSOutPatientItem = cmbCheckSystemOutPatientItem.Text
        CSOutPatientItemStr = cmbCheckSystemOutPatientItemStr.Text
        CSInPatientItem = cmbCheckSystemInPatientItem.Text
        CSInPatientItemStr = cmbCheckSystemInPatientItemStr.Text
        CSDPCPatientItem = cmbCheckSystemDPCPatientItem.Text
        CSDPCPatientItemStr = cmbCheckSystemDPCPatientItemStr.Text
        CSSinryoNengetuItem = cmbCheckSystemSinryoNengetuItem.Text

        CSName = txtCheckSystemName.Text
        ' A blank name falls back to the same default that the Clear button puts in the text box.
        If Trim(CSName) = "" Then CSName = "他の点検システム"

        'ファイルに書き込む
        SetupIni_Write()


        ' Reached only after every shared value above has been assigned and SetupIni_Write has
        ' been called.
        Me.Close()

    End Sub

    ''' <summary>
    ''' Resets only the check-system controls. The shared settings keep their values until OK, so
    ''' pressing Cancel after Clear keeps the saved configuration.
    ''' </summary>
    Private Sub btnCheckSystemClear_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCheckSystemClear.Click

        If MsgBox("他の点検システムに関する設定をクリアしてもよろしいですか？", _
                  MsgBoxStyle.YesNo Or MsgBoxStyle.DefaultButton2, "共通設定") = MsgBoxResult.No Then Exit Sub

        '他の点検システム --------------------
        lsvCheckSystemSampleList.Items.Clear()

        ' Items.Clear keeps the list's column, unlike the Clear used when sample files are read.
        lsvCheckSystemItemList.Items.Clear()

        cmbCheckSystemIDItem.Items.Clear()
        ' Chart-number processing for the other system returns to the processing option.
        rdiCheckSystemIDProcessing.Checked = True
        cmbCheckSystemOutPatientItem.Items.Clear()
        cmbCheckSystemOutPatientItemStr.Items.Clear()
        cmbCheckSystemInPatientItem.Items.Clear()
        cmbCheckSystemInPatientItemStr.Items.Clear()
        cmbCheckSystemDPCPatientItem.Items.Clear()
        cmbCheckSystemDPCPatientItemStr.Items.Clear()
        cmbCheckSystemSinryoNengetuItem.Items.Clear()

        ' Emptying the item lists does not clear typed text, so each Text is reset separately.
        cmbCheckSystemIDItem.Text = ""
        cmbCheckSystemOutPatientItem.Text = ""
        cmbCheckSystemOutPatientItemStr.Text = ""
        cmbCheckSystemInPatientItem.Text = ""
        cmbCheckSystemInPatientItemStr.Text = ""
        cmbCheckSystemDPCPatientItem.Text = ""
        cmbCheckSystemDPCPatientItemStr.Text = ""
        cmbCheckSystemSinryoNengetuItem.Text = ""

        txtCheckSystemName.Text = "他の点検システム"

    End Sub

    ''' <summary>
    ''' Only shows a message listing the accepted year-month formats; no control changes.
    ''' </summary>
    Private Sub btnCheckSystemSinryoNengetuHint_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCheckSystemSinryoNengetuHint.Click
        MsgBox("診療年月のデータについて利用可能な形式は、2020年4月の場合、" & vbCrLf & vbCrLf & _
               "① 2020/4、② 2020/04、③ 202004、④ R0204、⑤ R02.04、⑥ 50204" & vbCrLf & _
               "の６パターンに対応しています。" & vbCrLf & vbCrLf & _
               "対応していない形式の場合、診療年月は設定しないでください。", MsgBoxStyle.OkOnly, "診療年月設定ヒント")
    End Sub
End Class
