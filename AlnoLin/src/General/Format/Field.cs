/*
 * Holds one value behind a type-specific formatter object chosen from the value's TypeCode, and
 * adds static helpers that convert loosely typed values and build SQL text. A Field keeps its
 * formatter in a single private slot. Every property, value access and SQL call is passed through
 * to that formatter, and the formatter's events are raised again from the Field with the Field as
 * sender. Changing the type code swaps in a fresh formatter and carries over only AllowNull. The
 * static ParseToType overloads sit under the typed To... helpers and the instance GetValueTo...
 * methods, and they turn a failed conversion into the target type's zero value.
 */
using System;
using System.Data;
using System.Windows.Forms;
using AlnoLin.Data;

namespace AlnoLin.General.Format
{
	/// <summary>
	/// Implements IField by handing each member to the inner formatter, so a Field can stand
	/// wherever a typed formatter is expected while keeping one stable object across type changes.
	/// </summary>
	public class Field : IField
	{
		/// <summary>
		/// Inner formatter built by GetFieldClassFromTypeCode. It is null only until the
		/// constructor's SetValueTypeCode call, and members cast it to IField on each use.
		/// </summary>
		private object roFClass;

		public static AlnoLin.General.VariableGroupType GetVariableGroupType( Type oType )
		{
			TypeCode enuTypeCode;

			// GetTypeCode reports an enum by its underlying integer code, so an enum type lands in
			// Numeric. A null type gives TypeCode.Empty, which ends in OtherType.
			enuTypeCode = Type.GetTypeCode( oType );
			return GetVariableGroupType( enuTypeCode );
		}

		public static AlnoLin.General.VariableGroupType GetVariableGroupType( TypeCode enuTypeCode )
		{
			AlnoLin.General.VariableGroupType enuVariableGroupType;

			// All eleven numeric codes map to Numeric and Char joins String. Object, DBNull and
			// Empty fall to OtherType.
			switch ( enuTypeCode )
			{
				case TypeCode.Boolean:
					enuVariableGroupType = VariableGroupType.Boolean;
					break;
				case TypeCode.Byte:
					enuVariableGroupType = VariableGroupType.Numeric;
					break;
				case TypeCode.Decimal:
					enuVariableGroupType = VariableGroupType.Numeric;
					break;
				case TypeCode.Double:
					enuVariableGroupType = VariableGroupType.Numeric;
					break;
				case TypeCode.Int16:
					enuVariableGroupType = VariableGroupType.Numeric;
					break;
				case TypeCode.Int32:
					enuVariableGroupType = VariableGroupType.Numeric;
					break;
				case TypeCode.Int64:
					enuVariableGroupType = VariableGroupType.Numeric;
					break;
				case TypeCode.SByte:
					enuVariableGroupType = VariableGroupType.Numeric;
					break;
				case TypeCode.Single:
					enuVariableGroupType = VariableGroupType.Numeric;
					break;
				case TypeCode.UInt16:
					enuVariableGroupType = VariableGroupType.Numeric;
					break;
				case TypeCode.UInt32:
					enuVariableGroupType = VariableGroupType.Numeric;
					break;
				case TypeCode.UInt64:
					enuVariableGroupType = VariableGroupType.Numeric;
					break;
				case TypeCode.Char:
					enuVariableGroupType = VariableGroupType.String;
					break;
				case TypeCode.String:
					enuVariableGroupType = VariableGroupType.String;
					break;
				case TypeCode.DateTime:
					enuVariableGroupType = VariableGroupType.DateTime;
					break;
				default:
					enuVariableGroupType = VariableGroupType.OtherType;
					break;
			}

			return enuVariableGroupType;
		}

		public static System.Type GetTypeFromTypeCode( TypeCode enuTypeCode )
		{
			// Object is both the start value and the default branch, so the DBNull, Empty and
			// Object codes all yield typeof(object). Each of the other fifteen codes yields its
			// exact framework type.
			Type oType = typeof( System.Object );

			switch ( enuTypeCode )
			{
				case TypeCode.Boolean:
					oType = typeof( System.Boolean );
					break;
				case TypeCode.Byte:
					oType = typeof( System.Byte );
					break;
				case TypeCode.Decimal:
					oType = typeof( System.Decimal );
					break;
				case TypeCode.Double:
					oType = typeof( System.Double );
					break;
				case TypeCode.Int16:
					oType = typeof( System.Int16 );
					break;
				case TypeCode.Int32:
					oType = typeof( System.Int32 );
					break;
				case TypeCode.Int64:
					oType = typeof( System.Int64 );
					break;
				case TypeCode.SByte:
					oType = typeof( System.SByte );
					break;
				case TypeCode.Single:
					oType = typeof( System.Single );
					break;
				case TypeCode.UInt16:
					oType = typeof( System.UInt16 );
					break;
				case TypeCode.UInt32:
					oType = typeof( System.UInt32 );
					break;
				case TypeCode.UInt64:
					oType = typeof( System.UInt64 );
					break;
				case TypeCode.Char:
					oType = typeof( System.Char );
					break;
				case TypeCode.String:
					oType = typeof( System.String );
					break;
				case TypeCode.DateTime:
					oType = typeof( System.DateTime );
					break;
				default:
					oType = typeof( System.Object );
					break;
			}

			return oType;
		}

