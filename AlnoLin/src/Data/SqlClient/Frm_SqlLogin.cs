/*
 * Shows a dialog that collects SQL Server connection details (server, integrated or SQL
 * authentication, user, password, database) and exposes them through properties. The caller fills
 * these properties, shows the form, then reads them back along with ConnectPress. Each edit
 * re-runs ConnectButtonEnabled, which enables Connect only when a server, credentials where
 * needed, and a database are all present. Opening the database list writes the current fields into
 * the SqlConnectionString given to the constructor and fills the list from its GetDataBases.
 * Closing is cancelled and the form is hidden instead, so the same instance and its entered values
 * can be shown again.
 */
using System;
using System.ComponentModel;
using System.Drawing;
using System.Windows.Forms;
using System.Resources;
using System.Data.SqlClient;

using AlnoLin.Program;

namespace AlnoLin.Data.SqlClient
{
    public class Frm_SqlLogin : System.Windows.Forms.Form
    {
        private Container components = null;
        /// <summary>
        /// Mirrors whether the database row is visible; it starts true to match the designer, so
        /// the setter changes the form height only on a real change.
        /// </summary>
        private bool rbCanSelectDBase = true;
        private System.Windows.Forms.Button but_Connect;
        private System.Windows.Forms.Button but_Cancel;
        private System.Windows.Forms.Label lbl_Server;
        private System.Windows.Forms.ComboBox cbo_Server;
        private System.Windows.Forms.Label lbl_User;
        private System.Windows.Forms.TextBox txt_User;
        private System.Windows.Forms.TextBox txt_Pass;
        private System.Windows.Forms.Label lbl_Pass;
        private System.Windows.Forms.Label lbl_DBase;
        private System.Windows.Forms.CheckBox chc_NTAuthentication;
        private System.Windows.Forms.ComboBox cbo_DBase;
        /// <summary>
        /// Set true only by the Connect button and reset on every activation, so a stale value
        /// never survives a reopened dialog.
        /// </summary>
        private bool rbConnectPress = false;
        private bool rbGetUserDBasesOnly = false;
        private string rstDataBaseFilter = "";
        /// <summary>
        /// Shared with the caller; the database drop-down overwrites its server and credential
        /// members each time the list opens.
        /// </summary>
        private SqlConnectionString roSqlCnnStr;

