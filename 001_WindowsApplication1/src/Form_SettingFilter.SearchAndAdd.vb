' Collects every filter setting on the dialog into form-level Filter_ string fields and, together
' with the edited content conditions, passes them on through FilterData_Write when the register
' button is pressed. btnRun_Click runs FilterCheck first and turns each group of checkboxes, radio
' buttons, text boxes and checked list items into a string. It then copies the Edit condition data
' into the Sinryo fields, sets FilterRunFlag and closes the form. The other handlers fill
' lsvJyokenList, the condition list, either from rows selected in lsvSearchList or from typed
' include and exclude text; both paths add rows of twelve columns and skip entries already
' present. The remaining handlers switch which input panel is shown, select or clear the whole
' search list, and enable the range panel only for the three types that the hint message
' describes.
Partial Public Class Form_SettingFilter
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' フィルタ登録ボタン押下処理
    ''' </summary>
    ''' <param name="sender">呼び出し元オブジェクト</param>
    ''' <param name="e">イベント変数</param>
    Private Sub btnRun_Click(sender As Object, e As EventArgs) Handles btnRun.Click
        'フィルタ条件の正常性チェック
        If FilterCheck() = False Then Exit Sub

        '名称の編集
        If chkFilterReference.Checked = True Then
            ' Reached only after FilterCheck passed, so a failed check leaves every Filter_ field
            ' untouched and the form open. The leading "1," or "0," records the reference checkbox
            ' in front of the typed name; for example, checked with "ABC" gives "1,ABC".
            Filter_Name = "1," & txtFilterName.Text
        Else
            Filter_Name = "0," & txtFilterName.Text
        End If

        '対象年月の区分値取得および範囲の並び換え処理
        If rdiTargetNenGetuSeikyuNow.Checked = True Then
            ' Modes "1" and "2" carry no month range, so the start and end fields are cleared
            ' rather than left holding an earlier range.
            Filter_Target = "1"
            Filter_TargetSt = ""
            Filter_TargetEd = ""
        ElseIf rdiTargetNenGetuAll.Checked = True Then
            Filter_Target = "2"
            Filter_TargetSt = ""
            Filter_TargetEd = ""
        ElseIf rdiTargetNenGetuSeikyuHani.Checked = True Then
            ' Mode "3" and the fallback mode "4" both keep a range; "4" is also chosen when none
            ' of the three radio buttons above is checked.
            Filter_Target = "3"
            ' The comparison is on the combo texts as strings, so the range is ordered lexically;
            ' with start "202305" and end "202301" the two are swapped to store "202301" to
            ' "202305".
            If cmbNengetuSt.Text > cmbNengetuEd.Text Then
                Filter_TargetSt = cmbNengetuEd.Text
                Filter_TargetEd = cmbNengetuSt.Text
            Else
                Filter_TargetSt = cmbNengetuSt.Text
                Filter_TargetEd = cmbNengetuEd.Text
            End If
        Else
            Filter_Target = "4"
            ' Same ordering rule as in mode "3", so the stored start never sorts after the stored
            ' end.
            If cmbNengetuSt.Text > cmbNengetuEd.Text Then
                Filter_TargetSt = cmbNengetuEd.Text
                Filter_TargetEd = cmbNengetuSt.Text
            Else
                Filter_TargetSt = cmbNengetuSt.Text
                Filter_TargetEd = cmbNengetuEd.Text
            End If
        End If

        '請求年月の区分値を取得
        Filter_TargetSKubun = ""
        ' Each checked box appends its digit in a fixed order, so boxes 1 and 3 give "13" and no
        ' box gives "".
        If chkTargetNenGetu1.Checked = True Then Filter_TargetSKubun = Filter_TargetSKubun & "1"
        If chkTargetNenGetu2.Checked = True Then Filter_TargetSKubun = Filter_TargetSKubun & "2"
        If chkTargetNenGetu3.Checked = True Then Filter_TargetSKubun = Filter_TargetSKubun & "3"

        'メモの区切り文字用カンマと改行コードの除去
        Filter_Memo = Replace(Replace(txtFilterMemo.Text, ",", "，"), vbCrLf, "<BR>")

        '期間の区分値取得
        If chkKikanSyaho.Checked = False And chkKikanKokuho.Checked = False Then
            ' Neither box checked is stored the same as both checked, "12"; otherwise a single box
            ' gives "1" or "2".
            Filter_Kikan = "12"
        Else
            If chkKikanSyaho.Checked = True Then
                Filter_Kikan = "1"
            Else
                Filter_Kikan = ""
            End If
            If chkKikanKokuho.Checked = True Then
                Filter_Kikan = Filter_Kikan & "2"
            End If
        End If

        '入外の区分値取得
        If chkNyuGaiGairai.Checked = True Then
            ' Digits are appended in checkbox order, not numeric order, so the first box
            ' contributes "1" and the second "0"; checking the first and fourth boxes gives "13",
            ' and no box leaves an empty string.
            Filter_NyuGai = "1"
        Else
            Filter_NyuGai = ""
        End If
        If chkNyuGaiNyuin.Checked = True Then
            Filter_NyuGai = Filter_NyuGai & "0"
        End If
        If chkNyuGaiIka.Checked = True Then
            Filter_NyuGai = Filter_NyuGai & "2"
        End If
        If chkNyuGaiDPC.Checked = True Then
            Filter_NyuGai = Filter_NyuGai & "3"
        End If
        If chkNyuGaiSoukatuDPC.Checked = True Then
            Filter_NyuGai = Filter_NyuGai & "4"
        End If

        '診療科の選択値を取得（選択がなされていない場合は空）
        Dim Inti As Integer
        ' Checked items are joined with the half-width "･" separator, so two checked items "A" and
        ' "B" give "A･B". Filter_KaSelectMain is assigned only inside this branch, so with nothing
        ' checked it keeps whatever value it held before.
        If lsvKaSelectKa.CheckedItems.Count() >= 1 Then
            For Inti = 0 To lsvKaSelectKa.CheckedItems.Count() - 1
                If Inti = 0 Then
                    Filter_Ka = lsvKaSelectKa.CheckedItems.Item(Inti).SubItems(0).Text
                Else
                    Filter_Ka = Filter_Ka & "･" & lsvKaSelectKa.CheckedItems.Item(Inti).SubItems(0).Text
                End If
            Next
            If chkKaSelectMain.Checked = True Then Filter_KaSelectMain = "1" Else Filter_KaSelectMain = "0"
        Else
            Filter_Ka = ""
        End If

        '性別コードの区分値取得
        If chkGenderM.Checked = True Then
            ' Same appending pattern: the first box alone gives "1", the second alone "2", both
            ' "12", neither "".
            Filter_Gender = "1"
        Else
            Filter_Gender = ""
        End If
        If chkGenderF.Checked = True Then
            Filter_Gender = Filter_Gender & "2"
        End If

        '年齢上下限を取得
        Filter_OldSt = CStr(nudOldSt.Value)
        Filter_OldEd = CStr(nudOldEd.Value)

        '患者No上下限を取得
        Filter_KarteNoSt = txtKarteNoSt.Text
        Filter_KarteNoEd = txtKarteNoEd.Text

        '点数上下限を取得
        Filter_TensuSt = CStr(nudTensuSt.Value)
        Filter_TensuEd = CStr(nudTensuEd.Value)

        '保険の区分値取得
        If chkHoken.Checked = True And chkHokenNone.Checked = False Then 'かつ
            ' Only one of the two boxes checked gives "1" or "2"; both or neither give "", which
            ' is a different value from the "3" the 公費 pair below stores for the same case.
            Filter_Hokenjya = "1"
        ElseIf chkHoken.Checked = False And chkHokenNone.Checked = True Then 'かつ
            Filter_Hokenjya = "2"
        Else
            Filter_Hokenjya = ""
        End If

        '保険者番号と記号を取得
        Filter_HokenjyaNo = txtHokenjyaNo.Text
        ' Three radio buttons map to "1", "2" and "3"; the last value is also stored if neither of
        ' the first two is checked.
        If rdiHokenjyaInclude.Checked = True Then
            Filter_HokenjyaTarget = "1"
        ElseIf rdiHokenjyaMatch.Checked = True Then
            Filter_HokenjyaTarget = "2"
        Else
            Filter_HokenjyaTarget = "3"
        End If
        Filter_Kigou = txtKigouStr.Text
        ' Two-way choice: "1" only when the include radio is checked, otherwise "2".
        If rdiKigouInclude.Checked = True Then Filter_kigouTarget = "1" Else Filter_kigouTarget = "2"

        '公費の区分値と公費負担者番号1～3を取得
        If chkKouhi.Checked = True And chkKouhiNone.Checked = False Then 'かつ
            ' Both or neither box checked gives "3" here, while the single-box cases give "1" or
            ' "2".
            Filter_Kouhi = "1"
        ElseIf chkKouhi.Checked = False And chkKouhiNone.Checked = True Then 'かつ
            Filter_Kouhi = "2"
        Else
            Filter_Kouhi = "3"
        End If
        Filter_Kouhi1 = txtKouhi1.Text
        Filter_Kouhi2 = txtKouhi2.Text
        Filter_Kouhi3 = txtKouhi3.Text
        ' "1" only for the any-one radio, "2" for every other state.
        If rdiKouhiAnyone.Checked = True Then Filter_kouhiTarget = "1" Else Filter_kouhiTarget = "2"

        '給付割合の区分値取得
        Filter_KyuWari = ""
        ' Digits follow checkbox order 7, 8, 9, 0, so checking the 9 and 0 boxes gives "90".
        If chkKyuWari7.Checked = True Then Filter_KyuWari = Filter_KyuWari & "7"
        If chkKyuWari8.Checked = True Then Filter_KyuWari = Filter_KyuWari & "8"
        If chkKyuWari9.Checked = True Then Filter_KyuWari = Filter_KyuWari & "9"
        If chkKyuWari0.Checked = True Then Filter_KyuWari = Filter_KyuWari & "0"

        '負担区分の区分値取得
        Filter_Hutan = ""
        If chkHutan1.Checked = True Then Filter_Hutan = Filter_Hutan & "1"
        If chkHutan2.Checked = True Then Filter_Hutan = Filter_Hutan & "2"
        If chkHutan3.Checked = True Then Filter_Hutan = Filter_Hutan & "3"
        If chkHutan4.Checked = True Then Filter_Hutan = Filter_Hutan & "4"

        'レセプト種別を取得
        Filter_RezeptSyubetu2 = Trim(txtRezeptKubun2.Text)
        ' Trim removes only leading and trailing spaces; the typed kinds are otherwise stored as
        ' entered.
        Filter_RezeptSyubetu3 = Trim(txtRezeptKubun3.Text)
        Filter_RezeptSyubetu4 = Trim(txtRezeptKubun4.Text)

        'レセプト種別Bの区分値取得
        Filter_RezeptSyubetuSelectB = ""
        If chkRezeptKubunB1.Checked = True Then
            Filter_RezeptSyubetuSelectB = Filter_RezeptSyubetuSelectB & "1"
        End If
        If chkRezeptKubunB2.Checked = True Then
            Filter_RezeptSyubetuSelectB = Filter_RezeptSyubetuSelectB & "2"
        End If
        If chkRezeptKubunB3.Checked = True Then
            Filter_RezeptSyubetuSelectB = Filter_RezeptSyubetuSelectB & "3"
        End If

        'レセプト種別の区分値取得
        Filter_RezeptSyubetuSelect = ""
        ' Each box appends a two-digit pair, so the result is a run of pairs; the 12 and 56 boxes
        ' give "1256".
        If chkRezeptKubun12.Checked = True Then
            Filter_RezeptSyubetuSelect = Filter_RezeptSyubetuSelect & "12"
        End If
        If chkRezeptKubun34.Checked = True Then
            Filter_RezeptSyubetuSelect = Filter_RezeptSyubetuSelect & "34"
        End If
        If chkRezeptKubun56.Checked = True Then
            Filter_RezeptSyubetuSelect = Filter_RezeptSyubetuSelect & "56"
        End If
        If chkRezeptKubun78.Checked = True Then
            Filter_RezeptSyubetuSelect = Filter_RezeptSyubetuSelect & "78"
        End If
        If chkRezeptKubun90.Checked = True Then
            Filter_RezeptSyubetuSelect = Filter_RezeptSyubetuSelect & "90"
        End If

        '初診・再診の区分値取得
        If chkSyoki.Checked = True And chkSyokiNone.Checked = True Or _
           chkSyoki.Checked = False And chkSyokiNone.Checked = False Then
            ' Both checked or both unchecked count as no restriction, "0"; otherwise "1" or "2"
            ' names the single checked box. And binds tighter than Or in VB, so the condition
            ' groups as two And pairs.
            Filter_Syoki = "0"
        ElseIf chkSyoki.Checked = True Then
            Filter_Syoki = "1"
        Else
            Filter_Syoki = "2"
        End If

        '特記事項の選択値を取得
        If lsvTokki.CheckedItems.Count() >= 1 Then
            ' Same joining rule as the lsvKaSelectKa list above, with item texts separated by "･"
            ' and an empty string when nothing is checked.
            For Inti = 0 To lsvTokki.CheckedItems.Count - 1
                If Inti = 0 Then
                    Filter_Tokki = lsvTokki.CheckedItems.Item(Inti).SubItems(0).Text
                Else
                    Filter_Tokki = Filter_Tokki & "･" & lsvTokki.CheckedItems.Item(Inti).SubItems(0).Text
                End If
            Next
        Else
            Filter_Tokki = ""
        End If

        '事由の選択値を取得
        If lsvJiyuu.CheckedItems.Count() >= 1 Then
            For Inti = 0 To lsvJiyuu.CheckedItems.Count - 1
                If Inti = 0 Then
                    Filter_Jiyuu = lsvJiyuu.CheckedItems.Item(Inti).SubItems(0).Text
                Else
                    Filter_Jiyuu = Filter_Jiyuu & "･" & lsvJiyuu.CheckedItems.Item(Inti).SubItems(0).Text
                End If
            Next
        Else
            Filter_Jiyuu = ""
        End If

        '患者状態の選択値を取得
        If lsvKanjyaStatus.CheckedItems.Count() >= 1 Then
            For Inti = 0 To lsvKanjyaStatus.CheckedItems.Count - 1
                If Inti = 0 Then
                    Filter_KanjyaStatus = lsvKanjyaStatus.CheckedItems.Item(Inti).SubItems(0).Text
                Else
                    Filter_KanjyaStatus = Filter_KanjyaStatus & "･" & lsvKanjyaStatus.CheckedItems.Item(Inti).SubItems(0).Text
                End If
            Next
        Else
            Filter_KanjyaStatus = ""
        End If

        '減免の選択値を取得
        If lsvGenmen.CheckedItems.Count() >= 1 Then
            For Inti = 0 To lsvGenmen.CheckedItems.Count - 1
                If Inti = 0 Then
                    Filter_Genmen = lsvGenmen.CheckedItems.Item(Inti).SubItems(0).Text
                Else
                    Filter_Genmen = Filter_Genmen & "･" & lsvGenmen.CheckedItems.Item(Inti).SubItems(0).Text
                End If
            Next
        Else
            Filter_Genmen = ""
        End If

        '入院料区分値の取得
        Filter_NyuinKubunDPC = ""
        ' Digits 1 to 3 are appended in box order; none checked gives "".
        If chkNyuinKubun1.Checked = True Then
            Filter_NyuinKubunDPC = Filter_NyuinKubunDPC & "1"
        End If
        If chkNyuinKubun2.Checked = True Then
            Filter_NyuinKubunDPC = Filter_NyuinKubunDPC & "2"
        End If
        If chkNyuinKubun3.Checked = True Then
            Filter_NyuinKubunDPC = Filter_NyuinKubunDPC & "3"
        End If

        '査定情報の区分値（ともに選択or両方選択なし　なら"0"）取得
        If chkSateiData.Checked = True And chkSateiDataNone.Checked = True Or _
           chkSateiData.Checked = False And chkSateiDataNone.Checked = False Then
            ' Same three-way coding as Filter_Syoki: "0" for both or neither, "1" or "2" for a
            ' single box.
            Filter_SateiData = "0"
        ElseIf chkSateiData.Checked = True Then
            Filter_SateiData = "1"
        Else
            Filter_SateiData = "2"
        End If

        '診療内容条件の退避
        EditJyokenBackup()

        '診療内容条件のコピー
        SinryoHani = CStr(cmbSinryoHani.SelectedItem)
        ' Runs after EditJyokenBackup, so the Edit fields copied here are read as that call leaves
        ' them.
        SinryoJyokenHani = EditJyokenHani
        SinryoJyokenA = EditJyokenA
        SinryoJyokenB = EditJyokenB
        ReDim SinryoJ1Data(UBound(EditJ1Data))
        ' Assigning one array to another copies the reference, so after this line SinryoJ1Data and
        ' EditJ1Data name the same array object and a later change through either is seen through
        ' the other; the J2 and J3 pairs below behave the same.
        SinryoJ1Data = EditJ1Data
        ReDim SinryoJ2Data(UBound(EditJ2Data))
        SinryoJ2Data = EditJ2Data
        ReDim SinryoJ3Data(UBound(EditJ3Data))
        SinryoJ3Data = EditJ3Data

        '新しいフィルタ検索条件を確定する
        FilterData_Write()
        ' The flag is set after FilterData_Write and before Close, so it is already True by the
        ' time the form closes.
        FilterRunFlag = True

        '処理終了
        Me.Close()

    End Sub

    ''' <summary>
    ''' マスタコード・文字列検索指定切り替えラジオボタンの状態に応じてフォーム上の検索テキストボックス表示を調節する
    ''' </summary>
    ''' <param name="sender">呼び出し元オブジェクト</param>
    ''' <param name="e">イベント変数</param>
    Private Sub rdiGetMasterCode_CheckedChanged(sender As Object, e As EventArgs) Handles rdiGetMasterStr.CheckedChanged, rdiGetMasterCode.CheckedChanged, rdiEditConditions.CheckedChanged

        ' The handler is wired to all three radio buttons, and switching fires CheckedChanged on
        ' both the old and the new button; each call reads the current Checked states, so repeated
        ' calls end in the same layout.
        If rdiGetMasterCode.Checked = True Then
            pnlMasterCode.Visible = True
            pnlMasterStr.Visible = False
            ' With the code panel visible the conditions panel docks to the top, leaving room for
            ' it; when only the string panel or neither panel is shown, it fills the space
            ' instead.
            pnlConditionsEdit.Dock = DockStyle.Top
        ElseIf rdiGetMasterStr.Checked = True Then
            pnlMasterCode.Visible = False
            pnlMasterStr.Visible = True
            pnlConditionsEdit.Dock = DockStyle.Fill
            ' Focus goes to the include text box so the user can type and press Enter to add a
            ' string condition at once.
            txtSinryoStr.Focus()
        Else
            pnlMasterCode.Visible = False
            pnlMasterStr.Visible = False
            pnlConditionsEdit.Dock = DockStyle.Fill
        End If

    End Sub

    ''' <summary>
    ''' 検索リスト上のデータをすべて選択する
    ''' </summary>
    ''' <param name="sender">呼び出し元オブジェクト</param>
    ''' <param name="e">イベント変数</param>
    Private Sub btnSearchListAllSelect_Click(sender As Object, e As EventArgs) Handles btnSearchListAllSelect.Click

        ' An empty list returns at once without moving focus.
        If lsvSearchList.Items.Count = 0 Then Exit Sub

        Dim Inti As Integer 'カウント変数

        For Inti = 0 To lsvSearchList.Items.Count - 1
            lsvSearchList.Items.Item(Inti).Selected = True
        Next Inti
        lsvSearchList.Focus()

    End Sub

    ''' <summary>
    ''' 検索リスト上のデータをすべて解除する
    ''' </summary>
    ''' <param name="sender">呼び出し元オブジェクト</param>
    ''' <param name="e">イベント変数</param>
    Private Sub btnSearchListAllRelease_Click(sender As Object, e As EventArgs) Handles btnSearchListAllRelease.Click

        If lsvSearchList.Items.Count = 0 Then Exit Sub

        ' Deselecting an item removes it from SelectedItems, so index 0 always points at a
        ' still-selected item and the loop ends once the collection is empty.
        Do Until lsvSearchList.SelectedItems.Count < 1
            lsvSearchList.SelectedItems.Item(0).Selected = False
        Loop
        lsvSearchList.Focus()

    End Sub

    ''' <summary>
    ''' 検索リストによる条件追加処理（選択されたデータを条件リストへ追加する）
    ''' </summary>
    ''' <param name="sender">呼び出し元オブジェクト</param>
    ''' <param name="e">イベント変数</param>
    Private Sub btnAddCode_Click(sender As Object, e As EventArgs) Handles btnAddCode.Click

        '条件を設定する項目が選択されているかどうかをチェック
        If lsvSearchList.SelectedItems.Count = 0 Then
            ' Nothing is added and the cursor is left unchanged when no row is selected.
            MsgBox("条件リストへ追加する項目を選択してください。", MsgBoxStyle.OkOnly, "マスターコードで指定")
            Exit Sub
        End If

        ' マウスカーソルを待機中にする
        Me.Cursor = Cursors.WaitCursor

        Dim InstI As Integer 'カウント変数
        Dim InstJ As Integer 'カウント変数
        Dim Bool As Boolean  '既存の条件リスト上にすでに検索項目があればTrueになる
        Dim LVitem As ListViewItem
        Dim Inti As Integer 'カウント変数
        Dim objColumn As ColumnHeader

        '条件追加項目
        For InstI = 0 To lsvSearchList.SelectedItems.Count - 1
            ' Bool is reset for every selected row; it becomes True if column 1 matches any
            ' existing condition row, and the inner loop checks all rows without stopping early.
            Bool = False
            If lsvJyokenList.Items.Count() <> 0 Then
                For InstJ = 0 To lsvJyokenList.Items.Count - 1
                    If lsvSearchList.SelectedItems.Item(InstI).SubItems(1).Text = lsvJyokenList.Items.Item(InstJ).SubItems(1).Text Then
                        Bool = True
                    End If
                Next
            End If
            ' Each new row joins lsvJyokenList before the next selected row is checked, so two
            ' selected rows with the same column-1 text are added only once.
            If Bool = False Then
                LVitem = New ListViewItem(lsvSearchList.SelectedItems.Item(InstI).SubItems(0).Text)
                ' ListViewItemをListViewに追加
                With lsvJyokenList
                    .Items.Add(LVitem)
                    ' The row gets twelve columns: search columns 0 to 3, "一致", "－－", search
                    ' column 4, four empty columns, then search column 5, so search rows need at
                    ' least six columns.
                    LVitem.SubItems.Add(lsvSearchList.SelectedItems.Item(InstI).SubItems(1).Text)
                    LVitem.SubItems.Add(lsvSearchList.SelectedItems.Item(InstI).SubItems(2).Text)
                    LVitem.SubItems.Add(lsvSearchList.SelectedItems.Item(InstI).SubItems(3).Text)
                    LVitem.SubItems.Add("一致")
                    LVitem.SubItems.Add("－－")
                    LVitem.SubItems.Add(lsvSearchList.SelectedItems.Item(InstI).SubItems(4).Text)
                    LVitem.SubItems.Add("")
                    LVitem.SubItems.Add("")
                    LVitem.SubItems.Add("")
                    LVitem.SubItems.Add("")
                    LVitem.SubItems.Add(lsvSearchList.SelectedItems.Item(InstI).SubItems(5).Text)
                End With
            End If
        Next

        ' カラム幅を列ヘッダーサイズにあわせる
        Inti = 0
        For Each objColumn In lsvJyokenList.Columns
            ' A width of -2 tells the ListView to size each column to fit its header and contents.
            objColumn.Width = -2
            Inti = Inti + 1
        Next objColumn

        ' マウスカーソルを通常に戻す
        Me.Cursor = Cursors.Default

    End Sub

    ''' <summary>
    ''' キー入力処理（Enterキー押下時のみ反応）
    ''' </summary>
    ''' <param name="sender">呼び出し元オブジェクト</param>
    ''' <param name="e">イベント変数</param>
    Private Sub txtSinryoStr_KeyPress(sender As Object, e As KeyPressEventArgs) Handles txtSinryoStr.KeyPress

        'Enter入力時にリスト追加処理を呼び出す
        If e.KeyChar = Chr(13) Then
            ' Chr(13) is the carriage return that KeyPress reports for Enter, so pressing Enter in
            ' the text box runs the same add logic as the button.
            btnAddStr.PerformClick()
        End If

    End Sub

    ''' <summary>
    ''' 文字列による条件追加処理（入力された文字列を条件リストへ追加する）
    ''' </summary>
    ''' <param name="sender">呼び出し元オブジェクト</param>
    ''' <param name="e">イベント変数</param>
    Private Sub btnAddStr_Click(sender As Object, e As EventArgs) Handles btnAddStr.Click

        '表示していたデータの前後のスペースを除去し、かつすべて全角に変換
        txtSinryoStr.Text = StrConv(Trim(txtSinryoStr.Text), vbWide)
        Do Until InStr(txtSinryoStr.Text, "　　") < 1
            txtSinryoStr.Text = Replace(txtSinryoStr.Text, "　　", "　")
        Loop
        ' The exclusion text goes through the same trimming, widening and space collapsing, and
        ' both cleaned texts are written back into their boxes.
        txtSinryoStrNot.Text = StrConv(Trim(txtSinryoStrNot.Text), vbWide)
        Do Until InStr(txtSinryoStrNot.Text, "　　") < 1
            txtSinryoStrNot.Text = Replace(txtSinryoStrNot.Text, "　　", "　")
        Loop

        '条件とする文字列が入力されているかどうかをチェック
        If txtSinryoStr.Text = "" Then
            ' Checked after normalizing, so input made only of spaces is trimmed to "" and
            ' rejected here; the exclusion text may stay empty.
            MsgBox("条件リストへ追加する文字列を入力してください。" & vbCrLf & "（含む文字列は必須です）", MsgBoxStyle.OkOnly, "文字列で指定")
            Exit Sub
        End If

        ' マウスカーソルを待機中にする
        Me.Cursor = Cursors.WaitCursor

        Dim InstI As Integer 'カウント変数
        Dim Kubun As String = ""
        Dim strConditions As String  '抽出条件文字列（テキストボックス表示データ）
        Dim Bool As Boolean              '条件リストに同一データがあればTrueになる
        strConditions = txtSinryoStr.Text
        '含まない文字列があれば抽出条件文字列に付加
        If txtSinryoStrNot.Text <> "" Then
            strConditions = strConditions & "　<以後含まない>　" & txtSinryoStrNot.Text
        End If

        '条件追加項目が条件リスト上にすでに存在するか調べる
        Bool = False
        ' Rows added from the code search also carry text in column 3, so they take part in this
        ' comparison as well.
        If lsvJyokenList.Items.Count() <> 0 Then
            For InstI = 0 To lsvJyokenList.Items.Count - 1
                ' The full condition text, including any exclusion part, is compared with the
                ' whole of column 3.
                If strConditions = lsvJyokenList.Items.Item(InstI).SubItems(3).Text Then
                    '全く同一の文字列のデータがリスト上にあればTrueに変更
                    Bool = True
                End If
            Next
        End If

        '条件リストに同一の文字列（Bool = FALSE）が無ければリスト追加実行
        If Bool = False Then
            '区分値を文字列に変換格納
            Select Case cmbSinryoStrSyubetu.Text
                ' If the combo text matches none of these cases, Kubun keeps its initial empty
                ' string and the row is added with an empty first column.
                Case "いずれか"                : Kubun = "－－"
                Case "診療行為"                : Kubun = "診療"
                Case "医薬品"                  : Kubun = "医薬"
                Case "特定器材"                : Kubun = "器材"
                Case "コメント"                : Kubun = "ｺﾒﾝﾄ"
                Case "傷病名"                  : Kubun = "傷病"
                Case "症状詳記"                : Kubun = "詳記"
                Case "診断群分類"              : Kubun = "分類"
            End Select
            'ListViewItemをListViewに追加
            Dim LVitem As New ListViewItem(Kubun)
            With lsvJyokenList
                .Items.Add(LVitem)
                ' Columns 1 and 2, filled from the search list for code rows, stay empty for
                ' string rows; the row still ends with twelve columns so it lines up with rows
                ' added by btnAddCode_Click.
                LVitem.SubItems.Add("")
                LVitem.SubItems.Add("")
                '抽出条件文字列
                LVitem.SubItems.Add(strConditions)
                '完全一致・部分一致文言
                LVitem.SubItems.Add("一致")
                'OR条件文字列
                LVitem.SubItems.Add("－－")
                '残りのカラムの初期化
                LVitem.SubItems.Add("")
                LVitem.SubItems.Add("")
                LVitem.SubItems.Add("")
                LVitem.SubItems.Add("")
                LVitem.SubItems.Add("")
                LVitem.SubItems.Add("")
            End With
        End If

        ' マウスカーソルを通常に戻す
        Me.Cursor = Cursors.Default

    End Sub

    ''' <summary>
    ''' 診療行為の区分指定
    ''' </summary>
    ''' <param name="sender">呼び出し元オブジェクト</param>
    ''' <param name="e">イベント変数</param>
    Private Sub cmbSinryoStrSyubetu_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cmbSinryoStrSyubetu.SelectedIndexChanged

        ' Only the three types in the enabling cases turn the range panel on; any text not listed
        ' here leaves the panel's Enabled state as it was.
        Select Case cmbSinryoStrSyubetu.Text
            Case "いずれか", "医薬品", "コメント", "症状詳記", "診断群分類"
                pnlKubunHani.Enabled = False
            Case "診療行為"
                pnlKubunHani.Enabled = True
            Case "特定器材"
                pnlKubunHani.Enabled = True
            Case "傷病名"
                pnlKubunHani.Enabled = True
        End Select

    End Sub

    ''' <summary>
    ''' ヒントボタン押下処理
    ''' </summary>
    ''' <param name="sender">呼び出し元オブジェクト</param>
    ''' <param name="e">イベント変数</param>
    Private Sub btnHintKubun_Click(sender As Object, e As EventArgs) Handles btnHintKubun.Click

        ' The three kinds covered by this message are the same three that enable pnlKubunHani in
        ' cmbSinryoStrSyubetu_SelectedIndexChanged.
        MsgBox("【区分･ICD-10の範囲指定について】" & vbCrLf & vbCrLf & _
               "傷病名の場合･･･A000～Z999までの範囲で指定します。" & vbCrLf & _
               "　　　　　　   （アルファベットの省略はできません。）" & vbCrLf & vbCrLf & _
               "診療行為の場合･･･A000～N999までの範囲で指定します。" & vbCrLf & _
               "　　　　　　　   （アルファベットの省略はできません。）" & vbCrLf & vbCrLf & _
               "特定器材の場合･･･001～206(令和2年度診療報酬改定時点)までの範囲で指定します。", MsgBoxStyle.OkOnly, "診療内容条件（区分範囲）のヒント")

    End Sub

End Class 'Form_SettingFilter
