''' <summary>
''' Maps user numbers to half-precision codes, using a lookup of all 65536 two-byte codes.
''' </summary>
Public Class clsHalfEncodingSearch
    Private lstHalfValues As List(Of Double) = New List(Of Double)()
    Private lstHalfValuesSorted As List(Of Double) = New List(Of Double)()
    Private Shared objEncodingSearch As clsHalfEncodingSearch

    Private Sub New()
        PopulateList()
    End Sub

    ''' <summary>
    ''' Created on first use; building it decodes every code once.
    ''' </summary>
    Public Shared Function GetEncodingSearch() As clsHalfEncodingSearch
        If IsNothing(objEncodingSearch) Then
            objEncodingSearch = New clsHalfEncodingSearch()
        End If
        Return objEncodingSearch
    End Function

    Private Sub PopulateList()

        Dim objParser As clsFGEncoding = clsFGEncoding.GetFGEncoding
        Dim byCode(1) As Byte
        Dim iEncHelper As clsBadgerIF.IEncodingDataType
        iEncHelper = objParser.ReturnDataTypeObject(clsFGEncoding.DataType.HALF)

        ' With no HALF helper both lists stay empty.
        If iEncHelper Is Nothing Then
            Exit Sub
        End If

        Dim dblVariable As Double = 0
        ' The list position equals byte(1) * 256 + byte(0). For example, bytes {5, 2} are stored
        ' at index 517, so the index is the code.
        For i As Integer = 0 To 255
            For k As Integer = 0 To 255
                byCode(0) = CByte(k)
                byCode(1) = CByte(i)
                dblVariable = iEncHelper.GetValue(byCode)
                lstHalfValues.Add(dblVariable)
                lstHalfValuesSorted.Add(dblVariable)
            Next
        Next

        ' Only the copy is sorted, because the unsorted list must keep code order for the index
        ' lookups.
        lstHalfValuesSorted.Sort()
    End Sub


    Public Structure SearchValue
        Dim Index As Long
        Dim Value As String
    End Structure


    ''' -----------------------------------------------------------------------------------------------------------
    ''' Search through the encoding data to try to match the user input to the closest encoded value and Index.
    ''' -----------------------------------------------------------------------------------------------------------
    Public Function SearchHalfValues(ByVal dblUserInput As Double, ByVal dt As clsFGEncoding.DataType) As SearchValue
        ' When no exact match exists, BinarySearch returns the complement of the insertion point.
        ' For example, -5 means the first larger value is at index 4.
        Dim lngIndex As Long = lstHalfValuesSorted.BinarySearch(dblUserInput)
        Dim dblQueryVariable As Double
        Dim lngParsedIndex As Long

        ' Input above every value gives the complement of Count. For example, -65537 selects the
        ' largest value.
        If Math.Abs(lngIndex) > lstHalfValuesSorted.Count Then
            lngParsedIndex = lstHalfValuesSorted.Count - 1
            dblQueryVariable = FindValue(lngParsedIndex)
        Else
            If (lngIndex >= 0) Then
                dblQueryVariable = FindValue(lngIndex)
            ElseIf (lngIndex < 0) Then
                ' Index of the first value greater than dblUserInput
                Dim lngNextIndex As Long = Math.Abs(lngIndex) - 1

                ' Input below the smallest value takes the first entry.
                If lngNextIndex = 0 Then
                    dblQueryVariable = FindValue(0)
                Else
                    Dim dblUpVariable As Double = lstHalfValuesSorted(lngNextIndex)
                    Dim dblDownVariable As Double = lstHalfValuesSorted(lngNextIndex - 1)

                    ' If the distance to the preceding value is greater than the distance to the following value, that indicates that
                    ' the dblUserInput is closer to the following value...otherwise, it's closer to the preceding value. If it's even, it
                    ' doesn't matter which one we use
                    If Math.Abs(dblUpVariable - dblUserInput) > Math.Abs(dblDownVariable - dblUserInput) Then
                        dblQueryVariable = FindValue(lngNextIndex - 1)
                    Else
                        dblQueryVariable = FindValue(lngNextIndex)
                    End If
                End If
            End If
        End If

        ' IndexOf returns the first code holding this value, so a value decoded by several codes
        ' always maps to the lowest of them.
        Dim lngRealIndex As Long = lstHalfValues.IndexOf(dblQueryVariable)
        Dim objParser As clsFGEncoding = clsFGEncoding.GetFGEncoding
        Dim iEncHelper As clsBadgerIF.IEncodingDataType

        iEncHelper = objParser.ReturnDataTypeObject(dt)

        ' dt affects only the format and unit; the value always comes from HALF decoding.
        Dim strValue As String = Format(dblQueryVariable, iEncHelper.FormatString) + iEncHelper.Unit

        Dim strcSearchValue As New SearchValue
        strcSearchValue.Value = strValue
        strcSearchValue.Index = lngRealIndex

        Return strcSearchValue

    End Function

    ''' -----------------------------------------------------------------------------------------------------------
    ''' Get the value and its unit given the index.
    ''' -----------------------------------------------------------------------------------------------------------
    Public Function GetValue(ByVal lngIndex As Long, ByVal dt As clsFGEncoding.DataType) As String
        ' lngIndex is a code, as returned in SearchValue.Index.
        Dim dblParsedValue As Double = lstHalfValues(lngIndex)
        Dim iEncHelper As clsBadgerIF.IEncodingDataType
        Dim objParser As clsFGEncoding = clsFGEncoding.GetFGEncoding

        iEncHelper = objParser.ReturnDataTypeObject(dt)

        Dim strParsedValue As String = Format(dblParsedValue, iEncHelper.FormatString) + iEncHelper.Unit

        Return strParsedValue
    End Function

    ''' -----------------------------------------------------------------------------------------------------------
    ''' Get the value at the given index of the sorted encoding list. Not Format specific.
    ''' -----------------------------------------------------------------------------------------------------------
    Private Function FindValue(lngIndex As Long) As Double
        Return lstHalfValuesSorted(lngIndex)
    End Function

    ''' -----------------------------------------------------------------------------------------------------------
    ''' Use the Real Index to get the corresponding value from the original encoding list. Not Format specific.
    ''' -----------------------------------------------------------------------------------------------------------
    Public Function FindValueOriginal(ByVal lngIndex As Long) As Double
        Return lstHalfValues(lngIndex)
    End Function

    ''' -----------------------------------------------------------------------------------------------------------
    ''' Increment or decrement the current index.
    ''' -----------------------------------------------------------------------------------------------------------
    Public Function IncrementDecrement(ByVal lngValue As Long, ByVal intIncDec As Integer, ByVal dt As clsFGEncoding.DataType) As Long
        Dim dblParsedValue As Double = lstHalfValues(lngValue)
        ' The step starts from the first sorted entry equal to this code's value. If the
        ' neighbouring entry holds an equal value, the step returns the same code.
        Dim lngIndexSorted As Long = lstHalfValuesSorted.IndexOf(dblParsedValue)

        'Determine whether we are incrementing or decrementing the index
        lngIndexSorted = lngIndexSorted + intIncDec

        'Keep the sorted index within the list
        If lngIndexSorted > lstHalfValuesSorted.Count - 1 Then
            lngIndexSorted = lstHalfValuesSorted.Count - 1
        ElseIf lngIndexSorted < 0 Then
            lngIndexSorted = 0
        End If

        'Find the corresponding value with this index
        Dim dblSortedValue As Double = lstHalfValuesSorted(lngIndexSorted)

        'Get the index from the value
        Dim lngNewIndex As Long = lstHalfValues.IndexOf(dblSortedValue)

        'Make sure the index doesn't go past the ends of the list
        If lngNewIndex > lstHalfValues.Count - 1 Then
            lngNewIndex = lstHalfValues.Count - 1
        ElseIf lngNewIndex < 0 Then
            lngNewIndex = 0
        End If

        Return lngNewIndex
    End Function

End Class
