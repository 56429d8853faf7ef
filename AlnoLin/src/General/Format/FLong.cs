/*
 * Wraps a long value together with a null flag, a limit on its digit count, a display format and a
 * text shown for null, and raises events around every change. Each value assignment passes through
 * CheckValueLen, which turns a value with too many digits into 0 and raises UnfittingValue. It
 * then goes through SetValue(long), where BeforeChangeValue subscribers may cancel before the
 * stored value and null flag change and AfterChangeValue fires. The string and object overloads
 * turn parse or conversion failures into 0 plus UnfittingValue before passing on. Static helpers
 * build provider-specific SQL literals and column expressions, which for LIKE comparisons quote
 * the number and convert the column to text.
 */
using System;
using AlnoLin.Data;


namespace AlnoLin.General.Format
{
	
	#region Ορισμός κλάσης FLong

	/// <summary>
	/// Η κλάση αυτή αποτελεί διαχειριστή της τιμής ενός ακεραίου και τον τρόπο με τον οποίο αυτός εμφανίζεται.
	/// </summary>
	public class FLong : IField
	{
		
		#region Μεθόδοι που σχετίζονται με το πεδίο
			
			public static TypeCode GetFieldTypeCode()
			{
				return TypeCode.Int64;
			}

			public static int MaxLenOfDigits
			{
				// The sign is not counted: long.MaxValue in "G" is 19 characters, so this gives
				// 19.
				get {return long.MaxValue.ToString(costCalcLenFormat).Length;}
			}

			public static string ToSqlString(long loValue, ProviderType enuProviderType, bool boForLikeOp)
			{
				string	stRetVal = "";
			
				// A LIKE comparison needs a text literal, so 42 becomes '42' for Jet and N'42' for
				// other providers; otherwise the bare 42 is returned, always formatted with the
				// invariant culture.
				if (boForLikeOp)
				{
					switch(enuProviderType)
					{
						case ProviderType.MsJetOleDb:
							stRetVal = "'" + loValue.ToString(costCalcLenFormat, System.Globalization.CultureInfo.InvariantCulture) + "'";
							break;

						default:
							stRetVal = "N'" + loValue.ToString(costCalcLenFormat, System.Globalization.CultureInfo.InvariantCulture) + "'";
							break;
					}
				}
				else
					stRetVal = loValue.ToString(costCalcLenFormat, System.Globalization.CultureInfo.InvariantCulture);

				return stRetVal;
			}

			public static string ToSqlNullString(ProviderType enuProviderType)
			{
				// The provider is ignored; the caller must use this fragment in place of an "=
				// value" comparison, for example "col IS NULL".
				return "IS NULL";
			}

			public static string ToSqlFieldName(string stFieldName, ProviderType enuProviderType, bool boForLikeOp)
			{
				string stRetVal = stFieldName;
			
				// The column is turned into text so it can be matched against the quoted literal
				// that ToSqlString produces for LIKE.
				if (boForLikeOp)
				{
					switch(enuProviderType)
					{
						case ProviderType.MsJetOleDb:
							stRetVal = string.Format("Format({0})", stFieldName);
							break;

						default:
							stRetVal = string.Format("CONVERT(NVARCHAR, {0})", stFieldName);
							break;
					}
				}

				return stRetVal;
			}

		#endregion

		
		#region Constants
			
			private const string costCalcLenFormat = "G";
			private const string costDefaultFormat = "G";

			private const int coinMinLenOfDigits = 1;

		#endregion
		

		public FLong(long loValue)
		{
			// InitClass must run before SetValue because CheckValueLen reads rinLenOfDigits; with
			// its default of 0, even the value 0 (one digit) would be rejected.
			InitClass();
			SetValue(loValue);
		}
		
		public FLong() : this(0) {}

		public FLong(long loValue, string stFormat) : this(loValue) 
		{
			// The value is stored before the chained properties are set, and the LenOfDigits
			// setter re-checks it: FLong(12345, 3) stores 12345 and then resets it to 0.
			Format = stFormat;
		}

		public FLong(long loValue, int inLenOfDigits) : this(loValue) 
		{
			LenOfDigits = inLenOfDigits;
		}

		public FLong(long loValue, int inLenOfDigits, string stFormat) : this(loValue) 
		{
			LenOfDigits			= inLenOfDigits;
			Format				= stFormat;
		}

		public FLong(long loValue, int inLenOfDigits, int inLenOfDecimalDigits, string stFormat) : this(loValue) 
		{
			LenOfDigits			= inLenOfDigits;
			LenOfDecimalDigits	= inLenOfDecimalDigits;
			Format				= stFormat;
		}

		#region Εσωτερικές υποθέσεις και χειρισμοί κλάσης

			private void InitClass()
			{
				rinLenOfDigits		= FLong.MaxLenOfDigits;
				// ToString builds a custom culture only when this value no longer matches the
				// current culture.
				rinLenOfDecimalDigits = System.Globalization.CultureInfo.CurrentCulture.NumberFormat.NumberDecimalDigits;
				rstFormat			= costDefaultFormat;
				rstNullText			= "(null)";

				rboAllowNull		= false;
				rboIsNull			= false;
			}

