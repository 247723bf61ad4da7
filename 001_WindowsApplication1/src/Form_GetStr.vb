''' <summary>
''' Collects a search string and an optional exclusion string from the user and builds one result
''' string in RetGetStr. Load clears RetGetStr and picks the guide text from StrGetMode. The assign
''' button converts both boxes to full-width, collapses repeated full-width spaces, and appends each
''' excluded term tagged with ［≠］ before closing. Cancel closes with RetGetStr empty. Enter and
''' Escape in either box trigger those two buttons.
''' </summary>
Public Class Form_GetStr
    '■「文字列指定」フォーム
    Private Sub Form_GetStr_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        '--------------------------------------------------------------------------------------------------------------------
        StrGetMode = 1  'フォーム起動条件<= 0=>選択１つ  / ≠0 =>選択 有(複数選択)
        RetGetStr = ""
        '--------------------------------------------------------------------------------------------------------------------
        With Me
            Select Case StrGetMode
                Case 0
                    lblGuide2.Text = "（指定できる文字列は、いずれも１つです。）"
                Case 1
                    lblGuide2.Text = "（いずれもスペース区切りで複数指定できます。）"
            End Select
        End With
    End Sub

    Private Sub btnAssine_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAssine.Click
        '■
        With Me
            ' The check runs before conversion, so a box holding only spaces is rejected and
            ' RetGetStr stays empty.
            If Trim(txtSearchStr.Text) = "" Then MsgBox("正しく指定してください。" & vbCrLf & _
                                                        "（空白文字のみでは指定できません。）", , "文字列指定") : Exit Sub
            ' Trim runs first, then vbWide turns inner half-width spaces into full-width ones, so
            ' the later split on a full-width space sees every separator.
            txtSearchStr.Text = StrConv(Trim(txtSearchStr.Text), vbWide)                           '入力文字列：全角化
            txtNotSearchStr.Text = StrConv(Trim(txtNotSearchStr.Text), vbWide)                     '除外文字列：全角化

            ' Each pass halves any run of spaces, so the loop repeats until none is left; for
            ' example, four spaces become two, then one.
            Do Until InStr(txtSearchStr.Text, "　　") < 1                                           '入力文字列に 「全角スペース２連続」があれば
                txtSearchStr.Text = Replace(txtSearchStr.Text, "　　", "　")                        '１つを残して除外
            Loop
            RetGetStr = txtSearchStr.Text                                                           '指定文字列を返り値に設定

            Do Until InStr(txtNotSearchStr.Text, "　　") < 1                                        '除外文字列に 「全角スペース２連続」があれば
                txtNotSearchStr.Text = Replace(txtNotSearchStr.Text, "　　", "　")                  '１つを残して除外
            Loop
            If Not txtNotSearchStr.Text = "" Then                                                   '除外文字列が空白でなければ
                If Not txtNotSearchStr.Text = "" Then                                               '除外文字列が空白でなければ
                    Dim retText() As String : retText = Split(txtNotSearchStr.Text, "　")           '除外文字列－分割
                    For i As Integer = 0 To UBound(retText)                                         '分割数繰り返し
                        RetGetStr += "　［≠］" & retText(i)                                     '返り値追記
                    Next
                End If
            End If
            Me.Close()  '-----< フォームを閉じる >-----
        End With    '------------------------------

    End Sub

    Private Sub btnCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCancel.Click
        '■
        RetGetStr = ""  '返り値から全削除

        ' Closing with RetGetStr cleared leaves the same empty result as a rejected entry.
        Me.Close()  '-----< フォームを閉じる >-----
    End Sub

    ''' <summary>
    ''' Both text boxes share this handler, so Enter or Escape in either one acts like the matching
    ''' button.
    ''' </summary>
    Private Sub txtSearchStr_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtSearchStr.KeyPress, txtNotSearchStr.KeyPress
        '■
        Select Case e.KeyChar
            Case Microsoft.VisualBasic.ChrW(Keys.Enter)                     'エンター
                btnAssine.PerformClick()                                    '「指定」扱い
            Case Microsoft.VisualBasic.ChrW(Keys.Escape)                    'ESC
                btnCancel.PerformClick()                                    '「キャンセル」扱い
        End Select
    End Sub

End Class
