' Drives two tabs of the form: editing up to three per-game category files side by side, and
' building output from four chosen source files. Opening fills the shared udat array, where
' udat(pos, 0) holds a file name and rows 1 to NewCount hold one category per game in the order of
' NewName, and loads each file's .list of known categories into the matching cmbCat box. The user
' then narrows ddlGames with filters and stores or bulk-replaces tags. Saving writes every opened
' position back, clears it and unlocks file selection. Building reads name.data, the four sources
' and their lists into NewName, udat and ulist before calling the checked builders.
Partial Public Class Form1
    Inherits System.Windows.Forms.Form

    'Reads additional .udat file

#Region " Open File "
    ''' <summary>
    ''' Enables btnOpenUdat only when box 1 and every enabled box 2 or 3 has a choice and no two
    ''' enabled boxes share a file; it also runs when box 2 or 3 is enabled or disabled, so the
    ''' check follows that change.
    ''' </summary>
    Private Sub ddlUdat_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ddlUdat1.SelectedIndexChanged, ddlUdat2.SelectedIndexChanged, ddlUdat2.EnabledChanged, ddlUdat3.EnabledChanged, ddlUdat3.SelectedIndexChanged
        'Don't open the file if another comboBox is the same

        If sender.Text > "" Then txtNewUdat.Text = ""

        ' Starts disabled so that any Exit Sub below leaves the button off.
        btnOpenUdat.Enabled = False
        If ddlUdat3.Enabled = True And ddlUdat3.SelectedItem = "" Then Exit Sub
        If ddlUdat2.Enabled = True And ddlUdat2.SelectedItem = "" Then Exit Sub
        If ddlUdat1.SelectedItem = "" Then Exit Sub
        ' With box 3 disabled its comparisons are skipped, so box 1 "a.udat" and box 2 "b.udat"
        ' enable the button, while "a.udat" in both would not.
        If ddlUdat3.Enabled = True And ddlUdat3.SelectedItem = ddlUdat2.SelectedItem Then Exit Sub
        If ddlUdat3.Enabled = True And ddlUdat3.SelectedItem = ddlUdat1.SelectedItem Then Exit Sub
        If ddlUdat2.Enabled = True And ddlUdat2.SelectedItem = ddlUdat1.SelectedItem Then Exit Sub
        btnOpenUdat.Enabled = True

    End Sub

    Private Sub txtNewUdat_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtNewUdat.TextChanged
        'Reset combo boxes if the textbox is filled in
        If Trim(txtNewUdat.Text) > "" Then
            ddlUdat1.SelectedItem = ""
            ddlUdat2.SelectedItem = ""
            ddlUdat3.SelectedItem = ""
        End If
        btnOpenUdat.Enabled = (Trim(txtNewUdat.Text) > "")

    End Sub

    ''' <summary>
    ''' Locks file selection before reading so the positions cannot change while open;
    ''' btnSaveUdat_Click undoes this lockdown after writing.
    ''' </summary>
    Private Sub btnOpenUdat_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOpenUdat.Click
        ddlUdat1.Enabled = False
        ddlUdat2.Enabled = False
        ddlUdat3.Enabled = False
        chkUse2.Enabled = False
        chkUse3.Enabled = False
        txtNewUdat.Enabled = False
        btnOpenUdat.Enabled = False

        ' Runs before the edit buttons are enabled and the display is refreshed, as both rely on
        ' udat being sized and filled.
        OpenUdat()

        'Enable filters
        btnSaveUdat.Enabled = True
        btnFilterNew.Enabled = True
        btnFilterOff.Enabled = True
        btnFindTags.Enabled = True
        btnStoreTags.Enabled = True
        btnReplace.Enabled = True
        ddlGames.Enabled = True
        UpdateCurrentGameDataDisplay()
    End Sub

    Private Sub OpenUdat()
        ' The typed name takes position 1 in place of ddlUdat1; positions with no file are blanked
        ' by CleanUdat so tags from an earlier session do not remain.
        If Trim(txtNewUdat.Text) > "" Then 'Add ".udat" ending to filename if required
            ' Example: "mine" becomes "mine.udat", which ReadUdat and saveUdat later turn into
            ' "mine.list" by dropping the last five characters.
            If InStr(txtNewUdat.Text, ".udat") = 0 Then txtNewUdat.Text += ".udat"
            ' DoEvents lets the status text paint before the read blocks the form.
            StatusBar.Text = "Reading user-entered file..." : My.Application.DoEvents()
            ReadUdat(txtNewUdat.Text, cmbCat1, 1)
            btnFilter1.Enabled = True
            cmbCat1.Enabled = True
            My.Application.DoEvents()
        ElseIf ddlUdat1.Text > "" Then 'Read first file
            StatusBar.Text = "Reading file 1..." : My.Application.DoEvents()
            ReadUdat(ddlUdat1.Text, cmbCat1, 1)
            btnFilter1.Enabled = True
            cmbCat1.Enabled = True
            My.Application.DoEvents()
        Else
            CleanUdat(1)
        End If

        If ddlUdat2.Text > "" Then 'Read second file
            StatusBar.Text = "Reading file 2..." : My.Application.DoEvents()
            ReadUdat(ddlUdat2.Text, cmbCat2, 2)
            btnFilter2.Enabled = True
            cmbCat2.Enabled = True
            My.Application.DoEvents()
        Else
            CleanUdat(2)
        End If

        If ddlUdat3.Text > "" Then 'Read third file
            StatusBar.Text = "Reading file 3..." : My.Application.DoEvents()
            ReadUdat(ddlUdat3.Text, cmbCat3, 3)
            btnFilter3.Enabled = True
            cmbCat3.Enabled = True
            My.Application.DoEvents()
        Else
            CleanUdat(3)
        End If

        ' Clears the description and tags, then picks the first game if any; setting the index
        ' raises ddlGames_SelectedIndexChanged when it changes, and btnOpenUdat_Click refreshes
        ' the display afterwards as well.
        BlankInfo()

        If Me.ddlGames.Items.Count > 0 Then
            ddlGames.SelectedIndex = 0
        Else
            ddlGames.SelectedIndex = -1
        End If

        StatusBar.Text = "Ready to edit! - - - Remember to save!"
        My.Application.DoEvents()
    End Sub

    'Remove all data from ordered udat array at position "pos"
    Private Sub CleanUdat(ByVal pos As Integer)
        ' Index 0 is included, so the file name is cleared too, which is how saveUdat knows the
        ' position is empty.
        For n As Integer = 0 To udat.GetUpperBound(1)
            udat(pos, n) = ""
        Next
    End Sub

    'Read a udat file (relative to NewDir) into udat at position "pos", and its .list into the combo box
    Sub ReadUdat(ByVal fileName As String, ByVal CBox As Object, ByVal pos As Integer)
        Dim CBitem As String = ""

        ' One row per game of name.data; the other positions keep their data.
        ReDim Preserve udat(4, NewCount)
        ' The name stays in udat(pos, 0); saveUdat writes back to it and skips any position where
        ' it is blank.
        CleanUdat(pos)
        udat(pos, 0) = fileName

        ' A new file does not exist yet, so its games stay blank.
        If System.IO.File.Exists(NewDir & "\" & fileName) Then
            FileOpen(1, NewDir & "\" & fileName, OpenMode.Input)
            For n As Integer = 1 To NewCount
                ' Values are read in file order, one per game row, so value k belongs to
                ' NewName(k); Input raises an error if the file holds fewer than NewCount values.
                Input(1, udat(pos, n))
            Next
            FileClose(1)
        End If

        CBox.Items.Clear()
        ' Swaps the five-character extension for ".list", e.g. "genre.udat" or "genre.data" gives
        ' "genre.list" under NewDir; the box was emptied above, so a missing list leaves no
        ' categories.
        fileName = NewDir & "\" & Microsoft.VisualBasic.Left(fileName, Len(fileName) - 5) & ".list"
        If System.IO.File.Exists(fileName) Then
            FileOpen(1, fileName, OpenMode.Input)
            While Not EOF(1)
                ' Each Input reads one field, matching the quoted lines saveUdat writes with
                ' WriteLine.
                Input(1, CBitem)
                CBox.Items.Add(CBitem)
            End While
            FileClose(1)
        End If
    End Sub

    ''' <summary>
    ''' Called before ddlGames changes selection so the tag boxes do not keep showing a game that
    ''' was filtered out.
    ''' </summary>
    Public Sub BlankInfo()
        lblDesc.Text = ""
        txtTag1.Text = ""
        txtTag2.Text = ""
        txtTag3.Text = ""

        My.Application.DoEvents()
    End Sub
#End Region

#Region " Filtering ddlGames "

    Private Sub btnFilterNew_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnFilterNew.Click
        ' Keeps only games with no tag in any of the three positions; a tag in any one removes the
        ' game. Filters only remove items, so they stack until btnFilterOff_Click puts the names
        ' back.
        For Each item As String In NewName
            Dim n As Integer
            n = Array.IndexOf(NewName, item)

            If udat(1, n) = "" And udat(2, n) = "" And udat(3, n) = "" Then

            Else
                ddlGames.Items.Remove(item)
            End If
        Next
        BlankInfo()
        ' If every game was removed the selection is cleared, since index 0 on an empty list would
        ' throw.
        If Me.ddlGames.Items.Count > 0 Then
            ddlGames.SelectedIndex = 0
        Else
            ddlGames.SelectedIndex = -1
        End If
        My.Application.DoEvents()
    End Sub

    ''' <summary>
    ''' Restores every non-blank name missing from ddlGames; restored names are appended after those
    ''' still listed, so the order can differ from NewName.
    ''' </summary>
    Private Sub btnFilterOff_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnFilterOff.Click
        Dim item As String
        For Each item In NewName
            If item > "" Then

                If Me.ddlGames.Items.Count > 0 Then
                    If Not ddlGames.Items.Contains(item) Then
                        ddlGames.Items.Add(item)
                    End If
                Else
                    ddlGames.Items.Add(item)
                End If
            End If
        Next
        BlankInfo()
        If Me.ddlGames.Items.Count > 0 Then
            ddlGames.SelectedIndex = 0
        Else
            ddlGames.SelectedIndex = -1
        End If
        My.Application.DoEvents()
    End Sub

    ''' <summary>
    ''' Each filter button matches its own position against the text of the matching cmbCat box.
    ''' </summary>
    Private Sub btnFilter1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnFilter1.Click
        FilterNames(1, cmbCat1.Text)
    End Sub
    Private Sub btnFilter2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnFilter2.Click
        FilterNames(2, cmbCat2.Text)
    End Sub
    Private Sub btnFilter3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnFilter3.Click
        FilterNames(3, cmbCat3.Text)
    End Sub

    ''' <summary>
    ''' Only games whose tag in column uArrayCol equals FilterText stay listed, so a blank
    ''' FilterText keeps only games untagged in that position.
    ''' </summary>
    Sub FilterNames(ByVal uArrayCol As Integer, ByVal FilterText As String)
        Dim item As String
        For Each item In NewName
            Dim n As Integer
            n = Array.IndexOf(NewName, item)
            ' Index 0 is skipped because game rows start at 1 and udat(col, 0) holds the file
            ' name.
            If n > 0 Then
                If udat(uArrayCol, n) = FilterText Then

                Else
                    ddlGames.Items.Remove(item)
                End If

            End If
        Next
        BlankInfo()
        If Me.ddlGames.Items.Count > 0 Then
            ddlGames.SelectedIndex = 0
        Else
            ddlGames.SelectedIndex = -1
        End If
        My.Application.DoEvents()
    End Sub

