/*
 * Updates the local E-Rezept3.exe from a copy in a network folder, through a single dialog. On
 * load it ends any running E-Rezept3 processes and reads Net_Folder from PC.ini beside this
 * program. If the network copy exists, it shows the local and network file versions. The button
 * caption carries the state between the two handlers: "実行" makes btnOK_Click copy the network
 * executable over the local one, and "完了" starts the local executable and closes the form.
 */
namespace ER3_Update {
    [global::Microsoft.VisualBasic.CompilerServices.DesignerGenerated()]
    public class Form_Main : System.Windows.Forms.Form {
        public Form_Main() {
            this.Load += new System.EventHandler(this.Form_Main_Load);
            // A separator is appended so that file names can be joined to ProcFolder by plain
            // concatenation.
            ProcFolder =  System.Windows.Forms.Application.StartupPath + System.IO.Path.DirectorySeparatorChar;
            // This stays empty when PC.ini is missing or has no Net_Folder line, and the load
            // handler then treats it as having no update source.
            NetworkFolder = "";
            this.InitializeComponent();
        }

        System.Windows.Forms.PictureBox _PictureBox1;
        System.Windows.Forms.Label _lblInfo;
        System.Windows.Forms.Label _lblVersion;
        System.Windows.Forms.Button _btnOK;
        string ProcFolder;
        string NetworkFolder;
        System.ComponentModel.IContainer components;

        private void Form_Main_Load(object sender, System.EventArgs e)
        {
            // A running executable is locked, so every matching process is killed so that the
            // later copy can overwrite the file.
            System.Diagnostics.Process[] TaskSet = System.Diagnostics.Process.GetProcessesByName("E-Rezept3");
            foreach (var TaskGet in TaskSet)
                TaskGet.Kill();

            //PC.ini を読み込む
            if (!System.IO.File.Exists(ProcFolder + "PC.ini"))
            {
                // Without PC.ini there is nothing to update, so the button goes straight to "完了",
                // which only restarts the local program.
                this.btnOK.Text = "完了";
                return;
            }
            System.Text.Encoding SJIS = System.Text.Encoding.GetEncoding(0);
            string[] INIGet = System.IO.File.ReadAllLines((ProcFolder + "PC.ini"), SJIS);
            foreach (var Str in INIGet)
            {
                // InStr is 1-based, so a result of 1 or more means an '=' was found somewhere, and
                // lines without one are skipped.
                if (Microsoft.VisualBasic.Strings.InStr(Str, "=", Microsoft.VisualBasic.CompareMethod.Binary) >= 1)
                {
                    // Only the first two pieces are used, so "Net_Folder = X=Y" yields "X". Keys
                    // are compared case-sensitively, and the last Net_Folder line wins.
                    string[] VarText = Microsoft.VisualBasic.Strings.Split(Str, "=", -1, Microsoft.VisualBasic.CompareMethod.Binary);
                    VarText[0] = Microsoft.VisualBasic.Strings.Trim(VarText[0]);
                    VarText[1] = Microsoft.VisualBasic.Strings.Trim(VarText[1]);
                    if (VarText[0] == "Net_Folder")
                    {
                        // The value is used as a prefix for "E-Rezept3.exe", so it must end with a
                        // directory separator.
                        NetworkFolder = VarText[1];
                    }
                }
            }

            System.Diagnostics.FileVersionInfo ProcInfo = System.Diagnostics.FileVersionInfo.GetVersionInfo((ProcFolder + "E-Rezept3.exe"));
            // An empty Net_Folder or a missing network executable also leaves the button at "完了".
            if (NetworkFolder == "" || !System.IO.File.Exists(NetworkFolder + "E-Rezept3.exe"))
            {
                this.btnOK.Text = "完了";
                return;
            }
            System.Diagnostics.FileVersionInfo NetInfo = System.Diagnostics.FileVersionInfo.GetVersionInfo((NetworkFolder + "E-Rezept3.exe"));

            this.btnOK.Text = "実行";
            this.lblInfo.Text = "E-Rezept3本体をバージョンアップします。";
            this.lblVersion.Text = "Ver." + ProcInfo.FileMajorPart + "." + 
                                              ProcInfo.FileMinorPart + "." + 
                                              ProcInfo.FilePrivatePart + " -> Ver." + 
                                              NetInfo.FileMajorPart + "." + 
                                              NetInfo.FileMinorPart + "." + 
                                              NetInfo.FilePrivatePart;
        }

