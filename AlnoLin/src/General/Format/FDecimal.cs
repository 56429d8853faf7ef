using System;
using System.Data;
using System.Windows.Forms;
using AlnoLin.Data;

namespace AlnoLin.General.Format
{
    /// <summary>
    /// Η Βασική Κλάση (BC) των Αριθμητικών Πεδίων στην Αναφορά Επιχειρησιακού Μοντέλου (ΑΕΜ)
    /// </summary>
    public class FDecimal : IField
    {
        /// <summary>
        /// Επιστρέφει το DotNet Type του Αριθμητικού Πεδίου. To TypeCode στο DotNet διαφοροποιεί τα Types
        /// </summary>
        /// <returns>Το DotNet Type του Αριθμητικού Πεδίου.</returns>
        public static TypeCode GetFieldTypeCode()
        {
            return TypeCode.Decimal;
        }

        const string costCalcLenFormat = "F0";
        const string costDefaultFormat = "F";
        const int coinMinLenOfDigits = 1;
        /// <summary>
        /// 28 is the largest scale a decimal can hold. decimal.Round in CheckValueLen throws for a
        /// decimals count above it, so LenOfDecimalDigits must never exceed this.
        /// </summary>
        const int coinMaxLenOfDecimals = 28;

        /// <summary>
        /// Επιστρέφει το μεγαλύτερο μήκος τιμής (αριθμών) που μπορεί να περιέχει το Πεδίο.
        /// </summary>
        public static int MaxLenOfDigits
        {
            get
            {
                // All three 32-bit parts are set and the scale is 0, so this is decimal.MaxValue,
                // 79228162514264337593543950335. "F0" of it has 29 characters, so MaxLenOfDigits
                // is 29.
                decimal deMaxLenOfDigits = new decimal(-1, -1, -1, false, (byte)0);
                return deMaxLenOfDigits.ToString(costCalcLenFormat).Length;
            }
        }

        /// <summary>
        /// Μέθοδος που επιστρέφει string, το οποίο είναι SqlString με το οποίο μπορούμε να κάνουμε
        /// αντικατάσταση σε sql statement, όταν πρόκειται για αριθμητικές τιμές.
        /// </summary>
        /// <param name="deValue">Η αριθμητική τιμή που εξάγει το SqlString.</param>
        /// <param name="enuProviderType">Το enumerator για τον provider SQL που επιλέχθηκε κατά την 
        ///                               σύνδεση με τη βάση δεδομένων (*enuybrSqlConnSlct)</param>
        /// <param name="boForLikeOp">False όταν είναι εξάγει τιμή για τελεστή μεταξύ Field και τιμής μη τύπου LIKE, 
        ///                           και True όταν τη χρησιμοποιεί για τελεστή LIKE.</param>
        /// <returns></returns>
        public static string ToSqlString(decimal deValue, ProviderType enuProviderType, bool boForLikeOp)
        {
            string stSqlString = "";
            if (boForLikeOp)
            {
                switch (enuProviderType)
                {
                    case ProviderType.MsJetOleDb:
                        // Invariant culture keeps '.' as the decimal separator whatever the user's
                        // locale, so the SQL text does not depend on regional settings. For LIKE
                        // the value is quoted as text, because the column side is converted to
                        // text by ToSqlFieldName.
                        stSqlString = "'" + deValue.ToString("G", System.Globalization.CultureInfo.InvariantCulture) + "'";
                        break;
                    default:
                        /// Στους άλλους Providers 
                        stSqlString = "N'" + deValue.ToString("G", System.Globalization.CultureInfo.InvariantCulture) + "'";
                        break;
                }//switch
            }//if
            else
            {
                // Without LIKE the value is emitted as a bare numeric literal, for example
                // 1234.50.
                stSqlString = deValue.ToString("G", System.Globalization.CultureInfo.InvariantCulture);
            }
            return stSqlString;
        }

