using System;

using System.Data;
using System.Globalization;

using AlnoLin.Data;

namespace AlnoLin.General.Format
{
  /// <summary>
  /// Περιγραφή του νέου επικαλυπτόμενου τύπου αλφαριθμητικού CHAR.
  /// </summary>
  /// <remarks>
  /// <ul>
  ///   <li>
  ///     Το αλφαριθμητικό γνωρίζει τον μέγιστο επιτρεπόμενο αριθμό 
  ///     ψηφίων. Με αυτό το στοιχείο γνωρίζει αν μια τιμή που δίνεται απο έξω,
  ///     χωράει στην προδιαγραφή που αυτό έχει οριστεί.
  ///   </li>
  ///   <li>
  ///     Η κλάση μπορεί να δεχτεί τιμή 'Null' και εκφράζει αυτή την ιδιότητά 
  ///     της με το κατηγούμενο <see cref="IsNull()" />.
  ///     Όταν η κλάση είναι σε κατάσταση 'Null', αυτό σημαίνει ότι δεν γνωρίζει
  ///     ποιο ακριβώς αλφαριθμητικό είναι.
  ///     Στο εσωτερικό της κλάσης η αποθήκευση των δεδομένων, σε ότι αφορά τιμή, 
  ///     επιστρέφεται από την ιδιότητα <see cref="Value" />.
  ///   </li>
  ///   <li>
  ///     Η κλάση εκθέτει τη μέθοδο <see cref="ToString()" /> η οποία
  ///     εμφανίζει τον χαρακτήρα ή το <see cref="NullText" />. Η 
  ///     <see cref="ToSqlString(ProviderType,bool)" /> επιστρέφει την τιμή
  ///     ως έκφραση SQL.
  ///   </li>
  /// </ul>
  /// </remarks>
  [Obsolete("Η σωστή λειτουργία των ιδιοτήτων και των ρουτινών αυτής της κλάσης δεν έχουν ελεγχθεί. ", true)]
  public class FChar : IField
  {
    #region Private consts
    private const string costDefaultFormat         = "";
    private const int    coinMinLenOfDigits        = 0;
    #endregion
    #region Public methods

    /// <summary>
    /// Επιστρέφει τον τύπο κώδικα, που αντιστοιχεί στην διαχειριζόμενη τιμή της κλάσης.
    /// </summary>
    public static TypeCode GetFieldTypeCode()
    {
      // Same type code as GetValueTypeCode, but available without an instance.
      return TypeCode.Char;
    }

    /// <summary>
    /// Μέγιστος αριθμός ψηφίων.
    /// </summary>
    public static int MaxLenOfDigits
    {
      get
      {
        return 1;
      }
    }

    /// <summary>
    /// Επιστρέφει το αλφαριθμητικό που καθορίζει την τιμή σαν αλφαριθμητικό.
    /// </summary>
    public static string ToSqlString(char chValue, 
                                     ProviderType enuProviderType,
                                     bool boForLikeOp)
    {
      string stReturnValue = "";
      switch(enuProviderType)
      {
        case ProviderType.MsJetOleDb:
          // Single quotes are doubled so the character cannot end the literal: the character '
          // becomes ''''. Jet gets a plain literal.
          stReturnValue = "'" + chValue.ToString().Replace("'", "''") + "'";
          break;
        default:
          // Every other provider gets an N-prefixed Unicode literal, for example N'a'.
          stReturnValue = "N'" + chValue.ToString().Replace("'", "''") + "'";
          break;
      } // switch(enuProviderType)
      return stReturnValue;
    }

    /// <summary>
    /// Επιστρέφει το αλφαριθμητικό που καθορίζει την τιμή 'Null'.
    /// </summary>
    /// <returns>
    /// Το αλφαριθμητικό 'IS NULL'.
    /// </returns>
    public static string ToSqlNullString(ProviderType enuProviderType)
    {
      // This is the same for every provider. It is a predicate written to follow a field name, not
      // a value to put after '='.
      return "IS NULL";
    }

