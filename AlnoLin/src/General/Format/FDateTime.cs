/*
 * Wraps one DateTime as a field value that can be null and raises change events, and turns dates
 * into SQL text for Jet (Access) or SQL Server. Every value change goes through SetValue(DateTime)
 * or SetNull, which raise BeforeChangeValue (which can cancel) and then AfterChangeValue. A null
 * state is kept as the rboIsNull flag, with rdtValue left at 0001-01-01 00:00:00. The static
 * ToSqlString and ToSqlFieldName build the two sides of a comparison, and the instance ToSqlString
 * passes the held value to them.
 */
using System;
using System.Globalization;
using AlnoLin.Data;

namespace AlnoLin.General.Format
{
    /// <summary>
    /// H κλάση αυτή δεν είναι tyoe-safe, γι'αυτό και πρέπει  (a) να προσπαθείτε να την αποφευγετε,  (b) να της θέτετε τιμή μόνο με την χρήση των μεθόδων της SetValue(?), (c) να την ελέγχετε όταν της αποδίδετε την τιμή της με την IsNull(), αντί να την συγκρίνετε με το "DbNull.Value".
    /// </summary>
    public class FDateTime : IField
    {

        /// <summary>
        /// Holds the date; while rboIsNull is true it is 0001-01-01 00:00:00, the same value
        /// IsEmpty tests for.
        /// </summary>
        private DateTime rdtValue;
        /// <summary>
        /// "g" is the current culture's short date plus short time pattern, used by ToString until
        /// Format is changed.
        /// </summary>
        private const string costDefaultFormat = "g";
        private int rinLenOfDigits;
        private int rinLenOfDecimalDigits;
        private string rstNullText;
        private string rstFormat;
        private bool rboAllowNull;
        /// <summary>
        /// Set true only by SetNull, which first requires rboAllowNull; cleared by any accepted
        /// SetValue and by turning AllowNull off.
        /// </summary>
        private bool rboIsNull;

        public static TypeCode GetFieldTypeCode()
        {
            return TypeCode.DateTime;
        }

        public static DateTime GetDate(DateTime daDateTime)
        {
            // Keeps year, month and day and drops the time of day, e.g. 2012-11-16 14:30:45 gives
            // 2012-11-16 00:00:00.
            var daNew = new DateTime(daDateTime.Year, daDateTime.Month, daDateTime.Day);
            return (daNew);
        }

        public static DateTime GetTime(DateTime daDateTime)
        {
            // Moves the clock time onto 0001-01-01 and drops milliseconds, e.g. 2012-11-16
            // 14:30:45.500 gives 0001-01-01 14:30:45.
            var daNew = new DateTime(1, 1, 1, daDateTime.Hour, daDateTime.Minute, daDateTime.Second);
            return (daNew);
        }

        ///  <summary>Ελέγχει αν η προς έλεγχο ημερομηνία είναι μέσα στό επιτρεπτό όριο που θέτει ένα συγκεριμένο DBMS</summary>
        ///  <param name="daCheckedDate">Η προς έλεγχο ημερομηνία</param>
        ///  <param name="enuProviderType">O τύπος του Data Provider, βάσει του οποίου θα ελεγχθεί η προς έλεγχο ημερομηνία</param>
        ///  <returns>TRUE αν η ημερομηνία είναι μέσα στα απευθείας αποδεκτά από το DBMS όρια</returns>
        public static bool IsDateOnRange(DateTime daCheckedDate, ProviderType enuProviderType)
        {
            bool boRetVal = true;
            DateTime daMinLimit, daMaxLimit;
            switch (enuProviderType)
            {
                case ProviderType.MsJetOleDb:
                {
                    // Jet accepts the whole DateTime range here, so every date passes for this
                    // provider.
                    daMinLimit = DateTime.MinValue;
                    daMaxLimit = DateTime.MaxValue;
                    break;
                }
                case ProviderType.MsSqlClient:
                // Unknown providers get the SQL Server rule, which is SqlDateTime's range:
                // 1753-01-01 to 9999-12-31 23:59:59.997.
                default:
                {
                    var daMinSqlDateTime = System.Data.SqlTypes.SqlDateTime.MinValue;
                    daMinLimit = daMinSqlDateTime.Value;
                    var daMaxSqlDateTime = System.Data.SqlTypes.SqlDateTime.MaxValue;
                    daMaxLimit = daMaxSqlDateTime.Value;
                    break;
                }
            }
            // Both bounds are inclusive; e.g. 1700-05-01 is below 1753-01-01, so SQL Server gives
            // false.
            if (daCheckedDate < daMinLimit || daCheckedDate > daMaxLimit)
            {
                boRetVal = false;
            }
            return (boRetVal);
        }

