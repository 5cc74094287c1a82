' Converts raw register bytes into engineering values and back. Each encoding is a nested class
' that implements IEncodingDataType with a byte count, a unit, a format string, GetValue (bytes to
' value) and GetIndexValue (value to raw index). ReturnDataTypeObject maps a DataType to a new
' instance of the matching class. GetDataArrayFromIndex splits an integer index into four bytes,
' and GetValueGeneric chains the two to build display strings. The nested classes reach the shared
' helpers (CalculateSOC, TwosComplement, GetIndexValueVoltage, CalculateCurrent15Bit and the
' others) through the shared FGEncoding instance, which only GetFGEncoding assigns, so
' GetFGEncoding must have run before any GetValue or GetIndexValue that goes through it. Most
' signed one-byte encodings keep the sign in bit 7 and recover the magnitude with TwosComplement.
Option Explicit On
Imports System
Imports clsBadgerIF

''' <summary>
''' All encoding types from the spread sheet are covered here
''' </summary>
''' <remarks>The basic encoding types might match several items
''' in the spread sheet. Therefore they are found more then once
''' in the list. Look at ReturnDatatypeObject to create an object 
''' for the specific type needed.</remarks>
Public Class clsFGEncoding

    '*************************************************************************
    ' Class private member variables
    '*************************************************************************
    Private Shared FGEncoding As clsFGEncoding

    '*************************************************************************
    ' Enums
    '*************************************************************************
    Public Enum DataType

        ''' <summary>
        ''' NONE has no class. ReturnDataTypeObject returns Nothing for it, NumOfBytes gives 0, and
        ''' GetValueGeneric gives two empty strings.
        ''' </summary>
        NONE
        '*************************************************************************
        ' 8 Bit Types
        '*************************************************************************
        SOC8
        '*************************************************************************
        ' 16 Bit Types
        '*************************************************************************
        SOC16
        '*************************************************************************
        ' 24 Bit Types
        '*************************************************************************
        SOC24
        ''' <summary>
        ''' Same 24-bit magnitude as SOC24, but carried in four bytes. Bit 0 of the fourth byte is
        ''' the sign that CalculateSOC reads.
        ''' </summary>
        SOC24S
        '*************************************************************************
        ' 28 Bit Types
        '*************************************************************************
        SOC28
        '*************************************************************************
        ' 15 Bit Types
        '*************************************************************************
        VOLTAGE
        '*************************************************************************
        ' 15S Bit Types
        '*************************************************************************
        VOLTAGES

        '*************************************************************************
        ' Generic Parsing Types
        '*************************************************************************
        BVOLTCMP8B
        BVOLTLPB24B
        BVOLTADC8B
        BVOLTHYST8B
        BTHERMADC8B
        BCURRMADC8B
        CURRENT
        BCURRLP24B
        BCURR32B
        BCURR8B
        BCURRUNL8B
        BCURRDIFF8B
        BCURRQH8B
        BTEMP8B
        BTEMP16B
        RES
        BCAP
        HALF
        UNS
        UNS2B
        TAU3BITS
        TAU4BITS
        GENERIC39MV
        GENERIC39MA
        GENERIC67PERCENT
        GENERIC48PERCENT
        GENERIC04PERCENT
        GENERIC9765MA
        BIDV8B
        ''' <summary>
        ''' Decodes through HalfEncoding, not through the BIDT16B class, because
        ''' ReturnDataTypeObject maps it that way.
        ''' </summary>
        BIDT16B
        BIDC8B
        USBIDOFF8B
        USBIDR12B
        USBIDT12B
        BCURRBCLTH8B
        CSIR
        GENERICGAINPERCENT
        BTEMPHYST8B
        USBIDT16B
        BIDCONV8B
        BIDCONV16B
        ''' <summary>
        ''' Decodes through the BIDV8B class, so it shares that unsigned 0.0098 V scale.
        ''' </summary>
        BIDT8B
        THERM15B
        USBIDCONV15B
        MHz_Freqs
        Value_0to2
        kOhm_Values
    End Enum

    '*************************************************************************
    ' End Enums
    '*************************************************************************

    Private Sub New()

    End Sub

    '*************************************************************************
    ' Functions
    '*************************************************************************
    Public Shared Function GetFGEncoding() As clsFGEncoding

        ' The constructor is private, so outside code can only get an instance here. The instance
        ' is created on first use and then kept in the shared field. The nested classes call their
        ' helpers through that field.
        If FGEncoding Is Nothing Then
            FGEncoding = New clsFGEncoding
        End If
        Return FGEncoding

    End Function
    ''' <summary>
    ''' Creates and returns an object with the specified datatype
    ''' </summary>
    ''' <returns>
    ''' IEncodingDataType which can be used to both parse a byte array into 
    '''  value, to format the value and to generate the index for a given value
    '''  </returns>
    ''' <remarks>
    ''' Althought all datatypes are in one Select Case statement they are defined 
    ''' by a class and a corresponding enum from the datatype enum.
    ''' </remarks>
    Public Function ReturnDataTypeObject(ByVal dt As DataType) As Object

        ' Each call builds a new object, so per-instance state such as HalfEncoding's intermediate
        ' fields is not shared between calls. Several DataType members map to one class. BIDT8B
        ' uses BIDV8B. BIDT16B, HALF and the three table types use HalfEncoding. The six GENERIC
        ' members and GENERICGAINPERCENT use GENERICENCODING, each with its own bit count, LSB and
        ' unit. The result is typed Object, so callers treat it as IEncodingDataType, as
        ' NumOfBytes and GetValueGeneric do.
        Dim objDataType As IEncodingDataType
        Select Case dt
            Case clsFGEncoding.DataType.SOC8
                objDataType = New clsFGEncoding.SOC8
            Case clsFGEncoding.DataType.SOC16
                objDataType = New clsFGEncoding.SOC16
            Case clsFGEncoding.DataType.SOC24
                objDataType = New clsFGEncoding.SOC24
            Case clsFGEncoding.DataType.SOC24S
                objDataType = New clsFGEncoding.SOC24S
            Case clsFGEncoding.DataType.SOC28
                objDataType = New clsFGEncoding.SOC28
            Case clsFGEncoding.DataType.VOLTAGE
                objDataType = New clsFGEncoding.VOLTAGE
            Case clsFGEncoding.DataType.VOLTAGES
                objDataType = New clsFGEncoding.VOLTAGES

                '*************************************************************************
                ' Generic Parsing Types
                '*************************************************************************
            Case clsFGEncoding.DataType.BVOLTCMP8B
                objDataType = New clsFGEncoding.BVOLTCMP8B
            Case clsFGEncoding.DataType.BVOLTLPB24B
                objDataType = New clsFGEncoding.BVOLTLPB24B
            Case clsFGEncoding.DataType.BVOLTADC8B
                objDataType = New clsFGEncoding.BVOLTADC8B
            Case clsFGEncoding.DataType.BVOLTHYST8B
                objDataType = New clsFGEncoding.BVOLTHYST8B
            Case clsFGEncoding.DataType.BTHERMADC8B
                objDataType = New clsFGEncoding.BTHERMADC8B
            Case clsFGEncoding.DataType.BCURRMADC8B
                objDataType = New clsFGEncoding.BCURRMADC8B
            Case clsFGEncoding.DataType.CURRENT
                objDataType = New clsFGEncoding.CURRENT
            Case clsFGEncoding.DataType.BCURRLP24B
                objDataType = New clsFGEncoding.BCURRLP24B
            Case clsFGEncoding.DataType.BCURR32B
                objDataType = New clsFGEncoding.BCURR32B
            Case clsFGEncoding.DataType.BCURR8B
                objDataType = New clsFGEncoding.BCURR8B
            Case clsFGEncoding.DataType.BCURRUNL8B
                objDataType = New clsFGEncoding.BCURRUNL8B
            Case clsFGEncoding.DataType.BCURRDIFF8B
                objDataType = New clsFGEncoding.BCURRDIFF8B
            Case clsFGEncoding.DataType.BCURRQH8B
                objDataType = New clsFGEncoding.BCURRQH8B
            Case clsFGEncoding.DataType.BTEMP8B
                objDataType = New clsFGEncoding.BTEMP8B
            Case clsFGEncoding.DataType.BTEMP16B
                objDataType = New clsFGEncoding.BTEMP16B
            Case clsFGEncoding.DataType.RES
                objDataType = New clsFGEncoding.RES
            Case clsFGEncoding.DataType.BCAP
                objDataType = New clsFGEncoding.BCAP
            Case clsFGEncoding.DataType.UNS
                objDataType = New clsFGEncoding.UNS
            Case clsFGEncoding.DataType.UNS2B
                objDataType = New clsFGEncoding.UNS2B
            Case clsFGEncoding.DataType.HALF
                objDataType = New clsFGEncoding.HalfEncoding
            Case clsFGEncoding.DataType.TAU3BITS
                objDataType = New clsFGEncoding.TAU3
            Case clsFGEncoding.DataType.TAU4BITS
                objDataType = New clsFGEncoding.TAU4
            Case clsFGEncoding.DataType.GENERIC39MV
                ' One count is 39 mV with the sign in bit 7, so raw 0x03 reads 117 mV and raw 0xFE
                ' reads -78 mV. Bit count 7 leaves only bit 7 to be set above a negative value's
                ' complement.
                objDataType = New clsFGEncoding.GENERICENCODING(7, 39.0, "mV")
            Case clsFGEncoding.DataType.GENERIC39MA
                objDataType = New clsFGEncoding.GENERICENCODING(7, 39, "mA")
            Case clsFGEncoding.DataType.GENERIC67PERCENT
                ' The bit count of 5 affects only GetIndexValue, where bits 5 to 7 are set for a
                ' negative value. GetValue still reads a full signed byte, so raw 0x0A reads 6.7
                ' %.
                objDataType = New clsFGEncoding.GENERICENCODING(5, 0.67, "%")
            Case clsFGEncoding.DataType.GENERIC48PERCENT
                objDataType = New clsFGEncoding.GENERICENCODING(7, 0.48, "%")
            Case clsFGEncoding.DataType.GENERIC9765MA
                ' One count is 9.765 mA. With bit count 3, a negative value is complemented in 3
                ' bits and bits 3 to 7 are set.
                objDataType = New clsFGEncoding.GENERICENCODING(3, 9.765, "mA")
            Case clsFGEncoding.DataType.GENERIC04PERCENT
                objDataType = New clsFGEncoding.GENERICENCODING(5, 0.4, "%")
            Case clsFGEncoding.DataType.BIDV8B
                objDataType = New clsFGEncoding.BIDV8B
            Case clsFGEncoding.DataType.BIDT8B
                objDataType = New clsFGEncoding.BIDV8B
            Case clsFGEncoding.DataType.BIDT16B
                objDataType = New clsFGEncoding.HalfEncoding
            Case clsFGEncoding.DataType.BIDC8B
                objDataType = New clsFGEncoding.BIDC8B
            Case clsFGEncoding.DataType.USBIDOFF8B
                objDataType = New clsFGEncoding.USBIDOFF8B
            Case clsFGEncoding.DataType.USBIDR12B
                objDataType = New clsFGEncoding.USBIDR12B
            Case clsFGEncoding.DataType.USBIDT12B
                objDataType = New clsFGEncoding.USBIDT12B
            Case clsFGEncoding.DataType.BCURRBCLTH8B
                objDataType = New clsFGEncoding.BCURRBCLTH8B
            Case clsFGEncoding.DataType.CSIR
                objDataType = New clsFGEncoding.CSIRTYPE
            Case clsFGEncoding.DataType.GENERICGAINPERCENT
                ' One count is 0.251969 %, so the largest positive raw value 0x7F reads about
                ' 32.0001 %.
                objDataType = New clsFGEncoding.GENERICENCODING(7, 0.251969, "%")
            Case clsFGEncoding.DataType.BTEMPHYST8B
                objDataType = New clsFGEncoding.BTEMPHYST8B
            Case clsFGEncoding.DataType.USBIDT16B
                objDataType = New clsFGEncoding.USBIDT16B
            Case clsFGEncoding.DataType.BIDCONV8B
                objDataType = New clsFGEncoding.BIDCONV8B
            Case clsFGEncoding.DataType.BIDCONV16B
                objDataType = New clsFGEncoding.BIDCONV16B
            Case clsFGEncoding.DataType.THERM15B
                objDataType = New clsFGEncoding.THERM15B
            Case clsFGEncoding.DataType.USBIDCONV15B
                objDataType = New clsFGEncoding.USBIDCONV15B
            ' These three are values of the half table, so they decode as HALF does.
            Case clsFGEncoding.DataType.MHz_Freqs, clsFGEncoding.DataType.Value_0to2, clsFGEncoding.DataType.kOhm_Values
                objDataType = New clsFGEncoding.HalfEncoding
            Case Else
                ' NONE and any value outside the enum land here, and the Nothing result must be
                ' handled by callers.
                objDataType = Nothing
        End Select

        Return objDataType

    End Function

    ''' <summary>
    ''' Creates and returns a string from the passed byte according to the 
    ''' specified DataType
    ''' </summary>
    ''' <returns>
    ''' String
    ''' </returns>
    ''' <remarks>
    ''' Strings with 16 bit datatypes have to contain all 4 bytes as
    ''' Ascii. A 2 digit byte is padded with leading zeros to fill 
    ''' and ascii string with 4 bytes
    ''' </remarks>
    Public Function GetValueGeneric(ByVal dt As DataType, ByVal lngIndex As Long) As String()

        ' The result has two elements. Element 0 is the formatted value with the unit appended,
        ' and element 1 is the formatted value alone. For SOC8 and index 255 they are
        ' "100.00000000%" and "100.00000000".
        Dim strRetArr(1) As String
        Dim intByteArr() As Integer
        Dim byteArr() As Byte
        Dim intSize As Integer
        Dim objDataType As IEncodingDataType
        ' Instead of a string with all values we pass an array of byte we will get
        ' a Fixed length Byte array with a size depending on the number of bytes in 
        ' the datatye. For 39mv this will be one byte for 16 bit four bytes

        intByteArr = GetDataArrayFromIndex(dt, lngIndex)
        ' GetDataArrayFromIndex always returns four elements, so byteArr has four bytes, and
        ' those beyond the type's width are zero. Each element is already masked to 0-255, so
        ' CByte cannot overflow.
        intSize = intByteArr.Count
        ReDim byteArr(intSize - 1)
        Dim intByteCount As Integer
        For intByteCount = 0 To (intSize - 1)
            byteArr(intByteCount) = CByte(intByteArr(intByteCount))
        Next
        ' The bytes are built before the type object is looked up. An unknown type still passes
        ' through GetDataArrayFromIndex's Case Else and only then meets the Nothing check.
        objDataType = ReturnDataTypeObject(dt)
        ' Nothing, for NONE or an unmapped value, yields two empty strings instead of an
        ' exception.
        If objDataType Is Nothing Then
            strRetArr(0) = ""
            strRetArr(1) = ""
        Else
            ' Get the formatstring from the object
            Dim strFormatString As String = objDataType.FormatString
            Dim strUnit As String = objDataType.Unit
            Dim strValue As String
            ' The class's own pattern sets the shown precision: BTEMP8B shows whole kelvin and
            ' HalfEncoding sixteen decimals. GetValue may change byteArr; VOLTAGE clears bit 7 of
            ' byte 1. That has no effect outside this call, because the array is local.
            strValue = Format(objDataType.GetValue(byteArr), strFormatString)
            strRetArr(0) = strValue & strUnit
            strRetArr(1) = strValue
        End If
        Return strRetArr
    End Function

    ''' <summary>
    ''' Function to parse Index and return bytes in correct order
    ''' </summary>
    ''' <param name="dt">Data Type in Record Element to parse</param>
    ''' <param name="lngIndex">Decimal index to parse into array of bytes</param>
    ''' <returns>Array of bytes</returns>
    ''' <remarks>Function should be called by calling function to get 
    ''' propper set of bytes based on datatype of the index coming in.
    ''' The array returned has the bytes in the order to display based on 
    ''' actual unit decoding table, but not necessary the same order 
    ''' to pass into functions in this object.</remarks>
    Public Function GetDataArrayFromIndex(ByVal dt As DataType, _
                                     ByVal lngIndex As Long) As Integer()
        ' Always returns four elements, little-endian except for CSIR: element 0 holds the
        ' lowest byte of the index. Elements beyond the type's width stay 0. For SOC16, index
        ' 0x1234 gives 34 12 00 00.
        Dim intBytes(3) As Integer

        Select Case dt
            Case clsFGEncoding.DataType.SOC16, _
                 clsFGEncoding.DataType.VOLTAGE, _
                 clsFGEncoding.DataType.VOLTAGES, _
                 clsFGEncoding.DataType.CURRENT, _
                 clsFGEncoding.DataType.BTEMP16B, _
                 clsFGEncoding.DataType.RES, _
                 clsFGEncoding.DataType.BCAP, _
                 clsFGEncoding.DataType.UNS2B, _
                 clsFGEncoding.DataType.BIDT16B, _
                 clsFGEncoding.DataType.USBIDR12B, _
                 clsFGEncoding.DataType.USBIDT12B, _
                 clsFGEncoding.DataType.THERM15B, _
                 clsFGEncoding.DataType.USBIDCONV15B, _
                 clsFGEncoding.DataType.HALF, _
                 clsFGEncoding.DataType.MHz_Freqs, _
                 clsFGEncoding.DataType.Value_0to2, _
                 clsFGEncoding.DataType.kOhm_Values, _
                 clsFGEncoding.DataType.USBIDT16B
                ' Two-byte types keep bits 0 to 15, so SOC16 index 0x12345 becomes 45 23 00 00.
                ' The shift binds tighter than And, so each line reads (index >> n) And 0xFF.
                intBytes(0) = CInt(lngIndex And &HFF)
                intBytes(1) = CInt(lngIndex >> 8 And &HFF)
            Case clsFGEncoding.DataType.SOC8, _
                 clsFGEncoding.DataType.BVOLTCMP8B, _
                 clsFGEncoding.DataType.BVOLTADC8B, _
                 clsFGEncoding.DataType.BVOLTHYST8B, _
                 clsFGEncoding.DataType.BCURRMADC8B, _
                 clsFGEncoding.DataType.BCURR8B, _
                 clsFGEncoding.DataType.BCURRUNL8B, _
                 clsFGEncoding.DataType.BCURRDIFF8B, _
                 clsFGEncoding.DataType.BCURRQH8B, _
                 clsFGEncoding.DataType.BTEMP8B, _
                 clsFGEncoding.DataType.UNS, _
                 clsFGEncoding.DataType.GENERIC39MV, _
                 clsFGEncoding.DataType.GENERIC39MA, _
                 clsFGEncoding.DataType.GENERIC67PERCENT, _
                 clsFGEncoding.DataType.GENERIC48PERCENT, _
                 clsFGEncoding.DataType.GENERIC04PERCENT, _
                 clsFGEncoding.DataType.GENERIC9765MA, _
                 clsFGEncoding.DataType.BIDV8B, _
                 clsFGEncoding.DataType.BIDC8B, _
                 clsFGEncoding.DataType.USBIDOFF8B, _
                 clsFGEncoding.DataType.BCURRBCLTH8B, _
                 clsFGEncoding.DataType.GENERICGAINPERCENT
                ' One-byte types keep only the low byte, so an index of 0x1FF is stored as 0xFF.
                intBytes(0) = CInt(lngIndex And &HFF)
            Case clsFGEncoding.DataType.SOC24, _
                 clsFGEncoding.DataType.BVOLTLPB24B, _
                 clsFGEncoding.DataType.BCURRLP24B
                ' Three-byte types drop bit 24 and above. For SOC24 that removes any sign bit
                ' GetIndexValueSOC sets, and SOC24's GetValue passes 0 as the fourth byte anyway.
                intBytes(0) = CInt(lngIndex And &HFF)
                intBytes(1) = CInt(lngIndex >> 8 And &HFF)
                intBytes(2) = CInt(lngIndex >> 16 And &HFF)
            Case clsFGEncoding.DataType.SOC24S, _
                  clsFGEncoding.DataType.SOC28, _
                  clsFGEncoding.DataType.BCURR32B
                ' Four-byte types. For SOC24S, element 3 carries in its bit 0 the sign that
                ' GetIndexValueSOC sets by ORing in 2^24.
                intBytes(0) = CInt(lngIndex And &HFF)
                intBytes(1) = CInt(lngIndex >> 8 And &HFF)
                intBytes(2) = CInt(lngIndex >> 16 And &HFF)
                intBytes(3) = CInt(lngIndex >> 24 And &HFF)
            ' CSIR is split high byte first, because CSIRTYPE.GetValue reads element 0 as the
            ' high byte.
            Case clsFGEncoding.DataType.CSIR
                ' Index 0x1234 gives 12 34 00 00, which CSIRTYPE.GetValue reads back as 0x1234 =
                ' 4660.
                intBytes(0) = CInt(lngIndex >> 8 And &HFF)
                intBytes(1) = CInt(lngIndex And &HFF)
            Case Else
                ' The types not listed get only the low byte. These are NONE, BTHERMADC8B,
                ' BTEMPHYST8B, TAU3BITS, TAU4BITS, BIDT8B, BIDCONV8B and BIDCONV16B.
                intBytes(0) = CInt(lngIndex And &HFF)
        End Select

        Return intBytes

    End Function

    ''' <param name="dt">Datatype to find bytes of</param>
    ''' <returns>Number of bytes the datatype is represented by</returns>
    ''' <remarks>
    ''' Get property returns number of bytes a datatype representation takes.
    ''' </remarks>
    Default Public ReadOnly Property NumOfBytes(ByVal dt As DataType) As Integer
        'Return the number of bytes for the current type
        Get
            ' As the Default property it can be read by indexing an instance directly:
            ' enc(DataType.SOC24S) gives 4 and enc(DataType.NONE) gives 0. Each read builds a
            ' throwaway type object just to ask its ByteCount.
            Dim objDataType As IEncodingDataType
            objDataType = CType(ReturnDataTypeObject(dt), IEncodingDataType)
            If objDataType Is Nothing Then
                Return 0
            Else
                Return objDataType.ByteCount
            End If
        End Get
    End Property


    '*************************************************************************
    ' End Functions
    '*************************************************************************

    '*************************************************************************
    ' Calculations
    '*************************************************************************
#Region "Calculations - general functions"

    ''' <summary>
    ''' Returns the two's complement of the low byteBitCount bits. For a negative raw value this is
    ''' its magnitude: with 7 bits, 0xFE gives 2 and 0xFF gives 1. The encoders use the same call
    ''' the other way, so magnitude 2 in 8 bits gives 0xFE. Bits above the count are lost to the
    ''' mask before the add. An input whose low bits are all zero gives 2^count, so 0x80 with 7 bits
    ''' gives 128.
    ''' </summary>
    Public Function TwosComplement(ByVal lngInput As Long, ByVal byteBitCount As Byte) As Long
        Dim lngmask As Long
        Dim lngRet As Long
        ' 2 ^ count is a Double, and CLng turns it back into an exact integer mask, 0x7F for 7
        ' bits.
        lngmask = CLng(2 ^ byteBitCount - 1)
        ' Not binds tighter than And, so this is (Not lngInput) And mask, then plus one.
        lngRet = (Not lngInput And lngmask) + 1
        Return lngRet
    End Function
