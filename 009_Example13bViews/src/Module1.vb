' Loads artists from an Access database, prints them in table order, then prints them again
' through a DataView sorted by name and limited to IDs below 8.
Option Strict

Imports System.Data.OleDb

Module Module1
    Const sConnection As String = "Provider=Microsoft.Jet.OLEDB.4.0;Data Source=C:\SampleBooks\59362\Day12\CD.mdb;Persist Security Info=False"

    Sub Main()
        Dim sSQL As String = "SELECT ArtistID, ArtistName From Artist"
        Dim conn As New OleDbConnection(sConnection)
        Dim da As New OleDbDataAdapter(sSQL, conn)
        Dim dr As DataRow
        Dim drv As DataRowView
        Dim ds As New DataSet("CD")
        Dim dv As DataView

        ' AddWithKey brings the table's primary key into the DataSet along with its columns.
        da.MissingSchemaAction = MissingSchemaAction.AddWithKey
        da.Fill(ds, "Artist")
        Console.WriteLine("Through Table")
        For Each dr In ds.Tables("Artist").Rows
            Console.WriteLine("{0} {1}", dr("ArtistID"), dr("ArtistName"))
        Next

        dv = New DataView(ds.Tables("Artist"))
        dv.Sort = "ArtistName"
        ' The sort and filter change only what the view shows; the table's Rows keep their fill
        ' order.
        dv.RowFilter = "ArtistID < 8"
        Console.WriteLine("Through DataView")
        For Each drv In dv
            Console.WriteLine("{0} {1}", drv("ArtistID"), drv("ArtistName"))
        Next

        Console.ReadLine()
    End Sub

End Module
