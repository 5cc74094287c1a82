' Describes the fuel-gauge memory-interface scratchpad through four enums that share member names:
' a running index for each field, each field's absolute address, a set of value encodings, and the
' byte length of each encoding. Every address is &H140 plus a byte offset, and the area ends at
' &H1FF, 192 bytes in all. Status bits that live inside one byte appear as extra members that
' repeat that byte's address and take a one-byte length. No member records its own width; a
' field's size shows only as the gap to the next address or as the length of an encoding.
Namespace ViLibPMx8950
Partial Public Module Mod_FG_ENUM_STRUCTURES


#Region "DECLARATIONS FOR MEM_IF SCRATCHPAD ADDRESS REGISTER MAPPING"
    ''' <summary>
    ''' Indexes each scratchpad field by position. With no explicit values, the first member is 0
    ''' and each later one adds 1, so the list runs from 0 to 124. The trailing comments pair that
    ''' index with the field's byte offset from &amp;H140. Inserting or removing a member here
    ''' shifts every later index, while the addresses in enumFG_MEMIF_SCRATCHPAD_REG_ADDR stay
    ''' fixed; both lists now hold the same names in the same order.
    ''' </summary>
    Public Enum enumFG_MEMIF_SCRATCHPAD_REG
        ' SCRATCHPAD_REG prefix removed from all the values here
        _V_CURRENT_PREDICTED                     ' 0  :       0
        _V_CUTOFF_PREDICTED                      ' 1  :       2
        _V_FULL_PREDICTED                        ' 2  :       4
        _OCV_ESTIMATE                            ' 3  :       6
        _RSLOW_DROP                              ' 4  :       8
        _VOLTAGE_OLD                             ' 5  :      10
        _CURRENT_OLD                             ' 6  :      12
        _CURRENT_AVG_FULL                        ' 7  :      14
        ''' <summary>
        ''' _B_TEMPERATURE jumps from offset 14 to 18, so _CURRENT_AVG_FULL spans four bytes
        ''' (&amp;H14E to &amp;H151) where its neighbours span two.
        ''' </summary>
        _B_TEMPERATURE                           ' 8  :      18
        _TEMP_LAST_TRACK                         ' 9  :      20
        _ESR_ACTUAL                              ' 10 :      22
        _RSLOW                                   ' 11 :      24
        _COUNTER_IMPTR                           ' 12 :      26
        _COUNTER_PULSE                           ' 13 :      28
        _IRQ_DELTASOC_PREVIOUS                   ' 14 :      30
        ''' <summary>
        ''' Index 15 sits at offset 31, one byte after _IRQ_DELTASOC_PREVIOUS at 30, so both are
        ''' single-byte fields.
        ''' </summary>
        _CAP_LEARNING_COUNTER                    ' 15 :      31
        _VACT_INT_ERROR                          ' 16 :      32
        ''' <summary>
        ''' From here the SOC fields step by three bytes (36, 39, 42, 45) until _CC_SOC at 48, which
        ''' takes four bytes before _SOC_SYSTEM at 52.
        ''' </summary>
        _SOC_CUTOFF                              ' 17 :      36
        _SOC_FULL                                ' 18 :      39
        _SOC_AUTORECHARGE_TEMP                   ' 19 :      42
        _BATTERY_SOC                             ' 20 :      45
        _CC_SOC                                  ' 21 :      48
        _SOC_SYSTEM                              ' 22 :      52 
        _SOC_MONOTONIC                           ' 23 :      54
        _CC_TO_SOC_COEFFICIENT                   ' 24 :      56
        _ACTUAL_CAPACITY_MAH                     ' 25 :      58
        _LEARNING_START_BSOC                     ' 26 :      60
        _LEARNING_START_SOC_CC                   ' 27 :      62
        _COUNTER_TEMPERATURE                     ' 28 :      64
        _VBATT_FILTERED                          ' 29 :      65
        _IBATT_FILTERED                          ' 30 :      68
        _CURRENT_CC_SHADOW                       ' 31 :      71
        _LATEST_RSERIES                          ' 32 :      73
        _LATEST_OCV_ESTIMATE                     ' 33 :      75
        ''' <summary>
        ''' The EMPTY_ADD names give the range of offsets from &amp;H140 that the slot holds, both
        ''' ends included, so offsets 77 to 77 is the single byte at &amp;H18D.
        ''' </summary>
        _EMPTY_ADD_77_TO_77                      ' 34 :      77
        _EMPTY_ADD_78_TO_78                      ' 35 :      78
        _BATTERY_CYCLE_NUMBER                    ' 36 :      79
        _EMPTY_ADD_81_TO_81                      ' 37 :      81
        _THERM_GOC_OUT                           ' 38 :      82
        _EMPTY_ADD_84_TO_84                      ' 39 :      84
        _BID_DETECT_VALUE                        ' 40 :      85
        _BID_DETECT_ADDITIONAL                   ' 41 :      87
        ''' <summary>
        ''' The comments stop here but the count goes on: this member is 42, the BID status members
        ''' take 43 to 47, and _USB_ID_VALID_VALUE is 48. In the address enum these entries all
        ''' share the byte at offset 87, yet each still takes its own index here.
        ''' </summary>
        _BID_DETECT_ADDITIONAL_CURRENT
        _BID_DETECT_ADDITIONAL_STATUS_BATTERY_ID_4P
        _BID_DETECT_ADDITIONAL_STATUS_BID_SMART
        _BID_DETECT_ADDITIONAL_STATUS_BID_UNKNOWN
        _BID_DETECT_ADDITIONAL_STATUS_BID_SHORT
        _BID_DETECT_ADDITIONAL_STATUS_BID_POSSIBLE_MISSING
        _USB_ID_VALID_VALUE
        _EMPTY_ADD_90_TO_91
        _EMPTY_ADD_92_TO_93
        ''' <summary>
        ''' The restore block starts at index 51; _RESTORE_BATTERY_INFO and its five status members
        ''' all resolve to offset 94 (&amp;H19E).
        ''' </summary>
        _RESTORE_BATTERY_INFO
        _RESTORE_BATTERY_INFO_STATUS_BATTERY_ID
        _RESTORE_BATTERY_INFO_SYSTEM_STATUS
        _RESTORE_BATTERY_INFO_READY
        _RESTORE_BATTERY_INFO_CHK_STATUS_BOOT_DONE
        _RESTORE_BATTERY_INFO_INTEGRITY_BIT
        _RESTORE_MSYS_SOC
        _RESTORE_CAPACITY
        _RESTORE_RSLOW_DROP
        _RESTORE_SOC
        _RESTORE_CUTOFF_SOC
        _RESTORE_FULL_SOC
        _EMPTY_ADD_103_TO_104
        _EMPTY_ADD_105_TO_106


        ''' <summary>
        ''' The ten auxiliary registers take indices 65 to 74 and sit two bytes apart, starting at
        ''' offset 107 (&amp;H1AB).
        ''' </summary>
        _AUXTEMPREG0
        _AUXTEMPREG1
        _AUXTEMPREG2
        _AUXTEMPREG3
        _AUXTEMPREG4
        _AUXTEMPREG5
        _AUXTEMPREG6
        _AUXTEMPREG7
        _AUXTEMPREG8
        _AUXTEMPREG9

        _EMPTY_ADD_127_TO_127
        _EMPTY_ADD_128_TO_128
        _EMPTY_ADD_129_TO_129
        _EMPTY_ADD_130_TO_130
        _EMPTY_ADD_131_TO_131
        ' Save section
        _LATEST_BATTERY_INFO
        ''' <summary>
        ''' _LATEST_BATTERY_INFO just above is index 80; it and the five members that follow share
        ''' offset 132 (&amp;H1C4), mirroring the restore block at offset 94.
        ''' </summary>
        _LATEST_BATTERY_INFO_STATUS_BATTERY_ID
        _LATEST_BATTERY_INFO_SYSTEM_STATUS
        _LATEST_BATTERY_INFO_READY
        _LATEST_BATTERY_INFO_CHK_STATUS_BOOT_DONE
        _LATEST_BATTERY_INFO_INTEGRITY_BIT
        _LATEST_MSYS_SOC
        _LATEST_CAPACITY
        _LATEST_RSLOW_DROP
        _LATEST_SOC
        _LATEST_CUTOFF_SOC
        _LATEST_FULL_SOC
        ''' <summary>
        ''' The voltage and current shadows take indices 92 and 93 and two bytes each, at &amp;H1CD
        ''' and &amp;H1CF.
        ''' </summary>
        _VOLTAGE_SHADOW
        _CURRENT_SHADOW
        _LATEST_TEMPERATURE
        _LATEST_SYSTEM_SBITS
        ''' <summary>
        ''' The seven status members here (indices 96 to 102) share the byte of _LATEST_SYSTEM_SBITS
        ''' at &amp;H1D3.
        ''' </summary>
        _LATEST_SYSTEM_SBITS_CHK_STATUS_INT_RESISTANCE_MEASURED
        _LATEST_SYSTEM_SBITS_STATUS_INT_LOWER_ESR_HIT_LOG
        _LATEST_SYSTEM_SBITS_STATUS_INT_UPPER_ESR_HIT_LOG
        _LATEST_SYSTEM_SBITS_STATUS_LOW_TEMPERATURE
        _LATEST_SYSTEM_SBITS_BATTERY_MATCH
        _LATEST_SYSTEM_SBITS_FIRST_ITERATION_DONE
        _LATEST_SYSTEM_SBITS_CHK_FSM_HALTED
        ' sw patch
        _SW_PATCH_OCV_CORRECTION
        ''' <summary>
        ''' Each software patch value takes two bytes, from &amp;H1D4 up to &amp;H1DF, at indices
        ''' 103 to 108.
        ''' </summary>
        _SW_PATCH_ESR_VALUE
        _SW_PATCH_ESR_CUTOFF
        _SW_PATCH_RSLOW
        _SW_PATCH_CUTOFF_VOLTAGE
        _SW_PATCH_FULLSOC_VOLTAGE

        ''' <summary>
        ''' Sixteen two-byte empty slots, indices 109 to 124, fill the rest of the area up to offset
        ''' 191 (&amp;H1FF).
        ''' </summary>
        _EMPTY_ADD_160_TO_161
        _EMPTY_ADD_162_TO_163
        _EMPTY_ADD_164_TO_165
        _EMPTY_ADD_166_TO_167
        _EMPTY_ADD_168_TO_169
        _EMPTY_ADD_170_TO_171
        _EMPTY_ADD_172_TO_173
        _EMPTY_ADD_174_TO_175
        _EMPTY_ADD_176_TO_177
        _EMPTY_ADD_178_TO_179
        _EMPTY_ADD_180_TO_181
        _EMPTY_ADD_182_TO_183
        _EMPTY_ADD_184_TO_185
        _EMPTY_ADD_186_TO_187
        _EMPTY_ADD_188_TO_189
        _EMPTY_ADD_190_TO_191
    End Enum
 
    ''' <summary>
    ''' Gives each field its absolute address, under the same names and in the same order as
    ''' enumFG_MEMIF_SCRATCHPAD_REG. Each value is &amp;H140 plus the offset in the trailing
    ''' comment; for example, _B_TEMPERATURE is &amp;H140 + 18 = &amp;H152. Several members share
    ''' one value, so turning an address back into a name, as ToString or [Enum].GetName would,
    ''' cannot tell them apart and may return any of the sharing names.
    ''' </summary>
    Public Enum enumFG_MEMIF_SCRATCHPAD_REG_ADDR
        ' SCRATCHPAD_REG prefix removed from all the values here
        _V_CURRENT_PREDICTED = &H140             ' 0  :       0
        _V_CUTOFF_PREDICTED = &H142              ' 1  :       2
        _V_FULL_PREDICTED = &H144                ' 2  :       4
        _OCV_ESTIMATE = &H146                    ' 3  :       6
        _RSLOW_DROP = &H148                      ' 4  :       8
        _VOLTAGE_OLD = &H14A                     ' 5  :      10
        _CURRENT_OLD = &H14C                     ' 6  :      12
        _CURRENT_AVG_FULL = &H14E                ' 7  :      14
        _B_TEMPERATURE = &H152                   ' 8  :      18
        _TEMP_LAST_TRACK = &H154                 ' 9  :      20
        _ESR_ACTUAL = &H156                      ' 10 :      22
        _RSLOW = &H158                           ' 11 :      24
        _COUNTER_IMPTR = &H15A                   ' 12 :      26
        _COUNTER_PULSE = &H15C                   ' 13 :      28
        _IRQ_DELTASOC_PREVIOUS = &H15E           ' 14 :      30
        ''' <summary>
        ''' With no explicit value, this member takes the previous value plus 1, &amp;H15E + 1 =
        ''' &amp;H15F, which is offset 31 as the comment states; moving _IRQ_DELTASOC_PREVIOUS to a
        ''' new address would move this member with it.
        ''' </summary>
        _CAP_LEARNING_COUNTER                    ' 15 :      31
        _VACT_INT_ERROR = &H160                  ' 16 :      32
        _SOC_CUTOFF = &H164                      ' 17 :      36
        ''' <summary>
        ''' The three-byte spacing of the SOC fields shows here in hex: &amp;H164, &amp;H167,
        ''' &amp;H16A, &amp;H16D.
        ''' </summary>
        _SOC_FULL = &H167                        ' 18 :      39
        _SOC_AUTORECHARGE_TEMP = &H16A           ' 19 :      42
        _BATTERY_SOC = &H16D                     ' 20 :      45
        _CC_SOC = &H170                          ' 21 :      48
        _SOC_SYSTEM = &H174                      ' 22 :      52
        _SOC_MONOTONIC = &H176                   ' 23 :      54
        _CC_TO_SOC_COEFFICIENT = &H178           ' 24 :      56
        _ACTUAL_CAPACITY_MAH = &H17A             ' 25 :      58
        _LEARNING_START_BSOC = &H17C             ' 26 :      60
        _LEARNING_START_SOC_CC = &H17E           ' 27 :      62
        _COUNTER_TEMPERATURE = &H180             ' 28 :      64
        ''' <summary>
        ''' _COUNTER_TEMPERATURE at &amp;H180 is one byte; _VBATT_FILTERED and _IBATT_FILTERED are
        ''' three bytes each (&amp;H181 to &amp;H183, &amp;H184 to &amp;H186).
        ''' </summary>
        _VBATT_FILTERED = &H181                  ' 29 :      65
        _IBATT_FILTERED = &H184                  ' 30 :      68
        _CURRENT_CC_SHADOW = &H187               ' 31 :      71
        _LATEST_RSERIES = &H189                  ' 32 :      73
        _LATEST_OCV_ESTIMATE = &H18B             ' 33 :      75
        _EMPTY_ADD_77_TO_77 = &H18D
        _EMPTY_ADD_78_TO_78 = &H18E
        _BATTERY_CYCLE_NUMBER = &H18F
        _EMPTY_ADD_81_TO_81 = &H191
        _THERM_GOC_OUT = &H192
        _EMPTY_ADD_84_TO_84 = &H194
        _BID_DETECT_VALUE = &H195
        _BID_DETECT_ADDITIONAL = &H197
        ''' <summary>
        ''' All seven BID detect members resolve to &amp;H197, the one byte between
        ''' _BID_DETECT_VALUE (&amp;H195, two bytes) and _USB_ID_VALID_VALUE (&amp;H198).
        ''' </summary>
        _BID_DETECT_ADDITIONAL_CURRENT = &H197
        _BID_DETECT_ADDITIONAL_STATUS_BATTERY_ID_4P = &H197
        _BID_DETECT_ADDITIONAL_STATUS_BID_SMART = &H197
        _BID_DETECT_ADDITIONAL_STATUS_BID_UNKNOWN = &H197
        _BID_DETECT_ADDITIONAL_STATUS_BID_SHORT = &H197
        _BID_DETECT_ADDITIONAL_STATUS_BID_POSSIBLE_MISSING = &H197
        _USB_ID_VALID_VALUE = &H198
        _EMPTY_ADD_90_TO_91 = &H19A
        _EMPTY_ADD_92_TO_93 = &H19C
        _RESTORE_BATTERY_INFO = &H19E
        ''' <summary>
        ''' The restore status byte at &amp;H19E is shared in the same way. After it the restore
        ''' fields run &amp;H19F (one byte), &amp;H1A0 and &amp;H1A2 (two bytes each), then
        ''' &amp;H1A4 to &amp;H1A6 (one byte each).
        ''' </summary>
        _RESTORE_BATTERY_INFO_STATUS_BATTERY_ID = &H19E
        _RESTORE_BATTERY_INFO_SYSTEM_STATUS = &H19E
        _RESTORE_BATTERY_INFO_READY = &H19E
        _RESTORE_BATTERY_INFO_CHK_STATUS_BOOT_DONE = &H19E
        _RESTORE_BATTERY_INFO_INTEGRITY_BIT = &H19E
        _RESTORE_MSYS_SOC = &H19F
        _RESTORE_CAPACITY = &H1A0
        _RESTORE_RSLOW_DROP = &H1A2
        _RESTORE_SOC = &H1A4
        _RESTORE_CUTOFF_SOC = &H1A5
        _RESTORE_FULL_SOC = &H1A6
        _EMPTY_ADD_103_TO_104 = &H1A7
        _EMPTY_ADD_105_TO_106 = &H1A9

        ''' <summary>
        ''' The trailing numbers are the addresses in decimal: &amp;H1AB is 427.
        ''' </summary>
        _AUXTEMPREG0 = &H1AB         '427
        _AUXTEMPREG1 = &H1AD         '429
        _AUXTEMPREG2 = &H1AF         '431
        _AUXTEMPREG3 = &H1B1         '433

        _AUXTEMPREG4 = &H1B3         '435
        _AUXTEMPREG5 = &H1B5         '437
        _AUXTEMPREG6 = &H1B7         '439
        _AUXTEMPREG7 = &H1B9         '441
        _AUXTEMPREG8 = &H1BB         '443
        _AUXTEMPREG9 = &H1BD         '445

        _EMPTY_ADD_127_TO_127 = &H1BF '447
        _EMPTY_ADD_128_TO_128 = &H1C0 '448
        _EMPTY_ADD_129_TO_129 = &H1C1 '449
        _EMPTY_ADD_130_TO_130 = &H1C2 '450
        _EMPTY_ADD_131_TO_131 = &H1C3 '451
        ' Save section
        _LATEST_BATTERY_INFO = &H1C4
        ''' <summary>
        ''' The save block repeats the restore block's widths in the same order, 38 (&amp;H26) bytes
        ''' higher: &amp;H19E + &amp;H26 = &amp;H1C4, and _RESTORE_FULL_SOC at &amp;H1A6 lines up
        ''' with _LATEST_FULL_SOC at &amp;H1CC.
        ''' </summary>
        _LATEST_BATTERY_INFO_STATUS_BATTERY_ID = &H1C4
        _LATEST_BATTERY_INFO_SYSTEM_STATUS = &H1C4
        _LATEST_BATTERY_INFO_READY = &H1C4
        _LATEST_BATTERY_INFO_CHK_STATUS_BOOT_DONE = &H1C4
        _LATEST_BATTERY_INFO_INTEGRITY_BIT = &H1C4
        _LATEST_MSYS_SOC = &H1C5
        _LATEST_CAPACITY = &H1C6
        _LATEST_RSLOW_DROP = &H1C8
        _LATEST_SOC = &H1CA
        _LATEST_CUTOFF_SOC = &H1CB
        _LATEST_FULL_SOC = &H1CC
        _VOLTAGE_SHADOW = &H1CD
        _CURRENT_SHADOW = &H1CF
        _LATEST_TEMPERATURE = &H1D1
        _LATEST_SYSTEM_SBITS = &H1D3
        ''' <summary>
        ''' The seven status members share &amp;H1D3 with _LATEST_SYSTEM_SBITS, the one byte between
        ''' _LATEST_TEMPERATURE (&amp;H1D1, two bytes) and the patch values starting at &amp;H1D4.
        ''' </summary>
        _LATEST_SYSTEM_SBITS_CHK_STATUS_INT_RESISTANCE_MEASURED = &H1D3
        _LATEST_SYSTEM_SBITS_STATUS_INT_LOWER_ESR_HIT_LOG = &H1D3
        _LATEST_SYSTEM_SBITS_STATUS_INT_UPPER_ESR_HIT_LOG = &H1D3
        _LATEST_SYSTEM_SBITS_STATUS_LOW_TEMPERATURE = &H1D3
        _LATEST_SYSTEM_SBITS_BATTERY_MATCH = &H1D3
        _LATEST_SYSTEM_SBITS_FIRST_ITERATION_DONE = &H1D3
        _LATEST_SYSTEM_SBITS_CHK_FSM_HALTED = &H1D3
        ' sw patch
        _SW_PATCH_OCV_CORRECTION = &H1D4
        _SW_PATCH_ESR_VALUE = &H1D6
        _SW_PATCH_ESR_CUTOFF = &H1D8
        _SW_PATCH_RSLOW = &H1DA
        _SW_PATCH_CUTOFF_VOLTAGE = &H1DC
        _SW_PATCH_FULLSOC_VOLTAGE = &H1DE
        _EMPTY_ADD_160_TO_161 = &H1E0
        _EMPTY_ADD_162_TO_163 = &H1E2
        _EMPTY_ADD_164_TO_165 = &H1E4

        _EMPTY_ADD_166_TO_167 = &H1E6
        _EMPTY_ADD_168_TO_169 = &H1E8
        _EMPTY_ADD_170_TO_171 = &H1EA
        _EMPTY_ADD_172_TO_173 = &H1EC
        _EMPTY_ADD_174_TO_175 = &H1EE
        _EMPTY_ADD_176_TO_177 = &H1F0
        _EMPTY_ADD_178_TO_179 = &H1F2
        _EMPTY_ADD_180_TO_181 = &H1F4
        _EMPTY_ADD_182_TO_183 = &H1F6
        _EMPTY_ADD_184_TO_185 = &H1F8
        _EMPTY_ADD_186_TO_187 = &H1FA

        _EMPTY_ADD_188_TO_189 = &H1FC
        ''' <summary>
        ''' The last slot covers &amp;H1FE and &amp;H1FF, the end of the 192-byte area.
        ''' </summary>
        _EMPTY_ADD_190_TO_191 = &H1FE

    End Enum

    ''' <summary>
    ''' Names the value formats by ordinal, from 0 (_SOC8) to 71 (_NUMBER16); the trailing comments
    ''' give the ordinal and, for the early members, the step size of one count. From
    ''' _BID_DETECT_ADDITIONAL (41) on, it also holds members named after single scratchpad fields
    ''' and status bits, using the same names as the register enums.
    ''' </summary>
    Public Enum enumFG_MEMIF_SCRATCHPAD_REG_ENCODING
        _SOC8                           ' 0: 0.01875% steps
        _SOC16                          ' 1: 0.00029% steps (1/255 /100.0)
        _SOC24                          ' 2: 0.0000011444% steps (1/(1~ shl 24) /100.0)
        _SOC24S                         ' 3: 0.0000093% (1/(1~ shl 24) /100.0) SIGNED
        _SOC28                          ' 4: 0.00000071% (1/(1~ shl 28) /100.0)
        ''' <summary>
        ''' _VOLTAGE and _VOLTAGES carry the same comment and the same two-byte length, but they are
        ''' separate ordinals, 5 and 6.
        ''' </summary>
        _VOLTAGE                        ' 5: 1/1000 volt signed 2 bytes
        _VOLTAGES                       ' 6: 1/1000 volt signed 2 bytes
        _BVOLTCMP8B                     ' 7: 0.02542372881356V steps / Bit 7 = Bit 0 of BVoltADC
        _BVOLTLPB24B                    ' 8: 0,000488 mV steps (same as BVoltADC)
        _BVOLTADC8B                     ' 9: 0,488 mV steps (same as CmpOut)
        _BVOLTHYST8B                    '10: 3,882352941176V steps
        _BTHERMADC8B                    '11: 12,549019607843mV steps
        _BIDV8B                         '12: 0,023921568627451 V steps
        _BIDT16B                        '13: 0,000244 ms steps / 0x0..0xFFFF
        _BIDC8B                         '14: 0,031372549019608 ms steps / 0x0..0xFF
        _USBIDOFF8B                     '15: 0,043137254901961 V steps
        _USBIDR12B                      '16: 1,598,455 mV steps 
        _USBIDT16B                      '17: 0,000125 mS steps
        _BCURRMADC8B                    '18: 0,1477232189213 I_CHG_MAX
        ''' <summary>
        ''' From here to _EMPTY (40) the comments give only the ordinal, so this enum records no
        ''' scale for these formats; _RES alone notes milliohms.
        ''' </summary>
        _CURRENT                        '19
        _BCURRLP24B                     '20
        _BCURR32B                       '21
        _BCURR8B                        '22
        _BCURRUNL8B                     '23
        _BCURRDIFF8B                    '24
        _BCURRQH8B                      '25
        _BCURRBCLTH8B                   '26
        _BTEMP8B                        '27
        _BTEMP16B                       '28
        _RES                            '29 mOhm
        _BCAP                           '30
        _GAIN                           '31
        _TAU3BITS                       '32
        _TAU4BITS                       '33
        _BC1COEFF                       '34
        _BC2COEFF                       '35
        _BC3COEFF                       '36
        _HALF                           '37
        _COUNTER8                       '38
        _COUNTER16                      '39
        _EMPTY                          '40
        _BID_DETECT_ADDITIONAL          '41
        _BID_DETECT_ADDITIONAL_CURRENT
        _BID_DETECT_ADDITIONAL_STATUS_BATTERY_ID_4P
        _BID_DETECT_ADDITIONAL_STATUS_BID_SMART
        _BID_DETECT_ADDITIONAL_STATUS_BID_UNKNOWN
        _BID_DETECT_ADDITIONAL_STATUS_BID_SHORT
        _BID_DETECT_ADDITIONAL_STATUS_BID_POSSIBLE_MISSING
        ''' <summary>
        ''' The comment ordinals resume here and match the implicit count: _BID_DETECT_ADDITIONAL is
        ''' 41, the six members after it are 42 to 47, so this member is 48.
        ''' </summary>
        _RESTORE_BATTERY_INFO          '48
        _RESTORE_BATTERY_INFO_STATUS_BATTERY_ID '49: added for restore status register
        _RESTORE_BATTERY_INFO_SYSTEM_STATUS '50: added for restore system register
        _RESTORE_BATTERY_INFO_READY     '51: added for restore battery info ready
        _RESTORE_BATTERY_INFO_CHK_STATUS_BOOT_DONE '52
        _RESTORE_BATTERY_INFO_INTEGRITY_BIT '53
        _USB_ID_VALID_VALUE                    '54
        ' Save section
        _LATEST_BATTERY_INFO           '55
        _LATEST_BATTERY_INFO_STATUS_BATTERY_ID '56
        _LATEST_BATTERY_INFO_SYSTEM_STATUS '57
        _LATEST_BATTERY_INFO_READY     '58
        _LATEST_BATTERY_INFO_CHK_STATUS_BOOT_DONE '59
        _LATEST_BATTERY_INFO_INTEGRITY_BIT '60
        ''' <summary>
        ''' _CAPACITY (61) has no matching name in the register enums, which use _RESTORE_CAPACITY
        ''' and _LATEST_CAPACITY; its two-byte length matches their two-byte spacing (&amp;H1C6 to
        ''' &amp;H1C8).
        ''' </summary>
        _CAPACITY                    '61
        _LATEST_SYSTEM_SBITS               '62
        _LATEST_SYSTEM_SBITS_CHK_STATUS_INT_RESISTANCE_MEASURED '63
        _LATEST_SYSTEM_SBITS_STATUS_INT_LOWER_ESR_HIT_LOG '64
        _LATEST_SYSTEM_SBITS_STATUS_INT_UPPER_ESR_HIT_LOG '65
        _LATEST_SYSTEM_SBITS_STATUS_LOW_TEMPERATURE    '66
        _LATEST_SYSTEM_SBITS_BATTERY_MATCH '67
        _LATEST_SYSTEM_SBITS_FIRST_ITERATION_DONE '68
        _LATEST_SYSTEM_SBITS_CHK_FSM_HALTED '69
        ''' <summary>
        ''' _NONE (70) and _NUMBER16 (71) are the last ordinals.
        ''' </summary>
        _NONE
        _NUMBER16
    End Enum

    ''' <summary>
    ''' Gives the byte length of each encoding under the same member names. The values are byte
    ''' counts, not ordinals, and many repeat, so a length has to be matched to its encoding by
    ''' name. For example, _VOLTAGE is ordinal 5 in enumFG_MEMIF_SCRATCHPAD_REG_ENCODING but its
    ''' length is 2, and no member here has the value 5.
    ''' </summary>
    Public Enum enumFG_MEMIF_SCRATCHPAD_REG_ENCODING_LENGTH
        _SOC8 = 1               ' 0: 0.01875% steps
        _SOC16 = 2          ' 1: 0.00029% steps (1/255 /100.0)
        _SOC24 = 3          ' 2: 0.0000011444% steps (1/(1~ shl 24) /100.0)
        _SOC24S = 3         ' 3: 0.0000093% (1/(1~ shl 24) /100.0) SIGNED
        ''' <summary>
        ''' _SOC28 and _BCURR32B are the only four-byte encodings.
        ''' </summary>
        _SOC28 = 4          ' 4: 0.00000071% (1/(1~ shl 28) /100.0)
        _VOLTAGE = 2        ' 5: 1/1000 volt signed 2 bytes
        _VOLTAGES = 2       ' 6: 1/1000 volt signed 2 bytes
        _BVOLTCMP8B = 1     ' 7: 0.02542372881356V steps / Bit 7 = Bit 0 of BVoltADC
        ''' <summary>
        ''' _SOC24, _SOC24S, _BVOLTLPB24B and _BCURRLP24B are the three-byte encodings, the same
        ''' width as the SOC field spacing in the address enum.
        ''' </summary>
        _BVOLTLPB24B = 3    ' 8: 0,000488 mV steps (same as BVoltADC)
        _BVOLTADC8B = 1     ' 9: 0,488 mV steps (same as CmpOut)
        _BVOLTHYST8B = 1    '10: 3,882352941176V steps
        _BTHERMADC8B = 1    '11: 12,549019607843mV steps
        _BIDV8B = 1         '12: 0,023921568627451 V steps
        _BIDT16B = 2        '13: 0,000244 ms steps / 0x0..0xFFFF
        _BIDC8B = 1         '14: 0,031372549019608 ms steps / 0x0..0xFF
        _USBIDOFF8B = 1     '15: 0,043137254901961 V steps
        _USBIDR12B = 2      '16: 1,598,455 mV steps 
        _USBIDT16B = 2      '17: 0,000125 mS steps
        _BCURRMADC8B = 1    '18: 0,1477232189213 I_CHG_MAX
        _CURRENT = 2        '19
        _BCURRLP24B = 3     '20
        _BCURR32B = 4       '21
        _BCURR8B = 1        '22
        _BCURRUNL8B = 1     '23
        _BCURRDIFF8B = 1    '24
        _BCURRQH8B = 1      '25
        _BCURRBCLTH8B = 1   '26
        _BTEMP8B = 1        '27
        _BTEMP16B = 2       '28
        _RES = 2            '29 mOhm
        _BCAP = 2           '30
        _GAIN = 2           '31
        _TAU3BITS = 1       '32
        _TAU4BITS = 1       '33
        _BC1COEFF = 2       '34
        _BC2COEFF = 2       '35
        _BC3COEFF = 2       '36
        _HALF = 2           '37
        _COUNTER8 = 1       '38
        _COUNTER16 = 2      '39
        ''' <summary>
        ''' _EMPTY is given one byte, while the empty slots in the address enum span one or two
        ''' bytes (_EMPTY_ADD_77_TO_77 against _EMPTY_ADD_90_TO_91).
        ''' </summary>
        _EMPTY = 1          '40
        ''' <summary>
        ''' Each field-named and bit-named member from here down to
        ''' _LATEST_SYSTEM_SBITS_CHK_FSM_HALTED is one byte, except _USB_ID_VALID_VALUE and
        ''' _CAPACITY, which are two.
        ''' </summary>
        _BID_DETECT_ADDITIONAL = 1          '41
        _BID_DETECT_ADDITIONAL_CURRENT = 1
        _BID_DETECT_ADDITIONAL_STATUS_BATTERY_ID_4P = 1
        _BID_DETECT_ADDITIONAL_STATUS_BID_SMART = 1
        _BID_DETECT_ADDITIONAL_STATUS_BID_UNKNOWN = 1
        _BID_DETECT_ADDITIONAL_STATUS_BID_SHORT = 1
        _BID_DETECT_ADDITIONAL_STATUS_BID_POSSIBLE_MISSING = 1
        _RESTORE_BATTERY_INFO = 1          '48
        _RESTORE_BATTERY_INFO_STATUS_BATTERY_ID = 1    ' added for restore status register
        _RESTORE_BATTERY_INFO_SYSTEM_STATUS = 1    ' added for restore system register
        _RESTORE_BATTERY_INFO_READY = 1    ' added for restore battery info ready
        _RESTORE_BATTERY_INFO_CHK_STATUS_BOOT_DONE = 1
        _RESTORE_BATTERY_INFO_INTEGRITY_BIT = 1
        ''' <summary>
        ''' Two bytes, matching the span &amp;H198 to &amp;H199 that _USB_ID_VALID_VALUE has in the
        ''' address enum before _EMPTY_ADD_90_TO_91 at &amp;H19A.
        ''' </summary>
        _USB_ID_VALID_VALUE = 2
        ' Save section
        _LATEST_BATTERY_INFO = 1           '55
        _LATEST_BATTERY_INFO_STATUS_BATTERY_ID = 1
        _LATEST_BATTERY_INFO_SYSTEM_STATUS = 1
        _LATEST_BATTERY_INFO_READY = 1
        _LATEST_BATTERY_INFO_CHK_STATUS_BOOT_DONE = 1
        _LATEST_BATTERY_INFO_INTEGRITY_BIT = 1
        _CAPACITY = 2
        _LATEST_SYSTEM_SBITS = 1
        _LATEST_SYSTEM_SBITS_CHK_STATUS_INT_RESISTANCE_MEASURED = 1
        _LATEST_SYSTEM_SBITS_STATUS_INT_LOWER_ESR_HIT_LOG = 1
        _LATEST_SYSTEM_SBITS_STATUS_INT_UPPER_ESR_HIT_LOG = 1
        _LATEST_SYSTEM_SBITS_STATUS_LOW_TEMPERATURE = 1
        _LATEST_SYSTEM_SBITS_BATTERY_MATCH = 1
        _LATEST_SYSTEM_SBITS_FIRST_ITERATION_DONE = 1
        _LATEST_SYSTEM_SBITS_CHK_FSM_HALTED = 1
        _NONE = 1
        ''' <summary>
        ''' _NONE still counts as one byte and _NUMBER16 as two.
        ''' </summary>
        _NUMBER16 = 2
    End Enum
#End Region

End Module
End Namespace