#End Region

#Region " Context Menu Tools "
    ''' <summary>
    ''' The menu acts on whichever control opened it, reached late-bound, so that control needs
    ''' Items and Text like the cmbCat boxes; a typed category is added once and reaches the .list
    ''' when saved.
    ''' </summary>
    Private Sub AddTool_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles AddTool.Click
        With CObj(cmnu2.SourceControl)
            If Not .Items.Contains(.Text) Then
                .Items.Add(.Text)
            Else 'Items already exists

            End If
        End With

    End Sub
    Private Sub RemoveTool_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RemoveTool.Click
        With CObj(cmnu2.SourceControl)
            ' Removes the item equal to the current text; nothing changes if there is none.
            .Items.Remove(.Text)
        End With
    End Sub
    Private Sub CopyTool_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CopyTool.Click
        With CObj(cmnu2.SourceControl)
            Clipboard.SetDataObject(.Text)
        End With

    End Sub
    Private Sub PasteTool_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PasteTool.Click
        With CObj(cmnu2.SourceControl)

            Dim iStart As Integer = .SelectionStart
            Dim iLength As Integer = .SelectionLength
            ' Example: text "abcdef" with "cd" selected (start 2, length 2) and "X" on the
            ' clipboard gives "ab" & "X" & "ef" = "abXef"; with no selection the text goes in at
            ' the cursor.
            .Text = Microsoft.VisualBasic.Left(.Text, iStart) & _
            Clipboard.GetText & _
            Mid(.Text, iStart + iLength + 1)

        End With

        'Paste at cursor, replacing highlighted portion
    End Sub
#End Region

#Region " Edit ddlGames & btns "

    Private Sub ddlGames_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ddlGames.SelectedIndexChanged
        ' Every change of the selected game, including those made by filters, refreshes the
        ' description and tags.
        UpdateCurrentGameDataDisplay()
    End Sub

    Private Sub btnFindTags_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnFindTags.Click
        'Get tag for selected game into dropdowns
        Me.cmbCat1.SelectedItem = txtTag1.Text
        Me.cmbCat2.SelectedItem = txtTag2.Text
        Me.cmbCat3.SelectedItem = txtTag3.Text
    End Sub

    Private Sub btnStoreTags_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnStoreTags.Click
        ' Finds the game by its displayed name, giving -1 when nothing matches; the length check
        ' keeps the writes inside udat.
        Dim n As Integer = Array.IndexOf(NewName, Me.ddlGames.Text)
        If (n >= 0) Then
            If udat.GetLength(1) > n Then
                udat(1, n) = cmbCat1.Text
                udat(2, n) = cmbCat2.Text
                udat(3, n) = cmbCat3.Text
            End If
        End If

        UpdateCurrentGameDataDisplay()
    End Sub

    ''' <summary>
    ''' Bulk edit: every game whose three tags all equal the displayed tags gets the three category
    ''' box values. Example: shown tags "Shooter", "", "" with boxes "Shooter", "Vertical", "" give
    ''' every game tagged exactly "Shooter", "", "" a "Vertical" in position 2.
    ''' </summary>
    Private Sub btnReplace_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnReplace.Click
        ' Index 0 is unused so src(i) and dst(i) line up with udat positions 1 to 3.
        Dim src(3) As String
        Dim dst(3) As String

        src(1) = txtTag1.Text
        src(2) = txtTag2.Text
        src(3) = txtTag3.Text

        dst(1) = cmbCat1.Text
        dst(2) = cmbCat2.Text
        dst(3) = cmbCat3.Text

        ' Starts at 1 so the file names in column 0 are never compared or overwritten; unopened
        ' positions are blank for every game, so they match a blank tag.
        For n As Integer = 1 To udat.GetUpperBound(1)
            If udat(1, n) = src(1) And udat(2, n) = src(2) And udat(3, n) = src(3) Then
                For i As Integer = 1 To 3
                    udat(i, n) = dst(i)
                Next
            End If
        Next

        UpdateCurrentGameDataDisplay()
    End Sub

    Public Sub UpdateCurrentGameDataDisplay()
        ' Shows NewDesc and the three tags at the selected name's index; if the name is not found
        ' the boxes keep whatever they held.
        Dim l As Integer = Array.IndexOf(NewName, Me.ddlGames.Text)

        If (l >= 0) Then
            Me.lblDesc.Text = NewDesc(l)
            If (udat.GetLength(1) > l) Then
                Me.txtTag1.Text = udat(1, l)
                Me.txtTag2.Text = udat(2, l)
                Me.txtTag3.Text = udat(3, l)
            End If
        End If
    End Sub
