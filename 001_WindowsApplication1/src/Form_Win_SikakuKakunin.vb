' Shows, for the claim currently displayed elsewhere in the program, a list of the SN records that
' follow that claim's record in RezeptData. Load restores the saved window bounds, keeps the
' window on screen and builds the list. A timer then polls the globals RezeptDispNo and
' RezeptDispSinryoNengetu and rebuilds the list when either changes. ResizeEnd writes the bounds
' back to Win_SikakuSize, and Closing sets Win_SikakuFlag to False.
Imports System.ComponentModel

Public Class Form_Win_SikakuKakunin

    ''' <summary>
    ''' Snapshots of the two globals, taken when the form is created; each tick compares the globals
    ''' against them and then refreshes them.
    ''' </summary>
    Dim Sikaku_RezeptDispSinryoNengetu As Integer = RezeptDispSinryoNengetu
    Dim Sikaku_RezeptDispNo As Integer = RezeptDispNo
    Dim ReMakeFlag As Boolean = True

    Private Sub Form_Win_SikakuKakunin_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Dim s() As String
        ' Win_SikakuSize holds "left,top,width,height", the same order ResizeEnd writes. Fewer
        ' than four parts or a non-numeric part throws here.
        s = Split(Win_SikakuSize, ",")
        Me.Left = CInt(s(0))
        Me.Top = CInt(s(1))
        Me.Width = CInt(s(2))
        Me.Height = CInt(s(3))
        ' Only the position is clamped to the primary working area, not the size. For example,
        ' with a width of 600 on a 1920-wide area, a Left of 1500 becomes 1320.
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

        Call MakeSikakuKakunin()

        Timer_DispRezeptCheck.Enabled = True

    End Sub

    Private Sub Form_Win_SikakuKakunin_Closing(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles MyBase.Closing

        Me.WindowState = FormWindowState.Normal
        ' Win_SikakuFlag reads False from here on, once this window is closing.
        Win_SikakuFlag = False

    End Sub

    Private Sub Form_Win_SikakuKakunin_ResizeEnd(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.ResizeEnd
        ' Runs after the user finishes moving or resizing, so the next Load reopens the window at
        ' the same place.
        Win_SikakuSize = CStr(Me.Left) & "," & Me.Top & "," & Me.Width & "," & Me.Height
    End Sub

    Private Sub Timer_DispRezeptCheck_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer_DispRezeptCheck.Tick

        ' The timer is stopped while the tick works so a slow rebuild cannot overlap the next
        ' tick, and it is turned back on at each exit.
        Timer_DispRezeptCheck.Enabled = False

        ' While Win_Update_Stop is True the snapshots are left as they are, so a change made in
        ' the meantime is still caught once it clears.
        If Win_Update_Stop = True Then
            Timer_DispRezeptCheck.Enabled = True
            Exit Sub
        End If

        ' The list is rebuilt if either value differs, and both snapshots are refreshed in every
        ' case.
        If RezeptDispNo <> Sikaku_RezeptDispNo Then
            Call MakeSikakuKakunin()
        Else
            If RezeptDispSinryoNengetu <> Sikaku_RezeptDispSinryoNengetu Then
                Call MakeSikakuKakunin()
            End If
        End If
        Sikaku_RezeptDispNo = RezeptDispNo
        Sikaku_RezeptDispSinryoNengetu = RezeptDispSinryoNengetu

        Timer_DispRezeptCheck.Enabled = True

    End Sub

    Private Sub MakeSikakuKakunin()

        Dim SSeykyuSakiNo As Integer
        Dim SikakuFlg As Integer
        Dim S As String
        Dim Recept() As String

        Me.Text = "資格確認情報"
        ' With no claims loaded, the old rows are cleared and nothing more is shown.
        If RezeptMax_All = 0 Then
            lsvSikaku.Items.Clear()
            lsvSikaku.AutoResizeColumns(ColumnHeaderAutoResizeStyle.HeaderSize)
            Exit Sub
        End If

        ' RezeptDispNo is used one-based, hence the minus one. ChrW(12288) is the full-width space
        ' between the parts of the title.
        Me.Text = Me.Text + ChrW(12288) + "カルテ番号：" + RInfo(RezeptDispNo - 1).RSKarteNo + ChrW(12288) + "患者氏名：" + RInfo(RezeptDispNo - 1).RSName

        lsvSikaku.Items.Clear()

        ' The scan starts at the line after RIRezeptDataRecNo and runs until an RE or GO line;
        ' other record types are passed over. With neither ahead, the index runs past the end of
        ' RezeptData.
        SikakuFlg = -1
        SSeykyuSakiNo = RInfo(RezeptDispNo - 1).RIRezeptDataRecNo + 1
        Do Until SikakuFlg <> -1
            Recept = Split(RezeptData(SSeykyuSakiNo), ",")
            S = ""
            Select Case Recept(0)
                Case "SN"
                    ' A Recept(1) value outside 1 to 5 leaves S empty, and the row is still added
                    ' with a blank first column.
                    Select Case Recept(1)
                        Case "1"
                            S = "医療保険"
                        Case "2"
                            S = "第１公費"
                        Case "3"
                            S = "第２公費"
                        Case "4"
                            S = "第３公費"
                        Case "5"
                            S = "第４公費"
                    End Select
                    Dim itm1 As New ListViewItem(S)
                    With lsvSikaku
                        .Items.Add(itm1)

                        '2010/12/08>>>
                        Select Case Recept(2)
                            Case "01"
                                itm1.SubItems.Add("保険医療機関・薬局窓口等")
                            Case "02"
                                itm1.SubItems.Add("審査支払機関に請求後・変更なし")
                            Case "03"
                                itm1.SubItems.Add("審査支払機関に請求後・確認不能")
                            Case "04"
                                itm1.SubItems.Add("審査支払機関に請求後・振替")
                            Case "05"
                                itm1.SubItems.Add("審査支払機関に請求後・分割")
                            Case "06"
                                itm1.SubItems.Add("審査支払機関に請求後・レセプト記載の保険者への請求")
                            Case "07"
                                itm1.SubItems.Add("審査支払機関に請求後・資格喪失（証回収後）")
                            Case "08"
                                itm1.SubItems.Add("審査支払機関に請求後・資格喪失（死亡）")
                            Case "09"
                                itm1.SubItems.Add("審査支払機関に請求後・枝番特定")
                            Case "11"
                                itm1.SubItems.Add("保険者等に請求後・振替")
                            Case "12"
                                itm1.SubItems.Add("保険者等に請求後・分割")
                            Case "13"
                                itm1.SubItems.Add("保険者等に請求後・変更不能")
                            Case "14"
                                itm1.SubItems.Add("保険者等に請求後・枝番特定")
                            Case Else
                                itm1.SubItems.Add(Recept(2))
                        End Select
                        '<<<2010/12/08
                        itm1.SubItems.Add(Recept(3))
                        ' An unlisted Recept(2) code is shown as it is, so these fields keep
                        ' their columns.
                        itm1.SubItems.Add(Recept(4))
                        itm1.SubItems.Add(Recept(5))
                        itm1.SubItems.Add(Recept(6))
                        itm1.SubItems.Add(Recept(7))
                        itm1.SubItems.Add(Recept(8))
                    End With
                Case "RE"
                    SikakuFlg = 0
                Case "GO"
                    SikakuFlg = 0
            End Select
            SSeykyuSakiNo = SSeykyuSakiNo + 1
        Loop

        ' Columns are sized to their header text, so longer cell values may be cut off.
        lsvSikaku.AutoResizeColumns(ColumnHeaderAutoResizeStyle.HeaderSize)


    End Sub

End Class
