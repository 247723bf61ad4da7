Public Class Form_Win_Satei
    '初期化データ
    '前回表示日付
    Private Satei_RezeptDispSinryoNengetu As Integer = RezeptDispSinryoNengetu
    '前回表示レセプト番号
    Private Satei_RezeptDispNo As Integer = RezeptDispNo
    '前回表示レセプトtype
    Private Satei_RezeptDispType As Integer = RezeptDispType
    '前回表示明細位置
    Private Satei_RezeptDispMeisaiNo As Integer = RezeptDispMeisaiNo

    Private ReMakeFlag As Boolean = True

    ''' <summary>
    ''' Win_SateiSize holds "left,top,width,height", the same format ResizeEnd writes. The window is
    ''' then pulled onto the primary working area. For example, a width of 1008 on a 1920-wide area
    ''' caps Left at 912.
    ''' </summary>
    Private Sub Form_Win_Satei_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        '位置・大きさ指定
        Dim WinSize() As String = Split(Win_SateiSize, ",")
        Me.Left = WinSize(0)
        Me.Top = WinSize(1)
        Me.Width = WinSize(2)
        Me.Height = WinSize(3)
        '必要に応じて座標移動
        If Me.Left < 0 Then
            Me.Left = 0
        ElseIf Me.Left > Screen.PrimaryScreen.WorkingArea.Width - Me.Width Then
            Me.Left = Screen.PrimaryScreen.WorkingArea.Width - Me.Width
        End If
        If Me.Top < 0 Then
            Me.Top = 0
        ElseIf Me.Top > Screen.PrimaryScreen.WorkingArea.Height - Me.Height Then
            Me.Top = Screen.PrimaryScreen.WorkingArea.Height - Me.Height
        End If

        SateiClear()

        ReMakeFlag = False
        ReMakeFlag = True
        Get_Satei()
        Make_Satei()
        Timer_DispRezeptCheck.Enabled = True
    End Sub

    Private Sub Timer_SateiCheck_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer_DispRezeptCheck.Tick
        ' The timer stays off while reloading so a slow reload cannot overlap the next tick. Every
        ' path turns it back on.
        Timer_DispRezeptCheck.Enabled = False
        ' Refresh is skipped while updates are stopped. The remembered values are not updated, so
        ' a change made meanwhile is still picked up after updates resume.
        If Win_Update_Stop = True Then
            Timer_DispRezeptCheck.Enabled = True
            Exit Sub
        End If
        '再表示チェック
        If (RezeptDispNo <> Satei_RezeptDispNo) Or (SateiReViewFlag = True) Then
            Get_Satei()
            Make_Satei()
        ElseIf RezeptDispMeisaiNo <> Satei_RezeptDispMeisaiNo Then
            Get_Satei()
            Make_Satei()
        ElseIf RezeptDispType <> Satei_RezeptDispType Then
            Get_Satei()
            Make_Satei()
        ElseIf RezeptDispSinryoNengetu <> Satei_RezeptDispSinryoNengetu Then
            Get_Satei()
            Make_Satei()
        End If

        ' The snapshot is taken after any reload, so the next tick compares against what is now
        ' shown.
        Satei_RezeptDispNo = RezeptDispNo
        Satei_RezeptDispMeisaiNo = RezeptDispMeisaiNo
        Satei_RezeptDispType = RezeptDispType
        Satei_RezeptDispSinryoNengetu = RezeptDispSinryoNengetu
        Timer_DispRezeptCheck.Enabled = True
        DispSateiFlag = True
    End Sub

    Private Sub Form_Win_Satei_Closing(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles Me.Closing
        ' These flags tell other code the window is gone.
        DispSateiFlag = False
        Me.WindowState = FormWindowState.Normal
        Win_SateiFlag = False
    End Sub

    Private Sub SateiClear()
        With lsvSatei
            ' Clear also removes the columns, so all six are added again here.
            .Clear()
            .Sorting = SortOrder.None
            .Columns.Add("No.", 40, HorizontalAlignment.Left)
            .Columns.Add("識別", 48, HorizontalAlignment.Center)
            .Columns.Add("事由", 48, HorizontalAlignment.Center)
            .Columns.Add("増減", 48, HorizontalAlignment.Right)
            .Columns.Add("請求内容", 100, HorizontalAlignment.Left)
            .Columns.Add("増減後内容", 100, HorizontalAlignment.Left)
        End With
    End Sub

    Private Sub Get_Satei()
        Dim i, j, StartIndex As Integer

        Me.Text = "査定情報"
        '識別
        cmbSikibetu.Items.Clear()
        cmbSikibetu.Items.Add("指定しない")
        cmbSikibetu.SelectedIndex = 0
        If RezeptMax_All = 0 Then Exit Sub
        ' RezeptDispNo is 1-based. An empty assessment number leaves only "指定しない" in the combo and
        ' the bare title.
        If RInfo(RezeptDispNo - 1).RSSateiInfoNo = "" Then Exit Sub

        Dim TotalTen As Integer
        Dim TotalGaku As Integer
        ' Needs at least 12 "･"-separated numeric fields, or CInt and the indexing throw. Fields
        ' 0-10 are point changes per category and field 11 is the meal amount in yen. For example,
        ' "-12" in field 1 and "-5" in field 7 give TotalTen -17.
        Dim Data() As String = Split(SatInfo(CInt(RInfo(RezeptDispNo - 1).RSSateiInfoNo)).SatSikibetuZogenTen, "･")
        For j = 0 To 10
            TotalTen = TotalTen + CInt(Data(j))
        Next
        TotalGaku = CInt(Data(11))

        ' The tests follow the same order as the category names, so the combo lists only
        ' categories with a nonzero change, after "指定しない".
        If Data(0) <> "0" Then
            cmbSikibetu.Items.Add("初・再診")
        End If
        If Data(1) <> "0" Then
            cmbSikibetu.Items.Add("医学管理")
        End If
        If Data(2) <> "0" Then
            cmbSikibetu.Items.Add("在宅")
        End If
        If Data(3) <> "0" Then
            cmbSikibetu.Items.Add("投薬")
        End If
        If Data(4) <> "0" Then
            cmbSikibetu.Items.Add("注射")
        End If
        If Data(5) <> "0" Then
            cmbSikibetu.Items.Add("処置")
        End If
        If Data(6) <> "0" Then
            cmbSikibetu.Items.Add("手術麻酔")
        End If
        If Data(7) <> "0" Then
            cmbSikibetu.Items.Add("検査")
        End If
        If Data(8) <> "0" Then
            cmbSikibetu.Items.Add("画像診断")
        End If
        If Data(9) <> "0" Then
            cmbSikibetu.Items.Add("その他")
        End If
        If Data(10) <> "0" Then
            cmbSikibetu.Items.Add("入院")
        End If
        If Data(11) <> "0" Then
            cmbSikibetu.Items.Add("食事(円)")
        End If
        ' The meal amount is added to the title only when it is nonzero.
        If TotalGaku = 0 Then
            Me.Text = Me.Text & "　" & "カルテ番号：" & RInfo(RezeptDispNo - 1).RSKarteNo & "　" & "患者氏名：" & RInfo(RezeptDispNo - 1).RSName _
                                 & "　" & "請求年月：" & Replace(Nengappi(RInfo(RezeptDispNo - 1).RISeikyuDate, 0), "　", "") & "　" & "診療年月：" & Replace(Nengappi(RInfo(RezeptDispNo - 1).RISinryoDate, 0), "　", "") _
                                 & "　" & "査定点数：" & Format(TotalTen, "#,##0") & "点"
        Else
            Me.Text = Me.Text & "　" & "カルテ番号：" & RInfo(RezeptDispNo - 1).RSKarteNo & "　" & "患者氏名：" & RInfo(RezeptDispNo - 1).RSName _
                                 & "　" & "請求年月：" & Replace(Nengappi(RInfo(RezeptDispNo - 1).RISeikyuDate, 0), "　", "") & "　" & "診療年月：" & Replace(Nengappi(RInfo(RezeptDispNo - 1).RISinryoDate, 0), "　", "") _
                                 & "　" & "査定点数：" & Format(TotalTen, "#,##0") & "点　" & "査定食事金額：" & Format(TotalGaku, "#,##0") & "円"
        End If
    End Sub

    Private Sub Make_Satei()
        Dim i As Integer
        '初期化
        SateiReViewFlag = False
        lsvSatei.Items.Clear()
        If RezeptMax_All = 0 Then Exit Sub
        If RInfo(RezeptDispNo - 1).RSSateiInfoNo = "" Then Exit Sub

        Dim st As Integer = SatInfo(CInt(RInfo(RezeptDispNo - 1).RSSateiInfoNo)).SatRecSt
        Dim ed As Integer = SatInfo(CInt(RInfo(RezeptDispNo - 1).RSSateiInfoNo)).SatRecEd
        Dim SateiNo As Integer = 0
        Dim strSateiNo As String = ""
        For i = st To ed
            Dim Data() As String = Split(SateiData(i), ",")
            ' Only record types "3" and "4" are listed. Each record needs at least 28 comma
            ' fields, since fields up to 27 are read.
            If Data(0) = "3" Or Data(0) = "4" Then
                If Data(19) <> "" Then
                    ' A row with a category in field 19 starts a new numbered group: "001", "002",
                    ' and so on. Rows without one continue the group above with a blank number.
                    ' The exception is a continuation row that comes first, which gets "000".
                    SateiNo = SateiNo + 1
                    strSateiNo = Format(SateiNo, "000")
                Else
                    If lsvSatei.Items.Count = 0 Then
                        strSateiNo = "000"
                    Else
                        strSateiNo = ""
                    End If
                End If
                Dim item As New ListViewItem(strSateiNo)
                item.UseItemStyleForSubItems = False
                With lsvSatei
                    .Items.Add(item)
                    ' The subitem order must match the columns in SateiClear. The copy and
                    ' selection handlers read by index: 1 is category, 3 is change, 4 is billed
                    ' text, 5 is after-change text.
                    item.SubItems.Add(Data(19))
                    item.SubItems.Add(Data(23))
                    item.SubItems.Add(Data(22))
                    item.SubItems.Add(Data(25))
                    item.SubItems.Add(Data(27))
                End With
            End If
        Next
        lsvSatei.AutoResizeColumns(ColumnHeaderAutoResizeStyle.HeaderSize)
    End Sub

    Private Sub Form_Win_Satei_ResizeEnd(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.ResizeEnd
        Win_SateiSize = Me.Left & "," & Me.Top & "," & Me.Width & "," & Me.Height
    End Sub

    Private Sub CopySeikyu_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmnuCopySeikyu.Click
        If (lsvSatei.SelectedItems.Count = 0) Then
            ' With nothing selected, the clipboard is replaced with an empty string rather than
            ' left as it was.
            Clipboard.SetDataObject("", True)
        Else
            Dim i As Integer
            Dim Buff As String = lsvSatei.SelectedItems(0).SubItems(4).Text
            If lsvSatei.SelectedItems.Count >= 2 Then
                For i = 1 To lsvSatei.SelectedItems.Count - 1
                    Buff = Buff & vbCrLf & lsvSatei.SelectedItems(i).SubItems(4).Text
                Next
            End If
            Clipboard.SetDataObject(Buff, True)
        End If
    End Sub

    Private Sub CopySeikyuHankaku_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmnuCopySeikyuHankaku.Click
        If (lsvSatei.SelectedItems.Count = 0) Then
            Clipboard.SetDataObject("", True)
        Else
            Dim i As Integer
            Dim Buff As String = lsvSatei.SelectedItems(0).SubItems(4).Text
            If lsvSatei.SelectedItems.Count >= 2 Then
                For i = 1 To lsvSatei.SelectedItems.Count - 1
                    Buff = Buff & vbCrLf & lsvSatei.SelectedItems(i).SubItems(4).Text
                Next
            End If
            ' Narrow turns full-width letters and digits into half-width before copying.
            Clipboard.SetDataObject(StrConv(Buff, VbStrConv.Narrow), True)
        End If
    End Sub

    Private Sub CopySatei_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmnuCopySatei.Click
        If (lsvSatei.SelectedItems.Count = 0) Then
            Clipboard.SetDataObject("", True)
        Else
            Dim i As Integer
            Dim Buff As String = lsvSatei.SelectedItems(0).SubItems(5).Text
            If lsvSatei.SelectedItems.Count >= 2 Then
                For i = 1 To lsvSatei.SelectedItems.Count - 1
                    Buff = Buff & vbCrLf & lsvSatei.SelectedItems(i).SubItems(5).Text
                Next
            End If
            Clipboard.SetDataObject(Buff, True)
        End If
    End Sub

    Private Sub CopySateiHankaku_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmnuCopySateiHankaku.Click
        If (lsvSatei.SelectedItems.Count = 0) Then
            Clipboard.SetDataObject("", True)
        Else
            Dim i As Integer
            Dim Buff As String = lsvSatei.SelectedItems(0).SubItems(5).Text
            If lsvSatei.SelectedItems.Count >= 2 Then
                For i = 1 To lsvSatei.SelectedItems.Count - 1
                    Buff = Buff & vbCrLf & lsvSatei.SelectedItems(i).SubItems(5).Text
                Next
            End If
            Clipboard.SetDataObject(StrConv(Buff, VbStrConv.Narrow), True)
        End If
    End Sub

    Private Sub CopyExcelLine_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmnuCopyExcelLine.Click
        If (lsvSatei.SelectedItems.Count = 0) Then
            Clipboard.SetDataObject("", True)
        Else
            Dim i, j As Integer
            Dim Buff As String = ""
            Dim Line As String
            For i = 0 To lsvSatei.SelectedItems.Count - 1
                Line = lsvSatei.SelectedItems(i).SubItems(0).Text
                For j = 1 To 5
                    ' The change column is written only on group-head rows. Continuation rows get
                    ' an empty cell there, so a sheet total does not count a group's change more
                    ' than once.
                    If j = 3 Then
                        If Trim(lsvSatei.SelectedItems(i).SubItems(1).Text) <> "" Then
                            Line = Line & vbTab & lsvSatei.SelectedItems(i).SubItems(j).Text
                        Else
                            Line = Line & vbTab & ""
                        End If
                    Else
                        Line = Line & vbTab & lsvSatei.SelectedItems(i).SubItems(j).Text
                    End If
                Next
                ' Rows are joined with CRLF and fields with tabs, giving six columns per line.
                If Buff = "" Then
                    Buff = Line
                Else
                    Buff = Buff & vbCrLf & Line
                End If
            Next
            Clipboard.SetDataObject(Buff, True)
        End If
    End Sub

    Private Sub CopyExcelLineHankaku_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmnuCopyExcelLineHankaku.Click
        If (lsvSatei.SelectedItems.Count = 0) Then
            Clipboard.SetDataObject("", True)
        Else
            Dim i, j As Integer
            Dim Buff As String = ""
            Dim Line As String
            For i = 0 To lsvSatei.SelectedItems.Count - 1
                Line = lsvSatei.SelectedItems(i).SubItems(0).Text
                For j = 1 To 5
                    If j = 3 Then
                        If Trim(lsvSatei.SelectedItems(i).SubItems(1).Text) <> "" Then
                            Line = Line & vbTab & lsvSatei.SelectedItems(i).SubItems(j).Text
                        Else
                            Line = Line & vbTab & ""
                        End If
                    Else
                        Line = Line & vbTab & lsvSatei.SelectedItems(i).SubItems(j).Text
                    End If
                Next
                If Buff = "" Then
                    Buff = Line
                Else
                    Buff = Buff & vbCrLf & Line
                End If
            Next
            Clipboard.SetDataObject(StrConv(Buff, VbStrConv.Narrow), True)
        End If
    End Sub

    ''' <summary>
    ''' Works out which group and which "count×count" part the first selected row belongs to. It
    ''' publishes the result through SateiSikibetu, SateiTenKai and SateiSeikyuItem, and sets
    ''' SateiChangeFlag so other code picks it up.
    ''' </summary>
    Private Sub Satei_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lsvSatei.SelectedIndexChanged
        '査定点数変更対象点数桁の決定
        Dim i, j As Integer
        Dim j1, i1, j2 As Integer
        '初期化
        If lsvSatei.Items.Count = 0 Then Exit Sub
        If lsvSatei.SelectedItems.Count = 0 Then
            SateiSikibetu = ""
            SateiTenKai = ""
            SateiChangeFlag = True
            Exit Sub
        End If
        j = lsvSatei.SelectedItems(0).Index
        j1 = j
        i1 = j
        '識別取得
        Do While (j1 >= 0) And ((lsvSatei.Items(j1).SubItems(1).Text) = "")
            ' Walks up to the nearest row that has a category, which is the head of its group. If
            ' no row above has one, the shared values are cleared below and SateiChangeFlag is
            ' set.
            j1 = j1 - 1
            If j1 < 0 Then
                Exit Do
            End If
        Loop
        If j1 >= 0 Then
            SateiTenKai = ""
            SateiSikibetu = lsvSatei.Items(j1).SubItems(1).Text
        Else
            SateiSikibetu = ""
            SateiTenKai = ""
            SateiChangeFlag = True
            Exit Sub
        End If
        '変更対象行取得
        Do While ((lsvSatei.Items(i1).SubItems(4).Text) <> "" And (lsvSatei.Items.Count - 1) >= i1)
            '変更事由小計行でない？
            If InStr((lsvSatei.Items(i1).SubItems(4).Text), "×") < 1 Then
                ' A row without "×" is an item row, so keep scanning down for the subtotal row. If
                ' the scan hits an empty billed cell first, the loop ends with SateiTenKai left
                ' empty.
                i1 = i1 + 1
                If (lsvSatei.Items.Count - 1) < i1 Then
                    SateiTenKai = ""
                    SateiChangeFlag = True
                    Exit Sub
                End If
            Else
                '変更事由小計行の場合、前段に数字×数字が複数カラムある場合、数字×数字のカラムのアイテム位置を抽出
                Dim Data1() As String = Split(lsvSatei.Items(i1).SubItems(4).Text, "　")
                ' j2 starts at 0, so if no part is a numeric pair, the first part is the one
                ' tested below.
                j2 = 0
                For i = 0 To UBound(Data1)
                    If InStr(Data1(i), "×") >= 1 Then
                        Dim Data2() As String = Split(Data1(i), "×")
                        ' Both sides must be numeric. For example, "12×3" matches, but "回×3" does
                        ' not.
                        If IsNumeric(Data2(0)) = True And IsNumeric(Data2(1)) = True Then
                            j2 = i
                            Exit For
                        End If
                    End If
                Next
                '数字×数字が前段に1つ以上ある場合は抽出した先頭の算定項目のみを変更対象行とする
                If InStr(Data1(j2), "×") >= 1 Then
                    '対象項目配列定義
                    ReDim SateiSeikyuItem(i1 - j1)
                    ' SateiSeikyuItem gets one entry per row from the group head to the subtotal
                    ' row. Each entry is the first full-width-space part of that row's billed
                    ' text. For example, a head at index 4 and a subtotal at index 6 give 3
                    ' entries.
                    For i = j1 To i1
                        '請求内容の項目抽出
                        Dim Data3() As String = Split(lsvSatei.Items(i).SubItems(4).Text, "　")
                        SateiSeikyuItem(i - j1) = Data3(0)
                    Next
                    ' Stored as half-width, so "１２×３" becomes "12×3".
                    SateiTenKai = StrConv(Data1(j2), VbStrConv.Narrow)
                    SateiChangeFlag = True
                    Exit Sub
                Else
                    '前段で該当項目抽出出来なかった
                    i1 = i1 + 1
                    If (lsvSatei.Items.Count - 1) < i1 Then
                        SateiTenKai = ""
                        SateiChangeFlag = True
                        Exit Sub
                    End If
                End If
            End If
        Loop
        SateiChangeFlag = True
    End Sub

End Class
