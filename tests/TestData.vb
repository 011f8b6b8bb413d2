Imports System.IO
Imports Mono.Data.Sqlite

' Databases made from the site's schema file, with a few lines sent to tailors.
Module TestData

    ' A fresh database in a folder of its own, which |DataDirectory| then points at.
    Function NewDatabase() As String
        Dim folder As String = Path.Combine(Path.GetTempPath(), Guid.NewGuid().ToString())
        Directory.CreateDirectory(folder)
        AppDomain.CurrentDomain.SetData("DataDirectory", folder)
        Dim file As String = Path.Combine(folder, "Laundry.db")
        Execute(file, IO.File.ReadAllText(Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "Laundry.sql")))
        Return file
    End Function

    ' Document 101 of 2026-12-01 sent Ravi Tailors 10 gowns, 3 back, and 4 sheets, all back;
    ' document 102 of 2026-12-10 sent Mary Stitch 6 gowns, none back.
    Sub AddLines(file As String)
        Execute(file, "INSERT INTO Tailor VALUES ('T01', 'Ravi Tailors'), ('T02', 'Mary Stitch');" &
            "INSERT INTO Item VALUES ('I01', 'Surgeon Gown'), ('I02', 'Bed Sheet');" &
            "INSERT INTO DressToTailor (Serial, SLno, DocDate, TailorCode, ItemCode, RequiredQty, TailoringRate, IssuedQty) VALUES" &
            " (1, 101, '2026-12-01', 'T01', 'I01', 10, 25.5, 3), (2, 101, '2026-12-01', 'T01', 'I02', 4, 10, 4)," &
            " (3, 102, '2026-12-10', 'T02', 'I01', 6, 30, 0)")
    End Sub

    Sub Execute(file As String, sql As String)
        Using connection As New SqliteConnection("Data Source=" & file), command As New SqliteCommand(sql, connection)
            connection.Open()
            command.ExecuteNonQuery()
        End Using
    End Sub

    Function Query(file As String, sql As String) As DataTable
        Using connection As New SqliteConnection("Data Source=" & file), command As New SqliteCommand(sql, connection)
            connection.Open()
            Dim table As New DataTable()
            table.Load(command.ExecuteReader())
            Return table
        End Using
    End Function

End Module
