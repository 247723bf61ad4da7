<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class Form_SettingFilter
    Inherits System.Windows.Forms.Form

    'Windows フォーム デザイナーで必要です。
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' Friend makes each of these controls reachable from any code in the same assembly, and
    ''' WithEvents lets methods with a matching Handles clause receive the control's events, such as
    ''' Click.
    ''' </summary>
    Friend WithEvents btnFilterDataRestore As System.Windows.Forms.Button
    Friend WithEvents chkFilterReference As System.Windows.Forms.CheckBox
    ''' <summary>
    ''' Handles-bound handlers follow a WithEvents field rather than the control object, so
    ''' assigning a new Button here detaches them from the old one and attaches them to the new one.
    ''' </summary>
    Friend WithEvents btnClear2 As System.Windows.Forms.Button
    Friend WithEvents pnlKubunHani As System.Windows.Forms.Panel
    Friend WithEvents btnAddKubun As System.Windows.Forms.Button
    Friend WithEvents Label39 As System.Windows.Forms.Label
    Friend WithEvents txtKubunEd As System.Windows.Forms.TextBox
    Friend WithEvents Label37 As System.Windows.Forms.Label
    ''' <summary>
    ''' txtKubunSt and txtKubunEd hold free text, so any numeric or ordering check between the two
    ''' values has to be made by code that reads their Text.
    ''' </summary>
    Friend WithEvents txtKubunSt As System.Windows.Forms.TextBox
    Friend WithEvents Label22 As System.Windows.Forms.Label
    Friend WithEvents btnHintKubun As System.Windows.Forms.Button
    Friend WithEvents Label20 As System.Windows.Forms.Label
    Friend WithEvents txtSinryoStrNot As System.Windows.Forms.TextBox
    Friend WithEvents btnClear3 As System.Windows.Forms.Button
    Friend WithEvents Panel38 As System.Windows.Forms.Panel
    ''' <summary>
    ''' chkKouhiNone and chkKouhi are independent check boxes, and nothing in these declarations
    ''' stops both from being checked at once.
    ''' </summary>
    Friend WithEvents chkKouhiNone As System.Windows.Forms.CheckBox
    Friend WithEvents chkKouhi As System.Windows.Forms.CheckBox
    Friend WithEvents Panel5 As System.Windows.Forms.Panel
    Friend WithEvents chkHokenNone As System.Windows.Forms.CheckBox
    Friend WithEvents chkHoken As System.Windows.Forms.CheckBox
    Friend WithEvents Panel39 As System.Windows.Forms.Panel
    ''' <summary>
    ''' Check boxes do not exclude each other, so none, one or several period options can be checked
    ''' together.
    ''' </summary>
    Friend WithEvents chkTargetNenGetu3 As System.Windows.Forms.CheckBox
    Friend WithEvents chkTargetNenGetu2 As System.Windows.Forms.CheckBox
    Friend WithEvents chkTargetNenGetu1 As System.Windows.Forms.CheckBox
    Friend WithEvents Panel40 As System.Windows.Forms.Panel
    Friend WithEvents chkSateiDataNone As System.Windows.Forms.CheckBox
    Friend WithEvents chkSateiData As System.Windows.Forms.CheckBox
    Friend WithEvents lblSateiData As System.Windows.Forms.Label
    ''' <summary>
    ''' Like the other paired boxes, chkNyuGaiGairai and chkNyuGaiNyuin can each be checked or
    ''' cleared without affecting the other.
    ''' </summary>
    Friend WithEvents chkNyuGaiGairai As System.Windows.Forms.CheckBox
    Friend WithEvents chkNyuGaiNyuin As System.Windows.Forms.CheckBox
    Friend WithEvents pnlNyuinSyubetu As System.Windows.Forms.Panel
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label

End Class
