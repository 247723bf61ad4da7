' Loads one or more receipt file sets chosen in a modal dialog into the form's shared arrays. It
' can then also load a check-system CSV and assessment files, and it redraws the current receipt.
' For each path index K it appends the data lines to RezeptData and parses the info file into
' RInfo, shifting record numbers so they stay unique across files. It also appends the contents
' file to RezeptContents and totals count, points and billing month from IR and GO lines. The
' assessment pass groups rows of matching files into SatInfo entries with per-insurer totals, then
' links each entry to the first RInfo record with equal receipt number, RSKarteNo, dates and
' RINyuGai kind. RezeptOpenRunning and the Try/Finally stop the handler from re-entering while
' Application.DoEvents lets UI events run mid-load.
Option Strict Off
Option Explicit On

Imports System.IO
Imports System.Text

Partial Public Class Form_Main
    Inherits Form

    ' True while FileRezeptOpen_Click is loading files.
    Private RezeptOpenRunning As Boolean = False

    '*************************************************************
    '　関数   :Private Sub FileRezeptOpen_Click（Sender, e) 
    '　機能   :レセプトファイルオープンメニュー選択時処理
    '　引数   :Dim Sender As System.Object
    '         :Dim e As System.EventArgs
    '　戻り値 :なし
    '*************************************************************
    Private Sub FileRezeptOpen_Click(ByVal sender As Object, ByVal e As EventArgs) _
    Handles mnuFileRezeptOpen.Click
        ' K, J and M are reused for unrelated loops below. K is the file index, then a CSV row or
        ' header index, then a SatInfo index. M is an RInfo slot, then a display-item index.
        ' MaxMen is recomputed each time an assessment entry is closed.
        Dim K As Integer
        Dim J As Integer
        Dim M As Integer
        Dim MaxMen As Integer

        ' Application.DoEvents runs inside the load loops, so a second click on the menu item
        ' could arrive mid-load. This flag makes that click return at once instead of resetting
        ' the shared arrays under the running load.
        If RezeptOpenRunning Then
            Exit Sub
        End If

        ' Both flags are cleared before the dialog opens, so a value left over from an earlier
        ' open cannot start a load. The load proceeds only if RezeptReadActFlag is True when the
        ' dialog has closed.
        RezeptReadActFlag = False
        RezeptReadSkipFlag = False

        Dim OpenFile As New Form_OpenRezept

        ' ShowDialog blocks until the dialog closes, and the dialog is disposed straight away.
        ' From here on only the shared flags and path arrays carry its outcome.
        OpenFile.ShowDialog()
        OpenFile.Dispose()

        If Not RezeptReadActFlag Then
            Exit Sub
        End If

        ' The flag is set only after the dialog was confirmed, so a cancel needs no reset. The
        ' Finally at the end clears it even when a file read or a CInt conversion throws part way
        ' through.
        RezeptOpenRunning = True
        Try
        FilterRunFlag = False

        '選択されているレコードを一旦全て解除
        While lsvKarteNoList.SelectedItems.Count >= 1
            lsvKarteNoList.SelectedItems(0).Selected = False
        End While

        tss_pgbProgress.Value = 0                                       'タスクバーのプログレスバー値の初期化 
        ' The maximum is one more than RezeptUkePathNo. When the path list is longer than that,
        ' the guard in the file loop stops the bar at its maximum instead of overrunning it.
        tss_pgbProgress.Maximum = RezeptUkePathNo + 1                   'タスクバーのプログレスバー最大値
        tss_lblStatus.Text = "レセプトファイルを読み込み中..."           'タスクバーのステータス初期化
        tss_lblStatus.ForeColor = TSS_DefaultColor                      'タスクバーのステータス色初期化
        Me.Cursor = Cursors.WaitCursor

        ReferenceFlag = False                                           '参照モードフラグを一旦解除
        pnlReference.BackColor = Color.BurlyWood                        'モードフラグ表示エリア色変更
        btnReturnReferenceSource.Enabled = False                        'ボタンを非表示
        mnuInspectionReturnReferenceSource.Enabled = False
        btnNoReturnReferenceSource.Enabled = False
        mnuInspectionNoReturnReferenceSource.Enabled = False

        SateiRezeptNo = 0                                               '査定レセプト行の該当No初期設定
        SateiSikibetu = ""                                              '査定警告識別行
        SateiSikibetuBak = ""
        SateiTenKai = ""                                                '査定点数の配列保持
        SateiTenKaiBak = ""                                             '査定点数の配列保持（退避用）
        lsvSearchList.Items.Clear()                                     '検索リスト表示枠クリア
        lblSearchListStr.Text = "検索文字列："                          '検索リスト表示枠の検索文字列エリアクリア
        SearchStrFlag = False

        RezeptMax = 0                                                   '請求上のレセプト枚数
        RezeptMax_All = 0                                               'レセプト処理上のレセプト枚数
        RezeptDispMode = 0                                              '初期表示レコードは０レコード(左リスト表示モード）
        RezeptDispNo = 1                                                '初期表示レセプトは１レセプト
        RezeptDispMeisaiNo = 1                                          '初期表示レセプト明細は１レセ明細
        BackupRezeptNo = 1                                              '退避レセプトNo初期化
        BackupIDNo = ""                                                 '退避ID初期化
        SeikyuKensu = 0                                                 '請求書上の件数
        SeikyuTensu = 0                                                 '請求書上の点数
        SeikyuNengetu = 0                                               '請求書上の年月

        ' Code page 0 selects the system's default ANSI code page. All receipt, CSV and assessment
        ' files below are read with this same encoding.
        Dim SJ As Encoding = Encoding.GetEncoding(0)
        Dim Str1() As String, Str2() As String
        Dim RecStVal As Integer
        Dim RecEdVal As Integer
        Dim RecEdInf As Integer

        RecEdVal = 0
        RecEdInf = 0
        ' Each array restarts with a single empty slot. The append pattern used below reuses that
        ' slot for the first line and always leaves one empty slot after the last appended line.
        ReDim RezeptData(0)
        ReDim RInfo(0)
        ReDim RezeptContents(0)
        ' RezeptCheck has seven rows (0 to 6) and starts with a single column. The code after the
        ' file loop trims its last column when more than one exists.
        ReDim RezeptCheck(6, 0)
        RezeptCheck(0, 0) = ""

        DispSateiFlag = False
        SateiSikibetu = ""
        SateiTenKai = ""
        SateiTekiyoSikibetuSt = 9999999
        SateiSikibetuBak = ""
        SateiTenKaiBak = ""

        '読込ファイルが０件ならば必ず引数のファイルを取得
        While RezeptUkePath(UBound(RezeptUkePath)) = "" Or RezeptUkePath(UBound(RezeptUkePath)) = vbNullString
            ' Trailing empty entries are removed so that UBound(RezeptUkePath) is the last real
            ' path. The file loop, and the later list of billing months, then never try to open a
            ' blank path.
            ReDim Preserve RezeptUkePath(UBound(RezeptUkePath) - 1)
        End While

        Dim WK_Ikansaki_Ikamoto As String
        ' The first six characters of the first file name become the reference prefix. Only files
        ' sharing this prefix update RezeptMax, the receipt count used for billing.
        WK_Ikansaki_Ikamoto = Mid(Path.GetFileName(RezeptUkePath(0)), 1, 6)

        '選択されたファイル数を基に以下処理実行
        For K = 0 To UBound(RezeptUkePath)
            'ファイル読み込み中にフォームが固まらないようにする
            Me.Cursor = Cursors.WaitCursor

            'ファイル読込中にプログレスバーの値を加算
            If tss_pgbProgress.Value < tss_pgbProgress.Maximum Then
                ' The bar value is set to K + 1 and the status strip is refreshed at once, so
                ' progress shows even though the UI thread is busy reading.
                tss_pgbProgress.Value = K + 1
                StatusStrip.Refresh()
            End If

            'レセプトデータ読込開始
            RecStVal = UBound(RezeptData)                               '読み込み開始レコード
            ' The whole data file is read into memory. RezeptUkePath(K) must name an existing
            ' file, or the exception ends the load through the Finally.
            Str1 = File.ReadAllLines(RezeptUkePath(K), SJ)              '読み込んだレセプトデータをいったん格納
            ' Growing by UBound(Str1)+1 adds exactly one slot per line on top of the existing
            ' trailing empty slot. For example, 3 lines into a one-slot array give UBound 3: lines
            ' sit in 0..2 and slot 3 stays empty. A second file of 2 lines then fills 3 and 4 and
            ' leaves slot 5 empty.
            ReDim Preserve RezeptData(UBound(RezeptData) + UBound(Str1) + 1)

            For J = 0 To UBound(Str1)
                ' RecEdVal is the trailing empty slot left by the previous file, so each file's
                ' lines start exactly where the last file ended.
                RezeptData(RecEdVal + J) = Str1(J)
                Select Case Mid(Str1(J), 1, 2)
                    Case "IR"                                           'IRレコードは、請求年月をカウントする
                        ' IR and GO lines count toward the billing totals only when RezeptStaPath
                        ' has an element at index K and its first element is non-empty. Otherwise
                        ' the lines are stored but not counted.
                        If UBound(RezeptStaPath) >= K And RezeptStaPath(0) <> "" Then
                            Dim IRInf() As String

                            IRInf = Split(Str1(J), ",")
                            ' The billing month is taken from comma field 7 of the IR line and
                            ' converted by SEItoWA. A later IR line overwrites an earlier one, so
                            ' the last IR line read wins.
                            SeikyuNengetu = SEItoWA(IRInf(7))
                        End If
                    Case "GO"                                           'GOレコードは、件数、点数をカウント
                        If UBound(RezeptStaPath) >= K And RezeptStaPath(0) <> "" Then
                            Dim GOInf() As String
                            GOInf = Split(Str1(J), ",")

                            ' Fields 1 and 2 of each counted GO line are added to the running
                            ' count and points. Both must convert with CInt, or the load stops.
                            SeikyuKensu = SeikyuKensu + CInt(GOInf(1))  '件数と点数を加算する
                            SeikyuTensu = SeikyuTensu + CInt(GOInf(2))
                        End If
                End Select
            Next J

            ' After the copy, RecEdVal and RezeptDataMaxRec both point at the new trailing empty
            ' slot. The next file starts writing there.
            RecEdVal = UBound(RezeptData)                               '読み込み終了レコード
            RezeptDataMaxRec = UBound(RezeptData)                       'レセプトデータの最大レコード数
            ' The info file at the same index K is read next. RezeptInfPath must have an entry for
            ' every index of RezeptUkePath, paired one to one with the data files.
            Str2 = File.ReadAllLines(RezeptInfPath(K), SJ)              '読み込んだレセプトインフォデータをいったん格納
            ' RInfo grows by the same rule as RezeptData, giving one slot per info line plus a
            ' trailing empty slot. An empty info file adds nothing.
            ReDim Preserve RInfo(UBound(RInfo) + UBound(Str2) + 1)

            For J = 0 To UBound(Str2)
                'レセプトインフォ配列の格納
                Dim InfString() As String

                ' Each info line must split into at least 50 comma fields (indexes 0 to 49). Every
                ' field read without an IsNumeric guard must convert with CInt.
                InfString = Split(Str2(J), ",")
                ' RezeptMax_All still holds the record count before this file. M therefore
                ' continues right after the previous file's records, starting in the empty
                ' trailing slot.
                M = RezeptMax_All + J
                ' The per-file number in field 0 is shifted by the records already loaded. For
                ' example, with 120 records from earlier files, a field 0 of 5 gives display
                ' number 125.
                RInfo(M).RIDispNo = RezeptMax_All + CInt(InfString(0))      '画面上の通しレセプトＮｏ
                If K <= RezeptUkePathNo Then                                '追加されたレセプトフォルダを読み込んでいる場合のみ以下処理実施
                    ' Field 1 is a line number relative to this data file, so RecStVal, the file's
                    ' first slot, is added to it. For example, with RecStVal 300 and field 1 of
                    ' 12, the record points to RezeptData(312).
                    RInfo(M).RIRezeptDataRecNo = RecStVal + CInt(InfString(1))  'レセプトデータ配列の該当レコード
                Else
                    ' Entries past RezeptUkePathNo are system files with no data lines. They get a
                    ' record number one beyond the last slot of RezeptData, which marks that no
                    ' related data record exists.
                    RInfo(M).RIRezeptDataRecNo = RezeptDataMaxRec + 1       'システムファイル分のレコードは関連レコード存在しない
                End If
                RInfo(M).RIRezeptFileNo = K                                 'レセプトファイルのカウント № (同一請求分＝同一モードの中でカウント)
                ' Field 3 is parsed only when numeric. Anything else, including an empty field,
                ' stores 0.
                If IsNumeric(InfString(3)) Then
                    RInfo(M).RIFileTanniRezeptNo = CInt(InfString(3))           'レセプトファイル内の通しレセプト№
                Else
                    RInfo(M).RIFileTanniRezeptNo = 0                            'レセプトファイル内の通しレセプト№
                End If

                If K <= RezeptUkePathNo Then                                '追加されたレセプトフォルダを読み込んでいる場合のみ以下処理実施
                    If UBound(RezeptStaPath) >= K Then
                        ' RISeikyuNo is filled only for files within RezeptUkePathNo that also
                        ' have an element in RezeptStaPath. It uses the same shifted number as
                        ' RIDispNo.
                        RInfo(M).RISeikyuNo = RezeptMax_All + CInt(InfString(0))
                    End If
                End If
                RInfo(M).RSKarteNoTrue = InfString(5)
                RInfo(M).RSKarteNo = InfString(6)
                RInfo(M).RSKarteNoSub = InfString(7)
                RInfo(M).RSName = InfString(8)
                ' Fields 9 to 12 and the other plain CInt fields below have no guard. A blank or
                ' non-numeric value in any of them throws and ends the load.
                RInfo(M).RISex = CInt(InfString(9))
                RInfo(M).RIBirthday = CInt(InfString(10))
                RInfo(M).RIAge = CInt(InfString(11))
                RInfo(M).RINyuGai = CInt(InfString(12))
                If IsNumeric(InfString(13)) Then
                    RInfo(M).RIDPCMeisai = CInt(InfString(13))
                Else
                    RInfo(M).RIDPCMeisai = 0
                End If
                RInfo(M).RISeikyuDate = CInt(InfString(14))
                RInfo(M).RISinryoDate = CInt(InfString(15))
                RInfo(M).RISeikyuKikan = CInt(InfString(16))
                RInfo(M).RSSinryoKa1 = InfString(17)
                RInfo(M).RSSinryoKa2 = InfString(18)
                RInfo(M).RSSinryoKa3 = InfString(19)
                RInfo(M).RSSyubetu = InfString(20)
                RInfo(M).RSHokenjya = InfString(21)
                RInfo(M).RSHKigou = InfString(22)
                RInfo(M).RSHBango = InfString(23)
                RInfo(M).RSKHutanjya = InfString(24)
                RInfo(M).RIHDay = CInt(InfString(25))
                RInfo(M).RIHTen = CInt(InfString(26))
                RInfo(M).RSJiyuu = InfString(27)
                RInfo(M).RSTokki = InfString(28)
                RInfo(M).RISyoki = CInt(InfString(29))
                RInfo(M).RINikkei = CInt(InfString(30))
                RInfo(M).RSSindangun = InfString(31)
                RInfo(M).RSGenmen = InfString(32)
                RInfo(M).RSHyojyunHutan = InfString(33)
                RInfo(M).RSDPCNyuinKubun = InfString(34)
                RInfo(M).RSKyuWari = InfString(35)
                RInfo(M).RSSateiInfoNo = InfString(36)
                RInfo(M).RSHenreiSeikyuSearchNo = InfString(37)
                RInfo(M).RIZoukiTeikyoKubun = CInt(InfString(38))
                ' When fields 39, 44 or 45 are not numeric, the slot keeps whatever it already
                ' holds. For a freshly grown slot that is the type's default value.
                If IsNumeric(InfString(39)) Then
                    RInfo(M).RIByosyoSuu = CInt(InfString(39))
                End If
                RInfo(M).RSNameKana = InfString(40)
                RInfo(M).RSKanjyaStatus = InfString(41)
                RInfo(M).RSEdaNo = InfString(42)
                RInfo(M).RSKJyukyuNo = InfString(43)
                If IsNumeric(InfString(44)) Then
                    RInfo(M).RINyuinDate = InfString(44)
                End If
                If IsNumeric(InfString(45)) Then
                    RInfo(M).RITaiinDate = InfString(45)
                End If
                RInfo(M).RIRezeNo = CInt(InfString(46))


                RInfo(M).RSSpare1 = InfString(47)
                RInfo(M).RSSpare2 = InfString(48)            'はり・マッサージレセプトか否かを処理するためのスペース
                RInfo(M).RSSpare3 = InfString(49)            '後期高齢者レセプトか否かを処理するためのスペース

            Next J

            ' UBound(RInfo) equals the total number of records loaded so far, because the trailing
            ' empty slot sits at index count. For example, 120 records occupy 0..119 and UBound is
            ' 120.
            RezeptMax_All = UBound(RInfo)                               'レセプト処理上のレセプト枚数

            ' RezeptMax is copied from the running total only after files whose name starts with
            ' the reference prefix. For example, files A(100), B(50, other prefix) and A(30) end
            ' with RezeptMax 180 and RezeptMax_All 180. Files A(100) then B(50) end with RezeptMax
            ' 100 and RezeptMax_All 150.
            If WK_Ikansaki_Ikamoto = Mid(Path.GetFileName(RezeptUkePath(K)), 1, 6) Then
                RezeptMax = RezeptMax_All                               '請求上のレセプト枚数
            End If

            'レセプトコンテンツファイル読み込み
            Str2 = File.ReadAllLines(RezeptConPath(K), SJ)              '読み込んだコンテンツデータをいったん格納
            ' The contents file is appended by the same pattern, with RecEdInf marking the
            ' trailing empty slot where the next file starts.
            ReDim Preserve RezeptContents(UBound(RezeptContents) + UBound(Str2) + 1)

            For J = 0 To UBound(Str2)
                RezeptContents(RecEdInf + J) = Str2(J)
            Next J

            RecEdInf = UBound(RezeptContents)
            ' DoEvents keeps the window painting between files. It is also why the
            ' RezeptOpenRunning guard is needed, since menu clicks can be handled here.
            Application.DoEvents()
        Next K

        'RezeptCheckブランクの最終行を削除
        If UBound(RezeptCheck, 2) <> 0 Then
            ' The last column is dropped only when more than column 0 exists, so RezeptCheck
            ' always keeps at least one column.
            ReDim Preserve RezeptCheck(6, UBound(RezeptCheck, 2) - 1)
        End If

        tss_lblStatus.Text = ""                                         'タスクバーのステータス消す
        tss_lblStatus.ForeColor = TSS_DefaultColor                      'タスクバーのステータスの色初期化
        tss_pgbProgress.Value = 0                                       'タスクバーのプログレスバー値の初期化

        Me.Cursor = Cursors.Default

        ' The receipt-type button is put back to its check-receipt label and colour whenever it
        ' shows anything else.
        If btnRezeptNoType.Text <> "点検ﾚｾﾌﾟﾄ" Then
            btnRezeptNoType.Text = "点検ﾚｾﾌﾟﾄ"
            btnRezeptNoType.BackColor = Color.WhiteSmoke
        End If

        txtDispRezeptNow.Text = RezeptDispNo                            '現在レセプト表示
        ' Pink marks a current number beyond the loaded records. For example, if every info file
        ' was empty, RezeptMax_All stays 0 while RezeptDispNo is 1, so the box turns pink.
        If RezeptDispNo > RezeptMax_All Then
            txtDispRezeptNow.BackColor = Color.Pink
        Else
            txtDispRezeptNow.BackColor = Color.White
        End If
        txtDispRezeptMax.Text = RezeptMax                               '最大レセプト数表示

        If SeikyuKensu = 0 Then
            ' The title shows the program name, version, build and user. The billing month, count
            ' and points are appended only when counted GO lines gave a non-zero count.
            Text = ProcName & " Ver." & ProcVer.Major & "." & ProcVer.Minor & "." & ProcVer.Revision & " Build:" & ProcVer.Build & " （ユーザー：" & UserName & "）"
        Else
            Text = ProcName & " Ver." & ProcVer.Major & "." & ProcVer.Minor & "." & ProcVer.Revision & " Build:" & ProcVer.Build & " （ユーザー：" & UserName & "）　" & Nengappi(CStr(SeikyuNengetu), 0) & "請求分　" & SuuKugiri(SeikyuKensu) & "件　" & SuuKugiri(SeikyuTensu) & "点"
        End If

        '🟠CSレコード配列処理
        ReDim CSData(0)
        ReDim CSIDData(0)
        CSData(0) = ""
        CSIDData(0) = ""

        ' The check-system CSV is loaded only when its read flag is 1 and the file exists.
        ' Otherwise CSData and CSIDData stay as single empty elements.
        If RezeptRead_TenkenReadFlag = 1 And File.Exists(RezeptCSDPath) Then

            Me.Cursor = Cursors.WaitCursor
            tss_lblStatus.Text = "点検システムファイルを読み込み中..."
            StatusStrip.Refresh()

            Application.DoEvents()
            'レセプトデータ読込開始
            Dim CsvString() As String
            CsvString = File.ReadAllLines(RezeptCSDPath, SJ)              '読み込んだレセプトデータをいったん格納
            'CSDataへのレコード追加
            ReDim CSData(UBound(CsvString))
            ' The assignment replaces the array just dimensioned with the lines array itself. Row
            ' 0 is treated as the header row and later rows as data.
            CSData = CsvString

            ReDim CSIDData(UBound(CsvString))
            ' Row 0 of CSIDData stays empty because it lines up with the header row.
            CSIDData(0) = ""

            Dim S As Integer

            'CSレコード項目の構成を解析し、「１レセプト」項目が存在するかを確認する。
            Dim CSItem() As String
            Dim CSKoumokuExists As Boolean
            CSKoumokuExists = False
            S = 0
            CSItem = Split(CSData(0), ",")
            ' S stops at the first header column equal to CSIDItem, because Exit While leaves
            ' before the increment. S is then used as that column's index for every data row.
            While S <= UBound(CSItem) And CSKoumokuExists = False
                If CSItem(S) = CSIDItem Then
                    CSKoumokuExists = True
                    Exit While
                End If
                S = S + 1
            End While

            If CSKoumokuExists = True Then
                '識別名が存在した場合は各レコードのNoの項目をキーとして格納する
                Dim CSRecTItem() As String
                For K = 1 To UBound(CSData)
                    CSRecTItem = Split(CSData(K), ",")
                    ' Each data row must have at least S + 1 fields. CSIDData(K) then holds the ID
                    ' value of CSV row K, index-aligned with CSData.
                    CSIDData(K) = CSRecTItem(S)
                Next K

                '表示対象となる処理対象のシステムファイル項目Noを配列に格納(−1で表示対象となる項目が存在しなかった場合を示す)
                Dim CSDisplayItems() As String
                Dim CSRecItem() As String
                CSDisplayItems = Split(CSDisplayItem, ",")                                          '各システムファイルごとの表示対象項目の予め配列化
                ' CSItemNo gets one entry per name in CSDisplayItem, and every entry is preset to
                ' -1.
                ReDim CSItemNo(UBound(CSDisplayItems))                                              '配列数定義
                For K = 0 To UBound(CSItemNo)                                                       '配列初期化
                    CSItemNo(K) = -1
                Next
                CSRecItem = Split(CSData(0), ",")                                                   'システムファイルの項目名部分のみを配列化
                For M = 0 To UBound(CSDisplayItems)
                    Dim CSItemExists As Boolean
                    CSItemExists = False                                                            '存在フラグの初期化
                    K = 0
                    ' Each display name is matched against the header names, and the first equal
                    ' column wins. For example, CSDisplayItem "A,C" with header "No,A,B" gives
                    ' CSItemNo {1, -1}.
                    While K <= UBound(CSRecItem) And CSItemExists = False
                        If CSDisplayItems(M) = CSRecItem(K) Then
                            CSItemNo(M) = K                                                         '表示対象項目のシステムファイルでの番号を記憶
                            CSItemExists = True
                        End If
                        K = K + 1
                    End While
                Next

            Else
                ' Without the ID column the CSV cannot be keyed to records, so the user is told,
                ' and both arrays are reset to single empty elements.
                MsgBox(CSName & "ファイルの" & CSIDItem & "が見つかりませんでした。" & vbCrLf & CSName & "ファイルは利用できません。", MsgBoxStyle.OkOnly, "レセプトファイル設定")

                ReDim CSData(0)
                ReDim CSIDData(0)
                CSData(0) = ""
                CSIDData(0) = ""
            End If
            Me.Cursor = Cursors.Default
        End If


        ' システムファイルが再度読み込まれた場合には対関数用のフラグを初期化する
        CSReViewFlag = True

        'SateiData定義と読み込み
        ReDim SateiData(0)
        ' SateiData follows the same empty-slot append pattern. Its first element stays empty
        ' unless an assessment file was loaded, which is the test made before starting the timer
        ' at the end.
        SateiData(0) = ""
        ReDim SateiDataStrMatch(0)
        ReDim SatInfo(0)
        Application.DoEvents()

        ' Everything from here to the matching End If runs only when the assessment read flag is
        ' 1.
        If RezeptRead_SateiReadFlag = 1 Then
            Me.Cursor = Cursors.WaitCursor                              'フォームが固まらないようにする
            tss_lblStatus.Text = "査定情報ファイルを読み込み中..."       'タスクバーのステータス表示
            StatusStrip.Refresh()

            ' The analysed flag is cleared because the assessment data are being rebuilt from
            ' scratch.
            SateiAnalyzedFlag = False                                   '査定解析済みフラグをオフ

            'レセプトデータ読込開始

            Dim i As String
            Dim Ikansaki_Ikamoto As String
            Dim RezeptSeikyuNengetu() As String = {""}
            Dim N As Integer
            Dim SateiFileNames() As String
            Dim SateiData2() As String
            Dim SateiInfo As Integer
            Dim SFileN As String
            Dim SFileDefName As String
            Dim SeikyuYear As Integer
            Dim TuminiFlag As Integer
            Dim SateiDataRecSt As Integer
            Dim SateiSyubetuInfo As Integer

            Dim Sateikamei As String
            Dim HokenNo() As String
            Dim NikkeiNo() As Integer
            Dim SubNikkeiNo() As Integer
            Dim IppanNo() As Integer
            Dim ZogenNo() As Integer

            Dim HokenChu As Integer
            Dim HokenIppan As Integer
            Dim HokenSubNikkei As Integer
            Dim KouhiNikkei As Integer
            Dim KouhiIppan As Integer
            Dim KouhiSubNikkei As Integer
            Dim KokuhoChu As Integer
            Dim KokuhoIppan As Integer
            Dim KokuhoSubNikkei As Integer
            Dim HokenKenpoNikkei As Integer
            Dim HokenKenpoIppan As Integer

            Dim SateiTekiyoSikibetu As String

            For Each i In RezeptUkePath
                Application.DoEvents()
                ' Each loaded file's first six name characters are converted by SEItoWA. Each
                ' distinct result is kept once, in first-seen order.
                Ikansaki_Ikamoto = SEItoWA(Mid(Path.GetFileName(i), 1, 6))
                If RezeptSeikyuNengetu(0) = "" Then
                    RezeptSeikyuNengetu(0) = Ikansaki_Ikamoto
                Else
                    Dim P As Integer
                    Dim SearchFlag As Boolean

                    P = 0
                    SearchFlag = True
                    ' A linear search stops at the first equal entry. Only values not found are
                    ' appended, so the list holds no duplicates.
                    While P <= UBound(RezeptSeikyuNengetu) And SearchFlag = True
                        If RezeptSeikyuNengetu(P) = Ikansaki_Ikamoto Then
                            SearchFlag = False
                        End If
                        P = P + 1
                    End While
                    If SearchFlag = True Then
                        ReDim Preserve RezeptSeikyuNengetu(UBound(RezeptSeikyuNengetu) + 1)
                        RezeptSeikyuNengetu(UBound(RezeptSeikyuNengetu)) = Ikansaki_Ikamoto
                    End If
                End If
            Next

            tss_lblStatus.Text = "査定情報を確認中..."       'タスクバーのステータス表示
            StatusStrip.Refresh()

            ' Only the top level of the Rezept_Satei folder under MainFolder is listed. The folder
            ' must exist, or GetFiles throws and the load ends.
            SateiFileNames = Directory.GetFiles(MainFolder & "Rezept_Satei\", "*.*", SearchOption.TopDirectoryOnly)
            SateiInfo = 0

            ' SatInfo(SateiInfo) is always the entry currently being filled. Closing an entry
            ' increments SateiInfo and grows the array, which opens a fresh blank entry.
            ReDim SatInfo(SateiInfo)
            Sateikamei = ""
            ReDim HokenNo(4)
            ReDim NikkeiNo(4)
            ReDim SubNikkeiNo(4)
            ReDim IppanNo(4)
            ReDim ZogenNo(4)

            SateiTekiyoSikibetu = ""

            For N = 0 To UBound(RezeptSeikyuNengetu)
                Application.DoEvents()
                For Each SFileN In SateiFileNames
                    SFileDefName = Path.GetFileName(SFileN)
                    'ファイル名によるレセプト請求年月チェック
                    If (Mid(SFileDefName, 1, 6) = "RIzogn" Or Mid(SFileDefName, 1, 6) = "RDzogn") And Len(SFileDefName) = 26 Then
                        ' The five characters from position 18 must equal the billing month text
                        ' exactly. A file is therefore loaded once for each month value it matches
                        ' in the list.
                        If Mid(SFileDefName, 18, 5) = RezeptSeikyuNengetu(N) Then                       '請求元情報ファイル名によるチェック
                            SeikyuYear = CInt(Mid(SFileDefName, 18, 5))
                            ' The single character at position 7 must be numeric. It is stored in
                            ' SatSeikyuKikan of each entry opened from this file.
                            TuminiFlag = CInt(Mid(SFileDefName, 7, 1))
                            SateiData2 = File.ReadAllLines(SFileN, SJ)                      'レコードの１行ずつをSplitコマンドにより配列化

                            ' The file's lines are appended after the existing ones.
                            ' SateiDataRecSt is the trailing empty slot where this file starts,
                            ' and it begins at 0 for the first file.
                            ReDim Preserve SateiData(UBound(SateiData) + UBound(SateiData2) + 1)
                            'レコードの末尾にレコード追加
                            For J = 0 To UBound(SateiData2)
                                SateiData(SateiDataRecSt + J) = SateiData2(J)

                                Dim KaikeiInf() As String
                                Dim SateiKomoku As String
                                KaikeiInf = Split(SateiData2(J), ",")
                                SateiKomoku = KaikeiInf(0)
                                ' Field 0 selects the row kind. Rows of kind 1 set header values,
                                ' kind 3 can open a new entry and adds amounts, kind 4 adds
                                ' amounts only, and kind 5 adds totals.
                                Select Case SateiKomoku
                                    Case "1"
                                        ' Fields 1 and 7 of a kind 1 row are kept. They serve as
                                        ' the fallback treatment date and as the name stored in
                                        ' SatKamei for the entries that follow.
                                        SateiSyubetuInfo = CInt(KaikeiInf(1))
                                        SateiTekiyoSikibetu = KaikeiInf(7)
                                    Case "3"
                                        '3レベルは情報をセット
                                        If IsNumeric(KaikeiInf(2)) = True Then
                                            ' A new entry starts only when field 2 is numeric and
                                            ' differs from the open entry's receipt number. Kind 3
                                            ' rows repeating the same number only add amounts.
                                            If SatInfo(SateiInfo).SatRezeNo <> CInt(KaikeiInf(2)) Then 'レセプト№が異なっていた場合

                                                ReDim ZogenNo(4)                                'レセプト№跨ぎ判断の為の増減点数格納配列
                                                ReDim NikkeiNo(4)                               'レセプト№跨ぎ判断の為の日計金額格納配列
                                                ReDim SubNikkeiNo(4)                            'レセプト№跨ぎ判断の為の部位日計金額格納配列
                                                ReDim IppanNo(4)                                'レセプト№跨ぎ判断の為の一般金額格納配列
                                                HokenChu = 0                                    '保険対象日計
                                                HokenIppan = 0                                  '保険対象一般
                                                HokenSubNikkei = 0                              '保険対象部位日計
                                                KouhiNikkei = 0                                 '公費対象日計
                                                KouhiIppan = 0                                  '公費対象一般
                                                KouhiSubNikkei = 0                              '公費対象部位日計
                                                KokuhoChu = 0                                   '国保・後期高齢対象日計
                                                KokuhoIppan = 0                                 '国保・後期高齢対象一般
                                                KokuhoSubNikkei = 0                             '国保・後期高齢対象部位日計
                                                HokenKenpoNikkei = 0
                                                HokenKenpoIppan = 0
                                                MaxMen = 0
                                                Sateikamei = ""                                 '訂正した係番号を先頭から格納する

                                                ' SatRecSt is this row's absolute index in
                                                ' SateiData, so the entry can later find its rows
                                                ' across all loaded files.
                                                SatInfo(SateiInfo).SatRecSt = SateiDataRecSt + J        '# レセプトスタートの特定
                                                SatInfo(SateiInfo).SatRezeNo = CInt(KaikeiInf(2))       '# レセプト番号
                                                SatInfo(SateiInfo).SatSeikyuKikan = TuminiFlag          '# 通常月 = 0,訂正月 = 1
                                                '# カルテ番号
                                                If Trim(KaikeiInf(18)) = "" Then
                                                    SatInfo(SateiInfo).SatKarteNo = KaikeiInf(18)
                                                Else
                                                    Dim KJInfoSate() As String
                                                    KJInfoSate = Split(KarteNoProcess(KaikeiInf(18)), ",")
                                                    SatInfo(SateiInfo).SatKarteNo = KJInfoSate(0)
                                                End If
                                                SatInfo(SateiInfo).SatName = KaikeiInf(17)          '# 患者氏名
                                                SatInfo(SateiInfo).SatSeikyuDate = SeikyuYear       '# 請求　年の特定
                                                ' An empty field 1 falls back to field 1 of the last
                                                ' kind 1 row.
                                                If KaikeiInf(1) = "" Then
                                                    SatInfo(SateiInfo).SatSinryoDate = SateiSyubetuInfo '# 診療　年月の特定
                                                Else
                                                    SatInfo(SateiInfo).SatSinryoDate = CInt(KaikeiInf(1))   '# 診療　年月の特定
                                                End If
                                                SatInfo(SateiInfo).SatKamei = SateiTekiyoSikibetu '# 請求　包括名称
                                                ' RIzogn files always give 医科. RDzogn files give 総括
                                                ' when field 6 is non-empty and ＤＰＣ otherwise.
                                                If Mid(SFileDefName, 1, 6) = "RIzogn" Then '# 医科ＤＰＣの特定
                                                    SatInfo(SateiInfo).SatIkaDPC = "医科"
                                                Else
                                                    If KaikeiInf(6) <> "" Then
                                                        SatInfo(SateiInfo).SatIkaDPC = "総括"
                                                    Else
                                                        SatInfo(SateiInfo).SatIkaDPC = "ＤＰＣ"
                                                    End If
                                                End If
                                                SatInfo(SateiInfo).SatKubun = KaikeiInf(13)                         '# 入外別の特定
                                                SatInfo(SateiInfo).SatHokenKouhi = KaikeiInf(7) & "･" & KaikeiInf(9) & "･" & KaikeiInf(10) & "･" & KaikeiInf(11) & "･" & KaikeiInf(12)  '# 保険公費の内容

                                                KaikeiInf(7) = Trim(KaikeiInf(7))
                                                ' HokenNo(0) is the first two characters of an
                                                ' 8-character field 7, "00" for a 6-character one,
                                                ' and empty for any other length. It is compared
                                                ' with field 21 of later rows.
                                                If Len(KaikeiInf(7)) = 8 Then
                                                    HokenNo(0) = Mid(KaikeiInf(7), 1, 2)
                                                ElseIf Len(KaikeiInf(7)) = 6 Then
                                                    HokenNo(0) = "00"
                                                Else
                                                    HokenNo(0) = ""
                                                End If

                                                ' Slots 1 to 4 take the first two characters of
                                                ' fields 9 to 12, or stay empty when the field is
                                                ' empty.
                                                If KaikeiInf(9) <> "" Then
                                                    HokenNo(1) = Mid(KaikeiInf(9), 1, 2)
                                                Else
                                                    HokenNo(1) = ""
                                                End If
                                                If KaikeiInf(10) <> "" Then
                                                    HokenNo(2) = Mid(KaikeiInf(10), 1, 2)
                                                Else
                                                    HokenNo(2) = ""
                                                End If
                                                If KaikeiInf(11) <> "" Then
                                                    HokenNo(3) = Mid(KaikeiInf(11), 1, 2)
                                                Else
                                                    HokenNo(3) = ""
                                                End If
                                                If KaikeiInf(12) <> "" Then
                                                    HokenNo(4) = Mid(KaikeiInf(12), 1, 2)
                                                Else
                                                    HokenNo(4) = ""
                                                End If

                                            End If
                                        End If                                                      'ここまで異なる際に処理をする箇所

                                        'ＤＰＣ対象なしチェックのため問題ない。
                                        If InStr(KaikeiInf(22), "\") >= 1 Then
                                            ''査定項目７０の保険者番号と当該レセプトの保険（公費）者番号が一致し、かつ点数項目の先頭１字と保険者番号の先頭１文字が一致
                                            If KaikeiInf(19) <> "97" Then
                                                ' An amount containing a backslash is added, with
                                                ' the backslash removed, to every slot whose HokenNo
                                                ' equals field 21, unless field 19 is 97. An empty
                                                ' field 21 matches every empty slot. For example, if
                                                ' only HokenNo(0) is set, an empty field 21 adds the
                                                ' amount to slots 1 to 4.
                                                If HokenNo(0) = KaikeiInf(21) Then
                                                    NikkeiNo(0) = NikkeiNo(0) + CInt(Replace(KaikeiInf(22), "\", "")) '国保・後期高齢対象増減点
                                                End If
                                                If HokenNo(1) = KaikeiInf(21) Then
                                                    NikkeiNo(1) = NikkeiNo(1) + CInt(Replace(KaikeiInf(22), "\", "")) '国保後期以外公費１対象増減点
                                                End If
                                                If HokenNo(2) = KaikeiInf(21) Then
                                                    NikkeiNo(2) = NikkeiNo(2) + CInt(Replace(KaikeiInf(22), "\", "")) '国保後期以外公費２対象増減点
                                                End If
                                                If HokenNo(3) = KaikeiInf(21) Then
                                                    NikkeiNo(3) = NikkeiNo(3) + CInt(Replace(KaikeiInf(22), "\", "")) '国保後期以外公費３対象増減点
                                                End If
                                                If HokenNo(4) = KaikeiInf(21) Then
                                                    NikkeiNo(4) = NikkeiNo(4) + CInt(Replace(KaikeiInf(22), "\", "")) '国保後期以外公費４対象増減点
                                                End If
                                            End If

                                            'ＤＰＣ対象なしでない場合にはこちらを実施
                                        ElseIf KaikeiInf(22) <> "" Then
                                            '対象保険（公費）者を判断_____________________________________________________
                                            Dim FunsekiTaisyou As Boolean
                                            ' The row counts when HokenNo(0) is set and equals
                                            ' field 21, or when HokenNo(0) is empty and field 21
                                            ' is non-empty. With HokenNo(0) "06", a field 21 of
                                            ' "06" counts and "12" does not.
                                            If (HokenNo(0) <> "") And (HokenNo(0) = KaikeiInf(21)) Then
                                                FunsekiTaisyou = True
                                            ElseIf (HokenNo(0) = "") And (KaikeiInf(21) <> "") Then
                                                FunsekiTaisyou = True
                                            Else
                                                FunsekiTaisyou = False
                                            End If
                                            '_____________________________________________________________________________

                                            If FunsekiTaisyou = True Then '①点数項目の先頭1文字と当該レセの保険者と一致　児童手当拡充のために「NOT＝」を「もしくは、＝」に変更
                                                ' Field 19 picks one of eleven totals, and codes not
                                                ' listed are ignored. Field 22 must convert with
                                                ' CInt here, because no backslash is stripped.
                                                Select Case KaikeiInf(19)
                                                    Case "11", "12"
                                                        HokenChu = HokenChu + CInt(KaikeiInf(22))         '保険対象日計
                                                    Case "13"
                                                        HokenIppan = HokenIppan + CInt(KaikeiInf(22))     '保険対象一般
                                                    Case "14"
                                                        HokenSubNikkei = HokenSubNikkei + CInt(KaikeiInf(22)) '保険対象部位日計
                                                    Case "21", "22", "23", "24", "25", "26", "27", "28"
                                                        KouhiNikkei = KouhiNikkei + CInt(KaikeiInf(22))   '公費対象日計
                                                    Case "31", "32", "33", "39"
                                                        KouhiIppan = KouhiIppan + CInt(KaikeiInf(22))     '公費対象一般
                                                    Case "40"
                                                        KouhiSubNikkei = KouhiSubNikkei + CInt(KaikeiInf(22)) '公費対象部位日計
                                                    Case "50", "54"
                                                        KokuhoChu = KokuhoChu + CInt(KaikeiInf(22))       '国保対象中
                                                    Case "60"
                                                        KokuhoIppan = KokuhoIppan + CInt(KaikeiInf(22))   '国保対象一般
                                                    Case "70"
                                                        KokuhoSubNikkei = KokuhoSubNikkei + CInt(KaikeiInf(22)) '国保対象部位日計
                                                    Case "80"
                                                        HokenKenpoNikkei = HokenKenpoNikkei + CInt(KaikeiInf(22)) '社保対象日計
                                                    Case "90", "92", "93"
                                                        HokenKenpoIppan = HokenKenpoIppan + CInt(KaikeiInf(22)) '社保対象一般
                                                End Select
                                            End If

                                        End If

                                        '行為情報点検時用自由記載項目
                                        If KaikeiInf(23) <> "" Then
                                            ' A text is appended only if it does not already occur
                                            ' as a substring. For example, with Sateikamei "AB", a
                                            ' field 23 of "B" is skipped.
                                            If InStr(Sateikamei, KaikeiInf(23)) = 0 Then
                                                Sateikamei = Sateikamei & KaikeiInf(23)
                                            End If
                                        End If

                                    ' Kind 4 rows accumulate exactly as kind 3 rows do, but never
                                    ' open a new entry, so they add to the most recent entry.
                                    Case "4"
                                        '診療内容　４レベル

                                        'ＤＰＣ対象なしチェックのため問題ない。
                                        If InStr(KaikeiInf(22), "\") >= 1 Then
                                            ''査定項目７０の保険者番号と当該レセプトの保険（公費）者番号が一致し、かつ点数項目の先頭１字と保険者番号の先頭１文字が一致
                                            If KaikeiInf(19) <> "97" Then
                                                If HokenNo(0) = KaikeiInf(21) Then
                                                    NikkeiNo(0) = NikkeiNo(0) + CInt(Replace(KaikeiInf(22), "\", ""))
                                                End If
                                                If HokenNo(1) = KaikeiInf(21) Then
                                                    NikkeiNo(1) = NikkeiNo(1) + CInt(Replace(KaikeiInf(22), "\", ""))
                                                End If
                                                If HokenNo(2) = KaikeiInf(21) Then
                                                    NikkeiNo(2) = NikkeiNo(2) + CInt(Replace(KaikeiInf(22), "\", ""))
                                                End If
                                                If HokenNo(3) = KaikeiInf(21) Then
                                                    NikkeiNo(3) = NikkeiNo(3) + CInt(Replace(KaikeiInf(22), "\", ""))
                                                End If
                                                If HokenNo(4) = KaikeiInf(21) Then
                                                    NikkeiNo(4) = NikkeiNo(4) + CInt(Replace(KaikeiInf(22), "\", ""))
                                                End If
                                            End If

                                            'ＤＰＣ対象なしでない場合にはこちらを実施
                                        ElseIf KaikeiInf(22) <> "" Then
                                            '対象保険（公費）者を判断_____________________________________________________
                                            Dim FunsekiTaisyou As Boolean
                                            If (HokenNo(0) <> "") And (HokenNo(0) = KaikeiInf(21)) Then
                                                FunsekiTaisyou = True
                                            ElseIf (HokenNo(0) = "") And (KaikeiInf(21) <> "") Then
                                                FunsekiTaisyou = True
                                            Else
                                                FunsekiTaisyou = False
                                            End If
                                            '_____________________________________________________________________________
                                            If FunsekiTaisyou = True Then '①点数項目の先頭1文字と当該レセの保険者と一致　児童手当拡充のために「NOT＝」を「もしくは、＝」に変更
                                                Select Case KaikeiInf(19)
                                                    Case "11", "12"
                                                        HokenChu = HokenChu + CInt(KaikeiInf(22))
                                                    Case "13"
                                                        HokenIppan = HokenIppan + CInt(KaikeiInf(22))
                                                    Case "14"
                                                        HokenSubNikkei = HokenSubNikkei + CInt(KaikeiInf(22))
                                                    Case "21", "22", "23", "24", "25", "26", "27", "28"
                                                        KouhiNikkei = KouhiNikkei + CInt(KaikeiInf(22))
                                                    Case "31", "32", "33", "39"
                                                        KouhiIppan = KouhiIppan + CInt(KaikeiInf(22))
                                                    Case "40"
                                                        KouhiSubNikkei = KouhiSubNikkei + CInt(KaikeiInf(22))
                                                    Case "50", "54"
                                                        KokuhoChu = KokuhoChu + CInt(KaikeiInf(22))
                                                    Case "60"
                                                        KokuhoIppan = KokuhoIppan + CInt(KaikeiInf(22))
                                                    Case "70"
                                                        KokuhoSubNikkei = KokuhoSubNikkei + CInt(KaikeiInf(22))
                                                    Case "80"
                                                        HokenKenpoNikkei = HokenKenpoNikkei + CInt(KaikeiInf(22))
                                                    Case "90", "92", "93"
                                                        HokenKenpoIppan = HokenKenpoIppan + CInt(KaikeiInf(22))
                                                End Select
                                            End If
                                        End If                                      '診療日カウントまで

                                        '行為情報点検時用自由記載項目
                                        If KaikeiInf(23) <> "" Then
                                            If InStr(Sateikamei, KaikeiInf(23)) = 0 Then
                                                Sateikamei = Sateikamei & KaikeiInf(23)
                                            End If
                                        End If

                                    Case "5"

                                        ' Field 20 picks the target. 合計 adds to ZogenNo, 食事 to
                                        ' SubNikkeiNo and 標準 to IppanNo, each matched per slot
                                        ' against field 21.
                                        If KaikeiInf(20) = "合計" Then
                                            If HokenNo(0) = KaikeiInf(21) Then
                                                ' The 合計 amount is converted without removing
                                                ' backslashes, so it must be a plain number. The 食事
                                                ' and 標準 amounts have backslashes stripped first.
                                                ZogenNo(0) = ZogenNo(0) + CInt(KaikeiInf(22)) '国保・後期高齢対象増減点
                                            End If
                                            If HokenNo(1) = KaikeiInf(21) Then
                                                ZogenNo(1) = ZogenNo(1) + CInt(KaikeiInf(22)) '国保後期以外公費１対象増減点
                                            End If
                                            If HokenNo(2) = KaikeiInf(21) Then
                                                ZogenNo(2) = ZogenNo(2) + CInt(KaikeiInf(22)) '国保後期以外公費２対象増減点
                                            End If
                                            If HokenNo(3) = KaikeiInf(21) Then
                                                ZogenNo(3) = ZogenNo(3) + CInt(KaikeiInf(22)) '国保後期以外公費３対象増減点
                                            End If
                                            If HokenNo(4) = KaikeiInf(21) Then
                                                ZogenNo(4) = ZogenNo(4) + CInt(KaikeiInf(22)) '国保後期以外公費４対象増減点
                                            End If

                                        ElseIf KaikeiInf(20) = "食事" Then              '食事分
                                            If HokenNo(0) = KaikeiInf(21) Then
                                                SubNikkeiNo(0) = SubNikkeiNo(0) + CInt(Replace(KaikeiInf(22), "\", "")) '国保・後期高齢対象増減点
                                            End If
                                            If HokenNo(1) = KaikeiInf(21) Then
                                                SubNikkeiNo(1) = SubNikkeiNo(1) + CInt(Replace(KaikeiInf(22), "\", "")) '国保後期以外公費１対象増減点
                                            End If
                                            If HokenNo(2) = KaikeiInf(21) Then
                                                SubNikkeiNo(2) = SubNikkeiNo(2) + CInt(Replace(KaikeiInf(22), "\", "")) '国保後期以外公費２対象増減点
                                            End If
                                            If HokenNo(3) = KaikeiInf(21) Then
                                                SubNikkeiNo(3) = SubNikkeiNo(3) + CInt(Replace(KaikeiInf(22), "\", "")) '国保後期以外公費３対象増減点
                                            End If
                                            If HokenNo(4) = KaikeiInf(21) Then
                                                SubNikkeiNo(4) = SubNikkeiNo(4) + CInt(Replace(KaikeiInf(22), "\", "")) '国保後期以外公費４対象増減点
                                            End If

                                        ElseIf KaikeiInf(20) = "標準" Then              '標準負担額
                                            If HokenNo(0) = KaikeiInf(21) Then
                                                IppanNo(0) = IppanNo(0) + CInt(Replace(KaikeiInf(22), "\", "")) '国保・後期高齢対象増減点
                                            End If
                                            If HokenNo(1) = KaikeiInf(21) Then
                                                IppanNo(1) = IppanNo(1) + CInt(Replace(KaikeiInf(22), "\", "")) '国保後期以外公費１対象増減点
                                            End If
                                            If HokenNo(2) = KaikeiInf(21) Then
                                                IppanNo(2) = IppanNo(2) + CInt(Replace(KaikeiInf(22), "\", "")) '国保後期以外公費２対象増減点
                                            End If
                                            If HokenNo(3) = KaikeiInf(21) Then
                                                IppanNo(3) = IppanNo(3) + CInt(Replace(KaikeiInf(22), "\", "")) '国保後期以外公費３対象増減点
                                            End If
                                            If HokenNo(4) = KaikeiInf(21) Then
                                                IppanNo(4) = IppanNo(4) + CInt(Replace(KaikeiInf(22), "\", "")) '国保後期以外公費４対象増減点
                                            End If

                                        End If

                                End Select

                                ' Rows of kind 1 and 2 never close an entry. For any other row,
                                ' the entry is closed either at the file's last line or when the
                                ' following line starts a new unit.
                                If J <= UBound(SateiData2) And KaikeiInf(0) <> "1" And KaikeiInf(0) <> "2" Then
                                    If J >= UBound(SateiData2) Then
                                        If HokenNo(0) <> "" Then
                                            ' MaxMen is the 食事 total for slot 0 when HokenNo(0) is
                                            ' set, otherwise the sum of the 食事 totals for slots 1
                                            ' to 4.
                                            MaxMen = SubNikkeiNo(0)
                                        Else
                                            MaxMen = SubNikkeiNo(1) + SubNikkeiNo(2) + SubNikkeiNo(3) + SubNikkeiNo(4)
                                        End If

                                        SatInfo(SateiInfo).SatRecEd = SateiDataRecSt + J    '#　レセプトエンドの特定
                                        ' Each five-slot array is stored as text joined by ･. For
                                        ' example, ZogenNo {-30,0,0,0,0} becomes "-30･0･0･0･0".
                                        SatInfo(SateiInfo).SatZogenTen = ZogenNo(0) & "･" & ZogenNo(1) & "･" & ZogenNo(2) & "･" & ZogenNo(3) & "･" & ZogenNo(4)
                                        SatInfo(SateiInfo).SatZogenKin = NikkeiNo(0) & "･" & NikkeiNo(1) & "･" & NikkeiNo(2) & "･" & NikkeiNo(3) & "･" & NikkeiNo(4)
                                        SatInfo(SateiInfo).SatZogenSyoku = SubNikkeiNo(0) & "･" & SubNikkeiNo(1) & "･" & SubNikkeiNo(2) & "･" & SubNikkeiNo(3) & "･" & SubNikkeiNo(4)
                                        SatInfo(SateiInfo).SatZogenHyojyun = IppanNo(0) & "･" & IppanNo(1) & "･" & IppanNo(2) & "･" & IppanNo(3) & "･" & IppanNo(4)
                                        ' The twelve values are always joined in this fixed order,
                                        ' ending with MaxMen. Code reading the string depends on
                                        ' this position order.
                                        SatInfo(SateiInfo).SatSikibetuZogenTen = HokenChu & "･" & HokenIppan & "･" & HokenSubNikkei & "･" & KouhiNikkei & "･" & KouhiIppan & "･" & KouhiSubNikkei & "･" & KokuhoChu & "･" & KokuhoIppan & "･" & KokuhoSubNikkei & "･" & HokenKenpoNikkei & "･" & HokenKenpoIppan & "･" & MaxMen
                                        SatInfo(SateiInfo).SatSateiJiyuu = Sateikamei

                                        ' After closing, the counter moves on and the array grows
                                        ' by one blank entry. The totals are not reset until the
                                        ' next new receipt number opens an entry.
                                        SateiInfo = SateiInfo + 1
                                        ReDim Preserve SatInfo(SateiInfo)

                                    ElseIf J < UBound(SateiData2) Then
                                        Dim SubKaikeiInf() As String
                                        SubKaikeiInf = Split(SateiData2(J + 1), ",")


                                        '次の行を判断してスキップするか抽出してやるか判断。
                                        If SubKaikeiInf(0) = "1" Or SubKaikeiInf(0) = "2" Or IsNumeric(SubKaikeiInf(2)) = True And ZeroStr(SatInfo(SateiInfo).SatRezeNo, 6, 0) <> SubKaikeiInf(2) Then
                                            If HokenNo(0) <> "" Then
                                                MaxMen = SubNikkeiNo(0)
                                            Else
                                                MaxMen = SubNikkeiNo(1) + SubNikkeiNo(2) + SubNikkeiNo(3) + SubNikkeiNo(4)
                                            End If

                                            SatInfo(SateiInfo).SatRecEd = SateiDataRecSt + J    '#　レセプトエンドの特定
                                            SatInfo(SateiInfo).SatZogenTen = ZogenNo(0) & "･" & ZogenNo(1) & "･" & ZogenNo(2) & "･" & ZogenNo(3) & "･" & ZogenNo(4)
                                            SatInfo(SateiInfo).SatZogenKin = NikkeiNo(0) & "･" & NikkeiNo(1) & "･" & NikkeiNo(2) & "･" & NikkeiNo(3) & "･" & NikkeiNo(4)
                                            SatInfo(SateiInfo).SatZogenSyoku = SubNikkeiNo(0) & "･" & SubNikkeiNo(1) & "･" & SubNikkeiNo(2) & "･" & SubNikkeiNo(3) & "･" & SubNikkeiNo(4)
                                            SatInfo(SateiInfo).SatZogenHyojyun = IppanNo(0) & "･" & IppanNo(1) & "･" & IppanNo(2) & "･" & IppanNo(3) & "･" & IppanNo(4)
                                            SatInfo(SateiInfo).SatSikibetuZogenTen = HokenChu & "･" & HokenIppan & "･" & HokenSubNikkei & "･" & KouhiNikkei & "･" & KouhiIppan & "･" & KouhiSubNikkei & "･" & KokuhoChu & "･" & KokuhoIppan & "･" & KokuhoSubNikkei & "･" & HokenKenpoNikkei & "･" & HokenKenpoIppan & "･" & MaxMen
                                            SatInfo(SateiInfo).SatSateiJiyuu = Sateikamei
                                            SateiInfo = SateiInfo + 1
                                            ReDim Preserve SatInfo(SateiInfo)

                                        End If
                                    End If
                                End If
                            Next
                            ' The next file starts at the trailing empty slot of SateiData.
                            SateiDataRecSt = UBound(SateiData)
                        End If
                    End If
                Next
            Next

            '抽出終了後、最終行の表示Noとレセプトエンドが共に0の場合はRedimにより最終行を削除する
            If SatInfo(UBound(SatInfo)).SatDispNo = 0 Then
                ' Closing an entry always leaves a blank one behind, and this removes it. When
                ' nothing was extracted, the single blank entry is removed and SatInfo becomes
                ' empty, so the matching loop below does not run.
                If SatInfo(UBound(SatInfo)).SatRecEd = 0 Then
                    ReDim Preserve SatInfo(UBound(SatInfo) - 1)
                End If
            End If

            ' SateiDataStrMatch gets one element per SateiData slot.
            ReDim SateiDataStrMatch(UBound(SateiData))
            Dim FN As Integer

            FN = FreeFile()

            For K = 0 To UBound(SatInfo)
                Dim YajirusiFlag As Boolean
                Dim Yajirusi As Integer
                YajirusiFlag = False
                Yajirusi = -1
                ' RInfo is scanned from index 0, and the first record with equal receipt number,
                ' RSKarteNo, billing date and treatment date is a candidate. The candidate is
                ' accepted only if the RINyuGai kind agrees with SatKubun.
                While Yajirusi < UBound(RInfo) And YajirusiFlag = False
                    Yajirusi = Yajirusi + 1
                    If SatInfo(K).SatRezeNo = RInfo(Yajirusi).RIRezeNo Then
                        If SatInfo(K).SatKarteNo = RInfo(Yajirusi).RSKarteNo Then
                            If SatInfo(K).SatSeikyuDate = RInfo(Yajirusi).RISeikyuDate Then
                                If SatInfo(K).SatSinryoDate = RInfo(Yajirusi).RISinryoDate Then
                                    ' RINyuGai 1 requires 外 in SatKubun, and any other value
                                    ' requires 入.
                                    If RInfo(Yajirusi).RINyuGai = 1 Then
                                        If InStr(SatInfo(K).SatKubun, "外") >= 1 Then '# 入外別の特定
                                            YajirusiFlag = True
                                            Exit While
                                        End If
                                    Else
                                        If InStr(SatInfo(K).SatKubun, "入") >= 1 Then '# 入外別の特定
                                            YajirusiFlag = True
                                            Exit While
                                        End If
                                    End If
                                End If
                            End If
                        End If
                    End If
                End While

                If YajirusiFlag = True Then
                    ' The display number is the matched RInfo index plus one, for example index 4
                    ' gives 5. RSSateiInfoNo stores K so the record can find its entry. Unmatched
                    ' entries keep SatDispNo 0.
                    SatInfo(K).SatDispNo = Yajirusi + 1               '表示No
                    RInfo(Yajirusi).RSSateiInfoNo = K
                    If SatInfo(K).SatKamei = "" Then
                        Dim SinInfo() As String
                        SinInfo = Split(RInfo(Yajirusi).RSSinryoKa1, "･")
                        ' An entry without a name takes it from the first ･-separated part of
                        ' RSSinryoKa1 of the matched record, passed through KameiRyaku.
                        SatInfo(K).SatKamei = KameiRyaku(SinInfo(0))
                    End If
                End If
            Next

            tss_lblStatus.Text = ""
            StatusStrip.Refresh()

        End If

        ' Both flags are set after every load, whether or not assessment files were read.
        SateiReViewFlag = True                                          'システムファイルの査定対象項目を確認  True＝未済  False＝確認済み
        SateiInfoReViewFlag = True
        Me.Cursor = Cursors.Default

        txtDispRezeptNow.Text = RezeptDispNo                            '現在レセプト表示
        If RezeptDispNo > RezeptMax_All Then
            txtDispRezeptNow.BackColor = Color.Pink
        Else
            txtDispRezeptNow.BackColor = Color.White
        End If
        ' The receipt at RezeptDispNo, 1 after a load, is shown from the freshly loaded arrays.
        GetMeisai(RezeptDispNo, 0)                                      'レセプトを表示する

        Call ToolLeftButtonColorChange("All")
        ' The timer is started only when SateiData's first element is non-empty, which requires at
        ' least one assessment file to have been loaded.
        If SateiData(0) <> "" Then                                      '査定データがあれば、リアルタイム査定スレッドを起動し、処理する
            Timer_SateiRezept.Enabled = True
        End If

        Me.Cursor = Cursors.Default

        Finally
            ' This runs on normal completion and on any exception, so a failed load still lets the
            ' menu start a new one.
            RezeptOpenRunning = False
        End Try

    End Sub

End Class
