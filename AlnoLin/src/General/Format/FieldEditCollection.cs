using System;
using System.Collections.Specialized;
using System.Windows.Forms;
using System.Drawing;
using System.Data;
using System.Data.SqlTypes;
using AlnoLin;
using AlnoLin.Data;
using AlnoLin.Collections;

namespace AlnoLin.General.Format
{
	public class FieldEditCollection : NameObjectCollectionBase
	{
		// Στις παρακάτω ιδιότητες και μεθόδους δίνεται η δυνατότητα να είμαστε σίγουροι ότι 
		// όσα στοιχεία εισαχθούν στην συλλογή δεν περιέχουν 'null' και όντως είναι κλάσεις FieldEdit

		// Απόφαση για να εισαχθούν ή όχι στην συλλογή στοιχεία με τα ίδια 'TextBox':
		private bool boDistinctTextBox;


		/// <summary>
		/// Sets whether the same TextBox may be added under two keys; the parameterless constructor
		/// passes true.
		/// </summary>
		public FieldEditCollection(Boolean bDistinctTextBox)
		{
			this.DistinctTextBox = bDistinctTextBox;
		}


		/// <summary> 
		/// Κενός δημιουργός της κλάσης χωρίς παραμέτρους.
		/// </summary>
		public FieldEditCollection() : this(true)
		{

		}


		// Ιδιότητες:
		/// <summary>
		/// Λαμβάνει ή ορίζει τιμή που δηλώνει εάν μέσα στην συλλογή δεν πρέπει να υπάρξει
		/// δεύτερο πλαίσιο κειμένου ταυτόσημο με πλαίσιο κειμένου που έχει ήδη
		/// ανασυρθεί από την συλλογή.
		/// </summary>
		public Boolean DistinctTextBox
		{
			get
			{
				return boDistinctTextBox;
			}
			set
			{
				boDistinctTextBox = value;
			}
		}


		// Φανερές μέθοδοι:
		/// <summary>
		/// Εισαγωγή στοιχείου.
		/// </summary>
        /// <param name=<![CDATA[pstKey]]>>
        /// Κλειδί για το επόμενο στοιχείο προς εισαγωγή (από χρήστη).
        /// </param>
        /// <param name=<![CDATA[poFieldEdit]]>>
        /// Το επόμενο στοιχείο προς εισαγωγή.
        /// </param>
		public virtual void Add(string pstKey, FieldEdit poFieldEdit)
		{
			// The order is: the Changing event, then validation in AddCore, then storage, then the
			// Changed event. A handler on CollectionChanging therefore sees the item even when
			// AddCore then throws and nothing is stored; CollectionChanged fires only after a
			// successful add.
			this.OnInsert(poFieldEdit);
			this.AddCore(pstKey, poFieldEdit);
			base.BaseAdd(pstKey, poFieldEdit);
			this.OnInsertComplete(poFieldEdit);
		}
		/// <summary>
		/// Δημιουργία και εισαγωγή του στοιχείου με δηλωμένες παραμέτρους και 
		/// ως κλειδιού του στοιχείου στην συλλογή το όνομα του πλαισίου κειμένου.
		/// </summary>
        /// <param name=<![CDATA[pstKey]]>>
        /// Κλειδί για το επόμενο πλαίσιο κειμένου προς εισαγωγή.
        /// </param>
        /// <param name=<![CDATA[poTextBox]]>>
        /// Δείχνει τον έλεγχο για τον οποίο πραγματοποιείται το επόμενο στοιχείο προς εισαγωγή.
        /// </param>
        /// <param name=<![CDATA[poDataColumn]]>>
        /// Αντίστοιχο της παρούσσας FieldEdit αφαιρετικό πεδίο κλάσης της 
        /// βάσης δεδομένων.
        /// </param>
        /// <remarks>
        /// Επίσης ορίζονται ως παράμετροι του κλαδώματος:
        ///		LengthOfDigits, DecimallengthOfDigits, AllowNull, Format, Action, Definition
        ///		και εξάγουν από την παράμετρο poDataColumn την τιμή:
        ///		ColumnName.
        ///		
        ///	Ο τύπος του επιστρεφόμενου κλαδώματος είναι FieldEditCollection
        /// </remarks>
		public virtual FieldEdit Add(string pstKey, TextBox poTextBox, DataColumn poDataColumn)
		{
			FieldEdit oFieldEdit = new FieldEdit(poTextBox, poDataColumn);
			this.Add(pstKey, oFieldEdit);
			return oFieldEdit;
		}


		/// <summary>
		/// Δημιουργία και εισαγωγή του στοιχείου με δηλωμένες παραμέτρους και 
		/// ως κλειδιού του στοιχείου στην συλλογή το όνομα του πλαισίου κειμένου.
		/// </summary>
        /// <param name=<![CDATA[pstKey]]>>
        /// Κλειδί για το επόμενο πλαίσιο κειμένου προς εισαγωγή.
        /// </param>
        /// <param name=<![CDATA[poTextBox]]>>
        /// Δείχνει τον έλεγχο για τον οποίο πραγματοποιείται το επόμενο στοιχείο προς εισαγωγή.
        /// </param>
        /// <param name=<![CDATA[penuTypeCode]]>>
        /// Δείχνει τον τύπο του κλαδώματος.
        /// </param>
        /// <remarks>
        /// Επίσης ορίζονται ότι ισχύουν οι ίδιες παράμετροι όπως και αυτές που ορίζονται
        ///	από την δημιουργό της κλάσης με παράμετρο 'TypeCode'.
        ///	Ο τύπος του επιστρεφόμενου κλαδώματος είναι FieldEditCollection
        /// </remarks>
		public virtual FieldEdit Add(string pstKey, TextBox poTextBox, TypeCode penuTypeCode)
		{
			FieldEdit oFieldEdit = new FieldEdit(poTextBox, penuTypeCode);
			this.Add(pstKey, oFieldEdit);
			return oFieldEdit;
		}


