using System;
using System.Globalization;
using AlnoLin.Data;

namespace AlnoLin.General.Format
{
/// <summary>
/// Καθορίζει τα στοιχεία της κλάσης FDouble που υλοποιεί τη διεπαφή IField.
/// </summary>
public class FDouble : IField
{
	/// <summary>
	/// Διαμορφώνει τον τύπο της ιδιότητας MaxLenOfDigits.
	/// </summary>
	private const string costCalcLenFormat = "F0";

	/// <summary>
	/// Διαμορφώνει τον τύπο της ιδιότητας MaxLenOfDecimals.
	/// </summary>
	private const string costDefaultFormat = "F";

	/// <summary>
	/// Καθορίζει τον ελάχιστο αριθμό ψηφίων του αριθμού.
	/// </summary>
	private const int coinMinLenOfDigits = 1;

	/// <summary>
	/// Καθορίζει το μέγιστο αριθμό δεκαδικών ψηφίων του αριθμού, σύμφωνα με την ακρίβεια του τύπου δεδομένων double.
	/// </summary>
	private const int coinMaxLenOfDecimals = 15;

	/// <summary>
	/// Διαχειρίζεται τον μορφοποιημένο αριθμό.
	/// </summary>
	private double rdoValue = 0;

	/// <summary>
	/// Διαχειρίζεται το μέσο ψηφίων του μορφοποιημένου αριθμού.
	/// </summary>
	private int rinLenOfDigits;

	/// <summary>
	/// Διαχειρίζεται το μέσο δεκαδικών ψηφίων του μορφοποιημένου αριθμού.
	/// </summary>
	private int rinLenOfDecimalDigits;

	/// <summary>
	/// Διαχειρίζεται το κείμενο της αναφοράς τιμής null.
	/// </summary>
	private string rstNullText;

	/// <summary>
	/// Διαχειρίζεται την ιδιότητα για την μορφοποίηση του αριθμού.
	/// </summary>
	private string rstFormat;

	/// <summary>
	/// Διαχειρίζεται την τιμή της ιδιότητας AllowNull.
	/// </summary>
	private bool rboAllowNull;

	/// <summary>
	/// Διαχειρίζεται την τιμή της ιδιότητας IsNull.
	/// </summary>
	private bool rboIsNull;

	/// <summary>
	/// Επιστρέφει τον τύπο της κλάσης FDouble.
	/// </summary>
	/// <returns>Ο τύπος της κλάσης.</returns>
	public static TypeCode GetFieldTypeCode()
	{
		return TypeCode.Double;
	}

	/// <summary>
	/// Επιστρέφει το μέγιστο αριθμό ψηφίων του διαχειριζόμενου αριθμού.
	/// </summary>
	public static int MaxLenOfDigits
	{
		get
		{
			// Formats double.MaxValue with "F0" and counts its characters. That is 309, the
			// integer digits of the largest double, and it is the upper limit for LenOfDigits.
			return double.MaxValue.ToString(FDouble.costCalcLenFormat).Length;
		}
	}

	/// <summary>
	/// Επιστρέφει τον αριθμό ως κείμενο για εντολές της γλώσσας SQL, συμπεριλαμανομένης και της δυνατότητας διαμόρφωσής του
	/// για εντολές αναζήτησης με τον τελεστή LIKE.
	/// </summary>
	/// <param name="doValue">Ο αριθμός.</param>
	/// <param name="enuProviderType">Η πηγή των δεδομένων.</param>
	/// <param name="boForLikeOp">Εάν ορίζεται αληθής, επιστρέφεται μορφοποιημένο κείμενο για τον τελεστή LIKE της εντολής SQL.</param>
	/// <returns>Ο αριθμός ως κείμενο για εντολές της γλώσσας SQL.</returns>
	public static string ToSqlString(double doValue, ProviderType enuProviderType, bool boForLikeOp)
	{
		string stValue = "";
		if (boForLikeOp)
		{
			Data.ProviderType enuPrvType = enuProviderType;
			switch (enuPrvType)
			{
				// Επιστροφή του κειμένου του αριθμού μορφοποιημένου κατάλληλα για την πραγματοποίηση αναζήτησης με τον τελεστή LIKE.
				case ProviderType.MsJetOleDb:
					// "R" with the invariant culture always writes '.' as the decimal point and
					// keeps every significant digit. For MsJetOleDb, 1.5 becomes '1.5'.
					stValue = "'" + doValue.ToString("R", CultureInfo.InvariantCulture) + "'";
					break;

				default:
					// Other providers get a Unicode literal, so 1.5 becomes N'1.5'. This matches
					// the NVARCHAR conversion of the column in ToSqlFieldName.
					stValue = "N'" + doValue.ToString("R", CultureInfo.InvariantCulture) + "'";
					break;
			}
		}
		else
		{
			// Μορφοποίηση του αριθμού.
			stValue = doValue.ToString("R", CultureInfo.InvariantCulture);
		}
		return stValue;
	}

