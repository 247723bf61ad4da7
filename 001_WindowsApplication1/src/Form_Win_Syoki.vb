' A window that shows the "SJ" records of the currently displayed record as text, with a bracketed
' heading for each known section code. A timer polls the shared display globals RezeptDispNo,
' RezeptDispMeisaiNo, RezeptDispType and RezeptDispSinryoNengetu. It rebuilds the text whenever
' any of them differs from the copy kept in this form's fields. The window position is read from
' and written back to Win_SyokiSize as "left,top,width,height", and the combo selection is
' persisted in Win_SyokiDPCType.
Imports System.ComponentModel

Public Class Form_Win_Syoki
    ''' <summary>
    ''' These four fields hold the display values last rendered, so the timer can tell when the
    ''' shared ones have moved on.
    ''' </summary>
    Dim Syoki_RezeptDispSinryoNengetu As Integer
    Dim Syoki_RezeptDispNo As Integer = 0
    Dim Syoki_RezeptDispType As Integer = 1
    Dim Syoki_RezeptDispMeisaiNo As Integer = 0

    Private Sub Form_Win_Syoki_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Dim WinPos As String()
        ' Win_SyokiSize must hold four comma-separated integers, in the same format ResizeEnd
        ' writes.
        WinPos = Split(Win_SyokiSize, ",")

        Me.Left = WinPos(0)
        Me.Top = WinPos(1)
        Me.Width = WinPos(2)
        Me.Height = WinPos(3)
        ' Clamp to the primary working area; e.g. Width 400, area width 1920, Left 1800 becomes
        ' 1520.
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

        ' Setting the index may raise SelectedIndexChanged, which builds the text immediately.
        cmbSyokiDPCType.SelectedIndex = Win_SyokiDPCType

        Timer_DispRezeptCheck.Enabled = True
    End Sub

    Private Sub Timer_SyokiCheck_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer_DispRezeptCheck.Tick
        ' The timer is stopped while the tick runs so a slow rebuild cannot overlap the next tick;
        ' every path below re-enables it.
        Timer_DispRezeptCheck.Enabled = False

        If Win_Update_Stop = True Then
            Timer_DispRezeptCheck.Enabled = True
            Exit Sub
        End If


        If RezeptDispNo <> Syoki_RezeptDispNo Then
            Call Make_Syoki()
        ElseIf RezeptDispMeisaiNo <> Syoki_RezeptDispMeisaiNo Then
            Call Make_Syoki()
        ElseIf RezeptDispType <> Syoki_RezeptDispType Then
            Call Make_Syoki()
        ElseIf RezeptDispSinryoNengetu <> Syoki_RezeptDispSinryoNengetu Then
            Call Make_Syoki()
        Else
            Timer_DispRezeptCheck.Enabled = True
            Exit Sub
        End If

        ' The snapshot is taken only after a rebuild, so an unchanged display costs nothing on
        ' later ticks.
        Syoki_RezeptDispNo = RezeptDispNo
        Syoki_RezeptDispMeisaiNo = RezeptDispMeisaiNo
        Syoki_RezeptDispType = RezeptDispType
        Syoki_RezeptDispSinryoNengetu = RezeptDispSinryoNengetu

        ' The combo panel is shown only for display type 3.
        If RezeptDispType <> 3 Then
            pnlDPCNikkeiType.Visible = False
        Else
            pnlDPCNikkeiType.Visible = True
        End If


        Timer_DispRezeptCheck.Enabled = True
    End Sub

    Private Sub Form_Win_Syoki_Closing(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles Me.Closing
        Me.WindowState = System.Windows.Forms.FormWindowState.Normal

        Win_SyokiFlag = False
    End Sub

    Private Sub Make_Syoki()
        Dim RecSt As Integer
        Dim RecEd As Integer
        Dim RecData As String()

        Dim i As Integer

        txtSyoki.Text = ""

        Me.Text = "症状詳記"
        ' With no records the text stays empty and the title carries no patient details.
        If RezeptMax_All = 0 Then
            Exit Sub
        End If

        Me.Text = Me.Text & "　カルテ番号：" & RInfo(RezeptDispNo - 1).RSKarteNo & "　患者氏名：" & RInfo(RezeptDispNo - 1).RSName

        ' RezeptRecStEd is indexed by zero-based record, detail number and combo index, and yields
        ' "start,end" line indexes into RezeptData, both inclusive.
        RecData = Split(RezeptRecStEd(RezeptDispNo - 1, RezeptDispMeisaiNo, cmbSyokiDPCType.SelectedIndex), ",")

        RecSt = RecData(0)
        RecEd = RecData(1)

        For i = RecSt To RecEd
            Dim WS As String() = Split(RezeptData(i), ",")

            If WS(0) = "SJ" Then
                ' The first section gets its heading with no leading blank line. Later lines with
                ' an empty code continue the current section on a new line, while a non-empty code
                ' starts a new section after a blank line.
                If txtSyoki.Text = "" Then
                    Call TitleOut(WS(1))
                    txtSyoki.Text = txtSyoki.Text & WS(2)
                Else
                    If WS(1) = "" Then
                        txtSyoki.Text = txtSyoki.Text & vbCrLf & WS(2)
                    Else
                        txtSyoki.Text = txtSyoki.Text & vbCrLf & vbCrLf
                        Call TitleOut(WS(1))
                        txtSyoki.Text = txtSyoki.Text & WS(2)
                    End If
                End If
            End If
        Next

        If txtSyoki.Text <> "" Then
            txtSyoki.SelectionStart = 0
            ' Toggling TopMost brings the window to the front without leaving it pinned above
            ' other windows.
            Me.TopMost = True
            Me.TopMost = False
        End If
    End Sub

    Private Sub TitleOut(ByVal Kubun As String)
        ' Codes "", "90" and any unlisted code add no heading.
        Select Case Kubun
            Case ""
                Exit Sub
            Case "01"
                txtSyoki.Text = txtSyoki.Text & "【臨床症状】" & vbCrLf
            Case "02"
                txtSyoki.Text = txtSyoki.Text & "【臨床症状の診察・検査所見】" & vbCrLf
            Case "03"
                txtSyoki.Text = txtSyoki.Text & "【治療行為（手術、処置、薬物治療等）の必要性】" & vbCrLf
            Case "04"
                txtSyoki.Text = txtSyoki.Text & "【治療行為（手術、処置、薬物治療等）の経過】" & vbCrLf
            Case "05"
                txtSyoki.Text = txtSyoki.Text & "【薬剤に関わる症状等（１００万点以上）】" & vbCrLf
            Case "06"
                txtSyoki.Text = txtSyoki.Text & "【処置に関わる症状等（１００万点以上）】" & vbCrLf
            Case "07"
                txtSyoki.Text = txtSyoki.Text & "【その他】" & vbCrLf
            Case "50"
                txtSyoki.Text = txtSyoki.Text & "【治験に係る治験概要】" & vbCrLf
            Case "51"
                txtSyoki.Text = txtSyoki.Text & "【リハビリテーションに係る治療継続の理由等】" & vbCrLf
            Case "52"
                txtSyoki.Text = txtSyoki.Text & "【廃用をもたらすに至った要因等】" & vbCrLf
            Case "90"
                Exit Sub
        End Select
    End Sub

    Private Sub cmbSyokiDPCType_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmbSyokiDPCType.SelectedIndexChanged
        ' The text is rebuilt with the new index before it is saved for the next Load.
        Call Make_Syoki()
        Win_SyokiDPCType = cmbSyokiDPCType.SelectedIndex
    End Sub

    Private Sub Form_Win_Syoki_ResizeEnd(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.ResizeEnd
        ' ResizeEnd also fires after a move, so both position and size are saved.
        Win_SyokiSize = Me.Left & "," & Me.Top & "," & Me.Width & "," & Me.Height
    End Sub
End Class
