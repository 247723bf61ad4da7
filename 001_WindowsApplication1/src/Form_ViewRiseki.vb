''' <summary>
''' Shows the RisekiMessage value when the form loads, hides lblRiseki only for the fixed text 離席中,
''' and aligns the message by RisekiMessageAlign; btnClose closes the form.
''' </summary>
Public Class Form_ViewRiseki

    Private Sub Form_ViewRiseki_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        Me.lblMessage.Text = RisekiMessage

        If RisekiMessage = "離席中" Then
            Me.lblRiseki.Visible = False
        Else
            Me.lblRiseki.Visible = True
        End If

        ' Codes 1 to 3 mean left, center and right; any other value keeps the label's current
        ' alignment.
        Select Case RisekiMessageAlign
            Case "1"
                Me.lblMessage.TextAlign = ContentAlignment.MiddleLeft
            Case "2"
                Me.lblMessage.TextAlign = ContentAlignment.MiddleCenter
            Case "3"
                Me.lblMessage.TextAlign = ContentAlignment.MiddleRight
        End Select

    End Sub

    Private Sub btnClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnClose.Click
        Me.Close()

    End Sub

End Class
