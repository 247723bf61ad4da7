Public Class Form_ViewTensuDetails
    ''' <summary>
    ''' These copies hold the display state last drawn; the timer tick compares the shared values
    ''' against them to spot a change of claim.
    ''' </summary>
    Dim Tensu_RezeptDispSinryoNengetu As Integer = RezeptDispSinryoNengetu
    Dim Tensu_RezeptDispNo As Integer = RezeptDispNo
    Dim Tensu_RezeptDispType As Integer = RezeptDispType
    Dim Tensu_RezeptDispMeisaiNo As Integer = RezeptDispMeisaiNo

    Private Sub Form_ViewTensuDetails_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        'ウィンドウを最前面に表示
        If chkMostTop.Checked Then
            Me.TopMost = True
        Else
            Me.TopMost = False
        End If

        '点数欄作成
        DispTensuDetails()
        Timer_DispRezeptCheck.Enabled = True
    End Sub

    Private Sub btnClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnClose.Click
        Me.Close()
    End Sub

    Private Sub chkMostTop_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkMostTop.CheckedChanged
        If chkMostTop.Checked Then
            Me.TopMost = True
        Else
            Me.TopMost = False
        End If
    End Sub

    ''' <summary>
    ''' Draws one row per 点数欄 category of the claim on the main screen, from the totals that
    ''' TGCalc (外来) or TNCalc (入院・DPC) built while RezeptDisp showed it. The main screen shows
    ''' only TenKei(0) and TenKei(1); here all five payers are shown: 0 保険, 1-4 公費①-④.
    ''' </summary>
    Private Sub DispTensuDetails()
        ' The title is reset first so the chart number and name are not appended twice.
        Me.Text = "点数欄詳細"
        lsvTensuDetails.Items.Clear()
        ' With no claims, RInfo is not indexed and the list stays empty.
        If RezeptMax_All = 0 Or RezeptDispNo < 1 Then
            Exit Sub
        End If
        ' RezeptDispNo counts from 1.
        Me.Text = Me.Text & "　カルテ番号：" & RInfo(RezeptDispNo - 1).RSKarteNo & "　患者氏名：" & RInfo(RezeptDispNo - 1).RSName

        lsvTensuDetails.BeginUpdate()
        ' RezeptDisp calls TGairaiDisp for type 1 and TNyuinDisp otherwise; the rows follow the same
        ' split. Captions are those of the main screen's labels, the number going to 識別.
        If RezeptDispType = 1 Then
            '外来
            TensuRowAdd("G110", "11", "初　　診", "", KaiStr(G110Kai, "回"), G110TenKei)
            TensuRowAdd("G120", "12", "再　　　　診", TenStr(DispG120Ten, G120Ten), KaiStr(G120Kai, "回"), G120TenKei)
            TensuRowAdd("G122", "12", "外来管理加算", TenStr(DispG122Ten, G122Ten), KaiStr(G122Kai, "回"), G122TenKei)
            TensuRowAdd("G123", "12", "時　 間　 外", TenStr(DispG123Ten, G123Ten), KaiStr(G123Kai, "回"), G123TenKei)
            TensuRowAdd("G124", "12", "休　　　　日", TenStr(DispG124Ten, G124Ten), KaiStr(G124Kai, "回"), G124TenKei)
            TensuRowAdd("G125", "12", "深　　　　夜", TenStr(DispG125Ten, G125Ten), KaiStr(G125Kai, "回"), G125TenKei)
            TensuRowAdd("G130", "13", "医学管理", "", "", G130TenKei)
            TensuRowAdd("G140", "14", "往　　　　診", TenStr(DispG140Ten, G140Ten), KaiStr(G140Kai, "回"), G140TenKei)
            TensuRowAdd("G142", "14", "夜　　　　間", TenStr(DispG142Ten, G142Ten), KaiStr(G142Kai, "回"), G142TenKei)
            TensuRowAdd("G143", "14", "深夜 ・ 緊急", TenStr(DispG143Ten, G143Ten), KaiStr(G143Kai, "回"), G143TenKei)
            TensuRowAdd("G144", "14", "在宅患者訪問", TenStr(DispG144Ten, G144Ten), KaiStr(G144Kai, "回"), G144TenKei)
            TensuRowAdd("G145", "14", "そ   の   他", "", "", G145TenKei)
            TensuRowAdd("G146", "14", "薬　　　　剤", "", "", G146TenKei)
            TensuRowAdd("G210", "21", "内 服 薬 剤", "", KaiStr(G210Tan, "単"), G210TenKei)
            TensuRowAdd("G210C", "21", "内 服 調 剤", TenStr(DispG210CTen, G210CTen), KaiStr(G210CKai, "回"), G210CTenKei)
            TensuRowAdd("G220", "22", "頓 服 薬 剤", "", KaiStr(G220Tan, "単"), G220TenKei)
            TensuRowAdd("G230", "23", "外 用 薬 剤", "", KaiStr(G230Tan, "単"), G230TenKei)
            TensuRowAdd("G230C", "23", "外 用 調 剤", TenStr(DispG230CTen, G230CTen), KaiStr(G230CKai, "回"), G230CTenKei)
            TensuRowAdd("G250", "25", "処　　　 方", TenStr(DispG250Ten, G250Ten), KaiStr(G250Kai, "回"), G250TenKei)
            TensuRowAdd("G260", "26", "麻　　　 毒", "", KaiStr(G260Kai, "回"), G260TenKei)
            TensuRowAdd("G270", "27", "調　　　 基", "", "", G270TenKei)
            TensuRowAdd("G311", "31", "皮下・筋肉内", "", KaiStr(G311Kai, "回"), G311TenKei)
            TensuRowAdd("G321", "32", "静　 脈 　内", "", KaiStr(G321Kai, "回"), G321TenKei)
            TensuRowAdd("G331", "33", "そ　 の 　他", "", KaiStr(G331Kai, "回"), G331TenKei)
            TensuRowAdd("G400", "40", "処　　　　置", "", KaiStr(G400Kai, "回"), G400TenKei)
            TensuRowAdd("G400Y", "40", "薬　　　　剤", "", "", G400YTenKei)
            TensuRowAdd("G500", "50", "手術 ・ 麻酔", "", KaiStr(G500Kai, "回"), G500TenKei)
            TensuRowAdd("G500Y", "50", "薬　　　　剤", "", "", G500YTenKei)
            TensuRowAdd("G600", "60", "検査 ・ 病理", "", KaiStr(G600Kai, "回"), G600TenKei)
            TensuRowAdd("G600Y", "60", "薬　　　　剤", "", "", G600YTenKei)
            TensuRowAdd("G700", "70", "画 像  診 断", "", KaiStr(G700Kai, "回"), G700TenKei)
            TensuRowAdd("G700Y", "70", "薬　　　　剤", "", "", G700YTenKei)
            TensuRowAdd("G800S", "80", "処 方 せ ん", "", KaiStr(G800SKai, "回"), G800STenKei)
            TensuRowAdd("G800", "80", "そ　 の　 他", "", "", G800TenKei)
            TensuRowAdd("G800Y", "80", "薬　　　　剤", "", "", G800YTenKei)
        Else
            '入院・ＤＰＣ
            TensuRowAdd("N110", "11", "初　　診", "", KaiStr(N110Kai, "回"), N110TenKei)
            TensuRowAdd("N130", "13", "医学管理", "", "", N130TenKei)
            TensuRowAdd("N140", "14", "在　　宅", "", "", N140TenKei)
            TensuRowAdd("N210", "21", "内　　　服", "", KaiStr(N210Tan, "単"), N210TenKei)
            TensuRowAdd("N220", "22", "頓　　　服", "", KaiStr(N220Tan, "単"), N220TenKei)
            TensuRowAdd("N230", "23", "外　　　用", "", KaiStr(N230Tan, "単"), N230TenKei)
            TensuRowAdd("N240", "24", "調　　　剤", "", KaiStr(N240Day, "日"), N240TenKei)
            TensuRowAdd("N260", "26", "麻　　　毒", "", KaiStr(N260Day, "日"), N260TenKei)
            TensuRowAdd("N270", "27", "調　　　基", "", "", N270TenKei)
            TensuRowAdd("N280", "28", "そ　の　他", "", "", N280TenKei)
            TensuRowAdd("N311", "31", "皮下筋肉内", "", KaiStr(N311Kai, "回"), N311TenKei)
            TensuRowAdd("N321", "32", "静　脈　内", "", KaiStr(N321Kai, "回"), N321TenKei)
            TensuRowAdd("N331", "33", "そ　の　他", "", KaiStr(N331Kai, "回"), N331TenKei)
            TensuRowAdd("N400", "40", "処　　　置", "", KaiStr(N400Kai, "回"), N400TenKei)
            TensuRowAdd("N400Y", "40", "薬　　　剤", "", "", N400YTenKei)
            TensuRowAdd("N500", "50", "手術・麻酔", "", KaiStr(N500Kai, "回"), N500TenKei)
            TensuRowAdd("N500Y", "50", "薬　　　剤", "", "", N500YTenKei)
            TensuRowAdd("N600", "60", "検査・病理", "", KaiStr(N600Kai, "回"), N600TenKei)
            TensuRowAdd("N600Y", "60", "薬　　　剤", "", "", N600YTenKei)
            TensuRowAdd("N700", "70", "画 像 診 断", "", KaiStr(N700Kai, "回"), N700TenKei)
            TensuRowAdd("N700Y", "70", "薬　　　剤", "", "", N700YTenKei)
            TensuRowAdd("N800", "80", "そ　の　他", "", "", N800TenKei)
            TensuRowAdd("N800Y", "80", "薬　　　剤", "", "", N800YTenKei)
            ' The five 入院料 slots each hold one point value (点 × 日), as on the main screen.
            TensuRowAdd("N9031", "90", "入院基本料・加算", TenStr(True, N9031Ten), KaiStr(N9031Day, "日"), N9031TenKei)
            TensuRowAdd("N9032", "90", "入院基本料・加算", TenStr(True, N9032Ten), KaiStr(N9032Day, "日"), N9032TenKei)
            TensuRowAdd("N9033", "90", "入院基本料・加算", TenStr(True, N9033Ten), KaiStr(N9033Day, "日"), N9033TenKei)
            TensuRowAdd("N9034", "90", "入院基本料・加算", TenStr(True, N9034Ten), KaiStr(N9034Day, "日"), N9034TenKei)
            TensuRowAdd("N9035", "90", "入院基本料・加算", TenStr(True, N9035Ten), KaiStr(N9035Day, "日"), N9035TenKei)
            TensuRowAdd("N920", "92", "特定入院料・その他", "", "", N920TenKei)
        End If
        lsvTensuDetails.EndUpdate()
    End Sub

    ''' <summary>
    ''' Adds one row: the key names the total (e.g. "G120") so a row can be found again, then the
    ''' 識別, caption, unit point, count and the five payer totals TenKei(0) to TenKei(4). A zero is
    ''' shown blank, as SpaceStr does on the main screen.
    ''' </summary>
    Private Sub TensuRowAdd(ByVal Key As String, ByVal Sikibetu As String, ByVal KoumokuName As String, ByVal TenText As String, ByVal KaiText As String, ByVal TenKei As Array)
        Dim lv As ListViewItem = New ListViewItem(Sikibetu)
        lv.Name = Key
        With lsvTensuDetails
            .Items.Add(lv)
            ' 項目を追加
            lv.SubItems.Add(KoumokuName)
            lv.SubItems.Add(TenText)
            lv.SubItems.Add(KaiText)
            For i As Integer = 0 To 4
                lv.SubItems.Add(Trim(SpaceStr(TenKei.GetValue(i), 7, 0, True)))
            Next
        End With
    End Sub

    ''' <summary>
    ''' The unit point is shown only while its Disp flag holds, i.e. while every line of the
    ''' category had the same points (TGCalc clears the flag on a second value).
    ''' </summary>
    Private Function TenStr(ByVal DispTen As Boolean, ByVal Ten As Object) As String
        If DispTen = False Then
            Return ""
        End If
        Return Trim(SpaceStr(Ten, 6, 0, True))
    End Function

    Private Function KaiStr(ByVal Kai As Object, ByVal Tani As String) As String
        Dim Strbuff As String = Trim(SpaceStr(Kai, 4, 0, True))
        If Strbuff = "" Then
            Return ""
        End If
        Return Strbuff & " " & Tani
    End Function

    Private Sub Timer_DispRezeptCheck_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer_DispRezeptCheck.Tick
        ' The timer is stopped during the tick so a slow redraw cannot overlap the next tick.
        Timer_DispRezeptCheck.Enabled = False

        ' While the main screen is being updated the totals are half built. The saved values stay
        ' unchanged, so a change made during the pause is still picked up afterwards.
        If Win_Update_Stop = True Then
            Timer_DispRezeptCheck.Enabled = True
            Exit Sub
        End If

        '表示中のレセプト番号が変わったことを確認する
        If RezeptDispNo <> Tensu_RezeptDispNo Then
            DispTensuDetails()
        ElseIf RezeptDispMeisaiNo <> Tensu_RezeptDispMeisaiNo Then
            DispTensuDetails()
        ElseIf RezeptDispType <> Tensu_RezeptDispType Then
            DispTensuDetails()
        ElseIf RezeptDispSinryoNengetu <> Tensu_RezeptDispSinryoNengetu Then
            DispTensuDetails()
        End If

        '表示中のレセプト番号に設定する
        Tensu_RezeptDispNo = RezeptDispNo
        Tensu_RezeptDispMeisaiNo = RezeptDispMeisaiNo
        Tensu_RezeptDispType = RezeptDispType
        Tensu_RezeptDispSinryoNengetu = RezeptDispSinryoNengetu

        Timer_DispRezeptCheck.Enabled = True
    End Sub
End Class
