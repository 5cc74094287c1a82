Imports System.Data
Imports FGEncoding8950.ViLibPMx8950.Mod_FG_ENUM_STRUCTURES

Public Class clsParseFGSettings

    ''' <summary>
    ''' Members are RegisterName_FieldName strings, the same form GetFieldNamesSRAM builds from the
    ''' SRAM table, and their implicit values count from 0 in declaration order.
    ''' PM_PARSE_FG_SRAM_OTP receives one of these values as intFieldName, turns it back into its
    ''' name and removes the row's RegisterName plus an underscore to get the FieldName it queries,
    ''' so SYS_CFG_1_CTL_ENABLE_ESR_PULSE becomes ENABLE_ESR_PULSE when the row is named
    ''' SYS_CFG_1_CTL. The trailing members that equal a bare register name, such as SYS_CFG_1_CTL,
    ''' survive that step unchanged and make the parser return the whole raw byte. Inserting or
    ''' reordering members changes the numbers callers pass.
    ''' </summary>
    Public Enum SRAM_FIELD_NAMES
        SYS_CFG_1_CTL_ENABLE_ESR_PULSE
        SYS_CFG_1_CTL_CYCLE_COUNTER_ENABLE
        SYS_CFG_1_CTL_LEARNING_ENABLE
        SYS_CFG_2_CTL_EN_VBATT_OFFSET_CORRECTION
        SYS_CFG_2_CTL_EN_VBATT_GAIN_CORRECTION
        SYS_CFG_2_CTL_EN_VTHERM_OFFSET_CORRECTION
        SYS_CFG_2_CTL_EN_VTHERM_GAIN_CORRECTION
        SYS_CFG_2_CTL_EN_BATTID_OFFSET_CORRECTION
        SYS_CFG_2_CTL_EN_BATTID_GAIN_CORRECTION
        SYS_CFG_2_CTL_EN_USBID_OFFSET_CORRECTION
        SYS_CFG_2_CTL_EN_USBID_GAIN_CORRECTION
        SYS_CFG_3_CTL_EN_IBATT_OFFSET_CORRECTION
        SYS_CFG_3_CTL_EN_IBATT_GAIN_CORRECTION
        SYS_CFG_3_CTL_IBATT_SOURCE_IS_SENSE_RES
        SYS_CFG_3_CTL_PATCH_ISENSE_FALSE_NEGATIVE_READING
        SYS_CFG_3_CTL_ONCONNECT_RSTRACK_ATTEMPT_NUMBER
        SYS_CFG_3_CTL_USE_FIXED_MULTIPLIER_FOR_SLOPE
        SYS_CFG_3_CTL_STRETCH_BID_CRG_ASSERTION
        SYS_CFG_4_CTL_DISABLE_THERM_READINGS
        SYS_CFG_4_CTL_THERM_SENSING_EVERY_CYCLE_ALWAYS
        SYS_CFG_4_CTL_THERM_SENSING_EVERY_CYCLE_CHARGE
        THERM_DELAY_CONFIG
        SYS_CFG_5_CTL_GATE_TERM_WITH_TAPER
        SYS_CFG_5_CTL_ENABLE_I_TERMINATION_QUAL
        SYS_CFG_5_CTL_ON_CONNECTION_DISABLE_FAST
        SYS_CFG_5_CTL_CV_FROM_COMPARISON
        FGALG_SYSCBITS_1_CTL_USE_FULL_COMPENSATION
        FGALG_SYSCBITS_1_CTL_AUTOMATIC_RECHARGE_MASKING
        FGALG_SYSCBITS_1_CTL_DISABLE_VOLTAGE_MODE
        FGALG_SYSCBITS_1_CTL_VOLTMODE_ON_DURING_CV
        FGALG_SYSCBITS_1_CTL_ENABLE_MONOTONIC_FILTER
        FGALG_SYSCBITS_1_CTL_ENABLE_SLOPE_LIMITER
        FGALG_SYSCBITS_1_CTL_SLOPE_DECIDE_SOURCE
        FGALG_SYSCBITS_2_CTL_ENABLE_TRACK_DROP
        FGALG_SYSCBITS_2_CTL_ENABLE_RSENSE_DROP
        FGALG_SYSCBITS_2_CTL_KI_RANGE_ENABLE_CHARGE
        FGALG_SYSCBITS_2_CTL_KI_RANGE_ENABLE_DISCHARGE
        FGALG_SYSCBITS_2_CTL_END_OF_SWYPE_OPTION
        FGALG_SYSCBITS_2_CTL_CUTOFF_DROOP
        ALERT_CFG_CTL_IRQ_USE_VOLTAGE_HYST
        ALERT_CFG_CTL_EMPTY_FROM_VOLTAGE
        ALERT_CFG_CTL_EMPTY_FROM_SOC
        ALERT_CFG_CTL_DBG_DELTA_SOC_EVERY_CYCLE
        ALERT_CFG_CTL_INTERRUPT_AFTER_CONNECTION
        ALERT_CFG_CTL_USE_HYST_CORRECTED
        ALERT_CFG_CTL_SUPPLEMENTAL_DELAY
        SYS_CFG_6_CTL_FIRST_CONV_BIT_NUMBER
        SYS_CFG_6_CTL_LONG_CONVERSION_BIT_NUMBER
        SYS_CFG_6_CTL_SYNC_CONVERSION_BIT_NUMBER
        SYS_CFG_6_CTL_THERM_CONVERSION_BIT_NUMBER
        BID_CONFIG_1_CTL_BID_ACTIVE_PROFILES
        BID_CONFIG_1_CTL_BID_SMART_ACTIVE
        BID_CONFIG_1_CTL_BID_IDENTIFICATION_ENABLE
        BID_CONFIG_1_CTL_R1_RANGE
        BID_CONFIG_1_CTL_R2_RANGE
        BID_CONFIG_1_CTL_R3_RANGE
        BID_CONFIG_1_CTL_R4_RANGE
        BID_CONFIG_2_CTL_USE_SAME_BATTERY_CHECK
        BID_CONFIG_2_CTL_SMART_DEFAULT_SELECT
        BID_CONFIG_2_CTL_BID_PROFILE_FALLBACK_SELECT
        BID_CONFIG_2_CTL_DIGITAL_BATTERY_MISSING
        BID_CONFIG_2_CTL_ALLOW_LOOPING_FOR_STABLE_VALUE
        USBID_CONFIG_CTL_DISABLE_USBID_DETECTION
        BCL_CONFIG_CTL_BCL_ENABLE
        BCL_CONFIG_CTL_BCL_FORCE_CHARGE_STATE
        BCL_CONFIG_CTL_BCL_CHARGE_FORCED_IS_HPM
        SYS_CFG_7_CTL_BID_CONV_DELAY
        SYS_CFG_7_CTL_BID_PREVENT_OUT_OF_RANGE
        SYS_CFG_8_CTL_ENABLE_I_CC
        SW_PATCH_CTL_SW_PATCH_OCV_CORRECTION
        SW_PATCH_CTL_SW_PATCH_OCV_MODE
        SW_PATCH_CTL_SW_PATCH_ESR_ENABLE
        SW_PATCH_CTL_SW_PATCH_ESR_CUTOFF
        SW_PATCH_CTL_SW_PATCH_RSLOW_ENABLE
        SW_PATCH_CTL_SW_PATCH_CUTOFF_VOLTAGE_ENABLE
        SW_PATCH_CTL_SW_PATCH_VFULL_VOLTAGE_ENABLE
        CURRENT_FILTER_TAU_CTL_R_SERIES_PRED_FULL_COMP_EN
        CURRENT_FILTER_TAU_CTL_OCV_MODE
        CURRENT_FILTER_TAU_CTL_OCV_CHARGE_COMPENSATION_HIGH_SOC
        CURRENT_FILTER_TAU_CTL_OCV_CHARGE_COMPENSATION_LOW_SOC
        OCV_COMP_CFG1_CTL_OCV_TCOMP_DISCH_HALF_SELECTOR
        OCV_COMP_CFG1_CTL_OCV_TCOMP_DISCH_ONLY_HALF
        OCV_COMP_CFG1_CTL_OCV_TCOMP_CH_HALF_SELECTOR
        OCV_COMP_CFG1_CTL_OCV_TCOMP_CH_ONLY_HALF
        OCV_COMP_CFG1_CTL_OCV_TCOMP_EN_DISCH
        OCV_COMP_CFG1_CTL_OCV_TCOMP_EN_CH
        OCV_COMP_CFG1_CTL_OCV_TCOMP_DISCH_ENABLE_C3
        OCV_COMP_CFG1_CTL_OCV_TCOMP_CH_ENABLE_C3
        OCV_COMP_CFG2_CTL_OCV_TCOMP_SOC_DISCH
        OCV_COMP_CFG2_CTL_OCV_TCOMP_SOC_DISCH_HALF_SELECTOR_EN
        OCV_COMP_CFG2_CTL_OCV_TCOMP_SOC_DISCH_HALF_SELECTOR_SIGN
        OCV_COMP_CFG2_CTL_OCV_TCOMP_DISCHARGE_MAPPING_MODE
        OCV_COMP_CFG2_CTL_OCV_TCOMP_SOC_CH
        OCV_COMP_CFG2_CTL_OCV_TCOMP_SOC_CH_HALF_SELECTOR_EN
        OCV_COMP_CFG2_CTL_OCV_TCOMP_SOC_CH_HALF_SELECTOR_SIGN
        OCV_COMP_CFG2_CTL_OCV_TCOMP_CHARGE_MAPPING_MODE
        RSLOW_SETTING_BITS_1_CTL_OCV_TCOMP_SOC_DISCH_CX_IS_C2
        RSLOW_SETTING_BITS_1_CTL_OCV_TCOMP_SOC_CH_CX_IS_C2
        RSLOW_SETTING_BITS_1_CTL_RSLOW_LOW_SOC_CH
        RSLOW_SETTING_BITS_1_CTL_RSLOW_LOW_SOC_CH_C2_EN
        RSLOW_SETTING_BITS_1_CTL_RSLOW_LOW_SOC_DISCH
        RSLOW_SETTING_BITS_1_CTL_RSLOW_LOW_SOC_DISCH_C2_EN
        RSLOW_SETTING_BITS_1_CTL_USE_FIX_RSLOW_VAL
        RSLOW_SETTING_BITS_1_CTL_USE_FIX_RSER_VAL
        CELL_OTHER_SETTINGS_CTL_RSLOW_BYPASS_ONSTARTUP
        CELL_OTHER_SETTINGS_CTL_RSLOW_USE_CAVG
        CELL_OTHER_SETTINGS_CTL_CUTOFF_INIT_PATCH
        CELL_OTHER_SETTINGS_CTL_FULL_INIT_PATCH
        PROFILE_CHECK_CTL_INTEGRITY_BIT
        CHK_STATUS_INT_RESISTANCE_MEASURED
        STATUS_INT_LOWER_ESR_HIT_LOG
        STATUS_INT_UPPER_ESR_HIT_LOG
        STATUS_LOW_TEMPERATURE
        BATTERY_MATCH
        FIRST_ITERATION_DONE
        CHK_FSM_HALTED
        BID_DETECT_ADDITIONAL_CURRENT
        BID_DETECT_ADDITIONAL_STATUS_BATTERY_ID_4P
        BID_DETECT_ADDITIONAL_STATUS_BID_SMART
        BID_DETECT_ADDITIONAL_STATUS_BID_UNKNOWN
        BID_DETECT_ADDITIONAL_STATUS_BID_SHORT
        BID_DETECT_ADDITIONAL_STATUS_BID_POSSIBLE_MISSING
        LATEST_RESTORE_BATTERY_INFO_STATUS_BATTERY_ID
        LATEST_RESTORE_BATTERY_INFO_SYSTEM_STATUS
        LATEST_RESTORE_BATTERY_INFO_READY
        LATEST_RESTORE_BATTERY_INFO_CHK_STATUS_BOOT_DONE
        LATEST_RESTORE_BATTERY_INFO_INTEGRITY_BIT
        SYS_CFG_1_CTL
        SYS_CFG_2_CTL
        SYS_CFG_3_CTL
        SYS_CFG_4_CTL
        SYS_CFG_5_CTL
        FGALG_SYSCBITS_1_CTL
        FGALG_SYSCBITS_2_CTL
        ALERT_CFG_CTL
        SYS_CFG_6_CTL
        BID_CONFIG_1_CTL
        BID_CONFIG_2_CTL
        USBID_CONFIG_CTL
        BCL_CONFIG_CTL
        SYS_CFG_7_CTL
        SYS_CFG_8_CTL
        SW_PATCH_CTL
        CURRENT_FILTER_TAU_CTL
        OCV_COMP_CFG1_CTL
        OCV_COMP_CFG2_CTL
        RSLOW_SETTING_BITS_1_CTL
        CELL_OTHER_SETTINGS_CTL
        PROFILE_CHECK_CTL
        BID_DETECT_ADDITIONAL
        LATEST_RESTORE_BATTERY_INFO
        LATEST_SYSTEM_SBITS
    End Enum

    ''' <summary>
    ''' OTP counterpart of SRAM_FIELD_NAMES, also numbered from 0 in declaration order and resolved
    ''' the same way by PM_PARSE_FG_SRAM_OTP; the blank lines only group members and do not affect
    ''' numbering. The PROFILEn_ members name whole per-profile registers: for an OTP_PROFILE1
    ''' request the parser strips PROFILE1_ from the row's RegisterName, so with a row named
    ''' PROFILE1_CURRENT_FILTER_TAU_CTL the member PROFILE1_CURRENT_FILTER_TAU_CTL equals prefix
    ''' plus register name and the raw byte is returned.
    ''' </summary>
    Public Enum OTP_FIELD_NAMES
        SYS_CFG_1_CTL_ENABLE_ESR_PULSE
        SYS_CFG_1_CTL_CYCLE_COUNTER_ENABLE
        SYS_CFG_1_CTL_LEARNING_ENABLE

        SYS_CFG_2_CTL_EN_VBATT_OFFSET_CORRECTION
        SYS_CFG_2_CTL_EN_VBATT_GAIN_CORRECTION
        SYS_CFG_2_CTL_EN_VTHERM_OFFSET_CORRECTION
        SYS_CFG_2_CTL_EN_VTHERM_GAIN_CORRECTION
        SYS_CFG_2_CTL_EN_BATTID_OFFSET_CORRECTION
        SYS_CFG_2_CTL_EN_BATTID_GAIN_CORRECTION
        SYS_CFG_2_CTL_EN_USBID_OFFSET_CORRECTION
        SYS_CFG_2_CTL_EN_USBID_GAIN_CORRECTION

        SYS_CFG_3_CTL_EN_IBATT_OFFSET_CORRECTION
        SYS_CFG_3_CTL_EN_IBATT_GAIN_CORRECTION
        SYS_CFG_3_CTL_IBATT_SOURCE_IS_SENSE_RES
        SYS_CFG_3_CTL_PATCH_ISENSE_FALSE_NEGATIVE_READING
        SYS_CFG_3_CTL_ONCONNECT_RSTRACK_ATTEMPT_NUMBER
        SYS_CFG_3_CTL_USE_FIXED_MULTIPLIER_FOR_SLOPE
        SYS_CFG_3_CTL_STRETCH_BID_CRG_ASSERTION

        SYS_CFG_4_CTL_DISABLE_THERM_READINGS
        SYS_CFG_4_CTL_THERM_SENSING_EVERY_CYCLE_ALWAYS
        SYS_CFG_4_CTL_THERM_SENSING_EVERY_CYCLE_CHARGE

        SYS_CFG_5_CTL_GATE_TERM_WITH_TAPER
        SYS_CFG_5_CTL_ENABLE_I_TERMINATION_QUAL
        SYS_CFG_5_CTL_ON_CONNECTION_DISABLE_FAST
        SYS_CFG_5_CTL_CV_FROM_COMPARISON

        FGALG_SYSCBITS_1_CTL_USE_FULL_COMPENSATION
        FGALG_SYSCBITS_1_CTL_AUTOMATIC_RECHARGE_MASKING
        FGALG_SYSCBITS_1_CTL_DISABLE_VOLTAGE_MODE
        FGALG_SYSCBITS_1_CTL_VOLTMODE_ON_DURING_CV
        FGALG_SYSCBITS_1_CTL_ENABLE_MONOTONIC_FILTER
        FGALG_SYSCBITS_1_CTL_ENABLE_SLOPE_LIMITER
        FGALG_SYSCBITS_1_CTL_SLOPE_DECIDE_SOURCE

        FGALG_SYSCBITS_2_CTL_ENABLE_TRACK_DROP
        FGALG_SYSCBITS_2_CTL_ENABLE_RSENSE_DROP
        FGALG_SYSCBITS_2_CTL_KI_RANGE_ENABLE_CHARGE
        FGALG_SYSCBITS_2_CTL_KI_RANGE_ENABLE_DISCHARGE
        FGALG_SYSCBITS_2_CTL_END_OF_SWYPE_OPTION
        FGALG_SYSCBITS_2_CTL_CUTOFF_DROOP

        ALERT_CFG_CTL_IRQ_USE_VOLTAGE_HYST
        ALERT_CFG_CTL_EMPTY_FROM_VOLTAGE
        ALERT_CFG_CTL_EMPTY_FROM_SOC
        ALERT_CFG_CTL_DBG_DELTA_SOC_EVERY_CYCLE
        ALERT_CFG_CTL_INTERRUPT_AFTER_CONNECTION
        ALERT_CFG_CTL_USE_HYST_CORRECTED
        ALERT_CFG_CTL_SUPPLEMENTAL_DELAY

        SYS_CFG_6_CTL_FIRST_CONV_BIT_NUMBER
        SYS_CFG_6_CTL_LONG_CONVERSION_BIT_NUMBER
        SYS_CFG_6_CTL_SYNC_CONVERSION_BIT_NUMBER
        SYS_CFG_6_CTL_THERM_CONVERSION_BIT_NUMBER

        BID_CONFIG_1_CTL_BID_ACTIVE_PROFILES
        BID_CONFIG_1_CTL_BID_SMART_ACTIVE
        BID_CONFIG_1_CTL_BID_IDENTIFICATION_ENABLE
        BID_CONFIG_1_CTL_R1_RANGE
        BID_CONFIG_1_CTL_R2_RANGE
        BID_CONFIG_1_CTL_R3_RANGE
        BID_CONFIG_1_CTL_R4_RANGE

        BID_CONFIG_2_CTL_USE_SAME_BATTERY_CHECK
        BID_CONFIG_2_CTL_SMART_DEFAULT_SELECT
        BID_CONFIG_2_CTL_BID_PROFILE_FALLBACK_SELECT
        BID_CONFIG_2_CTL_DIGITAL_BATTERY_MISSING
        BID_CONFIG_2_CTL_ALLOW_LOOPING_FOR_STABLE_VALUE

        USBID_CONFIG_CTL_DISABLE_USBID_DETECTION

        BCL_CONFIG_CTL_BCL_ENABLE
        BCL_CONFIG_CTL_BCL_FORCE_CHARGE_STATE
        BCL_CONFIG_CTL_BCL_CHARGE_FORCED_IS_HPM

        SYS_CFG_7_CTL_BID_CONV_DELAY
        SYS_CFG_7_CTL_BID_PREVENT_OUT_OF_RANGE

        SYS_CFG_8_CTL_ENABLE_I_CC

        SW_PATCH_CTL_SW_PATCH_OCV_CORRECTION
        SW_PATCH_CTL_SW_PATCH_OCV_MODE
        SW_PATCH_CTL_SW_PATCH_ESR_ENABLE
        SW_PATCH_CTL_SW_PATCH_ESR_CUTOFF
        SW_PATCH_CTL_SW_PATCH_RSLOW_ENABLE
        SW_PATCH_CTL_SW_PATCH_CUTOFF_VOLTAGE_ENABLE
        SW_PATCH_CTL_SW_PATCH_VFULL_VOLTAGE_ENABLE

        CURRENT_FILTER_TAU_CTL_R_SERIES_PRED_FULL_COMP_EN
        CURRENT_FILTER_TAU_CTL_OCV_MODE
        CURRENT_FILTER_TAU_CTL_OCV_CHARGE_COMPENSATION_HIGH_SOC
        CURRENT_FILTER_TAU_CTL_OCV_CHARGE_COMPENSATION_LOW_SOC

        OCV_COMP_CFG1_CTL_OCV_TCOMP_DISCH_HALF_SELECTOR
        OCV_COMP_CFG1_CTL_OCV_TCOMP_DISCH_ONLY_HALF
        OCV_COMP_CFG1_CTL_OCV_TCOMP_CH_HALF_SELECTOR
        OCV_COMP_CFG1_CTL_OCV_TCOMP_CH_ONLY_HALF
        OCV_COMP_CFG1_CTL_OCV_TCOMP_EN_DISCH
        OCV_COMP_CFG1_CTL_OCV_TCOMP_EN_CH
        OCV_COMP_CFG1_CTL_OCV_TCOMP_DISCH_ENABLE_C3
        OCV_COMP_CFG1_CTL_OCV_TCOMP_CH_ENABLE_C3

        OCV_COMP_CFG2_CTL_OCV_TCOMP_SOC_DISCH
        OCV_COMP_CFG2_CTL_OCV_TCOMP_SOC_DISCH_HALF_SELECTOR_EN
        OCV_COMP_CFG2_CTL_OCV_TCOMP_SOC_DISCH_HALF_SELECTOR_SIGN
        OCV_COMP_CFG2_CTL_OCV_TCOMP_DISCHARGE_MAPPING_MODE
        OCV_COMP_CFG2_CTL_OCV_TCOMP_SOC_CH
        OCV_COMP_CFG2_CTL_OCV_TCOMP_SOC_CH_HALF_SELECTOR_EN
        OCV_COMP_CFG2_CTL_OCV_TCOMP_SOC_CH_HALF_SELECTOR_SIGN
        OCV_COMP_CFG2_CTL_OCV_TCOMP_CHARGE_MAPPING_MODE

        RSLOW_SETTING_BITS_1_CTL_OCV_TCOMP_SOC_DISCH_CX_IS_C2
        RSLOW_SETTING_BITS_1_CTL_OCV_TCOMP_SOC_CH_CX_IS_C2
        RSLOW_SETTING_BITS_1_CTL_RSLOW_LOW_SOC_CH
        RSLOW_SETTING_BITS_1_CTL_RSLOW_LOW_SOC_CH_C2_EN
        RSLOW_SETTING_BITS_1_CTL_RSLOW_LOW_SOC_DISCH
        RSLOW_SETTING_BITS_1_CTL_RSLOW_LOW_SOC_DISCH_C2_EN
        RSLOW_SETTING_BITS_1_CTL_USE_FIX_RSLOW_VAL
        RSLOW_SETTING_BITS_1_CTL_USE_FIX_RSER_VAL

        CELL_OTHER_SETTINGS_CTL_RSLOW_BYPASS_ONSTARTUP
        CELL_OTHER_SETTINGS_CTL_RSLOW_USE_CAVG
        CELL_OTHER_SETTINGS_CTL_CUTOFF_INIT_PATCH
        CELL_OTHER_SETTINGS_CTL_FULL_INIT_PATCH

        PROFILE_CHECK_CTL_INTEGRITY_BIT

        SYS_CFG_1_CTL
        SYS_CFG_2_CTL
        SYS_CFG_3_CTL
        SYS_CFG_4_CTL
        SYS_CFG_5_CTL
        FGALG_SYSCBITS_1_CTL
        FGALG_SYSCBITS_2_CTL
        ALERT_CFG_CTL
        SYS_CFG_6_CTL
        BID_CONFIG_1_CTL
        BID_CONFIG_2_CTL
        USBID_CONFIG_CTL
        BCL_CONFIG_CTL

        SYS_CFG_7_CTL
        SYS_CFG_8_CTL
        SW_PATCH_CTL

        PROFILE1_CURRENT_FILTER_TAU_CTL
        PROFILE1_OCV_COMP_CFG1_CTL
        PROFILE1_OCV_COMP_CFG2_CTL
        PROFILE1_RSLOW_SETTING_BITS_1_CTL
        PROFILE1_CELL_OTHER_SETTINGS_CTL
        PROFILE1_PROFILE_CHECK_CTL

        PROFILE2_CURRENT_FILTER_TAU_CTL
        PROFILE2_OCV_COMP_CFG1_CTL
        PROFILE2_OCV_COMP_CFG2_CTL
        PROFILE2_RSLOW_SETTING_BITS_1_CTL
        PROFILE2_CELL_OTHER_SETTINGS_CTL
        PROFILE2_PROFILE_CHECK_CTL

        PROFILE3_CURRENT_FILTER_TAU_CTL
        PROFILE3_OCV_COMP_CFG1_CTL
        PROFILE3_OCV_COMP_CFG2_CTL
        PROFILE3_RSLOW_SETTING_BITS_1_CTL
        PROFILE3_CELL_OTHER_SETTINGS_CTL
        PROFILE3_PROFILE_CHECK_CTL

        PROFILE4_CURRENT_FILTER_TAU_CTL
        PROFILE4_OCV_COMP_CFG1_CTL
        PROFILE4_OCV_COMP_CFG2_CTL
        PROFILE4_RSLOW_SETTING_BITS_1_CTL
        PROFILE4_CELL_OTHER_SETTINGS_CTL
        PROFILE4_PROFILE_CHECK_CTL

    End Enum

    ''' <summary>
    ''' Selects the memory region for the readers: values 0 to 3 pick SRAM ranges and the SRAM
    ''' table, 4 to 10 pick OTP ranges and the OTP table. Each value fixes an inclusive start and
    ''' end address, which GetHumanReadableValues_Integer uses to check the array length
    ''' (SRAM_SYSTEM needs &amp;HBF - &amp;H0 + 1 = 192 entries) and PM_PARSE_FG_SRAM_OTP uses to
    ''' turn an absolute address into an index into the caller's array. The values are explicit, so
    ''' callers passing plain integers keep the same meaning if members are reordered.
    ''' </summary>
    Public Enum FG_SRAM_OTP_SELECT
        SRAM_ALL = 0
        SRAM_SYSTEM = 1
        SRAM_PROFILE = 2
        SRAM_SCRATCHPAD = 3

        OTP_ALL = 4
        OTP_SYSTEM = 5
        OTP_PROFILE1 = 6
        OTP_PROFILE2 = 7
        OTP_PROFILE3 = 8
        OTP_PROFILE4 = 9

        OTP_CONSTANTS = 10
    End Enum

