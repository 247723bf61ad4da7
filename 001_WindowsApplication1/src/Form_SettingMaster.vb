' Imports monthly basic master files, keeps one key-sorted copy per month and type under
' ProcFolder\Master, and merges all months of a type into one combined ER3MST_ file per type.
' Files arrive through the file dialog or a drop and go through GetMasterFile. There FileCheck
' reads the type letter and the latest date from the contents, and MasterSortCopy, QuickSort and
' WriteSortMaster write the sorted copy through the shared MasterData and IntArray arrays.
' MasterListCreate then rebuilds the month list; its black and silver columns drive the delete
' buttons, and its file names are the input that MasterCombine walks. The seven per-type
' MasterCreate labels are the work list for btnMasterCombine, so any change to the Master folder
' must be followed by MasterListCreate before combining.
Imports System.IO
Imports System.Text
Imports Microsoft.VisualBasic.FileIO

Public Class Form_SettingMaster
    ''' <summary>
    ''' Lines of the file being sorted, indexed like IntArray. MasterSortCopy resizes and fills it,
    ''' QuickSort reorders it in step with IntArray, and WriteSortMaster writes its non-empty
    ''' entries; slots for skipped lines stay Nothing.
    ''' </summary>
    Dim MasterData(1) As String                         ' レコード一時格納先
    ''' <summary>
    ''' Integer sort key for each MasterData slot: element 2 of the line, or the composite key built
    ''' for C lines. Every reorder must move both arrays together, or lines lose their keys.
    ''' </summary>
    Dim IntArray(1) As Integer                          ' レコードのソートキーデータを格納するテーブル

#Region "フォームロード/フォーム再表示（ファイル選択に戻ったとき）"

    ''' <summary>
    ''' Blanks both status labels and builds the month list, which also sets the initial needs-build
    ''' label of each type.
    ''' </summary>
    Private Sub Form_SettingMaster_Load(sender As Object, e As EventArgs) Handles MyBase.Load

        lblMasterImportStatus.Text = ""
        lblMasterCombineStatus.Text = ""

        MasterListCreate()                          ' マスター設定状況一覧作成

    End Sub

    ''' <summary>
    ''' Rebuilds the month list from the files in ProcFolder\Master. It makes one row per month from
    ''' 2012/04 up to one month past the newest file, with seven columns for the B, Z, S, Y, T, C
    ''' and K file names, and fills gaps from later months in silver. A type's label is set to 要作成
    ''' when any of its source files is newer than that type's combined file. Imports and deletes
    ''' call it afterwards, and MasterCombine reads file names straight from these rows.
    ''' </summary>
    Private Sub MasterListCreate()

        Cursor = Cursors.WaitCursor
        ' The labels are only set again below, so a type with no source newer than its combined
        ' file ends with an empty label and is skipped by the combine step unless the user asks
        ' for all types.
        lblBMasterCreate.Text = ""
        lblZMasterCreate.Text = ""
        lblSMasterCreate.Text = ""
        lblYMasterCreate.Text = ""
        lblTMasterCreate.Text = ""
        lblCMasterCreate.Text = ""
        lblKMasterCreate.Text = ""

        ' Row index to reselect after the rebuild; it falls back to the first row when nothing is
        ' selected.
        Dim SelectNum As Integer
        If lsvMasterList.SelectedItems.Count <> 0 Then
            SelectNum = lsvMasterList.SelectedIndices(0)
        Else
            SelectNum = 0
        End If

        lsvMasterList.Items.Clear()

        ' Floor for the newest month, so that with no dated file the list still gets its 2012/04
        ' row.
        Dim NewestMaster As String = "201203"
        Dim MasterList As String = ""
        Dim NenEx As String
        ' The search pattern carries the subfolder, so this lists files in ProcFolder\Master. Only
        ' names whose first six characters are numeric take part, and they are compared as text,
        ' which orders six-digit yyyymm strings the same way as numbers.
        For Each MasterList In Directory.GetFiles(ProcFolder, "Master\" & "*.*")
            If IsNumeric(Mid(Path.GetFileName(MasterList), 1, 6)) Then
                If Mid(Path.GetFileName(MasterList), 1, 6) > NewestMaster Then NewestMaster = Mid(Path.GetFileName(MasterList), 1, 6)
            End If
        Next MasterList

        Dim NewestNen As Integer = CInt(Mid(NewestMaster, 1, 4))
        Dim NewestGetu As Integer = CInt(Mid(NewestMaster, 5, 2))
        Dim i As Integer
        Dim CheckNen As Integer
        Dim CheckGetu As Integer
        lsvMasterList.ForeColor = Color.Black

        ' Starts one month before the first listed month; the loop increments before it adds a
        ' row, so the first row is 2012/04.
        CheckNen = 2012
        CheckGetu = 3
        ' Runs while the checked month is not past the newest one, and each pass adds the month
        ' after it. With newest 202004, the last pass checks 202004 and adds 2020/05, so the list
        ' ends one month past the newest file and that last row never has a file of its own.
        While ((CheckNen * 100) + CheckGetu) <= ((NewestNen * 100) + NewestGetu)
            CheckGetu = CheckGetu + 1
            If CheckGetu >= 13 Then
                CheckNen = CheckNen + 1
                CheckGetu = 1
            End If
            ' Row text is year/month; the import and merge code strip the slash to get the yyyymm
            ' code.
            Dim newlsvitem As System.Windows.Forms.ListViewItem = New System.Windows.Forms.ListViewItem(CheckNen & "/" & ZeroStr(CheckGetu, 2, 0))
            ' Needed so that the silver colour set on single cells below shows; otherwise every
            ' cell takes the row's style.
            newlsvitem.UseItemStyleForSubItems = False
            With lsvMasterList
                .Items.Add(newlsvitem)
                ' Sub-items 1 to 7 hold the B, Z, S, Y, T, C and K file names in that order, and
                ' every column index used later in this form relies on it.
                newlsvitem.SubItems.Add("")
                newlsvitem.SubItems.Add("")
                newlsvitem.SubItems.Add("")
                newlsvitem.SubItems.Add("")
                newlsvitem.SubItems.Add("")
                newlsvitem.SubItems.Add("")
                newlsvitem.SubItems.Add("")
            End With
        End While

        ' Defaults used when a combined file is missing. They are early enough that any existing
        ' source file of that type counts as newer and flags the type.
        Dim BLastDate As Date = Date.Parse("2000/1/1")
        Dim ZLastDate As Date = Date.Parse("2000/1/1")
        Dim SLastDate As Date = Date.Parse("2000/1/1")
        Dim YLastDate As Date = Date.Parse("2000/1/1")
        Dim TLastDate As Date = Date.Parse("2000/1/1")
        Dim CLastDate As Date = Date.Parse("2000/1/1")
        Dim KLastDate As Date = Date.Parse("2000/1/1")
        ' Write times of the combined files, which each month's source files are compared against
        ' below.
        If File.Exists(ProcFolder & "ER3MST_B.mst") Then BLastDate = File.GetLastWriteTime(ProcFolder & "ER3MST_B.mst")
        If File.Exists(ProcFolder & "ER3MST_Z.mst") Then ZLastDate = File.GetLastWriteTime(ProcFolder & "ER3MST_Z.mst")
        If File.Exists(ProcFolder & "ER3MST_S.mst") Then SLastDate = File.GetLastWriteTime(ProcFolder & "ER3MST_S.mst")
        If File.Exists(ProcFolder & "ER3MST_Y.mst") Then YLastDate = File.GetLastWriteTime(ProcFolder & "ER3MST_Y.mst")
        If File.Exists(ProcFolder & "ER3MST_T.mst") Then TLastDate = File.GetLastWriteTime(ProcFolder & "ER3MST_T.mst")
        If File.Exists(ProcFolder & "ER3MST_C.mst") Then CLastDate = File.GetLastWriteTime(ProcFolder & "ER3MST_C.mst")
        If File.Exists(ProcFolder & "ER3MST_K.mst") Then KLastDate = File.GetLastWriteTime(ProcFolder & "ER3MST_K.mst")

        ' Fills each row's own files. B and Z sources are stored as .txt and the others, K
        ' included, as .csv, matching the names GetMasterFile writes.
        For i = 0 To (lsvMasterList.Items.Count - 1)
            NenEx = Replace(lsvMasterList.Items(i).Text, "/", "")
            If File.Exists(ProcFolder & "Master\" & NenEx & "_B.txt") Then
                lsvMasterList.Items(i).SubItems(1).Text = NenEx & "_B.txt"
                ' A source written after the combined file means the combined file is out of date,
                ' so the type is marked 要作成.
                If BLastDate < File.GetLastWriteTime(ProcFolder & "Master\" & NenEx & "_B.txt") Then lblBMasterCreate.Text = "要作成"
            End If
            If File.Exists(ProcFolder & "Master\" & NenEx & "_Z.txt") Then
                lsvMasterList.Items(i).SubItems(2).Text = NenEx & "_Z.txt"
                If ZLastDate < File.GetLastWriteTime(ProcFolder & "Master\" & NenEx & "_Z.txt") Then lblZMasterCreate.Text = "要作成"
            End If
            If File.Exists(ProcFolder & "Master\" & NenEx & "_S.csv") Then
                lsvMasterList.Items(i).SubItems(3).Text = NenEx & "_S.csv"
                If SLastDate < File.GetLastWriteTime(ProcFolder & "Master\" & NenEx & "_S.csv") Then lblSMasterCreate.Text = "要作成"
            End If
            If File.Exists(ProcFolder & "Master\" & NenEx & "_Y.csv") Then
                lsvMasterList.Items(i).SubItems(4).Text = NenEx & "_Y.csv"
                If YLastDate < File.GetLastWriteTime(ProcFolder & "Master\" & NenEx & "_Y.csv") Then lblYMasterCreate.Text = "要作成"
            End If
            If File.Exists(ProcFolder & "Master\" & NenEx & "_T.csv") Then
                lsvMasterList.Items(i).SubItems(5).Text = NenEx & "_T.csv"
                If TLastDate < File.GetLastWriteTime(ProcFolder & "Master\" & NenEx & "_T.csv") Then lblTMasterCreate.Text = "要作成"
            End If
            If File.Exists(ProcFolder & "Master\" & NenEx & "_C.csv") Then
                lsvMasterList.Items(i).SubItems(6).Text = NenEx & "_C.csv"
                If CLastDate < File.GetLastWriteTime(ProcFolder & "Master\" & NenEx & "_C.csv") Then lblCMasterCreate.Text = "要作成"
            End If
            If File.Exists(ProcFolder & "Master\" & NenEx & "_K.csv") Then
                lsvMasterList.Items(i).SubItems(7).Text = NenEx & "_K.csv"
                If KLastDate < File.GetLastWriteTime(ProcFolder & "Master\" & NenEx & "_K.csv") Then lblKMasterCreate.Text = "要作成"
            End If
        Next i

        ' Walks from the second-last row down to the first, and an empty cell copies the next
        ' later row's cell in silver. Because the walk goes downward, the copy cascades. With B
        ' files only at 2012/04 and 2019/04, rows 2012/05 to 2019/03 all show 201904_B.txt in
        ' silver, while rows after 2019/04 copy the blank last row and stay blank.
        For i = (lsvMasterList.Items.Count - 2) To 0 Step -1
            If lsvMasterList.Items(i).SubItems(1).Text = "" Then
                lsvMasterList.Items(i).SubItems(1).Text = lsvMasterList.Items(i + 1).SubItems(1).Text
                ' Silver marks a name borrowed from a later month. The delete buttons act only on
                ' black cells, and MasterCombine skips a name it has just merged, so a borrowed
                ' file is merged once.
                lsvMasterList.Items(i).SubItems(1).ForeColor = Color.Silver
            End If
            If lsvMasterList.Items(i).SubItems(2).Text = "" Then
                lsvMasterList.Items(i).SubItems(2).Text = lsvMasterList.Items(i + 1).SubItems(2).Text
                lsvMasterList.Items(i).SubItems(2).ForeColor = Color.Silver
            End If
            If lsvMasterList.Items(i).SubItems(3).Text = "" Then
                lsvMasterList.Items(i).SubItems(3).Text = lsvMasterList.Items(i + 1).SubItems(3).Text
                lsvMasterList.Items(i).SubItems(3).ForeColor = Color.Silver
            End If
            If lsvMasterList.Items(i).SubItems(4).Text = "" Then
                lsvMasterList.Items(i).SubItems(4).Text = lsvMasterList.Items(i + 1).SubItems(4).Text
                lsvMasterList.Items(i).SubItems(4).ForeColor = Color.Silver
            End If
            If lsvMasterList.Items(i).SubItems(5).Text = "" Then
                lsvMasterList.Items(i).SubItems(5).Text = lsvMasterList.Items(i + 1).SubItems(5).Text
                lsvMasterList.Items(i).SubItems(5).ForeColor = Color.Silver
            End If
            If lsvMasterList.Items(i).SubItems(6).Text = "" Then
                lsvMasterList.Items(i).SubItems(6).Text = lsvMasterList.Items(i + 1).SubItems(6).Text
                lsvMasterList.Items(i).SubItems(6).ForeColor = Color.Silver
            End If
            If lsvMasterList.Items(i).SubItems(7).Text = "" Then
                lsvMasterList.Items(i).SubItems(7).Text = lsvMasterList.Items(i + 1).SubItems(7).Text
                lsvMasterList.Items(i).SubItems(7).ForeColor = Color.Silver
            End If
        Next i

        ' Setting Selected raises SelectedIndexChanged, which resets the delete buttons for the
        ' rebuilt rows.
        lsvMasterList.Items(SelectNum).Selected = True
        Cursor = Cursors.Default
    End Sub

#End Region

#Region "フォーム終了"

    ''' <summary>
    ''' Both link labels open the same web page through the shell.
    ''' </summary>
    Private Sub lnkSHJSite_LinkClicked(sender As Object, e As LinkLabelLinkClickedEventArgs) Handles lnkSHJSite.LinkClicked, lnkSHJSiteA.LinkClicked
        Process.Start("https://shinryohoshu.mhlw.go.jp/")
    End Sub

    ''' <summary>
    ''' Closes the form only after a Yes answer.
    ''' </summary>
    Private Sub btnClose_Click(sender As Object, e As EventArgs) Handles btnClose.Click
        Dim rtn As Integer
        rtn = MsgBox("基本マスターファイル設定を終了しますか？", vbYesNo, "基本マスターファイル設定")
        If rtn = vbYes Then Me.Close()
    End Sub

#End Region

#Region "基本マスターファイル選択"

    ''' <summary>
    ''' Lets the user pick one or more .csv or .txt files, starting in the folder used last, and
    ''' hands them to the same import path as a drop.
    ''' </summary>
    Private Sub btnMasterFileSelect_Click(sender As Object, e As EventArgs) Handles btnMasterFileSelect.Click
        'ダイアログボックスを作成する
        Dim ofd As OpenFileDialog = OpenFileDialog
        Dim FilePaths() As String

        ofd.InitialDirectory = Folder_MasterImport     ' フォルダー
        'ダイアログボックスのタイトルを指定する
        ofd.Title = "取り込む基本マスターファイルを選択してください。（複数選択可）"
        '[ファイルの種類]に表示される選択肢を指定する
        ofd.Filter = "基本マスターファイル（*.csv;*.txt）|*.csv;*.txt"
        ofd.Multiselect = True                        ' ファイル複数選択可
        ofd.FileName = ""
        ofd.FilterIndex = 1

        'ダイアログボックスを表示する
        If ofd.ShowDialog() = DialogResult.Cancel Then Exit Sub
        '選択されたファイルを変数に収める
        FilePaths = ofd.FileNames
        ofd = Nothing

        ' Keeps the folder of the first chosen file, with a trailing backslash, so the next dialog
        ' opens there.
        If Trim(FilePaths(0)) <> "" Then Folder_MasterImport = My.Computer.FileSystem.GetParentPath(FilePaths(0)) & "\"

        GetMasterFile(FilePaths)

    End Sub

#End Region

#Region "基本マスターファイルのドラッグ＆ドロップ"

    ''' <summary>
    ''' Only file-list drops get the copy cursor and anything else is refused, so DragDrop receives
    ''' FileDrop data.
    ''' </summary>
    Private Sub Form_SettingMaster_DragEnter(sender As Object, e As System.Windows.Forms.DragEventArgs) Handles Me.DragEnter
        If e.Data.GetDataPresent(DataFormats.FileDrop) Then
            'FileDropの場合
            e.Effect = DragDropEffects.Copy         'コピーカーソルにする
        Else
            e.Effect = DragDropEffects.None         '受け入れない
        End If
    End Sub

    ''' <summary>
    ''' GetData returns an Object holding the dropped paths, which late binding assigns to the
    ''' array. A dropped folder goes through the same checks and fails in FileCheck's read, which
    ''' reports it.
    ''' </summary>
    Private Sub Form_SettingMaster_DragDrop(sender As Object, e As System.Windows.Forms.DragEventArgs) Handles Me.DragDrop
        Dim FilePaths() As String
        FilePaths = e.Data.GetData(DataFormats.FileDrop, False)

        GetMasterFile(FilePaths)

    End Sub

#End Region

#Region "各基本マスター取込み処理"

    ''' <summary>
    ''' Imports each path in turn. FileCheck decides the type letter and data date, the target name
    ''' is built from the first six characters of that date, and MasterSortCopy writes the sorted
    ''' copy. The form is disabled for the whole run, and the list is rebuilt once at the end so the
    ''' new files appear and their types get flagged.
    ''' </summary>
    Private Sub GetMasterFile(ByVal FilePath() As String)

        Dim i As Integer
        ' One target per input path; entries stay Nothing for files that are skipped.
        Dim NewMasterPath(UBound(FilePath)) As String
        Dim CheckMaster() As String
        Dim MSTDate As String

        Cursor = Cursors.WaitCursor

        ' Disabled so that no button or drop can start another operation while DoEvents runs
        ' inside the loop.
        Enabled = False

        For i = 0 To UBound(FilePath)
            lblMasterImportStatus.Text = "マスターファイル取り込み中...(" & i + 1 & "/" & UBound(FilePath) + 1 & ")"
            lblMasterImportStatus.Refresh()
            ' FileCheck returns "type,date". An empty type means skip, and "Err" in the second
            ' element means the first line had an unknown type letter.
            CheckMaster = FileCheck(FilePath(i)).Split(",")
            If CheckMaster(0) <> "" Then
                If CheckMaster(0) = "B" Or CheckMaster(0) = "Z" Then
                    ' For example, a B file dated 20190401 is stored as Master\201904_B.txt, and
                    ' an existing file of the same month and type is replaced.
                    NewMasterPath(i) = ProcFolder & "Master\" & Mid(CheckMaster(1), 1, 6) & "_" & CheckMaster(0) & ".txt"
                Else
                    NewMasterPath(i) = ProcFolder & "Master\" & Mid(CheckMaster(1), 1, 6) & "_" & CheckMaster(0) & ".csv"
                End If
                MSTDate = Mid(FilePath(i), InStrRev(FilePath(i), "\") + 1, Len(FilePath(i)) - InStrRev(FilePath(i), "\") + 1)
                ' The result is not checked; MasterSortCopy shows its own error messages.
                MasterSortCopy(FilePath(i), NewMasterPath(i))
            Else
                ' Other skip results were already explained to the user inside FileCheck, so only
                ' the Err case gets a message here.
                If CheckMaster(1) = "Err" Then MsgBox("選択された以下のファイルは基本マスターファイルではありません。" & vbCrLf &
                                                      "確認してください。" & vbCrLf & vbCrLf & FilePath(i), vbOKOnly, "基本マスターファイル設定")
            End If
            ' Lets the progress label repaint between files while the disabled form ignores input.
            Application.DoEvents()
        Next

        ' Rebuilds the list; the new copies are newer than the combined files, so their types now
        ' show 要作成.
        MasterListCreate()
        lblMasterImportStatus.Text = "マスターファイルの取り込み完了。"
        Enabled = True
        Cursor = Cursors.Default
        MsgBox("基本マスターファイルの取り込み処理が完了しました。" & vbCrLf &
                "他に取り込む基本マスターファイルがなければ、Step.2 へ進んでください。", vbOKOnly, "基本マスターファイル設定")

    End Sub

#End Region

#Region "基本マスターファイルフォーマットのチェック"

    ''' <summary>
    ''' Reads the whole file and returns "type,date". The type is the letter in element 1 of the
    ''' first line, with S turned into K for one header form, and the date is the largest yyyymmdd
    ''' text found in that type's date columns. It returns "," when the file is to be skipped,
    ''' either by the user's choice or after an error message, and ",Err" for an unknown type
    ''' letter. C files ask the user to confirm or supply the month, and dates before 20120401 get a
    ''' separate decision at the end.
    ''' </summary>
    Private Function FileCheck(ByVal FilePath As String)
        Dim FileName As String
        Dim MasterName() As String
        Dim strResult As String = ","
        Dim MasterDataDate As String = ""
        Dim ReadLineNum As Integer = 0

        Try

            ' Code page 0 is the system default code page, the same encoding that MasterSortCopy
            ' and MasterCombine read with.
            Dim txtEncode As Encoding = Encoding.GetEncoding(0)
            Dim StrVals() As String = File.ReadAllLines(FilePath, txtEncode)
            ' Quotes are stripped before splitting. Element 1 of the first line is the type letter
            ' and element 2 is checked for the K form; a first line with fewer than two elements
            ' throws and ends in the Catch.
            MasterName = Split(Replace(StrVals(0), """", ""), ",")
            Select Case MasterName(1)
                Case "S"
                    ' Every line must have at least 87 elements, or it throws and the Catch
                    ' rejects the file. The largest element 86 is kept by text comparison, which
                    ' orders eight-digit yyyymmdd dates correctly.
                    For ReadLineNum = 0 To UBound(StrVals)
                        Dim StrValsS() As String = Split(Replace(StrVals(ReadLineNum), """", ""), ",")
                        If Trim(StrValsS(86)) <> "" Then
                            If MasterDataDate < StrValsS(86) Then MasterDataDate = StrValsS(86)
                        End If
                    Next
                    If MasterName(1) = "S" Then
                        ' A first line whose element 2 starts with 1906 is reported as K, so the
                        ' file is stored as yyyymm_K.csv even though its lines still carry S.
                        If Strings.Left(MasterName(2), 4) = "1906" Then
                            MasterName(1) = "K"
                        End If
                    End If
                    strResult = MasterName(1) & "," & MasterDataDate
                ' Same scan as S, using element 29.
                Case "Y"
                    For ReadLineNum = 0 To UBound(StrVals)
                        Dim StrValsY() As String = Split(Replace(StrVals(ReadLineNum), """", ""), ",")
                        If Trim(StrValsY(29)) <> "" Then
                            If MasterDataDate < StrValsY(29) Then MasterDataDate = StrValsY(29)
                        End If
                    Next
                    strResult = MasterName(1) & "," & MasterDataDate
                ' Same scan, using element 27.
                Case "T"
                    For ReadLineNum = 0 To UBound(StrVals)
                        FileName = StrVals(ReadLineNum)
                        Dim StrValsT() As String = Split(Replace(StrVals(ReadLineNum), """", ""), ",")
                        If Trim(StrValsT(27)) <> "" Then
                            If MasterDataDate < StrValsT(27) Then MasterDataDate = StrValsT(27)
                        End If
                    Next
                    strResult = MasterName(1) & "," & MasterDataDate
                ' B keeps the larger of elements 21 and 22 over all lines.
                Case "B"
                    For ReadLineNum = 0 To UBound(StrVals)
                        Dim StrValsB() As String = Split(Replace(StrVals(ReadLineNum), """", ""), ",")
                        If Trim(StrValsB(21)) <> "" Then
                            If MasterDataDate < StrValsB(21) Then MasterDataDate = StrValsB(21)
                        End If
                        If Trim(StrValsB(22)) <> "" Then
                            If MasterDataDate < StrValsB(22) Then MasterDataDate = StrValsB(22)
                        End If
                    Next
                    strResult = MasterName(1) & "," & MasterDataDate
                ' Z keeps the larger of elements 13 and 14 over all lines.
                Case "Z"
                    For ReadLineNum = 0 To UBound(StrVals)
                        Dim StrValsZ() As String = Split(Replace(StrVals(ReadLineNum), """", ""), ",")
                        If Trim(StrValsZ(13)) <> "" Then
                            If MasterDataDate < StrValsZ(13) Then MasterDataDate = StrValsZ(13)
                        End If
                        If Trim(StrValsZ(14)) <> "" Then
                            If MasterDataDate < StrValsZ(14) Then MasterDataDate = StrValsZ(14)
                        End If
                    Next
                    strResult = MasterName(1) & "," & MasterDataDate
                Case "C"
                    ' A file of 30 lines or more gets its month from element 20 plus a
                    ' confirmation. A shorter file has no date taken from it, and the user must
                    ' type the month.
                    If UBound(StrVals) >= 29 Then
                        For ReadLineNum = 0 To UBound(StrVals)
                            Dim StrValsC() As String = Split(Replace(StrVals(ReadLineNum), """", ""), ",")
                            If Trim(StrValsC(20)) <> "" Then
                                If MasterDataDate < StrValsC(20) Then MasterDataDate = StrValsC(20)
                            End If
                        Next
                        Dim CheckData As Boolean = False
                        ' Repeats until a month is accepted. Cancel does not leave the loop; it
                        ' falls back to asking whether the detected month should be used.
                        While CheckData = False
                            Dim InputDate As String = Mid(MasterDataDate, 1, 4) & "/" & Mid(MasterDataDate, 5, 2)
                            InputDate = InputBox("以下のコメントファイルの診療年月が正しいか確認してください。" & vbCrLf & "（キャンセルの場合はそのまま処理を続行します）" & vbCrLf & vbCrLf &
                                                      "ファイル：" & FilePath & vbCrLf & "診療年月：" & InputDate & vbCrLf & vbCrLf &
                                                      "違う場合は 例の形式で西暦年月を指定してください。" & vbCrLf & "（例）2020年4月の場合：2020/04 又は 2020/4 )",
                                         "コメントマスターの診療年月確認", InputDate)
                            ' Full-width characters are narrowed and spaces dropped, so an entry
                            ' typed in full-width digits and slash becomes plain 2020/4.
                            InputDate = Replace(StrConv(InputDate, VbStrConv.Narrow), " ", "")
                            ' A non-empty entry without a slash is rejected, and the prompt shows
                            ' again.
                            If InputDate <> "" And InStr(InputDate, "/") = 0 Then
                                MsgBox("コメントマスターの診療年月指定が間違っています。" & vbCrLf & "（年月を区切る / がありません）", vbOKOnly, "コメントマスターの診療年月確認")
                            Else
                                Dim UserDecide As Boolean = True
                                ' An empty result, from Cancel or a cleared box, falls back to the
                                ' detected month after a Yes. A No leaves UserDecide False and the
                                ' prompt shows again.
                                If InputDate = "" Then
                                    InputDate = Mid(MasterDataDate, 1, 4) & "/" & Mid(MasterDataDate, 5, 2)
                                    If MsgBox("診療年月：" & InputDate & " で登録してよろしいですか？", vbYesNo, "コメントマスターの診療年月確認") = vbNo Then UserDecide = False
                                End If
                                If UserDecide = True Then
                                    Dim ExpDate() As String = Split(InputDate, "/")
                                    ExpDate(1) = ZeroStr(ExpDate(1), 2, 0)
                                    ' Year and month are compared as text. With four and two
                                    ' characters this matches numeric order, accepting years 2012
                                    ' to 2050 and months 01 to 12.
                                    If Len(ExpDate(0)) = 4 And Len(ExpDate(1)) = 2 And
                                        ExpDate(0) >= "2012" And ExpDate(0) <= "2050" And
                                        ExpDate(1) >= "01" And ExpDate(1) <= "12" Then
                                        CheckData = True
                                        ' The day characters of the detected date are kept, so a
                                        ' detected 20200401 with an accepted 2020/05 gives
                                        ' 20200501.
                                        MasterDataDate = ExpDate(0) & ExpDate(1) & Mid(MasterDataDate, 7, 2)
                                    Else
                                        MsgBox("コメントマスターの診療年月指定が間違っています。", vbOKOnly, "コメントマスターの診療年月確認")
                                    End If
                                End If
                            End If
                        End While
                        strResult = MasterName(1) & "," & MasterDataDate
                    Else
                        ' Short C file: the month must be typed, and Cancel or an empty entry
                        ' returns "," so the file is skipped.
                        Dim CheckData As Boolean = False
                        Dim UserInput As String = ""
                        While CheckData = False
                            UserInput = InputBox(FilePath & vbCrLf & vbCrLf &
                                                 "選択された上記のコメントマスター診療年月を 西暦年/月 形式で指定してください。" & vbCrLf &
                                                 "（例）2017年4月 → 2017/4 または 2017/04" & vbCrLf & vbCrLf &
                                                 "※キャンセルすると、このマスターの処理はスキップします。",
                                                 "基本マスターファイル設定", "")
                            If Trim(UserInput) = "" Then
                                CheckData = True
                                strResult = ","
                            Else
                                If InStr(UserInput, "/") < 1 Then
                                    MsgBox("指定可能な診療年月が指定されていません。再度指定をしてください。", vbOKOnly, "基本マスターファイル設定")
                                Else
                                    Dim TempData() As String = UserInput.Split("/")
                                    ' Both parts must be numeric. Year and month then pass through
                                    ' ZeroStr, and the month must fall between 01 and 12 as text.
                                    If IsNumeric(TempData(0)) And IsNumeric(TempData(1)) Then
                                        TempData(0) = ZeroStr(Trim(TempData(0)), 4, 0)
                                        TempData(1) = ZeroStr(Trim(TempData(1)), 2, 0)
                                        If TempData(1) >= "01" And TempData(1) <= "12" Then
                                            UserInput = Trim(TempData(0)) & "/" & ZeroStr(Trim(TempData(1)), 2, 0)
                                            If lsvMasterList.Items(0).Text >= UserInput And lsvMasterList.Items(lsvMasterList.Items.Count - 1).Text <= UserInput Then
                                                CheckData = True
                                            Else
                                                MsgBox("指定可能な診療年月が指定されていません。再度指定をしてください。", vbOKOnly, "基本マスターファイル設定")
                                            End If
                                        Else
                                            MsgBox("指定可能な診療年月が指定されていません。再度指定をしてください。", vbOKOnly, "基本マスターファイル設定")
                                        End If
                                    Else
                                        MsgBox("指定可能な診療年月が指定されていません。再度指定をしてください。", vbOKOnly, "基本マスターファイル設定")
                                    End If
                                End If

                            End If
                            ' On acceptance, the result is C plus the month with the slash removed
                            ' and day 01, so 2017/04 gives C,20170401. MasterDataDate stays empty
                            ' on this path.
                            If CheckData = True And UserInput <> "" Then strResult = MasterName(1) & "," & Replace(UserInput, "/", "") & "01"
                        End While
                    End If
                ' An unknown type letter is reported by GetMasterFile, not here.
                Case Else
                    Return ",Err"
            End Select

            ' Text comparison against 20120401. An empty MasterDataDate also counts as earlier,
            ' which is the case for short C files and for files whose date columns are all blank.
            If MasterDataDate < "20120401" Then
                Select Case MasterName(1)
                    Case "B"
                        If MsgBox("選択された以下の傷病名マスターは2012年4月より前のマスターファイルですが、" & vbCrLf &
                                  "2012年4月分として登録しますか？" & vbCrLf & vbCrLf & FilePath, vbYesNo, "基本マスターファイル設定") = vbNo Then
                            strResult = ","
                        Else
                            strResult = "B,20120401"
                        End If
                    Case "Z"
                        If MsgBox("選択された以下の修飾語マスターは2012年4月より前のマスターファイルですが、" & vbCrLf &
                                  "2012年4月分として登録しますか？" & vbCrLf & vbCrLf & FilePath, vbYesNo, "基本マスターファイル設定") = vbNo Then
                            strResult = ","
                        Else
                            strResult = "Z,20120401"
                        End If
                    ' Left empty so that C keeps the result built above, including short files
                    ' whose month came from the user.
                    Case "C"

                    ' S, K, Y and T files dated before the cutoff are refused.
                    Case Else
                        MsgBox("選択された以下のマスターファイルは2012年4月より前のマスターファイルです。" & vbCrLf &
                                  "E-Rezept 3 ではこのファイルはご利用になれません。" & vbCrLf & vbCrLf & FilePath, vbCritical + vbOKOnly, "基本マスターファイル設定")
                        strResult = ","
                End Select
            End If

            Return strResult

        Catch ex As Exception
            ' A read or parse failure, such as a line with too few elements, rejects the file with
            ' a message and returns the skip result.
            MsgBox("Error:" & ex.Message & vbCrLf & "選択されたファイルのチェック中にエラーが発生しました。" & vbCrLf &
                   "以下のファイルはご利用になれないファイルです。" & vbCrLf & vbCrLf & FilePath, vbCritical + vbOKOnly, "基本マスターファイル設定")
            Return ","
        End Try
    End Function

#End Region


#Region "マスターファイルをソートし検索しやすい形でコピー保存"

    ''' <summary>
    ''' Reads SourcePath, gives each line a numeric key, sorts the lines by key and writes them to
    ''' TargetPath, replacing any file there. Lines are kept as read, quotes included; only the key
    ''' is parsed. It returns False after showing a message when the source is gone or a step
    ''' throws.
    ''' </summary>
    Private Function MasterSortCopy(ByVal SourcePath As String, ByVal TargetPath As String) As Boolean

        Try

            If My.Computer.FileSystem.FileExists(SourcePath) Then

                Dim encoding As System.Text.Encoding = System.Text.Encoding.GetEncoding(0)
                Dim StrVals() As String = File.ReadAllLines(SourcePath, encoding)
                Dim LineData() As String

                ' ReDim without Preserve clears the previous file's lines. The extra last slot is
                ' never filled or sorted and is skipped on write, as are the slots of skipped
                ' lines.
                ReDim MasterData(UBound(StrVals) + 1)
                ReDim IntArray(UBound(StrVals) + 1)

                For i As Integer = 0 To UBound(StrVals)
                    LineData = Split(Replace(StrVals(i), """", ""), ",")
                    ' A line with an empty element 0, such as a blank line, leaves an empty slot
                    ' with key 0. QuickSort moves it ahead of positive keys, and WriteSortMaster
                    ' drops it.
                    If LineData(0) <> "" Then
                        ' Element 1 of each line picks the key, and K files still carry S here.
                        ' Lines with any other letter are left out of the copy.
                        Select Case LineData(1)
                            Case "B"
                                MasterData(i) = StrVals(i)
                                ' CInt throws on a code that is not numeric or does not fit an
                                ' Integer, and the Catch then reports the whole file.
                                IntArray(i) = CInt(LineData(2))
                            Case "Z"
                                MasterData(i) = StrVals(i)
                                IntArray(i) = CInt(LineData(2))
                            Case "S"
                                MasterData(i) = StrVals(i)
                                IntArray(i) = CInt(LineData(2))
                            Case "Y"
                                MasterData(i) = StrVals(i)
                                IntArray(i) = CInt(LineData(2))
                            Case "T"
                                MasterData(i) = StrVals(i)
                                IntArray(i) = CInt(LineData(2))
                            Case "C"
                                MasterData(i) = StrVals(i)
                                ' C lines combine elements 2, 3 and 4 into one key: 1, 2 and 3
                                ' give 100000000 + 2000000 + 3 = 102000003. Keys stay distinct
                                ' while element 3 is below 100 and element 4 below 1000000. A
                                ' large element 2, such as 22, overflows Integer and ends in the
                                ' Catch.
                                IntArray(i) = (CInt(LineData(2)) * 100000000) + (CInt(LineData(3)) * 1000000) + CInt(LineData(4))
                        End Select
                    End If
                Next i

                ' Sorts only the slots that hold file lines; the extra slot stays at the end.
                QuickSort(0, UBound(StrVals))

                ' Writes from the shared arrays, so it must follow the sort with no other import
                ' in between.
                WriteSortMaster(TargetPath)

                Return True
            Else
                MsgBox("以下の基本マスターファイルが見つかりません。" & vbCrLf &
                       "移動または削除された可能性があります。再度設定し直してください。" & vbCrLf & vbCrLf & SourcePath, vbCritical + vbOKOnly, "基本マスターファイルバックアップ")
                Return False
            End If
        Catch ex As Exception
            MsgBox("Error:" & ex.Message & vbCrLf & vbCrLf &
                   "以下の基本マスターファイルのバックアップ中にエラーが発生しました。" & vbCrLf & vbCrLf & SourcePath, vbCritical + vbOKOnly, "基本マスターファイルバックアップ")
            Return False
        End Try


    End Function

    ''' <summary>
    ''' Writes each non-empty MasterData entry as one line to TargetPath through a VB file number.
    ''' Errors are shown here and do not reach MasterSortCopy.
    ''' </summary>
    Private Sub WriteSortMaster(ByVal TargetPath As String)
        Dim i As Integer
        Dim FileNumber As Integer = FreeFile() '次に使用できるファイル番号を取得
        Try
            ' Output mode creates the file or truncates an existing one.
            FileOpen(FileNumber, TargetPath, OpenMode.Output) '書込用に開く
            For i = 0 To UBound(MasterData)
                ' A slot holding Nothing compares equal to an empty string here, so unfilled slots
                ' are skipped.
                If MasterData(i) <> "" Then PrintLine(FileNumber, MasterData(i))
            Next
            FileClose(FileNumber) 'ファイルを閉じる
        Catch ex As Exception
            FileClose(FileNumber) 'ファイルを閉じる
            MsgBox("Error:" & ex.Message & vbCrLf & "以下の基本マスターファイルのバックアップ中にエラーが発生しました。" & vbCrLf & vbCrLf & TargetPath, vbCritical + vbOKOnly, "基本マスターファイルバックアップ")
        End Try
    End Sub

    ''' <summary>
    ''' Sorts IntArray from IntStart to IntEnd inclusive and moves MasterData in step, partitioning
    ''' around the middle element and recursing on both sides. For keys 5,2,8,1,9, the pivot 8 is
    ''' taken out and 5 copied into its slot. Then 2, 5 and 1 are smaller, so the boundary ends at
    ''' 3; slot 0 takes 1 and slot 3 takes 8, giving 1,2,5,8,9, with recursion on 0..2 and 4..4.
    ''' Keys equal to the pivot stay right of it, and equal keys may change order.
    ''' </summary>
    Private Sub QuickSort(ByVal IntStart As Integer, ByVal IntEnd As Integer)
        Dim IntPivot As Integer
        Dim IntPivotValue As Integer
        Dim IntTemp As Integer
        Dim IntBoundary As Integer
        Dim StrTemp As String
        Dim StrPivot As String
        Dim IntLoop As Integer

        ' Ranges of zero or one element, including the empty ranges that the recursion passes, end
        ' here.
        If IntStart >= IntEnd Then Exit Sub

        IntPivot = (IntStart + IntEnd) \ 2
        IntPivotValue = IntArray(IntPivot)
        StrPivot = MasterData(IntPivot)

        ' The start element is copied into the pivot's slot so the pivot can be dropped at the
        ' boundary at the end; slot IntStart keeps a stale copy until then.
        IntArray(IntPivot) = IntArray(IntStart)
        MasterData(IntPivot) = MasterData(IntStart)
        IntBoundary = IntStart

        ' Slots from IntStart+1 up to IntBoundary hold keys smaller than the pivot. Each smaller
        ' key found is swapped into the next boundary slot together with its line.
        For IntLoop = IntStart + 1 To IntEnd
            If (IntArray(IntLoop) < IntPivotValue) Then
                IntBoundary = IntBoundary + 1
                IntTemp = IntArray(IntBoundary)
                StrTemp = MasterData(IntBoundary)
                IntArray(IntBoundary) = IntArray(IntLoop)
                MasterData(IntBoundary) = MasterData(IntLoop)
                IntArray(IntLoop) = IntTemp
                MasterData(IntLoop) = StrTemp
            End If
        Next

        ' Moves the last smaller element into IntStart and the pivot into the boundary slot, which
        ' is its final position.
        IntArray(IntStart) = IntArray(IntBoundary)
        MasterData(IntStart) = MasterData(IntBoundary)
        IntArray(IntBoundary) = IntPivotValue
        MasterData(IntBoundary) = StrPivot

        ' ２つに分かれたテーブルを個別に再帰的ソートする
        QuickSort(IntStart, IntBoundary - 1)
        ' The pivot's slot is excluded from both halves, so each call shrinks the range.
        QuickSort(IntBoundary + 1, IntEnd)

    End Sub

#End Region


#Region "マスターリストの選択項目状況に応じたボタンの制御"

    ''' <summary>
    ''' Enables a delete button only for a column whose name is black, meaning the file belongs to
    ''' the selected month itself. Silver names belong to a later month and cannot be deleted from
    ''' this row. The delete-all button is enabled when at least one single button is.
    ''' </summary>
    Private Sub lsvMasterList_SelectedIndexChanged(sender As Object, e As EventArgs) Handles lsvMasterList.SelectedIndexChanged
        If lsvMasterList.SelectedItems.Count = 0 Then        ' 削除対象が選択されていない場合
            btnBMasterDelete.Enabled = False
            btnZMasterDelete.Enabled = False
            btnSMasterDelete.Enabled = False
            btnYMasterDelete.Enabled = False
            btnTMasterDelete.Enabled = False
            btnCMasterDelete.Enabled = False
            btnKMasterDelete.Enabled = False
            btnAllMasterDelete.Enabled = False
        Else                                                 ' 削除対象が選択されている場合
            Dim SelectedFound As Integer = 0                ' 削除対象ファイルの存在ファイル数
            If lsvMasterList.SelectedItems(0).SubItems(1).Text <> "" And lsvMasterList.SelectedItems(0).SubItems(1).ForeColor = Color.Black Then
                btnBMasterDelete.Enabled = True
                SelectedFound = SelectedFound + 1
            Else
                btnBMasterDelete.Enabled = False
            End If
            If lsvMasterList.SelectedItems(0).SubItems(2).Text <> "" And lsvMasterList.SelectedItems(0).SubItems(2).ForeColor = Color.Black Then
                btnZMasterDelete.Enabled = True
                SelectedFound = SelectedFound + 1
            Else
                btnZMasterDelete.Enabled = False
            End If
            If lsvMasterList.SelectedItems(0).SubItems(3).Text <> "" And lsvMasterList.SelectedItems(0).SubItems(3).ForeColor = Color.Black Then
                btnSMasterDelete.Enabled = True
                SelectedFound = SelectedFound + 1
            Else
                btnSMasterDelete.Enabled = False
            End If
            If lsvMasterList.SelectedItems(0).SubItems(4).Text <> "" And lsvMasterList.SelectedItems(0).SubItems(4).ForeColor = Color.Black Then
                btnYMasterDelete.Enabled = True
                SelectedFound = SelectedFound + 1
            Else
                btnYMasterDelete.Enabled = False
            End If
            If lsvMasterList.SelectedItems(0).SubItems(5).Text <> "" And lsvMasterList.SelectedItems(0).SubItems(5).ForeColor = Color.Black Then
                btnTMasterDelete.Enabled = True
                SelectedFound = SelectedFound + 1
            Else
                btnTMasterDelete.Enabled = False
            End If
            If lsvMasterList.SelectedItems(0).SubItems(6).Text <> "" And lsvMasterList.SelectedItems(0).SubItems(6).ForeColor = Color.Black Then
                btnCMasterDelete.Enabled = True
                SelectedFound = SelectedFound + 1
            Else
                btnCMasterDelete.Enabled = False
            End If
            If lsvMasterList.SelectedItems(0).SubItems(7).Text <> "" And lsvMasterList.SelectedItems(0).SubItems(7).ForeColor = Color.Black Then
                btnKMasterDelete.Enabled = True
                SelectedFound = SelectedFound + 1
            Else
                btnKMasterDelete.Enabled = False
            End If
            If SelectedFound < 1 Then
                btnAllMasterDelete.Enabled = False
            Else
                btnAllMasterDelete.Enabled = True
            End If
        End If

    End Sub

#End Region

#Region "マスターファイル削除処理"
    ''' <summary>
    ''' Deletes the selected month's B source after a confirmation whose default is No, then
    ''' rebuilds the list. The combined file is left as it is, and MasterListCreate only flags
    ''' sources newer than it, so the removal is not flagged; the message asks the user to rebuild.
    ''' </summary>
    Private Sub btnBMasterDelete_Click(sender As Object, e As EventArgs) Handles btnBMasterDelete.Click
        Dim rtn As Integer = MsgBox("選択された診療年月の以下の傷病名マスターファイルを削除してもよろしいですか？" & vbCrLf &
           "（削除した場合は、必ず結合マスターファイル作成しなおしてください。）" & vbCrLf & vbCrLf &
           ProcFolder & "Master\" & lsvMasterList.SelectedItems(0).SubItems(1).Text,
           MsgBoxStyle.YesNo + MsgBoxStyle.DefaultButton2, "基本マスターファイル設定")
        If rtn = vbYes Then
            ' The existence check keeps a file already removed outside the form from throwing.
            If File.Exists(ProcFolder & "Master\" & lsvMasterList.SelectedItems(0).SubItems(1).Text) Then
                File.Delete(ProcFolder & "Master\" & lsvMasterList.SelectedItems(0).SubItems(1).Text)
            End If
            MasterListCreate()
            MsgBox("傷病名マスターファイルを削除しました。", vbOKOnly, "基本マスターファイル設定")
        End If
    End Sub

    ''' <summary>
    ''' Same flow as the B delete, for the Z column.
    ''' </summary>
    Private Sub btnZMasterDelete_Click(sender As Object, e As EventArgs) Handles btnZMasterDelete.Click
        Dim rtn As Integer = MsgBox("選択された診療年月の以下の修飾語マスターファイルを削除してもよろしいですか？" & vbCrLf &
           "（削除した場合は、必ず結合マスターファイル作成しなおしてください。）" & vbCrLf & vbCrLf &
           ProcFolder & "Master\" & lsvMasterList.SelectedItems(0).SubItems(2).Text,
           MsgBoxStyle.YesNo + MsgBoxStyle.DefaultButton2, "基本マスターファイル設定")
        If rtn = vbYes Then
            If File.Exists(ProcFolder & "Master\" & lsvMasterList.SelectedItems(0).SubItems(2).Text) Then
                File.Delete(ProcFolder & "Master\" & lsvMasterList.SelectedItems(0).SubItems(2).Text)
            End If
            MasterListCreate()
            MsgBox("修飾語マスターファイルを削除しました。", vbOKOnly, "基本マスターファイル設定")
        End If
    End Sub

    ''' <summary>
    ''' Same flow, for the S column.
    ''' </summary>
    Private Sub btnSMasterDelete_Click(sender As Object, e As EventArgs) Handles btnSMasterDelete.Click
        Dim rtn As Integer = MsgBox("選択された診療年月の以下の診療行為マスターファイルを削除してもよろしいですか？" & vbCrLf &
           "（削除した場合は、必ず結合マスターファイル作成しなおしてください。）" & vbCrLf & vbCrLf &
           ProcFolder & "Master\" & lsvMasterList.SelectedItems(0).SubItems(3).Text,
           MsgBoxStyle.YesNo + MsgBoxStyle.DefaultButton2, "基本マスターファイル設定")
        If rtn = vbYes Then
            If File.Exists(ProcFolder & "Master\" & lsvMasterList.SelectedItems(0).SubItems(3).Text) Then
                File.Delete(ProcFolder & "Master\" & lsvMasterList.SelectedItems(0).SubItems(3).Text)
            End If
            MasterListCreate()
            MsgBox("診療行為マスターファイルを削除しました。", vbOKOnly, "基本マスターファイル設定")
        End If
    End Sub

    ''' <summary>
    ''' Same flow, for the Y column.
    ''' </summary>
    Private Sub btnYMasterDelete_Click(sender As Object, e As EventArgs) Handles btnYMasterDelete.Click
        Dim rtn As Integer = MsgBox("選択された診療年月の以下の医薬品マスターファイルを削除してもよろしいですか？" & vbCrLf &
           "（削除した場合は、必ず結合マスターファイル作成しなおしてください。）" & vbCrLf & vbCrLf &
           ProcFolder & "Master\" & lsvMasterList.SelectedItems(0).SubItems(4).Text,
           MsgBoxStyle.YesNo + MsgBoxStyle.DefaultButton2, "基本マスターファイル設定")
        If rtn = vbYes Then
            If File.Exists(ProcFolder & "Master\" & lsvMasterList.SelectedItems(0).SubItems(4).Text) Then
                File.Delete(ProcFolder & "Master\" & lsvMasterList.SelectedItems(0).SubItems(4).Text)
            End If
            MasterListCreate()
            MsgBox("医薬品マスターファイルを削除しました。", vbOKOnly, "基本マスターファイル設定")
        End If
    End Sub

    ''' <summary>
    ''' Same flow, for the T column.
    ''' </summary>
    Private Sub btnTMasterDelete_Click(sender As Object, e As EventArgs) Handles btnTMasterDelete.Click
        Dim rtn As Integer = MsgBox("選択された診療年月の以下の特定器材マスターファイルを削除してもよろしいですか？" & vbCrLf &
           "（削除した場合は、必ず結合マスターファイル作成しなおしてください。）" & vbCrLf & vbCrLf &
           ProcFolder & "Master\" & lsvMasterList.SelectedItems(0).SubItems(5).Text,
           MsgBoxStyle.YesNo + MsgBoxStyle.DefaultButton2, "基本マスターファイル設定")
        If rtn = vbYes Then
            If File.Exists(ProcFolder & "Master\" & lsvMasterList.SelectedItems(0).SubItems(5).Text) Then
                File.Delete(ProcFolder & "Master\" & lsvMasterList.SelectedItems(0).SubItems(5).Text)
            End If
            MasterListCreate()
            MsgBox("特定器材マスターファイルを削除しました。", vbOKOnly, "基本マスターファイル設定")
        End If
    End Sub

    ''' <summary>
    ''' Same flow, for the C column.
    ''' </summary>
    Private Sub btnCMasterDelete_Click(sender As Object, e As EventArgs) Handles btnCMasterDelete.Click
        Dim rtn As Integer = MsgBox("選択された診療年月の以下のコメントマスターファイルを削除してもよろしいですか？" & vbCrLf &
           "（削除した場合は、必ず結合マスターファイル作成しなおしてください。）" & vbCrLf & vbCrLf &
           ProcFolder & "Master\" & lsvMasterList.SelectedItems(0).SubItems(6).Text,
           MsgBoxStyle.YesNo + MsgBoxStyle.DefaultButton2, "基本マスターファイル設定")
        If rtn = vbYes Then
            If File.Exists(ProcFolder & "Master\" & lsvMasterList.SelectedItems(0).SubItems(6).Text) Then
                File.Delete(ProcFolder & "Master\" & lsvMasterList.SelectedItems(0).SubItems(6).Text)
            End If
            MasterListCreate()
            MsgBox("コメントマスターファイルを削除しました。", vbOKOnly, "基本マスターファイル設定")
        End If
    End Sub

    ''' <summary>
    ''' Same flow, for the K column.
    ''' </summary>
    Private Sub btnKMasterDelete_Click(sender As Object, e As EventArgs) Handles btnKMasterDelete.Click
        Dim rtn As Integer = MsgBox("選択された診療年月の以下の病棟コードマスターファイルを削除してもよろしいですか？" & vbCrLf &
           "（削除した場合は、必ず結合マスターファイル作成しなおしてください。）" & vbCrLf & vbCrLf &
           ProcFolder & "Master\" & lsvMasterList.SelectedItems(0).SubItems(7).Text,
           MsgBoxStyle.YesNo + MsgBoxStyle.DefaultButton2, "基本マスターファイル設定")
        If rtn = vbYes Then
            If File.Exists(ProcFolder & "Master\" & lsvMasterList.SelectedItems(0).SubItems(7).Text) Then
                File.Delete(ProcFolder & "Master\" & lsvMasterList.SelectedItems(0).SubItems(7).Text)
            End If
            MasterListCreate()
            MsgBox("病棟コードマスターファイルを削除しました。", vbOKOnly, "基本マスターファイル設定")
        End If
    End Sub

    ''' <summary>
    ''' Deletes every black-named file of the selected row at once. Silver names are skipped because
    ''' they belong to another month's row.
    ''' </summary>
    Private Sub btnAllMasterDelete_Click(sender As Object, e As EventArgs) Handles btnAllMasterDelete.Click
        Dim rtn As Integer = MsgBox("選択された診療年月の各マスターファイルをすべて削除してもよろしいですか？" & vbCrLf &
           "（削除した場合は、必ず結合マスターファイル作成しなおしてください。）",
           MsgBoxStyle.YesNo + MsgBoxStyle.DefaultButton2, "基本マスターファイル設定")
        If rtn = vbYes Then
            If lsvMasterList.SelectedItems(0).SubItems(1).ForeColor = Color.Black And File.Exists(ProcFolder & "Master\" & lsvMasterList.SelectedItems(0).SubItems(1).Text) Then
                File.Delete(ProcFolder & "Master\" & lsvMasterList.SelectedItems(0).SubItems(1).Text)
            End If
            If lsvMasterList.SelectedItems(0).SubItems(2).ForeColor = Color.Black And File.Exists(ProcFolder & "Master\" & lsvMasterList.SelectedItems(0).SubItems(2).Text) Then
                File.Delete(ProcFolder & "Master\" & lsvMasterList.SelectedItems(0).SubItems(2).Text)
            End If
            If lsvMasterList.SelectedItems(0).SubItems(3).ForeColor = Color.Black And File.Exists(ProcFolder & "Master\" & lsvMasterList.SelectedItems(0).SubItems(3).Text) Then
                File.Delete(ProcFolder & "Master\" & lsvMasterList.SelectedItems(0).SubItems(3).Text)
            End If
            If lsvMasterList.SelectedItems(0).SubItems(4).ForeColor = Color.Black And File.Exists(ProcFolder & "Master\" & lsvMasterList.SelectedItems(0).SubItems(4).Text) Then
                File.Delete(ProcFolder & "Master\" & lsvMasterList.SelectedItems(0).SubItems(4).Text)
            End If
            If lsvMasterList.SelectedItems(0).SubItems(5).ForeColor = Color.Black And File.Exists(ProcFolder & "Master\" & lsvMasterList.SelectedItems(0).SubItems(5).Text) Then
                File.Delete(ProcFolder & "Master\" & lsvMasterList.SelectedItems(0).SubItems(5).Text)
            End If
            If lsvMasterList.SelectedItems(0).SubItems(6).ForeColor = Color.Black And File.Exists(ProcFolder & "Master\" & lsvMasterList.SelectedItems(0).SubItems(6).Text) Then
                File.Delete(ProcFolder & "Master\" & lsvMasterList.SelectedItems(0).SubItems(6).Text)
            End If
            If lsvMasterList.SelectedItems(0).SubItems(7).ForeColor = Color.Black And File.Exists(ProcFolder & "Master\" & lsvMasterList.SelectedItems(0).SubItems(7).Text) Then
                File.Delete(ProcFolder & "Master\" & lsvMasterList.SelectedItems(0).SubItems(7).Text)
            End If
            MasterListCreate()
            MsgBox("各マスターファイルを一括削除しました。", vbOKOnly, "基本マスターファイル設定")
        End If
    End Sub

#End Region

#Region "マスターファイル結合処理"

    ''' <summary>
    ''' Builds the combined file of each flagged type in the order B, Z, S, Y, T, C, K. When
    ''' MultiUser is "1", it then offers to copy all combined files to MainFolder. Label texts are
    ''' the work list: a non-empty label means build, and each is set to 結合済 after its type is
    ''' built.
    ''' </summary>
    Private Sub btnMasterCombine_Click(sender As Object, e As EventArgs) Handles btnMasterCombine.Click

        Dim sw As Integer = 0
        ' Counts flagged types; with fewer than all seven flagged, the user may add the rest.
        If lblBMasterCreate.Text <> "" Then sw = sw + 1
        If lblZMasterCreate.Text <> "" Then sw = sw + 1
        If lblSMasterCreate.Text <> "" Then sw = sw + 1
        If lblYMasterCreate.Text <> "" Then sw = sw + 1
        If lblTMasterCreate.Text <> "" Then sw = sw + 1
        If lblCMasterCreate.Text <> "" Then sw = sw + 1
        If lblKMasterCreate.Text <> "" Then sw = sw + 1
        If sw <= 6 Then
            Dim rtn As Integer = MsgBox("要作成以外の結合マスターファイルもすべて作成しますか？", MsgBoxStyle.YesNo + MsgBoxStyle.DefaultButton2, "基本マスターファイル設定")
            If rtn = vbYes Then
                ' Any non-empty text marks a type for building; 作成 shows the types added by this
                ' choice apart from those flagged as 要作成.
                If lblBMasterCreate.Text = "" Then lblBMasterCreate.Text = "作成"
                If lblZMasterCreate.Text = "" Then lblZMasterCreate.Text = "作成"
                If lblSMasterCreate.Text = "" Then lblSMasterCreate.Text = "作成"
                If lblYMasterCreate.Text = "" Then lblYMasterCreate.Text = "作成"
                If lblTMasterCreate.Text = "" Then lblTMasterCreate.Text = "作成"
                If lblCMasterCreate.Text = "" Then lblCMasterCreate.Text = "作成"
                If lblKMasterCreate.Text = "" Then lblKMasterCreate.Text = "作成"
            End If
        End If
        ' sw is reused to count the types actually built.
        sw = 0

        Cursor = Cursors.WaitCursor

        ' The form stays disabled during the builds; Refresh repaints it before the long work
        ' starts.
        Enabled = False
        Refresh()
        ' An exception from one type stops the remaining types; types built before it keep their
        ' new combined files.
        Try
        If lblBMasterCreate.Text <> "" Then
            lblMasterCombineStatus.Text = "傷病名マスター結合処理中..."
            lblMasterCombineStatus.Refresh()
            ' MasterCombine clears this label when it finishes, so the text set next is what stays
            ' shown.
            MasterCombine("B")
            sw = sw + 1
            lblBMasterCreate.Text = "結合済"
            ' FileLastUpdateGet receives the combined file name after each build, and again after
            ' each transfer below.
            FileLastUpdateGet("ER3MST_B.mst")
        End If
        If lblZMasterCreate.Text <> "" Then
            lblMasterCombineStatus.Text = "修飾語マスター結合処理中..."
            lblMasterCombineStatus.Refresh()
            MasterCombine("Z")
            sw = sw + 1
            lblZMasterCreate.Text = "結合済"
            FileLastUpdateGet("ER3MST_Z.mst")
        End If
        If lblSMasterCreate.Text <> "" Then
            lblMasterCombineStatus.Text = "診療行為マスター結合処理中..."
            lblMasterCombineStatus.Refresh()
            MasterCombine("S")
            sw = sw + 1
            lblSMasterCreate.Text = "結合済"
            FileLastUpdateGet("ER3MST_S.mst")
        End If
        If lblYMasterCreate.Text <> "" Then
            lblMasterCombineStatus.Text = "医薬品マスター結合処理中..."
            lblMasterCombineStatus.Refresh()
            MasterCombine("Y")
            sw = sw + 1
            lblYMasterCreate.Text = "結合済"
            FileLastUpdateGet("ER3MST_Y.mst")
        End If
        If lblTMasterCreate.Text <> "" Then
            lblMasterCombineStatus.Text = "特定器材マスター結合処理中..."
            lblMasterCombineStatus.Refresh()
            MasterCombine("T")
            sw = sw + 1
            lblTMasterCreate.Text = "結合済"
            FileLastUpdateGet("ER3MST_T.mst")
        End If
        If lblCMasterCreate.Text <> "" Then
            lblMasterCombineStatus.Text = "コメントマスター結合処理中..."
            lblMasterCombineStatus.Refresh()
            MasterCombine("C")
            sw = sw + 1
            lblCMasterCreate.Text = "結合済"
            FileLastUpdateGet("ER3MST_C.mst")
        End If
        If lblKMasterCreate.Text <> "" Then
            lblMasterCombineStatus.Text = "病棟コードマスター結合処理中..."
            lblMasterCombineStatus.Refresh()
            MasterCombine("K")
            sw = sw + 1
            lblKMasterCreate.Text = "結合済"
            FileLastUpdateGet("ER3MST_K.mst")
        End If
        Catch ex As Exception
            ' Restores the form and cursor before reporting, since the code after the Try is
            ' skipped.
            Enabled = True
            Cursor = Cursors.Default
            MsgBox("Error:" & ex.Message & vbCrLf & "結合マスターファイルの作成中にエラーが発生しました。", vbCritical + vbOKOnly, "基本マスターファイル設定")
            Exit Sub
        End Try
        Enabled = True
        Cursor = Cursors.Default
        ' MstStatus is set to 2 only when at least one type was built.
        If sw >= 1 Then
            lblMasterCombineStatus.Text = "結合マスターファイル作成完了。"
            MsgBox("結合マスターファイルの作成を完了しました。", vbOKOnly, "基本マスターファイル設定")
            MstStatus = 2
        End If

        ' The transfer offer does not depend on sw, so it also comes after a run that built
        ' nothing.
        If MultiUser = "1" Then
            If MsgBox("結合マスターファイルを複数ユーザーで利用する共通フォルダーに転送します。", vbOKCancel, "基本マスターファイル設定") = vbOK Then
                Cursor = Cursors.WaitCursor
                lblMasterCombineStatus.Text = "結合マスターファイル転送中..."
                lblMasterCombineStatus.Refresh()
                If File.Exists(ProcFolder & "ER3MST_B.mst") Then
                    ' Each existing combined file overwrites the copy in MainFolder; types without
                    ' a combined file are skipped and keep their labels.
                    File.Copy(ProcFolder & "ER3MST_B.mst", MainFolder & "ER3MST_B.mst", True)
                    lblBMasterCreate.Text = "転送済"
                    FileLastUpdateGet("ER3MST_B.mst")
                End If
                If File.Exists(ProcFolder & "ER3MST_Z.mst") Then
                    File.Copy(ProcFolder & "ER3MST_Z.mst", MainFolder & "ER3MST_Z.mst", True)
                    lblZMasterCreate.Text = "転送済"
                    FileLastUpdateGet("ER3MST_Z.mst")
                End If
                If File.Exists(ProcFolder & "ER3MST_S.mst") Then
                    File.Copy(ProcFolder & "ER3MST_S.mst", MainFolder & "ER3MST_S.mst", True)
                    lblSMasterCreate.Text = "転送済"
                    FileLastUpdateGet("ER3MST_S.mst")
                End If
                If File.Exists(ProcFolder & "ER3MST_Y.mst") Then
                    File.Copy(ProcFolder & "ER3MST_Y.mst", MainFolder & "ER3MST_Y.mst", True)
                    lblYMasterCreate.Text = "転送済"
                    FileLastUpdateGet("ER3MST_Y.mst")
                End If
                If File.Exists(ProcFolder & "ER3MST_T.mst") Then
                    File.Copy(ProcFolder & "ER3MST_T.mst", MainFolder & "ER3MST_T.mst", True)
                    lblTMasterCreate.Text = "転送済"
                    FileLastUpdateGet("ER3MST_T.mst")
                End If
                If File.Exists(ProcFolder & "ER3MST_C.mst") Then
                    File.Copy(ProcFolder & "ER3MST_C.mst", MainFolder & "ER3MST_C.mst", True)
                    lblCMasterCreate.Text = "転送済"
                    FileLastUpdateGet("ER3MST_C.mst")
                End If
                If File.Exists(ProcFolder & "ER3MST_K.mst") Then
                    File.Copy(ProcFolder & "ER3MST_K.mst", MainFolder & "ER3MST_K.mst", True)
                    lblKMasterCreate.Text = "転送済"
                    FileLastUpdateGet("ER3MST_K.mst")
                End If
                lblMasterCombineStatus.Text = "結合マスターファイル転送完了。"
                lblMasterCombineStatus.Refresh()
                Cursor = Cursors.Default
                MsgBox("結合マスターファイルのコピーを完了しました。", vbOKOnly, "基本マスターファイル設定")
            End If
        End If

    End Sub

#Region "結合マスターファイル作成処理"

    ''' <summary>
    ''' Rebuilds the combined file ProcFolder\ER3MST_ for the given type from every distinct source
    ''' file listed for that type. The list is walked from the newest month down. Each file is
    ''' merged with the combined file built so far into TMP_MST.mst, which then replaces the
    ''' combined file, so each pass reads the previous pass's output. Combined rows hold a month
    ''' code in element 0, 999999 or a yyyymm in element 1, the key in element 2, and the source
    ''' fields after the key from element 3 on.
    ''' </summary>
    Private Sub MasterCombine(ByVal MasterType As String)

        ' コピー先ファイル
        Dim RecvCopyFile As String
        ' Target per type letter; an unknown letter gives an empty path, which FileExists reports
        ' as missing.
        Select Case MasterType
            Case "B"
                RecvCopyFile = ProcFolder & "ER3MST_B.mst"
            Case "Z"
                RecvCopyFile = ProcFolder & "ER3MST_Z.mst"
            Case "S"
                RecvCopyFile = ProcFolder & "ER3MST_S.mst"
            Case "Y"
                RecvCopyFile = ProcFolder & "ER3MST_Y.mst"
            Case "T"
                RecvCopyFile = ProcFolder & "ER3MST_T.mst"
            Case "C"
                RecvCopyFile = ProcFolder & "ER3MST_C.mst"
            Case "K"
                RecvCopyFile = ProcFolder & "ER3MST_K.mst"
            Case Else
                RecvCopyFile = ""
        End Select

        If My.Computer.FileSystem.FileExists(RecvCopyFile) Then
            ' The combined file is always removed first. This sends the oldest month through the
            ' plain-copy branch at 1794, and the merge never builds on an earlier run's result.
            My.Computer.FileSystem.DeleteFile(RecvCopyFile)
        End If

        ' Same code page as the import, so the copies read back as they were written.
        Dim encoding As System.Text.Encoding = System.Text.Encoding.GetEncoding(0)

        Cursor = Cursors.WaitCursor
        ' Name of the file merged last; rows with a borrowed silver name repeat it and are
        ' skipped.
        Dim FixData As String = ""
        Dim MstPath As String

        ' Goes from the last row (the newest month) to the first, so the first file merged is the
        ' newest one and each later pass adds an older month.
        For i As Integer = lsvMasterList.Items.Count - 1 To 0 Step -1
            Select Case MasterType
                Case "B"
                    MstPath = lsvMasterList.Items(i).SubItems(1).Text
                Case "Z"
                    MstPath = lsvMasterList.Items(i).SubItems(2).Text
                Case "S"
                    MstPath = lsvMasterList.Items(i).SubItems(3).Text
                Case "Y"
                    MstPath = lsvMasterList.Items(i).SubItems(4).Text
                Case "T"
                    MstPath = lsvMasterList.Items(i).SubItems(5).Text
                Case "C"
                    MstPath = lsvMasterList.Items(i).SubItems(6).Text
                Case "K"
                    MstPath = lsvMasterList.Items(i).SubItems(7).Text
                Case Else
                    MstPath = ""
            End Select

            ' Skips blank cells and repeats of the file just merged.
            If FixData <> MstPath And Trim(MstPath) <> "" Then

                Dim CopyFrom As String = ProcFolder & "Master\" & MstPath
                ' The merge writes into this temporary file, which replaces the combined file only
                ' after the file number is closed.
                Dim CopyTo As String = ProcFolder & "TMP_MST.mst"

                Dim StrVals() As String = File.ReadAllLines(CopyFrom, encoding)
                Dim FileNumber As Integer = FreeFile() '次に使用できるファイル番号を取得
                FileOpen(FileNumber, CopyTo, OpenMode.Output) '書込用に開く
                Try
                Dim KenNum As Integer = 0
                Dim IchiNum As Integer = 0
                ' yyyymm code of the row being merged; 2019/04 gives 201904.
                Dim KenCode As String = Replace(lsvMasterList.Items(i).SubItems(0).Text, "/", "")
                Dim CheckDate As String = ""
                Dim WriteString As String = ""
                ' No combined file yet: the file is copied with every row open, with 999999 in
                ' element 1.
                If My.Computer.FileSystem.FileExists(RecvCopyFile) = False Then
                    While IchiNum <= UBound(StrVals)
                        Dim StrValuesZero() As String = Split(Replace(StrVals(IchiNum), """", ""), ",")

                        If MasterType = "C" Then
                            ' Same composite key as in MasterSortCopy, held as text, so merge keys
                            ' equal the sort keys of the copy.
                            CheckDate = (CInt(StrValuesZero(2)) * 100000000) + (CInt(StrValuesZero(3)) * 1000000) + CInt(StrValuesZero(4))

                        Else
                            CheckDate = StrValuesZero(2)
                        End If
                        WriteString = KenCode & ",999999," & CheckDate

                        If MasterType = "C" Then
                            For d As Integer = 5 To UBound(StrValuesZero)
                                WriteString = WriteString & "," & StrValuesZero(d)
                            Next
                        Else
                            For d As Integer = 3 To UBound(StrValuesZero)
                                WriteString = WriteString & "," & StrValuesZero(d)
                            Next
                        End If

                        ' Rows are kept only when the type's date column is at or after the
                        ' cutoff, compared as yyyymmdd text. B and Z use 20120301, S, K, Y and T
                        ' use 20120401, and all C rows are kept. A line too short to have its date
                        ' column throws, which ends the run in btnMasterCombine's Catch.
                        Select Case MasterType
                            Case "B"
                                If StrValuesZero(23) >= "20120301" Then PrintLine(FileNumber, WriteString)
                            Case "Z"
                                If StrValuesZero(15) >= "20120301" Then PrintLine(FileNumber, WriteString)
                            Case "S"
                                If StrValuesZero(87) >= "20120401" Then PrintLine(FileNumber, WriteString)
                            Case "K"
                                If StrValuesZero(87) >= "20120401" Then PrintLine(FileNumber, WriteString)
                            Case "Y"
                                If StrValuesZero(30) >= "20120401" Then PrintLine(FileNumber, WriteString)
                            Case "T"
                                If StrValuesZero(29) >= "20120401" Then PrintLine(FileNumber, WriteString)
                            Case "C"
                                PrintLine(FileNumber, WriteString)
                        End Select
                        IchiNum = IchiNum + 1
                    End While
                Else
                    ' Merge pass: StrVals is the month's sorted source and StrVals2 the combined
                    ' rows, both in ascending key order. IchiNum and KenNum walk them like a merge
                    ' of two sorted lists.
                    Dim StrVals2() As String = File.ReadAllLines(RecvCopyFile, encoding)
                    Dim LoopEnd As Boolean = False
                    While LoopEnd = False
                        ' When one side runs out, the other side's remainder is written and the
                        ' loop ends.
                        If IchiNum > UBound(StrVals) Or KenNum > UBound(StrVals2) Then
                            If IchiNum > UBound(StrVals) Then
                                ' Leftover combined rows have keys above every key in the new
                                ' month, so none of them has a counterpart. A row whose element 1
                                ' is after KenCode is rewritten with element 1 replaced by
                                ' NenGetuCalc(KenCode, -1); a row closed earlier is copied as is.
                                While KenNum <= UBound(StrVals2)
                                    Dim StrValues() As String = Split(StrVals2(KenNum), ",")
                                    If CInt(StrValues(1)) > CInt(KenCode) Then
                                        WriteString = StrValues(0) & "," & NenGetuCalc(KenCode, -1)
                                        For d As Integer = 2 To UBound(StrValues)
                                            WriteString = WriteString & "," & StrValues(d)
                                        Next
                                    Else
                                        WriteString = StrVals2(KenNum)
                                    End If
                                    PrintLine(FileNumber, WriteString)
                                    KenNum = KenNum + 1
                                End While
                            Else
                                ' The combined rows are used up, so each remaining source row is a
                                ' key not yet in the combined file. It is written with KenCode and
                                ' with element 1 taken from the type's date column cut to yyyymm;
                                ' C has no such column and gets 999999.
                                While IchiNum <= UBound(StrVals)

                                    Dim ShinryouDate As String = "999999"
                                    Dim StrValuesZero() As String = Split(Replace(StrVals(IchiNum), """", ""), ",")
                                    If MasterType = "C" Then
                                        CheckDate = (CInt(StrValuesZero(2)) * 100000000) + (CInt(StrValuesZero(3)) * 1000000) + CInt(StrValuesZero(4))
                                    Else
                                        CheckDate = StrValuesZero(2)
                                    End If
                                    Select Case MasterType
                                        Case "B"
                                            ' Mid keeps the first six characters, so an open date
                                            ' of 99999999 gives 999999, the same as the default.
                                            ShinryouDate = Mid(StrValuesZero(23), 1, 6)
                                        Case "Z"
                                            ShinryouDate = Mid(StrValuesZero(15), 1, 6)
                                        Case "S", "K"
                                            ShinryouDate = Mid(StrValuesZero(87), 1, 6)
                                        Case "Y"
                                            ShinryouDate = Mid(StrValuesZero(30), 1, 6)
                                        Case "T"
                                            ShinryouDate = Mid(StrValuesZero(29), 1, 6)
                                    End Select
                                    WriteString = KenCode & "," & ShinryouDate & "," & CheckDate
                                    If MasterType = "C" Then
                                        For d As Integer = 5 To UBound(StrValuesZero)
                                            WriteString = WriteString & "," & StrValuesZero(d)
                                        Next
                                    Else
                                        For d As Integer = 3 To UBound(StrValuesZero)
                                            WriteString = WriteString & "," & StrValuesZero(d)
                                        Next
                                    End If
                                    PrintLine(FileNumber, WriteString)
                                    IchiNum = IchiNum + 1
                                End While

                            End If
                            LoopEnd = True
                        Else
                            Dim StrValuesIchi() As String = Split(Replace(StrVals(IchiNum), """", ""), ",")
                            ' Combined rows were written without quotes, so they are split
                            ' directly.
                            Dim StrValuesKen() As String = Split(StrVals2(KenNum), ",")

                            ' A blank line on either side gets the key 9999999999, so a blank pair
                            ' can stop the loop.
                            If Trim(StrVals(IchiNum)) <> "" Then
                                If MasterType = "C" Then
                                    CheckDate = (CInt(StrValuesIchi(2)) * 100000000) + (CInt(StrValuesIchi(3)) * 1000000) + CInt(StrValuesIchi(4))
                                Else
                                    CheckDate = StrValuesIchi(2)
                                End If
                            Else
                                CheckDate = "9999999999"
                            End If

                            If Trim(StrVals2(KenNum)) = "" Then
                                StrValuesKen(2) = "9999999999"
                            End If

                            ' Both current lines blank ends the merge.
                            If CheckDate = "9999999999" And StrValuesKen(2) = "9999999999" Then
                                LoopEnd = True
                            Else
                                If Trim(StrVals(IchiNum)) <> "" Then
                                    If MasterType = "C" Then
                                        CheckDate = (CInt(StrValuesIchi(2)) * 100000000) + (CInt(StrValuesIchi(3)) * 1000000) + CInt(StrValuesIchi(4))
                                    Else
                                        CheckDate = StrValuesIchi(2)
                                    End If
                                Else
                                    CheckDate = "9999999999"
                                End If

                                If Trim(StrVals2(KenNum)) = "" Then
                                    StrValuesKen(2) = "9999999999"
                                End If

                                If CheckDate = "9999999999" And StrValuesKen(2) = "9999999999" Then
                                    LoopEnd = True
                                Else
                                    ' Same key on both sides: this decides whether the month's row
                                    ' differs from the stored one. Keys are compared as text here,
                                    ' which follows the numeric sort order when both have the same
                                    ' number of digits.
                                    If CheckDate = StrValuesKen(2) Then
                                        Dim StrViewer As Boolean = False
                                        Dim ShinryouDate As String = "999999"
                                        Select Case MasterType
                                            Case "B"
                                                ' A different element count always counts as a
                                                ' change; otherwise the fields from element 3 on are
                                                ' compared one by one.
                                                If UBound(StrValuesIchi) <> UBound(StrValuesKen) Then
                                                    StrViewer = True
                                                Else
                                                    For ColNum As Integer = 3 To UBound(StrValuesIchi)
                                                        If StrValuesKen(ColNum) <> StrValuesIchi(ColNum) Then
                                                            ' For B, differences in elements 31, 33, 38, 41 and
                                                            ' 43 alone do not count as a change.
                                                            If ColNum <> 31 And ColNum <> 33 And ColNum <> 38 And ColNum <> 41 And ColNum <> 43 Then StrViewer = True
                                                        End If
                                                    Next
                                                End If
                                                ' A date other than 99999999 in the type's date
                                                ' column also forces a rewrite, with that month kept
                                                ' as ShinryouDate.
                                                If StrValuesIchi(23) <> "99999999" Then ShinryouDate = Mid(StrValuesIchi(23), 1, 6)
                                            Case "Z"
                                                If UBound(StrValuesIchi) <> UBound(StrValuesKen) Then
                                                    StrViewer = True
                                                Else
                                                    For ColNum As Integer = 3 To UBound(StrValuesIchi)
                                                        If StrValuesKen(ColNum) <> StrValuesIchi(ColNum) Then StrViewer = True
                                                    Next
                                                End If
                                                If StrValuesIchi(15) <> "99999999" Then ShinryouDate = Mid(StrValuesIchi(15), 1, 6)
                                            Case "S", "K"
                                                If UBound(StrValuesIchi) <> UBound(StrValuesKen) Then
                                                    StrViewer = True
                                                Else
                                                    For ColNum As Integer = 3 To UBound(StrValuesIchi)
                                                        If StrValuesKen(ColNum) <> StrValuesIchi(ColNum) Then StrViewer = True
                                                    Next
                                                End If
                                                If StrValuesIchi(87) <> "99999999" Then ShinryouDate = Mid(StrValuesIchi(87), 1, 6)
                                            Case "Y"
                                                If UBound(StrValuesIchi) <> UBound(StrValuesKen) Then
                                                    StrViewer = True
                                                Else
                                                    For ColNum As Integer = 3 To UBound(StrValuesIchi)
                                                        If StrValuesKen(ColNum) <> StrValuesIchi(ColNum) Then
                                                            ' For Y, element 18 is not compared.
                                                            If ColNum <> 18 Then StrViewer = True
                                                        End If
                                                    Next
                                                End If
                                                If StrValuesIchi(30) <> "99999999" Then ShinryouDate = Mid(StrValuesIchi(30), 1, 6)
                                            Case "T"
                                                If UBound(StrValuesIchi) <> UBound(StrValuesKen) Then
                                                    StrViewer = True
                                                Else
                                                    For ColNum As Integer = 3 To UBound(StrValuesIchi)
                                                        If StrValuesKen(ColNum) <> StrValuesIchi(ColNum) Then
                                                            ' For T, element 28 is not compared.
                                                            If ColNum <> 28 Then StrViewer = True
                                                        End If
                                                    Next
                                                End If
                                                If StrValuesIchi(29) <> "99999999" Then ShinryouDate = Mid(StrValuesIchi(29), 1, 6)
                                            Case "C"
                                                ' C source lines hold two more leading elements than
                                                ' combined rows, because elements 2 to 4 became one
                                                ' key, so source element n is compared with combined
                                                ' element n-2. C has no date column, so only a field
                                                ' change rewrites a C row.
                                                If (UBound(StrValuesIchi) - 2) <> UBound(StrValuesKen) Then
                                                    StrViewer = True
                                                Else
                                                    For ColNum As Integer = 5 To UBound(StrValuesIchi)
                                                        If StrValuesKen(ColNum - 2) <> StrValuesIchi(ColNum) Then StrViewer = True
                                                    Next
                                                End If
                                        End Select
                                        ' A change or a date means the two rows are not merged
                                        ' into one.
                                        If StrViewer = True Or ShinryouDate <> "999999" Then
                                            ' Text comparison of yyyymm codes. A stored row whose
                                            ' element 1 is before this month, such as 201812
                                            ' against 201904, is copied unchanged and only KenNum
                                            ' moves, so the same source row meets the next stored
                                            ' row.
                                            If StrValuesKen(1) < KenCode Then
                                                WriteString = StrVals2(KenNum)
                                                PrintLine(FileNumber, WriteString)
                                                KenNum = KenNum + 1
                                            Else
                                                ' A stored row whose element 0 is before this month
                                                ' is rewritten with element 1 set to
                                                ' NenGetuCalc(KenCode, -1), again moving only
                                                ' KenNum.
                                                If StrValuesKen(0) < KenCode Then
                                                    WriteString = StrValuesKen(0) & "," & NenGetuCalc(KenCode, -1)
                                                    For d As Integer = 2 To UBound(StrValuesKen)
                                                        WriteString = WriteString & "," & StrValuesKen(d)
                                                    Next
                                                    PrintLine(FileNumber, WriteString)
                                                    KenNum = KenNum + 1
                                                Else
                                                    ' Otherwise the month's row is written first, with
                                                    ' KenCode in element 0. Element 1 is ShinryouDate
                                                    ' when the stored row is open, else the later of the
                                                    ' two as text; 202003 against 201910 keeps 202003.
                                                    If StrValuesKen(1) = "999999" Then
                                                        WriteString = KenCode & "," & ShinryouDate & "," & CheckDate
                                                    Else
                                                        If StrValuesKen(1) > ShinryouDate Then
                                                            WriteString = KenCode & "," & StrValuesKen(1) & "," & CheckDate
                                                        Else
                                                            WriteString = KenCode & "," & ShinryouDate & "," & CheckDate
                                                        End If
                                                    End If
                                                    If MasterType = "C" Then
                                                        For d As Integer = 5 To UBound(StrValuesIchi)
                                                            WriteString = WriteString & "," & StrValuesIchi(d)
                                                        Next
                                                    Else
                                                        For d As Integer = 3 To UBound(StrValuesIchi)
                                                            WriteString = WriteString & "," & StrValuesIchi(d)
                                                        Next
                                                    End If
                                                    PrintLine(FileNumber, WriteString)
                                                    ' Only IchiNum moves. The stored row with the same
                                                    ' key is then written on a later turn, by the
                                                    ' greater-key branch or the drain loop, after this
                                                    ' month's row.
                                                    IchiNum = IchiNum + 1
                                                End If
                                            End If
                                        Else
                                            ' No change and no date: the stored row is written
                                            ' unchanged and the month's row is absorbed into it,
                                            ' so both sides move on.
                                            WriteString = StrVals2(KenNum)
                                            PrintLine(FileNumber, WriteString)
                                            KenNum = KenNum + 1
                                            IchiNum = IchiNum + 1
                                        End If
                                    ElseIf CheckDate > StrValuesKen(2) Then
                                        If CInt(StrValuesKen(1)) > CInt(KenCode) Then
                                            WriteString = StrValuesKen(0) & "," & NenGetuCalc(KenCode, -1)
                                            For d As Integer = 2 To UBound(StrValuesKen)
                                                WriteString = WriteString & "," & StrValuesKen(d)
                                            Next
                                            PrintLine(FileNumber, WriteString)
                                            KenNum = KenNum + 1
                                        Else
                                            WriteString = StrVals2(KenNum)
                                            PrintLine(FileNumber, WriteString)
                                            KenNum = KenNum + 1
                                        End If
                                    Else
                                        ' The source key is smaller, so it is new to the combined
                                        ' file and is written open, with KenCode and 999999.
                                        WriteString = KenCode & ",999999," & CheckDate
                                        If MasterType = "C" Then
                                            For d As Integer = 5 To UBound(StrValuesIchi)
                                                WriteString = WriteString & "," & StrValuesIchi(d)
                                            Next
                                        Else
                                            For d As Integer = 3 To UBound(StrValuesIchi)
                                                WriteString = WriteString & "," & StrValuesIchi(d)
                                            Next
                                        End If
                                        PrintLine(FileNumber, WriteString)
                                        IchiNum = IchiNum + 1
                                    End If
                                End If
                            End If
                        End If
                    End While
                End If
                Finally
                    ' Closes the temporary file even when a parse step throws. The exception still
                    ' leaves this method and the Move below is skipped, so the combined file keeps
                    ' what the previous pass wrote, or is absent if the first pass failed.
                    FileClose(FileNumber)
                End Try
                ' Replaces the combined file with this pass's output.
                My.Computer.FileSystem.MoveFile(CopyTo, RecvCopyFile, True)
                FixData = MstPath
                Application.DoEvents()
            End If
        Next
        Cursor = Cursors.Default
        ' Clears the type's label; btnMasterCombine sets its final text right after this returns.
        Select Case MasterType
            Case "B"
                lblBMasterCreate.Text = ""
            Case "Z"
                lblZMasterCreate.Text = ""
            Case "S"
                lblSMasterCreate.Text = ""
            Case "Y"
                lblYMasterCreate.Text = ""
            Case "T"
                lblTMasterCreate.Text = ""
            Case "C"
                lblCMasterCreate.Text = ""
            Case "K"
                lblKMasterCreate.Text = ""
        End Select

    End Sub




#End Region

#End Region

End Class