        /// <summary>
        /// Επιστρέφει το string πριν το '=', το οποίο δίνει τη δυνατότητα παραγωγής Sql Statement, 
        /// όταν στο WhereClause υπάρχει αντιστοίχηση σε null.
        /// </summary>
        /// <param name="enuProviderType">Το enumerator για τον provider SQL που επιλέχθηκε κατά την 
        ///                               σύνδεση με τη βάση δεδομένων (*enuybrSqlConnSlct)</param>
        /// <returns></returns>
        public static string ToSqlNullString(ProviderType enuProviderType)
        {
            // The text carries no '='. It stands in place of both the operator and the value in
            // the where clause, and is the same for every provider.
            return "IS NULL";
        }

        /// <summary>
        /// Κάνειους απαραίτητους μετασχηματισμούς τύπου στο όνομα πεδίου για δυνατότητα παραγωγής Sql Statement.
        /// </summary>
        /// <param name="stFieldName">Το όνομα πεδίου.</param>
        /// <param name="enuProviderType">Το enumerator για τον provider SQL που επιλέχθηκε κατά την 
        ///                               σύνδεση με τη βάση δεδομένων (*enuybrSqlConnSlct)</param>
        /// <param name="boForLikeOp">False όταν είναι εξάγει τιμή για τελεστή μεταξύ Field και τιμής μη τύπου LIKE, 
        ///                           και True όταν τη χρησιμοποιεί για τελεστή LIKE.</param>
        /// <returns></returns>
        public static string ToSqlFieldName(string stFieldName, ProviderType enuProviderType, bool boForLikeOp)
        {
            string stSqlFieldName = stFieldName;
            if (boForLikeOp)
            {
                switch (enuProviderType)
                {
                    case ProviderType.MsJetOleDb:
                        /// Αντικατάσταση του 'Field Name' με 'Format(Field Name)'.
                        stSqlFieldName = string.Format("Format({0})", stFieldName);
                        break;
                    default:
                        /// Στους άλλους Providers 
                        stSqlFieldName = string.Format("CONVERT(NVARCHAR, {0})", stFieldName);
                        break;
                }//switch
            }//if
            return stSqlFieldName;
        }

        decimal rdeValue;
        /// <summary>
        /// Constructor της κλάσης με αρχική τιμή.
        /// </summary>
        /// <param name="deValue">Η τιμή αρχικοποίησης του βασικού πεδίoυ της κλάσης.</param>
        public FDecimal(decimal deValue)
        {
            InitClass();
            // InitClass must run first so CheckValueLen measures against the default limits. The
            // constructors that take lengths set them afterwards, which re-checks the initial
            // value. A value that does not fit then becomes 0, and no handler can be attached yet
            // to hear UnfittingValue.
            this.SetValue(deValue);
        }

        /// <summary>
        /// Μέθοδος για default constructor της κλάσης, που σχετίζεται με αυτή.
        /// </summary>
        public FDecimal() : this(0) { }

        /// <summary>
        /// Constructor της κλάσης με αρχική τιμή και μορφή εμφάνισης.
        /// </summary>
        public FDecimal(decimal deValue, string stFormat) : this(deValue)
        {
            this.Format = stFormat;
        }

        /// <summary>
        /// Constructor της κλάσης με αρχική τιμή και εύρος ακεραίων ψηφίων.
        /// </summary>
        public FDecimal(decimal deValue, int inLenOfDigits) : this(deValue)
        {
            this.LenOfDigits = inLenOfDigits;
        }

        /// <summary>
        /// Constructor της κλάσης με αρχική τιμή, εύρος ακεραίων ψηφίων και μορφή εμφάνισης.
        /// </summary>
        public FDecimal(decimal deValue, int inLenOfDigits, string stFormat) : this(deValue)
        {
            this.LenOfDigits = inLenOfDigits;
            this.Format = stFormat;
        }