		/// <summary>
		/// Converts through Convert with the current culture, and each catch turns a format,
		/// overflow or cast error into the target's zero value. For example, the text "2.5" to
		/// Int32 throws FormatException and yields 0, while the double 2.5 rounds half to even and
		/// yields 2. The number 300 to Byte overflows and yields 0. A null value reaches the same
		/// zero through Convert itself.
		/// </summary>
		public static object ParseToType( object oValue, System.Type oType )
		{
			object oObject = null;

			// Only the target's code is used, so an enum target is converted to its underlying
			// integer type and the boxed result is that integer, not the enum.
			TypeCode oTypeCode = System.Type.GetTypeCode( oType );

			switch ( oTypeCode )
			{
				case System.TypeCode.Boolean:
				{
					try
					{
						// Text must read True or False in any case. For example, "1" throws
						// FormatException and gives false, while any nonzero number gives true.
						oObject = Convert.ToBoolean( oValue );
					}
					catch
					{
						oObject = false;
					}

					break;
				}
				case System.TypeCode.Char:
				{
					try
					{
						// A string converts only when it is exactly one character long. For
						// example, "ab" or an empty string falls back to '\0'.
						oObject = Convert.ToChar( oValue );
					}
					catch
					{
						oObject = '\0';
					}

					break;
				}
				case System.TypeCode.String:
				{
					try
					{
						// Null and DBNull.Value both become an empty string here rather than
						// through the catch.
						oObject = Convert.ToString( oValue );
					}
					catch
					{
						oObject = "";
					}

					break;
				}
				case System.TypeCode.DateTime:
				{
					try
					{
						// Text is parsed with the current culture. An unparsable date and a null
						// value both come back as DateTime.MinValue.
						oObject = Convert.ToDateTime( oValue );
					}
					catch
					{
						oObject = System.DateTime.MinValue;
					}

					break;
				}
				case System.TypeCode.Byte:
				{
					try
					{
						// An out-of-range number such as 300 or -1 overflows here and becomes 0.
						oObject = Convert.ToByte( oValue );
					}
					catch
					{
						oObject = (byte)0;
					}

					break;
				}
				case System.TypeCode.SByte:
				{
					try
					{
						oObject = Convert.ToSByte( oValue );
					}
					catch
					{
						oObject = (sbyte)0;
					}

					break;
				}
				case System.TypeCode.Int16:
				{
					try
					{
						oObject = Convert.ToInt16( oValue );
					}
					catch
					{
						oObject = (short)0;
					}

					break;
				}
				case System.TypeCode.UInt16:
				{
					try
					{
						oObject = Convert.ToUInt16( oValue );
					}
					catch
					{
						oObject = (ushort)0;
					}

					break;
				}
				case System.TypeCode.Int32:
				{
					try
					{
						// Numeric text with a fraction such as "7.0" fails integer parsing and
						// yields 0, whereas a boxed double 7.0 converts to 7.
						oObject = Convert.ToInt32( oValue );
					}
					catch
					{
						oObject = 0;
					}

					break;
				}
				case System.TypeCode.UInt32:
				{
					try
					{
						oObject = Convert.ToUInt32( oValue );
					}
					catch
					{
						oObject = (uint)0;
					}

					break;
				}
				case System.TypeCode.Int64:
				{
					try
					{
						oObject = Convert.ToInt64( oValue );
					}
					catch
					{
						oObject = (long)0;
					}

					break;
				}
				case System.TypeCode.UInt64:
				{
					try
					{
						oObject = Convert.ToUInt64( oValue );
					}
					catch
					{
						oObject = (ulong)0;
					}

					break;
				}
				case System.TypeCode.Single:
				{
					try
					{
						oObject = Convert.ToSingle( oValue );
					}
					catch
					{
						oObject = (float)0;
					}

					break;
				}
				case System.TypeCode.Double:
				{
					try
					{
						oObject = Convert.ToDouble( oValue );
					}
					catch
					{
						oObject = (double)0;
					}

					break;
				}
				case System.TypeCode.Decimal:
				{
					try
					{
						oObject = Convert.ToDecimal( oValue );
					}
					catch
					{
						oObject = 0.0M;
					}

					break;
				}
				default:
				{
					// The Object, DBNull and Empty codes have no case, so typeof(object) or
					// typeof(DBNull) throws ArgumentException. Unlike conversion errors, this one
					// reaches the caller.
					throw new ArgumentException( "Η μεταβλητή που δόθηκε στην ρουτίνα 'ParseToType' δεν ανήκει σε ένα από τους ενσωματωμένους τύπους.");
				}
			}