		/// <summary>
		/// Δημιουργία και εισαγωγή του στοιχείου με δηλωμένες παραμέτρους και 
		/// ως κλειδιού του στοιχείου στην συλλογή το όνομα του πλαισίου κειμένου.
		/// </summary>
        /// <param name=<![CDATA[pstKey]]>>
        /// Κλειδί για το επόμενο πλαίσιο κειμένου προς εισαγωγή.
        /// </param>
        /// <param name=<![CDATA[poTextBox]]>>
        /// Δείχνει τον έλεγχο για τον οποίο πραγματοποιείται το επόμενο στοιχείο προς εισαγωγή.
        /// </param>
        /// <param name=<![CDATA[poType]]>>
        /// Δείχνει τον τύπο του κλαδώματος π.χ. typeof(System.Int32)
        /// </param>
        /// <remarks>
        /// Επίσης ορίζονται ότι ισχύουν οι ίδιες παράμετροι όπως και αυτές που ορίζονται
        ///	από την δημιουργό της κλάσης με παράμετρο 'Type'.
        ///	Ο τύπος του επιστρεφόμενου κλαδώματος είναι FieldEditCollection
        /// </remarks>
		public virtual FieldEdit Add(string pstKey, TextBox poTextBox, Type poType)
		{
			FieldEdit oFieldEdit = new FieldEdit(poTextBox, poType);
			this.Add(pstKey, oFieldEdit);
			return oFieldEdit;
		}


		/// <summary>
		/// Εισαγωγή στοιχείου στην συλλογή.
		/// </summary>
        /// <param name=<![CDATA[oFieldEdit]]>>
        /// Το επόμενο στοιχείο προς εισαγωγή. Κλειδί του πλαισίου κειμένου θεωρείται το όνομα
		///	του πλαισίου κειμένου.
        /// </param>
		public virtual void Add(FieldEdit oFieldEdit)
		{
			// The editor's Name is used as the key, so it must be non-empty and unique.
			this.Add(oFieldEdit.Name, oFieldEdit);
		}


		/// <summary>
		/// Δημιουργία και εισαγωγή του στοιχείου με δηλωμένες παραμέτρους και 
		/// ως κλειδιού του στοιχείου στην συλλογή το όνομα του πλαισίου κειμένου.
		/// </summary>
        /// <param name=<![CDATA[poTextBox]]>>
        /// Δείχνει τον έλεγχο για τον οποίο πραγματοποιείται το επόμενο στοιχείο προς εισαγωγή.
        /// </param>
        /// <param name=<![CDATA[poDataColumn]]>>
        /// Αντίστοιχο της παρούσσας FieldEdit αφαιρετικό πεδίο κλάσης της 
        /// βάσης δεδομένων.
        /// </param>
        /// <remarks>
        /// Επίσης ορίζονται ως παράμετροι του κλαδώματος:
        ///		LengthOfDigits, DecimallengthOfDigits, AllowNull, Format, Action, Definition
        ///		και εξάγουν από την παράμετρο poDataColumn την τιμή:
        ///		ColumnName.
        ///		
        ///	Ο τύπος του επιστρεφόμενου κλαδώματος είναι FieldEditCollection
        /// </remarks>
		public virtual FieldEdit Add(TextBox poTextBox, DataColumn poDataColumn)
		{
			FieldEdit oFieldEdit = new FieldEdit(poTextBox, poDataColumn);
			this.Add(oFieldEdit.Name, oFieldEdit);
			return oFieldEdit;
		}


		/// <summary>
		/// Δημιουργία και εισαγωγή του στοιχείου με δηλωμένες παραμέτρους και 
		/// ως κλειδιού του στοιχείου στην συλλογή το όνομα του πλαισίου κειμένου.
		/// </summary>
        /// <param name=<![CDATA[poTextBox]]>>
        /// Δείχνει τον έλεγχο για τον οποίο πραγματοποιείται το επόμενο στοιχείο προς εισαγωγή.
        /// </param>
        /// <param name=<![CDATA[penuTypeCode]]>>
        /// Δείχνει τον τύπο του κλαδώματος.
        /// </param>
        /// <remarks>
        /// Επίσης ορίζονται ότι ισχύουν οι ίδιες παράμετροι όπως και αυτές που ορίζονται
        ///	από την δημιουργό της κλάσης με παράμετρο 'TypeCode'.
        ///	Ο τύπος του επιστρεφόμενου κλαδώματος είναι FieldEditCollection
        /// </remarks>
		public virtual FieldEdit Add(TextBox poTextBox, TypeCode penuTypeCode)
		{
			FieldEdit oFieldEdit = new FieldEdit(poTextBox, penuTypeCode);
			this.Add(oFieldEdit.Name, oFieldEdit);
			return oFieldEdit;
		}


		/// <summary>
		/// Δημιουργία και εισαγωγή του στοιχείου με δηλωμένες παραμέτρους και 
		/// ως κλειδιού του στοιχείου στην συλλογή το όνομα του πλαισίου κειμένου.
		/// </summary>
        /// <param name=<![CDATA[poTextBox]]>>
        /// Δείχνει τον έλεγχο για τον οποίο πραγματοποιείται το επόμενο στοιχείο προς εισαγωγή.
        /// </param>
        /// <param name=<![CDATA[poType]]>>
        /// Δείχνει τον τύπο του κλαδώματος π.χ. typeof(System.Int32)
        /// </param>
        /// <remarks>
        /// Επίσης ορίζονται ότι ισχύουν οι ίδιες παράμετροι όπως και αυτές που ορίζονται
        ///	από την δημιουργό της κλάσης με παράμετρο 'Type'.
        ///	Ο τύπος του επιστρεφόμενου κλαδώματος είναι FieldEditCollection
        /// </remarks>
		public virtual FieldEdit Add(TextBox poTextBox, Type poType)
		{
			FieldEdit oFieldEdit = new FieldEdit(poTextBox, poType);
			this.Add(oFieldEdit.Name, oFieldEdit);
			return oFieldEdit;
		}


		/// <summary>
		/// Εισαγωγή στοιχείων στην συλλογή (από δισδιάστατη συστοιχία)
		/// </summary>
        /// <param name="pstaKeys">
        /// Δείχνει τις τιμές κλειδιών προς εισαγωγή.
        /// </param>
        /// <param name="poaFieldEdits">
        /// Δείχνει τα στοιχεία προς εισαγωγή.
        /// </param>
		public void AddRange(string[] pstaKeys, FieldEdit[] poaFieldEdits)
		{
			// Keys and editors are paired by position. A shorter editor array throws partway
			// through, leaving the earlier pairs already added; extra editors are ignored.
			for (int i = 0; i < pstaKeys.Length; i++)
			{
				this.Add(pstaKeys[i], poaFieldEdits[i]);
			}
		}


		/// <summary>
		/// Εισαγωγή στοιχείων στην συλλογή (από δισδιάστατη συστοιχία)
		/// </summary>
        /// <param name="poaFieldEdits">
        /// Δείχνει τα στοιχεία προς εισαγωγή (το όνομα κάθε πλαισίου κειμένου θα είναι το ζητούμενο κλειδί).
        /// </param>
		public void AddRange(FieldEdit[] poaFieldEdits)
		{
			for (int i = 0; i < poaFieldEdits.Length; i++)
			{
				this.Add(poaFieldEdits[i]);
			}
		}


