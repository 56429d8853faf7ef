using System;
using AlnoLin.Data;

namespace AlnoLin.General.Format
{
    // Class : FSByte
    // Purpose: Δημιουργία κλάσης υποστήριξης της ανάγνωσης και εγγραφής sbytes.
    public class FSByte : IField
    {
        // Default ίδιοτητες
        private const string costCalcLenFormat    = "G";
        /// <summary>
        /// "G" prints only the digits and sign, for example -5, with no padding or separators.
        /// </summary>
        private const string costDefaultFormat    = "G";        // Πρότυπο απεικόνισης

        // Default ενέργειες
        private const int    coinMinLenOfDigits = 1;          // Ελάχιστο αποδεκτό πλήθος ψηφίων

        // Internal Class Members
        private sbyte rsbValue;
        /// <summary>
        /// Maximum number of digits, sign not counted, that a stored value may have. It is set to
        /// the full width in InitClass and kept between 1 and MaxLenOfDigits by the setter.
        /// </summary>
        private int rinLenOfDigits;
        /// <summary>
        /// Used only by ToString, to override the decimal count of the formatting culture.
        /// </summary>
        private int rinLenOfDecimalDigits;
        /// <summary>
        /// This text is shown by ToString while the field is null.
        /// </summary>
        private string rstNullText;
        /// <summary>
        /// Display pattern passed to sbyte.ToString. It defaults to "G".
        /// </summary>
        private string rstFormat;
        /// <summary>
        /// Starts false, so SetNull is refused until AllowNull is set to true.
        /// </summary>
        private bool rboAllowNull;
        /// <summary>
        /// Every constructor ends in SetValue, so a new instance always holds a number, never null.
        /// </summary>
        private bool rboIsNull;

        // Property Value Events
        public event EventHandler UnfittingValue;
        /// <summary>
        /// Raised with the old and new values before any accepted value change. A handler can
        /// cancel it.
        /// </summary>
        public event CancelValueEventHandler BeforeChangeValue;
        /// <summary>
        /// Raised after a stored change. It is also raised without a preceding BeforeChangeValue
        /// when a LenOfDigits change zeroes the value or AllowNull clears a null.
        /// </summary>
        public event EventHandler AfterChangeValue;
        public event EventHandler LenDigitsChanged;
        public event EventHandler DecimalDigitsChanged;
        public event EventHandler FormatChanged;
        public event EventHandler NullTextChanged;
        public event EventHandler AllowNullChanged;

        // Constant Static Members
        // Member : GetFieldTypeCode
        // Purpose: Επιστροφή της τιμής "TypeCode.SByte". Η τιμή αυτή αντιστοιχεί στο πεδίο τύπου Number της βάσης.
        public static TypeCode GetFieldTypeCode()
        {
            // Διάγνωση δεδομένων και rule enforcement
            return TypeCode.SByte;
        }

        // Static Functions
        public static int MaxLenOfDigits
        {
            // Derived from the width of the largest sbyte: 127 prints as "127", so the result is
            // 3. The sign of -128 is not counted here, and CheckValueLen removes it before
            // comparing.
            get
            {
                sbyte sbValue = 127;
                // 127.ToString("G").Length is 3, so any sbyte value fits when LenOfDigits is at
                // this maximum.
                return sbValue.ToString(costCalcLenFormat).Length;
            }
        }

        // Member : ToSqlString
        // Purpose: Συμμόρφωση τιμής πεδίου String ως string κατάλληλο για τη σύνταξη ερώτησης σύμφωνα με τους όρους του Sql.
        public static string ToSqlString(sbyte sbValue, ProviderType enuProviderType, bool boForLikeOp)
        {
            // Συμμόρφωση στα δεδομένα
            string stValue = "";
            // For LIKE the number is sent as a quoted text literal. Otherwise it is sent as a bare
            // numeric literal.
            if (boForLikeOp)
            {
                switch (enuProviderType)
                {
                    case ProviderType.MsJetOleDb:
                        // Invariant culture keeps the minus sign and digits independent of the
                        // user's locale, for example '-5'.
                        stValue = "'" + sbValue.ToString("G", System.Globalization.CultureInfo.InvariantCulture) + "'";
                        break;
                    default:
                        // The N prefix marks the literal as Unicode text for providers other than
                        // Jet.
                        stValue = "N'" + sbValue.ToString("G", System.Globalization.CultureInfo.InvariantCulture) + "'";
                        break;
                }
            }
            else
            {
                // Bare invariant digits, for example -5, which every provider reads as a number.
                stValue = sbValue.ToString("G", System.Globalization.CultureInfo.InvariantCulture);
            }

            // Συμμόρφωση αποτελέσματος στο προοριζόμενο
            return stValue;
        }

