Partial Class Form_Main
    Inherits System.Windows.Forms.Form

    Public WithEvents pnlRezeptReference As System.Windows.Forms.Panel
    Public WithEvents pnlFilterList As System.Windows.Forms.Panel
    Public WithEvents pnlCommentInput As System.Windows.Forms.Panel
    Public WithEvents pnlSearchHistory As System.Windows.Forms.Panel
    Public WithEvents pnlSchedule As System.Windows.Forms.Panel
    Public WithEvents pnlMessage As System.Windows.Forms.Panel
    Public WithEvents pnlSearchList As System.Windows.Forms.Panel
    Public WithEvents pnlKarteNoList As System.Windows.Forms.Panel
    Public WithEvents pnlSateiHenreiInfo As System.Windows.Forms.Panel
End Class
