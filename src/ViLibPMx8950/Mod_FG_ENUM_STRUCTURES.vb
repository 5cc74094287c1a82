' Holds the fuel-gauge library's adjustable calibration defaults, the selected configuration and
' ID, and the enumerations that describe battery-profile memory. The module-level fields are
' public and mutable, and the module is Partial, so any code in the namespace reads and overwrites
' the same single copy. The battery OTP enumerations are parallel tables keyed by member name: one
' gives each item an ordinal, one its address, and the encoding pair gives a format name and a
' length. Their numeric values differ between tables, so matching entries must be found by name,
' not by casting one enum's value to another.
Namespace ViLibPMx8950
Partial Public Module Mod_FG_ENUM_STRUCTURES

#Region " 2. GLOBAL DEFINE_DEFAULT "
    'Fixed Parameter
    Public g_vb_offset As Integer = 127 'DEFAULT 127
    ''' <summary>
    ''' Offset and gain pairs are plain Integers with no range check here; the trailing comments
    ''' record the default each field starts with, and nothing in this module restores them after a
    ''' caller overwrites one.
    ''' </summary>
    Public g_vb_gain As Integer = 22428  'DEFAULT 22428
    ''' <summary>
    ''' Every pair from here through the USB ID pair defaults to zero.
    ''' </summary>
    Public g_vt_offset As Integer = 0  'DEFAULT 0
    Public g_vt_gain As Integer = 0  'DEFAULT 0
    Public g_bid_offset As Integer = 0  'DEFAULT 0
    Public g_bid_gain As Integer = 0  'DEFAULT 0
    Public g_usbid_offset As Integer = 0  'DEFAULT 0
    Public g_usbid_gain As Integer = 0  'DEFAULT 0
    ''' <summary>
    ''' These current offsets and gains carry no default comment; their initializers are the only
    ''' record of their starting values.
    ''' </summary>
    Public g_i_ext_offset As Integer = 188
    Public g_i_ext_gain As Integer = 24670
    Public g_i_int_offset As Integer = 171
    ''' <summary>
    ''' The positive and negative internal gains start equal but are separate fields, so changing
    ''' one leaves the other at its default.
    ''' </summary>
    Public g_i_int_pos_gain As Integer = 26680
    Public g_i_int_neg_gain As Integer = 26680

    ''' <summary>
    ''' Initialized to the last member of G_enumFG_CONFIG, which has ordinal 9 because the enum
    ''' assigns values implicitly from 0.
    ''' </summary>
    Public g_FG_CONFIG As G_enumFG_CONFIG = G_enumFG_CONFIG.PART_2_0_4_REV_00_2014_09_30

    ''' <summary>
    ''' Initialized to the last member of G_enumFG_ID, ordinal 26 of the 27 implicitly numbered
    ''' members.
    ''' </summary>
    Public g_FG_ID As G_enumFG_ID = G_enumFG_ID.PART_2_0_4_REV_00_1


#End Region

