/*
 * Runs this assembly's NUnit tests in-process and prints one line per finished test case, then a
 * summary. Main loads the assembly, optionally builds a filter, and runs with a listener that
 * writes to the captured console writer. It then turns the result into an exit code.
 */
using System;
using System.Collections.Generic;
using System.IO;
using NUnit.Framework.Api;
using NUnit.Framework.Interfaces;
using NUnit.Framework.Internal;

namespace ER3_Update.Tests
{
    // テスト実行（NUnit のエンジンを直接呼ぶ）。引数があれば、テストの完全名に対する正規表現として絞り込む。
    public static class TestMain
    {
        static TextWriter Out;

        [STAThread]
        public static int Main(string[] args)
        {
            Out = Console.Out;
            var runner = new NUnitTestAssemblyRunner(new DefaultTestAssemblyBuilder());
            // Zero workers and RunOnMainThread keep every test on this STA thread, which the
            // Windows Forms tests need.
            var settings = new Dictionary<string, object> { { "NumberOfTestWorkers", 0 }, { "RunOnMainThread", true } };
            runner.Load(typeof(TestMain).Assembly, settings);
            ITestFilter filter = TestFilter.Empty;
            if (args.Length > 0)
                filter = TestFilter.FromXml("<filter><test re=\"1\">" + System.Security.SecurityElement.Escape(args[0]) + "</test></filter>");
            ITestResult result = runner.Run(new Listener(), filter);
            Out.WriteLine(result.PassCount + " passed, " + result.FailCount + " failed, " + result.SkipCount + " skipped");
            // Returns 1 on any failure, and also when nothing passed, for example when a filter
            // matches no test.
            return (result.FailCount > 0 || result.PassCount == 0) ? 1 : 0;
        }

        class Listener : ITestListener
        {
            public void TestStarted(ITest test) { }
            public void TestFinished(ITestResult result)
            {
                // Suites also report here, so skipping them prints only test cases.
                if (result.Test.IsSuite) return;
                Out.WriteLine(result.ResultState.Status.ToString().ToUpper() + "  " + result.FullName);
                if (result.ResultState.Status == TestStatus.Failed)
                {
                    Out.WriteLine("    " + result.Message);
                    Out.WriteLine("    " + result.StackTrace);
                }
            }
            public void TestOutput(TestOutput output) { }
            public void SendMessage(TestMessage message) { }
        }
    }
}
