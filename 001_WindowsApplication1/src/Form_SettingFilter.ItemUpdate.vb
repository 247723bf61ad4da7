' Applies three editing actions on the filter settings form. It writes the edited detail fields
' back into the single selected row of the condition list, and it trims the name and memo boxes
' and converts them to full-width text when they lose focus. It also rolls the filter data back to
' its backup. A detail update proceeds only when exactly one row is selected, its column 3 text
' equals the label being edited, and the three quantity boxes pass a numeric check. A restore
' replaces Filter_Data with a clone of Filter_Backup, then calls FormInit and FilterListCreate to
' redraw the form.
Partial Public Class Form_SettingFilter
    Inherits System.Windows.Forms.Form

#Region "レセ電フィルタ詳細一覧アイテム更新ボタンクリック"
    Private Sub btnItemUpdate_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnItemUpdate.Click

        ' 詳細表示エリア
        Dim fDetailDataOK As Boolean
        Dim objHeader As ColumnHeader
        Dim iCnt As Integer

        ' 条件リストで１項目だけ選択されている場合
        If lsvJyokenList.SelectedItems.Count = 1 Then

            ' 入力チェック
            txtItemSuu.Text = Trim(txtItemSuu.Text)
            txtItemKai.Text = Trim(txtItemKai.Text)
            txtItemTotalSuu.Text = Trim(txtItemTotalSuu.Text)

            ' Blank boxes count as valid; only non-empty text that IsNumeric rejects clears the
            ' flag, so "" passes while "1a" fails.
            fDetailDataOK = True

            If txtItemSuu.Text <> "" Then
                If Not IsNumeric(txtItemSuu.Text) Then
                    fDetailDataOK = False
                End If
            End If

            If txtItemKai.Text <> "" Then
                If Not IsNumeric(txtItemKai.Text) Then
                    fDetailDataOK = False
                End If
            End If

            If txtItemTotalSuu.Text <> "" Then
                If Not IsNumeric(txtItemTotalSuu.Text) Then
                    fDetailDataOK = False
                End If
            End If

            ' Any failure exits before the row is touched, so the list never holds a half-applied
            ' update.
            If fDetailDataOK = False Then
                MsgBox("編集中の数量、回数・日数、総数のいずれかに入力誤りがあります。", MsgBoxStyle.OkOnly, "条件項目の詳細を更新")
                Exit Sub
            End If

            ' 詳細一覧更新処理

            If lblItemName.Text = lsvJyokenList.SelectedItems(0).SubItems(3).Text Then
                ' Reached only when the label matches the selected row's column 3, which keeps one
                ' item's details from being written onto another row.
                If rdiItemMatch.Checked Then
                    lsvJyokenList.SelectedItems(0).SubItems(4).Text = "一致"
                Else
                    lsvJyokenList.SelectedItems(0).SubItems(4).Text = "不一致"
                End If
                ' Columns 7 to 10 take the quantity, count, total and quantity-condition values as
                ' text, with no conversion.
                lsvJyokenList.SelectedItems(0).SubItems(7).Text = txtItemSuu.Text
                lsvJyokenList.SelectedItems(0).SubItems(8).Text = txtItemKai.Text
                lsvJyokenList.SelectedItems(0).SubItems(9).Text = txtItemTotalSuu.Text
                lsvJyokenList.SelectedItems(0).SubItems(10).Text = CType(cmbItemSuuJyoken.SelectedItem, String)

                ' The combo index maps straight to a category label for column 5. An index of -1
                ' (no selection) or above 12 matches no case and leaves column 5 as it was.
                Select Case cmbItemSinku.SelectedIndex
                    Case 0
                        lsvJyokenList.SelectedItems(0).SubItems(5).Text = "－－"
                    Case 1
                        lsvJyokenList.SelectedItems(0).SubItems(5).Text = "初・再診料"
                    Case 2
                        lsvJyokenList.SelectedItems(0).SubItems(5).Text = "医学管理等"
                    Case 3
                        lsvJyokenList.SelectedItems(0).SubItems(5).Text = "在宅医療"
                    Case 4
                        lsvJyokenList.SelectedItems(0).SubItems(5).Text = "投薬"
                    Case 5
                        lsvJyokenList.SelectedItems(0).SubItems(5).Text = "注射"
                    Case 6
                        lsvJyokenList.SelectedItems(0).SubItems(5).Text = "処置"
                    Case 7
                        lsvJyokenList.SelectedItems(0).SubItems(5).Text = "手術･麻酔"
                    Case 8
                        lsvJyokenList.SelectedItems(0).SubItems(5).Text = "検査"
                    Case 9
                        lsvJyokenList.SelectedItems(0).SubItems(5).Text = "画像診断"
                    Case 10
                        lsvJyokenList.SelectedItems(0).SubItems(5).Text = "その他"
                    Case 11
                        lsvJyokenList.SelectedItems(0).SubItems(5).Text = "入院料等"
                    Case 12
                        lsvJyokenList.SelectedItems(0).SubItems(5).Text = "食事・生活"
                End Select

                iCnt = 0
                For Each objHeader In lsvJyokenList.Columns
                    ' A width of -2 makes each column size itself to fit both its header and its
                    ' contents after the new values are written.
                    objHeader.Width = -2
                    iCnt = iCnt + 1
                Next objHeader

                lsvJyokenList.Focus()


            Else

                MsgBox("条件リストで選択されている項目と編集中項目の名称が一致しないため、更新できませんでした。", MsgBoxStyle.OkOnly, "条件項目の詳細を更新")

            End If

        Else

            MsgBox("条件の詳細は、条件リストから１つ選択し、編集した後に更新してください。", MsgBoxStyle.OkOnly, "条件項目の詳細を更新")

        End If

    End Sub
