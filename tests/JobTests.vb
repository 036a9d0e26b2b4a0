Imports System.Linq

''' <summary>
''' Drives the main form through its tabs against real files in the old and new folders beside the
''' test output, checking control text, status messages and the quoted lines of the data, udat and
''' ini files it writes. Each test builds its own form, acts on it by setting controls, passing
''' handler names to Click and Run, and reading or setting private fields with GetField and
''' SetField, then closes it. Files on disk are the state shared between steps: later steps read
''' what earlier ones wrote, so the order of calls within a test matters.
''' </summary>
Public Class JobTests

    <Fact>
    Public Sub StartShowsBothVersionsAndClosingWritesNewVerInfo()
        ' The runner runs in-process from the test output folder, beside which Load puts old and new.
        Dim top As String = Path.GetDirectoryName(Reflection.Assembly.GetEntryAssembly().Location)
        Directory.CreateDirectory(top & "/new")
        Directory.CreateDirectory(top & "/old")
        ' The new ver.info carries four lines (path, version, count, creditee) and the old one
        ' three, so only the new side fills txtCreditee.
        File.WriteAllLines(top & "/new/ver.info", {"/x/new.exe", "0.106", "3", "tester"})
        File.WriteAllLines(top & "/old/ver.info", {"/x/old.exe", "0.105", "2"})
        Dim form As New Form1
        ' Showing the form runs Load, which reads both ver.info files into the labels and sets the
        ' greeting in the status bar.
        form.Show()
        Assert.Equal("Hello you lucky person!", form.StatusBar.Text)
        Assert.Equal({"/x/new.exe", "0.106", "3", "tester", "/x/old.exe", "0.105", "2"},
                     {form.lblNewPath.Text, form.lblNewVer.Text, form.lblNewCount.Text, form.txtCreditee.Text, form.lblOldPath.Text, form.lblOldVer.Text, form.lblOldCount.Text})
        form.txtCreditee.Text = "someone"
        ' Closing rewrites new/ver.info with the creditee as typed, so "someone" replaces "tester"
        ' on the fourth line.
        form.Close()
        ' PrintLine writes the count as Str does, with the spaces that Val skips on reading.
        Assert.Equal({"/x/new.exe", "0.106", " 3 ", "someone"}, File.ReadAllLines(top & "/new/ver.info"))
    End Sub

    <Fact>
    Public Sub TooltipsTurnOffAndOn()
        Dim form As Form1 = OpenForm()
        ' Flipping from the current state keeps the test free of the box's starting value; each
        ' flip changes ToolTip1.Active and the caption together.
        form.chktooltips.Checked = Not form.chktooltips.Checked
        Assert.Equal({False, "tooltips off"}, {form.ToolTip1.Active, form.chktooltips.Text})
        form.chktooltips.Checked = Not form.chktooltips.Checked
        Assert.Equal({True, "tooltips on"}, {form.ToolTip1.Active, form.chktooltips.Text})
        form.Close()
    End Sub

    <Fact>
    Public Sub GetDataRotatesAndWritesDataCrcAndVerInfo()
        ' A third run: the oldest data is deleted and the recent data becomes old.
        Dim form As Form1 = TwoVersions()
        GetData(form, File.ReadAllText(Stubs & "/list.xml"))
        Assert.Equal({"""rockets""", """rocketsb""", """wheel"""}, Lines(form, "old/name.data"))
        Assert.Equal({"""rockets""", """rocketsa""", """wheel"""}, Lines(form, "new/name.data"))
        Assert.Equal({"""joy4""", """joy4""", """joy8 + dial"""}, Lines(form, "new/controls.data"))
        Assert.Equal({""" 2""", """ 2""", """ 1"""}, Lines(form, "new/romcount.data"))
        Assert.Equal({"""11111111"",""22222222""", """11111111"",""33333333""", """44444444"""}, Lines(form, "new/crc.data"))
        Assert.Equal("0.106", Lines(form, "new/ver.info")(1))
        ' The version comes from the list and the count is the three games it holds.
        Assert.Equal({"0.106", "3"}, {form.lblNewVer.Text, form.lblNewCount.Text})
        ' A list cut short stops the run once it has been counted, with nothing read from it.
        Dim list As String = File.ReadAllText(Stubs & "/list.xml")
        ' Cutting the list just before wheel's entry leaves it short of the games it counts.
        GetData(form, list.Remove(list.IndexOf("<game name=""wheel""")))
        Assert.Equal("The game list from the executable is incomplete!", form.StatusBar.Text)
        ' No name.data is left in NewDir, not even the one the first call wrote.
        Assert.False(File.Exists(GetField(form, "NewDir") & "/name.data"))
        form.Close()
    End Sub

    <Fact>
    Public Sub CompareMatchesUnchangedRomsAndScoresTheRest()
        Dim form As Form1 = TwoVersions()
        Run(form, "Compare")
        ' rocketsa, renamed rocketsb with the same roms, is matched and listed on neither side.
        Assert.Equal({"rockets", "wheel"}, form.ddlOld.Items.Cast(Of String)())
        Assert.Equal({"rockets", "wheel"}, form.ddlNew.Items.Cast(Of String)())
        ' Rows and columns count games from 1 in name.data order, so (2,2) pairs the second old
        ' set with the second new one and (3,3) pairs wheel with wheel; column 0 of row 2 holds 2,
        ' the new game it was matched to.
        Dim OldIsNew(,) As Integer = GetField(form, "OldIsNew")
        Assert.Equal({2, 200}, {OldIsNew(2, 0), OldIsNew(2, 2)})
        ' wheel keeps its one rom among two and has a new description: 100 + 30, without the 70.
        Assert.Equal(130, OldIsNew(3, 3))
        form.ddlOld.SelectedItem = "rockets"
        form.ddlNew.SelectedItem = "wheel"
        ' The label shows the pair's score, Firebrick at 0 for rockets against wheel.
        Assert.Equal({"0", Color.Firebrick.Name}, {form.lblScore.Text, form.lblScore.ForeColor.Name})
        form.ddlNew.SelectedItem = "rockets"
        ' One rom of two (50), the same description (70) and the same name (30).
        Assert.Equal({"150", Color.LimeGreen.Name}, {form.lblScore.Text, form.lblScore.ForeColor.Name})
        Assert.Equal({"Rockets (set 1)", "Rockets (set 1)"}, {form.txtOldDesc.Text, form.txtNewDesc.Text})
        Assert.Equal({"11111111", "22222222"}, form.lbOldCRCs.Items.Cast(Of String)())
        ' The two rockets share one CRC of two, which gives the 50 in the score above.
        Assert.Equal({"11111111", "66666666"}, form.lbNewCRCs.Items.Cast(Of String)())
        ' Matching removes the selected pair from both lists, leaving only wheel.
        Click(form, "btnMatch_Click")
        Assert.Equal({"wheel"}, form.ddlOld.Items.Cast(Of String)())
        Assert.Equal({"wheel"}, form.ddlNew.Items.Cast(Of String)())
        form.Close()
    End Sub

    <Fact>
    Public Sub ReadFileWritesStandardAndSplitUdatFiles()
        Dim form As Form1 = TwoVersions()
        ReadIni(form, StandardIni)
        ' Games absent from a section get an empty quoted line, so wheel is blank in every file
        ' and the second set has no mature tag.
        Assert.Equal({"""Shooter""", """Shooter""", """"""}, Lines(form, "new/category.udat"))
        Assert.Equal({""".37b1""", """.99""", """"""}, Lines(form, "new/version.udat"))
        Assert.Equal({"""Space""", """Space""", """"""}, Lines(form, "new/sub-cat.udat"))
        Assert.Equal({"""Mature""", """""", """"""}, Lines(form, "new/mature.udat"))
        ' The list box order is not fixed, so names are sorted before comparing.
        Assert.Equal({"category.udat", "mature.udat", "sub-cat.udat", "version.udat"}, form.lbUdat.Items.Cast(Of String)().OrderBy(Function(name) name))
        ' A game named twice in the first list: the games after it keep both their lists.
        ReadIni(form, "rockets=Shooter" & vbLf & "rockets=Shooter" & vbLf & "wheel=Racing" & vbLf & "[VerAdded]" & vbLf & "rockets=.37b1" & vbLf & "wheel=.40")
        ' The middle game, not named in this ini, gets blanks while wheel still gets Racing and
        ' .40.
        Assert.Equal({"""Shooter""", """""", """Racing"""}, Lines(form, "new/category.udat"))
        Assert.Equal({""".37b1""", """""", """.40"""}, Lines(form, "new/version.udat"))
        form.Close()
    End Sub

    <Fact>
    Public Sub ReadFileRefusesEmptyAndDuplicateNames()
        Dim form As Form1 = TwoVersions()
        ' An empty name is refused and the box is marked in Tomato.
        form.txtFile2.Text = ""
        ReadIni(form, StandardIni)
        Assert.Equal({"Bad names! Please fix.", Color.Tomato.Name}, {form.StatusBar.Text, form.txtFile2.BackColor.Name})
        ' Entering the box clears its mark.
        form.txtFile2.BackColor = Color.Empty
        ' category is the repeated-name case; the refusal and mark are the same as for an empty
        ' name.
        form.txtFile2.Text = "category"
        Click(form, "btnReadFile_Click")
        Assert.Equal({"Bad names! Please fix.", Color.Tomato.Name}, {form.StatusBar.Text, form.txtFile2.BackColor.Name})
        ' Neither refusal writes any udat file.
        Assert.Empty(Directory.GetFiles(GetField(form, "NewDir"), "*.udat"))
        form.Close()
    End Sub

    <Fact>
    Public Sub AdvanceCarriesOldUdatAcrossARenamedSet()
        Dim form As Form1 = TwoVersions()
        form.rbOldVer.Checked = True
        ReadIni(form, StandardIni.Replace("rocketsb", "rocketsa"))
        Run(form, "Compare")
        ' Done compare carries the old version.udat's lines as read, version strings too; unmatched sets get the new version.
        Click(form, "btnDoneCompare_Click")
        ' Worked through: rockets and wheel were unmatched, so they get the new version 0.106
        ' unquoted, while the middle line is the old ".99" carried as read.
        Assert.Equal({"0.106", """.99""", "0.106"}, Lines(form, "new/version.udat"))
        Click(form, "btnReNew_Click")
        ' Only rocketsa was matched (as rocketsb), so rockets and wheel get blanks.
        Assert.Equal({"""""", """Shooter""", """"""}, Lines(form, "new/category.udat"))
        Assert.Equal({"""""", """.99""", """"""}, Lines(form, "new/version.udat"))
        form.Close()
    End Sub

    <Fact>
    Public Sub EditStoresReplacesAndSavesTags()
        Dim form As Form1 = TwoVersions()
        ReadIni(form, StandardIni)
        form.TabControl1.SelectedIndex = 3
        form.ddlUdat1.SelectedItem = "category.udat"
        form.chkUse2.Checked = True
        form.ddlUdat2.SelectedItem = "sub-cat.udat"
        ' Opening two udat files at once shows a game's tags from each in txtTag1 and txtTag2.
        Click(form, "btnOpenUdat_Click")
        form.ddlGames.SelectedItem = "rockets"
        Assert.Equal({"Rockets (set 1)", "Shooter", "Space"}, {form.lblDesc.Text, form.txtTag1.Text, form.txtTag2.Text})
        ' Replace all matches: rocketsb has the same tags as rockets, wheel has none.
        form.cmbCat1.Text = "Arcade"
        form.cmbCat2.Text = "Space"
        ' Replace changes every game whose tags equal the ones shown, here Shooter and Space on
        ' rockets and rocketsb, to Arcade and Space.
        Click(form, "btnReplace_Click")
        form.ddlGames.SelectedItem = "wheel"
        form.cmbCat1.Text = "Racing"
        form.cmbCat2.Text = ""
        ' Store tags changes only the selected game, wheel.
        Click(form, "btnStoreTags_Click")
        Click(form, "btnSaveUdat_Click")
        Assert.Equal({"""Arcade""", """Arcade""", """Racing"""}, Lines(form, "new/category.udat"))
        Assert.Equal({"""Space""", """Space""", """"""}, Lines(form, "new/sub-cat.udat"))
        Assert.Equal({"""""", """Shooter"""}, Lines(form, "new/category.list"))
        ' Paste through the context menu replaces the selection of the box it was opened on.
        form.cmbCat1.Select(0, 0)
        form.cmbCat2.Text = "Shoot 'em up"
        ' Selecting the first five characters, "Shoot", means pasting "Beat" yields "Beat 'em up".
        form.cmbCat2.Select(0, 5)
        Clipboard.SetText("Beat")
        ' A right-click on the box hands it to the menu, under Mono through SetSourceControl.
        form.cmnu2.GetType().GetMethod("SetSourceControl", Reflection.BindingFlags.Instance Or Reflection.BindingFlags.NonPublic).Invoke(form.cmnu2, {form.cmbCat2})
        form.PasteTool.PerformClick()
        Assert.Equal("Beat 'em up", form.cmbCat2.Text)
        form.Close()
    End Sub

    <Fact>
    Public Sub EditMakesANewFileTypedByTheUser()
        Dim form As Form1 = TwoVersions()
        form.TabControl1.SelectedIndex = 3
        ' A name typed here, with no existing file chosen, opens a new file that Save writes as
        ' mytags.udat with its mytags.list.
        form.txtNewUdat.Text = "mytags"
        Click(form, "btnOpenUdat_Click")
        For Each game As String In {"rockets", "wheel"}
            form.ddlGames.SelectedItem = game
            form.cmbCat1.Text = "Fav"
            Click(form, "btnStoreTags_Click")
        Next
        Click(form, "btnSaveUdat_Click")
        ' rocketsb, never given a tag, is saved as an empty quoted line.
        Assert.Equal({"""Fav""", """""", """Fav"""}, Lines(form, "new/mytags.udat"))
        Assert.True(File.Exists(GetField(form, "NewDir") & "/mytags.list"))
        form.Close()
    End Sub

    <Fact>
    Public Sub BuildWaitsForItsChoicesThenWritesTheFourSets()
        Dim form As Form1 = TwoVersions()
        ReadIni(form, StandardIni)
        form.TabControl1.SelectedIndex = 5
        form.ddlStandard1.SelectedItem = "category.udat"
        ' The first choice without a build folder asks for one.
        Assert.Equal("Choose a folder to build files to", form.StatusBar.Text)
        ' Setting BuildDir directly stands in for the folder choice.
        SetField(form, "BuildDir", GetField(form, "TopDir") & "/out")
        form.ddlStandard2.SelectedItem = "sub-cat.udat"
        Assert.Equal("Select four source files", form.StatusBar.Text)
        form.ddlStandard3.SelectedItem = "mature.udat"
        form.ddlStandard4.SelectedItem = "category.udat"
        ' Picking category.udat twice disables Build until the four files differ.
        Assert.Equal({"Files must not be the same", False}, {form.StatusBar.Text, form.btnBuild.Enabled})
        form.ddlStandard4.SelectedItem = "version.udat"
        Assert.True(form.btnBuild.Enabled)
        Click(form, "btnBuild_Click")
        Dim catver As String() = Lines(form, "out/catver/catver.ini")
        ' After two header lines, each game's category, sub-category and, from the third file,
        ' *Mature* are joined; wheel, with no category, gets ?.
        Assert.Equal({"[Category]", "rockets=Shooter / Space *Mature*", "rocketsb=Shooter / Space", "wheel=?", ""}, catver.Skip(2).Take(5))
        ' The fourth file fills VerAdded, and wheel's blank version is written as five
        ' underscores.
        Assert.Equal({"[VerAdded]", "rockets=.37b1", "rocketsb=.99", "wheel=_____"}, catver.Skip(7))
        ' Genre.ini groups game names under each category heading.
        Assert.Contains("[Shooter]" & vbCrLf & "rockets" & vbCrLf & "rocketsb" & vbCrLf, File.ReadAllText(GetField(form, "TopDir") & "/out/cat32/Genre.ini"))
        ' One ini per category holds folder settings, then a section for each sub-category, with
        ' *Mature* kept in its name.
        Assert.Equal({"[FOLDER_SETTINGS]", "RootFolderIcon = cust1.ico", "SubFolderIcon = cust2.ico", "", "[Space *Mature*]", "rockets", "", "[Space]", "rocketsb"},
                     Lines(form, "out/deluxe32/+ Shooter.ini"))
        Assert.True(File.Exists(GetField(form, "TopDir") & "/out/genrev/catver.ini"))
        form.Close()
    End Sub

    <Fact>
    Public Sub ProFilterListsFilesAndAddsAFolderNamedInForm2()
        Dim form As Form1 = TwoVersions()
        form.TabControl1.SelectedIndex = 4
        ' The filter list offers data files such as name.data but not crc.data.
        Assert.Contains("name.data", form.cmbMainFilter.Items.Cast(Of String)())
        Assert.DoesNotContain("crc.data", form.cmbMainFilter.Items.Cast(Of String)())
        form.cmbMainFilter.Text = "name.data"
        Click(form, "btnMainFilter_Click")
        form.TreeView1.SelectedNode = form.TreeView1.Nodes(0)
        ' Answers Form2 as a user would, once its dialog is up.
        Dim answer As New Timer With {.Interval = 100}
        AddHandler answer.Tick, Sub()
                                    For Each dialog As Form2 In Application.OpenForms.OfType(Of Form2)().ToArray()
                                        answer.Stop()
                                        dialog.cmbNodeText.Text = "Shooter"
                                        dialog.btnOK.PerformClick()
                                    Next
                                End Sub
        answer.Start()
        Click(form, "cmnuAddFolder_Click")
        ' The new folder is named by its path under main, joined with a backslash.
        Assert.Equal({"name", "main\Shooter"}, {form.TreeView1.Nodes(0).Text, form.TreeView1.Nodes(0).Nodes(0).Name})
        form.Close()
    End Sub

End Class
