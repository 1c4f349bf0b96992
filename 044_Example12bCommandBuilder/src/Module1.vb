Imports System.Data
Imports System.Data.OleDb

Module Module1
    'This Example shows the basic concepts of
    'working with a CommandBuilder object.
    Const sConnection As String = "Provider=Microsoft.Jet.OLEDB.4.0;" & _
                                  "Data Source=C:\CyvoTro\59362\Day12\CD.mdb;" & _
                                  "Persist Security Info=False"
    Sub Main()
        'Create our Data Connection
        Dim cnCD As New OleDbConnection(sConnection)

        'Define the SQLStatement we will want to Execute against our Database.
        Dim sSQL As String = "SELECT ArtistID, ArtistName From Artist"

        'create a DataAdapter object 
        Dim adArtists As New OleDbDataAdapter(sSQL, cnCD)

        'Define a CommandBuidler object
        Dim cbArtist As New OleDbCommandBuilder(adArtists)

        '*** Currently no SQL_DML Statements are associated
        '*** to our OLEDBDataAdapter object.

        'Create a DataSet object
        Dim DsArtists As New DataSet("Artists")

        Try
            cnCD.Open()
        Catch err As Exception
            Console.WriteLine(err.Message)
        End Try

        ' A failed Open is only reported above, so this check skips the demo.
        If cnCD.State = ConnectionState.Open Then

            Try
                ' AddWithKey loads ArtistID as the table's primary key. Without it, Rows.Find
                ' below has no key to search and throws.
                adArtists.MissingSchemaAction = MissingSchemaAction.AddWithKey
                adArtists.Fill(DsArtists, "Artist")
                ' Fill leaves an already open connection open, so it is closed here and the edit
                ' happens offline.
                cnCD.Close()

                'Temporary DataTable Variable.
                Dim objTable As DataTable = DsArtists.Tables("Artist")
                Dim objRows As DataRowCollection = objTable.Rows
                DisplayTable(objTable)

                Console.Write("About to Edit, press return to start!")
                Console.ReadLine()

                ' Find returns Nothing when no row has ArtistID 7, so the next line throws and the
                ' Catch below prints the message.
                Dim drChange As DataRow = objRows.Find(7)
                drChange("ArtistName") = "Morgan Ellery"

                Console.Write("After Edit, press return to view results")
                Console.ReadLine()

                'Check to see that our change was made locally.
                DisplayTable(objTable)

                'Open Our Connection to the Database again.
                cnCD.Open()

                'Update the database with our changes 
                adArtists.Update(DsArtists, "Artist")

            Catch err As Exception
                Console.WriteLine(err.Message)
            Finally
                cnCD.Close()
            End Try

            Console.Write("Press Return to End.")
            Console.ReadLine()
        End If

    End Sub


    ''' <summary>
    ''' Prints each column as name:type, then each row tagged with its change state.
    ''' </summary>
    Public Sub DisplayTable(ByRef objTable As DataTable)
        Dim lngCols As Integer
        Dim lngRows As Integer

        For lngCols = 0 To objTable.Columns.Count - 1
            Dim objColumn As System.Data.DataColumn
            objColumn = objTable.Columns(lngCols)
            Console.Write("{0}:{1} ", objColumn.ColumnName, objColumn.DataType.Name)
        Next
        Console.WriteLine()

        For lngRows = 0 To objTable.Rows.Count - 1

            Dim objRow As DataRow
            objRow = objTable.Rows(lngRows)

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

            For lngCols = 0 To objTable.Columns.Count - 1
                If objRow.RowState <> DataRowState.Deleted Then
                    Console.Write("{0} ", objRow.Item(lngCols))
                Else
                    ' A deleted row has no current version, and reading it throws, so only its
                    ' original values can be shown.
                    Console.Write("{0} ", objRow.Item(lngCols, DataRowVersion.Original))
                End If
            Next
            Console.WriteLine()
        Next
    End Sub
End Module
