''' <summary>
''' Lists the JD (consultation-date) records of the receipt currently selected elsewhere in the
''' program, and keeps that list in step with the selection. On load the form restores its bounds
''' from Win_JyusinbiSize, keeps them inside the primary screen's working area, and builds the list.
''' A timer then polls the shared RezeptDispNo and RezeptDispSinryoNengetu values and rebuilds the
''' list whenever either changes. Resizing writes the bounds back to Win_JyusinbiSize, and closing
''' clears Win_JyusinbiFlag.
''' </summary>
Public Class Form_Win_Jyusinbi
    ''' <summary>
    ''' These fields take a snapshot of the shared selection when the form is created, so the first
    ''' timer tick rebuilds the list only if the selection has changed since then.
    ''' </summary>
    Dim Jyusinbi_RezeptDispSinryoNengetu As Integer = RezeptDispSinryoNengetu
    Dim Jyusinbi_RezeptDispNo As Integer = RezeptDispNo
    Dim ReMakeFlag As Boolean = True             '再描画フラグ
    Private Sub Form_Win_Jyusinbi_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Win_JyusinbiSize holds "left,top,width,height", the same layout that ResizeEnd writes;
        ' with fewer than four parts, the indexing below throws.
        Dim WinSize As String() = Split(Win_JyusinbiSize, ",")
        Me.Left = WinSize(0)
        Me.Top = WinSize(1)
        Me.Width = WinSize(2)
        Me.Height = WinSize(3)

        ' Each edge is clamped to the working area. For example, with a working width of 1920, a
        ' width of 800 and a left of 1500, left becomes 1120; a window wider than the area ends up
        ' with a negative left.
        If Me.Left < 0 Then
            Me.Left = 0
        Else
            If Me.Left > Screen.PrimaryScreen.WorkingArea.Width - Me.Width Then
                Me.Left = Screen.PrimaryScreen.WorkingArea.Width - Me.Width
            End If
        End If
        If Me.Top < 0 Then
            Me.Top = 0
        Else
            If Me.Top > Screen.PrimaryScreen.WorkingArea.Height - Me.Height Then
                Me.Top = Screen.PrimaryScreen.WorkingArea.Height - Me.Height
            End If
        End If

        ' The list is built before the timer starts, so the first tick compares against a list
        ' that is already drawn.
        Call MakeJyusinbi()
        Timer_DispRezeptCheck.Enabled = True
    End Sub
    Private Sub Form_Win_Jyusinbi_Closing(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles Me.Closing
        Me.WindowState = FormWindowState.Normal
        Win_JyusinbiFlag = False
    End Sub
    Private Sub Form_Win_Jyusinbi_ResizeEnd(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.ResizeEnd
        Win_JyusinbiSize = CStr(Me.Left) & "," & CStr(Me.Top) & "," & CStr(Me.Width) & "," & CStr(Me.Height)
    End Sub
    Private Sub Timer_DispRezeptCheck_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer_DispRezeptCheck.Tick
        ' The timer is stopped while it works so that a slow rebuild cannot overlap the next tick;
        ' every path turns it back on. While Win_Update_Stop is True, the check is skipped and
        ' tried again on the next tick.
        Timer_DispRezeptCheck.Enabled = False         '一旦停止
        If Win_Update_Stop = True Then
            Timer_DispRezeptCheck.Enabled = True
            Exit Sub
        End If
        If RezeptDispNo <> Jyusinbi_RezeptDispNo Then
            Call MakeJyusinbi()
        Else
            If RezeptDispSinryoNengetu <> Jyusinbi_RezeptDispSinryoNengetu Then
                Call MakeJyusinbi()
            End If
        End If
        ' The snapshots are refreshed after every check, so each change causes exactly one
        ' rebuild.
        Jyusinbi_RezeptDispNo = RezeptDispNo
        Jyusinbi_RezeptDispSinryoNengetu = RezeptDispSinryoNengetu
        Timer_DispRezeptCheck.Enabled = True
    End Sub
    '=================================================================================================================
    '概要        : ウィンドウタイトルを作成する
    '戻り値      : 無し
    '備考        : なし
    '=================================================================================================================
    Private Sub MakeJyusinbi()
        Me.Text = "受診日等情報"
        '-------------------------------------------------------------------------------------------------------------------
        '   カレントを含むレセプト全件が存在している場合
        '-------------------------------------------------------------------------------------------------------------------
        lsvList.Items.Clear()
        ' With no receipts, the list stays empty and the title gets no patient part. RezeptDispNo
        ' counts from 1, which is why RInfo is indexed with RezeptDispNo - 1.
        If RezeptMax_All = 0 Then Exit Sub
        Me.Text = Me.Text & "　カルテ番号：" & RInfo(RezeptDispNo - 1).RSKarteNo & "　患者氏名：" & RInfo(RezeptDispNo - 1).RSName
        '-------------------------------------------------------------------------------------------------------------------
        '   カレントのレセデータからレセプト共通ヘッダ３（受診日等）を探す
        '-------------------------------------------------------------------------------------------------------------------
        Dim RecCount As Integer
        Dim posi As Integer = -1
        ' Scanning starts at the record after the receipt's own record and stops after the next RE
        ' or GO record; records of any other type are passed over. If neither appears, RecCount
        ' runs past the end of RezeptData and throws.
        RecCount = RInfo(RezeptDispNo - 1).RIRezeptDataRecNo + 1
        Do While posi = -1
            Dim strSp = Split(RezeptData(RecCount), ",")
            Dim strDummy As String = ""
            Select Case strSp(0)
                Case "JD"      '受診日等情報データレコード
                    '-------------------------------------------------------------------------------------------------------------------
                    '       負担者種別の作成
                    '-------------------------------------------------------------------------------------------------------------------
                    Select Case strSp(1)    '負担者種別
                        ' Codes 1 to 5 map to medical insurance and public expense 1 to 4; any
                        ' other code gives a row whose first column is empty.
                        Case "1"    '一次請求
                            strDummy = "医療保険"
                        Case "2"    '二次請求
                            strDummy = "第１公費"
                        Case "3"    '三次請求
                            strDummy = "第２公費"
                        Case "4"    '四次請求
                            strDummy = "第３公費"
                        Case "5"    '五次請求
                            strDummy = "第４公費"
                    End Select
                    Dim lvItm As New ListViewItem(strDummy)
                    Me.lsvList.Items.Add(lvItm)
                    Dim wCount As Integer
                    ' Fields 2 to 32 become 31 sub-items, so a JD line needs at least 33 comma
                    ' fields or the indexing throws.
                    For wCount = 2 To 32
                        lvItm.SubItems.Add(CStr(strSp(wCount)))
                    Next
                Case "RE"    'レセプトデータレコード
                    posi = 0
                Case "GO"    '合計データレコード
                    posi = 0
            End Select
            RecCount = RecCount + 1
        Loop
        ' Columns are sized to their headers only after all rows have been added.
        Me.lsvList.AutoResizeColumns(ColumnHeaderAutoResizeStyle.HeaderSize)
    End Sub
End Class