			return oObject;
		}

		/// <summary>
		/// Uses the same table as the overload above, but text is parsed with the given provider,
		/// and a null provider falls back to the current culture. For example, "1,5" to Double
		/// yields 1.5 when the provider's decimal separator is a comma, but 15 under the invariant
		/// culture, where the comma is read as a group separator.
		/// </summary>
		public static object ParseToType( object oValue, System.Type oType, System.IFormatProvider oIFormatProvider )
		{
			object oObject = null;

			TypeCode oTypeCode = System.Type.GetTypeCode( oType );

			switch ( oTypeCode )
			{
				case System.TypeCode.Boolean:
				{
					try
					{
						oObject = System.Convert.ToBoolean( oValue, oIFormatProvider );
					}
					catch
					{
						oObject = false;
					}

					break;
				}
				case System.TypeCode.Char:
				{
					try
					{
						oObject = System.Convert.ToChar( oValue, oIFormatProvider );
					}
					catch
					{
						oObject = '\0';
					}

					break;
				}
				case System.TypeCode.String:
				{
					try
					{
						oObject = System.Convert.ToString( oValue, oIFormatProvider );
					}
					catch
					{
						oObject = "";
					}

					break;
				}
				case System.TypeCode.DateTime:
				{
					try
					{
						oObject = System.Convert.ToDateTime( oValue, oIFormatProvider );
					}
					catch
					{
						oObject = System.DateTime.MinValue;
					}

					break;
				}
				case System.TypeCode.Byte:
				{
					try
					{
						oObject = System.Convert.ToByte( oValue, oIFormatProvider );
					}
					catch
					{
						oObject = (byte)0;
					}

					break;
				}
				case System.TypeCode.SByte:
				{
					try
					{
						oObject = System.Convert.ToSByte( oValue, oIFormatProvider );
					}
					catch
					{
						oObject = (sbyte)0;
					}

					break;
				}
				case System.TypeCode.Int16:
				{
					try
					{
						oObject = System.Convert.ToInt16( oValue, oIFormatProvider );
					}
					catch
					{
						oObject = (short)0;
					}

					break;
				}
				case System.TypeCode.UInt16:
				{
					try
					{
						oObject = System.Convert.ToUInt16( oValue, oIFormatProvider );
					}
					catch
					{
						oObject = (ushort)0;
					}

					break;
				}
				case System.TypeCode.Int32:
				{
					try
					{
						oObject = System.Convert.ToInt32( oValue, oIFormatProvider );
					}
					catch
					{
						oObject = 0;
					}

					break;
				}
				case System.TypeCode.UInt32:
				{
					try
					{
						oObject = System.Convert.ToUInt32( oValue, oIFormatProvider );
					}
					catch
					{
						oObject = (uint)0;
					}

					break;
				}
				case System.TypeCode.Int64:
				{
					try
					{
						oObject = System.Convert.ToInt64( oValue, oIFormatProvider );
					}
					catch
					{
						oObject = (long)0;
					}

					break;
				}
				case System.TypeCode.UInt64:
				{
					try
					{
						oObject = System.Convert.ToUInt64( oValue, oIFormatProvider );
					}
					catch
					{
						oObject = (ulong)0;
					}

					break;
				}
				case System.TypeCode.Single:
				{
					try
					{
						oObject = System.Convert.ToSingle( oValue, oIFormatProvider );
					}
					catch
					{
						oObject = (float)0;
					}

					break;
				}
				case System.TypeCode.Double:
				{
					try
					{
						oObject = System.Convert.ToDouble( oValue, oIFormatProvider );
					}
					catch
					{
						oObject = (double)0;
					}

					break;
				}
				case System.TypeCode.Decimal:
				{
					try
					{
						oObject = System.Convert.ToDecimal( oValue, oIFormatProvider );
					}
					catch
					{
						oObject = 0.0M;
					}

					break;
				}
				default:
				{
					throw new ArgumentException( "Η μεταβλητή που δόθηκε στην ρουτίνα 'ParseToType' δεν ανήκει σε ένα από τους ενσωματωμένους τύπους.");
				}
			}

			return oObject;
		}

		public static bool ToBoolean( object poValue )
		{
			// The unboxing cast always matches, because ParseToType boxes exactly the requested
			// type in both the success branch and the fallback branch.
			return (bool)ParseToType( poValue, typeof( bool ) );
		}

		public static byte ToByte( object poValue )
		{
			// Like each typed helper below, a failed or null conversion yields zero instead of an
			// exception.
			return (byte)ParseToType( poValue, typeof( byte ) );
		}

		public static decimal ToDecimal( object poValue )
		{
			return (decimal)ParseToType( poValue, typeof( decimal ) );
		}

		public static double ToDouble( object poValue )
		{
			return (double)ParseToType( poValue, typeof( double ) );
		}

