Imports NUnit.Framework.Api
Imports NUnit.Framework.Interfaces
Imports NUnit.Framework.Internal

<Assembly: TestMain.FinalizeBetweenTests>

''' <summary>
''' テスト実行（NUnitLite の代わりに NUnit のエンジンを直接呼ぶ）。
''' 引数があれば、テストの完全名に対する正規表現として絞り込む。
''' </summary>
Public Module TestMain

    ''' <summary>
    ''' The console writer captured at start, which the listener uses to print results.
    ''' </summary>
    Private Out As TextWriter

    ''' <summary>
    ''' Windows Forms needs a single-threaded apartment for the forms and dialogs the tests open.
    ''' </summary>
    <STAThread>
    Public Function Main(ByVal args() As String) As Integer
        Out = Console.Out
        Dialogs.Start()
        'エントリーがこのテストの exe なので、My.Application.Info.Version から取る ProcVer が 0.0.0.0 になる。本体の版にする
        '（そのままでは更新チェックが、どの E-Rezept3.exe も新しい版と見る）
        ProcVer = GetType(Form_Main).Assembly.GetName().Version

        Dim runner As New NUnitTestAssemblyRunner(New DefaultTestAssemblyBuilder())
        Dim settings As New Dictionary(Of String, Object)
        '全テストをこのSTAスレッド（Main）で順に実行する（既定インスタンスのフォームとタイマーはスレッド単位）
        settings("NumberOfTestWorkers") = 0
        settings("RunOnMainThread") = True
        runner.Load(GetType(TestMain).Assembly, settings)

        Dim filter As ITestFilter = TestFilter.Empty
        If args.Length > 0 Then
            ' The argument is escaped for XML and matched as a regular expression (re="1") against
            ' full test names, so "StartupTests" runs only that fixture.
            filter = TestFilter.FromXml("<filter><test re=""1"">" & Security.SecurityElement.Escape(args(0)) & "</test></filter>")
        End If
        ' The Listener prints a line for each finished test case as the run goes.
        Dim result As ITestResult = runner.Run(New Listener, filter)

        '開いたままのフォームを閉じる（残すと終了時に Mono のファイナライザーが落ちる）
        For Each f As Form In Application.OpenForms.Cast(Of Form)().ToArray()
            f.Dispose()
        Next
        Out.WriteLine(result.PassCount & " passed, " & result.FailCount & " failed, " & result.SkipCount & " skipped")
        ' Returns 1 also when nothing passed, so a filter that matches no test counts as a failed
        ' run.
        If result.FailCount > 0 Or result.PassCount = 0 Then Return 1
        Return 0
    End Function

    ''' <summary>
    ''' 各テストの後に、たまったファイナライザーをこのスレッドが待つ間に走らせる（libgdiplus は、画面の描画中に
    ''' ファイナライザーのスレッドが GDI+ のものを片付けるとヒープを壊し、Mono ごと落ちることがある）。
    ''' </summary>
    <AttributeUsage(AttributeTargets.Assembly)>
    Public Class FinalizeBetweenTests
        Inherits Attribute
        Implements ITestAction

        Public ReadOnly Property Targets As ActionTargets Implements ITestAction.Targets
            Get
                ' Test as the target makes AfterTest run after each test case, not once per
                ' fixture.
                Return ActionTargets.Test
            End Get
        End Property

        Public Sub BeforeTest(test As ITest) Implements ITestAction.BeforeTest
        End Sub

        Public Sub AfterTest(test As ITest) Implements ITestAction.AfterTest
            ' Forces a collection and waits, so pending finalizers run now while this thread is
            ' idle.
            GC.Collect()
            GC.WaitForPendingFinalizers()
        End Sub
    End Class

    Private Class Listener
        Implements ITestListener

        Public Sub TestStarted(test As ITest) Implements ITestListener.TestStarted
        End Sub

        Public Sub TestFinished(result As ITestResult) Implements ITestListener.TestFinished
            ' Suite results are skipped, so only test cases print.
            If result.Test.IsSuite Then Exit Sub
            ' Prints a line such as "PASSED
            ' StartTests.TheStartCreatesTheDefaultMainFormWithItsMenu", followed by the message
            ' and stack trace on failure.
            Out.WriteLine(result.ResultState.Status.ToString().ToUpper() & "  " & result.FullName)
            If result.ResultState.Status = TestStatus.Failed Then
                Out.WriteLine("    " & result.Message)
                Out.WriteLine("    " & result.StackTrace)
            End If
        End Sub

        Public Sub TestOutput(output As TestOutput) Implements ITestListener.TestOutput
        End Sub

        Public Sub SendMessage(message As TestMessage) Implements ITestListener.SendMessage
        End Sub
    End Class

End Module
