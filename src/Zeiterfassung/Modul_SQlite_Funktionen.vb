' Stores time-tracking data in a SQLite file whose path every function takes as its first
' argument. Each function opens its own connection, runs its statements and closes it again, so no
' connection is shared between calls. The create functions drop and rebuild the Version, Kopf,
' Saldo and Tag tables. In Saldo, a flags-0 row holds the starting balance,
' Saldo_leere_Tage_fuellen appends one flags-1 row per missing day, and flags-10 rows hold extra
' bookings; Tag holds up to three time spans per date under flags 1, 2 and 3. Most failures are
' caught and come back as False, 0 or Nothing, and updateDB_1_2 chains the create and copy steps
' to rebuild an older file.
Namespace Zeiterfassung
''' <summary>
''' Numeric values are concatenated straight into the SQL text, while text values go through
''' @-parameters. A parameter added to a command stays on it for every later CommandText of that
''' command, which Saldo_add_Tag_Flag_10 relies on.
''' </summary>
Module Modul_SQlite_Funktionen
    ''' <summary>
    ''' Opening a System.Data.SQLite connection to a path that does not exist creates an empty
    ''' database file there, so an open followed by a close is all that is needed. Any exception,
    ''' such as a missing folder, yields False.
    ''' </summary>
    Public Function create_sqLite_Database(ByVal fnDatei As String) As Boolean
        Try
            Dim conn As New System.Data.SQLite.SQLiteConnection
            conn.ConnectionString = "Data Source=" & fnDatei & ";"
            conn.Open()
            conn.Close()
            Return True
        Catch ex As System.Exception
            Return False
        End Try
    End Function
    ''' <summary>
    ''' Replaces any existing Version table with a fresh one holding exactly one row, fnDbVersion,
    ''' which read_Version later returns. Example: fnDbVersion 2 leaves a single row with Version =
    ''' 2.
    ''' </summary>
    Public Function create_versionTable(ByVal fnDatei As String, ByVal fnDbVersion As Integer) As Boolean
        Try
            Dim conn As New System.Data.SQLite.SQLiteConnection
            conn.ConnectionString = "Data Source=" & fnDatei & ";"
            conn.Open()
            Dim sqlcmd As System.Data.SQLite.SQLiteCommand
            sqlcmd = conn.CreateCommand()
            sqlcmd.CommandText = "drop TABLE if exists Version;"
            sqlcmd.ExecuteNonQuery()
            sqlcmd.CommandText = "CREATE TABLE Version(Version Integer);"
            sqlcmd.ExecuteNonQuery()
            sqlcmd.CommandText = "insert into Version values "
            ' The number is appended as text, giving for example insert into Version values (2).
            sqlcmd.CommandText += "(" & fnDbVersion & ")"
            sqlcmd.ExecuteNonQuery()
            sqlcmd.Dispose()
            conn.Close()
            Return True
        Catch ex As System.Exception
            Return False
        End Try
    End Function
    ''' <summary>
    ''' Returns the Version of the last row the reader yields. With an empty table the loop never
    ''' runs and the default 0 comes back. That is the same value the Catch returns when the file or
    ''' table is missing, so 0 does not tell these cases apart.
    ''' </summary>
    Public Function read_Version(ByVal fnDatei As String) As Integer
        Try
            Dim Version As Integer
            Dim conn As New System.Data.SQLite.SQLiteConnection
            conn.ConnectionString = "Data Source=" & fnDatei & ";"
            conn.Open()
            Dim sqlcmd As System.Data.SQLite.SQLiteCommand
            sqlcmd = conn.CreateCommand()
            sqlcmd.CommandText = "SELECT Version FROM Version"
            Dim reader As System.Data.SQLite.SQLiteDataReader = sqlcmd.ExecuteReader()
            While reader.Read()
                ' reader(0) is an Object that Visual Basic converts to Integer on assignment; a
                ' NULL value would throw and end in the Catch.
                Version = reader(0)
            End While
            conn.Close()
            sqlcmd.Dispose()
            Return Version
        Catch ex As System.Exception
            Return 0
        End Try
    End Function
    ''' <summary>
    ''' Drops and recreates Kopf, so calling it on a file that already has settings erases them.
    ''' Kopf_write_table must run afterwards before Kopf_read_table finds any row. The column order
    ''' matches the list in Kopf_write_table's insert.
    ''' </summary>
    Public Function Kopf_create_table(ByVal fnDatei As String) As Boolean
        Try
            Dim conn As New System.Data.SQLite.SQLiteConnection
            conn.ConnectionString = "Data Source=" & fnDatei & ";"
            conn.Open()
            Dim sqlcmd As System.Data.SQLite.SQLiteCommand
            sqlcmd = conn.CreateCommand()
            sqlcmd.CommandText = "drop TABLE if exists Kopf;"
            sqlcmd.ExecuteNonQuery()
            sqlcmd.CommandText = "CREATE TABLE Kopf(id INTEGER PRIMARY KEY AUTOINCREMENT, "
            sqlcmd.CommandText += "benutzerName TEXT, "
            sqlcmd.CommandText += "startSaldo integer, "
            sqlcmd.CommandText += "startDatum integer, "
            sqlcmd.CommandText += "arbeitsTage integer, "
            sqlcmd.CommandText += "stundenMo integer, "
            sqlcmd.CommandText += "stundenDi integer, "
            sqlcmd.CommandText += "stundenMi integer, "
            sqlcmd.CommandText += "stundenDo integer, "
            sqlcmd.CommandText += "stundenFr integer, "
            sqlcmd.CommandText += "stundenSa integer, "
            sqlcmd.CommandText += "stundenSo integer, "
            sqlcmd.CommandText += "wochenArbeitsZeit integer, "
            sqlcmd.CommandText += "pausenModel integer, "
            sqlcmd.CommandText += "pauseFix integer, "
            sqlcmd.CommandText += "ohnePause integer, "
            sqlcmd.CommandText += "kuPause integer, "
            sqlcmd.CommandText += "laPause integer, "
            sqlcmd.CommandText += "kuPauseDauer integer, "
            sqlcmd.CommandText += "laPauseDauer integer, "
            ' Datum is filled by Kopf_write_table but is not read back by Kopf_read_table.
            sqlcmd.CommandText += "Datum integer"
            sqlcmd.CommandText += ");"
            sqlcmd.ExecuteNonQuery()
            sqlcmd.Dispose()
            conn.Close()
            Return True
        Catch ex As System.Exception
            Return False
        End Try
    End Function
    ''' <summary>
    ''' Reads every Kopf row in id order and copies each into the same dbKopf, so the row with the
    ''' highest id supplies the final values. With no rows the result keeps its default values; any
    ''' failure returns Nothing.
    ''' </summary>
    Public Function Kopf_read_table(ByVal fnDatei As String) As dbKopf
        Dim Kopf As New dbKopf
        ' An upper bound of 7 gives eight elements, indices 0 to 7; index 0 is never filled.
        ReDim Kopf.StundenAmTag(7)
        Try
            Dim conn As New System.Data.SQLite.SQLiteConnection
            conn.ConnectionString = "Data Source=" & fnDatei & ";"
            conn.Open()
            Dim sqlcmd As System.Data.SQLite.SQLiteCommand
            sqlcmd = conn.CreateCommand()
            sqlcmd.CommandText = "SELECT * FROM Kopf order by id"
            Dim reader As System.Data.SQLite.SQLiteDataReader = sqlcmd.ExecuteReader()
            While reader.Read()
                ' Each reader value arrives as an Object and is converted on assignment; a NULL in
                ' any of these columns makes the conversion throw and the function return Nothing.
                Kopf.Benutzername = reader("benutzerName")
                Kopf.Startsaldo = reader("startSaldo")
                Kopf.Startdatum = reader("startDatum")
                Kopf.ArbeitsTage = reader("arbeitsTage")
                Kopf.StundenAmTag(1) = reader("stundenMo")
                Kopf.StundenAmTag(2) = reader("stundenDi")
                Kopf.StundenAmTag(3) = reader("stundenMi")
                Kopf.StundenAmTag(4) = reader("stundenDo")
                Kopf.StundenAmTag(5) = reader("stundenFr")
                Kopf.StundenAmTag(6) = reader("stundenSa")
                Kopf.StundenAmTag(7) = reader("stundenSo")
                Kopf.Wochenarbeitszeit = reader("wochenArbeitsZeit")
                Kopf.Pausenmodel = reader("pausenModel")
                Kopf.PauseFix = reader("pauseFix")
                Kopf.ZeitOhnePause = reader("ohnePause")
                Kopf.ZeitKurzePause = reader("kuPause")
                Kopf.ZeitLangePause = reader("laPause")
                Kopf.DauerKurzePause = reader("kuPauseDauer")
                Kopf.DauerLangePause = reader("laPauseDauer")
            End While
            conn.Close()
            sqlcmd.Dispose()
            Return Kopf
        Catch ex As System.Exception
            Return Nothing
        End Try
    End Function
    ''' <summary>
    ''' Appends a new Kopf row instead of replacing the old one. Because Kopf_read_table keeps the
    ''' values of the row with the highest id, the newest write becomes the active setting.
    ''' fnKopfWrite.StundenAmTag needs indices up to 7; a shorter array throws, which is caught and
    ''' reported as False.
    ''' </summary>
    Public Function Kopf_write_table(ByVal fnDatei As String, ByVal fnKopfWrite As dbKopf) As Boolean
        Try
            Dim conn As New System.Data.SQLite.SQLiteConnection
            conn.ConnectionString = "Data Source=" & fnDatei & ";"
            conn.Open()
            Dim sqlcmd As System.Data.SQLite.SQLiteCommand
            sqlcmd = conn.CreateCommand()
            sqlcmd.CommandText = "insert into Kopf ("
            sqlcmd.CommandText += "benutzerName, "
            sqlcmd.CommandText += "startSaldo, "
            sqlcmd.CommandText += "startDatum, "
            sqlcmd.CommandText += "arbeitsTage, "
            sqlcmd.CommandText += "stundenMo, "
            sqlcmd.CommandText += "stundenDi, "
            sqlcmd.CommandText += "stundenMi, "
            sqlcmd.CommandText += "stundenDo, "
            sqlcmd.CommandText += "stundenFr, "
            sqlcmd.CommandText += "stundenSa, "
            sqlcmd.CommandText += "stundenSo, "
            sqlcmd.CommandText += "wochenArbeitsZeit, "
            sqlcmd.CommandText += "pausenModel, "
            sqlcmd.CommandText += "pauseFix, "
            sqlcmd.CommandText += "ohnePause, "
            sqlcmd.CommandText += "kuPause, "
            sqlcmd.CommandText += "laPause, "
            sqlcmd.CommandText += "kuPauseDauer, "
            sqlcmd.CommandText += "laPauseDauer, "
            sqlcmd.CommandText += "Datum)"
            sqlcmd.CommandText += " values "
            sqlcmd.CommandText += "("
            sqlcmd.CommandText += "@benutzerName,"
            ' Only the user name goes through a parameter; If(x, "") stores an empty string
            ' instead of NULL when the name is Nothing.
            sqlcmd.Parameters.AddWithValue("@benutzerName", If(fnKopfWrite.Benutzername, ""))
            ' The numeric fields follow the column list above in the same order, each followed by
            ' a comma until Datum closes the list.
            sqlcmd.CommandText += fnKopfWrite.Startsaldo & ","
            sqlcmd.CommandText += fnKopfWrite.Startdatum & ","
            sqlcmd.CommandText += fnKopfWrite.ArbeitsTage & ","
            sqlcmd.CommandText += fnKopfWrite.StundenAmTag(1) & ","
            sqlcmd.CommandText += fnKopfWrite.StundenAmTag(2) & ","
            sqlcmd.CommandText += fnKopfWrite.StundenAmTag(3) & ","
            sqlcmd.CommandText += fnKopfWrite.StundenAmTag(4) & ","
            sqlcmd.CommandText += fnKopfWrite.StundenAmTag(5) & ","
            sqlcmd.CommandText += fnKopfWrite.StundenAmTag(6) & ","
            sqlcmd.CommandText += fnKopfWrite.StundenAmTag(7) & ","
            sqlcmd.CommandText += fnKopfWrite.Wochenarbeitszeit & ","
            sqlcmd.CommandText += fnKopfWrite.Pausenmodel & ","
            sqlcmd.CommandText += fnKopfWrite.PauseFix & ","
            sqlcmd.CommandText += fnKopfWrite.ZeitOhnePause & ","
            sqlcmd.CommandText += fnKopfWrite.ZeitKurzePause & ","
            sqlcmd.CommandText += fnKopfWrite.ZeitLangePause & ","
            sqlcmd.CommandText += fnKopfWrite.DauerKurzePause & ","
            sqlcmd.CommandText += fnKopfWrite.DauerLangePause & ","
            ' Datum is stamped with today's date at midnight as converted by DateTimeToUnix, not
            ' with any value taken from fnKopfWrite.
            sqlcmd.CommandText += DateTimeToUnix(Now.Date) & ")"
            sqlcmd.ExecuteNonQuery()
            sqlcmd.Dispose()
            conn.Close()
            Return True
        Catch ex As System.Exception
            Return False
        End Try
    End Function
    ''' <summary>
    ''' Drops and recreates Saldo and seeds it with one row: id 1, dated fnDatum, flags 0 and
    ''' tagesSaldo fnSaldo. That row carries the starting balance. Saldo_read_Saldo adds it into
    ''' every running total, and Saldo_read_Tag_Flag_0 reads it. The functions that filter on flags
    ''' 1 to 9 never touch it.
    ''' </summary>
    Public Function Saldo_create_table(ByVal fnDatei As String, ByVal fnDatum As Integer, ByVal fnSaldo As Integer) As Boolean
        Try
            Dim conn As New System.Data.SQLite.SQLiteConnection
            conn.ConnectionString = "Data Source=" & fnDatei & ";"
            conn.Open()
            Dim sqlcmd As System.Data.SQLite.SQLiteCommand
            sqlcmd = conn.CreateCommand()

            sqlcmd.CommandText = "drop TABLE if exists Saldo;"
            sqlcmd.ExecuteNonQuery()


            sqlcmd.CommandText = "CREATE TABLE Saldo(id INTEGER PRIMARY KEY AUTOINCREMENT, "
            sqlcmd.CommandText += "Datum integer, "
            sqlcmd.CommandText += "tagesBrutto integer, "
            sqlcmd.CommandText += "tagesPause integer, "
            sqlcmd.CommandText += "tagesNetto integer, "
            sqlcmd.CommandText += "tagesSoll integer, "
            sqlcmd.CommandText += "tagesSaldo integer, "
            ' Flags separates the row kinds the other functions select on: 0 for the seed row, 1
            ' to 9 for day rows, 10 for extra bookings.
            sqlcmd.CommandText += "Flags integer,"
            sqlcmd.CommandText += "Comment text"
            sqlcmd.CommandText += ");"
            sqlcmd.ExecuteNonQuery()

            ' The id is given explicitly as 1. updateDB_1_2 skips the old row with id 1 when
            ' copying, which avoids a primary key clash with this row.
            sqlcmd.CommandText = "insert into Saldo values "
            sqlcmd.CommandText += "(1,"
            sqlcmd.CommandText += fnDatum & ","
            sqlcmd.CommandText += "0" & ","
            sqlcmd.CommandText += "0" & ","
            sqlcmd.CommandText += "0" & ","
            sqlcmd.CommandText += "0" & ","
            sqlcmd.CommandText += fnSaldo & ","
            sqlcmd.CommandText += "0" & ","
            ' The seed row gets an empty string as its comment rather than NULL.
            sqlcmd.CommandText += "'')"

            sqlcmd.ExecuteNonQuery()
            sqlcmd.Dispose()
            conn.Close()
            Return True
        Catch ex As System.Exception
            Return False
        End Try
    End Function
    ''' <summary>
    ''' Returns the running balance up to and including fnsDatum: the sum of tagesSaldo over every
    ''' row dated on or before it, whatever its flags. Example: a seed of 120, one filled Monday at
    ''' -480 and an extra booking of 60 on that Monday give 120 - 480 + 60 = -300.
    ''' </summary>
    Public Function Saldo_read_Saldo(ByVal fnDatei As String, ByVal fnsDatum As Integer) As Integer
        Try
            Dim Saldo As Integer
            Dim conn As New System.Data.SQLite.SQLiteConnection
            conn.ConnectionString = "Data Source=" & fnDatei & ";"
            conn.Open()
            Dim sqlcmd As System.Data.SQLite.SQLiteCommand
            sqlcmd = conn.CreateCommand()
            sqlcmd.CommandText = "SELECT sum(tagesSaldo) FROM Saldo where Datum <= " & fnsDatum
            Dim reader As System.Data.SQLite.SQLiteDataReader = sqlcmd.ExecuteReader()
            While reader.Read()
                ' When no row is dated early enough, sum returns NULL; converting that to Integer
                ' throws, and the Catch returns 0, the same as a zero balance.
                Saldo = reader(0)
            End While
            conn.Close()
            sqlcmd.Dispose()
            Return Saldo
        Catch ex As System.Exception
            Return 0
        End Try
    End Function
    ''' <summary>
    ''' Brings the Saldo table up to today. It inserts one flags-1 row per day, from the day after
    ''' the latest stored date through today. Each row's target and balance come from
    ''' fnKopf.StundenAmTag for that weekday. A second call on the same day inserts nothing, because
    ''' the loop then starts after today.
    ''' </summary>
    Public Function Saldo_leere_Tage_fuellen(ByVal fnDatei As String, ByVal fnKopf As dbKopf) As Boolean
        Try
            'Letzten Tag mit Daten aus DB holen
            Dim datum As Integer
            Dim conn As New System.Data.SQLite.SQLiteConnection
            conn.ConnectionString = "Data Source=" & fnDatei & ";"
            conn.Open()
            Dim sqlcmd As System.Data.SQLite.SQLiteCommand
            sqlcmd = conn.CreateCommand()
            ' The latest date is taken over rows of every flag, including the seed row and extra
            ' bookings. On an empty table max returns NULL, the conversion throws and the function
            ' returns False.
            sqlcmd.CommandText = "SELECT max(datum) FROM Saldo"
            Dim reader As System.Data.SQLite.SQLiteDataReader = sqlcmd.ExecuteReader()
            While reader.Read()
                datum = reader(0)
            End While
            conn.Close()
            sqlcmd.Dispose()

            ' When only the seed row exists, its date is the start date. Stepping back one day
            ' (86400) makes the loop begin on the start date itself, so that day also gets its own
            ' flags-1 row. Example: start date D gives datum D - 86400 and a first insert dated D.
            If datum = fnKopf.Startdatum Then datum = datum - (24 * 3600)
            ' The connection object closed above is reopened for the inserts, and a new command is
            ' created on it because the previous one was disposed.
            conn.ConnectionString = "Data Source=" & fnDatei & ";"
            conn.Open()
            sqlcmd = conn.CreateCommand()
            Dim newDatum As Integer
            ' Each pass adds 86400. The upper bound is today's midnight as converted by
            ' DateTimeToUnix, so when the latest stored date is already today or later the body
            ' never runs.
            For newDatum = datum + (24 * 3600) To DateTimeToUnix(Now.Date) Step (24 * 3600)
                ' Comment is left out of the column list, so these rows hold NULL there, which
                ' Saldo_read_Tag turns into an empty string.
                sqlcmd.CommandText = "insert into Saldo (Datum,tagesBrutto,tagesPause,tagesNetto,tagesSoll,tagesSaldo, Flags) values "
                sqlcmd.CommandText += "("
                sqlcmd.CommandText += newDatum & ","
                sqlcmd.CommandText += 0 & ","
                sqlcmd.CommandText += 0 & ","
                sqlcmd.CommandText += 0 & ","
                ' The array is indexed Monday = 1 to Sunday = 7, as Kopf_read_table fills it.
                ' Example: StundenAmTag(1) = 480 gives tagesSoll 480 and tagesSaldo -480
                ' for a Monday, until the real times are written.
                sqlcmd.CommandText += fnKopf.StundenAmTag(Weekday(UnixToDateTime(newDatum), FirstDayOfWeek.Monday)) & ","
                ' The weekday is worked out again from the same date, so in these rows tagesSaldo
                ' is always exactly the negative of tagesSoll. A weekday whose target is 0 adds 0
                ' to the balance.
                sqlcmd.CommandText += (fnKopf.StundenAmTag(Weekday(UnixToDateTime(newDatum), FirstDayOfWeek.Monday)) * -1) & ","
                ' Flags 1 marks a normal day row, the kind Saldo_read_Tag and Saldo_write_Tag
                ' select with flags between 1 and 9.
                sqlcmd.CommandText += "1)"
                sqlcmd.ExecuteNonQuery()
            Next

            conn.Close()
            sqlcmd.Dispose()
            Return True
        Catch ex As System.Exception
            Return False
        End Try
    End Function
    ''' <summary>
    ''' Returns tagesSaldo of the flags-0 row dated fnDatum. That is the seed row written by
    ''' Saldo_create_table when fnDatum is its start date; any other date finds no row and returns
    ''' 0. With several matches the last one read is kept.
    ''' </summary>
    Public Function Saldo_read_Tag_Flag_0(ByVal fnDatei As String, ByVal fnDatum As Integer) As Integer
        Try
            Dim Saldo As Integer
            Dim conn As New System.Data.SQLite.SQLiteConnection
            conn.ConnectionString = "Data Source=" & fnDatei & ";"
            conn.Open()
            Dim sqlcmd As System.Data.SQLite.SQLiteCommand
            sqlcmd = conn.CreateCommand()
            sqlcmd.CommandText = "SELECT tagesSaldo FROM Saldo where Datum = " & fnDatum & " and flags = 0"
            Dim reader As System.Data.SQLite.SQLiteDataReader = sqlcmd.ExecuteReader()
            While reader.Read()
                Saldo = reader(0)
            End While
            conn.Close()
            sqlcmd.Dispose()
            Return Saldo
        Catch ex As System.Exception
            Return 0
        End Try
    End Function
    ''' <summary>
    ''' Collects every flags-10 row for fnDatum into a list, one dbSonderbuchung per row with its
    ''' id, date, amount and comment. A date without bookings gives an empty list, while a failure
    ''' gives Nothing, so callers must tell the two apart.
    ''' </summary>
    Public Function Saldo_read_Tag_Flag_10(ByVal fnDatei As String, ByVal fnDatum As Integer) As List(Of dbSonderbuchung)
        Try
            Dim conn As New System.Data.SQLite.SQLiteConnection
            Dim sqlcmd As System.Data.SQLite.SQLiteCommand
            Dim Saldo As New List(Of dbSonderbuchung)

            conn.ConnectionString = "Data Source=" & fnDatei & ";"
            conn.Open()

            sqlcmd = conn.CreateCommand()
            sqlcmd.CommandText = "SELECT Id,datum, tagesSaldo,Comment FROM Saldo where Datum = " & fnDatum & " and flags = 10"

            Dim reader As System.Data.SQLite.SQLiteDataReader = sqlcmd.ExecuteReader()
            While reader.Read()
                Dim sonder As New dbSonderbuchung
                sonder.Saldo = reader("tagesSaldo")
                sonder.ID = reader("Id")
                sonder.Datum = reader("Datum")
                ' Comment can be NULL, for example on rows that updateDB_1_2 copied with an empty
                ' comment; it becomes an empty string here.
                If Convert.IsDBNull(reader("Comment")) = False Then
                    sonder.Comment = reader("Comment")
                Else
                    sonder.Comment = ""
                End If
                Saldo.Add(sonder)
            End While
            conn.Close()
            sqlcmd.Dispose()
            Return Saldo
        Catch ex As System.Exception
            Return Nothing
        End Try
    End Function
    ''' <summary>
    ''' Changes the row with id fnId, writing its tagesSaldo and its comment in separate statements.
    ''' A failure between them can leave one column changed and the other not, and the function then
    ''' returns False.
    ''' </summary>
    Public Function Saldo_write_Tag_Flag_10(ByVal fnDatei As String, ByVal fnId As Integer, ByVal fnSaldo As Integer, ByVal fnComment As String) As Boolean
        Try
            Dim conn As New System.Data.SQLite.SQLiteConnection
            conn.ConnectionString = "Data Source=" & fnDatei & ";"
            conn.Open()

            Dim sqlcmd As System.Data.SQLite.SQLiteCommand
            sqlcmd = conn.CreateCommand()

            ' id is the primary key, so this touches at most one row.
            sqlcmd.CommandText = "update Saldo set tagesSaldo = " & fnSaldo & " where ID = " & fnId
            sqlcmd.ExecuteNonQuery()

            sqlcmd.CommandText = "update Saldo set Flags = " & fnSaldo & " where Datum = " & fnId
            sqlcmd.ExecuteNonQuery()

            sqlcmd.CommandText = "update Saldo set Comment = @Comment where ID = " & fnId
            ' The comment is bound as a parameter; Nothing is stored as an empty string.
            sqlcmd.Parameters.AddWithValue("@Comment", If(fnComment, ""))
            sqlcmd.ExecuteNonQuery()

            conn.Close()
            sqlcmd.Dispose()
            Return True
        Catch ex As System.Exception
            Return False
        End Try
    End Function
    ''' <summary>
    ''' Inserts a flags-10 row and returns its id, or 0 on failure. The id is found by a second
    ''' query that matches date, flags, amount and comment, not taken from the insert itself.
    ''' </summary>
    Public Function Saldo_add_Tag_Flag_10(ByVal fnDatei As String, ByVal fnSonderbuchung As dbSonderbuchung) As Integer
        Try
            Dim conn As New System.Data.SQLite.SQLiteConnection
            Dim sqlcmd As System.Data.SQLite.SQLiteCommand
            Dim SonderbuchungsID As Integer = 0
            conn.ConnectionString = "Data Source=" & fnDatei & ";"
            conn.Open()

            sqlcmd = conn.CreateCommand()

            ' Only Datum, tagesSaldo, Comment and Flags are set; the time columns of the booking
            ' stay NULL.
            sqlcmd.CommandText = "insert into Saldo (Datum,tagesSaldo,Comment,Flags) values "
            sqlcmd.CommandText += "("
            sqlcmd.CommandText += fnSonderbuchung.Datum & ","
            sqlcmd.CommandText += fnSonderbuchung.Saldo & ","
            sqlcmd.CommandText += "@Comment,"
            sqlcmd.Parameters.AddWithValue("@Comment", If(fnSonderbuchung.Comment, ""))
            sqlcmd.CommandText += "10)"

            sqlcmd.ExecuteNonQuery()

            ' The @Comment parameter added for the insert is still on the command, so this query
            ' binds the same comment without adding it again. If an identical booking already
            ' exists on that date, both rows match, and whichever the reader returns last decides
            ' the id.
            sqlcmd.CommandText = "SELECT Id FROM Saldo where Datum = " & fnSonderbuchung.Datum & " and flags = 10 and TagesSaldo=" & fnSonderbuchung.Saldo & " and Comment=@Comment"
            Dim reader As System.Data.SQLite.SQLiteDataReader = sqlcmd.ExecuteReader()
            While reader.Read()
                SonderbuchungsID = reader("Id")
            End While
            conn.Close()
            sqlcmd.Dispose()
            Return SonderbuchungsID
        Catch ex As System.Exception
            Return 0
        End Try
    End Function
    ''' <summary>
    ''' Reads the day row for fnDatum, the one with flags between 1 and 9, so neither the seed row
    ''' nor extra bookings are picked up. The time columns and the comment may be NULL and are read
    ''' as 0 or an empty string, while tagesSaldo and Flags are converted without that check. A date
    ''' without a day row returns a fresh dbSaldoTag with default values.
    ''' </summary>
    Public Function Saldo_read_Tag(ByVal fnDatei As String, ByVal fnDatum As Integer) As dbSaldoTag
        Dim SaldoTag As New dbSaldoTag
        Try
            Dim conn As New System.Data.SQLite.SQLiteConnection
            conn.ConnectionString = "Data Source=" & fnDatei & ";"
            conn.Open()
            Dim sqlcmd As System.Data.SQLite.SQLiteCommand
            sqlcmd = conn.CreateCommand()
            sqlcmd.CommandText = "SELECT tagesSaldo,Flags,tagesSoll,TagesNetto,TagesPause,TagesBrutto,Comment FROM Saldo where Datum = " & fnDatum & " and flags > 0 and flags < 10"
            Dim reader As System.Data.SQLite.SQLiteDataReader = sqlcmd.ExecuteReader()
            While reader.Read()
                SaldoTag.Saldo = reader("tagesSaldo")
                SaldoTag.Flag = reader("Flags")
                If Convert.IsDBNull(reader("tagesSoll")) = False Then
                    SaldoTag.ZeitSoll = reader("tagesSoll")
                Else
                    SaldoTag.ZeitSoll = 0
                End If
                If Convert.IsDBNull(reader("TagesNetto")) = False Then
                    SaldoTag.ZeitNetto = reader("TagesNetto")
                Else
                    SaldoTag.ZeitNetto = 0
                End If
                If Convert.IsDBNull(reader("TagesPause")) = False Then
                    SaldoTag.ZeitPause = reader("TagesPause")
                Else
                    SaldoTag.ZeitPause = 0
                End If
                If Convert.IsDBNull(reader("TagesBrutto")) = False Then
                    SaldoTag.ZeitBrutto = reader("TagesBrutto")
                Else
                    SaldoTag.ZeitBrutto = 0
                End If
                If Convert.IsDBNull(reader("Comment")) = False Then
                    SaldoTag.Kommentar = reader("Comment")
                Else
                    SaldoTag.Kommentar = ""
                End If
            End While
            conn.Close()
            sqlcmd.Dispose()
            Return SaldoTag
        Catch ex As System.Exception
            ' Unlike the other functions here, this one shows the error message to the user before
            ' returning Nothing.
            MsgBox(ex.Message)
            Return Nothing
        End Try
    End Function
    ''' <summary>
    ''' Overwrites the day row for fnDatum column by column, one UPDATE each, every one limited to
    ''' flags 1 to 9. Flags is set second, so the later UPDATEs filter on the new flag: with fnFlag
    ''' outside 1 to 9, brutto, pause, netto and comment stay unchanged. No row is created for a
    ''' date without a day row; the UPDATEs then change nothing and True is still returned.
    ''' </summary>
    Public Function Saldo_write_Tag(ByVal fnDatei As String, ByVal fnDatum As Integer, ByRef fnFlag As Integer, ByVal fnSaldo As Integer, Optional ByVal fnBrutto As Integer = 0, Optional ByVal fnPause As Integer = 0, Optional ByVal fnNetto As Integer = 0, Optional ByRef fnComment As String = "") As Boolean
        Try
            Dim conn As New System.Data.SQLite.SQLiteConnection
            conn.ConnectionString = "Data Source=" & fnDatei & ";"
            conn.Open()
            Dim sqlcmd As System.Data.SQLite.SQLiteCommand
            sqlcmd = conn.CreateCommand()
            ' tagesSaldo is written first, while the row still has its old flag.
            sqlcmd.CommandText = "update Saldo set tagesSaldo = " & fnSaldo & " where Datum = " & fnDatum & " and Flags > 0 and Flags < 10"
            sqlcmd.ExecuteNonQuery()
            sqlcmd.CommandText = "update Saldo set Flags = " & fnFlag & " where Datum = " & fnDatum & " and Flags > 0 and Flags < 10"
            sqlcmd.ExecuteNonQuery()

            sqlcmd.CommandText = "update Saldo set tagesBrutto = " & fnBrutto & " where Datum = " & fnDatum & " and Flags > 0 and Flags < 10"
            sqlcmd.ExecuteNonQuery()
            sqlcmd.CommandText = "update Saldo set tagesPause = " & fnPause & " where Datum = " & fnDatum & " and Flags > 0 and Flags < 10"
            sqlcmd.ExecuteNonQuery()
            sqlcmd.CommandText = "update Saldo set tagesNetto = " & fnNetto & " where Datum = " & fnDatum & " and Flags > 0 and Flags < 10"
            sqlcmd.ExecuteNonQuery()
            ' The comment is parameterised; If(fnComment, "") stores an empty string for Nothing.
            sqlcmd.CommandText = "update Saldo set Comment = @Comment where Datum = " & fnDatum & " and Flags > 0 and Flags < 10"
            sqlcmd.Parameters.AddWithValue("@Comment", If(fnComment, ""))
            sqlcmd.ExecuteNonQuery()

            conn.Close()
            sqlcmd.Dispose()
            Return True
        Catch ex As System.Exception
            Return False
        End Try
    End Function
    ''' <summary>
    ''' Runs the same sequence of UPDATEs as the overload above, with the values taken from
    ''' fnSaldoTag, and the same flag ordering applies. Neither overload writes tagesSoll, so the
    ''' target set by Saldo_leere_Tage_fuellen stays as it was.
    ''' </summary>
    Public Function Saldo_write_Tag(ByVal fnDatei As String, ByVal fnDatum As Integer, ByVal fnSaldoTag As dbSaldoTag) As Boolean
        Try
            Dim conn As New System.Data.SQLite.SQLiteConnection
            conn.ConnectionString = "Data Source=" & fnDatei & ";"
            conn.Open()
            Dim sqlcmd As System.Data.SQLite.SQLiteCommand
            sqlcmd = conn.CreateCommand()
            sqlcmd.CommandText = "update Saldo set tagesSaldo = " & fnSaldoTag.Saldo & " where Datum = " & fnDatum & " and Flags > 0 and Flags < 10"
            sqlcmd.ExecuteNonQuery()
            sqlcmd.CommandText = "update Saldo set Flags = " & fnSaldoTag.Flag & " where Datum = " & fnDatum & " and Flags > 0 and Flags < 10"
            sqlcmd.ExecuteNonQuery()

            sqlcmd.CommandText = "update Saldo set tagesBrutto = " & fnSaldoTag.ZeitBrutto & " where Datum = " & fnDatum & " and Flags > 0 and Flags < 10"
            sqlcmd.ExecuteNonQuery()
            sqlcmd.CommandText = "update Saldo set tagesPause = " & fnSaldoTag.ZeitPause & " where Datum = " & fnDatum & " and Flags > 0 and Flags < 10"
            sqlcmd.ExecuteNonQuery()
            sqlcmd.CommandText = "update Saldo set tagesNetto = " & fnSaldoTag.ZeitNetto & " where Datum = " & fnDatum & " and Flags > 0 and Flags < 10"
            sqlcmd.ExecuteNonQuery()
            sqlcmd.CommandText = "update Saldo set Comment = @Comment where Datum = " & fnDatum & " and Flags > 0 and Flags < 10"
            sqlcmd.Parameters.AddWithValue("@Comment", If(fnSaldoTag.Kommentar, ""))
            sqlcmd.ExecuteNonQuery()

            conn.Close()
            sqlcmd.Dispose()
            Return True
        Catch ex As System.Exception
            Return False
        End Try
    End Function
    ''' <summary>
    ''' Deletes the Saldo row with this id whatever its flags, so it removes day rows and the seed
    ''' row as readily as extra bookings. An unknown id deletes nothing and still returns True.
    ''' </summary>
    Public Function Saldo_delete_Tag(ByVal fnDatei As String, ByVal fnId As Integer) As Boolean
        Try
            Dim conn As New System.Data.SQLite.SQLiteConnection
            conn.ConnectionString = "Data Source=" & fnDatei & ";"
            conn.Open()
            Dim sqlcmd As System.Data.SQLite.SQLiteCommand
            sqlcmd = conn.CreateCommand()
            sqlcmd.CommandText = "delete from Saldo where ID = " & fnId
            sqlcmd.ExecuteNonQuery()
            conn.Close()
            sqlcmd.Dispose()
            Return True
        Catch ex As System.Exception
            Return False
        End Try
    End Function

    ''' <summary>
    ''' Drops and recreates Tag, which holds up to three spans per date. The read and write
    ''' functions below map flags 1 to the first span, 2 to the pause and 3 to the second span.
    ''' </summary>
    Public Function Tag_create_table(ByVal fnDatei As String) As Boolean
        Try
            Dim conn As New System.Data.SQLite.SQLiteConnection
            conn.ConnectionString = "Data Source=" & fnDatei & ";"
            conn.Open()
            Dim sqlcmd As System.Data.SQLite.SQLiteCommand
            sqlcmd = conn.CreateCommand()

            sqlcmd.CommandText = "drop TABLE if exists Tag;"
            sqlcmd.ExecuteNonQuery()
            sqlcmd.CommandText = "CREATE TABLE Tag(id INTEGER PRIMARY KEY AUTOINCREMENT, "
            sqlcmd.CommandText += "Datum integer, "
            sqlcmd.CommandText += "Flags integer, "
            sqlcmd.CommandText += "Start integer, "
            sqlcmd.CommandText += "Stop integer"
            sqlcmd.CommandText += ");"
            sqlcmd.ExecuteNonQuery()

            sqlcmd.Dispose()
            conn.Close()
            Return True
        Catch ex As System.Exception
            Return False
        End Try
    End Function
    ''' <summary>
    ''' Fills fnZeiten(1) to fnZeiten(6) with start and stop of the first span, the pause and the
    ''' second span for fnDatum. The array needs an upper bound of at least 6, and index 0 is left
    ''' alone. Rows with other flags are skipped. Example: a flags-2 row with Start 720 and Stop 750
    ''' sets fnZeiten(3) = 720 and fnZeiten(4) = 750.
    ''' </summary>
    Public Function Tag_read_Tag(ByVal fnDatei As String, ByVal fnDatum As Integer, ByRef fnZeiten As Integer()) As Boolean
        Try
            Dim conn As New System.Data.SQLite.SQLiteConnection
            Dim sqlcmd As System.Data.SQLite.SQLiteCommand
            Dim Flag As Integer = 0
            Dim Startzeit As Integer = 0
            Dim Stopzeit As Integer = 0
            Dim i As Integer
            ' Clearing first means a span without a row reads as 0, not as a value left in the
            ' array by an earlier call.
            For i = 1 To 6
                fnZeiten(i) = 0
            Next
            conn.ConnectionString = "Data Source=" & fnDatei & ";"
            conn.Open()
            sqlcmd = conn.CreateCommand()
            sqlcmd.CommandText = "SELECT * FROM Tag where Datum = " & fnDatum

            Dim reader As System.Data.SQLite.SQLiteDataReader = sqlcmd.ExecuteReader()
            While reader.Read()
                Flag = reader("Flags")
                Select Case Flag
                    Case 1
                        fnZeiten(1) = reader("Start")
                        fnZeiten(2) = reader("Stop")
                    Case 2
                        fnZeiten(3) = reader("Start")
                        fnZeiten(4) = reader("Stop")
                    Case 3
                        fnZeiten(5) = reader("Start")
                        fnZeiten(6) = reader("Stop")
                End Select
            End While

            conn.Close()
            sqlcmd.Dispose()
            Return True
        Catch ex As System.Exception
            Return False
        End Try
    End Function
    ''' <summary>
    ''' Returns the three spans of fnDatum together with their row ids. A span without a row keeps
    ''' the default Id, which Tag_write_Tag takes to mean that nothing is stored yet; Nothing is
    ''' returned on failure.
    ''' </summary>
    Public Function Tag_read_Tag(ByVal fnDatei As String, ByVal fnDatum As Integer) As dbZeitenTag

        Try
            Dim conn As New System.Data.SQLite.SQLiteConnection
            Dim sqlcmd As System.Data.SQLite.SQLiteCommand
            Dim Flag As Integer = 0
            Dim Startzeit As Integer = 0
            Dim Stopzeit As Integer = 0
            Dim ZeitTag As New dbZeitenTag

            conn.ConnectionString = "Data Source=" & fnDatei & ";"
            conn.Open()
            sqlcmd = conn.CreateCommand()
            sqlcmd.CommandText = "SELECT * FROM Tag where Datum = " & fnDatum

            Dim reader As System.Data.SQLite.SQLiteDataReader = sqlcmd.ExecuteReader()
            While reader.Read()
                Flag = reader("Flags")
                Select Case Flag
                    Case 1
                        ZeitTag.Zeit1.Anfang = reader("Start")
                        ZeitTag.Zeit1.Ende = reader("Stop")
                        ZeitTag.Zeit1.Id = reader("Id")
                    Case 2
                        ZeitTag.Pause.Anfang = reader("Start")
                        ZeitTag.Pause.Ende = reader("Stop")
                        ZeitTag.Pause.Id = reader("Id")
                    Case 3
                        ZeitTag.Zeit2.Anfang = reader("Start")
                        ZeitTag.Zeit2.Ende = reader("Stop")
                        ZeitTag.Zeit2.Id = reader("Id")
                End Select
            End While

            conn.Close()
            sqlcmd.Dispose()
            Return ZeitTag
        Catch ex As System.Exception
            Return Nothing
        End Try
    End Function
    ''' <summary>
    ''' Brings the Tag rows of fnZeitenTag.Datum in line with fnZeitenTag. It first reads the stored
    ''' state through Tag_read_Tag, then inserts, updates or deletes each of the three spans. A span
    ''' whose start equals its end counts as empty, and an unchanged span causes no statement.
    ''' Example: stored pause 720 to 750 and new pause 720 to 720, so the pause row is deleted.
    ''' </summary>
    Public Function Tag_write_Tag(ByVal Datei As String, ByVal fnZeitenTag As dbZeitenTag) As Boolean
        Try
            Dim conn As New System.Data.SQLite.SQLiteConnection
            Dim sqlcmd As New System.Data.SQLite.SQLiteCommand
            Dim DBWrite As New dbZeitenTag
            ' Tag_read_Tag opens and closes its own connection before this function opens one, so
            ' the two connections never overlap.
            DBWrite = Tag_read_Tag(Datei, fnZeitenTag.Datum)
            conn.ConnectionString = "Data Source=" & Datei & ";"
            conn.Open()
            sqlcmd = conn.CreateCommand()
            ' Id 0 means no stored row: an empty new span then needs nothing, otherwise a flags-1
            ' row is inserted.
            If DBWrite.Zeit1.Id = 0 Then
                If fnZeitenTag.Zeit1.Anfang <> fnZeitenTag.Zeit1.Ende Then
                    sqlcmd.CommandText = "insert into Tag (Datum,Flags,Start,Stop) values "
                    sqlcmd.CommandText += "("
                    sqlcmd.CommandText += fnZeitenTag.Datum & ","
                    sqlcmd.CommandText += 1 & ","
                    sqlcmd.CommandText += fnZeitenTag.Zeit1.Anfang & ","
                    sqlcmd.CommandText += fnZeitenTag.Zeit1.Ende & ")"
                    sqlcmd.ExecuteNonQuery()
                End If
            Else
                ' With a stored row, nothing happens unless start or end differ. A non-empty new
                ' span then updates Start and Stop in two statements; an empty one deletes the
                ' row.
                If DBWrite.Zeit1.Anfang <> fnZeitenTag.Zeit1.Anfang Or DBWrite.Zeit1.Ende <> fnZeitenTag.Zeit1.Ende Then

                    If fnZeitenTag.Zeit1.Anfang <> fnZeitenTag.Zeit1.Ende Then
                        sqlcmd.CommandText = "UPDATE Tag set Start = " & fnZeitenTag.Zeit1.Anfang & " where id = " & DBWrite.Zeit1.Id
                        sqlcmd.ExecuteNonQuery()

                        sqlcmd.CommandText = "UPDATE Tag set Stop = " & fnZeitenTag.Zeit1.Ende & " where id = " & DBWrite.Zeit1.Id
                        sqlcmd.ExecuteNonQuery()
                    Else
                        sqlcmd.CommandText = "DELETE from Tag where id = " & DBWrite.Zeit1.Id
                        sqlcmd.ExecuteNonQuery()
                    End If

                End If
            End If

            ' The pause follows the same rules as the first span, stored with flags 2.
            If DBWrite.Pause.Id = 0 Then
                If fnZeitenTag.Pause.Anfang <> fnZeitenTag.Pause.Ende Then
                    sqlcmd.CommandText = "insert into Tag (Datum,Flags,Start,Stop) values "
                    sqlcmd.CommandText += "("
                    sqlcmd.CommandText += fnZeitenTag.Datum & ","
                    sqlcmd.CommandText += 2 & ","
                    sqlcmd.CommandText += fnZeitenTag.Pause.Anfang & ","
                    sqlcmd.CommandText += fnZeitenTag.Pause.Ende & ")"
                    sqlcmd.ExecuteNonQuery()
                End If
            Else
                If DBWrite.Pause.Anfang <> fnZeitenTag.Pause.Anfang Or DBWrite.Pause.Ende <> fnZeitenTag.Pause.Ende Then

                    If fnZeitenTag.Pause.Anfang <> fnZeitenTag.Pause.Ende Then
                        sqlcmd.CommandText = "UPDATE Tag set Start = " & fnZeitenTag.Pause.Anfang & " where id = " & DBWrite.Pause.Id
                        sqlcmd.ExecuteNonQuery()

                        sqlcmd.CommandText = "UPDATE Tag set Stop = " & fnZeitenTag.Pause.Ende & " where id = " & DBWrite.Pause.Id
                        sqlcmd.ExecuteNonQuery()
                    Else
                        sqlcmd.CommandText = "DELETE from Tag where id = " & DBWrite.Pause.Id
                        sqlcmd.ExecuteNonQuery()
                    End If

                End If
            End If

            ' The second span follows the same rules, stored with flags 3.
            If DBWrite.Zeit2.Id = 0 Then
                If fnZeitenTag.Zeit2.Anfang <> fnZeitenTag.Zeit2.Ende Then
                    sqlcmd.CommandText = "insert into Tag (Datum,Flags,Start,Stop) values "
                    sqlcmd.CommandText += "("
                    sqlcmd.CommandText += fnZeitenTag.Datum & ","
                    sqlcmd.CommandText += 3 & ","
                    sqlcmd.CommandText += fnZeitenTag.Zeit2.Anfang & ","
                    sqlcmd.CommandText += fnZeitenTag.Zeit2.Ende & ")"
                    sqlcmd.ExecuteNonQuery()
                End If
            Else
                If DBWrite.Zeit2.Anfang <> fnZeitenTag.Zeit2.Anfang Or DBWrite.Zeit2.Ende <> fnZeitenTag.Zeit2.Ende Then

                    If fnZeitenTag.Zeit2.Anfang <> fnZeitenTag.Zeit2.Ende Then
                        sqlcmd.CommandText = "UPDATE Tag set Start = " & fnZeitenTag.Zeit2.Anfang & " where id = " & DBWrite.Zeit2.Id
                        sqlcmd.ExecuteNonQuery()

                        sqlcmd.CommandText = "UPDATE Tag set Stop = " & fnZeitenTag.Zeit2.Ende & " where id = " & DBWrite.Zeit2.Id
                        sqlcmd.ExecuteNonQuery()
                    Else
                        sqlcmd.CommandText = "DELETE from Tag where id = " & DBWrite.Zeit2.Id
                        sqlcmd.ExecuteNonQuery()
                    End If

                End If
            End If


            conn.Close()
            sqlcmd.Dispose()
            Return True
        Catch ex As System.Exception
            Return False
        End Try
    End Function
    ''' <summary>
    ''' Does the same insert, update or delete per span as the overload above, but reads the stored
    ''' rows itself and takes the six times as separate integers. Here a span counts as empty only
    ''' when both start and stop are 0, so a span such as 480 to 480 is still stored. The ByRef
    ''' arguments are only read, never assigned.
    ''' </summary>
    Public Function Tag_write_Tag(ByVal Datei As String, ByVal sDatum As Integer, ByRef sStartW1 As Integer, ByRef sStopW1 As Integer, ByRef sStartP As Integer, ByRef sStopP As Integer, ByRef sStartW2 As Integer, ByRef sStopW2 As Integer) As Boolean
        Try
            Dim conn As New System.Data.SQLite.SQLiteConnection
            Dim sqlcmd As System.Data.SQLite.SQLiteCommand
            Dim Flag As Integer = 0
            Dim Start1 As Integer = 0
            Dim Stop1 As Integer = 0
            Dim StartP As Integer = 0
            Dim StopP As Integer = 0
            Dim Start2 As Integer = 0
            Dim Stop2 As Integer = 0
            Dim id1 As Integer = 0
            Dim idP As Integer = 0
            Dim id2 As Integer = 0
            Dim WriteW1 As Boolean = False
            Dim WriteP As Boolean = False
            Dim Writew2 As Boolean = False

            conn.ConnectionString = "Data Source=" & Datei & ";"
            conn.Open()
            sqlcmd = conn.CreateCommand()
            sqlcmd.CommandText = "SELECT * FROM Tag where Datum = " & sDatum

            Dim reader As System.Data.SQLite.SQLiteDataReader = sqlcmd.ExecuteReader()
            ' When a date has several rows with the same flag, the last one read supplies id and
            ' times, and only that row is updated or deleted below.
            While reader.Read()
                Flag = reader("Flags")
                Select Case Flag
                    Case 1
                        id1 = reader("ID")
                        Start1 = reader("Start")
                        Stop1 = reader("Stop")
                        WriteW1 = True
                    Case 2
                        idP = reader("ID")
                        StartP = reader("Start")
                        StopP = reader("Stop")
                        WriteP = True
                    Case 3
                        id2 = reader("ID")
                        Start2 = reader("Start")
                        Stop2 = reader("Stop")
                        Writew2 = True
                End Select
            End While
            ' The same command object runs the inserts, updates and deletes below, so its reader
            ' has to be closed first.
            reader.Close()

            ' WriteW1 False means no flags-1 row exists; a row is inserted only when either new
            ' time is not 0.
            If WriteW1 = False Then
                If sStartW1 <> 0 Or sStopW1 <> 0 Then
                    sqlcmd.CommandText = "insert into Tag (Datum,Flags,Start,Stop) values "
                    sqlcmd.CommandText += "("
                    sqlcmd.CommandText += sDatum & ","
                    sqlcmd.CommandText += 1 & ","
                    sqlcmd.CommandText += sStartW1 & ","
                    sqlcmd.CommandText += sStopW1 & ")"
                    sqlcmd.ExecuteNonQuery()
                End If
            Else
                ' Example: stored 480 to 720 and new 0 and 0. The times differ and both new values
                ' are 0, so the row is deleted.
                If Start1 <> sStartW1 Or Stop1 <> sStopW1 Then

                    If sStartW1 <> 0 Or sStopW1 <> 0 Then
                        sqlcmd.CommandText = "UPDATE Tag set Start = " & sStartW1 & " where id = " & id1
                        sqlcmd.ExecuteNonQuery()

                        sqlcmd.CommandText = "UPDATE Tag set Stop = " & sStopW1 & " where id = " & id1
                        sqlcmd.ExecuteNonQuery()
                    Else
                        sqlcmd.CommandText = "DELETE from Tag where id = " & id1
                        sqlcmd.ExecuteNonQuery()
                    End If

                End If
            End If

            ' The pause uses the same zero test and the same insert, update or delete steps, with
            ' flags 2.
            If WriteP = False Then
                If sStartP <> 0 Or sStopP <> 0 Then
                    sqlcmd.CommandText = "insert into Tag (Datum,Flags,Start,Stop) values "
                    sqlcmd.CommandText += "("
                    sqlcmd.CommandText += sDatum & ","
                    sqlcmd.CommandText += 2 & ","
                    sqlcmd.CommandText += sStartP & ","
                    sqlcmd.CommandText += sStopP & ")"
                    sqlcmd.ExecuteNonQuery()
                End If
            Else
                If StartP <> sStartP Or StopP <> sStopP Then
                    If sStartP <> 0 Or sStopP <> 0 Then
                        sqlcmd.CommandText = "UPDATE Tag set Start = " & sStartP & " where id = " & idP
                        sqlcmd.ExecuteNonQuery()

                        sqlcmd.CommandText = "UPDATE Tag set Stop = " & sStopP & " where id = " & idP
                        sqlcmd.ExecuteNonQuery()
                    Else
                        sqlcmd.CommandText = "DELETE from Tag where id = " & idP
                        sqlcmd.ExecuteNonQuery()
                    End If

                End If
            End If

            ' The second span uses the same steps with flags 3.
            If Writew2 = False Then
                If sStartW2 <> 0 Or sStopW2 <> 0 Then
                    sqlcmd.CommandText = "insert into Tag (Datum,Flags,Start,Stop) values "
                    sqlcmd.CommandText += "("
                    sqlcmd.CommandText += sDatum & ","
                    sqlcmd.CommandText += 3 & ","
                    sqlcmd.CommandText += sStartW2 & ","
                    sqlcmd.CommandText += sStopW2 & ")"
                    sqlcmd.ExecuteNonQuery()
                End If
            Else
                If Start2 <> sStartW2 Or Stop2 <> sStopW2 Then

                    If sStartW2 <> 0 Or sStopW2 <> 0 Then
                        sqlcmd.CommandText = "UPDATE Tag set Start = " & sStartW2 & " where id = " & id2
                        sqlcmd.ExecuteNonQuery()

                        sqlcmd.CommandText = "UPDATE Tag set Stop = " & sStopW2 & " where id = " & id2
                        sqlcmd.ExecuteNonQuery()
                    Else
                        sqlcmd.CommandText = "DELETE from Tag where id = " & id2
                        sqlcmd.ExecuteNonQuery()
                    End If

                End If
            End If


            conn.Close()
            sqlcmd.Dispose()
            Return True
        Catch ex As System.Exception
            Return False
        End Try
    End Function
    ''' <summary>
    ''' Moves the database at fnDatei aside and rebuilds it in the current layout, copying settings,
    ''' balance rows and time rows from the moved file. When fnDatei does not exist nothing happens
    ''' and True is returned. The Boolean results of the create and write calls are not acted on,
    ''' and exceptions outside the two copy blocks are not caught here.
    ''' </summary>
    Public Function updateDB_1_2(ByVal fnDatei As String) As Boolean
        Dim DatenbankOld As String
        ' The backup name replaces the last three characters of the path with v1. Example:
        ' C:\Daten\zeit.db3 has 17 characters; Mid keeps the first 14, C:\Daten\zeit., giving
        ' C:\Daten\zeit.v1.
        DatenbankOld = Mid(fnDatei, 1, CInt(Len(fnDatei)) - 3) & "v1"

        If My.Computer.FileSystem.FileExists(fnDatei) Then
            If My.Computer.FileSystem.FileExists(DatenbankOld) Then
                ' An older backup is deleted first so the rename below does not meet an existing
                ' target.
                My.Computer.FileSystem.DeleteFile(DatenbankOld)
            End If
            Dim Ordnerstruktur() As String
            Ordnerstruktur = Split(DatenbankOld, "\")
            ' RenameFile takes only the new file name, not a path, so the last segment after
            ' splitting on backslashes is passed and the file stays in its folder.
            My.Computer.FileSystem.RenameFile(fnDatei, Ordnerstruktur(UBound(Ordnerstruktur)))

            ' After the rename fnDatei no longer exists, so opening it creates a new empty file.
            If create_sqLite_Database(fnDatei) Then

            End If

            ' The new file gets one version row holding datenbankVersion.
            If create_versionTable(fnDatei, datenbankVersion) Then

            End If

            If Kopf_create_table(fnDatei) Then

            End If

            Dim Kopf As New dbKopf
            ' Kopf_read_table yields the values of the old file's highest-id settings row.
            ' Kopf_write_table then stores them as the first row of the new file, stamped with
            ' today's date.
            Kopf = Kopf_read_table(DatenbankOld)
            If Kopf_write_table(fnDatei, Kopf) Then

            End If

            ' The new Saldo table gets its seed row from the copied start date and start balance,
            ' which is why the old row with id 1 is not copied below.
            If Saldo_create_table(fnDatei, Kopf.Startdatum, Kopf.Startsaldo) Then

            End If

            ' Any exception ends the copy at the failing row and the function returns False. Rows
            ' inserted so far stay.
            Try

                Dim Saldo As New dbSaldo
                Dim conn As New System.Data.SQLite.SQLiteConnection
                conn.ConnectionString = "Data Source=" & DatenbankOld & ";"
                conn.Open()
                Dim sqlcmd As System.Data.SQLite.SQLiteCommand
                sqlcmd = conn.CreateCommand()
                sqlcmd.CommandText = "SELECT * FROM Saldo"

                Dim reader As System.Data.SQLite.SQLiteDataReader = sqlcmd.ExecuteReader()
                ' Each old row is read into the same dbSaldo and written to the new file over a
                ' connection opened and closed per row, while the reader on the old file stays
                ' open.
                Do While reader.Read()
                    Saldo.Id = reader("Id")
                    Saldo.Datum = reader("Datum")
                    Saldo.Flags = reader("Flags")
                    Saldo.TagesBrutto = reader("TagesBrutto")
                    Saldo.TagesNetto = reader("TagesNetto")
                    Saldo.TagesPause = reader("TagesPause")
                    Saldo.TagesSaldo = reader("TagesSaldo")
                    Saldo.TagesSoll = reader("TagesSoll")
                    If Convert.IsDBNull(reader("Comment")) = False Then
                        Saldo.Comment = reader("Comment")
                    Else
                        Saldo.Comment = ""
                    End If

                    ' Every other row keeps its old id, so the ids in the new file match those of
                    ' the old one.
                    If Saldo.Id <> 1 Then
                        Dim conn2 As New System.Data.SQLite.SQLiteConnection
                        conn2.ConnectionString = "Data Source=" & fnDatei & ";"
                        conn2.Open()

                        Dim sqlcmd2 As System.Data.SQLite.SQLiteCommand
                        sqlcmd2 = conn2.CreateCommand()

                        sqlcmd2.CommandText = "insert into Saldo  (ID,Datum,tagesBrutto,tagesPause,tagesNetto,tagesSoll,tagesSaldo, Flags,Comment) values ("
                        sqlcmd2.CommandText += Saldo.Id & ","
                        sqlcmd2.CommandText += Saldo.Datum & ","
                        sqlcmd2.CommandText += Saldo.TagesBrutto & ","
                        sqlcmd2.CommandText += Saldo.TagesPause & ","
                        sqlcmd2.CommandText += Saldo.TagesNetto & ","
                        sqlcmd2.CommandText += Saldo.TagesSoll & ","
                        sqlcmd2.CommandText += Saldo.TagesSaldo & ","
                        sqlcmd2.CommandText += Saldo.Flags & ","
                        ' An empty comment is written as NULL; the read functions turn NULL back
                        ' into an empty string.
                        If Saldo.Comment <> "" Then
                            sqlcmd2.CommandText += "@Comment)"
                            sqlcmd2.Parameters.AddWithValue("@Comment", Saldo.Comment)
                        Else
                            sqlcmd2.CommandText += "NULL)"
                        End If

                        sqlcmd2.ExecuteNonQuery()


                        conn2.Close()
                        sqlcmd2.Dispose()

                    End If

                Loop
                conn.Close()
                sqlcmd.Dispose()

            Catch ex As Exception
                Return False
            End Try

            ' The Tag table is created empty before its rows are copied.
            If Tag_create_table(fnDatei) Then

            End If


            Try

                Dim ZeitenTag As New dbTag
                Dim conn As New System.Data.SQLite.SQLiteConnection
                conn.ConnectionString = "Data Source=" & DatenbankOld & ";"
                conn.Open()
                Dim sqlcmd As System.Data.SQLite.SQLiteCommand
                sqlcmd = conn.CreateCommand()
                sqlcmd.CommandText = "SELECT * FROM Tag"

                Dim reader As System.Data.SQLite.SQLiteDataReader = sqlcmd.ExecuteReader()
                ' Tag rows are copied unchanged, ids included, each over a fresh connection to the
                ' new file. An exception stops the copy and returns False, keeping the rows
                ' written so far.
                Do While reader.Read()
                    ZeitenTag.ID = reader("Id")
                    ZeitenTag.Datum = reader("Datum")
                    ZeitenTag.Flags = reader("Flags")
                    ZeitenTag.StartZeit = reader("Start")
                    ZeitenTag.StopZeit = reader("Stop")


                    Dim conn2 As New System.Data.SQLite.SQLiteConnection
                    conn2.ConnectionString = "Data Source=" & fnDatei & ";"
                    conn2.Open()

                    Dim sqlcmd2 As System.Data.SQLite.SQLiteCommand
                    sqlcmd2 = conn2.CreateCommand()

                    sqlcmd2.CommandText = "insert into Tag (ID,Datum,Flags,Start,Stop) values ("
                    sqlcmd2.CommandText += ZeitenTag.ID & ","
                    sqlcmd2.CommandText += ZeitenTag.Datum & ","
                    sqlcmd2.CommandText += ZeitenTag.Flags & ","
                    sqlcmd2.CommandText += ZeitenTag.StartZeit & ","
                    sqlcmd2.CommandText += ZeitenTag.StopZeit & ")"
                    sqlcmd2.ExecuteNonQuery()

                    conn2.Close()
                    sqlcmd2.Dispose()

                Loop
                conn.Close()
                sqlcmd.Dispose()

            Catch ex As Exception
                Return False
            End Try
        End If

        ' Reached after both copy blocks finish, or at once when fnDatei did not exist.
        Return True
    End Function
End Module
End Namespace
