' Builds per-game user data (.udat) files from an ini file, copies them from the old folder into
' the new one, and turns .udat and .data files into deduplicated .list files and drop-down
' entries. btnReadFile_Click checks the output names and then runs ReadIniFile, which fills the
' module arrays ini1 to ini5 and the shared counter1. WriteUdatFile reads those arrays, so it must
' run right after ReadIniFile, since ListFileLoop and cbGamesFill overwrite counter1. cbGamesFill
' sets NewCount, which btnReNew_Click and ListFileLoop use to size their arrays. File access goes
' through VB file numbers 1 to 4, and FileClose() with no arguments closes all of them at once.
Imports System.IO

Partial Public Class Form1
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Checks the file-name boxes before anything is written. A visible box turns Tomato if it is
    ''' empty, if its name cannot be created as a file, or if it repeats another visible box. The
    ''' loop stops at the first box found Tomato, and only when every box passes are the ini file
    ''' read, the .udat files written and UdatSearch run.
    ''' </summary>
    Private Sub btnReadFile_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnReadFile.Click
        Dim tBoxes As Collection = New Microsoft.VisualBasic.Collection
        tBoxes.Add(txtFile1) ' 0
        tBoxes.Add(txtFile2) ' 1
        tBoxes.Add(txtFile3) ' 2
        tBoxes.Add(txtFile4) ' 3

        ' The folder follows the same radio-button choice that WriteUdatFile uses, so names are
        ' tested where the files will be written.
        Dim dDir As String = OldDir
        If rbOldVer.Checked Then
            dDir = OldDir
        Else
            dDir = NewDir
        End If

        Dim txtBox As TextBox
        For Each txtBox In tBoxes
            If txtBox.Visible And txtBox.Text = "" Then
                txtBox.BackColor = Color.Tomato
            End If
            ' A name that does not exist yet is tested by creating it: FileOpen in Output mode
            ' creates the file, using the file number held in the box's Tag, and any path error
            ' marks the box. A name that already exists is accepted without a test, and
            ' WriteUdatFile's Output open truncates it.
            If txtBox.Visible And txtBox.Text > "" And Not System.IO.File.Exists(dDir & "\" & txtBox.Text & ".udat") Then
                Try
                    FileOpen(Val(txtBox.Tag), dDir & "\" & txtBox.Text & ".udat", OpenMode.Output)
                Catch myerror As System.ArgumentException
                    txtBox.BackColor = Color.Tomato
                Catch myerror2 As System.IO.DirectoryNotFoundException
                    txtBox.BackColor = Color.Tomato
                Catch myerror6 As System.IO.PathTooLongException
                    txtBox.BackColor = Color.Tomato
                Catch myerror7 As System.NotSupportedException
                    txtBox.BackColor = Color.Tomato
                Finally
                    ' FileClose releases the test file before the delete, and errors from the
                    ' delete are ignored, since a failed open may have left nothing to remove.
                    FileClose()
                    Try
                        My.Computer.FileSystem.DeleteFile(dDir & "\" & txtBox.Text & ".udat", Microsoft.VisualBasic.FileIO.UIOption.OnlyErrorDialogs, Microsoft.VisualBasic.FileIO.RecycleOption.DeletePermanently)
                    Catch myerror3 As System.ArgumentException
                    Catch myerror4 As System.IO.DirectoryNotFoundException
                    Catch myerror5 As System.IO.FileNotFoundException
                    Catch myerror8 As System.IO.PathTooLongException
                    Catch myerror9 As System.NotSupportedException
                    End Try
                End Try
            End If

            ' These duplicate checks run on every pass of the loop, so a later box is already
            ' coloured by the time the loop reaches it. For example, if boxes 1 and 3 both read
            ' "cats", box 3 turns Tomato.
            If txtFile2.Visible Then
                If txtFile1.Text = txtFile2.Text Then
                    txtFile2.BackColor = Color.Tomato
                End If
            End If
            If txtFile3.Visible Then
                If txtFile1.Text = txtFile3.Text Then
                    txtFile3.BackColor = Color.Tomato
                End If
                If txtFile2.Visible And txtFile2.Text = txtFile3.Text Then
                    txtFile3.BackColor = Color.Tomato
                End If
            End If
            If txtFile4.Visible Then
                If txtFile1.Text = txtFile4.Text Then
                    txtFile4.BackColor = Color.Tomato
                End If
                If txtFile2.Visible And txtFile2.Text = txtFile4.Text Then
                    txtFile4.BackColor = Color.Tomato
                End If
                If txtFile3.Visible And txtFile3.Text = txtFile4.Text Then
                    txtFile4.BackColor = Color.Tomato
                End If
            End If

            ' Only the current box's colour is tested here, and UdatSearch still runs before the
            ' early exit.
            If txtBox.BackColor = Color.Tomato Then
                UdatSearch()
                StatusBar.Text = "Bad names! Please fix."
                Exit Sub
            End If
        Next

        ' Order matters: WriteUdatFile reads the ini arrays and counter1 exactly as ReadIniFile
        ' leaves them.
        ReadIniFile()
        WriteUdatFile()
        UdatSearch()
    End Sub

    Private Sub txtFile1_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtFile1.GotFocus, txtFile2.GotFocus, txtFile3.GotFocus, txtFile4.GotFocus
        ' Setting BackColor to Color.Empty makes the box fall back to its default colour, which
        ' clears the Tomato flag when the user returns to the box. The call is late bound through
        ' sender.
        sender.backcolor = Color.Empty
    End Sub

    Private Sub rbOldVer_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles rbOldVer.CheckedChanged, rbNewVer.CheckedChanged
        ' Both radio buttons are handled, so UdatSearch runs for the button being checked and for
        ' the one being unchecked.
        UdatSearch()
    End Sub
    ' reads *.ini and stuffs those values into a few arrays.
    ' if *.ini entry is the same add extra catlists?
    Private Sub ReadIniFile()
        StatusBar.Text = "Reading *.ini file"
        My.Application.DoEvents()

        ' Entries are stored from index 1, and counter1 only advances for lines that hold an "=".
        ' Blank, comment, section and malformed lines therefore reuse the same slot on the next
        ' read, and the arrays end one slot longer than the number of entries.
        FileOpen(1, lblINIFile.Text, OpenMode.Input)
        counter1 = 1
        While Not EOF(1)
            ReDim Preserve IniRead(counter1)
            ReDim Preserve ini1(counter1) ' games name
            ReDim Preserve ini2(counter1) ' standard list names
            ReDim Preserve ini3(counter1) ' /n tag names  
            ReDim Preserve ini4(counter1) ' *n tag names (id)
            ReDim Preserve ini5(counter1) ' *b tag names (new binary name)
            IniRead(counter1) = Trim(LineInput(1))
            If IniRead(counter1) = "" Then
                ' do nothing
            Else
                If Strings.Left(IniRead(counter1), 1) = ";" Then Continue While ' ignore comments
                If Strings.Left(IniRead(counter1), 1) = "[" Then Continue While ' ignore bracket lines
                ' The search for "=" starts at the second character, so a line whose only "="
                ' comes first is skipped. Example: "pacman = Maze" gives ini1 "pacman" and ini2
                ' "Maze".
                If InStr(2, IniRead(counter1), "=", CompareMethod.Binary) > 0 Then ' ignore other bad data
                    ini1(counter1) = Trim(Strings.Left(IniRead(counter1), InStr(IniRead(counter1), "=", CompareMethod.Binary) - 1))
                    ini2(counter1) = Trim(Mid(IniRead(counter1), InStr(IniRead(counter1), "=", CompareMethod.Binary) + 1))
                    ' With chkSD checked, tags are split off the list name, "*" first and then
                    ' "/". Example: "Maze /3 *12)" gives ini4 "12", because the last character
                    ' after "*" is dropped, then ini3 "3" and ini2 "Maze".
                    If chkSD.Checked Then
                        If InStr(ini2(counter1), "*", CompareMethod.Binary) > 0 Then ' ignore *n from the 2nd list name
                            ini4(counter1) = Trim(Mid(ini2(counter1), InStr(ini2(counter1), "*", CompareMethod.Binary) + 1))
                            ini4(counter1) = Trim(Strings.Left(ini4(counter1), Len(ini4(counter1)) - 1))
                            ini2(counter1) = Trim(Strings.Left(ini2(counter1), InStr(ini2(counter1), "*", CompareMethod.Binary) - 1))
                        End If
                        If InStr(ini2(counter1), "/", CompareMethod.Binary) > 0 Then ' ignore /n from the 2nd list name
                            ini3(counter1) = Trim(Mid(ini2(counter1), InStr(ini2(counter1), "/", CompareMethod.Binary) + 1))
                            ini2(counter1) = Trim(Strings.Left(ini2(counter1), InStr(ini2(counter1), "/", CompareMethod.Binary) - 1))
                        End If
                    End If
                    counter1 = counter1 + 1
                End If
            End If
        End While
        FileClose()

        StatusBar.Text = "adjusting data..."
        My.Application.DoEvents()

        ' counter1 now counts the valid entries. For a duplicate game name, the later entry's list
        ' name is moved into ini5 of the first entry and the later entry is blanked and skipped
        ' after. With three duplicates, ini5 ends up holding the last one's list name.
        counter1 = counter1 - 1
        If counter1 > 1 Then
            Dim count1 As Integer
            Dim count2 As Integer
            For count1 = 1 To counter1 - 1
                ' Entries already blanked as duplicates are skipped, so they are not matched
                ' against each other again.
                If ini1(count1) = "" Then Continue For
                For count2 = count1 + 1 To counter1
                    If ini1(count2) = ini1(count1) Then
                        ini5(count1) = ini2(count2)
                        ini1(count2) = ""
                        ini2(count2) = ""
                        ini3(count2) = ""
                        ini4(count2) = ""
                    End If
                Next
            Next
        End If
    End Sub
    ' writes *udat files
    ' linear and slow 
    Private Sub WriteUdatFile()
        ' Writes one line per game to each open .udat file, so every output file has exactly
        ' "entries" lines in name.data order. File 1 gets the list name, and file 2 (standard
        ' categories only) gets the merged duplicate's name from ini5. Files 3 and 4 (chkSD only)
        ' get the /n and *n tags. A game with no ini entry gets an empty line in every file, which
        ' keeps the lines aligned.
        Dim dDir As String
        Dim entries As Integer
        Dim udatFound As Boolean
        If rbOldVer.Checked Then
            dDir = OldDir
            entries = OldCount
        Else
            dDir = NewDir
            entries = NewCount
        End If

        StatusBar.Text = "Getting name data"
        My.Application.DoEvents()
        ' Input reads one delimited value per call into slots 1 to entries, and slot 0 stays
        ' unused.
        Dim GameName(entries) As String
        FileOpen(1, dDir & "\name.data", OpenMode.Input)
        Dim count1, count2 As Integer
        For count1 = 1 To entries
            Input(1, GameName(count1))
        Next
        FileClose()

        FileOpen(1, dDir & "\" & txtFile1.Text & ".udat", OpenMode.Output)
        If rbCatStandard.Checked Then
            FileOpen(2, dDir & "\" & txtFile2.Text & ".udat", OpenMode.Output)
        End If
        If chkSD.Checked Then
            FileOpen(3, dDir & "\" & txtFile3.Text & ".udat", OpenMode.Output)
            FileOpen(4, dDir & "\" & txtFile4.Text & ".udat", OpenMode.Output)
        End If

        For count1 = 1 To entries
            ' The status text changes every 100 games, for example at 200 (200 / 100 = 2 = Int(2))
            ' but not at 250 (2.5 against 2). DoEvents runs for every game.
            If count1 / 100 = Int(count1 / 100) Then
                StatusBar.Text = "Writing for " & count1
            End If
            My.Application.DoEvents()
            ' Blanked duplicates are skipped, and the entries after them are still searched.
            For count2 = 1 To counter1
                If ini1(count2) = "" Then
                    Continue For
                End If
                ' The first ini entry whose name equals the game is used, and Exit For ends the
                ' search there.
                If ini1(count2) = GameName(count1) Then
                    If ini2(count2) > "" Then
                        ' WriteLine puts each string in quotes, the format that Input reads back
                        ' in btnReNew_Click and ListFileLoop.
                        WriteLine(1, ini2(count2))
                    Else
                        WriteLine(1, "")
                    End If
                    If rbCatStandard.Checked Then
                        If ini5(count2) > "" Then
                            WriteLine(2, ini5(count2))
                        Else
                            WriteLine(2, "")
                        End If
                    End If
                    If chkSD.Checked Then
                        If ini3(count2) > "" Then
                            WriteLine(3, ini3(count2))
                        Else
                            WriteLine(3, "")
                        End If
                        If ini4(count2) > "" Then
                            WriteLine(4, ini4(count2))
                        Else
                            WriteLine(4, "")
                        End If
                    End If
                    udatFound = True
                    Exit For
                Else
                    udatFound = False
                End If
            Next
            If Not udatFound Then
                WriteLine(1, "")
                If rbCatStandard.Checked Then WriteLine(2, "")
                If chkSD.Checked Then
                    WriteLine(3, "")
                    WriteLine(4, "")
                End If
            End If
        Next
        FileClose()

        StatusBar.Text = "User DATa written! - - - Ready."
        My.Application.DoEvents()
    End Sub
    ' recreates the old version's *.udat files in the new version's folder
    Private Sub btnReNew_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnReNew.Click
        Dim OldUdat(OldCount) As String
        Dim count1, count2 As Integer
        Dim catfile As String
        Dim NewFile

        For Each catfile In My.Computer.FileSystem.GetFiles(OldDir, Microsoft.VisualBasic.FileIO.SearchOption.SearchAllSubDirectories, "*.udat")
            FileOpen(1, catfile, OpenMode.Input)
            ' Only the file name is kept, so .udat files from subfolders of OldDir are all written
            ' straight into NewDir, and a file with the same name there is overwritten.
            NewFile = "\" & System.IO.Path.GetFileName(catfile)
            FileOpen(2, NewDir & NewFile, OpenMode.Output)
            ' reads from the old *.udat file
            For count1 = 1 To OldCount
                ' Up to OldCount values are read from each old file. A shorter file leaves the rest
                ' blank.
                If EOF(1) Then OldUdat(count1) = "" Else Input(1, OldUdat(count1))
            Next
            For count2 = 1 To NewCount
                If OldIsNew(0, count2) > 0 Then
                    WriteLine(2, OldUdat(OldIsNew(0, count2)))
                Else
                    WriteLine(2, "")
                End If
            Next
            ' Both file numbers are closed before the next old file reuses them.
            FileClose()
        Next
    End Sub
    'looks for *.udat and *.data and creates list(s)
    Public Sub BuildListFiles()
        Dim UdatName As String
        Dim DataName As String

        ' Both file types go through ListFileLoop, except any .data file whose path ends in
        ' crc.data.
        For Each UdatName In My.Computer.FileSystem.GetFiles(NewDir, Microsoft.VisualBasic.FileIO.SearchOption.SearchAllSubDirectories, "*.udat")
            ListFileLoop(UdatName)
        Next

        For Each DataName In My.Computer.FileSystem.GetFiles(NewDir, Microsoft.VisualBasic.FileIO.SearchOption.SearchAllSubDirectories, "*.data")
            If Not Strings.Right(DataName, 8) = "crc.data" Then
                ListFileLoop(DataName)
            End If
        Next
    End Sub

    Public Sub ListFileLoop(ByVal foundfile As String)
        ' ".udat" and ".data" are both five characters long, so dropping the last five gives the
        ' base name for the .list file. An existing .list is left untouched.
        If System.IO.File.Exists(Strings.Left(foundfile, Len(foundfile) - 5) & ".list") Then

        Else
            StatusBar.Text = "Creating lists from *.data / *.udat files!"
            FileOpen(1, foundfile, OpenMode.Input)
            foundfile = Strings.Left(foundfile, Len(foundfile) - 5)
            FileOpen(2, foundfile & ".list", OpenMode.Output)
            Dim ListItem(NewCount) As Object
            Dim count1, count2 As Integer
            ' counter1, the same field ReadIniFile and WriteUdatFile use, marks the next free
            ' slot. A value read into it is kept only if no earlier slot holds it, so the list
            ' keeps distinct values in first-seen order. Example: A, B, A, C fills slots 1 to 3
            ' with A, B, C and writes three lines.
            counter1 = 1
            While Not EOF(1)
                Input(1, ListItem(counter1))
                For count1 = 1 To counter1 - 1
                    If ListItem(counter1) = ListItem(count1) Then
                        Exit For
                    ElseIf count1 = counter1 - 1 Then
                        counter1 = counter1 + 1
                    End If
                Next
                ' The inner loop cannot run for the first value, so this line keeps that value by
                ' moving on to slot 2. An empty input file leaves counter1 at 1 and produces an
                ' empty .list.
                If counter1 = 1 Then counter1 = 2
                My.Application.DoEvents()
            End While
            For count2 = 1 To counter1 - 1
                WriteLine(2, ListItem(count2))
                My.Application.DoEvents()
            Next
            FileClose()
        End If
    End Sub

    Public Sub ddlUdatFill()
        ' All three drop-downs are cleared and given a blank first item, which the chkUse handlers
        ' select as index 0.
        Dim tBoxes As Collection = New Microsoft.VisualBasic.Collection
        tBoxes.Add(ddlUdat1) ' 0
        tBoxes.Add(ddlUdat2) ' 1
        tBoxes.Add(ddlUdat3) ' 2

        Dim myBox As Object
        For Each myBox In tBoxes
            myBox.Items.Clear()
            myBox.Items.Add("")
        Next

        Dim CatFile As String
        Dim myBox1 As Object

        For Each CatFile In My.Computer.FileSystem.GetFiles(NewDir, Microsoft.VisualBasic.FileIO.SearchOption.SearchAllSubDirectories, "*.udat")
            For Each myBox1 In tBoxes
                ' Mid from Len(NewDir) + 2 cuts off NewDir and the backslash after it, so each
                ' entry is a path relative to NewDir, including any subfolder.
                myBox1.Items.Add(Mid(CatFile, Len(NewDir) + 2))
                My.Application.DoEvents()
            Next
        Next
    End Sub

    Public Sub cbGamesFill()
        ' NewName and NewDesc are rebuilt from slot 1, so ddlGames item k matches NewName(k + 1).
        ReDim NewName(0)
        ReDim NewDesc(0)
        ddlGames.Items.Clear()
        lblDesc.Text = ""
        txtTag1.Text = ""
        txtTag2.Text = ""
        txtTag3.Text = ""
        FileOpen(1, NewDir & "\name.data", OpenMode.Input)
        FileOpen(2, NewDir & "\description.data", OpenMode.Input)
        counter1 = 0
        ' name.data and description.data are read in step, one value from each per pass. Only
        ' name.data's end is checked, so description.data must hold at least as many values.
        While Not EOF(1)
            counter1 = counter1 + 1
            ReDim Preserve NewName(counter1)
            ReDim Preserve NewDesc(counter1)
            Input(1, NewName(counter1))
            Input(2, NewDesc(counter1))
            ddlGames.Items.Add(NewName(counter1))
            My.Application.DoEvents()
        End While
        ' NewCount, the number of games read, sizes the arrays in btnReNew_Click and ListFileLoop.
        ' counter1 here replaces the value ReadIniFile left.
        NewCount = counter1
        FileClose()
        StatusBar.Text = "Choose file(s) to edit."
    End Sub

    Private Sub chkUse2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkUse2.Click
        ' Index 0 is the blank item that ddlUdatFill adds, so the lists must already have been
        ' filled.
        ddlUdat2.SelectedIndex = 0
        ddlUdat3.SelectedIndex = 0
        My.Application.DoEvents()
    End Sub
    Private Sub chkUse3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkUse3.Click
        ddlUdat3.SelectedIndex = 0
        My.Application.DoEvents()
    End Sub
    ''' <summary>
    ''' ddlUdat3 can only be used while chkUse2 is on. Unchecking chkUse2 also unchecks chkUse3 if
    ''' it was checked, which raises cbUse3_CheckedChanged and disables ddlUdat3.
    ''' </summary>
    Private Sub cbUse2_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkUse2.CheckedChanged
        ddlUdat2.Enabled = chkUse2.Checked
        chkUse3.Enabled = chkUse2.Checked
        If Not chkUse2.Checked Then
            chkUse3.Checked = False
        End If
    End Sub
    ''' <summary>
    ''' Also reached when cbUse2_CheckedChanged unchecks chkUse3.
    ''' </summary>
    Private Sub cbUse3_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkUse3.CheckedChanged
        ddlUdat3.Enabled = chkUse3.Checked
    End Sub
End Class
