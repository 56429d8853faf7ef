/*
 * Turns a stored report layout and a DataSet into printed output. Print reads a layout file as XML
 * into a nested status object. That object sorts the layout's items into header, footer, detail
 * and hidden groups, then evaluates every item on every page of every copy: row values, fixed
 * text, page counters and running user-column totals. It stores each item's formatted text and
 * rectangle. A PrintDocument then raises one of two page handlers, which draw the stored items
 * either page by page or stacked onto one continuous sheet for a line printer. The handlers get
 * the copy being printed through fields set just before each print job.
 */
using System;
using System.IO;
using System.Xml;
using System.Data;
using System.Drawing;
using System.Windows.Forms;
using System.Drawing.Printing;
using System.Collections;
using System.Collections.Specialized;
using AlnoLin;
using AlnoLin.Program;
using AlnoLin.General;
using AlnoLin.General.Format;
using Convert = System.Convert;

namespace AlnoLin.Printing
{
	/// <summary>
	/// Summary description for PrintReport.
	/// </summary>
	public partial class PrintReport
	{
		#region " Members. "

			/// <summary>
			/// Layout files read by Print. Entry 0 serves the first printer or the file output,
			/// entry 1 the second printer, so two entries are needed when both printers are used.
			/// </summary>
			private string[]	m_ReportFileNames			= new string[0];
			/// <summary>
			/// Printer names matched by index with ReportFileNames: entry 0 for the first printer,
			/// entry 1 for the second.
			/// </summary>
			private string[]	m_PrintingPrinters			= new string[0];
			/// <summary>
			/// One text per copy. The InvoiceType item of copy n prints entry n-1, so there must be
			/// at least as many entries as copies whenever the layout uses that item.
			/// </summary>
			private string[]	m_CopyDescriptions			= new string[0];
			/// <summary>
			/// Number of copies built for the first printer or the file output. Zero or less builds
			/// no copy, so nothing is sent.
			/// </summary>
			private int			m_NumberΟfCopies			= 0;
			private bool		m_SignatureWaiting			= false;
			private string		m_SignWaitFileName			= "";

			private bool		m_PrintToFile				= false;
			private string		m_FileNameToPrint			= "";
			private bool		m_CommonFileNameOfCopies	= true;

			/// <summary>
			/// Print looks at m_PrintToPrinter2 only when this is set, and uses file output only
			/// when this is clear.
			/// </summary>
			private bool		m_PrintToPrinter1			= false;
			private bool		m_PrintToPrinter2			= false;
			/// <summary>
			/// When set, Print returns true at once without loading or printing anything.
			/// </summary>
			private bool		m_NoPrintingAnyReport		= false;
			
			private ArrayList	ReportCopies				= new ArrayList();
			
			/// <summary>
			/// Shared with the page handlers. Before each PrintDocument.Print call, ExecuteWinPrint
			/// sets the status being printed, the page list of the current copy and the index of
			/// the next page; the handlers read them and advance the index.
			/// </summary>
			private PrintReportStatus	reportStatus		= null;
			private ArrayList			printPages			= null;
			private int					pageToPrint			= 0;

			private bool		m_Disposed					= false;
		#endregion

		#region " Constrictor, Properties "

		public PrintReport() {;}
		
		public string[] ReportFileNames
		{
			get {return m_ReportFileNames;}
			set {m_ReportFileNames = value;}
		}

		public string[] PrintingPrinters
		{
			get {return m_PrintingPrinters;}
			set {m_PrintingPrinters = value;}
		}
		
		public string[] CopyDescriptions
		{
			get {return m_CopyDescriptions;}
			set {m_CopyDescriptions = value;}
		}

		public int NumberΟfCopies
		{
			get {return m_NumberΟfCopies;}
			set {m_NumberΟfCopies = value;}
		}

		public bool SignatureWaiting
		{
			get {return m_SignatureWaiting;}
			set {m_SignatureWaiting = value;}
		}

		public string SignWaitFileName
		{
			get {return m_SignWaitFileName;}
			set {m_SignWaitFileName = value;}
		}

		public bool PrintToFile
		{
			get {return m_PrintToFile;}
			set {m_PrintToFile = value;}
		}
		
		public string FileNameToPrint
		{
			get {return m_FileNameToPrint;}
			set {m_FileNameToPrint = value;}
		}
		
		public bool CommonFileNameOfCopies
		{
			get {return m_CommonFileNameOfCopies;}
			set {m_CommonFileNameOfCopies = value;}
		}
		
		public bool PrintToPrinter1
		{
			get {return m_PrintToPrinter1;}
			set {m_PrintToPrinter1 = value;}
		}
		
		public bool PrintToPrinter2
		{
			get {return m_PrintToPrinter2;}
			set {m_PrintToPrinter2 = value;}
		}
	
		public bool NoPrintingAnyReport
		{
			get {return m_NoPrintingAnyReport;}
			set {m_NoPrintingAnyReport = value;}
		}
	
		#endregion

		#region " Private Printing Statuc Class "
		/// <summary>
		/// PrintReportStatus class is like a structure that describes
		/// a page in every details, and columns too, which we need for
		/// the new report system.
		/// </summary>
		private class PrintReportStatus
		{
			#region " Functions, Subs "
			/// <summary>
			/// Format a value to a string with the ReportItem property.
			/// </summary>
			public static string FormatValue(object objToFormat, ReportItem itemToGetFormats)
			{
				Field itemToFormat = null;

				string strFormatedValue;

				// A null value still gets a Field, built from an empty string, so the format and
				// padding steps below work on empty text.
				if (objToFormat == null)
				{
					itemToFormat = new Field("");
				}
				else

				{
					itemToFormat = new Field(objToFormat);
				}

				itemToFormat.AllowNull = false;
				itemToFormat.LenOfDecimalDigits = itemToFormat.LenOfDigits;
				itemToFormat.SetValue(objToFormat);

				// A blank Format on the layout item leaves the Field's own formatting in place.
				if (itemToGetFormats.Format.Trim().Length > 0)
				{
					itemToFormat.Format = itemToGetFormats.Format;
				}

				strFormatedValue = itemToFormat.ToString();

				// A positive Lenght makes the text exactly that many characters long by padding
				// with spaces and cutting. Longer text is therefore truncated on the side away
				// from the alignment.
				if (itemToGetFormats.Lenght > 0)
				{
					switch (itemToGetFormats.TextAlign)
					{
						case TextAlign.Right:
							// Right alignment prefixes Lenght spaces and keeps the last Lenght
							// characters. With Lenght 5, "12" becomes "     12" and then "   12",
							// while "1234567" keeps "34567".
							strFormatedValue = new String(' ',itemToGetFormats.Lenght) + strFormatedValue;
							strFormatedValue = strFormatedValue.Substring(
								strFormatedValue.Length - itemToGetFormats.Lenght);
							break;
						case TextAlign.Middle:
							// Centring surrounds the text with Lenght spaces on both sides and
							// takes Lenght characters around the middle. With Lenght 6, "ab"
							// becomes a 14-character string; the start is 7 - 3 = 4, and the
							// result is "  ab  ".
							strFormatedValue = new String(' ',itemToGetFormats.Lenght) + strFormatedValue +
								new String(' ',itemToGetFormats.Lenght);
							int intFrom = (strFormatedValue.Length / 2);

							intFrom -= (itemToGetFormats.Lenght / 2);
							strFormatedValue = strFormatedValue.Substring(intFrom,
								itemToGetFormats.Lenght);
							break;
						default:
							// Left and any other alignment append spaces and keep the first Lenght
							// characters, so "abcdefgh" with Lenght 5 gives "abcde".
							strFormatedValue += new String(' ',itemToGetFormats.Lenght);
							strFormatedValue = strFormatedValue.Substring(0,
								itemToGetFormats.Lenght);
							break;
					}
				}

				itemToFormat = null;
				return strFormatedValue;
			}

