' Handles the search button by validating the filter controls, normalizing their text in place,
' and then rebuilding the two result lists. Checks run in a fixed order: the month range, the two
' checkbox pairs, the four-checkbox group, then the point fields. Any failed check shows a message
' box and returns before the lists are touched, so a rejected search leaves the earlier results on
' screen. Only when every check passes are lsvSateiList and lsvMeisaiList cleared and
' MakeSateiList then MakeMeisaiList called.
Partial Public Class Form_Win_SateiView
    Inherits System.Windows.Forms.Form

    Private Sub Search_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSearch.Click

        ' The month range is checked only when one of these two radio buttons is selected;
        ' otherwise mismatched combo texts pass.
        If rdiInfoSeikyu.Checked = True Or rdiInfoSinryo.Checked = True Then
            ' The texts are compared as strings, not dates, so a start of "202403" against an end
            ' of "202401" is greater and aborts.
            If cmbNengetuSt.Text > cmbNengetuEd.Text Then
                MsgBox("表示範囲を請求年月又は診療年月の年月範囲が正しくありません。", MsgBoxStyle.OkOnly, "検索実行")
                Exit Sub
            End If
        End If

        ' Checking both boxes is rejected; one checked or neither checked both pass.
        If chkSyaho.Checked = True And chkKokuho.Checked = True Then
            MsgBox("社保及び国保のいずれか一方に限定しない場合は、どちらもチェックを外してください。", MsgBoxStyle.OkOnly, "検索実行")
            Exit Sub
        End If

        If chkNyuin.Checked = True And chkGairai.Checked = True Then
            MsgBox("外来及び入院のいずれか一方に限定しない場合は、どちらもチェックを外してください。", MsgBoxStyle.OkOnly, "検索実行")
            Exit Sub
        End If

        ' Only all four checked is rejected; any subset of zero to three passes.
        If chkSateiA.Checked = True And chkSateiB.Checked = True And chkSateiC.Checked = True And chkSateiD.Checked = True Then
            MsgBox("査定事由Ａ～Ｄを限定しない場合は、すべてのチェックを外してください。", MsgBoxStyle.OkOnly, "検索実行")
            Exit Sub
        End If


        ' The cleaned text is written back into the controls, so the user sees it and any later
        ' read of these boxes gets the normalized value.
        txtKarteNo.Text = Trim(txtKarteNo.Text)
        txtName.Text = Trim(txtName.Text)
        ' Wide conversion turns half-width spaces into full-width ones, so the loop below sees
        ' only one kind of space.
        txtSateiItem.Text = StrConv(Trim(txtSateiItem.Text), VbStrConv.Wide)

        While InStr(txtSateiItem.Text, "　　") <> 0
            txtSateiItem.Text = Replace(txtSateiItem.Text, "　　", "　")
        End While


        ' When every point field is blank, validation is skipped entirely.
        If txtTen10.Text <> "" Or txtTen13.Text <> "" Or txtTen14.Text <> "" Or txtTen20.Text <> "" Or txtTen30.Text <> "" Or _
           txtTen40.Text <> "" Or txtTen50.Text <> "" Or txtTen60.Text <> "" Or txtTen70.Text <> "" Or txtTen80.Text <> "" Or _
           txtTen90.Text <> "" Or txtTen97.Text <> "" Or txtTenTotal.Text <> "" Then

            ' The flag collects failures across all thirteen fields, so one message covers any
            ' number of bad entries.
            Dim IsNum As Boolean = True

            If txtTen10.Text <> "" And (IsNumeric(txtTen10.Text) = False) Then
                IsNum = False
            End If
            If txtTen13.Text <> "" And (IsNumeric(txtTen13.Text) = False) Then
                IsNum = False
            End If
            If txtTen14.Text <> "" And (IsNumeric(txtTen14.Text) = False) Then
                IsNum = False
            End If
            If txtTen20.Text <> "" And (IsNumeric(txtTen20.Text) = False) Then
                IsNum = False
            End If
            If txtTen30.Text <> "" And (IsNumeric(txtTen30.Text) = False) Then
                IsNum = False
            End If
            If txtTen40.Text <> "" And (IsNumeric(txtTen40.Text) = False) Then
                IsNum = False
            End If
            If txtTen50.Text <> "" And (IsNumeric(txtTen50.Text) = False) Then
                IsNum = False
            End If
            If txtTen60.Text <> "" And (IsNumeric(txtTen60.Text) = False) Then
                IsNum = False
            End If
            If txtTen70.Text <> "" And (IsNumeric(txtTen70.Text) = False) Then
                IsNum = False
            End If
            If txtTen80.Text <> "" And (IsNumeric(txtTen80.Text) = False) Then
                IsNum = False
            End If
            If txtTen90.Text <> "" And (IsNumeric(txtTen90.Text) = False) Then
                IsNum = False
            End If
            If txtTen97.Text <> "" And (IsNumeric(txtTen97.Text) = False) Then
                IsNum = False
            End If
            If txtTenTotal.Text <> "" And (IsNumeric(txtTenTotal.Text) = False) Then
                IsNum = False
            End If

            If IsNum = False Then
                MsgBox("増減点数等の指定に数値以外が入力されています。", MsgBoxStyle.OkOnly, "検索実行")
                Exit Sub
            End If

        End If

        ' IsNumeric accepts values CInt can still reject: "12.5" rounds to 12, "-30" becomes 30,
        ' and anything outside Int32, or "-2147483648" whose absolute value overflows, throws
        ' here. Fields converted before the failing one keep their rewritten text.
        Try
        If txtTen10.Text <> "" Then
            txtTen10.Text = Math.Abs(CInt(txtTen10.Text))
        End If
        If txtTen13.Text <> "" Then
            txtTen13.Text = Math.Abs(CInt(txtTen13.Text))
        End If
        If txtTen14.Text <> "" Then
            txtTen14.Text = Math.Abs(CInt(txtTen14.Text))
        End If
        If txtTen20.Text <> "" Then
            txtTen20.Text = Math.Abs(CInt(txtTen20.Text))
        End If
        If txtTen30.Text <> "" Then
            txtTen30.Text = Math.Abs(CInt(txtTen30.Text))
        End If
        If txtTen40.Text <> "" Then
            txtTen40.Text = Math.Abs(CInt(txtTen40.Text))
        End If
        If txtTen50.Text <> "" Then
            txtTen50.Text = Math.Abs(CInt(txtTen50.Text))
        End If
        If txtTen60.Text <> "" Then
            txtTen60.Text = Math.Abs(CInt(txtTen60.Text))
        End If
        If txtTen70.Text <> "" Then
            txtTen70.Text = Math.Abs(CInt(txtTen70.Text))
        End If
        If txtTen80.Text <> "" Then
            txtTen80.Text = Math.Abs(CInt(txtTen80.Text))
        End If
        If txtTen90.Text <> "" Then
            txtTen90.Text = Math.Abs(CInt(txtTen90.Text))
        End If
        If txtTen97.Text <> "" Then
            txtTen97.Text = Math.Abs(CInt(txtTen97.Text))
        End If
        If txtTenTotal.Text <> "" Then
            txtTenTotal.Text = Math.Abs(CInt(txtTenTotal.Text))
        End If
        Catch ex As OverflowException
            MsgBox("増減点数等の指定に指定可能な範囲を超える数値が入力されています。", MsgBoxStyle.OkOnly, "検索実行")
            Exit Sub
        End Try


        ' Clearing happens only after all validation and conversion succeed.
        lsvSateiList.Items.Clear()
        lsvMeisaiList.Items.Clear()

        MakeSateiList()
        MakeMeisaiList()

    End Sub
End Class