		public static Int16 ToInt16( object poValue )
		{
			return (Int16)ParseToType( poValue, typeof( Int16 ) );
		}

		public static Int32 ToInt32( object poValue )
		{
			return (Int32)ParseToType( poValue, typeof( Int32 ) );
		}

		public static Int64 ToInt64( object poValue )
		{
			return (Int64)ParseToType( poValue, typeof( Int64 ) );
		}

		public static SByte ToSByte( object poValue )
		{
			return (SByte)ParseToType( poValue, typeof( SByte ) );
		}

		public static float ToSingle( object poValue )
		{
			return (float)ParseToType( poValue, typeof( float ) );
		}

		public static UInt16 ToUInt16( object poValue )
		{
			return (UInt16)ParseToType( poValue, typeof( UInt16 ) );
		}

		public static UInt32 ToUInt32( object poValue )
		{
			return (UInt32)ParseToType( poValue, typeof( UInt32 ) );
		}

		public static UInt64 ToUInt64( object poValue )
		{
			return (UInt64)ParseToType( poValue, typeof( UInt64 ) );
		}

		public static char ToChar( object poValue )
		{
			return (char)ParseToType( poValue, typeof( char ) );
		}

		/// <summary>
		/// This static overload takes a parameter, so it sits beside the parameterless ToString
		/// override. Calls that pass an argument, including GetValuToString, bind here.
		/// </summary>
		public static string ToString( object poValue )  
		{
			return (string)ParseToType( poValue, typeof( string ) );
		}

		public static System.DateTime ToDateTime( object poValue )
		{
			return (System.DateTime)ParseToType(poValue, typeof(System.DateTime));
		}

		public static System.DateTime ToDate( object poValue )
		{
			// The value is parsed first, so an unparsable input reaches FDateTime.GetDate as
			// DateTime.MinValue.
			System.DateTime dtDateTime = (System.DateTime)ParseToType(poValue, typeof(System.DateTime));

			return AlnoLin.General.Format.FDateTime.GetDate(dtDateTime);
		}

		public static System.DateTime ToTime( object poValue)
		{
			// As in ToDate, a failed parse hands DateTime.MinValue on to FDateTime.GetTime.
			System.DateTime dtDateTime = (System.DateTime)ParseToType(poValue, typeof(System.DateTime));

			return AlnoLin.General.Format.FDateTime.GetTime(dtDateTime);
		}

		/// <summary>
		/// Returns the name unchanged when each character is a letter, digit or underscore. The
		/// first other character switches to a bracket-quoted form. For example, Order Date becomes
		/// [Order Date] and a]b becomes [a]]b]. Letters are judged by Unicode, so accented or Greek
		/// names stay bare. An empty name comes back empty, and a null name throws
		/// NullReferenceException.
		/// </summary>
		public static string ToSqlName( string cName, AlnoLin.Data.ProviderType enuProviderType )
		{
			string stSqlName = cName;

			for ( int i =0; i < cName.Length; i++ )
			{
				if ( ( cName[i] != '_' ) && !char.IsLetterOrDigit( cName, i ) )
				{
					// Doubling each ] keeps a closing bracket inside the name from ending the
					// quoted identifier early.
					stSqlName = "[" + cName.Replace( "]", "]]" ) + "]";
					break;
				}
			}
			return stSqlName;
		}

		public static string ToSqlFieldName( string stFieldName, System.TypeCode enuTypeCode, AlnoLin.Data.ProviderType enuProviderType, bool boForLikeOp )
		{
			string stSqlFN;

			// Uses the static naming rule of the formatter class for this code. SByte, UInt16,
			// UInt32, UInt64 and Char have no case and use FObject's rule, which is the same class
			// GetFieldClassFromTypeCode builds for them, so the static and instance paths agree.
			switch ( enuTypeCode )
			{
				case System.TypeCode.Boolean:
					stSqlFN = AlnoLin.General.Format.FBool.ToSqlFieldName( stFieldName, enuProviderType, boForLikeOp );
					break;
				case System.TypeCode.Byte:
					stSqlFN = AlnoLin.General.Format.FByte.ToSqlFieldName( stFieldName, enuProviderType, boForLikeOp );
					break;
				case System.TypeCode.Int16:
					stSqlFN = AlnoLin.General.Format.FShort.ToSqlFieldName( stFieldName, enuProviderType, boForLikeOp );
					break;
				case System.TypeCode.Int32:
					stSqlFN = AlnoLin.General.Format.FInt.ToSqlFieldName( stFieldName, enuProviderType, boForLikeOp );
					break;
				case System.TypeCode.Int64:
					stSqlFN = AlnoLin.General.Format.FLong.ToSqlFieldName( stFieldName, enuProviderType, boForLikeOp );
					break;
				case System.TypeCode.Decimal:
					stSqlFN = AlnoLin.General.Format.FDecimal.ToSqlFieldName( stFieldName, enuProviderType, boForLikeOp );
					break;
				case System.TypeCode.Single:
					stSqlFN = AlnoLin.General.Format.FFloat.ToSqlFieldName( stFieldName, enuProviderType, boForLikeOp );
					break;
				case System.TypeCode.Double:
					stSqlFN = AlnoLin.General.Format.FDouble.ToSqlFieldName( stFieldName, enuProviderType, boForLikeOp );
					break;
				case System.TypeCode.DateTime:
					stSqlFN = AlnoLin.General.Format.FDateTime.ToSqlFieldName( stFieldName, enuProviderType, boForLikeOp );
					break;
				case System.TypeCode.String:
					stSqlFN = AlnoLin.General.Format.FString.ToSqlFieldName( stFieldName, enuProviderType, boForLikeOp );
					break;
				default:
					stSqlFN = AlnoLin.General.Format.FObject.ToSqlFieldName( stFieldName, enuProviderType, boForLikeOp );
					break;
			}
			return stSqlFN;
		}