        public Frm_SqlLogin(SqlConnectionString oSqlCnnStr)
        {
            InitializeComponent();
            roSqlCnnStr = oSqlCnnStr;
        }
        protected override void Dispose(bool disposing)
        {
            if (disposing) { if (components != null) { components.Dispose(); } }
            base.Dispose(disposing);
        }
        /// <summary>
        /// Connect starts disabled and integrated authentication starts checked, so user and
        /// password start disabled; AcceptButton and CancelButton map Enter and Esc to the two
        /// buttons.
        /// </summary>
        private void InitializeComponent()
        {   
            System.Resources.ResourceManager rm = new System.Resources.ResourceManager(typeof(Frm_SqlLogin));

            this.but_Connect = new System.Windows.Forms.Button();
            this.but_Cancel = new System.Windows.Forms.Button();
            this.lbl_Server = new System.Windows.Forms.Label();
            this.cbo_Server = new System.Windows.Forms.ComboBox();
            this.chc_NTAuthentication = new System.Windows.Forms.CheckBox();
            this.lbl_User = new System.Windows.Forms.Label();
            this.txt_User = new System.Windows.Forms.TextBox();
            this.txt_Pass = new System.Windows.Forms.TextBox();
            this.lbl_Pass = new System.Windows.Forms.Label();
            this.lbl_DBase = new System.Windows.Forms.Label();
            this.cbo_DBase = new System.Windows.Forms.ComboBox();
            
            this.SuspendLayout();

            // but_Connect
            this.but_Connect.Enabled = false;
            this.but_Connect.Image = (System.Drawing.Image)(rm.GetObject("but_Connect.Image"));
            this.but_Connect.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft;
            this.but_Connect.Location = new System.Drawing.Point(305, 20);
            this.but_Connect.Name = "but_Connect";
            this.but_Connect.Size = new System.Drawing.Size(100, 28);
            this.but_Connect.TabIndex = 9;
            this.but_Connect.Text = "&Σύνδεση";
            this.but_Connect.Click += new System.EventHandler(this.but_Connect_Click);

            // but_Cancel
            this.but_Cancel.DialogResult = System.Windows.Forms.DialogResult.Cancel;
            this.but_Cancel.Image = (System.Drawing.Image)(rm.GetObject("but_Cancel.Image"));
            this.but_Cancel.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft;
            this.but_Cancel.Location = new System.Drawing.Point(305, 64);
            this.but_Cancel.Name = "but_Cancel";
            this.but_Cancel.Size = new System.Drawing.Size(100, 28);
            this.but_Cancel.TabIndex = 10;
            this.but_Cancel.Text = "&Ακύρωση";
            this.but_Cancel.Click += new System.EventHandler(this.but_Cancel_Click);

            // lbl_Server
            this.lbl_Server.Font = new System.Drawing.Font("Microsoft Sans Serif", 8.25F, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, ((System.Byte)(161)));
            this.lbl_Server.Location = new System.Drawing.Point(2, 2);
            this.lbl_Server.Name = "lbl_Server";
            this.lbl_Server.Size = new System.Drawing.Size(131, 21);
            this.lbl_Server.TabIndex = 0;
            this.lbl_Server.Text = "Όνομα &Διακομιστή.:";
            this.lbl_Server.TextAlign = System.Drawing.ContentAlignment.MiddleLeft;

            // cbo_Server
            this.cbo_Server.Location = new System.Drawing.Point(137, 2);
            this.cbo_Server.Name = "cbo_Server";
            this.cbo_Server.Size = new System.Drawing.Size(156, 21);
            this.cbo_Server.TabIndex = 1;
            this.cbo_Server.TextChanged += new System.EventHandler(this.cbo_Server_TextChanged);

            // chc_NTAuthentication
            this.chc_NTAuthentication.Checked = true;
            this.chc_NTAuthentication.CheckState = System.Windows.Forms.CheckState.Checked;
            this.chc_NTAuthentication.Font = new System.Drawing.Font("Microsoft Sans Serif", 8.25F, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, ((System.Byte)(161)));
            this.chc_NTAuthentication.Location = new System.Drawing.Point(100, 35);
            this.chc_NTAuthentication.Name = "chc_NTAuthentication";
            this.chc_NTAuthentication.Size = new System.Drawing.Size(193, 17);
            this.chc_NTAuthentication.TabIndex = 2;
            this.chc_NTAuthentication.Text = "Χ&ρήση Αξιόπιστης Σύνδεσης.";
            this.chc_NTAuthentication.CheckedChanged += new System.EventHandler(this.chc_NTAuthentication_CheckedChanged);

            // lbl_User
            this.lbl_User.Enabled = false;
            this.lbl_User.Font = new System.Drawing.Font("Microsoft Sans Serif", 8.25F, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, ((System.Byte)(161)));
            this.lbl_User.Location = new System.Drawing.Point(2, 59);
            this.lbl_User.Name = "lbl_User";
            this.lbl_User.Size = new System.Drawing.Size(131, 20);
            this.lbl_User.TabIndex = 3;
            this.lbl_User.Text = "Όνομα &Χρήστη.:";
            this.lbl_User.TextAlign = System.Drawing.ContentAlignment.MiddleLeft;

            // txt_User
            this.txt_User.Enabled = false;
            this.txt_User.Location = new System.Drawing.Point(137, 59);
            this.txt_User.Name = "txt_User";
            this.txt_User.Size = new System.Drawing.Size(156, 20);
            this.txt_User.TabIndex = 4;
            this.txt_User.Text = "";
            this.txt_User.TextChanged += new System.EventHandler(this.txt_User_TextChanged);

            // txt_Pass
            this.txt_Pass.Enabled = false;
            this.txt_Pass.Location = new System.Drawing.Point(137, 83);
            this.txt_Pass.Name = "txt_Pass";
            this.txt_Pass.PasswordChar = '*';
            this.txt_Pass.Size = new System.Drawing.Size(156, 20);
            this.txt_Pass.TabIndex = 6;
            this.txt_Pass.Text = "";

            // lbl_Pass
            this.lbl_Pass.Enabled = false;
            this.lbl_Pass.Font = new System.Drawing.Font("Microsoft Sans Serif", 8.25F, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, ((System.Byte)(161)));
            this.lbl_Pass.Location = new System.Drawing.Point(2, 83);
            this.lbl_Pass.Name = "lbl_Pass";
            this.lbl_Pass.Size = new System.Drawing.Size(131, 20);
            this.lbl_Pass.TabIndex = 5;
            this.lbl_Pass.Text = "Κωδικός &Πρόσβασης.:";
            this.lbl_Pass.TextAlign = System.Drawing.ContentAlignment.MiddleLeft;

            // lbl_DBase
            this.lbl_DBase.Font = new System.Drawing.Font("Microsoft Sans Serif", 8.25F, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, ((System.Byte)(161)));
            this.lbl_DBase.Location = new System.Drawing.Point(2, 115);
            this.lbl_DBase.Name = "lbl_DBase";
            this.lbl_DBase.Size = new System.Drawing.Size(131, 21);
            this.lbl_DBase.TabIndex = 7;
            this.lbl_DBase.Text = "&Βάση Δεδομένων.:";
            this.lbl_DBase.TextAlign = System.Drawing.ContentAlignment.MiddleLeft;

            // cbo_DBase
            this.cbo_DBase.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList;
            this.cbo_DBase.Location = new System.Drawing.Point(137, 115);
            this.cbo_DBase.Name = "cbo_DBase";
            this.cbo_DBase.Size = new System.Drawing.Size(156, 21);
            this.cbo_DBase.TabIndex = 8;
            this.cbo_DBase.DropDown += new System.EventHandler(this.cbo_DBase_DropDown);
            this.cbo_DBase.SelectedValueChanged += new System.EventHandler(this.cbo_DBase_SelectedValueChanged);

            // Frm_SqlLogin
            this.AcceptButton = this.but_Connect;
            this.AutoScaleBaseSize = new System.Drawing.Size(5, 13);
            this.CancelButton = this.but_Cancel;
            this.ClientSize = new System.Drawing.Size(414, 144);
            this.Controls.Add(this.cbo_DBase);
            this.Controls.Add(this.lbl_DBase);
            this.Controls.Add(this.txt_Pass);
            this.Controls.Add(this.lbl_Pass);
            this.Controls.Add(this.txt_User);
            this.Controls.Add(this.lbl_User);
            this.Controls.Add(this.chc_NTAuthentication);
            this.Controls.Add(this.cbo_Server);
            this.Controls.Add(this.lbl_Server);
            this.Controls.Add(this.but_Cancel);
            this.Controls.Add(this.but_Connect);
            this.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle;
            this.Icon = (System.Drawing.Icon)(rm.GetObject("$this.Icon"));
            this.MaximizeBox = false;
            this.MinimizeBox = false;
            this.Name = "Frm_SqlLogin";
            this.ShowInTaskbar = false;
            this.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent;
            this.Text = "Σύνδεση σε Διακομιστή SQL";
            this.Closing += new System.ComponentModel.CancelEventHandler(this.Frm_SqlLogin_Closing);
            this.Activated += new System.EventHandler(this.Frm_SqlLogin_Activated);

            this.ResumeLayout(false);
        }

