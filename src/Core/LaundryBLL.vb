Imports System.Configuration
Imports Mono.Data.Sqlite
Imports Cylaza.Mediware.CAS.Domain

Namespace Cylaza.Mediware.CAS.Core
    Public Class LaundryBLL

        Private Function OpenConnection() As SqliteConnection
            Dim connection As New SqliteConnection(ConfigurationManager.ConnectionStrings("Laundry").ConnectionString)
            connection.Open()
            Return connection
        End Function

        ' A command with its parameters given as name, value pairs.
        Private Function NewCommand(connection As SqliteConnection, sql As String, ParamArray parameters() As Object) As SqliteCommand
            Dim command As New SqliteCommand(sql, connection)
            For i As Integer = 0 To parameters.Length - 1 Step 2
                command.Parameters.AddWithValue(CStr(parameters(i)), parameters(i + 1))
            Next
            Return command
        End Function

        Private Function Fill(sql As String, ParamArray parameters() As Object) As DataTable
            Using connection As SqliteConnection = OpenConnection(), command As SqliteCommand = NewCommand(connection, sql, parameters)
                Dim table As New DataTable()
                Using reader As SqliteDataReader = command.ExecuteReader()
                    table.Load(reader)
                End Using
                Return table
            End Using
        End Function

        ' Lines of the documents that sent dresses to tailors, fully delivered ones included.
        ' A date left at its default sets no bound on that side; an empty tailor and a docNo of 0
        ' set no filter. The tailor matches a tailor's code or name.
        Public Function GetTailorDeliveryDressData(fromDate As Date, toDate As Date, tailor As String, docNo As Integer) As DataTable
            Return Fill("SELECT l.Serial, l.SLno, t.TailorName AS TAILORNAME, l.TailorCode AS TAILORCODE, i.ItemName, l.ItemCode, l.RequiredQty, l.TailoringRate, l.IssuedQty" &
                " FROM DressToTailor l JOIN Tailor t ON t.TailorCode = l.TailorCode JOIN Item i ON i.ItemCode = l.ItemCode" &
                " WHERE (@fromDate IS NULL OR l.DocDate >= @fromDate) AND (@toDate IS NULL OR l.DocDate <= @toDate)" &
                " AND (@tailor = '' OR l.TailorCode = @tailor OR t.TailorName = @tailor COLLATE NOCASE)" &
                " AND (@docNo = 0 OR l.SLno = @docNo) ORDER BY l.Serial",
                "@fromDate", If(fromDate = Nothing, Nothing, fromDate.ToString("yyyy-MM-dd")), "@toDate", If(toDate = Nothing, Nothing, toDate.ToString("yyyy-MM-dd")),
                "@tailor", tailor, "@docNo", docNo)
        End Function

        ' The receipts saved for one line, oldest first.
        Public Function GetTailorDeliveryDressHistory(docNo As Integer, tailor As String, item As String) As DataTable
            Return Fill("SELECT DeliveredOn, IssuedQty, CurrentQty, BalanceQty, UserCode FROM DressDeliveryHistory" &
                " WHERE DocSerial = @docNo AND TailorCode = @tailor AND ItemCode = @item ORDER BY HistoryId",
                "@docNo", docNo, "@tailor", tailor, "@item", item)
        End Function

        ' For each receipt (history row), adds its CurrentQty to the line's delivered total as it is
        ' stored now, so a save made meanwhile from another screen is kept, and writes the history
        ' row, all in one transaction.
        Public Function SaveLLDressDeliveryTailor(dto As LLdressDeliveryTailorDto) As Boolean
            Using connection As SqliteConnection = OpenConnection(), transaction As SqliteTransaction = connection.BeginTransaction()
                For Each history As LLdressDeliveryTailorInformationHistory In dto.DressDeliveryHistory
                    Using command As SqliteCommand = NewCommand(connection, "UPDATE DressToTailor SET IssuedQty = IssuedQty + @currentQty WHERE SLno = @docNo AND TailorCode = @tailor AND ItemCode = @item",
                        "@currentQty", history.CurrentQty, "@docNo", history.DocSerial, "@tailor", history.Tailor, "@item", history.Item)
                        command.ExecuteNonQuery()
                    End Using
                    Using command As SqliteCommand = NewCommand(connection, "INSERT INTO DressDeliveryHistory (ListingNo, DocSerial, TailorCode, ItemCode, RequestedQty, IssuedQty, BalanceQty, CurrentQty, UserCode)" &
                        " VALUES (@listingNo, @docSerial, @tailor, @item, @requestedQty, @issuedQty, @balanceQty, @currentQty, @user)",
                        "@listingNo", history.ListingNo, "@docSerial", history.DocSerial, "@tailor", history.Tailor, "@item", history.Item, "@requestedQty", history.RequestedQty,
                        "@issuedQty", history.IssuedQty, "@balanceQty", history.BalanceQty, "@currentQty", history.CurrentQty, "@user", history.User)
                        command.ExecuteNonQuery()
                    End Using
                Next
                transaction.Commit()
            End Using
            Return True
        End Function

    End Class
End Namespace
