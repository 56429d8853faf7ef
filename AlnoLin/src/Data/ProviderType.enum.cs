using System.Data.SqlTypes;
using Microsoft.VisualBasic;

namespace AlnoLin.Data
{
    /// <summary>
    /// Values are fixed so a stored provider setting keeps its meaning; ToSqlString takes this to
    /// choose SQL text per provider.
    /// </summary>
    public enum ProviderType
    {
        MsSqlOleDb = 0,
        MsJetOleDb = 1,
        // Another name of the SQL Server provider (SqlReadAdapter reports MsSqlOleDb).
        MsSqlClient = MsSqlOleDb
    }

}