	/// <summary>
	/// Επιστρέφει την τιμή 'IS NULL' ως κείμενο για εντολές της γλώσσας SQL.
	/// </summary>
	/// <param name="enuProviderType">Το όνομα του πάροχου OleDb που διαχειρίζεται τη βάση δεδομένων.</param>
	/// <returns>Η τιμή 'IS NULL' ως κείμενο για εντολές της γλώσσας SQL.</returns>
	public static string ToSqlNullString(ProviderType enuProviderType)
	{
		// The same text is returned for every provider. It stands in place of an operator and
		// value, not as a literal.
		return "IS NULL";
	}

	/// <summary>
	/// Επιστρέφει το όνομα του πεδίου της SQL, για την αναφορά του αριθμού, συμπεριλαμανομένης και της δυνατότητας διαμόρφωσής του
	/// για εντολές αναζήτησης με τον τελεστή LIKE.
	/// </summary>
	/// <param name="stFieldName">Το όνομα του πεδίου.</param>
	/// <param name="enuProviderType">Η πηγή των δεδομένων.</param>
	/// <param name="boForLikeOp">Εάν ορίζεται αληθής, επιστρέφεται κατάλληλα μορφοποιημένο όνομα πεδίου για τον τελεστή LIKE της
	/// εντολής SQL.</param>
	/// <returns>Το πεδίο της SQL.</returns>
	public static string ToSqlFieldName(string stFieldName, ProviderType enuProviderType, bool boForLikeOp)
	{
		string stSqlFieldName = stFieldName;
		if (boForLikeOp)
		{
			Data.ProviderType enuPrvType = enuProviderType;
			switch (enuPrvType)
			{
				// Επιστροφή του πεδίου της SQL κατάλληλα μορφοποιημένου για την πραγματοποίηση αναζήτησης με τον τελεστή LIKE.
				case ProviderType.MsJetOleDb:
					// For LIKE, the column must be text. Jet converts it with Format(...), so a
					// column named Price becomes Format(Price).
					stSqlFieldName = string.Format("Format({0})", stFieldName);
					break;

				default:
					// Other providers get CONVERT(NVARCHAR, Price).
					stSqlFieldName = string.Format("CONVERT(NVARCHAR, {0})", stFieldName);
					break;
			}
		}
		return stSqlFieldName;
	}

	/// <summary>
	/// Αρχικοποιεί μία νέα έκδοση της κλάσης FDouble, το μέσο ψηφίων του οποίου καθορίζεται εσωτερικά, δεν επιτρέπει τη χρήση της
	/// τιμής null και διαθέτει διαμορφούμενο αριθμό ψηφίων.
	/// </summary>
	/// <param name="doValue">Η τιμή της αρχικοποίησης.</param>
	public FDouble(double doValue)
	{
		// InitClass must run before SetValue, because CheckValueLen reads the digit and decimal
		// limits. The first value is rounded to the current culture's decimal count.
		InitClass();
		SetValue(doValue);
	}

	/// <summary>
	/// Αρχικοποιεί μία νέα έκδοση της κλάσης FDouble, το μέσο ψηφίων του οποίου καθορίζεται εσωτερικά, δεν επιτρέπει τη χρήση της
	/// τιμής null και διαθέτει διαμορφούμενο αριθμό ψηφίων.
	/// </summary>
	public FDouble() : this(0)
	{
	}

	/// <summary>
	/// Αρχικοποιεί μία νέα έκδοση της κλάσης FDouble με καθορισμένο το μέσο ψηφίων του.
	/// </summary>
	/// <param name="doValue">Η τιμή της αρχικοποίησης.</param>
	/// <param name="stFormat">Μορφή του αριθμού.</param>
	public FDouble(double doValue, string stFormat) : this(doValue)
	{
		Format = stFormat;
	}

	/// <summary>
	/// Αρχικοποιεί μία νέα έκδοση της κλάσης FDouble με καθορισμένο το μέσο ψηφίων του.
	/// </summary>
	/// <param name="doValue">Η τιμή αρχικοποίησης.</param>
	/// <param name="inLenOfDigits">Ο αριθμός ψηφίων.</param>
	public FDouble(double doValue, int inLenOfDigits) : this(doValue)
	{
		// The value is stored first, under the maximum digit limit. If it is too long for
		// inLenOfDigits, the setter turns it into 0.
		LenOfDigits = inLenOfDigits;
	}