        public static string ToSqlString(DateTime dtValue, ProviderType enuProviderType, bool boForLikeOp)
        {
            string stRetVal = "";
            if (boForLikeOp)
            {
                switch (enuProviderType)
                {
                    case ProviderType.MsJetOleDb:
                    {
                        // Used against the text from ToSqlFieldName; this text uses the same
                        // dd/MM/yyyy HH:mm:ss shape as the field side.
                        stRetVal = "'" + dtValue.ToString("dd/MM/yyyy HH:mm:ss", CultureInfo.InvariantCulture) + "'";
                        break;
                    }
                    case ProviderType.MsSqlClient:
                    default:
                    {
                        // The N prefix makes this a Unicode literal, so it matches the NVARCHAR
                        // text that ToSqlFieldName builds on the field side.
                        stRetVal = "N'" + dtValue.ToString("dd/MM/yyyy HH:mm:ss", CultureInfo.InvariantCulture) + "'";
                        break;
                    }
                }
            }
            else
            {
                switch (enuProviderType)
                {
                    case ProviderType.MsJetOleDb:
                    {
                        // This is DateTime.MinValue, the sentinel that failed parses and SetNull
                        // leave behind, so it becomes "IS NULL" and not a date literal.
                        if (dtValue == DateTime.Parse("01/01/0001", CultureInfo.InvariantCulture))
                        {
                            stRetVal = ToSqlNullString(enuProviderType);
                        }
                        else
                        {
                            // Format uses the invariant culture, so the "-" and ":" separators and
                            // the Gregorian year stay fixed whatever the current culture.
                            stRetVal = "#" + dtValue.ToString("MM-dd-yyyy HH:mm:ss", CultureInfo.InvariantCulture) + "#";
                        }
                        break;
                    }
                    case ProviderType.MsSqlClient:
                    default:
                    {
                        // Dates below 1753-01-01 do not fit SQL Server's DATETIME, so they become
                        // "IS NULL"; e.g. 0001-01-01 gives "IS NULL".
                        if (dtValue < DateTime.Parse("01/01/1753", CultureInfo.InvariantCulture))
                        {
                            stRetVal = ToSqlNullString(enuProviderType);
                        }
                        else
                        {
                            // Gives e.g. CONVERT(DATETIME, '2012-11-16 14:30:00', 102); the text
                            // is built in the invariant culture, so separators do not follow the
                            // user's culture.
                            stRetVal = "CONVERT(DATETIME, '" + dtValue.ToString("yyyy-MM-dd HH:mm:ss", CultureInfo.InvariantCulture) + "', 102)";
                        }
                        break;
                    }
                }
            }

            return (stRetVal);
        }

        public static string ToSqlNullString(ProviderType enuProviderType)
        {
            // Returns the same text for every provider; the caller must write it after the field
            // name with no "=" before it.
            return ("IS NULL");
        }

