/*
 * Combines a caption Label and a TextBox into one UserControl, with the label either stacked above
 * the box or placed to its left or right at a fixed pixel width. Layout runs in two steps that
 * always run together, in this order. SetControlSize sets the control's height from the measured
 * label height and the TextBox height. SetChildSizes then places both children within that height
 * and the current width. Any size, font, visibility, location or AutoSize change on either child,
 * and any size change of the control itself, goes through OnSizeChanged to rerun both steps.
 */
using System;
using System.Drawing;
using System.ComponentModel;
using System.Windows.Forms;


namespace AlnoLin.WinControls
{
    [ToolboxBitmap(@"E:\DotNet\MsNet_4_0\C#_Prgs\Libraries\WindowsForms\Controls\LabelBox\LabelBox.Ico")]
    public class LabelBox : System.Windows.Forms.UserControl
    {
        private System.Windows.Forms.Label lblLabel;
        private System.Windows.Forms.TextBox txtTextBox;
        /// <summary>
        /// Created on the components container, so Dispose releases it along with the container.
        /// </summary>
        private System.Windows.Forms.ToolTip tipControl;
        private System.ComponentModel.IContainer components;
        /// <summary>
        /// False while InitializeComponent runs, and both layout steps do nothing until it is true.
        /// InitializeComponent sets this.Size, which calls the OnSizeChanged override before the
        /// children are fully set up.
        /// </summary>
        private bool  rboInitAll;
        private LabelBoxAlign renuLabelAlign;
        /// <summary>
        /// Label width in pixels for the Left and Right layouts, kept within 0..Width by the
        /// LabelWidth setter. The Top layout ignores it.
        /// </summary>
        private int   rinLabelWidth;
        
        //--------------------------------------------------------//
	    public LabelBox()
	    {
            rboInitAll=false;
            renuLabelAlign = LabelBoxAlign.Top;
            rinLabelWidth=0;
            // Child event handlers wired in here can fire during setup; the false flag above turns
            // them into no-ops.
            InitializeComponent();
            rboInitAll=true;
            // One layout pass after setup replaces the designer's fixed 200x33 bounds with sizes
            // measured from the actual fonts.
            SetControlSize();
            SetChildSizes();
	    }
        //--------------------------------------------------------//
	    protected override void Dispose(bool disposing)
	    {
		    // Only managed disposal releases components, which owns tipControl; the child controls
		    // are disposed by the base class through Controls.
		    if( disposing )
	        if ( components != null )
			    components.Dispose();

		    base.Dispose( disposing );
	    }
	    #region Component Designer generated code
        //--------------------------------------------------------//
	    private void InitializeComponent()
        {
            this.components = new System.ComponentModel.Container();
            this.lblLabel = new System.Windows.Forms.Label();
            this.txtTextBox = new System.Windows.Forms.TextBox();
            this.tipControl = new System.Windows.Forms.ToolTip(this.components);
            
            this.SuspendLayout();
            // 
            // lblLabel
            // 
            this.lblLabel.Location = new System.Drawing.Point(0, 0);
            this.lblLabel.Name = "lblLabel";
            this.lblLabel.Size = new System.Drawing.Size(200, 13);
            this.lblLabel.TabIndex = 0;
            this.lblLabel.FontChanged += new System.EventHandler(Gen_SizeAndFontChanged);
            this.lblLabel.AutoSizeChanged += new System.EventHandler(Gen_SizeAndFontChanged);
            this.lblLabel.VisibleChanged += new System.EventHandler(Gen_SizeAndFontChanged);
            this.lblLabel.SizeChanged += new System.EventHandler(Gen_SizeAndFontChanged);
            this.lblLabel.LocationChanged += new System.EventHandler(Gen_SizeAndFontChanged);
            // 
            // txtTextBox
            // 
            this.txtTextBox.Location = new System.Drawing.Point(0, 13);
            this.txtTextBox.Name = "txtTextBox";
            this.txtTextBox.Size = new System.Drawing.Size(200, 20);
            this.txtTextBox.TabIndex = 1;
            this.txtTextBox.TabStop = false;
            this.txtTextBox.Text = "";
            this.txtTextBox.SizeChanged += new System.EventHandler(Gen_SizeAndFontChanged);
            this.txtTextBox.AutoSizeChanged += new System.EventHandler(Gen_SizeAndFontChanged);
            this.txtTextBox.FontChanged += new System.EventHandler(Gen_SizeAndFontChanged);
            this.txtTextBox.LocationChanged += new System.EventHandler(Gen_SizeAndFontChanged);
            this.txtTextBox.VisibleChanged += new System.EventHandler(Gen_SizeAndFontChanged);
            // --------------------------------------------------------//
            this.Controls.Add(this.txtTextBox);
            this.Controls.Add(this.lblLabel);
            this.Name = "LabelBox";
            this.Size = new System.Drawing.Size(200, 33);
            this.ResumeLayout(false);
	    }
	    #endregion
        #region ================ PROPERTIES ===========================
        //--------------------------------------------------------//
        public new string Name
        {
            get { return base.Name; }
            set
            {
                base.Name=value;
                // Renaming the control renames both children so their L and T suffixes follow the
                // new name.
                SetNamesToChildControls();
            }    
        }
        //--------------------------------------------------------//
        [DesignerSerializationVisibility(DesignerSerializationVisibility.Visible)]
        public new System.Windows.Forms.Control.ControlCollection Controls
        {
            get
            {
                return base.Controls;
            }
        }
        //--------------------------------------------------------//
        [EditorBrowsable(EditorBrowsableState.Never)]
        [Browsable(false)]        
        public override bool AutoScroll
        {
            // This and the other AutoScroll members below only forward to the base class; the
            // attributes hide them from the property grid and IntelliSense.
            get { return base.AutoScroll; }
            set { base.AutoScroll = value; }
        }
        //--------------------------------------------------------//
        [EditorBrowsable(EditorBrowsableState.Never)]
        [Browsable(false)]                
        new public System.Drawing.Size AutoScrollMargin
        {
            get { return base.AutoScrollMargin; }
            set { base.AutoScrollMargin = value; }
        }
        
