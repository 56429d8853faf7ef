using System;
using System.Data;
using System.Drawing;
using System.Windows.Forms;
using AlnoLin.Collections;
using AlnoLin.General;
using AlnoLin.Program;
using Format = AlnoLin.General.Format;

namespace AlnoLin.Printing
{
	/// <summary>
	/// Collection of custom ReportItem class objects.
	/// </summary>
	//*******************************************************************************
	public class ReportItemsCollection : System.Collections.CollectionBase
	{
		/// <summary>
		/// Counter behind the "RptItem" + number names given to unnamed items. CheckAndGenerateName
		/// lowers it to the highest free number at or below it, then raises it until a name is
		/// unused.
		/// </summary>
		private int m_NewNameCount;
		//For overriding methods.
		private Image m_ImageFromResolution = null;
		//For Dispose.
		private bool m_Disposed = false;

		//#############################################################################
		//#############################################################################
		
		//###############################################################	
		/// <summary>
		/// Initializes the new ReportItemsCollection.
		/// </summary>
		internal ReportItemsCollection()
		{
			// Starts at zero, so the first generated name is "RptItem1".
			m_NewNameCount = 0;
		}

		//###############################################################	
		/// <summary>
		/// Initializes the new ReportItemsCollection.
		/// </summary>
		/// <param name="pm_ImageFromRes">The Image with the current resolution that takes place on the panel.</param>
		internal ReportItemsCollection(Image pm_ImageFromRes)
		{
			// Starts at zero, so the first generated name is "RptItem1".
			m_NewNameCount = 0;
			// Goes through the property setter rather than the field, so any items already in the
			// list get the image too; here the list is still empty.
			ImageFromResolution = pm_ImageFromRes;
		} //End of ReportItemsCollection


		#region ReportItemsCollection Method & Properties

		//#############################################################################
		#region Public Method & Properties
		//#############################################################################

		//###############################################################
		/// <summary>
		/// Sets or Gets the Image with the current resolution that takes place on the panel.
		/// </summary>
		//===============================================================
		public Image ImageFromResolution
		{
			// Every item's location, size and view label must follow the new image. Otherwise
			// items added earlier keep converting coordinates against the old resolution.
			set	
			{
				m_ImageFromResolution = value;
				// Location and size must have the image before ApplyPropertiesToViewLabel redraws
				// the label from them.
				for (int xLop = 0; xLop < this.List.Count; xLop++)
				{
					((ReportItem)this.List[xLop]).Location.ImageFromResolution = m_ImageFromResolution;
					((ReportItem)this.List[xLop]).Size.ImageFromResolution = m_ImageFromResolution;
					((ReportItem)this.List[xLop]).ApplyPropertiesToViewLabel(); 
				}
			}//End of set

			get	{	return m_ImageFromResolution; }
		}//End of ImageFromResolution



		//###############################################################
		/// <summary>
		/// Sets the ReportItems collection's labels visibility.
		/// </summary>
		/// <param name="pm_DspFormat">True for visible, false for not.</param>
		//***************************************************************
		public void LabelsDisplayFormat(bool pm_DspFormat)
		{
			// The flag is set first and the label redrawn after it, so the change shows on the
			// panel at once.
			for (int xLop = 0; xLop < this.List.Count; xLop++)
			{
				((ReportItem)this.List[xLop]).LabelDisplayFormat = pm_DspFormat;
				((ReportItem)this.List[xLop]).ApplyPropertiesToViewLabel(); 
			}
		}//End of LabelsDisplayFormat



		//###############################################################
		/// <summary>
		/// Adds the ReportItem class with a unamed defined name and
		/// default properties then returns it.
		/// </summary>
		/// <returns>ReportItem class with the defined name and properties.</returns>
		/// <exception cref="System.Data.DuplicateNameException">If ReportItem of the same name exists.</exception>
		//***************************************************************
		public virtual ReportItem Add()
		{
			//Create a new ReportItem with default values.
            ReportItem reportItem = new ReportItem(0, 0, ReportItemSource.Text, m_ImageFromResolution);
			// Goes through the base-list insert path, so OnInsert gives the item a "RptItemN" name
			// before it is stored.
			Add(reportItem);	//Add it to the collection.
			return reportItem;	//And return it.
		}//End of Add


		//###############################################################
		/// <summary>
		/// Adds the ReportItem class with an unamed defined name and
		/// default and given source properties then returns it.
		/// </summary>
		/// <param name="pm_PixelsToImgLocation">The Location to add the item in the image.</param>
		/// <param name="pm_ItemSource">Assign the source for the new object.</param>
		/// <returns>ReportItem class with the defined name and properties.</returns>
		/// <exception cref="System.Data.DuplicateNameException">If ReportItem of the same name exists.</exception>
		//***************************************************************
		public virtual ReportItem Add(Point pm_PixelsToImgLocation, ReportItemSource pm_ItemSource)
		{
			//Create a new ReportItem with default values.
            ReportItem reportItem = new ReportItem(pm_PixelsToImgLocation.Y, pm_PixelsToImgLocation.X, pm_ItemSource, m_ImageFromResolution);
			// The point's Y goes first and X second, to match the row, column order of the
			// ReportItem constructor.
			this.Add(reportItem);	//Add it to the collection.
			return reportItem;	//And return it.
		}//End of Add


