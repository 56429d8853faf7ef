// Stand-in for the COM library ADODB (Connection and the enums that AlnoLin.Data.AdoDB calls).
// COM and OLE DB do not run here: the connection hands on to SQLite through Mono.Data.Sqlite,
// with the "Data Source" of the OLE DB connection string as the SQLite file.
using System.Data.Common;
using Mono.Data.Sqlite;

namespace ADODB
{
    public enum ConnectOptionEnum
    {
        adConnectUnspecified = -1,
        adAsyncConnect = 16
    }

    public enum CommandTypeEnum
    {
        adCmdUnspecified = -1,
        adCmdText = 1,
        adCmdTable = 2,
        adCmdStoredProc = 4,
        adCmdUnknown = 8
    }

    public class Connection
    {
        private SqliteConnection mSqlite;

        public void Open(string ConnectionString, string UserID, string Password, int Options)
        {
            var builder = new DbConnectionStringBuilder { ConnectionString = ConnectionString };
            mSqlite = new SqliteConnection("Data Source=" + builder["Data Source"]);
            mSqlite.Open();
        }

        public void Execute(string CommandText, out object RecordsAffected, int Options)
        {
            using (var command = new SqliteCommand(CommandText, mSqlite))
            {
                RecordsAffected = command.ExecuteNonQuery();
            }
        }

        public void Close()
        {
            mSqlite.Close();
            mSqlite = null;
        }
    }
}
