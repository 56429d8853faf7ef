namespace AlnoLin
{
    /// <summary>
    /// Message and caption texts that the program's settings editor (SettingsForm11) imports and
    /// passes through its translation module. The texts are not in the source: each holds its own
    /// name.
    /// </summary>
    public static class SolbetorFunction
    {
        public const string INFORMATION = "INFORMATION";
        public const string INSUFFICIENTACCESSRIGHTS = "INSUFFICIENTACCESSRIGHTS";
        public const string FORMACCESS = "FORMACCESS";
        public const string ERROR_FL = "ERROR_FL";
        public const string ADMINISTRATION_BANKS = "ADMINISTRATION_BANKS";
        public const string ACCOUNTS_PARAMETERS = "ACCOUNTS_PARAMETERS";
        public const string UNABLETOGETTHEPARAMETER = "UNABLETOGETTHEPARAMETER";
        public const string COLVAL = "COLVAL";
        public const string KMRP = "KMRP";
        public const string IB_KMRP = "IB_KMRP";
    }

    /// <summary>
    /// Table and column names that the settings editor (SettingsForm11) imports for its lookups.
    /// The names are not in the source: each holds its own name.
    /// </summary>
    public static class SolbetorDb
    {
        public const string AM_ACCOUNTS = "AM_ACCOUNTS";
        public const string AM_PURSE = "AM_PURSE";
        public const string AM_PURSE_MARKS = "AM_PURSE_MARKS";
        public const string COLNAME = "COLNAME";
        public const string BACCNT = "BACCNT";
    }
}