		//***************************************************************
		/// <summary>
		/// Adds the given ReportItem class to the collection.
		/// </summary>
		/// <param name="pm_ReportItem">The class to add to the collection.</param>
		/// <exception cref="System.Data.DuplicateNameException">If ReportItem of the same name exists.</exception>
		//***************************************************************
		public virtual void Add(ReportItem pm_ReportItem)
		{
			//Pass the current image to the new item's location and size class.
			pm_ReportItem.Location.ImageFromResolution = m_ImageFromResolution;
			// Location and size get the collection's image before the item joins the list, so it
			// is positioned at the panel's resolution from the start.
			pm_ReportItem.Size.ImageFromResolution = m_ImageFromResolution;
			// Raises OnInsert, which throws DuplicateNameException for a name already in use, or
			// generates a name for an empty one. In either case that happens before the item is
			// stored.
			this.List.Add(pm_ReportItem);	//Add it then.
		}//End of Add


		//###############################################################
		/// <summary>
		/// Adds each of the items in the passed ReportItem[] class.
		/// </summary>
		/// <param name="pm_ReportItems">Array of one or more ReportItem classes.</param>
		/// <exception cref="System.Data.DuplicateNameException">If ReportItem of the same name exists.</exception>
		//***************************************************************
		public void AddRange(ReportItem[] pm_ReportItems)
		{
			// Items are added one at a time, so a duplicate name stops the loop part way through.
			// Items added before it stay in the collection.
			for (int xLop = 0; xLop < pm_ReportItems.Length; xLop++)
			{ Add(pm_ReportItems[xLop]); } //Add each.
		}//End of AddRange


		//***************************************************************	
		/// <summary>
		/// Checks if the given ReportItem class is containd in the collection.
		/// </summary>
		/// <param name="pm_ReportItem">The ReportItem to search for.</param>
		/// <returns>True if it's contain, false if does not.</returns>
		//***************************************************************
		public bool CanRemove(ReportItem pm_ReportItem)
		{ return (this.IndexOf(pm_ReportItem) > -1)?true:false; }//End of CanRemove

		
		
		//###############################################################
        /// <summary>
        /// Gets the defined named ReportItem class.
        /// </summary>
        /// <value>The class if <paramref name="pm_Name"/> is found, null if not.</value>
		//***************************************************************
		public virtual ReportItem this[string pm_Name]
		{
			get
			{
                // Null is returned, not an exception, when no item has the name.
                ReportItem retObj = null;   //Using standard null class object.
				// Linear search by exact, case-sensitive name.
				int xFoundIndex = IndexOf(pm_Name);	//Check by it's name.
				//If found, return it.
				if (xFoundIndex > -1) retObj = (ReportItem)this.List[xFoundIndex];
				
				return retObj;
			} // end of get
		}//End of this



		//###############################################################
        /// <summary>
		/// Gets the ReportItem class using the given index.
		/// </summary>
		/// <param name="iIndex">The ReportItem class collection's index.</param>
		/// <value>The ReportItem class.</value>
        /// <exception cref="System.IndexOutOfRangeException">
		/// The <paramref name="iIndex">index</paramref> is outside the bounds of the ReportItemCollection list.
		/// </exception>
		//***************************************************************
		public virtual ReportItem this[int iIndex]
		{
			get
			{
				// Any failure of the base list is rethrown as IndexOutOfRangeException with the
				// index in the message, and the original exception is dropped.
				try { return (ReportItem)this.List[iIndex]; }
				catch
				{
					throw new IndexOutOfRangeException(
						string.Format("Ο δείκτης {0} είναι έξω από τα όρια της συλλογής ReportItemCollection."
						, iIndex));
				}
			}	//End of get
		} //End of this


		//###############################################################	
		/// <summary>
		/// Checks if the given named ReportItem class is containnd in the collection.
		/// </summary>
		/// <param name="pm_Name">Name of the ReportItem to search for.</param>
		/// <returns>True if it's contain, false if does not.</returns>
		/// <seealso cref="IndexOf(string)"/>
		//***************************************************************
		public bool Contains(string pm_Name)
		{
			// Reuses the linear name search, so each call costs one pass over the list.
			return (IndexOf(pm_Name) > -1)?true:false;
		}//End of Contains