        // Member : ToSqlNullString
        // Purpose: Συμμόρφωση όπως ο consumer ζητάει μια μεταβλητή τύπου String να είναι ως Sql NULL.
        public static string ToSqlNullString(ProviderType enuProviderType)
        {
            // Συμμόρφωση στα δεδομένα
            string stNullValue = "IS NULL";

            // Συμμόρφωιση αποτελέσματος στο προοριζόμενο
            return stNullValue;
        }

        // Member : ToSqlFieldName
        // Purpose: Καθορισμός ονόματος Sql πεδίου για χρήση σε ρήτρα Select.
        public static string ToSqlFieldName(string stFieldName, ProviderType enuProviderType, bool boForLikeOp)
        {
            // Συμμόρφωση στα δεδομένα και rule enforcement
            string stResult = stFieldName;
            // Only LIKE needs the column turned into text. Otherwise the name is returned
            // unchanged.
            if (boForLikeOp)
            {
                switch (enuProviderType)
                {
                    case ProviderType.MsJetOleDb:
                        // Jet's Format with no pattern converts the number to text for the LIKE
                        // comparison.
                        stResult = string.Format("Format({0})", stFieldName);
                        break;
                    default:
                        // NVARCHAR conversion lets the numeric column be compared with the quoted
                        // literal built by ToSqlString.
                        stResult = string.Format("CONVERT(NVARCHAR, {0})", stFieldName);
                        break;
                }
            }
            // A null or empty field name passes straight through when boForLikeOp is false.
            return stResult;
        }

        // Class Constructors
        // Member : FSByte
        // Purpose: Δημιουργία (και συμμόρφωση τιμής).
        public FSByte(sbyte sbValue)
        {
            // Αρχικοποίηση
            InitClass();

            // Συμμόρφωση τιμής
            SetValue(sbValue);
        }

        // Member : FSByte
        // Purpose: Δημιουργία.
        public FSByte() : this((sbyte)0)
        {
        }

        // Member : FSByte
        // Purpose: Δημιουργία (και συμμόρφωση τιμής και απεικόνισης με καθορισμένη μορφή).
        public FSByte(sbyte sbValue, string stFormat) : this(sbValue)
        {
            // Συμμόρφωση της μορφής απεικόνισης
            this.Format = stFormat;
        }

        // Member : FSByte
        // Purpose: Δημιουργία (και συμμόρφωση τιμής και πρότυπο απεικόνισης με συγκεκριμένο πλήθος ψηφίων).
        public FSByte(sbyte sbValue, int inLenOfDigits) : this(sbValue)
        {
            // The value was stored under the full 3-digit limit first, so any sbyte is accepted.
            // Narrowing the limit here can then zero it: 100 with 2 digits ends up as 0 and raises
            // UnfittingValue.
            this.LenOfDigits = inLenOfDigits;
        }

        // Member : FSByte
        // Purpose: Δημιουργία (και συμμόρφωση τιμής και απεικόνισης με συγκεκριμένο πλήθος ψηφίων και καθορισμένη μορφή).
        public FSByte(sbyte sbValue, int inLenOfDigits, string stFormat) : this(sbValue)
        {
            // The digit limit is applied before the format, so any zeroing from the narrower limit
            // happens first.
            this.LenOfDigits = inLenOfDigits;
            this.Format = stFormat;
        }