		/// <summary>
		/// Καθαρισμός της συλλογής.
		/// </summary>
		public void Clear()
		{
			// Clear raises the Changing and Changed events with the Clear action and a null item.
			this.OnClear();
			base.BaseClear();
			this.OnClearComplete();
		}


		/// <summary>
		/// Προσκόμιση ενός στοιχείου FieldEdit από την συλλογή αναζητώντας την τιμή του κλειδιού του.
		/// </summary>
        /// <param name="pstKey">
        /// Κλειδί του στοιχείου προς ανάκτηση.
        /// </param>
		public virtual FieldEdit this[string pstKey]
		{
			get
			{
				return (FieldEdit) this.BaseGet(pstKey);
			}
		}


		/// <summary>
		/// Προσκόμιση ενός στοιχείου FieldEdit από την συλλογή αναζητώντας την θέση του στην συλλογή.
		/// </summary>
        /// <param name="pinIndex">
        /// Θέση του στοιχείου στην συλλογή.
        /// </param>
		public virtual FieldEdit this[int pinIndex]
		{
			get
			{
				// Any failure from BaseGet by position, not only a bad index, is reported as
				// IndexOutOfRangeException.
				try
				{
					return (FieldEdit) this.BaseGet(pinIndex);
				}
				catch
				{
					throw new IndexOutOfRangeException(string.Format("Ο δείκτης {0} είναι έξω από τα όρια της συλλογής 'FieldEditCollection'.", pinIndex));
				}
			}
		}


		/// <summary>
		/// Προσκόμιση ενός στοιχείου FieldEdit από την συλλογή αναζητώντας την πρώτη εμφάνισή του
		/// μέσα στην συλλογή σύμφωνα με το πλαίσιο κειμένου που δόθηκε ως παράμετρος.
		/// </summary>
        /// <param name="poTextBox">
        /// Δείκτης στον έλεγχο για τον οποίο αναζητείται η FieldEdit στην συλλογή.
        /// </param>
		public virtual FieldEdit this[TextBox poTextBox]
		{
			get
			{
				FieldEdit oFieldEditFound = null;

				for(int i=0; i < this.Count; i++)
				{
					// The first editor whose TextBox equals the argument is returned, or null when
					// none does. AddCore relies on this null to detect duplicates.
					if (this[i].TextBox.Equals(poTextBox))
					{
						oFieldEditFound = this[i];
						break;
					}
				}

				return oFieldEditFound;
			}
		}


		/// <summary>
		/// Προσκόμιση των κλειδιών του NameObjectCollectionBase σε συστοιχία.
		/// </summary>
		public String[] GetAllKeys()
		{
			return this.BaseGetAllKeys();
		}


		/// <summary>
		/// Προσκόμιση της συστοιχίας των στοιχείων στις θέσεις του NameObjectCollectionBase.
		/// </summary>
		public FieldEdit[] GetAllFieldEditValues()
        {
			return (FieldEdit[])this.BaseGetAllValues(typeof(FieldEdit));
		}


		/// <summary>
		/// Προσκόμιση του κλειδιού του στοιχείου που υπάρχει στο NameObjectCollectionBase στην 
		/// δηλωμένη θέση index.
		/// </summary>
        /// <param name="pinIndex">
        /// Δείκτης της θέσης του στοιχείου που ζητάμε το κλειδί στο NameObjectCollectionBase.
        /// </param>
		/// <returns>
		/// Το ζητούμενο κλειδί του στοιχείου στην θέση index.
		/// </returns>
		public string GetKey(int pinIndex)
		{
			string stKey = String.Empty;

			// Errors from BaseGetKey are turned into IndexOutOfRangeException with the index in
			// the message.
			try
			{
				stKey = this.BaseGetKey(pinIndex);
			}
			catch
			{
				throw new IndexOutOfRangeException(string.Format("Ο δείκτης {0} είναι έξω από τα όρια της συλλογής 'FieldEditCollection'.", pinIndex));
			}

			return stKey;
		}


		/// <summary>
		/// Προσκόμιση του κλειδιού του στοιχείου που ορίζεται από την παράμετρο poFieldEdit.
		/// </summary>
        /// <param name="poFieldEdit">
        /// Δείκτης του στοιχείου που ζητάμε το κλειδί του στο NameObjectCollectionBase.
        /// </param>
		/// <returns>
		/// Το ζητούμενο κλειδί του ζητούμενου στοιχείου.
		/// </returns>
		/// <remarks>
		/// Εάν δεν υπάρχει στο NameObjectCollectionBase το ζητούμενο στοιχείο, τότε το κλείδωμα
		/// που επιστρέφεται έχει την τιμή "".
		/// </remarks>
		public string GetKey(FieldEdit poFieldEdit)
		{
			int inIndex = this.IndexOf(poFieldEdit);

			// An editor that is not in the collection gives an empty key instead of an exception.
			if (inIndex <= -1)
			{
				return "";
			}

			return this.GetKey(inIndex);
		}


		/// <summary>
		/// Προσκόμιση του δείκτη του στοιχείου που ορίζεται από την παράμετρο poFieldEdit.
		/// </summary>
        /// <param name=<![CDATA[poFieldEdit]]>>
        /// Δείκτης του στοιχείου που ζητάμε το δείκτη του στο NameObjectCollectionBase.
        /// </param>
		/// <returns>
		/// Έαν η FieldEdit που του αντιστοιχεί TextBox υπάρχει στην συλλογή, τότε επιστροφή
		/// της τιμής του δείκτη στο NameObjectCollectionBase. Εάν δεν βρεθεί επιστρέφεται αρνητική τιμή.
		/// </returns>
		public virtual int IndexOf(FieldEdit poFieldEdit)
		{
			int inIndex = -1;

			for (int i = 0; i < this.Count; i++)
			{
				// This compares with FieldEdit.Equals, so the result depends on how FieldEdit
				// defines equality.
				if (poFieldEdit.Equals(this[i]))
				{
					inIndex = i;
					break;
				}
			}

			return inIndex;
		}
		/// <summary>
		/// Προσκόμιση του δείκτη του στοιχείου που ορίζεται από την παράμετρο pstKey.
		/// </summary>
        /// <param name=<![CDATA[poKey]]>>
        /// Δείκτης του στοιχείου που ζητάμε το δείκτη του στο NameObjectCollectionBase από το 
		/// κλειδί του.
        /// </param>
        /// <returns>
        /// Έαν η FieldEdit που του αντιστοιχεί κλειδί υπάρχει στην συλλογή, τότε επιστροφή
        /// της τιμής του δείκτη στο NameObjectCollectionBase. Εάν δεν βρεθεί επιστρέφεται αρνητική τιμή.
        /// </returns>
		public virtual int IndexOf(string pstKey)
		{
			int inIndex = -1;

			for (int i = 0; i < this.Count; i++)
			{
				// Each step calls GetKey(i), so the search is linear in Count.
				if (pstKey == this.GetKey(i))
				{
					inIndex = i;
					break;
				}
			}

			return inIndex;
		}


