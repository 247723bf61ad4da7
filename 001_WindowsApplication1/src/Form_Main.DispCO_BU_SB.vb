' Turns one parsed receipt record at a time into screen output: CO comment records become rows in
' lsvTekiyo, BU records fill the DPC date and classification labels, and SB records fill the
' disease labels or the lsvDPCKiso list. Each Disp routine splits Module_Setting.RezeptData(RecNo)
' on commas and reads fields by position, plus display text from Module_Setting.RezeptExtra. State
' shared in Module_Setting carries across calls. DispCO compares SyukeiCode and SyukeiCodeNo
' against values saved before SikibetuCheck to decide whether the group columns are printed.
' DispSB keeps the last disease kind in SBState so each section heading appears only once for a
' run of entries.
Partial Public Class Form_Main
    Inherits System.Windows.Forms.Form

#Region " CO Form Display"
    Private Sub DispCO(ByVal RezeptNo As Integer, ByVal RecNo As Integer)
        Dim rcode() As String
        rcode = Split(Module_Setting.RezeptData(RecNo), ",")

        ' Saved before SikibetuCheck runs, so the comparisons below and in TekiyoCOAdd can tell
        ' whether this record changed the group code or the group number.
        Dim oldSyukeiCode As String = Module_Setting.SyukeiCode       'OldSyukeiCode
        Dim oldSyukeiCodeNo As Integer = Module_Setting.SyukeiCodeNo  'OldCodeNo
        Dim tekiyoDisp As String = Module_Setting.RezeptExtra(3) 'Tekiyo

        Dim ProcStartFlag As Boolean = True '処理を行うフラグ
        ' A record whose field 1 is "60" clears all 21 MarumeCnt counters (indices 0 to 20) before
        ' the identification check.
        If rcode(1) = "60" Then
            Dim ii As Integer
            For ii = 0 To 20
                Module_Setting.MarumeCnt(ii) = 0
            Next
        End If
        Call SikibetuCheck(rcode(1))

        ' When HoubetuDispCheck rejects the current group code, nothing at all is added for this
        ' record, not even the comment row.
        If HoubetuDispCheck(Module_Setting.SyukeiCode) = False Then
            ProcStartFlag = False
        End If

        If ProcStartFlag = True Then

            Dim sameSyukeiFlag As Boolean = False
            Dim ItemAddOf As Integer = 0

            ' Scans forward from the next record to classify what follows. Further CO records are
            ' skipped with ItemAddOf left at 0. An SI, IY or TO record with an empty field 1 keeps
            ' its daily counts in its quantity fields and gives 1. Any other record gives 2. For
            ' example, CO, CO, then SI with an empty field 1 ends at the SI with ItemAddOf = 1.
            If Module_Setting.TekiyoSanteiDays = 1 Then
                Dim ska As Integer = RecNo
                Dim skt As Boolean = False
                Do While ItemAddOf = 0
                    ska = ska + 1
                    Select Case Mid(Module_Setting.RezeptData(ska), 1, 2)
                        Case "SI", "IY", "TO"
                            Dim sskara() As String = Split(Module_Setting.RezeptData(ska), ",")

                            If sskara(1) = "" Then '日数記録は数量データ内に記録されている
                                ItemAddOf = 1
                            Else
                                ItemAddOf = 2
                            End If
                        Case "CO"
                            ItemAddOf = 0
                        Case Else
                            ItemAddOf = 2
                    End Select
                Loop
                If ItemAddOf = 1 Then
                    Dim carae() As String = Split(Module_Setting.RezeptData(ska), ",")
                    ' Daily counts start at field 13 for SI and IY records and at field 17 for TO
                    ' records. Thirty-one consecutive fields are read, one per day.
                    Dim cqst As Integer = 13
                    If carae(0) = "TO" Then cqst = 17
                    ' The day-count rows are emitted only when the group code or number changed,
                    ' or when the seventh column of the last lsvTekiyo row is non-empty.
                    If Module_Setting.SyukeiCode <> oldSyukeiCode Then
                        sameSyukeiFlag = True
                    ElseIf Module_Setting.SyukeiCodeNo <> oldSyukeiCodeNo Then
                        sameSyukeiFlag = True
                    Else
                        '2010 04 20
                        If lsvTekiyo.Items.Count >= 1 Then
                            If lsvTekiyo.Items(lsvTekiyo.Items.Count - 1).SubItems(6).Text <> "" Then
                                sameSyukeiFlag = True
                            End If
                        End If
                    End If

                    If sameSyukeiFlag = True Then
                        Dim cqstr(6) As String
                        cqstr(0) = "" : cqstr(1) = "" : cqstr(2) = ""
                        cqstr(3) = "" : cqstr(4) = "" : cqstr(5) = "" : cqstr(6) = ""
                        Dim cqsu As Integer = 0
                        Dim cqyo As String = ""
                        Dim ccnt As Integer = 0
                        ' Each non-empty day field becomes an entry of the form "dd日(nnn回)" with
                        ' day = ccnt+1. cqsu\5 puts five entries on a line, so 31 days need at
                        ' most the 7 slots of cqstr. For example, days 1,2,3,5,8,10 join the first
                        ' five with "･" in cqstr(0), and day 10 starts cqstr(1). CInt requires
                        ' each count field to be numeric.
                        Do
                            If carae(cqst + ccnt) <> "" Then
                                If cqstr((cqsu \ 5)) = "" Then
                                    cqstr(cqsu \ 5) = SpaceStr(CStr(ccnt + 1), 2, 0, False) & "日(" & SpaceStr(CStr(CInt(carae(cqst + ccnt))), 3, 0, False) & "回)"
                                    cqsu = cqsu + 1
                                Else
                                    cqstr(cqsu \ 5) = cqstr(cqsu \ 5) & "･" & SpaceStr(CStr(ccnt + 1), 2, 0, False) & "日(" & SpaceStr(CStr(CInt(carae(cqst + ccnt))), 3, 0, False) & "回)"
                                    cqsu = cqsu + 1
                                End If
                            End If
                            ccnt = ccnt + 1
                        Loop Until ccnt > 30
                        ' Writes one PaleGoldenrod row per filled line. The group columns follow
                        ' the same change rules as the CO row, with "＊" instead of the two-digit
                        ' number when TekiyoKukuri is 1.
                        For Each cqyo In cqstr
                            If cqyo <> "" Then
                                Dim sb As ListViewItem
                                sb = New ListViewItem("")
                                With lsvTekiyo
                                    .Items.Add(sb)
                                    sb.SubItems.Add("")
                                    If Module_Setting.SyukeiCode <> oldSyukeiCode Then
                                        sb.SubItems.Add(Module_Setting.SyukeiCode)
                                        If Module_Setting.TekiyoKukuri = 1 Then
                                            sb.SubItems.Add("＊")
                                        Else
                                            sb.SubItems.Add(ZeroStr(CStr(Module_Setting.SyukeiCodeNo), 2, 0))
                                        End If
                                    Else
                                        If Module_Setting.SyukeiCodeNo <> oldSyukeiCodeNo Then
                                            sb.SubItems.Add("")
                                            If Module_Setting.TekiyoKukuri = 1 Then
                                                sb.SubItems.Add("＊")
                                            Else
                                                sb.SubItems.Add(ZeroStr(CStr(Module_Setting.SyukeiCodeNo), 2, 0))
                                            End If
                                        Else
                                            sb.SubItems.Add("")
                                            sb.SubItems.Add("")
                                        End If
                                    End If
                                    sb.SubItems.Add("")
                                    sb.SubItems.Add(cqyo)
                                    sb.SubItems.Add("")
                                    sb.BackColor = Color.PaleGoldenrod
                                End With
                            End If
                        Next
                    End If
                End If
            End If

            ' ItemAddOf lets TekiyoCOAdd print group columns on the CO row only when
            ' TekiyoSanteiDays is 0 or the following record was not a day-count record.
            Call TekiyoCOAdd(rcode(2), Module_Setting.RezeptExtra(1), tekiyoDisp, Module_Setting.RezeptExtra(2), RecNo, oldSyukeiCode, oldSyukeiCodeNo, ItemAddOf)
        End If  '処理フラグチェック

    End Sub

    ''' <summary>
    ''' Adds a comment row (and its 30-character continuation rows) to lsvTekiyo. The group code and
    ''' number columns follow the same rules as the other rows, compared with the values saved before
    ''' SikibetuCheck ran.
    ''' </summary>
    Private Sub TekiyoCOAdd(ByVal HutanKubun As String, ByVal COCode As String, ByVal tekiyoDisp As String, ByVal COValid As String, ByVal RecNo As Integer, ByVal oldSyukeiCode As String, ByVal oldSyukeiCodeNo As Integer, ByVal ItemAddOf As Integer)
        Dim listCO As ListViewItem
        listCO = New ListViewItem("CO")
        With lsvTekiyo
            .Items.Add(listCO)
            listCO.SubItems.Add(HutanKubun)
            ' With TekiyoSanteiDays = 1 and ItemAddOf 0 or 1, both group columns stay blank here.
            If Module_Setting.TekiyoSanteiDays = 0 Or ItemAddOf = 2 Then

                If Module_Setting.SyukeiCode <> oldSyukeiCode Then
                    listCO.SubItems.Add(Module_Setting.SyukeiCode)
                    If Module_Setting.TekiyoKukuri = 1 Then
                        listCO.SubItems.Add("＊")
                    Else
                        listCO.SubItems.Add(ZeroStr(CStr(Module_Setting.SyukeiCodeNo), 2, 0))
                    End If
                Else
                    If Module_Setting.SyukeiCodeNo <> oldSyukeiCodeNo Then
                        listCO.SubItems.Add("")
                        If Module_Setting.TekiyoKukuri = 1 Then
                            listCO.SubItems.Add("＊")
                        Else
                            listCO.SubItems.Add(ZeroStr(CStr(Module_Setting.SyukeiCodeNo), 2, 0))
                        End If
                    Else
                        listCO.SubItems.Add("")
                        listCO.SubItems.Add("")
                    End If
                End If
            Else
                listCO.SubItems.Add("")
                listCO.SubItems.Add("")
            End If

            listCO.SubItems.Add(COCode) 'Tekiyo Bunrui
            ' Only the first 30 characters go on the CO row; the rest is spread over continuation
            ' rows by the loop below.
            listCO.SubItems.Add(Mid(tekiyoDisp, 1, 30))
            listCO.SubItems.Add("")


            listCO.ForeColor = Color.SlateGray
        End With

        ' The same three calls follow each continuation row as well, in the same order;
        ' TekiyoKigenOut only runs when COValid is "0".
        Call TekiyoSima()
        If COValid = "0" Then Call TekiyoKigenOut()

        Call TekiyoHitColor(RecNo)

        If Len(tekiyoDisp) > 30 Then
            Do
                ' Drops the 30 characters already shown. A 75-character text gives rows with
                ' characters 1–30, then 31–60, then 61–75. After the second row 15 characters
                ' remain, so the loop stops.
                tekiyoDisp = Mid(tekiyoDisp, 31, Len(tekiyoDisp) - 30)
                Dim sb As ListViewItem
                sb = New ListViewItem("")
                With lsvTekiyo
                    .Items.Add(sb)
                    sb.SubItems.Add("")
                    sb.SubItems.Add("")
                    sb.SubItems.Add("")
                    sb.SubItems.Add("")
                    sb.SubItems.Add(Mid(tekiyoDisp, 1, 30))
                    sb.SubItems.Add("")
                    sb.ForeColor = Color.SlateGray
                End With
                Call TekiyoSima()
                If COValid = "0" Then Call TekiyoKigenOut()
                Call TekiyoHitColor(RecNo)
            Loop While Len(tekiyoDisp) > 30
        End If
    End Sub


#End Region

#Region " BU Form Display"
    Private Sub DispBU(ByVal RezeptNo As Integer, ByVal RecNo As Integer)
        Dim rcode() As String
        rcode = Split(Module_Setting.RezeptData(RecNo), ",")

        ' Extra 1 and 2 are shown directly; the record itself supplies admission date (field 2),
        ' discharge date (field 3) and transfer code (field 4).
        lblDPCBunrui.Text = Module_Setting.RezeptExtra(1)      'bunrui
        lblDPCBunruiKubun.Text = Module_Setting.RezeptExtra(2)  'bunrui kubun

        ' The search colour applies only while a search is active and this record was a hit;
        ' otherwise the text is black.
        If Module_Setting.SearchStrFlag = True Then
            If Module_Setting.SearchStrHitFlag(RecNo) = True Then
                lblDPCBunruiKubun.ForeColor = Module_Setting.Str_SearchColor
            Else
                lblDPCBunruiKubun.ForeColor = Color.Black
            End If
        Else
            lblDPCBunruiKubun.ForeColor = Color.Black
        End If

        lblDPCInDate.Text = "今回入院年月日　" & Nengappi(CStr(SEItoWA(rcode(2))), 4)
        ' An empty discharge field shows the label with blank year, month and day placeholders
        ' instead of a converted date.
        If rcode(3) <> "" Then
            lblDPCOutDate.Text = "今回退院年月日　" & Nengappi(CStr(SEItoWA(rcode(3))), 4)
        Else
            lblDPCOutDate.Text = "今回退院年月日　　　年　　月　　日"
        End If
        ' A non-empty transfer field is converted with CInt, so it must be numeric.
        If rcode(4) <> "" Then
            lblDPCTenki.Text = TenkiNameDPC(CInt(rcode(4)))
        Else
            lblDPCTenki.Text = ""
        End If
    End Sub
#End Region

#Region " SB Form Display"
    Private Sub DispSB(ByVal RezeptNo As Integer, ByVal RecNo As Integer)
        Dim rcode() As String
        ' The heading row is added only while the list is empty, so later SB records of the same
        ' display do not repeat it.
        If lsvDPCKiso.Items.Count = 0 Then   '２つ目の傷病の場合は処理しない
            '初回
            lsvDPCKiso.Items.Add("＜傷病情報＞")

            lsvDPCKiso.Items(lsvDPCKiso.Items.Count - 1).BackColor = Module_Setting.TekiyoBackChangeColor2
        End If
        rcode = Split(Module_Setting.RezeptData(RecNo), ",")

        Dim tekiyoDisp As String
        tekiyoDisp = Module_Setting.RezeptExtra(3)
        ' Field 7, trimmed, is appended after a full-width space when present.
        If Trim(rcode(7)) <> "" Then
            tekiyoDisp = tekiyoDisp & "　" & Trim(rcode(7))
        End If

        ' Field 5 picks the destination. "01" and "02" go to the main and sub disease labels.
        ' "11", "21" and "31" always add a heading and then the entry. "41"–"44" and "51"–"54" add
        ' their heading only when the previous SBState is below 41 or 51. After "11" then "42" a
        ' heading is added, and a following "43" shares it. SBState must therefore hold a numeric
        ' kind.
        Select Case rcode(5)
            Case "01"
                lblDPCSyobyoName.Text = tekiyoDisp
                lblDPCSyobyoICD.Text = rcode(4)
                Module_Setting.DPC_SBCode1 = rcode(1)
                Module_Setting.SBState = rcode(5)
                ' RezeptExtra(2) = "0" marks the name grey on white; a search hit then overrides
                ' the fore colour.
                If Module_Setting.RezeptExtra(2) = "0" Then
                    lblDPCSyobyoName.BackColor = Color.DarkGray
                    lblDPCSyobyoName.ForeColor = Color.White
                End If
                If Module_Setting.SearchStrFlag = True Then
                    If Module_Setting.SearchStrHitFlag(RecNo) = True Then
                        lblDPCSyobyoName.ForeColor = Module_Setting.Str_SearchColor
                    Else
                        lblDPCSyobyoName.ForeColor = Color.Black
                    End If
                End If
            Case "02"
                lblDPCSubSyobyoName.Text = tekiyoDisp
                lblDPCSubSyobyoICD.Text = rcode(4)
                Module_Setting.DPC_SBCode2 = rcode(1)
                Module_Setting.SBState = rcode(5)
                If Module_Setting.RezeptExtra(2) = "0" Then
                    lblDPCSubSyobyoName.BackColor = Color.DarkGray
                    lblDPCSubSyobyoName.ForeColor = Color.White
                End If
                If Module_Setting.SearchStrFlag = True Then
                    If Module_Setting.SearchStrHitFlag(RecNo) = True Then
                        lblDPCSubSyobyoName.ForeColor = Module_Setting.Str_SearchColor
                    Else
                        lblDPCSubSyobyoName.ForeColor = Color.Black
                    End If
                Else
                    lblDPCSubSyobyoName.ForeColor = Color.Black
                End If
            Case "11", "21", "31"
                lsvDPCKiso.Items.Add(SyobyoKubunName(rcode(5)))
                lsvDPCKiso.Items(lsvDPCKiso.Items.Count - 1).BackColor = Module_Setting.TekiyoBackChangeColor
                ' Field 4 is passed through StrFormat with width 5 and then converted to
                ' full-width characters by StrConv with vbWide, placed before the name.
                lsvDPCKiso.Items.Add("　" & StrConv(StrFormat(rcode(4), " ", 5, 0), vbWide) & "　" & tekiyoDisp)
                Module_Setting.SBState = rcode(5)
            Case "41", "42", "43", "44"
                If CInt(Module_Setting.SBState) < 41 Then
                    lsvDPCKiso.Items.Add("入院時併存傷病名")
                    lsvDPCKiso.Items(lsvDPCKiso.Items.Count - 1).BackColor = Module_Setting.TekiyoBackChangeColor
                End If
                lsvDPCKiso.Items.Add("　" & StrConv(StrFormat(rcode(4), " ", 5, 0), vbWide) & "　" & tekiyoDisp)
                Module_Setting.SBState = rcode(5)
            Case "51", "52", "53", "54"
                If CInt(Module_Setting.SBState) < 51 Then
                    lsvDPCKiso.Items.Add("入院後発症傷病名")
                    lsvDPCKiso.Items(lsvDPCKiso.Items.Count - 1).BackColor = Module_Setting.TekiyoBackChangeColor
                End If
                lsvDPCKiso.Items.Add("　" & StrConv(StrFormat(rcode(4), " ", 5, 0), vbWide) & "　" & tekiyoDisp)
                Module_Setting.SBState = rcode(5)
            Case Else
                ' Unknown kinds are listed with a "？" prefix and leave SBState unchanged, so
                ' heading decisions keep using the previous kind.
                lsvDPCKiso.Items.Add("？" & StrConv(StrFormat(rcode(4), " ", 5, 0), vbWide) & "　" & tekiyoDisp)
        End Select
        ' For list entries the tooltip repeats the row text; the label kinds "01" and "02" add no
        ' list row here.
        If rcode(5) <> "01" AndAlso rcode(5) <> "02" Then
            lsvDPCKiso.Items(lsvDPCKiso.Items.Count - 1).ToolTipText = lsvDPCKiso.Items(lsvDPCKiso.Items.Count - 1).Text
        End If

        ' DPCKisoKigenOut runs whenever RezeptExtra(2) is "0", including for the label kinds.
        If Module_Setting.RezeptExtra(2) = "0" Then Call DPCKisoKigenOut()

        ' A search hit recolours only the last list row, which is the entry just added.
        If Module_Setting.SearchStrFlag = True AndAlso rcode(5) <> "01" AndAlso rcode(5) <> "02" Then
            If Module_Setting.SearchStrHitFlag(RecNo) = True Then
                lsvDPCKiso.Items(lsvDPCKiso.Items.Count - 1).ForeColor = Module_Setting.Str_SearchColor
            End If
        End If
    End Sub
#End Region

End Class
