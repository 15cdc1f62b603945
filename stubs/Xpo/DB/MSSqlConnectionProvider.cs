// Stand-in for DevExpress.Xpo.DB.MSSqlConnectionProvider: builds the SQL Server connection string XPO is given.
namespace DevExpress.Xpo.DB
{
    public class MSSqlConnectionProvider
    {
        public const string XpoProviderTypeString = "MSSqlServer";

        public static string GetConnectionString(string server, string userId, string password, string database)
        {
            return string.Format("XpoProvider={0};data source={1};user id={2};password={3};initial catalog={4};Persist Security Info=true",
                XpoProviderTypeString, server, userId, password, database);
        }
    }
}
