Partial Module Module_Code

    'レセプトレコード取得
    Function RezeptRecStEd(ByVal RezeNo As Integer, ByVal MeiNo As Integer, ByVal GetStyle As Integer)
        'レセプトファイルがまだ読み込まれていない場合

        If RezeptMax = 0 Then
            ' With no receipt file loaded (RezeptMax is 0), the user is warned and "0,0" is
            ' returned. Callers that split on the comma still get two numeric fields.
            MsgBox("レセプトファイルが読み込まれていません。", MsgBoxStyle.OkOnly, "レセプトレコード取得処理")
            Return "0" & "," & "0"
        End If

        ' Both branches produce the text "start,end" of record indexes into RezeptData and
        ' RezeptContents, which are indexed in step.
        Dim RezeptStart As Integer, EndRecord As Integer
        Dim Rec1 As String, Rec2 As String, Rec1s() As String, Rec2s() As String

        ' RInfo gives the index of the receipt's first record. Both branches measure forward from
        ' it.
        RezeptStart = RInfo(RezeNo).RIRezeptDataRecNo
        If GetStyle = 0 Then
            '一括診療行為
            Rec1 = RezeptData(RezeptStart)
            ' Field 1 of the start record is the value that each later RE record is compared
            ' against in the scan below.
            Rec1s = Split(Rec1, ",")

            ' The scan begins one past the start record, so the start record is never tested as a
            ' stopping point.
            EndRecord = RezeptStart + 1

            Dim HanteiCounter As Boolean = False

            ' Non-RE/GO records are stepped over. The scan stops at GO, or at an RE whose second
            ' field differs from the start record's. EndRecord is left on that stopping record.
            While HanteiCounter = False

                Rec2 = RezeptData(EndRecord)
                Rec2s = Split(Rec2, ",")


                ' The type comes from the first two characters of RezeptContents, while the
                ' compared field comes from RezeptData. Example: start RE with field "5", then SI,
                ' SI, RE "5", IY, RE "6". The scan passes the matching RE and stops with EndRecord
                ' on the RE "6". The data needs a GO or a differing RE after the start, as nothing
                ' else bounds the index.
                If Mid(RezeptContents(EndRecord), 1, 2) <> "RE" And Mid(RezeptContents(EndRecord), 1, 2) <> "GO" Then
                    EndRecord = EndRecord + 1
                ElseIf Mid(RezeptContents(EndRecord), 1, 2) = "GO" Then
                    HanteiCounter = True
                ElseIf Rec1s(1) <> Rec2s(1) Then
                    HanteiCounter = True
                Else
                    EndRecord = EndRecord + 1
                End If
            End While
            If Mid(RezeptContents(EndRecord), 1, 2) = "RE" And Mid(RezeptContents(EndRecord), 1, 2) = "GO" Then
                EndRecord = EndRecord - 1
            End If

        Else
            '一括属性情報
            If RInfo(RezeNo).RINyuGai = 3 Then
                ' When RINyuGai is 3, MeiNo picks which later RE record starts the range. Example:
                ' MeiNo 2 with RE records at start+3 and start+7 moves RezeptStart to start+7. A
                ' MeiNo of 0 or less keeps the receipt's first record.
                If MeiNo >= 1 Then
                    Dim tempCount As Integer = MeiNo
                    Do Until tempCount = 0
                        RezeptStart = RezeptStart + 1
                        If Mid(RezeptContents(RezeptStart), 1, 2) = "RE" Then tempCount = tempCount - 1
                    Loop
                End If
            End If

            ' The end search starts after the start record, so a start that is itself RE does not
            ' end the range at once. Example: start 10 with the next RE at 14 yields "10,14", and
            ' 14 is the RE record itself.
            EndRecord = RezeptStart + 1
            ' The attribute range ends at the first RE or GO after the start.
            While Mid(RezeptContents(EndRecord), 1, 2) <> "RE" And Mid(RezeptContents(EndRecord), 1, 2) <> "GO"
                EndRecord = EndRecord + 1
            End While
            If Mid(RezeptContents(EndRecord), 1, 2) = "RE" And Mid(RezeptContents(EndRecord), 1, 2) = "GO" Then
                EndRecord = EndRecord - 1
            End If
        End If

        ' Assigning to the function name sets the return value, so both branches and the early
        ' return give comma-joined text.
        RezeptRecStEd = RezeptStart & "," & EndRecord

    End Function
    ''' <summary>
    ''' Chooses the master by the first character of the code: "1" fills tag SI from MstSD, "6"
    ''' fills IY from MstYD, "7" fills TO from MstTD. Any other first character leaves RezeptExtra
    ''' untouched.
    ''' </summary>
    Private Sub GetCD(ByVal RezeCode As String, ByVal NenGetu As String, ByVal RecNo As Integer)
        '診療行為の種類を調査
        Select Case Mid(RezeCode, 1, 1)
            Case "1"
                '内容の表示
                Dim SRec() As String
                ' The lookup returns "index,value". An index of 999999999 means not found. Slot 3
                ' is filled even then.
                SRec = Split(GetMstSRecNo(RezeCode, NenGetu), ",")
                ' The index text is converted to Integer implicitly, so the lookup's first field
                ' must be numeric. For example "123" reads MstSD(123).
                Dim RecSoeji As Integer = SRec(0)


                ' Slots 1 and 2 hold the code and a fixed type tag. Slots 4 onward come from the
                ' master row.
                RezeptExtra(1) = RezeCode
                RezeptExtra(2) = "SI"
                RezeptExtra(3) = SRec(1)
                If RecSoeji <> 999999999 Then
                    RezeptExtra(4) = MstSD(RecSoeji).SName
                    RezeptExtra(5) = MstSD(RecSoeji).SNameKana
                    RezeptExtra(6) = MstSD(RecSoeji).SKikakuName
                    RezeptExtra(7) = MstSD(RecSoeji).STen
                    RezeptExtra(8) = MstSD(RecSoeji).STenSikibetu
                    RezeptExtra(9) = MstSD(RecSoeji).SCodeNo
                Else

                    ' An unknown code only sets a fixed placeholder name and kana in slots 4 and
                    ' 5.
                    RezeptExtra(4) = "【コード不明のため表示できません】"
                    RezeptExtra(5) = "ｺｰﾄﾞﾌﾒｲ"

                End If
            Case "6"
                '内容の表示
                Dim ARec() As String
                ' Follows the same pattern as case "1", against MstYD. It fills slots 4 to 8.
                ARec = Split(GetMstYRecNo(RezeCode, NenGetu), ",")
                Dim RecSoeji As Integer = ARec(0)


                RezeptExtra(1) = RezeCode
                RezeptExtra(2) = "IY"
                RezeptExtra(3) = ARec(1)

                If RecSoeji <> 999999999 Then
                    RezeptExtra(4) = MstYD(RecSoeji).YName
                    RezeptExtra(5) = MstYD(RecSoeji).YNameKana
                    RezeptExtra(6) = MstYD(RecSoeji).YTanni
                    RezeptExtra(7) = MstYD(RecSoeji).YKin
                    RezeptExtra(8) = MstYD(RecSoeji).YKinSyu
                Else

                    RezeptExtra(4) = "【コード不明のため表示できません】"
                    RezeptExtra(5) = "ｺｰﾄﾞﾌﾒｲ"

                End If
            Case "7"
                '内容の表示
                Dim TRec() As String
                ' Follows the same pattern against MstTD. Slot 9 takes TKokujiNo.
                TRec = Split(GetMstTRecNo(RezeCode, NenGetu), ",")
                Dim RecSoeji As Integer = TRec(0)

                RezeptExtra(1) = RezeCode
                RezeptExtra(2) = "TO"

                RezeptExtra(3) = TRec(1)

                If RecSoeji <> 999999999 Then
                    RezeptExtra(4) = MstTD(RecSoeji).TName
                    RezeptExtra(5) = MstTD(RecSoeji).TNameKana
                    RezeptExtra(6) = MstTD(RecSoeji).TTanni
                    RezeptExtra(7) = MstTD(RecSoeji).TKin
                    RezeptExtra(8) = MstTD(RecSoeji).TKinSyu
                    RezeptExtra(9) = MstTD(RecSoeji).TKokujiNo
                Else

                    RezeptExtra(4) = "【コード不明のため表示できません】"
                    RezeptExtra(5) = "ｺｰﾄﾞﾌﾒｲ"

                End If
        End Select
    End Sub

    ''' <summary>
    ''' Copies the three comma fields of GetBunruiKubun into slots 2 to 4: the group description,
    ''' then the two hyphen-joined number triples.
    ''' </summary>
    Private Sub GetBU(ByVal RezeCode As String, ByVal NenGetu As String, ByVal RecNo As Integer)
        ' This must run before the lookup so the group tables match the treatment month.
        DPCMasterCheck(NenGetu)
        Dim B() As String
        B = Split(GetBunruiKubun(RezeCode), ",")
        RezeptExtra(1) = RezeCode
        RezeptExtra(2) = B(0)
        RezeptExtra(3) = B(1)
        RezeptExtra(4) = B(2)
    End Sub

    Public Sub DPCMasterCheck(ByVal NenGetu As String)
        Dim tempMasterStr As String

        ' CInt raises an exception on non-numeric text, so NenGetu must contain digits only.
        Dim num_NenGetu As Integer = CInt(NenGetu)

        '2026年6月以降の請求は未対応（令和６年度改定版を使用）
        If num_NenGetu >= 50806 AndAlso num_NenGetu <= 59999 Then
            tempMasterStr = "2024"
            MsgBox("令和８年６月以降の診療年月には未対応です。詳しくはホームページをご確認ください。" & vbCrLf & _
                   "令和６年度改定版のＤＰＣマスタを読み込みます。" _
                   , MsgBoxStyle.OkOnly, "ＤＰＣマスタ")
            '2024年6月以降の請求に対応
        ElseIf num_NenGetu >= 50606 AndAlso num_NenGetu <= 50805 Then
            tempMasterStr = "2024"
            '2022年4月以降の請求に対応
        ElseIf num_NenGetu >= 50404 AndAlso num_NenGetu <= 50605 Then
            tempMasterStr = "2022"
            '2020年4月以降の請求に対応
        ElseIf num_NenGetu >= 50204 AndAlso num_NenGetu <= 50403 Then
            tempMasterStr = "2020"
            '2018年4月以降の請求に対応
        ElseIf num_NenGetu >= 43004 AndAlso num_NenGetu <= 50203 Then
            tempMasterStr = "2018"
            '2016年4月以降の請求に対応
        ElseIf num_NenGetu >= 42804 AndAlso num_NenGetu <= 43003 Then
            tempMasterStr = "2016"
            '2014年4月以降の請求に対応
        ElseIf num_NenGetu >= 42604 AndAlso num_NenGetu <= 42803 Then
            tempMasterStr = "2014"
            '2012年4月以降の請求に対応
        ElseIf num_NenGetu >= 42404 AndAlso num_NenGetu <= 42603 Then
            tempMasterStr = "2012"
        Else
            ' Any value outside every range, whether below or above them, falls back to the 2012
            ' edition with a warning.
            tempMasterStr = "2012"
            MsgBox("平成２４年３月以前の診療年月には未対応です。詳しくはホームページをご確認ください。" & vbCrLf & _
                   "平成２４年改定版のＤＰＣマスタを読み込みます。" _
                   , MsgBoxStyle.OkOnly, "ＤＰＣマスタ")
        End If

        ' The master is reloaded only when the edition changes, so consecutive claims from the
        ' same period skip the dialog.
        If UseDPCMaster = tempMasterStr Then Exit Sub


        ' UseDPCMaster and ReadMasterRezeptFlag are set before the form opens. ShowDialog blocks
        ' until the form closes, so this method returns only after the form has finished.
        UseDPCMaster = tempMasterStr

        Dim f As New Form_ReadRezeptAndMaster
        ReadMasterRezeptFlag = 1
        f.ShowDialog()

    End Sub
    ''' <summary>
    ''' Returns "name,a-b-c,d-e-f". Callers split on commas, so the name must contain none. When no
    ''' group matches, both numbers are 0-0-0.
    ''' </summary>
    Public Function GetBunruiKubun(ByVal RezeCode As String) As String
        ' Both step sizes are 1, so every row is visited in order.
        Const PLUSA = 1
        Const PLUSB = 1
        ' 病名マスタの傷病名コード上6桁だけ使用する。
        Dim HyomojoCode As String
        ' Only the first six characters are compared with column 2. A shorter code makes Mid
        ' return just the characters that exist.
        HyomojoCode = Mid(RezeCode, 1, 6)

        '添字を各々の配列の要素の最初の位置に設定
        Dim CounterIntA As Integer = 0
        ' CounterIntB is set only here, so a later x-row match resumes the name-table scan where
        ' the previous one stopped.
        Dim CounterIntB As Integer = 0

        Dim CheckBoolA As Boolean = False
        Dim CheckBoolB As Boolean = False

        Dim BunsekiResult As String = ""
        Dim MstRecNo As String = "0-0-0"
        Dim MstRecNo2 As String = "0-0-0"

        ' Scans MstDPCDataA by its second dimension, one row per index. Column 2 holds the disease
        ' key, column 3 the full code, column 4 the name, columns 5 to 9 the details and columns
        ' 10 to 15 the numbers.
        While CheckBoolB = False And CounterIntA <= UBound(MstDPCDataA, 2)
            If MstDPCDataA(2, CounterIntA) = Mid(HyomojoCode, 1, 6) Then
                '"DPC病名マスタと完全一致があった場合の処理"
                CheckBoolA = True
            ElseIf Mid(MstDPCDataA(2, CounterIntA), 1, 5) = Mid(HyomojoCode, 1, 5) And Mid(MstDPCDataA(2, CounterIntA), 6, 1) = "x" Then
                '"DPC病名マスタのXの部分と重複していた場合の処理"　見つかるまで
                While CheckBoolA = False And CounterIntB <= UBound(MstDPCDataB, 2)
                    ' On a name-table hit, the description takes the column 4 name plus the
                    ' matched name. The sixth character of RezeCode becomes "x" so the column 3
                    ' search below can match. Example: "ABCDE7" becomes "ABCDEx". Mid(RezeCode, 7,
                    ' 8) keeps at most eight trailing characters.
                    If MstDPCDataB(0, CounterIntB) = HyomojoCode Then
                        'DPC名称マスタと一致があった場合の処理
                        'その名称と病名マスタに追加で書く
                        BunsekiResult = MstDPCDataA(4, CounterIntA) & "　" & MstDPCDataB(1, CounterIntB)
                        'コードの該当部分を「x」に置き換える
                        RezeCode = Mid(RezeCode, 1, 5) & "x" & Mid(RezeCode, 7, 8)
                        CheckBoolA = True
                    End If
                    ' The counter also advances after a hit, so CounterIntB ends one past the
                    ' matched row.
                    CounterIntB = CounterIntB + PLUSB
                End While
            End If
            '一致するまで比較を行う

            If CheckBoolA = True Then
                ' This search continues forward from the row where the disease matched. It never
                ' rescans earlier rows.
                While CheckBoolB = False And CounterIntA <= UBound(MstDPCDataA, 2)
                    ' Column 3 is compared with the whole RezeCode, including any "x"
                    ' substitution, not only its first six characters.
                    If MstDPCDataA(3, CounterIntA) = RezeCode Then
                        ' A description already built from the name table is kept. Otherwise the
                        ' row's column 4 name starts it.
                        If BunsekiResult = "" Then BunsekiResult = MstDPCDataA(4, CounterIntA)
                        ' The bare values "あり" and "なし" get the "手術" prefix so they read as
                        ' surgery yes or no. Any other value is appended as it is.
                        If MstDPCDataA(5, CounterIntA) = "あり" Or MstDPCDataA(5, CounterIntA) = "なし" Then
                            BunsekiResult = BunsekiResult & "　" & "手術" & MstDPCDataA(5, CounterIntA)
                        Else
                            BunsekiResult = BunsekiResult & "　" & MstDPCDataA(5, CounterIntA)
                        End If
                        If MstDPCDataA(6, CounterIntA) <> "" Then BunsekiResult = BunsekiResult & "　" & "手術・処置等１" & "　" & MstDPCDataA(6, CounterIntA)
                        If MstDPCDataA(7, CounterIntA) <> "" Then BunsekiResult = BunsekiResult & "　" & "手術・処置等２" & "　" & MstDPCDataA(7, CounterIntA)
                        If MstDPCDataA(8, CounterIntA) <> "" Then BunsekiResult = BunsekiResult & "　" & "副傷病" & "　" & MstDPCDataA(8, CounterIntA)
                        If MstDPCDataA(9, CounterIntA) <> "" Then BunsekiResult = BunsekiResult & "　" & "重症度等" & "　" & MstDPCDataA(9, CounterIntA)

                        '2018年度以降のマスタの場合
                        If UseDPCMaster >= "2018" Then
                            ' The number columns are laid out differently by edition. From 2018
                            ' the triples are columns 10 to 12 and 13 to 15. Earlier editions use
                            ' 10, 11, 15 and 12 to 14.
                            MstRecNo = MstDPCDataA(10, CounterIntA) & "-" & MstDPCDataA(11, CounterIntA) & "-" & MstDPCDataA(12, CounterIntA)
                            MstRecNo2 = MstDPCDataA(13, CounterIntA) & "-" & MstDPCDataA(14, CounterIntA) & "-" & MstDPCDataA(15, CounterIntA)
                            '2016,2014,2012の場合
                        Else
                            MstRecNo = MstDPCDataA(10, CounterIntA) & "-" & MstDPCDataA(11, CounterIntA) & "-" & MstDPCDataA(15, CounterIntA)
                            MstRecNo2 = MstDPCDataA(12, CounterIntA) & "-" & MstDPCDataA(13, CounterIntA) & "-" & MstDPCDataA(14, CounterIntA)
                        End If

                        ' Setting CheckBoolB ends both the inner and the outer loops.
                        CheckBoolB = True
                    End If
                    CounterIntA = CounterIntA + PLUSA
                End While
            End If

            CounterIntA = CounterIntA + PLUSA
        End While

        ' A match returns "description,triple,triple", which GetBU splits into exactly three
        ' fields.
        If BunsekiResult <> "" Then Return BunsekiResult & "," & MstRecNo & "," & MstRecNo2

        Return "一致する診断群分類が見つかりません,0-0-0,0-0-0"

    End Function
    ''' <summary>
    ''' Looks the code up in MstSD first, then falls back to MstKD. Slot 2 takes the first lookup's
    ''' second field, and a MstKD hit replaces it with that lookup's own.
    ''' </summary>
    Private Sub GetSK(ByVal RezeCode As String, ByVal NenGetu As String, ByVal RecNo As Integer)
        Dim SRec() As String
        SRec = Split(GetMstSRecNo(RezeCode, NenGetu), ",")
        Dim RecSoeji As Integer = SRec(0)


        RezeptExtra(1) = RezeCode
        RezeptExtra(2) = SRec(1)
        If RecSoeji <> 999999999 Then
            RezeptExtra(3) = MstSD(RecSoeji).SName
            RezeptExtra(4) = MstSD(RecSoeji).SNameKana
        Else    '診療行為マスタにない場合は特定器材マスタを調べる

            Dim KRec() As String
            KRec = Split(GetMstKRecNo(RezeCode, NenGetu), ",")
            ' RecSoeji is reused for the MstKD index, so the same not-found value decides the
            ' second branch.
            RecSoeji = KRec(0)

            If RecSoeji <> 999999999 Then
                RezeptExtra(2) = KRec(1)
                RezeptExtra(3) = MstKD(RecSoeji).KName
                RezeptExtra(4) = MstKD(RecSoeji).KNameKana
            Else
                RezeptExtra(3) = "【コード不明のため表示できません】"
                RezeptExtra(4) = "ｺｰﾄﾞﾌﾒｲ"
            End If

        End If
    End Sub
    ''' <summary>
    ''' The comment lookup returns "code,name,third". Slot 2 always takes the third field, whether
    ''' or not the code was found.
    ''' </summary>
    Private Sub GetCO(ByVal RezeCode As String, ByVal CommentStr As String, ByVal NenGetu As String, ByVal RecNo As Integer)
        Dim C() As String
        C = Split(GetCommentName(RezeCode, CommentStr, NenGetu), ",")

        Dim CommentCode As String = C(0)
        Dim CommentName As String = C(1)

        RezeptExtra(1) = RezeCode
        RezeptExtra(2) = C(2)

        ' The sentinel is compared as text here because the lookup result is not converted to a
        ' number.
        If CommentCode <> "999999999" Then
            RezeptExtra(3) = CommentCode
            RezeptExtra(4) = CommentName
        Else
            RezeptExtra(3) = "【コード不明のため表示できません】"
            RezeptExtra(4) = "ｺｰﾄﾞﾌﾒｲ"
        End If
    End Sub

End Module