        /// <summary>
        /// Setting this raises CheckedChanged only when the value differs, and that handler clears
        /// or enables the credential fields.
        /// </summary>
        public bool NTAuthentication
        {
            get { return chc_NTAuthentication.Checked; }
            set { chc_NTAuthentication.Checked = value; }
        }
        /// <summary>
        /// Hides the checkbox but keeps its checked state, so the authentication mode is still in
        /// force.
        /// </summary>
        public bool CanChangeAuthentication
        {
            get { return chc_NTAuthentication.Visible; }
            set { chc_NTAuthentication.Visible = value; }
        }
        public bool CanChangeUserName
        {
            get { return txt_User.Visible; }
            set { lbl_User.Visible = value; txt_User.Visible = value; }
        }
        public bool CanChangePassword
        {
            get { return txt_Pass.Visible; }
            set { lbl_Pass.Visible = value; txt_Pass.Visible = value; }
        }
        /// <summary>
        /// The setter replaces all items, and the getter casts each item back to string.
        /// </summary>
        public string[] ServerItems
        {
            set
            {
                cbo_Server.Items.Clear();
                for (int i = 0; i < value.Length; i++)
                {
                    cbo_Server.Items.Add(value[i]);
                }
            }
            get
            {
            string[] tmpItems = new string[cbo_Server.Items.Count];
                for (int i = 0; i < cbo_Server.Items.Count; i++)
                {
                    tmpItems[i] = (string)cbo_Server.Items[i];
                }
                return tmpItems;
            }
        }
        /// <summary>
        /// An empty list gets the value as its only item so that SelectedItem has something to
        /// match; the getter returns the typed text, which may not be in the list.
        /// </summary>
        public string Server
        {
            set
            {
                if (cbo_Server.Items.Count == 0)
                {
                    ServerItems = new string[] { value };
                }
                cbo_Server.SelectedItem = value;
            }
            get { return cbo_Server.Text; }
        }
        public string UserName
        {
            set { txt_User.Text = value; }
            get { return txt_User.Text; }
        }
        public string Password
        {
            set { txt_Pass.Text = value; }
            get { return txt_Pass.Text; }
        }
        /// <summary>
        /// For example, hiding the row shrinks the form by the combo height (21 in the designer),
        /// and showing it again restores that height.
        /// </summary>
        public bool CanSelectDBase
        {
            set
            {
                if (rbCanSelectDBase != value)
                {
                    rbCanSelectDBase = value;
                    lbl_DBase.Visible = value;
                    cbo_DBase.Visible = value;
                    if (value)
                    {
                        this.Height += cbo_DBase.Height;
                    }
                    else
                    {
                        this.Height -= cbo_DBase.Height;
                    }
                }
            }
            get { return rbCanSelectDBase; }
        }
        public bool GetUserDBasesOnly
        {
            set { rbGetUserDBasesOnly = value; }
            get { return rbGetUserDBasesOnly; }
        }
        public string DataBaseFilter
        {
            set { rstDataBaseFilter = value; }
            get { return rstDataBaseFilter; }
        }
        public string[] DataBaseItems
        {
            set
            {
                cbo_DBase.Items.Clear();
                for (int i = 0; i < value.Length; i++)
                {
                    cbo_DBase.Items.Add(value[i]);
                }
            }
            get
            {
            string[] tmpItems = new string[cbo_DBase.Items.Count];
                for (int i = 0; i < cbo_DBase.Items.Count; i++)
                {
                    tmpItems[i] = (string)cbo_DBase.Items[i];
                }
                return tmpItems;
            }
        }
        /// <summary>
        /// The getter returns null when nothing is selected, which ConnectButtonEnabled treats as
        /// no database.
        /// </summary>
        public string DataBase
        {
            set
            {
                if (cbo_DBase.Items.Count == 0)
                {
                    DataBaseItems = new string[] { value };
                }
                cbo_DBase.SelectedItem = value;
            }
            get { return (string)cbo_DBase.SelectedItem; }
        }
        public bool ConnectPress
        {
            get { return rbConnectPress; }
        }

