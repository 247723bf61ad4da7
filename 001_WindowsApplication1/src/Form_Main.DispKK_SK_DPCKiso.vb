' Builds the DPC detail rows on the main form from comma-separated receipt records held in
' RezeptData, filling two list views. DispKK and DispSK each split one record and append labelled,
' full-width lines to lsvDPCKiso, cutting long text into 20-character rows. Each added line goes
' through DPCKisoSima, which stripes rows by item count. DPCAdjustCheck and GTCheck scan forward
' from a record index through runs of GA, HH and GT rows: the first sets DPCAdjustKubun to 1 or 2,
' and the second adds one dated row to lsvTekiyo. Both list views, RInfo, RezeptData and the color
' fields are shared form state, so every index passed in must point into RezeptData.
Partial Public Class Form_Main
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' DPCレセプトの基本情報
    ''' </summary>
    Private Sub DispKK(ByVal RezeptNo As Integer, ByVal RecNo As Integer)

        Dim strCSV() As String


        ' Field positions are read straight from the split record, and most fields add a line only
        ' when non-empty. A single-line field gets a tooltip holding its own text, so a clipped
        ' row can still be read in full.
        strCSV = Split(RezeptData(RecNo), ",")


        lsvDPCKiso.Items.Add("＜入退院情報＞")
        ' Section headings set TekiyoBackChangeColor2 directly and skip DPCKisoSima, but they
        ' still count toward the item total, so they shift the stripe parity of the rows after
        ' them.
        lsvDPCKiso.Items(lsvDPCKiso.Items.Count - 1).BackColor = TekiyoBackChangeColor2

        Dim s As String
        ' The label wording depends only on whether RISinryoDate is below 42804; the same field-2
        ' flag is shown under either label.
        If RInfo(RezeptNo).RISinryoDate < 42804 Then
            s = "一般病棟以外の病棟移動："
        Else
            s = "ＤＰＣ算定対象病棟等以外の病棟移動："
        End If

        '一般病棟以外への移動履歴
        If Not strCSV(2) = "" Then
            ' Only the value "1" reads as present; any other non-empty value shows as absent.
            If strCSV(2) = "1" Then
                lsvDPCKiso.Items.Add(s & "あり")
            Else
                lsvDPCKiso.Items.Add(s & "なし")
            End If
            Call DPCKisoSima()
            lsvDPCKiso.Items(lsvDPCKiso.Items.Count - 1).ToolTipText = lsvDPCKiso.Items(lsvDPCKiso.Items.Count - 1).Text
        End If

        '予定緊急入院区分
        '予定緊急区分について、予定緊急区分等を表示
        If Not strCSV(3) = "" Then
            ' The code is widened and followed by the text NyuinKubun returns for it. An empty
            ' field still adds the bare label, so this row always appears.
            lsvDPCKiso.Items.Add("予定・緊急入院区分　　：" & StrConv(strCSV(3), VbStrConv.Wide) & "　" & NyuinKubun(strCSV(3)))
        Else
            lsvDPCKiso.Items.Add("予定・緊急入院区分　　：")
        End If
        Call DPCKisoSima()
        lsvDPCKiso.Items(lsvDPCKiso.Items.Count - 1).ToolTipText = lsvDPCKiso.Items(lsvDPCKiso.Items.Count - 1).Text

        '前回退院年月日
        If Not strCSV(4) = "" Then
            lsvDPCKiso.Items.Add("前回退院年月日　　　　：" & StrConv(Nengappi(SEItoWA(strCSV(4)), 0), VbStrConv.Wide))
            Call DPCKisoSima()
            lsvDPCKiso.Items(lsvDPCKiso.Items.Count - 1).ToolTipText = lsvDPCKiso.Items(lsvDPCKiso.Items.Count - 1).Text
        End If

        '前回同一傷病での入院
        If Not strCSV(5) = "" Then
            If strCSV(5) = "1" Then
                lsvDPCKiso.Items.Add("前回同一傷病での入院　：あり")
            Else
                lsvDPCKiso.Items.Add("前回同一傷病での入院　：なし")
            End If
            Call DPCKisoSima()
            lsvDPCKiso.Items(lsvDPCKiso.Items.Count - 1).ToolTipText = lsvDPCKiso.Items(lsvDPCKiso.Items.Count - 1).Text
        End If


        lsvDPCKiso.Items.Add("＜診療関連情報＞")
        lsvDPCKiso.Items(lsvDPCKiso.Items.Count - 1).BackColor = TekiyoBackChangeColor2

        '入院時年齢
        If Not strCSV(6) = "" Then
            ' Months from field 13 are shown only when field 6 holds the years. Field 6 is
            ' trimmed, so years "  3" with months "6" display as ３歳 ６ヶ月.
            If Not strCSV(13) = "" Then
                lsvDPCKiso.Items.Add("入院時年齢：" & StrConv(Trim(strCSV(6)), VbStrConv.Wide) & "歳 " & StrConv(strCSV(13), VbStrConv.Wide) & "ヶ月")
            Else
                lsvDPCKiso.Items.Add("入院時年齢：" & StrConv(Trim(strCSV(6)), VbStrConv.Wide) & "歳")
            End If
            Call DPCKisoSima()
            lsvDPCKiso.Items(lsvDPCKiso.Items.Count - 1).ToolTipText = lsvDPCKiso.Items(lsvDPCKiso.Items.Count - 1).Text
        End If

        '出生時体重を表示

        If Not strCSV(7) = "" Then
            ' CInt makes the value numeric so Format can insert separators: "2500" becomes
            ' "2,500", then the widened ２，５００ before the gram unit.
            lsvDPCKiso.Items.Add("出生児体重：" & StrConv(Format(CInt(strCSV(7)), "#,##0"), VbStrConv.Wide) & "ｇ")
            Call DPCKisoSima()
            lsvDPCKiso.Items(lsvDPCKiso.Items.Count - 1).ToolTipText = lsvDPCKiso.Items(lsvDPCKiso.Items.Count - 1).Text
        End If

        'JCS
        If Not Trim(strCSV(8)) = "" Then
            ' Passing through CInt drops leading zeros, so "010" shows as １０. Unlike the other
            ' fields, the emptiness test trims first, so an all-blank field adds nothing.
            lsvDPCKiso.Items.Add("ＪＣＳ　　：" & StrConv(CStr(CInt(strCSV(8))), VbStrConv.Wide))
            Call DPCKisoSima()
            lsvDPCKiso.Items(lsvDPCKiso.Items.Count - 1).ToolTipText = lsvDPCKiso.Items(lsvDPCKiso.Items.Count - 1).Text
        End If

        '20140130　バーン・インデックス追加
        'Burn Index
        If Not strCSV(10) = "" Then
            lsvDPCKiso.Items.Add("Burn Index：" & StrConv(strCSV(10), VbStrConv.Wide))
            Call DPCKisoSima()
            lsvDPCKiso.Items(lsvDPCKiso.Items.Count - 1).ToolTipText = lsvDPCKiso.Items(lsvDPCKiso.Items.Count - 1).Text
        End If


        If Not strCSV(11) = "" Then

            ' Integer division of (Len - 1) by 20 picks the case, so lengths 1 to 20 give Case 0,
            ' lengths up to 100 give Case 4, and longer text reaches Case Else.
            Select Case (Len(strCSV(11)) - 1) \ 20   '文字数を取得して20単位で項目数を決める。

                Case 0
                    ' In every case the first row shows at most 20 characters of the value and
                    ' carries the full text in its tooltip.
                    lsvDPCKiso.Items.Add("重症度等　：" & strCSV(11))
                    Call DPCKisoSima()
                    lsvDPCKiso.Items(lsvDPCKiso.Items.Count - 1).ToolTipText = "重症度等　：" & strCSV(11)

                '２行で出力
                Case 1
                    lsvDPCKiso.Items.Add("重症度等　：" & Mid(strCSV(11), 1, 20))
                    Call DPCKisoSima()
                    lsvDPCKiso.Items(lsvDPCKiso.Items.Count - 1).ToolTipText = "重症度等　：" & strCSV(11)
                    ' Continuation rows are indented with full-width spaces to sit under the text
                    ' after the label, and they have no tooltip.
                    If Len(strCSV(11)) > 20 Then
                        lsvDPCKiso.Items.Add("　　　　　　" & Mid(strCSV(11), 21, Len(strCSV(11)) - 20))
                    End If
                    Call DPCKisoSima()

                '３行で出力
                Case 2
                    lsvDPCKiso.Items.Add("重症度等　：" & Mid(strCSV(11), 1, 20))
                    Call DPCKisoSima()
                    lsvDPCKiso.Items(lsvDPCKiso.Items.Count - 1).ToolTipText = "重症度等　：" & strCSV(11)
                    lsvDPCKiso.Items.Add("　　　　　　" & Mid(strCSV(11), 21, 20))
                    Call DPCKisoSima()
                    If Len(strCSV(11)) > 40 Then
                        lsvDPCKiso.Items.Add("　　　　　　" & Mid(strCSV(11), 41, Len(strCSV(11)) - 40))
                    End If
                    Call DPCKisoSima()
                '４行で出力
                Case 3
                    lsvDPCKiso.Items.Add("重症度等　：" & Mid(strCSV(11), 1, 20))
                    Call DPCKisoSima()
                    lsvDPCKiso.Items(lsvDPCKiso.Items.Count - 1).ToolTipText = "重症度等　：" & strCSV(11)
                    lsvDPCKiso.Items.Add("　　　　　　" & Mid(strCSV(11), 21, 20))
                    Call DPCKisoSima()
                    lsvDPCKiso.Items.Add("　　　　　　" & Mid(strCSV(11), 41, 20))
                    Call DPCKisoSima()

                    If Len(strCSV(11)) > 60 Then
                        lsvDPCKiso.Items.Add("　　　　　　" & Mid(strCSV(11), 61, Len(strCSV(11)) - 60))
                    End If
                    Call DPCKisoSima()

                '５行で出力
                Case 4
                    lsvDPCKiso.Items.Add("重症度等　：" & Mid(strCSV(11), 1, 20))
                    Call DPCKisoSima()
                    lsvDPCKiso.Items(lsvDPCKiso.Items.Count - 1).ToolTipText = "重症度等　：" & strCSV(11)
                    lsvDPCKiso.Items.Add("　　　　　　" & Mid(strCSV(11), 21, 20))
                    Call DPCKisoSima()
                    lsvDPCKiso.Items.Add("　　　　　　" & Mid(strCSV(11), 41, 20))
                    Call DPCKisoSima()
                    lsvDPCKiso.Items.Add("　　　　　　" & Mid(strCSV(11), 61, 20))
                    Call DPCKisoSima()

                    If Len(strCSV(11)) > 80 Then
                        lsvDPCKiso.Items.Add("　　　　　　" & Mid(strCSV(11), 81, Len(strCSV(11)) - 80))
                    End If
                    Call DPCKisoSima()
                Case Else
                    ' Text over 100 characters is not split; the row shows a fixed message, and
                    ' the tooltip still carries the whole value.
                    lsvDPCKiso.Items.Add("重症度等　：文字数が制限を超えています")
                    Call DPCKisoSima()
                    lsvDPCKiso.Items(lsvDPCKiso.Items.Count - 1).ToolTipText = "重症度等　：" & strCSV(11)

            End Select

        End If

        'GAF
        If Not strCSV(12) = "" Then
            lsvDPCKiso.Items.Add("ＧＡＦ　　：" & StrConv(strCSV(12), VbStrConv.Wide))
            Call DPCKisoSima()
            lsvDPCKiso.Items(lsvDPCKiso.Items.Count - 1).ToolTipText = lsvDPCKiso.Items(lsvDPCKiso.Items.Count - 1).Text
        End If


        '妊娠週数　追加　20110420
        If RInfo(RezeptNo).RISinryoDate >= 50204 Then
            If Not strCSV(14) = "" Then
                If strCSV(14) = "99" Then
                    lsvDPCKiso.Items.Add("妊娠週数　：不明")
                Else
                    lsvDPCKiso.Items.Add("妊娠週数　：" & StrConv(strCSV(14), VbStrConv.Wide) & "週")
                End If

                Call DPCKisoSima()
                lsvDPCKiso.Items(lsvDPCKiso.Items.Count - 1).ToolTipText = lsvDPCKiso.Items(lsvDPCKiso.Items.Count - 1).Text
            End If
        End If
        '帝王切開分娩時出血量　追加　20110420
        If RInfo(RezeptNo).RISinryoDate >= 50404 Then
            ' The UBound test lets records that end before field 15 skip this row instead of
            ' failing on the index. The value "99999" shows as unknown.
            If UBound(strCSV) >= 15 Then
                If Not strCSV(15) = "" Then
                    If strCSV(15) = "99999" Then
                        lsvDPCKiso.Items.Add("分娩時出血量：不明")
                    Else
                        lsvDPCKiso.Items.Add("分娩時出血量：" & StrConv(strCSV(15), VbStrConv.Wide) & "ｍｌ")
                    End If
                    Call DPCKisoSima()
                    lsvDPCKiso.Items(lsvDPCKiso.Items.Count - 1).ToolTipText = lsvDPCKiso.Items(lsvDPCKiso.Items.Count - 1).Text
                End If
            End If
        End If
    End Sub

    ''' <summary>
    ''' 診療開始日行等1行情報(SK行)
    ''' </summary>
    Private Sub DispSK(ByVal RezeptNo As Integer, ByVal RecNo As Integer)

        Dim strCSV() As String
        Dim k As String
        Dim j As String


        ' The code k and the name j come from the first branch that matches. The order is fields 2
        ' and 6, then fields 1 and 2 with RezeptExtra(3) as the name, then field 5 with
        ' SinryoKubunName. Otherwise an ERR row says the record fits none of them.
        strCSV = Split(RezeptData(RecNo), ",")

        If Not strCSV(2) = "" And Not strCSV(6) = "" Then
            k = StrFormat(Trim(strCSV(2)), " ", 9, 0)
            j = strCSV(6)
        ElseIf Not strCSV(1) = "" And Not strCSV(2) = "" Then
            k = StrFormat(Trim(strCSV(2)), " ", 9, 0)
            j = RezeptExtra(3)
        ElseIf Not strCSV(5) = "" Then
            k = StrFormat(Trim(strCSV(5)), " ", 9, 0)
            j = SinryoKubunName(strCSV(5))
        Else
            k = "ERR"
            j = "記録仕様条件に合いません"
        End If

        '20文字以下なら１行で出力
        If Not Len(j) > 20 Then
            lsvDPCKiso.Items.Add("　" & k & j)
            Call DPCKisoSima()
            lsvDPCKiso.Items(lsvDPCKiso.Items.Count - 1).ToolTipText = k & j
        ElseIf Not Len(j) > 40 Then
            lsvDPCKiso.Items.Add("　" & k & Mid(j, 1, 20))
            Call DPCKisoSima()
            lsvDPCKiso.Items(lsvDPCKiso.Items.Count - 1).ToolTipText = k & j
            lsvDPCKiso.Items.Add("　　　　　　　" & Mid(j, 21, 20))
            Call DPCKisoSima()
            '文字数が60以下なら３行で出力
        ElseIf Not Len(j) > 60 Then
            lsvDPCKiso.Items.Add("　" & k & Mid(j, 1, 20))
            Call DPCKisoSima()
            lsvDPCKiso.Items(lsvDPCKiso.Items.Count - 1).ToolTipText = k & j
            lsvDPCKiso.Items.Add("　　　　　　　" & Mid(j, 21, 20))
            Call DPCKisoSima()
            lsvDPCKiso.Items.Add("　　　　　　　" & Mid(j, 41, 20))
            Call DPCKisoSima()
            '文字数が80以下なら４行で出力
        ElseIf Not Len(j) > 80 Then
            lsvDPCKiso.Items.Add("　" & k & Mid(j, 1, 20))
            Call DPCKisoSima()
            lsvDPCKiso.Items(lsvDPCKiso.Items.Count - 1).ToolTipText = k & j
            lsvDPCKiso.Items.Add("　　　　　　　" & Mid(j, 21, 20))
            Call DPCKisoSima()
            lsvDPCKiso.Items.Add("　　　　　　　" & Mid(j, 41, 20))
            Call DPCKisoSima()
            lsvDPCKiso.Items.Add("　　　　　　　" & Mid(j, 61, 20))
            Call DPCKisoSima()
            '文字数が100以下なら５行で出力
        ElseIf Not Len(j) > 100 Then
            lsvDPCKiso.Items.Add("　" & k & Mid(j, 1, 20))
            Call DPCKisoSima()
            lsvDPCKiso.Items(lsvDPCKiso.Items.Count - 1).ToolTipText = k & j
            lsvDPCKiso.Items.Add("　　　　　　　" & Mid(j, 21, 20))
            Call DPCKisoSima()
            lsvDPCKiso.Items.Add("　　　　　　　" & Mid(j, 41, 20))
            Call DPCKisoSima()
            lsvDPCKiso.Items.Add("　　　　　　　" & Mid(j, 61, 20))
            Call DPCKisoSima()
            lsvDPCKiso.Items.Add("　　　　　　　" & Mid(j, 81, 20))
            Call DPCKisoSima()
        Else
            ' Names over 100 characters stay on one row with no tooltip.
            lsvDPCKiso.Items.Add("　" & k & j)
            Call DPCKisoSima()

        End If


        ' The first five characters of SEItoWA's result are compared as an integer with
        ' RISinryoDate. A greater value labels the date 実施予定, and an equal or smaller one labels
        ' it 実施.
        If Not strCSV(3) = "" Then
            '診療開始日の表示 
            If CInt(Mid(SEItoWA(strCSV(3)), 1, 5)) > RInfo(RezeptNo).RISinryoDate Then
                lsvDPCKiso.Items.Add("　　　　　　　  " & StrConv(Nengappi(SEItoWA(strCSV(3)), 0), VbStrConv.Wide) & "実施予定")
                lsvDPCKiso.Items(lsvDPCKiso.Items.Count - 1).ToolTipText = StrConv(Nengappi(SEItoWA(strCSV(3)), 0), VbStrConv.Wide) & "実施予定"
            Else
                lsvDPCKiso.Items.Add("　　　　　　　  " & StrConv(Nengappi(SEItoWA(strCSV(3)), 0), VbStrConv.Wide) & "実施")
                lsvDPCKiso.Items(lsvDPCKiso.Items.Count - 1).ToolTipText = StrConv(Nengappi(SEItoWA(strCSV(3)), 0), VbStrConv.Wide) & "実施"
            End If
            Call DPCKisoSima()
        End If

    End Sub
    ''' <summary>
    ''' DPC明細書棒縞
    ''' </summary>
    Private Sub DPCKisoSima()

        ' Count Mod 2 = 1 means the item just added sits at an even index, so the 1st, 3rd and 5th
        ' rows are shaded: after the third add, Count is 3 and index 2 is colored. The sub only
        ' sets a color and never clears one, so calling it again without adding a row changes
        ' nothing.
        If (lsvDPCKiso.Items.Count Mod 2 = 1) Then
            lsvDPCKiso.Items(lsvDPCKiso.Items.Count - 1).BackColor = TekiyoBackChangeColor
        End If

    End Sub


    ''' <summary>
    ''' 包括評価対象及び非対象診療行為(GA,HH行)
    ''' </summary>
    Private Sub DPCAdjustCheck(ByVal RecNo As Integer)

        Dim strCSV() As String
        Dim i As Integer

        i = 1
        ' The ＜包括評価部分＞ heading is added only to an empty lsvTekiyo, so repeated calls do not stack
        ' headings. It fills the same seven columns as GTCheck's rows, with the label in column
        ' index 5.
        If lsvTekiyo.Items.Count = 0 Then
            Dim lsv As New ListViewItem("DM")
            With lsvTekiyo
                .Items.Add(lsv)
                lsv.SubItems.Add("")
                lsv.SubItems.Add("")
                lsv.SubItems.Add("")
                lsv.SubItems.Add("")
                lsv.SubItems.Add("＜包括評価部分＞")
                lsv.SubItems.Add("")
            End With
            lsvTekiyo.Items(lsvTekiyo.Items.Count - 1).BackColor = TekiyoBackChangeColor2
        End If

