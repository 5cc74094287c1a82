' Declares the numeric tables that describe the fuel-gauge memory interface (constant addresses,
' ordinals, encoding type codes, encoding byte lengths, and the type codes for scratchpad and
' battery-register parameters) as public enums in a partial module. Because they sit in a VB
' Module, they can be named without the module prefix anywhere in the namespace. Several enums
' come in matched pairs with the same member names in the same order, so a member name selects an
' ordinal in one table and an address, type code or length in another. Many enums repeat values
' across members, so converting a number back to a name with Enum.ToString or Enum.GetName is
' ambiguous; look members up by name instead.
Namespace ViLibPMx8950
Partial Public Module Mod_FG_ENUM_STRUCTURES
    ''' <summary>
    ''' No explicit values are given, so the two members are 0 and 1.
    ''' </summary>
    Public Enum enumFG_MEMIF_INT
        DATA_RCVRY_SUG
        FG_MEM_AVAIL
    End Enum
    ''' <summary>
    ''' Each value is a byte offset, and a constant's width is the gap to the next member: the
    ''' _RID_* entries step by 2, the _BID_* and _BCL_* entries by 1, and _INT_TEMP_243K at &amp;H1F
    ''' is followed by &amp;H21, so it is 2 bytes wide. Inserting or resizing an entry means
    ''' shifting every later offset.
    ''' </summary>
    Public Enum enumFG_MEMIF_CONST_UNMIRRORED_ADDR
        _SYSTEM_BYTE_SIZE = &H0
        _PROFILE_BYTE_SIZE = &H1
        _RID_GND = &H2
        _RID_FLOAT = &H4
        _RID_C = &H6
        _RID_B = &H8
        _RID_A = &HA
        _FACTORY_MODE_BOFF_USB = &HC
        _FACTORY_MODE_BON_USB = &HE
        _FACTORY_MODE_BOFF_UART = &H10
        _FACTORY_MODE_BON_UART = &H12
        _BID_R1_LOWTH = &H14
        _BID_R2_LOWTH = &H15
        _BID_R3_LOWTH = &H16
        _BID_R1_HIGHTH = &H17
        _BID_R2_HIGHTH = &H18
        _BID_R3_HIGHTH = &H19
        _BID_SMART_RANGE_HI = &H1A
        _BID_SMART_RANGE_LOW = &H1B
        _BCL_VBATT_GAIN_RANGE = &H1C
        _BCL_IBATT_GAIN_RSNS_RANGE = &H1D
        _BCL_IBATT_GAIN_BATFET_RANGE = &H1E
        _INT_TEMP_243K = &H1F
        _FLOAT_TEMPERATURE_298 = &H21
        _FLOAT_NEG_1 = &H23
        _INT_POS_16 = &H25
        _SOC_TO_FRAC_RATIO = &H27
        _VLT_HF_TO_INT = &H29
        _RPRED_CONV_FACTOR = &H2B
        _FLOAT_POS_1 = &H2D
        _FLOAT_POS_0DOT5 = &H2F
        _SCALE_THERM_OFFSET = &H31
        _SCALE_THERM_GAIN = &H33
        _CC_SOC_100 = &H35
        _SOC_FILTER_100 = &H37
        ''' <summary>
        ''' _ZERO_VALUE is the only 4-byte entry here, covering &amp;H39 through &amp;H3C, because
        ''' the next offset jumps to &amp;H3D.
        ''' </summary>
        _ZERO_VALUE = &H39
        _INT_POS_1 = &H3D
        ''' <summary>
        ''' &amp;H3F is 63 decimal. It is the last member, so no following offset shows its width.
        ''' </summary>
        _OTP_UNCOPIED_EMPTY_63 = &H3F
    End Enum
    
    ''' <summary>
    ''' Lists the same 38 names in the same order as the _ADDR enum but numbered 0 through 37, so a
    ''' member's value can serve as a zero-based index. The two enums must be edited together, or a
    ''' name's ordinal and its offset fall out of step.
    ''' </summary>
    Public Enum enumFG_MEMIF_CONST_UNMIRRORED
        _SYSTEM_BYTE_SIZE
        _PROFILE_BYTE_SIZE
        _RID_GND
        _RID_FLOAT
        _RID_C
        _RID_B
        _RID_A
        _FACTORY_MODE_BOFF_USB
        _FACTORY_MODE_BON_USB
        _FACTORY_MODE_BOFF_UART
        _FACTORY_MODE_BON_UART
        _BID_R1_LOWTH
        _BID_R2_LOWTH
        _BID_R3_LOWTH
        _BID_R1_HIGHTH
        _BID_R2_HIGHTH
        _BID_R3_HIGHTH
        _BID_SMART_RANGE_HI
        _BID_SMART_RANGE_LOW
        _BCL_VBATT_GAIN_RANGE
        _BCL_IBATT_GAIN_RSNS_RANGE
        _BCL_IBATT_GAIN_BATFET_RANGE
        _INT_TEMP_243K
        _FLOAT_TEMPERATURE_298
        _FLOAT_NEG_1
        _INT_POS_16
        _SOC_TO_FRAC_RATIO
        _VLT_HF_TO_INT
        _RPRED_CONV_FACTOR
        _FLOAT_POS_1
        _FLOAT_POS_0DOT5
        _SCALE_THERM_OFFSET
        _SCALE_THERM_GAIN
        _CC_SOC_100
        _SOC_FILTER_100
        _ZERO_VALUE
        _INT_POS_1
        _OTP_UNCOPIED_EMPTY_63
    End Enum


    ''' <summary>
    ''' Holds a type code per constant, with the names matching the _ADDR enum. Each value here
    ''' equals the ordinal of a member of enumFG_MEMIF_CONST_UNMIRRORED_ENCODING whose
    ''' _ENCODING_LENGTH entry matches the byte gap in the _ADDR enum. For example, _ZERO_VALUE is
    ''' 50, the ordinal of _NUMBER32 (length 4, the &amp;H39 to &amp;H3D gap), and _FLOAT_NEG_1 is
    ''' 37, the ordinal of _HALF (length 2).
    ''' </summary>
    Public Enum enumFG_MEMIF_CONST_UNMIRRORED_ENCODING_TYPE
        _SYSTEM_BYTE_SIZE = 48
        _PROFILE_BYTE_SIZE = 48
        _RID_GND = 16
        _RID_FLOAT = 16
        _RID_C = 16
        _RID_B = 16
        _RID_A = 16
        _FACTORY_MODE_BOFF_USB = 16
        _FACTORY_MODE_BON_USB = 16
        _FACTORY_MODE_BOFF_UART = 16
        _FACTORY_MODE_BON_UART = 16
        _BID_R1_LOWTH = 12
        _BID_R2_LOWTH = 12
        _BID_R3_LOWTH = 12
        _BID_R1_HIGHTH = 12
        _BID_R2_HIGHTH = 12
        _BID_R3_HIGHTH = 12
        _BID_SMART_RANGE_HI = 12
        _BID_SMART_RANGE_LOW = 12
        ''' <summary>
        ''' 48 is the ordinal of _NUMBER, whose length is 1, matching the single-byte steps from
        ''' &amp;H1C to &amp;H1F in the _ADDR enum.
        ''' </summary>
        _BCL_VBATT_GAIN_RANGE = 48
        _BCL_IBATT_GAIN_RSNS_RANGE = 48
        _BCL_IBATT_GAIN_BATFET_RANGE = 48
        _INT_TEMP_243K = 28
        _FLOAT_TEMPERATURE_298 = 37
        _FLOAT_NEG_1 = 37
        _INT_POS_16 = 49
        _SOC_TO_FRAC_RATIO = 49
        _VLT_HF_TO_INT = 49
        _RPRED_CONV_FACTOR = 49
        _FLOAT_POS_1 = 37
        _FLOAT_POS_0DOT5 = 37
        _SCALE_THERM_OFFSET = 49
        _SCALE_THERM_GAIN = 49
        _CC_SOC_100 = 49
        _SOC_FILTER_100 = 49
        _ZERO_VALUE = 50
        _INT_POS_1 = 49
        _OTP_UNCOPIED_EMPTY_63 = 48
    End Enum

    ''' <summary>
    ''' Gives a byte count for each encoding, using the same names as
    ''' enumFG_MEMIF_CONST_UNMIRRORED_ENCODING, so a name from that enum can be looked up here to
    ''' find how many bytes it spans. Values repeat, for example _SOC24 and _SOC24S are both 3, so a
    ''' length value cannot be mapped back to a single encoding.
    ''' </summary>
    Public Enum enumFG_MEMIF_CONST_UNMIRRORED_ENCODING_LENGTH
        _SOC8 = 1
        _SOC16 = 2
        _SOC24 = 3
        _SOC24S = 3
        _SOC28 = 4
        _VOLTAGE = 2
        _VOLTAGES = 2
        _BVOLTCMP8B = 1
        _BVOLTLPB24B = 3
        _BVOLTADC8B = 1
        _BVOLTHYST8B = 1
        _BTHERMADC8B = 1
        _BIDV8B = 1
        _BIDT16B = 2
        _BIDC8B = 1
        _USBIDOFF8B = 1
        _USBIDR12B = 2
        _USBIDT16B = 2
        _BCURRMADC8B = 1
        _CURRENT = 2
        _BCURRLP24B = 3
        _BCURR32B = 4
        _BCURR8B = 1
        _BCURRUNL8B = 1
        _BCURRDIFF8B = 1
        _BCURRQH8B = 1
        _BCURRBCLTH8B = 1
        _BTEMP8B = 1
        _BTEMP16B = 2
        _RES = 2
        _BCAP = 2
        _GAIN = 2
        _TAU3BITS = 1
        _TAU4BITS = 1
        _BC1COEFF = 2
        _BC2COEFF = 2
        _BC3COEFF = 2
        _HALF = 2
        _COUNTER8 = 1
        _COUNTER16 = 2
        _EMPTY = 1
        _BID_DETECT_ADDITIONAL = 2
        _RESTORE_BATTERY_INFO = 1
        _USB_ID_VALID_VALUE = 2
        _LATEST_BATTERY_INFO = 2
        _CAPACITY = 2
        _LATEST_SYSTEM_SBITS = 1
        _NONE = 1
        _NUMBER = 1
        _NUMBER16 = 2
        _NUMBER32 = 4
    End Enum
    
    ''' <summary>
    ''' The 51 members have no explicit values, so they count from _SOC8 = 0 to _NUMBER32 = 50.
    ''' These ordinals are the numbers stored in the constant type-code enum above, so reordering or
    ''' inserting a member here changes what every existing type code refers to.
    ''' </summary>
    Public Enum enumFG_MEMIF_CONST_UNMIRRORED_ENCODING
        _SOC8
        _SOC16
        _SOC24
        _SOC24S
        _SOC28
        _VOLTAGE
        _VOLTAGES
        _BVOLTCMP8B
        _BVOLTLPB24B
        _BVOLTADC8B
        _BVOLTHYST8B
        _BTHERMADC8B
        _BIDV8B
        _BIDT16B
        _BIDC8B
        _USBIDOFF8B
        _USBIDR12B
        _USBIDT16B
        _BCURRMADC8B
        _CURRENT
        _BCURRLP24B
        _BCURR32B
        _BCURR8B
        _BCURRUNL8B
        _BCURRDIFF8B
        _BCURRQH8B
        _BCURRBCLTH8B
        _BTEMP8B
        _BTEMP16B
        _RES
        _BCAP
        _GAIN
        _TAU3BITS
        _TAU4BITS
        _BC1COEFF
        _BC2COEFF
        _BC3COEFF
        _HALF
        _COUNTER8
        _COUNTER16
        _EMPTY
        _BID_DETECT_ADDITIONAL
        _RESTORE_BATTERY_INFO
        _USB_ID_VALID_VALUE
        _LATEST_BATTERY_INFO
        _CAPACITY
        _LATEST_SYSTEM_SBITS
        _NONE
        _NUMBER
        _NUMBER16
        _NUMBER32
    End Enum
    

    ''' <summary>
    ''' Type codes for scratchpad parameters use a wider range than the 0 to 50 encoding ordinals,
    ''' reaching up to 71. Do not assume a value here matches an ordinal in the encoding enum; the
    ''' two tables share no alignment rule that this code shows.
    ''' </summary>
    Public Enum enumFG_MEMIF_SCRATCHPAD_PARAM_ENCODING_TYPE
        _V_CURRENT_PREDICTED = 5
        _V_CUTOFF_PREDICTED = 5
        _V_FULL_PREDICTED = 5
        _OCV_ESTIMATE = 5
        _RSLOW_DROP = 6
        _VOLTAGE_OLD = 5
        _CURRENT_OLD = 19
        _CURRENT_AVG_FULL = 21
        _B_TEMPERATURE = 28
        _TEMP_LAST_TRACK = 28
        _ESR_ACTUAL = 29
        _RSLOW = 29
        _COUNTER_IMPTR = 39
        _COUNTER_PULSE = 39
        ''' <summary>
        ''' Several unrelated parameters share the code 0. Enum.ToString on a value of 0 will
        ''' therefore return just one of these names.
        ''' </summary>
        _IRQ_DELTASOC_PREVIOUS = 0
        _CAP_LEARNING_COUNTER = 38
        _VACT_INT_ERROR = 3
        _SOC_CUTOFF = 2
        _SOC_FULL = 2
        _SOC_AUTORECHARGE_TEMP = 2
        _BATTERY_SOC = 2
        _CC_SOC = 4
        _SOC_SYSTEM = 1
        _SOC_MONOTONIC = 1
        _CC_TO_SOC_COEFFICIENT = 4
        _ACTUAL_CAPACITY_MAH = 30
        _LEARNING_START_BSOC = 1
        _LEARNING_START_SOC_CC = 1
        _COUNTER_TEMPERATURE = 38
        _VBATT_FILTERED = 8
        _IBATT_FILTERED = 20
        _CURRENT_CC_SHADOW = 19
        _LATEST_RSERIES = 29
        _LATEST_OCV_ESTIMATE = 5
        ''' <summary>
        ''' Every _EMPTY_ADD_* entry shares code 40, so reserved slots can be told apart only by
        ''' name.
        ''' </summary>
        _EMPTY_ADD_77_TO_77 = 40
        _EMPTY_ADD_78_TO_78 = 40
        _BATTERY_CYCLE_NUMBER = 39
        _EMPTY_ADD_81_TO_81 = 40
        _THERM_GOC_OUT = 71
        _EMPTY_ADD_84_TO_84 = 40
        _BID_DETECT_VALUE = 12
        ''' <summary>
        ''' This parent at 41 is followed by its _STATUS_* and _CURRENT entries numbered 42 through
        ''' 47. The same pattern holds for _RESTORE_BATTERY_INFO at 48 with 49 through 53,
        ''' _LATEST_BATTERY_INFO at 55 with 56 through 60, and _LATEST_SYSTEM_SBITS at 62 with 63
        ''' through 69. Adding a sub-field means renumbering every later code.
        ''' </summary>
        _BID_DETECT_ADDITIONAL = 41
        _USB_ID_VALID_VALUE = 54
        _EMPTY_ADD_90_TO_91 = 40
        _EMPTY_ADD_92_TO_93 = 40
        _RESTORE_BATTERY_INFO = 48
        _RESTORE_MSYS_SOC = 0
        _RESTORE_CAPACITY = 30
        _RESTORE_RSLOW_DROP = 6
        _RESTORE_SOC = 0
        _RESTORE_CUTOFF_SOC = 0
        _RESTORE_FULL_SOC = 0
        _EMPTY_ADD_103_TO_104 = 40
        _EMPTY_ADD_105_TO_106 = 40
        _AUXTEMPREG0 = 70
        _AUXTEMPREG1 = 70
        _AUXTEMPREG2 = 70
        _AUXTEMPREG3 = 70
        _AUXTEMPREG4 = 70
        _AUXTEMPREG5 = 70
        _AUXTEMPREG6 = 70
        _AUXTEMPREG7 = 70
        _AUXTEMPREG8 = 70
        _AUXTEMPREG9 = 70
        _EMPTY_ADD_127_TO_127 = 40
        _EMPTY_ADD_128_TO_128 = 40
        _EMPTY_ADD_129_TO_129 = 40
        _EMPTY_ADD_130_TO_130 = 40
        _EMPTY_ADD_131_TO_131 = 40
        _LATEST_BATTERY_INFO = 55
        _LATEST_MSYS_SOC = 0
        _LATEST_CAPACITY = 61
        _LATEST_RSLOW_DROP = 6
        _LATEST_SOC = 0
        _LATEST_CUTOFF_SOC = 0
        _LATEST_FULL_SOC = 0
        _VOLTAGE_SHADOW = 5
        _CURRENT_SHADOW = 19
        _LATEST_TEMPERATURE = 28
        _LATEST_SYSTEM_SBITS = 62
        _SW_PATCH_OCV_CORRECTION = 5
        _SW_PATCH_ESR_VALUE = 29
        _SW_PATCH_ESR_CUTOFF = 29
        _SW_PATCH_RSLOW = 29
        _SW_PATCH_CUTOFF_VOLTAGE = 5
        _SW_PATCH_FULLSOC_VOLTAGE = 5
        _EMPTY_ADD_160_TO_161 = 40
        _EMPTY_ADD_162_TO_163 = 40
        _EMPTY_ADD_164_TO_165 = 40
        _EMPTY_ADD_166_TO_167 = 40
        _EMPTY_ADD_168_TO_169 = 40
        _EMPTY_ADD_170_TO_171 = 40
        _EMPTY_ADD_172_TO_173 = 40
        _EMPTY_ADD_174_TO_175 = 40
        _EMPTY_ADD_176_TO_177 = 40
        _EMPTY_ADD_178_TO_179 = 40
        _EMPTY_ADD_180_TO_181 = 40
        _EMPTY_ADD_182_TO_183 = 40
        _EMPTY_ADD_184_TO_185 = 40
        _EMPTY_ADD_186_TO_187 = 40
        _EMPTY_ADD_188_TO_189 = 40
        _EMPTY_ADD_190_TO_191 = 40
        _BID_DETECT_ADDITIONAL_CURRENT = 42
        _BID_DETECT_ADDITIONAL_STATUS_BATTERY_ID_4P = 43
        _BID_DETECT_ADDITIONAL_STATUS_BID_SMART = 44
        _BID_DETECT_ADDITIONAL_STATUS_BID_UNKNOWN = 45
        _BID_DETECT_ADDITIONAL_STATUS_BID_SHORT = 46
        _BID_DETECT_ADDITIONAL_STATUS_BID_POSSIBLE_MISSING = 47
        _RESTORE_BATTERY_INFO_STATUS_BATTERY_ID = 49
        _RESTORE_BATTERY_INFO_SYSTEM_STATUS = 50
        _RESTORE_BATTERY_INFO_READY = 51
        _RESTORE_BATTERY_INFO_CHK_STATUS_BOOT_DONE = 52
        _RESTORE_BATTERY_INFO_INTEGRITY_BIT = 53
        _LATEST_BATTERY_INFO_STATUS_BATTERY_ID = 56
        _LATEST_BATTERY_INFO_SYSTEM_STATUS = 57
        _LATEST_BATTERY_INFO_READY = 58
        _LATEST_BATTERY_INFO_CHK_STATUS_BOOT_DONE = 59
        _LATEST_BATTERY_INFO_INTEGRITY_BIT = 60
        _LATEST_SYSTEM_SBITS_CHK_STATUS_INT_RESISTANCE_MEASURED = 63
        _LATEST_SYSTEM_SBITS_STATUS_INT_LOWER_ESR_HIT_LOG = 64
        _LATEST_SYSTEM_SBITS_STATUS_INT_UPPER_ESR_HIT_LOG = 65
        _LATEST_SYSTEM_SBITS_STATUS_LOW_TEMPERATURE = 66
        _LATEST_SYSTEM_SBITS_BATTERY_MATCH = 67
        _LATEST_SYSTEM_SBITS_FIRST_ITERATION_DONE = 68
        _LATEST_SYSTEM_SBITS_CHK_FSM_HALTED = 69
    End Enum


    ''' <summary>
    ''' Type codes for battery-profile registers run up to 91. Most coefficients share 37, and the
    ''' SOC-point and junction entries share 0.
    ''' </summary>
    Public Enum enumFG_MEMIF_BATTERY_REG_ENCODING_TYPE
        _P1COEFF1 = 37
        _P1COEFF2 = 37
        _P1COEFF3 = 37
        _P1COEFF4 = 37
        _P2COEFF1 = 37
        _P2COEFF2 = 37
        _P2COEFF3 = 37
        _P2COEFF4 = 37
        _P3COEFF1 = 37
        _P3COEFF2 = 37
        _P3COEFF3 = 37
        _P3COEFF4 = 37
        _OCVJUNCTION_P1P2 = 0
        _OCVJUNCTION_P2P3 = 0
        _CHARGE_OCV_COMP_DELTA = 37
        _OCV_DISCH_TO_CH_C1_HI = 37
        _OCV_DISCH_TO_CH_C1_LOW = 37
        _CHARGE_P1COEFF4 = 37
        _CHARGE_P2COEFF1 = 37
        _CHARGE_P2COEFF2 = 37
        _CHARGE_P2COEFF3 = 37
        _CHARGE_P2COEFF4 = 37
        _CHARGE_P3COEFF1 = 37
        _CHARGE_P3COEFF2 = 37
        _CHARGE_P3COEFF3 = 37
        _CHARGE_P3COEFF4 = 37
        _OCV_DISCH_TO_CH_SOC_POINT_HI = 0
        _OCV_DISCH_TO_CH_SOC_POINT_LOW = 0
        _NOM_CAP_MAH = 30
        _BATTERY_ESR = 29
        _CC_TO_CV = 5
        _TERMCURRENT = 19
        _DISC_OCV_COMP_C1 = 37
        _DISC_OCV_COMP_C2 = 37
        _DISC_OCV_COMP_C3 = 37
        _DISC_OCV_COMP_C4 = 37
        _CHARGE_OCV_COMP_C1 = 37
        _CHARGE_OCV_COMP_C2 = 37
        _CHARGE_OCV_COMP_C3 = 37
        _CHARGE_OCV_COMP_C4 = 37
        _DISC_OCV_COMP_SOC_CORRECTION_C0 = 37
        _DISC_OCV_COMP_SOC_CORRECTION_CX = 37
        _CH_OCV_COMP_SOC_CORRECTION_C0 = 37
        _CH_OCV_COMP_SOC_CORRECTION_CX = 37
        _TEMP_RS_TO_RSLOW_DISCHARGE = 37
        _TEMP_RS_TO_RSLOW_CHARGE = 37
        _DISCHARGE_TEMP_MORPH_C1_LOW = 37
        _DISCHARGE_TEMP_MORPH_C2_LOW = 37
        _DISCHARGE_TEMP_MORPH_C1_UPPER = 37
        _DISCHARGE_TEMP_MORPH_C2_UPPER = 37
        _CHARGE_TEMP_MORPH_C1_LOW = 37
        _CHARGE_TEMP_MORPH_C2_LOW = 37
        _CHARGE_TEMP_MORPH_C1_HIGH = 37
        _CHARGE_TEMP_MORPH_C2_HIGH = 37
        _RSLOW_COMP_ALONG_SOC_C1 = 37
        _RSLOW_COMP_ALONG_SOC_C2 = 37
        _RSLOW_LOW_SOC_COMP_TH = 0
        _CUTOFF_RPRED_C1 = 37
        _CUTOFF_RPRED_C2 = 37
        _FULL_RS_COMP = 37
        _SOC_SYS_MINIMUM = 0
        _LOW_TEMP_THRESHOLD = 41
        _SOC_CUTOFF_INIT_PATCH = 0
        _SOC_FULL_INIT_PATCH = 0
        _CUSTOMERCODE = 49
        _BATTERYCODE = 49
        _PROFILEREVISION = 49
        ''' <summary>
        ''' From here on, each configuration register is followed by its named sub-fields with
        ''' consecutive codes. _CURRENT_FILTER_TAU at 50 has children 51 through 55, _OCV_COMP_CFG1
        ''' at 56 has 57 through 64, _OCV_COMP_CFG2 at 65 has 66 through 73, _RSLOW_SETTING_BITS_1
        ''' at 74 has 75 through 82, and _CELL_OTHER_SETTINGS at 83 has 84 through 88.
        ''' </summary>
        _CURRENT_FILTER_TAU = 50
        _CURRENT_FILTER_TAU_TAU_RSLOW = 51
        _CURRENT_FILTER_TAU_R_SERIES_PRED_FULL_COMP_EN = 52
        _CURRENT_FILTER_TAU_OCV_MODE = 53
        _CURRENT_FILTER_TAU_OCV_CHARGE_COMPENSATION_HIGH_SOC = 54
        _CURRENT_FILTER_TAU_OCV_CHARGE_COMPENSATION_LOW_SOC = 55
        _OCV_COMP_CFG1 = 56
        _OCV_COMP_CFG1_OCV_TCOMP_DISCH_HALF_SELECTOR = 57
        _OCV_COMP_CFG1_OCV_TCOMP_DISCH_ONLY_HALF = 58
        _OCV_COMP_CFG1_OCV_TCOMP_CH_HALF_SELECTOR = 59
        _OCV_COMP_CFG1_OCV_TCOMP_CH_ONLY_HALF = 60
        _OCV_COMP_CFG1_OCV_TCOMP_EN_DISCH = 61
        _OCV_COMP_CFG1_OCV_TCOMP_EN_CH = 62
        _OCV_COMP_CFG1_OCV_TCOMP_DISCH_ENABLE_C3 = 63
        _OCV_COMP_CFG1_OCV_TCOMP_CH_ENABLE_C3 = 64
        _OCV_COMP_CFG2 = 65
        _OCV_COMP_CFG2_OCV_TCOMP_SOC_DISCH = 66
        _OCV_COMP_CFG2_OCV_TCOMP_SOC_DISCH_HALF_SELECTOR_EN = 67
        _OCV_COMP_CFG2_OCV_TCOMP_SOC_DISCH_HALF_SELECTOR_SIGN = 68
        _OCV_COMP_CFG2_OCV_TCOMP_DISCHARGE_MAPPING_MODE = 69
        _OCV_COMP_CFG2_OCV_TCOMP_SOC_CH = 70
        _OCV_COMP_CFG2_OCV_TCOMP_SOC_CH_HALF_SELECTOR_EN = 71
        _OCV_COMP_CFG2_OCV_TCOMP_SOC_CH_HALF_SELECTOR_SIGN = 72
        _OCV_COMP_CFG2_OCV_TCOMP_CHARGE_MAPPING_MODE = 73
        _RSLOW_SETTING_BITS_1 = 74
        _RSLOW_SETTING_BITS_1_OCV_TCOMP_SOC_DISCH_CX_IS_C2 = 75
        _RSLOW_SETTING_BITS_1_OCV_TCOMP_SOC_CH_CX_IS_C2 = 76
        _RSLOW_SETTING_BITS_1_RSLOW_LOW_SOC_CH = 77
        _RSLOW_SETTING_BITS_1_RSLOW_LOW_SOC_CH_C2_EN = 78
        _RSLOW_SETTING_BITS_1_RSLOW_LOW_SOC_DISCH = 79
        _RSLOW_SETTING_BITS_1_RSLOW_LOW_SOC_DISCH_C2_EN = 80
        _RSLOW_SETTING_BITS_1_USE_FIX_RSLOW_VAL = 81
        _RSLOW_SETTING_BITS_1_USE_FIX_RSER_VAL = 82
        _CELL_OTHER_SETTINGS = 83
        _CELL_OTHER_SETTINGS_RSLOW_BYPASS_ONSTARTUP = 84
        _CELL_OTHER_SETTINGS_RSLOW_USE_CAVG = 85
        _CELL_OTHER_SETTINGS_CUTOFF_INIT_PATCH = 86
        _CELL_OTHER_SETTINGS_FULL_INIT_PATCH = 87
        _CELL_OTHER_SETTINGS_RANGE_NOT_IN_USE = 88
        ''' <summary>
        ''' _PROFILE_CHECK at 89 and its two sub-fields at 90 and 91 are the highest codes in the
        ''' enum.
        ''' </summary>
        _PROFILE_CHECK = 89
        _PROFILE_CHECK_INTEGRITY_BIT = 90
        _PROFILE_CHECK_RANGE_NOT_IN_USE = 91
    End Enum
    
End Module
End Namespace
