Option Strict Off
Option Explicit On

Partial Public Class Form_Main
    Inherits Form

    ''' <summary>
    ''' Zero means no width has been recorded yet. Each width handler below stores pnlMain.Width
    ''' here on its first press, so the baseline is the width at the first press, not at load. After
    ''' that, "&lt;" never grows the panel past it and "|&lt;&lt;" returns to it.
    ''' </summary>
    Dim InfoAreaMainWidth As Integer = 0            'レセプト表示領域（pnlMain）の元の幅（最初に幅を変えるときに記憶）
    ''' <summary>
    ''' Zero means there is nothing to return to. Only "|&lt;&lt;" sets this, when it snaps back to
    ''' the baseline. "&gt;" and "&lt;" clear it, so pressing "|&lt;&lt;" a second time restores the
    ''' earlier width only if no step was taken in between.
    ''' </summary>
    Dim InfoAreaBackWidth As Integer = 0            '「|<<」で元に戻す前の幅（もう一度押すとこの幅に戻す）
    ''' <summary>
    ''' Worked example: pnlMain 800 and pnlLeftMain 500. "&gt;" gives 700, then 600, then 500. The
    ''' next press would give 400, which is below 500, so it beeps and keeps 500.
    ''' </summary>
    Const InfoAreaStep As Integer = 100             '「>」「<」１回で動かす幅

