/*
 * Binds a Field value to a WinForms TextBox, keeping the box text in step with the field's
 * formatted value and handling focus colors, caret selection and a few keys. Each constructor
 * stores the TextBox, and InitClass then saves its colors, attaches seven event handlers, sets
 * MaxLength and shows the formatted value. Code that writes the box goes through SetTextBoxText,
 * which raises rboInnerChange so TextChanged ignores that echo. Typing while focused updates only
 * the base value, and Leave rewrites the box with the formatted result. Dispose detaches the
 * handlers and the box.
 */
using System;
using System.Drawing;
using System.ComponentModel;
using System.Data;
using System.Windows.Forms;
using AlnoLin;


namespace AlnoLin.General.Format
{
	// FieldEdit: Clase para formatear campos de tipo TextBox
	//Versión:     2018-06-06
	public class FieldEdit : Field
	{
		/// <summary>
		/// Assigned by every constructor before InitClass, which reads its colors and attaches
		/// handlers to it; Dispose sets it to null.
		/// </summary>
		private TextBox  roTextBox;

		private bool     rbDisposed;

		private string   rstDBFieldName;  // DBFieldName del control ADO

		/// <summary>
		/// Focus colors start equal to the box's own colors, so focus shows no visible change until
		/// these are set.
		/// </summary>
		private Color    renuBackColorFocus;
		/// <summary>
		/// Captured again on every Enter and restored on Leave, so colors changed by other code
		/// while the box is unfocused are kept.
		/// </summary>
		private Color    renuBackColor;
		private Color    renuForeColorFocus;
		private Color    renuForeColor;

		/// <summary>
		/// Read as bit flags; when ClearInFirstChar and SelectOnFocus are both set, TextBox_Enter
		/// applies only ClearInFirstChar.
		/// </summary>
		private FieldEditAction renuAction;

		/// <summary>
		/// True only while SetTextBoxText runs, so TextChanged events raised by this class's own
		/// writes are not fed back into the value.
		/// </summary>
		private bool     rboInnerChange;
		/// <summary>
		/// Set by Enter and cleared at the end of Leave; TextChanged uses it to decide whether new
		/// text came from the user.
		/// </summary>
		private bool     rboFlagOnFocus;
		/// <summary>
		/// Armed on Enter when Action has ClearInFirstChar; the first KeyPress empties the box, and
		/// navigation keys disarm it first.
		/// </summary>
		private bool     rboFlagClearInFirstChar;

		/// <summary>
		/// Shared by every instance: true gives a zero-length caret (insert), false keeps a
		/// one-character selection to mimic overtype.
		/// </summary>
		public static bool InsertKeyState = true;   // Keyboard is in 'Insert' state
													//==========================================================================================================
		public FieldEdit(TextBox oTextBox, TypeCode enuTypeCode) : base(enuTypeCode)
		{
			this.roTextBox = oTextBox;

			InitClass();
		}

		public FieldEdit(TextBox oTextBox, Type oType) : base(oType)
		{
			this.roTextBox = oTextBox;

			InitClass();
		}

		/// <summary>
		/// InitClass runs before DBFieldName, AllowNull and LenOfDigits are taken from the column,
		/// so its first MaxLength and text use the base defaults.
		/// </summary>
		public FieldEdit(TextBox oTextBox, DataColumn oDataColumn) : base(oDataColumn.DataType)
		{
			this.roTextBox = oTextBox;

			InitClass();

			this.DBFieldName = oDataColumn.ColumnName;
			this.AllowNull   = oDataColumn.AllowDBNull;

			// LenOfDigits is taken from the column's MaxLength only for string columns with a limit;
			// a column with no limit reports -1.
			if (this.GetValueTypeCode() == TypeCode.String && oDataColumn.MaxLength >= 0)
			{
				this.LenOfDigits = oDataColumn.MaxLength;
			}

		}
		//==========================================================================================================

