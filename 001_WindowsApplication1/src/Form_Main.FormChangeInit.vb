' Fills the main form's receipt views. GetSinryoDays lists, in the reference list, each receipt
' that shares the chosen receipt's karte number. It also scans the record lines of the receipts
' from the same treatment month to flag, day by day, which days carry treatment. The FormChange
' routines switch the screen between outpatient, inpatient and DPC layouts, and the FormInit
' routines reset the header, total and section labels to blanks or placeholder templates.
' GetSinryoDays shares state with the rest of the form through SanteiDaysG, SanteiDaysN,
' JyuranRezeptNo and BackupIDNo. BackupIDNo decides whether the list is rebuilt or kept as it is
' on the next call.
Imports System.Drawing.Printing
Imports System.Drawing.Text
Imports System.Net.Mail

Partial Public Class Form_Main
    Inherits Form

#Region " サブ･ファンクション "

    ''' <summary>
    ''' Works on RInfo index RezeptNo. One pass over RInfo 0..RezeptMax_All does three things for
    ''' every entry with the same karte number: it adds a list row (only when the karte number
    ''' changed), it collects the entry's index into JyuranRezeptNo, and, for entries with the same
    ''' treatment month, it walks their RezeptData lines to set day flags. The day flags then colour
    ''' the GDay and NDay cells.
    ''' </summary>
    Private Sub GetSinryoDays(ByVal RezeptNo As Integer)
        Dim idx As Integer '診療行為単位ループカウンタ
        Dim idx2 As Integer
        Dim Jyusin As String
        Dim BackupFlag As Boolean
        Dim RecNo As Integer

        ' Index 0..30 stands for day 1..31. A flag of 0 means no record, 1 means the chosen
        ' receipt has a record that day, and 2 means only another receipt of the same month does.
        For idx = 0 To 30
            SanteiDaysG(idx) = 0
            SanteiDaysN(idx) = 0
        Next idx
        Jyusin = RInfo(RezeptNo).RSKarteNo

        ' Rebuilt from empty on each call, so it holds only the current karte number's receipt
        ' indexes.
        JyuranRezeptNo = ""

        ' When the karte number is the same as on the last call, the list keeps its old rows and
        ' their colours. In that case only the row selection below changes.
        If Jyusin <> BackupIDNo Then
            Me.lsvRezeptReference.Items.Clear()
        End If

        For idx2 = 0 To RezeptMax_All
            If Jyusin = RInfo(idx2).RSKarteNo Then
                '0.3表示する
                If Jyusin <> BackupIDNo Then
                    Dim SDay, TenStr As String
                    ' Takes characters 2-3 and 4-5 of the five-digit treatment value, so 43010
                    ' becomes "30/10".
                    SDay = Mid(RInfo(idx2).RISinryoDate, 2, 2) & "/" & Mid(RInfo(idx2).RISinryoDate, 4, 2)
                    ' A receipt with a return search number gets "（返" and skips the late check
                    ' entirely.
                    If RInfo(idx2).RSHenreiSeikyuSearchNo <> "" Then
                        SDay = SDay & "（返"
                    Else
                        ' The claim value is expected to be one month after treatment. For a
                        ' month-01 claim, subtracting 89 steps back to month 12 of the previous
                        ' year (43101 - 89 = 43012). Otherwise subtracting 1 steps back one month
                        ' (43105 - 1 = 43104). Any other gap adds "（遅".
                        If (RInfo(idx2).RISeikyuDate Mod 100 = 1) Then
                            If ((RInfo(idx2).RISeikyuDate - 89) <> RInfo(idx2).RISinryoDate) Then
                                SDay = SDay & "（遅"
                            End If
                        Else
                            If ((RInfo(idx2).RISeikyuDate - 1) <> RInfo(idx2).RISinryoDate) Then
                                SDay = SDay & "（遅"
                            End If
                        End If
                    End If
                    Dim ListItem As New ListViewItem(SDay)
                    With Me.lsvRezeptReference
                        .Items.Add(ListItem)
                        ' Claim body 1 shows 社保, and every other value shows 国保.
                        If RInfo(idx2).RISeikyuKikan = 1 Then
                            ListItem.SubItems.Add("社保")
                        Else
                            ListItem.SubItems.Add("国保")
                        End If
                        TenStr = MakeOutKamei(RInfo(idx2).RSSinryoKa1, RInfo(idx2).RSSinryoKa2, RInfo(idx2).RSSinryoKa3)
                        ' Turns the "::" separators from MakeOutKamei into "･" and folds a doubled
                        ' "･", so "A::::B" becomes "A･B".
                        TenStr = Replace(Replace(TenStr, "::", "･"), "･･", "･")
                        ' Strips a single trailing separator, so "A::" becomes "A･" and then "A".
                        If Microsoft.VisualBasic.Right(TenStr, 1) = "･" Then
                            TenStr = Mid(TenStr, 1, Len(TenStr) - 1)
                        End If
                        ListItem.SubItems.Add(TenStr)

                        ' 1 shows 外来, 2 shows 入院, and any other value falls through to ＤＰＣ.
                        If RInfo(idx2).RINyuGai = 1 Then
                            ListItem.SubItems.Add("外来")
                        ElseIf RInfo(idx2).RINyuGai = 2 Then
                            ListItem.SubItems.Add("入院")
                        Else
                            ListItem.SubItems.Add("ＤＰＣ")
                        End If

                        ListItem.SubItems.Add(CStr(RInfo(idx2).RIHDay)) '日数
                        ' The "#,0" format inserts thousands separators, so 12345 is shown as
                        ' "12,345".
                        ListItem.SubItems.Add(RInfo(idx2).RIHTen.ToString("#,0")) '点数

                        ListItem.SubItems.Add(RInfo(idx2).RSHokenjya) '保険者
                        ListItem.SubItems.Add(RInfo(idx2).RSHKigou) '保険証記号
                        ListItem.SubItems.Add(RInfo(idx2).RSHBango) '保険証番号 

                        ListItem.SubItems.Add(RInfo(idx2).RSKHutanjya) '公費負担者1
                        ' Applies the same character 2-3 / 4-5 split as the first column, this
                        ' time to the claim value.
                        ListItem.SubItems.Add(Mid(RInfo(idx2).RISeikyuDate, 2, 2) & "/" & Mid(RInfo(idx2).RISeikyuDate, 4, 2)) '請求月
                        ' This display number is subitem index 11, which the selection loop after
                        ' the scan matches against txtDispRezeptNow.
                        ListItem.SubItems.Add(CStr(RInfo(idx2).RIDispNo))

                        ' Inside the loop only idx2 = RezeptMax_All meets this test, so that final
                        ' entry is always drawn grey on the row whatever the other flags say.
                        If idx2 > RezeptMax_All - 1 Then
                            ListItem.ForeColor = Color.WhiteSmoke
                            ListItem.BackColor = Color.DimGray
                        ElseIf ReferenceFlag Then
                            If idx2 = BackupRezeptNo - 1 Then
                                ListItem.BackColor = TekiyoSelectColor
                            ElseIf RInfo(idx2).RISeikyuNo = 0 Then
                                ListItem.BackColor = TekiyoOffColor
                            Else
                                ' Items.Count already includes the row just added, so rows 1, 3, 5
                                ' (odd counts) get the alternate colour. Even rows keep the
                                ' default.
                                If Me.lsvRezeptReference.Items.Count Mod 2 = 1 Then
                                    ListItem.BackColor = TekiyoBackChangeColor
                                End If
                            End If
                        Else
                            If idx2 = RezeptNo Then
                                ListItem.BackColor = TekiyoSelectColor
                            ElseIf RInfo(idx2).RISeikyuNo = 0 Then
                                ListItem.BackColor = TekiyoOffColor
                            Else
                                If Me.lsvRezeptReference.Items.Count Mod 2 = 1 Then
                                    ListItem.BackColor = TekiyoBackChangeColor
                                End If
                            End If
                        End If
                    End With
                End If
                If Not idx2 > RezeptMax_All Then

                    ' Builds a comma list of RInfo indexes for this karte number, such as "3,5,8".
                    If JyuranRezeptNo = "" Then
                        JyuranRezeptNo = idx2
                    Else
                        JyuranRezeptNo = JyuranRezeptNo & "," & idx2
                    End If

                    ' Only receipts whose treatment month equals the chosen receipt's month feed
                    ' the day flags.
                    If RInfo(RezeptNo).RISinryoDate = RInfo(idx2).RISinryoDate Then
                        ' BackupFlag marks whether these record lines belong to the chosen receipt
                        ' itself (flag 1) or to a sibling receipt (flag 2).
                        If RezeptNo = idx2 Then
                            BackupFlag = True
                        Else
                            BackupFlag = False
                        End If

                        Dim EndRireki As Boolean = False
                        ' Reading starts at this receipt's first line in RezeptData and runs until
                        ' the loop reaches a boundary.
                        RecNo = RInfo(idx2).RIRezeptDataRecNo
                        ' Do…Loop Until processes at least one line before the end test.
                        Do
                            Dim CSVstr() As String
                            ' SI and IY lines need at least 44 fields and TO lines at least 48,
                            ' because day 31 is read at field 43 or 47.
                            CSVstr = Split(RezeptData(RecNo), ",")
                            Select Case CSVstr(0)
                                Case "SI"
                                    If RInfo(idx2).RINyuGai = 1 Then
                                        ' Fields 13..43 are days 1..31. A non-empty field sets the
                                        ' day. A flag of 1 is written unconditionally, while 2 is
                                        ' written only over 0. As a result the chosen receipt's
                                        ' marks win whichever receipt is scanned first.
                                        For kaisu = 0 To 30
                                            If CSVstr(13 + kaisu) <> "" Then
                                                If BackupFlag Then
                                                    SanteiDaysG(kaisu) = 1
                                                Else
                                                    If SanteiDaysG(kaisu) = 0 Then
                                                        SanteiDaysG(kaisu) = 2
                                                    End If
                                                End If
                                            End If
                                        Next kaisu
                                    Else
                                        For kaisu = 0 To 30
                                            If CSVstr(13 + kaisu) <> "" Then
                                                If BackupFlag Then
                                                    SanteiDaysN(kaisu) = 1
                                                Else
                                                    If SanteiDaysN(kaisu) = 0 Then
                                                        SanteiDaysN(kaisu) = 2
                                                    End If
                                                End If
                                            End If
                                        Next kaisu
                                    End If
                                Case "IY"
                                    If RInfo(idx2).RINyuGai = 1 Then
                                        For kaisu = 0 To 30
                                            If CSVstr(13 + kaisu) <> "" Then
                                                If BackupFlag Then
                                                    SanteiDaysG(kaisu) = 1
                                                Else
                                                    If SanteiDaysG(kaisu) = 0 Then
                                                        SanteiDaysG(kaisu) = 2
                                                    End If
                                                End If
                                            End If
                                        Next kaisu
                                    Else
                                        For kaisu = 0 To 30
                                            If CSVstr(13 + kaisu) <> "" Then
                                                If BackupFlag Then
                                                    SanteiDaysN(kaisu) = 1
                                                Else
                                                    If SanteiDaysN(kaisu) = 0 Then
                                                        SanteiDaysN(kaisu) = 2
                                                    End If
                                                End If
                                            End If
                                        Next kaisu
                                    End If
                                ' TO lines hold the same day columns four fields later, at fields
                                ' 17..47.
                                Case "TO"
                                    If RInfo(idx2).RINyuGai = 1 Then
                                        For kaisu = 0 To 30
                                            If CSVstr(17 + kaisu) <> "" Then
                                                If BackupFlag Then
                                                    SanteiDaysG(kaisu) = 1
                                                Else
                                                    If SanteiDaysG(kaisu) = 0 Then
                                                        SanteiDaysG(kaisu) = 2
                                                    End If
                                                End If
                                            End If
                                        Next kaisu
                                    Else
                                        For kaisu = 0 To 30
                                            If CSVstr(17 + kaisu) <> "" Then
                                                If BackupFlag Then
                                                    SanteiDaysN(kaisu) = 1
                                                Else
                                                    If SanteiDaysN(kaisu) = 0 Then
                                                        SanteiDaysN(kaisu) = 2
                                                    End If
                                                End If
                                            End If
                                        Next kaisu
                                    End If
                                Case "CD"

                                    ' Outpatient receipts ignore CD lines, so only SanteiDaysN can
                                    ' be set here.
                                    If RInfo(idx2).RINyuGai = 1 Then
                                    Else
                                        ' The converted date must begin with the five-digit
                                        ' treatment value. Characters 6-7 are then taken as the
                                        ' day, so "15" marks index 14. A non-numeric slice makes
                                        ' CInt throw.
                                        If CInt(Mid(SEItoWA(CSVstr(1)), 1, 5)) = RInfo(idx2).RISinryoDate Then
                                            If BackupFlag = True Then
                                                SanteiDaysN(CInt(Mid(SEItoWA(CSVstr(1)), 6, 2)) - 1) = 1
                                            Else
                                                If SanteiDaysN(CInt(Mid(SEItoWA(CSVstr(1)), 6, 2)) - 1) = 0 Then
                                                    SanteiDaysN(CInt(Mid(SEItoWA(CSVstr(1)), 6, 2)) - 1) = 2
                                                End If
                                            End If
                                        End If
                                    End If
                                ' BU lines are read past without effect.
                                Case "BU"
                                ' A RE line starts a receipt. Reading stops when its karte number
                                ' differs, or when the line is at or past the next RInfo entry's
                                ' first line.
                                Case "RE"
                                    Dim sip() As String
                                    sip = Split(KarteNoProcess(CSVstr(13)), ",")
                                    If RInfo(idx2).RSKarteNo <> sip(0) Then
                                        EndRireki = True
                                    Else
                                        ' The UBound test keeps idx2 + 1 inside RInfo for the last
                                        ' entry.
                                        If UBound(RInfo) > idx2 Then
                                            If RecNo >= RInfo(idx2 + 1).RIRezeptDataRecNo Then
                                                EndRireki = True
                                            End If
                                        End If
                                    End If
                                ' A GO line ends the scan unconditionally.
                                Case "GO"
                                    EndRireki = True
                                Case Else
                            End Select
                            ' Besides the end flags, the loop also stops after the last RezeptData
                            ' line.
                            RecNo = RecNo + 1
                        Loop Until EndRireki = True Or RecNo > UBound(RezeptData)
                    End If
                End If
            End If
        Next idx2
        ' Stored only after the scan, so the next call with the same karte number skips rebuilding
        ' the list.
        BackupIDNo = Jyusin

        If Me.lsvRezeptReference.Items.Count >= 1 Then
            For idx = 0 To Me.lsvRezeptReference.Items.Count - 1
                ' Each row whose display number (subitem 11) equals the shown receipt number gets
                ' selected and focused.
                If Me.lsvRezeptReference.Items(idx).SubItems(11).Text = Me.txtDispRezeptNow.Text Then
                    Me.lsvRezeptReference.Items(idx).Selected = True
                    Me.lsvRezeptReference.Items(idx).Focused = True
                End If
            Next idx
        End If

        ' Green shades are used for outpatient days and brown shades for inpatient days. The
        ' brighter shade (flag 1) marks the chosen receipt and the paler shade (flag 2) marks
        ' other receipts.
        For idx = 0 To 30
            If SanteiDaysG(idx) = 0 Then
                ' A cell already set to LightGray keeps that colour when it has no record. Only
                ' other cells are reset to Gainsboro.
                If GDay(idx).BackColor <> Color.LightGray Then
                    GDay(idx).BackColor = Color.Gainsboro
                End If
            ElseIf SanteiDaysG(idx) = 1 Then
                GDay(idx).BackColor = Color.LimeGreen
            Else
                GDay(idx).BackColor = Color.DarkSeaGreen
            End If
            If SanteiDaysN(idx) = 0 Then
                If NDay(idx).BackColor <> Color.LightGray Then
                    NDay(idx).BackColor = Color.Gainsboro
                End If
            ElseIf SanteiDaysN(idx) = 1 Then
                NDay(idx).BackColor = Color.SandyBrown
            Else
                NDay(idx).BackColor = Color.BurlyWood
            End If
        Next idx
    End Sub

    ''' <summary>
    ''' Switches to the outpatient layout: DPC controls are hidden, the disease panel is shown, and
    ''' the meal/living panel is hidden without checking the menu setting.
    ''' </summary>
    Private Sub FormChangeIkaG() '外来レセの場合
        Me.sepDPC.Visible = False
        Me.lblDPC.Visible = False
        Me.cmbDispMeisai.Visible = False
        Me.btnDispMeisaiBack.Visible = False
        Me.btnDispMeisaiNext.Visible = False
        Me.btnDPCCoding.Visible = False

        Me.lblRezeptTitle.Text = "診療報酬明細書 （医科入院外）"
        Me.rdiTensuranTensu.Text = "点数"
        Me.rdiTensuranSyobyo.Text = "傷病名"
        ' Called after the radio captions are set, so it works with the captions for this layout.
        TensuranDispChange()

        Me.pnlSyobyo.Visible = True
        Me.pnlDPCSindangun.Visible = False
        Me.pnlSyokujiSeikatu.Visible = False
    End Sub

    ''' <summary>
    ''' Switches to the inpatient layout. It differs from the outpatient one in its title and in
    ''' allowing the meal/living panel to be shown.
    ''' </summary>
    Private Sub FormChangeIkaN() '外来レセ以外の場合
        Me.sepDPC.Visible = False
        Me.lblDPC.Visible = False
        Me.cmbDispMeisai.Visible = False
        Me.btnDispMeisaiBack.Visible = False
        Me.btnDispMeisaiNext.Visible = False
        Me.btnDPCCoding.Visible = False

        Me.lblRezeptTitle.Text = "診療報酬明細書 （医科入院）"
        Me.rdiTensuranTensu.Text = "点数"
        Me.rdiTensuranSyobyo.Text = "傷病名"
        TensuranDispChange()

        Me.pnlSyobyo.Visible = True
        Me.pnlDPCSindangun.Visible = False
        ' With the menu item checked, the panel is left in whatever state it already has rather
        ' than being hidden.
        If Me.mnuViewRyoyoSyokujiNoDisplay.Checked = False Then
            Me.pnlSyokujiSeikatu.Visible = True
        End If
    End Sub

    ''' <summary>
    ''' Switches to the DPC layout: the DPC controls and the diagnosis-group panel are shown, and
    ''' the disease panel is hidden.
    ''' </summary>
    Private Sub FormChangeDPC() 'DPCレセの場合
        Me.sepDPC.Visible = True
        Me.lblDPC.Visible = True
        Me.cmbDispMeisai.Visible = True
        Me.btnDispMeisaiBack.Visible = True
        Me.btnDispMeisaiNext.Visible = True
        Me.btnDPCCoding.Visible = True

        Me.lblRezeptTitle.Text = "診療報酬明細書 （包括評価用）"
        ' In this layout the radio captions are swapped: rdiTensuranTensu reads 患者基礎疾患 and
        ' rdiTensuranSyobyo reads 点数.
        Me.rdiTensuranTensu.Text = "患者基礎疾患"
        Me.rdiTensuranSyobyo.Text = "点数"
        TensuranDispChange()

        Me.pnlDPCSindangun.Visible = True
        Me.pnlSyobyo.Visible = False
        If Me.mnuViewRyoyoSyokujiNoDisplay.Checked = False Then
            Me.pnlSyokujiSeikatu.Visible = True
        End If
    End Sub

    ''' <summary>
    ''' Resets the outpatient screen before a receipt is drawn. Header and total labels are blanked,
    ''' the three lists are emptied, and the count and unit labels are set back to their placeholder
    ''' templates. TGairaiInit then finishes the reset.
    ''' </summary>
    Private Sub FormInitIkaG() '外来初期化
        Me.lblHokenNo.Text = ""
        Me.lblHokenKigouNo.Text = ""
        Me.lblHokenBangoNo.Text = ""
        Me.lblHokenEdabanNo.Text = ""
        Me.lblKyuhuWariai.Text = ""
        Me.lblKouhi1No.Text = ""
        Me.lblKouhi1JyukyuNo.Text = ""
        Me.lblKouhi2No.Text = ""
        Me.lblKouhi2JyukyuNo.Text = ""
        ' The day labels keep their fixed captions with the number position left blank.
        Me.lblHokenNissuu2.Text = "保  日"
        Me.lblKouhi1Nissuu2.Text = "①  日"
        Me.lblKouhi2Nissuu2.Text = "②  日"

        Me.lsvSyobyo.Items.Clear()
        Me.lblHokenNissuu.Text = "日"
        Me.lblKouhi1Nissuu.Text = "日"
        Me.lblKouhi2Nissuu.Text = "日"

        Me.lsvTSyobyo.Items.Clear()
        Me.lsvTekiyo.Items.Clear()

        Me.lblHOSeikyuTen.Text = ""
        Me.lblHOHutanKin.Text = ""
        Me.lblHOKouhiKakkoKin.Text = ""
        Me.lblGenMenYuuyo.Text = ""
        Me.lblHOSyokujiKai.Text = ""
        Me.lblHOSyokujiSeikyuKin.Text = ""
        Me.lblHOSyokujiHyojyun.Text = ""
        Me.lblK1SeikyuTen.Text = ""
        Me.lblK1HutanKin.Text = ""
        Me.lblK1KouhiKakkoKin.Text = ""
        Me.lblK1SyokujiKai.Text = ""
        Me.lblK1SyokujiSeikyuKin.Text = ""
        Me.lblK1SyokujiHyojyun.Text = ""
        Me.lblK2SeikyuTen.Text = ""
        Me.lblK2HutanKin.Text = ""
        Me.lblK2KouhiKakkoKin.Text = ""
        Me.lblK2SyokujiKai.Text = ""
        Me.lblK2SyokujiSeikyuKin.Text = ""
        Me.lblK2SyokujiHyojyun.Text = ""
        Me.lblK3SeikyuTen.Text = ""
        Me.lblK3HutanKin.Text = ""
        Me.lblK3KouhiKakkoKin.Text = ""
        Me.lblK3SyokujiKai.Text = ""
        Me.lblK3SyokujiSeikyuKin.Text = ""
        Me.lblK3SyokujiHyojyun.Text = ""
        Me.lblK4SeikyuTen.Text = ""
        Me.lblK4HutanKin.Text = ""
        Me.lblK4KouhiKakkoKin.Text = ""
        Me.lblK4SyokujiKai.Text = ""
        Me.lblK4SyokujiSeikyuKin.Text = ""
        Me.lblK4SyokujiHyojyun.Text = ""

        ' HO labels get a placeholder template with the count left blank, while the K1 labels
        ' beside them are blanked.
        Me.lblG110HO.Text = "回        "
        Me.lblG110K1.Text = ""
        Me.lblG120HO.Text = "×      回        "
        Me.lblG120K1.Text = ""
        Me.lblG122HO.Text = "×      回        "
        Me.lblG122K1.Text = ""
        Me.lblG123HO.Text = "×      回        "
        Me.lblG123K1.Text = ""
        Me.lblG124HO.Text = "×      回        "
        Me.lblG124K1.Text = ""
        Me.lblG125HO.Text = "×      回        "
        Me.lblG125K1.Text = ""
        Me.lblG130HO.Text = ""
        Me.lblG130K1.Text = ""
        Me.lblG140HO.Text = "×      回        "
        Me.lblG140K1.Text = ""
        Me.lblG142HO.Text = "×      回        "
        Me.lblG142K1.Text = ""
        Me.lblG143HO.Text = "×      回        "
        Me.lblG143K1.Text = ""
        Me.lblG144HO.Text = "×      回        "
        Me.lblG144K1.Text = ""
        Me.lblG145HO.Text = ""
        Me.lblG145K1.Text = ""
        Me.lblG146HO.Text = ""
        Me.lblG146K1.Text = ""

        Me.lblG210HO.Text = "単        "
        Me.lblG210K1.Text = ""
        Me.lblG210CHO.Text = "×      回        "
        Me.lblG210CK1.Text = ""
        Me.lblG220HO.Text = "単        "
        Me.lblG220K1.Text = ""
        Me.lblG230HO.Text = "単        "
        Me.lblG230K1.Text = ""
        Me.lblG230CHO.Text = "×      回        "
        Me.lblG230CK1.Text = ""
        Me.lblG250HO.Text = "×      回        "
        Me.lblG250K1.Text = ""
        Me.lblG260HO.Text = "回        "
        Me.lblG260K1.Text = ""
        Me.lblG270HO.Text = ""
        Me.lblG270K1.Text = ""

        Me.lblG311HO.Text = "回        "
        Me.lblG311K1.Text = ""
        Me.lblG321HO.Text = "回        "
        Me.lblG321K1.Text = ""
        Me.lblG331HO.Text = "回        "
        Me.lblG331K1.Text = ""
        Me.lblG400HO.Text = "回        "
        Me.lblG400K1.Text = ""
        Me.lblG400YHO.Text = ""
        Me.lblG400YK1.Text = ""
        Me.lblG500HO.Text = "回        "
        Me.lblG500K1.Text = ""
        Me.lblG500YHO.Text = ""
        Me.lblG500YK1.Text = ""
        Me.lblG600HO.Text = "回        "
        Me.lblG600K1.Text = ""
        Me.lblG600YHO.Text = ""
        Me.lblG600YK1.Text = ""
        Me.lblG700HO.Text = "回        "
        Me.lblG700K1.Text = ""
        Me.lblG700YHO.Text = ""
        Me.lblG700YK1.Text = ""

        Me.lblG800SHO.Text = "回        "
        Me.lblG800SK1.Text = ""
        Me.lblG800HO.Text = ""
        Me.lblG800K1.Text = ""
        Me.lblG800YHO.Text = ""
        Me.lblG800YK1.Text = ""

        ' Called last, after all labels on this form have been reset.
        Call TGairaiInit()

    End Sub

    ''' <summary>
    ''' Resets the inpatient screen. It covers the same header and totals as the outpatient reset
    ''' plus the admission date, hospital, standards list, the 90-series rows and the meal/living
    ''' rows, and it ends with TNyuinInit.
    ''' </summary>
    Private Sub FormInitIkaN() '入院初期化
        Me.lblHokenNo.Text = ""
        Me.lblHokenKigouNo.Text = ""
        Me.lblHokenBangoNo.Text = ""
        Me.lblHokenEdabanNo.Text = ""
        Me.lblKyuhuWariai.Text = ""
        Me.lblKouhi1No.Text = ""
        Me.lblKouhi1JyukyuNo.Text = ""
        Me.lblKouhi2No.Text = ""
        Me.lblKouhi2JyukyuNo.Text = ""
        Me.lblHokenNissuu2.Text = "保  日"
        Me.lblKouhi1Nissuu2.Text = "①  日"
        Me.lblKouhi2Nissuu2.Text = "②  日"

        Me.lsvSyobyo.Items.Clear()
        Me.lblHokenNissuu.Text = "日"
        Me.lblKouhi1Nissuu.Text = "日"
        Me.lblKouhi2Nissuu.Text = "日"

        Me.lsvTSyobyo.Items.Clear()
        Me.lsvTekiyo.Items.Clear()

        Me.lblHOSeikyuTen.Text = ""
        Me.lblHOHutanKin.Text = ""
        Me.lblHOKouhiKakkoKin.Text = ""
        Me.lblGenMenYuuyo.Text = ""
        Me.lblHOSyokujiKai.Text = ""
        Me.lblHOSyokujiSeikyuKin.Text = ""
        Me.lblHOSyokujiHyojyun.Text = ""
        Me.lblK1SeikyuTen.Text = ""
        Me.lblK1HutanKin.Text = ""
        Me.lblK1KouhiKakkoKin.Text = ""
        Me.lblK1SyokujiKai.Text = ""
        Me.lblK1SyokujiSeikyuKin.Text = ""
        Me.lblK1SyokujiHyojyun.Text = ""
        Me.lblK2SeikyuTen.Text = ""
        Me.lblK2HutanKin.Text = ""
        Me.lblK2KouhiKakkoKin.Text = ""
        Me.lblK2SyokujiKai.Text = ""
        Me.lblK2SyokujiSeikyuKin.Text = ""
        Me.lblK2SyokujiHyojyun.Text = ""
        Me.lblK3SeikyuTen.Text = ""
        Me.lblK3HutanKin.Text = ""
        Me.lblK3KouhiKakkoKin.Text = ""
        Me.lblK3SyokujiKai.Text = ""
        Me.lblK3SyokujiSeikyuKin.Text = ""
        Me.lblK3SyokujiHyojyun.Text = ""
        Me.lblK4SeikyuTen.Text = ""
        Me.lblK4HutanKin.Text = ""
        Me.lblK4KouhiKakkoKin.Text = ""
        Me.lblK4SyokujiKai.Text = ""
        Me.lblK4SyokujiSeikyuKin.Text = ""
        Me.lblK4SyokujiHyojyun.Text = ""

        Me.lblN110HO.Text = "回        "
        Me.lblN110K1.Text = ""
        Me.lblN130HO.Text = ""
        Me.lblN130K1.Text = ""
        Me.lblN140HO.Text = ""
        Me.lblN140K1.Text = ""
        Me.lblN210HO.Text = "単        "
        Me.lblN210K1.Text = ""
        Me.lblN220HO.Text = "単        "
        Me.lblN220K1.Text = ""
        Me.lblN230HO.Text = "単        "
        Me.lblN230K1.Text = ""

        Me.lblN240HO.Text = "日        "
        Me.lblN240K1.Text = ""
        Me.lblN260HO.Text = "日        "
        Me.lblN260K1.Text = ""

        Me.lblN270HO.Text = ""
        Me.lblN270K1.Text = ""
        Me.lblN280HO.Text = ""
        Me.lblN280K1.Text = ""

        Me.lblN311HO.Text = "回        "
        Me.lblN311K1.Text = ""
        Me.lblN321HO.Text = "回        "
        Me.lblN321K1.Text = ""
        Me.lblN331HO.Text = "回        "
        Me.lblN331K1.Text = ""
        Me.lblN400HO.Text = "回        "
        Me.lblN400K1.Text = ""
        Me.lblN400YHO.Text = ""
        Me.lblN400YK1.Text = ""
        Me.lblN500HO.Text = "回        "
        Me.lblN500K1.Text = ""
        Me.lblN500YHO.Text = ""
        Me.lblN500YK1.Text = ""
        Me.lblN600HO.Text = "回        "
        Me.lblN600K1.Text = ""
        Me.lblN600YHO.Text = ""
        Me.lblN600YK1.Text = ""
        Me.lblN700HO.Text = "回        "
        Me.lblN700K1.Text = ""
        Me.lblN700YHO.Text = ""
        Me.lblN700YK1.Text = ""
        Me.lblN800HO.Text = ""
        Me.lblN800K1.Text = ""
        Me.lblN800YHO.Text = ""
        Me.lblN800YK1.Text = ""

        ' The admission date is reset to a year/month/day template with empty positions.
        Me.lblNNyuinDay.Text = "年　　　月　　　日   "
        Me.lblNByoin.Text = ""
        Me.lblNSinryojyo.Text = ""
        Me.lsvNSKijyun.Items.Clear()
        Me.lblN9031HO.Text = "×      日        "
        Me.lblN9031K1.Text = ""
        Me.lblN9032HO.Text = "×      日        "
        Me.lblN9032K1.Text = ""
        Me.lblN9033HO.Text = "×      日        "
        Me.lblN9033K1.Text = ""
        Me.lblN9034HO.Text = "×      日        "
        Me.lblN9034K1.Text = ""
        Me.lblN9035HO.Text = "×      日        "
        Me.lblN9035K1.Text = ""
        Me.lblN9039HO.Text = ""
        Me.lblN9039K1.Text = ""
        Me.lblN920HO.Text = ""
        Me.lblN920K1.Text = ""

        Me.lblSyokuKijyun.Text = ""
        Me.lblNSeikatuKijyun.Text = ""
        ' The meal/living unit labels keep only their yen-per-count or yen-per-day wording.
        Me.lblN970A1.Text = "円×     回"
        Me.lblN970A2.Text = "円×     回"
        Me.lblN970A3.Text = "円×     日"
        Me.lblN970A4.Text = "円×     日"
        Me.lblN970B1.Text = "円×     回"
        Me.lblN970B2.Text = "円×     回"
        Me.lblNGenmen.Text = ""

        ' Called last, after the inpatient labels and lists are reset.
        Call TNyuinInit()

    End Sub

#End Region

End Class
