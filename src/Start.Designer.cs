namespace TortaNo
{
    [global::Microsoft.VisualBasic.CompilerServices.DesignerGenerated()]
    public partial class Start : System.Windows.Forms.Form
    {
        public Start()
        {
            Load += Start_Load;
            InitializeComponent();
        }

        // Form overrides dispose to clean up the component list.
        [System.Diagnostics.DebuggerNonUserCode()]
        protected override void Dispose(bool disposing)
        {
            try
            {
                if (disposing && components is not null)
                {
                    components.Dispose();
                }
            }
            finally
            {
                base.Dispose(disposing);
            }
        }

        // Required by the Windows Form Designer
        private System.ComponentModel.IContainer components;

        // Required for Windows Form Designer support
        [System.Diagnostics.DebuggerStepThrough()]
        private void InitializeComponent()
        {
            components = new System.ComponentModel.Container();
            var resources = new System.ComponentModel.ComponentResourceManager(typeof(Start));
            ButtonClearRKFolder = new System.Windows.Forms.Button();
            ButtonRunSetup = new System.Windows.Forms.Button();
            LinkLabel1 = new System.Windows.Forms.LinkLabel();
            LabelTimer = new System.Windows.Forms.Label();
            Timer1 = new System.Windows.Forms.Timer(components);
            SuspendLayout();
            // 
            // ButtonClearRKFolder
            // 
            ButtonClearRKFolder.BackColor = System.Drawing.Color.MintCream;
            ButtonClearRKFolder.Font = new System.Drawing.Font("Microsoft Sans Serif", 12.0f, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, 0);
            ButtonClearRKFolder.ForeColor = System.Drawing.Color.Fuchsia;
            ButtonClearRKFolder.Location = new System.Drawing.Point(6, 12);
            ButtonClearRKFolder.Name = "ButtonClearRKFolder";
            ButtonClearRKFolder.Size = new System.Drawing.Size(283, 26);
            ButtonClearRKFolder.TabIndex = 120;
            ButtonClearRKFolder.Text = "1- Eski Dosyaları Temizle";
            ButtonClearRKFolder.UseCompatibleTextRendering = true;
            ButtonClearRKFolder.UseVisualStyleBackColor = false;
            // 
            // ButtonRunSetup
            // 
            ButtonRunSetup.BackColor = System.Drawing.Color.MintCream;
            ButtonRunSetup.Font = new System.Drawing.Font("Microsoft Sans Serif", 12.0f, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, 0);
            ButtonRunSetup.ForeColor = System.Drawing.Color.Fuchsia;
            ButtonRunSetup.Location = new System.Drawing.Point(6, 42);
            ButtonRunSetup.Name = "ButtonRunSetup";
            ButtonRunSetup.Size = new System.Drawing.Size(283, 26);
            ButtonRunSetup.TabIndex = 448;
            ButtonRunSetup.Text = "2- Kurulumu başlat";
            ButtonRunSetup.UseCompatibleTextRendering = true;
            ButtonRunSetup.UseVisualStyleBackColor = false;
            // 
            // LinkLabel1
            // 
            LinkLabel1.AutoSize = true;
            LinkLabel1.BackColor = System.Drawing.Color.Transparent;
            LinkLabel1.Font = new System.Drawing.Font("Microsoft Sans Serif", 12.0f, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, (byte)162);
            LinkLabel1.ForeColor = System.Drawing.Color.Purple;
            LinkLabel1.Location = new System.Drawing.Point(8, 76);
            LinkLabel1.Name = "LinkLabel1";
            LinkLabel1.Size = new System.Drawing.Size(137, 20);
            LinkLabel1.TabIndex = 445;
            LinkLabel1.TabStop = true;
            LinkLabel1.Text = "ReportCheck.example";
            // 
            // LabelTimer
            // 
            LabelTimer.Anchor = System.Windows.Forms.AnchorStyles.None;
            LabelTimer.BackColor = System.Drawing.Color.Transparent;
            LabelTimer.Font = new System.Drawing.Font("Microsoft Sans Serif", 12.0f, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, 0);
            LabelTimer.ForeColor = System.Drawing.Color.Black;
            LabelTimer.ImageAlign = System.Drawing.ContentAlignment.TopCenter;
            LabelTimer.Location = new System.Drawing.Point(264, 74);
            LabelTimer.Name = "LabelTimer";
            LabelTimer.Size = new System.Drawing.Size(18, 23);
            LabelTimer.TabIndex = 449;
            LabelTimer.Text = "4";
            LabelTimer.TextAlign = System.Drawing.ContentAlignment.TopRight;
            // 
            // Start
            // 
            AutoScaleDimensions = new System.Drawing.SizeF(6.0f, 13.0f);
            AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font;
            BackColor = System.Drawing.SystemColors.ButtonHighlight;
            ClientSize = new System.Drawing.Size(294, 101);
            Controls.Add(ButtonClearRKFolder);
            Controls.Add(LabelTimer);
            Controls.Add(ButtonRunSetup);
            Controls.Add(LinkLabel1);
            Icon = (System.Drawing.Icon)resources.GetObject("$this.Icon");
            MaximumSize = new System.Drawing.Size(310, 140);
            MinimumSize = new System.Drawing.Size(310, 140);
            Name = "Start";
            Text = "RK Forced Setup";
            ResumeLayout(false);
            PerformLayout();
        }

        internal virtual System.Windows.Forms.RadioButton RadioButton1 { get; set; }

        internal virtual System.Windows.Forms.RadioButton RadioButton2 { get; set; }

        private System.Windows.Forms.Button _ButtonClearRKFolder;

        internal virtual System.Windows.Forms.Button ButtonClearRKFolder
        {
            [System.Diagnostics.DebuggerNonUserCode()]
            get
            {
                return _ButtonClearRKFolder;
            }

            [System.Diagnostics.DebuggerNonUserCode(), System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            set
            {
                System.EventHandler withEventsField_Click = ButtonClearRKFolder_Click;
                if (_ButtonClearRKFolder is not null)
                {
                    _ButtonClearRKFolder.Click -= withEventsField_Click;
                }

                _ButtonClearRKFolder = value;
                if (_ButtonClearRKFolder is not null)
                {
                    _ButtonClearRKFolder.Click += withEventsField_Click;
                }
            }
        }

        private System.Windows.Forms.Button _ButtonRunSetup;

        internal virtual System.Windows.Forms.Button ButtonRunSetup
        {
            [System.Diagnostics.DebuggerNonUserCode()]
            get
            {
                return _ButtonRunSetup;
            }

            [System.Diagnostics.DebuggerNonUserCode(), System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            set
            {
                System.EventHandler withEventsField_Click = ButtonRunSetup_Click;
                if (_ButtonRunSetup is not null)
                {
                    _ButtonRunSetup.Click -= withEventsField_Click;
                }

                _ButtonRunSetup = value;
                if (_ButtonRunSetup is not null)
                {
                    _ButtonRunSetup.Click += withEventsField_Click;
                }
            }
        }

        private System.Windows.Forms.LinkLabel _LinkLabel1;

        internal virtual System.Windows.Forms.LinkLabel LinkLabel1
        {
            [System.Diagnostics.DebuggerNonUserCode()]
            get
            {
                return _LinkLabel1;
            }

            [System.Diagnostics.DebuggerNonUserCode(), System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            set
            {
                System.Windows.Forms.LinkLabelLinkClickedEventHandler withEventsField_LinkClicked = LinkLabel1_LinkClicked;
                if (_LinkLabel1 is not null)
                {
                    _LinkLabel1.LinkClicked -= withEventsField_LinkClicked;
                }

                _LinkLabel1 = value;
                if (_LinkLabel1 is not null)
                {
                    _LinkLabel1.LinkClicked += withEventsField_LinkClicked;
                }
            }
        }

        internal virtual System.Windows.Forms.Label LabelTimer { get; set; }

        private System.Windows.Forms.Timer _Timer1;

        internal virtual System.Windows.Forms.Timer Timer1
        {
            [System.Diagnostics.DebuggerNonUserCode()]
            get
            {
                return _Timer1;
            }

            [System.Diagnostics.DebuggerNonUserCode(), System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            set
            {
                System.EventHandler withEventsField_Tick = Timer1_Tick;
                if (_Timer1 is not null)
                {
                    _Timer1.Tick -= withEventsField_Tick;
                }

                _Timer1 = value;
                if (_Timer1 is not null)
                {
                    _Timer1.Tick += withEventsField_Tick;
                }
            }
        }
    }
}