    /// <summary>
    /// Επιστρέφει το αλφαριθμητικό που ισοδυναμεί με Αναφορά στο 
    /// όνομα πεδίου για ενσωμάτωση σε SQL.
    /// </summary>
    public static string ToSqlFieldName(string stFieldName,
                                        ProviderType enuProviderType,
                                        bool boForLikeOp)
    {
      string stReturnValue = "";
      switch(enuProviderType)
      {
        case ProviderType.MsJetOleDb:
          // Field names are passed through unchanged for every provider. No quoting or escaping is
          // added.
          stReturnValue = stFieldName;
          break;
        default:
          stReturnValue = stFieldName;
          break;
      } // switch(enuProviderType)
      return stReturnValue;
    }
    #endregion
    #region Public constructors
    /// <param name="chValue">Η εισαγώμενη τιμή.</param>
    public FChar( char chValue )
    {
      // InitClass must run before SetValue so the length limit and the null flag have their
      // defaults when the first value is checked. The field starts non-null with '\0', so
      // FChar('\0') raises no change.
      InitClass();
      SetValue( chValue );
    }

    /// <remarks>
    /// Κάνει χρήση του <see cref="FChar(char)"/>.
    /// </remarks>
    public FChar() :
      this('\0')
    {
    }

    /// <param name="chValue">Η εισαχθείσα τιμή.</param>
    /// <param name="stFormat">Το αλφαριθμητικό προδιαγραφής της κλάσης.</param>
    public FChar( char chValue, string stFormat ) :
      this(chValue)
    {
      // Format is applied after the value is set, so FormatChanged follows any value events raised
      // during construction.
      Format = stFormat;
    }

    /// <param name="chValue">Η εισαχθείσα τιμή.</param>
    /// <param name="inLenOfDigits">
    /// Ο καθορισθείς αριθμός ψηφίων.
    /// </param>
    public FChar( char chValue, int inLenOfDigits ) :
      this(chValue)
    {
      LenOfDigits = inLenOfDigits;
    }

    /// <param name="chValue">Η εισαχθείσα τιμή.</param>
    /// <param name="inLenOfDigits">
    /// Ο καθορισθείς αριθμός ψηφίων.
    /// </param>
    /// <param name="stFormat">
    /// Το αλφαριθμητικό προδιαγραφής της κλάσης.
    /// </param>
    public FChar( char chValue, int inLenOfDigits, string stFormat ) :
      this(chValue)
    {
      // The length is applied before Format. Both setters raise FormatChanged only when the value
      // really changes.
      LenOfDigits = inLenOfDigits;
      Format = stFormat;
    }
    #endregion
    #region Private members
    private void InitClass()
    {
      // A new field starts at the largest allowed length, 1.
      rinLenOfDigits               = MaxLenOfDigits;
      // The decimal digit count comes from the current culture when the field is created. It is
      // stored and reported but does not affect the character.
      rinLenOfDecimalDigits        = CultureInfo.CurrentCulture.NumberFormat.NumberDecimalDigits;
      rstFormat    = "";
      rstNullText  = "(null)";
      rboAllowNull = false;
      rboIsNull    = false;
    }