		/// <summary>
		/// Έλεγχος για την ύπαρξη στοιχείου στην συλλογή FieldEditCollection με δηλωμένο κλειδί στον 
		/// δημιουργό της παρούσας.
		/// </summary>
        /// <param name=<![CDATA[pstKey]]>>
        /// Δείκτης του ζητούμενου κλειδιού. 
        /// </param>
        /// <returns>
        /// Επιστροφή true όταν το ζητούμενο στοιχείο που αντιστοιχεί στο ζητούμενο κλειδί βρεθεί,
        /// και false όταν το ζητούμενο κλειδί δεν υπάρχει στην συλλογή.
        /// </returns>
		public bool Contains(string pstKey)
		{
			int inResult = this.IndexOf(pstKey);

			if (inResult <= -1)
			{
				return false;
			}

			return true;
		}


		/// <summary>
		/// Έλεγχος για την ύπαρξη στοιχείου στην συλλογή FieldEditCollection με ορισμένη τιμή στο ιδιώτειο 
		/// χαρακτηριστικό poFieldEdit του δημιουργού της παρούσας.
		/// </summary>
        /// <param name=<![CDATA[poFieldEdit]]>>
        /// Στοιχείο FieldEdit που αναζητείται ως προς την ύπαρξη στην συλλογή. 
        /// </param>
        /// <returns>
        /// Επιστροφή true όταν το ζητούμενο στοιχείο βρεθεί και false όταν το ζητούμενο κλειδί δεν 
        /// υπάρχει στην συλλογή.
        /// </returns>
		public bool Contains(FieldEdit poFieldEdit)
		{
			int inResult = this.IndexOf(poFieldEdit);

			if (inResult <= -1)
			{
				return false;
			}

			return true;
		}


		/// <summary>
		/// Διαγραφή στοιχείου από την συλλογή.
		/// </summary>
        /// <param name=<![CDATA[pinIndex]]>>
        /// Θέση του στοιχείου προς διαγραφή
        /// </param>
		public void RemoveAt(int pinIndex)
		{
			// The catch also wraps exceptions thrown by CollectionChanging or CollectionChanged
			// handlers, which are then reported as a bad index.
			try
			{
				FieldEdit oFieldEdit = this[pinIndex];

				OnRemove(oFieldEdit);
				this.BaseRemoveAt(pinIndex);
				OnRemoveComplete(oFieldEdit);
			}
			catch
			{
				throw new IndexOutOfRangeException(string.Format("Ο δείκτης {0} είναι έξω από τα όρια της συλλογής 'FieldEditCollection'.", pinIndex));
			}
		}


		/// <summary>
		/// Διαγραφή στοιχείου από την συλλογή βρίσκοντας το στοιχείο με το ζητούμενο κλειδί στο ορίσμα.
		/// </summary>
        /// <param name="pstKey">
        /// Κλειδί του στοιχείου προς ανάκτηση.
        /// </param>
		public void Remove(string pstKey)
		{
			int inIndex = this.IndexOf(pstKey);

			if (inIndex > -1)
			{
				this.RemoveAt(inIndex);
			}
		}


		/// <summary>
		/// Διαγραφή στοιχείου από την συλλογή συγκρίνοντας τα στοιχεία με το ζητούμενο FieldEdit στο ορίσμα.
		/// </summary>
        /// <param name="poFieldEdit">
        /// FieldEdit του στοιχείου προς ανάκτηση.
        /// </param>
		public void Remove(FieldEdit poFieldEdit)
		{
			int inIndex = this.IndexOf(poFieldEdit);

			if (inIndex > -1)
			{
				this.RemoveAt(inIndex);
			}
		}


		/// <summary>
		/// Μέθοδος που ορίζει την ίδια τιμή χρώματος γραμμάτων και φόντου για το Enabled TextBox
		/// και την ίδια τιμή χρώματος γραμμάτων και φόντου για το Enabled και HasFocus TextBox 
		/// σε όλα τα στοιχεία της συλλογής.
		/// </summary>
		/// <param name="enuBackColor">
		/// Χρώμα φόντου για το Enabled TextBox.
		/// </param>
		/// <param name="enuForeColor">
		/// Χρώμα γραμμάτων για το Enabled TextBox.
		/// </param>
		/// <param name="enuBackColorFocus">
		/// Χρώμα φόντου για το Enabled και HasFocus TextBox.
		/// </param>
		/// <param name="enuForeColorFocus">
		/// Χρώμα γραμμάτων για το Enabled και HasFocus TextBox.
		/// </param>
		public void Colors(System.Drawing.Color enuBackColor, System.Drawing.Color enuForeColor, System.Drawing.Color enuBackColorFocus, System.Drawing.Color enuForeColorFocus)
		{
			for (int i = 0; i < this.Count; i++)
			{
				FieldEdit oItem = this[i];
				// Normal colours are set directly on the TextBox; the focus colours are stored on
				// the editor.
				oItem.TextBox.BackColor = enuBackColor;
				oItem.TextBox.ForeColor = enuForeColor;
				oItem.BackColorFocus = enuBackColorFocus;
				oItem.ForeColorFocus = enuForeColorFocus;
			}
		}


		/// <summary>
		/// Μέθοδος που ορίζει την ίδια τιμή χρώματος φόντου του Enabled TextBox πεδίου της συλλογής
		/// σε όλα τα στοιχεία της.
		/// </summary>
        /// <param name="enuNewColorToAllItems">
        /// Χρώμα το οποίο θα αποδοθεί στο Enabled Textbox.
        /// </param>
		public void BackColor(Color enuNewColorToAllItems)
		{
			for (int i = 0 ; i < this.Count; i ++)
			{
				this[i].TextBox.BackColor = enuNewColorToAllItems;
			}
		}


		/// <summary>
		/// Μέθοδος που ορίζει την ίδια τιμή χρώματος φόντου του Enabled TextBox με focus πεδίου της 
		/// συλλογής σε όλα τα στοιχεία της.
		/// </summary>
        /// <param name="enuNewColorToAllItems">
        /// Χρώμα το οποίο θα αποδοθεί στο Enabled και HasFocus Textbox.
        /// </param>
		public void BackColorFocus(Color enuNewColorToAllItems)
		{
			for (int i = 0; i < this.Count; i++)
			{
				this[i].BackColorFocus = enuNewColorToAllItems;
			}
		}


