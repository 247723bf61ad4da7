Public Class Form_ViewTensuDetails
    Inherits System.Windows.Forms.Form
End Class
