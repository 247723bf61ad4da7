''' <summary>
''' プログラムの開始（My.MyApplication）からメイン画面ができること。
''' </summary>
<TestFixture>
Public Class StartTests

    <Test>
    Public Sub TheStartCreatesTheDefaultMainFormWithItsMenu()
        Dim f As Form = New AppStart.StartApp().CreateMainForm()

        ' CreateMainForm must hand back the default Form_Main instance, not a new form, so the
        ' menu checked below is the one the program shows.
        Assert.That(f, [Is].SameAs(WindowsApplication1.My.MyProject.Forms.Form_Main))
        Dim Main As Form_Main = DirectCast(f, Form_Main)
        Assert.That(Main.mnuFileRezeptOpen.Text, Does.Contain("レセプトファイルを開く"))
    End Sub

End Class