        // Member : FSByte
        // Purpose: Δημιουργία (και συμμόρφωση τιμής και απεικόνισης με συγκεκριμένο πλήθος ψηφίων, συγκεκριμένο πλήθος δεκαδικών ψηφίων και καθορισμένη μορφή).
        public FSByte(sbyte sbValue, int inLenOfDigits, int inLenOfDecimalDigits, string stFormat) : this(sbValue)
        {
            // The digit limit is applied first, so a value that no longer fits is zeroed before
            // the decimals and format are set.
            this.LenOfDigits = inLenOfDigits;
            // This setting only affects ToString, through the culture override there.
            this.LenOfDecimalDigits = inLenOfDecimalDigits;
            this.Format = stFormat;
        }

        #region "Design/Implement Functions"
        // Member : InitClass
        // Purpose: Αρχικοποίηση ιδιωτικών μελών της κλάσης.
        private void InitClass()
        {
            // Συμμόρφωση Μελών στα δεδομένα και rule enforcement
            rinLenOfDigits = MaxLenOfDigits;
            // Read once from the culture active at construction. ToString compares against the
            // culture active at call time.
            rinLenOfDecimalDigits = System.Globalization.CultureInfo.CurrentCulture.NumberFormat.NumberDecimalDigits;
            // Every instance starts with the "G" pattern until Format is set.
            rstFormat = FSByte.costDefaultFormat;
            // This text is shown by ToString while the field is null.
            rstNullText = "(null)";
            // New instances refuse null until AllowNull is set to true.
            rboAllowNull = false;
            // Every constructor ends in SetValue, so a new instance always holds a number, never
            // null.
            rboIsNull = false;
        }

        // Member : CheckValueLen
        // Purpose: Συμμόρφωση τιμής πεδίου βάσει του επιτρεπόμενου πλήθος ψηφίων.
        private sbyte CheckValueLen(sbyte sbInsValue)
        {
            // Συμμόρφωση προσωρινής μεταβλητής στα δεδομένα
            int inLenOfInputValue = sbInsValue.ToString(costCalcLenFormat).Length;
            // The minus sign is not a digit, so it is removed from the count. -128 prints as 4
            // characters and counts as 3, the same as 127.
            if (sbInsValue < 0) inLenOfInputValue--;

            // Εάν το πλήθος της τιμής του πεδίου της εφαρμογής διαφέρει από το αποδεκτό πλήθος
            if (inLenOfInputValue > rinLenOfDigits)
            {
                // Values too wide for the current limit are replaced by 0 rather than truncated:
                // with a limit of 2, 127 becomes 0.
                sbInsValue = 0;
                // Listeners hear about the rejected input before the replacement value goes
                // through the normal change events.
                OnUnfittingValue();
            }

            // Συμμόρφωση αποτελέσματος στο προοριζόμενο
            return sbInsValue;
        }
        #endregion


