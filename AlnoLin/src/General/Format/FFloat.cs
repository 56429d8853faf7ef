using System;

namespace AlnoLin.General.Format
{
    /// <summary>
    /// Αναπαριστά την επίσημη κλάση 'Single' της πλατφόρμας .NET FrameWork 
    /// για ικανοποίηση των απαιτήσεων των βάσεων δεδομένων 
    /// για αποθήκευση & διαχείριση δεκαδικών αριθμών απλής ακρίβειας.
    /// </summary>
    public class FFloat : IField
    {
        private const string costCalcLenFormat = "F0";
        private const string costDefaultFormat = "F";
        private const int coinMinLenOfDigits = 1;
        private const int coinMaxLenOfDecimals = 6;

        private float rflValue;
        private int rinLenOfDigits;
        private int rinLenOfDecimalDigits;
        private string rstNullText;
        private string rstFormat;
        private bool rboAllowNull;
        private bool rboIsNull;

        /// <summary>
        /// Επιστρέφει το 'typecode' του συγκεκριμένου τύπου πεδίου.
        /// </summary>
        public static TypeCode GetFieldTypeCode()
        {
            return TypeCode.Single;
        }
        /// <summary>
        /// Επιστρέφει των μέγιστο αριθμό χαρακτήρων ψηφίων του αριθμού στο ακέραιο μέρος.
        /// </summary>
        public static int MaxLenOfDigits
        {
            // This is computed on every call with the current culture's formatting; "F0" adds no
            // group separators, so only digits are counted.
            get { return float.MaxValue.ToString(costCalcLenFormat).Length; }
        }
        /// <summary>
        /// Επιστρέφει την αναπαράσταση μέσα από χρήση του τρέχοντος εργαζόμενου παρόχου δεδομένων 
        /// μιας δεδομένης τιμής σε μια έγκυρη μορφή εντολής 'SQL'
        /// για τη παρουσία των απλών δεκαδικών τιμών στις πηγές δεδομένων της εφαρμογής.
        /// </summary>
        /// <param name="flValue">Η δεδομένη τιμή για μετατροπή.</param>
        /// <param name="enuProviderType">Ο τρέχων εργαζόμεος πάροχος δεδομένων.</param>
        /// <param name="boForLikeOp">Καθορίζει αν η έκφραση θα χρησιμοποιηθεί σαν παράμετρος 'Like'.</param>
        public static string ToSqlString(float flValue, AlnoLin.Data.ProviderType enuProviderType, bool boForLikeOp)
        {
            string stResult = "";

            if (boForLikeOp)
            {
                switch (enuProviderType)
                {
                    case AlnoLin.Data.ProviderType.MsJetOleDb:
                        // "R" with the invariant culture gives a dot decimal separator and a
                        // round-trippable value, which may be in exponent form, for example 1E+20.
                        // For Like, the number is quoted as text so it can be matched against the
                        // column converted by ToSqlFieldName.
                        stResult = "'" + flValue.ToString("R", System.Globalization.CultureInfo.InvariantCulture) + "'";
                        break;
                    default:
                        // The N prefix makes the literal Unicode, to match the NVARCHAR conversion
                        // of the column in ToSqlFieldName.
                        stResult = "N'" + flValue.ToString("R", System.Globalization.CultureInfo.InvariantCulture) + "'";
                        break;
                }
            }
            else
            {
                // Without Like, the bare number is returned, so it never depends on the thread
                // culture.
                stResult = flValue.ToString("R", System.Globalization.CultureInfo.InvariantCulture);
            }

            return stResult;
        }
        /// <summary>
        /// Επιστρέφει την αναπαράσταση για τη κνησιμοποίηση του επιθέτου 'Null' στην εντολή 'SQL' 
        /// για τις απλές τιμές με δεκαδικό τύπο φέροντος.
        /// </summary>
        /// <param name="enuProviderType">Ο τρέχων εργαζόμεος πάροχος δεδομένων.</param>
        public static string ToSqlNullString(AlnoLin.Data.ProviderType enuProviderType)
        {
            // The result is a whole predicate, "IS NULL", so the caller must not put a comparison
            // operator before it. The provider type is not used.
            return "IS NULL";
        }
        /// <summary>
        /// Επιστρέφει την αντίστοιχη εκφραστική αυτόματης μετατροπής 
        /// που παρέχεται από τον αντίστοιχο εργαζόμενο πάροχο δεδομένων για παρόμοιες περιπτώσεις λειτουργίας.
        /// </summary>
        /// <param name="stFieldName">Το όνομα του πεδίου που προορίζται για ειδική λειτουργία.</param>
        /// <param name="enuProviderType">Ο τρέχων εργαζόμεος πάροχος δεδομένων.</param>
        /// <param name="boForLikeOp">Ένδειξη για το αν θα χρησιμοποιηθεί για λειτουργία σύγκρισης 'Like'.</param>
        public static string ToSqlFieldName(string stFieldName, AlnoLin.Data.ProviderType enuProviderType, bool boForLikeOp)
        {
            // Without Like, the name is returned unchanged and is not quoted or escaped.
            string stResult = stFieldName;

            if (boForLikeOp)
            {
                switch (enuProviderType)
                {
                    case AlnoLin.Data.ProviderType.MsJetOleDb:
                        // With Like, the column is turned into text so it can be compared with the
                        // quoted literal from ToSqlString. Both methods must use the same provider
                        // branch.
                        stResult = string.Format("Format({0})", stFieldName);
                        break;
                    default:
                        stResult = string.Format("CONVERT(NVARCHAR, {0})", stFieldName);
                        break;
                }
            }

            return stResult;
        }
        /// <summary>
        /// Δημιουργεί μία νέα υποστηριζόμενη και αλληλεπιδρώσα τιμή από αυτήν το πεζονυμοκλάση.
        /// </summary>
        /// <param name="flValue">to νέο περιεχόμενο της τιμής της κλάσεως.</param>
        public FFloat(float flValue)
            : base()
        {
            // Limits must be set before the first SetValue, because CheckValueLen reads them. With
            // the null flag false and zero stored, an initial value of 0 raises no change events.
            InitClass();
            SetValue(flValue);
        }
        /// <summary>
        /// Δημιουργεί μία νέα υποστηριζόμενη και αλληλεπιδρώσα τιμή από αυτήν το πεζονυμοκλάση.
        /// </summary>
        public FFloat()
            : this(0)
        {
        }
        /// <summary>
        /// Δημιουργεί μία νέα υποστηριζόμενη και αλληλεπιδρώσα τιμή από αυτήν το πεζονυμοκλάση.
        /// </summary>
        /// <param name="flValue">Η νέα τιμή για εγγραφή στο αντίστοιχο πεδίο.</param>
        /// <param name="stFormat">Η νέα μορφή για εμφάνιση του δεκαδικού.</param>
        public FFloat(float flValue, string stFormat)
            : this(flValue)
        {
            this.Format = stFormat;
        }