        private void Frm_SqlLogin_Activated(object sender, System.EventArgs e)
        {
            rbConnectPress = false;
        }
        /// <summary>
        /// Cancelling and hiding keeps the instance and its field values alive for the caller to
        /// read afterwards.
        /// </summary>
        private void Frm_SqlLogin_Closing(object sender, System.ComponentModel.CancelEventArgs e)
        {
            e.Cancel = true;
            this.Hide();
        }
        /// <summary>
        /// The flag is set before Close, so it is already true when the Closing handler hides the
        /// form.
        /// </summary>
        private void but_Connect_Click(object sender, System.EventArgs e)
        {
            rbConnectPress = true;
            this.Close();
        }
        private void but_Cancel_Click(object sender, System.EventArgs e)
        {
            rbConnectPress = false;
            this.Close();
        }
        private void cbo_Server_TextChanged(object sender, System.EventArgs e)
        {
            ConnectButtonEnabled();
        }
        private void txt_User_TextChanged(object sender, System.EventArgs e)
        {
            ConnectButtonEnabled();
        }
        /// <summary>
        /// Clearing txt_User raises its own TextChanged, but the final call here also covers the
        /// unchecked branch, where no text changes.
        /// </summary>
        private void chc_NTAuthentication_CheckedChanged(object sender, System.EventArgs e)
        {
            if (chc_NTAuthentication.Checked)
            {
                txt_User.Text = ""; txt_Pass.Text = "";
                lbl_User.Enabled = false; txt_User.Enabled = false;
                lbl_Pass.Enabled = false; txt_Pass.Enabled = false;
            }
            else
            {
                lbl_User.Enabled = true; txt_User.Enabled = true;
                lbl_Pass.Enabled = true; txt_Pass.Enabled = true;
            }
            ConnectButtonEnabled();
        }
        private void cbo_DBase_SelectedValueChanged(object sender, System.EventArgs e)
        {
            ConnectButtonEnabled();
        }

