''' <summary>
''' Builds a plain-text report of the radio settings held in RadioData and sends it to the printer
''' or to a print preview through one shared PrintDocument. Print_Preview and mfile_Print both call
''' Load_PBox first. Load_PBox clears the hidden PBox and appends the header, general, transmit,
''' channel, scan and weather lines; PrintChnl decodes each channel's bytes into a t_ConvChnl, and
''' PrintChannel and PrintAnalogFreq write it out. Labels are padded to 32 characters and second
''' columns start after 50, so a fixed-pitch font lines them up. The PrintPage handler then pages
''' through PBox.Text, keeping its place in a Static offset between pages, and the page settings
''' chosen in Page_Setup set the line width on the next rebuild.
''' </summary>
Module NewPrint
    Private WithEvents PrintDocument1 As New System.Drawing.Printing.PrintDocument     'stores data about the printer
    Public PageSetupDialog1 As New PageSetupDialog      'allows page configuration
    Public PrintPreviewDialog1 As New PrintPreviewDialog        'this will give an arrangement and displays the data
    Public PrintDialog1 As New PrintDialog    'allows user to select printer
    Public PBox As New RichTextBox     'this stores what will actually be printed, this control is hidden and refreshed every time print is invoked


    Public DTMFANI As String
    Public DigitalFreq As Boolean = False   'this is a flag to tell the printer whether the frequency is digital or narrowband analog

    ''' <summary>
    ''' Load_PBox sets this from the current page width before each build. The header's date padding
    ''' and the underscore rule under each section title fill their lines to this many characters.
    ''' </summary>
    Public CHtextwidth As Int32             'the character width of a channel column is displayed on the Printout

    ''' <summary>
    ''' Each PrintChnl call replaces this with a fresh structure, so it holds only the most recently
    ''' decoded channel, and it is also that call's return value.
    ''' </summary>
    Public Print_data As Types.t_ConvChnl

    ''' <summary>
    ''' Unit suffixes added after numeric values; each starts with a space so the number and the
    ''' unit stay apart on the printout.
    ''' </summary>
    Private Const SEC As String = " sec."
    Private Const MILSEC As String = " msec."
    Private Const HRS As String = " hrs."

    ''' <summary>
    ''' The dialog is pointed at the shared document and its current defaults. Only an OK result
    ''' writes the choice back, and Load_PBox and the PrintPage handler both read
    ''' DefaultPageSettings, so the next preview or print uses the new settings.
    ''' </summary>
    Public Sub Page_Setup(ByVal sender As System.Object, ByVal e As System.EventArgs)       'this subroutine will configure the page orientation
        With PageSetupDialog1
            .Document = PrintDocument1
            .PageSettings = PrintDocument1.DefaultPageSettings
        End With
        If PageSetupDialog1.ShowDialog() = System.Windows.Forms.DialogResult.OK Then
            PrintDocument1.DefaultPageSettings = PageSetupDialog1.PageSettings
        End If

    End Sub

    Public Sub Print_Preview(ByVal sender As System.Object, ByVal e As System.EventArgs)        'this creates the data for the print preview, passing the pertinent information to a dialog box
        ' The buffer is rebuilt before the dialog opens, so the preview shows the current
        ' RadioData and a line width that matches the current page settings.
        Load_PBox() 'loads the printing buffer with information
        Try
            ' Showing the preview renders its pages through the PrintPage handler. Any exception
            ' from attaching the document or from that rendering lands in the Catch and becomes a
            ' message box instead of propagating.
            PrintPreviewDialog1.Document = PrintDocument1
            PrintPreviewDialog1.Height = 900
            PrintPreviewDialog1.Width = 1100
            ' A zoom of 1 shows the pages at full size inside the fixed 1100 by 900 window.
            PrintPreviewDialog1.PrintPreviewControl.Zoom = 1

            PrintPreviewDialog1.ShowDialog()
        Catch ex As Exception
            MsgBox("An error occurred while trying to load the document for Print Preview. " & _
                   "Make sure you currently have access to a printer. A printer must be connected and accessible" & _
                   " for Print Preview to work.", , frmMain.Text)
        End Try
    End Sub

    Public Sub mfile_Print(ByVal sender As System.Object, ByVal e As System.EventArgs)      'prints the selected document
        ' The buffer is rebuilt here as well, because this path does not go through Print_Preview
        ' and RadioData may have changed since the last build.
        Load_PBox()
        PrintDialog1.Document = PrintDocument1
        ' Nothing is printed unless the dialog returns OK; in that case the rebuilt buffer is left
        ' for the next call.
        If PrintDialog1.ShowDialog() = System.Windows.Forms.DialogResult.OK Then
            ' Mono's Print Preview and Print dialog leave their own print controllers on the
            ' document (the preview's would take this job), so printing sets the printer's own.
            PrintDocument1.PrintController = New System.Drawing.Printing.StandardPrintController()
            ' Print raises PrintPage once per page until the handler sets HasMorePages to False.
            PrintDocument1.Print()
        End If
    End Sub

    ''' <summary>
    ''' Rebuilds PBox.Text from scratch, appending in a fixed order: header, general settings,
    ''' transmit, the R_Series block, channels, scan and weather. R_Series, NRB_Series and VHFmodel
    ''' decide which blocks are included.
    ''' </summary>
    Private Sub Load_PBox()       'creates the text that is to be displayed on the print preview and the printer output
        Dim index As Integer = 0

        'find the printable width for the entire document
        Dim ps As System.Drawing.Printing.PageSettings = PrintDocument1.DefaultPageSettings
        ' Page sizes are in hundredths of an inch. Unlike the PrintPage handler, this method makes
        ' no landscape swap, so the width is taken from PaperSize as it stands.
        Dim printableWidth As Integer = ps.PaperSize.Width - ps.Margins.Left - ps.Margins.Right

        ' printableWidth is the paper width less the left and right margins, in hundredths of an
        ' inch, and a seventh of it is used as the line width in characters. Letter paper 850 wide
        ' with 100 margins gives 650 / 7, which CInt rounds to 93.
        CHtextwidth = CInt(printableWidth / 7)

        ' Clearing must come first, because every later step only appends.
        PBox.Text = ""      'clear the Printing Buffer
        Dim br As String

        ' Spaces are placed after the model name so that the date and time end at CHtextwidth. The
        ' pad is the line width less the combined length of name, date, three spaces and time, so
        ' with a width of 93 and a 40-character total there are 53 spaces.
        br = "Ralredor Radio Model: " & ModelName & Space(CHtextwidth - Len("Ralredor Radio Model: " & ModelName & Today() & "   " & TimeOfDay())) & Today() & "   " & TimeOfDay()
        PBox.AppendText(br)
        PBox.AppendText(vbCrLf & vbCrLf)

        'Print the Customer ID number and Case Serial Number
        'At the top of the document
        br = "Customer ID:" & Space(32 - Len("Customer ID:")) & RadioData.UserPrefs.EECust
        PBox.AppendText(br & vbCrLf)
        br = "Case Serial Number:" & Space(32 - Len("Case Serial Number:")) & RadioData.ReadOnlys.SERIALN
        PBox.AppendText(br)
        PBox.AppendText(vbCrLf)
        ' FormatNumber gives two decimals, so a fwrev of 37.13 prints as 37.13 and a fwrev of 37
        ' prints as 37.00.
        PBox.AppendText("Firmware Version:" & Space(32 - Len("Firmware Version:")) & FormatNumber(fwrev, 2) & vbCrLf & vbCrLf)
        ' R_Series radios skip the power-on channel, volume and Z button lines; NRB_Series radios
        ' also skip the Z button lines.
        If Not R_Series Then
            br = "Turn On To Channel 1:" & Space(32 - Len("Turn On To Channel 1:")) & BoolYesNo(RadioData.UserPrefs.CHAN1)
            PBox.AppendText(br & vbCrLf)

            br = "Turn On To Volume:" & Space(32 - Len("Turn On To Volume:")) & RadioData.UserPrefs.ProgVol.ToString
            PBox.AppendText(br & vbCrLf)
            If Not NRB_Series Then
                Dim zbu As String
                ' Codes 1 to 5 name the Z button function; any other value leaves the value empty
                ' after the label.
                Select Case RadioData.UserPrefs.Zbutton
                    Case 1 : zbu = "Channel Scan"
                    Case 2 : zbu = "NOAA Weather"
                    Case 3 : zbu = "Channel Monitor"
                    Case 4 : zbu = "Call Tone"
                    Case 5 : zbu = "Encode DTMF/2-Tone/Selcall"
                    Case Else : zbu = ""
                End Select
                br = "Z Button Function:" & Space(32 - Len("Z Button Function:")) & zbu
                PBox.AppendText(br & vbCrLf)
                ' The call tone level and duration are printed only when code 4, Call Tone, is
                ' selected.
                If RadioData.UserPrefs.Zbutton = 4 Then 'if the call tone is enabled
                    If RadioData.UserPrefs.CALLTONELevel = True Then
                        br = "Call Tone Level:" & Space(32 - Len("Call Tone Level:")) & "High Level"
                    Else
                        br = "Call Tone Level:" & Space(32 - Len("Call Tone Level:")) & "Low Level"
                    End If
                    PBox.AppendText(br & vbCrLf)
                    ' The stored duration is divided by 16 and rounded to one decimal, with halves
                    ' rounded away from zero; a stored 40 gives 2.5 and prints as 2.5 sec.
                    br = (Math.Round(RadioData.UserPrefs.CALLTONEDuration / 16, 1, MidpointRounding.AwayFromZero)).ToString
                    If br >= "7.96" Then
                        br = "Call Tone Duration:" & Space(32 - Len("Call Tone Duration:")) & "8 sec."
                    Else
                        br = "Call Tone Duration:" & Space(32 - Len("Call Tone Duration:")) & br & SEC
                    End If
                    PBox.AppendText(br & vbCrLf)
                End If
            End If
        End If

        PBox.AppendText(vbCrLf)
        '****************************************************************************************************************
        '*
        '*  Transmit Block
        '*
        '****************************************************************************************************************
        If RadioData.UserPrefs.FixSidetoneVol Then
            br = "Fixed Sidetone Volume:" & Space(32 - Len("Fixed Sidetone Volume:")) & "Follows Volume"
        Else
            br = "Fixed Sidetone Volume:" & Space(32 - Len("Fixed Sidetone Volume:")) & RadioData.UserPrefs.SidetoneVolume.ToString
        End If
        PBox.AppendText(br & vbCrLf)
        If RadioData.UserPrefs.CBVFB Then
            br = "Fixed Beep Volume:" & Space(32 - Len("Fixed Beep Volume:")) & RadioData.UserPrefs.BeepVol.ToString
        Else
            br = "Fixed Beep Volume:" & Space(32 - Len("Fixed Beep Volume:")) & "Follows Volume"
        End If
        PBox.AppendText(br & vbCrLf)

        br = "PTT Programming Enable:" & Space(32 - Len("PTT Programming Enable:")) & BoolYesNo(RadioData.UserPrefs.PTTProgEn)
        PBox.AppendText(br & vbCrLf)

        br = "TX Time Out Time:" & Space(32 - Len("TX Time Out Time:")) & RadioData.UserPrefs.EETot.ToString & SEC
        PBox.AppendText(br & vbCrLf)
        PBox.AppendText(vbCrLf)
        '****************************************************************************************************************
        '*
        '*  IP55G Radio Block
        '*
        '****************************************************************************************************************
        If R_Series Then
            ' The reset time and DoorCom tone lines appear only when ITOFB is set, and the tone
            ' delay appears only when ResetToneEn is set as well.
            br = "Automatic Turn-Off:" & Space(32 - Len("Automatic Turn-Off:")) & BoolYesNo(RadioData.UserPrefs.ITOFB)
            PBox.AppendText(br & vbCrLf)
            If RadioData.UserPrefs.ITOFB Then
                br = "Automatic Turn-Off Reset Time:" & Space(32 - Len("Automatic Turn-Off Reset Time:")) & RadioData.UserPrefs.InactivityTime.ToString & SEC
                PBox.AppendText(br & vbCrLf)
                br = "DoorCom Time-Out Tone:" & Space(32 - Len("DoorCom Time-Out Tone:")) & BoolYesNo(RadioData.UserPrefs.ResetToneEn)
                PBox.AppendText(br & vbCrLf)
                If RadioData.UserPrefs.ResetToneEn Then
                    Dim toneDelayText As String
                    ' The delay is stored in 32nds of a second and shown in whole milliseconds,
                    ' truncated by Int. A stored 16 gives 500; a stored 255 gives 7968.75, which
                    ' truncates to 7968 and so prints as 8000.
                    If Int(RadioData.UserPrefs.TurnOffToneDel / 32 * 1000) >= 7968 Then toneDelayText = "8000" Else toneDelayText = Int(RadioData.UserPrefs.TurnOffToneDel / 32 * 1000).ToString
                    br = "DoorCom Time-Out Tone TX Delay:" & Space(32 - Len("DoorCom Time-Out Tone TX Delay:")) & toneDelayText & MILSEC
                    PBox.AppendText(br & vbCrLf)
                End If
            End If

            br = "Manager Lock Out:" & Space(32 - Len("Manager Lock Out:")) & BoolYesNo(RadioData.UserPrefs.ManagerLO)
            PBox.AppendText(br & vbCrLf)

            Dim Tone As String
            ' CallToneTyp 0 and 1 name a tone, and every other value prints None. Only the value 2
            ' skips the level and duration lines below.
            Select Case RadioData.UserPrefs.CallToneTyp
                Case 0 : Tone = "Door Bell Tone"
                Case 1 : Tone = "Ringtone"
                Case Else : Tone = "None"
            End Select
            br = "Call Tone Type:" & Space(32 - Len("Call Tone Type:")) & Tone
            PBox.AppendText(br & vbCrLf)

            If RadioData.UserPrefs.CallToneTyp <> 2 Then
                If RadioData.UserPrefs.CALLTONELevel = True Then
                    br = "Call Tone Level:" & Space(32 - Len("Call Tone Level:")) & "High Level"
                Else
                    br = "Call Tone Level:" & Space(32 - Len("Call Tone Level:")) & "Low Level"
                End If
                PBox.AppendText(br & vbCrLf)
                ' Here the unrounded quotient is checked first, and rounding to one decimal
                ' happens only in the Else branch; a stored 24 gives 1.5 and prints as 1.5 sec.
                br = CStr(RadioData.UserPrefs.CALLTONEDuration / 16)
                If br >= "7.96" Then
                    br = "Call Tone Duration:" & Space(32 - Len("Call Tone Duration:")) & "8 sec."
                Else
                    br = (Math.Round(RadioData.UserPrefs.CALLTONEDuration / 16, 1, MidpointRounding.AwayFromZero)).ToString
                    br = "Call Tone Duration:" & Space(32 - Len("Call Tone Duration:")) & br & SEC
                End If
                PBox.AppendText(br & vbCrLf)
            End If
            PBox.AppendText(vbCrLf)
        End If

        br = "Channel Selector:" & Space(32 - Len("Channel Selector:")) & RadioData.UserPrefs.ChnlLim.ToString
        PBox.AppendText(br & vbCrLf)
        br = "Reset Time:" & Space(32 - Len("Reset Time:")) & RadioData.UserPrefs.ResetTime.ToString
        PBox.AppendText(br & vbCrLf & vbCrLf)

        ' One block is printed per channel, from 0 to MAX_SCANNED_SYSTEMS - 1, numbered from 1.
        ' Each title is padded with underscores to CHtextwidth, so with a width of 93 "CHANNEL 1"
        ' gets 84 of them.
        For index = 0 To MAX_SCANNED_SYSTEMS - 1
            br = "CHANNEL " & (index + 1).ToString
            PBox.AppendText(br & StrDup(CHtextwidth - Len(br), "_") & vbCrLf)
            ' PrintChnl decodes the channel's bytes into Print_data, which goes straight to
            ' PrintChannel for output.
            PrintChannel(index, PrintChnl(index, RadioData.ChanStruct))  'get the data and print it
            PBox.AppendText(vbCrLf)

        Next index
        '****************************************************************************************************************
        '*
        '*  SCAN INFORMATION
        '*
        '****************************************************************************************************************
        ' Print the Scan Information
        If Not R_Series Then
            br = "SCAN CHANNEL "
            PBox.AppendText(br & StrDup(CHtextwidth - Len(br), "_") & vbCrLf)
            ' MakeConvScanString and Conv2ToneDuration on frmMain supply values that are already
            ' formatted. This block only adds labels indented by two spaces, padded to 32
            ' characters, and a sec suffix.
            br = Space(2) & "SCANNED CHANNELS:" & Space(32 - Len(Space(2) & "SCANNED CHANNELS:")) & frmMain.MakeConvScanString
            PBox.AppendText(br & vbCrLf)
            br = Space(2) & "SCAN RESUME DELAY:" & Space(32 - Len(Space(2) & "SCAN RESUME DELAY:")) & frmMain.Conv2ToneDuration(RadioData.ScanInfo.ResDel) & " sec"
            PBox.AppendText(br & vbCrLf)
            br = Space(2) & "SCAN RESUME DELAY AFTER TX:" & Space(32 - Len(Space(2) & "SCAN RESUME DELAY AFTER TX:")) & frmMain.Conv2ToneDuration(RadioData.ScanInfo.ResDelAftTx) & " sec"
            PBox.AppendText(br & vbCrLf)
            'its time to convert a binary to a "YES" or "NO" value
            br = BoolYesNo(RadioData.ScanInfo.ChanLockout)
            br = Space(2) & "BUSY CHANNEL BLOCKING:" & Space(32 - Len(Space(2) & "BUSY CHANNEL BLOCKING:")) & br
            PBox.AppendText(br & vbCrLf)
            br = BoolYesNo(RadioData.ScanInfo.LastActChnBep)
            br = Space(2) & "LAST CHANNEL SCANNED ALERT:" & Space(32 - Len(Space(2) & "LAST CHANNEL SCANNED ALERT:")) & br
            PBox.AppendText(br & vbCrLf)
            br = BoolYesNo(RadioData.ScanInfo.PrioScanEna)
            ' This test depends on BoolYesNo returning exactly "YES". When priority scan is off, a
            ' single line showing NO is printed and the look time, beep and jump lines are left
            ' out.
            If br = "YES" Then
                br = Space(2) & "PRIORITY SCAN LOOK TIME:" & Space(32 - Len(Space(2) & "PRIORITY SCAN LOOK TIME:")) & frmMain.Conv2ToneDuration(RadioData.ScanInfo.PrioScanLookTime) & " sec"
                PBox.AppendText(br & vbCrLf)
                br = BoolYesNo(RadioData.ScanInfo.PrioBeeps)
                br = Space(2) & "PRIORITY CHANNEL BEEPS:" & Space(32 - Len(Space(2) & "PRIORITY CHANNEL BEEPS:")) & br
                PBox.AppendText(br & vbCrLf)
                br = BoolYesNo(RadioData.ScanInfo.JumpToPrioPtt)
                br = Space(2) & "JUMP TO PRIORITY ON PTT:" & Space(32 - Len(Space(2) & "JUMP TO PRIORITY ON PTT:")) & br
                PBox.AppendText(br & vbCrLf)
            Else
                br = Space(2) & "PRIORITY SCAN ENABLED:" & Space(32 - Len(Space(2) & "PRIORITY SCAN ENABLED:")) & br
                PBox.AppendText(br & vbCrLf)
            End If
        End If
        'Print the WeatherAlert and Channel Information  always the last channel in the General Settings Panel
        If VHFmodel And Not R_Series Then
            PBox.AppendText(vbCrLf)
            br = "WEATHER CHANNEL "
            PBox.AppendText(br & StrDup(CHtextwidth - Len(br), "_") & vbCrLf)
            br = Space(2) & "WEATHER SCAN:" & Space(32 - Len(Space(2) & "WEATHER SCAN:")) & BoolYesNo(RadioData.UserPrefs.WXSCAN)
            PBox.AppendText(br & vbCrLf)
            br = Space(2) & "WEATHER CHANNEL:" & Space(32 - Len(Space(2) & "WEATHER CHANNEL:")) & BoolYesNo(RadioData.UserPrefs.WCHANENB)
            PBox.AppendText(br & vbCrLf)
            br = Space(2) & "WEATHER ALERT:" & Space(32 - Len(Space(2) & "WEATHER ALERT:")) & BoolYesNo(RadioData.UserPrefs.WALERTB)
            PBox.AppendText(br & vbCrLf)
            ' WXCHAN values 0 to 6 select the seven listed NOAA channels, numbered 1 to 7; any
            ' other value prints none.
            Select Case RadioData.UserPrefs.WXCHAN
                Case 0 : br = "#1 162.400"
                Case 1 : br = "#2 162.425"
                Case 2 : br = "#3 162.450"
                Case 3 : br = "#4 162.475"
                Case 4 : br = "#5 162.500"
                Case 5 : br = "#6 162.525"
                Case 6 : br = "#7 162.550"
                Case Else : br = "none"
            End Select
            br = Space(2) & "NOAA WEATHER FREQUENCY:" & Space(32 - Len(Space(2) & "NOAA WEATHER FREQUENCY:")) & br
            PBox.AppendText(br & vbCrLf)
        End If

    End Sub

    ''' <summary>
    ''' PrintDocument1 calls this once per page. It draws as much of PBox.Text as fits, starting at
    ''' offset n, then moves n forward by the characters drawn. Successive calls therefore walk
    ''' through the text, and the job ends when n reaches its length.
    ''' </summary>
    Private Sub PrintDocument1_PrintPage(ByVal sender As System.Object, ByVal e As System.Drawing.Printing.PrintPageEventArgs) _
                            Handles PrintDocument1.PrintPage

        Dim printFont As New Font("Courier New", 8)
        ' Static keeps the character offset across PrintPage calls and across separate preview and
        ' print jobs. That is why it is reset to 0 once the last page is drawn.
        Static n As Int32

        Dim printableHeight, printableWidth, originLeft, originTop, temp As Int32
        Dim charsFitted As Integer
        Dim linesFilled As Integer

        Dim ps As System.Drawing.Printing.PageSettings = PrintDocument1.DefaultPageSettings
        ' find the margin for the device
        printableHeight = ps.PaperSize.Height - ps.Margins.Top - ps.Margins.Bottom
        printableWidth = ps.PaperSize.Width - ps.Margins.Left - ps.Margins.Right
        originLeft = ps.Margins.Left
        originTop = ps.Margins.Top


        ' In landscape the printable width and height swap places; for Letter paper with 100
        ' margins, the 650 by 900 area becomes 900 wide by 650 tall.
        If PrintDocument1.DefaultPageSettings.Landscape Then
            temp = printableHeight : printableHeight = printableWidth : printableWidth = temp
        End If

        ' Mono's printer graphics (not its preview's) place text in points whatever the page unit
        ' and draw it a third larger than the font size, so there the page is laid out in points
        ' with a font three quarters the size.
        Dim k As Single = 1
        ' With k = 0.72 every size in hundredths of an inch becomes points, since an inch is 72
        ' points: a 100 margin becomes 72 and a 650 width becomes 468.
        If Type.GetType("Mono.Runtime") IsNot Nothing AndAlso Not PrintDocument1.PrintController.IsPreview Then
            e.Graphics.PageUnit = GraphicsUnit.Point : k = 0.72F : printFont.Dispose() : printFont = New Font("Courier New", 6)
        End If
        Dim rect As New System.Drawing.RectangleF(originLeft * k, originTop * k, printableWidth * k, printableHeight * k)

        ' LineLimit keeps a partly visible last line out of both the measurement and the drawing.
        ' charsFitted then counts only text actually shown, and the next page resumes at the first
        ' character not drawn.
        Dim stringFormat As New StringFormat(StringFormatFlags.LineLimit)

        ' Mid is one-based, hence n + 1. The layout size matches rect, so the measured amount
        ' equals what DrawString puts on the page.
        e.Graphics.MeasureString(Mid(PBox.Text, n + 1), printFont, New SizeF(printableWidth * k, printableHeight * k), stringFormat, charsFitted, linesFilled)

        e.Graphics.DrawString(Mid(PBox.Text, n + 1), printFont, Brushes.Black, rect, stringFormat)

        n += charsFitted
        printFont.Dispose()
        stringFormat.Dispose()

        ' For a 3000-character buffer where a page holds 1200 characters, pages start at offsets
        ' 0, 1200 and 2400. The third page takes the remaining 600, n reaches 3000 and printing
        ' stops.
        If n < PBox.Text.Length Then
            e.HasMorePages = True
        Else
            e.HasMorePages = False
            n = 0
        End If
    End Sub

    ''' <summary>
    ''' Writes one channel's decoded settings into PBox in a fixed order: frequency, bandwidth,
    ''' decode, encode, then the per-channel flags. The decode and encode labels are chosen from the
    ''' same bits of bytes 4 and 6 of RadioData.ChanStruct that PrintChnl used to build the text.
    ''' </summary>
    Private Sub PrintAnalogFreq(ByVal Chan As Integer, ByRef data As Types.t_ConvChnl)
        Dim s As String
        Dim t As String
        With PBox
            ' &H270F is 9999, the value PrintChnl stores when a channel's first two bytes give
            ' zero. Such a channel prints only Deleted and nothing else.
            If data.TableFreq = &H270F Then
                s = Space(2) & "Deleted"
                .AppendText(s & vbCrLf)
                Return
            End If
            ' A nonzero TableFreq means the channel uses an entry of RadioData.FreqTable. That
            ' entry is printed by number and formatted frequency, with the quiet call code in a
            ' second column after 50 characters.
            If data.TableFreq <> 0 Then     'print the table Frequency

                s = Space(2) & "TABLE FREQUENCY:" & Space(32 - Len(Space(2) & "TABLE FREQUENCY:")) & data.TableFreq.ToString & ", " _
                    & Types.FormatFreq(RadioData.FreqTable(TableFreqStr(data.TableFreq)))

                t = s & Space(50 - Len(s)) & "QUIET CALL:     " & QC_DQC_Table(CInt(data.RxSCC))
                .AppendText(t & vbCrLf)
            Else        'This must be a plain frequency
                ' Otherwise RX and TX are printed from their raw frequency values, each followed,
                ' after 32 characters, by its code looked up in QC_DQC_Table.
                s = Space(2) & "RX: " & Types.freqToStr(data.RxFreq) & Space(32 - Len(Space(2) & "RX: " & Types.freqToStr(data.RxFreq)))
                t = s & QC_DQC_Table(CInt(data.RxSCC))
                .AppendText(t & vbCrLf)

                ' Codes above LAST_CTCSS_QC_CODE get an extra polarity line. It is indented 32
                ' spaces, with the label padded to 22, so the value starts at the 55th character.
                If data.RxSCC > LAST_CTCSS_QC_CODE Then
                    s = CStr(IIf(data.QCDecodePol, "INVERT", "NORMAL"))
                    .AppendText(Space(32) & "DQC DECODE POLARITY: " & Space(22 - Len("DQC DECODE POLARITY: ")) & s & vbCrLf)
                End If
                ' A zero TxFreq leaves out both the TX line and its polarity line.
                If data.TxFreq <> 0 Then
                    s = Space(2) & "TX: " & Types.freqToStr(data.TxFreq) & Space(32 - Len(Space(2) & "TX: " & Types.freqToStr(data.TxFreq)))
                    t = s & QC_DQC_Table(CInt(data.TxSCC))
                    .AppendText(t & vbCrLf)
                    If data.TxSCC > LAST_CTCSS_QC_CODE Then
                        s = CStr(IIf(data.QCEncodePol, "INVERT", "NORMAL"))
                        .AppendText(Space(32) & "DQC ENCODE POLARITY: " & Space(22 - Len("DQC ENCODE POLARITY: ")) & s & vbCrLf)
                    End If
                End If
            End If

            s = Space(2) & "BANDWIDTH:" & Space(32 - Len(Space(2) & "BANDWIDTH:")) & data.NarrowMode
            .AppendText(s & vbCrLf)

            ' An empty DecodeInfo prints DECODE SETTINGS: NONE and leaves out every decode option
            ' line. Otherwise the type comes from byte 4, and both bits &H30 are tested first
            ' because the single-bit &H20 and &H10 tests would also match that value.
            If data.DecodeInfo <> "" Then
                If (RadioData.ChanStruct(Chan, 4) And &H30) = &H30 Then
                    s = Space(2) & "SELCALL UNIT DECODE:" & Space(32 - Len(Space(2) & "SELCALL UNIT DECODE:")) & data.DecodeInfo
                    .AppendText(s & vbCrLf)
                    If data.DecodeAllCall <> "" Then
                        s = Space(2) & "SELCALL ALL CALL DECODE:" & Space(32 - Len(Space(2) & "SELCALL ALL CALL DECODE:")) & data.DecodeAllCall
                        .AppendText(s & vbCrLf)
                    End If
                    If data.DecodeGroupCall <> "" Then
                        s = Space(2) & "SELCALL GROUP CALL DECODE:" & Space(32 - Len(Space(2) & "SELCALL GROUP CALL DECODE:")) & data.DecodeGroupCall
                        .AppendText(s & vbCrLf)
                    End If
                ElseIf (RadioData.ChanStruct(Chan, 4) And &H20) = &H20 Then
                    'the decode has been set to DTMF
                    s = Space(2) & "DTMF UNIT DECODE:" & Space(32 - Len(Space(2) & "DTMF UNIT DECODE:")) & data.DecodeInfo
                    .AppendText(s & vbCrLf)
                    If data.DecodeAllCall <> "" Then
                        s = Space(2) & "DTMF ALL CALL DECODE:" & Space(32 - Len(Space(2) & "DTMF ALL CALL DECODE:")) & data.DecodeAllCall
                        .AppendText(s & vbCrLf)
                    End If
                    If data.DecodeGroupCall <> "" Then
                        s = Space(2) & "DTMF GROUP CALL DECODE:" & Space(32 - Len(Space(2) & "DTMF GROUP CALL DECODE:")) & data.DecodeGroupCall
                        .AppendText(s & vbCrLf)
                    End If
                ElseIf (RadioData.ChanStruct(Chan, 4) And &H10) = &H10 Then
                    'the decode has been set to 2-tone
                    s = Space(2) & "2-TONE DECODE:" & Space(32 - Len(Space(2) & "2-TONE DECODE:")) & data.DecodeInfo
                    .AppendText(s & vbCrLf)
                    If data.DecodeAllCall <> "" Then
                        s = Space(2) & "ALL CALL DECODE:" & Space(32 - Len(Space(2) & "ALL CALL DECODE:")) & data.DecodeAllCall
                        .AppendText(s & vbCrLf)
                    End If
                    If data.DecodeGroupCall <> "" Then
                        s = Space(2) & "GROUP CALL DECODE:" & Space(32 - Len(Space(2) & "GROUP CALL DECODE:")) & data.DecodeGroupCall
                        .AppendText(s & vbCrLf)
                    End If
                End If
                ' Two settings share each of these lines; the first is padded to 50 characters and
                ' the second follows it.
                s = Space(2) & "RING TONE ENABLE:" & Space(32 - Len(Space(2) & "RING TONE ENABLE:")) & BoolYesNo(data.RingTone)
                t = s & Space(50 - Len(s)) & "TRANSPOND:        " & BoolYesNo(data.Xpond)
                .AppendText(t & vbCrLf)

                ' ** For 37.13 and above firmware display the reminder ring tone setting
                If fwrev >= 37.13 Then
                    s = Space(2) & "Disable Reminder Ring Tone:" & Space(32 - Len(Space(2) & "Disable Reminder Ring Tone:")) & BoolYesNo(data.ReminderRingTone)
                    .AppendText(s & vbCrLf)
                End If

                s = Space(2) & "DECODE w/SUBTONE:" & Space(32 - Len(Space(2) & "DECODE w/SUBTONE:")) & BoolYesNo(data.Decod_w_Subtone)
                t = s & Space(50 - Len(s)) & "MONITOR TRIP:     " & BoolYesNo(data.MonTrip)
                .AppendText(t & vbCrLf)

                s = Space(2) & "SQUELCH ON CHANNEL SELECT:" & Space(32 - Len(Space(2) & "SQUELCH ON CHANNEL SELECT:")) & BoolYesNo(data.SQ_Chan_Sel)
                t = s & Space(50 - Len(s)) & "AUTO RESET:       " & BoolYesNo(data.AutoReset)
                .AppendText(t & vbCrLf)
            Else
                s = Space(2) & "DECODE SETTINGS:" & Space(32 - Len(Space(2) & "DECODE SETTINGS:")) & "NONE"
                .AppendText(s & vbCrLf)
            End If

            ' Encode works like decode but uses byte 6, and prints only the unit code; an empty
            ' EncodeInfo prints ENCODE SETTINGS: NONE.
            If data.EncodeInfo <> "" Then
                If (RadioData.ChanStruct(Chan, 6) And &H30) = &H30 Then
                    s = Space(2) & "SELCALL UNIT ENCODE:" & Space(32 - Len(Space(2) & "SELCALL UNIT ENCODE:")) & data.EncodeInfo
                    .AppendText(s & vbCrLf)
                ElseIf (RadioData.ChanStruct(Chan, 6) And &H20) = &H20 Then
                    ' Then set to DTMF
                    s = Space(2) & "DTMF UNIT ENCODE:" & Space(32 - Len(Space(2) & "DTMF UNIT ENCODE:")) & data.EncodeInfo
                    .AppendText(s & vbCrLf)
                ElseIf (RadioData.ChanStruct(Chan, 6) And &H10) = &H10 Then
                    ' Then set to 2-tone
                    s = Space(2) & "2-TONE ENCODE:" & Space(32 - Len(Space(2) & "2-TONE ENCODE:")) & data.EncodeInfo
                    .AppendText(s & vbCrLf)
                End If
            Else
                s = Space(2) & "ENCODE SETTINGS:" & Space(32 - Len(Space(2) & "ENCODE SETTINGS:")) & "NONE"
                .AppendText(s & vbCrLf)
            End If

            ' SqTight holds the low three bits of byte 9, 0 to 7, and is printed less 2, so the
            ' printed range is -2 to 5; a stored 2 prints as 0.
            s = Space(2) & "SQUELCH TIGHTENER:" & Space(32 - Len(Space(2) & "SQUELCH TIGHTENER:")) & CStr(data.SqTight - 2)
            .AppendText(s & vbCrLf)

            s = Space(2) & "RX COURTESY BEEP:" & Space(32 - Len(Space(2) & "RX COURTESY BEEP:")) & BoolYesNo(data.RXBEEPENA)
            .AppendText(s & vbCrLf)

            s = Space(2) & "MONITOR LOCKOUT:" & Space(32 - Len(Space(2) & "MONITOR LOCKOUT:")) & BoolYesNo(data.MonitorLO)
            .AppendText(s & vbCrLf)
            s = Space(2) & "SCAN RESUME DELAY ENABLE:" & Space(32 - Len(Space(2) & "SCAN RESUME DELAY ENABLE:")) & BoolYesNo(data.ScanResumeDelEN)
            .AppendText(s & vbCrLf)
            ' A true TXPwr prints HIGH and a false one prints LOW.
            s = Space(2) & "POWER SETTING: " & Space(32 - Len(Space(2) & "POWER SETTING: ")) & IIf(data.TXPwr, "HIGH", "LOW")
            .AppendText(s & vbCrLf)
            'Transmit Beep enable                
            s = Space(2) & "TRANSMIT BEEP ENABLE:" & Space(32 - Len(Space(2) & "TRANSMIT BEEP ENABLE:")) & BoolYesNo(data.TxEnableBeep)
            .AppendText(s & vbCrLf)

            'Busy Chan TX inhibit
            s = Space(2) & "BUSY CHANNEL TX INHIBIT:" & Space(32 - Len(Space(2) & "BUSY CHANNEL TX INHIBIT:")) & BoolYesNo(data.BusyChanTXInhibit)
            .AppendText(s & vbCrLf)

            'ANI on PTT
            s = Space(2) & "ANI ON PTT:" & Space(32 - Len(Space(2) & "ANI ON PTT:")) & BoolYesNo(data.EncodeANIonPTT)
            .AppendText(s & vbCrLf)
        End With
    End Sub

    ''' <summary>
    ''' Passes every channel to PrintAnalogFreq unchanged; Load_PBox calls only this for channel
    ''' output.
    ''' </summary>
    Private Sub PrintChannel(ByVal Chan As Integer, ByRef data As Types.t_ConvChnl)
        PrintAnalogFreq(Chan, data)
    End Sub

    ''' <summary>
    ''' Decodes channel Chan from RadioData.ChanStruct, DecodeInfo, EncodeInfo and TwoToneTable into
    ''' a new Print_data. Bytes 0 to 3 hold frequency data, bytes 4 and 5 the receive code and
    ''' decode type, bytes 6 and 7 the transmit code and encode type, and bytes 8 and 9 bandwidth
    ''' and flags. Some bytes are read from the ChanStruct argument and others from
    ''' RadioData.ChanStruct, so both must refer to the same table.
    ''' </summary>
    Private Function PrintChnl(ByRef Chan As Short, ByRef ChanStruct(,) As Byte) As Types.t_ConvChnl
        Print_data = New Types.t_ConvChnl
        Dim t1 As String
        Dim ind As Integer

        Dim n1, n2 As Integer

        ' Bytes 0 and 1 are each passed through BcdToBin, formatted as two digits and joined; if
        ' they give 1 and 23, the text is 0123 and num is 123.
        Dim num As Integer = CInt(Format(BcdToBin(RadioData.ChanStruct(Chan, 0)), "00") & Format(BcdToBin(RadioData.ChanStruct(Chan, 1)), "00"))
        ' Zero marks a deleted channel: TableFreq becomes 9999 and nothing else is filled in, so
        ' PrintAnalogFreq prints only Deleted.
        If num = 0 Then
            Print_data.TableFreq = 9999
        Else
            t1 = Format(num, "0000")

            ' A leading 0 in the four-digit form, meaning num is below 1000, marks a table entry
            ' number. Any other leading digit means bytes 0 to 3 are raw RX and TX values, each a
            ' high byte times 256 plus a low byte; &H12 and &H34 give 18 * 256 + 52 = 4660.
            If CDbl(Mid(t1, 1, 1)) = 0 Then
                Print_data.TableFreq = CInt(t1)
            Else
                Print_data.TableFreq = 0
                Print_data.RxFreq = ChanStruct(Chan, 0) * 256 + ChanStruct(Chan, 1)
                Print_data.TxFreq = ChanStruct(Chan, 2) * 256 + ChanStruct(Chan, 3)
            End If

            ' The two high bits of byte 8 choose the bandwidth: &HC0 is digital narrowband, &H80
            ' wideband, &H40 digital super narrowband, and neither bit means narrowband. Both bits
            ' set is tested first because the single-bit tests would also match it.
            If (RadioData.ChanStruct(Chan, 8) And &HC0) = &HC0 Then
                Print_data.NarrowMode = "DIGITAL NARROWBAND"
                DigitalFreq = True
            ElseIf (RadioData.ChanStruct(Chan, 8) And &H80) = &H80 Then
                Print_data.NarrowMode = "WIDEBAND"
                DigitalFreq = False
            ElseIf (RadioData.ChanStruct(Chan, 8) And &H40) = &H40 Then
                Print_data.NarrowMode = "DIGITAL SUPER NARROWBAND"
                DigitalFreq = True
            Else
                Print_data.NarrowMode = "NARROWBAND"
                DigitalFreq = False
            End If

            Print_data.SqTight = ChanStruct(Chan, 9) And &H7


            ' Each flag comes from one bit of byte 4, 6, 8 or 9 and is True when that bit is set.
            ' ScanResumeDelEN is the exception: it is True when bit &H1 of byte 8 is clear.
            Print_data.QCEncodePol = CBool(IIf(ChanStruct(Chan, 6) And &H40, 1, 0))
            Print_data.QCDecodePol = CBool(IIf(ChanStruct(Chan, 4) And &H40, 1, 0))
            Print_data.RXBEEPENA = CBool(IIf(ChanStruct(Chan, 8) And &H10, 1, 0))
            Print_data.MonitorLO = CBool(IIf(ChanStruct(Chan, 9) And &H80, 1, 0))
            Print_data.TxEnableBeep = CBool(IIf(ChanStruct(Chan, 8) And &H8, 1, 0))
            Print_data.TXPwr = CBool(IIf(ChanStruct(Chan, 8) And &H20, 1, 0))
            Print_data.BusyChanTXInhibit = CBool(IIf(ChanStruct(Chan, 8) And &H4, 1, 0))
            Print_data.ScanResumeDelEN = CBool(IIf(ChanStruct(Chan, 8) And &H1, 0, 1))
            Print_data.EncodeANIonPTT = CStr(IIf((RadioData.ChanStruct(Chan, 9) And &H40) <> 0, 1, 0))

            ' Bits &H81 of byte 4 form the high byte of a 16-bit value, with byte 5 as the low
            ' byte. When &H80 is set the value exceeds 32767 and DQCIndexFromCode maps it; &H80
            ' and &H15 give 32789. Otherwise only byte 5 is kept and passed through BcdToBin.
            n1 = (ChanStruct(Chan, 4) And &H81) * &H100 + ChanStruct(Chan, 5)
            If n1 > 32767 Then
                n1 = DQCIndexFromCode(n1)
            Else
                n1 = BcdToBin(CByte(n1 And &HFF))
            End If
            Print_data.RxSCC = CStr(n1)
            ' The transmit code is built the same way from bytes 6 and 7.
            n2 = (ChanStruct(Chan, 6) And &H81) * &H100 + ChanStruct(Chan, 7)
            If n2 > 32767 Then
                n2 = DQCIndexFromCode(n2)
            Else
                n2 = BcdToBin(CByte(n2 And &HFF))
            End If
            Print_data.TxSCC = CStr(n2)

            'Put Decode data into the friendly fashion
            Dim buf As String = ""
            ' The decode type bits &H30 of byte 4 are tested with both bits first. Selcall digits
            ' map to 0 to 9 and A to D, while DTMF unit digits also allow * and # for the values
            ' 14 and 15. Each stored digit value d picks character d + 1 through the one-based
            ' Mid.
            If (RadioData.ChanStruct(Chan, 4) And &H30) = &H30 Then
                For ind = 0 To RadioData.DecodeInfo(Chan).DTMFSellDecode_NumDigits - 1
                    buf += Mid("0123456789ABCD", RadioData.DecodeInfo(Chan).DTMFSellDecodeData(ind) + 1, 1)
                Next
                Print_data.DecodeInfo = buf
                If RadioData.DecodeInfo(Chan).GroupCall Then
                    buf = ""
                    For ind = 0 To RadioData.DecodeInfo(Chan).DTMF_Group_NumDigits - 1
                        buf += Mid("0123456789ABCD", RadioData.DecodeInfo(Chan).DTMF_Group_Data(ind) + 1, 1)
                    Next
                    Print_data.DecodeGroupCall = buf
                End If
                If RadioData.DecodeInfo(Chan).AllCall Then
                    buf = ""
                    For ind = 0 To RadioData.DecodeInfo(Chan).DTMF_All_NumDigits - 1
                        buf += Mid("0123456789ABCD", RadioData.DecodeInfo(Chan).DTMF_All_Data(ind) + 1, 1)
                    Next
                    Print_data.DecodeAllCall = buf
                End If
            ElseIf (RadioData.ChanStruct(Chan, 4) And &H20) = &H20 Then
                buf = ""
                For ind = 0 To RadioData.DecodeInfo(Chan).DTMFSellDecode_NumDigits - 1
                    buf += Mid("0123456789ABCD*#", RadioData.DecodeInfo(Chan).DTMFSellDecodeData(ind) + 1, 1)
                Next
                Print_data.DecodeInfo = buf
                If RadioData.DecodeInfo(Chan).GroupCall Then
                    buf = ""
                    For ind = 0 To RadioData.DecodeInfo(Chan).DTMF_Group_NumDigits - 1
                        buf += Mid("0123456789ABCD", RadioData.DecodeInfo(Chan).DTMF_Group_Data(ind) + 1, 1)
                    Next
                    Print_data.DecodeGroupCall = buf
                End If
                If RadioData.DecodeInfo(Chan).AllCall Then
                    buf = ""
                    For ind = 0 To RadioData.DecodeInfo(Chan).DTMF_All_NumDigits - 1
                        buf += Mid("0123456789ABCD", RadioData.DecodeInfo(Chan).DTMF_All_Data(ind) + 1, 1)
                    Next
                    Print_data.DecodeAllCall = buf
                End If
            ElseIf (RadioData.ChanStruct(Chan, 4) And &H10) = &H10 Then
                ' DecodeTableNumber 0 means a custom tone pair from DecodeInfo, with any zero tone
                ' frequency left out. Any other number n prints as Table n + 90 and reads
                ' TwoToneTable(n - 1): 1 gives Table 91 from entry 0. Durations there are in 32nds
                ' of a second rounded to two decimals, so 16 gives 0.5 sec.
                ind = RadioData.DecodeInfo(Chan).DecodeTableNumber
                If ind = 0 Then  'we have a custom 2-tone in play
                    buf = "Custom  "
                    If RadioData.DecodeInfo(Chan).Tone1 <> 0 Then buf += "     " & frmMain.Conv2ToneFreq(RadioData.DecodeInfo(Chan).Tone1) & " Hz, "
                    buf += frmMain.Conv2ToneDuration(RadioData.DecodeInfo(Chan).Duration1) & " sec"
                    If RadioData.DecodeInfo(Chan).Tone2 <> 0 Then buf += "     " & frmMain.Conv2ToneFreq(RadioData.DecodeInfo(Chan).Tone2) & " Hz, "
                    buf += frmMain.Conv2ToneDuration(RadioData.DecodeInfo(Chan).Duration2) & " sec"
                Else
                    buf = "Table " & CStr(ind + 90)
                    buf += "     " & CStr(Math.Round(RadioData.TwoToneTable(ind - 1).Tone1, 1)) & " Hz, " & CStr(Math.Round(RadioData.TwoToneTable(ind - 1).Duration1 / 32, 2)) & " sec"
                    buf += "     " & CStr(Math.Round(RadioData.TwoToneTable(ind - 1).Tone2, 1)) & " Hz, " & CStr(Math.Round(RadioData.TwoToneTable(ind - 1).Duration2 / 32, 2)) & " sec"
                End If
                Print_data.DecodeInfo = buf
                ' Group call and all call text is built only when the matching DecodeInfo flag is
                ' set, and each includes a tone only when the tone value read is nonzero.
                If RadioData.DecodeInfo(Chan).GroupCall Then
                    buf = ""
                    If RadioData.DecodeInfo(Chan).Tone1 <> 0 Then buf = frmMain.Conv2ToneFreq(RadioData.DecodeInfo(Chan).Tone1) & " Hz, "
                    buf += frmMain.Conv2ToneDuration(RadioData.DecodeInfo(Chan).DurationAll) & " sec"
                    Print_data.DecodeGroupCall = buf
                End If
                If RadioData.DecodeInfo(Chan).AllCall Then
                    buf = ""
                    If RadioData.DecodeInfo(Chan).ToneAll <> 0 Then buf = frmMain.Conv2ToneFreq(RadioData.DecodeInfo(Chan).ToneAll) & " Hz, "
                    buf += frmMain.Conv2ToneDuration(RadioData.DecodeInfo(Chan).DurationAll) & " sec"
                    Print_data.DecodeAllCall = buf
                End If
            End If


            ' These decode options are stored as 1 or 0 from the DecodeInfo flags. PrintAnalogFreq
            ' prints them only when the channel has decode text.
            Print_data.RingTone = CStr(IIf(RadioData.DecodeInfo(Chan).RingTone, 1, 0))
            ' Bit &H20 of byte 9 is read only for firmware 37.13 or later, the same check
            ' PrintAnalogFreq makes before printing the reminder line.
            If fwrev >= 37.13 Then
                Print_data.ReminderRingTone = CByte(IIf((RadioData.ChanStruct(Chan, 9) And &H20) <> 0, True, False))
            End If
            Print_data.Xpond = CStr(IIf(RadioData.DecodeInfo(Chan).Xpond, 1, 0))
            Print_data.Decod_w_Subtone = CStr(IIf(RadioData.DecodeInfo(Chan).Decod_w_Subtone, 1, 0))
            Print_data.MonTrip = CStr(IIf(RadioData.DecodeInfo(Chan).MonTrip, 1, 0))
            Print_data.SQ_Chan_Sel = CStr(IIf(RadioData.DecodeInfo(Chan).SQ_Chan_Sel, 1, 0))
            Print_data.AutoReset = CStr(IIf(RadioData.DecodeInfo(Chan).AutoReset, 1, 0))

            ' The encode text uses byte 6 with the same bit order and digit tables as decode. With
            ' no type bit set, EncodeInfo stays empty and prints as NONE.
            buf = ""
            If (RadioData.ChanStruct(Chan, 6) And &H30) = &H30 Then
                buf = ""
                For ind = 0 To RadioData.EncodeInfo(Chan).DTMF_Sel_NumDigits - 1
                    buf += Mid("0123456789ABCD", RadioData.EncodeInfo(Chan).DTMFSellData(ind) + 1, 1)
                Next
            ElseIf (RadioData.ChanStruct(Chan, 6) And &H20) = &H20 Then
                buf = ""
                For ind = 0 To RadioData.EncodeInfo(Chan).DTMF_Sel_NumDigits - 1
                    buf += Mid("0123456789ABCD*#", RadioData.EncodeInfo(Chan).DTMFSellData(ind) + 1, 1)
                Next
            ElseIf (RadioData.ChanStruct(Chan, 6) And &H10) = &H10 Then
                ' A TwoToneTable value of 0 means custom tones from EncodeInfo, with durations in
                ' 32nds of a second, so 64 gives 2 sec. Any other value is offset by 90 and looked
                ' up at that value minus one, as for decode.
                ind = RadioData.EncodeInfo(Chan).TwoToneTable
                If ind = 0 Then  'we have a custom 2-tone in play
                    buf = "Custom       "
                    If RadioData.EncodeInfo(Chan).Tone1 <> 0 Then buf += frmMain.Conv2ToneFreq(RadioData.EncodeInfo(Chan).Tone1) & " Hz, "
                    If CStr(RadioData.EncodeInfo(Chan).Duration1 / 32) > "7.96" Then buf = buf & "8 sec" Else buf = buf & CStr(Math.Round(RadioData.EncodeInfo(Chan).Duration1 / 32, 2)) & " sec"
                    If RadioData.EncodeInfo(Chan).Tone2 <> 0 Then buf += "     " & frmMain.Conv2ToneFreq(RadioData.EncodeInfo(Chan).Tone2) & " Hz, "
                    If CStr(RadioData.EncodeInfo(Chan).Duration2 / 32) > "7.96" Then buf = buf & "8 sec" Else buf = buf & CStr(Math.Round(RadioData.EncodeInfo(Chan).Duration2 / 32, 2)) & " sec"
                Else
                    buf = "Table " & CStr(ind + 90)
                    buf = buf & "     " & CStr(Math.Round(RadioData.TwoToneTable(ind - 1).Tone1, 1)) & " Hz, " & CStr(Math.Round(RadioData.TwoToneTable(ind - 1).Duration1 / 32, 2)) & " sec"
                    buf = buf & "     " & CStr(Math.Round(RadioData.TwoToneTable(ind - 1).Tone2, 1)) & " Hz, " & CStr(Math.Round(RadioData.TwoToneTable(ind - 1).Duration2 / 32, 2)) & " sec"
                End If
            End If
            Print_data.EncodeInfo = buf
        End If

        Return Print_data   'this includes the information from the radio.
    End Function

    ''' <summary>
    ''' Returns exactly YES or NO. The priority scan test in Load_PBox compares against YES, so
    ''' changing this text changes which branch runs there.
    ''' </summary>
    Public Function BoolYesNo(ByRef var As Boolean) As String
        Return CStr(IIf(var, "YES", "NO"))
    End Function
End Module