        //--------------------------------------------------------//
        [EditorBrowsable(EditorBrowsableState.Never)]
        [Browsable(false)]                        
        new public System.Drawing.Size AutoScrollMinSize
        {
            get { return base.AutoScrollMinSize; }
            set { base.AutoScrollMinSize = value; }
        }
        
        //--------------------------------------------------------//
        [EditorBrowsable(EditorBrowsableState.Never)]
        new public System.Drawing.Point AutoScrollPosition
        {
            get { return base.AutoScrollPosition; }
            set { base.AutoScrollPosition = value; }
        }
        //--------------------------------------------------------//
		[Category("Layout")]
		[DesignerSerializationVisibility( DesignerSerializationVisibility.Content )]
		[Description("Η ετικέτα Label του Control, για τον επιπλέον καθορισμό των ιδιοκτήτων της όπως χρώμα, γραμματοσειρά, πηγή δεδομένων κλπ.")]
        public Label Label
		{
			get 
			{
                // Reading the child refreshes its name first, so the designer, which serializes
                // this child's contents, sees a name derived from the current Name.
                SetNamesToChildControls();
                return lblLabel;
			}
        }
		//--------------------------------------------------------//
		[DefaultValue(""), Description("Καθορίζει το ToolTip κείμενο της Label."), Category("Appearance")]
		public string LabelToolTip
		{
            // The text is stored in tipControl keyed by the label, so it exists only as a ToolTip
            // entry and has no field of its own.
            get { return tipControl.GetToolTip(lblLabel); }
            set { tipControl.SetToolTip(lblLabel, value); }
        }
        //--------------------------------------------------------//
		[DesignerSerializationVisibility( DesignerSerializationVisibility.Content )]
		[Description("Το πλαίσιο κειμένου TextBox του Control, για τον επιπλέον καθορισμό των ιδιοκτήτων του όπως χρώμα, γραμματοσειρά, πηγή δεδομένων κλπ.")]
		[Category("Layout")]
		public TextBox TextBox
		{
			get 
			{
                SetNamesToChildControls();
                return txtTextBox;
			}
		}
		//--------------------------------------------------------//
		[DefaultValue(""), Description("Καθορίζει το ToolTip κείμενο του TextBox."), Category("Appearance")]
		public string TextBoxToolTip
		{
            get { return tipControl.GetToolTip(txtTextBox); }
            set { tipControl.SetToolTip(txtTextBox, value); }
		}
        //--------------------------------------------------------//
		[Browsable(false)]
        public ToolTip ControlToolTip
        {
            get { return tipControl; }
        }
		//--------------------------------------------------------//
        [DefaultValue(typeof(LabelBoxAlign), "Top"), Description("Καθορίζει τον τρόπο και την θέση στην οποία θα ευθυγραμμίζεται η ετικέτα Label."), Category("Appearance")]
        public LabelBoxAlign LabelAlign
        {
            get { return renuLabelAlign; }
            set
            {
                renuLabelAlign = value;
                // Both steps rerun because switching between the stacked and side-by-side layouts
                // changes the control's height as well as the child bounds.
                SetControlSize();
                SetChildSizes();
            }
        }
        //--------------------------------------------------------//
        [DefaultValue(0), Description("Καθορίζει το πλάτος σε Pixels που θα έχει η ετικέτα Label όταν ενεργοποιηθεί η ιδιότητα LabelAlign.Left ή LabelAlign.Right."), Category("Layout")]
        public int LabelWidth 
        {
            get { return rinLabelWidth; }
            set
            {
                // The value is clamped against the width at the moment of assignment, e.g. Width
                // 200 turns 250 into 200 and -5 into 0. A later resize does not clamp it again.
                if (value > this.Width) rinLabelWidth = this.Width;
                else if (value < 0) rinLabelWidth = 0;
                else rinLabelWidth = value;
                SetControlSize();
                SetChildSizes();
            }
        }
        //--------------------------------------------------------//
        [Description("Το κείμενο που θα περιέχει το πλαίσιο κειμένου TextBox."), Browsable(true), Category("Appearance")]
        public override string Text 
        {
            // The control's Text is the TextBox's text; the label caption is reached through the
            // Label property.
            get { return txtTextBox.Text; }
            set { txtTextBox.Text = value; }
        }
        //--------------------------------------------------------//
        public override string ToString()
        {
            return "System.Windows.Forms.LabelBox, Text: " + Text;
        }
        //--------------------------------------------------------//
        [Description("Καθορίζει την γραμματοσειρά του κειμένου για το πλαίσιο κειμένου TextBox.")]
        public new Font Font
        {
            get { return txtTextBox.Font; }
            set
            {
                // Setting base.Font as well lets the label, which has not been given its own font,
                // pick up the new font. The getter reports only the TextBox font.
                base.Font = value;
                txtTextBox.Font = value;
            }
        }        
        //--------------------------------------------------------//
        [Description("Καθορίζει το χρώμα φόντου για το πλαίσιο κειμένου TextBox.")]
        public new Color BackColor
        {
            get { return txtTextBox.BackColor; }
            // Only the TextBox changes; the UserControl's own BackColor is left as it is.
            set { txtTextBox.BackColor = value; }
        }
        //--------------------------------------------------------//
        [Description("Καθορίζει το χρώμα του κειμένου για το πλαίσιο κειμένου TextBox.")]
        public new Color ForeColor
        {
            get { return txtTextBox.ForeColor; }
            set { txtTextBox.ForeColor = value; }
        }
        //--------------------------------------------------------//
        #endregion

