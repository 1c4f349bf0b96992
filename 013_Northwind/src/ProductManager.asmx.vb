Imports System.Collections.SortedList
Imports System.Web
Imports System.Web.Services
Imports System.Web.Services.Protocols
Imports System.Data
Imports System.Data.SqlClient

Public Class ProductManager
    Inherits System.Web.Services.WebService

#Region " Component Designer Generated Code "

    'Required by the Web Services Designer
    Private components As System.ComponentModel.Container

    Public Sub New()
        MyBase.New()

        'This call is required by the Web Services Designer.
        InitializeComponent()

        'Add your own initialization code after the InitializeComponent() call

    End Sub

    'Required by the Web Services Designer
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        components = New System.ComponentModel.Container
    End Sub

    Protected Overloads Overrides Sub Dispose(ByVal disposing As Boolean)
        'CODEGEN: This procedure is required by the Web Services Designer
        'Do not modify it using the code editor.
    End Sub

#End Region

    Const DSN As String = _
        "server=(local)\NetSDK;database=northwind;integrated security=true;"

    ' Return an array of categories in the form of a string array  
    <WebMethod()> _
    Public Function GetCategories() As String()
        
        ' Open the database connection
        Dim conn As New SqlConnection(DSN)

        ' Create the data adapter
        Dim sqlString As String = "SELECT CategoryName FROM Categories"
        Dim cmd As New SqlDataAdapter(sqlString, conn)

        ' Create the output DataSet
        Dim ds As New DataSet
        ' Fill opens the closed connection itself and closes it again afterwards, so no Open call
        ' is needed here.
        cmd.Fill(ds, "Categories")
        ' The upper bound is Count - 1, so zero rows gives an empty array rather than an error.
        Dim arr(ds.Tables(0).Rows.Count - 1) As String

        ' Iterate through the rows and assign to the string array
        Dim i As Integer
        For i = 0 To ds.Tables(0).Rows.Count - 1
            ' Column 0 is CategoryName, the only column selected.
            arr(i) = ds.Tables(0).Rows(i).Item(0)
        Next

        Return arr

    End Function

    <WebMethod()> _
    Public Function GetProducts(ByVal categoryName As String) As DataSet

        ' Open up the database and selects Product info from CategoryName
        Dim conn As New SqlConnection(DSN)
        ' This is a prefix match on active products only. For example, "Con" returns products from
        ' both Condiments and Confections.
        Dim sqlString As String = _
            "SELECT ProductID, ProductName, UnitPrice," & _
            " QuantityPerUnit, Discontinued, CategoryName" & _
            " FROM Categories INNER JOIN Products" & _
            " ON Categories.CategoryID = Products.CategoryID" & _
            " WHERE (Discontinued=0) AND (CategoryName LIKE @categoryName + '%')"
        Dim mycommand As New SqlDataAdapter(sqlString, conn)
        ' Appending "" turns a missing argument into an empty prefix, which matches every
        ' category. A % or _ in the input acts as a LIKE wildcard.
        mycommand.SelectCommand.Parameters.Add(New SqlParameter("@categoryName", categoryName & ""))

        ' Put the selected information into a dataset and return it
        Dim ds As New DataSet
        mycommand.Fill(ds, "products")
        Return ds

    End Function

    <WebMethod()> _
    Public Function InsertCategory _
        (ByVal categoryName As String, ByVal description As String) As Boolean

        Dim conn As New SqlConnection(DSN)
        Dim sqlString As String = _
            "INSERT INTO Categories(CategoryName, Description)" & _
            " VALUES(@categoryName, @description)"
        Dim mycommand As New SqlCommand(sqlString, conn)
        mycommand.Parameters.Add(New SqlParameter("@categoryName", categoryName & ""))
        mycommand.Parameters.Add(New SqlParameter("@description", description & ""))

        ' Any failure, such as a connection error or a rejected row, is reported only as False,
        ' and the exception is discarded.
        Try
            conn.Open()
            mycommand.ExecuteNonQuery()
            Return True
        Catch
            Return False
        Finally
            conn.Close()
        End Try

    End Function

End Class
