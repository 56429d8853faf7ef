using System;
using AlnoLin.Data;

namespace AlnoLin.General.Format
{
    // Class : FTime
    // Purpose: Δημιουργία κλάσης υποστήριξης της ανάγνωσης και εγγραφής Ωρών.
    public class FTime : IField
    {
        /// <summary>
        /// The standard "t" pattern gives the current culture's short time, so the same value can
        /// display as 14:30 or 2:30 PM depending on the machine.
        /// </summary>
        private const string costDefaultFormat = "t";   // Πρότυπο απεικόνισης ώρας στο συστημα (π.χ. 12:59 μμ)

        // Internal Class Members
        private DateTime rdtValue;
        /// <summary>
        /// Starts at 0 and is only stored and reported. Nothing in this class reads it to validate
        /// or format a time.
        /// </summary>
        private int rinLenOfDigits;
        /// <summary>
        /// Taken from the current culture at construction and only stored and reported. Time
        /// formatting here does not read it.
        /// </summary>
        private int rinLenOfDecimalDigits;
        private string rstNullText;
        private string rstFormat;
        private bool rboAllowNull;
        private bool rboIsNull;

        // Property Value Events
        public event EventHandler UnfittingValue;
        public event CancelValueEventHandler BeforeChangeValue;
        public event EventHandler AfterChangeValue;
        public event EventHandler LenDigitsChanged;
        public event EventHandler DecimalDigitsChanged;
        public event EventHandler FormatChanged;
        public event EventHandler NullTextChanged;
        public event EventHandler AllowNullChanged;

        // Constant Static Members
        // Member : GetFieldTypeCode
        // Purpose: Επιστροφή της τιμής "TypeCode.DateTime". Η τιμή αυτή αντιστοιχεί στο πεδίο τύπου date/time της βάσης.
        public static TypeCode GetFieldTypeCode()
        {
            // Διάγνωση δεδομένων και rule enforcement
            return TypeCode.DateTime;
        }

        // Static Fuctions
        // Member : ToSqlString
        // Purpose: Συμμόρφωση τιμής πεδίου DateTime ως string κατάλληλο για τη σύνταξη ερώτησης σύμφωνα με τους όρους του Sql.
        public static string ToSqlString(DateTime dtValue, ProviderType enuProviderType, bool boForLikeOp)
        {
            // Συμμόρφωση υπο συνθήκη δεδομένων και rule enforcement
            string stValue = "";
            // LIKE comparisons need the time as a quoted text literal rather than a typed
            // date/time literal, so both branches wrap it in quotes.
            if (boForLikeOp)
            {
                // Both branches format with the invariant culture and "HH:mm". The result is
                // always a 24-hour time without seconds, whatever the user's culture: 14:30:05
                // becomes '14:30'.
                switch (enuProviderType)
                {
                    // Access/Jet takes a plain single-quoted string for LIKE.
                    case ProviderType.MsJetOleDb:
                        stValue = "'" + dtValue.ToString("HH:mm", System.Globalization.CultureInfo.InvariantCulture) + "'";
                        break;
                    default:
                        // The N prefix marks the literal as Unicode text for providers other than
                        // Jet.
                        stValue = "N'" + dtValue.ToString("HH:mm", System.Globalization.CultureInfo.InvariantCulture) + "'";
                        break;
                }
            }
            else
            {
                // For equality and range comparisons the value must be a typed time literal, not a
                // string.
                switch (enuProviderType)
                {
                    case ProviderType.MsJetOleDb:
                        // Jet delimits date/time literals with #, for example #14:30#. Seconds are
                        // dropped here too.
                        stValue = "#" + dtValue.ToString("HH:mm", System.Globalization.CultureInfo.InvariantCulture) + "#";
                        break;
                    default:
                        // Style 108 tells CONVERT to read the text as hh:mi:ss, for example
                        // CONVERT(DATETIME, '14:30', 108).
                        stValue = "CONVERT(DATETIME, '" + dtValue.ToString("HH:mm", System.Globalization.CultureInfo.InvariantCulture) + "', 108)";
                        break;
                }
            }

            // Συμμόρφωση αποτελέσματος στο προοριζόμενο
            return stValue;
        }