	/// <summary>
	/// Αρχικοποιεί μία νέα έκδοση της κλάσης FDouble με καθορισμένο το μέσο ψηφίων του.
	/// </summary>
	/// <param name="doValue">Η τιμή της αρχικοποίησης.</param>
	/// <param name="inLenOfDigits">Ο αριθμός ψηφίων.</param>
	/// <param name="stFormat">Μορφή του αριθμού.</param>
	public FDouble(double doValue, int inLenOfDigits, string stFormat) : this(doValue)
	{
		LenOfDigits = inLenOfDigits;
		Format = stFormat;
	}

	/// <summary>
	/// Αρχικοποιεί μία νέα έκδοση της κλάσης FDouble με καθορισμένο το μέσο ψηφίων του.
	/// </summary>
	/// <param name="doValue">Η τιμή της αρχικοποίησης.</param>
	/// <param name="inLenOfDigits">Ο αριθμός ψηφίων.</param>
	/// <param name="inLenOfDecimalDigits">Ο αριθμός δεκαδικών ψηφίων.</param>
	/// <param name="stFormat">Μορφή του αριθμού.</param>
	public FDouble(double doValue, int inLenOfDigits, int inLenOfDecimalDigits, string stFormat) : this(doValue)
	{
		LenOfDigits = inLenOfDigits;
		// The constructor call above rounded the value to the culture's decimals, so the value
		// is stored again once LenOfDecimalDigits is set. With a culture of 2 decimals,
		// (1.2345, 9, 4, "F") keeps 1.2345.
		LenOfDecimalDigits = inLenOfDecimalDigits;
		SetValue(doValue);
		Format = stFormat;
	}

	/// <summary>
	/// Προετοιμάζει την κλάσης για τη χρήση της.
	/// </summary>
	private void InitClass()
	{
		// Ορισμός των ιδιοτήτων της κλάσης που χρειάζονται αρχικοποίησή.
		rinLenOfDigits = MaxLenOfDigits;
		// The default decimal count comes from the current culture when the object is built. Later
		// culture changes do not alter it.
		rinLenOfDecimalDigits = CultureInfo.CurrentCulture.NumberFormat.NumberDecimalDigits;
		rstFormat = costDefaultFormat;
		rstNullText = "(null)";
		rboAllowNull = false;
		rboIsNull = false;
	}

	/// <summary>
	/// Καθορίζει εάν είναι σωστό το επιλεγμένο μέσο ψηφίων του μορφοποιημένου αριθμού και εάν το μέσο ψηφίων είναι εκτός ορίων
	/// καθορίζει ανάλογα τον κατάλληλο αριθμό.
	/// </summary>
	/// <param name="doInsValue">Η τιμή που δίνεται από το χρήστη προς έλεγχο.</param>
	/// <returns>Η σωστή τιμή του μορφοποιημένου αριθμού.</returns>
	private double CheckValueLen(double doInsValue)
	{
		// Στρογγυλοποίηση των δεκαδικών ψηφίων του αριθμού.
		doInsValue = Math.Round(doInsValue, rinLenOfDecimalDigits);

		// Καθορισμός των ψηφίων αυτού με βάση τον ακέραιο αριθμό.
		double doIntValue = Math.Truncate(doInsValue);
		// The "F0" text of the truncated value is counted. A negative value also counts its minus
		// sign, so the next step takes one off. For example, -123.4 gives "-123", which is 4
		// characters and counts as 3 digits.
		int inLenOfIntdValue = doIntValue.ToString(costCalcLenFormat).Length;
		if (doInsValue < 0)
		{
			inLenOfIntdValue--;
		}

		// Έλεγχος της καθορισμένης τιμής με βάση τα ψηφία της.
		if (inLenOfIntdValue > rinLenOfDigits)
		{
			// A value with more integer digits than LenOfDigits is not clipped. It becomes 0,
			// UnfittingValue is raised, and the caller then stores that 0 as a normal value.
			doInsValue = 0;
			OnUnfittingValue();
		}
		return doInsValue;
	}