			/// <summary>
			/// Page settings from the layout's Page table. The handlers use them for orientation,
			/// colour, background image and the line-printer options.
			/// </summary>
			public PageSetup				Page						= new PageSetup();
			/// <summary>
			/// Layout items in the order LoadReport gives them (top to bottom, then left to right).
			/// That order decides evaluation order, user-column startup order and line-printer
			/// stacking.
			/// </summary>
			public ReportItemsCollection	ReportItems					= new ReportItemsCollection();
			public UserColumnCollection		UserColumns					= new UserColumnCollection();
			/// <summary>
			/// Data source for every Field item and user column. Print sets it before any page is
			/// built.
			/// </summary>
			public DataSet					DataSetToPrint				= null;
			/// <summary>
			/// One-based number of the page being built; the PrintPage item also returns it.
			/// </summary>
			public int						CurrentPage					= 0;
			/// <summary>
			/// Page count from LastPage. The ReportPages item returns it, and footers go only on
			/// the page with this number.
			/// </summary>
			public int						TotalPages					= 0;
			/// <summary>
			/// Name lists filled by BreakReportItems, one per Print setting. The line-printer
			/// handler walks the header, detail and footer lists.
			/// </summary>
			public StringCollection			HeaderItems					= new StringCollection();
			public StringCollection			FooterItems					= new StringCollection();
			public StringCollection			AlwaysPrint					= new StringCollection();
			/// <summary>
			/// Field items bound to a detail line, in layout order. These are the items the line
			/// printer stacks row by row.
			/// </summary>
			public StringCollection			DetailItems					= new StringCollection();
			public StringCollection			NoPrintItems				= new StringCollection();
			/// <summary>
			/// User columns restarted once per copy and on every page, respectively.
			/// </summary>
			public StringCollection			UserColStartUpEveryReport	= new StringCollection();
			public StringCollection			UserColStartUpEveryPage		= new StringCollection();
			/// <summary>
			/// Current value of each user column, keyed by item name. Entries start as null, are
			/// set by the startup step, and then grow as pages are evaluated.
			/// </summary>
			public ListDictionary			UserColumnValues			= new ListDictionary();
			/// <summary>
			/// For each detail table, the highest DetailLine seen, which is how many rows of that
			/// table one page holds.
			/// </summary>
			public ListDictionary			DetailTablesAndLinePerPage	= new ListDictionary();
			/// <summary>
			/// One ArrayList per copy, each holding one PrintItemCollection per page in page order.
			/// </summary>
			public ArrayList				ReportCopies				= new ArrayList();
			/// <summary>
			/// One-based number of the copy being built, used to pick its description.
			/// </summary>
			public int						CurrentCopy					= 0;
			public int						NumberOfCopies				= 0;
			public string[]					CopyDescriptions			= new string[0];
			private bool					m_Disposed					= false;

			public PrintReportStatus() {;}

			/// <summary>
			/// Sorts the layout items into the name lists. It adds to UserColumnValues with
			/// ListDictionary.Add, which throws on a repeated key, so calling it twice on the same
			/// object fails; ApplyValuesToPages must therefore run only once per status object.
			/// </summary>
			private void BreakReportItems()
			{
				string strItemName = "";
				
				for (int i = 0; i < ReportItems.Count; i++)
				{
					strItemName = ReportItems[i].Name;

					if (ReportItems[i].Source == ReportItemSource.Field)
					{
						if (ReportItems[i].DetailLine > 0)
						{
							DetailItems.Add(strItemName);
							string strTable = ReportItems[i].TableName;

							if (!DetailTablesAndLinePerPage.Contains(strTable))
							{
								DetailTablesAndLinePerPage.Add(strTable, ReportItems[i].DetailLine);
							}
							else
							{
								if ((int)DetailTablesAndLinePerPage[strTable] <
									ReportItems[i].DetailLine)
								{
									DetailTablesAndLinePerPage[strTable] = ReportItems[i].DetailLine;
								}
							}
						}

					}

					// Every item goes into exactly one of the four print lists. Detail items also
					// appear in DetailItems.
					switch (ReportItems[i].Print)
					{
						case ReportItemPrint.PrintAsReportHeader:
								HeaderItems.Add(strItemName);
								break;

						case ReportItemPrint.PrintAsReportFooter:
							FooterItems.Add(strItemName);
							break;

						case ReportItemPrint.NoPrint:
							NoPrintItems.Add(strItemName);
							break;

						default:
							AlwaysPrint.Add(strItemName);
							break;
					}

					if (ReportItems[i].Source == ReportItemSource.UserItem)
					{
						// The user column is looked up by the item's own name, so each user item
						// needs a user column with the same name.
						if (UserColumns[strItemName].StartupEvery == UserColStartupEvery.NewPage)
						{
							UserColStartUpEveryPage.Add(strItemName);
						}
						else
						{
							UserColStartUpEveryReport.Add(strItemName);
						}

						UserColumnValues.Add(strItemName, null);
					}
				}

			}

			/// <summary>
			/// .Calculate the row of the data for the specific page. Returns zero
			///		based value. 
			/// </summary>
			private int CalcRowForField(int pmItemDetailLine, int pmPageToPrint, string pmTableToPrint)
			{
				int intRowsFromBegining = 0;

				// Items that are not on a detail line (DetailLine 0 or less) always read row 0,
				// the first row of their table.
				if (pmItemDetailLine > 0)
				{
					intRowsFromBegining = pmItemDetailLine-1;

					if (pmPageToPrint > 1)
					{
						int intLinesPerPage = Field.ToInt32(DetailTablesAndLinePerPage[pmTableToPrint]);
						// Rows shown on earlier pages are skipped. DetailLine 3 on page 2 of a
						// table with 12 lines per page reads row 2 + 12 = 14.
						intRowsFromBegining += intLinesPerPage*(pmPageToPrint-1);
					}
				}

				return intRowsFromBegining;
			}

			/// <summary>
			/// Produces the raw value of one item for a page. For a user item it also runs the
			/// column's calculation, so every call moves the running value on; each user item must
			/// be evaluated once per page.
			/// </summary>
			private object GetValueFromReportItem(string pmRepItemName, int pmPageToPrint, bool pmAllowRetNull)
			{
				ReportItem repItem = ReportItems[pmRepItemName];
				object retObject = null;
				int intRow;

				switch (repItem.Source)
				{
					case ReportItemSource.Text:
						retObject = repItem.SourceValue;
						repItem = null;
						return retObject;

					// The row depends on the item's detail line and the page, so one layout item
					// shows a different row on each page.
					case ReportItemSource.Field:
						intRow = CalcRowForField(
							repItem.DetailLine, pmPageToPrint, repItem.TableName);
						retObject = GetValueFromField(repItem.TableName, repItem.SourceValue,
							intRow, pmAllowRetNull);
							repItem = null;
						return retObject;

					// The recalculated value is read back from the shared value table.
					case ReportItemSource.UserItem:
						CalcAndSetValueToUserCol(pmRepItemName);
						retObject = UserColumnValues[pmRepItemName];
						repItem = null;
						return retObject;

					default: //-> ReportItemSource.ReportItem
						// SourceValue must name a ReportDefColums member; otherwise Enum.Parse
						// throws.
						ReportDefColums defCol = (ReportDefColums)Enum.Parse(typeof(ReportDefColums), repItem.SourceValue);

						repItem = null;
						switch (defCol)
						{
							case ReportDefColums.PrintPage:
								return this.CurrentPage;

							case ReportDefColums.ReportPages:
								return this.TotalPages;

							case ReportDefColums.InvoiceType:
								// CurrentCopy is one-based, so copy 1 shows CopyDescriptions[0].
								return this.CopyDescriptions[this.CurrentCopy - 1];
						}
						// Any other ReportDefColums value yields this fixed text.
						return "Invoice Signature not accept.";
				}
			}

