Namespace ViLibPMx8950
Partial Public Module Mod_FG_ENUM_STRUCTURES


    '''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''
    '''''''''''''''''''''''''SOURCE FILE : Registers.xls  '''''''''''''''''''''''''''''''''''''''''''''''''
    '''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''
    '''''''''''''''''''''''''SOURCE FILE DATE OF COMPILATION : NOV-09-2016  '''''''''''''''''''''''''''''
    '''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''
    Public Structure structFG_REGS

#Region "Structure Related to Sector 0"

        ''' <summary>
        ''' This Structure is a value type. Assigning it, or passing it ByVal, copies every member
        ''' of all eight sectors, so changes made to a copy never reach the original. Each bracket
        ''' is an inclusive [high..low] bit range counted from the start of its own sector, and the
        ''' width is high − low + 1. For example, [63..0] is 64 bits and [2191..2176] is 16. A newly
        ''' declared instance has every Double at 0, every Integer at 0 and every Boolean False.
        ''' </summary>
        Public SCRATCHPAD_V_CURRENT_PREDICTED As Double   '' [63..0]

        ''' <summary>
        ''' Member n = 1 of the 64-bit run, so it covers bits 64..127, which are bytes 8 to 15 of
        ''' the sector (64 / 8 = 8).
        ''' </summary>
        Public SCRATCHPAD_V_CUTOFF_PREDICTED As Double   '' [127..64]

        ''' <summary>
        ''' Member n = 2 covers 128..191, which are bytes 16 to 23. Each step down the run adds 64
        ''' bits, or 8 bytes, to the start.
        ''' </summary>
        Public SCRATCHPAD_V_FULL_PREDICTED As Double   '' [191..128]

        ''' <summary>
        ''' The first 34 Doubles of this sector sit back to back, so member n covers bits n × 64 to
        ''' n × 64 + 63. This one is n = 3, giving 192..255. A Double represents whole numbers
        ''' exactly only up to 2^53 (9,007,199,254,740,992), so anything wider than that does not
        ''' round-trip through these members.
        ''' </summary>
        Public SCRATCHPAD_OCV_ESTIMATE As Double   '' [255..192]

        ''' <summary>
        ''' Member n = 4: 4 × 64 = 256, so this slot starts at byte 32 of the sector.
        ''' </summary>
        Public SCRATCHPAD_RSLOW_DROP As Double   '' [319..256]

        ''' <summary>
        ''' Member n = 5 starts at bit 320, byte 40. VOLTAGE_OLD and CURRENT_OLD are neighbouring
        ''' slots exactly 64 bits apart.
        ''' </summary>
        Public SCRATCHPAD_VOLTAGE_OLD As Double   '' [383..320]

        ''' <summary>
        ''' Member n = 6, bits 384..447, bytes 48 to 55.
        ''' </summary>
        Public SCRATCHPAD_CURRENT_OLD As Double   '' [447..384]

        ''' <summary>
        ''' Member n = 7 ends at bit 511, so the first eight Doubles fill exactly 512 bits, or 64
        ''' bytes.
        ''' </summary>
        Public SCRATCHPAD_CURRENT_AVG_FULL As Double   '' [511..448]

        ''' <summary>
        ''' Member n = 8 opens the second group of eight at bit 512, byte 64.
        ''' </summary>
        Public SCRATCHPAD_B_TEMPERATURE As Double   '' [575..512]

        ''' <summary>
        ''' Member n = 9: 9 × 64 = 576, byte 72.
        ''' </summary>
        Public SCRATCHPAD_TEMP_LAST_TRACK As Double   '' [639..576]

        ''' <summary>
        ''' Member n = 10, bits 640..703, bytes 80 to 87.
        ''' </summary>
        Public SCRATCHPAD_ESR_ACTUAL As Double   '' [703..640]

        ''' <summary>
        ''' Member n = 11, bits 704..767. This RSLOW slot is separate storage from RSLOW_DROP at
        ''' 256..319.
        ''' </summary>
        Public SCRATCHPAD_RSLOW As Double   '' [767..704]

        ''' <summary>
        ''' Member n = 12 begins at bit 768, byte 96.
        ''' </summary>
        Public SCRATCHPAD_COUNTER_IMPTR As Double   '' [831..768]

        ''' <summary>
        ''' Member n = 13 begins at bit 832, byte 104. COUNTER_IMPTR and COUNTER_PULSE are adjacent
        ''' 64-bit slots.
        ''' </summary>
        Public SCRATCHPAD_COUNTER_PULSE As Double   '' [895..832]

        ''' <summary>
        ''' Member n = 14, bits 896..959, bytes 112 to 119.
        ''' </summary>
        Public SCRATCHPAD_IRQ_DELTASOC_PREVIOUS As Double   '' [959..896]

        ''' <summary>
        ''' Member n = 15 ends at bit 1023, so the first 16 Doubles fill 1024 bits, or 128 bytes.
        ''' </summary>
        Public SCRATCHPAD_CAP_LEARNING_COUNTER As Double   '' [1023..960]

        ''' <summary>
        ''' Member n = 16 starts the second block of 1024 bits at bit 1024, byte 128.
        ''' </summary>
        Public SCRATCHPAD_VACT_INT_ERROR As Double   '' [1087..1024]

        ''' <summary>
        ''' Member n = 17, bits 1088..1151. SOC_CUTOFF and SOC_FULL sit in adjacent slots 64 bits
        ''' apart.
        ''' </summary>
        Public SCRATCHPAD_SOC_CUTOFF As Double   '' [1151..1088]

        ''' <summary>
        ''' Member n = 18, bits 1152..1215, bytes 144 to 151.
        ''' </summary>
        Public SCRATCHPAD_SOC_FULL As Double   '' [1215..1152]

        ''' <summary>
        ''' Member n = 19, bits 1216..1279.
        ''' </summary>
        Public SCRATCHPAD_SOC_AUTORECHARGE_TEMP As Double   '' [1279..1216]

        ''' <summary>
        ''' Member n = 20: 20 × 64 = 1280, byte 160.
        ''' </summary>
        Public SCRATCHPAD_BATTERY_SOC As Double   '' [1343..1280]

        ''' <summary>
        ''' Member n = 21, bits 1344..1407, bytes 168 to 175.
        ''' </summary>
        Public SCRATCHPAD_CC_SOC As Double   '' [1407..1344]

        ''' <summary>
        ''' Member n = 22, bits 1408..1471.
        ''' </summary>
        Public SCRATCHPAD_SOC_SYSTEM As Double   '' [1471..1408]

        ''' <summary>
        ''' Member n = 23, bits 1472..1535, bytes 184 to 191.
        ''' </summary>
        Public SCRATCHPAD_SOC_MONOTONIC As Double   '' [1535..1472]

        ''' <summary>
        ''' Member n = 24 starts at bit 1536, byte 192.
        ''' </summary>
        Public SCRATCHPAD_CC_TO_SOC_COEFFICIENT As Double   '' [1599..1536]

        ''' <summary>
        ''' Member n = 25, bits 1600..1663, bytes 200 to 207.
        ''' </summary>
        Public SCRATCHPAD_ACTUAL_CAPACITY_MAH As Double   '' [1663..1600]

        ''' <summary>
        ''' Member n = 26, bits 1664..1727. LEARNING_START_BSOC and LEARNING_START_SOC_CC are
        ''' adjacent slots.
        ''' </summary>
        Public SCRATCHPAD_LEARNING_START_BSOC As Double   '' [1727..1664]

        ''' <summary>
        ''' Member n = 27, bits 1728..1791.
        ''' </summary>
        Public SCRATCHPAD_LEARNING_START_SOC_CC As Double   '' [1791..1728]

        ''' <summary>
        ''' Member n = 28: 28 × 64 = 1792, byte 224.
        ''' </summary>
        Public SCRATCHPAD_COUNTER_TEMPERATURE As Double   '' [1855..1792]

        ''' <summary>
        ''' Member n = 29, bits 1856..1919. The two FILTERED values are neighbouring slots 64 bits
        ''' apart.
        ''' </summary>
        Public SCRATCHPAD_VBATT_FILTERED As Double   '' [1919..1856]

        ''' <summary>
        ''' Member n = 30, bits 1920..1983, byte 240.
        ''' </summary>
        Public SCRATCHPAD_IBATT_FILTERED As Double   '' [1983..1920]

        ''' <summary>
        ''' Member n = 31 ends at bit 2047, so 32 Doubles fill 2048 bits, or 256 bytes.
        ''' </summary>
        Public SCRATCHPAD_CURRENT_CC_SHADOW As Double   '' [2047..1984]

        ''' <summary>
        ''' Member n = 32 starts at bit 2048, byte 256.
        ''' </summary>
        Public SCRATCHPAD_LATEST_RSERIES As Double   '' [2111..2048]

        ''' <summary>
        ''' Member n = 33 takes bytes 264 to 271 (2112 / 8 = 264).
        ''' </summary>
        Public SCRATCHPAD_LATEST_OCV_ESTIMATE As Double   '' [2175..2112]

        ''' <summary>
        ''' The 64-bit run ends at bit 2175 (34 × 64 = 2176 bits). From here the labels mix 16-bit
        ''' words and 64-bit values. An Integer (Int32) holds a full 16-bit word from 0 to 65535
        ''' without reaching its sign bit.
        ''' </summary>
        Public SCRATCHPAD_EMPTY_ADD_77_TO_77 As Integer   '' [2191..2176]

        ''' <summary>
        ''' A 16-bit slot at 2192..2207, bytes 274 and 275. It follows straight on from the slot
        ''' that ends at 2191.
        ''' </summary>
        Public SCRATCHPAD_EMPTY_ADD_78_TO_78 As Integer   '' [2207..2192]

        ''' <summary>
        ''' This starts at bit 2208 because the two 16-bit slots before it take 2176..2207 (2176 + 2
        ''' × 16 = 2208).
        ''' </summary>
        Public SCRATCHPAD_BATTERY_CYCLE_NUMBER As Double   '' [2271..2208]

        ''' <summary>
        ''' This 16-bit slot begins at 2272, one bit past the end of BATTERY_CYCLE_NUMBER at 2271,
        ''' so it takes bytes 284 and 285.
        ''' </summary>
        Public SCRATCHPAD_EMPTY_ADD_81_TO_81 As Integer   '' [2287..2272]

        ''' <summary>
        ''' This member is a Double, but its label spans only 32 bits (2319 − 2288 + 1 = 32).
        ''' </summary>
        Public SCRATCHPAD_THERM_GOC_OUT As Double   '' [2319..2288]

        ''' <summary>
        ''' This 16-bit slot begins at 2320, one bit past the end of THERM_GOC_OUT at 2319, so it
        ''' takes bytes 290 and 291. BID_DETECT_VALUE follows at 2336.
        ''' </summary>
        Public SCRATCHPAD_EMPTY_ADD_84_TO_84 As Integer   '' [2335..2320]

        ''' <summary>
        ''' The label spans the full 64 bits 2336..2399. The ADDITIONAL and status members below are
        ''' labelled with bits at or just past the top of this range, so read them against their own
        ''' labels.
        ''' </summary>
        Public SCRATCHPAD_BID_DETECT_VALUE As Double   '' [2399..2336]
        ''' <summary>
        ''' This Integer is labelled with 8 bits, 2400..2407, so it holds 0 to 255. Bit 2400 is 300
        ''' × 8, so the label starts exactly on byte 300.
        ''' </summary>
        Public SCRATCHPAD_BID_DETECT_ADDITIONAL As Integer   '' [2407..2400]   'First 8 bits of the BID_DETECT_VALUE
        ''' <summary>
        ''' This member and BID_DETECT_ADDITIONAL carry the same bit label, 2400..2407, but they are
        ''' separate members of the structure. Setting one leaves the other unchanged.
        ''' </summary>
        Public SCRATCHPAD_BID_DETECT_ADDITIONAL_CURRENT As Integer   '' [2407..2400]   'First 8 bits of the BID_DETECT_VALUE
        ''' <summary>
        ''' This is a 4-bit label, 2395..2398, so its Integer holds 0 to 15. Its bits fall inside
        ''' the 2336..2399 label of BID_DETECT_VALUE, but it is a member of its own and is stored
        ''' apart from that Double.
        ''' </summary>
        Public SCRATCHPAD_BID_DETECT_ADDITIONAL_STATUS_BATTERY_ID_4P As Integer   '' [2398..2395]   'Bit 3..0 -> 4P 3P 2P 1P , '''/NOT IN USE/'''
        ''' <summary>
        ''' The four Booleans that start here each take one bit, 2400 to 2403 in listing order. That
        ''' is the low half of the 2400..2407 label used by the two ADDITIONAL Integers. Each flag
        ''' keeps its own value, so setting one does not change those Integers.
        ''' </summary>
        Public SCRATCHPAD_BID_DETECT_ADDITIONAL_STATUS_BID_SMART As Boolean   '' [2400..2400]   '' BID Smart
        Public SCRATCHPAD_BID_DETECT_ADDITIONAL_STATUS_BID_UNKNOWN As Boolean   '' [2401..2401]   ''BID Unknown
        Public SCRATCHPAD_BID_DETECT_ADDITIONAL_STATUS_BID_SHORT As Boolean   '' [2402..2402]   ''BID Short
        ''' <summary>
        ''' POSSIBLE_MISSING is the fourth flag, at 2403. The next label, USB_ID_VALID_VALUE, starts
        ''' at 2404.
        ''' </summary>
        Public SCRATCHPAD_BID_DETECT_ADDITIONAL_STATUS_BID_POSSIBLE_MISSING As Boolean   '' [2403..2403]   '' BID Possible Missing

        ''' <summary>
        ''' This label is 64 bits wide (2467 − 2404 + 1). It starts at 2404, which is byte 300 plus
        ''' 4 bits, so it does not begin on a byte boundary. No member is labelled with bits
        ''' 2468..2479, and the next label begins at 2480.
        ''' </summary>
        Public SCRATCHPAD_USB_ID_VALID_VALUE As Double   '' [2467..2404]

        ''' <summary>
        ''' A 16-bit slot at 2480..2495, which is bytes 310 and 311 (2480 / 8 = 310).
        ''' </summary>
        Public SCRATCHPAD_EMPTY_ADD_90_TO_91 As Integer   '' [2495..2480]

        ''' <summary>
        ''' A 16 bit slot at 2496..2511, bytes 312 and 313. It ends one bit before
        ''' RESTORE_BATTERY_INFO starts at 2512.
        ''' </summary>
        Public SCRATCHPAD_EMPTY_ADD_92_TO_93 As Integer   '' [2511..2496]

        ''' <summary>
        ''' This is a 16-bit word covering 2512..2527. The STATUS, READY and flag members below are
        ''' carved from bits at and just above this word.
        ''' </summary>
        Public SCRATCHPAD_RESTORE_BATTERY_INFO As Integer   '' [2527..2512]
        ''' <summary>
        ''' This is a 4-bit label, so it holds 0 to 15. Counted from the start of the word at 2512,
        ''' it covers positions 9 to 12 (2521 − 2512 = 9).
        ''' </summary>
        Public SCRATCHPAD_RESTORE_BATTERY_INFO_STATUS_BATTERY_ID As Integer   '' [2524..2521]   'Bit 2..0 -> 3P 2P 1P , '''/NOT IN USE/'''
        ''' <summary>
        ''' This is a 2-bit label, so it holds 0 to 3, at word positions 12 and 13. Bit 2524 is also
        ''' the top bit of the STATUS_BATTERY_ID label, but the two Integers are stored apart, so
        ''' writing one leaves the other unchanged.
        ''' </summary>
        Public SCRATCHPAD_RESTORE_BATTERY_INFO_SYSTEM_STATUS As Integer   '' [2525..2524]   'Bit 2..0 -> Init QMax Each 100 Cycle Battery Reset, 3P 2P 1P
        ''' <summary>
        ''' READY sits at word position 14 (2526 − 2512). Position 15, bit 2527, has no member of
        ''' its own.
        ''' </summary>
        Public SCRATCHPAD_RESTORE_BATTERY_INFO_READY As Boolean   '' [2526..2526]

        ''' <summary>
        ''' Bit 2528 is the first bit past the word's end at 2527. It is bit 0 of byte 316 (2528 / 8
        ''' = 316).
        ''' </summary>
        Public SCRATCHPAD_RESTORE_BATTERY_INFO_CHK_STATUS_BOOT_DONE As Boolean   '' [2528..2528]

        ''' <summary>
        ''' INTEGRITY_BIT takes bit 2529, so RESTORE_MSYS_SOC starts right after it at 2530.
        ''' </summary>
        Public SCRATCHPAD_RESTORE_BATTERY_INFO_INTEGRITY_BIT As Boolean   '' [2529..2529]

        ''' <summary>
        ''' Everything from here to RESTORE_FULL_SOC sits exactly 688 bits below its LATEST twin.
        ''' For example, RESTORE_MSYS_SOC starts at bit 2530 and LATEST_MSYS_SOC at 2530 + 688 =
        ''' 3218. A layout change in one block keeps that spacing only if the other block changes
        ''' the same way.
        ''' </summary>
        Public SCRATCHPAD_RESTORE_MSYS_SOC As Double   '' [2593..2530]

        ''' <summary>
        ''' Starts at 2594 = 2530 + 64. Its twin, LATEST_CAPACITY, starts at 2594 + 688 = 3282.
        ''' </summary>
        Public SCRATCHPAD_RESTORE_CAPACITY As Double   '' [2657..2594]

        ''' <summary>
        ''' Starts at 2658, and LATEST_RSLOW_DROP starts at 2658 + 688 = 3346. This slot is separate
        ''' from SCRATCHPAD_RSLOW_DROP at 256..319.
        ''' </summary>
        Public SCRATCHPAD_RESTORE_RSLOW_DROP As Double   '' [2721..2658]

        ''' <summary>
        ''' Starts at 2722, the fourth of the six RESTORE Doubles. Its twin, LATEST_SOC, starts at
        ''' 2722 + 688 = 3410.
        ''' </summary>
        Public SCRATCHPAD_RESTORE_SOC As Double   '' [2785..2722]

        ''' <summary>
        ''' Starts at 2786. Its twin, LATEST_CUTOFF_SOC, starts at 2786 + 688 = 3474.
        ''' </summary>
        Public SCRATCHPAD_RESTORE_CUTOFF_SOC As Double   '' [2849..2786]

        ''' <summary>
        ''' The six RESTORE Doubles cover 2530..2913, which is 6 × 64 = 384 bits. The next label
        ''' starts at 2928, so bits 2914..2927 carry no member.
        ''' </summary>
        Public SCRATCHPAD_RESTORE_FULL_SOC As Double   '' [2913..2850]

        ''' <summary>
        ''' EMPTY_ADD members are 16-bit slots with no named meaning. They keep the sequence of
        ''' slots complete, so the members after them keep their place in order.
        ''' </summary>
        Public SCRATCHPAD_EMPTY_ADD_103_TO_104 As Integer   '' [2943..2928]

        ''' <summary>
        ''' A 16-bit slot at 2944..2959, bytes 368 and 369. AUXTEMPREG0 follows straight on at 2960.
        ''' </summary>
        Public SCRATCHPAD_EMPTY_ADD_105_TO_106 As Integer   '' [2959..2944]

        ''' <summary>
        ''' AUXTEMPREG0 to AUXTEMPREG9 are ten 16-bit words, 2960..3119. That is 160 bits, or 10 ×
        ''' 16, in register-number order.
        ''' </summary>
        Public SCRATCHPAD_AUXTEMPREG0 As Integer   '' [2975..2960]

        ''' <summary>
        ''' Register k starts at 2960 + 16 × k. Here k = 1, which gives 2976, byte 372.
        ''' </summary>
        Public SCRATCHPAD_AUXTEMPREG1 As Integer   '' [2991..2976]

        ''' <summary>
        ''' k = 2: 2960 + 32 = 2992.
        ''' </summary>
        Public SCRATCHPAD_AUXTEMPREG2 As Integer   '' [3007..2992]

        ''' <summary>
        ''' k = 3: 2960 + 48 = 3008, byte 376.
        ''' </summary>
        Public SCRATCHPAD_AUXTEMPREG3 As Integer   '' [3023..3008]

        ''' <summary>
        ''' k = 4: 2960 + 64 = 3024.
        ''' </summary>
        Public SCRATCHPAD_AUXTEMPREG4 As Integer   '' [3039..3024]

        ''' <summary>
        ''' k = 5: 2960 + 80 = 3040, byte 380.
        ''' </summary>
        Public SCRATCHPAD_AUXTEMPREG5 As Integer   '' [3055..3040]

        ''' <summary>
        ''' k = 6: 2960 + 96 = 3056.
        ''' </summary>
        Public SCRATCHPAD_AUXTEMPREG6 As Integer   '' [3071..3056]

        ''' <summary>
        ''' k = 7: 2960 + 112 = 3072, byte 384.
        ''' </summary>
        Public SCRATCHPAD_AUXTEMPREG7 As Integer   '' [3087..3072]

        ''' <summary>
        ''' k = 8: 2960 + 128 = 3088.
        ''' </summary>
        Public SCRATCHPAD_AUXTEMPREG8 As Integer   '' [3103..3088]

        ''' <summary>
        ''' k = 9 is the last register: 2960 + 144 = 3104, and it ends at 3119.
        ''' </summary>
        Public SCRATCHPAD_AUXTEMPREG9 As Integer   '' [3119..3104]

        ''' <summary>
        ''' The five EMPTY_ADD slots starting here take 3120..3199, which is 5 × 16 = 80 bits. They
        ''' fill the run up to LATEST_BATTERY_INFO.
        ''' </summary>
        Public SCRATCHPAD_EMPTY_ADD_127_TO_127 As Integer   '' [3135..3120]

        ''' <summary>
        ''' Second of the five slots: 3120 + 16 = 3136, byte 392.
        ''' </summary>
        Public SCRATCHPAD_EMPTY_ADD_128_TO_128 As Integer   '' [3151..3136]

        ''' <summary>
        ''' Third slot: 3120 + 32 = 3152.
        ''' </summary>
        Public SCRATCHPAD_EMPTY_ADD_129_TO_129 As Integer   '' [3167..3152]

        ''' <summary>
        ''' Fourth slot: 3120 + 48 = 3168, byte 396.
        ''' </summary>
        Public SCRATCHPAD_EMPTY_ADD_130_TO_130 As Integer   '' [3183..3168]

        ''' <summary>
        ''' This slot ends at 3199, one bit before LATEST_BATTERY_INFO begins at 3200, which is byte
        ''' 400.
        ''' </summary>
        Public SCRATCHPAD_EMPTY_ADD_131_TO_131 As Integer   '' [3199..3184]

        ''' <summary>
        ''' This is a 16-bit word covering 3200..3215, laid out like RESTORE_BATTERY_INFO and 688
        ''' bits after it (2512 + 688 = 3200).
        ''' </summary>
        Public SCRATCHPAD_LATEST_BATTERY_INFO As Integer   '' [3215..3200]
        ''' <summary>
        ''' Same shape as the RESTORE member: a 4-bit label holding 0 to 15, at word positions 9 to
        ''' 12 (3209 = 2521 + 688).
        ''' </summary>
        Public SCRATCHPAD_LATEST_BATTERY_INFO_STATUS_BATTERY_ID As Integer   '' [3212..3209]   'Bit 2..0 -> 3P 2P 1P , '''/NOT IN USE/'''
        ''' <summary>
        ''' A 2-bit label holding 0 to 3, at positions 12 and 13 (3212 = 2524 + 688). It shares bit
        ''' 3212 with the label above but is stored apart from it.
        ''' </summary>
        Public SCRATCHPAD_LATEST_BATTERY_INFO_SYSTEM_STATUS As Integer   '' [3213..3212]   'Bit 2..0 -> Has To Be Used In FSM To Check for Init QMax Needed Each 100 Cycle Battery Reset, 3P 2P 1P
        ''' <summary>
        ''' Word position 14: 3214 = 2526 + 688.
        ''' </summary>
        Public SCRATCHPAD_LATEST_BATTERY_INFO_READY As Boolean   '' [3214..3214]

        ''' <summary>
        ''' Bit 3216 is the first bit past the word and equals 2528 + 688. It is bit 0 of byte 402.
        ''' </summary>
        Public SCRATCHPAD_LATEST_BATTERY_INFO_CHK_STATUS_BOOT_DONE As Boolean   '' [3216..3216]

        ''' <summary>
        ''' 3217 = 2529 + 688, which lets LATEST_MSYS_SOC start at 3218.
        ''' </summary>
        Public SCRATCHPAD_LATEST_BATTERY_INFO_INTEGRITY_BIT As Boolean   '' [3217..3217]

        ''' <summary>
        ''' The LATEST block mirrors the RESTORE block member for member, 688 bits further on.
        ''' LATEST_FULL_SOC ends at 3601, which is 2913 + 688, matching RESTORE_FULL_SOC ending at
        ''' 2913.
        ''' </summary>
        Public SCRATCHPAD_LATEST_MSYS_SOC As Double   '' [3281..3218]

        ''' <summary>
        ''' Starts at 3282 = 3218 + 64, the second of the six LATEST Doubles.
        ''' </summary>
        Public SCRATCHPAD_LATEST_CAPACITY As Double   '' [3345..3282]

        ''' <summary>
        ''' Starts at 3346 = 2658 + 688, the start of RESTORE_RSLOW_DROP moved by the block spacing.
        ''' </summary>
        Public SCRATCHPAD_LATEST_RSLOW_DROP As Double   '' [3409..3346]

        ''' <summary>
        ''' Starts at 3410 = 2722 + 688.
        ''' </summary>
        Public SCRATCHPAD_LATEST_SOC As Double   '' [3473..3410]

        ''' <summary>
        ''' Starts at 3474 = 2786 + 688.
        ''' </summary>
        Public SCRATCHPAD_LATEST_CUTOFF_SOC As Double   '' [3537..3474]

        ''' <summary>
        ''' Starts at 3538 = 2850 + 688. The six LATEST Doubles cover 3218..3601, which is 384 bits,
        ''' the same width as the six RESTORE Doubles.
        ''' </summary>
        Public SCRATCHPAD_LATEST_FULL_SOC As Double   '' [3601..3538]

        ''' <summary>
        ''' The pairing with the RESTORE block ends here, because no RESTORE member has this name.
        ''' This Double follows straight on at 3602 = 3601 + 1.
        ''' </summary>
        Public SCRATCHPAD_VOLTAGE_SHADOW As Double   '' [3665..3602]

        ''' <summary>
        ''' Starts at 3666 = 3602 + 64. VOLTAGE_SHADOW and CURRENT_SHADOW are adjacent 64-bit slots.
        ''' SCRATCHPAD_CURRENT_CC_SHADOW at 1984..2047 is different storage.
        ''' </summary>
        Public SCRATCHPAD_CURRENT_SHADOW As Double   '' [3729..3666]

        ''' <summary>
        ''' Covers 3730..3793, 64 bits, and ends right before the SBITS word at 3794.
        ''' </summary>
        Public SCRATCHPAD_LATEST_TEMPERATURE As Double   '' [3793..3730]

        ''' <summary>
        ''' This is a 16-bit word covering 3794..3809. The seven flags below take bits 3794..3800,
        ''' one bit each, in the order listed.
        ''' </summary>
        Public SCRATCHPAD_LATEST_SYSTEM_SBITS As Integer   '' [3809..3794]
        ''' <summary>
        ''' Position 0 of the SBITS word. 3794 / 8 = 474.25, so the word does not start on a byte
        ''' boundary: it begins at bit 2 of byte 474.
        ''' </summary>
        Public SCRATCHPAD_LATEST_SYSTEM_SBITS_CHK_STATUS_INT_RESISTANCE_MEASURED As Boolean   '' [3794..3794]

        ''' <summary>
        ''' Position 1 of the word, bit 3795.
        ''' </summary>
        Public SCRATCHPAD_LATEST_SYSTEM_SBITS_STATUS_INT_LOWER_ESR_HIT_LOG As Boolean   '' [3795..3795]

        ''' <summary>
        ''' Position 2. The LOWER and UPPER ESR log flags sit on adjacent bits.
        ''' </summary>
        Public SCRATCHPAD_LATEST_SYSTEM_SBITS_STATUS_INT_UPPER_ESR_HIT_LOG As Boolean   '' [3796..3796]

        ''' <summary>
        ''' Position 3, bit 3797.
        ''' </summary>
        Public SCRATCHPAD_LATEST_SYSTEM_SBITS_STATUS_LOW_TEMPERATURE As Boolean   '' [3797..3797]

        ''' <summary>
        ''' Position 4, bit 3798.
        ''' </summary>
        Public SCRATCHPAD_LATEST_SYSTEM_SBITS_BATTERY_MATCH As Boolean   '' [3798..3798]

        ''' <summary>
        ''' Position 5, bit 3799.
        ''' </summary>
        Public SCRATCHPAD_LATEST_SYSTEM_SBITS_FIRST_ITERATION_DONE As Boolean   '' [3799..3799]

        ''' <summary>
        ''' Position 6, the last flag. The SW_PATCH_OCV_CORRECTION label begins at the next bit,
        ''' 3801, while the SBITS word label runs on to 3809.
        ''' </summary>
        Public SCRATCHPAD_LATEST_SYSTEM_SBITS_CHK_FSM_HALTED As Boolean   '' [3800..3800]

        ''' <summary>
        ''' Offsets here are no longer multiples of 64. This member starts at bit 3801, which is 59
        ''' × 64 + 25. From RESTORE_MSYS_SOC onward, take each member's position from its bit label
        ''' rather than from index × 64.
        ''' </summary>
        Public SCRATCHPAD_SW_PATCH_OCV_CORRECTION As Double   '' [3864..3801]

        ''' <summary>
        ''' Starts at 3865 = 3801 + 64. The SW_PATCH Doubles keep 64-bit spacing from their
        ''' unaligned start.
        ''' </summary>
        Public SCRATCHPAD_SW_PATCH_ESR_VALUE As Double   '' [3928..3865]

        ''' <summary>
        ''' Starts at 3929 = 3801 + 2 × 64.
        ''' </summary>
        Public SCRATCHPAD_SW_PATCH_ESR_CUTOFF As Double   '' [3992..3929]

        ''' <summary>
        ''' Starts at 3993 = 3801 + 3 × 64. It is separate from SCRATCHPAD_RSLOW at 704..767.
        ''' </summary>
        Public SCRATCHPAD_SW_PATCH_RSLOW As Double   '' [4056..3993]

        ''' <summary>
        ''' Starts at 4057 = 3801 + 4 × 64.
        ''' </summary>
        Public SCRATCHPAD_SW_PATCH_CUTOFF_VOLTAGE As Double   '' [4120..4057]

        ''' <summary>
        ''' The sixth SW_PATCH Double starts at 4121 = 3801 + 5 × 64 and ends at 4184. The next
        ''' label, EMPTY_ADD_160_TO_161, also starts at 4184, so bit 4184 appears in both labels.
        ''' </summary>
        Public SCRATCHPAD_SW_PATCH_FULLSOC_VOLTAGE As Double   '' [4184..4121]

        ''' <summary>
        ''' 16 bits wide (4199 − 4184 + 1), starting at 4184, which is byte 523 exactly.
        ''' </summary>
        Public SCRATCHPAD_EMPTY_ADD_160_TO_161 As Integer   '' [4199..4184]

        ''' <summary>
        ''' Starts at 4200, byte 525 exactly. From here each EMPTY_ADD slot takes two whole bytes.
        ''' </summary>
        Public SCRATCHPAD_EMPTY_ADD_162_TO_163 As Integer   '' [4215..4200]

        ''' <summary>
        ''' 4216..4231, bytes 527 and 528.
        ''' </summary>
        Public SCRATCHPAD_EMPTY_ADD_164_TO_165 As Integer   '' [4231..4216]

        ''' <summary>
        ''' 4232..4247, bytes 529 and 530.
        ''' </summary>
        Public SCRATCHPAD_EMPTY_ADD_166_TO_167 As Integer   '' [4247..4232]

        ''' <summary>
        ''' 4248..4263, bytes 531 and 532.
        ''' </summary>
        Public SCRATCHPAD_EMPTY_ADD_168_TO_169 As Integer   '' [4263..4248]

        ''' <summary>
        ''' 4264..4279, bytes 533 and 534.
        ''' </summary>
        Public SCRATCHPAD_EMPTY_ADD_170_TO_171 As Integer   '' [4279..4264]

        ''' <summary>
        ''' 4280..4295, bytes 535 and 536.
        ''' </summary>
        Public SCRATCHPAD_EMPTY_ADD_172_TO_173 As Integer   '' [4295..4280]

        ''' <summary>
        ''' 4296..4311, bytes 537 and 538.
        ''' </summary>
        Public SCRATCHPAD_EMPTY_ADD_174_TO_175 As Integer   '' [4311..4296]

        ''' <summary>
        ''' 4312..4327, bytes 539 and 540.
        ''' </summary>
        Public SCRATCHPAD_EMPTY_ADD_176_TO_177 As Integer   '' [4327..4312]

        ''' <summary>
        ''' 4328..4343, bytes 541 and 542.
        ''' </summary>
        Public SCRATCHPAD_EMPTY_ADD_178_TO_179 As Integer   '' [4343..4328]

        ''' <summary>
        ''' 4344..4359, bytes 543 and 544.
        ''' </summary>
        Public SCRATCHPAD_EMPTY_ADD_180_TO_181 As Integer   '' [4359..4344]

        ''' <summary>
        ''' 4360..4375, bytes 545 and 546.
        ''' </summary>
        Public SCRATCHPAD_EMPTY_ADD_182_TO_183 As Integer   '' [4375..4360]

        ''' <summary>
        ''' 4376..4391, bytes 547 and 548.
        ''' </summary>
        Public SCRATCHPAD_EMPTY_ADD_184_TO_185 As Integer   '' [4391..4376]

        ''' <summary>
        ''' 4392..4407, bytes 549 and 550.
        ''' </summary>
        Public SCRATCHPAD_EMPTY_ADD_186_TO_187 As Integer   '' [4407..4392]

        ''' <summary>
        ''' 4408..4423, bytes 551 and 552. One more slot is left before the end of the sector.
        ''' </summary>
        Public SCRATCHPAD_EMPTY_ADD_188_TO_189 As Integer   '' [4423..4408]

        ''' <summary>
        ''' The scratchpad sector ends at bit 4439, which is 4440 bits or 555 bytes.
        ''' </summary>
        Public SCRATCHPAD_EMPTY_ADD_190_TO_191 As Integer   '' [4439..4424]

#End Region

#Region "Structure Related to Sector 1"

        ''' <summary>
        ''' Offsets start again at 0 here because every sector is counted from its own start. The
        ''' same bracket in two sectors names different storage. Profiles 1 to 4 and the SRAM
        ''' profile in sector 5 share one layout member for member. For example, NOM_CAP_MAH is
        ''' [1855..1792] in all five.
        ''' </summary>
        Public BATTERY_OTP_PROFILE_1_P1COEFF1 As Double   '' [63..0]

        ''' <summary>
        ''' The second Double, bits 64..127, bytes 8 to 15 of this sector.
        ''' </summary>
        Public BATTERY_OTP_PROFILE_1_P1COEFF2 As Double   '' [127..64]

        ''' <summary>
        ''' The third Double, bits 128..191, bytes 16 to 23.
        ''' </summary>
        Public BATTERY_OTP_PROFILE_1_P1COEFF3 As Double   '' [191..128]

        ''' <summary>
        ''' P1COEFF1 to P1COEFF4 fill 0..255, which is 4 × 64 = 256 bits, or 32 bytes.
        ''' </summary>
        Public BATTERY_OTP_PROFILE_1_P1COEFF4 As Double   '' [255..192]

        ''' <summary>
        ''' The P2 group of four starts at bit 256, byte 32.
        ''' </summary>
        Public BATTERY_OTP_PROFILE_1_P2COEFF1 As Double   '' [319..256]

        ''' <summary>
        ''' P2COEFF2 is at 256 + 64 = 320.
        ''' </summary>
        Public BATTERY_OTP_PROFILE_1_P2COEFF2 As Double   '' [383..320]

        ''' <summary>
        ''' P2COEFF3 is at 256 + 128 = 384, byte 48.
        ''' </summary>
        Public BATTERY_OTP_PROFILE_1_P2COEFF3 As Double   '' [447..384]

        ''' <summary>
        ''' The P2 group ends at 511, so the P1 and P2 coefficients together fill 64 bytes.
        ''' </summary>
        Public BATTERY_OTP_PROFILE_1_P2COEFF4 As Double   '' [511..448]

        ''' <summary>
        ''' The P3 group starts at bit 512, byte 64.
        ''' </summary>
        Public BATTERY_OTP_PROFILE_1_P3COEFF1 As Double   '' [575..512]

        ''' <summary>
        ''' P3COEFF2 is at 512 + 64 = 576.
        ''' </summary>
        Public BATTERY_OTP_PROFILE_1_P3COEFF2 As Double   '' [639..576]

        ''' <summary>
        ''' P3COEFF3 is at 512 + 128 = 640, byte 80.
        ''' </summary>
        Public BATTERY_OTP_PROFILE_1_P3COEFF3 As Double   '' [703..640]

        ''' <summary>
        ''' The twelve P-coefficients fill 0..767, which is 12 × 64 = 768 bits, or 96 bytes.
        ''' </summary>
        Public BATTERY_OTP_PROFILE_1_P3COEFF4 As Double   '' [767..704]

        ''' <summary>
        ''' Member n = 12 starts at bit 768, byte 96.
        ''' </summary>
        Public BATTERY_OTP_PROFILE_1_OCVJUNCTION_P1P2 As Double   '' [831..768]

        ''' <summary>
        ''' Member n = 13, bits 832..895.
        ''' </summary>
        Public BATTERY_OTP_PROFILE_1_OCVJUNCTION_P2P3 As Double   '' [895..832]

        ''' <summary>
        ''' Member n = 14, bits 896..959, byte 112.
        ''' </summary>
        Public BATTERY_OTP_PROFILE_1_CHARGE_OCV_COMP_DELTA As Double   '' [959..896]

        ''' <summary>
        ''' Member n = 15 ends at 1023, so the first 16 Doubles fill 128 bytes. The HI value comes
        ''' before the LOW value.
        ''' </summary>
        Public BATTERY_OTP_PROFILE_1_OCV_DISCH_TO_CH_C1_HI As Double   '' [1023..960]

        ''' <summary>
        ''' Member n = 16, bits 1024..1087, byte 128.
        ''' </summary>
        Public BATTERY_OTP_PROFILE_1_OCV_DISCH_TO_CH_C1_LOW As Double   '' [1087..1024]

        ''' <summary>
        ''' Member n = 17 starts at 1088, byte 136.
        ''' </summary>
        Public BATTERY_OTP_PROFILE_1_CHARGE_P1COEFF4 As Double   '' [1151..1088]

        ''' <summary>
        ''' Member n = 18 starts at 1152, byte 144.
        ''' </summary>
        Public BATTERY_OTP_PROFILE_1_CHARGE_P2COEFF1 As Double   '' [1215..1152]

        ''' <summary>
        ''' Member n = 19, bits 1216..1279.
        ''' </summary>
        Public BATTERY_OTP_PROFILE_1_CHARGE_P2COEFF2 As Double   '' [1279..1216]

        ''' <summary>
        ''' Member n = 20, bits 1280..1343, byte 160.
        ''' </summary>
        Public BATTERY_OTP_PROFILE_1_CHARGE_P2COEFF3 As Double   '' [1343..1280]

        ''' <summary>
        ''' CHARGE_P2COEFF1 to CHARGE_P2COEFF4 fill 1152..1407, which is 256 bits.
        ''' </summary>
        Public BATTERY_OTP_PROFILE_1_CHARGE_P2COEFF4 As Double   '' [1407..1344]

        ''' <summary>
        ''' The CHARGE_P3 group starts at 1408, member n = 22, byte 176.
        ''' </summary>
        Public BATTERY_OTP_PROFILE_1_CHARGE_P3COEFF1 As Double   '' [1471..1408]

        ''' <summary>
        ''' Member n = 23, bits 1472..1535.
        ''' </summary>
        Public BATTERY_OTP_PROFILE_1_CHARGE_P3COEFF2 As Double   '' [1535..1472]

        ''' <summary>
        ''' Member n = 24, bits 1536..1599, byte 192.
        ''' </summary>
        Public BATTERY_OTP_PROFILE_1_CHARGE_P3COEFF3 As Double   '' [1599..1536]

        ''' <summary>
        ''' CHARGE_P3COEFF4 is member n = 25 and ends at 1663.
        ''' </summary>
        Public BATTERY_OTP_PROFILE_1_CHARGE_P3COEFF4 As Double   '' [1663..1600]

        ''' <summary>
        ''' Member n = 26 starts at 1664, byte 208. Here too the HI value comes before the LOW
        ''' value.
        ''' </summary>
        Public BATTERY_OTP_PROFILE_1_OCV_DISCH_TO_CH_SOC_POINT_HI As Double   '' [1727..1664]

        ''' <summary>
        ''' Member n = 27, bits 1728..1791.
        ''' </summary>
        Public BATTERY_OTP_PROFILE_1_OCV_DISCH_TO_CH_SOC_POINT_LOW As Double   '' [1791..1728]

        ''' <summary>
        ''' Member n = 28: 28 × 64 = 1792, byte 224.
        ''' </summary>
        Public BATTERY_OTP_PROFILE_1_NOM_CAP_MAH As Double   '' [1855..1792]

        ''' <summary>
        ''' Member n = 29, bits 1856..1919.
        ''' </summary>
        Public BATTERY_OTP_PROFILE_1_BATTERY_ESR As Double   '' [1919..1856]

        ''' <summary>
        ''' Member n = 30, bits 1920..1983, byte 240.
        ''' </summary>
        Public BATTERY_OTP_PROFILE_1_CC_TO_CV As Double   '' [1983..1920]

        ''' <summary>
        ''' Member n = 31 ends at 2047, so 32 Doubles fill 256 bytes.
        ''' </summary>
        Public BATTERY_OTP_PROFILE_1_TERMCURRENT As Double   '' [2047..1984]

        ''' <summary>
        ''' Member n = 32 starts at byte 256. DISC_OCV_COMP_C1 to C4 fill 2048..2303.
        ''' </summary>
        Public BATTERY_OTP_PROFILE_1_DISC_OCV_COMP_C1 As Double   '' [2111..2048]

        Public BATTERY_OTP_PROFILE_1_DISC_OCV_COMP_C2 As Double   '' [2175..2112]

        Public BATTERY_OTP_PROFILE_1_DISC_OCV_COMP_C3 As Double   '' [2239..2176]

        ''' <summary>
        ''' C4 ends at 2303, closing the four discharge coefficients (4 × 64 = 256 bits).
        ''' </summary>
        Public BATTERY_OTP_PROFILE_1_DISC_OCV_COMP_C4 As Double   '' [2303..2240]

        ''' <summary>
        ''' CHARGE_OCV_COMP_C1 to C4 are members n = 36 to 39 and fill 2304..2559, starting at byte
        ''' 288.
        ''' </summary>
        Public BATTERY_OTP_PROFILE_1_CHARGE_OCV_COMP_C1 As Double   '' [2367..2304]

        Public BATTERY_OTP_PROFILE_1_CHARGE_OCV_COMP_C2 As Double   '' [2431..2368]

        Public BATTERY_OTP_PROFILE_1_CHARGE_OCV_COMP_C3 As Double   '' [2495..2432]

        ''' <summary>
        ''' This ends at 2559, so 40 Doubles, or 320 bytes, lie before the next member.
        ''' </summary>
        Public BATTERY_OTP_PROFILE_1_CHARGE_OCV_COMP_C4 As Double   '' [2559..2496]

        ''' <summary>
        ''' Member n = 40 starts at 2560. The four SOC_CORRECTION Doubles fill 2560..2815: the
        ''' discharge pair first, then the charge pair.
        ''' </summary>
        Public BATTERY_OTP_PROFILE_1_DISC_OCV_COMP_SOC_CORRECTION_C0 As Double   '' [2623..2560]

        Public BATTERY_OTP_PROFILE_1_DISC_OCV_COMP_SOC_CORRECTION_CX As Double   '' [2687..2624]

        ''' <summary>
        ''' Member n = 42 starts at 2688, byte 336.
        ''' </summary>
        Public BATTERY_OTP_PROFILE_1_CH_OCV_COMP_SOC_CORRECTION_C0 As Double   '' [2751..2688]

        Public BATTERY_OTP_PROFILE_1_CH_OCV_COMP_SOC_CORRECTION_CX As Double   '' [2815..2752]

        ''' <summary>
        ''' Member n = 44 starts at 2816, byte 352.
        ''' </summary>
        Public BATTERY_OTP_PROFILE_1_TEMP_RS_TO_RSLOW_DISCHARGE As Double   '' [2879..2816]

        ''' <summary>
        ''' Member n = 45, bits 2880..2943.
        ''' </summary>
        Public BATTERY_OTP_PROFILE_1_TEMP_RS_TO_RSLOW_CHARGE As Double   '' [2943..2880]

        ''' <summary>
        ''' The four DISCHARGE_TEMP_MORPH Doubles are members n = 46 to 49 and fill 2944..3199.
        ''' </summary>
        Public BATTERY_OTP_PROFILE_1_DISCHARGE_TEMP_MORPH_C1_LOW As Double   '' [3007..2944]

        Public BATTERY_OTP_PROFILE_1_DISCHARGE_TEMP_MORPH_C2_LOW As Double   '' [3071..3008]

        ''' <summary>
        ''' Member n = 48 starts at 3072, byte 384. The discharge names say UPPER where the charge
        ''' names say HIGH.
        ''' </summary>
        Public BATTERY_OTP_PROFILE_1_DISCHARGE_TEMP_MORPH_C1_UPPER As Double   '' [3135..3072]

        Public BATTERY_OTP_PROFILE_1_DISCHARGE_TEMP_MORPH_C2_UPPER As Double   '' [3199..3136]

        ''' <summary>
        ''' The four CHARGE_TEMP_MORPH Doubles are members n = 50 to 53 and fill 3200..3455,
        ''' starting at byte 400.
        ''' </summary>
        Public BATTERY_OTP_PROFILE_1_CHARGE_TEMP_MORPH_C1_LOW As Double   '' [3263..3200]

        Public BATTERY_OTP_PROFILE_1_CHARGE_TEMP_MORPH_C2_LOW As Double   '' [3327..3264]

        Public BATTERY_OTP_PROFILE_1_CHARGE_TEMP_MORPH_C1_HIGH As Double   '' [3391..3328]

        Public BATTERY_OTP_PROFILE_1_CHARGE_TEMP_MORPH_C2_HIGH As Double   '' [3455..3392]

        ''' <summary>
        ''' Member n = 54 starts at 3456, byte 432.
        ''' </summary>
        Public BATTERY_OTP_PROFILE_1_RSLOW_COMP_ALONG_SOC_C1 As Double   '' [3519..3456]

        ''' <summary>
        ''' Member n = 55, bits 3520..3583.
        ''' </summary>
        Public BATTERY_OTP_PROFILE_1_RSLOW_COMP_ALONG_SOC_C2 As Double   '' [3583..3520]

        ''' <summary>
        ''' Member n = 56 starts at 3584, byte 448.
        ''' </summary>
        Public BATTERY_OTP_PROFILE_1_RSLOW_LOW_SOC_COMP_TH As Double   '' [3647..3584]

        ''' <summary>
        ''' CUTOFF_RPRED_C1 and C2 are members n = 57 and 58, at 3648 and 3712.
        ''' </summary>
        Public BATTERY_OTP_PROFILE_1_CUTOFF_RPRED_C1 As Double   '' [3711..3648]

        Public BATTERY_OTP_PROFILE_1_CUTOFF_RPRED_C2 As Double   '' [3775..3712]

        ''' <summary>
        ''' Member n = 59, bits 3776..3839.
        ''' </summary>
        Public BATTERY_OTP_PROFILE_1_FULL_RS_COMP As Double   '' [3839..3776]

        ''' <summary>
        ''' Member n = 60 starts at 3840, byte 480.
        ''' </summary>
        Public BATTERY_OTP_PROFILE_1_SOC_SYS_MINIMUM As Double   '' [3903..3840]

        ''' <summary>
        ''' Member n = 61, bits 3904..3967.
        ''' </summary>
        Public BATTERY_OTP_PROFILE_1_LOW_TEMP_THRESHOLD As Double   '' [3967..3904]

        ''' <summary>
        ''' Member n = 62. The two INIT_PATCH Doubles are adjacent and cover 3968..4095.
        ''' </summary>
        Public BATTERY_OTP_PROFILE_1_SOC_CUTOFF_INIT_PATCH As Double   '' [4031..3968]

        ''' <summary>
        ''' Member n = 63 ends at 4095, so 64 Doubles fill 4096 bits, or 512 bytes.
        ''' </summary>
        Public BATTERY_OTP_PROFILE_1_SOC_FULL_INIT_PATCH As Double   '' [4095..4032]

        ''' <summary>
        ''' Member n = 64 starts at 4096, byte 512. It is the last member of the profile labelled
        ''' with a full 64 bits on a 64-bit boundary.
        ''' </summary>
        Public BATTERY_OTP_PROFILE_1_CURRENT_FILTER_TAU As Double   '' [4159..4096]

        ''' <summary>
        ''' TAU_RSLOW is 56 bits (4215 − 4160 + 1). The four one-bit flags after it take 4216..4219,
        ''' so together they fill 4160..4219 before OCV_COMP_CFG1 starts at 4220.
        ''' </summary>
        Public BATTERY_OTP_PROFILE_1_CURRENT_FILTER_TAU_TAU_RSLOW As Double   '' [4215..4160]
        ''' <summary>
        ''' The first flag after the 56-bit TAU_RSLOW: 4216 = 4160 + 56. That is byte 527 exactly.
        ''' </summary>
        Public BATTERY_OTP_PROFILE_1_CURRENT_FILTER_TAU_R_SERIES_PRED_FULL_COMP_EN As Boolean   '' [4216..4216]

        ''' <summary>
        ''' Bit 4217, the second of the four TAU flags.
        ''' </summary>
        Public BATTERY_OTP_PROFILE_1_CURRENT_FILTER_TAU_OCV_MODE As Boolean   '' [4217..4217]

        ''' <summary>
        ''' Bit 4218. The HIGH_SOC and LOW_SOC flags are adjacent.
        ''' </summary>
        Public BATTERY_OTP_PROFILE_1_CURRENT_FILTER_TAU_OCV_CHARGE_COMPENSATION_HIGH_SOC As Boolean   '' [4218..4218]

        ''' <summary>
        ''' Bit 4219, the last bit before OCV_COMP_CFG1.
        ''' </summary>
        Public BATTERY_OTP_PROFILE_1_CURRENT_FILTER_TAU_OCV_CHARGE_COMPENSATION_LOW_SOC As Boolean   '' [4219..4219]

        ''' <summary>
        ''' This word is labelled as 12 bits (4231 − 4220 + 1). The eight flags below take
        ''' 4220..4227 in listing order, so bits 4228..4231 have no named member.
        ''' </summary>
        Public BATTERY_OTP_PROFILE_1_OCV_COMP_CFG1 As Integer   '' [4231..4220]
        ''' <summary>
        ''' Position 0 of CFG1, at bit 4220. 4220 / 8 = 527.5, so the word starts in the upper half
        ''' of byte 527.
        ''' </summary>
        Public BATTERY_OTP_PROFILE_1_OCV_COMP_CFG1_OCV_TCOMP_DISCH_HALF_SELECTOR As Boolean   '' [4220..4220]

        ''' <summary>
        ''' Position 1. DISCH_HALF_SELECTOR and DISCH_ONLY_HALF are adjacent.
        ''' </summary>
        Public BATTERY_OTP_PROFILE_1_OCV_COMP_CFG1_OCV_TCOMP_DISCH_ONLY_HALF As Boolean   '' [4221..4221]

        ''' <summary>
        ''' Position 2, bit 4222.
        ''' </summary>
        Public BATTERY_OTP_PROFILE_1_OCV_COMP_CFG1_OCV_TCOMP_CH_HALF_SELECTOR As Boolean   '' [4222..4222]

        ''' <summary>
        ''' Position 3. The four HALF flags fill 4220..4223.
        ''' </summary>
        Public BATTERY_OTP_PROFILE_1_OCV_COMP_CFG1_OCV_TCOMP_CH_ONLY_HALF As Boolean   '' [4223..4223]

        ''' <summary>
        ''' Position 4, bit 4224, which is bit 0 of byte 528.
        ''' </summary>
        Public BATTERY_OTP_PROFILE_1_OCV_COMP_CFG1_OCV_TCOMP_EN_DISCH As Boolean   '' [4224..4224]

        ''' <summary>
        ''' Position 5, bit 4225. The EN_DISCH and EN_CH flags are adjacent.
        ''' </summary>
        Public BATTERY_OTP_PROFILE_1_OCV_COMP_CFG1_OCV_TCOMP_EN_CH As Boolean   '' [4225..4225]

        ''' <summary>
        ''' Position 6, bit 4226.
        ''' </summary>
        Public BATTERY_OTP_PROFILE_1_OCV_COMP_CFG1_OCV_TCOMP_DISCH_ENABLE_C3 As Boolean   '' [4226..4226]

        ''' <summary>
        ''' Position 7, the last of the eight flags.
        ''' </summary>
        Public BATTERY_OTP_PROFILE_1_OCV_COMP_CFG1_OCV_TCOMP_CH_ENABLE_C3 As Boolean   '' [4227..4227]

        ''' <summary>
        ''' This word is labelled as 12 bits (4243 − 4232 + 1). Its eight flags take 4232..4239 in
        ''' listing order, and bits 4240..4243 have no named member.
        ''' </summary>
        Public BATTERY_OTP_PROFILE_1_OCV_COMP_CFG2 As Integer   '' [4243..4232]
        ''' <summary>
        ''' Position 0 of CFG2, at bit 4232, which is bit 0 of byte 529.
        ''' </summary>
        Public BATTERY_OTP_PROFILE_1_OCV_COMP_CFG2_OCV_TCOMP_SOC_DISCH As Boolean   '' [4232..4232]

        ''' <summary>
        ''' Position 1, bit 4233.
        ''' </summary>
        Public BATTERY_OTP_PROFILE_1_OCV_COMP_CFG2_OCV_TCOMP_SOC_DISCH_HALF_SELECTOR_EN As Boolean   '' [4233..4233]

        ''' <summary>
        ''' Position 2, bit 4234.
        ''' </summary>
        Public BATTERY_OTP_PROFILE_1_OCV_COMP_CFG2_OCV_TCOMP_SOC_DISCH_HALF_SELECTOR_SIGN As Boolean   '' [4234..4234]

        ''' <summary>
        ''' Position 3. The four DISCH flags fill 4232..4235.
        ''' </summary>
        Public BATTERY_OTP_PROFILE_1_OCV_COMP_CFG2_OCV_TCOMP_DISCHARGE_MAPPING_MODE As Boolean   '' [4235..4235]

        ''' <summary>
        ''' Position 4. The CH flags repeat the DISCH pattern four bits higher: 4236 = 4232 + 4.
        ''' </summary>
        Public BATTERY_OTP_PROFILE_1_OCV_COMP_CFG2_OCV_TCOMP_SOC_CH As Boolean   '' [4236..4236]

        ''' <summary>
        ''' Position 5, bit 4237 = 4233 + 4.
        ''' </summary>
        Public BATTERY_OTP_PROFILE_1_OCV_COMP_CFG2_OCV_TCOMP_SOC_CH_HALF_SELECTOR_EN As Boolean   '' [4237..4237]

        ''' <summary>
        ''' Position 6, bit 4238 = 4234 + 4.
        ''' </summary>
        Public BATTERY_OTP_PROFILE_1_OCV_COMP_CFG2_OCV_TCOMP_SOC_CH_HALF_SELECTOR_SIGN As Boolean   '' [4238..4238]

        ''' <summary>
        ''' Position 7, bit 4239 = 4235 + 4, the last named bit of CFG2.
        ''' </summary>
        Public BATTERY_OTP_PROFILE_1_OCV_COMP_CFG2_OCV_TCOMP_CHARGE_MAPPING_MODE As Boolean   '' [4239..4239]

        ''' <summary>
        ''' The eight flags below take one bit each, from 4244 upward in listing order.
        ''' </summary>
        Public BATTERY_OTP_PROFILE_1_RSLOW_SETTING_BITS_1 As Integer   '' [4255..4244]
        ''' <summary>
        ''' Position 0 of the RSLOW_SETTING_BITS_1 label, at bit 4244. 4244 / 8 = 530.5, so it
        ''' starts in the upper half of byte 530.
        ''' </summary>
        Public BATTERY_OTP_PROFILE_1_RSLOW_SETTING_BITS_1_OCV_TCOMP_SOC_DISCH_CX_IS_C2 As Boolean   '' [4244..4244]

        ''' <summary>
        ''' Bit 4245. The DISCH and CH CX_IS_C2 flags are adjacent.
        ''' </summary>
        Public BATTERY_OTP_PROFILE_1_RSLOW_SETTING_BITS_1_OCV_TCOMP_SOC_CH_CX_IS_C2 As Boolean   '' [4245..4245]

        ''' <summary>
        ''' Bit 4246. The RSLOW_LOW_SOC flags come in pairs, CH first and then DISCH.
        ''' </summary>
        Public BATTERY_OTP_PROFILE_1_RSLOW_SETTING_BITS_1_RSLOW_LOW_SOC_CH As Boolean   '' [4246..4246]

        ''' <summary>
        ''' Bit 4247, the C2_EN flag for the CH pair.
        ''' </summary>
        Public BATTERY_OTP_PROFILE_1_RSLOW_SETTING_BITS_1_RSLOW_LOW_SOC_CH_C2_EN As Boolean   '' [4247..4247]

        ''' <summary>
        ''' Bit 4248, which is bit 0 of byte 531.
        ''' </summary>
        Public BATTERY_OTP_PROFILE_1_RSLOW_SETTING_BITS_1_RSLOW_LOW_SOC_DISCH As Boolean   '' [4248..4248]

        ''' <summary>
        ''' Bit 4249, the C2_EN flag for the DISCH pair.
        ''' </summary>
        Public BATTERY_OTP_PROFILE_1_RSLOW_SETTING_BITS_1_RSLOW_LOW_SOC_DISCH_C2_EN As Boolean   '' [4249..4249]

        ''' <summary>
        ''' Bit 4250. The two USE_FIX flags are the top two of the eight.
        ''' </summary>
        Public BATTERY_OTP_PROFILE_1_RSLOW_SETTING_BITS_1_USE_FIX_RSLOW_VAL As Boolean   '' [4250..4250]

        ''' <summary>
        ''' Bit 4251, the last of the eight flags.
        ''' </summary>
        Public BATTERY_OTP_PROFILE_1_RSLOW_SETTING_BITS_1_USE_FIX_RSER_VAL As Boolean   '' [4251..4251]

        ''' <summary>
        ''' This 12-bit word is fully accounted for. Four flags take 4252..4255 and an 8-bit
        ''' remainder takes 4256..4263, giving 4 + 8 = 12 bits.
        ''' </summary>
        Public BATTERY_OTP_PROFILE_1_CELL_OTHER_SETTINGS As Integer   '' [4263..4252]
        ''' <summary>
        ''' Position 0 of CELL_OTHER_SETTINGS, at 4252. The RSLOW_SETTING_BITS_1 label also reaches
        ''' up to 4255, but each Boolean here is stored apart from that Integer.
        ''' </summary>
        Public BATTERY_OTP_PROFILE_1_CELL_OTHER_SETTINGS_RSLOW_BYPASS_ONSTARTUP As Boolean   '' [4252..4252]

        ''' <summary>
        ''' Bit 4253.
        ''' </summary>
        Public BATTERY_OTP_PROFILE_1_CELL_OTHER_SETTINGS_RSLOW_USE_CAVG As Boolean   '' [4253..4253]

        ''' <summary>
        ''' Bit 4254.
        ''' </summary>
        Public BATTERY_OTP_PROFILE_1_CELL_OTHER_SETTINGS_CUTOFF_INIT_PATCH As Boolean   '' [4254..4254]

        ''' <summary>
        ''' Bit 4255. After it the 8-bit remainder starts at 4256, which is byte 532 exactly.
        ''' </summary>
        Public BATTERY_OTP_PROFILE_1_CELL_OTHER_SETTINGS_FULL_INIT_PATCH As Boolean   '' [4255..4255]

        ''' <summary>
        ''' This is an 8-bit range, so its values run from 0 to 255.
        ''' </summary>
        Public BATTERY_OTP_PROFILE_1_CELL_OTHER_SETTINGS_RANGE_NOT_IN_USE As Integer   '' [4263..4256]


        ''' <summary>
        ''' A 16-bit label at 4264..4279, bytes 533 and 534, so its Integer holds 0 to 65535.
        ''' </summary>
        Public BATTERY_OTP_PROFILE_1_PROFILE_CHECK As Integer   '' [4279..4264]
        ''' <summary>
        ''' Bit 4280 is one past PROFILE_CHECK's top bit. Together with the 15-bit range after it, 1
        ''' + 15 = 16 bits cover 4280..4295.
        ''' </summary>
        Public BATTERY_OTP_PROFILE_1_PROFILE_CHECK_INTEGRITY_BIT As Boolean   '' [4280..4280]

        ''' <summary>
        ''' This is a 15-bit range (4295 − 4281 + 1), so its values run from 0 to 32767.
        ''' </summary>
        Public BATTERY_OTP_PROFILE_1_PROFILE_CHECK_RANGE_NOT_IN_USE As Integer   '' [4295..4281]

        ''' <summary>
        ''' The profile ends with three 16-bit words. The last one, PROFILEREVISION, ends at bit
        ''' 4343, so a whole profile spans 4344 bits, or 543 bytes.
        ''' </summary>
        Public BATTERY_OTP_PROFILE_1_CUSTOMERCODE As Integer   '' [4311..4296]

        ''' <summary>
        ''' Starts at 4312, byte 539.
        ''' </summary>
        Public BATTERY_OTP_PROFILE_1_BATTERYCODE As Integer   '' [4327..4312]

        ''' <summary>
        ''' Starts at 4328, byte 541. Its two bytes, 541 and 542, are the last of the 543.
        ''' </summary>
        Public BATTERY_OTP_PROFILE_1_PROFILEREVISION As Integer   '' [4343..4328]

#End Region

#Region "Structure Related to Sector 2"

        ''' <summary>
        ''' Profile 2 repeats the profile 1 layout with identical bit labels. A member added or
        ''' moved in one profile has to be matched in the other profiles for the labels to stay
        ''' aligned.
        ''' </summary>
        Public BATTERY_OTP_PROFILE_2_P1COEFF1 As Double   '' [63..0]

        ''' <summary>
        ''' Same slot as profile 1's second Double: bits 64..127, bytes 8 to 15 of this sector.
        ''' </summary>
        Public BATTERY_OTP_PROFILE_2_P1COEFF2 As Double   '' [127..64]

        Public BATTERY_OTP_PROFILE_2_P1COEFF3 As Double   '' [191..128]

        Public BATTERY_OTP_PROFILE_2_P1COEFF4 As Double   '' [255..192]

        ''' <summary>
        ''' P2COEFF1 is at 256, byte 32 of sector 2, the same place as in profile 1.
        ''' </summary>
        Public BATTERY_OTP_PROFILE_2_P2COEFF1 As Double   '' [319..256]

        Public BATTERY_OTP_PROFILE_2_P2COEFF2 As Double   '' [383..320]

        Public BATTERY_OTP_PROFILE_2_P2COEFF3 As Double   '' [447..384]

        Public BATTERY_OTP_PROFILE_2_P2COEFF4 As Double   '' [511..448]

        ''' <summary>
        ''' P3COEFF1 is at 512, byte 64.
        ''' </summary>
        Public BATTERY_OTP_PROFILE_2_P3COEFF1 As Double   '' [575..512]

        Public BATTERY_OTP_PROFILE_2_P3COEFF2 As Double   '' [639..576]

        Public BATTERY_OTP_PROFILE_2_P3COEFF3 As Double   '' [703..640]

        Public BATTERY_OTP_PROFILE_2_P3COEFF4 As Double   '' [767..704]

        ''' <summary>
        ''' Member n = 12 starts at 768, right after the twelve coefficients.
        ''' </summary>
        Public BATTERY_OTP_PROFILE_2_OCVJUNCTION_P1P2 As Double   '' [831..768]

        Public BATTERY_OTP_PROFILE_2_OCVJUNCTION_P2P3 As Double   '' [895..832]

        Public BATTERY_OTP_PROFILE_2_CHARGE_OCV_COMP_DELTA As Double   '' [959..896]

        ''' <summary>
        ''' Member n = 15 ends at 1023. HI comes before LOW, as in profile 1.
        ''' </summary>
        Public BATTERY_OTP_PROFILE_2_OCV_DISCH_TO_CH_C1_HI As Double   '' [1023..960]

        Public BATTERY_OTP_PROFILE_2_OCV_DISCH_TO_CH_C1_LOW As Double   '' [1087..1024]

        ''' <summary>
        ''' Member n = 17 starts at 1088, byte 136.
        ''' </summary>
        Public BATTERY_OTP_PROFILE_2_CHARGE_P1COEFF4 As Double   '' [1151..1088]

        Public BATTERY_OTP_PROFILE_2_CHARGE_P2COEFF1 As Double   '' [1215..1152]

        Public BATTERY_OTP_PROFILE_2_CHARGE_P2COEFF2 As Double   '' [1279..1216]

        Public BATTERY_OTP_PROFILE_2_CHARGE_P2COEFF3 As Double   '' [1343..1280]

        Public BATTERY_OTP_PROFILE_2_CHARGE_P2COEFF4 As Double   '' [1407..1344]

        ''' <summary>
        ''' Member n = 22 starts at 1408, byte 176.
        ''' </summary>
        Public BATTERY_OTP_PROFILE_2_CHARGE_P3COEFF1 As Double   '' [1471..1408]

        Public BATTERY_OTP_PROFILE_2_CHARGE_P3COEFF2 As Double   '' [1535..1472]

        Public BATTERY_OTP_PROFILE_2_CHARGE_P3COEFF3 As Double   '' [1599..1536]

        Public BATTERY_OTP_PROFILE_2_CHARGE_P3COEFF4 As Double   '' [1663..1600]

        Public BATTERY_OTP_PROFILE_2_OCV_DISCH_TO_CH_SOC_POINT_HI As Double   '' [1727..1664]

        Public BATTERY_OTP_PROFILE_2_OCV_DISCH_TO_CH_SOC_POINT_LOW As Double   '' [1791..1728]

        ''' <summary>
        ''' NOM_CAP_MAH is member n = 28 at byte 224 in this profile too.
        ''' </summary>
        Public BATTERY_OTP_PROFILE_2_NOM_CAP_MAH As Double   '' [1855..1792]

        Public BATTERY_OTP_PROFILE_2_BATTERY_ESR As Double   '' [1919..1856]

        Public BATTERY_OTP_PROFILE_2_CC_TO_CV As Double   '' [1983..1920]

        ''' <summary>
        ''' Member n = 31 ends at 2047, 256 bytes into the sector.
        ''' </summary>
        Public BATTERY_OTP_PROFILE_2_TERMCURRENT As Double   '' [2047..1984]

        ''' <summary>
        ''' Member n = 32 starts at byte 256.
        ''' </summary>
        Public BATTERY_OTP_PROFILE_2_DISC_OCV_COMP_C1 As Double   '' [2111..2048]

        Public BATTERY_OTP_PROFILE_2_DISC_OCV_COMP_C2 As Double   '' [2175..2112]

        Public BATTERY_OTP_PROFILE_2_DISC_OCV_COMP_C3 As Double   '' [2239..2176]

        Public BATTERY_OTP_PROFILE_2_DISC_OCV_COMP_C4 As Double   '' [2303..2240]

        ''' <summary>
        ''' Member n = 36 starts at 2304, byte 288.
        ''' </summary>
        Public BATTERY_OTP_PROFILE_2_CHARGE_OCV_COMP_C1 As Double   '' [2367..2304]

        Public BATTERY_OTP_PROFILE_2_CHARGE_OCV_COMP_C2 As Double   '' [2431..2368]

        Public BATTERY_OTP_PROFILE_2_CHARGE_OCV_COMP_C3 As Double   '' [2495..2432]

        Public BATTERY_OTP_PROFILE_2_CHARGE_OCV_COMP_C4 As Double   '' [2559..2496]

        ''' <summary>
        ''' Member n = 40 starts at 2560, byte 320.
        ''' </summary>
        Public BATTERY_OTP_PROFILE_2_DISC_OCV_COMP_SOC_CORRECTION_C0 As Double   '' [2623..2560]

        Public BATTERY_OTP_PROFILE_2_DISC_OCV_COMP_SOC_CORRECTION_CX As Double   '' [2687..2624]

        Public BATTERY_OTP_PROFILE_2_CH_OCV_COMP_SOC_CORRECTION_C0 As Double   '' [2751..2688]

        Public BATTERY_OTP_PROFILE_2_CH_OCV_COMP_SOC_CORRECTION_CX As Double   '' [2815..2752]

        ''' <summary>
        ''' Member n = 44 starts at 2816, byte 352.
        ''' </summary>
        Public BATTERY_OTP_PROFILE_2_TEMP_RS_TO_RSLOW_DISCHARGE As Double   '' [2879..2816]

        Public BATTERY_OTP_PROFILE_2_TEMP_RS_TO_RSLOW_CHARGE As Double   '' [2943..2880]

        ''' <summary>
        ''' Member n = 46 starts at 2944, byte 368.
        ''' </summary>
        Public BATTERY_OTP_PROFILE_2_DISCHARGE_TEMP_MORPH_C1_LOW As Double   '' [3007..2944]

        Public BATTERY_OTP_PROFILE_2_DISCHARGE_TEMP_MORPH_C2_LOW As Double   '' [3071..3008]

        Public BATTERY_OTP_PROFILE_2_DISCHARGE_TEMP_MORPH_C1_UPPER As Double   '' [3135..3072]

        Public BATTERY_OTP_PROFILE_2_DISCHARGE_TEMP_MORPH_C2_UPPER As Double   '' [3199..3136]

        ''' <summary>
        ''' Member n = 50 starts at 3200, byte 400.
        ''' </summary>
        Public BATTERY_OTP_PROFILE_2_CHARGE_TEMP_MORPH_C1_LOW As Double   '' [3263..3200]

        Public BATTERY_OTP_PROFILE_2_CHARGE_TEMP_MORPH_C2_LOW As Double   '' [3327..3264]

        Public BATTERY_OTP_PROFILE_2_CHARGE_TEMP_MORPH_C1_HIGH As Double   '' [3391..3328]

        Public BATTERY_OTP_PROFILE_2_CHARGE_TEMP_MORPH_C2_HIGH As Double   '' [3455..3392]

        ''' <summary>
        ''' Member n = 54 starts at 3456, byte 432.
        ''' </summary>
        Public BATTERY_OTP_PROFILE_2_RSLOW_COMP_ALONG_SOC_C1 As Double   '' [3519..3456]

        Public BATTERY_OTP_PROFILE_2_RSLOW_COMP_ALONG_SOC_C2 As Double   '' [3583..3520]

        Public BATTERY_OTP_PROFILE_2_RSLOW_LOW_SOC_COMP_TH As Double   '' [3647..3584]

        ''' <summary>
        ''' Member n = 57 starts at 3648, byte 456.
        ''' </summary>
        Public BATTERY_OTP_PROFILE_2_CUTOFF_RPRED_C1 As Double   '' [3711..3648]

        Public BATTERY_OTP_PROFILE_2_CUTOFF_RPRED_C2 As Double   '' [3775..3712]

        Public BATTERY_OTP_PROFILE_2_FULL_RS_COMP As Double   '' [3839..3776]

        ''' <summary>
        ''' Member n = 60 starts at 3840, byte 480.
        ''' </summary>
        Public BATTERY_OTP_PROFILE_2_SOC_SYS_MINIMUM As Double   '' [3903..3840]

        Public BATTERY_OTP_PROFILE_2_LOW_TEMP_THRESHOLD As Double   '' [3967..3904]

        Public BATTERY_OTP_PROFILE_2_SOC_CUTOFF_INIT_PATCH As Double   '' [4031..3968]

        ''' <summary>
        ''' Member n = 63 ends at 4095, so 64 Doubles fill 512 bytes.
        ''' </summary>
        Public BATTERY_OTP_PROFILE_2_SOC_FULL_INIT_PATCH As Double   '' [4095..4032]

        ''' <summary>
        ''' Member n = 64 covers 4096..4159, starting at byte 512.
        ''' </summary>
        Public BATTERY_OTP_PROFILE_2_CURRENT_FILTER_TAU As Double   '' [4159..4096]

        ''' <summary>
        ''' This matches profile 1: 56 bits for TAU_RSLOW plus four flags, filling 4160..4219.
        ''' </summary>
        Public BATTERY_OTP_PROFILE_2_CURRENT_FILTER_TAU_TAU_RSLOW As Double   '' [4215..4160]
        ''' <summary>
        ''' Bit 4216, the first flag after the 56-bit TAU_RSLOW.
        ''' </summary>
        Public BATTERY_OTP_PROFILE_2_CURRENT_FILTER_TAU_R_SERIES_PRED_FULL_COMP_EN As Boolean   '' [4216..4216]

        Public BATTERY_OTP_PROFILE_2_CURRENT_FILTER_TAU_OCV_MODE As Boolean   '' [4217..4217]

        Public BATTERY_OTP_PROFILE_2_CURRENT_FILTER_TAU_OCV_CHARGE_COMPENSATION_HIGH_SOC As Boolean   '' [4218..4218]

        Public BATTERY_OTP_PROFILE_2_CURRENT_FILTER_TAU_OCV_CHARGE_COMPENSATION_LOW_SOC As Boolean   '' [4219..4219]

        ''' <summary>
        ''' A 12-bit label at 4220..4231, so its Integer holds 0 to 4095. The eight flags after it
        ''' take 4220..4227.
        ''' </summary>
        Public BATTERY_OTP_PROFILE_2_OCV_COMP_CFG1 As Integer   '' [4231..4220]
        ''' <summary>
        ''' Position 0 of CFG1, at bit 4220.
        ''' </summary>
        Public BATTERY_OTP_PROFILE_2_OCV_COMP_CFG1_OCV_TCOMP_DISCH_HALF_SELECTOR As Boolean   '' [4220..4220]

        Public BATTERY_OTP_PROFILE_2_OCV_COMP_CFG1_OCV_TCOMP_DISCH_ONLY_HALF As Boolean   '' [4221..4221]

        Public BATTERY_OTP_PROFILE_2_OCV_COMP_CFG1_OCV_TCOMP_CH_HALF_SELECTOR As Boolean   '' [4222..4222]

        Public BATTERY_OTP_PROFILE_2_OCV_COMP_CFG1_OCV_TCOMP_CH_ONLY_HALF As Boolean   '' [4223..4223]

        ''' <summary>
        ''' Position 4 of CFG1, bit 4224, byte 528.
        ''' </summary>
        Public BATTERY_OTP_PROFILE_2_OCV_COMP_CFG1_OCV_TCOMP_EN_DISCH As Boolean   '' [4224..4224]

        Public BATTERY_OTP_PROFILE_2_OCV_COMP_CFG1_OCV_TCOMP_EN_CH As Boolean   '' [4225..4225]

        Public BATTERY_OTP_PROFILE_2_OCV_COMP_CFG1_OCV_TCOMP_DISCH_ENABLE_C3 As Boolean   '' [4226..4226]

        Public BATTERY_OTP_PROFILE_2_OCV_COMP_CFG1_OCV_TCOMP_CH_ENABLE_C3 As Boolean   '' [4227..4227]

        ''' <summary>
        ''' A 12-bit label at 4232..4243. Its flags take 4232..4239 in listing order.
        ''' </summary>
        Public BATTERY_OTP_PROFILE_2_OCV_COMP_CFG2 As Integer   '' [4243..4232]
        ''' <summary>
        ''' Position 0 of CFG2, at bit 4232, which is byte 529.
        ''' </summary>
        Public BATTERY_OTP_PROFILE_2_OCV_COMP_CFG2_OCV_TCOMP_SOC_DISCH As Boolean   '' [4232..4232]

        Public BATTERY_OTP_PROFILE_2_OCV_COMP_CFG2_OCV_TCOMP_SOC_DISCH_HALF_SELECTOR_EN As Boolean   '' [4233..4233]

        Public BATTERY_OTP_PROFILE_2_OCV_COMP_CFG2_OCV_TCOMP_SOC_DISCH_HALF_SELECTOR_SIGN As Boolean   '' [4234..4234]

        Public BATTERY_OTP_PROFILE_2_OCV_COMP_CFG2_OCV_TCOMP_DISCHARGE_MAPPING_MODE As Boolean   '' [4235..4235]

        ''' <summary>
        ''' Position 4 of CFG2. The CH flags sit four bits above their DISCH counterparts.
        ''' </summary>
        Public BATTERY_OTP_PROFILE_2_OCV_COMP_CFG2_OCV_TCOMP_SOC_CH As Boolean   '' [4236..4236]

        Public BATTERY_OTP_PROFILE_2_OCV_COMP_CFG2_OCV_TCOMP_SOC_CH_HALF_SELECTOR_EN As Boolean   '' [4237..4237]

        Public BATTERY_OTP_PROFILE_2_OCV_COMP_CFG2_OCV_TCOMP_SOC_CH_HALF_SELECTOR_SIGN As Boolean   '' [4238..4238]

        Public BATTERY_OTP_PROFILE_2_OCV_COMP_CFG2_OCV_TCOMP_CHARGE_MAPPING_MODE As Boolean   '' [4239..4239]

        ''' <summary>
        ''' A 12-bit label at 4244..4255. The eight flags after it take 4244..4251.
        ''' </summary>
        Public BATTERY_OTP_PROFILE_2_RSLOW_SETTING_BITS_1 As Integer   '' [4255..4244]
        ''' <summary>
        ''' Position 0 of this label, at bit 4244.
        ''' </summary>
        Public BATTERY_OTP_PROFILE_2_RSLOW_SETTING_BITS_1_OCV_TCOMP_SOC_DISCH_CX_IS_C2 As Boolean   '' [4244..4244]

        Public BATTERY_OTP_PROFILE_2_RSLOW_SETTING_BITS_1_OCV_TCOMP_SOC_CH_CX_IS_C2 As Boolean   '' [4245..4245]

        Public BATTERY_OTP_PROFILE_2_RSLOW_SETTING_BITS_1_RSLOW_LOW_SOC_CH As Boolean   '' [4246..4246]

        Public BATTERY_OTP_PROFILE_2_RSLOW_SETTING_BITS_1_RSLOW_LOW_SOC_CH_C2_EN As Boolean   '' [4247..4247]

        Public BATTERY_OTP_PROFILE_2_RSLOW_SETTING_BITS_1_RSLOW_LOW_SOC_DISCH As Boolean   '' [4248..4248]

        Public BATTERY_OTP_PROFILE_2_RSLOW_SETTING_BITS_1_RSLOW_LOW_SOC_DISCH_C2_EN As Boolean   '' [4249..4249]

        ''' <summary>
        ''' Bit 4250. The two USE_FIX flags are adjacent, at 4250 and 4251.
        ''' </summary>
        Public BATTERY_OTP_PROFILE_2_RSLOW_SETTING_BITS_1_USE_FIX_RSLOW_VAL As Boolean   '' [4250..4250]

        Public BATTERY_OTP_PROFILE_2_RSLOW_SETTING_BITS_1_USE_FIX_RSER_VAL As Boolean   '' [4251..4251]

        ''' <summary>
        ''' This is 4 flags plus an 8-bit remainder, filling the 12 bits 4252..4263, as in profile
        ''' 1.
        ''' </summary>
        Public BATTERY_OTP_PROFILE_2_CELL_OTHER_SETTINGS As Integer   '' [4263..4252]
        ''' <summary>
        ''' Position 0 of CELL_OTHER_SETTINGS, at 4252.
        ''' </summary>
        Public BATTERY_OTP_PROFILE_2_CELL_OTHER_SETTINGS_RSLOW_BYPASS_ONSTARTUP As Boolean   '' [4252..4252]

        Public BATTERY_OTP_PROFILE_2_CELL_OTHER_SETTINGS_RSLOW_USE_CAVG As Boolean   '' [4253..4253]

        Public BATTERY_OTP_PROFILE_2_CELL_OTHER_SETTINGS_CUTOFF_INIT_PATCH As Boolean   '' [4254..4254]

        Public BATTERY_OTP_PROFILE_2_CELL_OTHER_SETTINGS_FULL_INIT_PATCH As Boolean   '' [4255..4255]

        ''' <summary>
        ''' An 8-bit label, 4256..4263, so it holds 0 to 255.
        ''' </summary>
        Public BATTERY_OTP_PROFILE_2_CELL_OTHER_SETTINGS_RANGE_NOT_IN_USE As Integer   '' [4263..4256]


        ''' <summary>
        ''' A 16-bit label at 4264..4279.
        ''' </summary>
        Public BATTERY_OTP_PROFILE_2_PROFILE_CHECK As Integer   '' [4279..4264]
        ''' <summary>
        ''' A single bit at 4280. With the 15-bit range after it, the two fill 16 bits.
        ''' </summary>
        Public BATTERY_OTP_PROFILE_2_PROFILE_CHECK_INTEGRITY_BIT As Boolean   '' [4280..4280]

        ''' <summary>
        ''' A 15-bit label holding 0 to 32767.
        ''' </summary>
        Public BATTERY_OTP_PROFILE_2_PROFILE_CHECK_RANGE_NOT_IN_USE As Integer   '' [4295..4281]

        ''' <summary>
        ''' Three 16-bit words end the profile at bit 4343, giving 4344 bits, or 543 bytes.
        ''' </summary>
        Public BATTERY_OTP_PROFILE_2_CUSTOMERCODE As Integer   '' [4311..4296]

        ''' <summary>
        ''' 4312..4327, bytes 539 and 540.
        ''' </summary>
        Public BATTERY_OTP_PROFILE_2_BATTERYCODE As Integer   '' [4327..4312]

        ''' <summary>
        ''' The last word, 4328..4343, ends the profile on bit 4343.
        ''' </summary>
        Public BATTERY_OTP_PROFILE_2_PROFILEREVISION As Integer   '' [4343..4328]

