/*
 * Wraps a 16-bit integer as an IField with an optional null state, a digit-count limit, a display
 * format and change events, following the same flow as FInt. Value changes from the constructors,
 * the string and object SetValue overloads and AllowNull go through SetValue(short), which zeroes
 * values that are too long, lets BeforeChangeValue cancel, then stores and raises
 * AfterChangeValue; SetNull and the LenOfDigits setter change the stored value directly. ToString
 * handles display and the static ToSqlString and ToSqlFieldName produce SQL text, quoting both
 * sides for LIKE comparisons.
 */
using System;
using System.Globalization;
using System.Data;
using AlnoLin.Data;

namespace AlnoLin.General.Format
{
	
	// --------- Η απαρίθμηση ακέραιος δεδομένου 16 bit ---------
	public class FShort : IField
	{
		// --- Σταθερές ---
		private const string costCalcLenFormat = "G";
		private const string costDefaultFormat = "G";
		private const int    coinMinLenOfDigits = 1;			

		// --- Ιδιότητες ---
		private short  rshValue;

		/// <summary>
		/// Digit limit, sign excluded, clamped to 1 through MaxLenOfDigits by the LenOfDigits
		/// setter.
		/// </summary>
		private int  rinLenOfDigits;
		private int  rinLenOfDecimalDigits;


		private string   rstNullText;
		private string   rstFormat;

		private bool     rboAllowNull;
		/// <summary>
		/// While true the stored value is 0, because SetNull zeroes it; AllowNull relies on this.
		/// </summary>
		private bool     rboIsNull;

		// --- Επόμενα ---
		public static TypeCode GetFieldTypeCode()
		{
			return TypeCode.Int16;
		}

		public static int MaxLenOfDigits
		{
			get{ 
					short shValue = short.MaxValue;
					// Short.MaxValue is 32767, so the limit tops out at 5 digits.
					return (shValue.ToString(costCalcLenFormat)).Length;
				}
		}

		public static string ToSqlString(short shValue, ProviderType enuProviderType, bool boForLikeOp)
		{
			string stRetValue = "";
		
			// For LIKE the value is wrapped as a text literal ('42' for MsJetOleDb, N'42'
			// otherwise); otherwise it is bare invariant-culture digits.
			if(boForLikeOp)
			{
				switch(enuProviderType)
				{
					case ProviderType.MsJetOleDb:
						{
							stRetValue = "'" + 
											shValue.ToString(costDefaultFormat, CultureInfo.InvariantCulture)	+
											"'";
							break;
						}

					default: // Το default είναι για SqlClient
					{
						stRetValue = "N'" + 
										shValue.ToString(costDefaultFormat, CultureInfo.InvariantCulture)	+
										"'";
						break;
					}
				}

			}
			else
			{
				stRetValue = shValue.ToString(costDefaultFormat, CultureInfo.InvariantCulture); 
			}

			return stRetValue;
			
		}

		public static string ToSqlNullString(ProviderType enuProviderType)
		{
			// A predicate fragment placed after the column name, identical for every provider.
			return "IS NULL";
		}

