' Rebuilds one shared settings parser from an SRAM and an OTP XML path, deserializing each file
' right after its path is assigned.
Namespace ViLibPMx8950
Public Module FG_Encoding_Parsing_Globals
    ''' --------------------------------------------------------------------------------
    ''' Global parsing and encoding state vars
    ''' --------------------------------------------------------------------------------
    Public objParser As clsParseFGSettings

    Public Sub InitFGEncoding(ByVal strSRAMPath As String, ByVal strOTPPath As String)

        ' Any earlier parser is dropped, so code reading objParser sees only the settings loaded
        ' by this call once it returns.
        objParser = Nothing
        objParser = New clsParseFGSettings()
        objParser.XMLPath_SRAM = strSRAMPath
        objParser.DeserializeDataFile_SRAM()
        objParser.XMLPath_OTP = strOTPPath
        objParser.DeserializeDataFile_OTP()

    End Sub

End Module
End Namespace
