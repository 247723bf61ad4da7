' Event handlers for editing two ListViews on this form. lsvTitleList holds one row per title, and
' its second column stores a comma-separated record: the title, then a count in IMode 0, then the
' item list. lsvSelectList shows the items of the one selected title. Selecting a single title
' splits its record into txtCustomizeOptionTitle, nudCustomizeOptionSuu and the shared field
' ListEditOptItems, and then calls EditListMake. The numeric control and the third column of
' lsvSelectList are kept in step through a 〔n〕 suffix, and registering copies every record into
' the array chosen by ListEditProcessCode and then empties the title list.
Partial Public Class Form_SateiHenrei
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Asks for confirmation, then removes every selected row of lsvSelectList. Nothing is removed
    ''' when no row is selected or the answer is No.
    ''' </summary>
    Private Sub btnListDelete_Click(sender As System.Object, e As System.EventArgs) Handles btnListDelete.Click
        Dim R As Integer
        If lsvSelectList.SelectedItems.Count = 0 Then
            MsgBox("削除する項目が選択されていません。", MsgBoxStyle.OkOnly, "項目内容リストから削除")
            Exit Sub
        End If

        R = MsgBox("選択されている " & lsvSelectList.SelectedItems.Count & "件を削除してもよろしいですか？", MsgBoxStyle.YesNo, "項目内容リストから削除")
        If R = MsgBoxResult.No Then Exit Sub
        Me.Cursor = Cursors.WaitCursor

        'ListView のチェックボックスで削除ではなく、Selected=Trueで削除
        Do While lsvSelectList.SelectedItems.Count <> 0
            ' Each Remove shrinks SelectedItems, so index 0 is always the next selected row.
            ' Looping until the count is zero avoids the index shifting that a For loop over
            ' SelectedItems would run into.
            lsvSelectList.SelectedItems.Item(0).Remove()
        Loop
        Me.Cursor = Cursors.Default
        MsgBox("削除しました。", MsgBoxStyle.OkOnly, "項目内容リストから削除")
    End Sub

    ''' <summary>
    ''' The two check boxes mirror each other. Setting the other box raises its CheckedChanged,
    ''' which writes back the same value. CheckedChanged fires only on a real change, so the pair
    ''' settles after one round instead of recursing.
    ''' </summary>
    Private Sub chkSateiHenreiHiCheck_CheckedChanged(sender As Object, e As System.EventArgs) Handles chkSateiHenreiHiCheck.CheckedChanged
        If chkSateiHenreiHiCheck.Checked = True Then
            chkSateiHenreiCheck.Checked = True
        Else
            chkSateiHenreiCheck.Checked = False
        End If
    End Sub

    Private Sub chkSateiHenreiCheck_CheckedChanged(sender As Object, e As System.EventArgs) Handles chkSateiHenreiCheck.CheckedChanged
        If chkSateiHenreiCheck.Checked = True Then
            chkSateiHenreiHiCheck.Checked = True
        Else
            chkSateiHenreiHiCheck.Checked = False
        End If
    End Sub

    Private Sub btnTitleListUp_Click(sender As System.Object, e As System.EventArgs) Handles btnTitleListUp.Click
        '一つ上に
        Dim I As Integer, ListViewItemWk As ListViewItem

        If lsvTitleList.SelectedItems.Count = 0 Then Exit Sub
        If lsvTitleList.Items.Count <= 1 Then Exit Sub

        ' Moves each selected row up one place, scanning from top to bottom. Example: A, B*, C*
        ' becomes B, A, C at I=1. At I=2, A sits above C*, giving B, C, A. A selected block
        ' therefore moves up as a whole, and a selected row already at the top stays put.
        For I = 1 To lsvTitleList.Items.Count - 1
            If lsvTitleList.Items.Item(I - 1).Selected = False And _
             lsvTitleList.Items.Item(I).Selected = True Then
                ListViewItemWk = lsvTitleList.Items.Item(I - 1)
                lsvTitleList.Items.Item(I - 1).Remove()
                lsvTitleList.Items.Insert(I, ListViewItemWk)
            End If
        Next
    End Sub

    Private Sub btnTitleListDown_Click(sender As System.Object, e As System.EventArgs) Handles btnTitleListDown.Click
        '一つ下に
        Dim I As Integer, ListViewItemWk As ListViewItem
        If lsvTitleList.SelectedItems.Count = 0 Then Exit Sub

        If lsvTitleList.Items.Count <= 1 Then Exit Sub
        ' Mirror of the upward move, scanning from bottom to top so that a selected block moves
        ' down together. The unselected row just below a selected one is removed and reinserted at
        ' I, in front of it. A selected row already at the bottom stays put.
        For I = lsvTitleList.Items.Count - 2 To 0 Step -1
            If lsvTitleList.Items.Item(I + 1).Selected = False And _
             lsvTitleList.Items.Item(I).Selected = True Then
                ListViewItemWk = lsvTitleList.Items.Item(I + 1)
                lsvTitleList.Items.Item(I + 1).Remove()
                lsvTitleList.Items.Insert(I, ListViewItemWk)
            End If
        Next
    End Sub

    Private Sub btnTitleListAllSelect_Click(sender As System.Object, e As System.EventArgs) Handles btnTitleListAllSelect.Click
        '全選択
        Dim I As Integer
        If lsvTitleList.Items.Count = 0 Then Exit Sub

        Me.Cursor = Cursors.WaitCursor
        For I = 0 To lsvTitleList.Items.Count - 1
            lsvTitleList.Items.Item(I).Selected = True
        Next
        Me.Cursor = Cursors.Default
    End Sub

    Private Sub btnTitleListAllRelease_Click(sender As System.Object, e As System.EventArgs) Handles btnTitleListAllRelease.Click
        '全解除
        Dim I As Integer
        If lsvTitleList.Items.Count = 0 Then Exit Sub

        Me.Cursor = Cursors.WaitCursor
        For I = 0 To lsvTitleList.Items.Count - 1
            lsvTitleList.Items.Item(I).Selected = False
        Next
        Me.Cursor = Cursors.Default
    End Sub

    ''' <summary>
    ''' Same confirm-and-remove loop as btnListDelete_Click, applied to lsvTitleList.
    ''' </summary>
    Private Sub btnTitleListDelete_Click(sender As System.Object, e As System.EventArgs) Handles btnTitleListDelete.Click
        Dim R As Integer

        If lsvTitleList.SelectedItems.Count = 0 Then
            MsgBox("削除する項目が選択されていません。", MsgBoxStyle.OkOnly, "項目選択リストから削除")
            Exit Sub
        End If

        R = MsgBox("選択されている " & lsvTitleList.SelectedItems.Count & "件を削除してもよろしいですか？", MsgBoxStyle.YesNo, "項目選択リストから削除")
        If R = MsgBoxResult.No Then Exit Sub
        Me.Cursor = Cursors.WaitCursor

        'ListView のチェックボックスで削除ではなく、Selected=Trueで削除
        Do While lsvTitleList.SelectedItems.Count <> 0
            lsvTitleList.SelectedItems.Item(0).Remove()
        Loop
        Me.Cursor = Cursors.Default
        MsgBox("削除しました。", MsgBoxStyle.OkOnly, "項目選択リストから削除")
    End Sub

    Private Sub btnTitleListAdd_Click(sender As System.Object, e As System.EventArgs) Handles btnTitleListAdd.Click
        '新規作成
        '項目 新規作成
        Dim ListViewItemWork As ListViewItem, Kariban As Integer
        Dim OkFlg As Boolean
        OkFlg = True
        Kariban = 0
        ' Looks for a row whose text is already the placeholder 新規タイトル. Only one placeholder row
        ' may exist at a time, so a second Add just shows a message.
        If lsvTitleList.Items.Count <> 0 Then
            Do While Kariban <= lsvTitleList.Items.Count - 1 And OkFlg = True
                If lsvTitleList.Items(Kariban).SubItems(0).Text = "新規タイトル" Then
                    OkFlg = False
                End If
                Kariban = Kariban + 1
            Loop
        End If

        If OkFlg = True Then
            ' The second column holds the record that lsvTitleList_Click reads back. In IMode 0 it
            ' is the title, count 1 and an empty item list. In IMode 1 it is the title and an
            ' empty item list. For any other IMode no second column is added.
            ListViewItemWork = New ListViewItem("新規タイトル")
            lsvTitleList.Items.Add(ListViewItemWork)
            Select Case IMode
                Case 0 '処方A
                    '新規作成として、見出し,1,選択項目リスト　と式で列を作成
                    ListViewItemWork.SubItems.Add("新規タイトル,1,")
                Case 1 '処方B
                    '新規作成として、見出し,選択項目リスト　と式で列を作成
                    ListViewItemWork.SubItems.Add("新規タイトル,")
            End Select
        Else
            MsgBox("すでに新規タイトルが作成されています。" & vbCrLf & "選択して項目内容を編集してください。", MsgBoxStyle.OkOnly, "新規作成")
        End If
    End Sub

    ''' <summary>
    ''' Runs on both Click and SelectedIndexChanged. lsvSelectList is cleared first. With zero
    ''' titles or several titles selected, the edit fields are reset and nothing is loaded.
    ''' </summary>
    Private Sub lsvTitleList_Click(sender As Object, e As System.EventArgs) Handles lsvTitleList.Click, lsvTitleList.SelectedIndexChanged
        ' 表題一覧をクリックされた時
        Dim ListEditArry() As String, I As Integer

        lsvSelectList.Items.Clear()

        If lsvTitleList.SelectedItems.Count <> 1 Then
            txtCustomizeOptionTitle.Text = ""
            lblSelectListEditTitle.Text = ""
            nudCustomizeOptionSuu.Value = 1
            Exit Sub
        End If

        ListEditOptItems = ""

        ' Splits on commas. The item list itself may contain commas, so every element after the
        ' fixed fields is joined back with commas into ListEditOptItems.
        ListEditArry = Split(lsvTitleList.SelectedItems.Item(0).SubItems(1).Text, ",")
        txtCustomizeOptionTitle.Text = ListEditArry(0)
        lblSelectListEditTitle.Text = "編集中：" & ListEditArry(0)

        '処方別で場合分け
        Select Case IMode
            Case 0
                '処方A
                '見出し,1,選択項目リスト　と式で列を作成
                '1要素目は見出し求める必要無し
                nudCustomizeOptionSuu.Value = CInt(ListEditArry(1))
                If Trim(ListEditArry(2)) <> "" Then
                    ListEditOptItems = ListEditArry(2)
                    If UBound(ListEditArry) >= 3 Then
                        For I = 3 To UBound(ListEditArry)
                            ListEditOptItems = ListEditOptItems & "," & ListEditArry(I)
                        Next
                    End If
                End If
            Case 1
                '処方B
                '見出し,選択項目リスト　と式で列を作成
                '処方Bは見出しは使わない
                If Trim(ListEditArry(1)) <> "" Then
                    nudCustomizeOptionSuu.Value = 1
                    ListEditOptItems = ListEditArry(1)
                    If UBound(ListEditArry) >= 2 Then
                        For I = 2 To UBound(ListEditArry)
                            ListEditOptItems = ListEditOptItems & "," & ListEditArry(I)
                        Next
                    End If
                End If
        End Select

        ' EditListMake is called only after ListEditOptItems has been rebuilt, or left empty, for
        ' this title.
        EditListMake()
    End Sub

    ''' <summary>
    ''' Used only in IMode 1, to read a count from third-column text of the form 'name〔n〕'. Example:
    ''' '項目〔3〕' splits into '項目' and '3〕', the 〕 is stripped, and 3 goes into nudCustomizeOptionSuu.
    ''' Text without 〔, or with a non-numeric count, leaves the control unchanged.
    ''' </summary>
    Private Sub lsvSelectList_SelectedIndexChanged(sender As Object, e As System.EventArgs) Handles lsvSelectList.Click, lsvSelectList.SelectedIndexChanged
        'リストをクリックされた時
        Dim ListEditArry() As String
        If IMode <> 1 Then Exit Sub
        If lsvSelectList.SelectedItems.Count <> 1 Then Exit Sub

        ListEditArry = Split(lsvSelectList.SelectedItems.Item(0).SubItems(2).Text, "〔")
        If UBound(ListEditArry) < 1 Then Exit Sub
        ListEditArry(1) = Replace(ListEditArry(1), "〕", "")
        If IsNumeric(ListEditArry(1)) = True Then
            ' If the value differs, this raises nudCustomizeOptionSuu_ValueChanged, which rewrites
            ' the same row with the count it already shows.
            nudCustomizeOptionSuu.Value = CInt(ListEditArry(1))
        End If
    End Sub

    Private Sub btnTitleListSelect_Click(sender As System.Object, e As System.EventArgs) Handles btnTitleListSelect.Click
        '登録
        Dim I As Integer, J As Integer

        ' Registration is refused while any row still carries the placeholder title, so the stored
        ' arrays never receive it.
        If lsvTitleList.Items.Count <> 0 Then
            For J = 0 To lsvTitleList.Items.Count - 1
                If lsvTitleList.Items.Item(J).SubItems(0).Text = "新規タイトル" Then
                    MsgBox("項目選択リストで「新規タイトル」は登録できません。" & vbCrLf & "タイトル名を変更するか、削除してから登録してください。", MsgBoxStyle.OkOnly, "項目選択リスト登録")
                    Exit Sub
                End If
            Next
        End If

        Me.Cursor = Cursors.WaitCursor
        ' Copies each row's record in display order, so the order set with the up and down buttons
        ' is what gets stored. An empty list is stored as a one-element array holding an empty
        ' string, not as a zero-length array.
        If lsvTitleList.Items.Count <> 0 Then
            'ListTitleOptItems作成
            ReDim ListTitleOptItems(lsvTitleList.Items.Count - 1)
            For I = 0 To lsvTitleList.Items.Count - 1
                ListTitleOptItems(I) = lsvTitleList.Items.Item(I).SubItems(1).Text
            Next
        Else
            ReDim ListTitleOptItems(0)
            ListTitleOptItems(0) = ""
        End If

        ' ListEditProcessCode picks which of the seven arrays receives the records and which count
        ' label is updated. The label shows the row count, so an empty list shows 0件 even though
        ' the stored array has one element. For a code not listed nothing is stored, yet the title
        ' list is still cleared below.
        Select Case ListEditProcessCode
            Case "SIHKA001"
                ReDim Edit_SateiHenreiHiOptSIHKA001(UBound(ListTitleOptItems))
                ' Array assignment makes the target refer to the same array as ListTitleOptItems.
                ' The next registration ReDims ListTitleOptItems into a new array, so targets
                ' filled earlier keep their contents.
                Edit_SateiHenreiHiOptSIHKA001 = ListTitleOptItems 'Edit_SateiHenreiHiOptSIHKA001へ入れる
                lblSIHKA001Cnt.Text = lsvTitleList.Items.Count & "件"
            Case "SIHKA002"
                ReDim Edit_SateiHenreiHiOptSIHKA002(UBound(ListTitleOptItems))
                Edit_SateiHenreiHiOptSIHKA002 = ListTitleOptItems 'Edit_SateiHenreiHiOptSIHKA002へ入れる
                lblSIHKA002Cnt.Text = lsvTitleList.Items.Count & "件"
            Case "SIHKA003"
                ReDim Edit_SateiHenreiHiOptSIHKA003(UBound(ListTitleOptItems))
                Edit_SateiHenreiHiOptSIHKA003 = ListTitleOptItems 'Edit_SateiHenreiHiOptSIHKA003へ入れる
                lblSIHKA003Cnt.Text = lsvTitleList.Items.Count & "件"
            Case "SIHKA004"
                ReDim Edit_SateiHenreiHiOptSIHKA004(UBound(ListTitleOptItems))
                Edit_SateiHenreiHiOptSIHKA004 = ListTitleOptItems 'Edit_SateiHenreiHiOptSIHKA004へ入れる
                lblSIHKA004Cnt.Text = lsvTitleList.Items.Count & "件"
            Case "SIHKA005"
                ReDim Edit_SateiHenreiHiOptSIHKA005(UBound(ListTitleOptItems))
                Edit_SateiHenreiHiOptSIHKA005 = ListTitleOptItems 'Edit_SateiHenreiHiOptSIHKA005へ入れる
                lblSIHKA005Cnt.Text = lsvTitleList.Items.Count & "件"
            Case "SIH60001"
                ReDim Edit_SateiHenreiHiOptSIH60001(UBound(ListTitleOptItems))
                Edit_SateiHenreiHiOptSIH60001 = ListTitleOptItems 'Edit_SateiHenreiHiOptSIH60001へ入れる
                lblSIH60001Cnt.Text = lsvTitleList.Items.Count & "件"
            Case "SIH60002"
                ReDim Edit_SateiHenreiHiOptSIH60002(UBound(ListTitleOptItems))
                Edit_SateiHenreiHiOptSIH60002 = ListTitleOptItems 'Edit_SateiHenreiHiOptSIH60002へ入れる
                lblSIH60002Cnt.Text = lsvTitleList.Items.Count & "件"
        End Select
        lblSelectListEditItemTitle.Text = ""
        lsvTitleList.Items.Clear()
        Me.Cursor = Cursors.Default
    End Sub

    ''' <summary>
    ''' Converts half-width characters in the title to full-width when focus leaves the box.
    ''' </summary>
    Private Sub txtCustomizeOptionTitle_Leave(sender As Object, e As System.EventArgs) Handles txtCustomizeOptionTitle.Leave
        '半角を全角へ
        txtCustomizeOptionTitle.Text = StrConv(txtCustomizeOptionTitle.Text, VbStrConv.Wide)
    End Sub

    ''' <summary>
    ''' Writes the count back into the selected lsvSelectList row as a 〔n〕 suffix, replacing any
    ''' text from the first 〔 onward. Example: with value 3, '項目〔2〕' becomes '項目〔3〕', and '項目' also
    ''' becomes '項目〔3〕'. Blank text is left untouched, as are zero or several selected rows.
    ''' </summary>
    Private Sub nudCustomizeOptionSuu_ValueChanged(sender As Object, e As System.EventArgs) Handles nudCustomizeOptionSuu.ValueChanged
        Dim ListEditArry() As String
        If lsvSelectList.SelectedItems.Count <> 1 Then Exit Sub

        If Trim(lsvSelectList.SelectedItems.Item(0).SubItems(2).Text) <> "" Then
            ListEditArry = Split(lsvSelectList.SelectedItems.Item(0).SubItems(2).Text, "〔")
            lsvSelectList.SelectedItems.Item(0).SubItems(2).Text = ListEditArry(0) & "〔" & nudCustomizeOptionSuu.Value & "〕"
        End If
    End Sub
End Class