        private void btnOK_Click(object sender, System.EventArgs e)
        {
            // The caption set by Form_Main_Load or by an earlier click decides which step runs.
            string NowText = this.btnOK.Text;
            if (NowText == "実行")
            {
                this.lblInfo.Text = "E-Rezept3本体をバージョンアップ中...";
                // The copy blocks the UI thread, so the label is repainted first so that the
                // progress text appears.
                this.lblInfo.Refresh();
                this.Cursor = System.Windows.Forms.Cursors.WaitCursor;

                try
                {
                    System.IO.File.Copy((NetworkFolder + "E-Rezept3.exe"), (ProcFolder + "E-Rezept3.exe"), true);
                }
                catch (System.Exception ex)
                {
                    // The caption stays "実行" here, so the user can click again to retry after
                    // reading the message.
                    this.Cursor = System.Windows.Forms.Cursors.Default;
                    this.lblInfo.Text = "E-Rezept3本体をバージョンアップします。";
                    System.Windows.Forms.MessageBox.Show(ex.Message);
                    return;
                }

                // Switching to "完了" makes the next click launch the updated executable.
                this.btnOK.Text = "完了";
                this.lblInfo.Text = "E-Rezept3本体をバージョンアップしました。";
                this.lblVersion.Text = "「完了」ボタンをクリックしてください。";
                this.Cursor = System.Windows.Forms.Cursors.Default;
            }
            else if (NowText == "完了")
            {
                System.Diagnostics.Process.Start((ProcFolder + "E-Rezept3.exe"));
                this.Close();
            }
        }

        [global::System.Diagnostics.DebuggerNonUserCode()]
        protected override void Dispose(bool disposing)
        {
            try
            {
                if (disposing && (this.components != null))
                    this.components.Dispose();
            }
            finally
            {
                base.Dispose(disposing);
            }
        }

