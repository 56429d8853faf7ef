using System;

namespace AlnoLin.General
{
    public enum VariableGroupType
    {
        OtherType = 0,
        Boolean = 1,
        String = 2,
        Numeric = 3,
        DateTime = 4,
        // Other names used by the controls and the printing library.
        Logical = Boolean,
        LOGICAL = Boolean,
        TEXT = String,
        Number = Numeric,
        NUMERIC = Numeric,
        DATE = DateTime,
        // Decimal columns, which SelectChildRow searches with LIKE; Field.GetVariableGroupType
        // gives Numeric for every number type.
        Decimal = 5
    }

    /// <summary>
    /// Unlike FieldEditAction this is not a flag set; exactly one behaviour applies at a time.
    /// </summary>
    public enum EditBoxAction
    {
        NoAction = 0,
        ClearInFirstChar,
        SelectAllText
    }

    /// <summary>
    /// The combined members stand for case conversion plus a non-empty check as single choices,
    /// since this enum cannot be OR-ed.
    /// </summary>
    public enum EditBoxPicture
    {
        NoControl = 0,
        ConvertToUpper,
        ConvertToLower,
        ValueNotEmpty,
        ToUpperValueNotEmpty,
        ToLowerValueNotEmpty
    }

    /// <summary>
    /// Flags: members combine bitwise, e.g. ClearInFirstChar | ValueNotEmpty = 5, so new members
    /// need unused powers of two.
    /// </summary>
    [Flags]
    public enum FieldEditAction
    {
        NoAction = 0,
        ClearInFirstChar = 1,
        SelectAllText = 2,
        ValueNotEmpty = 4,
        // Other names: None for NoAction, SelectOnFocus for SelectAllText, and for ValueNotEmpty
        // (the check that FieldEdit's validating routine makes) the names that SelectRow and
        // SelectChildRow clear while focus stays inside them.
        None = NoAction,
        SelectOnFocus = SelectAllText,
        MustHaveNonEmptyValue = ValueNotEmpty,
        AllowValidatingRoutine = ValueNotEmpty,
        AllowLeave = ValueNotEmpty
    }

}