#End Region

#Region " Save Udat "
    ''' <summary>
    ''' Locks editing and resets the category boxes before writing, then reopens file selection;
    ''' each ddlUdat box needs at least one item, as SelectedIndex 0 is set on each.
    ''' </summary>
    Private Sub btnSaveUdat_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSaveUdat.Click

        'Reset filters/lockdown
        cmbCat1.Enabled = False
        If cmbCat1.Items.Count > 0 Then
            cmbCat1.SelectedIndex = 0
        Else
            cmbCat1.SelectedIndex = -1
        End If
        btnFilter1.Enabled = False

        cmbCat2.Enabled = False
        If cmbCat2.Items.Count > 0 Then
            cmbCat2.SelectedIndex = 0
        Else
            cmbCat2.SelectedIndex = -1
        End If
        btnFilter2.Enabled = False

        cmbCat3.Enabled = False
        If cmbCat3.Items.Count > 0 Then
            cmbCat3.SelectedIndex = 0
        Else
            cmbCat3.SelectedIndex = -1
        End If
        btnFilter3.Enabled = False

        btnFilterNew.Enabled = False
        btnFilterOff.Enabled = False
        btnFindTags.Enabled = False
        btnStoreTags.Enabled = False
        btnReplace.Enabled = False
        btnSaveUdat.Enabled = False
        ddlGames.Enabled = False

        ' A position saves only if a file was opened in it, and saving clears its tags and
        ' categories, so the next open starts empty.
        saveUdat(1, cmbCat1)
        saveUdat(2, cmbCat2)
        saveUdat(3, cmbCat3)

        ddlUdat1.Enabled = True
        chkUse2.Enabled = True
        txtNewUdat.Enabled = True
        chkUse2.Checked = False
        ' Resetting the ddlUdat boxes raises ddlUdat_SelectedIndexChanged, which decides again
        ' whether btnOpenUdat is enabled.
        ddlUdat1.SelectedIndex = 0
        ddlUdat2.SelectedIndex = 0
        ddlUdat3.SelectedIndex = 0
    End Sub