		public string DBFieldName
		{
			get
			{
				return this.rstDBFieldName;
			}

			set 
			{
				this.rstDBFieldName = value;
			}
		}

		public string Name
		{
			get
			{
				return this.roTextBox.Name;
			}
		}

		public TextBox TextBox
		{
			get
			{
				return this.roTextBox;
			}
		}

		public Color BackColorFocus
		{
			get
			{
				return this.renuBackColorFocus;
			}
			set
			{
				this.renuBackColorFocus = value;
			}
		}

		public Color ForeColorFocus
		{
			get
			{
				return this.renuForeColorFocus;
			}
			set
			{
				this.renuForeColorFocus = value;
			}
		}

		/// <summary>
		/// The current value of the field is different from the one displayed in the TextBox
		/// </summary>
		public bool InnerChange
		{
			get
			{
				return this.rboInnerChange;
			}
		}

		// Obtiene o establece un valor que describa la acción de cambiar el control activo.

		public FieldEditAction Action
		{
			get
			{
				return this.renuAction;
			}
			set
			{
				this.renuAction = value;
			}
		}
		//==========================================================================================================

		public override void SetValue(string stValue)
		{
			// Each value setter stores through the base first, then rewrites the box, so it shows
			// the formatted value rather than the raw input.
			base.SetValue(stValue);

			SetTextBoxText(this.ToString());
		}

		public override void SetValue(object obValue)
		{
			base.SetValue(obValue);

			SetTextBoxText(this.ToString());
		}

		public override void SetNull()
		{
			base.SetNull();

			SetTextBoxText(this.ToString());
		}

		public override void SetValueTypeCode(TypeCode enuTypeCode)
		{
			base.SetValueTypeCode(enuTypeCode);

			// Skips the box update when no TextBox is attached, as after Dispose.
			if (this.roTextBox != null)
			{
				SetTextBoxMaxLen();
				SetTextBoxText(this.ToString());
			}
		}

		public override string ToString()
		{
			return base.ToString();
		}
		//=============================================================================
		//
		// Código Dispose que debe incluir el patrón Disposable correcto
		//
		public void Dispose()
		{
			Dispose(true);
			GC.SuppressFinalize(this);
		}

		/// <summary>
		/// Only the managed branch does work; after it the TextBox is null, so any method that
		/// touches the box must not be called again.
		/// </summary>
		protected virtual void Dispose(bool bDisposAll)
		{
			if (!this.rbDisposed)
			{
				if (bDisposAll)
				{
					// Liberar otros estados (objetos administrados).
					this.roTextBox.Enter    -= this.TextBox_Enter;
					this.roTextBox.KeyDown  -= this.TextBox_KeyDown;
					this.roTextBox.KeyPress -= this.TextBox_KeyPress;
					this.roTextBox.KeyUp    -= this.TextBox_KeyUp;
					this.roTextBox.TextChanged -= this.TextBox_TextChanged;
					this.roTextBox.Validating -= this.TextBox_Validating;
					this.roTextBox.Leave    -= this.TextBox_Leave;
					this.roTextBox = null;
					this.rbDisposed = true;
				}
			}
		}
		//=============================================================================

		//_________________________PRIVATE METHODS________________________________________

		private void InitClass()
		{
			this.rbDisposed = false;

			this.rstDBFieldName    = "";

			this.renuBackColor = this.roTextBox.BackColor;
			this.renuBackColorFocus = this.renuBackColor;

			this.renuForeColor      = this.roTextBox.ForeColor;
			this.renuForeColorFocus = this.renuForeColor;

			this.renuAction = FieldEditAction.ClearInFirstChar;

			this.rboInnerChange = false;

			this.rboFlagClearInFirstChar = false;
			this.rboFlagOnFocus          = false;

			this.roTextBox.Enter    += new System.EventHandler(TextBox_Enter);
			this.roTextBox.KeyDown  += new System.Windows.Forms.KeyEventHandler(TextBox_KeyDown);
			this.roTextBox.KeyPress += new System.Windows.Forms.KeyPressEventHandler(TextBox_KeyPress);
			this.roTextBox.KeyUp    += new System.Windows.Forms.KeyEventHandler(TextBox_KeyUp);
			this.roTextBox.TextChanged += new System.EventHandler(TextBox_TextChanged);
			this.roTextBox.Validating += new System.ComponentModel.CancelEventHandler(TextBox_Validating);
			this.roTextBox.Leave    += new System.EventHandler(TextBox_Leave);

			SetTextBoxMaxLen();
			SetTextBoxText(this.ToString());
		}