			private long CheckValueLen(long loInsValue)
			{
				// A leading minus sign is not counted: -123 gives "-123", length 4, reduced to 3.
				int	inCheckLen = loInsValue.ToString(costCalcLenFormat).Length;
				if(loInsValue < 0)
					inCheckLen --;

				// With LenOfDigits 3, the value 1000 has 4 digits and is replaced by 0.
				if (inCheckLen > rinLenOfDigits)
				{
					loInsValue = 0;
					OnUnfittingValue();
				}

				return loInsValue;
			}

		#endregion

		#region Υποθέσεις

			public int LenOfDigits
			{
				get {return rinLenOfDigits;}
				set
				{
					int	inNewLen = value;

					// The length is clamped to the range 1 through MaxLenOfDigits (19); values
					// outside it are not rejected.
					if (value < coinMinLenOfDigits)
						inNewLen = coinMinLenOfDigits;
					else
						if (value > FLong.MaxLenOfDigits)
						inNewLen = FLong.MaxLenOfDigits;

					if (inNewLen != rinLenOfDigits)
					{
						rinLenOfDigits = inNewLen;

						OnLenDigitsChanged();
						OnFormatChanged();
						
						// A null instance holds 0, so there is nothing to check. When the stored
						// value is cut to 0 here, AfterChangeValue fires without
						// BeforeChangeValue, so this change cannot be cancelled.
						if (!IsNull())
						{
							long loCheckValue = CheckValueLen(rloValue);
							if (loCheckValue != rloValue)
							{
								rloValue = loCheckValue;
								OnAfterChangeValue();
							}
						}
					}
				}
			}

			public int LenOfDecimalDigits
			{
				get {return rinLenOfDecimalDigits;}
				set
				{
					if (value != rinLenOfDecimalDigits)
					{
						rinLenOfDecimalDigits = value;

						OnDecimalDigitsChanged();
						OnFormatChanged();
					}
				}
			}

			public void SetValue(long loValue)
			{
				long loCheckValue = CheckValueLen(loValue);

				// The change also goes ahead when the current state is null, so SetValue(0) on a
				// null instance clears the null flag. In that case the old value is reported as
				// null.
				if (loCheckValue != rloValue || IsNull())
				{
					object		obOldValue = rloValue;
					if (IsNull())
						obOldValue = null;

					CancelValueEventArgs	oCancelValueEventArgs = new CancelValueEventArgs(obOldValue,
																							  loCheckValue,
																							  false);

					OnBeforeChangeValue(oCancelValueEventArgs);

					if (!oCancelValueEventArgs.Cancel)
					{
						rboIsNull = false;
						rloValue = loCheckValue;

						OnAfterChangeValue();
					}
				}
			}

			public void SetValue(string stValue)
			{
				long	loCheckValue = 0;

				try
				{
					// NumberStyles.Any accepts the current culture's group separators, currency
					// symbols and parentheses. A null, malformed or overflowing string becomes 0,
					// and that 0 is still assigned below, subject to cancellation.
					loCheckValue = long.Parse(stValue, System.Globalization.NumberStyles.Any);
				}
				catch 
				{
					loCheckValue = 0;
					OnUnfittingValue();
				}

				SetValue(loCheckValue);
			}

			public void SetValue(object obValue)
			{
				long	loCheckValue = 0;

				try
				{
					// A null reference converts to 0 without an error, while DBNull.Value throws
					// and so reaches UnfittingValue.
					loCheckValue = Convert.ToInt64(obValue);
				}
				catch 
				{
					loCheckValue = 0;
					OnUnfittingValue();
				}

				SetValue(loCheckValue);
			}
				

			public long Value
			{
				get
				{
					// Value and GetValue throw for null instances, so callers must check IsNull
					// first.
					if (IsNull())
						throw new System.Data.StrongTypingException("Δεν μπορεί να επιστραφεί η διαχειριζόμενη τιμή της κλάσης γιατί είναι 'Null'.", new InvalidCastException());
					
					return rloValue;
				}
			}

			public object GetValue()
			{

				return Value;
			}

			public string Format
			{
				get {return rstFormat;}
				set
				{
					if (rstFormat != value)
					{
						rstFormat = value;
						OnFormatChanged();
					}
				}
			}

			public bool AllowNull
			{
				get {return rboAllowNull;}
				set
				{
					if (rboAllowNull != value)
					{
						rboAllowNull = value;

						OnAllowNullChanged();

						// rboIsNull is cleared first, so SetValue(0) finds an unchanged non-null 0
						// and does nothing. The explicit OnAfterChangeValue is the only change
						// event, and BeforeChangeValue is not raised.
						if (!rboAllowNull && rboIsNull)
						{
							rboIsNull = false;
							SetValue(0);
							OnAfterChangeValue();
						}
					}
				}
			}

			public string NullText
			{
				get {return rstNullText;}
				set
				{
					if (rstNullText != value)
					{
						rstNullText = value;

						OnNullTextChanged();
						OnFormatChanged();
					}
				}
			}