			/// <summary>
			/// Reads one cell and returns null when the row lies past the end of the table. A
			/// missing table or column shows a message and returns null even when nulls are not
			/// allowed, so callers can still receive null.
			/// </summary>
			private object GetValueFromField(string pmTable, string pmField, int pmRow,
				bool pmAllowRetNull)
			{
				object returningObject = null;
				string strCaption = "Διαχείριση Φόρμας Εκτύπωσης";
				string strMessage = "";

				if (!this.DataSetToPrint.Tables.Contains(pmTable))
				{
					strMessage = "Δεν βρέθηκε ο πίνακας '{0}' στο DataSet της εκτύπωσης.\r\n";
					strMessage += "Παρακαλώ κάντε έλεγχο της φόρμας εκτύπωσης.";
					strMessage = String.Format(strMessage, pmTable);

					MessageBox.Show(strMessage, strCaption, MessageBoxButtons.OK,
						MessageBoxIcon.Hand);

					return returningObject;
				}
				else if (!this.DataSetToPrint.Tables[pmTable].Columns.Contains(pmField))
				{
					strMessage = "Δεν βρέθηκε πεδίο '{0}' του πίνακα '{1}' στο DataSet της εκτύπωσης.\r\n";
					strMessage += "Παρακαλώ κάντε έλεγχο της φόρμας εκτύπωσης.";
					strMessage = String.Format(strMessage, pmField, pmTable);

					MessageBox.Show(strMessage, strCaption, MessageBoxButtons.OK,
						MessageBoxIcon.Hand);

					return returningObject;
				}

				// Row indexes past the table end leave the result null, which is how empty detail
				// lines arise.
				if (pmRow < this.DataSetToPrint.Tables[pmTable].Rows.Count)
				{
					returningObject = this.DataSetToPrint.Tables[pmTable].Rows[pmRow][pmField];
				}

				// When nulls are not allowed, a missing or DBNull value becomes a typed empty
				// value for the column: false, a date parsed from null, 0 or an empty string. Sums
				// therefore treat missing rows as zero.
				if (!pmAllowRetNull)
				{
					if (returningObject == null || returningObject == DBNull.Value)
					{
						switch (Field.GetVariableGroupType(
							this.DataSetToPrint.Tables[pmTable].Columns[pmField].DataType))
						{
							case VariableGroupType.LOGICAL:
								returningObject = Field.ParseToType(false,
									this.DataSetToPrint.Tables[pmTable].Columns[pmField].DataType);
								break;
							case VariableGroupType.DATE:
								returningObject = Field.ParseToType(null,
									this.DataSetToPrint.Tables[pmTable].Columns[pmField].DataType);
								break;
							case VariableGroupType.NUMERIC:
								returningObject = Field.ParseToType(0,
									this.DataSetToPrint.Tables[pmTable].Columns[pmField].DataType);
								break;
							default:
								returningObject = Field.ParseToType("",
									this.DataSetToPrint.Tables[pmTable].Columns[pmField].DataType);
								break;
						}
					}
				}

				return returningObject;
			}

			

			/// <summary>
			/// Returns the starting value of a user column: fixed text, a number, the first-row
			/// value of a field, or the current value of another user column.
			/// </summary>
			private object GetStartUpValueFromUserColumn(string pmUserColName)
			{
				UserColumn userColumn = this.UserColumns[pmUserColName];
				object returningObj = null;

				switch (userColumn.StartupFrom)
				{
					case UserColStartupFrom.String:
						returningObj = Field.ToString(userColumn.StartUpFieldOrValue);
						userColumn = null;
						return returningObj;

					case UserColStartupFrom.Number:
						returningObj = Field.ToDouble(userColumn.StartUpFieldOrValue);
						userColumn = null;
						return returningObj;

					// Reads row 0 with nulls replaced, so a missing value starts as 0 or empty.
					case UserColStartupFrom.Field:
						returningObj = GetValueFromField(userColumn.StartUpTable,
							userColumn.StartUpFieldOrValue, 0, false);
						userColumn = null;
						return returningObj;

					default:
						// Copies another user column's current value. That column must already
						// have been started earlier in the same pass, which follows layout order.
						// Otherwise its value is still null, a warning appears and null is
						// returned.
						object checkForNull =
							this.UserColumnValues[userColumn.StartUpFieldOrValue];

						if (checkForNull == null)
						{
							string strMessage = "Η αρχικοποίηση της  στήλης χρήστη '{0}' γίνεται από\r\n";
							strMessage += "την στήλη χρήστη'{1}', η οποία όμως αρχικοποιείται\r\n";
							strMessage += "αργότερα.\r\n\r\n";
							strMessage += "Για την διόρθωση αυτού του λάθους και την σωστή αρχικοποίηση\r\n";
							strMessage += "των στηλών, παρακαλώ τοποθετήστε την στήλη '{0}'\r\n";
							strMessage += "σε θέση μεταγενέστερη από αυτή της στήλης '{1}'.";
							strMessage = String.Format(strMessage, pmUserColName, userColumn.StartUpFieldOrValue);

							MessageBox.Show(strMessage, "Αρχικοποίηση στηλών χρήστη",
								MessageBoxButtons.OK, MessageBoxIcon.Warning);
						}

						userColumn = null;
						return checkForNull;
				}
			}