	/// <summary>
	/// Επιστρέφει ή ορίζει το μέσο ψηφίων του μορφοποιημένου αριθμού.
	/// </summary>
	public int LenOfDigits
	{
		get
		{
			return rinLenOfDigits;
		}
		set
		{
			// Έλεγχος και καθορισμός του μέσου ψηφίων.
			int inLenOfDigits = value;
			// LenOfDigits is held between 1 and MaxLenOfDigits (309). An out-of-range value is
			// clipped, not rejected.
			if (value < coinMinLenOfDigits)
			{
				inLenOfDigits = coinMinLenOfDigits;
			}
			else if (value > MaxLenOfDigits)
			{
				inLenOfDigits = MaxLenOfDigits;
			}

			// Εάν είναι διαφορετικές οι δύο τιμές (η κατάλληλη τιμή από αυτή που ήταν επιλεγμένη) τότε...
			if (inLenOfDigits != rinLenOfDigits)
			{
				// Καθορισμός του μέσου ψηφίων.
				rinLenOfDigits = inLenOfDigits;

				// Εναύση της συμβάντος του στιγμιοτύπου της κλάσης που καθορίζει την αλλαγή του μέσου ψηφίων του μορφοποιημένου αριθμού.
				OnLenDigitsChanged();

				// Εναύση της συμβάντος του στιγμιοτύπου της κλάσης που καθορίζει την αλλαγή της μορφής του αριθμού.
				OnFormatChanged();

				// Εάν δεν έχει τεθεί τιμή null τότε...
				if (!IsNull())
				{
					// Έλεγχος εάν είναι σωστό το μέσο ψηφίων της τιμής για το διαχειριζόμενο αριθμό.
					double doOldValue = CheckValueLen(rdoValue);
					// If shrinking LenOfDigits makes the stored value too long, the value is reset
					// to 0. Only AfterChangeValue is raised here, never BeforeChangeValue, so this
					// change cannot be cancelled.
					if (doOldValue != rdoValue)
					{
						// Εκχώριση της τιμής στο διαχειριζόμενο αριθμό.
						rdoValue = doOldValue;

						// Εναύση της συμβάντος του στιγμιοτύπου της κλάσης που ανακοινώνει την αλλαγή της τιμής του μορφοποιημένου
						// αριθμού.
						OnAfterChangeValue();
					}
				}
			}
		}
	}

	/// <summary>
	/// Επιστρέφει ή ορίζει το μέσο δεκαδικών ψηφίων του διαχειριζόμενου αριθμού.
	/// </summary>
	public int LenOfDecimalDigits
	{
		get
		{
			return rinLenOfDecimalDigits;
		}
		set
		{
			// Έλεγχος και καθορισμός του μέσου δεκαδικών ψηφίων.
			if (value < 0)
			{
				// Decimals are held between 0 and 15. Values outside that range are clipped.
				value = 0;
			}
			else if (value > coinMaxLenOfDecimals)
			{
				value = coinMaxLenOfDecimals;
			}

			// Εάν είναι διαφορετικές οι δύο τιμές (η κατάλληλη τιμή από αυτή που ήταν επιλεγμένη) τότε...
			if (value != rinLenOfDecimalDigits)
			{
				// Καθορισμός του μέσου ψηφίων.
				rinLenOfDecimalDigits = value;

				// Εναύση της συμβάντος του στιγμιοτύπου της κλάσης που καθορίζει την αλλαγή του μέσου ψηφίων του μορφοποιημένου αριθμού.
				OnDecimalDigitsChanged();

				// Εναύση της συμβάντος του στιγμιοτύπου της κλάσης που καθορίζει την αλλαγή της μορφής του αριθμού.
				OnFormatChanged();

				// Καθορισμός της τιμής του διαχειριζόμενου αριθμού, εάν δεν έχει τεθεί τιμή null.
				if (!IsNull())
				{
					// A change of decimals re-rounds the stored value through SetValue, so
					// BeforeChangeValue runs and can cancel the re-rounding. If the value is null
					// it is left null.
					SetValue(rdoValue);
				}
			}
		}
	}

