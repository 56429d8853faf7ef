using System;

namespace AlnoLin.Printing
{
	//*******************************************************************************
	/// <summary>
	/// Custom defined table column using specific information.
	/// </summary>
    /// <remarks>
    /// <para><u>Info used for the class constructor:</u></para>
    /// <para>The order of addind the object is critical, it has to be in
    ///  the exact order (sort) as the last one that will be calculated each time.</para>
    /// <para>First & Second <see cref="FirstFieldOrCol"/>: in the beginning of each cycle (or just once) the
    ///  new value will be calculated.<br><b>Field</b>: by adding the given field
    ///  value to the previous (or setting it the first time -when <paramref name="pm_StartupEvery"/>). If
    ///  field is not found the new colmn will be blank.</br><br><b>Fixed value</b>: may contain a fixed 
    ///  value that will be added (or set) to the new column.</br><br><b>Another Column</b>: 
    ///  calculating the already calculated column to the new one includding
    ///  the previous value. If it has not been calculated yet, column will
    ///  be blank.</br></para>
    /// <para><b>Use</b> <see cref="FirstTable"/> and <see cref="FirstFieldOrCol"/> ONLY
    ///  for defining the first value of the new column (each time).<br>That is: First Value: [Field or fValue or Column]</br></para>
    /// <para><b>Use</b> <see cref="FirstTable"/> & <see cref="FirstFieldOrCol"/> AND
    ///  the rest for adding more values to the new column. The second
    ///  value to be added is the first's and so on... -In case the 
    ///  first value has not been set, the new column's value will remaine
    ///  blank.<br><para>Syntax: (Previous Value) [arithmetics or Function] Second Value: [Field or fValue or Column]</para><para>Syntax: ([+,-,*,/,Sqrt,Cbrt,Exp,Log,Root]) [Field
    ///  or fValue or Column]</para></br></para>
    /// </remarks>
	//***************************************************************
	public class UserColumn
	{
		/// <summary>
		/// An empty string rather than null, so the name can be compared and joined without a null
		/// check.
		/// </summary>
		private string m_Name = "";						//Name of the User Column
		/// <summary>
		/// A new column starts its calculation once, at the start of the report.
		/// </summary>
		private UserColStartupEvery m_StartupEvery = UserColStartupEvery.StartReport;	//Default to StartReport.
		/// <summary>
		/// The startup value defaults to coming from a field rather than a fixed value.
		/// </summary>
		private UserColStartupFrom m_StartupFrom = UserColStartupFrom.Field;			//Default to Field.
		/// <summary>
		/// The table is used only when StartupFrom is Field.
		/// </summary>
		private string m_StartUpTable = "";				//Table Name to startup from.
		/// <summary>
		/// Holds a field name or the text of a fixed value, depending on StartupFrom.
		/// </summary>
		private string m_StartUpFieldOrValue = "";		//Field Name or fixed value to startup from.
		/// <summary>
		/// The default column adds a field value on every cycle.
		/// </summary>
		private UserColColumnType m_ColumnType = UserColColumnType.AddEveryFieldValue;	//Default is Add Field.
		/// <summary>
		/// Empty strings mark values that are not set, instead of null.
		/// </summary>
		private string m_FirstTable = "";				//Table of First field/value to be add or used.
		/// <summary>
		/// Per the class remarks, a column whose first value is not set is left blank.
		/// </summary>
		private string m_FirstFieldOrCol = "";			//First field/value/column to be added to.
		/// <summary>
		/// Empty strings mark values that are not set, instead of null.
		/// </summary>
		private string m_SecondTable = "";				//Table of Second field/value to be add or used.
		/// <summary>
		/// Holds a field name, a fixed value or the name of a column calculated earlier, joined to
		/// the first value by the column type.
		/// </summary>
		private string m_SecondFieldOrCol = "";			//Second field/value/column to be added in the first.

		//For Dispose.
		private bool m_Disposed = false;


		//#############################################################################
		//*******************************************************************************
		//  CONSTRUCTORS - DESTRUCTORS
		//*******************************************************************************
		//#############################################################################

		//#############################################################
		/// <summary>
		/// Initializes the new UserColumn class without assigning any information.
		/// </summary>
		//#############################################################
		public UserColumn()
		{ }//End of UserColumn


		//#############################################################
		/// <summary>
		/// Initializes the new UserColumn class with the given name and
		/// default vaues as described in title.
		/// </summary>
		/// <param name="pm_Name">The column's name.</param>
		//#############################################################
		public UserColumn(string pm_Name)
		{
			// A plain assignment: no checks for empty, null or duplicate names are made here.
			Name = pm_Name;
		}//End of UserColumn


		#region UserColumn properties and methods
		
		//#############################################################
		/// <summary>
		/// Sets or gets the name this column will be referenced.
		/// </summary>
		//#############################################################
		public string Name
		{
			// Accepts any value, including null and duplicates. Other columns may refer to this
			// name through FirstFieldOrCol or SecondFieldOrCol.
			set { m_Name = value; }
			get { return m_Name; }
		}//End of Name

		
		
