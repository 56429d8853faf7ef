/*
 * Holds an arbitrary object as a nullable, event-raising field value with a maximum text length,
 * and turns it into quoted SQL text for a Jet or SQL Server provider. Every value goes through
 * SetValue(object): a null reference becomes SetNull, an over-long value is replaced by an empty
 * string with an UnfittingValue notice, BeforeChangeValue handlers may veto, and AfterChangeValue
 * follows a stored change. Lowering LenOfDigits checks the current value again and may blank it.
 * SQL output always treats the value as text, using its ToString result.
 */
using System;
using System.Globalization;
using System.Data;
using AlnoLin.Data;

namespace AlnoLin.General.Format
{
	#region ************** Class FObject ****************
	public class FObject : IField
	{
		#region *************************** Main Fields ***********************************
		// ======================= constants ==========================
		private const int      coinMinLenOfDigits     = 0;
		/// <summary>
		/// Upper bound for LenOfDecimalDigits.
		/// </summary>
		private const int      coinMaxLenOfDecimals   = 28;
		
		// ================== storages ========================
		private object       robValue;                // the value of the class
		private int          rinLenOfDigits;          // number of digits
		private int          rinLenOfDecimalDigits;   // number of decimal digits
		private string       rstNullText;             // null text
		private string       rstFormat;               // the field value's format
		private bool         rboAllowNull;            // if value can be null
		private bool         rboIsNull;               // if value is null
		#endregion

		#region ******************* Static Function(s) ******************************
		public static TypeCode GetFieldTypeCode()
		{
			return TypeCode.Object;
		}

		/// <summary>
		/// Get the class max digits
		/// </summary>
		public static int	MaxLenOfDigits
		{
			get
			{
				return Int32.MaxValue;
			}
		}

		/// <summary>
		/// The value's ToString text is quoted with each ' doubled, so O'Neil becomes 'O''Neil';
		/// providers other than Jet get the N prefix for Unicode text. The same text is produced
		/// with or without boForLikeOp.
		/// </summary>
		public static string ToSqlString(object obValue, ProviderType enuProviderType, bool boForLikeOp)
		{
			string stResult = "";
			switch(enuProviderType)
			{
				case ProviderType.MsJetOleDb:
				{
					stResult = "'" + obValue.ToString().Replace("'", "''") + "'";
					break;
				}
				default:
				{
					stResult = "N'" + obValue.ToString().Replace("'", "''") + "'";
					break;
				}
			}
			return stResult;
		}
		
		public static string ToSqlNullString(ProviderType enuProviderType)
		{
			return "IS NULL";
		}
		
		/// <summary>
		/// The column is always converted to text, for LIKE or not, so it can be compared with the
		/// quoted literal from ToSqlString.
		/// </summary>
		public static string ToSqlFieldName(string stFieldName, ProviderType enuProviderType, bool boForLikeOp)
		{
			string stResult;
			switch(enuProviderType)
			{
				case ProviderType.MsJetOleDb:
				{
					stResult = String.Format("Format({0})",stFieldName);
					break;
				}
				default:
				{
					stResult = String.Format("CONVERT(NVARCHAR, {0})",stFieldName);
					break;
				}
			}
			return stResult;
		}

		#endregion

		#region ******************* Constructors ******************
		public FObject(object obValue)
		{
			InitClass();
			SetValue(obValue);
		}

		public FObject() : this((object)"")
		{}

		/// <summary>
		/// The length is applied after the value, so a value longer than inLenOfDigits is replaced
		/// by "" and reported through UnfittingValue.
		/// </summary>
		public FObject(object obValue, int inLenOfDigits) : this(obValue)
		{
			LenOfDigits = inLenOfDigits;
		}

		public FObject(object obValue, int inLenOfDigits, int inLenOfDecimalDigits) : this(obValue)
		{
			LenOfDigits = inLenOfDigits;
			LenOfDecimalDigits = inLenOfDecimalDigits;
		}
		#endregion
		
		/// <summary>
		/// LenOfDigits starts at Int32.MaxValue, so no length check applies until a caller lowers
		/// it.
		/// </summary>
		private void InitClass()
		{
			robValue = "";
			rstFormat = "";
			rinLenOfDigits = MaxLenOfDigits;
			rinLenOfDecimalDigits = CultureInfo.CurrentCulture.NumberFormat.NumberDecimalDigits;
			rstNullText = "(null)";
			rboAllowNull = false;
			rboIsNull = false;

		}
		