        [global::System.Diagnostics.DebuggerStepThrough()]
        private void InitializeComponent()
        {
            System.ComponentModel.ComponentResourceManager resources = new System.ComponentModel.ComponentResourceManager(typeof(Form_Main));
            this.PictureBox1 = new System.Windows.Forms.PictureBox();
            this.lblInfo = new System.Windows.Forms.Label();
            this.lblVersion = new System.Windows.Forms.Label();
            this.btnOK = new System.Windows.Forms.Button();
            ((System.ComponentModel.ISupportInitialize)this.PictureBox1).BeginInit();
            this.SuspendLayout();
            this.PictureBox1.Image = (System.Drawing.Image)resources.GetObject("PictureBox1.Image");
            this.PictureBox1.Location = new System.Drawing.Point(8, 8);
            this.PictureBox1.Name = "PictureBox1";
            this.PictureBox1.Size = new System.Drawing.Size(64, 64);
            this.PictureBox1.TabIndex = 0;
            this.PictureBox1.TabStop = false;
            this.lblInfo.AutoSize = true;
            this.lblInfo.Font = new System.Drawing.Font("ＭＳ Ｐゴシック", 11.25F, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, ((byte)(128)));
            this.lblInfo.Location = new System.Drawing.Point(84, 12);
            this.lblInfo.Name = "lblInfo";
            this.lblInfo.Size = new System.Drawing.Size(293, 15);
            this.lblInfo.TabIndex = 1;
            this.lblInfo.Text = "E-Rezept3 をバージョンアップしています。";
            this.lblVersion.AutoSize = true;
            this.lblVersion.Font = new System.Drawing.Font("ＭＳ Ｐゴシック", 11.25F, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, ((byte)(128)));
            this.lblVersion.Location = new System.Drawing.Point(84, 36);
            this.lblVersion.Name = "lblVersion";
            this.lblVersion.Size = new System.Drawing.Size(142, 15);
            this.lblVersion.TabIndex = 2;
            this.lblVersion.Text = "Ver.3.0.0 → Ver.3.0.1";
            this.lblVersion.TextAlign = System.Drawing.ContentAlignment.MiddleRight;
            this.btnOK.Location = new System.Drawing.Point(352, 40);
            this.btnOK.Name = "btnOK";
            this.btnOK.Size = new System.Drawing.Size(60, 32);
            this.btnOK.TabIndex = 3;
            this.btnOK.Text = "実行";
            this.btnOK.UseVisualStyleBackColor = true;
            this.AutoScaleMode = System.Windows.Forms.AutoScaleMode.None;
            this.ClientSize = new System.Drawing.Size(420, 81);
            this.ControlBox = false;
            this.Controls.Add(this.btnOK);
            this.Controls.Add(this.lblVersion);
            this.Controls.Add(this.lblInfo);
            this.Controls.Add(this.PictureBox1);
            this.Font = new System.Drawing.Font("ＭＳ Ｐゴシック", 9.75F, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, ((byte)(128)));
            this.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog;
            this.Icon = (System.Drawing.Icon)resources.GetObject("$this.Icon");
            this.Name = "Form_Main";
            this.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen;
            this.Text = "E-Rezept3 Update";
            ((System.ComponentModel.ISupportInitialize)this.PictureBox1).EndInit();
            this.ResumeLayout(false);
            this.PerformLayout();
        }

        internal virtual System.Windows.Forms.PictureBox PictureBox1 {
            [global::System.Diagnostics.DebuggerNonUserCode()]
            get {
                return this._PictureBox1;
            }
            [global::System.Diagnostics.DebuggerNonUserCode()]
            [global::System.Runtime.CompilerServices.MethodImpl(global::System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            set {
                this._PictureBox1 = value;
            }
        }
        internal virtual System.Windows.Forms.Label lblInfo {
            [global::System.Diagnostics.DebuggerNonUserCode()]
            get {
                return this._lblInfo;
            }
            [global::System.Diagnostics.DebuggerNonUserCode()]
            [global::System.Runtime.CompilerServices.MethodImpl(global::System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            set {
                this._lblInfo = value;
            }
        }
        internal virtual System.Windows.Forms.Label lblVersion {
            [global::System.Diagnostics.DebuggerNonUserCode()]
            get {
                return this._lblVersion;
            }
            [global::System.Diagnostics.DebuggerNonUserCode()]
            [global::System.Runtime.CompilerServices.MethodImpl(global::System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            set {
                this._lblVersion = value;
            }
        }
        internal virtual System.Windows.Forms.Button btnOK {
            [global::System.Diagnostics.DebuggerNonUserCode()]
            get {
                return this._btnOK;
            }
            [global::System.Diagnostics.DebuggerNonUserCode()]
            [global::System.Runtime.CompilerServices.MethodImpl(global::System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            set {
                // InitializeComponent assigns the button through this setter, and that assignment
                // is what wires btnOK_Click. The fresh delegate still removes the old
                // subscription, because delegates to the same method and target compare equal.
                System.EventHandler value_Click = new System.EventHandler(this.btnOK_Click);
                if (this._btnOK != null) {
                    this._btnOK.Click -= value_Click;
                }
                this._btnOK = value;
                if (this._btnOK != null) {
                    this._btnOK.Click += value_Click;
                }
            }
        }
    }
}