		//#############################################################
		/// <summary>
		/// Sets or gets when to startup this column's calculation.
		/// </summary>
		/// <value>One of <see cref="UserColStartupEvery"/></value>
		//#############################################################
		public UserColStartupEvery StartupEvery
		{
			// No validation is done; any enum value is accepted.
			set	{ m_StartupEvery = value; }
			get	{ return m_StartupEvery; }
		}//End of StartupEvery


		
		//#############################################################
		/// <summary>
		/// Sets or gets from where to get the startup value.
		/// </summary>
		/// <value>
		/// <para>Either</para> <see cref="UserColStartupFrom.Field"/>
		/// <para>or</para> <see cref="UserColStartupFrom.fValue"/>
		/// </value>
		//#############################################################
		public UserColStartupFrom StartupFrom
		{
			// Decides how StartUpFieldOrValue is read: as a field name or as a fixed value.
			set	{ m_StartupFrom = value; }
			get	{ return m_StartupFrom; }
		}//End of StartupFrom
		
		
			
		//#############################################################
		/// <summary>
		/// Sets or gets the name of the table (from the ReportData collection) 
		/// that contains this column name's.
		/// </summary>
		//#############################################################
		public string StartUpTable
		{
			// The name must match a table in the report data for a field startup to find a value.
			set	{ m_StartUpTable = value; }
			get	{ return m_StartUpTable; }
		}//End of StartUpTable

		//#############################################################
		/// <summary>
		/// Sets or gets the name of the column from the Table (as defined in 
		/// the ReportData collection) or the assigned value.
		/// </summary>
		//#############################################################
		public string StartUpFieldOrValue
		{
			// Stored as a string in either case.
			set	{m_StartUpFieldOrValue = value;}
			get	{return m_StartUpFieldOrValue;}
		}//End of StartUpFieldOrValue
	
		
		
		//#############################################################
		/// <summary>
		/// The type of the column (for example add or substact).
		/// </summary>
		/// <value>Either of <see cref="UserColColumnType"/></value>
		//#############################################################
		public UserColColumnType ColumnType
		{
			// Decides how the first and second values are combined.
			set	{ m_ColumnType = value; }
			get	{ return m_ColumnType; }
		}//End of ColumnType

		
		
		//#############################################################
		/// <summary>
		/// Sets or gets the table name of the first value/field to add or use.
		/// </summary>
		//#############################################################
		public string FirstTable
		{
			// Stored as plain text with no validation.
			set	{ m_FirstTable = value; }
			get	{ return m_FirstTable; }
		}//End of FirstTable
		
		//#############################################################
		/// <summary>
		/// Sets or gets the value/field/Column to add or use (the first of the two).
		/// </summary>
		//#############################################################
		public string FirstFieldOrCol
		{
			// A column name used here must belong to a column calculated earlier, or the result is
			// blank.
			set	{ m_FirstFieldOrCol = value; }
			get	{ return m_FirstFieldOrCol; }
		}//End of FirstFieldOrCol
		
		
		
		//#############################################################
		/// <summary>
		/// Sets or gets the table name of the second value/field to add or use.
		/// </summary>
		//#############################################################
		public string SecondTable
		{
			// Stored as plain text with no validation.
			set	{ m_SecondTable = value; }
			get	{ return m_SecondTable; }
		}//End of SecondTable
		
		
		//#############################################################
		/// <summary>
		/// Sets or gets the value/field/Column to add or use (the second of the two).
		/// </summary>
		//#############################################################
		public string SecondFieldOrCol
		{
			// The value is joined to the first value by ColumnType, in the order the columns are
			// calculated.
			set	{ m_SecondFieldOrCol = value; }
			get	{ return m_SecondFieldOrCol; }
		}//End of SecondFieldOrCol

		#endregion
		
		
		#region UserColumn IDisposable implementation.
		
		//*************************************************************************
		/// <summary>
		/// Kills the UserColumn class, to clear resources from memory.
		/// </summary>
		//*************************************************************************
 		public void Dispose() 
		{
			//Get redy to dispose all of them.
			Dispose(true);
			// There is no finalizer, so this call only matters for derived classes that add one.
			GC.SuppressFinalize(this);	//So no need for the destructor.
		} //End of Dispose


		//*************************************************************************
		/// <summary>
		/// Dispose methos: all managed resources are diposed here.
		/// </summary>
		//*************************************************************************
		//#############################################################################
		protected virtual void Dispose(bool bDisposAll)
		{
			// Check for already disposed call
			if (!m_Disposed)
			{
				//Start disposing now.
				if (bDisposAll)
				{
					//Set the m_Disposed field to true.
					m_Disposed = true;
				}//End of if true.
			}//End of if not disposed.
		}//End of Dispose
  
		#endregion

	} //End of class UserColumn
} //End of namespace AlnoLin.Printing
