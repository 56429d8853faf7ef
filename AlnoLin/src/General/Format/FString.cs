/*
 * Wraps a string as a nullable field with a maximum length, and supplies static text helpers for
 * SQL literals, decimal separators and keyword-based splitting. Every change to the value goes
 * through CheckValueLen first, which cuts the value to LenOfDigits and raises UnfittingValue. It
 * then goes to BeforeChangeValue, whose handlers may cancel it, and AfterChangeValue runs once the
 * value is stored. Null is kept as the rboIsNull flag beside rstValue, which SetNull resets to an
 * empty string. The two split helpers share CheckIfPrevOrNextStrExist and CheckIfIncludedInChars
 * to skip matches that sit next to given text or inside a bracket pair.
 */
using System;
using System.Collections.Specialized;
using System.Windows.Forms;
using System.Data;
using System.Globalization;
using AlnoLin.Data;

namespace AlnoLin.General.Format
{
	public class FString : IField
	{
		const string costDefaultFormat = "";
		/// <summary>
		/// Lower bound for LenOfDigits; the setter raises smaller values to it, so a length of zero
		/// is allowed and truncates every value to an empty string.
		/// </summary>
		const int coinMinLenOfDigits = 0;

		/// <summary>
		/// Stays an empty string while rboIsNull is true, so string operations on it keep working
		/// even when the field is null.
		/// </summary>
		private string rstValue;
		/// <summary>
		/// Maximum number of characters kept; CheckValueLen truncates longer input to this length.
		/// </summary>
		private int rinLenOfDigits;
		private int rinLenOfDecimalDigits;
		private string rstNullText;
		private string rstFormat;
		private bool rboAllowNull;
		/// <summary>
		/// Null state, kept separately from rstValue; only SetNull sets it to true, and SetValue
		/// and AllowNull clear it.
		/// </summary>
		private bool rboIsNull;

		public static TypeCode GetFieldTypeCode()
		{
			return TypeCode.String;
		}

		public static int MaxLenOfDigits
		{
			get { return int.MaxValue; }
		}

		#region Functions

		/// <summary>
		/// Replaces the current culture's decimal separator with a period. The Decimal type code
		/// uses the currency separator and every other type uses the number separator. For example,
		/// "1,5" becomes "1.5" under a culture that uses a comma, and the input is returned
		/// unchanged when the separator is already a period. Group separators are left as they are.
		/// </summary>
		public static string DecimalSepAnyToInvariant(string stNumberStr, TypeCode enuTypeCode)
		{
			string stDigitStr = stNumberStr;
			string stDecimalSeparator = "";

			if (enuTypeCode == TypeCode.Decimal)
				stDecimalSeparator = CultureInfo.CurrentCulture.NumberFormat.CurrencyDecimalSeparator;
			else
				stDecimalSeparator = CultureInfo.CurrentCulture.NumberFormat.NumberDecimalSeparator;

			if (!stDecimalSeparator.Equals("."))
				stDigitStr = stNumberStr.Replace(stDecimalSeparator, ".");

			return stDigitStr;
		}

        /// <summary>
        /// Builds a quoted SQL string literal by doubling each single quote, so "it's" becomes
        /// 'it''s' for Jet OLE DB and N'it''s' for any other provider. The N prefix marks the
        /// literal as Unicode.
        /// </summary>
        public static string ToSqlString(string stValue, ProviderType enuProviderType, bool boForLikeOp)
		{
			string stSqlStr = "";

			switch ( enuProviderType )
			{
				case ProviderType.MsJetOleDb:
					stSqlStr = "'" + stValue.Replace("'", "''") + "'";
					break;				

				default:
					stSqlStr = "N'" + stValue.Replace("'", "''") + "'";
					break;
			}

			return stSqlStr;
		}

        /// <summary>
        /// Returns a predicate fragment rather than a literal, so a caller that receives it must
        /// put it after the field name in place of an "=" comparison.
        /// </summary>
        public static string ToSqlNullString(ProviderType enuProviderType)
		{
			return "IS NULL";
		}