		public static string ToSqlFieldName( string stFieldName, System.Type oType, AlnoLin.Data.ProviderType enuProviderType, bool boForLikeOp )
		{
			System.TypeCode enuTypeCode;

			// Enum types reach the switch as their underlying integer code.
			enuTypeCode = System.Type.GetTypeCode( oType );

			return ToSqlFieldName( stFieldName, enuTypeCode, enuProviderType, boForLikeOp );
		}

		public static string ToSqlString( object obValue, System.TypeCode enuTypeCode, AlnoLin.Data.ProviderType enuProviderType, bool boForLikeOp )
		{
			// Builds a throwaway Field so the SQL text follows the same formatter rules as a
			// long-lived one. Because obValue is typed as object, SetValue(object) is chosen: null
			// becomes the formatter's null, while a string equal to NullText is passed on as text.
			AlnoLin.General.Format.Field oField = new AlnoLin.General.Format.Field( enuTypeCode );
	
			oField.SetValue( obValue );

			return oField.ToSqlString( enuProviderType, boForLikeOp );
		}

		public static string ToSqlString( object obValue, System.Type oType, AlnoLin.Data.ProviderType enuProviderType, bool boForLikeOp )
		{
			AlnoLin.General.Format.Field oField = new AlnoLin.General.Format.Field( oType );
	
			oField.SetValue( obValue );

			return oField.ToSqlString( enuProviderType, boForLikeOp );
		}

		public static string ToSqlString( object obNotNullValue, AlnoLin.Data.ProviderType enuProviderType, bool boForLikeOp )
		{
			// The value's runtime type picks the formatter, so a null argument throws
			// NullReferenceException in the constructor chain before any SQL is built.
			AlnoLin.General.Format.Field oField = new AlnoLin.General.Format.Field( obNotNullValue );

			return oField.ToSqlString( enuProviderType, boForLikeOp );
		}

		public Field( System.TypeCode enuTypeCode )
		{
			// Creates the first formatter. Since roFClass is still null here, AllowNull starts
			// false. ValueTypeCodeChanged fires before any outside handler can subscribe, although
			// an override of OnValueTypeCodeChanged in a derived class still runs.
			SetValueTypeCode( enuTypeCode );
		}

		public Field( System.Type oType ) : this( System.Type.GetTypeCode( oType ) )
		{

		}

		/// <summary>
		/// AllowNull comes from the column's AllowDBNull. The column length is copied only for
		/// String columns; for any other type the default length stays in place. A DataColumn with
		/// no limit reports MaxLength as -1, and then the default length stays in place as well.
		/// </summary>
		public Field( System.Data.DataColumn oDataColumn ) : this( oDataColumn.DataType )
		{
			AllowNull	= oDataColumn.AllowDBNull;

			if ( ( this.GetValueTypeCode() == System.TypeCode.String ) && ( oDataColumn.MaxLength >= 0 ) )
			{
				LenOfDigits = oDataColumn.MaxLength;
			}
		}

		public Field( object oNotNullValue ) : this( oNotNullValue.GetType() )
		{
			// The parameter is typed as object, so SetValue(object) stores it, and a string
			// matching NullText is kept as text rather than null.
			SetValue( oNotNullValue );
		}

		#region Event Handlers

		/// <summary>
		/// Maps the code to a concrete formatter in the same way ToSqlFieldName does. It then
		/// subscribes this Field to all eight of the formatter's events before returning it, so
		/// Field events fire only for formatters created through here.
		/// </summary>
		private object GetFieldClassFromTypeCode( System.TypeCode enuTypeCode )
		{
			object oObject;

