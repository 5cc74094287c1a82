' Describes the fuel-gauge battery profile block as parallel enums that share member names. One
' lists the registers, one gives each register's byte address, one names how each register's raw
' bytes are interpreted, and one gives the byte length of each interpretation. A register's size
' can be found by taking its encoding from enumFG_MEMIF_BATTERY_OTP_ENCODING_TYPE and looking up
' that encoding's name in enumFG_MEMIF_BATTERY_REG_ENCODING_LENGTH. The registers are packed
' without gaps from &HC0 to &H13F, so each address plus its length equals the next register's
' address. Whole-byte configuration registers also carry bit-field sub-entries, which share the
' parent's address and have their own encoding names. The enums are linked by member name rather
' than by numeric value, so a renamed or added register has to be changed in each of them.
Namespace ViLibPMx8950
Partial Public Module Mod_FG_ENUM_STRUCTURES

    ''' <summary>
    ''' Maps each battery register name to the encoding that decides how its bytes are read. Many
    ''' members share one underlying value, for instance every _HALF entry. A value of this enum
    ''' therefore cannot be turned back into a unique register name with ToString, so a member has
    ''' to be chosen by the name it shares with enumFG_MEMIF_BATTERY_REG.
    ''' </summary>
    Public Enum enumFG_MEMIF_BATTERY_OTP_ENCODING_TYPE
        ''' <summary>
        ''' The twelve polynomial coefficients all use _HALF, whose length entry is 2. This matches
        ''' their addresses stepping by two from &amp;HC0 to &amp;HD6.
        ''' </summary>
        _P1COEFF1 = enumFG_MEMIF_BATTERY_REG_ENCODING._HALF
        _P1COEFF2 = enumFG_MEMIF_BATTERY_REG_ENCODING._HALF
        _P1COEFF3 = enumFG_MEMIF_BATTERY_REG_ENCODING._HALF
        _P1COEFF4 = enumFG_MEMIF_BATTERY_REG_ENCODING._HALF
        _P2COEFF1 = enumFG_MEMIF_BATTERY_REG_ENCODING._HALF
        _P2COEFF2 = enumFG_MEMIF_BATTERY_REG_ENCODING._HALF
        _P2COEFF3 = enumFG_MEMIF_BATTERY_REG_ENCODING._HALF
        _P2COEFF4 = enumFG_MEMIF_BATTERY_REG_ENCODING._HALF
        _P3COEFF1 = enumFG_MEMIF_BATTERY_REG_ENCODING._HALF
        _P3COEFF2 = enumFG_MEMIF_BATTERY_REG_ENCODING._HALF
        _P3COEFF3 = enumFG_MEMIF_BATTERY_REG_ENCODING._HALF
        _P3COEFF4 = enumFG_MEMIF_BATTERY_REG_ENCODING._HALF
        ''' <summary>
        ''' A literal 0 here equals enumFG_MEMIF_BATTERY_REG_ENCODING._SOC8, the first, implicitly
        ''' numbered member of that enum, whose length is one byte. This matches the address table,
        ''' where &amp;HD8 and &amp;HD9 are consecutive. Adding a member ahead of _SOC8 would
        ''' silently change the meaning of every literal 0 in this enum.
        ''' </summary>
        _OCVJUNCTION_P1P2 = 0
        _OCVJUNCTION_P2P3 = 0
        ''' <summary>
        ''' Two-byte _HALF again, so _CHARGE_OCV_COMP_DELTA at &amp;HDA ends at &amp;HDB, and the
        ''' next register starts at &amp;HDC.
        ''' </summary>
        _CHARGE_OCV_COMP_DELTA = enumFG_MEMIF_BATTERY_REG_ENCODING._HALF
        _OCV_DISCH_TO_CH_C1_HI = enumFG_MEMIF_BATTERY_REG_ENCODING._HALF
        _OCV_DISCH_TO_CH_C1_LOW = enumFG_MEMIF_BATTERY_REG_ENCODING._HALF
        _CHARGE_P1COEFF4 = enumFG_MEMIF_BATTERY_REG_ENCODING._HALF
        _CHARGE_P2COEFF1 = enumFG_MEMIF_BATTERY_REG_ENCODING._HALF
        _CHARGE_P2COEFF2 = enumFG_MEMIF_BATTERY_REG_ENCODING._HALF
        _CHARGE_P2COEFF3 = enumFG_MEMIF_BATTERY_REG_ENCODING._HALF
        _CHARGE_P2COEFF4 = enumFG_MEMIF_BATTERY_REG_ENCODING._HALF
        _CHARGE_P3COEFF1 = enumFG_MEMIF_BATTERY_REG_ENCODING._HALF
        _CHARGE_P3COEFF2 = enumFG_MEMIF_BATTERY_REG_ENCODING._HALF
        _CHARGE_P3COEFF3 = enumFG_MEMIF_BATTERY_REG_ENCODING._HALF
        _CHARGE_P3COEFF4 = enumFG_MEMIF_BATTERY_REG_ENCODING._HALF
        ''' <summary>
        ''' These also resolve to _SOC8 through the literal 0, so the two SOC points sit in single
        ''' bytes at &amp;HF2 and &amp;HF3.
        ''' </summary>
        _OCV_DISCH_TO_CH_SOC_POINT_HI = 0
        _OCV_DISCH_TO_CH_SOC_POINT_LOW = 0
        ''' <summary>
        ''' Capacity, resistance, voltage and current each use a two-byte encoding, so these four
        ''' occupy &amp;HF4 through &amp;HFB in steps of two.
        ''' </summary>
        _NOM_CAP_MAH = enumFG_MEMIF_BATTERY_REG_ENCODING._BCAP
        _BATTERY_ESR = enumFG_MEMIF_BATTERY_REG_ENCODING._RES
        _CC_TO_CV = enumFG_MEMIF_BATTERY_REG_ENCODING._VOLTAGE
        _TERMCURRENT = enumFG_MEMIF_BATTERY_REG_ENCODING._CURRENT
        _DISC_OCV_COMP_C1 = enumFG_MEMIF_BATTERY_REG_ENCODING._HALF
        _DISC_OCV_COMP_C2 = enumFG_MEMIF_BATTERY_REG_ENCODING._HALF
        _DISC_OCV_COMP_C3 = enumFG_MEMIF_BATTERY_REG_ENCODING._HALF
        _DISC_OCV_COMP_C4 = enumFG_MEMIF_BATTERY_REG_ENCODING._HALF
        _CHARGE_OCV_COMP_C1 = enumFG_MEMIF_BATTERY_REG_ENCODING._HALF
        _CHARGE_OCV_COMP_C2 = enumFG_MEMIF_BATTERY_REG_ENCODING._HALF
        _CHARGE_OCV_COMP_C3 = enumFG_MEMIF_BATTERY_REG_ENCODING._HALF
        _CHARGE_OCV_COMP_C4 = enumFG_MEMIF_BATTERY_REG_ENCODING._HALF
        ''' <summary>
        ''' The SOC-correction, morph and resistance coefficients that follow are all _HALF, giving
        ''' an even, two-byte stride from &amp;H10C up to &amp;H12A.
        ''' </summary>
        _DISC_OCV_COMP_SOC_CORRECTION_C0 = enumFG_MEMIF_BATTERY_REG_ENCODING._HALF
        _DISC_OCV_COMP_SOC_CORRECTION_CX = enumFG_MEMIF_BATTERY_REG_ENCODING._HALF
        _CH_OCV_COMP_SOC_CORRECTION_C0 = enumFG_MEMIF_BATTERY_REG_ENCODING._HALF
        _CH_OCV_COMP_SOC_CORRECTION_CX = enumFG_MEMIF_BATTERY_REG_ENCODING._HALF
        _TEMP_RS_TO_RSLOW_DISCHARGE = enumFG_MEMIF_BATTERY_REG_ENCODING._HALF
        _TEMP_RS_TO_RSLOW_CHARGE = enumFG_MEMIF_BATTERY_REG_ENCODING._HALF
        _DISCHARGE_TEMP_MORPH_C1_LOW = enumFG_MEMIF_BATTERY_REG_ENCODING._HALF
        _DISCHARGE_TEMP_MORPH_C2_LOW = enumFG_MEMIF_BATTERY_REG_ENCODING._HALF
        _DISCHARGE_TEMP_MORPH_C1_UPPER = enumFG_MEMIF_BATTERY_REG_ENCODING._HALF
        _DISCHARGE_TEMP_MORPH_C2_UPPER = enumFG_MEMIF_BATTERY_REG_ENCODING._HALF
        _CHARGE_TEMP_MORPH_C1_LOW = enumFG_MEMIF_BATTERY_REG_ENCODING._HALF
        _CHARGE_TEMP_MORPH_C2_LOW = enumFG_MEMIF_BATTERY_REG_ENCODING._HALF
        _CHARGE_TEMP_MORPH_C1_HIGH = enumFG_MEMIF_BATTERY_REG_ENCODING._HALF
        _CHARGE_TEMP_MORPH_C2_HIGH = enumFG_MEMIF_BATTERY_REG_ENCODING._HALF
        _RSLOW_COMP_ALONG_SOC_C1 = enumFG_MEMIF_BATTERY_REG_ENCODING._HALF
        _RSLOW_COMP_ALONG_SOC_C2 = enumFG_MEMIF_BATTERY_REG_ENCODING._HALF
        ''' <summary>
        ''' The literal 0 resolves to _SOC8, a single byte at &amp;H12C, which is why the following
        ''' two-byte coefficients start on the odd address &amp;H12D.
        ''' </summary>
        _RSLOW_LOW_SOC_COMP_TH = 0
        _CUTOFF_RPRED_C1 = enumFG_MEMIF_BATTERY_REG_ENCODING._HALF
        _CUTOFF_RPRED_C2 = enumFG_MEMIF_BATTERY_REG_ENCODING._HALF
        _FULL_RS_COMP = enumFG_MEMIF_BATTERY_REG_ENCODING._HALF
        ''' <summary>
        ''' Another one-byte _SOC8 value, at &amp;H133, directly after _FULL_RS_COMP's two bytes at
        ''' &amp;H131 and &amp;H132.
        ''' </summary>
        _SOC_SYS_MINIMUM = 0
        ''' <summary>
        ''' This register has an encoding of its own name, whose length entry is one byte, matching
        ''' its single address &amp;H134.
        ''' </summary>
        _LOW_TEMP_THRESHOLD = enumFG_MEMIF_BATTERY_REG_ENCODING._LOW_TEMP_THRESHOLD
        ''' <summary>
        ''' Both init patches are one-byte _SOC8 values at &amp;H135 and &amp;H136, which brings the
        ''' next register to &amp;H137.
        ''' </summary>
        _SOC_CUTOFF_INIT_PATCH = 0
        _SOC_FULL_INIT_PATCH = 0
        ''' <summary>
        ''' The three code bytes are plain one-byte numbers at the end of the block, &amp;H13D to
        ''' &amp;H13F, even though they are listed here before the configuration registers.
        ''' </summary>
        _CUSTOMERCODE = enumFG_MEMIF_BATTERY_REG_ENCODING._NUMBER
        _BATTERYCODE = enumFG_MEMIF_BATTERY_REG_ENCODING._NUMBER
        _PROFILEREVISION = enumFG_MEMIF_BATTERY_REG_ENCODING._NUMBER

        ''' <summary>
        ''' Each configuration byte is followed by its bit fields, and every entry in a group maps
        ''' to an encoding of the same name. This module holds no bit positions for the fields, so a
        ''' field is told apart from its siblings only by that encoding.
        ''' </summary>
        _CURRENT_FILTER_TAU = enumFG_MEMIF_BATTERY_REG_ENCODING._CURRENT_FILTER_TAU
        _CURRENT_FILTER_TAU_TAU_RSLOW = enumFG_MEMIF_BATTERY_REG_ENCODING._CURRENT_FILTER_TAU_TAU_RSLOW
        _CURRENT_FILTER_TAU_R_SERIES_PRED_FULL_COMP_EN = enumFG_MEMIF_BATTERY_REG_ENCODING._CURRENT_FILTER_TAU_R_SERIES_PRED_FULL_COMP_EN
        _CURRENT_FILTER_TAU_OCV_MODE = enumFG_MEMIF_BATTERY_REG_ENCODING._CURRENT_FILTER_TAU_OCV_MODE
        _CURRENT_FILTER_TAU_OCV_CHARGE_COMPENSATION_HIGH_SOC = enumFG_MEMIF_BATTERY_REG_ENCODING._CURRENT_FILTER_TAU_OCV_CHARGE_COMPENSATION_HIGH_SOC
        _CURRENT_FILTER_TAU_OCV_CHARGE_COMPENSATION_LOW_SOC = enumFG_MEMIF_BATTERY_REG_ENCODING._CURRENT_FILTER_TAU_OCV_CHARGE_COMPENSATION_LOW_SOC

        _OCV_COMP_CFG1 = enumFG_MEMIF_BATTERY_REG_ENCODING._OCV_COMP_CFG1
        _OCV_COMP_CFG1_OCV_TCOMP_DISCH_HALF_SELECTOR = enumFG_MEMIF_BATTERY_REG_ENCODING._OCV_COMP_CFG1_OCV_TCOMP_DISCH_HALF_SELECTOR
        _OCV_COMP_CFG1_OCV_TCOMP_DISCH_ONLY_HALF = enumFG_MEMIF_BATTERY_REG_ENCODING._OCV_COMP_CFG1_OCV_TCOMP_DISCH_ONLY_HALF
        _OCV_COMP_CFG1_OCV_TCOMP_CH_HALF_SELECTOR = enumFG_MEMIF_BATTERY_REG_ENCODING._OCV_COMP_CFG1_OCV_TCOMP_CH_HALF_SELECTOR
        _OCV_COMP_CFG1_OCV_TCOMP_CH_ONLY_HALF = enumFG_MEMIF_BATTERY_REG_ENCODING._OCV_COMP_CFG1_OCV_TCOMP_CH_ONLY_HALF
        _OCV_COMP_CFG1_OCV_TCOMP_EN_DISCH = enumFG_MEMIF_BATTERY_REG_ENCODING._OCV_COMP_CFG1_OCV_TCOMP_EN_DISCH
        _OCV_COMP_CFG1_OCV_TCOMP_EN_CH = enumFG_MEMIF_BATTERY_REG_ENCODING._OCV_COMP_CFG1_OCV_TCOMP_EN_CH
        _OCV_COMP_CFG1_OCV_TCOMP_DISCH_ENABLE_C3 = enumFG_MEMIF_BATTERY_REG_ENCODING._OCV_COMP_CFG1_OCV_TCOMP_DISCH_ENABLE_C3
        _OCV_COMP_CFG1_OCV_TCOMP_CH_ENABLE_C3 = enumFG_MEMIF_BATTERY_REG_ENCODING._OCV_COMP_CFG1_OCV_TCOMP_CH_ENABLE_C3

        _OCV_COMP_CFG2 = enumFG_MEMIF_BATTERY_REG_ENCODING._OCV_COMP_CFG2
        _OCV_COMP_CFG2_OCV_TCOMP_SOC_DISCH = enumFG_MEMIF_BATTERY_REG_ENCODING._OCV_COMP_CFG2_OCV_TCOMP_SOC_DISCH
        _OCV_COMP_CFG2_OCV_TCOMP_SOC_DISCH_HALF_SELECTOR_EN = enumFG_MEMIF_BATTERY_REG_ENCODING._OCV_COMP_CFG2_OCV_TCOMP_SOC_DISCH_HALF_SELECTOR_EN
        _OCV_COMP_CFG2_OCV_TCOMP_SOC_DISCH_HALF_SELECTOR_SIGN = enumFG_MEMIF_BATTERY_REG_ENCODING._OCV_COMP_CFG2_OCV_TCOMP_SOC_DISCH_HALF_SELECTOR_SIGN
        _OCV_COMP_CFG2_OCV_TCOMP_DISCHARGE_MAPPING_MODE = enumFG_MEMIF_BATTERY_REG_ENCODING._OCV_COMP_CFG2_OCV_TCOMP_DISCHARGE_MAPPING_MODE
        _OCV_COMP_CFG2_OCV_TCOMP_SOC_CH = enumFG_MEMIF_BATTERY_REG_ENCODING._OCV_COMP_CFG2_OCV_TCOMP_SOC_CH
        _OCV_COMP_CFG2_OCV_TCOMP_SOC_CH_HALF_SELECTOR_EN = enumFG_MEMIF_BATTERY_REG_ENCODING._OCV_COMP_CFG2_OCV_TCOMP_SOC_CH_HALF_SELECTOR_EN
        _OCV_COMP_CFG2_OCV_TCOMP_SOC_CH_HALF_SELECTOR_SIGN = enumFG_MEMIF_BATTERY_REG_ENCODING._OCV_COMP_CFG2_OCV_TCOMP_SOC_CH_HALF_SELECTOR_SIGN
        _OCV_COMP_CFG2_OCV_TCOMP_CHARGE_MAPPING_MODE = enumFG_MEMIF_BATTERY_REG_ENCODING._OCV_COMP_CFG2_OCV_TCOMP_CHARGE_MAPPING_MODE

        _RSLOW_SETTING_BITS_1 = enumFG_MEMIF_BATTERY_REG_ENCODING._RSLOW_SETTING_BITS_1
        _RSLOW_SETTING_BITS_1_OCV_TCOMP_SOC_DISCH_CX_IS_C2 = enumFG_MEMIF_BATTERY_REG_ENCODING._RSLOW_SETTING_BITS_1_OCV_TCOMP_SOC_DISCH_CX_IS_C2
        _RSLOW_SETTING_BITS_1_OCV_TCOMP_SOC_CH_CX_IS_C2 = enumFG_MEMIF_BATTERY_REG_ENCODING._RSLOW_SETTING_BITS_1_OCV_TCOMP_SOC_CH_CX_IS_C2
        _RSLOW_SETTING_BITS_1_RSLOW_LOW_SOC_CH = enumFG_MEMIF_BATTERY_REG_ENCODING._RSLOW_SETTING_BITS_1_RSLOW_LOW_SOC_CH
        _RSLOW_SETTING_BITS_1_RSLOW_LOW_SOC_CH_C2_EN = enumFG_MEMIF_BATTERY_REG_ENCODING._RSLOW_SETTING_BITS_1_RSLOW_LOW_SOC_CH_C2_EN
        _RSLOW_SETTING_BITS_1_RSLOW_LOW_SOC_DISCH = enumFG_MEMIF_BATTERY_REG_ENCODING._RSLOW_SETTING_BITS_1_RSLOW_LOW_SOC_DISCH
        _RSLOW_SETTING_BITS_1_RSLOW_LOW_SOC_DISCH_C2_EN = enumFG_MEMIF_BATTERY_REG_ENCODING._RSLOW_SETTING_BITS_1_RSLOW_LOW_SOC_DISCH_C2_EN
        _RSLOW_SETTING_BITS_1_USE_FIX_RSLOW_VAL = enumFG_MEMIF_BATTERY_REG_ENCODING._RSLOW_SETTING_BITS_1_USE_FIX_RSLOW_VAL
        _RSLOW_SETTING_BITS_1_USE_FIX_RSER_VAL = enumFG_MEMIF_BATTERY_REG_ENCODING._RSLOW_SETTING_BITS_1_USE_FIX_RSER_VAL

        _CELL_OTHER_SETTINGS = enumFG_MEMIF_BATTERY_REG_ENCODING._CELL_OTHER_SETTINGS
        _CELL_OTHER_SETTINGS_RSLOW_BYPASS_ONSTARTUP = enumFG_MEMIF_BATTERY_REG_ENCODING._CELL_OTHER_SETTINGS_RSLOW_BYPASS_ONSTARTUP
        _CELL_OTHER_SETTINGS_RSLOW_USE_CAVG = enumFG_MEMIF_BATTERY_REG_ENCODING._CELL_OTHER_SETTINGS_RSLOW_USE_CAVG
        _CELL_OTHER_SETTINGS_CUTOFF_INIT_PATCH = enumFG_MEMIF_BATTERY_REG_ENCODING._CELL_OTHER_SETTINGS_CUTOFF_INIT_PATCH
        _CELL_OTHER_SETTINGS_FULL_INIT_PATCH = enumFG_MEMIF_BATTERY_REG_ENCODING._CELL_OTHER_SETTINGS_FULL_INIT_PATCH
        _CELL_OTHER_SETTINGS_RANGE_NOT_IN_USE = enumFG_MEMIF_BATTERY_REG_ENCODING._CELL_OTHER_SETTINGS_RANGE_NOT_IN_USE

        _PROFILE_CHECK = enumFG_MEMIF_BATTERY_REG_ENCODING._PROFILE_CHECK
        _PROFILE_CHECK_INTEGRITY_BIT = enumFG_MEMIF_BATTERY_REG_ENCODING._PROFILE_CHECK_INTEGRITY_BIT
        _PROFILE_CHECK_RANGE_NOT_IN_USE = enumFG_MEMIF_BATTERY_REG_ENCODING._PROFILE_CHECK_RANGE_NOT_IN_USE
    End Enum

    '========================================================================
    'enumFG_MEMIF_BATTERY_REG	
    '========================================================================
    'Enum representing nontable Battery Registers
    '========================================================================
    'enumFG_MEMIF_BATTERY_REG_ADDR		
    'enumFG_MEMIF_BATTERY_REG_ENCODING
    'enumFG_MEMIF_BATTERY_REG_ENCODING_LENGTH		

    Public Enum enumFG_MEMIF_BATTERY_REG
        ''' <summary>
        ''' Members take implicit values from 0 in declaration order, so inserting or moving a
        ''' register renumbers everything after it. The address, encoding and length enums use other
        ''' values, so they relate to these registers by name only.
        ''' </summary>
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
        ''' <summary>
        ''' The two junction registers are the only one-byte entries among the first fifteen
        ''' registers.
        ''' </summary>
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
        ''' Bit-field entries sit right after their parent byte, in the same order as in the address
        ''' and encoding enums.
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

        ''' <summary>
        ''' Here the three code registers come last, after the profile-check fields, whereas
        ''' enumFG_MEMIF_BATTERY_OTP_ENCODING_TYPE lists them before the configuration bytes.
        ''' Casting the integer value of one enum to the other would therefore pair different
        ''' registers, so conversions have to go through names.
        ''' </summary>
        _CUSTOMERCODE
        _BATTERYCODE
        _PROFILEREVISION
    End Enum

    '========================================================================
    'enumFG_MEMIF_BATTERY_REG_ADDR	
    '========================================================================
    'Enum representing addresses of the top level Battery Registers
    Public Enum enumFG_MEMIF_BATTERY_REG_ADDR
        '--------- (Try not to map) '
        _P1COEFF1 = &HC0
        ''' <summary>
        ''' Two-byte registers step the address by 2. _P1COEFF1 at &amp;HC0, with a _HALF length of
        ''' 2, puts this one at &amp;HC2, and the pattern continues to _P3COEFF4 at &amp;HD6, whose
        ''' bytes end at &amp;HD7.
        ''' </summary>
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
        ''' The two junction values are one byte each (encoding 0, _SOC8), so they take &amp;HD8 and
        ''' &amp;HD9, and _CHARGE_OCV_COMP_DELTA starts at &amp;HDA.
        ''' </summary>
        _OCVJUNCTION_P1P2 = &HD8
        _OCVJUNCTION_P2P3 = &HD9
        _CHARGE_OCV_COMP_DELTA = &HDA
        '--------------------------'

        _OCV_DISCH_TO_CH_C1_HI = &HDC
        ''' <summary>
        ''' The table continues without gaps: &amp;HDA plus 2 bytes gives &amp;HDC for
        ''' _OCV_DISCH_TO_CH_C1_HI, and this entry follows two bytes later at &amp;HDE.
        ''' </summary>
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
        ''' <summary>
        ''' These are single-byte SOC points: &amp;HF2 + 1 = &amp;HF3, and &amp;HF3 + 1 = &amp;HF4,
        ''' where _NOM_CAP_MAH begins.
        ''' </summary>
        _OCV_DISCH_TO_CH_SOC_POINT_HI = &HF2
        _OCV_DISCH_TO_CH_SOC_POINT_LOW = &HF3
        _NOM_CAP_MAH = &HF4
        _BATTERY_ESR = &HF6
        _CC_TO_CV = &HF8
        _TERMCURRENT = &HFA
        _DISC_OCV_COMP_C1 = &HFC
        _DISC_OCV_COMP_C2 = &HFE
        ''' <summary>
        ''' Addresses pass &amp;HFF here and no longer fit in one byte. The enum's default Integer
        ''' underlying type holds them.
        ''' </summary>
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
        ''' <summary>
        ''' This register takes one byte at &amp;H12C, which shifts the next three two-byte
        ''' coefficients to the odd addresses &amp;H12D, &amp;H12F and &amp;H131.
        ''' </summary>
        _RSLOW_LOW_SOC_COMP_TH = &H12C
        _CUTOFF_RPRED_C1 = &H12D
        _CUTOFF_RPRED_C2 = &H12F
        _FULL_RS_COMP = &H131
        ''' <summary>
        ''' From here to &amp;H13F every register is one byte, each at the previous address plus 1.
        ''' </summary>
        _SOC_SYS_MINIMUM = &H133
        _LOW_TEMP_THRESHOLD = &H134
        _SOC_CUTOFF_INIT_PATCH = &H135
        _SOC_FULL_INIT_PATCH = &H136

        ''' <summary>
        ''' Every bit field of this configuration byte carries the parent's address &amp;H137. An
        ''' address lookup alone cannot tell the fields apart, so the field is identified by its
        ''' encoding name.
        ''' </summary>
        _CURRENT_FILTER_TAU = &H137
        _CURRENT_FILTER_TAU_TAU_RSLOW = &H137
        _CURRENT_FILTER_TAU_R_SERIES_PRED_FULL_COMP_EN = &H137
        _CURRENT_FILTER_TAU_OCV_MODE = &H137
        _CURRENT_FILTER_TAU_OCV_CHARGE_COMPENSATION_HIGH_SOC = &H137
        _CURRENT_FILTER_TAU_OCV_CHARGE_COMPENSATION_LOW_SOC = &H137

        ''' <summary>
        ''' The same shared-address pattern applies at &amp;H138, with eight fields packed into one
        ''' byte.
        ''' </summary>
        _OCV_COMP_CFG1 = &H138
        _OCV_COMP_CFG1_OCV_TCOMP_DISCH_HALF_SELECTOR = &H138
        _OCV_COMP_CFG1_OCV_TCOMP_DISCH_ONLY_HALF = &H138
        _OCV_COMP_CFG1_OCV_TCOMP_CH_HALF_SELECTOR = &H138
        _OCV_COMP_CFG1_OCV_TCOMP_CH_ONLY_HALF = &H138
        _OCV_COMP_CFG1_OCV_TCOMP_EN_DISCH = &H138
        _OCV_COMP_CFG1_OCV_TCOMP_EN_CH = &H138
        _OCV_COMP_CFG1_OCV_TCOMP_DISCH_ENABLE_C3 = &H138
        _OCV_COMP_CFG1_OCV_TCOMP_CH_ENABLE_C3 = &H138

        ''' <summary>
        ''' Eight fields share the single byte at &amp;H139.
        ''' </summary>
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
        ''' Eight fields share the single byte at &amp;H13A.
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

        ''' <summary>
        ''' Five fields share &amp;H13B, including a range marked as not in use.
        ''' </summary>
        _CELL_OTHER_SETTINGS = &H13B
        _CELL_OTHER_SETTINGS_RSLOW_BYPASS_ONSTARTUP = &H13B
        _CELL_OTHER_SETTINGS_RSLOW_USE_CAVG = &H13B
        _CELL_OTHER_SETTINGS_CUTOFF_INIT_PATCH = &H13B
        _CELL_OTHER_SETTINGS_FULL_INIT_PATCH = &H13B
        _CELL_OTHER_SETTINGS_RANGE_NOT_IN_USE = &H13B

        ''' <summary>
        ''' Two fields share &amp;H13C: an integrity bit and an unused range.
        ''' </summary>
        _PROFILE_CHECK = &H13C
        _PROFILE_CHECK_INTEGRITY_BIT = &H13C
        _PROFILE_CHECK_RANGE_NOT_IN_USE = &H13C

        ''' <summary>
        ''' These are the last three bytes, at &amp;H13D, &amp;H13E and &amp;H13F. The block
        ''' therefore spans &amp;HC0 to &amp;H13F, which is 128 bytes.
        ''' </summary>
        _CUSTOMERCODE = &H13D
        _BATTERYCODE = &H13E
        _PROFILEREVISION = &H13F
    End Enum

    '========================================================================
    'enumFG_MEMIF_BATTERY_REG_ENCODING
    '========================================================================
    'Encodes names to indicate how a given Battery Parameter is interpreted
    '========================================================================
    'enumFG_MEMIF_BATTERY_REG_ENCODING_LENGTH
    '========================================================================
    'Length (in bytes) of each Romid Parameter based on the Encoding Type
    Public Enum enumFG_MEMIF_BATTERY_REG_ENCODING
        ''' <summary>
        ''' Members are numbered implicitly from 0, so _SOC8 is 0. Several entries in
        ''' enumFG_MEMIF_BATTERY_OTP_ENCODING_TYPE are written as a literal 0 and depend on _SOC8
        ''' staying first.
        ''' </summary>
        _SOC8
        _SOC16
        _SOC24
        _SOC24S ' Bits 19:18 are discarded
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
        ''' <summary>
        ''' _HALF is the encoding used for most profile coefficients and correction terms, and its
        ''' length entry is 2.
        ''' </summary>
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
        ''' <summary>
        ''' _NUMBER is used only for the three code bytes, and its length entry is 1.
        ''' </summary>
        _NUMBER

        ''' <summary>
        ''' Bit-field encodings follow. Of each group, only the parent byte's name, such as
        ''' _CURRENT_FILTER_TAU, also appears in enumFG_MEMIF_BATTERY_REG_ENCODING_LENGTH.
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
    ''' Values are tied to enumFG_MEMIF_BATTERY_REG_ENCODING only by member name, since their
    ''' numbers are sizes rather than positions. Many names share a size, so a value here cannot be
    ''' turned back into a single encoding name.
    ''' </summary>
    Public Enum enumFG_MEMIF_BATTERY_REG_ENCODING_LENGTH
        _SOC8 = 1
        _SOC16 = 2
        _SOC24 = 3
        _SOC24S = 3 ' Bits 19:18 are discarded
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
        ''' <summary>
        ''' This 2 sets the two-byte address step for every _HALF register in
        ''' enumFG_MEMIF_BATTERY_REG_ADDR, for example &amp;HC0 to &amp;HC2.
        ''' </summary>
        _HALF = 2
        _COUNTER8 = 1
        _COUNTER16 = 2
        _EMPTY = 1
        ''' <summary>
        ''' One byte, matching _LOW_TEMP_THRESHOLD's single address &amp;H134, which is followed
        ''' directly by &amp;H135.
        ''' </summary>
        _LOW_TEMP_THRESHOLD = 1
        _BID_DETECT_ADDITIONAL = 2
        _RESTORE_BATTERY_INFO = 1
        _USB_ID_VALID_VALUE = 2
        _LATEST_BATTERY_INFO = 1
        _CAPACITY = 2
        _LATEST_SYSTEM_SBITS = 1
        _NONE = 1
        ''' <summary>
        ''' One byte each for the three code registers at &amp;H13D, &amp;H13E and &amp;H13F.
        ''' </summary>
        _NUMBER = 1

        ''' <summary>
        ''' Only the whole configuration byte has a length. Its bit fields lie within this single
        ''' byte at the same address and have no entry here.
        ''' </summary>
        _CURRENT_FILTER_TAU = 1

        _OCV_COMP_CFG1 = 1

        _OCV_COMP_CFG2 = 1

        _RSLOW_SETTING_BITS_1 = 1

        _CELL_OTHER_SETTINGS = 1

        ''' <summary>
        ''' _PROFILE_CHECK is one byte at &amp;H13C, the last configuration register before the code
        ''' bytes.
        ''' </summary>
        _PROFILE_CHECK = 1
    End Enum

End Module
End Namespace