		//###############################################################
        /// <summary>
        /// Copies the collection to a ReportItem class array.
        /// </summary>
        /// <param name="pm_CopyToArray">The ReportItem class array.</param>
        /// <param name="iIndex">The first position in the array.</param>
		//***************************************************************
		public void CopyTo(ReportItem[] pm_CopyToArray, int iIndex)
		{
			// Gives the exceptions of IList.CopyTo when the array is too short or the index is
			// negative.
			this.List.CopyTo(pm_CopyToArray, iIndex);
		}//End of CopyTo


		//###############################################################
        /// <summary>
        /// Gets the index of the required ReportItem class.
        /// </summary>
        /// <param name="pm_Item">The required ReportItem class.</param>
        /// <returns><c>-1</c> if not foud othervise it's List index.</returns>
        //***************************************************************
		public virtual int IndexOf(ReportItem pm_Item)
		{
			// Matches by reference unless ReportItem overrides Equals.
			return this.List.IndexOf(pm_Item);
		}//End of IndexOf


		//###############################################################
        /// <summary>
        /// Gets the index of the requested ReportItem class using it's
        /// unique name.
        /// </summary>
        /// <param name="pm_Name">The ReportItem class name.</param>
        /// <returns><c>-1</c> if not foud othervise it's List index.</returns>
        //***************************************************************
		public virtual int IndexOf(string pm_Name)
		{
			// Stays -1 when the list is empty or no name matches.
			int xIndex = -1;
			for (int xLop = 0; xLop < this.List.Count; xLop++)
			{
				// Uses ordinal, case-sensitive string comparison. This matches the CaseSensitive
				// primary key of the saved DataTable.
				if (((ReportItem)this.List[xLop]).Name == pm_Name)
				{ xIndex = xLop; break; }//End of if
			}//End of for 
			
			// The first match is returned; the insert checks keep names unique.
			return xIndex;
		}//End of IndexOf


		//*************************************************************************
		/// <summary>
		/// Removes a ReportItem class with the specific object reference 
		/// from the collection.
		/// </summary>
		/// <param name="pm_Item">Object reference to a ReportItem class to remove from the collection.</param>
		//*************************************************************************
		public void Remove(ReportItem pm_Item)
		{
			// Does nothing when the item is not in the list.
			List.Remove(pm_Item);
		}//End of Remove


		//###############################################################
        /// <summary>
        /// Removes a the ReportItem class with the given unique name.
        /// </summary>
        /// <param name="pm_Name">The ReportItem class's unique name.</param>
		//***************************************************************
		public void Remove(string pm_Name)
		{
			// Unlike Remove(ReportItem), an unknown name throws ArgumentException here rather than
			// being ignored.
			int xFoundIndex = IndexOf(pm_Name);
			if (xFoundIndex == -1)
				throw new ArgumentException(
					string.Format("Η κλάση ReportItem με όνομα '{0}' δεν υπάρχει στην συλλογή ReportItemCollection.", pm_Name));
			// RemoveAt goes through OnRemove and OnRemoveComplete, so both change events fire.
			RemoveAt(xFoundIndex);
		}//End of Remove


		//###############################################################
		/// <summary>
		/// Searches for the ReportItem with the given visible Label.
		/// </summary>
		/// <param name="pm_ViewLabelToContain">The visible Label</param>
		/// <returns>The object class ReportItem or null if not found the item.</returns>
        //***************************************************************
		public ReportItem ContainsViewLabel(System.Windows.Forms.Label pm_ViewLabelToContain)
		{
            // Stays null when no item owns the label.
            ReportItem reportItem = null;   //Using standard null class object.

			//Search within collection for an object with the same label.
			for (int xLop = 0; xLop < this.List.Count; xLop++)
			{
				// Finds the item behind a preview label, for example the label a user clicked on
				// the panel.
				if (((ReportItem)this.List[xLop]).ViewLabel.Equals(pm_ViewLabelToContain)) 
				{ reportItem = ((ReportItem)this.List[xLop]); break; }
			}//End of for

			// Null means the label belongs to no item in this collection.
			return reportItem;
		}//End of ContainsViewLabel


