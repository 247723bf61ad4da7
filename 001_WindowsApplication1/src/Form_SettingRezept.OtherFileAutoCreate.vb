' Two button handlers on the receipt settings form. The first merges one or more CSV files from
' another checking system into a single .csd file for the selected inspection receipt. It does
' this by building the union of all input headers, mapping each file's columns onto that union,
' optionally rewriting the chart-number and treatment-month columns, and writing the table. The
' second handler walks the month list from the selected index down to index 0. For each month it
' points the shared Module_Setting path arrays at that month's receipt files, then analyses each
' receipt and writes its extra info. It restores the saved arrays afterwards, and also on failure.
Partial Public Class Form_SettingRezept
    Inherits System.Windows.Forms.Form

    Private Sub btnRezeptCSDSelect_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnRezeptCSDSelect.Click
        Dim buff As String
        Dim TargetPath As String = ""

        ' Import is allowed only while the inspection radio button is chosen. Because of this, the
        ' rest of the method always runs with rdiTenken checked.
        If rdiTenken.Checked = False Then
            MsgBox(CSName & "ファイルの取り込みはが設定できるのは、点検用レセプトファイルの設定時のみです。", MsgBoxStyle.OkOnly, "レセプトファイル設定")
            Exit Sub
        End If

        ' An empty CSDisplayItem means no other checking system has been configured, so there
        ' would be nothing to show; the user is sent to the common settings first.
        If CSDisplayItem = "" Then
            MsgBox("他の点検システムが設定されていません。" & vbCrLf & "他の点検システムの結果をレセプト点検時に表示するためには、" & vbCrLf & _
            "先に、メニューの［設定］-［共通設定］で他の点検システムを設定してください。", MsgBoxStyle.OkOnly, "レセプトファイル設定")
            Exit Sub
        End If

        If lsvRezeptList.SelectedItems.Count = 0 Then
            MsgBox(CSName & "ファイルの対象となるレセプトファイルがリストで選択されていません。" & vbCrLf & "レセプトファイルリストから１つ選択し、実行してください。", MsgBoxStyle.OkOnly, "レセプトファイル設定")
            Exit Sub

        ElseIf lsvRezeptList.SelectedItems.Count = 1 Then
            ' The output name is the first 20 characters of the selected row's first column plus
            ' ".csd". For example, a 24-character name loses its last 4 characters. Exactly one
            ' selection is required, so this index is always 0.
            TargetPath = ProcFolder & "Rezept_Tenken\" & Mid(lsvRezeptList.SelectedItems(lsvRezeptList.SelectedItems.Count - 1).SubItems(0).Text, 1, 20) & ".csd"

        Else
            MsgBox(CSName & "ファイルの対象となるレセプトファイルがリストで複数選択されています。" & vbCrLf & "レセプトファイルリストから１つだけ選択し、実行してください。", MsgBoxStyle.OkOnly, "レセプトファイル設定")
            Exit Sub
        End If

        ' OpenMode.Output later truncates an existing file, so the user must confirm before it is
        ' replaced.
        If IO.File.Exists(TargetPath) Then
            If MsgBox("作成予定の以下のファイルはすでに存在します。" & vbCrLf & vbCrLf & _
                TargetPath & vbCrLf & vbCrLf & _
                "再作成してもよろしいですか？", MsgBoxStyle.YesNo,
                "レセプトファイル設定") = MsgBoxResult.No Then Exit Sub
        End If

        Dim InputOK As Boolean = False
        ' FileList starts as one empty slot, and the checks below treat an empty slot 0 as
        ' "nothing chosen yet".
        Dim FileList(0) As String

        ' Each pass opens the file dialog and appends the picks to FileList. Answering Yes to the
        ' summary starts the merge, No reopens the dialog to add more files, and Cancel aborts.
        ' With nothing chosen, Yes aborts and No retries.
        Do Until InputOK = True

            With OpenFileDialog
                .InitialDirectory = Folder_CheckSystemListImport
                .Title = CSName & "ファイルを選択してください。（複数選択可）"
                .Filter = CSName & "ファイル（*.csv）|*.csv"
                .Multiselect = True
                .FileName = ""
                .FilterIndex = 1

                .ShowDialog()

                Dim SlctFilenames() As String = .FileNames

                ' The folder of the first pick is remembered so the next dialog opens there.
                If Trim(SlctFilenames(0)) <> "" Then Folder_CheckSystemListImport = My.Computer.FileSystem.GetParentPath(SlctFilenames(0)) & "\"

                '2-1. 選択されたファイルのうち、存在する他の点検システムファイルをFileListに移す
                If Trim(SlctFilenames(0)) <> "" Then
                    ' The array grows only when its last slot is already filled, so the first file
                    ' fills the initial slot 0 and later files are appended. Files picked in
                    ' several rounds are appended again without a duplicate check.
                    Dim FileCount As Integer = UBound(FileList)

                    For i As Integer = 0 To UBound(SlctFilenames)
                        If IO.File.Exists(SlctFilenames(i)) = True Then
                            If FileList(FileCount) <> "" Then
                                FileCount = FileCount + 1
                                ReDim Preserve FileList(FileCount)
                            End If
                            FileList(FileCount) = SlctFilenames(i)
                        Else
                            MsgBox("指定されたファイル" & vbCrLf & vbCrLf & SlctFilenames(i) & vbCrLf & vbCrLf & "は見つかりませんでした。")
                        End If

                    Next
                End If

                '2-2. 取り込むデータが選択されているか？
                If FileList(0) = "" Then
                    If MsgBox(CSName & "ファイルが選択されていません。中止しますか？", MsgBoxStyle.YesNo, "レセプトファイル設定") = MsgBoxResult.Yes Then
                        Exit Sub
                    End If

                Else
                    buff = ""

                    For i As Integer = 0 To UBound(FileList)
                        buff = buff & FileList(i) & vbCrLf
                    Next

                    Select Case MsgBox("選択されている" & CSName & "ファイルは以下の通りです。" & vbCrLf & vbCrLf & _
                        buff & vbCrLf & _
                        "作成を開始しますか？" & vbCrLf & vbCrLf & _
                        "はい = 作成開始" & vbCrLf & _
                        "いいえ = 追加選択" & vbCrLf & _
                        "キャンセル = やめる", MsgBoxStyle.YesNoCancel, "レセプトファイル設定")
                        Case MsgBoxResult.Yes
                            InputOK = True
                        Case MsgBoxResult.Cancel
                            Exit Sub
                    End Select
                End If

            End With
        Loop

        Me.Cursor = Cursors.WaitCursor

        ' ファイルリストをもとに、ヘッダのみの配列を作成する
        Dim Header(0) As String

        ' Only the first line of each file is read here. Its comma-separated names are trimmed and
        ' added to Header when not already present. For example, "ID,Name" followed by "Name,Date"
        ' gives Header = ID, Name, Date.
        For Each s As String In FileList

            Dim FN As Integer = FreeFile()
            FileOpen(FN, s, OpenMode.Input)

            ' An empty input file stops the whole import before anything is written.
            If EOF(FN) Then
                FileClose(FN)
                Me.Cursor = Cursors.Default
                MsgBox("指定されたファイル" & vbCrLf & vbCrLf & s & vbCrLf & vbCrLf & "は空のため取り込めません。", MsgBoxStyle.OkOnly, "レセプトファイル設定")
                Exit Sub
            End If

            Dim line As String() = Split(LineInput(FN), ",")

            FileClose(FN)

            For Each v As String In line

                Dim dup As Boolean = False

                For i As Integer = 0 To UBound(Header)
                    ' すでに存在している
                    If Header(i) = Trim(v) Then
                        dup = True
                        Exit For
                    End If
                Next

                ' まだない
                If dup = False Then
                    ' 前の項目にデータを持っているか？
                    If Header(UBound(Header)) <> "" Then
                        ReDim Preserve Header(UBound(Header) + 1)
                    End If
                    Header(UBound(Header)) = Trim(v)
                End If

            Next

        Next

        ' The first index is the column in Header order and the second is the record. Record 0
        ' holds the header names, and data rows start at ListCount = 1.
        Dim OutData(UBound(Header), 0) As Object
        Dim ListCount As Integer = 1

        For i As Integer = 0 To UBound(Header)
            OutData(i, 0) = Header(i)
        Next

        'データを配列に格納
        For Each p As String In FileList

            ' Code page 0 selects the system's default ANSI encoding for reading the data lines.
            Dim encoding As System.Text.Encoding = System.Text.Encoding.GetEncoding(0)
            Dim lines() As String = System.IO.File.ReadAllLines(p, encoding)

            ' ReDim Preserve can only resize the last dimension, which is why records sit in the
            ' second one. Each file adds UBound(lines) rows, its line count minus the header. For
            ' example, 4 lines grow the upper bound by 3.
            ReDim Preserve OutData(UBound(Header), UBound(OutData, 2) + UBound(lines))

            Dim tmp() As String = Split(lines(0), ",")

            ' Map(i) holds the Header index of this file's column i. A name repeated within one
            ' file maps every occurrence to its first Header entry, so later values overwrite
            ' earlier ones in the same row.
            Dim Map(UBound(tmp)) As Integer

            ' マッピング一覧を作成
            For i As Integer = 0 To UBound(Map)

                Dim enableFlag As Boolean = False
                Dim j As Integer = 0

                Do Until j > UBound(Header) Or enableFlag = True
                    If Trim(tmp(i)) = Header(j) Then
                        Map(i) = j
                        enableFlag = True
                    End If
                    j = j + 1
                Loop
            Next

            For j As Integer = 1 To UBound(lines)

                tmp = Split(lines(j), ",")

                ' Math.Min ignores extra fields beyond the header. Shorter rows leave their
                ' remaining cells as Nothing, which are written out as empty fields.
                For i As Integer = 0 To Math.Min(UBound(tmp), UBound(Map))
                    OutData(Map(i), ListCount) = tmp(i)
                Next

                ListCount = ListCount + 1

            Next
        Next

        '■カルテ情報の加工
        If CSIDProcessing = True And CSIDItem <> "" Then ' 設定機能ONか？
            Dim i As Integer = 0
            Dim EnableFlag As Boolean = False ' カルテ情報項目が一致したか？

            Do Until i > UBound(Header) Or EnableFlag = True
                If Header(i) = CSIDItem Then
                    EnableFlag = True
                    Exit Do
                End If
                i = i + 1
            Loop

            If EnableFlag = True Then
                For k As Integer = 1 To UBound(OutData, 2)
                    ' Each data cell in the chart column goes through KarteNoProcess, and only the
                    ' first comma-separated field of its result is kept. Row 0, the header, is
                    ' skipped.
                    Dim buff2 As String() = Split(KarteNoProcess(OutData(i, k)), ",")
                    '■加工したカルテ情報を書き込む
                    OutData(i, k) = buff2(0)
                Next

            Else
                MsgBox(CSName & "ファイルの" & CSIDItem & "が見つかりませんでした。" & vbCrLf & "カルテ番号加工処理をスキップします。", MsgBoxStyle.OkOnly, "レセプトファイル設定")
            End If
        End If

        '■診療年月の書式変更
        If CSSinryoNengetuItem <> "" Then ' 設定機能ONか？
            Dim i As Integer = 0
            Dim EnableFlag As Boolean = False ' 診療年月項目が一致したか？

            Do Until i > UBound(Header) Or EnableFlag = True
                If Header(i) = CSSinryoNengetuItem Then
                    EnableFlag = True
                    Exit Do
                End If
                i = i + 1
            Loop

            If EnableFlag = True Then
                For k As Integer = 1 To UBound(OutData, 2)
                    '西暦⇒和暦に変換
                    If InStr(OutData(i, k), "/", CompareMethod.Binary) >= 1 Then
                        ' A value with a slash is split into year and month. The trimmed month
                        ' goes through ZeroStr and is appended to the year before SEItoWA. Only
                        ' the first two parts are used.
                        Dim buff2() As String = Split(Trim(OutData(i, k)), "/")
                        OutData(i, k) = SEItoWA(buff2(0) & ZeroStr(Trim(buff2(1)), 2, 0))
                        '6桁の数字で入っている場合
                    ElseIf Len(Trim(OutData(i, k))) = 6 And IsNumeric(OutData(i, k)) = True Then
                        OutData(i, k) = SEItoWA(Trim(OutData(i, k)))
                        '記号ついている
                    Else
                        ' Any other value has "R" replaced by "5", "H" by "4", and dots removed.
                        ' For example, "R05.04" becomes "50504".
                        OutData(i, k) = Replace(Replace(OutData(i, k), "R", "5"), ".", "")
                        OutData(i, k) = Replace(Replace(OutData(i, k), "H", "4"), ".", "")
                    End If
                Next

            Else
                MsgBox(CSName & "ファイルの" & CSSinryoNengetuItem & "が見つかりませんでした。" & vbCrLf & "診療年月加工処理をスキップします。", MsgBoxStyle.OkOnly, "レセプトファイル設定")
            End If
        End If

        Dim FN2 As Integer = FreeFile()
        ' Every record is written as plain comma-joined text, header row first. Values are not
        ' quoted, so a comma inside a value would shift the columns when the file is read back.
        FileOpen(FN2, TargetPath, OpenMode.Output)

        For j As Integer = 0 To UBound(OutData, 2)
            buff = OutData(0, j)

            For i As Integer = 1 To UBound(Header)
                buff = buff & "," & OutData(i, j)
            Next

            PrintLine(FN2, buff)

        Next

        FileClose(FN2)


        '◇その他修正
        ' 2013/09/27
        If MultiUser = "1" Then
            If rdiTenken.Checked = True Then
                SynchroFiles(ProcFolder & "Rezept_Tenken\", MainFolder & "Rezept_Tenken\", "*.*")

            ElseIf rdiSeikyu.Checked = True Then
                SynchroFiles(ProcFolder & "Rezept_Seikyu\", MainFolder & "Rezept_Seikyu\", "*.*")

            End If
        End If

        Me.Cursor = Cursors.Default
        MsgBox(CSName & "データの取り込みを完了しました。", MsgBoxStyle.OkOnly, "レセプトファイル設定")
    End Sub


    Private Sub btnOtherFileAutoCreate_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOtherFileAutoCreate.Click
        ' The first selected month is shown in the prompts as year and month, taken from
        ' characters 1–4 and 6–7 of its text.
        If lsvNengetuList.SelectedItems.Count = 0 Then Exit Sub

        Dim org_str As String = Mid(lsvNengetuList.SelectedItems(0).Text, 1, 4) & "年" & Mid(lsvNengetuList.SelectedItems(0).Text, 6, 2) & "月"

        If lsvNengetuList.SelectedItems.Count = 0 Then
            Exit Sub
        ElseIf rdiTenken.Checked = True Then ' 点検用
            If MsgBox(org_str & "請求以後の『点検用レセプト』付加情報を一括再作成しますか？" & vbCrLf & "（再作成中は処理が完了するまで操作できなくなります。）", _
                        MsgBoxStyle.YesNo, "レセプト付加情報一括再作成") = MsgBoxResult.No Then
                Exit Sub
            End If
        Else
            If MsgBox(org_str & "請求以後の『請求用レセプト』付加情報を一括再作成しますか？" & vbCrLf & "（再作成中は処理が完了するまで操作できなくなります。）", _
            MsgBoxStyle.YesNo, "レセプト付加情報一括再作成") = MsgBoxResult.No Then
                Exit Sub
            End If
        End If

        ' The form is disabled for the whole run. The status label is still redrawn through
        ' Refresh and DoEvents.
        Me.Enabled = False
        lblOtherFileCreateStatus.Text = "レセプト付加情報ファイルを作成中..."
        Me.Refresh()
        Me.Cursor = Cursors.WaitCursor

        Dim str_RezeptUkePath(UBound(Module_Setting.RezeptUkePath)) As String
        Dim str_RezeptInfPath(UBound(Module_Setting.RezeptInfPath)) As String
        Dim str_RezeptConPath(UBound(Module_Setting.RezeptConPath)) As String
        Dim str_RezeptStaPath(UBound(Module_Setting.RezeptStaPath)) As String

        ' Array assignment copies references, so these variables keep the original arrays. The
        ' ReDim statements below give the module fields new arrays, leaving the originals intact
        ' for restoring.
        str_RezeptUkePath = Module_Setting.RezeptUkePath
        str_RezeptInfPath = Module_Setting.RezeptInfPath
        str_RezeptConPath = Module_Setting.RezeptConPath
        str_RezeptStaPath = Module_Setting.RezeptStaPath

        Try
            AutoFlag = True

            Dim SelectedValue As Integer = lsvNengetuList.SelectedItems(0).Index

            '●対象のレセプト年月についてすべて再作成を行う
            For i As Integer = SelectedValue To 0 Step -1
                '2. 読込対象年月を選択
                lsvNengetuList.Items(i).Selected = True

                '3. 年月に従って、レセプトファイル一覧を作成
                For j As Integer = 0 To lsvRezeptList.Items.Count - 1

                    ' Items with a Silver background are excluded; every other item is selected
                    ' for regeneration.
                    If lsvRezeptList.Items(j).BackColor = Color.Silver Then
                        lsvRezeptList.Items(j).Selected = False
                    Else
                        lsvRezeptList.Items(j).Selected = True
                    End If
                Next

                ' The four module arrays are resized to the selection count. If no items are
                ' selectable, the bound is -1 and the assignment at index 0 throws, which leads to
                ' the Catch block.
                ReDim Module_Setting.RezeptUkePath(lsvRezeptList.SelectedItems.Count - 1)
                ReDim Module_Setting.RezeptInfPath(lsvRezeptList.SelectedItems.Count - 1)
                ReDim Module_Setting.RezeptConPath(lsvRezeptList.SelectedItems.Count - 1)
                ReDim Module_Setting.RezeptStaPath(lsvRezeptList.SelectedItems.Count - 1)

                Module_Setting.RezeptUkePath(0) = ""
                Module_Setting.RezeptInfPath(0) = ""
                Module_Setting.RezeptConPath(0) = ""
                Module_Setting.RezeptStaPath(0) = ""

                Dim targetFolder As String

                If rdiTenken.Checked = True Then ' 点検用
                    targetFolder = Module_Setting.ProcFolder & "Rezept_Tenken\"
                Else
                    targetFolder = Module_Setting.ProcFolder & "Rezept_Seikyu\"
                End If

                Dim CopyCount As Integer = 0

                ' The four arrays are filled in parallel, so index CopyCount refers to the same
                ' receipt in each.
                For j As Integer = 0 To lsvRezeptList.Items.Count - 1
                    If lsvRezeptList.Items(j).Selected = True Then
                        Module_Setting.RezeptUkePath(CopyCount) = targetFolder & lsvRezeptList.Items(j).Text
                        ' Sibling files share the name with ".uke" replaced in any case, e.g. "X.UKE"
                        ' gives "X.inf".
                        Module_Setting.RezeptInfPath(CopyCount) = Replace(targetFolder & lsvRezeptList.Items(j).Text, ".uke", ".inf", , , CompareMethod.Text)
                        Module_Setting.RezeptConPath(CopyCount) = Replace(targetFolder & lsvRezeptList.Items(j).Text, ".uke", ".con", , , CompareMethod.Text)
                        Module_Setting.RezeptStaPath(CopyCount) = Replace(targetFolder & lsvRezeptList.Items(j).Text, ".uke", ".sta", , , CompareMethod.Text)
                        CopyCount = CopyCount + 1
                    End If
                Next

                ' ReadRezept_Analyze and RezeptInfExt_Write receive only an index into the module
                ' path arrays, so those arrays must be filled before this loop.
                For j As Integer = 0 To UBound(Module_Setting.RezeptUkePath)
                    lblOtherFileCreateStatus.Text = "レセプト（" & (j + 1) & "/" & UBound(Module_Setting.RezeptUkePath) + 1 & "）を読込・解析中..."
                    Me.Refresh()
                    lblOtherFileCreateStatus.Refresh()
                    Application.DoEvents()
                    ReadRezept_Analyze(j, False)
                    lblOtherFileCreateStatus.Text = "レセプト（" & (j + 1) & "/" & UBound(Module_Setting.RezeptUkePath) + 1 & "）付加情報を書込中..."
                    Me.Refresh()
                    lblOtherFileCreateStatus.Refresh()
                    Application.DoEvents()

                    RezeptInfExt_Write(j)
                Next

                AutoFlag = False

                ' The module fields are pointed back at the saved arrays after each month, before
                ' the sync and the dialog run.
                ReDim Module_Setting.RezeptUkePath(UBound(str_RezeptUkePath))
                ReDim Module_Setting.RezeptInfPath(UBound(str_RezeptInfPath))
                ReDim Module_Setting.RezeptConPath(UBound(str_RezeptConPath))
                ReDim Module_Setting.RezeptStaPath(UBound(str_RezeptStaPath))

                Module_Setting.RezeptUkePath = str_RezeptUkePath
                Module_Setting.RezeptInfPath = str_RezeptInfPath
                Module_Setting.RezeptConPath = str_RezeptConPath
                Module_Setting.RezeptStaPath = str_RezeptStaPath

                If Module_Setting.MultiUser = "1" Then
                    lblOtherFileCreateStatus.Text = "ネットワークフォルダと同期中..."
                    ' ネットワークフォルダと同期をとる

                    If rdiTenken.Checked = True Then
                        SynchroFiles(Module_Setting.ProcFolder & "Rezept_Tenken\", Module_Setting.MainFolder & "Rezept_Tenken\", "*.*")
                    ElseIf rdiSeikyu.Checked = True Then
                        SynchroFiles(Module_Setting.ProcFolder & "Rezept_Seikyu\", Module_Setting.MainFolder & "Rezept_Seikyu\", "*.*")
                    End If
                End If

                '4. 自動的に再解析を行い、付加情報を作成
                Module_Setting.ReadMasterRezeptFlag = 2
                Application.DoEvents()
                '5. 再解析後、同じ処理を継続
                Dim cForm As New Form_ReadRezeptAndMaster
                cForm.ShowDialog()
                cForm.Dispose()

                RezeptListCreate()

                lblOtherFileCreateStatus.Text = "レセプト付加情報ファイルを作成しました。"
                Me.Cursor = Cursors.Default


            Next
            ' The form is enabled again only after every month has been processed.
            Me.Enabled = True

            MsgBox(org_str & "請求以後の『点検用レセプト』付加情報を再作成しました。", MsgBoxStyle.OkOnly, "レセプト付加情報一括再作成")
            Exit Sub

        Catch ex As Exception
            '各値の再設定 2016/08/29
            ReDim Module_Setting.RezeptUkePath(UBound(str_RezeptUkePath))
            ReDim Module_Setting.RezeptInfPath(UBound(str_RezeptInfPath))
            ReDim Module_Setting.RezeptConPath(UBound(str_RezeptConPath))
            ReDim Module_Setting.RezeptStaPath(UBound(str_RezeptStaPath))

            Module_Setting.RezeptUkePath = str_RezeptUkePath
            Module_Setting.RezeptInfPath = str_RezeptInfPath
            Module_Setting.RezeptConPath = str_RezeptConPath
            Module_Setting.RezeptStaPath = str_RezeptStaPath


            AutoFlag = False
            Me.Cursor = Cursors.Default
            Me.Enabled = True

            MsgBox(org_str & "請求以後の『点検用レセプト』付加情報を作成に失敗しました。", MsgBoxStyle.OkOnly, "レセプト付加情報一括再作成")
            Exit Sub

        End Try

    End Sub
End Class