#End Region

#Region "Classes for each Type that implement the interface"
#Region "Calculations relevant 8,16,24,28 bit objects"

    ''' <summary>
    ''' Scales an unsigned reading so that the all-ones value of the given width is 100 %. For 8
    ''' bits each count is 100/255, so 0x80 reads about 50.196 %.
    ''' </summary>
    Private Function CalculateSOC(ByVal byteBitCount As Byte, ByVal byte0 As Byte) As Double
        Dim dblResult As Double
        Dim rawValue As Long
        rawValue = byte0

        dblResult = rawValue * (100 / (2 ^ byteBitCount - 1))

        Return dblResult

    End Function


    ''' <summary>
    ''' The same scaling over a 16-bit little-endian value: 0xFFFF reads 100 % and 0x8000 about
    ''' 50.0008 %.
    ''' </summary>
    Private Function CalculateSOC(ByVal byteBitCount As Byte, _
                                  ByVal byte0 As Byte, _
                                  ByVal byte1 As Byte) As Double

        Dim dblResult As Double
        Dim rawValue As Long

        rawValue = CLng(byte1) << 8 Or CLng(byte0)
        dblResult = rawValue * (100 / (2 ^ byteBitCount - 1))
        Return dblResult

    End Function

    ''' <summary>
    ''' Handles 24 and 28 bits only. Any other count leaves dblResult at its default of 0.
    ''' </summary>
    Private Function CalculateSOC(ByVal byteBitCount As Byte, _
                                  ByVal byte0 As Byte, _
                                  ByVal byte1 As Byte, _
                                  ByVal byte2 As Byte, _
                                  ByVal byte3 As Byte) As Double
        Dim dblResult As Double
        Dim rawValue As Long
        Dim head, head1, SOCH, SOCM, SOCL As Long
        Dim intSign As Integer

        head = CLng(byte3)
        SOCH = CLng(byte2)
        SOCM = CLng(byte1)
        SOCL = CLng(byte0)

        intSign = 0

        Select Case byteBitCount
            Case 24
                ' For 24 bits the sign is bit 0 of the fourth byte. SOC24 always passes 0 there,
                ' so only SOC24S can decode a negative value.
                intSign = CInt(head And &H1)
                rawValue = SOCH << 16 Or SOCM << 8 Or SOCL
                '************************
                If intSign = 0 Then  'positive value
                    dblResult = rawValue * (100 / (2 ^ byteBitCount - 1))
                Else 'negative value
                    ' Negative values hold the 24-bit two's complement. Raw 0x800000 with the sign
                    ' set gives magnitude 0x800000 and reads about -50 %. Raw 0xFFFFFF gives
                    ' magnitude 1 and reads about -0.000006 %.
                    rawValue = FGEncoding.TwosComplement(rawValue, byteBitCount)
                    dblResult = rawValue * (100 / (2 ^ byteBitCount - 1)) * -1
                End If

            Case 28
                ' For 28 bits only the low nibble of the fourth byte is used, as bits 24 to 27.
                ' The result is never negative, and 0x0FFFFFFF reads 100 %.
                head1 = head And &HF
                rawValue = head1 << 24 Or SOCH << 16 Or SOCM << 8 Or SOCL 'SOC bytes
                dblResult = rawValue * (100 / (2 ^ byteBitCount - 1))
        End Select
        Return dblResult

    End Function

    ''' <summary>
    ''' Inverse of CalculateSOC: the value is multiplied by (2^bits − 1) / 100 and rounded by CLng
    ''' to the nearest integer, ties to even. For 8 bits, 50 % gives 127.5, which rounds to 128. Bit
    ''' counts other than 8, 16, 24 and 28 fall out of the Select, and the function returns 0.
    ''' </summary>
    Public Function GetIndexValueSOC(ByVal dblValue As Double, ByVal intBitCount As Integer) As Long
        Dim lngIndexValue As Long
        Select Case intBitCount
            Case 8
                lngIndexValue = CLng(dblValue * (2 ^ intBitCount - 1) / 100)
                ' The mask wraps input beyond range: 101 % gives 257.55, which rounds to 258 and
                ' is stored as 0x02.
                lngIndexValue = lngIndexValue And &HFFL
                Return lngIndexValue
            Case 16
                lngIndexValue = CLng(dblValue * (2 ^ intBitCount - 1) / 100)
                lngIndexValue = lngIndexValue And &HFFFFL
                Return lngIndexValue
            Case 24
                ' A negative 24-bit value is turned into its magnitude, complemented in 24 bits,
                ' and then bit 24 is set. GetDataArrayFromIndex puts bit 24 in bit 0 of the fourth
                ' byte, where CalculateSOC looks for the sign. -50 % gives magnitude 8388608
                ' (8388607.5 rounded to even), complement 0x800000 and index 0x1800000.
                If CLng(dblValue * (2 ^ intBitCount - 1) / 100) < 0 Then
                    lngIndexValue = CLng(Math.Abs(dblValue) * (2 ^ intBitCount - 1) / 100)
                    lngIndexValue = FGEncoding.TwosComplement(lngIndexValue, CByte(intBitCount))
                    lngIndexValue = lngIndexValue Or CLng(2 ^ intBitCount)
                Else
                    lngIndexValue = CLng(dblValue * (2 ^ intBitCount - 1) / 100)
                    lngIndexValue = lngIndexValue And &HFFFFFFL
                End If
                Return lngIndexValue
            Case 28
                ' For 28 bits the rounded value is only masked to its low 28 bits, with no sign
                ' handling.
                lngIndexValue = CLng((dblValue * (2 ^ intBitCount - 1)) / 100)
                lngIndexValue = lngIndexValue And &HFFFFFFF
                Return lngIndexValue
        End Select

    End Function

#End Region

#Region "Voltage specific calculations"
    ''' <summary>
    ''' Decodes a 16-bit little-endian reading with bit 15 as the sign and an LSB of 5/2^15 V, about
    ''' 152.6 µV. 0x4000 reads 2.5 V. A negative value is complemented in 15 bits, which also drops
    ''' bit 15, so 0xFFFF gives magnitude 1 and reads about -0.000153 V.
    ''' </summary>
    Private Function CalculateBatteryVoltage(ByVal byte0 As Byte, ByVal byte1 As Byte) As Double
        Dim decLSB As Double
        Dim dblVoltsResult As Double
        Dim byteBitCount As Byte
        Dim rawValue As Long
        Dim MSB0 As Long
        Dim MSB1 As Long
        Dim sign As Integer
        MSB0 = CLng(byte0)
        MSB1 = CLng(byte1)
        byteBitCount = 15
        sign = 0

        ' The division is floating-point and gives exactly 0 or 1, so sign works as a flag.
        sign = CInt((byte1 And &H80) / (&H80))
        rawValue = MSB1 << 8 Or MSB0
        If sign = 0 Then
            decLSB = (5 / (2 ^ byteBitCount))
        Else
            rawValue = FGEncoding.TwosComplement(rawValue, byteBitCount)
            decLSB = ((5 / (2 ^ byteBitCount))) * -1
        End If
        dblVoltsResult = rawValue * decLSB
        Return dblVoltsResult

    End Function

    ''' <summary>
    ''' Encodes a voltage for the three widths the voltage classes pass. The LSB is 5/2^bits:
    ''' 5/32768 for 15, 5/512 for 9 and 5/2^23 for 23. Any other width falls out of the Select and
    ''' returns 0.
    ''' </summary>
    Public Function GetIndexValueVoltage(ByVal dblValue As Double, ByVal intBitCount As Integer) As Long
        Dim lngValue As Long
        Dim dblLSB As Double
        dblLSB = 5 / (2 ^ intBitCount)

        Select Case intBitCount
            Case 15
                ' For 15 bits, a negative value is complemented in 15 bits and bit 15 is set,
                ' which is the sign CalculateBatteryVoltage tests. -0.000152587890625 V gives
                ' magnitude 1, complement 0x7FFF and index 0xFFFF, which decodes back to the same
                ' value. Positive 2.5 V gives 16384 (0x4000).
                If CLng(dblValue / dblLSB) < 0 Then
                    lngValue = CLng(Math.Abs(dblValue) / dblLSB)
                    lngValue = FGEncoding.TwosComplement(lngValue, CByte(intBitCount))
                    lngValue = lngValue Or CLng(2 ^ intBitCount)
                Else
                    lngValue = CLng(dblValue / dblLSB)
                    lngValue = lngValue And &H7FFFL
                End If
                Return lngValue
            Case 9
                ' 9 bits pairs with BVOLTCMP8B, which reads 2.5 V plus raw × 5/512, so the offset
                ' is removed first. 3.0 V gives 0.5 / 0.009765625 = 51.2, rounded to 51. Values
                ' below 2.5 V go negative and wrap under the 0xFF mask, so 2.4 V gives -10, stored
                ' as 246.
                dblValue = dblValue - 2.5
                lngValue = CLng(dblValue / dblLSB)
                lngValue = lngValue And &HFFL
                Return lngValue
            Case 23
                ' 23 bits pairs with BVOLTLPB24B: 2.5 V gives 2.5 × 2^23 / 5 = 4194304 (0x400000).
                lngValue = CLng(dblValue / dblLSB)
                lngValue = lngValue And &H7FFFFFFFL
                Return lngValue
        End Select


    End Function

#End Region

