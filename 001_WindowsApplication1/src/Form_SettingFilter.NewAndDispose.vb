' Creates and disposes the filter-setting form and holds its per-instance state, all set by field
' initializers before InitializeComponent runs.
Partial Public Class Form_SettingFilter
    Inherits System.Windows.Forms.Form

    'Windows フォーム デザイナーで必要です。

    Private Filter_Backup() As String = Filter_Data.Clone()     '登録で Filter_Data の要素が書き換わっても残る写し
    Private KihonDefaultColor As Color = Color.Silver
    Private KihonSelectColor As Color = Color.BurlyWood


    Private EditJNo As Integer = 1
    ''' <summary>
    ''' These assign references, not copies, so writing an element through an Edit array changes the
    ''' matching Sinryo array too.
    ''' </summary>
    Private EditJyokenHani() As String = SinryoJyokenHani
    Private EditJyokenA() As String = SinryoJyokenA
    Private EditJyokenB() As String = SinryoJyokenB
    Private EditJ1Data() As String = SinryoJ1Data
    Private EditJ2Data() As String = SinryoJ2Data
    Private EditJ3Data() As String = SinryoJ3Data

    Public Sub New()
        InitializeComponent()
    End Sub

    'フォームがコンポーネントの一覧をクリーンアップするために dispose をオーバーライドします。
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            ' Placed in Finally so base disposal still runs if components.Dispose throws.
            MyBase.Dispose(disposing)
        End Try
    End Sub

End Class
