// Stand-in for DevExpress.Xpo.UnitOfWork / XpoDefault (first cut: raw SQL through the data layer's connection).
using System;
using System.Data.SqlClient;

namespace DevExpress.Xpo
{
    public interface IDataLayer
    {
        string ConnectionString { get; }
    }

    public class SimpleDataLayer : IDataLayer
    {
        public SimpleDataLayer(string connectionString) { ConnectionString = connectionString; }
        public string ConnectionString { get; private set; }

        internal static string ToSqlClient(string xpoConnectionString)
        {
            var b = new System.Data.Common.DbConnectionStringBuilder { ConnectionString = xpoConnectionString };
            b.Remove("XpoProvider");
            return b.ConnectionString;
        }
    }

    public static class XpoDefault
    {
        public static IDataLayer DataLayer { get; set; }
    }

    public class Session : IDisposable
    {
        public Session(IDataLayer layer) { DataLayer = layer ?? XpoDefault.DataLayer; }
        public IDataLayer DataLayer { get; private set; }

        public object ExecuteScalar(string sql)
        {
            if (DataLayer == null) throw new InvalidOperationException("No data layer");
            using (var conn = new SqlConnection(SimpleDataLayer.ToSqlClient(DataLayer.ConnectionString)))
            using (var cmd = new SqlCommand(sql, conn))
            {
                conn.Open();
                var value = cmd.ExecuteScalar();
                return value is DBNull ? null : value;
            }
        }

        public void Dispose() { }
    }

    public class UnitOfWork : Session
    {
        public UnitOfWork(IDataLayer layer) : base(layer) { }
    }
}