        //--------------------------------------------------------//
        private int GetLabelHeight()
        {
            // The Graphics comes from the label so the measurement matches its device, and it is
            // disposed before returning.
            Graphics g = lblLabel.CreateGraphics();
            string strMeasure = lblLabel.Text;
            // An empty or blank caption is replaced by a fixed sample string, so the label still
            // reserves one line of text height instead of zero.
            if (strMeasure.Trim().Length == 0) strMeasure = "ABFGHJL - ΓΔΕΟΩΣΨ";
		    System.Drawing.Size size = g.MeasureString(strMeasure,lblLabel.Font).ToSize();
            g.Dispose();
            return size.Height;
        }
        //--------------------------------------------------------//
        private void SetControlSize()
        {
            if (rboInitAll)
            {
                // Label height is measured from its font and text each time, not read from
                // lblLabel.Height, because SetChildSizes itself assigns that height.
                int labelHeight = GetLabelHeight();
                switch (LabelAlign)
                {
                    case LabelBoxAlign.Left:
                        // Side by side, the control is as tall as the taller child, e.g. label 15
                        // and TextBox 20 give Height 20. The Right case below repeats this rule.
                        if (labelHeight > txtTextBox.Height)
                        {
                            Height = labelHeight;
                        }
                        else
                        {
                            Height = txtTextBox.Height;
                        }
                        break;
                    case LabelBoxAlign.Right:                    
                        if (labelHeight > txtTextBox.Height)
                        {
                            Height = labelHeight;
                        }
                        else
                        {
                            Height = txtTextBox.Height;
                        }
                        break;
                    default:
                        // Every alignment other than Left and Right stacks the two children, so
                        // the heights add up, e.g. 13 + 20 = 33, the designer default.
                        int prevHeight = labelHeight;
                        // A hidden label takes no vertical space, leaving only the TextBox height.
                        if (lblLabel.Visible == false) prevHeight = 0;
                        Height = prevHeight + txtTextBox.Height;
                        break;
                }
            }
        }

        

