' Loads the Authors table into a DataSet through an OleDb adapter, edits one row found by its
' primary key, and saves the change with SQL generated by a command builder attached to that
' adapter. Main fills and updates only if the connection opened, and prints errors from either
' stage to the console. DisplayTable prints a DataTable as column names and types, then one line
' per row.
Imports System.Data
Imports System.Data.OleDb

Module Module1
    Const sConnection As String = "Provider=SQLOLEDB.1;Password=;Persist Security Info=True;User ID=sa;Initial Catalog=Pubs;Data Source=(local)"
    Sub Main()
        Dim sSelect As String = "SELECT * From Authors"
        Dim cn As OleDbConnection = New OleDbConnection(sConnection)
        Dim da As OleDbDataAdapter = New OleDbDataAdapter(sSelect, cn)
        Dim ds As DataSet = New DataSet("Pubs")
        ' The builder derives an UPDATE command from the adapter's SELECT, so da.Update works
        ' without an explicit UpdateCommand.
        Dim cb As OleDbCommandBuilder = New OleDbCommandBuilder(da)

        'Open the Single Pubs Connection
        Try
            cn.Open()
        Catch objException As Exception
            Console.WriteLine(objException.Message)
        End Try

        'Write Records 
        If cn.State = ConnectionState.Open Then

            Try
                ' AddWithKey loads the table's primary key into the schema, which rows.Find needs
                ' in order to search by key value.
                da.MissingSchemaAction = MissingSchemaAction.AddWithKey
                da.Fill(ds, "Authors")

                Dim dt As DataTable = ds.Tables("Authors")
                Dim dr As DataRow
                Dim rows As DataRowCollection = dt.Rows

                'Lets change data - Find one, and edit it.
                dr = rows.Find("427-17-2319")
                dr.BeginEdit()
                dr.Item("au_lname") = "Exciting"
                dr.EndEdit()

                'Now use the command builder to do save the changes back to the database
                da.Update(ds, "Authors")

            Catch objException As Exception
                Console.WriteLine(objException.Message)
            End Try

            Console.ReadLine()
        End If
        cn.Close()
    End Sub

    Sub DisplayTable(ByRef objTable As DataTable)
        Dim intRow, intCol As Int32
        Dim objRow As DataRow
        Dim objCol As DataColumn
        ' Counts are reduced by one because For bounds are inclusive; an empty table gives -1, so
        ' the loop body never runs.
        Dim intColCount As Int32 = objTable.Columns.Count - 1
        Dim intRowCount As Int32 = objTable.Rows.Count - 1

        For intCol = 0 To intColCount
            objCol = objTable.Columns(intCol)
            Console.Write("{0}:{1} ", _
                        objCol.ColumnName, objCol.DataType.Name)
        Next
        Console.WriteLine()

        For intRow = 0 To intRowCount
            objRow = objTable.Rows(intRow)
            For intCol = 0 To intColCount
                Console.Write("{0} ", objRow(intCol))
            Next intCol
            Console.WriteLine()
        Next intRow

    End Sub

End Module
