/*
 * A modal prompt for an unlock code. The caller sets the three Solbetor properties before showing
 * it, OnLoad writes them into the message label, and after the dialog closes the caller reads
 * Solbetor_InsertCode. Continue or Enter returns DialogResult.OK, while Cancel or Escape returns
 * Cancel.
 */
using System;
using System.Drawing;
using System.Windows.Forms;

namespace AlnoLin.Program
{
  /// <summary>
  /// The unlock-code prompt of Προγράμματος_Χρήσεις: shows the program version, the date of the
  /// last usage check and the generated code, and takes the code that the user types. The check of
  /// that code stays in Προγράμματος_Χρήσεις.
  /// </summary>
  public class Frm_PrgLock : System.Windows.Forms.Form
  {
    private System.Windows.Forms.Label lbl_Message;
    private System.Windows.Forms.TextBox txt_InsertCode;
    private System.Windows.Forms.Button but_Synexia;
    private System.Windows.Forms.Button but_Akyro;

    public Frm_PrgLock()
    {
      InitializeComponent();
    }

#region Windows Form Designer generated code
    private void InitializeComponent()
    {
      this.lbl_Message = new System.Windows.Forms.Label();
      this.txt_InsertCode = new System.Windows.Forms.TextBox();
      this.but_Synexia = new System.Windows.Forms.Button();
      this.but_Akyro = new System.Windows.Forms.Button();
      this.SuspendLayout();
      // 
      // lbl_Message
      // 
      this.lbl_Message.Location = new System.Drawing.Point(4, 3);
      this.lbl_Message.Name = "lbl_Message";
      this.lbl_Message.Size = new System.Drawing.Size(300, 68);
      this.lbl_Message.TabIndex = 1;
      // 
      // txt_InsertCode
      // 
      this.txt_InsertCode.Location = new System.Drawing.Point(4, 76);
      this.txt_InsertCode.Name = "txt_InsertCode";
      this.txt_InsertCode.Size = new System.Drawing.Size(388, 20);
      this.txt_InsertCode.TabIndex = 0;
      // 
      // but_Synexia
      // 
      this.but_Synexia.DialogResult = System.Windows.Forms.DialogResult.OK;
      this.but_Synexia.Location = new System.Drawing.Point(308, 7);
      this.but_Synexia.Name = "but_Synexia";
      this.but_Synexia.Size = new System.Drawing.Size(84, 24);
      this.but_Synexia.TabIndex = 2;
      this.but_Synexia.Text = "&Συνέχεια";
      // 
      // but_Akyro
      // 
      this.but_Akyro.DialogResult = System.Windows.Forms.DialogResult.Cancel;
      this.but_Akyro.Location = new System.Drawing.Point(308, 43);
      this.but_Akyro.Name = "but_Akyro";
      this.but_Akyro.Size = new System.Drawing.Size(84, 24);
      this.but_Akyro.TabIndex = 3;
      this.but_Akyro.Text = "&Άκυρο";
      // 
      // Frm_PrgLock
      // 
      this.AcceptButton = this.but_Synexia;
      this.CancelButton = this.but_Akyro;
      this.ClientSize = new System.Drawing.Size(396, 98);
      this.Controls.Add(this.but_Akyro);
      this.Controls.Add(this.but_Synexia);
      this.Controls.Add(this.lbl_Message);
      this.Controls.Add(this.txt_InsertCode);
      this.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedToolWindow;
      this.MaximizeBox = false;
      this.MinimizeBox = false;
      this.Name = "Frm_PrgLock";
      this.ShowInTaskbar = false;
      this.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen;
      this.Text = "Κωδικός Ξεκλειδώματος";
      this.ResumeLayout(false);
      this.PerformLayout();
    }
#endregion

    protected override void OnLoad(EventArgs e)
    {
      // The text is built once at load, so property changes made after showing are not displayed.
      // The date is printed as day/month/year.
      this.lbl_Message.Text = string.Format("Έκδοση {0}\r\nΤελευταίος έλεγχος χρήσης: {1:dd/MM/yyyy}\r\nΚωδικός: {2}\r\nΠληκτρολογήστε τον κωδικό ξεκλειδώματος.",
        Solbetor_AppProductVersion, Solbetor_LastUsageCheck, Solbetor_RandomGeneratedCode);
      base.OnLoad(e);
    }
    //  ---------------------------------------------------------------------------
    public string Solbetor_AppProductVersion { get; set; } = "";

    /// <summary>
    /// If this is never set, it stays DateTime.MinValue.
    /// </summary>
    public DateTime Solbetor_LastUsageCheck { get; set; }

    public string Solbetor_RandomGeneratedCode { get; set; } = "";

    /// <summary>
    /// Returns the text box contents exactly as typed, with no trimming, and an empty string when
    /// nothing was entered.
    /// </summary>
    public string Solbetor_InsertCode
    {
      get
      {
        return this.txt_InsertCode.Text;
      }
    }
    //  ---------------------------------------------------------------------------
  }
}
