Imports Cylaza.Mediware.CAS.Core
Imports Cylaza.Mediware.CAS.Domain
Imports Xunit

Public Class LaundryBLLTests

    ''' <summary>
    ''' Joins the Serial of each row in table order, so a filter's result reads like "1,2", and an
    ''' empty table gives "".
    ''' </summary>
    Private Shared Function Serials(table As DataTable) As String
        Return String.Join(",", table.Rows.Cast(Of DataRow)().Select(Function(row) CStr(row("Serial"))))
    End Function

    <Fact>
    Public Sub FiltersByDatesTailorAndDocument()
        ' A fresh database holds the same three lines for each test: serials 1 and 2 on document
        ' 101 for T01, and serial 3 on document 102 for T02.
        AddLines(NewDatabase())
        Dim bll As New LaundryBLL()
        ' Nothing dates, an empty tailor and docNo 0 each set no filter, so all three lines come
        ' back.
        Assert.Equal("1,2,3", Serials(bll.GetTailorDeliveryDressData(Nothing, Nothing, "", 0)))
        ' The from bound is inclusive: starting at document 102's own date keeps serial 3.
        Assert.Equal("3", Serials(bll.GetTailorDeliveryDressData(#12/10/2026#, Nothing, "", 0)))
        ' Dates are compared as yyyy-MM-dd text, which sorts like dates. Ending the day before
        ' document 102 keeps serials 1 and 2.
        Assert.Equal("1,2", Serials(bll.GetTailorDeliveryDressData(Nothing, #12/9/2026#, "", 0)))
        Assert.Equal("3", Serials(bll.GetTailorDeliveryDressData(Nothing, Nothing, "T02", 0)))
        ' A tailor name matches regardless of case through COLLATE NOCASE.
        Assert.Equal("1,2", Serials(bll.GetTailorDeliveryDressData(Nothing, Nothing, "ravi tailors", 0)))
        Assert.Equal("1,2", Serials(bll.GetTailorDeliveryDressData(Nothing, Nothing, "", 101)))
        ' The filters combine with AND, and T02 has no line on document 101.
        Assert.Equal("", Serials(bll.GetTailorDeliveryDressData(Nothing, Nothing, "T02", 101)))
    End Sub

    ''' <summary>
    ''' Builds a list entry with a new total. The save reads none of these.
    ''' </summary>
    Private Shared Function Delivery(docNo As Double, tailor As String, item As String, total As Double) As LLdressDeliveryTailorInformation
        Return New LLdressDeliveryTailorInformation With {.SerialNo = docNo, .Tailor = tailor, .Item = item, .IssuedQty = total, .User = "u1"}
    End Function

    <Fact>
    Public Sub SaveWritesTotalsAndHistory()
        Dim file As String = NewDatabase()
        AddLines(file)
        Dim dto As New LLdressDeliveryTailorDto With {
            .DressDeliveryList = New List(Of LLdressDeliveryTailorInformation) From {Delivery(101, "T01", "I01", 5), Delivery(101, "T01", "I02", 4)},
            .DressDeliveryHistory = New List(Of LLdressDeliveryTailorInformationHistory) From {New LLdressDeliveryTailorInformationHistory With {
                .ListingNo = 1, .DocSerial = 101, .Tailor = "T01", .Item = "I01", .RequestedQty = 10, .IssuedQty = 3, .BalanceQty = 7, .CurrentQty = 2, .User = "u1"}}}
        Assert.True(New LaundryBLL().SaveLLDressDeliveryTailor(dto))
        ' Serial 1 goes from 3 to 5 by its receipt's CurrentQty of 2. Serial 2 keeps 4 because it
        ' has no history row, whatever its list entry says.
        Assert.Equal("5,4,0", String.Join(",", Query(file, "SELECT IssuedQty FROM DressToTailor ORDER BY Serial").Rows.Cast(Of DataRow)().Select(Function(row) CStr(row(0)))))
        Dim history As DataRow = Query(file, "SELECT * FROM DressDeliveryHistory").Rows.Cast(Of DataRow)().Single()
        Assert.Equal("1 101 T01 I01 10 3 7 2 u1", String.Join(" ", {history("ListingNo"), history("DocSerial"), history("TailorCode"), history("ItemCode"), history("RequestedQty"), history("IssuedQty"), history("BalanceQty"), history("CurrentQty"), history("UserCode")}))
    End Sub

    <Fact>
    Public Sub FailedSaveWritesNothing()
        Dim file As String = NewDatabase()
        AddLines(file)
        Dim dto As New LLdressDeliveryTailorDto With {
            .DressDeliveryList = New List(Of LLdressDeliveryTailorInformation) From {Delivery(101, "T01", "I01", 5)},
            .DressDeliveryHistory = New List(Of LLdressDeliveryTailorInformationHistory) From {New LLdressDeliveryTailorInformationHistory With {
                .DocSerial = 101, .Tailor = "T01", .Item = "I01", .CurrentQty = 2}, New LLdressDeliveryTailorInformationHistory()}}
        ' The second history row is left at all defaults, and it makes the save throw partway
        ' through.
        Assert.ThrowsAny(Of Exception)(Function() New LaundryBLL().SaveLLDressDeliveryTailor(dto))
        ' The first row's +2 had already run, but the uncommitted transaction is rolled back on
        ' dispose, so serial 1 still holds 3. SQLite integers come back as Long.
        Assert.Equal(3L, Query(file, "SELECT IssuedQty FROM DressToTailor WHERE Serial = 1").Rows(0)(0))
    End Sub

End Class

Public Class GenFunctionTests

    <Fact>
    Public Sub ConvertToDateTakesOnlyItsFormat()
        Dim result As Date
        Assert.True(New GenFunction().ConvertToDate("05/12/2026", result, "dd/MM/yyyy"))
        Assert.Equal(#12/5/2026#, result)
        ' A day that February lacks fails rather than rolling over.
        Assert.False(New GenFunction().ConvertToDate("31/02/2026", result, "dd/MM/yyyy"))
        Assert.False(New GenFunction().ConvertToDate("2026-12-05", result, "dd/MM/yyyy"))
    End Sub

End Class
