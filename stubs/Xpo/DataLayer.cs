// Stand-in for DevExpress.Xpo data layers (IDataLayer, SimpleDataLayer, ThreadSafeDataLayer, XpoDefault): SQL Server through System.Data.SqlClient.
using System;
using System.Collections.Generic;
using System.Data;
using System.Data.SqlClient;
using System.Linq;
using System.Text;
using DevExpress.Data.Filtering;
using DevExpress.Xpo.DB;
using DevExpress.Xpo.Metadata;

namespace DevExpress.Xpo
{
    public enum OptimisticLockingReadBehavior { Default, Ignore, ReloadObject, Mixed, ThrowException, MergeCollisionIgnore }
    public enum LockingOption { None, Optimistic }

    public interface IDataLayer : IDisposable
    {
        string ConnectionString { get; }
        AutoCreateOption AutoCreateOption { get; }
        DataStore Store { get; }
    }

    /// <summary>Runs SQL against the database the connection string names and keeps the tables of the persistent classes.</summary>
    public class DataStore
    {
        readonly HashSet<string> ensured = new HashSet<string>(StringComparer.OrdinalIgnoreCase);
        readonly object sync = new object();

        public DataStore(string xpoConnectionString, AutoCreateOption option)
        {
            var b = new System.Data.Common.DbConnectionStringBuilder { ConnectionString = xpoConnectionString ?? string.Empty };
            b.Remove("XpoProvider");
            ConnectionString = b.ConnectionString;
            AutoCreateOption = option;
        }

        public string ConnectionString { get; private set; }
        public AutoCreateOption AutoCreateOption { get; private set; }

        SqlConnection Open()
        {
            var c = new SqlConnection(ConnectionString);
            c.Open();
            return c;
        }

        internal static SqlCommand Command(SqlConnection conn, string sql, IList<object> parameters, string[] names = null, CommandType type = CommandType.Text, SqlTransaction tran = null)
        {
            var cmd = new SqlCommand(sql, conn, tran) { CommandType = type };
            if (parameters != null)
                for (int i = 0; i < parameters.Count; i++)
                {
                    var v = parameters[i];
                    if (v is OperandValue) v = ((OperandValue)v).Value;
                    if (v is PersistentBase) v = ((PersistentBase)v).ClassInfo.GetId(v);
                    if (v is Enum) v = Convert.ToInt32(v);
                    if (v is DateTime && (DateTime)v == DateTime.MinValue) v = null;
                    var p = cmd.Parameters.AddWithValue(names != null ? names[i] : "@p" + i, v ?? DBNull.Value);
                    if (v is byte[]) p.SqlDbType = SqlDbType.VarBinary;
                }
            return cmd;
        }

        /// <summary>Opens a connection with a transaction for the writes of one commit.</summary>
        public Writer BeginWrite() { return new Writer(Open()); }

        public sealed class Writer : IDisposable
        {
            readonly SqlConnection conn;
            SqlTransaction tran;
            internal Writer(SqlConnection conn) { this.conn = conn; tran = conn.BeginTransaction(); }
            public int ExecuteNonQuery(string sql, IList<object> parameters)
            {
                using (var cmd = Command(conn, sql, parameters, null, CommandType.Text, tran)) return cmd.ExecuteNonQuery();
            }
            public object ExecuteScalar(string sql, IList<object> parameters)
            {
                using (var cmd = Command(conn, sql, parameters, null, CommandType.Text, tran))
                {
                    var v = cmd.ExecuteScalar();
                    return v is DBNull ? null : v;
                }
            }
            public void Commit() { tran.Commit(); tran = null; }
            public void Dispose()
            {
                if (tran != null) { try { tran.Rollback(); } catch (Exception) { } }
                conn.Dispose();
            }
        }

        public int ExecuteNonQuery(string sql, IList<object> parameters = null, string[] names = null)
        {
            using (var conn = Open())
            using (var cmd = Command(conn, sql, parameters, names))
                return cmd.ExecuteNonQuery();
        }

        public object ExecuteScalar(string sql, IList<object> parameters = null)
        {
            using (var conn = Open())
            using (var cmd = Command(conn, sql, parameters))
            {
                var v = cmd.ExecuteScalar();
                return v is DBNull ? null : v;
            }
        }