        // Member : ToSqlNullString
        // Purpose: Συμμόρφωση όπως ο consumer ζητάει μια μεταβλητή τύπου String να είναι ως Sql NULL.
        public static string ToSqlNullString(ProviderType enuProviderType)
        {
            // Συμμόρφωση υπο συνθήκη δεδομένων και rule enforcement
            string stNullValue = "IS NULL";

            // Συμμόρφωση αποτελέσματος στο προοριζόμενο
            return stNullValue;
        }

        // Member : ToSqlFieldName
        // Purpose: Καθορισμός ονόματος Sql πεδίου για χρήση σε ρήτρα Select.
        public static string ToSqlFieldName(string stFieldName, ProviderType enuProviderType, bool boForLikeOp)
        {
            // Συμμόρφωση στα δεδομένα και rule enforcement
            string stResult = stFieldName;
            // The field name is only rewritten for LIKE. In any other case the column is returned
            // unchanged and compared as a typed value.
            if (boForLikeOp)
            {
                switch (enuProviderType)
                {
                    case ProviderType.MsJetOleDb:
                        // Jet's Format turns the column into "HH:mm" text, so it matches the
                        // pattern shape of the quoted literal from ToSqlString.
                        stResult = string.Format("Format({0},'HH:mm')", stFieldName);
                        break;
                    default:
                        // On other providers the column is converted to NVARCHAR(5) with style 108
                        // (hh:mi) before the text comparison.
                        stResult = string.Format("CONVERT(NVARCHAR(5), {0}, 108)", stFieldName);
                        break;
                }
            }
            // A null or empty field name passes straight through when boForLikeOp is false.
            return stResult;
        }

        // Class Constructors
        // Member : FTime
        // Purpose: Δημιουργία και μετατροπή τύπου από DateTime.
        public FTime(DateTime dtValue)
        {
            // Αρχικοποίηση
            InitClass();

            // Συμμόρφωση τιμής
            SetValue(dtValue);
        }

        // Member : FTime
        // Purpose: Δημιουργία.
        public FTime() : this(DateTime.Now)
        {
        }

        // Member : FTime
        // Purpose: Δημιουργία μετατροπή και απεικόνιση με καθορισμένη μορφή.
        public FTime(DateTime dtValue, string stFormat) : this(dtValue)
        {
            // Συμμόρφωση της μορφής απεικόνισης
            this.Format = stFormat;
        }

        // Member : FTime
        // Purpose: Δημιουργία και διαμόρφωση τιμής.
        public FTime(int inHour, int inMinute, int inSecond) : this(new DateTime(1, 1, 1, inHour, inMinute, inSecond))
        {
        }

        // Member : FTime
        // Purpose: Δημιουργία, διαμόρφωση τιμής και απεικόνιση με καθορισμένη μορφή.
        public FTime(int inHour, int inMinute, int inSecond, string stFormat) : this(new DateTime(1, 1, 1, inHour, inMinute, inSecond), stFormat)
        {
        }

        #region "Design/Implement Functions"
        // Member : InitClass
        // Purpose: Αρχικοποίηση ιδιωτικύων μελών της κλάσης.
        private void InitClass()
        {
            // Συμμόρφωση Μελών στα δεδομένα και rule enforcement
            rinLenOfDigits = 0;
            // Read once from the culture active when the object is built. A later culture change
            // does not update it.
            rinLenOfDecimalDigits = System.Globalization.CultureInfo.CurrentCulture.NumberFormat.NumberDecimalDigits;
            // Every instance starts with the short-time pattern until Format is set.
            rstFormat = FTime.costDefaultFormat;
            // This text is shown by ToString while the field is null.
            rstNullText = "(null)";
            // New instances refuse null until AllowNull is set to true, so SetNull does nothing on
            // a fresh object apart from raising UnfittingValue.
            rboAllowNull = false;
            // Every constructor ends in SetValue, so a new instance always holds a time, never
            // null.
            rboIsNull = false;
        }

