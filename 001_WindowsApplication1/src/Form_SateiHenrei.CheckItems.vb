' Lets the user choose which claim-review checks are enabled and edit the item lists some of those
' checks use, then saves the choices. The update button turns the checkboxes into one
' comma-separated code string and copies the edited option lists into the saved fields, then
' writes the settings and closes. Each edit button sets ListEditProcessCode and loads either a
' flat item list or a list of titled records into the list views. Items are added from the master
' search dialog or as typed text, and the list-select button writes the rows back to whichever
' target ListEditProcessCode names. An edit button must therefore run before the list-select
' button.
Partial Public Class Form_SateiHenrei
    Inherits Form

    ''' <summary>
    ''' Each checked item appends its code plus a trailing comma, so the result is empty when
    ''' nothing is checked and otherwise ends with a comma. For example, HO000001 checked plus
    ''' SY000004 with month index 2 and Tenki checked gives "HO000001,SY000004･2･1,". After that,
    ''' the edited option lists are copied into the saved fields and the settings are written.
    ''' </summary>
    Private Sub btnUpdate_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnUpdate.Click
        Dim i As Integer

        Me.Cursor = Cursors.WaitCursor

        ' Reset first so the string does not accumulate across repeated clicks.
        SateiHenreiCheckCode = ""
        ' The master switch is stored as a 1/0 flag, separate from the code string.
        If chkSateiHenreiCheck.Checked = True Then
            SateiHenreiCheck = 1
        Else
            SateiHenreiCheck = 0
        End If
        If chkHO000001.Checked = True Then SateiHenreiCheckCode = SateiHenreiCheckCode & "HO000001,"
        If chkHO000002.Checked = True Then SateiHenreiCheckCode = SateiHenreiCheckCode & "HO000002,"
        If chkHO000003.Checked = True Then SateiHenreiCheckCode = SateiHenreiCheckCode & "HO000003,"
        If chkSY000001.Checked = True Then SateiHenreiCheckCode = SateiHenreiCheckCode & "SY000001,"
        If chkSY000002.Checked = True Then SateiHenreiCheckCode = SateiHenreiCheckCode & "SY000002,"
        If chkSY000003.Checked = True Then SateiHenreiCheckCode = SateiHenreiCheckCode & "SY000003,"
        If chkSY000004.Checked = True Then
            If chkSY000004Tenki.Checked = True Then
                ' Parameters are joined by the half-width "･", which keeps them apart from the
                ' comma between entries. SelectedIndex is zero-based, so the first month in the
                ' combo is written as 0. The final 1/0 records the Tenki checkbox.
                SateiHenreiCheckCode = SateiHenreiCheckCode & "SY000004･" & cmbSY000004Month.SelectedIndex & "･1,"
            Else
                SateiHenreiCheckCode = SateiHenreiCheckCode & "SY000004･" & cmbSY000004Month.SelectedIndex & "･0,"
            End If
        End If
        If chkSY000005.Checked = True Then
            If rdiSY000005SOIN.Checked = True Then
                ' The two NumericUpDown values are written in G, N order, followed by 1 when the
                ' SOIN radio is selected and 0 otherwise. For example, G=3 and N=5 with the radio
                ' selected gives "SY000005･3･5･1,".
                SateiHenreiCheckCode = SateiHenreiCheckCode & "SY000005･" & nudSY000005G.Value & "･" & nudSY000005N.Value & "･1,"
            Else
                SateiHenreiCheckCode = SateiHenreiCheckCode & "SY000005･" & nudSY000005G.Value & "･" & nudSY000005N.Value & "･0,"
            End If
        End If
        ' Only the month index is carried here; there is no trailing flag.
        If chkSY000006.Checked = True Then SateiHenreiCheckCode = SateiHenreiCheckCode & "SY000006･" & cmbSY000006Month.SelectedIndex & ","
        If chkSI000001.Checked = True Then SateiHenreiCheckCode = SateiHenreiCheckCode & "SI000001,"
        If chkSI000002.Checked = True Then SateiHenreiCheckCode = SateiHenreiCheckCode & "SI000002,"
        If chkSI000003.Checked = True Then SateiHenreiCheckCode = SateiHenreiCheckCode & "SI000003,"
        If chkSI000004.Checked = True Then SateiHenreiCheckCode = SateiHenreiCheckCode & "SI000004,"
        If chkSI200001.Checked = True Then SateiHenreiCheckCode = SateiHenreiCheckCode & "SI200001,"
        ' The option code is appended whenever its own box is checked, whether or not chkSI200001
        ' is checked.
        If chkSI200001Opt1.Checked = True Then SateiHenreiCheckCode = SateiHenreiCheckCode & "SI200001Opt1,"
        If chkSI600001.Checked = True Then SateiHenreiCheckCode = SateiHenreiCheckCode & "SI600001,"
        ' The NumericUpDown Decimal value is converted to text by the concatenation.
        If chkIY200001.Checked = True Then SateiHenreiCheckCode = SateiHenreiCheckCode & "IY200001･" & nudIY200001K.Value & ","
        If chkIY220001.Checked = True Then SateiHenreiCheckCode = SateiHenreiCheckCode & "IY220001･" & nudIY220001K.Value & ","
        If chkIY230001.Checked = True Then SateiHenreiCheckCode = SateiHenreiCheckCode & "IY230001,"
        If chkCO000001.Checked = True Then SateiHenreiCheckCode = SateiHenreiCheckCode & "CO000001,"
        If chkCO000001Opt1.Checked = True Then SateiHenreiCheckCode = SateiHenreiCheckCode & "CO000001Opt1,"
        If chkCO000001Opt2.Checked = True Then SateiHenreiCheckCode = SateiHenreiCheckCode & "CO000001Opt2,"
        If chkOT000001.Checked = True Then SateiHenreiCheckCode = SateiHenreiCheckCode & "OT000001,"

        If chkSIH00001.Checked = True Then SateiHenreiCheckCode = SateiHenreiCheckCode & "SIH00001,"
        ' The option list is copied whether or not the check itself is enabled, so list edits are
        ' kept even for unchecked items.
        SateiHenreiHiOptSIH00001 = Edit_SateiHenreiHiOptSIH00001

        If chkSIH00002.Checked = True Then SateiHenreiCheckCode = SateiHenreiCheckCode & "SIH00002,"
        SateiHenreiHiOptSIH00002 = Edit_SateiHenreiHiOptSIH00002

        If chkSIHKA001.Checked = True Then SateiHenreiCheckCode = SateiHenreiCheckCode & "SIHKA001,"
        ' Each SIHKA/SIH6000x option is an array of title records, unlike the single-string
        ' SIH00001/SIH00002 options.
        ReDim SateiHenreiHiOptSIHKA001(UBound(Edit_SateiHenreiHiOptSIHKA001))
        SateiHenreiHiOptSIHKA001 = Edit_SateiHenreiHiOptSIHKA001

        If chkSIHKA002.Checked = True Then SateiHenreiCheckCode = SateiHenreiCheckCode & "SIHKA002,"
        ReDim SateiHenreiHiOptSIHKA002(UBound(Edit_SateiHenreiHiOptSIHKA002))
        SateiHenreiHiOptSIHKA002 = Edit_SateiHenreiHiOptSIHKA002

        If chkSIHKA003.Checked = True Then SateiHenreiCheckCode = SateiHenreiCheckCode & "SIHKA003,"
        ReDim SateiHenreiHiOptSIHKA003(UBound(Edit_SateiHenreiHiOptSIHKA003))
        SateiHenreiHiOptSIHKA003 = Edit_SateiHenreiHiOptSIHKA003

        If chkSIHKA004.Checked = True Then SateiHenreiCheckCode = SateiHenreiCheckCode & "SIHKA004,"
        ReDim SateiHenreiHiOptSIHKA004(UBound(Edit_SateiHenreiHiOptSIHKA004))
        SateiHenreiHiOptSIHKA004 = Edit_SateiHenreiHiOptSIHKA004

        If chkSIHKA005.Checked = True Then SateiHenreiCheckCode = SateiHenreiCheckCode & "SIHKA005,"
        ReDim SateiHenreiHiOptSIHKA005(UBound(Edit_SateiHenreiHiOptSIHKA005))
        SateiHenreiHiOptSIHKA005 = Edit_SateiHenreiHiOptSIHKA005

        If chkSIH60001.Checked = True Then SateiHenreiCheckCode = SateiHenreiCheckCode & "SIH60001,"
        ReDim SateiHenreiHiOptSIH60001(UBound(Edit_SateiHenreiHiOptSIH60001))
        SateiHenreiHiOptSIH60001 = Edit_SateiHenreiHiOptSIH60001

        If chkSIH60002.Checked = True Then SateiHenreiCheckCode = SateiHenreiCheckCode & "SIH60002,"
        ReDim SateiHenreiHiOptSIH60002(UBound(Edit_SateiHenreiHiOptSIH60002))
        SateiHenreiHiOptSIH60002 = Edit_SateiHenreiHiOptSIH60002

        ' Must come after every assignment above so the written settings contain the new values.
        SetupUserIni_Write()

        Me.Cursor = Cursors.Default
        Me.Close()
    End Sub
    ''' <summary>
    ''' Covers only the main check group; the SIH group has its own button. Sub-options such as
    ''' Tenki, the SOIN radio and the month combos are left as they are.
    ''' </summary>
    Private Sub btnCheckSelectAll_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCheckSelectAll.Click
        chkHO000001.Checked = True
        chkHO000002.Checked = True
        chkHO000003.Checked = True
        chkSY000001.Checked = True
        chkSY000002.Checked = True
        chkSY000003.Checked = True
        chkSY000004.Checked = True
        chkSY000005.Checked = True
        chkSY000006.Checked = True

        chkSI000001.Checked = True
        chkSI000002.Checked = True
        chkSI000003.Checked = True
        chkSI000004.Checked = True
        chkSI200001.Checked = True
        chkSI200001Opt1.Checked = True
        chkSI600001.Checked = True

        chkIY200001.Checked = True
        chkIY220001.Checked = True
        chkIY230001.Checked = True

        chkCO000001.Checked = True
        chkCO000001Opt1.Checked = True
        chkCO000001Opt2.Checked = True
        chkOT000001.Checked = True

    End Sub
    ''' <summary>
    ''' Checks every box in the SIH group and nothing else.
    ''' </summary>
    Private Sub btnHiCheckSelectAll_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnHiCheckSelectAll.Click
        chkSIH00001.Checked = True
        chkSIH00002.Checked = True
        chkSIHKA001.Checked = True
        chkSIHKA002.Checked = True
        chkSIHKA003.Checked = True
        chkSIHKA004.Checked = True
        chkSIHKA005.Checked = True
        chkSIH60001.Checked = True
        chkSIH60002.Checked = True
    End Sub

    ''' <summary>
    ''' Mirror of the select-all button for the main group; sub-options are not reset.
    ''' </summary>
    Private Sub btnCheckReleaseAll_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCheckReleaseAll.Click
        chkHO000001.Checked = False
        chkHO000002.Checked = False
        chkHO000003.Checked = False
        chkSY000001.Checked = False
        chkSY000002.Checked = False
        chkSY000003.Checked = False
        chkSY000004.Checked = False
        chkSY000005.Checked = False
        chkSY000006.Checked = False

        chkSI000001.Checked = False
        chkSI000002.Checked = False
        chkSI000003.Checked = False
        chkSI000004.Checked = False
        chkSI200001.Checked = False
        chkSI200001Opt1.Checked = False
        chkSI600001.Checked = False

        chkIY200001.Checked = False
        chkIY220001.Checked = False
        chkIY230001.Checked = False

        chkCO000001.Checked = False
        chkCO000001Opt1.Checked = False
        chkCO000001Opt2.Checked = False
        chkOT000001.Checked = False
    End Sub

    ''' <summary>
    ''' Unchecks every box in the SIH group only.
    ''' </summary>
    Private Sub btnHiCheckReleaseAll_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnHiCheckReleaseAll.Click
        chkSIH00001.Checked = False
        chkSIH00002.Checked = False
        chkSIHKA001.Checked = False
        chkSIHKA002.Checked = False
        chkSIHKA003.Checked = False
        chkSIHKA004.Checked = False
        chkSIHKA005.Checked = False
        chkSIH60001.Checked = False
        chkSIH60002.Checked = False
    End Sub
    ''' <summary>
    ''' Opens the flat-list editor for SIH00001. ListEditProcessCode tells btnListSelect to store
    ''' the result in Edit_SateiHenreiHiOptSIH00001. The title and option panels are hidden because
    ''' this list has no titles or counts.
    ''' </summary>
    Private Sub btnSIH00001_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSIH00001.Click
        ListEditProcessCode = "SIH00001"
        lblSelectListEditTitle.Text = "編集中：入院日のみ算定可能項目を入院日以外に算定"
        pnlCustomizeTitleArea.Visible = False
        pnlCustomizeOptionArea.Visible = False
        ListEditOptItems = Edit_SateiHenreiHiOptSIH00001
        EditListMake()
    End Sub

    ''' <summary>
    ''' Same as the SIH00001 editor, but routed to the SIH00002 string.
    ''' </summary>
    Private Sub btnSIH00002_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSIH00002.Click
        ListEditProcessCode = "SIH00002"
        lblSelectListEditTitle.Text = "編集中：退院日のみ算定可能項目を退院日以外に算定"
        pnlCustomizeTitleArea.Visible = False
        pnlCustomizeOptionArea.Visible = False
        ListEditOptItems = Edit_SateiHenreiHiOptSIH00002
        EditListMake()
    End Sub
    ''' <summary>
    ''' Opens the titled-record editor. The records come from Edit_SateiHenreiHiOptSIHKA001 and are
    ''' shown in lsvTitleList; a record's items are edited after a title row is picked.
    ''' </summary>
    Private Sub btnSIHKA001_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSIHKA001.Click
        ListEditProcessCode = "SIHKA001"
        lblSelectListEditItemTitle.Text = "編集中：１日の算定上限越え"
        lblSelectListEditTitle.Text = "編集する項目を上のリストから選択して下さい"
        lblCustomizeOptionTitleStr.Text = "項目タイトル"
        lblCustomizeOptionSuuStr.Text = "算定上限数"
        pnlCustomizeOptionArea.Height = 72
        pnlCustomizeTitleArea.Visible = True
        pnlCustomizeOptionArea.Visible = True
        btnGetStrItem.Visible = True
        ListTitleOptItems = Edit_SateiHenreiHiOptSIHKA001
        ' IMode 1 makes items added from the master search or as typed text get "〔1〕" appended to
        ' their name.
        IMode = 1
        TitleListMake()
    End Sub
    ''' <summary>
    ''' Same setup as SIHKA001; only the source array, code and caption differ.
    ''' </summary>
    Private Sub btnSIHKA002_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSIHKA002.Click
        ListEditProcessCode = "SIHKA002"
        lblSelectListEditItemTitle.Text = "編集中：暦週の算定上限越え"
        lblSelectListEditTitle.Text = "編集する項目を上のリストから選択して下さい"
        lblCustomizeOptionTitleStr.Text = "項目タイトル"
        lblCustomizeOptionSuuStr.Text = "算定上限数"
        pnlCustomizeOptionArea.Height = 72
        pnlCustomizeTitleArea.Visible = True
        pnlCustomizeOptionArea.Visible = True
        btnGetStrItem.Visible = True
        ListTitleOptItems = Edit_SateiHenreiHiOptSIHKA002
        IMode = 1
        TitleListMake()
    End Sub
    ''' <summary>
    ''' Same setup as SIHKA001, using the SIHKA003 array.
    ''' </summary>
    Private Sub btnSIHKA003_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSIHKA003.Click
        ListEditProcessCode = "SIHKA003"
        lblSelectListEditItemTitle.Text = "編集中：１月の算定上限越え"
        lblSelectListEditTitle.Text = "編集する項目を上のリストから選択して下さい"
        lblCustomizeOptionTitleStr.Text = "項目タイトル"
        lblCustomizeOptionSuuStr.Text = "算定上限数"
        pnlCustomizeOptionArea.Height = 72
        pnlCustomizeTitleArea.Visible = True
        pnlCustomizeOptionArea.Visible = True
        btnGetStrItem.Visible = True
        ListTitleOptItems = Edit_SateiHenreiHiOptSIHKA003
        IMode = 1
        TitleListMake()
    End Sub
    ''' <summary>
    ''' Same setup as SIHKA001, using the SIHKA004 array.
    ''' </summary>
    Private Sub btnSIHKA004_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSIHKA004.Click
        ListEditProcessCode = "SIHKA004"
        lblSelectListEditItemTitle.Text = "編集中：２月の算定上限越え"
        lblSelectListEditTitle.Text = "編集する項目を上のリストから選択して下さい"
        lblCustomizeOptionTitleStr.Text = "項目タイトル"
        lblCustomizeOptionSuuStr.Text = "算定上限数"
        pnlCustomizeOptionArea.Height = 72
        pnlCustomizeTitleArea.Visible = True
        pnlCustomizeOptionArea.Visible = True
        btnGetStrItem.Visible = True
        ListTitleOptItems = Edit_SateiHenreiHiOptSIHKA004
        IMode = 1
        TitleListMake()
    End Sub
    ''' <summary>
    ''' Same setup as SIHKA001, using the SIHKA005 array.
    ''' </summary>
    Private Sub btnSIHKA005_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSIHKA005.Click
        ListEditProcessCode = "SIHKA005"
        lblSelectListEditItemTitle.Text = "編集中：３月の算定上限越え"
        lblSelectListEditTitle.Text = "編集する項目を上のリストから選択して下さい"
        lblCustomizeOptionTitleStr.Text = "項目タイトル"
        lblCustomizeOptionSuuStr.Text = "算定上限数"
        pnlCustomizeOptionArea.Height = 72
        pnlCustomizeTitleArea.Visible = True
        pnlCustomizeOptionArea.Visible = True
        btnGetStrItem.Visible = True
        ListTitleOptItems = Edit_SateiHenreiHiOptSIHKA005
        IMode = 1
        TitleListMake()
    End Sub
    ''' <summary>
    ''' Titled-record editor for SIH60001. For this code, btnListSelect stores the count field in
    ''' each record.
    ''' </summary>
    Private Sub btnSIH60001_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSIH60001.Click
        ListEditProcessCode = "SIH60001"
        lblSelectListEditItemTitle.Text = "編集中：同日に複数項目実施した場合に算定項目制限"
        lblSelectListEditTitle.Text = "編集する項目を上のリストから選択して下さい"
        lblCustomizeOptionTitleStr.Text = "項目タイトル"
        lblCustomizeOptionSuuStr.Text = "算定上限数"
        pnlCustomizeOptionArea.Height = 72
        pnlCustomizeTitleArea.Visible = True
        pnlCustomizeOptionArea.Visible = True
        btnGetStrItem.Visible = True
        ListTitleOptItems = Edit_SateiHenreiHiOptSIH60001
        ' IMode 0 means added items keep their names unchanged, with no "〔1〕" suffix.
        IMode = 0
        TitleListMake()
    End Sub
    ''' <summary>
    ''' Same as SIH60001, but uses the SIH60002 array.
    ''' </summary>
    Private Sub btnSIH60002_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSIH60002.Click
        ListEditProcessCode = "SIH60002"
        lblSelectListEditItemTitle.Text = "編集中：同月に複数項目実施した場合に算定項目制限"
        lblSelectListEditTitle.Text = "編集する項目を上のリストから選択して下さい"
        lblCustomizeOptionTitleStr.Text = "項目タイトル"
        lblCustomizeOptionSuuStr.Text = "算定上限数"
        pnlCustomizeOptionArea.Height = 72
        pnlCustomizeTitleArea.Visible = True
        pnlCustomizeOptionArea.Visible = True
        btnGetStrItem.Visible = True
        ListTitleOptItems = Edit_SateiHenreiHiOptSIH60002
        IMode = 0
        TitleListMake()
    End Sub
    ''' <summary>
    ''' Each array element is a comma-separated record whose first field is the title. Each row
    ''' shows the title in the first column and the whole record in the second column, which
    ''' btnListSelect later overwrites for the selected row. For example, "Title,3,..." becomes the
    ''' row "Title" | "Title,3,...".
    ''' </summary>
    Private Sub TitleListMake()
        Dim i As Integer
        Dim Item As ListViewItem
        Dim DataList() As String

        '// 初期化
        lsvTitleList.Items.Clear()
        lsvSelectList.Items.Clear()
        txtCustomizeOptionTitle.Text = ""
        ' Clears the editor inputs so a previously edited title or count does not carry over to
        ' another list.
        nudCustomizeOptionSuu.Value = 1

        '// データが１件もないならば、何もしない
        If ListTitleOptItems(0) = "" Then
            lsvSelectList.Focus()
            Exit Sub
        End If

        Me.Cursor = Cursors.WaitCursor

        '// 登録データを全体リストに反映する
        If ListTitleOptItems(0) <> "" Then
            For i = 0 To UBound(ListTitleOptItems)
                DataList = Split(ListTitleOptItems(i), ",")
                Item = New ListViewItem(DataList(0))
                With lsvTitleList
                    .Items.Add(Item)
                    Item.SubItems.Add(ListTitleOptItems(i))
                End With
            Next
        End If

        lsvSelectList.Focus()
        Me.Cursor = Cursors.Default
    End Sub
    ''' <summary>
    ''' ListEditOptItems holds comma-separated entries, each made of four "･"-separated fields:
    ''' code, second column, name and department-limited flag. An entry with fewer than four fields
    ''' makes the SplitList indexing throw. For example, "A･B･C･D" becomes one row with four
    ''' columns.
    ''' </summary>
    Private Sub EditListMake()
        Dim i As String
        Dim Item As ListViewItem
        Dim DataList() As String
        Dim SplitList() As String

        '// 初期化
        lsvSelectList.Items.Clear()

        '// データが１件もないならば、何もしない
        If ListEditOptItems = "" Then
            lsvSelectList.Focus()
            Exit Sub
        End If

        Me.Cursor = Cursors.WaitCursor

        '// 登録データを全体リストに反映する
        DataList = Split(ListEditOptItems, ",")
        For Each i In DataList
            SplitList = Split(i, "･")
            Item = New ListViewItem(SplitList(0))
            With lsvSelectList
                .Items.Add(Item)
                Item.SubItems.Add(SplitList(1))
                Item.SubItems.Add(SplitList(2))
                Item.SubItems.Add(SplitList(3))
            End With
        Next

        lsvSelectList.Focus()
        Me.Cursor = Cursors.Default
    End Sub

    ''' <summary>
    ''' Serializes lsvSelectList back into the format EditListMake reads: fields joined by "･", rows
    ''' joined by ",", with no trailing comma. An empty list gives "". The result is then routed by
    ''' ListEditProcessCode.
    ''' </summary>
    Private Sub btnListSelect_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnListSelect.Click
        Dim i As Integer

        '// 編集リストの内容を読み込む
        ListEditOptItems = ""

        Me.Cursor = Cursors.WaitCursor

        If lsvSelectList.Items.Count <> 0 Then
            ' The first row is written without a separator so the string never starts with a
            ' comma.
            ListEditOptItems = lsvSelectList.Items(0).SubItems(0).Text & "･" & _
                               lsvSelectList.Items(0).SubItems(1).Text & "･" & _
                               lsvSelectList.Items(0).SubItems(2).Text & "･" & _
                               lsvSelectList.Items(0).SubItems(3).Text
            If lsvSelectList.Items.Count >= 2 Then
                For i = 1 To (lsvSelectList.Items.Count - 1)
                    ListEditOptItems = ListEditOptItems & "," & _
                                       lsvSelectList.Items(i).SubItems(0).Text & "･" & _
                                       lsvSelectList.Items(i).SubItems(1).Text & "･" & _
                                       lsvSelectList.Items(i).SubItems(2).Text & "･" & _
                                       lsvSelectList.Items(i).SubItems(3).Text
                Next
            End If
        End If

        '// 親リストに値を返す
        Select Case ListEditProcessCode
            Case "SIH00001"
                Edit_SateiHenreiHiOptSIH00001 = ListEditOptItems
                ' The label shows the row count followed by "件".
                lblSIH00001Cnt.Text = lsvSelectList.Items.Count & "件"
            Case "SIH00002"
                Edit_SateiHenreiHiOptSIH00002 = ListEditOptItems
                lblSIH00002Cnt.Text = lsvSelectList.Items.Count & "件"
            Case "SIHKA001", "SIHKA002", "SIHKA003", "SIHKA004", "SIHKA005"
                Dim wkTitleList As String
                ' A SIHKA record is the trimmed title, a comma, and the serialized items. With no
                ' items it keeps the trailing comma, giving "Title,".
                wkTitleList = Trim(txtCustomizeOptionTitle.Text)
                If lsvSelectList.Items.Count = 0 Then
                    wkTitleList = wkTitleList & ","
                Else
                    wkTitleList = wkTitleList & "," & ListEditOptItems
                End If
                ' Requires a row to be selected in lsvTitleList; if none is selected,
                ' SelectedItems(0) throws.
                lsvTitleList.SelectedItems(0).SubItems(0).Text = Trim(txtCustomizeOptionTitle.Text)
                lsvTitleList.SelectedItems(0).SubItems(1).Text = wkTitleList
                txtCustomizeOptionTitle.Text = ""
                nudCustomizeOptionSuu.Value = 1
                lsvTitleList.Focus()
            Case "SIH60001", "SIH60002"
                Dim wkTitleList As String
                ' A SIH6000x record also carries the count. For example, title "A", count 2 and
                ' one row "X･Y･Z･W" gives "A,2,X･Y･Z･W".
                wkTitleList = Trim(txtCustomizeOptionTitle.Text) & "," & nudCustomizeOptionSuu.Value
                If lsvSelectList.Items.Count = 0 Then
                    wkTitleList = wkTitleList & ","
                Else
                    wkTitleList = wkTitleList & "," & ListEditOptItems
                End If
                lsvTitleList.SelectedItems(0).SubItems(0).Text = Trim(txtCustomizeOptionTitle.Text)
                lsvTitleList.SelectedItems(0).SubItems(1).Text = wkTitleList
                txtCustomizeOptionTitle.Text = ""
                nudCustomizeOptionSuu.Value = 1
                lsvTitleList.Focus()
        End Select

        ' Clears the editing list once its contents are stored, so the next edit starts empty.
        lblSelectListEditTitle.Text = ""
        lsvSelectList.Items.Clear()

        Me.Cursor = Cursors.Default
    End Sub

    ''' <summary>
    ''' Opens the medical-fee master search and appends the returned rows to lsvSelectList. This
    ''' form is hidden while the modal dialog is open. Each returned row is comma-separated: field 1
    ''' is the code, field 2 the second column, field 3 the name and field 5 the department-limited
    ''' flag.
    ''' </summary>
    Private Sub btnGetMasterItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnGetMasterItem.Click
        Dim i As Integer, j As Integer
        Dim ExistData As Boolean

        '// 診療報酬マスタから選択した内容を取得する
        MasterSearchCode = "SI"     '// 診療報酬マスタから取得する
        ReDim MasterGetData(0)
        MasterGetData(0) = ""         '// キャンセルの場合を想定
        Me.Visible = False
        Dim InputForm As New Form_MasterSearch
        InputForm.ShowDialog()
        InputForm.Dispose()     '閉じたダイアログは破棄する（残すと終了時に Mono のファイナライザーが落ちる）
        Me.Visible = True

        ' "Cancel" is the dialog's sentinel; "" (the seeded value) also ends without changes.
        If MasterGetData(0) = "Cancel" Then Exit Sub

        '// 取得した内容を編集リストに反映する
        If MasterGetData(0) = "" Then Exit Sub
        Me.Cursor = Cursors.WaitCursor
        Dim DataList() As String
        Dim Item As ListViewItem
        For i = 0 To UBound(MasterGetData)
            DataList = Split(MasterGetData(i), ",")
            '// 桁数がレセプトコードに達していない場合ははねる(医科:9桁 歯科:6桁 調剤:8桁)
            If Len(DataList(1)) = 9 Or _
               IsNumeric(DataList(1)) = True Then
                '// ここに重複チェックを行う
                ExistData = True
                ' ExistData stays True only when no existing row has the same code in its first
                ' column. An empty list skips the loop, so the code is added. Rows are added as
                ' they are read, so a duplicate later in the same batch is also rejected.
                For j = 0 To (lsvSelectList.Items.Count - 1)
                    If lsvSelectList.Items.Count >= 1 Then
                        If lsvSelectList.Items(j).SubItems(0).Text = DataList(1) Then
                            '// すでにリストに登録されていたらば登録しない
                            ExistData = False
                        End If
                    End If
                Next
                If ExistData = True Then
                    Item = New ListViewItem(DataList(1))
                    With lsvSelectList
                        .Items.Add(Item) 'コード
                        Item.SubItems.Add(DataList(2))
                        ' The IMode set by the edit button decides whether "〔1〕" is appended to
                        ' the name.
                        Select Case IMode
                            Case 0
                                Item.SubItems.Add(DataList(3))          'レセプト名称
                            Case 1
                                Item.SubItems.Add(DataList(3) & "〔1〕") 'レセプト名称
                        End Select
                        Item.SubItems.Add(DataList(5))          '診療科限定項目
                    End With
                End If
            End If
        Next

        Me.Cursor = Cursors.Default
    End Sub
    ''' <summary>
    ''' Adds a typed free-text item through Form_GetStr, with StrGetMode 1 telling the dialog which
    ''' mode to use. RetGetStr is cleared first so a cancelled dialog adds nothing. Only the part
    ''' before the first full-width space is checked for emptiness after all spaces are removed; the
    ''' whole untrimmed RetGetStr becomes the name. There is no duplicate check for typed text.
    ''' </summary>
    Private Sub btnGetStrItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnGetStrItem.Click
        '// 直接文字列を入力して取得する
        StrGetMode = 1
        RetGetStr = ""
        Dim InputForm As New Form_GetStr
        InputForm.ShowDialog()
        InputForm.Dispose()     '閉じたダイアログは破棄する（残すと終了時に Mono のファイナライザーが落ちる）
        Dim DataStr() As String
        ' Split on "" still returns one empty element, so DataStr(0) always exists.
        DataStr = Split(RetGetStr, "　")
        DataStr(0) = Trim(Replace(Replace(DataStr(0), "　", ""), " ", ""))
        If DataStr(0) = "" Then Exit Sub
        Dim Item As ListViewItem
        ' The "－" placeholders fill the code, second and department columns so that btnListSelect
        ' still finds four fields.
        Item = New ListViewItem("－")
        With lsvSelectList
            .Items.Add(Item) 'コード
            Item.SubItems.Add("－")
            Select Case IMode
                Case 0
                    Item.SubItems.Add(RetGetStr) 'レセプト名称
                Case 1
                    Item.SubItems.Add(RetGetStr & "〔1〕") 'レセプト名称
            End Select
            Item.SubItems.Add("－") '診療科限定項目
        End With
    End Sub

    ''' <summary>
    ''' Scans from the top and, for each selected row with an unselected row above it, moves that
    ''' upper row down below it, so a selected block rises by one. For example, A,B,C with B and C
    ''' selected gives B,A,C at i=1 and then B,C,A. A selected row already at the top stays there.
    ''' </summary>
    Private Sub btnListUp_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnListUp.Click
        Dim i As Integer
        Dim Item As ListViewItem

        If lsvSelectList.SelectedItems.Count = 0 Then Exit Sub
        ' A move needs at least two rows.
        If lsvSelectList.Items.Count <= 1 Then Exit Sub

        For i = 1 To (lsvSelectList.Items.Count - 1)
            If lsvSelectList.Items(i - 1).Selected = False And _
               lsvSelectList.Items(i).Selected = True Then

                Item = lsvSelectList.Items(i - 1)
                lsvSelectList.Items(i - 1).Remove()
                lsvSelectList.Items.Insert(i, Item)
            End If
        Next
    End Sub

    ''' <summary>
    ''' Mirror of btnListUp, scanning from the bottom. For example, A,B,C with A and B selected
    ''' gives A,C,B at i=1 and then C,A,B.
    ''' </summary>
    Private Sub btnListDown_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnListDown.Click
        Dim i As Integer
        Dim Item As ListViewItem

        If lsvSelectList.SelectedItems.Count = 0 Then Exit Sub
        If lsvSelectList.Items.Count <= 1 Then Exit Sub

        For i = (lsvSelectList.Items.Count - 2) To 0 Step -1
            If lsvSelectList.Items(i + 1).Selected = False And _
               lsvSelectList.Items(i).Selected = True Then

                Item = lsvSelectList.Items(i + 1)
                lsvSelectList.Items(i + 1).Remove()
                lsvSelectList.Items.Insert(i, Item)
            End If
        Next
    End Sub

    ''' <summary>
    ''' Selects every row so that a following up or down move shifts the whole list.
    ''' </summary>
    Private Sub btnListAllSelect_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnListAllSelect.Click
        Dim i As Integer

        '// 全て選択する
        If lsvSelectList.Items.Count = 0 Then Exit Sub

        Me.Cursor = Cursors.WaitCursor

        For i = 0 To (lsvSelectList.Items.Count - 1)
            lsvSelectList.Items(i).Selected = True
        Next

        Me.Cursor = Cursors.Default

    End Sub

    ''' <summary>
    ''' Clears the selection on every row without changing the order.
    ''' </summary>
    Private Sub btnListAllRelease_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnListAllRelease.Click
        Dim i As Integer

        '// 全ての選択を解除する
        If lsvSelectList.Items.Count = 0 Then Exit Sub

        Me.Cursor = Cursors.WaitCursor

        For i = 0 To (lsvSelectList.Items.Count - 1)
            lsvSelectList.Items(i).Selected = False
        Next

        Me.Cursor = Cursors.Default
    End Sub

End Class
