/*
 * Loads per-field formatting records from a SQL Server table and answers lookups by field name.
 * Each record supplies a database name, table, display name, description, data type, digit counts,
 * format string and the null, required and visible flags. The string-keyed getters find the row
 * through FindDBItemsFormatRow, then call the row-keyed getter. When no row exists they show a
 * warning box and return a default. DataGridViewFormat and DataGridViewFormatOnly apply these
 * records to a grid's columns. Dispose releases the table and sets it to null, so the object must
 * not be used afterwards.
 */
using System;
using System.Windows.Forms;
using System.Data;
using System.Data.Common;
using System.Data.SqlClient;

namespace AlnoLin.General.Format
{
  //  ---------------------------------------------------------------------------
  //  - Η κλάση αυτή υλοποιεί της "Μορφοποιήσεις (Formats)" για τα πεδία όλων  -
  //  - των πινάκων που έχουμε καταχωρήσει στην Sql database.                  -
  //  ---------------------------------------------------------------------------
  public class DBItemsFormat
  {
    #region Methods for creating DBItemsFormat instance
    /// <summary>
    /// Works with any adapter. Exceptions from FillSchema or Fill pass to the caller, and the
    /// adapter stays owned by the caller.
    /// </summary>
    public static DBItemsFormat CreateDBItemsFormat(DbDataAdapter oDbDataAdapter)
    {
      DataTable tableDBItemsFormat = new DataTable("DBItemsFormatTable");

      // The schema must be loaded before the rows. With SchemaType.Source it copies the source's
      // primary key onto the table, which Rows.Find in FindDBItemsFormatRow requires.
      oDbDataAdapter.FillSchema(tableDBItemsFormat, SchemaType.Source);
      oDbDataAdapter.Fill(tableDBItemsFormat);
      return new DBItemsFormat(tableDBItemsFormat);
    }
    //  -----------------------------------------------------------------------   
    public static DBItemsFormat CreateDBItemsFormat(SqlConnection cnn)
    {
      // Stays null when building the query, the adapter or the fill throws, so callers must test
      // the result for null rather than catch an exception.
      DBItemsFormat m_DbItemsFormat = null;

      try
      {
        // Every column is read. The getters below index cells by names such as "DBName", "GRName"
        // and "FormatString", so those columns must exist in the result.
        String cSqlSelectItemsFormat = "SELECT * FROM DBItemsFormat"; 
        SqlDataAdapter mdaItemsFormat = new SqlDataAdapter(cSqlSelectItemsFormat, cnn);
  
        m_DbItemsFormat = CreateDBItemsFormat(mdaItemsFormat);
        mdaItemsFormat.Dispose();
        mdaItemsFormat = null;
      }
      catch
      { 
        //  Intentionally NOT DISPLAYING any error message
      }
      return m_DbItemsFormat;
    }
    //  -----------------------------------------------------------------------   
    private DBItemsFormat(DataTable itemsFormatTable)
    {
      // Only the two factory methods reach this private constructor. The instance takes the table
      // as its own and disposes it in Dispose(bool).
      rboDisposed = false;
      tableDBItemsFormat = itemsFormatTable;
    }
    #endregion Methods for creating DBItemsFormat instance
    
    #region Properties

    public DataTable DBItemsFormatTable
    {
      get
      {
        return tableDBItemsFormat;
      }
    }
    #endregion Properties

    #region Methods for retrieve various implementations of Field Format.