        /// <summary>
        /// Δημιουργεί μία νέα υποστηριζόμενη και αλληλεπιδρώσα τιμή από αυτήν το πεζονυμοκλάση.
        /// </summary>
        /// <param name="flValue">to νέο περιεχόμενο της τιμής της κλάσεως.</param>
        /// <param name="inLenOfDigits">Το μήκος των ψηφίων του ακέραιου μέρους του δεκαδικού.</param>
        public FFloat(float flValue, int inLenOfDigits)
            : this(flValue)
        {
            // Limits applied after the value re-check the value, so a value too long for the given
            // digit count ends up as zero.
            LenOfDigits = inLenOfDigits;
        }
        /// <summary>
        /// Δημιουργεί μία νέα υποστηριζόμενη και αλληλεπιδρώσα τιμή από αυτήν το πεζονυμοκλάση.
        /// </summary>
        /// <param name="flValue">Η νέα τιμή για εγγραφή στο αντίστοιχο πεδίο.</param>
        /// <param name="inLenOfDigits">Το μήκος των ψηφίων του ακέραιου μέρους του δεκαδικού.</param>
        /// <param name="stFormat">Η νέα μορφή για εμφάνιση του δεκαδικού.</param>
        public FFloat(float flValue, int inLenOfDigits, string stFormat)
            : this(flValue)
        {
            LenOfDigits = inLenOfDigits;
            this.Format = stFormat;
        }
        /// <summary>
        /// Δημιουργεί μία νέα υποστηριζόμενη και αλληλεπιδρώσα τιμή από αυτήν το πεζονυμοκλάση.
        /// </summary>
        /// <param name="flValue">Η νέα τιμή για εγγραφή στο αντίστοιχο πεδίο.</param>
        /// <param name="inLenOfDigits">Το μήκος των ψηφίων του ακέραιου μέρους του δεκαδικού.</param>
        /// <param name="inLenOfDecimalDigits">Το μήκος των ψηφίων του δεκαδικού μέρους του δεκαδικού.</param>
        /// <param name="stFormat">Η νέα μορφή για εμφάνιση του δεκαδικού.</param>
        public FFloat(float flValue, int inLenOfDigits, int inLenOfDecimalDigits, string stFormat)
            : this(flValue)
        {
            LenOfDigits = inLenOfDigits;
            // The constructor call above rounded the value to the culture's decimals, so the value
            // is stored again once LenOfDecimalDigits is set. Format is set last and only raises
            // FormatChanged.
            LenOfDecimalDigits = inLenOfDecimalDigits;
            SetValue(flValue);
            this.Format = stFormat;
        }

