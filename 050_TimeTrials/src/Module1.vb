' Loads every row of the Northwind Order Details table into a DataSet through an OLE DB data
' adapter, then times a loop that prints the first column of each row. The fill runs only if the
' connection opened. The elapsed time is reported in DateTime ticks, which are 100-nanosecond
' units.
Imports System
Imports System.Data
Imports System.Data.OleDb
Imports Microsoft.VisualBasic
Module Module1
    Private Const sConnection as String="Provider=SQLOLEDB.1;Password=;Persist Security Info=True;User ID=sa;Initial Catalog=Northwind;Data Source=(local)"
	Sub Main()
      Dim SQL As String = "SELECT * FROM [Order Details];"

      ' Create Connection object.
      Dim Connection As New OleDbConnection(sConnection)

      Dim Command As New OleDbDataAdapter(SQL, Connection)

      Dim Authors As New DataSet("CDs")
      ' An open failure is only printed, and the state check below then skips all the work.
      Try
        Connection.Open()
      Catch Ex As Exception
        Console.WriteLine(Ex.Message)
      End Try

      If Connection.State = ConnectionState.Open Then
        Try
		Command.Fill(Authors, "OrderDetails")
          ' Fill has already copied the rows into the DataSet, so the loop reads them with the
          ' connection closed.
          Connection.Close()
        Dim table as DataTable = Authors.Tables("OrderDetails")
        ' Timing starts after the fill, so only the printing loop is measured; for example,
        ' 5,000,000 ticks is half a second.
        Dim start as Long = DateTime.Now.Ticks
		Dim r as Integer
		Dim Row as DataRow 
        for r = 0 to table.Rows.Count - 1
		Row = table.Rows(r)
		  console.writeline(Row(0))
		Next
		Dim elapsedTime as Long = DateTime.Now.Ticks - start
		console.writeline(("End Time: {0} "), elapsedTime)
        console.readline()
		Catch Ex As Exception
        Console.WriteLine(Ex.Message)
		Finally
          ' Closing again here does no harm if the connection is already closed, and it still runs
          ' when Fill throws.
          Connection.Close()
		End Try
		console.readline()
        End If
  End Sub 'Main
End Module