    /// <summary>
    /// Ελέγχει την τιμή που εισήχθη να ΄χει ψήφια, τα οποία 
    /// να χωράν στο προδιαγεγραμμένο πλήθος.
    /// </summary>
    /// <remarks>
    /// Επιστρέφει πάντα την ίδια την τιμή που εισήχθη.
    /// <br />
    /// Αν αυτή δεν χωράει στο προδιαγεγραμμένο πλήθος, τότε 
    /// συμβαίνει το γεγονός <see cref="UnfittingValue"/>.
    /// </remarks>
    /// <param name="chInsValue">
    /// Η εισαχθείσα τιμή.
    /// </param>
    private char CheckValueLen(char chInsValue)
    {
      if (chInsValue.ToString().Length > rinLenOfDigits)
      {
        OnUnfittingValue();
      } // if(chInsValue.ToString().Length > rinLenOfDigits)
      return chInsValue;
    }
    #endregion
    #region Public properties
    /// <summary>
    /// Πλήθος ψηφίων που προδιαγράφει το αλφαριθμητικό.
    /// </summary>
    public int LenOfDigits
    {
      set
      {
        // The length is clamped to the range 0 to MaxLenOfDigits: -3 becomes 0 and 5 becomes 1.
        int inNewValue = value;
        if ( value < 0 )
        {
          inNewValue = 0;
        }
        else
        {
          if ( value > MaxLenOfDigits  )
          {
            inNewValue = MaxLenOfDigits;
          }
        }
        // Events are raised only on a real change after clamping, so setting 5 when the length is
        // already 1 raises nothing.
        if (inNewValue != rinLenOfDigits)
        {
          rinLenOfDigits = inNewValue;
          OnLenDigitsChanged();
          OnFormatChanged();
          // Φρόντισε ώστε η εκάστοτε τιμή να ταιριάζει εντός των ορίων
          if (!IsNull())
          {
            // CheckValueLen returns its input, so here the only possible effect is an
            // UnfittingValue event when the new length is 0.
            char chNewValue = CheckValueLen(rchValue);
            if (chNewValue != rchValue)
            {
              rchValue = chNewValue;
              OnAfterChangeValue();
            }
          } // if(!IsNull())
        } // if(inNewValue != rinLenOfDigits)
      } // set
      get
      {
        return rinLenOfDigits;
      } // get
    } 

    /// <summary>
    /// Πλήθος δεκαδικών ψηφίων που προδιαγράφει το αλφαριθμητικό
    /// </summary>
    /// <remarks>
    /// Η ιδιότητα αυτή δεν ψαλιδίζει κανένα άλλο αποθηκευμένο 
    /// στοιχείο.
    /// </remarks>
    public int LenOfDecimalDigits
    {
      set
      {
        if (value != rinLenOfDecimalDigits)
        {
          rinLenOfDecimalDigits = value;
          OnDecimalDigitsChanged();
          OnFormatChanged();
        }
      } // set
      get
      {
        return rinLenOfDecimalDigits;
      } // get
    }
    #endregion
    #region Public methods
    /// <summary>
    /// Θέτει την τιμή στο αλφαριθμητικό από την αντίστοιχη εισαγώμενη. 
    /// </summary>
    /// <param name="chValue">
    /// Η εισαχθείσα αλφαριθμητική τιμή σε <c>Char</c>.
    /// </param>
    public void SetValue(char chValue)
    {
      // CheckValueLen always hands back the value it was given; it can only raise UnfittingValue,
      // never alter or reject the character.
      char chNewValue = CheckValueLen(chValue);
      // A null field must leave the null state even when the new character equals the stored one.
      // A null field always holds '\0', so SetValue('\0') on a null field still has to go through
      // the change events.
      if ((chNewValue != rchValue) || IsNull())
      {
        CancelValueEventArgs objCancelValueEventArgs;
        object objOldValue = rchValue;
        // Listeners see null rather than the leftover '\0' as the old value while the field is
        // null.
        if ( IsNull() ) objOldValue = null;
        objCancelValueEventArgs = new CancelValueEventArgs(
          objOldValue, chNewValue);
        OnBeforeChangeValue(objCancelValueEventArgs);
        // If a BeforeChangeValue handler cancels, the value and the null flag both stay as they
        // were, and AfterChangeValue is not raised.
        if ( !objCancelValueEventArgs.Cancel )
        {
          // The null flag is cleared before AfterChangeValue so handlers already see IsNull() as
          // false and can read Value.
          rboIsNull = false;
          rchValue = chNewValue; 
          OnAfterChangeValue();
        }
      } // if (chNewValue != rchValue)
    }