			/// <summary>
			/// Advances one user column for the current page. Apart from the counter, every kind
			/// adds its new amount onto the column's current value, so the column shows a running
			/// total since its last startup.
			/// </summary>
			private void CalcAndSetValueToUserCol(string pmUserCol)
			{
				object objOp1 = null;
				object objOp2 = null;
				object objResult = null;
				object objAdvOp = null;
				
				int intNextRowWillPrint = 0;
				int intRow = 0;
				int intToUse = 0;
				int intMeTablesRows = 0;
 
				string strMostRowsTable = "";
				UserColumn uc = this.UserColumns[pmUserCol];
				
				switch (uc.ColumnType)
				{
					case UserColColumnType.CounterColItem:

						// A counter item names a shared counting column in FirstFieldOrCol; all
						// counters that share it draw numbers from it in turn.
						string strColNumItem = uc.FirstFieldOrCol;
						if (strColNumItem.Length == 0)
						{
							string strMessage = "Η στήλη χρήστη '{0}' είναι τύπου καταμετρητή\r\n";
							strMessage += "('CounterColItem') αλλά δεν έχει δοθεί η κοινή στήλη\r\n";
							strMessage += "καταμέτρησης στην ιδιότητα 'FirstFieldOrCol'.\r\n\r\n";
							strMessage += "Παρακαλώ ενημερώστε την παραπάνω ιδιότητα στην φόρμα\r\n";
							strMessage += "εκτύπωσης.";
							strMessage = String.Format(strMessage, pmUserCol);

							MessageBox.Show(strMessage, "Υπολογισμός συνόλου στήλης χρήστη",
								MessageBoxButtons.OK, MessageBoxIcon.Hand);
						}

						// A counter is not bound to one table, so whether its line has data is
						// judged against the table with the most rows.
						strMostRowsTable = this.TableWithMostRows();

						intMeTablesRows = this.DataSetToPrint.Tables[strMostRowsTable].Rows.Count;

						intNextRowWillPrint = this.CalcRowForField(
							this.ReportItems[pmUserCol].DetailLine, this.CurrentPage,
							strMostRowsTable);	

						if (intNextRowWillPrint < intMeTablesRows)
						{
							objResult = Field.ToDouble(this.UserColumnValues[strColNumItem]) + 1;
							this.UserColumnValues[strColNumItem] = objResult;
							this.UserColumnValues[pmUserCol] = objResult;
						}
						else
						{
							this.UserColumnValues[pmUserCol] = null;
						}
						break;

					case UserColColumnType.AddEveryFieldValue:
						// Sums the field over the current page's rows. The count is the table's
						// lines per page, capped at its row count, unless the item itself sits on
						// a detail line, whose DetailLine then sets it. With 12 lines per page and
						// 5 rows, page 1 adds rows 0 to 4.
						intToUse = (int)(DetailTablesAndLinePerPage[uc.FirstTable]);
						intMeTablesRows = DataSetToPrint.Tables[uc.FirstTable].Rows.Count;

						if (intMeTablesRows < intToUse)
						{
							intToUse = intMeTablesRows;
						}

						if (this.ReportItems[pmUserCol].DetailLine > 0)
						{
							intToUse = this.ReportItems[pmUserCol].DetailLine;
						}

						// Rows past the table end read as the typed empty value, so they add 0.
						for (int i = 1; i < intToUse + 1; i++)
						{
							intRow = this.CalcRowForField(i,
								this.CurrentPage, uc.FirstTable);

							objOp1 = this.GetValueFromField(uc.FirstTable, uc.FirstFieldOrCol,
								intRow, false);

							objResult = CalcValuesWithObjects(
								this.UserColumnValues[pmUserCol], "+", objOp1);

							this.UserColumnValues[pmUserCol] = objResult;
						}
						break;
					case UserColColumnType.AddEveryColValue:

						// The operand is a user column's stored value, read without recalculation,
						// or the freshly evaluated value of any other item.
						if (IsUserColumn(uc.FirstFieldOrCol))
						{
							objOp1 = this.UserColumnValues[uc.FirstFieldOrCol];
						}
						else
						{
							objOp1 = this.GetValueFromReportItem(uc.FirstFieldOrCol, this.CurrentPage, false);
						}

						objResult = CalcValuesWithObjects(
							this.UserColumnValues[pmUserCol], "+", objOp1);
						this.UserColumnValues[pmUserCol] = objResult;
						break;
					// Reads each field from the row for this item's detail line in its own table,
					// combines the pair, and adds the result to the running value.
					case UserColColumnType.FieldsAdd:
						intRow = this.CalcRowForField(
							this.ReportItems[pmUserCol].DetailLine, this.CurrentPage, uc.FirstTable);

						objOp1 = this.GetValueFromField(uc.FirstTable, uc.FirstFieldOrCol,
							intRow, false);

						intRow = this.CalcRowForField(
							this.ReportItems[pmUserCol].DetailLine, this.CurrentPage, uc.SecondTable);
						objOp2 = this.GetValueFromField(uc.SecondTable, uc.SecondFieldOrCol,
							intRow, false);

						objAdvOp = CalcValuesWithObjects(objOp1, "+", objOp2);

						objResult = CalcValuesWithObjects(
							this.UserColumnValues[pmUserCol], "+", objAdvOp);

						this.UserColumnValues[pmUserCol] = objResult;
						break;
					case UserColColumnType.FieldsSubtract:
						intRow = this.CalcRowForField(
							this.ReportItems[pmUserCol].DetailLine, this.CurrentPage, uc.FirstTable);

						objOp1 = this.GetValueFromField(uc.FirstTable, uc.FirstFieldOrCol,
							intRow, false);

						intRow = this.CalcRowForField(
							this.ReportItems[pmUserCol].DetailLine, this.CurrentPage, uc.SecondTable);
						objOp2 = this.GetValueFromField(uc.SecondTable, uc.SecondFieldOrCol,
							intRow, false);

						objAdvOp = CalcValuesWithObjects(objOp1, "-", objOp2);

						objResult = CalcValuesWithObjects(
							this.UserColumnValues[pmUserCol], "+", objAdvOp);

						this.UserColumnValues[pmUserCol] = objResult;
						break;
					case UserColColumnType.FieldsMultiply:
						intRow = this.CalcRowForField(
							this.ReportItems[pmUserCol].DetailLine, this.CurrentPage, uc.FirstTable);

						objOp1 = this.GetValueFromField(uc.FirstTable, uc.FirstFieldOrCol,
							intRow, false);

						intRow = this.CalcRowForField(
							this.ReportItems[pmUserCol].DetailLine, this.CurrentPage, uc.SecondTable);
						objOp2 = this.GetValueFromField(uc.SecondTable, uc.SecondFieldOrCol,
							intRow, false);

						objAdvOp = CalcValuesWithObjects(objOp1, "*", objOp2);

						objResult = CalcValuesWithObjects(
							this.UserColumnValues[pmUserCol], "+", objAdvOp);

						this.UserColumnValues[pmUserCol] = objResult;
						break;
					// A zero divisor leaves the first field's value unchanged, as
					// CalcValuesWithObjects returns it.
					case UserColColumnType.FieldsDivision:
						intRow = this.CalcRowForField(
							this.ReportItems[pmUserCol].DetailLine, this.CurrentPage, uc.FirstTable);

						objOp1 = this.GetValueFromField(uc.FirstTable, uc.FirstFieldOrCol,
							intRow, false);

						intRow = this.CalcRowForField(
							this.ReportItems[pmUserCol].DetailLine, this.CurrentPage, uc.SecondTable);
						objOp2 = this.GetValueFromField(uc.SecondTable, uc.SecondFieldOrCol,
							intRow, false);

						objAdvOp = CalcValuesWithObjects(objOp1, "/", objOp2);

						objResult = CalcValuesWithObjects(
							this.UserColumnValues[pmUserCol], "+", objAdvOp);

						this.UserColumnValues[pmUserCol] = objResult;
						break;
					// Works like the field kinds, but both operands come from other items, each
					// read as a stored user value or freshly evaluated.
					case UserColColumnType.ColumnsAdd:
						if (IsUserColumn(uc.FirstFieldOrCol))
						{
							objOp1 = this.UserColumnValues[uc.FirstFieldOrCol];
						}
						else
						{
							objOp1 = this.GetValueFromReportItem(uc.FirstFieldOrCol, this.CurrentPage, false);
						}

						if (IsUserColumn(uc.SecondFieldOrCol))
						{
							objOp2 = this.UserColumnValues[uc.SecondFieldOrCol];
						}
						else
						{
							objOp2 = this.GetValueFromReportItem(uc.SecondFieldOrCol, this.CurrentPage, false);
						}

						objAdvOp = CalcValuesWithObjects(objOp1, "+", objOp2);

						objResult = CalcValuesWithObjects(
							this.UserColumnValues[pmUserCol], "+", objAdvOp);

						this.UserColumnValues[pmUserCol] = objResult;
						break;
					case UserColColumnType.ColumnsSubtract:
						if (IsUserColumn(uc.FirstFieldOrCol))
						{
							objOp1 = this.UserColumnValues[uc.FirstFieldOrCol];
						}
						else
						{
							objOp1 = this.GetValueFromReportItem(uc.FirstFieldOrCol, this.CurrentPage, false);
						}

						if (IsUserColumn(uc.SecondFieldOrCol))
						{
							objOp2 = this.UserColumnValues[uc.SecondFieldOrCol];
						}
						else
						{
							objOp2 = this.GetValueFromReportItem(uc.SecondFieldOrCol, this.CurrentPage, false);
						}

						objAdvOp = CalcValuesWithObjects(objOp1, "-", objOp2);

						objResult = CalcValuesWithObjects(
							this.UserColumnValues[pmUserCol], "+", objAdvOp);

						this.UserColumnValues[pmUserCol] = objResult;
						break;
					case UserColColumnType.ColumnsMultiply:
						if (IsUserColumn(uc.FirstFieldOrCol))
						{
							objOp1 = this.UserColumnValues[uc.FirstFieldOrCol];
						}
						else
						{
							objOp1 = this.GetValueFromReportItem(uc.FirstFieldOrCol, this.CurrentPage, false);
						}

						if (IsUserColumn(uc.SecondFieldOrCol))
						{
							objOp2 = this.UserColumnValues[uc.SecondFieldOrCol];
						}
						else
						{
							objOp2 = this.GetValueFromReportItem(uc.SecondFieldOrCol, this.CurrentPage, false);
						}

						objAdvOp = CalcValuesWithObjects(objOp1, "*", objOp2);

						objResult = CalcValuesWithObjects(
							this.UserColumnValues[pmUserCol], "+", objAdvOp);

						this.UserColumnValues[pmUserCol] = objResult;
						break;
					case UserColColumnType.ColumnsDivision:
						if (IsUserColumn(uc.FirstFieldOrCol))
						{
							objOp1 = this.UserColumnValues[uc.FirstFieldOrCol];
						}
						else
						{
							objOp1 = this.GetValueFromReportItem(uc.FirstFieldOrCol, this.CurrentPage, false);
						}

						if (IsUserColumn(uc.SecondFieldOrCol))
						{
							objOp2 = this.UserColumnValues[uc.SecondFieldOrCol];
						}
						else
						{
							objOp2 = this.GetValueFromReportItem(uc.SecondFieldOrCol, this.CurrentPage, false);
						}

						objAdvOp = CalcValuesWithObjects(objOp1, "/", objOp2);

						objResult = CalcValuesWithObjects(
							this.UserColumnValues[pmUserCol], "+", objAdvOp);

						this.UserColumnValues[pmUserCol] = objResult;
						break;
				}
			}

			/// <summary>
			/// Combines two values, with the type of the first choosing the rules, so the first
			/// operand must not be null. In the running totals, the first operand is the column's
			/// current value.
			/// </summary>
			private object CalcValuesWithObjects(object obj1, string pmoperator, object obj2)
			{
				string strMessage = "";
				string strCaption = "Υπολογισμοί στην φόρμα εκτύπωσης";
				VariableGroupType varType = Field.GetVariableGroupType(obj1.GetType());

