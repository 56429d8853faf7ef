namespace AlnoLin.General
{
    /// <summary>
    /// Values are set explicitly, so a stored setting keeps its scheme; renumbering or reordering
    /// would change saved choices.
    /// </summary>
    public enum DataGridColors
    {
        Default = 0,

        // Professional colors:
        Professional_1 = 1,
        Professional_2 = 2,
        Professional_3 = 3,
        Professional_4 = 4,

        // Classic colors:
        Classic = 5,
        Simple = 6,

        // Colorful colors:
        Colorful_1 = 7,
        Colorful_2 = 8,
        Colorful_3 = 9,
        Colorful_4 = 10,
        Color_256_1 = 11,
        Color_256_2 = 12

    }

    public enum DataGridFormatFromTableCompute
    {
        TableColumnName = 0,
        TableColumnTypeLenght = 1,
        TableColumnFirstValue = 2,
        // Other names used by SelectChildRow (widths from the column types) and SelectRow (widths
        // from the column names).
        Width = TableColumnTypeLenght,
        MemberCtrl = TableColumnName
    }

}
