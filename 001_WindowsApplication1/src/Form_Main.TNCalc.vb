' Adds one record's points into running totals kept in form fields. The record's Sinku category
' picks which total changes, and each total is split over five indexes: an index gets Kaisu times
' Tensu only when its Hutan flag is set. SType decides between the plain TenKei arrays and the
' YTenKei arrays, and whether a category's count also rises. Category 90 takes the pending
' KasanNow amounts off Tensu and files the net points in the first N903x group whose value matches
' or is still empty; categories 90 and 92 then move KasanNow into KasanTotal and clear it.
' Category 97 records yen rates and counts by code and updates two labels.
Option Explicit On

Partial Public Class Form_Main
    Inherits Form

    ''' <summary>
    ''' Nothing is returned; every result goes into form-level fields, so repeated calls add up
    ''' record after record. The only field this method clears is KasanNow. Kaisu is the repeat
    ''' count and Tensu the points for one repeat.
    ''' </summary>
    Private Sub TNCalc(ByVal SType As String, ByVal RecNo As Integer, ByVal Sinku As Integer,
                       ByVal HutanKubun As String, ByVal SuuRyo As String,
                       ByVal Tensu As Integer, ByVal Kaisu As Integer)
        Dim i As Integer

        If SType = "SI" Then
            i = RezeptExtra(7)
        End If

        ' A Sinku value that no Case lists falls through without touching any field.
        Select Case Sinku
            Case 11 '１１医学管理
                ' N110Kai adds the bare Kaisu for any Hutan setting, while the point totals below
                ' only grow at flagged indexes.
                N110Kai = N110Kai + Kaisu
                ' Example: Tensu 100, Kaisu 2, Hutan(0) and Hutan(2) True: N110TenKei(0) and
                ' N110TenKei(2) each rise by 200, and indexes 1, 3 and 4 stay as they were.
                For i = 0 To 4
                    If Hutan(i) = True Then
                        N110TenKei(i) = N110TenKei(i) + (Kaisu * Tensu)
                    End If
                Next i

            Case 13 '１３在宅医療
                For i = 0 To 4
                    If Hutan(i) = True Then
                        N130TenKei(i) = N130TenKei(i) + (Kaisu * Tensu)
                    End If
                Next i

            Case 14 '１４検査
                For i = 0 To 4
                    If Hutan(i) = True Then
                        N140TenKei(i) = N140TenKei(i) + (Kaisu * Tensu)
                    End If
                Next i

            Case 21 '２１投薬
                ' Categories 21, 22 and 23 add Kaisu to a Tan counter, while 24 and 26 add it to a
                ' Day counter; 13, 14, 27 and 28 keep no counter at all.
                N210Tan = N210Tan + Kaisu
                For i = 0 To 4
                    If Hutan(i) = True Then
                        N210TenKei(i) = N210TenKei(i) + (Kaisu * Tensu)
                    End If
                Next i

            Case 22 '２２注射
                N220Tan = N220Tan + Kaisu
                For i = 0 To 4
                    If Hutan(i) = True Then
                        N220TenKei(i) = N220TenKei(i) + (Kaisu * Tensu)
                    End If
                Next i

            Case 23 '２３リハビリテーション
                N230Tan = N230Tan + Kaisu
                For i = 0 To 4
                    If Hutan(i) = True Then
                        N230TenKei(i) = N230TenKei(i) + (Kaisu * Tensu)
                    End If
                Next i

            Case 24 '２４処置
                N240Day = N240Day + Kaisu
                For i = 0 To 4
                    If Hutan(i) = True Then
                        N240TenKei(i) = N240TenKei(i) + (Kaisu * Tensu)
                    End If
                Next i

            Case 26 '２６精神
                N260Day = N260Day + Kaisu
                For i = 0 To 4
                    If Hutan(i) = True Then
                        N260TenKei(i) = N260TenKei(i) + (Kaisu * Tensu)
                    End If
                Next i

            Case 27 '２７手術
                For i = 0 To 4
                    If Hutan(i) = True Then
                        N270TenKei(i) = N270TenKei(i) + (Kaisu * Tensu)
                    End If
                Next i

            Case 28 '２８麻酔
                For i = 0 To 4
                    If Hutan(i) = True Then
                        N280TenKei(i) = N280TenKei(i) + (Kaisu * Tensu)
                    End If
                Next i

            Case 31 '３１放射線診断
                ' Point totals for categories 31, 32 and 33 grow for any SType, but their Kai
                ' counters count only records whose SType is "IY".
                If SType = "IY" Then
                    N311Kai = N311Kai + Kaisu
                End If
                For i = 0 To 4
                    If Hutan(i) = True Then
                        N311TenKei(i) = N311TenKei(i) + (Kaisu * Tensu)
                    End If
                Next i

            Case 32 '３２放射線治療管理
                If SType = "IY" Then
                    N321Kai = N321Kai + Kaisu
                End If
                For i = 0 To 4
                    If Hutan(i) = True Then
                        N321TenKei(i) = N321TenKei(i) + (Kaisu * Tensu)
                    End If
                Next i

            Case 33 '３３核医学診断
                If SType = "IY" Then
                    N331Kai = N331Kai + Kaisu
                End If
                For i = 0 To 4
                    If Hutan(i) = True Then
                        N331TenKei(i) = N331TenKei(i) + (Kaisu * Tensu)
                    End If
                Next i

            Case 39 '39薬剤料
                ' Category 39 only shows a message and adds to no total. For "SI" the message ends
                ' with RezeptExtra(1) and RezeptExtra(3).
                If SType = "SI" Then
                    MsgBox("診療識別 39 薬剤料減点 は未対応です。以下の内容の処理をスキップします。" & _
                           RezeptExtra(1) & " " & RezeptExtra(3), MsgBoxStyle.Information)
                Else
                    MsgBox("診療識別 39 薬剤料減点 は未対応です。", MsgBoxStyle.OkOnly)
                End If

            Case 40 '４０処方
                ' Categories 40, 50/54 and 60 share one pattern: "SI" records raise the Kai
                ' counter and the TenKei total, and every other SType goes into the YTenKei total
                ' with no count.
                If SType = "SI" Then
                    N400Kai = N400Kai + Kaisu
                    For i = 0 To 4
                        If Hutan(i) = True Then
                            N400TenKei(i) = N400TenKei(i) + (Kaisu * Tensu)
                        End If
                    Next i
                Else
                    For i = 0 To 4
                        If Hutan(i) = True Then
                            N400YTenKei(i) = N400YTenKei(i) + (Kaisu * Tensu)
                        End If
                    Next i
                End If

            Case 50, 54 '５０検体検査
                If SType = "SI" Then
                    N500Kai = N500Kai + Kaisu
                    For i = 0 To 4
                        If Hutan(i) = True Then
                            N500TenKei(i) = N500TenKei(i) + (Kaisu * Tensu)
                        End If
                    Next i
                Else
                    For i = 0 To 4
                        If Hutan(i) = True Then
                            N500YTenKei(i) = N500YTenKei(i) + (Kaisu * Tensu)
                        End If
                    Next i
                End If

            Case 60 '６０病理診断
                If SType = "SI" Then
                    N600Kai = N600Kai + Kaisu
                    For i = 0 To 4
                        If Hutan(i) = True Then
                            N600TenKei(i) = N600TenKei(i) + (Kaisu * Tensu)
                        End If
                    Next i
                Else
                    For i = 0 To 4
                        If Hutan(i) = True Then
                            N600YTenKei(i) = N600YTenKei(i) + (Kaisu * Tensu)
                        End If
                    Next i
                End If

            Case 70 '７０画像診断
                If SType = "SI" Then
                    N700Kai = N700Kai + Kaisu
                    For i = 0 To 4
                        If Hutan(i) = True Then
                            N700TenKei(i) = N700TenKei(i) + (Kaisu * Tensu)
                        End If
                    Next i
                Else
                    ' For "TO" records, the unit in RezeptExtra(5) decides the total. "枚" sends
                    ' the points to N700TenKei like an "SI" record, but without raising N700Kai;
                    ' any other unit sends them to N700YTenKei.
                    If SType = "TO" Then
                        If RezeptExtra(5) = "枚" Then
                            For i = 0 To 4
                                If Hutan(i) = True Then
                                    N700TenKei(i) = N700TenKei(i) + (Kaisu * Tensu)
                                End If
                            Next i
                        Else
                            For i = 0 To 4
                                If Hutan(i) = True Then
                                    N700YTenKei(i) = N700YTenKei(i) + (Kaisu * Tensu)
                                End If
                            Next i
                        End If
                    Else
                        For i = 0 To 4
                            If Hutan(i) = True Then
                                N700YTenKei(i) = N700YTenKei(i) + (Kaisu * Tensu)
                            End If
                        Next i
                    End If
                End If

            Case 80 '８０輸血
                ' Category 80 splits by SType like 40, but keeps no count in either branch.
                If SType = "SI" Then
                    For i = 0 To 4
                        If Hutan(i) = True Then
                            N800TenKei(i) = N800TenKei(i) + (Kaisu * Tensu)
                        End If
                    Next i
                Else
                    For i = 0 To 4
                        If Hutan(i) = True Then
                            N800YTenKei(i) = N800YTenKei(i) + (Kaisu * Tensu)
                        End If
                    Next i
                End If

            Case 90 '９０
                ' ch is declared with upper bound 5, but only indexes 0 to 4 are used.
                Dim ch(5) As Integer
                For i = 0 To 4
                    ' Example: Tensu 250, KasanNow = {50, 50, 0, 0, 0} gives ch = {200, 200, 250,
                    ' 250, 250}, so each index is charged its net amount.
                    ch(i) = Tensu - KasanNow(i)
                Next i

                ' The group is picked by ch(0) alone. The checks run in order: group 1 equal,
                ' group 1 empty, group 2 equal, group 2 empty, and so on to group 5. With N9031Ten
                ' at 0 and ch(0) at 200, pass i = 0 takes the empty branch and sets N9031Ten to
                ' 200. Passes 1 to 4 then match the first branch, so every index lands in the same
                ' group. If all five groups hold other nonzero values, no N903x total changes,
                ' though KasanNow is still moved below.
                For i = 0 To 4
                    If N9031Ten = ch(0) Then
                        If i = 0 Then
                            ' Only pass 0 writes the group value and adds Kaisu to its day count,
                            ' so a record counts once however many indexes are flagged. The value
                            ' written is ch(0), which leaves the stored value unchanged.
                            N9031Ten = ch(i)
                            N9031Day = N9031Day + Kaisu
                        End If
                        If Hutan(i) = True Then
                            N9031TenKei(i) = N9031TenKei(i) + (ch(i) * Kaisu)
                        End If

                    ElseIf N9031Ten = 0 Then
                        'ピタ１が空の場合、本日入力した１回目なので新規に設定する
                        If i = 0 Then
                            N9031Ten = ch(i)
                            N9031Day = N9031Day + Kaisu
                        End If
                        If Hutan(i) = True Then
                            N9031TenKei(i) = N9031TenKei(i) + (ch(i) * Kaisu)
                        End If

                    ElseIf N9032Ten = ch(0) Then
                        If i = 0 Then
                            N9032Ten = ch(i)
                            N9032Day = N9032Day + Kaisu
                        End If
                        If Hutan(i) = True Then
                            N9032TenKei(i) = N9032TenKei(i) + (ch(i) * Kaisu)
                        End If

                    ElseIf N9032Ten = 0 Then
                        'ピタ２が空の場合、本日入力した１回目なので新規に設定する
                        If i = 0 Then
                            N9032Ten = ch(i)
                            N9032Day = N9032Day + Kaisu
                        End If
                        If Hutan(i) = True Then
                            N9032TenKei(i) = N9032TenKei(i) + (ch(i) * Kaisu)
                        End If

                    ElseIf N9033Ten = ch(0) Then
                        If i = 0 Then
                            N9033Ten = ch(i)
                            N9033Day = N9033Day + Kaisu
                        End If
                        If Hutan(i) = True Then
                            N9033TenKei(i) = N9033TenKei(i) + (ch(i) * Kaisu)
                        End If

                    ElseIf N9033Ten = 0 Then
                        'ピタ３が空の場合、本日入力した１回目なので新規に設定する
                        If i = 0 Then
                            N9033Ten = ch(i)
                            N9033Day = N9033Day + Kaisu
                        End If
                        If Hutan(i) = True Then
                            N9033TenKei(i) = N9033TenKei(i) + (ch(i) * Kaisu)
                        End If

                    ElseIf N9034Ten = ch(0) Then
                        'ピタ４である場合
                        If i = 0 Then
                            N9034Ten = ch(i)
                            N9034Day = N9034Day + Kaisu
                        End If
                        If Hutan(i) = True Then
                            N9034TenKei(i) = N9034TenKei(i) + (ch(i) * Kaisu)
                        End If

                    ElseIf N9034Ten = 0 Then
                        'ピタ４が空の場合、本日入力した１回目なので新規に設定する
                        If i = 0 Then
                            N9034Ten = ch(i)
                            N9034Day = N9034Day + Kaisu
                        End If
                        If Hutan(i) = True Then
                            N9034TenKei(i) = N9034TenKei(i) + (ch(i) * Kaisu)
                        End If

                    ElseIf N9035Ten = ch(0) Then
                        'ピタ５である場合
                        If i = 0 Then
                            N9035Ten = ch(i)
                            N9035Day = N9035Day + Kaisu
                        End If
                        If Hutan(i) = True Then
                            N9035TenKei(i) = N9035TenKei(i) + (ch(i) * Kaisu)
                        End If

                    ElseIf N9035Ten = 0 Then
                        'ピタ５が空の場合、本日入力した１回目なので新規に設定する
                        If i = 0 Then
                            N9035Ten = ch(i)
                            N9035Day = N9035Day + Kaisu
                        End If
                        If Hutan(i) = True Then
                            N9035TenKei(i) = N9035TenKei(i) + (ch(i) * Kaisu)
                        End If

                    End If
                Next i

                ' This runs after the group loop because that loop reads KasanNow through ch.
                ' KasanTotal grows only at flagged indexes, but KasanNow is zeroed at all five, so
                ' nothing pending carries into the next record.
                For i = 0 To 4
                    If Hutan(i) = True Then
                        KasanTotal(i) = KasanTotal(i) + (KasanNow(i) * Kaisu)
                    End If
                    KasanNow(i) = 0
                Next i

            Case 92 '加算９２
                ' Unlike category 90, category 92 does not subtract KasanNow from Tensu. ch(i) is
                ' set only at flagged indexes and stays 0 elsewhere.
                Dim ch(5) As Integer
                For i = 0 To 4
                    If Hutan(i) = True Then
                        ch(i) = Tensu
                    End If
                Next i

                For i = 0 To 4
                    If Hutan(i) = True Then
                        N920TenKei(i) = N920TenKei(i) + (ch(i) * Kaisu)
                    End If
                Next i

                ' Same hand-off as category 90: pending KasanNow is multiplied by Kaisu into
                ' KasanTotal at flagged indexes, then cleared at every index.
                For i = 0 To 4
                    If Hutan(i) = True Then
                        KasanTotal(i) = KasanTotal(i) + (KasanNow(i) * Kaisu)
                    End If
                    KasanNow(i) = 0
                Next i

            Case 97 '加算（中計）
                ' For category 97, RezeptExtra(7) selects the group and RezeptExtra(1) selects the
                ' code within it. A code that no Case lists changes nothing.
                Select Case RezeptExtra(7)
                    Case 970    '一般・後期戦争
                        Select Case RezeptExtra(1)
                            Case "197000110"     '一般・後期戦争（Ⅰ） 一般141万円以下
                                ' N970SKijyun keeps only the level of the latest matching record.
                                ' The Yen fields are likewise overwritten, so the rate in
                                ' RezeptExtra(8) of the last record wins, while the Kai counts add
                                ' SuuRyo times Kaisu.
                                N970SKijyun = 1
                                N970A1Yen = CInt(RezeptExtra(8))
                                ' CInt throws on a SuuRyo or RezeptExtra(8) value that is not
                                ' numeric, including an empty string, and the exception leaves
                                ' this method before the label is touched.
                                N970A1Kai = N970A1Kai + (CInt(SuuRyo) * Kaisu)
                                ' An empty or bare "基準" label is replaced outright. Otherwise the
                                ' numeral is appended only if it is missing: for example, "基準Ⅰ"
                                ' followed by a level Ⅲ record becomes "基準ⅠⅢ", and a second level
                                ' Ⅰ record leaves it unchanged.
                                If lblSyokuKijyun.Text = "" Or lblSyokuKijyun.Text = "基準" Then
                                    lblSyokuKijyun.Text = "基準Ⅰ"
                                Else
                                    ' InStr returns 0 when the text is absent, and False converts
                                    ' to 0, so this test is true exactly when the numeral is not
                                    ' yet in the label.
                                    If InStr(lblSyokuKijyun.Text, "Ⅰ") = False Then
                                        lblSyokuKijyun.Text = lblSyokuKijyun.Text & "Ⅰ"
                                    End If
                                End If
                            Case "197000710"     '一般・後期戦争（Ⅱ） 一般141万円～253万円
                                N970SKijyun = 2
                                N970A1Yen = CInt(RezeptExtra(8))
                                N970A1Kai = N970A1Kai + (CInt(SuuRyo) * Kaisu)
                                If lblSyokuKijyun.Text = "" Or lblSyokuKijyun.Text = "基準" Then
                                    lblSyokuKijyun.Text = "基準Ⅱ"
                                Else
                                    If InStr(lblSyokuKijyun.Text, "Ⅱ") = False Then
                                        lblSyokuKijyun.Text = lblSyokuKijyun.Text & "Ⅱ"
                                    End If
                                End If
                            Case "197003110"     '一般・後期戦争（Ⅲ） 一般253万円～337万円
                                N970SKijyun = 3
                                N970A1Yen = CInt(RezeptExtra(8))
                                N970A1Kai = N970A1Kai + (CInt(SuuRyo) * Kaisu)
                                If lblSyokuKijyun.Text = "" Or lblSyokuKijyun.Text = "基準" Then
                                    lblSyokuKijyun.Text = "基準Ⅲ"
                                Else
                                    If InStr(lblSyokuKijyun.Text, "Ⅲ") = False Then
                                        lblSyokuKijyun.Text = lblSyokuKijyun.Text & "Ⅲ"
                                    End If
                                End If
                            Case "197003210"     '一般・後期戦争（Ⅳ） 一般337万円以上
                                N970SKijyun = 4
                                N970A1Yen = CInt(RezeptExtra(8))
                                N970A1Kai = N970A1Kai + (CInt(SuuRyo) * Kaisu)
                                If lblSyokuKijyun.Text = "" Or lblSyokuKijyun.Text = "基準" Then
                                    lblSyokuKijyun.Text = "基準Ⅳ"
                                Else
                                    If InStr(lblSyokuKijyun.Text, "Ⅳ") = False Then
                                        lblSyokuKijyun.Text = lblSyokuKijyun.Text & "Ⅳ"
                                    End If
                                End If

                            Case "197000470"     'A2部位a2
                                ' The A2 and A3 codes set neither the level nor the label. A2
                                ' counts SuuRyo times Kaisu, while A3 counts days by adding only
                                ' Kaisu.
                                N970A2Yen = CInt(RezeptExtra(8))
                                N970A2Kai = N970A2Kai + (CInt(SuuRyo) * Kaisu)
                            Case "197000570"     'A3部位a3
                                N970A3Yen = CInt(RezeptExtra(8))
                                N970A3Day = N970A3Day + Kaisu

                        End Select
                    Case 971    '一般・後期後期
                        For i = 0 To 4
                            If Hutan(i) = True Then
                                ' Groups 971, 973 and 975 do not look at RezeptExtra(1). They add
                                ' Kaisu times Tensu into HyojyunHutan at flagged indexes, the same
                                ' way the category totals above grow.
                                HyojyunHutan(i) = HyojyunHutan(i) + (Kaisu * Tensu)
                            End If
                        Next i
                    Case 972    '一般・後期戦争（生）
                        Select Case RezeptExtra(1)
                            Case "197001310"     '一般・後期戦争（生）（Ⅰ） 一般141万円未満
                                N970SKijyun = 1
                                N970B1Yen = CInt(RezeptExtra(8))
                                N970B1Kai = N970B1Kai + (CInt(SuuRyo) * Kaisu)
                                ' Group 972 uses the B fields and a separate label whose bare text
                                ' is "基準(生)". It follows the same replace-or-append rule as group
                                ' 970, and writes N970SKijyun with its own numbering.
                                If lblNSeikatuKijyun.Text = "" Or lblNSeikatuKijyun.Text = "基準(生)" Then
                                    lblNSeikatuKijyun.Text = "基準(生)Ⅰ"
                                Else
                                    If InStr(lblNSeikatuKijyun.Text, "Ⅰ") = False Then
                                        lblNSeikatuKijyun.Text = lblNSeikatuKijyun.Text & "Ⅰ"
                                    End If
                                End If
                            Case "197001710"     '一般・後期戦争（生）（Ⅱ） 一般141万円～337万円
                                N970SKijyun = 2
                                N970B1Yen = CInt(RezeptExtra(8))
                                N970B1Kai = N970B1Kai + (CInt(SuuRyo) * Kaisu)
                                If lblNSeikatuKijyun.Text = "" Or lblNSeikatuKijyun.Text = "基準(生)" Then
                                    lblNSeikatuKijyun.Text = "基準(生)Ⅱ"
                                Else
                                    If InStr(lblNSeikatuKijyun.Text, "Ⅱ") = False Then
                                        lblNSeikatuKijyun.Text = lblNSeikatuKijyun.Text & "Ⅱ"
                                    End If
                                End If
                            Case "197003510"     '一般・後期戦争（生）（Ⅲ） 一般337万円以上
                                N970SKijyun = 3
                                N970B1Yen = CInt(RezeptExtra(8))
                                N970B1Kai = N970B1Kai + (CInt(SuuRyo) * Kaisu)
                                If lblNSeikatuKijyun.Text = "" Or lblNSeikatuKijyun.Text = "基準(生)" Then
                                    lblNSeikatuKijyun.Text = "基準(生)Ⅲ"
                                Else
                                    If InStr(lblNSeikatuKijyun.Text, "Ⅲ") = False Then
                                        lblNSeikatuKijyun.Text = lblNSeikatuKijyun.Text & "Ⅲ"
                                    End If
                                End If

                            Case "197001570"     'A2部位a2
                                N970B2Yen = CInt(RezeptExtra(8))
                                N970B2Kai = N970B2Kai + (CInt(SuuRyo) * Kaisu)
                            Case "197001670"     'A3部位a3
                                ' Group 972's A3 code writes the same N970A3Yen and N970A3Day
                                ' fields as group 970's A3 code, so day counts from both groups
                                ' add into one total.
                                N970A3Yen = CInt(RezeptExtra(8))
                                N970A3Day = N970A3Day + Kaisu
                        End Select
                    Case 973    '一般・後期戦争　基礎額
                        For i = 0 To 4
                            If Hutan(i) = True Then
                                HyojyunHutan(i) = HyojyunHutan(i) + (Kaisu * Tensu)
                            End If
                        Next i
                    Case 974    '一般・後期戦争（Ⅰ）
                        ' Both group 974 codes share N970A4Yen and N970A4Day and differ only in
                        ' the level stored. They update no label, and A4 counts only Kaisu.
                        Select Case RezeptExtra(1)
                            Case "197001410"     '一般・後期戦争（Ⅰ） 一般
                                N970SKijyun = 1
                                N970A4Yen = CInt(RezeptExtra(8))
                                N970A4Day = N970A4Day + Kaisu
                            Case "197001810"    '後期高齢者
                                N970SKijyun = 2
                                N970A4Yen = CInt(RezeptExtra(8))
                                N970A4Day = N970A4Day + Kaisu
                        End Select
                    Case 975    '一般・後期戦争　基礎額
                        For i = 0 To 4
                            If Hutan(i) = True Then
                                HyojyunHutan(i) = HyojyunHutan(i) + (Kaisu * Tensu)
                            End If
                        Next i

                End Select
        End Select
    End Sub

End Class
