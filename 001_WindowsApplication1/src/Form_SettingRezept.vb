' Imports .uke files into a working folder, lists them by month and saves the form's read options.
' Load copies the shared settings into the radio buttons and checks rdiTenken, which makes the
' type handler fill the month list (SeikyuNenGetu) and the file list (RezeptListCreate). Files
' chosen through the dialog loop or dropped on the form go to GetRezeptFile. It reads each file,
' builds a fixed-layout target name, copies the file into Rezept_Tenken or Rezept_Seikyu under
' ProcFolder, then rebuilds both lists. Closing writes the radio and text values back to the
' shared settings before SetupIni_Write.
Imports System.IO

Partial Public Class Form_SettingRezept
    Inherits System.Windows.Forms.Form

    Friend WithEvents rdiReadOther_Jyuran_Tenken As System.Windows.Forms.RadioButton
    Friend WithEvents rdiReadOther_Jyuran_Seikyu As System.Windows.Forms.RadioButton
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents Panel16 As System.Windows.Forms.Panel
    Friend WithEvents rdiReadOther_Seikyu_Tenken As System.Windows.Forms.RadioButton
    Friend WithEvents rdiReadOther_Seikyu_Seikyu As System.Windows.Forms.RadioButton
    Friend WithEvents Label31 As System.Windows.Forms.Label
    Friend WithEvents Label32 As System.Windows.Forms.Label
    Friend WithEvents Label33 As System.Windows.Forms.Label
    Friend WithEvents Panel17 As System.Windows.Forms.Panel
    Friend WithEvents txtReadOther_Name As System.Windows.Forms.TextBox
    Friend WithEvents Label34 As System.Windows.Forms.Label
    Friend WithEvents Label29 As System.Windows.Forms.Label
    Friend WithEvents Label35 As System.Windows.Forms.Label
    Friend WithEvents Panel13 As System.Windows.Forms.Panel
    Friend WithEvents btnOtherFileAutoCreate As System.Windows.Forms.Button
    Friend WithEvents Label38 As System.Windows.Forms.Label
    Friend WithEvents Label36 As System.Windows.Forms.Label
    Friend WithEvents ColumnHeader9 As System.Windows.Forms.ColumnHeader
    ''' <summary>
    ''' Written by the type radio handler: 1 when rdiTenken is checked, 2 otherwise.
    ''' </summary>
    Dim RezeptSyubetu As Integer = 1    '取込種別　1：点検用　2：請求用

    '----------------------------------------------------------------------------------------------
    '　レセプトファイル取り込み、テスト用レセプト作成
    '----------------------------------------------------------------------------------------------
    Private Sub Form_SettingRezept_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load

        ' When this changes the checked state it raises rdiTenken_CheckedChanged, which fills the
        ' month and file lists, so Load does not build them itself.
        rdiTenken.Checked = True

        ' "0" selects the 点検 button and any other value selects 請求; btnClose_Click writes back
        ' only "0" or "1".
        If ReadTenken_Jyuran = "0" Then
            rdiReadTenken_Jyuran_Tenken.Checked = True
        Else
            rdiReadTenken_Jyuran_Seikyu.Checked = True
        End If

        If ReadOther_Seikyu = "0" Then
            rdiReadOther_Seikyu_Tenken.Checked = True
        Else
            rdiReadOther_Seikyu_Seikyu.Checked = True
        End If

        If ReadOther_Jyuran = "0" Then
            rdiReadOther_Jyuran_Tenken.Checked = True
        Else
            rdiReadOther_Jyuran_Seikyu.Checked = True
        End If

        txtReadOther_Name.Text = ReadOther_Name

        lblRezeptImportStatus.Text = ""
        lblOtherFileCreateStatus.Text = ""

        lblCSName.Text = "【 " & CSName & " ファイルの取り込み 】"
    End Sub

    ''' <summary>
    ''' Fills lsvNengetuList with each distinct month found in the .uke names. For example,
    ''' "201204_20120510_0930_01_S_IKA.uke" gives "201204" and is shown as "2012/04".
    ''' </summary>
    Private Sub SeikyuNenGetu()
        Dim FPath As String = ""

        If rdiTenken.Checked Then
            FPath = ProcFolder & "Rezept_Tenken\"
        ElseIf rdiSeikyu.Checked Then
            FPath = ProcFolder & "Rezept_Seikyu\"
        End If

        ' Searches subfolders as well, while RezeptListCreate looks only at the top folder.
        Dim Files() As String = IO.Directory.GetFiles(FPath, "*.uke", IO.SearchOption.AllDirectories)
        Dim CntI As Integer
        Dim NG As String = ""

        lsvNengetuList.Items.Clear()

        For Each FName As String In Files
            If File.Exists(FName) Then
                NG = Mid(Path.GetFileName(FName), 1, 6)
                NG = Mid(NG, 1, 4) & "/" & Mid(NG, 5, 2)

                ' A month is added only if no existing item has the same text, so each month
                ' appears once, in the order the files are enumerated.
                If lsvNengetuList.Items.Count <> 0 Then
                    Dim flg As Boolean = True

                    For CntI = 0 To lsvNengetuList.Items.Count - 1
                        If lsvNengetuList.Items(CntI).Text = NG Then
                            flg = False
                        End If
                    Next

                    If flg = True Then
                        lsvNengetuList.Items.Add(NG)
                    End If
                Else
                    lsvNengetuList.Items.Add(NG)
                End If
            End If
        Next

    End Sub

    Private Sub lsvNengetuList_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lsvNengetuList.SelectedIndexChanged
        RezeptListCreate()
    End Sub

    ''' <summary>
    ''' Lists the files of the selected month, reading the insurance kind, category, sequence
    ''' number, import date and time from fixed positions in the name that GetRezeptFile produces.
    ''' With no month selected, the list is left empty.
    ''' </summary>
    Private Sub RezeptListCreate()
        lsvRezeptList.Items.Clear()
        If lsvNengetuList.SelectedItems.Count = 0 Then Exit Sub

        Dim FPath As String = ""

        If rdiTenken.Checked Then
            FPath = ProcFolder & "Rezept_Tenken\"
        Else
            FPath = ProcFolder & "Rezept_Seikyu\"
        End If

        Dim Files() As String = IO.Directory.GetFiles(FPath, "*.uke", IO.SearchOption.TopDirectoryOnly)
        Dim St As String
        Dim FName As String
        Dim Fdat As String
        Dim Ftim As String
        Dim Fhok As String
        Dim Fkan As String
        Dim Ffil As String
        Dim Onam As String
        Dim NG As String
        Dim t As String
        Dim CntI As Integer

        ' Turns the displayed "2012/04" back into the "201204" name prefix.
        NG = Replace(lsvNengetuList.SelectedItems(0).Text, "/", "")

        For Each Stmp As String In Files
            FName = Path.GetFileName(Stmp)
            Onam = Path.GetFileNameWithoutExtension(Stmp)

            If Mid(FName, 1, 6) = NG Then
                ' For "201204_20120510_0930_01_S_IKA.uke" this gives date "2012/05/10", time
                ' "09:30" and number "01".
                Fdat = Mid(FName, 8, 4) & "/" & Mid(FName, 12, 2) & "/" & Mid(FName, 14, 2)
                Ftim = Mid(FName, 17, 2) & ":" & Mid(FName, 19, 2)
                t = Mid(FName, 22, 2)

                ' Only an "S" at position 25 means 社保; any other character is shown as 国保.
                If Mid(FName, 25, 1) = "S" Then
                    Fhok = "社保"
                Else
                    Fhok = "国保"
                End If

                ' Only "IKA" at position 27 means 医科; anything else is shown as ＤＰＣ.
                If Mid(FName, 27, 3) = "IKA" Then
                    Fkan = "医科"
                Else
                    Fkan = "ＤＰＣ"
                End If

                Dim FV As New System.IO.FileInfo(FPath & FName)

                ' Files of 1 MB or more show as MB, e.g. 1,572,864 bytes gives "1.5MB"; smaller
                ' files show as KB, and "#.0" drops the leading zero, so 512 bytes gives ".5KB".
                If Math.Floor(FV.Length / 1024 / 1024) >= 1 Then
                    Ffil = Format(FV.Length / 1024 / 1024, "#.0MB")
                Else
                    Ffil = Format(FV.Length / 1024, "#.0KB")
                End If

                ' 〇 requires matching .inf and .con files next to the .uke, and in 点検 mode also a
                ' .sta file; any missing file gives ×.
                St = "〇"

                If Not File.Exists(Replace(Stmp, ".uke", ".inf")) Then
                    St = "×"
                ElseIf Not File.Exists(Replace(Stmp, ".uke", ".con")) Then
                    St = "×"
                ElseIf rdiTenken.Checked And Not File.Exists(Replace(Stmp, ".uke", ".sta")) Then
                    St = "×"
                End If

                Dim W As New ListViewItem(FName)

                ' The item text is SubItems(0), so the added values become SubItems 1 to 7; the
                ' shading below reads date (4) and time (5).
                With lsvRezeptList
                    .Items.Add(W)
                    W.SubItems.Add(Fhok)
                    W.SubItems.Add(Fkan)
                    W.SubItems.Add(t)
                    W.SubItems.Add(Fdat)
                    W.SubItems.Add(Ftim)
                    W.SubItems.Add(Ffil)
                    W.SubItems.Add(St)
                End With
            End If
        Next

        Dim c As Boolean = False

        ' Walks from the second-to-last item backward, comparing each item's date and time with
        ' the last item's. Once one differs, c stays True, so that item and every earlier one is
        ' painted silver. With times A, A, B, B, items 0 and 1 turn silver.
        If rdiTenken.Checked And lsvRezeptList.Items.Count >= 2 Then
            St = lsvRezeptList.Items(lsvRezeptList.Items.Count - 1).SubItems(4).Text & lsvRezeptList.Items(lsvRezeptList.Items.Count - 1).SubItems(5).Text

            For CntI = 1 To lsvRezeptList.Items.Count - 1
                If St <> lsvRezeptList.Items(lsvRezeptList.Items.Count - 1 - CntI).SubItems(4).Text & lsvRezeptList.Items(lsvRezeptList.Items.Count - 1 - CntI).SubItems(5).Text Then
                    c = True
                End If

                If c Then
                    lsvRezeptList.Items(lsvRezeptList.Items.Count - 1 - CntI).BackColor = Color.Silver
                End If
            Next
        End If
    End Sub

    Private Sub btnClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnClose.Click
        ' 7 is the No result, so answering No keeps the form open and saves nothing.
        Dim r As Integer = MsgBox("レセプトファイル設定を終了しますか？", MsgBoxStyle.YesNo, "レセプトファイル設定")

        If r = 7 Then
            Exit Sub
        End If

        If rdiReadTenken_Jyuran_Tenken.Checked Then
            ReadTenken_Jyuran = "0"
        Else
            ReadTenken_Jyuran = "1"
        End If

        If rdiReadOther_Seikyu_Tenken.Checked Then
            ReadOther_Seikyu = "0"
        Else
            ReadOther_Seikyu = "1"
        End If

        If rdiReadOther_Jyuran_Tenken.Checked Then
            ReadOther_Jyuran = "0"
        Else
            ReadOther_Jyuran = "1"
        End If

        ' Surrounding spaces are removed before the name is stored.
        ReadOther_Name = Trim(txtReadOther_Name.Text)

        ' Runs after all four shared values are updated, so the written settings match the form.
        SetupIni_Write()
        Me.Close()
    End Sub

    ''' <summary>
    ''' Handles both radio buttons, so one switch fires it twice; each call reads rdiTenken.Checked,
    ''' so both leave the same state and the lists are rebuilt twice.
    ''' </summary>
    Private Sub rdiTenken_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rdiSeikyu.CheckedChanged, rdiTenken.CheckedChanged
        If rdiTenken.Checked = True Then
            RezeptSyubetu = 1
            lblRezeptListTitle.Text = "点検用レセプトファイルリスト（背景がグレーのファイルは過去分の扱いとなります。）"
            lblRezeptSyubetuTips.Text = "レセプト点検に使用するレセプトファイルを取り込みます。"
            btnRezeptMatchTime.Enabled = True
        Else
            RezeptSyubetu = 2
            lblRezeptListTitle.Text = "請求用レセプトファイルリスト"
            lblRezeptSyubetuTips.Text = "審査機関へ請求するレセプトファイルを取り込みます。"
            btnRezeptMatchTime.Enabled = False
        End If

        SeikyuNenGetu()

        If lsvNengetuList.Items.Count <> 0 Then
            ' Selecting the first month raises SelectedIndexChanged, which builds the file list.
            lsvNengetuList.Items(0).Selected = True
        End If

        ' Also needed when no months exist, so the file list is cleared.
        RezeptListCreate()
    End Sub

    '----------------------------------------------------------------
    '  レセプトファイルの取り込み
    '----------------------------------------------------------------

    Private Sub btnRezeptFileSelect_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnRezeptFileSelect.Click
        ' Starts with one empty slot that the first accepted file fills; more slots are added only
        ' after it is used.
        Dim FPathList(0) As String
        Dim Stmp As String
        Dim r As MsgBoxResult
        Dim FPath() As String
        Dim flg As Boolean = False
        Dim CntI As Integer
        Dim TCnt As Integer

        ' Repeats the dialog until the user confirms the accumulated list, so several folders can
        ' be collected into one import.
        Do Until flg = True

        With OpenFileDialog
            .InitialDirectory = Folder_RezeptImport

            .Title = "取り込むレセプトファイルを選択してください。（複数選択可）"
            .Filter = "レセプトファイル（*.uke）|*.uke"
            .Multiselect = True
            .FileName = ""
            .FilterIndex = 1

            .ShowDialog()
            FPath = .FileNames

        End With

        If Trim(FPath(0)) <> "" Then
            ' Remembers the folder of the first chosen file as the dialog's starting folder next
            ' time.
            Folder_RezeptImport = My.Computer.FileSystem.GetParentPath(FPath(0)) & "\"
        End If

        If Trim(FPath(0)) <> "" Then
            ' TCnt points at the last slot, which grows only when that slot already holds a path;
            ' a path that no longer exists is reported and skipped.
            TCnt = UBound(FPathList)
            For CntI = 0 To UBound(FPath)
                If File.Exists(FPath(CntI)) Then
                    If FPathList(TCnt) <> "" Then
                        TCnt = TCnt + 1
                        ReDim Preserve FPathList(TCnt)
                    End If

                    FPathList(TCnt) = FPath(CntI)
                Else
                    MsgBox("指定されたファイル" & vbCrLf & vbCrLf & FPath(CntI) & vbCrLf & vbCrLf & "は見つかりませんでした。")
                End If
            Next
        End If

        ' With nothing collected, Yes abandons the import and No reopens the dialog.
        If FPathList(0) = "" Then
            r = MsgBox("取り込むレセプトファイルが選択されていません。中止しますか？", MsgBoxStyle.YesNo, "レセプトファイル設定")

            If r = MsgBoxResult.Yes Then
                Exit Sub
            End If
        Else
            Stmp = ""

            For CntI = 0 To UBound(FPathList)
                Stmp = Stmp & FPathList(CntI) & vbCrLf
            Next

            ' Yes ends the loop and starts the import, No reopens the dialog while keeping the
            ' list, and Cancel leaves without importing.
            Select Case MsgBox("選択されている取り込み予定のレセプトファイルは以下の通りです。" & vbCrLf & vbCrLf & Stmp & vbCrLf & "取り込みを開始しますか？" & vbCrLf & vbCrLf & "はい = 取り込み開始" & vbCrLf & "いいえ = 追加選択" & vbCrLf & "キャンセル = やめる", MsgBoxStyle.YesNoCancel, "レセプトファイル設定")
                Case MsgBoxResult.Yes
                    flg = True
                Case MsgBoxResult.Cancel
                    Exit Sub
            End Select
        End If

        Loop

        If flg Then
            GetRezeptFile(FPathList)
        End If

    End Sub

    Private Sub Form_SettingRezept_DragEnter(ByVal sender As Object, ByVal e As System.Windows.Forms.DragEventArgs) Handles Me.DragEnter
        'ドラッグ＆ドロップされるオブジェクトがファイルの時だけコピーとする
        If e.Data.GetDataPresent(DataFormats.FileDrop) Then
            e.Effect = DragDropEffects.Copy
        Else
            e.Effect = DragDropEffects.None
        End If
    End Sub

    Private Sub Form_SettingRezept_DragDrop(ByVal sender As Object, ByVal e As System.Windows.Forms.DragEventArgs) Handles Me.DragDrop
        ' Every dropped path goes to GetRezeptFile, which rejects anything whose extension is not
        ' .uke.
        Dim objPaths() As String = _
        CType(e.Data.GetData(DataFormats.FileDrop, False), String())

        GetRezeptFile(objPaths)
    End Sub


    ''' <summary>
    ''' Checks and copies each given path into the working folder under a generated name, reporting
    ''' rejected files in message boxes, then rebuilds the lists. Errors for a single file are shown
    ''' and the loop moves on to the next path.
    ''' </summary>
    Private Sub GetRezeptFile(ByVal FPath() As String)
        ' Repaints the form before the wait cursor and status text so closed dialogs do not stay
        ' drawn over it.
        Me.Refresh()
        Me.Cursor = Cursors.WaitCursor

        lblRezeptImportStatus.Text = "レセプトファイルを確認中..."
        lblRezeptImportStatus.Refresh()

        Dim fl As Integer = 0
        ' Taken once per call, so every file in one batch shares the same timestamp; the sequence
        ' number keeps their names apart.
        Dim ImportTime As String = Date.Now.ToString("yyyyMMdd_HHmm")
        Dim S1 As String
        Dim Hok As String
        Dim Kan As String

        For Each p As String In FPath
            lblRezeptImportStatus.Text = "レセプトファイル(" & fl + 1 & "/" & UBound(FPath) + 1 & ") を取り込み中..."
            lblRezeptImportStatus.Refresh()

            ' Only a path whose extension is ".UKE" in any case passes this test.
            If UCase(Path.GetExtension(p)) = ".UKE" Then
                Try
                    S1 = ""
                    Hok = ""
                    Kan = "医科"
                    Dim i As Integer = 0
                    Dim flg As Boolean = False
                    ' Encoding 0 reads the file in the system's default code page.
                    Dim Lines() As String = IO.File.ReadAllLines(p, System.Text.Encoding.GetEncoding(0))

                    ' Each line's first two characters give its record type. IR sets the insurance
                    ' kind from field 1 ("1" is 社保) and the month from field 7. BU marks the file
                    ' as ＤＰＣ and stops the scan. UK sets flg and stops it. Otherwise the scan runs
                    ' to the last line.
                    Do While i <= UBound(Lines) And flg = False
                        Select Case Mid(Lines(i), 1, 2)
                            Case "IR"
                                Dim aa() As String = Split(Lines(i), ",")

                                If aa(1) = "1" Then
                                    Hok = "社保"
                                Else
                                    Hok = "国保"
                                End If

                                S1 = SEItoWA(aa(7))
                            Case "BU"
                                Kan = "ＤＰＣ"
                                Exit Do
                            Case "UK"
                                flg = True
                        End Select

                        i = i + 1
                    Loop

                    ' The converted month loses its slashes; if WarekiToSeireki returns "2012/05",
                    ' S1 becomes "201205".
                    S1 = Replace(WarekiToSeireki(S1), "/", "")

                    ' 201204 itself is rejected and 201205 is accepted. If S1 is not numeric, CDbl
                    ' throws and the Catch reports the file.
                    If CDbl(S1) <= 201204 Then
                        MsgBox("選択された以下のレセプトファイルは平成２４年３月以前の診療分で未対応の為、取込できません。" & vbCrLf & "取込できるのは平成２４年４月診療（平成２４年５月請求）分からです。" & vbCrLf & p, MsgBoxStyle.Information, "レセプトファイル設定")
                    ElseIf flg = False Then
                        Dim RezeptFilePath As String = ""
                        Dim SFile1 As String = ""

                        Dim FNum As Integer
                        Dim ChekNum As Integer

                        If rdiTenken.Checked Then
                            RezeptFilePath = ProcFolder & "Rezept_Tenken\"
                        ElseIf rdiSeikyu.Checked Then
                            RezeptFilePath = ProcFolder & "Rezept_Seikyu\"
                        End If

                        Dim SFiles() As String = IO.Directory.GetFiles(RezeptFilePath, "*.uke", IO.SearchOption.AllDirectories)

                        FNum = 1

                        ' In 点検 mode only names whose first 20 characters equal the month plus
                        ' this batch's timestamp count. In 請求 mode any name with the same month
                        ' prefix counts. FNum becomes one more than the highest number found, so
                        ' 01 and 02 give 03.
                        If rdiTenken.Checked Then
                            For Each SFile1 In SFiles
                                If File.Exists(SFile1) Then
                                    If S1 & "_" & ImportTime = Mid(Path.GetFileName(SFile1), 1, 20) Then
                                        ' The sequence number sits 12 characters from the end of
                                        ' the path, as in "01_S_IKA.uke".
                                        ChekNum = CInt(Mid(SFile1, Len(SFile1) - 11, 2))
                                        If FNum <= ChekNum Then
                                            FNum = ChekNum + 1
                                        End If
                                    End If
                                End If
                            Next
                        Else
                            For Each SFile1 In SFiles
                                If File.Exists(SFile1) Then
                                    If S1 = Mid(Path.GetFileName(SFile1), 1, 6) Then
                                        ChekNum = CInt(Mid(SFile1, Len(SFile1) - 11, 2))
                                        If FNum <= ChekNum Then
                                            FNum = ChekNum + 1
                                        End If
                                    End If
                                End If
                            Next
                        End If

                        ' The pieces form the fixed layout that RezeptListCreate and the numbering
                        ' scan read back by position.
                        RezeptFilePath = RezeptFilePath & S1 & "_" & ImportTime & "_" & ZeroStr(CStr(FNum), 2, 0)

                        If Hok = "社保" Then
                            RezeptFilePath = RezeptFilePath & "_S"
                        Else
                            RezeptFilePath = RezeptFilePath & "_K"
                        End If

                        If Kan = "医科" Then
                            RezeptFilePath = RezeptFilePath & "_IKA.uke"
                        Else
                            RezeptFilePath = RezeptFilePath & "_DPC.uke"
                        End If

                        ' File.Copy without overwrite throws if the target exists, and the Catch
                        ' then reports the file.
                        File.Copy(p, RezeptFilePath)
                    Else
                        MsgBox("選択された以下のレセプトファイルは歯科の可能性があり、取込できません。" & vbCrLf & p, MsgBoxStyle.Information, "レセプトファイル設定")
                    End If
                Catch ex As Exception
                    MsgBox(ex.Message & vbCrLf & "以下のレセプトファイルのチェックに失敗しました。" & vbCrLf & "再選択してください。" & vbCrLf & p, MsgBoxStyle.Information, "レセプトファイル設定")
                End Try
            Else
                MsgBox("選択された以下のファイルはレセプトファイルではない為、取込できません。" & vbCrLf & p, MsgBoxStyle.Information, "レセプトファイル設定")
            End If

            fl = fl + 1

        Next

        ' The month list is rebuilt once after the whole batch, and the first month is selected so
        ' the file list shows current contents.
        SeikyuNenGetu()

        If lsvNengetuList.Items.Count >= 1 Then
            lsvNengetuList.Items(0).Selected = True
        End If
        RezeptListCreate()

        ' When MultiUser is "1", SynchroFiles is given the local working subfolder and the
        ' matching subfolder under MainFolder, for the mode that was just imported.
        If MultiUser = "1" Then
            lblRezeptImportStatus.Text = "ネットワークフォルダと同期中..."

            If rdiTenken.Checked Then
                SynchroFiles(ProcFolder & "Rezept_Tenken\", MainFolder & "Rezept_Tenken\", "*.*")
            ElseIf rdiSeikyu.Checked Then
                SynchroFiles(ProcFolder & "Rezept_Seikyu\", MainFolder & "Rezept_Seikyu\", "*.*")
            End If
        End If

        lblRezeptImportStatus.Text = "レセプトファイル取り込み完了。"
        Me.Cursor = Cursors.Default

        MsgBox("レセプトファイルの取り込み処理が完了しました。" & vbCrLf & "他に取り込むレセプトファイルがなければ、次の Step へ進んでください。", MsgBoxStyle.OkOnly, "レセプトファイル設定")
        Exit Sub

    End Sub


End Class
