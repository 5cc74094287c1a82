' Declares plain data structures in the ViLibPMx8950 namespace, with no methods: a set of register
' buffers, a wide test record and a register dump table made of string arrays. Each structure only
' holds values, so whatever code fills and reads them sets the meaning, sizes and order of its
' contents. Because they are value types, assigning one to another copies the fields, but array
' fields still share the same array objects.
Namespace ViLibPMx8950
Partial Public Module Mod_FG_ENUM_STRUCTURES

#Region "FG Structures"

    ''' <summary>
    ''' Fields declared with Dim inside a Structure are Public, so callers read and write these
    ''' buffers directly. A new instance holds Nothing in all six arrays until each one is assigned
    ''' or ReDim'd.
    ''' </summary>
    Public Structure structFG_Reg_Arrays
        ''' <summary>
        ''' The arrays have no fixed bounds and nothing here ties their lengths together, so each
        ''' one can be sized on its own.
        ''' </summary>
        Dim sp_reg() As Int32
        Dim sys_reg() As Int32
        Dim batt_reg() As Int32
        Dim sys_otp() As Int32
        Dim batt_otp() As Int32
        Dim umc_reg() As Int32
    End Structure

    ''' <summary>
    ''' A new or default instance starts with Nothing in every String, 0 in every number and False
    ''' in every Boolean. Readers must handle those defaults for any field that has not been filled
    ''' yet.
    ''' </summary>
    Public Structure structFG_TEST
        Dim sTimeStamp As String
        Dim dTestTimeS As Double
        Dim dIterTime As Double
        Dim sFGLoopTs As String
        Dim dTimeDelta As Double
        ''' <summary>
        ''' These millisecond and second fields are Double, so fractional tick values keep their
        ''' precision when one time is subtracted from another.
        ''' </summary>
        Dim dTickNowMS As Double
        Dim dNowTicksLast_MS As Double
        Dim dNowTicksNew_MS As Double
        Dim dTestTimeS_last As Double
        ''' <summary>
        ''' Unlike the Double time fields around it, this is Int32, so any value assigned to it must
        ''' fit that range.
        ''' </summary>
        Dim iTimeTicksMS As Int32
        Dim dTimeStamp As Double
        Dim sFG_TestID As String
        Dim sFG_Test_Name As String
        Dim sFG_LOG_FILENAME As String
        Dim sFG_CONFIG_FILENAME As String
        Dim dFG_SOC_MON_PCT As Double
        Dim dFG_CC_mAh As Double
        Dim dXOADC_1P25 As Double
        Dim dXOADC_0P625 As Double
        Dim dXOADC_1P25_B As Double
        Dim dXOADC_0P625_B As Double
        Dim dXOADC_VDD As Double
        Dim dXOADC_VGND As Double
        Dim dBatThermVadc_V As Double
        Dim dBatThermVadc_C As Double
        Dim iFG_SOC_INT_READ As Int32
        Dim iFG_SOC_INT_TRIG As Int32
        Dim iFG_BATT_INT_READ As Int32
        Dim iFG_BATT_INT_TRIG As Int32
        Dim iFG_MEMIF_INT_READ As Int32
        Dim iFG_MEMIF_INT_TRIG As Int32
        Dim iFG_ADC_USR_INT_READ As Int32
        Dim iFG_ADC_USR_INT_TRIG As Int32
        Dim iSMBCHG_CHGR_INT_READ As Int32
        Dim iSMBCHG_CHGR_INT_TRIG As Int32
        Dim iSMBCHG_BAT_IF_INT_READ As Int32
        Dim iSMBCHG_BAT_IF_INT_TRIG As Int32
        Dim iSMBCHG_MISC_INT_READ As Int32
        Dim iSMBCHG_MISC_INT_TRIG As Int32
        Dim iSMBCHG_USB_CHGPATH_INT_READ As Int32
        Dim iSMBCHG_USB_CHGPATH_INT_TRIG As Int32
        Dim iSMBCHG_DC_CHGPATH_INT_READ As Int32
        Dim iSMBCHG_DC_CHGPATH_INT_TRIG As Int32
        Dim iPMIC_TRIM_REV_ID As Int32
        Dim iPMIC_TRIM_FAB_ID As Int32
        Dim sPMIC_TRIM_FAB_ID As String
        Dim iPMIC_TRIM_PERPH_TYPE As Int32
        Dim iTRIM_PROG_REV_MAJOR As Int32
        Dim iTRIM_PROG_REV_MINOR As Int32
        Dim iPBS_VARIANT As Int32
        Dim iPBS_REV As Int32
        Dim iREVID_REV4_MAJOR As Int32
        Dim iREVID_REV3_MINOR As Int32
        Dim iCSIR_ID As Int32
        Dim bBATFET_ON As Boolean
        Dim sLDO_PERPH_TYPE As String
        Dim sLDO_PERPH_SUBTYPE As String
        Dim iLDO_PERPH_SUBTYPE As Int32
        Dim iPOWER_GRID_PCT As Int32
        Dim iREVID_PERPH_SUBTYPE As Int32
        Dim sREVID_PERPH_SUBTYPE As String
        Dim dBat_Temp_C As Double
        Dim iVADC_DIE_TEMP As Int32
        Dim dVADC_DIE_TEMP_C As Double
        ''' <summary>
        ''' Despite the i prefix, these five fields are Double. The prefix does not show their type.
        ''' </summary>
        Dim iVADC_VCHG_SNS As Double
        Dim iVADC_VBAT_SNS As Double
        Dim iVADC_VPH_SNS As Double
        Dim iVADC_VUSBIN As Double
        Dim iVADC_VDCIN As Double
        ''' <summary>
        ''' The _V fields are separate Double members, so filling the matching raw field does not
        ''' update them, and the reverse is also true.
        ''' </summary>
        Dim dVADC_VBATSNS_V As Double
        Dim dVADC_VCHGSNS_V As Double
        Dim dVADC_VPHSNS_V As Double
        Dim dVADC_VUSBIN_V As Double
        Dim dVADC_VDCIN_V As Double
        Dim iVADC_VBATID As Int32
        Dim dVADC_VBATID_V As Double
        Dim iVADC_USBID As Int32
        Dim dVADC_USBID_V As Double
        Dim dPS_VCHG_V As Double
        Dim dPS_ICHG_A As Double
        Dim dPS_VBUS_V As Double
        Dim dPS_IBUS_A As Double
        Dim iPON_OCV As Int32
        Dim dFG_PON_OCV_V As Double
        Dim dFG_OCV_V As Double
        Dim dPON_SOC_PCT As Double
        Dim dRC As Double
        Dim iFCC As Int32
        Dim dUUC As Double
        Dim dRUC As Double
        Dim dCCoverRsense_mAh As Double
        Dim iPMIC_REV_ID As Int32
        Dim iPMIC_PERPH_TYPE As Int32
        Dim sRsense_Type As String
        Dim dRbattLutSF_PCT As Double
        Dim iRbattLut_mOhm As Int32
        Dim bOCV_CHANGED As Boolean

        ''' <summary>
        ''' The g_ prefix does not make these module-level. Like every other field, they belong to
        ''' each structure instance.
        ''' </summary>
        Dim g_dSOC_MON_ERR_PCTvsDAQ As Double
        Dim g_dSOC_BAT_ERR_PCTvsDAQ As Double
        Dim g_dSOC_SYS_PCTvsDAQ As Double
        Dim g_dSOC_CC_ERR_PCTvsDAQ As Double
        Dim g_dCC_mAh_ERR_PCTvsDAQ As Double
        Dim g_dPON_OCV_ERR_mVvsDAQ As Double
        Dim g_dPON_SOC_ERR_PCTvsDAQ As Double
        Dim g_dPOFF_OCV_ERR_mVvsDAQ As Double
        Dim g_dPOFF_SOC_ERR_PCTvsDAQ As Double
        Dim g_dOCV_ERR_PCTvsDAQ As Double
        Dim g_dOCV_ERR_mVvsDAQ As Double
        Dim g_dIBAT_AVG_ERR_MAvsDAQ As Double
        Dim g_dIBAT_AVG_ERR_PCTvsDAQ As Double
        Dim g_dVBAT_AVG_ERR_MVvsDAQ As Double

        Dim iFG_SOC_FG_ALG_STS_BYTE As Int32
        ''' <summary>
        ''' This Boolean is kept apart from the status byte above, so the two can disagree unless
        ''' code sets both together.
        ''' </summary>
        Dim bFG_SOC_FG_ALG_STS As Boolean
        Dim iFG_SOC_INT_READ_RT_STS As Int32
        Dim iFG_BATT_INT_READ_RT_STS As Int32
        Dim iFG_MEMIF_INT_READ_RT_STS As Int32
        Dim iFG_ADC_USR_INT_READ_RT_STS As Int32
        Dim iFG_SOC_FG_ALG_AUX_STS0_BYTE As Int32
        Dim dSOC_FG_OCV_EST_PCT As Double
        Dim iSMBCHG_CHRG_STS_BYTE As Int32

        Dim bSMBCHG_FAST_CHARGING As Boolean
        Dim dDTEST_FREQ_KHZ As Double

    End Structure

#End Region


    ''' <summary>
    ''' The six string arrays are independent. The structure does not require equal lengths, so code
    ''' that reads them by a shared index must size them alike itself.
    ''' </summary>
    Public Structure structSpmiDumpData
        Dim sSpmiAddrHex() As String
        Dim sPeripheralName() As String
        Dim sOffsetName() As String
        Dim sRegDataHex() As String
        ''' <summary>
        ''' The _ExcelFormat arrays are separate storage from sSpmiAddrHex and sRegDataHex, and each
        ''' set must be filled on its own.
        ''' </summary>
        Dim sSpmiAddrHex_ExcelFormat() As String
        Dim sRegDataHex_ExcelFormat() As String
    End Structure


End Module
End Namespace