        /// <summary>
        /// Constructor της κλάσης με αρχική τιμή, εύρος ακεραίων και δεκαδικών ψηφίων και μορφή εμφάνισης.
        /// </summary>
        public FDecimal(decimal deValue, int inLenOfDigits, int inLenOfDecimalDigits, string stFormat) : this(deValue)
        {
            this.LenOfDigits = inLenOfDigits;
            // LenOfDigits is applied before LenOfDecimalDigits. The initial value is then set
            // again, so it is rounded to the new decimals rather than to the culture's.
            this.LenOfDecimalDigits = inLenOfDecimalDigits;
            this.SetValue(deValue);
            this.Format = stFormat;
        }

        int rinLenOfDigits;
        int rinLenOfDecimalDigits;
        string rstNullText;
        string rstFormat;
        bool rboAllowNull;
        bool rboIsNull;

        /// <summary>
        /// Μέθοδος για αρχικοποίηση κάποιων εσωτερικών μεταβλητών της Επέκτασης, όταν καλείται οποιοσδήποτε από τους constructors.
        /// </summary>
        private void InitClass()
        {
            this.rinLenOfDigits = FDecimal.MaxLenOfDigits;
            // The default number of decimals comes from the culture current at construction time.
            // A later culture change does not update it.
            this.rinLenOfDecimalDigits = System.Globalization.CultureInfo.CurrentCulture.NumberFormat.NumberDecimalDigits;
            this.rstFormat = costDefaultFormat;
            this.rstNullText = "(null)";
            this.rboAllowNull = false;
            this.rboIsNull = false;
        }

        /// <summary>
        /// Στρογγυλοποιεί την τιμή στα δεκαδικά ψηφία του πεδίου και, αν τα ακέραια ψηφία ξεπερνούν το LenOfDigits,
        /// επιστρέφει 0 και εγείρει το UnfittingValue.
        /// </summary>
        /// <param name="deInsValue"></param>
        private decimal CheckValueLen(decimal deInsValue)
        {
            // Round to the field's decimals before measuring, because rounding can add a whole
            // digit. With 2 decimals, 99.995 becomes 100.00, which has 3 whole digits instead of
            // 2. decimal.Round with no mode uses banker's rounding, so 2.345 becomes 2.34.
            deInsValue = decimal.Round(deInsValue, rinLenOfDecimalDigits);
            decimal deValue = Math.Truncate(deInsValue);
            // "F0" of the truncated value gives the whole digits with no separators. A negative
            // value also carries a leading '-'. For example, -123.45 gives "-123", which is length
            // 4, and the next step brings it back to 3.
            int inNumLen = deValue.ToString(costCalcLenFormat).Length;
            if (deInsValue < 0)
            {
                inNumLen--;
            }
            if (inNumLen > rinLenOfDigits)
            {
                // A value that does not fit is replaced by 0 rather than clamped to the largest
                // value that fits. UnfittingValue is raised after the replacement.
                deInsValue = 0;
                OnUnfittingValue();
            }
            return deInsValue;
        }


        /// <summary>
        /// Διαμορφώνει το εύρος των ακεραίων ψηφίων του πεδίου. Η οροθέτηση πραγματοποιείται μέσα στο interval 
        /// [coinMinLenOfDigits, MaxLenOfDigits].
        /// </summary>
        public int LenOfDigits
        {
            get
            {
                return rinLenOfDigits;
            }
            set
            {
                int inTmpValue = value;
                if (value < coinMinLenOfDigits)
                {
                    inTmpValue = coinMinLenOfDigits;
                }
                else if (value > MaxLenOfDigits)
                {
                    inTmpValue = MaxLenOfDigits;
                }
                // Comparison is done after clamping. An out-of-range value that clamps to the
                // current length raises no event.
                if (inTmpValue != rinLenOfDigits)
                {
                    rinLenOfDigits = inTmpValue;
                    OnLenDigitsChanged();
                    OnFormatChanged();
                    if (!IsNull())
                    {
                        // Shrinking the whole digits re-checks the stored value directly, without
                        // BeforeChangeValue, so this change cannot be cancelled. A value that no
                        // longer fits becomes 0 and raises UnfittingValue and AfterChangeValue.
                        decimal deTmpValue = CheckValueLen(rdeValue);
                        if (deTmpValue != rdeValue)
                        {
                            rdeValue = deTmpValue;
                            OnAfterChangeValue();
                        }
                    }
                }
            }
        }

