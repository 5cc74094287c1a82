Namespace ViLibPMx8950
Partial Public Module Mod_FG_ENUM_STRUCTURES
    ''' <summary>
    ''' Each member's value is its fixed index, and the values run without gaps from 0 to 241, 242
    ''' entries in all. Every value is written out, so reordering lines changes nothing. Changing a
    ''' number does change what any stored or encoded index means. The values are indices, not
    ''' register addresses or bit positions.
    ''' </summary>
    Public Enum enumFG_MEMIF_SYSTEM_OTP_REG
        ''' <summary>
        ''' Index order here does not follow the wattage in the comments: 0.8 W comes at 0, 0.15 W
        ''' at 1 and 2 W at 2. Code must not assume the coefficients are sorted by power.
        ''' </summary>
        _KI_COEFF_MEDC = 0          '0.8-Watt Use Case Coefficient
        _KI_COEFF_LOWC = 1          '0.15-Watt Use Case Coefficient
        _KI_COEFF_HIGHC = 2         '2-Watt Use Case Coefficient
        _KI_CURR_LOWTH = 3          '2nd Coefficient Threshold
        _KI_CURR_HIGHTH = 4         '3rd Coefficient Threshold
        _KI_COEFF_PRED_EMPTY = 5    'Coefficient near Predicted Empty
        _KI_COEFF_PRED_FULL = 6     'Coefficient near Predicted Full
        _CUTOFF_VOLTAGE = 7         'System CutOff Voltage
        _SYSTEM_TERMINATION_CURRENT = 8 'System Termination Current
        _STBY_CURRENT = 9 'Standby Current
        _TRIM_VB_OFFSET = 10 'VBATT Offset Correction
        _TRIM_VB_GAIN = 11 'VBATT Gain Correction
        _TRIM_VT_OFFSET = 12 'VTSNS Offset Correction
        _TRIM_VT_GAIN = 13 'VTSNS Gain Correction
        _TRIM_BID_OFFSET = 14 'BATTID Offset Correction
        _TRIM_BID_GAIN = 15 'BATTID Gain Correction
        _TRIM_USB_ID_OFFSET = 16 'USBID Offset Correction
        _TRIM_USBID_GAIN = 17 'USBID Gain Correction
        _TRIM_I_EXT_SENSE_OFFSET = 18  'External Sense Offset Correction
        _TRIM_I_EXT_GAIN = 19 'External Sense Gain Correction
        _TRIM_I_BATFET_OFFSET = 20 'BATFET Offset Correction
        ''' <summary>
        ''' The number in a _SYS_NOT_IN_USE_ name does not equal the member's value; this one is 21,
        ''' not 34. Look up these slots by their assigned value, never by the suffix. They keep
        ''' their index occupied so it is not handed to another setting.
        ''' </summary>
        _SYS_NOT_IN_USE_34 = 21
        _TRIM_I_BATFET_GAIN_NEG_CURRENT = 22 'BATFET Gain Correction (Negative Current)
        _TRIM_I_BATFET_GAIN_POS_CURRENT = 23 'BATFET Gain Correction (Positive Current)
        _CUTOFF_DROOP_RESISTANCE = 24 'Cut-Off Droop Compensation Resistance
        _MIN_CURRENT_UNLOADED = 25 'Minimum Unloaded Current For OCV
        _OCV_MATCH_ALLOWED_DELTA = 26 'Minimum Vbatt Diff In Order To Trigger
        _TEMPERATURE_WAIT_TIME = 27 'Temperature Wait Time
        _CURRENT_DELTA_MIN = 28     'Min Load Var. To Detect I_avr Change
        _RSENSE_VALUE = 29         'Rsense value in milli ohms
        _RTRACK_VALUE = 30         'Rtrack value in milli ohms
        _SLOPE_LIMITER = 31
        _SLOPE_LIMITER_COEFFICIENT = 32 'Slope limiter coefficient
        _MAXRSCHANGE = 33
        _MAXRSCHANGE_EXT = 34
        _MAXRSCHANGE_LOW_TEMP = 35
        _MAXRSCHANGE_LOW_TEMP_EXT = 36
        _TEMP_DIFF_TO_TRIGG_ESR_PULSE = 37   'Temperature difference that triggers the esr pulse temperature check
        _LEARNING_MIN_LOW_SOC = 38
        _LEARNING_MINIMUM_HI_SOC = 39 'Learning minimum high state of charge
        _LEARNING_SUPPLEMENTAL_COUNTER = 40 'Learning Supplemental counter "main"
        _CAPACITY_MAX_DECREASE = 41
        _CAPACITY_MAX_INCREASE = 42
        _THERMISTOR_C1_COEFF = 43
        _THERMISTOR_C2_COEFF = 44
        _THERMISTOR_C3_COEFF = 45
        _SYS_NOT_IN_USE_76 = 46
        _SYS_NOT_IN_USE_77 = 47
        _SYS_NOT_IN_USE_78 = 48
        _VOLTAGE_TOLERANCE = 49     'Voltage tolerance for SOC correction
        _SOC_SWEEP_DEC_VALUE = 50
        _SOC_SWEEP_DEC_VALUE_PREDICTION = 51  'Soc sweep decrement value for prediction
        _IRQ_DELTASOC_THRESHOLD = 52
        _JEITA_SOFT_COLD = 53       'Jeita CV/CC Header.
        _JEITA_SOFT_HOT = 54        'Jeita CV/CC Header
        _JEITA_HARD_COLD = 55 'Jeita Header for UV/OV
        _JEITA_HARD_HOT = 56 'Jeita Header for UV/OV
        _IRQ_VOLT_MIN = 57
        ''' <summary>
        ''' Both SOC limits count in 2.17-mAh steps. A raw count of 100 stands for 217 mAh, and 1000
        ''' stands for 2170 mAh.
        ''' </summary>
        _IRQ_SOC_MAX = 58 'State Of Charge  Max in 2.17-mAh Steps
        _IRQ_SOC_MIN = 59 'State Of Charge Min in 2.17-mAh Steps
        _IRQ_VOLT_EMPTY = 60
        _OTG_SOC_MINIMUM = 61
        _ARECH_LOWSOC_THRESHOLD = 62 'Autonomous recharge low soc threshold
        _SYS_NOT_IN_USE_94 = 63
        _SYS_NOT_IN_USE_95 = 64
        _SYS_NOT_IN_USE_96 = 65
        _BATTERY_ID_1 = 66
        _BATTERY_ID_2 = 67
        _BATTERY_ID_3 = 68
        _BATTERY_ID_4 = 69
        _BATTERY_ID_RECHECK_RANGE = 70
        _BID_TOLERANCE_RANGE1 = 71 'BID Tolerance for range 0
        _BID_TOLERANCE_RANGE2 = 72 'BID Tolerance for range 1
        _SYS_NOT_IN_USE_107 = 73
        _SYS_NOT_IN_USE_108 = 74
        _SYS_NOT_IN_USE_109 = 75
        _USB_ID_CHANGE_IRQ_RANGE = 76 'USBID Magnitude  to issue IRQ
        _USB_ID_RECHECK_RANGE = 77 ' USBID Magnitude to recheck stable value
        _USBID_ACA_TOL = 78
        _USBID_DROOP_TOLERANCE = 79
        _USBID_FMODE_USB_TOL = 80
        _USBID_FMODE_UART_TOL = 81
        _SYS_NOT_IN_USE_121 = 82
        _SYS_NOT_IN_USE_122 = 83
        _SYS_NOT_IN_USE_123 = 84
        _SYS_NOT_IN_USE_124 = 85
        _SYS_NOT_IN_USE_125 = 86
        _BCL_LM_THRESHOLD = 87
        _BCL_MH_THRESHOLD = 88
        _SYS_NOT_IN_USE_128 = 89
        _SYS_NOT_IN_USE_129 = 90
        _CYCLECOUNTER_LOWSOC = 91
        _CYCLECOUNTER_HISOC = 92
        _SYS_NOT_IN_USE_132 = 93
        _SYS_NOT_IN_USE_133 = 94
        _SYS_NOT_IN_USE_134 = 95
        _SYS_NOT_IN_USE_135 = 96
        _ENABLE_RSNS_PCB_GAIN_CORR = 97
        _SYS_NOT_IN_USE_138 = 98
        _SYS_NOT_IN_USE_139 = 99
        _SYS_NOT_IN_USE_140 = 100
        _SYS_NOT_IN_USE_141 = 101
        _SYS_NOT_IN_USE_142 = 102
        _SYS_NOT_IN_USE_143 = 103
        _SYS_NOT_IN_USE_144 = 104
        _SYS_NOT_IN_USE_145 = 105
        _SYS_NOT_IN_USE_146 = 106
        _SYS_NOT_IN_USE_147 = 107
        _SYS_NOT_IN_USE_148 = 108
        _SYS_NOT_IN_USE_149 = 109
        ''' <summary>
        ''' An 8-bit field holds raw values from 0 to 255.
        ''' </summary>
        _SYS_NOT_IN_USE_150 = 110
        _KI_COEFF_CHARGE = 111      '2.4W Charge Dependent Coefficient
        _SYS_NOT_IN_USE_153 = 112
        _SYS_NOT_IN_USE_154 = 113
        _SYS_NOT_IN_USE_155 = 114
        _HYST_TEMPERATURE_ALERT = 115 'Temperature alert hysteresis
        _CURRENT_I_TERM_QUAL = 116 'Current Constant to qualify the termination current
        _CURRENT_HYST_OFFSET = 117  'Current hystesis offset for the I_term qual.
        ''' <summary>
        ''' Members 126 to 145 name whole configuration words. Their bit fields follow from 146 on,
        ''' grouped under the parent's name as a prefix. The groups appear in the same order as
        ''' these parents.
        ''' </summary>
        _VOLTAGE_HYST_OFFSET = 118  'Voltage hystesis offset 8bits, cte 30mV
        _MAH_TO_SOC_CONV_CS = 119 'MAH Conversion In 2.17-mAh Steps
        _CURRENT_SUM_NORM = 120 'Current Sum Normalization for Learning Process [mA10-6]
        _SOC_SWYPE_START = 121
        _TMP_FRAC_SHIFT = 122 'Temperature fraction shift
        _TMP_SCALE_COEFF = 123
        _ALERT_TMP_MAX = 124 'High Temperature Alert Max
        _ALERT_TMP_MIN = 125      'Low Temperature Alert Min
        _SYS_CFG_1 = 126
        _SYS_CFG_2 = 127
        _SYS_CFG_3 = 128
        _SYS_CFG_4 = 129
        _SYS_CFG_5 = 130
        _FGALG_SYSCBITS_1 = 131
        _FGALG_SYSCBITS_2 = 132
        _ALERT_CFG = 133
        ''' <summary>
        ''' _SYS_CFG_7, _SYS_CFG_8 and _SYS_CFG_9 have no bit-field members below. Settings in these
        ''' words can only be handled as whole values.
        ''' </summary>
        _CBITS_INPUT_FILTER = 134
        _CBITS_RMEAS_1 = 135
        _CBITS_RMEAS_2 = 136
        ''' <summary>
        ''' _SW_PATCH is the last whole-word entry. The next index, 146, starts the bit fields.
        ''' </summary>
        _SYS_CFG_6 = 137
        ''' <summary>
        ''' This member's index is 146, while its comment places it at bit 3 of its word. The bit
        ''' position has to come from elsewhere, not from this value.
        ''' </summary>
        _BID_CONFIG_1 = 138
        _BID_CONFIG_2 = 139
        _USBID_CONFIG = 140
        _BCL_CONFIG = 141
        _SYS_CFG_7 = 142
        _SYS_CFG_8 = 143
        ''' <summary>
        ''' _SYS_CFG_2 has exactly eight fields, 152 to 159. They are offset and gain enables, in
        ''' pairs, for VBATT, VTHERM, BATTID and USBID.
        ''' </summary>
        _SYS_CFG_9 = 144
        _SW_PATCH = 145
        _SYS_CFG_1_CURRENT_RANGE_SF = 146 'Bit[3] : 16A/2A range for current sense.
        _SYS_CFG_1_USE_SYSTEM_RESTORE = 147 ' If bit set to zero the restore variables are not overwrite at wakeup with the value stored in otp
        _SYS_CFG_1_ENABLE_ESR_PULSE = 148 ' Enable the ReImpT calculation
        _SYS_CFG_1_CYCLE_COUNTER_ENABLE = 149 ' Enable the Cycle counter
        _SYS_CFG_1_LEARNING_ENABLE = 150 ' Enable the Learning
        _SYS_CFG_1_LEARNING_TERM_SOURCE = 151 ' Learning Termination Source (1=I2C, 0=algo)
        _SYS_CFG_2_EN_VBATT_OFFSET_CORRECTION = 152 ' Enable VBATT Offset Correction
        _SYS_CFG_2_EN_VBATT_GAIN_CORRECTION = 153 ' Enable VBATT Gain Correction
        _SYS_CFG_2_EN_VTHERM_OFFSET_CORRECTION = 154 ' Enable VTHERM Offset Correction
        _SYS_CFG_2_EN_VTHERM_GAIN_CORRECTION = 155 ' Enable VTHERM Gain Correction
        _SYS_CFG_2_EN_BATTID_OFFSET_CORRECTION = 156 ' Enable BATTID Offset Correction
        _SYS_CFG_2_EN_BATTID_GAIN_CORRECTION = 157 ' Enable BATTID Gain Correction
        _SYS_CFG_2_EN_USBID_OFFSET_CORRECTION = 158 ' Enable USBID Offset Correction
        _SYS_CFG_2_EN_USBID_GAIN_CORRECTION = 159 ' Enable USBID Gain Correction
        _SYS_CFG_3_EN_IBATT_OFFSET_CORRECTION = 160 ' Enable IBATT Offset Correction
        _SYS_CFG_3_EN_IBATT_GAIN_CORRECTION = 161 ' Enable IBATT Gain Correction
        _SYS_CFG_3_IBATT_SOURCE_IS_SENSE_RES = 162 ' IBATT Source ( Sense = 1 )
        _SYS_CFG_3_PATCH_ISENSE_FALSE_NEGATIVE_READING = 163 ' Enable False Current Reading Correction
        _SYS_CFG_3_ONCONNECT_RSTRACK_ATTEMPT_NUMBER = 164 ' Enable Correction Attempt Number at Connect for R SNS in milliohms
        _SYS_CFG_3_USE_FIXED_MULTIPLIER_FOR_SLOPE = 165 ' Enable Slope Limiter
        _SYS_CFG_3_STRETCH_BID_CRG_ASSERTION = 166
        _SYS_CFG_4_DISABLE_THERM_READINGS = 167 ' Enable Temperature Compensation
        _SYS_CFG_4_THERM_SENSING_EVERY_CYCLE_ALWAYS = 168 ' Enable Temperature Sensing Every Cycle Always
        _SYS_CFG_4_THERM_SENSING_EVERY_CYCLE_CHARGE = 169 ' Enable Temperature Sensing Every Cycle during Charge
        ''' <summary>
        ''' A _RANGE_NOT_IN_USE member closes some field groups. It holds an index in that group
        ''' without naming a setting.
        ''' </summary>
        _SYS_CFG_4_RANGE_NOT_IN_USE = 170
        _SYS_CFG_5_GATE_TERM_WITH_TAPER = 171 ' Termination With Taper
        _SYS_CFG_5_ENABLE_I_TERMINATION_QUAL = 172 ' Enable Termination Qualification
        _SYS_CFG_5_I_CUTOFF_USED_IN_ESTIMATE = 173 ' Use Cut Off current In the estimator subfunction
        _SYS_CFG_5_CUTOFF_MODE_SELECTION = 174 ' Cutoff Mode 1 = Current equation, 0 = Voltage equation
        _SYS_CFG_5_ON_CONNECTION_DISABLE_FAST = 175 ' Mask I2C interrupt When Charge is Active
        _SYS_CFG_5_CV_FROM_COMPARISON = 176
        _FGALG_SYSCBITS_1_USE_FULL_COMPENSATION = 177 ' Double Compensation
        _FGALG_SYSCBITS_1_AUTOMATIC_RECHARGE_MASKING = 178 ' Automatic Recharge Masking
        _FGALG_SYSCBITS_1_DISABLE_VOLTAGE_MODE = 179 ' FG COMPILATION- voltage mode disabled
        _FGALG_SYSCBITS_1_CUTOFF_DROOP = 180 ' Voltage drop across resistor Cutoff - 0 = off
        _FGALG_SYSCBITS_1_ENABLE_I_CC = 181 ' Enable Current Coulomb Counter Instead of Voltage Based Counter
        _FGALG_SYSCBITS_1_ENABLE_MONOTONIC_FILTER = 182 'Enable the power fail/reset
        _FGALG_SYSCBITS_1_CONTROLS_THE_ENABLE_OF_THE_SLOPE_LIMITER = 183 'Slope limiter enabled when this bit is 1
        _FGALG_SYSCBITS_1_SLOPE_DECIDE_SOURCE = 184 'Slope limiter gain 0 = Coefficient in Slope limiter , 1 = Slope limiter coefficient 2
        _FGALG_SYSCBITS_2_ENABLE_TRACK_DROP = 185 ' Enable Track Drop
        _FGALG_SYSCBITS_2_ENABLE_RSENSE_DROP = 186 ' Enable Resistance Sense Drop
        _FGALG_SYSCBITS_2_KI_RANGE_ENABLE_CHARGE = 187 ' Enable ki_range for charge
        _FGALG_SYSCBITS_2_KI_RANGE_ENABLE_DISCHARGE = 188 ' Enable ki_range for discharge
        _FGALG_SYSCBITS_2_LEARNING_MODE2_USE_HISTORY = 189 ' Enable history for Learning mode2
        _FGALG_SYSCBITS_2_END_OF_SWYPE_OPTION = 190 ' End of Swype option
        _FGALG_SYSCBITS_2_RANGE_NOT_IN_USE = 191
        ''' <summary>
        ''' _CBITS_INPUT_FILTER, _CBITS_RMEAS_1, _CBITS_RMEAS_2 and then _SYS_CFG_6 come in this
        ''' order both as words (134 to 137) and as field groups (200 to 210). _SYS_CFG_6 therefore
        ''' sits apart from _SYS_CFG_1 through _SYS_CFG_5.
        ''' </summary>
        _ALERT_CFG_IRQ_USE_VOLTAGE_HYST = 192  'Enable Voltage IRQ with Hysteresis
        _ALERT_CFG_EMPTY_FROM_VOLTAGE = 193 'Enable Empty from VOLtage
        _ALERT_CFG_EMPTY_FROM_SOC = 194  'Enable Empty from SOC
        _ALERT_CFG_DBG_DELTA_SOC_EVERY_CYCLE = 195 'DBG Delta Soc irq every cycle
        _ALERT_CFG_INTERRUPT_AFTER_CONNECTION = 196 'IRQ After Connection
        _ALERT_CFG_USE_HYST_CORRECTED = 197 'Use Hysteresis From OTP +/-30mV
        _ALERT_CFG_ENABLE_HYST_FOR_ZERO_CURRENT_BATTERY_STATUS = 198  'Enable Hysteresis For Zero Current In Battery Status
        _ALERT_CFG_SUPPLEMENTAL_DELAY = 199 'Supplemental Delay
        _CBITS_INPUT_FILTER_IF_VBATT_TAU = 200 'Input Filter Vbatt
        _CBITS_INPUT_FILTER_IF_IBATT_TAU = 201 'Input Filter Ibatt
        _CBITS_INPUT_FILTER_WEIGHTED_SUM_SHIFT = 202 'Weighted Sum Shift
        _CBITS_RMEAS_1_IMPTR_FAST_TIME_SHIFT = 203 ' Impetance Net Fast Time Spread
        _CBITS_RMEAS_1_IMPTR_LONG_TIME_SHIFT = 204 'Impetance Net Slow Time Spread
        _CBITS_RMEAS_2_IMPTR_PULSE_COUNTER_SHIFT_CHARGE = 205 'Impering Counter Shift
        ''' <summary>
        ''' P1 to P4 go from the largest resistance (400 K-ohm) down to the smallest (30 K-ohm).
        ''' </summary>
        _CBITS_RMEAS_2_IMPTR_PULSE_COUNTER_SHIFT_DISCHARGE = 206 ' Impering Counter Shift
        _SYS_CFG_6_FIRST_CONV_BIT_NUMBER = 207
        _SYS_CFG_6_LONG_CONVERSION_BIT_NUMBER = 208 ' Bits to turn Long conversion for the measurements
        _SYS_CFG_6_SYNC_CONVERSION_BIT_NUMBER = 209 ' bits to turn on intsr sync for all measurements
        _SYS_CFG_6_THERM_CONVERSION_BIT_NUMBER = 210 ' bits for conversion for termistor measurment
        _BID_CONFIG_1_BID_ACTIVE_PROFILES = 211 ' Enable certain Battery profile range.
        _BID_CONFIG_1_BID_SMART_ACTIVE = 212 ' Enable SmartProfile Selection.
        _BID_CONFIG_1_BID_IDENTIFICATION_ENABLE = 213 ' Enable Battery Profile ID Check
        _BID_CONFIG_1_P1_RANGE = 214 'Battery Profile Range for 400K-ohm
        _BID_CONFIG_1_P2_RANGE = 215 'Battery Profile Range for 220K-ohm
        _BID_CONFIG_1_P3_RANGE = 216 'Battery Profile Range for 110K-ohm'
        _BID_CONFIG_1_P4_RANGE = 217 'Battery Profile Range for 30K-ohm
        _BID_CONFIG_2_USE_SAME_BATTERY_CHECK = 218 ' Use Same Battery Detection Check
        _BID_CONFIG_2_SMART_DEFAULT_SELECT = 219
        _BID_CONFIG_2_BID_PROFILE_FALLBACK_SELECT = 220
        _BID_CONFIG_2_DIGITAL_BATTERY_MISSING = 221 'If BATTID conversion below two ADC counts, and bit =1, then battery is disconnected
        _BID_CONFIG_2_ALLOW_ADC_CONVERSION_ON_IDENTIF_DISABLE = 222  ' Stop BATTID ADC conversion.
        _BID_CONFIG_2_ALLOW_LOOPING_FOR_STABLE_VALUE = 223 ' BatteryID loop for stable value.
        _USBID_CONFIG_DISABLE_USBID_DETECTION = 224 ' Disable USBID Algorithm.
        _USBID_CONFIG_ALWAYS_UPDATE_USB_CONVERSION_VALUE = 225 ' Always update USBID progMem location.
        _USBID_CONFIG_USBID_DISABLE_DISCONNECT_DETECT = 226
        _USBID_CONFIG_USBID_DISCONNECT_DETECT_MODE_2 = 227 ' USBID Detect Disconnect mode 2
        _USBID_CONFIG_USBID_DISABLE_USB_INHIBIT = 228 ' Disable USBID to affect USBINHIb.
        _USBID_CONFIG_USBID_RANGE_NOT_IN_USE = 229
        _BCL_CONFIG_BCL_ENABLE = 230
        _BCL_CONFIG_BCL_FORCE_CHARGE_STATE = 231
        _BCL_CONFIG_BCL_CHARGE_FORCED_IS_HPM = 232
        _BCL_CONFIG_RANGE_NOT_IN_USE = 233
        _SW_PATCH_SW_PATCH_OCV_CORRECTION = 234 ' OCV Correction.
        _SW_PATCH_SW_PATCH_OCV_MODE = 235 ' OCV mode.
        _SW_PATCH_SW_PATCH_ESR_ENABLE = 236 ' ESR Enable for ESR patch.
        _SW_PATCH_SW_PATCH_ESR_CUTOFF = 237 ' ESR/Cutoff for ESR patch.
        _SW_PATCH_SW_PATCH_RSLOW_ENABLE = 238 ' ESR or RSlow Enable.
        _SW_PATCH_SW_PATCH_CUTOFF_VOLTAGE_ENABLE = 239 ' Cutoff voltage .
        _SW_PATCH_SW_PATCH_VFULL_VOLTAGE_ENABLE = 240 ' Vfull voltage patch.
        ''' <summary>
        ''' This is the highest value. A new setting placed after it would take 242 and leave every
        ''' existing index unchanged.
        ''' </summary>
        _SW_PATCH_RANGE_NOT_IN_USE = 241
    End Enum
End Module
End Namespace
