' Reads artist IDs, artist names and disc titles from a joined query into an in-memory DataSet
' table, adds two rows locally and prints the table to the console. Main opens the connection, has
' the adapter fill the table, closes the connection, and then passes the table to DisplayTable.
' The added rows stay only in the DataSet, because no update is ever sent back.
Imports System.Data.OleDb

Module Module1

    Const sConnection = "Provider=Microsoft.Jet.OLEDB.4.0;Data Source=C:\PribeRexBooks\59362\Day12\CD.mdb;" & _
           "Persist Security Info=False"

    Sub Main()
        Dim cn As OleDbConnection
        Dim da As OleDbDataAdapter
        Dim ds As DataSet

        Dim sSQL As String
        Dim objNewRow As DataRow
        Dim objTable As DataTable
        Dim objRows As DataRowCollection

        sSQL = "SELECT Artist.ArtistID, Artist.ArtistName, Disc.CDTitle FROM Artist INNER JOIN Disc ON Artist.ArtistID = Disc.ArtistID;"

        ' Opening a database connection
        cn = New OleDbConnection(sConnection)
        da = New OleDbDataAdapter(sSQL, cn)
        ds = New DataSet("CDs")

        ' error handling
        Dim e As Exception

        Try
            cn.Open()

        Catch e
            Console.WriteLine(e.Message)
        End Try

        ' Using a dataset
        If cn.State = ConnectionState.Open Then
            ' This runs only if Open succeeded. A failed Open is reported above and skips
            ' everything here.
            Try
                ' Load data from database tables into the disc table in the
                ' dataset
                da.Fill(ds, "Disc")
                ' Fill has already copied the rows, so the connection can close before the table
                ' is edited.
                cn.Close()

                ' Adding rows to a table in the dataset
                objTable = ds.Tables("Disc")
                objRows = objTable.Rows

                ' An object array is mapped to columns by position, so its order must match the
                ' SELECT list: ID, name, title.
                objNewRow = objRows.Add(New Object() {10, "Sting", "Dream of Blue Turtles"})
                ' NewRow gives a detached row with the table's columns; it joins the table only at
                ' the Add below.
                objNewRow = objTable.NewRow()
                objNewRow.Item("ArtistID") = 3
                objNewRow.Item("ArtistName") = "George Orwell"
                objNewRow.Item("CDTitle") = "Party like it's 1984"
                objRows.Add(objNewRow)

                ' Display all in the disc table
                DisplayTable(objTable)

            Catch e
                Console.WriteLine(e.Message)
                cn.Close()
            End Try

            ' This waits for Enter so the output stays visible.
            Console.ReadLine()
        End If
    End Sub

    ''' <summary>
    ''' This prints one header line of ColumnName:TypeName pairs, then each row's values in column
    ''' order, one row per line. An empty table prints only the header.
    ''' </summary>
    Public Sub DisplayTable(ByRef objTable As DataTable)
        Dim iRow As Integer
        Dim iColumn As Integer
        Dim objRow As DataRow
        Dim objColumn As DataColumn

        ' Retrieve the column names
        For iColumn = 0 To objTable.Columns.Count - 1
            objColumn = objTable.Columns(iColumn)
            Console.Write("{0}:{1} ", objColumn.ColumnName, objColumn.DataType.Name)
        Next
        Console.WriteLine()

        ' Retrieve the columns values for each row
        For iRow = 0 To objTable.Rows.Count - 1
            objRow = objTable.Rows(iRow)
            For iColumn = 0 To objTable.Columns.Count - 1
                Console.Write("{0} ", objRow(iColumn))
            Next
            Console.WriteLine()
        Next

    End Sub

End Module
