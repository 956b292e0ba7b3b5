// Stand-in for SQL Server's client (System.Data.SqlClient), which can't be had here: only the members
// PhDir's DAL calls. The work is handed on to MariaDB through MySqlConnector over the local socket; a
// batch that is only a procedure's name runs that procedure, and the few T-SQL forms the project sends
// (IF <condition> <statement>;, DB_ID('…'), OBJECT_ID('…')) are given MariaDB's form. All else passes as
// it is.
using System.Collections.Generic;
using System.Data.Common;
using System.Text.RegularExpressions;
using MySqlConnector;

namespace System.Data.SqlClient
{
    public sealed class SqlConnection : IDisposable
    {
        private const string LocalSocket = "/run/mysqld/mysqld.sock";
        private readonly string connectionString;

        public SqlConnection(string connectionString)
        {
            this.connectionString = connectionString;
        }

        internal MySqlConnection MariaDb { get; private set; }

        public ConnectionState State
        {
            get { return MariaDb == null ? ConnectionState.Closed : MariaDb.State; }
        }

        public void Open()
        {
            if (connectionString == null)
            {
                throw new InvalidOperationException("The ConnectionString property has not been initialized.");
            }
            if (MariaDb == null)
            {
                MariaDb = new MySqlConnection(ToMariaDb(connectionString));
            }
            MariaDb.Open();
        }

        public void Close()
        {
            MariaDb?.Close();
        }

        public void Dispose()
        {
            MariaDb?.Dispose();
        }

        /// <summary>
        /// Data Source=localhost is this machine's MariaDB over its socket, Initial Catalog the
        /// database (master: none, the server level), Integrated Security the OS user.
        /// </summary>
        private static string ToMariaDb(string sqlServerConnectionString)
        {
            var given = new DbConnectionStringBuilder { ConnectionString = sqlServerConnectionString };
            var mariaDb = new MySqlConnectionStringBuilder { AllowUserVariables = true };
            object value;
            if (given.TryGetValue("Data Source", out value))
            {
                bool local = string.Equals((string)value, "localhost", StringComparison.OrdinalIgnoreCase);
                mariaDb.Server = local ? LocalSocket : (string)value;
                mariaDb.ConnectionProtocol = local ? MySqlConnectionProtocol.UnixSocket : MySqlConnectionProtocol.Sockets;
            }
            if (given.TryGetValue("Initial Catalog", out value) &&
                !string.Equals((string)value, "master", StringComparison.OrdinalIgnoreCase))
            {
                mariaDb.Database = (string)value;
            }
            // Only a value Convert.ToBoolean reads, true or false, is taken here; SqlClient also
            // accepts SSPI, and signs in with the Windows account, not just a user name.
            if (given.TryGetValue("Integrated Security", out value) && Convert.ToBoolean(value))
            {
                mariaDb.UserID = Environment.UserName;
            }
            return mariaDb.ConnectionString;
        }
    }

    public sealed class SqlCommand : IDisposable
    {
        private const RegexOptions Options = RegexOptions.IgnoreCase | RegexOptions.Singleline;
        private static readonly Regex ProcedureName = new Regex(@"^\s*\w+\s*$");
        private static readonly Regex IfStatement = new Regex(
            @"^\s*IF\s+(.+?)\s+((?:DROP|CREATE|ALTER|INSERT|UPDATE|DELETE|SELECT)\b[^;]*);?\s*$", Options);
        /// <summary>
        /// DB_ID becomes a subquery giving the database's name, not SQL Server's integer id, so
        /// only a NULL check on it behaves alike.
        /// </summary>
        private static readonly Regex DbId = new Regex(@"DB_ID\s*\(\s*'([^']*)'\s*\)", Options);
        /// <summary>
        /// OBJECT_ID becomes a lookup of a table with that exact name in the current database, so
        /// unlike SQL Server it finds no view or procedure and no schema-qualified name such as
        /// dbo.T.
        /// </summary>
        private static readonly Regex ObjectId = new Regex(@"OBJECT_ID\s*\(\s*'([^']*)'\s*\)", Options);

        public SqlConnection Connection { get; set; }

        public string CommandText { get; set; }

        public CommandType CommandType { get; set; } = CommandType.Text;

        public List<SqlParameter> Parameters { get; } = new List<SqlParameter>();

        public int ExecuteNonQuery()
        {
            return Execute(command => command.ExecuteNonQuery());
        }

        public object ExecuteScalar()
        {
            return Execute(command => command.ExecuteScalar());
        }

        public SqlDataReader ExecuteReader()
        {
            return Execute(command => new SqlDataReader(command.ExecuteReader()));
        }

        public void Dispose()
        {
        }

        private T Execute<T>(Func<MySqlCommand, T> execute)
        {
            if (Connection == null || Connection.State != ConnectionState.Open)
            {
                throw new InvalidOperationException("The command requires an open connection.");
            }
            var command = new MySqlCommand(ToMariaDb(CommandText), Connection.MariaDb);
            if (CommandType == CommandType.StoredProcedure || ProcedureName.IsMatch(CommandText))
            {
                command.CommandType = CommandType.StoredProcedure;
            }
            foreach (SqlParameter parameter in Parameters)
            {
                command.Parameters.AddWithValue(parameter.ParameterName, parameter.Value);
            }
            try
            {
                return execute(command);
            }
            catch (MySqlException ex)
            {
                throw new SqlException(ex.Message, ex);
            }
        }

        private static string ToMariaDb(string transactSql)
        {
            string sql = IfStatement.Replace(transactSql.Trim(), "IF $1 THEN $2; END IF");
            sql = DbId.Replace(sql, "(SELECT SCHEMA_NAME FROM information_schema.SCHEMATA WHERE SCHEMA_NAME = '$1')");
            return ObjectId.Replace(sql,
                "(SELECT TABLE_NAME FROM information_schema.TABLES WHERE TABLE_SCHEMA = DATABASE() AND TABLE_NAME = '$1')");
        }
    }

    public sealed class SqlParameter
    {
        public SqlParameter(string parameterName, object value)
        {
            ParameterName = parameterName;
            Value = value;
        }

        public string ParameterName { get; }

        public object Value { get; }
    }

    public sealed class SqlDataReader : IDisposable
    {
        private readonly MySqlDataReader reader;

        internal SqlDataReader(MySqlDataReader reader)
        {
            this.reader = reader;
        }

        public object this[string name]
        {
            get { return reader[name]; }
        }

        public bool Read()
        {
            return reader.Read();
        }

        public void Dispose()
        {
            reader.Dispose();
        }
    }

    /// <summary>
    /// Carries only a message and the MariaDB error as its inner exception, without the Number,
    /// Errors and other server details of SqlClient's SqlException.
    /// </summary>
    public sealed class SqlException : DbException
    {
        internal SqlException(string message, Exception innerException) : base(message, innerException)
        {
        }
    }
}