		/// <summary>
		/// Μέθοδος που ορίζει την ίδια τιμή χρώματος γραμμάτων του Enabled TextBox πεδίου της συλλογής
		/// σε όλα τα στοιχεία της.
		/// </summary>
        /// <param name="enuNewColorToAllItems">
        /// Χρώμα το οποίο θα αποδοθεί στο Enabled Textbox.
        /// </param>
		public void ForeColor(Color enuNewColorToAllItems)
		{
			for (int i = 0 ; i < this.Count; i ++)
			{
				this[i].TextBox.ForeColor = enuNewColorToAllItems;
			}
		}


		/// <summary>
		/// Μέθοδος που ορίζει την ίδια τιμή χρώματος γραμμάτων του Enabled TextBox με focus πεδίου της 
		/// συλλογής σε όλα τα στοιχεία της.
		/// </summary>
        /// <param name="enuNewColorToAllItems">
        /// Χρώμα το οποίο θα αποδοθεί στο Enabled και HasFocus Textbox.
        /// </param>
		public void ForeColorFocus(Color enuNewColorToAllItems)
		{
			for (int i = 0; i < this.Count; i++)
			{
				this[i].ForeColorFocus = enuNewColorToAllItems;
			}
		}


		/// <summary>
		/// Μέθοδος που ορίζει τιμές στις ιδιότητες:
		///		LengthOfDigits, LenOfDecimalDigits, AllowNull, format 
		/// όλων των στοιχείων της συλλογής χρησιμοποιώντας συγκεκριμένο για το κλάδωμα
		/// τύπο πεδίου.
		/// </summary>
        /// <param name="oFormatInfo">
        /// Αντικείμενο που χειρίζεται την μορφοποίηση.
        /// </param>
        /// <param name="boDisplayMess">
        /// Εάν true τότε προβάλλεται μήνυμα κατά την υπόμνηση της μορφοποίησης της κάθε 
        /// Field σύμφωνα με το αντικείμενο oFormatInfo.
        /// </param>
		public void SetFormatInfo(FormatInfo oFormatInfo, Boolean boDisplayMess)
		{
			for (int i = 0; i < this.Count; i++)
			{
				FieldEdit oItem = this[i];
				string stItemDBFieldName = oItem.DBFieldName;

				// An editor with no DBFieldName cannot be matched to a format row, so it is
				// skipped, optionally after a message.
				if (stItemDBFieldName.Length == 0)
				{
					if (boDisplayMess)
					{
						string stMessage = 
							String.Format("Η κλάση FiedlEdit που διαχειρίζεται το TextBox '{0}'\r\n" + 
							"δεν έχει καταχωρημένο ένα όνομα πεδίου.\r\nΗ ρύθμιση των πληροφοριών μορφοποίησης για την κλάση αυτή δεν\r\n" +
							"πραγματοποιήθηκε.", oItem.TextBox.Name);
						string stCaption  = "Ρύθμιση Μορφοποίησης";
						MessageBox.Show(stMessage, stCaption, MessageBoxButtons.OK, MessageBoxIcon.Asterisk);
					}
					continue;
				} 
				
				DataRow oDataRow = oFormatInfo.FindFormatInfo(stItemDBFieldName);

				// When no format row exists for the field, the editor keeps its current settings.
				if (oDataRow == null)
				{
					if (boDisplayMess)
					{
						string stMessage = 
							String.Format("Δεν βρέθηκαν πληροφορίες μορφοποίησης για το πεδίο '{0}' στον\r\n" +
							"πίνακα πληροφοριών μορφοποίησης.\r\n" +
							"Η ρύθμιση των πληροφοριών μορφοποίησης για το πεδίο αυτό δεν\r\n" +
							"πραγματοποιήθηκε.", stItemDBFieldName);
						string stCaption = "Ρύθμιση Μορφοποίησης";
						MessageBox.Show(stMessage, stCaption, MessageBoxButtons.OK, MessageBoxIcon.Asterisk);
					}
					continue;					
				}

				// These properties are assigned in this order; the ValueNotEmpty bit of Action is
				// then set or cleared from the Required value.
				oItem.LenOfDigits			= oFormatInfo.GetLenOfDigit(oDataRow);
				oItem.LenOfDecimalDigits	= oFormatInfo.GetLenOfDecimals(oDataRow);
				oItem.Format				= oFormatInfo.GetFormat(oDataRow);
				oItem.AllowNull				= oFormatInfo.GetAllowNull(oDataRow);
				// The Visible flag from the format row is applied straight to the text box.
				oItem.TextBox.Visible		= oFormatInfo.GetVisible(oDataRow);

				Boolean boValueNotEmpty	= oFormatInfo.GetRequired(oDataRow);

				if (boValueNotEmpty == true)
				{
					oItem.Action = oItem.Action | FieldEditAction.ValueNotEmpty;
				}
				else
				{
					// This clears only the ValueNotEmpty bit. Action & flag is the flag or zero,
					// and XOR with that removes it; for example, with Action = ValueNotEmpty|X the
					// result is X, and with Action = X it stays X.
					oItem.Action = oItem.Action ^ (oItem.Action & FieldEditAction.ValueNotEmpty);
				}
			}
		}


