''' <summary>
''' 表示＞点数欄を詳細表示する（Form_ViewTensuDetails）。TestData/TensuDetails の 2024/08 請求分（プログラムが取り込んで
''' 付加情報を作ったもの）：１件目 外来 保険＋公①、２件目 外来 保険＋公①＋公②（点数はそれぞれ違う）、３件目 入院 保険＋公①。
''' </summary>
<TestFixture>
Public Class TensuDetailsTests

    ''' <summary>行（キー＝集計名）の列：0 識別, 1 項目, 2 点数, 3 回数, 4 保険, 5-8 公費①-④。</summary>
    Private Shared Function Cell(ByVal w As Form_ViewTensuDetails, ByVal Key As String, ByVal Col As Integer) As String
        ' Rows are found by Name, which is the group key such as G110, and the column index
        ' follows the list above.
        Return w.lsvTensuDetails.Items(Key).SubItems(Col).Text
    End Function

    ''' <summary>列の合計（空欄は 0）。</summary>
    Private Shared Function ColSum(ByVal w As Form_ViewTensuDetails, ByVal Col As Integer) As Integer
        ' A blank cell counts as 0, and any other text must be a plain integer or CInt throws. For
        ' that reason only the payer columns 4 to 8 are summed, never cells such as "1 回".
        Return w.lsvTensuDetails.Items.Cast(Of ListViewItem)().Sum(Function(i) If(i.SubItems(Col).Text = "", 0, CInt(i.SubItems(Col).Text)))
    End Function

    ''' <summary>請求点のラベル（全角・カンマ付き）の値。</summary>
    Private Shared Function LabelTen(ByVal l As Label) As Integer
        ' Example: "１，２３４" becomes "1,234" in narrow form and then 1234.
        Return CInt(Replace(StrConv(l.Text, VbStrConv.Narrow), ",", ""))
    End Function

    ''' <summary>
    ''' どの行も、メイン画面の点数欄（lblXxxHO の末尾 7 桁が保険、lblXxxK1 が公①）と同じ点数を持つ。
    ''' 行の数は Prefix（G 外来・N 入院）の集計の数。
    ''' </summary>
    Private Shared Sub AssertRowsMatchMainScreen(ByVal Main As Form_Main, ByVal w As Form_ViewTensuDetails, ByVal Prefix As String, ByVal RowCount As Integer)
        ' Every row name starts with the prefix, and the number of rows equals RowCount.
        Assert.That(w.lsvTensuDetails.Items.Cast(Of ListViewItem)().Select(Function(i) i.Name).ToArray(), Has.Length.EqualTo(RowCount).And.All.StartsWith(Prefix))
        For Each Item As ListViewItem In w.lsvTensuDetails.Items
            ' Each row name maps to two labels on the main form, so G110 maps to lblG110HO and
            ' lblG110K1. Find searches nested controls, and (0) throws if no such label exists.
            Dim HO As String = Main.Controls.Find("lbl" & Item.Name & "HO", True)(0).Text
            Dim K1 As String = Main.Controls.Find("lbl" & Item.Name & "K1", True)(0).Text
            ' The HO label can hold more than the insurance points, so only its last 7 characters,
            ' trimmed, are compared.
            Assert.That(Item.SubItems(4).Text, [Is].EqualTo(Trim(Right(HO, 7))), Item.Name & " 保険")
            Assert.That(Item.SubItems(5).Text, [Is].EqualTo(Trim(K1)), Item.Name & " 公①")
        Next
    End Sub

    <Test>
    Public Sub TheWindowShowsTheShownClaimsTotalsPerPayerAndFollowsTheClaim()
        Dialogs.Reset()
        Dim Main As Form_Main = OpenClaims("TensuDetails", "2024/08")
        ' RezeptDispNo 1 confirms that the window opens on the first claim.
        Assert.That(RezeptDispNo, [Is].EqualTo(1))

        Main.mnuViewTensuDetails.PerformClick()
        ' Single fails if the menu opened no window or more than one.
        Dim w As Form_ViewTensuDetails = Application.OpenForms.OfType(Of Form_ViewTensuDetails)().Single()
        Try
            Assert.That(w.TopMost, [Is].True)
            '１件目（外来、保険＋公①）：初診 291 は公①も、再診 75 は保険のみ、内服 3点×7 は公①も
            Assert.That(w.Text, Does.Contain("患者氏名：田中　一郎"))
            AssertRowsMatchMainScreen(Main, w, "G", 35)
            ' For G110: 1 visit, 291 points for insurance, and the same 291 for 公①.
            Assert.That({Cell(w, "G110", 3), Cell(w, "G110", 4), Cell(w, "G110", 5)}, [Is].EqualTo({"1 回", "291", "291"}))
            Assert.That({Cell(w, "G120", 1), Cell(w, "G120", 2), Cell(w, "G120", 4), Cell(w, "G120", 5)}, [Is].EqualTo({"再　　　　診", "75", "75", ""}))
            ' Column 0 holds the identifier 21, and 7 units of 3 points give 21 in both the
            ' insurance and 公① columns.
            Assert.That({Cell(w, "G210", 0), Cell(w, "G210", 3), Cell(w, "G210", 4), Cell(w, "G210", 5)}, [Is].EqualTo({"21", "7 単", "21", "21"}))

            '次のレセプトへ：タイマーが描き直す。２件目（外来、公費２つ）
            Main.btnDispRezeptNext.PerformClick()
            ' The window redraws on a timer, so messages are pumped for 800 ms before the check.
            Dialogs.Pump(800)
            Assert.That(w.Text, Does.Contain("患者氏名：高橋　二郎"))
            AssertRowsMatchMainScreen(Main, w, "G", 35)
            '公②は初診（負担区分 4）と内服（3）：請求点の 296 になる
            Assert.That({Cell(w, "G110", 6), Cell(w, "G120", 6), Cell(w, "G210", 6)}, [Is].EqualTo({"291", "", "5"}))
            Assert.That({Cell(w, "G120", 3), Cell(w, "G120", 4), Cell(w, "G120", 5)}, [Is].EqualTo({"2 回", "150", "150"}))
            ' Each payer column total must equal the matching billed-points label on the main
            ' form. 公③ and 公④ are absent, so their totals are 0.
            Assert.That({ColSum(w, 4), ColSum(w, 5), ColSum(w, 6), ColSum(w, 7), ColSum(w, 8)},
                        [Is].EqualTo({LabelTen(Main.lblHOSeikyuTen), LabelTen(Main.lblK1SeikyuTen), LabelTen(Main.lblK2SeikyuTen), 0, 0}))
            Assert.That(LabelTen(Main.lblK2SeikyuTen), [Is].EqualTo(296))

            '３件目（入院、保険＋公①）：入院の集計の行になる
            Main.btnDispRezeptNext.PerformClick()
            Dialogs.Pump(800)
            Assert.That(w.Text, Does.Contain("患者氏名：伊藤　花子"))
            ' The inpatient claim switches the rows to the N groups, 29 of them.
            AssertRowsMatchMainScreen(Main, w, "N", 29)
            Assert.That({Cell(w, "N9031", 1), Cell(w, "N9031", 2), Cell(w, "N9031", 3), Cell(w, "N9031", 4), Cell(w, "N9031", 5)},
                        [Is].EqualTo({"入院基本料・加算", "1500", "3 日", "4500", "4500"}))
            Assert.That({Cell(w, "N400Y", 4), Cell(w, "N400Y", 5)}, [Is].EqualTo({"25", ""}))

            'メイン画面の更新中（Win_Update_Stop）は描き直さず、終われば描き直す
            Win_Update_Stop = True
            Main.btnDispRezeptBack.PerformClick()
            ' While the flag is set, the main form moves back a claim, but the window keeps the
            ' third claim.
            Dialogs.Pump(800)
            Assert.That(w.Text, Does.Contain("患者氏名：伊藤　花子"))
            Win_Update_Stop = False
            Dialogs.Pump(800)
            Assert.That(w.Text, Does.Contain("患者氏名：高橋　二郎"))
            Assert.That(Cell(w, "G210", 6), [Is].EqualTo("5"))

            '最前面と閉じる
            w.chkMostTop.Checked = False
            Assert.That(w.TopMost, [Is].False)
            w.btnClose.PerformClick()
            Assert.That(Application.OpenForms.OfType(Of Form_ViewTensuDetails)(), [Is].Empty)
        Finally
            ' The shared flag is reset even when an assertion fails, because other tests read it.
            ' Dispose covers the case where the close button was never reached.
            Win_Update_Stop = False
            w.Dispose()
        End Try
    End Sub

End Class
