' Fills the receipt display from comma-separated records in RezeptData, one record per call, with
' RecNo choosing the record and RezeptNo indexing RInfo. DispKO puts a public-expense record into
' the first free of four slots: slots 1 and 2 go to their own labels, while slots 3 and 4 become
' rows in the lsvTekiyo summary list. DispGR adds summary rows, DispSY adds disease rows to two
' lists, and DispSN sets one label. Every row added to lsvTekiyo is followed by TekiyoSima, which
' colours that last row from TekiyoSimaStyle and the shared TekiyoBackColorFlag. DispSY uses the
' SyuByomeiFlag left by the previous call to decide whether to merge rows.
Imports System.Drawing.Printing
Imports WindowsApplication1.Module_Code
Imports WindowsApplication1.Module_Main
Imports WindowsApplication1.Module_Print
Imports WindowsApplication1.Module_ReadRece
Imports WindowsApplication1.Module_Setting
Imports WindowsApplication1.Module_Sub
Imports WindowsApplication1.Module_Tools
Imports WindowsApplication1.frmFindKenNo
Imports WindowsApplication1.Form_Kojin
Imports WindowsApplication1.FormMsg


Partial Public Class Form_Main
    Inherits System.Windows.Forms.Form


#Region "表示処理"
    ''' <summary>
    ''' The slots fill in call order: a slot is taken only while its K?Hutanjya string is empty, and
    ''' a record arriving when all four are set is ignored. Each record must have at least twelve
    ''' fields, because Flds(11) is always read, and thirteen when RINyuGai is 3.
    ''' </summary>
    Private Sub DispKO(ByVal RezeptNo As Integer, ByVal RecNo As Integer)
        ' Fields are read by position: 1 payer number, 2 recipient number, 4 day count, 5 points,
        ' 6 burden amount, 7 or 8 bracket amount, and 10 to 12 meal values. Flds(4) and Flds(5) go
        ' through CInt with no empty check, so they must hold numbers; the other numeric fields
        ' are skipped when empty.
        Dim Flds() As String = Split(RezeptData(RecNo), ",")
        If K1Hutanjya = "" Then         '第１公費負担者番号の表示
            K1Hutanjya = Flds(1)
            K1Jyukyusya = Flds(2)
            K1day = Flds(4)
            lblKouhi1No.Text = StrConv(Flds(1), vbWide)
            lblKouhi1JyukyuNo.Text = StrConv(Flds(2), vbWide)
            ' CInt drops leading zeros before the full-width conversion, so a field of "05" shows
            ' as "５日".
            lblKouhi1Nissuu.Text = StrConv(CInt(Flds(4)), vbWide) & "日"        '枠移動
            lblKouhi1NissuuDPC.Text = StrConv(CInt(Flds(4)), vbWide) & "日"     '枠移動
            ' This second day label takes the raw field through SpaceStr instead of CInt, prefixed
            ' with the circled slot digit.
            lblKouhi1Nissuu2.Text = "①" & SpaceStr(Flds(4), 2, 0, True) & "日"   '2002/12/27
            ' "#,0" groups thousands before widening, so 12345 becomes "１２，３４５".
            lblK1SeikyuTen.Text = StrConv(CInt(Flds(5)).ToString("#,0"), vbWide)
            If Flds(6) <> "" Then lblK1HutanKin.Text = StrConv(CInt(Flds(6)).ToString("#,0"), vbWide)
            ' RINyuGai 1 takes the bracket amount from Flds(7) and any other value takes Flds(8).
            ' Slot 1 replaces the bracket label text, and slots 2 to 4 append to it, so the
            ' amounts build up in slot order, e.g. "(1,000)(2,000)". These amounts stay narrow.
            If RInfo(RezeptNo).RINyuGai = 1 Then    '被保険者の場合
                If Flds(7) <> "" Then   'Flds(7)      '負担金額（かっこ）
                    lblHOKouhiKakkoKin.Text = "(" & CInt(Flds(7)).ToString("#,0") & ")"
                    K1Taisyo = Flds(7)
                End If
            Else
                If Flds(8) <> "" Then   'Flds(8)      '負担金額（かっこ）
                    lblHOKouhiKakkoKin.Text = "(" & CInt(Flds(8)).ToString("#,0") & ")"
                    K1Taisyo = Flds(8)
                End If
            End If

            If Flds(10) <> "" Then lblK1SyokujiKai.Text = StrConv(CInt(Flds(10)), vbWide)
            If Flds(11) <> "" Then lblK1SyokujiSeikyuKin.Text = StrConv(CInt(Flds(11)).ToString("#,0"), vbWide)
            ' Flds(12) is read only when RINyuGai is 3, so shorter records are accepted in the
            ' other cases.
            If RInfo(RezeptNo).RINyuGai = 3 Then    '入院外の場合
                If Flds(12) <> "" Then lblK1SyokujiHyojyun.Text = StrConv(CInt(Flds(12)).ToString("#,0"), vbWide)
            End If
        ElseIf K2Hutanjya = "" Then     '第２公費負担者番号の表示
            ' Slot 2 mirrors slot 1 except that its bracket amount is appended to the existing
            ' text.
            K2Hutanjya = Flds(1)
            K2Jyukyusya = Flds(2)
            K2day = Flds(4)
            lblKouhi2No.Text = StrConv(Flds(1), vbWide)
            lblKouhi2JyukyuNo.Text = StrConv(Flds(2), vbWide)
            lblKouhi2Nissuu.Text = StrConv(CInt(Flds(4)), vbWide) & "日"        '枠移動
            lblKouhi2NissuuDPC.Text = StrConv(CInt(Flds(4)), vbWide) & "日"     '枠移動
            lblKouhi2Nissuu2.Text = "②" & SpaceStr(Flds(4), 2, 0, True) & "日"   '2002/12/27
            lblK2SeikyuTen.Text = StrConv(CInt(Flds(5)).ToString("#,0"), vbWide)
            If Flds(6) <> "" Then lblK2HutanKin.Text = StrConv(CInt(Flds(6)).ToString("#,0"), vbWide)
            If RInfo(RezeptNo).RINyuGai = 1 Then    '被保険者の場合
                If Flds(7) <> "" Then   'Flds(7)      '負担金額（かっこ）
                    lblHOKouhiKakkoKin.Text = lblHOKouhiKakkoKin.Text & "(" & CInt(Flds(7)).ToString("#,0") & ")"
                    K2Taisyo = Flds(7)
                End If
            Else
                If Flds(8) <> "" Then   'Flds(8)      '負担金額（かっこ）
                    lblHOKouhiKakkoKin.Text = lblHOKouhiKakkoKin.Text & "(" & CInt(Flds(8)).ToString("#,0") & ")"
                    K2Taisyo = Flds(8)
                End If
            End If

            If Flds(10) <> "" Then lblK2SyokujiKai.Text = StrConv(CInt(Flds(10)), vbWide)
            If Flds(11) <> "" Then lblK2SyokujiSeikyuKin.Text = StrConv(CInt(Flds(11)).ToString("#,0"), vbWide)
            If RInfo(RezeptNo).RINyuGai = 3 Then    '入院外の場合
                If Flds(12) <> "" Then lblK2SyokujiHyojyun.Text = StrConv(CInt(Flds(12)).ToString("#,0"), vbWide)
            End If
        ElseIf K3Hutanjya = "" Then     '第３公費負担者番号の表示
            '2002/12/27
            K3Hutanjya = Flds(1)
            ' Slot 3 has no number or day labels. Its heading, payer, recipient and day count go
            ' into four lsvTekiyo rows. Each row gets six subitems, which puts the text in column
            ' 5 and leaves columns 2 and 3 empty, so styles 2 and 3 of TekiyoSima colour these
            ' rows without toggling the flag.
            K3Jyukyusya = Flds(2)
            K3day = Flds(4)
            Dim ListItemA As New ListViewItem("")
            With lsvTekiyo
                ' The item is added first and its subitems filled next, and TekiyoSima runs only
                ' after that. Styles 2 and 3 read SubItems(3) and SubItems(2) of the last row,
                ' which must already exist.
                .Items.Add(ListItemA)
                ListItemA.SubItems.Add("")
                ListItemA.SubItems.Add("")
                ListItemA.SubItems.Add("")
                ListItemA.SubItems.Add("")
                ListItemA.SubItems.Add("第３公費")
                ListItemA.SubItems.Add("")
            End With
            TekiyoSima()
            Dim ListItemB As New ListViewItem("")
            With lsvTekiyo
                .Items.Add(ListItemB)
                ListItemB.SubItems.Add("")
                ListItemB.SubItems.Add("")
                ListItemB.SubItems.Add("")
                ListItemB.SubItems.Add("")
                ListItemB.SubItems.Add("公３（" & StrConv(SpaceStr(Flds(1), 8, 1, False), vbWide) & "）")
                ListItemB.SubItems.Add("")
            End With
            TekiyoSima()
            Dim ListItemC As New ListViewItem("")
            With lsvTekiyo
                .Items.Add(ListItemC)
                ListItemC.SubItems.Add("")
                ListItemC.SubItems.Add("")
                ListItemC.SubItems.Add("")
                ListItemC.SubItems.Add("")
                ListItemC.SubItems.Add("受（" & StrConv(SpaceStr(Flds(2), 7, 1, False), vbWide) & "）")
                ListItemC.SubItems.Add("")
            End With
            TekiyoSima()
            Dim ListItemD As New ListViewItem("")
            With lsvTekiyo
                .Items.Add(ListItemD)
                ListItemD.SubItems.Add("")
                ListItemD.SubItems.Add("")
                ListItemD.SubItems.Add("")
                ListItemD.SubItems.Add("")
                ' CInt runs before SpaceStr here, so leading zeros of the day count are dropped.
                ListItemD.SubItems.Add("実（" & StrConv(SpaceStr(CInt(Flds(4)), 2, 0, False), vbWide) & "日）")
                ListItemD.SubItems.Add("")
            End With
            TekiyoSima()

            ' The amount fields of slot 3 still go to their own labels, and its bracket amount is
            ' appended like slot 2's.
            lblK3SeikyuTen.Text = StrConv(CInt(Flds(5)).ToString("#,0"), vbWide)
            If Flds(6) <> "" Then lblK3HutanKin.Text = StrConv(CInt(Flds(6)).ToString("#,0"), vbWide)
            If RInfo(RezeptNo).RINyuGai = 1 Then    '被保険者の場合
                If Flds(7) <> "" Then   'Flds(7)      '負担金額（かっこ）
                    lblHOKouhiKakkoKin.Text = lblHOKouhiKakkoKin.Text & "(" & CInt(Flds(7)).ToString("#,0") & ")"
                    K3Taisyo = Flds(7)
                End If
            Else
                If Flds(8) <> "" Then   'Flds(8)      '負担金額（かっこ）
                    lblHOKouhiKakkoKin.Text = lblHOKouhiKakkoKin.Text & "(" & CInt(Flds(8)).ToString("#,0") & ")"
                    K3Taisyo = Flds(8)
                End If
            End If

            If Flds(10) <> "" Then lblK3SyokujiKai.Text = StrConv(CInt(Flds(10)), vbWide)
            If Flds(11) <> "" Then lblK3SyokujiSeikyuKin.Text = StrConv(CInt(Flds(11)).ToString("#,0"), vbWide)
            If RInfo(RezeptNo).RINyuGai = 3 Then    '入院外の場合
                If Flds(12) <> "" Then lblK3SyokujiHyojyun.Text = StrConv(CInt(Flds(12)).ToString("#,0"), vbWide)
            End If
        ElseIf K4Hutanjya = "" Then     '第４公費負担者番号の表示
            '2002/12/27
            K4Hutanjya = Flds(1)
            ' Slot 4 repeats slot 3 with its own heading and label prefix.
            K4Jyukyusya = Flds(2)
            K4day = Flds(4)
            Dim ListItemA As New ListViewItem("")
            With lsvTekiyo
                .Items.Add(ListItemA)
                ListItemA.SubItems.Add("")
                ListItemA.SubItems.Add("")
                ListItemA.SubItems.Add("")
                ListItemA.SubItems.Add("")
                ListItemA.SubItems.Add("第４公費")
                ListItemA.SubItems.Add("")
            End With
            TekiyoSima()
            Dim ListItemB As New ListViewItem("")
            With lsvTekiyo
                .Items.Add(ListItemB)
                ListItemB.SubItems.Add("")
                ListItemB.SubItems.Add("")
                ListItemB.SubItems.Add("")
                ListItemB.SubItems.Add("")
                ListItemB.SubItems.Add("公４（" & StrConv(SpaceStr(Flds(1), 8, 1, False), vbWide) & "）")
                ListItemB.SubItems.Add("")
            End With
            TekiyoSima()
            Dim ListItemC As New ListViewItem("")
            With lsvTekiyo
                .Items.Add(ListItemC)
                ListItemC.SubItems.Add("")
                ListItemC.SubItems.Add("")
                ListItemC.SubItems.Add("")
                ListItemC.SubItems.Add("")
                ListItemC.SubItems.Add("受（" & StrConv(SpaceStr(Flds(2), 7, 1, False), vbWide) & "）")
                ListItemC.SubItems.Add("")
            End With
            TekiyoSima()
            Dim ListItemD As New ListViewItem("")
            With lsvTekiyo
                .Items.Add(ListItemD)
                ListItemD.SubItems.Add("")
                ListItemD.SubItems.Add("")
                ListItemD.SubItems.Add("")
                ListItemD.SubItems.Add("")
                ListItemD.SubItems.Add("実（" & StrConv(SpaceStr(CInt(Flds(4)), 2, 0, False), vbWide) & "日）")
                ListItemD.SubItems.Add("")
            End With
            TekiyoSima()

            lblK4SeikyuTen.Text = StrConv(CInt(Flds(5)).ToString("#,0"), vbWide)
            If Flds(6) <> "" Then lblK4HutanKin.Text = StrConv(CInt(Flds(6)).ToString("#,0"), vbWide)
            If RInfo(RezeptNo).RINyuGai = 1 Then    '被保険者の場合
                If Flds(7) <> "" Then   'Flds(7)      '負担金額（かっこ）
                    lblHOKouhiKakkoKin.Text = lblHOKouhiKakkoKin.Text & "(" & CInt(Flds(7)).ToString("#,0") & ")"
                    K4Taisyo = Flds(7)
                End If
            Else
                If Flds(8) <> "" Then   'Flds(8)      '負担金額（かっこ）
                    lblHOKouhiKakkoKin.Text = lblHOKouhiKakkoKin.Text & "(" & CInt(Flds(8)).ToString("#,0") & ")"
                    K4Taisyo = Flds(8)
                End If
            End If

            If Flds(10) <> "" Then lblK4SyokujiKai.Text = StrConv(CInt(Flds(10)), vbWide)
            If Flds(11) <> "" Then lblK4SyokujiSeikyuKin.Text = StrConv(CInt(Flds(11)).ToString("#,0"), vbWide)
            If RInfo(RezeptNo).RINyuGai = 3 Then    '入院外の場合
                If Flds(12) <> "" Then lblK4SyokujiHyojyun.Text = StrConv(CInt(Flds(12)).ToString("#,0"), vbWide)
            End If
        End If
    End Sub
    Private Sub DispSN(ByVal RezeptNo As Integer, ByVal RecNo As Integer)
        Dim Flds() As String = Split(RezeptData(RecNo), ",")
        ' Only Flds(6) is read, converted to half width, so the record needs at least seven
        ' fields.
        lblHokenEdabanNo.Text = StrConv(Flds(6), vbNarrow)
    End Sub
    '摘要行の背景色を交互に表示する処理
    Private Sub TekiyoSima()
        ' Only the last row of lsvTekiyo is coloured, so this must be called once right after each
        ' row is added. Style 1 colours a row when the count is odd, striping rows 1, 3, 5. Styles
        ' 2 and 3 flip the persistent flag on each row that has a date (column 3) or points
        ' (column 2). Rows without one keep the current colour, so a whole dated group shares one
        ' shade. Any other style leaves rows uncoloured.
        Select Case TekiyoSimaStyle
            Case 1      '折り返し時、一行ごとに交互に背景色を塗る
                If lsvTekiyo.Items.Count Mod 2 = 1 Then
                    lsvTekiyo.Items(lsvTekiyo.Items.Count - 1).BackColor = TekiyoBackChangeColor
                End If
            Case 2      '日付が変わる毎に背景色を排他的に交互に塗る
                If lsvTekiyo.Items(lsvTekiyo.Items.Count - 1).SubItems(3).Text <> "" Then   '日付があれば
                    ' This toggle has the same effect as Not TekiyoBackColorFlag. The flag keeps
                    ' its value between calls and between routines.
                    If TekiyoBackColorFlag = False Then TekiyoBackColorFlag = True Else TekiyoBackColorFlag = False
                End If
                If TekiyoBackColorFlag = True Then lsvTekiyo.Items(lsvTekiyo.Items.Count - 1).BackColor = TekiyoBackChangeColor '2002/11/25
            Case 3      '点数欄に記載があれば
                If lsvTekiyo.Items(lsvTekiyo.Items.Count - 1).SubItems(2).Text <> "" Then   '点数があれば
                    If TekiyoBackColorFlag = False Then TekiyoBackColorFlag = True Else TekiyoBackColorFlag = False
                End If
                If TekiyoBackColorFlag = True Then lsvTekiyo.Items(lsvTekiyo.Items.Count - 1).BackColor = TekiyoBackChangeColor
        End Select
    End Sub
    Private Sub DispGR(ByVal RecNo As Integer)
        Dim Flds() As String = Split(RezeptData(RecNo), ",")

        ' The first row carries "GR" in column 0 and the IkaSanteiCode text for Flds(1) in column
        ' 5, in maroon.
        Dim ListItem1 As New ListViewItem("GR")
        With lsvTekiyo
            .Items.Add(ListItem1)
            ListItem1.SubItems.Add("")
            ListItem1.SubItems.Add("")
            ListItem1.SubItems.Add("")
            ListItem1.SubItems.Add("")
            ListItem1.SubItems.Add(IkaSanteiCode(CInt(Flds(1))))
            ListItem1.SubItems.Add("")
            ListItem1.ForeColor = Color.Maroon                   '文字色を設定
        End With
        TekiyoSima()

        ' The DPC code row is added only when Flds(2) is not blank after trimming.
        If Trim(Flds(2)) <> "" Then '２５年度改正対応
            Dim ListItem2 As New ListViewItem("")
            With lsvTekiyo
                .Items.Add(ListItem2)
                ListItem2.SubItems.Add("")
                ListItem2.SubItems.Add("")
                ListItem2.SubItems.Add("")
                ListItem2.SubItems.Add("")
                ListItem2.SubItems.Add("ＤＰＣコード：" & StrConv(Flds(2), vbWide))
                ListItem2.SubItems.Add("")
                ListItem2.ForeColor = Color.Maroon                   '文字色を設定
            End With
        End If
        ' When no DPC row was added, this repeats the call on the GR row and changes nothing. The
        ' row's date and points columns are empty, and style 1 sees the same count.
        TekiyoSima()

    End Sub
    Private Sub DispSY(ByVal RezeptNo As Integer, ByVal RecNo As Integer)
        Dim Flds() As String = Split(RezeptData(RecNo), ",")
        ' The display name comes from RezeptExtra(3), not from the record. Flds(6) = "01" adds the
        ' main marker, and a non-empty Flds(7) is appended in full-width brackets.
        Dim strSyobyoMsg As String = RezeptExtra(3)
        ' The line number is based on the row count plus one. It is used only if a new row is
        ' created, so merged records do not use up a number.
        Dim sLnNo As String = "(" & SpaceStr((lsvSyobyo.Items.Count + 1), 2, 0, False) & ") "
        Dim strNengappi As String = Nengappi(SEItoWA(Flds(2)), 3)
        Dim TenkiN As String = TenkiNameIka(CInt(Flds(3)))
        Dim TBefor As String
        Dim SyobyoFlag As Boolean = False
        If lsvSyobyo.Items.Count = 0 Then
            TBefor = ""
        Else
            ' TBefor keeps the whole previous name cell, including its numbered prefix.
            TBefor = lsvSyobyo.Items(lsvSyobyo.Items.Count - 1).SubItems(1).Text      '前の傷病名
        End If
        If Flds(6) = "01" Then strSyobyoMsg = strSyobyoMsg & "（主）"
        If Flds(7) <> "" Then strSyobyoMsg = strSyobyoMsg & "（" & Trim(Flds(7)) & "）"
        '### 【Ｖ３．０Ｆ】追加ロジック 2018.04.17 ---------->>>>
        '主病名のもとに6桁コードの傷病名はつなげる
        If ((SyuByomeiFlag = "01" And Flds(6) = "01") Or (SyuByomeiFlag = "" And Flds(6) = "")) And TBefor <> "" Then     '主病名の場合
            ' A merge needs four things: the main-disease status of this record matches the
            ' previous call's SyuByomeiFlag, a previous row exists, and that row has the same date
            ' text and the same outcome text.
            If lsvSyobyo.Items(lsvSyobyo.Items.Count - 1).SubItems(2).Text = strNengappi Then   '年月日がある場合
                If lsvSyobyo.Items(lsvSyobyo.Items.Count - 1).SubItems(3).Text = TenkiN Then   '転帰がある場合
                    ' Splitting on the ASCII ")" and taking ss(1) drops the "(n" prefix. Suffixes
                    ' use full-width brackets, so they are not split. An ASCII ")" inside a name
                    ' would cut the measured text short.
                    Dim ss() As String = Split(TBefor, ")")
                    ' Len counts characters. The merged text of earlier records is included, so 24
                    ' characters caps the whole joined line, not each name.
                    If Len(Trim(ss(1)) & "　" & strSyobyoMsg) <= 24 Then    '24文字まではおなじ傷病名欄に表示する
                        SyobyoFlag = True
                    End If
                End If
            End If
        End If

        If SyobyoFlag = False Then
            Dim ListItem1 As New ListViewItem(Flds(1))
            With lsvSyobyo
                .Items.Add(ListItem1)
                ListItem1.SubItems.Add(sLnNo & strSyobyoMsg)        '傷病名
                ListItem1.SubItems.Add(strNengappi)                 '年月日
                ListItem1.SubItems.Add(TenkiN)                      '転帰
                ' A new row is striped when the row count after adding it is odd.
                If lsvSyobyo.Items.Count Mod 2 = 1 Then ListItem1.BackColor = TekiyoBackChangeColor '2002/11/25
            End With
        Else
            ' On a merge, the code is appended to column 0 with a space and the name to column 1
            ' with a full-width space. Date and outcome already match and stay unchanged.
            lsvSyobyo.Items(lsvSyobyo.Items.Count - 1).SubItems(0).Text = lsvSyobyo.Items(lsvSyobyo.Items.Count - 1).SubItems(0).Text & " " & Flds(1)
            lsvSyobyo.Items(lsvSyobyo.Items.Count - 1).SubItems(1).Text = TBefor & "　" & strSyobyoMsg
        End If

        '２５年度様式改正対応
        Dim ListItem11 As New ListViewItem(Flds(1))
        ' lsvTSyobyo always gets its own unmerged row per record, without the line number. Its
        ' outcome text is copied from the last lsvSyobyo row with full-width spaces removed, and
        ' that row's outcome equals TenkiN whether or not a merge happened.
        With lsvTSyobyo
            .Items.Add(ListItem11)
            ListItem11.SubItems.Add(strSyobyoMsg)                       '傷病名
            ListItem11.SubItems.Add(Nengappi(SEItoWA(Flds(2)), 3))   '年月日
            ListItem11.SubItems.Add(Replace(lsvSyobyo.Items(lsvSyobyo.Items.Count - 1).SubItems(3).Text, "　", ""))
            If lsvTSyobyo.Items.Count Mod 2 = 1 Then ListItem11.BackColor = TekiyoBackChangeColor
        End With

        ' When RezeptExtra(2) is "0", both start-date output routines run after each disease
        ' record.
        If RezeptExtra(2) = "0" Then
            SyobyoKigenOut()        '選択した様式の傷病名の起算日を出力
            TSyobyoKigenOut() '2025/05/01 特定疾患自動設定
        End If

        ' For a search hit, UseItemStyleForSubItems is turned off so only the name column takes
        ' the search colour. The item's BackColor is stored on its first subitem, so SubItems(0)
        ' shows whether the row was striped. If it was, the stripe is copied to all four subitems,
        ' because item-level colour no longer reaches them.
        If SearchStrFlag = True Then
            If SearchStrHitFlag(RecNo) Then
                If lsvSyobyo.Items(lsvSyobyo.Items.Count - 1).SubItems(0).BackColor = TekiyoBackChangeColor Then
                    lsvSyobyo.Items(lsvSyobyo.Items.Count - 1).UseItemStyleForSubItems = False
                    lsvSyobyo.Items(lsvSyobyo.Items.Count - 1).SubItems(1).ForeColor = Str_SearchColor
                    lsvSyobyo.Items(lsvSyobyo.Items.Count - 1).SubItems(0).BackColor = TekiyoBackChangeColor
                    lsvSyobyo.Items(lsvSyobyo.Items.Count - 1).SubItems(1).BackColor = TekiyoBackChangeColor
                    lsvSyobyo.Items(lsvSyobyo.Items.Count - 1).SubItems(2).BackColor = TekiyoBackChangeColor
                    lsvSyobyo.Items(lsvSyobyo.Items.Count - 1).SubItems(3).BackColor = TekiyoBackChangeColor
                Else
                    lsvSyobyo.Items(lsvSyobyo.Items.Count - 1).UseItemStyleForSubItems = False
                    lsvSyobyo.Items(lsvSyobyo.Items.Count - 1).SubItems(1).ForeColor = Str_SearchColor
                End If
                If lsvTSyobyo.Items(lsvTSyobyo.Items.Count - 1).SubItems(0).BackColor = TekiyoBackChangeColor Then
                    lsvTSyobyo.Items(lsvTSyobyo.Items.Count - 1).UseItemStyleForSubItems = False
                    lsvTSyobyo.Items(lsvTSyobyo.Items.Count - 1).SubItems(1).ForeColor = Str_SearchColor
                    lsvTSyobyo.Items(lsvTSyobyo.Items.Count - 1).SubItems(0).BackColor = TekiyoBackChangeColor
                    lsvTSyobyo.Items(lsvTSyobyo.Items.Count - 1).SubItems(1).BackColor = TekiyoBackChangeColor
                    lsvTSyobyo.Items(lsvTSyobyo.Items.Count - 1).SubItems(2).BackColor = TekiyoBackChangeColor
                    lsvTSyobyo.Items(lsvTSyobyo.Items.Count - 1).SubItems(3).BackColor = TekiyoBackChangeColor
                Else
                    lsvTSyobyo.Items(lsvTSyobyo.Items.Count - 1).UseItemStyleForSubItems = False
                    lsvTSyobyo.Items(lsvTSyobyo.Items.Count - 1).SubItems(1).ForeColor = Str_SearchColor
                End If
            End If
        End If

        ' The flag is set only after the merge test, so the next record is compared with this one.
        If Flds(6) = "01" Then
            SyuByomeiFlag = "01"        '主病名フラグＯＮ
        Else
            SyuByomeiFlag = ""
        End If

    End Sub

#End Region

End Class