        /// <summary>
        /// Διαμορφώνει το εύρος των δεκαδικών ψηφίων του πεδίου. Η οροθέτηση πραγματοποιείται μέσα στο interval 
        /// [0, coinMaxLenOfDecimals].
        /// </summary>
        public int LenOfDecimalDigits
        {
            get
            {
                return rinLenOfDecimalDigits;
            }
            set
            {
                if (value < 0)
                {
                    value = 0;
                }
                else if (value > coinMaxLenOfDecimals)
                {
                    value = coinMaxLenOfDecimals;
                }
                if (value != rinLenOfDecimalDigits)
                {
                    rinLenOfDecimalDigits = value;
                    OnDecimalDigitsChanged();
                    OnFormatChanged();
                    // The stored value is passed back through SetValue so that it is rounded to
                    // the new number of decimals. That path raises BeforeChangeValue, and a
                    // handler can cancel the rounding.
                    if (!IsNull())
                    {
                        SetValue(rdeValue);
                    }
                }
            }
        }

        /// <summary>
        /// Άμεσο set του internaldecimal, ούτως ώστε γα κάνει ορισμό τιμής, αν χρειαστεί τον επαναπροσδιορισμό του μεγέθους 
        /// του rdeValue, σύμφωνα με το LenOfDigits.
        /// </summary>
        /// <param name="deValue"></param>
        public void SetValue(decimal deValue)
        {
            decimal deTmpValue = CheckValueLen(deValue);
            // The IsNull test is needed because a null field keeps rdeValue at 0. Without it,
            // SetValue(0) on a null field would be seen as no change and the field would stay
            // null.
            if ((deTmpValue != rdeValue) || IsNull())
            {
                // The old value is boxed for the event args. It is reported as null while the
                // field is null, not as the stored 0.
                object obOldValue = rdeValue;
                if (IsNull())
                {
                    obOldValue = null;
                }
                // Handlers see the value after rounding and the fit check, not the raw argument.
                // If it did not fit, they see 0.
                CancelValueEventArgs oCancelValueEventArgs = new CancelValueEventArgs(obOldValue, deTmpValue, false);
                OnBeforeChangeValue(oCancelValueEventArgs);
                if (!oCancelValueEventArgs.Cancel)
                {
                    // Clearing the null flag happens only when the change is not cancelled. A
                    // cancelled change leaves both the value and the null state as they were.
                    rboIsNull = false;
                    rdeValue = deTmpValue;
                    OnAfterChangeValue();
                }
            }
        }

        /// <summary>
        /// Κάνει set την τιμή του πεδίου παίρνοντας παραμετρικά ως όρισμα το stValue.
        /// </summary>
        /// <param name="stValue">Το String argument της μεθόδου SetValue.</param>
        public void SetValue(string stValue)
        {
            decimal deValue = 0;
            try
            {
                // NumberStyles.Any with the current culture accepts thousands separators, a
                // currency symbol, parentheses for negatives and an exponent. A null or unparsable
                // string throws here and is caught.
                deValue = decimal.Parse(stValue, System.Globalization.NumberStyles.Any);
            }
            catch
            {
                // On a parse failure the field is still set, to 0, after UnfittingValue is raised.
                // The previous value is not kept.
                deValue = 0;
                /// Κλήση του event, το οποίο είναι register-άρισμένο από την AEM.
                OnUnfittingValue();
            }
            SetValue(deValue);
        }