		private void SetTextBoxMaxLen()
		{
			if (this.roTextBox != null)
			{
				// 32767 is the default TextBox limit; it is lowered only for string fields, e.g.
				// LenOfDigits 20 gives MaxLength 20.
				this.roTextBox.MaxLength = 32767;

				if (this.GetValueTypeCode() == FString.GetFieldTypeCode())
				{
					if (this.LenOfDigits < 32767)
					{
						this.roTextBox.MaxLength = this.LenOfDigits;
					}
				}
			}
		}

		private void SetTextBoxText(string stTextToDisplay)
		{
			// Raising the flag before writing Text makes the resulting TextChanged a no-op; the
			// caret is then placed after the last character.
			this.rboInnerChange = true;

			this.roTextBox.Text = stTextToDisplay;

			this.roTextBox.SelectionStart  = stTextToDisplay.Length;
			this.roTextBox.SelectionLength = stTextToDisplay.Length;

			this.rboInnerChange = false;
		}

		//___________________
		// TextBox EVENTS >>>
		 
		private void TextBox_Enter(Object sender, System.EventArgs e)
		{
			this.rboFlagOnFocus = true;

			this.renuBackColor = this.roTextBox.BackColor;
			this.renuForeColor = this.roTextBox.ForeColor;

			this.roTextBox.BackColor = this.renuBackColorFocus;
			this.roTextBox.ForeColor = this.renuForeColorFocus;

			// Whichever branch is taken, the caret ends as a zero-length or one-character
			// selection matching InsertKeyState, except with SelectOnFocus.
			if ((this.Action & FieldEditAction.ClearInFirstChar) > 0)
			{
				this.rboFlagClearInFirstChar = true;

				if (FieldEdit.InsertKeyState)   // Insert
				{
					this.roTextBox.SelectionLength = 0;
				}
				else     // Overtype
				{
					this.roTextBox.SelectionLength = 1;
				}
			}
			else if ((this.Action & FieldEditAction.SelectOnFocus) > 0)
			{
				this.rboFlagClearInFirstChar = false;

				this.roTextBox.SelectAll();
			}
			else
			{
				this.rboFlagClearInFirstChar = false;

				if (FieldEdit.InsertKeyState)   // Insert
				{
					this.roTextBox.SelectionLength = 0;
				}
				else     // Overtype
				{
					this.roTextBox.SelectionLength = 1;
				}
			}
		}
		//________________

		private void TextBox_KeyDown(Object sender, KeyEventArgs e)
		{
			// Hidden, disabled or read-only boxes get no key handling; the same guards open
			// KeyPress and Validating.
			if (!this.roTextBox.Visible)
			{
				return;
			}

			if (!this.roTextBox.Enabled)
			{
				return;
			}

			if (this.roTextBox.ReadOnly)
			{
				return;
			}
			//________________

			if (e.KeyCode == Keys.Left
				|| e.KeyCode == Keys.Right
				|| e.KeyCode == Keys.Home
				|| e.KeyCode == Keys.End
				|| e.KeyCode == Keys.Return
				|| e.KeyCode == Keys.Return
				|| e.KeyCode == Keys.Escape
				|| e.KeyCode == Keys.Back)
			{
				this.rboFlagClearInFirstChar = false;

				if (!e.Shift )
				{
					this.roTextBox.SelectionLength = 0;
				}
			}

			// Ctrl+0 on the main or numeric keypad nulls the field only when AllowNull; SetNull
			// redisplays the box and the caret goes to the end.
			if (e.Control)
			{
				if (e.KeyCode == Keys.D0 || e.KeyCode == Keys.NumPad0)
				{
					if (this.AllowNull)
					{
						this.SetNull();
						this.roTextBox.SelectionStart = this.roTextBox.Text.Length;
					}
				}
			}
		}
		//________________

