<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class Form_SateiHenrei
    Inherits System.Windows.Forms.Form

    'Windows フォーム デザイナーで必要です。

    '//多言語化対応 2013.09.18 Start  start

    '//多言語化対応 2013.09.18 Start  End

End Class