			switch (enuTypeCode)
			{
				case System.TypeCode.Boolean:
					oObject = new AlnoLin.General.Format.FBool();
					break;
				case System.TypeCode.Byte:
					oObject = new AlnoLin.General.Format.FByte();
					break;
				case System.TypeCode.Int16:
					oObject = new AlnoLin.General.Format.FShort();
					break;
				case System.TypeCode.Int32:
					oObject = new AlnoLin.General.Format.FInt();
					break;
				case System.TypeCode.Int64:
					oObject = new AlnoLin.General.Format.FLong();
					break;
				case System.TypeCode.Decimal:
					oObject = new AlnoLin.General.Format.FDecimal();
					break;
				case System.TypeCode.Single:
					oObject = new AlnoLin.General.Format.FFloat();
					break;
				case System.TypeCode.Double:
					oObject = new AlnoLin.General.Format.FDouble();
					break;
				case System.TypeCode.DateTime:
					oObject = new AlnoLin.General.Format.FDateTime();
					break;
				case System.TypeCode.String:
					oObject = new AlnoLin.General.Format.FString();
					break;
				default:
					oObject = new AlnoLin.General.Format.FObject();
					break;
			}
			IField oIField = (IField)oObject;
			// The subscriptions exist before the caller stores the formatter, so anything it
			// raises while SetValueTypeCode restores AllowNull is already relayed.
			oIField.UnfittingValue		+= new EventHandler( IField_UnfittingValue );
			oIField.BeforeChangeValue	+= new CancelValueEventHandler( IField_BeforeChangeValue );
			oIField.AfterChangeValue	+= new EventHandler( IField_AfterChangeValue );
			oIField.LenDigitsChanged	+= new EventHandler( IField_LenDigitsChanged );
			oIField.DecimalDigitsChanged+= new EventHandler( IField_DecimalDigitsChanged );
			oIField.FormatChanged		+= new EventHandler( IField_FormatChanged );
			oIField.NullTextChanged		+= new EventHandler( IField_NullTextChanged );
			oIField.AllowNullChanged	+= new EventHandler( IField_AllowNullChanged );

			return oObject;
		}

		private void IField_UnfittingValue(object sender, System.EventArgs e)
		{
			// Each relay re-raises the formatter's event from this Field. The Field replaces the
			// sender and, except in BeforeChangeValue, uses EventArgs.Empty as the args.
			OnUnfittingValue();
		}

		private void IField_BeforeChangeValue(object sender, CancelValueEventArgs e)
		{
			// The received args are passed on rather than rebuilt, so Field subscribers get the
			// very args the formatter raised.
			OnBeforeChangeValue(e);
		}

		private void IField_AfterChangeValue(object sender, System.EventArgs e)
		{
			OnAfterChangeValue();
		}

		private void IField_LenDigitsChanged(object sender, System.EventArgs e)
		{
			OnLenDigitsChanged();
		}

		private void IField_DecimalDigitsChanged(object sender, System.EventArgs e)
		{
			OnDecimalDigitsChanged();
		}

		private void IField_FormatChanged(object sender, System.EventArgs e)
		{
			OnFormatChanged();
		}

		private void IField_NullTextChanged(object sender, System.EventArgs e)
		{
			OnNullTextChanged();
		}

		private void IField_AllowNullChanged(object sender, System.EventArgs e)
		{
			OnAllowNullChanged();
		}

		#endregion

		#region Properties
		
		public virtual int LenOfDigits 
		{
			get
			{
				// Lives only in the formatter, so it resets to the new formatter's default
				// whenever SetValueTypeCode swaps formatters. The same holds for the decimal
				// digits, Format and NullText below.
				return ((IField)roFClass).LenOfDigits;
			}
			set
			{
				((IField)roFClass).LenOfDigits = value;
			}
		}

		public virtual int LenOfDecimalDigits
		{
			get
			{
				return ((IField)roFClass).LenOfDecimalDigits;
			}
			set
			{
				((IField)roFClass).LenOfDecimalDigits = value;
			}
		}

		public virtual void SetValue( string stValue )
		{
			// Input is lowercased with the current culture before the compare. For example, if
			// NullText is "null", the inputs NULL and Null also clear the value. A null string
			// clears it too.
			if ( ( stValue == null ) || ( stValue.ToLower() == this.NullText ) )
			{
				((IField)roFClass).SetNull();
			}
			else
			{
				((IField)roFClass).SetValue( stValue );
			}
		}

		public virtual void SetValue( object obValue )
		{
			// Only a real null reference clears the value here. DBNull.Value and NullText strings
			// typed as object go unchanged to the formatter's SetValue.
			if ( obValue == null )
			{
				((IField)roFClass).SetNull();
			}
			else
			{
				((IField)roFClass).SetValue( obValue );
			}
		}

		public virtual object GetValue()
		{
			return ((IField)roFClass).GetValue();
		}

		public virtual string Format 
		{
			get
			{
				return ((IField)roFClass).Format;
			}
			set
			{
				((IField)roFClass).Format = value;
			}
		}

		public string NullText 
		{
			get
			{
				return ((IField)roFClass).NullText;
			}

			set
			{
				((IField)roFClass).NullText = value;
			}
		}

