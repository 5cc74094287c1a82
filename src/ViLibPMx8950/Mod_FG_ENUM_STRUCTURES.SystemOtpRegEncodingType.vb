' Declares an Integer-backed enumeration inside a partial module, with members named after system
' configuration items and the fields within them. The members fall into two runs. In the first
' run, many names reuse a small set of values. In the second run, from 49 to 164, each name has
' its own value, rising by one. There are no methods, so any code that converts between integers
' and these names must allow for the shared values. Option Strict Off lets callers assign an
' Integer to this type without CType.
Option Strict Off
Option Explicit On

Namespace ViLibPMx8950


Partial Public Module Mod_FG_ENUM_STRUCTURES
   ''' <summary>
   ''' Values are not unique. 37 alone is taken by the KI coefficient, MAXRSCHANGE and capacity
   ''' members, among others. Enum.GetName or ToString on such a value therefore yields one of the
   ''' matching names, and code must not depend on which one. Enum.IsDefined only shows that a value
   ''' appears, not which member was meant. Because the enum sits in a module, code in the namespace
   ''' can name it without the module prefix.
   ''' </summary>
   Public Enum enumFG_MEMIF_SYSTEM_OTP_REG_ENCODING_TYPE As Integer
        ''' <summary>
        ''' Select Case on this type matches by value. A Case for _KI_COEFF_MEDC also catches
        ''' _KI_COEFF_LOWC, _KI_COEFF_PRED_FULL, _SLOPE_LIMITER_COEFFICIENT and every other member
        ''' equal to 37. Any later Case naming one of those members is never reached.
        ''' </summary>
        _KI_COEFF_MEDC = 37
        _KI_COEFF_LOWC = 37
        _KI_COEFF_HIGHC = 37
        _KI_CURR_LOWTH = 22
        _KI_CURR_HIGHTH = 22
        _KI_COEFF_PRED_EMPTY = 37
        _KI_COEFF_PRED_FULL = 37
        _CUTOFF_VOLTAGE = 5
        _SYSTEM_TERMINATION_CURRENT = 19
        _STBY_CURRENT = 19
        _TRIM_VB_OFFSET = 9
        _TRIM_VB_GAIN = 31
        _TRIM_VT_OFFSET = 11
        _TRIM_VT_GAIN = 31
        _TRIM_BID_OFFSET = 14
        _TRIM_BID_GAIN = 31
        _TRIM_USB_ID_OFFSET = 14
        _TRIM_USBID_GAIN = 31
        _TRIM_I_EXT_SENSE_OFFSET = 18
        _TRIM_I_EXT_GAIN = 31
        _TRIM_I_BATFET_OFFSET = 18
        ''' <summary>
        ''' 48 is shared by every _SYS_NOT_IN_USE_ member and by named items such as
        ''' _TEMPERATURE_WAIT_TIME, _SLOPE_LIMITER and _ALERT_TMP_MAX. A comparison against 48
        ''' cannot tell them apart.
        ''' </summary>
        _SYS_NOT_IN_USE_34 = 48
        _TRIM_I_BATFET_GAIN_NEG_CURRENT = 31
        _TRIM_I_BATFET_GAIN_POS_CURRENT = 31
        _CUTOFF_DROOP_RESISTANCE = 29
        _MIN_CURRENT_UNLOADED = 23
        _OCV_MATCH_ALLOWED_DELTA = 5
        _TEMPERATURE_WAIT_TIME = 48
        _CURRENT_DELTA_MIN = 24
        _RSENSE_VALUE = 29
        _RTRACK_VALUE = 29
        _SLOPE_LIMITER = 48
        _SLOPE_LIMITER_COEFFICIENT = 37
        _MAXRSCHANGE = 37
        _MAXRSCHANGE_EXT = 37
        _MAXRSCHANGE_LOW_TEMP = 37
        _MAXRSCHANGE_LOW_TEMP_EXT = 37
        _TEMP_DIFF_TO_TRIGG_ESR_PULSE = 28
        ''' <summary>
        ''' 0 is the default for any unassigned variable, field or array element of this enum type.
        ''' An unset value therefore compares equal to this member, to the SOC sweep and IRQ SOC
        ''' members, to _OTG_SOC_MINIMUM and to both cycle counter members.
        ''' </summary>
        _LEARNING_MIN_LOW_SOC = 0
        _LEARNING_MINIMUM_HI_SOC = 0
        _LEARNING_SUPPLEMENTAL_COUNTER = 48
        _CAPACITY_MAX_DECREASE = 37
        _CAPACITY_MAX_INCREASE = 37
        ''' <summary>
        ''' The three thermistor coefficients take the distinct values 34, 35 and 36, unlike most
        ''' related groups in this run.
        ''' </summary>
        _THERMISTOR_C1_COEFF = 34
        _THERMISTOR_C2_COEFF = 35
        _THERMISTOR_C3_COEFF = 36
        _SYS_NOT_IN_USE_76 = 48
        _SYS_NOT_IN_USE_77 = 48
        _SYS_NOT_IN_USE_78 = 48
        ''' <summary>
        ''' 165 is used only here and by _MAH_TO_SOC_CONV_CS and _CURRENT_SUM_NORM. It lies just
        ''' above the top of the 49 to 164 run, so these three members collide with nothing in that
        ''' run.
        ''' </summary>
        _VOLTAGE_TOLERANCE = 165
        _SOC_SWEEP_DEC_VALUE = 0
        _SOC_SWEEP_DEC_VALUE_PREDICTION = 0
        _IRQ_DELTASOC_THRESHOLD = 0
        ''' <summary>
        ''' All four JEITA members equal 27, so a value of 27 cannot say which soft or hard, hot or
        ''' cold limit was meant.
        ''' </summary>
        _JEITA_SOFT_COLD = 27
        _JEITA_SOFT_HOT = 27
        _JEITA_HARD_COLD = 27
        _JEITA_HARD_HOT = 27
        _IRQ_VOLT_MIN = 7
        _IRQ_SOC_MAX = 0
        _IRQ_SOC_MIN = 0
        _IRQ_VOLT_EMPTY = 7
        _OTG_SOC_MINIMUM = 0
        _ARECH_LOWSOC_THRESHOLD = 0
        _SYS_NOT_IN_USE_94 = 48
        _SYS_NOT_IN_USE_95 = 48
        _SYS_NOT_IN_USE_96 = 48
        ''' <summary>
        ''' The four battery ID members all equal 12. The recheck range and both BID tolerance
        ''' ranges below all equal 13.
        ''' </summary>
        _BATTERY_ID_1 = 12
        _BATTERY_ID_2 = 12
        _BATTERY_ID_3 = 12
        _BATTERY_ID_4 = 12
        _BATTERY_ID_RECHECK_RANGE = 13
        _BID_TOLERANCE_RANGE1 = 13
        _BID_TOLERANCE_RANGE2 = 13
        _SYS_NOT_IN_USE_107 = 48
        _SYS_NOT_IN_USE_108 = 48
        _SYS_NOT_IN_USE_109 = 48
        _USB_ID_CHANGE_IRQ_RANGE = 17
        _USB_ID_RECHECK_RANGE = 17
        _USBID_ACA_TOL = 17
        _USBID_DROOP_TOLERANCE = 48
        _USBID_FMODE_USB_TOL = 17
        _USBID_FMODE_UART_TOL = 17
        _SYS_NOT_IN_USE_121 = 48
        _SYS_NOT_IN_USE_122 = 48
        _SYS_NOT_IN_USE_123 = 48
        _SYS_NOT_IN_USE_124 = 48
        _SYS_NOT_IN_USE_125 = 48
        _BCL_LM_THRESHOLD = 26
        _BCL_MH_THRESHOLD = 26
        _SYS_NOT_IN_USE_128 = 48
        _SYS_NOT_IN_USE_129 = 48
        _CYCLECOUNTER_LOWSOC = 0
        _CYCLECOUNTER_HISOC = 0
        _SYS_NOT_IN_USE_132 = 48
        _SYS_NOT_IN_USE_133 = 48
        _SYS_NOT_IN_USE_134 = 48
        _SYS_NOT_IN_USE_135 = 48
        _ENABLE_RSNS_PCB_GAIN_CORR = 37
        _SYS_NOT_IN_USE_138 = 48
        _SYS_NOT_IN_USE_139 = 48
        _SYS_NOT_IN_USE_140 = 48
        _SYS_NOT_IN_USE_141 = 48
        _SYS_NOT_IN_USE_142 = 48
        _SYS_NOT_IN_USE_143 = 48
        _SYS_NOT_IN_USE_144 = 48
        _SYS_NOT_IN_USE_145 = 48
        _SYS_NOT_IN_USE_146 = 48
        _SYS_NOT_IN_USE_147 = 48
        _SYS_NOT_IN_USE_148 = 48
        _SYS_NOT_IN_USE_149 = 48
        _SYS_NOT_IN_USE_150 = 48
        _KI_COEFF_CHARGE = 37
        _SYS_NOT_IN_USE_153 = 48
        _SYS_NOT_IN_USE_154 = 48
        _SYS_NOT_IN_USE_155 = 48
        _HYST_TEMPERATURE_ALERT = 48
        _CURRENT_I_TERM_QUAL = 48
        _CURRENT_HYST_OFFSET = 48
        _VOLTAGE_HYST_OFFSET = 48
        _MAH_TO_SOC_CONV_CS = 165
        _CURRENT_SUM_NORM = 165
        _SOC_SWYPE_START = 1
        _TMP_FRAC_SHIFT = 28
        _TMP_SCALE_COEFF = 37
        _ALERT_TMP_MAX = 48
        _ALERT_TMP_MIN = 48
        ''' <summary>
        ''' From here, each member has its own value. Register-level names rise by one from 49 to
        ''' 68, giving 68 - 49 + 1 = 20 names. None of these values appears in the first run, so
        ''' converting one back to a name is unambiguous.
        ''' </summary>
        _SYS_CFG_1 = 49
        _SYS_CFG_2 = 50
        _SYS_CFG_3 = 51
        _SYS_CFG_4 = 52
        _SYS_CFG_5 = 53
        _FGALG_SYSCBITS_1 = 54
        _FGALG_SYSCBITS_2 = 55
        _ALERT_CFG = 56
        _CBITS_INPUT_FILTER = 57
        _CBITS_RMEAS_1 = 58
        _CBITS_RMEAS_2 = 59
        _SYS_CFG_6 = 60
        _BID_CONFIG_1 = 61
        _BID_CONFIG_2 = 62
        _USBID_CONFIG = 63
        _BCL_CONFIG = 64
        _SYS_CFG_7 = 65
        _SYS_CFG_8 = 66
        _SYS_CFG_9 = 67
        _SW_PATCH = 68
        ''' <summary>
        ''' Field members continue the count from 69 to 164, giving 96 names. They are grouped by
        ''' the register prefix they carry and follow the same order as the register members above.
        ''' SYS_CFG_7, SYS_CFG_8 and SYS_CFG_9 have no field members. Reusing any number in this run
        ''' would break its one-to-one mapping between value and name.
        ''' </summary>
        _SYS_CFG_1_CURRENT_RANGE_SF = 69
        _SYS_CFG_1_USE_SYSTEM_RESTORE = 70
        _SYS_CFG_1_ENABLE_ESR_PULSE = 71
        _SYS_CFG_1_CYCLE_COUNTER_ENABLE = 72
        _SYS_CFG_1_LEARNING_ENABLE = 73
        _SYS_CFG_1_LEARNING_TERM_SOURCE = 74
        _SYS_CFG_2_EN_VBATT_OFFSET_CORRECTION = 75
        _SYS_CFG_2_EN_VBATT_GAIN_CORRECTION = 76
        _SYS_CFG_2_EN_VTHERM_OFFSET_CORRECTION = 77
        _SYS_CFG_2_EN_VTHERM_GAIN_CORRECTION = 78
        _SYS_CFG_2_EN_BATTID_OFFSET_CORRECTION = 79
        _SYS_CFG_2_EN_BATTID_GAIN_CORRECTION = 80
        _SYS_CFG_2_EN_USBID_OFFSET_CORRECTION = 81
        _SYS_CFG_2_EN_USBID_GAIN_CORRECTION = 82
        _SYS_CFG_3_EN_IBATT_OFFSET_CORRECTION = 83
        _SYS_CFG_3_EN_IBATT_GAIN_CORRECTION = 84
        _SYS_CFG_3_IBATT_SOURCE_IS_SENSE_RES = 85
        _SYS_CFG_3_PATCH_ISENSE_FALSE_NEGATIVE_READING = 86
        _SYS_CFG_3_ONCONNECT_RSTRACK_ATTEMPT_NUMBER = 87
        _SYS_CFG_3_USE_FIXED_MULTIPLIER_FOR_SLOPE = 88
        _SYS_CFG_3_STRETCH_BID_CRG_ASSERTION = 89
        _SYS_CFG_4_DISABLE_THERM_READINGS = 90
        _SYS_CFG_4_THERM_SENSING_EVERY_CYCLE_ALWAYS = 91
        _SYS_CFG_4_THERM_SENSING_EVERY_CYCLE_CHARGE = 92
        _SYS_CFG_4_RANGE_NOT_IN_USE = 93
        _SYS_CFG_5_GATE_TERM_WITH_TAPER = 94
        _SYS_CFG_5_ENABLE_I_TERMINATION_QUAL = 95
        _SYS_CFG_5_I_CUTOFF_USED_IN_ESTIMATE = 96
        _SYS_CFG_5_CUTOFF_MODE_SELECTION = 97
        _SYS_CFG_5_ON_CONNECTION_DISABLE_FAST = 98
        _SYS_CFG_5_CV_FROM_COMPARISON = 99
        _FGALG_SYSCBITS_1_USE_FULL_COMPENSATION = 100
        _FGALG_SYSCBITS_1_AUTOMATIC_RECHARGE_MASKING = 101
        _FGALG_SYSCBITS_1_DISABLE_VOLTAGE_MODE = 102
        _FGALG_SYSCBITS_1_CUTOFF_DROOP = 103
        _FGALG_SYSCBITS_1_ENABLE_I_CC = 104
        _FGALG_SYSCBITS_1_ENABLE_MONOTONIC_FILTER = 105
        _FGALG_SYSCBITS_1_CONTROLS_THE_ENABLE_OF_THE_SLOPE_LIMITER = 106
        _FGALG_SYSCBITS_1_SLOPE_DECIDE_SOURCE = 107
        _FGALG_SYSCBITS_2_ENABLE_TRACK_DROP = 108
        _FGALG_SYSCBITS_2_ENABLE_RSENSE_DROP = 109
        _FGALG_SYSCBITS_2_KI_RANGE_ENABLE_CHARGE = 110
        _FGALG_SYSCBITS_2_KI_RANGE_ENABLE_DISCHARGE = 111
        _FGALG_SYSCBITS_2_LEARNING_MODE2_USE_HISTORY = 112
        _FGALG_SYSCBITS_2_END_OF_SWYPE_OPTION = 113
        ''' <summary>
        ''' Members ending in RANGE_NOT_IN_USE close the SYS_CFG_4, FGALG_SYSCBITS_2, USBID_CONFIG,
        ''' BCL_CONFIG and SW_PATCH groups. Like the rest of this run, each has a distinct value.
        ''' </summary>
        _FGALG_SYSCBITS_2_RANGE_NOT_IN_USE = 114
        _ALERT_CFG_IRQ_USE_VOLTAGE_HYST = 115
        _ALERT_CFG_EMPTY_FROM_VOLTAGE = 116
        _ALERT_CFG_EMPTY_FROM_SOC = 117
        _ALERT_CFG_DBG_DELTA_SOC_EVERY_CYCLE = 118
        _ALERT_CFG_INTERRUPT_AFTER_CONNECTION = 119
        _ALERT_CFG_USE_HYST_CORRECTED = 120
        _ALERT_CFG_ENABLE_HYST_FOR_ZERO_CURRENT_BATTERY_STATUS = 121
        _ALERT_CFG_SUPPLEMENTAL_DELAY = 122
        _CBITS_INPUT_FILTER_IF_VBATT_TAU = 123
        _CBITS_INPUT_FILTER_IF_IBATT_TAU = 124
        _CBITS_INPUT_FILTER_WEIGHTED_SUM_SHIFT = 125
        _CBITS_RMEAS_1_IMPTR_FAST_TIME_SHIFT = 126
        _CBITS_RMEAS_1_IMPTR_LONG_TIME_SHIFT = 127
        _CBITS_RMEAS_2_IMPTR_PULSE_COUNTER_SHIFT_CHARGE = 128
        _CBITS_RMEAS_2_IMPTR_PULSE_COUNTER_SHIFT_DISCHARGE = 129
        _SYS_CFG_6_FIRST_CONV_BIT_NUMBER = 130
        _SYS_CFG_6_LONG_CONVERSION_BIT_NUMBER = 131
        _SYS_CFG_6_SYNC_CONVERSION_BIT_NUMBER = 132
        _SYS_CFG_6_THERM_CONVERSION_BIT_NUMBER = 133
        ''' <summary>
        ''' BID_CONFIG_1 spans 134 to 140, which is 140 - 134 + 1 = 7 field members. Four of them
        ''' are the per-profile ranges P1 to P4.
        ''' </summary>
        _BID_CONFIG_1_BID_ACTIVE_PROFILES = 134
        _BID_CONFIG_1_BID_SMART_ACTIVE = 135
        _BID_CONFIG_1_BID_IDENTIFICATION_ENABLE = 136
        _BID_CONFIG_1_P1_RANGE = 137
        _BID_CONFIG_1_P2_RANGE = 138
        _BID_CONFIG_1_P3_RANGE = 139
        _BID_CONFIG_1_P4_RANGE = 140
        _BID_CONFIG_2_USE_SAME_BATTERY_CHECK = 141
        _BID_CONFIG_2_SMART_DEFAULT_SELECT = 142
        _BID_CONFIG_2_BID_PROFILE_FALLBACK_SELECT = 143
        _BID_CONFIG_2_DIGITAL_BATTERY_MISSING = 144
        _BID_CONFIG_2_ALLOW_ADC_CONVERSION_ON_IDENTIF_DISABLE = 145
        _BID_CONFIG_2_ALLOW_LOOPING_FOR_STABLE_VALUE = 146
        _USBID_CONFIG_DISABLE_USBID_DETECTION = 147
        _USBID_CONFIG_ALWAYS_UPDATE_USB_CONVERSION_VALUE = 148
        _USBID_CONFIG_USBID_DISABLE_DISCONNECT_DETECT = 149
        _USBID_CONFIG_USBID_DISCONNECT_DETECT_MODE_2 = 150
        _USBID_CONFIG_USBID_DISABLE_USB_INHIBIT = 151
        _USBID_CONFIG_USBID_RANGE_NOT_IN_USE = 152
        _BCL_CONFIG_BCL_ENABLE = 153
        _BCL_CONFIG_BCL_FORCE_CHARGE_STATE = 154
        _BCL_CONFIG_BCL_CHARGE_FORCED_IS_HPM = 155
        _BCL_CONFIG_RANGE_NOT_IN_USE = 156
        _SW_PATCH_SW_PATCH_OCV_CORRECTION = 157
        _SW_PATCH_SW_PATCH_OCV_MODE = 158
        _SW_PATCH_SW_PATCH_ESR_ENABLE = 159
        _SW_PATCH_SW_PATCH_ESR_CUTOFF = 160
        _SW_PATCH_SW_PATCH_RSLOW_ENABLE = 161
        _SW_PATCH_SW_PATCH_CUTOFF_VOLTAGE_ENABLE = 162
        _SW_PATCH_SW_PATCH_VFULL_VOLTAGE_ENABLE = 163
        ''' <summary>
        ''' 164 is the top of the consecutive run. Extending the run with one more member would need
        ''' 165, which already belongs to three members of the first run.
        ''' </summary>
        _SW_PATCH_RANGE_NOT_IN_USE = 164
End Enum


End Module
End Namespace
