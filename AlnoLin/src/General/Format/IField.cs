/*
 * Defines the contract for a value field that takes values as strings or objects, reports null and
 * empty states, renders itself as display or SQL text, and raises events when its value or its
 * digits, format, null text or null setting change.
 */
using System;
using System.Data.SqlTypes;
using AlnoLin.Data;
using AlnoLin.General;

namespace AlnoLin.General.Format
{
    public interface IField
    {
        int LenOfDigits { get; set; }
        int LenOfDecimalDigits { get; set; }

        void SetValue(string stValue);
        void SetValue(object obValue);
        object GetValue();

        string Format { get; set; }
        string NullText { get; set; }
        bool AllowNull { get; set; }

        bool IsNull();
        void SetNull();

        bool IsEmpty();

        string ToString();

        /// <summary>
        /// The provider type is passed because the SQL text is produced per provider; the flag
        /// marks text meant for a LIKE operand.
        /// </summary>
        string ToSqlString(ProviderType enuProviderType, bool boForLikeOp);

        System.TypeCode GetValueTypeCode();

        event EventHandler UnfittingValue;
        event CancelValueEventHandler BeforeChangeValue;
        event EventHandler AfterChangeValue;

        event EventHandler LenDigitsChanged;
        event EventHandler DecimalDigitsChanged;
        event EventHandler FormatChanged;
        event EventHandler NullTextChanged;
        event EventHandler AllowNullChanged;
    }
}