        // Member : CheckValue
        // Purpose: Εξασφάλιση κατάλληλης εγγραφής τιμής στα ανώτερα στοιχεία ώρας.
        private DateTime CheckValue(DateTime dtInsValue)
        {
            // The date part is replaced with day 1 of year 1, keeping hour, minute and second. Two
            // inputs on different days with the same clock time then compare equal, and IsEmpty
            // depends only on the time. Milliseconds are dropped as well.
            return new DateTime(1, 1, 1, dtInsValue.Hour, dtInsValue.Minute, dtInsValue.Second);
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
                // Setting the same value again raises no events.
                if (value != rinLenOfDigits)
                {
                    // Εγγραφή μεταβλητής
                    rinLenOfDigits = value;

                    // Γνωστοποίηση των παρατηρητών για αλλαγή του πλήθους πρότυπου απεικόνισης της τιμής
                    OnLenDigitsChanged();

                    // Γνωστοποίηση των παρατηρητών για αλλαγή του πρότυπου απεικόνισης της τιμής
                    OnFormatChanged();
                }
            }
        }

        /// <summary>
        /// Changing this raises DecimalDigitsChanged and then FormatChanged, in that order.
        /// </summary>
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

                    // Γνωστοποίηση των παρατηρητών για αλλαγή του πλήθους πρότυπου απεικόνισης της τιμής
                    OnDecimalDigitsChanged();

