Imports System.Xml

Public Class Settings
	Private m_sFileName As String
	Private m_oItems As Hashtable

	Public Sub New()
		' The default file sits beside the program and is named after the app domain, so a program
		' run as Test.exe uses Test.exe.cfg in its folder.
		MyClass.New(AppDomain.CurrentDomain.BaseDirectory() & _
					 AppDomain.CurrentDomain.FriendlyName() & ".cfg")
	End Sub
	Public Sub New(ByVal fileName As String)
		MyBase.New()
		Me.FileName = fileName
	End Sub
	Property FileName() As String
		Get
			Return m_sFileName
		End Get
		Set(ByVal newFileName As String)
			m_sFileName = newFileName
			' Setting the name reloads at once and replaces Items, dropping any values not yet
			' saved.
			LoadDOM()
		End Set
	End Property
	Property Items() As Hashtable
		Get
			Return m_oItems
		End Get
		Set(ByVal Value As Hashtable)
			m_oItems = Value
		End Set
	End Property

	Public Sub LoadReader()
		' create new instance
		m_oItems = New Hashtable()

		' use XmlReader to read XML config file
		Dim oReader As XmlTextReader
		Dim sCurrent As String

		Try
			oReader = New XmlTextReader(FileName)

			' process XML file
			While oReader.Read()
				Select Case oReader.NodeType
					Case XmlNodeType.Element
						' create new item
						If oReader.Name <> "appSettings" Then
							' A repeated element name makes Add throw, which ends loading with
							' only the items read so far.
							m_oItems.Add(oReader.Name, Nothing)
							sCurrent = oReader.Name
						End If
					Case XmlNodeType.Text
						' save value
						m_oItems.Item(sCurrent) = oReader.Value
				End Select
			End While
		Catch ex As Exception
			' handle errors

		Finally
			oReader.Close()
			oReader = Nothing
		End Try
	End Sub

	Public Sub LoadDOM()
		' create new instance
		m_oItems = New Hashtable()

		' use XmlDocument to read XML config file
		Dim oDoc As New XmlDocument()

		Try
			' load XML file
			oDoc.Load(FileName)

			' iterate through child elements of appSettings
			Dim oElm As XmlNode = oDoc.DocumentElement().FirstChild()
			' A missing or unparsable file throws into the catch; children that are not elements
			' are skipped. Items then keeps whatever was read, possibly nothing.
			While Not IsNothing(oElm)
				' save items in hashtable
				If oElm.NodeType = XmlNodeType.Element Then
					m_oItems.Add(oElm.Name, oElm.InnerText)
				End If

				' move to next element
				oElm = oElm.NextSibling()
			End While
		Catch ex As Exception
			' handle errors

		Finally
			oDoc = Nothing
		End Try
	End Sub

	''' <summary>
	''' This overwrites the whole file, and each key must be a valid XML element name.
	''' </summary>
	Public Sub SaveWriter()
		' unidirectional access
		Dim oWriter As New XmlTextWriter(m_sFileName, Nothing)

		' format XML with indention
		oWriter.Formatting = Formatting.Indented

		' begin the document with appSettings element
		oWriter.WriteStartElement("appSettings")

		' iterate through hashtable
		Dim oEntry As DictionaryEntry
		' Hashtable order is undefined, so element order in the file can change between saves;
		' loading does not depend on it.
		For Each oEntry In m_oItems
			' write element as string
			oWriter.WriteElementString(oEntry.Key, oEntry.Value)
		Next oEntry

		' end the document with a closing element
		oWriter.WriteEndElement()

		' write XML text and close writer
		oWriter.Flush()
		oWriter.Close()
	End Sub

	Public Sub SaveDOM()
		' create new document object
		Dim oDoc As New XmlDocument()

		' create and insert root node
		Dim oRoot As XmlElement = oDoc.CreateElement("appSettings")
		oDoc.AppendChild(oRoot)

		' iterate items in hashtable
		Dim oEntry As DictionaryEntry
		For Each oEntry In m_oItems
			' create new child element
			Dim oElm As XmlElement = oDoc.CreateElement(oEntry.Key)
			oElm.InnerText = oEntry.Value

			' add child to root node
			oRoot.AppendChild(oElm)
		Next oEntry

		' save document to file
		oDoc.Save(m_sFileName)
	End Sub
End Class
