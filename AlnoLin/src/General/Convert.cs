/*
 * Converts values between the built-in CLR types, falling back to a zero value when a conversion
 * fails, and renders values and column names as SQL text for two provider branches: Jet OLE DB,
 * and a default branch written in SQL Server syntax (N'' literals, CONVERT styles). The typed
 * helpers (ToInt32, ToDateTime and the rest) and the value-to-SQL methods all pass values through
 * ParseToType, which calls System.Convert and catches its exceptions. ToSqlFieldName and
 * ToSqlValue produce the two sides of a comparison, the column text and the value text, so that
 * both match in LIKE form. ToSqlFieldNameForFindRecord and ToSqlValueForFindRecord produce a
 * matching pair of the same kind. Every member is static and no state is shared between calls.
 */
using System;
using System.Globalization;
using System.Web;

using AlnoLin.Data;

namespace AlnoLin.General {
/// <summary>
/// Μετατροπή από κατηγορία σε κατηγορία
/// </summary>
    public class Convert {
/// <summary>
/// Finds the corresponding type of an unboxed object if such a mapping exists, else returns the type for Object.
/// </summary>
/// <param name="enuTypeCode">Ο κωδικός του τύπου</param>
/// <returns>Ο τύπος που αντιστοιχεί στον κωδικό</returns>
        public static Type GetTypeFromTypeCode(TypeCode enuTypeCode) {
            Type enuRetType = typeof(object);

            // Maps only the primitive type codes plus String and DateTime to a concrete Type.
            switch(enuTypeCode) {
            case TypeCode.Boolean:
                enuRetType = typeof(bool);
                break;
            case TypeCode.Byte:
                enuRetType = typeof(Byte);
                break;
            case TypeCode.Decimal:
                enuRetType = typeof(Decimal);
                break;
            case TypeCode.Double:
                enuRetType = typeof(Double);
                break;
            case TypeCode.Int16:
                enuRetType = typeof(Int16);
                break;
            case TypeCode.Int32:
                enuRetType = typeof(Int32);
                break;
            case TypeCode.Int64:
                enuRetType = typeof(Int64);
                break;
            case TypeCode.SByte:
                enuRetType = typeof(SByte);
                break;
            case TypeCode.Single:
                enuRetType = typeof(Single);
                break;
            case TypeCode.UInt16:
                enuRetType = typeof(UInt16);
                break;
            case TypeCode.UInt32:
                enuRetType = typeof(UInt32);
                break;
            case TypeCode.UInt64:
                enuRetType = typeof(UInt64);
                break;
            case TypeCode.Char:
                enuRetType = typeof(Char);
                break;
            case TypeCode.String:
                enuRetType = typeof(String);
                break;
            case TypeCode.DateTime:
                enuRetType = typeof(DateTime);
                break;
            // TypeCode.Empty, Object and DBNull land here and give typeof(object), so the result
            // is never null.
            default:
                enuRetType = typeof(object);
                break;
            }

            return enuRetType;
        }

/// <summary>
/// Αλλαγή του τύπου της μεταβλητής.
/// </summary>
/// <param name="oValue">Η μεταβλητή που άλλαζει τύπο</param>
/// <param name="enuTypeCode">Ο νέος τύπος της μεταβλητής</param>
/// <returns>Η νέα τιμή της μεταβλητής και με το νέο τύπο</returns>
        public static object ParseToType(object oValue, TypeCode enuTypeCode) {
            object oToValue = null;

