''' <summary>
''' Shows a fixed table of 31 codes in a list view, one row per code split into a code column and
''' five mark columns. On load the form sets its height, applies the topmost checkbox and fills the
''' list through the show-all button. The check-limit button deletes unchecked rows and shrinks the
''' form to fit, so show-all must run again to bring them back.
''' </summary>
Public Class Form_ViewHutanKubun

    Private Sub Form_ViewHutanKubun_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Me.Height = 728
        ' Syncs TopMost with the checkbox's state at load.
        If chkMostTop.Checked Then
            Me.TopMost = True
        Else
            Me.TopMost = False
        End If
        btnDispAll.PerformClick()
    End Sub

    Private Sub btnClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnClose.Click
        Me.Close()
    End Sub

    Private Sub chkMostTop_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkMostTop.CheckedChanged
        If chkMostTop.Checked Then
            Me.TopMost = True
        Else
            Me.TopMost = False
        End If
    End Sub

    Private Sub btnDispAll_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnDispAll.Click
        Dim strHutanKubunCode() As String = {"１○　　　　", "２○○　　　", "３○　○　　", "４○○○　　", "５　○　　　", _
                            "６　　○　　", "７　○○　　", "９○○○○○", "Ｂ　　　○　", "Ｃ　　　　○", _
                            "Ｅ○　　○　", "Ｇ○　　　○", "Ｈ　○　○　", "Ｉ　○　　○", "Ｊ　　○○　", _
                            "Ｋ　　○　○", "Ｌ　　　○○", "Ｍ○○　○　", "Ｎ○○　　○", "Ｏ○　○○　", _
                            "Ｐ○　○　○", "Ｑ○　　○○", "Ｒ　○○○　", "Ｓ　○○　○", "Ｔ　○　○○", _
                            "Ｕ　　○○○", "Ｖ○○○○　", "Ｗ○○○　○", "Ｘ○○　○○", "Ｙ○　○○○", _
                            "Ｚ　○○○○"}
        Dim cnt As Integer

        lsvHutanKubunList.Items.Clear()
        For cnt = 0 To UBound(strHutanKubunCode)
            ' The item text is empty, so the first column stays blank. Mid is 1-based: character 1
            ' is the code, and characters 2 to 6 each hold ○ or a full-width space.
            Dim lv As ListViewItem = New ListViewItem("")
            With lsvHutanKubunList
                .Items.Add(lv)
                ' 項目を追加
                lv.SubItems.Add(Mid(strHutanKubunCode(cnt), 1, 1))
                lv.SubItems.Add(Mid(strHutanKubunCode(cnt), 2, 1))
                lv.SubItems.Add(Mid(strHutanKubunCode(cnt), 3, 1))
                lv.SubItems.Add(Mid(strHutanKubunCode(cnt), 4, 1))
                lv.SubItems.Add(Mid(strHutanKubunCode(cnt), 5, 1))
                lv.SubItems.Add(Mid(strHutanKubunCode(cnt), 6, 1))
            End With
        Next
        ' Restores the full height for all 31 rows, undoing any shrink from the check-limit
        ' filter.
        Me.Height = 728
    End Sub


    Private Sub btnDispLimitCheck_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnDispLimitCheck.Click
        ' With nothing checked, the list is left as it is instead of being emptied.
        If lsvHutanKubunList.CheckedItems.Count = 0 Then
            MsgBox("リストでチェックされた項目がありません。", , "負担区分ガイド")
            Exit Sub
        End If

        Dim cnt As Integer
        ' Walks backwards so removing an item does not shift the indices of items not yet visited.
        For cnt = lsvHutanKubunList.Items.Count - 1 To 0 Step -1
            If Not lsvHutanKubunList.Items(cnt).Checked Then
                lsvHutanKubunList.Items(cnt).Remove()
            End If
        Next

        ' For example, 3 checked rows give 728 − (31 − 3) × 19 = 196, which is 19 pixels less for
        ' each removed row.
        Me.Height = 728 - (31 - lsvHutanKubunList.Items.Count) * 19

    End Sub
End Class
