' Declares three enums that describe a block of byte-addressed system registers. The first gives
' each parameter its starting offset. The second gives every parameter kind, whole register and
' register field its own code. The third gives byte widths for the codes whose names it shares.
' Offsets run from &H0 to &HBF. The field names reuse their parent register's offset, so many
' members of the address enum share one value, while the encoding enum lists the same registers
' and fields in the same order with distinct codes 49 to 164. No methods or state live here, and
' the module is Partial so other files can add members to it.
Namespace ViLibPMx8950
Partial Public Module Mod_FG_ENUM_STRUCTURES

    ''' <summary>
    ''' Each value is a byte offset into the block, and the trailing comment gives how many bytes
    ''' the parameter spans from there: _KI_COEFF_MEDC at &amp;H0 with 2 bytes covers &amp;H0 and
    ''' &amp;H1, so _KI_COEFF_LOWC starts at &amp;H2. Visual Basic accepts the duplicate values used
    ''' further down, but converting such a value back to a name with ToString or [Enum].GetName
    ''' does not reliably return any particular one of the names sharing it.
    ''' </summary>
    Public Enum enumFG_MEMIF_SYSTEM_OTP_REG_ADDR
        _KI_COEFF_MEDC = &H0             'bytes: 2
        _KI_COEFF_LOWC = &H2             'bytes: 2
        _KI_COEFF_HIGHC = &H4            'bytes: 2
        _KI_CURR_LOWTH = &H6             'bytes: 1
        _KI_CURR_HIGHTH = &H7            'bytes: 1
        _KI_COEFF_PRED_EMPTY = &H8       'bytes: 2
        _KI_COEFF_PRED_FULL = &HA        'bytes: 2
        _CUTOFF_VOLTAGE = &HC            'bytes: 2
        _SYSTEM_TERMINATION_CURRENT = &HE 'bytes: 2
        _STBY_CURRENT = &H10             'bytes: 1
        _TRIM_VB_OFFSET = &H12           'bytes: 1
        ''' <summary>
        ''' _TRIM_VB_GAIN covers &amp;H13 and &amp;H14, so _TRIM_VT_OFFSET starts at &amp;H15. The
        ''' trim entries alternate a one-byte offset with a two-byte gain in this way through
        ''' _TRIM_I_BATFET_OFFSET at &amp;H21.
        ''' </summary>
        _TRIM_VB_GAIN = &H13             'bytes: 2
        _TRIM_VT_OFFSET = &H15           'bytes: 1
        _TRIM_VT_GAIN = &H16             'bytes: 2
        _TRIM_BID_OFFSET = &H18          'bytes: 1
        _TRIM_BID_GAIN = &H19            'bytes: 2
        _TRIM_USB_ID_OFFSET = &H1B       'bytes: 1
        _TRIM_USBID_GAIN = &H1C          'bytes: 2
        _TRIM_I_EXT_SENSE_OFFSET = &H1E  'bytes: 1
        _TRIM_I_EXT_GAIN = &H1F          'bytes: 2
        _TRIM_I_BATFET_OFFSET = &H21     'bytes: 1
        ''' <summary>
        ''' The number in each _SYS_NOT_IN_USE name is its offset written in decimal: &amp;H22 is
        ''' 34, and &amp;H4C below is 76. These entries hold a position that names no parameter, so
        ''' the name records exactly which byte it stands for.
        ''' </summary>
        _SYS_NOT_IN_USE_34 = &H22
        _TRIM_I_BATFET_GAIN_NEG_CURRENT = &H23 'bytes: 2
        _TRIM_I_BATFET_GAIN_POS_CURRENT = &H25 'bytes: 2
        _CUTOFF_DROOP_RESISTANCE = &H27  'bytes: 2
        _MIN_CURRENT_UNLOADED = &H29     'bytes: 1
        _OCV_MATCH_ALLOWED_DELTA = &H2A  'bytes: 2
        _TEMPERATURE_WAIT_TIME = &H2C    'bytes: 1
        _CURRENT_DELTA_MIN = &H2D        'bytes: 1
        _RSENSE_VALUE = &H2E             'bytes: 2
        _RTRACK_VALUE = &H30             'bytes: 2
        _SLOPE_LIMITER = &H32            'bytes: 1
        _SLOPE_LIMITER_COEFFICIENT = &H33 'bytes: 2
        ''' <summary>
        ''' These four two-byte entries run back to back from &amp;H35, so the last one ends at
        ''' &amp;H3C and the next one-byte entry sits at &amp;H3D.
        ''' </summary>
        _MAXRSCHANGE = &H35              'bytes: 2
        _MAXRSCHANGE_EXT = &H37          'bytes: 2
        _MAXRSCHANGE_LOW_TEMP = &H39     'bytes: 2
        _MAXRSCHANGE_LOW_TEMP_EXT = &H3B 'bytes: 2
        _TEMP_DIFF_TO_TRIGG_ESR_PULSE = &H3D 'bytes: 1
        _LEARNING_MIN_LOW_SOC = &H3F     'bytes: 1
        _LEARNING_MINIMUM_HI_SOC = &H40  'bytes: 1
        _LEARNING_SUPPLEMENTAL_COUNTER = &H41 'bytes: 1
        _CAPACITY_MAX_DECREASE = &H42    'bytes: 2
        _CAPACITY_MAX_INCREASE = &H44    'bytes: 2
        _THERMISTOR_C1_COEFF = &H46      'bytes: 2
        _THERMISTOR_C2_COEFF = &H48      'bytes: 2
        _THERMISTOR_C3_COEFF = &H4A      'bytes: 2
        _SYS_NOT_IN_USE_76 = &H4C        'bytes: 1
        _SYS_NOT_IN_USE_77 = &H4D        'bytes: 1
        _SYS_NOT_IN_USE_78 = &H4E        'bytes: 1
        _VOLTAGE_TOLERANCE = &H4F        'bytes: 2
        _SOC_SWEEP_DEC_VALUE = &H51      'bytes: 1
        _SOC_SWEEP_DEC_VALUE_PREDICTION = &H52 'bytes: 1
        _IRQ_DELTASOC_THRESHOLD = &H53   'bytes: 1
        _JEITA_SOFT_COLD = &H54          'bytes: 1
        _JEITA_SOFT_HOT = &H55           'bytes: 1
        _JEITA_HARD_COLD = &H56          'bytes: 1
        _JEITA_HARD_HOT = &H57           'bytes: 1
        _IRQ_VOLT_MIN = &H58             'bytes: 1
        _IRQ_SOC_MAX = &H59              'bytes: 1
        _IRQ_SOC_MIN = &H5A              'bytes: 1
        _IRQ_VOLT_EMPTY = &H5B           'bytes: 1
        _OTG_SOC_MINIMUM = &H5C          'bytes: 1
        _ARECH_LOWSOC_THRESHOLD = &H5D   'bytes: 1
        _SYS_NOT_IN_USE_94 = &H5E        'bytes: 1
        _SYS_NOT_IN_USE_95 = &H5F        'bytes: 1
        _SYS_NOT_IN_USE_96 = &H60        'bytes: 1
        _BATTERY_ID_1 = &H61             'bytes: 1
        _BATTERY_ID_2 = &H62             'bytes: 1
        _BATTERY_ID_3 = &H63             'bytes: 1
        _BATTERY_ID_4 = &H64             'bytes: 1
        _BATTERY_ID_RECHECK_RANGE = &H65 'bytes: 2
        _BID_TOLERANCE_RANGE1 = &H67     'bytes: 2
        _BID_TOLERANCE_RANGE2 = &H69     'bytes: 2
        ''' <summary>
        ''' Placeholders 107 to 109 (&amp;H6B to &amp;H6D) fill the bytes between
        ''' _BID_TOLERANCE_RANGE2, which spans &amp;H69 and &amp;H6A, and _USB_ID_CHANGE_IRQ_RANGE
        ''' at &amp;H6E.
        ''' </summary>
        _SYS_NOT_IN_USE_107 = &H6B       'bytes: 1
        _SYS_NOT_IN_USE_108 = &H6C       'bytes: 1
        _SYS_NOT_IN_USE_109 = &H6D       'bytes: 1
        _USB_ID_CHANGE_IRQ_RANGE = &H6E  'bytes: 2
        _USB_ID_RECHECK_RANGE = &H70     'bytes: 2
        _USBID_ACA_TOL = &H72            'bytes: 1
        _USBID_DROOP_TOLERANCE = &H74
        _USBID_FMODE_USB_TOL = &H75      'bytes: 1
        _USBID_FMODE_UART_TOL = &H77     'bytes: 1
        _SYS_NOT_IN_USE_121 = &H79       'bytes: 1
        _SYS_NOT_IN_USE_122 = &H7A       'bytes: 1
        _SYS_NOT_IN_USE_123 = &H7B       'bytes: 1
        _SYS_NOT_IN_USE_124 = &H7C       'bytes: 1
        _SYS_NOT_IN_USE_125 = &H7D       'bytes: 1
        _BCL_LM_THRESHOLD = &H7E         'bytes: 1
        _BCL_MH_THRESHOLD = &H7F         'bytes: 1
        ''' <summary>
        ''' Placeholders 128 and 129 (&amp;H80, &amp;H81) come before the two one-byte cycle-counter
        ''' entries at &amp;H82 and &amp;H83, and placeholders 132 to 135 (&amp;H84 to &amp;H87)
        ''' come after them.
        ''' </summary>
        _SYS_NOT_IN_USE_128 = &H80       'bytes: 1
        _SYS_NOT_IN_USE_129 = &H81       'bytes: 1
        _CYCLECOUNTER_LOWSOC = &H82      'bytes: 1
        _CYCLECOUNTER_HISOC = &H83       'bytes: 1
        _SYS_NOT_IN_USE_132 = &H84       'bytes: 1
        _SYS_NOT_IN_USE_133 = &H85       'bytes: 1
        _SYS_NOT_IN_USE_134 = &H86       'bytes: 1
        _SYS_NOT_IN_USE_135 = &H87       'bytes: 1
        _ENABLE_RSNS_PCB_GAIN_CORR = &H88 'bytes: 1
        ''' <summary>
        ''' _SYS_NOT_IN_USE_138 to _SYS_NOT_IN_USE_150 cover thirteen consecutive one-byte offsets,
        ''' &amp;H8A to &amp;H96, ending just before _KI_COEFF_CHARGE at &amp;H97.
        ''' </summary>
        _SYS_NOT_IN_USE_138 = &H8A       'bytes: 1
        _SYS_NOT_IN_USE_139 = &H8B       'bytes: 1
        _SYS_NOT_IN_USE_140 = &H8C       'bytes: 1
        _SYS_NOT_IN_USE_141 = &H8D       'bytes: 1
        _SYS_NOT_IN_USE_142 = &H8E       'bytes: 1
        _SYS_NOT_IN_USE_143 = &H8F       'bytes: 1
        _SYS_NOT_IN_USE_144 = &H90       'bytes: 1
        _SYS_NOT_IN_USE_145 = &H91       'bytes: 1
        _SYS_NOT_IN_USE_146 = &H92       'bytes: 1
        _SYS_NOT_IN_USE_147 = &H93       'bytes: 1
        _SYS_NOT_IN_USE_148 = &H94       'bytes: 1
        _SYS_NOT_IN_USE_149 = &H95       'bytes: 1
        _SYS_NOT_IN_USE_150 = &H96       'bytes: 1
        ''' <summary>
        ''' Spans &amp;H97 and &amp;H98, which is why the next placeholder is numbered 153
        ''' (&amp;H99) and no 152 appears.
        ''' </summary>
        _KI_COEFF_CHARGE = &H97          'bytes: 2
        _SYS_NOT_IN_USE_153 = &H99       'bytes: 1
        _SYS_NOT_IN_USE_154 = &H9A       'bytes: 1
        _SYS_NOT_IN_USE_155 = &H9B       'bytes: 1
        _HYST_TEMPERATURE_ALERT = &H9C   'bytes: 1
        _CURRENT_I_TERM_QUAL = &H9D      'bytes: 1
        _CURRENT_HYST_OFFSET = &H9E      'bytes: 1
        _VOLTAGE_HYST_OFFSET = &H9F      'bytes: 1
        ''' <summary>
        ''' Five two-byte entries run from &amp;HA0 through &amp;HA9, so the one-byte alert limits
        ''' begin at &amp;HAA.
        ''' </summary>
        _MAH_TO_SOC_CONV_CS = &HA0       'bytes: 2
        _CURRENT_SUM_NORM = &HA2         'bytes: 2
        _SOC_SWYPE_START = &HA4          'bytes: 2
        _TMP_FRAC_SHIFT = &HA6           'bytes: 2
        _TMP_SCALE_COEFF = &HA8          'bytes: 2
        _ALERT_TMP_MAX = &HAA            'bytes: 1
        _ALERT_TMP_MIN = &HAB            'bytes: 1
        ''' <summary>
        ''' From here to &amp;HBF, each of the twenty registers is a single byte. These twenty
        ''' match, in the same order, encoding codes 49 to 68.
        ''' </summary>
        _SYS_CFG_1 = &HAC                'bytes: 1
        _SYS_CFG_2 = &HAD                'bytes: 1
        _SYS_CFG_3 = &HAE                'bytes: 1
        _SYS_CFG_4 = &HAF                'bytes: 1
        _SYS_CFG_5 = &HB0                'bytes: 1
        _FGALG_SYSCBITS_1 = &HB1         'bytes: 1
        _FGALG_SYSCBITS_2 = &HB2         'bytes: 1
        _ALERT_CFG = &HB3                'bytes: 1
        _CBITS_INPUT_FILTER = &HB4       'bytes: 1
        _CBITS_RMEAS_1 = &HB5            'bytes: 1
        _CBITS_RMEAS_2 = &HB6            'bytes: 1
        _SYS_CFG_6 = &HB7                'bytes: 1
        _BID_CONFIG_1 = &HB8             'bytes: 1
        _BID_CONFIG_2 = &HB9             'bytes: 1
        _USBID_CONFIG = &HBA             'bytes: 1
        _BCL_CONFIG = &HBB               'bytes: 1
        ''' <summary>
        ''' _SYS_CFG_7, _SYS_CFG_8 and _SYS_CFG_9 get no field names in either enum, so they are
        ''' addressed only as whole bytes.
        ''' </summary>
        _SYS_CFG_7 = &HBC                'bytes: 1
        _SYS_CFG_8 = &HBD                'bytes: 1
        _SYS_CFG_9 = &HBE                'bytes: 1
        ''' <summary>
        ''' _SW_PATCH at &amp;HBF (191) is the highest offset in the enum. Every member after it
        ''' repeats an offset already listed and adds no new address.
        ''' </summary>
        _SW_PATCH = &HBF                 'bytes: 1

        ''' <summary>
        ''' Field names from here on carry their parent register's offset, not a bit position. All
        ''' six _SYS_CFG_1_ names equal &amp;HAC, the same as _SYS_CFG_1 itself, so this value alone
        ''' cannot tell the fields apart. Each field's distinct value is its member in the encoding
        ''' enum, 69 to 74 for this group.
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
        ''' Like every _RANGE_NOT_IN_USE member, this shares its register's offset. It still has a
        ''' code of its own in the encoding enum, 93 here.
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

        _SW_PATCH_SW_PATCH_OCV_CORRECTION = &HBF
        _SW_PATCH_SW_PATCH_OCV_MODE = &HBF
        _SW_PATCH_SW_PATCH_ESR_ENABLE = &HBF
        _SW_PATCH_SW_PATCH_ESR_CUTOFF = &HBF
        _SW_PATCH_SW_PATCH_RSLOW_ENABLE = &HBF
        _SW_PATCH_SW_PATCH_CUTOFF_VOLTAGE_ENABLE = &HBF
        _SW_PATCH_SW_PATCH_VFULL_VOLTAGE_ENABLE = &HBF
        ''' <summary>
        ''' This is the last field alias. The ninety-six field names from &amp;HAC onward
        ''' (6+8+7+4+6+8+7+8+3+2+2+4+7+6+6+4+8) match, in order and count, encoding codes 69 to 164.
        ''' </summary>
        _SW_PATCH_RANGE_NOT_IN_USE = &HBF

    End Enum

    #Region "'Enum for Register Encoding Parameter | Byte length"
    ''' <summary>
    ''' Assigns sequential codes 0 to 165 with no gaps or repeats, unlike the address enum. Because
    ''' no two members share a value, each code converts back to exactly one name.
    ''' </summary>
    Public Enum enumFG_MEMIF_SYSTEM_OTP_REG_ENCODING
        ''' <summary>
        ''' Codes 0 to 48 each have a member of the same name in the length enum giving their byte
        ''' width. For example, _SOC24 is code 2 here and has width 3 there.
        ''' </summary>
        _SOC8 = 0
        _SOC16 = 1
        _SOC24 = 2
        _SOC24S = 3
        _SOC28 = 4
        _VOLTAGE = 5
        _VOLTAGES = 6
        _BVOLTCMP8B = 7
        _BVOLTLPB24B = 8
        _BVOLTADC8B = 9
        _BVOLTHYST8B = 10
        _BTHERMADC8B = 11
        _BIDV8B = 12
        _BIDT16B = 13
        _BIDC8B = 14
        _USBIDOFF8B = 15
        _USBIDR12B = 16
        _USBIDT16B = 17
        _BCURRMADC8B = 18
        _CURRENT = 19
        _BCURRLP24B = 20
        _BCURR32B = 21
        _BCURR8B = 22
        _BCURRUNL8B = 23
        _BCURRDIFF8B = 24
        _BCURRQH8B = 25
        _BCURRBCLTH8B = 26
        _BTEMP8B = 27
        _BTEMP16B = 28
        _RES = 29
        _BCAP = 30
        _GAIN = 31
        _TAU3BITS = 32
        _TAU4BITS = 33
        _BC1COEFF = 34
        _BC2COEFF = 35
        _BC3COEFF = 36
        _HALF = 37
        _COUNTER8 = 38
        _COUNTER16 = 39
        _EMPTY = 40
        _BID_DETECT_ADDITIONAL = 41
        _RESTORE_BATTERY_INFO = 42
        _USB_ID_VALID_VALUE = 43
        _LATEST_BATTERY_INFO = 44
        _CAPACITY = 45
        _LATEST_SYSTEM_SBITS = 46
        _NONE = 47
        _NUMBER = 48

        ''' <summary>
        ''' Codes 49 to 68 list the twenty one-byte registers in the same order as their offsets
        ''' &amp;HAC to &amp;HBF. For these, code = 49 + (offset - &amp;HAC), so _ALERT_CFG at
        ''' &amp;HB3 gets 49 + 7 = 56. Reordering either list alone breaks that relationship.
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
        ''' Codes 69 to 164 give each field name its own value, where the address enum gave a whole
        ''' group one offset. They follow the address enum's order, so the first _SYS_CFG_2 field is
        ''' 69 + 6 = 75, after the six _SYS_CFG_1 names. None of these codes has a member in the
        ''' length enum.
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
        _SW_PATCH_RANGE_NOT_IN_USE = 164

        ''' <summary>
        ''' Appended at 165, after the fields, rather than beside _NUMBER at 48. Its width in the
        ''' length enum is 2, where _NUMBER's is 1.
        ''' </summary>
        _NUMBER16 = 165
    End Enum

    ''' <summary>
    ''' Holds seventy members: codes 0 to 48, the twenty registers and _NUMBER16. Values repeat
    ''' freely and every width lies between 1 and 4, so a width cannot be turned back into a member
    ''' name. Lookups must run from a name to a width.
    ''' </summary>
    Public Enum enumFG_MEMIF_SYSTEM_OTP_REG_ENCODING_LENGTH
        ''' <summary>
        ''' Where a name ends in a number n, with or without a trailing B, the width is n divided by
        ''' 8 rounded up. So _BVOLTCMP8B is 1, _BIDT16B is 2, _BVOLTLPB24B is 3, _BCURR32B is 4,
        ''' _USBIDR12B is 12/8 rounded up to 2, and _SOC28 is 4.
        ''' </summary>
        _SOC8 = 1
        _SOC16 = 2
        _SOC24 = 3
        ''' <summary>
        ''' This shares width 3 with _SOC24, one of the repeats that make reverse lookup ambiguous.
        ''' </summary>
        _SOC24S = 3
        _SOC28 = 4
        ''' <summary>
        ''' _VOLTAGE, _VOLTAGES and _CURRENT carry no number in their names, yet each is two bytes
        ''' wide.
        ''' </summary>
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
        ''' <summary>
        ''' _EMPTY and _NONE are also one byte wide, so no member here has width zero.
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
        ''' Every register member is one byte wide, matching the "bytes: 1" notes at &amp;HAC to
        ''' &amp;HBF in the address enum.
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
        ''' _NUMBER16 is the last member and two bytes wide, matching its place at 165 after the
        ''' fields in the encoding enum.
        ''' </summary>
        _NUMBER16 = 2
    End Enum
    #End Region

End Module
End Namespace
