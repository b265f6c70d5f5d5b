' Builds and interprets the radio's channel tables held in RadioData. Init_Freq_Table_NB2 resizes
' and refills the frequency and bandwidth arrays according to the VHFmodel, CAN, MURS, CAN_GMRS
' and UpdatedTable flags, and Init_TwoTone_Table fills nine fixed two-tone entries. dot_star_tag
' works in the other direction: given a frequency, it returns a channel number, the formatted
' frequency and, for some channels, a colour or letter label. It reads the same CAN and CAN_GMRS
' flags, so the numbers it gives line up with the table built under those flag values.
' Init_Channels loads a model's default data file, then converts the buffer and loads the form,
' returning False if the file cannot be read.
Partial Public Class frmMain
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Writes entries 0 to 8 of TwoToneTable without resizing it, so the array must already hold at
    ''' least nine elements or the first out-of-range index throws. Every entry gets RingTone and
    ''' Xpond set, MonTrip cleared and both durations set to 32; only the tone pair differs from
    ''' entry to entry.
    ''' </summary>
    Public Sub Init_TwoTone_Table()
        '                      T/M/X                  Tone 1 duration Tone 2 duration
        RadioData.TwoToneTable(0).RingTone = True : RadioData.TwoToneTable(0).MonTrip = False : RadioData.TwoToneTable(0).Xpond = True
        ' Entries 0 to 7 raise both tones together, for example entry 0 pairs 330.5 with 569.1 and
        ' entry 1 pairs 349 with 600.9.
        RadioData.TwoToneTable(0).Tone1 = 330.5 : RadioData.TwoToneTable(0).Duration1 = 32 : RadioData.TwoToneTable(0).Tone2 = 569.1 : RadioData.TwoToneTable(0).Duration2 = 32
        RadioData.TwoToneTable(1).RingTone = True : RadioData.TwoToneTable(1).MonTrip = False : RadioData.TwoToneTable(1).Xpond = True
        RadioData.TwoToneTable(1).Tone1 = 349 : RadioData.TwoToneTable(1).Duration1 = 32 : RadioData.TwoToneTable(1).Tone2 = 600.9 : RadioData.TwoToneTable(1).Duration2 = 32
        RadioData.TwoToneTable(2).RingTone = True : RadioData.TwoToneTable(2).MonTrip = False : RadioData.TwoToneTable(2).Xpond = True
        RadioData.TwoToneTable(2).Tone1 = 368.5 : RadioData.TwoToneTable(2).Duration1 = 32 : RadioData.TwoToneTable(2).Tone2 = 634.5 : RadioData.TwoToneTable(2).Duration2 = 32
        RadioData.TwoToneTable(3).RingTone = True : RadioData.TwoToneTable(3).MonTrip = False : RadioData.TwoToneTable(3).Xpond = True
        RadioData.TwoToneTable(3).Tone1 = 389 : RadioData.TwoToneTable(3).Duration1 = 32 : RadioData.TwoToneTable(3).Tone2 = 669.9 : RadioData.TwoToneTable(3).Duration2 = 32
        RadioData.TwoToneTable(4).RingTone = True : RadioData.TwoToneTable(4).MonTrip = False : RadioData.TwoToneTable(4).Xpond = True
        RadioData.TwoToneTable(4).Tone1 = 410.8 : RadioData.TwoToneTable(4).Duration1 = 32 : RadioData.TwoToneTable(4).Tone2 = 707.3 : RadioData.TwoToneTable(4).Duration2 = 32
        RadioData.TwoToneTable(5).RingTone = True : RadioData.TwoToneTable(5).MonTrip = False : RadioData.TwoToneTable(5).Xpond = True
        RadioData.TwoToneTable(5).Tone1 = 433.7 : RadioData.TwoToneTable(5).Duration1 = 32 : RadioData.TwoToneTable(5).Tone2 = 746.8 : RadioData.TwoToneTable(5).Duration2 = 32
        RadioData.TwoToneTable(6).RingTone = True : RadioData.TwoToneTable(6).MonTrip = False : RadioData.TwoToneTable(6).Xpond = True
        RadioData.TwoToneTable(6).Tone1 = 457.9 : RadioData.TwoToneTable(6).Duration1 = 32 : RadioData.TwoToneTable(6).Tone2 = 788.5 : RadioData.TwoToneTable(6).Duration2 = 32
        RadioData.TwoToneTable(7).RingTone = True : RadioData.TwoToneTable(7).MonTrip = False : RadioData.TwoToneTable(7).Xpond = True
        RadioData.TwoToneTable(7).Tone1 = 483.5 : RadioData.TwoToneTable(7).Duration1 = 32 : RadioData.TwoToneTable(7).Tone2 = 832.5 : RadioData.TwoToneTable(7).Duration2 = 32
        RadioData.TwoToneTable(8).RingTone = True : RadioData.TwoToneTable(8).MonTrip = False : RadioData.TwoToneTable(8).Xpond = True
        ' Entry 8 breaks the upward series by combining tone 1 of entry 0 (330.5) with tone 2 of
        ' entry 1 (600.9).
        RadioData.TwoToneTable(8).Tone1 = 330.5 : RadioData.TwoToneTable(8).Duration1 = 32 : RadioData.TwoToneTable(8).Tone2 = 600.9 : RadioData.TwoToneTable(8).Duration2 = 32


    End Sub

    '// Frequency table
    Public Sub Init_Freq_Table_NB2()
        Dim index As Integer

        ' ReDim without Preserve creates fresh 123-element arrays (indices 0 to 122), so every
        ' entry from an earlier call is dropped and any index this method does not write keeps its
        ' type's default value.
        ReDim RadioData.BWTable(122)
        ReDim RadioData.FreqTable(122)
        index = 0

        ' Marks every slot True in BWTable before any branch runs; the branches below clear only
        ' the entries they name, so all other slots, used or not, stay True.
        Do
            RadioData.BWTable(index) = True
            index = index + 1
        Loop While index <= 122
        ' CAN is tested before MURS, so a model with both flags set gets the two-entry CAN table
        ' and never the MURS one. Each special branch leaves with Exit Sub, so the default VHF
        ' list below is written only when neither flag is set.
        If VHFmodel Then
            If CAN Then
                RadioData.FreqTable(0) = 151.055 : RadioData.FreqTable(1) = 151.115
                ' Only these two entries are marked False; indices 2 to 122 stay True and their
                ' frequencies keep the default value.
                RadioData.BWTable(0) = False : RadioData.BWTable(1) = False
                Exit Sub
            End If
            If MURS Then
                ' 154.6 and 154.57 appear twice, at indices 0 and 1 and again at 5 and 6, and only
                ' indices 0 and 1 get BWTable False. dot_star_tag tells these two frequencies
                ' apart only by its bw argument, giving a Dot label for bw 0 and MURS otherwise.
                RadioData.FreqTable(0) = 154.6 : RadioData.FreqTable(1) = 154.57 : RadioData.FreqTable(2) = 151.82 : RadioData.FreqTable(3) = 151.88 : RadioData.FreqTable(4) = 151.94 : RadioData.FreqTable(5) = 154.6 : RadioData.FreqTable(6) = 154.57
                RadioData.BWTable(0) = False : RadioData.BWTable(1) = False
                Exit Sub
            End If
            ' Fills indices 0 to 28 and leaves every BWTable entry True. dot_star_tag numbers
            ' indices 0 to 15 as index + 3 (151.625 at index 0 gives 03) and indices 16 to 28 as
            ' index + 8 (152.9 at index 28 gives 36).
            RadioData.FreqTable(0) = 151.625 : RadioData.FreqTable(1) = 151.955 : RadioData.FreqTable(2) = 151.925 : RadioData.FreqTable(3) = 154.54 : RadioData.FreqTable(4) = 154.515 : RadioData.FreqTable(5) = 154.655 : RadioData.FreqTable(6) = 151.685
            RadioData.FreqTable(7) = 151.715 : RadioData.FreqTable(8) = 151.775 : RadioData.FreqTable(9) = 151.805 : RadioData.FreqTable(10) = 151.835 : RadioData.FreqTable(11) = 151.895 : RadioData.FreqTable(12) = 154.49 : RadioData.FreqTable(13) = 151.655 : RadioData.FreqTable(14) = 151.745 : RadioData.FreqTable(15) = 151.865 : RadioData.FreqTable(16) = 151.7 : RadioData.FreqTable(17) = 151.76
            RadioData.FreqTable(18) = 152.7 : RadioData.FreqTable(19) = 152.885 : RadioData.FreqTable(20) = 152.915 : RadioData.FreqTable(21) = 152.945
            RadioData.FreqTable(22) = 151.5125 : RadioData.FreqTable(23) = 154.5275
            RadioData.FreqTable(24) = 153.005
            RadioData.FreqTable(25) = 158.4 : RadioData.FreqTable(26) = 158.4075

            RadioData.FreqTable(27) = 154.5475 : RadioData.FreqTable(28) = 152.9
        Else
            ' The UHF side also checks CAN before CAN_GMRS, so CAN wins when both are set. The CAN
            ' list holds two entries with BWTable False, which dot_star_tag numbers 01 and 02.
            If CAN Then
                RadioData.FreqTable(0) = 458.6625
                RadioData.FreqTable(1) = 469.2625
                RadioData.BWTable(0) = False : RadioData.BWTable(1) = False
                Exit Sub
            End If
            ' Holds 15 entries at indices 0 to 14 and clears no BWTable flags. dot_star_tag
            ' numbers indices 0 to 6 as index + 1 and indices 7 to 14 as index + 8 (462.55 at
            ' index 7 gives 15), and labels each of them Canada GMRS while CAN_GMRS is set.
            If CAN_GMRS Then
                RadioData.FreqTable(0) = 462.5625
                RadioData.FreqTable(1) = 462.5875
                RadioData.FreqTable(2) = 462.6125
                RadioData.FreqTable(3) = 462.6375
                RadioData.FreqTable(4) = 462.6625
                RadioData.FreqTable(5) = 462.6875
                RadioData.FreqTable(6) = 462.7125
                RadioData.FreqTable(7) = 462.55
                RadioData.FreqTable(8) = 462.575
                RadioData.FreqTable(9) = 462.6
                RadioData.FreqTable(10) = 462.625
                RadioData.FreqTable(11) = 462.65
                RadioData.FreqTable(12) = 462.675
                RadioData.FreqTable(13) = 462.7
                RadioData.FreqTable(14) = 462.725
                Exit Sub
            End If
            ' Default UHF list. With CAN and CAN_GMRS both off, dot_star_tag gives the entry at
            ' index i the number i + 9, for example 469.2625 at index 0 gives 09 and 457.8625 at
            ' index 111 gives 120.
            RadioData.FreqTable(0) = 469.2625
            RadioData.FreqTable(1) = 462.575
            RadioData.FreqTable(2) = 462.625
            RadioData.FreqTable(3) = 462.675
            RadioData.FreqTable(4) = 464.325
            RadioData.FreqTable(5) = 464.825
            RadioData.FreqTable(6) = 469.5
            RadioData.FreqTable(7) = 469.55
            RadioData.FreqTable(8) = 463.2625
            RadioData.FreqTable(9) = 464.9125
            RadioData.FreqTable(10) = 464.6
            RadioData.FreqTable(11) = 464.7
            RadioData.FreqTable(12) = 462.725
            RadioData.FreqTable(13) = 464.5
            RadioData.FreqTable(14) = 464.55
            RadioData.FreqTable(15) = 467.7625
            RadioData.FreqTable(16) = 467.8125
            RadioData.FreqTable(17) = 467.85
            RadioData.FreqTable(18) = 467.875
            RadioData.FreqTable(19) = 467.9
            RadioData.FreqTable(20) = 467.925
            RadioData.FreqTable(21) = 461.0375
            RadioData.FreqTable(22) = 461.0625
            RadioData.FreqTable(23) = 461.0875
            RadioData.FreqTable(24) = 461.1125
            RadioData.FreqTable(25) = 461.1375
            RadioData.FreqTable(26) = 461.1625
            RadioData.FreqTable(27) = 461.1875
            RadioData.FreqTable(28) = 461.2125
            RadioData.FreqTable(29) = 461.2375
            RadioData.FreqTable(30) = 461.2625
            RadioData.FreqTable(31) = 461.2875
            RadioData.FreqTable(32) = 461.3125
            RadioData.FreqTable(33) = 461.3375
            RadioData.FreqTable(34) = 461.3625
            RadioData.FreqTable(35) = 462.7625
            RadioData.FreqTable(36) = 462.7875
            RadioData.FreqTable(37) = 462.8125
            RadioData.FreqTable(38) = 462.8375
            RadioData.FreqTable(39) = 462.8625
            RadioData.FreqTable(40) = 462.8875
            RadioData.FreqTable(41) = 462.9125
            RadioData.FreqTable(42) = 464.4875
            RadioData.FreqTable(43) = 464.5125
            RadioData.FreqTable(44) = 464.5375
            RadioData.FreqTable(45) = 464.5625
            RadioData.FreqTable(46) = 466.0375
            RadioData.FreqTable(47) = 466.0625
            RadioData.FreqTable(48) = 466.0875
            RadioData.FreqTable(49) = 466.1125
            RadioData.FreqTable(50) = 466.1375
            RadioData.FreqTable(51) = 466.1625
            RadioData.FreqTable(52) = 466.1875
            RadioData.FreqTable(53) = 466.2125
            RadioData.FreqTable(54) = 466.2375
            RadioData.FreqTable(55) = 466.2625
            RadioData.FreqTable(56) = 466.2875
            RadioData.FreqTable(57) = 466.3125
            RadioData.FreqTable(58) = 466.3375
            RadioData.FreqTable(59) = 466.3625
            RadioData.FreqTable(60) = 467.7875
            RadioData.FreqTable(61) = 467.8375
            RadioData.FreqTable(62) = 467.8625
            RadioData.FreqTable(63) = 467.8875
            RadioData.FreqTable(64) = 467.9125
            RadioData.FreqTable(65) = 469.4875
            RadioData.FreqTable(66) = 469.5125
            RadioData.FreqTable(67) = 469.5375
            RadioData.FreqTable(68) = 469.5625
            RadioData.FreqTable(69) = 462.1875
            RadioData.FreqTable(70) = 462.4625
            RadioData.FreqTable(71) = 462.4875
            RadioData.FreqTable(72) = 462.5125
            RadioData.FreqTable(73) = 467.1875
            RadioData.FreqTable(74) = 467.4625
            RadioData.FreqTable(75) = 467.4875
            RadioData.FreqTable(76) = 467.5125
            RadioData.FreqTable(77) = 451.1875
            RadioData.FreqTable(78) = 451.2375
            RadioData.FreqTable(79) = 451.2875
            RadioData.FreqTable(80) = 451.3375
            RadioData.FreqTable(81) = 451.4375
            RadioData.FreqTable(82) = 451.5375
            RadioData.FreqTable(83) = 451.6375
            RadioData.FreqTable(84) = 452.3125
            RadioData.FreqTable(85) = 452.5375
            RadioData.FreqTable(86) = 452.4125
            RadioData.FreqTable(87) = 452.5125
            RadioData.FreqTable(88) = 452.7625
            RadioData.FreqTable(89) = 452.8625
            RadioData.FreqTable(90) = 456.1875
            RadioData.FreqTable(91) = 456.2375
            RadioData.FreqTable(92) = 456.2875
            RadioData.FreqTable(93) = 468.2125
            RadioData.FreqTable(94) = 468.2625
            RadioData.FreqTable(95) = 468.3125
            RadioData.FreqTable(96) = 468.3625
            RadioData.FreqTable(97) = 468.4125
            RadioData.FreqTable(98) = 468.4625
            RadioData.FreqTable(99) = 468.5125
            RadioData.FreqTable(100) = 468.5625
            RadioData.FreqTable(101) = 468.6125
            RadioData.FreqTable(102) = 468.6625
            RadioData.FreqTable(103) = 456.3375
            RadioData.FreqTable(104) = 456.4375
            RadioData.FreqTable(105) = 456.5375
            RadioData.FreqTable(106) = 456.6375
            RadioData.FreqTable(107) = 457.3125
            RadioData.FreqTable(108) = 457.4125
            RadioData.FreqTable(109) = 457.5125
            RadioData.FreqTable(110) = 457.7625
            RadioData.FreqTable(111) = 457.8625
            ' UpdatedTable decides the tail. When it is set, 464.8375 sits at index 112 and index
            ' 113 keeps the default value. Otherwise 461.3175 takes index 112 and 464.8375 moves
            ' to 113. dot_star_tag numbers 464.8375 as 122 either way, which equals index + 9 only
            ' in the non-updated list.
            If UpdatedTable Then
                RadioData.FreqTable(112) = 464.8375
            Else
                RadioData.FreqTable(112) = 461.3175
                RadioData.FreqTable(113) = 464.8375
            End If

        End If
    End Sub

    ''' <summary>
    ''' Builds the file name from the StartupPath folder, the selected RadioList entry's DefNamePref
    ''' with trailing spaces removed, and "_default.rdf". For a DefNamePref of "ABC  ", the file is
    ''' ABC_default.rdf in that folder, and SearchResult must index a valid RadioList entry. Returns
    ''' False as soon as readData fails, skipping both follow-up steps.
    ''' </summary>
    Private Function Init_Channels() As Boolean

        '// **************************************************************************************************
        '// ** LOAD THE MODEL'S DEFAULT DATA FILE
        '// **************************************************************************************************

        If Not readData(RadioData, Application.StartupPath & "\" & RTrim(RadioList(SearchResult).DefNamePref) & "_default.rdf") Then
            Return False
        End If

        ' InBuftoRadioData runs before LoadMainFormData, so the form is filled after the
        ' conversion from inbuf. This pair runs only after readData reports success.
        InBuftoRadioData(inbuf)
        LoadMainFormData()

        Return True

    End Function

    ''' <summary>
    ''' Looks the frequency up by exact equality in one long If chain, where the first match wins.
    ''' The result is the number as at least two digits, two spaces, FormatFreq's text and, when a
    ''' label applies, two more spaces and the label. dst_Tble gets the same number text. dst_Tag
    ''' gets the label with one leading space, but only when a label applies; otherwise it keeps the
    ''' caller's value. For 154.6 with bw 0, the result starts "01  ", dst_Tble is "01" and dst_Tag
    ''' is " Green Dot".
    ''' </summary>
    Public Function dot_star_tag(ByVal frequency As Single, ByVal bw As Byte, Optional ByRef dst_Tble As String = "", Optional ByRef dst_Tag As String = "") As String
        ' Stays 0 when no branch matches, so an unknown frequency returns "00" with no label
        ' rather than failing.
        Dim dsnumber As Integer = 0
        Dim new_dst_Tag As String

        ' Built first so that every branch only appends; FormatFreq's text is in the result
        ' whether or not a label follows.
        new_dst_Tag = "  " & FormatFreq(frequency)

        ' Each test compares a Single with an F-suffixed literal, so a match needs the identical
        ' Single value. A Double handed in is converted to Single first, and a value off by even
        ' the last bit falls through to 00.
        If frequency = 151.625F Then
            dst_Tag = " Red Dot"
            new_dst_Tag = new_dst_Tag & "  Red Dot"
            dsnumber = 3
        ElseIf frequency = 151.82F Then
            dst_Tag = " MURS"
            new_dst_Tag = new_dst_Tag & "  MURS"
            dsnumber = 19
        ElseIf frequency = 151.88F Then
            dst_Tag = " MURS"
            new_dst_Tag = new_dst_Tag & "  MURS"
            dsnumber = 20
        ElseIf frequency = 151.94F Then
            dst_Tag = " MURS"
            new_dst_Tag = new_dst_Tag & "  MURS"
            dsnumber = 21
        ElseIf frequency = 151.955F Then
            dst_Tag = " Purple Dot"
            new_dst_Tag = new_dst_Tag & "  Purple Dot"
            dsnumber = 4
        ElseIf frequency = 154.57F Then
            If bw = 0 Then
                dst_Tag = " Blue Dot"
                new_dst_Tag = new_dst_Tag & "  Blue Dot"
                dsnumber = 2
            Else
                dst_Tag = " MURS"
                new_dst_Tag = new_dst_Tag & "  MURS"
                dsnumber = 23
            End If
        ElseIf frequency = 154.6F Then
            If bw = 0 Then
                dst_Tag = " Green Dot"
                new_dst_Tag = new_dst_Tag & "  Green Dot"
                dsnumber = 1
            Else
                dst_Tag = " MURS"
                new_dst_Tag = new_dst_Tag & "  MURS"
                dsnumber = 22
            End If
        ElseIf frequency = 151.925F Then
            dsnumber = 5
        ElseIf frequency = 154.54F Then
            dsnumber = 6
        ElseIf frequency = 154.515F Then
            dsnumber = 7
        ElseIf frequency = 154.655F Then
            dsnumber = 8
        ElseIf frequency = 151.685F Then
            dsnumber = 9
        ElseIf frequency = 151.715F Then
            dsnumber = 10
        ElseIf frequency = 151.775F Then
            dsnumber = 11
        ElseIf frequency = 151.805F Then
            dsnumber = 12
        ElseIf frequency = 151.835F Then
            dsnumber = 13
        ElseIf frequency = 151.895F Then
            dsnumber = 14
        ElseIf frequency = 154.49F Then
            dsnumber = 15
        ElseIf frequency = 151.655F Then
            dsnumber = 16
        ElseIf frequency = 151.745F Then
            dsnumber = 17
        ElseIf frequency = 151.865F Then
            dsnumber = 18
        ElseIf frequency = 151.7F Then
            dsnumber = 24
        ElseIf frequency = 151.76F Then
            dsnumber = 25
        ElseIf frequency = 152.7F Then
            dsnumber = 26
        ElseIf frequency = 152.885F Then
            dsnumber = 27
        ElseIf frequency = 152.915F Then
            dsnumber = 28
        ElseIf frequency = 152.945F Then
            dsnumber = 29
        ElseIf frequency = 151.5125F Then
            dsnumber = 30
        ElseIf frequency = 154.5275F Then
            dsnumber = 31
        ElseIf frequency = 153.005F Then
            dsnumber = 32
        ElseIf frequency = 158.4F Then
            dsnumber = 33
        ElseIf frequency = 158.4075F Then
            dsnumber = 34
        ElseIf frequency = 151.055F Then
            ' CAN changes only this frequency among the VHF entries: 01 with CAN set, 35 without.
            ' 151.115, 154.1 and 158.94 give 02, 01 and 02 regardless of flags.
            If CAN Then dsnumber = 1 Else dsnumber = 35
        ElseIf frequency = 151.115F Then
            dsnumber = 2
        ElseIf frequency = 154.1F Then
            dsnumber = 1
        ElseIf frequency = 158.94F Then
            dsnumber = 2
        ElseIf frequency = 154.5475F Then
            dsnumber = 35
        ElseIf frequency = 152.9F Then
            dsnumber = 36

        ElseIf frequency = 458.6625F Then
            dsnumber = 1
        ElseIf frequency = 469.2625F Then
            ' The CAN flag picks 02, matching the two-entry CAN list, or 09, which is index 0 + 9
            ' in the default UHF list.
            If CAN Then dsnumber = 2 Else dsnumber = 9
        ElseIf frequency = 462.575F Then
            ' With CAN_GMRS set, 462.575, 462.625, 462.675 and 462.725 take the Canada GMRS
            ' numbers 16, 18, 20 and 22, matching their positions in that list. Without the flag
            ' they keep the default-list numbers 10, 11, 12 and 21, and only the first three carry
            ' a Dot label.
            If CAN_GMRS Then
                dst_Tag = " Canada GMRS"
                new_dst_Tag = new_dst_Tag & "  Canada GMRS"
                dsnumber = 16
            Else
                dst_Tag = " White Dot"
                new_dst_Tag = new_dst_Tag & "  White Dot"
                dsnumber = 10
            End If
        ElseIf frequency = 462.625F Then
            If CAN_GMRS Then
                dst_Tag = " Canada GMRS"
                new_dst_Tag = new_dst_Tag & "  Canada GMRS"
                dsnumber = 18
            Else
                dst_Tag = " Black Dot"
                new_dst_Tag = new_dst_Tag & "  Black Dot"
                dsnumber = 11
            End If
        ElseIf frequency = 462.675F Then
            If CAN_GMRS Then
                dst_Tag = " Canada GMRS"
                new_dst_Tag = new_dst_Tag & "  Canada GMRS"
                dsnumber = 20
            Else
                dst_Tag = " Orange Dot"
                new_dst_Tag = new_dst_Tag & "  Orange Dot"
                dsnumber = 12
            End If
        ElseIf frequency = 464.325F Then
            dsnumber = 13
        ElseIf frequency = 464.825F Then
            dsnumber = 14
        ElseIf frequency = 469.5F Then
            dsnumber = 15
        ElseIf frequency = 469.55F Then
            dsnumber = 16
        ElseIf frequency = 463.2625F Then
            dsnumber = 17
        ElseIf frequency = 464.9125F Then
            dsnumber = 18
        ElseIf frequency = 464.6F Then
            dsnumber = 19
        ElseIf frequency = 464.7F Then
            dsnumber = 20
        ElseIf frequency = 462.725F Then
            If CAN_GMRS Then
                dst_Tag = " Canada GMRS"
                new_dst_Tag = new_dst_Tag & "  Canada GMRS"
                dsnumber = 22
            Else
                dsnumber = 21
            End If

        ElseIf frequency = 464.5F Then
            ' The Brown Dot and Yellow Dot labels here depend on no flag, unlike the four
            ' frequencies above.
            dst_Tag = " Brown Dot"
            new_dst_Tag = new_dst_Tag & "  Brown Dot"
            dsnumber = 22
        ElseIf frequency = 464.55F Then
            dst_Tag = " Yellow Dot"
            new_dst_Tag = new_dst_Tag & "  Yellow Dot"
            dsnumber = 23
            '## 24 - 33 START: UHF Neighbor Repeater Pairs ##
        ElseIf frequency = 467.7625F Then
            ' The two letters and the four Star labels cover 467.7625 to 467.925, numbers 24 to
            ' 29. Every later branch down to 464.8375 sets a number only.
            dst_Tag = " J"
            new_dst_Tag = new_dst_Tag & "  J"
            dsnumber = 24
        ElseIf frequency = 467.8125F Then
            dst_Tag = " K"
            new_dst_Tag = new_dst_Tag & "  K"
            dsnumber = 25
        ElseIf frequency = 467.85F Then
            dst_Tag = " Silver Star"
            new_dst_Tag = new_dst_Tag & "  Silver Star"
            dsnumber = 26
        ElseIf frequency = 467.875F Then
            dst_Tag = " Gold Star"
            new_dst_Tag = new_dst_Tag & "  Gold Star"
            dsnumber = 27
        ElseIf frequency = 467.9F Then
            dst_Tag = " Red Star"
            new_dst_Tag = new_dst_Tag & "  Red Star"
            dsnumber = 28
        ElseIf frequency = 467.925F Then
            dst_Tag = " Blue Star"
            new_dst_Tag = new_dst_Tag & "  Blue Star"
            dsnumber = 29
        ElseIf frequency = 461.0375F Then
            dsnumber = 30
        ElseIf frequency = 461.0625F Then
            dsnumber = 31
        ElseIf frequency = 461.0875F Then
            dsnumber = 32
        ElseIf frequency = 461.1125F Then
            dsnumber = 33
        ElseIf frequency = 461.1375F Then
            dsnumber = 34
        ElseIf frequency = 461.1625F Then
            dsnumber = 35
        ElseIf frequency = 461.1875F Then
            dsnumber = 36
        ElseIf frequency = 461.2125F Then
            dsnumber = 37
        ElseIf frequency = 461.2375F Then
            dsnumber = 38
        ElseIf frequency = 461.2625F Then
            dsnumber = 39
        ElseIf frequency = 461.2875F Then
            dsnumber = 40
        ElseIf frequency = 461.3125F Then
            dsnumber = 41
        ElseIf frequency = 461.3375F Then
            dsnumber = 42
        ElseIf frequency = 461.3625F Then
            dsnumber = 43
        ElseIf frequency = 462.7625F Then
            dsnumber = 44
        ElseIf frequency = 462.7875F Then
            dsnumber = 45
        ElseIf frequency = 462.8125F Then
            dsnumber = 46
        ElseIf frequency = 462.8375F Then
            dsnumber = 47
        ElseIf frequency = 462.8625F Then
            dsnumber = 48
        ElseIf frequency = 462.8875F Then
            dsnumber = 49
        ElseIf frequency = 462.9125F Then
            dsnumber = 50
        ElseIf frequency = 464.4875F Then
            dsnumber = 51
        ElseIf frequency = 464.5125F Then
            dsnumber = 52
        ElseIf frequency = 464.5375F Then
            dsnumber = 53
        ElseIf frequency = 464.5625F Then
            dsnumber = 54
        ElseIf frequency = 466.0375F Then
            dsnumber = 55
        ElseIf frequency = 466.0625F Then
            dsnumber = 56
        ElseIf frequency = 466.0875F Then
            dsnumber = 57
        ElseIf frequency = 466.1125F Then
            dsnumber = 58
        ElseIf frequency = 466.1375F Then
            dsnumber = 59
        ElseIf frequency = 466.1625F Then
            dsnumber = 60
        ElseIf frequency = 466.1875F Then
            dsnumber = 61
        ElseIf frequency = 466.2125F Then
            dsnumber = 62
        ElseIf frequency = 466.2375F Then
            dsnumber = 63
        ElseIf frequency = 466.2625F Then
            dsnumber = 64
        ElseIf frequency = 466.2875F Then
            dsnumber = 65
        ElseIf frequency = 466.3125F Then
            dsnumber = 66
        ElseIf frequency = 466.3375F Then
            dsnumber = 67
        ElseIf frequency = 466.3625F Then
            dsnumber = 68
        ElseIf frequency = 467.7875F Then
            dsnumber = 69
        ElseIf frequency = 467.8375F Then
            dsnumber = 70
        ElseIf frequency = 467.8625F Then
            dsnumber = 71
        ElseIf frequency = 467.8875F Then
            dsnumber = 72
        ElseIf frequency = 467.9125F Then
            dsnumber = 73
        ElseIf frequency = 469.4875F Then
            dsnumber = 74
        ElseIf frequency = 469.5125F Then
            dsnumber = 75
        ElseIf frequency = 469.5375F Then
            dsnumber = 76
        ElseIf frequency = 469.5625F Then
            dsnumber = 77
        ElseIf frequency = 462.1875F Then
            dsnumber = 78
        ElseIf frequency = 462.4625F Then
            dsnumber = 79
        ElseIf frequency = 462.4875F Then
            dsnumber = 80
        ElseIf frequency = 462.5125F Then
            dsnumber = 81
        ElseIf frequency = 467.1875F Then
            dsnumber = 82
        ElseIf frequency = 467.4625F Then
            dsnumber = 83
        ElseIf frequency = 467.4875F Then
            dsnumber = 84
        ElseIf frequency = 467.5125F Then
            dsnumber = 85
        ElseIf frequency = 451.1875F Then
            dsnumber = 86
        ElseIf frequency = 451.2375F Then
            dsnumber = 87
        ElseIf frequency = 451.2875F Then
            dsnumber = 88
        ElseIf frequency = 451.3375F Then
            dsnumber = 89
        ElseIf frequency = 451.4375F Then
            dsnumber = 90
        ElseIf frequency = 451.5375F Then
            dsnumber = 91
        ElseIf frequency = 451.6375F Then
            dsnumber = 92
        ElseIf frequency = 452.3125F Then
            dsnumber = 93
        ElseIf frequency = 452.5375F Then
            dsnumber = 94
        ElseIf frequency = 452.4125F Then
            dsnumber = 95
        ElseIf frequency = 452.5125F Then
            dsnumber = 96
        ElseIf frequency = 452.7625F Then
            dsnumber = 97
        ElseIf frequency = 452.8625F Then
            dsnumber = 98
        ElseIf frequency = 456.1875F Then
            dsnumber = 99
        ElseIf frequency = 456.2375F Then
            dsnumber = 100
        ElseIf frequency = 456.2875F Then
            dsnumber = 101
        ElseIf frequency = 468.2125F Then
            dsnumber = 102
        ElseIf frequency = 468.2625F Then
            dsnumber = 103
        ElseIf frequency = 468.3125F Then
            dsnumber = 104
        ElseIf frequency = 468.3625F Then
            dsnumber = 105
        ElseIf frequency = 468.4125F Then
            dsnumber = 106
        ElseIf frequency = 468.4625F Then
            dsnumber = 107
        ElseIf frequency = 468.5125F Then
            dsnumber = 108
        ElseIf frequency = 468.5625F Then
            dsnumber = 109
        ElseIf frequency = 468.6125F Then
            dsnumber = 110
        ElseIf frequency = 468.6625F Then
            dsnumber = 111
        ElseIf frequency = 456.3375F Then
            dsnumber = 112
        ElseIf frequency = 456.4375F Then
            dsnumber = 113
        ElseIf frequency = 456.5375F Then
            dsnumber = 114
        ElseIf frequency = 456.6375F Then
            dsnumber = 115
        ElseIf frequency = 457.3125F Then
            dsnumber = 116
        ElseIf frequency = 457.4125F Then
            dsnumber = 117
        ElseIf frequency = 457.5125F Then
            dsnumber = 118
        ElseIf frequency = 457.7625F Then
            dsnumber = 119
        ElseIf frequency = 457.8625F Then
            dsnumber = 120
        ElseIf frequency = 461.3175F Then
            dsnumber = 121
        ElseIf frequency = 464.8375F Then
            dsnumber = 122
            '## 24 - 33 STOP: UHF Neighbor Repeater Pairs ##

            '## IC-T42A 11 channel table ##
        ElseIf frequency = 462.5625F Then
            ' These frequencies appear only in the CAN_GMRS list and get the Canada GMRS label
            ' without checking the flag. Their numbers 1 to 7, 15, 17, 19 and 21 fill the slots
            ' left open by the flag-dependent branches above, so that list runs 01 to 22 in index
            ' order.
            dst_Tag = " Canada GMRS"
            new_dst_Tag = new_dst_Tag & "  Canada GMRS"
            dsnumber = 1
        ElseIf frequency = 462.5875F Then
            dst_Tag = " Canada GMRS"
            new_dst_Tag = new_dst_Tag & "  Canada GMRS"
            dsnumber = 2
        ElseIf frequency = 462.6125F Then
            dst_Tag = " Canada GMRS"
            new_dst_Tag = new_dst_Tag & "  Canada GMRS"
            dsnumber = 3
        ElseIf frequency = 462.6375F Then
            dst_Tag = " Canada GMRS"
            new_dst_Tag = new_dst_Tag & "  Canada GMRS"
            dsnumber = 4
        ElseIf frequency = 462.6625F Then
            dst_Tag = " Canada GMRS"
            new_dst_Tag = new_dst_Tag & "  Canada GMRS"
            dsnumber = 5
        ElseIf frequency = 462.6875F Then
            dst_Tag = " Canada GMRS"
            new_dst_Tag = new_dst_Tag & "  Canada GMRS"
            dsnumber = 6
        ElseIf frequency = 462.7125F Then
            dst_Tag = " Canada GMRS"
            new_dst_Tag = new_dst_Tag & "  Canada GMRS"
            dsnumber = 7
        ElseIf frequency = 462.55F Then
            dst_Tag = " Canada GMRS"
            new_dst_Tag = new_dst_Tag & "  Canada GMRS"
            dsnumber = 15
        ElseIf frequency = 462.6F Then
            dst_Tag = " Canada GMRS"
            new_dst_Tag = new_dst_Tag & "  Canada GMRS"
            dsnumber = 17
        ElseIf frequency = 462.65F Then
            dst_Tag = " Canada GMRS"
            new_dst_Tag = new_dst_Tag & "  Canada GMRS"
            dsnumber = 19
        ElseIf frequency = 462.7F Then
            dst_Tag = " Canada GMRS"
            new_dst_Tag = new_dst_Tag & "  Canada GMRS"
            dsnumber = 21
            '## IC-T42A 11 channel table ##

        End If
        ' The "00" format pads to two digits but does not shorten longer numbers, so 5 becomes
        ' "05" and 122 stays "122".
        dst_Tble = Format(dsnumber, "00")

        ' Prefixes new_dst_Tag, which already starts with two spaces and the formatted frequency.
        ' For the default UHF index 0 the result is "09  " followed by FormatFreq's text for
        ' 469.2625, with no label.
        Return Format(dsnumber, "00") & new_dst_Tag

    End Function

End Class
