/*
 * Starts the program through the Visual Basic application framework, which uses Form_Main as the
 * main form and ends the program when that form closes.
 */
namespace ER3_Update.My {
    // アプリケーションの開始（VBのMyApplicationに相当）
    internal class MyApplication : global::Microsoft.VisualBasic.ApplicationServices.WindowsFormsApplicationBase {

        public MyApplication() : base(global::Microsoft.VisualBasic.ApplicationServices.AuthenticationMode.Windows) {
            this.IsSingleInstance = false;
            this.EnableVisualStyles = true;
            this.SaveMySettingsOnExit = true;
            this.ShutdownStyle = global::Microsoft.VisualBasic.ApplicationServices.ShutdownMode.AfterMainFormCloses;
        }

        protected override void OnCreateMainForm() {
            this.MainForm = My.MyProject.Forms.Form_Main;
        }

        [global::System.STAThread()]
        internal static void Main(string[] Args) {
            // This must come before Run, because it throws once any window has been created.
            global::System.Windows.Forms.Application.SetCompatibleTextRenderingDefault(false);
            My.MyProject.Application.Run(Args);
        }
    }
}
