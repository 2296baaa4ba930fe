' Defines the shared record layouts for batting, pitching, fielding and game-summary data, and
' creates empty stores whose columns follow those layouts field for field. It offers two ways to
' create the store: one writes an XML schema for a DataSet, the other builds a Jet database file
' through ADOX and ADODB. Both create the same four tables, with the same column names, in the
' same order as the fields of BatSummary, PitSummary, FldSummary and StatSummary. The module-level
' variables hold one working record of each kind plus directory strings, all shared by any code
' that uses the module.
Option Explicit On
Option Strict On

Module StatStructures

    ''' <summary>
    ''' One working record of each summary type, shared across the program; FldSummary's arrays stay
    ''' Nothing until fielder.Initialize is called, so fielder must be initialized before its arrays
    ''' are used.
    ''' </summary>
    Public batter As BatSummary
    Public pitcher As PitSummary
    Public fielder As FldSummary
    Public statSum As StatSummary
    ''' <summary>
    ''' The directory paths start empty and are not set anywhere in this module, so callers must
    ''' assign them before building paths from them.
    ''' </summary>
    Public datDir As String = ""
    Public webDir As String = ""
    Public mdbDir As String = ""
    Public appDir As String = ""

    ''' <summary>
    ''' Builds an in-memory DataSet with the four summary tables and saves only its schema, with no
    ''' rows, to the file named by path joined to dbName.
    ''' </summary>
    Sub CreateNewDatabase(ByVal path As String, ByVal dbName As String)
        'Create schema file
        Dim db As New DataSet
        ' The single variable w is reused for each of the four tables in turn; each table is added
        ' to db before w is pointed at the next one.
        Dim w As DataTable  'working datatable
        'create tables Stat_Summary, Batting_Summary, Pitching_Summary, Fielding_Summary

        'create table Stat_Summary
        w = New DataTable("Stat_Summary")
        ' Columns.Add with only a name creates String columns, so this schema types every field as
        ' text, unlike the Jet version below, which uses Double for the counts. The column order
        ' matches the field order of StatSummary.
        w.Columns.Add("Vleague")
        w.Columns.Add("Vdiv")
        w.Columns.Add("Vnam")
        w.Columns.Add("Vruns")
        w.Columns.Add("Vhits")
        w.Columns.Add("Verrs")
        w.Columns.Add("VLOB")
        w.Columns.Add("VDPs")
        w.Columns.Add("Hleague")
        w.Columns.Add("Hdiv")
        w.Columns.Add("Hnam")
        w.Columns.Add("Hrun")
        w.Columns.Add("Hhit")
        w.Columns.Add("Herr")
        w.Columns.Add("HLOB")
        w.Columns.Add("HDPs")
        w.Columns.Add("WP")
        w.Columns.Add("LP")
        w.Columns.Add("SP")
        w.Columns.Add("Unused")
        db.Tables.Add(w)
        w.Dispose()
        'create table Batting_Summary
        w = New DataTable("Batting_Summary")
        ' Batting columns follow BatSummary field for field: four text identity fields, then the
        ' counting stats, with several split into RHP and LHP variants beside the total.
        w.Columns.Add("BLeague")
        w.Columns.Add("BTmNam")
        w.Columns.Add("BNam")
        w.Columns.Add("BBats")
        w.Columns.Add("BGameCtr")
        w.Columns.Add("BGames")
        w.Columns.Add("BABs")
        w.Columns.Add("BABsRHP")
        w.Columns.Add("BABsLHP")
        w.Columns.Add("BRuns")
        w.Columns.Add("BHits")
        w.Columns.Add("BHitsRHP")
        w.Columns.Add("BHitsLHP")
        w.Columns.Add("BRBIs")
        w.Columns.Add("B2Bs")
        w.Columns.Add("B2BsRHP")
        w.Columns.Add("B2BsLHP")
        w.Columns.Add("B3Bs")
        w.Columns.Add("B3BsRHP")
        w.Columns.Add("B3BsLHP")
        w.Columns.Add("BHRs")
        w.Columns.Add("BHRsRHP")
        w.Columns.Add("BHRsLHP")
        w.Columns.Add("BSBs")
        w.Columns.Add("BCSs")
        w.Columns.Add("BBBs")
        w.Columns.Add("BBBsRHP")
        w.Columns.Add("BBBsLHP")
        w.Columns.Add("BHB")
        w.Columns.Add("BKs")
        w.Columns.Add("BKsRHP")
        w.Columns.Add("BKsLHP")
        w.Columns.Add("BErrs")
        w.Columns.Add("BStreak")
        w.Columns.Add("BGDP")
        w.Columns.Add("BSacB")
        w.Columns.Add("BSacF")
        db.Tables.Add(w)
        w.Dispose()
        'create table Pitching_Summary
        w = New DataTable("Pitching_Summary")
        ' Pitching columns mirror PitSummary in order, from PLeague through PJDate.
        w.Columns.Add("PLeague")
        w.Columns.Add("PTmNam")
        w.Columns.Add("PNam")
        w.Columns.Add("PThrows")
        w.Columns.Add("PGameCtr")
        w.Columns.Add("PGames")
        w.Columns.Add("PStarts")
        w.Columns.Add("PCGs")
        w.Columns.Add("PShOs")
        w.Columns.Add("PInns")
        w.Columns.Add("P3rds")
        w.Columns.Add("PRuns")
        w.Columns.Add("PERuns")
        w.Columns.Add("PHits")
        w.Columns.Add("P2Bs")
        w.Columns.Add("P3Bs")
        w.Columns.Add("PHRs")
        w.Columns.Add("PBBs")
        w.Columns.Add("PHB")
        w.Columns.Add("PSOs")
        w.Columns.Add("PWin")
        w.Columns.Add("PLoss")
        w.Columns.Add("PSave")
        w.Columns.Add("PBS")
        w.Columns.Add("PBF")
        w.Columns.Add("PDaysOff")
        w.Columns.Add("PJDate")
        db.Tables.Add(w)
        w.Dispose()
        'create table Fielding_Summary
        w = New DataTable("Fielding_Summary")
        ' FldSummary's arrays become numbered columns: FGamesByPos runs 0 to 11 (12 columns),
        ' while the errors, put-outs and assists sets run 0 to 9 (10 each). This matches the
        ' VBFixedArray bounds of 11 and 9.
        w.Columns.Add("FLeague")
        w.Columns.Add("FTmNam")
        w.Columns.Add("FNam")
        w.Columns.Add("FThrows")
        w.Columns.Add("FCount")
        w.Columns.Add("FGamesByPos0")
        w.Columns.Add("FGamesByPos1")
        w.Columns.Add("FGamesByPos2")
        w.Columns.Add("FGamesByPos3")
        w.Columns.Add("FGamesByPos4")
        w.Columns.Add("FGamesByPos5")
        w.Columns.Add("FGamesByPos6")
        w.Columns.Add("FGamesByPos7")
        w.Columns.Add("FGamesByPos8")
        w.Columns.Add("FGamesByPos9")
        w.Columns.Add("FGamesByPos10")
        w.Columns.Add("FGamesByPos11")
        w.Columns.Add("FErrsByPos0")
        w.Columns.Add("FErrsByPos1")
        w.Columns.Add("FErrsByPos2")
        w.Columns.Add("FErrsByPos3")
        w.Columns.Add("FErrsByPos4")
        w.Columns.Add("FErrsByPos5")
        w.Columns.Add("FErrsByPos6")
        w.Columns.Add("FErrsByPos7")
        w.Columns.Add("FErrsByPos8")
        w.Columns.Add("FErrsByPos9")
        w.Columns.Add("FPutOutsByPos0")
        w.Columns.Add("FPutOutsByPos1")
        w.Columns.Add("FPutOutsByPos2")
        w.Columns.Add("FPutOutsByPos3")
        w.Columns.Add("FPutOutsByPos4")
        w.Columns.Add("FPutOutsByPos5")
        w.Columns.Add("FPutOutsByPos6")
        w.Columns.Add("FPutOutsByPos7")
        w.Columns.Add("FPutOutsByPos8")
        w.Columns.Add("FPutOutsByPos9")
        w.Columns.Add("FAssistsByPos0")
        w.Columns.Add("FAssistsByPos1")
        w.Columns.Add("FAssistsByPos2")
        w.Columns.Add("FAssistsByPos3")
        w.Columns.Add("FAssistsByPos4")
        w.Columns.Add("FAssistsByPos5")
        w.Columns.Add("FAssistsByPos6")
        w.Columns.Add("FAssistsByPos7")
        w.Columns.Add("FAssistsByPos8")
        w.Columns.Add("FAssistsByPos9")
        db.Tables.Add(w)
        'save schema to file
        db.WriteXmlSchema(path & dbName)
        w.Dispose()
        db.Dispose()
    End Sub

    ''' <summary>
    ''' Creates a new Jet database file at dbpath with the same four tables, this time with typed
    ''' columns. Any file already at that path is replaced.
    ''' </summary>
    Sub CreateNewDatabase(ByVal dbpath As String)

        Dim tbStatSummary, tbBatSum, tbPitSum, tbFldSum As ADOX.Table
        Dim db As ADOX.Catalog
        Dim cn As ADODB.Connection

        'if file already exists, delete it
        If System.IO.File.Exists(dbpath) Then
            ' Deleting first is required because Catalog.Create fails if the target file exists.
            ' If the old file is locked, the exception from File.Delete ends the method before
            ' anything is created.
            System.IO.File.Delete(dbpath)
        End If

        ' The catalog creates the empty database file with Create, and the connection then opens
        ' that same file with the identical provider string so the catalog can be bound to it.
        cn = New ADODB.Connection
        db = New ADOX.Catalog

        'create database
        db.Create("Provider=Microsoft.Jet.OLEDB.4.0;Data Source=" & dbpath)

        tbStatSummary = New ADOX.Table
        tbBatSum = New ADOX.Table
        tbPitSum = New ADOX.Table
        tbFldSum = New ADOX.Table

        'open the database
        cn.Open("Provider=Microsoft.Jet.OLEDB.4.0;Data Source=" & dbpath)
        ' The catalog needs an open connection as its ActiveConnection before Tables.Append can
        ' write table definitions into the file.
        db.ActiveConnection = cn

        'create the four Summary tables

        tbStatSummary.Name = "Stat_Summary"
        ' The names and columns are set while the tables are still detached, because appending a
        ' table to the catalog is the step that creates it in the database.
        tbBatSum.Name = "Batting_Summary"
        tbPitSum.Name = "Pitching_Summary"
        tbFldSum.Name = "Fielding_Summary"

        'add columns
        tbStatSummary.Columns.Append("Vleague", ADOX.DataTypeEnum.adVarWChar)
        tbStatSummary.Columns.Append("Vdiv", ADOX.DataTypeEnum.adVarWChar)
        tbStatSummary.Columns.Append("Vnam", ADOX.DataTypeEnum.adVarWChar)
        ' Text fields use adVarWChar and count fields use adDouble. Double holds every value of
        ' the Short fields in the structures, whose range is -32768 to 32767.
        tbStatSummary.Columns.Append("Vruns", ADOX.DataTypeEnum.adDouble)
        tbStatSummary.Columns.Append("Vhits", ADOX.DataTypeEnum.adDouble)
        tbStatSummary.Columns.Append("Verrs", ADOX.DataTypeEnum.adDouble)
        tbStatSummary.Columns.Append("VLOB", ADOX.DataTypeEnum.adDouble)
        tbStatSummary.Columns.Append("VDPs", ADOX.DataTypeEnum.adDouble)
        tbStatSummary.Columns.Append("Hleague", ADOX.DataTypeEnum.adVarWChar)
        tbStatSummary.Columns.Append("Hdiv", ADOX.DataTypeEnum.adVarWChar)
        tbStatSummary.Columns.Append("Hnam", ADOX.DataTypeEnum.adVarWChar)
        tbStatSummary.Columns.Append("Hrun", ADOX.DataTypeEnum.adDouble)
        tbStatSummary.Columns.Append("Hhit", ADOX.DataTypeEnum.adDouble)
        tbStatSummary.Columns.Append("Herr", ADOX.DataTypeEnum.adDouble)
        tbStatSummary.Columns.Append("HLOB", ADOX.DataTypeEnum.adDouble)
        tbStatSummary.Columns.Append("HDPs", ADOX.DataTypeEnum.adDouble)
        tbStatSummary.Columns.Append("WP", ADOX.DataTypeEnum.adVarWChar)
        tbStatSummary.Columns.Append("LP", ADOX.DataTypeEnum.adVarWChar)
        tbStatSummary.Columns.Append("SP", ADOX.DataTypeEnum.adVarWChar)
        tbStatSummary.Columns.Append("Unused", ADOX.DataTypeEnum.adVarWChar)

        ' Batting columns mirror BatSummary: the league, team, name and bats fields are text, and
        ' every count after them is Double.
        tbBatSum.Columns.Append("BLeague", ADOX.DataTypeEnum.adVarWChar)
        tbBatSum.Columns.Append("BTmNam", ADOX.DataTypeEnum.adVarWChar)
        tbBatSum.Columns.Append("BNam", ADOX.DataTypeEnum.adVarWChar)
        tbBatSum.Columns.Append("BBats", ADOX.DataTypeEnum.adVarWChar)
        tbBatSum.Columns.Append("BGameCtr", ADOX.DataTypeEnum.adDouble)
        tbBatSum.Columns.Append("BGames", ADOX.DataTypeEnum.adDouble)
        tbBatSum.Columns.Append("BABs", ADOX.DataTypeEnum.adDouble)
        tbBatSum.Columns.Append("BABsRHP", ADOX.DataTypeEnum.adDouble)
        tbBatSum.Columns.Append("BABsLHP", ADOX.DataTypeEnum.adDouble)
        tbBatSum.Columns.Append("BRuns", ADOX.DataTypeEnum.adDouble)
        tbBatSum.Columns.Append("BHits", ADOX.DataTypeEnum.adDouble)
        tbBatSum.Columns.Append("BHitsRHP", ADOX.DataTypeEnum.adDouble)
        tbBatSum.Columns.Append("BHitsLHP", ADOX.DataTypeEnum.adDouble)
        tbBatSum.Columns.Append("BRBIs", ADOX.DataTypeEnum.adDouble)
        tbBatSum.Columns.Append("B2Bs", ADOX.DataTypeEnum.adDouble)
        tbBatSum.Columns.Append("B2BsRHP", ADOX.DataTypeEnum.adDouble)
        tbBatSum.Columns.Append("B2BsLHP", ADOX.DataTypeEnum.adDouble)
        tbBatSum.Columns.Append("B3Bs", ADOX.DataTypeEnum.adDouble)
        tbBatSum.Columns.Append("B3BsRHP", ADOX.DataTypeEnum.adDouble)
        tbBatSum.Columns.Append("B3BsLHP", ADOX.DataTypeEnum.adDouble)
        tbBatSum.Columns.Append("BHRs", ADOX.DataTypeEnum.adDouble)
        tbBatSum.Columns.Append("BHRsRHP", ADOX.DataTypeEnum.adDouble)
        tbBatSum.Columns.Append("BHRsLHP", ADOX.DataTypeEnum.adDouble)
        tbBatSum.Columns.Append("BSBs", ADOX.DataTypeEnum.adDouble)
        tbBatSum.Columns.Append("BCSs", ADOX.DataTypeEnum.adDouble)
        tbBatSum.Columns.Append("BBBs", ADOX.DataTypeEnum.adDouble)
        tbBatSum.Columns.Append("BBBsRHP", ADOX.DataTypeEnum.adDouble)
        tbBatSum.Columns.Append("BBBsLHP", ADOX.DataTypeEnum.adDouble)
        tbBatSum.Columns.Append("BHB", ADOX.DataTypeEnum.adDouble)
        tbBatSum.Columns.Append("BKs", ADOX.DataTypeEnum.adDouble)
        tbBatSum.Columns.Append("BKsRHP", ADOX.DataTypeEnum.adDouble)
        tbBatSum.Columns.Append("BKsLHP", ADOX.DataTypeEnum.adDouble)
        tbBatSum.Columns.Append("BErrs", ADOX.DataTypeEnum.adDouble)
        tbBatSum.Columns.Append("BStreak", ADOX.DataTypeEnum.adDouble)
        tbBatSum.Columns.Append("BGDP", ADOX.DataTypeEnum.adDouble)
        tbBatSum.Columns.Append("BSacB", ADOX.DataTypeEnum.adDouble)
        tbBatSum.Columns.Append("BSacF", ADOX.DataTypeEnum.adDouble)

        ' Pitching columns mirror PitSummary: the first four are text, and the rest, including
        ' PJDate, are stored as Double.
        tbPitSum.Columns.Append("PLeague", ADOX.DataTypeEnum.adVarWChar)
        tbPitSum.Columns.Append("PTmNam", ADOX.DataTypeEnum.adVarWChar)
        tbPitSum.Columns.Append("PNam", ADOX.DataTypeEnum.adVarWChar)
        tbPitSum.Columns.Append("PThrows", ADOX.DataTypeEnum.adVarWChar)
        tbPitSum.Columns.Append("PGameCtr", ADOX.DataTypeEnum.adDouble)
        tbPitSum.Columns.Append("PGames", ADOX.DataTypeEnum.adDouble)
        tbPitSum.Columns.Append("PStarts", ADOX.DataTypeEnum.adDouble)
        tbPitSum.Columns.Append("PCGs", ADOX.DataTypeEnum.adDouble)
        tbPitSum.Columns.Append("PShOs", ADOX.DataTypeEnum.adDouble)
        tbPitSum.Columns.Append("PInns", ADOX.DataTypeEnum.adDouble)
        tbPitSum.Columns.Append("P3rds", ADOX.DataTypeEnum.adDouble)
        tbPitSum.Columns.Append("PRuns", ADOX.DataTypeEnum.adDouble)
        tbPitSum.Columns.Append("PERuns", ADOX.DataTypeEnum.adDouble)
        tbPitSum.Columns.Append("PHits", ADOX.DataTypeEnum.adDouble)
        tbPitSum.Columns.Append("P2Bs", ADOX.DataTypeEnum.adDouble)
        tbPitSum.Columns.Append("P3Bs", ADOX.DataTypeEnum.adDouble)
        tbPitSum.Columns.Append("PHRs", ADOX.DataTypeEnum.adDouble)
        tbPitSum.Columns.Append("PBBs", ADOX.DataTypeEnum.adDouble)
        tbPitSum.Columns.Append("PHB", ADOX.DataTypeEnum.adDouble)
        tbPitSum.Columns.Append("PSOs", ADOX.DataTypeEnum.adDouble)
        tbPitSum.Columns.Append("PWin", ADOX.DataTypeEnum.adDouble)
        tbPitSum.Columns.Append("PLoss", ADOX.DataTypeEnum.adDouble)
        tbPitSum.Columns.Append("PSave", ADOX.DataTypeEnum.adDouble)
        tbPitSum.Columns.Append("PBS", ADOX.DataTypeEnum.adDouble)
        tbPitSum.Columns.Append("PBF", ADOX.DataTypeEnum.adDouble)
        tbPitSum.Columns.Append("PDaysOff", ADOX.DataTypeEnum.adDouble)
        tbPitSum.Columns.Append("PJDate", ADOX.DataTypeEnum.adDouble)

        ' Fielding columns repeat the flattened array layout of the schema version: 12
        ' games-by-position columns, then three sets of 10.
        tbFldSum.Columns.Append("FLeague", ADOX.DataTypeEnum.adVarWChar)
        tbFldSum.Columns.Append("FTmNam", ADOX.DataTypeEnum.adVarWChar)
        tbFldSum.Columns.Append("FNam", ADOX.DataTypeEnum.adVarWChar)
        tbFldSum.Columns.Append("FThrows", ADOX.DataTypeEnum.adVarWChar)
        tbFldSum.Columns.Append("FCount", ADOX.DataTypeEnum.adDouble)
        tbFldSum.Columns.Append("FGamesByPos0", ADOX.DataTypeEnum.adDouble)
        tbFldSum.Columns.Append("FGamesByPos1", ADOX.DataTypeEnum.adDouble)
        tbFldSum.Columns.Append("FGamesByPos2", ADOX.DataTypeEnum.adDouble)
        tbFldSum.Columns.Append("FGamesByPos3", ADOX.DataTypeEnum.adDouble)
        tbFldSum.Columns.Append("FGamesByPos4", ADOX.DataTypeEnum.adDouble)
        tbFldSum.Columns.Append("FGamesByPos5", ADOX.DataTypeEnum.adDouble)
        tbFldSum.Columns.Append("FGamesByPos6", ADOX.DataTypeEnum.adDouble)
        tbFldSum.Columns.Append("FGamesByPos7", ADOX.DataTypeEnum.adDouble)
        tbFldSum.Columns.Append("FGamesByPos8", ADOX.DataTypeEnum.adDouble)
        tbFldSum.Columns.Append("FGamesByPos9", ADOX.DataTypeEnum.adDouble)
        tbFldSum.Columns.Append("FGamesByPos10", ADOX.DataTypeEnum.adDouble)
        tbFldSum.Columns.Append("FGamesByPos11", ADOX.DataTypeEnum.adDouble)
        tbFldSum.Columns.Append("FErrsByPos0", ADOX.DataTypeEnum.adDouble)
        tbFldSum.Columns.Append("FErrsByPos1", ADOX.DataTypeEnum.adDouble)
        tbFldSum.Columns.Append("FErrsByPos2", ADOX.DataTypeEnum.adDouble)
        tbFldSum.Columns.Append("FErrsByPos3", ADOX.DataTypeEnum.adDouble)
        tbFldSum.Columns.Append("FErrsByPos4", ADOX.DataTypeEnum.adDouble)
        tbFldSum.Columns.Append("FErrsByPos5", ADOX.DataTypeEnum.adDouble)
        tbFldSum.Columns.Append("FErrsByPos6", ADOX.DataTypeEnum.adDouble)
        tbFldSum.Columns.Append("FErrsByPos7", ADOX.DataTypeEnum.adDouble)
        tbFldSum.Columns.Append("FErrsByPos8", ADOX.DataTypeEnum.adDouble)
        tbFldSum.Columns.Append("FErrsByPos9", ADOX.DataTypeEnum.adDouble)
        tbFldSum.Columns.Append("FPutOutsByPos0", ADOX.DataTypeEnum.adDouble)
        tbFldSum.Columns.Append("FPutOutsByPos1", ADOX.DataTypeEnum.adDouble)
        tbFldSum.Columns.Append("FPutOutsByPos2", ADOX.DataTypeEnum.adDouble)
        tbFldSum.Columns.Append("FPutOutsByPos3", ADOX.DataTypeEnum.adDouble)
        tbFldSum.Columns.Append("FPutOutsByPos4", ADOX.DataTypeEnum.adDouble)
        tbFldSum.Columns.Append("FPutOutsByPos5", ADOX.DataTypeEnum.adDouble)
        tbFldSum.Columns.Append("FPutOutsByPos6", ADOX.DataTypeEnum.adDouble)
        tbFldSum.Columns.Append("FPutOutsByPos7", ADOX.DataTypeEnum.adDouble)
        tbFldSum.Columns.Append("FPutOutsByPos8", ADOX.DataTypeEnum.adDouble)
        tbFldSum.Columns.Append("FPutOutsByPos9", ADOX.DataTypeEnum.adDouble)
        tbFldSum.Columns.Append("FAssistsByPos0", ADOX.DataTypeEnum.adDouble)
        tbFldSum.Columns.Append("FAssistsByPos1", ADOX.DataTypeEnum.adDouble)
        tbFldSum.Columns.Append("FAssistsByPos2", ADOX.DataTypeEnum.adDouble)
        tbFldSum.Columns.Append("FAssistsByPos3", ADOX.DataTypeEnum.adDouble)
        tbFldSum.Columns.Append("FAssistsByPos4", ADOX.DataTypeEnum.adDouble)
        tbFldSum.Columns.Append("FAssistsByPos5", ADOX.DataTypeEnum.adDouble)
        tbFldSum.Columns.Append("FAssistsByPos6", ADOX.DataTypeEnum.adDouble)
        tbFldSum.Columns.Append("FAssistsByPos7", ADOX.DataTypeEnum.adDouble)
        tbFldSum.Columns.Append("FAssistsByPos8", ADOX.DataTypeEnum.adDouble)
        tbFldSum.Columns.Append("FAssistsByPos9", ADOX.DataTypeEnum.adDouble)

        'finally add tables to catalog
        db.Tables.Append(tbStatSummary)
        ' Each Append writes one table, with all its columns, into the database, so the four
        ' tables are created in this order. A failure partway through leaves the file holding only
        ' the tables appended before it.
        db.Tables.Append(tbBatSum)
        db.Tables.Append(tbPitSum)
        db.Tables.Append(tbFldSum)

        ' The local references are dropped before the connection is closed.
        tbStatSummary = Nothing
        tbBatSum = Nothing
        tbPitSum = Nothing
        tbFldSum = Nothing

        db = Nothing
        ' The connection is closed only after all four tables have been appended, since the
        ' catalog writes through it.
        cn.Close()
        cn = Nothing

    End Sub

    ' Batting summary structure
    <Runtime.InteropServices.StructLayout(Runtime.InteropServices.LayoutKind.Sequential)> _
    Structure BatSummary
        ''' <summary>
        ''' Each string field has a fixed width: VBFixedString sets the length used by VB record
        ''' file I/O, and ByValTStr with the same SizeConst sets the inline size for interop
        ''' marshalling. The widths here are 1, 12, 16 and 1, for 30 characters of text per record.
        ''' </summary>
        <Runtime.InteropServices.MarshalAs(Runtime.InteropServices.UnmanagedType.ByValTStr, SizeConst:=1), VBFixedString(1)> _
    Dim BLeague As String
        <Runtime.InteropServices.MarshalAs(Runtime.InteropServices.UnmanagedType.ByValTStr, SizeConst:=12), VBFixedString(12)> _
    Dim BTmNam As String
        <Runtime.InteropServices.MarshalAs(Runtime.InteropServices.UnmanagedType.ByValTStr, SizeConst:=16), VBFixedString(16)> _
    Dim BNam As String
        <Runtime.InteropServices.MarshalAs(Runtime.InteropServices.UnmanagedType.ByValTStr, SizeConst:=1), VBFixedString(1)> _
    Dim BBats As String
        ''' <summary>
        ''' The counting fields after the text are all Short, 33 in total, so each record adds 66
        ''' bytes of numeric data after its fixed-width strings.
        ''' </summary>
        Dim BGameCtr As Short
        Dim BGames As Short
        Dim BABs As Short
        Dim BABsRHP As Short
        Dim BABsLHP As Short
        Dim BRuns As Short
        Dim BHits As Short
        Dim BHitsRHP As Short
        Dim BHitsLHP As Short
        Dim BRBIs As Short
        Dim B2Bs As Short
        Dim B2BsRHP As Short
        Dim B2BsLHP As Short
        Dim B3Bs As Short
        Dim B3BsRHP As Short
        Dim B3BsLHP As Short
        Dim BHRs As Short
        Dim BHRsRHP As Short
        Dim BHRsLHP As Short
        Dim BSBs As Short
        Dim BCSs As Short
        Dim BBBs As Short
        Dim BBBsRHP As Short
        Dim BBBsLHP As Short
        Dim BHB As Short
        Dim BKs As Short
        Dim BKsRHP As Short
        Dim BKsLHP As Short
        Dim BErrs As Short
        Dim BStreak As Short
        Dim BGDP As Short
        Dim BSacB As Short
        Dim BSacF As Short
    End Structure

    ' Pitching summary structure
    <Runtime.InteropServices.StructLayout(Runtime.InteropServices.LayoutKind.Sequential)> _
    Structure PitSummary
        ''' <summary>
        ''' Same text layout as BatSummary (1, 12, 16 and 1 characters), so the identity part of a
        ''' pitching record lines up with a batting record.
        ''' </summary>
        <Runtime.InteropServices.MarshalAs(Runtime.InteropServices.UnmanagedType.ByValTStr, SizeConst:=1), VBFixedString(1)> _
    Dim PLeague As String
        <Runtime.InteropServices.MarshalAs(Runtime.InteropServices.UnmanagedType.ByValTStr, SizeConst:=12), VBFixedString(12)> _
    Dim PTmNam As String
        <Runtime.InteropServices.MarshalAs(Runtime.InteropServices.UnmanagedType.ByValTStr, SizeConst:=16), VBFixedString(16)> _
    Dim PNam As String
        <Runtime.InteropServices.MarshalAs(Runtime.InteropServices.UnmanagedType.ByValTStr, SizeConst:=1), VBFixedString(1)> _
    Dim PThrows As String
        ''' <summary>
        ''' The 23 Short fields here are written to the Pitching_Summary table as Double columns in
        ''' this same order.
        ''' </summary>
        Dim PGameCtr As Short
        Dim PGames As Short
        Dim PStarts As Short
        Dim PCGs As Short
        Dim PShOs As Short
        Dim PInns As Short
        Dim P3rds As Short
        Dim PRuns As Short
        Dim PERuns As Short
        Dim PHits As Short
        Dim P2Bs As Short
        Dim P3Bs As Short
        Dim PHRs As Short
        Dim PBBs As Short
        Dim PHB As Short
        Dim PSOs As Short
        Dim PWin As Short
        Dim PLoss As Short
        Dim PSave As Short
        Dim PBS As Short
        Dim PBF As Short
        Dim PDaysOff As Short
        Dim PJDate As Short
    End Structure

    ' Fielding summary structure
    <Runtime.InteropServices.StructLayout(Runtime.InteropServices.LayoutKind.Sequential)> _
    Structure FldSummary
        ''' <summary>
        ''' Same fixed-width identity block as the other player records: league 1, team 12, name 16,
        ''' throws 1.
        ''' </summary>
        <Runtime.InteropServices.MarshalAs(Runtime.InteropServices.UnmanagedType.ByValTStr, SizeConst:=1), VBFixedString(1)> _
    Dim FLeague As String
        <Runtime.InteropServices.MarshalAs(Runtime.InteropServices.UnmanagedType.ByValTStr, SizeConst:=12), VBFixedString(12)> _
    Dim FTmNam As String
        <Runtime.InteropServices.MarshalAs(Runtime.InteropServices.UnmanagedType.ByValTStr, SizeConst:=16), VBFixedString(16)> _
    Dim FNam As String
        <Runtime.InteropServices.MarshalAs(Runtime.InteropServices.UnmanagedType.ByValTStr, SizeConst:=1), VBFixedString(1)> _
    Dim FThrows As String
        Dim FCount As Short
        ''' <summary>
        ''' VBFixedArray gives the upper bound, so 11 means 12 elements (0 to 11) and 9 means 10
        ''' elements. The arrays are Nothing in a freshly declared structure until Initialize
        ''' allocates them.
        ''' </summary>
        <VBFixedArray(11)> _
        Dim FGamesByPos() As Short
        <VBFixedArray(9)> _
    Dim FErrsByPos() As Short
        <VBFixedArray(9)> _
    Dim FPutOutsByPos() As Short
        <VBFixedArray(9)> _
    Dim FAssistsByPos() As Short

        ''' <summary>
        ''' A VB structure cannot declare a parameterless constructor, so callers must invoke this
        ''' after declaring a FldSummary. Calling it again replaces all four arrays with new
        ''' zero-filled ones, discarding earlier counts. The sizes used here match the VBFixedArray
        ''' bounds above.
        ''' </summary>
        Public Sub Initialize()
            Me.FGamesByPos = New Short(11) {}
            Me.FErrsByPos = New Short(9) {}
            Me.FPutOutsByPos = New Short(9) {}
            Me.FAssistsByPos = New Short(9) {}
        End Sub

    End Structure

    <Runtime.InteropServices.StructLayout(Runtime.InteropServices.LayoutKind.Sequential)> _
  Structure StatSummary
        ''' <summary>
        ''' The visitor block comes first: league and division are 1 character each and the team
        ''' name is 12, narrower than the 16-character player names.
        ''' </summary>
        <Runtime.InteropServices.MarshalAs(Runtime.InteropServices.UnmanagedType.ByValTStr, SizeConst:=1), VBFixedString(1)> _
    Dim Vleague As String
        <Runtime.InteropServices.MarshalAs(Runtime.InteropServices.UnmanagedType.ByValTStr, SizeConst:=1), VBFixedString(1)> _
        Dim Vdiv As String
        <Runtime.InteropServices.MarshalAs(Runtime.InteropServices.UnmanagedType.ByValTStr, SizeConst:=12), VBFixedString(12)> _
        Dim Vnam As String
        ''' <summary>
        ''' The five visitor totals are Short here but Double in the Jet table.
        ''' </summary>
        Dim Vruns As Short
        Dim Vhits As Short
        Dim Verrs As Short
        Dim VLOB As Short
        Dim VDPs As Short

        ''' <summary>
        ''' The home block repeats the visitor layout exactly, so the two halves of a game record
        ''' have the same shape.
        ''' </summary>
        <Runtime.InteropServices.MarshalAs(Runtime.InteropServices.UnmanagedType.ByValTStr, SizeConst:=1), VBFixedString(1)> _
    Dim Hleague As String
        <Runtime.InteropServices.MarshalAs(Runtime.InteropServices.UnmanagedType.ByValTStr, SizeConst:=1), VBFixedString(1)> _
        Dim Hdiv As String
        <Runtime.InteropServices.MarshalAs(Runtime.InteropServices.UnmanagedType.ByValTStr, SizeConst:=12), VBFixedString(12)> _
        Dim Hnam As String
        Dim Hrun As Short
        Dim Hhit As Short
        Dim Herr As Short
        Dim HLOB As Short
        Dim HDPs As Short

        ''' <summary>
        ''' WP, LP and SP are each 14 characters wide, shorter than the 16-character name fields in
        ''' the player records.
        ''' </summary>
        <Runtime.InteropServices.MarshalAs(Runtime.InteropServices.UnmanagedType.ByValTStr, SizeConst:=14), VBFixedString(14)> _
        Dim WP As String
        <Runtime.InteropServices.MarshalAs(Runtime.InteropServices.UnmanagedType.ByValTStr, SizeConst:=14), VBFixedString(14)> _
        Dim LP As String
        <Runtime.InteropServices.MarshalAs(Runtime.InteropServices.UnmanagedType.ByValTStr, SizeConst:=14), VBFixedString(14)> _
        Dim SP As String
        ''' <summary>
        ''' Unused is a 2-character field that keeps its place in the layout. It is also created as
        ''' a column by both database methods, so the table and record stay in step.
        ''' </summary>
        <Runtime.InteropServices.MarshalAs(Runtime.InteropServices.UnmanagedType.ByValTStr, SizeConst:=2), VBFixedString(2)> _
        Dim Unused As String
    End Structure


End Module