        /// <summary>
        /// Πραγματοποιεί την αρχικοποίηση των εσωτερικών μελών της κλάσης με τα προεπιλεγμένα στοιχεία.
        /// </summary>
        private void InitClass()
        {
            // The default allows as many integer digits as float.MaxValue has when written without
            // decimals, so no finite float fails the length check until LenOfDigits is lowered.
            rinLenOfDigits = MaxLenOfDigits;
            rinLenOfDecimalDigits = System.Globalization.CultureInfo.CurrentCulture.NumberFormat.NumberDecimalDigits;
            // Display and rounding start from the current culture's decimal count, so two
            // instances built under different cultures can round the same input differently.
            rstFormat = costDefaultFormat;
            rstNullText = "(null)";
            rboAllowNull = false;
            rboIsNull = false;
        }
        /// <summary>
        /// Ελέγχει αν το εισερχόμενο νούμερο μπορεί να χωρέσει το πολύ στο μέγιστο αριθμό ψηφίων του ακέραιου μέρους του.
        /// Αν δεν χωράει, επιστρέφει αυτομάτως το μηδέν και εκπέμπει το σήμα 'UnfittingValue'.
        /// </summary>
        /// <param name="flInsValue">Το εισερχόμενο νούμερο για έλεγχο.</param>
        private float CheckValueLen(float flInsValue)
        {
            // Rounding comes first so the integer-digit check sees the stored value; Math.Round
            // rounds a midpoint to even, and the float is widened to double first, so a decimal
            // that looks like a midpoint may round either way.
            flInsValue = (float)System.Math.Round(flInsValue, rinLenOfDecimalDigits);

            // Μείωση του τυχόν εισερχόμενου ακέραιου νούμερου στο ακέραιο μέρος.
            float flIntPart = (float)System.Math.Truncate(flInsValue);
            // The "F0" length counts only integer digits and any minus sign. For example, -123.456
            // with 2 decimals becomes -123.46, its integer part prints as "-123", length 4, and
            // the sign correction leaves 3, which is rejected when LenOfDigits is 2.
            int inLenCheck = flIntPart.ToString(costCalcLenFormat).Length;
            // Όταν έχουμε αρνητικό νούμερο τότε το σύμβολο αφαίρεσης μετράει σαν μέρος του μήκος του.
            if (flInsValue < 0)
                inLenCheck--;

            // An oversized value is replaced by zero instead of being clipped, and UnfittingValue
            // is raised before the caller's BeforeChangeValue sees the zero.
            if (inLenCheck > rinLenOfDigits)
            {
                flInsValue = 0;
                OnUnfittingValue();
            }

            return flInsValue;
        }
        /// <summary>
        /// Επιστρέφει/Θέτει το μέγιστο αριθμό χαρακτήρων ψηφίων του αριθμού στο ακέραιο μέρος.
        /// </summary>
        public int LenOfDigits
        {
            get { return rinLenOfDigits; }
            set
            {
                int inNewLenDigits = value;

                if (value < coinMinLenOfDigits)
                {
                    inNewLenDigits = coinMinLenOfDigits;
                }
                else if (value > MaxLenOfDigits)
                {
                    inNewLenDigits = MaxLenOfDigits;
                }

                // Events fire only on a real change after clamping to the range from
                // coinMinLenOfDigits to MaxLenOfDigits. A value above the maximum is stored as the
                // maximum.
                if (inNewLenDigits != rinLenOfDigits)
                {
                    rinLenOfDigits = inNewLenDigits;
                    OnLenDigitsChanged();
                    OnFormatChanged();

                    // Επιβολή των νέων ορίων στην εσωτερική τιμή (αν υπάρχει τιμή).
                    if (!IsNull())
                    {
                        // The stored value is checked again against the new limit. If it no longer
                        // fits, it becomes zero and UnfittingValue and AfterChangeValue fire, with
                        // no BeforeChangeValue, so this reset cannot be cancelled.
                        float flCheckedValue = CheckValueLen(rflValue);
                        if (flCheckedValue != rflValue)
                        {
                            rflValue = flCheckedValue;
                            OnAfterChangeValue();
                        }
                    }
                }
            }
        }
        /// <summary>
        /// Επιστρέφει/Θέτει το μέγιστο μήκος χαρακτήρων ψηφίων του αριθμού στο δεκαδικό μέρος.
        /// </summary>
        public int LenOfDecimalDigits
        {
            get { return rinLenOfDecimalDigits; }
            set
            {
                // Anything below 1 becomes 0, meaning no decimals, and anything above
                // coinMaxLenOfDecimals becomes 6. This cap also keeps Math.Round within the digit
                // counts it accepts.
                if (value < coinMinLenOfDigits)
                {
                    value = 0;
                }
                else if (value > coinMaxLenOfDecimals)
                {
                    value = coinMaxLenOfDecimals;
                }

                if (value != rinLenOfDecimalDigits)
                {
                    // The value is re-rounded to the new decimal count through SetValue, so
                    // BeforeChangeValue and AfterChangeValue fire only when the rounding changes
                    // the value.
                    rinLenOfDecimalDigits = value;
                    OnDecimalDigitsChanged();
                    OnFormatChanged();
                    // Επιβολή του αλλαγμένου αριθμού δεκαδικών ψηφίων στην εσωτερική τιμή (αν υπάρχει τιμή).
                    if (!IsNull())
                        SetValue(rflValue);
                }
            }
        }
        /// <summary>
        /// Θέτει μια νέα συγκεκριμένη τιμή στο περιεχόμενο της συγκεκριμένης τιμής της κλάσης.
        /// </summary>
        /// <param name="flValue">to νέο περιεχόμενο της τιμής της κλάσεως.</param>
        public void SetValue(float flValue)
        {
            float flCheckedValue = CheckValueLen(flValue);
            // A null field always goes through the change path, even when the new value equals the
            // stored zero, so clearing the null state still raises events. A non-null field with
            // an equal checked value raises nothing.
            if (flCheckedValue != rflValue || IsNull())
            {
                // Subscribers receive null as the old value when the field was null, not the zero
                // kept in rflValue.
                object obOldValue = rflValue;
                if (IsNull())
                    obOldValue = null;

                CancelValueEventArgs eaValue = new CancelValueEventArgs(obOldValue, flCheckedValue, false);
                OnBeforeChangeValue(eaValue);

                // The null flag is only cleared when the change is accepted, so a cancelled change
                // leaves a null field null.
                if (!eaValue.Cancel)
                {
                    rboIsNull = false;
                    rflValue = flCheckedValue;
                    OnAfterChangeValue();
                }
            }
        }
        /// <summary>
        /// Θέτει μια νέα συγκεκριμένη τιμή στο περιεχόμενο της συγκεκριμένης τιμής της κλάσης.
        /// </summary>
        /// <param name="stValue">Η νέα αλφαριθμητική τιμή.</param>
        public void SetValue(string stValue)
        {
            float flValue = 0;
            try
            {
                // NumberStyles.Any uses the current culture, so currency symbols, group
                // separators, parentheses and exponents are accepted. Null, unparsable or
                // out-of-range text becomes zero and raises UnfittingValue, and the zero is then
                // set normally.
                flValue = float.Parse(stValue, System.Globalization.NumberStyles.Any);
            }
            catch
            {
                flValue = 0;
                OnUnfittingValue();
            }

            SetValue(flValue);
        }
        /// <summary>
        /// Θέτει μια νέα συγκεκριμένη τιμή στο περιεχόμενο της συγκεκριμένης τιμής της κλάσης.
        /// </summary>
        /// <param name="obValue">Η νέα τιμή για εγγραφή στο αντίστοιχο πεδίο.</param>
        public void SetValue(object obValue)
        {
            float flValue = 0;
            try
            {
                // Convert.ToSingle returns 0 for null without raising UnfittingValue. DBNull or an
                // unconvertible object throws, and is stored as zero with UnfittingValue. Neither
                // input makes the field null; SetNull does that.
                flValue = Convert.ToSingle(obValue);
            }
            catch
            {
                flValue = 0;
                OnUnfittingValue();
            }

            SetValue(flValue);
        }
        /// <summary>
        /// Επιστρέφει την τιμή της κλάσης.
        /// Aν η τιμή είναι 'Null', εκπέμπεται πρόβλημα 'Cast'.
        /// </summary>
        public float Value
        {
            get
            {
                if (IsNull())
                {
                    // Reading a null field throws instead of returning the stored zero. GetValue
                    // goes through this property and so throws too.
                    throw new System.Data.StrongTypingException("Δεν μπορεί να επιστραφεί η διαχειριζόμενη τιμή της κλάσης γιατί είναι 'Null'.", new System.InvalidCastException());
                }
                return rflValue;
            }
        }
        /// <summary>
        /// Επιστρέφει την τιμή από την κλάση μέσα από ένα γενικότερο 'Object' επιστροφής.
        /// </summary>
        public object GetValue()
        {
            return this.Value;
        }
        /// <summary>
        /// Επιστρέφει/Θέτει την μορφή εμφάνισης των δεκαδικών στο αντίστοιχο πεδίο.
        /// </summary>
        public string Format
        {
            get { return rstFormat; }
            set
            {
                if (rstFormat != value)
                {
                    rstFormat = value;
                    OnFormatChanged();
                }
            }
        }
        /// <summary>
        /// Επιστρέφει/Θέτει το περιεχόμενο των χαρακτήρων εμφάνισης της τιμής 'Null'.
        /// </summary>
        public string NullText
        {
            get { return rstNullText; }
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
        /// Επιστρέφει/Θέτει ένδειξη που δηλώνει αν η συγκεκριμένη τιμή της κλάσης μπορεί να είναι 'Null'.
        /// Αν η συνθήκη εκτελεστεί με τυχόν παρουσία τιμής που είναι κλάσης 'Null', τότε εκτελείται αυτόματη μετατροπή σε αρχικὸ αντικείμενο.
        /// </summary>
        public bool AllowNull
        {
            get { return rboAllowNull; }
            set
            {
                if (rboAllowNull != value)
                {
                    rboAllowNull = value;
                    OnAllowNullChanged();

                    // Επιβολή μετατροπής σε αρχικό νούμερο αν δεν επιτρέπεται η χρήση του 'Null'.
                    if (rboAllowNull == false && rboIsNull == true)
                    {
                        rboIsNull = false;
                        this.SetValue(0);
                        OnAfterChangeValue();
                    }
                }
            }
        }
        /// <summary>
        /// Επιστρέφει ένδειξη που δηλώνει αν η συγκεκριμένη τιμή της κλάσης είναι 'Null'.
        /// </summary>
        public bool IsNull()
        {
            return rboIsNull;
        }
        /// <summary>
        /// Μηδενίζει την συγκεκριμένη τιμή της κλάσης αν αυτή μπορεί να είναι 'Null'.
        /// </summary>
        public void SetNull()
        {
            // Clearing a field that may not be null changes nothing and only raises
            // UnfittingValue.
            if (!rboAllowNull)
            {
                OnUnfittingValue();
                return;
            }

            if (!rboIsNull)
            {
                // The proposed new value is null, so BeforeChangeValue handlers must allow for a
                // null NewValue.
                CancelValueEventArgs e = new CancelValueEventArgs(rflValue, null, false);
                OnBeforeChangeValue(e);

                if (!e.Cancel)
                {
                    rboIsNull = true;
                    // The stored number is zeroed so a later reset of the null flag never exposes
                    // an old value.
                    rflValue = 0;
                    OnAfterChangeValue();
                }
            }
        }
        /// <summary>
        /// Επιστρέφει ένδειξη που δηλώνει αν η συγκεκριμένη τιμή της κλάσης είναι 'IsEmpty'.
        /// </summary>
        public bool IsEmpty()
        {
            bool boResult = false;

            // A null field is never empty; only a non-null zero is.
            if (!IsNull())
            {
                if (rflValue == 0)
                    boResult = true;
            }

            return boResult;
        }
        /// <summary>
        /// Επιστρέφει εμφάνιση της τιμής χρησιμοποιώντας την τρέχουσα κουλτούρα.
        /// </summary>
        public override string ToString()
        {
            string stResult;

            if (IsNull())
            {
                stResult = rstNullText;
            }
            else
            {
                // Αρχικα επιστέφουμε την αναπαράσταση με την τρέχουσα κουλτούρα.
                stResult = rflValue.ToString(this.Format);

                // Αν ο αριθμός δεκαδικών ψηφίων της τιμής διαφέρει από αυτόν της τρέχουσας κουλτούρας,...
                if (LenOfDecimalDigits != System.Globalization.CultureInfo.CurrentCulture.NumberFormat.NumberDecimalDigits)
                {
                    // ... τότε δημιουργούμε αντίγραφο της τρέχουσας κουλτούρας με τον αριθμό δεκαδικών της τιμής και επιστέφουμε την αναπαράσταση με αυτό.
                    System.Globalization.CultureInfo oFormatProvider = new System.Globalization.CultureInfo(System.Globalization.CultureInfo.CurrentCulture.LCID, true);
                    oFormatProvider.NumberFormat.NumberDecimalDigits = this.LenOfDecimalDigits;
                    oFormatProvider.NumberFormat.CurrencyDecimalDigits = this.LenOfDecimalDigits;
                    stResult = rflValue.ToString(this.Format, oFormatProvider);
                }
            }

            return stResult;
        }
        /// <summary>
        /// Επιστρέφει την αναπαράσταση μέσα από χρήση του τρέχοντος εργαζόμενου παρόχου δεδομένων 
        /// της συγκεκριμένης τιμής της κλάσης σε μια έγκυρη μορφή εντολής 'SQL'.
        /// </summary>
        /// <param name="enuProviderType">Ο τρέχων εργαζόμεος πάροχος δεδομένων.</param>
        /// <param name="boForLikeOp">Καθορίζει αν η έκφραση θα χρησιμοποιηθεί σαν παράμετρος 'Like'.</param>
        public string ToSqlString(AlnoLin.Data.ProviderType enuProviderType, bool boForLikeOp)
        {
            if (IsNull())
            {
                // A null field produces the IS NULL predicate, not a literal, so callers building
                // "column = value" text must handle this case.
                return ToSqlNullString(enuProviderType);
            }
            return ToSqlString(rflValue, enuProviderType, boForLikeOp);
        }
        /// <summary>
        /// Επιστρέφει το 'typecode' του τύπου του αντικειμένου που κρατάει την τιμή της συγκεκριμένης τιμής.
        /// </summary>
        public TypeCode GetValueTypeCode()
        {
            // This always reports Single, even while the field is null.
            return this.rflValue.GetTypeCode();
        }
        /// <summary>
        /// Συμβαίνει όταν εισάγεται μή αποδεκτό περιεχόμενο για τα όρια του πεδίου.
        /// </summary>
        public event EventHandler UnfittingValue;
        /// <summary>
        /// Καλείται για την εκπομπή του σήματος που αφορά στη περίπτωση εισαγωγής περιεχόμενου που δεν χωρά στα όρια του αντικειμένου.
        /// </summary>
        protected virtual void OnUnfittingValue()
        {
            // Handlers are called synchronously on the caller's thread. An exception thrown by a
            // handler reaches the code that changed the field.
            if (UnfittingValue != null)
                UnfittingValue(this, System.EventArgs.Empty);
        }
        /// <summary>
        /// Συμβαίνει πριν αλλαχτεί το περιεχόμενο της τιμής πεδίου.
        /// </summary>
        public event CancelValueEventHandler BeforeChangeValue;
        /// <summary>
        /// Καλείται για την εκπομπή του σήματος πριν την αλλαγή της τιμής του αντικειμένου.
        /// </summary>
        protected virtual void OnBeforeChangeValue(CancelValueEventArgs oCancelValueEventArgs)
        {
            if (BeforeChangeValue != null)
                BeforeChangeValue(this, oCancelValueEventArgs);
        }
        /// <summary>
        /// Συμβαίνει μετά την αλλαγή της τιμής του πεδίου.
        /// </summary>
        public event EventHandler AfterChangeValue;
        /// <summary>
        /// Καλείται για την εκπομπή του σήματος μετά την αλλαγή της τιμής του αντικειμένου.
        /// </summary>
        protected virtual void OnAfterChangeValue()
        {
            if (AfterChangeValue != null)
                AfterChangeValue(this, System.EventArgs.Empty);
        }
        /// <summary>
        /// Συμβαίνει όταν αλλάζει η ιδιότητα του αριθμού ψηφίων του ακέραιου μέρους του πεδίου.
        /// </summary>
        public event EventHandler LenDigitsChanged;
        /// <summary>
        /// Καλείται για την εκπομπή του σήματος αλλαγής της ιδιότητας του αριθμού ψηφίων του ακέραιου μέρους του πεδίου.
        /// </summary>
        protected virtual void OnLenDigitsChanged()
        {
            if (LenDigitsChanged != null)
                LenDigitsChanged(this, System.EventArgs.Empty);
        }
        /// <summary>
        /// Συμβαίνει όταν αλλάζει η ιδιότητα του αριθμού ψηφίων του δεκαδικού μέρους του πεδίου.
        /// </summary>
        public event EventHandler DecimalDigitsChanged;
        /// <summary>
        /// Καλείται για την εκπομπή του σήματος αλλαγής της ιδιότητας του αριθμού ψηφίων του δεκαδικού μέρους του πεδίου.
        /// </summary>
        protected virtual void OnDecimalDigitsChanged()
        {
            if (DecimalDigitsChanged != null)
                DecimalDigitsChanged(this, System.EventArgs.Empty);
        }
        /// <summary>
        /// Συμβαίνει όταν αλλάζει η ιδιότητα της μορφής εμφάνισης του δεκαδικού στο πεδίο.
        /// </summary>
        public event EventHandler FormatChanged;
        /// <summary>
        /// Καλείται για την εκπομπή του σήματος αλλαγής της ιδιότητας της μορφής εμφάνισης του δεκαδικού στο πεδίο.
        /// </summary>
        protected virtual void OnFormatChanged()
        {
            if (FormatChanged != null)
                FormatChanged(this, System.EventArgs.Empty);
        }
        /// <summary>
        /// Συμβαίνει όταν αλλάζει η ιδιότητα που δηλώνει το πως θα εμφανιστεί η ακυρότητα του πεδίου.
        /// </summary>
        public event EventHandler NullTextChanged;
        /// <summary>
        /// Καλείται για την εκπομπή του σήματος αλλαγής της ιδιότητας που δηλώνει το πως θα εμφανιστεί η ακυρότητα του πεδίου.
        /// </summary>
        protected virtual void OnNullTextChanged()
        {
            if (NullTextChanged != null)
                NullTextChanged(this, System.EventArgs.Empty);
        }
        /// <summary>
        /// Συμβαίνει όταν αλλάζει η ιδιότητα που δηλώνει αν το πεδίο επιτρέπει τιμή 'Null'.
        /// </summary>
        public event EventHandler AllowNullChanged;
        /// <summary>
        /// Καλείται για την εκπομπή του σήματος αλλαγής της ιδιότητας που δηλώνει αν το πεδίο επιτρέπει τιμή 'Null'.
        /// </summary>
        protected virtual void OnAllowNullChanged()
        {
            if (AllowNullChanged != null)
                AllowNullChanged(this, System.EventArgs.Empty);
        }
    }
}
