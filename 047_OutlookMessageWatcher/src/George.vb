' Declares an interface: implementers supply a read-only string property, a parameterless sub, and
' a string-returning function.
Option Strict On
Option Explicit On

Public Interface George
	ReadOnly Property x() As String
	Sub test()
	Function Fred() As String
End Interface
