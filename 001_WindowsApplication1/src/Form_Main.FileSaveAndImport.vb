' Exports the loaded receipts to a CSV list and copies user-chosen assessment CSV files into a
' working folder. The export does not read RInfo alone: for each receipt it sets RezeptDispNo and
' calls GetMeisai, then reads most columns back from form labels and shared fields. The order is
' therefore fixed: set the number, load it, select the detail index, then read. While the loop
' runs, Win_Update_Stop and inf_Update_Stop stay True. After it ends, success or failure,
' reference mode is cleared and the view returns to the first receipt. The import checks each file
' name, copies the file into ProcFolder's Rezept_Satei folder, and in multi-user mode syncs that
' folder to MainFolder.
Imports System.IO

Partial Public Class Form_Main
    Inherits System.Windows.Forms.Form

    'エクスポート処理
    Private Sub FileSaveRezeptList_Click(sender As System.Object, e As System.EventArgs) Handles mnuFileSaveRezeptList.Click
        Dim I As Integer                    'レセプト表示番号のカウンタ
        Dim MsgRtn As MsgBoxResult          '更新確認メッセージボックスの返答を格納
        Dim mIndex As Integer
        Dim mDetail As Integer
        Dim RezeptOutStart As Integer
        Dim RezeptOutEnd As Integer

        ' RezeptMax of zero means nothing is loaded, so the method stops before any dialog or file
        ' is touched.
        If RezeptMax = 0 Then
            MsgBox("レセプトファイルが読み込まれていません。", MsgBoxStyle.OKOnly, "レセプトリスト保存")
            Exit Sub
        End If

        'どのレセプト種別を出力するか確認する
        RezeptOutStart = 1
        ' Display numbers run from 1, while RInfo is indexed from 0, which is why every lookup
        ' below uses RezeptDispNo - 1.
        RezeptOutEnd = 1

        ' The button caption picks the range: "点検ﾚｾﾌﾟﾄ" exports 1 to RezeptMax, any other caption
        ' exports 1 to RezeptMax_All. Answering No leaves everything unchanged.
        If btnRezeptNoType.Text = "点検ﾚｾﾌﾟﾄ" Then
            MsgRtn = MsgBox("今回請求分の該当項目を出力します。" & vbCrLf &
                            "保存終了後にレセプト又はフィルタの先頭に戻り、参照モードは解除されます。" & vbCrLf & vbCrLf &
                            "（読み込み済みの全レセプトを対象としたい場合は「点検ﾚｾﾌﾟﾄ」ボタンをクリックし、" & vbCrLf &
                            "「全ﾚｾﾌﾟﾄ」表示に切り替えてから実行してください。）", MsgBoxStyle.YesNo, "レセプトリスト保存")
            If MsgRtn = MsgBoxResult.No Then
                Exit Sub
            End If
            RezeptOutEnd = RezeptMax
        Else
            MsgRtn = MsgBox("読み込み済み全レセプトの該当項目を出力します。" & vbCrLf &
                            "保存終了後にレセプト又はフィルタの先頭に戻り、参照モードは解除されます。" & vbCrLf & vbCrLf &
                            "（今回請求分のみを対象としたい場合は「全ﾚｾﾌﾟﾄ」ボタンをクリックし、" & vbCrLf &
                            "「点検ﾚｾﾌﾟﾄ」表示に切り替えてから実行してください。）", MsgBoxStyle.YesNo, "レセプトリスト保存")
            If MsgRtn = MsgBoxResult.No Then
                Exit Sub
            End If
            RezeptOutEnd = RezeptMax_All
        End If

        Dim OutFileName As String                           'ファイル書込み用の変数
        Dim NowDateTime As Date = Now
        Dim FileNumber As Integer                           'FreeFile 関数で割り当てるファイルディスクリプタ

        ' The dialog opens in the folder remembered from the last export, and the default name is
        ' built from the current time plus a fixed suffix.
        SaveFileDialog.InitialDirectory = Folder_RezeptListFolder
        SaveFileDialog.Title = "レセプトリストを保存するファイルを指定してください。"
        '[ファイルの種類]に表示される選択肢を指定する
        SaveFileDialog.Filter = "ＣＳＶ形式（*.csv）|*.csv"
        '[ファイル名]に表示する初期値を指定する フォルダ名も含めることも可能
        SaveFileDialog.FileName = NowDateTime.Year & ZeroStr(NowDateTime.Month, 2, 0) & ZeroStr(NowDateTime.Day, 2, 0) & "_" & ZeroStr(NowDateTime.Hour, 2, 0) & ZeroStr(NowDateTime.Minute, 2, 0) & ZeroStr(NowDateTime.Second, 2, 0) & "_レセプトリスト"
        SaveFileDialog.FilterIndex = 1      'ファイルフィルタのデフォルト設定 1:CSV
        ' The dialog itself asks before replacing an existing file, because FileOpen in Output
        ' mode below truncates it without asking again.
        SaveFileDialog.OverwritePrompt = True

        'ダイアログを表示する
        If SaveFileDialog.ShowDialog() = DialogResult.Cancel Then
            '何もしない
            Exit Sub
        Else
            '出力先ファイル情報を設定する
            OutFileName = SaveFileDialog.FileName
        End If
        'お気に入りにレセプト出力先フォルダのパスを追加(フォルダのパスだけでエラーになるのでファイル名まで渡してある)
        If Trim(OutFileName) <> "" Then
            ' Keeps the chosen folder, with a trailing backslash, so the next export starts there.
            Folder_RezeptListFolder = My.Computer.FileSystem.GetParentPath(OutFileName) & "\"
        End If

        Me.Cursor = Cursors.WaitCursor          'カーソルをビジー状態にする

        'ファイルかぶり回避
        FileNumber = FreeFile()                 'ファイルディスクリプタ
        Dim OutStr As String = ""     '書き込みデータ
        Dim AnmaBuf As String = ""      '按摩鍼灸部位名縮減処理用
        Dim OutKameiBuf As String = ""  '出力用診療科名生成バッファ

        ' The header's column order must match the order in which the loop appends fields to each
        ' row. Adding a column means changing both places.
        OutStr = "表示番号,社国,レセプト区分,総括明細,診療年月,請求年月,カルテ番号,氏名,氏名カナ,性別,生年月日,入外,診療科,給付割合,職務上事由,特記事項,レセプト種別,保険者,記号,番号,枝番,"
        OutStr = OutStr & "公費①,公受①,公費②,公受②,公費③,公受③,公費④,公受④,"
        OutStr = OutStr & "保険日数,公①日数,公②日数,公③日数,公④日数,保険点数,公①点数,公②点数,公③点数,公④点数,保険負担金,公①負担金,公②負担金,公③負担金,公④負担金,"
        OutStr = OutStr & "公①対象負担金,公②対象負担金,公③対象負担金,公④対象負担金,"
        OutStr = OutStr & "保険食事(回),保険食事請求,保険標準負担額,公①食事(回),公①食事請求,公①標準負担額,"
        OutStr = OutStr & "公②食事(回),公②食事請求,公②標準負担額,公③食事(回),公③食事請求,公③標準負担額,"
        OutStr = OutStr & "公④食事(回),公④食事請求,公④標準負担額,負担額区分"

        ' The loop drives the main display receipt by receipt, so window and grid updates are held
        ' off until it ends. inf_Update_Stop is cleared in both the Try and Catch paths, and
        ' Win_Update_Stop after End Try.
        Win_Update_Stop = True          '親ウィンドウの更新を停止
        inf_Update_Stop = True          'Grid_RezeptListの更新を停止

        Try
            'Stream書き込み用にファイルディスクリプタを割り当てる
            FileOpen(FileNumber, OutFileName, OpenMode.Output)

            'ヘッダーを書き出し
            PrintLine(FileNumber, OutStr)

            Me.tss_pgbProgress.Value = 0
            ' The bar runs from 0 to End - Start and shows I - Start. For a range of 1 to 3 the
            ' maximum is 2, and the values go 0, 1, 2.
            Me.tss_pgbProgress.Maximum = RezeptOutEnd - RezeptOutStart
            Me.tss_lblStatus.Text = "レセプトリスト保存中..."              'ステータスバー表示
            Me.tss_lblStatus.ForeColor = TSS_DefaultColor

            For I = RezeptOutStart To RezeptOutEnd  'レセプトの数だけ繰り返し

                ' Once Value reaches Maximum the bar is left alone, so it is never set past its
                ' range.
                If tss_pgbProgress.Value < tss_pgbProgress.Maximum Then
                    tss_pgbProgress.Value = I - RezeptOutStart
                    Me.StatusStrip.Refresh()
                End If

                ' RezeptDispNo is shared form state. Every label and field read for this row
                ' depends on GetMeisai(RezeptDispNo, 0) having just run for it.
                RezeptDispNo = I        '現在見ているレセプトの表示番号を設定
                mIndex = 0              'レセプト明細表示モードのインデックス
                mDetail = 0             'レセプト明細数

                '表示するレセプトの情報を取得する
                mDetail = RInfo(RezeptDispNo - 1).RIDPCMeisai            'DPCの場合は明細数
                txtDispRezeptNow.Text = RezeptDispNo                            'レセプト表示番号

                GetMeisai(RezeptDispNo, 0)

                For mIndex = 0 To mDetail
                    '明細数が複数ある場合はコンボボックスで切り替えてインデックスを変更してからデータ取得
                    If mIndex <> 0 Then
                        ' Index 0 is already loaded by GetMeisai. Higher indices are reached by
                        ' changing the combo box selection, and the values read below depend on
                        ' that change updating the display.
                        cmbDispMeisai.SelectedIndex = mIndex
                    End If

                    ' OutStr is reused as the row buffer. If a write fails, the Catch message
                    ' shows whatever it held at that moment.
                    OutStr = RezeptDispNo                                                                   '表示番号
                    ' RISeikyuKikan equal to 1 writes 社保; any other value writes 国保.
                    If RInfo(RezeptDispNo - 1).RISeikyuKikan = 1 Then
                        OutStr = OutStr & ",社保"      '社国
                    Else
                        OutStr = OutStr & ",国保"      '社国
                    End If

                    ' RINyuGai fills the レセプト区分 and 総括明細 columns and sets the 入外 text. Cases 1 and
                    ' 2 end with a comma, leaving 総括明細 empty. Case 3 writes DPC with an empty 総括明細
                    ' when there are no details, or 総括 plus the combo box text otherwise.
                    Select Case RInfo(RezeptDispNo - 1).RINyuGai
                        Case 1
                            OutStr = OutStr & ",医科入院外,"                                                '点数項目区分
                            AnmaBuf = "外来"                                                                  '入外
                        Case 2
                            OutStr = OutStr & ",医科入院,"                                                  '点数項目区分
                            AnmaBuf = "入院"                                                                  '入外
                        Case 3
                            If RInfo(RezeptDispNo - 1).RIDPCMeisai = 0 Then
                                OutStr = OutStr & ",DPC,"                                                   '点数項目区分
                            Else
                                OutStr = OutStr & ",総括," & cmbDispMeisai.Text                             '点数項目区分
                            End If
                            AnmaBuf = "入院"                                                                  '入外
                    End Select

                    ' Appends the columns from 診療年月 through 入外, in header order.
                    OutStr = OutStr & "," & RInfo(RezeptDispNo - 1).RISinryoDate & "," & RInfo(RezeptDispNo - 1).RISeikyuDate & "," & RInfo(RezeptDispNo - 1).RSKarteNo & "," & RInfo(RezeptDispNo - 1).RSName & "," & RInfo(RezeptDispNo - 1).RSNameKana & "," & RInfo(RezeptDispNo - 1).RISex & "," & RInfo(RezeptDispNo - 1).RIBirthday & "," & AnmaBuf                  '性別 '生年月日 '入外

                    ' Joins the three department codes, turns "::" into "･", then collapses "･･".
                    ' For example, "A::::B" becomes "A･･B" and then "A･B". A trailing "･" is
                    ' removed below.
                    OutKameiBuf = Replace(Replace(MakeOutKamei(RInfo(RezeptDispNo - 1).RSSinryoKa1, RInfo(RezeptDispNo - 1).RSSinryoKa2, RInfo(RezeptDispNo - 1).RSSinryoKa3), "::", "･"), "･･", "･")   '診療科名生成
                    If Strings.Right(OutKameiBuf, 1) = "･" Then
                        OutKameiBuf = Mid(OutKameiBuf, 1, Len(OutKameiBuf) - 1)     '末尾の区切りを消す
                    End If
                    OutStr = OutStr & "," & OutKameiBuf
                    ' An empty RSKyuWari leaves the column blank. Otherwise it is multiplied by
                    ' 10, so "7" becomes 70. A non-numeric value makes CInt throw, which ends the
                    ' export through the Catch.
                    If RInfo(RezeptDispNo - 1).RSKyuWari = "" Then
                        OutStr = OutStr & ","
                    Else
                        OutStr = OutStr & "," & CInt(RInfo(RezeptDispNo - 1).RSKyuWari) * 10                                                '給付割合
                    End If
                    ' Line breaks in the 特記事項 label become "･" so each record stays on one CSV
                    ' line.
                    OutStr = OutStr & "," & lblJiyuu.Text & "," & Replace(lblTokki.Text, Chr(&HD) & Chr(&HA), "･")                           '職務上事由･特記事項
                    OutStr = OutStr & "," & RInfo(RezeptDispNo - 1).RSSyubetu & "," & RInfo(RezeptDispNo - 1).RSHokenjya & "," & RInfo(RezeptDispNo - 1).RSHKigou & "," & RInfo(RezeptDispNo - 1).RSHBango & "," & RInfo(RezeptDispNo - 1).RSEdaNo         'レセ種別・保険者・記号・番号・枝番
                    OutStr = OutStr & "," & K1Hutanjya & "," & K1Jyukyusya & "," & K2Hutanjya & "," & K2Jyukyusya & "," & K3Hutanjya & "," & K3Jyukyusya & "," & K4Hutanjya & "," & K4Jyukyusya    '公費負担者番号１~４・公費受給者番号１~４
                    OutStr = OutStr & "," & HODay & "," & K1day & "," & K2day & "," & K3day & "," & K4day        '保険日数,公費１日数,公費２日数,公費３日数,公費４日数
                    ' Label amounts are narrowed to half-width and stripped of commas so thousands
                    ' separators do not split columns. For example, "１，２３４" becomes "1,234" and
                    ' then "1234".
                    OutStr = OutStr & "," & Replace(StrConv(lblHOSeikyuTen.Text, VbStrConv.Narrow), ",", "") & "," & Replace(StrConv(lblK1SeikyuTen.Text, VbStrConv.Narrow), ",", "") & "," & Replace(StrConv(lblK2SeikyuTen.Text, VbStrConv.Narrow), ",", "") & "," & Replace(StrConv(lblK3SeikyuTen.Text, VbStrConv.Narrow), ",", "") & "," & Replace(StrConv(lblK4SeikyuTen.Text, VbStrConv.Narrow), ",", "") '保険点数,公費１点数,公費２点数,公費３点数,公費４点数
                    OutStr = OutStr & "," & Replace(StrConv(lblHOHutanKin.Text, VbStrConv.Narrow), ",", "") & "," & Replace(StrConv(lblK1HutanKin.Text, VbStrConv.Narrow), ",", "") & "," & Replace(StrConv(lblK2HutanKin.Text, VbStrConv.Narrow), ",", "") & "," & Replace(StrConv(lblK3HutanKin.Text, VbStrConv.Narrow), ",", "") & "," & Replace(StrConv(lblK4HutanKin.Text, VbStrConv.Narrow), ",", "")       '保険負担,公費１負担,公費２負担,公費３負担,公費４負担
                    OutStr = OutStr & "," & K1Taisyo & "," & K2Taisyo & "," & K3Taisyo & "," & K4Taisyo
                    OutStr = OutStr & "," & Replace(StrConv(lblHOSyokujiKai.Text, VbStrConv.Narrow), ",", "") & "," & Replace(StrConv(lblHOSyokujiSeikyuKin.Text, VbStrConv.Narrow), ",", "") & "," & Replace(StrConv(lblHOSyokujiHyojyun.Text, VbStrConv.Narrow), ",", "")
                    OutStr = OutStr & "," & Replace(StrConv(lblK1SyokujiKai.Text, VbStrConv.Narrow), ",", "") & "," & Replace(StrConv(lblK1SyokujiSeikyuKin.Text, VbStrConv.Narrow), ",", "") & "," & Replace(StrConv(lblK1SyokujiHyojyun.Text, VbStrConv.Narrow), ",", "")
                    OutStr = OutStr & "," & Replace(StrConv(lblK2SyokujiKai.Text, VbStrConv.Narrow), ",", "") & "," & Replace(StrConv(lblK2SyokujiSeikyuKin.Text, VbStrConv.Narrow), ",", "") & "," & Replace(StrConv(lblK2SyokujiHyojyun.Text, VbStrConv.Narrow), ",", "")
                    OutStr = OutStr & "," & Replace(StrConv(lblK3SyokujiKai.Text, VbStrConv.Narrow), ",", "") & "," & Replace(StrConv(lblK3SyokujiSeikyuKin.Text, VbStrConv.Narrow), ",", "") & "," & Replace(StrConv(lblK3SyokujiHyojyun.Text, VbStrConv.Narrow), ",", "")
                    OutStr = OutStr & "," & Replace(StrConv(lblK4SyokujiKai.Text, VbStrConv.Narrow), ",", "") & "," & Replace(StrConv(lblK4SyokujiSeikyuKin.Text, VbStrConv.Narrow), ",", "") & "," & Replace(StrConv(lblK4SyokujiHyojyun.Text, VbStrConv.Narrow), ",", "")
                    OutStr = OutStr & "," & lblNGenmen.Text                  '食事(回),食事請求,食事負担年齢減免額,

                    ' PrintLine adds the line ending, so each detail index yields exactly one
                    ' record.
                    PrintLine(FileNumber, OutStr)

                    ' Lets the form repaint and handle pending input between rows. Without it the
                    ' status bar would freeze during long exports.
                    Application.DoEvents()
                Next
            Next
            Me.Cursor = Cursors.Default         'カーソルを元に戻す
            ' The file is closed before the display is reset, so the CSV is complete when the
            ' success message appears.
            FileClose(FileNumber)

            ' Clears reference mode and disables its return buttons and menus, as the confirmation
            ' prompt warned.
            ReferenceFlag = False
            pnlReference.BackColor = Color.BurlyWood    '仮
            btnReturnReferenceSource.Enabled = False
            mnuInspectionReturnReferenceSource.Enabled = False
            btnNoReturnReferenceSource.Enabled = False
            mnuInspectionNoReturnReferenceSource.Enabled = False

            inf_Update_Stop = False         'Grid_RezeptListの更新を再開
            ' Returns the display to receipt 1, or to the first filtered receipt when a filter is
            ' active, then reloads it with GetMeisai.
            If FilterRunFlag = False Then
                'リストのカレント設定
                RezeptDispNo = 1
            Else
                RezeptDispNo = FilterRezeptNo(0)
            End If

            txtDispRezeptNow.Text = RezeptDispNo
            Call GetMeisai(RezeptDispNo, 0)

            Me.tss_lblStatus.Text = ""                'ステータスバー表示
            Me.tss_lblStatus.ForeColor = TSS_DefaultColor
            Me.tss_pgbProgress.Value = 0

            MsgBox("リストを保存しました。", MsgBoxStyle.OKOnly, "レセプトリスト保存")

        Catch ex As Exception
            'エラーメッセージ
            Me.Cursor = Cursors.Default                                                                                                                                                            'カーソルを元に戻す
            ' The Catch repeats the same close and reset steps, so after a failure the form still
            ' leaves reference mode and shows the first receipt.
            FileClose(FileNumber)
            ReferenceFlag = False
            pnlReference.BackColor = Color.BurlyWood    '仮
            btnReturnReferenceSource.Enabled = False
            mnuInspectionReturnReferenceSource.Enabled = False
            btnNoReturnReferenceSource.Enabled = False
            mnuInspectionNoReturnReferenceSource.Enabled = False
            inf_Update_Stop = False                 'Grid_RezeptListの更新を再開

            If FilterRunFlag = False Then
                'リストのカレント設定
                RezeptDispNo = 1
            Else
                RezeptDispNo = FilterRezeptNo(0)
            End If
            txtDispRezeptNow.Text = RezeptDispNo
            Call GetMeisai(RezeptDispNo, 0)

            ' The message includes OutStr: the header if the failure came before any row,
            ' otherwise the row being built.
            MsgBox("リストの保存に失敗しました。" & vbCrLf & vbCrLf & "OutStr = " & OutStr, MsgBoxStyle.OKOnly, "レセプトリスト保存")
            Me.tss_lblStatus.Text = ""                'ステータスバー表示
            Me.tss_lblStatus.ForeColor = TSS_DefaultColor
            Me.tss_pgbProgress.Value = 0
        End Try

        ' Window updates resume only here, after both the success and failure paths have finished.
        Win_Update_Stop = False

    End Sub

    Private Sub RezeMemo_Click(sender As System.Object, e As System.EventArgs) Handles btnRezeMemo.Click
        ' Each click creates and shows a new, non-modal memo form; earlier instances stay open.
        Dim frmRezeMemo As Form_RezeMemo = New Form_RezeMemo
        frmRezeMemo.Show()
    End Sub

    '査定ファイル取込処理
    Private Sub SettingImportSatei_Click(sender As System.Object, e As System.EventArgs) Handles mnuSettingImportSatei.Click
        Dim LoadFileName() As String
        Dim OneFileName As String
        Dim FileNameRezeSate As String
        Dim CopyErrorFlag As Integer

        '１件ずつチェック取込みするため雛型ファイルでなくファイル名で指定させる
        OpenFileDialog.InitialDirectory = Folder_SateiImport
        OpenFileDialog.Title = "オンライン請求でダウンロードした査定ファイルを選択してください。（複数選択可）"
        '[ファイルの種類]に表示される選択肢を指定する
        OpenFileDialog.Filter = "査定ファイル（*.csv）|*.csv"
        ' Several files can be chosen at once, and each is checked and copied on its own.
        OpenFileDialog.Multiselect = True
        OpenFileDialog.FileName = ""        'ファイル名初期設定なし
        OpenFileDialog.FilterIndex = 1      'ファイルフィルタのデフォルト設定 1:CSV

        'ダイアログを表示する
        If OpenFileDialog.ShowDialog() = DialogResult.Cancel Then
            '何もしない
            Exit Sub
        Else
            LoadFileName = OpenFileDialog.FileNames   '読み込み対象の選択されたすべてのファイル名を取得する
        End If
        'お気に入りに査定取込フォルダのパスを追加(フォルダのパスだけでエラーになるのでファイル名まで渡す)
        If Trim(LoadFileName(0)) <> "" Then
            ' Remembers the folder of the first selected file as the next starting folder.
            Folder_SateiImport = My.Computer.FileSystem.GetParentPath(LoadFileName(0)) & "\"
        End If

        ' Starting with empty values lets the Catch message show the file in progress and the
        ' final message show the count.
        OneFileName = ""
        ' CopyErrorFlag counts successfully copied files, and its value becomes the number shown
        ' in the final message.
        CopyErrorFlag = 0
        Try

            Me.Cursor = Cursors.WaitCursor          'カーソルをビジー状態にする
            For Each OneFileName In LoadFileName
                FileNameRezeSate = Path.GetFileName(OneFileName)

                'ファイル名でRIzognxxxxxxxxxxx.200-CSVておけば読むようにしておく
                'ヘッダーRDzognxxxxxxxxxx.210-CSV　が来ても読めるようにしておく
                If (Mid(FileNameRezeSate, 1, 6) <> "RIzogn" And Mid(FileNameRezeSate, 1, 6) <> "RDzogn") Or Len(FileNameRezeSate) <> 26 Then
                    MsgBox("以下の査定ファイルが正しくないか、ファイル名が変更された可能性があります。" & vbCrLf & OneFileName & vbCrLf & vbCrLf & _
                           "オンライン請求でダウンロードしたファイル名は変更せず、そのまま選択してください。", MsgBoxStyle.OKOnly, "査定ファイル取り込み")
                    Continue For
                End If

                ' When a file with the same name is already in the working folder, the user
                ' decides. Answering No skips the file without counting it.
                If File.Exists(ProcFolder & "Rezept_Satei\" & FileNameRezeSate) Then
                    If MsgBox("選択された以下のファイルは既に存在します。" & vbCrLf & FileNameRezeSate & vbCrLf & vbCrLf & _
                           "上書きしますか？", MsgBoxStyle.YesNo, "査定ファイル取り込み") = MsgBoxResult.Yes Then
                        File.Copy(OneFileName, ProcFolder & "Rezept_Satei\" & FileNameRezeSate, True)
                        CopyErrorFlag = CopyErrorFlag + 1
                    End If
                Else
                    File.Copy(OneFileName, ProcFolder & "Rezept_Satei\" & FileNameRezeSate, True)
                    CopyErrorFlag = CopyErrorFlag + 1
                End If
            Next
            ' In multi-user mode, once all copies are done, the whole local Rezept_Satei folder is
            ' passed to SynchroFiles with its MainFolder counterpart and pattern "*.*".
            If MultiUser = "1" Then
                Call SynchroFiles(ProcFolder & "Rezept_Satei\", MainFolder & "Rezept_Satei\", "*.*")
            End If
        Catch ex As Exception
            Me.Cursor = Cursors.Default
            MsgBox("以下のファイルの取り込み中にエラーが発生しました。" & vbCrLf & OneFileName & vbCrLf & vbCrLf & _
                    ex.Message & vbCrLf & vbCrLf & _
                    "処理を停止します。", MsgBoxStyle.Critical, "査定ファイル取り込み")
            Exit Sub
        End Try
        Me.Cursor = Cursors.Default
        ' Any count of one or more is reported as the number imported. Zero means every file was
        ' rejected or declined.
        If CopyErrorFlag >= 1 Then
            MsgBox("査定ファイルを " & CopyErrorFlag & "件取り込みました。", MsgBoxStyle.OKOnly, "査定ファイル取り込み")
        Else
            MsgBox("査定ファイルを取り込みできませんでした。", MsgBoxStyle.OKOnly, "査定ファイル取り込み")
        End If
    End Sub

End Class
