' Defines three lookup tables for a fuel-gauge algorithm's system register block: the byte offset
' of each field, the list of value encodings, and the byte length of each encoding. Whole
' registers and single bitfields inside configuration bytes are named side by side. Each bitfield
' shares the offset of the byte that holds it, so an offset alone does not identify a field. The
' encoding list has implicit values counted from zero, while the length table gives explicit byte
' counts, so the two tables line up by member name and not by number.
Namespace ViLibPMx8950
Partial Public Module Mod_FG_ENUM_STRUCTURES

    ''' <summary>
    ''' FGAlg system, NVM and RAM reg address
    ''' must be fixed reflect
    ''' </summary>
    Public Enum enumFG_MEMIF_SYSTEM_REG_ADDR
        ''' <summary>
        ''' Values are byte offsets within the block, and the gap to the next member gives a field's
        ''' width. For example, _KI_COEFF_MEDC at &amp;H0 followed by &amp;H2 spans two bytes, while
        ''' _KI_CURR_LOWTH at &amp;H6 followed by &amp;H7 spans one. Changing a value moves every
        ''' access made through that member.
        ''' </summary>
        _KI_COEFF_MEDC = &H0
        _KI_COEFF_LOWC = &H2
        _KI_COEFF_HIGHC = &H4
        _KI_CURR_LOWTH = &H6
        _KI_CURR_HIGHTH = &H7
        _KI_COEFF_PRED_EMPTY = &H8
        _KI_COEFF_PRED_FULL = &HA
        _CUTOFF_VOLTAGE = &HC
        _SYSTEM_TERMINATION_CURRENT = &HE
        _STBY_CURRENT = &H10
        ''' <summary>
        ''' Each trim pair below is a one-byte offset followed by a two-byte gain. For example,
        ''' _TRIM_VB_OFFSET sits at &amp;H12 and _TRIM_VB_GAIN at &amp;H13, and the next member
        ''' starts at &amp;H15. The same spacing repeats for VT, BID, USB ID and I_EXT.
        ''' </summary>
        _TRIM_VB_OFFSET = &H12
        _TRIM_VB_GAIN = &H13
        _TRIM_VT_OFFSET = &H15
        _TRIM_VT_GAIN = &H16
        _TRIM_BID_OFFSET = &H18
        _TRIM_BID_GAIN = &H19
        _TRIM_USB_ID_OFFSET = &H1B
        _TRIM_USBID_GAIN = &H1C
        _TRIM_I_EXT_SENSE_OFFSET = &H1E
        _TRIM_I_EXT_GAIN = &H1F
        _TRIM_I_BATFET_OFFSET = &H21
        ''' <summary>
        ''' The number in each _SYS_NOT_IN_USE name is the member's own offset written in decimal:
        ''' &amp;H22 is 34, &amp;H4C is 76 and &amp;H96 is 150. Keep that match if a spare slot is
        ''' renumbered.
        ''' </summary>
        _SYS_NOT_IN_USE_34 = &H22
        _TRIM_I_BATFET_GAIN_NEG_CURRENT = &H23
        _TRIM_I_BATFET_GAIN_POS_CURRENT = &H25
        ''' <summary>
        ''' _CUTOFF_DROOP_RESISTANCE runs from &amp;H27 to &amp;H28. _MIN_CURRENT_UNLOADED is then a
        ''' single byte at &amp;H29, because _OCV_MATCH_ALLOWED_DELTA begins at &amp;H2A.
        ''' </summary>
        _CUTOFF_DROOP_RESISTANCE = &H27
        _MIN_CURRENT_UNLOADED = &H29
        _OCV_MATCH_ALLOWED_DELTA = &H2A
        _TEMPERATURE_WAIT_TIME = &H2C
        _CURRENT_DELTA_MIN = &H2D
        _RSENSE_VALUE = &H2E
        _RTRACK_VALUE = &H30
        _SLOPE_LIMITER = &H32
        _SLOPE_LIMITER_COEFFICIENT = &H33
        _MAXRSCHANGE = &H35
        _MAXRSCHANGE_EXT = &H37
        _MAXRSCHANGE_LOW_TEMP = &H39
        _MAXRSCHANGE_LOW_TEMP_EXT = &H3B
        _TEMP_DIFF_TO_TRIGG_ESR_PULSE = &H3D
        _LEARNING_MIN_LOW_SOC = &H3F
        _LEARNING_MINIMUM_HI_SOC = &H40
        _LEARNING_SUPPLEMENTAL_COUNTER = &H41
        _CAPACITY_MAX_DECREASE = &H42
        _CAPACITY_MAX_INCREASE = &H44
        ''' <summary>
        ''' The three thermistor coefficients are two bytes each, at &amp;H46, &amp;H48 and
        ''' &amp;H4A. They are followed by three one-byte spare slots at &amp;H4C through &amp;H4E
        ''' (76 to 78).
        ''' </summary>
        _THERMISTOR_C1_COEFF = &H46
        _THERMISTOR_C2_COEFF = &H48
        _THERMISTOR_C3_COEFF = &H4A
        _SYS_NOT_IN_USE_76 = &H4C
        _SYS_NOT_IN_USE_77 = &H4D
        _SYS_NOT_IN_USE_78 = &H4E
        _VOLTAGE_TOLERANCE = &H4F
        _SOC_SWEEP_DEC_VALUE = &H51
        _SOC_SWEEP_DEC_VALUE_PREDICTION = &H52
        _IRQ_DELTASOC_THRESHOLD = &H53
        ''' <summary>
        ''' The four JEITA thresholds occupy consecutive single bytes from &amp;H54 to &amp;H57.
        ''' </summary>
        _JEITA_SOFT_COLD = &H54
        _JEITA_SOFT_HOT = &H55
        _JEITA_HARD_COLD = &H56
        _JEITA_HARD_HOT = &H57
        _IRQ_VOLT_MIN = &H58
        _IRQ_SOC_MAX = &H59
        _IRQ_SOC_MIN = &H5A
        _IRQ_VOLT_EMPTY = &H5B
        _OTG_SOC_MINIMUM = &H5C
        _ARECH_LOWSOC_THRESHOLD = &H5D
        _SYS_NOT_IN_USE_94 = &H5E
        _SYS_NOT_IN_USE_95 = &H5F
        _SYS_NOT_IN_USE_96 = &H60
        ''' <summary>
        ''' Battery ID slots 1 to 4 are one byte each, at &amp;H61 to &amp;H64.
        ''' _BATTERY_ID_RECHECK_RANGE then takes two bytes, since the next member starts at
        ''' &amp;H67.
        ''' </summary>
        _BATTERY_ID_1 = &H61
        _BATTERY_ID_2 = &H62
        _BATTERY_ID_3 = &H63
        _BATTERY_ID_4 = &H64
        _BATTERY_ID_RECHECK_RANGE = &H65
        _BID_TOLERANCE_RANGE1 = &H67
        _BID_TOLERANCE_RANGE2 = &H69
        _SYS_NOT_IN_USE_107 = &H6B
        _SYS_NOT_IN_USE_108 = &H6C
        _SYS_NOT_IN_USE_109 = &H6D
        _USB_ID_CHANGE_IRQ_RANGE = &H6E
        _USB_ID_RECHECK_RANGE = &H70
        _USBID_ACA_TOL = &H72
        _USBID_DROOP_TOLERANCE = &H74
        _USBID_FMODE_USB_TOL = &H75
        _USBID_FMODE_UART_TOL = &H77
        _SYS_NOT_IN_USE_121 = &H79
        _SYS_NOT_IN_USE_122 = &H7A
        _SYS_NOT_IN_USE_123 = &H7B
        _SYS_NOT_IN_USE_124 = &H7C
        _SYS_NOT_IN_USE_125 = &H7D
        _BCL_LM_THRESHOLD = &H7E
        _BCL_MH_THRESHOLD = &H7F
        _SYS_NOT_IN_USE_128 = &H80
        _SYS_NOT_IN_USE_129 = &H81
        _CYCLECOUNTER_LOWSOC = &H82
        _CYCLECOUNTER_HISOC = &H83
        _SYS_NOT_IN_USE_132 = &H84
        _SYS_NOT_IN_USE_133 = &H85
        _SYS_NOT_IN_USE_134 = &H86
        _SYS_NOT_IN_USE_135 = &H87
        ''' <summary>
        ''' _ENABLE_RSNS_PCB_GAIN_CORR covers &amp;H88 and &amp;H89. For that reason the spare run
        ''' after it starts at 138 (&amp;H8A), not 137.
        ''' </summary>
        _ENABLE_RSNS_PCB_GAIN_CORR = &H88
        _SYS_NOT_IN_USE_138 = &H8A
        _SYS_NOT_IN_USE_139 = &H8B
        _SYS_NOT_IN_USE_140 = &H8C
        _SYS_NOT_IN_USE_141 = &H8D
        _SYS_NOT_IN_USE_142 = &H8E
        _SYS_NOT_IN_USE_143 = &H8F
        _SYS_NOT_IN_USE_144 = &H90
        _SYS_NOT_IN_USE_145 = &H91
        _SYS_NOT_IN_USE_146 = &H92
        _SYS_NOT_IN_USE_147 = &H93
        _SYS_NOT_IN_USE_148 = &H94
        _SYS_NOT_IN_USE_149 = &H95
        _SYS_NOT_IN_USE_150 = &H96
        ''' <summary>
        ''' _KI_COEFF_CHARGE spans &amp;H97 and &amp;H98. For that reason the next spare slot is
        ''' named 153 (&amp;H99), and no names exist for 151 or 152.
        ''' </summary>
        _KI_COEFF_CHARGE = &H97
        _SYS_NOT_IN_USE_153 = &H99
        _SYS_NOT_IN_USE_154 = &H9A
        _SYS_NOT_IN_USE_155 = &H9B
        _HYST_TEMPERATURE_ALERT = &H9C
        _CURRENT_I_TERM_QUAL = &H9D
        _CURRENT_HYST_OFFSET = &H9E
        _VOLTAGE_HYST_OFFSET = &H9F
        _MAH_TO_SOC_CONV_CS = &HA0
        _CURRENT_SUM_NORM = &HA2
        _SOC_SWYPE_START = &HA4
        _TMP_FRAC_SHIFT = &HA6
        _TMP_SCALE_COEFF = &HA8
        _ALERT_TMP_MAX = &HAA
        _ALERT_TMP_MIN = &HAB
        ''' <summary>
        ''' From &amp;HAC to &amp;HBF lie 20 consecutive one-byte configuration registers. This
        ''' matches the length of 1 that the length table gives each of their encodings.
        ''' </summary>
        _SYS_CFG_1 = &HAC
        _SYS_CFG_2 = &HAD
        _SYS_CFG_3 = &HAE
        _SYS_CFG_4 = &HAF
        _SYS_CFG_5 = &HB0
        _FGALG_SYSCBITS_1 = &HB1
        _FGALG_SYSCBITS_2 = &HB2
        _ALERT_CFG = &HB3
        _CBITS_INPUT_FILTER = &HB4
        _CBITS_RMEAS_1 = &HB5
        _CBITS_RMEAS_2 = &HB6
        _SYS_CFG_6 = &HB7
        _BID_CONFIG_1 = &HB8
        _BID_CONFIG_2 = &HB9
        _USBID_CONFIG = &HBA
        _BCL_CONFIG = &HBB
        _SYS_CFG_7 = &HBC
        _SYS_CFG_8 = &HBD
        _SYS_CFG_9 = &HBE
        _SW_PATCH = &HBF
        ''' <summary>
        ''' From here on, each member names a bitfield and repeats the offset of its parent byte,
        ''' which Visual Basic allows. Converting such a number back to a name with Enum.ToString or
        ''' Enum.GetName may return any alias, so &amp;HAC cannot be told apart as _SYS_CFG_1 or
        ''' _SYS_CFG_1_LEARNING_ENABLE. Bit positions and masks are not held in this table.
        ''' </summary>
        _SYS_CFG_1_CURRENT_RANGE_SF = &HAC
        _SYS_CFG_1_USE_SYSTEM_RESTORE = &HAC
        _SYS_CFG_1_ENABLE_ESR_PULSE = &HAC
        _SYS_CFG_1_CYCLE_COUNTER_ENABLE = &HAC
        _SYS_CFG_1_LEARNING_ENABLE = &HAC
        _SYS_CFG_1_LEARNING_TERM_SOURCE = &HAC
        _SYS_CFG_2_EN_VBATT_OFFSET_CORRECTION = &HAD
        _SYS_CFG_2_EN_VBATT_GAIN_CORRECTION = &HAD
        _SYS_CFG_2_EN_VTHERM_OFFSET_CORRECTION = &HAD
        _SYS_CFG_2_EN_VTHERM_GAIN_CORRECTION = &HAD
        _SYS_CFG_2_EN_BATTID_OFFSET_CORRECTION = &HAD
        _SYS_CFG_2_EN_BATTID_GAIN_CORRECTION = &HAD
        _SYS_CFG_2_EN_USBID_OFFSET_CORRECTION = &HAD
        _SYS_CFG_2_EN_USBID_GAIN_CORRECTION = &HAD
        _SYS_CFG_3_EN_IBATT_OFFSET_CORRECTION = &HAE
        _SYS_CFG_3_EN_IBATT_GAIN_CORRECTION = &HAE
        _SYS_CFG_3_IBATT_SOURCE_IS_SENSE_RES = &HAE
        _SYS_CFG_3_PATCH_ISENSE_FALSE_NEGATIVE_READING = &HAE
        _SYS_CFG_3_ONCONNECT_RSTRACK_ATTEMPT_NUMBER = &HAE
        _SYS_CFG_3_USE_FIXED_MULTIPLIER_FOR_SLOPE = &HAE
        _SYS_CFG_3_STRETCH_BID_CRG_ASSERTION = &HAE
        _SYS_CFG_4_DISABLE_THERM_READINGS = &HAF
        _SYS_CFG_4_THERM_SENSING_EVERY_CYCLE_ALWAYS = &HAF
        _SYS_CFG_4_THERM_SENSING_EVERY_CYCLE_CHARGE = &HAF
        ''' <summary>
        ''' Members ending in _RANGE_NOT_IN_USE also carry the parent byte's offset, like the named
        ''' flags beside them.
        ''' </summary>
        _SYS_CFG_4_RANGE_NOT_IN_USE = &HAF
        _SYS_CFG_5_GATE_TERM_WITH_TAPER = &HB0
        _SYS_CFG_5_ENABLE_I_TERMINATION_QUAL = &HB0
        _SYS_CFG_5_I_CUTOFF_USED_IN_ESTIMATE = &HB0
        _SYS_CFG_5_CUTOFF_MODE_SELECTION = &HB0
        _SYS_CFG_5_ON_CONNECTION_DISABLE_FAST = &HB0
        _SYS_CFG_5_CV_FROM_COMPARISON = &HB0
        _FGALG_SYSCBITS_1_USE_FULL_COMPENSATION = &HB1
        _FGALG_SYSCBITS_1_AUTOMATIC_RECHARGE_MASKING = &HB1
        _FGALG_SYSCBITS_1_DISABLE_VOLTAGE_MODE = &HB1
        _FGALG_SYSCBITS_1_CUTOFF_DROOP = &HB1
        _FGALG_SYSCBITS_1_ENABLE_I_CC = &HB1
        _FGALG_SYSCBITS_1_ENABLE_MONOTONIC_FILTER = &HB1
        _FGALG_SYSCBITS_1_CONTROLS_THE_ENABLE_OF_THE_SLOPE_LIMITER = &HB1
        _FGALG_SYSCBITS_1_SLOPE_DECIDE_SOURCE = &HB1
        _FGALG_SYSCBITS_2_ENABLE_TRACK_DROP = &HB2
        _FGALG_SYSCBITS_2_ENABLE_RSENSE_DROP = &HB2
        _FGALG_SYSCBITS_2_KI_RANGE_ENABLE_CHARGE = &HB2
        _FGALG_SYSCBITS_2_KI_RANGE_ENABLE_DISCHARGE = &HB2
        _FGALG_SYSCBITS_2_LEARNING_MODE2_USE_HISTORY = &HB2
        _FGALG_SYSCBITS_2_END_OF_SWYPE_OPTION = &HB2
        _FGALG_SYSCBITS_2_RANGE_NOT_IN_USE = &HB2
        _ALERT_CFG_IRQ_USE_VOLTAGE_HYST = &HB3
        _ALERT_CFG_EMPTY_FROM_VOLTAGE = &HB3
        _ALERT_CFG_EMPTY_FROM_SOC = &HB3
        _ALERT_CFG_DBG_DELTA_SOC_EVERY_CYCLE = &HB3
        _ALERT_CFG_INTERRUPT_AFTER_CONNECTION = &HB3
        _ALERT_CFG_USE_HYST_CORRECTED = &HB3
        _ALERT_CFG_ENABLE_HYST_FOR_ZERO_CURRENT_BATTERY_STATUS = &HB3
        _ALERT_CFG_SUPPLEMENTAL_DELAY = &HB3
        _CBITS_INPUT_FILTER_IF_VBATT_TAU = &HB4
        _CBITS_INPUT_FILTER_IF_IBATT_TAU = &HB4
        _CBITS_INPUT_FILTER_WEIGHTED_SUM_SHIFT = &HB4
        _CBITS_RMEAS_1_IMPTR_FAST_TIME_SHIFT = &HB5
        _CBITS_RMEAS_1_IMPTR_LONG_TIME_SHIFT = &HB5
        _CBITS_RMEAS_2_IMPTR_PULSE_COUNTER_SHIFT_CHARGE = &HB6
        _CBITS_RMEAS_2_IMPTR_PULSE_COUNTER_SHIFT_DISCHARGE = &HB6
        ''' <summary>
        ''' All four conversion bit-number fields share the single byte at &amp;HB7.
        ''' </summary>
        _SYS_CFG_6_FIRST_CONV_BIT_NUMBER = &HB7
        _SYS_CFG_6_LONG_CONVERSION_BIT_NUMBER = &HB7
        _SYS_CFG_6_SYNC_CONVERSION_BIT_NUMBER = &HB7
        _SYS_CFG_6_THERM_CONVERSION_BIT_NUMBER = &HB7
        _BID_CONFIG_1_BID_ACTIVE_PROFILES = &HB8
        _BID_CONFIG_1_BID_SMART_ACTIVE = &HB8
        _BID_CONFIG_1_BID_IDENTIFICATION_ENABLE = &HB8
        _BID_CONFIG_1_P1_RANGE = &HB8
        _BID_CONFIG_1_P2_RANGE = &HB8
        _BID_CONFIG_1_P3_RANGE = &HB8
        _BID_CONFIG_1_P4_RANGE = &HB8
        _BID_CONFIG_2_USE_SAME_BATTERY_CHECK = &HB9
        _BID_CONFIG_2_SMART_DEFAULT_SELECT = &HB9
        _BID_CONFIG_2_BID_PROFILE_FALLBACK_SELECT = &HB9
        _BID_CONFIG_2_DIGITAL_BATTERY_MISSING = &HB9
        _BID_CONFIG_2_ALLOW_ADC_CONVERSION_ON_IDENTIF_DISABLE = &HB9
        _BID_CONFIG_2_ALLOW_LOOPING_FOR_STABLE_VALUE = &HB9
        _USBID_CONFIG_DISABLE_USBID_DETECTION = &HBA
        _USBID_CONFIG_ALWAYS_UPDATE_USB_CONVERSION_VALUE = &HBA
        _USBID_CONFIG_USBID_DISABLE_DISCONNECT_DETECT = &HBA
        _USBID_CONFIG_USBID_DISCONNECT_DETECT_MODE_2 = &HBA
        _USBID_CONFIG_USBID_DISABLE_USB_INHIBIT = &HBA
        _USBID_CONFIG_USBID_RANGE_NOT_IN_USE = &HBA
        _BCL_CONFIG_BCL_ENABLE = &HBB
        _BCL_CONFIG_BCL_FORCE_CHARGE_STATE = &HBB
        _BCL_CONFIG_BCL_CHARGE_FORCED_IS_HPM = &HBB
        _BCL_CONFIG_RANGE_NOT_IN_USE = &HBB
        ''' <summary>
        ''' The SW_PATCH fields close the table at &amp;HBF. _SYS_CFG_7, _SYS_CFG_8 and _SYS_CFG_9
        ''' have no bitfield aliases in this table.
        ''' </summary>
        _SW_PATCH_SW_PATCH_OCV_CORRECTION = &HBF
        _SW_PATCH_SW_PATCH_OCV_MODE = &HBF
        _SW_PATCH_SW_PATCH_ESR_ENABLE = &HBF
        _SW_PATCH_SW_PATCH_ESR_CUTOFF = &HBF
        _SW_PATCH_SW_PATCH_RSLOW_ENABLE = &HBF
        _SW_PATCH_SW_PATCH_CUTOFF_VOLTAGE_ENABLE = &HBF
        _SW_PATCH_SW_PATCH_VFULL_VOLTAGE_ENABLE = &HBF
        _SW_PATCH_RANGE_NOT_IN_USE = &HBF
    End Enum

    ''' <summary>
    ''' FGAlg system, NVM and RAM reg encoding type
    ''' must be fixed reflect
    ''' </summary>
    Public Enum enumFG_MEMIF_SYSTEM_REG_ENCODING
        ''' <summary>
        ''' No member has an explicit value, so _SOC8 is 0, _SOC16 is 1, and each later member is
        ''' one more than the one before. Inserting a member shifts the value of every member after
        ''' it, while appending at the end leaves earlier values unchanged.
        ''' </summary>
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
        ''' <summary>
        ''' These encoding names repeat the configuration register names from the address table one
        ''' for one, from _SYS_CFG_1 through _SW_PATCH. The same spelling can therefore select both
        ''' an offset and an encoding.
        ''' </summary>
        _SYS_CFG_1
        _SYS_CFG_2
        _SYS_CFG_3
        _SYS_CFG_4
        _SYS_CFG_5
        _FGALG_SYSCBITS_1
        _FGALG_SYSCBITS_2
        _ALERT_CFG
        _CBITS_INPUT_FILTER
        _CBITS_RMEAS_1
        _CBITS_RMEAS_2
        _SYS_CFG_6
        _BID_CONFIG_1
        _BID_CONFIG_2
        _USBID_CONFIG
        _BCL_CONFIG
        _SYS_CFG_7
        _SYS_CFG_8
        _SYS_CFG_9
        _SW_PATCH
        ''' <summary>
        ''' The bitfield encodings from here to _SW_PATCH_RANGE_NOT_IN_USE have no member in the
        ''' length table. A name-based lookup of their byte length finds no match.
        ''' </summary>
        _SYS_CFG_1_CURRENT_RANGE_SF
        _SYS_CFG_1_USE_SYSTEM_RESTORE
        _SYS_CFG_1_ENABLE_ESR_PULSE
        _SYS_CFG_1_CYCLE_COUNTER_ENABLE
        _SYS_CFG_1_LEARNING_ENABLE
        _SYS_CFG_1_LEARNING_TERM_SOURCE
        _SYS_CFG_2_EN_VBATT_OFFSET_CORRECTION
        _SYS_CFG_2_EN_VBATT_GAIN_CORRECTION
        _SYS_CFG_2_EN_VTHERM_OFFSET_CORRECTION
        _SYS_CFG_2_EN_VTHERM_GAIN_CORRECTION
        _SYS_CFG_2_EN_BATTID_OFFSET_CORRECTION
        _SYS_CFG_2_EN_BATTID_GAIN_CORRECTION
        _SYS_CFG_2_EN_USBID_OFFSET_CORRECTION
        _SYS_CFG_2_EN_USBID_GAIN_CORRECTION
        _SYS_CFG_3_EN_IBATT_OFFSET_CORRECTION
        _SYS_CFG_3_EN_IBATT_GAIN_CORRECTION
        _SYS_CFG_3_IBATT_SOURCE_IS_SENSE_RES
        _SYS_CFG_3_PATCH_ISENSE_FALSE_NEGATIVE_READING
        _SYS_CFG_3_ONCONNECT_RSTRACK_ATTEMPT_NUMBER
        _SYS_CFG_3_USE_FIXED_MULTIPLIER_FOR_SLOPE
        _SYS_CFG_3_STRETCH_BID_CRG_ASSERTION
        _SYS_CFG_4_DISABLE_THERM_READINGS
        _SYS_CFG_4_THERM_SENSING_EVERY_CYCLE_ALWAYS
        _SYS_CFG_4_THERM_SENSING_EVERY_CYCLE_CHARGE
        _SYS_CFG_4_RANGE_NOT_IN_USE
        _SYS_CFG_5_GATE_TERM_WITH_TAPER
        _SYS_CFG_5_ENABLE_I_TERMINATION_QUAL
        _SYS_CFG_5_I_CUTOFF_USED_IN_ESTIMATE
        _SYS_CFG_5_CUTOFF_MODE_SELECTION
        _SYS_CFG_5_ON_CONNECTION_DISABLE_FAST
        _SYS_CFG_5_CV_FROM_COMPARISON
        _FGALG_SYSCBITS_1_USE_FULL_COMPENSATION
        _FGALG_SYSCBITS_1_AUTOMATIC_RECHARGE_MASKING
        _FGALG_SYSCBITS_1_DISABLE_VOLTAGE_MODE
        _FGALG_SYSCBITS_1_CUTOFF_DROOP
        _FGALG_SYSCBITS_1_ENABLE_I_CC
        _FGALG_SYSCBITS_1_ENABLE_MONOTONIC_FILTER
        _FGALG_SYSCBITS_1_CONTROLS_THE_ENABLE_OF_THE_SLOPE_LIMITER
        _FGALG_SYSCBITS_1_SLOPE_DECIDE_SOURCE
        _FGALG_SYSCBITS_2_ENABLE_TRACK_DROP
        _FGALG_SYSCBITS_2_ENABLE_RSENSE_DROP
        _FGALG_SYSCBITS_2_KI_RANGE_ENABLE_CHARGE
        _FGALG_SYSCBITS_2_KI_RANGE_ENABLE_DISCHARGE
        _FGALG_SYSCBITS_2_LEARNING_MODE2_USE_HISTORY
        _FGALG_SYSCBITS_2_END_OF_SWYPE_OPTION
        _FGALG_SYSCBITS_2_RANGE_NOT_IN_USE
        _ALERT_CFG_IRQ_USE_VOLTAGE_HYST
        _ALERT_CFG_EMPTY_FROM_VOLTAGE
        _ALERT_CFG_EMPTY_FROM_SOC
        _ALERT_CFG_DBG_DELTA_SOC_EVERY_CYCLE
        _ALERT_CFG_INTERRUPT_AFTER_CONNECTION
        _ALERT_CFG_USE_HYST_CORRECTED
        _ALERT_CFG_ENABLE_HYST_FOR_ZERO_CURRENT_BATTERY_STATUS
        _ALERT_CFG_SUPPLEMENTAL_DELAY
        _CBITS_INPUT_FILTER_IF_VBATT_TAU
        _CBITS_INPUT_FILTER_IF_IBATT_TAU
        _CBITS_INPUT_FILTER_WEIGHTED_SUM_SHIFT
        _CBITS_RMEAS_1_IMPTR_FAST_TIME_SHIFT
        _CBITS_RMEAS_1_IMPTR_LONG_TIME_SHIFT
        _CBITS_RMEAS_2_IMPTR_PULSE_COUNTER_SHIFT_CHARGE
        _CBITS_RMEAS_2_IMPTR_PULSE_COUNTER_SHIFT_DISCHARGE
        _SYS_CFG_6_FIRST_CONV_BIT_NUMBER
        _SYS_CFG_6_LONG_CONVERSION_BIT_NUMBER
        _SYS_CFG_6_SYNC_CONVERSION_BIT_NUMBER
        _SYS_CFG_6_THERM_CONVERSION_BIT_NUMBER
        _BID_CONFIG_1_BID_ACTIVE_PROFILES
        _BID_CONFIG_1_BID_SMART_ACTIVE
        _BID_CONFIG_1_BID_IDENTIFICATION_ENABLE
        _BID_CONFIG_1_P1_RANGE
        _BID_CONFIG_1_P2_RANGE
        _BID_CONFIG_1_P3_RANGE
        _BID_CONFIG_1_P4_RANGE
        _BID_CONFIG_2_USE_SAME_BATTERY_CHECK
        _BID_CONFIG_2_SMART_DEFAULT_SELECT
        _BID_CONFIG_2_BID_PROFILE_FALLBACK_SELECT
        _BID_CONFIG_2_DIGITAL_BATTERY_MISSING
        _BID_CONFIG_2_ALLOW_ADC_CONVERSION_ON_IDENTIF_DISABLE
        _BID_CONFIG_2_ALLOW_LOOPING_FOR_STABLE_VALUE
        _USBID_CONFIG_DISABLE_USBID_DETECTION
        _USBID_CONFIG_ALWAYS_UPDATE_USB_CONVERSION_VALUE
        _USBID_CONFIG_USBID_DISABLE_DISCONNECT_DETECT
        _USBID_CONFIG_USBID_DISCONNECT_DETECT_MODE_2
        _USBID_CONFIG_USBID_DISABLE_USB_INHIBIT
        _USBID_CONFIG_USBID_RANGE_NOT_IN_USE
        _BCL_CONFIG_BCL_ENABLE
        _BCL_CONFIG_BCL_FORCE_CHARGE_STATE
        _BCL_CONFIG_BCL_CHARGE_FORCED_IS_HPM
        _BCL_CONFIG_RANGE_NOT_IN_USE
        _SW_PATCH_SW_PATCH_OCV_CORRECTION
        _SW_PATCH_SW_PATCH_OCV_MODE
        _SW_PATCH_SW_PATCH_ESR_ENABLE
        _SW_PATCH_SW_PATCH_ESR_CUTOFF
        _SW_PATCH_SW_PATCH_RSLOW_ENABLE
        _SW_PATCH_SW_PATCH_CUTOFF_VOLTAGE_ENABLE
        _SW_PATCH_SW_PATCH_VFULL_VOLTAGE_ENABLE
        _SW_PATCH_RANGE_NOT_IN_USE
        ''' <summary>
        ''' _NUMBER16 comes after all the bitfield entries, so its implicit value is the highest in
        ''' this list. Its length entry is 2.
        ''' </summary>
        _NUMBER16
    End Enum

    ''' <summary>
    ''' FGAlg system,NVM and RAM reg encoding length
    ''' must be fixed reflect
    ''' </summary>
    Public Enum enumFG_MEMIF_SYSTEM_REG_ENCODING_LENGTH
        ''' <summary>
        ''' Lengths are explicit byte counts and do not follow the encoding list's implicit
        ''' numbering. For example, _SOC16 is 1 in the encoding list but 2 here, so a numeric cast
        ''' between the two enums gives the wrong length. Pair them by name instead.
        ''' </summary>
        _SOC8 = 1
        _SOC16 = 2
        _SOC24 = 3
        ''' <summary>
        ''' _SOC24 and _SOC24S both equal 3, so turning the value 3 back into a name cannot tell
        ''' these two apart, or tell them from the other three-byte members.
        ''' </summary>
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
        ''' <summary>
        ''' _BCURR32B and _SOC28 are the only four-byte encodings. _BCURRLP24B and _BVOLTLPB24B take
        ''' three bytes.
        ''' </summary>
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
        ''' <summary>
        ''' _EMPTY and _NONE still count as one byte each. A field with either encoding therefore
        ''' still takes a byte.
        ''' </summary>
        _EMPTY = 1
        _BID_DETECT_ADDITIONAL = 2
        _RESTORE_BATTERY_INFO = 1
        _USB_ID_VALID_VALUE = 2
        _LATEST_BATTERY_INFO = 1
        _CAPACITY = 2
        _LATEST_SYSTEM_SBITS = 1
        _NONE = 1
        _NUMBER = 1
        ''' <summary>
        ''' Each whole configuration register is one byte. This agrees with the single-byte spacing
        ''' from &amp;HAC to &amp;HBF in the address table.
        ''' </summary>
        _SYS_CFG_1 = 1
        _SYS_CFG_2 = 1
        _SYS_CFG_3 = 1
        _SYS_CFG_4 = 1
        _SYS_CFG_5 = 1
        _FGALG_SYSCBITS_1 = 1
        _FGALG_SYSCBITS_2 = 1
        _ALERT_CFG = 1
        _CBITS_INPUT_FILTER = 1
        _CBITS_RMEAS_1 = 1
        _CBITS_RMEAS_2 = 1
        _SYS_CFG_6 = 1
        _BID_CONFIG_1 = 1
        _BID_CONFIG_2 = 1
        _USBID_CONFIG = 1
        _BCL_CONFIG = 1
        _SYS_CFG_7 = 1
        _SYS_CFG_8 = 1
        _SYS_CFG_9 = 1
        _SW_PATCH = 1
        ''' <summary>
        ''' _NUMBER16 is two bytes, while _NUMBER above is one.
        ''' </summary>
        _NUMBER16 = 2
    End Enum

End Module
End Namespace
