''' <summary>
''' Shows the payment amounts for the receipt currently selected elsewhere in the program, one list
''' row per "MF" record with a column per day and a total column. On load it restores the window
''' position and size from a comma-separated setting, keeps the window inside the primary screen's
''' working area, builds the list and starts a timer. Each timer tick compares the shared selected
''' receipt number and treatment month against the copies kept in this form's fields, and rebuilds
''' the list only when one of them has changed. Resizing writes the window geometry back to the
''' setting, and closing clears the shared visibility flag.
''' </summary>
Public Class Form_Win_Hutangaku

    ''' <summary>
    ''' These copies are taken when the form is created, so the first tick rebuilds only if the
    ''' selection moved after that.
    ''' </summary>
    Private Hutangaku_RezeptDispSinryoNengetu As Integer = RezeptDispSinryoNengetu
    Private Hutangaku_RezeptDispNo As Integer = RezeptDispNo

    Private ReMakeFlag As Boolean = True

    Private Sub Form_Win_Hutangaku_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        '各画面情報取得
        Dim Win_HutangakuSizeWork() As String = Split(Win_HutangakuSize, ",")
        ' The setting must hold at least four integers in the order left, top, width, height;
        ' fewer parts or non-numeric parts throw here.
        Me.Left = CInt(Win_HutangakuSizeWork(0))
        Me.Top = CInt(Win_HutangakuSizeWork(1))
        Me.Width = CInt(Win_HutangakuSizeWork(2))
        Me.Height = CInt(Win_HutangakuSizeWork(3))
        '左
        If Me.Left < 0 Then
            Me.Left = 0
        ElseIf Me.Left > (Screen.PrimaryScreen.WorkingArea.Width) - Me.Width Then
            Me.Left = (Screen.PrimaryScreen.WorkingArea.Width) - Me.Width
        End If
        '上
        If Me.Top < 0 Then
            Me.Top = 0
        ElseIf Me.Top > (Screen.PrimaryScreen.WorkingArea.Height) - Me.Height Then
            Me.Top = (Screen.PrimaryScreen.WorkingArea.Height) - Me.Height
        End If

        Call MakeHutangaku()
        Timer_DispRezeptCheck.Enabled = True
    End Sub

    Private Sub Form_Win_Hutangaku_Closing(ByVal sender As System.Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles MyBase.Closing
        Me.WindowState = System.Windows.Forms.FormWindowState.Normal
        '画面非表示
        Win_HutangakuFlag = False
    End Sub

    Private Sub Form_Win_Hutangaku_ResizeEnd(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.ResizeEnd
        ' Uses the same order and format that the Load handler parses.
        Win_HutangakuSize = Me.Left & "," & Me.Top & "," & Me.Width & "," & Me.Height
    End Sub

    Private Sub Timer_DispRezeptCheck_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer_DispRezeptCheck.Tick
        ' The timer is stopped while it works so ticks cannot overlap, and it is restarted on both
        ' exit paths.
        Timer_DispRezeptCheck.Enabled = False

        ' While updates are stopped the stored copies are not refreshed, so any change made during
        ' the pause is picked up on the first tick afterwards.
        If Win_Update_Stop = True Then
            Timer_DispRezeptCheck.Enabled = True
            Exit Sub
        End If

        If Not RezeptDispNo = Hutangaku_RezeptDispNo Then
            Call MakeHutangaku()
        ElseIf Not RezeptDispSinryoNengetu = Hutangaku_RezeptDispSinryoNengetu Then
            Call MakeHutangaku()
        End If

        '現在の情報を保持
        Hutangaku_RezeptDispNo = RezeptDispNo
        Hutangaku_RezeptDispSinryoNengetu = RezeptDispSinryoNengetu

        Timer_DispRezeptCheck.Enabled = True
    End Sub

    Private Sub MakeHutangaku()
        Dim ListViewItemData As ListViewItem
        Dim i1 As Integer
        Dim i2 As Integer
        Dim HD() As String
        Dim DC As String
        Dim ItemNo1 As Integer

        Me.Text = "窓口負担額情報"

        ' With no receipts, the list is emptied and the title shows no patient details.
        If RezeptMax_All = 0 Then
            lsvList.Items.Clear()
            lsvList.AutoResizeColumns(ColumnHeaderAutoResizeStyle.HeaderSize)
            Exit Sub
        End If

        ' RezeptDispNo counts from 1, while the RInfo index counts from 0.
        Me.Text = Me.Text & "　カルテ番号：" & RInfo(RezeptDispNo - 1).RSKarteNo & "　患者氏名：" & RInfo(RezeptDispNo - 1).RSName

        lsvList.Items.Clear()

        ' The scan starts on the line after the receipt's own record and stops at the next "RE" or
        ' "GO" record; records of other kinds are skipped.
        ItemNo1 = RInfo(RezeptDispNo - 1).RIRezeptDataRecNo + 1

        i1 = -1
        Do While i1 = -1
            HD = Split(RezeptData(ItemNo1), ",")
            Select Case HD(0)
                Case "MF"
                    Select Case HD(1)
                        Case "00"
                            DC = "一部負担金（高額療養費現物給付なし）"
                        Case "01"
                            DC = "一部負担金（高額療養費現物給付(多数回該当除く)）"
                        Case "02"
                            DC = "一部負担金（高額療養費現物給付(多数回該当)）"
                        Case "03"
                            DC = "食事療養費及び生活療養費の標準負担額"
                        Case "04"
                            DC = "特別の費用の額"
                        Case Else
                            DC = "【未対応】"
                    End Select
                    ListViewItemData = New ListViewItem(DC)
                    lsvList.Items.Add(ListViewItemData)
                    ' Fields 2 to 32 become subitems 1 to 31, one per day, so each MF record needs
                    ' at least 33 fields. Numbers get thousands separators, so 1500 is shown as
                    ' "1,500".
                    For i2 = 2 To 32
                        If HD(i2) = "" Then
                            ListViewItemData.SubItems.Add("")
                        Else
                            If IsNumeric(HD(i2)) Then
                                ListViewItemData.SubItems.Add(CInt(HD(i2)).ToString("#,0"))
                            Else
                                ListViewItemData.SubItems.Add(HD(i2))
                            End If
                        End If
                    Next
                    '合計欄（日ごとの額を足して下で入れる）
                    ListViewItemData.SubItems.Add("")
                Case "RE"
                    i1 = 0
                Case "GO"
                    i1 = 0
            End Select
            ItemNo1 = ItemNo1 + 1
        Loop
        If lsvList.Items.Count >= 1 Then
            Dim sinryoDateCount As Integer
            Dim sinryoDateGoukei As Integer

            ' Day subitems 1 to 31 are summed into subitem 32; for example, "500" and "1,200" give
            ' "1,700". A total of zero leaves the cell blank.
            For i2 = 0 To lsvList.Items.Count - 1
                sinryoDateGoukei = 0
                For sinryoDateCount = 1 To 31
                    If IsNumeric(lsvList.Items.Item(i2).SubItems(sinryoDateCount).Text) Then
                        sinryoDateGoukei = sinryoDateGoukei + CInt(lsvList.Items.Item(i2).SubItems(sinryoDateCount).Text)
                    End If
                Next
                If sinryoDateGoukei <> 0 Then
                    lsvList.Items.Item(i2).SubItems(32).Text = sinryoDateGoukei.ToString("#,0")
                End If
            Next
        End If
        lsvList.AutoResizeColumns(ColumnHeaderAutoResizeStyle.HeaderSize)
    End Sub
End Class