        /// <summary>
        /// Κάνει set την τιμή του πεδίου παίρνοντας παραμετρικά ως όρισμα το obValue.
        /// </summary>
        /// <param name="obValue">Το Object argument της μεθόδου SetValue.</param>
        public void SetValue(object obValue)
        {
            decimal deValue = 0;
            try
            {
                // Convert.ToDecimal returns 0 for a null reference without throwing. DBNull.Value
                // and non-numeric objects throw and end in the catch, which gives 0 plus
                // UnfittingValue. Neither case makes the field null.
                deValue = Convert.ToDecimal(obValue);
            }
            catch
            {
                deValue = 0;
                /// Κλήση του event, το οποίο είναι register-άρισμένο από την AEM.
                OnUnfittingValue();
            }
            SetValue(deValue);
        }

        /// <summary>
        /// Άμεσο get του internaldecimal. Εγείρει εξαίρεση αν το πεδίο είναι Null.
        /// </summary>
        public decimal Value
        {
            get
            {
                if (IsNull())
                {
                    throw new StrongTypingException("Δεν μπορεί να επιστραφεί η διαχειριζόμενη τιμή της κλάσης γιατί " +
                    "είναι 'Null'.", new InvalidCastException());
                }
                return this.rdeValue;
            }
        }

        public object GetValue()
        {
            // Goes through Value, so it throws StrongTypingException when the field is null
            // instead of returning null.
            return this.Value;
        }

        /// <summary>
        /// Καθορίζει το στυλ κλπ της εμφάνισης της τιμής του πεδίου, μέσω της υπερφόρτωσης της μεθόδου ToString. 
        /// </summary>
        public string Format
        {
            get
            {
                return rstFormat;
            }
            set
            {
                // Setting the same format string raises no event. A null value is accepted, and
                // ToString then applies decimal's default formatting.
                if (rstFormat != value)
                {
                    rstFormat = value;
                    OnFormatChanged();
                }
            }
        }

        /// <summary>
        /// Η κειμενική τιμή που προσδιορίζει το null στην εμφάνισή της μέσω της υπερφόρτωσης της μεθόδου ToString.
        /// </summary>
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