#Region "SRAM"

    ''' <summary>
    ''' Result type of PM_FG_PARSE_BID_DETECT_ADDITIONAL_STATUS_BATTERY_ID_4P: decoded values 0 to 3
    ''' map to _BATTERY_1 through _BATTERY_4 in this order, and that method falls back to _BATTERY_1
    ''' for any other value.
    ''' </summary>
    Public Enum enumFG_BID_DETECT_ADDITIONAL_STATUS_BATTERY_ID_4P
        _BATTERY_1
        _BATTERY_2
        _BATTERY_3
        _BATTERY_4
    End Enum

    ''' <summary>
    ''' Result type of PM_FG_PARSE_BID_DETECT_ADDITIONAL_CURRENT, which returns the decoded integer
    ''' directly as this enum when it is 0 to 2, so member order defines which decoded value each
    ''' name stands for; anything else becomes _HIGH_CURRENT, value 0.
    ''' </summary>
    Public Enum enumFG_BID_DETECT_ADDITIONAL_CURRENT
        _HIGH_CURRENT
        _MEDIUM_CURRENT
        _SMALL_CURRENT
    End Enum

    ''' <summary>
    ''' Result type of PM_FG_PARSE_RESTORE_BATTERY_INFO_STATUS_BATTERY_ID, mapped from decoded
    ''' values 0 to 3 in member order, with _PROFILE_1 as the fallback for other values.
    ''' </summary>
    Public Enum enumFG_RESTORE_BATTERY_INFO_STATUS_BATTERY_ID
        _PROFILE_1
        _PROFILE_2
        _PROFILE_3
        _PROFILE_4
    End Enum

#End Region


#Region "OTP"


