' Double-clicking the search list or pressing Enter in it triggers the same handler as clicking
' the add-code button.
Partial Public Class Form_SettingFilter
    Inherits System.Windows.Forms.Form

    Private Sub lsvSearchList_DoubleClick(sender As Object, e As System.EventArgs) Handles lsvSearchList.DoubleClick
        btnAddCode.PerformClick()
    End Sub

    Private Sub lsvSearchList_KeyPress(sender As Object, e As System.Windows.Forms.KeyPressEventArgs) Handles lsvSearchList.KeyPress
        ' Keys.Enter is 13, so ChrW gives the carriage-return character that KeyPress reports for
        ' Enter.
        If e.KeyChar = Microsoft.VisualBasic.ChrW(Keys.Enter) Then
            btnAddCode.PerformClick()
        End If
    End Sub

End Class
