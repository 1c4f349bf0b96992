Option Explicit On 
Option Strict On


Module Module1

    'The Connection String is assigned to a constant for use later on.
    Const sConnection As String = "Provider=Microsoft.Jet.OLEDB.4.0;Data Source=C:\CyvoTro\59362\Day12\CD.mdb;Persist Security Info=False" 

    Public Sub Main()
        'Variables required to display the details.
        Dim sSQL As String = "SELECT Artist.ArtistID, Artist.ArtistName, Disc.CDTitle FROM Artist INNER JOIN Disc ON Artist.ArtistID = Disc.ArtistID;"

        'Declare database connection and data adapter/connection objects.  See Example 6 for more
        'information on these required objects.
        Dim oConnection As New System.Data.OleDb.OleDbConnection(sConnection) 
        Dim oDataAdapter As New System.Data.OleDb.OleDbDataAdapter(sSQL, oConnection)

        'Declare a dataset for use in the code example.
        Dim oDataSet As New System.Data.DataSet("CDs") 

        'Create the connection sequence for use in the example.
        Try
            ' A failure here is only printed. The state check below then skips the fill.
            oConnection.Open()

        Catch e As Exception
            System.Console.WriteLine(e.Message)

        End Try

        'Put the main section of the code in here and check that the connection is open.  Fill the 
        'dataset provided that is open.
        If oConnection.State = System.Data.ConnectionState.Open Then
            'Enter error handler code where necessary in case of errors.
            Try
                ' Fill stores the joined rows in a table named "Disc", so the lookup below must
                ' use the same name. Since the connection is already open, Fill leaves it open.
                oDataAdapter.Fill(oDataSet, "Disc") 
                ' The rows stay in the dataset after the connection closes.
                oConnection.Close()
                ' There is one row per artist-disc pair. Artists with no discs are dropped by the
                ' inner join.
                System.Console.WriteLine("{0} Rows", oDataSet.Tables("Disc").Rows.Count) 

            Catch e As Exception
                System.Console.WriteLine(e.Message)

            Finally
                oConnection.Close()
            End Try

            'Wait for the user before the program ends.
            System.Console.ReadLine()

        End If

    End Sub

End Module
