// Stand-in for the COM library ADOX (Catalog.Create and ActiveConnection, as AlnoLin.Data.AdoDB
// calls them): creates the SQLite file named by the connection string's "Data Source".
using System.Data.Common;
using System.IO;
using Mono.Data.Sqlite;

namespace ADOX
{
    public class Catalog
    {
        public ADODB.Connection ActiveConnection { get; private set; }

        public void Create(string ConnectString)
        {
            var builder = new DbConnectionStringBuilder { ConnectionString = ConnectString };
            string file = (string)builder["Data Source"];
            if (File.Exists(file))
                throw new IOException("Database already exists: " + file);
            SqliteConnection.CreateFile(file);
            ActiveConnection = new ADODB.Connection();
            ActiveConnection.Open(ConnectString, "", "", (int)ADODB.ConnectOptionEnum.adConnectUnspecified);
        }
    }
}