        public static string ToSqlFieldName(string stFieldName, ProviderType enuProviderType, bool boForLikeOp)
		{
			string stSqlStr = "";

			switch ( enuProviderType )
			{
				case ProviderType.MsJetOleDb:
					stSqlStr = stFieldName;
					break;

				default:
					stSqlStr = stFieldName;
					break;
			}

			return stSqlStr;
		}

		/// <summary>
		/// Cuts text into the segments that follow each ordinal string, taken in the order given.
		/// Element 0 of the result holds the segment texts and element 1 holds the ordinal as
		/// matched. Example: "a FROM t WHERE x" with "FROM","WHERE" gives [" t ", " x"] and
		/// ["FROM","WHERE"]. Text before the first match is dropped. An ordinal that is not found
		/// adds an empty segment together with its original spelling. Both collections always get
		/// exactly one entry per ordinal.
		/// </summary>
		public static StringCollection[] SplitFromTo(string cTextToSplit, bool bIgnoreCase, bool bIgnoreSpacesToSearceStr,
		   string cExcludeOrdinalIfPrevStrStart, string cExcludeOrdinalIfNextStrStart, char[] haExcludeOrdinalIfIncluded, params string[] caOrdinalStrs)
		{
			// The exclusion chars must be empty or exactly an opening and a closing character,
			// because CheckIfIncludedInChars reads indexes 0 and 1.
			if (haExcludeOrdinalIfIncluded.Length == 1 || haExcludeOrdinalIfIncluded.Length > 2)
				throw new ArgumentOutOfRangeException("haExcludeOrdinalIfIncluded[]",
				 "Ο πίνακας χαρακτήρων στην 'SplitFromTo' θα πρέπει να είναι κενός ή να περιέχει δύο (2) χαρακτήρες.");

			string cTextToSearch = cTextToSplit;
			string cExceedSpacesToFinalText = "";
			int iOrdinalLen = caOrdinalStrs.Length;
			if (bIgnoreSpacesToSearceStr)
			{
				// Counts the trailing whitespace before trimming, so the last segment can get it
				// back at the end (see the else branch below).
				cExceedSpacesToFinalText = new string(' ', cTextToSplit.Length - cTextToSplit.TrimEnd(new char[]{}).Length);
				cTextToSplit = cTextToSplit.Trim();
				cTextToSearch = cTextToSplit;
			}

			StringCollection[] cnaValuesOrdinals = new StringCollection[2];
			cnaValuesOrdinals[0] = new StringCollection();
			cnaValuesOrdinals[1] = new StringCollection();

			// Keeps the original spelling of the ordinals, because they may be upper-cased in
			// place below and a not-found entry must report the caller's text.
			string[] caBackOrdinalsStrs = new string[iOrdinalLen];
			caOrdinalStrs.CopyTo(caBackOrdinalsStrs,0);
			if (bIgnoreCase)
			{
				// Only the search copy is upper-cased. Positions found in it are then used on
				// cTextToSplit, which keeps its case, so both strings must stay the same length.
				cTextToSearch = cTextToSearch.ToUpper();
				for (int i = 0; i < iOrdinalLen; i++)
					caOrdinalStrs[i] = caOrdinalStrs[i].ToUpper();
			}

			for (int j = 0; j < iOrdinalLen; j++)
			{
				int iFirstFoundXPos = -1;
				int iFirstLenW = caOrdinalStrs[j].Length;
				int iFirstSearchIndex = 0;
				bool boRepeat = false;
				// Searches for the next occurrence of the ordinal, moving past any match that the
				// prefix/suffix or bracket rules exclude, until a match is accepted or none
				// remains.
				do
				{
					iFirstFoundXPos = cTextToSearch.IndexOf(caOrdinalStrs[j], iFirstSearchIndex);
					if (iFirstFoundXPos > -1)
					{
						if (CheckIfPrevOrNextStrExist(cTextToSearch, cExcludeOrdinalIfPrevStrStart, cExcludeOrdinalIfNextStrStart, bIgnoreSpacesToSearceStr, iFirstLenW, iFirstFoundXPos)
							||
							CheckIfIncludedInChars(cTextToSearch, haExcludeOrdinalIfIncluded, bIgnoreSpacesToSearceStr, iFirstLenW, iFirstFoundXPos))
						{
							iFirstSearchIndex = iFirstFoundXPos + iFirstLenW;
							boRepeat = true;
						}
						else	boRepeat = false;
					}
					else boRepeat = false;
				}
				while (boRepeat);
				if (iFirstFoundXPos > -1)
				{
					int iSecondFoundXPos = -1;
					// Finds where this segment ends by looking for the later ordinals in list
					// order, starting just after the current match. The first ordinal that has an
					// accepted match wins, even if another later ordinal occurs earlier in the
					// text.
					for (int k = j+1; k < iOrdinalLen; k++)
					{
						int iSecondLenW = caOrdinalStrs[k].Length;
						int iSecondSearchIndex = iFirstFoundXPos + iFirstLenW;
						boRepeat = false;
						do
						{
							iSecondFoundXPos = cTextToSearch.IndexOf(caOrdinalStrs[k], iSecondSearchIndex);
							if (iSecondFoundXPos > -1)
							{
								if (CheckIfPrevOrNextStrExist(cTextToSearch, cExcludeOrdinalIfPrevStrStart, cExcludeOrdinalIfNextStrStart, bIgnoreSpacesToSearceStr, iSecondLenW, iSecondFoundXPos)
									||
									CheckIfIncludedInChars(cTextToSearch, haExcludeOrdinalIfIncluded, bIgnoreSpacesToSearceStr, iSecondLenW, iSecondFoundXPos))
								{
									iSecondSearchIndex = iSecondFoundXPos + iSecondLenW;
									boRepeat = true;
								}
								else	boRepeat = false;
							}
							else boRepeat = false;
						}
						while (boRepeat);
						if (iSecondFoundXPos > -1)
							break;
					}

					if (iSecondFoundXPos > -1)
					{
						cnaValuesOrdinals[0].Add( cTextToSplit.Substring(iFirstFoundXPos+iFirstLenW, iSecondFoundXPos-(iFirstFoundXPos+iFirstLenW)) );
						cnaValuesOrdinals[1].Add( cTextToSplit.Substring(iFirstFoundXPos, iFirstLenW) );
						// Cuts the text so that it starts at the next ordinal. The next pass of j
						// then finds that ordinal at position 0.
						cTextToSplit = cTextToSplit.Remove(0, iSecondFoundXPos);
						cTextToSearch = cTextToSearch.Remove(0, iSecondFoundXPos);
					}
					else
					{
						// No later ordinal follows, so this segment runs to the end of the text
						// and gets the trimmed trailing spaces back. The text is then emptied, so
						// any remaining ordinals report empty segments.
						cnaValuesOrdinals[0].Add( cTextToSplit.Substring(iFirstFoundXPos+iFirstLenW, cTextToSplit.Length-(iFirstFoundXPos+iFirstLenW)) + cExceedSpacesToFinalText );
						cnaValuesOrdinals[1].Add( cTextToSplit.Substring(iFirstFoundXPos, iFirstLenW) );
						cExceedSpacesToFinalText = "";
						cTextToSplit = cTextToSplit.Remove(0, cTextToSplit.Length);
						cTextToSearch = cTextToSearch.Remove(0, cTextToSearch.Length);
					}
				}
				else
				{
					cnaValuesOrdinals[0].Add("");
					cnaValuesOrdinals[1].Add( caBackOrdinalsStrs[j] );
				}
			}

			caBackOrdinalsStrs = null;
			return cnaValuesOrdinals;
		}