    /// <summary>
    /// Rows.Find matches the primary key value and returns null when no row matches. It throws
    /// MissingPrimaryKeyException if the table has no key, which is why the factory loads the
    /// schema first.
    /// </summary>
    public DataRow FindDBItemsFormatRow(String fieldNameToFind)
    {
      DataRow rowDBItemsFormat = null;

      rowDBItemsFormat = tableDBItemsFormat.Rows.Find(fieldNameToFind);
      return rowDBItemsFormat;
    }
    //  -----------------------------------------------------------------------   
    public String GetDBName(DataRow rowDbItemsFormat)
    {
      // The direct cast throws InvalidCastException when the cell holds DBNull. The same holds for
      // every row-keyed getter, so nullable columns cannot be read through them.
      return (String)rowDbItemsFormat["DBName"];
    }
    //  -----------------------------------------------------------------------   
    public String GetDBTableName(DataRow rowDbItemsFormat)
    {
      return (String)rowDbItemsFormat["DBTable"];
    }
    //  -----------------------------------------------------------------------   
    public String GetDBTableName(String fieldNameToFind)
    {
      // The warning is shown and "" is returned when no row matches, so a caller cannot tell a
      // missing record from a stored empty name.
      DataRow rowFieldFormat = FindDBItemsFormatRow(fieldNameToFind);
      String  cDBTableName = "";

      if (rowFieldFormat == null)
      {
        MessageBox.Show(String.Format("Δεν βρέθηκε καταχωρημένη εγγραφή μορφοποίησης για την μορφοποίηση\r\n"
                                    + "(Format) του πεδίου '{0}'.", fieldNameToFind),
                        "Μορφοποίηση (Format) Πεδίου.", MessageBoxButtons.OK, MessageBoxIcon.Warning);
      }
      else
      {
        cDBTableName = GetDBTableName(rowFieldFormat);
      }
      return cDBTableName;
    }
    //  -----------------------------------------------------------------------   
    public String GetGRName(DataRow rowDbItemsFormat)
    {
      return (String)rowDbItemsFormat["GRName"];
    }
    //  -----------------------------------------------------------------------   
    public String GetGRName(String fieldNameToFind)
    {
      DataRow rowFieldFormat = FindDBItemsFormatRow(fieldNameToFind);
      String  cGRName = "";

      if (rowFieldFormat == null)
      {
        MessageBox.Show(String.Format("Δεν βρέθηκε καταχωρημένη εγγραφή μορφοποίησης για την μορφοποίηση\r\n"
                                    + "(Format) του πεδίου '{0}'.", fieldNameToFind),
                        "Μορφοποίηση (Format) Πεδίου.", MessageBoxButtons.OK, MessageBoxIcon.Warning);
      }
      else
      {
        cGRName = GetGRName(rowFieldFormat);
      }
      return cGRName;
    }
    //  -----------------------------------------------------------------------   
    public String GetDescription(DataRow rowDbItemsFormat)
    {
      return (String)rowDbItemsFormat["Perigrafi"];
    }
    //  -----------------------------------------------------------------------   
    public String GetDescription(String fieldNameToFind)
    {
      DataRow rowFieldFormat = FindDBItemsFormatRow(fieldNameToFind);
      String  cDescription = "";
     
      if (rowFieldFormat == null)
      {
        MessageBox.Show(String.Format("Δεν βρέθηκε καταχωρημένη εγγραφή μορφοποίησης για την μορφοποίηση\r\n"
                                    + "(Format) του πεδίου '{0}'.", fieldNameToFind),
                        "Μορφοποίηση (Format) Πεδίου.", MessageBoxButtons.OK, MessageBoxIcon.Warning);
      }
      else
      {
        cDescription = GetDescription(rowFieldFormat);
      }
      return cDescription;
    }
    //  -----------------------------------------------------------------------   
    //  -----------------------------------------------------------------------   
    public String GetDataType(DataRow rowDbItemsFormat)
    {
      return (String)rowDbItemsFormat["TiposPedioy"];
    }
    //  -----------------------------------------------------------------------   
    public String GetDataType(String fieldNameToFind)
    {
      DataRow rowFieldFormat = FindDBItemsFormatRow(fieldNameToFind);
      String  dataType = "";
     
      if (rowFieldFormat == null)
      {
        MessageBox.Show(String.Format("Δεν βρέθηκε καταχωρημένη εγγραφή μορφοποίησης για την μορφοποίηση\r\n"
                                    + "(Format) του πεδίου '{0}'.", fieldNameToFind),
                        "Μορφοποίηση (Format) Πεδίου.", MessageBoxButtons.OK, MessageBoxIcon.Warning);
      }
      else
      {
        dataType = GetDataType(rowFieldFormat);
      }
      return dataType;
    }
    //  -----------------------------------------------------------------------   
    public int GetLenOfDigit(DataRow rowDbItemsFormat)
    {
      // Unboxing to int requires the column to be typed Int32. A smallint or decimal column would
      // make this cast throw.
      return (int)rowDbItemsFormat["AkereaPsifia"];
    }
    //  -----------------------------------------------------------------------   
    public int GetLenOfDigit(String fieldNameToFind)
    {
      DataRow rowFieldFormat = FindDBItemsFormatRow(fieldNameToFind);
      // -1 is the result after the warning when no row is found. Any count read from a row
      // replaces it.
      int     inLenOfDigit = -1;
     
      if (rowFieldFormat == null)
      {
        MessageBox.Show(String.Format("Δεν βρέθηκε καταχωρημένη εγγραφή μορφοποίησης για την μορφοποίηση\r\n"
                                    + "(Format) του πεδίου '{0}'.", fieldNameToFind),
                        "Μορφοποίηση (Format) Πεδίου.", MessageBoxButtons.OK, MessageBoxIcon.Warning);
      }
      else
      {
        inLenOfDigit = GetLenOfDigit(rowFieldFormat);
      }
      return inLenOfDigit;
    }
    //  -----------------------------------------------------------------------   
    public int GetLenOfDecimals(DataRow rowDbItemsFormat)
    {
      return (int)rowDbItemsFormat["DekadikaPsifia"];
    }
    //  -----------------------------------------------------------------------   
    public int GetLenOfDecimals(String fieldNameToFind)
    {
      DataRow rowFieldFormat = FindDBItemsFormatRow(fieldNameToFind);
      int     inLenOfDecimals = -1;
     
      if (rowFieldFormat == null)
      {
        MessageBox.Show(String.Format("Δεν βρέθηκε καταχωρημένη εγγραφή μορφοποίησης για την μορφοποίηση\r\n"
                                    + "(Format) του πεδίου '{0}'.", fieldNameToFind),
                        "Μορφοποίηση (Format) Πεδίου.", MessageBoxButtons.OK, MessageBoxIcon.Warning);
      }
      else
      {
        inLenOfDecimals = GetLenOfDecimals(rowFieldFormat);
      }
      return inLenOfDecimals;
    }
    //  -----------------------------------------------------------------------   
    public String GetFormat(DataRow rowDbItemsFormat)
    {
      return (String)rowDbItemsFormat["FormatString"];
    }
    //  -----------------------------------------------------------------------   
    public String GetFormat(String fieldNameToFind)
    {
      DataRow rowFieldFormat = FindDBItemsFormatRow(fieldNameToFind);
      String  cFormat = "";
     
      if (rowFieldFormat == null)
      {
        MessageBox.Show(String.Format("Δεν βρέθηκε καταχωρημένη εγγραφή μορφοποίησης για την μορφοποίηση\r\n"
                                    + "(Format) του πεδίου '{0}'.", fieldNameToFind),
                        "Μορφοποίηση (Format) Πεδίου.", MessageBoxButtons.OK, MessageBoxIcon.Warning);
      }
      else
      {
        cFormat = GetFormat(rowFieldFormat);
      }
      return cFormat;
    }
    //  -----------------------------------------------------------------------   
    public bool GetAllowNull(DataRow rowDbItemsFormat)
    {
      return (bool)rowDbItemsFormat["ApodoxiNull"];
    }
    //  -----------------------------------------------------------------------   
    public bool GetAllowNull(String fieldNameToFind)
    {
      DataRow rowFieldFormat = FindDBItemsFormatRow(fieldNameToFind);
      // A missing row yields false, the same as a stored false, so callers see no difference apart
      // from the warning box.
      bool   boAllowNull = false;
     
      if (rowFieldFormat == null)
      {
        MessageBox.Show(String.Format("Δεν βρέθηκε καταχωρημένη εγγραφή μορφοποίησης για την μορφοποίηση\r\n"
                                    + "(Format) του πεδίου '{0}'.", fieldNameToFind),
                        "Μορφοποίηση (Format) Πεδίου.", MessageBoxButtons.OK, MessageBoxIcon.Warning);
      }
      else
      {
        boAllowNull = GetAllowNull(rowFieldFormat);
      }
      return boAllowNull;
    }
    //  -----------------------------------------------------------------------   
    public bool GetRequired(DataRow rowDbItemsFormat)
    {
      return (bool)rowDbItemsFormat["Ipoxreotiko"];
    }
    //  -----------------------------------------------------------------------   
    public bool GetRequired(String fieldNameToFind)
    {
      DataRow rowFieldFormat = FindDBItemsFormatRow(fieldNameToFind);
      bool    boRequired = false;
     
      if (rowFieldFormat == null)
      {
        MessageBox.Show(String.Format("Δεν βρέθηκε καταχωρημένη εγγραφή μορφοποίησης για την μορφοποίηση\r\n"
                                    + "(Format) του πεδίου '{0}'.", fieldNameToFind),
                        "Μορφοποίηση (Format) Πεδίου.", MessageBoxButtons.OK, MessageBoxIcon.Warning);
      }
      else
      {
        boRequired = GetRequired(rowFieldFormat);
      }
      return boRequired;
    }
    //  -----------------------------------------------------------------------   
    public bool GetVisible(DataRow rowDbItemsFormat)
    {
      return (bool)rowDbItemsFormat["Orato"];
    }
    //  -----------------------------------------------------------------------   
    public bool GetVisible(String fieldNameToFind)
    {
      DataRow rowFieldFormat = FindDBItemsFormatRow(fieldNameToFind);
      // A missing record reports the field as not visible.
      bool    boVisible = false;
     
      if (rowFieldFormat == null)
      {
        MessageBox.Show(String.Format("Δεν βρέθηκε καταχωρημένη εγγραφή μορφοποίησης για την μορφοποίηση\r\n"
                                    + "(Format) του πεδίου '{0}'.", fieldNameToFind),
                        "Μορφοποίηση (Format) Πεδίου.", MessageBoxButtons.OK, MessageBoxIcon.Warning);
      }
      else
      {
        boVisible = GetVisible(rowFieldFormat);
      }
      return boVisible;
    }
	  #endregion Methods for retrieve various implementations of Field Format.
    //  -----------------------------------------------------------------------   
    public void DataGridViewFormat(DataGridView pm_GView)
    {
      // Every column is matched by DataPropertyName. A column with no record gets a warning box
      // and is left unchanged, and the loop moves on to the next column.
      String fieldDataName, fieldHeaderText, fieldFormat;
      bool   visibility;
     
      foreach (DataGridViewColumn column in pm_GView.Columns)
      {
        fieldDataName = column.DataPropertyName;
        fieldHeaderText = "";
        fieldFormat = "";
        visibility = true;

        DataRow rowFieldFormat = FindDBItemsFormatRow(fieldDataName);
        if (rowFieldFormat == null)
        {
          MessageBox.Show(String.Format("Δεν βρέθηκε καταχώρηση για την μορφοποίηση (Format) του πεδίου '{0}'.", fieldDataName), 
                          "Μορφοποίηση (Format) Πεδίου.", MessageBoxButtons.OK, MessageBoxIcon.Warning);
          continue;
        }
        fieldHeaderText = GetGRName(rowFieldFormat);
        fieldFormat = GetFormat(rowFieldFormat);
        visibility = GetVisible(rowFieldFormat);
        
        // Visibility is always taken from the record, even for columns the grid had hidden.
        column.Visible = visibility;
        // A blank stored name keeps the grid's existing header text.
        if (fieldHeaderText.Trim().Length > 0)
        {
          column.HeaderText = fieldHeaderText;
        }
        // The column's ValueType, not the stored "TiposPedioy", decides which alignment and format
        // branch applies.
        VariableGroupType column_VariableGroupType = Field.GetVariableGroupType(column.ValueType);
        switch(column_VariableGroupType)
        {
          // Boolean columns keep their default style, so a stored format string is ignored for
          // them.
          case VariableGroupType.Boolean:
            break; 
			  case VariableGroupType.Numeric:
            // Numeric and date columns get the stored format even when it is blank. An empty
            // Format makes the grid fall back to default formatting.
            column.DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight;
            column.DefaultCellStyle.Format = fieldFormat;
            break; 
			  case VariableGroupType.DateTime:
            column.DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight;
            column.DefaultCellStyle.Format = fieldFormat;
            break; 
			  case VariableGroupType.String:
            column.DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleLeft;
            // String columns only take a non-blank format, so a format already set on the column
            // survives a blank record.
            if (fieldFormat.Trim().Length > 0)
            {
              column.DefaultCellStyle.Format = fieldFormat;
            }
            break; 
          default:
            break; 
        }
      }
    }
    //  -----------------------------------------------------------------------   
    public void DataGridViewFormatOnly(DataGridView pm_GView, bool pm_DspMessIfNoFieldFound)
    {
      // Same column pass as DataGridViewFormat, but header text and visibility are left alone. The
      // warning for a missing record appears only when pm_DspMessIfNoFieldFound is true.
      String fieldDataName, fieldHeaderText, fieldFormat;
     
      foreach (DataGridViewColumn column in pm_GView.Columns)
      {
        fieldDataName = column.DataPropertyName;
        fieldHeaderText = "";

        DataRow rowFieldFormat = FindDBItemsFormatRow(fieldDataName);
        if (rowFieldFormat == null)
        {
          if (pm_DspMessIfNoFieldFound)
          {
            MessageBox.Show(String.Format("Δεν βρέθηκε καταχώρηση για την μορφοποίηση (Format) του πεδίου '{0}'.", fieldDataName), 
                            "Μορφοποίηση (Format) Πεδίου.", MessageBoxButtons.OK, MessageBoxIcon.Warning);
          }
          continue;
        }
        fieldFormat = GetFormat(rowFieldFormat);
        VariableGroupType column_VariableGroupType = Field.GetVariableGroupType(column.ValueType);
        switch(column_VariableGroupType)
        {
          case VariableGroupType.Boolean:
            break; 
			  case VariableGroupType.Numeric:
            column.DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight;
            column.DefaultCellStyle.Format = fieldFormat;
            break; 
			  case VariableGroupType.DateTime:
            column.DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight;
            column.DefaultCellStyle.Format = fieldFormat;
            break; 
			  case VariableGroupType.String:
            column.DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleLeft;
            if (fieldFormat.Trim().Length > 0)
            {
              column.DefaultCellStyle.Format = fieldFormat;
            }
            break; 
          default:
            break; 
        }
      }
    }

    #region Methods for DISPOSE.
    /// <summary>
    /// A second call does nothing because rboDisposed is already set.
    /// </summary>
    public void Dispose()
    {
      this.Dispose(true);
      System.GC.SuppressFinalize(this);
    }
    //  -----------------------------------------------------------------------   
    protected virtual void Dispose(bool bDisposAll)
    {
      if (!rboDisposed)
      {
        // Dispose(false) releases nothing and leaves rboDisposed false, so a later Dispose() still
        // frees the table.
        if (bDisposAll)
        {
          tableDBItemsFormat.Dispose();
          this.tableDBItemsFormat = null;
          rboDisposed = true;
        }
      }
    }
    #endregion Methods for DISPOSE.
    #region Private declarations
    /// <summary>
    /// Holds the loaded records, keyed by field name. It is null after disposal, and any lookup
    /// then throws NullReferenceException.
    /// </summary>
    private DataTable tableDBItemsFormat;
    private bool      rboDisposed;
    
    //  ---------------------------------------------------------------------------
    #endregion Declarations

  }
}
