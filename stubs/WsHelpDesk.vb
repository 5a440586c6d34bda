' Stand-in for the WsHelpDesk web service's client, whose server can't be had here:
' it reads the inward clearing instruments from InwardClearing.txt (copied to bin/),
' one a line: account,org element,instrument number,instrument date,instrument name,amount,entry date.
Imports System.Globalization
Imports System.IO
Imports System.Web

Namespace MelleLio.WsHelpDesk.Proxy

    Public Class ClientClient

        Public Function GetInwordClearingAmount(accountId As Long, orgElementId As Long, type As Integer) As DataSet
            Dim table As New DataTable()
            table.Columns.Add("Instrument Number")
            table.Columns.Add("Instrument Date", GetType(Date))
            table.Columns.Add("Instrument Name")
            table.Columns.Add("Amount", GetType(Decimal))
            table.Columns.Add("Entry Date", GetType(Date))
            For Each line As String In File.ReadAllLines(Path.Combine(HttpRuntime.BinDirectory, "InwardClearing.txt"))
                Dim f As String() = line.Split(","c)
                If Long.Parse(f(0)) = accountId AndAlso Long.Parse(f(1)) = orgElementId Then
                    table.Rows.Add(f(2), Date.ParseExact(f(3), "yyyy-MM-dd", CultureInfo.InvariantCulture), f(4),
                                   Decimal.Parse(f(5), CultureInfo.InvariantCulture), Date.ParseExact(f(6), "yyyy-MM-dd", CultureInfo.InvariantCulture))
                End If
            Next
            Dim ds As New DataSet()
            ds.Tables.Add(table)
            Return ds
        End Function

        ' The stand-in opens no channel to the service, so closing or aborting it has nothing to release.
        Public Sub Close()
        End Sub

        Public Sub Abort()
        End Sub

    End Class

End Namespace
