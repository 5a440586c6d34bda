Imports System.Data
Imports System.Data.SqlClient
Imports System.Web.Profile
Imports System.Web
Imports System.Web.UI
Imports System.Web.UI.WebControls
Imports System.Web.UI.HtmlControls
Imports Pelravia.UserControls

Partial Public Class RetailBanking_x_TransactionOtherDetails
    Inherits System.Web.UI.Page
    Implements System.Web.SessionState.IRequiresSessionState

    ''' <summary>
    ''' On every request, postbacks included, the inward-clearing view is made active and its grid
    ''' is reloaded. Only failures outside the loader reach this catch, since the loader traps its
    ''' own errors and shows them in its label.
    ''' </summary>
    Private Sub RetailBanking_x_TransactionOtherDetails_Load(sender As Object, e As EventArgs) Handles Me.Load
        Try
            uxTransactionOtherDetailsMV.SetActiveView(uxAmountUnderInwardCleared)
            LoadUnderInwardClearingAmount()
        Catch ex As Exception
            MessageBox.Show(ex.Message)
        End Try
    End Sub

#Region "Private"


    Private Sub LoadUnderInwardClearingAmount()
        Dim ds As DataSet = Nothing
        Dim objHelpDeskClient As MelleLio.WsHelpDesk.Proxy.ClientClient = Nothing
        Try
            ' The grid and error label are cleared first, so a failed or empty lookup never leaves
            ' rows or messages from an earlier load on screen.
            uxAmountUnderInwardClearedGrid.DataSource = Nothing
            uxAmountUnderInwardClearedGrid.DataBind()
            uxAmountUnderInwardClearedErrorLabel.Visible = False
            uxAmountUnderInwardClearedErrorLabel.Text = String.Empty
            objHelpDeskClient = New MelleLio.WsHelpDesk.Proxy.ClientClient()
            ' Request("...") looks in the query string, then the form, cookies and server
            ' variables, so both identifiers may come from any of these.
            ds = objHelpDeskClient.GetInwordClearingAmount(Request("id"), Request("OrgelementId"), 1)
            objHelpDeskClient.Close()
            ' Only the first table is bound. No tables or zero rows shows the "Record Not Exists."
            ' message instead.
            If ds.Tables.Count > 0 AndAlso ds.Tables(0).Rows.Count > 0 Then
                Me.uxAmountUnderInwardClearedGrid.DataSource = ds.Tables(0)
                Me.uxAmountUnderInwardClearedGrid.DataBind()
            Else
                uxAmountUnderInwardClearedErrorLabel.Visible = True
                uxAmountUnderInwardClearedErrorLabel.Text = "Record Not Exists."
            End If
        Catch ex As Exception
            ' Abort rather than Close releases the WCF channel even when it is faulted, where
            ' Close could throw again.
            If objHelpDeskClient IsNot Nothing Then objHelpDeskClient.Abort()
            uxAmountUnderInwardClearedErrorLabel.Visible = True
            uxAmountUnderInwardClearedErrorLabel.Text = ex.Message
        End Try
    End Sub

#End Region
End Class
