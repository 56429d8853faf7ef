/*
 * Modal dialog with a message label, a text box and two buttons. Continue copies the text box into
 * a private field that TextBoxValue returns, and Cancel clears that field. The TextBoxValue setter
 * fills only the text box, so the getter returns "" until Continue is clicked. AcceptButton and
 * CancelButton tie Enter and Escape to the two buttons.
 */
using System;
using System.Drawing;
using System.Windows.Forms;

namespace AlnoLin.General.InputBoxesForms
{
  public class Frm_InputBoxStr : System.Windows.Forms.Form
  {
    private System.Windows.Forms.TextBox txt_InputValue;
    internal System.Windows.Forms.Label lbl_Message;
    private System.Windows.Forms.Button but_Synexia;
    private System.Windows.Forms.Button but_Akyro;
    private System.ComponentModel.IContainer components;

    public Frm_InputBoxStr()
    {
      //
      // Required for Windows Form Designer support
      //
      InitializeComponent();
    }

    protected override void Dispose( bool disposing )
    {
      if( disposing )
      {
        if (components != null) 
        {
          components.Dispose();
        }
      }
      base.Dispose( disposing );
    }


#region Windows Form Designer generated code
    private void InitializeComponent()
    {
      System.Resources.ResourceManager resources = new System.Resources.ResourceManager(typeof(Frm_InputBoxStr));
      this.txt_InputValue = new System.Windows.Forms.TextBox();
      this.lbl_Message = new System.Windows.Forms.Label();
      this.but_Synexia = new System.Windows.Forms.Button();
      this.but_Akyro = new System.Windows.Forms.Button();
      this.SuspendLayout();
      // 
      // txt_InputValue
      // 
      this.txt_InputValue.Location = new System.Drawing.Point(4, 76);
      this.txt_InputValue.Name = "txt_InputValue";
      this.txt_InputValue.Size = new System.Drawing.Size(388, 20);
      this.txt_InputValue.TabIndex = 0;
      this.txt_InputValue.Text = "";
      // 
      // lbl_Message
      // 
      this.lbl_Message.Location = new System.Drawing.Point(4, 3);
      this.lbl_Message.Name = "lbl_Message";
      this.lbl_Message.Size = new System.Drawing.Size(300, 68);
      this.lbl_Message.TabIndex = 1;
      // 
      // but_Synexia
      // 
      this.but_Synexia.Image = ((System.Drawing.Image)(resources.GetObject("but_Synexia.Image")));
      this.but_Synexia.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft;
      this.but_Synexia.Location = new System.Drawing.Point(308, 7);
      this.but_Synexia.Name = "but_Synexia";
      this.but_Synexia.Size = new System.Drawing.Size(84, 24);
      this.but_Synexia.TabIndex = 2;
      this.but_Synexia.Text = "&Συνέχεια";
      this.but_Synexia.TextAlign = System.Drawing.ContentAlignment.MiddleRight;
      this.but_Synexia.Click += new System.EventHandler(this.but_Synexia_Click);
      // 
      // but_Akyro
      // 
      this.but_Akyro.DialogResult = System.Windows.Forms.DialogResult.Cancel;
      this.but_Akyro.Image = ((System.Drawing.Image)(resources.GetObject("but_Akyro.Image")));
      this.but_Akyro.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft;
      this.but_Akyro.Location = new System.Drawing.Point(308, 43);
      this.but_Akyro.Name = "but_Akyro";
      this.but_Akyro.Size = new System.Drawing.Size(84, 24);
      this.but_Akyro.TabIndex = 3;
      this.but_Akyro.Text = "&Άκυρο";
      this.but_Akyro.TextAlign = System.Drawing.ContentAlignment.MiddleRight;
      this.but_Akyro.Click += new System.EventHandler(this.but_Akyro_Click);
      // 
      // Frm_InputBoxStr
      // 
      this.AcceptButton = this.but_Synexia;
      this.AutoScaleBaseSize = new System.Drawing.Size(5, 13);
      this.CancelButton = this.but_Akyro;
      this.ClientSize = new System.Drawing.Size(396, 98);
      this.Controls.Add(this.but_Akyro);
      this.Controls.Add(this.but_Synexia);
      this.Controls.Add(this.lbl_Message);
      this.Controls.Add(this.txt_InputValue);
      this.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedToolWindow;
      this.MaximizeBox = false;
      this.MinimizeBox = false;
      this.Name = "Frm_InputBoxStr";
      this.ShowInTaskbar = false;
      this.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen;
      this.ResumeLayout(false);

    }
#endregion
    private void but_Synexia_Click(object sender, System.EventArgs e)
    {
      rcTextBoxValue = this.txt_InputValue.Text;
      this.Close();
    }

    private void but_Akyro_Click(object sender, System.EventArgs e)
    {
      // but_Akyro also carries DialogResult.Cancel, so ShowDialog reports Cancel as well as the
      // value being cleared.
      rcTextBoxValue = "";
      this.Close();
    }
    //  ---------------------------------------------------------------------------
    internal String TextBoxValue
    {
      // This returns the value captured by a button, not the live text box contents.
      get
      {
        return rcTextBoxValue;
      }
      set
      {
        txt_InputValue.Text = value;
      }
    }
    //  ---------------------------------------------------------------------------
    private String rcTextBoxValue = "";
    //  ---------------------------------------------------------------------------
  }
}