            // Each case calls System.Convert by its full name because, inside this class,
            // Convert.ToInt32 binds to this class's own ToInt32, which calls back into this method
            // and would recurse without end. Any conversion exception is caught, and a zero value
            // boxed as exactly the requested type is returned in its place. The typed wrappers
            // below unbox with an exact cast, so a boxed int 0 returned for Int16 would make them
            // throw InvalidCastException.
            switch(enuTypeCode) {
            case TypeCode.Boolean:
                try {
                    oToValue = System.Convert.ToBoolean(oValue);
                } catch {
                    oToValue = false;
                }
                break;
            case TypeCode.Char:
                try {
                    oToValue = System.Convert.ToChar(oValue);
                } catch {
                    oToValue = '\0';
                }
                break;
            case TypeCode.String:
                try {
                    oToValue = System.Convert.ToString(oValue);
                } catch {
                    oToValue = "";
                }
                break;
            case TypeCode.DateTime:
                try {
                    oToValue = System.Convert.ToDateTime(oValue);
                } catch {
                    // DateTime.MinValue is the failure marker for dates; ToSqlValue later writes
                    // it as IS NULL.
                    oToValue = DateTime.MinValue;
                }
                break;
            case TypeCode.Byte:
                try {
                    // Example: "300" overflows a byte, so System.Convert throws OverflowException
                    // and the catch returns (byte) 0; "abc" throws FormatException and also gives
                    // 0.
                    oToValue = System.Convert.ToByte(oValue);
                } catch {
                    oToValue = (byte) 0;
                }
                break;
            case TypeCode.SByte:
                try {
                    oToValue = System.Convert.ToSByte(oValue);
                } catch {
                    oToValue = (sbyte) 0;
                }
                break;
            case TypeCode.Int16:
                try {
                    oToValue = System.Convert.ToInt16(oValue);
                } catch {
                    oToValue = (Int16) 0;
                }
                break;
            case TypeCode.UInt16:
                try {
                    oToValue = System.Convert.ToUInt16(oValue);
                } catch {
                    oToValue = (UInt16) 0;
                }
                break;
            case TypeCode.Int32:
                try {
                    oToValue = System.Convert.ToInt32(oValue);
                } catch {
                    oToValue = 0;
                }
                break;
            case TypeCode.UInt32:
                try {
                    oToValue = System.Convert.ToUInt32(oValue);
                } catch {
                    oToValue = 0u;
                }
                break;
            case TypeCode.Int64:
                try {
                    oToValue = System.Convert.ToInt64(oValue);
                } catch {
                    oToValue = 0L;
                }
                break;
            case TypeCode.UInt64:
                try {
                    oToValue = System.Convert.ToUInt64(oValue);
                } catch {
                    oToValue = 0UL;
                }
                break;
            case TypeCode.Single:
                try {
                    oToValue = System.Convert.ToSingle(oValue);
                } catch {
                    oToValue = 0f;
                }
                break;
            case TypeCode.Double:
                try {
                    oToValue = System.Convert.ToDouble(oValue);
                } catch {
                    oToValue = 0d;
                }
                break;
            case TypeCode.Decimal:
                try {
                    oToValue = System.Convert.ToDecimal(oValue);
                } catch {
                    oToValue = 0.0m;
                }
                break;
            default:
                // Empty, Object and DBNull have no case and throw, unlike GetTypeFromTypeCode,
                // which maps them to object.
                throw new ArgumentException("Η μεταβλητή που δόθηκε στην ρουτίνα 'ParseToType' δεν ανήκει σε ένα από τους ενσωματωμένους τύπους.");
            }

            return oToValue;
        }

/// <summary>
/// Αλλαγή του τύπου της μεταβλητής.
/// </summary>
/// <param name="oValue">Η μεταβλητή που άλλαζει τύπο</param>
/// <param name="oType">Ο νέος τύπος της μεταβλητής</param>
/// <returns>Η νέα τιμή της μεταβλητής και με το νέο τύπο</returns>
        public static object ParseToType(object oValue, Type oType) {
            // Type.GetTypeCode gives TypeCode.Empty for a null type, which reaches the throwing
            // default. For an enum type it gives the code of the underlying integer type, so the
            // result is a plain number.
            TypeCode enuTypeCode = Type.GetTypeCode(oType);

            return ParseToType(oValue, enuTypeCode);
        }

/// <summary>
/// Αλλαγή του τύπου της μεταβλητής.
/// </summary>
/// <param name="oValue">Η μεταβλητή που άλλαζει τύπο</param>
/// <param name="enuTypeCode">Ο νέος τύπος της μεταβλητής</param>
/// <param name="oIFormatProvider">Ο πάροχος μορφοποίησης</param>
/// <returns>Η νέα τιμή της μεταβλητής και με το νέο τύπο</returns>
        public static object ParseToType(object oValue, TypeCode enuTypeCode, IFormatProvider oIFormatProvider) {
            object oToValue = null;

            // Same cases and the same exact-typed fallbacks as the overload without a provider.
            // Here the provider decides how a string is read; for example, under a culture whose
            // decimal separator is a comma, "3,5" as Double gives 3.5.
            switch(enuTypeCode) {
            case TypeCode.Boolean:
                try {
                    oToValue = System.Convert.ToBoolean(oValue, oIFormatProvider);
                } catch {
                    oToValue = false;
                }
                break;
            case TypeCode.Char:
                try {
                    oToValue = System.Convert.ToChar(oValue, oIFormatProvider);
                } catch {
                    oToValue = '\0';
                }
                break;
            case TypeCode.String:
                try {
                    oToValue = System.Convert.ToString(oValue, oIFormatProvider);
                } catch {
                    oToValue = "";
                }
                break;
            case TypeCode.DateTime:
                try {
                    oToValue = System.Convert.ToDateTime(oValue, oIFormatProvider);
                } catch {
                    oToValue = DateTime.MinValue;
                }
                break;
            case TypeCode.Byte:
                try {
                    oToValue = System.Convert.ToByte(oValue, oIFormatProvider);
                } catch {
                    oToValue = (byte) 0;
                }
                break;
            case TypeCode.SByte:
                try {
                    oToValue = System.Convert.ToSByte(oValue, oIFormatProvider);
                } catch {
                    oToValue = (sbyte) 0;
                }
                break;
            case TypeCode.Int16:
                try {
                    oToValue = System.Convert.ToInt16(oValue, oIFormatProvider);
                } catch {
                    oToValue = (Int16) 0;
                }
                break;
            case TypeCode.UInt16:
                try {
                    oToValue = System.Convert.ToUInt16(oValue, oIFormatProvider);
                } catch {
                    oToValue = (UInt16) 0;
                }
                break;
            case TypeCode.Int32:
                try {
                    oToValue = System.Convert.ToInt32(oValue, oIFormatProvider);
                } catch {
                    oToValue = 0;
                }
                break;
            case TypeCode.UInt32:
                try {
                    oToValue = System.Convert.ToUInt32(oValue, oIFormatProvider);
                } catch {
                    oToValue = 0u;
                }
                break;
            case TypeCode.Int64:
                try {
                    oToValue = System.Convert.ToInt64(oValue, oIFormatProvider);
                } catch {
                    oToValue = 0L;
                }
                break;
            case TypeCode.UInt64:
                try {
                    oToValue = System.Convert.ToUInt64(oValue, oIFormatProvider);
                } catch {
                    oToValue = 0UL;
                }
                break;
            case TypeCode.Single:
                try {
                    oToValue = System.Convert.ToSingle(oValue, oIFormatProvider);
                } catch {
                    oToValue = 0f;
                }
                break;
            case TypeCode.Double:
                try {
                    oToValue = System.Convert.ToDouble(oValue, oIFormatProvider);
                } catch {
                    oToValue = 0d;
                }
                break;
            case TypeCode.Decimal:
                try {
                    oToValue = System.Convert.ToDecimal(oValue, oIFormatProvider);
                } catch {
                    oToValue = 0.0m;
                }
                break;
            default:
                throw new ArgumentException("Η μεταβλητή που δόθηκε στην ρουτίνα 'ParseToType' δεν ανήκει σε ένα από τους ενσωματωμένους τύπους.");
            }