' Scanning starts at RecNo + 1. Field 2 is tested for "3" only on GA, HH and GT rows.
' The loop goes on only while that row is GA, HH or GT, so RezeptData must hold a row past that
' run.
lbl_GACheck:
        strCSV = Split(RezeptData(RecNo + i), ",")
        If (strCSV(0) = "GA" Or strCSV(0) = "HH" Or strCSV(0) = "GT") AndAlso strCSV(2) = "3" Then
            ' The first match ends the scan with DPCAdjustKubun = 1, and later rows are not read.
            DPCAdjustKubun = 1   '改定2合併症有
            Exit Sub
        End If
        i = i + 1
        If strCSV(0) = "GA" Or strCSV(0) = "HH" Or strCSV(0) = "GT" Then GoTo lbl_GACheck

        ' This is reached when the run ends with no field 2 equal to "3", including when the row
        ' after RecNo is not GA, HH or GT.
        DPCAdjustKubun = 2

    End Sub

    ''' <summary>
    ''' GT行：病名・補記名称行
    ''' </summary>
    Private Sub GTCheck(ByVal RecNo As Integer)

        Dim strCSV() As String
        Dim i As Integer

        ' Unlike DPCAdjustCheck, the scan starts at RecNo itself and steps past GA and HH rows to
        ' the first GT row. Any other row type ends the scan without adding a row.
        i = RecNo

lbl_GTCheck:
        strCSV = Split(RezeptData(i), ",")
        ' Only the first GT row is used: Exit Sub runs whether or not field 10 is blank, so each
        ' call adds at most one row.
        If strCSV(0) = "GT" Then
            If Not Trim(strCSV(10)) = "" Then
                ' The length of field 10 picks the slices. With eight or more characters, month
                ' and day come from characters 5–6 and 7–8. A shorter value is read one position
                ' earlier, from characters 4–5 and 6–7.
                If Len(strCSV(10)) >= 8 Then
                    With lsvTekiyo
                        Dim lsv As New ListViewItem("")
                        .Items.Add(lsv)
                        lsv.SubItems.Add("")
                        lsv.SubItems.Add("")
                        lsv.SubItems.Add("")
                        lsv.SubItems.Add("")
                        ' Month and day pass through SpaceStr, are widened with their labels, and
                        ' are followed by the GT row's field 11 text in column index 5, in line
                        ' with the heading row.
                        lsv.SubItems.Add("　" & StrConv(SpaceStr(CInt(Mid(strCSV(10), 5, 2)), 2, 0, False) & "月" & SpaceStr(CInt(Mid(strCSV(10), 7, 2)), 2, 0, False) & "日　", VbStrConv.Wide) & strCSV(11))
                        lsv.SubItems.Add("")
                    End With
                Else
                    With lsvTekiyo
                        Dim lsv As New ListViewItem("")
                        .Items.Add(lsv)
                        lsv.SubItems.Add("")
                        lsv.SubItems.Add("")
                        lsv.SubItems.Add("")
                        lsv.SubItems.Add("")
                        lsv.SubItems.Add("　" & StrConv(SpaceStr(CInt(Mid(strCSV(10), 4, 2)), 2, 0, False) & "月" & SpaceStr(CInt(Mid(strCSV(10), 6, 2)), 2, 0, False) & "日　", VbStrConv.Wide) & strCSV(11))
                        lsv.SubItems.Add("")
                    End With
                End If
                '包括棒縞
                Call TekiyoSima()
            End If
            Exit Sub
        End If
        i = i + 1
        If strCSV(0) = "GA" Or strCSV(0) = "HH" Then GoTo lbl_GTCheck

    End Sub

End Class
