' Stores and reads the mailer's contact lists, contacts and per-message report rows in a SQLite
' database whose connection string comes from _Settings.Settings1.dbString. Most methods open
' their own connection, run one to three parameterised statements and close it, so each call
' stands alone. Methods ending in Sub take a caller's open connection and an optional transaction,
' so a batch of adds, removals or subscription changes can commit together. Their plain-named
' wrappers pass Nothing and a fresh connection. Reports rows tie a contact ID to a ReportID and a
' MessageGuid, and LoadEmailList, GetEmailListCounts and the report readers filter on those IDs
' and flags. Some methods catch every exception, log it and return a default or partial result,
' while the others let exceptions reach the caller.
Imports System.Data.SQLite

Module _SQL


    ''' <summary>
    ''' Runs txt exactly as given, with no parameters, and returns the affected-row count.
    ''' </summary>
    Friend Function ExecQuery(ByVal txt As String) As String
        ' Each call opens a fresh connection from the configured connection string, and the Using
        ' blocks dispose it even if ExecuteNonQuery throws. Exceptions are not caught here, so
        ' they reach the caller.
        Using conn As New SQLiteConnection
            conn.ConnectionString = _Settings.Settings1.dbString

            conn.Open()


            Using cmd As New SQLiteCommand
                cmd.Connection = conn
                cmd.CommandText = txt
                ' ExecuteNonQuery gives the count of rows the statement changed, and CStr turns it
                ' into text, so a caller that needs a number must parse it back. Assigning to the
                ' function name instead of using Return lets the explicit Close below run before
                ' the function ends.
                ExecQuery = CStr(cmd.ExecuteNonQuery())
            End Using

            conn.Close()
        End Using
    End Function

    ''' <summary>
    ''' Returns the ID of a list named ListName. With ReturnExisting set, an existing row with
    ''' exactly that name is reused and nothing is inserted. Otherwise a new row is inserted, and
    ''' this code makes no check for an equal name. T is stored in the Type column through Val, and
    ''' the INSERT's RETURNING ID clause hands the new key back through ExecuteScalar.
    ''' </summary>
    Friend Function AddEmailList(ByVal ListName As String, ByVal T As EmailListDBTypes, Optional ByVal ReturnExisting As Boolean = False) As Integer
        Using conn As New SQLiteConnection
            conn.ConnectionString = _Settings.Settings1.dbString

            conn.Open()

            If ReturnExisting Then
                Using cmd As New SQLiteCommand
                    cmd.Connection = conn
                    ' Names are matched with =, not with the LIKE pattern matching that the
                    ' address lookups in this module use.
                    cmd.CommandText = "SELECT ID FROM Lists WHERE Name=@name"
                    cmd.Parameters.AddWithValue("@name", ListName)


                    Using rs As SQLiteDataReader = cmd.ExecuteReader()
                        ' Only the first row with a non-null ID is used. Exit Function leaves
                        ' while the reader, command and connection are still inside their Using
                        ' blocks, and those blocks still dispose them on the way out.
                        While rs.Read()

                            If Not rs.IsDBNull(0) Then
                                ' found it
                                AddEmailList = rs.GetInt32(0)
                                Exit Function
                            End If
                        End While
                    End Using
                End Using
            End If

            ' This is reached when ReturnExisting is False or when the lookup found no row, so a
            ' call with ReturnExisting True and an unknown name still creates the list.
            Using cmd As New SQLiteCommand
                cmd.Connection = conn
                cmd.CommandText = "INSERT INTO Lists (Name, Type) VALUES (@name,@type) RETURNING ID"
                cmd.Parameters.AddWithValue("@name", ListName)
                cmd.Parameters.AddWithValue("@type", Val(T))
                ' Val turns the returned key into a Double, which is then narrowed to the Integer
                ' return type.
                Return Val(cmd.ExecuteScalar())
            End Using

        End Using
    End Function

    ''' <summary>
    ''' Renames the list with the given ID. An ID with no row changes nothing and raises no error.
    ''' </summary>
    Friend Sub UpdateEmailListName(ByVal Name As String, ByVal ID As Integer)
        Using conn As New SQLiteConnection
            conn.ConnectionString = _Settings.Settings1.dbString

            conn.Open()

            Using cmd As New SQLiteCommand
                cmd.Connection = conn
                cmd.CommandText = "UPDATE Lists SET Name=@name WHERE ID=@id"
                cmd.Parameters.AddWithValue("@name", Name)
                cmd.Parameters.AddWithValue("@id", ID)
                cmd.ExecuteNonQuery()
            End Using

            conn.Close()
        End Using
    End Sub

    ''' <summary>
    ''' Deletes the list's contacts first and then the list row. Both run on one connection but with
    ''' no transaction, so if the second statement fails, the list row stays with no contacts.
    ''' Reports rows that refer to the deleted contacts are not touched here.
    ''' </summary>
    Public Sub DeleteEmailList(ByVal ID As Integer)
        Using conn As New SQLiteConnection
            conn.ConnectionString = _Settings.Settings1.dbString

            conn.Open()

            Using cmd As New SQLiteCommand
                cmd.Connection = conn


                cmd.CommandText = "DELETE FROM Emails WHERE ListID=@id"
                cmd.Parameters.AddWithValue("@id", ID)
                cmd.ExecuteNonQuery()
            End Using

            Using cmd As New SQLiteCommand
                cmd.Connection = conn

                'delete listitself
                cmd.CommandText = "DELETE FROM Lists WHERE ID=@id"
                cmd.Parameters.AddWithValue("@id", ID)
                cmd.ExecuteNonQuery()
            End Using

            conn.Close()
        End Using
    End Sub

    ''' <summary>
    ''' Opens its own connection and calls RemoveEmailsFromListSub with no transaction. It returns
    ''' how many contacts were deleted.
    ''' </summary>
    Public Function RemoveEmailsFromList(ByVal ListID As Integer, ByVal Email As String) As Integer
        Using conn As New SQLiteConnection
            conn.ConnectionString = _Settings.Settings1.dbString

            conn.Open()

            Return RemoveEmailsFromListSub(ListID, Email, Nothing, conn)
        End Using

    End Function

    ''' <summary>
    ''' Deletes the contacts of ListID whose address matches Email with LIKE. By default that match
    ''' ignores ASCII case, and any % or _ in Email acts as a wildcard. Conn must already be open.
    ''' When Trans is given it must belong to Conn, so that both statements join the caller's
    ''' transaction. The connection is not closed here, because the caller owns it.
    ''' </summary>
    Public Function RemoveEmailsFromListSub(ByVal ListID As Integer, ByVal Email As String, ByVal Trans As SQLiteTransaction, ByVal Conn As SQLiteConnection) As Integer

        Using cmd As New SQLiteCommand
            cmd.Connection = Conn

            If Trans IsNot Nothing Then cmd.Transaction = Trans

            cmd.CommandText = "DELETE FROM Emails WHERE ListID=@id AND Email LIKE @email"
            cmd.Parameters.AddWithValue("@id", ListID)
            cmd.Parameters.AddWithValue("@email", Email)
            cmd.ExecuteNonQuery()
        End Using


        'get changes
        Using cmd As New SQLiteCommand
            cmd.Connection = Conn

            If Trans IsNot Nothing Then cmd.Transaction = Trans

            ' changes() reports the rows altered by the most recent INSERT, UPDATE or DELETE on
            ' this same connection, so it must run on Conn straight after the DELETE. Example: two
            ' contacts in list 3 match the pattern and are deleted, so 2 is returned.
            cmd.CommandText = "SELECT changes();"
            Return Val(cmd.ExecuteScalar())
        End Using

    End Function

    Public Function UnsubscribeEmailsFromList(ByVal ListID As Integer, ByVal Email As String) As Integer
        Using conn As New SQLiteConnection
            conn.ConnectionString = _Settings.Settings1.dbString

            conn.Open()

            Return UnsubscribeEmailsFromListSub(ListID, Email, Nothing, conn)
        End Using
    End Function

    ''' <summary>
    ''' Works like RemoveEmailsFromListSub but clears IsSubscribed instead of deleting, so the
    ''' contact and its report history are kept. The count from changes() also includes rows that
    ''' were already unsubscribed, because the UPDATE still rewrites every matched row.
    ''' </summary>
    Public Function UnsubscribeEmailsFromListSub(ByVal ListID As Integer, ByVal Email As String, Trans As SQLiteTransaction, Conn As SQLiteConnection) As Integer

        Using cmd As New SQLiteCommand
            cmd.Connection = Conn

            If Trans IsNot Nothing Then cmd.Transaction = Trans

            cmd.CommandText = "UPDATE Emails SET IsSubscribed=0 WHERE ListID=@id AND Email LIKE @email;"
            cmd.Parameters.AddWithValue("@id", ListID)
            cmd.Parameters.AddWithValue("@email", Email)
            cmd.ExecuteNonQuery()
        End Using


        'get changes
        Using cmd As New SQLiteCommand
            cmd.Connection = Conn

            If Trans IsNot Nothing Then cmd.Transaction = Trans

            cmd.CommandText = "SELECT changes();"
            Return Val(cmd.ExecuteScalar())
        End Using

    End Function

    ''' <summary>
    ''' Finds the newest report row, ordered by DateTime1, for any contact whose address matches
    ''' Email with LIKE, across all lists. The function returns -1 when an exception is logged. The
    ''' LEFT JOIN acts as an inner join here, because the WHERE condition needs a matching contact
    ''' row.
    ''' </summary>
    Friend Function GetReportItemIDFromEmail(ByVal Email As String) As Integer
        GetReportItemIDFromEmail = -1

        Try

            Using conn As New SQLiteConnection
                conn.ConnectionString = _Settings.Settings1.dbString
                conn.Open()

                Using cmd As New SQLiteCommand
                    cmd.Connection = conn
                    cmd.CommandText = "SELECT R.ID, R.ReportID,R.EmailID FROM Reports AS R
                            LEFT JOIN Emails AS E ON E.id=R.EmailID
                            WHERE E.Email LIKE @email
                            ORDER BY R.DateTime1 DESC
                            LIMIT 1"
                    cmd.Parameters.AddWithValue("@email", Email)
                    ' ExecuteScalar reads only the first column of the single row, R.ID. The
                    ' ReportID and EmailID columns in the select list are not read.
                    GetReportItemIDFromEmail = Val(cmd.ExecuteScalar)
                End Using

                conn.Close()
            End Using

        Catch ex As Exception
            Log.Write(ex)
        End Try

    End Function

    ''' <summary>
    ''' Removes every report row for one contact ID, across all reports. Failures are logged and
    ''' swallowed.
    ''' </summary>
    Friend Sub ClearSQLEmailReports(ByVal EmailID As Integer)
        Try

            Using conn As New SQLiteConnection
                conn.ConnectionString = _Settings.Settings1.dbString
                conn.Open()

                Using cmd As New SQLiteCommand
                    cmd.Connection = conn
                    cmd.CommandText = "DELETE FROM Reports WHERE EmailID=@emailid"
                    cmd.Parameters.AddWithValue("@emailid", EmailID)
                    cmd.ExecuteNonQuery()
                End Using

                conn.Close()
            End Using

        Catch ex As Exception
            Log.Write(ex)
        End Try

    End Sub

    ''' <summary>
    ''' Overwrites the two bounce flags and the error text of one report row. A flag argument of 0
    ''' binds NULL, so that column is set to NULL and is not left as it was. Any other value, such
    ''' as 1 or -1, is stored as given. The bounce readers below select only rows equal to 1, so
    ''' NULL and -1 both keep a row out of their results. An empty ErrorText also stores NULL.
    ''' </summary>
    Friend Sub UpdateReportItem(ByVal ID As Integer, ByVal SetBounceFailed As Integer, ByVal SetBounceInfo As Integer, ByVal ErrorText As String) '1=true, 0=don't change, -1= change to false

        Try

            Using conn As New SQLiteConnection
                conn.ConnectionString = _Settings.Settings1.dbString
                conn.Open()

                Using cmd As New SQLiteCommand
                    cmd.Connection = conn
                    cmd.CommandText = "Update Reports SET BounceFailed=@bf, BounceInfo=@bi, ErrorText=@text WHERE ID=@id"
                    cmd.Parameters.AddWithValue("@id", ID)
                    If SetBounceFailed = 0 Then
                        cmd.Parameters.AddWithValue("@bf", DBNull.Value)
                    Else
                        cmd.Parameters.AddWithValue("@bf", SetBounceFailed)
                    End If
                    If SetBounceInfo = 0 Then
                        cmd.Parameters.AddWithValue("@bi", DBNull.Value)
                    Else
                        cmd.Parameters.AddWithValue("@bi", SetBounceInfo)
                    End If
                    If ErrorText = "" Then
                        cmd.Parameters.AddWithValue("@text", DBNull.Value)
                    Else
                        cmd.Parameters.AddWithValue("@text", ErrorText)
                    End If
                    cmd.ExecuteNonQuery()
                End Using

                conn.Close()
            End Using

        Catch ex As Exception
            Log.Write(ex)
        End Try

    End Sub

    ''' <summary>
    ''' Clears IsActive for the matching contacts of one list and returns the changes() count. It
    ''' always runs on its own connection, with no transaction. The address is matched with LIKE, as
    ''' in the removal and unsubscribe methods.
    ''' </summary>
    Public Function DeactivateEmailsFromList(ByVal ListID As Integer, ByVal Email As String) As Integer
        Using conn As New SQLiteConnection
            conn.ConnectionString = _Settings.Settings1.dbString

            conn.Open()

            Using cmd As New SQLiteCommand
                cmd.Connection = conn

                cmd.CommandText = "UPDATE Emails SET IsActive=0 WHERE ListID=@id AND Email LIKE @email;"
                cmd.Parameters.AddWithValue("@id", ListID)
                cmd.Parameters.AddWithValue("@email", Email)
                cmd.ExecuteNonQuery()
            End Using


            'get changes
            Using cmd As New SQLiteCommand
                cmd.Connection = conn

                cmd.CommandText = "SELECT changes();"
                Return Val(cmd.ExecuteScalar())
            End Using
        End Using
    End Function

    ''' <summary>
    ''' Returns the ID of the first contact in ListID whose address matches Email with LIKE. Conn
    ''' must be open and is left open for the caller. Trans is assigned as passed, with no Nothing
    ''' check.
    ''' </summary>
    Public Function GetEmailID(ByVal ListID As Integer, ByVal Email As String, Trans As SQLiteTransaction, Conn As SQLiteConnection) As Integer

        Using cmd As New SQLiteCommand
            cmd.Connection = Conn
            cmd.Transaction = Trans

            cmd.CommandText = "SELECT ID FROM Emails WHERE ListID=@id AND Email LIKE @email LIMIT 1"
            cmd.Parameters.AddWithValue("@id", ListID)
            cmd.Parameters.AddWithValue("@email", Email)
            Return Val(cmd.ExecuteScalar())
        End Using

    End Function

    ''' <summary>
    ''' Sets or clears IsActive for one contact by ID, whatever list it belongs to.
    ''' </summary>
    Public Sub SetEmailActive(ByVal ID As Integer, ByVal V As Boolean)
        Using conn As New SQLiteConnection
            conn.ConnectionString = _Settings.Settings1.dbString

            conn.Open()

            Using cmd As New SQLiteCommand
                cmd.Connection = conn

                cmd.CommandText = "UPDATE Emails SET IsActive=@isactive WHERE ID=@id"
                cmd.Parameters.AddWithValue("@isactive", V)
                cmd.Parameters.AddWithValue("@id", ID)
                cmd.ExecuteNonQuery()

            End Using

            conn.Close()
        End Using
    End Sub

    ''' <summary>
    ''' Marks one contact as unsubscribed within one mailing report. Empty ReportID or Email returns
    ''' at once without logging. The address is matched with LIKE across all lists. If several
    ''' contacts match, the report rows of all of them are flagged.
    ''' </summary>
    Friend Sub UpdateUnsubscribeEmailForReport(ByVal ReportID As String, ByVal Email As String)
        Try
            If ReportID = "" Then Exit Sub
            If Email = "" Then Exit Sub

            Using conn As New SQLiteConnection
                conn.ConnectionString = _Settings.Settings1.dbString
                conn.Open()

                'get email id

                Dim EmailID As Integer = -1
                Using cmd As New SQLiteCommand
                    cmd.Connection = conn
                    cmd.CommandText = "SELECT ID FROM Emails WHERE Email LIKE @email"
                    cmd.Parameters.AddWithValue("@email", Email)
                    Using rs As SQLiteDataReader = cmd.ExecuteReader()

                        ' The loop keeps the last non-null ID it reads, but the value only serves
                        ' as a found flag. The UPDATE below matches contacts by address again and
                        ' does not use this ID.
                        While rs.Read()
                            If Not rs.IsDBNull(0) Then EmailID = rs.GetInt32(0)
                        End While

                    End Using
                End Using

                If EmailID <> -1 Then
                    Using cmd As New SQLiteCommand
                        cmd.Connection = conn
                        cmd.CommandText = "UPDATE Reports SET Unsubscribed=1 WHERE ReportID=@reportid AND EmailID IN (SELECT ID FROM Emails WHERE Email LIKE @email)"
                        cmd.Parameters.AddWithValue("@reportid", ReportID)
                        cmd.Parameters.AddWithValue("@email", Email)
                        cmd.ExecuteNonQuery()
                    End Using
                End If


                conn.Close()
            End Using

        Catch ex As Exception
            Log.Write(ex)
        End Try
    End Sub

    ''' <summary>
    ''' Opens a connection and calls SetEmailSubscribeSub with no transaction, then closes the
    ''' connection.
    ''' </summary>
    Public Sub SetEmailSubscribe(ByVal ID As Integer, ByVal V As Boolean)
        Using conn As New SQLiteConnection
            conn.ConnectionString = _Settings.Settings1.dbString

            conn.Open()

            SetEmailSubscribeSub(ID, V, Nothing, conn)

            conn.Close()
        End Using
    End Sub

    Public Sub SetEmailSubscribeSub(ByVal ID As Integer, ByVal V As Boolean, Trans As SQLiteTransaction, Conn As SQLiteConnection)
        Using cmd As New SQLiteCommand
            cmd.Connection = Conn
            If Trans IsNot Nothing Then cmd.Transaction = Trans

            ' Subscribing also stamps SubscribeDate with the current local time from Now().
            ' Unsubscribing leaves the stored date unchanged. @SubscribeDate is bound in both
            ' cases, though only the first statement uses it.
            If V Then
                cmd.CommandText = "UPDATE Emails SET IsSubscribed=@IsSubscribed, SubscribeDate=@SubscribeDate WHERE ID=@id"
            Else
                cmd.CommandText = "UPDATE Emails SET IsSubscribed=@IsSubscribed WHERE ID=@id"
            End If

            cmd.Parameters.AddWithValue("@IsSubscribed", V)
            cmd.Parameters.AddWithValue("@SubscribeDate", Now())
            cmd.Parameters.AddWithValue("@id", ID)
            cmd.ExecuteNonQuery()
        End Using
    End Sub


    ''' <summary>
    ''' Moves one contact to another list by rewriting its ListID. Report rows keep pointing at the
    ''' same contact ID, so its history moves with it. No check is made here that ListID exists.
    ''' </summary>
    Public Sub MoveEmailToList(ByVal ListID As Integer, ByVal EmailID As Integer)
        Using conn As New SQLiteConnection
            conn.ConnectionString = _Settings.Settings1.dbString

            conn.Open()

            Using cmd As New SQLiteCommand
                cmd.Connection = conn

                cmd.CommandText = "UPDATE Emails SET ListID=@listid WHERE ID=@id"
                cmd.Parameters.AddWithValue("@listid", ListID)
                cmd.Parameters.AddWithValue("@id", EmailID)
                cmd.ExecuteNonQuery()

            End Using

            conn.Close()
        End Using
    End Sub

    ''' <summary>
    ''' Moves every contact of FromListID to ToListID in one UPDATE. The source list row remains,
    ''' now empty. If the two IDs are equal, the rows are rewritten with the same value.
    ''' </summary>
    Public Sub MoveAllEmailsToList(ByVal FromListID As Integer, ByVal ToListID As Integer)
        Using conn As New SQLiteConnection
            conn.ConnectionString = _Settings.Settings1.dbString

            conn.Open()

            Using cmd As New SQLiteCommand
                cmd.Connection = conn

                cmd.CommandText = "UPDATE Emails SET ListID=@newid WHERE ListID=@oldid"
                cmd.Parameters.AddWithValue("@newid", ToListID)
                cmd.Parameters.AddWithValue("@oldid", FromListID)
                cmd.ExecuteNonQuery()

            End Using

            conn.Close()
        End Using
    End Sub

    ''' <summary>
    ''' Moves one contact into the list whose Type is -1. If several such lists exist, the last ID
    ''' the reader returns is used. If none exists, BlackListID stays -1, the contact stays where it
    ''' is and no error is raised.
    ''' </summary>
    Public Sub MoveEmailToBlackList(ByVal ID As Integer)
        Using conn As New SQLiteConnection
            conn.ConnectionString = _Settings.Settings1.dbString

            conn.Open()

            'retrieve the correct blacklist id
            Dim BlackListID As Integer = -1
            Using cmd As New SQLiteCommand
                cmd.Connection = conn

                cmd.CommandText = "SELECT ID FROM Lists WHERE Type=-1"
                Using rs As SQLiteDataReader = cmd.ExecuteReader()

                    While rs.Read()
                        If Not rs.IsDBNull(0) Then
                            BlackListID = rs.GetInt32(0)
                        End If
                    End While

                End Using
            End Using

            If BlackListID <> -1 Then
                Using cmd As New SQLiteCommand
                    cmd.Connection = conn

                    cmd.CommandText = "UPDATE Emails SET ListID=@listid WHERE ID=@id"
                    cmd.Parameters.AddWithValue("@listid", BlackListID)
                    cmd.Parameters.AddWithValue("@id", ID)
                    cmd.ExecuteNonQuery()

                End Using
            End If

            conn.Close()
        End Using
    End Sub

    ''' <summary>
    ''' Returns the name of the list with this ID. Return exits from inside the reader loop, and the
    ''' Using blocks still dispose the reader and connection. If no row or only a NULL name is
    ''' found, the function ends without a Return and yields Nothing.
    ''' </summary>
    Public Function GetEmailListName(ByVal ID As Integer) As String
        Using conn As New SQLiteConnection
            conn.ConnectionString = _Settings.Settings1.dbString
            conn.Open()

            Using cmd As New SQLiteCommand
                cmd.Connection = conn
                cmd.CommandText = "SELECT Name FROM Lists WHERE ID=@id"
                cmd.Parameters.AddWithValue("@id", ID)

                Using rs As SQLiteDataReader = cmd.ExecuteReader()

                    While rs.Read()
                        If Not rs.IsDBNull(0) Then
                            Return rs.GetString(0)
                        End If
                    End While

                End Using
            End Using
            conn.Close()
        End Using
    End Function

    ''' <summary>
    ''' Reads every list into an EmailListsClass with ID, Name and Type, and a NULL column leaves
    ''' that property at its default. On an exception the error is logged and the lists read so far
    ''' are returned. An empty result can therefore mean either that no lists exist or that the read
    ''' failed.
    ''' </summary>
    Friend Function GetEmailLists() As List(Of SettingsClass.EmailListsClass)
        Dim L As New List(Of SettingsClass.EmailListsClass)

        Try

            Using conn As New SQLiteConnection
                conn.ConnectionString = _Settings.Settings1.dbString
                conn.Open()

                Using cmd As New SQLiteCommand
                    cmd.Connection = conn
                    cmd.CommandText = "SELECT ID,Name,Type FROM Lists"

                    Using rs As SQLiteDataReader = cmd.ExecuteReader()

                        While rs.Read()
                            Dim j As New SettingsClass.EmailListsClass

                            If Not rs.IsDBNull(0) Then j.ID = rs.GetInt32(0)
                            If Not rs.IsDBNull(1) Then j.Name = rs.GetString(1)
                            If Not rs.IsDBNull(2) Then j.Type = rs.GetInt32(2)
                            L.Add(j)
                        End While

                    End Using
                End Using
                conn.Close()
            End Using

        Catch ex As Exception
            Log.Write(ex)
        End Try

        Return L
    End Function

    ''' <summary>
    ''' Counts all contacts in a list, whatever their active and subscribed flags. This is the same
    ''' figure GetEmailListCounts returns second.
    ''' </summary>
    Friend Function GetCountEmailsFromList(ByVal ListID As Integer) As Integer
        Using conn As New SQLiteConnection
            conn.ConnectionString = _Settings.Settings1.dbString
            conn.Open()

            Using cmd As New SQLiteCommand
                cmd.Connection = conn
                cmd.CommandText = "SELECT COUNT (ID) FROM Emails WHERE ListID=@listid"
                cmd.Parameters.AddWithValue("@listid", ListID)

                Return Val(cmd.ExecuteScalar())
            End Using
        End Using
    End Function

    ''' <summary>
    ''' Returns a list's Type value through Val.
    ''' </summary>
    Friend Function GetEmailListType(ByVal ListID As Integer) As Integer
        Using conn As New SQLiteConnection
            conn.ConnectionString = _Settings.Settings1.dbString
            conn.Open()

            Using cmd As New SQLiteCommand
                cmd.Connection = conn
                cmd.CommandText = "SELECT Type FROM Lists WHERE ID=@listid"
                cmd.Parameters.AddWithValue("@listid", ListID)

                Return Val(cmd.ExecuteScalar())
            End Using
        End Using
    End Function

    ''' <summary>
    ''' Returns three counts for one list, joined by |. A is the contacts that are both subscribed
    ''' and active. B is all contacts. C is the subscribed, active contacts with no report row for
    ''' CalculateNotSentToMessageGuid. An empty guid skips the third query and C stays 0. Example:
    ''' 10 contacts, 7 of them subscribed and active, and 3 of those 7 already reported for the
    ''' guid, gives "7|10|4".
    ''' </summary>
    Public Function GetEmailListCounts(ByVal ListID As String, ByVal CalculateNotSentToMessageGuid As String) As String
        Dim A As Integer
        Using conn As New SQLiteConnection
            conn.ConnectionString = _Settings.Settings1.dbString
            conn.Open()


            Using cmd As New SQLiteCommand
                cmd.Connection = conn
                cmd.CommandText = "SELECT COUNT(ID) FROM Emails WHERE ListID=@listid AND IsSubscribed=1 AND IsActive=1;"
                cmd.Parameters.AddWithValue("@listid", ListID)

                Using rs As SQLiteDataReader = cmd.ExecuteReader()

                    ' COUNT always yields exactly one row and is never NULL, so this loop body
                    ' runs once and the IsDBNull guard never skips it.
                    While rs.Read()
                        If Not rs.IsDBNull(0) Then
                            A = rs.GetInt32(0)
                        End If
                    End While

                End Using
            End Using

            Dim B As Integer
            Using cmd As New SQLiteCommand
                cmd.Connection = conn
                cmd.CommandText = "SELECT COUNT(ID) FROM Emails WHERE ListID=@listid"
                cmd.Parameters.AddWithValue("@listid", ListID)

                Using rs As SQLiteDataReader = cmd.ExecuteReader()

                    While rs.Read()
                        If Not rs.IsDBNull(0) Then
                            B = rs.GetInt32(0)
                        End If
                    End While

                End Using
            End Using

            Dim C As Integer
            If CalculateNotSentToMessageGuid <> "" Then
                Using cmd As New SQLiteCommand
                    cmd.Connection = conn
                    ' Each contact is counted once, and only when it has no report row for this
                    ' message.
                    cmd.CommandText = "SELECT COUNT(E.ID) FROM Emails AS E
                                        WHERE E.ListID=@listid AND E.IsSubscribed=1 AND E.IsActive=1 AND NOT EXISTS (SELECT 1 FROM REPORTS AS R WHERE R.EmailID = E.ID AND R.MessageGuid=@messageguid);"
                    cmd.Parameters.AddWithValue("@listid", ListID)
                    cmd.Parameters.AddWithValue("@messageguid", CalculateNotSentToMessageGuid)

                    Using rs As SQLiteDataReader = cmd.ExecuteReader()

                        While rs.Read()
                            If Not rs.IsDBNull(0) Then
                                C = rs.GetInt32(0)
                            End If
                        End While

                    End Using
                End Using
            End If

            conn.Close()


            ' A, B and C are Integers joined with &, so each appears as plain digits with no
            ' padding.
            Return A & "|" & B & "|" & C
        End Using
    End Function

    ''' <summary>
    ''' Loads the contacts of one list into a new EmailListClass. OnlyActiveAndSubscribed adds a
    ''' filter on both flags. A non-empty SkipSentToMessageGuid also drops contacts that already
    ''' have a report row for that message, the same rule as the third count of GetEmailListCounts.
    ''' On an exception the message is printed and logged, and the items loaded so far are returned.
    ''' </summary>
    Public Function LoadEmailList(ByVal ListID As Integer, ByVal OnlyActiveAndSubscribed As Boolean, Optional ByVal SkipSentToMessageGuid As String = "") As EmailListClass
        Dim L As New EmailListClass


        ' This start time feeds the elapsed milliseconds printed to the console at the end,
        ' whether or not loading succeeded.
        Dim t As Date = Now()


        Try

            Dim A As String = ""
            ' The filter text starts and ends with a space, so it can be appended straight after
            ' the WHERE clause of either query.
            If OnlyActiveAndSubscribed Then A = " AND E.IsSubscribed=1 AND E.IsActive=1 "

            Using conn As New SQLiteConnection
                conn.ConnectionString = _Settings.Settings1.dbString

                conn.Open()


                ' The read runs inside a transaction that is committed after all rows are read. If
                ' reading throws, disposing the transaction without a commit rolls it back before
                ' the Catch runs.
                Using trans As SQLiteTransaction = conn.BeginTransaction()
                    Using cmd As New SQLiteCommand
                        cmd.Connection = conn

                        cmd.Transaction = trans

                        ' This branch checks Reports, so a contact appears once, and only when it
                        ' has no report row for the given MessageGuid.
                        If SkipSentToMessageGuid <> "" Then
                            cmd.CommandText = "SELECT E.ID,
                                           E.Email,
                                           E.IsSubscribed,
                                           E.IsActive,
                                           E.Name,
                                           E.Surname,
                                           E.Company,
                                           E.Telephone,
                                           E.Fax,
                                           E.Website,
                                           E.Address,
                                           E.Zip,
                                           E.City,
                                           E.State,
                                           E.Country,
                                           E.Job,
                                           E.Description,
                                           E.Age,
                                           E.SubscribeDate,
                                           E.UserField1,
                                           E.UserField2,
                                           E.UserField3,
                                           E.UserField4,
                                           E.UserField5 FROM Emails AS E
                                             WHERE E.ListID=@listid AND NOT EXISTS (SELECT 1 FROM Reports AS R WHERE R.EmailID=E.ID AND R.MessageGuid=@messageguid)"
                            If OnlyActiveAndSubscribed Then cmd.CommandText &= A

                            ' Parameters are bound by name, so adding @messageguid before @listid
                            ' does not matter.
                            cmd.Parameters.AddWithValue("@messageguid", SkipSentToMessageGuid)
                        Else
                            cmd.CommandText = "SELECT E.ID,
                                           E.Email,
                                           E.IsSubscribed,
                                           E.IsActive,
                                           E.Name,
                                           E.Surname,
                                           E.Company,
                                           E.Telephone,
                                           E.Fax,
                                           E.Website,
                                           E.Address,
                                           E.Zip,
                                           E.City,
                                           E.State,
                                           E.Country,
                                           E.Job,
                                           E.Description,
                                           E.Age,
                                           E.SubscribeDate,
                                           E.UserField1,
                                           E.UserField2,
                                           E.UserField3,
                                           E.UserField4,
                                           E.UserField5 FROM Emails AS E WHERE E.ListID=@listid"
                            If OnlyActiveAndSubscribed Then cmd.CommandText &= A
                        End If

                        cmd.Parameters.AddWithValue("@listid", ListID)

                        Using rs As SQLiteDataReader = cmd.ExecuteReader()

                            While rs.Read()
                                ' Each column is read by position, so these indexes must match the
                                ' select list above: 0 is ID, 1 is Email, and so on through 23 for
                                ' UserField5. A NULL column leaves that property at its default.
                                Dim j As New EmailListClass.EmailListItem

                                If Not rs.IsDBNull(0) Then j.ID = rs.GetInt32(0)
                                If Not rs.IsDBNull(1) Then j.Email = rs.GetString(1)
                                ' IsSubscribed and IsActive are read with GetBoolean, and
                                ' SubscribeDate with GetDateTime below. These columns must hold
                                ' values the provider can convert to those types.
                                If Not rs.IsDBNull(2) Then j.IsSubscribed = rs.GetBoolean(2)
                                If Not rs.IsDBNull(3) Then j.IsActive = rs.GetBoolean(3)
                                If Not rs.IsDBNull(4) Then j.Name = rs.GetString(4)
                                If Not rs.IsDBNull(5) Then j.Surname = rs.GetString(5)
                                If Not rs.IsDBNull(6) Then j.Company = rs.GetString(6)
                                If Not rs.IsDBNull(7) Then j.Telephone = rs.GetString(7)
                                If Not rs.IsDBNull(8) Then j.Fax = rs.GetString(8)
                                If Not rs.IsDBNull(9) Then j.Website = rs.GetString(9)
                                If Not rs.IsDBNull(10) Then j.Address = rs.GetString(10)
                                If Not rs.IsDBNull(11) Then j.Zip = rs.GetString(11)
                                If Not rs.IsDBNull(12) Then j.City = rs.GetString(12)
                                If Not rs.IsDBNull(13) Then j.State = rs.GetString(13)
                                If Not rs.IsDBNull(14) Then j.Country = rs.GetString(14)
                                If Not rs.IsDBNull(15) Then j.Job = rs.GetString(15)
                                If Not rs.IsDBNull(16) Then j.Description = rs.GetString(16)
                                If Not rs.IsDBNull(17) Then j.Age = rs.GetString(17)
                                If Not rs.IsDBNull(18) Then j.SubscribeDate = rs.GetDateTime(18)
                                If Not rs.IsDBNull(19) Then j.UserField1 = rs.GetString(19)
                                If Not rs.IsDBNull(20) Then j.UserField2 = rs.GetString(20)
                                If Not rs.IsDBNull(21) Then j.UserField3 = rs.GetString(21)
                                If Not rs.IsDBNull(22) Then j.UserField4 = rs.GetString(22)
                                If Not rs.IsDBNull(23) Then j.UserField5 = rs.GetString(23)

                                L.Items.Add(j)
                            End While

                        End Using
                    End Using

                    trans.Commit
                End Using

                conn.Close()
            End Using


        Catch ex As Exception
            Console.WriteLine(ex.Message)
            Log.Write(ex)
        End Try

        Console.WriteLine("Load time: " & Now().Subtract(t).TotalMilliseconds)

        Return L
    End Function

    ''' <summary>
    ''' Opens a fresh connection and inserts one contact with no transaction, returning its new ID.
    ''' </summary>
    Friend Function AddEmailsToList(ByVal ListID As Integer, ByVal EE As EmailListClass.EmailListItem) As Integer
        Using conn As New SQLiteConnection
            conn.ConnectionString = _Settings.Settings1.dbString

            conn.Open()

            Return AddEmailsToListSub(ListID, EE, Nothing, conn)
        End Using
    End Function

    ''' <summary>
    ''' Inserts EE into ListID and ignores EE.ID, then returns the key from RETURNING ID through
    ''' ExecuteScalar. Every field of EE is bound as it stands, including SubscribeDate, so the
    ''' stored date is whatever the caller set. Conn must be open, and the caller owns it and any
    ''' transaction.
    ''' </summary>
    Friend Function AddEmailsToListSub(ByVal ListID As Integer, ByVal EE As EmailListClass.EmailListItem, ByVal Trans As SQLiteTransaction, Conn As SQLiteConnection) As Integer
        Using cmd As New SQLiteCommand
            cmd.Connection = Conn
            If Trans IsNot Nothing Then cmd.Transaction = Trans

            cmd.CommandText = "INSERT INTO Emails (ListID, Email, IsSubscribed, IsActive, Name, Surname, Company, Telephone, Fax, Website, Address, Zip, City, State, Country, Job, Description, Age, SubscribeDate, UserField1, UserField2, UserField3, UserField4, UserField5) VALUES 
(@listid,@Email, @IsSubscribed, @IsActive, @Name, @Surname, @Company, @Telephone, @Fax, @Website, @Address, @Zip, @City, @State, @Country, @Job, @Description, @Age, @SubscribeDate, @UserField1, @UserField2, @UserField3, @UserField4, @UserField5) RETURNING ID"
            cmd.Parameters.AddWithValue("@listid", ListID)
            cmd.Parameters.AddWithValue("@Email", EE.Email)
            cmd.Parameters.AddWithValue("@IsSubscribed", EE.IsSubscribed)
            cmd.Parameters.AddWithValue("@IsActive", EE.IsActive)
            cmd.Parameters.AddWithValue("@Name", EE.Name)
            cmd.Parameters.AddWithValue("@Surname", EE.Surname)
            cmd.Parameters.AddWithValue("@Company", EE.Company)
            cmd.Parameters.AddWithValue("@Telephone", EE.Telephone)
            cmd.Parameters.AddWithValue("@Fax", EE.Fax)
            cmd.Parameters.AddWithValue("@Website", EE.Website)
            cmd.Parameters.AddWithValue("@Address", EE.Address)
            cmd.Parameters.AddWithValue("@Zip", EE.Zip)
            cmd.Parameters.AddWithValue("@City", EE.City)
            cmd.Parameters.AddWithValue("@State", EE.State)
            cmd.Parameters.AddWithValue("@Country", EE.Country)
            cmd.Parameters.AddWithValue("@Job", EE.Job)
            cmd.Parameters.AddWithValue("@Description", EE.Description)
            cmd.Parameters.AddWithValue("@Age", EE.Age)
            cmd.Parameters.AddWithValue("@SubscribeDate", EE.SubscribeDate)
            cmd.Parameters.AddWithValue("@UserField1", EE.UserField1)
            cmd.Parameters.AddWithValue("@UserField2", EE.UserField2)
            cmd.Parameters.AddWithValue("@UserField3", EE.UserField3)
            cmd.Parameters.AddWithValue("@UserField4", EE.UserField4)
            cmd.Parameters.AddWithValue("@UserField5", EE.UserField5)

            Return Val(cmd.ExecuteScalar())
        End Using
    End Function

    ''' <summary>
    ''' Writes every field of EE back to the row whose ID is EE.ID. ListID and SubscribeDate are not
    ''' part of this UPDATE, so moving a contact or stamping its subscribe date is done through the
    ''' Move and SetEmailSubscribe methods. An EE.ID that matches no row writes nothing.
    ''' </summary>
    Friend Sub UpdateEmail(ByVal EE As EmailListClass.EmailListItem)
        Using conn As New SQLiteConnection
            conn.ConnectionString = _Settings.Settings1.dbString

            conn.Open()

            Using cmd As New SQLiteCommand
                cmd.Connection = conn

                cmd.CommandText = "UPDATE Emails SET Email=@Email, IsSubscribed=@IsSubscribed, IsActive=@IsActive, Name=@Name, Surname=@Surname, Company=@Company, 
