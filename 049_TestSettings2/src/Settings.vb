' Keeps flat key/value settings in a Hashtable and persists them as an XML file whose appSettings
' root holds one child element per key, with the element's text as the value. Setting FileName,
' which both constructors do, reloads the file at once through the DOM path and replaces Items.
' Two loaders (a streaming reader and an XmlDocument) and two savers (XmlTextWriter and
' XmlDocument) use the same layout, so a file written by either saver can be read by either
' loader. Load errors are swallowed, leaving whatever items were gathered before the failure.
Imports System.Xml

Public Class Settings
  Private m_sFileName As String
  Private m_oItems As Hashtable


  Public Sub New()
    'Default
    FileName = AppDomain.CurrentDomain.BaseDirectory & _
      AppDomain.CurrentDomain.FriendlyName & ".cfg"
  End Sub

  Public Sub New(ByVal fileName As String)
    Me.FileName = fileName
  End Sub

  Public Property FileName() As String
    Get
      Return m_sFileName
    End Get
    Set(ByVal Value As String)
      m_sFileName = Value
      ' Reloading here keeps Items in step with the current file, or empty when the file can't be
      ' read.
      LoadDOM()
    End Set
  End Property

  Public Property Items() As Hashtable
    Get
      Return m_oItems
    End Get
    Set(ByVal Value As Hashtable)
      m_oItems = Value
    End Set
  End Property

  Public Sub LoadReader()
    m_oItems = New Hashtable()

    Dim oReader As XmlTextReader
    Dim sKey As String

    Try
      oReader = New XmlTextReader(FileName)
      oReader.XmlResolver = Nothing
      While oReader.Read()
        If oReader.NodeType = XmlNodeType.Element Then
          ' Every element except the root becomes a key, and sKey remembers the latest one so the
          ' text node that follows sets its value; an element without text keeps Nothing.
          If oReader.Name <> "appSettings" Then
            ' A repeated element name makes Add throw, which ends the read with the keys gathered
            ' so far.
            m_oItems.Add(oReader.Name, Nothing)
            sKey = oReader.Name
          End If
        ElseIf oReader.NodeType = XmlNodeType.Text Then
          m_oItems(sKey) = oReader.Value
        End If
      End While

    Catch oEx As Exception
    Finally
      oReader.Close()
      oReader = Nothing
    End Try
  End Sub

  Public Sub LoadDOM()
    m_oItems = New Hashtable()

    Dim oSubtree As XmlDocument = New XmlDocument()
    oSubtree.XmlResolver = Nothing

    Try
      oSubtree.Load(FileName)

      ' Only direct children of the root are read, and InnerText joins any nested text into one
      ' value.
      Dim oElement As XmlNode = oSubtree.DocumentElement.FirstChild
      While Not IsNothing(oElement)
        If oElement.NodeType = XmlNodeType.Element Then
          m_oItems.Add(oElement.Name, oElement.InnerText)
        End If
        oElement = oElement.NextSibling
      End While
    Catch oEx As Exception
    Finally
      oSubtree = Nothing
    End Try
  End Sub

  Public Sub SaveWriter()
    Dim oWriter As XmlTextWriter = _
      New XmlTextWriter(m_sFileName, Nothing)
    oWriter.Formatting = Formatting.Indented
    oWriter.WriteStartElement("appSettings")
    For Each oSettings As DictionaryEntry In m_oItems
      ' CStr turns stored values such as Integer sizes into text, and no XML declaration is
      ' written because the document is never started.
      oWriter.WriteElementString(CStr(oSettings.Key), CStr(oSettings.Value))
    Next
    oWriter.WriteEndElement()
    oWriter.Flush()
    oWriter.Close()
  End Sub

  Public Sub SaveDOM()
    Dim oSubtree As XmlDocument = New XmlDocument()
    Dim oElement As XmlElement
    Dim oRoot As XmlElement = oSubtree.CreateElement("appSettings")
    oSubtree.AppendChild(oRoot)

    For Each oSettings As DictionaryEntry In m_oItems
      oElement = oSubtree.CreateElement(CStr(oSettings.Key))
      oElement.InnerText = CStr(oSettings.Value)
      oRoot.AppendChild(oElement)
    Next
    ' Saving replaces the whole file with the current items.
    oSubtree.Save(m_sFileName)
  End Sub

End Class