		/// <summary>
		/// Έλεγχος ως προς τον περιορισμό που πρέπει να υπάρχει στην κάθε FieldEdit,
		/// σύμφωνα με την τιμή της ιδιότητας Action, ως προς το εάν δέχεται ή όχι κενή τιμή
		/// στο κάθε πλαίσιο κειμένου.
		/// </summary>
        /// <param name="boDisplayMess">
        /// Εάν true τότε προβάλλεται μήνυμα για την ύπαρξη σφάλματος επαλήθευσης ως προς το 
        /// περιορισμό false τιμών.
        /// </param>
        /// <returns>
        /// Ο δείκτης στο FieldEditCollection του πρώτου λάθος αναζήτησης ορίου κενής τιμής,
        /// στον αντίστοιχο έλεγχο TextBox, αναζητώντας αυτό να πάψει να έχει τιμή 'null'.
        /// </returns>
		public int DisallowedEmptyValue(Boolean boDisplayMess)
		{
			int inIndexOfErrControl = -1;

			for (int i = 0; i < this.Count; i++)
			{
				FieldEdit oFieldEdit = this[i];

				// A field counts as an error only when it requires a value, is not null and is
				// empty. A null value is not reported here, so an AllowNull editor set to null
				// passes even with ValueNotEmpty set.
				if ((oFieldEdit.Action & FieldEditAction.ValueNotEmpty) > 0 && !oFieldEdit.IsNull() && oFieldEdit.IsEmpty())
				{
					inIndexOfErrControl = i;

					// Without messages the scan stops at the first offender; with messages it
					// shows one box and also stops. Either way the return is the index of the
					// first failure, or -1 when none fail.
					if (!boDisplayMess)
					{
						break;
					}

					string stMessage = oFieldEdit.DBFieldName;

					if (stMessage.Length > 0)
					{
						stMessage = string.Format("Το πεδίο '{0}' δεν πρέπει να περιέχει κενή τιμή.", stMessage);
					}
					else
					{
						stMessage = string.Format("Το πλαίσιο κειμένου '{0}' δεν πρέπει να περιέχει κενή τιμή.", oFieldEdit.Name);
					}

					MessageBox.Show(stMessage, "Έλεγχος Τιμής", MessageBoxButtons.OK, 
						MessageBoxIcon.Asterisk, MessageBoxDefaultButton.Button1);

					break;
				}
			}

			return inIndexOfErrControl;
		}


		/// <summary>
		/// Έλεγχος για εντοπισμό χωρίς σφάλμα της πρώτης FieldEdit που έχει τιμή ημερομηνίας
		/// έξω από τα όρια τιμών που αποδέχεται το περιβάλλον.
		/// </summary>
        /// <param name="boDisplayMess">
        /// Εάν true τότε προβάλλεται μήνυμα για την ύπαρξη σφάλματος στην ορθή απόδοση
        /// τιμής ημερομηνίας.
        /// </param>
        /// <param name="enuProviderType">
        /// Δείχνει τον οδηγό που συνδέει μας στην βάση δεδομένων.
        /// </param>
        /// <returns>
        /// Ο δείκτης της FieldEdit που δεν έχει ορθή ημερομηνία.
        /// </returns>
		public int IsDatesOnRange(Boolean boDisplayMess, ProviderType enuProviderType)
		{
			int inIndexErrFieldEdit = -1;

			for (int inCount = 0; inCount < this.Count; inCount++)
			{
				FieldEdit oFieldEdit = this[inCount];

				if (oFieldEdit.GetValueTypeCode() == TypeCode.DateTime && !oFieldEdit.IsNull())
				{
					// The editor's type code is DateTime and the value is not null, so the cast is
					// expected to succeed.
					DateTime dtValue = (DateTime)oFieldEdit.GetValue();

					if (!FDateTime.IsDateOnRange(dtValue, enuProviderType))
					{
						inIndexErrFieldEdit = inCount;

						if (!boDisplayMess)
						{
							break;
						}

						DateTime dtMin;	DateTime dtMax;

						// For the MsJetOleDb provider the message shows the full DateTime range;
						// any other provider shows the SqlDateTime range. This only builds the
						// text of the message: the range test itself is done by
						// FDateTime.IsDateOnRange.
						if (enuProviderType == ProviderType.MsJetOleDb)
						{
							dtMin = DateTime.MinValue;
							dtMax = DateTime.MaxValue;
						}
						else
						{
							SqlDateTime oSqlMin = SqlDateTime.MinValue;
							SqlDateTime oSqlMax = SqlDateTime.MaxValue;
							// SqlDateTime.MinValue.Value is 1753-01-01 and MaxValue.Value is
							// 9999-12-31 23:59:59.997, so the message shows those dates in the
							// short "d" format.
							dtMin = oSqlMin.Value;
							dtMax = oSqlMax.Value;
						}

						string stMessage = oFieldEdit.DBFieldName;

						if (stMessage.Length > 0)
						{
							stMessage = string.Format("Η ημερομηνία του πεδίου '{0}' πρέπει να είναι " + 
								"μεταξύ '{1}' και '{2}'.", stMessage, dtMin.ToString("d"), dtMax.ToString("d"));
						}
						else
						{
							stMessage = string.Format("Η ημερομηνία του πλαισίου κειμένου '{0}' πρέπει να είναι " + 
								"μεταξύ '{1}' και '{2}'.", oFieldEdit.Name, dtMin.ToString("d"), dtMax.ToString("d"));
						}

						MessageBox.Show(stMessage, "Έλεγχος Τιμής Ημερομηνίας", MessageBoxButtons.OK, 
							MessageBoxIcon.Asterisk, MessageBoxDefaultButton.Button1);

						break;
					}
				}
			}

			return inIndexErrFieldEdit;
		}


		/// <summary>
		/// Διαγραφή των τιμών ώρας του χρόνου από τις τιμές ημερομηνίας.
		/// </summary>
		public void ClearTimeFromDates()
		{
			for (int inCount = 0; inCount < this.Count; inCount++)
			{
				FieldEdit oFieldEdit = this[inCount];

				if (oFieldEdit.GetValueTypeCode() == TypeCode.DateTime && !oFieldEdit.IsNull())
				{
					DateTime oDateTime = (DateTime) oFieldEdit.GetValue();
					// Each non-null date is replaced by FDateTime.GetDate of itself and written
					// back through SetValue.
					oDateTime = FDateTime.GetDate(oDateTime);
					oFieldEdit.SetValue(oDateTime);
				}
			}
		}


		/// <summary>
		/// Διαγραφή των κειμένων σε όλα τα TextBox των FieldEdits της συλλογής.
		/// </summary>
        /// <param name="boSetNullsIfAllowed">
        /// Όταν η τιμή της παραμέτρου είναι true, τότε τα FieldEdits που αποδέχονται κενές
        /// τιμές, θα τεθούν σε τιμή 'null'. Όταν η τιμή της παραμέτρου είναι false τότε όλα
        /// τα TextBox θα πάρουν την τιμή "".
        /// </param>
		public void ClearValues(Boolean boSetNullsIfAllowed)
		{
			for (int inCount = 0; inCount < this.Count; inCount++)
			{
				FieldEdit oFieldEdit = this[inCount];

				// With the flag off, every editor is set to an empty string, even ones that allow
				// null.
				if (boSetNullsIfAllowed)
				{
					if (oFieldEdit.AllowNull)
					{
						oFieldEdit.SetNull();
					}
					else
					{
						oFieldEdit.SetValue("");
					}
				}
				else
				{
					oFieldEdit.SetValue("");
				}
			}
		}