	/// <summary>
	/// Καθορίζει την τιμή του διαχειριζόμενου αριθμού.
	/// </summary>
	/// <param name="doValue">Η τιμή.</param>
	public void SetValue(double doValue)
	{
		// Ορισμός του μέσου ψηφίων της τιμής και του διαχειριζόμενου αριθμού.
		double doNewValue = CheckValueLen(doValue);
		// IsNull is part of the test so that setting a number equal to the stored value still
		// clears the null state. After SetNull the stored value is 0, so SetValue(0) must still
		// count as a change.
		if (doNewValue != rdoValue || IsNull())
		{
			// Εκχώριση της προηγούμενης εγγραφής.
			Object obOldValue = rdoValue;
			// While the field is null, the handlers see null as the old value, not the 0 kept
			// internally.
			if (IsNull())
			{
				obOldValue = null;
			}

			// Δημιουργία στιγμιοτύπου της κλάσης συμβάντων που ανακοινώνει την αλλαγή της τιμής του μορφοποιημένου αριθμού.
			CancelValueEventArgs oCancelValueEventArgs = new CancelValueEventArgs(obOldValue, doNewValue, false);

			// Εναύση της συμβάντος του στιγμιοτύπου της κλάσης που ανακοινώνει την αλλαγή της τιμής του μορφοποιημένου αριθμού
			// προτού αυτό πραγματοποιηθεί.
			OnBeforeChangeValue(oCancelValueEventArgs);

			// Εάν είναι αληθής η επιλογή ακύρωσης της αλλαγής της τιμής του μορφοποιημένου αριθμού κατά την εναύση του αντίστοιχου
			// συμβάντος του στιγμιοτύπου της κλάσης τότε ..., αλλιώς...
			if (oCancelValueEventArgs.Cancel)
			{
				// Επιστροφή (η απόφαση του προγραμματιστή).
				return;
			}
			else
			{
				// Άμεση εγγραφή της τιμής.
				rboIsNull = false;
				rdoValue = doNewValue;

				// Εναύση της συμβάντος του στιγμιοτύπου της κλάσης που ανακοινώνει την αλλαγή της τιμής του μορφοποιημένου αριθμού.
				OnAfterChangeValue();

			}
		}
	}

	/// <summary>
	/// Καθορίζει την τιμή του αριθμού από έναν κατάλληλο αριθμό στο χώρο των κειμένων.
	/// </summary>
	/// <param name="stValue">Η τιμή.</param>
	public void SetValue(string stValue)
	{
		// Δοκιμή δημιουργίας αριθμού από το κείμενο.
		double doValue = 0;
		try
		{
			// NumberStyles.Any with the current culture accepts signs, group separators, currency
			// symbols and exponents. On any failure, including a null string, the value becomes 0.
			// UnfittingValue is raised and SetValue(0) still runs, which can raise the change
			// events.
			doValue = double.Parse(stValue, NumberStyles.Any);
		}
		catch
		{
			// Μηδενισμός της τιμής του αριθμού.
			doValue = 0;

			// Εναύση του συμβάντος της ακατάλληλης τιμής.
			OnUnfittingValue();
		}

		// Καθορισμός της τιμής του αριθμού.
		SetValue(doValue);
	}

	/// <summary>
	/// Καθορίζει την τιμή του διαχειριζόμενου αριθμού.
	/// </summary>
	/// <param name="obValue">Η τιμή.</param>
	public void SetValue(Object obValue)
	{
		// Δοκιμή δημιουργίας αριθμού από το αντικείμενο.
		double doValue = 0;
		try
		{
			doValue = Convert.ToDouble(obValue);
		}
		catch
		{
			// Μηδενισμός της τιμής του αριθμού.
			doValue = 0;

			// Εναύση του συμβάντος της ακατάλληλης τιμής.
			OnUnfittingValue();
		}

		// Καθορισμός της τιμής του διαχειριζόμενου αριθμού.
		SetValue(doValue);
	}

	/// <summary>
	/// Επιστρέφει την τιμή του διαχειριζόμενου αριθμού.
	/// </summary>
	public double Value
	{
		get
		{
			// Δημιουργία εξαίρεσης όταν η διαχειριζόμενη τιμή είναι Null.
			if (IsNull())
			{
				// Reading Value while null throws. GetValue reads Value, so it throws in the same
				// case.
				throw new System.Data.StrongTypingException("Δεν μπορεί να επιστραφεί η διαχειριζόμενη τιμή της κλάσης γιατί είναι 'Null'.", new InvalidCastException());
			}
			return rdoValue;
		}
	}

	/// <summary>
	/// Επιστρέφει την τιμή του διαχειριζόμενου αριθμού.
	/// </summary>
	/// <returns>Η τιμή του διαχειριζόμενου αριθμού.</returns>
	public Object GetValue()
	{
		return this.Value;
	}

	/// <summary>
	/// Επιστρέφει ή ορίζει την μορφή του μορφοποιημένου αριθμού.
	/// </summary>
	public string Format
	{
		get
		{
			return rstFormat;
		}
		set
		{
			// Εάν είναι διαφορετική η τιμή από την επιλεγμένη τότε...
			if (rstFormat != value)
			{
				// Ορισμός της τιμής.
				rstFormat = value;

				// Εναύση της συμβάντος του στιγμιοτύπου της κλάσης που καθορίζει την αλλαγή της μορφής του αριθμού.
				OnFormatChanged();
			}
		}
	}