            return oToValue;
        }

/// <summary>
/// Αλλαγή του τύπου της μεταβλητής.
/// </summary>
/// <param name="oValue">Η μεταβλητή που άλλαζει τύπο</param>
/// <param name="oType">Ο νέος τύπος της μεταβλητής</param>
/// <param name="oIFormatProvider">Ο πάροχος μορφοποίησης</param>
/// <returns>Η νέα τιμή της μεταβλητής και με το νέο τύπο</returns>
        public static object ParseToType(object oValue, Type oType, IFormatProvider oIFormatProvider) {
            // Delegates like the Type overload above, with the same Empty and enum behaviour.
            TypeCode enuTypeCode = Type.GetTypeCode(oType);

            return ParseToType(oValue, enuTypeCode, oIFormatProvider);
        }

/// <summary>
/// Μετατροπή του ονόματος σε έγκυρο όνομα για Sql string, μέσα σε αγκύλες όταν περιέχει ειδικούς χαρακτήρες
/// </summary>
/// <param name="cName">Το όνομα για το οποίο ζητείται η αντιστοίχιση</param>
/// <param name="enuProviderType">Είδος provider</param>
/// <returns>Η αντιστοίχιση</returns>
        public static string ToSqlValidName(string cName, ProviderType enuProviderType) {
            // The name is returned unchanged when every character is a letter, a digit or an
            // underscore. An empty name skips the loop and comes back empty, and a null name
            // throws on cName.Length.
            string cRetData = cName;

            for(int nCounter = 0; nCounter < cName.Length; nCounter++) {
                // char.IsLetterOrDigit accepts any Unicode letter, so a Greek name such as
                // "Πελάτης" needs no brackets.
                if(!((cName[nCounter] == '_') || (char.IsLetterOrDigit(cName, nCounter)))) {
                    // Example: "Order Date" fails at the space and becomes "[Order Date]". The
                    // loop stops at the first such character, so the brackets are added once.
                    cRetData = "[" + cName + "]";
                    break;
                }
            }

            return cRetData;
        }

/// <summary>
/// Μετατροπή της στήλης για συμβατότητα με τον provider.
/// </summary>
/// <param name="stFieldName">Το όνομα της στήλης που θα μετατραπεί.</param>
/// <param name="enuProviderType">Είδος provider</param>
/// <param name="boForLikeOp">Το πεδίο μελετάται για την πρόταση WHERE, μετά από έναν τελεστή LIKE.</param>
/// <returns>Το όνομα της στήλης μετατρέψιμο στην ανάλογη μορφή για έγκυρο Sql string.</returns>
        public static string ToSqlFieldName(string stFieldName, ProviderType enuProviderType, bool boForLikeOp) {
            string stRetData = stFieldName;

            // Only a LIKE comparison changes the column. It is turned into text so that it can be
            // matched with a quoted pattern; otherwise the name passes through unchanged. Example:
            // "Price" becomes "CONVERT(NVARCHAR, Price)" for the default branch, or
            // "Format(Price)" for Jet.
            if(boForLikeOp) {
                switch(enuProviderType) {
                case ProviderType.MsJetOleDb:
                    stRetData = string.Format("Format({0})", stFieldName);
                    break;
                default:
                    stRetData = string.Format("CONVERT(NVARCHAR, {0})", stFieldName);
                    break;
                }
            }

            return stRetData;
        }

/// <summary>
/// Μετατροπή της τιμής για συμβατότητα με τον provider.
/// </summary>
/// <param name="obValue">Το object για το οποίο ζητείται η αντιστοίχιση.</param>
/// <param name="enuTypeCode">Ο τύπος του object που θ' αντικαταστήσει το παλιό object.</param>
/// <param name="enuProviderType">Είδος provider</param>
/// <param name="boForLikeOp">Το πεδίο μελετάται για την πρόταση WHERE, μετά από έναν τελεστή LIKE.</param>
/// <returns>Η τιμή μετατρέψιμη στην ανάλογη μορφή για έγκυρο Sql string.</returns>
        public static string ToSqlValue(object obValue, TypeCode enuTypeCode, ProviderType enuProviderType, bool boForLikeOp) {
            string stRetData = "";

            // Returns a fragment ready to be placed in SQL text: a quoted literal, a bare number,
            // a CONVERT call, or for null the predicate IS NULL rather than a value. When
            // boForLikeOp is set, every non-null non-text value is quoted so that it can be
            // compared with the text that ToSqlFieldName produces for the column.
            switch(enuTypeCode) {
            case TypeCode.Boolean:
                // A CLR null yields the IS NULL predicate in every case below, whatever the
                // provider.
                if(obValue == null) {
                    stRetData = "IS NULL";
                } else {
                    // Convert here is this class, so a value that cannot be read as a bool becomes
                    // false instead of throwing. The same holds for each case below; for example,
                    // "abc" given as Int32 is written as 0.
                    bool bData = Convert.ToBoolean(obValue);

                    if(boForLikeOp) {
                        switch (enuProviderType) {
                        case ProviderType.MsJetOleDb:
                            // bool.ToString gives "True" or "False", so the Jet LIKE form is
                            // 'True' or 'False'.
                            stRetData = "'" + bData.ToString() + "'";
                            break;
                        default:
                            // The default branch writes the text 1 or 0 for LIKE, the digits a bit
                            // column turns into as text.
                            stRetData = "N'" + (bData ? "1" : "0") + "'";
                            break;
                        }
                    } else {
                        switch(enuProviderType) {
                        case ProviderType.MsJetOleDb:
                            if(bData) {
                                // Jet stores true as -1, so a plain comparison uses -1 and 0; the
                                // default branch uses 1 and 0.
                                stRetData = "-1";
                            } else {
                                stRetData = "0";
                            }
                            break;
                        default:
                            if(bData) {
                                stRetData = "1";
                            } else {
                                stRetData = "0";
                            }
                            break;
                        }
                    }
                }
                break;
            case TypeCode.Char:
                if(obValue == null) {
                    stRetData = "IS NULL";
                } else {
                    char chData = Convert.ToChar(obValue);

                    switch (enuProviderType) {
                    case ProviderType.MsJetOleDb:
                        // Single quotes are doubled so that the value cannot end the literal
                        // early; a ' character becomes ''''. Jet gets a plain literal and the
                        // default branch gets an N'' Unicode literal.
                        stRetData = "'" + chData.ToString().Replace("'", "''") + "'";
                        break;
                    default:
                        stRetData = "N'" + chData.ToString().Replace("'", "''") + "'";
                        break;
                    }
                }
                break;
            case TypeCode.String:
                if(obValue == null) {
                    stRetData = "IS NULL";
                } else {
                    string stData = Convert.ToString(obValue);

                    switch (enuProviderType) {
                    case ProviderType.MsJetOleDb:
                        // Example: O'Brien becomes 'O''Brien' for Jet and N'O''Brien' for the
                        // default branch. boForLikeOp does not change text values, and no LIKE
                        // wildcards are added here.
                        stRetData = "'" + stData.Replace("'", "''") + "'";
                        break;
                    default:
                        stRetData = "N'" + stData.Replace("'", "''") + "'";
                        break;
                    }
                }
                break;
            case TypeCode.DateTime:
                if(obValue == null) {
                    stRetData = "IS NULL";
                } else {
                    DateTime daData = Convert.ToDateTime(obValue);

                    if(boForLikeOp) {
                        switch (enuProviderType) {
                        case ProviderType.MsJetOleDb:
                            // The "G" pattern of the invariant culture is month first; 15 March
                            // 2024 14:05 becomes '03/15/2024 14:05:00'.
                            stRetData = "'" + daData.ToString("G", CultureInfo.InvariantCulture) + "'";
                            break;
                        default:
                            // Mirrors the text that SQL Server gives for CONVERT(NVARCHAR,
                            // datetime) with no style: month abbreviation, day padded to two,
                            // year, then the 12-hour time padded to seven. 5 March 2024 14:05
                            // traces to "Mar", " 5", "2024", " 2:05PM", giving N'Mar  5 2024
                            // 2:05PM'.
                            stRetData = "N'" + daData.ToString("MMM", CultureInfo.InvariantCulture) + " " + daData.Day.ToString(CultureInfo.InvariantCulture).PadLeft(2) + " " + daData.ToString("yyyy", CultureInfo.InvariantCulture) + " " + daData.ToString("h:mmtt", CultureInfo.InvariantCulture).PadLeft(7) + "'";
                            break;
                        }
                    } else {
                        switch(enuProviderType) {
                        case ProviderType.MsJetOleDb:
                            // This is DateTime.MinValue, the fallback of ParseToType for an
                            // unreadable date, so a failed conversion is written as IS NULL
                            // instead of a year-one date.
                            if(daData == DateTime.Parse("01/01/0001", CultureInfo.InvariantCulture)) {
                                stRetData = "IS NULL";
                            } else {
                                // The invariant culture keeps the ":" separators and the Gregorian
                                // year whatever the current culture; the result is like
                                // #03-15-2024 14:05:00#.
                                stRetData = "#" + daData.ToString("MM-dd-yyyy HH:mm:ss", CultureInfo.InvariantCulture) + "#";
                            }
                            break;
                        default:
                            // SQL Server's datetime type starts on 1 January 1753, so any earlier
                            // value, including the MinValue fallback, is written as IS NULL.
                            if(daData < DateTime.Parse("01/01/1753", CultureInfo.InvariantCulture)) {
                                stRetData = "IS NULL";
                            } else {
                                // Example: 15 March 2024 14:05 becomes CONVERT(DATETIME,
                                // '2024-03-15 14:05:00', 102). The invariant culture keeps the
                                // digits and separators fixed under any current culture.
                                stRetData = "CONVERT(DATETIME, '" + daData.ToString("yyyy-MM-dd HH:mm:ss", CultureInfo.InvariantCulture) + "', 102)";
                            }
                            break;
                        }
                    }
                }
                break;
            case TypeCode.Byte:
                if(obValue == null) {
                    stRetData = "IS NULL";
                } else {
                    byte byData = Convert.ToByte(obValue);

                    if(boForLikeOp) {
                        switch (enuProviderType) {
                        case ProviderType.MsJetOleDb:
                            stRetData = "'" + byData.ToString("G", CultureInfo.InvariantCulture) + "'";
                            break;
                        default:
                            stRetData = "N'" + byData.ToString("G", CultureInfo.InvariantCulture) + "'";
                            break;
                        }
                    } else {
                        // Numbers are written bare with invariant digits and no group separators,
                        // e.g. -5 stays -5; only the LIKE form adds quotes.
                        stRetData = byData.ToString("G", CultureInfo.InvariantCulture);
                    }
                }
                break;
            case TypeCode.SByte:
                if(obValue == null) {
                    stRetData = "IS NULL";
                } else {
                    sbyte sbyData = Convert.ToSByte(obValue);

                    if(boForLikeOp) {
                        switch (enuProviderType) {
                        case ProviderType.MsJetOleDb:
                            stRetData = "'" + sbyData.ToString("G", CultureInfo.InvariantCulture) + "'";
                            break;
                        default:
                            stRetData = "N'" + sbyData.ToString("G", CultureInfo.InvariantCulture) + "'";
                            break;
                        }
                    } else {
                        stRetData = sbyData.ToString("G", CultureInfo.InvariantCulture);
                    }
                }
                break;
            case TypeCode.Int16:
                if(obValue == null) {
                    stRetData = "IS NULL";
                } else {
                    Int16 i16Data = Convert.ToInt16(obValue);

                    if(boForLikeOp) {
                        switch (enuProviderType) {
                        case ProviderType.MsJetOleDb:
                            stRetData = "'" + i16Data.ToString("G", CultureInfo.InvariantCulture) + "'";
                            break;
                        default:
                            stRetData = "N'" + i16Data.ToString("G", CultureInfo.InvariantCulture) + "'";
                            break;
                        }
                    } else {
                        stRetData = i16Data.ToString("G", CultureInfo.InvariantCulture);
                    }
                }
                break;
            case TypeCode.UInt16:
                if(obValue == null) {
                    stRetData = "IS NULL";
                } else {
                    UInt16 u16Data = Convert.ToUInt16(obValue);

                    if(boForLikeOp) {
                        switch (enuProviderType) {
                        case ProviderType.MsJetOleDb:
                            stRetData = "'" + u16Data.ToString("G", CultureInfo.InvariantCulture) + "'";
                            break;
                        default:
                            stRetData = "N'" + u16Data.ToString("G", CultureInfo.InvariantCulture) + "'";
                            break;
                        }
                    } else {
                        stRetData = u16Data.ToString("G", CultureInfo.InvariantCulture);
                    }
                }
                break;
            case TypeCode.Int32:
                if(obValue == null) {
                    stRetData = "IS NULL";
                } else {
                    int i32Data = Convert.ToInt32(obValue);

                    if(boForLikeOp) {
                        switch (enuProviderType) {
                        case ProviderType.MsJetOleDb:
                            stRetData = "'" + i32Data.ToString("G", CultureInfo.InvariantCulture) + "'";
                            break;
                        default:
                            stRetData = "N'" + i32Data.ToString("G", CultureInfo.InvariantCulture) + "'";
                            break;
                        }
                    } else {
                        stRetData = i32Data.ToString("G", CultureInfo.InvariantCulture);
                    }
                }
                break;
            case TypeCode.UInt32:
                if(obValue == null) {
                    stRetData = "IS NULL";
                } else {
                    UInt32 u32Data = Convert.ToUInt32(obValue);

                    if(boForLikeOp) {
                        switch (enuProviderType) {
                        case ProviderType.MsJetOleDb:
                            stRetData = "'" + u32Data.ToString("G", CultureInfo.InvariantCulture) + "'";
                            break;
                        default:
                            stRetData = "N'" + u32Data.ToString("G", CultureInfo.InvariantCulture) + "'";
                            break;
                        }
                    } else {
                        stRetData = u32Data.ToString("G", CultureInfo.InvariantCulture);
                    }
                }
                break;
            case TypeCode.Int64:
                if(obValue == null) {
                    stRetData = "IS NULL";
                } else {
                    Int64 i64Data = Convert.ToInt64(obValue);

                    if(boForLikeOp) {
                        switch (enuProviderType) {
                        case ProviderType.MsJetOleDb:
                            stRetData = "'" + i64Data.ToString("G", CultureInfo.InvariantCulture) + "'";
                            break;
                        default:
                            stRetData = "N'" + i64Data.ToString("G", CultureInfo.InvariantCulture) + "'";
                            break;
                        }
                    } else {
                        stRetData = i64Data.ToString("G", CultureInfo.InvariantCulture);
                    }
                }
                break;
            case TypeCode.UInt64:
                if(obValue == null) {
                    stRetData = "IS NULL";
                } else {
                    UInt64 u64Data = Convert.ToUInt64(obValue);

                    if(boForLikeOp) {
                        switch (enuProviderType) {
                        case ProviderType.MsJetOleDb:
                            stRetData = "'" + u64Data.ToString("G", CultureInfo.InvariantCulture) + "'";
                            break;
                        default:
                            stRetData = "N'" + u64Data.ToString("G", CultureInfo.InvariantCulture) + "'";
                            break;
                        }
                    } else {
                        stRetData = u64Data.ToString("G", CultureInfo.InvariantCulture);
                    }
                }
                break;
            case TypeCode.Single:
                if(obValue == null) {
                    stRetData = "IS NULL";
                } else {
                    Single sgData = Convert.ToSingle(obValue);

                    if(boForLikeOp) {
                        switch (enuProviderType) {
                        case ProviderType.MsJetOleDb:
                            // "R" writes the shortest text that reads back to the same float, e.g.
                            // 0.1f gives 0.1. Large values use exponent form, such as 1E+20.
                            stRetData = "'" + sgData.ToString("R", CultureInfo.InvariantCulture) + "'";
                            break;
                        default:
                            stRetData = "N'" + sgData.ToString("R", CultureInfo.InvariantCulture) + "'";
                            break;
                        }
                    } else {
                        stRetData = sgData.ToString("R", CultureInfo.InvariantCulture);
                    }
                }
                break;
            case TypeCode.Double:
                if(obValue == null) {
                    stRetData = "IS NULL";
                } else {
                    Double dbData = Convert.ToDouble(obValue);

                    if(boForLikeOp) {
                        switch (enuProviderType) {
                        case ProviderType.MsJetOleDb:
                            stRetData = "'" + dbData.ToString("R", CultureInfo.InvariantCulture) + "'";
                            break;
                        default:
                            stRetData = "N'" + dbData.ToString("R", CultureInfo.InvariantCulture) + "'";
                            break;
                        }
                    } else {
                        stRetData = dbData.ToString("R", CultureInfo.InvariantCulture);
                    }
                }
                break;
            case TypeCode.Decimal:
                if(obValue == null) {
                    stRetData = "IS NULL";
                } else {
                    decimal deData = Convert.ToDecimal(obValue);

                    if(boForLikeOp) {
                        switch (enuProviderType) {
                        case ProviderType.MsJetOleDb:
                            stRetData = "'" + deData.ToString("G", CultureInfo.InvariantCulture) + "'";
                            break;
                        default:
                            stRetData = "N'" + deData.ToString("G", CultureInfo.InvariantCulture) + "'";
                            break;
                        }
                    } else {
                        // Decimal "G" keeps the stored scale, so 1.50m is written as 1.50 and not
                        // 1.5.
                        stRetData = deData.ToString("G", CultureInfo.InvariantCulture);
                    }
                }
                break;
            default:
                // Type codes without a case (Empty, Object, DBNull) throw ArgumentException.
                throw new ArgumentException("Η μεταβλητή που δόθηκε στην ρουτίνα 'ParseToType' δεν ανήκει σε ένα από τους ενσωματωμένους τύπους.");
            }

            return stRetData;
        }

/// <summary>
/// Μετατροπή της τιμής για συμβατότητα με τον provider.
/// </summary>
/// <param name="obValue">Το object για το οποίο ζητείται η αντιστοίχιση.</param>
/// <param name="oType">Ο τύπος του object που θ' αντικαταστήσει το παλιό object.</param>
/// <param name="enuProviderType">Είδος provider</param>
/// <param name="boForLikeOp">Το πεδίο μελετάται για την πρόταση WHERE, μετά από έναν τελεστή LIKE.</param>
/// <returns>Η τιμή μετατρέψιμη στην ανάλογη μορφή για έγκυρο Sql string.</returns>
        public static string ToSqlValue(object obValue, Type oType, ProviderType enuProviderType, bool boForLikeOp) {
            // A null type gives TypeCode.Empty and so throws; an enum type gives its underlying
            // integer code, so the enum is written as its number.
            TypeCode enuTypeCode = Type.GetTypeCode(oType);

            return ToSqlValue(obValue, enuTypeCode, enuProviderType, boForLikeOp);
        }

/// <summary>
/// Μετατροπή της τιμής για συμβατότητα με τον provider.
/// </summary>
/// <param name="obNotNullValue">Το object για το οποίο ζητείται η αντιστοίχιση που δεν είναι CLR null.</param>
/// <param name="enuProviderType">Είδος provider</param>
/// <param name="boForLikeOp">Το πεδίο μελετάται για την πρόταση WHERE, μετά από έναν τελεστή LIKE.</param>
/// <returns>Η τιμή μετατρέψιμη στην ανάλογη μορφή για έγκυρο Sql string.</returns>
        public static string ToSqlValue(object obNotNullValue, ProviderType enuProviderType, bool boForLikeOp) {
            // The runtime type picks the case, so a null argument throws NullReferenceException
            // here before any conversion.
            Type oType = obNotNullValue.GetType();
            // Passing the value through ParseToType as its own type leaves a built-in value as it
            // is. A type outside the handled codes, such as Guid or DBNull, makes ParseToType
            // throw ArgumentException. Example: a boxed 42 stays an Int32 and is written as 42.
            object oToValue = ParseToType(obNotNullValue, oType);

            return ToSqlValue(oToValue, oType, enuProviderType, boForLikeOp);
        }

/// <summary>
/// Μετατροπή της στήλης για συμβατότητα με τον provider ώστε να εκτελεστεί σωστά από την FindRecord.
/// </summary>
/// <param name="fieldNameToConv">Το όνομα της στήλης που θα μετατραπεί.</param>
/// <param name="enuProviderType">Είδος provider</param>
/// <returns>Το όνομα της στήλης μετατρέψιμο στην ανάλογη μορφή για έγκυρο Sql string.</returns>
        public static string ToSqlFieldNameForFindRecord(string fieldNameToConv, ProviderType enuProviderType) {
            string stRetValue = "";

            // The column is always turned into text, with or without LIKE, so that it can be
            // compared with the quoted text from ToSqlValueForFindRecord. Style 103 makes SQL
            // Server write dates as dd/mm/yyyy.
            switch(enuProviderType) {
            case ProviderType.MsJetOleDb:
                stRetValue = string.Format("Format({0})", fieldNameToConv);
                break;
            default:
                stRetValue = string.Format("CONVERT(NVARCHAR, {0}, 103)", fieldNameToConv);
                break;
            }

            return stRetValue;
        }

/// <summary>
/// Μετατροπή της τιμής για συμβατότητα με τον provider ώστε να εκτελεστεί σωστά από την FindRecord.
/// </summary>
/// <param name="obValue">Η τιμή που θα μετατραπεί</param>
/// <param name="enuProviderType">Είδος provider</param>
/// <returns>Η τιμή μετατρέψιμη στην ανάλογη μορφή για έγκυρο Sql string.</returns>
        public static string ToSqlValueForFindRecord(object obValue, ProviderType enuProviderType) {
            // A null obValue throws a NullReferenceException on ToString(); the text comes from
            // the current culture, except for SQL Server bit and date values below, and quotes
            // are doubled as in ToSqlValue.
            string stRetValue = "";

            switch(enuProviderType) {
            case ProviderType.MsJetOleDb:
                // Jet gets the value's own ToString text with quotes doubled; bool and DateTime
                // have no special form in this branch.
                stRetValue = "'" + obValue.ToString().Replace("'", "''") + "'";
                break;
            default:
                // CONVERT(NVARCHAR, ..., 103) gives 1 or 0 for a bit column and dd/mm/yyyy for a
                // date column, so such values are written the same way.
                if(obValue is bool) {
                    stRetValue = "N'" + ((bool)obValue ? "1" : "0") + "'";
                } else if(obValue is DateTime) {
                    // Example: 15 March 2024 becomes N'15/03/2024'. The invariant culture keeps
                    // '/' as the separator, since in a custom pattern '/' stands for the culture's
                    // date separator.
                    stRetValue = "N'" + ((DateTime)obValue).ToString("dd/MM/yyyy", CultureInfo.InvariantCulture) + "'";
                } else {
                    stRetValue = "N'" + obValue.ToString().Replace("'", "''") + "'";
                }
                break;
            }

            return stRetValue;
        }

