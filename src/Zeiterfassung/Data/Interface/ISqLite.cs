/*
 * Contract that supplies a SQLite.Net connection while hiding how it is created.
 */
using SQLite.Net;

namespace Zeiterfassung.Data.Interface
{
    public interface ISqLite
    {
        SQLiteConnection GetConnection();
    }
}
