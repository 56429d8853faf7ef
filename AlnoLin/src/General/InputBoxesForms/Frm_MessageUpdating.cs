using System;
using System.Drawing;
using System.ComponentModel;
using System.Windows.Forms;
using System.Resources;

namespace AlnoLin.General.InputBoxesForms
{
    public class Frm_MessageUpdating : System.Windows.Forms.Form
    {
        private System.Windows.Forms.Button but_Akyro;
        private System.Windows.Forms.Label lbl_LabelMessage;
        private System.Windows.Forms.Label lbl_LabelLineMessage;
        /// <summary>
        /// Required designer variable.
        /// </summary>
        private System.ComponentModel.Container components = null;

        public Frm_MessageUpdating()
        {
            //
            // Required for Windows Form Designer support
            //
            InitializeComponent();
        }

        /// <summary>
        /// Clean up any resources being used.
        /// </summary>
        protected override void Dispose(bool disposing)
        {
            if (disposing)
            {
                if (components != null) 
                {
                    components.Dispose();
                }
            }
            base.Dispose(disposing);
        }

        #region Windows Form Designer generated code
        /// <summary>
        /// Required method for Designer support - do not modify
        /// the contents of this method with the code editor.
        /// </summary>
        private void InitializeComponent()
        {
            System.Resources.ResourceManager resources = new System.Resources.ResourceManager(typeof(Frm_MessageUpdating));
            this.lbl_LabelMessage = new System.Windows.Forms.Label();
            this.but_Akyro = new System.Windows.Forms.Button();
            this.lbl_LabelLineMessage = new System.Windows.Forms.Label();
            this.SuspendLayout();
            // 
            // lbl_LabelMessage
            // 
            this.lbl_LabelMessage.Location = new System.Drawing.Point(0, 0);
            this.lbl_LabelMessage.Name = "lbl_LabelMessage";
            this.lbl_LabelMessage.Size = new System.Drawing.Size(400, 72);
            this.lbl_LabelMessage.TabIndex = 0;
            // 
            // but_Akyro
            // 
            this.but_Akyro.DialogResult = System.Windows.Forms.DialogResult.Cancel;
            this.but_Akyro.Image = ((System.Drawing.Image)(resources.GetObject("but_Akyro.Image")));
            this.but_Akyro.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft;
            this.but_Akyro.Location = new System.Drawing.Point(308, 99);
            this.but_Akyro.Name = "but_Akyro";
            this.but_Akyro.Size = new System.Drawing.Size(84, 24);
            this.but_Akyro.TabIndex = 2;
            this.but_Akyro.Text = "&Άκυρο";
            this.but_Akyro.TextAlign = System.Drawing.ContentAlignment.MiddleRight;
            this.but_Akyro.Click += new System.EventHandler(this.but_Akyro_Click);
            // 
            // lbl_LabelLineMessage
            // 
            this.lbl_LabelLineMessage.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D;
            this.lbl_LabelLineMessage.Font = new System.Drawing.Font("Microsoft Sans Serif", 9.75F, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, ((System.Byte)(161)));
            this.lbl_LabelLineMessage.Location = new System.Drawing.Point(0, 75);
            this.lbl_LabelLineMessage.Name = "lbl_LabelLineMessage";
            this.lbl_LabelLineMessage.Size = new System.Drawing.Size(400, 21);
            this.lbl_LabelLineMessage.TabIndex = 1;
            this.lbl_LabelLineMessage.TextAlign = System.Drawing.ContentAlignment.MiddleCenter;
            // 
            // Frm_MessageUpdating
            // 
            this.AutoScaleBaseSize = new System.Drawing.Size(5, 13);
            this.CancelButton = this.but_Akyro;
            this.ClientSize = new System.Drawing.Size(398, 126);
            this.Controls.Add(this.lbl_LabelLineMessage);
            this.Controls.Add(this.but_Akyro);
            this.Controls.Add(this.lbl_LabelMessage);
            this.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedToolWindow;
            this.MaximizeBox = false;
            this.MinimizeBox = false;
            this.Name = "Frm_MessageUpdating";
            this.ShowInTaskbar = false;
            this.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen;
            this.TopMost = true;
            this.Closing += new System.ComponentModel.CancelEventHandler(this.Frm_MessageUpdating_Closing);
            this.ResumeLayout(false);

        }
        #endregion

        /// <summary>
        /// The Cancel button goes through Close, so it follows the same hide-or-close rule as the
        /// cross in the Closing handler.
        /// </summary>
        private void but_Akyro_Click(object sender, System.EventArgs e)
        {
            this.Close();
        }

        /// <summary>
        /// Unless CloseForm is true, a close request only hides the form and is cancelled, so the
        /// same instance can be shown again and CancelFromUser can be read after the window has
        /// gone.
        /// </summary>
        private void Frm_MessageUpdating_Closing(object sender, System.ComponentModel.CancelEventArgs e)
        {
            if(!rboCloseForm)
            {
                // This flag is never reset here, so once the user has cancelled, CancelFromUser
                // stays true for the life of this instance.
                rboCancelFromUser = true;
                this.Hide();
                e.Cancel = true;
            }
        }

        /// <summary>
        /// Set CloseForm to true before calling Close when the form really has to be destroyed;
        /// otherwise Close, the Cancel button and the cross all just hide it.
        /// </summary>
        private bool rboCloseForm = false;

        /// <summary>
        /// No el valor true te envuelve La orden "Closing" del Form..de lo contrario "just Hide it!"
        /// <para>Yes the value true it covering "Closing" event..otherwise I am "just Hide it!"</para>
        /// </summary>
        public bool CloseForm
        {
            get {return rboCloseForm;}
            set {rboCloseForm = value;}
        }

        private bool rboCancelFromUser;

        /// <summary>
        /// Get Value True if the user close qith the Cross..
        /// <para>Get Value True if user press the Cross to Close the Form.</para>
        /// </summary>
        public bool CancelFromUser
        {
            get {return rboCancelFromUser;}
        }

        /// <summary>
        /// Get Label first Line to Edit
        /// </summary>
        public System.Windows.Forms.Label LabelMessage
        {
            get {return lbl_LabelMessage;}
        }

        /// <summary>
        /// Get Label second Line to Edit
        /// </summary>
        public System.Windows.Forms.Label LabelLineMessage
        {
            get {return lbl_LabelLineMessage;}
        }
    }
}
