' Stand-in for the separate clsBadgerIF interface library, which can't be had here: it holds
' only the encoding interface that clsFGEncoding's types implement and its callers use.

''' <summary>
''' One register encoding: its width in bytes, its display format and unit, the decode of its
''' bytes to a value, and the encode of a value to its code.
''' </summary>
Public Interface IEncodingDataType
    ReadOnly Property ByteCount() As Integer
    ReadOnly Property FormatString() As String
    ReadOnly Property Unit() As String
    Function GetValue(ByVal bytes() As Byte) As Double
    Function GetIndexValue(ByVal dblValue As Double) As Long
End Interface