        public static string ToSqlFieldName(string stFieldName, ProviderType enuProviderType, bool boForLikeOp)
        {
            // Without LIKE the field name is returned as given, so it can be compared directly
            // with the literal from ToSqlString.
            var stRetVal = stFieldName;
            if (boForLikeOp)
            {
                switch (enuProviderType)
                {
                    case ProviderType.MsJetOleDb:
                    {
                        // Jet's Format gives field text such as 16/11/2012 00:00:00, the same
                        // shape ToSqlString builds for the value side with LIKE.
                        stRetVal = $"Format({stFieldName}, 'dd/MM/yyyy HH:mm:ss')";
                        break;
                    }
                    case ProviderType.MsSqlClient:
                    default:
                    {
                        //  Εφόσόν η μορφοποίησή μας είναι 16-11-2012 00:00:00 που ομοιάζει πολύ με το ίδιο του Microsoft Office Access ως προς την εμφάνιση του , ας ακολουθήσουμε ανάλογη μορφοποίηση και στο Microsoft SQL Server.
                        stRetVal = $"CONVERT(NVARCHAR, {stFieldName}, 103) + ' ' + CONVERT(NVARCHAR, {stFieldName}, 108)";
                        break;
                    }
                }
            }

            return (stRetVal);
        }

        public FDateTime(DateTime dtValue)
        {
            // InitClass must run first, because SetValue reads rboIsNull and the defaults for
            // Format and NullText come from there.
            InitClass();
            this.SetValue(dtValue);
        }

        /// <summary>
        /// A new field with no arguments starts at the current local time, not null.
        /// </summary>
        public FDateTime()
            : this(DateTime.Now)
        {
        }

        public FDateTime(DateTime dtValue, string stFormat)
            : this(dtValue)
        {
            // Set after the value, so a FormatChanged raised here has no subscribers yet.
            Format = stFormat;
        }

        public FDateTime(int inYear, int inMonth, int inDay, int inHour, int inMinute, int inSecond)
            : this(new DateTime(inYear, inMonth, inDay, inHour, inMinute, inSecond))
        {
        }

        public FDateTime(int inYear, int inMonth, int inDay, int inHour, int inMinute, int inSecond, string stFormat)
            : this(new DateTime(inYear, inMonth, inDay, inHour, inMinute, inSecond), stFormat)
        {
        }

        private void InitClass()
        {
            this.rinLenOfDigits = 0;
            // Copied from the current culture's number format when the object is made; later
            // culture changes do not update it.
            this.rinLenOfDecimalDigits = CultureInfo.CurrentCulture.NumberFormat.NumberDecimalDigits;
            this.rstFormat = costDefaultFormat;
            this.rstNullText = "(null)";
            this.rboAllowNull = false;
            this.rboIsNull = false;
        }

        public int LenOfDigits
        {
            get { return (this.rinLenOfDigits); }
            // Only a different value is stored; it raises LenDigitsChanged and then FormatChanged,
            // and an equal value raises nothing.
            set
            {
                if (value != this.rinLenOfDigits)
                {
                    this.rinLenOfDigits = value;
                    this.OnLenDigitsChanged();
                    this.OnFormatChanged();
                }
            }
        }

        public int LenOfDecimalDigits
        {
            get { return (this.rinLenOfDecimalDigits); }
            // Same rule as LenOfDigits: a change raises DecimalDigitsChanged and then
            // FormatChanged.
            set
            {
                if (value != this.rinLenOfDecimalDigits)
                {
                    this.rinLenOfDecimalDigits = value;
                    this.OnDecimalDigitsChanged();
                    this.OnFormatChanged();
                }
            }
        }

        public void SetValue(DateTime dtValue)
        {
            DateTime oldValue = this.rdtValue;
            DateTime newValue = dtValue;
            // Setting the same date again does nothing, unless the field is null, because leaving
            // the null state is itself a change.
            if (newValue != oldValue || this.IsNull())
            {
                object obOldValue = oldValue;
                if ((this.IsNull()))
                {
                    // Handlers see null as the old value while the field is null, not the
                    // 0001-01-01 placeholder.
                    obOldValue = null;
                }
                CancelValueEventArgs eeCancelValueEventArgs = new CancelValueEventArgs(obOldValue, newValue, false);
                this.OnBeforeChangeValue(eeCancelValueEventArgs);
                // A handler that sets Cancel stops the change: the value and the null flag stay as
                // they were, and AfterChangeValue is not raised.
                if (!eeCancelValueEventArgs.Cancel)
                {
                    this.rboIsNull = false;
                    this.rdtValue = newValue;
                    this.OnAfterChangeValue();
                }
            }
        }