        /// <summary>
        /// The wait cursor covers the database query, and the previous cursor is restored at the
        /// end.
        /// </summary>
        private void cbo_DBase_DropDown(object sender, System.EventArgs e)
        {
        Cursor tmpCursor;
            tmpCursor = ProgramUtils.SetFormCursor(Cursors.WaitCursor);

            roSqlCnnStr.Server = Server;
            // Integrated mode sends blank credentials; otherwise the typed user and password are
            // sent with IntegratedSecurity set to FALSE.
            if (NTAuthentication)
            {
                roSqlCnnStr.IntegratedSecurity = "SSPI";
                roSqlCnnStr.UserName = "";
                roSqlCnnStr.Password = "";
            }
            else
            {
                roSqlCnnStr.IntegratedSecurity = "FALSE";
                roSqlCnnStr.UserName = UserName;
                roSqlCnnStr.Password = Password;
            }
            // Selecting index 0 raises SelectedValueChanged, which re-evaluates the Connect button
            // with the newly selected database.
            DataBaseItems = roSqlCnnStr.GetDataBases();
            if (DataBaseItems.Length > 0)
            {
                cbo_DBase.SelectedIndex = 0;
            }
            ProgramUtils.SetFormCursor(tmpCursor);
        }
        /// <summary>
        /// For example, with server "S", integrated unchecked and an empty user, the result is
        /// false. With a user "u" but no database selected, it is still false. Only when a database
        /// is also selected does it become true.
        /// </summary>
        private void ConnectButtonEnabled()
        {
        bool blEnabled;
            blEnabled = false;
            if (cbo_Server.Text.Length > 0)
            {
                if (chc_NTAuthentication.Checked)
                {
                    blEnabled = true;
                }
                else if (txt_User.Text.Length > 0)
                {
                    blEnabled = true;
                }
                else
                {
                    blEnabled = false;
                }
            }
            else
            {
                blEnabled = false;
            }

            if (blEnabled)
            {
                // A database name made only of spaces counts as empty.
                if (DataBase != null && DataBase.Trim().Length > 0)
                {
                    blEnabled = true;
                }
                else
                {
                    blEnabled = false;
                }
            }

            but_Connect.Enabled = blEnabled;
        }
        /// <summary>
        /// The shared program key handler gets first chance at each key; returning true stops the
        /// form's default key processing.
        /// </summary>
        protected override bool ProcessCmdKey(ref System.Windows.Forms.Message msg, System.Windows.Forms.Keys keyData)
        {

            if (ProgramUtils.FormProcessCmdKey(keyData, this))
            {
                return true;
            }
            return base.ProcessCmdKey(ref msg, keyData);
        }
    }
}
