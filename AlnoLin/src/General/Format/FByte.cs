/*
 * Holds a nullable byte for a data field, together with a .NET numeric display format, a maximum
 * digit count, a decimal digit count and null settings. It renders the value as display text or as
 * SQL literals. Each incoming value passes through CheckValueLen, which replaces a value with more
 * digits than LenOfDigits by 0 and raises UnfittingValue. Text or objects that cannot become a
 * byte are also stored as 0 with UnfittingValue. Changes go through SetValue(byte) or SetNull,
 * which raise a cancellable BeforeChangeValue and then AfterChangeValue. The exception is trimming
 * when LenOfDigits is lowered. While null the stored byte is 0 and Value throws.
 */
using System;
using System.Globalization;
using AlnoLin.Data;

namespace AlnoLin.General.Format
{
    public class FByte : IField
    {
        #region IFields Implementation - Datep-pecific IField Implementation
        //---------------------------------------------------------------------
        public static System.TypeCode GetFieldTypeCode()
        {
            return TypeCode.Byte;
        }
        //---------------------------------------------------------------------
        public static int MaxLenOfDigits
        {
            get
            {
                // This is the digit count of Byte.MaxValue in the length format: "255" has 3
                // characters, which caps LenOfDigits at 3.
                Byte byMaxByte = Byte.MaxValue;
                return byMaxByte.ToString(costCalcLenFormat).Length;
            }
        }
        //---------------------------------------------------------------------
        public static string ToSqlString(byte byValue, ProviderType enuProviderType, bool boForLikeOp)
        {
            // Numbers use "G" with the invariant culture, so the SQL text carries no
            // culture-specific separators. For example, 42 gives 42 in a plain comparison; for
            // LIKE it gives '42' with Jet and N'42' with other providers.
            string stResult = "";
            if (boForLikeOp)
            {
                switch (enuProviderType)
                {
                    case ProviderType.MsJetOleDb:
                        stResult = "'" + byValue.ToString("G", CultureInfo.InvariantCulture) + "'";
                        break;
                    default:
                        stResult = "N'" + byValue.ToString("G", CultureInfo.InvariantCulture) + "'";
                        break;
                }
            }
            else
                stResult = byValue.ToString("G", CultureInfo.InvariantCulture);
            return stResult;
        }
        //---------------------------------------------------------------------
        public static string ToSqlNullString(ProviderType enuProviderType)
        {
            return "IS NULL";
        }
        //---------------------------------------------------------------------
        public static string ToSqlFieldName(string stFieldName, ProviderType enuProviderType, bool boForLikeOp)
        {
            // Without LIKE the field name is returned unchanged. For LIKE the numeric column is
            // turned into text to match the quoted literal: Format() for Jet and CONVERT(NVARCHAR,
            // ...) for other providers.
            string stResult = stFieldName;
            if (boForLikeOp)
                switch (enuProviderType)
                {
                    case ProviderType.MsJetOleDb:
                        stResult = String.Format("Format({0})", stFieldName);
                        break;
                    default:
                        stResult = String.Format("CONVERT(NVARCHAR, {0})", stFieldName);
                        break;
                }
            return stResult;
        }
        #endregion
        #region Constructors
        //---------------------------------------------------------------------
        public FByte(byte byValue)
        {
            // InitClass sets LenOfDigits to the maximum before SetValue runs, so every byte passes
            // CheckValueLen here. Since rbyValue starts at 0 and the field is not null, FByte(0)
            // raises no change.
            InitClass();
            SetValue(byValue);
        }
        //---------------------------------------------------------------------
        public FByte()
            : this(0)
        { }
        //---------------------------------------------------------------------
        public FByte(byte byValue, string stFormat)
            : this(byValue)
        {
            Format = stFormat;
        }
        //---------------------------------------------------------------------
        public FByte(byte byValue, int inLenOfDigits)
            : this(byValue)
        {
            // The length is applied after the value is stored, so the setter clamps it and may
            // trim the value. For example, new FByte(200, 2) first stores 200. LenOfDigits 2 then
            // finds "200" too long, stores 0 and raises UnfittingValue and AfterChangeValue.
            LenOfDigits = inLenOfDigits;
        }
        //---------------------------------------------------------------------
        public FByte(byte byValue, int inLenOfDigits, string stFormat)
            : this(byValue)
        {
            LenOfDigits = inLenOfDigits;
            Format = stFormat;
        }
        //---------------------------------------------------------------------
        public FByte(byte byValue, int inLenOfDigits, int inLenOfDecimalDigits, string stFormat)
            : this(byValue)
        {
            LenOfDigits = inLenOfDigits;
            // This only affects ToString, which uses it when it differs from the current culture's
            // NumberDecimalDigits.
            LenOfDecimalDigits = inLenOfDecimalDigits;
            Format = stFormat;
        }
        //---------------------------------------------------------------------
        private void InitClass()
        {
            rinLenOfDigits = MaxLenOfDigits;
            // Starting at the culture default means ToString uses plain culture formatting until
            // this value is changed.
            rinLenOfDecimalDigits = CultureInfo.CurrentCulture.NumberFormat.NumberDecimalDigits;
            rstFormat = costDefaultFormat;
            rstNullText = "(null)";
            rboAllowNull = false;
            rboIsNull = false;
        }
        #endregion
        #region Private Members
        //---------------------------------------------------------------------
        private byte CheckValueLen(byte byInsValue)
        {
            // The digits are counted with "G", which for a byte gives just its digits. For
            // example, with LenOfDigits 2, the value 150 has 3 digits, which exceeds 2, so
            // UnfittingValue is raised and 0 is returned.
            int inValueLen = byInsValue.ToString(costCalcLenFormat).Length;
            if (inValueLen > rinLenOfDigits)
            {
                byInsValue = 0;
                OnUnfittingValue();
            }
            return byInsValue;
        }
        #endregion
        #region Public Members
        //---------------------------------------------------------------------
        public int LenOfDigits
        {
            get { return rinLenOfDigits; }
            set
            {
                // The requested length is clamped to the range 1 to MaxLenOfDigits (3), so 0
                // becomes 1 and 5 becomes 3. Only a change after clamping raises events.
                int intValue = value;
                if (value < coinMinLenOfDigits)
                    intValue = coinMinLenOfDigits;
                else
                    if (value > MaxLenOfDigits)
                    intValue = MaxLenOfDigits;
                if (intValue != rinLenOfDigits)
                {
                    rinLenOfDigits = intValue;
                    OnLenDigitsChanged();
                    OnFormatChanged();
                    // After a length change the current value is checked again. If it is too long
                    // it is set to 0 directly, raising UnfittingValue and AfterChangeValue but not
                    // BeforeChangeValue, so this trim cannot be cancelled.
                    if (!IsNull())
                    {
                        byte byValue = CheckValueLen(rbyValue);
                        if (byValue != rbyValue)
                        {
                            rbyValue = byValue;
                            OnAfterChangeValue();
                        }
                    }
                }
            }
        }
        //---------------------------------------------------------------------
        public int LenOfDecimalDigits
        {
            get { return rinLenOfDecimalDigits; }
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
        //---------------------------------------------------------------------
        public void SetValue(byte byValue)
        {
            // The length check runs first, so UnfittingValue fires before BeforeChangeValue, and
            // handlers see the value that will really be stored (0 for input that is too long). A
            // value equal to the stored one does nothing unless the field is null.
            byte byNewValue = CheckValueLen(byValue);
            if (byNewValue != rbyValue || IsNull())
            {
                object obOldValue = rbyValue;
                if (IsNull()) obOldValue = null;
                CancelValueEventArgs oCancelValueEventArgs = new CancelValueEventArgs(obOldValue, byNewValue);
                OnBeforeChangeValue(oCancelValueEventArgs);
                if (!oCancelValueEventArgs.Cancel)
                {
                    rboIsNull = false;
                    rbyValue = byNewValue;
                    OnAfterChangeValue();
                }
            }
        }
        //---------------------------------------------------------------------
        public void SetValue(string stValue)
        {
            byte byValue = 0;
            try
            {
                // NumberStyles.Any with the current culture accepts signs, group and decimal
                // separators, currency symbols and parentheses. Text outside 0 to 255, such as
                // "300", non-numeric text and null all fail and become 0 with UnfittingValue.
                byValue = Byte.Parse(stValue, NumberStyles.Any);
            }
            catch
            {
                byValue = 0;
                OnUnfittingValue();
            }
            SetValue(byValue);
        }
        //---------------------------------------------------------------------
        public void SetValue(object obValue)
        {
            byte byValue = 0;
            try
            {
                // Convert.ToByte fails for values that are out of range, such as the int 300, or
                // not convertible; the catch turns these into 0 with UnfittingValue. Floating
                // values are rounded by Convert, so 2.5 gives 2.
                byValue = Convert.ToByte(obValue);
            }
            catch
            {
                byValue = 0;
                OnUnfittingValue();
            }
            SetValue(byValue);
        }
        //---------------------------------------------------------------------
        public byte Value
        {
            get
            {
                // Reading a null field throws rather than returning 0. GetValue reads this
                // property and throws in the same case.
                if (IsNull())
                    throw new System.Data.StrongTypingException("Δεν μπορεί να επιστραφεί η διαχειριζόμενη τιμή της κλάσης γιατί είναι 'Null'.", new InvalidCastException());
                return rbyValue;
            }
        }
        //---------------------------------------------------------------------
        public object GetValue()
        {
            return Value;
        }
        //---------------------------------------------------------------------
        public string Format
        {
            get
            {
                return rstFormat;
            }
            set
            {
                // Any string is stored as given. ToString later uses it as a .NET numeric format
                // string for the byte.
                if (rstFormat != value)
                {
                    rstFormat = value;
                    OnFormatChanged();
                }
            }
        }
        //---------------------------------------------------------------------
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
        //---------------------------------------------------------------------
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
                    // Turning AllowNull off while null restores 0. SetNull already left rbyValue
                    // at 0, so SetValue((byte)0) changes nothing and raises nothing. The explicit
                    // OnAfterChangeValue reports the change, and BeforeChangeValue is not raised
                    // on this path.
                    if (!rboAllowNull && rboIsNull)
                    {
                        rboIsNull = false;
                        SetValue((byte)0);
                        OnAfterChangeValue();
                    }
                }
            }
        }
        //---------------------------------------------------------------------
        public bool IsNull()
        {
            return rboIsNull;
        }
        //---------------------------------------------------------------------
        public void SetNull()
        {
            // When null is not allowed, the request is reported through UnfittingValue and the
            // current value is kept.
            if (!rboAllowNull)
            {
                OnUnfittingValue();
                return;
            }
            if (!rboIsNull)
            {
                CancelValueEventArgs oCancelValueEventArgs = new CancelValueEventArgs(rbyValue, null);
                OnBeforeChangeValue(oCancelValueEventArgs);
                if (!oCancelValueEventArgs.Cancel)
                {
                    rboIsNull = true;
                    // Resetting to 0 keeps the stored byte at 0 whenever the null flag is set. A
                    // handler that set Cancel leaves the field unchanged.
                    rbyValue = 0;
                    OnAfterChangeValue();
                }
            }
        }
        //---------------------------------------------------------------------
        public bool IsEmpty()
        {
            bool boResult = false;
            // Only a non-null 0 counts as empty, so a null field is not empty.
            if (!IsNull() && rbyValue == 0)
                boResult = true;
            return boResult;
        }
        //---------------------------------------------------------------------
        public override string ToString()
        {
            string stResult;
            if (IsNull())
                stResult = rstNullText;
            else
            {
                // The value is first formatted with Format in the current culture. For example,
                // with Format "N" and en-US settings, 12 gives "12.00".
                stResult = rbyValue.ToString(this.Format);
                if (LenOfDecimalDigits != CultureInfo.CurrentCulture.NumberFormat.NumberDecimalDigits)
                {
                    // The current culture's NumberFormat can be read-only, so a new CultureInfo
                    // for the same LCID, with user overrides, is built to change its digit counts.
                    // For example, with Format "N" and LenOfDecimalDigits 0, the value 12 gives
                    // "12". Formats that show no decimals, such as "G", look the same either way.
                    NumberFormatInfo oNumFormatInfo = new System.Globalization.CultureInfo(CultureInfo.CurrentCulture.LCID, true).NumberFormat;
                    oNumFormatInfo.NumberDecimalDigits = LenOfDecimalDigits;
                    oNumFormatInfo.CurrencyDecimalDigits = LenOfDecimalDigits;
                    stResult = rbyValue.ToString(this.Format, oNumFormatInfo);
                }
            }
            return stResult;
        }
        //---------------------------------------------------------------------
        public string ToSqlString(ProviderType enuProviderType, bool boForLikeOp)
        {
            // A null field yields the null test text; otherwise the stored byte is passed to the
            // static ToSqlString.
            if (IsNull())
                return ToSqlNullString(enuProviderType);
            else
                return ToSqlString(rbyValue, enuProviderType, boForLikeOp);
        }
        //---------------------------------------------------------------------
        public TypeCode GetValueTypeCode()
        {
            // This returns Byte even for a null field, because the stored field stays at 0.
            return rbyValue.GetTypeCode();
        }
        #endregion
        #region Events BeforeUnfittingValue, BeforeChangeValue, AfterChangeValue, OnLenDigitsChanged, OnFormatChanged, OnNullTextChanged, OnAllowNullChanged
        //-------------------------------------------------------
        public event EventHandler UnfittingValue;
        //-------------------------------------------------------
        protected virtual void OnUnfittingValue()
        {
            if (UnfittingValue != null)
                UnfittingValue(this, EventArgs.Empty);
        }
        //-------------------------------------------------------
        public event CancelValueEventHandler BeforeChangeValue;
        //-------------------------------------------------------
        protected virtual void OnBeforeChangeValue(CancelValueEventArgs oCancelValueEventArgs)
        {
            if (BeforeChangeValue != null)
                BeforeChangeValue(this, oCancelValueEventArgs);
        }
        //-------------------------------------------------------
        public event EventHandler AfterChangeValue;
        //-------------------------------------------------------
        protected virtual void OnAfterChangeValue()
        {
            if (AfterChangeValue != null)
                AfterChangeValue(this, EventArgs.Empty);
        }
        //-------------------------------------------------------
        public event EventHandler LenDigitsChanged;
        //-------------------------------------------------------
        protected virtual void OnLenDigitsChanged()
        {
            if (LenDigitsChanged != null)
                LenDigitsChanged(this, EventArgs.Empty);
        }
        //-------------------------------------------------------
        public event EventHandler DecimalDigitsChanged;
        //-------------------------------------------------------
        protected virtual void OnDecimalDigitsChanged()
        {
            if (DecimalDigitsChanged != null)
                DecimalDigitsChanged(this, EventArgs.Empty);
        }
        //-------------------------------------------------------
        public event EventHandler FormatChanged;
        //-------------------------------------------------------
        protected virtual void OnFormatChanged()
        {
            if (FormatChanged != null)
                FormatChanged(this, EventArgs.Empty);
        }
        //-------------------------------------------------------
        public event EventHandler NullTextChanged;
        //-------------------------------------------------------
        protected virtual void OnNullTextChanged()
        {
            if (NullTextChanged != null)
                NullTextChanged(this, EventArgs.Empty);
        }
        //-------------------------------------------------------
        public event EventHandler AllowNullChanged;
        //-------------------------------------------------------
        protected virtual void OnAllowNullChanged()
        {
            if (AllowNullChanged != null)
                AllowNullChanged(this, EventArgs.Empty);
        }
        #endregion
        #region Private Fields
        /// <summary>
        /// Used only to count digits in CheckValueLen and MaxLenOfDigits, separately from the
        /// display format.
        /// </summary>
        const string costCalcLenFormat = "G";
        const string costDefaultFormat = "G";
        /// <summary>
        /// Lower bound for LenOfDigits, so at least one digit is always allowed.
        /// </summary>
        const int coinMinLenOfDigits = 1;
        byte rbyValue;
        int rinLenOfDigits;
        int rinLenOfDecimalDigits;
        string rstNullText;
        string rstFormat;
        bool rboAllowNull;
        /// <summary>
        /// Set only by a SetNull that was allowed and not cancelled. It is cleared by a successful
        /// SetValue or by turning AllowNull off.
        /// </summary>
        bool rboIsNull;
        #endregion
    }
}