		/// <summary>
		/// Splits text at every accepted occurrence of any of the delimiters, always taking the
		/// earliest one next. Element 0 of the result holds the pieces and element 1 holds the
		/// matched delimiter; the last piece is paired with "". Example: "x AND y OR z" with
		/// "AND","OR" gives ["x "," y "," z"] and ["AND","OR",""]. With no matches, the whole text
		/// comes back as a single piece.
		/// </summary>
		public static StringCollection[] SplitFirstOf(string cTextToSplit, bool bIgnoreCase, bool bIgnoreSpacesToSearceStr,
		   string cExcludeSplitIfPrevStrStart, string cExcludeSplitIfNextStrStart, char[] haExcludeOrdinalIfIncluded, params string[] caFirstFrom)
		{
			if (haExcludeOrdinalIfIncluded.Length == 1 || haExcludeOrdinalIfIncluded.Length > 2)
				throw new ArgumentOutOfRangeException("haExcludeOrdinalIfIncluded[]",
				 "Ο πίνακας χαρακτήρων στην 'SplitFirstOf' θα πρέπει να είναι κενός ή να περιέχει δύο (2) χαρακτήρες.");

			string cTextToSearch = cTextToSplit;
			int iFirstFromLen = caFirstFrom.Length;
			if (bIgnoreSpacesToSearceStr)
			{
				cTextToSplit = cTextToSplit.Trim();
				cTextToSearch = cTextToSplit;
			}

			StringCollection[] cnaValuesFirstOf = new StringCollection[2];
			cnaValuesFirstOf[0] = new StringCollection();
			cnaValuesFirstOf[1] = new StringCollection();
			
			int[] iaFirstFromFoundPos = new int[iFirstFromLen];
			
			string[] caBackFirstFrom = new string[iFirstFromLen];
			caFirstFrom.CopyTo(caBackFirstFrom,0);
			if (bIgnoreCase)
			{
				cTextToSearch = cTextToSearch.ToUpper();
				for (int i = 0; i < iFirstFromLen; i++)
					caFirstFrom[i] = caFirstFrom[i].ToUpper();
			}

			// Each pass finds the first accepted position of every delimiter in the remaining
			// text, takes the earliest one, and removes everything up to and including it. The
			// loop ends when no delimiter is left.
			while (true)
			{
				for (int j = 0; j < iFirstFromLen; j++)
				{
					iaFirstFromFoundPos[j] = -1;
					int iFirstFromStrLen = caFirstFrom[j].Length;
					int iSearchIndex = 0;
					bool boRepeat = false;
					do
					{
						iaFirstFromFoundPos[j] = cTextToSearch.IndexOf(caFirstFrom[j], iSearchIndex);
						if (iaFirstFromFoundPos[j] > -1)
						{
							if (CheckIfPrevOrNextStrExist(cTextToSearch, cExcludeSplitIfPrevStrStart, cExcludeSplitIfNextStrStart, bIgnoreSpacesToSearceStr, iFirstFromStrLen, iaFirstFromFoundPos[j])
								||
								CheckIfIncludedInChars(cTextToSearch, haExcludeOrdinalIfIncluded, bIgnoreSpacesToSearceStr, iFirstFromStrLen, iaFirstFromFoundPos[j]))
							{
								iSearchIndex = iaFirstFromFoundPos[j] + iFirstFromStrLen;
								boRepeat = true;
							}
							else	boRepeat = false;
						}
						else boRepeat = false;
					}
					while (boRepeat);
				}

				int iMinPosition = int.MaxValue;
				int iMinPositionW = -1;
				for (int k = 0; k < iFirstFromLen; k++)
				{
					// The strict less-than means that when two delimiters match at the same
					// position, the one listed first wins.
					if (iaFirstFromFoundPos[k] > -1 && iaFirstFromFoundPos[k] < iMinPosition)
					{
						iMinPosition = iaFirstFromFoundPos[k];
						iMinPositionW = k;
					}
				}

				if (iMinPositionW > -1)
				{
					cnaValuesFirstOf[0].Add( cTextToSplit.Substring(0, iaFirstFromFoundPos[iMinPositionW]) );
					// The length comes from the original-case delimiter, while the text comes from
					// cTextToSplit, so the piece keeps the case it has in the input.
					cnaValuesFirstOf[1].Add( cTextToSplit.Substring(iaFirstFromFoundPos[iMinPositionW], caBackFirstFrom[iMinPositionW].Length) );
					cTextToSplit = cTextToSplit.Remove(0, iaFirstFromFoundPos[iMinPositionW] + caBackFirstFrom[iMinPositionW].Length );
					cTextToSearch = cTextToSearch.Remove(0, iaFirstFromFoundPos[iMinPositionW] + caBackFirstFrom[iMinPositionW].Length );
				}
				else break;
			}

			cnaValuesFirstOf[0].Add( cTextToSplit.Substring(0, cTextToSearch.Length) );
			cnaValuesFirstOf[1].Add("");

			caBackFirstFrom = null;
			return cnaValuesFirstOf;
		}