				DateTime dt1;
				DateTime dt2;
				TimeSpan ts;

				double dbl1;
				double dbl2;
				
				switch (varType)
				{
					// Text supports only joining. Any other operator shows a message and returns
					// the first value as text.
					case VariableGroupType.TEXT:
						if (pmoperator == "+")
						{
							return Field.ToString(obj1) + Field.ToString(obj2);
						}

						strMessage = "Μη αποδεκτή πράξη αλφαριθμητικών '{0}'./r/n";
						strMessage += "Ο υπολογισμός δεν πραγματοποιήθηκε.";
						strMessage = String.Format(strMessage, pmoperator);
						MessageBox.Show(strMessage, strCaption, MessageBoxButtons.OK,
							MessageBoxIcon.Hand);
						return Field.ToString(obj1);
					case VariableGroupType.DATE:
						dt1 = Field.ToDateTime(obj1);
						dt2 = Field.ToDateTime(obj2);
						if (pmoperator == "+")
						{
							ts = dt1.Subtract(dt2);
							return dt1.Add(ts);;
						}
						if (pmoperator == "-")
						{
							ts = dt1.Subtract(dt2);
							return dt1.Subtract(dt2);;
						}
						strMessage = "Μη αποδεκτή πράξη ημερομηνιών '{0}'./r/n";
						strMessage += "Ο υπολογισμός δεν πραγματοποιήθηκε.";
						strMessage = String.Format(strMessage, pmoperator);
						MessageBox.Show(strMessage, strCaption, MessageBoxButtons.OK,
							MessageBoxIcon.Hand);
						return Field.ToDateTime(obj1);

					// Numbers are converted to double. Division by zero returns the first value,
					// so 10 / 0 gives 10; an unknown operator shows a message and also returns the
					// first value.
					case VariableGroupType.NUMERIC:
						dbl1 = Field.ToDouble(obj1);
						dbl2 = Field.ToDouble(obj2);
						if (pmoperator == "/")
						{
							if (dbl2 == 0) return dbl1;
							return dbl1 / dbl2;
						}
						if (pmoperator == "*")
						{
							return dbl1 * dbl2;
						}
						if (pmoperator == "-")
						{
							return dbl1 - dbl2;
						}
						if (pmoperator == "+")
						{
							return dbl1 + dbl2;
						}
						strMessage = "Μη αποδεκτή αριθμητική πράξη '{0}'./r/n";
						strMessage += "Ο υπολογισμός δεν πραγματοποιήθηκε.";
						strMessage = String.Format(strMessage, pmoperator);
						MessageBox.Show(strMessage, strCaption, MessageBoxButtons.OK,
							MessageBoxIcon.Hand);

						return dbl1;

					// Values of any other type group are returned unchanged after a message.
					default:
						strMessage = "Μη αποδεκτός τύπος δεδομένων '{0}'/r/n";
						strMessage += "Ο υπολογισμός για τον τύπο δεν πραγματοποιήθηκε.";
						strMessage = String.Format(strMessage, varType.ToString());
						MessageBox.Show(strMessage, strCaption, MessageBoxButtons.OK,
							MessageBoxIcon.Hand);
						return obj1;
				}
			}

			private bool IsUserColumn(string itemname)
			{
				// Looks the name up among the layout items, so any operand name must belong to an
				// item in the layout.
				return this.ReportItems[itemname].Source == ReportItemSource.UserItem;
			}

			/// <summary>
			/// Resets user columns to their startup values. ApplyValuesToPages passes true for the
			/// report group only on the first page of each copy and true for the page group on
			/// every page. Report-level totals therefore run across a whole copy, while page-level
			/// ones restart on each page.
			/// </summary>
			private void StartUpUserColums(bool pmEveryReport, bool pmEveryPage)
			{
				if (pmEveryReport)
				{
					for (int i=0; i < this.UserColStartUpEveryReport.Count; i++)
					{
						this.UserColumnValues[this.UserColStartUpEveryReport[i]] =
							GetStartUpValueFromUserColumn(this.UserColStartUpEveryReport[i]);
					}
				}

				if (pmEveryPage)
				{
					for (int i=0; i < this.UserColStartUpEveryPage.Count; i++)
					{
						this.UserColumnValues[this.UserColStartUpEveryPage[i]] =
							GetStartUpValueFromUserColumn(this.UserColStartUpEveryPage[i]);
					}

				}
			}

			/// <summary>
			/// Calculates the last page of the report.
			/// </summary>
			/// <returns>zero for no pages</returns>
			private int LastPage()
			{
				// The keys are copied out so the loop can index the dictionary by table name.
				string[] tableNames = new string[this.DetailTablesAndLinePerPage.Count];

				DetailTablesAndLinePerPage.Keys.CopyTo(tableNames, 0);
				
				int lefLines = 0;
				int tableRows = 0;
				// Starts at 1, so a layout with no detail tables, or only empty ones, still yields
				// one page.
				int lastPage = 1;
				int tableLastPage = 0;

				
				for (int i=0; i < this.DetailTablesAndLinePerPage.Count; i++)
				{
					lefLines = (int)this.DetailTablesAndLinePerPage[tableNames[i]];
					tableRows = this.DataSetToPrint.Tables[tableNames[i]].Rows.Count;

					// A table needs its row count over its lines per page, rounded up; 30 rows at
					// 12 per page need 3 pages. The report gets as many pages as its longest table
					// needs.
					tableLastPage = (int)Math.Ceiling((double)tableRows/(double)lefLines);
					if (tableLastPage > lastPage)
					{
						lastPage = tableLastPage;
					}
				}
				
				return lastPage;
			}

			/// <summary>
			/// Retrive the table name with the most rows between the tables of the
			///		dataset 'DataSetToPrint'.
			/// </summary>
			/// <returns>The first table name if there's no table or the first table of
			///		the same number of records.</returns>
			private string TableWithMostRows()
			{
				int rows = 0;
				int tbl_rows = 0;
				// Tables[0] is the fallback, so the DataSet needs at least one table. Ties keep
				// the earlier table, because only a strictly larger count replaces the current
				// pick.
				string most = this.DataSetToPrint.Tables[0].TableName;

				for(int i=0; i < this.DataSetToPrint.Tables.Count; i++)
				{
					tbl_rows = this.DataSetToPrint.Tables[i].Rows.Count;
					if (tbl_rows > rows)
					{
						rows = tbl_rows;
						most = this.DataSetToPrint.Tables[i].TableName;
					}
				}
				return most;
			}
			#endregion

			#region " Setting the Values to the Printed Page "