		private void TextBox_KeyPress(Object sender, KeyPressEventArgs e)
		{
			if (!this.roTextBox.Visible)
			{
				return;
			}

			if (!this.roTextBox.Enabled)
			{
				return;
			}

			if (this.roTextBox.ReadOnly)
			{
				return;
			}
			//_______________

			if (this.rboFlagClearInFirstChar)
			{
				this.rboFlagClearInFirstChar = false;

				SetTextBoxText("");
			}
		}
		//_______________

		private void TextBox_KeyUp(Object sender, KeyEventArgs e)
		{
			// Runs after every key to restore the caret width that matches the insert/overtype
			// mode.
			if (!FieldEdit.InsertKeyState && this.roTextBox.SelectionLength == 0)
			{
				this.roTextBox.SelectionLength = 1;
			}
			else if (FieldEdit.InsertKeyState && this.roTextBox.SelectionLength == 1)
			{
				this.roTextBox.SelectionLength = 0;
			}
		}

		//_______________

		private void TextBox_TextChanged(Object sender, System.EventArgs e)
		{
			// Changes made through SetTextBoxText are skipped; all other text changes reach the
			// value.
			if (!this.rboInnerChange)
			{
				if (this.rboFlagOnFocus)     // Cambio por el usuario, ()
				{
					// Only the base value is set, so the box is not rewritten mid-typing, which
					// would move the caret and reformat partial input.
					base.SetValue(this.TextBox.Text);
				}
				else    // Cambio por inicialización del formulario, etc
				{
					// Unfocused changes, such as code writing Text directly, go through the
					// override and are reformatted at once.
					SetValue(this.TextBox.Text);
				}
			}
		}
		//_______________

		private void TextBox_Validating(Object sender, System.ComponentModel.CancelEventArgs e)
		{
			if (!this.roTextBox.Visible)
			{
				return;
			}

			if (!this.roTextBox.Enabled)
			{
				return;
			}

			if (this.roTextBox.ReadOnly)
			{
				return;
			}
			//_______________

			if ((this.Action & FieldEditAction.MustHaveNonEmptyValue) > 0)
			{
				if (!this.IsNull() && this.IsEmpty())
				{
					MessageBox.Show("Το πλαίσιο κειμένου δεν πρέπει να περιέχει κενή τιμή.",
							"Έλεγχος Εισαγωγής Τιμής", 
							MessageBoxButtons.OK, 
							MessageBoxIcon.Asterisk, 
							MessageBoxDefaultButton.Button1);
				}
			}
		}
		//_______________

		private void TextBox_Leave(Object sender, System.EventArgs e)
		{
			// Leave shows the formatted value, puts back the colors saved on Enter, and clears the
			// focus flag last.
			SetTextBoxText(this.ToString());

			this.roTextBox.BackColor = this.renuBackColor;
			this.roTextBox.ForeColor = this.renuForeColor;

			this.rboFlagOnFocus = false;
		}
		//_______________

		/// <summary>
		/// Redisplays the Field.Value to the TextBox control after a format change
		/// </summary>
		protected override void OnFormatChanged()
		{
			// Change the MaxLength of the TextBox
			SetTextBoxMaxLen();

			// Redisplay the Field.Value
			this.SetTextBoxText(this.ToString());

			// MaxLength is reset and the value redisplayed before the base handler runs.
			base.OnFormatChanged();
		}
	}
}