		/// <summary>
		/// Returns true when the text before the match ends with cPrevStr, or the text after it
		/// starts with cNextStr; the split helpers then skip that match. An empty cPrevStr or
		/// cNextStr turns off that side. When bIgnoreSpaces is true, the surrounding text is
		/// trimmed first, so spaces between the match and the marker do not matter.
		/// </summary>
		private static bool CheckIfPrevOrNextStrExist(string cCheckedStr, string cPrevStr, string cNextStr,
			bool bIgnoreSpaces, int iFoundStrLen, int iFoundPosition)
		{
			bool boPrevOrNextExist = false;
			if (cPrevStr.Length > 0)
			{
				string cPrevTextExtracted = cCheckedStr.Substring(0, iFoundPosition);
				if (bIgnoreSpaces)
					cPrevTextExtracted = cPrevTextExtracted.Trim();
				if (cPrevTextExtracted.EndsWith(cPrevStr))
					boPrevOrNextExist = true;
				else	boPrevOrNextExist = false;
			}
			else
				boPrevOrNextExist = false;
		
			if (!boPrevOrNextExist)
			{
				if (cNextStr.Length > 0)
				{
					// Checked only when the previous-text test did not already exclude the match.
					string cNextTextExtracted = cCheckedStr.Remove(0, iFoundPosition + iFoundStrLen);
					if (bIgnoreSpaces)
						cNextTextExtracted = cNextTextExtracted.Trim();
					if (cNextTextExtracted.StartsWith(cNextStr))
						boPrevOrNextExist = true;
					else	boPrevOrNextExist = false;
				}
				else
					boPrevOrNextExist = false;
			}

			return boPrevOrNextExist;
		}