			/// <summary>
			/// Builds every page of every copy. Each copy restarts at page 1 and resets its user
			/// columns, then every item is evaluated in layout order on every page. The formatted
			/// text and rectangle of each item are stored, giving one page list per copy in
			/// ReportCopies.
			/// </summary>
			public void ApplyValuesToPages()
			{
				this.BreakReportItems();

				ArrayList printPages    = null;
				PrintItemCollection pagePrintItems = null;

				PrintItem printItem   = null;
				
				bool bPrintItem = false;
				bool bAddItem   = false;
				bool bStartUpEveryPage = true;
				
				object objItemPrint = null;
				string itemName     = "";
				
				for (int c = 1; c <= this.NumberOfCopies; c++)
				{
					printPages = new ArrayList();
					this.CurrentCopy = c;
					this.CurrentPage = 1;
					// Recomputed per copy from the data, which is the same for every copy, so
					// every copy has the same page count.
					this.TotalPages = LastPage();
					bStartUpEveryPage = true;

					// Builds pages 1 through TotalPages. Since LastPage is at least 1, every copy
					// has at least one page.
					do 
					{
						//-> Initiallize the user colums.
						this.StartUpUserColums(bStartUpEveryPage, true);
						bStartUpEveryPage = false;
						//-> Applying the report items to print page.
						pagePrintItems = new PrintItemCollection();

						for (int i = 0; i < this.ReportItems.Count; i++)
						{
							itemName = this.ReportItems[i].Name;

							bPrintItem = false;
							bAddItem   = false;

							// Headers are kept only on page 1 and footers only on the last page.
							// On other pages they are neither evaluated nor stored, so user items
							// placed there do not advance on those pages.
							switch (this.ReportItems[i].Print)
							{
								case ReportItemPrint.PrintAsReportHeader:
									if (this.CurrentPage == 1)
									{
										bPrintItem = true;
										bAddItem = true;
									}
									else
									{
										bPrintItem = false;
										bAddItem = false;
									}
									break;
							
								case ReportItemPrint.PrintAsReportFooter:
									if (this.CurrentPage == this.TotalPages)
									{
										bPrintItem = true;
										bAddItem = true;
									}
									else
									{
										bPrintItem = false;
										bAddItem = false;
									}
									break;
							
								// Hidden items are evaluated but not stored, so a hidden user
								// column still accumulates and other columns can read it.
								case ReportItemPrint.NoPrint:
									bPrintItem = true;
									bAddItem = false;
									break;

								default:
									bPrintItem = true;
									bAddItem = true;
									break;
							}

							if (bPrintItem)
							{
								// Nulls are allowed here so that empty detail lines print blank
								// instead of 0; FormatValue accepts null.
								objItemPrint = GetValueFromReportItem(itemName,
									this.CurrentPage, true);
							}

							if (bAddItem)
							{
								printItem = new PrintItem(itemName);
								printItem.Value = objItemPrint;
								printItem.FormatedValue = PrintReportStatus.FormatValue(
									objItemPrint, this.ReportItems[i]);
								// The rectangle comes from the layout's actual location and size,
								// and it is the area the handlers draw into.
								printItem.RectangleF = new RectangleF(
									this.ReportItems[i].Location.HorizontalActual, 
									this.ReportItems[i].Location.VerticalActual,
									this.ReportItems[i].Size.HorizontalActual,
									this.ReportItems[i].Size.VerticalActual);
								pagePrintItems.Add(printItem);
							}
						}
						printPages.Add(pagePrintItems);
						this.CurrentPage++;
					} 
					while (this.CurrentPage <= this.TotalPages);
					
					this.ReportCopies.Add(printPages);
				}

				return;
			}

			/// <summary>
			/// Clear all the collections and collection elements for a class.
			///		Make some other preperations for class destruction.
			/// </summary>
			/// <remarks>
			/// 1) Call the dispose function.
			/// 2) Set the object equal to null.
			/// 3) Call the garbage collection to clean the memory.
			/// </remarks>
			public void Dispose()
			{
				this.Dispose(true);
				GC.SuppressFinalize(this);
			}
			
			protected virtual void Dispose(bool bDisposAll)
			{
				// Only the first call with true does the work. A call with false leaves the flag
				// clear, so a later true call still clears everything.
				if (!m_Disposed)
				{
					if (bDisposAll)
					{
						//-> Dispose of collections and managed resources.
						this.Page.Dispose();
						// Each collection is emptied and dropped, so the object cannot build pages
						// after this.
						this.Page = null;

						this.ReportItems.Dispose();
						this.ReportItems = null;

						this.UserColumns.Dispose();
						this.UserColumns = null;

						this.HeaderItems.Clear();
						this.HeaderItems = null;

						this.FooterItems.Clear();
						this.FooterItems = null;

						this.AlwaysPrint.Clear();
						this.AlwaysPrint = null;

						this.DetailItems.Clear();
						this.DetailItems = null;

						this.NoPrintItems.Clear();
						this.NoPrintItems = null;

						this.UserColStartUpEveryReport.Clear();
						this.UserColStartUpEveryReport = null;

						this.UserColStartUpEveryPage.Clear();
						this.UserColStartUpEveryPage = null;

						this.UserColumnValues.Clear();
						this.UserColumnValues = null;

						this.DetailTablesAndLinePerPage.Clear();
						this.DetailTablesAndLinePerPage = null;
						
						this.ReportCopies.Clear();
						this.ReportCopies = null;
						//------------------------------------------

						m_Disposed = true;
					}
				}
			}

			#endregion
		}
		#endregion

		/// <summary>
		/// Loads, builds and sends a report. Returns false as soon as a layout fails to load or a
		/// print step fails, and true otherwise, including when printing is switched off or neither
		/// output is selected.
		/// </summary>
		public bool Print(DataSet pm_DatasetToPrint)
		{
			if (this.NoPrintingAnyReport) return true;
	
			// This local status hides the field of the same name; ExecuteWinPrint later stores the
			// status in that field for the handlers.
			PrintReportStatus reportStatus = new PrintReportStatus();
			reportStatus.DataSetToPrint = pm_DatasetToPrint;
			reportStatus.CopyDescriptions = this.CopyDescriptions;
			reportStatus.NumberOfCopies = this.NumberΟfCopies;

			//-> Print at first Printer.
			if (this.m_PrintToPrinter1)
			{
				// LoadReport must come before ApplyValuesToPages, which needs the items and user
				// columns the layout file supplies.
				if (!LoadReport(this.ReportFileNames[0], reportStatus)) return false;
				reportStatus.ApplyValuesToPages();
				
				if (!ExecuteWinPrint(this.PrintingPrinters[0], reportStatus)) return false;
			
				if (this.m_PrintToPrinter2)
				{
					// The second printer gets a fresh status built from the second layout file,
					// with one copy and a fixed description for its InvoiceType item.
					reportStatus = new PrintReportStatus();
					reportStatus.DataSetToPrint = pm_DatasetToPrint;
					reportStatus.CopyDescriptions = new string[] {"Αντίγραφο σε δεύτερο εκτυπωτή, για έλεγχο."};
					reportStatus.NumberOfCopies = 1;
				
					if (!LoadReport(this.ReportFileNames[1], reportStatus)) return false;
					reportStatus.ApplyValuesToPages();
				
					if (!ExecuteWinPrint(this.PrintingPrinters[1], reportStatus)) return false;
				}
			}
			else if (this.m_PrintToFile)
			{
				// File output uses the first layout and the copy settings, and ExecuteDosPrint
				// writes the result to FileNameToPrint.
				if (!LoadReport(this.ReportFileNames[0], reportStatus)) return false;
				reportStatus.ApplyValuesToPages();
				
				if (!ExecuteDosPrint(this.FileNameToPrint, reportStatus)) return false;
			}

			return true;
		}

		/// <summary>
		/// Fills the status from a layout file, which must contain Page, ReportItems and
		/// UserColumns tables. Returns false when the file is missing or cannot be read.
		/// </summary>
		private bool LoadReport(string pmReportFileName, PrintReportStatus pmReportStatus)
		{
			Cursor currentCursor = ProgramUtils.SetFormCursor(Cursors.WaitCursor);
			string strMessage    = "";
			DataSet dsPrintReport = new DataSet("PrintReport");

			// The missing-file path restores the default cursor rather than the saved one and
			// falls through to return false.
			if (!File.Exists(pmReportFileName))
			{
				ProgramUtils.SetFormCursor(Cursors.Default);

				strMessage = "Η εκτύπωση δεν μπορεί να πραγματοποιηθεί γιατί δεν\r\n";
				strMessage += "βρέθηκε το αρχείο Report.\r\n\r\n" + pmReportFileName;
					
				MessageBox.Show(strMessage, "Ανάγνωση αρχείου Report.",
					MessageBoxButtons.OK, MessageBoxIcon.Hand,
					MessageBoxDefaultButton.Button1);
			}
			else
			{
				try
				{
					// The reader refuses DTDs and resolves no external resources; ReadXml then
					// loads the document's tables into the DataSet.
					XmlReaderSettings readerSettings = new XmlReaderSettings();
					readerSettings.DtdProcessing = DtdProcessing.Prohibit;
					readerSettings.XmlResolver = null;

					using (XmlReader reader = XmlReader.Create(pmReportFileName, readerSettings))
					{
						dsPrintReport.ReadXml(reader);
					}
				}
				catch (Exception exReport)
				{
					// On a read error the cursor returns to the default and the exception text is
					// shown before returning false.
					ProgramUtils.SetFormCursor(Cursors.Default);
					MessageBox.Show(exReport.Message, "Ανάγνωση αρχείου Report.",
						MessageBoxButtons.OK, MessageBoxIcon.Hand,
						MessageBoxDefaultButton.Button1);
					return false;
				}

				//-> Getting the Page status.
				pmReportStatus.Page.SetPageFromDataTable(dsPrintReport.Tables["Page"]);

				//-> Getting the ReportItems.
				dsPrintReport.Tables["ReportItems"].DefaultView.Sort =
					"Location_Y_Actual, Location_X_Actual";
				// Items are taken from the view sorted by Y then X. That order fixes evaluation,
				// the startup order of user columns and the line-printer stacking.
				pmReportStatus.ReportItems.SetItemsFromDataView(
					dsPrintReport.Tables["ReportItems"].DefaultView);

				//-> Getting the User Columns.
				pmReportStatus.UserColumns.SetUserColumnsFromDataTable(
					dsPrintReport.Tables["UserColumns"]);

				// The cursor saved at the start is restored only on success.
				ProgramUtils.SetFormCursor(currentCursor);
					
				return true;
			}
			return false;
		}

