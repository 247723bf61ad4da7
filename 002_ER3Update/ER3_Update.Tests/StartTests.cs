/*
 * Checks that starting the application builds the update dialog as its main form, with the run
 * button and information label already set.
 */
using System.Windows.Forms;
using NUnit.Framework;

namespace ER3_Update.Tests
{
    // プログラムの開始（My.MyApplication）から更新画面ができること。
    [TestFixture]
    public class StartTests
    {
        class StartApp : ER3_Update.My.MyApplication
        {
            /// <summary>
            /// Exposes the protected OnCreateMainForm so the test can read back the MainForm it
            /// assigns, without calling Run.
            /// </summary>
            public Form CreateMainForm() { OnCreateMainForm(); return MainForm; }
        }

        [Test]
        public void TheStartCreatesTheUpdateDialogWithItsLabels()
        {
            Form f = new StartApp().CreateMainForm();
            Assert.That(f, Is.SameAs(ER3_Update.My.MyProject.Forms.Form_Main));
            var main = (Form_Main)f;
            Assert.That(main.btnOK.Text, Is.EqualTo("実行"));
            Assert.That(main.lblInfo.Text, Does.Contain("バージョンアップ"));
        }
    }
}