		//###############################################################
		/// <summary>
		/// Gets a DataTable class with the collection's items
		/// or just the minimum information for the datatable's struct.
		/// </summary>
		/// <param name="pm_TrueWithItems">If false, just creates the DataTable struct not including the items.</param>
		/// <returns>ReportItem's DataTable with the collection's items or not.</returns>
        //***************************************************************
		public DataTable GetItemsDataTable(bool pm_TrueWithItems)
		{
			//Setting the DataTable.
			DataTable itemsDataTable = new DataTable("ReportItems");
			//Add Field Column Names.
			itemsDataTable.Columns.Add("Column_Name", typeof(string));
			// Every column refuses DBNull, so a saved row must always have a value in each field.
			itemsDataTable.Columns["Column_Name"].AllowDBNull = false;

			// The "Actual" values are stored, not the panel pixels, so a saved layout does not
			// depend on the preview resolution.
			itemsDataTable.Columns.Add("Location_X_Actual", typeof(Int32));
			itemsDataTable.Columns["Location_X_Actual"].AllowDBNull = false;
			itemsDataTable.Columns.Add("Location_Y_Actual", typeof(Int32));
			itemsDataTable.Columns["Location_Y_Actual"].AllowDBNull = false;
			itemsDataTable.Columns.Add("Size_Width_Actual", typeof(Int32));
			itemsDataTable.Columns["Size_Width_Actual"].AllowDBNull = false;
			itemsDataTable.Columns.Add("Size_Height_Actual", typeof(Int32));
			itemsDataTable.Columns["Size_Height_Actual"].AllowDBNull = false;
			// Enum values are stored by their name and read back with Enum.Parse. Renaming an enum
			// member breaks layouts that were already saved.
			itemsDataTable.Columns.Add("Source", typeof(string));
			itemsDataTable.Columns["Source"].AllowDBNull = false;
			itemsDataTable.Columns.Add("TableName", typeof(string));
			itemsDataTable.Columns["TableName"].AllowDBNull = false;
			itemsDataTable.Columns.Add("SourceValue", typeof(string));
			itemsDataTable.Columns["SourceValue"].AllowDBNull = false;
			itemsDataTable.Columns.Add("DetailLine", typeof(Int32));
			itemsDataTable.Columns["DetailLine"].AllowDBNull = false;
			itemsDataTable.Columns.Add("Print", typeof(string));
			itemsDataTable.Columns["Print"].AllowDBNull = false;
			itemsDataTable.Columns.Add("Format", typeof(string));
			itemsDataTable.Columns["Format"].AllowDBNull = false;
			// The column name keeps this exact spelling because saved tables and
			// SetItemsFromDataTable look it up by that string.
			itemsDataTable.Columns.Add("Lenght", typeof(Int32));
			itemsDataTable.Columns["Lenght"].AllowDBNull = false;
			itemsDataTable.Columns.Add("TextAlign", typeof(string));
			itemsDataTable.Columns["TextAlign"].AllowDBNull = false;

			itemsDataTable.Columns.Add("FontName", typeof(string));
			itemsDataTable.Columns["FontName"].AllowDBNull = false;
			itemsDataTable.Columns.Add("FontSize", typeof(float));
			itemsDataTable.Columns["FontSize"].AllowDBNull = false;
			itemsDataTable.Columns.Add("FontRegular", typeof(bool));
			itemsDataTable.Columns["FontRegular"].AllowDBNull = false;
			itemsDataTable.Columns.Add("FontBold", typeof(bool));
			itemsDataTable.Columns["FontBold"].AllowDBNull = false;
			itemsDataTable.Columns.Add("FontItalic", typeof(bool));
			itemsDataTable.Columns["FontItalic"].AllowDBNull = false;
			itemsDataTable.Columns.Add("FontUnderline", typeof(bool));
			itemsDataTable.Columns["FontUnderline"].AllowDBNull = false;
			itemsDataTable.Columns.Add("FontStrikeout", typeof(bool));
			itemsDataTable.Columns["FontStrikeout"].AllowDBNull = false;

			// Colours are stored by Color.Name and restored with Color.FromName. A colour without
			// a known name does not come back as the same colour.
			itemsDataTable.Columns.Add("ForeColor", typeof(string));
			itemsDataTable.Columns["ForeColor"].AllowDBNull = false;
			itemsDataTable.Columns.Add("BackColor", typeof(string));
			itemsDataTable.Columns["BackColor"].AllowDBNull = false;

			itemsDataTable.Columns.Add("LabelDisplayFormat", typeof(bool));
			itemsDataTable.Columns["LabelDisplayFormat"].AllowDBNull = false;
			itemsDataTable.Columns.Add("LabelDisplayFont", typeof(bool));
			itemsDataTable.Columns["LabelDisplayFont"].AllowDBNull = false;

			//Making this case sensitive because of the 
			// C1FlexGrid columns search.
		    itemsDataTable.CaseSensitive = true;
			//Set the Primary Key field for the Search Method.
			itemsDataTable.PrimaryKey = new DataColumn[] {itemsDataTable.Columns["Column_Name"]};
			// The schema is committed, so the empty table and each later row start in the
			// Unchanged state.
			itemsDataTable.AcceptChanges();

			//Check whether to only outputting an empty DataTable.
			if (pm_TrueWithItems)
			{
				// One variable is reused for every row.
				DataRow dtRowNewItem = null;	//Create it just once.
				ReportItem repItem = null;	//Just one.

				//Loop through our collection.
				for (int xLop = 0; xLop < List.Count; xLop++)
				{
					//Get the ReportItem class.
					repItem = this[xLop];
					//Create a new item for our DataTable with it's field definitions.
					dtRowNewItem = itemsDataTable.NewRow();
					//Fill all the items.
					dtRowNewItem["Column_Name"] = repItem.Name;

					// Actual coordinates only; the resolution-dependent pixel values are rebuilt
					// from the image after loading.
					dtRowNewItem["Location_X_Actual"] = repItem.Location.HorizontalActual;
					dtRowNewItem["Location_Y_Actual"] = repItem.Location.VerticalActual;
					dtRowNewItem["Size_Width_Actual"] = repItem.Size.HorizontalActual;
					dtRowNewItem["Size_Height_Actual"] = repItem.Size.VerticalActual;
					// Stored as the enum name to match the Enum.Parse call on load.
					dtRowNewItem["Source"] = repItem.Source.ToString();
					dtRowNewItem["TableName"] = repItem.TableName;
					dtRowNewItem["SourceValue"] = repItem.SourceValue;
					dtRowNewItem["DetailLine"] = repItem.DetailLine;
					dtRowNewItem["Print"] = repItem.Print.ToString();
					dtRowNewItem["Format"] = repItem.Format;
					dtRowNewItem["Lenght"] = repItem.Lenght;
					dtRowNewItem["TextAlign"] = repItem.TextAlign.ToString();

					dtRowNewItem["FontName"] = repItem.FontName;
					dtRowNewItem["FontSize"] = repItem.FontSize;
					dtRowNewItem["FontRegular"] = repItem.FontRegular;
					dtRowNewItem["FontBold"] = repItem.FontBold;
					dtRowNewItem["FontItalic"] = repItem.FontItalic;
					dtRowNewItem["FontUnderline"] = repItem.FontUnderline;
					dtRowNewItem["FontStrikeout"] = repItem.FontStrikeout;

					// Color.Name gives a known name or an ARGB hex string, and FromName only
					// understands the known names.
					dtRowNewItem["ForeColor"] = repItem.ForeColor.Name;
					dtRowNewItem["BackColor"] = repItem.BackColor.Name;

					dtRowNewItem["LabelDisplayFormat"] = repItem.LabelDisplayFormat;
					dtRowNewItem["LabelDisplayFont"] = repItem.LabelDisplayFont;

					// A duplicate Column_Name would break the primary key and throw here. Unique
					// item names keep this from happening.
					itemsDataTable.Rows.Add(dtRowNewItem);	//Now add it to the DataTable.
					// Committed after each row, so the returned table reports no pending changes.
					itemsDataTable.AcceptChanges();
				}//End of for
			}//End of outer if

			// Column_Name is the primary key, so callers can find rows with Rows.Find.
			return itemsDataTable;
		}//End of GetItemsDataTable

		
		//###############################################################
        /// <summary>
        /// Setting the item's values from a DataTable.
        /// </summary>
        /// <param name="pmTblToRead">DataTable with the items to read.</param>
        ///<seealso cref="GetItemsDataTable"/>
		//***************************************************************
		public void SetItemsFromDataTable(DataTable pmTblToRead)
		{
			//Clear the old items, reset them.
			Clear();
			//Define a ReportItem and let it throw 
			// the exception as the items will have to
			// the same name.
			try
			{
				// The loop is wrapped in try, so a bad row stops the load. Items read before it
				// stay in the collection, and the error is only shown in a message box.
				ReportItem repItem = null;
				//Get the items from the row.
				foreach (DataRow nItem in pmTblToRead.Rows)
				{
					// Starts with the Field source; the stored Source value replaces it a few
					// lines below.
					repItem = new ReportItem(0, 0, ReportItemSource.Field);
					// The name comes from the table, so OnInsert checks it for duplicates instead
					// of generating a new one.
					repItem.Name = nItem["Column_Name"].ToString();

					// Actual values are set before Add passes the image on, so the panel positions
					// are worked out from them at the current resolution.
					repItem.Location.HorizontalActual = Format.Field.ToInt32(nItem["Location_X_Actual"]);
					repItem.Location.VerticalActual = Format.Field.ToInt32(nItem["Location_Y_Actual"]);
					repItem.Size.HorizontalActual = Format.Field.ToInt32(nItem["Size_Width_Actual"]);
					repItem.Size.VerticalActual = Format.Field.ToInt32(nItem["Size_Height_Actual"]);

					// Throws ArgumentException for a name that is not a ReportItemSource member,
					// which ends the load through the catch.
					repItem.Source = (ReportItemSource)Enum.Parse(typeof(ReportItemSource), nItem["Source"].ToString());
					repItem.TableName = nItem["TableName"].ToString();
					repItem.SourceValue = nItem["SourceValue"].ToString();
					repItem.DetailLine = Format.Field.ToInt32(nItem["DetailLine"]);
					repItem.Print = (ReportItemPrint)Enum.Parse(typeof(ReportItemPrint), nItem["Print"].ToString());
					repItem.Format = nItem["Format"].ToString();
					repItem.Lenght = Format.Field.ToInt32(nItem["Lenght"]);
					repItem.TextAlign = (TextAlign)Enum.Parse(typeof(TextAlign), nItem["TextAlign"].ToString());

					repItem.FontName = nItem["FontName"].ToString();
					repItem.FontSize = Format.Field.ToSingle(nItem["FontSize"]);
					repItem.FontRegular = Format.Field.ToBoolean(nItem["FontRegular"]);
					repItem.FontBold = Format.Field.ToBoolean(nItem["FontBold"]);
					repItem.FontItalic = Format.Field.ToBoolean(nItem["FontItalic"]);
					repItem.FontUnderline = Format.Field.ToBoolean(nItem["FontUnderline"]);
					repItem.FontStrikeout = Format.Field.ToBoolean(nItem["FontStrikeout"]);

					// An unknown colour name gives a Color with zero ARGB values rather than an
					// exception.
					repItem.ForeColor = Color.FromName(nItem["ForeColor"].ToString());
					repItem.BackColor = Color.FromName(nItem["BackColor"].ToString());

					repItem.LabelDisplayFormat = Format.Field.ToBoolean(nItem["LabelDisplayFormat"]);
					repItem.LabelDisplayFont = Format.Field.ToBoolean(nItem["LabelDisplayFont"]);

					// Add sets the image and checks the name, so a duplicate name in the table
					// lands in the catch below.
					this.Add(repItem);
				}//End of for each
			}
			catch(Exception ReadException)
			{
				// The cursor is reset before the modal message, since a wait cursor may have been
				// set by the caller.
				ProgramUtils.SetFormCursor(Cursors.Default);	//Restore the arrow cursor if needed.
				MessageBox.Show(ReadException.Message, "Παρουσιάστηκε πρόβλημα κατά εισαγωγή των στοιχείων της αναφοράς.",
					MessageBoxButtons.OK, MessageBoxIcon.Hand, MessageBoxDefaultButton.Button1);
			}//End of try - catch
		}//End of SetItemsFromDataTable
		