		// If obInsValue has more characters than rinLenOfDigits, set "" to obInsValue
		// and call OnUnfittingValue
		private object CheckValueLen(object obInsValue)
		{
			// The length is that of the ToString text, so with a limit of 3 the number 1234 (four
			// characters) is rejected just as the string "abcd" is.
			int inLen = obInsValue.ToString().Length;
			if (inLen > rinLenOfDigits)
			{
				obInsValue = "";
				OnUnfittingValue();
			}
			return obInsValue;
		}
		
		// if LenOfDigits changed then call OnLenDigitsChanged and OnFormatChanged
		public int LenOfDigits
		{
			get
			{
				return rinLenOfDigits;
			}
			set
			{
				int inLen = value;
				// Out-of-range values are clamped to 0 through MaxLenOfDigits rather than
				// rejected.
				if (value < 0)
				{
					inLen = 0;
				}else if (value > MaxLenOfDigits)
				{
					inLen = MaxLenOfDigits;
				}
				if (inLen != rinLenOfDigits)
				{
					rinLenOfDigits = inLen;
					OnLenDigitsChanged();	
					OnFormatChanged();
					// A shorter limit is applied to the stored value at once; a value that no
					// longer fits becomes "", raising UnfittingValue and AfterChangeValue but not
					// BeforeChangeValue, so this change cannot be vetoed.
					if (!IsNull())
					{
						object obValue = CheckValueLen(robValue);
						if (obValue != robValue)
						{
							robValue = obValue;
							OnAfterChangeValue();
						}
					}
				}
			}
		}

		// if LenOfDecimalDigits changed then call OnDecimalDigitsChanged and OnFormatChanged
		public int LenOfDecimalDigits
		{
			get
			{
				return rinLenOfDecimalDigits;
			}
			set
			{
				// Clamped to 0 through 28; the value is stored and announced only and takes no
				// part in the length check.
				if (value < 0)
				{
					value = 0;
				}else if (value > coinMaxLenOfDecimals)
				{
					value = coinMaxLenOfDecimals;
				}
				if (value != rinLenOfDecimalDigits)
				{
					rinLenOfDecimalDigits = value;
					OnDecimalDigitsChanged();
					OnFormatChanged();
				}
			}
		}

		public void SetValue(object obValue)
		{
			// A null reference is treated as a request for null, so it fails with UnfittingValue
			// when AllowNull is false.
			if (obValue == null)
			{
				SetNull();
				return;
			}
			object obInsValue = CheckValueLen(obValue);
			// Objects are compared by reference, so two separately boxed equal numbers count as a
			// change and raise the events.
			if (obInsValue != robValue || IsNull())
			{
				object obOldValue = robValue;
				if (IsNull())
				{
					obOldValue = null;
				}
				CancelValueEventArgs oCancelValueEventArgs = new CancelValueEventArgs(obOldValue, obInsValue, false);
				OnBeforeChangeValue(oCancelValueEventArgs);
				if (!oCancelValueEventArgs.Cancel)
				{
					rboIsNull = false;
					robValue = obInsValue;
					OnAfterChangeValue();
				}
			}
		}

		public void SetValue(string stValue)
		{
			// Assigning to an object variable makes the next call resolve to SetValue(object);
			// calling SetValue(stValue) directly would pick this overload again.
			object obValue = stValue;
			SetValue(obValue);
		}

		public object Value
		{
			get
			{
				if (IsNull())
				{
					throw new StrongTypingException("Δεν μπορεί να επιστραφεί η διαχειριζόμενη τιμή της κλάσης γιατί " +
														"είναι 'Null'.",new InvalidCastException());
				}
				return robValue;
			}
		}

		public object GetValue()
		{
			return Value;
		}

		public string Format
		{
			get
			{
				return rstFormat;
			}
			set
			{
				rstFormat="";
			}
		}
		
