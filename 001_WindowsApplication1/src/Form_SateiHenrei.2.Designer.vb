Partial Class Form_SateiHenrei
    Inherits System.Windows.Forms.Form

End Class
