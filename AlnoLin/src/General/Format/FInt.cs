/*
 * Wraps a 32-bit integer as an IField with an optional null state, a limit on its digit count, a
 * display format and change events. Value changes from the constructors, the string and object
 * SetValue overloads and AllowNull pass through SetValue(int); it trims oversized values to 0 with
 * CheckValueLen, lets BeforeChangeValue cancel, then stores the value and raises AfterChangeValue.
 * SetNull and the LenOfDigits setter change the stored value directly. ToString renders the value
 * for display, while the static ToSqlString and ToSqlFieldName build matching SQL literal and
 * column text, with extra wrapping for LIKE comparisons.
 */
using System;
using System.Globalization;
using System.Data;
using AlnoLin.Data;

namespace AlnoLin.General.Format
{
	
	// --------- Η απαρίθμηση ακέραιος δεδομένου 32 bit ---------
	public class FInt : IField
	{
		// --- Σταθερές ---
		private const string costCalcLenFormat = "G";
		private const string costDefaultFormat = "G";
		private const int    coinMinLenOfDigits = 1;			

		// --- Ιδιότητες ---
		private int  rinValue;

		/// <summary>
		/// Maximum digit count a value may have, sign excluded; the LenOfDigits setter keeps it
		/// between coinMinLenOfDigits and MaxLenOfDigits.
		/// </summary>
		private int  rinLenOfDigits;
		/// <summary>
		/// Used only by ToString, and only when it differs from the current culture's decimal-digit
		/// count.
		/// </summary>
		private int  rinLenOfDecimalDigits;


		private string   rstNullText;
		private string   rstFormat;

		private bool     rboAllowNull;
		/// <summary>
		/// True while the field is null; SetNull also zeroes rinValue, so a null field stores 0.
		/// </summary>
		private bool     rboIsNull;

		// --- Επόμενα ---
		public static TypeCode GetFieldTypeCode()
		{
			return TypeCode.Int32;
		}

		public static int MaxLenOfDigits
		{
			get{ 
					// Length of Int32.MaxValue written with "G", 10 digits, which is the upper
					// bound for LenOfDigits.
					return Int32.MaxValue.ToString(costCalcLenFormat).Length;
				}
		}

		public static string ToSqlString(int inValue, ProviderType enuProviderType, bool boForLikeOp)
		{
			string stRetValue = "";
		
			// For LIKE the number becomes a quoted text literal, N-prefixed for any provider other
			// than MsJetOleDb; otherwise it is emitted bare, e.g. 1234 gives '1234', N'1234' or
			// 1234.
			if(boForLikeOp)
			{
				switch(enuProviderType)
				{
						case ProviderType.MsJetOleDb:
					{
							stRetValue = "'" + 
											inValue.ToString(costDefaultFormat, CultureInfo.InvariantCulture)	+
											"'";
						break;
					}

					default: // Το default είναι για SqlClient
						{
							stRetValue = "N'" + 
											inValue.ToString(costDefaultFormat, CultureInfo.InvariantCulture)	+
											"'";
							break;
						}
				}

			}
			else
			{
				stRetValue = inValue.ToString(costDefaultFormat, CultureInfo.InvariantCulture); 
			}

			return stRetValue;
			
		}

		public static string ToSqlNullString(ProviderType enuProviderType)
		{
			// Returns a whole predicate fragment rather than a literal, the same for every
			// provider, so it belongs directly after the column name rather than after a
			// comparison operator.
			return "IS NULL";
		}

		public static string ToSqlFieldName(string stFieldName, ProviderType enuProviderType, bool boForLikeOp)
		{
			string stRetValue = stFieldName;
			
			// Pairs with ToSqlString: for LIKE the column is converted to text (Format for
			// MsJetOleDb, CONVERT to NVARCHAR otherwise) so it compares against the quoted
			// literal.
			if(boForLikeOp)
			{
				switch(enuProviderType)
				{
					case ProviderType.MsJetOleDb:
						{
							stRetValue = String.Format("Format({0})", stFieldName);

							break;
						}

					default: // Το default είναι για SqlClient
						{
							stRetValue = String.Format("CONVERT(NVARCHAR, {0})", stFieldName);
							break;
						}
				}

			}

			return stRetValue; 
		}


		// --- Constructor[s] ---
		public FInt(int inValue) : base()
		{
			// InitClass must run first so CheckValueLen sees the full digit limit; no handlers can
			// be attached yet, so events raised here reach only overrides of the On methods.
			InitClass();
			SetValue(inValue);
		}

		public FInt() : this (0)
		{
		}

		public FInt(int inValue, string stFormat) : this(inValue)
		{
			Format				= stFormat;
		}

		public FInt(int inValue, int inLenOfDigits) : this(inValue)
		{
			// The value is stored before the limit is applied, so a longer value is reset to 0:
			// FInt(12345, 3) ends holding 0.
			LenOfDigits		= inLenOfDigits;
		}

