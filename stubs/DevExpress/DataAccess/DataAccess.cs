// Stand-in for DevExpress.DataAccess (DevExpress Data Access): connection parameters and the SQL, Excel and object data
// sources the forms declare. A SQL data source fills its queries' tables through System.Data.SqlClient when it has
// SQL Server connection parameters.
using System;
using System.Collections.Generic;
using System.ComponentModel;
using System.Data;
using System.Data.SqlClient;

namespace DevExpress.DataAccess.ConnectionParameters
{
    public enum MsSqlAuthorizationType { Windows, SqlServer }

    public abstract partial class DataConnectionParametersBase { }

    public partial class MsSqlConnectionParameters : DataConnectionParametersBase
    {
        public MsSqlConnectionParameters() { }
        public MsSqlConnectionParameters(string serverName, string databaseName, string userName, string password, MsSqlAuthorizationType authorizationType)
        { ServerName = serverName; DatabaseName = databaseName; UserName = userName; Password = password; AuthorizationType = authorizationType; }
        public string ServerName { get; set; }
        public string DatabaseName { get; set; }
        public string UserName { get; set; }
        public string Password { get; set; }
        public MsSqlAuthorizationType AuthorizationType { get; set; }

        internal string ConnectionString
        {
            get
            {
                var b = new SqlConnectionStringBuilder { DataSource = ServerName ?? "", InitialCatalog = DatabaseName ?? "" };
                if (AuthorizationType == MsSqlAuthorizationType.SqlServer) { b.UserID = UserName ?? ""; b.Password = Password ?? ""; } else b.IntegratedSecurity = true;
                return b.ConnectionString;
            }
        }
    }
}

namespace DevExpress.DataAccess.Sql
{
    using DevExpress.DataAccess.ConnectionParameters;

    public abstract partial class SqlQuery
    {
        public string Name { get; set; }
        internal abstract string SqlText { get; }
    }

    /// <summary>A query of one table, named by the query's name.</summary>
    public partial class SelectQuery : SqlQuery
    {
        public SelectQuery() { }
        public SelectQuery(string name) { Name = name; }
        /// <summary>
        /// Selects every column of a table that has the query's name; a DevExpress SelectQuery
        /// instead builds its SQL from the tables, columns and conditions it holds.
        /// </summary>
        internal override string SqlText { get { return "SELECT * FROM [" + Name + "]"; } }
    }

    public partial class CustomSqlQuery : SqlQuery
    {
        public CustomSqlQuery() { }
        public CustomSqlQuery(string name, string sql) { Name = name; Sql = sql; }
        public string Sql { get; set; }
        internal override string SqlText { get { return Sql; } }
    }

    public partial class SqlQueryCollection : List<SqlQuery>
    {
        public void AddRange(SqlQuery[] queries) { base.AddRange(queries); }
    }

    public partial class SqlDataSource : Component, IListSource
    {
        public SqlDataSource() { }
        public SqlDataSource(IContainer container) { container?.Add(this); }
        public string Name { get; set; }
        public string ConnectionName { get; set; }
        public DataConnectionParametersBase ConnectionParameters { get; set; }
        public SqlQueryCollection Queries { get; } = new SqlQueryCollection();
        public string ResultSchemaSerializable { get; set; }
        /// <summary>The filled tables, one per query.</summary>
        public DataSet Result { get; } = new DataSet();

        public void Fill()
        {
            // Only SQL Server parameters set on the data source can be filled in this stub; the
            // DevExpress SqlDataSource also connects through its other providers' parameter
            // classes, and it can look up ConnectionName among the application's configured
            // connection strings, which this stub ignores.
            var p = ConnectionParameters as MsSqlConnectionParameters;
            if (p == null) throw new InvalidOperationException("The data source " + Name + " has no SQL Server connection parameters.");
            using (var cn = new SqlConnection(p.ConnectionString))
            {
                cn.Open();
                foreach (var q in Queries)
                {
                    var table = Result.Tables.Contains(q.Name) ? Result.Tables[q.Name] : Result.Tables.Add(q.Name);
                    table.Clear();
                    using (var da = new SqlDataAdapter(q.SqlText, cn)) da.Fill(table);
                }
            }
        }

        public bool ContainsListCollection { get { return true; } }
        public System.Collections.IList GetList() { return ((IListSource)Result).GetList(); }
    }

}

namespace DevExpress.DataAccess.Excel
{
    /// <summary>An Excel data source as declared (name and file).</summary>
    public partial class ExcelDataSource : Component
    {
        public string Name { get; set; }
        public string FileName { get; set; }
    }
}

namespace DevExpress.DataAccess.ObjectBinding
{
    /// <summary>Binds to objects of a type (the type serves as the schema) or to a list of objects.</summary>
    public partial class ObjectDataSource : Component, IListSource
    {
        public string Name { get; set; }
        public object DataSource { get; set; }
        public string DataMember { get; set; }
        public bool ContainsListCollection { get { return false; } }
        public System.Collections.IList GetList()
        {
            var list = DataSource as System.Collections.IList;
            if (list != null) return list;
            var en = DataSource as System.Collections.IEnumerable;
            if (en != null && !(DataSource is string)) { var l = new System.Collections.ArrayList(); foreach (var o in en) l.Add(o); return l; }
            return new System.Collections.ArrayList();
        }
    }
}