		/// <summary>
		/// Returns true when the match lies inside a pair of bracket characters, given as [open,
		/// close]. The method scans backward for whichever of the two comes first, and if that is
		/// the opener it scans forward for the closer. Example with '(' and ')': in "f(a AND b) AND
		/// c", the first AND returns true and is skipped, while the second returns false because a
		/// ')' is met first when scanning backward.
		/// </summary>
		private static bool CheckIfIncludedInChars(string cCheckedStr, char[] haCharsToIncluded,
			bool bIgnoreSpaces, int iFoundStrLen, int iFoundPosition)
		{
			bool boPrevOrNextExist = false;
			if (haCharsToIncluded.Length != 0)
			{
				char chCharStart = haCharsToIncluded[0];
				char chCharEnd = haCharsToIncluded[1];
				string cTextExtracted = cCheckedStr.Substring(0, iFoundPosition);
				if (bIgnoreSpaces)
					cTextExtracted = cTextExtracted.Trim();
				for (int i = cTextExtracted.Length-1; i > -1; i--)
					if (cTextExtracted[i] == chCharEnd)
					{
						boPrevOrNextExist = false;
						break;
					}
					else if (cTextExtracted[i] == chCharStart)
					{
						boPrevOrNextExist = true;
						break;
					}

				if (boPrevOrNextExist)
				{
					cTextExtracted = cCheckedStr.Remove(0, iFoundPosition + iFoundStrLen);
					if (bIgnoreSpaces)
						cTextExtracted = cTextExtracted.Trim();
					// Reset so that the result is true only if the forward scan also finds a
					// closer before any opener; a missing closer counts as not enclosed.
					boPrevOrNextExist = false;
					for (int i = 0; i < cTextExtracted.Length; i++)
						if (cTextExtracted[i] == chCharStart)
						{
							boPrevOrNextExist = false;
							break;
						}
						else if (cTextExtracted[i] == chCharEnd)
						{
							boPrevOrNextExist = true;
							break;
						}
				}
			}

			return boPrevOrNextExist;
		}