		//###############################################################
        /// <summary>
        /// Setting the item's values from a DataView.
        /// </summary>
        /// <param name="pmViewToRead">DataView with the items to read.</param>
        ///<seealso cref="GetItemsDataTable"/>
		//***************************************************************
		public void SetItemsFromDataView(DataView pmViewToRead)
		{
			//Clear the old items, reset them.
			Clear();
			//Define a ReportItem and let it throw 
			// the exception as the items will have to
			// the same name.
			try
			{
				// Reads the same columns as SetItemsFromDataTable but follows the view's sort
				// order and filter.
				ReportItem repItem = null;
				//Get the items from the row.
				for (int xLop = 0; xLop < pmViewToRead.Count; xLop++)
				{
					// A bad row stops the load; the items read before it stay in the collection.
					repItem = new ReportItem(0, 0, ReportItemSource.Field);
					repItem.Name = pmViewToRead[xLop]["Column_Name"].ToString();

					// Actual values are set before Add, so the positions are worked out against
					// the current image.
					repItem.Location.HorizontalActual = Format.Field.ToInt32(pmViewToRead[xLop]["Location_X_Actual"]);
					repItem.Location.VerticalActual = Format.Field.ToInt32(pmViewToRead[xLop]["Location_Y_Actual"]);
					repItem.Size.HorizontalActual = Format.Field.ToInt32(pmViewToRead[xLop]["Size_Width_Actual"]);
					repItem.Size.VerticalActual = Format.Field.ToInt32(pmViewToRead[xLop]["Size_Height_Actual"]);

					// An unknown enum name throws and lands in the catch.
					repItem.Source = (ReportItemSource)Enum.Parse(typeof(ReportItemSource), pmViewToRead[xLop]["Source"].ToString());
					repItem.TableName = pmViewToRead[xLop]["TableName"].ToString();
					repItem.SourceValue = pmViewToRead[xLop]["SourceValue"].ToString();
					repItem.DetailLine = Format.Field.ToInt32(pmViewToRead[xLop]["DetailLine"]);
					repItem.Print = (ReportItemPrint)Enum.Parse(typeof(ReportItemPrint), pmViewToRead[xLop]["Print"].ToString());
					repItem.Format = pmViewToRead[xLop]["Format"].ToString();
					repItem.Lenght = Format.Field.ToInt32(pmViewToRead[xLop]["Lenght"]);
					repItem.TextAlign = (TextAlign)Enum.Parse(typeof(TextAlign), pmViewToRead[xLop]["TextAlign"].ToString());

					repItem.FontName = pmViewToRead[xLop]["FontName"].ToString();
					repItem.FontSize = Format.Field.ToSingle(pmViewToRead[xLop]["FontSize"]);
					repItem.FontRegular = Format.Field.ToBoolean(pmViewToRead[xLop]["FontRegular"]);
					repItem.FontBold = Format.Field.ToBoolean(pmViewToRead[xLop]["FontBold"]);
					repItem.FontItalic = Format.Field.ToBoolean(pmViewToRead[xLop]["FontItalic"]);
					repItem.FontUnderline = Format.Field.ToBoolean(pmViewToRead[xLop]["FontUnderline"]);
					repItem.FontStrikeout = Format.Field.ToBoolean(pmViewToRead[xLop]["FontStrikeout"]);

					// An unknown colour name gives a Color with zero ARGB values rather than an
					// exception.
					repItem.ForeColor = Color.FromName(pmViewToRead[xLop]["ForeColor"].ToString());
					repItem.BackColor = Color.FromName(pmViewToRead[xLop]["BackColor"].ToString());

					repItem.LabelDisplayFormat = Format.Field.ToBoolean(pmViewToRead[xLop]["LabelDisplayFormat"]);
					repItem.LabelDisplayFont = Format.Field.ToBoolean(pmViewToRead[xLop]["LabelDisplayFont"]);

					// A duplicate name throws here and ends the load.
					this.Add(repItem);
				}//End of for
			}
			catch(Exception ReadException)
			{
				// The cursor is reset before the modal message, since a wait cursor may have been
				// set by the caller.
				ProgramUtils.SetFormCursor(Cursors.Default);	//Restore the arrow cursor if needed.
				MessageBox.Show(ReadException.Message, "Παρουσιάστηκε πρόβλημα κατά εισαγωγή των στοιχείων της αναφοράς.",
					MessageBoxButtons.OK, MessageBoxIcon.Hand, MessageBoxDefaultButton.Button1);
			}//End of try - catch
		}//End of SetItemsFromDataView