        /// <summary>Rows of the first result set, with its column names.</summary>
        public List<object[]> Select(string sql, IList<object> parameters, out string[] columns, CommandType type = CommandType.Text, string[] names = null)
        {
            using (var conn = Open())
            using (var cmd = Command(conn, sql, parameters, names, type))
            using (var r = cmd.ExecuteReader())
            {
                columns = Enumerable.Range(0, r.FieldCount).Select(r.GetName).ToArray();
                var rows = new List<object[]>();
                while (r.Read())
                {
                    var row = new object[r.FieldCount];
                    r.GetValues(row);
                    for (int i = 0; i < row.Length; i++) if (row[i] is DBNull) row[i] = null;
                    rows.Add(row);
                }
                return rows;
            }
        }

        public SelectedData SelectData(string sql, IList<object> parameters, CommandType type = CommandType.Text)
        {
            string[] cols;
            var rows = Select(sql, parameters, out cols, type);
            return new SelectedData(new SelectStatementResult(rows.Select(r => new SelectStatementResultRow(r)).ToList()));
        }

        /// <summary>Creates the class's table, or adds its missing columns, as AutoCreateOption.SchemaOnly does.</summary>
        public void EnsureTable(XPClassInfo ci)
        {
            if (!ci.IsPersistent) return;
            lock (sync)
            {
                if (ensured.Contains(ci.FullName)) return;
                var cols = ci.PersistentProperties.ToList();
                if (AutoCreateOption == AutoCreateOption.DatabaseAndSchema || AutoCreateOption == AutoCreateOption.SchemaOnly)
                {
                    string[] existing = null;
                    try { Select("SELECT * FROM [" + ci.TableName + "] WHERE 0=1", null, out existing); }
                    catch (SqlException) { existing = null; }
                    if (existing == null)
                    {
                        var sb = new StringBuilder("CREATE TABLE [" + ci.TableName + "] (");
                        sb.Append(string.Join(", ", cols.Select(m => "[" + m.MappingField + "] " + SqlType(m)
                            + (m.IsKey ? " NOT NULL PRIMARY KEY" : " NULL"))));
                        sb.Append(")");
                        ExecuteNonQuery(sb.ToString());
                    }
                    else
                    {
                        // A view (the vw* classes) cannot take new columns: what it lacks stays unmapped.
                        foreach (var m in cols.Where(m => !existing.Contains(m.MappingField, StringComparer.OrdinalIgnoreCase)))
                            try { ExecuteNonQuery("ALTER TABLE [" + ci.TableName + "] ADD [" + m.MappingField + "] " + SqlType(m) + " NULL"); }
                            catch (SqlException) { }
                    }
                }
                ensured.Add(ci.FullName);
            }
        }

        internal static string SqlType(XPMemberInfo m)
        {
            var t = m.StorageType;
            if (t.IsEnum) t = Enum.GetUnderlyingType(t);
            if (t == typeof(string))
                return m.Size == SizeAttribute.Unlimited || m.Size > 4000 ? "ntext" : "nvarchar(" + (m.Size <= 0 ? 100 : m.Size) + ")";
            if (t == typeof(Guid)) return "uniqueidentifier";
            if (t == typeof(DateTime)) return "datetime";
            if (t == typeof(bool)) return "bit";
            if (t == typeof(int)) return "int";
            if (t == typeof(long)) return "bigint";
            if (t == typeof(short)) return "smallint";
            if (t == typeof(byte)) return "tinyint";
            if (t == typeof(decimal)) return "money";
            if (t == typeof(double)) return "float";
            if (t == typeof(float)) return "real";
            if (t == typeof(char)) return "nchar(1)";
            if (t == typeof(TimeSpan)) return "float";
            if (t == typeof(byte[])) return "varbinary(max)";
            return "ntext";
        }
    }

    public class SimpleDataLayer : IDataLayer
    {
        public SimpleDataLayer(string connectionString, AutoCreateOption autoCreateOption)
        {
            ConnectionString = connectionString;
            AutoCreateOption = autoCreateOption;
            Store = new DataStore(connectionString, autoCreateOption);
        }
        public string ConnectionString { get; private set; }
        public AutoCreateOption AutoCreateOption { get; private set; }
        public DataStore Store { get; private set; }
        public static bool SuppressReentrancyAndThreadSafetyCheck { get; set; }
        public void Dispose() { }
    }

    public static class XpoDefault
    {
        public static IDataLayer DataLayer { get; set; }
        public static bool TrackPropertiesModifications { get; set; }
        public static OptimisticLockingReadBehavior OptimisticLockingReadBehavior { get; set; }

        public static IDataLayer GetDataLayer(string connectionString, AutoCreateOption autoCreateOption)
        {
            if (string.IsNullOrEmpty(connectionString)) throw new ArgumentException("connectionString");
            return new SimpleDataLayer(connectionString, autoCreateOption);
        }
    }
}