        public void SetValue(string stValue)
        {
            DateTime daValue = new DateTime(1, 1, 1, 0, 0, 0);
            try
            {
                // Parsed in the current culture, so "03/04/2012" is 3 April in el-GR but 4 March
                // in en-US.
                daValue = DateTime.Parse(stValue, CultureInfo.CurrentCulture, DateTimeStyles.None);
            }
            catch
            {
                // On a parse error, or on a null string, UnfittingValue is raised first, and then
                // 0001-01-01 is stored through the normal SetValue path.
                daValue = new DateTime(1, 1, 1);
                this.OnUnfittingValue();
            }
            this.SetValue(daValue);
        }

        public void SetValue(object obValue)
        {
            DateTime dtValue = new DateTime(1, 1, 1, 0, 0, 0);
            try
            {
                // A null reference converts to DateTime.MinValue without error, while DBNull.Value
                // or text that is not a date throws, which raises UnfittingValue.
                dtValue = Convert.ToDateTime(obValue);
            }
            catch
            {
                dtValue = new DateTime(1, 1, 1, 0, 0, 0); ;
                this.OnUnfittingValue();
            }
            this.SetValue(dtValue);
        }

        public DateTime Value
        {
            get
            {
                if (this.IsNull())
                {
                    // Reading Value while the field is null throws, so check IsNull() before
                    // reading it.
                    throw new System.Data.StrongTypingException("Δεν μπορεί να επιστραφεί η διαχειριζόμενη τιμή της κλάσης γιατί είναι 'Null'.", new InvalidCastException());
                }
                return this.rdtValue;
            }
        }

        public object GetValue()
        {
            // Goes through Value, so this also throws when the field is null.
            object obValue = this.Value;
            return (obValue);
        }

        public string Format
        {
            get { return (this.rstFormat); }
            set
            {
                // Setting the same format string raises nothing; a different one raises
                // FormatChanged, and ToString uses it from then on.
                if (this.rstFormat != value)
                {
                    this.rstFormat = value;
                    this.OnFormatChanged();
                }
            }
        }

        public string NullText
        {
            get { return (this.rstNullText); }
            set
            {
                // A change raises NullTextChanged and then FormatChanged, because ToString shows
                // this text while the field is null.
                if (this.rstNullText != value)
                {
                    this.rstNullText = value;
                    this.OnNullTextChanged();
                    this.OnFormatChanged();
                }
            }
        }

        public bool AllowNull
        {
            get { return (this.rboAllowNull); }
            set
            {
                if (this.rboAllowNull != value)
                {
                    this.rboAllowNull = value;
                    this.OnAllowNullChanged();
                    // Turning AllowNull off while the field is null forces it out of the null
                    // state.
                    if (!this.rboAllowNull && this.rboIsNull)
                    {
                        this.rboIsNull = false;
                        // SetNull left rdtValue at this same value, and the flag is already
                        // cleared, so this call finds no change and raises nothing.
                        this.SetValue(new DateTime(1, 1, 1, 0, 0, 0));
                        // Raised directly, because the SetValue call before it raises no change
                        // events in this case.
                        this.OnAfterChangeValue();
                    }
                }
            }
        }

        public bool IsNull()
        {
            return (this.rboIsNull);
        }