    /// <summary>
    /// Θέτει την τιμή στο αλφαριθμητικό από το εισαγώμενο κείμενο.
    /// </summary>
    /// <param name="stValue">
    /// Η εισαχθείσα αλφαριθμητική τιμή σε <c>String</c>.
    /// </param>
    /// <remarks>
    /// Αν το κείμενο δεν είναι ένας μόνο χαρακτήρας, τότε συμβαίνει το
    /// γεγονός <see cref="UnfittingValue"/> και τίθεται ο κενός χαρακτήρας.
    /// </remarks>
    public void SetValue(string stValue)
    {
      char chValue = '\0';
      try
      {
        // char.Parse throws for null and for any string whose length is not exactly one, so "ab"
        // and "" both end up here.
        chValue = char.Parse(stValue);
      }
      catch
      {
        // On a failed parse '\0' is still set below, so the field becomes empty rather than
        // keeping its previous value. That assignment can still be cancelled in BeforeChangeValue.
        chValue = '\0';
        OnUnfittingValue();
      } // try...catch
      SetValue(chValue);
    }

    /// <summary>
    /// Θέτει την αλφαριθμητική τιμή ως το αντίστοιχο του αντικειμένου.
    /// </summary>
    /// <param name="obValue">
    /// Το εισαχθέν αντικείμενο.
    /// </param>
    /// <remarks>
    /// Η μετατροπή γίνεται με το <see cref="Convert"/>. Αν αποτύχει, τότε 
    /// συμβαίνει το γεγονός <see cref="UnfittingValue"/> και τίθεται ο 
    /// κενός χαρακτήρας.
    /// </remarks>
    public void SetValue(object obValue)
    {
      char chValue = '\0';
      try
      {
        // Convert.ToChar gives '\0' for null without throwing. Integral values become the
        // character with that code, so 65 becomes 'A'. A string must be exactly one character
        // long.
        chValue = Convert.ToChar(obValue);
      }
      catch
      {
        // A failed conversion clears the field to '\0' after raising UnfittingValue, just as the
        // string overload does.
        chValue = '\0';
        OnUnfittingValue();
      } // try...catch
      SetValue(chValue);
    }

    /// <summary>
    /// Επιστρέφει την τιμή του αλφαριθμητικού.
    /// </summary>
    /// <exception cref="StrongTypingException">
    /// Η τιμή είναι 'Null'.
    /// </exception>
    /// <value>
    /// Η τιμή της αλφαριθμητικής κλάσης, σε <c>Char</c>.
    /// </value>
    public char Value
    {
      get
      {
        // Callers must check IsNull() before reading Value. GetValue reads Value as well and
        // throws in the same case.
        if (IsNull())
        {
          throw new StrongTypingException(
            "Δεν μπορεί να επιστραφεί η διαχειριζόμενη τιμή της κλάσης γιατί είναι 'Null'.",
            new InvalidCastException());
        }
        return rchValue;
      }
    }

    /// <summary>
    /// Βρίσκει την τιμή της κλάσης και την επιστρέφει
    /// σε δυναμικό αντικείμενο.
    /// </summary>
    /// <returns>
    /// Επιστρέφει δυναμικό αντικείμενο.
    /// </returns>
    /// <remarks>
    /// Η ρουτίνα επιστρέφει το <c>Value</c> της κλάσης.
    /// </remarks>
    public object GetValue()
    {
      return Value;
    }

