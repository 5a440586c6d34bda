Imports System.Net
Imports Xunit

' Asks the site that start.sh serves (SITE_URL, by default http://127.0.0.1:8080/) for the page, as a browser does.
Public Class PageTests

    Private Shared Function GetPage(query As String) As String
        ' SITE_URL needs a trailing slash, because the page name is appended directly.
        Dim site As String = If(Environment.GetEnvironmentVariable("SITE_URL"), "http://127.0.0.1:8080/")
        Return New WebClient().DownloadString(site & "x_TransactionOtherDetails.aspx?" & query)
    End Function

    <Fact>
    Public Sub ListsTheInwardClearingRecordsOfTheAccountAndOrgElement()
        Dim html As String = GetPage("id=1001&OrgelementId=1")
        ' Expects a whole row in column order, with dates as dd-MMM-yyyy and the amount with two
        ' decimals.
        Assert.Contains("<td>004512</td><td>01-Dec-2026</td><td>Cheque</td><td>25000.00</td><td>02-Dec-2026</td>", html)
        Assert.Contains("<td>004513</td>", html)
        Assert.DoesNotContain("118230", html)
        Assert.DoesNotContain("Record Not Exists.", html)
    End Sub

    <Fact>
    Public Sub SaysRecordNotExistsWhenThereAreNone()
        ' The text must be followed by a closing span tag, so it is checked as the content of a
        ' span element.
        Assert.Contains("Record Not Exists.</span>", GetPage("id=1002&OrgelementId=2"))
    End Sub

    <Fact>
    Public Sub ShowsWhyTheHelpDeskCallFailed()
        Dim html As String = GetPage("id=abc&OrgelementId=1")
        ' A non-numeric id must put the Long conversion error text into the page and render no
        ' table cells.
        Assert.Contains("Conversion from string ""abc"" to type 'Long' is not valid.</span>", html)
        Assert.DoesNotContain("<td>", html)
    End Sub

End Class
