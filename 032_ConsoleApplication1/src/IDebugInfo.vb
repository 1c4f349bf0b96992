 
''' <summary>
''' Exposes read-only identifying text that LoggingRoutine writes into each log entry.
''' </summary>
Public Interface IDebugInfo
    ReadOnly Property ClassName() As String
    ReadOnly Property SourceFile() As String
    ReadOnly Property Description() As String
    ReadOnly Property Author() As String
End Interface