		#endregion

		//#############################################################################
		#region Protected & Private Method & Properties
		//#############################################################################

		//###############################################################	
		/// <summary>
		/// Setting the ReportItem name to a new unused one (when not been set).
		/// <para>Or checks that the given name is not already used.</para>
		/// </summary>
        /// <param name="pm_Name">If string empty generates a new name.</param>
		//***************************************************************
		//#############################################################################
		private string CheckAndGenerateName(string pm_Name)
		{
			//Check for assigned name.
			if (pm_Name.Length == 0)
			{
				// Stays 0 when every name from "RptItem1" up to the counter is taken, so the
				// search below starts again at 1.
				int xLastId=0;
				//Check for outstanding ids.
				for (int xLop = m_NewNameCount; xLop > 0; xLop--)
				{
					// Looks for the highest number at or below the counter that is free. Example:
					// with RptItem1 to RptItem3 used and RptItem3 then removed, the counter falls
					// back to 3 and the next name is RptItem3 again.
					if (!this.Contains("RptItem" + xLop.ToString()))
					{ xLastId = xLop; break; }
				}//End of for
				//Set the new last id.
				m_NewNameCount = xLastId;
				//Create a new unnamed column and checking it's name.
				do	//For not including in search of exising column and not assigned yet.
				{
					// Counts up past any names already taken, including ones the user typed in
					// such as "RptItem4".
					m_NewNameCount++;
					// Searching from the reset counter can still reuse a lower free number.
					// Example: counter 5, RptItem5 in use and RptItem4 free gives 4, so the next
					// name is "RptItem5", which is taken, and the loop moves on to "RptItem6".
					pm_Name = "RptItem" + m_NewNameCount.ToString();
				} while (this.Contains(pm_Name));
			}
			else
			{
				//Check if the name is already used in the collection.
				if (this.Contains(pm_Name))
				{
					// Runs during OnInsert, so the throw stops the insert and the list stays
					// unchanged. The Changing event has already fired by then.
					throw new System.Data.DuplicateNameException(
						string.Format("Η Collection περιέχει ήδη μια κλάση ReportItem με όνομα '{0}'.", pm_Name));
				}//End of if Contains(pm_Name)
			}//End of if has no name
			
			// Either the caller's name, checked as unused, or a fresh "RptItemN" name.
			return pm_Name;
		}//End of CheckAndGenerateName

