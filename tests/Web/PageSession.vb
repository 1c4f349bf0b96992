Imports System.Collections.Specialized
Imports System.Net
Imports System.Text
Imports System.Text.RegularExpressions

''' <summary>A page of a running site as a browser without script sees it: GET once, then each
''' POST sends the form's hidden fields (__VIEWSTATE and the rest) of the last answer back.</summary>
Public Class PageSession
    Private ReadOnly url As String
    Public Html As String

    Public Sub New(ByVal url As String)
        Me.url = url
        Using client As New WebClient()
            Html = client.DownloadString(url)
        End Using
    End Sub

    ''' <summary>Posts the given fields ("name=value", the button among them) with the hidden ones.</summary>
    Public Function Post(ByVal ParamArray fields() As String) As String
        Dim form As New NameValueCollection()
        For Each hidden As Match In Regex.Matches(Html, "<input type=""hidden"" name=""(\w+)"" id=""\w+"" value=""([^""]*)""")
            form(hidden.Groups(1).Value) = WebUtility.HtmlDecode(hidden.Groups(2).Value)
        Next
        For Each field In fields
            Dim pair = field.Split({"="c}, 2)
            form(pair(0)) = pair(1)
        Next
        Using client As New WebClient()
            Html = Encoding.UTF8.GetString(client.UploadValues(url, form))
        End Using
        Return Html
    End Function

    ''' <summary>The markup inside the span of that id, which a Label or a validator renders.</summary>
    Public Function Span(ByVal id As String) As String
        Return Regex.Match(Html, "<span id=""" & id & """[^>]*>(.*?)</span>").Groups(1).Value
    End Function

    ''' <summary>The value a text box of that id shows.</summary>
    Public Function Value(ByVal id As String) As String
        Return WebUtility.HtmlDecode(Regex.Match(Html, "<input type=""text""(?: value=""([^""]*)"")? name=""" & id & """").Groups(1).Value)
    End Function
End Class