#Region "Current Specific calculations"

    ''' <summary>
    ''' One unsigned byte times 5/2^15, in amperes, so 200 gives 0.030517578125 A. The one-byte
    ''' current classes multiply this by 1000 to report mA.
    ''' </summary>
    Private Function CalculateCurrent15Bit(ByVal byteValue As Byte) As Double
        Dim dblCurrent As Double
        Dim dblLSB As Double
        Dim rawValue As Long
        dblLSB = 5 / 2 ^ 15

        rawValue = CLng(byteValue)
        dblCurrent = rawValue * dblLSB

        Return dblCurrent

    End Function

    ''' <summary>
    ''' Inverse of CalculateCurrent15Bit. Amperes are divided by 5/2^15, rounded, and kept to the
    ''' low byte, so 0.030517578125 A gives 200 and anything from about 0.039 A upward wraps. The
    ''' Long comes back boxed as an Object, so callers convert it with CLng or an implicit widening.
    ''' </summary>
    Public Function CalculateIndexValueForCurrent15Bit(ByVal dblValue As Double) As Object
        Dim lngValue As Long
        Dim dblLSB As Double
        dblLSB = 5 / 2 ^ 15
        lngValue = CLng(dblValue / dblLSB)
        lngValue = lngValue And &HFFL
        Return lngValue

    End Function

#End Region

#Region "SOC"
    ''' <summary>
    ''' Percent held in one unsigned byte. Both directions pass _bitCount to the outer SOC helpers
    ''' through the shared FGEncoding instance.
    ''' </summary>
    Public Class SOC8
        Implements clsBadgerIF.IEncodingDataType

        Private _bitCount As Integer = 8
        Private _unit As String = "%"
        Private _strFormatString As String = "0.00000000"
        Private _byteCount As Integer = 1

        Public ReadOnly Property ByteCount() As Integer Implements clsBadgerIF.IEncodingDataType.ByteCount
            Get
                Return _byteCount
            End Get
        End Property

        Public ReadOnly Property FormatString() As String Implements clsBadgerIF.IEncodingDataType.FormatString
            Get
                Return _strFormatString
            End Get
        End Property

        Public Function GetValue(ByVal bytes() As Byte) As Double Implements clsBadgerIF.IEncodingDataType.GetValue

            ' Uses the one-byte overload of CalculateSOC, and only bytes(0) is read.
            GetValue = FGEncoding.CalculateSOC(_bitCount, bytes(0))

        End Function

        Public ReadOnly Property Unit() As String Implements clsBadgerIF.IEncodingDataType.Unit
            Get
                Return _unit
            End Get
        End Property

        Public Function GetIndexValue(ByVal dblValue As Double) As Long Implements clsBadgerIF.IEncodingDataType.GetIndexValue

            GetIndexValue = FGEncoding.GetIndexValueSOC(dblValue, _bitCount)

        End Function
    End Class

    ''' <summary>
    ''' Percent over a 16-bit little-endian value, with 65535 steps to 100 %.
    ''' </summary>
    Public Class SOC16
        Implements clsBadgerIF.IEncodingDataType

        Private _bitCount As Integer = 16
        Private _unit As String = "%"
        Private _strFormatString As String = "0.00000000"
        Private _byteCount As Integer = 2

        Public ReadOnly Property ByteCount() As Integer Implements clsBadgerIF.IEncodingDataType.ByteCount
            Get
                Return _byteCount
            End Get
        End Property

        Public ReadOnly Property FormatString() As String Implements clsBadgerIF.IEncodingDataType.FormatString
            Get
                Return _strFormatString
            End Get
        End Property

        Public Function GetValue(ByVal bytes() As Byte) As Double Implements clsBadgerIF.IEncodingDataType.GetValue

            ' bytes(0) is the low byte, matching the order GetDataArrayFromIndex produces.
            GetValue = FGEncoding.CalculateSOC(_bitCount, bytes(0), bytes(1))

        End Function

        Public ReadOnly Property Unit() As String Implements clsBadgerIF.IEncodingDataType.Unit
            Get
                Return _unit
            End Get
        End Property

        Public Function GetIndexValue(ByVal dblValue As Double) As Long Implements clsBadgerIF.IEncodingDataType.GetIndexValue

            GetIndexValue = FGEncoding.GetIndexValueSOC(dblValue, _bitCount)

        End Function
    End Class

    ''' <summary>
    ''' Unsigned 24-bit percent, whose three bytes come from GetDataArrayFromIndex's three-byte
    ''' case.
    ''' </summary>
    Public Class SOC24
        Implements clsBadgerIF.IEncodingDataType

        Private _bitCount As Integer = 24
        Private _unit As String = "%"
        Private _strFormatString As String = "0.000000000000"
        Private _byteCount As Integer = 3

        Public ReadOnly Property ByteCount() As Integer Implements clsBadgerIF.IEncodingDataType.ByteCount
            Get
                Return _byteCount
            End Get
        End Property

        Public ReadOnly Property FormatString() As String Implements clsBadgerIF.IEncodingDataType.FormatString
            Get
                Return _strFormatString
            End Get
        End Property

        Public Function GetValue(ByVal bytes() As Byte) As Double Implements clsBadgerIF.IEncodingDataType.GetValue

            ' A fixed 0 is passed as the fourth byte, so the sign branch of CalculateSOC is never
            ' taken and the result stays between 0 and 100 %.
            GetValue = FGEncoding.CalculateSOC(_bitCount, bytes(0), bytes(1), bytes(2), 0)

        End Function

        Public ReadOnly Property Unit() As String Implements clsBadgerIF.IEncodingDataType.Unit
            Get
                Return _unit
            End Get
        End Property

        Public Function GetIndexValue(ByVal dblValue As Double) As Long Implements clsBadgerIF.IEncodingDataType.GetIndexValue

            GetIndexValue = FGEncoding.GetIndexValueSOC(dblValue, _bitCount)

        End Function
    End Class


    ''' <summary>
    ''' Signed 24-bit percent in four bytes. Bit 0 of the fourth byte is the sign, and
    ''' GetIndexValueSOC sets it for negative input.
    ''' </summary>
    Public Class SOC24S
        Implements clsBadgerIF.IEncodingDataType

        Private _bitCount As Integer = 24
        Private _unit As String = "%"
        Private _strFormatString As String = "0.000000000000"
        Private _byteCount As Integer = 4


        Public ReadOnly Property ByteCount() As Integer Implements clsBadgerIF.IEncodingDataType.ByteCount
            Get
                Return _byteCount
            End Get
        End Property

        Public ReadOnly Property FormatString() As String Implements clsBadgerIF.IEncodingDataType.FormatString
            Get
                Return _strFormatString
            End Get
        End Property

        Public Function GetValue(ByVal bytes() As Byte) As Double Implements clsBadgerIF.IEncodingDataType.GetValue

            GetValue = FGEncoding.CalculateSOC(_bitCount, bytes(0), bytes(1), bytes(2), bytes(3))

        End Function

        Public ReadOnly Property Unit() As String Implements clsBadgerIF.IEncodingDataType.Unit
            Get
                Return _unit
            End Get
        End Property

        Public Function GetIndexValue(ByVal dblValue As Double) As Long Implements clsBadgerIF.IEncodingDataType.GetIndexValue

            GetIndexValue = FGEncoding.GetIndexValueSOC(dblValue, _bitCount)

        End Function
    End Class


    ''' <summary>
    ''' 28-bit unsigned percent in four bytes. The fourth byte adds only its low nibble, as bits 24
    ''' to 27, and its upper nibble is ignored.
    ''' </summary>
    Public Class SOC28
        Implements clsBadgerIF.IEncodingDataType

        Private _bitCount As Integer = 28
        Private _unit As String = "%"
        Private _strFormatString As String = "0.000000000000"
        Private _byteCount As Integer = 4

        Public ReadOnly Property ByteCount() As Integer Implements clsBadgerIF.IEncodingDataType.ByteCount
            Get
                Return _byteCount
            End Get
        End Property

        Public ReadOnly Property FormatString() As String Implements clsBadgerIF.IEncodingDataType.FormatString
            Get
                Return _strFormatString
            End Get
        End Property

        Public Function GetValue(ByVal bytes() As Byte) As Double Implements clsBadgerIF.IEncodingDataType.GetValue

            GetValue = FGEncoding.CalculateSOC(_bitCount, bytes(0), bytes(1), bytes(2), bytes(3))

        End Function

        Public ReadOnly Property Unit() As String Implements clsBadgerIF.IEncodingDataType.Unit
            Get
                Return _unit
            End Get
        End Property

        Public Function GetIndexValue(ByVal dblValue As Double) As Long Implements clsBadgerIF.IEncodingDataType.GetIndexValue

            GetIndexValue = FGEncoding.GetIndexValueSOC(dblValue, _bitCount)

        End Function
    End Class

#End Region

#Region "Voltage"
    ''' <summary>
    ''' Unsigned 15-bit voltage in two bytes with an LSB of 5/2^15 V, so 0x7FFF reads about 4.99985
    ''' V.
    ''' </summary>
    Public Class VOLTAGE
        Implements clsBadgerIF.IEncodingDataType

        Private _bitCount As Integer = 15
        Private _unit As String = "V"
        Private _strFormatString As String = "0.00000000"
        Private _byteCount As Integer = 2

        Public ReadOnly Property ByteCount() As Integer Implements clsBadgerIF.IEncodingDataType.ByteCount
            Get
                Return _byteCount
            End Get
        End Property

        Public ReadOnly Property FormatString() As String Implements clsBadgerIF.IEncodingDataType.FormatString
            Get
                Return _strFormatString
            End Get
        End Property

        Public Function GetValue(ByVal bytes() As Byte) As Double Implements clsBadgerIF.IEncodingDataType.GetValue

            'unsigned value, drop the sign bit
            bytes(1) = CByte(bytes(1) And &H7F)
            ' bytes(1) has been rewritten in place with bit 7 cleared, so CalculateBatteryVoltage
            ' always takes its positive branch. The caller's array is changed as a side effect.
            GetValue = FGEncoding.CalculateBatteryVoltage(bytes(0), bytes(1))

        End Function

        Public ReadOnly Property Unit() As String Implements clsBadgerIF.IEncodingDataType.Unit
            Get
                Return _unit
            End Get
        End Property

        Public Function GetIndexValue(ByVal dblValue As Double) As Long Implements clsBadgerIF.IEncodingDataType.GetIndexValue

            GetIndexValue = FGEncoding.GetIndexValueVoltage(dblValue, _bitCount)

        End Function
    End Class

    ''' <summary>
    ''' Signed form of VOLTAGE that keeps bit 7 of the second byte as the sign. Here 0xFFFF reads
    ''' about -0.000153 V, where VOLTAGE would read 4.99985 V.
    ''' </summary>
    Public Class VOLTAGES
        Implements clsBadgerIF.IEncodingDataType

        Private _bitCount As Integer = 15
        Private _unit As String = "V"
        Private _strFormatString As String = "0.00000000"
        Private _byteCount As Integer = 2

        Public ReadOnly Property ByteCount() As Integer Implements clsBadgerIF.IEncodingDataType.ByteCount
            Get
                Return _byteCount
            End Get
        End Property

        Public ReadOnly Property FormatString() As String Implements clsBadgerIF.IEncodingDataType.FormatString
            Get
                Return _strFormatString
            End Get
        End Property

        Public Function GetValue(ByVal bytes() As Byte) As Double Implements clsBadgerIF.IEncodingDataType.GetValue

            GetValue = FGEncoding.CalculateBatteryVoltage(bytes(0), bytes(1))

        End Function

        Public ReadOnly Property Unit() As String Implements clsBadgerIF.IEncodingDataType.Unit
            Get
                Return _unit
            End Get
        End Property

        Public Function GetIndexValue(ByVal dblValue As Double) As Long Implements clsBadgerIF.IEncodingDataType.GetIndexValue

            GetIndexValue = FGEncoding.GetIndexValueVoltage(dblValue, _bitCount)

        End Function
    End Class
#End Region

