' Declares the data shapes for a PMx8950 fuel-gauge test module: a run-configuration record, a
' load-profile record, a DAQ measurement record, a BMS result record, and four enumerations. The
' records are Structures, so assigning one copies its scalar and string fields, while array fields
' are references and copies share the same array. Members declared with Dim inside a Structure are
' Public, so any code that imports the module can read or write them. The register-encoding
' enumeration gives each memory-interface system setting an Integer code, and many settings share
' a code.
Namespace ViLibPMx8950
Partial Public Module Mod_FG_ENUM_STRUCTURES

    ''' <summary>
    ''' Holds one test run's settings: station and sample identity, supply and temperature
    ''' setpoints, sense-resistor choices, charge limits, timing and output paths. Because it is a
    ''' value type, a callee that receives it ByVal gets a copy and its changes do not reach the
    ''' caller.
    ''' </summary>
    Public Structure structFG_CommonParam
        Dim sStnNum As String
        ''' <summary>
        ''' String fields default to Nothing, not an empty string, until they are assigned, so code
        ''' that reads them should allow for that.
        ''' </summary>
        Dim sDUT_ID As String                'Sample#
        Dim sTestRunComment As String        'Comment: Burst at x mA - DC at y mA
        Dim sDefaultDC As String

        'Temperature Parameter
        Dim dTemp_Set, dTemp_Get As Double

        'PMx Power Supply
        Dim dVPH_LOAD As Double              'ADC/VPH for Fuel Gauge (KI Coeff, ESR, rslow)
        Dim dVBAT_PS As Double
        Dim dVCHG_PS As Double
        Dim dVBUS_PS As Double
        Dim bUseVbatPS As Boolean            'always true for PMx8950
        Dim bUseTempChamber As Boolean

        'PMx Battery CSR
        Dim RealBattSlotIndex As Integer
        Dim LoadScaleFactor As Integer       'load CSR/Fluke-52 scale factors
        Dim sRsense_Select As String
        Dim iVsenseIndex As Integer
        ''' <summary>
        ''' In VB the trailing As Double covers the whole list, so all three are Double even though
        ''' only the first and last carry the d prefix.
        ''' </summary>
        Dim dRsense_BB_Ohm, Rsense_DC_Ohm, dRsense_mohm As Double
        Dim iRbattPalladiumDefault_mOhm As Integer
        Dim iRconn_mOhm As Integer
        ''' <summary>
        ''' An integer in milliamps; no range is enforced here, so any bounds must be checked by
        ''' whatever writes or reads it.
        ''' </summary>
        Dim iICHG_LIMIT_mA As Integer        'PMIC MPP_DISCHARGE = IMAX * (nA mA in tp),, 1C at 25% mah/dpl, 2C at 50% mah/dpl
        Dim iVBAT_TARGET_mV As Integer       'PMIC FLOAT = VMAX + (nV mV in tp),,,VMAXP ~4400mV tmp
        Dim iFG_TEST_LOOP_INDEX As Integer
        Dim SSBICLoadBucks As Integer        '8s 380,,, 2s,  #SSBIC Loads =2s, iteration 0 used as control measurement
        Dim bUseScripterDAQ As Boolean       'Use Pmx Scripter GET_DAQ for data acquisition
        ''' <summary>
        ''' Stored as whole seconds, so a fractional settle time cannot be expressed in this field.
        ''' </summary>
        Dim iVBAT_Settling_Time_S As Integer 'seconds

        Dim sBatteryModel As String
        ''' <summary>
        ''' Unlike the integer millisecond and second fields nearby, this period is a Double in
        ''' seconds, so sub-millisecond loop periods such as the one in its comment can be held.
        ''' </summary>
        Dim dTestLoopFreq_Sec As Double      '125us = 0.000125s

        Dim sPMIC_PROJ_REV As String         'PMx8950_200
        Dim sResultsDirPath As String
        Dim sDaqDirPath As String
        Dim iDebugMsgPriority As Integer
        Dim bUseLatchedInterrupts As Boolean
        Dim ScriptFileName As String

    End Structure

    ''' <summary>
    ''' Describes one load profile: iteration count, burst pulse and current, sleep delay counted in
    ''' clock ticks, and cycle period in milliseconds.
    ''' </summary>
    Public Structure structFG_FeatureProfile
        Dim sLoadProfile As String
        Dim iTEST_ITER As Integer
        Dim iBurstPulse As Integer
        Dim dBurstCurrent As Double
        Dim iSleepDelay_10MHzCLK As Integer
        Dim iCyclePeriod_ms As Integer
        ''' <summary>
        ''' Stays Nothing until it is allocated, and a copy of the structure shares this array, so
        ''' writes through one copy show up in the other.
        ''' </summary>
        Dim dTickNowMSArray As Double()
    End Structure

    ''' <summary>
    ''' One acquisition record with the same channels held twice, as averaged and as raw values,
    ''' plus per-channel current, timestamp, gauge state estimates and sample arrays. Numeric fields
    ''' start at zero, so an unfilled reading cannot be told apart from a measured zero.
    ''' </summary>
    Public Structure structDAQ_Measurements
        Dim g_dDAQ_BB_BAT_AVE_V As Double
        Dim g_dDAQ_BB_CHG_AVE_V As Double
        Dim g_dDAQ_VPHPWR_AVE_V As Double
        Dim g_dDAQ_VBAT_AVE_TERM_V As Double
        Dim g_dDAQ_VBAT_AVE_PIN_V As Double
        Dim g_dDAQ_VSENSE_AVE_V As Double
        Dim g_dDAQ_VBUS_AVE_V As Double
        ''' <summary>
        ''' The raw block mirrors the averaged block above channel for channel, in the same order,
        ''' which keeps matching pairs easy to compare.
        ''' </summary>
        Dim g_dDAQ_BB_BAT_RAW_V As Double
        Dim g_dDAQ_BB_CHG_RAW_V As Double
        Dim g_dDAQ_VPHPWR_RAW_V As Double
        Dim g_dDAQ_VBAT_RAW_TERM_V As Double
        Dim g_dDAQ_VBAT_RAW_PIN_V As Double
        Dim g_dDAQ_VSENSE_RAW_V As Double
        Dim g_dDAQ_VBUS_RAW_V As Double
        Dim g_dDAQ_BB_BAT_ISENSE_AVE_mA As Double
        Dim g_dDAQ_BB_CHG_ISENSE_AVE_mA As Double
        Dim g_dDAQ_ISENSE_AVE_mA As Double
        Dim g_dDAQ_BB_BAT_ISENSE_RAW_mA As Double
        Dim g_dDAQ_BB_CHG_ISENSE_RAW_mA As Double
        Dim g_dDAQ_ISENSE_RAW_mA As Double

        ''' <summary>
        ''' Elapsed time is numeric in seconds, while the start moment below is kept only as text.
        ''' </summary>
        Dim g_dDAQ_TIMESTAMP_S As Double
        Dim g_sDAQ_START_DATETIME As String

        Dim g_dDAQ_SOC_PCT As Double
        Dim g_dDAQ_CC_mAh As Double
        Dim g_dDAQ_PON_OCV_V As Double
        Dim g_dDAQ_PON_SOC_PCT As Double
        Dim g_dDAQ_OCV_PCT As Double
        Dim g_dDAQ_OCV_V As Double
        Dim g_dDAQ_FCC_mAh As Double
        Dim g_dDAQ_PC_PCT As Double
        Dim g_dDAQ_RC_mAh As Double
        Dim g_dDAQ_RUC_mAh As Double
        Dim g_dDAQ_UUC_mAh As Double
        Dim g_dDAQ_IBAT_AVG_mA As Double
        Dim g_dDAQ_VBAT_AVG_V As Double

        ''' <summary>
        ''' These four arrays start as Nothing and are shared by reference between copies of the
        ''' record, unlike the scalar fields.
        ''' </summary>
        Dim g_dDAQ_OCV_V_ARRAY As Double()
        Dim g_dDAQ_IsenseFlt_mA_ARRAY As Double()
        Dim g_dDAQ_VBAT_AVE_TERM_V_ARRAY As Double()
        Dim g_dDAQ_VBAT_AVE_PIN_V_ARRAY As Double()

        ''' <summary>
        ''' Plain integers with no range check here.
        ''' </summary>
        Dim g_iDAQ_SPEC_LINE1 As Integer
        Dim g_iDAQ_SPEC_LINE2 As Integer
    End Structure

    ''' <summary>
    ''' Holds a BMS-side set of gauge results that parallels fields in the DAQ record, mixing
    ''' percent and mAh units as the suffixes show.
    ''' </summary>
    Public Structure structBMS_TEST
        Dim BMS_dFCC_mAh As Double
        Dim BMS_dPON_SOC_PCT As Double
        Dim BMS_dPC_PCT As Double
        Dim BMS_dRC_PCT As Double
        Dim BMS_dCC_mAh As Double
        Dim BMS_dRUC_PCT As Double
        Dim BMS_dUUC_mAh As Double
        Dim BMS_dSOC_PCT As Double
    End Structure


    ''' <summary>
    ''' Two sense choices; a variable of this type that was never set reads as INTRSNS, because it
    ''' holds 0.
    ''' </summary>
    Public Enum enumFG_SENSE_TYPE
        INTRSNS = 0
        EXTRSNS = 1
    End Enum

    ''' <summary>
    ''' Eight distinct codes from 0 to 7 in steps of one; a default-initialised variable reads as
    ''' SW_FALLBK_NEW_BATT.
    ''' </summary>
    Public Enum enumFG_SOC_INT
        SW_FALLBK_NEW_BATT = 0
        SW_FALLBK_OCV = 1
        FIRST_EST_DONE = 2
        DELTA_SOC = 3
        EMPTY_SOC = 4
        FULL_SOC = 5
        LOW_SOC = 6
        HIGH_SOC = 7
    End Enum

    ''' <summary>
    ''' Maps each system register setting to an Integer code. Up to _ALERT_TMP_MIN many members
    ''' share a value, so a value cannot be turned back into one name: ToString or GetName on a
    ''' shared value returns one of the matching names, and which one is not defined.
    ''' </summary>
    Public Enum enumFG_MEMIF_SYSTEM_REG_ENCODING_TYPE

        ''' <summary>
        ''' Example of sharing: all the members set to 37 compare equal, so a Select Case on this
        ''' type cannot tell them apart by value.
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
        ''' Most reserved slots and several named settings share the value 48, so code comparing
        ''' against 48 treats all of them alike.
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
        ''' A value of 0 is what an unset variable of this enum holds, so such a variable matches
        ''' every member assigned 0 here and further down.
        ''' </summary>
        _LEARNING_MIN_LOW_SOC = 0
        _LEARNING_MINIMUM_HI_SOC = 0
        _LEARNING_SUPPLEMENTAL_COUNTER = 48
        _CAPACITY_MAX_DECREASE = 37
        _CAPACITY_MAX_INCREASE = 37
        _THERMISTOR_C1_COEFF = 34
        _THERMISTOR_C2_COEFF = 35
        _THERMISTOR_C3_COEFF = 36
        _SYS_NOT_IN_USE_76 = 48
        _SYS_NOT_IN_USE_77 = 48
        _SYS_NOT_IN_USE_78 = 48
        ''' <summary>
        ''' Shares its value with _MAH_TO_SOC_CONV_CS and _CURRENT_SUM_NORM, and that value is
        ''' higher than any other code in the enum.
        ''' </summary>
        _VOLTAGE_TOLERANCE = 165
        'PM8950 New -- good workaround for internal sweeps after a coulumb counter discharge cycle
        _SOC_SWEEP_DEC_VALUE = 0
        'PM8950 New -- good workaround for ocv matches afte a soc prediction defined coulumb counter discharge cycle
        _SOC_SWEEP_DEC_VALUE_PREDICTION = 0
        _IRQ_DELTASOC_THRESHOLD = 0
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
        ''' <summary>
        ''' The trailing note names a different setting than the member does; go by the member name
        ''' and value when changing it.
        ''' </summary>
        _USBID_DROOP_TOLERANCE = 48 ' fg_band_pct
        _USBID_FMODE_USB_TOL = 17
        _USBID_FMODE_UART_TOL = 17
        _SYS_NOT_IN_USE_121 = 48 'fg_droop_tolerance_pct
        _SYS_NOT_IN_USE_122 = 48
        _SYS_NOT_IN_USE_123 = 48
        _SYS_NOT_IN_USE_124 = 48
        _SYS_NOT_IN_USE_125 = 48
        _BCL_LM_THRESHOLD = 26
        _BCL_MH_THRESHOLD = 26
        _SYS_NOT_IN_USE_128 = 48 'bcl_hm_threshold
        _SYS_NOT_IN_USE_129 = 48 '_FG_ADJUST_VLPIN_CHG
        'PM8950 NEW
        _CYCLECOUNTER_LOWSOC = 0
        _CYCLECOUNTER_HISOC = 0
        _SYS_NOT_IN_USE_132 = 48
        _SYS_NOT_IN_USE_133 = 48
        _SYS_NOT_IN_USE_134 = 48
        _SYS_NOT_IN_USE_135 = 48
        _ENABLE_RSNS_PCB_GAIN_CORR = 37
        'PM8950 NEW
        _SYS_NOT_IN_USE_138 = 48 '_CHARACTERIZATION_RSR_CORR_RSYS
        _SYS_NOT_IN_USE_139 = 48 '_CHARACT_IBATT_CUSCALE_DISCH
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
        'PM8950 NEW
        _KI_COEFF_CHARGE = 37
        _SYS_NOT_IN_USE_153 = 48
        _SYS_NOT_IN_USE_154 = 48
        _SYS_NOT_IN_USE_155 = 48
        'UNKNOWN -- good acc approver
        _HYST_TEMPERATURE_ALERT = 48 'fg_rsense_actual_value
        _CURRENT_I_TERM_QUAL = 48 'fg_rsense_gain_corr
        'PM8950 NEW((_CHARACTERIZATION_BIAS_COMPENSATION -- mutually exclusive)
        _CURRENT_HYST_OFFSET = 48
        _VOLTAGE_HYST_OFFSET = 48
        ''' <summary>
        ''' The trailing notes on these two members do not match their names; both use the same
        ''' value as _VOLTAGE_TOLERANCE.
        ''' </summary>
        _MAH_TO_SOC_CONV_CS = 165 '_ADC_IMAX_MA
        _CURRENT_SUM_NORM = 165 '_ADC_IMAX_MA
        ''' <summary>
        ''' The only member with the value 1, so it maps back to exactly one name.
        ''' </summary>
        _SOC_SWYPE_START = 1
        _TMP_FRAC_SHIFT = 28
        _TMP_SCALE_COEFF = 37
        _ALERT_TMP_MAX = 48
        _ALERT_TMP_MIN = 48
        ''' <summary>
        ''' From here to the end, each member is one more than the member before it, from 49 up to
        ''' 164. None of these values is used anywhere else in the enum, so each one converts back
        ''' to a single name.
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
        ''' The sub-field members are named after their group above (_SYS_CFG_1 to _SYS_CFG_9,
        ''' _FGALG_SYSCBITS, _ALERT_CFG and so on) but have their own codes, not the group's code.
        ''' For example, _SYS_CFG_1 is 49 while its first sub-field is 69.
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
        'PM8950 NEW
        _SYS_CFG_2_EN_USBID_OFFSET_CORRECTION = 81
        _SYS_CFG_2_EN_USBID_GAIN_CORRECTION = 82
        _SYS_CFG_3_EN_IBATT_OFFSET_CORRECTION = 83
        _SYS_CFG_3_EN_IBATT_GAIN_CORRECTION = 84
        _SYS_CFG_3_IBATT_SOURCE_IS_SENSE_RES = 85
        _SYS_CFG_3_PATCH_ISENSE_FALSE_NEGATIVE_READING = 86
        _SYS_CFG_3_ONCONNECT_RSTRACK_ATTEMPT_NUMBER = 87
        _SYS_CFG_3_USE_FIXED_MULTIPLIER_FOR_SLOPE = 88
        'PM8950 NEW
        _SYS_CFG_3_STRETCH_BID_CRG_ASSERTION = 89
        'PM8950 NEW
        _SYS_CFG_4_DISABLE_THERM_READINGS = 90
        _SYS_CFG_4_THERM_SENSING_EVERY_CYCLE_ALWAYS = 91
        'PM8950 NEW
        _SYS_CFG_4_THERM_SENSING_EVERY_CYCLE_CHARGE = 92
        'UNKNOWN ENUM
        'PM8950 NEW
        _SYS_CFG_4_RANGE_NOT_IN_USE = 93
        _SYS_CFG_5_GATE_TERM_WITH_TAPER = 94
        _SYS_CFG_5_ENABLE_I_TERMINATION_QUAL = 95
        _SYS_CFG_5_I_CUTOFF_USED_IN_ESTIMATE = 96
        _SYS_CFG_5_CUTOFF_MODE_SELECTION = 97
        'PM8950 NEW
        _SYS_CFG_5_ON_CONNECTION_DISABLE_FAST = 98
        _SYS_CFG_5_CV_FROM_COMPARISON = 99
        'PM8950 NEW
        _FGALG_SYSCBITS_1_USE_FULL_COMPENSATION = 100
        _FGALG_SYSCBITS_1_AUTOMATIC_RECHARGE_MASKING = 101
        _FGALG_SYSCBITS_1_DISABLE_VOLTAGE_MODE = 102
        _FGALG_SYSCBITS_1_CUTOFF_DROOP = 103
        _FGALG_SYSCBITS_1_ENABLE_I_CC = 104
        _FGALG_SYSCBITS_1_ENABLE_MONOTONIC_FILTER = 105
        _FGALG_SYSCBITS_1_CONTROLS_THE_ENABLE_OF_THE_SLOPE_LIMITER = 106
        _FGALG_SYSCBITS_1_SLOPE_DECIDE_SOURCE = 107
        'PM8950 NEW
        _FGALG_SYSCBITS_2_ENABLE_TRACK_DROP = 108
        'PM8950 NEW
        _FGALG_SYSCBITS_2_ENABLE_RSENSE_DROP = 109
        _FGALG_SYSCBITS_2_KI_RANGE_ENABLE_CHARGE = 110
        _FGALG_SYSCBITS_2_KI_RANGE_ENABLE_DISCHARGE = 111
        'PM8950 NEW
        _FGALG_SYSCBITS_2_LEARNING_MODE2_USE_HISTORY = 112
        _FGALG_SYSCBITS_2_END_OF_SWYPE_OPTION = 113
        _FGALG_SYSCBITS_2_RANGE_NOT_IN_USE = 114
        _ALERT_CFG_IRQ_USE_VOLTAGE_HYST = 115
        _ALERT_CFG_EMPTY_FROM_VOLTAGE = 116
        _ALERT_CFG_EMPTY_FROM_SOC = 117
        'PM8950 NEW
        _ALERT_CFG_DBG_DELTA_SOC_EVERY_CYCLE = 118
        _ALERT_CFG_INTERRUPT_AFTER_CONNECTION = 119
        _ALERT_CFG_USE_HYST_CORRECTED = 120
        'PM8950 NEW
        _ALERT_CFG_ENABLE_HYST_FOR_ZERO_CURRENT_BATTERY_STATUS = 121
        'PM8950 NEW
        _ALERT_CFG_SUPPLEMENTAL_DELAY = 122
        _CBITS_INPUT_FILTER_IF_VBATT_TAU = 123
        'PM8950 NEW
        _CBITS_INPUT_FILTER_IF_IBATT_TAU = 124
        _CBITS_INPUT_FILTER_WEIGHTED_SUM_SHIFT = 125
        'PM8950 NEW
        _CBITS_RMEAS_1_IMPTR_FAST_TIME_SHIFT = 126
        'PM8950 NEW
        _CBITS_RMEAS_1_IMPTR_LONG_TIME_SHIFT = 127
        'PM8950 NEW
        _CBITS_RMEAS_2_IMPTR_PULSE_COUNTER_SHIFT_CHARGE = 128
        _CBITS_RMEAS_2_IMPTR_PULSE_COUNTER_SHIFT_DISCHARGE = 129
        _SYS_CFG_6_FIRST_CONV_BIT_NUMBER = 130
        _SYS_CFG_6_LONG_CONVERSION_BIT_NUMBER = 131
        'PM8950 NEW
        _SYS_CFG_6_SYNC_CONVERSION_BIT_NUMBER = 132
        'PM8950 NEW
        _SYS_CFG_6_THERM_CONVERSION_BIT_NUMBER = 133
        'PM8950 NEW(_BATT_ID_CFG_1)
        _BID_CONFIG_1_BID_ACTIVE_PROFILES = 134
        _BID_CONFIG_1_BID_SMART_ACTIVE = 135
        _BID_CONFIG_1_BID_IDENTIFICATION_ENABLE = 136
        _BID_CONFIG_1_P1_RANGE = 137
        _BID_CONFIG_1_P2_RANGE = 138
        _BID_CONFIG_1_P3_RANGE = 139
        _BID_CONFIG_1_P4_RANGE = 140
        'PM8950 NEW(_BATT_ID_CFG_2)
        _BID_CONFIG_2_USE_SAME_BATTERY_CHECK = 141
        _BID_CONFIG_2_SMART_DEFAULT_SELECT = 142
        _BID_CONFIG_2_BID_PROFILE_FALLBACK_SELECT = 143
        _BID_CONFIG_2_DIGITAL_BATTERY_MISSING = 144
        _BID_CONFIG_2_ALLOW_ADC_CONVERSION_ON_IDENTIF_DISABLE = 145
        _BID_CONFIG_2_ALLOW_LOOPING_FOR_STABLE_VALUE = 146
        'PM8950 NEW(_USB_BATT_CONTROL)
        _USBID_CONFIG_DISABLE_USBID_DETECTION = 147
        ''' <summary>
        ''' Inserting a member in this run moves the value of every later member by one, because the
        ''' values here are given explicitly and would then need renumbering by hand to stay unique.
        ''' </summary>
        _USBID_CONFIG_ALWAYS_UPDATE_USB_CONVERSION_VALUE = 148
        _USBID_CONFIG_USBID_DISABLE_DISCONNECT_DETECT = 149
        _USBID_CONFIG_USBID_DISCONNECT_DETECT_MODE_2 = 150
        _USBID_CONFIG_USBID_DISABLE_USB_INHIBIT = 151
        _USBID_CONFIG_USBID_RANGE_NOT_IN_USE = 152
        'PM8950 NEW(_BCL_CONTROL)
        _BCL_CONFIG_BCL_ENABLE = 153
        'PM8950 NEW
        _BCL_CONFIG_BCL_FORCE_CHARGE_STATE = 154
        ''' <summary>
        ''' Within each group the sub-fields follow the group order of the block at 49 to 68,
        ''' running from _SYS_CFG_1 through to _SW_PATCH.
        ''' </summary>
        _BCL_CONFIG_BCL_CHARGE_FORCED_IS_HPM = 155
        _BCL_CONFIG_RANGE_NOT_IN_USE = 156
        'PM8950 NEW(_FG_BA_PATCH_CONTROL)
        _SW_PATCH_SW_PATCH_OCV_CORRECTION = 157
        _SW_PATCH_SW_PATCH_OCV_MODE = 158
        _SW_PATCH_SW_PATCH_ESR_ENABLE = 159
        'PM8950 NEW
        _SW_PATCH_SW_PATCH_ESR_CUTOFF = 160
        'PM8950 NEW
        _SW_PATCH_SW_PATCH_RSLOW_ENABLE = 161
        ''' <summary>
        ''' The run ends at _SW_PATCH_RANGE_NOT_IN_USE with 164. A new member that must stay
        ''' distinct should use 166 or higher, because 165 is already taken.
        ''' </summary>
        _SW_PATCH_SW_PATCH_CUTOFF_VOLTAGE_ENABLE = 162
        _SW_PATCH_SW_PATCH_VFULL_VOLTAGE_ENABLE = 163
        'PM8950 NEW
        _SW_PATCH_RANGE_NOT_IN_USE = 164

    End Enum

End Module
End Namespace