#Region " G_enumFG_CONFIG"

    ''' <summary>
    ''' No explicit values, so members are numbered 0 to 9 in declaration order. Inserting a member
    ''' anywhere but the end shifts every later value, which changes what any stored numeric value
    ''' maps back to.
    ''' </summary>
    Public Enum G_enumFG_CONFIG
        'Proj 1.X
        PART_1_1_REV_9_2014_05_13
        PART_1_1_REV_2_2014_05_14
        PART_1_1_REV_5_2014_05_16
        PART_1_1_REV_10_2014_05_27
        PART_1_1_REV_12_2014_06_05
        PART_1_1_REV_14_2014_06_16
        PART_1_1_REV_20_2014_07_08
        PART_1_1_REV_21_2014_07_09

        'Proj 2.X
        PART_2_0_REV_00_2014_08_14
        PART_2_0_4_REV_00_2014_09_30
    End Enum

    ''' <summary>
    ''' Numbered implicitly from 0, the same as G_enumFG_CONFIG, but there is no one-to-one pairing:
    ''' this enum has 27 members against 10, so its values cannot be cast to the configuration enum.
    ''' </summary>
    Public Enum G_enumFG_ID

        PART_1_1_REV_9_V2
        PART_1_1_REV_9_V4
        PART_1_1_REV_2_12
        PART_1_1_REV_5_1
        PART_1_1_REV_5_2
        PART_1_1_REV_5_3
        PART_1_1_REV_5_4
        PART_1_1_REV_5_5
        PART_1_1_REV_10_6
        PART_1_1_REV_10_8
        PART_1_1_REV_10_10
        PART_1_1_REV_10_11
        PART_1_1_REV_10_12
        PART_1_1_REV_12_1
        PART_1_1_REV_12_2
        PART_1_1_REV_12_3
        PART_1_1_REV_12_4
        PART_1_1_REV_12_5
        PART_1_1_REV_14_1
        PART_1_1_REV_14_2
        PART_1_1_REV_14_3
        PART_1_1_REV_14_4
        PART_1_1_REV_14_5
        PART_1_1_REV_20
        PART_1_1_REV_21
        PART_2_0_REV_00_1
        PART_2_0_4_REV_00_1

    End Enum


#End Region

#Region " AiMAC "

    ''' <summary>
    ''' Members take values 0 to 7 in order. They are sequential values, not bit flags, so combining
    ''' two of them with Or yields another member's value; for example, BATT_MISSING (1) Or
    ''' BATT_UNKNOWN (2) gives 3, which is BATT_ID_REQ.
    ''' </summary>
    Public Enum enumFG_BATT_INT
        BATT_MATCH
        BATT_MISSING
        BATT_UNKNOWN
        BATT_ID_REQ
        BATT_IDENTIFIED
        VBATT_LOW
        JEITA_SOFT_HOT
        JEITA_SOFT_COLD
    End Enum
    ''' <summary>
    ''' Values start at 0 while the names start at 1, so each value is one less than its name's
    ''' number; for example, _PROFILE3 has the value 2.
    ''' </summary>
    Public Enum enumFG_BATTERY_PROFILE_SEL
        _PROFILE1
        _PROFILE2
        _PROFILE3
        _PROFILE4
    End Enum
    ''' <summary>
    ''' Same two names and values (0 and 1) as enumFG_ADC_MDM_INT, but the two are distinct types,
    ''' so a value of one needs an explicit conversion to be used as the other.
    ''' </summary>
    Public Enum enumFG_ADC_USR_INT
        VBAT_LT_THR
        IBAT_GT_THR
    End Enum
    Public Enum enumFG_ADC_MDM_INT
        VBAT_LT_THR
        IBAT_GT_THR
    End Enum

#End Region

