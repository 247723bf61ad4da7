''' <summary>
''' Form class that handles its base Load event but adds no behavior there.
''' </summary>
Public Class Form_SettingErrorCheck

    Private Sub Form_SettingErrorCheck_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

    End Sub

End Class