    /// <summary>
    /// Επιστρέφει ή ορίζει το αλφαριθμητικό προδιαγραφής της κλάσης.
    /// </summary>
    /// <value>
    /// Αλφαριθμητικό προδιαγραφής (<c>string</c>).
    /// </value>
    public string Format
    {
      set
      {
        if (rstFormat != value)
        {
          rstFormat = value;
          OnFormatChanged();
        } // if (rstFormat != value)
      } // set
      get
      {
        return rstFormat;
      } // get
    }
    /// <summary>
    /// Θα εμφανίζεται όταν είναι 'Null' ως αλφαριθμητικό.
    /// </summary>
    public string NullText
    {
      set
      {
        if (rstNullText != value)
        {
          // NullText also raises FormatChanged, because it changes what ToString shows for a null
          // field.
          rstNullText = value;
          OnNullTextChanged();
          OnFormatChanged();
        }
      } // set
      get
      {
        return rstNullText;
      } // get
    }
    /// <summary>
    /// True, όταν το αλφαριθμητικό επιτρέπει να είναι 'Null'.
    /// </summary>
    public bool AllowNull
    {
      set
      {
        if (rboAllowNull != value)
        {
          rboAllowNull = value;
          OnAllowNullChanged();
          // Turning AllowNull off while the field is null forces it to the empty character.
          if (
              (!rboAllowNull) && 
              (rboIsNull)
             )
          { // Not allow NULL but NULL happend
            // The flag is cleared first. Because a null field already holds '\0', the
            // SetValue('\0') that follows finds no change and raises nothing, so AfterChangeValue
            // is raised explicitly next. BeforeChangeValue is not raised and cannot cancel this.
            rboIsNull = false;
            SetValue('\0');
            OnAfterChangeValue();
          } // Not allow NULL but NULL happend
        }
      } // set
      get
      {
        return rboAllowNull;
      } // get
    }
    /// <summary>
    /// Η κατάσταση που δεν είναι γνωστή η περιεχόμενή της, 
    /// εξετάζεται με αυτή τη συνάρτηση.
    /// </summary>
    public bool IsNull()
    {
      return rboIsNull;
    }
    /// <summary>
    /// Θέτει την κατάσταση 'Null' στο αλφαριθμητικό.
    /// </summary>
    public void SetNull()
    {
      // SetNull on a field that does not allow null only raises UnfittingValue; the current value
      // is kept.
      if (!rboAllowNull)
      {
        OnUnfittingValue();
        return;
      } // if(!rboAllowNull)
      if (!rboIsNull)
      {
        CancelValueEventArgs objCancelValueEventArgs;
        objCancelValueEventArgs = new CancelValueEventArgs(
          rchValue, null); 
        OnBeforeChangeValue(objCancelValueEventArgs);
        if ( !objCancelValueEventArgs.Cancel )
        {
          rboIsNull = true;
          // A null field always stores '\0'. SetValue relies on this, and so does the AllowNull
          // setter.
          rchValue = '\0'; 
          OnAfterChangeValue();
        }
      }
    }
    /// <summary>
    /// Ελέγχει αν το αλφαριθμητικό, όταν δεν είναι 'Null', είναι ο κενός χαρακτήρας.
    /// </summary>
    public bool IsEmpty()
    {
      bool boReturn = false;
      // A null field is never empty; only a non-null field holding '\0' counts as empty.
      if  (!IsNull())
      {
        if ( rchValue == Char.MinValue ) boReturn = true;
      } // if(!IsNull())
      return boReturn;
    }

    /// <summary>
    /// Επιστρέφει τον τρέχοντα χαρακτήρα ως αλφαριθμητικό.
    /// </summary>
    /// <returns>
    /// Τιμή Αλφαριθμητικού, ή το <see cref="NullText"/> όταν είναι 'Null'.
    /// </returns>
    public override string ToString()
    {
      if ( IsNull() )
      {
        // A null field is shown as NullText, "(null)" unless changed, and never as its stored
        // '\0'.
        return rstNullText;
      }
      else
      {
        return rchValue.ToString();
      } // if(!IsNull())
    }

    /// <summary>
    /// Επιστρέφει την τιμή του αλφαριθμητικού σε SQL.
    /// </summary>
    public string ToSqlString(ProviderType enuProviderType,
                              bool boForLikeOp)
    {
      if  (IsNull())
      {
        // A null field produces "IS NULL" instead of a literal, so the caller has to build the
        // comparison without an '=' operator.
        return ToSqlNullString(enuProviderType);
      }
      else
      {
        return ToSqlString(rchValue, enuProviderType, boForLikeOp);
      } // if(!IsNull())
    }