        /// <summary>
        /// Το επιτρεπτό τιμής Null στο πεδίο καθορίζεται σε true ή σε false.
        /// </summary>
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
                    // SetNull stored 0, so SetValue(0m) here normally finds no change and raises
                    // nothing. The explicit OnAfterChangeValue makes sure subscribers learn that
                    // the field left the null state. BeforeChangeValue is not raised for this
                    // step, so it cannot be cancelled.
                    if ((!rboAllowNull) && (rboIsNull == true))
                    {
                        rboIsNull = false;
                        SetValue(0m);
                        OnAfterChangeValue();
                    }
                }
            }
        }

        /// <summary>
        /// Επιστρέφει τιμή True εάν το πεδίο έχει τιμή **Null**, διαφορετικά επιστρέφει **False**.
        /// </summary>
        /// <returns></returns>
        public bool IsNull()
        {
            return rboIsNull;
        }

        /// <summary>
        /// Εάν επιτρέπεται το **Null** στο πεδίο εξασφαλίζεται, ότι το πεδίο θα είναι **Null**, διαφορετικά εγείρεται 
        /// το UnfittingValue.
        /// </summary>
        public void SetNull()
        {
            // When null is not allowed, the value is left untouched and only UnfittingValue is
            // raised.
            if (!rboAllowNull)
            {
                OnUnfittingValue();
                return;
            }

            if (!rboIsNull)
            {
                // The old value is passed as a decimal and the new one as null, the reverse of
                // SetValue's leaving-null case.
                CancelValueEventArgs oCancelValueEventArgs = new CancelValueEventArgs(rdeValue, null, false);
                OnBeforeChangeValue(oCancelValueEventArgs);
                if (!oCancelValueEventArgs.Cancel)
                {
                    this.rboIsNull = true;
                    // While null the stored value is kept at 0. SetValue and AllowNull rely on
                    // this, and IsEmpty tests IsNull first so a null field is not reported as
                    // empty.
                    this.rdeValue = 0;
                    OnAfterChangeValue();
                }
            }
        }

        /// <summary>
        /// Επιστρέφει τιμή True εάν το πεδίο δεν είναι **Null** και η τιμή του είναι 0, αλλιώς επιστρέφει **False**.
        /// </summary>
        /// <returns></returns>
        public bool IsEmpty()
        {
            bool boEmpty = false;
            if (!IsNull() && (rdeValue == 0))
            {
                boEmpty = true;
            }
            return boEmpty;
        }

        /// <summary>
        /// Υπερφότωση της μεθόδου ToString, ούτως ώστε να επιστρέφει μια κειμενική τιμή, η οποία αντιστοιχεί στους 
        /// περιορισμούς του κάθε πεδίου. 
        /// </summary>
        /// <returns>Επιστρέφει μια string type Value, η οποία προκύπτει από τους περιορισμούς του κάθε πεδίου.</returns>
        public override string ToString()
        {
            string stOutString;
            if (this.IsNull() == true)
            {
                stOutString = rstNullText;
            }
            else
            {
                stOutString = rdeValue.ToString(this.Format);
                // Formats such as "F" and "N" take their default precision from
                // NumberDecimalDigits. A copy of the current culture is built only when the
                // field's decimals differ from the culture's. For example, with LenOfDecimalDigits
                // 4 in a 2-decimal culture, "F" shows 1.5 as "1.5000".
                if (this.LenOfDecimalDigits != System.Globalization.CultureInfo.CurrentCulture.NumberFormat.NumberDecimalDigits)
                {
                    System.Globalization.CultureInfo oCultureInfo =
                        new System.Globalization.CultureInfo(System.Globalization.CultureInfo.CurrentCulture.LCID, true);
                    oCultureInfo.NumberFormat.NumberDecimalDigits = this.LenOfDecimalDigits;
                    // Currency formats ("C") read CurrencyDecimalDigits, so it is set as well to
                    // keep them aligned with LenOfDecimalDigits.
                    oCultureInfo.NumberFormat.CurrencyDecimalDigits = this.LenOfDecimalDigits;
                    stOutString = rdeValue.ToString(this.Format, oCultureInfo);
                }
            }
            return stOutString;

        }

        /// <summary>
        /// Μέθοδος που επιστρέφει string, το οποίο είναι SqlString με το οποίο μπορούμε να κάνουμε
        /// αντικατάσταση σε sql statement.
        /// </summary>
        /// <param name="enuProviderType">Το enumerator για τον provider SQL που επιλέχθηκε κατά την 
        ///                               σύνδεση με τη βάση δεδομένων (*enuybrSqlConnSlct)</param>
        /// <param name="boForLikeOp">False όταν είναι εξάγει τιμή για τελεστή μεταξύ Field και τιμής μη τύπου LIKE, 
        ///                           και True όταν τη χρησιμοποιεί για τελεστή LIKE.</param>
        /// <returns></returns>
        public string ToSqlString(ProviderType enuProviderType, bool boForLikeOp)
        {
            string stSqlString = "";
            if (this.IsNull() == true)
            {
                stSqlString = ToSqlNullString(enuProviderType);
            }
            else
            {
                stSqlString = ToSqlString(rdeValue, enuProviderType, boForLikeOp);
            }
            return stSqlString;
        }

        /// <summary>
        /// Επιστρέφει το TypeCode της τιμής του πεδίου.
        /// </summary>
        /// <returns></returns>
        public TypeCode GetValueTypeCode()
        {
            // The stored field is always a decimal, so this returns Decimal even when the field is
            // null.
            return rdeValue.GetTypeCode();
        }

        /// <summary>
        /// Συμβαίνει όταν προσπαθεί να κάνει set Value το FDecimal και το ορίσμα δεν είναι αντίστοιχο με το πεδίο.
        /// </summary>
        public event System.EventHandler UnfittingValue;
        
        /// <summary>
        /// Εγείρει το UnfittingValue.
        /// </summary>
        protected virtual void OnUnfittingValue()
        {
            if (this.UnfittingValue != null)
            {
                this.UnfittingValue(this, EventArgs.Empty);
            }
        }

        /// <summary>
        /// Τα δεδομένα του πεδίου πρόκειται να αλλάξουν.
        /// </summary>
        public event CancelValueEventHandler BeforeChangeValue;

        /// <summary>
        /// Εγείρει το BeforeChangeValue.
        /// </summary>
        protected virtual void OnBeforeChangeValue(CancelValueEventArgs oCancelValueEventArgs)
        {
            if (this.BeforeChangeValue != null)
            {
                this.BeforeChangeValue(this, oCancelValueEventArgs);
            }
        }

        /// <summary>
        /// Τα δεδομένα του πεδίου άλλαξαν.
        /// </summary>
        public event System.EventHandler AfterChangeValue;

        /// <summary>
        /// Εγείρει το AfterChangeValue.
        /// </summary>
        protected virtual void OnAfterChangeValue()
        {
            if (this.AfterChangeValue != null)
            {
                this.AfterChangeValue(this, EventArgs.Empty);
            }
        }

        /// <summary>
        /// Άλλαξε το εύρος των ακεραίων ψηφίων του πεδίου.
        /// </summary>
        public event System.EventHandler LenDigitsChanged;
        
        /// <summary>
        /// Εγείρει το LenDigitsChanged.
        /// </summary>
        protected virtual void OnLenDigitsChanged()
        {
            if (this.LenDigitsChanged != null)
            {
                this.LenDigitsChanged(this, EventArgs.Empty);
            }
        }

        /// <summary>
        /// Ορίσθηκαν νέα όρια των δεκαδικών στο πεδίο, ανεξάρτητα από τους Locale....
        /// </summary>
        public event System.EventHandler DecimalDigitsChanged;
        
        /// <summary>
        /// Εγείρει το DecimalDigitsChanged.
        /// </summary>
        protected virtual void OnDecimalDigitsChanged()
        {
            if (this.DecimalDigitsChanged != null)
            {
                this.DecimalDigitsChanged(this, EventArgs.Empty);
            }
        }

        /// <summary>
        /// Άλλαξαν παράμετροι που δεν επηρεάζουν άμεσα την τιμή αλλά την ToString().
        /// </summary>
        public event System.EventHandler FormatChanged;
        
        /// <summary>
        /// Εγείρει το FormatChanged.
        /// </summary>
        protected virtual void OnFormatChanged()
        {
            if (this.FormatChanged != null)
            {
                this.FormatChanged(this, EventArgs.Empty);
            }
        }

        /// <summary>
        /// Άλλαξε το κείμενο που εμφανίζει η ToString() όταν το πεδίο είναι Null.
        /// </summary>
        public event System.EventHandler NullTextChanged;
        
        /// <summary>
        /// Εγείρει το NullTextChanged.
        /// </summary>
        protected virtual void OnNullTextChanged()
        {
            if (this.NullTextChanged != null)
            {
                this.NullTextChanged(this, EventArgs.Empty);
            }
        }

        /// <summary>
        /// Άλλαξε το επιτρεπτό τιμής Null στο πεδίο.
        /// </summary>
        public event System.EventHandler AllowNullChanged;
        
        /// <summary>
        /// Εγείρει το AllowNullChanged.
        /// </summary>
        protected virtual void OnAllowNullChanged()
        {
            if (this.AllowNullChanged != null)
            {
                this.AllowNullChanged(this, EventArgs.Empty);
            }
        }
    }
}