        /// <summary>
        /// Each typed helper unboxes the result of ParseToType. Because every fallback there is
        /// boxed as the exact requested type, the cast does not fail, and input that cannot be
        /// converted gives zero, false, '\0' or DateTime.MinValue instead of an exception.
        /// </summary>
        public static bool ToBoolean(object poValue) {
            return (bool) ParseToType(poValue, typeof(bool));
        }

        public static byte ToByte(object poValue) {
            return (byte) ParseToType(poValue, typeof(byte));
        }

        public static decimal ToDecimal(object poValue) {
            return (decimal) ParseToType(poValue, typeof(decimal));
        }

        public static double ToDouble(object poValue) {
            return (double) ParseToType(poValue, typeof(double));
        }

        public static Int16 ToInt16(object poValue) {
            return (Int16) ParseToType(poValue, typeof(Int16));
        }

        public static Int32 ToInt32(object poValue) {
            return (Int32) ParseToType(poValue, typeof(Int32));
        }

        public static Int64 ToInt64(object poValue) {
            return (Int64) ParseToType(poValue, typeof(Int64));
        }

        public static sbyte ToSByte(object poValue) {
            return (sbyte) ParseToType(poValue, typeof(sbyte));
        }

        public static float ToSingle(object poValue) {
            return (float) ParseToType(poValue, typeof(float));
        }