#End Region

#Region "Structure Related to Sector 3"

        ''' <summary>
        ''' Profile 3 uses the same bit labels as profiles 1 and 2. Only the sector differs.
        ''' </summary>
        Public BATTERY_OTP_PROFILE_3_P1COEFF1 As Double   '' [63..0]

        ''' <summary>
        ''' Bits 64..127, the same slot as P1COEFF2 in profiles 1 and 2.
        ''' </summary>
        Public BATTERY_OTP_PROFILE_3_P1COEFF2 As Double   '' [127..64]

        Public BATTERY_OTP_PROFILE_3_P1COEFF3 As Double   '' [191..128]

        Public BATTERY_OTP_PROFILE_3_P1COEFF4 As Double   '' [255..192]

        ''' <summary>
        ''' P2COEFF1 starts at 256 = 4 × 64.
        ''' </summary>
        Public BATTERY_OTP_PROFILE_3_P2COEFF1 As Double   '' [319..256]

        Public BATTERY_OTP_PROFILE_3_P2COEFF2 As Double   '' [383..320]

        Public BATTERY_OTP_PROFILE_3_P2COEFF3 As Double   '' [447..384]

        Public BATTERY_OTP_PROFILE_3_P2COEFF4 As Double   '' [511..448]

        ''' <summary>
        ''' P3COEFF1 starts at 512 = 8 × 64.
        ''' </summary>
        Public BATTERY_OTP_PROFILE_3_P3COEFF1 As Double   '' [575..512]

        Public BATTERY_OTP_PROFILE_3_P3COEFF2 As Double   '' [639..576]

        Public BATTERY_OTP_PROFILE_3_P3COEFF3 As Double   '' [703..640]

        Public BATTERY_OTP_PROFILE_3_P3COEFF4 As Double   '' [767..704]

        ''' <summary>
        ''' Member n = 12 starts at 768, byte 96.
        ''' </summary>
        Public BATTERY_OTP_PROFILE_3_OCVJUNCTION_P1P2 As Double   '' [831..768]

        Public BATTERY_OTP_PROFILE_3_OCVJUNCTION_P2P3 As Double   '' [895..832]

        Public BATTERY_OTP_PROFILE_3_CHARGE_OCV_COMP_DELTA As Double   '' [959..896]

        Public BATTERY_OTP_PROFILE_3_OCV_DISCH_TO_CH_C1_HI As Double   '' [1023..960]

        Public BATTERY_OTP_PROFILE_3_OCV_DISCH_TO_CH_C1_LOW As Double   '' [1087..1024]

        ''' <summary>
        ''' Member n = 17 starts at 1088.
        ''' </summary>
        Public BATTERY_OTP_PROFILE_3_CHARGE_P1COEFF4 As Double   '' [1151..1088]

        Public BATTERY_OTP_PROFILE_3_CHARGE_P2COEFF1 As Double   '' [1215..1152]

        Public BATTERY_OTP_PROFILE_3_CHARGE_P2COEFF2 As Double   '' [1279..1216]

        Public BATTERY_OTP_PROFILE_3_CHARGE_P2COEFF3 As Double   '' [1343..1280]

        Public BATTERY_OTP_PROFILE_3_CHARGE_P2COEFF4 As Double   '' [1407..1344]

        ''' <summary>
        ''' Member n = 22 starts at 1408.
        ''' </summary>
        Public BATTERY_OTP_PROFILE_3_CHARGE_P3COEFF1 As Double   '' [1471..1408]

        Public BATTERY_OTP_PROFILE_3_CHARGE_P3COEFF2 As Double   '' [1535..1472]

        Public BATTERY_OTP_PROFILE_3_CHARGE_P3COEFF3 As Double   '' [1599..1536]

        Public BATTERY_OTP_PROFILE_3_CHARGE_P3COEFF4 As Double   '' [1663..1600]

        Public BATTERY_OTP_PROFILE_3_OCV_DISCH_TO_CH_SOC_POINT_HI As Double   '' [1727..1664]

        Public BATTERY_OTP_PROFILE_3_OCV_DISCH_TO_CH_SOC_POINT_LOW As Double   '' [1791..1728]

        ''' <summary>
        ''' Member n = 28, byte 224, as in every profile.
        ''' </summary>
        Public BATTERY_OTP_PROFILE_3_NOM_CAP_MAH As Double   '' [1855..1792]

        Public BATTERY_OTP_PROFILE_3_BATTERY_ESR As Double   '' [1919..1856]

        Public BATTERY_OTP_PROFILE_3_CC_TO_CV As Double   '' [1983..1920]

        ''' <summary>
        ''' This ends at 2047, the midpoint of 32 Doubles at 256 bytes.
        ''' </summary>
        Public BATTERY_OTP_PROFILE_3_TERMCURRENT As Double   '' [2047..1984]

        ''' <summary>
        ''' Member n = 32 starts at 2048.
        ''' </summary>
        Public BATTERY_OTP_PROFILE_3_DISC_OCV_COMP_C1 As Double   '' [2111..2048]

        Public BATTERY_OTP_PROFILE_3_DISC_OCV_COMP_C2 As Double   '' [2175..2112]

        Public BATTERY_OTP_PROFILE_3_DISC_OCV_COMP_C3 As Double   '' [2239..2176]

        Public BATTERY_OTP_PROFILE_3_DISC_OCV_COMP_C4 As Double   '' [2303..2240]

        ''' <summary>
        ''' Member n = 36 starts at 2304.
        ''' </summary>
        Public BATTERY_OTP_PROFILE_3_CHARGE_OCV_COMP_C1 As Double   '' [2367..2304]

        Public BATTERY_OTP_PROFILE_3_CHARGE_OCV_COMP_C2 As Double   '' [2431..2368]

        Public BATTERY_OTP_PROFILE_3_CHARGE_OCV_COMP_C3 As Double   '' [2495..2432]

        Public BATTERY_OTP_PROFILE_3_CHARGE_OCV_COMP_C4 As Double   '' [2559..2496]

        ''' <summary>
        ''' Member n = 40 starts at 2560.
        ''' </summary>
        Public BATTERY_OTP_PROFILE_3_DISC_OCV_COMP_SOC_CORRECTION_C0 As Double   '' [2623..2560]

        Public BATTERY_OTP_PROFILE_3_DISC_OCV_COMP_SOC_CORRECTION_CX As Double   '' [2687..2624]

        Public BATTERY_OTP_PROFILE_3_CH_OCV_COMP_SOC_CORRECTION_C0 As Double   '' [2751..2688]

        Public BATTERY_OTP_PROFILE_3_CH_OCV_COMP_SOC_CORRECTION_CX As Double   '' [2815..2752]

        ''' <summary>
        ''' Member n = 44 starts at 2816.
        ''' </summary>
        Public BATTERY_OTP_PROFILE_3_TEMP_RS_TO_RSLOW_DISCHARGE As Double   '' [2879..2816]

        Public BATTERY_OTP_PROFILE_3_TEMP_RS_TO_RSLOW_CHARGE As Double   '' [2943..2880]

        ''' <summary>
        ''' Member n = 46 starts at 2944.
        ''' </summary>
        Public BATTERY_OTP_PROFILE_3_DISCHARGE_TEMP_MORPH_C1_LOW As Double   '' [3007..2944]

        Public BATTERY_OTP_PROFILE_3_DISCHARGE_TEMP_MORPH_C2_LOW As Double   '' [3071..3008]

        Public BATTERY_OTP_PROFILE_3_DISCHARGE_TEMP_MORPH_C1_UPPER As Double   '' [3135..3072]

        Public BATTERY_OTP_PROFILE_3_DISCHARGE_TEMP_MORPH_C2_UPPER As Double   '' [3199..3136]

        ''' <summary>
        ''' Member n = 50 starts at 3200.
        ''' </summary>
        Public BATTERY_OTP_PROFILE_3_CHARGE_TEMP_MORPH_C1_LOW As Double   '' [3263..3200]

        Public BATTERY_OTP_PROFILE_3_CHARGE_TEMP_MORPH_C2_LOW As Double   '' [3327..3264]

        Public BATTERY_OTP_PROFILE_3_CHARGE_TEMP_MORPH_C1_HIGH As Double   '' [3391..3328]

        Public BATTERY_OTP_PROFILE_3_CHARGE_TEMP_MORPH_C2_HIGH As Double   '' [3455..3392]

        ''' <summary>
        ''' Member n = 54 starts at 3456.
        ''' </summary>
        Public BATTERY_OTP_PROFILE_3_RSLOW_COMP_ALONG_SOC_C1 As Double   '' [3519..3456]

        Public BATTERY_OTP_PROFILE_3_RSLOW_COMP_ALONG_SOC_C2 As Double   '' [3583..3520]

        Public BATTERY_OTP_PROFILE_3_RSLOW_LOW_SOC_COMP_TH As Double   '' [3647..3584]

        ''' <summary>
        ''' Member n = 57 starts at 3648.
        ''' </summary>
        Public BATTERY_OTP_PROFILE_3_CUTOFF_RPRED_C1 As Double   '' [3711..3648]

        Public BATTERY_OTP_PROFILE_3_CUTOFF_RPRED_C2 As Double   '' [3775..3712]

        Public BATTERY_OTP_PROFILE_3_FULL_RS_COMP As Double   '' [3839..3776]

        ''' <summary>
        ''' Member n = 60 starts at 3840.
        ''' </summary>
        Public BATTERY_OTP_PROFILE_3_SOC_SYS_MINIMUM As Double   '' [3903..3840]

        Public BATTERY_OTP_PROFILE_3_LOW_TEMP_THRESHOLD As Double   '' [3967..3904]

        Public BATTERY_OTP_PROFILE_3_SOC_CUTOFF_INIT_PATCH As Double   '' [4031..3968]

        Public BATTERY_OTP_PROFILE_3_SOC_FULL_INIT_PATCH As Double   '' [4095..4032]

        ''' <summary>
        ''' Member n = 64 starts at 4096, byte 512.
        ''' </summary>
        Public BATTERY_OTP_PROFILE_3_CURRENT_FILTER_TAU As Double   '' [4159..4096]

        ''' <summary>
        ''' This matches profile 1: 56 bits for TAU_RSLOW plus four flags, filling 4160..4219.
        ''' </summary>
        Public BATTERY_OTP_PROFILE_3_CURRENT_FILTER_TAU_TAU_RSLOW As Double   '' [4215..4160]
        ''' <summary>
        ''' Bit 4216 = 4160 + 56.
        ''' </summary>
        Public BATTERY_OTP_PROFILE_3_CURRENT_FILTER_TAU_R_SERIES_PRED_FULL_COMP_EN As Boolean   '' [4216..4216]

        Public BATTERY_OTP_PROFILE_3_CURRENT_FILTER_TAU_OCV_MODE As Boolean   '' [4217..4217]

        Public BATTERY_OTP_PROFILE_3_CURRENT_FILTER_TAU_OCV_CHARGE_COMPENSATION_HIGH_SOC As Boolean   '' [4218..4218]

        Public BATTERY_OTP_PROFILE_3_CURRENT_FILTER_TAU_OCV_CHARGE_COMPENSATION_LOW_SOC As Boolean   '' [4219..4219]

        ''' <summary>
        ''' A 12-bit label at 4220..4231 holding 0 to 4095. Its flags take 4220..4227.
        ''' </summary>
        Public BATTERY_OTP_PROFILE_3_OCV_COMP_CFG1 As Integer   '' [4231..4220]
        ''' <summary>
        ''' Position 0 of CFG1, at bit 4220.
        ''' </summary>
        Public BATTERY_OTP_PROFILE_3_OCV_COMP_CFG1_OCV_TCOMP_DISCH_HALF_SELECTOR As Boolean   '' [4220..4220]

        Public BATTERY_OTP_PROFILE_3_OCV_COMP_CFG1_OCV_TCOMP_DISCH_ONLY_HALF As Boolean   '' [4221..4221]

        Public BATTERY_OTP_PROFILE_3_OCV_COMP_CFG1_OCV_TCOMP_CH_HALF_SELECTOR As Boolean   '' [4222..4222]

        Public BATTERY_OTP_PROFILE_3_OCV_COMP_CFG1_OCV_TCOMP_CH_ONLY_HALF As Boolean   '' [4223..4223]

        Public BATTERY_OTP_PROFILE_3_OCV_COMP_CFG1_OCV_TCOMP_EN_DISCH As Boolean   '' [4224..4224]

        Public BATTERY_OTP_PROFILE_3_OCV_COMP_CFG1_OCV_TCOMP_EN_CH As Boolean   '' [4225..4225]

        Public BATTERY_OTP_PROFILE_3_OCV_COMP_CFG1_OCV_TCOMP_DISCH_ENABLE_C3 As Boolean   '' [4226..4226]

        Public BATTERY_OTP_PROFILE_3_OCV_COMP_CFG1_OCV_TCOMP_CH_ENABLE_C3 As Boolean   '' [4227..4227]

        ''' <summary>
        ''' A 12-bit label at 4232..4243. Its flags take 4232..4239.
        ''' </summary>
        Public BATTERY_OTP_PROFILE_3_OCV_COMP_CFG2 As Integer   '' [4243..4232]
        ''' <summary>
        ''' Position 0 of CFG2, at bit 4232.
        ''' </summary>
        Public BATTERY_OTP_PROFILE_3_OCV_COMP_CFG2_OCV_TCOMP_SOC_DISCH As Boolean   '' [4232..4232]

        Public BATTERY_OTP_PROFILE_3_OCV_COMP_CFG2_OCV_TCOMP_SOC_DISCH_HALF_SELECTOR_EN As Boolean   '' [4233..4233]

        Public BATTERY_OTP_PROFILE_3_OCV_COMP_CFG2_OCV_TCOMP_SOC_DISCH_HALF_SELECTOR_SIGN As Boolean   '' [4234..4234]

        Public BATTERY_OTP_PROFILE_3_OCV_COMP_CFG2_OCV_TCOMP_DISCHARGE_MAPPING_MODE As Boolean   '' [4235..4235]

        Public BATTERY_OTP_PROFILE_3_OCV_COMP_CFG2_OCV_TCOMP_SOC_CH As Boolean   '' [4236..4236]

        Public BATTERY_OTP_PROFILE_3_OCV_COMP_CFG2_OCV_TCOMP_SOC_CH_HALF_SELECTOR_EN As Boolean   '' [4237..4237]

        Public BATTERY_OTP_PROFILE_3_OCV_COMP_CFG2_OCV_TCOMP_SOC_CH_HALF_SELECTOR_SIGN As Boolean   '' [4238..4238]

        Public BATTERY_OTP_PROFILE_3_OCV_COMP_CFG2_OCV_TCOMP_CHARGE_MAPPING_MODE As Boolean   '' [4239..4239]

        ''' <summary>
        ''' A 12-bit label at 4244..4255. Its eight flags take 4244..4251.
        ''' </summary>
        Public BATTERY_OTP_PROFILE_3_RSLOW_SETTING_BITS_1 As Integer   '' [4255..4244]
        ''' <summary>
        ''' Position 0, at bit 4244.
        ''' </summary>
        Public BATTERY_OTP_PROFILE_3_RSLOW_SETTING_BITS_1_OCV_TCOMP_SOC_DISCH_CX_IS_C2 As Boolean   '' [4244..4244]

        Public BATTERY_OTP_PROFILE_3_RSLOW_SETTING_BITS_1_OCV_TCOMP_SOC_CH_CX_IS_C2 As Boolean   '' [4245..4245]

        Public BATTERY_OTP_PROFILE_3_RSLOW_SETTING_BITS_1_RSLOW_LOW_SOC_CH As Boolean   '' [4246..4246]

        Public BATTERY_OTP_PROFILE_3_RSLOW_SETTING_BITS_1_RSLOW_LOW_SOC_CH_C2_EN As Boolean   '' [4247..4247]

        Public BATTERY_OTP_PROFILE_3_RSLOW_SETTING_BITS_1_RSLOW_LOW_SOC_DISCH As Boolean   '' [4248..4248]

        Public BATTERY_OTP_PROFILE_3_RSLOW_SETTING_BITS_1_RSLOW_LOW_SOC_DISCH_C2_EN As Boolean   '' [4249..4249]

        Public BATTERY_OTP_PROFILE_3_RSLOW_SETTING_BITS_1_USE_FIX_RSLOW_VAL As Boolean   '' [4250..4250]

        Public BATTERY_OTP_PROFILE_3_RSLOW_SETTING_BITS_1_USE_FIX_RSER_VAL As Boolean   '' [4251..4251]

        ''' <summary>
        ''' This is 4 flags plus an 8-bit remainder, filling the 12 bits 4252..4263, as in profile
        ''' 1.
        ''' </summary>
        Public BATTERY_OTP_PROFILE_3_CELL_OTHER_SETTINGS As Integer   '' [4263..4252]
        ''' <summary>
        ''' Position 0 of CELL_OTHER_SETTINGS, at bit 4252.
        ''' </summary>
        Public BATTERY_OTP_PROFILE_3_CELL_OTHER_SETTINGS_RSLOW_BYPASS_ONSTARTUP As Boolean   '' [4252..4252]

        Public BATTERY_OTP_PROFILE_3_CELL_OTHER_SETTINGS_RSLOW_USE_CAVG As Boolean   '' [4253..4253]

        Public BATTERY_OTP_PROFILE_3_CELL_OTHER_SETTINGS_CUTOFF_INIT_PATCH As Boolean   '' [4254..4254]

        Public BATTERY_OTP_PROFILE_3_CELL_OTHER_SETTINGS_FULL_INIT_PATCH As Boolean   '' [4255..4255]

        ''' <summary>
        ''' An 8-bit label holding 0 to 255.
        ''' </summary>
        Public BATTERY_OTP_PROFILE_3_CELL_OTHER_SETTINGS_RANGE_NOT_IN_USE As Integer   '' [4263..4256]


        ''' <summary>
        ''' A 16-bit label at 4264..4279 holding 0 to 65535.
        ''' </summary>
        Public BATTERY_OTP_PROFILE_3_PROFILE_CHECK As Integer   '' [4279..4264]
        ''' <summary>
        ''' Bit 4280. Together with the 15-bit range after it, it fills 4280..4295.
        ''' </summary>
        Public BATTERY_OTP_PROFILE_3_PROFILE_CHECK_INTEGRITY_BIT As Boolean   '' [4280..4280]

        ''' <summary>
        ''' A 15-bit label holding 0 to 32767.
        ''' </summary>
        Public BATTERY_OTP_PROFILE_3_PROFILE_CHECK_RANGE_NOT_IN_USE As Integer   '' [4295..4281]

        ''' <summary>
        ''' Three 16-bit words end the profile at bit 4343, giving 4344 bits, or 543 bytes.
        ''' </summary>
        Public BATTERY_OTP_PROFILE_3_CUSTOMERCODE As Integer   '' [4311..4296]

        ''' <summary>
        ''' 4312..4327, bytes 539 and 540.
        ''' </summary>
        Public BATTERY_OTP_PROFILE_3_BATTERYCODE As Integer   '' [4327..4312]

        ''' <summary>
        ''' 4328..4343, the last two bytes of the profile.
        ''' </summary>
        Public BATTERY_OTP_PROFILE_3_PROFILEREVISION As Integer   '' [4343..4328]

#End Region

#Region "Structure Related to Sector 4"

        ''' <summary>
        ''' Profile 4 uses the same bit labels as profiles 1 to 3. Only the sector differs.
        ''' </summary>
        Public BATTERY_OTP_PROFILE_4_P1COEFF1 As Double   '' [63..0]

        ''' <summary>
        ''' Bits 64..127, the same slot as in profiles 1 to 3.
        ''' </summary>
        Public BATTERY_OTP_PROFILE_4_P1COEFF2 As Double   '' [127..64]

        Public BATTERY_OTP_PROFILE_4_P1COEFF3 As Double   '' [191..128]

        Public BATTERY_OTP_PROFILE_4_P1COEFF4 As Double   '' [255..192]

        ''' <summary>
        ''' P2COEFF1 starts at 256, byte 32.
        ''' </summary>
        Public BATTERY_OTP_PROFILE_4_P2COEFF1 As Double   '' [319..256]

        Public BATTERY_OTP_PROFILE_4_P2COEFF2 As Double   '' [383..320]

        Public BATTERY_OTP_PROFILE_4_P2COEFF3 As Double   '' [447..384]

        Public BATTERY_OTP_PROFILE_4_P2COEFF4 As Double   '' [511..448]

        ''' <summary>
        ''' P3COEFF1 starts at 512, byte 64.
        ''' </summary>
        Public BATTERY_OTP_PROFILE_4_P3COEFF1 As Double   '' [575..512]

        Public BATTERY_OTP_PROFILE_4_P3COEFF2 As Double   '' [639..576]

        Public BATTERY_OTP_PROFILE_4_P3COEFF3 As Double   '' [703..640]

        Public BATTERY_OTP_PROFILE_4_P3COEFF4 As Double   '' [767..704]

        ''' <summary>
        ''' Member n = 12 starts at 768.
        ''' </summary>
        Public BATTERY_OTP_PROFILE_4_OCVJUNCTION_P1P2 As Double   '' [831..768]

        Public BATTERY_OTP_PROFILE_4_OCVJUNCTION_P2P3 As Double   '' [895..832]

        Public BATTERY_OTP_PROFILE_4_CHARGE_OCV_COMP_DELTA As Double   '' [959..896]

        Public BATTERY_OTP_PROFILE_4_OCV_DISCH_TO_CH_C1_HI As Double   '' [1023..960]

        Public BATTERY_OTP_PROFILE_4_OCV_DISCH_TO_CH_C1_LOW As Double   '' [1087..1024]

        ''' <summary>
        ''' Member n = 17 starts at 1088.
        ''' </summary>
        Public BATTERY_OTP_PROFILE_4_CHARGE_P1COEFF4 As Double   '' [1151..1088]

        Public BATTERY_OTP_PROFILE_4_CHARGE_P2COEFF1 As Double   '' [1215..1152]

        Public BATTERY_OTP_PROFILE_4_CHARGE_P2COEFF2 As Double   '' [1279..1216]

        Public BATTERY_OTP_PROFILE_4_CHARGE_P2COEFF3 As Double   '' [1343..1280]

        Public BATTERY_OTP_PROFILE_4_CHARGE_P2COEFF4 As Double   '' [1407..1344]

        ''' <summary>
        ''' Member n = 22 starts at 1408.
        ''' </summary>
        Public BATTERY_OTP_PROFILE_4_CHARGE_P3COEFF1 As Double   '' [1471..1408]

        Public BATTERY_OTP_PROFILE_4_CHARGE_P3COEFF2 As Double   '' [1535..1472]

        Public BATTERY_OTP_PROFILE_4_CHARGE_P3COEFF3 As Double   '' [1599..1536]

        Public BATTERY_OTP_PROFILE_4_CHARGE_P3COEFF4 As Double   '' [1663..1600]

        Public BATTERY_OTP_PROFILE_4_OCV_DISCH_TO_CH_SOC_POINT_HI As Double   '' [1727..1664]

        Public BATTERY_OTP_PROFILE_4_OCV_DISCH_TO_CH_SOC_POINT_LOW As Double   '' [1791..1728]

        ''' <summary>
        ''' Member n = 28, byte 224.
        ''' </summary>
        Public BATTERY_OTP_PROFILE_4_NOM_CAP_MAH As Double   '' [1855..1792]

        Public BATTERY_OTP_PROFILE_4_BATTERY_ESR As Double   '' [1919..1856]

        Public BATTERY_OTP_PROFILE_4_CC_TO_CV As Double   '' [1983..1920]

        Public BATTERY_OTP_PROFILE_4_TERMCURRENT As Double   '' [2047..1984]

        ''' <summary>
        ''' Member n = 32 starts at 2048, byte 256.
        ''' </summary>
        Public BATTERY_OTP_PROFILE_4_DISC_OCV_COMP_C1 As Double   '' [2111..2048]

        Public BATTERY_OTP_PROFILE_4_DISC_OCV_COMP_C2 As Double   '' [2175..2112]

        Public BATTERY_OTP_PROFILE_4_DISC_OCV_COMP_C3 As Double   '' [2239..2176]

        Public BATTERY_OTP_PROFILE_4_DISC_OCV_COMP_C4 As Double   '' [2303..2240]

        ''' <summary>
        ''' Member n = 36 starts at 2304.
        ''' </summary>
        Public BATTERY_OTP_PROFILE_4_CHARGE_OCV_COMP_C1 As Double   '' [2367..2304]

        Public BATTERY_OTP_PROFILE_4_CHARGE_OCV_COMP_C2 As Double   '' [2431..2368]

        Public BATTERY_OTP_PROFILE_4_CHARGE_OCV_COMP_C3 As Double   '' [2495..2432]

        Public BATTERY_OTP_PROFILE_4_CHARGE_OCV_COMP_C4 As Double   '' [2559..2496]

        ''' <summary>
        ''' Member n = 40 starts at 2560.
        ''' </summary>
        Public BATTERY_OTP_PROFILE_4_DISC_OCV_COMP_SOC_CORRECTION_C0 As Double   '' [2623..2560]

        Public BATTERY_OTP_PROFILE_4_DISC_OCV_COMP_SOC_CORRECTION_CX As Double   '' [2687..2624]

        Public BATTERY_OTP_PROFILE_4_CH_OCV_COMP_SOC_CORRECTION_C0 As Double   '' [2751..2688]

        Public BATTERY_OTP_PROFILE_4_CH_OCV_COMP_SOC_CORRECTION_CX As Double   '' [2815..2752]

        ''' <summary>
        ''' Member n = 44 starts at 2816.
        ''' </summary>
        Public BATTERY_OTP_PROFILE_4_TEMP_RS_TO_RSLOW_DISCHARGE As Double   '' [2879..2816]

        Public BATTERY_OTP_PROFILE_4_TEMP_RS_TO_RSLOW_CHARGE As Double   '' [2943..2880]

        ''' <summary>
        ''' Member n = 46 starts at 2944.
        ''' </summary>
        Public BATTERY_OTP_PROFILE_4_DISCHARGE_TEMP_MORPH_C1_LOW As Double   '' [3007..2944]

        Public BATTERY_OTP_PROFILE_4_DISCHARGE_TEMP_MORPH_C2_LOW As Double   '' [3071..3008]

        Public BATTERY_OTP_PROFILE_4_DISCHARGE_TEMP_MORPH_C1_UPPER As Double   '' [3135..3072]

        Public BATTERY_OTP_PROFILE_4_DISCHARGE_TEMP_MORPH_C2_UPPER As Double   '' [3199..3136]

        ''' <summary>
        ''' Member n = 50 starts at 3200.
        ''' </summary>
        Public BATTERY_OTP_PROFILE_4_CHARGE_TEMP_MORPH_C1_LOW As Double   '' [3263..3200]

        Public BATTERY_OTP_PROFILE_4_CHARGE_TEMP_MORPH_C2_LOW As Double   '' [3327..3264]

        Public BATTERY_OTP_PROFILE_4_CHARGE_TEMP_MORPH_C1_HIGH As Double   '' [3391..3328]

        Public BATTERY_OTP_PROFILE_4_CHARGE_TEMP_MORPH_C2_HIGH As Double   '' [3455..3392]

        ''' <summary>
        ''' Member n = 54 starts at 3456.
        ''' </summary>
        Public BATTERY_OTP_PROFILE_4_RSLOW_COMP_ALONG_SOC_C1 As Double   '' [3519..3456]

        Public BATTERY_OTP_PROFILE_4_RSLOW_COMP_ALONG_SOC_C2 As Double   '' [3583..3520]

        Public BATTERY_OTP_PROFILE_4_RSLOW_LOW_SOC_COMP_TH As Double   '' [3647..3584]

        ''' <summary>
        ''' Member n = 57 starts at 3648.
        ''' </summary>
        Public BATTERY_OTP_PROFILE_4_CUTOFF_RPRED_C1 As Double   '' [3711..3648]

        Public BATTERY_OTP_PROFILE_4_CUTOFF_RPRED_C2 As Double   '' [3775..3712]

        Public BATTERY_OTP_PROFILE_4_FULL_RS_COMP As Double   '' [3839..3776]

        ''' <summary>
        ''' Member n = 60 starts at 3840.
        ''' </summary>
        Public BATTERY_OTP_PROFILE_4_SOC_SYS_MINIMUM As Double   '' [3903..3840]

        Public BATTERY_OTP_PROFILE_4_LOW_TEMP_THRESHOLD As Double   '' [3967..3904]

        Public BATTERY_OTP_PROFILE_4_SOC_CUTOFF_INIT_PATCH As Double   '' [4031..3968]

        Public BATTERY_OTP_PROFILE_4_SOC_FULL_INIT_PATCH As Double   '' [4095..4032]

        ''' <summary>
        ''' Member n = 64 starts at 4096, byte 512.
        ''' </summary>
        Public BATTERY_OTP_PROFILE_4_CURRENT_FILTER_TAU As Double   '' [4159..4096]

        ''' <summary>
        ''' This matches profile 1: 56 bits for TAU_RSLOW plus four flags, filling 4160..4219.
        ''' </summary>
        Public BATTERY_OTP_PROFILE_4_CURRENT_FILTER_TAU_TAU_RSLOW As Double   '' [4215..4160]
        ''' <summary>
        ''' Bit 4216 = 4160 + 56.
        ''' </summary>
        Public BATTERY_OTP_PROFILE_4_CURRENT_FILTER_TAU_R_SERIES_PRED_FULL_COMP_EN As Boolean   '' [4216..4216]

        Public BATTERY_OTP_PROFILE_4_CURRENT_FILTER_TAU_OCV_MODE As Boolean   '' [4217..4217]

        Public BATTERY_OTP_PROFILE_4_CURRENT_FILTER_TAU_OCV_CHARGE_COMPENSATION_HIGH_SOC As Boolean   '' [4218..4218]

        Public BATTERY_OTP_PROFILE_4_CURRENT_FILTER_TAU_OCV_CHARGE_COMPENSATION_LOW_SOC As Boolean   '' [4219..4219]

        ''' <summary>
        ''' A 12-bit label at 4220..4231 holding 0 to 4095. Its flags take 4220..4227.
        ''' </summary>
        Public BATTERY_OTP_PROFILE_4_OCV_COMP_CFG1 As Integer   '' [4231..4220]
        ''' <summary>
        ''' Position 0 of CFG1, at bit 4220.
        ''' </summary>
        Public BATTERY_OTP_PROFILE_4_OCV_COMP_CFG1_OCV_TCOMP_DISCH_HALF_SELECTOR As Boolean   '' [4220..4220]

        Public BATTERY_OTP_PROFILE_4_OCV_COMP_CFG1_OCV_TCOMP_DISCH_ONLY_HALF As Boolean   '' [4221..4221]

        Public BATTERY_OTP_PROFILE_4_OCV_COMP_CFG1_OCV_TCOMP_CH_HALF_SELECTOR As Boolean   '' [4222..4222]

        Public BATTERY_OTP_PROFILE_4_OCV_COMP_CFG1_OCV_TCOMP_CH_ONLY_HALF As Boolean   '' [4223..4223]

        Public BATTERY_OTP_PROFILE_4_OCV_COMP_CFG1_OCV_TCOMP_EN_DISCH As Boolean   '' [4224..4224]

        Public BATTERY_OTP_PROFILE_4_OCV_COMP_CFG1_OCV_TCOMP_EN_CH As Boolean   '' [4225..4225]

        Public BATTERY_OTP_PROFILE_4_OCV_COMP_CFG1_OCV_TCOMP_DISCH_ENABLE_C3 As Boolean   '' [4226..4226]

        Public BATTERY_OTP_PROFILE_4_OCV_COMP_CFG1_OCV_TCOMP_CH_ENABLE_C3 As Boolean   '' [4227..4227]

        ''' <summary>
        ''' A 12-bit label at 4232..4243. Its flags take 4232..4239.
        ''' </summary>
        Public BATTERY_OTP_PROFILE_4_OCV_COMP_CFG2 As Integer   '' [4243..4232]
        ''' <summary>
        ''' Position 0 of CFG2, at bit 4232.
        ''' </summary>
        Public BATTERY_OTP_PROFILE_4_OCV_COMP_CFG2_OCV_TCOMP_SOC_DISCH As Boolean   '' [4232..4232]

        Public BATTERY_OTP_PROFILE_4_OCV_COMP_CFG2_OCV_TCOMP_SOC_DISCH_HALF_SELECTOR_EN As Boolean   '' [4233..4233]

        Public BATTERY_OTP_PROFILE_4_OCV_COMP_CFG2_OCV_TCOMP_SOC_DISCH_HALF_SELECTOR_SIGN As Boolean   '' [4234..4234]

        Public BATTERY_OTP_PROFILE_4_OCV_COMP_CFG2_OCV_TCOMP_DISCHARGE_MAPPING_MODE As Boolean   '' [4235..4235]

        Public BATTERY_OTP_PROFILE_4_OCV_COMP_CFG2_OCV_TCOMP_SOC_CH As Boolean   '' [4236..4236]

        Public BATTERY_OTP_PROFILE_4_OCV_COMP_CFG2_OCV_TCOMP_SOC_CH_HALF_SELECTOR_EN As Boolean   '' [4237..4237]

        Public BATTERY_OTP_PROFILE_4_OCV_COMP_CFG2_OCV_TCOMP_SOC_CH_HALF_SELECTOR_SIGN As Boolean   '' [4238..4238]

        Public BATTERY_OTP_PROFILE_4_OCV_COMP_CFG2_OCV_TCOMP_CHARGE_MAPPING_MODE As Boolean   '' [4239..4239]

        ''' <summary>
        ''' A 12-bit label at 4244..4255. Its eight flags take 4244..4251.
        ''' </summary>
        Public BATTERY_OTP_PROFILE_4_RSLOW_SETTING_BITS_1 As Integer   '' [4255..4244]
        ''' <summary>
        ''' Position 0, at bit 4244.
        ''' </summary>
        Public BATTERY_OTP_PROFILE_4_RSLOW_SETTING_BITS_1_OCV_TCOMP_SOC_DISCH_CX_IS_C2 As Boolean   '' [4244..4244]

        Public BATTERY_OTP_PROFILE_4_RSLOW_SETTING_BITS_1_OCV_TCOMP_SOC_CH_CX_IS_C2 As Boolean   '' [4245..4245]

        Public BATTERY_OTP_PROFILE_4_RSLOW_SETTING_BITS_1_RSLOW_LOW_SOC_CH As Boolean   '' [4246..4246]

        Public BATTERY_OTP_PROFILE_4_RSLOW_SETTING_BITS_1_RSLOW_LOW_SOC_CH_C2_EN As Boolean   '' [4247..4247]

        Public BATTERY_OTP_PROFILE_4_RSLOW_SETTING_BITS_1_RSLOW_LOW_SOC_DISCH As Boolean   '' [4248..4248]

        Public BATTERY_OTP_PROFILE_4_RSLOW_SETTING_BITS_1_RSLOW_LOW_SOC_DISCH_C2_EN As Boolean   '' [4249..4249]

        Public BATTERY_OTP_PROFILE_4_RSLOW_SETTING_BITS_1_USE_FIX_RSLOW_VAL As Boolean   '' [4250..4250]

        Public BATTERY_OTP_PROFILE_4_RSLOW_SETTING_BITS_1_USE_FIX_RSER_VAL As Boolean   '' [4251..4251]

        ''' <summary>
        ''' This is 4 flags plus an 8-bit remainder, filling the 12 bits 4252..4263, as in profile
        ''' 1.
        ''' </summary>
        Public BATTERY_OTP_PROFILE_4_CELL_OTHER_SETTINGS As Integer   '' [4263..4252]
        ''' <summary>
        ''' Position 0 of CELL_OTHER_SETTINGS, at bit 4252.
        ''' </summary>
        Public BATTERY_OTP_PROFILE_4_CELL_OTHER_SETTINGS_RSLOW_BYPASS_ONSTARTUP As Boolean   '' [4252..4252]

        Public BATTERY_OTP_PROFILE_4_CELL_OTHER_SETTINGS_RSLOW_USE_CAVG As Boolean   '' [4253..4253]

        Public BATTERY_OTP_PROFILE_4_CELL_OTHER_SETTINGS_CUTOFF_INIT_PATCH As Boolean   '' [4254..4254]

        Public BATTERY_OTP_PROFILE_4_CELL_OTHER_SETTINGS_FULL_INIT_PATCH As Boolean   '' [4255..4255]

        ''' <summary>
        ''' An 8-bit label holding 0 to 255.
        ''' </summary>
        Public BATTERY_OTP_PROFILE_4_CELL_OTHER_SETTINGS_RANGE_NOT_IN_USE As Integer   '' [4263..4256]


        ''' <summary>
        ''' A 16-bit label at 4264..4279.
        ''' </summary>
        Public BATTERY_OTP_PROFILE_4_PROFILE_CHECK As Integer   '' [4279..4264]
        ''' <summary>
        ''' Bit 4280. With the 15-bit range after it, it fills 4280..4295.
        ''' </summary>
        Public BATTERY_OTP_PROFILE_4_PROFILE_CHECK_INTEGRITY_BIT As Boolean   '' [4280..4280]

        ''' <summary>
        ''' A 15-bit label holding 0 to 32767.
        ''' </summary>
        Public BATTERY_OTP_PROFILE_4_PROFILE_CHECK_RANGE_NOT_IN_USE As Integer   '' [4295..4281]

        ''' <summary>
        ''' Three 16-bit words end the profile at bit 4343, giving 4344 bits, or 543 bytes.
        ''' </summary>
        Public BATTERY_OTP_PROFILE_4_CUSTOMERCODE As Integer   '' [4311..4296]

        ''' <summary>
        ''' 4312..4327, bytes 539 and 540.
        ''' </summary>
        Public BATTERY_OTP_PROFILE_4_BATTERYCODE As Integer   '' [4327..4312]

        ''' <summary>
        ''' 4328..4343, ending the fourth OTP profile on the same bit as the others.
        ''' </summary>
        Public BATTERY_OTP_PROFILE_4_PROFILEREVISION As Integer   '' [4343..4328]

#End Region

#Region "Structure Related to Sector 5"

        ''' <summary>
        ''' The SRAM profile has the same members at the same bit labels as the OTP profiles. An OTP
        ''' profile and this copy can be compared member by member using matching suffixes.
        ''' </summary>
        Public BATTERY_SRAM_P1COEFF1 As Double   '' [63..0]

        ''' <summary>
        ''' Bits 64..127, matching P1COEFF2 in each OTP profile.
        ''' </summary>
        Public BATTERY_SRAM_P1COEFF2 As Double   '' [127..64]

        Public BATTERY_SRAM_P1COEFF3 As Double   '' [191..128]

        Public BATTERY_SRAM_P1COEFF4 As Double   '' [255..192]

        ''' <summary>
        ''' P2COEFF1 starts at 256, byte 32.
        ''' </summary>
        Public BATTERY_SRAM_P2COEFF1 As Double   '' [319..256]

        Public BATTERY_SRAM_P2COEFF2 As Double   '' [383..320]

        Public BATTERY_SRAM_P2COEFF3 As Double   '' [447..384]

        Public BATTERY_SRAM_P2COEFF4 As Double   '' [511..448]

        ''' <summary>
        ''' P3COEFF1 starts at 512, byte 64.
        ''' </summary>
        Public BATTERY_SRAM_P3COEFF1 As Double   '' [575..512]

        Public BATTERY_SRAM_P3COEFF2 As Double   '' [639..576]

        Public BATTERY_SRAM_P3COEFF3 As Double   '' [703..640]

        Public BATTERY_SRAM_P3COEFF4 As Double   '' [767..704]

        ''' <summary>
        ''' Member n = 12 starts at 768, byte 96.
        ''' </summary>
        Public BATTERY_SRAM_OCVJUNCTION_P1P2 As Double   '' [831..768]

        Public BATTERY_SRAM_OCVJUNCTION_P2P3 As Double   '' [895..832]

        Public BATTERY_SRAM_CHARGE_OCV_COMP_DELTA As Double   '' [959..896]

        Public BATTERY_SRAM_OCV_DISCH_TO_CH_C1_HI As Double   '' [1023..960]

        Public BATTERY_SRAM_OCV_DISCH_TO_CH_C1_LOW As Double   '' [1087..1024]

        ''' <summary>
        ''' Member n = 17 starts at 1088, byte 136.
        ''' </summary>
        Public BATTERY_SRAM_CHARGE_P1COEFF4 As Double   '' [1151..1088]

        Public BATTERY_SRAM_CHARGE_P2COEFF1 As Double   '' [1215..1152]

        Public BATTERY_SRAM_CHARGE_P2COEFF2 As Double   '' [1279..1216]

        Public BATTERY_SRAM_CHARGE_P2COEFF3 As Double   '' [1343..1280]

        Public BATTERY_SRAM_CHARGE_P2COEFF4 As Double   '' [1407..1344]

        ''' <summary>
        ''' Member n = 22 starts at 1408, byte 176.
        ''' </summary>
        Public BATTERY_SRAM_CHARGE_P3COEFF1 As Double   '' [1471..1408]

        Public BATTERY_SRAM_CHARGE_P3COEFF2 As Double   '' [1535..1472]

        Public BATTERY_SRAM_CHARGE_P3COEFF3 As Double   '' [1599..1536]

        Public BATTERY_SRAM_CHARGE_P3COEFF4 As Double   '' [1663..1600]

        Public BATTERY_SRAM_OCV_DISCH_TO_CH_SOC_POINT_HI As Double   '' [1727..1664]

        Public BATTERY_SRAM_OCV_DISCH_TO_CH_SOC_POINT_LOW As Double   '' [1791..1728]

        ''' <summary>
        ''' Member n = 28 starts at 1792, byte 224, the same label as NOM_CAP_MAH in every OTP
        ''' profile.
        ''' </summary>
        Public BATTERY_SRAM_NOM_CAP_MAH As Double   '' [1855..1792]

        Public BATTERY_SRAM_BATTERY_ESR As Double   '' [1919..1856]

        Public BATTERY_SRAM_CC_TO_CV As Double   '' [1983..1920]

        ''' <summary>
        ''' Member n = 31 ends at 2047.
        ''' </summary>
        Public BATTERY_SRAM_TERMCURRENT As Double   '' [2047..1984]

        ''' <summary>
        ''' Member n = 32 starts at 2048, byte 256.
        ''' </summary>
        Public BATTERY_SRAM_DISC_OCV_COMP_C1 As Double   '' [2111..2048]

        Public BATTERY_SRAM_DISC_OCV_COMP_C2 As Double   '' [2175..2112]

        Public BATTERY_SRAM_DISC_OCV_COMP_C3 As Double   '' [2239..2176]

        Public BATTERY_SRAM_DISC_OCV_COMP_C4 As Double   '' [2303..2240]

        ''' <summary>
        ''' Member n = 36 starts at 2304, byte 288.
        ''' </summary>
        Public BATTERY_SRAM_CHARGE_OCV_COMP_C1 As Double   '' [2367..2304]

        Public BATTERY_SRAM_CHARGE_OCV_COMP_C2 As Double   '' [2431..2368]

        Public BATTERY_SRAM_CHARGE_OCV_COMP_C3 As Double   '' [2495..2432]

        Public BATTERY_SRAM_CHARGE_OCV_COMP_C4 As Double   '' [2559..2496]

        ''' <summary>
        ''' Member n = 40 starts at 2560, byte 320.
        ''' </summary>
        Public BATTERY_SRAM_DISC_OCV_COMP_SOC_CORRECTION_C0 As Double   '' [2623..2560]

        Public BATTERY_SRAM_DISC_OCV_COMP_SOC_CORRECTION_CX As Double   '' [2687..2624]

        Public BATTERY_SRAM_CH_OCV_COMP_SOC_CORRECTION_C0 As Double   '' [2751..2688]

        Public BATTERY_SRAM_CH_OCV_COMP_SOC_CORRECTION_CX As Double   '' [2815..2752]

        ''' <summary>
        ''' Member n = 44 starts at 2816, byte 352.
        ''' </summary>
        Public BATTERY_SRAM_TEMP_RS_TO_RSLOW_DISCHARGE As Double   '' [2879..2816]

        Public BATTERY_SRAM_TEMP_RS_TO_RSLOW_CHARGE As Double   '' [2943..2880]

        ''' <summary>
        ''' Member n = 46 starts at 2944, byte 368.
        ''' </summary>
        Public BATTERY_SRAM_DISCHARGE_TEMP_MORPH_C1_LOW As Double   '' [3007..2944]

        Public BATTERY_SRAM_DISCHARGE_TEMP_MORPH_C2_LOW As Double   '' [3071..3008]

        Public BATTERY_SRAM_DISCHARGE_TEMP_MORPH_C1_UPPER As Double   '' [3135..3072]

        Public BATTERY_SRAM_DISCHARGE_TEMP_MORPH_C2_UPPER As Double   '' [3199..3136]

        ''' <summary>
        ''' Member n = 50 starts at 3200, byte 400.
        ''' </summary>
        Public BATTERY_SRAM_CHARGE_TEMP_MORPH_C1_LOW As Double   '' [3263..3200]

        Public BATTERY_SRAM_CHARGE_TEMP_MORPH_C2_LOW As Double   '' [3327..3264]

        Public BATTERY_SRAM_CHARGE_TEMP_MORPH_C1_HIGH As Double   '' [3391..3328]

        Public BATTERY_SRAM_CHARGE_TEMP_MORPH_C2_HIGH As Double   '' [3455..3392]

        ''' <summary>
        ''' Member n = 54 starts at 3456, byte 432.
        ''' </summary>
        Public BATTERY_SRAM_RSLOW_COMP_ALONG_SOC_C1 As Double   '' [3519..3456]

        Public BATTERY_SRAM_RSLOW_COMP_ALONG_SOC_C2 As Double   '' [3583..3520]

        Public BATTERY_SRAM_RSLOW_LOW_SOC_COMP_TH As Double   '' [3647..3584]

        ''' <summary>
        ''' Member n = 57 starts at 3648, byte 456.
        ''' </summary>
        Public BATTERY_SRAM_CUTOFF_RPRED_C1 As Double   '' [3711..3648]

        Public BATTERY_SRAM_CUTOFF_RPRED_C2 As Double   '' [3775..3712]

        Public BATTERY_SRAM_FULL_RS_COMP As Double   '' [3839..3776]

        ''' <summary>
        ''' Member n = 60 starts at 3840, byte 480.
        ''' </summary>
        Public BATTERY_SRAM_SOC_SYS_MINIMUM As Double   '' [3903..3840]

        Public BATTERY_SRAM_LOW_TEMP_THRESHOLD As Double   '' [3967..3904]

        Public BATTERY_SRAM_SOC_CUTOFF_INIT_PATCH As Double   '' [4031..3968]

        ''' <summary>
        ''' Member n = 63 ends at 4095, so 64 Doubles fill 512 bytes, as in the OTP profiles.
        ''' </summary>
        Public BATTERY_SRAM_SOC_FULL_INIT_PATCH As Double   '' [4095..4032]

        ''' <summary>
        ''' Member n = 64 starts at 4096, byte 512.
        ''' </summary>
        Public BATTERY_SRAM_CURRENT_FILTER_TAU As Double   '' [4159..4096]

        ''' <summary>
        ''' This matches the OTP profiles: 56 bits for TAU_RSLOW plus four flags, filling
        ''' 4160..4219.
        ''' </summary>
        Public BATTERY_SRAM_CURRENT_FILTER_TAU_TAU_RSLOW As Double   '' [4215..4160]
        ''' <summary>
        ''' Bit 4216 = 4160 + 56, the first flag after TAU_RSLOW.
        ''' </summary>
        Public BATTERY_SRAM_CURRENT_FILTER_TAU_R_SERIES_PRED_FULL_COMP_EN As Boolean   '' [4216..4216]

        Public BATTERY_SRAM_CURRENT_FILTER_TAU_OCV_MODE As Boolean   '' [4217..4217]

        Public BATTERY_SRAM_CURRENT_FILTER_TAU_OCV_CHARGE_COMPENSATION_HIGH_SOC As Boolean   '' [4218..4218]

        Public BATTERY_SRAM_CURRENT_FILTER_TAU_OCV_CHARGE_COMPENSATION_LOW_SOC As Boolean   '' [4219..4219]

        ''' <summary>
        ''' A 12-bit label at 4220..4231 holding 0 to 4095. Its eight flags take 4220..4227.
        ''' </summary>
        Public BATTERY_SRAM_OCV_COMP_CFG1 As Integer   '' [4231..4220]
        ''' <summary>
        ''' Position 0 of CFG1, at bit 4220.
        ''' </summary>
        Public BATTERY_SRAM_OCV_COMP_CFG1_OCV_TCOMP_DISCH_HALF_SELECTOR As Boolean   '' [4220..4220]

        Public BATTERY_SRAM_OCV_COMP_CFG1_OCV_TCOMP_DISCH_ONLY_HALF As Boolean   '' [4221..4221]

        Public BATTERY_SRAM_OCV_COMP_CFG1_OCV_TCOMP_CH_HALF_SELECTOR As Boolean   '' [4222..4222]

        Public BATTERY_SRAM_OCV_COMP_CFG1_OCV_TCOMP_CH_ONLY_HALF As Boolean   '' [4223..4223]

        ''' <summary>
        ''' Position 4 of CFG1, bit 4224, which is byte 528.
        ''' </summary>
        Public BATTERY_SRAM_OCV_COMP_CFG1_OCV_TCOMP_EN_DISCH As Boolean   '' [4224..4224]

        Public BATTERY_SRAM_OCV_COMP_CFG1_OCV_TCOMP_EN_CH As Boolean   '' [4225..4225]

        Public BATTERY_SRAM_OCV_COMP_CFG1_OCV_TCOMP_DISCH_ENABLE_C3 As Boolean   '' [4226..4226]

        Public BATTERY_SRAM_OCV_COMP_CFG1_OCV_TCOMP_CH_ENABLE_C3 As Boolean   '' [4227..4227]

        ''' <summary>
        ''' A 12-bit label at 4232..4243. Its eight flags take 4232..4239.
        ''' </summary>
        Public BATTERY_SRAM_OCV_COMP_CFG2 As Integer   '' [4243..4232]
        ''' <summary>
        ''' Position 0 of CFG2, at bit 4232, byte 529.
        ''' </summary>
        Public BATTERY_SRAM_OCV_COMP_CFG2_OCV_TCOMP_SOC_DISCH As Boolean   '' [4232..4232]

        Public BATTERY_SRAM_OCV_COMP_CFG2_OCV_TCOMP_SOC_DISCH_HALF_SELECTOR_EN As Boolean   '' [4233..4233]

        Public BATTERY_SRAM_OCV_COMP_CFG2_OCV_TCOMP_SOC_DISCH_HALF_SELECTOR_SIGN As Boolean   '' [4234..4234]

        Public BATTERY_SRAM_OCV_COMP_CFG2_OCV_TCOMP_DISCHARGE_MAPPING_MODE As Boolean   '' [4235..4235]

        ''' <summary>
        ''' Position 4 of CFG2. The CH flags sit four bits above their DISCH counterparts.
        ''' </summary>
        Public BATTERY_SRAM_OCV_COMP_CFG2_OCV_TCOMP_SOC_CH As Boolean   '' [4236..4236]

        Public BATTERY_SRAM_OCV_COMP_CFG2_OCV_TCOMP_SOC_CH_HALF_SELECTOR_EN As Boolean   '' [4237..4237]

        Public BATTERY_SRAM_OCV_COMP_CFG2_OCV_TCOMP_SOC_CH_HALF_SELECTOR_SIGN As Boolean   '' [4238..4238]

        Public BATTERY_SRAM_OCV_COMP_CFG2_OCV_TCOMP_CHARGE_MAPPING_MODE As Boolean   '' [4239..4239]

        ''' <summary>
        ''' A 12-bit label at 4244..4255. Its eight flags take 4244..4251.
        ''' </summary>
        Public BATTERY_SRAM_RSLOW_SETTING_BITS_1 As Integer   '' [4255..4244]
        ''' <summary>
        ''' Position 0, at bit 4244.
        ''' </summary>
        Public BATTERY_SRAM_RSLOW_SETTING_BITS_1_OCV_TCOMP_SOC_DISCH_CX_IS_C2 As Boolean   '' [4244..4244]

        Public BATTERY_SRAM_RSLOW_SETTING_BITS_1_OCV_TCOMP_SOC_CH_CX_IS_C2 As Boolean   '' [4245..4245]

        Public BATTERY_SRAM_RSLOW_SETTING_BITS_1_RSLOW_LOW_SOC_CH As Boolean   '' [4246..4246]

        Public BATTERY_SRAM_RSLOW_SETTING_BITS_1_RSLOW_LOW_SOC_CH_C2_EN As Boolean   '' [4247..4247]

        Public BATTERY_SRAM_RSLOW_SETTING_BITS_1_RSLOW_LOW_SOC_DISCH As Boolean   '' [4248..4248]

        Public BATTERY_SRAM_RSLOW_SETTING_BITS_1_RSLOW_LOW_SOC_DISCH_C2_EN As Boolean   '' [4249..4249]

        ''' <summary>
        ''' Bit 4250. The two USE_FIX flags sit at 4250 and 4251.
        ''' </summary>
        Public BATTERY_SRAM_RSLOW_SETTING_BITS_1_USE_FIX_RSLOW_VAL As Boolean   '' [4250..4250]

        Public BATTERY_SRAM_RSLOW_SETTING_BITS_1_USE_FIX_RSER_VAL As Boolean   '' [4251..4251]

        ''' <summary>
        ''' This is 4 flags plus an 8-bit remainder, filling the 12 bits 4252..4263, as in the OTP
        ''' profiles.
        ''' </summary>
        Public BATTERY_SRAM_CELL_OTHER_SETTINGS As Integer   '' [4263..4252]
        ''' <summary>
        ''' Position 0 of CELL_OTHER_SETTINGS, at bit 4252.
        ''' </summary>
        Public BATTERY_SRAM_CELL_OTHER_SETTINGS_RSLOW_BYPASS_ONSTARTUP As Boolean   '' [4252..4252]

        Public BATTERY_SRAM_CELL_OTHER_SETTINGS_RSLOW_USE_CAVG As Boolean   '' [4253..4253]

        Public BATTERY_SRAM_CELL_OTHER_SETTINGS_CUTOFF_INIT_PATCH As Boolean   '' [4254..4254]

        Public BATTERY_SRAM_CELL_OTHER_SETTINGS_FULL_INIT_PATCH As Boolean   '' [4255..4255]

        ''' <summary>
        ''' An 8-bit label, 4256..4263, holding 0 to 255.
        ''' </summary>
        Public BATTERY_SRAM_CELL_OTHER_SETTINGS_RANGE_NOT_IN_USE As Integer   '' [4263..4256]


        ''' <summary>
        ''' A 16-bit label at 4264..4279 holding 0 to 65535.
        ''' </summary>
        Public BATTERY_SRAM_PROFILE_CHECK As Integer   '' [4279..4264]
        ''' <summary>
        ''' Bit 4280. With the 15-bit range after it, it fills 4280..4295.
        ''' </summary>
        Public BATTERY_SRAM_PROFILE_CHECK_INTEGRITY_BIT As Boolean   '' [4280..4280]

        ''' <summary>
        ''' A 15-bit label holding 0 to 32767.
        ''' </summary>
        Public BATTERY_SRAM_PROFILE_CHECK_RANGE_NOT_IN_USE As Integer   '' [4295..4281]

        ''' <summary>
        ''' Three 16-bit words end the SRAM profile at bit 4343, the same size as each OTP profile.
        ''' </summary>
        Public BATTERY_SRAM_CUSTOMERCODE As Integer   '' [4311..4296]

        ''' <summary>
        ''' 4312..4327, bytes 539 and 540.
        ''' </summary>
        Public BATTERY_SRAM_BATTERYCODE As Integer   '' [4327..4312]

        ''' <summary>
        ''' 4328..4343, the last word of the SRAM profile.
        ''' </summary>
        Public BATTERY_SRAM_PROFILEREVISION As Integer   '' [4343..4328]

#End Region

#Region "Structure Related to Sector 6"

#Region "CONSTANTS Sector "

        ''' <summary>
        ''' The constants have their own offset base. They are 38 Doubles of 64 bits each, covering
        ''' 0..2431, which is 2432 bits or 304 bytes. The member names state values, but the members
        ''' themselves start at 0 like any other Double until filled.
        ''' </summary>
        Public CONST_UNMIRRORED_SYSTEM_BYTE_SIZE As Double   '' [63..0]

        ''' <summary>
        ''' Member n = 1, bits 64..127, bytes 8 to 15 of the constants block.
        ''' </summary>
        Public CONST_UNMIRRORED_PROFILE_BYTE_SIZE As Double   '' [127..64]

        ''' <summary>
        ''' Member n = 2 starts at 128. The five RID members fill 128..447, which is 5 × 64 = 320
        ''' bits.
        ''' </summary>
        Public CONST_UNMIRRORED_RID_GND As Double   '' [191..128]

        ''' <summary>
        ''' Member n = 3, bits 192..255.
        ''' </summary>
        Public CONST_UNMIRRORED_RID_FLOAT As Double   '' [255..192]

        ''' <summary>
        ''' Member n = 4 starts at 256. The lettered RID members run C, B, A as the offsets rise.
        ''' </summary>
        Public CONST_UNMIRRORED_RID_C As Double   '' [319..256]

        ''' <summary>
        ''' Member n = 5, bits 320..383.
        ''' </summary>
        Public CONST_UNMIRRORED_RID_B As Double   '' [383..320]

        ''' <summary>
        ''' Member n = 6 ends at 447, the last of the five RID slots.
        ''' </summary>
        Public CONST_UNMIRRORED_RID_A As Double   '' [447..384]

        ''' <summary>
        ''' Member n = 7 starts at 448. The four FACTORY_MODE members fill 448..703: USB pair first,
        ''' then UART pair.
        ''' </summary>
        Public CONST_UNMIRRORED_FACTORY_MODE_BOFF_USB As Double   '' [511..448]

        ''' <summary>
        ''' Member n = 8, bits 512..575, byte 64.
        ''' </summary>
        Public CONST_UNMIRRORED_FACTORY_MODE_BON_USB As Double   '' [575..512]

        ''' <summary>
        ''' Member n = 9, bits 576..639.
        ''' </summary>
        Public CONST_UNMIRRORED_FACTORY_MODE_BOFF_UART As Double   '' [639..576]

        ''' <summary>
        ''' Member n = 10 ends at 703.
        ''' </summary>
        Public CONST_UNMIRRORED_FACTORY_MODE_BON_UART As Double   '' [703..640]

        ''' <summary>
        ''' Member n = 11 starts at 704. R1 to R3 LOWTH fill 704..895, and the HIGHTH trio follows
        ''' in the same order.
        ''' </summary>
        Public CONST_UNMIRRORED_BID_R1_LOWTH As Double   '' [767..704]

        ''' <summary>
        ''' Member n = 12, bits 768..831.
        ''' </summary>
        Public CONST_UNMIRRORED_BID_R2_LOWTH As Double   '' [831..768]

        ''' <summary>
        ''' Member n = 13, bits 832..895.
        ''' </summary>
        Public CONST_UNMIRRORED_BID_R3_LOWTH As Double   '' [895..832]

        ''' <summary>
        ''' Member n = 14 starts at 896, byte 112. R1_HIGHTH sits 3 × 64 = 192 bits above R1_LOWTH.
        ''' </summary>
        Public CONST_UNMIRRORED_BID_R1_HIGHTH As Double   '' [959..896]

        ''' <summary>
        ''' Member n = 15, bits 960..1023.
        ''' </summary>
        Public CONST_UNMIRRORED_BID_R2_HIGHTH As Double   '' [1023..960]

        ''' <summary>
        ''' Member n = 16 starts at 1024, byte 128.
        ''' </summary>
        Public CONST_UNMIRRORED_BID_R3_HIGHTH As Double   '' [1087..1024]

        ''' <summary>
        ''' Member n = 17 starts at 1088. HI comes before LOW here.
        ''' </summary>
        Public CONST_UNMIRRORED_BID_SMART_RANGE_HI As Double   '' [1151..1088]

        ''' <summary>
        ''' Member n = 18, bits 1152..1215.
        ''' </summary>
        Public CONST_UNMIRRORED_BID_SMART_RANGE_LOW As Double   '' [1215..1152]

        ''' <summary>
        ''' Member n = 19 starts at 1216. The three BCL members fill 1216..1407.
        ''' </summary>
        Public CONST_UNMIRRORED_BCL_VBATT_GAIN_RANGE As Double   '' [1279..1216]

        ''' <summary>
        ''' Member n = 20, bits 1280..1343, byte 160.
        ''' </summary>
        Public CONST_UNMIRRORED_BCL_IBATT_GAIN_RSNS_RANGE As Double   '' [1343..1280]

        ''' <summary>
        ''' Member n = 21 ends at 1407.
        ''' </summary>
        Public CONST_UNMIRRORED_BCL_IBATT_GAIN_BATFET_RANGE As Double   '' [1407..1344]

        ''' <summary>
        ''' Member n = 22 starts at 1408, byte 176.
        ''' </summary>
        Public CONST_UNMIRRORED_INT_TEMP_243K As Double   '' [1471..1408]

        ''' <summary>
        ''' Member n = 23, bits 1472..1535.
        ''' </summary>
        Public CONST_UNMIRRORED_FLOAT_TEMPERATURE_298 As Double   '' [1535..1472]

        ''' <summary>
        ''' These members are plain fields, not Const declarations, so the value in the name holds
        ''' only after the structure is filled.
        ''' </summary>
        Public CONST_UNMIRRORED_FLOAT_NEG_1 As Double   '' [1599..1536]

        ''' <summary>
        ''' Member n = 25, bits 1600..1663.
        ''' </summary>
        Public CONST_UNMIRRORED_INT_POS_16 As Double   '' [1663..1600]

        ''' <summary>
        ''' Member n = 26 starts at 1664, byte 208.
        ''' </summary>
        Public CONST_UNMIRRORED_SOC_TO_FRAC_RATIO As Double   '' [1727..1664]

        ''' <summary>
        ''' Member n = 27, bits 1728..1791.
        ''' </summary>
        Public CONST_UNMIRRORED_VLT_HF_TO_INT As Double   '' [1791..1728]

        ''' <summary>
        ''' Member n = 28 starts at 1792, byte 224.
        ''' </summary>
        Public CONST_UNMIRRORED_RPRED_CONV_FACTOR As Double   '' [1855..1792]

        ''' <summary>
        ''' Member n = 29, bits 1856..1919.
        ''' </summary>
        Public CONST_UNMIRRORED_FLOAT_POS_1 As Double   '' [1919..1856]

        ''' <summary>
        ''' Member n = 30 starts at 1920, byte 240.
        ''' </summary>
        Public CONST_UNMIRRORED_FLOAT_POS_0DOT5 As Double   '' [1983..1920]

        ''' <summary>
        ''' Member n = 31, bits 1984..2047. SCALE_THERM_OFFSET and SCALE_THERM_GAIN are adjacent.
        ''' </summary>
        Public CONST_UNMIRRORED_SCALE_THERM_OFFSET As Double   '' [2047..1984]

        ''' <summary>
        ''' Member n = 32 starts at 2048, byte 256.
        ''' </summary>
        Public CONST_UNMIRRORED_SCALE_THERM_GAIN As Double   '' [2111..2048]

        ''' <summary>
        ''' Member n = 33, bits 2112..2175.
        ''' </summary>
        Public CONST_UNMIRRORED_CC_SOC_100 As Double   '' [2175..2112]

        ''' <summary>
        ''' Member n = 34, bits 2176..2239.
        ''' </summary>
        Public CONST_UNMIRRORED_SOC_FILTER_100 As Double   '' [2239..2176]

        ''' <summary>
        ''' Member n = 35 starts at 2240, byte 280.
        ''' </summary>
        Public CONST_UNMIRRORED_ZERO_VALUE As Double   '' [2303..2240]

        ''' <summary>
        ''' Member n = 36, bits 2304..2367.
        ''' </summary>
        Public CONST_UNMIRRORED_INT_POS_1 As Double   '' [2367..2304]

        ''' <summary>
        ''' Member n = 37 is the last of the 38 constants and ends at 2431.
        ''' </summary>
        Public CONST_UNMIRRORED_OTP_UNCOPIED_EMPTY_63 As Double   '' [2431..2368]

#End Region

        ''' <summary>
        ''' The SYSTEM_OTP block starts again at bit 0 even though it sits in the same sector region
        ''' as the constants. The two groups have separate offset bases.
        ''' </summary>
        Public SYSTEM_OTP_KI_COEFF_MEDC As Double   '' [63..0]

        ''' <summary>
        ''' Member n = 1 of SYSTEM_OTP, bits 64..127. The three KI_COEFF members fill 0..191.
        ''' </summary>
        Public SYSTEM_OTP_KI_COEFF_LOWC As Double   '' [127..64]

        ''' <summary>
        ''' Member n = 2, bits 128..191.
        ''' </summary>
        Public SYSTEM_OTP_KI_COEFF_HIGHC As Double   '' [191..128]

        ''' <summary>
        ''' Member n = 3 starts at 192. LOWTH and HIGHTH are adjacent.
        ''' </summary>
        Public SYSTEM_OTP_KI_CURR_LOWTH As Double   '' [255..192]

        ''' <summary>
        ''' Member n = 4, bits 256..319.
        ''' </summary>
        Public SYSTEM_OTP_KI_CURR_HIGHTH As Double   '' [319..256]

        ''' <summary>
        ''' Member n = 5 starts at 320. PRED_EMPTY comes before PRED_FULL.
        ''' </summary>
        Public SYSTEM_OTP_KI_COEFF_PRED_EMPTY As Double   '' [383..320]

        ''' <summary>
        ''' Member n = 6, bits 384..447.
        ''' </summary>
        Public SYSTEM_OTP_KI_COEFF_PRED_FULL As Double   '' [447..384]

        ''' <summary>
        ''' Member n = 7 starts at 448, byte 56.
        ''' </summary>
        Public SYSTEM_OTP_CUTOFF_VOLTAGE As Double   '' [511..448]

        ''' <summary>
        ''' Member n = 8 starts at 512, byte 64.
        ''' </summary>
        Public SYSTEM_OTP_SYSTEM_TERMINATION_CURRENT As Double   '' [575..512]

        ''' <summary>
        ''' Member n = 9, bits 576..639.
        ''' </summary>
        Public SYSTEM_OTP_STBY_CURRENT As Double   '' [639..576]

        ''' <summary>
        ''' Member n = 10 starts at 640. The TRIM members pair an OFFSET with the GAIN that follows
        ''' it, 64 bits apart.
        ''' </summary>
        Public SYSTEM_OTP_TRIM_VB_OFFSET As Double   '' [703..640]

        ''' <summary>
        ''' Member n = 11, the GAIN for the OFFSET just above.
        ''' </summary>
        Public SYSTEM_OTP_TRIM_VB_GAIN As Double   '' [767..704]

        ''' <summary>
        ''' Member n = 12 starts at 768, byte 96.
        ''' </summary>
        Public SYSTEM_OTP_TRIM_VT_OFFSET As Double   '' [831..768]

        ''' <summary>
        ''' Member n = 13, bits 832..895.
        ''' </summary>
        Public SYSTEM_OTP_TRIM_VT_GAIN As Double   '' [895..832]

        ''' <summary>
        ''' Member n = 14 starts at 896.
        ''' </summary>
        Public SYSTEM_OTP_TRIM_BID_OFFSET As Double   '' [959..896]

        ''' <summary>
        ''' Member n = 15 ends at 1023, so the first 16 Doubles fill 128 bytes.
        ''' </summary>
        Public SYSTEM_OTP_TRIM_BID_GAIN As Double   '' [1023..960]

        ''' <summary>
        ''' Member n = 16 starts at 1024, byte 128.
        ''' </summary>
        Public SYSTEM_OTP_TRIM_USB_ID_OFFSET As Double   '' [1087..1024]

        ''' <summary>
        ''' Member n = 17, bits 1088..1151.
        ''' </summary>
        Public SYSTEM_OTP_TRIM_USBID_GAIN As Double   '' [1151..1088]

        ''' <summary>
        ''' Member n = 18 starts at 1152, byte 144.
        ''' </summary>
        Public SYSTEM_OTP_TRIM_I_EXT_SENSE_OFFSET As Double   '' [1215..1152]

        ''' <summary>
        ''' Member n = 19, bits 1216..1279.
        ''' </summary>
        Public SYSTEM_OTP_TRIM_I_EXT_GAIN As Double   '' [1279..1216]

        ''' <summary>
        ''' Member n = 20 starts at 1280, byte 160. A placeholder sits between this OFFSET and the
        ''' two BATFET GAIN members.
        ''' </summary>
        Public SYSTEM_OTP_TRIM_I_BATFET_OFFSET As Double   '' [1343..1280]

        ''' <summary>
        ''' SYS_NOT_IN_USE placeholders keep the one-Double-per-64-bit-slot pattern. The nth Double
        ''' in this block covers n × 64 to n × 64 + 63, and dropping a placeholder breaks that count
        ''' for every member after it.
        ''' </summary>
        Public SYSTEM_OTP_SYS_NOT_IN_USE_34 As Double   '' [1407..1344]

        ''' <summary>
        ''' Member n = 22 starts at 1408. The NEG and POS gains are adjacent.
        ''' </summary>
        Public SYSTEM_OTP_TRIM_I_BATFET_GAIN_NEG_CURRENT As Double   '' [1471..1408]

        ''' <summary>
        ''' Member n = 23, bits 1472..1535.
        ''' </summary>
        Public SYSTEM_OTP_TRIM_I_BATFET_GAIN_POS_CURRENT As Double   '' [1535..1472]

        ''' <summary>
        ''' Member n = 24 starts at 1536, byte 192.
        ''' </summary>
        Public SYSTEM_OTP_CUTOFF_DROOP_RESISTANCE As Double   '' [1599..1536]

        ''' <summary>
        ''' Member n = 25, bits 1600..1663.
        ''' </summary>
        Public SYSTEM_OTP_MIN_CURRENT_UNLOADED As Double   '' [1663..1600]

        ''' <summary>
        ''' Member n = 26 starts at 1664.
        ''' </summary>
        Public SYSTEM_OTP_OCV_MATCH_ALLOWED_DELTA As Double   '' [1727..1664]

        ''' <summary>
        ''' Member n = 27, bits 1728..1791.
        ''' </summary>
        Public SYSTEM_OTP_TEMPERATURE_WAIT_TIME As Double   '' [1791..1728]

        ''' <summary>
        ''' Member n = 28 starts at 1792, byte 224.
        ''' </summary>
        Public SYSTEM_OTP_CURRENT_DELTA_MIN As Double   '' [1855..1792]

        ''' <summary>
        ''' Member n = 29. RSENSE_VALUE and RTRACK_VALUE are adjacent.
        ''' </summary>
        Public SYSTEM_OTP_RSENSE_VALUE As Double   '' [1919..1856]

        ''' <summary>
        ''' Member n = 30, bits 1920..1983.
        ''' </summary>
        Public SYSTEM_OTP_RTRACK_VALUE As Double   '' [1983..1920]

        ''' <summary>
        ''' Member n = 31 ends at 2047, so 32 Doubles fill 256 bytes.
        ''' </summary>
        Public SYSTEM_OTP_SLOPE_LIMITER As Double   '' [2047..1984]

        ''' <summary>
        ''' Member n = 32 starts at 2048, byte 256.
        ''' </summary>
        Public SYSTEM_OTP_SLOPE_LIMITER_COEFFICIENT As Double   '' [2111..2048]

        ''' <summary>
        ''' Member n = 33. The four MAXRSCHANGE members fill 2112..2367.
        ''' </summary>
        Public SYSTEM_OTP_MAXRSCHANGE As Double   '' [2175..2112]

        ''' <summary>
        ''' Member n = 34, bits 2176..2239.
        ''' </summary>
        Public SYSTEM_OTP_MAXRSCHANGE_EXT As Double   '' [2239..2176]

        ''' <summary>
        ''' Member n = 35, bits 2240..2303.
        ''' </summary>
        Public SYSTEM_OTP_MAXRSCHANGE_LOW_TEMP As Double   '' [2303..2240]

        ''' <summary>
        ''' Member n = 36 starts at 2304, byte 288.
        ''' </summary>
        Public SYSTEM_OTP_MAXRSCHANGE_LOW_TEMP_EXT As Double   '' [2367..2304]

        ''' <summary>
        ''' Member n = 37, bits 2368..2431.
        ''' </summary>
        Public SYSTEM_OTP_TEMP_DIFF_TO_TRIGG_ESR_PULSE As Double   '' [2431..2368]

        ''' <summary>
        ''' Member n = 38 starts at 2432, byte 304.
        ''' </summary>
        Public SYSTEM_OTP_LEARNING_MIN_LOW_SOC As Double   '' [2495..2432]

        ''' <summary>
        ''' Member n = 39, bits 2496..2559.
        ''' </summary>
        Public SYSTEM_OTP_LEARNING_MINIMUM_HI_SOC As Double   '' [2559..2496]

        ''' <summary>
        ''' Member n = 40 starts at 2560, byte 320.
        ''' </summary>
        Public SYSTEM_OTP_LEARNING_SUPPLEMENTAL_COUNTER As Double   '' [2623..2560]

        ''' <summary>
        ''' Member n = 41. The DECREASE and INCREASE limits are adjacent.
        ''' </summary>
        Public SYSTEM_OTP_CAPACITY_MAX_DECREASE As Double   '' [2687..2624]

        ''' <summary>
        ''' Member n = 42, bits 2688..2751.
        ''' </summary>
        Public SYSTEM_OTP_CAPACITY_MAX_INCREASE As Double   '' [2751..2688]

        ''' <summary>
        ''' Member n = 43 starts at 2752. The three THERMISTOR coefficients fill 2752..2943.
        ''' </summary>
        Public SYSTEM_OTP_THERMISTOR_C1_COEFF As Double   '' [2815..2752]

        ''' <summary>
        ''' Member n = 44, bits 2816..2879.
        ''' </summary>
        Public SYSTEM_OTP_THERMISTOR_C2_COEFF As Double   '' [2879..2816]

        ''' <summary>
        ''' Member n = 45, bits 2880..2943.
        ''' </summary>
        Public SYSTEM_OTP_THERMISTOR_C3_COEFF As Double   '' [2943..2880]

        ''' <summary>
        ''' Member n = 46 starts at 2944. The three placeholders here fill 2944..3135.
        ''' </summary>
        Public SYSTEM_OTP_SYS_NOT_IN_USE_76 As Double   '' [3007..2944]

        ''' <summary>
        ''' Member n = 47, bits 3008..3071.
        ''' </summary>
        Public SYSTEM_OTP_SYS_NOT_IN_USE_77 As Double   '' [3071..3008]

        ''' <summary>
        ''' Member n = 48, bits 3072..3135.
        ''' </summary>
        Public SYSTEM_OTP_SYS_NOT_IN_USE_78 As Double   '' [3135..3072]

        ''' <summary>
        ''' Member n = 49 starts at 3136, byte 392.
        ''' </summary>
        Public SYSTEM_OTP_VOLTAGE_TOLERANCE As Double   '' [3199..3136]

        ''' <summary>
        ''' Member n = 50 starts at 3200, byte 400.
        ''' </summary>
        Public SYSTEM_OTP_SOC_SWEEP_DEC_VALUE As Double   '' [3263..3200]

        ''' <summary>
        ''' Member n = 51, bits 3264..3327.
        ''' </summary>
        Public SYSTEM_OTP_SOC_SWEEP_DEC_VALUE_PREDICTION As Double   '' [3327..3264]

        ''' <summary>
        ''' Member n = 52 starts at 3328, byte 416.
        ''' </summary>
        Public SYSTEM_OTP_IRQ_DELTASOC_THRESHOLD As Double   '' [3391..3328]

        ''' <summary>
        ''' Member n = 53 starts at 3392. The four JEITA members fill 3392..3647: SOFT pair first,
        ''' then HARD pair.
        ''' </summary>
        Public SYSTEM_OTP_JEITA_SOFT_COLD As Double   '' [3455..3392]

        ''' <summary>
        ''' Member n = 54, bits 3456..3519.
        ''' </summary>
        Public SYSTEM_OTP_JEITA_SOFT_HOT As Double   '' [3519..3456]

        ''' <summary>
        ''' Member n = 55, bits 3520..3583.
        ''' </summary>
        Public SYSTEM_OTP_JEITA_HARD_COLD As Double   '' [3583..3520]

        ''' <summary>
        ''' Member n = 56, bits 3584..3647.
        ''' </summary>
        Public SYSTEM_OTP_JEITA_HARD_HOT As Double   '' [3647..3584]

        ''' <summary>
        ''' Member n = 57 starts at 3648. The four IRQ members fill 3648..3903.
        ''' </summary>
        Public SYSTEM_OTP_IRQ_VOLT_MIN As Double   '' [3711..3648]

        ''' <summary>
        ''' Member n = 58, bits 3712..3775.
        ''' </summary>
        Public SYSTEM_OTP_IRQ_SOC_MAX As Double   '' [3775..3712]

        ''' <summary>
        ''' Member n = 59, bits 3776..3839.
        ''' </summary>
        Public SYSTEM_OTP_IRQ_SOC_MIN As Double   '' [3839..3776]

        ''' <summary>
        ''' Member n = 60 starts at 3840, byte 480.
        ''' </summary>
        Public SYSTEM_OTP_IRQ_VOLT_EMPTY As Double   '' [3903..3840]

        ''' <summary>
        ''' Member n = 61, bits 3904..3967.
        ''' </summary>
        Public SYSTEM_OTP_OTG_SOC_MINIMUM As Double   '' [3967..3904]

        ''' <summary>
        ''' Member n = 62 starts at 3968, byte 496.
        ''' </summary>
        Public SYSTEM_OTP_ARECH_LOWSOC_THRESHOLD As Double   '' [4031..3968]

        ''' <summary>
        ''' Member n = 63 starts at 4032. The three placeholders here fill 4032..4223.
        ''' </summary>
        Public SYSTEM_OTP_SYS_NOT_IN_USE_94 As Double   '' [4095..4032]

        ''' <summary>
        ''' Member n = 64 starts at 4096, byte 512.
        ''' </summary>
        Public SYSTEM_OTP_SYS_NOT_IN_USE_95 As Double   '' [4159..4096]

        ''' <summary>
        ''' Member n = 65, bits 4160..4223.
        ''' </summary>
        Public SYSTEM_OTP_SYS_NOT_IN_USE_96 As Double   '' [4223..4160]

        ''' <summary>
        ''' Member n = 66 starts at 4224. BATTERY_ID_1 to BATTERY_ID_4 fill 4224..4479 in number
        ''' order.
        ''' </summary>
        Public SYSTEM_OTP_BATTERY_ID_1 As Double   '' [4287..4224]

        ''' <summary>
        ''' Member n = 67, bits 4288..4351.
        ''' </summary>
        Public SYSTEM_OTP_BATTERY_ID_2 As Double   '' [4351..4288]

        ''' <summary>
        ''' Member n = 68, bits 4352..4415.
        ''' </summary>
        Public SYSTEM_OTP_BATTERY_ID_3 As Double   '' [4415..4352]

        ''' <summary>
        ''' Member n = 69 ends at 4479.
        ''' </summary>
        Public SYSTEM_OTP_BATTERY_ID_4 As Double   '' [4479..4416]

        ''' <summary>
        ''' Member n = 70 starts at 4480, byte 560.
        ''' </summary>
        Public SYSTEM_OTP_BATTERY_ID_RECHECK_RANGE As Double   '' [4543..4480]

        ''' <summary>
        ''' Member n = 71. The two TOLERANCE ranges are adjacent.
        ''' </summary>
        Public SYSTEM_OTP_BID_TOLERANCE_RANGE1 As Double   '' [4607..4544]

        ''' <summary>
        ''' Member n = 72, bits 4608..4671.
        ''' </summary>
        Public SYSTEM_OTP_BID_TOLERANCE_RANGE2 As Double   '' [4671..4608]

        ''' <summary>
        ''' Member n = 73 starts at 4672. The three placeholders here fill 4672..4863.
        ''' </summary>
        Public SYSTEM_OTP_SYS_NOT_IN_USE_107 As Double   '' [4735..4672]

        ''' <summary>
        ''' Member n = 74, bits 4736..4799.
        ''' </summary>
        Public SYSTEM_OTP_SYS_NOT_IN_USE_108 As Double   '' [4799..4736]

        ''' <summary>
        ''' Member n = 75, bits 4800..4863.
        ''' </summary>
        Public SYSTEM_OTP_SYS_NOT_IN_USE_109 As Double   '' [4863..4800]

        ''' <summary>
        ''' Member n = 76 starts at 4864, byte 608.
        ''' </summary>
        Public SYSTEM_OTP_USB_ID_CHANGE_IRQ_RANGE As Double   '' [4927..4864]

        ''' <summary>
        ''' Member n = 77, bits 4928..4991.
        ''' </summary>
        Public SYSTEM_OTP_USB_ID_RECHECK_RANGE As Double   '' [4991..4928]

        ''' <summary>
        ''' Member n = 78 starts at 4992, byte 624.
        ''' </summary>
        Public SYSTEM_OTP_USBID_ACA_TOL As Double   '' [5055..4992]

        ''' <summary>
        ''' Member n = 79, bits 5056..5119.
        ''' </summary>
        Public SYSTEM_OTP_USBID_DROOP_TOLERANCE As Double   '' [5119..5056]

        ''' <summary>
        ''' Member n = 80 starts at 5120, byte 640. The USB and UART FMODE tolerances are adjacent.
        ''' </summary>
        Public SYSTEM_OTP_USBID_FMODE_USB_TOL As Double   '' [5183..5120]

        ''' <summary>
        ''' Member n = 81, bits 5184..5247.
        ''' </summary>
        Public SYSTEM_OTP_USBID_FMODE_UART_TOL As Double   '' [5247..5184]

        ''' <summary>
        ''' Member n = 82 starts at 5248. The five placeholders here fill 5248..5567, which is 320
        ''' bits.
        ''' </summary>
        Public SYSTEM_OTP_SYS_NOT_IN_USE_121 As Double   '' [5311..5248]

        ''' <summary>
        ''' Member n = 83, bits 5312..5375.
        ''' </summary>
        Public SYSTEM_OTP_SYS_NOT_IN_USE_122 As Double   '' [5375..5312]

        ''' <summary>
        ''' Member n = 84, bits 5376..5439.
        ''' </summary>
        Public SYSTEM_OTP_SYS_NOT_IN_USE_123 As Double   '' [5439..5376]

        ''' <summary>
        ''' Member n = 85, bits 5440..5503.
        ''' </summary>
        Public SYSTEM_OTP_SYS_NOT_IN_USE_124 As Double   '' [5503..5440]

        ''' <summary>
        ''' Member n = 86, bits 5504..5567.
        ''' </summary>
        Public SYSTEM_OTP_SYS_NOT_IN_USE_125 As Double   '' [5567..5504]

        ''' <summary>
        ''' Member n = 87 starts at 5568. LM comes before MH.
        ''' </summary>
        Public SYSTEM_OTP_BCL_LM_THRESHOLD As Double   '' [5631..5568]

        ''' <summary>
        ''' Member n = 88, bits 5632..5695.
        ''' </summary>
        Public SYSTEM_OTP_BCL_MH_THRESHOLD As Double   '' [5695..5632]

        ''' <summary>
        ''' Member n = 89 starts at 5696. Two placeholders fill 5696..5823.
        ''' </summary>
        Public SYSTEM_OTP_SYS_NOT_IN_USE_128 As Double   '' [5759..5696]

        ''' <summary>
        ''' Member n = 90, bits 5760..5823.
        ''' </summary>
        Public SYSTEM_OTP_SYS_NOT_IN_USE_129 As Double   '' [5823..5760]

        ''' <summary>
        ''' Member n = 91 starts at 5824. LOWSOC comes before HISOC.
        ''' </summary>
        Public SYSTEM_OTP_CYCLECOUNTER_LOWSOC As Double   '' [5887..5824]

        ''' <summary>
        ''' Member n = 92, bits 5888..5951.
        ''' </summary>
        Public SYSTEM_OTP_CYCLECOUNTER_HISOC As Double   '' [5951..5888]

        ''' <summary>
        ''' Member n = 93 starts at 5952. Four placeholders fill 5952..6207.
        ''' </summary>
        Public SYSTEM_OTP_SYS_NOT_IN_USE_132 As Double   '' [6015..5952]

        ''' <summary>
        ''' Member n = 94, bits 6016..6079.
        ''' </summary>
        Public SYSTEM_OTP_SYS_NOT_IN_USE_133 As Double   '' [6079..6016]

        ''' <summary>
        ''' Member n = 95, bits 6080..6143.
        ''' </summary>
        Public SYSTEM_OTP_SYS_NOT_IN_USE_134 As Double   '' [6143..6080]

        ''' <summary>
        ''' Member n = 96 starts at 6144, byte 768.
        ''' </summary>
        Public SYSTEM_OTP_SYS_NOT_IN_USE_135 As Double   '' [6207..6144]

        ''' <summary>
        ''' Member n = 97 starts at 6208. Although its name reads like a switch, it is a 64-bit
        ''' Double like its neighbours.
        ''' </summary>
        Public SYSTEM_OTP_ENABLE_RSNS_PCB_GAIN_CORR As Double   '' [6271..6208]

        ''' <summary>
        ''' Member n = 98 starts at 6272. Thirteen placeholders fill 6272..7103, which is 13 × 64 =
        ''' 832 bits.
        ''' </summary>
        Public SYSTEM_OTP_SYS_NOT_IN_USE_138 As Double   '' [6335..6272]

        ''' <summary>
        ''' Member n = 99, bits 6336..6399.
        ''' </summary>
        Public SYSTEM_OTP_SYS_NOT_IN_USE_139 As Double   '' [6399..6336]

        ''' <summary>
        ''' Member n = 100 starts at 6400, byte 800.
        ''' </summary>
        Public SYSTEM_OTP_SYS_NOT_IN_USE_140 As Double   '' [6463..6400]

        ''' <summary>
        ''' Member n = 101, bits 6464..6527.
        ''' </summary>
        Public SYSTEM_OTP_SYS_NOT_IN_USE_141 As Double   '' [6527..6464]

        ''' <summary>
        ''' Member n = 102, bits 6528..6591.
        ''' </summary>
        Public SYSTEM_OTP_SYS_NOT_IN_USE_142 As Double   '' [6591..6528]

        ''' <summary>
        ''' Member n = 103, bits 6592..6655.
        ''' </summary>
        Public SYSTEM_OTP_SYS_NOT_IN_USE_143 As Double   '' [6655..6592]

        ''' <summary>
        ''' Member n = 104 starts at 6656, byte 832.
        ''' </summary>
        Public SYSTEM_OTP_SYS_NOT_IN_USE_144 As Double   '' [6719..6656]

        ''' <summary>
        ''' Member n = 105, bits 6720..6783.
        ''' </summary>
        Public SYSTEM_OTP_SYS_NOT_IN_USE_145 As Double   '' [6783..6720]

        ''' <summary>
        ''' Member n = 106, bits 6784..6847.
        ''' </summary>
        Public SYSTEM_OTP_SYS_NOT_IN_USE_146 As Double   '' [6847..6784]

        ''' <summary>
        ''' Member n = 107, bits 6848..6911.
        ''' </summary>
        Public SYSTEM_OTP_SYS_NOT_IN_USE_147 As Double   '' [6911..6848]

        ''' <summary>
        ''' Member n = 108 starts at 6912, byte 864.
        ''' </summary>
        Public SYSTEM_OTP_SYS_NOT_IN_USE_148 As Double   '' [6975..6912]

        ''' <summary>
        ''' Member n = 109, bits 6976..7039.
        ''' </summary>
        Public SYSTEM_OTP_SYS_NOT_IN_USE_149 As Double   '' [7039..6976]

        ''' <summary>
        ''' Member n = 110, the last of the thirteen, ending at 7103.
        ''' </summary>
        Public SYSTEM_OTP_SYS_NOT_IN_USE_150 As Double   '' [7103..7040]

        ''' <summary>
        ''' Member n = 111 starts at 7104, byte 888.
        ''' </summary>
        Public SYSTEM_OTP_KI_COEFF_CHARGE As Double   '' [7167..7104]

        ''' <summary>
        ''' Member n = 112 starts at 7168. Three placeholders fill 7168..7359.
        ''' </summary>
        Public SYSTEM_OTP_SYS_NOT_IN_USE_153 As Double   '' [7231..7168]

        ''' <summary>
        ''' Member n = 113, bits 7232..7295.
        ''' </summary>
        Public SYSTEM_OTP_SYS_NOT_IN_USE_154 As Double   '' [7295..7232]

        ''' <summary>
        ''' Member n = 114, bits 7296..7359.
        ''' </summary>
        Public SYSTEM_OTP_SYS_NOT_IN_USE_155 As Double   '' [7359..7296]

        ''' <summary>
        ''' Member n = 115 starts at 7360, byte 920.
        ''' </summary>
        Public SYSTEM_OTP_HYST_TEMPERATURE_ALERT As Double   '' [7423..7360]

        ''' <summary>
        ''' Member n = 116, bits 7424..7487.
        ''' </summary>
        Public SYSTEM_OTP_CURRENT_I_TERM_QUAL As Double   '' [7487..7424]

        ''' <summary>
        ''' Member n = 117. CURRENT_HYST_OFFSET and VOLTAGE_HYST_OFFSET are adjacent.
        ''' </summary>
        Public SYSTEM_OTP_CURRENT_HYST_OFFSET As Double   '' [7551..7488]

        ''' <summary>
        ''' Member n = 118, bits 7552..7615.
        ''' </summary>
        Public SYSTEM_OTP_VOLTAGE_HYST_OFFSET As Double   '' [7615..7552]

        ''' <summary>
        ''' Member n = 119 starts at 7616, byte 952.
        ''' </summary>
        Public SYSTEM_OTP_MAH_TO_SOC_CONV_CS As Double   '' [7679..7616]

        ''' <summary>
        ''' Member n = 120 starts at 7680, byte 960.
        ''' </summary>
        Public SYSTEM_OTP_CURRENT_SUM_NORM As Double   '' [7743..7680]

        ''' <summary>
        ''' Member n = 121, bits 7744..7807.
        ''' </summary>
        Public SYSTEM_OTP_SOC_SWYPE_START As Double   '' [7807..7744]

        ''' <summary>
        ''' Member n = 122 starts at 7808. The two TMP members are adjacent.
        ''' </summary>
        Public SYSTEM_OTP_TMP_FRAC_SHIFT As Double   '' [7871..7808]

        ''' <summary>
        ''' Member n = 123, bits 7872..7935.
        ''' </summary>
        Public SYSTEM_OTP_TMP_SCALE_COEFF As Double   '' [7935..7872]

        ''' <summary>
        ''' Member n = 124 starts at 7936, byte 992. MAX comes before MIN.
        ''' </summary>
        Public SYSTEM_OTP_ALERT_TMP_MAX As Double   '' [7999..7936]

        ''' <summary>
        ''' Member n = 125, the last Double, starting at 8000.
        ''' </summary>
        Public SYSTEM_OTP_ALERT_TMP_MIN As Double   '' [8063..8000]

        ''' <summary>
        ''' The 64-bit values stop here. 126 Doubles fill 0..8063 (126 × 64 = 8064). Then 20 words
        ''' of 16 bits fill 8064..8383 (20 × 16 = 320), making 8384 bits, or 1048 bytes, for the
        ''' block.
        ''' </summary>
        Public SYSTEM_OTP_SYS_CFG_1 As Integer   '' [8079..8064]

        ''' <summary>
        ''' Word k = 1, at 8064 + 16 = 8080, byte 1010. Word k starts at 8064 + 16 × k.
        ''' </summary>
        Public SYSTEM_OTP_SYS_CFG_2 As Integer   '' [8095..8080]

        ''' <summary>
        ''' Word k = 2, at 8096.
        ''' </summary>
        Public SYSTEM_OTP_SYS_CFG_3 As Integer   '' [8111..8096]

        ''' <summary>
        ''' Word k = 3, at 8112.
        ''' </summary>
        Public SYSTEM_OTP_SYS_CFG_4 As Integer   '' [8127..8112]

        ''' <summary>
        ''' Word k = 4, at 8128, byte 1016.
        ''' </summary>
        Public SYSTEM_OTP_SYS_CFG_5 As Integer   '' [8143..8128]

        ''' <summary>
        ''' Word k = 5, at 8144.
        ''' </summary>
        Public SYSTEM_OTP_FGALG_SYSCBITS_1 As Integer   '' [8159..8144]

        ''' <summary>
        ''' Word k = 6, at 8160, byte 1020.
        ''' </summary>
        Public SYSTEM_OTP_FGALG_SYSCBITS_2 As Integer   '' [8175..8160]

        ''' <summary>
        ''' Word k = 7, at 8176.
        ''' </summary>
        Public SYSTEM_OTP_ALERT_CFG As Integer   '' [8191..8176]

        ''' <summary>
        ''' Word k = 8, at 8192, byte 1024.
        ''' </summary>
        Public SYSTEM_OTP_CBITS_INPUT_FILTER As Integer   '' [8207..8192]

        ''' <summary>
        ''' Word k = 9, at 8208. The two RMEAS words are adjacent.
        ''' </summary>
        Public SYSTEM_OTP_CBITS_RMEAS_1 As Integer   '' [8223..8208]

        ''' <summary>
        ''' Word k = 10, at 8224.
        ''' </summary>
        Public SYSTEM_OTP_CBITS_RMEAS_2 As Integer   '' [8239..8224]

        ''' <summary>
        ''' Word k = 11, at 8240, byte 1030.
        ''' </summary>
        Public SYSTEM_OTP_SYS_CFG_6 As Integer   '' [8255..8240]

        ''' <summary>
        ''' Word k = 12, at 8256. BID_CONFIG_1 and BID_CONFIG_2 are adjacent.
        ''' </summary>
        Public SYSTEM_OTP_BID_CONFIG_1 As Integer   '' [8271..8256]

        ''' <summary>
        ''' Word k = 13, at 8272.
        ''' </summary>
        Public SYSTEM_OTP_BID_CONFIG_2 As Integer   '' [8287..8272]

        ''' <summary>
        ''' Word k = 14, at 8288, byte 1036.
        ''' </summary>
        Public SYSTEM_OTP_USBID_CONFIG As Integer   '' [8303..8288]

        ''' <summary>
        ''' Word k = 15, at 8304.
        ''' </summary>
        Public SYSTEM_OTP_BCL_CONFIG As Integer   '' [8319..8304]

        ''' <summary>
        ''' Word k = 16, at 8320, byte 1040.
        ''' </summary>
        Public SYSTEM_OTP_SYS_CFG_7 As Integer   '' [8335..8320]

        ''' <summary>
        ''' Word k = 17, at 8336.
        ''' </summary>
        Public SYSTEM_OTP_SYS_CFG_8 As Integer   '' [8351..8336]

        ''' <summary>
        ''' Word k = 18, at 8352, byte 1044.
        ''' </summary>
        Public SYSTEM_OTP_SYS_CFG_9 As Integer   '' [8367..8352]

        ''' <summary>
        ''' Word k = 19, the last, at 8368, byte 1046. Its two bytes, 1046 and 1047, end the
        ''' 1048-byte block.
        ''' </summary>
        Public SYSTEM_OTP_SW_PATCH As Integer   '' [8383..8368]


        ''' <summary>
        ''' The per-bit members from here down are split from the 16-bit configuration words above.
        ''' Booleans are single bits, and Integers are multi-bit ranges whose width is high − low +
        ''' 1.
        ''' </summary>
        Public SYSTEM_OTP_SYS_CFG_1_CURRENT_RANGE_SF As Integer   '' [8367..8352]
        ''' <summary>
        ''' The five SYS_CFG_1 flags each take one bit, 8368 to 8372 in listing order. Several
        ''' members in this section share a bit label, such as 8368 here and in
        ''' SYS_CFG_2_EN_BATTID_GAIN_CORRECTION. Each is still a separate field, so setting one
        ''' leaves the others unchanged.
        ''' </summary>
        Public SYSTEM_OTP_SYS_CFG_1_USE_SYSTEM_RESTORE As Boolean   '' [8368..8368]

        ''' <summary>
        ''' Bit 8369, the second SYS_CFG_1 flag.
        ''' </summary>
        Public SYSTEM_OTP_SYS_CFG_1_ENABLE_ESR_PULSE As Boolean   '' [8369..8369]

        ''' <summary>
        ''' Bit 8370.
        ''' </summary>
        Public SYSTEM_OTP_SYS_CFG_1_CYCLE_COUNTER_ENABLE As Boolean   '' [8370..8370]

        ''' <summary>
        ''' Bit 8371. LEARNING_ENABLE and LEARNING_TERM_SOURCE are adjacent.
        ''' </summary>
        Public SYSTEM_OTP_SYS_CFG_1_LEARNING_ENABLE As Boolean   '' [8371..8371]

        ''' <summary>
        ''' Bit 8372, the fifth and last SYS_CFG_1 flag.
        ''' </summary>
        Public SYSTEM_OTP_SYS_CFG_1_LEARNING_TERM_SOURCE As Boolean   '' [8372..8372]

        ''' <summary>
        ''' The eight SYS_CFG_2 flags take 8363..8370 in listing order, one bit each. Each OFFSET
        ''' flag comes just before its GAIN flag.
        ''' </summary>
        Public SYSTEM_OTP_SYS_CFG_2_EN_VBATT_OFFSET_CORRECTION As Boolean   '' [8363..8363]
        Public SYSTEM_OTP_SYS_CFG_2_EN_VBATT_GAIN_CORRECTION As Boolean   '' [8364..8364]
        Public SYSTEM_OTP_SYS_CFG_2_EN_VTHERM_OFFSET_CORRECTION As Boolean   '' [8365..8365]
        Public SYSTEM_OTP_SYS_CFG_2_EN_VTHERM_GAIN_CORRECTION As Boolean   '' [8366..8366]
        Public SYSTEM_OTP_SYS_CFG_2_EN_BATTID_OFFSET_CORRECTION As Boolean   '' [8367..8367]
        Public SYSTEM_OTP_SYS_CFG_2_EN_BATTID_GAIN_CORRECTION As Boolean   '' [8368..8368]
        Public SYSTEM_OTP_SYS_CFG_2_EN_USBID_OFFSET_CORRECTION As Boolean   '' [8369..8369]
        Public SYSTEM_OTP_SYS_CFG_2_EN_USBID_GAIN_CORRECTION As Boolean   '' [8370..8370]

        ''' <summary>
        ''' SYS_CFG_3 begins with four flags at 8371..8374. Then comes a 2-bit range at 8375..8376,
        ''' then two more flags at 8377 and 8378, which is 8 bits in all.
        ''' </summary>
        Public SYSTEM_OTP_SYS_CFG_3_EN_IBATT_OFFSET_CORRECTION As Boolean   '' [8371..8371]
        Public SYSTEM_OTP_SYS_CFG_3_EN_IBATT_GAIN_CORRECTION As Boolean   '' [8372..8372]
        Public SYSTEM_OTP_SYS_CFG_3_IBATT_SOURCE_IS_SENSE_RES As Boolean   '' [8373..8373]
        Public SYSTEM_OTP_SYS_CFG_3_PATCH_ISENSE_FALSE_NEGATIVE_READING As Boolean   '' [8374..8374]
        ''' <summary>
        ''' This is a 2-bit range, so values run from 0 to 3.
        ''' </summary>
        Public SYSTEM_OTP_SYS_CFG_3_ONCONNECT_RSTRACK_ATTEMPT_NUMBER As Integer   '' [8376..8375]

        ''' <summary>
        ''' Bit 8377, just above the 2-bit range.
        ''' </summary>
        Public SYSTEM_OTP_SYS_CFG_3_USE_FIXED_MULTIPLIER_FOR_SLOPE As Boolean   '' [8377..8377]

        ''' <summary>
        ''' Bit 8378, the last named SYS_CFG_3 bit.
        ''' </summary>
        Public SYSTEM_OTP_SYS_CFG_3_STRETCH_BID_CRG_ASSERTION As Boolean   '' [8378..8378]

        ''' <summary>
        ''' SYS_CFG_4 has three flags at 8379..8381 and a 2-bit range at 8382..8383, which is 5 bits
        ''' in all.
        ''' </summary>
        Public SYSTEM_OTP_SYS_CFG_4_DISABLE_THERM_READINGS As Boolean   '' [8379..8379]

        ''' <summary>
        ''' Bit 8380. The two THERM_SENSING flags are adjacent.
        ''' </summary>
        Public SYSTEM_OTP_SYS_CFG_4_THERM_SENSING_EVERY_CYCLE_ALWAYS As Boolean   '' [8380..8380]

        ''' <summary>
        ''' Bit 8381.
        ''' </summary>
        Public SYSTEM_OTP_SYS_CFG_4_THERM_SENSING_EVERY_CYCLE_CHARGE As Boolean   '' [8381..8381]

        ''' <summary>
        ''' This is a 2-bit range, so values run from 0 to 3.
        ''' </summary>
        Public SYSTEM_OTP_SYS_CFG_4_RANGE_NOT_IN_USE As Integer   '' [8383..8382]


        ''' <summary>
        ''' SYS_CFG_5 runs from 8375 to 8382. Two flags come first, then two 2-bit ranges, then two
        ''' more flags: 2 + 2 + 2 + 2 = 8 bits.
        ''' </summary>
        Public SYSTEM_OTP_SYS_CFG_5_GATE_TERM_WITH_TAPER As Boolean   '' [8375..8375]
        ''' <summary>
        ''' Bit 8376, right below the first 2-bit range.
        ''' </summary>
        Public SYSTEM_OTP_SYS_CFG_5_ENABLE_I_TERMINATION_QUAL As Boolean   '' [8376..8376]
        ''' <summary>
        ''' This is a 2-bit range, so values run from 0 to 3.
        ''' </summary>
        Public SYSTEM_OTP_SYS_CFG_5_I_CUTOFF_USED_IN_ESTIMATE As Integer   '' [8378..8377]
        ''' <summary>
        ''' This is a 2-bit range, so values run from 0 to 3.
        ''' </summary>
        Public SYSTEM_OTP_SYS_CFG_5_CUTOFF_MODE_SELECTION As Integer   '' [8380..8379]

        ''' <summary>
        ''' Bit 8381, just above the CUTOFF_MODE_SELECTION range.
        ''' </summary>
        Public SYSTEM_OTP_SYS_CFG_5_ON_CONNECTION_DISABLE_FAST As Boolean   '' [8381..8381]

        ''' <summary>
        ''' Bit 8382, the last SYS_CFG_5 member.
        ''' </summary>
        Public SYSTEM_OTP_SYS_CFG_5_CV_FROM_COMPARISON As Boolean   '' [8382..8382]


        ''' <summary>
        ''' FGALG_SYSCBITS_1 has eight flags at 8367..8374, one bit each in listing order.
        ''' </summary>
        Public SYSTEM_OTP_FGALG_SYSCBITS_1_USE_FULL_COMPENSATION As Boolean   '' [8367..8367]


        ''' <summary>
        ''' Bit 8368.
        ''' </summary>
        Public SYSTEM_OTP_FGALG_SYSCBITS_1_AUTOMATIC_RECHARGE_MASKING As Boolean   '' [8368..8368]

        ''' <summary>
        ''' Bit 8369.
        ''' </summary>
        Public SYSTEM_OTP_FGALG_SYSCBITS_1_DISABLE_VOLTAGE_MODE As Boolean   '' [8369..8369]

        ''' <summary>
        ''' Bit 8370.
        ''' </summary>
        Public SYSTEM_OTP_FGALG_SYSCBITS_1_CUTOFF_DROOP As Boolean   '' [8370..8370]

        ''' <summary>
        ''' Bit 8371.
        ''' </summary>
        Public SYSTEM_OTP_FGALG_SYSCBITS_1_ENABLE_I_CC As Boolean   '' [8371..8371]

        ''' <summary>
        ''' Bit 8372.
        ''' </summary>
        Public SYSTEM_OTP_FGALG_SYSCBITS_1_ENABLE_MONOTONIC_FILTER As Boolean   '' [8372..8372]

        ''' <summary>
        ''' Bit 8373. The two slope flags are adjacent.
        ''' </summary>
        Public SYSTEM_OTP_FGALG_SYSCBITS_1_CONTROLS_THE_ENABLE_OF_THE_SLOPE_LIMITER As Boolean   '' [8373..8373]

        ''' <summary>
        ''' Bit 8374, the eighth flag.
        ''' </summary>
        Public SYSTEM_OTP_FGALG_SYSCBITS_1_SLOPE_DECIDE_SOURCE As Boolean   '' [8374..8374]

        ''' <summary>
        ''' FGALG_SYSCBITS_2 starts here. Six flags take 8375..8380 and a 3-bit range takes
        ''' 8381..8383, which is 9 bits.
        ''' </summary>
        Public SYSTEM_OTP_FGALG_SYSCBITS_2_ENABLE_TRACK_DROP As Boolean   '' [8375..8375]

        ''' <summary>
        ''' Bit 8376.
        ''' </summary>
        Public SYSTEM_OTP_FGALG_SYSCBITS_2_ENABLE_RSENSE_DROP As Boolean   '' [8376..8376]

        ''' <summary>
        ''' Bit 8377. The CHARGE and DISCHARGE KI_RANGE flags are adjacent.
        ''' </summary>
        Public SYSTEM_OTP_FGALG_SYSCBITS_2_KI_RANGE_ENABLE_CHARGE As Boolean   '' [8377..8377]

        ''' <summary>
        ''' Bit 8378.
        ''' </summary>
        Public SYSTEM_OTP_FGALG_SYSCBITS_2_KI_RANGE_ENABLE_DISCHARGE As Boolean   '' [8378..8378]

        ''' <summary>
        ''' Bit 8379.
        ''' </summary>
        Public SYSTEM_OTP_FGALG_SYSCBITS_2_LEARNING_MODE2_USE_HISTORY As Boolean   '' [8379..8379]

        ''' <summary>
        ''' Bit 8380, the sixth flag.
        ''' </summary>
        Public SYSTEM_OTP_FGALG_SYSCBITS_2_END_OF_SWYPE_OPTION As Boolean   '' [8380..8380]

        ''' <summary>
        ''' This is a 3-bit range, so values run from 0 to 7.
        ''' </summary>
        Public SYSTEM_OTP_FGALG_SYSCBITS_2_RANGE_NOT_IN_USE As Integer   '' [8383..8381]


        ''' <summary>
        ''' The first seven ALERT_CFG flags take 8372..8378 in listing order. SUPPLEMENTAL_DELAY
        ''' sits apart at 8383, and bits 8379..8382 have no ALERT_CFG member.
        ''' </summary>
        Public SYSTEM_OTP_ALERT_CFG_IRQ_USE_VOLTAGE_HYST As Boolean   '' [8372..8372]

        ''' <summary>
        ''' Bit 8373. EMPTY_FROM_VOLTAGE and EMPTY_FROM_SOC are adjacent.
        ''' </summary>
        Public SYSTEM_OTP_ALERT_CFG_EMPTY_FROM_VOLTAGE As Boolean   '' [8373..8373]

        ''' <summary>
        ''' Bit 8374.
        ''' </summary>
        Public SYSTEM_OTP_ALERT_CFG_EMPTY_FROM_SOC As Boolean   '' [8374..8374]

        ''' <summary>
        ''' Bit 8375.
        ''' </summary>
        Public SYSTEM_OTP_ALERT_CFG_DBG_DELTA_SOC_EVERY_CYCLE As Boolean   '' [8375..8375]

        ''' <summary>
        ''' Bit 8376.
        ''' </summary>
        Public SYSTEM_OTP_ALERT_CFG_INTERRUPT_AFTER_CONNECTION As Boolean   '' [8376..8376]

        ''' <summary>
        ''' Bit 8377.
        ''' </summary>
        Public SYSTEM_OTP_ALERT_CFG_USE_HYST_CORRECTED As Boolean   '' [8377..8377]

        ''' <summary>
        ''' Bit 8378, the seventh consecutive flag.
        ''' </summary>
        Public SYSTEM_OTP_ALERT_CFG_ENABLE_HYST_FOR_ZERO_CURRENT_BATTERY_STATUS As Boolean   '' [8378..8378]

        ''' <summary>
        ''' Bit 8383, the top bit of the labelled range.
        ''' </summary>
        Public SYSTEM_OTP_ALERT_CFG_SUPPLEMENTAL_DELAY As Boolean   '' [8383..8383]


        ''' <summary>
        ''' This Double is labelled as 16 bits (8367 − 8352 + 1), and the two after it are labelled
        ''' as 4 bits each.
        ''' </summary>
        Public SYSTEM_OTP_CBITS_INPUT_FILTER_IF_VBATT_TAU As Double   '' [8367..8352]

        ''' <summary>
        ''' A 4-bit label, 8368..8371, so whole values run from 0 to 15 even though the member is a
        ''' Double.
        ''' </summary>
        Public SYSTEM_OTP_CBITS_INPUT_FILTER_IF_IBATT_TAU As Double   '' [8371..8368]

        ''' <summary>
        ''' A 4-bit label, 8372..8375, holding 0 to 15. The three INPUT_FILTER labels together reach
        ''' from 8352 to 8375.
        ''' </summary>
        Public SYSTEM_OTP_CBITS_INPUT_FILTER_WEIGHTED_SUM_SHIFT As Double   '' [8375..8372]

        ''' <summary>
        ''' Each RMEAS member is a 4-bit range, so values run from 0 to 15.
        ''' </summary>
        Public SYSTEM_OTP_CBITS_RMEAS_1_IMPTR_FAST_TIME_SHIFT As Integer   '' [8367..8364]

        ''' <summary>
        ''' 8368..8371, directly above FAST_TIME_SHIFT.
        ''' </summary>
        Public SYSTEM_OTP_CBITS_RMEAS_1_IMPTR_LONG_TIME_SHIFT As Integer   '' [8371..8368]

        ''' <summary>
        ''' The RMEAS_2 labels continue straight on from RMEAS_1, so the four labels together cover
        ''' 8364..8379, which is 4 × 4 = 16 bits.
        ''' </summary>
        Public SYSTEM_OTP_CBITS_RMEAS_2_IMPTR_PULSE_COUNTER_SHIFT_CHARGE As Integer   '' [8375..8372]

        ''' <summary>
        ''' 8376..8379, the fourth 4-bit label.
        ''' </summary>
        Public SYSTEM_OTP_CBITS_RMEAS_2_IMPTR_PULSE_COUNTER_SHIFT_DISCHARGE As Integer   '' [8379..8376]


        ''' <summary>
        ''' Each SYS_CFG_6 member is a 4-bit range, so values run from 0 to 15. The four of them
        ''' take 16 bits in listing order.
        ''' </summary>
        Public SYSTEM_OTP_SYS_CFG_6_FIRST_CONV_BIT_NUMBER As Integer   '' [8371..8368]

        ''' <summary>
        ''' 8372..8375, the second 4-bit label.
        ''' </summary>
        Public SYSTEM_OTP_SYS_CFG_6_LONG_CONVERSION_BIT_NUMBER As Integer   '' [8375..8372]

        ''' <summary>
        ''' 8376..8379, the third.
        ''' </summary>
        Public SYSTEM_OTP_SYS_CFG_6_SYNC_CONVERSION_BIT_NUMBER As Integer   '' [8379..8376]

        ''' <summary>
        ''' 8380..8383, the fourth, reaching the top bit.
        ''' </summary>
        Public SYSTEM_OTP_SYS_CFG_6_THERM_CONVERSION_BIT_NUMBER As Integer   '' [8383..8380]


        ''' <summary>
        ''' This is a 3-bit range, so values run from 0 to 7.
        ''' </summary>
        Public SYSTEM_OTP_BID_CONFIG_1_BID_ACTIVE_PROFILES As Integer   '' [8366..8364]


        ''' <summary>
        ''' Bit 8367, directly above the 3-bit ACTIVE_PROFILES range at 8364..8366.
        ''' </summary>
        Public SYSTEM_OTP_BID_CONFIG_1_BID_SMART_ACTIVE As Boolean   '' [8367..8367]

        ''' <summary>
        ''' Bit 8368.
        ''' </summary>
        Public SYSTEM_OTP_BID_CONFIG_1_BID_IDENTIFICATION_ENABLE As Boolean   '' [8368..8368]

        ''' <summary>
        ''' The four numbered RANGE flags take 8369..8372 in number order, P1 lowest.
        ''' </summary>
        Public SYSTEM_OTP_BID_CONFIG_1_P1_RANGE As Boolean   '' [8369..8369]

        ''' <summary>
        ''' Bit 8370.
        ''' </summary>
        Public SYSTEM_OTP_BID_CONFIG_1_P2_RANGE As Boolean   '' [8370..8370]

        ''' <summary>
        ''' Bit 8371.
        ''' </summary>
        Public SYSTEM_OTP_BID_CONFIG_1_P3_RANGE As Boolean   '' [8371..8371]

        ''' <summary>
        ''' Bit 8372, the last BID_CONFIG_1 flag, giving 3 + 1 + 1 + 4 = 9 bits from 8364.
        ''' </summary>
        Public SYSTEM_OTP_BID_CONFIG_1_P4_RANGE As Boolean   '' [8372..8372]


        ''' <summary>
        ''' BID_CONFIG_2 runs from 8367 to 8374: one flag, two 2-bit ranges and three flags, which
        ''' is 1 + 4 + 3 = 8 bits.
        ''' </summary>
        Public SYSTEM_OTP_BID_CONFIG_2_USE_SAME_BATTERY_CHECK As Boolean   '' [8367..8367]

        ''' <summary>
        ''' This is a 2-bit range, so values run from 0 to 3.
        ''' </summary>
        Public SYSTEM_OTP_BID_CONFIG_2_SMART_DEFAULT_SELECT As Integer   '' [8369..8368]

        ''' <summary>
        ''' This is a 2-bit range, so values run from 0 to 3.
        ''' </summary>
        Public SYSTEM_OTP_BID_CONFIG_2_BID_PROFILE_FALLBACK_SELECT As Integer   '' [8371..8370]

        ''' <summary>
        ''' Bit 8372, the first flag after the two 2-bit ranges.
        ''' </summary>
        Public SYSTEM_OTP_BID_CONFIG_2_DIGITAL_BATTERY_MISSING As Boolean   '' [8372..8372]

        ''' <summary>
        ''' Bit 8373.
        ''' </summary>
        Public SYSTEM_OTP_BID_CONFIG_2_ALLOW_ADC_CONVERSION_ON_IDENTIF_DISABLE As Boolean   '' [8373..8373]

        ''' <summary>
        ''' Bit 8374, the last BID_CONFIG_2 bit.
        ''' </summary>
        Public SYSTEM_OTP_BID_CONFIG_2_ALLOW_LOOPING_FOR_STABLE_VALUE As Boolean   '' [8374..8374]


        ''' <summary>
        ''' The USBID_CONFIG flags take 8367..8371, one bit each. A 4-bit range follows at
        ''' 8372..8375, so there are 9 bits in all.
        ''' </summary>
        Public SYSTEM_OTP_USBID_CONFIG_DISABLE_USBID_DETECTION As Boolean   '' [8367..8367]

        ''' <summary>
        ''' Bit 8368.
        ''' </summary>
        Public SYSTEM_OTP_USBID_CONFIG_ALWAYS_UPDATE_USB_CONVERSION_VALUE As Boolean   '' [8368..8368]

        ''' <summary>
        ''' Bit 8369. The two DISCONNECT_DETECT flags are adjacent.
        ''' </summary>
        Public SYSTEM_OTP_USBID_CONFIG_USBID_DISABLE_DISCONNECT_DETECT As Boolean   '' [8369..8369]

        ''' <summary>
        ''' Bit 8370.
        ''' </summary>
        Public SYSTEM_OTP_USBID_CONFIG_USBID_DISCONNECT_DETECT_MODE_2 As Boolean   '' [8370..8370]

        ''' <summary>
        ''' Bit 8371, the fifth flag.
        ''' </summary>
        Public SYSTEM_OTP_USBID_CONFIG_USBID_DISABLE_USB_INHIBIT As Boolean   '' [8371..8371]

        ''' <summary>
        ''' This is a 4-bit range, so values run from 0 to 15.
        ''' </summary>
        Public SYSTEM_OTP_USBID_CONFIG_USBID_RANGE_NOT_IN_USE As Integer   '' [8375..8372]


        ''' <summary>
        ''' Three BCL flags take 8367..8369. The 14-bit range after them reaches 8383, so 3 + 14 =
        ''' 17 bits in all.
        ''' </summary>
        Public SYSTEM_OTP_BCL_CONFIG_BCL_ENABLE As Boolean   '' [8367..8367]

        ''' <summary>
        ''' Bit 8368.
        ''' </summary>
        Public SYSTEM_OTP_BCL_CONFIG_BCL_FORCE_CHARGE_STATE As Boolean   '' [8368..8368]

        ''' <summary>
        ''' Bit 8369.
        ''' </summary>
        Public SYSTEM_OTP_BCL_CONFIG_BCL_CHARGE_FORCED_IS_HPM As Boolean   '' [8369..8369]

        ''' <summary>
        ''' This is a 14-bit range (8383 − 8370 + 1), so values run from 0 to 16383.
        ''' </summary>
        Public SYSTEM_OTP_BCL_CONFIG_RANGE_NOT_IN_USE As Integer   '' [8383..8370]


        ''' <summary>
        ''' The seven SW_PATCH flags take 8368..8374. With the 9-bit range after them, 7 + 9 = 16
        ''' bits fill 8368..8383, the same span as the SW_PATCH word label.
        ''' </summary>
        Public SYSTEM_OTP_SW_PATCH_SW_PATCH_OCV_CORRECTION As Boolean   '' [8368..8368]

        ''' <summary>
        ''' Bit 8369.
        ''' </summary>
        Public SYSTEM_OTP_SW_PATCH_SW_PATCH_OCV_MODE As Boolean   '' [8369..8369]

        ''' <summary>
        ''' Bit 8370. The two ESR flags are adjacent.
        ''' </summary>
        Public SYSTEM_OTP_SW_PATCH_SW_PATCH_ESR_ENABLE As Boolean   '' [8370..8370]

        ''' <summary>
        ''' Bit 8371.
        ''' </summary>
        Public SYSTEM_OTP_SW_PATCH_SW_PATCH_ESR_CUTOFF As Boolean   '' [8371..8371]

        ''' <summary>
        ''' Bit 8372.
        ''' </summary>
        Public SYSTEM_OTP_SW_PATCH_SW_PATCH_RSLOW_ENABLE As Boolean   '' [8372..8372]

        ''' <summary>
        ''' Bit 8373.
        ''' </summary>
        Public SYSTEM_OTP_SW_PATCH_SW_PATCH_CUTOFF_VOLTAGE_ENABLE As Boolean   '' [8373..8373]

        ''' <summary>
        ''' Bit 8374, the seventh flag.
        ''' </summary>
        Public SYSTEM_OTP_SW_PATCH_SW_PATCH_VFULL_VOLTAGE_ENABLE As Boolean   '' [8374..8374]

        ''' <summary>
        ''' This is a 9-bit range (8383 − 8375 + 1), so values run from 0 to 511.
        ''' </summary>
        Public SYSTEM_OTP_SW_PATCH_RANGE_NOT_IN_USE As Integer   '' [8383..8375]