	/// <summary>
	/// Επιστρέφει ή ορίζει το κείμενο που εμφανίζεται όταν δεν ανατίθεται τιμή στην κλάσης.
	/// </summary>
	public string NullText
	{
		get
		{
			return rstNullText;
		}
		set
		{
			// Εάν είναι διαφορετικές οι τιμές τότε...
			if (rstNullText != value)
			{
				// Καθορισμός της τιμής του ιδιοτήτη.
				rstNullText = value;

				// Εναύση της συμβάντος του στιγμιοτύπου της κλάσης που καθορίζει την αλλαγή του κειμένου Null.
				OnNullTextChanged();

				// Εναύση της συμβάντος του στιγμιοτύπου της κλάσης που καθορίζει την αλλαγή της μορφής του αριθμού.
				OnFormatChanged();
			}
		}
	}

	/// <summary>
	/// Επιστρέφει ή ορίζει εάν είναι αποδεκτή η τιμή Null.
	/// </summary>
	public bool AllowNull
	{
		get
		{
			return rboAllowNull;
		}
		set
		{
			// Εάν είναι διαφορετικές οι τιμές τότε...
			if (rboAllowNull != value)
			{
				// Καθορισμός της τιμής του ιδιοτήτη.
				rboAllowNull = value;

				// Εναύση της συμβάντος του στιγμιοτύπου της κλάσης που καθορίζει την αλλαγή της παραμέτρου της αποδοχής της τιμής Null.
				OnAllowNullChanged();

				// rboIsNull is cleared before SetValue(0). The stored value is already 0 after
				// SetNull, so SetValue then sees no change and raises nothing. The explicit call
				// below is what reports the change.
				if (!rboAllowNull && rboIsNull)
				{
					// Καθαρισμός της ιδιότητας.
					rboIsNull = false;

					// Εκχώριση της προεπιλεγμένης τιμής.
					SetValue(0);
					OnAfterChangeValue();
				}
			}
		}
	}

	/// <summary>
	/// Επιστρέφει εάν η διαχειριζόμενη τιμή είναι Null.
	/// </summary>
	/// <returns>Αληθής εάν τίθεται εσωτερικά η μεταβλητή στην αντίστοιχη τιμή.</returns>
	public bool IsNull()
	{
		return rboIsNull;
	}

	/// <summary>
	/// Ορίζει την τιμή Null στην κλάση.
	/// </summary>
	public void SetNull()
	{
		if (!rboAllowNull)
		{
			// When nulls are not allowed, SetNull changes nothing and only raises UnfittingValue.
			OnUnfittingValue();
			return;
		}

		// Εάν δεν είναι τίθεται εσωτερικά η μεταβλητή στην τιμή Null τότε...
		if (!rboIsNull)
		{
			// Δημιουργία στιγμιοτύπου της κλάσης συμβάντων που ανακοινώνει την αλλαγή της τιμής του μορφοποιημένου αριθμού.
			CancelValueEventArgs oCancelValueEventArgs = new CancelValueEventArgs(rdoValue, null, false);

			// Εναύση της συμβάντος του στιγμιοτύπου της κλάσης που ανακοινώνει την αλλαγή της τιμής του μορφοποιημένου αριθμού
			// όταν πραγματοποιηθεί αυτό.
			OnBeforeChangeValue(oCancelValueEventArgs);

			// Έλεγχος της επιλογής κατά την πραγματοποίηση του συμβάντος.
			if (oCancelValueEventArgs.Cancel)
			{
				// Επιστροφή (η απόφαση του προγραμματιστή).
				return;
			}
			else
			{
				// Άμεσος ορισμός της τιμής Null στην κλάση.
				rboIsNull = true;
				// The number is reset to 0 while null, so a later SetValue compares against 0.
				rdoValue = 0;

				// Εναύση της συμβάντος του στιγμιοτύπου της κλάσης που ανακοινώνει την αλλαγή της τιμής του μορφοποιημένου αριθμού.
				OnAfterChangeValue();
			}
		}
	}

	/// <summary>
	/// Επιστρέφει εάν είναι η διαχειριζόμενη τιμή κενή (μηδέν).
	/// </summary>
	/// <returns>Εάν είναι η διαχειριζόμενη τιμή κενή (μηδέν).</returns>
	public bool IsEmpty()
	{
		bool boIsEmpty = false;
		// A null field is never empty. Only a non-null value of 0 counts as empty.
		if (!IsNull() && rdoValue == 0)
		{
			boIsEmpty = true;
		}
		return boIsEmpty;
	}

