// Stand-in for the old SQLite.Net-PCL library (namespace SQLite.Net), which no registry serves:
// its connection is sqlite-net-pcl's SQLite.SQLiteConnection. Like the old library,
// Table<T>().FirstOrDefault(predicate) runs the predicate in memory, so it may call any .NET
// method (Crypto.DecryptAes, ToString) that sqlite-net-pcl cannot turn into SQL.
using System;
using System.Linq;
using System.Linq.Expressions;

namespace SQLite.Net
{
    public class SQLiteConnection : SQLite.SQLiteConnection
    {
        public SQLiteConnection(string databasePath) : base(databasePath)
        {
        }

        public new TableQuery<T> Table<T>() where T : new()
        {
            return new TableQuery<T>(this);
        }
    }

    public class TableQuery<T> : SQLite.TableQuery<T> where T : new()
    {
        public TableQuery(SQLite.SQLiteConnection connection) : base(connection)
        {
        }

        public new T FirstOrDefault(Expression<Func<T, bool>> predicate)
        {
            return this.AsEnumerable().FirstOrDefault(predicate.Compile());
        }
    }
}