		public FInt(int inValue, int inLenOfDigits, string stFormat) : this(inValue)
		{
			LenOfDigits		= inLenOfDigits;
			Format				= stFormat;
		}

		public FInt(int inValue, int inLenOfDigits, int inLenOfDecimalDigits, string stFormat) : this(inValue)
		{
			LenOfDigits				= inLenOfDigits;
			LenOfDecimalDigits	= inLenOfDecimalDigits;
			Format					= stFormat;
		}


		// --- Private ---
		private void InitClass()
		{
			this.rinLenOfDigits		= MaxLenOfDigits;
			this.rinLenOfDecimalDigits	= CultureInfo.CurrentCulture.NumberFormat.NumberDecimalDigits;

			this.rstFormat				= costDefaultFormat;;
			this.rstNullText			= "(null)";

			this.rboAllowNull			= false; 
			this.rboIsNull				= false;		
		}


		private int CheckValueLen(int inInsValue)
		{
			// Counts the characters of the "G" text and drops one for a minus sign, so -123 and
			// 123 both count 3; with a limit of 3, 1234 is replaced by 0 and UnfittingValue is
			// raised.
			int inCurLen = inInsValue.ToString(costCalcLenFormat).Length;
			if(inInsValue < 0) 
				inCurLen--;

			if(inCurLen > rinLenOfDigits)
			{
				inInsValue = 0;
				OnUnfittingValue();
			}

			return inInsValue;
		}

		// --- Public ---

		// --- Ιδιότητες ---
		public int LenOfDigits
		{
			get{return rinLenOfDigits;}
			set{
					int inEditValue = value;

					// Out-of-range lengths are clamped, not rejected: 0 becomes 1 and 15 becomes
					// 10.
					if(value < coinMinLenOfDigits)
						inEditValue = coinMinLenOfDigits;
					else if(value > MaxLenOfDigits)
						inEditValue = MaxLenOfDigits;


					if(inEditValue != rinLenOfDigits)
					{
						rinLenOfDigits = inEditValue;
						OnLenDigitsChanged();

						OnFormatChanged();

						// A smaller limit re-checks the current value; an oversized value is
						// zeroed directly, so BeforeChangeValue is not raised and the reset cannot
						// be cancelled.
						if(!IsNull())
						{
							int inCheckValue = CheckValueLen(rinValue);
							if(inCheckValue != rinValue)
							{
								rinValue = inCheckValue;
								OnAfterChangeValue();
							}
						}
					}
				}
		}

		public int LenOfDecimalDigits
		{
			get{return rinLenOfDecimalDigits;}
			set{
					if(value != rinLenOfDecimalDigits)
					{
						rinLenOfDecimalDigits = value;
						OnDecimalDigitsChanged();
						OnFormatChanged();
					}
				}
		}

		// --- Τιμή ---
		public void SetValue(int inValue)
		{
			int inInsValue = CheckValueLen(inValue);
			// A null field is always updated, even to 0, because the 0 stored behind null would
			// otherwise match and the null flag would never clear.
			if((inInsValue != rinValue) || IsNull())
			{
				object obOldStrongValue = null;

				if(IsNull() == false)
					obOldStrongValue = rinValue;

				// Handlers see null as the old value when the field was null; setting Cancel
				// leaves both the value and the null flag unchanged.
				CancelValueEventArgs oCancelValueEventArgs = new CancelValueEventArgs(obOldStrongValue, 
																					  inInsValue,
																					  false);
				OnBeforeChangeValue(oCancelValueEventArgs);
				if(!oCancelValueEventArgs.Cancel)
				{
					this.rboIsNull = false;
					rinValue = inInsValue;
					OnAfterChangeValue();
				}

			}

		}

		public void SetValue(string stValue)
		{
			int inInsValue = 0;
			
			try
			{
				// Parsing uses NumberStyles.Any with the current culture; on any failure,
				// including null input or overflow, UnfittingValue is raised and the value still
				// becomes 0.
				inInsValue = Int32.Parse(stValue, NumberStyles.Any);
			}
			catch
			{
				inInsValue = 0;
				OnUnfittingValue();
			}
			
			SetValue(inInsValue);
		}

		public void SetValue(object obValue)
		{
			int inInsValue = 0;
			
			try
			{
				// A failed conversion, such as from DBNull, also ends at 0 rather than null;
				// SetNull is the only way to make the field null.
				inInsValue = Convert.ToInt32(obValue);
			}
			catch
			{
				inInsValue = 0;
				OnUnfittingValue();
			}
			
			SetValue(inInsValue);
		}

		public int Value
		{
			get{ 
					// Reading a null field throws, and GetValue goes through here, so callers
					// check IsNull first.
					if(IsNull())
						throw new StrongTypingException("Δεν μπορεί να επιστραφεί η διαχειριζόμενη τιμή της κλάσης γιατί είναι 'Null'.",
														new InvalidCastException());
					return rinValue;
				}
		}
		
		public object GetValue()
		{
			return this.Value;
		}
	
