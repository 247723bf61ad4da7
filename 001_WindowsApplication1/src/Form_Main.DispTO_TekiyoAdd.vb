' Builds the lsvTekiyo list-view rows for one TO record of RezeptData, and holds small helpers
' that grey out the last row of this and three other list views. DispTO splits the record on
' commas and saves SyukeiCode and SyukeiCodeNo. It then lets SikibetuCheck update those shared
' values and passes the saved ones to TekiyoSanteiDaysAdd and TekiyoSikibetuAdd, which compare old
' and new to decide what the identifier columns show. Text is cut into 30-character pieces, one
' per row. Column 5 holds the text and column 6 the points × count, which TekiyoKisaiWrap keeps on
' the last row of a line. Each text row is followed by TekiyoSima, the optional TekiyoKigenOut and
' TekiyoHitColor, which act on the row just added.
Option Strict Off
Option Explicit On
Imports VB = Microsoft.VisualBasic
Partial Public Class Form_Main
	Inherits System.Windows.Forms.Form
	
	
	Private Sub DispTO(ByVal RezeptNo As Integer, ByVal RecNo As Integer)
		Dim ClaimData() As String
		Dim i As Integer
		Dim KisaiTxt As String
		Dim SyukeiCodeRezeptCheck As String
		Dim SyukeiCodeNoRezeptCheck As Integer
		' Field 1 goes to SikibetuCheck, fields 2 and 3 fill the title row, 4 is read as a
		' quantity, 5 and 6 as points and count, 7 as a unit number, 8 as a price, 9 as text, 10
		' as free text, 11 to 16 as up to three pairs for DispSinryoCO, and 17 onwards as day
		' counts.
		ClaimData = Split(RezeptData(RecNo), ",")
		' The helpers compare these saved values with the ones SikibetuCheck leaves behind, so the
		' copy must be taken before that call.
		SyukeiCodeRezeptCheck = SyukeiCode ''レセ先のコードを記憶（診療科コード変更につきまとい防止: 20100301）
		SyukeiCodeNoRezeptCheck = SyukeiCodeNo
		Call SikibetuCheck(ClaimData(1))
		KisaiTxt = ""
		Dim IyakuHin(9) As String
        Dim DispFlg As Boolean = True ''表示OKならTRUE
        ' The double parentheses pass a copy of SyukeiCode, so the check cannot change it even
        ' through a ByRef parameter. When it returns False, the record adds no rows at all.
        If Not HoubetuDispCheck((SyukeiCode)) Then DispFlg = False

        If DispFlg Then
            ' Day rows are added before the line's own rows; 17 is the first of the 31 day fields
            ' for this record kind.
            Call TekiyoSanteiDaysAdd(ClaimData, 17, SyukeiCodeRezeptCheck, SyukeiCodeNoRezeptCheck)
            For i = 0 To 9
                IyakuHin(i) = ""
            Next i
            ' Unless RezeptExtra(1) holds the literal compared here, the text comes from
            ' RezeptExtra(3); otherwise it comes from field 9 of the record.
            If RezeptExtra(1) <> "777770000" Then
                KisaiTxt = RezeptExtra(3)
            Else
                KisaiTxt = Trim(ClaimData(9))
            End If
            Dim IyakuUnit As String
            IyakuUnit = RezeptExtra(5)
            If Trim(ClaimData(7)) <> "" Then
                IyakuUnit = TanniName(CInt(ClaimData(7)))
            End If
            ' RezeptExtra(7) chooses how price and quantity are appended; 0, 5 and any other value
            ' leave KisaiTxt as it is. CDbl then CStr drops trailing zeros, and StrConv with
            ' vbWide turns the whole text into full-width characters.
            Select Case RezeptExtra(7)
                Case "1", "4"
                    If ClaimData(8) = "" Then ' 価格が空なら
                        KisaiTxt = StrConv(KisaiTxt & "(" & CStr(CDbl(RezeptExtra(6))) & "円／" & RezeptExtra(5) & ")　" & CStr(CDbl(ClaimData(4))) & IyakuUnit, vbWide)
                    Else
                        ' When the record has its own price, the per-unit label is the unit named
                        ' by field 7 if present, otherwise RezeptExtra(5).
                        If ClaimData(7) <> "" Then ' 全レセには換算したい単位があれば
                            KisaiTxt = StrConv(KisaiTxt & "(" & CStr(CDbl(ClaimData(8))) & "円／" & TanniName(CInt(ClaimData(7))) & ")　" & CStr(CDbl(ClaimData(4))) & IyakuUnit, vbWide)
                        Else
                            KisaiTxt = StrConv(KisaiTxt & "(" & CStr(CDbl(ClaimData(8))) & "円／" & RezeptExtra(5) & ")　" & CStr(CDbl(ClaimData(4))) & IyakuUnit, vbWide)
                        End If
                    End If
                Case "2"
                    ' The fixed price in RezeptExtra(6) is used unless it is zero, in which case
                    ' the record's price in field 8 is used.
                    If CDbl(RezeptExtra(6)) = 0 Then
                        KisaiTxt = StrConv(KisaiTxt & "(" & CStr(CDbl(ClaimData(8))) & "円／" & RezeptExtra(5) & ")　" & CStr(CDbl(ClaimData(4))) & IyakuUnit, vbWide)
                    Else
                        KisaiTxt = StrConv(KisaiTxt & "(" & CStr(CDbl(RezeptExtra(6))) & "円／" & RezeptExtra(5) & ")　" & CStr(CDbl(ClaimData(4))) & IyakuUnit, vbWide)
                    End If
                Case "9"
                    ' Whatever the price fields hold, only the quantity and unit are appended
                    ' here.
                    If ClaimData(8) = "" Then ' 価格が空なら
                        KisaiTxt = StrConv(KisaiTxt & "　" & CStr(CDbl(ClaimData(4))) & IyakuUnit, vbWide)
                    Else
                        If ClaimData(7) <> "" Then ' 全レセには換算したい単位があれば
                            KisaiTxt = StrConv(KisaiTxt & "　" & CStr(CDbl(ClaimData(4))) & IyakuUnit, vbWide)
                        Else
                            KisaiTxt = StrConv(KisaiTxt & "　" & CStr(CDbl(ClaimData(4))) & IyakuUnit, vbWide)
                        End If
                    End If
                Case "0"
                Case "5"
                Case Else
            End Select

            Dim MultiFlg As Boolean ''複数摘用欄があればTrue:20111219
            Dim TitleLineFlg As Boolean
            MultiFlg = False
            TitleLineFlg = False

            ' Free text in field 10 makes this a multi-row line. Its text rows come first, then up
            ' to three DispSinryoCO rows, and the KisaiTxt row goes after them without the TO
            ' title.
            If ClaimData(10) <> "" Then
                MultiFlg = True
                ' Each pass shows the first 30 characters and then cuts them off. A 65-character
                ' text gives rows of 30, 30 and 5 characters, and the loop ends when nothing is
                ' left.
                While ClaimData(10) <> ""
                    If TitleLineFlg = False Then

                        ' Only the first piece gets the TO title row, with fields 2 and 3 and the
                        ' identifier columns.
                        Dim lvi As New ListViewItem("TO")
                        With lsvTekiyo
                            lvi.SubItems.Add(ClaimData(2))
                            .Items.Add(lvi)
                            ' This must run after field 2 is added and before field 3, so its two
                            ' columns land at indexes 2 and 3 and the text stays at index 5.
                            Call TekiyoSikibetuAdd(lvi, SyukeiCodeRezeptCheck, SyukeiCodeNoRezeptCheck)

                            lvi.SubItems.Add(ClaimData(3))
                            lvi.SubItems.Add(Mid(ClaimData(10), 1, 30))
                            lvi.SubItems.Add("")
                        End With
                        Call TekiyoSima()
                        ' TekiyoKigenOut colours whatever item is last in lsvTekiyo, so it must
                        ' follow the row's addition.
                        If RezeptExtra(2) = "0" Then ''20110928 ADD
                            Call TekiyoKigenOut()
                        End If
                        Call TekiyoHitColor(RecNo)
                        TitleLineFlg = True
                    Else
                        ' Continuation rows leave every column blank except column 5.
                        Dim lvi As New ListViewItem("")
                        With lsvTekiyo
                            .Items.Add(lvi)
                            lvi.SubItems.Add("")
                            lvi.SubItems.Add("")
                            lvi.SubItems.Add("")
                            lvi.SubItems.Add("")
                            lvi.SubItems.Add(Mid(ClaimData(10), 1, 30))
                            lvi.SubItems.Add("")
                        End With
                        Call TekiyoSima() ''改ページ処理追加
                        If RezeptExtra(2) = "0" Then ''20110928 ADD
                            Call TekiyoKigenOut()
                        End If
                        Call TekiyoHitColor(RecNo)
                    End If
                    If Len(ClaimData(10)) > 30 Then
                        ClaimData(10) = Mid(ClaimData(10), 31, Len(ClaimData(10)) - 30)
                    Else
                        ClaimData(10) = ""
                    End If
                End While
                ' Each pair of fields is shown only when its first field is filled.
                If ClaimData(11) <> "" Then
                    DispSinryoCO(ClaimData(11), ClaimData(12), RecNo) ''診療行為を表示するサブ
                End If
                If ClaimData(13) <> "" Then
                    DispSinryoCO(ClaimData(13), ClaimData(14), RecNo) ''診療行為を表示するサブ
                End If
                If ClaimData(15) <> "" Then
                    DispSinryoCO(ClaimData(15), ClaimData(16), RecNo) ''診療行為を表示するサブ
                End If
            End If
            ' A single-row line puts KisaiTxt on the TO title row; after free text it goes on a
            ' blank continuation row instead. Either way, column 6 gets the points × count.
            If MultiFlg = False Then
                Dim lvi As New ListViewItem("TO")
                With lsvTekiyo
                    .Items.Add(lvi)
                    lvi.SubItems.Add(ClaimData(2))
                    Call TekiyoSikibetuAdd(lvi, SyukeiCodeRezeptCheck, SyukeiCodeNoRezeptCheck)

                    lvi.SubItems.Add(ClaimData(3))
                    lvi.SubItems.Add(Mid(KisaiTxt, 1, 30))
                    lvi.SubItems.Add(TekiyoTenKai(ClaimData))
                End With
            Else
                Dim lvi As New ListViewItem("")
                With lsvTekiyo
                    .Items.Add(lvi)
                    lvi.SubItems.Add("")
                    lvi.SubItems.Add("")
                    lvi.SubItems.Add("")
                    lvi.SubItems.Add("")
                    lvi.SubItems.Add(Mid(KisaiTxt, 1, 30))
                    lvi.SubItems.Add(TekiyoTenKai(ClaimData))
                End With
            End If
            Call TekiyoSima() ''改ページ処理追加
            If RezeptExtra(2) = "0" Then ''20110928 ADD
                Call TekiyoKigenOut()
            End If
            Call TekiyoHitColor(RecNo)

            ' This runs after the first 30 characters are shown. It adds rows for the rest and
            ' moves column 6 down to the last of them.
            Call TekiyoKisaiWrap(KisaiTxt, RecNo)
            ''コード不明が入っていればスルー:20110331
            If InStr(lsvTekiyo.Items(lsvTekiyo.Items.Count - 1).SubItems(5).Text, "コード不明") = 0 Then
                ' The check above reads column 5 of the last row, which after wrapping holds the
                ' final piece of KisaiTxt. BeforeCalc runs only when field 5 is filled and
                ' RezeptExtra(1) is not the number compared here.
                If ClaimData(5) <> "" Then
                    If CDbl(RezeptExtra(1)) <> 99999999 Then
                        Call BeforeCalc("TO", RecNo, SyukeiCode, ClaimData(2), ClaimData(4), ClaimData(5), ClaimData(6))
                    End If
                End If
            End If
        End If
    End Sub

    ''' <summary>
    ''' Adds the rows of day counts (算定日と回数) for a line when TekiyoSanteiDays is 1. DayStart is
    ''' the field of day 1: 17 for TO, 13 for SI and IY.
    ''' </summary>
    Private Sub TekiyoSanteiDaysAdd(ByVal ClaimData() As String, ByVal DayStart As Integer, ByVal SyukeiCodeRezeptCheck As String, ByVal SyukeiCodeNoRezeptCheck As Integer)
        Dim i As Integer
        Dim TekiyoSantei() As String
        Dim KisiLine As Boolean
        Dim TekiyoSanteiCount As Integer
        Dim TekiyoSanteiTxt As String
        KisiLine = False
        ' Nothing is added unless TekiyoSanteiDays is 1.
        If TekiyoSanteiDays = 1 Then ''摘要欄算定日数表記ありならば
            ' A new block of day rows starts when SikibetuCheck changed the code or the number, or
            ' when the last row already has a points × count entry, which marks the previous line
            ' as complete. With both values unchanged and an empty list, no rows are added.
            If SyukeiCode <> SyukeiCodeRezeptCheck Then
                KisiLine = True
            ElseIf SyukeiCodeNo <> SyukeiCodeNoRezeptCheck Then
                KisiLine = True
            Else
                If lsvTekiyo.Items.Count >= 1 Then
                    If lsvTekiyo.Items(lsvTekiyo.Items.Count - 1).SubItems(6).Text <> "" Then
                        KisiLine = True
                    End If
                End If
            End If
            If KisiLine Then
                ' Seven strings of five days each are enough for 31 days.
                TekiyoSantei = New String() {"", "", "", "", "", "", ""}
                TekiyoSanteiCount = 0
                TekiyoSanteiTxt = ""
                ' Day i+1 is read from field DayStart+i. Any non-empty field counts, and its value
                ' must convert with CInt.
                For i = 0 To 30
                    If ClaimData(i + DayStart) <> "" Then
                        ' TekiyoSanteiCount / 5, rounded down, picks the string: entries 1 to 5 go
                        ' to slot 0 and the sixth to slot 1. Days 3 and 10 with counts 1 and 2
                        ' give 3日(1回)･10日(2回), with each number passed through SpaceStr at widths
                        ' 2 and 3.
                        If TekiyoSantei(CInt(Math.Floor(TekiyoSanteiCount / 5))) = "" Then
                            TekiyoSantei(CInt(Math.Floor(TekiyoSanteiCount / 5))) = SpaceStr(CStr(i + 1), 2, 0, False) & "日(" & SpaceStr(CInt(ClaimData(i + DayStart)), 3, 0, False) & "回)"
                            TekiyoSanteiCount = TekiyoSanteiCount + 1
                        Else
                            TekiyoSantei(CInt(Math.Floor(TekiyoSanteiCount / 5))) = TekiyoSantei(CInt(Math.Floor(TekiyoSanteiCount / 5))) & "･" & SpaceStr(CStr(i + 1), 2, 0, False) & "日(" & SpaceStr(CInt(ClaimData(i + DayStart)), 3, 0, False) & "回)"
                            TekiyoSanteiCount = TekiyoSanteiCount + 1
                        End If
                    End If
                Next i
                For Each TekiyoSanteiTxt In TekiyoSantei
                    If TekiyoSanteiTxt <> "" Then
                        Dim lvi As New ListViewItem("")
                        With lsvTekiyo
                            .Items.Add(lvi)
                        End With
                        lvi.SubItems.Add("") ' :取扱い区分用
                        ' The identifier columns follow the same rule as TekiyoSikibetuAdd: code
                        ' and number when the code changed, number only when the number changed,
                        ' and blanks otherwise. When TekiyoKukuri = 1, ＊ replaces the number.
                        If SyukeiCode <> SyukeiCodeRezeptCheck Then
                            lvi.SubItems.Add(SyukeiCode)
                            If TekiyoKukuri = 1 Then
                                lvi.SubItems.Add("＊")
                            Else
                                lvi.SubItems.Add(ZeroStr(SyukeiCodeNo, 2, 0))
                            End If
                        Else
                            If SyukeiCodeNo <> SyukeiCodeNoRezeptCheck Then
                                lvi.SubItems.Add("")
                                If TekiyoKukuri = 1 Then
                                    lvi.SubItems.Add("＊")
                                Else
                                    lvi.SubItems.Add(ZeroStr(SyukeiCodeNo, 2, 0))
                                End If
                            Else
                                lvi.SubItems.Add("")
                                lvi.SubItems.Add("")
                            End If
                        End If
                        lvi.SubItems.Add("")
                        lvi.SubItems.Add(TekiyoSanteiTxt) ''施術日数の摘要
                        lvi.SubItems.Add("") ''空き部分
                        lvi.BackColor = Color.PaleGoldenrod ''一旦黄色に固定で表示
                    End If
                Next
            End If
        End If
    End Sub

    ''' <summary>
    ''' Adds the 診療識別 and serial number columns of a line's first row. They are shown only when
    ''' SikibetuCheck changed them from the values saved before it ran.
    ''' </summary>
    Private Sub TekiyoSikibetuAdd(ByVal lvi As ListViewItem, ByVal SyukeiCodeRezeptCheck As String, ByVal SyukeiCodeNoRezeptCheck As Integer)
        ' Every branch adds exactly two columns, at indexes 2 and 3, so later columns keep their
        ' positions. When day counts are on, the day rows added before this row carry the
        ' identifiers, and this row gets only the > marker.
        If TekiyoSanteiDays = 0 Then ''施術日数の表示がONでないとき
            If SyukeiCodeRezeptCheck <> SyukeiCode Then
                lvi.SubItems.Add(SyukeiCode)
                If TekiyoKukuri = 1 Then
                    lvi.SubItems.Add("＊")
                Else
                    lvi.SubItems.Add(ZeroStr(SyukeiCodeNo, 2, 0))
                End If
            Else
                If SyukeiCodeNoRezeptCheck <> SyukeiCodeNo Then
                    lvi.SubItems.Add("")
                    If TekiyoKukuri = 1 Then
                        lvi.SubItems.Add("＊")
                    Else
                        lvi.SubItems.Add(ZeroStr(SyukeiCodeNo, 2, 0))
                    End If
                Else
                    ' With neither value changed, only the > marker is shown.
                    lvi.SubItems.Add("")
                    lvi.SubItems.Add(">")
                End If
            End If
        Else '施術日数の表示がONならば20100301追加ここから
            lvi.SubItems.Add("")
            lvi.SubItems.Add(">")
        End If
    End Sub

    ''' <summary>
    ''' The points × count column of a line.
    ''' </summary>
    Private Function TekiyoTenKai(ByVal ClaimData() As String) As String
        ' Example: points "120" and count "2" give 120 passed through SpaceStr at width 7, then ×,
        ' then 2 at width 3. With no points but field 1 and a count filled, only × and the count
        ' are shown.
        If ClaimData(5) <> "" And ClaimData(6) <> "" Then
            Return SpaceStr(CInt(ClaimData(5)), 7, 0, False) & "×" & SpaceStr(CInt(ClaimData(6)), 3, 0, False)
        ElseIf ClaimData(1) <> "" And ClaimData(6) <> "" Then
            Return "×" & SpaceStr(CInt(ClaimData(6)), 3, 0, False)
        Else
            Return ""
        End If
    End Function

    ''' <summary>
    ''' Continues a text longer than 30 characters on further rows, moving the points × count column
    ''' down to the last of them.
    ''' </summary>
    Private Sub TekiyoKisaiWrap(ByVal KisaiTxt As String, ByVal RecNo As Integer)
        If Len(KisaiTxt) > 30 Then
            While Len(KisaiTxt) > 30
                ' Each pass drops the 30 characters already shown and adds a row for the next 30.
                ' A 70-character text adds rows for characters 31 to 60 and 61 to 70.
                KisaiTxt = Mid(KisaiTxt, 31, Len(KisaiTxt) - 30)
                Dim lvi As New ListViewItem("")
                With lsvTekiyo
                    .Items.Add(lvi)
                    lvi.SubItems.Add("")
                    lvi.SubItems.Add("")
                    lvi.SubItems.Add("")
                    lvi.SubItems.Add("")
                    lvi.SubItems.Add(Mid(KisaiTxt, 1, 30))
                    lvi.SubItems.Add("")
                End With
                Call TekiyoSima() ''改ページ処理追加
                If RezeptExtra(2) = "0" Then ''20110928 ADD
                    Call TekiyoKigenOut()
                End If
                Call TekiyoHitColor(RecNo)
                ' Column 6 is copied from the row above and cleared there, so after the loop the
                ' points × count sits only on the last row. TekiyoSanteiDaysAdd reads that row to
                ' tell that a line is complete.
                lsvTekiyo.Items(lsvTekiyo.Items.Count - 1).SubItems(6).Text = lsvTekiyo.Items(lsvTekiyo.Items.Count - 2).SubItems(6).Text '20130608 TO
                lsvTekiyo.Items(lsvTekiyo.Items.Count - 2).SubItems(6).Text = "" '20130608 TO
            End While

        End If
    End Sub

	''' <summary>
	''' Needs at least one item in lsvTekiyo; on an empty list the index -1 raises an exception.
	''' </summary>
	Private Sub TekiyoKigenOut()
		lsvTekiyo.Items(lsvTekiyo.Items.Count - 1).BackColor = System.Drawing.Color.DarkGray '20100422 日付の抹消ライン
		lsvTekiyo.Items(lsvTekiyo.Items.Count - 1).ForeColor = System.Drawing.Color.White
	End Sub
	
	''' <summary>
	''' Greys the last item of lsvSyobyo the same way, and likewise needs a non-empty list.
	''' </summary>
	Private Sub SyobyoKigenOut()
		lsvSyobyo.Items(lsvSyobyo.Items.Count - 1).BackColor = System.Drawing.Color.DarkGray '20100422 日付の抹消ライン
		lsvSyobyo.Items(lsvSyobyo.Items.Count - 1).ForeColor = System.Drawing.Color.White
	End Sub
	
	''' <summary>
	''' Same greying for the last item of lsvTSyobyo.
	''' </summary>
	Private Sub TSyobyoKigenOut()
		lsvTSyobyo.Items(lsvTSyobyo.Items.Count - 1).BackColor = System.Drawing.Color.DarkGray '20100422 日付の抹消ライン
		lsvTSyobyo.Items(lsvTSyobyo.Items.Count - 1).ForeColor = System.Drawing.Color.White
	End Sub
	
	''' <summary>
	''' Same greying for the last item of lsvDPCKiso.
	''' </summary>
	Private Sub DPCKisoKigenOut() ''20100422 ADD
		lsvDPCKiso.Items(lsvDPCKiso.Items.Count - 1).BackColor = System.Drawing.Color.DarkGray '20100422 日付の抹消ライン
		lsvDPCKiso.Items(lsvDPCKiso.Items.Count - 1).ForeColor = System.Drawing.Color.White
	End Sub

End Class