        public static UInt16 ToUInt16(object poValue) {
            return (UInt16) ParseToType(poValue, typeof(UInt16));
        }

        public static UInt32 ToUInt32(object poValue) {
            return (UInt32) ParseToType(poValue, typeof(UInt32));
        }

        public static UInt64 ToUInt64(object poValue) {
            return (UInt64) ParseToType(poValue, typeof(UInt64));
        }

        /// <summary>
        /// Example: "AB" is not a single character, so System.Convert throws FormatException and
        /// the result is '\0'.
        /// </summary>
        public static Char ToChar(object poValue) {
            return (Char) ParseToType(poValue, typeof(Char));
        }

        public static string ToString(object poValue) {
            return (string) ParseToType(poValue, typeof(string));
        }

        /// <summary>
        /// An unreadable value returns DateTime.MinValue rather than throwing, so callers can test
        /// for that value.
        /// </summary>
        public static DateTime ToDateTime(object poValue) {
            return (DateTime) ParseToType(poValue, typeof(DateTime));
        }

/// <summary>
/// Μετατροπή της τιμής σε ημερομηνία.
/// </summary>
/// <param name="poValue">Το object για το οποίο ζητείται η αντιστοίχιση</param>
/// <returns>Επιστρέφει ημερομηνία εάν το είδος της μεταβλητής είναι DATE ή DATETIME</returns>
        public static DateTime ToDate(object poValue) {
            DateTime daData = (DateTime) ParseToType(poValue, typeof(DateTime));

            // Keeps only the date: 15 March 2024 14:05:30 becomes 15 March 2024 00:00:00 with an
            // unspecified kind. An unreadable value gives 1 January 0001.
            return new DateTime(daData.Year, daData.Month, daData.Day);
        }

/// <summary>
/// Μετατροπή του τύπου της σε ώρα.
/// </summary>
/// <param name="poValue">Το object για το οποίο ζητείται η αντιστοίχιση</param>
/// <returns>Επιστρέφει ώρα εάν το είδος της μεταβλητής είναι TIME ή DATETIME</returns>
        public static DateTime ToTime(object poValue) {
          DateTime daData = (DateTime) ParseToType(poValue, typeof(DateTime));

          // Keeps the hour, minute and second on 1 January 0001 and drops the milliseconds: 15
          // March 2024 14:05:30.250 becomes 0001-01-01 14:05:30.
          return new DateTime(1, 1, 1, daData.Hour, daData.Minute, daData.Second);
        }

/// <summary>
/// Ελεγχος MinMax περιόδου ημερομηνίας.
/// </summary>
/// <param name="daCheckedDate">Η ημερομηνία που θα ελεγθεί</param>
/// <param name="enuProviderType">Είδος provider</param>
/// <returns>Επιστρέφει αληθές εάν το είδος της ημερομηνίας επιτρέπεται να διαβαστεί από την ΡΒ, αλλιώς ψευδές</returns>
        public static bool IsDateTimeOK(DateTime daCheckedDate, ProviderType enuProviderType) {
            bool boIsOK = true;
            DateTime daMinDate, daMaxDate;

            // The Jet branch uses the whole DateTime range, so it always returns true. The default
            // branch uses the limits of SqlDateTime, from 1 January 1753 to the end of 31 December
            // 9999; for example, 1 January 1700 gives false.
            switch(enuProviderType) {
            case ProviderType.MsJetOleDb:
                daMinDate = DateTime.MinValue;
                daMaxDate = DateTime.MaxValue;
                break;
            default:
                daMinDate = System.Data.SqlTypes.SqlDateTime.MinValue.Value;
                daMaxDate = System.Data.SqlTypes.SqlDateTime.MaxValue.Value;
                break;
            }

            if(daCheckedDate < daMinDate || daCheckedDate > daMaxDate) {
                boIsOK = false;
            }

            return boIsOK;
        }
    }
}