		public string NullText
		{
			get
			{
				return rstNullText;
			}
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

		public bool AllowNull
		{
			get
			{
				return rboAllowNull;
			}
			set
			{
				if (rboAllowNull != value)
				{
					rboAllowNull = value;
					OnAllowNullChanged();
					// SetNull left "" in robValue, so SetValue("") may find nothing to change; the
					// explicit OnAfterChangeValue then tells listeners the null flag was cleared.
					if (! rboAllowNull && rboIsNull)
					{
						rboIsNull = false;
						SetValue("");
						OnAfterChangeValue();
					}
				}
			}
		}

		public bool IsNull()
		{
			return rboIsNull;
		}
		
		/// <summary>
		/// With nulls not allowed the request is only reported through UnfittingValue; otherwise
		/// handlers may veto, and a null field keeps "" underneath.
		/// </summary>
		public void SetNull()
		{
			if (! rboAllowNull)
			{
				OnUnfittingValue();
				return;
			}
			if (! rboIsNull)
			{
				CancelValueEventArgs oCancelValueEventArgs = new CancelValueEventArgs(robValue, null, false);
				OnBeforeChangeValue(oCancelValueEventArgs);
				if (! oCancelValueEventArgs.Cancel)
				{
					rboIsNull = true;
					robValue = "";
					OnAfterChangeValue();
				}
			}
		}

		public bool IsEmpty()
		{
			bool boResult = false;
			if (! IsNull())
			{
                // Checks the text form, so both an empty string and any value whose ToString gives
                // "0" count as empty.
                if (robValue.ToString() == "" || robValue.ToString() == "0") {
                    boResult = true;
                }
            }
			return boResult;
		}

		public override string ToString()
		{
			string stResult;
			if (IsNull())
			{
				stResult = rstNullText;
			}
			else
			{
				stResult = robValue.ToString();
			}
			return stResult;
		}
		
		public string ToSqlString(ProviderType enuProviderType, bool boForLikeOp)
		{
			if (IsNull())
			{
				return ToSqlNullString(enuProviderType);
			}
			return ToSqlString(robValue, enuProviderType, boForLikeOp);
		}

		/// <summary>
		/// Reports the type code of the object actually stored, which is String for a null field
		/// because it holds "" underneath; GetValueTypeCode, by contrast, always reports Object.
		/// </summary>
		public TypeCode GetObjectTypeTypeCode()
		{
			return System.Type.GetTypeCode(robValue.GetType());
		}

		public TypeCode GetValueTypeCode()
		{
			return TypeCode.Object;
		}
		
		#region ***************** Events *****************
		public event System.EventHandler UnfittingValue;
		protected virtual void OnUnfittingValue()
		{
			if (UnfittingValue != null)
			{
				UnfittingValue(this, System.EventArgs.Empty);
			}
			
		}
		
		public event CancelValueEventHandler BeforeChangeValue;
		protected virtual void OnBeforeChangeValue(CancelValueEventArgs oCancelValueEventArgs)
		{
			if (BeforeChangeValue != null)
			{
				BeforeChangeValue(this, oCancelValueEventArgs);
			}
		}

		public event System.EventHandler AfterChangeValue;
		protected virtual void OnAfterChangeValue()
		{
			if (AfterChangeValue != null)
			{
				AfterChangeValue(this, System.EventArgs.Empty);
			}

		}
		
		public event System.EventHandler LenDigitsChanged;
		protected virtual void OnLenDigitsChanged()
		{
			if (LenDigitsChanged != null)
			{
				LenDigitsChanged(this, System.EventArgs.Empty);
			}
		}
		
		public event System.EventHandler DecimalDigitsChanged;
		protected virtual void OnDecimalDigitsChanged()
		{
			if (DecimalDigitsChanged != null)
			{
				DecimalDigitsChanged(this, System.EventArgs.Empty);
			}
		}
		
		public event System.EventHandler FormatChanged;
		protected virtual void OnFormatChanged()
		{
			if (FormatChanged != null)
			{
				FormatChanged(this, System.EventArgs.Empty);
			}
		}
		
		public event System.EventHandler NullTextChanged;
		protected virtual void OnNullTextChanged()
		{
			if (NullTextChanged != null)
			{
				NullTextChanged(this, System.EventArgs.Empty);
			}
		}
		
		public event System.EventHandler AllowNullChanged;
		protected virtual void OnAllowNullChanged()
		{
			if (AllowNullChanged != null)
			{
				AllowNullChanged(this, System.EventArgs.Empty);
			}
		}
		#endregion
	}
	#endregion
}