#End Region

    ''' <summary>
    ''' Encoding object obtained from clsFGEncoding.GetFGEncoding; GetStringValue decodes most
    ''' single-row registers through its GetValueGeneric, and GetHexFromValue uses it for the
    ''' reverse direction and for the width of the hex text it returns.
    ''' </summary>
    Private _FGEncoding As clsFGEncoding = clsFGEncoding.GetFGEncoding
    ''' <summary>
    ''' Search object used instead of _FGEncoding for the MHz_Freqs, Value_0to2 and kOhm_Values
    ''' encodings, both when decoding through FindValueOriginal and when encoding through
    ''' SearchHalfValues.
    ''' </summary>
    Private _objEncodingSearch As clsHalfEncodingSearch = clsHalfEncodingSearch.GetEncodingSearch
    Private _DataType As clsFGEncoding.DataType
    ''' <summary>
    ''' Rows carry Register as hex text, RegisterName, FieldName, SettingName, SettingIndex as
    ''' decimal text, StartingBit and NumOfBits; AddColumnsSRAM and AddColumnsOTP mirror Register
    ''' and SettingIndex into the integer RegisterNum and SettingIndexInt columns that every numeric
    ''' filter in this class depends on.
    ''' </summary>
    Private _dtSRAM As DataTable
    Private _dtOTP As DataTable
    ''' <summary>
    ''' Distinct RegisterName_FieldName keys collected by GetFieldNamesSRAM and GetFieldNamesOTP;
    ''' within this class only GenerateFieldNameEnums reads them.
    ''' </summary>
    Private _SRAM_FIELD_NAMES As List(Of String) = New List(Of String)
    Private _OTP_FIELD_NAMES As List(Of String) = New List(Of String)
    ''' <summary>
    ''' Paths of the XML files read by the Deserialize methods; they have to be set through
    ''' XMLPath_SRAM and XMLPath_OTP before those methods are called.
    ''' </summary>
    Private _strFullPath_SRAM As String
    Private _strFullPath_OTP As String

    'SRAM START
    Private Const _SRAM_START_ADDRESS As Integer = &H0
    'SRAM END
    Private Const _SRAM_END_ADDRESS As Integer = &H1FF
    'SRAM GLOBAL START(system+profile)
    Private Const _SRAM_SYSTEM_START_ADDRESS As Integer = &H0
    'SRAM GLOBAL END
    Private Const _SRAM_SYSTEM_END_ADDRESS As Integer = &HBF
    'SRAM PROFILE START
    Private Const _SRAM_PROFILE_START_ADDRESS As Integer = &HC0
    'SRAM PROFILE END
    Private Const _SRAM_PROFILE_END_ADDRESS As Integer = &H13F
    'SRAM SCRATCHPAD START
    Private Const _SRAM_SCRATCHPAD_START_ADDRESS As Integer = &H140
    'SRAM SCRATCHPAD END
    Private Const _SRAM_SCRATCHPAD_END_ADDRESS As Integer = &H1FF
    'OTP START
    Private Const _OTP_START_ADDRESS As Integer = &H0
    'OTP END
    Private Const _OTP_END_ADDRESS As Integer = &H2FF
    'OTP GLOBAL START(system+profile)
    Private Const _OTP_SYSTEM_START_ADDRESS As Integer = &H0
    'OTP GLOBAL END
    Private Const _OTP_SYSTEM_END_ADDRESS As Integer = &HBF
    'OTP PROFILE 1 START
    Private Const _OTP_PROFILE1_START_ADDRESS As Integer = &HC0
    'OTP PROFILE 1  END
    Private Const _OTP_PROFILE1_END_ADDRESS As Integer = &H13F
    'OTP PROFILE 2 START
    Private Const _OTP_PROFILE2_START_ADDRESS As Integer = &H140
    'OTP PROFILE 2  END
    Private Const _OTP_PROFILE2_END_ADDRESS As Integer = &H1BF
    'OTP PROFILE 3 START
    Private Const _OTP_PROFILE3_START_ADDRESS As Integer = &H1C0
    'OTP PROFILE 3  END
    Private Const _OTP_PROFILE3_END_ADDRESS As Integer = &H23F
    'OTP PROFILE 4 START
    Private Const _OTP_PROFILE4_START_ADDRESS As Integer = &H240
    'OTP PROFILE 4  END
    Private Const _OTP_PROFILE4_END_ADDRESS As Integer = &H2BF
    ''' <summary>
    ''' Address map for the range checks, with inclusive ends: SRAM is 512 bytes split into system
    ''' &amp;H0-&amp;HBF (192 bytes), profile &amp;HC0-&amp;H13F (128) and scratchpad
    ''' &amp;H140-&amp;H1FF (192); OTP is 768 bytes with system &amp;H0-&amp;HBF, four 128-byte
    ''' profiles from &amp;HC0 to &amp;H2BF and constants &amp;H2C0-&amp;H2FF (64 bytes). The
    ''' 128-byte profile spacing is why GetAddressFromEnumOffset adds 128, 256 and 384 for profiles
    ''' 2, 3 and 4.
    ''' </summary>
    Private Const _OTP_CONSTANTS_START_ADDRESS As Integer = &H2C0
    'OTP Constants - UNMIRRORED
    Private Const _OTP_CONSTANTS_END_ADDRESS As Integer = &H2FF

    ''' <summary>
    ''' Scale factors applied by PM_PARSE_FG_SRAM_OTP_AdjustReturnValueForSomeValues to numeric
    ''' results of listed registers and by some PM_FG_PARSE_* helpers; they are public fields, so
    ''' changing one changes every later decode. ONE_PERCENT_MULTIPLIER turns 9500 into 95 and
    ''' ONE_TENTH_PERCENT_MULTIPLIER turns 9500 into 9.5.
    ''' </summary>
    Public ONE_HUNDRED_X_MULTIPLIER As Integer = 100
    Public ONE_THOUSAND_X_MULTIPLIER As Integer = 1000
    Public ONE_PERCENT_MULTIPLIER As Double = 0.01
    Public ONE_TENTH_PERCENT_MULTIPLIER As Double = 0.001

    ''' <summary>
    ''' The arrays below list register enums whose numeric result gets one of the multipliers above.
    ''' For each region the adjust step checks its lists in a fixed order (hundred, one-hundredth,
    ''' one-thousandth, thousand for the system regions; hundred, one-hundredth, thousand for
    ''' profile and scratchpad) and applies only the first list that contains the register; an empty
    ''' list means no register of that region gets that factor.
    ''' </summary>
    Public arScratchpadEnumsNeedingHundredX() As enumFG_MEMIF_SCRATCHPAD_REG = {}
    ''' <summary>
    ''' Scratchpad capacity registers are multiplied by 1000 when decoded through the generic
    ''' SRAM_SCRATCHPAD path.
    ''' </summary>
    Public arScratchpadEnumsNeedingThousandX() As enumFG_MEMIF_SCRATCHPAD_REG = {enumFG_MEMIF_SCRATCHPAD_REG._ACTUAL_CAPACITY_MAH, _
                                                                                 enumFG_MEMIF_SCRATCHPAD_REG._RESTORE_CAPACITY, _
                                                                                 enumFG_MEMIF_SCRATCHPAD_REG._LATEST_CAPACITY}
    ''' <summary>
    ''' Scratchpad SOC registers are multiplied by 0.01 on that same path, so a decoded 5000 becomes
    ''' 50.
    ''' </summary>
    Public arScratchpadEnumsNeedingOneHundredthX() As enumFG_MEMIF_SCRATCHPAD_REG = {enumFG_MEMIF_SCRATCHPAD_REG._RESTORE_MSYS_SOC, _
                                                                                     enumFG_MEMIF_SCRATCHPAD_REG._RESTORE_SOC, _
                                                                                     enumFG_MEMIF_SCRATCHPAD_REG._RESTORE_CUTOFF_SOC, _
                                                                                     enumFG_MEMIF_SCRATCHPAD_REG._RESTORE_FULL_SOC, _
                                                                                     enumFG_MEMIF_SCRATCHPAD_REG._LATEST_SOC, _
                                                                                     enumFG_MEMIF_SCRATCHPAD_REG._LATEST_CUTOFF_SOC, _
                                                                                     enumFG_MEMIF_SCRATCHPAD_REG._LATEST_FULL_SOC}

    ''' <summary>
    ''' Lists keyed by enumFG_MEMIF_SYSTEM_REG are consulted only when the request type is
    ''' SRAM_SYSTEM; a SRAM_ALL request for the same register comes back unscaled, because the
    ''' adjust step has no SRAM_ALL case.
    ''' </summary>
    Public arSystemEnumsNeedingHundredX() As enumFG_MEMIF_SYSTEM_REG = {enumFG_MEMIF_SYSTEM_REG._JEITA_SOFT_COLD, _
                                                                        enumFG_MEMIF_SYSTEM_REG._JEITA_SOFT_HOT, _
                                                                        enumFG_MEMIF_SYSTEM_REG._JEITA_HARD_COLD, _
                                                                        enumFG_MEMIF_SYSTEM_REG._JEITA_HARD_HOT}
    Public arSystemEnumsNeedingThousandX() As enumFG_MEMIF_SYSTEM_REG = {}
    Public arSystemEnumsNeedingOneHundredthX() As enumFG_MEMIF_SYSTEM_REG = {enumFG_MEMIF_SYSTEM_REG._LEARNING_MINIMUM_HI_SOC, _
                                                                             enumFG_MEMIF_SYSTEM_REG._SOC_SWEEP_DEC_VALUE, _
                                                                             enumFG_MEMIF_SYSTEM_REG._SOC_SWEEP_DEC_VALUE_PREDICTION, _
                                                                             enumFG_MEMIF_SYSTEM_REG._IRQ_DELTASOC_THRESHOLD, _
                                                                             enumFG_MEMIF_SYSTEM_REG._IRQ_SOC_MAX, _
                                                                             enumFG_MEMIF_SYSTEM_REG._IRQ_SOC_MIN, _
                                                                             enumFG_MEMIF_SYSTEM_REG._OTG_SOC_MINIMUM, _
                                                                             enumFG_MEMIF_SYSTEM_REG._ARECH_LOWSOC_THRESHOLD, _
                                                                             enumFG_MEMIF_SYSTEM_REG._CYCLECOUNTER_LOWSOC, _
                                                                             enumFG_MEMIF_SYSTEM_REG._CYCLECOUNTER_HISOC, _
                                                                             enumFG_MEMIF_SYSTEM_REG._LEARNING_MIN_LOW_SOC}
    ''' <summary>
    ''' One-thousandth scaling is only checked for the two system regions; the profile and
    ''' scratchpad branches have no such list.
    ''' </summary>
    Public arSystemEnumsNeedingOneThousandthX() As enumFG_MEMIF_SYSTEM_REG = {enumFG_MEMIF_SYSTEM_REG._TRIM_VB_OFFSET, _
                                                                              enumFG_MEMIF_SYSTEM_REG._BCL_LM_THRESHOLD, _
                                                                              enumFG_MEMIF_SYSTEM_REG._BCL_MH_THRESHOLD}

    ''' <summary>
    ''' Lists keyed by enumFG_MEMIF_SYSTEM_OTP_REG are consulted only for OTP_SYSTEM requests, in
    ''' the same order as the SRAM system lists.
    ''' </summary>
    Public arSystemOTPEnumsNeedingHundredX() As enumFG_MEMIF_SYSTEM_OTP_REG = {}
    Public arSystemOTPEnumsNeedingThousandX() As enumFG_MEMIF_SYSTEM_OTP_REG = {}
    Public arSystemOTPEnumsNeedingOneHundredthX() As enumFG_MEMIF_SYSTEM_OTP_REG = {enumFG_MEMIF_SYSTEM_OTP_REG._LEARNING_MIN_LOW_SOC, _
                                                                                    enumFG_MEMIF_SYSTEM_OTP_REG._LEARNING_MINIMUM_HI_SOC, _
                                                                                    enumFG_MEMIF_SYSTEM_OTP_REG._SOC_SWEEP_DEC_VALUE, _
                                                                                    enumFG_MEMIF_SYSTEM_OTP_REG._SOC_SWEEP_DEC_VALUE_PREDICTION, _
                                                                                    enumFG_MEMIF_SYSTEM_OTP_REG._IRQ_DELTASOC_THRESHOLD, _
                                                                                    enumFG_MEMIF_SYSTEM_OTP_REG._IRQ_SOC_MAX, _
                                                                                    enumFG_MEMIF_SYSTEM_OTP_REG._IRQ_SOC_MIN, _
                                                                                    enumFG_MEMIF_SYSTEM_OTP_REG._OTG_SOC_MINIMUM, _
                                                                                    enumFG_MEMIF_SYSTEM_OTP_REG._ARECH_LOWSOC_THRESHOLD, _
                                                                                    enumFG_MEMIF_SYSTEM_OTP_REG._CYCLECOUNTER_LOWSOC, _
                                                                                    enumFG_MEMIF_SYSTEM_OTP_REG._CYCLECOUNTER_HISOC}
    Public arSystemOTPEnumsNeedingOneThousandthX() As enumFG_MEMIF_SYSTEM_OTP_REG = {enumFG_MEMIF_SYSTEM_OTP_REG._TRIM_VB_OFFSET, _
                                                                                     enumFG_MEMIF_SYSTEM_OTP_REG._BCL_LM_THRESHOLD, _
                                                                                     enumFG_MEMIF_SYSTEM_OTP_REG._BCL_MH_THRESHOLD}

    Public arBatteryOTPEnumsNeedingHundredX() As enumFG_MEMIF_BATTERY_OTP = {}
    Public arBatteryOTPEnumsNeedingThousandX() As enumFG_MEMIF_BATTERY_OTP = {}
    Public arBatteryOTPEnumsNeedingOneHundredthX() As enumFG_MEMIF_BATTERY_OTP = {}

    ''' <summary>
    ''' Profile lists are consulted for SRAM_PROFILE requests: _NOM_CAP_MAH is multiplied by 1000
    ''' and the listed OCV and SOC points by 0.01.
    ''' </summary>
    Public arBatteryREGEnumsNeedingHundredX() As enumFG_MEMIF_BATTERY_REG = {}
    Public arBatteryREGEnumsNeedingThousandX() As enumFG_MEMIF_BATTERY_REG = {enumFG_MEMIF_BATTERY_REG._NOM_CAP_MAH}
    Public arBatteryREGEnumsNeedingOneHundredthX() As enumFG_MEMIF_BATTERY_REG = {enumFG_MEMIF_BATTERY_REG._OCVJUNCTION_P1P2, _
                                                                                  enumFG_MEMIF_BATTERY_REG._OCVJUNCTION_P2P3, _
                                                                                  enumFG_MEMIF_BATTERY_REG._OCV_DISCH_TO_CH_SOC_POINT_HI, _
                                                                                  enumFG_MEMIF_BATTERY_REG._OCV_DISCH_TO_CH_SOC_POINT_LOW, _
                                                                                  enumFG_MEMIF_BATTERY_REG._RSLOW_LOW_SOC_COMP_TH, _
                                                                                  enumFG_MEMIF_BATTERY_REG._SOC_SYS_MINIMUM}

    ''' <summary>
    ''' Nothing is set up here; both tables stay Nothing until the Deserialize methods run or the
    ''' dtFG*Settings properties are assigned, and every lookup that filters a table needs one of
    ''' those first.
    ''' </summary>
    Public Sub New()


    End Sub

    ''' <summary>
    ''' The read-only properties below return the address constants unchanged; each START/END pair
    ''' is inclusive, so a region's entry count is END - START + 1, the figure the region readers
    ''' compare with the caller's array length.
    ''' </summary>
    Public ReadOnly Property SRAM_START_ADDRESS() As Integer
        Get
            Return _SRAM_START_ADDRESS
        End Get
    End Property

    Public ReadOnly Property SRAM_END_ADDRESS() As Integer
        Get
            Return _SRAM_END_ADDRESS
        End Get
    End Property

    Public ReadOnly Property SRAM_SYSTEM_START_ADDRESS() As Integer
        Get
            Return _SRAM_SYSTEM_START_ADDRESS
        End Get
    End Property

    Public ReadOnly Property SRAM_SYSTEM_END_ADDRESS() As Integer
        Get
            Return _SRAM_SYSTEM_END_ADDRESS
        End Get
    End Property

    Public ReadOnly Property SRAM_PROFILE_START_ADDRESS() As Integer
        Get
            Return _SRAM_PROFILE_START_ADDRESS
        End Get
    End Property

    Public ReadOnly Property SRAM_PROFILE_END_ADDRESS() As Integer
        Get
            Return _SRAM_PROFILE_END_ADDRESS
        End Get
    End Property

    Public ReadOnly Property SRAM_SCRATCHPAD_START_ADDRESS() As Integer
        Get
            Return _SRAM_SCRATCHPAD_START_ADDRESS
        End Get
    End Property

    Public ReadOnly Property SRAM_SCRATCHPAD_END_ADDRESS() As Integer
        Get
            Return _SRAM_SCRATCHPAD_END_ADDRESS
        End Get
    End Property

    Public ReadOnly Property OTP_START_ADDRESS() As Integer
        Get
            Return _OTP_START_ADDRESS
        End Get
    End Property

    Public ReadOnly Property OTP_END_ADDRESS() As Integer
        Get
            Return _OTP_END_ADDRESS
        End Get
    End Property

    Public ReadOnly Property OTP_SYSTEM_START_ADDRESS() As Integer
        Get
            Return _OTP_SYSTEM_START_ADDRESS
        End Get
    End Property

    Public ReadOnly Property OTP_SYSTEM_END_ADDRESS() As Integer
        Get
            Return _OTP_SYSTEM_END_ADDRESS
        End Get
    End Property

    Public ReadOnly Property OTP_PROFILE1_START_ADDRESS() As Integer
        Get
            Return _OTP_PROFILE1_START_ADDRESS
        End Get
    End Property
    Public ReadOnly Property OTP_PROFILE1_END_ADDRESS() As Integer
        Get
            Return _OTP_PROFILE1_END_ADDRESS
        End Get
    End Property

    Public ReadOnly Property OTP_PROFILE2_START_ADDRESS() As Integer
        Get
            Return _OTP_PROFILE2_START_ADDRESS
        End Get
    End Property
    Public ReadOnly Property OTP_PROFILE2_END_ADDRESS() As Integer
        Get
            Return _OTP_PROFILE2_END_ADDRESS
        End Get
    End Property

    Public ReadOnly Property OTP_PROFILE3_START_ADDRESS() As Integer
        Get
            Return _OTP_PROFILE3_START_ADDRESS
        End Get
    End Property
    Public ReadOnly Property OTP_PROFILE3_END_ADDRESS() As Integer
        Get
            Return _OTP_PROFILE3_END_ADDRESS
        End Get
    End Property

    Public ReadOnly Property OTP_PROFILE4_START_ADDRESS() As Integer
        Get
            Return _OTP_PROFILE4_START_ADDRESS
        End Get
    End Property
    Public ReadOnly Property OTP_PROFILE4_END_ADDRESS() As Integer
        Get
            Return _OTP_PROFILE4_END_ADDRESS
        End Get
    End Property

    Public ReadOnly Property OTP_CONSTANTS_START_ADDRESS() As Integer
        Get
            Return _OTP_CONSTANTS_START_ADDRESS
        End Get
    End Property

    Public ReadOnly Property OTP_CONSTANTS_END_ADDRESS() As Integer
        Get
            Return _OTP_CONSTANTS_END_ADDRESS
        End Get
    End Property

    ''' <summary>
    ''' Assigning a table here bypasses AddColumnsSRAM and GetFieldNamesSRAM, so a table set this
    ''' way must already contain the RegisterNum and SettingIndexInt columns for the numeric filters
    ''' to work.
    ''' </summary>
    Public Property dtFGSRAMSettings() As DataTable
        Get
            Return _dtSRAM
        End Get
        Set(ByVal value As DataTable)
            _dtSRAM = value
        End Set
    End Property

    ''' <summary>
    ''' Read by DeserializeDataFile_SRAM, so it has to be set before that call.
    ''' </summary>
    Public Property XMLPath_SRAM() As String
        Get
            Return _strFullPath_SRAM
        End Get
        Set(ByVal value As String)
            _strFullPath_SRAM = value
        End Set
    End Property

    ''' <summary>
    ''' A fresh DataTable replaces any earlier one before ReadXml, so repeated calls do not merge
    ''' files. A ReadXml failure is shown in a message box and skips both later steps; a bad
    ''' Register or SettingIndex value is caught inside AddColumnsSRAM instead, leaving the new
    ''' columns partly filled while GetFieldNamesSRAM still runs.
    ''' </summary>
    Public Sub DeserializeDataFile_SRAM()
        Try
            _dtSRAM = New DataTable()
            _dtSRAM.ReadXml(_strFullPath_SRAM)

            AddColumnsSRAM()

            GetFieldNamesSRAM()

        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Same role as dtFGSRAMSettings for the OTP table: an assigned table must already carry
    ''' RegisterNum and SettingIndexInt.
    ''' </summary>
    Public Property dtFGOTPSettings() As DataTable
        Get
            Return _dtOTP
        End Get
        Set(ByVal value As DataTable)
            _dtOTP = value
        End Set
    End Property

    Public Property XMLPath_OTP() As String
        Get
            Return _strFullPath_OTP
        End Get
        Set(ByVal value As String)
            _strFullPath_OTP = value
        End Set
    End Property

    ''' <summary>
    ''' Same load sequence as DeserializeDataFile_SRAM for the OTP file and table, with the same
    ''' error handling.
    ''' </summary>
    Public Sub DeserializeDataFile_OTP()
        Try
            _dtOTP = New DataTable()
            _dtOTP.ReadXml(_strFullPath_OTP)

            AddColumnsOTP()

            GetFieldNamesOTP()

        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Builds RegisterName_FieldName keys from every row whose SettingIndex text is not -1, then
    ''' removes duplicates, because an enumerated field has one row per setting and would otherwise
    ''' repeat once per setting. The list is not cleared first, so loading a second file appends to
    ''' the names from the first before de-duplicating.
    ''' </summary>
    Private Sub GetFieldNamesSRAM()
        Dim drRows() As DataRow
        drRows = _dtSRAM.Select("SettingIndex <> '-1'") 'skip the automatically generated rows representing the values between ranges
        For Each r As DataRow In drRows
            _SRAM_FIELD_NAMES.Add(r("RegisterName").ToString + "_" + r("FieldName").ToString)
        Next
        _SRAM_FIELD_NAMES = _SRAM_FIELD_NAMES.Distinct.ToList
    End Sub

    ''' <summary>
    ''' OTP twin of GetFieldNamesSRAM, with the same append-then-Distinct behaviour on repeated
    ''' loads.
    ''' </summary>
    Private Sub GetFieldNamesOTP()
        Dim drRows() As DataRow
        drRows = _dtOTP.Select("SettingIndex <> '-1'") 'skip the automatically generated rows representing the values between ranges
        For Each r As DataRow In drRows
            _OTP_FIELD_NAMES.Add(r("RegisterName").ToString + "_" + r("FieldName").ToString)
        Next
        _OTP_FIELD_NAMES = _OTP_FIELD_NAMES.Distinct.ToList
    End Sub

    ''' <summary>
    ''' Adds RegisterNum, parsed from the Register text in base 16, and SettingIndexInt, parsed from
    ''' SettingIndex in base 10, so filters can compare numbers: a Register of "C1" gives 193 and a
    ''' SettingIndex of "-1" gives -1. The first row that fails to parse stops the loop, and later
    ''' rows keep empty values in both columns.
    ''' </summary>
    Private Sub AddColumnsSRAM()
        Try
            _dtSRAM.Columns.Add("RegisterNum", Type.GetType("System.Int32"))
            _dtSRAM.Columns.Add("SettingIndexInt", Type.GetType("System.Int32"))

            For Each r As DataRow In _dtSRAM.Rows
                r.Item("RegisterNum") = Convert.ToInt32(r.Item("Register"), 16)
                r.Item("SettingIndexInt") = Convert.ToInt32(r.Item("SettingIndex"), 10)
            Next

        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' OTP twin of AddColumnsSRAM, with the same base-16 and base-10 parsing and the same
    ''' stop-at-first-failure behaviour.
    ''' </summary>
    Private Sub AddColumnsOTP()
        Try
            _dtOTP.Columns.Add("RegisterNum", Type.GetType("System.Int32"))
            _dtOTP.Columns.Add("SettingIndexInt", Type.GetType("System.Int32"))

            For Each r As DataRow In _dtOTP.Rows
                r.Item("RegisterNum") = Convert.ToInt32(r.Item("Register"), 16)
                r.Item("SettingIndexInt") = Convert.ToInt32(r.Item("SettingIndex"), 10)
            Next

        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Scans every clsFGEncoding.DataType member and returns the first whose name equals the given
    ''' text with ordinary string equality, so case must match; text that matches no member yields
    ''' NONE.
    ''' </summary>
    Private Function GetDataTypeFromName(strEnType As String) As clsFGEncoding.DataType
        Dim enData As clsFGEncoding.DataType = clsFGEncoding.DataType.NONE

        For Each dtValue As clsFGEncoding.DataType In System.Enum.GetValues(GetType(clsFGEncoding.DataType))
            If dtValue.ToString = strEnType Then
                enData = dtValue
                Exit For
            End If
        Next
        Return enData
    End Function

    ''' <summary>
    ''' Decodes a value from the rows describing one register or field. No rows give an empty
    ''' string. A single row is treated as a numeric encoding whose SettingName holds a DataType
    ''' name, which selects either the half-value search or GetValueGeneric; from GetValueGeneric's
    ''' array, element 0 is returned when blnReturnUnit is True and element 1 otherwise. Several
    ''' rows are treated as an enumerated bit field: the bits described by the first row are
    ''' extracted with GetIndex and the SettingName of the row whose SettingIndexInt matches is
    ''' returned.
    ''' </summary>
    Private Function GetStringValue(rows() As DataRow, lngHex As Int64, Optional blnReturnUnit As Boolean = True) As String
        Dim strReturn As String = ""
        Try
            Select Case rows.Count
                Case 0
                Case 1
                    Dim strSettingName As String = rows(0).Item("SettingName")
                    Dim encodingSelect As clsFGEncoding.DataType = GetDataTypeFromName(strSettingName)
                    Select Case encodingSelect
                        ' These three encodings go through clsHalfEncodingSearch rather than
                        ' GetValueGeneric, and blnReturnUnit has no effect on them.
                        Case clsFGEncoding.DataType.MHz_Freqs, clsFGEncoding.DataType.Value_0to2, clsFGEncoding.DataType.kOhm_Values
                            strReturn = _objEncodingSearch.FindValueOriginal(lngHex)
                        Case Else
                            Dim arrstrResult() As String = _FGEncoding.GetValueGeneric(encodingSelect, lngHex)

                            If blnReturnUnit = True Then
                                strReturn = arrstrResult(0)
                            Else
                                strReturn = arrstrResult(1)
                            End If 'return the unit or not
                    End Select
                Case Else
                    ' Only the first row's StartingBit and NumOfBits are used, so every row passed
                    ' in must describe the same bit span.
                    Dim intStartingBit As Integer = rows(0).Item("StartingBit")
                    Dim intNumOfBits As Integer = rows(0).Item("NumOfBits")
                    Dim intIndex As Integer = GetIndex(lngHex, intStartingBit, intNumOfBits)
                    ' The loop does not stop at a match, so if two rows share an index the later
                    ' one wins, and with no match the result stays empty. Example: lngHex &HAC
                    ' with StartingBit 5 and 3 bits gives index 5, which picks the row whose
                    ' SettingIndexInt is 5.
                    For Each r As DataRow In rows
                        If r.Item("SettingIndexInt") = intIndex Then
                            strReturn = r.Item("SettingName")
                        End If
                    Next
            End Select
        Catch ex As Exception
            MsgBox(ex.Message)
        Finally
        End Try

        Return strReturn
    End Function

    ''' <summary>
    ''' Field-name overload: no rows return an empty string at once, and a single row is decoded
    ''' exactly as in the other overload, including the choice between the half-value search and
    ''' GetValueGeneric.
    ''' </summary>
    Private Function GetStringValue(rows() As DataRow, lngHex As Int64, strFieldName As String, Optional blnReturnUnit As Boolean = True) As String
        Dim strReturn As String = ""
        Try
            Select Case rows.Count
                Case 0
                    Return ""
                Case 1
                    Dim strSettingName As String = rows(0).Item("SettingName")
                    Dim encodingSelect As clsFGEncoding.DataType = GetDataTypeFromName(strSettingName)
                    Select Case encodingSelect
                        Case clsFGEncoding.DataType.MHz_Freqs, clsFGEncoding.DataType.Value_0to2, clsFGEncoding.DataType.kOhm_Values
                            strReturn = _objEncodingSearch.FindValueOriginal(lngHex)
                        Case Else
                            Dim arrstrResult() As String = _FGEncoding.GetValueGeneric(encodingSelect, lngHex)

                            If blnReturnUnit = True Then
                                strReturn = arrstrResult(0)
                            Else
                                strReturn = arrstrResult(1)
                            End If 'return the unit or not
                    End Select
                Case Else
                    For Each r As DataRow In rows
                        If r.Item("SettingName").ToString.ToUpper = strFieldName.ToUpper Then
                            MsgBox(r.Item("SettingName"))
                        End If
                    Next
            End Select
        Catch ex As Exception
            MsgBox(ex.Message)
        Finally
        End Try

        Return strReturn
    End Function

    ''' <summary>
    ''' Decodes lngHexValue against all rows whose Register text equals strRegister; intSRAM_OTP 0
    ''' selects the SRAM table and any other value the OTP table. The comparison is on the stored
    ''' text, not on its numeric value, so a register written differently from the XML file (for
    ''' example with extra leading zeros) finds no rows and yields an empty string.
    ''' </summary>
    Public Function GetValueFromRegisterHexString(strRegister As String, lngHexValue As Int64, intSRAM_OTP As Integer, Optional blnReturnUnit As Boolean = True) As String
        Dim drRows() As DataRow
        If intSRAM_OTP = 0 Then
            drRows = _dtSRAM.Select("Register='" & strRegister.ToString & "'")
        Else
            drRows = _dtOTP.Select("Register='" & strRegister.ToString & "'")
        End If

        Return GetStringValue(drRows, lngHexValue, blnReturnUnit)
    End Function

    ''' <summary>
    ''' Numeric counterpart that filters on RegisterNum, and the route PM_PARSE_FG_SRAM_OTP and the
    ''' region readers use for plain registers; it matches however Register was written in the file.
    ''' If several rows share the address, GetStringValue takes its multi-row path with the first
    ''' row's bit span.
    ''' </summary>
    Public Function GetValueFromRegisterNum(intRegister As Integer, lngHexValue As Int64, intSRAM_OTP As Integer, Optional blnReturnUnit As Boolean = True) As String
        Dim drRows() As DataRow
        If intSRAM_OTP = 0 Then
            drRows = _dtSRAM.Select("RegisterNum=" & intRegister)
        Else
            drRows = _dtOTP.Select("RegisterNum=" & intRegister)
        End If

        Return GetStringValue(drRows, lngHexValue, blnReturnUnit)
    End Function

    ''' <summary>
    ''' Filters on FieldName alone across all registers, upper-casing the argument; a field name
    ''' used by more than one register returns rows from all of them, which GetStringValue then
    ''' treats as a single enumerated field.
    ''' </summary>
    Public Function GetValueFromFieldName(strFieldName As String, lngHexValue As Int64, intSRAM_OTP As Integer, Optional blnReturnUnit As Boolean = True) As String
        Dim drRows() As DataRow
        If intSRAM_OTP = 0 Then
            drRows = _dtSRAM.Select("FieldName='" & strFieldName.ToString.ToUpper & "'")
        Else
            drRows = _dtOTP.Select("FieldName='" & strFieldName.ToString.ToUpper & "'")
        End If

        Return GetStringValue(drRows, lngHexValue, blnReturnUnit)
    End Function

    ''' <summary>
    ''' Narrows the lookup to one field of one register before decoding, so fields sharing a name in
    ''' other registers are excluded.
    ''' </summary>
    Public Function GetValueFromRegNumFieldName(intRegister As Integer, strFieldName As String, lngHexValue As Int64, intSRAM_OTP As Integer, Optional blnReturnUnit As Boolean = True) As String
        Dim drRows() As DataRow
        If intSRAM_OTP = 0 Then
            drRows = _dtSRAM.Select("RegisterNum=" & intRegister & "AND FieldName='" & strFieldName.ToString.ToUpper & "'")
        Else
            drRows = _dtOTP.Select("RegisterNum=" & intRegister & "AND FieldName='" & strFieldName.ToString.ToUpper & "'")
        End If

        Return GetStringValue(drRows, lngHexValue, blnReturnUnit)
    End Function

    ''' <summary>
    ''' Encodes a number into the hex code of the named encoding. The three half-value encodings
    ''' take the index from SearchHalfValues; the others call GetIndexValue on the object from
    ''' ReturnDataTypeObject through late binding, and NONE gives -1. The hex text is upper-case and
    ''' left-padded with zeros to twice the value the encoding object's default member returns for
    ''' the type, so a value of 2 turns index &amp;H1F into "001F"; PadLeft never shortens longer
    ''' text, and an exception leaves the result empty.
    ''' </summary>
    Public Function GetHexFromValue(strEncodingType As String, dblTextValue As Double) As String
        Dim sResult As String = ""
        Dim enEncodingSelect As clsFGEncoding.DataType = GetDataTypeFromName(strEncodingType)
        Dim lngIndex As Int64
        Try
            Select Case enEncodingSelect
                Case clsFGEncoding.DataType.MHz_Freqs, clsFGEncoding.DataType.Value_0to2, clsFGEncoding.DataType.kOhm_Values
                    Dim retValue As clsHalfEncodingSearch.SearchValue = _objEncodingSearch.SearchHalfValues(dblTextValue, enEncodingSelect)
                    lngIndex = retValue.Index
                Case Else
                    Dim objDataType As Object = _FGEncoding.ReturnDataTypeObject(enEncodingSelect)
                    If enEncodingSelect <> clsFGEncoding.DataType.NONE Then
                        lngIndex = objDataType.GetIndexValue(dblTextValue)
                    Else
                        lngIndex = -1
                    End If
            End Select
            sResult = Hex(lngIndex).ToUpper.PadLeft(_FGEncoding(enEncodingSelect) * 2, "0")

        Catch ex As Exception
            MsgBox(ex.Message)
        Finally
        End Try

        Return sResult
    End Function

    ''' <summary>
    ''' Lists every row whose RegisterNum lies in the inclusive range, enumerated settings included,
    ''' as "Register, SettingName" text without decoding any data. When no rows match, the array is
    ''' declared with upper bound -1 and is therefore empty.
    ''' </summary>
    Public Function GetHumanReadableValuesTest(intStartNumHex As Integer, _
                                               intStopNumHex As Integer, intSRAM_OTP As Integer) As String()
        Dim drFiltered() As DataRow
        Dim stringQuery As String = "RegisterNum>=" & intStartNumHex & " AND RegisterNum <=" & intStopNumHex
        If intSRAM_OTP = 0 Then
            drFiltered = _dtSRAM.Select(stringQuery)
        Else
            drFiltered = _dtOTP.Select(stringQuery)
        End If
        Dim arrReturn(drFiltered.Count - 1) As String
        Try
            For i As Integer = 0 To drFiltered.Count - 1
                arrReturn(i) = drFiltered(i).Item("Register") & ", " & _
                    drFiltered(i).Item("SettingName")

            Next
        Catch ex As Exception
            MsgBox(ex.Message)
        Finally
        End Try

        Return arrReturn
    End Function

    ''' <summary>
    ''' Decodes a whole SRAM region from an array of hex byte strings, one per address starting at
    ''' the region's first address. The output starts with a header line, then one line per plain
    ''' register and one per enumerated field. A length that does not equal the region size shows a
    ''' message box and returns the single-element array {""}.
    ''' </summary>
    Public Function GetHumanReadableValuesSRAM(strDataArray() As String, enumType As FG_SRAM_OTP_SELECT) As String()
        Dim listStrings As ArrayList = New ArrayList
        Dim strReturn() As String = {""}
        Try
            Dim intNumStart As Integer = 0
            Dim intNumStop As Integer = 0
            Select Case enumType
                Case FG_SRAM_OTP_SELECT.SRAM_ALL
                    intNumStart = _SRAM_START_ADDRESS
                    intNumStop = _SRAM_END_ADDRESS
                Case FG_SRAM_OTP_SELECT.SRAM_SYSTEM
                    intNumStart = _SRAM_SYSTEM_START_ADDRESS
                    intNumStop = _SRAM_SYSTEM_END_ADDRESS
                Case FG_SRAM_OTP_SELECT.SRAM_PROFILE
                    intNumStart = _SRAM_PROFILE_START_ADDRESS
                    intNumStop = _SRAM_PROFILE_END_ADDRESS
                Case FG_SRAM_OTP_SELECT.SRAM_SCRATCHPAD
                    intNumStart = _SRAM_SCRATCHPAD_START_ADDRESS
                    intNumStop = _SRAM_SCRATCHPAD_END_ADDRESS
                Case Else
            End Select

            ' Sizes are inclusive, so SRAM_ALL needs &H1FF - &H0 + 1 = 512 entries and
            ' SRAM_PROFILE needs 128.
            If intNumStop - intNumStart + 1 <> strDataArray.Length Then
                MsgBox("Array size not valid for " & enumType.ToString)
            Else

                Dim strFilter As String = "RegisterNum>=" & intNumStart & " AND RegisterNum <=" & intNumStop
                Dim drResults() As DataRow = _dtSRAM.Select(strFilter)
                Dim strOldFieldName As String = ""

                'only read the first row for each field name - test only
                listStrings.Add("Register, SettingName, HexValue, DataValue")
                ' The strOldFieldName check expects the rows of one enumerated field to arrive
                ' next to each other: only the first row of such a run produces a line, and any
                ' plain register row resets the tracking.
                For i As Integer = 0 To drResults.Count - 1

                    Dim strRegisterHex As String = drResults(i).Item("Register")
                    Dim strFieldName As String = drResults(i).Item("FieldName")
                    Dim strSettingName As String = drResults(i).Item("SettingName")
                    Dim strSettingIndex As String = drResults(i).Item("SettingIndex")

                    Dim intRegisterNum As Integer = drResults(i).Item("RegisterNum")
                    Dim intStartingBit As Integer = Val(drResults(i).Item("StartingBit"))
                    Dim intNumOfBits As Integer = Val(drResults(i).Item("NumOfBits"))
                    ' intRegisterVal is the same address as RegisterNum, parsed again from the hex
                    ' text; subtracting intNumStart gives the array index, so address &HC4 in
                    ' SRAM_PROFILE reads strDataArray(4).
                    Dim intRegisterVal As Integer = Convert.ToInt32(strRegisterHex, 16)

                    'ignore rows outside of the range in the array
                    If intRegisterVal >= intNumStart And intRegisterVal <= intNumStop Then
                        'if SettingsIndex = -1 it is a normal value:
                        If strSettingIndex = "-1" Then
                            strOldFieldName = ""
                            'if setting index = -1 then it is a normal register, convert from hex to dec, then look up the value
                            Dim lngHex As Int64
                            Dim strHexNumber As String = ""
                            ' NumOfBits 16 means two bytes; the loop walks from the highest
                            ' address down, so "34" at offset 0 and "12" at offset 1 join to
                            ' "1234", meaning the lowest address holds the least significant byte.
                            Dim intNumBytes As Integer = intNumOfBits \ 8
                            Dim strDisplayName As String
                            For j As Integer = (intNumBytes - 1) To 0 Step -1
                                ' PadLeft keeps every byte two digits wide so neighbours do not
                                ' merge: "01" followed by "5" gives "0105" (261), not "15" (21).
                                strHexNumber = strHexNumber & strDataArray(intRegisterVal - intNumStart + j).ToString.Trim.PadLeft(2, "0")
                            Next

                            lngHex = Convert.ToInt32(strHexNumber.Trim, 16)
                            ' Plain registers are decoded from the SRAM table with the unit
                            ' included, since the optional flag keeps its default True.
                            strDisplayName = GetValueFromRegisterNum(intRegisterVal, lngHex, 0)


                            listStrings.Add(strRegisterHex & ", " & strSettingName & ", " & Hex(lngHex) & ", " & strDisplayName)
                        Else
                            'intRegisterNum=193 AND FieldName='BATTERY_TYPE' AND SettingIndexInt=1
                            If strOldFieldName <> strFieldName Then
                                strOldFieldName = strFieldName
                                'convert hex to dec
                                Dim lngHex As Int64
                                ' Enumerated fields are read from the single byte at the
                                ' register's own address, whatever NumOfBits says about bytes.
                                lngHex = Convert.ToInt32(strDataArray(intRegisterVal - intNumStart).ToString.Trim, 16)
                                Dim intIndex As Integer = GetIndex(lngHex, intStartingBit, intNumOfBits)
                                ' Selects the one row of this field whose SettingIndexInt equals
                                ' the extracted bits; zero or several matches put "Error" in the
                                ' value column instead of a setting name.
                                Dim strFilter2 As String = "RegisterNum=" & intRegisterNum & " AND FieldName='" & _
                                    strFieldName & "' AND SettingIndexInt=" & intIndex
                                Dim dr2() As DataRow = _dtSRAM.Select(strFilter2)

                                If dr2.Count = 1 Then
                                    listStrings.Add(strRegisterHex & ", " & strFieldName & ", " & Hex(lngHex) & ", " & dr2(0).Item("SettingName"))
                                Else
                                    listStrings.Add(strRegisterHex & ", " & strFieldName & ", " & Hex(lngHex) & ", Error")
                                End If
                            End If
                        End If

                    End If
                Next
                ' The result array is sized to exactly the collected lines, header included,
                ' before CopyTo fills it.
                ReDim strReturn(listStrings.Count - 1)
                listStrings.CopyTo(strReturn)
            End If
        Catch ex As Exception
            MsgBox(ex.Message)
        Finally
        End Try

        Return strReturn
    End Function

    ''' <summary>
    ''' converts register data read from the device into readable rows
    ''' </summary>
    Public Function GetHumanReadableValues_Integer(intRegisters() As Integer, ByVal enumType As FG_SRAM_OTP_SELECT) As String()
        ' Integer version of GetHumanReadableValuesSRAM that also covers every OTP region:
        ' enumType chooses both the address range and, through intSRAM_OTP, which table is
        ' filtered, and each array element is one byte value for one address in order.
        Dim listStrings As ArrayList = New ArrayList
        Dim strReturn() As String = {""}
        Dim intSRAM_OTP As Integer
        Try
            Dim intNumStart As Integer = 0
            Dim intNumStop As Integer = 0
            ' OTP regions are read in plain address order here; unlike PM_PARSE_FG_SRAM_OTP, no
            ' de-interleaving through ConvertArrayToLinear takes place.
            Select Case enumType
                Case FG_SRAM_OTP_SELECT.SRAM_ALL
                    intNumStart = _SRAM_START_ADDRESS
                    intNumStop = _SRAM_END_ADDRESS
                    intSRAM_OTP = 0
                Case FG_SRAM_OTP_SELECT.SRAM_SYSTEM
                    intNumStart = _SRAM_SYSTEM_START_ADDRESS
                    intNumStop = _SRAM_SYSTEM_END_ADDRESS
                    intSRAM_OTP = 0
                Case FG_SRAM_OTP_SELECT.SRAM_PROFILE
                    intNumStart = _SRAM_PROFILE_START_ADDRESS
                    intNumStop = _SRAM_PROFILE_END_ADDRESS
                    intSRAM_OTP = 0
                Case FG_SRAM_OTP_SELECT.SRAM_SCRATCHPAD
                    intNumStart = _SRAM_SCRATCHPAD_START_ADDRESS
                    intNumStop = _SRAM_SCRATCHPAD_END_ADDRESS
                    intSRAM_OTP = 0

                Case FG_SRAM_OTP_SELECT.OTP_ALL
                    intNumStart = _OTP_START_ADDRESS
                    intNumStop = _OTP_END_ADDRESS
                    intSRAM_OTP = 1
                Case FG_SRAM_OTP_SELECT.OTP_SYSTEM
                    intNumStart = _OTP_SYSTEM_START_ADDRESS
                    intNumStop = _OTP_SYSTEM_END_ADDRESS
                    intSRAM_OTP = 1
                Case FG_SRAM_OTP_SELECT.OTP_PROFILE1
                    intNumStart = _OTP_PROFILE1_START_ADDRESS
                    intNumStop = _OTP_PROFILE1_END_ADDRESS
                    intSRAM_OTP = 1
                Case FG_SRAM_OTP_SELECT.OTP_PROFILE2
                    intNumStart = _OTP_PROFILE2_START_ADDRESS
                    intNumStop = _OTP_PROFILE2_END_ADDRESS
                    intSRAM_OTP = 1
                Case FG_SRAM_OTP_SELECT.OTP_PROFILE3
                    intNumStart = _OTP_PROFILE3_START_ADDRESS
                    intNumStop = _OTP_PROFILE3_END_ADDRESS
                    intSRAM_OTP = 1
                Case FG_SRAM_OTP_SELECT.OTP_PROFILE4
                    intNumStart = _OTP_PROFILE4_START_ADDRESS
                    intNumStop = _OTP_PROFILE4_END_ADDRESS
                    intSRAM_OTP = 1
                Case FG_SRAM_OTP_SELECT.OTP_CONSTANTS
                    intNumStart = _OTP_CONSTANTS_START_ADDRESS
                    intNumStop = _OTP_CONSTANTS_END_ADDRESS
                    intSRAM_OTP = 1
                Case Else
            End Select

            ' The length has to equal the inclusive region size, for example 128 for OTP_PROFILE1,
            ' 64 for OTP_CONSTANTS and 768 for OTP_ALL.
            If intNumStop - intNumStart + 1 <> intRegisters.Length Then
                MsgBox("Array size not valid for " & enumType.ToString)
            Else

                Dim strFilter As String = "RegisterNum>=" & intNumStart & " AND RegisterNum <=" & intNumStop
                Dim drResults() As DataRow
                If intSRAM_OTP = 0 Then
                    drResults = _dtSRAM.Select(strFilter)
                Else
                    drResults = _dtOTP.Select(strFilter)
                End If

                Dim strOldFieldName As String = ""

                'only read the first row for each field name - test only
                listStrings.Add("Register, SettingName, HexValue, DataValue")
                ' Same single-pass walk as the string version: plain rows each produce a line, and
                ' an enumerated field produces a line only for the first of its consecutive rows.
                For i As Integer = 0 To drResults.Count - 1

                    Dim strRegisterHex As String = drResults(i).Item("Register")
                    Dim strFieldName As String = drResults(i).Item("FieldName")
                    Dim strSettingName As String = drResults(i).Item("SettingName")
                    Dim strSettingIndex As String = drResults(i).Item("SettingIndex")

                    Dim intRegisterNum As Integer = drResults(i).Item("RegisterNum")
                    Dim intStartingBit As Integer = Val(drResults(i).Item("StartingBit"))
                    Dim intNumOfBits As Integer = Val(drResults(i).Item("NumOfBits"))
                    Dim intRegisterVal As Integer = Convert.ToInt32(strRegisterHex, 16)

                    'ignore rows outside of the range in the array
                    If intRegisterVal >= intNumStart And intRegisterVal <= intNumStop Then
                        'if SettingsIndex = -1 it is a normal value:
                        If strSettingIndex = "-1" Then
                            strOldFieldName = ""
                            'if setting index = -1 then it is a normal register, convert from hex to dec, then look up the value
                            Dim lngHex As Int64
                            Dim strHexNumber As String = ""
                            ' NumOfBits \ 8 gives the byte count, read from the highest offset
                            ' down so the lowest address supplies the least significant byte.
                            Dim intNumBytes As Integer = intNumOfBits \ 8
                            Dim strDisplayName As String
                            For j As Integer = (intNumBytes - 1) To 0 Step -1
                                ' Each element must be a byte value from 0 to 255 so that Hex plus
                                ' PadLeft yields exactly two digits per byte and the assembled
                                ' number lines up.
                                strHexNumber = strHexNumber & Hex(intRegisters(intRegisterVal - intNumStart + j)).ToString.Trim.PadLeft(2, "0")
                            Next

                            lngHex = Convert.ToInt32(strHexNumber.Trim, 16)
                            ' Plain registers are decoded against the table picked by intSRAM_OTP,
                            ' with units requested.
                            strDisplayName = GetValueFromRegisterNum(intRegisterVal, lngHex, intSRAM_OTP, True)


                            listStrings.Add(strRegisterHex & ", " & strSettingName & ", " & Hex(lngHex) & ", " & strDisplayName)
                        Else
                            'intRegisterNum=193 AND FieldName='BATTERY_TYPE' AND SettingIndexInt=1
                            If strOldFieldName <> strFieldName Then
                                strOldFieldName = strFieldName
                                Dim lngHex As Int64
                                ' The array already holds integers, so the byte is used directly
                                ' without hex parsing.
                                Dim intData As Integer = intRegisters(intRegisterVal - intNumStart)
                                lngHex = intData
                                Dim intIndex As Integer = GetIndex(lngHex, intStartingBit, intNumOfBits)
                                Dim strFilter2 As String = "RegisterNum=" & intRegisterNum & " AND FieldName='" & _
                                    strFieldName & "' AND SettingIndexInt=" & intIndex
                                Dim dr2() As DataRow
                                If intSRAM_OTP = 0 Then
                                    dr2 = _dtSRAM.Select(strFilter2)
                                Else
                                    dr2 = _dtOTP.Select(strFilter2)
                                End If

                                If dr2.Count = 1 Then
                                    listStrings.Add(strRegisterHex & ", " & strFieldName & ", " & Hex(lngHex) & ", " & dr2(0).Item("SettingName"))
                                Else
                                    listStrings.Add(strRegisterHex & ", " & strFieldName & ", " & Hex(lngHex) & ", Error")
                                End If
                            End If
                        End If

                    End If
                Next
                ReDim strReturn(listStrings.Count - 1)
                listStrings.CopyTo(strReturn)
            End If
        Catch ex As Exception
            MsgBox(ex.Message)
        Finally
        End Try

        Return strReturn
    End Function

    ''' <summary>
    ''' Extracts a bit field whose highest bit is intStartingBit and which runs downward for
    ''' intNumOfBits bits inside one byte. Invalid shapes return negative codes rather than
    ''' throwing: fewer than 1 bit gives -1, more than 8 gives -2, a starting bit below 0 gives -3
    ''' and above 7 gives -4.
    ''' </summary>
    Public Function GetIndex(intRegister As Integer, intStartingBit As Integer, intNumOfBits As Integer) As Integer

        Dim intReturn As Integer

        If intNumOfBits < 1 Then
            Return -1
        End If

        If intNumOfBits > 8 Then
            Return -2
        End If

        If intStartingBit < 0 Then
            Return -3
        End If

        If intStartingBit > 7 Then
            Return -4
        End If

        ' A field needs intNumOfBits bits at or below its starting bit, so StartingBit 2 with 4
        ' bits, which would reach bit -1, returns -5.
        If intStartingBit - intNumOfBits < -1 Then
            Return -5
        End If

        If intStartingBit < intNumOfBits - 1 Then
            Return -6
        End If

        ' The mask is 2^n - 1 shifted left to the lowest bit, StartingBit - (n - 1), and dividing
        ' by 2^lowest shifts the result back down; bits above the byte are masked away. Example:
        ' &HAC with StartingBit 5 and 3 bits has lowest bit 3, mask 7 * 8 = &H38, &HAC And &H38 =
        ' &H28 = 40, and 40 / 8 = 5, an exact division so the Double converts back to Integer
        ' without loss.
        intReturn = (intRegister And CLng((2 ^ intNumOfBits - 1) * 2 ^ (intStartingBit - (intNumOfBits - 1)))) / 2 ^ (intStartingBit - (intNumOfBits - 1))

        Return intReturn
    End Function


    ''' <summary>
    ''' Turns a position in a register enum into an address by name: the member name at
    ''' intEnumOffset in the register enum is parsed in the matching *_ADDR enum, so both enums must
    ''' declare the same names. SRAM_ALL and OTP_ALL use the system enums, and unknown types return
    ''' 0. An offset with no member makes GetName return Nothing and Enum.Parse throw, which
    ''' PM_PARSE_FG_SRAM_OTP turns into "Error".
    ''' </summary>
    Private Function GetAddressFromEnumOffset(intEnumOffset As Integer, intType As FG_SRAM_OTP_SELECT) As Integer
        Select Case intType
            Case FG_SRAM_OTP_SELECT.SRAM_ALL
                Return System.Enum.Parse(GetType(enumFG_MEMIF_SYSTEM_REG_ADDR), System.Enum.GetName(GetType(enumFG_MEMIF_SYSTEM_REG), intEnumOffset))
            Case FG_SRAM_OTP_SELECT.SRAM_SYSTEM
                Return System.Enum.Parse(GetType(enumFG_MEMIF_SYSTEM_REG_ADDR), System.Enum.GetName(GetType(enumFG_MEMIF_SYSTEM_REG), intEnumOffset))
            Case FG_SRAM_OTP_SELECT.SRAM_PROFILE
                Return System.Enum.Parse(GetType(enumFG_MEMIF_BATTERY_REG_ADDR), System.Enum.GetName(GetType(enumFG_MEMIF_BATTERY_REG), intEnumOffset))
            Case FG_SRAM_OTP_SELECT.SRAM_SCRATCHPAD
                Return System.Enum.Parse(GetType(enumFG_MEMIF_SCRATCHPAD_REG_ADDR), System.Enum.GetName(GetType(enumFG_MEMIF_SCRATCHPAD_REG), intEnumOffset))

            Case FG_SRAM_OTP_SELECT.OTP_ALL
                Return System.Enum.Parse(GetType(enumFG_MEMIF_SYSTEM_OTP_REG_ADDR), System.Enum.GetName(GetType(enumFG_MEMIF_SYSTEM_OTP_REG), intEnumOffset))
            Case FG_SRAM_OTP_SELECT.OTP_SYSTEM
                Return System.Enum.Parse(GetType(enumFG_MEMIF_SYSTEM_OTP_REG_ADDR), System.Enum.GetName(GetType(enumFG_MEMIF_SYSTEM_OTP_REG), intEnumOffset))
            Case FG_SRAM_OTP_SELECT.OTP_PROFILE1
                Return System.Enum.Parse(GetType(enumFG_MEMIF_BATTERY_OTP_ADDR), System.Enum.GetName(GetType(enumFG_MEMIF_BATTERY_OTP), intEnumOffset))
            Case FG_SRAM_OTP_SELECT.OTP_PROFILE2
                ' Profiles 2 to 4 reuse the profile 1 address enum and add 128 per profile, the
                ' profile size, so an entry at &HC4 in profile 1 sits at &H144 in profile 2.
                Return System.Enum.Parse(GetType(enumFG_MEMIF_BATTERY_OTP_ADDR), System.Enum.GetName(GetType(enumFG_MEMIF_BATTERY_OTP), intEnumOffset)) + 128
            Case FG_SRAM_OTP_SELECT.OTP_PROFILE3
                Return System.Enum.Parse(GetType(enumFG_MEMIF_BATTERY_OTP_ADDR), System.Enum.GetName(GetType(enumFG_MEMIF_BATTERY_OTP), intEnumOffset)) + 256
            Case FG_SRAM_OTP_SELECT.OTP_PROFILE4
                Return System.Enum.Parse(GetType(enumFG_MEMIF_BATTERY_OTP_ADDR), System.Enum.GetName(GetType(enumFG_MEMIF_BATTERY_OTP), intEnumOffset)) + 384
            Case FG_SRAM_OTP_SELECT.OTP_CONSTANTS
                ' Constants use their own enum pair; PM_PARSE_FG_SRAM_OTP afterwards adds the
                ' constants start, &H2C0, to the value returned here.
                Return System.Enum.Parse(GetType(enumFG_MEMIF_CONST_UNMIRRORED_ADDR), System.Enum.GetName(GetType(enumFG_MEMIF_CONST_UNMIRRORED), intEnumOffset))

            Case Else
                Return 0
        End Select
    End Function

    ''' <summary>
    ''' Multiplies the numeric text and lets the implicit Double-to-String conversion produce the
    ''' result, so "1.5" with 1000 gives "1500"; text that CDbl cannot read throws to the caller.
    ''' </summary>
    Private Function GetStringOfStringAndDoubleProduct(strInput As String, dMultiplier As Double) As String
        Return dMultiplier * CDbl(strInput)
    End Function

    ''' <summary>
    ''' Rescales a numeric decode for registers found in the multiplier arrays.
    ''' intRegisterEnumOffset is the enum position, not the address, and is cast to the enum of the
    ''' region named by intMEMIF_Type. Any dOverrideMultiplier other than 1.0 bypasses the lists.
    ''' Types without a branch here (SRAM_ALL, OTP_ALL, the OTP profiles and OTP_CONSTANTS) return
    ''' the text unchanged.
    ''' </summary>
    Private Function PM_PARSE_FG_SRAM_OTP_AdjustReturnValueForSomeValues(strInput As String, intMEMIF_Type As FG_SRAM_OTP_SELECT, intRegisterEnumOffset As Integer, Optional dOverrideMultiplier As Double = 1.0) As String
        Dim strInputNew As String

        strInputNew = strInput

        'need to multiply by 1000 or 100 for some of the system configuration registers - they are defined as 1.0 for SW & charger fixed point values,
        'but they are 1*10^-1 or 1*10^-4 actual units
        If dOverrideMultiplier <> 1.0 Then
            Return GetStringOfStringAndDoubleProduct(strInput, dOverrideMultiplier)
        Else
            Select Case intMEMIF_Type
                Case FG_SRAM_OTP_SELECT.SRAM_SYSTEM
                    ' Example: a decoded "9500" for a register listed in
                    ' arSystemEnumsNeedingOneHundredthX comes back as "95"; a register in no list
                    ' keeps "9500".
                    Dim enumSystemReg As enumFG_MEMIF_SYSTEM_REG = intRegisterEnumOffset

                    If arSystemEnumsNeedingHundredX.Contains(enumSystemReg) Then
                        strInputNew = ONE_HUNDRED_X_MULTIPLIER * CDbl(strInput)
                    ElseIf arSystemEnumsNeedingOneHundredthX.Contains(enumSystemReg) Then
                        strInputNew = ONE_PERCENT_MULTIPLIER * CDbl(strInput)
                    ElseIf arSystemEnumsNeedingOneThousandthX.Contains(enumSystemReg) Then
                        strInputNew = ONE_TENTH_PERCENT_MULTIPLIER * CDbl(strInput)
                    ElseIf arSystemEnumsNeedingThousandX.Contains(enumSystemReg) Then
                        strInputNew = ONE_THOUSAND_X_MULTIPLIER * CDbl(strInput)
                    End If

                Case FG_SRAM_OTP_SELECT.SRAM_PROFILE
                    Dim enumProfileReg As enumFG_MEMIF_BATTERY_REG = intRegisterEnumOffset

                    If arBatteryREGEnumsNeedingHundredX.Contains(enumProfileReg) Then
                        strInputNew = ONE_HUNDRED_X_MULTIPLIER * CDbl(strInput)
                    ElseIf arBatteryREGEnumsNeedingOneHundredthX.Contains(enumProfileReg) Then
                        strInputNew = ONE_PERCENT_MULTIPLIER * CDbl(strInput)
                    ElseIf arBatteryREGEnumsNeedingThousandX.Contains(enumProfileReg) Then
                        strInputNew = ONE_THOUSAND_X_MULTIPLIER * CDbl(strInput)
                    End If

                Case FG_SRAM_OTP_SELECT.SRAM_SCRATCHPAD
                    ' Scratchpad scaling uses the string helper, but the arithmetic and the
                    ' Double-to-String result are the same as in the other branches.
                    Dim enumScratchpadReg As enumFG_MEMIF_SCRATCHPAD_REG = intRegisterEnumOffset

                    If arScratchpadEnumsNeedingHundredX.Contains(enumScratchpadReg) Then
                        strInputNew = GetStringOfStringAndDoubleProduct(strInput, ONE_HUNDRED_X_MULTIPLIER)
                    ElseIf arScratchpadEnumsNeedingOneHundredthX.Contains(enumScratchpadReg) Then
                        strInputNew = GetStringOfStringAndDoubleProduct(strInput, ONE_PERCENT_MULTIPLIER)
                    ElseIf arScratchpadEnumsNeedingThousandX.Contains(enumScratchpadReg) Then
                        strInputNew = GetStringOfStringAndDoubleProduct(strInput, ONE_THOUSAND_X_MULTIPLIER)
                    End If

                Case FG_SRAM_OTP_SELECT.OTP_SYSTEM
                    Dim enumSystemOTPReg As enumFG_MEMIF_SYSTEM_OTP_REG = intRegisterEnumOffset

                    If arSystemOTPEnumsNeedingHundredX.Contains(enumSystemOTPReg) Then
                        strInputNew = ONE_HUNDRED_X_MULTIPLIER * CDbl(strInput)
                    ElseIf arSystemOTPEnumsNeedingOneHundredthX.Contains(enumSystemOTPReg) Then
                        strInputNew = ONE_PERCENT_MULTIPLIER * CDbl(strInput)
                    ElseIf arSystemOTPEnumsNeedingOneThousandthX.Contains(enumSystemOTPReg) Then
                        strInputNew = ONE_TENTH_PERCENT_MULTIPLIER * CDbl(strInput)
                    ElseIf arSystemOTPEnumsNeedingThousandX.Contains(enumSystemOTPReg) Then
                        strInputNew = ONE_THOUSAND_X_MULTIPLIER * CDbl(strInput)
                    End If

                Case FG_SRAM_OTP_SELECT.OTP_CONSTANTS
                    'no changes - skip

                Case Else
            End Select

            Return strInputNew

        End If
    End Function

    ''' <summary>
    ''' Decodes one register or field from a caller's memory image and returns text, or a number
    ''' converted to text. With boolPerformSpecialCaseCheck True, listed scratchpad registers first
    ''' go to their PM_FG_PARSE_* helper, which calls back here with the flag False so the recursion
    ''' stops after one level. Otherwise the enum offset is mapped to an address, a table and an
    ''' index base are chosen, a plain register or a bit field is decoded, and numeric results are
    ''' rescaled. intFieldName is a SRAM_FIELD_NAMES or OTP_FIELD_NAMES value used only for
    ''' bit-field registers; its default 0 is the first member of either enum.
    ''' </summary>
    Public Function PM_PARSE_FG_SRAM_OTP(intRegisters() As Integer, intMEMIF_Type As FG_SRAM_OTP_SELECT, intRegisterEnumOffset As Integer, blnReturnUnit As Boolean, Optional intFieldName As Integer = 0, Optional boolPerformSpecialCaseCheck As Boolean = True) As Object
        Try
            If boolPerformSpecialCaseCheck = True Then
                Dim strSpecialCaseResult As String
                strSpecialCaseResult = Nothing

                'Determine whether the request is for Battery Temperature (Scratchpad)
                'Determine whether the request is for Battery SOC (Scratchpad)
                If intMEMIF_Type = FG_SRAM_OTP_SELECT.SRAM_SCRATCHPAD Then
                    ' Only the scratchpad registers listed here take the special route. Any other
                    ' scratchpad register leaves strSpecialCaseResult as Nothing and falls through to
                    ' the generic decode.
                    Dim eScratchpad As enumFG_MEMIF_SCRATCHPAD_REG = intRegisterEnumOffset

                    ' Each helper returns a Double or an enum that the assignment turns into text;
                    ' the helpers for _SOC_MONOTONIC, _SOC_SYSTEM and _BID_DETECT_VALUE have
                    ' already applied 0.01, and every result returned from here skips the
                    ' rescaling at the end of this method.
                    Select Case eScratchpad
                        Case enumFG_MEMIF_SCRATCHPAD_REG._B_TEMPERATURE
                            strSpecialCaseResult = PM_FG_PARSE_B_TEMPERATURE(intRegisters, False)
                        Case enumFG_MEMIF_SCRATCHPAD_REG._BATTERY_SOC
                            strSpecialCaseResult = PM_FG_PARSE_BATTERY_SOC(intRegisters, False)
                        Case enumFG_MEMIF_SCRATCHPAD_REG._BID_DETECT_ADDITIONAL_CURRENT
                            ' The enum is converted to its number first, so a medium current comes
                            ' back as "1" rather than as a member name.
                            strSpecialCaseResult = CInt(PM_FG_PARSE_BID_DETECT_ADDITIONAL_CURRENT(intRegisters, False))
                        Case enumFG_MEMIF_SCRATCHPAD_REG._BID_DETECT_VALUE
                            strSpecialCaseResult = PM_FG_PARSE_BID_DETECT_VALUE(intRegisters, False)
                        Case enumFG_MEMIF_SCRATCHPAD_REG._CC_SOC
                            strSpecialCaseResult = PM_FG_PARSE_CC_SOC(intRegisters, False)
                        Case enumFG_MEMIF_SCRATCHPAD_REG._CURRENT_SHADOW
                            strSpecialCaseResult = PM_FG_PARSE_CURRENT_SHADOW(intRegisters, False)
                        Case enumFG_MEMIF_SCRATCHPAD_REG._IBATT_FILTERED
                            strSpecialCaseResult = PM_FG_PARSE_IBATT_FILTERED(intRegisters, False)
                        Case enumFG_MEMIF_SCRATCHPAD_REG._LATEST_TEMPERATURE
                            strSpecialCaseResult = PM_FG_PARSE_LATEST_TEMPERATURE(intRegisters, False)
                        Case enumFG_MEMIF_SCRATCHPAD_REG._SOC_AUTORECHARGE_TEMP
                            strSpecialCaseResult = PM_FG_PARSE_SOC_AUTORECHARGE_TEMP(intRegisters, False)
                        Case enumFG_MEMIF_SCRATCHPAD_REG._SOC_CUTOFF
                            strSpecialCaseResult = PM_FG_PARSE_SOC_CUTOFF(intRegisters, False)
                        Case enumFG_MEMIF_SCRATCHPAD_REG._SOC_FULL
                            strSpecialCaseResult = PM_FG_PARSE_SOC_FULL(intRegisters, False)
                        Case enumFG_MEMIF_SCRATCHPAD_REG._SOC_MONOTONIC
                            strSpecialCaseResult = PM_FG_PARSE_SOC_MONOTONIC(intRegisters, False)
                        Case enumFG_MEMIF_SCRATCHPAD_REG._SOC_SYSTEM
                            strSpecialCaseResult = PM_FG_PARSE_SOC_SYSTEM(intRegisters, False)
                        Case enumFG_MEMIF_SCRATCHPAD_REG._V_CURRENT_PREDICTED
                            strSpecialCaseResult = PM_FG_PARSE_V_CURRENT_PREDICTED(intRegisters, False)
                        Case enumFG_MEMIF_SCRATCHPAD_REG._V_CUTOFF_PREDICTED
                            strSpecialCaseResult = PM_FG_PARSE_V_CUTOFF_PREDICTED(intRegisters, False)
                        Case enumFG_MEMIF_SCRATCHPAD_REG._V_FULL_PREDICTED
                            strSpecialCaseResult = PM_FG_PARSE_V_FULL_PREDICTED(intRegisters, False)
                        Case enumFG_MEMIF_SCRATCHPAD_REG._VACT_INT_ERROR
                            strSpecialCaseResult = PM_FG_PARSE_VACT_INT_ERROR(intRegisters, False)
                        Case enumFG_MEMIF_SCRATCHPAD_REG._VBATT_FILTERED
                            strSpecialCaseResult = PM_FG_PARSE_VBATT_FILTERED(intRegisters, False)
                        Case enumFG_MEMIF_SCRATCHPAD_REG._VOLTAGE_SHADOW
                            strSpecialCaseResult = PM_FG_PARSE_VOLTAGE_SHADOW(intRegisters, False)
                        Case Else
                    End Select

                    If Nothing IsNot strSpecialCaseResult Then
                        Return strSpecialCaseResult
                    End If
                End If
            End If

        Catch ex As Exception
            ' An exception from any helper ends the call with this text instead of falling through
            ' to the generic decode.
            Return "Error parsing scratchpad case"
        End Try

        Dim intNumStart As Integer
        Dim intNumEnd As Integer
        Dim intAddressFromRegisterEnumOffset As Integer
        Dim strReturn As String = ""
        Dim intRegisterVals() As Integer
        Dim intSRAM_OTP As Integer

        Try
            ' The address is worked out before the region switch because the OTP_CONSTANTS branch
            ' adjusts it afterwards.
            intAddressFromRegisterEnumOffset = GetAddressFromEnumOffset(intRegisterEnumOffset, intMEMIF_Type)

            Select Case intMEMIF_Type
                Case FG_SRAM_OTP_SELECT.SRAM_ALL
                    intNumStart = 0
                    intNumEnd = _SRAM_END_ADDRESS
                    intSRAM_OTP = 0
                    ' SRAM images are used as given, one value per address; for SRAM_ALL and
                    ' SRAM_SYSTEM the index equals the address because the base is 0.
                    intRegisterVals = intRegisters
                Case FG_SRAM_OTP_SELECT.SRAM_SYSTEM
                    intNumStart = 0
                    intNumEnd = _SRAM_SYSTEM_END_ADDRESS
                    intSRAM_OTP = 0
                    intRegisterVals = intRegisters
                Case FG_SRAM_OTP_SELECT.SRAM_PROFILE
                    ' For SRAM_PROFILE the caller's array must start at &HC0, so address &HC4
                    ' reads intRegisters(4); the scratchpad array likewise starts at &H140.
                    intNumStart = _SRAM_PROFILE_START_ADDRESS
                    intNumEnd = _SRAM_PROFILE_END_ADDRESS
                    intSRAM_OTP = 0
                    intRegisterVals = intRegisters
                Case FG_SRAM_OTP_SELECT.SRAM_SCRATCHPAD
                    intNumStart = _SRAM_SCRATCHPAD_START_ADDRESS
                    intNumEnd = _SRAM_SCRATCHPAD_END_ADDRESS
                    intSRAM_OTP = 0
                    intRegisterVals = intRegisters

                Case FG_SRAM_OTP_SELECT.OTP_ALL
                    intNumStart = 0
                    intNumEnd = _OTP_END_ADDRESS
                    intSRAM_OTP = 1
                    ' OTP images are de-interleaved by ConvertArrayToLinear and then indexed by
                    ' absolute address, which is why intNumStart is 0 for every OTP region except
                    ' the constants.
                    intRegisterVals = ConvertArrayToLinear(intRegisters, 0)
                Case FG_SRAM_OTP_SELECT.OTP_SYSTEM
                    intNumStart = 0
                    intNumEnd = _OTP_SYSTEM_END_ADDRESS
                    intSRAM_OTP = 1
                    intRegisterVals = ConvertArrayToLinear(intRegisters, 0)
                Case FG_SRAM_OTP_SELECT.OTP_PROFILE1
                    intNumStart = 0
                    intNumEnd = _OTP_PROFILE1_END_ADDRESS
                    intSRAM_OTP = 1
                    intRegisterVals = ConvertArrayToLinear(intRegisters, 0)
                Case FG_SRAM_OTP_SELECT.OTP_PROFILE2
                    intNumStart = 0
                    intNumEnd = _OTP_PROFILE2_END_ADDRESS
                    intSRAM_OTP = 1
                    intRegisterVals = ConvertArrayToLinear(intRegisters, 0)
                Case FG_SRAM_OTP_SELECT.OTP_PROFILE3
                    intNumStart = 0
                    intNumEnd = _OTP_PROFILE3_END_ADDRESS
                    intSRAM_OTP = 1
                    intRegisterVals = ConvertArrayToLinear(intRegisters, 0)
                Case FG_SRAM_OTP_SELECT.OTP_PROFILE4
                    intNumStart = 0
                    intNumEnd = _OTP_PROFILE4_END_ADDRESS
                    intSRAM_OTP = 1
                    intRegisterVals = ConvertArrayToLinear(intRegisters, 0)
                Case FG_SRAM_OTP_SELECT.OTP_CONSTANTS
                    intNumStart = _OTP_CONSTANTS_START_ADDRESS
                    intNumEnd = _OTP_CONSTANTS_END_ADDRESS
                    intSRAM_OTP = 1
                    ' Adding &H2C0 turns the enum value into the address filtered on in
                    ' RegisterNum, while intRegisterOffset below subtracts it again, so the
                    ' 256-entry array from ConvertArrayToLinear(..., 1) is indexed by the enum
                    ' value itself.
                    intAddressFromRegisterEnumOffset = intAddressFromRegisterEnumOffset + intNumStart
                    intRegisterVals = ConvertArrayToLinear(intRegisters, 1)
                ' Unknown types index the array from 0 and query the SRAM table, because
                ' intSRAM_OTP keeps its default 0 and GetAddressFromEnumOffset returned 0.
                Case Else
                    intNumStart = 0
                    intNumEnd = 0
                    intRegisterVals = intRegisters
            End Select

            ' Index into intRegisterVals of the register's first, least significant byte.
            Dim intRegisterOffset As Integer = intAddressFromRegisterEnumOffset - intNumStart

            'get the dr object
            Dim strFilter As String

            strFilter = "RegisterNum=" & intAddressFromRegisterEnumOffset

            Dim drResults() As DataRow
            If intSRAM_OTP = 0 Then
                drResults = _dtSRAM.Select(strFilter)
            Else
                drResults = _dtOTP.Select(strFilter)
            End If

            ' Only the first row at the address decides between the plain and bit-field paths; an
            ' address with no rows throws IndexOutOfRangeException here and the call returns
            ' "Error".
            If drResults(0).Item("SettingIndex") = "-1" Then
                'simple case, get the hex object and look up the value

                'if setting index = -1 then it is a normal register, convert from hex to dec, then look up the value
                Dim lngHex As Int64
                Dim strHexNumber As String = ""
                ' NumOfBits \ 8 gives the byte count, so 24 bits reads three values from offset +
                ' 2 down to offset, with the least significant byte at the lowest index.
                Dim intNumBytes As Integer = Val(drResults(0).Item("NumOfBits")) \ 8
                Dim strDisplayName As String
                For j As Integer = (intNumBytes - 1) To 0 Step -1
                    strHexNumber = strHexNumber & Hex(intRegisterVals(intRegisterOffset + j)).ToString.Trim.PadLeft(2, "0")
                Next

                ' Convert.ToInt32 takes at most eight hex digits, so this path covers fields up to
                ' 4 bytes; longer text overflows and the call returns "Error".
                lngHex = Convert.ToInt32(strHexNumber.Trim, 16)
                strDisplayName = GetValueFromRegisterNum(intAddressFromRegisterEnumOffset, lngHex, intSRAM_OTP, blnReturnUnit)

                strReturn = strDisplayName

            Else
                'slightly more complicated case, need to parse out the bits manually and negotiate between two values

                'setup default path
                Dim stringFieldName As String = ""

                'set the name for the correct field for the category of enumeration
                If intSRAM_OTP = 0 Then
                    ' GetName returns the member name for the number; a number with no member
                    ' gives Nothing, the Replace call below then throws, and the call returns
                    ' "Error".
                    stringFieldName = System.Enum.GetName(GetType(SRAM_FIELD_NAMES), intFieldName)
                ElseIf intSRAM_OTP = 1 Then
                    stringFieldName = System.Enum.GetName(GetType(OTP_FIELD_NAMES), intFieldName)
                End If


                Dim stringProfilePrefix As String = ""
                Select Case intMEMIF_Type
                    Case FG_SRAM_OTP_SELECT.OTP_PROFILE1
                        stringProfilePrefix = "PROFILE1_"
                    Case FG_SRAM_OTP_SELECT.OTP_PROFILE2
                        stringProfilePrefix = "PROFILE2_"
                    Case FG_SRAM_OTP_SELECT.OTP_PROFILE3
                        stringProfilePrefix = "PROFILE3_"
                    Case FG_SRAM_OTP_SELECT.OTP_PROFILE4
                        stringProfilePrefix = "PROFILE4_"
                    Case Else
                        'do nothing
                End Select

                ' The row's RegisterName, minus any PROFILEn_ prefix, is the part removed from the
                ' enum member name; member SYS_CFG_5_CTL_CV_FROM_COMPARISON on a row named
                ' SYS_CFG_5_CTL leaves CV_FROM_COMPARISON.
                Dim stringRegisterName As String = drResults(0).Item("RegisterName").ToString
                If stringProfilePrefix.Length <> 0 Then
                    stringRegisterName = stringRegisterName.Replace(stringProfilePrefix, "")
                End If

                stringFieldName = stringFieldName.Replace(stringRegisterName & "_", "")

                'now, use the field name to make the query string

                If intSRAM_OTP = 0 Then
                    drResults = _dtSRAM.Select("RegisterNum=" & intAddressFromRegisterEnumOffset & " AND FieldName='" & stringFieldName.ToString.ToUpper & "'")
                Else


                    ' OTP field names are queried with the profile prefix put back, so for profile
                    ' requests the table's FieldName values must begin with PROFILEn_.
                    drResults = _dtOTP.Select("RegisterNum=" & intAddressFromRegisterEnumOffset & " AND FieldName='" & stringProfilePrefix & stringFieldName.ToString.ToUpper & "'")
                End If

                'OK, this is the odd case where the array value is not exactly equal to the enumeration
                If stringProfilePrefix & stringRegisterName = stringFieldName Then
                    ' When the member names the whole register (prefix plus register name, with
                    ' nothing left to strip), the raw value at the register's address is returned
                    ' as a number without any table decoding.
                    strReturn = intRegisterVals(intRegisterOffset)
                Else
                    ' Otherwise the single value at the register's address is decoded against the
                    ' field's rows, so a bit field is read from one byte only on this path.
                    strReturn = GetStringValue(drResults, intRegisterVals(intRegisterOffset), blnReturnUnit)
                End If

            End If

            'special case final result check
            Dim dblStringConversionNumber As Double

            ' Only results that parse as a number are rescaled; enumerated setting names pass
            ' through unchanged.
            If Double.TryParse(strReturn, dblStringConversionNumber) Then
                Dim strOverrideParseValue As String

                strOverrideParseValue = strReturn

                strReturn = PM_PARSE_FG_SRAM_OTP_AdjustReturnValueForSomeValues(strOverrideParseValue, intMEMIF_Type, intRegisterEnumOffset)
            End If

            Return strReturn

        Catch ex As Exception
            ' Any failure in the generic stage, such as a missing row, an unknown enum offset or
            ' an array too short for the index, returns "Error", which the PM_FG_PARSE_* helpers
            ' turn into -99999.
            Return "Error"
        Finally

        End Try
    End Function

    ''' <summary>
    ''' Reorders an OTP image held as 4-byte words into per-address order for PM_PARSE_FG_SRAM_OTP;
    ''' intType 0 serves the system and profile regions and any other value serves the constants.
    ''' </summary>
    Private Function ConvertArrayToLinear(arrInput() As Integer, intType As Integer) As Integer()
        ' Type 0 needs at least 1024 inputs and returns 1024: outputs 0 to 255 take byte 0 of
        ' words 0 to 255, 256 to 511 byte 1, 512 to 767 byte 2 and 768 to 1023 byte 3, so input 21
        ' (word 5, byte 1) lands at output 261.
        If intType = 0 Then
            Dim arrReturn(1023) As Integer
            For i As Integer = 0 To 255
                arrReturn(i) = arrInput((i * 4))
            Next
            For i As Integer = 256 To 511
                arrReturn(i) = arrInput(((i - 256) * 4) + 1)
            Next
            For i As Integer = 512 To 767
                arrReturn(i) = arrInput(((i - 512) * 4) + 2)
            Next
            For i As Integer = 768 To 1023
                arrReturn(i) = arrInput(((i - 768) * 4) + 3)
            Next
            Return arrReturn
        Else
            ' The other type drops the first two inputs, copies the next 254, leaves the last two
            ' buffer slots at 0 and spreads the buffer into four 64-entry blocks the same way; it
            ' needs at least 256 inputs, and outputs 191 and 255 always come from the zero slots.
            Dim arrPart1(255) As Integer
            For i As Integer = 0 To 253
                arrPart1(i) = arrInput(i + 2)
            Next
            Dim arrReturn(255) As Integer
            For i As Integer = 0 To 63
                arrReturn(i) = arrPart1((i * 4))
            Next
            For i As Integer = 64 To 127
                arrReturn(i) = arrPart1(((i - 64) * 4) + 1)
            Next
            For i As Integer = 128 To 191
                arrReturn(i) = arrPart1(((i - 128) * 4) + 2)
            Next
            For i As Integer = 192 To 255
                arrReturn(i) = arrPart1(((i - 192) * 4) + 3)
            Next
            Return arrReturn
        End If
    End Function

#Region "FG_PARSE"


    ''' <summary>
    ''' Converts the parser's Object to String and then multiplies it, relying on implicit late
    ''' conversion. If either step fails a message box shows the stack trace and -99999 is returned,
    ''' so the text "Error" from PM_PARSE_FG_SRAM_OTP becomes -99999.
    ''' </summary>
    Private Function PM_FG_PARSE_GetDoubleFromObject(oResult As Object, Optional dMultiplier As Double = 1) As Double
        Dim bError As Boolean
        Dim dblReturn As Double
        Dim strResult As String

        dblReturn = -99999
        strResult = Nothing
        bError = False

        Try
            strResult = oResult
        Catch ex As Exception
            bError = True
            MsgBox("Parsed fuel gauge result object could not be handled as string: " & ex.StackTrace)
        End Try

        If Not bError Then
            Try
                dblReturn = strResult * dMultiplier
            Catch ex As Exception
                MsgBox("Parsed fuel gauge result string could not be handled as double: " & ex.StackTrace)
            End Try
        End If

        Return dblReturn
    End Function


    ''' <summary>
    ''' Same pattern with CInt, which rounds halves to even ("2.5" gives 2, "3.5" gives 4); the
    ''' value is held in a Double and narrowed to Integer on return, and any failure gives -99999
    ''' after a message box.
    ''' </summary>
    Private Function PM_FG_PARSE_GetIntegerFromObject(oResult As Object) As Integer
        Dim bError As Boolean
        Dim dblReturn As Double
        Dim strResult As String

        dblReturn = -99999
        strResult = Nothing
        bError = False

        Try
            strResult = oResult
        Catch ex As Exception
            bError = True
            MsgBox("Parsed fuel gauge result object could not be handled as string: " & ex.StackTrace)
        End Try

        If Not bError Then
            Try
                dblReturn = CInt(strResult)
            Catch ex As Exception
                MsgBox("Parsed fuel gauge result string could not be handled as integer: " & ex.StackTrace)
            End Try
        End If

        Return dblReturn
    End Function

    ''' <summary>
    ''' The scratchpad helpers below share one shape: call PM_PARSE_FG_SRAM_OTP for a fixed
    ''' scratchpad register with blnReturnUnit False and the special-case check off, then convert
    ''' the Object. This one returns the temperature value unscaled, multiplier 1.0.
    ''' </summary>
    Public Function PM_FG_PARSE_B_TEMPERATURE(values() As Integer, Optional echo As Boolean = False) As Double
        Dim oResult As Object
        oResult = PM_PARSE_FG_SRAM_OTP(values, FG_SRAM_OTP_SELECT.SRAM_SCRATCHPAD, enumFG_MEMIF_SCRATCHPAD_REG._B_TEMPERATURE, False, 0, False)

        Return PM_FG_PARSE_GetDoubleFromObject(oResult, 1.0)

    End Function

    Public Function PM_FG_PARSE_BATTERY_SOC(values() As Integer, Optional echo As Boolean = False) As Double
        Dim oResult As Object
        oResult = PM_PARSE_FG_SRAM_OTP(values, FG_SRAM_OTP_SELECT.SRAM_SCRATCHPAD, enumFG_MEMIF_SCRATCHPAD_REG._BATTERY_SOC, False, 0, False)

        Return PM_FG_PARSE_GetDoubleFromObject(oResult, 1.0)

    End Function

    ''' <summary>
    ''' Reads the same register and field as PM_FG_PARSE_BID_DETECT_ADDITIONAL_STATUS_BID_UNKNOWN,
    ''' so the two always return the same value; any nonzero integer, including -99999, gives True.
    ''' </summary>
    Public Function PM_FG_PARSE_BID_DETECT_ADDITIONAL_BATT_PERIPH_BATTERY_DETECTION_ERROR(values() As Integer, Optional echo As Boolean = False) As Boolean
        Dim oResult As Object
        Dim intResult As Integer
        ' The field-name member selects the bit field within the register; its text after the
        ' row's RegisterName and an underscore becomes the FieldName queried, for example
        ' STATUS_BID_UNKNOWN if the row is named BID_DETECT_ADDITIONAL.
        oResult = PM_PARSE_FG_SRAM_OTP(values, FG_SRAM_OTP_SELECT.SRAM_SCRATCHPAD, enumFG_MEMIF_SCRATCHPAD_REG._BID_DETECT_ADDITIONAL_STATUS_BID_UNKNOWN, False, SRAM_FIELD_NAMES.BID_DETECT_ADDITIONAL_STATUS_BID_UNKNOWN, False)

        intResult = PM_FG_PARSE_GetIntegerFromObject(oResult)

        If intResult = 0 Then
            Return False
        Else
            Return True
        End If
    End Function

    ''' <summary>
    ''' The special-case route of PM_PARSE_FG_SRAM_OTP calls this method and converts its enum
    ''' result back to a number.
    ''' </summary>
    Public Function PM_FG_PARSE_BID_DETECT_ADDITIONAL_CURRENT(values() As Integer, Optional echo As Boolean = False) As enumFG_BID_DETECT_ADDITIONAL_CURRENT
        Dim oResult As Object
        Dim intResult As Integer
        oResult = PM_PARSE_FG_SRAM_OTP(values, FG_SRAM_OTP_SELECT.SRAM_SCRATCHPAD, enumFG_MEMIF_SCRATCHPAD_REG._BID_DETECT_ADDITIONAL_CURRENT, False, SRAM_FIELD_NAMES.BID_DETECT_ADDITIONAL_CURRENT, False)

        intResult = PM_FG_PARSE_GetIntegerFromObject(oResult)

        ' Values 0 to 2 are returned unchanged as the enum; anything else, -99999 included,
        ' becomes _HIGH_CURRENT.
        If intResult >= 0 And intResult <= 2 Then
            Return intResult
        Else
            Return enumFG_BID_DETECT_ADDITIONAL_CURRENT._HIGH_CURRENT
        End If
    End Function

    ''' <summary>
    ''' Maps decoded 0 to 3 onto the four battery members; other values and the -99999 failure value
    ''' fall back to _BATTERY_1.
    ''' </summary>
    Public Function PM_FG_PARSE_BID_DETECT_ADDITIONAL_STATUS_BATTERY_ID_4P(values() As Integer, Optional echo As Boolean = False) As enumFG_BID_DETECT_ADDITIONAL_STATUS_BATTERY_ID_4P
        Dim oResult As Object
        oResult = PM_PARSE_FG_SRAM_OTP(values, FG_SRAM_OTP_SELECT.SRAM_SCRATCHPAD, enumFG_MEMIF_SCRATCHPAD_REG._BID_DETECT_ADDITIONAL_STATUS_BATTERY_ID_4P, False, SRAM_FIELD_NAMES.BID_DETECT_ADDITIONAL_STATUS_BATTERY_ID_4P, False)

        Try
            Select Case PM_FG_PARSE_GetIntegerFromObject(oResult)
                Case 0
                    Return enumFG_BID_DETECT_ADDITIONAL_STATUS_BATTERY_ID_4P._BATTERY_1
                Case 1
                    Return enumFG_BID_DETECT_ADDITIONAL_STATUS_BATTERY_ID_4P._BATTERY_2
                Case 2
                    Return enumFG_BID_DETECT_ADDITIONAL_STATUS_BATTERY_ID_4P._BATTERY_3
                Case 3
                    Return enumFG_BID_DETECT_ADDITIONAL_STATUS_BATTERY_ID_4P._BATTERY_4
                Case Else
                    Return enumFG_BID_DETECT_ADDITIONAL_STATUS_BATTERY_ID_4P._BATTERY_1
            End Select
        Catch ex As Exception
            Return enumFG_BID_DETECT_ADDITIONAL_STATUS_BATTERY_ID_4P._BATTERY_1
        Finally

        End Try
    End Function

    ''' <summary>
    ''' Nonzero, including the -99999 failure value, means True, as in the other status flags.
    ''' </summary>
    Public Function PM_FG_PARSE_BID_DETECT_ADDITIONAL_STATUS_BID_SHORT(values() As Integer, Optional echo As Boolean = False) As Boolean
        Dim oResult As Object
        oResult = PM_PARSE_FG_SRAM_OTP(values, FG_SRAM_OTP_SELECT.SRAM_SCRATCHPAD, enumFG_MEMIF_SCRATCHPAD_REG._BID_DETECT_ADDITIONAL_STATUS_BID_SHORT, False, SRAM_FIELD_NAMES.BID_DETECT_ADDITIONAL_STATUS_BID_SHORT, False)

        Dim intResult As Integer
        intResult = PM_FG_PARSE_GetIntegerFromObject(oResult)
        If intResult = 0 Then
            Return False
        Else
            Return True
        End If
    End Function

    ''' <summary>
    ''' Reads the smart-battery status field the same way, with nonzero meaning True.
    ''' </summary>
    Public Function PM_FG_PARSE_BID_DETECT_ADDITIONAL_STATUS_BID_SMART(values() As Integer, Optional echo As Boolean = False) As Boolean
        Dim oResult As Object
        Dim intResult As Integer
        oResult = PM_PARSE_FG_SRAM_OTP(values, FG_SRAM_OTP_SELECT.SRAM_SCRATCHPAD, enumFG_MEMIF_SCRATCHPAD_REG._BID_DETECT_ADDITIONAL_STATUS_BID_SMART, False, SRAM_FIELD_NAMES.BID_DETECT_ADDITIONAL_STATUS_BID_SMART, False)

        intResult = PM_FG_PARSE_GetIntegerFromObject(oResult)
        If intResult = 0 Then
            Return False
        Else
            Return True
        End If
    End Function

    ''' <summary>
    ''' Same register and field as
    ''' PM_FG_PARSE_BID_DETECT_ADDITIONAL_BATT_PERIPH_BATTERY_DETECTION_ERROR, with nonzero meaning
    ''' True.
    ''' </summary>
    Public Function PM_FG_PARSE_BID_DETECT_ADDITIONAL_STATUS_BID_UNKNOWN(values() As Integer, Optional echo As Boolean = False) As Boolean
        Dim oResult As Object
        Dim intResult As Integer
        oResult = PM_PARSE_FG_SRAM_OTP(values, FG_SRAM_OTP_SELECT.SRAM_SCRATCHPAD, enumFG_MEMIF_SCRATCHPAD_REG._BID_DETECT_ADDITIONAL_STATUS_BID_UNKNOWN, False, SRAM_FIELD_NAMES.BID_DETECT_ADDITIONAL_STATUS_BID_UNKNOWN, False)

        intResult = PM_FG_PARSE_GetIntegerFromObject(oResult)
        If intResult = 0 Then
            Return False
        Else
            Return True
        End If
    End Function

    ''' <summary>
    ''' The decoded value is multiplied by ONE_PERCENT_MULTIPLIER, so 2500 is returned as 25, and
    ''' the special-case route passes that scaled number on unchanged.
    ''' </summary>
    Public Function PM_FG_PARSE_BID_DETECT_VALUE(values() As Integer, Optional echo As Boolean = False) As Double
        Dim oResult As Object
        oResult = PM_PARSE_FG_SRAM_OTP(values, FG_SRAM_OTP_SELECT.SRAM_SCRATCHPAD, enumFG_MEMIF_SCRATCHPAD_REG._BID_DETECT_VALUE, False, 0, False)

        Return PM_FG_PARSE_GetDoubleFromObject(oResult, ONE_PERCENT_MULTIPLIER)

    End Function

    ''' <summary>
    ''' Returned at scale 1.0, exactly as the generic decode produced it.
    ''' </summary>
    Public Function PM_FG_PARSE_CC_SOC(values() As Integer, Optional echo As Boolean = False) As Double
        Dim oResult As Object
        oResult = PM_PARSE_FG_SRAM_OTP(values, FG_SRAM_OTP_SELECT.SRAM_SCRATCHPAD, enumFG_MEMIF_SCRATCHPAD_REG._CC_SOC, False, 0, False)

        Return PM_FG_PARSE_GetDoubleFromObject(oResult, 1.0)

    End Function

    ''' <summary>
    ''' Returned at scale 1.0, exactly as the generic decode produced it.
    ''' </summary>
    Public Function PM_FG_PARSE_CURRENT_SHADOW(values() As Integer, Optional echo As Boolean = False) As Double
        Dim oResult As Object
        oResult = PM_PARSE_FG_SRAM_OTP(values, FG_SRAM_OTP_SELECT.SRAM_SCRATCHPAD, enumFG_MEMIF_SCRATCHPAD_REG._CURRENT_SHADOW, False, 0, False)

        Return PM_FG_PARSE_GetDoubleFromObject(oResult, 1.0)

    End Function

    ''' <summary>
    ''' Returned at scale 1.0, exactly as the generic decode produced it.
    ''' </summary>
    Public Function PM_FG_PARSE_IBATT_FILTERED(values() As Integer, Optional echo As Boolean = False) As Double
        Dim oResult As Object
        oResult = PM_PARSE_FG_SRAM_OTP(values, FG_SRAM_OTP_SELECT.SRAM_SCRATCHPAD, enumFG_MEMIF_SCRATCHPAD_REG._IBATT_FILTERED, False, 0, False)

        Return PM_FG_PARSE_GetDoubleFromObject(oResult, 1.0)

    End Function

    Public Function PM_FG_PARSE_LATEST_TEMPERATURE(values() As Integer, Optional echo As Boolean = False) As Double
        Dim oResult As Object
        oResult = PM_PARSE_FG_SRAM_OTP(values, FG_SRAM_OTP_SELECT.SRAM_SCRATCHPAD, enumFG_MEMIF_SCRATCHPAD_REG._LATEST_TEMPERATURE, False, 0, False)

        Return PM_FG_PARSE_GetDoubleFromObject(oResult, 1.0)
    End Function

    ''' <summary>
    ''' Passes the LATEST_RESTORE_BATTERY_INFO_STATUS_BATTERY_ID field member and maps decoded 0 to
    ''' 3 onto _PROFILE_1 to _PROFILE_4, with _PROFILE_1 for anything else. This register is not in
    ''' the special-case list, so a generic PM_PARSE_FG_SRAM_OTP call for it returns the decoded
    ''' text rather than this mapping.
    ''' </summary>
    Public Function PM_FG_PARSE_RESTORE_BATTERY_INFO_STATUS_BATTERY_ID(values() As Integer, Optional echo As Boolean = False) As enumFG_RESTORE_BATTERY_INFO_STATUS_BATTERY_ID
        Dim oResult As Object
        oResult = PM_PARSE_FG_SRAM_OTP(values, FG_SRAM_OTP_SELECT.SRAM_SCRATCHPAD, enumFG_MEMIF_SCRATCHPAD_REG._RESTORE_BATTERY_INFO_STATUS_BATTERY_ID, False, SRAM_FIELD_NAMES.LATEST_RESTORE_BATTERY_INFO_STATUS_BATTERY_ID, False)

        Try
            Select Case PM_FG_PARSE_GetIntegerFromObject(oResult)
                Case 0
                    Return enumFG_RESTORE_BATTERY_INFO_STATUS_BATTERY_ID._PROFILE_1
                Case 1
                    Return enumFG_RESTORE_BATTERY_INFO_STATUS_BATTERY_ID._PROFILE_2
                Case 2
                    Return enumFG_RESTORE_BATTERY_INFO_STATUS_BATTERY_ID._PROFILE_3
                Case 3
                    Return enumFG_RESTORE_BATTERY_INFO_STATUS_BATTERY_ID._PROFILE_4
                Case Else
                    Return enumFG_RESTORE_BATTERY_INFO_STATUS_BATTERY_ID._PROFILE_1
            End Select
        Catch ex As Exception
            Return enumFG_RESTORE_BATTERY_INFO_STATUS_BATTERY_ID._PROFILE_1
        Finally

        End Try
    End Function

    ''' <summary>
    ''' Returned at scale 1.0, exactly as the generic decode produced it.
    ''' </summary>
    Public Function PM_FG_PARSE_SOC_AUTORECHARGE_TEMP(values() As Integer, Optional echo As Boolean = False) As Double
        Dim oResult As Object
        oResult = PM_PARSE_FG_SRAM_OTP(values, FG_SRAM_OTP_SELECT.SRAM_SCRATCHPAD, enumFG_MEMIF_SCRATCHPAD_REG._SOC_AUTORECHARGE_TEMP, False, 0, False)

        Return PM_FG_PARSE_GetDoubleFromObject(oResult, 1.0)
    End Function

    Public Function PM_FG_PARSE_SOC_CUTOFF(values() As Integer, Optional echo As Boolean = False) As Double
        Dim oResult As Object
        oResult = PM_PARSE_FG_SRAM_OTP(values, FG_SRAM_OTP_SELECT.SRAM_SCRATCHPAD, enumFG_MEMIF_SCRATCHPAD_REG._SOC_CUTOFF, False, 0, False)

        Return PM_FG_PARSE_GetDoubleFromObject(oResult, 1.0)

    End Function

    Public Function PM_FG_PARSE_SOC_FULL(values() As Integer, Optional echo As Boolean = False) As Double
        Dim oResult As Object
        oResult = PM_PARSE_FG_SRAM_OTP(values, FG_SRAM_OTP_SELECT.SRAM_SCRATCHPAD, enumFG_MEMIF_SCRATCHPAD_REG._SOC_FULL, False, 0, False)

        Return PM_FG_PARSE_GetDoubleFromObject(oResult, 1.0)
    End Function

    ''' <summary>
    ''' Multiplied by ONE_PERCENT_MULTIPLIER, so a decoded 5000 is returned as 50.
    ''' </summary>
    Public Function PM_FG_PARSE_SOC_MONOTONIC(values() As Integer, Optional echo As Boolean = False) As Double
        Dim oResult As Object
        oResult = PM_PARSE_FG_SRAM_OTP(values, FG_SRAM_OTP_SELECT.SRAM_SCRATCHPAD, enumFG_MEMIF_SCRATCHPAD_REG._SOC_MONOTONIC, False, 0, False)

        Return PM_FG_PARSE_GetDoubleFromObject(oResult, ONE_PERCENT_MULTIPLIER)
    End Function

    ''' <summary>
    ''' Multiplied by ONE_PERCENT_MULTIPLIER like the monotonic value, so a decoded 5000 is returned
    ''' as 50.
    ''' </summary>
    Public Function PM_FG_PARSE_SOC_SYSTEM(values() As Integer, Optional echo As Boolean = False) As Double
        Dim oResult As Object
        oResult = PM_PARSE_FG_SRAM_OTP(values, FG_SRAM_OTP_SELECT.SRAM_SCRATCHPAD, enumFG_MEMIF_SCRATCHPAD_REG._SOC_SYSTEM, False, 0, False)

        Return PM_FG_PARSE_GetDoubleFromObject(oResult, ONE_PERCENT_MULTIPLIER)
    End Function

    ''' <summary>
    ''' The predicted-voltage helpers here and below return the generic decode at scale 1.0.
    ''' </summary>
    Public Function PM_FG_PARSE_V_CURRENT_PREDICTED(values() As Integer, Optional echo As Boolean = False) As Double
        Dim oResult As Object
        oResult = PM_PARSE_FG_SRAM_OTP(values, FG_SRAM_OTP_SELECT.SRAM_SCRATCHPAD, enumFG_MEMIF_SCRATCHPAD_REG._V_CURRENT_PREDICTED, False, 0, False)

        Return PM_FG_PARSE_GetDoubleFromObject(oResult, 1.0)
    End Function

    Public Function PM_FG_PARSE_V_CUTOFF_PREDICTED(values() As Integer, Optional echo As Boolean = False) As Double
        Dim oResult As Object
        oResult = PM_PARSE_FG_SRAM_OTP(values, FG_SRAM_OTP_SELECT.SRAM_SCRATCHPAD, enumFG_MEMIF_SCRATCHPAD_REG._V_CUTOFF_PREDICTED, False, 0, False)

        Return PM_FG_PARSE_GetDoubleFromObject(oResult, 1.0)
    End Function

    Public Function PM_FG_PARSE_V_FULL_PREDICTED(values() As Integer, Optional echo As Boolean = False) As Double
        Dim oResult As Object
        oResult = PM_PARSE_FG_SRAM_OTP(values, FG_SRAM_OTP_SELECT.SRAM_SCRATCHPAD, enumFG_MEMIF_SCRATCHPAD_REG._V_FULL_PREDICTED, False, 0, False)

        Return PM_FG_PARSE_GetDoubleFromObject(oResult, 1.0)
    End Function

    Public Function PM_FG_PARSE_VACT_INT_ERROR(values() As Integer, Optional echo As Boolean = False) As Double
        Dim oResult As Object
        oResult = PM_PARSE_FG_SRAM_OTP(values, FG_SRAM_OTP_SELECT.SRAM_SCRATCHPAD, enumFG_MEMIF_SCRATCHPAD_REG._VACT_INT_ERROR, False, 0, False)

        Return PM_FG_PARSE_GetDoubleFromObject(oResult, 1.0)
    End Function

    ''' <summary>
    ''' Returned at scale 1.0; the special-case route in PM_PARSE_FG_SRAM_OTP reaches the same value
    ''' through this helper.
    ''' </summary>
    Public Function PM_FG_PARSE_VBATT_FILTERED(values() As Integer, Optional echo As Boolean = False) As Double
        Dim oResult As Object
        oResult = PM_PARSE_FG_SRAM_OTP(values, FG_SRAM_OTP_SELECT.SRAM_SCRATCHPAD, enumFG_MEMIF_SCRATCHPAD_REG._VBATT_FILTERED, False, 0, False)

        Return PM_FG_PARSE_GetDoubleFromObject(oResult, 1.0)
    End Function

    Public Function PM_FG_PARSE_VOLTAGE_SHADOW(values() As Integer, Optional echo As Boolean = False) As Double
        Dim oResult As Object
        oResult = PM_PARSE_FG_SRAM_OTP(values, FG_SRAM_OTP_SELECT.SRAM_SCRATCHPAD, enumFG_MEMIF_SCRATCHPAD_REG._VOLTAGE_SHADOW, False, 0, False)

        Return PM_FG_PARSE_GetDoubleFromObject(oResult, 1.0)
    End Function

#End Region 'FG_PARSE

    ''' <summary>
    ''' Prints the collected RegisterName_FieldName keys to the debug output between start and stop
    ''' markers, each line in the same form as the SRAM_FIELD_NAMES and OTP_FIELD_NAMES members. The
    ''' lists are filled only by the Deserialize methods, so nothing is printed before they run;
    ''' intSRAM_OTP 0 prints SRAM and any other value OTP.
    ''' </summary>
    Public Sub GenerateFieldNameEnums(intSRAM_OTP As Integer)
        'test code
        If intSRAM_OTP = 0 Then
            Debug.Print("-----------------------------SRAM START")

            For Each str As String In _SRAM_FIELD_NAMES
                Debug.Print(str.ToString)
            Next

            Debug.Print("SRAM STOP")
        Else
            Debug.Print("---------------------------------OTP START")

            For Each str As String In _OTP_FIELD_NAMES
                Debug.Print(str.ToString)
            Next

            Debug.Print("OTP STOP")
        End If
    End Sub

#Region "CONVERSION"
    Public Function PM_FG_CONVERT_FROM_BCURRDIFF8B(iVal As Integer) As Double
        'Converts an 8-bit binary-magnitude value into a floating point current value
        Dim dReturn As Double
        ' Only the low 8 bits are used, so 256 decodes like 0; each step is 0.00244140625, giving
        ' 0.3125 for &H80 and about 0.6226 for &HFF.
        dReturn = (iVal And &HFF) * 0.00244140625
        Return dReturn
    End Function

    ''' <summary>
    ''' Codes below &amp;H8000 scale by 312.5 / 2^21 per step, and codes from &amp;H8000 up have 10
    ''' subtracted after scaling: &amp;H4000 gives 2.44140625, &amp;H8000 gives 4.8828125 - 10 =
    ''' -5.1171875 and &amp;HFFFF about -0.00015.
    ''' </summary>
    Public Function PM_FG_CONVERT_FROM_CURRENT(iVal As Integer) As Double
        Dim dReturn As Double
        If iVal < 2 ^ 15 Then
            dReturn = (iVal And &HFFFF) * (312.5 / 2 ^ 21)
        Else
            dReturn = ((iVal And &HFFFF) * (312.5 / 2 ^ 21)) - 10
        End If
        Return dReturn
    End Function

    ''' <summary>
    ''' Reads a 16-bit code with bits 15 to 11 as the exponent biased by 15, bit 10 as the sign and
    ''' bits 9 to 0 as the mantissa, giving sign * 2^e * (1 + m / 1024). &amp;H7800 decodes to 1.0,
    ''' &amp;H7A00 to 1.5 and &amp;H7C00 to -1.0.
    ''' </summary>
    Public Function PM_FG_CONVERT_FROM_HALF(iVal As Integer) As Double
        Dim iExponent As Integer
        Dim iSign As Integer
        Dim iMantissa As Integer
        iExponent = ((iVal And &HF800) >> 11) - 15
        iSign = (iVal And &H400) >> 10
        If (iSign = 1) Then
            iSign = -1
        ElseIf (iSign = 0) Then
            iSign = 1
        End If
        iMantissa = iVal And &H3FF
        ' There is no special case for a zero exponent field, so code 0 decodes to 2^-15, about
        ' 0.0000305, rather than 0.
        Return iSign * (2 ^ iExponent + iMantissa * 2 ^ (iExponent - 10))
    End Function

    ''' <summary>
    ''' Divides by 2^24 - 1, so &amp;HFFFFFF decodes to 1.0 and half of that range to about 0.5.
    ''' </summary>
    Public Function PM_FG_CONVERT_FROM_SOC24(iVal As Integer) As Double
        Dim dReturn As Double
        dReturn = iVal * (1 / (2 ^ 24 - 1))
        Return dReturn
    End Function

    ''' <summary>
    ''' Values whose low 16 bits exceed 32767 are clamped to 32767 before scaling by 5 / 2^15, so
    ''' &amp;H4000 gives 2.5 and &amp;H8000 gives about 4.99985 instead of 5.
    ''' </summary>
    Public Function PM_FG_CONVERT_FROM_VOLTAGE(iVal As Integer) As Double
        If (iVal And &HFFFF) > 32767 Then
            iVal = 32767
        End If
        Dim dReturn As Double
        dReturn = (iVal And &HFFFF) * 5 / (2 ^ 15)

        Return dReturn
    End Function

    ''' <summary>
    ''' Scans all 256 codes and keeps the first closest, so ties go to the lower code because the
    ''' comparison is strict; 0.3 gives 123 (0.30029) rather than 122 (0.29785). An input more than
    ''' 10.1 from every decoded value returns 0.
    ''' </summary>
    Public Function PM_FG_CONVERT_TO_BCURRDIFF8B_BRUTE_FORCE(dVal As Double) As Integer
        'Brute-force the closest match for a floating point current value to a binary-magnitude value
        Dim iReturn As Integer = 0
        Dim dMinDiff As Double = 10.1 'Minimum difference between the input value and the target iReturn value - easily beaten
        For ix As Integer = 0 To 255
            If Math.Abs(PM_FG_CONVERT_FROM_BCURRDIFF8B(ix) - dVal) < dMinDiff Then
                dMinDiff = Math.Abs(PM_FG_CONVERT_FROM_BCURRDIFF8B(ix) - dVal)
                iReturn = ix
            End If
        Next

        Return iReturn
    End Function

    ''' <summary>
    ''' Int rounds down, so an input of 50 gives Int(50 * (2^24 - 1) / 100) = Int(8388607.5) =
    ''' 8388607.
    ''' </summary>
    Public Function PM_FG_CONVERT_TO_SOC24(dVal As Double) As Integer
        Dim iReturn As Integer
        iReturn = Int(dVal / (100 / (2 ^ 24 - 1)))
        Return iReturn
    End Function

    ''' <summary>
    ''' Tries all 65536 codes through PM_FG_CONVERT_FROM_HALF and keeps the first closest, so 1.5
    ''' gives &amp;H7A00 (31232); each improvement decodes the code a second time.
    ''' </summary>
    Public Function PM_FG_CONVERT_HALF_TO_INTEGER_BRUTE_FORCE(dVal As Double) As Integer
        'Brute-force the closest match for a half-precision floating point value to a 16-bit binary value
        Dim iReturn As Integer = 0
        Dim dMinDiff As Double = 10.1 'Minimum difference between the input value and the target iReturn value - easily beaten
        For ix As Integer = 0 To 65535
            If Math.Abs(PM_FG_CONVERT_FROM_HALF(ix) - dVal) < dMinDiff Then
                dMinDiff = Math.Abs(PM_FG_CONVERT_FROM_HALF(ix) - dVal)
                iReturn = ix
            End If
        Next
        Return iReturn
    End Function

    ''' <summary>
    ''' Same nearest-match scan over 256 codes using the &amp;H0.00976 step below: 1.0 gives 102
    ''' (0.99552) rather than 103 (1.00528).
    ''' </summary>
    Public Function PM_FG_CONVERT_TO_BCURRBCLTH8B_BRUTE_FORCE(dVal As Double) As Integer
        'Brute-force the closest match for a floating point current value to a binary-magnitude value
        Dim iReturn As Integer = 0
        Dim dMinDiff As Double = 10.1 'Minimum difference between the input value and the target iReturn value - easily beaten
        For ix As Integer = 0 To 255
            If Math.Abs(PM_FG_CONVERT_FROM_BCURRBCLTH8B(ix) - dVal) < dMinDiff Then
                dMinDiff = Math.Abs(PM_FG_CONVERT_FROM_BCURRBCLTH8B(ix) - dVal)
                iReturn = ix
            End If
        Next
        Return iReturn
    End Function

    Public Function PM_FG_CONVERT_FROM_BCURRBCLTH8B(iVal As Integer) As Double
        'Converts an 8-bit binary-magnitude value into a floating point current value
        Dim dReturn As Double
        ' Each step is 0.00976 and only the low 8 bits count, so &HFF decodes to 2.4888.
        dReturn = (iVal And &HFF) * 0.00976
        Return dReturn
    End Function

    Public Function PM_FG_CONVERT_FROM_SOC8(iVal As Integer) As Double
        'Converts an 8-bit binary-magnitude value into a floating point % value
        Dim dReturn As Double
        ' Each step adds 0.0039215687 and only the low 8 bits count, so &HFF decodes to about 1.0
        ' and &H80 to about 0.502.
        dReturn = (iVal And &HFF) * 0.39215687 / 100.0
        Return dReturn
    End Function
    ''' <summary>
    ''' Nearest-match scan over the 256 codes of PM_FG_CONVERT_FROM_SOC8, so 0.25 gives 64 (about
    ''' 0.251); ties go to the lower code.
    ''' </summary>
    Public Function PM_FG_CONVERT_TO_SOC8_BRUTE_FORCE(dVal As Double) As Integer
        'Brute-force the closest match for a floating point % value to an 8-bit fraction
        Dim iReturn As Integer = 0
        Dim dMinDiff As Double = 10.1 'Minimum difference between the input value and the target iReturn value - easily beaten
        For ix As Integer = 0 To 255
            If Math.Abs(PM_FG_CONVERT_FROM_SOC8(ix) - dVal) < dMinDiff Then
                dMinDiff = Math.Abs(PM_FG_CONVERT_FROM_SOC8(ix) - dVal)
                iReturn = ix
            End If
        Next
        Return iReturn
    End Function
    ''' <summary>
    ''' Scans codes 0 to 32767 only, matching the clamp in PM_FG_CONVERT_FROM_VOLTAGE: 2.5 gives
    ''' 16384, and inputs at or above 5 end on 32767.
    ''' </summary>
    Public Function PM_FG_CONVERT_TO_VOLTAGE_BRUTE_FORCE(dVal As Double) As Integer
        'Brute-force the closest match for a floating point voltage value to a 16-bit fraction
        Dim iReturn As Integer = 0
        Dim dMinDiff As Double = 10.1 'Minimum difference between the input value and the target iReturn value - easily beaten
        For ix As Integer = 0 To 2 ^ 15 - 1
            If Math.Abs(PM_FG_CONVERT_FROM_VOLTAGE(ix) - dVal) < dMinDiff Then
                dMinDiff = Math.Abs(PM_FG_CONVERT_FROM_VOLTAGE(ix) - dVal)
                iReturn = ix
            End If
        Next
        Return iReturn
    End Function
#End Region

End Class