			public bool IsNull()
			{
				return rboIsNull;
			}

			public void SetNull()
			{
				// When nulls are not allowed, the value is left unchanged and only UnfittingValue
				// signals the refusal.
				if (!rboAllowNull)
				{
					OnUnfittingValue();
					return;
				}

				if (!rboIsNull)
				{
					CancelValueEventArgs	oCancelValueEventArgs = new CancelValueEventArgs(rloValue,
																									  null,
																									  false);

					OnBeforeChangeValue(oCancelValueEventArgs);
					if (!oCancelValueEventArgs.Cancel)
					{
						rboIsNull = true;
						// A null instance always holds 0, which keeps the LenOfDigits and
						// AllowNull paths consistent.
						rloValue = 0;

						OnAfterChangeValue();
					}
				}
			}

			public bool IsEmpty()
			{
				bool	boRetVal = false;

				// Only a non-null zero counts as empty; null is not empty.
				if (!IsNull() && rloValue == 0)
					boRetVal = true;

				return boRetVal;
			}

		#endregion

		#region Μετατροπές

			public override string ToString()
			{
				string	stRetVal;

				if (IsNull())
					stRetVal = rstNullText;
				else
				{
					stRetVal =	rloValue.ToString(Format);

					// Decimal-digit settings affect formats such as "N", "F" and "C" but not the
					// default "G". For example, under en-US the format "N" gives 1,234.00 for
					// 1234, or 1,234 when LenOfDecimalDigits is 0.
					if (LenOfDecimalDigits != System.Globalization.CultureInfo.CurrentCulture.NumberFormat.NumberDecimalDigits)
					{
						// άλλαξε εξειδικευμένες ρυθμίσεις του αποθηκευμένου πολιτικού περιβάλλοντος
						System.Globalization.CultureInfo	oConvertCulture = new System.Globalization.CultureInfo(System.Globalization.CultureInfo.CurrentCulture.LCID, true);

						oConvertCulture.NumberFormat.NumberDecimalDigits		= LenOfDecimalDigits;

						oConvertCulture.NumberFormat.CurrencyDecimalDigits		= LenOfDecimalDigits;

						stRetVal =	rloValue.ToString(Format, oConvertCulture);
					}
				}

				return stRetVal;
			}

			public string ToSqlString(ProviderType enuProviderType, bool boForLikeOp)
			{
				if (IsNull())
					return ToSqlNullString(enuProviderType);

				return ToSqlString(rloValue, enuProviderType, boForLikeOp);
			}

			public TypeCode GetValueTypeCode()
			{
				// Returns Int64 even when the instance is null, because it reads the backing field
				// directly.
				return rloValue.GetTypeCode();
			}

		#endregion

		#region Μεταβλητές

			private	int		rinLenOfDigits;
			private	int		rinLenOfDecimalDigits;

			private	long	rloValue;

			private	string	rstFormat;
			private	string	rstNullText;
		
			private bool	rboAllowNull;
			private	bool	rboIsNull;

		#endregion

		#region EventHandlers

			#region Παρατηρητές ορθότητας τιμής

				public event EventHandler UnfittingValue;
				protected virtual void OnUnfittingValue()
				{
					if (UnfittingValue != null)
						UnfittingValue(this, EventArgs.Empty);
				}


			#endregion

			#region Παρατηρητές αλλαγών

				public event CancelValueEventHandler BeforeChangeValue;
				/// <summary>
				/// Subscribers veto a change by setting Cancel on the arguments. SetValue and
				/// SetNull read it only after all handlers have run.
				/// </summary>
				protected virtual void OnBeforeChangeValue(CancelValueEventArgs oCancelValueEventArgs)
				{
					if (BeforeChangeValue != null)
						BeforeChangeValue(this, oCancelValueEventArgs);
				}

				public event EventHandler AfterChangeValue;
				protected virtual void OnAfterChangeValue()
				{
					if (AfterChangeValue != null)
						AfterChangeValue(this, EventArgs.Empty);
				}


				public event EventHandler LenDigitsChanged;
				protected virtual void OnLenDigitsChanged()
				{
					if (LenDigitsChanged != null)
						LenDigitsChanged(this, EventArgs.Empty);
				}
				
				public event EventHandler DecimalDigitsChanged;
				protected virtual void OnDecimalDigitsChanged()
				{
					if (DecimalDigitsChanged != null)
						DecimalDigitsChanged(this, EventArgs.Empty);
				}
				
				public event EventHandler FormatChanged;
				protected virtual void OnFormatChanged()
				{
					if (FormatChanged != null)
						FormatChanged(this, EventArgs.Empty);
				}

				public event EventHandler NullTextChanged;
				protected virtual void OnNullTextChanged()
				{
					if (NullTextChanged != null)
						NullTextChanged(this, EventArgs.Empty);
				}
			
				public event EventHandler AllowNullChanged;
				protected virtual void OnAllowNullChanged()
				{
					if (AllowNullChanged != null)
						AllowNullChanged(this, EventArgs.Empty);
				}
			
			#endregion

		#endregion
	}

	#endregion
}
