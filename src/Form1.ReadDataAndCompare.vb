' Reads a game list text file line by line into the NewData table (one row per game, one column
' per attribute) and the NewRom table (rom or disk IDs per game). It then writes each column to
' its own .data file and all IDs to crc.data, and compares an old and a new set of those files.
' Sets whose IDs match exactly are paired automatically, other pairs get a score, and unpaired
' names fill two drop-down lists for manual matching. OldIsNew holds the pairing: column 0 and row
' 0 record matches, other cells hold scores. counter1 and counter2 are shared form state: first as
' the current game and rom while reading, later as list sizes in BuildUnmatch.
Partial Public Class Form1
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' File number 1 stays open for the whole parse, and FindProperty, FindControls and FindRomID
    ''' all write into row counter1, so they must only be called from inside this loop.
    ''' </summary>
    Private Sub ReadData()
        Dim a, b, c As Integer
        Dim LineText As String = ""
        FileOpen(1, TopDir & "\list.txt", OpenMode.Input)
        ' StatusBar.Text doubles as the line buffer here; lines are skipped until one starts with
        ' "<mame", so a file without such a line reaches end of file inside LineInput.
        Do While Microsoft.VisualBasic.Left(StatusBar.Text, 5) <> "<mame"
            StatusBar.Text = Trim(LineInput(1))
        Loop
        ' The version is the text between the first double quote and " (". For example, a quote at
        ' 13 and " (" at 20 give b = 14 and c = 20, so 6 characters are taken; when " (" is absent
        ' c is 0, and CompatRead supplies the value.
        b = InStr(StatusBar.Text, """") + 1
        c = InStr(StatusBar.Text, " (")
        If c - b > 1 Then
            StatusBar.Text = Mid(StatusBar.Text, b, c - b)
        Else
            StatusBar.Text = CompatRead()
        End If
        ' ver.info gets four lines in this order: source path, version, set count and creditee.
        FileOpen(255, NewDir & "\ver.info", OpenMode.Output)
        lblNewPath.Text = MameFile
        PrintLine(255, lblNewPath.Text)
        lblNewVer.Text = StatusBar.Text
        PrintLine(255, lblNewVer.Text)
        lblNewCount.Text = NewCount
        PrintLine(255, lblNewCount.Text)
        PrintLine(255, txtCreditee.Text)

        Application.DoEvents()
        FileClose(255)
        NewSummary()
        ' Row 0 must hold the titles before WriteData runs, since they become the output file
        ' names.
        AssignTitles()
        ' LineText starts empty, so this loop reads at least one line and stops on the first game
        ' line, which the main loop then handles.
        Do While InStr(LineText, "<game ") = 0
            LineText = Trim(LineInput(1))
        Loop
        counter1 = 0
        ' A single line is tested against every tag below, so one line can fill several fields.
        Do While Not EOF(1)
            If InStr(LineText, "<game ") Then
                ' The previous game's rom count is stored before counter1 moves on; the last
                ' game's count is stored after the loop.
                If counter1 > 0 Then
                    NewData(counter1, 11) = Str(counter2)
                End If
                counter1 += 1
                counter2 = 0
                ' Clearing the row means attributes missing from this game's lines stay empty in
                ' the output.
                For a = 1 To NDLimit
                    NewData(counter1, a) = ""
                Next
                For a = 1 To NRLimit
                    NewRom(counter1, a) = ""
                Next
                ' LeadLength is the length of StartText, so Start lands just past the opening
                ' quote: "name=" plus a quote is 6 characters.
                FindProperty(LineText, "name=""", """", 6, 1)
                ' The UI is refreshed on every hundredth game only, which keeps the form
                ' responsive without slowing the parse much.
                If counter1 / 100 = Int(counter1 / 100) Then
                    Application.DoEvents()
                End If
                FindProperty(LineText, "sourcefile=""", """", 12, 2)
                FindProperty(LineText, "isbios=""", """", 8, 3)
                FindProperty(LineText, "runnable=""", """", 10, 4)
                FindProperty(LineText, "cloneof=""", """", 9, 5)
                FindProperty(LineText, "romof=""", """", 7, 6)
                FindProperty(LineText, "sampleof=""", """", 10, 7)
            End If
            If InStr(LineText, "<description>") Then
                FindProperty(LineText, "<description>", "</description>", 13, 8)
            End If
            If InStr(LineText, "<year>") Then
                FindProperty(LineText, "<year>", "</year>", 6, 9)
            End If
            If InStr(LineText, "<manufacturer>") Then
                FindProperty(LineText, "<manufacturer>", "</manufacturer>", 14, 10)
            End If
            ' Each rom or disk line takes the next ID slot. When a game has more IDs than NRLimit,
            ' the second dimension grows; Preserve only allows changing the last dimension, and
            ' the first stays NewCount, so counter1 must not exceed NewCount.
            If InStr(LineText, "<rom name=""") Or _
                        InStr(LineText, "<disk name=""") Then
                counter2 += 1
                If counter2 > NRLimit Then
                    NRLimit = counter2
                    ReDim Preserve NewRom(NewCount, NRLimit)
                End If
                ' The first of crc, sha1 and md5 found on the line is used as the ID; a line with
                ' none of them uses the rom name.
                If InStr(LineText, "crc=""") Then
                    FindRomID(LineText, "crc=""", """", 5)
                ElseIf InStr(LineText, "sha1=""") Then
                    FindRomID(LineText, "sha1=""", """", 6)
                ElseIf InStr(LineText, "md5=""") Then
                    FindRomID(LineText, "md5=""", """", 5)
                Else
                    FindRomID(LineText, "name=""", """", 6)
                End If
            End If
            If InStr(LineText, "<input ") Then
                FindProperty(LineText, "players=""", """", 9, 12)
                FindProperty(LineText, "buttons=""", """", 9, 13)
            End If
            ' Control types are collected across lines and joined with " + ", so "joystick" then
            ' "dial" gives "joystick + dial"; the text goes to column 14 when "</input" is seen
            ' and is then reset.
            If InStr(LineText, "<control type=""") Then
                FindControls(LineText, "type=""", """", 6)
            End If
            If InStr(LineText, "</input") Then
                NewData(counter1, 14) = ControlType
                ControlType = ""
            End If
            ' Driver attributes fill columns 15 to 23, matching the titles set in AssignTitles.
            If InStr(LineText, "<driver ") Then
                FindProperty(LineText, "status=""", """", 8, 15)
                FindProperty(LineText, "emulation=""", """", 11, 16)
                FindProperty(LineText, "color=""", """", 7, 17)
                FindProperty(LineText, "sound=""", """", 7, 18)
                FindProperty(LineText, "graphic=""", """", 9, 19)
                FindProperty(LineText, "cocktail=""", """", 10, 20)
                FindProperty(LineText, "protection=""", """", 12, 21)
                FindProperty(LineText, "savestate=""", """", 11, 22)
                FindProperty(LineText, "palettesize=""", """", 13, 23)
            End If
            LineText = Trim(LineInput(1))
        Loop
        NewData(counter1, 11) = Str(counter2)
        FileClose(1)
        StatusBar.Text = LineText
        Application.DoEvents()
    End Sub

    ''' <summary>
    ''' Column numbers here must match the FieldPlace values in ReadData. WriteData turns each title
    ''' into a file name, and ReadOldData and ReadNewData read name.data, description.data and
    ''' romcount.data from columns 1, 8 and 11.
    ''' </summary>
    Private Sub AssignTitles()
        NewData(0, 1) = "name"
        NewData(0, 2) = "sourcefile"
        NewData(0, 3) = "isbios"
        NewData(0, 4) = "runnable"
        NewData(0, 5) = "cloneof"
        NewData(0, 6) = "romof"
        NewData(0, 7) = "sampleof"
        NewData(0, 8) = "description"
        NewData(0, 9) = "year"
        NewData(0, 10) = "manufacturer"
        NewData(0, 11) = "romcount"
        NewData(0, 12) = "players"
        NewData(0, 13) = "buttons"
        NewData(0, 14) = "controls"
        NewData(0, 15) = "d_status"
        NewData(0, 16) = "d_emulation"
        NewData(0, 17) = "d_color"
        NewData(0, 18) = "d_sound"
        NewData(0, 19) = "d_graphic"
        NewData(0, 20) = "d_cocktail"
        NewData(0, 21) = "d_protection"
        NewData(0, 22) = "d_savestate"
        NewData(0, 23) = "d_palettesize"
    End Sub

    ''' <summary>
    ''' When StartText is absent, InStr returns 0 and the field keeps its cleared value. Example:
    ''' for "&lt;year&gt;1990&lt;/year&gt;", Start is 1 + 6 = 7 and Finish is 11, so Mid takes 4
    ''' characters, "1990".
    ''' </summary>
    Private Sub FindProperty(ByVal LineText As String, ByVal StartText As String, _
                    ByVal EndText As String, ByVal LeadLength As Integer, ByVal FieldPlace As Integer)
        If InStr(LineText, StartText) Then
            Dim Start As Integer = InStr(1, LineText, StartText) + LeadLength
            Dim Finish As Integer = InStr(Start, LineText, EndText)

            StatusBar.Text = Mid(LineText, Start, Finish - Start)
            NewData(counter1, FieldPlace) = StatusBar.Text
        End If
    End Sub

    ''' <summary>
    ''' No presence check is needed here, because ReadData calls this only for lines that contain
    ''' "&lt;control type=".
    ''' </summary>
    Private Sub FindControls(ByVal LineText As String, ByVal StartText As String, _
                    ByVal EndText As String, ByVal LeadLength As Integer)
        Dim Start As Integer = InStr(1, LineText, StartText) + LeadLength
        Dim Finish As Integer = InStr(Start, LineText, EndText)

        If ControlType = "" Then
            ControlType = Mid(LineText, Start, Finish - Start)
        Else
            ControlType = ControlType & " + " & Mid(LineText, Start, Finish - Start)
        End If
    End Sub

    ''' <summary>
    ''' counter2 is incremented before this call, so IDs are stored from index 1 up to the rom
    ''' count.
    ''' </summary>
    Private Sub FindRomID(ByVal LineText As String, ByVal StartText As String, _
                    ByVal EndText As String, ByVal LeadLength As Integer)
        Dim Start As Integer = InStr(1, LineText, StartText) + LeadLength
        Dim Finish As Integer = InStr(Start, LineText, EndText)
        StatusBar.Text = Mid(LineText, Start, Finish - Start)
        NewRom(counter1, counter2) = StatusBar.Text
    End Sub

    ''' <summary>
    ''' Each column file has exactly NewCount lines in game order, so line n of every file describes
    ''' the same game; WriteLine quotes each value, and that is the form Input reads back.
    ''' </summary>
    Private Sub WriteData()
        Dim a, b As Integer
        ''WRITE OUT DATA ARRAYS. One for each column except ROMS.

        For b = 1 To NDLimit
            StatusBar.Text = "Writing data..." & b
            Application.DoEvents()
            FileOpen(1, NewDir & "\" & NewData(0, b) & ".data", OpenMode.Output)
            For a = 1 To NewCount
                ' An unset cell compares equal to "", so it is written as an empty quoted value
                ' and keeps the line count aligned.
                If NewData(a, b) > "" Then
                    WriteLine(1, NewData(a, b))
                Else
                    WriteLine(1, "")
                End If
            Next
            ' FileClose with no arguments closes every open file number.
            FileClose()
        Next

        'WRITE OUT THE CRC FILE.
        StatusBar.Text = "Writing CRC file..."
        Application.DoEvents()
        FileOpen(1, NewDir & "\crc.data", OpenMode.Output)
        ' Each game's IDs go on one line: Write emits each ID but the last with a comma separator,
        ' and WriteLine ends the line. With a rom count of 3, IDs 1 and 2 are written by Write and
        ' ID 3 by WriteLine. With a count of 0, only the unset slot 0 is written, giving the blank
        ' field that ReadCRC skips.
        For b = 1 To NewCount
            For a = 1 To Val(NewData(b, 11)) - 1
                Write(1, NewRom(b, a))
            Next
            WriteLine(1, NewRom(b, Val(NewData(b, 11))))
        Next
        StatusBar.Text = "Data written."
        FileClose()
        Application.DoEvents()
    End Sub
    Private Sub btnCompare_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCompare.Click
        Compare()
    End Sub

    ''' <summary>
    ''' The order matters: ReadOldData sizes OldIsNew from both counts, and each CRC read needs the
    ''' rom counts loaded by the data reads before it.
    ''' </summary>
    Private Sub Compare()
        ReadOldData()
        ReadNewData()
        ReadOldCRC()
        ReadNewCRC()
        CompareVersions()
        BuildUnmatch()
        StatusBar.Text = "Ready for you to match changed sets."
        btnReNew.Enabled = True
    End Sub

    ''' <summary>
    ''' OldCount and NewCount must already be set. OldIsNew gets an extra row and column 0, which
    ''' record matches. The three files are read in step, one value each per set.
    ''' </summary>
    Private Sub ReadOldData()
        Dim RomCount As String = ""
        'READ OLD DATA
        ReDim OldName(OldCount)
        ReDim OldDesc(OldCount)
        ReDim OldRC(OldCount)
        ReDim OldIsNew(OldCount, NewCount)
        FileOpen(1, OldDir & "\name.data", OpenMode.Input)
        FileOpen(2, OldDir & "\description.data", OpenMode.Input)
        FileOpen(3, OldDir & "\romcount.data", OpenMode.Input)
        For q = 1 To OldCount
            Input(1, OldName(q))
            Input(2, OldDesc(q))
            Input(3, RomCount)
            ' Val turns a blank or non-numeric count into 0, so such a set is treated as having no
            ' roms.
            OldRC(q) = Val(RomCount)
            If q / 100 = Int(q / 100) Then
                StatusBar.Text = "Reading old info: " & Str(q)
                Application.DoEvents()
            End If
        Next
        FileClose()
        OldName(0) = ""

    End Sub

    Private Sub ReadNewData()
        Dim RomCount As String = ""
        ReDim NewName(NewCount)
        ReDim NewDesc(NewCount)
        ReDim NewRC(NewCount)
        FileOpen(1, NewDir & "\name.data", OpenMode.Input)
        FileOpen(2, NewDir & "\description.data", OpenMode.Input)
        FileOpen(3, NewDir & "\romcount.data", OpenMode.Input)
        For q = 1 To NewCount
            Input(1, NewName(q))
            Input(2, NewDesc(q))
            Input(3, RomCount)
            ' CInt throws on text that is not a number, unlike Val in ReadOldData.
            NewRC(q) = CInt(RomCount)
            If q / 100 = Int(q / 100) Then
                StatusBar.Text = "Reading new info: " & Str(q)
                Application.DoEvents()
            End If
        Next
        FileClose()
        NewName(0) = ""
    End Sub

    Private Sub ReadOldCRC()
        ' OldRom and ORLimit are passed by reference, so ReadCRC's ReDim replaces the form's own
        ' array, and ORLimit rises to the largest old rom count.
        ReadCRC(OldDir, OldCount, OldRC, OldRom, ORLimit)
    End Sub

    Private Sub ReadNewCRC()
        ReadCRC(NewDir, NewCount, NewRC, NewRom, NRLimit)
    End Sub

    ''' <summary>
    ''' crc.data has one line per set in name.data order, holding RC(q) rom IDs for set q, so
    ''' ReadOldData or ReadNewData must run first.
    ''' </summary>
    Private Sub ReadCRC(ByVal Dir As String, ByVal Count As Integer, ByVal RC() As Integer, ByRef Rom(,) As String, ByRef RLimit As Integer)
        Dim BlankID As String = ""
        For q = 1 To Count
            ' RLimit only grows, so the array is wide enough for the largest set.
            If RC(q) > RLimit Then RLimit = RC(q)
        Next
        ReDim Rom(Count, RLimit)
        FileOpen(1, Dir & "\crc.data", OpenMode.Input)
        For q = 1 To Count
            For r = 1 To RC(q)
                Input(1, Rom(q, r))
            Next
            ' A set with no roms still has its line, holding one unfilled ID.
            If RC(q) = 0 Then Input(1, BlankID)
        Next
        FileClose()
    End Sub

    ''' <summary>
    ''' Each unmatched old and new pair is checked twice. An exact match needs equal rom counts and
    ''' equal IDs in the same order, and it claims the pair in row 0 and column 0. Otherwise a score
    ''' is added: up to 100 for shared IDs, 70 for the same description and 30 for the same name, so
    ''' a pair can score at most 200.
    ''' </summary>
    Private Sub CompareVersions()
        For a = 1 To OldCount
            If a / 100 = Int(a / 100) Then
                StatusBar.Text = "Comparing checksums " & Str(a)
            End If
            For b = 1 To NewCount
                ' Once old set a is claimed, the remaining new sets are skipped.
                If OldIsNew(a, 0) >= 1 Then Exit For
                If OldIsNew(0, b) < 1 Then
                    If OldRC(a) = NewRC(b) Then
                        For c = 1 To OldRC(a)
                            ' Leaving at the first difference means the c = OldRC(a) check below
                            ' is reached only when every ID matched. A set with no roms never runs
                            ' this loop, so it can never be matched exactly.
                            If Not OldRom(a, c) = NewRom(b, c) Then
                                Exit For
                            End If
                            If c = OldRC(a) Then
                                ' Partial scores that earlier old sets gave to b, and that a gave
                                ' to earlier new sets, are cleared; the claimed cell is set to
                                ' 200.
                                For d = 1 To a
                                    OldIsNew(d, b) = 0
                                Next
                                For e = 1 To b
                                    OldIsNew(a, e) = 0
                                Next
                                OldIsNew(a, 0) = b
                                OldIsNew(0, b) = a
                                OldIsNew(a, b) = 200
                            End If
                        Next
                    End If
                    ' After an exact match both checks fail, so the claimed pair gets no further
                    ' points.
                    If OldIsNew(0, b) < 1 And OldIsNew(a, 0) < 1 Then
                        For f = 1 To OldRC(a)
                            For g = 1 To NewRC(b)
                                ' Exit For stops at the first hit, so an old ID repeated among the
                                ' new IDs still counts only once.
                                If OldRom(a, f) = NewRom(b, g) Then
                                    ' Each step is cut to a whole number and each old rom counts
                                    ' once, so the roms give 100 at most. With 3 old roms all
                                    ' shared, the sum runs 33, 66, 99. With zero old roms this
                                    ' loop does not run, so there is no division by zero.
                                    OldIsNew(a, b) = OldIsNew(a, b) + (100 \ OldRC(a))
                                    Exit For
                                End If
                            Next
                        Next
                        ' Example: 4 old roms with 2 shared give 25 + 25 = 50; a matching
                        ' description raises the total to 120, which ChangeScore shows in green.
                        If OldDesc(a) = NewDesc(b) Then
                            OldIsNew(a, b) = OldIsNew(a, b) + 70
                        End If
                        If OldName(a) = NewName(b) Then
                            OldIsNew(a, b) = OldIsNew(a, b) + 30
                        End If
                    End If
                End If
            Next
        Next
    End Sub

    ''' <summary>
    ''' counter1 and counter2 are reused here as list sizes, which overwrites the values ReadData
    ''' left in them.
    ''' </summary>
    Private Sub BuildUnmatch()
        counter1 = 0
        counter2 = 0
        ReDim OldUnmatch(counter1)
        ReDim NewUnmatch(counter2)


        For a = 1 To OldCount
            If OldIsNew(a, 0) < 1 Then
                ' Each unmatched set grows the array by one slot, so after the loop the array
                ' holds counter1 names.
                ReDim Preserve OldUnmatch(counter1)
                OldUnmatch(counter1) = OldName(a)
                counter1 += 1
            End If
        Next
        For b = 1 To NewCount
            If OldIsNew(0, b) < 1 Then
                ReDim Preserve NewUnmatch(counter2)
                NewUnmatch(counter2) = NewName(b)
                counter2 += 1
            End If
        Next
        ' With no unmatched sets, the single slot from the initial ReDim is blanked, so the list
        ' shows one empty entry.
        If counter1 = 0 Then
            OldUnmatch(counter1) = ""
        End If
        If counter2 = 0 Then
            NewUnmatch(counter2) = ""
        End If
        ' Clearing the items also clears the selections, so ButtonTest below disables Match until
        ' the user picks again.
        ddlOld.Items.Clear()
        ddlNew.Items.Clear()
        lbOldCRCs.Items.Clear()
        lbNewCRCs.Items.Clear()
        txtOldDesc.Text = ""
        txtNewDesc.Text = ""
        ddlOld.Items.AddRange(OldUnmatch)
        ddlNew.Items.AddRange(NewUnmatch)
        ButtonTest()
        Application.DoEvents()
    End Sub

    Private Sub cmbOld_SelectedIndexChanged(ByVal sender As System.Object, _
                            ByVal e As System.EventArgs) Handles ddlOld.SelectedIndexChanged
        ' The first old set with the selected name is used, found by a linear search over all old
        ' sets.
        Dim text As String = ddlOld.SelectedItem
        Dim RomLister() As String
        For a = 1 To OldCount
            If OldName(a) = text Then
                OldMatching = a
                txtOldDesc.Text = OldDesc(a)
                ' The upper bound is OldRC(a) - 1 because the list is zero-based while IDs start
                ' at 1; a count of 0 gives an empty array.
                ReDim RomLister(OldRC(a) - 1)
                For q = 1 To OldRC(a)
                    RomLister(q - 1) = OldRom(a, q)
                Next
                lbOldCRCs.Items.Clear()
                lbOldCRCs.Items.AddRange(RomLister)
                Exit For
            End If
        Next
        ' ButtonTest calls ChangeScore, which sets the same text again and also chooses the
        ' colour.
        If OldMatching > 0 And NewMatching > 0 Then
            lblScore.Text = CStr(OldIsNew(OldMatching, NewMatching))
        End If
        ButtonTest()
    End Sub

    Private Sub cmbNew_SelectedIndexChanged(ByVal sender As System.Object, _
                            ByVal e As System.EventArgs) Handles ddlNew.SelectedIndexChanged
        Dim text As String = ddlNew.SelectedItem
        Dim RomLister() As String
        For a = 1 To NewCount
            If NewName(a) = text Then
                NewMatching = a
                txtNewDesc.Text = NewDesc(a)
                ReDim RomLister(NewRC(a) - 1)
                For q = 1 To NewRC(a)
                    RomLister(q - 1) = NewRom(a, q)
                Next
                lbNewCRCs.Items.Clear()
                lbNewCRCs.Items.AddRange(RomLister)
                Exit For
            End If
        Next
        ButtonTest()
    End Sub

    Private Sub btnMatch_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnMatch.Click
        ' The manual pair is recorded the same way as an automatic one, so BuildUnmatch leaves
        ' both names out of the lists; the score cell is left as it was.
        OldIsNew(OldMatching, 0) = NewMatching
        OldIsNew(0, NewMatching) = OldMatching
        NewMatching = 0
        OldMatching = 0
        BuildUnmatch()
    End Sub

    Private Sub ButtonTest()
        ' SelectedItem is Nothing when nothing is chosen, and Nothing compares equal to "", so
        ' Match is enabled only when both lists have a non-blank selection.
        If ddlOld.SelectedItem > "" And ddlNew.SelectedItem > "" Then
            btnMatch.Enabled = True
        Else
            btnMatch.Enabled = False
        End If
        ChangeScore()
    End Sub

    Private Sub ChangeScore()
        If OldMatching > 0 And NewMatching > 0 Then
            lblScore.Text = CStr(OldIsNew(OldMatching, NewMatching))
            ' Any score above 100 turns green, and a claimed pair holds 200. Shared IDs alone
            ' reach 100 at most, so a partial pair also needs a matching description or name to
            ' show green.
            If OldIsNew(OldMatching, NewMatching) < 101 Then
                lblScore.ForeColor = Color.Firebrick
            Else
                lblScore.ForeColor = Color.LimeGreen
            End If
        Else
            lblScore.Text = "- - -"
            lblScore.ForeColor = Color.Black
        End If
    End Sub
    ''' <summary>
    ''' version.udat lines are carried from each old set to the new set it is paired with, by the
    ''' pairing in row 0 of OldIsNew.
    ''' </summary>
    Private Sub btnDoneCompare_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Dim OldUdat(OldCount) As String
        Dim NewUdat(NewCount) As String

        If System.IO.File.Exists(OldDir & "\version.udat") Then
            FileOpen(1, OldDir & "\version.udat", OpenMode.Input)
            For a = 1 To OldCount
                ' Line n of the old file is taken to belong to old set n, in name.data order.
                OldUdat(a) = LineInput(1)
            Next
            FileOpen(2, NewDir & "\version.udat", OpenMode.Output)
            For g = 1 To NewCount
                ' An unmatched new set points at index 0, which is never read from the file, so it
                ' gets NewVer, as does a blank line.
                If OldUdat(OldIsNew(0, g)) > "" Then
                    NewUdat(g) = OldUdat(OldIsNew(0, g))
                Else
                    NewUdat(g) = NewVer
                End If
                PrintLine(2, NewUdat(g))
            Next
        Else
            StatusBar.Text = "NO VERSION.UDAT EXISTS!"
        End If

        ' Both files are closed together by the argument-less FileClose.
        FileClose()
    End Sub

    Private Sub rbCat_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rbCatSingle.CheckedChanged, rbCatStandard.CheckedChanged
        txtFile2.Visible = rbCatStandard.Checked
    End Sub

    Private Sub cbStandardDeluxe_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkSD.CheckedChanged
        pnlSplitCat.Visible = chkSD.Checked
    End Sub


    Private Sub btnFindFile_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnFindFile.Click
        OpenFileDialog2.ShowDialog()
        ' The button is enabled only when ".ini" appears somewhere after the first character of
        ' the chosen path.
        If InStr(OpenFileDialog2.FileName, ".ini") > 1 Then
            IniFile = OpenFileDialog2.FileName
            lblINIFile.Text = IniFile
            btnReadFile.Enabled = True
        Else
            btnReadFile.Enabled = False
        End If
    End Sub

    ''' <summary>
    ''' Only top-level *.udat files are listed, from the old or the new folder depending on the
    ''' radio button.
    ''' </summary>
    Private Sub UdatSearch()
        Dim location As String = OldDir
        If rbOldVer.Checked Then
            location = OldDir
        Else
            location = NewDir
        End If
        lbUdat.Items.Clear()
        For Each foundFile As String In My.Computer.FileSystem.GetFiles(location, FileIO.SearchOption.SearchTopLevelOnly, "*.udat")
            ' Mid drops the folder and its backslash: with location "C:\x" (length 4),
            ' "C:\x\a.udat" becomes "a.udat", read from position 6.
            lbUdat.Items.Add(Mid(foundFile, Len(location) + 2))
        Next
    End Sub

End Class