		/// <summary>
		/// Keeps the text up to and including the last occurrence of the marker and drops the rest.
		/// For example, "a.b.c" with "." gives "a.b.". The input is returned unchanged when either
		/// string is empty, when the marker is not found, or when it already ends the text.
		/// </summary>
		public static string RemoveAfterLastOf(string stStrToScan, string stStrAfterFromToRemove)
		{
			string stScanedStr = stStrToScan;
			int iScanedStrLen = stStrToScan.Length;
			int iFoundStrLen = stStrAfterFromToRemove.Length;
			if (iScanedStrLen > 0 && iFoundStrLen > 0)
			{
				iScanedStrLen --;
				iFoundStrLen --;
				int iFoundPosition = stStrToScan.LastIndexOf(stStrAfterFromToRemove);
				// The lengths were decremented above, so this is the index of the marker's last
				// character, and the Remove call below keeps everything through that index.
				int iEndFoundStrPosition = iFoundPosition + iFoundStrLen;
				if (iFoundPosition > -1 && iEndFoundStrPosition < iScanedStrLen)
				{
					stScanedStr = stStrToScan.Remove(iEndFoundStrPosition + 1, iScanedStrLen - iEndFoundStrPosition);
				}
			}
			return stScanedStr;
		}

		/// <summary>
		/// Same as RemoveAfterLastOf but cuts after the first occurrence, so "a.b.c" with "." gives
		/// "a.".
		/// </summary>
		public static string RemoveAfterFirstOf(string stStrToScan, string stStrAfterFromToRemove)
		{
			string stScanedStr = stStrToScan;
			int iScanedStrLen = stStrToScan.Length;
			int iFoundStrLen = stStrAfterFromToRemove.Length;
			if (iScanedStrLen > 0 && iFoundStrLen > 0)
			{
				iScanedStrLen --;
				iFoundStrLen --;
				int iFoundPosition = stStrToScan.IndexOf(stStrAfterFromToRemove);
				int iEndFoundStrPosition = iFoundPosition + iFoundStrLen;
				if (iFoundPosition > -1 && iEndFoundStrPosition < iScanedStrLen)
				{
					stScanedStr = stStrToScan.Remove(iEndFoundStrPosition + 1, iScanedStrLen - iEndFoundStrPosition);
				}
			}
			return stScanedStr;
		}

        #endregion

		#region Public Methods

		/// <summary>
		/// InitClass must run before SetValue, because CheckValueLen needs rinLenOfDigits set. With
		/// rstValue still unset, SetValue always stores the value and raises AfterChangeValue.
		/// </summary>
		public FString(string stValue)
		{
			InitClass();
			SetValue(stValue);
		}

		public FString() : this("")
		{
		}

		public FString(string stValue, string stFormat) : this(stValue)
		{
			this.Format = stFormat;
		}

		/// <summary>
		/// The length is applied after the value is stored, so a longer value passed here is
		/// truncated by the LenOfDigits setter.
		/// </summary>
		public FString(string stValue, int inLenOfDigits) : this(stValue)
		{
			this.LenOfDigits = inLenOfDigits;
		}

		public FString(string stValue, int inLenOfDigits, string stFormat) : this(stValue)
		{
			this.LenOfDigits = inLenOfDigits;
			this.Format = stFormat;
		}

		private void InitClass()
		{
			// Starts with no effective length limit, so nothing is truncated until LenOfDigits is
			// set.
			rinLenOfDigits = MaxLenOfDigits;
			rinLenOfDecimalDigits = CultureInfo.CurrentCulture.NumberFormat.NumberDecimalDigits;
			rstFormat = "";
			rstNullText = "(null)";
			rboAllowNull = false;
			rboIsNull = false;
		}

		/// <summary>
		/// Truncates to rinLenOfDigits and raises UnfittingValue when anything was cut. For
		/// example, "abcdef" with a limit of 4 becomes "abcd".
		/// </summary>
		private string CheckValueLen(string stInsValue)
		{
			if (stInsValue.Length > rinLenOfDigits)
			{
				stInsValue = stInsValue.Substring(0, rinLenOfDigits);
				OnUnfittingValue();
			}
			return stInsValue;
		}