		/// <summary>
		/// Sends each built copy as its own print job to the named printer, drawing with the
		/// handler the page settings choose.
		/// </summary>
		private bool ExecuteWinPrint(string pm_PrinterName, PrintReportStatus pmPrintStatus)
		{
			PrintDocument pDocument = new PrintDocument();
			
			pDocument.PrinterSettings.PrinterName = pm_PrinterName;
			
			// Horizontal orientation in the layout means landscape paper.
			pDocument.DefaultPageSettings.Landscape =
				pmPrintStatus.Page.Orientation == Orientation.Horizontal;
			pDocument.DefaultPageSettings.Color = pmPrintStatus.Page.Color;
			
			// LPUse selects the line-printer handler, which draws all pages of a copy onto one
			// sheet.
			if (pmPrintStatus.Page.LPUse)
			{
				pDocument.PrintPage += new PrintPageEventHandler(this.Evn_ReportDocument_PrintInLinePrinter);
			}
			else
			{
				pDocument.PrintPage += new PrintPageEventHandler(this.Evn_ReportDocument_PrintPage);
			}
			
			// The handlers read these fields, so they are set before printing. pageToPrint is
			// reset for every copy, because Print raises PrintPage once per page until a handler
			// clears HasMorePages.
			this.pageToPrint = 0;
			this.reportStatus = pmPrintStatus;

			for (int i = 0; i < pmPrintStatus.ReportCopies.Count; i++)
			{
				this.printPages = (ArrayList)pmPrintStatus.ReportCopies[i];
				this.pageToPrint = 0;
				pDocument.Print();
			}
			return true;
		}

		/// <summary>
		/// Returns the printer control character that switches a size mode on or off for a font
		/// size: condensed or double size, as chosen by Dimension.DosPrintChrSize. Any other size
		/// needs no code and gets an empty string.
		/// </summary>
		private string GetDosPrintCodeForSize(float pmFontSize, bool pmTrueForEnable)
		{
			string strCode = "";
                                        
			switch (Dimension.DosPrintChrSize(pmFontSize))
			{
				case DosPrintCharSize.Condensed:
					if (pmTrueForEnable)	strCode = Convert.ToString((char)15);	// --> SI.
					else					strCode = Convert.ToString((char)18);	// --> DC2.
					break;

				case DosPrintCharSize.DoubleSize:
					if (pmTrueForEnable)	strCode = Convert.ToString((char)14);	// --> SO.
					else					strCode = Convert.ToString((char)20);	// --> DC4.
					break;

				default:
					strCode = "";
					break;
			}
			

			return strCode;
		}
		
		/// <summary>
		/// Draws one page of the current copy, then moves pageToPrint on and asks for another page
		/// while any remain.
		/// </summary>
		private void Evn_ReportDocument_PrintPage(object sender, PrintPageEventArgs e)
		{			
			ReportItem  item = null;
			Font		pFont = null;
			StringFormat pFormat = null;
			Color		pForeColor = Color.Black;
			Color		pBackColor = Color.White;
			Brush		pTextBrush = null;
			Brush		pBackgroundBrush = null;

			// A background image is stretched over the page size given by the layout.
			if (this.reportStatus.Page.BackgroundImage.Trim().Length > 0)
			{

				using (Image image = Image.FromFile(this.reportStatus.Page.BackgroundImage))
				{
					e.Graphics.DrawImage(image, new Rectangle(0, 0,
						this.reportStatus.Page.PageSize.HorizontalActual,
						this.reportStatus.Page.PageSize.VerticalActual));
				}
			}
			
			PrintItemCollection items = (PrintItemCollection)this.printPages[this.pageToPrint];

			for(int i = 0; i < items.Count;i++)
			{
				// Style comes from the layout item with the same name; value and rectangle come
				// from the built page.
				item = this.reportStatus.ReportItems[items[i].Name];
				if (item.FontName.Trim().Length > 0)
				{
					// Bold, italic, strikeout and underline flags are combined into one style. An
					// item without a font name is drawn with a copy of the default control font.
					FontStyle fontStyle = FontStyle.Regular;
					if (item.FontBold)			fontStyle |= FontStyle.Bold;
					if (item.FontItalic)		fontStyle |= FontStyle.Italic;
					if (item.FontStrikeout)		fontStyle |= FontStyle.Strikeout;
					if (item.FontUnderline)		fontStyle |= FontStyle.Underline;

					pFont = new Font(item.FontName, item.FontSize, fontStyle);
				}
				
				pFormat = new StringFormat();

				switch(item.TextAlign)
				{
					case TextAlign.Middle:
									pFormat.Alignment = StringAlignment.Center;
									break;
					case TextAlign.Right:
									pFormat.Alignment = StringAlignment.Far;
									break;
					default:
									pFormat.Alignment = StringAlignment.Near;
									break;
				}

				pTextBrush = new SolidBrush(item.ForeColor);
				
				// White counts as no background, so no fill is drawn.
				if (item.BackColor != Color.White)
				{
					pBackgroundBrush = new SolidBrush(item.BackColor);
					e.Graphics.FillRectangle(pBackgroundBrush, items[i].RectangleF);
				}

				if (pFont == null) pFont = (Font)Control.DefaultFont.Clone();
				e.Graphics.DrawString(items[i].FormatedValue,pFont,pTextBrush,
					items[i].RectangleF,pFormat);

				// Every drawing object is disposed and cleared for each item, so the next item
				// starts without a font.
				pFont.Dispose();
				pFormat.Dispose();
				pTextBrush.Dispose();
				if (pBackgroundBrush != null) pBackgroundBrush.Dispose();

				pFont = null;
				pFormat = null;
				pTextBrush = null;
				pBackgroundBrush = null;
			}
			this.pageToPrint++;
			// With 3 pages, successive calls leave pageToPrint at 1, 2 and 3, and only the third
			// call clears HasMorePages.
			if (this.pageToPrint < this.printPages.Count) 
				e.HasMorePages = true;
			else 
				e.HasMorePages = false;
		}

