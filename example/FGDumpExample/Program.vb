''' <summary>
''' Loads the shipped register definitions and prints the readable rows of a dump.
''' Call: FGDumpExample &lt;region&gt; &lt;dump file&gt;, where the region is a FG_SRAM_OTP_SELECT name
''' and the file holds that region's bytes as hex, separated by white space.
''' </summary>
Module Program

    Function Main(args() As String) As Integer
        If args.Length <> 2 Then
            Console.Error.WriteLine("usage: FGDumpExample <region> <dump file>")
            Return 2
        End If

        Dim region = CType([Enum].Parse(GetType(clsParseFGSettings.FG_SRAM_OTP_SELECT), args(0), True), clsParseFGSettings.FG_SRAM_OTP_SELECT)
        Dim dump = File.ReadAllText(args(1)).Split(New Char() {" "c, ControlChars.Tab, ControlChars.Cr, ControlChars.Lf}, StringSplitOptions.RemoveEmptyEntries) _
                       .Select(Function(h) Convert.ToInt32(h, 16)).ToArray()

        Dim dataDir = Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "Data")
        InitFGEncoding(Path.Combine(dataDir, "FGSRAMSettings.xml"), Path.Combine(dataDir, "FGOTPSettings.xml"))

        For Each row In objParser.GetHumanReadableValues_Integer(dump, region)
            Console.WriteLine(row)
        Next
        Return 0
    End Function

End Module