		/// <summary>
		/// Ορισμός της ιδιότητας ReadOnly σε όλα τα TextBox των FieldEdits της συλλογής.
		/// </summary>
        /// <param name="pm_ValueToSet">
        /// Η τιμή που θα αποδοθεί στην ιδιότητα ReadOnly.
        /// </param>
		public void SetReadOnlyToEditControls(Boolean pm_ValueToSet)
		{
			for (int inCount = 0; inCount < this.Count; inCount++)
			{
				this[inCount].TextBox.ReadOnly = pm_ValueToSet;
			}
		}


		/// <summary>
		/// Πέρασμα των εισαγωγών της συλλογής σε ή από κάποιο DataRow
		/// </summary>
        /// <param name="pm_Row">
        /// Το DataRow από το οποίο ή στο οποίο θα μεταφερονται τα δεδομένα.
        /// </param>
        /// <param name="pm_ReadJoinFieldsOnly">
        /// Εάν true τότε διαχειρίζονται πεδία που δεν υπάρχουν στο DataTable αυτού του
        /// DataRow, τότε δεν διαχειρίζεται τιμή.
        /// </param>
        /// <param name="pm_DspMessIfNullNotΙdentically">
        /// Εάν true τότε εμφανίζονται μηνύματα εάν η κλάση FieldEdit και η αντίστοιχη
        /// DataColumn αντιμετωπίζουν κενές τιμές διαφορετικά.
        /// </param>
        /// <remarks>
        /// Η συλλογή δέχεται να ανακτήσει τιμές από ένα DataRow εάν το αντίστοιχο κόστους στοιχείο έχει
        /// δηλώσει την ιδιότητα DBFieldName ορθά.
        /// </remarks>
		public void ReadValuesFrom(DataRow pm_Row, Boolean pm_ReadJoinFieldsOnly, Boolean pm_DspMessIfNullNotΙdentically)
		{
			string stFieldName = "";

			for (int inCount = 0; inCount < this.Count; inCount++)
			{
				FieldEdit oFieldEdit = this[inCount];
				stFieldName = oFieldEdit.DBFieldName;

				// Names that are blank after Trim are skipped, so they never reach the row lookup.
				if (stFieldName.Trim().Length == 0)
				{
					continue;
				}

				// With this flag, fields whose column is missing from the row's table are skipped.
				// Without it, a missing column makes the column lookup or the row indexer throw.
				if (pm_ReadJoinFieldsOnly)
				{
					if (!pm_Row.Table.Columns.Contains(stFieldName))
					{
						continue;
					}
				}

				// This warning only informs: processing of the field continues after the message
				// box closes.
				if (pm_DspMessIfNullNotΙdentically)
				{
					if (oFieldEdit.AllowNull != pm_Row.Table.Columns[stFieldName].AllowDBNull)
					{
						string stMessage = "Προσοχή η ρουτίνα 'ReadValuesFrom', κατά την διαχείριση του πεδίου '{0}',\r\n";
						stMessage += "χρησιμοποιεί κλάση 'FieldEdit' και 'DataColumn' οι οποίες δεν χειρίζονται όμοια την\r\n";
						stMessage += "τιμή 'null'.";
						stMessage = string.Format(stMessage, stFieldName);
						MessageBox.Show(stMessage, "Έλεγχος Διαχείρισης Τιμής", MessageBoxButtons.OK, 
							MessageBoxIcon.Asterisk, MessageBoxDefaultButton.Button1);
					}
				}

				// A DBNull in the row becomes null in the editor only if the editor allows null;
				// otherwise the editor receives an empty string.
				if (pm_Row.IsNull(stFieldName))
				{
					if (oFieldEdit.AllowNull)
					{
						oFieldEdit.SetNull();
					}
					else
					{
						oFieldEdit.SetValue("");
					}
				}
				else
				{
					oFieldEdit.SetValue(pm_Row[stFieldName]);
				}
			}
		}


		/// <summary>
		/// Πέρασμα των εισαγωγών της συλλογής σε ή από κάποιο DataRow
		/// </summary>
        /// <param name="pm_Row">
        /// Το DataRow από το οποίο ή στο οποίο θα μεταφερονται τα δεδομένα.
        /// </param>
        /// <param name="pm_ReadJoinFieldsOnly">
        /// Εάν true τότε διαχειρίζονται πεδία που δεν υπάρχουν στο DataTable αυτού του
        /// DataRow, τότε δεν διαχειρίζεται τιμή.
        /// </param>
        /// <param name="pm_DspMessIfNullNotΙdentically">
        /// Εάν true τότε εμφανίζονται μηνύματα εάν η κλάση FieldEdit και η αντίστοιχη
        /// DataColumn αντιμετωπίζουν κενές τιμές διαφορετικά.
        /// </param>
        /// <remarks>
        /// Η συλλογή δέχεται να ανακτήσει τιμές από ένα DataRow εάν το αντίστοιχο κόστους στοιχείο έχει
        /// δηλώσει την ιδιότητα DBFieldName ορθά.
        /// </remarks>
		public void WriteValuesTo(DataRow pm_Row, Boolean pm_ReadJoinFieldsOnly, Boolean pm_DspMessIfNullNotΙdentically)
		{
			string stFieldName = "";

			for (int inCount = 0; inCount < this.Count; inCount++)
			{
				FieldEdit oFieldEdit = this[inCount];
				stFieldName = oFieldEdit.DBFieldName;

				if (stFieldName.Trim().Length == 0)
				{
					continue;
				}

				if (pm_ReadJoinFieldsOnly)
				{
					if (!pm_Row.Table.Columns.Contains(stFieldName))
					{
						continue;
					}
				}

				// This only warns when null handling differs between the editor and the column;
				// the write still goes ahead using the column's AllowDBNull.
				if (pm_DspMessIfNullNotΙdentically)
				{
					if (oFieldEdit.AllowNull != pm_Row.Table.Columns[stFieldName].AllowDBNull)
					{
						string stMessage = "Προσοχή η ρουτίνα 'WriteValuesTo', κατά την διαχείριση του πεδίου '{0}',\r\n";
						stMessage += "χρησιμοποιεί κλάση 'FieldEdit' και 'DataColumn' οι οποίες δεν χειρίζονται όμοια την\r\n";
						stMessage += "τιμή 'null'.";
						stMessage = string.Format(stMessage, stFieldName);
						MessageBox.Show(stMessage, "Έλεγχος Διαχείρισης Τιμής", MessageBoxButtons.OK, 
							MessageBoxIcon.Asterisk, MessageBoxDefaultButton.Button1);
					}
				}

				if (oFieldEdit.IsNull())
				{
					if (pm_Row.Table.Columns[stFieldName].AllowDBNull)
					{
						// A column that allows DBNull receives DBNull.Value for a null editor.
						pm_Row[stFieldName] = DBNull.Value;
					}
					else
					{
						// When the column refuses DBNull, a null editor is written as the column
						// type's value parsed from an empty string rather than as null.
						pm_Row[stFieldName] = Field.ParseToType("", pm_Row.Table.Columns[stFieldName].DataType);
					}
				}
				else
				{
					pm_Row[stFieldName] = oFieldEdit.GetValue();
				}
			}
		}