		public string Format
		{
			get{return rstFormat;}
			set{
					if(rstFormat != value)
					{
						rstFormat = value;
						OnFormatChanged();
					}
				}
		}

		public string NullText
		{
			get{return rstNullText;}
			set{
					if(rstNullText != value)
					{
						rstNullText = value;
						OnNullTextChanged();
						OnFormatChanged();
					}
				}
		}
	
		public bool AllowNull
		{
			get{return rboAllowNull;}
			set{
					if(rboAllowNull != value)
					{
						rboAllowNull = value;
						OnAllowNullChanged();

						// Turning AllowNull off while null forces 0: SetValue(0) sees no change
						// because the flag is already cleared and the stored value is 0, so
						// AfterChangeValue is raised explicitly and BeforeChangeValue never is.
						if(!rboAllowNull && rboIsNull)
						{
							this.rboIsNull = false;
							this.SetValue(0);
							OnAfterChangeValue();
						}

					}
				}
		}

		public bool IsNull()
		{
			return rboIsNull;
		}

		public void SetNull()
		{
			if(!rboAllowNull)
			{
				OnUnfittingValue();
				return;
			}
		
			if(!rboIsNull)
			{
				CancelValueEventArgs oCancelValueEventArgs = 
					new CancelValueEventArgs(this.rinValue, null, false);
				OnBeforeChangeValue(oCancelValueEventArgs);
				if(!oCancelValueEventArgs.Cancel)
				{
					this.rboIsNull = true;
					rinValue = 0;
					OnAfterChangeValue();
				}

			}
		}

		public bool IsEmpty()
		{
			bool boRetValue = false;
		
			// Null is not empty; only a non-null 0 is.
			if(!IsNull())
			{
				if(rinValue == 0)
					boRetValue = true;
			}

			return boRetValue;
		}

		public override string ToString()
		{
			string stRetValue;
			
			if(IsNull())
				stRetValue = rstNullText;
			else
			{
				stRetValue = rinValue.ToString(Format);

				// Affects only specifiers using the culture's default precision: with Format "N"
				// and LenOfDecimalDigits 0, 1234 shows as 1,234 instead of 1,234.00 under en-US.
				if(LenOfDecimalDigits != CultureInfo.CurrentCulture.NumberFormat.NumberDecimalDigits)
				{
					CultureInfo oUsrCultureInfo = new CultureInfo(CultureInfo.CurrentCulture.LCID, true);
					oUsrCultureInfo.NumberFormat.NumberDecimalDigits	 = LenOfDecimalDigits;
					oUsrCultureInfo.NumberFormat.CurrencyDecimalDigits = LenOfDecimalDigits;

					stRetValue = rinValue.ToString(Format, oUsrCultureInfo);
				}
			}

			return stRetValue;
		}

		public string ToSqlString(ProviderType enuProviderType, bool boForLikeOp)
		{

			if(IsNull())
				return ToSqlNullString(enuProviderType);

			return ToSqlString(rinValue, enuProviderType, boForLikeOp);
		}

		public TypeCode GetValueTypeCode()
		{
			// Reads the stored field, so it reports Int32 even while the field is null.
			return rinValue.GetTypeCode();
		}

		// --- Τα Events ---
		public event EventHandler			  UnfittingValue;
		protected virtual void OnUnfittingValue()
		{
			if(UnfittingValue != null)
				UnfittingValue(this, EventArgs.Empty);
		}


		public event CancelValueEventHandler BeforeChangeValue;
		protected virtual void OnBeforeChangeValue(CancelValueEventArgs oCancelValueEventArgs)
		{
			if(BeforeChangeValue != null)
				BeforeChangeValue(this, oCancelValueEventArgs);
		}

		public event EventHandler			  AfterChangeValue;
		protected virtual void OnAfterChangeValue()
		{
			if(AfterChangeValue != null)
				AfterChangeValue(this, EventArgs.Empty);
		}

		public event EventHandler			  LenDigitsChanged;
		protected virtual void OnLenDigitsChanged()
		{
			if(LenDigitsChanged != null)
				LenDigitsChanged(this, EventArgs.Empty);
		}

		public event EventHandler			  DecimalDigitsChanged;
		protected virtual void OnDecimalDigitsChanged()
		{
			if(DecimalDigitsChanged != null)
				DecimalDigitsChanged(this, EventArgs.Empty);
		}

		public event EventHandler			  FormatChanged;
		protected virtual void OnFormatChanged()
		{
			if(FormatChanged != null)
				FormatChanged(this, EventArgs.Empty);
		}

		public event EventHandler			  NullTextChanged;
		protected virtual void OnNullTextChanged()
		{
			if(NullTextChanged != null)
				NullTextChanged(this, EventArgs.Empty);
		}

		public event EventHandler			  AllowNullChanged;
		protected virtual void OnAllowNullChanged()
		{
			if(AllowNullChanged != null)
				AllowNullChanged(this, EventArgs.Empty);
		}



	}

}
