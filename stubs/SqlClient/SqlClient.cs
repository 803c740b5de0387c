// Replacement for the SqlClient members that 106_wsTetris's StoreScore calls, since SQL Server
// can't be had here: each class hands its work on to SQLite through Mono.Data.Sqlite.
using System.Data.Common;
using Mono.Data.Sqlite;

namespace SqlClient
{
    public class SqlConnection
    {
        readonly SqliteConnection connection;

        /// <summary>
        /// The connection string goes to SQLite unchanged, so it must be in SQLite's form;
        /// SqlClient's SqlConnection takes SQL Server's form.
        /// </summary>
        public SqlConnection(string connectionString) => connection = new SqliteConnection(connectionString);

        public void Open() => connection.Open();

        public void Close() => connection.Close();

        public SqlCommand CreateCommand() => new SqlCommand(connection.CreateCommand());
    }

    public class SqlCommand
    {
        readonly SqliteCommand command;

        internal SqlCommand(SqliteCommand command) => this.command = command;

        public SqlParameterCollection Parameters => new SqlParameterCollection(command.Parameters);

        public string CommandText
        {
            get => command.CommandText;
            set => command.CommandText = value;
        }

        public SqlDataReader ExecuteReader() => new SqlDataReader(command.ExecuteReader());

        public int ExecuteNonQuery() => command.ExecuteNonQuery();
    }

    public class SqlParameterCollection
    {
        readonly SqliteParameterCollection parameters;

        internal SqlParameterCollection(SqliteParameterCollection parameters) => this.parameters = parameters;

        /// <summary>
        /// This gives a DbParameter, where SqlClient's AddWithValue gives a SqlParameter.
        /// </summary>
        public DbParameter AddWithValue(string parameterName, object value) => parameters.AddWithValue(parameterName, value);
    }

    public class SqlDataReader
    {
        readonly SqliteDataReader reader;

        internal SqlDataReader(SqliteDataReader reader) => this.reader = reader;

        public bool Read() => reader.Read();

        public object GetValue(int i) => reader.GetValue(i);

        public void Close() => reader.Close();
    }
}
