' Handles the data-gathering side of the form. On load it makes sure "new" and "old" folders exist
' beside the executable and shows each folder's ver.info summary, and on close it writes the
' new-side labels back to new\ver.info. Getting data empties and swaps the folders, writes a batch
' file that runs the chosen executable twice, counts game entries in the XML listing, sizes the
' NewData and NewRom arrays, and then hands over to ReadData and WriteData. Tabs 1 to 5 open only
' when both folders hold name.data.
Partial Public Class Form1
    Inherits System.Windows.Forms.Form

#Region "load/exit, title"
    Private Sub Form1_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        Me.Width = 418
        Me.Height = 250

        ' TopDir, NewDir and OldDir are shared by every method here, so they must be set before
        ' the summaries or any folder work run.
        TopDir = My.Application.Info.DirectoryPath
        NewDir = TopDir & "\new"
        OldDir = TopDir & "\old"
        ' Existing folders are left alone, so data from earlier runs survives a restart.
        makeDirectory(OldDir)
        makeDirectory(NewDir)

        ' Old is read before new. A folder without ver.info leaves its labels as they are.
        OldSummary()
        NewSummary()
        StatusBar.Text = "Hello you lucky person!"

        My.Application.DoEvents()

    End Sub

    Private Sub makeDirectory(ByVal folder As String)

        If My.Computer.FileSystem.DirectoryExists(folder) Then
            'do nothing
        Else
            My.Computer.FileSystem.CreateDirectory(folder)
        End If

    End Sub

    Private Sub Form1_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        ' With no arguments, FileClose closes every open file number, so number 2 is free before
        ' the file is reopened.
        FileSystem.FileClose()
        ' Output mode truncates the file. The four lines are path, version, count and creditee,
        ' which is the order NewSummary reads them back.
        FileOpen(2, NewDir & "\ver.info", OpenMode.Output)
        PrintLine(2, lblNewPath.Text)
        PrintLine(2, lblNewVer.Text)
        PrintLine(2, NewCount)
        PrintLine(2, txtCreditee.Text)
        FileClose()

    End Sub

    Private Sub NewSummary()
        If System.IO.File.Exists(NewDir & "\ver.info") Then
            FileOpen(255, NewDir & "\ver.info", OpenMode.Input)
            NewPath = LineInput(255)
            lblNewPath.Text = NewPath
            NewVer = LineInput(255)
            lblNewVer.Text = NewVer
            ' Val gives 0 for a line that does not start with a number; for example, "1234"
            ' becomes 1234.
            NewCount = Val(LineInput(255))
            lblNewCount.Text = NewCount
            txtCreditee.Text = LineInput(255)

            FileClose(255)
        End If

        Application.DoEvents()
    End Sub

    Private Sub OldSummary()
        If System.IO.File.Exists(OldDir & "\ver.info") Then
            ' The old side reads only three lines, so the creditee line written on close is
            ' ignored here.
            FileOpen(255, OldDir & "\ver.info", OpenMode.Input)
            OldPath = LineInput(255)
            lblOldPath.Text = OldPath
            OldVer = LineInput(255)
            lblOldVer.Text = OldVer
            OldCount = Val(LineInput(255))
            lblOldCount.Text = OldCount

            FileClose(255)

        End If

        Application.DoEvents()
    End Sub