		#endregion

		#endregion //End of ReportItem Method & Propertiese

		
		#region ReportItemsCollection Events & Event Handlers

		//************************************************************
		//Define the event for changes in the Collection
		// when an item is about to be added, changed or removed from the collection
		public event CollectionListChangeEventHandler	CollectionChanging;
		//-------------------------------------------
		protected internal virtual void OnCollectionChanging(CollectionListChangeEventArgs oEvArgs)
		{if (CollectionChanging != null) CollectionChanging(this, oEvArgs);}


		//************************************************************
		//Define the event for changes in the Collection
		// when an item was added, changed or removed from the collection
		public event CollectionListChangeEventHandler	CollectionChanged;
		//-------------------------------------------
		protected virtual void OnCollectionChanged(CollectionListChangeEventArgs oEvArgs)
		{if (CollectionChanged != null) CollectionChanged(this, oEvArgs);}


		//###############################################################
		/// <summary>
		/// Used when an item is about to be added to the collection.
		/// </summary>
		/// <param name="pm_Index">The collection index.</param>
		/// <param name="pm_Value">The collection item that is about to be added.</param>
		/// <exception cref="System.Data.DuplicateNameException">If ReportItem of the same name exists.</exception>
		//************************************************************
		//#############################################################################
		protected override void OnInsert(int pm_Index, Object pm_Value)
		{
			// Throws InvalidCastException when the value is not a ReportItem, which keeps other
			// types out of the list.
			ReportItem repItem = (ReportItem)pm_Value;
			//On changing event.
			OnCollectionChanging(new CollectionListChangeEventArgs(CollectionListChangeAction.Insert, repItem));
			//If no name has been set, set one.
			repItem.Name = CheckAndGenerateName(repItem.Name);
		}//End of OnInsert
		