	/// <summary>
	/// Επιστρέφει την τιμή του διαχειριζόμενου αριθμού ως κείμενο με βάση τη μορφοποίησή της.
	/// </summary>
	/// <returns>Η τιμή του διαχειριζόμενου αριθμού ως κείμενο.</returns>
	public override string ToString()
	{
		string stValue;

		// Απόδοση της τιμής Null στο κείμενο εάν η διαχειριζόμενη τιμή είναι Null, αλλιώς μετατρέπεται η αριθμητική της τιμή
		// ως κείμενο και εν συνεχεία απόδοση αυτής στο εξαγόμενο κείμενο.
		if (IsNull())
		{
			stValue = rstNullText;
		}
		else
		{
			// Μετατροπή του αριθμού ως κείμενο.
			stValue = rdoValue.ToString(this.Format);

			// Εύρεση και καθορισμός διαφορετικού μέσου αριθμού δεκαδικών ψηφίων εάν αυτό είναι επιλεγμένο.
			if (LenOfDecimalDigits != CultureInfo.CurrentCulture.NumberFormat.NumberDecimalDigits)
			{
				// Εύρεση και ανάκληση των παραμέτρων του πολιτισμού του Η/Υ.
				CultureInfo oCultureInfo = new CultureInfo(CultureInfo.CurrentCulture.LCID, true);

				// Ορισμός του μέσου ψηφίων του αριθμού.
				oCultureInfo.NumberFormat.NumberDecimalDigits = LenOfDecimalDigits;
				// The currency count is set as well, so a "C" format follows the same decimal
				// count.
				oCultureInfo.NumberFormat.CurrencyDecimalDigits = LenOfDecimalDigits;
				stValue = rdoValue.ToString(this.Format, oCultureInfo);
			}
		}

		// Επιστροφή της τιμής.
		return stValue;
	}

	/// <summary>
	/// Επιστρέφει τον αριθμό ως κείμενο για εντολές της γλώσσας SQL, συμπεριλαμανομένης και της δυνατότητας διαμόρφωσής του
	/// για εντολές αναζήτησης με τον τελεστή LIKE.
	/// </summary>
	/// <param name="enuProviderType">Η πηγή των δεδομένων.</param>
	/// <param name="boForLikeOp">Εάν ορίζεται αληθής, επιστρέφεται μορφοποιημένο κείμενο για τον τελεστή LIKE της εντολής SQL.</param>
	/// <returns>Ο αριθμός ως κείμενο για εντολές της γλώσσας SQL.</returns>
	public string ToSqlString(ProviderType enuProviderType, bool boForLikeOp)
	{
		// Εάν η τιμή δεν έχει εκχωρηθεί τότε...
		if (IsNull())
		{
			// A null field yields the IS NULL text, whatever boForLikeOp says.
			return ToSqlNullString(enuProviderType);
		}

		// Επιστροφή της τιμής του αριθμού ως κείμενο για εντολές της γλώσσας SQL.
		return ToSqlString(rdoValue, enuProviderType, boForLikeOp);
	}

	/// <summary>
	/// Επιστρέφει τον τύπο της τιμής του διαχειριζόμενου αριθμού.
	/// </summary>
	/// <returns>Ο τύπος της τιμής.</returns>
	public TypeCode GetValueTypeCode()
	{
		// This always returns Double, even when the field is null.
		return rdoValue.GetTypeCode();
	}

	/// <summary>
	/// Συμβάν που ενεργοποιείται, όταν ο αριθμός δεν μπορεί να ανατεθεί στο χώρο του μορφοποιημένου αριθμού.
	/// </summary>
	public event EventHandler UnfittingValue;

	/// <summary>
	/// Ενεργοποιεί το συμβάν που ενεργοποιείται, όταν ο αριθμός δεν μπορεί να ανατεθεί στο χώρο του μορφοποιημένου αριθμού.
	/// </summary>
	protected virtual void OnUnfittingValue()
	{
		// Εάν είναι καθορισμένο το συμβάν τότε...
		if (UnfittingValue != null)
		{
			// Ενεργοποίηση του συμβάντος του.
			UnfittingValue(this, EventArgs.Empty);
		}
	}

	/// <summary>
	/// Συμβάν που ενεργοποιείται πριν από την αλλαγή της τιμής του αντικειμένου.
	/// </summary>
	public event CancelValueEventHandler BeforeChangeValue;

