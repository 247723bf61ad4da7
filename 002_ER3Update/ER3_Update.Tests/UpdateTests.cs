/*
 * Exercises the update dialog against real files. SetUp and TearDown bracket every test, giving
 * each one a fresh temporary shared folder and a PC.ini pointing at it, and then removing them.
 * Each test shows Form_Main and checks the labels, the button text and the local exe before and
 * after a click.
 */
using System;
using System.IO;
using System.Windows.Forms;
using NUnit.Framework;

namespace ER3_Update.Tests
{
    // 更新の流れ：PC.ini の Net_Folder にある E-Rezept3.exe と手元の E-Rezept3.exe の版を Load で示し、
    // 「実行」で共有フォルダの exe を手元に写す。
    // ProcFolder はプログラムの起動フォルダ（このテストの出力フォルダ）なので、PC.ini と E-Rezept3.exe はそこに置いて後で消す。
    // 版の違う二つの exe として、ER3_Update.exe（1.0.0.0）を手元の、このテストの exe（1.0.0.1）を共有フォルダの E-Rezept3.exe にする。
    [TestFixture]
    public class UpdateTests
    {
        string ProcFolder, NetFolder;

        [SetUp]
        public void PlaceFiles()
        {
            ProcFolder = Application.StartupPath + Path.DirectorySeparatorChar;
            // A GUID-named folder under the temp path keeps runs apart and lets TearDown delete it
            // recursively.
            NetFolder = Path.Combine(Path.GetTempPath(), "ER3Update" + Guid.NewGuid().ToString("N")) + Path.DirectorySeparatorChar;
            Directory.CreateDirectory(NetFolder);
            // Overwrite is true so that an E-Rezept3.exe left by an interrupted run does not make
            // the copy throw.
            File.Copy(ProcFolder + "ER3_Update.exe", ProcFolder + "E-Rezept3.exe", true);
            File.Copy(ProcFolder + "ER3_Update.Tests.exe", NetFolder + "E-Rezept3.exe");
            File.WriteAllText(ProcFolder + "PC.ini", "PC_Flag    = 1\r\nMulti_User = 1\r\nNet_Folder = " + NetFolder + "\r\n");
        }

        [TearDown]
        public void RemoveFiles()
        {
            File.Delete(ProcFolder + "PC.ini");
            File.Delete(ProcFolder + "E-Rezept3.exe");
            Directory.Delete(NetFolder, true);
        }

        [Test]
        public void TheLoadShowsBothVersionsAndRunCopiesTheSharedProgramOverTheLocalOne()
        {
            var f = new Form_Main();
            try
            {
                // Show raises the form's Load event, which fills the labels; constructing the form
                // alone would not.
                f.Show();
                Assert.That(f.lblVersion.Text, Is.EqualTo("Ver.1.0.0 -> Ver.1.0.1"));
                Assert.That(f.btnOK.Text, Is.EqualTo("実行"));

                // PerformClick raises the button's Click event directly, with no real mouse input.
                f.btnOK.PerformClick();
                Assert.That(File.ReadAllBytes(ProcFolder + "E-Rezept3.exe"), Is.EqualTo(File.ReadAllBytes(NetFolder + "E-Rezept3.exe")));
                Assert.That(f.btnOK.Text, Is.EqualTo("完了"));
                Assert.That(f.lblInfo.Text, Is.EqualTo("E-Rezept3本体をバージョンアップしました。"));
            }
            finally
            {
                f.Dispose();
            }
        }

        // PC.ini がない、Net_Folder が空、共有フォルダに exe がないときは、写すものがないので「完了」（再起動）だけを出す。
        [TestCase("")]
        [TestCase("PC_Flag    = 1\r\nMulti_User = 0\r\n")]
        [TestCase("PC_Flag    = 1\r\nMulti_User = 1\r\nNet_Folder = {0}none/\r\n")]
        public void WithNothingToCopyTheLoadOffersOnlyTheRestart(string PCIni)
        {
            // The empty case means no PC.ini at all, so the file written in SetUp is deleted.
            if (PCIni == "")
                File.Delete(ProcFolder + "PC.ini");
            else
                File.WriteAllText(ProcFolder + "PC.ini", string.Format(PCIni, NetFolder));
            var f = new Form_Main();
            try
            {
                f.Show();
                Assert.That(f.btnOK.Text, Is.EqualTo("完了"));
            }
            finally
            {
                f.Dispose();
            }
        }

        // 写せないとき（共有フォルダの exe が読み込み後に消えた）は、メッセージを出して「実行」に戻り、手元の exe はそのまま。
        [Test]
        public void AFailedCopyIsReportedAndCanBeRunAgain()
        {
            var f = new Form_Main();
            var Shown = new System.Collections.Generic.List<Form>();
            var Answer = new Timer { Interval = 200 };
            // Each tick closes the first other visible form, expected to be the error message box,
            // which would otherwise block PerformClick. Returning after one close means Shown
            // counts the dialogs that actually appeared.
            Answer.Tick += (s, e) => { foreach (Form w in Application.OpenForms) if (w != f && w.Visible) { Shown.Add(w); w.Close(); return; } };
            try
            {
                f.Show();
                // Deleting only after Show means Load still saw the shared exe and offered 実行, but
                // the click has no source to copy.
                File.Delete(NetFolder + "E-Rezept3.exe");
                Answer.Start();
                f.btnOK.PerformClick();
                Assert.That(Shown.Count, Is.EqualTo(1));
                Assert.That(f.btnOK.Text, Is.EqualTo("実行"));
                Assert.That(f.Cursor, Is.EqualTo(Cursors.Default));
                // The local exe must still match ER3_Update.exe, the file SetUp copied there.
                Assert.That(File.ReadAllBytes(ProcFolder + "E-Rezept3.exe"), Is.EqualTo(File.ReadAllBytes(ProcFolder + "ER3_Update.exe")));
            }
            finally
            {
                Answer.Dispose();
                f.Dispose();
            }
        }
    }
}