    public TypeCode GetValueTypeCode()
    {
      // This reports Char even while the field is null, since it reads the stored '\0'.
      return rchValue.GetTypeCode();
    }
    #endregion
    #region Events
    /// <summary>
    /// Συμβαίνει όταν δεν έχει εκχωρηθεί η τιμή που επιθυμεί
    /// για το ακέραιο.
    /// </summary>
    /// <include file='Doc/DFormatted.xml' path='Documentation/ItemEvents[@def="OnUnfittingValue"]/*' />
    public event EventHandler UnfittingValue;
    /// <summary>
    /// Συμβαίνει όταν δεν έχει εκχωρηθεί η τιμή που επιθυμεί
    /// για το ακέραιο.
    /// </summary>
    /// <include file='Doc/DFormatted.xml' path='Documentation/ItemEvents[@def="OnUnfittingValue"]/*' />
    protected virtual void OnUnfittingValue()
    {
      if (UnfittingValue != null)
      {
        UnfittingValue(this, EventArgs.Empty);
      }
    }

    /// <summary>
    /// Συμβαίνει όταν πρόκειται να αλλάξει η τιμή της κλάσης.
    /// </summary>
    /// <include file='Doc/DFormatted.xml' path='Documentation/ItemEvents[@def="OnBeforeChangeValue"]/*' />
    public event CancelValueEventHandler BeforeChangeValue;
    /// <summary>
    /// Συμβαίνει όταν πρόκειται να αλλάξει η τιμή της κλάσης.
    /// </summary>
    /// <include file='Doc/DFormatted.xml' path='Documentation/ItemEvents[@def="OnBeforeChangeValue"]/*' />
    protected virtual void OnBeforeChangeValue(CancelValueEventArgs oCancelValueEventArgs)
    {
      if (BeforeChangeValue != null)
      {
        BeforeChangeValue(this, oCancelValueEventArgs);
      }
    }

    /// <summary>
    /// Συμβαίνει όταν έχει αλλάξει η τιμή της κλάσης.
    /// </summary>
    /// <include file='Doc/DFormatted.xml' path='Documentation/ItemEvents[@def="OnAfterChangeValue"]/*' />
    public event EventHandler AfterChangeValue;
    /// <summary>
    /// Συμβαίνει όταν έχει αλλάξει η τιμή της κλάσης.
    /// </summary>
    /// <include file='Doc/DFormatted.xml' path='Documentation/ItemEvents[@def="OnAfterChangeValue"]/*' />
    protected virtual void OnAfterChangeValue()
    {
      if (AfterChangeValue != null)
      {
        AfterChangeValue(this, EventArgs.Empty);
      }
    }

    /// <summary>
    /// Συμβαίνει όταν έχει αλλάξει το πλήθος των ψηφίων 
    /// που επιτρέπει το αλφαριθμητικό.
    /// </summary>
    /// <include file='Doc/DFormatted.xml' path='Documentation/ItemEvents[@def="OnLenDigitsChanged"]/*' />
    public event EventHandler LenDigitsChanged;
    /// <summary>
    /// Συμβαίνει όταν έχει αλλάξει το πλήθος των ψηφίων 
    /// που επιτρέπει το αλφαριθμητικό.
    /// </summary>
    /// <include file='Doc/DFormatted.xml' path='Documentation/ItemEvents[@def="OnLenDigitsChanged"]/*' />
    protected virtual void OnLenDigitsChanged()
    {
      if (LenDigitsChanged != null)
      {
        LenDigitsChanged(this, EventArgs.Empty);
      }
    }

    /// <summary>
    /// Συμβαίνει όταν έχει αλλάξει το πλήθος των δεκαδικών ψηφίων 
    /// που επιτρέπει το αλφαριθμητικό.
    /// </summary>
    /// <include file='Doc/DFormatted.xml' path='Documentation/ItemEvents[@def="OnDecimalDigitsChanged"]/*' />
    public event EventHandler DecimalDigitsChanged;
    /// <summary>
    /// Συμβαίνει όταν έχει αλλάξει το πλήθος των δεκαδικών ψηφίων 
    /// που επιτρέπει το αλφαριθμητικό.
    /// </summary>
    /// <include file='Doc/DFormatted.xml' path='Documentation/ItemEvents[@def="OnDecimalDigitsChanged"]/*' />
    protected virtual void OnDecimalDigitsChanged()
    {
      if (DecimalDigitsChanged != null)
      {
        DecimalDigitsChanged(this, EventArgs.Empty);
      }
    }

