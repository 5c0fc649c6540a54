' Stand-in for the host application's data (the main bookkeeping application owns the user's database
' and is not rebuilt here): makes a user database from 006's schema (SampleDb\Schema\*.sql in the application
' folder) and the sample rows of a general-business filer with income and consumption tax
' (SampleDb\SampleRows.sql), as the main application would leave them.
Imports System.Data.SQLite

Public Class SampleDatabase

    ''' <summary>Creates the database file at path (which must not exist yet).</summary>
    Public Shared Sub Create(path As String)
        Dim data As String = IO.Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "SampleDb")
        Dim scripts As New List(Of String)(Directory.GetFiles(IO.Path.Combine(data, "Schema"), "*.sql"))
        If scripts.Count = 0 Then Throw New FileNotFoundException("No schema script in " & IO.Path.Combine(data, "Schema"))
        scripts.Sort(StringComparer.Ordinal)
        scripts.Add(IO.Path.Combine(data, "SampleRows.sql"))

        Using connection As New SQLiteConnection("Data Source=" & path)
            connection.Open()
            Using transaction As SQLiteTransaction = connection.BeginTransaction()
                For Each script As String In scripts
                    Using command As SQLiteCommand = connection.CreateCommand()
                        command.Transaction = transaction
                        command.CommandText = File.ReadAllText(script)
                        command.ExecuteNonQuery()
                    End Using
                Next
                transaction.Commit()
            End Using
        End Using
    End Sub

End Class

Module MakeSampleDb
    Function Main(args As String()) As Integer
        If args.Length <> 1 Then
            Console.Error.WriteLine("usage: MakeSampleDb DATABASE-FILE")
            Return 2
        End If
        SampleDatabase.Create(args(0))
        Console.WriteLine("sample database: " & args(0))
        Return 0
    End Function
End Module