#End Region

#Region "Structure Related to Sector 7"

        ''' <summary>
        ''' SYSTEM_SRAM repeats SYSTEM_OTP member for member with identical bit labels. The two
        ''' copies can be compared by matching suffixes, and a layout change to one has to be made
        ''' to the other to keep them aligned.
        ''' </summary>
        Public SYSTEM_SRAM_KI_COEFF_MEDC As Double   '' [63..0]

        ''' <summary>
        ''' Member n = 1, bits 64..127, the same slot as SYSTEM_OTP_KI_COEFF_LOWC. The two are
        ''' separate fields, so keeping them equal means assigning each one.
        ''' </summary>
        Public SYSTEM_SRAM_KI_COEFF_LOWC As Double   '' [127..64]

        Public SYSTEM_SRAM_KI_COEFF_HIGHC As Double   '' [191..128]

        Public SYSTEM_SRAM_KI_CURR_LOWTH As Double   '' [255..192]

        ''' <summary>
        ''' Member n = 4, bits 256..319.
        ''' </summary>
        Public SYSTEM_SRAM_KI_CURR_HIGHTH As Double   '' [319..256]

        Public SYSTEM_SRAM_KI_COEFF_PRED_EMPTY As Double   '' [383..320]

        Public SYSTEM_SRAM_KI_COEFF_PRED_FULL As Double   '' [447..384]

        ''' <summary>
        ''' Member n = 7 starts at 448, as in SYSTEM_OTP.
        ''' </summary>
        Public SYSTEM_SRAM_CUTOFF_VOLTAGE As Double   '' [511..448]

        Public SYSTEM_SRAM_SYSTEM_TERMINATION_CURRENT As Double   '' [575..512]

        Public SYSTEM_SRAM_STBY_CURRENT As Double   '' [639..576]

        ''' <summary>
        ''' Member n = 10 starts at 640. The OFFSET and GAIN pairing is the same as in SYSTEM_OTP.
        ''' </summary>
        Public SYSTEM_SRAM_TRIM_VB_OFFSET As Double   '' [703..640]

        Public SYSTEM_SRAM_TRIM_VB_GAIN As Double   '' [767..704]

        Public SYSTEM_SRAM_TRIM_VT_OFFSET As Double   '' [831..768]

        Public SYSTEM_SRAM_TRIM_VT_GAIN As Double   '' [895..832]

        Public SYSTEM_SRAM_TRIM_BID_OFFSET As Double   '' [959..896]

        ''' <summary>
        ''' Member n = 15 ends at 1023.
        ''' </summary>
        Public SYSTEM_SRAM_TRIM_BID_GAIN As Double   '' [1023..960]

        Public SYSTEM_SRAM_TRIM_USB_ID_OFFSET As Double   '' [1087..1024]

        Public SYSTEM_SRAM_TRIM_USBID_GAIN As Double   '' [1151..1088]

        Public SYSTEM_SRAM_TRIM_I_EXT_SENSE_OFFSET As Double   '' [1215..1152]

        Public SYSTEM_SRAM_TRIM_I_EXT_GAIN As Double   '' [1279..1216]

        ''' <summary>
        ''' Member n = 20 starts at 1280.
        ''' </summary>
        Public SYSTEM_SRAM_TRIM_I_BATFET_OFFSET As Double   '' [1343..1280]

        ''' <summary>
        ''' Member n = 21, bits 1344..1407. This placeholder keeps the BATFET gains at n = 22 and
        ''' 23.
        ''' </summary>
        Public SYSTEM_SRAM_SYS_NOT_IN_USE_34 As Double   '' [1407..1344]

        Public SYSTEM_SRAM_TRIM_I_BATFET_GAIN_NEG_CURRENT As Double   '' [1471..1408]

        Public SYSTEM_SRAM_TRIM_I_BATFET_GAIN_POS_CURRENT As Double   '' [1535..1472]

        ''' <summary>
        ''' Member n = 24 starts at 1536.
        ''' </summary>
        Public SYSTEM_SRAM_CUTOFF_DROOP_RESISTANCE As Double   '' [1599..1536]

        Public SYSTEM_SRAM_MIN_CURRENT_UNLOADED As Double   '' [1663..1600]

        Public SYSTEM_SRAM_OCV_MATCH_ALLOWED_DELTA As Double   '' [1727..1664]

        Public SYSTEM_SRAM_TEMPERATURE_WAIT_TIME As Double   '' [1791..1728]

        Public SYSTEM_SRAM_CURRENT_DELTA_MIN As Double   '' [1855..1792]

        ''' <summary>
        ''' Member n = 29, bits 1856..1919.
        ''' </summary>
        Public SYSTEM_SRAM_RSENSE_VALUE As Double   '' [1919..1856]

        Public SYSTEM_SRAM_RTRACK_VALUE As Double   '' [1983..1920]

        Public SYSTEM_SRAM_SLOPE_LIMITER As Double   '' [2047..1984]

        ''' <summary>
        ''' Member n = 32 starts at 2048, byte 256.
        ''' </summary>
        Public SYSTEM_SRAM_SLOPE_LIMITER_COEFFICIENT As Double   '' [2111..2048]

        Public SYSTEM_SRAM_MAXRSCHANGE As Double   '' [2175..2112]

        Public SYSTEM_SRAM_MAXRSCHANGE_EXT As Double   '' [2239..2176]

        Public SYSTEM_SRAM_MAXRSCHANGE_LOW_TEMP As Double   '' [2303..2240]

        Public SYSTEM_SRAM_MAXRSCHANGE_LOW_TEMP_EXT As Double   '' [2367..2304]

        Public SYSTEM_SRAM_TEMP_DIFF_TO_TRIGG_ESR_PULSE As Double   '' [2431..2368]

        ''' <summary>
        ''' Member n = 38 starts at 2432.
        ''' </summary>
        Public SYSTEM_SRAM_LEARNING_MIN_LOW_SOC As Double   '' [2495..2432]

        Public SYSTEM_SRAM_LEARNING_MINIMUM_HI_SOC As Double   '' [2559..2496]

        Public SYSTEM_SRAM_LEARNING_SUPPLEMENTAL_COUNTER As Double   '' [2623..2560]

        Public SYSTEM_SRAM_CAPACITY_MAX_DECREASE As Double   '' [2687..2624]

        Public SYSTEM_SRAM_CAPACITY_MAX_INCREASE As Double   '' [2751..2688]

        ''' <summary>
        ''' Member n = 43 starts at 2752.
        ''' </summary>
        Public SYSTEM_SRAM_THERMISTOR_C1_COEFF As Double   '' [2815..2752]

        Public SYSTEM_SRAM_THERMISTOR_C2_COEFF As Double   '' [2879..2816]

        Public SYSTEM_SRAM_THERMISTOR_C3_COEFF As Double   '' [2943..2880]

        ''' <summary>
        ''' Member n = 46. The three placeholders here fill 2944..3135.
        ''' </summary>
        Public SYSTEM_SRAM_SYS_NOT_IN_USE_76 As Double   '' [3007..2944]

        Public SYSTEM_SRAM_SYS_NOT_IN_USE_77 As Double   '' [3071..3008]

        Public SYSTEM_SRAM_SYS_NOT_IN_USE_78 As Double   '' [3135..3072]

        ''' <summary>
        ''' Member n = 49 starts at 3136.
        ''' </summary>
        Public SYSTEM_SRAM_VOLTAGE_TOLERANCE As Double   '' [3199..3136]

        Public SYSTEM_SRAM_SOC_SWEEP_DEC_VALUE As Double   '' [3263..3200]

        Public SYSTEM_SRAM_SOC_SWEEP_DEC_VALUE_PREDICTION As Double   '' [3327..3264]

        Public SYSTEM_SRAM_IRQ_DELTASOC_THRESHOLD As Double   '' [3391..3328]

        ''' <summary>
        ''' Member n = 53 starts at 3392, the first of four JEITA slots.
        ''' </summary>
        Public SYSTEM_SRAM_JEITA_SOFT_COLD As Double   '' [3455..3392]

        Public SYSTEM_SRAM_JEITA_SOFT_HOT As Double   '' [3519..3456]

        Public SYSTEM_SRAM_JEITA_HARD_COLD As Double   '' [3583..3520]

        Public SYSTEM_SRAM_JEITA_HARD_HOT As Double   '' [3647..3584]

        ''' <summary>
        ''' Member n = 57 starts at 3648.
        ''' </summary>
        Public SYSTEM_SRAM_IRQ_VOLT_MIN As Double   '' [3711..3648]

        Public SYSTEM_SRAM_IRQ_SOC_MAX As Double   '' [3775..3712]

        Public SYSTEM_SRAM_IRQ_SOC_MIN As Double   '' [3839..3776]

        Public SYSTEM_SRAM_IRQ_VOLT_EMPTY As Double   '' [3903..3840]

        Public SYSTEM_SRAM_OTG_SOC_MINIMUM As Double   '' [3967..3904]

        Public SYSTEM_SRAM_ARECH_LOWSOC_THRESHOLD As Double   '' [4031..3968]

        ''' <summary>
        ''' Member n = 63. Three placeholders fill 4032..4223.
        ''' </summary>
        Public SYSTEM_SRAM_SYS_NOT_IN_USE_94 As Double   '' [4095..4032]

        Public SYSTEM_SRAM_SYS_NOT_IN_USE_95 As Double   '' [4159..4096]

        Public SYSTEM_SRAM_SYS_NOT_IN_USE_96 As Double   '' [4223..4160]

        ''' <summary>
        ''' Member n = 66 starts at 4224, the first of four BATTERY_ID slots.
        ''' </summary>
        Public SYSTEM_SRAM_BATTERY_ID_1 As Double   '' [4287..4224]

        Public SYSTEM_SRAM_BATTERY_ID_2 As Double   '' [4351..4288]

        Public SYSTEM_SRAM_BATTERY_ID_3 As Double   '' [4415..4352]

        Public SYSTEM_SRAM_BATTERY_ID_4 As Double   '' [4479..4416]

        Public SYSTEM_SRAM_BATTERY_ID_RECHECK_RANGE As Double   '' [4543..4480]

        Public SYSTEM_SRAM_BID_TOLERANCE_RANGE1 As Double   '' [4607..4544]

        Public SYSTEM_SRAM_BID_TOLERANCE_RANGE2 As Double   '' [4671..4608]

        ''' <summary>
        ''' Member n = 73. Three placeholders fill 4672..4863.
        ''' </summary>
        Public SYSTEM_SRAM_SYS_NOT_IN_USE_107 As Double   '' [4735..4672]

        Public SYSTEM_SRAM_SYS_NOT_IN_USE_108 As Double   '' [4799..4736]

        Public SYSTEM_SRAM_SYS_NOT_IN_USE_109 As Double   '' [4863..4800]

        ''' <summary>
        ''' Member n = 76 starts at 4864.
        ''' </summary>
        Public SYSTEM_SRAM_USB_ID_CHANGE_IRQ_RANGE As Double   '' [4927..4864]

        Public SYSTEM_SRAM_USB_ID_RECHECK_RANGE As Double   '' [4991..4928]

        Public SYSTEM_SRAM_USBID_ACA_TOL As Double   '' [5055..4992]

        Public SYSTEM_SRAM_USBID_DROOP_TOLERANCE As Double   '' [5119..5056]

        Public SYSTEM_SRAM_USBID_FMODE_USB_TOL As Double   '' [5183..5120]

        Public SYSTEM_SRAM_USBID_FMODE_UART_TOL As Double   '' [5247..5184]

        ''' <summary>
        ''' Member n = 82. Five placeholders fill 5248..5567.
        ''' </summary>
        Public SYSTEM_SRAM_SYS_NOT_IN_USE_121 As Double   '' [5311..5248]

        Public SYSTEM_SRAM_SYS_NOT_IN_USE_122 As Double   '' [5375..5312]

        Public SYSTEM_SRAM_SYS_NOT_IN_USE_123 As Double   '' [5439..5376]

        Public SYSTEM_SRAM_SYS_NOT_IN_USE_124 As Double   '' [5503..5440]

        Public SYSTEM_SRAM_SYS_NOT_IN_USE_125 As Double   '' [5567..5504]

        ''' <summary>
        ''' Member n = 87 starts at 5568.
        ''' </summary>
        Public SYSTEM_SRAM_BCL_LM_THRESHOLD As Double   '' [5631..5568]

        Public SYSTEM_SRAM_BCL_MH_THRESHOLD As Double   '' [5695..5632]

        Public SYSTEM_SRAM_SYS_NOT_IN_USE_128 As Double   '' [5759..5696]

        Public SYSTEM_SRAM_SYS_NOT_IN_USE_129 As Double   '' [5823..5760]

        ''' <summary>
        ''' Member n = 91 starts at 5824.
        ''' </summary>
        Public SYSTEM_SRAM_CYCLECOUNTER_LOWSOC As Double   '' [5887..5824]

        Public SYSTEM_SRAM_CYCLECOUNTER_HISOC As Double   '' [5951..5888]

        ''' <summary>
        ''' Member n = 93. Four placeholders fill 5952..6207.
        ''' </summary>
        Public SYSTEM_SRAM_SYS_NOT_IN_USE_132 As Double   '' [6015..5952]

        Public SYSTEM_SRAM_SYS_NOT_IN_USE_133 As Double   '' [6079..6016]

        Public SYSTEM_SRAM_SYS_NOT_IN_USE_134 As Double   '' [6143..6080]

        Public SYSTEM_SRAM_SYS_NOT_IN_USE_135 As Double   '' [6207..6144]

        ''' <summary>
        ''' Member n = 97 starts at 6208.
        ''' </summary>
        Public SYSTEM_SRAM_ENABLE_RSNS_PCB_GAIN_CORR As Double   '' [6271..6208]

        ''' <summary>
        ''' Member n = 98. Thirteen placeholders fill 6272..7103.
        ''' </summary>
        Public SYSTEM_SRAM_SYS_NOT_IN_USE_138 As Double   '' [6335..6272]

        Public SYSTEM_SRAM_SYS_NOT_IN_USE_139 As Double   '' [6399..6336]

        Public SYSTEM_SRAM_SYS_NOT_IN_USE_140 As Double   '' [6463..6400]

        Public SYSTEM_SRAM_SYS_NOT_IN_USE_141 As Double   '' [6527..6464]

        Public SYSTEM_SRAM_SYS_NOT_IN_USE_142 As Double   '' [6591..6528]

        Public SYSTEM_SRAM_SYS_NOT_IN_USE_143 As Double   '' [6655..6592]

        Public SYSTEM_SRAM_SYS_NOT_IN_USE_144 As Double   '' [6719..6656]

        Public SYSTEM_SRAM_SYS_NOT_IN_USE_145 As Double   '' [6783..6720]

        Public SYSTEM_SRAM_SYS_NOT_IN_USE_146 As Double   '' [6847..6784]

        Public SYSTEM_SRAM_SYS_NOT_IN_USE_147 As Double   '' [6911..6848]

        Public SYSTEM_SRAM_SYS_NOT_IN_USE_148 As Double   '' [6975..6912]

        Public SYSTEM_SRAM_SYS_NOT_IN_USE_149 As Double   '' [7039..6976]

        ''' <summary>
        ''' Member n = 110, the last of the thirteen.
        ''' </summary>
        Public SYSTEM_SRAM_SYS_NOT_IN_USE_150 As Double   '' [7103..7040]

        ''' <summary>
        ''' Member n = 111 starts at 7104.
        ''' </summary>
        Public SYSTEM_SRAM_KI_COEFF_CHARGE As Double   '' [7167..7104]

        ''' <summary>
        ''' Member n = 112. Three placeholders fill 7168..7359.
        ''' </summary>
        Public SYSTEM_SRAM_SYS_NOT_IN_USE_153 As Double   '' [7231..7168]

        Public SYSTEM_SRAM_SYS_NOT_IN_USE_154 As Double   '' [7295..7232]

        Public SYSTEM_SRAM_SYS_NOT_IN_USE_155 As Double   '' [7359..7296]

        ''' <summary>
        ''' Member n = 115 starts at 7360.
        ''' </summary>
        Public SYSTEM_SRAM_HYST_TEMPERATURE_ALERT As Double   '' [7423..7360]

        Public SYSTEM_SRAM_CURRENT_I_TERM_QUAL As Double   '' [7487..7424]

        Public SYSTEM_SRAM_CURRENT_HYST_OFFSET As Double   '' [7551..7488]

        Public SYSTEM_SRAM_VOLTAGE_HYST_OFFSET As Double   '' [7615..7552]

        ''' <summary>
        ''' Member n = 119 starts at 7616.
        ''' </summary>
        Public SYSTEM_SRAM_MAH_TO_SOC_CONV_CS As Double   '' [7679..7616]

        Public SYSTEM_SRAM_CURRENT_SUM_NORM As Double   '' [7743..7680]

        Public SYSTEM_SRAM_SOC_SWYPE_START As Double   '' [7807..7744]

        Public SYSTEM_SRAM_TMP_FRAC_SHIFT As Double   '' [7871..7808]

        Public SYSTEM_SRAM_TMP_SCALE_COEFF As Double   '' [7935..7872]

        Public SYSTEM_SRAM_ALERT_TMP_MAX As Double   '' [7999..7936]

        ''' <summary>
        ''' Member n = 125, the last Double, at 8000..8063.
        ''' </summary>
        Public SYSTEM_SRAM_ALERT_TMP_MIN As Double   '' [8063..8000]

        ''' <summary>
        ''' The 16-bit words here match the SYSTEM_OTP words one for one, 20 words filling
        ''' 8064..8383.
        ''' </summary>
        Public SYSTEM_SRAM_SYS_CFG_1 As Integer   '' [8079..8064]

        ''' <summary>
        ''' Word k = 1, at 8080. Word k starts at 8064 + 16 × k, the same as in SYSTEM_OTP.
        ''' </summary>
        Public SYSTEM_SRAM_SYS_CFG_2 As Integer   '' [8095..8080]

        Public SYSTEM_SRAM_SYS_CFG_3 As Integer   '' [8111..8096]

        Public SYSTEM_SRAM_SYS_CFG_4 As Integer   '' [8127..8112]

        ''' <summary>
        ''' Word k = 4, at 8128.
        ''' </summary>
        Public SYSTEM_SRAM_SYS_CFG_5 As Integer   '' [8143..8128]

        Public SYSTEM_SRAM_FGALG_SYSCBITS_1 As Integer   '' [8159..8144]

        Public SYSTEM_SRAM_FGALG_SYSCBITS_2 As Integer   '' [8175..8160]

        Public SYSTEM_SRAM_ALERT_CFG As Integer   '' [8191..8176]

        ''' <summary>
        ''' Word k = 8, at 8192, byte 1024.
        ''' </summary>
        Public SYSTEM_SRAM_CBITS_INPUT_FILTER As Integer   '' [8207..8192]

        Public SYSTEM_SRAM_CBITS_RMEAS_1 As Integer   '' [8223..8208]

        Public SYSTEM_SRAM_CBITS_RMEAS_2 As Integer   '' [8239..8224]

        ''' <summary>
        ''' Word k = 11, at 8240.
        ''' </summary>
        Public SYSTEM_SRAM_SYS_CFG_6 As Integer   '' [8255..8240]

        Public SYSTEM_SRAM_BID_CONFIG_1 As Integer   '' [8271..8256]

        Public SYSTEM_SRAM_BID_CONFIG_2 As Integer   '' [8287..8272]

        Public SYSTEM_SRAM_USBID_CONFIG As Integer   '' [8303..8288]

        ''' <summary>
        ''' Word k = 15, at 8304.
        ''' </summary>
        Public SYSTEM_SRAM_BCL_CONFIG As Integer   '' [8319..8304]

        Public SYSTEM_SRAM_SYS_CFG_7 As Integer   '' [8335..8320]

        Public SYSTEM_SRAM_SYS_CFG_8 As Integer   '' [8351..8336]

        ''' <summary>
        ''' Word k = 18, at 8352.
        ''' </summary>
        Public SYSTEM_SRAM_SYS_CFG_9 As Integer   '' [8367..8352]

        ''' <summary>
        ''' Word k = 19, the last, at 8368..8383.
        ''' </summary>
        Public SYSTEM_SRAM_SW_PATCH As Integer   '' [8383..8368]


        ''' <summary>
        ''' The bit-level members from here down repeat those of SYSTEM_OTP with the same labels and
        ''' widths.
        ''' </summary>
        Public SYSTEM_SRAM_SYS_CFG_1_CURRENT_RANGE_SF As Integer   '' [8367..8352]
        ''' <summary>
        ''' The five SYS_CFG_1 flags take 8368..8372, as in SYSTEM_OTP. Each field here is stored
        ''' apart from its OTP twin.
        ''' </summary>
        Public SYSTEM_SRAM_SYS_CFG_1_USE_SYSTEM_RESTORE As Boolean   '' [8368..8368]

        Public SYSTEM_SRAM_SYS_CFG_1_ENABLE_ESR_PULSE As Boolean   '' [8369..8369]

        Public SYSTEM_SRAM_SYS_CFG_1_CYCLE_COUNTER_ENABLE As Boolean   '' [8370..8370]

        Public SYSTEM_SRAM_SYS_CFG_1_LEARNING_ENABLE As Boolean   '' [8371..8371]

        Public SYSTEM_SRAM_SYS_CFG_1_LEARNING_TERM_SOURCE As Boolean   '' [8372..8372]

        ''' <summary>
        ''' Eight flags at 8363..8370. Each OFFSET flag sits one bit below its GAIN flag.
        ''' </summary>
        Public SYSTEM_SRAM_SYS_CFG_2_EN_VBATT_OFFSET_CORRECTION As Boolean   '' [8363..8363]
        Public SYSTEM_SRAM_SYS_CFG_2_EN_VBATT_GAIN_CORRECTION As Boolean   '' [8364..8364]
        Public SYSTEM_SRAM_SYS_CFG_2_EN_VTHERM_OFFSET_CORRECTION As Boolean   '' [8365..8365]
        Public SYSTEM_SRAM_SYS_CFG_2_EN_VTHERM_GAIN_CORRECTION As Boolean   '' [8366..8366]
        Public SYSTEM_SRAM_SYS_CFG_2_EN_BATTID_OFFSET_CORRECTION As Boolean   '' [8367..8367]
        Public SYSTEM_SRAM_SYS_CFG_2_EN_BATTID_GAIN_CORRECTION As Boolean   '' [8368..8368]
        Public SYSTEM_SRAM_SYS_CFG_2_EN_USBID_OFFSET_CORRECTION As Boolean   '' [8369..8369]
        Public SYSTEM_SRAM_SYS_CFG_2_EN_USBID_GAIN_CORRECTION As Boolean   '' [8370..8370]

        ''' <summary>
        ''' Four flags at 8371..8374, then a 2-bit range, then two flags at 8377 and 8378.
        ''' </summary>
        Public SYSTEM_SRAM_SYS_CFG_3_EN_IBATT_OFFSET_CORRECTION As Boolean   '' [8371..8371]
        Public SYSTEM_SRAM_SYS_CFG_3_EN_IBATT_GAIN_CORRECTION As Boolean   '' [8372..8372]
        Public SYSTEM_SRAM_SYS_CFG_3_IBATT_SOURCE_IS_SENSE_RES As Boolean   '' [8373..8373]
        Public SYSTEM_SRAM_SYS_CFG_3_PATCH_ISENSE_FALSE_NEGATIVE_READING As Boolean   '' [8374..8374]
        ''' <summary>
        ''' This is a 2-bit range, so values run from 0 to 3.
        ''' </summary>
        Public SYSTEM_SRAM_SYS_CFG_3_ONCONNECT_RSTRACK_ATTEMPT_NUMBER As Integer   '' [8376..8375]

        ''' <summary>
        ''' Bit 8377.
        ''' </summary>
        Public SYSTEM_SRAM_SYS_CFG_3_USE_FIXED_MULTIPLIER_FOR_SLOPE As Boolean   '' [8377..8377]

        ''' <summary>
        ''' Bit 8378.
        ''' </summary>
        Public SYSTEM_SRAM_SYS_CFG_3_STRETCH_BID_CRG_ASSERTION As Boolean   '' [8378..8378]

        ''' <summary>
        ''' Three flags at 8379..8381, then a 2-bit range at 8382..8383.
        ''' </summary>
        Public SYSTEM_SRAM_SYS_CFG_4_DISABLE_THERM_READINGS As Boolean   '' [8379..8379]

        Public SYSTEM_SRAM_SYS_CFG_4_THERM_SENSING_EVERY_CYCLE_ALWAYS As Boolean   '' [8380..8380]

        Public SYSTEM_SRAM_SYS_CFG_4_THERM_SENSING_EVERY_CYCLE_CHARGE As Boolean   '' [8381..8381]

        ''' <summary>
        ''' A 2-bit range holding 0 to 3.
        ''' </summary>
        Public SYSTEM_SRAM_SYS_CFG_4_RANGE_NOT_IN_USE As Integer   '' [8383..8382]


        ''' <summary>
        ''' SYS_CFG_5 covers 8375..8382: two flags, two 2-bit ranges and two more flags.
        ''' </summary>
        Public SYSTEM_SRAM_SYS_CFG_5_GATE_TERM_WITH_TAPER As Boolean   '' [8375..8375]
        Public SYSTEM_SRAM_SYS_CFG_5_ENABLE_I_TERMINATION_QUAL As Boolean   '' [8376..8376]
        ''' <summary>
        ''' This is a 2-bit range, so values run from 0 to 3.
        ''' </summary>
        Public SYSTEM_SRAM_SYS_CFG_5_I_CUTOFF_USED_IN_ESTIMATE As Integer   '' [8378..8377]
        ''' <summary>
        ''' This is a 2-bit range, so values run from 0 to 3.
        ''' </summary>
        Public SYSTEM_SRAM_SYS_CFG_5_CUTOFF_MODE_SELECTION As Integer   '' [8380..8379]

        ''' <summary>
        ''' Bit 8381.
        ''' </summary>
        Public SYSTEM_SRAM_SYS_CFG_5_ON_CONNECTION_DISABLE_FAST As Boolean   '' [8381..8381]

        ''' <summary>
        ''' Bit 8382, the last SYS_CFG_5 member.
        ''' </summary>
        Public SYSTEM_SRAM_SYS_CFG_5_CV_FROM_COMPARISON As Boolean   '' [8382..8382]


        ''' <summary>
        ''' The eight FGALG_SYSCBITS_1 flags take 8367..8374.
        ''' </summary>
        Public SYSTEM_SRAM_FGALG_SYSCBITS_1_USE_FULL_COMPENSATION As Boolean   '' [8367..8367]


        Public SYSTEM_SRAM_FGALG_SYSCBITS_1_AUTOMATIC_RECHARGE_MASKING As Boolean   '' [8368..8368]

        Public SYSTEM_SRAM_FGALG_SYSCBITS_1_DISABLE_VOLTAGE_MODE As Boolean   '' [8369..8369]

        Public SYSTEM_SRAM_FGALG_SYSCBITS_1_CUTOFF_DROOP As Boolean   '' [8370..8370]

        Public SYSTEM_SRAM_FGALG_SYSCBITS_1_ENABLE_I_CC As Boolean   '' [8371..8371]

        Public SYSTEM_SRAM_FGALG_SYSCBITS_1_ENABLE_MONOTONIC_FILTER As Boolean   '' [8372..8372]

        Public SYSTEM_SRAM_FGALG_SYSCBITS_1_CONTROLS_THE_ENABLE_OF_THE_SLOPE_LIMITER As Boolean   '' [8373..8373]

        Public SYSTEM_SRAM_FGALG_SYSCBITS_1_SLOPE_DECIDE_SOURCE As Boolean   '' [8374..8374]

        ''' <summary>
        ''' FGALG_SYSCBITS_2 has six flags at 8375..8380 and a 3-bit range at 8381..8383.
        ''' </summary>
        Public SYSTEM_SRAM_FGALG_SYSCBITS_2_ENABLE_TRACK_DROP As Boolean   '' [8375..8375]

        Public SYSTEM_SRAM_FGALG_SYSCBITS_2_ENABLE_RSENSE_DROP As Boolean   '' [8376..8376]

        Public SYSTEM_SRAM_FGALG_SYSCBITS_2_KI_RANGE_ENABLE_CHARGE As Boolean   '' [8377..8377]

        Public SYSTEM_SRAM_FGALG_SYSCBITS_2_KI_RANGE_ENABLE_DISCHARGE As Boolean   '' [8378..8378]

        Public SYSTEM_SRAM_FGALG_SYSCBITS_2_LEARNING_MODE2_USE_HISTORY As Boolean   '' [8379..8379]

        Public SYSTEM_SRAM_FGALG_SYSCBITS_2_END_OF_SWYPE_OPTION As Boolean   '' [8380..8380]

        ''' <summary>
        ''' This is a 3-bit range, so values run from 0 to 7.
        ''' </summary>
        Public SYSTEM_SRAM_FGALG_SYSCBITS_2_RANGE_NOT_IN_USE As Integer   '' [8383..8381]


        ''' <summary>
        ''' Seven ALERT_CFG flags take 8372..8378. SUPPLEMENTAL_DELAY sits at 8383.
        ''' </summary>
        Public SYSTEM_SRAM_ALERT_CFG_IRQ_USE_VOLTAGE_HYST As Boolean   '' [8372..8372]

        Public SYSTEM_SRAM_ALERT_CFG_EMPTY_FROM_VOLTAGE As Boolean   '' [8373..8373]

        Public SYSTEM_SRAM_ALERT_CFG_EMPTY_FROM_SOC As Boolean   '' [8374..8374]

        Public SYSTEM_SRAM_ALERT_CFG_DBG_DELTA_SOC_EVERY_CYCLE As Boolean   '' [8375..8375]

        Public SYSTEM_SRAM_ALERT_CFG_INTERRUPT_AFTER_CONNECTION As Boolean   '' [8376..8376]

        Public SYSTEM_SRAM_ALERT_CFG_USE_HYST_CORRECTED As Boolean   '' [8377..8377]

        Public SYSTEM_SRAM_ALERT_CFG_ENABLE_HYST_FOR_ZERO_CURRENT_BATTERY_STATUS As Boolean   '' [8378..8378]

        ''' <summary>
        ''' Bit 8383, apart from the seven flags above.
        ''' </summary>
        Public SYSTEM_SRAM_ALERT_CFG_SUPPLEMENTAL_DELAY As Boolean   '' [8383..8383]


        ''' <summary>
        ''' As in SYSTEM_OTP, this Double is labelled with 16 bits, 8352..8367, so whole values run
        ''' from 0 to 65535.
        ''' </summary>
        Public SYSTEM_SRAM_CBITS_INPUT_FILTER_IF_VBATT_TAU As Double   '' [8367..8352]

        ''' <summary>
        ''' A 4-bit label, so whole values run from 0 to 15.
        ''' </summary>
        Public SYSTEM_SRAM_CBITS_INPUT_FILTER_IF_IBATT_TAU As Double   '' [8371..8368]

        ''' <summary>
        ''' A 4-bit label, 8372..8375, holding 0 to 15.
        ''' </summary>
        Public SYSTEM_SRAM_CBITS_INPUT_FILTER_WEIGHTED_SUM_SHIFT As Double   '' [8375..8372]

        ''' <summary>
        ''' Each of these is a 4-bit range, so values run from 0 to 15.
        ''' </summary>
        Public SYSTEM_SRAM_CBITS_RMEAS_1_IMPTR_FAST_TIME_SHIFT As Integer   '' [8367..8364]

        ''' <summary>
        ''' 8368..8371, directly above FAST_TIME_SHIFT.
        ''' </summary>
        Public SYSTEM_SRAM_CBITS_RMEAS_1_IMPTR_LONG_TIME_SHIFT As Integer   '' [8371..8368]

        ''' <summary>
        ''' The RMEAS labels together cover 8364..8379, four 4-bit ranges.
        ''' </summary>
        Public SYSTEM_SRAM_CBITS_RMEAS_2_IMPTR_PULSE_COUNTER_SHIFT_CHARGE As Integer   '' [8375..8372]

        ''' <summary>
        ''' 8376..8379, the fourth 4-bit label.
        ''' </summary>
        Public SYSTEM_SRAM_CBITS_RMEAS_2_IMPTR_PULSE_COUNTER_SHIFT_DISCHARGE As Integer   '' [8379..8376]


        ''' <summary>
        ''' Each of these is a 4-bit range, so values run from 0 to 15.
        ''' </summary>
        Public SYSTEM_SRAM_SYS_CFG_6_FIRST_CONV_BIT_NUMBER As Integer   '' [8371..8368]

        ''' <summary>
        ''' 8372..8375, the second 4-bit label.
        ''' </summary>
        Public SYSTEM_SRAM_SYS_CFG_6_LONG_CONVERSION_BIT_NUMBER As Integer   '' [8375..8372]

        ''' <summary>
        ''' 8376..8379, the third.
        ''' </summary>
        Public SYSTEM_SRAM_SYS_CFG_6_SYNC_CONVERSION_BIT_NUMBER As Integer   '' [8379..8376]

        ''' <summary>
        ''' 8380..8383, the fourth, reaching the top bit.
        ''' </summary>
        Public SYSTEM_SRAM_SYS_CFG_6_THERM_CONVERSION_BIT_NUMBER As Integer   '' [8383..8380]


        ''' <summary>
        ''' This is a 3-bit range, so values run from 0 to 7.
        ''' </summary>
        Public SYSTEM_SRAM_BID_CONFIG_1_BID_ACTIVE_PROFILES As Integer   '' [8366..8364]


        ''' <summary>
        ''' Bit 8367, directly above the 3-bit ACTIVE_PROFILES range.
        ''' </summary>
        Public SYSTEM_SRAM_BID_CONFIG_1_BID_SMART_ACTIVE As Boolean   '' [8367..8367]

        Public SYSTEM_SRAM_BID_CONFIG_1_BID_IDENTIFICATION_ENABLE As Boolean   '' [8368..8368]

        ''' <summary>
        ''' The four numbered RANGE flags take 8369..8372, P1 lowest.
        ''' </summary>
        Public SYSTEM_SRAM_BID_CONFIG_1_P1_RANGE As Boolean   '' [8369..8369]

        Public SYSTEM_SRAM_BID_CONFIG_1_P2_RANGE As Boolean   '' [8370..8370]

        Public SYSTEM_SRAM_BID_CONFIG_1_P3_RANGE As Boolean   '' [8371..8371]

        Public SYSTEM_SRAM_BID_CONFIG_1_P4_RANGE As Boolean   '' [8372..8372]


        ''' <summary>
        ''' BID_CONFIG_2 covers 8367..8374: one flag, two 2-bit ranges and three flags.
        ''' </summary>
        Public SYSTEM_SRAM_BID_CONFIG_2_USE_SAME_BATTERY_CHECK As Boolean   '' [8367..8367]

        ''' <summary>
        ''' This is a 2-bit range, so values run from 0 to 3.
        ''' </summary>
        Public SYSTEM_SRAM_BID_CONFIG_2_SMART_DEFAULT_SELECT As Integer   '' [8369..8368]

        ''' <summary>
        ''' This is a 2-bit range, so values run from 0 to 3.
        ''' </summary>
        Public SYSTEM_SRAM_BID_CONFIG_2_BID_PROFILE_FALLBACK_SELECT As Integer   '' [8371..8370]

        ''' <summary>
        ''' Bit 8372, the first flag after the two ranges.
        ''' </summary>
        Public SYSTEM_SRAM_BID_CONFIG_2_DIGITAL_BATTERY_MISSING As Boolean   '' [8372..8372]

        Public SYSTEM_SRAM_BID_CONFIG_2_ALLOW_ADC_CONVERSION_ON_IDENTIF_DISABLE As Boolean   '' [8373..8373]

        Public SYSTEM_SRAM_BID_CONFIG_2_ALLOW_LOOPING_FOR_STABLE_VALUE As Boolean   '' [8374..8374]


        ''' <summary>
        ''' Five flags at 8367..8371, then a 4-bit range at 8372..8375.
        ''' </summary>
        Public SYSTEM_SRAM_USBID_CONFIG_DISABLE_USBID_DETECTION As Boolean   '' [8367..8367]

        Public SYSTEM_SRAM_USBID_CONFIG_ALWAYS_UPDATE_USB_CONVERSION_VALUE As Boolean   '' [8368..8368]

        Public SYSTEM_SRAM_USBID_CONFIG_USBID_DISABLE_DISCONNECT_DETECT As Boolean   '' [8369..8369]

        Public SYSTEM_SRAM_USBID_CONFIG_USBID_DISCONNECT_DETECT_MODE_2 As Boolean   '' [8370..8370]

        Public SYSTEM_SRAM_USBID_CONFIG_USBID_DISABLE_USB_INHIBIT As Boolean   '' [8371..8371]

        ''' <summary>
        ''' This is a 4-bit range, so values run from 0 to 15.
        ''' </summary>
        Public SYSTEM_SRAM_USBID_CONFIG_USBID_RANGE_NOT_IN_USE As Integer   '' [8375..8372]


        ''' <summary>
        ''' Three flags at 8367..8369, followed by a 14-bit range up to 8383.
        ''' </summary>
        Public SYSTEM_SRAM_BCL_CONFIG_BCL_ENABLE As Boolean   '' [8367..8367]

        Public SYSTEM_SRAM_BCL_CONFIG_BCL_FORCE_CHARGE_STATE As Boolean   '' [8368..8368]

        Public SYSTEM_SRAM_BCL_CONFIG_BCL_CHARGE_FORCED_IS_HPM As Boolean   '' [8369..8369]

        ''' <summary>
        ''' This is a 14-bit range, so values run from 0 to 16383.
        ''' </summary>
        Public SYSTEM_SRAM_BCL_CONFIG_RANGE_NOT_IN_USE As Integer   '' [8383..8370]


        ''' <summary>
        ''' Seven flags at 8368..8374, followed by a 9-bit range, filling 8368..8383.
        ''' </summary>
        Public SYSTEM_SRAM_SW_PATCH_SW_PATCH_OCV_CORRECTION As Boolean   '' [8368..8368]

        Public SYSTEM_SRAM_SW_PATCH_SW_PATCH_OCV_MODE As Boolean   '' [8369..8369]

        Public SYSTEM_SRAM_SW_PATCH_SW_PATCH_ESR_ENABLE As Boolean   '' [8370..8370]

        Public SYSTEM_SRAM_SW_PATCH_SW_PATCH_ESR_CUTOFF As Boolean   '' [8371..8371]

        Public SYSTEM_SRAM_SW_PATCH_SW_PATCH_RSLOW_ENABLE As Boolean   '' [8372..8372]

        Public SYSTEM_SRAM_SW_PATCH_SW_PATCH_CUTOFF_VOLTAGE_ENABLE As Boolean   '' [8373..8373]

        ''' <summary>
        ''' Bit 8374, the seventh SW_PATCH flag.
        ''' </summary>
        Public SYSTEM_SRAM_SW_PATCH_SW_PATCH_VFULL_VOLTAGE_ENABLE As Boolean   '' [8374..8374]

        ''' <summary>
        ''' This is a 9-bit range, so values run from 0 to 511.
        ''' </summary>
        Public SYSTEM_SRAM_SW_PATCH_RANGE_NOT_IN_USE As Integer   '' [8383..8375]

#End Region

    End Structure
End Module
End Namespace