	/// <summary>
	/// Ενεργοποιεί το συμβάν που ενεργοποιείται πριν από την αλλαγή της τιμής του αντικειμένου.
	/// </summary>
	/// <param name="oCancelValueEventArgs">Το στιγμιότυπο της κλάσης συμβάντων της κλάσης που επιστρέφει την τιμή στο συμβάν που
	/// εκπέμπεται.</param>
	protected virtual void OnBeforeChangeValue(CancelValueEventArgs oCancelValueEventArgs)
	{
		// Εάν είναι καθορισμένο το συμβάν τότε...
		if (BeforeChangeValue != null)
		{
			// Ενεργοποίηση του συμβάντος του.
			BeforeChangeValue(this, oCancelValueEventArgs);
		}
	}

	/// <summary>
	/// Συμβάν που ενεργοποιείται μετά την ολοκλήρωση της αλλαγής της τιμής του αντικειμένου.
	/// </summary>
	public event EventHandler AfterChangeValue;

	/// <summary>
	/// Ενεργοποιεί το συμβάν που ενεργοποιείται μετά την ολοκλήρωση της αλλαγής της τιμής του αντικειμένου.
	/// </summary>
	protected virtual void OnAfterChangeValue()
	{
		// Εάν είναι καθορισμένο το συμβάν τότε...
		if (AfterChangeValue != null)
		{
			// Ενεργοποίηση του συμβάντος του.
			AfterChangeValue(this, EventArgs.Empty);
		}
	}

	/// <summary>
	/// Συμβάν που ενεργοποιείται για την αλλαγή του μέσου ψηφίων του μορφοποιημένου αριθμού
	/// </summary>
	public event EventHandler LenDigitsChanged;

	/// <summary>
	/// Ενεργοποιεί το συμβάν που ενεργοποιείται για την αλλαγή του μέσου ψηφίων του διαχειριζόμενου αριθμού
	/// </summary>
	protected virtual void OnLenDigitsChanged()
	{
		// Εάν είναι καθορισμένο το συμβάν τότε...
		if (LenDigitsChanged != null)
		{
			// Ενεργοποίηση του συμβάντος του.
			LenDigitsChanged(this, EventArgs.Empty);
		}
	}

	/// <summary>
	/// Συμβάν που ενεργοποιείται για την αλλαγή του μέσου δεκαδικών ψηφίων του μορφοποιημένου αριθμού.
	/// </summary>
	public event EventHandler DecimalDigitsChanged;

	/// <summary>
	/// Ενεργοποιεί το συμβάν που ενεργοποιείται για την αλλαγή του μέσου δεκαδικών ψηφίων του μορφοποιημένου αριθμού.
	/// </summary>
	protected virtual void OnDecimalDigitsChanged()
	{
		// Εάν είναι καθορισμένο το συμβάν τότε...
		if (DecimalDigitsChanged != null)
		{
			// Ενεργοποίηση του συμβάντος του.
			DecimalDigitsChanged(this, EventArgs.Empty);
		}
	}

	/// <summary>
	/// Συμβάν που ενεργοποιείται για την αλλαγή της μορφής του μορφοποιημένου αριθμού.
	/// </summary>
	public event EventHandler FormatChanged;

	/// <summary>
	/// Ενεργοποιεί το συμβάν που ενεργοποιείται για την αλλαγή της μορφής του αριθμού.
	/// </summary>
	protected virtual void OnFormatChanged()
	{
		// Εάν είναι καθορισμένο το συμβάν τότε...
		if (FormatChanged != null)
		{
			// Ενεργοποίηση του συμβάντος του.
			FormatChanged(this, EventArgs.Empty);
		}
	}

	/// <summary>
	/// Συμβάν που ενεργοποιείται για την αλλαγή του κειμένου NullText.
	/// </summary>
	public event EventHandler NullTextChanged;

	/// <summary>
	/// Ενεργοποιεί το συμβάν που ενεργοποιείται για την αλλαγή του κειμένου NullText.
	/// </summary>
	protected virtual void OnNullTextChanged()
	{
		// Εάν είναι καθορισμένο το συμβάν τότε...
		if (NullTextChanged != null)
		{
			// Ενεργοποίηση του συμβάντος του.
			NullTextChanged(this, EventArgs.Empty);
		}
	}

	/// <summary>
	/// Συμβάν που ενεργοποιείται για την αλλαγή τιμής της ιδιότητας AllowNull.
	/// </summary>
	public event EventHandler AllowNullChanged;

	/// <summary>
	/// Ενεργοποιεί το συμβάν που ενεργοποιείται για την αλλαγή τιμής της ιδιότητας AllowNull.
	/// </summary>
	protected virtual void OnAllowNullChanged()
	{
		// Εάν είναι καθορισμένο το συμβάν τότε...
		if (AllowNullChanged != null)
		{
			// Ενεργοποίηση του συμβάντος του.
			AllowNullChanged(this, EventArgs.Empty);
		}
	}
}
}