        #region "IInsValueField Interface Implementation"
        // Properties
        public int LenOfDigits
        {
            get
            {
                return rinLenOfDigits;
            }
            set
            {
                // Συμμόρφωση στο επιθυμούμενο πλήθος ψηφίων στα δεδομένα - rule enforcement
                int inValue = value;
                // The limit is clamped to 1..MaxLenOfDigits, so 0 or negatives become 1 and 10
                // becomes 3. 0 itself has one digit, so a limit of 1 still leaves the replacement
                // value valid.
                if (value < 1)
                {
                    inValue = 1;
                }
                else if (value > MaxLenOfDigits)
                {
                    inValue = MaxLenOfDigits;
                }

                // The comparison is made after clamping, so setting 10 when the limit is already 3
                // raises no events.
                if (inValue != rinLenOfDigits)
                {
                    // Εγγραφή μεταβλητής
                    rinLenOfDigits = inValue;

                    // Γνωστοποίηση των παρατηρητών για αλλαγή του πλήθους πρότυπου απεικόνισης της τιμής
                    OnLenDigitsChanged();

                    // Γνωστοποίηση των παρατηρητών για αλλαγή του πρότυπου απεικόνισης της τιμής
                    OnFormatChanged();

                    // Εφόσον η τιμή δεν είναι Sql Null, εφαρμογή νέου τρόπου εγγραφής των δεκαδικών
                    if (!IsNull())
                    {
                        // Συμμόρφωση ορθότητας της τιμής στο πεδίο στα δεδομένα
                        sbyte sbNewValue = CheckValueLen(rsbValue);

                        // Εφόσον η τιμή διαφέρει από την προηγούμενη
                        if (sbNewValue != rsbValue)
                        {
                            // Εγγραφή της τιμής
                            rsbValue = sbNewValue;

                            // Γνωστοποίηση των παρατηρητών για αλλαγή της τιμής (μονιμοποιημένη τιμή)
                            OnAfterChangeValue();
                        }
                    }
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
                // Setting the same value again raises no events.
                if (value != rinLenOfDecimalDigits)
                {
                    // Εγγραφή μεταβλητής
                    rinLenOfDecimalDigits = value;

                    // Γνωστοποίηση των παρατηρητών για αλλαγή του πλήθους πρότυπου απεμπόνισης της τιμής
                    OnDecimalDigitsChanged();

                    // Γνωστοποίηση των παρατηρητών για αλλαγή του πρότυπου απεικόνισης της τιμής
                    OnFormatChanged();
                }
            }
        }

        // Member : SetValue
        // Purpose: Συμμόρφωση της τιμής
        public void SetValue(sbyte sbValue)
        {
            // Συμμόρφωση ορθότητας της τιμής στο πεδίο στα δεδομένα
            sbyte sbNewValue = CheckValueLen(sbValue);
            // A value clipped to 0 is compared in its clipped form. The IsNull test makes
            // assigning the stored value to a null field still clear the null, since SetNull
            // leaves 0 stored.
            if (sbNewValue != rsbValue || IsNull())
            {
                // Συμμόρφωση της προηγούμενης τιμής για μεταβίβαση ως ποσότητα των γεγονότων PropertyChanged και PropertyChanging
                object obPrevValue = rsbValue;
                // Listeners receive null as the previous value while the field is null, not the
                // stored placeholder 0.
                if (IsNull())
                {
                    obPrevValue = null;
                }

                // Γνωστοποίηση των παρατηρητών για αλλαγή της τιμής προς επικύρωση
                CancelValueEventArgs CancelEvArgs = new CancelValueEventArgs(obPrevValue, sbNewValue, false);
                // Handlers run synchronously. Any handler that sets Cancel leaves the value and
                // the null state untouched, and AfterChangeValue is not raised.
                OnBeforeChangeValue(CancelEvArgs);

                // Εφόσον ο consumer control επιτρέψει την αλλαγή
                if (!CancelEvArgs.Cancel)
                {
                    // Εγγραφή της νέας τιμής
                    rboIsNull = false;
                    // The null flag is cleared before the value is stored. Both happen only after
                    // the change was allowed.
                    rsbValue = sbNewValue;

                    // Γνωστοποίηση των παρατηρητών για αλλαγή της τιμής (μονιμοποιημένη τιμή)
                    OnAfterChangeValue();
                }
            }
        }

        // Member : SetValue
        // Purpose: Συμμόρφωση της τιμής του πεδίου από string
        public void SetValue(string stValue)
        {
            // 0 is the fallback when parsing fails.
            sbyte sbNewValue = 0;
            try
            {
                // NumberStyles.Any accepts surrounding spaces, thousands and decimal separators,
                // parentheses, currency symbols and exponents from the current culture. Text
                // outside -128..127, with a non-zero fraction, or null throws and is caught.
                sbNewValue = sbyte.Parse(stValue, System.Globalization.NumberStyles.Any, System.Globalization.CultureInfo.CurrentCulture);
            }
            catch
            {
                // Αποτυχία συμμόρφωσης της τιμής στο πεδίο
                sbNewValue = 0;
                // UnfittingValue is raised for the bad text, and SetValue(0) below still runs, so
                // the field ends up non-null at 0.
                OnUnfittingValue();
            }

            // Έγγραφή της τιμής
            SetValue(sbNewValue);
        }

        // Member : SetValue
        // Purpose: Συμμόρφωση της τιμής του πεδίου και της εφαρμογής
        public void SetValue(object obValue)
        {
            sbyte sbNewValue = 0;
            try
            {
                // Convert.ToSByte returns 0 for null without throwing and rounds fractional
                // numbers to the nearest even value: 2.5 becomes 2, 3.5 becomes 4. Out-of-range or
                // non-numeric input throws.
                sbNewValue = Convert.ToSByte(obValue);
            }
            catch
            {
                // Αποτυχία συμμόρφωσης της τιμής στο πεδίο
                sbNewValue = 0;
                // The failed input is followed by SetValue(0), which can raise the normal change
                // events for 0.
                OnUnfittingValue();
            }

            // Εγγραφή της τιμής
            SetValue(sbNewValue);
        }

        // Member : Value
        // Purpose: Ανάγνωση και εγγραφή της τιμής του πεδίου και της εφαρμογής 
        public sbyte Value
        {
            get
            {
                if (IsNull())
                {
                    // Reading the value of a null field throws rather than returning the
                    // placeholder 0. Callers must check IsNull first, and GetValue throws in the
                    // same case.
                    throw new System.Data.StrongTypingException("Δεν μπορεί να επιστραφεί η διαχειριζόμενη τιμή της κλάσης γιατί είναι 'Null'.", new InvalidCastException());
                }

                // Συμμόρφωση στα δεδομένα
                return rsbValue;
            }
        }

        // Member : GetValue
        // Purpose: Επιστροφή της τιμής του πεδίου και της εφαρμογής
        public object GetValue()
        {
            // Συμμόρφωση στα δεδομένα
            object objResult = this.Value;

            // Συμμόρφωση αποτελέσματος στο προοριζόμενο
            return objResult;
        }

        // Aditional Members
        // Member : Format
        // Purpose: Ανάγνωση και εγγραφή του προτύπου απεικόνισης του πεδίου της εφαρμογής
        public string Format
        {
            get
            {
                return rstFormat;
            }
            set
            {
                // A plain string comparison, so assigning an identical pattern raises no event.
                if (rstFormat != value)
                {
                    // Εγγραφή μεταβλητής
                    rstFormat = value;

                    // Γνωστοποίηση των παρατηρητών για αλλαγή της τιμής
                    OnFormatChanged();
                }
            }
        }

        /// <summary>
        /// Changing this raises NullTextChanged and then FormatChanged, since the displayed text of
        /// a null field changes with it.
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
                    // Εγγραφή μεταβλητής
                    rstNullText = value;

                    // Γνωστοποίηση των παρατηρητών για αλλαγή της τιμής
                    OnNullTextChanged();

                    // Γνωστοποίηση των παρατηρητών για αλλαγή της τιμής
                    OnFormatChanged();
                }
            }
        }

        // Member : AllowNull
        // Purpose: Ανάγνωση και εγγραφή της δυνατότητας αποδοχής Sql Nulls
        public bool AllowNull
        {
            get
            {
                return rboAllowNull;
            }
            set
            {
                // Setting the same value again raises no events.
                if (rboAllowNull != value)
                {
                    // Εγγραφή μεταβλητής
                    rboAllowNull = value;

                    // Γνωστοποίηση των παρατηρητών για αλλαγή του Null κατωφλιού
                    OnAllowNullChanged();

                    // Εφόσον απαγορεύεται η αποδοχή Null και η τιμή είναι Null
                    if (!rboAllowNull && rboIsNull)
                    {
                        // Επαναφορά τιμής Null
                        rboIsNull = false;
                        // The flag was cleared on the line above, and SetNull leaves 0 stored.
                        // This call therefore sees no change and raises no events of its own, and
                        // the reset is reported only by the AfterChangeValue below. Listeners get
                        // no BeforeChangeValue and cannot cancel it.
                        SetValue((sbyte)0);

                        // Γνωστοποίηση των παρατηρητών για αλλαγή της τιμής (μονιμοποιημένη τιμή)
                        OnAfterChangeValue();
                    }
                }
            }
        }

        // Member : IsNull
        // Purpose: Εκτίμηση εάν η τιμή είναι Null
        public bool IsNull()
        {
            // True only after an accepted SetNull, and false again after any accepted SetValue or
            // after AllowNull is turned off.
            return rboIsNull;
        }

        // Member : SetNull
        // Purpose: Μετατροπή του πεδίου σε Null
        public void SetNull()
        {
            // Τερματισμός εφόσον η αποδοχή τιμής Null είναι απαγορευμένη
            if (!rboAllowNull)
            {
                // When null is not allowed, the request is rejected with UnfittingValue and
                // neither the value nor the flag changes.
                OnUnfittingValue();
                // Leaves early, so no BeforeChangeValue is raised for a refused null.
                return;
            }

            // Εφόσον η τιμή δεν είναι Null, η ορθότητα της μεταβλητής εξασφαλίζεται
            if (!rboIsNull)
            {
                // Γνωστοποίηση των παρατηρητών για αλλαγή της τιμής προς επικύρωση
                CancelValueEventArgs CancelEvArgs = new CancelValueEventArgs(rsbValue, null, false);
                // The args carry the current number as the old value and null as the new one.
                // Handlers can cancel the switch to null.
                OnBeforeChangeValue(CancelEvArgs);

                // Εφόσον ο consumer control επιτρέψει την αλλαγή
                if (!CancelEvArgs.Cancel)
                {
                    // Εγγραφή της τιμής
                    rboIsNull = true;
                    // 0 is kept as a placeholder while null. A later SetValue(0) still applies
                    // because of the IsNull test in SetValue.
                    rsbValue = 0;

                    // Γνωστοποίηση των παρατηρητών για αλλαγή του Null κατωφλιού και της τιμής
                    OnAfterChangeValue();
                }
            }
        }

        // Member : IsEmpty
        // Purpose: Εκτίμηση εάν η τιμή είναι "0" ή εάν είναι Null
        public bool IsEmpty()
        {
            // Συμμόρφωση του αποτελέσματος και διαγνώσεις δεδομένων
            bool boEmpty = false;
            // A null field is not reported as empty. Only a non-null 0 counts as empty.
            if (!IsNull() && rsbValue == 0)
            {
                boEmpty = true;
            }

            // Συμμόρφωση αποτελέσματος στο προοριζόμενο
            return boEmpty;
        }

        // Member : ToString
        // Purpose: Επιστροφή της τιμής του πεδίου και της εφαρμογής ως String.
        public override string ToString()
        {
            string stStringValue;

            // Εάν η τιμή του πεδίου της εφαρμογής είναι Null
            if (IsNull())
            {
                // Shows NullText rather than the placeholder 0.
                stStringValue = rstNullText;
            }
            else
            {
                stStringValue = rsbValue.ToString(this.Format);
                // The culture is only overridden when the requested decimal count differs from the
                // current culture's. This matters for patterns such as "N", "F" or "C": with
                // LenOfDecimalDigits 0, 12 prints as 12 instead of 12.00.
                if (this.LenOfDecimalDigits != System.Globalization.CultureInfo.CurrentCulture.NumberFormat.NumberDecimalDigits)
                {
                    // A new culture object is built because CurrentCulture can be read-only. The
                    // true argument keeps the user's overrides from the control panel.
                    System.Globalization.CultureInfo oCalcCulture = new System.Globalization.CultureInfo(System.Globalization.CultureInfo.CurrentCulture.LCID, true);
                    oCalcCulture.NumberFormat.NumberDecimalDigits = this.LenOfDecimalDigits;
                    // Currency digits are set too, so "C" follows the same decimal count as "N"
                    // and "F".
                    oCalcCulture.NumberFormat.CurrencyDecimalDigits = this.LenOfDecimalDigits;
                    // An invalid custom Format throws FormatException here, just as on the earlier
                    // call.
                    stStringValue = rsbValue.ToString(this.Format, oCalcCulture);
                }
            }

            // Συμμόρφωση αποτελέσματος στο προοριζόμενο
            return stStringValue;
        }

        // Member : ToSqlString
        // Purpose: Συμμόρφωση τιμής πεδίου ως string κατάλληλο για τη σύνταξη ερώτησης σύμφωνα με τους όρους του Sql.
        public string ToSqlString(ProviderType enuProviderType, bool boForLikeOp)
        {
            string stResult;

            // Εάν η τιμή του πεδίου της εφαρμογής είναι Null
            if (IsNull())
            {
                // A null field produces the predicate fragment "IS NULL" instead of a literal, so
                // callers must not put "=" in front of it.
                stResult = FSByte.ToSqlNullString(enuProviderType);
            }
            else
            {
                // The stored value has already passed the digit limit, so the literal never
                // exceeds LenOfDigits digits.
                stResult = FSByte.ToSqlString(rsbValue, enuProviderType, boForLikeOp);
            }

            // Συμμόρφωση αποτελέσματος στο προοριζόμενο
            return stResult;
        }

        public TypeCode GetValueTypeCode()
        {
            // Always SByte, even while the field is null.
            return rsbValue.GetTypeCode();
        }
        #endregion


        #region "Events Raisers"
        // Protected Member : OnUnfittingValue
        // Purpose: Γνωστοποίησε του consumer control για εισαγωγή μη συμβατής τιμής πεδίου
        protected virtual void OnUnfittingValue()
        {
            // Every raiser checks for subscribers before invoking, so raising with no listeners is
            // a no-op. Derived classes that override must call base to keep the events firing.
            if (this.UnfittingValue != null)
            {
                this.UnfittingValue(this, EventArgs.Empty);
            }
        }

        // Member : OnBeforeChangeValue
        // Purpose: Γνωστοποίησε του consumer control για την επείγουσα αλλαγή της τιμής του πεδίου
        // Note   : Επιτρέπεται η επικύρωση της εισαγωγής του της τιμής από το consumer control.
        protected virtual void OnBeforeChangeValue(CancelValueEventArgs oCancelValueEventArgs)
        {
            // The same args instance goes to every handler, so a later handler sees and can
            // override an earlier handler's Cancel.
            if (this.BeforeChangeValue != null)
            {
                this.BeforeChangeValue(this, oCancelValueEventArgs);
            }
        }

        // Member : OnAfterChangeValue
        // Purpose: Γνωστοποίησε του consumer control για την αλλαγή της τιμής του πεδίου
        protected virtual void OnAfterChangeValue()
        {
            if (this.AfterChangeValue != null)
            {
                this.AfterChangeValue(this, EventArgs.Empty);
            }
        }

        // Member : OnLenDigitsChanged
        // Purpose: Γνωστοποίησε του consumer control το νέο πλήθος πρότυπου απεικόνισης της τιμής
        protected virtual void OnLenDigitsChanged()
        {
            if (this.LenDigitsChanged != null)
            {
                this.LenDigitsChanged(this, EventArgs.Empty);
            }
        }

        // Member : OnDecimalDigitsChanged
        // Purpose: Γνωστοποίησε του consumer control το νέο πλήθος δεκαδικών του πρότυπου απεικόνισης της τιμής
        protected virtual void OnDecimalDigitsChanged()
        {
            if (this.DecimalDigitsChanged != null)
            {
                this.DecimalDigitsChanged(this, EventArgs.Empty);
            }
        }

        // Member : OnFormatChanged
        // Purpose: Γνωστοποίησε του consumer control ότι άλλαξε το πρότυπο απεικόνισης της τιμής
        protected virtual void OnFormatChanged()
        {
            if (this.FormatChanged != null)
            {
                this.FormatChanged(this, EventArgs.Empty);
            }
        }

        // Member : OnNullTextChanged
        // purpose: Γνωστοποίησε του consumer control ότι άλλαξε το κείμενο απεικόνισης για τη τιμή Null
        protected virtual void OnNullTextChanged()
        {
            if (this.NullTextChanged != null)
            {
                this.NullTextChanged(this, EventArgs.Empty);
            }
        }

        // Member : OnAllowNullChanged
        // Purpose: Γνωστοποίησε του consumer control ότι άλλαξε η επιτρεπόμενη τιμή του Null
        protected virtual void OnAllowNullChanged()
        {
            if (this.AllowNullChanged != null)
            {
                this.AllowNullChanged(this, EventArgs.Empty);
            }
        }
        #endregion
    }
}
