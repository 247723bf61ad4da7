''' <summary>
''' Searches the in-memory master tables (診療行為, 医薬品, 特定器材, コメント, 傷病名, 修飾語 and 診断群分類) for one
''' year-month, shows the chosen row's fields on the right, and can collect rows into a select list
''' handed back to the opening screen. The load handler reads Module_Setting.MasterSearchCode to
''' pick a mode, which sets the header text, the starting month in lblNenGetu, the list height and
''' which select-list controls are visible. A search runs from Search_Click, which validates the
''' input and then calls MakeSearchList. Every result row keeps its array index in a zero-width
''' column, and the selection handler uses that index to look the record up again. The month label
''' is shared state: the month buttons rewrite it, its TextChanged handler reloads the 診断群分類 data,
''' and MakeSearchList filters each record by it. SelectOK_Click fills Module_Setting.MasterGetData
''' with one comma-joined string per select-list row, while Close_Click stores "Cancel" in its first
''' slot.
''' </summary>
Public Class Form_MasterSearch

    '
    'フォームロード時
    '
    Private Sub Form_MasterSearch_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        'コントロール初期化
        lsvSearchList.Items.Clear()
        ' The load handler clears both lists, ticks every master type, and then applies the mode
        ' chosen by MasterSearchCode to the header text, starting month, list height, visible
        ' controls and focus.
        lsvMasterDetails.Items.Clear()

        ' Ticking every type must happen before the mode branches further down, because those
        ' branches untick and disable some types and would be undone if this click ran afterwards.
        btnSyubetuSelectAll.PerformClick()

        'フォームタイトル、内容
        If Module_Setting.MasterSearchCode = "Filter" Then

            'フィルタ設定の場合
            Me.lblHeader1.Text = "フィルタ設定で利用するマスターコードを検索し、選択リストへ追加します。"
            Me.lblHeader2.Text = "「選択リストを取り込む」ボタンを押下すると、フィルタ設定画面へ反映されます。"
            'レセプト年月デフォルト設定
            Me.lblNenGetu.Text = Module_Tools.WarekiToSeireki(Module_Setting.RezeptDispSinryoNengetu)
            ' The month assigned just above is the receipt month converted by WarekiToSeireki, and
            ' the assignment already fired lblNenGetu_TextChanged. The selection modes use the
            ' shorter list height 176, while the modes that hide the select-list controls use 380.
            Me.lsvSearchList.Height = 176

        ElseIf Module_Setting.MasterSearchCode = "SI" Then

            '査定返戻対策の場合
            Me.lblHeader1.Text = "査定返戻対策で利用する診療行為マスターを検索し、選択リストへ追加します。"
            ' "SI" mode is limited to the 診療行為 master further down, where every other type
            ' checkbox is cleared and disabled.
            Me.lblHeader2.Text = "「選択リストを取り込む」ボタンを押下すると、査定返戻対策画面へ反映されます。"
            'レセプト年月デフォルト設定
            Me.lblNenGetu.Text = Module_Tools.WarekiToSeireki(Module_Setting.RezeptDispSinryoNengetu)
            Me.lsvSearchList.Height = 176

        ElseIf Module_Setting.MasterSearchCode = "SateiHenrei" Then

            '査定・返戻対策の場合
            Me.lblHeader1.Text = "査定・返戻対策で利用するマスターコードを検索し、選択リストへ追加します。"
            Me.lblHeader2.Text = "「選択リストを取り込む」ボタンを押下すると、査定・返戻対策画面へ反映されます。"
            'レセプト年月デフォルト設定
            Me.lblNenGetu.Text = Module_Tools.WarekiToSeireki(Module_Setting.RezeptDispSinryoNengetu)
            Me.lsvSearchList.Height = 176

        ElseIf Module_Setting.MasterSearchCode = "" Then

            '社内用マスター検索機能の場合
            Me.lblHeader1.Text = "マスターを検索します。検索条件を指定し、「検索」を実行してください。"
            ' An empty MasterSearchCode is the standalone mode, so the month comes from today's
            ' date. Mid(Today, 1, 7) keeps the first seven characters of the date string, which
            ' relies on the system date starting with year/month separated by "/", since the month
            ' buttons split the label on "/".
            Me.lblHeader2.Text = "マスター検索リストの項目を選択すると、マスターの内容と詳細が右側に表示されます。"
            '検索月デフォルト（現在月）
            Me.lblNenGetu.Text = Mid(Today, 1, 7)
            Me.lsvSearchList.Height = 380

        Else

            '一般の場合（レセデン傷病名・診療コード詳細画面からの起動）
            Me.lblHeader1.Text = "選択された傷病名や診療内容のマスター詳細を表示しています。検索条件を指定し、マスターを検索することもできます。"
            ' Any other MasterSearchCode value is treated as a space-separated list of codes from
            ' the receipt screen. SearchListMakeRezeptSelect turns those codes into search rows
            ' right away, so the form opens already showing those masters.
            Me.lblHeader2.Text = "マスター検索リストの項目を選択すると、マスターの内容と詳細が右側に表示されます。"
            'レセプト年月デフォルト設定
            Me.lblNenGetu.Text = Module_Tools.WarekiToSeireki(Module_Setting.RezeptDispSinryoNengetu)

            'レセデン傷病名・診療コード詳細からの起動の場合
            '検索リストの作成
            Call SearchListMakeRezeptSelect()

            ' Rows built this way have six columns, without the year-month column that
            ' MakeSearchList adds. btnSearchListSave checks the column count for this reason, and
            ' the add-to-select-list button, which reads that column, stays hidden in this mode.
            Me.lsvSearchList.Height = 380

        End If

        '画面コントロール設定
        If Module_Setting.MasterSearchCode = "Filter" Or _
            Module_Setting.MasterSearchCode = "SateiHenrei" Then

            ' "Filter" and "SateiHenrei" show the select-list controls, and disabling
            ' btnSyubetuSelectAll keeps it from re-ticking types. chkZ is unticked and disabled,
            ' and MakeSearchList also tests chkZ.Enabled, so a disabled chkZ is never searched
            ' even if ticked.
            btnSyubetuSelectAll.Enabled = False
            Me.btnSearchListAllSelect.Visible = True
            Me.btnSearchListAllClear.Visible = True
            Me.btnSearchListSelectAdd.Visible = True
            Me.btnSearchListSelectAdd.Text = "選択リストへ追加"
            Me.btnSelectOK.Visible = True
            Me.btnSelectListSave.Visible = True
            Me.pnlSelectOK.Visible = True
            Me.pnlSelectListSave.Visible = True
            'フィルタ設定は診断群分類で検索できないため不可とする
            '査定返戻検索も診断群分類で検索できないため不可とする
            Me.chkZ.Enabled = False
            Me.chkZ.Checked = False

        ElseIf Module_Setting.MasterSearchCode = "SI" Then

            ' "SI" shows the same select-list controls but leaves only chkS usable: every other
            ' type is unticked and disabled, so only 診療行為 is searched. If the user also clears
            ' chkS, Search_Click reports that no master is selected.
            btnSyubetuSelectAll.Enabled = False
            Me.btnSearchListAllSelect.Visible = True
            Me.btnSearchListAllClear.Visible = True
            Me.btnSearchListSelectAdd.Visible = True
            Me.btnSearchListSelectAdd.Text = "選択リストへ追加"
            Me.btnSelectOK.Visible = True
            Me.btnSelectListSave.Visible = True
            Me.pnlSelectOK.Visible = True
            Me.pnlSelectListSave.Visible = True
            '査定返戻対策は診療行為マスターのみ
            'マスター種別選択を診療行為のみ無効にする
            Me.chkY.Checked = False
            Me.chkT.Checked = False
            Me.chkC.Checked = False
            Me.chkB.Checked = False
            Me.chkZ.Checked = False
            Me.chkDPC.Checked = False
            Me.chkY.Enabled = False
            Me.chkT.Enabled = False
            Me.chkC.Enabled = False
            Me.chkB.Enabled = False
            Me.chkZ.Enabled = False
            Me.chkDPC.Enabled = False

        Else

            ' In the standalone and receipt modes the select-list controls are hidden. Hiding
            ' btnSearchListSelectAdd also turns off the double-click and Enter shortcuts on the
            ' search list, which act only while that button is visible.
            Me.btnSearchListAllSelect.Visible = False
            Me.btnSearchListAllClear.Visible = False
            Me.btnSearchListSelectAdd.Visible = False
            Me.btnSelectOK.Visible = False
            Me.btnSelectListSave.Visible = False
            Me.pnlSelectOK.Visible = False
            Me.pnlSelectListSave.Visible = False
            Me.chkZ.Enabled = True

        End If

        '画面クリア
        Me.btnClear.PerformClick()

        'マスター詳細等クリア
        Me.txtMasterSyubetu.Text = ""
        ' The detail boxes are blanked so that no record is shown until a search row is selected.
        ' btnClear above has already emptied the search fields and reset points matching to exact.
        Me.txtMasterKubunName.Text = ""
        Me.txtMasterCode.Text = ""
        Me.txtMasterKubun.Text = ""
        Me.txtMasterTensu.Text = ""
        Me.txtMasterName.Text = ""
        Me.txtMasterNameKana.Text = ""

        '起動したボタンの種類により、フォーカス設定、カーソル配置
        If Module_Setting.MasterSearchCode = "" Then
            ' Focus is set last, after btnClear has already moved it to the name box. The
            ' standalone mode starts in the name box, and the other modes start in the search
            ' list, which in the receipt mode already holds rows.
            Me.txtSearchMasterName.Focus()
        Else
            Me.lsvSearchList.Focus()
        End If

    End Sub

    '
    '種別、日付全選択クリック時
    '
    Private Sub SyubetuSelectAll_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSyubetuSelectAll.Click

        'マスター種別日付全選択
        Me.chkS.Checked = True
        ' Ticks every master type; the load handler relies on this to start from a fully ticked
        ' set before a mode disables some types.
        Me.chkY.Checked = True
        Me.chkT.Checked = True
        Me.chkC.Checked = True
        Me.chkB.Checked = True
        Me.chkZ.Checked = True
        Me.chkDPC.Checked = True

    End Sub

    '
    '種別、日付全解除クリック時
    '
    Private Sub SyubetuSelectClear_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSyubetuSelectClear.Click

        'マスター種別日付全解除
        Me.chkS.Checked = False
        ' Unticks every type; with nothing ticked, Search_Click refuses to search.
        Me.chkY.Checked = False
        Me.chkT.Checked = False
        Me.chkC.Checked = False
        Me.chkB.Checked = False
        Me.chkZ.Checked = False
        Me.chkDPC.Checked = False

    End Sub

    '
    'クリアクリック時
    '
    Private Sub Clear_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnClear.Click

        ' Clears all four search conditions and resets the points mode to exact match. The
        ' year-month and the type checkboxes are left as they are.
        Me.txtSearchMasterName.Text = ""
        Me.txtSearchMasterCode.Text = ""
        Me.txtSearchMasterKubun.Text = ""
        Me.txtSearchMasterTensu.Text = ""
        Me.rdiSearchMasterTensuMatch.Checked = True

        Me.txtSearchMasterName.Focus()

    End Sub

    '
    '前月表示ボタンクリック時
    '
    Private Sub BackMonth_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnBackMonth.Click

        'カーソル砂時計
        Me.Cursor = Cursors.WaitCursor

        ' Steps the displayed month back by one. The label must be in "year/month" form so that
        ' Split yields the year in element 0 and the month in element 1. Writing the label at the
        ' end fires lblNenGetu_TextChanged, but existing search rows keep their old month until
        ' the next search.
        Dim fromdate() As String
        fromdate = Split(Me.lblNenGetu.Text, "/")

        '年月更新
        If CInt(fromdate(1)) - 1 < 1 Then
            ' Month 01 wraps to 12 of the previous year, so "Y/01" gives year Y-1 and month "12".
            ' Other months are decremented and formatted by ZeroStr with width 2.
            fromdate(0) = CInt(fromdate(0)) - 1
            fromdate(1) = "12"
        Else
            fromdate(1) = ZeroStr(CInt(fromdate(1)) - 1, 2, 0)
        End If

        'ラベル表示
        Me.lblNenGetu.Text = fromdate(0) & "/" & fromdate(1)

        'カーソル復元
        Me.Cursor = Cursors.Default

    End Sub

    '
    '翌月表示ボタンクリック時
    '
    Private Sub NextMonth_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnNextMonth.Click

        'カーソル砂時計
        Me.Cursor = Cursors.WaitCursor

        ' Mirrors BackMonth_Click in the other direction. The rewritten label fires
        ' lblNenGetu_TextChanged, and existing search rows are not refreshed until the next
        ' search.
        Dim fromdate() As String
        fromdate = Split(Me.lblNenGetu.Text, "/")

        '年月更新
        If CInt(fromdate(1)) + 1 > 12 Then
            ' Month 12 wraps to "01" of the next year, so "Y/12" gives "(Y+1)/01". The year is
            ' computed with CInt + 1 and converted back into the String array implicitly.
            fromdate(0) = CInt(fromdate(0)) + 1
            fromdate(1) = "01"
        Else
            fromdate(1) = ZeroStr(CInt(fromdate(1)) + 1, 2, 0)
        End If

        'ラベル表示
        Me.lblNenGetu.Text = fromdate(0) & "/" & fromdate(1)

        'カーソル復元
        Me.Cursor = Cursors.Default

    End Sub

    '
    'レセデン傷病名・診療コードから起動する場合の検索リストの作成
    '
    Private Sub SearchListMakeRezeptSelect()

        ' Builds search rows for the codes passed in MasterSearchCode when the form is opened from
        ' the receipt screen. Each row uses MakeSearchList's column layout (type label, record
        ' index, code, 区分/ICD10, name, points or amount) but has no year-month column.
        Dim r As Integer
        Dim dammy() As String
        Dim recno(1) As String
        Dim searchnenndo As String

        '傷病名、診療コード詳細から呼ばれた場合
        dammy = Split(MasterSearchCode, " ")

        'マスター年月デフォルト
        '現在レセプト参照中のマスター年月（初期値は、現在の年月）
        searchnenndo = Replace(WarekiToSeireki(Module_Setting.RezeptDispSinryoNengetu), "/", "")
        '検索リスト作成
        For r = 0 To UBound(dammy)

            'レセデンコード検索
            If Len(dammy(r)) = 7 Then

                '傷病名
                recno = Split(GetMstBRecNo(dammy(r), searchnenndo), ",")
                ' A token of exactly seven characters is treated as a 傷病名 code whatever its
                ' content. The lookup result is split on commas, and only its first element, the
                ' record index into MstBD, is used.
                Dim lviX1 As New ListViewItem("傷病")
                With Me.lsvSearchList
                    .Items.Add(lviX1)
                    lviX1.SubItems.Add(recno(0))
                    lviX1.SubItems.Add(dammy(r))
                    ' The 区分 column shows both ICD10 fields as "A(B)" when both are present, only
                    ' A when only A is set, and otherwise B, which may be empty. MakeSearchList
                    ' formats 傷病名 rows the same way.
                    If MstBD(recno(0)).BICD10A <> "" And MstBD(recno(0)).BICD10B <> "" Then
                        lviX1.SubItems.Add(MstBD(recno(0)).BICD10A & "(" & MstBD(recno(0)).BICD10B & ")")
                    ElseIf MstBD(recno(0)).BICD10A <> "" Then
                        lviX1.SubItems.Add(MstBD(recno(0)).BICD10A)
                    Else
                        lviX1.SubItems.Add(MstBD(recno(0)).BICD10B)
                    End If
                    lviX1.SubItems.Add(MstBD(recno(0)).BName)
                    lviX1.SubItems.Add("")

                End With

            Else

                ' Tokens that are not seven characters long are routed by their first character:
                ' "1" to 診療行為, "6" to 医薬品, "7" to 特定器材 and "8" to コメント. Any other first character
                ' falls through to Case Else and adds no row.
                Select Case Mid(dammy(r), 1, 1)

                    Case "1"
                        '診療行為
                        recno = Split(GetMstSRecNo(dammy(r), searchnenndo), ",")
                        ' When the returned record index equals the literal tested here, a row is
                        ' still added with the code kept and the name replaced by "この項目は表示できません".
                        ' SearchList_SelectedIndexChanged checks for that exact text and shows no
                        ' details for such a row.
                        If (recno(0) <> "999999999") Then
                            Dim lviX1 As New ListViewItem("診療")
                            With Me.lsvSearchList
                                .Items.Add(lviX1)
                                lviX1.SubItems.Add(recno(0))
                                lviX1.SubItems.Add(dammy(r))
                                lviX1.SubItems.Add(MstSD(recno(0)).SCodeNo)
                                lviX1.SubItems.Add(MstSD(recno(0)).SName)
                                lviX1.SubItems.Add(MstSD(recno(0)).STen)
                            End With
                        Else
                            Dim lviX1 As New ListViewItem("診療")
                            With Me.lsvSearchList
                                .Items.Add(lviX1)
                                lviX1.SubItems.Add(recno(0))
                                lviX1.SubItems.Add(dammy(r))
                                lviX1.SubItems.Add("")
                                lviX1.SubItems.Add("この項目は表示できません")
                                lviX1.SubItems.Add("")
                            End With
                        End If

                    Case "6"

                        '医薬品
                        recno = Split(GetMstYRecNo(dammy(r), searchnenndo), ",")
                        ' Unlike MakeSearchList, 医薬品 rows built here show only YName, not the
                        ' generic name, and leave the 区分 column empty.
                        Dim lviX1 As New ListViewItem("医薬")
                        With Me.lsvSearchList
                            .Items.Add(lviX1)
                            lviX1.SubItems.Add(recno(0))
                            lviX1.SubItems.Add(dammy(r))
                            lviX1.SubItems.Add("")
                            lviX1.SubItems.Add(MstYD(recno(0)).YName)
                            lviX1.SubItems.Add(MstYD(recno(0)).YKin)
                        End With

                    Case "7"

                        '特定器材
                        recno = Split(GetMstTRecNo(dammy(r), searchnenndo), ",")
                        Dim lviX1 As New ListViewItem("器材")
                        With Me.lsvSearchList
                            .Items.Add(lviX1)
                            lviX1.SubItems.Add(recno(0))
                            lviX1.SubItems.Add(dammy(r))
                            ' A 告示 number of "0" is shown as empty; any other value goes through
                            ' ZeroStr with width 3.
                            If MstTD(recno(0)).TKokujiNo <> "0" Then
                                lviX1.SubItems.Add(ZeroStr(MstTD(recno(0)).TKokujiNo, 3, 0))
                            Else
                                lviX1.SubItems.Add("")
                            End If
                            lviX1.SubItems.Add(MstTD(recno(0)).TName)
                            lviX1.SubItems.Add(MstTD(recno(0)).TKin)
                        End With

                    Case "8"
                        'コメント
                        recno = Split(GetMstCRecNo(dammy(r), searchnenndo), ",")
                        Dim lviX1 As New ListViewItem("ｺﾒﾝﾄ")
                        With Me.lsvSearchList
                            .Items.Add(lviX1)
                            lviX1.SubItems.Add(recno(0))
                            lviX1.SubItems.Add(dammy(r))
                            lviX1.SubItems.Add("")
                            ' A blank or all-space comment name is shown as "（名称なし）", so the name
                            ' column is never empty.
                            If Trim(MstCD(recno(0)).CName) <> "" Then
                                lviX1.SubItems.Add(MstCD(recno(0)).CName)
                            Else
                                lviX1.SubItems.Add("（名称なし）")
                            End If
                            lviX1.SubItems.Add("")
                        End With

                    Case Else

                End Select

            End If

        Next

    End Sub

    '
    '閉じるクリック時
    '
    Private Sub Close_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnClose.Click

        'キャンセル情報設定
        Module_Setting.MasterGetData(0) = "Cancel"
        ' Closing this way leaves "Cancel" in the first slot of MasterGetData. SelectOK_Click
        ' instead resizes the array and fills it with rows.
        Me.Close()

    End Sub

    '
    '検索リストクリック時
    '
    Private Sub SearchList_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lsvSearchList.SelectedIndexChanged

        ' Shows the selected search row in the detail boxes and lists the master record's raw
        ' fields in lsvMasterDetails. With no selection, or more than one row selected, the method
        ' exits without clearing anything, so the last shown record stays visible.
        Dim recno As Integer

        'レコードNo取得
        If Me.lsvSearchList.SelectedItems.Count <> 1 Then Exit Sub
        ' SubItems(1) is the hidden record index stored when the row was built. It is converted to
        ' Integer here and used directly as the index into MstBD, MstSD and the other arrays, so
        ' the rows must be rebuilt whenever those arrays change.
        recno = Me.lsvSearchList.SelectedItems(0).SubItems(1).Text

        'マスター詳細表示させるListView消去
        Me.lsvMasterDetails.Items.Clear()

        Dim i As Integer
        Dim fieldcount As Integer
        Dim dammy() As String

        'マスター種別検索
        Select Case Me.lsvSearchList.SelectedItems(0).SubItems(0).Text

            ' Each branch fills the content boxes from the typed record, then splits the matching
            ' raw line (MstBDataA and the like) on commas and lists every field from a fixed
            ' starting index. The first column shows a field number produced by SpaceStr.
            Case "傷病"
                '傷病名
                'マスター内容
                Me.txtMasterSyubetu.Text = "傷病名"
                Me.txtMasterKubunName.Text = ""
                Me.txtMasterCode.Text = Me.lsvSearchList.SelectedItems(0).SubItems(2).Text
                Me.txtMasterKubun.Text = Me.lsvSearchList.SelectedItems(0).SubItems(3).Text
                Me.txtMasterName.Text = MstBD(recno).BName
                Me.txtMasterNameKana.Text = StrConv(MstBD(recno).BNameKana, vbWide)
                Me.txtMasterTensu.Text = ""
                'マスター詳細
                dammy = Split(MstBDataA(recno), ",")
                fieldcount = UBound(dammy)
                ' 傷病名 details start at field index 4 and are numbered i+1, so field index 4 is
                ' listed as number 5.
                For i = 4 To fieldcount Step 1
                    Dim lviX1 As New ListViewItem(SpaceStr(i + 1, 3, 0, False))
                    With Me.lsvMasterDetails
                        .Items.Add(lviX1)
                        lviX1.SubItems.Add(dammy(i))
                    End With
                Next

            Case "修飾"
                '修飾語
                'マスター内容
                Me.txtMasterSyubetu.Text = "修飾語"
                Me.txtMasterKubunName.Text = ""
                Me.txtMasterCode.Text = Me.lsvSearchList.SelectedItems(0).SubItems(2).Text
                Me.txtMasterKubun.Text = ""
                Me.txtMasterName.Text = MstZD(recno).ZName
                Me.txtMasterNameKana.Text = StrConv(MstZD(recno).ZNameKana, vbWide)
                Me.txtMasterTensu.Text = ""
                'マスター詳細
                dammy = Split(MstZDataA(recno), ",")
                fieldcount = UBound(dammy)
                ' 修飾語 details start at field index 2 and are numbered i+1.
                For i = 2 To fieldcount Step 1
                    Dim lviX1 As New ListViewItem(SpaceStr(i + 1, 3, 0, False))
                    With Me.lsvMasterDetails
                        .Items.Add(lviX1)
                        lviX1.SubItems.Add(dammy(i))
                    End With
                Next

            ' Rows marked as not viewable by SearchListMakeRezeptSelect exit here, after the
            ' detail list was cleared but before the content boxes are touched, so those boxes
            ' keep the previous record's values.
            Case "診療"
                '診療行為
                '表示できない場合
                If Me.lsvSearchList.SelectedItems(0).SubItems(4).Text = "この項目は表示できません" Then Exit Sub
                'マスター内容
                Me.txtMasterSyubetu.Text = "診療行為"
                Dim kubun As String
                kubun = Me.lsvSearchList.SelectedItems(0).SubItems(3).Text
                ' The 区分 name comes from the first character of the 区分 code. That character is
                ' looked up in SinKubunAlpha, and the name at the same index in SinKubunName is
                ' shown; if nothing matches, txtMasterKubunName keeps its previous text.
                If kubun <> "" Then
                    '区分検索
                    kubun = Mid(kubun, 1, 1)
                    For i = 0 To UBound(SinKubunAlpha)
                        If SinKubunAlpha(i) = kubun Then
                            Me.txtMasterKubunName.Text = SinKubunName(i)
                            i = 999
                            Exit For
                        End If
                    Next
                End If
                Me.txtMasterCode.Text = Me.lsvSearchList.SelectedItems(0).SubItems(2).Text
                Me.txtMasterKubun.Text = Me.lsvSearchList.SelectedItems(0).SubItems(3).Text
                Me.txtMasterName.Text = MstSD(recno).SName
                Me.txtMasterNameKana.Text = StrConv(MstSD(recno).SNameKana, vbWide)
                ' Points are formatted with "#,##0.##", which gives thousands separators and up to
                ' two decimals, so 1234.5 shows as "1,234.5" and 80 shows as "80".
                Me.txtMasterTensu.Text = Format(MstSD(recno).STen, "#,##0.##")
                'マスター詳細
                dammy = Split(MstSDataA(recno), ",")
                fieldcount = UBound(dammy)
                For i = 3 To fieldcount Step 1
                    Dim lviX1 As New ListViewItem(SpaceStr(i + 1, 3, 0, False))
                    With Me.lsvMasterDetails
                        .Items.Add(lviX1)
                        lviX1.SubItems.Add(dammy(i))
                    End With
                Next

            Case "医薬"
                '医薬品
                'マスター内容
                Me.txtMasterSyubetu.Text = "医薬品"
                Me.txtMasterKubunName.Text = ""
                Me.txtMasterCode.Text = Me.lsvSearchList.SelectedItems(0).SubItems(2).Text
                Me.txtMasterKubun.Text = Me.lsvSearchList.SelectedItems(0).SubItems(3).Text
                ' The name box shows YName alone, or "YName ／ YIppanName" when a generic name
                ' exists, matching the name column built by MakeSearchList.
                If MstYD(recno).YIppanName = "" Then
                    Me.txtMasterName.Text = MstYD(recno).YName
                Else
                    Me.txtMasterName.Text = MstYD(recno).YName & " ／ " & MstYD(recno).YIppanName
                End If
                Me.txtMasterNameKana.Text = StrConv(MstYD(recno).YNameKana, vbWide)
                Me.txtMasterTensu.Text = Format(MstYD(recno).YKin, "#,##0.##")
                'マスター詳細
                dammy = Split(MstYDataA(recno), ",")
                fieldcount = UBound(dammy)
                For i = 3 To fieldcount Step 1
                    Dim lviX1 As New ListViewItem(SpaceStr(i + 1, 3, 0, False))
                    With Me.lsvMasterDetails
                        .Items.Add(lviX1)
                        lviX1.SubItems.Add(dammy(i))
                    End With
                Next

            Case "器材"
                '特定器材
                'マスター内容
                Me.txtMasterSyubetu.Text = "特定器材"
                Me.txtMasterKubunName.Text = ""
                Me.txtMasterCode.Text = Me.lsvSearchList.SelectedItems(0).SubItems(2).Text
                Me.txtMasterKubun.Text = Me.lsvSearchList.SelectedItems(0).SubItems(3).Text
                Me.txtMasterName.Text = MstTD(recno).TName
                Me.txtMasterNameKana.Text = StrConv(MstTD(recno).TNameKana, vbWide)
                Me.txtMasterTensu.Text = Format(MstTD(recno).TKin, "#,##0.##")
                'マスター詳細
                dammy = Split(MstTDataA(recno), ",")
                fieldcount = UBound(dammy)
                For i = 3 To fieldcount Step 1
                    Dim lviX1 As New ListViewItem(SpaceStr(i + 1, 3, 0, False))
                    With Me.lsvMasterDetails
                        .Items.Add(lviX1)
                        lviX1.SubItems.Add(dammy(i))
                    End With
                Next

            Case "ｺﾒﾝﾄ"
                'コメント
                'マスター内容
                Me.txtMasterSyubetu.Text = "コメント"
                Me.txtMasterKubunName.Text = ""
                Me.txtMasterCode.Text = Me.lsvSearchList.SelectedItems(0).SubItems(2).Text
                Me.txtMasterKubun.Text = Me.lsvSearchList.SelectedItems(0).SubItems(3).Text
                Me.txtMasterName.Text = MstCD(recno).CName
                Me.txtMasterNameKana.Text = StrConv(MstCD(recno).CNameKana, vbWide)
                Me.txtMasterTensu.Text = ""
                'マスター詳細
                dammy = Split(MstCDataA(recno), ",")
                fieldcount = UBound(dammy)
                For i = 3 To fieldcount Step 1
                    ' Comment detail fields start at index 3 but are numbered i+3, so index 3 is
                    ' listed as 6, unlike the i+1 numbering used for the other types.
                    Dim lviX1 As New ListViewItem(SpaceStr(i + 3, 3, 0, False))
                    With Me.lsvMasterDetails
                        .Items.Add(lviX1)
                        lviX1.SubItems.Add(dammy(i))
                    End With
                Next

            ' 診断群分類 rows have no typed record to read, so all content comes from the row's own
            ' columns and the detail list stays empty.
            Case "分類"
                '診断分類
                'マスター内容
                Me.txtMasterSyubetu.Text = "診断群分類"
                Me.txtMasterKubunName.Text = ""
                Me.txtMasterCode.Text = Me.lsvSearchList.SelectedItems(0).SubItems(2).Text
                Me.txtMasterKubun.Text = Me.lsvSearchList.SelectedItems(0).SubItems(3).Text
                Me.txtMasterName.Text = Me.lsvSearchList.SelectedItems(0).SubItems(4).Text
                Me.txtMasterNameKana.Text = ""
                Me.txtMasterTensu.Text = Me.lsvSearchList.SelectedItems(0).SubItems(5).Text

        End Select

    End Sub

    '
    'テキストボックスEnter時
    '
    Private Sub SearchMasterName_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtSearchMasterName.KeyPress, _
                                                                                                                            txtSearchMasterCode.KeyPress, _
                                                                                                                            txtSearchMasterKubun.KeyPress, _
                                                                                                                            txtSearchMasterTensu.KeyPress

        ' Enter in any of the four search boxes runs the search through btnSearch, so keyboard and
        ' button searches go through the same checks in Search_Click.
        If e.KeyChar = Chr(13) Then Me.btnSearch.PerformClick()

    End Sub

    '
    '検索ボタンクリック時
    '
    Private Sub Search_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSearch.Click

        '入力値クリーン
        Me.txtSearchMasterName.Text = Trim(Me.txtSearchMasterName.Text)
        ' Codes are upper-cased and then every X is turned into a lowercase x, so the entered code
        ' keeps a lowercase x while its other letters are upper case.
        Me.txtSearchMasterCode.Text = Trim(Replace(StrConv(Me.txtSearchMasterCode.Text, vbUpperCase), "X", "x"))
        Me.txtSearchMasterKubun.Text = Trim(StrConv(Me.txtSearchMasterKubun.Text, vbUpperCase))
        Me.txtSearchMasterTensu.Text = Trim(Me.txtSearchMasterTensu.Text)

        '検索処理開始
        If (Not (Me.chkS.Checked) And Not (Me.chkY.Checked) And Not (Me.chkT.Checked) And Not (Me.chkC.Checked) And Not (Me.chkB.Checked) And Not (Me.chkZ.Checked) And Not (Me.chkDPC.Checked)) Then
            ' The checks run in order, and the first one that fails stops the search: no type
            ' ticked, no condition at all, then 区分 alone without a type that filters on 区分 (S, T
            ' or B), then points alone without a type that filters on points (S, Y or T).
            MsgBox("検索するマスターが選択されていません。", vbOKOnly, "マスター検索")
            Exit Sub
        ElseIf Me.txtSearchMasterName.Text = "" And Me.txtSearchMasterCode.Text = "" And Me.txtSearchMasterKubun.Text = "" And Me.txtSearchMasterTensu.Text = "" Then
            MsgBox("検索条件が入力されていません。", vbOKOnly, "マスター検索")
            Exit Sub
        ElseIf Me.txtSearchMasterName.Text = "" And Me.txtSearchMasterCode.Text = "" And Me.txtSearchMasterKubun.Text <> "" And Me.txtSearchMasterTensu.Text = "" Then
            ' With 区分 as the only condition, only 診療行為 (SCodeNo), 特定器材 (TKokujiNo) and 傷病名
            ' (BICD10B) are filtered on it. Other ticked types are handled by MakeSearchList's own
            ' per-type entry conditions.
            If (Not (Me.chkS.Checked) And Not (Me.chkT.Checked) And Not (Me.chkB.Checked)) Then
                MsgBox("医薬品、コメント、修飾語及び診断群分類マスターは、区分検索はできません。" & vbCrLf & "他の検索条件を指定してください。", vbOKOnly, "マスター検索")
                Exit Sub
            End If
        ElseIf Me.txtSearchMasterName.Text = "" And Me.txtSearchMasterCode.Text = "" And Me.txtSearchMasterKubun.Text = "" And Me.txtSearchMasterTensu.Text <> "" Then
            If (Not (Me.chkS.Checked) And Not (Me.chkY.Checked) And Not (Me.chkT.Checked)) Then
                MsgBox("コメント、傷病名、修飾語及び診断群分類マスターは、点数（金額）検索はできません。" & vbCrLf & "他の検索条件を指定してください。", vbOKOnly, "マスター検索")
                Exit Sub
            End If
        End If

        '点数（金額）値チェック
        If Me.txtSearchMasterTensu.Text <> "" Then
            ' The points text must be numeric because MakeSearchList assigns it to a Double, so
            ' input such as "12a" is refused here.
            If (Not (IsNumeric(Me.txtSearchMasterTensu.Text))) Then
                MsgBox("点数（金額）に数値以外が入力されています。", vbOKOnly, "マスター検索")
                Exit Sub
            End If
        End If

        '検索リストの作成
        Call MakeSearchList()

    End Sub

    '
    '検索リストの作成
    '
    Private Sub MakeSearchList()

        ' Rebuilds lsvSearchList from scratch. Each ticked type's array is scanned, records
        ' outside the displayed month are skipped, and a record is added only when every given
        ' condition matches. Rows from all types are appended in the fixed order S, Y, T, C, B, Z,
        ' DPC.
        Dim i As Integer
        Dim searchword() As String
        Dim searchnenndo As Integer
        Dim searchtensu As Double

        'ブランクの場合は、空で作成
        If Me.txtSearchMasterName.Text = "" And Me.txtSearchMasterCode.Text = "" And Me.txtSearchMasterKubun.Text = "" And Me.txtSearchMasterTensu.Text = "" Then Exit Sub

        '検索条件設定
        'カーソル砂時計
        Me.Cursor = Cursors.WaitCursor
        'リストビューのクリア
        Me.lsvSearchList.Items.Clear()

        'マスター内容
        Dim whilemaster As Boolean 'マスター名称、コード検索
        ' The name is converted to upper case, full width and katakana before splitting on the
        ' full-width space, so a half-width space also separates words once it is widened. Each
        ' word must then appear in the record's converted name and kana. With no name given,
        ' searchword holds one empty string, and each type skips name matching by testing
        ' searchword(0).
        If Me.txtSearchMasterName.Text = "" Then
            ReDim searchword(0)
            searchword(0) = ""
        Else
            'スペースにより、AND検索とする
            searchword = Split(StrConv(Me.txtSearchMasterName.Text, vbUpperCase + vbWide + vbKatakana), "　")
        End If

        '検索年月設定
        searchnenndo = Replace(Me.lblNenGetu.Text, "/", "")

        '検索点数設定
        searchtensu = 0
        ' searchnenndo above is the label without its slash as an Integer, so "yyyy/MM" becomes
        ' yyyyMM. searchtensu stays 0 when no points were entered, but it is compared only when
        ' the points box is not empty.
        If Me.txtSearchMasterTensu.Text <> "" Then searchtensu = Me.txtSearchMasterTensu.Text
        '検索作成
        'マスター種別で検索
        If Me.chkS.Checked = True Then

            '診療行為マスター
            For i = 0 To UBound(MstSD)
                ' whilemaster starts True for each record, and any failed condition sets it False.
                ' The conditions are not short-circuited, so every given condition is evaluated
                ' even after one has failed.
                whilemaster = True
                'マスター名称
                If MstSD(i).SDateSt <= searchnenndo And MstSD(i).SDateEd >= searchnenndo Then
                    If searchword(0) <> "" Then
                        For Each keyword As String In searchword
                            ' Matching uses InStr on the joined name and kana, so a word may
                            ' appear anywhere, and it may also span the end of the name and the
                            ' start of the kana.
                            If InStr(StrConv(MstSD(i).SName & MstSD(i).SNameKana, vbUpperCase + vbWide + vbKatakana), keyword) = 0 Then
                                whilemaster = False
                            End If
                        Next
                    End If
                    'マスターコード
                    If Me.txtSearchMasterCode.Text <> "" Then
                        ' Code and 区分 matches are substring matches, so entering "12" hits any
                        ' code that contains 12 anywhere.
                        If InStr(MstSD(i).SCode, Me.txtSearchMasterCode.Text) = 0 Then
                            whilemaster = False
                        End If
                    End If
                    'マスター区分
                    If Me.txtSearchMasterKubun.Text <> "" Then
                        If InStr(MstSD(i).SCodeNo, Me.txtSearchMasterKubun.Text) = 0 Then
                            whilemaster = False
                        End If
                    End If
                    '点数（金額）
                    If Me.txtSearchMasterTensu.Text <> "" Then
                        ' Exact mode keeps only records whose value equals searchtensu, and the
                        ' other mode keeps values at or above it. For example, 100 keeps 100 and
                        ' 250 but drops 99.5.
                        If Me.rdiSearchMasterTensuMatch.Checked = True Then
                            '点数一致検索の場合
                            If MstSD(i).STen <> searchtensu Then whilemaster = False
                        Else
                            '点数以上検索の場合
                            If MstSD(i).STen < searchtensu Then whilemaster = False
                        End If
                    End If
                    If whilemaster = True Then 'ヒットした場合
                        Dim lviX1 As New ListViewItem("診療")
                        With Me.lsvSearchList
                            .Items.Add(lviX1)
                            ' Subitem 1 stores the array index i, later hidden by a zero width,
                            ' and SearchList_SelectedIndexChanged uses it to reload the record.
                            ' The last column records the month under which the row was found.
                            lviX1.SubItems.Add(i)
                            lviX1.SubItems.Add(MstSD(i).SCode)
                            lviX1.SubItems.Add(MstSD(i).SCodeNo)
                            lviX1.SubItems.Add(MstSD(i).SName)
                            lviX1.SubItems.Add(MstSD(i).STen)
                            lviX1.SubItems.Add(Me.lblNenGetu.Text)
                        End With
                    End If
                End If
            Next

        End If
        ' 医薬品 are scanned only when a name, code or points condition is given, and 区分 is never
        ' applied to them. A search giving both 区分 and a name therefore still lists 医薬品 that match
        ' the name alone.
        If Me.chkY.Checked = True Then

            '医薬品マスター
            '検索すべき条件がある場合のみ
            If Me.txtSearchMasterName.Text <> "" Or Me.txtSearchMasterCode.Text <> "" Or Me.txtSearchMasterTensu.Text <> "" Then
                For i = 0 To UBound(MstYD)
                    whilemaster = True
                    If MstYD(i).YDateSt <= searchnenndo And MstYD(i).YDateEd >= searchnenndo Then
                        'マスター名称
                        If searchword(0) <> "" Then
                            For Each keyword As String In searchword
                                ' The 医薬品 name match also covers the generic name YIppanName,
                                ' joined after the kana.
                                If InStr(StrConv(MstYD(i).YName & MstYD(i).YNameKana & MstYD(i).YIppanName, vbUpperCase + vbWide + vbKatakana), keyword) = 0 Then
                                    whilemaster = False
                                End If
                            Next
                        End If
                        'マスターコード
                        If Me.txtSearchMasterCode.Text <> "" Then
                            If InStr(MstYD(i).YCode, Me.txtSearchMasterCode.Text) = 0 Then
                                whilemaster = False
                            End If
                        End If
                        '点数（金額）
                        If Me.txtSearchMasterTensu.Text <> "" Then
                            If Me.rdiSearchMasterTensuMatch.Checked = True Then
                                '点数一致検索の場合
                                If MstYD(i).YKin <> searchtensu Then whilemaster = False
                            Else
                                '点数以上検索の場合
                                If MstYD(i).YKin < searchtensu Then whilemaster = False
                            End If
                        End If
                        If whilemaster = True Then 'ヒットした場合
                            Dim lviX1 As New ListViewItem("医薬")
                            With Me.lsvSearchList
                                .Items.Add(lviX1)
                                lviX1.SubItems.Add(i)
                                lviX1.SubItems.Add(MstYD(i).YCode)
                                lviX1.SubItems.Add("")
                                If MstYD(i).YIppanName = "" Then
                                    lviX1.SubItems.Add(MstYD(i).YName)
                                Else
                                    lviX1.SubItems.Add(MstYD(i).YName & " ／ " & MstYD(i).YIppanName)
                                End If
                                lviX1.SubItems.Add(MstYD(i).YKin)
                                lviX1.SubItems.Add(Me.lblNenGetu.Text)
                            End With
                        End If
                    End If
                Next
            End If

        End If
        ' 特定器材 have no entry guard, so when 区分 is the only condition they are filtered on
        ' TKokujiNo alone.
        If Me.chkT.Checked = True Then

            '特定器材マスター
            For i = 0 To UBound(MstTD)
                whilemaster = True
                If MstTD(i).TDateSt <= searchnenndo And MstTD(i).TDateEd >= searchnenndo Then
                    'マスター名称
                    If searchword(0) <> "" Then
                        For Each keyword As String In searchword
                            If InStr(StrConv(MstTD(i).TName & MstTD(i).TNameKana, vbUpperCase + vbWide + vbKatakana), keyword) = 0 Then
                                whilemaster = False
                            End If
                        Next
                    End If
                    'マスターコード
                    If Me.txtSearchMasterCode.Text <> "" Then
                        If InStr(MstTD(i).TCode, Me.txtSearchMasterCode.Text) = 0 Then
                            whilemaster = False
                        End If
                    End If
                    '通番
                    If Me.txtSearchMasterKubun.Text <> "" Then
                        If InStr(MstTD(i).TKokujiNo, Me.txtSearchMasterKubun.Text) = 0 Then
                            whilemaster = False
                        End If
                    End If
                    '点数（金額）
                    If Me.txtSearchMasterTensu.Text <> "" Then
                        If Me.rdiSearchMasterTensuMatch.Checked = True Then
                            '点数一致検索の場合
                            If MstTD(i).TKin <> searchtensu Then whilemaster = False
                        Else
                            '点数以上検索の場合
                            If MstTD(i).TKin < searchtensu Then whilemaster = False
                        End If
                    End If
                    If whilemaster = True Then 'ヒットした場合
                        Dim lviX1 As New ListViewItem("器材")
                        With Me.lsvSearchList
                            .Items.Add(lviX1)
                            lviX1.SubItems.Add(i)
                            lviX1.SubItems.Add(MstTD(i).TCode)
                            lviX1.SubItems.Add(MstTD(i).TKokujiNo)
                            lviX1.SubItems.Add(MstTD(i).TName)
                            lviX1.SubItems.Add(MstTD(i).TKin)
                            lviX1.SubItems.Add(Me.lblNenGetu.Text)
                        End With
                    End If
                End If
            Next

        End If
        ' コメント are scanned only for a name or code search. They are dropped completely when 区分 or
        ' points is also given, since their rows carry no 区分 or points.
        If Me.chkC.Checked = True Then

            'コメントマスター
            '検索すべき条件がある場合のみ
            If Me.txtSearchMasterName.Text <> "" Or Me.txtSearchMasterCode.Text <> "" Then
                'マスター区分、点数より検索すべき内容がある場合はコメントマスターを対象としない
                If Me.txtSearchMasterKubun.Text = "" And Me.txtSearchMasterTensu.Text = "" Then
                    For i = 0 To UBound(MstCD)
                        whilemaster = True
                        If MstCD(i).CDateSt <= searchnenndo And MstCD(i).CDateEd >= searchnenndo Then
                            'マスター名称
                            If searchword(0) <> "" Then
                                For Each keyword As String In searchword
                                    If InStr(StrConv(MstCD(i).CName & MstCD(i).CNameKana, vbUpperCase + vbWide + vbKatakana), keyword) = 0 Then
                                        whilemaster = False
                                    End If
                                Next
                            End If
                            'マスターコード
                            If Me.txtSearchMasterCode.Text <> "" Then
                                If InStr(MstCD(i).CCode, Me.txtSearchMasterCode.Text) = 0 Then
                                    whilemaster = False
                                End If
                            End If
                            If whilemaster = True Then 'ヒットした場合
                                Dim lviX1 As New ListViewItem("ｺﾒﾝﾄ")
                                With Me.lsvSearchList
                                    .Items.Add(lviX1)
                                    lviX1.SubItems.Add(i)
                                    lviX1.SubItems.Add(MstCD(i).CCode)
                                    lviX1.SubItems.Add("")
                                    lviX1.SubItems.Add(MstCD(i).CName)
                                    lviX1.SubItems.Add("")
                                    lviX1.SubItems.Add(Me.lblNenGetu.Text)
                                End With
                            End If
                        End If
                    Next
                End If
            End If

        End If
        ' 傷病名 accept name, code and 区分 conditions, with 区分 matched against BICD10B only and not
        ' BICD10A. They are dropped whenever points are given.
        If Me.chkB.Checked = True Then

            '傷病名マスター
            '検索すべき条件がある場合のみ
            If Me.txtSearchMasterName.Text <> "" Or Me.txtSearchMasterCode.Text <> "" Or Me.txtSearchMasterKubun.Text <> "" Then
                'マスター点数より検索すべき内容がある場合は傷病名マスターを対象としない
                If Me.txtSearchMasterTensu.Text = "" Then
                    For i = 0 To UBound(MstBD)
                        whilemaster = True
                        If MstBD(i).BDateSt <= searchnenndo And MstBD(i).BDateEd >= searchnenndo Then
                            'マスター名称
                            If searchword(0) <> "" Then
                                For Each keyword As String In searchword
                                    If InStr(StrConv(MstBD(i).BName & MstBD(i).BNameKana, vbUpperCase + vbWide + vbKatakana), keyword) = 0 Then
                                        whilemaster = False
                                    End If
                                Next
                            End If
                            'マスターコード
                            If Me.txtSearchMasterCode.Text <> "" Then
                                If InStr(MstBD(i).BCode, Me.txtSearchMasterCode.Text) = 0 Then
                                    whilemaster = False
                                End If
                            End If
                            'ICD10区分
                            If Me.txtSearchMasterKubun.Text <> "" Then
                                If InStr(MstBD(i).BICD10B, Me.txtSearchMasterKubun.Text) = 0 Then
                                    whilemaster = False
                                End If
                            End If
                            If whilemaster = True Then 'ヒットした場合
                                Dim lviX1 As New ListViewItem("傷病")
                                With Me.lsvSearchList
                                    .Items.Add(lviX1)
                                    lviX1.SubItems.Add(i)
                                    lviX1.SubItems.Add(MstBD(i).BCode)
                                    If MstBD(i).BICD10A <> "" And MstBD(i).BICD10B <> "" Then
                                        lviX1.SubItems.Add(MstBD(i).BICD10A & "(" & MstBD(i).BICD10B & ")")
                                    ElseIf MstBD(i).BICD10A <> "" Then
                                        lviX1.SubItems.Add(MstBD(i).BICD10A)
                                    Else
                                        lviX1.SubItems.Add(MstBD(i).BICD10B)
                                    End If
                                    lviX1.SubItems.Add(MstBD(i).BName)
                                    lviX1.SubItems.Add("")
                                    lviX1.SubItems.Add(Me.lblNenGetu.Text)
                                End With
                            End If
                        End If
                    Next
                End If
            End If

        End If
        ' 修飾語 follow the same rules as コメント and are also skipped while chkZ is disabled, which the
        ' selection modes set on load.
        If Me.chkZ.Checked = True And Me.chkZ.Enabled = True Then

            '修飾語マスター
            '検索すべき条件がある場合のみ
            If Me.txtSearchMasterName.Text <> "" Or Me.txtSearchMasterCode.Text <> "" Then
                'マスター区分、点数より検索すべき内容がある場合は修飾語マスターを対象としない
                If Me.txtSearchMasterKubun.Text = "" And Me.txtSearchMasterTensu.Text = "" Then
                    For i = 0 To UBound(MstZD)
                        whilemaster = True
                        If MstZD(i).ZDateSt <= searchnenndo And MstZD(i).ZDateEd >= searchnenndo Then
                            'マスター名称
                            If searchword(0) <> "" Then
                                For Each keyword As String In searchword
                                    If InStr(StrConv(MstZD(i).ZName & MstZD(i).ZNameKana, vbUpperCase + vbWide + vbKatakana), keyword) = 0 Then
                                        whilemaster = False
                                    End If
                                Next
                            End If
                            'マスターコード
                            If Me.txtSearchMasterCode.Text <> "" Then
                                If InStr(MstZD(i).ZCode, Me.txtSearchMasterCode.Text) = 0 Then
                                    whilemaster = False
                                End If
                            End If
                            If whilemaster = True Then 'ヒットした場合
                                Dim lviX1 As New ListViewItem("修飾")
                                With Me.lsvSearchList
                                    .Items.Add(lviX1)
                                    lviX1.SubItems.Add(i)
                                    lviX1.SubItems.Add(MstZD(i).ZCode)
                                    lviX1.SubItems.Add("")
                                    lviX1.SubItems.Add(MstZD(i).ZName)
                                    lviX1.SubItems.Add("")
                                    lviX1.SubItems.Add(Me.lblNenGetu.Text)
                                End With
                            End If
                        End If
                    Next
                End If
            End If

        End If
        ' 診断群分類 rows are filtered only by code and name; 区分 and points do not narrow them.
        ' DPCMasterCheck is called with the displayed month converted by SEItoWA immediately
        ' before MstDPCDataA and MstDPCDataB are read.
        If Me.chkDPC.Checked = True Then

            ' 診断群分類検索
            Call DPCMasterCheck(SEItoWA(Replace(Me.lblNenGetu.Text, "/", "")))

            ' MstDPCDataA is read with the row number in its second dimension. Column 3 holds the
            ' code, and column 2 decides the branch: a row whose column 2 has no lowercase "x" is
            ' handled as a single code.
            For i = 0 To UBound(MstDPCDataA, 2)
                If InStr(MstDPCDataA(2, i), "x") = 0 Then
                    whilemaster = True
                    '診断群分類コードの場合
                    '検索条件設定
                    'マスターコード
                    If Me.txtSearchMasterCode.Text <> "" Then
                        ' A six-character code must equal the first six characters of the row's
                        ' code exactly; a code of any other length is matched as a substring.
                        If Len(Me.txtSearchMasterCode.Text) = 6 Then
                            If Mid(MstDPCDataA(3, i), 1, 6) <> Me.txtSearchMasterCode.Text Then whilemaster = False
                        Else
                            If InStr(MstDPCDataA(3, i), Me.txtSearchMasterCode.Text) = 0 Then
                                whilemaster = False
                            End If
                        End If
                    End If
                    '診断群分類判断
                    Dim DPCBunruiKubun() As String
                    ' GetBunruiKubun's result is split on commas. Element 0 is used as the name
                    ' and for name matching, and element 2 fills the points column.
                    DPCBunruiKubun = Split(GetBunruiKubun(MstDPCDataA(3, i)), ",")
                    'マスター名称
                    If searchword(0) <> "" Then
                        For Each keyword As String In searchword
                            If InStr(StrConv(DPCBunruiKubun(0), vbUpperCase + vbWide + vbKatakana), keyword) = 0 Then
                                whilemaster = False
                            End If
                        Next
                    End If

                    If whilemaster = True Then 'ヒットした場合
                        Dim lviX1 As New ListViewItem("分類")
                        With Me.lsvSearchList
                            .Items.Add(lviX1)
                            lviX1.SubItems.Add(i)
                            lviX1.SubItems.Add(MstDPCDataA(3, i))
                            lviX1.SubItems.Add("")
                            lviX1.SubItems.Add(DPCBunruiKubun(0))
                            lviX1.SubItems.Add(DPCBunruiKubun(2))
                            lviX1.SubItems.Add(Me.lblNenGetu.Text)
                        End With
                    End If
                Else
                    '診断群分類番号の場合
                    Dim startdpccode As Integer
                    Dim enddpccode As Integer
                    Dim dpccode As String
                    Dim dpccodechk As String
                    '最初のコードを確認
                    startdpccode = i
                    ' The row starts a group made of every following row whose code shares the
                    ' same first five characters. The While loop walks to the first row that
                    ' differs, or past the end, and then steps back one so that enddpccode is the
                    ' group's last row.
                    enddpccode = startdpccode
                    dpccode = Mid(MstDPCDataA(3, i), 1, 5)
                    Do While enddpccode <= UBound(MstDPCDataA, 2) AndAlso dpccode = Mid(MstDPCDataA(3, enddpccode), 1, 5)
                        enddpccode += 1
                    Loop
                    ' For example, if rows i to i+2 all start with "ABCDE" and row i+3 starts
                    ' otherwise, then startdpccode = i and enddpccode = i+2.
                    enddpccode -= 1

                    ' Each MstDPCDataB row whose column 0 starts with the group's five characters
                    ' is combined with every row of the group. The result is its column 0 value
                    ' followed by the group row's code from the seventh character on, so "ABCDE1"
                    ' with "ABCDEFxyz9" gives "ABCDE1xyz9".
                    For dcnt As Integer = 0 To UBound(MstDPCDataB, 2)
                        If Mid(MstDPCDataB(0, dcnt), 1, 5) = dpccode Then
                            '最初のコードからレコード内の最後のコードまで
                            For i2 As Integer = startdpccode To enddpccode
                                whilemaster = True
                                dpccodechk = MstDPCDataB(0, dcnt) & Mid(MstDPCDataA(3, i2), 7, Len(MstDPCDataA(3, i2)) - 6)
                                'マスターコード
                                If Me.txtSearchMasterCode.Text <> "" Then
                                    ' Here a code that is not six characters long must equal the
                                    ' whole combined code, instead of only being contained in it
                                    ' as in the single-code branch.
                                    If Len(Me.txtSearchMasterCode.Text) = 6 Then
                                        If Mid(dpccodechk, 1, 6) <> Me.txtSearchMasterCode.Text Then whilemaster = False
                                    Else
                                        If dpccodechk <> Me.txtSearchMasterCode.Text Then whilemaster = False
                                    End If
                                End If
                                '診断群分類判断
                                Dim DPCBunruiKubun() As String
                                DPCBunruiKubun = Split(GetBunruiKubun(dpccodechk), ",")
                                'マスター名称
                                If searchword(0) <> "" Then
                                    For Each keyword As String In searchword
                                        If InStr(StrConv(DPCBunruiKubun(0), vbUpperCase + vbWide + vbKatakana), keyword) = 0 Then
                                            whilemaster = False
                                        End If
                                    Next
                                End If
                                If whilemaster = True Then 'ヒットした場合
                                    Dim lviX1 As New ListViewItem("分類")
                                    With Me.lsvSearchList
                                        .Items.Add(lviX1)
                                        ' The hidden index column holds i, the group's first row,
                                        ' for every combined code in the group.
                                        lviX1.SubItems.Add(i)
                                        lviX1.SubItems.Add(dpccodechk)
                                        lviX1.SubItems.Add("")
                                        lviX1.SubItems.Add(DPCBunruiKubun(0))
                                        lviX1.SubItems.Add(DPCBunruiKubun(2))
                                        lviX1.SubItems.Add(Me.lblNenGetu.Text)
                                    End With
                                End If
                            Next
                        End If
                    Next
                    ' Setting i to the group's last row makes Next continue with the first row
                    ' after the group, so no row of the group is processed again as a single code.
                    i = enddpccode
                End If
            Next
        End If

        'リストの幅出し
        Me.lsvSearchList.AutoResizeColumns(ColumnHeaderAutoResizeStyle.HeaderSize)
        ' Columns are sized to their headers, then column 1 (the record index) is hidden with zero
        ' width. The index stays in SubItems(1) for later lookups.
        Me.lsvSearchList.Columns(1).Width = 0

        'カーソルデフォルト
        Me.Cursor = Cursors.Default

        'ヒットしない場合はメッセージ
        If Me.lsvSearchList.Items.Count = 0 Then
            ' The empty-result message is shown after the cursor has been restored.
            MsgBox("該当する項目が見つかりませんでした。", vbOKOnly, "マスター検索")
        End If

    End Sub

    '
    '検索リスト全選択クリック時
    '
    Private Sub SearchListAllSelect_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSearchListAllSelect.Click

        ' Selecting every row fires SelectedIndexChanged for each change, but the detail area
        ' updates only while exactly one row is selected.
        Dim i As Integer
        'アイテムが無い場合
        If Me.lsvSearchList.Items.Count = 0 Then Exit Sub
        '全アイテム選択
        For i = 0 To Me.lsvSearchList.Items.Count - 1
            Me.lsvSearchList.Items(i).Selected = True
        Next
        '全アイテムフォーカス設定
        Me.lsvSearchList.Focus()

    End Sub

    '
    '選択リスト全選択クリック時
    '
    Private Sub SelectListAllSelect_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSelectListAllSelect.Click

        ' Selects every select-list row and gives the list focus, ready for deletion with
        ' btnSelectListSelectDel.
        Dim i As Integer
        'アイテムが無い場合
        If Me.lsvSelectList.Items.Count = 0 Then Exit Sub
        '全アイテム選択
        For i = 0 To Me.lsvSelectList.Items.Count - 1
            Me.lsvSelectList.Items(i).Selected = True
        Next
        '全アイテムフォーカス設定
        Me.lsvSelectList.Focus()

    End Sub

    '
    '検索リスト全解除クリック時
    '
    Private Sub SearchListAllClear_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSearchListAllClear.Click

        ' Deselecting leaves the detail area unchanged, because SelectedIndexChanged exits
        ' whenever the selection is not exactly one row.
        Dim i As Integer
        'アイテムが無い場合
        If Me.lsvSearchList.Items.Count = 0 Then Exit Sub
        '全アイテム解除
        For i = 0 To Me.lsvSearchList.Items.Count - 1
            Me.lsvSearchList.Items(i).Selected = False
        Next
        '全アイテムフォーカス設定
        Me.lsvSearchList.Focus()

    End Sub

    '
    '選択リスト全解除クリック時
    '
    Private Sub SelectListAllClear_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSelectListAllClear.Click

        Dim i As Integer
        'アイテムが無い場合
        If Me.lsvSelectList.Items.Count = 0 Then Exit Sub
        '全アイテム解除
        For i = 0 To Me.lsvSelectList.Items.Count - 1
            Me.lsvSelectList.Items(i).Selected = False
        Next
        '全アイテムフォーカス設定
        Me.lsvSelectList.Focus()

    End Sub

    '
    '検索リストの選択リストへ追加クリック時
    '
    Private Sub SearchListSelectAdd_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSearchListSelectAdd.Click

        ' Copies each selected search row into lsvSelectList unless a row with the same code
        ' (SubItems(2)) is already there. The check ignores type and month, so the same code found
        ' under another month is not added again.
        Dim i As Integer
        Dim selectlisti As Integer
        Dim whilefind As Boolean

        '選択されていない場合
        If Me.lsvSearchList.SelectedItems.Count = 0 Then
            MsgBox("選択リストへ追加する項目を選択してください。", vbOKOnly, "マスター検索")
            Exit Sub
        End If

        'カーソル砂時計
        Me.Cursor = Cursors.WaitCursor

        '検索リストの選択された項目を選択リストへ追加
        For i = 0 To Me.lsvSearchList.SelectedItems.Count - 1
            whilefind = False
            '選択リストを検索する
            If Me.lsvSelectList.Items.Count >= 1 Then
                For selectlisti = 0 To Me.lsvSelectList.Items.Count - 1
                    ' The select list is scanned linearly for each selected row, so the cost grows
                    ' with both list sizes.
                    If Me.lsvSearchList.SelectedItems(i).SubItems(2).Text = Me.lsvSelectList.Items(selectlisti).SubItems(2).Text Then
                        whilefind = True
                        Exit For
                    End If
                Next
            End If
            '選択リストに存在しない場合には追加する
            If whilefind = False Then
                ' All seven columns are copied, including the hidden index and the month, so both
                ' lists share one layout. The source row must have the month column, which only
                ' MakeSearchList rows have, and this button is hidden in the mode that builds rows
                ' without it.
                Dim lviX1 As New ListViewItem(Me.lsvSearchList.SelectedItems(i).SubItems(0).Text)
                With Me.lsvSelectList
                    .Items.Add(lviX1)
                    lviX1.SubItems.Add(Me.lsvSearchList.SelectedItems(i).SubItems(1).Text)
                    lviX1.SubItems.Add(Me.lsvSearchList.SelectedItems(i).SubItems(2).Text)
                    lviX1.SubItems.Add(Me.lsvSearchList.SelectedItems(i).SubItems(3).Text)
                    lviX1.SubItems.Add(Me.lsvSearchList.SelectedItems(i).SubItems(4).Text)
                    lviX1.SubItems.Add(Me.lsvSearchList.SelectedItems(i).SubItems(5).Text)
                    lviX1.SubItems.Add(Me.lsvSearchList.SelectedItems(i).SubItems(6).Text)
                End With
            End If
        Next

        'リストの幅出し
        Me.lsvSelectList.AutoResizeColumns(ColumnHeaderAutoResizeStyle.HeaderSize)
        ' As in MakeSearchList, column 1 is hidden after the columns are resized.
        Me.lsvSelectList.Columns(1).Width = 0

        'カーソルデフォルト
        Me.Cursor = Cursors.Default

        '検索リストにフォーカス設定
        Me.lsvSearchList.Focus()

    End Sub

    '
    '選択リストを削除クリック時
    '
    Private Sub SelectListSelectDel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSelectListSelectDel.Click

        '選択されていない場合
        If Me.lsvSelectList.SelectedItems.Count = 0 Then
            MsgBox("選択リストから削除する項目を選択してください。", vbOKOnly, "マスター検索")
            Exit Sub
        End If

        'カーソル砂時計
        Me.Cursor = Cursors.WaitCursor

        '選択している項目を選択リストから削除
        Do While Me.lsvSelectList.SelectedItems.Count >= 1
            ' SelectedItems(0) is removed until none are left, because the selected collection
            ' shrinks with each removal and iterating by index would skip items.
            Me.lsvSelectList.SelectedItems(0).Remove()
        Loop

        'リストの幅出し
        Me.lsvSelectList.AutoResizeColumns(ColumnHeaderAutoResizeStyle.HeaderSize)
        Me.lsvSelectList.Columns(1).Width = 0

        'カーソルデフォルト
        Me.Cursor = Cursors.Default

        '選択リストにフォーカス設定
        Me.lsvSelectList.Focus()

    End Sub

    '
    '選択リストを取り込むクリック時
    '
    Private Sub SelectOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSelectOK.Click

        '選択リストが無い場合
        If Me.lsvSelectList.Items.Count = 0 Then
            ' An empty select list is refused, so MasterGetData keeps its previous content and the
            ' form stays open.
            MsgBox("取り込むマスターが選択されていません。", vbOKOnly, "マスター検索")
            Exit Sub
        End If

        'カーソル砂時計
        Me.Cursor = Cursors.WaitCursor

        ' MasterGetData is resized to one slot per select-list row, which discards any earlier
        ' content, including a "Cancel" value.
        ReDim Module_Setting.MasterGetData(Me.lsvSelectList.Items.Count - 1)

        Dim i As Integer
        Dim field As Integer

        '選択リストを配列に格納する
        For i = 0 To Me.lsvSelectList.Items.Count - 1
            ' Each slot is the type label followed by columns 2 to 6 joined with commas, skipping
            ' the hidden index. The result is type, code, 区分, name, points and year/month, such as
            ' "診療,<code>,<区分>,<name>,<points>,yyyy/MM".
            Module_Setting.MasterGetData(i) = Me.lsvSelectList.Items(i).SubItems(0).Text
            For field = 2 To 6 Step 1
                Module_Setting.MasterGetData(i) = Module_Setting.MasterGetData(i) & "," & Me.lsvSelectList.Items(i).SubItems(field).Text
            Next
        Next

        'カーソルデフォルト
        Me.Cursor = Cursors.Default
        Me.Close()

    End Sub

    '
    '検索リストダブルクリック時
    '
    Private Sub SearchList_DoubleClick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lsvSearchList.DoubleClick
        '検索リストが選択リスト取り込み用の場合
        If Me.btnSearchListSelectAdd.Visible = True Then Me.btnSearchListSelectAdd.PerformClick()

    End Sub

    '
    '検索リストエンター押下時
    '
    Private Sub SearchList_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles lsvSearchList.KeyPress
        '検索リストが選択リスト取り込み用の場合
        If Me.btnSearchListSelectAdd.Visible = True And e.KeyChar = Chr(13) Then Me.btnSearchListSelectAdd.PerformClick()
    End Sub

    '
    'レセプト年月変更時、診断群分類マスター仮対応
    '
    Private Sub lblNenGetu_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lblNenGetu.TextChanged
        ' Reloads the 診断群分類 data whenever the month label changes, including the assignments in
        ' the load handler and in the month buttons. The label is compared with the fixed literal
        ' as a string; this orders months correctly because both are "yyyy/MM" with two-digit
        ' months.
        Dim dammy() As String
        dammy = Split(Me.lblNenGetu.Text, "/")
        If Me.lblNenGetu.Text <= "2026/05" Then
            ' Up to the literal month, the label's own month is rebuilt as "yyyyMM", converted by
            ' SEItoWA and passed on. Later months load the literal month instead and show
            ' lblNoDPC.
            Call DPCMasterCheck(SEItoWA(dammy(0) & ZeroStr(dammy(1), 2, 0)))
            Me.lblNoDPC.Visible = False
        Else
            Call DPCMasterCheck(SEItoWA(202605))
            Me.lblNoDPC.Visible = True
        End If
    End Sub

    '
    '検索リスト保存クリック時
    '
    Private Sub btnSearchListSave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSearchListSave.Click
        'マスター検索リスト内容がある場合
        Dim ret As String = ""
        ' Writes lsvSearchList to a CSV file chosen in a save dialog. The dialog's starting folder
        ' comes from Module_Setting.Folder_MasterSearchListFolder and is written back there, so
        ' the next save starts in the same place.
        Dim i, j As Integer
        Dim stfilewk As String
        Dim nowtime As DateTime = Now
        If Me.lsvSearchList.Items.Count = 0 Then
            MsgBox("保存する内容がありません。", vbOKOnly, "マスター検索リスト保存")
            Exit Sub
        End If
        'ファイル保存ダイアログ
        With SaveFileDialog
            .InitialDirectory = Module_Setting.Folder_MasterSearchListFolder
            .Title = "マスター検索リストを保存するファイルを指定してください。"
            .Filter = "ＣＳＶ形式（*.csv）|*.csv"
            ' The default file name is the current time as yyyyMMdd_HHmmss followed by the list
            ' name, with ZeroStr used for the two-digit parts.
            .FileName = nowtime.Year & ZeroStr(nowtime.Month, 2, 0) & ZeroStr(nowtime.Day, 2, 0) & "_" & ZeroStr(nowtime.Hour, 2, 0) & ZeroStr(nowtime.Minute, 2, 0) & ZeroStr(nowtime.Second, 2, 0) & "_マスター検索リスト"
            .FilterIndex = 1
            .OverwritePrompt = True
            ' Cancelling the dialog exits before the cursor changes or any file is touched.
            If .ShowDialog() = Windows.Forms.DialogResult.Cancel Then Exit Sub
            ret = .FileName
        End With

        If Trim(ret) <> "" Then
            Module_Setting.Folder_MasterSearchListFolder = My.Computer.FileSystem.GetParentPath(ret) & "\"
        End If

        'カーソル砂時計
        Me.Cursor = Cursors.WaitCursor

        ' FreeFile supplies an unused file number for the FileOpen, PrintLine and FileClose calls
        ' below.
        i = FreeFile()

        stfilewk = ""
        stfilewk = "No,種別,コード,区分･ICD10,名称,点数･金額,マスター年月"

        ' OpenMode.Output creates or replaces the file, after the dialog's OverwritePrompt has
        ' already asked about an existing one. Any exception during opening or writing is shown
        ' with its message, and FileClose runs on both paths.
        Try
            'ファイル書き込み
            FileOpen(i, ret, OpenMode.Output)

            PrintLine(i, stfilewk)

            For j = 0 To Me.lsvSearchList.Items.Count - 1
                ' Each line holds a 1-based row number, the type, code, 区分, name and points
                ' (leaving out the hidden index), and the month with "/" replaced by 年 and 月
                ' appended, so "yyyy/MM" becomes "yyyy年MM月". Rows from SearchListMakeRezeptSelect
                ' have only six columns and get an empty month field.
                stfilewk = (j + 1) & "," & Me.lsvSearchList.Items(j).SubItems(0).Text & "," & Me.lsvSearchList.Items(j).SubItems(2).Text & "," & Me.lsvSearchList.Items(j).SubItems(3).Text & "," & Me.lsvSearchList.Items(j).SubItems(4).Text & "," & Me.lsvSearchList.Items(j).SubItems(5).Text & "," & If(Me.lsvSearchList.Items(j).SubItems.Count > 6, Replace(Me.lsvSearchList.Items(j).SubItems(6).Text, "/", "年") & "月", "")
                PrintLine(i, stfilewk)
            Next

            FileClose(i)

            'カーソルデフォルト
            Me.Cursor = Me.DefaultCursor
            MsgBox("マスター検索リストを保存しました。", vbOKOnly, "マスター検索リスト保存")
        Catch ex As Exception
            FileClose(i)
            'カーソルデフォルト
            Me.Cursor = Me.DefaultCursor
            MsgBox("マスター検索リストを保存中にエラーが発生しました。" & vbCrLf & ex.Message, vbOKOnly, "マスター検索リスト保存")
        End Try

    End Sub

    '
    '選択リスト保存クリック時
    '
    Private Sub btnSelectListSave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSelectListSave.Click
        'マスター選択リスト内容がある場合
        Dim ret As String = ""
        ' Works the same way as btnSearchListSave_Click but for lsvSelectList, with its own
        ' remembered folder in Module_Setting.Folder_MasterSelectListFolder.
        Dim i, j As Integer
        Dim stfilewk As String
        Dim nowtime As DateTime = Now
        If Me.lsvSelectList.Items.Count = 0 Then
            MsgBox("保存する内容がありません。", vbOKOnly, "マスター選択リスト保存")
            Exit Sub
        End If
        'ファイル保存ダイアログ
        With SaveFileDialog
            .InitialDirectory = Module_Setting.Folder_MasterSelectListFolder
            .Title = "マスター選択リストを保存するファイルを指定してください。"
            .Filter = "ＣＳＶ形式（*.csv）|*.csv"
            .FileName = nowtime.Year & ZeroStr(nowtime.Month, 2, 0) & ZeroStr(nowtime.Day, 2, 0) & "_" & ZeroStr(nowtime.Hour, 2, 0) & ZeroStr(nowtime.Minute, 2, 0) & ZeroStr(nowtime.Second, 2, 0) & "_マスター選択リスト"
            .FilterIndex = 1
            .OverwritePrompt = True
            If .ShowDialog() = Windows.Forms.DialogResult.Cancel Then Exit Sub
            ret = .FileName
        End With

        If Trim(ret) <> "" Then
            Module_Setting.Folder_MasterSelectListFolder = My.Computer.FileSystem.GetParentPath(ret) & "\"
        End If

        'カーソル砂時計
        Me.Cursor = Cursors.WaitCursor

        i = FreeFile()

        stfilewk = ""
        stfilewk = "No,種別,コード,区分･ICD10,名称,点数･金額,マスター年月"

        Try
            'ファイル書き込み
            FileOpen(i, ret, OpenMode.Output)

            PrintLine(i, stfilewk)

            For j = 0 To Me.lsvSelectList.Items.Count - 1
                ' Select-list rows always carry the month column because they are copied from
                ' MakeSearchList rows, so the month is converted without checking the column
                ' count.
                stfilewk = (j + 1) & "," & Me.lsvSelectList.Items(j).SubItems(0).Text & "," & Me.lsvSelectList.Items(j).SubItems(2).Text & "," & Me.lsvSelectList.Items(j).SubItems(3).Text & "," & Me.lsvSelectList.Items(j).SubItems(4).Text & "," & Me.lsvSelectList.Items(j).SubItems(5).Text & "," & Replace(Me.lsvSelectList.Items(j).SubItems(6).Text, "/", "年") & "月"
                PrintLine(i, stfilewk)
            Next

            FileClose(i)

            'カーソルデフォルト
            Me.Cursor = Me.DefaultCursor
            MsgBox("マスター選択リストを保存しました。", vbOKOnly, "マスター選択リスト保存")
        Catch ex As Exception
            FileClose(i)
            'カーソルデフォルト
            Me.Cursor = Me.DefaultCursor
            MsgBox("マスター選択リストを保存中にエラーが発生しました。" & vbCrLf & ex.Message, vbOKOnly, "マスター選択リスト保存")
        End Try

    End Sub

End Class
