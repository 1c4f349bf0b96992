' Holds a first and last name, joins them for display, and compares people by last name and then
' first name. Construction and every DisplayName read append an entry through LoggingRoutine to a
' fixed path, passing the instance itself as the IDebugInfo source, so the four fixed-text
' properties fill each entry's header lines.
Option Explicit On 
Option Strict On


Public Class Person
    Implements System.IComparable, IDebugInfo

    Private m_sName As String

    Private m_sFirstName As String
    Private m_sLastName As String

    Public Sub New ()
        LoggingRoutine.LogMsgToFile("Started Up", "C:\test.txt", Me)
    End Sub

    Public ReadOnly Property DisplayName () As String
        Get
            ' Logs on every read before returning; unset names are Nothing, which String.Format
            ' renders as empty, so "Alex" and "Sample" give "Alex Sample".
            LoggingRoutine.LogMsgToFile(String.Format("DisplayName called, {0} {1} output", m_sFirstName, m_sLastName), "C:\test.txt", Me)
            Return String.Format("{0} {1}", m_sFirstName, m_sLastName)
        End Get
    End Property

    Public Property FirstName () As String
        Get
            Return m_sFirstName
        End Get
        Set(ByVal Value As String)
            m_sFirstName = Value
        End Set
    End Property

    Public Property LastName () As String
        Get
            Return m_sLastName
        End Get
        Set(ByVal Value As String)
            m_sLastName = Value
        End Set
    End Property

    Public Function CompareTo(ByVal obj As Object) As Integer Implements System.IComparable.CompareTo
        Dim ComparePerson As Person

        ' CType throws if obj is not a Person; a Nothing argument fails at the LastName read
        ' below.
        ComparePerson = CType(obj, Person)
        ' The result is taken from the other person's side: with this last name "Sample" and the
        ' other "Adams", "Adams" sorts lower, so -1.
        If ComparePerson.LastName < Me.LastName Then
            Return -1
        ElseIf ComparePerson.LastName > Me.LastName Then
            Return 1
        Else
            ' last names are equal, so next compare firstnames
            If ComparePerson.FirstName < Me.FirstName Then
                Return -1
            ElseIf ComparePerson.FirstName > Me.FirstName Then
                Return 1
            Else
                ' last and first names are the same 
                Return 0
            End If

        End If
    End Function

    Public ReadOnly Property Author() As String Implements IDebugInfo.Author
        Get
            Return "Alex Sample"
        End Get
    End Property

    Public ReadOnly Property ClassName() As String Implements IDebugInfo.ClassName
        Get
            Return "Person"
        End Get
    End Property

    ''' <summary>
    ''' Private, yet LoggingRoutine still reads it through the IDebugInfo interface.
    ''' </summary>
    Private ReadOnly Property Description() As String Implements IDebugInfo.Description
        Get
            Return "The Person is designed to represent a customer or employee"
        End Get
    End Property

    Public ReadOnly Property SourceFile() As String Implements IDebugInfo.SourceFile
        Get
            Return "\\buildhost.example\bigproject\Source\Person.vb"
        End Get
    End Property
End Class