		//###############################################################
		/// <summary>
		/// Used when an item has been added to the collection.
		/// </summary>
		/// <param name="pm_Index">The collection index.</param>
		/// <param name="pm_Value">The collection item that has been added.</param>
		//************************************************************
		//#############################################################################
		protected override void OnInsertComplete(int pm_Index, Object pm_Value)
		{
			// Fires only after the base list has stored the item, so handlers see it in the
			// collection.
			ReportItem repItem = (ReportItem)pm_Value;
			OnCollectionChanged(new CollectionListChangeEventArgs(CollectionListChangeAction.Insert, repItem));
		}//End of OnInsertComplete


		//###############################################################
		/// <summary>
		/// Used when an item is about to be removed from the collection.
		/// </summary>
        /// <param name="iIndex">The collection index.</param>
        /// <param name="oValue">The collection item that is abour to be removed.</param>
		//***************************************************************
		//#############################################################################
		protected override void OnRemove(int iIndex, Object oValue)
		{ OnCollectionChanging(new CollectionListChangeEventArgs(CollectionListChangeAction.Remove, (ReportItem)oValue)); }


		//***************************************************************
		/// <summary>
        /// Used when an item has been removed from the collection.
		/// </summary>
        /// <param name="iIndex">The collection index.</param>
        /// <param name="oValue">The collection item that has been removed.</param>
		//***************************************************************
		//#############################################################################
		protected override void OnRemoveComplete(int iIndex, Object oValue)
		{
			// Fires after the item has left the list.
			ReportItem repItem = (ReportItem)oValue;
			OnCollectionChanged(new CollectionListChangeEventArgs(CollectionListChangeAction.Remove, repItem));
		}//End of OnRemoveComplete


		//***************************************************************
		/// <summary>
        /// Used when the collection is about to be clear.
		/// </summary>
		//***************************************************************
		//#############################################################################
		protected override void OnClear()
		{ OnCollectionChanging(new CollectionListChangeEventArgs(CollectionListChangeAction.Clear, null)); }


		//***************************************************************
		/// <summary>
        /// Used when the collection was cleared.
		/// </summary>
		//***************************************************************
		//#############################################################################
		protected override void OnClearComplete()
		{ OnCollectionChanged(new CollectionListChangeEventArgs(CollectionListChangeAction.Clear, null)); }

		#endregion


		#region ReportItemsCollection IDisposable implementation.
		
		//***************************************************************
		/// <summary>
		/// Kills the ReportItem class, to clear resources from memory.
		/// </summary>
		//***************************************************************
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
					//Disconnect any placeholders,references & null class objects.
					m_ImageFromResolution = null;

					//Let us now here loop through the contents and dispose of them
					for (int xLop = 0; xLop < List.Count; xLop ++)
					{
						// Slots are set to null rather than removed, so Count is unchanged.
						// Setting a slot through InnerList raises neither OnSet nor OnValidate,
						// so a null value is accepted.
						InnerList[xLop] = null;  //Set it null.
					}//End of via all the items in list.

					// Only set when every slot has been cleared; a call with false leaves the flag
					// unset.
					m_Disposed = true;
				}//End of if true.
			}//End of if not disposed.
		}//End of Dispose
  
		#endregion  //ReportItemsCollection's IDisposable

	} //End of class ReportItemsCollection

} //End of namespace AlnoLin.Printing
