/*
 * Bundles a field name with the TextBox that edits it, a Label and an optional bind table name;
 * all four are set once in the constructor and exposed only through read-only getters.
 */
using System.Windows.Forms;
using AlnoLin;

namespace AlnoLin.General.Format
{
	public class FieldInfo
	{
		private string		rstFieldName;
		private TextBox		roEditControl;
		private Label		roFindControl;
		private string		rstBindTableName;

		
		/// <summary>
		/// Passes an empty string for the bind table name, so objects built through this overload
		/// return "" rather than null from BindTableName.
		/// </summary>
		public FieldInfo(string pstFieldName, TextBox poEditControl, Label poFindControl) : this(pstFieldName, poEditControl, poFindControl, "")
		{
		}


		public FieldInfo(string pstFieldName, TextBox poEditControl, Label poFindControl, string pstBindTableName)
		{
			this.rstFieldName		= pstFieldName;
			this.roEditControl		= poEditControl;
			this.roFindControl		= poFindControl;
			this.rstBindTableName	= pstBindTableName;
		}


		public string FieldName
		{
			get
			{
				return this.rstFieldName;
			}
		}


		public TextBox EditControl
		{
			get
			{
				return this.roEditControl;
			}
		}


		public Label FindControl
		{
			get
			{
				return this.roFindControl;
			}
		}


		public string BindTableName
		{
			get
			{
				return this.rstBindTableName;
			}
		}
	}
}
