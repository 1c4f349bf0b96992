' Loads the Disc table through OLE DB into a disconnected DataSet, prints it, marks every row
' whose ArtistID is 3 as deleted in memory, then prints it again so the row states show the
' change. DisplayTable is called on both sides of the deletion loop. The adapter's Update is never
' called, so the database itself keeps all rows.
Imports System.Data.OleDb


Module Module1

    Private Const sConnection As String = _
        "Provider=Microsoft.Jet.OLEDB.4.0;" & _
        "Data Source=C:\PribeRexBooks\59362\Day12\CD.mdb;" & _
        "Persist Security Info=False"

    Sub Main()

        Dim strSelect As String = "SELECT ArtistID, DiscID, CDTitle From Disc"

        Dim objConnection As New OleDbConnection(sConnection)
        Dim objAdapter As New OleDbDataAdapter(strSelect, objConnection)
        Dim objDS As New DataSet("CDs")
        Try
            ' If opening fails, the message is printed and the State check below skips all the
            ' work.
            objConnection.Open()
        Catch e As Exception
            Console.WriteLine(e.Message)
        End Try
        ' Check to see if we have connected via state
        If objConnection.State = ConnectionState.Open Then
            Try
                ' Associate Data table and dataset - Create copy of Disc Table
                objAdapter.Fill(objDS, "Disc")
                objConnection.Close()
                Dim objTable As DataTable = objDS.Tables("Disc")
                Dim objRows As DataRowCollection = objTable.Rows
                DisplayTable(objTable)
                Console.Write("About to Delete, press return to start!")
                Console.ReadLine()
                Dim objRow As DataRow
                ' Process Delete
                For Each objRow In objRows
                    ' A null ArtistID would make CInt throw, landing in the Catch below.
                    If CInt(objRow("ArtistID")) = 3 Then ' Only delete the CDs of artist 3
                        objRow.Delete()
                    End If
                Next
                Console.Write("After Deletion, press return to view results")
                Console.ReadLine()
                ' see what modificatoin has done to table
                DisplayTable(objTable)
            Catch ex As Exception
                Console.WriteLine(ex.Message)
            Finally
                objConnection.Close()
            End Try
            Console.ReadLine()
        End If
    End Sub
    Public Sub DisplayTable(ByRef objTable As DataTable)
        Dim iCounter As Integer
        Dim iInner As Integer
        Dim objColumn As DataColumn
        Dim objRow As DataRow
        For iInner = 0 To objTable.Columns.Count - 1
            objColumn = objTable.Columns(iInner)
            Console.Write("{0}:{1} ", objColumn.ColumnName, objColumn.DataType.Name)
        Next
        Console.WriteLine()

        'DisplayHistory Modifications
        For iCounter = 0 To objTable.Rows.Count - 1
            objRow = objTable.Rows(iCounter)
            Select Case objRow.RowState
                Case DataRowState.Deleted
                    Console.Write("[Deleted]   ")
                Case DataRowState.Modified
                    Console.Write("[Modified]  ")
                Case DataRowState.Added
                    Console.Write("[New]       ")
                Case DataRowState.Unchanged
                    Console.Write("[Unchanged] ")
            End Select
            For iInner = 0 To objTable.Columns.Count - 1
                If Not (objRow.RowState = DataRowState.Deleted) Then
                    Console.Write("{0} ", objRow(iInner))
                Else ' Can't do row(iInner) in deleted state so need to select original data's value
                    ' Original holds the values loaded by Fill, which a deleted row still keeps.
                    Console.Write("{0} ", objRow(iInner, DataRowVersion.Original))
                End If
            Next
            Console.WriteLine()
        Next
    End Sub
End Module