#Region "左側ボタン（情報エリアの表示・非表示）"
    '================================================================================================================================
    '   左側ボタン：押すたびに情報エリアのパネルを表示・非表示にする
    '================================================================================================================================
    Private Sub ToolLeftButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnRezeptReference.Click, btnFilterList.Click, btnCommentInput.Click, btnSearchHistory.Click, btnSateiHenreiInfo.Click, btnKarteNoList.Click, btnSearchList.Click, btnSchedule.Click, btnMessage.Click
        ' Pnl and Target are assigned only inside a matching Case. The Case Else exit means they
        ' are never used unset.
        Dim Pnl As Panel
        Dim Target As String

        ' With Option Strict Off, sender.Name is resolved at run time. The button's Name must
        ' match one of these literals exactly, or the click is ignored.
        Select Case sender.Name
            Case "btnRezeptReference"
                Pnl = pnlRezeptReference
                Target = "RezeptReference"
            Case "btnFilterList"
                Pnl = pnlFilterList
                Target = "FilterList"
            Case "btnCommentInput"
                Pnl = pnlCommentInput
                Target = "CommentInput"
            Case "btnSearchHistory"
                Pnl = pnlSearchHistory
                Target = "SearchHistory"
            Case "btnSateiHenreiInfo"
                Pnl = pnlSateiHenreiInfo
                Target = "SateiHenreiInfo"
            Case "btnKarteNoList"
                Pnl = pnlKarteNoList
                Target = "KarteNoList"
            Case "btnSearchList"
                Pnl = pnlSearchList
                Target = "SearchList"
            Case "btnSchedule"
                Pnl = pnlSchedule
                Target = "Schedule"
            Case "btnMessage"
                Pnl = pnlMessage
                Target = "Message"
            Case Else
                Exit Sub
        End Select

        ' Each press flips the panel, so the same button both shows and hides it. Scrolling
        ' happens only when the panel has just been shown.
        Pnl.Visible = Not Pnl.Visible
        If Pnl.Visible = True Then
            '表示したパネルが見えるところまでスクロール
            pnlSubMain.ScrollControlIntoView(Pnl)
        End If

        ' Only the pressed button is recolored. The Target string must match a name tested in
        ' ToolLeftButtonColorChange, or no button changes.
        Call ToolLeftButtonColorChange(Target)

    End Sub

    '================================================================================================================================
    '   左側ボタンの色
    '   表示中のパネル：ToolBarButtonSelectColor
    '   非表示で、リストに見ていない項目がある：ToolBarButtonNotifyColor
    '   それ以外：ToolBarButtonDefaultColor
    '================================================================================================================================
    Private Sub ToolLeftButtonColorChange(ByVal Target As String)
        ' FilterCount stays 0 while no filter is running, so the filter button cannot get the
        ' notify color in that state, whatever RezeptMax_Filter holds.
        Dim FilterCount As Integer = 0

        '参照リストには表示中のレセプト自身も入るので、ほかのレセプトがあるときだけ知らせる
        If Target = "All" Or Target = "RezeptReference" Then ToolLeftButtonColorSet(btnRezeptReference, pnlRezeptReference, lsvRezeptReference.Items.Count - 1)
        'フィルタリストはフィルタ中に抽出されたレセプト
        If FilterRunFlag = True Then FilterCount = RezeptMax_Filter
        ' "All" recolors every button. A single name recolors only its own button. Each line is
        ' independent, so their order does not matter.
        If Target = "All" Or Target = "FilterList" Then ToolLeftButtonColorSet(btnFilterList, pnlFilterList, FilterCount)
        ' For the comment panel, the count is the text length. Any typed comment makes the hidden
        ' button show the notify color, and an empty box gives 0.
        If Target = "All" Or Target = "CommentInput" Then ToolLeftButtonColorSet(btnCommentInput, pnlCommentInput, Len(txtComment.Text))
        If Target = "All" Or Target = "SearchHistory" Then ToolLeftButtonColorSet(btnSearchHistory, pnlSearchHistory, lsvSearchHistory.Items.Count)
        If Target = "All" Or Target = "SateiHenreiInfo" Then ToolLeftButtonColorSet(btnSateiHenreiInfo, pnlSateiHenreiInfo, lsvSateiHenreiList.Items.Count)
        If Target = "All" Or Target = "KarteNoList" Then ToolLeftButtonColorSet(btnKarteNoList, pnlKarteNoList, lsvKarteNoList.Items.Count)
        If Target = "All" Or Target = "SearchList" Then ToolLeftButtonColorSet(btnSearchList, pnlSearchList, lsvSearchList.Items.Count)
        If Target = "All" Or Target = "Schedule" Then ToolLeftButtonColorSet(btnSchedule, pnlSchedule, lsvScheduleList.Items.Count)
        If Target = "All" Or Target = "Message" Then ToolLeftButtonColorSet(btnMessage, pnlMessage, lsvMessage.Items.Count)

    End Sub

    ''' <summary>
    ''' Visibility wins over the count. A shown panel always gets the select color, and the notify
    ''' color is used only when the panel is hidden and ListCount is above 0. Example: a hidden
    ''' reference list with one item gives 1 - 1 = 0 and the default color.
    ''' </summary>
    Private Sub ToolLeftButtonColorSet(ByVal Btn As Button, ByVal Pnl As Panel, ByVal ListCount As Integer)
        'フォームが表示されるまではどのパネルも Visible が False なので、起動時の色は ToolLeftButton_Shown でもう一度決める
        If Pnl.Visible = True Then
            Btn.BackColor = ToolBarButtonSelectColor
        ElseIf ListCount > 0 Then
            Btn.BackColor = ToolBarButtonNotifyColor
        Else
            Btn.BackColor = ToolBarButtonDefaultColor
        End If
    End Sub

    '================================================================================================================================
    '   画面表示時：左側ボタンの色（パネルの表示が決まってから）、日付・時刻の表示開始
    '================================================================================================================================
    Private Sub ToolLeftButton_Shown(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Shown

        ' Shown runs after Load has finished, so the panels' Visible values are final here and
        ' every button can be colored correctly.
        Call ToolLeftButtonColorChange("All")

        ' The date and time are filled once straight away, so the labels are not blank until the
        ' first timer tick. The timer then keeps them current.
        Call DateTimeDisp()
        Timer_DateTime.Enabled = True

    End Sub
#End Region

#Region "情報エリアの幅"
    '================================================================================================================================
    '   「>」情報表示領域を広げる（レセプト表示領域を減らす）
    '================================================================================================================================
    Private Sub InfoAreaOpen_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnInfoAreaOpen.Click

        ' Recording the baseline before changing anything makes this first press the reference
        ' that "<" and "|<<" return to.
        If InfoAreaMainWidth = 0 Then InfoAreaMainWidth = pnlMain.Width

        'レセプトの左側（pnlLeftMain）の幅までは残す
        If pnlMain.Width - InfoAreaStep < pnlLeftMain.Width Then
            Beep()
            Exit Sub
        End If
        ' The check above guarantees the new width is at least pnlLeftMain.Width, so the left part
        ' of the receipt area is never cut off.
        pnlMain.Width = pnlMain.Width - InfoAreaStep
        ' A manual step cancels any pending "|<<" toggle.
        InfoAreaBackWidth = 0

    End Sub

    '================================================================================================================================
    '   「<」情報表示領域を狭める（レセプト表示領域を増やす、元の幅まで）
    '================================================================================================================================
    Private Sub InfoAreaClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnInfoAreaClose.Click

        If InfoAreaMainWidth = 0 Then InfoAreaMainWidth = pnlMain.Width

        ' At or above the baseline there is nothing left to close, so the press only beeps.
        If pnlMain.Width >= InfoAreaMainWidth Then
            Beep()
            Exit Sub
        End If
        ' Math.Min stops at the baseline instead of overshooting. Example: baseline 800 and width
        ' 750 give 800, not 850.
        pnlMain.Width = Math.Min(pnlMain.Width + InfoAreaStep, InfoAreaMainWidth)
        InfoAreaBackWidth = 0

    End Sub

    '================================================================================================================================
    '   「|<<」（右側表示では「>>|」）情報表示領域を狭めて、レセプト表示領域を元の幅に戻す
    '   元の幅のときに押すと、戻す前の幅にする
    '================================================================================================================================
    Private Sub InfoAreaAllClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnInfoAreaAllClose.Click

        If InfoAreaMainWidth = 0 Then InfoAreaMainWidth = pnlMain.Width

        ' Toggle trace with a baseline of 800: at 600, a press stores 600 and sets 800. The next
        ' press restores 600 and clears the store. A press at 800 with nothing stored only beeps.
        If pnlMain.Width <> InfoAreaMainWidth Then
            InfoAreaBackWidth = pnlMain.Width
            pnlMain.Width = InfoAreaMainWidth
        ElseIf InfoAreaBackWidth <> 0 Then
            pnlMain.Width = InfoAreaBackWidth
            InfoAreaBackWidth = 0
        Else
            Beep()
        End If

    End Sub

    '================================================================================================================================
    '   情報エリアを最大表示にする（Ctrl+W）：レセプト表示領域を隠す／もう一度で戻す
    '================================================================================================================================
    Private Sub ViewInfoAreaMax_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuViewInfoAreaMax.Click

        ' The menu's check mark holds the mode, and each click flips it. pnlMain keeps its width
        ' while hidden, so showing it again restores the same layout.
        If mnuViewInfoAreaMax.Checked = False Then
            mnuViewInfoAreaMax.Checked = True
            pnlMain.Visible = False
        Else
            mnuViewInfoAreaMax.Checked = False
            pnlMain.Visible = True
        End If

    End Sub
#End Region

#Region "点検レセプト・全レセプトの切り替え"
    '================================================================================================================================
    '   点検ﾚｾﾌﾟﾄ（今回請求分 RezeptMax）⇔ 全ﾚｾﾌﾟﾄ（月遅れ等を含む読み込み済み全レセプト RezeptMax_All）
    '   レセプトの移動・頭出しは txtDispRezeptMax の件数までになる
    '================================================================================================================================
    Private Sub RezeptNoType_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnRezeptNoType.Click

        ' With no receipts loaded, the button does not switch at all.
        If RezeptMax = 0 Then Exit Sub

        ' The button's own Text holds the current mode. Changing either literal here without
        ' changing the other breaks the toggle.
        If btnRezeptNoType.Text = "点検ﾚｾﾌﾟﾄ" Then
            btnRezeptNoType.Text = "全ﾚｾﾌﾟﾄ"
            btnRezeptNoType.BackColor = ToolBarButtonSelectColor
            ' Under Option Strict Off, the numeric count is converted to text implicitly.
            txtDispRezeptMax.Text = RezeptMax_All                       '最大レセプト数表示
        Else
            btnRezeptNoType.Text = "点検ﾚｾﾌﾟﾄ"
            btnRezeptNoType.BackColor = Color.WhiteSmoke
            txtDispRezeptMax.Text = RezeptMax                           '最大レセプト数表示
        End If

    End Sub
#End Region

#Region "電卓"
    '================================================================================================================================
    '   電卓の起動
    '================================================================================================================================
    Private Sub Calc_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCalc.Click, mnuToolCalc.Click

        ' Starts a separate process and does not wait for it. The form stays usable while the
        ' calculator is open.
        System.Diagnostics.Process.Start("calc.exe")

    End Sub
#End Region

#Region "日付・時刻の表示"
    '================================================================================================================================
    '   ステータスバーの日付・時刻
    '================================================================================================================================
    Private Sub Timer_DateTime_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer_DateTime.Tick

        Call DateTimeDisp()

    End Sub

    Private Sub DateTimeDisp()
        ' Now is read once, so the date and the time shown come from the same instant. This
        ' matters just before midnight.
        Dim NowDateTime As Date = Now

        ' "ddd" gives the short day name in the current culture, for example 月 on a Japanese
        ' system.
        tss_lblDateToday.Text = NowDateTime.ToString("yyyy/MM/dd") & " (" & NowDateTime.ToString("ddd") & ")"
        tss_lblTimeNow.Text = NowDateTime.ToString("HH:mm")

    End Sub
#End Region

End Class