Telephone=@Telephone, Fax=@Fax, Website=@Website, Address=@Address, Zip=@Zip, City=@City, State=@State, Country=@Country, Job=@Job, Description=@Description, Age=@Age,
UserField1=@UserField1, UserField2=@UserField2, UserField3=@UserField3, UserField4=@UserField4, UserField5=@UserField5 WHERE ID=@id"
                cmd.Parameters.AddWithValue("@id", EE.ID)
                cmd.Parameters.AddWithValue("@Email", EE.Email)
                cmd.Parameters.AddWithValue("@IsSubscribed", EE.IsSubscribed)
                cmd.Parameters.AddWithValue("@IsActive", EE.IsActive)
                cmd.Parameters.AddWithValue("@Name", EE.Name)
                cmd.Parameters.AddWithValue("@Surname", EE.Surname)
                cmd.Parameters.AddWithValue("@Company", EE.Company)
                cmd.Parameters.AddWithValue("@Telephone", EE.Telephone)
                cmd.Parameters.AddWithValue("@Fax", EE.Fax)
                cmd.Parameters.AddWithValue("@Website", EE.Website)
                cmd.Parameters.AddWithValue("@Address", EE.Address)
                cmd.Parameters.AddWithValue("@Zip", EE.Zip)
                cmd.Parameters.AddWithValue("@City", EE.City)
                cmd.Parameters.AddWithValue("@State", EE.State)
                cmd.Parameters.AddWithValue("@Country", EE.Country)
                cmd.Parameters.AddWithValue("@Job", EE.Job)
                cmd.Parameters.AddWithValue("@Description", EE.Description)
                cmd.Parameters.AddWithValue("@Age", EE.Age)
                cmd.Parameters.AddWithValue("@UserField1", EE.UserField1)
                cmd.Parameters.AddWithValue("@UserField2", EE.UserField2)
                cmd.Parameters.AddWithValue("@UserField3", EE.UserField3)
                cmd.Parameters.AddWithValue("@UserField4", EE.UserField4)
                cmd.Parameters.AddWithValue("@UserField5", EE.UserField5)

                ' ExecuteScalar runs the UPDATE, and its return value is not used.
                cmd.ExecuteScalar()
            End Using

            conn.Close()
        End Using
    End Sub

    ''' <summary>
    ''' Deletes one contact by ID. Its report rows stay until ClearSQLEmailReports is called for
    ''' that ID.
    ''' </summary>
    Friend Sub RemoveEmailFromList(ByVal EmailID As Integer)
        Using conn As New SQLiteConnection
            conn.ConnectionString = _Settings.Settings1.dbString

            conn.Open()

            Using cmd As New SQLiteCommand
                cmd.Connection = conn

                cmd.CommandText = "DELETE FROM Emails WHERE ID=@id"
                cmd.Parameters.AddWithValue("@id", EmailID)

                cmd.ExecuteScalar()
            End Using

            conn.Close()
        End Using
    End Sub

    ''' <summary>
    ''' Deletes every row that belongs to one report, matched by ReportID. Errors are logged and
    ''' swallowed.
    ''' </summary>
    Friend Sub RemoveReportFromDB(ReportID As String)
        Try


            Using conn As New SQLiteConnection
                conn.ConnectionString = _Settings.Settings1.dbString
                conn.Open()

                Using cmd As New SQLiteCommand
                    cmd.Connection = conn
                    cmd.CommandText = "DELETE FROM Reports WHERE ReportID=@reportid"
                    cmd.Parameters.AddWithValue("@reportid", ReportID)
                    cmd.ExecuteNonQuery()
                End Using

                conn.Close()
            End Using

        Catch ex As Exception
            Log.Write(ex)
        End Try
    End Sub

    ''' <summary>
    ''' Adds one report row linking contact EmailID to a mailing and returns its new ID from
    ''' RETURNING ID. Status is stored through Val, and an empty ErrorText stores NULL. The bounce
    ''' and unsubscribe flags are not set here. If an exception is logged, the function leaves the
    ''' Catch without a Return and yields 0.
    ''' </summary>
    Friend Function AddMailingInfoToEmail(ReportID As String, ByVal EmailID As Integer, ByVal MessageGuid As String, ByVal MessageSubject As String, ByVal Status As SettingsClass.ReportClass.SendingStatusEnum, ByVal DateTime1 As Date, ErrorText As String) As Integer
        Try

            Using conn As New SQLiteConnection
                conn.ConnectionString = _Settings.Settings1.dbString
                conn.Open()

                Using cmd As New SQLiteCommand
                    cmd.Connection = conn
                    cmd.CommandText = "INSERT INTO Reports (ReportID, EmailID, MessageGuid, MessageSubject, Status, DateTime1,ErrorText) VALUES 
                                        (@reportid, @emailid, @messageguid, @messagesubject, @status, @datetime1,@errortext) RETURNING ID"
                    cmd.Parameters.AddWithValue("@reportid", ReportID)
                    cmd.Parameters.AddWithValue("@emailid", EmailID)
                    cmd.Parameters.AddWithValue("@messageguid", MessageGuid)
                    cmd.Parameters.AddWithValue("@messagesubject", MessageSubject)
                    cmd.Parameters.AddWithValue("@status", Val(Status))
                    cmd.Parameters.AddWithValue("@datetime1", DateTime1)
                    If ErrorText = "" Then
                        cmd.Parameters.AddWithValue("@errortext", DBNull.Value)
                    Else
                        cmd.Parameters.AddWithValue("@errortext", ErrorText)
                    End If
                    Return Val(cmd.ExecuteScalar())
                End Using
            End Using

        Catch ex As Exception
            Log.Write(ex)
        End Try
    End Function

    ''' <summary>
    ''' Lists every report row of one contact. The query has no ORDER BY, so the rows come in
    ''' whatever order SQLite returns them. Errors are logged, and the rows read so far are
    ''' returned.
    ''' </summary>
    Friend Function LoadEmailHistory(ByVal EmailID As Integer) As List(Of EmailHistoryClass)
        Dim L As New List(Of EmailHistoryClass)

        Try

            Using conn As New SQLiteConnection
                conn.ConnectionString = _Settings.Settings1.dbString
                conn.Open()

                Using cmd As New SQLiteCommand
                    cmd.Connection = conn
                    cmd.CommandText = "SELECT ID, MessageGuid, MessageSubject, Status, DateTime1 FROM Reports WHERE EmailID=@emailid"
                    cmd.Parameters.AddWithValue("@emailid", EmailID)

                    Using rs As SQLiteDataReader = cmd.ExecuteReader()

                        While rs.Read()
                            Dim J As New EmailHistoryClass

                            If Not rs.IsDBNull(0) Then J.ID = rs.GetInt32(0)
                            If Not rs.IsDBNull(1) Then J.MessageGuid = rs.GetString(1)
                            If Not rs.IsDBNull(2) Then J.MessageSubject = rs.GetString(2)
                            If Not rs.IsDBNull(3) Then J.Status = rs.GetInt32(3)
                            If Not rs.IsDBNull(4) Then J.DateTime1 = rs.GetDateTime(4)
                            L.Add(J)
                        End While

                    End Using
                End Using

                conn.Close()
            End Using

        Catch ex As Exception
            Log.Write(ex)
        End Try


        Return L
    End Function

    ''' <summary>
    ''' Adds one to a list's MailingsCount in two statements: it reads the value, then writes back F
    ''' + 1. A NULL count or a missing list leaves F at 0, so a NULL count becomes 1. For a missing
    ''' ID the UPDATE matches nothing.
    ''' </summary>
    Friend Sub PlusOneMailing(ByVal ListID As Integer)
        Try

            Dim F As Integer

            Using conn As New SQLiteConnection
                conn.ConnectionString = _Settings.Settings1.dbString
                conn.Open()

                Using cmd As New SQLiteCommand
                    cmd.Connection = conn
                    cmd.CommandText = "SELECT MailingsCount FROM Lists WHERE ID=@id"
                    cmd.Parameters.AddWithValue("@id", ListID)

                    Using rs As SQLiteDataReader = cmd.ExecuteReader()

                        While rs.Read()
                            If Not rs.IsDBNull(0) Then F = rs.GetInt32(0)
                        End While

                    End Using
                End Using

                Using cmd As New SQLiteCommand
                    cmd.Connection = conn
                    cmd.CommandText = "UPDATE Lists SET MailingsCount=@value WHERE ID=@id"
                    cmd.Parameters.AddWithValue("@id", ListID)
                    cmd.Parameters.AddWithValue("@value", F + 1)
                    cmd.ExecuteNonQuery()
                End Using

                conn.Close()
            End Using

        Catch ex As Exception
            Log.Write(ex)
        End Try
    End Sub

    ''' <summary>
    ''' Returns one entry per report row flagged Unsubscribed=1. A contact flagged twice appears
    ''' twice. Exceptions are logged, and the rows read so far are returned.
    ''' </summary>
    Friend Function GetUnsubscribedReport(ByVal ReportID As String) As List(Of UnsubscribeEmailClass)
        Dim L As New List(Of UnsubscribeEmailClass)

        Try

            Using conn As New SQLiteConnection
                conn.ConnectionString = _Settings.Settings1.dbString
                conn.Open()

                Using cmd As New SQLiteCommand
                    cmd.Connection = conn
                    cmd.CommandText = "SELECT EmailID FROM Reports WHERE Unsubscribed=1 AND ReportID=@reportid"
                    cmd.Parameters.AddWithValue("@reportid", ReportID)

                    Using rs As SQLiteDataReader = cmd.ExecuteReader()

                        While rs.Read
                            ' -1 marks a NULL EmailID, and such rows are left out of the result.
                            Dim EmailID As Integer = -1
                            If Not rs.IsDBNull(0) Then EmailID = rs.GetInt32(0)
                            If EmailID <> -1 Then
                                L.Add(New UnsubscribeEmailClass With {.EmailID = EmailID})
                            End If
                        End While


                    End Using
                End Using

                conn.Close()
            End Using

        Catch ex As Exception
            Log.Write(ex)
        End Try

        Return L
    End Function

    ''' <summary>
    ''' Rows flagged BounceFailed=1 only. Rows holding NULL or -1 are skipped. Exceptions are
    ''' logged, and the entries read so far are returned.
    ''' </summary>
    Friend Function GetBounceFailedReport(ByVal ReportID As String) As List(Of UnsubscribeEmailClass)
        Dim L As New List(Of UnsubscribeEmailClass)

        Try

            Using conn As New SQLiteConnection
                conn.ConnectionString = _Settings.Settings1.dbString
                conn.Open()

                Using cmd As New SQLiteCommand
                    cmd.Connection = conn
                    cmd.CommandText = "SELECT EmailID,ErrorText FROM Reports WHERE BounceFailed=1 AND ReportID=@reportid"
                    cmd.Parameters.AddWithValue("@reportid", ReportID)

                    Using rs As SQLiteDataReader = cmd.ExecuteReader()

                        While rs.Read
                            Dim EmailID As Integer = -1
                            If Not rs.IsDBNull(0) Then EmailID = rs.GetInt32(0)
                            ' ErrorText stays Nothing when the column is NULL, so callers must
                            ' handle an entry with no message.
                            Dim ErrorText As String = Nothing
                            If Not rs.IsDBNull(1) Then ErrorText = rs.GetString(1)
                            If EmailID <> -1 Then
                                If Not rs.IsDBNull(1) Then ErrorText = rs.GetString(1)
                                L.Add(New UnsubscribeEmailClass With {.EmailID = EmailID, .ErrorText = ErrorText})
                            End If
                        End While

                    End Using
                End Using

                conn.Close()
            End Using

        Catch ex As Exception
            Log.Write(ex)
        End Try
        Return L
    End Function

    ''' <summary>
    ''' Rows flagged BounceInfo=1 only, with their stored ErrorText. Exceptions are logged, and
    ''' the entries read so far are returned.
    ''' </summary>
    Friend Function GetBounceInfoReport(ByVal ReportID As String) As List(Of UnsubscribeEmailClass)
        Dim L As New List(Of UnsubscribeEmailClass)

        Try

            Using conn As New SQLiteConnection
                conn.ConnectionString = _Settings.Settings1.dbString
                conn.Open()

                Using cmd As New SQLiteCommand
                    cmd.Connection = conn
                    ' This uses the same equal-to-1 rule as the BounceFailed reader, so a row that
                    ' UpdateReportItem set to -1 or NULL is not listed.
                    cmd.CommandText = "SELECT EmailID, ErrorText FROM Reports WHERE BounceInfo=1 AND ReportID=@reportid"
                    cmd.Parameters.AddWithValue("@reportid", ReportID)

                    Using rs As SQLiteDataReader = cmd.ExecuteReader()

                        While rs.Read
                            Dim EmailID As Integer = -1
                            If Not rs.IsDBNull(0) Then EmailID = rs.GetInt32(0)
                            Dim ErrorText As String = Nothing
                            If Not rs.IsDBNull(1) Then ErrorText = rs.GetString(1)
                            If EmailID <> -1 Then
                                L.Add(New UnsubscribeEmailClass With {.EmailID = EmailID, .ErrorText = ErrorText})
                            End If
                        End While


                    End Using
                End Using

                conn.Close()
            End Using

        Catch ex As Exception
            Log.Write(ex)
        End Try

        Return L
    End Function

    Friend Sub RemoveUnusedReports()
        Dim SQLText As String = ""
        Dim ReportIDValues As New List(Of String)
        Try

            'Declare reportids to delete, AND delete row after
            Dim IDsToDeleteOnServer As New List(Of String)
            For Each R As SettingsClass.ReportClass In _Settings.Settings1.Reports
                ' Contains skips repeats, so each ID gets one placeholder. Example: reports with
                ' IDs a, b, a give the list a, b.
                If Not IDsToDeleteOnServer.Contains(R.ID) Then
                    IDsToDeleteOnServer.Add(R.ID)
                End If
            Next
            For Each ISTDOS As String In IDsToDeleteOnServer

                ' The placeholder number is the count taken before the add, so each name lines up
                ' with its list position. For the list a, b this gives @r0 for a and @r1 for b,
                ' and after the last comma is trimmed the text is @r0,@r1.
                SQLText &= "@r" & ReportIDValues.Count & ","
                ReportIDValues.Add(ISTDOS)

            Next
            SQLText = SQLText.TrimEnd(","c)

        Catch ex As Exception
            Console.WriteLine(ex)
            Log.Write(ex)

        End Try

        'Remove the reports locally
        Try
            Using conn As New SQLiteConnection
                conn.ConnectionString = _Settings.Settings1.dbString
                conn.Open()

                Using cmd As New SQLiteCommand
                    cmd.Connection = conn
                    ' With no reports in the settings the text becomes NOT IN (). SQLite accepts
                    ' that and treats it as true for every row, so all report rows are deleted.
                    ' The loop below binds each @r name to the value at the same index it was
                    ' built from.
                    cmd.CommandText = "DELETE FROM Reports WHERE ReportID NOT IN (" + SQLText + ")"
                    For i As Integer = 0 To ReportIDValues.Count - 1
                        cmd.Parameters.AddWithValue("@r" & i, ReportIDValues(i))
                    Next
                    cmd.ExecuteNonQuery()
                End Using

                conn.Close()
            End Using
        Catch ex As Exception
            Console.WriteLine(ex)
            Log.Write(ex)
        End Try

    End Sub


End Module
