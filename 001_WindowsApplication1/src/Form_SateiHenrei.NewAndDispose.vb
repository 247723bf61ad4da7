' Holds per-form copies of option settings and list-editing state, and handles setup and teardown.
' The constructor builds the controls; Dispose frees the component container only on explicit
' disposal, then always lets the base form finish.
Partial Public Class Form_SateiHenrei
    Inherits System.Windows.Forms.Form

    'Windows フォーム デザイナーで必要です。

    Dim Edit_SateiHenreiHiOptSIH00001 As String = SateiHenreiHiOptSIH00001
    Dim Edit_SateiHenreiHiOptSIH00002 As String = SateiHenreiHiOptSIH00002
    ''' <summary>
    ''' Array fields share the array objects they are initialized from, so element changes made
    ''' through either name are seen by both.
    ''' </summary>
    Dim Edit_SateiHenreiHiOptSIHKA001() As String = SateiHenreiHiOptSIHKA001
    Dim Edit_SateiHenreiHiOptSIHKA002() As String = SateiHenreiHiOptSIHKA002
    Dim Edit_SateiHenreiHiOptSIHKA003() As String = SateiHenreiHiOptSIHKA003
    Dim Edit_SateiHenreiHiOptSIHKA004() As String = SateiHenreiHiOptSIHKA004
    Dim Edit_SateiHenreiHiOptSIHKA005() As String = SateiHenreiHiOptSIHKA005
    Dim Edit_SateiHenreiHiOptSIH60001() As String = SateiHenreiHiOptSIH60001
    Dim Edit_SateiHenreiHiOptSIH60002() As String = SateiHenreiHiOptSIH60002
    Dim ListEditProcessCode As String = ""
    Dim ListEditOptItems As String = ""
    ''' <summary>
    ''' Starts with one empty-string element rather than none, so index zero is readable at once.
    ''' </summary>
    Dim ListTitleOptItems() As String = {""}
    Dim IMode As Integer = 0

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
            ' Sits in Finally so base cleanup runs even if disposing the components throws.
            MyBase.Dispose(disposing)
        End Try
    End Sub

End Class