    /// <summary>
    /// Συμβαίνει όταν έχει αλλάξει κάποια από τις ιδιότητες που 
    /// καθορίζουν την προδιαγραφή του αλφαριθμητικού.
    /// </summary>
    /// <include file='Doc/DFormatted.xml' path='Documentation/ItemEvents[@def="OnFormatChanged"]/*' />
    public event EventHandler FormatChanged;
    /// <summary>
    /// Συμβαίνει όταν έχει αλλάξει κάποια από τις ιδιότητες που 
    /// καθορίζουν την προδιαγραφή του αλφαριθμητικού.
    /// </summary>
    /// <include file='Doc/DFormatted.xml' path='Documentation/ItemEvents[@def="OnFormatChanged"]/*' />
    protected virtual void OnFormatChanged()
    {
      if (FormatChanged != null)
      {
        FormatChanged(this, EventArgs.Empty);
      }
    }

    /// <summary>
    /// Συμβαίνει όταν έχει αλλάξει το αλφαριθμητικό που εκφράζει
    /// την κατάσταση 'Null'.
    /// </summary>
    /// <include file='Doc/DFormatted.xml' path='Documentation/ItemEvents[@def="OnNullTextChanged"]/*' />
    public event EventHandler NullTextChanged;
    /// <summary>
    /// Συμβαίνει όταν έχει αλλάξει το αλφαριθμητικό που εκφράζει
    /// την κατάσταση 'Null'.
    /// </summary>
    /// <include file='Doc/DFormatted.xml' path='Documentation/ItemEvents[@def="OnNullTextChanged"]/*' />
    protected virtual void OnNullTextChanged()
    {
      if (NullTextChanged != null)
      {
        NullTextChanged(this, EventArgs.Empty);
      }
    }

    /// <summary>
    /// Συμβαίνει όταν έχει αλλάξει η ιδιότητα που εξασφαλίζει αν
    /// η κλάση επιτρέπει να έχει τιμή 'Null'.
    /// </summary>
    /// <include file='Doc/DFormatted.xml' path='Documentation/ItemEvents[@def="OnAllowNullChanged"]/*' />
    public event EventHandler AllowNullChanged;
    /// <summary>
    /// Συμβαίνει όταν έχει αλλάξει η ιδιότητα που εξασφαλίζει αν
    /// η κλάση επιτρέπει να έχει τιμή 'Null'.
    /// </summary>
    /// <include file='Doc/DFormatted.xml' path='Documentation/ItemEvents[@def="OnAllowNullChanged"]/*' />
    protected virtual void OnAllowNullChanged()
    {
      if (AllowNullChanged != null)
      {
        AllowNullChanged(this, EventArgs.Empty);
      }
    }
    #endregion
    #region Protected and Private fields
    /// <summary>
    /// Η τιμή που διαχειρίζεται η κλάση.
    /// </summary>
    private char rchValue;
    /// <summary>
    /// Το πλήθος των ψηφίων που χωράει.
    /// </summary>
    private int rinLenOfDigits;
    /// <summary>
    /// Το πλήθος των δεκαδικών ψηφίων που χωράει.
    /// </summary>
    private int rinLenOfDecimalDigits;
    /// <summary>
    /// Το αλφαριθμητικό που θα εμφανίζεται όταν δεν υπάρχει τιμή.
    /// </summary>
    private string rstNullText;
    /// <summary>
    /// Το αλφαριθμητικό προδιαγραφής της κλάσης.
    /// </summary>
    private string rstFormat;
    /// <summary>
    /// Η κλάση έχει τέτοια προδιαγραφή ώστε να δέχεται 
    /// τιμή 'Null'.
    /// </summary>
    private bool rboAllowNull;
    /// <summary>
    /// Η κλάση είναι 'Null', και ως τέτοια δεν έχει έγκυρη
    /// τιμή <c>Value</c> προς επιστροφή.
    /// </summary>
    private bool rboIsNull;
    #endregion
  } // public class FChar : IField
}
