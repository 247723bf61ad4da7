''' <summary>
''' メイン画面の左側ボタン（情報エリアのパネルの表示・非表示とボタンの色）、点検ﾚｾﾌﾟﾄ／全ﾚｾﾌﾟﾄ、日付・時刻。
''' </summary>
<TestFixture>
Public Class LeftBarTests

    ''' <summary>
    ''' The shared default instance is reused while it is visible. Otherwise the program is started
    ''' fresh with the test claims.
    ''' </summary>
    Private Function Main() As Form_Main
        Dim f As Form_Main = WindowsApplication1.My.MyProject.Forms.Form_Main
        If Not f.Visible Then
            f = ClaimScreen.StartProgram("Rezept_Tenken")
        End If
        ' DoEvents processes pending layout and paint messages before the test reads sizes.
        Application.DoEvents()
        Return f
    End Function

    <OneTimeTearDown>
    Public Sub CloseMain()
        ' Finish runs once after every test in the fixture, so the main form is not left open.
        AppStart.Finish()
    End Sub

    <Test>
    Public Sub EachLeftButtonTogglesItsPanelAndTheColoursFollow()
        ' This disposes the default instance. My.Forms creates a new Form_Main on next access, and
        ' since that one is not visible, Main() starts the program again.
        WindowsApplication1.My.MyProject.Forms.Form_Main.Dispose()
        Dim f As Form_Main = Main()
        Dim Pairs = New(Button, Panel)() {
            (f.btnRezeptReference, f.pnlRezeptReference), (f.btnFilterList, f.pnlFilterList),
            (f.btnCommentInput, f.pnlCommentInput), (f.btnSearchHistory, f.pnlSearchHistory),
            (f.btnSateiHenreiInfo, f.pnlSateiHenreiInfo), (f.btnKarteNoList, f.pnlKarteNoList),
            (f.btnSearchList, f.pnlSearchList), (f.btnSchedule, f.pnlSchedule)}
        ' One entry is added, so the hidden Karte list has something to signal.
        f.lsvKarteNoList.Items.Clear()
        f.lsvKarteNoList.Items.Add("1")                 '登録済みのカルテ番号あり
        f.lsvSearchList.Items.Clear()                   '検索結果なし

        '表示されたときの色：表示中のパネルのボタンは選択色
        For Each p In Pairs
            ' At start, each visible panel must already give its button the selection colour.
            If p.Item2.Visible Then Assert.That(p.Item1.BackColor, [Is].EqualTo(ToolBarButtonSelectColor), p.Item1.Name & " at start")
        Next

        For Each p In Pairs
            ' The panel is forced visible so the first click hides it and the second shows it
            ' again.
            p.Item2.Visible = True
            p.Item1.PerformClick()
            Assert.That(p.Item2.Visible, [Is].False, p.Item1.Name & " hides")
            p.Item1.PerformClick()
            Assert.That(p.Item2.Visible, [Is].True, p.Item1.Name & " shows")
            Assert.That(p.Item1.BackColor, [Is].EqualTo(ToolBarButtonSelectColor), p.Item1.Name & " shown")
        Next

        f.btnKarteNoList.PerformClick()
        ' The panel is hidden but its list has entries, so the button shows the notify colour.
        Assert.That(f.btnKarteNoList.BackColor, [Is].EqualTo(ToolBarButtonNotifyColor), "hidden list with entries")

        '参照リストの１行は表示中のレセプト自身：ほかのレセプトがあるときだけ知らせる
        f.lsvRezeptReference.Items.Clear()
        f.lsvRezeptReference.Items.Add("06/06")
        ' The panel was left visible by the loop, so this click hides it. A single row is the
        ' shown claim itself, so the colour stays default.
        f.btnRezeptReference.PerformClick()
        Assert.That(f.btnRezeptReference.BackColor, [Is].EqualTo(ToolBarButtonDefaultColor), "only the claim shown")
        f.lsvRezeptReference.Items.Add("06/05")
        ' Show, then hide again, so the colour is worked out on hiding with two rows.
        f.btnRezeptReference.PerformClick()
        f.btnRezeptReference.PerformClick()
        Assert.That(f.btnRezeptReference.BackColor, [Is].EqualTo(ToolBarButtonNotifyColor), "another claim of the patient")
        f.lsvRezeptReference.Items.Clear()
        ' Hiding the empty search list gives the default colour.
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

        ' Two clicks widen the information area by two steps.
        f.btnInfoAreaOpen.PerformClick()
        f.btnInfoAreaOpen.PerformClick()
        Application.DoEvents()
        Assert.That(f.pnlMain.Width, [Is].LessThan(MainWidth))
        Assert.That(f.pnlSubContents.Width, [Is].GreaterThan(InfoWidth), "> widens the information area")
        Dim Wide As Integer = f.pnlMain.Width

        f.btnInfoAreaClose.PerformClick()
        ' One step back leaves the width between the widened one and the original.
        Assert.That(f.pnlMain.Width, [Is].GreaterThan(Wide).And.LessThan(MainWidth), "< narrows it a step")
        Dim Narrower As Integer = f.pnlMain.Width
        f.btnInfoAreaAllClose.PerformClick()
        Assert.That(f.pnlMain.Width, [Is].EqualTo(MainWidth), "|<< restores the claim display")
        ' A second press brings back the width that was in place before the restore.
        f.btnInfoAreaAllClose.PerformClick()
        Assert.That(f.pnlMain.Width, [Is].EqualTo(Narrower), "and back")
        f.btnInfoAreaAllClose.PerformClick()
        ' Narrowing more times than it was widened stops at the original width.
        For i = 1 To 3
            f.btnInfoAreaClose.PerformClick()
        Next
        Assert.That(f.pnlMain.Width, [Is].EqualTo(MainWidth), "< stops at the original width")

        f.mnuViewInfoAreaMax.PerformClick()
        Application.DoEvents()
        Assert.That(f.pnlMain.Visible, [Is].False)
        ' When maximized, the information area takes the whole client width.
        Assert.That(f.pnlSubContents.Width, [Is].EqualTo(f.ClientSize.Width), "Ctrl+W gives it the whole window")
        f.mnuViewInfoAreaMax.PerformClick()
        Assert.That(f.pnlMain.Visible, [Is].True)
        Assert.That(f.mnuViewInfoAreaMax.Checked, [Is].False)
    End Sub

    <Test>
    Public Sub RezeptNoTypeSwitchesTheCountBetweenThisBillingAndAllLoadedClaims()
        Dialogs.Reset()
        ' A fresh data folder gets the masters and the test claim files, and the masters are then
        ' read modally before the main form is used.
        TestEnv.NewDataFolder("ER3MST_B.mst", "ER3MST_Z.mst", "ER3MST_S.mst", "ER3MST_Y.mst", "ER3MST_T.mst", "ER3MST_C.mst", "ER3MST_K.mst", "Rezept_Tenken")
        ReadMasterRezeptFlag = 0
        Using r As New Form_ReadRezeptAndMaster
            r.ShowDialog()
        End Using
        Dim f As Form_Main = Main()
        'レセ計の日付ラベル（起動時の Load が作るもの）
        For Each Name In {"GDay", "NDay"}
            ' GDay and NDay are private lists of day labels. When one is still Nothing, it is
            ' filled here with lblGDay1 to lblGDay31 (or lblNDay…), found anywhere on the form.
            Dim Field = GetType(Form_Main).GetField(Name, Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance)
            If Field.GetValue(f) Is Nothing Then
                ' Find(...)(0) throws if any of the 31 labels is missing.
                Field.SetValue(f, Enumerable.Range(1, 31).Select(Function(d) CType(f.Controls.Find("lbl" & Name & d, True)(0), Label)).ToList())
            End If
        Next
        '2024/07 請求（3 件）を、縦覧点検用に 1ヶ月前（2024/06 請求、2 件）も読んで開く
        Dialogs.Answer(CType(Sub(o As Form)
                                 Dim Open As Form_OpenRezept = DirectCast(o, Form_OpenRezept)
                                 Open.cmbNengetu.SelectedItem = "2024/07"
                                 ' Index 1 also reads one month earlier, which adds the 2
                                 ' back-month claims.
                                 Open.cmbBackMonth.SelectedIndex = 1
                                 Open.chkSateiRead.Checked = False
                                 Open.btnOK.PerformClick()
                             End Sub, Action(Of Form)))
        f.mnuFileRezeptOpen.PerformClick()
        Assert.That(Dialogs.Seen, Has.None.StartsWith("UNEXPECTED"))
        Assert.That(f.btnRezeptNoType.Text, [Is].EqualTo("点検ﾚｾﾌﾟﾄ"))
        ' The default mode counts only the opened month's 3 claims.
        Assert.That(f.txtDispRezeptMax.Text, [Is].EqualTo("3"))

        f.btnRezeptNoType.PerformClick()
        Assert.That(f.btnRezeptNoType.Text, [Is].EqualTo("全ﾚｾﾌﾟﾄ"))
        ' Switching modes counts all 3 + 2 = 5 loaded claims.
        Assert.That(f.txtDispRezeptMax.Text, [Is].EqualTo("5"))
        '次のレセプトへは縦覧の分まで進む
        For i = 1 To 5
            f.btnDispRezeptNext.PerformClick()
        Next
        ' From 1, five Next clicks stop at 5, the last back-month claim.
        Assert.That(RezeptDispNo, [Is].EqualTo(5))

        f.btnRezeptNoType.PerformClick()
        Assert.That(f.btnRezeptNoType.Text, [Is].EqualTo("点検ﾚｾﾌﾟﾄ"))
        Assert.That(f.txtDispRezeptMax.Text, [Is].EqualTo("3"))
        ' The display number is still 5 when the count drops to 3, and Back must land on 3.
        f.btnDispRezeptBack.PerformClick()
        Assert.That(RezeptDispNo, [Is].EqualTo(3), "back from a back-month claim lands on the last claim of this billing")
    End Sub

    <Test>
    Public Sub TheClockShowsTodayAfterATick()
        Dim f As Form_Main = Main()
        ' The labels are blanked so the check can only pass if the clock has written them again.
        f.tss_lblDateToday.Text = ""
        f.tss_lblTimeNow.Text = ""

        ' Pumping messages lets the form's timers fire.
        Dialogs.Pump(1300)

        Assert.That(f.tss_lblDateToday.Text, Does.StartWith(Today.ToString("yyyy/MM/dd")))
        ' The time has exactly two digits for hours and two for minutes.
        Assert.That(f.tss_lblTimeNow.Text, Does.Match("^\d\d:\d\d$"))
    End Sub

End Class
