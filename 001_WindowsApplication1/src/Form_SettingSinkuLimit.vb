''' <summary>
''' A settings form whose twelve check boxes mirror twelve shared Boolean flags, Sinku1112 through
''' Sinku97, which other code reads. Loading the form and the all-check button set every flag and
''' box to True, and the all-release button sets them all to False. Each box's CheckedChanged
''' handler then copies single clicks into its flag. Closing the form or pressing the redisplay
''' button sets the shared JyuranReDispFlag and NikkeiReDispFlag to True, and a separate box toggles
''' whether the window stays on top.
''' </summary>
Public Class Form_SettingSinkuLimit

    ''' <summary>
    ''' Every load resets all twelve flags to True, so choices made during an earlier opening of
    ''' this form do not survive a reopen.
    ''' </summary>
    Private Sub Form_SettingSinkuLimit_Load(sender As System.Object, e As System.EventArgs) Handles MyBase.Load
        '画面の初期表示、すべてチェックON
        AllCheck()

    End Sub

    Private Sub btnClose_Click(sender As System.Object, e As System.EventArgs) Handles btnClose.Click
        ' Both recalculation flags are set on every close, even when no box was changed.
        NikkeiReDispFlag = True  '再計算フラグON
        JyuranReDispFlag = True  '再計算フラグON
        Me.Close()

    End Sub

    Private Sub btnAllCheck_Click(sender As System.Object, e As System.EventArgs) Handles btnAllCheck.Click

        AllCheck()

    End Sub

    ''' <summary>
    ''' Flags are assigned directly, not only through the boxes, because setting Checked to a value
    ''' it already holds raises no CheckedChanged event. This way each flag ends up True even when
    ''' its box was already checked.
    ''' </summary>
    Private Sub AllCheck()
        '全チェック
        Sinku1112 = True
        Sinku13 = True
        Sinku14 = True
        Sinku20 = True
        Sinku30 = True
        Sinku40 = True
        Sinku50 = True
        Sinku60 = True
        Sinku70 = True
        Sinku80 = True
        Sinku90 = True
        Sinku97 = True

        ' A box whose state actually changes here also fires its handler, which writes the same
        ' True again, so the two blocks agree whatever their order.
        chk1112.Checked = True
        chk13.Checked = True
        chk14.Checked = True
        chk20.Checked = True
        chk30.Checked = True
        chk40.Checked = True
        chk50.Checked = True
        chk60.Checked = True
        chk70.Checked = True
        chk80.Checked = True
        chk90.Checked = True
        chk97.Checked = True

    End Sub

    ''' <summary>
    ''' This is the mirror of AllCheck with False, assigning flags directly for the same reason:
    ''' boxes already cleared raise no event.
    ''' </summary>
    Private Sub btnAllRelease_Click(sender As System.Object, e As System.EventArgs) Handles btnAllRelease.Click
        '全解除

        Sinku1112 = False
        Sinku13 = False
        Sinku14 = False
        Sinku20 = False
        Sinku30 = False
        Sinku40 = False
        Sinku50 = False
        Sinku60 = False
        Sinku70 = False
        Sinku80 = False
        Sinku90 = False
        Sinku97 = False

        chk1112.Checked = False
        chk13.Checked = False
        chk14.Checked = False
        chk20.Checked = False
        chk30.Checked = False
        chk40.Checked = False
        chk50.Checked = False
        chk60.Checked = False
        chk70.Checked = False
        chk80.Checked = False
        chk90.Checked = False
        chk97.Checked = False

    End Sub

    ''' <summary>
    ''' Each of the twelve CheckedChanged handlers copies its own box's state into its matching
    ''' flag, so clicks take effect at once. The handlers differ only in which box and flag they
    ''' link.
    ''' </summary>
    Private Sub chk1112_CheckedChanged(sender As Object, e As System.EventArgs) Handles chk1112.CheckedChanged

        If chk1112.Checked Then
            Sinku1112 = True
        Else
            Sinku1112 = False
        End If

    End Sub

    Private Sub chk13_CheckedChanged(sender As System.Object, e As System.EventArgs) Handles chk13.CheckedChanged
        If chk13.Checked Then
            Sinku13 = True
        Else
            Sinku13 = False

        End If

    End Sub

    Private Sub chk14_CheckedChanged(sender As System.Object, e As System.EventArgs) Handles chk14.CheckedChanged

        If chk14.Checked Then
            Sinku14 = True
        Else
            Sinku14 = False
        End If

    End Sub

    Private Sub chk20_CheckedChanged(sender As System.Object, e As System.EventArgs) Handles chk20.CheckedChanged
        If chk20.Checked Then
            Sinku20 = True
        Else
            Sinku20 = False
        End If

    End Sub

    Private Sub chk30_CheckedChanged(sender As System.Object, e As System.EventArgs) Handles chk30.CheckedChanged
        If chk30.Checked Then
            Sinku30 = True
        Else
            Sinku30 = False
        End If

    End Sub

    Private Sub chk40_CheckedChanged(sender As System.Object, e As System.EventArgs) Handles chk40.CheckedChanged
        If chk40.Checked Then
            Sinku40 = True
        Else
            Sinku40 = False
        End If

    End Sub

    Private Sub chk50_CheckedChanged(sender As System.Object, e As System.EventArgs) Handles chk50.CheckedChanged

        If chk50.Checked Then
            Sinku50 = True
        Else
            Sinku50 = False
        End If

    End Sub

    Private Sub chk60_CheckedChanged(sender As System.Object, e As System.EventArgs) Handles chk60.CheckedChanged
        If chk60.Checked Then
            Sinku60 = True
        Else
            Sinku60 = False
        End If

    End Sub

    Private Sub chk70_CheckedChanged(sender As System.Object, e As System.EventArgs) Handles chk70.CheckedChanged
        If chk70.Checked Then
            Sinku70 = True
        Else
            Sinku70 = False
        End If

    End Sub

    Private Sub chk80_CheckedChanged(sender As System.Object, e As System.EventArgs) Handles chk80.CheckedChanged
        If chk80.Checked Then
            Sinku80 = True
        Else
            Sinku80 = False
        End If

    End Sub

    Private Sub chk90_CheckedChanged(sender As System.Object, e As System.EventArgs) Handles chk90.CheckedChanged


        If chk90.Checked Then
            Sinku90 = True
        Else
            Sinku90 = False
        End If

    End Sub

    Private Sub chk97_CheckedChanged(sender As System.Object, e As System.EventArgs) Handles chk97.CheckedChanged
        If chk97.Checked Then
            Sinku97 = True
        Else
            Sinku97 = False
        End If

    End Sub

    Private Sub btnRezeptReDisp_Click(sender As System.Object, e As System.EventArgs) Handles btnRezeptReDisp.Click
        'レセプト再表示

        Form_Main.RezeptDisp()
        ' Unlike closing, this calls the main form's RezeptDisp first and sets both recalculation
        ' flags only after that call returns.
        JyuranReDispFlag = True  '再計算フラグON
        NikkeiReDispFlag = True  '再計算フラグON

    End Sub

    Private Sub chkTopMost_CheckedChanged(sender As System.Object, e As System.EventArgs) Handles chkTopMost.CheckedChanged
        '常に最前面チェックボックス
        If chkTopMost.Checked Then
            ' This is the form's own TopMost property, so only this settings window is kept above
            ' other windows while the box is checked.
            TopMost = True
        Else
            TopMost = False
        End If

    End Sub
End Class