		public int LenOfDigits
		{
			get { return rinLenOfDigits; }
			set
			{
				// Values are clamped rather than rejected; a negative length becomes 0.
				int inValue = value;
				if ( value < FString.coinMinLenOfDigits ) inValue = FString.coinMinLenOfDigits;
				else if ( value > FString.MaxLenOfDigits ) inValue = FString.MaxLenOfDigits;

				if ( inValue != rinLenOfDigits )
				{
					rinLenOfDigits = inValue;
					OnLenDigitsChanged();
					OnFormatChanged();

					// Shrinking the limit truncates the stored value at once. This path raises
					// UnfittingValue and AfterChangeValue, but not BeforeChangeValue, so the cut
					// cannot be cancelled.
					if (!this.IsNull())
					{
						string stValue = CheckValueLen(rstValue);
						if (stValue != rstValue)
						{
							rstValue = stValue;
							OnAfterChangeValue();
						}
					}
				}
			}
		}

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

		public void SetValue(string stValue)
		{
			string stInsValue = CheckValueLen(stValue);

			// A non-null value equal to the current one raises no events. Leaving null always goes
			// through, even when the new text equals the empty rstValue.
			if ( stInsValue != rstValue || this.IsNull() )
			{
				object obOldValue = rstValue;
				if (this.IsNull())
					obOldValue = null;

				// Handlers receive null as the old value when the field was null, and they can set
				// Cancel to leave both the value and the null state unchanged.
				CancelValueEventArgs oCancelValueEventArgs = new CancelValueEventArgs(obOldValue, stInsValue, false);
				OnBeforeChangeValue(oCancelValueEventArgs);
				if (!oCancelValueEventArgs.Cancel)
				{
					rboIsNull = false;
					rstValue = stInsValue;
					OnAfterChangeValue();
				}
			}
		}

		/// <summary>
		/// When the conversion throws, the value is set to an empty string after UnfittingValue is
		/// raised, rather than the exception being passed on.
		/// </summary>
		public void SetValue(object obValue)
		{
			string stValue = "";
			try
			{
				stValue = Convert.ToString(obValue);
			}
			catch
			{
				stValue = "";
				this.OnUnfittingValue();
			}
			SetValue(stValue);
		}

		public string Value
		{
			get
			{
				// The null state is reported as an exception instead of returning rstValue, so
				// callers must check IsNull first; GetValue behaves the same way.
				if (this.IsNull())
					throw new StrongTypingException("Δεν μπορεί να επιστραφεί η διαχειριζόμενη τιμή της κλάσης γιατί είναι 'Null'.", new InvalidCastException() );

				return rstValue;
			}
		}

		public object GetValue()
		{
			return this.Value;
		}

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

		public bool AllowNull
		{
			get { return rboAllowNull; }
			set
			{
				if ( rboAllowNull != value )
				{
					rboAllowNull = value;
					OnAllowNullChanged();

					// Turning AllowNull off forces a null field to an empty string. rstValue is
					// already "" while null, so SetValue finds no change and raises nothing, and
					// the explicit AfterChangeValue call reports the change instead.
					if (rboAllowNull == false && rboIsNull == true)
					{
						rboIsNull = false;
						SetValue("");
						OnAfterChangeValue();
					}
				}
			}
		}

		public bool IsNull()
		{
			return rboIsNull;
		}

		public void SetNull()
		{
			// When nulls are not allowed, the request is reported through UnfittingValue and the
			// value stays as it is.
			if (rboAllowNull == false)
			{
				OnUnfittingValue();
				return;
			}

			if ( rboIsNull == false )
			{
				CancelValueEventArgs oCancelValueEventArgs = new CancelValueEventArgs(rstValue, null, false);
				OnBeforeChangeValue(oCancelValueEventArgs);
				if (!oCancelValueEventArgs.Cancel)
				{
					rboIsNull = true;
					rstValue = "";
					OnAfterChangeValue();
				}
			}
		}

