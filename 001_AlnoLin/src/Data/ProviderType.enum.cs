using System.Data.SqlTypes;
using Microsoft.VisualBasic;
using AlnoLin.Exceptions;

namespace AlnoLin.Data
{
    /// <summary>
    /// Values are fixed so a stored provider setting keeps its meaning; ToSqlString takes this to
    /// choose SQL text per provider.
    /// </summary>
    public enum ProviderType
    {
        MsSqlOleDb = 0,
        MsJetOleDb = 1
    }

}
