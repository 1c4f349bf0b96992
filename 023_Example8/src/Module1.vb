' Runs a join of artists to their discs over OLE DB, loads the result into a DataSet table named
' "Disc", then prints every disc title twice, once by For Each and once by index, followed by each
' column's name and type and the row count. A failed open is only printed, and all reading is
' skipped.
Imports System.Data.OleDb

Module Module1
    Const sConnection As String = _
     "Provider=Microsoft.Jet.OLEDB.4.0;Data Source=" & _
     "C:\PribeRexBooks\59362\Day12\CD.mdb;Persist Security Info=False"

    Sub Main()
        Dim sCommand As String = "SELECT " & _
         "Artist.ArtistID, Artist.ArtistName, " & _
         "Disc.CDTitle " & _
         "FROM Artist INNER JOIN Disc ON " & _
         "Artist.ArtistID = Disc.ArtistID;"
        Dim objConnection As New OleDbConnection(sConnection)
        Dim objCommand As New OleDbDataAdapter(sCommand, objConnection)
        Dim ds As DataSet = New DataSet("CDs")

        Try
            objConnection.Open()
        Catch ex As Exception
            Console.WriteLine(ex.Message)
        End Try

        ' If Open failed, State is not Open, so nothing below runs, including the ReadLine pause.
        If objConnection.State = ConnectionState.Open Then
            Try
                ' The table is named "Disc" although it also holds artist columns, and every later
                ' lookup uses that name.
                objCommand.Fill(ds, "Disc")
                objConnection.Close()

                Dim objTable As DataTable = _
                 ds.Tables("Disc")
                '***************************
                '      Using For Each  
                '***************************
                Dim objRow As DataRow
                For Each objRow In objTable.Rows
                    Console.WriteLine(objRow.Item("CDTitle"))
                Next


                '******************************** 
                '      Using For i... Loop
                '********************************
                Dim i As Integer
                ' Rows are indexed from zero, hence Count - 1; with no rows the body never runs.
                For i = 0 To objTable.Rows.Count - 1
                    objRow = objTable.Rows.Item(i)
                    Console.WriteLine(objRow.Item("CDTitle"))
                Next

                ' Loop through column collection using
                ' a variation of the For Each construct
                Dim objCol As DataColumn
                ' Lists ArtistID, ArtistName and CDTitle, the columns of the SELECT.
                For Each objCol In objTable.Columns
                    Console.WriteLine( _
                    "Column Name: {0} Data Type: {1}", _
                    objCol.ColumnName, _
                     objCol.DataType.FullName)
                Next

                Console.WriteLine( _
                "{0} Rows", ds.Tables("Disc").Rows.Count)
            Catch ex As Exception
                Console.WriteLine(ex.Message)
            Finally
                ' Also closes the connection when Fill or printing throws.
                objConnection.Close()
            End Try
            Console.ReadLine()
        End If
    End Sub
End Module
