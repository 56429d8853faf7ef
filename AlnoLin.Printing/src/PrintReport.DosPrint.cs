using System;
using System.Collections;
using System.Collections.Generic;
using System.IO;
using System.Text;
using System.Windows.Forms;
using AlnoLin.General.Format;

namespace AlnoLin.Printing
{
	/// <summary>
	/// The print to a file of PrintReport, for a character (DOS) printer.
	/// </summary>
	public partial class PrintReport
	{
		/// <summary>
		/// Writes the prepared pages of every copy to the file as printer text, in code page 737.
		/// Each item goes to the line and column of its layout position (Dimension.GetDosLine and
		/// GetDosColumn: 6 lines and 10 normal columns per inch), between the size codes of
		/// GetDosPrintCodeForSize for its font size. A page ends with a form feed. With LPUse the
		/// paper is continuous: the pages follow one another, empty lines are left out, and the
		/// quantity, price and empty comment items are skipped as the line printer skips them.
		/// </summary>
		private bool ExecuteDosPrint(string pmFileName, PrintReportStatus pmPrintStatus)
		{
			PageSetup page = pmPrintStatus.Page;
			StringBuilder sbPrint = new StringBuilder();

			foreach (ArrayList copyPages in pmPrintStatus.ReportCopies)
			{
				foreach (PrintItemCollection items in copyPages)
				{
					List<ReportItem> pageItems = new List<ReportItem>();
					for (int i = 0; i < items.Count; i++)
					{
						if (!page.LPUse || !IsSkippedInLinePrinter(page, items[i].Name, items))
						{
							pageItems.Add(pmPrintStatus.ReportItems[items[i].Name]);
						}
					}
					// Line by line, and from left to right within a line.
					pageItems.Sort(delegate(ReportItem x, ReportItem y)
					{
						int intCompare = x.Location.GetDosLine().CompareTo(y.Location.GetDosLine());
						return intCompare != 0 ? intCompare : x.Location.GetDosColumn().CompareTo(y.Location.GetDosColumn());
					});

					int intLine = page.LPUse ? -1 : 0;
					int intColumn = 0;
					foreach (ReportItem item in pageItems)
					{
						int intItemLine = item.Location.GetDosLine();
						if (intItemLine > intLine)
						{
							int intNewLines = page.LPUse ? (intLine < 0 ? 0 : 1) : intItemLine - intLine;
							for (int n = 0; n < intNewLines; n++) sbPrint.Append("\r\n");
							intLine = intItemLine;
							intColumn = 0;
						}
						int intItemColumn = item.Location.GetDosColumn();
						if (intItemColumn > intColumn)
						{
							sbPrint.Append(' ', intItemColumn - intColumn);
							intColumn = intItemColumn;
						}
						string strText = items[item.Name].FormatedValue;
						sbPrint.Append(GetDosPrintCodeForSize(item.FontSize, true));
						sbPrint.Append(strText);
						sbPrint.Append(GetDosPrintCodeForSize(item.FontSize, false));
						// The text's width in normal columns, so that the next item finds its place.
						intColumn += Dimension.DosNormalTextSize(item.FontSize, strText);
					}
					sbPrint.Append("\r\n");
					if (!page.LPUse) sbPrint.Append((char)12);	// --> FF.
				}
			}

			try
			{
				File.WriteAllText(pmFileName, sbPrint.ToString(), Encoding.GetEncoding(737));
			}
			catch (Exception exPrint)
			{
				MessageBox.Show(exPrint.Message, "Εκτύπωση σε αρχείο.",
					MessageBoxButtons.OK, MessageBoxIcon.Hand,
					MessageBoxDefaultButton.Button1);
				return false;
			}
			return true;
		}

		/// <summary>
		/// The items that Evn_ReportDocument_PrintInLinePrinter leaves out: quantity and price when
		/// the quantity is 1 (LPNewLineForMoreQuantity), and an empty detail comment
		/// (LPIgnoreEmptyDetailComments).
		/// </summary>
		private static bool IsSkippedInLinePrinter(PageSetup pmPage, string pmItemName, PrintItemCollection pmItems)
		{
			if ((pmItemName == pmPage.LPQuantityColName || pmItemName == pmPage.LPPriceColName) &&
				pmPage.LPNewLineForMoreQuantity && pmItems.Contains(pmPage.LPQuantityColName))
			{
				return Field.ToDouble(pmItems[pmPage.LPQuantityColName].Value) == 1;
			}
			if (pmItemName == pmPage.LPDetailCommentColName && pmPage.LPIgnoreEmptyDetailComments)
			{
				return System.Convert.ToString(pmItems[pmItemName].Value).Trim().Length == 0;
			}
			return false;
		}
	}
}
