' Lists the dress deliveries expected from tailors, lets the user type the quantity received now
' on each row, and saves the new totals together with a history of this receipt. The first request
' loads the unfiltered list, and btnSearch_Click reloads it with the typed filters, both through
' fillRepeater. cmdSave_Click reads the rows back from the repeater's hidden fields, hands the
' lists to LaundryBLL, and on success calls clear to reset the filters and reload. Every message
' and every change to the Save button reaches the browser as script registered through RunScript.
Imports System.Data
Imports System.Web
Imports System.Web.UI
Imports System.Web.UI.WebControls
Imports System.Web.UI.HtmlControls
Imports Cylaza.Mediware.CAS.Core
Imports Cylaza.Mediware.CAS.Domain

Public Class Laundry_DressDeliveryTailor
    Inherits System.Web.UI.Page

    Protected WithEvents ScriptManger1 As Global.System.Web.UI.ScriptManager
    Protected WithEvents UpdateProgess1 As Global.System.Web.UI.UpdateProgress
    Protected WithEvents txtTailor As Global.System.Web.UI.HtmlControls.HtmlInputText
    Protected WithEvents txtTailorActiveList As Global.System.Web.UI.HtmlControls.HtmlInputHidden
    Protected WithEvents txtTailorHideList As Global.System.Web.UI.HtmlControls.HtmlInputHidden
    Protected WithEvents txtDocNo As Global.System.Web.UI.HtmlControls.HtmlInputText
    Protected WithEvents txtFRMdate As Global.System.Web.UI.HtmlControls.HtmlInputText
    Protected WithEvents txtTOdate As Global.System.Web.UI.HtmlControls.HtmlInputText
    Protected WithEvents btnSearch As Global.System.Web.UI.WebControls.Button
    Protected WithEvents DataEntryRow_1 As Global.System.Web.UI.HtmlControls.HtmlTableRow
    Protected WithEvents hdnMode As Global.System.Web.UI.HtmlControls.HtmlInputHidden
    Protected WithEvents rptItemSelection As Global.System.Web.UI.WebControls.Repeater
    Protected WithEvents emty_data As Global.System.Web.UI.HtmlControls.HtmlGenericControl
    Protected WithEvents updPanel1 As Global.System.Web.UI.UpdatePanel
    Protected WithEvents divRepeater As Global.System.Web.UI.HtmlControls.HtmlGenericControl
    Protected WithEvents cmdSave As Global.System.Web.UI.WebControls.Button
    Protected WithEvents cmdCancel As Global.System.Web.UI.WebControls.Button
    Protected WithEvents cmdClose As Global.System.Web.UI.WebControls.Button
    Protected WithEvents divFooterTools As Global.System.Web.UI.HtmlControls.HtmlGenericControl
    Protected WithEvents LBLmsg As Global.System.Web.UI.WebControls.Label
    Protected WithEvents UpdatePanel1 As Global.System.Web.UI.UpdatePanel
    Protected WithEvents form1 As Global.System.Web.UI.HtmlControls.HtmlForm

    ''' <summary>
    ''' Used by Page_Load and clear; the other handlers declare a local GenFunction of the same
    ''' name, which hides this one inside them.
    ''' </summary>
    Dim _genFun As New GenFunction()
    Protected Sub Page_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load
        ' Runs on every request, postbacks included, before any data is loaded.
        _genFun.CheckSession()
        ' Only the first request binds data. On a postback the repeater rows come back from view
        ' state, which is what lets cmdSave_Click read them.
        If (Not Page.IsPostBack) Then
            Try
                fillRepeater()
            Catch ex As Exception
                ' A failed first load is only logged, so the page appears with an empty list and
                ' no message.
                _genFun.AddToLogFile("Method : " & System.Reflection.MethodBase.GetCurrentMethod().Name & " , Exception: " & ex.Message & " Exception Path : " & HttpContext.Current.Request.RawUrl, ex, "", "")
            End Try
        End If

    End Sub

    ''' <summary>
    ''' When forSearch is False, the other parameters are ignored and the unfiltered arguments are
    ''' passed instead. After binding, each row's quantity box is disabled when its balance is zero.
    ''' </summary>
    Public Sub fillRepeater(Optional forSearch As Boolean = False, Optional FRMdate As Date = Nothing, Optional TOdate As Date = Nothing, Optional TailorCode As String = "", Optional docno As Integer = 0)
        Try


            Dim bal As Integer = 0
            ' Only btnSearch_Click shows this message again, and only after a search that returns
            ' no rows.
            emty_data.Visible = False
            Dim _LaundryBLL As New LaundryBLL()
            Dim val As Integer
            If (Not forSearch) Then
                rptItemSelection.DataSource = _LaundryBLL.GetTailorDeliveryDressData(Nothing, Nothing, "", 0)
            Else
                rptItemSelection.DataSource = _LaundryBLL.GetTailorDeliveryDressData(FRMdate, TOdate, TailorCode, docno)
            End If

            rptItemSelection.DataBind()
            For val = 0 To rptItemSelection.Items.Count - 1
                ' CInt rounds the balance text, so 0.4 becomes 0 and that row's box is disabled.
                ' Text that is not a number throws, so that row and the rows after it stay
                ' enabled.
                bal = CInt(CType(rptItemSelection.Items(val).FindControl("hidBalanceQty"), TextBox).Text)
                If (bal = 0) Then
                    CType(rptItemSelection.Items(val).FindControl("txtIssued"), HtmlControl).Disabled = True

                End If
            Next
        Catch ex As Exception
            Dim _genFun As New GenFunction()
            _genFun.AddToLogFile("Method : " & System.Reflection.MethodBase.GetCurrentMethod().Name & " , Exception: " & ex.Message & " Exception Path : " & HttpContext.Current.Request.RawUrl, ex, "", "")
            ' A search reports the failure itself rather than saying that no data exists.
            If (forSearch) Then Throw

        End Try
    End Sub
    Public Sub fillgrid()

    End Sub

    Protected Sub btnSearch_Click(sender As Object, e As EventArgs) Handles btnSearch.Click
        Try
            ' An empty date box leaves its variable at the Date default, which is the same value
            ' Nothing gives on the unfiltered load.
            Dim FromDate, ToDate As DateTime
            Dim _genFun As New GenFunction()
            Dim docnum As Integer = 0
            Dim tailor As String = ""

            If (Not txtFRMdate.Value = "") Then
                ' The text must be day/month/four-digit year.
                If (Not _genFun.ConvertToDate(txtFRMdate.Value, FromDate, "dd/MM/yyyy")) Then
                    ' This exception goes to the catch below, which logs it and shows it. The grid
                    ' keeps its previous contents.
                    Throw New Exception("Invalid Transaction Date")
                End If
            End If

            If (Not txtTOdate.Value = "") Then
                If (Not _genFun.ConvertToDate(txtTOdate.Value, ToDate, "dd/MM/yyyy")) Then
                    Throw New Exception("Invalid Transaction Date")
                End If
            End If

            If (Not txtTailor.Value = "") Then
                tailor = txtTailor.Value

            End If
            ' Val reads only the leading number, so "12abc" gives 12 and "abc" gives 0, which
            ' means no document filter. CInt then rounds, so 3.7 becomes 4.
            If (Val(txtDocNo.Value) > 0) Then
                docnum = CInt(Val(txtDocNo.Value))

            End If
            fillRepeater(True, FromDate, ToDate, tailor, docnum)
            ' The filters are cleared, but the list stays bound to the empty result until the next
            ' search or clear.
            If (rptItemSelection.Items.Count <= 0) Then
                emty_data.Visible = True
                RunScript("ShowError('Warning','No Data exists.');")
                txtTailor.Value = ""
                txtFRMdate.Value = ""
                txtTOdate.Value = ""
                txtDocNo.Value = ""
            End If

        Catch ex As Exception
            ' The encoding stops quotes in the message from ending the JavaScript string early.
            RunScript("ShowError('Error','" & HttpUtility.JavaScriptStringEncode(ex.Message) & "');")
            Dim _genFun As New GenFunction()
            _genFun.AddToLogFile("Method : " & System.Reflection.MethodBase.GetCurrentMethod().Name & " , Exception: " & ex.Message & " Exception Path : " & HttpContext.Current.Request.RawUrl, ex, "", "")

        End Try
    End Sub


    ''' <summary>
    ''' With addScriptTag set, the script waits for jQuery's document-ready before it runs.
    ''' </summary>
    Private Sub RunScript(Script As String, Optional addScriptTag As Boolean = False)
        If (addScriptTag) Then
            Script = "$(document).ready(function() {   " & Script & "});"
        End If

        ' The key joins the current second with a random number, so several blocks registered in
        ' one postback normally get different keys. ScriptManager drops a block whose type and key
        ' repeat.
        ScriptManager.RegisterClientScriptBlock(Me, Me.GetType(), DateTime.Now.ToString("yyyyMMddHHmmss") & CStr(Rnd(1500)), Script, True)
    End Sub
    Protected Sub cmdClose_Click(sender As Object, e As EventArgs) Handles cmdClose.Click
        Try
            ' Closes a jQuery UI dialog on #CallingPageDiv in the parent window, so the page
            ' expects to be shown in a frame inside that dialog.
            RunScript("window.parent.$('#CallingPageDiv').dialog('close');")
        Catch ex As Exception
            Dim _genFun As New GenFunction()
            _genFun.AddToLogFile("Method : " & System.Reflection.MethodBase.GetCurrentMethod().Name & " , Exception: " & ex.Message & " Exception Path : " & HttpContext.Current.Request.RawUrl, ex, "", "")
        End Try
    End Sub
    Protected Sub cmdCancel_Click(sender As Object, e As EventArgs) Handles cmdCancel.Click
        clear()

    End Sub
    ''' <summary>
    ''' Resets all four filters and rebinds the unfiltered list, so the rows show fresh figures from
    ''' GetTailorDeliveryDressData.
    ''' </summary>
    Public Sub clear()
        txtTailor.Value = ""
        txtFRMdate.Value = ""
        txtTOdate.Value = ""
        txtDocNo.Value = ""
        fillRepeater()
        ' Attaches, through the body element, a blur handler that returns false for any input
        ' whose id contains txtIssued. clear runs after every successful save, so this is
        ' registered again each time.
        _genFun.RunScript(Me, "$('body').on('blur','input[id*=txtIssued]', function(){return false;})", True)

    End Sub


    ''' <summary>
    ''' The outer Try only adds the Finally, which queues the script that re-enables the button
    ''' whatever the inner block does.
    ''' </summary>
    Protected Sub cmdSave_Click(sender As Object, e As EventArgs) Handles cmdSave.Click
        Try

            Try
                Dim lstDelivery As New List(Of LLdressDeliveryTailorInformation)
                Dim deliveryDto As New LLdressDeliveryTailorDto
                Dim LaundryBLL As New LaundryBLL()
                Dim CurrentQty As Double
                Dim EarlierIssuedQty As Double
                Dim res As Boolean = False

                Dim lstHistory As New List(Of LLdressDeliveryTailorInformationHistory)

                ' Every row becomes a delivery record, including rows where nothing was typed, so
                ' their stored total is sent back unchanged.
                For rowcount = 0 To rptItemSelection.Items.Count - 1

                    Dim delivery As New LLdressDeliveryTailorInformation
                    ' CDbl throws on an empty or non-numeric serial, and that aborts the save of
                    ' all rows.
                    delivery.SerialNo = CDbl(CType(rptItemSelection.Items(rowcount).FindControl("hidSLno"), HtmlInputHidden).Value)
                    ' The reference is the row's 1-based position in the list now shown, not a
                    ' stored value.
                    delivery.ReferenceNo = rowcount + 1
                    ' Single quotes are doubled before the values are handed to LaundryBLL.
                    delivery.Tailor = CType(rptItemSelection.Items(rowcount).FindControl("hidTailorCode"), HtmlInputHidden).Value.Replace("'", "''")
                    delivery.Item = CType(rptItemSelection.Items(rowcount).FindControl("hidItemCode"), HtmlInputHidden).Value.Replace("'", "''")
                    EarlierIssuedQty = Val(CType(rptItemSelection.Items(rowcount).FindControl("hidIssuedQty"), HtmlInputHidden).Value.Replace("'", "''"))
                    ' Val turns an empty or non-numeric entry into 0, and "2x" into 2.
                    CurrentQty = Val(CType(rptItemSelection.Items(rowcount).FindControl("txtIssued"), HtmlInputText).Value.Replace("'", "''"))
                    ' The quantity is cumulative: the earlier total from hidIssuedQty plus the
                    ' amount typed now. For example, 3 already received and 2 entered gives 5. The
                    ' save adds the amount typed now to the total as it is stored.
                    delivery.IssuedQty = EarlierIssuedQty + CurrentQty
                    delivery.User = CStr(Session("UserCode"))
                    lstDelivery.Add(delivery)

                    ' A history record is written only for rows where a positive amount was typed
                    ' now.
                    If (CurrentQty > 0) Then
                        Dim history As New LLdressDeliveryTailorInformationHistory

                        history.ListingNo = CDbl(CType(rptItemSelection.Items(rowcount).FindControl("hidListSerial"), HtmlInputHidden).Value)
                        history.DocSerial = CDbl(CType(rptItemSelection.Items(rowcount).FindControl("hidSLno"), HtmlInputHidden).Value)
                        history.Tailor = CType(rptItemSelection.Items(rowcount).FindControl("hidTailorCode"), HtmlInputHidden).Value.Replace("'", "''")
                        history.Item = CType(rptItemSelection.Items(rowcount).FindControl("hidItemCode"), HtmlInputHidden).Value.Replace("'", "''")
                        history.RequestedQty = Val(CType(rptItemSelection.Items(rowcount).FindControl("hidQty"), HtmlInputHidden).Value.Replace("'", "''"))
                        ' The history keeps the parts apart. With 3 earlier and 2 now, the history
                        ' holds IssuedQty 3 and CurrentQty 2, while the delivery record carries 5.
                        history.IssuedQty = EarlierIssuedQty
                        ' This is the balance as bound before the current entry.
                        history.BalanceQty = Val(CType(rptItemSelection.Items(rowcount).FindControl("hidBalanceQty"), TextBox).Text.Replace("'", "''"))
                        history.CurrentQty = CurrentQty
                        history.User = CStr(Session("UserCode"))
                        lstHistory.Add(history)
                    End If

                Next
                deliveryDto.DressDeliveryList = lstDelivery
                deliveryDto.DressDeliveryHistory = lstHistory
                If (rptItemSelection.Items.Count > 0) Then
                    ' The browser runs scripts in the order they were registered. The Finally
                    ' always registers removeAttr after this one, so the button ends up enabled
                    ' once the response has been handled.
                    RunScript("$('#cmdSave').attr('disabled', 'disabled');")
                    res = LaundryBLL.SaveLLDressDeliveryTailor(deliveryDto)

                Else
                    ' An empty list reports "No Data to Save" and then also the failure warning
                    ' below, because res stays False.
                    res = False
                    RunScript("ShowError('Warning','No Data to Save.');")
                End If
                If (res) Then
                    RunScript("ShowError('Info','Data Saved Successfully ')")
                    ' Reloading after success puts the new totals into hidIssuedQty, so a later
                    ' save builds on them rather than on the old figures.
                    clear()


                Else
                    RunScript("ShowError('Warning','Sorry, Unable to save...Something went wrong ');")
                    RunScript("$('#cmdSave').removeAttr('disabled');")
                End If


            Catch ex As Exception
                ' Any exception is shown as an error as well as logged, and the filters and rows
                ' are left as they are.
                RunScript("ShowError('Error','" & HttpUtility.JavaScriptStringEncode(ex.Message) & "');")
                Dim _genFun As New GenFunction()
                _genFun.AddToLogFile("Method : " & System.Reflection.MethodBase.GetCurrentMethod().Name & " , Exception: " & ex.Message & " Exception Path : " & HttpContext.Current.Request.RawUrl, ex, "", "")

            End Try

        Finally
            RunScript("$('#cmdSave').removeAttr('disabled');")
        End Try
    End Sub

End Class
