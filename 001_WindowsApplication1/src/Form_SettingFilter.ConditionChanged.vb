' Keeps each filter group's caption label in step with its inputs, and validates the filter
' settings before they are used. Every change handler re-reads all inputs of its group. It paints
' the group's label KihonSelectColor when any input holds a value and KihonDefaultColor when none
' does, so the labels show which groups constrain the filter. The three receipt-category boxes
' also normalise their own input and move focus on. FilterCheck runs its validations in a fixed
' order, shows a message box for the first failure and returns False, and it rewrites several text
' boxes in place along the way.
Partial Public Class Form_SettingFilter
    Inherits System.Windows.Forms.Form


    ''' <summary>
    ''' Any non-empty text, even spaces alone, counts as a set condition here; trimming happens only
    ''' later in FilterCheck.
    ''' </summary>
    Private Sub txtHokenjyaNo_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtHokenjyaNo.TextChanged
        If (txtHokenjyaNo.Text <> "") Then
            lblHokenjya.BackColor = KihonSelectColor
        Else
            lblHokenjya.BackColor = KihonDefaultColor
        End If
    End Sub

    ''' <summary>
    ''' All four checkboxes share this handler, so the result depends on their combined state rather
    ''' than on which one raised the event; both caption labels of the group are painted together.
    ''' </summary>
    Private Sub chkKyuWari_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkKyuWari0.CheckedChanged, chkKyuWari7.CheckedChanged, chkKyuWari8.CheckedChanged, chkKyuWari9.CheckedChanged
        If (chkKyuWari7.Checked = True) Or _
            (chkKyuWari8.Checked = True) Or _
            (chkKyuWari9.Checked = True) Or _
            (chkKyuWari0.Checked = True) Then
            lblKyuWari1.BackColor = KihonSelectColor
            lblKyuWari2.BackColor = KihonSelectColor
        Else
            lblKyuWari1.BackColor = KihonDefaultColor
            lblKyuWari2.BackColor = KihonDefaultColor
        End If
    End Sub

    ''' <summary>
    ''' Same any-of rule over the four checkboxes; unchecking the last one returns the label to the
    ''' default color.
    ''' </summary>
    Private Sub chkHutan_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkHutan1.CheckedChanged, chkHutan2.CheckedChanged, chkHutan3.CheckedChanged, chkHutan4.CheckedChanged
        If (chkHutan1.Checked = True) Or _
            (chkHutan2.Checked = True) Or _
            (chkHutan3.Checked = True) Or _
            (chkHutan4.Checked = True) Then
            lblHutan.BackColor = KihonSelectColor
        Else
            lblHutan.BackColor = KihonDefaultColor
        End If
    End Sub

    ''' <summary>
    ''' The eight checkboxes act as one group, and the label stays highlighted while at least one of
    ''' them is checked.
    ''' </summary>
    Private Sub chkRezeptKubun_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles _
        chkRezeptKubun12.CheckedChanged, _
        chkRezeptKubun34.CheckedChanged, _
        chkRezeptKubun56.CheckedChanged, _
        chkRezeptKubun78.CheckedChanged, _
        chkRezeptKubun90.CheckedChanged, chkRezeptKubunB1.CheckedChanged, chkRezeptKubunB2.CheckedChanged, chkRezeptKubunB3.CheckedChanged
        If (chkRezeptKubun12.Checked = True) Or _
            (chkRezeptKubun34.Checked = True) Or _
            (chkRezeptKubun56.Checked = True) Or _
            (chkRezeptKubun78.Checked = True) Or _
            (chkRezeptKubun90.Checked = True) Or _
        (chkRezeptKubunB1.Checked = True) Or _
            (chkRezeptKubunB2.Checked = True) Or _
            (chkRezeptKubunB3.Checked = True) Then
            lblRezeptKubunSelect.BackColor = KihonSelectColor
        Else
            lblRezeptKubunSelect.BackColor = KihonDefaultColor
        End If
    End Sub

    Private Sub txtKigouStr_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtKigouStr.TextChanged
        If (txtKigouStr.Text <> "") Then
            lblKigou.BackColor = KihonSelectColor
        Else
            lblKigou.BackColor = KihonDefaultColor
        End If
    End Sub

    ''' <summary>
    ''' The three public-expense number boxes share one label, which is highlighted if any box has
    ''' text, whichever box changed.
    ''' </summary>
    Private Sub txtKouhi1_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtKouhi1.TextChanged _
                        , txtKouhi2.TextChanged, txtKouhi3.TextChanged
        If (txtKouhi1.Text <> "") Or _
                (txtKouhi2.Text <> "") Or _
                (txtKouhi3.Text <> "") Then
            lblKouhi.BackColor = KihonSelectColor
        Else
            lblKouhi.BackColor = KihonDefaultColor
        End If
    End Sub

    ''' <summary>
    ''' Either of the two options counts as a selection for this group.
    ''' </summary>
    Private Sub chkSyoki_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkSyoki.CheckedChanged, chkSyokiNone.CheckedChanged
        If (chkSyoki.Checked = True) Or _
                (chkSyokiNone.Checked = True) Then
            lblSyoki.BackColor = KihonSelectColor
        Else
            lblSyoki.BackColor = KihonDefaultColor
        End If
    End Sub

    ''' <summary>
    ''' ItemCheck is raised before the item's state changes, so CheckedItems still holds the old
    ''' count, and the count is adjusted by the pending new value. For example, one item checked and
    ''' being unchecked gives 1 - 1 = 0, so the label returns to the default color.
    ''' </summary>
    Private Sub lsvTokki_ItemCheck(ByVal sender As Object, ByVal e As System.Windows.Forms.ItemCheckEventArgs) Handles lsvTokki.ItemCheck
        Dim ii As Integer
        ii = lsvTokki.CheckedItems.Count
        ' Any new value other than Unchecked, including Indeterminate, is counted as an added
        ' check.
        If e.NewValue = CheckState.Unchecked Then
            ii = ii - 1
        Else
            ii = ii + 1
        End If
        If (ii <> 0) Then
            lblTokki.BackColor = KihonSelectColor
        Else
            lblTokki.BackColor = KihonDefaultColor
        End If
    End Sub

    ''' <summary>
    ''' Same before-the-change count correction as lsvTokki, applied to this list.
    ''' </summary>
    Private Sub lsvJiyuu_ItemCheck(ByVal sender As Object, ByVal e As System.Windows.Forms.ItemCheckEventArgs) Handles lsvJiyuu.ItemCheck
        Dim ii As Integer
        ii = lsvJiyuu.CheckedItems.Count
        If e.NewValue = CheckState.Unchecked Then
            ii = ii - 1
        Else
            ii = ii + 1
        End If
        If (ii <> 0) Then
            lblJiyuu.BackColor = KihonSelectColor
        Else
            lblJiyuu.BackColor = KihonDefaultColor
        End If
    End Sub

    ''' <summary>
    ''' The corrected count, not CheckedItems alone, decides the label color.
    ''' </summary>
    Private Sub lsvGenmen_ItemCheck(ByVal sender As Object, ByVal e As System.Windows.Forms.ItemCheckEventArgs) Handles lsvGenmen.ItemCheck
        Dim ii As Integer
        ii = lsvGenmen.CheckedItems.Count
        If e.NewValue = CheckState.Unchecked Then
            ii = ii - 1
        Else
            ii = ii + 1
        End If
        If (ii <> 0) Then
            lblGenmen.BackColor = KihonSelectColor
        Else
            lblGenmen.BackColor = KihonDefaultColor
        End If
    End Sub

    ''' <summary>
    ''' Same correction; without it the label would lag one click behind the list.
    ''' </summary>
    Private Sub lsvKanjyaStatus_ItemCheck(ByVal sender As Object, ByVal e As System.Windows.Forms.ItemCheckEventArgs) Handles lsvKanjyaStatus.ItemCheck
        Dim ii As Integer
        ii = lsvKanjyaStatus.CheckedItems.Count
        If e.NewValue = CheckState.Unchecked Then
            ii = ii - 1
        Else
            ii = ii + 1
        End If
        If (ii <> 0) Then
            lblKanjyaStatus.BackColor = KihonSelectColor
        Else
            lblKanjyaStatus.BackColor = KihonDefaultColor
        End If
    End Sub

    Private Sub chkClerkComment_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)
        If (chkCommentClerk.Checked = True) Or _
            (chkCommentDr.Checked = True) Then
            lblCheckClark.BackColor = KihonSelectColor
        Else
            lblCheckClark.BackColor = KihonDefaultColor
        End If
    End Sub

    ''' <summary>
    ''' Besides the label, chkKaSelectMain is enabled only while at least one item will be checked
    ''' after this change. It is disabled when the last item is unchecked.
    ''' </summary>
    Private Sub lsvKaSelectKa_ItemCheck(ByVal sender As Object, ByVal e As System.Windows.Forms.ItemCheckEventArgs) Handles lsvKaSelectKa.ItemCheck
        Dim ii As Integer
        ii = lsvKaSelectKa.CheckedItems.Count
        If e.NewValue = CheckState.Unchecked Then
            ii = ii - 1
        Else
            ii = ii + 1
        End If
        If (ii <> 0) Then
            lblKa.BackColor = KihonSelectColor
            chkKaSelectMain.Enabled = True
        Else
            lblKa.BackColor = KihonDefaultColor
            chkKaSelectMain.Enabled = False
        End If
    End Sub

    ''' <summary>
    ''' One of three receipt-category boxes that share the same steps and the same label.
    ''' </summary>
    Private Sub txtRezeptKubun2_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtRezeptKubun2.TextChanged
        ' A numeric entry that differs from its narrow form is rewritten narrow. Assigning Text
        ' raises this handler again, and on that second pass the text already matches its narrow
        ' form, so focus moves on.
        If (IsNumeric(txtRezeptKubun2.Text) = True) Then
            If txtRezeptKubun2.Text <> StrConv(txtRezeptKubun2.Text, vbNarrow) Then
                txtRezeptKubun2.Text = StrConv(txtRezeptKubun2.Text, vbNarrow)
            Else
                ' Focus advances to the next control in tab order as soon as an accepted numeric
                ' entry is present, so further typing goes to the next control.
                Me.ProcessTabKey(True)
            End If
        Else
            ' Non-numeric input is discarded rather than corrected, and the assignment raises this
            ' handler again with empty text.
            txtRezeptKubun2.Text = ""
            Beep()
        End If
        ' The label reflects all three boxes, so clearing one box keeps it highlighted while
        ' another still has text.
        If (txtRezeptKubun2.Text <> "") Or _
            (txtRezeptKubun3.Text <> "") Or _
            (txtRezeptKubun4.Text <> "") Then
            lblRezeptKubun.BackColor = KihonSelectColor
        Else
            lblRezeptKubun.BackColor = KihonDefaultColor
        End If
    End Sub

    ''' <summary>
    ''' Same normalise, advance or clear steps as txtRezeptKubun2, applied to the middle box.
    ''' </summary>
    Private Sub txtRezeptKubun3_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtRezeptKubun3.TextChanged
        If (IsNumeric(txtRezeptKubun3.Text) = True) Then
            If txtRezeptKubun3.Text <> StrConv(txtRezeptKubun3.Text, vbNarrow) Then
                txtRezeptKubun3.Text = StrConv(txtRezeptKubun3.Text, vbNarrow)
            Else
                Me.ProcessTabKey(True)
            End If
        Else
            txtRezeptKubun3.Text = ""
            Beep()
        End If
        If (txtRezeptKubun2.Text <> "") Or _
            (txtRezeptKubun3.Text <> "") Or _
            (txtRezeptKubun4.Text <> "") Then
            lblRezeptKubun.BackColor = KihonSelectColor
        Else
            lblRezeptKubun.BackColor = KihonDefaultColor
        End If
    End Sub

    ''' <summary>
    ''' Same steps for the last box; the shared label check runs at the end of each pass.
    ''' </summary>
    Private Sub txtRezeptKubun4_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtRezeptKubun4.TextChanged
        If (IsNumeric(txtRezeptKubun4.Text) = True) Then
            If txtRezeptKubun4.Text <> StrConv(txtRezeptKubun4.Text, vbNarrow) Then
                txtRezeptKubun4.Text = StrConv(txtRezeptKubun4.Text, vbNarrow)
            Else
                Me.ProcessTabKey(True)
            End If
        Else
            txtRezeptKubun4.Text = ""
            Beep()
        End If
        If (txtRezeptKubun2.Text <> "") Or _
            (txtRezeptKubun3.Text <> "") Or _
            (txtRezeptKubun4.Text <> "") Then
            lblRezeptKubun.BackColor = KihonSelectColor
        Else
            lblRezeptKubun.BackColor = KihonDefaultColor
        End If
    End Sub

    Private Sub chkNyuinKubun_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkNyuinKubun1.CheckedChanged, chkNyuinKubun2.CheckedChanged, chkNyuinKubun3.CheckedChanged
        If (chkNyuinKubun1.Checked = True) Or _
            (chkNyuinKubun2.Checked = True) Or _
            (chkNyuinKubun3.Checked = True) Then
            lblNyuinKubun.BackColor = KihonSelectColor
        Else
            lblNyuinKubun.BackColor = KihonDefaultColor
        End If
    End Sub

    ''' <summary>
    ''' lblCheckClark is lit when any of the four clerk check states is chosen.
    ''' </summary>
    Private Sub chkCheckClark_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkCheckClark0.CheckedChanged, chkCheckClark1.CheckedChanged, chkCheckClark2.CheckedChanged, chkCheckClark3.CheckedChanged
        If (chkCheckClark0.Checked = True) Or _
                (chkCheckClark1.Checked = True) Or _
                (chkCheckClark2.Checked = True) Or _
                (chkCheckClark3.Checked = True) Then
            lblCheckClark.BackColor = KihonSelectColor
        Else
            lblCheckClark.BackColor = KihonDefaultColor
        End If
    End Sub

    ''' <summary>
    ''' Three options, with the same any-of rule.
    ''' </summary>
    Private Sub chkCheckDr_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkCheckDr0.CheckedChanged, chkCheckDr1.CheckedChanged, chkCheckDr2.CheckedChanged
        If (chkCheckDr0.Checked = True) Or _
            (chkCheckDr1.Checked = True) Or _
            (chkCheckDr2.Checked = True) Then
            lblCheckDr.BackColor = KihonSelectColor
        Else
            lblCheckDr.BackColor = KihonDefaultColor
        End If
    End Sub

    ''' <summary>
    ''' Either comment source being selected marks the comment group as set.
    ''' </summary>
    Private Sub chkComment_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkCommentClerk.CheckedChanged, chkCommentDr.CheckedChanged
        If (chkCommentClerk.Checked = True) Or _
        (chkCommentDr.Checked = True) Then
            lblComment.BackColor = KihonSelectColor
        Else
            lblComment.BackColor = KihonDefaultColor
        End If
    End Sub

    ''' <summary>
    ''' This group has a single checkbox, so the label simply mirrors its state.
    ''' </summary>
    Private Sub chkCheckSystem_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkCheckSystem.CheckedChanged
        If (chkCheckSystem.Checked = True) Then
            lblCheckSystem.BackColor = KihonSelectColor
        Else
            lblCheckSystem.BackColor = KihonDefaultColor
        End If
    End Sub


    ''' <summary>
    ''' Returns True only when every check passes. The checks run top to bottom and stop at the
    ''' first failure after showing a message box. Text boxes are trimmed and converted in place as
    ''' they are reached, so a failed call can still have rewritten earlier fields.
    ''' </summary>
    Private Function FilterCheck()
        '入力エラーのチェック
        'フィルタ設定のオプション全てが未選択の場合
        If Not chkTargetNenGetu1.Checked And _
                Not chkTargetNenGetu2.Checked And _
                Not chkTargetNenGetu3.Checked Then
            ' At least one of the three billing kinds must be checked.
            MsgBox("フィルタ対象の指定に誤りがあります。" & vbCrLf & _
                    "通常請求、月遅れ請求、返戻再請求が選択されていません。", , "フィルタ設定")
            Return (False)

        ElseIf Not chkNyuGaiGairai.Checked And _
                Not chkNyuGaiNyuin.Checked Then
            MsgBox("外来・入院対象の指定に誤りがあります。" & vbCrLf & _
                    "外来、入院が選択されていません。", , "フィルタ設定")
            Return (False)
        ElseIf chkNyuGaiNyuin.Checked = True And _
                        Not chkNyuGaiIka.Checked And _
                        Not chkNyuGaiDPC.Checked And _
                        Not chkNyuGaiSoukatuDPC.Checked Then
            ' Inpatient needs one of the three inpatient kinds; when only outpatient is checked,
            ' the kinds are not examined.
            MsgBox("外来・入院対象の指定に誤りがあります。" & vbCrLf & _
                    "入院の種別が選択されていません。", , "フィルタ設定")
            Return (False)
        ElseIf nudOldSt.Value > nudOldEd.Value Then
            MsgBox("年齢範囲の指定に誤りがあります。", , "フィルタ設定")
            Return (False)
        Else
            ' The trimmed text is written back to the boxes before testing, so surrounding spaces
            ' never cause a rejection.
            txtKarteNoSt.Text = Trim(txtKarteNoSt.Text)
            txtKarteNoEd.Text = Trim(txtKarteNoEd.Text)
            If txtKarteNoSt.Text <> "" And txtKarteNoEd.Text <> "" Then
                ' Both ends must be numeric and contain no decimal point; for example, "12.0" is
                ' rejected even though IsNumeric accepts it.
                If Not IsNumeric(txtKarteNoSt.Text) Or Not IsNumeric(txtKarteNoEd.Text) Or _
                    InStr(txtKarteNoSt.Text, ".") >= 1 Or InStr(txtKarteNoEd.Text, ".") >= 1 Then
                    MsgBox("カルテ番号範囲に数値（整数）以外が指定されています。", , "フィルタ設定")
                    Return (False)
                ElseIf CDbl(txtKarteNoSt.Text) > CDbl(txtKarteNoEd.Text) Then
                    MsgBox("カルテ番号範囲の指定に誤りがあります。", , "フィルタ設定")
                    Return (False)
                End If
            ElseIf txtKarteNoSt.Text <> "" Or txtKarteNoEd.Text <> "" Then
                MsgBox("カルテ番号範囲の指定に誤りがあります。" & vbCrLf & _
                    "指定は抽出するカルテ番号の最小値～最大値で指定してください。", , "フィルタ設定")
                Return (False)
            End If
            '各保険範囲が数字のみかのチェックは略
            If nudTensuSt.Value > nudTensuEd.Value Then
                MsgBox("点数範囲の指定に誤りがあります。", , "フィルタ設定")
                Return (False)
            Else
                ' The text is converted to narrow characters before IsNumeric, so the stored value
                ' is the narrow form.
                txtHokenjyaNo.Text = StrConv(Trim(txtHokenjyaNo.Text), vbNarrow)
                If txtHokenjyaNo.Text <> "" Then
                    If Not IsNumeric(txtHokenjyaNo.Text) Then
                        MsgBox("保険者番号に数値以外が指定されています。", , "フィルタ設定")
                        Return (False)
                    End If
                End If
                ' The symbol text is trimmed and widened but not validated further.
                txtKigouStr.Text = StrConv(Trim(txtKigouStr.Text), vbWide)

                ' All three numbers are narrowed before the order, digit and length checks below.
                txtKouhi1.Text = StrConv(Trim(txtKouhi1.Text), vbNarrow)
                txtKouhi2.Text = StrConv(Trim(txtKouhi2.Text), vbNarrow)
                txtKouhi3.Text = StrConv(Trim(txtKouhi3.Text), vbNarrow)
                If txtKouhi1.Text <> "" Or txtKouhi2.Text <> "" Or txtKouhi3.Text <> "" Then
                    '順序のチェック
                    If txtKouhi1.Text = "" And (txtKouhi2.Text <> "" Or txtKouhi3.Text <> "") Then
                        ' Numbers must be filled from the first box onward with no gaps. A value
                        ' in box 2 or 3 with box 1 empty is rejected, as is a value in box 3 with
                        ' box 2 empty.
                        MsgBox("公費負担者番号の指定（順序）に誤りがあります。", , "フィルタ設定")
                        Return (False)
                    ElseIf txtKouhi2.Text = "" And txtKouhi3.Text <> "" Then
                        MsgBox("公費負担者番号の指定（順序）に誤りがあります。", , "フィルタ設定")
                        Return (False)
                    End If
                    ' Each filled box must be numeric on its own.
                    If txtKouhi1.Text <> "" Then
                        If Not IsNumeric(txtKouhi1.Text) Then
                            MsgBox("公費負担者番号の指定に数字以外の文字が含まれています。", , "フィルタ設定")
                            Return (False)
                        End If
                    End If
                    If txtKouhi2.Text <> "" Then
                        If Not IsNumeric(txtKouhi2.Text) Then
                            MsgBox("公費負担者番号の指定に数字以外の文字が含まれています。", , "フィルタ設定")
                            Return (False)
                        End If
                    End If
                    If txtKouhi3.Text <> "" Then
                        If Not IsNumeric(txtKouhi3.Text) Then
                            MsgBox("公費負担者番号の指定に数字以外の文字が含まれています。", , "フィルタ設定")
                            Return (False)
                        End If
                    End If
                    ' Ret records whether the digit counts are consistent; it starts True and is
                    ' cleared by any mismatch.
                    Dim Ret As Boolean
                    Ret = True
                    ' The first number fixes the required length, 2 or 8, and every further filled
                    ' box must match it. For example, "12" then "12345678" fails, while "12" then
                    ' "34" passes. Box 3 is reached only when box 2 is filled, which the order
                    ' check above already guarantees.
                    If Len(txtKouhi1.Text) = 2 Then
                        If txtKouhi2.Text <> "" Then
                            If Not Len(txtKouhi2.Text) = 2 Then
                                Ret = False
                            ElseIf txtKouhi3.Text <> "" Then
                                If Not Len(txtKouhi3.Text) = 2 Then
                                    Ret = False
                                End If
                            End If
                        End If
                    ElseIf Len(txtKouhi1.Text) = 8 Then
                        If txtKouhi2.Text <> "" Then
                            If Not Len(txtKouhi2.Text) = 8 Then
                                Ret = False
                            ElseIf txtKouhi3.Text <> "" Then
                                If Not Len(txtKouhi3.Text) = 8 Then
                                    Ret = False
                                End If
                            End If
                        End If
                    Else
                        ' A first number of any other length, such as 3 digits, fails even when it
                        ' is the only one entered.
                        Ret = False
                    End If
                    If Ret = False Then
                        MsgBox("公費負担者番号の桁数に誤りがあります。" & vbCrLf & _
                                "複数指定する場合は、２桁又は８桁で統一する必要があります、", , "フィルタ設定")
                        Return (False)
                    End If
                End If
                ' Reached only after every check above has passed.
                Return (True)
            End If
        End If
    End Function

End Class
