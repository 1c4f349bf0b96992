' Holds first and last names, joins them into a display name, resolves that name through the
' Outlook object model to an address string, and sorts people by last name then first name through
' IComparable.
Option Explicit On
Option Strict On

Public Class Person
    Implements IComparable

    Private m_sName As String
    Private m_sFirstName As String
    Private m_sLastName As String

    ''' <summary>
    ''' Returns the first and last names joined by a space
    ''' </summary>
    ReadOnly Property DisplayName() As String
        Get
            ' A name left unset formats as empty, so a LastName of "Doe" alone gives " Doe" with a
            ' leading space.
            Return String.Format("{0} {1}", m_sFirstName, m_sLastName)
        End Get
    End Property

    Property FirstName() As String
        Get
            Return m_sFirstName
        End Get
        Set(ByVal value As String)
            m_sFirstName = value
        End Set
    End Property

    Property LastName() As String
        Get
            Return m_sLastName
        End Get
        Set(ByVal value As String)
            m_sLastName = value
        End Set
    End Property

    Public Function LookUpInOutlook() As String

        Dim oApp As New Outlook.Application()
        ' A final Logon argument of False reuses an open Outlook session instead of starting a new
        ' one.
        oApp.Session.Logon(, , , False)

        Dim Recip As Outlook.Recipient
        Recip = oApp.Session.CreateRecipient(Me.DisplayName)

        ' Any exception while reading the resolved recipient's address entry returns an empty
        ' string instead of propagating.
        Try
            Return String.Format("{0}:{1}", Recip.AddressEntry.Type, Recip.AddressEntry.Address)
        Catch ex As Exception
            Return ""
        End Try

    End Function

    ''' <summary>
    ''' Compare the LastName and then the FirstName of the two Person objects.  If both match, return zero.
    ''' </summary>
    Function CompareTo(ByVal obj As Object) As Integer Implements IComparable.CompareTo
        ' obj must be a Person, and string order follows the project's Option Compare setting.
        Dim otherPerson As Person = CType(obj, Person)

        If otherPerson.LastName > Me.LastName Then
            Return -1
        ElseIf otherPerson.LastName < Me.LastName Then
            Return 1
        Else
            If otherPerson.FirstName > Me.FirstName Then
                Return -1
            ElseIf otherPerson.FirstName < Me.FirstName Then
                Return 1
            Else
                Return 0
            End If
        End If

    End Function

End Class