        public void SetNull()
        {
            // When nulls are not allowed, the field keeps its value and only UnfittingValue is
            // raised.
            if (this.rboAllowNull)
            {
                if (!this.rboIsNull)
                {
                    // The new value in the event arguments is null, so BeforeChangeValue handlers
                    // can tell a clear from a date change.
                    CancelValueEventArgs e = new CancelValueEventArgs(this.rdtValue, null, false);
                    this.OnBeforeChangeValue(e);
                    if (!e.Cancel)
                    {
                        this.rboIsNull = true;
                        // Resets the stored date to the placeholder, which IsDateOnRange,
                        // ToSqlString and AllowNull rely on.
                        this.rdtValue = new DateTime(1, 1, 1, 0, 0, 0);
                        this.OnAfterChangeValue();
                    }
                }
            }
            else
            {
                this.OnUnfittingValue();
            }
        }

        public bool IsEmpty()
        {
            bool boRetVal = false;
            if (!this.IsNull())
            {
                // True only for the exact placeholder 0001-01-01 00:00:00; a null field is not
                // empty, and 0001-01-01 00:00:01 is not empty either.
                if (this.rdtValue == new DateTime(1, 1, 1, 0, 0, 0))
                {
                    boRetVal = true;
                }
            }
            return (boRetVal);
        }

        public override string ToString()
        {
            if (this.IsNull())
            {
                return (this.rstNullText);
            }
            else
            {
                string stFormat = this.Format;
                // No format provider is passed, so the current culture sets the pattern and its
                // separators.
                return (this.rdtValue.ToString(stFormat));
            }
        }

        /// <summary>Επιστρέφει το Sql-Expresion επί του συγκεκριμέου πεδίου ΗΜΕΡΟΜΗΝΙΑΣ.</summary>
        /// <param name="enuProviderType">Παρέχει το παραγωγό δεδομένων.</param>
        /// <param name="boForLikeOp">Εάν η εντολή πού θα προκύψει θα χρησιμοποιηθεί για επιλογή δεδομένων με 'LIKE'</param>
        public string ToSqlString(ProviderType enuProviderType, bool boForLikeOp)
        {
            string stValue;

            // A null field becomes "IS NULL" whatever boForLikeOp is, so a LIKE query on a null
            // field compares with IS NULL and not with a pattern.
            if (this.IsNull())
            {
                stValue = ToSqlNullString(enuProviderType);
            }
            else
            {
                stValue = ToSqlString(this.rdtValue, enuProviderType, boForLikeOp);
            }
            return stValue;
        }

        public TypeCode GetValueTypeCode()
        {
            // Gives TypeCode.DateTime even while the field is null, because the placeholder date
            // is still stored.
            return (this.rdtValue.GetTypeCode());
        }

        public event EventHandler UnfittingValue;

        protected virtual void OnUnfittingValue()
        {
            // Each On method checks for subscribers before raising its event; they are virtual, so
            // a subclass can add work before or after the event.
            if (UnfittingValue != null)
                UnfittingValue(this, EventArgs.Empty);
        }

        public event CancelValueEventHandler BeforeChangeValue;

        /// <summary>
        /// Runs before the stored state changes; a handler's Cancel flag is read back by SetValue
        /// and SetNull.
        /// </summary>
        protected virtual void OnBeforeChangeValue(CancelValueEventArgs oCancelValueEventArgs)
        {
            if (BeforeChangeValue != null)
                BeforeChangeValue(this, oCancelValueEventArgs);
        }

        public event EventHandler AfterChangeValue;

        /// <summary>
        /// Raised only after both rboIsNull and rdtValue have been updated, so handlers see the new
        /// state.
        /// </summary>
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

        /// <summary>
        /// Raised after a change to Format, NullText, LenOfDigits or LenOfDecimalDigits, always
        /// after that property's own event.
        /// </summary>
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

        /// <summary>
        /// Raised before the null state is forced off, so handlers see the field still null at that
        /// point.
        /// </summary>
        protected virtual void OnAllowNullChanged()
        {
            if (AllowNullChanged != null)
                AllowNullChanged(this, EventArgs.Empty);
        }
    }
}