#End Region

#Region "レセ電フィルタ基本情報フィルタ名称テキストボックスのロストフォーカス"
    Private Sub txtFilterName_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtFilterName.LostFocus

        ' The text is trimmed and then converted to wide characters, so " ab1 " becomes "ａｂ１".
        txtFilterName.Text = StrConv(Trim(txtFilterName.Text), VbStrConv.Wide)

    End Sub
#End Region

#Region "レセ電フィルタ基本情報フィルタの用途・メモテキストボックスのロストフォーカス"
    Private Sub txtFilterMemo_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtFilterMemo.LostFocus

        ' Uses the same trim-then-widen normalisation as the filter name box.
        txtFilterMemo.Text = StrConv(Trim(txtFilterMemo.Text), VbStrConv.Wide)

    End Sub
#End Region

#Region "レセ電フィルタ新規登録・更新登録内容取消ボタンクリック"
    Private Sub btnFilterDataRestore_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnFilterDataRestore.Click

        ' 今回入力したデータを破棄して更新前の状態に戻すか確認する
        If MsgBox("新規登録や更新登録したフィルタ登録内容を取り消し、以前の状態に戻してもよろしいですか？" & vbCrLf & _
                  "（編集中の内容もクリアされます）", MsgBoxStyle.YesNo, "フィルタ登録・更新内容取り消し") = MsgBoxResult.No Then
            ' Answering No leaves both the data and the form unchanged.
            Exit Sub
        End If

        ' バックアップからフィルタデータを復元する
        Me.Cursor = Cursors.WaitCursor
        ' The assignment on the next line replaces this array. Array Clone makes a new shallow
        ' copy, so later resizing or element assignment in Filter_Data does not alter
        ' Filter_Backup itself.
        ReDim Filter_Data(UBound(Filter_Backup))
        Filter_Data = Filter_Backup.Clone()
        ' The form is reset first, and then the list is rebuilt from the restored Filter_Data.
        Call FormInit()
        Call FilterListCreate()
        Me.Cursor = Cursors.Default

        MsgBox("フィルタ登録内容を元に戻しました。", MsgBoxStyle.OkOnly, "フィルタ登録・更新内容取り消し")

    End Sub
#End Region
End Class
