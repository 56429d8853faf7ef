namespace AlnoLin.ConstManage
{
    /// <summary>
    /// Names shared with the program's settings editor (SettingsForm11): the registry value that
    /// holds the settings file's path, the file's extension, the XML element names it writes and
    /// reads back, and the separator between an id and its caption. Names whose text is not in the
    /// source hold their own name.
    /// </summary>
    public static class GlobalConst
    {
        public const string BackOfficeDbModule = "BackOfficeDbModule";
        public const string BackOfficeAppName = "BackOfficeAppName";
        public const string fAmc = "amc";
        public const string XmlVag = "XmlVag";
        public const string XmlVaw = "XmlVaw";
        public const string XmlVal = "XmlVal";
        public const string XmlFldId = "XmlFldId";
        public const string ValSeparator = "=";
        public const string DataTypeSTR = "System.String";
    }
}
