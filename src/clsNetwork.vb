Imports System.Net

Public Class clsNetwork

    Public Shared Function GetIPAddresses(ByVal strServerName As String) As DataSet
        Dim dt As New DataTable
        Dim dc As DataColumn
        Dim dr As DataRow
        Dim ds As DataSet
        Dim strIPRange As String
        Dim arrIPRange() As String
        Dim i, j As Integer

        dc = New DataColumn
        dc.DataType = Type.GetType("System.String")
        dc.ColumnName = "IP Address"
        dt.Columns.Add(dc)

        strIPRange = Dns.GetHostAddresses(strServerName)(0).ToString
        arrIPRange = Split(strIPRange, ".")


        ' Test to ping the first address exist and continue to ping other address.
        If My.Computer.Network.Ping(strIPRange, 200) Then
            For j = 1 To 255
                strIPRange = arrIPRange(0) & "." & arrIPRange(1) & "." & arrIPRange(2) & "." & j
                If My.Computer.Network.Ping(strIPRange, 500) Then
                    dr = dt.NewRow
                    dr("IP Address") = strIPRange
                    dt.Rows.Add(dr)
                End If
            Next
            ds = New DataSet
            ds.Tables.Add(dt)
        Else
            ds = Nothing
        End If
        Return ds

    End Function

End Class
