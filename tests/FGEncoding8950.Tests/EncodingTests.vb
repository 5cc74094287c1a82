''' <summary>
''' The encodings: decoding, encoding, formatting, the half table, bit fields and the
''' code/value conversions, through the objects a caller gets from the library.
''' </summary>
Public Class EncodingTests

    Private ReadOnly _enc As clsFGEncoding = clsFGEncoding.GetFGEncoding

    Public Sub New()
        ' xUnit builds the class anew for each test, so every test runs with the invariant culture
        ' and expected texts such as "297.000K" keep a period as the decimal separator.
        Thread.CurrentThread.CurrentCulture = CultureInfo.InvariantCulture
    End Sub

    Private Function Decode(dt As DT, ParamArray bytes() As Byte) As Double
        ' Goes through IEncodingDataType.GetValue, not the classes' own overloads. Bytes are given
        ' low byte first, so {&H90, &H12} is the code &H1290 that GetValueGeneric prints as
        ' 297.000K further down.
        Return CType(_enc.ReturnDataTypeObject(dt), clsBadgerIF.IEncodingDataType).GetValue(bytes)
    End Function

    ' Each encoding class decodes through the object ReturnDataTypeObject hands out.
    <Theory>
    <InlineData(DT.SOC8, New Byte() {255}, 100.0)>
    <InlineData(DT.SOC16, New Byte() {&HFF, &HFF}, 100.0)>
    <InlineData(DT.VOLTAGE, New Byte() {0, &HC0}, 2.5)>
    <InlineData(DT.VOLTAGES, New Byte() {&HFF, &HFF}, -0.000152587890625)>
    <InlineData(DT.CURRENT, New Byte() {0, &H80}, -5.0)>
    <InlineData(DT.BCURRLP24B, New Byte() {&HFF, &HFF, &HFF}, -0.000000596046447753906)>
    <InlineData(DT.BVOLTCMP8B, New Byte() {0}, 2.5)>
    <InlineData(DT.BVOLTADC8B, New Byte() {&HF0}, -2.44140625)>
    <InlineData(DT.BTEMP8B, New Byte() {0}, 243.0)>
    <InlineData(DT.BTEMP16B, New Byte() {&H90, &H12}, 297.0)>
    <InlineData(DT.BCAP, New Byte() {&HB8, &HB}, 3.0)>
    <InlineData(DT.HALF, New Byte() {0, &H7C}, -1.0)>
    <InlineData(DT.RES, New Byte() {0, &H7A}, 1.5)>
    <InlineData(DT.TAU3BITS, New Byte() {&HFB}, 11.7051)>
    <InlineData(DT.GENERIC39MV, New Byte() {&HFE}, -78.0)>
    <InlineData(DT.USBIDR12B, New Byte() {0, &H8}, 24900.0)>
    <InlineData(DT.USBIDT16B, New Byte() {0, &H10}, 1.0)>
    <InlineData(DT.CSIR, New Byte() {&H12, &H34}, 4660.0)>
    <InlineData(DT.BIDT16B, New Byte() {0, &H7A}, 1.5)>
    <InlineData(DT.MHz_Freqs, New Byte() {0, &H7A}, 1.5)>
    <InlineData(DT.BCURRUNL8B, New Byte() {255}, 38.909912109375)>
    Public Sub Decode_GivesTheValueOfEachEncoding(dt As DT, bytes() As Byte, expected As Double)
        ' Compared to nine decimal places. Worked rows: BCAP's {&HB8, &HB} is &HBB8 = 3000, read
        ' as 3.0; VOLTAGE's {0, &HC0} is &HC000 yet reads 2.5, the same as &H4000 in the parser
        ' conversions.
        Assert.Equal(expected, Decode(dt, bytes), 9)
    End Sub

    <Fact>
    Public Sub Decode_SignedSoc24ReadsItsSignFromTheFourthByte()
        ' Bytes 0, 0, &H80 make &H800000 = 8388608, and 8388608 × 100 / 16777215 ≈ 50.000003. The
        ' fourth byte 1 makes it negative, the same -50.000002980232 that GetValueGeneric prints
        ' for code &H1800000.
        Assert.Equal(-&H800000 * 100 / (2 ^ 24 - 1), Decode(DT.SOC24S, 0, 0, &H80, 1), 9)
        ' SOC24 has no sign byte, so the same three bytes read positive.
        Assert.Equal(&H800000 * 100 / (2 ^ 24 - 1), Decode(DT.SOC24, 0, 0, &H80, 1), 9)
    End Sub

    <Fact>
    Public Sub Decode_OverloadsTakeTheirExtraInput()
        Assert.Equal(255 * 2.7 / 32768, New clsFGEncoding.BTHERMADC8B().GetValue(New Byte() {255}, 2.7), 12)
        ' Half value 1.5 times range 100 is 150 counts of 0.0098.
        Assert.Equal(1.47, New clsFGEncoding.BIDT16B().GetValue(0, &H7A, 100), 9)
        ' NONE has no encoding object, so the Decode helper can't take it: GetValue would be
        ' called on Nothing.
        Assert.Null(_enc.ReturnDataTypeObject(DT.NONE))
    End Sub

    ' A value encodes to the code that decodes back to it.
    <Theory>
    <InlineData(DT.SOC8, 100.0, 255)>
    <InlineData(DT.VOLTAGE, 2.5, &H4000)>
    <InlineData(DT.CURRENT, -0.000152587890625, &HFFFF)>
    <InlineData(DT.BVOLTCMP8B, 3.7, 123)>
    <InlineData(DT.BVOLTADC8B, -2.44140625, &HF0)>
    <InlineData(DT.GENERIC39MV, -78.0, &HFE)>
    <InlineData(DT.GENERIC39MV, -10.0, 0)>
    <InlineData(DT.GENERIC67PERCENT, -0.67, &HFF)>
    <InlineData(DT.BTEMP8B, 242.0, 255)>
    <InlineData(DT.TAU4BITS, 399.346, 8)>
    <InlineData(DT.TAU4BITS, 399.0, 0)>
    <InlineData(DT.USBIDR12B, 8300.0, 1024)>
    <InlineData(DT.CSIR, 1234.0, &H1234)>
    <InlineData(DT.BCURRDIFF8B, 38.9, 255)>
    Public Sub Encode_GivesTheRegisterCode(dt As DT, value As Double, expected As Long)
        ' Compared exactly, so the rounding of the code matters: BVOLTCMP8B maps 3.7 to 123,
        ' TAU4BITS maps 399.346 to 8 but 399.0 to 0, and GENERIC39MV maps -78 back to &HFE, the
        ' code it decodes from, while -10 gives 0.
        Assert.Equal(expected, CType(_enc.ReturnDataTypeObject(dt), clsBadgerIF.IEncodingDataType).GetIndexValue(value))
    End Sub

    <Fact>
    Public Sub Encode_HelpersPlaceSignAndWidth()
        ' &H1800000 is &H1000000 + &H800000: the magnitude fills the 24-bit width and the sign
        ' sits in bit 24. The parser's PM_FG_CONVERT_TO_SOC24 gives 8388607, not 8388608, for the
        ' same 50.
        Assert.Equal(&H1800000L, _enc.GetIndexValueSOC(-50, 24))
        Assert.Equal(253L, _enc.GetIndexValueSOC(-1, 8))
        Assert.Equal(0L, _enc.GetIndexValueSOC(50, 12))
        Assert.Equal(&HFFFFL, _enc.GetIndexValueVoltage(-0.000152587890625, 15))
        Assert.Equal(16L, _enc.TwosComplement(&HF0, 7))
        Assert.Equal(&H7EL, _enc.TwosComplement(2, 7))
        Assert.Equal(255L, CLng(_enc.CalculateIndexValueForCurrent15Bit(0.0389)))
    End Sub

    <Fact>
    Public Sub Encode_Double2HalfIsTheInverseOfTheHalfDecode()
        Dim half As New clsFGEncoding.HalfEncoding
        Assert.Equal(New Byte() {0, &H7A}, half.Double2Half(1.5))
        Assert.Equal(New Byte() {0, &H7C}, half.Double2Half(-1.0))
        ' Byte1 holds the high byte of the last Double2Half call, so it belongs to whichever call
        ' came just before; here it is &H7C from -1.0.
        Assert.Equal(CByte(&H7C), half.Byte1)
        ' A fraction that rounds up to 1024 mantissa steps carries into the exponent.
        Assert.Equal(New Byte() {0, &H80}, half.Double2Half(1.9999))
        ' Zero has no code in this encoding: the call throws OverflowException instead of
        ' returning bytes.
        Assert.Throws(Of OverflowException)(Function() half.Double2Half(0))
    End Sub

    ' A code formats as text with and without its unit.
    <Fact>
    Public Sub Format_GivesValueWithAndWithoutUnit()
        ' Each result is {with unit, without unit}. The precision differs by type: three places
        ' for BTEMP16B, twelve for SOC24S, sixteen for kOhm_Values, none for CSIR, whose &H1234
        ' prints as 4660. NONE gives two empty strings rather than throwing.
        Assert.Equal(New String() {"297.000K", "297.000"}, _enc.GetValueGeneric(DT.BTEMP16B, &H1290))
        Assert.Equal(New String() {"-50.000002980232%", "-50.000002980232"}, _enc.GetValueGeneric(DT.SOC24S, &H1800000))
        Assert.Equal(New String() {"1.5000000000000000", "1.5000000000000000"}, _enc.GetValueGeneric(DT.kOhm_Values, &H7A00))
        Assert.Equal(New String() {"", ""}, _enc.GetValueGeneric(DT.NONE, 5))
        Assert.Equal(New String() {"4660", "4660"}, _enc.GetValueGeneric(DT.CSIR, &H1234))
    End Sub

    <Fact>
    Public Sub Format_SplitsTheCodeByTheTypeWidth()
        ' In each case here the array has four entries, low byte first, filled only up to the
        ' type's width. SOC24S keeps its sign bit as a fourth byte of 1, and the one-byte TAU3BITS
        ' drops the &H12 of &H1234.
        Assert.Equal(New Integer() {&H34, &H12, 0, 0}, _enc.GetDataArrayFromIndex(DT.SOC16, &H1234))
        Assert.Equal(New Integer() {0, 0, &H80, 1}, _enc.GetDataArrayFromIndex(DT.SOC24S, &H1800000))
        Assert.Equal(New Integer() {&H34, 0, 0, 0}, _enc.GetDataArrayFromIndex(DT.TAU3BITS, &H1234))
        Assert.Equal(4, _enc.NumOfBytes(DT.BCURR32B))
        Assert.Equal(2, _enc(DT.Value_0to2))
        Assert.Equal(0, _enc(DT.NONE))
    End Sub

    ' The half table finds the nearest code and steps through values in order.
    <Fact>
    Public Sub Search_FindsTheNearestHalfCode()
        Dim search = clsHalfEncodingSearch.GetEncodingSearch
        ' Half codes &H7800 (1.0) and &H7A00 (1.5) put 1024 steps of 1/1024 between 1.0 and 2.0.
        ' So 1.5004 lies 0.0004 from &H7A00 and 0.00058 from &H7A01, and it takes &H7A00.
        Dim found = search.SearchHalfValues(1.5004, DT.MHz_Freqs)
        Assert.Equal(&H7A00L, found.Index)
        Assert.Equal("1.5000000000000000", found.Value)
        ' &H7A01 is 1.5 + 1/1024 ≈ 1.500977. That is 0.00022 from 1.5012, nearer than 1.5, which
        ' is 0.0012 away.
        Assert.Equal(&H7A01L, search.SearchHalfValues(1.5012, DT.HALF).Index)
        Assert.Equal(1.0, search.FindValueOriginal(&H7800))
        Assert.Equal("-1.0000000000000000", search.GetValue(&H7C00, DT.Value_0to2))
    End Sub

    <Fact>
    Public Sub Search_ClampsAtTheEndsOfTheTable()
        Dim search = clsHalfEncodingSearch.GetEncodingSearch
        Dim largest = search.SearchHalfValues(1.0E+300, DT.HALF)
        Dim smallest = search.SearchHalfValues(-1.0E+300, DT.HALF)
        Assert.Equal(&HFBFFL, largest.Index)
        Assert.Equal(&HFFFFL, smallest.Index)
        ' Steps follow value order, not code order. A step past either end stays put, and one step
        ' below &H7800 (1.0) is &H73FF, not &H77FF.
        Assert.Equal(&HFBFFL, search.IncrementDecrement(&HFBFF, 1, DT.HALF))
        Assert.Equal(&HFFFFL, search.IncrementDecrement(&HFFFF, -1, DT.HALF))
        Assert.Equal(&H7801L, search.IncrementDecrement(&H7800, 1, DT.HALF))
        Assert.Equal(&H73FFL, search.IncrementDecrement(&H7800, -1, DT.HALF))
    End Sub

    ' A bit field is cut out of the byte; a geometry that does not fit gives a negative code.
    <Fact>
    Public Sub GetIndex_ExtractsTheFieldOrFlagsTheGeometry()
        Dim parser As New clsParseFGSettings
        ' Bits count from 0 at the low end and the field runs down from the start bit. &HB4 is
        ' 1011 0100, so bits 5 to 3 are 110 = 6.
        Assert.Equal(6, parser.GetIndex(&HB4, 5, 3))
        Assert.Equal(1, parser.GetIndex(&H80, 7, 1))
        ' Each bad geometry gets its own negative code: -1 for zero length, -2 for a length over
        ' 8, -3 for a negative start, -4 for a start above 7, and -5 for a field that runs below
        ' bit 0 (start 2 with length 4).
        Assert.Equal(-1, parser.GetIndex(&HB4, 5, 0))
        Assert.Equal(-2, parser.GetIndex(&HB4, 7, 9))
        Assert.Equal(-3, parser.GetIndex(&HB4, -1, 1))
        Assert.Equal(-4, parser.GetIndex(&HB4, 8, 1))
        Assert.Equal(-5, parser.GetIndex(&HB4, 2, 4))
    End Sub

    ' Codes convert to values, and the brute-force inverses find the code again.
    <Fact>
    Public Sub Convert_CodesAndValuesBothWays()
        Dim parser As New clsParseFGSettings
        Assert.Equal(1.5, parser.PM_FG_CONVERT_FROM_HALF(&H7A00))
        Assert.Equal(&H7A00, parser.PM_FG_CONVERT_HALF_TO_INTEGER_BRUTE_FORCE(1.5))
        Assert.Equal(&H7C00, parser.PM_FG_CONVERT_HALF_TO_INTEGER_BRUTE_FORCE(-1.0))
        ' &H4000 = 16384, and 16384 × 5 / 32768 = 2.5. &HFFFF reads as its low 15 bits, 32767, so
        ' its top bit adds no sign here.
        Assert.Equal(2.5, parser.PM_FG_CONVERT_FROM_VOLTAGE(&H4000))
        Assert.Equal(32767 * 5 / 32768, parser.PM_FG_CONVERT_FROM_VOLTAGE(&HFFFF))
        Assert.Equal(&H4000, parser.PM_FG_CONVERT_TO_VOLTAGE_BRUTE_FORCE(2.5))
        Assert.Equal(0.6103515625, parser.PM_FG_CONVERT_FROM_CURRENT(&H1000))
        Assert.Equal(-5.1171875, parser.PM_FG_CONVERT_FROM_CURRENT(&H8000))
        ' These conversions give fractions: full-scale SOC24 reads 1.0 here but 100 through the
        ' encoding object. For 50 the product 8388607.5 comes out as 8388607.
        Assert.Equal(1.0, parser.PM_FG_CONVERT_FROM_SOC24(&HFFFFFF))
        Assert.Equal(8388607, parser.PM_FG_CONVERT_TO_SOC24(50))
        Assert.Equal(&H80, parser.PM_FG_CONVERT_TO_SOC8_BRUTE_FORCE(parser.PM_FG_CONVERT_FROM_SOC8(&H80)))
        ' The round trip of &H180 returns &H80, so the bit above the low byte does not survive.
        ' The inverse gives 0 for 20.
        Assert.Equal(0.3125, parser.PM_FG_CONVERT_FROM_BCURRDIFF8B(&H180))
        Assert.Equal(&H80, parser.PM_FG_CONVERT_TO_BCURRDIFF8B_BRUTE_FORCE(0.3125))
        Assert.Equal(0, parser.PM_FG_CONVERT_TO_BCURRDIFF8B_BRUTE_FORCE(20))
        Assert.Equal(0.976, parser.PM_FG_CONVERT_FROM_BCURRBCLTH8B(&H64), 12)
        Assert.Equal(&H64, parser.PM_FG_CONVERT_TO_BCURRBCLTH8B_BRUTE_FORCE(0.976))
    End Sub

End Class