#Region "Specific encoding Types"

    ''' <summary>
    ''' Offset voltage in one byte: 2.5 V plus raw × 5/2^9. Raw 0 reads 2.5 V and raw 255 reads
    ''' 4.990234375 V.
    ''' </summary>
    Public Class BVOLTCMP8B
        Implements clsBadgerIF.IEncodingDataType

        ''' <summary>
        ''' Nine is not the stored width. It sets the LSB to 5/512 here and selects the offset case
        ''' in GetIndexValueVoltage.
        ''' </summary>
        Private _bitCount As Integer = 9
        Private _unit As String = "V"
        Private _strFormatString As String = "0.00000000"
        Private _byteCount As Integer = 1

        Public ReadOnly Property ByteCount() As Integer Implements clsBadgerIF.IEncodingDataType.ByteCount
            Get
                Return _byteCount
            End Get
        End Property

        Public ReadOnly Property FormatString() As String Implements clsBadgerIF.IEncodingDataType.FormatString
            Get
                Return _strFormatString
            End Get
        End Property

        Public Function GetValue(ByVal bytes() As Byte) As Double Implements clsBadgerIF.IEncodingDataType.GetValue
            Dim dblLSB As Double
            Dim rawValue As Long
            Dim dblResult As Double
            'used in UCell/Cell
            rawValue = bytes(0)
            dblLSB = (5 / (2 ^ _bitCount))


            dblResult = 2.5 + (rawValue * dblLSB)

            Return dblResult

        End Function


        Public ReadOnly Property Unit() As String Implements clsBadgerIF.IEncodingDataType.Unit
            Get
                Return _unit
            End Get
        End Property


        Public Function GetIndexValue(ByVal dblValue As Double) As Long Implements clsBadgerIF.IEncodingDataType.GetIndexValue

            GetIndexValue = FGEncoding.GetIndexValueVoltage(dblValue, _bitCount)

        End Function
    End Class

    ''' <summary>
    ''' 23-bit unsigned voltage in three bytes with an LSB of 5/2^23 V.
    ''' </summary>
    Public Class BVOLTLPB24B
        Implements clsBadgerIF.IEncodingDataType

        Private _bitCount As Integer = 23
        Private _unit As String = "V"
        Private _strFormatString As String = "0.0000000000"
        Private _byteCount As Integer = 3

        Public ReadOnly Property ByteCount() As Integer Implements clsBadgerIF.IEncodingDataType.ByteCount
            Get
                Return _byteCount
            End Get
        End Property

        Public ReadOnly Property FormatString() As String Implements clsBadgerIF.IEncodingDataType.FormatString
            Get
                Return _strFormatString
            End Get
        End Property

        Public Function GetValue(ByVal bytes() As Byte) As Double Implements clsBadgerIF.IEncodingDataType.GetValue
            Dim dblLSB As Double
            Dim rawValue As Long
            Dim ByteH, ByteM, ByteL As Long
            Dim dblResult As Double
            'used in Pack Voltage
            ByteL = CLng(bytes(0))
            ByteM = CLng(bytes(1))
            ByteH = CLng(bytes(2))
            ' Bit 7 of the third byte is cleared rather than read as a sign, which keeps the
            ' result below 5 V. 0x7FFFFF reads about 4.9999994 V.
            ByteH = ByteH And &H7FL
            rawValue = ByteH << 16 Or ByteM << 8 Or ByteL

            dblLSB = 5 / (2 ^ _bitCount)

            dblResult = rawValue * dblLSB
            Return dblResult

        End Function


        Public ReadOnly Property Unit() As String Implements clsBadgerIF.IEncodingDataType.Unit
            Get
                Return _unit
            End Get
        End Property


        Public Function GetIndexValue(ByVal dblValue As Double) As Long Implements clsBadgerIF.IEncodingDataType.GetIndexValue

            GetIndexValue = FGEncoding.GetIndexValueVoltage(dblValue, _bitCount)

        End Function
    End Class

    ''' <summary>
    ''' This decodes the 8 bit value from the Spread Sheet
    ''' </summary>
    Public Class BVOLTADC8B
        Implements clsBadgerIF.IEncodingDataType

        Private _bitCount As Integer = 8
        Private _unit As String = "mV"
        Private _strFormatString As String = "0.00000000"
        Private _byteCount As Integer = 1

        Public ReadOnly Property ByteCount() As Integer Implements clsBadgerIF.IEncodingDataType.ByteCount
            Get
                Return _byteCount
            End Get
        End Property

        Public ReadOnly Property FormatString() As String Implements clsBadgerIF.IEncodingDataType.FormatString
            Get
                Return _strFormatString
            End Get
        End Property

        ''' <summary>
        ''' Signed byte in millivolts. Bit 7 is the sign, the magnitude comes from TwosComplement in
        ''' 7 bits, and each count is 5/2^15 V. 0x7F reads about 19.379 mV and 0xFE about -0.305 mV.
        ''' 0x80 gives magnitude 128 and reads -19.53125 mV.
        ''' </summary>
        Public Function GetValue(ByVal bytes() As Byte) As Double Implements clsBadgerIF.IEncodingDataType.GetValue
            Dim dblLSB As Double
            Dim sign As Integer
            Dim rawValue As Long
            Dim dblResult As Double
            Dim byteBitCount As Byte
            rawValue = CLng(bytes(0))
            ' Complementing in 7 bits keeps the sign bit out of the magnitude. The 8 in _bitCount
            ' is used only by GetIndexValue.
            byteBitCount = 7
            sign = 0
            dblLSB = (5 / (2 ^ 15))
            'Use the &H80 (10000000 sign bit)
            sign = CInt((bytes(0) And &H80) / (&H80))

            If sign = 0 Then
                ' positive value
                dblResult = rawValue * dblLSB
            Else
                ' negative value
                rawValue = FGEncoding.TwosComplement(rawValue, byteBitCount)
                dblResult = (rawValue * dblLSB) * -1
            End If

            Return (dblResult * 1000)

        End Function


        Public ReadOnly Property Unit() As String Implements clsBadgerIF.IEncodingDataType.Unit
            Get
                Return _unit
            End Get
        End Property


        ''' <summary>
        ''' Inverse in millivolts. Negative input is complemented in 8 bits and then bit 7 is forced
        ''' on; positive input is kept to 7 bits. -0.30517578125 mV gives magnitude 2 and index
        ''' 0xFE. 19.379 mV gives 127, and 20 mV gives 131, which the 0x7F mask cuts to 3.
        ''' </summary>
        Public Function GetIndexValue(ByVal dblValue As Double) As Long Implements clsBadgerIF.IEncodingDataType.GetIndexValue
            Dim dblLSB As Double
            Dim lngValue As Long

            dblLSB = (5 / (2 ^ 15))
            'BVOLTADC8B datatype provides the value in mV
            dblValue = dblValue / 1000
            If CLng(dblValue / dblLSB) < 0 Then
                lngValue = CLng(Math.Abs(dblValue) / dblLSB)
                lngValue = FGEncoding.TwosComplement(lngValue, CByte(_bitCount))
                lngValue = lngValue Or CLng(2 ^ (_bitCount - 1))
            Else
                lngValue = CLng(dblValue / dblLSB)
                lngValue = lngValue And &H7FL
            End If

            Return lngValue
        End Function
    End Class

    ''' <summary>
    ''' Unsigned byte in millivolts with an LSB of 5/2^15 V. Raw 100 reads 15.2587890625 mV and raw
    ''' 255 about 38.91 mV.
    ''' </summary>
    Public Class BVOLTHYST8B
        Implements clsBadgerIF.IEncodingDataType

        Private _bitCount As Integer = 8
        Private _unit As String = "mV"
        Private _strFormatString As String = "0.00000000"
        Private _byteCount As Integer = 1

        Public ReadOnly Property ByteCount() As Integer Implements clsBadgerIF.IEncodingDataType.ByteCount
            Get
                Return _byteCount
            End Get
        End Property

        Public ReadOnly Property FormatString() As String Implements clsBadgerIF.IEncodingDataType.FormatString
            Get
                Return _strFormatString
            End Get
        End Property

        Public Function GetValue(ByVal bytes() As Byte) As Double Implements clsBadgerIF.IEncodingDataType.GetValue
            Dim dblLSB As Double
            Dim rawValue As Long
            Dim dblResult As Double
            'used in cThresh and VoltsHyst
            rawValue = CLng(bytes(0))
            dblLSB = (5 / (2 ^ 15))
            dblResult = rawValue * dblLSB

            Return (dblResult * 1000)
        End Function


        Public ReadOnly Property Unit() As String Implements clsBadgerIF.IEncodingDataType.Unit
            Get
                Return _unit
            End Get
        End Property


        Public Function GetIndexValue(ByVal dblValue As Double) As Long Implements clsBadgerIF.IEncodingDataType.GetIndexValue
            Dim dblLSB As Double
            Dim lngValue As Long

            dblLSB = (5 / (2 ^ 15))
            'BVOLTHYST8B datatype provides the value in mV
            dblValue = dblValue / 1000
            lngValue = CLng((dblValue / dblLSB))
            ' From about 38.99 mV upward the rounded count reaches 256 and wraps under the mask.
            lngValue = lngValue And &HFFL
            Return lngValue
        End Function
    End Class

    ''' <summary>
    ''' Unsigned byte over 2^15, scaled by a numerator: 1 in the interface GetValue, or the caller's
    ''' RBIAS in the overload below.
    ''' </summary>
    Public Class BTHERMADC8B
        Implements clsBadgerIF.IEncodingDataType

        Private _bitCount As Integer = 8
        Private _unit As String = "V"
        Private _strFormatString As String = "0.00000000"
        Private _byteCount As Integer = 1

        Public ReadOnly Property ByteCount() As Integer Implements clsBadgerIF.IEncodingDataType.ByteCount
            Get
                Return _byteCount
            End Get
        End Property

        Public ReadOnly Property FormatString() As String Implements clsBadgerIF.IEncodingDataType.FormatString
            Get
                Return _strFormatString
            End Get
        End Property

        Public Function GetValue(ByVal bytes() As Byte) As Double Implements clsBadgerIF.IEncodingDataType.GetValue
            Dim dblLSB As Double
            Dim rawValue As Long
            Dim dblNumerator As Double
            Dim dblResult As Double
            'used in Therm
            rawValue = CLng(bytes(0))
            dblNumerator = 1

            dblLSB = dblNumerator / (2 ^ 15)
            dblResult = rawValue * dblLSB

            Return dblResult
        End Function

        ''' <summary>
        ''' This overload is not part of IEncodingDataType, so only code that holds a BTHERMADC8B
        ''' reference can call it; the object GetValueGeneric uses cannot. RBIAS 2.7 with raw 128
        ''' gives 2.7 × 128 / 32768 = 0.010546875.
        ''' </summary>
        Public Function GetValue(ByVal bytes() As Byte, ByVal dblRBIAS As Double) As Double
            Dim dblLSB As Double
            Dim rawValue As Long
            Dim dblResult As Double
            rawValue = CLng(bytes(0))

            dblLSB = dblRBIAS / (2 ^ 15)
            dblResult = rawValue * dblLSB

            Return dblResult
        End Function

        Public ReadOnly Property Unit() As String Implements clsBadgerIF.IEncodingDataType.Unit
            Get
                Return _unit
            End Get
        End Property

        Public Function GetIndexValue(ByVal dblValue As Double) As Long Implements clsBadgerIF.IEncodingDataType.GetIndexValue
            Dim lngValue As Long
            'we retrieve the requested value, once it's available we can calucalte the index values using RBIAS
            lngValue = 0
            Return lngValue
        End Function
    End Class

    ''' <summary>
    ''' Signed byte in milliamperes with an LSB of (5/2^15) / 0.125 = 0.001220703125 A. 0x10 reads
    ''' 19.53125 mA and 0xFF reads -1.220703125 mA.
    ''' </summary>
    Public Class BCURRMADC8B
        Implements clsBadgerIF.IEncodingDataType

        Private _bitCount As Integer = 8
        Private _unit As String = "mA"
        Private _strFormatString As String = "0.00000000"
        Private _byteCount As Integer = 1

        Public ReadOnly Property ByteCount() As Integer Implements clsBadgerIF.IEncodingDataType.ByteCount
            Get
                Return _byteCount
            End Get
        End Property
        Public ReadOnly Property FormatString() As String Implements clsBadgerIF.IEncodingDataType.FormatString
            Get
                Return _strFormatString
            End Get
        End Property
        Public Function GetValue(ByVal bytes() As Byte) As Double Implements clsBadgerIF.IEncodingDataType.GetValue
            Dim dblLSB As Double
            Dim sign As Integer
            Dim byteBitCount As Byte
            Dim rawValue As Long
            Dim dblResult As Double
            'product specific value! changes with each device type
            rawValue = CLng(bytes(0))
            byteBitCount = 7
            sign = 0
            dblLSB = ((5 / (2 ^ 15)) / 0.125)
            sign = CInt((bytes(0) And &H80) / (&H80))

            If sign = 0 Then
                ' positive value
                dblResult = rawValue * dblLSB
            Else
                ' negative value
                rawValue = FGEncoding.TwosComplement(bytes(0), byteBitCount)
                dblResult = rawValue * dblLSB * -1
            End If
            Return dblResult * 1000
        End Function


        Public ReadOnly Property Unit() As String Implements clsBadgerIF.IEncodingDataType.Unit
            Get
                Return _unit
            End Get
        End Property

        Public Function GetIndexValue(ByVal dblValue As Double) As Long Implements clsBadgerIF.IEncodingDataType.GetIndexValue
            Dim dblLSB As Double
            Dim lngValue As Long
            dblLSB = ((5 / (2 ^ 15)) / 0.125)
            dblValue = dblValue / 1000
            ' Same sign-and-magnitude encoding as BVOLTADC8B with this LSB. -1.220703125 mA gives
            ' magnitude 1, complement 0xFF and index 0xFF. Positive input is kept to 7 bits.
            If CLng(dblValue / dblLSB) < 0 Then
                lngValue = CLng(Math.Abs(dblValue) / dblLSB)

                lngValue = FGEncoding.TwosComplement(lngValue, CByte(_bitCount))
                lngValue = lngValue Or CLng(2 ^ (_bitCount - 1))
            Else
                lngValue = CLng(dblValue / dblLSB)
                lngValue = lngValue And &H7FL
            End If


            Return lngValue
        End Function
    End Class

    ''' <summary>
    ''' Signed 16-bit current in amperes with an LSB of 5/2^15. Bit 7 of the second byte is the
    ''' sign.
    ''' </summary>
    Public Class CURRENT
        Implements clsBadgerIF.IEncodingDataType

        Private _bitCount As Integer = 15
        Private _unit As String = "A"
        Private _strFormatString As String = "0.00000000"
        Private _byteCount As Integer = 2

        Public ReadOnly Property ByteCount() As Integer Implements clsBadgerIF.IEncodingDataType.ByteCount
            Get
                Return _byteCount
            End Get
        End Property
        Public ReadOnly Property FormatString() As String Implements clsBadgerIF.IEncodingDataType.FormatString
            Get
                Return _strFormatString
            End Get
        End Property
        Public Function GetValue(ByVal bytes() As Byte) As Double Implements clsBadgerIF.IEncodingDataType.GetValue
            Dim dblLSB As Double
            Dim rawValue As Long
            Dim sign As Integer
            Dim Result As Double
            Dim MSB0, MSB1 As Long

            MSB0 = CLng(bytes(0))
            MSB1 = CLng(bytes(1))

            sign = 0
            dblLSB = (5 / (2 ^ 15))
            rawValue = MSB1 << 8 Or MSB0
            ' This gives 0 or 128, not 0 or 1, but only the test against 0 matters.
            sign = CInt(MSB1 And &H80)
            If sign = 0 Then
                Result = rawValue * dblLSB
            Else
                ' The 15-bit complement drops the sign bit, so 0xFFFE gives magnitude 2 and reads
                ' about -0.000305 A.
                rawValue = FGEncoding.TwosComplement(rawValue, CByte(_bitCount))
                Result = rawValue * dblLSB * -1
            End If

            Return Result
        End Function


        Public ReadOnly Property Unit() As String Implements clsBadgerIF.IEncodingDataType.Unit
            Get
                Return _unit
            End Get
        End Property


        Public Function GetIndexValue(ByVal dblValue As Double) As Long Implements clsBadgerIF.IEncodingDataType.GetIndexValue
            Dim dblLSB As Double
            Dim lngValue As Long
            dblLSB = 5 / (2 ^ _bitCount)
            ' Negative input sets bit 15 after a 15-bit complement. -0.00030517578125 A gives
            ' 0x7FFE and then 0xFFFE, matching what GetValue decodes.
            If CLng(dblValue / dblLSB) < 0 Then
                lngValue = CLng(Math.Abs(dblValue) / dblLSB)
                lngValue = FGEncoding.TwosComplement(lngValue, CByte(_bitCount))
                lngValue = lngValue Or CLng(2 ^ _bitCount)
            Else
                lngValue = CLng(dblValue / dblLSB)
                ' Positive input is kept to 15 bits, so 5 A, which is 32768 counts, wraps to 0.
                lngValue = lngValue And &H7FFFL
            End If

            Return lngValue
        End Function
    End Class
    ''' <summary>
    ''' Signed 24-bit current in amperes with an LSB of 5/2^23. The sign is bit 7 of the third byte,
    ''' and a negative value is complemented in 23 bits, so 0xFFFFFF reads about -0.000000596 A.
    ''' </summary>
    Public Class BCURRLP24B
        Implements clsBadgerIF.IEncodingDataType

        Private _bitCount As Integer = 23
        Private _unit As String = "A"
        Private _strFormatString As String = "0.00000000"
        Private _byteCount As Integer = 3

        Public ReadOnly Property ByteCount() As Integer Implements clsBadgerIF.IEncodingDataType.ByteCount
            Get
                Return _byteCount
            End Get
        End Property
        Public ReadOnly Property FormatString() As String Implements clsBadgerIF.IEncodingDataType.FormatString
            Get
                Return _strFormatString
            End Get
        End Property
        Public Function GetValue(ByVal bytes() As Byte) As Double Implements clsBadgerIF.IEncodingDataType.GetValue
            Dim dblLSB As Double
            Dim rawValue As Long
            Dim sign As Integer
            Dim Result As Double
            Dim MSB0, MSB1, MSB2 As Long

            MSB0 = CLng(bytes(0))
            MSB1 = CLng(bytes(1))
            MSB2 = CLng(bytes(2))
            sign = 0

            dblLSB = (5 / (2 ^ _bitCount))
            rawValue = MSB2 << 16 Or MSB1 << 8 Or MSB0
            sign = CInt((MSB2 And &H80) / (&H80))

            If sign = 0 Then
                Result = rawValue * dblLSB
            Else
                rawValue = FGEncoding.TwosComplement(rawValue, CByte(_bitCount))
                Result = rawValue * dblLSB * -1
            End If

            Return Result
        End Function


        Public ReadOnly Property Unit() As String Implements clsBadgerIF.IEncodingDataType.Unit
            Get
                Return _unit
            End Get
        End Property


        Public Function GetIndexValue(ByVal dblValue As Double) As Long Implements clsBadgerIF.IEncodingDataType.GetIndexValue
            Dim dblLSB As Double
            Dim lngValue As Long
            dblLSB = 5 / (2 ^ _bitCount)
            ' Negative input sets bit 23, which GetDataArrayFromIndex places in bit 7 of the third
            ' byte where GetValue looks for the sign.
            If CLng(dblValue / dblLSB) < 0 Then
                lngValue = CLng(Math.Abs(dblValue) / dblLSB)
                lngValue = FGEncoding.TwosComplement(lngValue, CByte(_bitCount))
                lngValue = lngValue Or CLng(2 ^ _bitCount)
            Else
                lngValue = CLng(dblValue / dblLSB)
                lngValue = lngValue And &H7FFFFFL
            End If

            Return lngValue
        End Function
    End Class

    ''' <summary>
    ''' Signed 32-bit current in amperes with an LSB of 5/2^31. The sign is bit 7 of the fourth
    ''' byte, and a negative value is complemented in 31 bits. The bytes are shifted as Long, so
    ''' byte 3 shifted by 24 does not overflow.
    ''' </summary>
    Public Class BCURR32B
        Implements clsBadgerIF.IEncodingDataType

        Private _bitCount As Integer = 31
        Private _unit As String = "A"
        Private _strFormatString As String = "0.0000000000"
        Private _byteCount As Integer = 4

        Public ReadOnly Property ByteCount() As Integer Implements clsBadgerIF.IEncodingDataType.ByteCount
            Get
                Return _byteCount
            End Get
        End Property


        Public ReadOnly Property FormatString() As String Implements clsBadgerIF.IEncodingDataType.FormatString
            Get
                Return _strFormatString
            End Get
        End Property

        Public Function GetValue(ByVal bytes() As Byte) As Double Implements clsBadgerIF.IEncodingDataType.GetValue
            Dim dblLSB As Double
            Dim rawValue As Long
            Dim sign As Integer
            Dim Result As Double
            Dim MSB0, MSB1, MSB2, MSB3 As Long

            MSB0 = CLng(bytes(0))
            MSB1 = CLng(bytes(1))
            MSB2 = CLng(bytes(2))
            MSB3 = CLng(bytes(3))
            sign = 0
            'product specific value! changes with each device type
            dblLSB = 5 / (2 ^ _bitCount)
            rawValue = MSB3 << 24 Or MSB2 << 16 Or MSB1 << 8 Or MSB0
            sign = CInt((MSB3 And &H80) / (&H80))

            If sign = 0 Then
                Result = rawValue * dblLSB
            Else
                rawValue = FGEncoding.TwosComplement(rawValue, CByte(_bitCount))
                Result = rawValue * dblLSB * -1
            End If
            Return Result
        End Function


        Public ReadOnly Property Unit() As String Implements clsBadgerIF.IEncodingDataType.Unit
            Get
                Return _unit
            End Get
        End Property


        Public Function GetIndexValue(ByVal dblValue As Double) As Long Implements clsBadgerIF.IEncodingDataType.GetIndexValue
            Dim dblLSB As Double
            Dim lngValue As Long
            'product specific value! changes with each device type
            dblLSB = 5 / (2 ^ _bitCount)
            ' Negative input sets bit 31 (2^31) after a 31-bit complement, and positive input is
            ' kept to 31 bits.
            If CLng(dblValue / dblLSB) < 0 Then
                lngValue = CLng(Math.Abs(dblValue) / dblLSB)
                lngValue = FGEncoding.TwosComplement(lngValue, CByte(_bitCount))
                lngValue = lngValue Or CLng(2 ^ _bitCount)
            Else
                lngValue = CLng(dblValue / dblLSB)
                lngValue = lngValue And &H7FFFFFFFL
            End If


            Return lngValue
        End Function
    End Class

    ''' <summary>
    ''' Unsigned byte in amperes with an LSB of 5/2^9, so raw 255 reads 2.490234375 A.
    ''' </summary>
    Public Class BCURR8B
        Implements clsBadgerIF.IEncodingDataType

        Private _bitCount As Integer = 8
        Private _unit As String = "A"
        Private _strFormatString As String = "0.00000000"
        Private _byteCount As Integer = 1

        Public ReadOnly Property ByteCount() As Integer Implements clsBadgerIF.IEncodingDataType.ByteCount
            Get
                Return _byteCount
            End Get
        End Property
        Public ReadOnly Property FormatString() As String Implements clsBadgerIF.IEncodingDataType.FormatString
            Get
                Return _strFormatString
            End Get
        End Property
        Public Function GetValue(ByVal bytes() As Byte) As Double Implements clsBadgerIF.IEncodingDataType.GetValue
            Dim dblLSB As Double
            Dim rawValue As Long
            Dim Result As Double
            Dim MSB0 As Long

            MSB0 = CLng(bytes(0))
            dblLSB = 5 / (2 ^ 9)

            rawValue = MSB0

            Result = rawValue * dblLSB

            Return Result
        End Function


        Public ReadOnly Property Unit() As String Implements clsBadgerIF.IEncodingDataType.Unit
            Get
                Return _unit
            End Get
        End Property


        Public Function GetIndexValue(ByVal dblValue As Double) As Long Implements clsBadgerIF.IEncodingDataType.GetIndexValue
            Dim dblLSB As Double
            Dim lngValue As Long
            'product specific value! changes with each device type
            dblLSB = 5 / (2 ^ 9)
            ' 1 A gives 102.4, which rounds to 102.
            lngValue = CLng(dblValue / dblLSB)
            lngValue = lngValue And &HFFL
            Return lngValue
        End Function
    End Class

    ''' <summary>
    ''' This is code for BCURRUNL
    ''' </summary>
    ''' <remarks>Normally for a 15 bit current we would multiply the LSB by the required number of bytes 
    ''' to get the correct raw value (ADC), because we only need 1 byte. Please scroll up and look  at 
    ''' <![CDATA[ Public Class BCURRLP24B
    '''    Implements clsBadgerIF.IEncodingDataType
    ''' And Public Class BCURR32B
    '''    Implements clsBadgerIF.IEncodingDataType  for example on 15 bit current calculations]]>
    ''' </remarks>
    Public Class BCURRUNL8B
        Implements clsBadgerIF.IEncodingDataType

        Private _bitCount As Integer = 8
        Private _unit As String = "mA"
        Private _strFormatString As String = "0.00000000"
        Private _byteCount As Integer = 1
        Public ReadOnly Property ByteCount() As Integer Implements clsBadgerIF.IEncodingDataType.ByteCount
            Get
                Return _byteCount
            End Get
        End Property
        Public ReadOnly Property FormatString() As String Implements clsBadgerIF.IEncodingDataType.FormatString
            Get
                Return _strFormatString
            End Get
        End Property
        ''' <summary>
        ''' This procedure passes the value to calculate to CalculateCurrent15Bit function
        ''' </summary>
        ''' <param name="bytes">bytes collected from our byte array</param>
        ''' <returns>Returns the new calculated value</returns>
        Public Function GetValue(ByVal bytes() As Byte) As Double Implements clsBadgerIF.IEncodingDataType.GetValue

            ' BCURRDIFF8B and BCURRQH8B use the same one-byte scaling through this helper. It
            ' gives amperes, and the unit is mA.
            Return FGEncoding.CalculateCurrent15Bit(bytes(0)) * 1000

        End Function


        Public ReadOnly Property Unit() As String Implements clsBadgerIF.IEncodingDataType.Unit
            Get
                Return _unit
            End Get
        End Property


        Public Function GetIndexValue(ByVal dblValue As Double) As Long Implements clsBadgerIF.IEncodingDataType.GetIndexValue

            ' The mA value is turned back into amperes before the helper runs, and the boxed Long
            ' it returns widens into the result. 30.517578125 mA gives 200.
            GetIndexValue = FGEncoding.CalculateIndexValueForCurrent15Bit(dblValue / 1000)

        End Function
    End Class

    ''' <summary>
    ''' This is code for BCURRDIFF
    ''' </summary>
    ''' <remarks>Normally for a 15 bit current we would multiply the LSB by the required number of bytes 
    ''' to get the correct raw value (ADC), because we only need 1 byte. Please scroll up and look  at 
    ''' <![CDATA[ Public Class BCURRLP24B
    '''    Implements clsBadgerIF.IEncodingDataType
    ''' And Public Class BCURR32B
    '''    Implements clsBadgerIF.IEncodingDataType  for example on 15 bit current calculations]]>
    ''' </remarks>
    Public Class BCURRDIFF8B
        Implements clsBadgerIF.IEncodingDataType

        Private _bitCount As Integer = 8
        Private _unit As String = "mA"
        Private _strFormatString As String = "0.00000000"
        Private _byteCount As Integer = 1

        Public ReadOnly Property ByteCount() As Integer Implements clsBadgerIF.IEncodingDataType.ByteCount
            Get
                Return _byteCount
            End Get
        End Property
        Public ReadOnly Property FormatString() As String Implements clsBadgerIF.IEncodingDataType.FormatString
            Get
                Return _strFormatString
            End Get
        End Property
        ''' <summary>
        ''' Same one-byte scaling as BCURRUNL8B: raw 200 reads 30.517578125 mA.
        ''' </summary>
        Public Function GetValue(ByVal bytes() As Byte) As Double Implements clsBadgerIF.IEncodingDataType.GetValue

            Return FGEncoding.CalculateCurrent15Bit(bytes(0)) * 1000

        End Function


        Public ReadOnly Property Unit() As String Implements clsBadgerIF.IEncodingDataType.Unit
            Get
                Return _unit
            End Get
        End Property


        Public Function GetIndexValue(ByVal dblValue As Double) As Long Implements clsBadgerIF.IEncodingDataType.GetIndexValue

            Dim lngValue As Long
            ' Same round trip as BCURRUNL8B. 30.517578125 mA gives 200, and values from about 39
            ' mA upward wrap in the low byte.
            lngValue = CLng(FGEncoding.CalculateIndexValueForCurrent15Bit(dblValue / 1000))
            Return lngValue

        End Function
    End Class

    ''' <summary>
    ''' This is code for BCURRQH8B
    ''' </summary>
    ''' <remarks>Normally for a 15 bit current we would multiply the LSB by the required number of bytes 
    ''' to get the correct raw value (ADC), because we only need 1 byte. Please scroll up and look  at 
    ''' <![CDATA[ Public Class BCURRLP24B
    '''    Implements clsBadgerIF.IEncodingDataType
    ''' And Public Class BCURR32B
    '''    Implements clsBadgerIF.IEncodingDataType  for example on 15 bit current calculations]]>
    ''' </remarks>
    Public Class BCURRQH8B
        Implements clsBadgerIF.IEncodingDataType

        Private _bitCount As Integer = 8
        Private _unit As String = "mA"
        Private _strFormatString As String = "0.00000000"
        Private _byteCount As Integer = 1

        Public ReadOnly Property ByteCount() As Integer Implements clsBadgerIF.IEncodingDataType.ByteCount
            Get
                Return _byteCount
            End Get
        End Property
        Public ReadOnly Property FormatString() As String Implements clsBadgerIF.IEncodingDataType.FormatString
            Get
                Return _strFormatString
            End Get
        End Property
        Public Function GetValue(ByVal bytes() As Byte) As Double Implements clsBadgerIF.IEncodingDataType.GetValue

            ' Raw 1 reads 0.152587890625 mA, the smallest non-zero step of this type.
            Return FGEncoding.CalculateCurrent15Bit(bytes(0)) * 1000

        End Function


        Public ReadOnly Property Unit() As String Implements clsBadgerIF.IEncodingDataType.Unit
            Get
                Return _unit
            End Get
        End Property


        Public Function GetIndexValue(ByVal dblValue As Double) As Long Implements clsBadgerIF.IEncodingDataType.GetIndexValue

            'we store the index for the value just requested, once the value is known (this class)
            'we can parse the correct raw value (Index) byte
            Dim lngValue As Long
            lngValue = CLng(FGEncoding.CalculateIndexValueForCurrent15Bit(dblValue / 1000))
            Return lngValue

        End Function
    End Class

    ''' <summary>
    ''' Kelvin with a fixed offset of 243 and 1 K per count. Raw 50 reads 293 K, the range is 243 to
    ''' 498 K, and the "0" format shows whole kelvin.
    ''' </summary>
    Public Class BTEMP8B
        Implements clsBadgerIF.IEncodingDataType

        Private _bitCount As Integer = 8
        Private _unit As String = "K"
        Private _strFormatString As String = "0"
        Private _byteCount As Integer = 1

        Public ReadOnly Property ByteCount() As Integer Implements clsBadgerIF.IEncodingDataType.ByteCount
            Get
                Return _byteCount
            End Get
        End Property
        Public ReadOnly Property FormatString() As String Implements clsBadgerIF.IEncodingDataType.FormatString
            Get
                Return _strFormatString
            End Get
        End Property
        Public Function GetValue(ByVal bytes() As Byte) As Double Implements clsBadgerIF.IEncodingDataType.GetValue
            Dim dblLSB As Double
            Dim rawValue As Long
            Dim dblResult As Double
            'Used in Temp and @PCB Temp
            rawValue = CLng(bytes(0))
            'product specific value! changes with each device type
            dblLSB = 1
            dblResult = rawValue * dblLSB + 243
            Return dblResult
        End Function


        Public ReadOnly Property Unit() As String Implements clsBadgerIF.IEncodingDataType.Unit
            Get
                Return _unit
            End Get
        End Property


        Public Function GetIndexValue(ByVal dblValue As Double) As Long Implements clsBadgerIF.IEncodingDataType.GetIndexValue
            Dim dblLSB As Double
            Dim lngValue As Long
            'product specific value! changes with each device type
            dblLSB = 1


            ' The offset is removed before scaling. A value below 243 K goes negative and wraps
            ' under the mask, so 242 K gives 255.
            lngValue = CLng((dblValue - 243) / dblLSB)


            lngValue = lngValue And &HFFL
            Return lngValue
        End Function
    End Class
    ''' <summary>
    ''' Unsigned 16-bit kelvin at 0.0625 K per count, so 0x1250 (4688) reads 293.000 K.
    ''' </summary>
    Public Class BTEMP16B
        Implements clsBadgerIF.IEncodingDataType

        Private _bitCount As Integer = 16
        Private _unit As String = "K"
        Private _strFormatString As String = "0.000"
        Private _byteCount As Integer = 2

        Public ReadOnly Property ByteCount() As Integer Implements clsBadgerIF.IEncodingDataType.ByteCount
            Get
                Return _byteCount
            End Get
        End Property
        Public ReadOnly Property FormatString() As String Implements clsBadgerIF.IEncodingDataType.FormatString
            Get
                Return _strFormatString
            End Get
        End Property
        Public Function GetValue(ByVal bytes() As Byte) As Double Implements clsBadgerIF.IEncodingDataType.GetValue
            Dim dblLSB As Double
            Dim MSB0, MSB1, rawValue As Long
            Dim dblValue As Double
            MSB0 = CLng(bytes(0))
            MSB1 = CLng(bytes(1))
            dblLSB = 0.0625
            rawValue = MSB1 << 8 Or MSB0
            'product specific value! changes with each device type

            dblValue = rawValue * dblLSB
            Return dblValue
        End Function


        Public ReadOnly Property Unit() As String Implements clsBadgerIF.IEncodingDataType.Unit
            Get
                Return _unit
            End Get
        End Property


        Public Function GetIndexValue(ByVal dblValue As Double) As Long Implements clsBadgerIF.IEncodingDataType.GetIndexValue
            Dim dblLSB As Double
            Dim lngValue As Long
            'product specific value! changes with each device type
            dblLSB = 0.0625

            ' 293 K gives 4688. Values from about 4096 K upward pass 0xFFFF and wrap.
            lngValue = CLng((dblValue / dblLSB))


            lngValue = lngValue And &HFFFFL
            Return lngValue
        End Function
    End Class


    ''' <summary>
    ''' This decodes the BTEMPHYST 8 bit value from the Spread Sheet
    ''' </summary>
    Public Class BTEMPHYST8B
        Implements clsBadgerIF.IEncodingDataType

        Private _bitCount As Integer = 8
        Private _unit As String = "K"
        Private _strFormatString As String = "0"
        Private _byteCount As Integer = 1
        Public ReadOnly Property ByteCount() As Integer Implements clsBadgerIF.IEncodingDataType.ByteCount
            Get
                Return _byteCount
            End Get
        End Property
        Public ReadOnly Property FormatString() As String Implements clsBadgerIF.IEncodingDataType.FormatString
            Get
                Return _strFormatString
            End Get
        End Property
        ''' <summary>
        ''' Unlike BTEMP8B there is no offset: the raw byte is the kelvin figure, so raw 5 reads 5
        ''' K.
        ''' </summary>
        Public Function GetValue(ByVal bytes() As Byte) As Double Implements clsBadgerIF.IEncodingDataType.GetValue
            Dim dblLSB As Double
            Dim rawValue As Long
            Dim dblResult As Double

            rawValue = CLng(bytes(0))
            'product specific value! changes with each device type
            dblLSB = 1
            dblResult = rawValue * dblLSB

            Return dblResult

        End Function
        Public ReadOnly Property Unit() As String Implements clsBadgerIF.IEncodingDataType.Unit
            Get
                Return _unit
            End Get
        End Property


        Public Function GetIndexValue(ByVal dblValue As Double) As Long Implements clsBadgerIF.IEncodingDataType.GetIndexValue
            Dim dblLSB As Double
            Dim lngValue As Long
            'product specific value! changes with each device type
            dblLSB = 1


            lngValue = CLng((dblValue / dblLSB))


            lngValue = lngValue And &HFFL
            Return lngValue
        End Function
    End Class

    ''' <summary>
    ''' Unsigned 16-bit capacity at 0.001 Ah per count. 0x0BB8 (3000) reads 3.0 Ah, and the top
    ''' value reads 65.535 Ah.
    ''' </summary>
    Public Class BCAP
        Implements clsBadgerIF.IEncodingDataType

        Private _bitCount As Integer = 16
        Private _unit As String = "Ah"
        Private _strFormatString As String = "0.00000000"
        Private _byteCount As Integer = 2

        Public ReadOnly Property ByteCount() As Integer Implements clsBadgerIF.IEncodingDataType.ByteCount
            Get
                Return _byteCount
            End Get
        End Property
        Public ReadOnly Property FormatString() As String Implements clsBadgerIF.IEncodingDataType.FormatString
            Get
                Return _strFormatString
            End Get
        End Property
        Public Function GetValue(ByVal bytes() As Byte) As Double Implements clsBadgerIF.IEncodingDataType.GetValue
            Dim dblLSB As Double
            Dim rawValue As Long
            Dim dblValue As Double
            Dim MSB0, MSB1 As Long
            'Capacity is a 16 bit value

            MSB0 = CLng(bytes(0))
            MSB1 = CLng(bytes(1))
            'how many bytes
            'product specific value! changes with each device type
            dblLSB = 0.001
            rawValue = MSB1 << 8 Or MSB0
            dblValue = rawValue * dblLSB
            Return dblValue
        End Function


        Public ReadOnly Property Unit() As String Implements clsBadgerIF.IEncodingDataType.Unit
            Get
                Return _unit
            End Get
        End Property


        Public Function GetIndexValue(ByVal dblValue As Double) As Long Implements clsBadgerIF.IEncodingDataType.GetIndexValue
            Dim dblLSB As Double
            Dim lngValue As Long
            'product specific value! changes with each device type
            dblLSB = 0.001

            ' 3.0 Ah gives 3000, and the mask keeps the result to two bytes.
            lngValue = CLng(dblValue / dblLSB)


            lngValue = lngValue And &HFFFFL
            Return lngValue
        End Function
    End Class

    ''' <summary>
    ''' Raw unsigned byte with no scaling and no unit, shown as an integer.
    ''' </summary>
    Public Class UNS
        Implements clsBadgerIF.IEncodingDataType

        Private _bitCount As Integer = 8
        Private _unit As String = ""
        Private _strFormatString As String = "0"
        Private _byteCount As Integer = 1

        Public ReadOnly Property ByteCount() As Integer Implements clsBadgerIF.IEncodingDataType.ByteCount
            Get
                Return _byteCount
            End Get
        End Property
        Public ReadOnly Property FormatString() As String Implements clsBadgerIF.IEncodingDataType.FormatString
            Get
                Return _strFormatString
            End Get
        End Property
        Public Function GetValue(ByVal bytes() As Byte) As Double Implements clsBadgerIF.IEncodingDataType.GetValue
            'For Unsigned Values
            Dim rawValue As Long
            rawValue = CLng(bytes(0))
            Return rawValue
        End Function


        Public ReadOnly Property Unit() As String Implements clsBadgerIF.IEncodingDataType.Unit
            Get
                Return _unit
            End Get
        End Property

        Public Function GetIndexValue(ByVal dblValue As Double) As Long Implements clsBadgerIF.IEncodingDataType.GetIndexValue
            Dim dblLSB As Double
            Dim lngValue As Long

            dblLSB = 1

            ' Fractions round to the nearest integer with ties to even, and 256 wraps to 0.
            lngValue = CLng(dblValue / dblLSB)


            lngValue = lngValue And &HFFL
            Return lngValue
        End Function
    End Class

    ''' <summary>
    ''' Raw unsigned 16-bit little-endian value, so bytes 34 12 give 4660.
    ''' </summary>
    Public Class UNS2B
        Implements clsBadgerIF.IEncodingDataType

        Private _bitCount As Integer = 16
        Private _unit As String = ""
        Private _strFormatString As String = "0"
        Private _byteCount As Integer = 2

        Public ReadOnly Property ByteCount() As Integer Implements clsBadgerIF.IEncodingDataType.ByteCount
            Get
                Return _byteCount
            End Get
        End Property
        Public ReadOnly Property FormatString() As String Implements clsBadgerIF.IEncodingDataType.FormatString
            Get
                Return _strFormatString
            End Get
        End Property
        Public Function GetValue(ByVal bytes() As Byte) As Double Implements clsBadgerIF.IEncodingDataType.GetValue
            'for unsigned values
            Dim MSB0, MSB1, rawValue As Long

            MSB0 = CLng(bytes(0))
            MSB1 = CLng(bytes(1))
            rawValue = MSB1 << 8 Or MSB0
            Return rawValue
        End Function


        Public ReadOnly Property Unit() As String Implements clsBadgerIF.IEncodingDataType.Unit
            Get
                Return _unit
            End Get
        End Property

        Public Function GetIndexValue(ByVal dblValue As Double) As Long Implements clsBadgerIF.IEncodingDataType.GetIndexValue
            Dim dblLSB As Double
            Dim lngValue As Long

            dblLSB = 1

            lngValue = CLng(dblValue / dblLSB)


            lngValue = lngValue And &HFFFFL
            Return lngValue
        End Function
    End Class

    ''' <summary>
    ''' This decodes the RES 16 bit value from the Spread Sheet
    ''' </summary>
    Public Class RES
        Implements clsBadgerIF.IEncodingDataType

        Private _bitCount As Integer = 16
        Private _unit As String = "ohms"
        Private _strFormatString As String = "0.00000000"
        Private _byteCount As Integer = 2

        Public ReadOnly Property ByteCount() As Integer Implements clsBadgerIF.IEncodingDataType.ByteCount
            Get
                Return _byteCount
            End Get
        End Property
        Public ReadOnly Property FormatString() As String Implements clsBadgerIF.IEncodingDataType.FormatString
            Get
                Return _strFormatString
            End Get
        End Property
        ''' <summary>
        ''' Reads the two bytes as a HalfEncoding value and reports it in ohms. A new HalfEncoding
        ''' is created per call, so no intermediate state is shared.
        ''' </summary>
        Public Function GetValue(ByVal bytes() As Byte) As Double Implements clsBadgerIF.IEncodingDataType.GetValue
            Dim dblResult As Double
            Dim halfObj As New clsFGEncoding.HalfEncoding
            dblResult = halfObj.GetValue(bytes)
            Return dblResult
        End Function


        Public ReadOnly Property Unit() As String Implements clsBadgerIF.IEncodingDataType.Unit
            Get
                Return _unit
            End Get
        End Property


        Public Function GetIndexValue(ByVal dblValue As Double) As Long Implements clsBadgerIF.IEncodingDataType.GetIndexValue

            Return 0

        End Function
    End Class

    ''' <summary>
    ''' Decodes a 16-bit floating-point layout: exponent in bits 11 to 15 with a bias of 15, sign in
    ''' bit 10, and a 10-bit mantissa in bits 0 to 9. The value is sign × (2^(e−15) + m × 2^(e−25)),
    ''' so bytes 00 7A give e = 15 and m = 512 and read 1.5.
    ''' </summary>
    Public Class HalfEncoding
        Implements clsBadgerIF.IEncodingDataType
        ''' <summary>
        ''' These fields hold the intermediate results of the last GetValue or Double2Half. One
        ''' instance should therefore not be used to decode two values at the same time.
        ''' </summary>
        Private _byte0 As Long
        Private _byte1 As Long
        Private _Exponent As Integer
        Private _Sign As Integer
        Private _Mantissa As Integer
        Private _N As Integer
        Private _ExponentValue As Double
        Private _MantissaValue As Double
        Private _unit As String = ""
        Private _Result As Double
        Private _strFormatString As String = "0.0000000000000000" 'Precision of 16 zeros
        Private _byteCount As Integer = 2

        Public ReadOnly Property ByteCount() As Integer Implements clsBadgerIF.IEncodingDataType.ByteCount
            Get
                Return _byteCount
            End Get
        End Property
        Public ReadOnly Property FormatString() As String Implements clsBadgerIF.IEncodingDataType.FormatString
            Get
                Return _strFormatString
            End Get
        End Property
        ''' <summary>
        ''' The Calculate steps share state through the fields and depend on this order. The
        ''' exponent comes before N, N comes before the mantissa and exponent values, and both of
        ''' those come before the final result.
        ''' </summary>
        Public Function GetValue(ByVal bytes() As Byte) As Double Implements clsBadgerIF.IEncodingDataType.GetValue
            _byte0 = bytes(0)
            _byte1 = bytes(1)
            CalculateExponent()
            CalculateSign()
            CalculateMantissa()
            CalculateN()
            CalculateMantissaValue()
            CalculateExpValue()
            CalculateHalfValue()
            Return _Result
        End Function

        Public ReadOnly Property Unit() As String Implements clsBadgerIF.IEncodingDataType.Unit
            Get
                Return _unit
            End Get
        End Property

        Public Function GetIndexValue(ByVal dblValue As Double) As Long Implements clsBadgerIF.IEncodingDataType.GetIndexValue
            Dim lngValue As Long

            lngValue = 0

            Return lngValue
        End Function

        ''' <summary>
        ''' Returns the last low byte loaded by GetValue or written by Double2Half. Setting it has
        ''' no effect on GetValue, which reloads both bytes from its argument.
        ''' </summary>
        Public Property Byte0() As Byte
            Get
                Return _byte0

            End Get
            Set(ByVal value As Byte)
                _byte0 = value
            End Set
        End Property

        Public Property Byte1() As Byte

            Get
                Return _byte1

            End Get
            Set(ByVal value As Byte)
                _byte1 = value
            End Set
        End Property
        Private Sub CalculateExponent()
            ' Shifting the high byte right by 3 keeps its top five bits, the exponent; 0x7A gives
            ' 15.
            _Exponent = (_byte1) >> 3
        End Sub
        Private Sub CalculateSign()

            'We are using Sign bit magnitude, so the Sign will be either 1(+ve) or -ve(1) of the MSB
            'if +ve sign bit will be 0, if -ve Sign bit will be 1. 

            _Sign = _byte1 And &H4
            ' The test is bit 2 of the high byte, which is bit 10 of the 16-bit word.
            If (_Sign) = 0 Then
                _Sign = 1
            Else
                _Sign = -1
            End If
        End Sub
        Private Sub CalculateMantissa()
            Dim temp As Long
            ' The low two bits of the high byte join byte 0 as mantissa bits 8 and 9, so 0x7A00
            ' leaves 0x200 = 512.
            temp = (_byte1 << 8) Or (_byte0)
            _Mantissa = temp And &H3FF
        End Sub

        Private Sub CalculateN()
            _N = (_Exponent - 15)
        End Sub

        Private Sub CalculateExpValue()
            _ExponentValue = (2) ^ (_N)
        End Sub

        Private Sub CalculateMantissaValue()
            _MantissaValue = _Mantissa * ((2) ^ (_N - 10))
        End Sub

        Private Sub CalculateHalfValue()
            ' The implicit leading 1 is added for every exponent, including 0, so bytes 00 00 read
            ' 2^-15 and not 0.
            _Result = _Sign * (_ExponentValue + _MantissaValue)
        End Sub

        ''' <summary>
        ''' Inverse of GetValue. The exponent is floor(log2 |value|) + 15, and the mantissa is the
        ''' remaining fraction in 1024 steps, rounded to even. 1.5 gives N = 0 and mantissa 512, so
        ''' the bytes are 00 7A. Both bytes are also stored in _byte0 and _byte1.
        ''' </summary>
        Public Function Double2Half(ByVal dblValue As Double) As Byte()

            Dim logValue As Double
            Dim N As Integer
            Dim Exponent As Integer
            Dim Sign As Integer
            Dim byte0 As Byte
            Dim byte1 As Byte
            Dim aByte() As Byte
            Dim Mantissa As Integer
            logValue = Math.Log(Math.Abs(dblValue), 2)
            N = CInt(Int(logValue))
            Exponent = N + 15
            ' (|v| − 2^N) × 2^−N is the fraction above the leading 1, from 0 up to 1, and it is
            ' scaled here to 10 bits.
            Mantissa = CInt(Math.Round(((((Math.Abs(dblValue)) - (2 ^ N)) * (2 ^ (N * -1))) * (2 ^ 10)), 0))
            ' A fraction that rounds up to 1024 steps carries into the exponent.
            If Mantissa = 1024 Then
                Mantissa = 0
                Exponent = Exponent + 1
            End If
            ' Dividing the value by its magnitude yields +1 or -1. The next lines map that to the
            ' stored sign bit, 0 or 1.
            Sign = CInt(dblValue / Math.Abs(dblValue))
            If (Sign = 1) Then
                Sign = 0
            ElseIf (Sign = -1) Then
                Sign = 1
            End If

            byte0 = CByte(Mantissa And &HFF)
            ' The high byte combines mantissa bits 8 and 9, the sign moved to bit 2 by the ×4, and
            ' the exponent shifted into bits 3 to 7. For 1.5 that is 2 Or 0 Or 120 = 0x7A.
            byte1 = CByte((Mantissa >> 8) Or (Sign * 4) Or ((Exponent And &HFF) << 3))

            _byte0 = byte0
            _byte1 = byte1
            ReDim aByte(1)
            aByte(0) = CByte(_byte0)
            aByte(1) = CByte(_byte1)


            Return aByte

        End Function

    End Class

    ''' <summary>
    ''' A 3-bit code looked up in an eight-entry table of seconds.
    ''' </summary>
    Public Class TAU3
        Implements clsBadgerIF.IEncodingDataType

        Private _bitCount As Integer = 3
        Private _unit As String = "s"
        Private _strFormatString As String = "0.0000"
        Private _byteCount As Integer = 1
        Dim dblLookup(7) As Double 'has to be empty for dipping into the array with same value as index as int

        ''' <summary>
        ''' The table is filled per instance, and entry n is the value for code n. GetValue and
        ''' GetIndexValue both rely on that position matching the code.
        ''' </summary>
        Public Sub New()
            ' set the lookup array
            dblLookup(0) = 0.0000
            dblLookup(1) = 2.2549
            dblLookup(2) = 5.4331
            dblLookup(3) = 11.7051
            dblLookup(4) = 24.2181
            dblLookup(5) = 49.2304
            dblLookup(6) = 99.2484
            dblLookup(7) = 199.2815
        End Sub

        Public ReadOnly Property ByteCount() As Integer Implements clsBadgerIF.IEncodingDataType.ByteCount
            Get
                Return _byteCount
            End Get
        End Property
        Public ReadOnly Property FormatString() As String Implements clsBadgerIF.IEncodingDataType.FormatString
            Get
                Return _strFormatString
            End Get
        End Property
        Public Function GetValue(ByVal bytes() As Byte) As Double Implements clsBadgerIF.IEncodingDataType.GetValue
            'for unsigned values
            Dim intVal As Integer
            ' Masking to three bits keeps the index inside the table, so raw 0x0B reads entry 3,
            ' which is 11.7051 s.
            intVal = bytes(0) And &H7 'forget about other stuff


            Return dblLookup(intVal)

        End Function

        Public ReadOnly Property Unit() As String Implements clsBadgerIF.IEncodingDataType.Unit
            Get
                Return _unit
            End Get
        End Property

        Public Function GetIndexValue(ByVal dblValue As Double) As Long Implements clsBadgerIF.IEncodingDataType.GetIndexValue
            ' we have to look up in our table of values and get the appropriate index(word). This will coincidentally be the index
            Dim intIndex As Integer
            Dim i As Integer
            intIndex = 0
            ' The match is exact Double equality, so only a value equal to a table entry finds its
            ' code. 11.7051 gives 3, while 11.7 falls through to 0, the same code as the 0-second
            ' entry.
            For i = 0 To 7
                If dblLookup(intIndex) = dblValue Then
                    Return intIndex
                End If
                intIndex += 1
            Next

            ' in case the value is not found in table we just assume 0.
            Return 0

        End Function
    End Class


    ''' <summary>
    ''' A 4-bit version of TAU3 with sixteen entries, the first eight equal to TAU3's.
    ''' </summary>
    Public Class TAU4
        Implements clsBadgerIF.IEncodingDataType

        Private _bitCount As Integer = 4
        Private _unit As String = "s"
        Private _strFormatString As String = "0.0000"
        Private _byteCount As Integer = 1
        Dim dblLookup(15) As Double 'has to be empty for dipping into the array with same value as index as int

        Public Sub New()
            ' set the lookup array
            dblLookup(0) = 0.0000
            dblLookup(1) = 2.2549
            dblLookup(2) = 5.4331
            dblLookup(3) = 11.7051
            dblLookup(4) = 24.2181
            dblLookup(5) = 49.2304
            dblLookup(6) = 99.2484
            dblLookup(7) = 199.2815
            dblLookup(8) = 399.346
            dblLookup(9) = 799.4742
            dblLookup(10) = 1599.7304
            dblLookup(11) = 3200.2424
            dblLookup(12) = 6401.2665
            dblLookup(13) = 12803.3145
            dblLookup(14) = 25607.4105
            dblLookup(15) = 51215.6025
        End Sub

        Public ReadOnly Property ByteCount() As Integer Implements clsBadgerIF.IEncodingDataType.ByteCount
            Get
                Return _byteCount
            End Get
        End Property
        Public ReadOnly Property FormatString() As String Implements clsBadgerIF.IEncodingDataType.FormatString
            Get
                Return _strFormatString
            End Get
        End Property
        Public Function GetValue(ByVal bytes() As Byte) As Double Implements clsBadgerIF.IEncodingDataType.GetValue
            'for unsigned values
            Dim intVal As Integer
            ' Masking to four bits keeps the index in range, so raw 0x1C reads entry 12, which is
            ' 6401.2665 s.
            intVal = bytes(0) And &HF


            Return dblLookup(intVal)

        End Function


        Public ReadOnly Property Unit() As String Implements clsBadgerIF.IEncodingDataType.Unit
            Get
                Return _unit
            End Get
        End Property

        Public Function GetIndexValue(ByVal dblValue As Double) As Long Implements clsBadgerIF.IEncodingDataType.GetIndexValue
            ' we have to look up in our table of values and get the appropriate index(word). This will coincidentally be the index
            Dim intIndex As Integer
            Dim i As Integer
            intIndex = 0
            ' The same exact-match search as TAU3, run over all sixteen entries; an unmatched
            ' value gives 0.
            For i = 0 To 15
                If dblLookup(intIndex) = dblValue Then
                    Return intIndex
                End If
                intIndex += 1
            Next

            ' in case the value is not found in table we just assume 0.
            Return 0

        End Function
    End Class

    ''' <summary>
    ''' This class is used as the generic class for the calculation of the data type values
    ''' </summary>
    Public Class GENERICENCODING
        Implements clsBadgerIF.IEncodingDataType

        ''' <summary>
        ''' One class serves several linear signed one-byte encodings, with the LSB and unit
        ''' taken from the constructor. ByteCount stays 1 whatever bit count is passed. The bit
        ''' count is read only by GetIndexValue, to complement a negative value within it.
        ''' </summary>
        Private _bitCount As Integer = 8
        Private _unit As String = ""
        Private _strFormatString As String = "0.000"
        Private _byteCount As Integer = 1
        Private _LSB As Double = 0.39


        ''' <summary>
        ''' ReturnDataTypeObject supplies these three settings per DataType, and the "0.000" format
        ''' is the same for every one of them.
        ''' </summary>
        Public Sub New(ByVal intBitCount As Integer, ByVal dblLSB As Double, ByVal strUnit As String)
            _bitCount = intBitCount
            _LSB = dblLSB
            _unit = strUnit
        End Sub

        Public Property BitCount() As Integer
            Get
                Return _bitCount
            End Get
            Set(ByVal value As Integer)
                _bitCount = value
            End Set
        End Property

        ''' <summary>
        ''' Changing LSB rescales both GetValue and GetIndexValue at once, because both divide or
        ''' multiply by the same field.
        ''' </summary>
        Public Property LSB() As Double
            Get
                Return _LSB
            End Get
            Set(ByVal value As Double)
                _LSB = value
            End Set
        End Property

        Public ReadOnly Property ByteCount() As Integer Implements clsBadgerIF.IEncodingDataType.ByteCount
            Get
                Return _byteCount
            End Get
        End Property

        Public ReadOnly Property FormatString() As String Implements clsBadgerIF.IEncodingDataType.FormatString
            Get
                Return _strFormatString
            End Get
        End Property

        ''' <summary>
        ''' Bit 7 is the sign and the magnitude comes from a 7-bit complement. With LSB 0.67, raw
        ''' 0x85 gives magnitude 123 and reads -82.41 %.
        ''' </summary>
        Public Function GetValue(ByVal bytes() As Byte) As Double Implements clsBadgerIF.IEncodingDataType.GetValue

            Dim rawValue As Long
            Dim dblResult As Double
            Dim byteBitCount As Byte
            Dim sign As Integer
            rawValue = CLng(bytes(0))

            byteBitCount = 7
            sign = 0
            sign = CInt((bytes(0) And &H80) / (&H80))

            If sign = 0 Then
                ' positive value
                dblResult = rawValue * _LSB
            Else
                ' negative value
                rawValue = FGEncoding.TwosComplement(rawValue, byteBitCount)
                dblResult = rawValue * _LSB * -1
            End If

            Return dblResult

        End Function

        Public ReadOnly Property Unit() As String Implements clsBadgerIF.IEncodingDataType.Unit
            Get
                Return _unit
            End Get
        End Property

        Public Function GetIndexValue(ByVal dblValue As Double) As Long Implements clsBadgerIF.IEncodingDataType.GetIndexValue

            Dim lngValue As Long

            ' A negative value is turned into its magnitude, complemented within the bit count,
            ' and the bits from the bit count up to bit 7 are then set, so GetValue reads bit 7
            ' as the sign. With LSB 39 and bit count 7, -78 gives magnitude 2, then 0x7E, then
            ' 0xFE; with bit count 5, -1 count gives 0x1F, then 0xFF. A value that rounds to
            ' zero counts takes the positive branch, so it gives 0.
            If CLng(dblValue / _LSB) < 0 Then
                lngValue = CLng(Math.Abs(dblValue) / _LSB)
                lngValue = FGEncoding.TwosComplement(lngValue, CByte(_bitCount))
                lngValue = lngValue Or (&HFFL Xor CLng(2 ^ _bitCount - 1))
            Else
                lngValue = CLng(dblValue / _LSB)
                lngValue = lngValue And &H7FL
            End If
            Return lngValue
        End Function
    End Class

    ''' <summary>
    ''' Unsigned byte at 0.0098 V per count, so raw 255 reads 2.499 V. BIDT8B also decodes through
    ''' this class.
    ''' </summary>
    Public Class BIDV8B
        Implements clsBadgerIF.IEncodingDataType

        Private _bitCount As Integer = 8
        Private _unit As String = "V"
        Private _strFormatString As String = "0.0000"
        Private _byteCount As Integer = 1

        'Universal SENSE Sync Req2 : Battery-ID defaults Hex 47
        Dim _LSB As Double = 0.0098

        Public ReadOnly Property ByteCount() As Integer Implements clsBadgerIF.IEncodingDataType.ByteCount
            Get
                Return _byteCount
            End Get
        End Property
        Public ReadOnly Property FormatString() As String Implements clsBadgerIF.IEncodingDataType.FormatString
            Get
                Return _strFormatString
            End Get
        End Property
        Public Function GetValue(ByVal bytes() As Byte) As Double Implements clsBadgerIF.IEncodingDataType.GetValue
            Dim rawValue As Long
            Dim dblResult As Double

            'Battery voltage value is linearly scaled
            rawValue = CLng(bytes(0))

            dblResult = rawValue * _LSB
            Return dblResult
        End Function

        Public ReadOnly Property Unit() As String Implements clsBadgerIF.IEncodingDataType.Unit
            Get
                Return _unit
            End Get
        End Property

        Public Function GetIndexValue(ByVal dblValue As Double) As Long Implements clsBadgerIF.IEncodingDataType.GetIndexValue
            Dim lngValue As Long
            ' 1 V gives 102.04, which rounds to 102.
            lngValue = CLng(dblValue / _LSB)

            lngValue = lngValue And &HFFL

            Return lngValue
        End Function
    End Class

    ''' <summary>
    ''' Signed byte at 0.0098 V per count, using the same sign-and-magnitude scheme as BVOLTADC8B,
    ''' so 0xFE reads -0.0196 V.
    ''' </summary>
    Public Class BIDC8B
        Implements clsBadgerIF.IEncodingDataType

        Private _bitCount As Integer = 8
        Private _unit As String = "V"
        Private _strFormatString As String = "0.0000"
        Private _byteCount As Integer = 1
        Dim _LSB As Double = 0.0098

        Public ReadOnly Property ByteCount() As Integer Implements clsBadgerIF.IEncodingDataType.ByteCount
            Get
                Return _byteCount
            End Get
        End Property
        Public ReadOnly Property FormatString() As String Implements clsBadgerIF.IEncodingDataType.FormatString
            Get
                Return _strFormatString
            End Get
        End Property
        Public Function GetValue(ByVal bytes() As Byte) As Double Implements clsBadgerIF.IEncodingDataType.GetValue
            'Significant bit contains sign. zero represents positive NON-zero represents negative
            'the 'non-zero' values should be inverted two's complement and then multiplied by -1

            'the scaling for a From/To value is a single value, NOT and offset + scale.
            Dim rawValue As Long
            Dim dblResult As Double
            Dim byteBitCount As Byte
            Dim sign As Integer
            rawValue = CLng(bytes(0))
            byteBitCount = 7 'dropout the sign byte

            sign = 0
            sign = CInt((bytes(0) And &H80) / (&H80))

            If sign = 0 Then
                ' positive value
                dblResult = rawValue * _LSB
            Else
                ' negative value
                rawValue = FGEncoding.TwosComplement(rawValue, byteBitCount)
                dblResult = rawValue * _LSB * -1
            End If

            Return dblResult
        End Function

        Public ReadOnly Property Unit() As String Implements clsBadgerIF.IEncodingDataType.Unit
            Get
                Return _unit
            End Get
        End Property

        Public Function GetIndexValue(ByVal dblValue As Double) As Long Implements clsBadgerIF.IEncodingDataType.GetIndexValue
            Dim lngValue As Long
            ' Negative input is complemented in 8 bits with bit 7 forced on, so -0.0196 V gives
            ' 0xFE. Positive input is kept to 7 bits, so 1.3 V gives 133, which is cut to 5.
            If CLng(dblValue / _LSB) < 0 Then
                lngValue = CLng(Math.Abs(dblValue) / _LSB)
                lngValue = FGEncoding.TwosComplement(lngValue, CByte(_bitCount))
                lngValue = lngValue Or CLng(2 ^ (_bitCount - 1))
            Else
                lngValue = CLng(dblValue / _LSB)
                lngValue = lngValue And &H7F
            End If
            Return lngValue
        End Function
    End Class

    'Universal SENSE
    '64.3.2.2 Battery-ID : Universal SENSE Protocol
    Public Class BIDT16B
        Dim _dblHalfValue As Double ' Value 0 - 1.992
        Dim _bytBIDRange As Byte    ' Range 0 - 2.0
        Dim _dblBIDLSB As Double = 0.0098

        ''' <summary>
        ''' This class does not implement IEncodingDataType, and ReturnDataTypeObject maps
        ''' DataType.BIDT16B to HalfEncoding, so it is reached only by creating it directly. The
        ''' half value times the range byte is rounded to a whole count, ties to even, before
        ''' scaling. Bytes 00 7A (1.5) with range 2 give 3 counts, which is 0.0294 V.
        ''' </summary>
        Public Function GetValue(ByVal bytHalfByte0 As Byte, ByVal bytHalfByte1 As Byte, ByVal bytBIDRange As Byte) As Double
            ' Battery ID is a Half Type Value multiplied by the BIDRange Byte
            ' BatteryID LSB = 0.0098

            ' BIDHalfValue is a scaled Half value ranging from 0 to 1.992
            ' 1.992 / 0.0098 = 0xCB 
            ' If BIDHalfValue is above 1.992 store 0xFF 

            ' BIDRange is a byte measurement from 0 to 2 st a resolution of 0.0098

            Dim objHalf As New clsFGEncoding.HalfEncoding
            Dim bytHalf(1) As Byte
            Dim intBIDCount As Integer

            bytHalf(0) = bytHalfByte0
            bytHalf(1) = bytHalfByte1

            ' Load the 2 Raw values
            _dblHalfValue = objHalf.GetValue(bytHalf)
            _bytBIDRange = bytBIDRange

            'Calculate the Output Value
            intBIDCount = CInt(_dblHalfValue * _bytBIDRange)
            GetValue = intBIDCount * _dblBIDLSB

        End Function

    End Class
    ''' <summary>
    ''' Signed byte whose LSB is _RBIAS / 4096 = 2.7/4096 V, with the same sign and magnitude
    ''' handling as BIDC8B. Raw 0x10 reads 0.010546875 V and raw 0xFF reads -2.7/4096 V.
    ''' </summary>
    Public Class USBIDOFF8B
        Implements clsBadgerIF.IEncodingDataType

        Private _bitCount As Integer = 8
        Private _unit As String = "V"
        Private _strFormatString As String = "0.0000"
        Private _byteCount As Integer = 1
        Dim _RBIAS As Double = 2.7

        Public ReadOnly Property ByteCount() As Integer Implements clsBadgerIF.IEncodingDataType.ByteCount
            Get
                Return _byteCount
            End Get
        End Property
        Public ReadOnly Property FormatString() As String Implements clsBadgerIF.IEncodingDataType.FormatString
            Get
                Return _strFormatString
            End Get
        End Property
        Public Function GetValue(ByVal bytes() As Byte) As Double Implements clsBadgerIF.IEncodingDataType.GetValue

            'Significant bit contains sign. zero represents positive NON-zero represents negative
            'the 'non-zero' values should be inverted two's complement and then multiplied by -1

            'the scaling for a From/To value is a single value, NOT and offset + scale.
            Dim decLSB As Double
            Dim rawValue As Long
            Dim dblResult As Double
            Dim byteBitCount As Byte
            Dim sign As Integer
            rawValue = CLng(bytes(0))
            byteBitCount = 7 'dropout the sign byte

            sign = 0
            decLSB = _RBIAS / 4096

            'Universal SENSE  MSB=0 Positive, MSB=1 Negative
            sign = CInt((bytes(0) And &H80) / (&H80))

            If sign = 0 Then
                ' positive value
                dblResult = rawValue * decLSB
            Else
                ' negative value
                rawValue = FGEncoding.TwosComplement(rawValue, byteBitCount)
                dblResult = rawValue * decLSB * -1
            End If

            Return dblResult
        End Function

        Public ReadOnly Property Unit() As String Implements clsBadgerIF.IEncodingDataType.Unit
            Get
                Return _unit
            End Get
        End Property

        Public Function GetIndexValue(ByVal dblValue As Double) As Long Implements clsBadgerIF.IEncodingDataType.GetIndexValue
            'Significant bit contains sign. zero represents positive NON-zero represents negative
            'the 'non-zero' values should be inverted two's complement and then multiplied by -1

            'the scaling for a From/To value is a single value, NOT and offset + scale.
            Dim decLSB As Double
            Dim lngValue As Long
            decLSB = _RBIAS / 4096

            If CLng(dblValue / decLSB) < 0 Then
                ' negative value
                lngValue = CLng(Math.Abs(dblValue) / decLSB)
                lngValue = FGEncoding.TwosComplement(lngValue, CByte(_bitCount))
                ' Negative input is complemented in 8 bits and bit 7 is forced on, so -2.7/4096 V
                ' gives magnitude 1 and index 0xFF.
                lngValue = lngValue Or CLng(2 ^ (_bitCount - 1))
            Else
                ' positive value
                lngValue = CLng(dblValue / decLSB)
                lngValue = lngValue And &H7F
            End If

            Return lngValue
        End Function
    End Class

    ''' <summary>
    ''' Unsigned byte at 9.76 mA per count, so raw 255 reads 2488.8 mA. The index is the value
    ''' divided by 9.76, rounded and kept to one byte.
    ''' </summary>
    Public Class BCURRBCLTH8B
        Implements clsBadgerIF.IEncodingDataType

        Private _bitCount As Integer = 8
        Private _unit As String = "mA"
        Private _strFormatString As String = "0.000"
        Private _byteCount As Integer = 1
        Dim _LSB As Double = 9.76

        Public ReadOnly Property ByteCount() As Integer Implements clsBadgerIF.IEncodingDataType.ByteCount
            Get
                Return _byteCount
            End Get
        End Property
        Public ReadOnly Property FormatString() As String Implements clsBadgerIF.IEncodingDataType.FormatString
            Get
                Return _strFormatString
            End Get
        End Property
        Public Function GetValue(ByVal bytes() As Byte) As Double Implements clsBadgerIF.IEncodingDataType.GetValue


            Dim rawValue As Long
            Dim dblResult As Double
            rawValue = CLng(bytes(0))

            dblResult = rawValue * _LSB

            Return dblResult

        End Function


        Public ReadOnly Property Unit() As String Implements clsBadgerIF.IEncodingDataType.Unit
            Get
                Return _unit
            End Get
        End Property


        Public Function GetIndexValue(ByVal dblValue As Double) As Long Implements clsBadgerIF.IEncodingDataType.GetIndexValue

            Dim lngValue As Long


            lngValue = CLng(dblValue / _LSB)


            lngValue = lngValue And &HFFL

            Return lngValue
        End Function
    End Class

    ''' <summary>
    ''' A 12-bit ratio r converted to ohms as r × 24900 / (4096 − r), which GetIndexValue inverts. r
    ''' = 2048 gives 24900 ohms.
    ''' </summary>
    Public Class USBIDR12B
        Implements clsBadgerIF.IEncodingDataType

        Private _bitCount As Integer = 12
        Private _unit As String = "ohms"
        Private _strFormatString As String = "0.0000"
        Private _byteCount As Integer = 2

        Public ReadOnly Property ByteCount() As Integer Implements clsBadgerIF.IEncodingDataType.ByteCount
            Get
                Return _byteCount
            End Get
        End Property
        Public ReadOnly Property FormatString() As String Implements clsBadgerIF.IEncodingDataType.FormatString
            Get
                Return _strFormatString
            End Get
        End Property
        Public Function GetValue(ByVal bytes() As Byte) As Double Implements clsBadgerIF.IEncodingDataType.GetValue
            'Universal SENSE
            Dim rawValue, MSB0, MSB1 As Long
            Dim dblResult As Double

            MSB0 = CLng(bytes(0))
            MSB1 = CLng(bytes(1))

            'only take 12 bits and leave the upper nibble behind
            MSB1 = MSB1 And &HF

            rawValue = MSB1 << 8 Or MSB0

            ' After the mask r is at most 4095, so the denominator is at least 1, and 4095 reads
            ' 101,965,500 ohms.
            dblResult = (rawValue * 24900) / (4096 - rawValue)

            'return units in ohms
            Return dblResult
        End Function

        Public ReadOnly Property Unit() As String Implements clsBadgerIF.IEncodingDataType.Unit
            Get
                Return _unit
            End Get
        End Property

        Public Function GetIndexValue(ByVal dblValue As Double) As Long Implements clsBadgerIF.IEncodingDataType.GetIndexValue
            'Universal SENSE

            Dim lngValue As Long

            ' Solves the same formula for r: 24900 ohms gives 0.5 × 4096 = 2048.
            lngValue = CLng(dblValue / (24900 + dblValue) * 4096)

            lngValue = lngValue And &HFFF

            Return lngValue
        End Function
    End Class

    ''' <summary>
    ''' A 12-bit unsigned value times _LSB, with the upper nibble of the second byte ignored. 0x0800
    ''' (2048) reads 1.35.
    ''' </summary>
    Public Class USBIDT12B
        Implements clsBadgerIF.IEncodingDataType

        Private _bitCount As Integer = 12
        Private _unit As String = ""
        Private _strFormatString As String = "0.0000"
        Private _byteCount As Integer = 2
        ''' <summary>
        ''' Declared without a type, so this field is an Object and the arithmetic on it is
        ''' late-bound.
        ''' </summary>
        Dim _LSB = 0.0006591796875
        '64.3.2.5 Battery-IDT (Battery-Temperature) : Universal SENSE Protocol

        ' Q11.12  
        'If the IDT measurement shows alarm flags, then store 0xFF.
        'Otherwise represent 0V - 2.048V as hexadecimal value 0x00 - 0xEF.

        Public ReadOnly Property ByteCount() As Integer Implements clsBadgerIF.IEncodingDataType.ByteCount
            Get
                Return _byteCount
            End Get
        End Property
        Public ReadOnly Property FormatString() As String Implements clsBadgerIF.IEncodingDataType.FormatString
            Get
                Return _strFormatString
            End Get
        End Property
        Public Function GetValue(ByVal bytes() As Byte) As Double Implements clsBadgerIF.IEncodingDataType.GetValue
            'used in Ext Therm
            Dim dblResult As Double
            Dim rawValue, MSB0, MSB1 As Long

            MSB0 = CLng(bytes(0))
            MSB1 = CLng(bytes(1))


            'only take 12 bits and leave the upper nibble behind
            MSB1 = MSB1 And &HF

            rawValue = MSB1 << 8 Or MSB0

            dblResult = rawValue * _LSB
            Return dblResult
        End Function


        Public ReadOnly Property Unit() As String Implements clsBadgerIF.IEncodingDataType.Unit
            Get
                Return _unit
            End Get
        End Property


        Public Function GetIndexValue(ByVal dblValue As Double) As Long Implements clsBadgerIF.IEncodingDataType.GetIndexValue
            Dim lngValue As Long


            ' 1.35 gives 2048.
            lngValue = CLng(dblValue / _LSB)

            lngValue = lngValue And &HFFFF

            Return lngValue

        End Function
    End Class

    ''' <summary>
    ''' A full 16-bit unsigned value at 2^-12 per count. 0x1000 reads 1.0 and 0xFFFF reads about
    ''' 15.9998.
    ''' </summary>
    Public Class USBIDT16B
        Implements clsBadgerIF.IEncodingDataType

        Private _bitCount As Integer = 16
        Private _unit As String = ""
        Private _strFormatString As String = "0.0000"
        Private _byteCount As Integer = 2
        '64.3.2.5 Battery-IDT (Battery-Temperature) : Universal SENSE Protocol

        ' Q11.12  
        'If the IDT measurement shows alarm flags, then store 0xFF.
        'Otherwise represent 0V - 2.048V as hexadecimal value 0x00 - 0xEF.

        Dim _LSB = 0.000244140625

        Public ReadOnly Property ByteCount() As Integer Implements clsBadgerIF.IEncodingDataType.ByteCount
            Get
                Return _byteCount
            End Get
        End Property
        Public ReadOnly Property FormatString() As String Implements clsBadgerIF.IEncodingDataType.FormatString
            Get
                Return _strFormatString
            End Get
        End Property
        Public Function GetValue(ByVal bytes() As Byte) As Double Implements clsBadgerIF.IEncodingDataType.GetValue
            'used in Ext Therm
            Dim dblResult As Double
            Dim rawValue, MSB0, MSB1 As Long

            MSB0 = CLng(bytes(0))
            MSB1 = CLng(bytes(1))


            'only take 16 bits 
            MSB1 = MSB1 And &HFF
            rawValue = MSB1 << 8 Or MSB0
            dblResult = rawValue * _LSB
            Return dblResult
        End Function


        Public ReadOnly Property Unit() As String Implements clsBadgerIF.IEncodingDataType.Unit
            Get
                Return _unit
            End Get
        End Property


        Public Function GetIndexValue(ByVal dblValue As Double) As Long Implements clsBadgerIF.IEncodingDataType.GetIndexValue
            Dim lngValue As Long


            ' 1.0 gives 4096.
            lngValue = CLng(dblValue / _LSB)

            lngValue = lngValue And &HFFFF

            Return lngValue

        End Function
    End Class

    ''' <summary>
    ''' A raw unsigned 16-bit value stored high byte first. It is the one type whose byte order
    ''' GetDataArrayFromIndex reverses.
    ''' </summary>
    Public Class CSIRTYPE
        Implements clsBadgerIF.IEncodingDataType

        'F990 CSIR

        Private _bitCount As Integer = 16
        Private _unit As String = ""
        Private _strFormatString As String = "0"
        Private _byteCount As Integer = 2
        Public ReadOnly Property ByteCount() As Integer Implements clsBadgerIF.IEncodingDataType.ByteCount
            Get
                Return _byteCount
            End Get
        End Property
        Public ReadOnly Property FormatString() As String Implements clsBadgerIF.IEncodingDataType.FormatString
            Get
                Return _strFormatString
            End Get
        End Property
        Public Function GetValue(ByVal bytes() As Byte) As Double Implements clsBadgerIF.IEncodingDataType.GetValue
            'for unsigned values
            Dim MSB0, MSB1, rawValue As Long

            MSB0 = CLng(bytes(0))
            MSB1 = CLng(bytes(1))
            ' Element 0 is the high byte, so elements 12 34 give 0x1234 = 4660.
            rawValue = MSB0 << 8 Or MSB1
            Return rawValue
        End Function


        Public ReadOnly Property Unit() As String Implements clsBadgerIF.IEncodingDataType.Unit
            Get
                Return _unit
            End Get
        End Property

        Public Function GetIndexValue(ByVal dblValue As Double) As Long Implements clsBadgerIF.IEncodingDataType.GetIndexValue
            Dim dblLSB As Double
            Dim lngValue As Long

            dblLSB = 1

            ' The decimal text of the value is read again as hexadecimal digits, so 1234 becomes
            ' 0x1234 = 4660 before the 16-bit mask.
            dblValue = Val("&h" & dblValue.ToString)

            lngValue = CLng(dblValue / dblLSB)


            lngValue = lngValue And &HFFFFL
            Return lngValue
        End Function
    End Class

    ''' <summary>
    ''' Unsigned byte at 0.009765625 V per count, so raw 128 reads 1.25 V.
    ''' </summary>
    Public Class BIDCONV8B
        Implements clsBadgerIF.IEncodingDataType

        Private _bitCount As Integer = 8
        Private _unit As String = "V"
        Private _strFormatString As String = "0.0000"
        Private _byteCount As Integer = 1

        Public ReadOnly Property ByteCount() As Integer Implements clsBadgerIF.IEncodingDataType.ByteCount
            Get
                Return _byteCount
            End Get
        End Property
        Public ReadOnly Property FormatString() As String Implements clsBadgerIF.IEncodingDataType.FormatString
            Get
                Return _strFormatString
            End Get
        End Property
        Public Function GetValue(ByVal bytes() As Byte) As Double Implements clsBadgerIF.IEncodingDataType.GetValue
            Dim dblLSB As Double
            Dim rawValue As Long
            Dim dblResult As Double
            rawValue = CLng(bytes(0))
            dblLSB = 0.009765625

            dblResult = rawValue * dblLSB
            Return dblResult

        End Function


        Public ReadOnly Property Unit() As String Implements clsBadgerIF.IEncodingDataType.Unit
            Get
                Return _unit
            End Get
        End Property


        Public Function GetIndexValue(ByVal dblValue As Double) As Long Implements clsBadgerIF.IEncodingDataType.GetIndexValue
            Dim dblLSB As Double
            Dim lngValue As Long
            'product specific value! changes with each device type
            dblLSB = 0.009765625


            ' 1.25 V gives 128.
            lngValue = CLng((dblValue / dblLSB))


            lngValue = lngValue And &HFFL
            Return lngValue
        End Function

    End Class

    ''' <summary>
    ''' Same scale as BIDCONV8B. GetValue reads only the first byte, and GetDataArrayFromIndex fills
    ''' only that byte for this type.
    ''' </summary>
    Public Class BIDCONV16B
        Implements clsBadgerIF.IEncodingDataType

        Private _bitCount As Integer = 16
        Private _unit As String = "V"
        Private _strFormatString As String = "0.0000"
        Private _byteCount As Integer = 2

        Public ReadOnly Property ByteCount() As Integer Implements clsBadgerIF.IEncodingDataType.ByteCount
            Get
                Return _byteCount
            End Get
        End Property
        Public ReadOnly Property FormatString() As String Implements clsBadgerIF.IEncodingDataType.FormatString
            Get
                Return _strFormatString
            End Get
        End Property
        Public Function GetValue(ByVal bytes() As Byte) As Double Implements clsBadgerIF.IEncodingDataType.GetValue
            Dim dblLSB As Double
            Dim rawValue As Long
            Dim dblResult As Double
            rawValue = CLng(bytes(0))
            dblLSB = 0.009765625

            dblResult = rawValue * dblLSB
            Return dblResult
        End Function

        Public ReadOnly Property Unit() As String Implements clsBadgerIF.IEncodingDataType.Unit
            Get
                Return _unit
            End Get
        End Property

        Public Function GetIndexValue(ByVal dblValue As Double) As Long Implements clsBadgerIF.IEncodingDataType.GetIndexValue
            Dim dblLSB As Double
            Dim lngValue As Long
            'product specific value! changes with each device type
            dblLSB = 0.009765625


            lngValue = CLng((dblValue / dblLSB))


            lngValue = lngValue And &HFFL
            Return lngValue

        End Function
    End Class


    ''' <summary>
    ''' An unsigned 16-bit value times _LSB, with no unit. Raw 10000 reads about 0.824.
    ''' </summary>
    Public Class THERM15B
        Implements clsBadgerIF.IEncodingDataType

        Private _bitCount As Integer = 15
        Private _unit As String = ""
        Private _strFormatString As String = "0.0000"
        Private _byteCount As Integer = 2
        '64.3.2.5 Battery-IDT (Battery-Temperature) : Universal SENSE Protocol
        Dim _LSB = 8.239997558519242E-05

        Public ReadOnly Property ByteCount() As Integer Implements clsBadgerIF.IEncodingDataType.ByteCount
            Get
                Return _byteCount
            End Get
        End Property
        Public ReadOnly Property FormatString() As String Implements clsBadgerIF.IEncodingDataType.FormatString
            Get
                Return _strFormatString
            End Get
        End Property
        Public Function GetValue(ByVal bytes() As Byte) As Double Implements clsBadgerIF.IEncodingDataType.GetValue
            'used in Ext Therm 
            Dim dblResult As Double
            Dim rawValue, MSB0, MSB1 As Long

            MSB0 = CLng(bytes(0))
            MSB1 = CLng(bytes(1))


            MSB1 = MSB1 And &HFF

            rawValue = MSB1 << 8 Or MSB0

            dblResult = rawValue * _LSB
            Return dblResult
        End Function


        Public ReadOnly Property Unit() As String Implements clsBadgerIF.IEncodingDataType.Unit
            Get
                Return _unit
            End Get
        End Property


        Public Function GetIndexValue(ByVal dblValue As Double) As Long Implements clsBadgerIF.IEncodingDataType.GetIndexValue
            Dim lngValue As Long

            ' The inverse is rounded and kept to 16 bits, so 0.824 gives 10000.
            lngValue = CLng(dblValue / _LSB)

            lngValue = lngValue And &HFFFF

            Return lngValue

        End Function
    End Class


    ''' <summary>
    ''' An unsigned 16-bit value times _LSB. Raw 4095 reads 1.0 and raw 2048 about 0.5001.
    ''' </summary>
    Public Class USBIDCONV15B
        Implements clsBadgerIF.IEncodingDataType

        Private _bitCount As Integer = 12
        Private _unit As String = ""
        Private _strFormatString As String = "0.0000"
        Private _byteCount As Integer = 2

        Dim _LSB = 0.0002442002442002442

        Public ReadOnly Property ByteCount() As Integer Implements clsBadgerIF.IEncodingDataType.ByteCount
            Get
                Return _byteCount
            End Get
        End Property
        Public ReadOnly Property FormatString() As String Implements clsBadgerIF.IEncodingDataType.FormatString
            Get
                Return _strFormatString
            End Get
        End Property
        Public Function GetValue(ByVal bytes() As Byte) As Double Implements clsBadgerIF.IEncodingDataType.GetValue
            'used in Ext Therm 
            Dim dblResult As Double
            Dim rawValue, MSB0, MSB1 As Long

            MSB0 = CLng(bytes(0))
            MSB1 = CLng(bytes(1))


            MSB1 = MSB1 And &HFF
            rawValue = MSB1 << 8 Or MSB0
            dblResult = rawValue * _LSB
            Return dblResult
        End Function

        Public ReadOnly Property Unit() As String Implements clsBadgerIF.IEncodingDataType.Unit
            Get
                Return _unit
            End Get
        End Property


        Public Function GetIndexValue(ByVal dblValue As Double) As Long Implements clsBadgerIF.IEncodingDataType.GetIndexValue

            Dim lngValue As Long
            ' 1.0 gives 4095. The mask keeps the result to two bytes.
            lngValue = CLng(dblValue / _LSB)
            lngValue = lngValue And &HFFFF

            Return lngValue

        End Function
    End Class
    '*************************************************************************

#End Region
#End Region

End Class
