''' <summary>
''' プログラムを利用者と同じように開始・終了する（テスト用）。
''' 使い方：TestEnv.NewDataFolder(...) でデータフォルダを作り、AppStart.Start("0001", "パスワード") で開始。
''' Start は Load（設定読込・ログイン・マスター読込）の途中に出るダイアログへの返事を Dialogs に積み、
''' プログラムの開始クラス（My.MyApplication.OnCreateMainForm）が作る既定インスタンスの Form_Main を Show する。
''' Load がプログラムを終えた（ログインのキャンセル等）ときは、返るフォームは閉じている（IsDisposed）。
''' AppStart.Finish でメインフォームを閉じる（ログイン中なら終了確認に「はい」と答え、user\ID.ini が保存される）。
''' </summary>
Public Module AppStart

    ''' <summary>OnCreateMainForm を呼ぶための MyApplication。</summary>
    Friend Class StartApp
        Inherits WindowsApplication1.My.MyApplication

        Public Function CreateMainForm() As Form
            OnCreateMainForm()
            Return MainForm
        End Function
    End Class

    ''' <summary>
    ''' 起動直後のログイン前の状態にしてメインフォームを開く。Answers は Load 中のダイアログへの返事（Dialogs.Answer と同じ）。
    ''' </summary>
    Public Function Start(ByVal ParamArray Answers() As Object) As Form_Main
        Finish()
        Module_Setting.UserID = ""
        Module_Setting.UserName = ""
        Module_Setting.UserPassword = ""
        Module_Setting.UserAdminFlag = False
        ReDim Module_Setting.UserData(6, 0)
        Dialogs.Answer(Answers)

        Dim Main As Form_Main = DirectCast(New StartApp().CreateMainForm(), Form_Main)
        Main.Show()
        ' Load 中に閉じたときの WM_CLOSE を処理する
        Dialogs.Pump(100)
        Return Main
    End Function

    ''' <summary>開いているメインフォームを閉じ、既定インスタンスを捨てる（次の Form_Main は My.Forms が作り直す）。</summary>
    Public Sub Finish()
        For Each f As Form_Main In Application.OpenForms.OfType(Of Form_Main)().ToArray()
            If Module_Setting.UserID <> "" Then Dialogs.Answer("Yes")
            f.Close()
        Next
        Dialogs.Pump(100)
        WindowsApplication1.My.MyProject.Forms.Form_Main = Nothing
    End Sub

End Module