                    // Γνωστοποίηση των παρατηρητών για αλλαγή του πρότυπου απεικόνισης της τιμής
                    OnFormatChanged();
                }
            }
        }

        // Member : SetValue
        // Purpose: Συμμόρφωση της τιμής
        public void SetValue(DateTime dtValue)
        {
            // The comparison below uses the normalised time, so a value differing only in date or
            // milliseconds counts as no change.
            DateTime dtNewValue = CheckValue(dtValue);
            // The IsNull test makes assigning the stored time to a null field still clear the
            // null. Without it, setting midnight after SetNull would be ignored, because SetNull
            // leaves 00:00:00 stored.
            if (dtNewValue != rdtValue || IsNull())
            {
                // Συμμόρφωση της προηγούμενης τιμής για μεταβίβαση ως ποσότητα των γεγονότων PropertyChanged και PropertyChanging
                System.Object obPrevValue = rdtValue;
                // Listeners receive null as the previous value while the field is null, not the
                // stored placeholder time.
                if (IsNull())
                {
                    obPrevValue = null;
                }

                // Γνωστοποίηση των παρατηρητών για αλλαγή της τιμής προς επικύρωση
                CancelValueEventArgs CancelEvArgs = new CancelValueEventArgs(obPrevValue, dtNewValue, false);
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
                    rdtValue = dtNewValue;

                    // Γνωστοποίηση των παρατηρητών για αλλαγή της τιμής (μονιμοποιημένη τιμή)
                    OnAfterChangeValue();
                }
            }
        }

        // Member : SetValue
        // Purpose: Συμμόρφωση της τιμής του πεδίου από string
        public void SetValue(string stValue)
        {
            // Midnight is the fallback when parsing fails.
            DateTime dtNewValue = new DateTime(1, 1, 1, 0, 0, 0);
            try
            {
                // The text is parsed with the current culture's date and time conventions. A null
                // or unparsable string throws, which the catch turns into midnight.
                dtNewValue = DateTime.Parse(stValue, System.Globalization.CultureInfo.CurrentCulture);
            }
            catch
            {
                // Αποτυχία συμμόρφωσης της τιμής στο πεδίο
                dtNewValue = new DateTime(1, 1, 1, 0, 0, 0);
                // UnfittingValue is raised before the fallback is stored. The SetValue call below
                // still runs and can raise BeforeChangeValue and AfterChangeValue for midnight.
                OnUnfittingValue();
            }

            // Εγγραφή της τιμής
            SetValue(dtNewValue);
        }
        
        // Member : SetValue
        // Purpose: Ανάθεση της τιμής του πεδίου και της εφαρμογής
        public void SetValue(object obValue)
        {
            // Year 1, day 1, midnight is the fallback when conversion fails.
            DateTime dtValue = new DateTime(1, 1, 1);
            try
            {
                // Convert.ToDateTime returns DateTime.MinValue for null, which normalises to
                // midnight without raising UnfittingValue. DBNull and most non-date objects throw
                // and take the catch path.
                dtValue = Convert.ToDateTime(obValue);
            }
            catch
            {
                // Αποτυχία συμμόρφωσης της τιμής στο πεδίο
                dtValue = new DateTime(1, 1, 1, 0, 0, 0);
                // The failed input is still followed by SetValue(midnight), so the field ends up
                // non-null at 00:00.
                OnUnfittingValue();
            }

            // Έγραφή της τιμής
            SetValue(dtValue);
        }

        // Member : Value
        // Purpose: Ανάγνωση και εγγραφή της τιμής του πεδίου και της εφαρμογής 
        public DateTime Value
        {
            get
            {
                if (IsNull())
                {
                    // Reading the value of a null field throws rather than returning the
                    // placeholder time. Callers must check IsNull first, and GetValue throws in
                    // the same case.
                    throw new System.Data.StrongTypingException("Δεν μπορεί να επιστραφεί η διαχειριζόμενη τιμή της κλάσης γιατί είναι 'Null'.", new InvalidCastException());
                }

                // Συμμόρφωση στα δεδομένα
                return rdtValue;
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
        // Purpose: Ανάγνωση και εγγραφή του πρώτυπου απεικόνισης του πεδίου της εφαρμογής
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
                        // The flag was cleared on the line above, and SetNull leaves 00:00:00
                        // stored. This call therefore sees no change and raises no events of its
                        // own, and the reset is reported only by the AfterChangeValue below.
                        // Listeners get no BeforeChangeValue and cannot cancel it.
                        SetValue(new DateTime(1, 1, 1, 0, 0, 0));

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
                CancelValueEventArgs CancelEvArgs = new CancelValueEventArgs(rdtValue, null, false);
                // The args carry the current time as the old value and null as the new one.
                // Handlers can cancel the switch to null.
                OnBeforeChangeValue(CancelEvArgs);

                // Εφόσον ο consumer control επιτρέψει την αλλαγή
                if (!CancelEvArgs.Cancel)
                {
                    // Εγγραφή της τιμής
                    rboIsNull = true;
                    // Midnight is kept as a placeholder while null. A later SetValue to midnight
                    // still applies because of the IsNull test in SetValue.
                    rdtValue = new DateTime(1, 1, 1, 0, 0, 0);

                    // Γνωστοποίηση των παρατηρητών για αλλαγή του Null κατωφλιού και της τιμής
                    OnAfterChangeValue();
                }
            }
        }

        // Member : IsEmpty
        // Purpose: Εκτίμηση εάν η τιμή έχει τη τιμή "0,0" ή εάν είναι Null
        public bool IsEmpty()
        {
            bool boEmpty = false;
            // A null field is not reported as empty. Only a non-null value of exactly 00:00:00
            // counts as empty.
            if (!IsNull() && rdtValue == new DateTime(1, 1, 1, 0, 0, 0))
            {
                boEmpty = true;
            }
            return boEmpty;
        }

        // Member : ToString
        // Purpose: Επιστροφή της τιμής του πεδίου και της εφαρμογής ως String.
        public override string ToString()
        {
            // Εάν η τιμή του πεδίου της εφαρμογής είναι Null
            if (IsNull())
            {
                // Shows NullText rather than the placeholder midnight.
                return rstNullText;
            }
            else
            {
                // Formats with the current culture. An invalid custom Format throws
                // FormatException here.
                return rdtValue.ToString(this.Format);
            }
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
                stResult = FTime.ToSqlNullString(enuProviderType);
            }
            else
            {
                // The stored time is used, so the result has no seconds and follows the provider
                // rules of the static overload.
                stResult = FTime.ToSqlString(rdtValue, enuProviderType, boForLikeOp);
            }

            // Συμμόρφωση αποτελέσματος στο προοριζόμενο
            return stResult;
        }

        public TypeCode GetValueTypeCode()
        {
            // Always DateTime, even while the field is null.
            return rdtValue.GetTypeCode();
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
