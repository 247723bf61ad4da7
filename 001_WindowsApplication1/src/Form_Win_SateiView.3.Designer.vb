Partial Class Form_Win_SateiView
    Inherits System.Windows.Forms.Form

End Class
