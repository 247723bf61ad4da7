' Reads one comma-separated receipt file, named by RezeptUkePath(RezeptPathNo), into the
' module-level RezeptData array, either replacing it (ReadMode False) or appending to it (ReadMode
' True). A first pass over the new lines counts claims so RInfo can be sized. A second pass
' dispatches on field 0 of each line: IR sets batch-level state, RE opens or continues a claim
' slot in RInfo, and later record types write into the current slot through DispRezeNo. Each
' parsed line also leaves a 16-field comma string in RezeptContents at the same index as in
' RezeptData. Appending relies on RezeptData, RInfo and RezeptContents left by an earlier call,
' and a parse error on one line is shown in a message box before the loop moves on.
Option Strict Off
Option Explicit On

Partial Module Module_Code
    Public Sub ReadRezept_Analyze(ByVal RezeptPathNo As Integer, ByVal ReadMode As Boolean)

        ' Code page 0 selects the system default code page, so the file is read with the machine's
        ' ANSI encoding rather than UTF-8.
        Dim SeiEncode As System.Text.Encoding = System.Text.Encoding.GetEncoding(0)

        ' ファイルから読み込むすべての行を読み込む
        Dim ContentsLine() As String = System.IO.File.ReadAllLines(RezeptUkePath(RezeptPathNo), SeiEncode)

        '2016/03/28
        Dim I As Integer
        Dim RezeptData_StartPosition As Integer
        Dim RezeptData_Length As Integer
        Dim REcordCount As Integer
        Dim DispRezeNo As Integer
        Dim SeikyuTuki As String
        Dim TRezeDispNo As Integer

        If ReadMode = False Then

            ReDim RezeptData(UBound(ContentsLine))

            ' RezeptData becomes the array ReadAllLines returned, and RezeptData_Length is its
            ' last index, not its count, which is why every loop below runs To RezeptData_Length
            ' inclusive.
            RezeptData = ContentsLine
            RezeptData_StartPosition = 0
            RezeptData_Length = UBound(RezeptData)

            'リセット
            SeikyuKensu = 0
            SeikyuTensu = 0

        Else
            ' New lines start right after the last existing index, e.g. with 10 lines held (UBound
            ' 9) the new file's lines go to indices 10 onward.
            RezeptData_StartPosition = UBound(RezeptData) + 1

            '既存の全情報 + 今回のファイル内容(配列に上限値と差分を入れないとエラーになる)
            ReDim Preserve RezeptData(UBound(RezeptData) + UBound(ContentsLine) + 1)

            ' Example: old UBound 9 plus a 5-line file (UBound 4) gives UBound 9 + 4 + 1 = 14, so
            ' the copy below fills indices 10 to 14.
            RezeptData_Length = UBound(RezeptData)

            '受付データへのコピー　RezeptDataへ追加していく
            For I = 0 To UBound(ContentsLine) Step 1
                RezeptData(RezeptData_StartPosition + I) = ContentsLine(I)
            Next I

        End If

        'レセプト件数の計測 2016/03/28

        Dim FullKensuuCount As Integer
        Dim ReceFlg As Boolean
        Dim SplitBuff() As String

        FullKensuuCount = 0
        TRezeDispNo = 0

        ReceFlg = False
        'オール取り込み

        For I = RezeptData_StartPosition To RezeptData_Length Step 1
            SplitBuff = Split(RezeptData(I), ",")

            ' Example: after an IR, RE numbers 1, 1, 2 count as 1 (new), skipped (repeat), 2
            ' (new), giving 2 claims for three RE lines.
            If SplitBuff(0) = "IR" Then
                TRezeDispNo = 0
            End If

            If SplitBuff(0) = "RE" Then
                ' ReceFlg is never set True in this loop. TRezeDispNo holds the previous RE
                ' number and is reset to 0 at each IR, so an RE repeating the previous number is
                ' not counted and every other RE is, matching how the parse merges them.
                If CInt(SplitBuff(1)) = TRezeDispNo Then
                    If ReceFlg = True Then
                        FullKensuuCount += 1
                    End If
                Else
                    FullKensuuCount += 1
                End If

                ReceFlg = False
                TRezeDispNo = CInt(SplitBuff(1))

            End If
        Next

        Dim DataPoint As Integer
        Dim KaikaiDispNo As Integer
        KaikaiDispNo = 0

        'ファイルクリア 
        If ReadMode = False Then
            DispRezeNo = 0

            ' ReDim with FullKensuuCount gives slots 0 to FullKensuuCount, one spare slot after
            ' the claims counted, as Form_Main's reader keeps (RInfo(RezeptMax_All) is a work slot).
            ReDim RInfo(FullKensuuCount)
            ReDim RezeptContents(UBound(RezeptData))

        Else
            DispRezeNo = UBound(RInfo) + 1 'レセプト表示用数字
            ' In append mode display numbering continues from the RIDispNo stored in the last
            ' existing slot instead of restarting at 1.
            KaikaiDispNo = RInfo(DispRezeNo - 1).RIDispNo
            ' Preserve keeps earlier claims, and the new slots sit after the old UBound, starting
            ' at DispRezeNo.
            ReDim Preserve RInfo(UBound(RInfo) + FullKensuuCount)
            ' RezeptContents is grown to match RezeptData so its indices stay aligned with the raw
            ' lines; earlier contents are kept.
            ReDim Preserve RezeptContents(UBound(RezeptData))

        End If

        ' DataPoint is the last slot that will receive a claim from this file, e.g. DispRezeNo 11
        ' with 3 claims gives slots 11 to 13.
        DataPoint = DispRezeNo + FullKensuuCount - 1
        ' InStrRev finds the last backslash at position p, and Mid takes the two characters at
        ' p+22 and p+23, i.e. the 22nd and 23rd characters of the file name.
        SeikyuTuki = Mid(RezeptUkePath(RezeptPathNo), InStrRev(RezeptUkePath(RezeptPathNo), "\") + 22, 2)
        ' Only the new claim slots are blanked; fields filled "only when empty" further down
        ' depend on starting from these values.
        For I = DispRezeNo To DataPoint Step 1

            '--------------------------------------------------------------
            'レセプト情報クリア
            '--------------------------------------------------------------
            RInfo(I).RSKarteNo = "" 'カルテNo
            RInfo(I).RSKarteNoSub = ""   'カルテNoサブ
            ' The placeholder string stays visible for any department field that no RE line
            ' overwrites, as with RSSinryoKa2 and RSSinryoKa3 for DPC claims.
            RInfo(I).RSSinryoKa1 = "････" '診療科
            RInfo(I).RSSinryoKa2 = "････" '診療科
            RInfo(I).RSSinryoKa3 = "････" '診療科

            RInfo(I).RSSyubetu = ""    '種別
            RInfo(I).RSHokenjya = ""   '保険者
            RInfo(I).RSHKigou = ""     '記号
            RInfo(I).RSHBango = ""     '番号
            RInfo(I).RSKHutanjya = ""  '公費負担者
            RInfo(I).RSJiyuu = ""      '事由
            RInfo(I).RSTokki = ""      '特記
            RInfo(I).RSSindangun = ""  '診断群コード
            RInfo(I).RSGenmen = ""     '減免区分
            RInfo(I).RSHyojyunHutan = ""  '標準負担額
            RInfo(I).RSDPCNyuinKubun = ""  '入院料加算等点数区分

            RInfo(I).RSKyuWari = "" '給割

            RInfo(I).RSSateiInfoNo = "" '査定情報有無
            RInfo(I).RSNameKana = "" '患者氏名全角カナ
            RInfo(I).RSKanjyaStatus = "" '続柄

            RInfo(I).RSEdaNo = "" '枝番　追加　2014/10/02
            RInfo(I).RSKJyukyuNo = "" '枝番　追加　2014/10/02

            RInfo(I).RINyuinDate = ""  '入院日付
            RInfo(I).RITaiinDate = ""  '退院日付

            RInfo(I).RSSpare1 = ""  '予備１
            RInfo(I).RSSpare2 = ""  '予備２
            RInfo(I).RSSpare3 = ""  '予備３


        Next
        'RezeptContentsのみNothingもありの初期化処理
        For I = RezeptData_StartPosition To RezeptData_Length Step 1
            RezeptContents(I) = ""
        Next I
        '--------------------------------------------------------------
        'レセプト情報作成
        '--------------------------------------------------------------
        DispRezeNo = DispRezeNo - 1

        Dim SplitBuff2() As String
        Dim TSeikyuTuki As Integer
        Dim TDispKaijo As Integer

        Dim TBirthday As String

        '★________________________________________________
        '　　　レセプト情報開始

        REcordCount = 0

        ' TBirthday is loaded from each RE's RISinryoDate, not from a birth date, and that value
        ' is handed to the age calculation and to every Get routine below.
        TBirthday = ""  '生年月日候補用
        For I = RezeptData_StartPosition To RezeptData_Length Step 1
            SplitBuff2 = Split(RezeptData(I), ",")


            'BASE情報の読込ルーチン

            'RERECD以外のとばし処理を使う場合はループ条件を作成する必要あり

            Try
                '汎用変数クリア
                RezeptExtra(0) = SplitBuff2(0)
                ' Every line starts with record type in slot 0 and slots 1 to 15 empty, so values
                ' from the previous line can't leak into this line's RezeptContents string.
                For RezeCmb_i As Integer = 1 To 15 Step 1
                    RezeptExtra(RezeCmb_i) = ""
                Next
                Select Case SplitBuff2(0) '必要な場合は頭に追加２０１６/３/２２

                    Case "IR"  'IRレコード処理 
                        ' When an IR carries a later month than any seen so far, the GO totals are
                        ' reset, so SeikyuKensu and SeikyuTensu end up summing only the GO records
                        ' read after the newest month's first IR.
                        If SeikyuNengetu < CInt(SEItoWA(SplitBuff2(7))) Then
                            SeikyuNengetu = SEItoWA(SplitBuff2(7))
                            '集計用変数クリア
                            SeikyuKensu = 0
                            SeikyuTensu = 0
                        End If

                        'IY + 総括用数値集計
                        TDispKaijo = SplitBuff2(1)
                        TSeikyuTuki = SEItoWA(SplitBuff2(7))

                        '診療機関情報作成
                        If KikanCode = "" Then
                            KenNo = SplitBuff2(2)
                            KikanCode = SplitBuff2(4)
                            KikanName = Trim(SplitBuff2(6))
                            KikanPhoneNo = Trim(SplitBuff2(9))
                        End If
                        ' Resetting REcordCount makes the first RE after each IR always open a new
                        ' slot, mirroring the TRezeDispNo reset in the counting pass.
                        REcordCount = 0


                    Case "RE"
                        'レセプト表示用番号格納開始
                        DispRezeNo = DispRezeNo + 1
                        If REcordCount <> CInt(SplitBuff2(1)) Then  'レセプト表示用番号　前後文字列該当せず

                            KaikaiDispNo = KaikaiDispNo + 1
                            REcordCount = SplitBuff2(1)   'レセプト表示用番号　文字列変更
                            ' RIRezeptDataRecNo records the RezeptData index of the first RE line
                            ' of the claim.
                            RInfo(DispRezeNo).RIRezeptDataRecNo = I '新規生成開始　RECD番号格納
                        Else   'レセプト表示用番号　前後文字列実質
                            DispRezeNo = DispRezeNo - 1
                        End If


                        'レセプト表示用番号格納終了
                        RInfo(DispRezeNo).RIDispNo = KaikaiDispNo  'レセプト表示用番号(画面表示用)起番号　開始

                        'レセプト番号格納開始
                        If IsNumeric(SplitBuff2(1)) = True Then
                            RInfo(DispRezeNo).RIRezeNo = SplitBuff2(1) 'レセプト番号(内部情報)
                        End If
                        'レセプト番号格納終了
                        RInfo(DispRezeNo).RIFileTanniRezeptNo = KaikaiDispNo 'ファイル単位のレセプト表示用番号
                        RInfo(DispRezeNo).RSKarteNoTrue = Trim(SplitBuff2(13)) '元々のカルテ番号

                        'カルテ番号枝番処理
                        Dim SplitKarteBuff() As String
                        ' KarteNoProcess's result is split on commas, and both parts 0 and 1 are
                        ' read; a result without a comma raises an index error that the Catch
                        ' reports.
                        SplitKarteBuff = Split(KarteNoProcess(SplitBuff2(13)), ",")
                        RInfo(DispRezeNo).RSKarteNo = SplitKarteBuff(0)    'カルテNo
                        RInfo(DispRezeNo).RSKarteNoSub = SplitKarteBuff(1)    'カルテNoサブ

                        RInfo(DispRezeNo).RSName = Trim(SplitBuff2(4))
                        RInfo(DispRezeNo).RISex = SplitBuff2(5)

                        ' A one-character field 18 marks the claim as type 3, whose later fields
                        ' sit at different positions. Otherwise the parity of the 4th character of
                        ' field 2 chooses 1 (even, e.g. "1112") or 2 (odd, e.g. "1127").
                        If Len(Trim(SplitBuff2(18))) = 1 Then
                            RInfo(DispRezeNo).RINyuGai = 3

                            ' RIDPCMeisai restarts at 0 on "1" and grows by one for each "2" or
                            ' "3" seen on merged RE lines of the same claim.
                            Select Case SplitBuff2(18)
                                Case "1"
                                    RInfo(DispRezeNo).RIDPCMeisai = 0
                                Case "2"
                                    RInfo(DispRezeNo).RIDPCMeisai = RInfo(DispRezeNo).RIDPCMeisai + 1
                                Case "3"
                                    RInfo(DispRezeNo).RIDPCMeisai = RInfo(DispRezeNo).RIDPCMeisai + 1
                            End Select

                        Else
                            If Mid(SplitBuff2(2), 4, 1) Mod 2 = 0 Then
                                RInfo(DispRezeNo).RINyuGai = 1

                            Else
                                RInfo(DispRezeNo).RINyuGai = 2

                            End If
                        End If

                        RInfo(DispRezeNo).RISeikyuDate = TSeikyuTuki

                        RInfo(DispRezeNo).RISinryoDate = SEItoWA(SplitBuff2(3))

                        '補助用変数
                        TBirthday = RInfo(DispRezeNo).RISinryoDate

                        RInfo(DispRezeNo).RIBirthday = SEItoWA(SplitBuff2(6))

                        If Trim(SplitBuff2(8)) <> "" Then

                            ' On a merged RE line a second admission date is appended after "･",
                            ' and RITaiinDate gets a matching "･" so the two lists keep the same
                            ' number of entries.
                            If RInfo(DispRezeNo).RINyuinDate = "" Then
                                RInfo(DispRezeNo).RINyuinDate = SEItoWA(SplitBuff2(8))
                            Else
                                RInfo(DispRezeNo).RINyuinDate = RInfo(DispRezeNo).RINyuinDate & "･" & SEItoWA(SplitBuff2(8))
                                RInfo(DispRezeNo).RITaiinDate = RInfo(DispRezeNo).RITaiinDate & "･"
                            End If

                        End If

                        Dim Split_Syinryou() As String
                        Dim Split_Birthday() As String
                        Split_Syinryou = Split(WarekiToSeireki(TBirthday), "/")
                        Split_Birthday = Split(WarekiToSeireki(RInfo(DispRezeNo).RIBirthday), "/")

                        '計算処理
                        If CInt(Split_Birthday(1)) > CInt(Split_Syinryou(1)) Then
                            RInfo(DispRezeNo).RIAge = Split_Syinryou(0) - CInt(Split_Birthday(0)) - 1
                        Else
                            RInfo(DispRezeNo).RIAge = Split_Syinryou(0) - CInt(Split_Birthday(0))
                        End If

                        RInfo(DispRezeNo).RISeikyuKikan = TDispKaijo

                        '↓横展開
                        If RInfo(DispRezeNo).RSTokki = "" Then
                            RInfo(DispRezeNo).RSTokki = Trim(SplitBuff2(11))    '特記事項
                        End If

                        ' RISeikyuKikan is IR field 1, and the rate below is worked out only when
                        ' it equals 2.
                        If RInfo(DispRezeNo).RISeikyuKikan = 2 Then
                            If SplitBuff2(7) <> "" Then
                                ' An explicit field 7 is divided by ten, e.g. "70" stores 7.
                                RInfo(DispRezeNo).RSKyuWari = CInt(SplitBuff2(7)) / 10 '率で格納
                            Else
                                ' With no field 7 the rate is picked from the 4th character of
                                ' field 2, and for "7" or "8" also from its 2nd character and
                                ' RSTokki. Example: field 2 "1318" with RSTokki holding "42" gives
                                ' "8", without any of 41 to 44 it gives "9".
                                If RInfo(DispRezeNo).RISinryoDate >= 50510 Then  '28年度以後対応
                                    Select Case Mid(SplitBuff2(2), 4, 1)
                                        Case "7", "8"         '国健
                                            ' 75、70   1・2種 減額7
                                            ' 79、77   一般
                                            If Mid(SplitBuff2(2), 2, 1) = "3" Then
                                                If InStr(RInfo(DispRezeNo).RSTokki, "41") >= 1 Or _
                                                InStr(RInfo(DispRezeNo).RSTokki, "42") >= 1 Or _
                                                InStr(RInfo(DispRezeNo).RSTokki, "43") >= 1 Or _
                                                InStr(RInfo(DispRezeNo).RSTokki, "44") >= 1 Then
                                                    ' 18、38 一般 減額 7
                                                    RInfo(DispRezeNo).RSKyuWari = "8"
                                                Else
                                                    ' 19、39 後期 （一般のみ）
                                                    RInfo(DispRezeNo).RSKyuWari = "9"
                                                End If
                                            Else
                                                'その他の後期
                                                'その他の減額
                                                RInfo(DispRezeNo).RSKyuWari = "8"
                                            End If
                                        Case "9", "0"         '後健
                                            ' 90 1・2種 減額7
                                            ' 97 一般
                                            RInfo(DispRezeNo).RSKyuWari = "7"
                                        Case "3", "4"         '国保
                                            ' 32 1・2種 減額8
                                            ' 30 一般
                                            RInfo(DispRezeNo).RSKyuWari = "8"
                                        Case Else
                                            ' その他の場合は不明（全額なし）
                                            RInfo(DispRezeNo).RSKyuWari = "7"
                                    End Select
                                Else
                                    ' Below the 50510 threshold the same table applies, except
                                    ' that RSTokki is not consulted when the 2nd character is "3".
                                    Select Case Mid(SplitBuff2(2), 4, 1)
                                        Case "7", "8"         '国健
                                            ' 79、77   一般
                                            If Mid(SplitBuff2(2), 2, 1) = "3" Then
                                                ' 19、39 後期 （一般のみ）
                                                RInfo(DispRezeNo).RSKyuWari = "9"
                                            Else
                                                'その他の後期
                                                'その他の減額
                                                RInfo(DispRezeNo).RSKyuWari = "8"
                                            End If

                                        Case "9", "0"         '後健
                                            ' 90 1・2種 減額7
                                            ' 97 一般
                                            RInfo(DispRezeNo).RSKyuWari = "7"
                                        Case "3", "4"         '国保
                                            ' 32 1・2種 減額8
                                            ' 30 一般
                                            RInfo(DispRezeNo).RSKyuWari = "8"
                                        Case Else
                                            ' その他の場合は不明（全額なし）
                                            RInfo(DispRezeNo).RSKyuWari = "7"
                                    End Select

                                End If

                            End If
                        End If


                        ' Type-3 claims take a single department string from fields 23 to 27, and
                        ' other claims fill three strings from fields 21 to 35, each joined with
                        ' "･".
                        If RInfo(DispRezeNo).RINyuGai = 3 Then

                            '　DPCは項目の位置が違う
                            RInfo(DispRezeNo).RSSinryoKa1 = SplitBuff2(23) & "･" & SplitBuff2(24) & "･" & SplitBuff2(25) & "･" & SplitBuff2(26) & "･" & SplitBuff2(27)

                        Else

                            RInfo(DispRezeNo).RSSinryoKa1 = SplitBuff2(21) & "･" & SplitBuff2(22) & "･" & SplitBuff2(23) & "･" & SplitBuff2(24) & "･" & SplitBuff2(25)
                            RInfo(DispRezeNo).RSSinryoKa2 = SplitBuff2(26) & "･" & SplitBuff2(27) & "･" & SplitBuff2(28) & "･" & SplitBuff2(29) & "･" & SplitBuff2(30)
                            RInfo(DispRezeNo).RSSinryoKa3 = SplitBuff2(31) & "･" & SplitBuff2(32) & "･" & SplitBuff2(33) & "･" & SplitBuff2(34) & "･" & SplitBuff2(35)

                        End If

                        If RInfo(DispRezeNo).RSSyubetu = "" Then
                            RInfo(DispRezeNo).RSSyubetu = Trim(SplitBuff2(2))
                        End If

                        If RInfo(DispRezeNo).RSHyojyunHutan = "" Then
                            RInfo(DispRezeNo).RSHyojyunHutan = Trim(SplitBuff2(10))  '標準負担額
                        End If

                        If RInfo(DispRezeNo).RINyuGai = 3 Then  '2016/02/29 入院外とDPCの取得箇所が異なっている
                            RInfo(DispRezeNo).RSHenreiSeikyuSearchNo = Trim(SplitBuff2(20))   '返戻再請求検索番号
                        Else
                            RInfo(DispRezeNo).RSHenreiSeikyuSearchNo = Trim(SplitBuff2(18))   '2016/02/29 返戻再請求検索番号を取り込む 修正 
                        End If

                        '病床取得処理
                        If IsNumeric(SplitBuff2(12)) = True Then
                            RInfo(DispRezeNo).RIByosyoSuu = SplitBuff2(12) '食事並びに居住に要する標準負担額算定日数
                        End If

                        '１０の位に数値が入っているものは取得できているものとする
                        '総括に記録表示している病床数を取得
                        If Trim(SplitBuff2(12)) <> "" And SeikyuNengetu = RInfo(DispRezeNo).RISeikyuDate Then
                            KikanByosyo = CInt(SplitBuff2(12)) '食事並びに居住に要する標準負担額算定日数
                        End If

                        ' Claims whose service date is below 43004 keep the blank kana name and
                        ' relation from the clearing loop.
                        If RInfo(DispRezeNo).RISinryoDate >= 43004 Then  '2015/07/01

                            If RInfo(DispRezeNo).RINyuGai <> 3 Then

                                ' Type-3 claims keep these two values at fields 28 and 29 instead
                                ' of 36 and 37.
                                RInfo(DispRezeNo).RSNameKana = SplitBuff2(36) '患者氏名全角カナ　Extra38
                                RInfo(DispRezeNo).RSKanjyaStatus = SplitBuff2(37) '続柄 Extra39

                            Else
                                RInfo(DispRezeNo).RSNameKana = SplitBuff2(28) '患者氏名全角カナ　Extra38
                                RInfo(DispRezeNo).RSKanjyaStatus = SplitBuff2(29) '続柄 Extra39

                            End If

                        End If

                    Case "HO"
                        RInfo(DispRezeNo).RSHokenjya = SplitBuff2(1)	       '保険者
                        RInfo(DispRezeNo).RSHKigou = SplitBuff2(2)	       '記号
                        RInfo(DispRezeNo).RSHBango = SplitBuff2(3)	       '番号

                        RInfo(DispRezeNo).RIHDay = SplitBuff2(4)	       '本人区分
                        ' The rate from the first HO line with a numeric field 5 stands, since
                        ' later ones are ignored once RIHTen is non-zero.
                        If RInfo(DispRezeNo).RIHTen = 0 And IsNumeric(SplitBuff2(5)) = True Then
                            RInfo(DispRezeNo).RIHTen = SplitBuff2(5)		   '本人給付割合
                        End If

                        RInfo(DispRezeNo).RSJiyuu = SplitBuff2(9)	       '保険者事由
                        RInfo(DispRezeNo).RSGenmen = SplitBuff2(12)	       '減免区分

                    Case "KO"
                        'この場合はとりあえず上書き
                        If RInfo(DispRezeNo).RSKHutanjya = "" Then
                            ' A second KO line for the same claim appends its numbers after "･"
                            ' instead of replacing the first.
                            RInfo(DispRezeNo).RSKHutanjya = SplitBuff2(1)      '公費負担者番号
                            RInfo(DispRezeNo).RSKJyukyuNo = SplitBuff2(2)      '公費負担者番号
                        Else
                            RInfo(DispRezeNo).RSKHutanjya = RInfo(DispRezeNo).RSKHutanjya & "･" & SplitBuff2(1)  '公費負担者番号
                            RInfo(DispRezeNo).RSKJyukyuNo = RInfo(DispRezeNo).RSKJyukyuNo & "･" & SplitBuff2(2)      '公費負担者番号
                        End If

                        '社保・国保の場合に合算する処理　2016/03/20

                        '情報取り込みされていない場合は処理を行う
                        If RInfo(DispRezeNo).RSHokenjya = "" Then
                            'もし、なにものっていな状態だったらRInfo(DispRezeNo).RSHokenjya = "" のままになる為
                            RInfo(DispRezeNo).RIHDay = RInfo(DispRezeNo).RIHDay + CInt(SplitBuff2(4)) '本人区分

                            ' Only claims without a HO payer reach here; the first numeric field 5
                            ' is stored, and later KO lines add theirs onto RIHTen.
                            If RInfo(DispRezeNo).RIHTen = 0 And IsNumeric(SplitBuff2(5)) = True Then
                                RInfo(DispRezeNo).RIHTen = SplitBuff2(5)	 '本人給付割合
                            Else
                                If RInfo(DispRezeNo).RSHokenjya = "" And IsNumeric(SplitBuff2(5)) = True Then '高額対象額
                                    RInfo(DispRezeNo).RIHTen = RInfo(DispRezeNo).RIHTen + CInt(SplitBuff2(5))
                                End If
                            End If

                        Else
                               'すでに取り込まれていればなにもしない
                        End If

                    Case "SN"
                        RInfo(DispRezeNo).RSEdaNo = SplitBuff2(6) '枝番　追加　2014/10/02
                    Case "BU"
                        '部位 SN
                        RInfo(DispRezeNo).RSSindangun = StrConv(SplitBuff2(1), vbLowerCase)  '診断群コード 2016/03/28

                        '入院情報 BUの際に指定 
                        GetBU(RInfo(DispRezeNo).RSSindangun, TBirthday, I)

                        ' As on RE lines, further BU lines append their admission and discharge
                        ' dates after "･", keeping both lists aligned.
                        If RInfo(DispRezeNo).RINyuinDate = "" Then
                            RInfo(DispRezeNo).RINyuinDate = SEItoWA(SplitBuff2(2)) '入院日付
                            RInfo(DispRezeNo).RITaiinDate = SEItoWA(SplitBuff2(3)) '退院日付
                        Else
                            RInfo(DispRezeNo).RINyuinDate = RInfo(DispRezeNo).RINyuinDate & "･" & SEItoWA(SplitBuff2(2)) '入院日付
                            RInfo(DispRezeNo).RITaiinDate = RInfo(DispRezeNo).RITaiinDate & "･" & SEItoWA(SplitBuff2(3)) '退院日付
                        End If

                    Case "SB"
                        '症病 SB
                        If SplitBuff2(1) = "0000999" Then
                            ' For this code the line's own fields fill extra slots 1 to 3 directly
                            ' instead of calling GetSY; SB takes its field 3 here, SY its field 5.
                            RezeptExtra(1) = SplitBuff2(1)
                            RezeptExtra(2) = "1" '継続
                            RezeptExtra(3) = SplitBuff2(3)
                        Else
                            GetSY(SplitBuff2(1), SplitBuff2(2), Replace(WarekiToSeireki(TBirthday), "/", ""), I)
                        End If


                    Case "SK"
                        '傷病手当金 SK 2016/08/05
                        If SplitBuff2(1) <> "" Then
                            GetSK(CStr(SEItoWA(SplitBuff2(3))), Replace(WarekiToSeireki(TBirthday), "/", ""), I)
                        End If

                    Case "SY"
                        '症病 SY
                        If SplitBuff2(1) = "0000999" Then
                            RezeptExtra(1) = SplitBuff2(1)
                            RezeptExtra(2) = "1" '継続
                            RezeptExtra(3) = SplitBuff2(5)
                        Else
                            GetSY(SplitBuff2(1), SplitBuff2(4), Replace(WarekiToSeireki(TBirthday), "/", ""), I)
                        End If

                    Case "SI"
                        '再診 SI
                        GetSI(SplitBuff2(3), Replace(WarekiToSeireki(TBirthday), "/", ""), I)

                    Case "IY"
                        '医薬品 IY
                        GetIY(SplitBuff2(3), Replace(WarekiToSeireki(TBirthday), "/", ""), I)

                    Case "TO"
                        '特定器材 TO
                        GetTO(SplitBuff2(3), Replace(WarekiToSeireki(TBirthday), "/", ""), I)

                    Case "CO"
                        'コメント CO
                        GetCO(SplitBuff2(3), SplitBuff2(4), Replace(WarekiToSeireki(TBirthday), "/", ""), I)

                    Case "SJ"
                        '処置情報　SJ
                        RInfo(DispRezeNo).RISyoki = 1 'Extra38
                        '２１/０１/１６確認、DPCの場合でも、DPCデータ全てが表示されており
                        '別には何もしていない　　2016/02/29

                    Case "CD"
                        'コメント CD
                        GetCD(SplitBuff2(5), Replace(WarekiToSeireki(TBirthday), "/", ""), I)

                    Case "KK"  'DPC情報の入院料加算等点数区分
                        RInfo(DispRezeNo).RSDPCNyuinKubun = SplitBuff2(3)

                    ' GO totals accumulate across every file read until a later IR month resets
                    ' them; non-numeric fields are skipped rather than raising.
                    Case "GO" '合計レコード
                        '件数を表示するための補助的な加算処理
                        '20140912
                        If IsNumeric(SplitBuff2(1)) = True Then
                            SeikyuKensu = SeikyuKensu + CInt(SplitBuff2(1))
                        End If
                        '件数を表示するための補助的な加算処理
                        If IsNumeric(SplitBuff2(2)) = True Then
                            '20140912
                            SeikyuTensu = SeikyuTensu + CInt(SplitBuff2(2)) '点数
                        End If
                End Select

                '元なしがある場合があるため、この処理は入れない

                RezeptContents(I) = RezeptExtra(0)

                ' RezeptContents(I) gets record type plus 15 extras joined by commas, e.g. an IR
                ' line gives "IR" followed by 15 commas and no values.
                For RezeCmb_i As Integer = 1 To 15 Step 1
                    RezeptContents(I) = RezeptContents(I) & "," & RezeptExtra(RezeCmb_i)
                Next

            Catch ex As Exception
                ' DispRezeNo is -1 until the first RE of a fresh read, so a failure before that
                ' is reported without claim details. After a caught failure RezeptContents(I) stays ""
                ' and the loop goes on with the next line.
                If DispRezeNo >= 0 Then
                    MsgBox("以下のレコード解析中にエラーが発生しました。" & vbCrLf & "診療年月：" & Nengappi(RInfo(DispRezeNo).RISeikyuDate, 0) & vbCrLf & "カルテ番号：" & RInfo(DispRezeNo).RSKarteNo & vbCrLf & "氏名：" & RInfo(DispRezeNo).RSName & vbCrLf & RezeptData(I) & vbCrLf & vbCrLf & ex.Message, MsgBoxStyle.OkOnly, "レセプトファイル読込解析")
                Else
                    MsgBox("以下のレコード解析中にエラーが発生しました。" & vbCrLf & RezeptData(I) & vbCrLf & vbCrLf & ex.Message, MsgBoxStyle.OkOnly, "レセプトファイル読込解析")
                End If

            End Try
            '　　　レセプト情報終了
            '★________________________________________________

            '★________________________________________________
            '手動保留設定項目を取得するルーチンを作成する
            '★________________________________________________
        Next I

    End Sub

End Module
