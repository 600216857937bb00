namespace Create
{
    public class Form_Mess: global::System.Windows.Forms.Form
    {
        public Form_Mess()
        {
            InitializeComponent();
        }

        protected override void Dispose(bool disposing)
        {
            if (disposing && components != null)
            {
                components.Dispose();
            }
            base.Dispose(disposing);
        }

        internal virtual global::System.Windows.Forms.TextBox TextBox1
        {
            get
            {
                return _TextBox1;
            }
            [global::System.Runtime.CompilerServices.MethodImpl(global::System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            set
            {
                if (_TextBox1 != null)
                {
                }
                _TextBox1 = value;
                if (_TextBox1 != null)
                {
                }
            }
        }

        [global::System.Diagnostics.DebuggerStepThrough]
        private void InitializeComponent()
        {
            TextBox1 = new global::System.Windows.Forms.TextBox();
            SuspendLayout();
            TextBox1.Dock = global::System.Windows.Forms.DockStyle.Fill;
            global::System.Windows.Forms.TextBox c = TextBox1;
            global::System.Drawing.Point p = new global::System.Drawing.Point(0, 0);
            c.Location = p;
            TextBox1.Multiline = true;
            TextBox1.Name = "TextBox1";
            TextBox1.ScrollBars = global::System.Windows.Forms.ScrollBars.Both;
            global::System.Windows.Forms.TextBox d = TextBox1;
            global::System.Drawing.Size s = new global::System.Drawing.Size(792, 573);
            d.Size = s;
            TextBox1.TabIndex = 0;
            TextBox1.Text = "";
            TextBox1.WordWrap = false;
            AutoScaleBaseSize = new global::System.Drawing.Size(5, 13);
            Form_Mess f = this;
            f.ClientSize = new global::System.Drawing.Size(792, 573);
            Controls.Add(TextBox1);
            Name = "Form_Mess";
            Text = "Form_Mess";
            ResumeLayout(false);
        }

        [global::System.Runtime.CompilerServices.AccessedThroughProperty("TextBox1")]
        private global::System.Windows.Forms.TextBox _TextBox1;
        private global::System.ComponentModel.IContainer components;
    }
}
