' Main-form handlers: a button, also reached from a menu, runs a settings dialog and then a result
' dialog if RisekiMessage holds text afterwards; other handlers clear the list selection and open
' a viewer.
Option Strict Off
Option Explicit On




Partial Public Class Form_Main
	Inherits System.Windows.Forms.Form

#Region "ダイレクトスケジュールリスト"
	
#Region "ダイレクトスケジュールダブルクリック"
	
	
#End Region
	
#Region "ダイレクトスケジュールドラッグ"
	
	
#End Region
	
#End Region
	
#Region "機種変用"
	
#Region "起動時復元"
	
	
#End Region
	
#End Region


    Private Sub Riseki_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnRiseki.Click

        ' Cleared first so that text left from an earlier run cannot open the result view.
        RisekiMessage = ""

        Dim form As New Form_SettingRiseki

        form.ShowDialog()
        form.Dispose()     '閉じたダイアログは破棄する（残すと終了時に Mono のファイナライザーが落ちる）

        If RisekiMessage <> "" Then

            Dim frm As New Form_ViewRiseki
            frm.ShowDialog()
            frm.Dispose()
        End If
    End Sub

    Private Sub ToolRiseki_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuToolRiseki.Click


        ' PerformClick does nothing while the button is disabled or hidden, so the menu item
        ' follows the button's state.
        btnRiseki.PerformClick()

    End Sub

    Private Sub ScheduleList_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles lsvScheduleList.LostFocus
        If lsvScheduleList.SelectedItems.Count >= 1 Then
            ' Only the first selected item is unselected.
            lsvScheduleList.SelectedItems(0).Selected = False  '選択状態を解除する
        End If
        
    End Sub


    Private Sub ViewRezeptCode_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles mnuViewRezeptCode.Click

        Dim Form As New Form_ViewRezeptCode
        ' Shown modeless and not disposed here, unlike the dialogs above.
        Form.Show()

    End Sub
End Class