		public bool AllowNull
		{
			get
			{
				// AllowNull is the one setting SetValueTypeCode reads before, and writes after,
				// replacing the formatter.
				return ((IField)roFClass).AllowNull;
			}

			set
			{
				((IField)roFClass).AllowNull = value;
			}
		}

		public bool IsNull()
		{
			return ((IField)roFClass).IsNull();
		}

		public virtual void SetNull()
		{
			((IField)roFClass).SetNull();
		}

		public virtual bool IsEmpty()
		{
			return ((IField)roFClass).IsEmpty();
		}

		public override string ToString()
		{
			return ((IField)roFClass).ToString();
		}

		public string ToSqlString( AlnoLin.Data.ProviderType enuProviderType, bool boForLikeOp )
		{
			// The SQL literal depends entirely on the current formatter. The static ToSqlString
			// helpers also end up here.
			return ((IField)roFClass).ToSqlString( enuProviderType, boForLikeOp );
		}

		public string GetSqlFieldName( string stFieldName, AlnoLin.Data.ProviderType enuProviderType, bool boForLikeOp )
		{
			// Uses the current type code, so a Field built for SByte or Char follows FObject's
			// naming rule.
			return ToSqlFieldName( stFieldName, this.GetValueTypeCode(), enuProviderType, boForLikeOp );
		}

		/// <summary>
		/// Replaces the formatter outright. The stored value and every setting except AllowNull
		/// come from the new formatter's defaults, and ValueTypeCodeChanged fires even when the
		/// code is unchanged.
		/// </summary>
		public virtual void SetValueTypeCode( TypeCode enuTypeCode )
		{
			bool boAllowNullSav = false;

			// On the first call, made from a constructor, there is no formatter yet, so the saved
			// AllowNull stays false.
			if ( roFClass != null )
			{
				boAllowNullSav = this.AllowNull;
			}

			roFClass = GetFieldClassFromTypeCode( enuTypeCode );

			// Restored after the swap so a Field that allowed nulls keeps doing so. The assignment
			// goes through the new formatter, whose change event is already wired to this Field.
			this.AllowNull = boAllowNullSav;

			OnValueTypeCodeChanged();
		}

		public System.TypeCode GetValueTypeCode()
		{
			// Read from the formatter rather than stored here, so the answer is whatever the
			// current formatter reports.
			return ((IField)roFClass).GetValueTypeCode();
		}

		public bool GetValueToBoolean()
		{
			// Each GetValueTo and GetValuTo method below reads the formatter's value and converts
			// it with the matching static helper. A null, DBNull or unconvertible value therefore
			// yields that type's zero instead of throwing.
			return ToBoolean( GetValue() );
		}

		public byte GetValueToByte()
		{
			return ToByte( GetValue() );
		}

		public decimal GetValueToDecimal()
		{
			return ToDecimal( GetValue() );
		}

		public double GetValueToDouble()
		{
			return ToDouble( GetValue() );
		}

		public short GetValuToInt16( object poValue )
		{
			// A stored value outside the Int16 range, such as 40000, overflows inside ParseToType
			// and comes back as 0.
			return ToInt16( GetValue() );
		}

		public int GetValuToInt32( object poValue )
		{
			return ToInt32( GetValue() );
		}

		public long GetValuToInt64( object poValue )
		{
			return ToInt64( GetValue() );
		}

		public sbyte GetValuToSByte( object poValue )
		{
			return ToSByte( GetValue() );
		}

		public float GetValuToSingle( object poValue )
		{
			return ToSingle( GetValue() );
		}

		public ushort GetValuToUInt16( object poValue )
		{
			return ToUInt16( GetValue() );
		}

		public uint GetValuToUInt32( object poValue )
		{
			return ToUInt32( GetValue() );
		}

		public ulong GetValuToUInt64( object poValue )
		{
			return ToUInt64( GetValue() );
		}

		public char GetValuToChar( object poValue )
		{
			return ToChar( GetValue() );
		}

		public string GetValuToString( object poValue )  
		{
			// Binds to the static ToString(object), so a null value comes back as an empty string.
			return ToString( GetValue() );
		}

		public System.DateTime GetValuToDateTime( object poValue )
		{
			return ToDateTime( GetValue() );
		}

		public System.DateTime GetValuToDate( object poValue )
		{
			// Goes through ToDate, so the value is parsed before FDateTime.GetDate sees it.
			return ToDate( GetValue() );
		}

		public System.DateTime GetValuToTime( object poValue )
		{
			return ToTime( GetValue() );
		}

		#endregion

		#region Events

		#region IField.UnfittingValue

		/// <summary>
		/// Occurs when the IField.UnfittingValue event raised.
		/// </summary>
		public event System.EventHandler UnfittingValue;

		/// <summary>
		/// A protected event method that controls the IField.UnfittingValue event raising.
		/// </summary>
		protected virtual void OnUnfittingValue()
		{
			// Raising is skipped when no handler is attached. Handlers run synchronously on the
			// thread that changed the formatter.
			if ( UnfittingValue != null )
			{
				UnfittingValue( this, System.EventArgs.Empty );
			}
		}
		#endregion