#End Region

#Region " Save into files "
    'Write the udat categories and the .list file of the
    '   combo box items, and clear data from a specific udat array

    Sub saveUdat(ByVal uArrayPos As Integer, ByVal CBox As Object)

        Dim listFilename As String
        Dim i As Integer

        Dim CBitem As String

        ' A blank name in row 0 means no file was opened in this position.
        If udat(uArrayPos, 0) <> "" Then
            ' Output mode replaces the file; WriteLine writes each tag quoted on its own line, the
            ' form ReadUdat and GetBuildData read back with Input.
            FileOpen(1, NewDir & "\" & udat(uArrayPos, 0), OpenMode.Output)

            'Write the actual uDat categories
            For i = 1 To udat.GetUpperBound(1)
                WriteLine(1, udat(uArrayPos, i))
                udat(uArrayPos, i) = ""
            Next

            'LIST
            listFilename = Microsoft.VisualBasic.Left(udat(uArrayPos, 0), Len(udat(uArrayPos, 0)) - 5) & ".list"
            ' The list name drops the last five characters of the file name, e.g. "genre.udat"
            ' gives "genre.list".
            FileOpen(2, NewDir & "\" & listFilename, OpenMode.Output)

            For Each CBitem In CBox.Items
                WriteLine(2, CBitem)
            Next
            CBox.Items.Clear()
            udat(uArrayPos, 0) = "" 'Clear the sourceFileName
            ' FileClose with no argument closes both file numbers 1 and 2.
            FileClose()
        End If

    End Sub

#End Region

#Region " Read files to ddls "

    ''' <summary>
    ''' Each of the four boxes gets the same list of top-level .udat and .data files in NewDir.
    ''' </summary>
    Sub ddlWriteFill()     'Fill all Standard's .data combo boxes
        Dim boxes As New Collection
        boxes.Add(ddlStandard1)
        boxes.Add(ddlStandard2)
        boxes.Add(ddlStandard3)
        boxes.Add(ddlStandard4)
        Dim box As Object
        For Each box In boxes
            box.Items.Clear()

            StatusBar.Text = "Looking for files..." : My.Application.DoEvents()
            Dim str As String
            For Each str In My.Computer.FileSystem.GetFiles(NewDir, FileIO.SearchOption.SearchTopLevelOnly, "*.udat")
                ' Mid from Len(NewDir) + 2 drops the folder and its backslash: NewDir "C:\d" (4
                ' characters) turns "C:\d\genre.udat" into "genre.udat", the relative form
                ' GetBuildData joins back onto NewDir.
                box.Items.Add(Mid(str, Len(NewDir) + 2))
            Next

            Dim str2 As String
            For Each str2 In My.Computer.FileSystem.GetFiles(NewDir, FileIO.SearchOption.SearchTopLevelOnly, "*.data")
                If System.IO.Path.GetFileName(str2) <> "crc.data" Then 'Don't include crc.data, which is not needed for anything but checking the source files
                    box.Items.Add(Mid(str2, Len(NewDir) + 2))
                End If
            Next
        Next
        StatusBar.Text = "Ready." : My.Application.DoEvents()
    End Sub
#End Region

#Region " Build folder selection & Readiness "
    'Build folder browse button.
    Private Sub btnFolder_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnFolder.Click
        FolderBrowserDialog1.ShowDialog()
        ' An empty path shows "?", whose length of 1 fails the Len(BuildDir) < 3 test in
        ' TestReadiness and keeps Build disabled.
        If Len(FolderBrowserDialog1.SelectedPath) > 1 Then
            Me.lblBuildFolder.Text = FolderBrowserDialog1.SelectedPath
        Else
            Me.lblBuildFolder.Text = "?"
        End If
        BuildDir = Me.lblBuildFolder.Text
        TestReadiness()
    End Sub

    'Check build readiness
    Private Sub ddlStandard_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ddlStandard1.SelectedIndexChanged, ddlStandard2.SelectedIndexChanged, ddlStandard3.SelectedIndexChanged, ddlStandard4.SelectedIndexChanged
        TestReadiness()
    End Sub
    ''' <summary>
    ''' Enables Build only with a folder and four distinct source files, showing the first unmet
    ''' condition in the status bar.
    ''' </summary>
    Private Sub TestReadiness()

        btnBuild.Enabled = False
        If Len(BuildDir) < 3 Then StatusBar.Text = "Choose a folder to build files to" : Exit Sub
        If ddlStandard1.Text = "" Then StatusBar.Text = "Select four source files" : Exit Sub
        If ddlStandard2.Text = "" Then StatusBar.Text = "Select four source files" : Exit Sub
        If ddlStandard3.Text = "" Then StatusBar.Text = "Select four source files" : Exit Sub
        If ddlStandard4.Text = "" Then StatusBar.Text = "Select four source files" : Exit Sub

        ' These six comparisons cover every pair of the four boxes.
        If ddlStandard1.Text = ddlStandard2.Text Then StatusBar.Text = "Files must not be the same" : Exit Sub
        If ddlStandard1.Text = ddlStandard3.Text Then StatusBar.Text = "Files must not be the same" : Exit Sub
        If ddlStandard1.Text = ddlStandard4.Text Then StatusBar.Text = "Files must not be the same" : Exit Sub
        If ddlStandard2.Text = ddlStandard3.Text Then StatusBar.Text = "Files must not be the same" : Exit Sub
        If ddlStandard2.Text = ddlStandard4.Text Then StatusBar.Text = "Files must not be the same" : Exit Sub
        If ddlStandard3.Text = ddlStandard4.Text Then StatusBar.Text = "Files must not be the same" : Exit Sub

        btnBuild.Enabled = True
        StatusBar.Text = "Ready to build files" : My.Application.DoEvents()

    End Sub

    'Read the names, the four source files and their .list files for the builders
    Private Sub GetBuildData(ByVal File1 As String, ByVal File2 As String, ByVal File3 As String, ByVal File4 As String)
        ' Entry 0 is blank so BuildFile(a) lines up with udat and ulist row a for a from 1 to 4.
        Dim BuildFile() As String = {"", File1, File2, File3, File4}
        Dim a, n As Integer

        ' Replaces any edit session data: NewName, udat and ulist are rebuilt from name.data and
        ' the four sources.
        ReDim NewName(NewCount)
        ReDim udat(4, NewCount)
        ReDim ulist(4, 1)
        FileOpen(1, NewDir & "\name.data", OpenMode.Input)
        ' Names and each source's values are paired by position, so value k of every source
        ' belongs to NewName(k).
        For n = 1 To NewCount
            Input(1, NewName(n))
        Next
        FileClose()

        For a = 1 To 4
            StatusBar.Text = "Reading " & BuildFile(a) : My.Application.DoEvents()
            FileOpen(1, NewDir & "\" & BuildFile(a), OpenMode.Input)
            For n = 1 To NewCount
                Input(1, udat(a, n))
            Next
            FileClose()

            ' Makes the .list as the Edit data tab does when it is missing. Each row of ulist ends
            ' at "---EOF---", so the rows can differ in length.
            ListFileLoop(NewDir & "\" & BuildFile(a))
            FileOpen(1, NewDir & "\" & Strings.Left(BuildFile(a), Len(BuildFile(a)) - 5) & ".list", OpenMode.Input)
            n = 0
            While Not EOF(1)
                n += 1
                ' Grows the shared second dimension so slot n + 1 always exists for the end
                ' marker: a three-entry list raises the bound to 4 and "---EOF---" lands at index
                ' 4, while an empty list puts it at index 1.
                If ulist.GetUpperBound(1) <= n Then ReDim Preserve ulist(4, n + 1)
                Input(1, ulist(a, n))
            End While
            FileClose()
            ulist(a, n + 1) = "---EOF---"
        Next
    End Sub

    'Build output
    Private Sub btnBuild_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnBuild.Click
        ' Data is read fresh on each build, then each checked output gets its own subfolder of
        ' BuildDir, created before its builder runs.
        GetBuildData(ddlStandard1.Text, ddlStandard2.Text, ddlStandard3.Text, ddlStandard4.Text)

        If chkBuild1.Checked Then
            makeDirectory(BuildDir & "\catver")
            BuildCatver()
        End If

        If chkBuild2.Checked Then
            makeDirectory(BuildDir & "\genrev")
            BuildGenreV()
        End If

        If chkBuild3.Checked Then
            makeDirectory(BuildDir & "\cat32")
            BuildCat32()
        End If

        If chkBuild4.Checked Then
            makeDirectory(BuildDir & "\deluxe32")
            BuildDeluxe32()
        End If

        StatusBar.Text = "All files written!" : My.Application.DoEvents()
    End Sub
#End Region

End Class
