/*
 * Holds one date as a nullable, event-raising field value and turns it into display text or SQL
 * fragments for a Jet or SQL Server provider. Every value passes through SetValue(DateTime), which
 * drops the time of day, lets BeforeChangeValue handlers veto the change and raises
 * AfterChangeValue once it is stored. Null is a separate flag, set only through SetNull while
 * AllowNull is true; a null field stores 0001-01-01 underneath. The static ToSqlString and
 * ToSqlFieldName are meant to be used as a pair, so a column and a literal end up in the same text
 * form for LIKE comparisons.
 */
using System;
using System.Globalization;
using System.Data;
using AlnoLin.Data;

namespace AlnoLin.General.Format
{
	#region ************** Class FDate ****************
	public class FDate : IField
	{
		#region *************************** Main Fields ***********************************
		// ======================= constants ==========================
		private const string   costDefaultFormat         = "d";

		// ================== storages ========================
		private DateTime       rdtValue;                // the value of the class
		private int            rinLenOfDigits;          // number of digits
		private int            rinLenOfDecimalDigits;   // number of decimal digits
		private string         rstNullText;             // null text
		private string         rstFormat;               // the field value's format
		
		private bool           rboAllowNull;            // if value can be null
		private bool           rboIsNull;               // if value is null
		#endregion
		
		#region ******************* Static Function(s) ******************************
		public static TypeCode GetFieldTypeCode()
		{
			return TypeCode.DateTime;
		}
		
		/// <summary>
		/// For LIKE the date is written as dd/MM/yyyy text, which matches the column text made by
		/// ToSqlFieldName; otherwise a real date literal is built, with dates the provider cannot
		/// hold sent as IS NULL.
		/// </summary>
		public static string ToSqlString(DateTime dtValue, ProviderType enuProviderType, bool boForLikeOp)
		{
			string stResult = "";
			if (boForLikeOp)
			{
				switch(enuProviderType)
				{
					case ProviderType.MsJetOleDb:
					{
						stResult = "'" + dtValue.ToString("dd/MM/yyyy", CultureInfo.InvariantCulture) + "'";
						break;
					}
					default:
					{
						stResult = "N'" + dtValue.ToString("dd/MM/yyyy", CultureInfo.InvariantCulture) + "'";
						break;
					}
				}		
			}
			else
			{
				if (enuProviderType == ProviderType.MsJetOleDb)
				{
					// Jet only treats the default 0001-01-01 as empty, so any other early date is
					// still written as a #MM-dd-yyyy# literal.
					if (dtValue == DateTime.Parse("01/01/0001", CultureInfo.InvariantCulture))
					{
						stResult = ToSqlNullString(enuProviderType);
					}
					else
					{
						stResult = "#" + dtValue.ToString("MM-dd-yyyy", CultureInfo.InvariantCulture) + "#";
					}
				}
				else
				{
				// 01/01/1753 is the minimum range for MS SQL Server
					if (dtValue < DateTime.Parse("01/01/1753", CultureInfo.InvariantCulture))
					{
						stResult = ToSqlNullString(enuProviderType);
					}
					else
					{
						// Style 102 lets SQL Server read the string without depending on the
						// server's language settings; values passed in from an instance carry no
						// time, so the time part is then 00:00:00.
						stResult = "CONVERT(DATETIME, '" + dtValue.ToString("yyyy-MM-dd HH:mm:ss", CultureInfo.InvariantCulture) + "', 102)";
					}
				}
			}
			return stResult;
		}

		/// <summary>
		/// Returns the fragment IS NULL instead of a literal, whatever the provider, so callers
		/// place it after the field name rather than after an equals sign.
		/// </summary>
		public static string ToSqlNullString(ProviderType enuProviderType)
		{
			return "IS NULL";
		}

		/// <summary>
		/// Outside LIKE the column name is returned as given; for LIKE it is rendered as dd/MM/yyyy
		/// text (SQL Server style 103) to match the literal from ToSqlString.
		/// </summary>
		public static string ToSqlFieldName(string stFieldName, ProviderType enuProviderType, bool boForLikeOp)
		{
			string stResult = stFieldName;
			if (boForLikeOp)
			{
				switch(enuProviderType)
				{
					case ProviderType.MsJetOleDb:
					{
						stResult = String.Format("Format({0},'dd/MM/yyyy')",stFieldName);
						break;
					}
					default:
					{
						stResult = String.Format("CONVERT(NVARCHAR, {0}, 103)",stFieldName);
						break;
					}
				}
			}
			return stResult;
		}
		#endregion

		#region ******************* Constructors ******************
		public FDate(DateTime dtValue)
		{
			InitClass();
			SetValue(dtValue);
		}

		/// <summary>
		/// The default value is today's date, because SetValue drops the current time.
		/// </summary>
		public FDate() : this(DateTime.Now)
		{}
		
		public FDate(DateTime dtValue,string stFormat) : this(dtValue)
		{
			Format = stFormat;
		}

		public FDate(int inYear, int inMonth, int inDay) : this(new DateTime(inYear, inMonth, inDay))
		{}

		public FDate(int inYear, int inMonth, int inDay, string stFormat) : this(new DateTime(inYear, inMonth, inDay),stFormat)
		{}
		#endregion
		
		/// <summary>
		/// Must run before the first SetValue, which reads rboIsNull and compares against rdtValue.
		/// </summary>
		private void InitClass()
		{
			rinLenOfDigits = 0;
			rinLenOfDecimalDigits = CultureInfo.CurrentCulture.NumberFormat.NumberDecimalDigits;
			rstFormat = costDefaultFormat;
			rstNullText = "(null)";
			
			rboAllowNull = false;
			rboIsNull = false;
		}
		