		public static string ToSqlFieldName(string stFieldName, ProviderType enuProviderType, bool boForLikeOp)
		{
			string stRetValue = stFieldName;
			
			// Converts the column to text for LIKE so it matches the quoted literal from
			// ToSqlString.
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
		public FShort(short shValue) : base()
		{
			// InitClass sets the full 5-digit limit before the first value is checked; with the
			// field still 0 and not null, FShort(0) raises no change events.
			InitClass();
			SetValue(shValue);
		}

		public FShort() : this ((short) 0)
		{
		}

		public FShort(short shValue, string stFormat) : this(shValue)
		{
			Format				= stFormat;
		}

		public FShort(short shValue, int inLenOfDigits) : this(shValue)
		{
			// Limit applied after the value: FShort(500, 2) ends holding 0.
			LenOfDigits		= inLenOfDigits;
		}

		public FShort(short shValue, int inLenOfDigits, string stFormat) : this(shValue)
		{
			LenOfDigits		= inLenOfDigits;
			Format				= stFormat;
		}

		public FShort(short shValue, int inLenOfDigits, int inLenOfDecimalDigits, string stFormat) : this(shValue)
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


		private short CheckValueLen(short shInsValue)
		{
			// The minus sign is not counted: -32768 has text length 6 but counts 5 digits.
			int inCurLen = (shInsValue.ToString(costCalcLenFormat)).Length;
			if(shInsValue < 0) 
				inCurLen--;

			if(inCurLen > rinLenOfDigits)
			{
				shInsValue = 0;
				OnUnfittingValue();
			}

			return shInsValue;
		}

		// --- Public ---

		// --- Ιδιότητες ---
		public int LenOfDigits
		{
			get{return rinLenOfDigits;}
			set{
					int inEditValue = value;

					// Clamped: -3 becomes 1 and 8 becomes 5.
					if(value < coinMinLenOfDigits)
						inEditValue = coinMinLenOfDigits;
					else if(value > MaxLenOfDigits)
						inEditValue = MaxLenOfDigits;


					if(inEditValue != rinLenOfDigits)
					{
						rinLenOfDigits = inEditValue;
						OnLenDigitsChanged();

						OnFormatChanged();

						// Lowering the limit can zero the current value without BeforeChangeValue,
						// so it cannot be cancelled; only AfterChangeValue follows.
						if(!IsNull())
						{
							short shCheckValue = CheckValueLen(rshValue);
							if(shCheckValue != rshValue)
							{
								rshValue = shCheckValue;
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
		public void SetValue(short shValue)
		{
			short shInsValue = CheckValueLen(shValue);
			// Passing when null lets SetValue(0) clear the null flag even though the stored value
			// already is 0.
			if((shInsValue != rshValue) || IsNull())
			{
				object obOldStrongValue = null;

				if(IsNull() == false)
					obOldStrongValue = rshValue;

				// The old value is null when leaving the null state; a Cancel from any handler
				// keeps the field as it was.
				CancelValueEventArgs oCancelValueEventArgs = new CancelValueEventArgs(obOldStrongValue, 
																					  shInsValue,
																					  false);
				OnBeforeChangeValue(oCancelValueEventArgs);
				if(!oCancelValueEventArgs.Cancel)
				{
					this.rboIsNull = false;
					rshValue = shInsValue;
					OnAfterChangeValue();
				}

			}
		}
		public void SetValue(string stValue)
		{
			short shInsValue = 0;
			
			try
			{
				// Input out of the 16-bit range, such as "40000", overflows and ends as 0 after
				// UnfittingValue.
				shInsValue = Int16.Parse(stValue, NumberStyles.Any);
			}
			catch
			{
				shInsValue = 0;
				OnUnfittingValue();
			}
			
			SetValue(shInsValue);
		}

		public void SetValue(object obValue)
		{
			short shInsValue = 0;
			
			try
			{
				// Conversion failures, including DBNull, give 0 and not null.
				shInsValue = Convert.ToInt16(obValue);
			}
			catch
			{
				shInsValue = 0;
				OnUnfittingValue();
			}
			
			SetValue(shInsValue);
		}

		public short Value
		{
			get{ 
					// Throws while null; GetValue calls this property and throws as well.
					if(IsNull())
						throw new StrongTypingException("Δεν μπορεί να επιστραφεί η διαχειριζόμενη τιμή της κλάσης γιατί είναι 'Null'.",
														new InvalidCastException());
					return rshValue;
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
					// Not validated; an invalid format only fails later in ToString.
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

						// Leaving the null state forces 0: SetValue sees no change (flag cleared,
						// stored 0), so AfterChangeValue is raised here directly.
						if(!rboAllowNull && rboIsNull)
						{
							this.rboIsNull = false;
							this.SetValue((short) 0);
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
			// Without AllowNull the call only raises UnfittingValue.
			if(!rboAllowNull)
			{
				OnUnfittingValue();
				return;
			}
		
			if(!rboIsNull)
			{
				CancelValueEventArgs oCancelValueEventArgs = 
					new CancelValueEventArgs(this.rshValue, null, false);
				OnBeforeChangeValue(oCancelValueEventArgs);
				if(!oCancelValueEventArgs.Cancel)
				{
					this.rboIsNull = true;
					rshValue = 0;
					OnAfterChangeValue();
				}

			}
		}

		public bool IsEmpty()
		{
			bool boRetValue = false;
		
			// Null fields are never empty; a non-null 0 is.
			if(!IsNull())
			{
				if(rshValue == 0)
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
				stRetValue = rshValue.ToString(Format);

				// The copied culture changes only the default precision of specifiers like "N" or
				// "C"; "G" output is unaffected.
				if(LenOfDecimalDigits != CultureInfo.CurrentCulture.NumberFormat.NumberDecimalDigits)
				{
					// A new culture with the same LCID is built so its NumberFormat can be edited.
					CultureInfo oUsrCultureInfo = new CultureInfo(CultureInfo.CurrentCulture.LCID, true);
					oUsrCultureInfo.NumberFormat.NumberDecimalDigits	 = LenOfDecimalDigits;
					oUsrCultureInfo.NumberFormat.CurrencyDecimalDigits = LenOfDecimalDigits;

					stRetValue = rshValue.ToString(Format, oUsrCultureInfo);
				}
			}

			return stRetValue;
		}

		public string ToSqlString(ProviderType enuProviderType, bool boForLikeOp)
		{

			if(IsNull())
				return ToSqlNullString(enuProviderType);

			return ToSqlString(rshValue, enuProviderType, boForLikeOp);
		}

		public TypeCode GetValueTypeCode()
		{
			// Returns Int16 from the stored field whether or not the field is null.
			return rshValue.GetTypeCode();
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