        //--------------------------------------------------------//
        private void SetChildSizes()
        {
            if (rboInitAll)
            {
                // The label's bounds are set explicitly below, so it must not size itself.
                if (lblLabel.AutoSize == true) lblLabel.AutoSize = false;
                // With AutoSize on, the TextBox height follows its font, and SetControlSize reads
                // that height.
                if (txtTextBox.AutoSize == false) txtTextBox.AutoSize = true;

                int lblX, lblY, lblW, lblH;
                int txtX, txtY, txtW, txtH;
                
                switch (LabelAlign)
                {
                    case LabelBoxAlign.Left:
                        lblX = 0; lblY = 0;
                        // If the TextBox is hidden, the label spans the full width.
                        lblW = (txtTextBox.Visible == true ? rinLabelWidth : Width);
                        lblH = GetLabelHeight();
                        txtX = 0;
                        // The variable named txtY carries the horizontal offset and is passed as
                        // the x argument of SetBounds below. With Width 200 and LabelWidth 60, the
                        // label spans 0..60 and the TextBox starts at x 60 with width 140.
                        txtY = lblLabel.Visible == true ? rinLabelWidth : 0;
                        txtW = lblLabel.Visible == true ? (Width - rinLabelWidth) : Width;
                        txtH = txtTextBox.Height;
                        lblLabel.SetBounds(lblX, lblY, lblW, lblH);
                        txtTextBox.SetBounds(txtY, txtX, txtW, txtH);
                        break;
                    case LabelBoxAlign.Right:
                        txtX = 0; txtY = 0;
                        // The TextBox takes the left part, and the label starts where it ends,
                        // e.g. Width 200 and LabelWidth 60 give a TextBox of width 140 with the
                        // label at x 140.
                        txtW = lblLabel.Visible == true ? (Width - rinLabelWidth) : Width;
                        txtH = txtTextBox.Height;
                        lblY = 0;
                        lblX = txtTextBox.Visible == true ? txtW : 0;
                        lblW = txtTextBox.Visible == true ? rinLabelWidth : Width;
                        lblH = GetLabelHeight();
                        lblLabel.SetBounds(lblX, lblY, lblW, lblH);
                        txtTextBox.SetBounds(txtX, txtY, txtW, txtH);
                        break;
                    default:
                        lblX = 0; lblY = 0;
                        lblW = Width;
                        lblH = GetLabelHeight();
                        txtX = 0;
                        // The TextBox sits right under the measured label line, or moves to the
                        // top when the label is hidden.
                        txtY = lblLabel.Visible == true ? lblH : 0;
                        txtW = Width;
                        txtH = txtTextBox.Height;
                        // Both coordinates are zero, so the argument order has no effect here.
                        lblLabel.SetBounds(lblY, lblX, lblW, lblH);
                        txtTextBox.SetBounds(txtX, txtY, txtW, txtH);
                        break;
                }                        
            }
        }
        //--------------------------------------------------------//
    	private void SetNamesToChildControls()
		{
            // Child names are the control name plus L or T, e.g. "lbxCity" gives "lbxCityL" and
            // "lbxCityT". Each name is assigned only when it differs from the current one.
            if (lblLabel.Name!=Name+"L") lblLabel.Name=Name+"L";
            if (txtTextBox.Name!=Name+"T") txtTextBox.Name=Name+"T";
        }
        //--------------------------------------------------------//
        protected override Size DefaultSize { get { return new Size(200, 33); } }

        //--------------------------------------------------------//
        private void Gen_SizeAndFontChanged(object sender, System.EventArgs e)
        {
            // Routes any child change into this control's layout pass. Resizing a child here, or
            // changing this control's Height, can raise further size events, so one change may run
            // the layout more than once.
            OnSizeChanged(e);
        }
        //--------------------------------------------------------//
		[RefreshProperties(System.ComponentModel.RefreshProperties.All)]
		protected override void OnSizeChanged(System.EventArgs e)
		{
			// The base call comes first so SizeChanged subscribers are notified before the
			// children are laid out again.
			base.OnSizeChanged(e);
            SetControlSize();
            SetChildSizes();
		}
        //--------------------------------------------------------//
        protected override void OnEnter(EventArgs e)
        {
            // The TextBox has TabStop off, so keyboard focus reaches it only through this
            // forwarding when the UserControl itself is entered.
            txtTextBox.Focus();
            base.OnEnter(e);
        }
        protected override void OnLoad(System.EventArgs e)
		{
            // Names are fixed before base.OnLoad raises Load, so Load handlers already see the
            // suffixed child names.
            SetNamesToChildControls();
			base.OnLoad(e);
		}
	}
}
