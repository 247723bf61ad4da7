''' <summary>
''' メイン画面の左側ボタン（情報エリアのパネルの表示・非表示とボタンの色）、点検ﾚｾﾌﾟﾄ／全ﾚｾﾌﾟﾄ、日付・時刻。
''' </summary>
<TestFixture>
Public Class LeftBarTests

    Private Function Main() As Form_Main
        Dim f As Form_Main = WindowsApplication1.My.MyProject.Forms.Form_Main
        If Not f.Visible Then f.Show()
        Application.DoEvents()
        Return f
    End Function

    <OneTimeTearDown>
    Public Sub CloseMain()
        WindowsApplication1.My.MyProject.Forms.Form_Main.Dispose()
    End Sub

    <Test>
    Public Sub EachLeftButtonTogglesItsPanelAndTheColoursFollow()
        WindowsApplication1.My.MyProject.Forms.Form_Main.Dispose()
        Dim f As Form_Main = Main()
        Dim Pairs = New(Button, Panel)() {
            (f.btnRezeptReference, f.pnlRezeptReference), (f.btnFilterList, f.pnlFilterList),
            (f.btnCommentInput, f.pnlCommentInput), (f.btnSearchHistory, f.pnlSearchHistory),
            (f.btnSateiHenreiInfo, f.pnlSateiHenreiInfo), (f.btnKarteNoList, f.pnlKarteNoList),
            (f.btnSearchList, f.pnlSearchList), (f.btnSchedule, f.pnlSchedule)}
        f.lsvKarteNoList.Items.Clear()
        f.lsvKarteNoList.Items.Add("1")                 '登録済みのカルテ番号あり
        f.lsvSearchList.Items.Clear()                   '検索結果なし

        '表示されたときの色：表示中のパネルのボタンは選択色
        For Each p In Pairs
            If p.Item2.Visible Then Assert.That(p.Item1.BackColor, [Is].EqualTo(ToolBarButtonSelectColor), p.Item1.Name & " at start")
        Next

        For Each p In Pairs
            p.Item2.Visible = True
            p.Item1.PerformClick()
            Assert.That(p.Item2.Visible, [Is].False, p.Item1.Name & " hides")
            p.Item1.PerformClick()
            Assert.That(p.Item2.Visible, [Is].True, p.Item1.Name & " shows")
            Assert.That(p.Item1.BackColor, [Is].EqualTo(ToolBarButtonSelectColor), p.Item1.Name & " shown")
        Next

        f.btnKarteNoList.PerformClick()
        Assert.That(f.btnKarteNoList.BackColor, [Is].EqualTo(ToolBarButtonNotifyColor), "hidden list with entries")
        f.btnSearchList.PerformClick()
        Assert.That(f.btnSearchList.BackColor, [Is].EqualTo(ToolBarButtonDefaultColor), "hidden empty list")

        'フィルタリストは、フィルタ中に抽出したレセプトがあれば知らせる
        FilterRunFlag = True
        RezeptMax_Filter = 2
        f.pnlFilterList.Visible = True
        f.btnFilterList.PerformClick()
        Assert.That(f.btnFilterList.BackColor, [Is].EqualTo(ToolBarButtonNotifyColor), "filter running")
        FilterRunFlag = False
        RezeptMax_Filter = 0
    End Sub

    <Test>
    Public Sub TheInfoAreaButtonsWidenNarrowRestoreAndMaximize()
        Dim f As Form_Main = Main()
        Dim MainWidth As Integer = f.pnlMain.Width
        Dim InfoWidth As Integer = f.pnlSubContents.Width

        f.btnInfoAreaOpen.PerformClick()
        f.btnInfoAreaOpen.PerformClick()
        Application.DoEvents()
        Assert.That(f.pnlMain.Width, [Is].LessThan(MainWidth))
        Assert.That(f.pnlSubContents.Width, [Is].GreaterThan(InfoWidth), "> widens the information area")
        Dim Wide As Integer = f.pnlMain.Width

        f.btnInfoAreaClose.PerformClick()
        Assert.That(f.pnlMain.Width, [Is].GreaterThan(Wide).And.LessThan(MainWidth), "< narrows it a step")
        Dim Narrower As Integer = f.pnlMain.Width
        f.btnInfoAreaAllClose.PerformClick()
        Assert.That(f.pnlMain.Width, [Is].EqualTo(MainWidth), "|<< restores the claim display")
        f.btnInfoAreaAllClose.PerformClick()
        Assert.That(f.pnlMain.Width, [Is].EqualTo(Narrower), "and back")
        f.btnInfoAreaAllClose.PerformClick()
        For i = 1 To 3
            f.btnInfoAreaClose.PerformClick()
        Next
        Assert.That(f.pnlMain.Width, [Is].EqualTo(MainWidth), "< stops at the original width")

        f.mnuViewInfoAreaMax.PerformClick()
        Application.DoEvents()
        Assert.That(f.pnlMain.Visible, [Is].False)
        Assert.That(f.pnlSubContents.Width, [Is].EqualTo(f.ClientSize.Width), "Ctrl+W gives it the whole window")
        f.mnuViewInfoAreaMax.PerformClick()
        Assert.That(f.pnlMain.Visible, [Is].True)
        Assert.That(f.mnuViewInfoAreaMax.Checked, [Is].False)
    End Sub

    <Test>
    Public Sub TheClockShowsTodayAfterATick()
        Dim f As Form_Main = Main()
        f.tss_lblDateToday.Text = ""
        f.tss_lblTimeNow.Text = ""

        Dialogs.Pump(1300)

        Assert.That(f.tss_lblDateToday.Text, Does.StartWith(Today.ToString("yyyy/MM/dd")))
        Assert.That(f.tss_lblTimeNow.Text, Does.Match("^\d\d:\d\d$"))
    End Sub

End Class