		/// <summary>
		/// Keeps the date and sets the time to midnight, so a value at 14:30 becomes the same day
		/// at 00:00 and two times on one day count as equal.
		/// </summary>
		private DateTime CheckValue(DateTime dtInsValue)
		{
			return new DateTime(dtInsValue.Year, dtInsValue.Month, dtInsValue.Day);
		}

		/// <summary>
		/// Stored only and announced through events; ToString uses Format alone, so this setting
		/// does not change the text of a date.
		/// </summary>
		public int LenOfDigits
		{
			get
			{
				return rinLenOfDigits;
			}
			set
			{
				if (value != rinLenOfDigits)
				{
					rinLenOfDigits = value;
					OnLenDigitsChanged();	
					OnFormatChanged();
				}
			}
		}
		
		public int LenOfDecimalDigits
		{
			get
			{
				return rinLenOfDecimalDigits;
			}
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
		
		public void SetValue(DateTime dtValue)
		{
			DateTime dtResult = CheckValue(dtValue);
			// A null field always goes through the change path, even when the new date equals the
			// stored default, so that clearing the null flag is reported.
			if (dtResult != rdtValue || IsNull())
			{
				object obOldValue = rdtValue;
				if (IsNull())
				{
					obOldValue = null;
				}
				// Handlers see null as the old value while the field is null and may set Cancel to
				// leave both the value and the null flag unchanged.
				CancelValueEventArgs oCancelValueEventArgs = new CancelValueEventArgs(obOldValue, dtResult, false);
				OnBeforeChangeValue(oCancelValueEventArgs);
				if (!oCancelValueEventArgs.Cancel)
				{
					rboIsNull = false;
					rdtValue = dtResult;
					OnAfterChangeValue();
				}
			}
		}

		public void SetValue(string stValue)
		{
			// Text is parsed with the current culture; if that fails, UnfittingValue is raised and
			// the empty date 0001-01-01 is stored, so IsEmpty then returns true.
			DateTime dtCheckedValue = new DateTime(1,1,1);
			try
			{
				dtCheckedValue = DateTime.Parse(stValue, CultureInfo.CurrentCulture, DateTimeStyles.None);
			}
			catch
			{
				dtCheckedValue = new DateTime(1,1,1);
				OnUnfittingValue();
			}
			SetValue(dtCheckedValue);
		}
		
		public void SetValue(object obValue)
		{
			DateTime dtCheckedValue = new DateTime(1,1,1);
			try
			{
				// Convert.ToDateTime returns DateTime.MinValue for a null reference, so null gives
				// the empty date without raising UnfittingValue; use SetNull for a real null.
				dtCheckedValue = Convert.ToDateTime(obValue);
			}
			catch
			{
				dtCheckedValue = new DateTime(1,1,1);
				OnUnfittingValue();
			}
			SetValue(dtCheckedValue);
		}

		public DateTime Value
		{
			get
			{
				// Callers must check IsNull first, or call ToString, which returns NullText for a
				// null field.
				if (IsNull())
				{
					throw new StrongTypingException("Δεν μπορεί να επιστραφεί η διαχειριζόμενη τιμή της κλάσης γιατί " +
														"είναι 'Null'.",new InvalidCastException());
				}
				return rdtValue;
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
				if (rstFormat != value)
				{
					rstFormat = value;
					OnFormatChanged();
				}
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
					// Leaving null mode while null turns the field into the empty date; because
					// SetNull already stored 0001-01-01, SetValue finds no change, and the
					// explicit OnAfterChangeValue is what tells listeners.
					if (! rboAllowNull && rboIsNull)
					{
						rboIsNull = false;
						SetValue(new DateTime(1,1,1));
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
			// With nulls not allowed the request is reported through UnfittingValue and nothing
			// changes.
			if (! rboAllowNull)
			{
				OnUnfittingValue();
				return;
			}
			if (! rboIsNull)
			{
				CancelValueEventArgs oCancelValueEventArgs = new CancelValueEventArgs(rdtValue, null, false);
				OnBeforeChangeValue(oCancelValueEventArgs);
				if (! oCancelValueEventArgs.Cancel)
				{
					rboIsNull = true;
					rdtValue = new DateTime(1,1,1);
					OnAfterChangeValue();
				}
			}
		}

		/// <summary>
		/// Empty means not null but holding 0001-01-01, the value stored after a failed parse or
		/// when AllowNull is switched off.
		/// </summary>
		public bool IsEmpty()
		{
			bool boResult = false;
			if (!IsNull())
			{
				if (rdtValue == new DateTime(1,1,1))
				{
					boResult = true;
				}
			}
			return boResult;
		}

		public override string ToString()
		{
			if (IsNull())
			{
				return rstNullText;
			}
			// Format is a DateTime format string, by default "d", the short date pattern of the
			// current culture.
			return rdtValue.ToString(this.Format);
		}

		public string ToSqlString(ProviderType enuProviderType, bool boForLikeOp)
		{
			if (IsNull())
			{
				return ToSqlNullString(enuProviderType);
			}
			return ToSqlString(rdtValue, enuProviderType, boForLikeOp);
		}
		
		/// <summary>
		/// Reports DateTime even while the field is null, because it reads the underlying default
		/// value.
		/// </summary>
		public TypeCode GetValueTypeCode()
		{
			return rdtValue.GetTypeCode();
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