		public bool IsEmpty()
		{
			bool boIsEmpty = false;
			// A null field does not count as empty; only a stored empty string does.
			if (!this.IsNull() && rstValue == String.Empty)
				boIsEmpty = true;

			return boIsEmpty;
		}

		public override string ToString()
		{
			// While null, NullText is shown instead of the empty rstValue, which is "(null)" by
			// default.
			if(this.IsNull())
				return rstNullText;
			else
				return rstValue.ToString();
		}

        public string ToSqlString(ProviderType enuProviderType, bool boForLikeOp)
		{
			// Returns either a quoted literal or the "IS NULL" fragment, so the SQL around it must
			// suit both forms.
			if (this.IsNull())
				return ToSqlNullString(enuProviderType);
			else
				return ToSqlString(rstValue, enuProviderType, boForLikeOp);
		}

        public string ToSqlFieldName(ProviderType enuProviderType, bool boForLikeOp)
		{
			// Uses the stored text itself as the field name, and does so even when the field is
			// null, in which case the name is an empty string.
			return ToSqlFieldName(rstValue, enuProviderType, boForLikeOp);
		}

		public TypeCode GetValueTypeCode()
		{
			// rstValue is always a string, so this gives TypeCode.String, the same as
			// GetFieldTypeCode.
			return rstValue.GetTypeCode();
		}
		#endregion

		#region Public Events

		#region UnfittingValue

		/// Καθορισμός γεγονότος για τον καθορισμό τιμής που δεν ανήκει στους δεκτούς διαχειριζόμενους χαρακτήρες
		public event EventHandler UnfittingValue;

		protected virtual void OnUnfittingValue()
		{
			if (this.UnfittingValue != null)
				UnfittingValue(this, EventArgs.Empty);
		}

		#endregion

		#region BeforeChangeValue

		/// <summary>
		/// Raised before every value change that can be cancelled: SetValue from another value or
		/// from null, and SetNull.
		/// </summary>
		public event CancelValueEventHandler BeforeChangeValue;

		protected virtual void OnBeforeChangeValue(CancelValueEventArgs oCancelValueEventArgs)
		{
			if (this.BeforeChangeValue != null)
				BeforeChangeValue(this, oCancelValueEventArgs);
		}

		#endregion

		#region AfterChangeValue

		public event EventHandler AfterChangeValue;

		protected virtual void OnAfterChangeValue()
		{
			if (this.AfterChangeValue != null)
				AfterChangeValue(this, EventArgs.Empty);
		}

		#endregion

		#region LenDigitsChanged

		public event EventHandler LenDigitsChanged;

		protected virtual void OnLenDigitsChanged()
		{
			if (this.LenDigitsChanged != null)
				LenDigitsChanged(this, EventArgs.Empty);
		}

		#endregion

		#region DecimalDigitsChanged

		public event EventHandler DecimalDigitsChanged;

		protected virtual void OnDecimalDigitsChanged()
		{
			if (this.DecimalDigitsChanged != null)
				DecimalDigitsChanged(this, EventArgs.Empty);
		}

		#endregion
		
		#region FormatChanged

		/// <summary>
		/// Also raised by changes to LenOfDigits, LenOfDecimalDigits and NullText, so one handler
		/// can refresh the display for all of them.
		/// </summary>
		public event EventHandler FormatChanged;

		protected virtual void OnFormatChanged()
		{
			if (this.FormatChanged != null)
				FormatChanged(this, EventArgs.Empty);
		}

		#endregion

		#region NullTextChanged

		public event EventHandler NullTextChanged;

		protected virtual void OnNullTextChanged()
		{
			if (this.NullTextChanged != null)
				NullTextChanged(this, EventArgs.Empty);
		}

		#endregion

		#region AllowNullChanged

		public event EventHandler AllowNullChanged;

		protected virtual void OnAllowNullChanged()
		{
			if (AllowNullChanged != null)
				AllowNullChanged(this, EventArgs.Empty);
		}

		#endregion

		#endregion
	}
}