#Region "OTP "

    ''' <summary>
    ''' Ordinal list of every battery OTP item, including one entry per sub-field of the packed
    ''' configuration bytes. Its values run from 0 in order and bear no relation to addresses;
    ''' _P1COEFF2 is 1 here but &amp;HC2 in enumFG_MEMIF_BATTERY_OTP_ADDR.
    ''' </summary>
    Public Enum enumFG_MEMIF_BATTERY_OTP
        _P1COEFF1
        _P1COEFF2
        _P1COEFF3
        _P1COEFF4
        _P2COEFF1
        _P2COEFF2
        _P2COEFF3
        _P2COEFF4
        _P3COEFF1
        _P3COEFF2
        _P3COEFF3
        _P3COEFF4
        _OCVJUNCTION_P1P2
        _OCVJUNCTION_P2P3
        _CHARGE_OCV_COMP_DELTA
        _OCV_DISCH_TO_CH_C1_HI
        _OCV_DISCH_TO_CH_C1_LOW
        _CHARGE_P1COEFF4
        _CHARGE_P2COEFF1
        _CHARGE_P2COEFF2
        _CHARGE_P2COEFF3
        _CHARGE_P2COEFF4
        _CHARGE_P3COEFF1
        _CHARGE_P3COEFF2
        _CHARGE_P3COEFF3
        _CHARGE_P3COEFF4
        _OCV_DISCH_TO_CH_SOC_POINT_HI
        _OCV_DISCH_TO_CH_SOC_POINT_LOW
        _NOM_CAP_MAH
        _BATTERY_ESR
        _CC_TO_CV
        _TERMCURRENT
        _DISC_OCV_COMP_C1
        _DISC_OCV_COMP_C2
        _DISC_OCV_COMP_C3
        _DISC_OCV_COMP_C4
        _CHARGE_OCV_COMP_C1
        _CHARGE_OCV_COMP_C2
        _CHARGE_OCV_COMP_C3
        _CHARGE_OCV_COMP_C4
        _DISC_OCV_COMP_SOC_CORRECTION_C0
        _DISC_OCV_COMP_SOC_CORRECTION_CX
        _CH_OCV_COMP_SOC_CORRECTION_C0
        _CH_OCV_COMP_SOC_CORRECTION_CX
        _TEMP_RS_TO_RSLOW_DISCHARGE
        _TEMP_RS_TO_RSLOW_CHARGE
        _DISCHARGE_TEMP_MORPH_C1_LOW
        _DISCHARGE_TEMP_MORPH_C2_LOW
        _DISCHARGE_TEMP_MORPH_C1_UPPER
        _DISCHARGE_TEMP_MORPH_C2_UPPER
        _CHARGE_TEMP_MORPH_C1_LOW
        _CHARGE_TEMP_MORPH_C2_LOW
        _CHARGE_TEMP_MORPH_C1_HIGH
        _CHARGE_TEMP_MORPH_C2_HIGH
        _RSLOW_COMP_ALONG_SOC_C1
        _RSLOW_COMP_ALONG_SOC_C2
        _RSLOW_LOW_SOC_COMP_TH
        _CUTOFF_RPRED_C1
        _CUTOFF_RPRED_C2
        _FULL_RS_COMP
        _SOC_SYS_MINIMUM
        _LOW_TEMP_THRESHOLD
        _SOC_CUTOFF_INIT_PATCH
        _SOC_FULL_INIT_PATCH
        ''' <summary>
        ''' From here on, each group is a whole-byte entry followed by named sub-fields of that same
        ''' byte, as the matching address enum shows.
        ''' </summary>
        _CURRENT_FILTER_TAU
        _CURRENT_FILTER_TAU_TAU_RSLOW
        _CURRENT_FILTER_TAU_R_SERIES_PRED_FULL_COMP_EN
        _CURRENT_FILTER_TAU_OCV_MODE
        _CURRENT_FILTER_TAU_OCV_CHARGE_COMPENSATION_HIGH_SOC
        _CURRENT_FILTER_TAU_OCV_CHARGE_COMPENSATION_LOW_SOC
        _OCV_COMP_CFG1
        _OCV_COMP_CFG1_OCV_TCOMP_DISCH_HALF_SELECTOR
        _OCV_COMP_CFG1_OCV_TCOMP_DISCH_ONLY_HALF
        _OCV_COMP_CFG1_OCV_TCOMP_CH_HALF_SELECTOR
        _OCV_COMP_CFG1_OCV_TCOMP_CH_ONLY_HALF
        _OCV_COMP_CFG1_OCV_TCOMP_EN_DISCH
        _OCV_COMP_CFG1_OCV_TCOMP_EN_CH
        _OCV_COMP_CFG1_OCV_TCOMP_DISCH_ENABLE_C3
        _OCV_COMP_CFG1_OCV_TCOMP_CH_ENABLE_C3
        _OCV_COMP_CFG2
        _OCV_COMP_CFG2_OCV_TCOMP_SOC_DISCH
        _OCV_COMP_CFG2_OCV_TCOMP_SOC_DISCH_HALF_SELECTOR_EN
        _OCV_COMP_CFG2_OCV_TCOMP_SOC_DISCH_HALF_SELECTOR_SIGN
        _OCV_COMP_CFG2_OCV_TCOMP_DISCHARGE_MAPPING_MODE
        _OCV_COMP_CFG2_OCV_TCOMP_SOC_CH
        _OCV_COMP_CFG2_OCV_TCOMP_SOC_CH_HALF_SELECTOR_EN
        _OCV_COMP_CFG2_OCV_TCOMP_SOC_CH_HALF_SELECTOR_SIGN
        _OCV_COMP_CFG2_OCV_TCOMP_CHARGE_MAPPING_MODE
        _RSLOW_SETTING_BITS_1
        _RSLOW_SETTING_BITS_1_OCV_TCOMP_SOC_DISCH_CX_IS_C2
        _RSLOW_SETTING_BITS_1_OCV_TCOMP_SOC_CH_CX_IS_C2
        _RSLOW_SETTING_BITS_1_RSLOW_LOW_SOC_CH
        _RSLOW_SETTING_BITS_1_RSLOW_LOW_SOC_CH_C2_EN
        _RSLOW_SETTING_BITS_1_RSLOW_LOW_SOC_DISCH
        _RSLOW_SETTING_BITS_1_RSLOW_LOW_SOC_DISCH_C2_EN
        _RSLOW_SETTING_BITS_1_USE_FIX_RSLOW_VAL
        _RSLOW_SETTING_BITS_1_USE_FIX_RSER_VAL
        _CELL_OTHER_SETTINGS
        _CELL_OTHER_SETTINGS_RSLOW_BYPASS_ONSTARTUP
        _CELL_OTHER_SETTINGS_RSLOW_USE_CAVG
        _CELL_OTHER_SETTINGS_CUTOFF_INIT_PATCH
        _CELL_OTHER_SETTINGS_FULL_INIT_PATCH
        _CELL_OTHER_SETTINGS_RANGE_NOT_IN_USE
        _PROFILE_CHECK
        _PROFILE_CHECK_INTEGRITY_BIT
        _PROFILE_CHECK_RANGE_NOT_IN_USE
        _CUSTOMERCODE
        _BATTERYCODE
        _PROFILEREVISION
    End Enum
    ''' <summary>
    ''' Maps each name in enumFG_MEMIF_BATTERY_OTP to an address spanning &amp;HC0 to &amp;H13F,
    ''' which is 128 locations. Spacing shows each item's width: a step of 2 marks a two-byte item
    ''' and a step of 1 marks a single byte.
    ''' </summary>
    Public Enum enumFG_MEMIF_BATTERY_OTP_ADDR
        _P1COEFF1 = &HC0
        _P1COEFF2 = &HC2
        _P1COEFF3 = &HC4
        _P1COEFF4 = &HC6
        _P2COEFF1 = &HC8
        _P2COEFF2 = &HCA
        _P2COEFF3 = &HCC
        _P2COEFF4 = &HCE
        _P3COEFF1 = &HD0
        _P3COEFF2 = &HD2
        _P3COEFF3 = &HD4
        _P3COEFF4 = &HD6
        ''' <summary>
        ''' The two junction entries sit one apart (&amp;HD8 and &amp;HD9), so each occupies one
        ''' byte before the two-byte items resume at &amp;HDA.
        ''' </summary>
        _OCVJUNCTION_P1P2 = &HD8
        _OCVJUNCTION_P2P3 = &HD9
        _CHARGE_OCV_COMP_DELTA = &HDA
        _OCV_DISCH_TO_CH_C1_HI = &HDC
        _OCV_DISCH_TO_CH_C1_LOW = &HDE
        _CHARGE_P1COEFF4 = &HE0
        _CHARGE_P2COEFF1 = &HE2
        _CHARGE_P2COEFF2 = &HE4
        _CHARGE_P2COEFF3 = &HE6
        _CHARGE_P2COEFF4 = &HE8
        _CHARGE_P3COEFF1 = &HEA
        _CHARGE_P3COEFF2 = &HEC
        _CHARGE_P3COEFF3 = &HEE
        _CHARGE_P3COEFF4 = &HF0
        _OCV_DISCH_TO_CH_SOC_POINT_HI = &HF2
        _OCV_DISCH_TO_CH_SOC_POINT_LOW = &HF3
        _NOM_CAP_MAH = &HF4
        _BATTERY_ESR = &HF6
        _CC_TO_CV = &HF8
        _TERMCURRENT = &HFA
        _DISC_OCV_COMP_C1 = &HFC
        _DISC_OCV_COMP_C2 = &HFE
        _DISC_OCV_COMP_C3 = &H100
        _DISC_OCV_COMP_C4 = &H102
        _CHARGE_OCV_COMP_C1 = &H104
        _CHARGE_OCV_COMP_C2 = &H106
        _CHARGE_OCV_COMP_C3 = &H108
        _CHARGE_OCV_COMP_C4 = &H10A
        _DISC_OCV_COMP_SOC_CORRECTION_C0 = &H10C
        _DISC_OCV_COMP_SOC_CORRECTION_CX = &H10E
        _CH_OCV_COMP_SOC_CORRECTION_C0 = &H110
        _CH_OCV_COMP_SOC_CORRECTION_CX = &H112
        _TEMP_RS_TO_RSLOW_DISCHARGE = &H114
        _TEMP_RS_TO_RSLOW_CHARGE = &H116
        _DISCHARGE_TEMP_MORPH_C1_LOW = &H118
        _DISCHARGE_TEMP_MORPH_C2_LOW = &H11A
        _DISCHARGE_TEMP_MORPH_C1_UPPER = &H11C
        _DISCHARGE_TEMP_MORPH_C2_UPPER = &H11E
        _CHARGE_TEMP_MORPH_C1_LOW = &H120
        _CHARGE_TEMP_MORPH_C2_LOW = &H122
        _CHARGE_TEMP_MORPH_C1_HIGH = &H124
        _CHARGE_TEMP_MORPH_C2_HIGH = &H126
        _RSLOW_COMP_ALONG_SOC_C1 = &H128
        _RSLOW_COMP_ALONG_SOC_C2 = &H12A
        _RSLOW_LOW_SOC_COMP_TH = &H12C
        ''' <summary>
        ''' Two-byte items continue at odd addresses from here (&amp;H12D, &amp;H12F, &amp;H131),
        ''' because the single-byte entry at &amp;H12C breaks the even alignment.
        ''' </summary>
        _CUTOFF_RPRED_C1 = &H12D
        _CUTOFF_RPRED_C2 = &H12F
        _FULL_RS_COMP = &H131
        _SOC_SYS_MINIMUM = &H133
        _LOW_TEMP_THRESHOLD = &H134
        _SOC_CUTOFF_INIT_PATCH = &H135
        _SOC_FULL_INIT_PATCH = &H136
        ''' <summary>
        ''' The whole-byte entry and its sub-fields share one address, so converting &amp;H137 back
        ''' to a name with ToString or GetName returns one of six names without any guarantee of
        ''' which. Sub-field members therefore identify a field only by name, not by value.
        ''' </summary>
        _CURRENT_FILTER_TAU = &H137
        _CURRENT_FILTER_TAU_TAU_RSLOW = &H137
        _CURRENT_FILTER_TAU_R_SERIES_PRED_FULL_COMP_EN = &H137
        _CURRENT_FILTER_TAU_OCV_MODE = &H137
        _CURRENT_FILTER_TAU_OCV_CHARGE_COMPENSATION_HIGH_SOC = &H137
        _CURRENT_FILTER_TAU_OCV_CHARGE_COMPENSATION_LOW_SOC = &H137
        _OCV_COMP_CFG1 = &H138
        _OCV_COMP_CFG1_OCV_TCOMP_DISCH_HALF_SELECTOR = &H138
        _OCV_COMP_CFG1_OCV_TCOMP_DISCH_ONLY_HALF = &H138
        _OCV_COMP_CFG1_OCV_TCOMP_CH_HALF_SELECTOR = &H138
        _OCV_COMP_CFG1_OCV_TCOMP_CH_ONLY_HALF = &H138
        _OCV_COMP_CFG1_OCV_TCOMP_EN_DISCH = &H138
        _OCV_COMP_CFG1_OCV_TCOMP_EN_CH = &H138
        _OCV_COMP_CFG1_OCV_TCOMP_DISCH_ENABLE_C3 = &H138
        _OCV_COMP_CFG1_OCV_TCOMP_CH_ENABLE_C3 = &H138
        _OCV_COMP_CFG2 = &H139
        _OCV_COMP_CFG2_OCV_TCOMP_SOC_DISCH = &H139
        _OCV_COMP_CFG2_OCV_TCOMP_SOC_DISCH_HALF_SELECTOR_EN = &H139
        _OCV_COMP_CFG2_OCV_TCOMP_SOC_DISCH_HALF_SELECTOR_SIGN = &H139
        _OCV_COMP_CFG2_OCV_TCOMP_DISCHARGE_MAPPING_MODE = &H139
        _OCV_COMP_CFG2_OCV_TCOMP_SOC_CH = &H139
        _OCV_COMP_CFG2_OCV_TCOMP_SOC_CH_HALF_SELECTOR_EN = &H139
        _OCV_COMP_CFG2_OCV_TCOMP_SOC_CH_HALF_SELECTOR_SIGN = &H139
        _OCV_COMP_CFG2_OCV_TCOMP_CHARGE_MAPPING_MODE = &H139
        ''' <summary>
        ''' Same sharing rule: all nine &amp;H13A members name the one byte, differing only in which
        ''' sub-field the caller means.
        ''' </summary>
        _RSLOW_SETTING_BITS_1 = &H13A
        _RSLOW_SETTING_BITS_1_OCV_TCOMP_SOC_DISCH_CX_IS_C2 = &H13A
        _RSLOW_SETTING_BITS_1_OCV_TCOMP_SOC_CH_CX_IS_C2 = &H13A
        _RSLOW_SETTING_BITS_1_RSLOW_LOW_SOC_CH = &H13A
        _RSLOW_SETTING_BITS_1_RSLOW_LOW_SOC_CH_C2_EN = &H13A
        _RSLOW_SETTING_BITS_1_RSLOW_LOW_SOC_DISCH = &H13A
        _RSLOW_SETTING_BITS_1_RSLOW_LOW_SOC_DISCH_C2_EN = &H13A
        _RSLOW_SETTING_BITS_1_USE_FIX_RSLOW_VAL = &H13A
        _RSLOW_SETTING_BITS_1_USE_FIX_RSER_VAL = &H13A
        _CELL_OTHER_SETTINGS = &H13B
        _CELL_OTHER_SETTINGS_RSLOW_BYPASS_ONSTARTUP = &H13B
        _CELL_OTHER_SETTINGS_RSLOW_USE_CAVG = &H13B
        _CELL_OTHER_SETTINGS_CUTOFF_INIT_PATCH = &H13B
        _CELL_OTHER_SETTINGS_FULL_INIT_PATCH = &H13B
        _CELL_OTHER_SETTINGS_RANGE_NOT_IN_USE = &H13B
        _PROFILE_CHECK = &H13C
        _PROFILE_CHECK_INTEGRITY_BIT = &H13C
        _PROFILE_CHECK_RANGE_NOT_IN_USE = &H13C
        _CUSTOMERCODE = &H13D
        _BATTERYCODE = &H13E
        ''' <summary>
        ''' Last address, &amp;H13F; with &amp;HC0 as the first, the table covers 128 consecutive
        ''' locations.
        ''' </summary>
        _PROFILEREVISION = &H13F
    End Enum
    ''' <summary>
    ''' Encoding names numbered implicitly from 0. They are not lengths: _SOC16 has the value 1 here
    ''' but 2 in enumFG_MEMIF_BATTERY_OTP_ENCODING_LENGTH, so casting an encoding value to the
    ''' length enum yields the wrong entry.
    ''' </summary>
    Public Enum enumFG_MEMIF_BATTERY_OTP_ENCODING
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
        _LOW_TEMP_THRESHOLD
        _BID_DETECT_ADDITIONAL
        _RESTORE_BATTERY_INFO
        _USB_ID_VALID_VALUE
        _LATEST_BATTERY_INFO
        _CAPACITY
        _LATEST_SYSTEM_SBITS
        _NONE
        _NUMBER
        ''' <summary>
        ''' Repeats the packed-byte and sub-field names from the OTP enums; these continue the same
        ''' implicit numbering and carry no address or width.
        ''' </summary>
        _CURRENT_FILTER_TAU
        _CURRENT_FILTER_TAU_TAU_RSLOW
        _CURRENT_FILTER_TAU_R_SERIES_PRED_FULL_COMP_EN
        _CURRENT_FILTER_TAU_OCV_MODE
        _CURRENT_FILTER_TAU_OCV_CHARGE_COMPENSATION_HIGH_SOC
        _CURRENT_FILTER_TAU_OCV_CHARGE_COMPENSATION_LOW_SOC
        _OCV_COMP_CFG1
        _OCV_COMP_CFG1_OCV_TCOMP_DISCH_HALF_SELECTOR
        _OCV_COMP_CFG1_OCV_TCOMP_DISCH_ONLY_HALF
        _OCV_COMP_CFG1_OCV_TCOMP_CH_HALF_SELECTOR
        _OCV_COMP_CFG1_OCV_TCOMP_CH_ONLY_HALF
        _OCV_COMP_CFG1_OCV_TCOMP_EN_DISCH
        _OCV_COMP_CFG1_OCV_TCOMP_EN_CH
        _OCV_COMP_CFG1_OCV_TCOMP_DISCH_ENABLE_C3
        _OCV_COMP_CFG1_OCV_TCOMP_CH_ENABLE_C3
        _OCV_COMP_CFG2
        _OCV_COMP_CFG2_OCV_TCOMP_SOC_DISCH
        _OCV_COMP_CFG2_OCV_TCOMP_SOC_DISCH_HALF_SELECTOR_EN
        _OCV_COMP_CFG2_OCV_TCOMP_SOC_DISCH_HALF_SELECTOR_SIGN
        _OCV_COMP_CFG2_OCV_TCOMP_DISCHARGE_MAPPING_MODE
        _OCV_COMP_CFG2_OCV_TCOMP_SOC_CH
        _OCV_COMP_CFG2_OCV_TCOMP_SOC_CH_HALF_SELECTOR_EN
        _OCV_COMP_CFG2_OCV_TCOMP_SOC_CH_HALF_SELECTOR_SIGN
        _OCV_COMP_CFG2_OCV_TCOMP_CHARGE_MAPPING_MODE
        _RSLOW_SETTING_BITS_1
        _RSLOW_SETTING_BITS_1_OCV_TCOMP_SOC_DISCH_CX_IS_C2
        _RSLOW_SETTING_BITS_1_OCV_TCOMP_SOC_CH_CX_IS_C2
        _RSLOW_SETTING_BITS_1_RSLOW_LOW_SOC_CH
        _RSLOW_SETTING_BITS_1_RSLOW_LOW_SOC_CH_C2_EN
        _RSLOW_SETTING_BITS_1_RSLOW_LOW_SOC_DISCH
        _RSLOW_SETTING_BITS_1_RSLOW_LOW_SOC_DISCH_C2_EN
        _RSLOW_SETTING_BITS_1_USE_FIX_RSLOW_VAL
        _RSLOW_SETTING_BITS_1_USE_FIX_RSER_VAL
        _CELL_OTHER_SETTINGS
        _CELL_OTHER_SETTINGS_RSLOW_BYPASS_ONSTARTUP
        _CELL_OTHER_SETTINGS_RSLOW_USE_CAVG
        _CELL_OTHER_SETTINGS_CUTOFF_INIT_PATCH
        _CELL_OTHER_SETTINGS_FULL_INIT_PATCH
        _CELL_OTHER_SETTINGS_RANGE_NOT_IN_USE
        _PROFILE_CHECK
        _PROFILE_CHECK_INTEGRITY_BIT
        _PROFILE_CHECK_RANGE_NOT_IN_USE
    End Enum
    ''' <summary>
    ''' Length, in the same units as the address spacing, for each encoding name. The link to
    ''' enumFG_MEMIF_BATTERY_OTP_ENCODING is by name; for example, casting ENCODING._SOC16 (value 1)
    ''' gives a length of 1, which is _SOC8's length, instead of the 2 declared for _SOC16.
    ''' </summary>
    Public Enum enumFG_MEMIF_BATTERY_OTP_ENCODING_LENGTH
        _SOC8 = 1
        _SOC16 = 2
        _SOC24 = 3
        ''' <summary>
        ''' Many names share a value (_SOC24, _SOC24S and _BVOLTLPB24B are all 3), so ToString on a
        ''' length value cannot tell which encoding it came from.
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
        _LOW_TEMP_THRESHOLD = 1
        _BID_DETECT_ADDITIONAL = 2
        _RESTORE_BATTERY_INFO = 1
        _USB_ID_VALID_VALUE = 2
        _LATEST_BATTERY_INFO = 1
        _CAPACITY = 2
        _LATEST_SYSTEM_SBITS = 1
        _NONE = 1
        _NUMBER = 1
        ''' <summary>
        ''' Only the whole-byte names of the packed settings appear here, each with length 1. The
        ''' sub-field names in the encoding enum have no entry, so [Enum].Parse on a name such as
        ''' _OCV_COMP_CFG1_OCV_TCOMP_EN_CH fails for this type.
        ''' </summary>
        _CURRENT_FILTER_TAU = 1
        _OCV_COMP_CFG1 = 1
        _OCV_COMP_CFG2 = 1
        _RSLOW_SETTING_BITS_1 = 1
        _CELL_OTHER_SETTINGS = 1
        ''' <summary>
        ''' Last entry; any name in the encoding enum after _PROFILE_CHECK that is missing here has
        ''' no length to look up.
        ''' </summary>
        _PROFILE_CHECK = 1
    End Enum

#End Region

End Module
End Namespace
