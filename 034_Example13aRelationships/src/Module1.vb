Imports System.Data.OleDb

Module Module1
  Const sConnection As String = _
      "Provider=Microsoft.Jet.OLEDB.4.0;Data Source=" & _
      "C:\SampleData\59362\Day12\CD.mdb;Persist Security Info=False"

  Sub Main()
    ' Get Data Set Structure 
    Dim sSQL As String
    Dim sSQL2 As String    'SQL commands

    sSQL = "SELECT ArtistID, ArtistName From Artist"
    sSQL2 = "SELECT ArtistID, CDTitle From Disc"

    Dim daData As OleDbDataAdapter
    Dim daData2 As OleDbDataAdapter 'Data Adapters
    Dim dsData As DataSet  'Data Set
    Dim drCDs As DataRow   'Row object
    Dim drCD As DataRow    'Row object
    Dim drChildRows() As DataRow

    Dim dbConn As OleDbConnection
    ' Create DB connection
    dbConn = New OleDbConnection(sConnection)

    ' Create Data Adapters
    daData = New OleDbDataAdapter(sSQL, dbConn)
    daData2 = New OleDbDataAdapter(sSQL2, dbConn)

    ' Create Data Set
    dsData = New DataSet("CD")
    ' Update schema
    daData.MissingSchemaAction = MissingSchemaAction.AddWithKey
    ' AddWithKey also loads primary keys. The relation below adds constraints, so a Disc ArtistID
    ' with no matching Artist makes Relations.Add throw.
    daData2.MissingSchemaAction = MissingSchemaAction.AddWithKey
    ' Load Data
    daData.Fill(dsData, "Artist")
    ' Fill creates the named tables and opens and closes the connection itself, so both fills must
    ' run before the relation.
    daData2.Fill(dsData, "Disc")
    ' Create a relationship
    dsData.Relations.Add("DiscArtist", _
                       dsData.Tables("Artist").Columns("ArtistID"), _
                       dsData.Tables("Disc").Columns("ArtistID"))
    ' Traverse the relationship for each artist and display the name
    ' of the CDs
    For Each drCDs In dsData.Tables("Artist").Rows
        ' Print the artist name
        Console.WriteLine("{0} {1}", drCDs.Item("ArtistID"), drCDs.Item("ArtistName"))
        ' Get the related CDs
        drChildRows = drCDs.GetChildRows("DiscArtist")
        ' Show them
        For Each drCD In drChildRows
            ' An artist with no discs prints only its name line.
            Console.WriteLine("    {0}", drCD.Item("CDTitle"))
        Next drCD
    Next drCDs
    ' Waits for Enter, not any key.
    Console.ReadLine()
  End Sub

End Module