#End Region

    Private Sub TabControl1_Selected(ByVal sender As System.Object, ByVal e As System.Windows.Forms.TabControlEventArgs) Handles TabControl1.Selected

        ' DoEvents lets the status text paint before slow work such as Compare or the list fills.
        StatusBar.Text = "Please wait..."
        My.Application.DoEvents()

        Select Case e.TabPageIndex
            Case 0
                TabControl1.Enabled = False
                My.Application.DoEvents()
                Me.Height = 250
                TabControl1.Enabled = True

            Case 1
                TabControl1.Enabled = False
                My.Application.DoEvents()
                If System.IO.File.Exists(NewDir & "\name.data") And System.IO.File.Exists(OldDir & "\name.data") Then

                    Me.Height = 310
                    Compare()
                Else
                    ' SelectTab(0) raises this handler again for tab 0, which resets the height to
                    ' 250 before the outer call finishes.
                    TabControl1.SelectTab(0)

                End If
                TabControl1.Enabled = True

            Case 2
                TabControl1.Enabled = False
                My.Application.DoEvents()
                If System.IO.File.Exists(NewDir & "\name.data") And System.IO.File.Exists(OldDir & "\name.data") Then

                    Me.Height = 275

                Else
                    TabControl1.SelectTab(0)

                End If
                TabControl1.Enabled = True

            Case 3
                TabControl1.Enabled = False
                My.Application.DoEvents()
                If System.IO.File.Exists(NewDir & "\name.data") And System.IO.File.Exists(OldDir & "\name.data") Then

                    Me.Height = 385
                    BuildListFiles()
                    ddlUdatFill()
                    cbGamesFill()
                Else
                    TabControl1.SelectTab(0)

                End If
                TabControl1.Enabled = True

            Case 4
                TabControl1.Enabled = False
                My.Application.DoEvents()
                If System.IO.File.Exists(NewDir & "\name.data") And System.IO.File.Exists(OldDir & "\name.data") Then
                    Me.Height = 385
                    cmbMainFilterFill()

                Else
                    TabControl1.SelectTab(0)
                End If
                TabControl1.Enabled = True

            Case 5
                TabControl1.Enabled = False
                My.Application.DoEvents()
                If System.IO.File.Exists(NewDir & "\name.data") And System.IO.File.Exists(OldDir & "\name.data") Then
                    Me.Height = 385
                    ddlWriteFill()

                Else
                    TabControl1.SelectTab(0)

                End If
                TabControl1.Enabled = True

        End Select

        StatusBar.Text = "Ready!"
        My.Application.DoEvents()

    End Sub

    Private Sub cbtooltips_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles chktooltips.CheckedChanged
        ' Active is flipped rather than copied from the checkbox, and the caption follows the
        ' resulting state.
        ToolTip1.Active = Not ToolTip1.Active
        If ToolTip1.Active Then
            chktooltips.Text = "tooltips on"
        Else
            chktooltips.Text = "tooltips off"
        End If
    End Sub

    Private Sub lblOldVer_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lblOldVer.TextChanged
        ' Every reload of the summaries changes these labels, so the copies on other tabs and the
        ' radio button captions stay in step.
        lblOldVer2.Text = lblOldVer.Text
        rbOldVer.Text = lblOldVer.Text
    End Sub

    Private Sub lblNewVer_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lblNewVer.TextChanged
        lblNewVer3.Text = lblNewVer.Text
        lblNewVer2.Text = lblNewVer.Text
        rbNewVer.Text = lblNewVer.Text
    End Sub

    Private Sub lblOldCount_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lblOldCount.TextChanged
        lblOldCount2.Text = lblOldCount.Text
    End Sub

    Private Sub lblNewCount_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lblNewCount.TextChanged
        lblNewCount2.Text = lblNewCount.Text
    End Sub

    Private Sub BtnFindMame_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnFindMame.Click
        BtnFindMame.Enabled = False
        OpenFileDialog1.ShowDialog()

        ' InStr is 1-based and returns 0 when there is no match. A cancelled dialog leaves an
        ' empty name, which gives 0 and disables BtnGetData.
        If InStr(OpenFileDialog1.FileName, ".exe") > 1 Then
            MameFile = OpenFileDialog1.FileName
            lblExeChosen.Text = MameFile
            BtnGetData.Enabled = True

        Else
            lblExeChosen.Text = "Please choose a MAME executable."
            BtnGetData.Enabled = False

        End If

        BtnFindMame.Enabled = True
        Application.DoEvents()

    End Sub

    Private Sub BtnGetData_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnGetData.Click
        Dim result As Integer

        result = MessageBox.Show("This will:" & vbCr & "• Delete old data" & vbCr & "• Make recent data old" & vbCr & "• Get new data from the" & vbCr & "   .exe you just selected.", "Are you sure?", MessageBoxButtons.OKCancel, MessageBoxIcon.Question)
        If result = DialogResult.OK Then


            ' The rotation happens before the executable runs, so the previous new data has
            ' already become old even if the listing later proves incomplete.
            MoveNewToOld()

            BuildBatch()
            ' Wait is True, so this call blocks until the batch ends and list.txt is fully written
            ' before ScanData opens it. The quotes keep paths that contain spaces intact.
            Shell(Chr(34) & TopDir & "\batch.bat" & Chr(34), AppWinStyle.NormalFocus, True)

            ' ScanData has already sized the arrays, so a false return only skips ReadData and
            ' WriteData.
            If Not ScanData() Then Exit Sub

            ' VB upper bounds are inclusive, so each array gets counter1 + 1 rows, indexed 0 to
            ' counter1.
            ReDim NewData(counter1, NDLimit) 'size new data array
            ReDim NewRom(counter1, NRLimit) 'size new rom array


            ReadData()
            WriteData()

        End If

        My.Application.DoEvents()

    End Sub

    Private Sub MoveNewToOld()

        ' Only top-level files are deleted. Any subfolders move with the folder in the renames
        ' below.
        For Each foundFile As String In My.Computer.FileSystem.GetFiles(OldDir, FileIO.SearchOption.SearchTopLevelOnly, "*.*")
            My.Computer.FileSystem.DeleteFile(foundFile, FileIO.UIOption.OnlyErrorDialogs, FileIO.RecycleOption.DeletePermanently)

        Next

        ' The folders are swapped through a temporary name: old becomes trans, new becomes old,
        ' and trans becomes new. The new folder ends up empty.
        My.Computer.FileSystem.RenameDirectory(OldDir, "trans")
        My.Computer.FileSystem.RenameDirectory(NewDir, "old")
        My.Computer.FileSystem.RenameDirectory(TopDir & "\trans", "new")


        ' After the swap the old labels show the previous new data. The emptied new folder has no
        ' ver.info, so the new labels keep their text.
        OldSummary()
        NewSummary()
        Application.DoEvents()

    End Sub

    Private Sub BuildBatch()
        FileOpen(1, TopDir & "\batch.bat", OpenMode.Output)

        ' CompatRead later parses the "-?" output in compat.txt, and ScanData counts the
        ' "-listxml" output in list.txt.
        PrintLine(1, """" & MameFile & """ -? > """ & TopDir & "\compat.txt" & """")
        PrintLine(1, """" & MameFile & """ -listxml > """ & TopDir & "\list.txt" & """")

        FileClose(1)

        My.Application.DoEvents()

    End Sub

    Private Function ScanData() As Boolean

        Dim CheckLine As String = ""

        'scan how many games are in xml

        StatusBar.Text = "Reading..."
        Application.DoEvents()

        ' The whole file is counted once. If its last line is not exactly "</mame>", the list is
        ' empty or cut short, so nothing is read from it.
        FileOpen(1, TopDir & "\list.txt", OpenMode.Input)

        counter1 = 0

        Do While Not EOF(1)
            CheckLine = LineInput(1)
            ' InStr returns a position, and any nonzero position counts as True, so a line matches
            ' wherever "<game " appears in it.
            If InStr(CheckLine, "<game ") Then
                counter1 += 1
                ' This is a multiple-of-100 test: for example, 300/100 = 3 = Int(3) updates the
                ' status, while 301 does not.
                If counter1 / 100 = Int(counter1 / 100) Then
                    StatusBar.Text = "Reading " & counter1 & "+ games..."
                    Application.DoEvents()

                End If
            End If

        Loop
        FileClose(1)
        ' NewCount is the value FormClosing saves as the third line of new\ver.info.
        NewCount = counter1

        ReDim NewData(counter1, NDLimit) 'size new data array
        ReDim NewRom(counter1, NRLimit) 'size new rom array

        If CheckLine <> "</mame>" Then
            StatusBar.Text = "The game list from the executable is incomplete!"
            Return False
        End If
        Application.DoEvents()
        Return True
    End Function

    Public Function CompatRead() As String
        Dim temp As String = ""
        Dim pos1, pos2 As Integer

        ' File number 99 keeps this read apart from the numbers used by the other methods.
        FileOpen(99, TopDir & "\compat.txt", OpenMode.Input)

        ' Lines are skipped until one starts with "M.A.M.E. v". Without such a line the version is
        ' blank.
        Do While Microsoft.VisualBasic.Left(temp, 10) <> "M.A.M.E. v"
            If EOF(99) Then FileClose(99) : Return ""
            temp = Trim(LineInput(99))
        Loop

        ' Worked example: for "M.A.M.E. v1 (x)", pos1 = 9 and pos2 = 12. Mid(temp, 11, 2) gives "1
        ' ", which trims to "1", and the +2 skips the "v".
        pos1 = InStr(temp, " ")
        pos2 = InStr(pos1 + 1, temp, " ")

        temp = Trim(Mid(temp, pos1 + 2, pos2 - pos1 - 1))

        FileClose(99)
        Return temp

    End Function
End Class
