/*
 * Holds a nullable boolean for a data field, with display text for true, false and null, and
 * renders it both as that text and as SQL literals for Jet or other providers. Each value change
 * goes through SetValue(bool) or SetNull, which raise a cancellable BeforeChangeValue and then
 * AfterChangeValue. Input that cannot be read as a boolean raises UnfittingValue and is stored as
 * false. While the field is null the stored boolean is kept at false and Value throws. Static
 * helpers build the SQL text for a value, for the null test and for a field name used with LIKE.
 */
using System;
using System.Globalization;
using AlnoLin.Data;

namespace AlnoLin.General.Format
{
    public class FBool : IField
    {
        #region IFields Implementation - Datep-pecific IField Implementation
        //---------------------------------------------------------------------
        public static System.TypeCode GetFieldTypeCode()
        {
            return TypeCode.Boolean;
        }
        //---------------------------------------------------------------------
        public static string ToSqlString(bool boValue, ProviderType enuProviderType, bool boForLikeOp)
        {
            // Builds the literal for a WHERE clause. In a plain comparison, Jet gets -1 for true
            // and 0 for false, which are the values Jet stores in Yes/No fields. Other providers
            // get 1 or 0, as for a bit column. For example, true with MsJetOleDb gives -1, and
            // true with any other provider gives 1.
            string stResult = "";
            if (boForLikeOp)
            {
                switch (enuProviderType)
                {
                    case ProviderType.MsJetOleDb:
                        // LIKE compares text. For Jet the value is quoted as "True" or "False" from
                        // bool.ToString() as a plain quoted literal; every other provider gets "1"
                        // or "0", matching its bit-to-text conversion, with the N prefix for a
                        // Unicode literal.
                        stResult = "'" + boValue.ToString() + "'";
                        break;
                    default:
                        stResult = "N'" + (boValue ? "1" : "0") + "'";
                        break;
                }
            }
            else
                switch (enuProviderType)
                {
                    case ProviderType.MsJetOleDb:
                        if (boValue)
                            stResult = "-1";
                        else
                            stResult = "0";
                        break;
                    default:
                        if (boValue)
                            stResult = "1";
                        else
                            stResult = "0";
                        break;
                }
            return stResult;
        }
        //---------------------------------------------------------------------
        public static string ToSqlNullString(ProviderType enuProviderType)
        {
            // The text is the same for every provider and does not depend on the value.
            return "IS NULL";
        }
        //---------------------------------------------------------------------
        public static string ToSqlFieldName(string stFieldName, ProviderType enuProviderType, bool boForLikeOp)
        {
            // Without LIKE the field name is returned unchanged. For LIKE the column is turned
            // into text so it can be matched against the quoted literal from ToSqlString: Jet
            // wraps it in Format() and other providers in CONVERT(NVARCHAR, ...).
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
        public FBool(bool boValue)
        {
            // InitClass must run first because it clears the null flag and sets the format texts
            // that SetValue relies on. Since rboValue starts false, FBool(false) finds nothing to
            // change and raises no events.
            InitClass();
            SetValue(boValue);
        }
        //---------------------------------------------------------------------
        public FBool()
            : this(false)
        { }
        //---------------------------------------------------------------------
        public FBool(bool boValue, string stFormat)
            : this(boValue)
        {
            // This goes through the Format setter, so a string that does not split into exactly
            // two parts on ';' is replaced by the default format.
            Format = stFormat;
        }
        //---------------------------------------------------------------------
        public FBool(bool boValue, string stTrueFormat, string stFalseFormat)
            : this(boValue)
        {
            // The two texts are joined with ';' and split again by the Format setter, so "On" and
            // "Off" give "On;Off". If either text itself contains ';', the split gives more than
            // two parts and the default format is used instead.
            Format = stTrueFormat + ";" + stFalseFormat;
        }
        //---------------------------------------------------------------------
        private void InitClass()
        {
            rinLenOfDigits = 0;
            rinLenOfDecimalDigits = CultureInfo.CurrentCulture.NumberFormat.NumberDecimalDigits;
            rstFormat = costDefaultFormat;
            // The default format has exactly two parts, so indexes 0 and 1 exist. Part 0 is the
            // text for true and part 1 the text for false.
            String[] staValues = costDefaultFormat.Split(";".ToCharArray());
            rstTrueFormat = staValues[0];
            rstFalseFormat = staValues[1];
            // Null starts out disallowed, so SetNull only raises UnfittingValue until AllowNull is
            // set to true.
            rstNullText = "(null)";
            rboAllowNull = false;
            rboIsNull = false;
        }
        #endregion
        #region Private Members
        //---------------------------------------------------------------------
        private bool CheckValueLen(bool boInsValue)
        {
            return boInsValue;
        }
        #endregion
        #region Public Members
        //---------------------------------------------------------------------
        public int LenOfDigits
        {
            get { return rinLenOfDigits; }
            set
            {
                // Assigning the current value raises nothing. A change raises LenDigitsChanged and
                // then FormatChanged, and leaves the stored boolean and its text untouched.
                if (value != rinLenOfDigits)
                {
                    rinLenOfDigits = value;
                    OnLenDigitsChanged();
                    OnFormatChanged();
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
        public void SetValue(bool boValue)
        {
            // The change proceeds when the value differs or when the field is null, so setting
            // false on a null field still clears the null state. In that case handlers see the old
            // value as null. If they cancel, both the value and the null flag stay as they were.
            if (boValue != rboValue || IsNull())
            {
                object obOldValue = rboValue;
                if (IsNull()) obOldValue = null;
                CancelValueEventArgs oCancelValueEventArgs = new CancelValueEventArgs(obOldValue, boValue);
                OnBeforeChangeValue(oCancelValueEventArgs);
                if (!oCancelValueEventArgs.Cancel)
                {
                    rboIsNull = false;
                    rboValue = boValue;
                    OnAfterChangeValue();
                }
            }
        }
        //---------------------------------------------------------------------
        public void SetValue(string stValue)
        {
            // The input is upper-cased and compared with the current true or false text, the .NET
            // TrueString or FalseString, and fixed single letters. For example, "true" becomes
            // "TRUE", which equals Boolean.TrueString.ToUpper(), so the result is true.
            String[] staTrueFormat = { rstTrueFormat.ToUpper(), Boolean.TrueString.ToUpper(), "Y", "Ν", "Α" };
            String[] staFalseFormat = { rstFalseFormat.ToUpper(), Boolean.FalseString.ToUpper(), "N", "Ο", "ψ" };
            bool boValue = false;
            // This stays true for an empty string or one that matches no token. Then
            // UnfittingValue is raised, but false is still passed on to SetValue(bool).
            bool boUnfitting = true;
            if (stValue.Length > 0)
            {
                string stTmpValue = stValue.ToUpper();
                for (int inCnt = 0; inCnt < staTrueFormat.Length; inCnt++)
                {
                    if (staTrueFormat[inCnt] == stTmpValue)
                    {
                        boValue = true;
                        boUnfitting = false;
                        break;
                    }
                }
                // False tokens are searched only when no true token matched, so a text that
                // appears in both lists counts as true.
                if (!boValue)
                {
                    for (int inCnt = 0; inCnt < staFalseFormat.Length; inCnt++)
                    {
                        if (staFalseFormat[inCnt] == stTmpValue)
                        {
                            boValue = false;
                            boUnfitting = false;
                            break;
                        }
                    }
                }
            }
            if (boUnfitting) OnUnfittingValue();
            SetValue(boValue);
        }
        //---------------------------------------------------------------------
        public void SetValue(object obValue)
        {
            // Convert.ToBoolean accepts booleans, numbers (non-zero is true) and the strings
            // "True" or "False" in any case. Anything it rejects, such as "yes", raises
            // UnfittingValue and stores false.
            bool boValue = false;
            try
            {
                boValue = Convert.ToBoolean(obValue);
            }
            catch
            {
                boValue = false;
                OnUnfittingValue();
            }
            SetValue(boValue);
        }
        //---------------------------------------------------------------------
        public bool Value
        {
            get
            {
                // Reading a null field throws rather than returning false, so callers check IsNull
                // first. GetValue reads this property and throws in the same case.
                if (IsNull())
                    throw new System.Data.StrongTypingException("Δεν μπορεί να επιστραφεί η διαχειριζόμενη τιμή της κλάσης γιατί είναι 'Null'.", new InvalidCastException());
                return rboValue;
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
                // The value must split on ';' into exactly two parts, the true text then the false
                // text. Anything else, such as "A;B;C" or "Yes", is replaced by the default
                // format. The parts are stored before the comparison below, and FormatChanged
                // fires only if the stored format text really changes.
                if (rstFormat != value)
                {
                    string stNewFormat = value;
                    string[] staValues = stNewFormat.Split(";".ToCharArray());
                    if (staValues.Length != 2)
                    {
                        stNewFormat = costDefaultFormat;
                        staValues = stNewFormat.Split(";".ToCharArray());
                    }
                    rstTrueFormat = staValues[0];
                    rstFalseFormat = staValues[1];
                    if (stNewFormat != rstFormat)
                    {
                        rstFormat = stNewFormat;
                        OnFormatChanged();
                    }
                }
            }
        }
        //---------------------------------------------------------------------
        public string TrueFormat
        {
            get
            {
                return rstTrueFormat;
            }
        }
        //---------------------------------------------------------------------
        public string FalseFormat
        {
            get
            {
                return rstFalseFormat;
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
                // NullText is what ToString returns while the field is null. A change raises
                // NullTextChanged and then FormatChanged.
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
                    // Turning AllowNull off while null forces the field back to false. SetNull
                    // already left rboValue at false, so SetValue(false) finds nothing to change
                    // and raises nothing. The explicit OnAfterChangeValue is what reports the
                    // change from null to false. BeforeChangeValue is not raised on this path, so
                    // it cannot be cancelled.
                    if (!rboAllowNull && rboIsNull)
                    {
                        rboIsNull = false;
                        SetValue(false);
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
                // The boolean is passed as the old value and null as the new value. A handler that
                // sets Cancel leaves the field unchanged.
                CancelValueEventArgs oCancelValueEventArgs = new CancelValueEventArgs(rboValue, null);
                OnBeforeChangeValue(oCancelValueEventArgs);
                if (!oCancelValueEventArgs.Cancel)
                {
                    rboIsNull = true;
                    // Resetting to false keeps the stored boolean at false whenever the null flag
                    // is set.
                    rboValue = false;
                    OnAfterChangeValue();
                }
            }
        }
        //---------------------------------------------------------------------
        public bool IsEmpty()
        {
            bool boResult = false;
            // Only a non-null false counts as empty, so a null field is not empty.
            if (!IsNull() && rboValue == false)
                boResult = true;
            return boResult;
        }
        //---------------------------------------------------------------------
        public override string ToString()
        {
            string stResult;
            // Null shows NullText. Otherwise the true or false part of Format is returned as it
            // is, with no culture formatting applied.
            if (IsNull())
                stResult = rstNullText;
            else
                if (rboValue)
                stResult = rstTrueFormat;
            else
                stResult = rstFalseFormat;
            return stResult;
        }
        //---------------------------------------------------------------------
        public string ToSqlString(ProviderType enuProviderType, bool boForLikeOp)
        {
            // A null field yields the null test text; otherwise the stored boolean is passed to
            // the static ToSqlString.
            if (IsNull())
                return ToSqlNullString(enuProviderType);
            else
                return ToSqlString(rboValue, enuProviderType, boForLikeOp);
        }
        //---------------------------------------------------------------------
        public TypeCode GetValueTypeCode()
        {
            // This reads the stored field, which stays false while null, so it returns Boolean
            // even for a null field instead of throwing like Value.
            return rboValue.GetTypeCode();
        }
        #endregion
        #region Events BeforeUnfittingValue, BeforeChangeValue, AfterChangeValue, OnLenDigitsChanged, OnFormatChanged, OnNullTextChanged, OnAllowNullChanged
        //-------------------------------------------------------
        public event EventHandler UnfittingValue;
        //-------------------------------------------------------
        protected virtual void OnUnfittingValue()
        {
            // Each On... method raises its event only when handlers are attached. A derived class
            // can override it to act around or in place of raising the event.
            if (UnfittingValue != null)
                UnfittingValue(this, EventArgs.Empty);
        }
        //-------------------------------------------------------
        public event CancelValueEventHandler BeforeChangeValue;
        //-------------------------------------------------------
        protected virtual void OnBeforeChangeValue(CancelValueEventArgs oCancelValueEventArgs)
        {
            // All handlers share one args object, and SetValue and SetNull read its Cancel flag
            // after this method returns.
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
        /// Two parts separated by ';', first the text for true and then the text for false.
        /// InitClass and the Format setter rely on this split.
        /// </summary>
        const string costDefaultFormat = "Ναι;Οχι";
        /// <summary>
        /// Kept at false while rboIsNull is true.
        /// </summary>
        bool rboValue;
        int rinLenOfDigits;
        int rinLenOfDecimalDigits;
        String rstTrueFormat;
        String rstFalseFormat;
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