		/// <summary>
		/// Draws a whole copy on one sheet. Header items come from the first page at their designed
		/// places, the detail lines of every page follow one under another, and then the footer
		/// items of the last page. Everything collected is drawn in one pass.
		/// </summary>
		private void Evn_ReportDocument_PrintInLinePrinter(object sender, PrintPageEventArgs e)
		{		
			//---> Declarations.
			ReportItem  item = null;
			PrintItem	plnOrigin			= null;
			PrintItem	plnNext				= null;
			// -100 lies above any designed position, so the first item examined always opens a new
			// output line.
			float		fltLineLocationY	= -100;
			float		fltNextItemLocationY = 0;
			float		fltCurrentLocationY = 0;

			Font		pFont				= null;
			StringFormat pFormat			= null;
			Color		pForeColor = Color.Black;
			Color		pBackColor = Color.White;
			Brush		pTextBrush			= null;
			Brush		pBackgroundBrush	= null;
			//---> End

			PrintItemCollection newLine		= new PrintItemCollection();
			// Header items are taken from page 1, the only page that holds them, and keep their
			// designed positions.
			PrintItemCollection items		= (PrintItemCollection)this.printPages[0];
			//----------------------------
			// Preparing header,
			//----------------------------
			for (int j = 0; j < this.reportStatus.HeaderItems.Count; j++)
			{
				item = this.reportStatus.ReportItems[this.reportStatus.HeaderItems[j]];
				plnOrigin = items[item.Name];
				newLine.Add(plnOrigin);
			}
			
			//----------------------------
			// Preparing detaisl,
			//----------------------------
			for (int i = 0; i < this.printPages.Count; i++)
			{
				// Reset on every page so that the first detail row of each page opens a new output
				// line.
				fltLineLocationY = -100;
				items	= (PrintItemCollection)
					this.printPages[i];

				for (int j = 0; j < this.reportStatus.DetailItems.Count; j++)
				{
					item = this.reportStatus.ReportItems[this.reportStatus.DetailItems[j]];
					plnOrigin = items[item.Name];

					if (i==0 && j==0)
					{
						// Stacking starts from the designed Y of the first detail item on the
						// first page.
						fltCurrentLocationY = plnOrigin.RectangleF.Y;
					}

					if ((this.reportStatus.Page.LPQuantityColName == item.Name) ||
						(this.reportStatus.Page.LPPriceColName == item.Name))
					{
						// With LPNewLineForMoreQuantity set, a line whose quantity is 1 leaves out
						// both its quantity item and its price item.
						if (this.reportStatus.Page.LPNewLineForMoreQuantity)
						{
							plnNext = items[this.reportStatus.Page.LPQuantityColName];
							if (Field.ToDouble(plnNext.Value) == 1)
							{
								continue;
							}
						}
					}

					if (this.reportStatus.Page.LPDetailCommentColName == item.Name)
					{
						if (this.reportStatus.Page.LPIgnoreEmptyDetailComments)
						{
							// Empty detail comments are dropped entirely, so they take no vertical
							// space.
							if (Convert.ToString(plnOrigin.Value).Trim().Length == 0)
							{
								continue;
							}
						}
                        
						// Auto-grow measures the comment text at the item's width and sets the
						// rectangle's height to fit, so long comments push later lines down.
						if (this.reportStatus.Page.LPAutoGrownDetailComments)
						{
							if (item.FontName.Trim().Length > 0)
							{
								FontStyle fontStyle = FontStyle.Regular;
								if (item.FontBold)			fontStyle |= FontStyle.Bold;
								if (item.FontItalic)		fontStyle |= FontStyle.Italic;
								if (item.FontStrikeout)		fontStyle |= FontStyle.Strikeout;
								if (item.FontUnderline)		fontStyle |= FontStyle.Underline;

								pFont = new Font(item.FontName, item.FontSize, fontStyle);
							}
							if (pFont == null) pFont = (Font)Control.DefaultFont.Clone();

							int intWidthOfRect = Field.ToInt32(plnOrigin.RectangleF.Width);
							SizeF newSizeRect =
								e.Graphics.MeasureString(
									Convert.ToString(plnOrigin.Value),
									pFont,
									intWidthOfRect);

							plnOrigin.RectangleF.Height = newSizeRect.Height;
						}
					}

					// An item lower than the current line's designed Y opens a new output line,
					// and the running Y grows by the previous line's height plus LPLineOffset.
					// Items at the same Y share a line, whose height becomes that of the tallest.
					// With offset 2, rows of height 15 designed at Y 200, 215 and 430 (the last on
					// the next page) print at 202, 219 and 236.
					if (fltLineLocationY < plnOrigin.RectangleF.Y)
					{
						fltCurrentLocationY +=
							fltNextItemLocationY + this.reportStatus.Page.LPLineOffset;
						fltLineLocationY = plnOrigin.RectangleF.Y;
						fltNextItemLocationY = plnOrigin.RectangleF.Height;
					}
					else if (fltNextItemLocationY < plnOrigin.RectangleF.Height)
					{
						fltNextItemLocationY = plnOrigin.RectangleF.Height;
					}
					// The new Y is written back into the stored item, so the built page keeps the
					// shifted position.
					plnOrigin.RectangleF.Y = fltCurrentLocationY;
					newLine.Add(plnOrigin);
				}
			}
            //----------------------------
			// Preparing footer,
			//----------------------------
			items = (PrintItemCollection)this.printPages[this.printPages.Count-1];
			// Footer items continue the stack below the last detail line. The parast comment item
			// can auto-grow like the detail comment.
			fltLineLocationY = -100;

			for (int j = 0; j < this.reportStatus.FooterItems.Count; j++)
			{
				item = this.reportStatus.ReportItems[this.reportStatus.FooterItems[j]];
				plnOrigin = items[item.Name];

				if (this.reportStatus.Page.LPParastCommentColName == item.Name)
				{
					if (this.reportStatus.Page.LPAutoGrownParastComments)
					{
						if (item.FontName.Trim().Length > 0)
						{
							FontStyle fontStyle = FontStyle.Regular;
							if (item.FontBold)			fontStyle |= FontStyle.Bold;
							if (item.FontItalic)		fontStyle |= FontStyle.Italic;
							if (item.FontStrikeout)		fontStyle |= FontStyle.Strikeout;
							if (item.FontUnderline)		fontStyle |= FontStyle.Underline;

							pFont = new Font(item.FontName, item.FontSize, fontStyle);
						}
						if (pFont == null) pFont = (Font)Control.DefaultFont.Clone();

						int intWidthOfRect = Field.ToInt32(plnOrigin.RectangleF.Width);
						SizeF newSizeRect =
							e.Graphics.MeasureString(
							Convert.ToString(plnOrigin.Value),
							pFont,
							intWidthOfRect);

						plnOrigin.RectangleF.Height = newSizeRect.Height;
					}
				}

				if (fltLineLocationY < plnOrigin.RectangleF.Y)
				{
					fltCurrentLocationY +=
						fltNextItemLocationY + this.reportStatus.Page.LPLineOffset;
					fltLineLocationY = plnOrigin.RectangleF.Y;
					fltNextItemLocationY = plnOrigin.RectangleF.Height;
				}
				else if (fltNextItemLocationY < plnOrigin.RectangleF.Height)
				{
					fltNextItemLocationY = plnOrigin.RectangleF.Height;
				}
				plnOrigin.RectangleF.Y = fltCurrentLocationY;
				newLine.Add(plnOrigin);
			}

			//----------------------------
			// Printing line,
			//----------------------------
			for(int i = 0; i < newLine.Count;i++)
			{
				// Drawing works as in Evn_ReportDocument_PrintPage, but over the collected list
				// instead of one built page.
				item = this.reportStatus.ReportItems[newLine[i].Name];
                    
				if (item.FontName.Trim().Length > 0)
				{
					FontStyle fontStyle = FontStyle.Regular;
					if (item.FontBold)			fontStyle |= FontStyle.Bold;
					if (item.FontItalic)		fontStyle |= FontStyle.Italic;
					if (item.FontStrikeout)		fontStyle |= FontStyle.Strikeout;
					if (item.FontUnderline)		fontStyle |= FontStyle.Underline;

					pFont = new Font(item.FontName, item.FontSize, fontStyle);
				}
				
				pFormat = new StringFormat();

				switch(item.TextAlign)
				{
					case TextAlign.Middle:
						pFormat.Alignment = StringAlignment.Center;
						break;
					case TextAlign.Right:
						pFormat.Alignment = StringAlignment.Far;
						break;
					default:
						pFormat.Alignment = StringAlignment.Near;
						break;
				}

				pTextBrush = new SolidBrush(item.ForeColor);
				
				if (item.BackColor != Color.White)
				{
					pBackgroundBrush = new SolidBrush(item.BackColor);
					e.Graphics.FillRectangle(pBackgroundBrush, newLine[i].RectangleF);
				}

				if (pFont == null) pFont = (Font)Control.DefaultFont.Clone();
				e.Graphics.DrawString(newLine[i].FormatedValue, pFont, pTextBrush,
					newLine[i].RectangleF, pFormat);

				pFont.Dispose();
				pFormat.Dispose();
				pTextBrush.Dispose();
				if (pBackgroundBrush != null) pBackgroundBrush.Dispose();

				pFont = null;
				pFormat = null;
				pTextBrush = null;
				pBackgroundBrush = null;
			}

			// A copy always fits on one sheet here, so it never asks for a second page.
			e.HasMorePages = false;
		}

		public void Dispose()
		{
			this.Dispose(true);
			GC.SuppressFinalize(this);
		}

		protected virtual void Dispose(bool bDisposAll)
		{
			if (!m_Disposed)
			{
				if (bDisposAll)
				{
					// Only marks the object disposed; no other resource is released here.
					m_Disposed = true;
				}
			}
		}
	}
}
