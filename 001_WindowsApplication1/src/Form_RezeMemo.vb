''' <summary>
''' Edits a memo store whose records are comma-joined strings "heading,item,contents,note,files". It
''' works on the copy RezeMemo_DataTemp and only rebuilds RezeMemo_Data and calls RezeMemoData_Write
''' on save. MakeMidasi rebuilds the heading list (lsvMidasi) from the records. Selecting a heading
''' fills the item list through MakeItem, and selecting an item loads its fields and attached file
''' and folder paths into the edit controls. The register, update, rename, move and delete handlers
''' change the record array, set EditItemFlag and redraw the lists, reselecting the names kept in
''' SelectMidasi and SelectItem. A search marks matching records in a parallel flag array, which the
''' list builders read for pink highlighting while SearchFlag is set.
''' </summary>
Public Class Form_RezeMemo

    ''' <summary>
    ''' Set to True by every handler that changes the working records or their order, and reset to
    ''' False on load and after saving. btnClose_Click asks for confirmation while it is True.
    ''' </summary>
    Dim EditItemFlag As Boolean = False
    ''' <summary>
    ''' Heading name to reselect when MakeMidasi rebuilds the heading list after register, update or
    ''' search. It is emptied by btnEditNew_Click.
    ''' </summary>
    Dim SelectMidasi As String = ""
    ''' <summary>
    ''' Item name to reselect when MakeItem rebuilds the item list. Selecting a heading reuses it,
    ''' so the same item name stays selected under a different heading when one exists.
    ''' </summary>
    Dim SelectItem As String = ""
    ''' <summary>
    ''' Working set of records, one string per heading/item pair. A single element holding "" at
    ''' index 0 stands for an empty store, and several handlers test RezeMemo_DataTemp(0) = "" for
    ''' that case.
    ''' </summary>
    Dim RezeMemo_DataTemp() As String = {""}
    ''' <summary>
    ''' Set only when a search matched at least one record. It is cleared by new, register, update
    ''' and release, so the next list rebuild stops highlighting.
    ''' </summary>
    Dim SearchFlag As Boolean = False   '検索フラグ：  True = 検索中     False = 検索されていない状態
    ''' <summary>
    ''' One flag per record, by the same index as RezeMemo_DataTemp. It is resized in
    ''' btnSearchRun_Click and read by MakeMidasi and MakeItem only while SearchFlag is True.
    ''' </summary>
    Dim RezeMemo_DataSearchFlag(0) As Boolean
    ''' <summary>
    ''' File-attach mode: 1 adds the selected paths as they are, and 2 copies files into
    ''' FImportFolder and lists the copies. It is taken from the shared setting when the form is
    ''' created and written back on save and close.
    ''' </summary>
    Dim FSelect As Integer = RezeMemo_FileSelect
    ''' <summary>
    ''' Folder for imported copies. File names are appended to it directly, so it must end in "\",
    ''' which btnEditFileImportPathSelect_Click ensures when it sets the value.
    ''' </summary>
    Dim FImportFolder As String = RezeMemo_FileImportFolder

    Private Sub Form_RezeMemo_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Dim TmpSize() As String
        ' Win_RezeMemoSize holds "Left,Top,Width,Height", the same format Form_RezeMemo_ResizeEnd
        ' writes back.
        TmpSize = Split(Win_RezeMemoSize, ",")
        Me.Left = TmpSize(0)
        Me.Top = TmpSize(1)
        '最小サイズ（MinimumSize）より小さくしない（Mono は Width・Height の設定を最小サイズで止めない）
        Me.Width = Math.Max(CInt(TmpSize(2)), Me.MinimumSize.Width)
        Me.Height = Math.Max(CInt(TmpSize(3)), Me.MinimumSize.Height)
        ' Keeps the window inside the primary working area. For example, with a 1920-wide area,
        ' width 800 and a saved Left of 1500, the limit is 1920 - 800 = 1120, so Left becomes
        ' 1120.
        If Me.Left < 0 Then
            Me.Left = 0
        ElseIf Me.Left > Screen.PrimaryScreen.WorkingArea.Width - Me.Width Then
            Me.Left = Screen.PrimaryScreen.WorkingArea.Width - Me.Width
        End If
        If Me.Top < 0 Then
            Me.Top = 0
        ElseIf Me.Top > Screen.PrimaryScreen.WorkingArea.Height - Me.Height Then
            Me.Top = Screen.PrimaryScreen.WorkingArea.Height - Me.Height
        End If
        lsvEditFile.ShowItemToolTips = True
        ' Starts from the one-element "" array so an empty store reads as empty if
        ' RezeMemoData_Read adds nothing.
        ReDim RezeMemo_Data(0)
        RezeMemo_Data(0) = ""
        Call RezeMemoData_Read()
        ReDim RezeMemo_DataTemp(UBound(RezeMemo_Data))
        ' Array assignment makes both names refer to one array. Until a ReDim or a reassignment
        ' replaces either one, edits through RezeMemo_DataTemp are also visible through
        ' RezeMemo_Data.
        RezeMemo_DataTemp = RezeMemo_Data
        ' Setting a radio button raises CheckedChanged, which enables the matching folder button
        ' and sets FSelect again.
        If FSelect = 1 Then
            rdiEditFileSelectPath.Checked = True
        Else
            rdiEditFileImportPath.Checked = True
        End If
        lblEditFileImportStatus.Text = ""
        ' Clears the edit fields and selection through the same handler as the New button.
        btnEditNew.PerformClick()
        Call MakeMidasi("")
        ' Reset after setup so that loading does not count as an unsaved change.
        EditItemFlag = False
    End Sub

    ''' <summary>
    ''' Rebuilds the heading list and the heading combo box from the records, one entry per distinct
    ''' heading in order of first appearance, then selects SelName when it is present.
    ''' </summary>
    Private Sub MakeMidasi(ByVal SelName As String)

        ' With an empty store it returns without clearing either list.
        If RezeMemo_DataTemp(0) = "" Then Exit Sub

        Dim i As Integer
        Dim j As Integer
        Dim wFlag As Boolean
        Dim wSplit() As String
        lsvMidasi.Items.Clear()
        cmbEditMidasi.Items.Clear()
        For i = 0 To UBound(RezeMemo_DataTemp)
            wSplit = Split(RezeMemo_DataTemp(i), ",")
            wFlag = True
            ' Linear duplicate check against the headings already added, so building the list
            ' takes time proportional to records times headings.
            If lsvMidasi.Items.Count >= 1 Then
                j = 0
                Do While j <= lsvMidasi.Items.Count - 1 And wFlag = True
                    If wSplit(0) = lsvMidasi.Items(j).Text Then wFlag = False
                    j = j + 1
                Loop
            End If
            If wFlag = True Then
                lsvMidasi.Items.Add(wSplit(0))
                cmbEditMidasi.Items.Add(wSplit(0))
            End If
            ' Colours the most recently added heading, not a lookup by name. That row is the
            ' record's own heading when records sharing a heading sit together, as MidasiSort
            ' arranges.
            If SearchFlag = True Then
                If RezeMemo_DataSearchFlag(i) = True Then
                    If lsvMidasi.Items(lsvMidasi.Items.Count - 1).BackColor <> Color.LightPink Then lsvMidasi.Items(lsvMidasi.Items.Count - 1).BackColor = Color.LightPink
                End If
            End If
        Next i
        If SelName <> "" Then
            For i = 0 To lsvMidasi.Items.Count - 1
                If SelName = lsvMidasi.Items(i).Text Then
                    lsvMidasi.Items(i).Selected = True
                    Exit For
                End If
            Next i
        End If

    End Sub

    ''' <summary>
    ''' Lists the distinct items of the selected heading. Records are matched by the prefix
    ''' "heading,", so heading "A" does not match a record of heading "AB".
    ''' </summary>
    Private Sub MakeItem(ByVal SelName As String)

        Dim i As Integer
        Dim j As Integer
        Dim k As Integer
        Dim wFlag As Boolean
        Dim wSplit() As String

        lsvItem.Items.Clear()

        If lsvMidasi.SelectedItems.Count = 0 Then Exit Sub
        ' The length includes the comma, so Mid compares exactly the heading field. For "A," k is
        ' 2, and "AB,x,..." gives "AB", which is no match.
        k = Len(lsvMidasi.SelectedItems(0).Text & ",")
        For i = 0 To UBound(RezeMemo_DataTemp)
            If lsvMidasi.SelectedItems(0).Text & "," = Mid(RezeMemo_DataTemp(i), 1, k) Then
                wSplit = Split(RezeMemo_DataTemp(i), ",")
                wFlag = True
                If lsvItem.Items.Count >= 1 Then
                    j = 0
                    Do While j <= lsvItem.Items.Count - 1 And wFlag = True
                        If wSplit(1) = lsvItem.Items(j).Text Then wFlag = False
                        j = j + 1
                    Loop
                End If
                If wFlag = True Then
                    lsvItem.Items.Add(wSplit(1))
                    ' Only the first record that adds an item name can colour it. A later
                    ' duplicate that matches the search is not seen, because it is skipped as a
                    ' duplicate.
                    If SearchFlag = True Then
                        If RezeMemo_DataSearchFlag(i) = True Then
                            If lsvItem.Items(lsvItem.Items.Count - 1).BackColor <> Color.LightPink Then lsvItem.Items(lsvItem.Items.Count - 1).BackColor = Color.LightPink
                        End If
                    End If

                End If
            End If
        Next i
        If SelName <> "" Then
            For i = 0 To lsvItem.Items.Count - 1
                If SelName = lsvItem.Items(i).Text Then
                    lsvItem.Items(i).Selected = True
                    Exit For
                End If
            Next i
        End If

    End Sub


    Private Sub lsvMidasi_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lsvMidasi.SelectedIndexChanged
        If lsvMidasi.SelectedItems.Count = 0 Then
            lsvItem.Items.Clear()
            Exit Sub
        End If
        Me.Cursor = Cursors.WaitCursor
        ' Passes the last item name so the same item is reselected under the newly chosen heading
        ' when it exists there.
        Call MakeItem(SelectItem)
        Me.Cursor = Cursors.Default
    End Sub

    Private Sub lsvItem_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lsvItem.SelectedIndexChanged
        ' Updating needs exactly one selected item, so the button follows the selection count.
        If lsvItem.SelectedItems.Count <> 1 Then
            btnEditRenew.Enabled = False
            Exit Sub
        End If
        btnEditRenew.Enabled = True
        Me.Cursor = Cursors.WaitCursor
        Dim i As Integer = 0
        Dim j As Integer
        ' Finds the first record whose "heading,item," prefix matches the two selected list texts.
        Dim wStr As String = lsvMidasi.SelectedItems(0).Text & "," & lsvItem.SelectedItems(0).Text
        Dim wLen As Integer = Len(lsvMidasi.SelectedItems(0).Text & "," & lsvItem.SelectedItems(0).Text & ",")
        Dim wSplit() As String
        For i = 0 To UBound(RezeMemo_DataTemp)
            If wStr & "," = Mid(RezeMemo_DataTemp(i), 1, wLen) Then
                wSplit = Split(RezeMemo_DataTemp(i), ",")
                ' Everything after the fourth comma is the file list. Paths keep their own commas,
                ' so the split pieces are joined again. For "A,B,c,n,C:\x,y.txt", wSplit(4) is
                ' "C:\x" and wSplit(5) is "y.txt", giving "C:\x,y.txt".
                Dim wKaihen As String = wSplit(4)
                If UBound(wSplit) > 4 Then
                    For j = 5 To UBound(wSplit)
                        wKaihen = wKaihen & "," & wSplit(j)
                    Next j
                End If
                cmbEditMidasi.Text = wSplit(0)
                txtEditItem.Text = wSplit(1)
                ' Stored text uses "<BR>" for line breaks, so these are turned back into CRLF for
                ' display.
                txtEditContents.Text = Replace(wSplit(2), "<BR>", vbCrLf)
                txtEditNote.Text = Replace(wSplit(3), "<BR>", vbCrLf)
                lsvEditFile.Items.Clear()
                If wKaihen <> "" Then
                    ' Multiple attached paths are separated by "<BR>" inside the last field.
                    Dim Kaihen() As String = Split(wKaihen, "<BR>")
                    For j = 0 To UBound(Kaihen)
                        lsvEditFile.Items.Add(Kaihen(j))
                    Next j
                    Call FileFolderToolTipsMake()
                End If
                ' Remembered so that later heading changes and list rebuilds reselect this item.
                SelectItem = lsvItem.SelectedItems(0).Text
                txtEditContents.Focus()
                Me.Cursor = Cursors.Default
                Exit Sub
            End If
        Next i
        Me.Cursor = Cursors.Default
        ' Reached only when no record has the selected prefix, which means the lists and the
        ' records disagree.
        MsgBox("項目表示エラー：" & vbCrLf & "選択された項目を表示できませんでした。" & vbCrLf & wStr, MsgBoxStyle.OkOnly, "選択項目表示")
    End Sub

    Private Sub btnEditNew_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnEditNew.Click

        Me.Cursor = Cursors.WaitCursor
        ' Clears item colours and selection but leaves heading colours, which
        ' btnSearchRelease_Click resets.
        SearchFlag = False
        Dim i As Integer
        If lsvItem.Items.Count >= 1 Then
            For i = 0 To lsvItem.Items.Count - 1
                lsvItem.Items(i).Selected = False
                lsvItem.Items(i).BackColor = SystemColors.Window
            Next i
        End If
        cmbEditMidasi.Text = ""
        txtEditItem.Text = ""
        txtEditContents.Text = ""
        txtEditNote.Text = ""
        lsvEditFile.Items.Clear()
        SelectMidasi = ""
        SelectItem = ""
        cmbEditMidasi.Focus()
        Me.Cursor = Cursors.Default
    End Sub

    ''' <summary>
    ''' Both register buttons add a new record built from the edit fields, after refusing an empty
    ''' heading or item or a heading/item pair that already exists.
    ''' </summary>
    Private Sub btnEditRegist_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnEditRegist.Click, btnEditRegist2.Click

        Dim i As Integer
        If Trim(cmbEditMidasi.Text) = "" Then
            MsgBox("見出しが入力又は選択されていません。", MsgBoxStyle.OkOnly, "追加登録")
            Exit Sub
        End If
        If Trim(txtEditItem.Text) = "" Then
            MsgBox("項目が入力されていません。", MsgBoxStyle.OkOnly, "追加登録")
            Exit Sub
        End If
        ' The duplicate check uses the same comma-to-full-width replacement that is stored below,
        ' so "a,b" entered as an item is compared as "a，b".
        Dim wStr As String = Replace(Trim(cmbEditMidasi.Text), ",", "，") & "," & Replace(Trim(txtEditItem.Text), ",", "，")
        Dim wLen As Integer = Len(wStr & ",")
        If RezeMemo_DataTemp(0) <> "" Then
            For i = 0 To UBound(RezeMemo_DataTemp)
                If Mid(RezeMemo_DataTemp(i), 1, wLen) = wStr & "," Then
                    MsgBox("すでに同じ項目名が登録されているため、「追加登録」はできません。" & vbCrLf & _
                           "（編集した内容を上書きする場合は「更新」してください。）", MsgBoxStyle.OkOnly, "追加登録")
                    Exit Sub
                End If
            Next i
        End If
        Me.Cursor = Cursors.WaitCursor
        SearchFlag = False
        cmbEditMidasi.Text = Replace(Trim(cmbEditMidasi.Text), ",", "，")
        txtEditItem.Text = Replace(Trim(txtEditItem.Text), ",", "，")
        ' Commas in the contents and note become full-width so that splitting the record on ","
        ' still yields exactly four fields before the file list.
        txtEditContents.Text = Replace(txtEditContents.Text, ",", "，")
        txtEditNote.Text = Replace(txtEditNote.Text, ",", "，")
        SelectMidasi = cmbEditMidasi.Text
        SelectItem = txtEditItem.Text

        Dim RezeData As String = ""
        ' The record always has four commas before the file list, even when that list is empty, so
        ' field index 4 exists when the item is selected later.
        RezeData = cmbEditMidasi.Text & "," & txtEditItem.Text & "," & Replace(txtEditContents.Text, vbCrLf, "<BR>") & "," & Replace(txtEditNote.Text, vbCrLf, "<BR>") & ","
        Dim RezeKaihen As String = ""
        If lsvEditFile.Items.Count >= 1 Then
            RezeKaihen = lsvEditFile.Items(0).Text
            If lsvEditFile.Items.Count >= 2 Then
                For i = 1 To lsvEditFile.Items.Count - 1
                    RezeKaihen = RezeKaihen & "<BR>" & lsvEditFile.Items(i).Text
                Next i
            End If
            Call FileFolderToolTipsMake()
        End If
        RezeData = RezeData & RezeKaihen
        ' The first record fills the empty placeholder. Later records grow the array by one with
        ' ReDim Preserve.
        If RezeMemo_DataTemp(0) = "" Then
            RezeMemo_DataTemp(0) = RezeData
        Else
            ReDim Preserve RezeMemo_DataTemp(UBound(RezeMemo_DataTemp) + 1)
            RezeMemo_DataTemp(UBound(RezeMemo_DataTemp)) = RezeData
        End If
        EditItemFlag = True
        ' Rebuilding both lists with the saved names shows the new record selected under its
        ' heading.
        Call MakeMidasi(SelectMidasi)
        Call MakeItem(SelectItem)
        cmbEditMidasi.Focus()
        Me.Cursor = Cursors.Default

    End Sub

    ''' <summary>
    ''' Both update buttons replace the record of the selected heading and item with the edit
    ''' fields. Unlike register, this allows the heading and item to be renamed.
    ''' </summary>
    Private Sub btnEditRenew_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnEditRenew.Click, btnEditRenew2.Click

        Dim i As Integer
        If lsvItem.SelectedItems.Count <> 1 Then
            MsgBox("「更新」は、項目リストが1つ選択された状態で、実行することができます。", MsgBoxStyle.OkOnly, "更新")
            Exit Sub
        End If
        If Trim(cmbEditMidasi.Text) = "" Then
            MsgBox("見出しが入力又は選択されていません。", MsgBoxStyle.OkOnly, "更新")
            Exit Sub
        End If
        If Trim(txtEditItem.Text) = "" Then
            MsgBox("項目が入力されていません。", MsgBoxStyle.OkOnly, "更新")
            Exit Sub
        End If
        Me.Cursor = Cursors.WaitCursor
        SearchFlag = False
        cmbEditMidasi.Text = Replace(Trim(cmbEditMidasi.Text), ",", "，")
        txtEditItem.Text = Replace(Trim(txtEditItem.Text), ",", "，")
        ' The boxes themselves are left holding "<BR>" in place of line breaks after this step.
        txtEditContents.Text = Replace(Replace(txtEditContents.Text, ",", "，"), vbCrLf, "<BR>")
        txtEditNote.Text = Replace(Replace(txtEditNote.Text, ",", "，"), vbCrLf, "<BR>")
        SelectMidasi = cmbEditMidasi.Text
        SelectItem = txtEditItem.Text

        Dim RezeData As String = ""
        RezeData = cmbEditMidasi.Text & "," & txtEditItem.Text & "," & Replace(txtEditContents.Text, vbCrLf, "<BR>") & "," & Replace(txtEditNote.Text, vbCrLf, "<BR>") & ","
        Dim RezeKaihen As String = ""
        If lsvEditFile.Items.Count >= 1 Then
            RezeKaihen = lsvEditFile.Items(0).Text
            If lsvEditFile.Items.Count >= 2 Then
                For i = 1 To lsvEditFile.Items.Count - 1
                    RezeKaihen = RezeKaihen & "<BR>" & lsvEditFile.Items(i).Text
                Next i
            End If
            Call FileFolderToolTipsMake()
        End If
        RezeData = RezeData & RezeKaihen
        ' The key uses the list selection from before the edit, so a renamed heading or item still
        ' finds its old record.
        Dim MidasiItemName As String = lsvMidasi.SelectedItems(0).Text & "," & lsvItem.SelectedItems(0).Text
        Dim Flag As Boolean = False
        i = 0
        ' Only the first record with the selected "heading,item," prefix, the names before the
        ' edit, is replaced. If none matches, the error shows the built record.
        Do While i <= UBound(RezeMemo_DataTemp) And Flag = False
            If MidasiItemName & "," = Mid(RezeMemo_DataTemp(i), 1, Len(MidasiItemName & ",")) Then
                RezeMemo_DataTemp(i) = RezeData
                Flag = True
            End If
            i = i + 1
        Loop
        If Flag = False Then
            Me.Cursor = Cursors.Default
            MsgBox("更新エラー：" & vbCrLf & "更新できませんでした。" & vbCrLf & MidasiItemName & vbCrLf & RezeData, MsgBoxStyle.OkOnly, "更新")
        Else
            EditItemFlag = True
            Call MakeMidasi(SelectMidasi)
            Call MakeItem(SelectItem)
            cmbEditMidasi.Focus()
            Me.Cursor = Cursors.Default
        End If

    End Sub

    Private Sub Form_RezeMemo_ResizeEnd(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.ResizeEnd
        ' ResizeEnd also fires when a move ends, so position and size are kept in the
        ' "Left,Top,Width,Height" form that Form_RezeMemo_Load parses.
        Win_RezeMemoSize = Me.Left & "," & Me.Top & "," & Me.Width & "," & Me.Height
    End Sub

    ''' <summary>
    ''' Rebuilds RezeMemo_Data from the working records, grouped in the heading order shown in
    ''' lsvMidasi, and writes it together with the attach settings.
    ''' </summary>
    Private Sub btnSave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSave.Click

        Dim i As Integer = 0
        Dim j As Integer = 0
        Dim k As Integer
        Dim wTmp As String = ""
        Dim wMidasiLen As Integer = 0

        ' The new array has as many slots as the working set. Only records whose heading appears
        ' in the list are copied in, in list order.
        ReDim RezeMemo_Data(UBound(RezeMemo_DataTemp))
        RezeMemo_Data(0) = ""

        Me.Cursor = Cursors.WaitCursor
        ' Each heading gathers all records that start with "heading,", so records under one
        ' heading keep their relative order.
        If lsvMidasi.Items.Count <> 0 Then
            For j = 0 To lsvMidasi.Items.Count - 1
                wTmp = lsvMidasi.Items(j).Text & ","
                wMidasiLen = Len(wTmp)
                For k = 0 To UBound(RezeMemo_DataTemp)
                    If wTmp = Mid(RezeMemo_DataTemp(k), 1, wMidasiLen) Then
                        RezeMemo_Data(i) = RezeMemo_DataTemp(k)
                        i = i + 1
                    End If
                Next k
            Next j
        End If

        RezeMemo_FileSelect = FSelect
        RezeMemo_FileImportFolder = FImportFolder
        ' The attach mode and import folder are copied to the shared settings before writing.
        Call RezeMemoData_Write()
        EditItemFlag = False
        Me.Cursor = Cursors.Default
        MsgBox("保存しました。", MsgBoxStyle.OkOnly, "保存する")

    End Sub

    Private Sub btnClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnClose.Click
        ' Unsaved record changes need confirmation. Choosing No keeps the form open.
        If EditItemFlag = True Then
            If MsgBox("登録、更新若しくは削除された内容があります。" & vbCrLf & _
                   "変更された内容が保存されていませんが、そのまま閉じてよろしいですか？", MsgBoxStyle.YesNo, "閉じる") = MsgBoxResult.No Then Exit Sub
        End If
        Me.Cursor = Cursors.WaitCursor
        ' The attach mode and import folder are kept even when record edits are discarded, because
        ' SetupUserIni_Write runs on close.
        RezeMemo_FileSelect = FSelect
        RezeMemo_FileImportFolder = FImportFolder
        SetupUserIni_Write()
        Me.Cursor = Cursors.Default
        Me.Close()
    End Sub

    ''' <summary>
    ''' Handles both radio buttons. The checked one decides the mode, so either event leaves FSelect
    ''' consistent with the visible choice.
    ''' </summary>
    Private Sub rdiEditFileSelectPath_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rdiEditFileSelectPath.CheckedChanged, rdiEditFileImportPath.CheckedChanged
        If rdiEditFileSelectPath.Checked = True Then
            btnEditFileImportPathSelect.Enabled = False
            btnEditFolderSelect.Enabled = True
            FSelect = 1
        Else
            btnEditFileImportPathSelect.Enabled = True
            btnEditFolderSelect.Enabled = False
            FSelect = 2
        End If
    End Sub

    ''' <summary>
    ''' Adds chosen files to the attachment list, either as their own paths or, in import mode, as
    ''' copies in FImportFolder.
    ''' </summary>
    Private Sub btnEditFileSelect_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnEditFileSelect.Click

        Dim i As Integer
        Dim wFileSelect() As String
        Dim wAnswer As Integer

        If rdiEditFileImportPath.Checked = True Then
            ' 「取り込みフォルダ選択」で選んだフォルダ（FImportFolder、保存・閉じるで設定へ書き戻す）
            If Not System.IO.Directory.Exists(FImportFolder) Then
                MsgBox("「取り込みフォルダ選択」で指定されたフォルダ" & vbCrLf & _
                       vbCrLf & FImportFolder & vbCrLf & vbCrLf & _
                       "は無効です。" & vbCrLf & vbCrLf & _
                       "取り込みフォルダを選択してください。", MsgBoxStyle.OkOnly, "ファイル選択")
                Exit Sub
            End If
        End If

        ReDim wFileSelect(0)
        With OpenFileDialog
            .InitialDirectory = Folder_RezeptImport
            .Title = "関連ファイルを選択してください。（複数選択可）"
            .Filter = "すべてのファイル（*.*）|*.*"
            .Multiselect = True
            .FileName = ""
            .FilterIndex = 1
            ' The dialog result is not checked. After a cancel, FileNames is empty, and the UBound
            ' test below ends the handler.
            .ShowDialog()
            wFileSelect = .FileNames
        End With
        ' An empty FileNames array has UBound -1.
        If UBound(wFileSelect) < 0 Then Exit Sub
        If Trim(wFileSelect(0)) <> "" Then
            ' Remembers the folder of the first chosen file, with a trailing "\", as the start
            ' folder for btnEditFolderSelect_Click.
            Folder_RezeMemoFileImputFolder = My.Computer.FileSystem.GetParentPath(wFileSelect(0)) & "\"
        End If
        If Trim(wFileSelect(0)) = "" Then Exit Sub

        Dim wImportFolder As String = FImportFolder
        Dim wImportFlag As Integer
        Me.Cursor = Cursors.WaitCursor
        For i = 0 To UBound(wFileSelect)
            If System.IO.File.Exists(wFileSelect(i)) Then
                If rdiEditFileSelectPath.Checked = True Then
                    lsvEditFile.Items.Add(wFileSelect(i))
                Else
                    wImportFlag = 1 '1=取り込む   2=取り込まずに指定する   3=取り込まない
                    lblEditFileImportStatus.Text = System.IO.Path.GetFileName(wFileSelect(i)) & "を取込中..."
                    ' Lets the status label repaint before a possibly long copy.
                    Application.DoEvents()
                    ' When a same-named file exists, Yes copies over it, No lists the existing
                    ' copy without copying, and Cancel skips this file only.
                    If System.IO.File.Exists(wImportFolder & System.IO.Path.GetFileName(wFileSelect(i))) Then
                        wAnswer = MsgBox("以下のファイルはすでに取り込みフォルダに存在します。上書きしますか？" & vbCrLf & _
                                         wImportFolder & System.IO.Path.GetFileName(wFileSelect(i)) & vbCrLf & vbCrLf & _
                                         "は　い ＝ 上書きする" & vbCrLf & _
                                         "いいえ ＝ 上書きせず、既存のファイルをリストに登録する" & vbCrLf & _
                                         "キャンセル ＝ 登録しない", MsgBoxStyle.YesNoCancel, "ファイル選択")
                        Select Case wAnswer
                            Case MsgBoxResult.Yes
                                wImportFlag = 1
                            Case MsgBoxResult.No
                                wImportFlag = 2
                            Case MsgBoxResult.Cancel
                                wImportFlag = 3
                        End Select
                    End If
                    Select Case wImportFlag
                        Case 1
                            ' The third argument allows overwriting, which is reached only when
                            ' the file did not exist or the user chose Yes.
                            System.IO.File.Copy(wFileSelect(i), wImportFolder & System.IO.Path.GetFileName(wFileSelect(i)), True)
                            lsvEditFile.Items.Add(wImportFolder & System.IO.Path.GetFileName(wFileSelect(i)))
                        Case 2
                            lsvEditFile.Items.Add(wImportFolder & System.IO.Path.GetFileName(wFileSelect(i)))
                        Case 3
                    End Select
                    lblEditFileImportStatus.Text = ""
                    Application.DoEvents()
                End If
            Else
                ' A path that disappeared between the dialog and this loop is reported and
                ' skipped, and the other files still run.
                MsgBox("指定されたファイル" & vbCrLf & vbCrLf & wFileSelect(i) & vbCrLf & vbCrLf & "は見つかりませんでした。", MsgBoxStyle.OkOnly, "ファイル選択")
            End If
        Next i

        ' Sets tooltips to the full path text for every entry, including those just added.
        Call FileFolderToolTipsMake()
        Me.Cursor = Cursors.Default

    End Sub

    ''' <summary>
    ''' Adds a folder, with a trailing "\", to the attachment list. The dialog starts in the last
    ''' folder used, and that choice becomes the next start folder.
    ''' </summary>
    Private Sub btnEditFolderSelect_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnEditFolderSelect.Click

        Dim wFolderSelect As String = ""
        Using SelectFolder As New FolderBrowserDialog
            With SelectFolder
                .Description = "関連フォルダを選択してください。"
                .SelectedPath = Folder_RezeMemoFileImputFolder
                If .ShowDialog = Windows.Forms.DialogResult.OK Then
                    wFolderSelect = .SelectedPath
                    Folder_RezeMemoFileImputFolder = wFolderSelect & "\"
                    lsvEditFile.Items.Add(Folder_RezeMemoFileImputFolder)
                End If
            End With
        End Using
        Call FileFolderToolTipsMake()

    End Sub

    Private Sub btnEditFileImportPathSelect_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnEditFileImportPathSelect.Click

        Dim wFolderSelect As String = ""
        Using SelectFolder As New FolderBrowserDialog
            With SelectFolder
                .Description = "関連するフォルダを選択してください。"
                .SelectedPath = FImportFolder
                If .ShowDialog = Windows.Forms.DialogResult.OK Then
                    wFolderSelect = .SelectedPath
                    ' A trailing "\" is needed because import targets are built by appending file
                    ' names directly.
                    FImportFolder = wFolderSelect & "\"
                    MsgBox("取り込みフォルダを" & vbCrLf & FImportFolder & vbCrLf & "へ変更しました。", MsgBoxStyle.OkOnly, "取り込みフォルダ選択")
                End If
            End With
        End Using

    End Sub

    ''' <summary>
    ''' Removes the selected entries from the attachment list only. Files and folders on disk are
    ''' left alone, and the record changes only after register or update.
    ''' </summary>
    Private Sub btnEditFileDelete_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnEditFileDelete.Click
        If lsvEditFile.Items.Count = 0 Then
            MsgBox("削除するファイル又はフォルダがありません。", MsgBoxStyle.OkOnly, "ファイル・フォルダ削除")
            Exit Sub
        End If
        If lsvEditFile.SelectedItems.Count = 0 Then
            MsgBox("削除するファイル又はフォルダが選択されていません。", MsgBoxStyle.OkOnly, "ファイル・フォルダ削除")
            Exit Sub
        End If
        If MsgBox("選択された " & lsvEditFile.SelectedItems.Count & "件をリストから削除してもよろしいですか？", _
                  MsgBoxStyle.YesNo + MsgBoxStyle.DefaultButton2, "ファイル・フォルダ削除") = MsgBoxResult.No Then Exit Sub
        Me.Cursor = Cursors.WaitCursor
        Dim wFlag As Boolean = False
        ' Always removes SelectedItems(0), because the selection collection shrinks as each item
        ' goes.
        Do While lsvEditFile.SelectedItems.Count >= 1

            ' Flags an entry as an import copy when its path contains the import folder text and
            ' is not the folder itself.
            If InStr(lsvEditFile.SelectedItems(0).Text, FImportFolder) >= 1 And _
                lsvEditFile.SelectedItems(0).Text <> FImportFolder Then wFlag = True
            lsvEditFile.SelectedItems(0).Remove()
        Loop
        Me.Cursor = Cursors.Default
        MsgBox("削除しました。" & vbCrLf & vbCrLf & _
               "登録済みの内容を編集した場合は、更新してください。", MsgBoxStyle.OkOnly, "ファイル・フォルダ削除")
        If wFlag = True Then MsgBox("削除したファイルの中に、取り込みファイルがありました。" & vbCrLf & vbCrLf & _
               "取り込みファイルの削除は、手動で行ってください。" & vbCrLf & vbCrLf & _
               "また、登録済みの内容を編集した場合は、更新してください。", MsgBoxStyle.OkOnly, "ファイル・フォルダ削除")

    End Sub

    Private Sub btnEditFileImportPathOpen_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnEditFileImportPathOpen.Click

        If Not System.IO.Directory.Exists(FImportFolder) Then
            MsgBox("「取り込みフォルダ」が指定されていないか無効です。" & vbCrLf & vbCrLf & _
                   "取り込みフォルダを選択してください。", MsgBoxStyle.OkOnly, "取込フォルダを開く")
            Exit Sub
        End If
        System.Diagnostics.Process.Start(FImportFolder)

    End Sub

    ''' <summary>
    ''' Opens every selected path with Process.Start, so files open in their associated program and
    ''' folders open in the shell.
    ''' </summary>
    Private Sub lsvEditFile_MouseDoubleClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles lsvEditFile.MouseDoubleClick
        If lsvEditFile.SelectedItems.Count = 0 Then Exit Sub
        Me.Cursor = Cursors.WaitCursor
        Dim i As Integer
        For i = 0 To lsvEditFile.SelectedItems.Count - 1
            System.Diagnostics.Process.Start(lsvEditFile.SelectedItems(i).Text)
        Next i
        Me.Cursor = Cursors.Default
    End Sub

    ''' <summary>
    ''' Moves the selected heading up one place in the list, then reorders the records to match
    ''' through MidasiSort.
    ''' </summary>
    Private Sub btnMidasiUp_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnMidasiUp.Click
        If lsvMidasi.SelectedItems.Count = 0 Then
            MsgBox("移動させる見出しが選択されていません。", MsgBoxStyle.OkOnly, "見出しを上へ移動")
            Exit Sub
        End If
        If lsvMidasi.Items.Count <= 1 Or lsvMidasi.SelectedItems(0).Index = 0 Then Exit Sub
        Me.Cursor = Cursors.WaitCursor
        ' Inserts a copy of the previous heading after the selected one, then removes the
        ' original. For [A,B,C] with C selected, inserting "B" at index 3 gives [A,B,C,B], and
        ' removing index 1 gives [A,C,B].
        lsvMidasi.Items.Insert(lsvMidasi.SelectedItems(0).Index + 1, lsvMidasi.Items(lsvMidasi.SelectedItems(0).Index - 1).Text)
        lsvMidasi.Items(lsvMidasi.SelectedItems(0).Index - 1).Remove()
        ' The combo box is refilled so its order follows the heading list.
        cmbEditMidasi.Items.Clear()
        For i As Integer = 0 To lsvMidasi.Items.Count - 1
            cmbEditMidasi.Items.Add(lsvMidasi.Items(i).Text)
        Next i
        Call MidasiSort()
        EditItemFlag = True
        Me.Cursor = Cursors.Default
    End Sub

    ''' <summary>
    ''' Moves the selected heading down one place, then reorders the records to match through
    ''' MidasiSort.
    ''' </summary>
    Private Sub btnMidasiDown_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnMidasiDown.Click

        If lsvMidasi.SelectedItems.Count = 0 Then
            MsgBox("移動させる見出しが選択されていません。", MsgBoxStyle.OkOnly, "見出しを下へ移動")
            Exit Sub
        End If
        If lsvMidasi.Items.Count <= 1 Or lsvMidasi.SelectedItems(0).Index >= lsvMidasi.Items.Count - 1 Then Exit Sub
        Me.Cursor = Cursors.WaitCursor
        ' Inserting the next heading's text before the selection pushes the selection down one,
        ' and then the original next heading is removed. For [A,B,C] with A selected, this gives
        ' [B,A,B,C] and then [B,A,C].
        lsvMidasi.Items.Insert(lsvMidasi.SelectedItems(0).Index, lsvMidasi.Items(lsvMidasi.SelectedItems(0).Index + 1).Text)
        lsvMidasi.Items(lsvMidasi.SelectedItems(0).Index + 1).Remove()
        cmbEditMidasi.Items.Clear()
        For i As Integer = 0 To lsvMidasi.Items.Count - 1
            cmbEditMidasi.Items.Add(lsvMidasi.Items(i).Text)
        Next i
        Call MidasiSort()
        EditItemFlag = True
        Me.Cursor = Cursors.Default

    End Sub

    ''' <summary>
    ''' Reorders the working records into heading-list order, keeping the relative order of records
    ''' within each heading. The result has the same number of slots as before.
    ''' </summary>
    Private Sub MidasiSort()

        Dim i As Integer = 0
        Dim j As Integer = 0
        Dim k As Integer
        Dim wTmp As String
        Dim wMidasiLen As Integer
        Dim RezeTmpArray(UBound(RezeMemo_DataTemp)) As String

        For j = 0 To lsvMidasi.Items.Count - 1
            wTmp = lsvMidasi.Items(j).Text & ","
            wMidasiLen = Len(wTmp)
            For k = 0 To UBound(RezeMemo_DataTemp)
                ' Prefix "heading," with its comma, so one heading does not collect records of a
                ' longer heading that starts with the same text.
                If wTmp = Mid(RezeMemo_DataTemp(k), 1, wMidasiLen) Then
                    RezeTmpArray(i) = RezeMemo_DataTemp(k)
                    i = i + 1
                End If
            Next k
        Next j
        ReDim RezeMemo_DataTemp(UBound(RezeTmpArray))
        RezeMemo_DataTemp = RezeTmpArray

    End Sub

    ''' <summary>
    ''' Renames the selected heading in every record that carries it, using text entered in an input
    ''' box prefilled with the current name.
    ''' </summary>
    Private Sub btnMidasiChange_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnMidasiChange.Click

        If lsvMidasi.SelectedItems.Count = 0 Then
            MsgBox("変更する見出しが選択されていません。", MsgBoxStyle.OkOnly, "見出し変更")
            Exit Sub
        End If
        Dim wStr As String = ""
        wStr = Trim(Replace(InputBox("現在の見出し『 " & lsvMidasi.SelectedItems(0).Text & " 』を変更します。" & vbCrLf & _
                                     "新しい見出しを入力してください。", "見出し変更", lsvMidasi.SelectedItems(0).Text), ",", "，"))
        ' A cancelled input box returns "", and so does a name of only spaces or commas turned
        ' full-width and then trimmed. Either case changes nothing.
        If wStr = "" Then Exit Sub
        Me.Cursor = Cursors.WaitCursor
        Dim i As Integer
        Dim wTmp As String = lsvMidasi.SelectedItems(0).Text & ","
        Dim wMidasiLen As Integer = Len(wTmp)
        For i = 0 To UBound(RezeMemo_DataTemp)
            If wTmp = Mid(RezeMemo_DataTemp(i), 1, wMidasiLen) Then
                ' Keeps everything after "old," and prefixes the new name. For "Old,item,c,n,"
                ' wMidasiLen is 4, so the result is "New," plus "item,c,n,".
                RezeMemo_DataTemp(i) = wStr & "," & Mid(RezeMemo_DataTemp(i), wMidasiLen + 1, Len(RezeMemo_DataTemp(i)) - wMidasiLen)
            End If
        Next i
        ' The lists are rebuilt from the records, so a heading renamed to an existing one is
        ' listed once.
        Call MakeMidasi(wStr)
        EditItemFlag = True
        Me.Cursor = Cursors.Default
        MsgBox("見出しを変更しました。", MsgBoxStyle.OkOnly, "見出し変更")

    End Sub


    ''' <summary>
    ''' Moves the selected item up within its heading by swapping its record with the nearest
    ''' earlier record of the same heading, then moves the list row the same way.
    ''' </summary>
    Private Sub btnItemUp_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnItemUp.Click

        If lsvItem.SelectedItems.Count = 0 Then
            MsgBox("移動させる項目が選択されていません。", MsgBoxStyle.OkOnly, "項目を上へ移動")
            Exit Sub
        End If
        If lsvItem.Items.Count <= 1 Or lsvItem.SelectedItems(0).Index = 0 Then Exit Sub
        Me.Cursor = Cursors.WaitCursor
        Dim wTmp As String = lsvMidasi.SelectedItems(0).Text & ","
        Dim wMidasiLen As Integer = Len(wTmp)
        Dim wMidasiItemName As String = lsvMidasi.SelectedItems(0).Text & "," & lsvItem.SelectedItems(0).Text & ","
        Dim wLen As Integer = Len(wMidasiItemName)
        Dim i As Integer
        Dim j As Integer
        Dim wFlag As Integer = 0
        ' The scan starts at 1 because the record at index 0 has no earlier record to swap with.
        i = 1
        Do While i <= UBound(RezeMemo_DataTemp) And wFlag = 0
            If wMidasiItemName = Mid(RezeMemo_DataTemp(i), 1, wLen) Then
                wFlag = 1
                j = i - 1
                ' Searches backwards for the previous record under the same heading. Records of
                ' other headings in between stay where they are.
                Do While j >= 0 And wFlag = 1
                    If wTmp = Mid(RezeMemo_DataTemp(j), 1, wMidasiLen) Then
                        wFlag = 2
                        Dim wSwap As String
                        wSwap = RezeMemo_DataTemp(j)
                        RezeMemo_DataTemp(j) = RezeMemo_DataTemp(i)
                        RezeMemo_DataTemp(i) = wSwap
                    End If
                    j = j - 1
                Loop
            End If
            i = i + 1
        Loop
        ' Same insert-then-remove move as btnMidasiUp_Click, so the selected row ends one place
        ' higher.
        lsvItem.Items.Insert(lsvItem.SelectedItems(0).Index + 1, lsvItem.Items(lsvItem.SelectedItems(0).Index - 1).Text)
        lsvItem.Items(lsvItem.SelectedItems(0).Index - 1).Remove()
        EditItemFlag = True
        Me.Cursor = Cursors.Default

    End Sub

    ''' <summary>
    ''' Moves the selected item down within its heading by swapping its record with the next later
    ''' record of the same heading, then moves the list row the same way.
    ''' </summary>
    Private Sub btnItemDown_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnItemDown.Click

        If lsvItem.SelectedItems.Count = 0 Then
            MsgBox("移動させる項目が選択されていません。", MsgBoxStyle.OkOnly, "項目を下へ移動")
            Exit Sub
        End If
        If lsvItem.Items.Count <= 1 Or lsvItem.SelectedItems(0).Index >= lsvItem.Items.Count - 1 Then Exit Sub
        Me.Cursor = Cursors.WaitCursor
        Dim wTmp As String = lsvMidasi.SelectedItems(0).Text & ","
        Dim wMidasiLen As Integer = Len(wTmp)
        Dim wMidasiItemName As String = lsvMidasi.SelectedItems(0).Text & "," & lsvItem.SelectedItems(0).Text & ","
        Dim wLen As Integer = Len(wMidasiItemName)
        Dim i As Integer
        Dim j As Integer
        Dim wFlag As Integer = 0
        i = 0
        Do While i <= UBound(RezeMemo_DataTemp) And wFlag = 0
            If wMidasiItemName = Mid(RezeMemo_DataTemp(i), 1, wLen) Then
                wFlag = 1
                j = i + 1
                ' Searches forward for the following record under the same heading. wFlag = 2 ends
                ' both loops after one swap.
                Do While j <= UBound(RezeMemo_DataTemp) And wFlag = 1
                    If wTmp = Mid(RezeMemo_DataTemp(j), 1, wMidasiLen) Then
                        wFlag = 2
                        Dim wSwap As String
                        wSwap = RezeMemo_DataTemp(j)
                        RezeMemo_DataTemp(j) = RezeMemo_DataTemp(i)
                        RezeMemo_DataTemp(i) = wSwap
                    End If
                    j = j + 1
                Loop
            End If
            i = i + 1
        Loop
        lsvItem.Items.Insert(lsvItem.SelectedItems(0).Index, lsvItem.Items(lsvItem.SelectedItems(0).Index + 1).Text)
        lsvItem.Items(lsvItem.SelectedItems(0).Index + 1).Remove()
        EditItemFlag = True
        Me.Cursor = Cursors.Default

    End Sub

    ''' <summary>
    ''' Deletes the record of the selected heading and item, and removes the heading from the list
    ''' when it has no items left.
    ''' </summary>
    Private Sub btnItemDelete_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnItemDelete.Click

        If lsvItem.SelectedItems.Count = 0 Then
            MsgBox("削除する項目が選択されていません。", MsgBoxStyle.OkOnly, "項目を削除")
            Exit Sub
        End If
        If MsgBox("選択された項目 「 " & lsvItem.SelectedItems(0).Text & " 」をリストから削除してもよろしいですか？", _
                  MsgBoxStyle.YesNo + MsgBoxStyle.DefaultButton2, "項目削除") = MsgBoxResult.No Then Exit Sub
        Me.Cursor = Cursors.WaitCursor
        Dim str As String = lsvMidasi.SelectedItems(0).Text & "," & lsvItem.SelectedItems(0).Text & ","
        Dim wLen As Integer = Len(str)
        Dim i As Integer
        Dim wFlag As Boolean = False
        i = 0
        ' Shifts every record after the match down one slot. For [r0,r1,r2] with r1 matching, r1
        ' becomes r2, and the shrink below leaves [r0,r2].
        While i <= UBound(RezeMemo_DataTemp) And wFlag = False
            If str = Mid(RezeMemo_DataTemp(i), 1, wLen) Then
                wFlag = True
                While i <= UBound(RezeMemo_DataTemp) - 1
                    RezeMemo_DataTemp(i) = RezeMemo_DataTemp(i + 1)
                    i = i + 1
                End While
            End If
            i = i + 1
        End While
        ' The array is shortened by one. A single record is instead blanked to "", which is the
        ' empty-store form.
        If UBound(RezeMemo_DataTemp) >= 1 Then
            ReDim Preserve RezeMemo_DataTemp(UBound(RezeMemo_DataTemp) - 1)
        Else
            RezeMemo_DataTemp(0) = ""
        End If
        lsvItem.Items(lsvItem.SelectedItems(0).Index).Remove()
        If lsvItem.Items.Count = 0 Then lsvMidasi.SelectedItems(0).Remove()
        EditItemFlag = True
        Me.Cursor = Cursors.Default

    End Sub

    ''' <summary>
    ''' Sets each entry's tooltip to its full text, because long paths may be cut off in the list
    ''' column.
    ''' </summary>
    Private Sub FileFolderToolTipsMake()
        If lsvEditFile.Items.Count = 0 Then Exit Sub
        For i As Integer = 0 To lsvEditFile.Items.Count - 1
            lsvEditFile.Items(i).ToolTipText = lsvEditFile.Items(i).Text
        Next i
    End Sub


    ''' <summary>
    ''' Marks records that contain every space-separated search word, counts them, and rebuilds both
    ''' lists with matches highlighted.
    ''' </summary>
    Private Sub btnSearchRun_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSearchRun.Click

        If Trim(txtSearchStr.Text) = "" Then
            MsgBox("検索する文字列が指定されていません。", MsgBoxStyle.OkOnly, "文字列検索")
            Exit Sub
        End If
        If RezeMemo_DataTemp(0) = "" Then
            MsgBox("検索する項目がありません。", MsgBoxStyle.OkOnly, "文字列検索")
            Exit Sub
        End If

        Me.Cursor = Cursors.WaitCursor
        Dim kensaku As Integer = 0
        ' The query and the records are both converted to uppercase, full-width and katakana, so
        ' the match ignores case, width and hiragana versus katakana. Ordinary spaces become
        ' full-width spaces here.
        Dim SearchStr As String = StrConv(Trim(txtSearchStr.Text), VbStrConv.Uppercase Or VbStrConv.Wide Or VbStrConv.Katakana)
        Do Until InStr(SearchStr, "　　") < 1
            SearchStr = Replace(SearchStr, "　　", "　")
        Loop
        Dim sArray() As String = Split(SearchStr, "　")

        ' The flags are sized to the current records, one per index.
        ReDim RezeMemo_DataSearchFlag(UBound(RezeMemo_DataTemp))

        For i As Integer = 0 To UBound(RezeMemo_DataTemp)
            ' The whole record string is searched, so matches can also come from file paths and
            ' from the "<BR>" markers.
            Dim TempData As String = StrConv(Trim(RezeMemo_DataTemp(i)), VbStrConv.Uppercase Or VbStrConv.Wide Or VbStrConv.Katakana)
            Dim wFlag As Boolean = True
            Dim j As Integer = 0
            ' Each word must appear (AND). The loop stops at the first missing word.
            Do While j <= UBound(sArray) And wFlag = True
                If InStr(TempData, sArray(j)) = 0 Then wFlag = False
                j = j + 1
            Loop
            If wFlag = True Then
                RezeMemo_DataSearchFlag(i) = True
                kensaku = kensaku + 1
            Else
                RezeMemo_DataSearchFlag(i) = False
            End If
        Next i

        If kensaku = 0 Then
            SearchFlag = False
        Else
            SearchFlag = True
        End If

        ' The rebuild reads SearchFlag, so it is set first. With no match, the lists are redrawn
        ' without highlighting.
        Call MakeMidasi(SelectMidasi)
        Call MakeItem(SelectItem)

        cmbEditMidasi.Focus()
        If kensaku = 0 Then
            MsgBox("指定された文字列は見つかりませんでした。", MsgBoxStyle.OkOnly, "文字列検索")
        Else
            MsgBox("指定された文字列は、" & kensaku & "件の項目で見つかりました。", MsgBoxStyle.OkOnly, "文字列検索")
        End If
        Me.Cursor = Cursors.Default

    End Sub

    Private Sub txtSearchStr_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtSearchStr.KeyPress
        ' Enter in the search box runs the search.
        If e.KeyChar = vbCr Then
            btnSearchRun.PerformClick()
        End If
    End Sub


    ''' <summary>
    ''' Clears the highlight colours on both lists in place and turns search marking off, without
    ''' rebuilding the lists.
    ''' </summary>
    Private Sub btnSearchRelease_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSearchRelease.Click

        Me.Cursor = Cursors.WaitCursor
        SearchFlag = False
        Dim i As Integer
        If lsvMidasi.Items.Count >= 1 Then
            For i = 0 To lsvMidasi.Items.Count - 1
                lsvMidasi.Items(i).BackColor = SystemColors.Window
            Next i
        End If
        If lsvItem.Items.Count >= 1 Then
            For i = 0 To lsvItem.Items.Count - 1
                lsvItem.Items(i).BackColor = SystemColors.Window
            Next i
        End If
        Me.Cursor = Cursors.Default

    End Sub

End Class
