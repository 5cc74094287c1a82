''' <summary>
''' The parser: the shipped register definitions, loaded the way a caller starts the
''' library, and dumps that the tests make.
''' </summary>
Public Class ParserTests

    ''' <summary>
    ''' The definition files are read from a Data folder beside the test binaries, so both XML files
    ''' must be copied there with the build.
    ''' </summary>
    Private Shared ReadOnly DataDir As String = Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "Data")
    Private ReadOnly _parser As clsParseFGSettings

    Public Sub New()
        Thread.CurrentThread.CurrentCulture = CultureInfo.InvariantCulture
        ' InitFGEncoding takes the SRAM file first and the OTP file second. It leaves the loaded
        ' parser in objParser, so it must run before that field is read.
        InitFGEncoding(Path.Combine(DataDir, "FGSRAMSettings.xml"), Path.Combine(DataDir, "FGOTPSettings.xml"))
        _parser = objParser
    End Sub

    Private Shared Function Pattern(count As Integer) As Integer()
        ' Gives deterministic bytes: (i × 37 + 11) mod 256 gives 11, 48, 85, 122, and so on.
        ' Because 37 is odd, any 256 consecutive entries hold each byte value once.
        Return Enumerable.Range(0, count).Select(Function(i) (i * 37 + 11) And &HFF).ToArray()
    End Function

    ' The ordinal in the field list of a register enum member, or 0 where the list has none.
    Private Shared Function FieldOrdinal(member As String, listType As Type, profile As Integer) As Integer
        ' Drops the leading character, the underscore that register enum members such as
        ' _CUTOFF_VOLTAGE start with.
        Dim name = member.Substring(1)
        ' The field-list name is tried in several spellings. The loop below adds one spelling with
        ' _CTL inserted at each underscore, so _SYS_CFG_3_ONCONNECT_RSTRACK_ATTEMPT_NUMBER reaches
        ' SYS_CFG_3_CTL_ONCONNECT_RSTRACK_ATTEMPT_NUMBER. Profile registers also try
        ' PROFILEn_..._CTL before the plain _CTL forms.
        Dim candidates As New List(Of String) From {name, "LATEST_" & name, name.Replace("LATEST_SYSTEM_SBITS_", "")}
        If profile > 0 Then candidates.Add("PROFILE" & profile & "_" & name & "_CTL")
        candidates.Add(name & "_CTL")
        For i = 1 To name.Length - 1
            If name(i) = "_"c Then candidates.Add(name.Substring(0, i) & "_CTL" & name.Substring(i))
        Next
        For Each c In candidates
            ' The first defined spelling in list order wins, so reordering the candidates can
            ' change which ordinal a member gets.
            If [Enum].IsDefined(listType, c) Then Return CInt([Enum].Parse(listType, c))
        Next
        ' 0 is passed on as the field argument when no spelling matches.
        Return 0
    End Function

    <Fact>
    Public Sub Check_EveryRegisterMemberDecodes()
        ' Each set pairs a register enum with the region it is parsed through and the dump length.
        ' The four OTP profiles share one enum and differ only in region.
        Dim registerSets = {Tuple.Create(GetType(enumFG_MEMIF_SYSTEM_REG), SEL.SRAM_SYSTEM, 192),
                        Tuple.Create(GetType(enumFG_MEMIF_BATTERY_REG), SEL.SRAM_PROFILE, 128),
                        Tuple.Create(GetType(enumFG_MEMIF_SCRATCHPAD_REG), SEL.SRAM_SCRATCHPAD, 192),
                        Tuple.Create(GetType(enumFG_MEMIF_SYSTEM_OTP_REG), SEL.OTP_SYSTEM, 1024),
                        Tuple.Create(GetType(enumFG_MEMIF_BATTERY_OTP), SEL.OTP_PROFILE1, 1024),
                        Tuple.Create(GetType(enumFG_MEMIF_BATTERY_OTP), SEL.OTP_PROFILE2, 1024),
                        Tuple.Create(GetType(enumFG_MEMIF_BATTERY_OTP), SEL.OTP_PROFILE3, 1024),
                        Tuple.Create(GetType(enumFG_MEMIF_BATTERY_OTP), SEL.OTP_PROFILE4, 1024),
                        Tuple.Create(GetType(enumFG_MEMIF_CONST_UNMIRRORED), SEL.OTP_CONSTANTS, 256)}
        Dim failures As New List(Of String)
        For Each s In registerSets
            ' Relies on the SEL values running SRAM_ALL through SRAM_SCRATCHPAD before the OTP
            ' ones. The size table in the next test is indexed by the same 0-to-10 order.
            Dim isSram = s.Item2 <= SEL.SRAM_SCRATCHPAD
            Dim listType = If(isSram, GetType(clsParseFGSettings.SRAM_FIELD_NAMES), GetType(clsParseFGSettings.OTP_FIELD_NAMES))
            ' OTP_PROFILE1 to OTP_PROFILE4 are consecutive, so this yields 1 to 4 for them and 0
            ' for every other region.
            Dim profile = If(s.Item2 >= SEL.OTP_PROFILE1 AndAlso s.Item2 <= SEL.OTP_PROFILE4, s.Item2 - SEL.OTP_PROFILE1 + 1, 0)
            For Each v In [Enum].GetValues(s.Item1)
                Dim member = [Enum].GetName(s.Item1, v)
                ' True asks for the unit in the text, as the "2.50000000V" results below show.
                ' Failures are collected rather than asserted one by one, so a single run lists
                ' every member that gives Nothing or an Error text.
                Dim result = CStr(_parser.PM_PARSE_FG_SRAM_OTP(Pattern(s.Item3), s.Item2, CInt(v), True, FieldOrdinal(member, listType, profile)))
                If result Is Nothing OrElse result.StartsWith("Error") Then failures.Add(s.Item2.ToString & " " & member & " -> " & result)
            Next
        Next
        Assert.Empty(failures)
    End Sub

    <Fact>
    Public Sub Check_EveryRegionOfADumpDecodes()
        Dim failures As New List(Of String)
        For Each region In {SEL.SRAM_ALL, SEL.SRAM_SYSTEM, SEL.SRAM_PROFILE, SEL.SRAM_SCRATCHPAD, SEL.OTP_ALL, SEL.OTP_SYSTEM, SEL.OTP_PROFILE1, SEL.OTP_PROFILE2, SEL.OTP_PROFILE3, SEL.OTP_PROFILE4, SEL.OTP_CONSTANTS}
            ' Dump sizes indexed by the SEL value. SRAM_ALL's 512 covers system 192, profile 128
            ' and scratchpad 192. OTP_ALL's 768 covers system 192, four profiles of 128 and
            ' constants 64.
            Dim size = {512, 192, 128, 192, 768, 192, 128, 128, 128, 128, 64}(region)
            Dim rows = _parser.GetHumanReadableValues_Integer(Pattern(size), region)
            ' Fewer than two rows means at most the header came back.
            If rows.Length < 2 Then failures.Add(region.ToString & " gave no rows")
            failures.AddRange(rows.Where(Function(r) r.EndsWith(", Error")).Select(Function(r) region.ToString & ": " & r))
        Next
        Assert.Empty(failures)
    End Sub

    Private Shared Sub Put(dump() As Integer, offset As Integer, ParamArray bytes() As Integer)
        bytes.CopyTo(dump, offset)
    End Sub

    ' A scratchpad dump starts at the scratchpad's first address.
    Private Shared Sub PutScratch(dump() As Integer, reg As enumFG_MEMIF_SCRATCHPAD_REG_ADDR, ParamArray bytes() As Integer)
        ' &H140 is 192 + 128: the system region fills addresses 0 to &HBF and the profile region
        ' fills &HC0 to &H13F. This is also why the profile test subtracts &HC0.
        Put(dump, reg - &H140, bytes)
    End Sub

    ' An OTP dump interleaves four byte lanes: address lane * 256 + k stands at k * 4 + lane.
    Private Shared Sub PutOtp(dump() As Integer, address As Integer, ParamArray bytes() As Integer)
        For i = 0 To bytes.Length - 1
            ' Worked example: address &H10C has lane 1 and k = &H0C, so it lands at index 12 × 4 +
            ' 1 = 49.
            dump(((address + i) Mod 256) * 4 + (address + i) \ 256) = bytes(i)
        Next
    End Sub

    ' The start loads both tables, with the numeric columns the lookups filter on.
    <Fact>
    Public Sub Load_ReadsBothDefinitionFiles()
        Assert.True(_parser.dtFGSRAMSettings.Rows.Count > 0)
        Assert.True(_parser.dtFGOTPSettings.Rows.Count > 0)
        ' RegisterNum is compared as a number, giving &H1FE and &H2FF. These fall inside the
        ' 512-byte SRAM and 768-byte OTP dumps.
        Assert.Equal(&H1FE, _parser.dtFGSRAMSettings.Compute("MAX(RegisterNum)", ""))
        Assert.Equal(&H2FF, _parser.dtFGOTPSettings.Compute("MAX(RegisterNum)", ""))
        ' XMLPath_OTP is set before DeserializeDataFile_OTP runs, and that call fills this
        ' instance's own dtFGOTPSettings.
        Dim own As New clsParseFGSettings With {.XMLPath_OTP = Path.Combine(DataDir, "FGOTPSettings.xml")}
        own.DeserializeDataFile_OTP()
        Assert.Equal(_parser.dtFGOTPSettings.Rows.Count, own.dtFGOTPSettings.Rows.Count)
    End Sub

    ' One register's value text, found by address, name or both.
    <Fact>
    Public Sub Lookup_GivesTheRegisterValueText()
        Dim cutoff = CInt(enumFG_MEMIF_SYSTEM_REG_ADDR._CUTOFF_VOLTAGE)
        ' Hex gives "C", with no prefix or padding. The field-name lookup matches the lower-case
        ' "cutoff_voltage", and an unparsable hex string returns an empty string.
        Assert.Equal("2.50000000V", _parser.GetValueFromRegisterHexString(Hex(cutoff), &H4000, 0))
        Assert.Equal("2.50000000", _parser.GetValueFromRegisterNum(cutoff, &H4000, 0, False))
        Assert.Equal("2.50000000V", _parser.GetValueFromFieldName("cutoff_voltage", &H4000, 0))
        Assert.Equal("2.50000000V", _parser.GetValueFromRegNumFieldName(cutoff, "CUTOFF_VOLTAGE", &H4000, 1))
        Assert.Equal("", _parser.GetValueFromRegisterHexString("NOPE", &H4000, 0))
        ' An enumerated register is read with its first field's geometry: SYS_CFG_2 bit 0.
        Assert.Equal("1", _parser.GetValueFromRegisterNum(enumFG_MEMIF_SYSTEM_REG_ADDR._SYS_CFG_2, &H1, 0))
    End Sub

    ' A value turns into the hex code of the named encoding, padded to its width.
    <Fact>
    Public Sub Encode_GivesTheHexCodeOfANamedEncoding()
        ' Codes are padded to the encoding's width: two hex digits for UNS and four for the
        ' half-based types. Those types share the half codes, with 1.0 at 7800 and -1.0 at 7C00.
        Assert.Equal("4000", _parser.GetHexFromValue("VOLTAGE", 2.5))
        Assert.Equal("0A", _parser.GetHexFromValue("UNS", 10))
        Assert.Equal("7A00", _parser.GetHexFromValue("MHz_Freqs", 1.5))
        Assert.Equal("7800", _parser.GetHexFromValue("Value_0to2", 1.0))
        Assert.Equal("7C00", _parser.GetHexFromValue("kOhm_Values", -1.0))
        ' An unknown encoding name returns Hex of -1 as a 64-bit value rather than throwing.
        Assert.Equal("FFFFFFFFFFFFFFFF", _parser.GetHexFromValue("NO_SUCH_TYPE", 1.0))
    End Sub

    ' Every definition row in an address range, enumerated options included.
    <Fact>
    Public Sub List_GivesTheDefinitionsInARange()
        Dim cutoff = CInt(enumFG_MEMIF_SYSTEM_REG_ADDR._CUTOFF_VOLTAGE)
        ' Rows read "register hex, type". The last argument picks the table, 0 for SRAM and 1 for
        ' OTP. The enumerated register &HAC gives one row per option value, six here. A range past
        ' the OTP maximum &H2FF gives none.
        Assert.Equal(New String() {"C, VOLTAGE"}, _parser.GetHumanReadableValuesTest(cutoff, cutoff, 0))
        Assert.Equal(New String() {"AC, 0", "AC, 1", "AC, 0", "AC, 1", "AC, 0", "AC, 1"}, _parser.GetHumanReadableValuesTest(&HAC, &HAC, 0))
        Assert.Equal(New String() {"2C0, UNS", "2C1, UNS"}, _parser.GetHumanReadableValuesTest(&H2C0, &H2C1, 1))
        Assert.Empty(_parser.GetHumanReadableValuesTest(&H300, &H3FF, 1))
    End Sub

    ' A dump of hex strings turns into one row per value and per enumerated field.
    <Fact>
    Public Sub Rows_FromAHexStringDump()
        ' "2" without a leading zero is accepted. The HexValue column repeats the whole register
        ' byte on each of its field rows.
        Dim dump = Enumerable.Repeat("00", 192).ToArray()
        dump(enumFG_MEMIF_SCRATCHPAD_REG_ADDR._B_TEMPERATURE - &H140) = "90"
        dump(enumFG_MEMIF_SCRATCHPAD_REG_ADDR._B_TEMPERATURE - &H140 + 1) = "12"
        dump(enumFG_MEMIF_SCRATCHPAD_REG_ADDR._LATEST_SYSTEM_SBITS - &H140) = "2"
        Dim rows = _parser.GetHumanReadableValuesSRAM(dump, clsParseFGSettings.FG_SRAM_OTP_SELECT.SRAM_SCRATCHPAD)
        Assert.Equal("Register, SettingName, HexValue, DataValue", rows(0))
        ' Bytes "90" and "12" are taken low byte first, giving 1290, which reads as 297.000K.
        Assert.Contains("152, BTEMP16B, 1290, 297.000K", rows)
        ' &H2 sets bit 1 only, so this field reads 1 and CHK_FSM_HALTED reads 0.
        Assert.Contains("1D3, STATUS_INT_LOWER_ESR_HIT_LOG, 2, 1", rows)
        Assert.Contains("1D3, CHK_FSM_HALTED, 2, 0", rows)
    End Sub

    ' An integer dump of an SRAM or OTP region turns into rows, in plain address order.
    <Fact>
    Public Sub Rows_FromAnIntegerDump()
        Dim sram(191) As Integer
        Put(sram, enumFG_MEMIF_SYSTEM_REG_ADDR._CUTOFF_VOLTAGE, 0, &H40)
        Assert.Contains("C, VOLTAGE, 4000, 2.50000000V", _parser.GetHumanReadableValues_Integer(sram, SEL.SRAM_SYSTEM))
        Dim otp(191) As Integer
        Put(otp, enumFG_MEMIF_SYSTEM_OTP_REG_ADDR._CUTOFF_VOLTAGE, 0, &H40)
        ' GetHumanReadableValues_Integer reads the OTP_SYSTEM dump in plain address order.
        ' PM_PARSE_FG_SRAM_OTP instead needs the lanes that PutOtp lays out.
        Assert.Contains("C, VOLTAGE, 4000, 2.50000000V", _parser.GetHumanReadableValues_Integer(otp, SEL.OTP_SYSTEM))
    End Sub

    ' One register of a dump, read by its enum, through each kind of region.
    <Fact>
    Public Sub Parse_ReadsARegisterOfEachRegion()
        Dim sys(191) As Integer
        Put(sys, enumFG_MEMIF_SYSTEM_REG_ADDR._CUTOFF_VOLTAGE, 0, &H40)
        Put(sys, enumFG_MEMIF_SYSTEM_REG_ADDR._SYS_CFG_3, &H30)
        Assert.Equal("2.50000000V", _parser.PM_PARSE_FG_SRAM_OTP(sys, SEL.SRAM_SYSTEM, enumFG_MEMIF_SYSTEM_REG._CUTOFF_VOLTAGE, True))
        ' The SYS_CFG_3 byte &H30 reads 3 in the ONCONNECT field and 48 (&H30) as a whole
        ' register.
        Assert.Equal("3", _parser.PM_PARSE_FG_SRAM_OTP(sys, SEL.SRAM_SYSTEM, enumFG_MEMIF_SYSTEM_REG._SYS_CFG_3_ONCONNECT_RSTRACK_ATTEMPT_NUMBER, True, clsParseFGSettings.SRAM_FIELD_NAMES.SYS_CFG_3_CTL_ONCONNECT_RSTRACK_ATTEMPT_NUMBER))
        ' The whole-register entry gives the raw byte.
        Assert.Equal("48", _parser.PM_PARSE_FG_SRAM_OTP(sys, SEL.SRAM_SYSTEM, enumFG_MEMIF_SYSTEM_REG._SYS_CFG_3, True, clsParseFGSettings.SRAM_FIELD_NAMES.SYS_CFG_3_CTL))
        Dim profile(127) As Integer
        Put(profile, enumFG_MEMIF_BATTERY_REG_ADDR._NOM_CAP_MAH - &HC0, &HB8, &HB)
        ' &HBB8 = 3000. An unknown register value such as 9999 returns the text "Error" instead of
        ' throwing.
        Assert.Equal("3000", _parser.PM_PARSE_FG_SRAM_OTP(profile, SEL.SRAM_PROFILE, enumFG_MEMIF_BATTERY_REG._NOM_CAP_MAH, False))
        Assert.Equal("Error", _parser.PM_PARSE_FG_SRAM_OTP(profile, SEL.SRAM_PROFILE, 9999, False))
    End Sub

    <Fact>
    Public Sub Parse_RegroupsTheOtpLanes()
        Dim otp(1023) As Integer
        PutOtp(otp, enumFG_MEMIF_SYSTEM_OTP_REG_ADDR._CUTOFF_VOLTAGE, 0, &H40)
        ' The two bytes at &H0C and &H0D fall in lane 0, at indexes 48 and 52.
        Assert.Equal("2.50000000", _parser.PM_PARSE_FG_SRAM_OTP(otp, SEL.OTP_SYSTEM, enumFG_MEMIF_SYSTEM_OTP_REG._CUTOFF_VOLTAGE, False))
        ' Profile 3 sits two blocks of &H80 above profile 1; its fields carry the PROFILE3_ prefix.
        PutOtp(otp, enumFG_MEMIF_BATTERY_OTP_ADDR._OCV_COMP_CFG1 + &H100, &H20)
        ' &H20 sets bit 5. Only profile 3's copy was written, so profile 1 reads 0, and the whole
        ' register reads 32.
        Assert.Equal("1", _parser.PM_PARSE_FG_SRAM_OTP(otp, SEL.OTP_PROFILE3, enumFG_MEMIF_BATTERY_OTP._OCV_COMP_CFG1_OCV_TCOMP_EN_CH, False, clsParseFGSettings.OTP_FIELD_NAMES.OCV_COMP_CFG1_CTL_OCV_TCOMP_EN_CH))
        Assert.Equal("0", _parser.PM_PARSE_FG_SRAM_OTP(otp, SEL.OTP_PROFILE1, enumFG_MEMIF_BATTERY_OTP._OCV_COMP_CFG1_OCV_TCOMP_EN_CH, False, clsParseFGSettings.OTP_FIELD_NAMES.OCV_COMP_CFG1_CTL_OCV_TCOMP_EN_CH))
        Assert.Equal("32", _parser.PM_PARSE_FG_SRAM_OTP(otp, SEL.OTP_PROFILE3, enumFG_MEMIF_BATTERY_OTP._OCV_COMP_CFG1, False, clsParseFGSettings.OTP_FIELD_NAMES.PROFILE3_OCV_COMP_CFG1_CTL))
        ' The constants block drops two entries, then regroups 64 words per lane.
        Dim constants(255) As Integer
        Dim bidLow = CInt(enumFG_MEMIF_CONST_UNMIRRORED_ADDR._BID_R1_LOWTH)
        constants(2 + (bidLow Mod 64) * 4 + bidLow \ 64) = &H64
        ' &H64 = 100 steps of 0.0098, giving 0.9800. BID_DETECT_VALUE below shows the same step.
        Assert.Equal("0.9800", _parser.PM_PARSE_FG_SRAM_OTP(constants, SEL.OTP_CONSTANTS, enumFG_MEMIF_CONST_UNMIRRORED._BID_R1_LOWTH, False))
    End Sub

    <Fact>
    Public Sub Parse_ScalesTheListedRegisters()
        Dim sys(191) As Integer
        Dim jeita = CInt(enumFG_MEMIF_SYSTEM_REG._JEITA_SOFT_COLD)
        ' A zero dump reads 24300 here and 243 through SRAM_ALL, so the SRAM_SYSTEM path
        ' multiplies this register by 100.
        Assert.Equal("24300", _parser.PM_PARSE_FG_SRAM_OTP(sys, SEL.SRAM_SYSTEM, jeita, False))
        ' SRAM_ALL reads the same system register without the scaling.
        Assert.Equal("243", _parser.PM_PARSE_FG_SRAM_OTP(New Integer(511) {}, SEL.SRAM_ALL, jeita, False))
        Put(sys, enumFG_MEMIF_SYSTEM_REG_ADDR._LEARNING_MIN_LOW_SOC, 255)
        ' A full byte of 255 reads as the fraction 1.
        Assert.Equal("1", _parser.PM_PARSE_FG_SRAM_OTP(sys, SEL.SRAM_SYSTEM, enumFG_MEMIF_SYSTEM_REG._LEARNING_MIN_LOW_SOC, False))
        Put(sys, enumFG_MEMIF_SYSTEM_REG_ADDR._TRIM_VB_OFFSET, &H10)
        ' &H10 = 16 steps of 0.000152587890625, the VOLTAGES step, which gives 0.00244140625.
        Assert.Equal(0.00244140625, CDbl(_parser.PM_PARSE_FG_SRAM_OTP(sys, SEL.SRAM_SYSTEM, enumFG_MEMIF_SYSTEM_REG._TRIM_VB_OFFSET, False)), 9)
        Dim scratch(191) As Integer
        PutScratch(scratch, enumFG_MEMIF_SCRATCHPAD_REG_ADDR._ACTUAL_CAPACITY_MAH, &HB8, &HB)
        Assert.Equal("3000", _parser.PM_PARSE_FG_SRAM_OTP(scratch, SEL.SRAM_SCRATCHPAD, enumFG_MEMIF_SCRATCHPAD_REG._ACTUAL_CAPACITY_MAH, False))
        ' A scratchpad register with a reading of its own goes through that reading.
        PutScratch(scratch, enumFG_MEMIF_SCRATCHPAD_REG_ADDR._SOC_SYSTEM, &HFF, &HFF)
        Assert.Equal("1", _parser.PM_PARSE_FG_SRAM_OTP(scratch, SEL.SRAM_SCRATCHPAD, enumFG_MEMIF_SCRATCHPAD_REG._SOC_SYSTEM, True))
    End Sub

    ' Each scratchpad reading returns what its register holds.
    <Fact>
    Public Sub Readings_ReturnWhatTheScratchpadHolds()
        Dim d(191) As Integer
        PutScratch(d, enumFG_MEMIF_SCRATCHPAD_REG_ADDR._V_CURRENT_PREDICTED, 0, &H40)
        PutScratch(d, enumFG_MEMIF_SCRATCHPAD_REG_ADDR._V_CUTOFF_PREDICTED, 0, &H30)
        PutScratch(d, enumFG_MEMIF_SCRATCHPAD_REG_ADDR._V_FULL_PREDICTED, 0, &H20)
        PutScratch(d, enumFG_MEMIF_SCRATCHPAD_REG_ADDR._B_TEMPERATURE, &H90, &H12)
        PutScratch(d, enumFG_MEMIF_SCRATCHPAD_REG_ADDR._VACT_INT_ERROR, 0, 0, &HA0)
        PutScratch(d, enumFG_MEMIF_SCRATCHPAD_REG_ADDR._SOC_CUTOFF, &HFF, &HFF, &HFF)
        PutScratch(d, enumFG_MEMIF_SCRATCHPAD_REG_ADDR._SOC_FULL, 0, 0, &H80)
        PutScratch(d, enumFG_MEMIF_SCRATCHPAD_REG_ADDR._SOC_AUTORECHARGE_TEMP, 0, 0, &H40)
        PutScratch(d, enumFG_MEMIF_SCRATCHPAD_REG_ADDR._BATTERY_SOC, 0, 0, &HC0)
        PutScratch(d, enumFG_MEMIF_SCRATCHPAD_REG_ADDR._CC_SOC, &HFF, &HFF, &HFF, &HF)
        PutScratch(d, enumFG_MEMIF_SCRATCHPAD_REG_ADDR._SOC_SYSTEM, &HFF, &HFF)
        PutScratch(d, enumFG_MEMIF_SCRATCHPAD_REG_ADDR._SOC_MONOTONIC, 0, &H80)
        PutScratch(d, enumFG_MEMIF_SCRATCHPAD_REG_ADDR._VBATT_FILTERED, 0, 0, &H40)
        PutScratch(d, enumFG_MEMIF_SCRATCHPAD_REG_ADDR._IBATT_FILTERED, 0, 0, &HC0)
        PutScratch(d, enumFG_MEMIF_SCRATCHPAD_REG_ADDR._BID_DETECT_VALUE, &H64)
        ' BID_DETECT_ADDITIONAL: flags in bits 0 to 3, current in bits 5..4, battery id in 7..6.
        PutScratch(d, enumFG_MEMIF_SCRATCHPAD_REG_ADDR._BID_DETECT_ADDITIONAL, &HE5)
        PutScratch(d, enumFG_MEMIF_SCRATCHPAD_REG_ADDR._RESTORE_BATTERY_INFO, &H2)
        PutScratch(d, enumFG_MEMIF_SCRATCHPAD_REG_ADDR._VOLTAGE_SHADOW, 0, &H10)
        PutScratch(d, enumFG_MEMIF_SCRATCHPAD_REG_ADDR._CURRENT_SHADOW, 0, &H80)
        PutScratch(d, enumFG_MEMIF_SCRATCHPAD_REG_ADDR._LATEST_TEMPERATURE, 0, &H14)
        ' Percent of the 24-bit full scale &HFFFFFF, so SOC_CUTOFF's three &HFF bytes read exactly
        ' 100.
        Dim soc24 = Function(raw As Integer) raw * 100 / (2 ^ 24 - 1)

        ' Two-byte voltages scale by 5/32768: &H4000 gives 2.5, &H3000 gives 1.875 and &H2000
        ' gives 1.25.
        Assert.Equal(2.5, _parser.PM_FG_PARSE_V_CURRENT_PREDICTED(d))
        Assert.Equal(1.875, _parser.PM_FG_PARSE_V_CUTOFF_PREDICTED(d))
        Assert.Equal(1.25, _parser.PM_FG_PARSE_V_FULL_PREDICTED(d))
        Assert.Equal(297.0, _parser.PM_FG_PARSE_B_TEMPERATURE(d))
        Assert.Equal(soc24(&HA00000), _parser.PM_FG_PARSE_VACT_INT_ERROR(d), 9)
        Assert.Equal(100.0, _parser.PM_FG_PARSE_SOC_CUTOFF(d))
        Assert.Equal(soc24(&H800000), _parser.PM_FG_PARSE_SOC_FULL(d), 9)
        Assert.Equal(soc24(&H400000), _parser.PM_FG_PARSE_SOC_AUTORECHARGE_TEMP(d), 9)
        Assert.Equal(soc24(&HC00000), _parser.PM_FG_PARSE_BATTERY_SOC(d), 9)
        Assert.Equal(100.0, _parser.PM_FG_PARSE_CC_SOC(d))
        ' SOC_SYSTEM and SOC_MONOTONIC read as fractions: 65535 gives 1.0, and 32768 / 65535 ≈
        ' 0.5000076.
        Assert.Equal(1.0, _parser.PM_FG_PARSE_SOC_SYSTEM(d))
        Assert.Equal(0.5000076295, _parser.PM_FG_PARSE_SOC_MONOTONIC(d), 9)
        ' Three-byte signed reading: &H400000 gives 2.5, and &HC00000, which is -&H400000 as a
        ' 24-bit count, gives -2.5.
        Assert.Equal(2.5, _parser.PM_FG_PARSE_VBATT_FILTERED(d))
        Assert.Equal(-2.5, _parser.PM_FG_PARSE_IBATT_FILTERED(d))
        Assert.Equal(0.0098, _parser.PM_FG_PARSE_BID_DETECT_VALUE(d), 9)
        Assert.Equal(0.625, _parser.PM_FG_PARSE_VOLTAGE_SHADOW(d))
        ' &H8000 reads -5.0 here, while PM_FG_CONVERT_FROM_CURRENT gives -5.1171875 for the same
        ' code.
        Assert.Equal(-5.0, _parser.PM_FG_PARSE_CURRENT_SHADOW(d))
        ' Both temperatures are the code over 16: &H1290 is 4752 / 16 = 297 and &H1400 is 5120 /
        ' 16 = 320.
        Assert.Equal(320.0, _parser.PM_FG_PARSE_LATEST_TEMPERATURE(d))
        ' &HE5 is 11 10 0101. Bits 7..6 = 3 give BATTERY_4, bits 5..4 = 2 give SMALL_CURRENT, and
        ' the two flags that read True come from bits 0 and 2.
        Assert.Equal(clsParseFGSettings.enumFG_BID_DETECT_ADDITIONAL_CURRENT._SMALL_CURRENT, _parser.PM_FG_PARSE_BID_DETECT_ADDITIONAL_CURRENT(d))
        Assert.Equal(clsParseFGSettings.enumFG_BID_DETECT_ADDITIONAL_STATUS_BATTERY_ID_4P._BATTERY_4, _parser.PM_FG_PARSE_BID_DETECT_ADDITIONAL_STATUS_BATTERY_ID_4P(d))
        Assert.True(_parser.PM_FG_PARSE_BID_DETECT_ADDITIONAL_STATUS_BID_SMART(d))
        Assert.False(_parser.PM_FG_PARSE_BID_DETECT_ADDITIONAL_STATUS_BID_UNKNOWN(d))
        Assert.False(_parser.PM_FG_PARSE_BID_DETECT_ADDITIONAL_BATT_PERIPH_BATTERY_DETECTION_ERROR(d))
        Assert.True(_parser.PM_FG_PARSE_BID_DETECT_ADDITIONAL_STATUS_BID_SHORT(d))
        ' The low bits 10 of &H2 map to the _PROFILE_3 member.
        Assert.Equal(clsParseFGSettings.enumFG_RESTORE_BATTERY_INFO_STATUS_BATTERY_ID._PROFILE_3, _parser.PM_FG_PARSE_RESTORE_BATTERY_INFO_STATUS_BATTERY_ID(d))
    End Sub

    ' The collected field names are printed where a debug build writes.
    <Fact>
    Public Sub FieldNames_ArePrintedInADebugBuild()
        Dim output As New StringWriter
        Dim listener As New TextWriterTraceListener(output)
        ' The listener joins Trace.Listeners, the collection that Debug output also goes to.
        ' Finally removes it, so a failing call leaves no listener attached for other tests.
        Trace.Listeners.Add(listener)
        Try
            ' 0 prints the SRAM field names and 1 prints the OTP ones, including the
            ' PROFILE4_-prefixed entries.
            _parser.GenerateFieldNameEnums(0)
            _parser.GenerateFieldNameEnums(1)
        Finally
            Trace.Listeners.Remove(listener)
        End Try
        Dim text = output.ToString()
        Assert.Contains("SRAM START", text)
        Assert.Contains("BID_DETECT_ADDITIONAL_STATUS_BID_SMART", text)
        Assert.Contains("PROFILE4_CELL_OTHER_SETTINGS_CTL_PROFILE4_FULL_INIT_PATCH", text)
    End Sub

End Class
