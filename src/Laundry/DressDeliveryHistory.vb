Imports System.Web
Imports System.Web.Script.Serialization
Imports System.Web.SessionState
Imports Cylaza.Mediware.CAS.Core

' Item Wise History of the screen (/Laundry/DressDeliveryHistory.ashx): the receipts saved for the
' line given by docNo, tailor and item, as JSON.
Public Class Laundry_DressDeliveryHistory
    Implements IHttpHandler, IRequiresSessionState

    Public ReadOnly Property IsReusable As Boolean Implements IHttpHandler.IsReusable
        Get
            Return True
        End Get
    End Property

    ''' <summary>
    ''' The session check comes first, so a signed-out caller gets the sign-in redirect instead of
    ''' data.
    ''' </summary>
    Public Sub ProcessRequest(context As HttpContext) Implements IHttpHandler.ProcessRequest
        Dim _genFun As New GenFunction()
        _genFun.CheckSession()
        Try
            ' Val reads the leading digits of docNo, so "102" gives 102, and a missing or
            ' non-numeric value gives 0. Tailor and item pass straight through as codes.
            Dim history As DataTable = New LaundryBLL().GetTailorDeliveryDressHistory(CInt(Val(context.Request("docNo"))), context.Request("tailor"), context.Request("item"))
            context.Response.ContentType = "application/json"
            ' Each row becomes a dictionary keyed by column name in the SELECT's order, giving an
            ' array of objects. A line with no receipts serializes to "[]".
            context.Response.Write(New JavaScriptSerializer().Serialize(history.Rows.Cast(Of DataRow)().Select(
                Function(row) history.Columns.Cast(Of DataColumn)().ToDictionary(Function(column) column.ColumnName, Function(column) row(column)))))
        Catch ex As Exception
            ' GetCurrentMethod names ProcessRequest here. The raw URL is logged so the failing
            ' docNo, tailor and item can be seen.
            _genFun.AddToLogFile("Method : " & System.Reflection.MethodBase.GetCurrentMethod().Name & " , Exception: " & ex.Message & " Exception Path : " & HttpContext.Current.Request.RawUrl, ex, "", "")
            ' Only the status marks the failure. Anything already written stays in the body.
            context.Response.StatusCode = 500
        End Try
    End Sub
End Class