		#region IField.BeforeChangeValue

		/// <summary>
		/// Occurs when the IField.BeforeChangeValue event raised.
		/// </summary>
		public event CancelValueEventHandler BeforeChangeValue;

		/// <summary>
		/// A protected event method that controls the IField.BeforeChangeValue event raising.
		/// </summary>
		protected virtual void OnBeforeChangeValue( CancelValueEventArgs oCancelValueEventArgs )
		{
			// Raised before the formatter's value changes, with the formatter's own args.
			if ( BeforeChangeValue != null )
			{
				BeforeChangeValue( this, oCancelValueEventArgs );
			}
		}
		#endregion

		#region IField.AfterChangeValue

		/// <summary>
		/// Occurs when the IField.AfterChangeValue event raised.
		/// </summary>
		public event System.EventHandler AfterChangeValue;

		/// <summary>
		/// A protected event method that controls the IField.AfterChangeValue event raising.
		/// </summary>
		protected virtual void OnAfterChangeValue()
		{
			// Relayed after the formatter has taken a new value, whether through SetValue or
			// SetNull.
			if ( AfterChangeValue != null )
			{
				AfterChangeValue( this, System.EventArgs.Empty );
			}
		}
		#endregion

		#region IField.LenDigitsChanged

		/// <summary>
		/// Occurs when the IField.LenDigitsChanged event raised.
		/// </summary>
		public event System.EventHandler LenDigitsChanged;

		/// <summary>
		/// A protected event method that controls the IField.LenDigitsChanged event raising.
		/// </summary>
		protected virtual void OnLenDigitsChanged()
		{
			// Relayed from the formatter's LenDigitsChanged, for example after LenOfDigits is set
			// here or from a DataColumn's MaxLength in the constructor.
			if ( LenDigitsChanged != null )
			{
				LenDigitsChanged( this, System.EventArgs.Empty );
			}
		}
		#endregion

		#region IField.DecimalDigitsChanged

		/// <summary>
		/// Occurs when the IField.DecimalDigitsChanged event raised.
		/// </summary>
		public event System.EventHandler DecimalDigitsChanged;

		/// <summary>
		/// A protected event method that controls the IField.DecimalDigitsChanged event raising.
		/// </summary>
		protected virtual void OnDecimalDigitsChanged()
		{
			if ( DecimalDigitsChanged != null )
			{
				DecimalDigitsChanged( this, System.EventArgs.Empty );
			}
		}
		#endregion

		#region IField.FormatChanged

		/// <summary>
		/// Occurs when the IField.FormatChanged event raised.
		/// </summary>
		public event System.EventHandler FormatChanged;

		/// <summary>
		/// A protected event method that controls the IField.FormatChanged event raising.
		/// </summary>
		protected virtual void OnFormatChanged()
		{
			if ( FormatChanged != null )
			{
				FormatChanged( this, System.EventArgs.Empty );
			}
		}
		#endregion

		#region IField.NullTextChanged

		/// <summary>
		/// Occurs when the IField.NullTextChanged event raised.
		/// </summary>
		public event System.EventHandler NullTextChanged;

		/// <summary>
		/// A protected event method that controls the IField.NullTextChanged event raising.
		/// </summary>
		protected virtual void OnNullTextChanged()
		{
			if ( NullTextChanged != null )
			{
				NullTextChanged( this, System.EventArgs.Empty );
			}
		}
		#endregion

		#region IField.AllowNullChanged

		/// <summary>
		/// Occurs when the IField.AllowNullChanged event raised.
		/// </summary>
		public event System.EventHandler AllowNullChanged;

		/// <summary>
		/// A protected event method that controls the IField.AllowNullChanged event raising.
		/// </summary>
		protected virtual void OnAllowNullChanged()
		{
			// May fire as SetValueTypeCode restores AllowNull on a fresh formatter, just before
			// ValueTypeCodeChanged.
			if ( AllowNullChanged != null )
			{
				AllowNullChanged( this, System.EventArgs.Empty );
			}
		}
		#endregion

		#region IField.ValueTypeCodeChanged

		/// <summary>
		/// Occurs when the IField.ValueTypeCodeChanged event raised.
		/// </summary>
		public event System.EventHandler ValueTypeCodeChanged;

		/// <summary>
		/// A protected event method that controls the IField.ValueTypeCodeChanged event raising.
		/// </summary>
		protected virtual void OnValueTypeCodeChanged()
		{
			// Raised by SetValueTypeCode itself rather than relayed from a formatter. It is the
			// only event here with no formatter counterpart subscribed in
			// GetFieldClassFromTypeCode.
			if ( ValueTypeCodeChanged != null )
			{
				ValueTypeCodeChanged( this, System.EventArgs.Empty );
			}
		}
		#endregion
		#endregion
	}
}
