''' <summary>
''' Holds the program-wide state, constants and lookup tables for the radio programming tool. These
''' cover settings records, fixed-layout file records with memory buffers, serial command strings,
''' tone and frequency tables, memory addresses, and a catalogue of supported models. LoadRadioList
''' fills the model drop-down on frmMain and the RadioList array together, and it must run before
''' any search. SearchByDD_Index, SearchBy_Radio_Info and SearchBy_File_Info each map one input to a
''' catalogue slot, which they leave in the shared SearchResult. Their inputs are a drop-down
''' position, a connected radio's reported identity, or a saved file's header. The many public
''' fields below are not tied together by any code here, so keeping them consistent falls to the
''' code that reads and writes them.
''' </summary>
Module Globals
    ''' <summary>
    ''' Starts False on each run. No code in this module reads or sets it, so its effect depends
    ''' entirely on the code that tests it.
    ''' </summary>
    Public MURS_Programmer As Boolean = False
    ''' <summary>
    ''' Because this is a Const, every test of MyDebug is settled when the program is compiled.
    ''' Debug-only branches cannot be switched on while the program runs; changing the value means
    ''' rebuilding.
    ''' </summary>
    Public Const MyDebug As Boolean = False
    ''' <summary>
    ''' A settings record whose six fields share their names with module-level variables declared
    ''' further down. The types also match, except for CurrComPort. No code in this module copies
    ''' between the record and those variables, so loading or saving settings must copy each field
    ''' explicitly. A field added here needs its own copy step wherever that happens.
    ''' </summary>
    Public Structure IniDataType
        ''' <summary>
        ''' This is an Integer here but a Short in the module-level CurrComPort. Copying this field
        ''' into that variable narrows it, and a value above 32767 raises an OverflowException at
        ''' run time.
        ''' </summary>
        Public CurrComPort As Integer 'short backcompat
        ''' <summary>
        ''' A String field in a newly declared structure starts as Nothing, not as an empty string.
        ''' Concatenation and Len treat Nothing as empty, but calling a String instance method on it
        ''' throws a NullReferenceException.
        ''' </summary>
        Public CurrFingerCode As String
        Public ModelName As String
        Public ComSpeed As Integer
        ''' <summary>
        ''' iniCfg1 and iniCfg2 are Bytes, so any value stored in them must lie between 0 and 255.
        ''' The module-level iniCfg1 and iniCfg2 have the same type, so copying between them needs
        ''' no conversion.
        ''' </summary>
        Public iniCfg1 As Byte
        Public iniCfg2 As Byte
    End Structure
    ''' <summary>
    ''' IniData and TempIniData are two independent copies of the settings record. Because
    ''' IniDataType is a Structure, assigning one to the other copies every field, so later edits to
    ''' TempIniData leave IniData unchanged. The String fields end up referring to the same strings,
    ''' but strings cannot be changed in place, so that sharing never shows.
    ''' </summary>
    Public IniData As IniDataType
    Public TempIniData As IniDataType

    'This structure/class was added since implementing radio selection
    'better guards against programming the WRONG RADIO TYPE!!!
    'File Headers also include radio information which allows for a better way
    'to insure the proper radio type is being accessed.
    'It is duplicated to aid in view of source code using the older data type
    'as well as making sure copy code is working properly
    Public Structure Radio2DataType
        ''' <summary>
        ''' VBFixedString and VBFixedArray only take effect in Visual Basic file I/O (FilePut and
        ''' FileGet). There they fix each field's length, and field order gives the byte layout of
        ''' the record. Changing the order, a type or a size changes that layout. Declaring a
        ''' variable of this type does not allocate Future or Buf: both stay Nothing until they are
        ''' ReDim'd.
        ''' </summary>
        <VBFixedStringAttribute(10), System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.ByValTStr, SizeConst:=10)> Public FileID As String
        ''' <summary>
        ''' One byte in the record layout. SearchBy_File_Info takes a Byte RadioType and needs an
        ''' exact match with the catalogue, whose filled entries hold only 37 or 52. Any other value
        ''' finds no entry there.
        ''' </summary>
        Public RadioType As Byte
        ''' <summary>
        ''' The longest catalogue Name is 26 characters, so FilePut cuts it to 25 here. That is why
        ''' SearchBy_File_Info also cuts the catalogue side to 25 before comparing.
        ''' </summary>
        <VBFixedStringAttribute(25), System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.ByValTStr, SizeConst:=25)> Public ModelName As String
        ''' <summary>
        ''' A Single, like RadioList.fwrev and the module-level fwrev. A field of a variable can
        ''' therefore be passed ByRef to the search functions without an intermediate conversion
        ''' copy.
        ''' </summary>
        Public fwrev As Single
        ''' <summary>
        ''' VBFixedArray gives the upper bound, so Future holds 13 bytes, 0 through 12.
        ''' </summary>
        <VBFixedArrayAttribute(12)> Public Future() As Byte
        ''' <summary>
        ''' A Short is enough to count Buf's 1024 bytes. Radio3DataType uses an Integer because its
        ''' buffer is larger than 32767.
        ''' </summary>
        Public BufLen As Short
        ''' <summary>
        ''' 1024 bytes, 0 through 1023, the EepromBytes size of every catalogue entry.
        ''' </summary>
        <VBFixedArrayAttribute(1023)> Public Buf() As Byte
    End Structure
    ''' <summary>
    ''' Assigning one Radio2DataType variable to another copies FileID, RadioType, ModelName, fwrev
    ''' and BufLen. Future and Buf are arrays, so both variables then refer to the same arrays.
    ''' After such an assignment, a write into DestRadio.Buf also shows in the other variable's Buf
    ''' until one of them is ReDim'd or cloned.
    ''' </summary>
    Public DestRadio As Radio2DataType
    ''' <summary>
    ''' This has the same type as DestRadio, so whole records can be assigned between the two
    ''' directly. A Radio3DataType cannot be assigned to either one, because it is a different
    ''' structure.
    ''' </summary>
    Public SourceRadio2 As Radio2DataType

    ''' <summary>
    ''' Same fields in the same order as Radio2DataType, with three differences: ModelName is 18
    ''' characters instead of 25, BufLen is an Integer instead of a Short, and Buf is far larger.
    ''' The byte layouts therefore differ from ModelName onward. A record written with one type
    ''' cannot be read back correctly with the other.
    ''' </summary>
    Public Structure Radio3DataType
        <VBFixedStringAttribute(10), System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.ByValTStr, SizeConst:=10)> Public FileID As String
        ''' <summary>
        ''' Matches Radio2DataType's RadioType in type and position: both follow a 10-character
        ''' FileID. Reading this field is the same for both record types, which is not true of any
        ''' field after ModelName.
        ''' </summary>
        Public RadioType As Byte
        ''' <summary>
        ''' In fixed-string file I/O this field holds exactly 18 characters, against 25 in
        ''' Radio2DataType. Shorter names are padded with spaces and longer ones are cut.
        ''' </summary>
        <VBFixedStringAttribute(18), System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.ByValTStr, SizeConst:=18)> Public ModelName As String
        ''' <summary>
        ''' Because ModelName is shorter than in Radio2DataType, fwrev and every later field sit
        ''' earlier in this record than their counterparts there.
        ''' </summary>
        Public fwrev As Single
        ''' <summary>
        ''' Thirteen spare bytes, the same as in Radio2DataType. The array is Nothing until it is
        ''' allocated, so code that writes it must first run ReDim Future(12) to keep the fixed
        ''' length that file I/O expects.
        ''' </summary>
        <VBFixedArrayAttribute(12)> Public Future() As Byte
        Public BufLen As Integer
        ''' <summary>
        ''' 65537 bytes, 0 through 65536, so one record is just over 64 KB. The same rule as
        ''' Radio2DataType applies: the array is Nothing until allocated.
        ''' </summary>
        <VBFixedArrayAttribute(65536)> Public Buf() As Byte
    End Structure
    'To add selectable, component radio categories considered 
    'but would require multiple 64K buffers so limiting to 64K buffer for now

    'The above structure/class was added since implementing radio selection
    'better guards against programming the WRONG RADIO TYPE!!!
    'File Headers also include radio information which allows for a better way
    'to insure the proper radio type is being accessed.
    'It is duplicated to aid in view of source code using the older data type
    'as well as making sure copy code is working properly

    Public Structure RadioListItemType
        ''' <summary>
        ''' Assigning a String to these Char() fields needs Option Strict Off and produces an array
        ''' exactly as long as the string. The 18-character size in the attributes is not applied on
        ''' assignment: "ALLARIA-447D-A-CANADA-GMRS" keeps all 22 characters here.
        ''' </summary>
        <VBFixedStringAttribute(18), System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.ByValArray, SizeConst:=18)> Public DefNamePref() As Char
        ''' <summary>
        ''' Holds the model name that SearchBy_File_Info rebuilds with New String and RTrim. In
        ''' every filled entry it equals DefNamePref, and the same text appears again in the
        ''' matching _NAM and _FNAM constants. Renaming a model therefore means changing all four
        ''' together.
        ''' </summary>
        <VBFixedStringAttribute(18), System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.ByValArray, SizeConst:=18)> Public Name() As Char
        ''' <summary>
        ''' Every filled entry holds a value in the 37.0x or 52.0x range. SearchByDD_Index only uses
        ''' it to pick the higher of the two entries at a drop-down position. The other two searches
        ''' use it as a distance from a reported revision.
        ''' </summary>
        Public fwrev As Single
        ''' <summary>
        ''' Each drop-down position that holds a model line is used by exactly two filled entries.
        ''' That gives 26 positions and 52 entries in all.
        ''' </summary>
        Public DropDownPos As Short 'Radio index into Radio type drop down list displayed in user interface
        ''' <summary>
        ''' Equals the slot index in every entry filled by LoadRadioList.
        ''' </summary>
        Public ID_Num As Short 'Unique ID = Radio Index
        ''' <summary>
        ''' Holds 37 or 52 in every filled entry and 0 in the unfilled last slot. Paired with
        ''' ModelInfo it identifies a connected radio; paired with Name it identifies a saved file.
        ''' </summary>
        Public RadioType As Byte
        ''' <summary>
        ''' Each value is shared by exactly the two entries of one model, one for each RadioType, so
        ''' the RadioType and ModelInfo pair is unique among the filled entries. Zero is used by a
        ''' real model, so it cannot serve as a not-set marker.
        ''' </summary>
        Public ModelInfo As Short
        ''' <summary>
        ''' Set from UHF_BAND (0) or VHF_BAND (1). Because UHF is 0, the default value of an
        ''' unfilled entry reads as UHF rather than as missing.
        ''' </summary>
        Public Band As Short
        Public MaxChan As Short
        ''' <summary>
        ''' The values in use are 2, 7, 15, 29 and 113. For the entries using 29 and 113, the VHF
        ''' and UHF tables hold at least that many elements, so indices from 0 to NFreqTable minus 1
        ''' stay inside them.
        ''' </summary>
        Public NFreqTable As Short
        ''' <summary>
        ''' 1024 in every filled entry. Every EE_ address constant in this module is below 1024, the
        ''' highest being 960, so each one falls inside a buffer of this size.
        ''' </summary>
        Public EepromBytes As Integer
        ''' <summary>
        ''' Every filled entry holds 42 here. This field is separate from the module-level MemMapId
        ''' of the same name, and setting one never changes the other.
        ''' </summary>
        Public MemMapId As Short
        ''' <summary>
        ''' Holds 37 or 52, the same numbers as RadioType. In slots 31 and 32 it holds 37 while
        ''' RadioType holds 52, so code must not assume the two are always equal.
        ''' </summary>
        Public FamilyType As Byte
        ''' <summary>
        ''' PWR_adj, Compand and ProcType are Bytes, but the constants assigned to them in
        ''' LoadRadioList are Shorts. Those assignments rely on implicit narrowing, and a constant
        ''' above 255 would raise an OverflowException when the catalogue loads.
        ''' </summary>
        Public PWR_adj As Byte
        Public Compand As Byte
        Public ProcType As Byte
        ''' <summary>
        ''' Base and DTMF_Enc are True and CallBox is False in every filled entry. The differences
        ''' between models lie in the other flags and in the numeric fields.
        ''' </summary>
        Public Base As Boolean
        Public DTMF_Enc As Boolean
        Public SelCall_Enc As Boolean
        ''' <summary>
        ''' TwoTone_Enc, TwoTone_Dec and ScanChan are False exactly on the entries with R_Series
        ''' set, and True on all the others.
        ''' </summary>
        Public TwoTone_Enc As Boolean
        Public TwoTone_Dec As Boolean
        Public ListenInEnab As Boolean
        Public CallBox As Boolean
        Public ScanChan As Boolean
        ''' <summary>
        ''' Zfixed is True exactly on the six entries that have NRB_Series and NetworkReady set, and
        ''' False everywhere else.
        ''' </summary>
        Public Zfixed As Boolean
        Public NChanfixed As Boolean
        Public Messages As Boolean
        Public NRB_Series As Boolean
        Public R_Series As Boolean
        ''' <summary>
        ''' MURS is True exactly on the entries whose NFreqTable is 7. Keeping that pairing intact
        ''' matters when an entry is added or edited.
        ''' </summary>
        Public MURS As Boolean
        ''' <summary>
        ''' True on 18 of the 52 filled entries, including every NRB_Series entry.
        ''' </summary>
        Public AutoOn As Boolean
        Public SevenSerEn As Boolean
        Public WidebandEn As Boolean
        Public NetworkReady As Boolean
    End Structure
    ''' <summary>
    ''' Ten matches the ten bytes from EE_ScanList (213) up to EE_Scan_ResDel (223), and the MaxChan
    ''' of every catalogue entry.
    ''' </summary>
    Public Const MAX_SCANNED_SYSTEMS As Short = 10S
    ''' <summary>
    ''' Wide is 0, so a value left at its default reads as wide rather than narrow.
    ''' </summary>
    Public Const Narrow As Short = 1S
    Public Const Wide As Short = 0S
    ''' <summary>
    ''' These model codes are not used by the catalogue. The catalogue identifies a model by
    ''' RadioType 37 or 52 together with ModelInfo, and LoadRadioList assigns none of these
    ''' constants. The numbering has gaps and does not follow declaration order: 19 is declared
    ''' after 20.
    ''' </summary>
    Public Const SST454 As Short = 1
    Public Const RTX454 As Short = 2
    Public Const JMX444 As Short = 3
    Public Const JMX141 As Short = 4
    Public Const SST444 As Short = 5 '  PCPS Display but Working with SST444D Display
    Public Const SST444D As Short = 6
    Public Const JMX141D As Short = 7
    Public Const PBS446D As Short = 9
    Public Const JMX141X As Short = 14
    Public Const SST444X As Short = 15
    Public Const PBS446X As Short = 16
    Public Const RQX456 As Short = 18
    Public Const RQX457 As Short = 20
    Public Const JMX446X As Short = 19
    Public Const PBS446X2 As Short = 29
    Public Const PBS446X3 As Short = 31
    ''' <summary>
    ''' ALLARIA_PBS_37 and ALLARIA_PBS_52 equal the RadioType and FamilyType values used throughout the
    ''' catalogue.
    ''' </summary>
    Public Const ALLARIA_PBS_37 As Short = 37S
    ''' <summary>
    ''' Plain Short values like the two family constants around them. Only 37 and 52 appear as
    ''' RadioType anywhere in the catalogue.
    ''' </summary>
    Public Const RQX411RDA As Short = 38S
    Public Const RQX411RDA_NX As Short = 41
    Public Const ALLARIA_PBS_52 As Short = 52

    ''' <summary>
    ''' A module-level Short that starts at 0 and is distinct from the MemMapId field in each
    ''' catalogue entry. No code here copies the field into it.
    ''' </summary>
    Public MemMapId As Short

    'MemMap Revision listing or found in Eeprom_Tbl(EE_EEDOMYRWK)...in int values, month day year week
    Public Const SST444V600 As Short = 5
    ''' <summary>
    ''' These revision numbers are compared by equality. A new revision needs a value not already
    ''' used in this group, where 5, 30, 40, 42, 45 and 46 are taken.
    ''' </summary>
    Public Const JMX141V460 As Short = 30 'Version of output hardware
    Public Const JMX141V1401 As Short = 40 'Version of output hardware
    ''' <summary>
    ''' This value, 42, is the MemMapId of every catalogue entry.
    ''' </summary>
    Public Const JBSPBSV3701 As Short = 42 'Version of output hardware DC powr wide pulse
    ''' <summary>
    ''' Like its neighbours, this is only a number. LoadRadioList assigns 42 to every entry and
    ''' never uses this value.
    ''' </summary>
    Public Const RQX111V3801 As Short = 45 ' Version 3.8.1 hardware
    Public Const RQX111V4101 As Short = 46 'VHF version no slope control mic no audio

    ''' <summary>
    ''' The command strings are an asterisk followed by two digits. The Command_ integers below are
    ''' a separate numeric set: cmd_Read "*03" is not Command_Read_PM (2).
    ''' </summary>
    Public Const cmd_Write As String = "*02"
    'cmd_Write is for writing to Program RAM while cmd_Write_Flash command is for writing to system flash for setting PCB info.
    Public Const cmd_Read As String = "*03"
    ''' <summary>
    ''' Each command string is three characters, an asterisk and two digits. The seven in this
    ''' module use 02, 03, 60, 61, 67, 96 and 97, so a new command needs an unused pair of digits.
    ''' </summary>
    Public Const cmd_RCD_Msg As String = "*60"
    Public Const cmd_Play_Msg As String = "*61"
    'Enter Write Flash Band MCU 
    Public Const cmd_Write_Flash As String = "*96"
    ''' <summary>
    ''' This pairs with the write-flash string: both are three characters, and their digits differ
    ''' by one.
    ''' </summary>
    Public Const cmd_Read_Flash As String = "*97"
    Public Const cmd_Read_NXDN_fwrev As String = "*67"
    ''' <summary>
    ''' Values 4, 5 and 6 are absent, so the Command_ set is not a contiguous range. Nack is 0, so a
    ''' zeroed reply value compares equal to Command_Nack.
    ''' </summary>
    Public Const Command_Nack As Integer = 0
    Public Const Command_Ack As Integer = 1
    Public Const Command_Read_PM As Integer = 2
    Public Const Command_Write_PM As Integer = 3
    Public Const Command_Write_CM As Integer = 7
    Public Const Command_Reset As Integer = 8
    Public Const Command_Read_ID As Integer = 9

    ''' <summary>
    ''' Holds 29 values: 3 through 18, then 24 through 36. A value above 255 would stop it
    ''' compiling, since each element must fit in a Byte.
    ''' </summary>
    Public VHF_Freq_Table() As Byte = {3, 4, 5, 6, 7, 8, 9, 10, 11, 12, 13, 14, 15, 16, 17, 18, 24, 25, 26, 27, 28, 29, 30, 31, 32, 33, 34, 35, 36} '3 to 18, 24 to 36
    ''' <summary>
    ''' Holds 114 consecutive values, 9 through 122.
    ''' </summary>
    Public UHF_Freq_Table() As Byte = {9, 10, 11, 12, 13, 14, 15, 16, 17, 18, 19, 20, 21, 22, 23, 24, 25, 26, 27, 28, 29, 30, 31, 32, 33, 34, 35, 36, 37, 38, 39, 40, 41, 42, 43, 44, 45, 46, 47, 48, 49, 50, 51, 52, 53, 54, 55, 56, 57, 58, 59, 60, 61, 62, 63, 64, 65, 66, 67, 68, 69, 70, 71, 72, 73, 74, 75, 76, 77, 78, 79, 80, 81, 82, 83, 84, 85, 86, 87, 88, 89, 90, 91, 92, 93, 94, 95, 96, 97, 98, 99, 100, 101, 102, 103, 104, 105, 106, 107, 108, 109, 110, 111, 112, 113, 114, 115, 116, 117, 118, 119, 120, 121, 122} '9 to 122
    ''' <summary>
    ''' The five MURS channel frequencies in MHz. The array index picks the frequency, so reordering
    ''' changes which channel each index means.
    ''' </summary>
    Public MURS_Freq_Tbl() As Double = {154.6, 154.57, 151.82, 151.88, 151.94}

    ''' <summary>
    ''' The index is the code number. Indices 0 to 51 are CTCSS tones in Hz, each label starting
    ''' with its own index; 0 and 44 are "None". DQC codes start at index 52, so the label text must
    ''' not be used to recover the index.
    ''' </summary>
    Public QC_DQC_Table() As String = {"00 None", "01 QC 67", "02 QC 71.9", "03 QC 74.4", "04 QC 77.0", "05 QC 79.7", "06 QC 82.5", "07 QC 85.4", "08 QC 88.5", "09 QC 91.5", "10 QC 94.8", "11 QC 97.4", "12 QC 100.0", "13 QC 103.5", "14 QC 107.2", "15 QC 110.9", "16 QC 114.8", "17 QC 118.8", "18 QC 123.0", "19 QC 127.3", "20 QC 131.8", "21 QC 136.5", "22 QC 141.3", "23 QC 146.2", "24 QC 151.4", "25 QC 156.7", "26 QC 162.2", "27 QC 167.9", "28 QC 173.8", "29 QC 179.9", "30 QC 186.2", "31 QC 192.8", "32 QC 203.5", "33 QC 210.7", "34 QC 218.1", "35 QC 225.7", "36 QC 233.6", "37 QC 241.8", "38 QC 250.3", "39 QC 69.4", "40 QC 159.8", "41 QC 165.5", "42 QC 171.3", "43 QC 177.3", "44 None", "45 QC 183.5", "46 QC 189.9", "47 QC 196.6", "48 QC 199.5", "49 QC 206.5", "50 QC 229.1", "51 QC 254.1", "DQC 023", "DQC 025", "DQC 026", "DQC 031", "DQC 032", "DQC 036", "DQC 043", "DQC 047", "DQC 051", "DQC 053", "DQC 054", "DQC 065", "DQC 071", "DQC 072", "DQC 073", "DQC 074", "DQC 114", "DQC 115", "DQC 116", "DQC 122", "DQC 125", "DQC 131", "DQC 132", "DQC 134", "DQC 143", "DQC 145", "DQC 152", "DQC 155", "DQC 156", "DQC 162", "DQC 165", "DQC 172", "DQC 174", "DQC 205", "DQC 212", "DQC 223", "DQC 225", "DQC 226", "DQC 243", "DQC 244", "DQC 245", "DQC 246", "DQC 251", "DQC 252", "DQC 255", "DQC 261", "DQC 263", "DQC 265", "DQC 266", "DQC 271", "DQC 274", "DQC 306", "DQC 311", "DQC 315", "DQC 325", "DQC 331", "DQC 332", "DQC 343", "DQC 346", "DQC 351", "DQC 356", "DQC 364", "DQC 365", "DQC 371", "DQC 411", "DQC 412", "DQC 413", "DQC 423", "DQC 431", "DQC 432", "DQC 445", "DQC 446", "DQC 452", "DQC 454", "DQC 455", "DQC 462", "DQC 464", "DQC 465", "DQC 466", "DQC 503", "DQC 506", "DQC 516", "DQC 523", "DQC 532", "DQC 546", "DQC 565", "DQC 606", "DQC 612", "DQC 624", "DQC 627", "DQC 631", "DQC 632", "DQC 645", "DQC 654", "DQC 662", "DQC 664", "DQC 703", "DQC 712", "DQC 723", "DQC 731", "DQC 732", "DQC 734", "DQC 743", "DQC 754"}
    ''' <summary>
    ''' Any code index above this one selects a DQC entry in QC_DQC_Table.
    ''' </summary>
    Public Const LAST_CTCSS_QC_CODE As Short = 51S
    'QC 254.1() is 51 except that the subaudible decoder and encoder circuit is shut off
    'Global Constant Declarations
    Public Const DTMFstr As String = "0123456789ABCD"
    ''' <summary>
    ''' Extends DTMFstr with '*' at zero-based position 14 and '#' at 15, so a character's position
    ''' gives a code from 0 to 15. For example, 'D' is at 13.
    ''' </summary>
    Public Const DTMFstr2 As String = "0123456789ABCD*#"
    ''' <summary>
    ''' Holds the same 14 characters as DTMFstr, so searching either string gives the same position
    ''' for the same character.
    ''' </summary>
    Public Const IDstr As String = "0123456789ABCD"
    ''' <summary>
    ''' Each of these three sets starts with the ten digits at positions 0 to 9. IDstr2 adds '.' at
    ''' 10, IDstr3 adds '-' at 10, and IDstr4 adds '.' at 10 and '-' at 11.
    ''' </summary>
    Public Const IDstr2 As String = "0123456789."
    Public Const IDstr3 As String = "0123456789-"
    Public Const IDstr4 As String = "0123456789.-"
    ''' <summary>
    ''' Starts at '1' and has no '0', so a digit's zero-based position is one less than its value:
    ''' '5' is at 4. A '0' is not found at all.
    ''' </summary>
    Public Const Tonestr As String = "123456789"
    ''' <summary>
    ''' A character's zero-based position equals its hexadecimal value, for example 'B' at 11 and
    ''' 'F' at 15. Only upper-case letters are present, so an exact search for a lower-case digit
    ''' finds nothing.
    ''' </summary>
    Public Const HEXstr As String = "0123456789ABCDEF"

    'Global Program variable used between forms
    'Common Variables for read/write EEProm 1 and refreshing form fields
    Public Const BD_PW As String = "CHANGE_ME"
    Public LastPW As String = ""
    Public PWPPassed As Boolean = False

    ''' <summary>
    ''' A Single, the same type as the fwrev parameter of the two device and file searches, so it
    ''' can be passed to them ByRef with no conversion copy. Those searches do not write back to it.
    ''' </summary>
    Public fwrev As Single
    ''' <summary>
    ''' Unlike fwrev, this is a Short, so it holds only whole numbers. Assigning a fractional value
    ''' rounds it to the nearest integer, with halves going to the even value.
    ''' </summary>
    Public NXDN_fwrev As Short
    ''' <summary>
    ''' A Byte, matching the ByRef RadioType parameter of both searches. A value above 255 cannot be
    ''' stored here at all.
    ''' </summary>
    Public RadioType As Byte
    ''' <summary>
    ''' Fills both the model drop-down and the RadioList catalogue. It must run before any of the
    ''' three searches; until then every slot holds default zeros and no drop-down position is
    ''' found. Text lines and catalogue entries are linked only through DropDownPos. Inserting or
    ''' moving a line here means renumbering DropDownPos in every affected entry and the matching
    ''' _DDPOS constants below.
    ''' </summary>
    Public Sub LoadRadioList()
        ' Clearing first lets this run again without duplicating lines. Each Insert position must
        ' equal the current item count: a gap throws ArgumentOutOfRangeException, so the numbers
        ' must stay in unbroken sequence.
        frmMain.cmbType.Items.Clear()
        ' Each text line is the same string as the _STR constant whose _DDPOS equals this
        ' position. The literal is repeated here instead of being taken from that constant, so
        ' editing one does not change the other.
        frmMain.cmbType.Items.Insert(0, "ALLARIA-147D VHF Base Station, JOBCOM Display Series")
        ' cmbType belongs to frmMain. Referring to frmMain by its class name uses Visual Basic's
        ' default form instance, which is created on first access if it does not exist yet.
        frmMain.cmbType.Items.Insert(1, "ALLARIA-147M VHF Base Station, JOBCOM Display Series")
        frmMain.cmbType.Items.Insert(2, "ALLARIA-447D UHF Base Station, JOBCOM Display Series")
        frmMain.cmbType.Items.Insert(3, "ALLARIA-147D-A VHF Base Station, JOBCOM Display Series, Auto On")
        frmMain.cmbType.Items.Insert(4, "ALLARIA-147M-A VHF Base Station, JOBCOM Display Series, Auto On")
        frmMain.cmbType.Items.Insert(5, "ALLARIA-447D-A UHF Base Station, JOBCOM Display Series, Auto On")
        ' A separator line. No catalogue entry uses position 6, so it cannot be resolved to a
        ' radio.
        frmMain.cmbType.Items.Insert(6, "==================================================================")
        ' Positions after the first separator keep counting on. The numbers are the drop-down
        ' indices that DropDownPos refers to: the line inserted at 7 is reached through slots 7
        ' and 29.
        frmMain.cmbType.Items.Insert(7, "ALLARIA-147D-CANADA VHF Base Station, JOBCOM Display Series")
        frmMain.cmbType.Items.Insert(8, "ALLARIA-447D-CANADA UHF Base Station, JOBCOM Display Series")
        frmMain.cmbType.Items.Insert(9, "ALLARIA-447D-CANADA-GMRS UHF Base Station, JOBCOM Display Series")
        frmMain.cmbType.Items.Insert(10, "ALLARIA-147D-A-CANADA VHF Base Station, JOBCOM Display Series Auto On")
        frmMain.cmbType.Items.Insert(11, "ALLARIA-447D-A-CANADA VHF Base Station, JOBCOM Display Series Auto On")
        frmMain.cmbType.Items.Insert(12, "ALLARIA-447D-A-CANADA-GMRS UHF Base Station, JOBCOM Display Series, Auto On")
        ' Another separator. Like the others, no DropDownPos points here, so selecting it makes
        ' SearchByDD_Index report failure.
        frmMain.cmbType.Items.Insert(13, "==================================================================")
        ' Model lines sit between the separators at 14 to 16, 18 to 20, 22 to 24, 26 to 28, and 30
        ' to 31. The list ends with 32 items.
        frmMain.cmbType.Items.Insert(14, "PBS-147D VHF Base Station, Patriot Display Series")
        frmMain.cmbType.Items.Insert(15, "PBS-147M VHF Base Station, Patriot Display Series")
        frmMain.cmbType.Items.Insert(16, "PBS-447D UHF Base Station, Patriot Display Series")
        frmMain.cmbType.Items.Insert(17, "==================================================================")
        frmMain.cmbType.Items.Insert(18, "PBS-147D-CANADA VHF Base Station, Patriot Display Series")
        frmMain.cmbType.Items.Insert(19, "PBS-447D-CANADA UHF Base Station, Patriot Display Series")
        frmMain.cmbType.Items.Insert(20, "PBS-447D-CANADA-GMRS UHF Base Station, Patriot Display Series")
        frmMain.cmbType.Items.Insert(21, "==================================================================")
        frmMain.cmbType.Items.Insert(22, "NRB-147D NetworkReady LMR VHF Base Station")
        frmMain.cmbType.Items.Insert(23, "NRB-147M NetworkReady LMR VHF Base Station")
        frmMain.cmbType.Items.Insert(24, "NRB-447D NetworkReady LMR UHF Base Station")
        frmMain.cmbType.Items.Insert(25, "==================================================================")
        frmMain.cmbType.Items.Insert(26, "R-147 VHF Base Station, Wireless Intercom")
        frmMain.cmbType.Items.Insert(27, "R-147M VHF Base Station, Wireless Intercom")
        frmMain.cmbType.Items.Insert(28, "R-447 UHF Base Station, Wireless Intercom")
        frmMain.cmbType.Items.Insert(29, "==================================================================")
        frmMain.cmbType.Items.Insert(30, "R-147-CANADA VHF Base Station, Wireless Intercom")
        ' This is the last item, at index 31. A position above 31 can only come from outside the
        ' list, and it fails in SearchByDD_Index just as a separator does.
        frmMain.cmbType.Items.Insert(31, "R-447-CANADA UHF Base Station, Wireless Intercom")


        ' Each model has two entries that share Name, DropDownPos and ModelInfo. One has RadioType
        ' 37 and fwrev 37.0x, the other RadioType 52 and fwrev 52.0x. FamilyType follows
        ' RadioType, and ProcType is 5 (KL27) on the 37 entries and 6 (CY8C6) on the 52 entries,
        ' except in slots 27, 31, 32 and 42. Slot numbers do not follow drop-down order. A new
        ' entry needs a free slot below RadioListSize, an ID_Num equal to that slot, and a
        ' RadioType and ModelInfo pair not used by any other entry.
        RadioList(0).DefNamePref = "ALLARIA-147D"
        ' Under Option Strict Off, assigning a String to a Char() field builds a new array exactly
        ' as long as the string. A second run of this routine therefore replaces the arrays
        ' instead of writing into the old ones.
        RadioList(0).Name = "ALLARIA-147D"
        ' The literal is a Double narrowed to Single, so the stored value is the nearest Single to
        ' 37.01 rather than 37.01 itself.
        RadioList(0).fwrev = 37.01
        ' Position 0 is the first inserted line. This entry and slot 6 both point at it.
        RadioList(0).DropDownPos = 0
        ' Equals the slot index, as in every filled entry. It also equals the slot constant and
        ' its _I copy further down.
        RadioList(0).ID_Num = 0
        ' With ModelInfo 4, RadioType 37 is the identity that SearchBy_Radio_Info matches for this
        ' entry. Slot 6 has the same ModelInfo but RadioType 52, so the two never collide.
        RadioList(0).RadioType = 37
        RadioList(0).ModelInfo = 4
        ' VHF_BAND is 1. Entries with this band use NFreqTable 29, 7 or 2 in the catalogue; they
        ' never use 113.
        RadioList(0).Band = VHF_BAND
        RadioList(0).MaxChan = 10
        ' ProcType 5 here. Its twin at slot 6 uses 6, the split that follows RadioType in most
        ' pairs.
        RadioList(0).ProcType = KL27
        RadioList(0).Compand = NoCompand
        ' The same memory-map value is used by every entry, so MemMapId does not tell catalogue
        ' entries apart.
        RadioList(0).MemMapId = JBSPBSV3701
        RadioList(0).FamilyType = ALLARIA_PBS_37
        ' NoPwrSet is a Short constant stored into a Byte field, which works only because its
        ' value 0 fits.
        RadioList(0).PWR_adj = NoPwrSet
        ' The values in use are 29 on the VHF models, 7 on the MURS models, 2 on the Canada
        ' models, 15 on the ALLARIA Canada GMRS models and 113 on the UHF models. VHF_Freq_Table has
        ' 29 elements and UHF_Freq_Table has 114.
        RadioList(0).NFreqTable = 29
        ' 1024 bytes matches the Buf size of Radio2DataType, which runs from 0 to 1023.
        RadioList(0).EepromBytes = 1024
        ' The fields from here to the end of the block are Booleans written explicitly. Fields
        ' that are not written keep whatever they already held.
        RadioList(0).Base = True
        RadioList(0).DTMF_Enc = True
        RadioList(0).TwoTone_Enc = True
        RadioList(0).TwoTone_Dec = True
        RadioList(0).CallBox = False
        RadioList(0).ScanChan = True
        RadioList(0).Zfixed = False
        RadioList(0).NRB_Series = False
        RadioList(0).R_Series = False
        RadioList(0).MURS = False
        RadioList(0).AutoOn = False

        ' This is the RadioType 52 twin of slot 0. SearchByDD_Index returns it for position 0
        ' because 52.01 is greater than 37.01.
        RadioList(6).DefNamePref = "ALLARIA-147D"
        ' The same name as slot 0. SearchBy_File_Info tells the two apart only by RadioType: 37
        ' finds slot 0 and 52 finds slot 6.
        RadioList(6).Name = "ALLARIA-147D"
        ' 52.01 is above slot 0's 37.01. That comparison is what makes SearchByDD_Index return
        ' this slot for position 0.
        RadioList(6).fwrev = 52.01
        RadioList(6).DropDownPos = 0
        RadioList(6).ID_Num = 6
        ' RadioType 52 pairs with FamilyType 52 here. Slots 31 and 32 break that pairing, so code
        ' reading FamilyType must not derive it from RadioType.
        RadioList(6).RadioType = 52
        RadioList(6).ModelInfo = 4
        RadioList(6).Band = VHF_BAND
        RadioList(6).MaxChan = 10
        RadioList(6).ProcType = CY8C6
        RadioList(6).Compand = NoCompand
        RadioList(6).MemMapId = JBSPBSV3701
        RadioList(6).FamilyType = ALLARIA_PBS_52
        RadioList(6).PWR_adj = NoPwrSet
        RadioList(6).NFreqTable = 29
        RadioList(6).EepromBytes = 1024
        RadioList(6).Base = True
        RadioList(6).DTMF_Enc = True
        RadioList(6).TwoTone_Enc = True
        RadioList(6).TwoTone_Dec = True
        RadioList(6).CallBox = False
        RadioList(6).ScanChan = True
        RadioList(6).Zfixed = False
        RadioList(6).NRB_Series = False
        RadioList(6).R_Series = False
        RadioList(6).MURS = False
        RadioList(6).AutoOn = False

        ' This entry has MURS True and NFreqTable 7. That pairing holds for every entry in the
        ' catalogue.
        RadioList(1).DefNamePref = "ALLARIA-147M"
        RadioList(1).Name = "ALLARIA-147M"
        RadioList(1).fwrev = 37.01
        RadioList(1).DropDownPos = 1
        RadioList(1).ID_Num = 1
        RadioList(1).RadioType = 37
        RadioList(1).ModelInfo = 20
        RadioList(1).Band = VHF_BAND
        RadioList(1).MaxChan = 10
        RadioList(1).ProcType = KL27
        RadioList(1).Compand = NoCompand
        RadioList(1).MemMapId = JBSPBSV3701
        RadioList(1).FamilyType = ALLARIA_PBS_37
        RadioList(1).PWR_adj = NoPwrSet
        ' 7 here, against 29 for the same band without MURS at slot 0. Band alone does not fix
        ' NFreqTable.
        RadioList(1).NFreqTable = 7
        RadioList(1).EepromBytes = 1024
        RadioList(1).Base = True
        RadioList(1).DTMF_Enc = True
        RadioList(1).TwoTone_Enc = True
        RadioList(1).TwoTone_Dec = True
        RadioList(1).CallBox = False
        RadioList(1).ScanChan = True
        RadioList(1).Zfixed = False
        RadioList(1).NRB_Series = False
        RadioList(1).R_Series = False
        ' True here, together with NFreqTable 7 above. Removing one without the other breaks the
        ' pairing the rest of the catalogue keeps.
        RadioList(1).MURS = True
        RadioList(1).AutoOn = False

        ' The RadioType 52 twin of slot 1 at drop-down position 1. SearchByDD_Index picks it
        ' because 52.01 is greater than 37.01.
        RadioList(11).DefNamePref = "ALLARIA-147M"
        RadioList(11).Name = "ALLARIA-147M"
        RadioList(11).fwrev = 52.01
        RadioList(11).DropDownPos = 1
        RadioList(11).ID_Num = 11
        RadioList(11).RadioType = 52
        RadioList(11).ModelInfo = 20
        RadioList(11).Band = VHF_BAND
        RadioList(11).MaxChan = 10
        RadioList(11).ProcType = CY8C6
        RadioList(11).Compand = NoCompand
        RadioList(11).MemMapId = JBSPBSV3701
        RadioList(11).FamilyType = ALLARIA_PBS_52
        RadioList(11).PWR_adj = NoPwrSet
        RadioList(11).NFreqTable = 7
        RadioList(11).EepromBytes = 1024
        RadioList(11).Base = True
        RadioList(11).DTMF_Enc = True
        RadioList(11).TwoTone_Enc = True
        RadioList(11).TwoTone_Dec = True
        RadioList(11).CallBox = False
        RadioList(11).ScanChan = True
        RadioList(11).Zfixed = False
        RadioList(11).NRB_Series = False
        RadioList(11).R_Series = False
        RadioList(11).MURS = True
        RadioList(11).AutoOn = False

        ' Slots are written out of numeric order here: 4 comes before 3. Every search compares
        ' values over all slots, so write order has no effect. Slot number matters only for ties,
        ' where the lower slot is kept.
        RadioList(4).DefNamePref = "ALLARIA-147M-A"
        RadioList(4).Name = "ALLARIA-147M-A"
        RadioList(4).fwrev = 37.01
        RadioList(4).DropDownPos = 4
        RadioList(4).ID_Num = 4
        RadioList(4).RadioType = 37
        RadioList(4).ModelInfo = 148
        RadioList(4).Band = VHF_BAND
        RadioList(4).MaxChan = 10
        RadioList(4).ProcType = KL27
        RadioList(4).Compand = NoCompand
        RadioList(4).MemMapId = JBSPBSV3701
        RadioList(4).FamilyType = ALLARIA_PBS_37
        RadioList(4).PWR_adj = NoPwrSet
        RadioList(4).NFreqTable = 7
        RadioList(4).EepromBytes = 1024
        RadioList(4).Base = True
        RadioList(4).DTMF_Enc = True
        RadioList(4).TwoTone_Enc = True
        RadioList(4).TwoTone_Dec = True
        RadioList(4).CallBox = False
        RadioList(4).ScanChan = True
        RadioList(4).Zfixed = False
        RadioList(4).NRB_Series = False
        RadioList(4).R_Series = False
        RadioList(4).MURS = True
        RadioList(4).AutoOn = True

        ' Twin of slot 4. Its ModelInfo of 148 is shared only with slot 4, and RadioType 52 tells
        ' them apart.
        RadioList(22).DefNamePref = "ALLARIA-147M-A"
        RadioList(22).Name = "ALLARIA-147M-A"
        RadioList(22).fwrev = 52.01
        RadioList(22).DropDownPos = 4
        RadioList(22).ID_Num = 22
        RadioList(22).RadioType = 52
        RadioList(22).ModelInfo = 148
        RadioList(22).Band = VHF_BAND
        RadioList(22).MaxChan = 10
        RadioList(22).ProcType = CY8C6
        RadioList(22).Compand = NoCompand
        RadioList(22).MemMapId = JBSPBSV3701
        RadioList(22).FamilyType = ALLARIA_PBS_52
        RadioList(22).PWR_adj = NoPwrSet
        RadioList(22).NFreqTable = 7
        RadioList(22).EepromBytes = 1024
        RadioList(22).Base = True
        RadioList(22).DTMF_Enc = True
        RadioList(22).TwoTone_Enc = True
        RadioList(22).TwoTone_Dec = True
        RadioList(22).CallBox = False
        RadioList(22).ScanChan = True
        RadioList(22).Zfixed = False
        RadioList(22).NRB_Series = False
        RadioList(22).R_Series = False
        RadioList(22).MURS = True
        RadioList(22).AutoOn = True

        ' Position 3, written after position 4. Each entry's DropDownPos, not the write order,
        ' decides which line it belongs to.
        RadioList(3).DefNamePref = "ALLARIA-147D-A"
        RadioList(3).Name = "ALLARIA-147D-A"
        RadioList(3).fwrev = 37.01
        RadioList(3).DropDownPos = 3
        RadioList(3).ID_Num = 3
        RadioList(3).RadioType = 37
        RadioList(3).ModelInfo = 132
        RadioList(3).Band = VHF_BAND
        RadioList(3).MaxChan = 10
        RadioList(3).ProcType = KL27
        RadioList(3).Compand = NoCompand
        RadioList(3).MemMapId = JBSPBSV3701
        RadioList(3).FamilyType = ALLARIA_PBS_37
        RadioList(3).PWR_adj = NoPwrSet
        RadioList(3).NFreqTable = 29
        RadioList(3).EepromBytes = 1024
        RadioList(3).Base = True
        RadioList(3).DTMF_Enc = True
        RadioList(3).TwoTone_Enc = True
        RadioList(3).TwoTone_Dec = True
        RadioList(3).CallBox = False
        RadioList(3).ScanChan = True
        RadioList(3).Zfixed = False
        RadioList(3).NRB_Series = False
        RadioList(3).R_Series = False
        RadioList(3).MURS = False
        RadioList(3).AutoOn = True

        RadioList(18).DefNamePref = "ALLARIA-147D-A"
        RadioList(18).Name = "ALLARIA-147D-A"
        RadioList(18).fwrev = 52.01
        RadioList(18).DropDownPos = 3
        RadioList(18).ID_Num = 18
        RadioList(18).RadioType = 52
        RadioList(18).ModelInfo = 132
        RadioList(18).Band = VHF_BAND
        RadioList(18).MaxChan = 10
        RadioList(18).ProcType = CY8C6
        RadioList(18).Compand = NoCompand
        RadioList(18).MemMapId = JBSPBSV3701
        RadioList(18).FamilyType = ALLARIA_PBS_52
        RadioList(18).PWR_adj = NoPwrSet
        RadioList(18).NFreqTable = 29
        RadioList(18).EepromBytes = 1024
        RadioList(18).Base = True
        RadioList(18).DTMF_Enc = True
        RadioList(18).TwoTone_Enc = True
        RadioList(18).TwoTone_Dec = True
        RadioList(18).CallBox = False
        RadioList(18).ScanChan = True
        RadioList(18).Zfixed = False
        RadioList(18).NRB_Series = False
        RadioList(18).R_Series = False
        RadioList(18).MURS = False
        RadioList(18).AutoOn = True

        ' NFreqTable 2 here, the value used by the entries at positions 7, 8, 10, 11, 18, 19, 20,
        ' 30 and 31.
        RadioList(7).DefNamePref = "ALLARIA-147D-CANADA"
        RadioList(7).Name = "ALLARIA-147D-CANADA"
        RadioList(7).fwrev = 37.01
        RadioList(7).DropDownPos = 7
        RadioList(7).ID_Num = 7
        RadioList(7).RadioType = 37
        RadioList(7).ModelInfo = 68
        RadioList(7).Band = VHF_BAND
        RadioList(7).MaxChan = 10
        RadioList(7).ProcType = KL27
        RadioList(7).Compand = NoCompand
        RadioList(7).MemMapId = JBSPBSV3701
        RadioList(7).FamilyType = ALLARIA_PBS_37
        RadioList(7).PWR_adj = NoPwrSet
        RadioList(7).NFreqTable = 2
        RadioList(7).EepromBytes = 1024
        RadioList(7).Base = True
        RadioList(7).DTMF_Enc = True
        RadioList(7).TwoTone_Enc = True
        RadioList(7).TwoTone_Dec = True
        RadioList(7).CallBox = False
        RadioList(7).ScanChan = True
        RadioList(7).Zfixed = False
        RadioList(7).NRB_Series = False
        RadioList(7).R_Series = False
        RadioList(7).MURS = False
        RadioList(7).AutoOn = False

        ' The RadioType 52 twin of slot 7, sharing ModelInfo 68. The drop-down search returns this
        ' slot for position 7.
        RadioList(29).DefNamePref = "ALLARIA-147D-CANADA"
        RadioList(29).Name = "ALLARIA-147D-CANADA"
        RadioList(29).fwrev = 52.01
        RadioList(29).DropDownPos = 7
        RadioList(29).ID_Num = 29
        RadioList(29).RadioType = 52
        RadioList(29).ModelInfo = 68
        RadioList(29).Band = VHF_BAND
        RadioList(29).MaxChan = 10
        RadioList(29).ProcType = CY8C6
        RadioList(29).Compand = NoCompand
        RadioList(29).MemMapId = JBSPBSV3701
        RadioList(29).FamilyType = ALLARIA_PBS_52
        RadioList(29).PWR_adj = NoPwrSet
        RadioList(29).NFreqTable = 2
        RadioList(29).EepromBytes = 1024
        RadioList(29).Base = True
        RadioList(29).DTMF_Enc = True
        RadioList(29).TwoTone_Enc = True
        RadioList(29).TwoTone_Dec = True
        RadioList(29).CallBox = False
        RadioList(29).ScanChan = True
        RadioList(29).Zfixed = False
        RadioList(29).NRB_Series = False
        RadioList(29).R_Series = False
        RadioList(29).MURS = False
        RadioList(29).AutoOn = False

        ' Slot 45 serves drop-down position 10, so slot numbers and positions diverge here. The
        ' slot constant for this model is 45 while its _DDPOS is 10.
        RadioList(45).DefNamePref = "ALLARIA-147D-A-CANADA"
        RadioList(45).Name = "ALLARIA-147D-A-CANADA"
        RadioList(45).fwrev = 37.01
        RadioList(45).DropDownPos = 10
        RadioList(45).ID_Num = 45
        RadioList(45).RadioType = 37
        RadioList(45).ModelInfo = 196
        RadioList(45).Band = VHF_BAND
        RadioList(45).MaxChan = 10
        RadioList(45).ProcType = KL27
        RadioList(45).Compand = NoCompand
        RadioList(45).MemMapId = JBSPBSV3701
        RadioList(45).FamilyType = ALLARIA_PBS_37
        RadioList(45).PWR_adj = NoPwrSet
        RadioList(45).NFreqTable = 2
        RadioList(45).EepromBytes = 1024
        RadioList(45).Base = True
        RadioList(45).DTMF_Enc = True
        RadioList(45).TwoTone_Enc = True
        RadioList(45).TwoTone_Dec = True
        RadioList(45).CallBox = False
        RadioList(45).ScanChan = True
        RadioList(45).Zfixed = False
        RadioList(45).NRB_Series = False
        RadioList(45).R_Series = False
        RadioList(45).MURS = False
        RadioList(45).AutoOn = True

        ' Twin of slot 45 at position 10. 52.01 against 37.01 makes this the slot SearchByDD_Index
        ' returns.
        RadioList(46).DefNamePref = "ALLARIA-147D-A-CANADA"
        RadioList(46).Name = "ALLARIA-147D-A-CANADA"
        RadioList(46).fwrev = 52.01
        RadioList(46).DropDownPos = 10
        RadioList(46).ID_Num = 46
        RadioList(46).RadioType = 52
        RadioList(46).ModelInfo = 196
        RadioList(46).Band = VHF_BAND
        RadioList(46).MaxChan = 10
        RadioList(46).ProcType = CY8C6
        RadioList(46).Compand = NoCompand
        RadioList(46).MemMapId = JBSPBSV3701
        RadioList(46).FamilyType = ALLARIA_PBS_52
        RadioList(46).PWR_adj = NoPwrSet
        RadioList(46).NFreqTable = 2
        RadioList(46).EepromBytes = 1024
        RadioList(46).Base = True
        RadioList(46).DTMF_Enc = True
        RadioList(46).TwoTone_Enc = True
        RadioList(46).TwoTone_Dec = True
        RadioList(46).CallBox = False
        RadioList(46).ScanChan = True
        RadioList(46).Zfixed = False
        RadioList(46).NRB_Series = False
        RadioList(46).R_Series = False
        RadioList(46).MURS = False
        RadioList(46).AutoOn = True

        ' Slot 47 serves position 11. Together with slot 48, this model's entries sit at the end
        ' of the array, far from the entries of neighbouring drop-down lines.
        RadioList(47).DefNamePref = "ALLARIA-447D-A-CANADA"
        RadioList(47).Name = "ALLARIA-447D-A-CANADA"
        RadioList(47).fwrev = 37.01
        RadioList(47).DropDownPos = 11
        RadioList(47).ID_Num = 47
        RadioList(47).RadioType = 37
        RadioList(47).ModelInfo = 197
        RadioList(47).Band = UHF_BAND
        RadioList(47).MaxChan = 10
        RadioList(47).ProcType = KL27
        RadioList(47).Compand = NoCompand
        RadioList(47).MemMapId = JBSPBSV3701
        RadioList(47).FamilyType = ALLARIA_PBS_37
        RadioList(47).PWR_adj = NoPwrSet
        RadioList(47).NFreqTable = 2
        RadioList(47).EepromBytes = 1024
        RadioList(47).Base = True
        RadioList(47).DTMF_Enc = True
        RadioList(47).TwoTone_Enc = True
        RadioList(47).TwoTone_Dec = True
        RadioList(47).CallBox = False
        RadioList(47).ScanChan = True
        RadioList(47).Zfixed = False
        RadioList(47).NRB_Series = False
        RadioList(47).R_Series = False
        RadioList(47).MURS = False
        RadioList(47).AutoOn = True

        RadioList(48).DefNamePref = "ALLARIA-447D-A-CANADA"
        RadioList(48).Name = "ALLARIA-447D-A-CANADA"
        RadioList(48).fwrev = 52.01
        RadioList(48).DropDownPos = 11
        RadioList(48).ID_Num = 48
        RadioList(48).RadioType = 52
        RadioList(48).ModelInfo = 197
        RadioList(48).Band = UHF_BAND
        RadioList(48).MaxChan = 10
        RadioList(48).ProcType = CY8C6
        RadioList(48).Compand = NoCompand
        RadioList(48).MemMapId = JBSPBSV3701
        RadioList(48).FamilyType = ALLARIA_PBS_52
        RadioList(48).PWR_adj = NoPwrSet
        RadioList(48).NFreqTable = 2
        RadioList(48).EepromBytes = 1024
        RadioList(48).Base = True
        RadioList(48).DTMF_Enc = True
        RadioList(48).TwoTone_Enc = True
        RadioList(48).TwoTone_Dec = True
        RadioList(48).CallBox = False
        RadioList(48).ScanChan = True
        RadioList(48).Zfixed = False
        RadioList(48).NRB_Series = False
        RadioList(48).R_Series = False
        RadioList(48).MURS = False
        RadioList(48).AutoOn = True

        ' UHF_BAND is 0, paired with NFreqTable 113. The UHF table has 114 elements, so indices 0
        ' to 112 are in range for this entry.
        RadioList(2).DefNamePref = "ALLARIA-447D"
        RadioList(2).Name = "ALLARIA-447D"
        RadioList(2).fwrev = 37.01
        RadioList(2).DropDownPos = 2
        RadioList(2).ID_Num = 2
        RadioList(2).RadioType = 37
        RadioList(2).ModelInfo = 5
        RadioList(2).Band = UHF_BAND
        RadioList(2).MaxChan = 10
        RadioList(2).ProcType = KL27
        RadioList(2).Compand = NoCompand
        RadioList(2).MemMapId = JBSPBSV3701
        RadioList(2).FamilyType = ALLARIA_PBS_37
        RadioList(2).PWR_adj = NoPwrSet
        RadioList(2).NFreqTable = 113
        RadioList(2).EepromBytes = 1024
        RadioList(2).Base = True
        RadioList(2).DTMF_Enc = True
        RadioList(2).TwoTone_Enc = True
        RadioList(2).TwoTone_Dec = True
        RadioList(2).CallBox = False
        RadioList(2).ScanChan = True
        RadioList(2).Zfixed = False
        RadioList(2).NRB_Series = False
        RadioList(2).R_Series = False
        RadioList(2).MURS = False
        RadioList(2).AutoOn = False

        ' Twin of slot 2 at position 2, chosen by the drop-down search over slot 2.
        RadioList(15).DefNamePref = "ALLARIA-447D"
        RadioList(15).Name = "ALLARIA-447D"
        RadioList(15).fwrev = 52.01
        RadioList(15).DropDownPos = 2
        RadioList(15).ID_Num = 15
        RadioList(15).RadioType = 52
        RadioList(15).ModelInfo = 5
        RadioList(15).Band = UHF_BAND
        RadioList(15).MaxChan = 10
        RadioList(15).ProcType = CY8C6
        RadioList(15).Compand = NoCompand
        RadioList(15).MemMapId = JBSPBSV3701
        RadioList(15).FamilyType = ALLARIA_PBS_52
        RadioList(15).PWR_adj = NoPwrSet
        RadioList(15).NFreqTable = 113
        RadioList(15).EepromBytes = 1024
        RadioList(15).Base = True
        RadioList(15).DTMF_Enc = True
        RadioList(15).TwoTone_Enc = True
        RadioList(15).TwoTone_Dec = True
        RadioList(15).CallBox = False
        RadioList(15).ScanChan = True
        RadioList(15).Zfixed = False
        RadioList(15).NRB_Series = False
        RadioList(15).R_Series = False
        RadioList(15).MURS = False
        RadioList(15).AutoOn = False

        ' Position 5, the last model line before the first separator.
        RadioList(5).DefNamePref = "ALLARIA-447D-A"
        RadioList(5).Name = "ALLARIA-447D-A"
        RadioList(5).fwrev = 37.01
        RadioList(5).DropDownPos = 5
        RadioList(5).ID_Num = 5
        RadioList(5).RadioType = 37
        RadioList(5).ModelInfo = 133
        RadioList(5).Band = UHF_BAND
        RadioList(5).MaxChan = 10
        RadioList(5).ProcType = KL27
        RadioList(5).Compand = NoCompand
        RadioList(5).MemMapId = JBSPBSV3701
        RadioList(5).FamilyType = ALLARIA_PBS_37
        RadioList(5).PWR_adj = NoPwrSet
        RadioList(5).NFreqTable = 113
        RadioList(5).EepromBytes = 1024
        RadioList(5).Base = True
        RadioList(5).DTMF_Enc = True
        RadioList(5).TwoTone_Enc = True
        RadioList(5).TwoTone_Dec = True
        RadioList(5).CallBox = False
        RadioList(5).ScanChan = True
        RadioList(5).Zfixed = False
        RadioList(5).NRB_Series = False
        RadioList(5).R_Series = False
        RadioList(5).MURS = False
        RadioList(5).AutoOn = True

        RadioList(26).DefNamePref = "ALLARIA-447D-A"
        RadioList(26).Name = "ALLARIA-447D-A"
        RadioList(26).fwrev = 52.01
        RadioList(26).DropDownPos = 5
        RadioList(26).ID_Num = 26
        RadioList(26).RadioType = 52
        RadioList(26).ModelInfo = 133
        RadioList(26).Band = UHF_BAND
        RadioList(26).MaxChan = 10
        RadioList(26).ProcType = CY8C6
        RadioList(26).Compand = NoCompand
        RadioList(26).MemMapId = JBSPBSV3701
        RadioList(26).FamilyType = ALLARIA_PBS_52
        RadioList(26).PWR_adj = NoPwrSet
        RadioList(26).NFreqTable = 113
        RadioList(26).EepromBytes = 1024
        RadioList(26).Base = True
        RadioList(26).DTMF_Enc = True
        RadioList(26).TwoTone_Enc = True
        RadioList(26).TwoTone_Dec = True
        RadioList(26).CallBox = False
        RadioList(26).ScanChan = True
        RadioList(26).Zfixed = False
        RadioList(26).NRB_Series = False
        RadioList(26).R_Series = False
        RadioList(26).MURS = False
        RadioList(26).AutoOn = True

        ' Position 8 with ModelInfo 69. Its twin is slot 30.
        RadioList(8).DefNamePref = "ALLARIA-447D-CANADA"
        RadioList(8).Name = "ALLARIA-447D-CANADA"
        RadioList(8).fwrev = 37.01
        RadioList(8).DropDownPos = 8
        RadioList(8).ID_Num = 8
        RadioList(8).RadioType = 37
        RadioList(8).ModelInfo = 69
        RadioList(8).Band = UHF_BAND
        RadioList(8).MaxChan = 10
        RadioList(8).ProcType = KL27
        RadioList(8).Compand = NoCompand
        RadioList(8).MemMapId = JBSPBSV3701
        RadioList(8).FamilyType = ALLARIA_PBS_37
        RadioList(8).PWR_adj = NoPwrSet
        RadioList(8).NFreqTable = 2
        RadioList(8).EepromBytes = 1024
        RadioList(8).Base = True
        RadioList(8).DTMF_Enc = True
        RadioList(8).TwoTone_Enc = True
        RadioList(8).TwoTone_Dec = True
        RadioList(8).CallBox = False
        RadioList(8).ScanChan = True
        RadioList(8).Zfixed = False
        RadioList(8).NRB_Series = False
        RadioList(8).R_Series = False
        RadioList(8).MURS = False
        RadioList(8).AutoOn = False

        RadioList(30).DefNamePref = "ALLARIA-447D-CANADA"
        RadioList(30).Name = "ALLARIA-447D-CANADA"
        RadioList(30).fwrev = 52.01
        RadioList(30).DropDownPos = 8
        RadioList(30).ID_Num = 30
        RadioList(30).RadioType = 52
        RadioList(30).ModelInfo = 69
        RadioList(30).Band = UHF_BAND
        RadioList(30).MaxChan = 10
        RadioList(30).ProcType = CY8C6
        RadioList(30).Compand = NoCompand
        RadioList(30).MemMapId = JBSPBSV3701
        RadioList(30).FamilyType = ALLARIA_PBS_52
        RadioList(30).PWR_adj = NoPwrSet
        RadioList(30).NFreqTable = 2
        RadioList(30).EepromBytes = 1024
        RadioList(30).Base = True
        RadioList(30).DTMF_Enc = True
        RadioList(30).TwoTone_Enc = True
        RadioList(30).TwoTone_Dec = True
        RadioList(30).CallBox = False
        RadioList(30).ScanChan = True
        RadioList(30).Zfixed = False
        RadioList(30).NRB_Series = False
        RadioList(30).R_Series = False
        RadioList(30).MURS = False
        RadioList(30).AutoOn = False

        ' fwrev is 37.06, not 37.01. For the drop-down this changes nothing, because its twin at
        ' slot 31 holds 52.06 and still wins.
        RadioList(9).DefNamePref = "ALLARIA-447D-CANADA-GMRS"
        RadioList(9).Name = "ALLARIA-447D-CANADA-GMRS"
        RadioList(9).fwrev = 37.06
        RadioList(9).DropDownPos = 9
        RadioList(9).ID_Num = 9
        RadioList(9).RadioType = 37
        RadioList(9).ModelInfo = 37
        RadioList(9).Band = UHF_BAND
        RadioList(9).MaxChan = 10
        RadioList(9).ProcType = KL27
        RadioList(9).Compand = NoCompand
        RadioList(9).MemMapId = JBSPBSV3701
        RadioList(9).FamilyType = ALLARIA_PBS_37
        RadioList(9).PWR_adj = NoPwrSet
        RadioList(9).NFreqTable = 15
        RadioList(9).EepromBytes = 1024
        RadioList(9).Base = True
        RadioList(9).DTMF_Enc = True
        RadioList(9).TwoTone_Enc = True
        RadioList(9).TwoTone_Dec = True
        RadioList(9).CallBox = False
        RadioList(9).ScanChan = True
        RadioList(9).Zfixed = False
        RadioList(9).NRB_Series = False
        RadioList(9).R_Series = False
        RadioList(9).MURS = False
        RadioList(9).AutoOn = False

        ' A radio reporting RadioType 52 and ModelInfo 37 resolves to this slot.
        ' SearchBy_Radio_Info never looks at FamilyType or ProcType, so the values below do not
        ' affect the match.
        RadioList(31).DefNamePref = "ALLARIA-447D-CANADA-GMRS"
        RadioList(31).Name = "ALLARIA-447D-CANADA-GMRS"
        RadioList(31).fwrev = 52.06
        RadioList(31).DropDownPos = 9
        RadioList(31).ID_Num = 31
        RadioList(31).RadioType = 52
        RadioList(31).ModelInfo = 37
        RadioList(31).Band = UHF_BAND
        RadioList(31).MaxChan = 10
        RadioList(31).ProcType = KL27 'Down Grade from ProcType 6 for Temporary Production Requirement
        RadioList(31).Compand = NoCompand
        RadioList(31).MemMapId = JBSPBSV3701
        RadioList(31).FamilyType = ALLARIA_PBS_37 'Down Grade from FamilyType 52 for Temporary Production Requirement
        RadioList(31).PWR_adj = NoPwrSet
        RadioList(31).NFreqTable = 15
        RadioList(31).EepromBytes = 1024
        RadioList(31).Base = True
        RadioList(31).DTMF_Enc = True
        RadioList(31).TwoTone_Enc = True
        RadioList(31).TwoTone_Dec = True
        RadioList(31).CallBox = False
        RadioList(31).ScanChan = True
        RadioList(31).Zfixed = False
        RadioList(31).NRB_Series = False
        RadioList(31).R_Series = False
        RadioList(31).MURS = False
        RadioList(31).AutoOn = False

        ' Slot 10 serves position 12. The drop-down search returns slot 32 for that position,
        ' since 52.06 is greater than 37.06.
        RadioList(10).DefNamePref = "ALLARIA-447D-A-CANADA-GMRS"
        RadioList(10).Name = "ALLARIA-447D-A-CANADA-GMRS"
        RadioList(10).fwrev = 37.06
        RadioList(10).DropDownPos = 12
        RadioList(10).ID_Num = 10
        RadioList(10).RadioType = 37
        RadioList(10).ModelInfo = 165
        RadioList(10).Band = UHF_BAND
        RadioList(10).MaxChan = 10
        RadioList(10).ProcType = KL27
        RadioList(10).Compand = NoCompand
        RadioList(10).MemMapId = JBSPBSV3701
        RadioList(10).FamilyType = ALLARIA_PBS_37
        RadioList(10).PWR_adj = NoPwrSet
        RadioList(10).NFreqTable = 15
        RadioList(10).EepromBytes = 1024
        RadioList(10).Base = True
        RadioList(10).DTMF_Enc = True
        RadioList(10).TwoTone_Enc = True
        RadioList(10).TwoTone_Dec = True
        RadioList(10).CallBox = False
        RadioList(10).ScanChan = True
        RadioList(10).Zfixed = False
        RadioList(10).NRB_Series = False
        RadioList(10).R_Series = False
        RadioList(10).MURS = False
        RadioList(10).AutoOn = True

        ' Reached from position 12 and from RadioType 52 with ModelInfo 165. Like slot 31, it
        ' keeps FamilyType 37 and ProcType 5 despite RadioType 52.
        RadioList(32).DefNamePref = "ALLARIA-447D-A-CANADA-GMRS"
        RadioList(32).Name = "ALLARIA-447D-A-CANADA-GMRS"
        RadioList(32).fwrev = 52.06
        RadioList(32).DropDownPos = 12
        RadioList(32).ID_Num = 32
        RadioList(32).RadioType = 52
        RadioList(32).ModelInfo = 165
        RadioList(32).Band = UHF_BAND
        RadioList(32).MaxChan = 10
        RadioList(32).ProcType = KL27 'Down Grade from ProcType 6 for Temporary Production Requirement
        RadioList(32).Compand = NoCompand
        RadioList(32).MemMapId = JBSPBSV3701
        RadioList(32).FamilyType = ALLARIA_PBS_37
        RadioList(32).PWR_adj = NoPwrSet
        RadioList(32).NFreqTable = 15
        RadioList(32).EepromBytes = 1024
        RadioList(32).Base = True
        RadioList(32).DTMF_Enc = True
        RadioList(32).TwoTone_Enc = True
        RadioList(32).TwoTone_Dec = True
        RadioList(32).CallBox = False
        RadioList(32).ScanChan = True
        RadioList(32).Zfixed = False
        RadioList(32).NRB_Series = False
        RadioList(32).R_Series = False
        RadioList(32).MURS = False
        RadioList(32).AutoOn = True

        ' ModelInfo 0 is a real value here. Only RadioType 37 or 52 separates this entry from the
        ' unfilled slot 52, where every field is still 0.
        RadioList(12).DefNamePref = "PBS-147D"
        RadioList(12).Name = "PBS-147D"
        RadioList(12).fwrev = 37.01
        RadioList(12).DropDownPos = 14
        RadioList(12).ID_Num = 12
        RadioList(12).RadioType = 37
        RadioList(12).ModelInfo = 0
        RadioList(12).Band = VHF_BAND
        RadioList(12).MaxChan = 10
        RadioList(12).ProcType = KL27
        RadioList(12).Compand = NoCompand
        RadioList(12).MemMapId = JBSPBSV3701
        RadioList(12).FamilyType = ALLARIA_PBS_37
        RadioList(12).PWR_adj = NoPwrSet
        RadioList(12).NFreqTable = 29
        RadioList(12).EepromBytes = 1024
        RadioList(12).Base = True
        RadioList(12).DTMF_Enc = True
        RadioList(12).TwoTone_Enc = True
        RadioList(12).TwoTone_Dec = True
        RadioList(12).CallBox = False
        RadioList(12).ScanChan = True
        RadioList(12).Zfixed = False
        RadioList(12).NRB_Series = False
        RadioList(12).R_Series = False
        RadioList(12).MURS = False
        RadioList(12).AutoOn = False

        ' Twin of slot 12. A radio reporting RadioType 52 with ModelInfo 0 matches only this slot.
        RadioList(33).DefNamePref = "PBS-147D"
        RadioList(33).Name = "PBS-147D"
        RadioList(33).fwrev = 52.01
        RadioList(33).DropDownPos = 14
        RadioList(33).ID_Num = 33
        RadioList(33).RadioType = 52
        RadioList(33).ModelInfo = 0
        RadioList(33).Band = VHF_BAND
        RadioList(33).MaxChan = 10
        RadioList(33).ProcType = CY8C6
        RadioList(33).Compand = NoCompand
        RadioList(33).MemMapId = JBSPBSV3701
        RadioList(33).FamilyType = ALLARIA_PBS_52
        RadioList(33).PWR_adj = NoPwrSet
        RadioList(33).NFreqTable = 29
        RadioList(33).EepromBytes = 1024
        RadioList(33).Base = True
        RadioList(33).DTMF_Enc = True
        RadioList(33).TwoTone_Enc = True
        RadioList(33).TwoTone_Dec = True
        RadioList(33).CallBox = False
        RadioList(33).ScanChan = True
        RadioList(33).Zfixed = False
        RadioList(33).NRB_Series = False
        RadioList(33).R_Series = False
        RadioList(33).MURS = False
        RadioList(33).AutoOn = False

        ' Position 15 with MURS and NFreqTable 7, the same flag pattern as the other MURS entries.
        RadioList(13).DefNamePref = "PBS-147M"
        RadioList(13).Name = "PBS-147M"
        RadioList(13).fwrev = 37.01
        RadioList(13).DropDownPos = 15
        RadioList(13).ID_Num = 13
        RadioList(13).RadioType = 37
        RadioList(13).ModelInfo = 16
        RadioList(13).Band = VHF_BAND
        RadioList(13).MaxChan = 10
        RadioList(13).ProcType = KL27
        RadioList(13).Compand = NoCompand
        RadioList(13).MemMapId = JBSPBSV3701
        RadioList(13).FamilyType = ALLARIA_PBS_37
        RadioList(13).PWR_adj = NoPwrSet
        RadioList(13).NFreqTable = 7
        RadioList(13).EepromBytes = 1024
        RadioList(13).Base = True
        RadioList(13).DTMF_Enc = True
        RadioList(13).TwoTone_Enc = True
        RadioList(13).TwoTone_Dec = True
        RadioList(13).CallBox = False
        RadioList(13).ScanChan = True
        RadioList(13).Zfixed = False
        RadioList(13).NRB_Series = False
        RadioList(13).R_Series = False
        RadioList(13).MURS = True
        RadioList(13).AutoOn = False

        RadioList(34).DefNamePref = "PBS-147M"
        RadioList(34).Name = "PBS-147M"
        RadioList(34).fwrev = 52.01
        RadioList(34).DropDownPos = 15
        RadioList(34).ID_Num = 34
        RadioList(34).RadioType = 52
        RadioList(34).ModelInfo = 16
        RadioList(34).Band = VHF_BAND
        RadioList(34).MaxChan = 10
        RadioList(34).ProcType = CY8C6
        RadioList(34).Compand = NoCompand
        RadioList(34).MemMapId = JBSPBSV3701
        RadioList(34).FamilyType = ALLARIA_PBS_52
        RadioList(34).PWR_adj = NoPwrSet
        RadioList(34).NFreqTable = 7
        RadioList(34).EepromBytes = 1024
        RadioList(34).Base = True
        RadioList(34).DTMF_Enc = True
        RadioList(34).TwoTone_Enc = True
        RadioList(34).TwoTone_Dec = True
        RadioList(34).CallBox = False
        RadioList(34).ScanChan = True
        RadioList(34).Zfixed = False
        RadioList(34).NRB_Series = False
        RadioList(34).R_Series = False
        RadioList(34).MURS = True
        RadioList(34).AutoOn = False

        ' Slot 16 serves position 18 and is written before slot 14, which serves position 16. Slot
        ' and position move independently.
        RadioList(16).DefNamePref = "PBS-147D-CANADA"
        RadioList(16).Name = "PBS-147D-CANADA"
        RadioList(16).fwrev = 37.01
        RadioList(16).DropDownPos = 18
        RadioList(16).ID_Num = 16
        RadioList(16).RadioType = 37
        RadioList(16).ModelInfo = 64
        RadioList(16).Band = VHF_BAND
        RadioList(16).MaxChan = 10
        RadioList(16).ProcType = KL27
        RadioList(16).Compand = NoCompand
        RadioList(16).MemMapId = JBSPBSV3701
        RadioList(16).FamilyType = ALLARIA_PBS_37
        RadioList(16).PWR_adj = NoPwrSet
        RadioList(16).NFreqTable = 2
        RadioList(16).EepromBytes = 1024
        RadioList(16).Base = True
        RadioList(16).DTMF_Enc = True
        RadioList(16).TwoTone_Enc = True
        RadioList(16).TwoTone_Dec = True
        RadioList(16).CallBox = False
        RadioList(16).ScanChan = True
        RadioList(16).Zfixed = False
        RadioList(16).NRB_Series = False
        RadioList(16).R_Series = False
        RadioList(16).MURS = False
        RadioList(16).AutoOn = False

        RadioList(36).DefNamePref = "PBS-147D-CANADA"
        RadioList(36).Name = "PBS-147D-CANADA"
        RadioList(36).fwrev = 52.01
        RadioList(36).DropDownPos = 18
        RadioList(36).ID_Num = 36
        RadioList(36).RadioType = 52
        RadioList(36).ModelInfo = 64
        RadioList(36).Band = VHF_BAND
        RadioList(36).MaxChan = 10
        RadioList(36).ProcType = CY8C6
        RadioList(36).Compand = NoCompand
        RadioList(36).MemMapId = JBSPBSV3701
        RadioList(36).FamilyType = ALLARIA_PBS_52
        RadioList(36).PWR_adj = NoPwrSet
        RadioList(36).NFreqTable = 2
        RadioList(36).EepromBytes = 1024
        RadioList(36).Base = True
        RadioList(36).DTMF_Enc = True
        RadioList(36).TwoTone_Enc = True
        RadioList(36).TwoTone_Dec = True
        RadioList(36).CallBox = False
        RadioList(36).ScanChan = True
        RadioList(36).Zfixed = False
        RadioList(36).NRB_Series = False
        RadioList(36).R_Series = False
        RadioList(36).MURS = False
        RadioList(36).AutoOn = False

        ' Position 16, UHF, NFreqTable 113. Its twin is slot 35.
        RadioList(14).DefNamePref = "PBS-447D"
        RadioList(14).Name = "PBS-447D"
        RadioList(14).fwrev = 37.01
        RadioList(14).DropDownPos = 16
        RadioList(14).ID_Num = 14
        RadioList(14).RadioType = 37
        RadioList(14).ModelInfo = 1
        RadioList(14).Band = UHF_BAND
        RadioList(14).MaxChan = 10
        RadioList(14).ProcType = KL27
        RadioList(14).Compand = NoCompand
        RadioList(14).MemMapId = JBSPBSV3701
        RadioList(14).FamilyType = ALLARIA_PBS_37
        RadioList(14).PWR_adj = NoPwrSet
        RadioList(14).NFreqTable = 113
        RadioList(14).EepromBytes = 1024
        RadioList(14).Base = True
        RadioList(14).DTMF_Enc = True
        RadioList(14).TwoTone_Enc = True
        RadioList(14).TwoTone_Dec = True
        RadioList(14).CallBox = False
        RadioList(14).ScanChan = True
        RadioList(14).Zfixed = False
        RadioList(14).NRB_Series = False
        RadioList(14).R_Series = False
        RadioList(14).MURS = False
        RadioList(14).AutoOn = False

        RadioList(35).DefNamePref = "PBS-447D"
        RadioList(35).Name = "PBS-447D"
        RadioList(35).fwrev = 52.01
        RadioList(35).DropDownPos = 16
        RadioList(35).ID_Num = 35
        RadioList(35).RadioType = 52
        RadioList(35).ModelInfo = 1
        RadioList(35).Band = UHF_BAND
        RadioList(35).MaxChan = 10
        RadioList(35).ProcType = CY8C6
        RadioList(35).Compand = NoCompand
        RadioList(35).MemMapId = JBSPBSV3701
        RadioList(35).FamilyType = ALLARIA_PBS_52
        RadioList(35).PWR_adj = NoPwrSet
        RadioList(35).NFreqTable = 113
        RadioList(35).EepromBytes = 1024
        RadioList(35).Base = True
        RadioList(35).DTMF_Enc = True
        RadioList(35).TwoTone_Enc = True
        RadioList(35).TwoTone_Dec = True
        RadioList(35).CallBox = False
        RadioList(35).ScanChan = True
        RadioList(35).Zfixed = False
        RadioList(35).NRB_Series = False
        RadioList(35).R_Series = False
        RadioList(35).MURS = False
        RadioList(35).AutoOn = False

        ' Position 19 with ModelInfo 65, one above slot 16's 64.
        RadioList(17).DefNamePref = "PBS-447D-CANADA"
        RadioList(17).Name = "PBS-447D-CANADA"
        RadioList(17).fwrev = 37.01
        RadioList(17).DropDownPos = 19
        RadioList(17).ID_Num = 17
        RadioList(17).RadioType = 37
        RadioList(17).ModelInfo = 65
        RadioList(17).Band = UHF_BAND
        RadioList(17).MaxChan = 10
        RadioList(17).ProcType = KL27
        RadioList(17).Compand = NoCompand
        RadioList(17).MemMapId = JBSPBSV3701
        RadioList(17).FamilyType = ALLARIA_PBS_37
        RadioList(17).PWR_adj = NoPwrSet
        RadioList(17).NFreqTable = 2
        RadioList(17).EepromBytes = 1024
        RadioList(17).Base = True
        RadioList(17).DTMF_Enc = True
        RadioList(17).TwoTone_Enc = True
        RadioList(17).TwoTone_Dec = True
        RadioList(17).CallBox = False
        RadioList(17).ScanChan = True
        RadioList(17).Zfixed = False
        RadioList(17).NRB_Series = False
        RadioList(17).R_Series = False
        RadioList(17).MURS = False
        RadioList(17).AutoOn = False

        RadioList(37).DefNamePref = "PBS-447D-CANADA"
        RadioList(37).Name = "PBS-447D-CANADA"
        RadioList(37).fwrev = 52.01
        RadioList(37).DropDownPos = 19
        RadioList(37).ID_Num = 37
        RadioList(37).RadioType = 52
        RadioList(37).ModelInfo = 65
        RadioList(37).Band = UHF_BAND
        RadioList(37).MaxChan = 10
        RadioList(37).ProcType = CY8C6
        RadioList(37).Compand = NoCompand
        RadioList(37).MemMapId = JBSPBSV3701
        RadioList(37).FamilyType = ALLARIA_PBS_52
        RadioList(37).PWR_adj = NoPwrSet
        RadioList(37).NFreqTable = 2
        RadioList(37).EepromBytes = 1024
        RadioList(37).Base = True
        RadioList(37).DTMF_Enc = True
        RadioList(37).TwoTone_Enc = True
        RadioList(37).TwoTone_Dec = True
        RadioList(37).CallBox = False
        RadioList(37).ScanChan = True
        RadioList(37).Zfixed = False
        RadioList(37).NRB_Series = False
        RadioList(37).R_Series = False
        RadioList(37).MURS = False
        RadioList(37).AutoOn = False

        ' Slot 49 serves position 20. Its fwrev is 37.01, unlike the other model at a UHF Canada
        ' GMRS position, whose entries carry 37.06 and 52.06.
        RadioList(49).DefNamePref = "PBS-447D-CANADA-GMRS"
        RadioList(49).Name = "PBS-447D-CANADA-GMRS"
        RadioList(49).fwrev = 37.01
        RadioList(49).DropDownPos = 20
        RadioList(49).ID_Num = 49
        RadioList(49).RadioType = 37
        RadioList(49).ModelInfo = 33
        RadioList(49).Band = UHF_BAND
        RadioList(49).MaxChan = 10
        RadioList(49).ProcType = KL27
        RadioList(49).Compand = NoCompand
        RadioList(49).MemMapId = JBSPBSV3701
        RadioList(49).FamilyType = ALLARIA_PBS_37
        RadioList(49).PWR_adj = NoPwrSet
        RadioList(49).NFreqTable = 2
        RadioList(49).EepromBytes = 1024
        RadioList(49).Base = True
        RadioList(49).DTMF_Enc = True
        RadioList(49).TwoTone_Enc = True
        RadioList(49).TwoTone_Dec = True
        RadioList(49).CallBox = False
        RadioList(49).ScanChan = True
        RadioList(49).Zfixed = False
        RadioList(49).NRB_Series = False
        RadioList(49).R_Series = False
        RadioList(49).MURS = False
        RadioList(49).AutoOn = False

        ' Twin of slot 49. The drop-down search returns this slot for position 20.
        RadioList(50).DefNamePref = "PBS-447D-CANADA-GMRS"
        RadioList(50).Name = "PBS-447D-CANADA-GMRS"
        RadioList(50).fwrev = 52.01
        RadioList(50).DropDownPos = 20
        RadioList(50).ID_Num = 50
        RadioList(50).RadioType = 52
        RadioList(50).ModelInfo = 33
        RadioList(50).Band = UHF_BAND
        RadioList(50).MaxChan = 10
        RadioList(50).ProcType = CY8C6
        RadioList(50).Compand = NoCompand
        RadioList(50).MemMapId = JBSPBSV3701
        RadioList(50).FamilyType = ALLARIA_PBS_52
        RadioList(50).PWR_adj = NoPwrSet
        RadioList(50).NFreqTable = 2
        RadioList(50).EepromBytes = 1024
        RadioList(50).Base = True
        RadioList(50).DTMF_Enc = True
        RadioList(50).TwoTone_Enc = True
        RadioList(50).TwoTone_Dec = True
        RadioList(50).CallBox = False
        RadioList(50).ScanChan = True
        RadioList(50).Zfixed = False
        RadioList(50).NRB_Series = False
        RadioList(50).R_Series = False
        RadioList(50).MURS = False
        RadioList(50).AutoOn = False

        ' The first of the six entries with NRB_Series set. This entry and the other five are the
        ' only ones with NetworkReady assigned.
        RadioList(19).DefNamePref = "NRB-147D"
        RadioList(19).Name = "NRB-147D"
        RadioList(19).fwrev = 37.01
        RadioList(19).DropDownPos = 22
        RadioList(19).ID_Num = 19
        RadioList(19).RadioType = 37
        RadioList(19).ModelInfo = 8
        RadioList(19).Band = VHF_BAND
        RadioList(19).MaxChan = 10
        RadioList(19).ProcType = KL27
        RadioList(19).Compand = NoCompand
        RadioList(19).MemMapId = JBSPBSV3701
        RadioList(19).FamilyType = ALLARIA_PBS_37
        RadioList(19).PWR_adj = NoPwrSet
        RadioList(19).NFreqTable = 29
        RadioList(19).EepromBytes = 1024
        RadioList(19).Base = True
        RadioList(19).DTMF_Enc = True
        RadioList(19).TwoTone_Enc = True
        RadioList(19).TwoTone_Dec = True
        RadioList(19).CallBox = False
        RadioList(19).ScanChan = True
        ' True here and on the other five NRB_Series entries, and False on every other entry.
        RadioList(19).Zfixed = True
        ' NetworkReady is set only on the NRB entries; every other entry relies on the default
        ' False. SelCall_Enc, ListenInEnab, NChanfixed, Messages, SevenSerEn and WidebandEn are
        ' never set, so they are False in every entry. LoadRadioList never resets the array, so a
        ' second run leaves unassigned fields as they were.
        RadioList(19).NetworkReady = True
        RadioList(19).NRB_Series = True
        RadioList(19).R_Series = False
        RadioList(19).MURS = False
        ' AutoOn is True on every NRB_Series entry.
        RadioList(19).AutoOn = True

        RadioList(38).DefNamePref = "NRB-147D"
        RadioList(38).Name = "NRB-147D"
        RadioList(38).fwrev = 52.01
        RadioList(38).DropDownPos = 22
        RadioList(38).ID_Num = 38
        RadioList(38).RadioType = 52
        RadioList(38).ModelInfo = 8
        RadioList(38).Band = VHF_BAND
        RadioList(38).MaxChan = 10
        RadioList(38).ProcType = CY8C6
        RadioList(38).Compand = NoCompand
        RadioList(38).MemMapId = JBSPBSV3701
        RadioList(38).FamilyType = ALLARIA_PBS_52
        RadioList(38).PWR_adj = NoPwrSet
        RadioList(38).NFreqTable = 29
        RadioList(38).EepromBytes = 1024
        RadioList(38).Base = True
        RadioList(38).DTMF_Enc = True
        RadioList(38).TwoTone_Enc = True
        RadioList(38).TwoTone_Dec = True
        RadioList(38).CallBox = False
        RadioList(38).ScanChan = True
        RadioList(38).Zfixed = True
        RadioList(38).NetworkReady = True
        RadioList(38).NRB_Series = True
        RadioList(38).R_Series = False
        RadioList(38).MURS = False
        RadioList(38).AutoOn = True

        RadioList(20).DefNamePref = "NRB-147M"
        RadioList(20).Name = "NRB-147M"
        RadioList(20).fwrev = 37.01
        RadioList(20).DropDownPos = 23
        RadioList(20).ID_Num = 20
        RadioList(20).RadioType = 37
        RadioList(20).ModelInfo = 24
        RadioList(20).Band = VHF_BAND
        RadioList(20).MaxChan = 10
        RadioList(20).ProcType = KL27
        RadioList(20).Compand = NoCompand
        RadioList(20).MemMapId = JBSPBSV3701
        RadioList(20).FamilyType = ALLARIA_PBS_37
        RadioList(20).PWR_adj = NoPwrSet
        RadioList(20).NFreqTable = 7
        RadioList(20).EepromBytes = 1024
        RadioList(20).Base = True
        RadioList(20).DTMF_Enc = True
        RadioList(20).TwoTone_Enc = True
        RadioList(20).TwoTone_Dec = True
        RadioList(20).CallBox = False
        RadioList(20).ScanChan = True
        RadioList(20).Zfixed = True
        RadioList(20).NetworkReady = True
        RadioList(20).NRB_Series = True
        RadioList(20).R_Series = False
        RadioList(20).MURS = True
        RadioList(20).AutoOn = True

        RadioList(39).DefNamePref = "NRB-147M"
        RadioList(39).Name = "NRB-147M"
        RadioList(39).fwrev = 52.01
        RadioList(39).DropDownPos = 23
        RadioList(39).ID_Num = 39
        RadioList(39).RadioType = 52
        RadioList(39).ModelInfo = 24
        RadioList(39).Band = VHF_BAND
        RadioList(39).MaxChan = 10
        RadioList(39).ProcType = CY8C6
        RadioList(39).Compand = NoCompand
        RadioList(39).MemMapId = JBSPBSV3701
        RadioList(39).FamilyType = ALLARIA_PBS_52
        RadioList(39).PWR_adj = NoPwrSet
        RadioList(39).NFreqTable = 7
        RadioList(39).EepromBytes = 1024
        RadioList(39).Base = True
        RadioList(39).DTMF_Enc = True
        RadioList(39).TwoTone_Enc = True
        RadioList(39).TwoTone_Dec = True
        RadioList(39).CallBox = False
        RadioList(39).ScanChan = True
        RadioList(39).Zfixed = True
        RadioList(39).NetworkReady = True
        RadioList(39).NRB_Series = True
        RadioList(39).R_Series = False
        RadioList(39).MURS = True
        RadioList(39).AutoOn = True

        RadioList(21).DefNamePref = "NRB-447D"
        RadioList(21).Name = "NRB-447D"
        RadioList(21).fwrev = 37.01
        RadioList(21).DropDownPos = 24
        RadioList(21).ID_Num = 21
        RadioList(21).RadioType = 37
        RadioList(21).ModelInfo = 9
        RadioList(21).Band = UHF_BAND
        RadioList(21).MaxChan = 10
        RadioList(21).ProcType = KL27
        RadioList(21).Compand = NoCompand
        RadioList(21).MemMapId = JBSPBSV3701
        RadioList(21).FamilyType = ALLARIA_PBS_37
        RadioList(21).PWR_adj = NoPwrSet
        RadioList(21).NFreqTable = 113
        RadioList(21).EepromBytes = 1024
        RadioList(21).Base = True
        RadioList(21).DTMF_Enc = True
        RadioList(21).TwoTone_Enc = True
        RadioList(21).TwoTone_Dec = True
        RadioList(21).CallBox = False
        RadioList(21).ScanChan = True
        RadioList(21).Zfixed = True
        RadioList(21).NetworkReady = True
        RadioList(21).NRB_Series = True
        RadioList(21).R_Series = False
        RadioList(21).MURS = False
        RadioList(21).AutoOn = True

        RadioList(40).DefNamePref = "NRB-447D"
        RadioList(40).Name = "NRB-447D"
        RadioList(40).fwrev = 52.01
        RadioList(40).DropDownPos = 24
        RadioList(40).ID_Num = 40
        RadioList(40).RadioType = 52
        RadioList(40).ModelInfo = 9
        RadioList(40).Band = UHF_BAND
        RadioList(40).MaxChan = 10
        RadioList(40).ProcType = CY8C6
        RadioList(40).Compand = NoCompand
        RadioList(40).MemMapId = JBSPBSV3701
        RadioList(40).FamilyType = ALLARIA_PBS_52
        RadioList(40).PWR_adj = NoPwrSet
        RadioList(40).NFreqTable = 113
        RadioList(40).EepromBytes = 1024
        RadioList(40).Base = True
        RadioList(40).DTMF_Enc = True
        RadioList(40).TwoTone_Enc = True
        RadioList(40).TwoTone_Dec = True
        RadioList(40).CallBox = False
        RadioList(40).ScanChan = True
        RadioList(40).Zfixed = True
        RadioList(40).NetworkReady = True
        RadioList(40).NRB_Series = True
        RadioList(40).R_Series = False
        RadioList(40).MURS = False
        RadioList(40).AutoOn = True

        ' fwrev is 37.04 here. Its twin at slot 41 holds 52.01, which is still greater, so the
        ' drop-down search returns slot 41 for position 26.
        RadioList(23).DefNamePref = "R-147"
        RadioList(23).Name = "R-147"
        RadioList(23).fwrev = 37.04
        RadioList(23).DropDownPos = 26
        RadioList(23).ID_Num = 23
        RadioList(23).RadioType = 37
        RadioList(23).ModelInfo = 2
        RadioList(23).Band = VHF_BAND
        RadioList(23).MaxChan = 10
        RadioList(23).ProcType = KL27
        RadioList(23).Compand = NoCompand
        RadioList(23).MemMapId = JBSPBSV3701
        RadioList(23).FamilyType = ALLARIA_PBS_37
        RadioList(23).PWR_adj = NoPwrSet
        RadioList(23).NFreqTable = 29
        RadioList(23).EepromBytes = 1024
        RadioList(23).Base = True
        RadioList(23).DTMF_Enc = True
        ' False on every R_Series entry, together with TwoTone_Dec and ScanChan below.
        RadioList(23).TwoTone_Enc = False
        RadioList(23).TwoTone_Dec = False
        RadioList(23).CallBox = False
        ' ScanChan is False here, as on every R_Series entry.
        RadioList(23).ScanChan = False
        RadioList(23).Zfixed = False
        RadioList(23).NRB_Series = False
        RadioList(23).R_Series = True
        RadioList(23).MURS = False
        RadioList(23).AutoOn = False

        RadioList(41).DefNamePref = "R-147"
        RadioList(41).Name = "R-147"
        RadioList(41).fwrev = 52.01
        RadioList(41).DropDownPos = 26
        RadioList(41).ID_Num = 41
        RadioList(41).RadioType = 52
        RadioList(41).ModelInfo = 2
        RadioList(41).Band = VHF_BAND
        RadioList(41).MaxChan = 10
        RadioList(41).ProcType = CY8C6
        RadioList(41).Compand = NoCompand
        RadioList(41).MemMapId = JBSPBSV3701
        RadioList(41).FamilyType = ALLARIA_PBS_52
        RadioList(41).PWR_adj = NoPwrSet
        RadioList(41).NFreqTable = 29
        RadioList(41).EepromBytes = 1024
        RadioList(41).Base = True
        RadioList(41).DTMF_Enc = True
        RadioList(41).TwoTone_Enc = False
        RadioList(41).TwoTone_Dec = False
        RadioList(41).CallBox = False
        RadioList(41).ScanChan = False
        RadioList(41).Zfixed = False
        RadioList(41).NRB_Series = False
        RadioList(41).R_Series = True
        RadioList(41).MURS = False
        RadioList(41).AutoOn = False

        RadioList(24).DefNamePref = "R-147M"
        RadioList(24).Name = "R-147M"
        RadioList(24).fwrev = 37.04
        RadioList(24).DropDownPos = 27
        RadioList(24).ID_Num = 24
        RadioList(24).RadioType = 37
        RadioList(24).ModelInfo = 18
        RadioList(24).Band = VHF_BAND
        RadioList(24).MaxChan = 10
        RadioList(24).ProcType = KL27
        RadioList(24).Compand = NoCompand
        RadioList(24).MemMapId = JBSPBSV3701
        RadioList(24).FamilyType = ALLARIA_PBS_37
        RadioList(24).PWR_adj = NoPwrSet
        RadioList(24).NFreqTable = 7
        RadioList(24).EepromBytes = 1024
        RadioList(24).Base = True
        RadioList(24).DTMF_Enc = True
        RadioList(24).TwoTone_Enc = False
        RadioList(24).TwoTone_Dec = False
        RadioList(24).CallBox = False
        RadioList(24).ScanChan = False
        RadioList(24).Zfixed = False
        RadioList(24).NRB_Series = False
        RadioList(24).R_Series = True
        RadioList(24).MURS = True
        RadioList(24).AutoOn = False

        RadioList(42).DefNamePref = "R-147M"
        RadioList(42).Name = "R-147M"
        RadioList(42).fwrev = 52.01
        RadioList(42).DropDownPos = 27
        RadioList(42).ID_Num = 42
        RadioList(42).RadioType = 52
        RadioList(42).ModelInfo = 18
        RadioList(42).Band = VHF_BAND
        RadioList(42).MaxChan = 10
        RadioList(42).ProcType = KL27
        RadioList(42).Compand = NoCompand
        RadioList(42).MemMapId = JBSPBSV3701
        RadioList(42).FamilyType = ALLARIA_PBS_52
        RadioList(42).PWR_adj = NoPwrSet
        RadioList(42).NFreqTable = 7
        RadioList(42).EepromBytes = 1024
        RadioList(42).Base = True
        RadioList(42).DTMF_Enc = True
        RadioList(42).TwoTone_Enc = False
        RadioList(42).TwoTone_Dec = False
        RadioList(42).CallBox = False
        RadioList(42).ScanChan = False
        RadioList(42).Zfixed = False
        RadioList(42).NRB_Series = False
        RadioList(42).R_Series = True
        RadioList(42).MURS = True
        RadioList(42).AutoOn = False

        ' A radio reporting RadioType 37 and ModelInfo 66 resolves to this slot. Its ProcType of 6
        ' plays no part in that match.
        RadioList(27).DefNamePref = "R-147-CANADA"
        RadioList(27).Name = "R-147-CANADA"
        RadioList(27).fwrev = 37.04
        RadioList(27).DropDownPos = 30
        RadioList(27).ID_Num = 27
        RadioList(27).RadioType = 37
        RadioList(27).ModelInfo = 66
        RadioList(27).Band = VHF_BAND
        RadioList(27).MaxChan = 10
        RadioList(27).ProcType = CY8C6
        RadioList(27).Compand = NoCompand
        RadioList(27).MemMapId = JBSPBSV3701
        RadioList(27).FamilyType = ALLARIA_PBS_37
        RadioList(27).PWR_adj = NoPwrSet
        RadioList(27).NFreqTable = 2
        RadioList(27).EepromBytes = 1024
        RadioList(27).Base = True
        RadioList(27).DTMF_Enc = True
        RadioList(27).TwoTone_Enc = False
        RadioList(27).TwoTone_Dec = False
        RadioList(27).CallBox = False
        RadioList(27).ScanChan = False
        RadioList(27).Zfixed = False
        RadioList(27).NRB_Series = False
        RadioList(27).R_Series = True
        RadioList(27).MURS = False
        RadioList(27).AutoOn = False

        RadioList(44).DefNamePref = "R-147-CANADA"
        RadioList(44).Name = "R-147-CANADA"
        RadioList(44).fwrev = 52.01
        RadioList(44).DropDownPos = 30
        RadioList(44).ID_Num = 44
        RadioList(44).RadioType = 52
        RadioList(44).ModelInfo = 66
        RadioList(44).Band = VHF_BAND
        RadioList(44).MaxChan = 10
        RadioList(44).ProcType = CY8C6
        RadioList(44).Compand = NoCompand
        RadioList(44).MemMapId = JBSPBSV3701
        RadioList(44).FamilyType = ALLARIA_PBS_52
        RadioList(44).PWR_adj = NoPwrSet
        RadioList(44).NFreqTable = 2
        RadioList(44).EepromBytes = 1024
        RadioList(44).Base = True
        RadioList(44).DTMF_Enc = True
        RadioList(44).TwoTone_Enc = False
        RadioList(44).TwoTone_Dec = False
        RadioList(44).CallBox = False
        RadioList(44).ScanChan = False
        RadioList(44).Zfixed = False
        RadioList(44).NRB_Series = False
        RadioList(44).R_Series = True
        RadioList(44).MURS = False
        RadioList(44).AutoOn = False

        ' Position 28 with ModelInfo 3. Its twin is slot 43.
        RadioList(25).DefNamePref = "R-447"
        RadioList(25).Name = "R-447"
        RadioList(25).fwrev = 37.04
        RadioList(25).DropDownPos = 28
        RadioList(25).ID_Num = 25
        RadioList(25).RadioType = 37
        RadioList(25).ModelInfo = 3
        RadioList(25).Band = UHF_BAND
        RadioList(25).MaxChan = 10
        RadioList(25).ProcType = KL27
        RadioList(25).Compand = NoCompand
        RadioList(25).MemMapId = JBSPBSV3701
        RadioList(25).FamilyType = ALLARIA_PBS_37
        RadioList(25).PWR_adj = NoPwrSet
        RadioList(25).NFreqTable = 113
        RadioList(25).EepromBytes = 1024
        RadioList(25).Base = True
        RadioList(25).DTMF_Enc = True
        RadioList(25).TwoTone_Enc = False
        RadioList(25).TwoTone_Dec = False
        RadioList(25).CallBox = False
        RadioList(25).ScanChan = False
        RadioList(25).Zfixed = False
        RadioList(25).NRB_Series = False
        RadioList(25).R_Series = True
        RadioList(25).MURS = False
        RadioList(25).AutoOn = False

        RadioList(43).DefNamePref = "R-447"
        RadioList(43).Name = "R-447"
        RadioList(43).fwrev = 52.01
        RadioList(43).DropDownPos = 28
        RadioList(43).ID_Num = 43
        RadioList(43).RadioType = 52
        RadioList(43).ModelInfo = 3
        RadioList(43).Band = UHF_BAND
        RadioList(43).MaxChan = 10
        RadioList(43).ProcType = CY8C6
        RadioList(43).Compand = NoCompand
        RadioList(43).MemMapId = JBSPBSV3701
        RadioList(43).FamilyType = ALLARIA_PBS_52
        RadioList(43).PWR_adj = NoPwrSet
        RadioList(43).NFreqTable = 113
        RadioList(43).EepromBytes = 1024
        RadioList(43).Base = True
        RadioList(43).DTMF_Enc = True
        RadioList(43).TwoTone_Enc = False
        RadioList(43).TwoTone_Dec = False
        RadioList(43).CallBox = False
        RadioList(43).ScanChan = False
        RadioList(43).Zfixed = False
        RadioList(43).NRB_Series = False
        RadioList(43).R_Series = True
        RadioList(43).MURS = False
        RadioList(43).AutoOn = False

        RadioList(28).DefNamePref = "R-447-CANADA"
        RadioList(28).Name = "R-447-CANADA"
        RadioList(28).fwrev = 37.04
        RadioList(28).DropDownPos = 31
        RadioList(28).ID_Num = 28
        RadioList(28).RadioType = 37
        RadioList(28).ModelInfo = 67
        RadioList(28).Band = UHF_BAND
        RadioList(28).MaxChan = 10
        RadioList(28).ProcType = KL27
        RadioList(28).Compand = NoCompand
        RadioList(28).MemMapId = JBSPBSV3701
        RadioList(28).FamilyType = ALLARIA_PBS_37
        RadioList(28).PWR_adj = NoPwrSet
        RadioList(28).NFreqTable = 2
        RadioList(28).EepromBytes = 1024
        RadioList(28).Base = True
        RadioList(28).DTMF_Enc = True
        RadioList(28).TwoTone_Enc = False
        RadioList(28).TwoTone_Dec = False
        RadioList(28).CallBox = False
        RadioList(28).ScanChan = False
        RadioList(28).Zfixed = False
        RadioList(28).NRB_Series = False
        RadioList(28).R_Series = True
        RadioList(28).MURS = False
        RadioList(28).AutoOn = False

        ' Slot 51, the highest filled slot. With RadioListSize 52, one slot above it stays at
        ' default values.
        RadioList(51).DefNamePref = "R-447-CANADA"
        RadioList(51).Name = "R-447-CANADA"
        RadioList(51).fwrev = 52.01
        RadioList(51).DropDownPos = 31
        RadioList(51).ID_Num = 51
        RadioList(51).RadioType = 52
        RadioList(51).ModelInfo = 67
        RadioList(51).Band = UHF_BAND
        RadioList(51).MaxChan = 10
        RadioList(51).ProcType = CY8C6
        RadioList(51).Compand = NoCompand
        RadioList(51).MemMapId = JBSPBSV3701
        RadioList(51).FamilyType = ALLARIA_PBS_52
        RadioList(51).PWR_adj = NoPwrSet
        RadioList(51).NFreqTable = 2
        RadioList(51).EepromBytes = 1024
        RadioList(51).Base = True
        RadioList(51).DTMF_Enc = True
        RadioList(51).TwoTone_Enc = False
        RadioList(51).TwoTone_Dec = False
        RadioList(51).CallBox = False
        RadioList(51).ScanChan = False
        RadioList(51).Zfixed = False
        RadioList(51).NRB_Series = False
        RadioList(51).R_Series = True
        RadioList(51).MURS = False
        ' The routine ends here without touching slot 52, so that slot keeps its default zeros and
        ' Nothing arrays.
        RadioList(51).AutoOn = False
    End Sub
    'Global constants such as model number and corresponding text names

    Public Const ALLARIA147D_STR As String = "ALLARIA-147D VHF Base Station, JOBCOM Display Series"
    ''' <summary>
    ''' The _FWREV constants are Double, while RadioList.fwrev is Single. 37.01 stored as a Double
    ''' does not equal 37.01 stored in a Single and widened to Double. Compare them with a tolerance
    ''' or convert both to the same type first.
    ''' </summary>
    Public Const ALLARIA147D_FWREV As Double = 37.01
    ''' <summary>
    ''' Each _DDPOS equals the DropDownPos that LoadRadioList gives both entries of the model. Both
    ''' entries of a model share the same _DDPOS value.
    ''' </summary>
    Public Const ALLARIA147D_DDPOS As Short = 0
    ''' <summary>
    ''' In every group, _FNAM and _NAM hold the same string, equal to the entry's Name and
    ''' DefNamePref.
    ''' </summary>
    Public Const ALLARIA147D_FNAM As String = "ALLARIA-147D"
    Public Const ALLARIA147D_NAM As String = "ALLARIA-147D"
    ''' <summary>
    ''' Each plain model constant and its _I copy equal the catalogue slot, that is, the ID_Num of
    ''' the entry. They are not drop-down positions, although the two coincide for a few models, as
    ''' here at 0.
    ''' </summary>
    Public Const ALLARIA147D As Short = 0
    Public Const ALLARIA147D_I As Short = 0
    ''' <summary>
    ''' _RTYPE is declared as a Short while RadioList.RadioType is a Byte. Comparisons widen the
    ''' Byte, so a value of 37 compares equal.
    ''' </summary>
    Public Const ALLARIA147D_RTYPE As Short = 37
    ''' <summary>
    ''' _MODEL is an Integer, the same type as SearchBy_Radio_Info's ModelInfo parameter. The
    ''' catalogue field it mirrors is a Short.
    ''' </summary>
    Public Const ALLARIA147D_MODEL As Integer = 4

    Public Const ALLARIA147D_INF_STR As String = "ALLARIA-147D VHF Base Station, JOBCOM Display Series"
    ''' <summary>
    ''' _INF_ groups carry the RadioType 52 twin. Their FWREV, slot and RTYPE differ from the plain
    ''' group, while STR, DDPOS, names and MODEL are the same.
    ''' </summary>
    Public Const ALLARIA147D_INF_FWREV As Double = 52.01
    Public Const ALLARIA147D_INF_DDPOS As Short = 0
    Public Const ALLARIA147D_INF_FNAM As String = "ALLARIA-147D"
    Public Const ALLARIA147D_INF_NAM As String = "ALLARIA-147D"
    ''' <summary>
    ''' Slot 6, the RadioType 52 twin of slot 0.
    ''' </summary>
    Public Const ALLARIA147D_INF As Short = 6
    Public Const ALLARIA147D_INF_I As Short = 6
    Public Const ALLARIA147D_INF_RTYPE As Short = 52
    Public Const ALLARIA147D_INF_MODEL As Integer = 4

    Public Const ALLARIA147M_STR As String = "ALLARIA-147M VHF Base Station, JOBCOM Display Series"
    Public Const ALLARIA147M_FWREV As Double = 37.01
    Public Const ALLARIA147M_DDPOS As Short = 1
    Public Const ALLARIA147M As Short = 1
    Public Const ALLARIA147M_I As Short = 1
    Public Const ALLARIA147M_FNAM As String = "ALLARIA-147M"
    Public Const ALLARIA147M_NAM As String = "ALLARIA-147M"
    Public Const ALLARIA147M_RTYPE As Short = 37
    Public Const ALLARIA147M_MODEL As Integer = 20

    Public Const ALLARIA147M_INF_STR As String = "ALLARIA-147M VHF Base Station, JOBCOM Display Series"
    Public Const ALLARIA147M_INF_FWREV As Double = 52.01
    Public Const ALLARIA147M_INF_DDPOS As Short = 1
    Public Const ALLARIA147M_INF As Short = 11
    Public Const ALLARIA147M_INF_I As Short = 11
    Public Const ALLARIA147M_INF_FNAM As String = "ALLARIA-147M"
    Public Const ALLARIA147M_INF_NAM As String = "ALLARIA-147M"
    Public Const ALLARIA147M_INF_RTYPE As Short = 52
    Public Const ALLARIA147M_INF_MODEL As Integer = 20

    Public Const ALLARIA447D_STR As String = "ALLARIA-447D UHF Base Station, JOBCOM Display Series"
    Public Const ALLARIA447D_FWREV As Double = 37.01
    Public Const ALLARIA447D_DDPOS As Short = 2
    Public Const ALLARIA447D_FNAM As String = "ALLARIA-447D"
    Public Const ALLARIA447D_NAM As String = "ALLARIA-447D"
    Public Const ALLARIA447D As Short = 2
    Public Const ALLARIA447D_I As Short = 2
    Public Const ALLARIA447D_RTYPE As Short = 37
    Public Const ALLARIA447D_MODEL As Integer = 5

    Public Const ALLARIA447D_INF_STR As String = "ALLARIA-447D UHF Base Station, JOBCOM Display Series"
    Public Const ALLARIA447D_INF_FWREV As Double = 52.01
    Public Const ALLARIA447D_INF_DDPOS As Short = 2
    Public Const ALLARIA447D_INF_FNAM As String = "ALLARIA-447D"
    Public Const ALLARIA447D_INF_NAM As String = "ALLARIA-447D"
    Public Const ALLARIA447D_INF As Short = 15
    Public Const ALLARIA447D_INF_I As Short = 15
    Public Const ALLARIA447D_INF_RTYPE As Short = 52
    Public Const ALLARIA447D_INF_MODEL As Integer = 5

    Public Const ALLARIA147DA_STR As String = "ALLARIA-147D-A VHF Base Station, JOBCOM Display Series, Auto On"
    Public Const ALLARIA147DA_FWREV As Double = 37.01
    Public Const ALLARIA147DA_DDPOS As Short = 3
    Public Const ALLARIA147DA_FNAM As String = "ALLARIA-147D-A"
    Public Const ALLARIA147DA_NAM As String = "ALLARIA-147D-A"
    Public Const ALLARIA147DA As Short = 3
    Public Const ALLARIA147DA_I As Short = 3
    Public Const ALLARIA147DA_RTYPE As Short = 37
    Public Const ALLARIA147DA_MODEL As Integer = 132

    Public Const ALLARIA147DA_INF_STR As String = "ALLARIA-147D-A VHF Base Station, JOBCOM Display Series, Auto On"
    Public Const ALLARIA147DA_INF_FWREV As Double = 52.01
    Public Const ALLARIA147DA_INF_DDPOS As Short = 3
    Public Const ALLARIA147DA_INF_FNAM As String = "ALLARIA-147D-A"
    Public Const ALLARIA147DA_INF_NAM As String = "ALLARIA-147D-A"
    Public Const ALLARIA147DA_INF As Short = 18
    Public Const ALLARIA147DA_INF_I As Short = 18
    Public Const ALLARIA147DA_INF_RTYPE As Short = 52
    Public Const ALLARIA147DA_INF_MODEL As Integer = 132

    Public Const ALLARIA147MA_STR As String = "ALLARIA-147M-A VHF Base Station, JOBCOM Display Series, Auto On"
    Public Const ALLARIA147MA_FWREV As Double = 37.01
    Public Const ALLARIA147MA_DDPOS As Short = 4
    Public Const ALLARIA147MA As Short = 4
    Public Const ALLARIA147MA_I As Short = 4
    Public Const ALLARIA147MA_FNAM As String = "ALLARIA-147M-A"
    Public Const ALLARIA147MA_NAM As String = "ALLARIA-147M-A"
    Public Const ALLARIA147MA_RTYPE As Short = 37
    Public Const ALLARIA147MA_MODEL As Integer = 148

    Public Const ALLARIA147MA_INF_STR As String = "ALLARIA-147M-A VHF Base Station, JOBCOM Display Series, Auto On"
    Public Const ALLARIA147MA_INF_FWREV As Double = 52.01
    Public Const ALLARIA147MA_INF_DDPOS As Short = 4
    Public Const ALLARIA147MA_INF As Short = 22
    Public Const ALLARIA147MA_INF_I As Short = 22
    Public Const ALLARIA147MA_INF_FNAM As String = "ALLARIA-147M-A"
    Public Const ALLARIA147MA_INF_NAM As String = "ALLARIA-147M-A"
    Public Const ALLARIA147MA_INF_RTYPE As Short = 52
    Public Const ALLARIA147MA_INF_MODEL As Integer = 148

    Public Const ALLARIA447DA_STR As String = "ALLARIA-447D-A UHF Base Station, JOBCOM Display Series, Auto On"
    Public Const ALLARIA447DA_FWREV As Double = 37.01
    Public Const ALLARIA447DA_DDPOS As Short = 5
    Public Const ALLARIA447DA_FNAM As String = "ALLARIA-447D-A"
    Public Const ALLARIA447DA_NAM As String = "ALLARIA-447D-A"
    Public Const ALLARIA447DA As Short = 5
    Public Const ALLARIA447DA_I As Short = 5
    Public Const ALLARIA447DA_RTYPE As Short = 37
    Public Const ALLARIA447DA_MODEL As Integer = 133

    Public Const ALLARIA447DA_INF_STR As String = "ALLARIA-447D-A UHF Base Station, JOBCOM Display Series, Auto On"
    Public Const ALLARIA447DA_INF_FWREV As Double = 52.01
    Public Const ALLARIA447DA_INF_DDPOS As Short = 5
    Public Const ALLARIA447DA_INF_FNAM As String = "ALLARIA-447D-A"
    Public Const ALLARIA447DA_INF_NAM As String = "ALLARIA-447D-A"
    Public Const ALLARIA447DA_INF As Short = 26
    Public Const ALLARIA447DA_INF_I As Short = 26
    Public Const ALLARIA447DA_INF_RTYPE As Short = 52
    Public Const ALLARIA447DA_INF_MODEL As Integer = 133

    Public Const ALLARIA147DCA_STR As String = "ALLARIA-147D-CANADA VHF Base Station, JOBCOM Display Series"
    Public Const ALLARIA147DCA_FWREV As Double = 37.01
    Public Const ALLARIA147DCA_DDPOS As Short = 7
    Public Const ALLARIA147DCA_FNAM As String = "ALLARIA-147D-CANADA"
    Public Const ALLARIA147DCA_NAM As String = "ALLARIA-147D-CANADA"
    Public Const ALLARIA147DCA As Short = 7
    Public Const ALLARIA147DCA_I As Short = 7
    Public Const ALLARIA147DCA_RTYPE As Short = 37
    Public Const ALLARIA147DCA_MODEL As Integer = 68

    Public Const ALLARIA147DCA_INF_STR As String = "ALLARIA-147D-CANADA VHF Base Station, JOBCOM Display Series"
    Public Const ALLARIA147DCA_INF_FWREV As Double = 52.01
    Public Const ALLARIA147DCA_INF_DDPOS As Short = 7
    Public Const ALLARIA147DCA_INF_FNAM As String = "ALLARIA-147D-CANADA"
    Public Const ALLARIA147DCA_INF_NAM As String = "ALLARIA-147D-CANADA"
    Public Const ALLARIA147DCA_INF As Short = 29
    Public Const ALLARIA147DCA_INF_I As Short = 29
    Public Const ALLARIA147DCA_INF_RTYPE As Short = 52
    Public Const ALLARIA147DCA_INF_MODEL As Integer = 68

    Public Const ALLARIA447DCA_STR As String = "ALLARIA-447D-CANADA UHF Base Station, JOBCOM Display Series"
    Public Const ALLARIA447DCA_FWREV As Double = 37.01
    Public Const ALLARIA447DCA_DDPOS As Short = 8
    Public Const ALLARIA447DCA_FNAM As String = "ALLARIA-447D-CANADA"
    Public Const ALLARIA447DCA_NAM As String = "ALLARIA-447D-CANADA"
    Public Const ALLARIA447DCA As Short = 8
    Public Const ALLARIA447DCA_I As Short = 8
    Public Const ALLARIA447DCA_RTYPE As Short = 37
    Public Const ALLARIA447DCA_MODEL As Integer = 69

    Public Const ALLARIA447DCA_INF_STR As String = "ALLARIA-447D-CANADA UHF Base Station, JOBCOM Display Series"
    Public Const ALLARIA447DCA_INF_FWREV As Double = 52.01
    Public Const ALLARIA447DCA_INF_DDPOS As Short = 8
    Public Const ALLARIA447DCA_INF_FNAM As String = "ALLARIA-447D-CANADA"
    Public Const ALLARIA447DCA_INF_NAM As String = "ALLARIA-447D-CANADA"
    Public Const ALLARIA447DCA_INF As Short = 30
    Public Const ALLARIA447DCA_INF_I As Short = 30
    Public Const ALLARIA447DCA_INF_RTYPE As Short = 52
    Public Const ALLARIA447DCA_INF_MODEL As Integer = 69

    Public Const ALLARIA447DCA_GMRS_STR As String = "ALLARIA-447D-CANADA-GMRS UHF Base Station, JOBCOM Display Series"
    Public Const ALLARIA447DCA_GMRS_FWREV As Double = 37.06
    Public Const ALLARIA447DCA_GMRS_DDPOS As Short = 9
    Public Const ALLARIA447DCA_GMRS_FNAM As String = "ALLARIA-447D-CANADA-GMRS"
    Public Const ALLARIA447DCA_GMRS_NAM As String = "ALLARIA-447D-CANADA-GMRS"
    Public Const ALLARIA447DCA_GMRS As Short = 9
    Public Const ALLARIA447DCA_GMRS_I As Short = 9
    Public Const ALLARIA447DCA_GMRS_RTYPE As Short = 37
    Public Const ALLARIA447DCA_GMRS_MODEL As Integer = 37

    Public Const ALLARIA447DCA_INF_GMRS_STR As String = "ALLARIA-447D-CANADA-GMRS UHF Base Station, JOBCOM Display Series"
    Public Const ALLARIA447DCA_INF_GMRS_FWREV As Double = 52.06
    Public Const ALLARIA447DCA_INF_GMRS_DDPOS As Short = 9
    Public Const ALLARIA447DCA_INF_GMRS_FNAM As String = "ALLARIA-447D-CANADA-GMRS"
    Public Const ALLARIA447DCA_INF_GMRS_NAM As String = "ALLARIA-447D-CANADA-GMRS"
    Public Const ALLARIA447DCA_INF_GMRS As Short = 31
    Public Const ALLARIA447DCA_INF_GMRS_I As Short = 31
    Public Const ALLARIA447DCA_INF_GMRS_RTYPE As Short = 52
    Public Const ALLARIA447DCA_INF_GMRS_MODEL As Integer = 37

    Public Const ALLARIA147DCA_A_STR As String = "ALLARIA-147D-A-CANADA VHF Base Station, JOBCOM Display Series Auto On"
    Public Const ALLARIA147DCA_A_FWREV As Double = 37.01
    Public Const ALLARIA147DCA_A_DDPOS As Short = 10
    Public Const ALLARIA147DCA_A_FNAM As String = "ALLARIA-147D-A-CANADA"
    Public Const ALLARIA147DCA_A_NAM As String = "ALLARIA-147D-A-CANADA"
    ''' <summary>
    ''' This model's slot is 45 while its _DDPOS is 10. Using one in place of the other would reach
    ''' a different entry.
    ''' </summary>
    Public Const ALLARIA147DCA_A As Short = 45
    Public Const ALLARIA147DCA_A_I As Short = 45
    Public Const ALLARIA147DCA_A_RTYPE As Short = 37
    Public Const ALLARIA147DCA_A_MODEL As Integer = 196

    Public Const ALLARIA147DCA_A_INF_STR As String = "ALLARIA-147D-A-CANADA VHF Base Station, JOBCOM Display Series Auto On"
    Public Const ALLARIA147DCA_A_INF_FWREV As Double = 52.01
    Public Const ALLARIA147DCA_A_INF_DDPOS As Short = 10
    Public Const ALLARIA147DCA_A_INF_FNAM As String = "ALLARIA-147D-A-CANADA"
    Public Const ALLARIA147DCA_A_INF_NAM As String = "ALLARIA-147D-A-CANADA"
    Public Const ALLARIA147DCA_A_INF As Short = 46
    Public Const ALLARIA147DCA_A_INF_I As Short = 46
    Public Const ALLARIA147DCA_A_INF_RTYPE As Short = 52
    Public Const ALLARIA147DCA_A_INF_MODEL As Integer = 196

    Public Const ALLARIA447DCA_A_STR As String = "ALLARIA-447D-A-CANADA VHF Base Station, JOBCOM Display Series Auto On"
    Public Const ALLARIA447DCA_A_FWREV As Double = 37.01
    Public Const ALLARIA447DCA_A_DDPOS As Short = 11
    Public Const ALLARIA447DCA_A_FNAM As String = "ALLARIA-447D-A-CANADA"
    Public Const ALLARIA447DCA_A_NAM As String = "ALLARIA-447D-A-CANADA"
    ''' <summary>
    ''' Slot 47, with _DDPOS 11.
    ''' </summary>
    Public Const ALLARIA447DCA_A As Short = 47
    Public Const ALLARIA447DCA_A_I As Short = 47
    Public Const ALLARIA447DCA_A_RTYPE As Short = 37
    Public Const ALLARIA447DCA_A_MODEL As Integer = 197

    Public Const ALLARIA447DCA_A_INF_STR As String = "ALLARIA-447D-A-CANADA VHF Base Station, JOBCOM Display Series Auto On"
    Public Const ALLARIA447DCA_A_INF_FWREV As Double = 52.01
    Public Const ALLARIA447DCA_A_INF_DDPOS As Short = 11
    Public Const ALLARIA447DCA_A_INF_FNAM As String = "ALLARIA-447D-A-CANADA"
    Public Const ALLARIA447DCA_A_INF_NAM As String = "ALLARIA-447D-A-CANADA"
    Public Const ALLARIA447DCA_A_INF As Short = 48
    Public Const ALLARIA447DCA_A_INF_I As Short = 48
    Public Const ALLARIA447DCA_A_INF_RTYPE As Short = 52
    Public Const ALLARIA447DCA_A_INF_MODEL As Integer = 197

    Public Const ALLARIA447DCA_GMRS_A_STR As String = "ALLARIA-447D-A-CANADA-GMRS UHF Base Station, JOBCOM Display Series, Auto On"
    Public Const ALLARIA447DCA_GMRS_A_FWREV As Double = 37.06
    Public Const ALLARIA447DCA_GMRS_A_DDPOS As Short = 12
    Public Const ALLARIA447DCA_GMRS_A_FNAM As String = "ALLARIA-447D-A-CANADA-GMRS"
    Public Const ALLARIA447DCA_GMRS_A_NAM As String = "ALLARIA-447D-A-CANADA-GMRS"
    ''' <summary>
    ''' This is slot 10, while the model's drop-down line is 12.
    ''' </summary>
    Public Const ALLARIA447DCA_GMRS_A As Short = 10
    Public Const ALLARIA447DCA_GMRS_A_I As Short = 10
    Public Const ALLARIA447DCA_GMRS_A_RTYPE As Short = 37
    Public Const ALLARIA447DCA_GMRS_A_MODEL As Integer = 165

    Public Const ALLARIA447DCA_INF_GMRS_A_STR As String = "ALLARIA-447D-A-CANADA-GMRS UHF Base Station, JOBCOM Display Series, Auto On"
    Public Const ALLARIA447DCA_INF_GMRS_A_FWREV As Double = 52.06
    Public Const ALLARIA447DCA_INF_GMRS_A_DDPOS As Short = 12
    Public Const ALLARIA447DCA_INF_GMRS_A_FNAM As String = "ALLARIA-447D-A-CANADA-GMRS"
    Public Const ALLARIA447DCA_INF_GMRS_A_NAM As String = "ALLARIA-447D-A-CANADA-GMRS"
    ''' <summary>
    ''' Slot 32, the RadioType 52 entry that SearchByDD_Index returns for position 12.
    ''' </summary>
    Public Const ALLARIA447DCA_INF_GMRS_A As Short = 32
    Public Const ALLARIA447DCA_INF_GMRS_A_I As Short = 32
    Public Const ALLARIA447DCA_INF_GMRS_A_RTYPE As Short = 52
    Public Const ALLARIA447DCA_INF_GMRS_A_MODEL As Integer = 165

    Public Const PBS147D_STR As String = "PBS-147D VHF Base Station, Patriot Display Series"
    Public Const PBS147D_FWREV As Double = 37.01
    Public Const PBS147D_DDPOS As Short = 14
    Public Const PBS147D_FNAM As String = "PBS-147D"
    Public Const PBS147D_NAM As String = "PBS-147D"
    ''' <summary>
    ''' Slot 12 while _DDPOS is 14. From here on the two numbers differ for every group.
    ''' </summary>
    Public Const PBS147D As Short = 12
    Public Const PBS147D_I As Short = 12
    Public Const PBS147D_RTYPE As Short = 37
    Public Const PBS147D_MODEL As Integer = 0

    Public Const PBS147D_INF_STR As String = "PBS-147D VHF Base Station, Patriot Display Series"
    Public Const PBS147D_INF_FWREV As Double = 52.01
    Public Const PBS147D_INF_DDPOS As Short = 14
    Public Const PBS147D_INF_FNAM As String = "PBS-147D"
    Public Const PBS147D_INF_NAM As String = "PBS-147D"
    Public Const PBS147D_INF As Short = 33
    Public Const PBS147D_INF_I As Short = 33
    Public Const PBS147D_INF_RTYPE As Short = 52
    Public Const PBS147D_INF_MODEL As Integer = 0

    Public Const PBS147M_STR As String = "PBS-147M VHF Base Station, Patriot Display Series"
    Public Const PBS147M_FWREV As Double = 37.01
    Public Const PBS147M_DDPOS As Short = 15
    Public Const PBS147M As Short = 13
    Public Const PBS147M_I As Short = 13
    Public Const PBS147M_FNAM As String = "PBS-147M"
    Public Const PBS147M_NAM As String = "PBS-147M"
    Public Const PBS147M_RTYPE As Short = 37
    Public Const PBS147M_MODEL As Integer = 16

    Public Const PBS147M_INF_STR As String = "PBS-147M VHF Base Station, Patriot Display Series"
    Public Const PBS147M_INF_FWREV As Double = 52.01
    Public Const PBS147M_INF_DDPOS As Short = 15
    Public Const PBS147M_INF As Short = 34
    Public Const PBS147M_INF_I As Short = 34
    Public Const PBS147M_INF_FNAM As String = "PBS-147M"
    Public Const PBS147M_INF_NAM As String = "PBS-147M"
    Public Const PBS147M_INF_RTYPE As Short = 52
    Public Const PBS147M_INF_MODEL As Integer = 16

    Public Const PBS447D_STR As String = "PBS-447D UHF Base Station, Patriot Display Series"
    Public Const PBS447D_FWREV As Double = 37.01
    Public Const PBS447D_DDPOS As Short = 16
    Public Const PBS447D_FNAM As String = "PBS-447D"
    Public Const PBS447D_NAM As String = "PBS-447D"
    Public Const PBS447D As Short = 14
    Public Const PBS447D_I As Short = 14
    Public Const PBS447D_RTYPE As Short = 37
    Public Const PBS447D_MODEL As Integer = 1

    Public Const PBS447D_INF_STR As String = "PBS-447D UHF Base Station, Patriot Display Series"
    Public Const PBS447D_INF_FWREV As Double = 52.01
    Public Const PBS447D_INF_DDPOS As Short = 16
    Public Const PBS447D_INF_FNAM As String = "PBS-447D"
    Public Const PBS447D_INF_NAM As String = "PBS-447D"
    Public Const PBS447D_INF As Short = 35
    Public Const PBS447D_INF_I As Short = 35
    Public Const PBS447D_INF_RTYPE As Short = 52
    Public Const PBS447D_INF_MODEL As Integer = 1

    Public Const PBS147DCA_STR As String = "PBS-147D-CANADA VHF Base Station, Patriot Display Series"
    Public Const PBS147DCA_FWREV As Double = 37.01
    Public Const PBS147DCA_DDPOS As Short = 18
    Public Const PBS147DCA_FNAM As String = "PBS-147D-CANADA"
    Public Const PBS147DCA_NAM As String = "PBS-147D-CANADA"
    Public Const PBS147DCA As Short = 16
    Public Const PBS147DCA_I As Short = 16
    Public Const PBS147DCA_RTYPE As Short = 37
    Public Const PBS147DCA_MODEL As Integer = 64

    Public Const PBS147DCA_INF_STR As String = "PBS-147D-CANADA VHF Base Station, Patriot Display Series"
    Public Const PBS147DCA_INF_FWREV As Double = 52.01
    Public Const PBS147DCA_INF_DDPOS As Short = 18
    Public Const PBS147DCA_INF_FNAM As String = "PBS-147D-CANADA"
    Public Const PBS147DCA_INF_NAM As String = "PBS-147D-CANADA"
    Public Const PBS147DCA_INF As Short = 36
    Public Const PBS147DCA_INF_I As Short = 36
    Public Const PBS147DCA_INF_RTYPE As Short = 52
    Public Const PBS147DCA_INF_MODEL As Integer = 64

    Public Const PBS447DCA_STR As String = "PBS-447D-CANADA UHF Base Station, Patriot Display Series"
    Public Const PBS447DCA_FWREV As Double = 37.01
    Public Const PBS447DCA_DDPOS As Short = 19
    Public Const PBS447DCA_FNAM As String = "PBS-447D-CANADA"
    Public Const PBS447DCA_NAM As String = "PBS-447D-CANADA"
    Public Const PBS447DCA As Short = 17
    Public Const PBS447DCA_I As Short = 17
    Public Const PBS447DCA_RTYPE As Short = 37
    Public Const PBS447DCA_MODEL As Integer = 65

    Public Const PBS447DCA_INF_STR As String = "PBS-447D-CANADA UHF Base Station, Patriot Display Series"
    Public Const PBS447DCA_INF_FWREV As Double = 52.01
    Public Const PBS447DCA_INF_DDPOS As Short = 19
    Public Const PBS447DCA_INF_FNAM As String = "PBS-447D-CANADA"
    Public Const PBS447DCA_INF_NAM As String = "PBS-447D-CANADA"
    Public Const PBS447DCA_INF As Short = 37
    Public Const PBS447DCA_INF_I As Short = 37
    Public Const PBS447DCA_INF_RTYPE As Short = 52
    Public Const PBS447DCA_INF_MODEL As Integer = 65

    Public Const PBS447DCA_GMRS_STR As String = "PBS-447D-CANADA-GMRS UHF Base Station, Patriot Display Series"
    Public Const PBS447DCA_GMRS_FWREV As Double = 37.01
    Public Const PBS447DCA_GMRS_DDPOS As Short = 20
    Public Const PBS447DCA_GMRS_FNAM As String = "PBS-447D-CANADA-GMRS"
    Public Const PBS447DCA_GMRS_NAM As String = "PBS-447D-CANADA-GMRS"
    ''' <summary>
    ''' Slot 49, one of the entries in the upper slot range.
    ''' </summary>
    Public Const PBS447DCA_GMRS As Short = 49
    Public Const PBS447DCA_GMRS_I As Short = 49
    Public Const PBS447DCA_GMRS_RTYPE As Short = 37
    Public Const PBS447DCA_GMRS_MODEL As Integer = 33

    Public Const PBS447DCA_GMRS_INF_STR As String = "PBS-447D-CANADA-GMRS UHF Base Station, Patriot Display Series"
    Public Const PBS447DCA_GMRS_INF_FWREV As Double = 52.01
    Public Const PBS447DCA_GMRS_INF_DDPOS As Short = 20
    Public Const PBS447DCA_GMRS_INF_FNAM As String = "PBS-447D-CANADA-GMRS"
    Public Const PBS447DCA_GMRS_INF_NAM As String = "PBS-447D-CANADA-GMRS"
    Public Const PBS447DCA_GMRS_INF As Short = 50
    Public Const PBS447DCA_GMRS_INF_I As Short = 50
    Public Const PBS447DCA_GMRS_INF_RTYPE As Short = 52
    Public Const PBS447DCA_GMRS_INF_MODEL As Integer = 33

    Public Const NRB147D_STR As String = "NRB-147D NetworkReady LMR VHF Base Station"
    Public Const NRB147D_FWREV As Double = 37.01
    Public Const NRB147D_DDPOS As Short = 22
    Public Const NRB147D_FNAM As String = "NRB-147D"
    Public Const NRB147D_NAM As String = "NRB-147D"
    ''' <summary>
    ''' Slot 19, the first NRB_Series slot, reached from position 22.
    ''' </summary>
    Public Const NRB147D As Short = 19
    Public Const NRB147D_I As Short = 19
    Public Const NRB147D_RTYPE As Short = 37
    Public Const NRB147D_MODEL As Integer = 8

    Public Const NRB147D_INF_STR As String = "NRB-147D NetworkReady LMR VHF Base Station"
    Public Const NRB147D_INF_FWREV As Double = 52.01
    Public Const NRB147D_INF_DDPOS As Short = 22
    Public Const NRB147D_INF_FNAM As String = "NRB-147D"
    Public Const NRB147D_INF_NAM As String = "NRB-147D"
    Public Const NRB147D_INF As Short = 38
    Public Const NRB147D_INF_I As Short = 38
    Public Const NRB147D_INF_RTYPE As Short = 52
    Public Const NRB147D_INF_MODEL As Integer = 8

    Public Const NRB147DM_STR As String = "NRB-147M NetworkReady LMR VHF Base Station"
    Public Const NRB147DM_FWREV As Double = 37.01
    Public Const NRB147DM_DDPOS As Short = 23
    Public Const NRB147DM As Short = 20
    Public Const NRB147DM_I As Short = 20
    Public Const NRB147DM_FNAM As String = "NRB-147M"
    Public Const NRB147DM_NAM As String = "NRB-147M"
    Public Const NRB147DM_RTYPE As Short = 37
    Public Const NRB147DM_MODEL As Integer = 24

    Public Const NRB147DM_INF_STR As String = "NRB-147M NetworkReady LMR VHF Base Station"
    Public Const NRB147DM_INF_FWREV As Double = 52.01
    Public Const NRB147DM_INF_DDPOS As Short = 23
    Public Const NRB147DM_INF As Short = 39
    Public Const NRB147DM_INF_I As Short = 39
    Public Const NRB147DM_INF_FNAM As String = "NRB-147M"
    Public Const NRB147DM_INF_NAM As String = "NRB-147M"
    Public Const NRB147DM_INF_RTYPE As Short = 52
    Public Const NRB147DM_INF_MODEL As Integer = 24

    Public Const NRB447D_STR As String = "NRB-447D NetworkReady LMR UHF Base Station"
    Public Const NRB447D_FWREV As Double = 37.01
    Public Const NRB447D_DDPOS As Short = 24
    Public Const NRB447D_FNAM As String = "NRB-447D"
    Public Const NRB447D_NAM As String = "NRB-447D"
    Public Const NRB447D As Short = 21
    Public Const NRB447D_I As Short = 21
    Public Const NRB447D_RTYPE As Short = 37
    Public Const NRB447D_MODEL As Integer = 9

    Public Const NRB447D_INF_STR As String = "NRB-447D NetworkReady LMR UHF Base Station"
    Public Const NRB447D_INF_FWREV As Double = 52.01
    Public Const NRB447D_INF_DDPOS As Short = 24
    Public Const NRB447D_INF_FNAM As String = "NRB-447D"
    Public Const NRB447D_INF_NAM As String = "NRB-447D"
    Public Const NRB447D_INF As Short = 40
    Public Const NRB447D_INF_I As Short = 40
    Public Const NRB447D_INF_RTYPE As Short = 52
    Public Const NRB447D_INF_MODEL As Integer = 9

    Public Const R147_STR As String = "R-147 VHF Base Station, Wireless Intercom"
    ''' <summary>
    ''' 37.04 here against 52.01 for the _INF_ group. The drop-down search still prefers the 52
    ''' entry.
    ''' </summary>
    Public Const R147_FWREV As Double = 37.04
    Public Const R147_DDPOS As Short = 26
    Public Const R147_FNAM As String = "R-147"
    Public Const R147_NAM As String = "R-147"
    Public Const R147 As Short = 23
    Public Const R147_I As Short = 23
    Public Const R147_RTYPE As Short = 37
    Public Const R147_MODEL As Integer = 2

    Public Const R147_INF_STR As String = "R-147 VHF Base Station, Wireless Intercom"
    Public Const R147_INF_FWREV As Double = 52.01
    Public Const R147_INF_DDPOS As Short = 26
    Public Const R147_INF_FNAM As String = "R-147"
    Public Const R147_INF_NAM As String = "R-147"
    Public Const R147_INF As Short = 41
    Public Const R147_INF_I As Short = 41
    Public Const R147_INF_RTYPE As Short = 52
    Public Const R147_INF_MODEL As Integer = 2

    Public Const R147M_STR As String = "R-147M VHF Base Station, Wireless Intercom"
    Public Const R147M_FWREV As Double = 37.04
    Public Const R147M_DDPOS As Short = 27
    Public Const R147M As Short = 24
    Public Const R147M_I As Short = 24
    Public Const R147M_FNAM As String = "R-147M"
    Public Const R147M_NAM As String = "R-147M"
    Public Const R147M_RTYPE As Short = 37
    Public Const R147M_MODEL As Integer = 18

    Public Const R147M_INF_STR As String = "R-147M VHF Base Station, Wireless Intercom"
    Public Const R147M_INF_FWREV As Double = 52.01
    Public Const R147M_INF_DDPOS As Short = 27
    Public Const R147M_INF As Short = 42
    Public Const R147M_INF_I As Short = 42
    Public Const R147M_INF_FNAM As String = "R-147M"
    Public Const R147M_INF_NAM As String = "R-147M"
    Public Const R147M_INF_RTYPE As Short = 52
    Public Const R147M_INF_MODEL As Integer = 18

    Public Const R447_STR As String = "R-447 UHF Base Station, Wireless Intercom"
    Public Const R447_FWREV As Double = 37.04
    Public Const R447_DDPOS As Short = 28
    Public Const R447_FNAM As String = "R-447"
    Public Const R447_NAM As String = "R-447"
    Public Const R447 As Short = 25
    Public Const R447_I As Short = 25
    Public Const R447_RTYPE As Short = 37
    Public Const R447_MODEL As Integer = 3

    Public Const R447_INF_STR As String = "R-447 UHF Base Station, Wireless Intercom"
    Public Const R447_INF_FWREV As Double = 52.01
    Public Const R447_INF_DDPOS As Short = 28
    Public Const R447_INF_FNAM As String = "R-447"
    Public Const R447_INF_NAM As String = "R-447"
    Public Const R447_INF As Short = 43
    Public Const R447_INF_I As Short = 43
    Public Const R447_INF_RTYPE As Short = 52
    Public Const R447_INF_MODEL As Integer = 3

    Public Const R147CA_STR As String = "R-147-CANADA VHF Base Station, Wireless Intercom"
    Public Const R147CA_FWREV As Double = 37.04
    Public Const R147CA_DDPOS As Short = 30
    Public Const R147CA_FNAM As String = "R-147-CANADA"
    Public Const R147CA_NAM As String = "R-147-CANADA"
    Public Const R147CA As Short = 27
    Public Const R147CA_I As Short = 27
    Public Const R147CA_RTYPE As Short = 37
    Public Const R147CA_MODEL As Integer = 66

    Public Const R147CA_INF_STR As String = "R-147-CANADA VHF Base Station, Wireless Intercom"
    Public Const R147CA_INF_FWREV As Double = 52.01
    Public Const R147CA_INF_DDPOS As Short = 30
    Public Const R147CA_INF_FNAM As String = "R-147-CANADA"
    Public Const R147CA_INF_NAM As String = "R-147-CANADA"
    Public Const R147CA_INF As Short = 44
    Public Const R147CA_INF_I As Short = 44
    Public Const R147CA_INF_RTYPE As Short = 52
    Public Const R147CA_INF_MODEL As Integer = 66

    Public Const R447CA_STR As String = "R-447-CANADA UHF Base Station, Wireless Intercom"
    Public Const R447CA_FWREV As Double = 37.04
    Public Const R447CA_DDPOS As Short = 31
    Public Const R447CA_FNAM As String = "R-447-CANADA"
    Public Const R447CA_NAM As String = "R-447-CANADA"
    Public Const R447CA As Short = 28
    Public Const R447CA_I As Short = 28
    Public Const R447CA_RTYPE As Short = 37
    Public Const R447CA_MODEL As Integer = 67

    Public Const R447CA_INF_STR As String = "R-447-CANADA UHF Base Station, Wireless Intercom"
    Public Const R447CA_INF_FWREV As Double = 52.01
    Public Const R447CA_INF_DDPOS As Short = 31
    Public Const R447CA_INF_FNAM As String = "R-447-CANADA"
    Public Const R447CA_INF_NAM As String = "R-447-CANADA"
    ''' <summary>
    ''' Slot 51, the highest slot LoadRadioList fills.
    ''' </summary>
    Public Const R447CA_INF As Short = 51
    Public Const R447CA_INF_I As Short = 51
    Public Const R447CA_INF_RTYPE As Short = 52
    Public Const R447CA_INF_MODEL As Integer = 67

    ''' <summary>
    ''' These are the values stored in RadioList.Band.
    ''' </summary>
    Public Const UHF_BAND As Short = 0S
    ''' <summary>
    ''' 1 for VHF. UHF is 0, the value an unset Band field also has.
    ''' </summary>
    Public Const VHF_BAND As Short = 1S
    ''' <summary>
    ''' Every catalogue entry stores NoPwrSet. Both constants fit in the Byte PWR_adj field they are
    ''' assigned to.
    ''' </summary>
    Public Const NoPwrSet As Short = 0S : Public Const HiLoPerChan As Short = 1
    ''' <summary>
    ''' Every catalogue entry stores NoCompand.
    ''' </summary>
    Public Const NoCompand As Short = 0S : Public Const RadioCompand As Short = 1S
    ''' <summary>
    ''' ProcType in the catalogue holds one of these: 5 is KL27 and 6 is CY8C6.
    ''' </summary>
    Public Const ATMEGA8 As Short = 2S
    ''' <summary>
    ''' These ProcType codes run from 1 to 6 with no gaps, but they are declared out of numeric
    ''' order: 2 comes before 1.
    ''' </summary>
    Public Const MOTGR8 As Short = 1S
    Public Const MOTAP16 As Short = 3S
    Public Const KL25 As Short = 4S
    Public Const KL27 As Short = 5S
    Public Const CY8C6 As Short = 6S
    ''' <summary>
    ''' This is the upper bound of RadioList, not its count: 52 gives 53 slots. SearchByDD_Index
    ''' stops before it, and the other two searches include it.
    ''' </summary>
    Public Const RadioListSize As Short = 52S
    ''' <summary>
    ''' The shared output of all three searches, and the only place they leave their slot. Each
    ''' search overwrites it on success, so callers must copy it before starting another search.
    ''' </summary>
    Public SearchResult As Short
    ''' <summary>
    ''' Finds the catalogue entry for a drop-down position and stores its slot in SearchResult.
    ''' Every model has two entries with the same DropDownPos, one with RadioType 37 and one with
    ''' 52, and the higher fwrev wins. Position 0 matches slot 0 (37.01) and slot 6 (52.01) and
    ''' returns 6. Position 12 matches slots 10 (37.06) and 32 (52.06) and returns 32. The
    ''' comparison is strict, so on equal revisions the lower slot is kept. Index is only read.
    ''' </summary>
    Public Function SearchByDD_Index(ByRef Index As Short) As Boolean
        ' SearchResult is zeroed before the scan, so after a False return it points at slot 0, not
        ' at an earlier result. A caller that ignores the return value silently gets the first
        ' ALLARIA-147D entry.
        SearchResult = 0
        ' This local hides the module-level fwrev, so the drop-down search never changes the
        ' global. It also serves as the found flag: every filled entry has a nonzero fwrev, so the
        ' value stays 0 only when no entry carries this DropDownPos.
        Dim fwrev As Single = 0
        ' Index is passed ByRef but never assigned, so the caller's variable is unchanged. A value
        ' of -1, which no DropDownPos holds, leaves the local fwrev at 0 and takes the failure
        ' path.
        Dim i As Short = 0
        ' Stops at 51. Slot 52, whose default DropDownPos is 0, is never examined, so it cannot
        ' capture position 0 here.
        While i < RadioListSize
            ' AndAlso skips the revision test whenever the position differs. With strict > on
            ' revision, the lower slot stays when two entries share a position and a revision.
            If (RadioList(i).DropDownPos = Index) AndAlso (RadioList(i).fwrev > fwrev) Then
                ' Raising the local threshold means a later entry at the same position must carry
                ' a higher revision to replace this one.
                fwrev = RadioList(i).fwrev
                SearchResult = i
            End If
            i += 1
        End While
        ' The separator lines at positions 6, 13, 17, 21, 25 and 29 have no catalogue entry.
        ' Selecting one of them always ends here with the error box.
        If fwrev <> 0 Then
            ' On success, SearchResult already holds the slot of the highest-revision entry at
            ' this position.
            SearchByDD_Index = True
        Else
            SearchByDD_Index = False
            ' MsgBox is modal, so the False return reaches the caller only after the user closes
            ' the box.
            MsgBox("Drop Down List selection not found in list of supported Radios", MsgBoxStyle.Critical, "System Error!")
        End If

    End Function
    ''' <summary>
    ''' Finds the catalogue entry for a connected radio by RadioType and ModelInfo. fwrev only
    ''' chooses between several entries that share that pair. In the current catalogue each pair
    ''' occurs once, so the first match is the result whatever revision the radio reports. For
    ''' example, RadioType 37 with ModelInfo 148 matches only slot 4. The parameters are only read.
    ''' The ByRef fwrev and RadioType hide the module-level globals of the same names, so those
    ''' globals are not changed here.
    ''' </summary>
    Public Function SearchBy_Radio_Info(ByRef fwrev As Single, ByRef RadioType As Byte, ByRef ModelInfo As Integer) As Boolean
        ' matchCount starts at 0 by default and counts the matches. While it is 0 the first-match
        ' branch runs, and at the end it is nonzero exactly when at least one entry matched.
        Dim matchCount As Integer
        ' An Integer index compared against the Short constant RadioListSize. The loop visits
        ' slots 0 through 52.
        Dim i As Integer = 0
        ' iDIFF holds the signed distance of the entry currently chosen, catalogue minus radio.
        ' Its sign decides which branch later matches take.
        Dim iDIFF As Single
        ' iTMP holds a later candidate's distance, rounded to two decimals before it is compared
        ' with iDIFF.
        Dim iTMP As Single
        ' Includes slot 52, whose RadioType and ModelInfo are both 0. A radio reporting 0 for both
        ' would match that unfilled slot.
        While i <= RadioListSize
            ' Branches on matchCount, so the first match is recorded without any comparison and
            ' later ones are weighed against it.
            Select Case matchCount
                Case 0
                    ' Uses And rather than AndAlso, so both comparisons run for every slot. The
                    ' entry's Short ModelInfo is widened to Integer before being compared with the
                    ' argument.
                    If (RadioList(i).RadioType = RadioType) And (RadioList(i).ModelInfo = ModelInfo) Then
                        ' The first match is taken unconditionally. iDIFF keeps its signed
                        ' distance, catalogue minus radio, which is positive when the catalogue
                        ' revision is newer than the radio's.
                        iDIFF = RadioList(i).fwrev - fwrev
                        ' For a radio reporting 52.03 with RadioType 52 and ModelInfo 4, only slot
                        ' 6 matches. iDIFF becomes roughly -0.02, and slot 6 is the result even
                        ' though the radio's revision is newer.
                        matchCount = 1
                        ' Set on the first match, so the result is already fixed if no other entry
                        ' shares this RadioType and ModelInfo.
                        SearchResult = i
                    End If
                Case Else
                    ' The same identity test as for the first match. Only entries with exactly
                    ' this RadioType and ModelInfo take part in the revision selection.
                    If (RadioList(i).RadioType = RadioType) And (RadioList(i).ModelInfo = ModelInfo) Then
                        ' Counts every match. The final test needs only a nonzero count, so the
                        ' exact number is not used.
                        matchCount = matchCount + 1
                        ' Later distances are rounded to two decimals because Single subtraction
                        ' does not give clean hundredths: 37.04 minus 37.03 is not exactly 0.01 in
                        ' Single. The first distance, stored in iDIFF, is not rounded.
                        iTMP = Math.Round((RadioList(i).fwrev - fwrev), 2)
                        ' Selection rule: an entry older than the radio's revision (negative
                        ' distance) replaces any newer one held so far, and among older entries
                        ' the closest wins. Newer entries only compete with each other while no
                        ' older one is held, and again the closest wins. Example with two entries
                        ' at 37.01 and 37.04, in that slot order: a radio at 37.03 gets 37.01
                        ' (-0.02 held, +0.01 skipped). A radio at 37.05 gets 37.04 (-0.01 is
                        ' closer than -0.04). A radio at 37.00 gets 37.01 (+0.01 beats +0.04).
                        If iDIFF >= 0 Then
                            ' Both the held entry and the candidate are at or above the radio's
                            ' revision. Only a strictly closer candidate replaces the held one.
                            If iTMP >= 0 Then
                                ' With strict <, equal distances keep the earlier slot.
                                If iTMP < iDIFF Then
                                    SearchResult = i
                                    iDIFF = iTMP
                                End If
                            Else
                                ' An entry below the radio's revision replaces a newer one even
                                ' when the newer one is closer. Held +0.01 loses to a candidate at
                                ' -0.05.
                                SearchResult = i
                                iDIFF = iTMP
                            End If
                        Else 'iDIFF < 0
                            ' Once an older entry is held, newer candidates are skipped by jumping
                            ' straight to the index increment. Nothing after the Select is
                            ' bypassed.
                            If iTMP >= 0 Then GoTo DONE
                            ' Both distances are negative here, so comparing magnitudes picks the
                            ' entry nearest below the radio's revision. Ties keep the earlier
                            ' slot.
                            If Math.Abs(iTMP) < Math.Abs(iDIFF) Then
                                SearchResult = i
                                iDIFF = iTMP
                            End If
                        End If

                    End If
            End Select
' The label sits on the increment, so GoTo DONE simply moves on to the next slot. Moving the
' increment away from the label would leave the loop stuck on one slot after a jump.
DONE:       i += 1
        End While
        ' Treating the Integer count as a Boolean only compiles with Option Strict Off. On failure
        ' SearchResult is left untouched and still holds whatever the previous search stored.
        ' Callers must check the return value rather than read SearchResult.
        If matchCount Then
            ' SearchResult already holds the chosen slot. Nothing else is returned.
            SearchBy_Radio_Info = True
        Else
            ' Every failed lookup shows a modal message box. A caller that only wants to test
            ' whether a radio is supported still gets the dialog.
            MsgBox("This radio's ID is not found in list of supported Radios", MsgBoxStyle.Critical, "Radio ID Not Found!")
            ' Reached only after the modal message box has been closed.
            SearchBy_Radio_Info = False
        End If
    End Function

    ''' <summary>
    ''' Finds the catalogue entry named in a saved file's header, by exact Name and RadioType, and
    ''' stores its slot in SearchResult. Each Name and RadioType pair occurs once in the catalogue;
    ''' for example "R-447" with RadioType 52 is slot 43. On failure SearchResult keeps its previous
    ''' value and a modal message box is shown.
    ''' </summary>
    Public Function SearchBy_File_Info(ByRef fwrev As Single, ByRef RadioType As Byte, ByRef Name As String) As Boolean
        ' Signed distance of the held entry, catalogue minus file revision. Unlike
        ' SearchBy_Radio_Info, it is not rounded.
        Dim iDIFF As Single
        ' Starts at 0, so the first matching slot is taken without comparison.
        Dim matchCount As Integer = 0
        Dim i As Integer = 0
        ' Also scans slot 52, whose Name rebuilds to an empty string and whose RadioType is 0. A
        ' header with an empty Name and RadioType 0 would therefore match that unfilled slot.
        While i <= RadioListSize
            ' As in SearchBy_Radio_Info, the first match is recorded directly and later matches
            ' are weighed against it.
            Select Case matchCount
                Case 0
                    ' Only the catalogue side is trimmed, and RTrim removes spaces only. Name must
                    ' arrive without trailing spaces or NUL padding from a fixed-length header
                    ' field, or it never matches. The header holds 25 characters, so the catalogue
                    ' name is cut to 25 as well. New String on a Nothing array gives an empty
                    ' string, so the unfilled slot 52 compares as "".
                    If (Left(RTrim(New String(RadioList(i).Name)), 25) = Name) And (RadioList(i).RadioType = RadioType) Then
                        ' For a header holding RadioType 52 and the first 25 characters of the
                        ' 26-character catalogue name, the cut catalogue name equals the header
                        ' and slot 31 or 32 is chosen by name. iDIFF is that entry's revision
                        ' minus the file's.
                        iDIFF = RadioList(i).fwrev - fwrev
                        ' With the current catalogue, each Name and RadioType pair occurs once, so
                        ' this first match is always the result.
                        matchCount = 1
                        SearchResult = i
                    End If
                Case Else
                    ' The comparison is equality after the cut, not a prefix test, so a shorter
                    ' name never matches a longer one. String = follows Option Compare, which is
                    ' case-sensitive under the default Binary setting.
                    If (Left(RTrim(New String(RadioList(i).Name)), 25) = Name) And (RadioList(i).RadioType = RadioType) Then
                        matchCount = matchCount + 1
                        ' Unlike SearchBy_Radio_Info, this distance is a raw Single difference
                        ' with no rounding to hundredths.
                        Dim iTMP As Single = RadioList(i).fwrev - fwrev
                        ' While the held entry is at or above the file's revision, a closer entry
                        ' at or above replaces it, and an entry below the file's revision replaces
                        ' it outright.
                        If iDIFF >= 0 Then
                            ' Both entries are at or above the file's revision, so only a strictly
                            ' closer candidate takes over.
                            If iTMP >= 0 Then
                                If iTMP < iDIFF Then
                                    SearchResult = i
                                    iDIFF = iTMP
                                End If
                            Else
                                ' An entry below the file's revision takes the place of one at or
                                ' above it, whatever the distances.
                                SearchResult = i
                                iDIFF = iTMP
                            End If
                        Else 'iDIFF < 0
                            ' As in the device search, once an older entry is held, any candidate
                            ' at or above the file's revision is skipped.
                            If iTMP >= 0 Then GoTo DONE
                            If Math.Abs(iTMP) < Math.Abs(iTMP) Then
                                SearchResult = i
                                iDIFF = iTMP
                            End If
                        End If
                    End If
            End Select
' The jump target sits on the increment, so a skipped candidate simply moves the loop to the next
' slot.
DONE:       i += 1
        End While
        ' Like SearchBy_Radio_Info, this relies on Option Strict Off to treat the match count as a
        ' Boolean. On failure it leaves SearchResult as it was.
        If matchCount Then
            ' The caller gets the whole name back, as the catalogue has it.
            Name = RTrim(New String(RadioList(SearchResult).Name))
            ' Rebuilt from the chosen slot, so the Name handed back can be 26 characters where the
            ' header held only 25.
            SearchBy_File_Info = True
        Else
            ' Shown only when no slot matched. On this path Name is left exactly as the caller
            ' passed it.
            MsgBox("File Information not found in list of supported Radios", MsgBoxStyle.Critical, "Radio Not Supported!")
            SearchBy_File_Info = False
        End If
    End Function

    ''' <summary>
    ''' RadioList is declared with upper bound RadioListSize, so it has 53 slots, 0 through 52.
    ''' LoadRadioList fills 0 through 51, and slot 52 keeps its default values. SearchByDD_Index
    ''' scans only up to 51, while SearchBy_Radio_Info and SearchBy_File_Info scan up to 52. An
    ''' entry put in slot 52 would therefore be found from a radio or a file but never from the
    ''' drop-down.
    ''' </summary>
    Public RadioList(RadioListSize) As RadioListItemType
    ''' <summary>
    ''' These values are the Win32 process priority-class flags used with SetPriorityClass.
    ''' </summary>
    Enum PRIORITY_CLASS
        ''' <summary>
        ''' These are distinct single-bit values, from &amp;H20 to &amp;H100, so each value stands
        ''' alone rather than combining with the others.
        ''' </summary>
        NORMAL_PRIORITY_CLASS = &H20
        IDLE_PRIORITY_CLASS = &H40
        HIGH_PRIORITY_CLASS = &H80
        REALTIME_PRIORITY_CLASS = &H100
    End Enum
    ''' <summary>
    ''' Five independent arrays, each Nothing until it is allocated. The structure does nothing to
    ''' keep their lengths equal, so code filling them must size them together.
    ''' </summary>
    Structure Print_Data
        Dim P_data() As String
        Dim P_font() As System.Drawing.Font
        Dim P_brush() As System.Drawing.Brush
        Dim P_x() As Integer
        Dim P_y() As Integer
    End Structure
    ''' <summary>
    ''' The one shared instance. Its arrays start as Nothing.
    ''' </summary>
    Public P_Data As Print_Data
    'Building file path to the AppData folder to store user data
    Public AppPath As Object = System.Environment.GetFolderPath(System.Environment.SpecialFolder.ApplicationData) & "\DRADAFEN"
    'add control to limit program space more than erase to end of prom/flash
    Public NXDN_Srec_image(176128, 3) As Byte
    ''' <summary>
    ''' These flags start with the values shown each time the program runs. No code in this module
    ''' changes them.
    ''' </summary>
    Public ProgramAll As Boolean = False
    Public Echo3 As String
    Public strarg As String = ""
    Public EndofSRecord As Integer
    Public DoAutoRead As Boolean = False
    Public TerminalWinVis As Boolean = False
    Public DigitalAudioEn As Boolean = True
    ''' <summary>
    ''' These dialogs are single shared instances created when the module initializes. FileName and
    ''' Filter set by one form are still in place the next time another form shows the same dialog.
    ''' </summary>
    Public open_HEXFileDialog As New OpenFileDialog
    ''' <summary>
    ''' Built once when the module initializes and not updated afterwards. It is held as a String,
    ''' while AppPath holds the same path in an Object.
    ''' </summary>
    Public MyPath As String = System.Environment.GetFolderPath(System.Environment.SpecialFolder.ApplicationData) & "\DRADAFEN"
    ''' <summary>
    ''' Both paths come from the ProgramFilesX86 special folder and are fixed when the module
    ''' initializes.
    ''' </summary>
    Public MyPath2 As String = System.Environment.GetFolderPath(System.Environment.SpecialFolder.ProgramFilesX86) & "\Ralredor Programmer"
    Public MyPath3 As String = System.Environment.GetFolderPath(System.Environment.SpecialFolder.ProgramFilesX86) & "\DRADAFEN"
    ''' <summary>
    ''' A Short here but an Integer in IniDataType.CurrComPort. Copying from the record into this
    ''' field narrows the value.
    ''' </summary>
    Public CurrComPort As Short = 0
    ''' <summary>
    ''' USBComPort and ConnType also start at 0, the same default as CurrComPort.
    ''' </summary>
    Public USBComPort As Short = 0
    Public ConnType As Short = 0
    Public CurrFingerCode As String
    Public ProgCfg As Byte
    ''' <summary>
    ''' An Integer, the same as IniDataType.ComSpeed, so copying between them needs no conversion.
    ''' </summary>
    Public ComSpeed As Integer
    Public iniCfg1 As Byte
    Public iniCfg2 As Byte
    Public Reading As Boolean = False
    Public Read_Radio As Boolean = False
    Public WavFileLocation As String = ""
    Public SNDFileLocation As String = ""
    ''' <summary>
    ''' Nothing until it is ReDim'd. Indexing it before allocation raises a NullReferenceException.
    ''' </summary>
    Public ByteBuffer2() As Byte ' This one is not declared as an array because array size would be determined by the test gain number value.
    Public ModelName As String
    ''' <summary>
    ''' A Byte starting at 0, so it can hold only values 0 through 255.
    ''' </summary>
    Public ModelNumber As Byte = 0
    ''' <summary>
    ''' These flags share names or meanings with catalogue fields such as Base, CallBox, MURS and
    ''' R_Series. No code here copies between them, so they stay False until something else sets
    ''' them.
    ''' </summary>
    Public BaseStation As Boolean
    Public VHFmodel As Boolean
    Public CallBox As Boolean
    Public CAN As Boolean
    Public CAN_GMRS As Boolean
    Public MURS As Boolean
    Public R_Series As Boolean
    Public NRB_Series As Boolean
    ''' <summary>
    ''' Initialised to False explicitly, the same value a Boolean field would get by default.
    ''' </summary>
    Public Narr_3125_Model As Boolean = False
    Public UpdatedTable As Boolean = False
    Public AutoOn As Boolean
    Public comavail As Boolean
    ''' <summary>
    ''' The upper bound is 256, so there are 257 slots.
    ''' </summary>
    Public AvComPorts(256) As String
    Public TwoToneEncode As Boolean
    Public PQCDecodeEn As Boolean
    Public TwoToneDecode As Boolean
    Public DTMFEncode As Boolean
    Public SelCallEncode As Boolean
    Public ScanChan As Boolean
    Public Zfixed As Boolean
    Public NChanfixed As Boolean
    ''' <summary>
    ''' Compand is a Byte, like the catalogue field. Companding is a separate Boolean with no link
    ''' to it in this module.
    ''' </summary>
    Public Compand As Byte
    Public Companding As Boolean = False
    Public PWR_adj As Byte
    Public ProcType As Byte
    Public FamilyType As Byte
    ''' <summary>
    ''' A Short, the same type as RadioList.NFreqTable, so a catalogue value copies into it without
    ''' conversion.
    ''' </summary>
    Public N_Table_Freqs As Short
    Public SevenSerEn As Boolean
    Public WidebandEn As Boolean
    ''' <summary>
    ''' An Integer, while SearchByDD_Index takes a ByRef Short named Index. Passing this field
    ''' creates a Short temporary that is copied back after the call, and a value above 32767
    ''' overflows on the way in.
    ''' </summary>
    Public Index As Integer
    Public TblNumb As String
    ''' <summary>
    ''' Starts at 1, not 0, so the default selection is the first channel by that count.
    ''' </summary>
    Public chanselect As Short = 1
    ''' <summary>
    ''' An Integer like the catalogue field. Every entry holds 1024 there.
    ''' </summary>
    Public EepromBytes As Integer
    Public MaxChans As Short
    Public ModelDescription As String
    ''' <summary>
    ''' 255 is the largest value a Byte can hold.
    ''' </summary>
    Public PotSteps As Short = 255
    Public MyCancel As Boolean = False
    Public PassedString As String = ""
    Public NetworkReady As Boolean
    Public InBoot As Boolean = False
    Public CurrentOsVersion As String = ""
    Public OldValue As String
    Public AlignActiveFrame As String = ""
    ''' <summary>
    ''' A Byte, so any value above 255 overflows when assigned.
    ''' </summary>
    Public NowTuning As Byte
    Public TXing As Boolean = False
    Public msgtext As String
    Public msgtitle As String
    ''' <summary>
    ''' These three lengths are Bytes, so none of the lists they describe can be counted beyond 255.
    ''' </summary>
    Public UnitIDListLen As Byte
    Public GroupIDListLen As Byte
    Public StatusListLen As Byte
    Public KL25Processor As Boolean
    Public CY8C6Processor As Boolean
    Public MyLength As Integer
    Public DisRemindRing As Boolean
    ''' <summary>
    ''' Plain Integer constants with no relationship among them enforced by code.
    ''' </summary>
    Public Const NTABS As Integer = 2   'this is here to cover my issues
    Public Const NTABS2 As Integer = 32
    Public Const NTABS3 As Integer = 40
    Public Const NTABS4 As Integer = 50
    Public Const NTABS5 As Integer = 7
    Public Const NTABS6 As Integer = 20
    ''' <summary>
    ''' A Short count, unlike the 257-slot AvComPorts array. A count above 32767 cannot be stored.
    ''' </summary>
    Public NumofComs As Short
    Public Searching4Com As Boolean
    'ALLARIA 24 Bit EEPROM addresses

    Public Const EE_EFlag0 As Integer = 0
    Public Const EE_EFlag1 As Integer = 1
    Public Const EE_EFlag2 As Integer = 2
    Public Const EE_EFlag3 As Integer = 3
    Public Const EE_ZButton As Integer = 4
    Public Const EE_WeatherCh As Integer = 5
    Public Const EE_MaxChans As Integer = 6
    Public Const EE_CurrentChan As Integer = 7
    Public Const EE_InactivityTime As Integer = 8
    Public Const EE_ResetTime As Integer = 9
    Public Const EE_TurnOffToneDel As Integer = 10
    ''' <summary>
    ''' The next address is 14, so three bytes, 11 through 13, lie between this one and EE_ProgVol.
    ''' </summary>
    Public Const EE_EETot As Integer = 11
    Public Const EE_ProgVol As Integer = 14
    Public Const EE_BeepVol As Integer = 15
    ''' <summary>
    ''' The last address of this opening block is 17. The channel data starts at 32.
    ''' </summary>
    Public Const EE_CallToneDuration As Integer = 17

    'CHANNEL DATA
    Public Const EE_ChanStruct As Integer = 32
    Public Const EE_RX_QC1 As Integer = 36
    Public Const EE_TX_QC1 As Integer = 38
    ''' <summary>
    ''' The password address 187 is 35 above this one, and the address at 196 follows nine bytes
    ''' after the password.
    ''' </summary>
    Public Const EE_EECust As Integer = 152
    Public Const EE_Password As Integer = 187
    Public Const EE_FINGER As Integer = 196
    ''' <summary>
    ''' The scan-list length byte at 212 is 13 bytes above this address.
    ''' </summary>
    Public Const EE_EEDLFW As Integer = 199
    'Scanlist data Starts at 212
    Public Const EE_ScanListLen As Integer = 212 'EE_ScanListLen has list length value and list follows from EE_ScanList incremental +1
    ''' <summary>
    ''' The scan list occupies bytes 213 through 222, ten entries, ending where EE_Scan_ResDel
    ''' begins.
    ''' </summary>
    Public Const EE_ScanList As Integer = 213
    ''' <summary>
    ''' Directly after the ten scan-list bytes. The three following addresses run up to 226 with no
    ''' gaps.
    ''' </summary>
    Public Const EE_Scan_ResDel As Integer = 223
    Public Const EE_Scan_PrioScanLookTime As Integer = 224
    Public Const EE_Scan_ResDelAftTx As Integer = 225
    Public Const EE_Scan_Flag As Integer = 226

    ''' <summary>
    ''' The gaps in this block show the widths available to each field: two bytes at 319, 324, 326
    ''' and 328; one byte at 321, 322 and 323.
    ''' </summary>
    Public Const EE_NXDN_Flag0 As Integer = 318
    Public Const EE_SUID As Integer = 319
    Public Const EE_SQ_CallType As Integer = 321
    Public Const EE_RXRAN As Integer = 322
    Public Const EE_TXRAN As Integer = 323
    Public Const EE_RXGroupVoice As Integer = 324
    Public Const EE_DigitalPrimary As Integer = 326
    Public Const EE_DigitalSecondary As Integer = 328
    Public Const EE_DestID As Integer = 330
    ''' <summary>
    ''' 380, directly before EE_2ToneANI at 381.
    ''' </summary>
    Public Const EE_TwoToneEnStartDel As Integer = 380

    ''' <summary>
    ''' EE_2ToneANI_Table is 70 bytes above this address. EE_InbandDecode sits 10 bytes after the
    ''' table, and its flag byte 8 bytes after that.
    ''' </summary>
    Public Const EE_2ToneANI As Integer = 381
    Public Const EE_2ToneANI_Table As Integer = 451
    Public Const EE_InbandDecode As Integer = 461
    Public Const EE_InbandDecode_Flag0 As Integer = 469

    ''' <summary>
    ''' Declared before EE_ANI_Extended, yet EE_ANI_Extended's address of 360 is lower. Declaration
    ''' order here does not follow address order.
    ''' </summary>
    Public Const EE_ANI As Integer = 720
    Public Const EE_ANI_Extended As Integer = 360

    ''' <summary>
    ''' Three consecutive addresses, 800 to 802, each one byte apart.
    ''' </summary>
    Public Const EE_Selcall_Start_Dly As Integer = 800
    Public Const EE_Selcall_On_Time As Integer = 801
    Public Const EE_Selcall_Freq As Integer = 802
    ''' <summary>
    ''' The calibration block runs from 832 to 863. Several addresses are skipped, such as 835, 838
    ''' to 841, 847 and 852, which leaves room for wider fields.
    ''' </summary>
    Public Const EE_RefFreq1 As Integer = 832
    Public Const EE_SidetoneVolume As Integer = 833
    Public Const EE_LowCallToneDev_ As Integer = 834
    Public Const EE_TX_High_Pwr As Integer = 836 '12 bits, #FFF max
    Public Const EE_TX_Low_Pwr As Integer = 837 '12 bits #FFF max
    ''' <summary>
    ''' The narrow-band DTMF and QC deviations sit at 842 and 843, directly followed by 844.
    ''' </summary>
    Public Const EE_NB_DTMF_Dev As Integer = 842
    Public Const EE_NB_QC_Dev As Integer = 843
    Public Const EE_DigSN_DEV As Integer = 844 'Digital Central Station Number Deviation
    Public Const EE_NB_Voice_dev As Integer = 845
    Public Const EE_NB_Voice_QC_dev As Integer = 846
    Public Const EE_NB_RSSI_Open As Integer = 848 'not used on ALLARIA
    Public Const EE_NB_RSSI_Hyst As Integer = 849
    Public Const EE_WB_RSSI_Open As Integer = 850 'not used on ALLARIA
    Public Const EE_WB_RSSI_Hyst As Integer = 851
    Public Const EE_WB_Sq_Open As Integer = 853 'not used on ALLARIA
    Public Const EE_WB_Sq_Hyst As Integer = 854 'not used on ALLARIA
    Public Const EE_WB_DTMF_Dev As Integer = 855 'not used on ALLARIA
    Public Const EE_WB_QC_Dev As Integer = 856
    Public Const EE_WB_Voice_dev As Integer = 857
    Public Const EE_WB_Voice_QC_dev As Integer = 858
    ''' <summary>
    ''' 859 and 860 are adjacent, so each field has one byte.
    ''' </summary>
    Public Const EE_MicGain As Integer = 859
    Public Const EE_pga_gain As Integer = 860 'not used on ALLARIA
    ''' <summary>
    ''' The three DTMF timing addresses, 861, 862 and 863, end the live block. Their saved
    ''' counterparts are 893 to 895.
    ''' </summary>
    Public Const EE_DtmfDel As Integer = 861
    Public Const EE_DtmfOn As Integer = 862
    Public Const EE_DtmfOff As Integer = 863

    'NVM locations for EEprom debug parameters that may change depending on system performance measurements
    Public Const EE_Saved_RefFreq1 As Integer = 864
    ''' <summary>
    ''' Each saved address is its live counterpart plus 32. For example, 832 plus 32 gives 864, and
    ''' 834 plus 32 gives 866.
    ''' </summary>
    Public Const EE_Saved_LowCallToneDev_ As Integer = 866
    Public Const EE_Saved_TX_High_Pwr As Integer = 868 '12 bits, #FFF max
    Public Const EE_Saved_TX_Low_Pwr As Integer = 869 '12 bits #FFF max
    Public Const EE_Saved_NB_DTMF_Dev As Integer = 874 'not used on ALLARIA
    Public Const EE_Saved_NB_QC_Dev As Integer = 875
    ''' <summary>
    ''' 876 is 844 plus 32, the position that would otherwise hold a saved copy of EE_DigSN_DEV.
    ''' </summary>
    Public Const EE_RDA_RF_OUT As Integer = 876 'RDA Attenuator Setting
    Public Const EE_Saved_NB_Voice_dev As Integer = 877
    Public Const EE_Saved_NB_Voice_QC_dev As Integer = 878
    Public Const EE_Saved_NB_RSSI_Open As Integer = 880 'not used on ALLARIA
    Public Const EE_Saved_NB_RSSI_Hyst As Integer = 881
    Public Const EE_Saved_WB_RSSI_Open As Integer = 882 '*not used on ALLARIA
    Public Const EE_Saved_WB_RSSI_Hyst As Integer = 883 '*not used on ALLARIA
    Public Const EE_Saved_WB_Sq_Open As Integer = 885 'not used on ALLARIA
    Public Const EE_Saved_WB_Sq_Hyst As Integer = 886 'not used on ALLARIA
    Public Const EE_Saved_WB_DTMF_Dev As Integer = 887 'not used on ALLARIA
    Public Const EE_Saved_WB_QC_Dev As Integer = 888 '*not used on ALLARIA
    Public Const EE_Saved_WB_Voice_dev As Integer = 889
    Public Const EE_Saved_WB_Voice_QC_dev As Integer = 890
    Public Const EE_Saved_WB_QC_Dev_Slp As Integer = 891 '*not used on ALLARIA
    Public Const EE_Saved_WB_Voice_Dev_Slp As Integer = 892 '*not used on ALLARIA
    Public Const EE_Saved_DtmfDel As Integer = 893 '*not used on ALLARIA
    Public Const EE_Saved_DtmfOn As Integer = 894 '*not used on ALLARIA
    Public Const EE_Saved_DtmfOff As Integer = 895 '*not used on ALLARIA

    ''' <summary>
    ''' Four bytes, 896 to 899, lie before the FCC ID at 900.
    ''' </summary>
    Public Const EE_EERADMOD As Integer = 896
    ''' <summary>
    ''' Seven bytes from 900 up to the serial number at 907, then ten bytes up to 917.
    ''' </summary>
    Public Const EE_FCC_ID As Integer = 900
    Public Const EE_SERIALN As Integer = 907
    ''' <summary>
    ''' The two frequency fields at 917 and 919 are two bytes apart, as is the alignment frequency
    ''' at 921.
    ''' </summary>
    Public Const EE_RADFRQL As Integer = 917
    Public Const EE_RADFRQH As Integer = 919
    Public Const EE_ALGNFREQ As Integer = 921
    ''' <summary>
    ''' Seven bytes from 923 to 929 lie before the next address at 930.
    ''' </summary>
    Public Const EE_EEDOMYRWK As Integer = 923 'Date of Manufacture

    ''' <summary>
    ''' Thirty bytes separate this address from the two-tone table at 960, the highest address in
    ''' this module.
    ''' </summary>
    Public Const EE_IDCodeTableDef As Integer = 930

    'Two Tone Table
    Public Const EE_TwoToneTable As Integer = 960 ' programming follows in subroutines

    'Global variables used to cross connect different forms in this program
    Public openFileDialog1 As New OpenFileDialog
    ''' <summary>
    ''' Like open_HEXFileDialog, these dialogs are single shared instances created when the module
    ''' initializes. Settings left by one use carry over to the next.
    ''' </summary>
    Public open_FW_FileDialog As New OpenFileDialog
    ''' <summary>
    ''' The shared save dialog keeps its last FileName and Filter between uses, just as the open
    ''' dialogs do.
    ''' </summary>
    Public SaveFileDialog1 As New SaveFileDialog


End Module