		/// <summary>
		/// Συμβάν που εγείρεται πριν από κάθε μεταβολή της συλλογής.
		/// </summary>
		public event CollectionListChangeEventHandler CollectionChanging;
		/// <summary>
		/// This is protected internal, unlike OnCollectionChanged, so code in the same assembly can
		/// raise the Changing event.
		/// </summary>
		protected internal virtual void OnCollectionChanging(CollectionListChangeEventArgs oEvArgs)
		{
			if (CollectionChanging != null) CollectionChanging(this, oEvArgs);
		}


		/// <summary>
		/// Συμβάν που εγείρεται μετά από κάθε μεταβολή της συλλογής.
		/// </summary>
		public event CollectionListChangeEventHandler CollectionChanged;
		protected virtual void OnCollectionChanged(CollectionListChangeEventArgs oEvArgs)
		{
			if (CollectionChanged != null) CollectionChanged(this, oEvArgs);
		}


		#region OnCollection...
		/// <summary>
		/// Ειδοποίηση προ της εισαγωγής της παραμέτρου στην συλλογή.
		/// </summary>
        /// <param name="oValue">
        /// Αντικείμενο προς εισαγωγή.
        /// </param>
		protected void OnInsert(Object oValue)
		{
			// The cast means a non-FieldEdit argument throws InvalidCastException here, before
			// anything else happens.
			OnCollectionChanging(new CollectionListChangeEventArgs(CollectionListChangeAction.Add, (FieldEdit)oValue));
		}
		
		
		/// <summary>
		/// Ειδοποίηση μετά την εισαγωγή της παραμέτρου στην συλλογή.
		/// </summary>
        /// <param name="oValue">
        /// Αντικείμενο που εισήχθη στην συλλογή.
        /// </param>
		protected void OnInsertComplete(Object oValue)
		{
			OnCollectionChanged(new CollectionListChangeEventArgs(CollectionListChangeAction.Add, (FieldEdit)oValue));
		}
		
		
		/// <summary>
		/// Ειδοποίηση προ της ανάκλησης της παραμέτρου από την συλλογή.
		/// </summary>
        /// <param name="oValue">
        /// Αντικείμενο προς ανάκληση.
        /// </param>
		protected void OnRemove(Object oValue)
		{
			OnCollectionChanging(new CollectionListChangeEventArgs(CollectionListChangeAction.Remove, (FieldEdit)oValue));
		}
		
		
		/// <summary>
		/// Ειδοποίηση μετά την ανάκληση της παραμέτρου από την συλλογή.
		/// </summary>
        /// <param name="oValue">
        /// Αντικείμενο που ανακλήθηκε.
        /// </param>
		protected void OnRemoveComplete(Object oValue)
		{
			OnCollectionChanged(new CollectionListChangeEventArgs(CollectionListChangeAction.Remove, (FieldEdit)oValue));
		}
		
		
		/// <summary>
		/// Ειδοποίηση προ του καθαρισμού της συλλογής.
		/// </summary>
		protected void OnClear()
		{
			OnCollectionChanging(new CollectionListChangeEventArgs(CollectionListChangeAction.Clear, null));
		}
		
		
		/// <summary>
		/// Ειδοποίηση μετά τον καθαρισμό της συλλογής.
		/// </summary>
		protected void OnClearComplete()
		{
			OnCollectionChanged(new CollectionListChangeEventArgs(CollectionListChangeAction.Clear, null));
		}
		#endregion


		#region AddCore
		/// <summary>
		/// Αμυντική εισαγωγή στοιχείου στον πίνακα.
		/// </summary>
        /// <param name="pstKey">
        /// Κλειδί για το επόμενο στοιχείο προς εισαγωγή.
        /// </param>
        /// <param name="poFieldEdit">
        /// Το επόμενο στοιχείο προς εισαγωγή.
        /// </param>
		protected virtual void AddCore(string pstKey, FieldEdit poFieldEdit)
		{
			// Checks run in a fixed order: null key, blank key, duplicate key, null editor, null
			// TextBox, duplicate TextBox. The first one that fails is the one reported.
			if (pstKey == null)
			{
				throw new ArgumentNullException("", "Η τιμή του κλειδιού στη συλλογή FieldEditCollection δεν πρέπει να\r\n" +
					"είναι 'null'.");
			}

			if (pstKey.Trim().Length == 0)
			{
				throw new ArgumentException("Η τιμή του κλειδιού στη συλλογή FieldEditCollection δεν πρέπει να\r\n" +
					"είναι κενή.");
			}

			// Contains(string) compares keys with ==, which is case-sensitive. The base
			// collection's key comparison is not what is used here, so "Name" and "name" both pass
			// this check and go on to BaseAdd.
			if (this.Contains(pstKey))
			{
				throw new DuplicateNameException(string.Format("Η συλλογή FieldEditCollection περιέχει ήδη ένα κλειδί " +
					"με τιμή '{0}'.", pstKey));
			}

			if (poFieldEdit == null)
			{
				throw new ArgumentNullException("", "Στη συλλογή FieldEditCollection η παράμετρος FieldEdit δεν πρέπει να\r\n" +
					"είναι 'null'.");
			}

			if (poFieldEdit.TextBox == null)
			{
				throw new ArgumentNullException("", "Το πλαίσιο κειμένου της παραμέτρου FieldEdit, στη συλλογή\r\n" +
					"FieldEditCollection, δεν πρέπει να είναι 'null'.");
			}

			// With DistinctTextBox on, a text box already held under any key is refused; the check
			// is a linear scan, so each Add costs O(n) and a bulk AddRange of n editors costs
			// O(n²).
			if (this.DistinctTextBox)
			{
				if (this[poFieldEdit.TextBox] != null)
				{
					throw new DuplicateNameException(string.Format("Το πλαίσιο κειμένου με όνομα '{0}' υπάρχει ήδη " +
						"στην συλλογή.\r\nΗ κλάση έχει ενεργοποιημένη την ιδιότητα " +
						"της μοναδικής παρουσίας ενός\r\nπλαισίου κειμένου μέσα στην συλλογή.", poFieldEdit.TextBox.Name));
				}
			}
		}
		#endregion
	}
}
