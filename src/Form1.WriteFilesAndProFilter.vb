' Writes the category data held in the form's shared arrays into several file sets, and lets the
' user build a folder tree for a filter. NewName holds one name per row from index 1, and udat
' holds that row's fields, indexed first by field and then by row. Field 1 is written as the
' category and field 4 under [VerAdded]. The ulist array holds the values to group by for each
' field, and each field's column ends at a "---EOF---" entry. Every writer uses file number 1 and
' closes it before it returns, so the writers must run one after another. On the filter side,
' cmbMainFilterFill lists the source files, btnMainFilter_Click creates the root node, and the
' context menu adds or removes child nodes whose Names spell out their path.
Partial Public Class Form1
    Inherits System.Windows.Forms.Form


    ''' <summary>
    ''' Writes credit.txt and catver.ini into the catver folder under BuildDir, with one [Category]
    ''' line and one [VerAdded] line for each name from index 1 up. For example, name "abc" with
    ''' fields "Puzzle", "Drop", "Mature" and "0.37" gives "abc=Puzzle / Drop *Mature*" and
    ''' "abc=0.37". With all four fields empty it gives "abc=?" and "abc=_____".
    ''' </summary>
    Private Sub BuildCatver()
        Dim i As Integer
        StatusBar.Text = "Writing Catver..."
        ' DoEvents lets the status bar repaint before the file writing holds the UI thread.
        My.Application.DoEvents()
        'write credits
        FileOpen(1, BuildDir & "\catver\credit.txt", OpenMode.Output)
        PrintLine(1, "CatVer File (Catlist)")
        PrintLine(1, "MAME Version " & NewVer)
        PrintLine(1, "Date: " & Today)
        PrintLine(1, txtCreditee.Text)
        PrintLine(1, "Created using " & Me.Text)
        ' FileClose with no argument closes every file opened through FileOpen, which frees file
        ' number 1 for the next FileOpen.
        FileClose()
        'write catver.ini
        FileOpen(1, BuildDir & "\catver\catver.ini", OpenMode.Output)
        PrintLine(1, ";; Catver / " & Today & " / MAME " & NewVer & " / " & txtCreditee.Text & " ;;")
        PrintLine(1)
        PrintLine(1, "[Category]")
        For i = 1 To NewName.GetUpperBound(0)
            Print(1, NewName(i) & "=")
            ' A string compared > "" is true for any non-empty value, and a Nothing string
            ' compares as empty in VB, so unset entries also fall to "?".
            If udat(1, i) > "" Then
                Print(1, udat(1, i))
            Else
                Print(1, "?")
            End If
            If udat(2, i) > "" Then
                Print(1, " / " & udat(2, i))
            End If
            If udat(3, i) > "" Then
                Print(1, " *" & udat(3, i) & "*")
            End If
            ' Ends the line started by the Print calls above.
            PrintLine(1)
        Next i
        PrintLine(1)
        PrintLine(1, "[VerAdded]")
        For i = 1 To NewName.GetUpperBound(0)
            If udat(4, i) > "" Then
                PrintLine(1, NewName(i) & "=" & udat(4, i))
            Else
                PrintLine(1, NewName(i) & "=_____")
            End If
        Next i
        FileClose()
    End Sub
    ''' <summary>
    ''' Uses the same layout as BuildCatver, but writes to the genrev folder, and the [Category]
    ''' value is udat field 1 alone. For example, "abc" with "Puzzle" and "Drop" gives "abc=Puzzle".
    ''' </summary>
    Private Sub BuildGenreV()
        StatusBar.Text = "Writing Genrev..."
        My.Application.DoEvents()
        Dim i As Integer

        'write credits
        FileOpen(1, BuildDir & "\genrev\credit.txt", OpenMode.Output)
        PrintLine(1, "GenreV File (Catlist)")
        PrintLine(1, "MAME Version " & NewVer)
        PrintLine(1, "Date: " & Today)
        PrintLine(1, txtCreditee.Text)
        PrintLine(1, "Created using " & Me.Text)
        FileClose()
        'write catver.ini
        FileOpen(1, BuildDir & "\genrev\catver.ini", OpenMode.Output)
        PrintLine(1, ";; GenreV / " & Today & " / MAME " & NewVer & " / " & txtCreditee.Text & " ;;")
        PrintLine(1)
        PrintLine(1, "[Category]")
        For i = 1 To NewName.GetUpperBound(0)
            Print(1, NewName(i) & "=")
            If udat(1, i) > "" Then
                Print(1, udat(1, i))
            Else
                Print(1, "?")
            End If
            PrintLine(1)
        Next i
        PrintLine(1)
        PrintLine(1, "[VerAdded]")
        For i = 1 To NewName.GetUpperBound(0)
            If udat(4, i) > "" Then
                PrintLine(1, NewName(i) & "=" & udat(4, i))
            Else
                PrintLine(1, NewName(i) & "=_____")
            End If
        Next i
        FileClose()

    End Sub
    ''' <summary>
    ''' Writes the cat32 set: the credit file, then one folder ini each for fields 1, 3 and 4
    ''' through Loop32, then the combined Catlist.ini through Loop32X. Each call opens and closes
    ''' file number 1 itself.
    ''' </summary>
    Private Sub BuildCat32()
        'build credit file
        FileOpen(1, BuildDir & "\cat32\credit.txt", OpenMode.Output)
        PrintLine(1, "Cat32 File set (Catlist)")
        PrintLine(1, "MAME32 Version " & NewVer)
        PrintLine(1, "Date: " & Today)
        PrintLine(1, txtCreditee.Text)
        PrintLine(1, "Created using " & Me.Text)
        FileClose()
        StatusBar.Text = "Writing Cat32 Genre.ini..."
        My.Application.DoEvents()
        Loop32("Genre.ini", 1)
        StatusBar.Text = "Writing Cat32 Mature.ini..."
        My.Application.DoEvents()
        Loop32("Mature.ini", 3)
        StatusBar.Text = "Writing Cat32 Version.ini..."
        My.Application.DoEvents()
        Loop32("Version.ini", 4)
        StatusBar.Text = "Writing Cat32 Catlist.ini..."
        My.Application.DoEvents()
        Loop32X("Catlist.ini")


    End Sub
    ''' <summary>
    ''' For each value in ulist column uPos, writes a section and lists every name whose udat field
    ''' uPos equals that value exactly. An empty value becomes [ROOT_FOLDER]. A section is written
    ''' even when no name matches it, and the work grows as values times names.
    ''' </summary>
    Private Sub Loop32(ByVal fileName As String, ByVal uPos As Integer)
        Dim i As Integer
        Dim j As Integer

        FileOpen(1, BuildDir & "\cat32\" & fileName, OpenMode.Output)
        PrintLine(1, "[FOLDER_SETTINGS]")
        PrintLine(1, "RootFolderIcon = cust1.ico")
        PrintLine(1, "SubFolderIcon = cust2.ico")
        For i = 1 To ulist.GetUpperBound(1)
            ' The sentinel ends the used part of the column; if a column has no sentinel, the loop
            ' runs to the array's upper bound.
            If ulist(uPos, i) = "---EOF---" Then Exit For
            PrintLine(1)
            If ulist(uPos, i) = "" Then
                PrintLine(1, "[ROOT_FOLDER]")
            Else
                ' Only the header text is trimmed; the match below compares the untrimmed value.
                PrintLine(1, "[" & Trim(ulist(uPos, i)) & "]")
            End If
            For j = 1 To NewName.GetUpperBound(0)
                If udat(uPos, j) = ulist(uPos, i) Then
                    PrintLine(1, NewName(j))
                End If
            Next j
        Next i
        FileClose()
    End Sub
    ''' <summary>
    ''' Writes one section for each combination of ulist field 1, 2 and 3 values that at least one
    ''' name actually has. For example, "Puzzle", "Drop" and "Mature" give [Puzzle \ Drop *Mature*].
    ''' When the field 1 value is empty, the heading is ROOT_FOLDER whatever fields 2 and 3 hold.
    ''' </summary>
    Private Sub Loop32X(ByVal fileName As String)
        Dim i As Integer
        Dim j As Integer
        Dim k As Integer
        Dim l As Integer
        Dim m As Integer

        Dim Heading As String
        FileOpen(1, BuildDir & "\cat32\" & fileName, OpenMode.Output)
        PrintLine(1, "[FOLDER_SETTINGS]")
        PrintLine(1, "RootFolderIcon = cust1.ico")
        PrintLine(1, "SubFolderIcon = cust2.ico")
        For i = 1 To ulist.GetUpperBound(1)
            If ulist(1, i) = "---EOF---" Then Exit For
            For j = 1 To ulist.GetUpperBound(1)
                If ulist(2, j) = "---EOF---" Then Exit For
                For k = 1 To ulist.GetUpperBound(1)
                    If ulist(3, k) = "---EOF---" Then Exit For
                    If ulist(1, i) > "" Then
                        Heading = ulist(1, i)
                        If ulist(2, j) > "" Then Heading = Heading & " \ " & ulist(2, j)
                        If ulist(3, k) > "" Then Heading = Heading & " *" & ulist(3, k) & "*"
                    Else
                        Heading = "ROOT_FOLDER"
                    End If
                    ' This loop only looks for the first name with the combination, and the header
                    ' is written then, so combinations nobody has produce no section.
                    For l = 1 To NewName.GetUpperBound(0)
                        If udat(1, l) = ulist(1, i) And udat(2, l) = ulist(2, j) And udat(3, l) = ulist(3, k) Then
                            PrintLine(1)
                            PrintLine(1, "[" & Trim(Heading) & "]")
                            ' Starting m at l is enough because no earlier row matched. The Exit
                            ' For below then leaves the l loop, so the names are not listed a
                            ' second time.
                            For m = l To NewName.GetUpperBound(0)
                                If udat(1, m) = ulist(1, i) And udat(2, m) = ulist(2, j) And udat(3, m) = ulist(3, k) Then
                                    PrintLine(1, NewName(m))
                                End If
                            Next m
                            Exit For
                        End If
                    Next l

                Next k
            Next j
        Next i

        FileClose()
    End Sub

    ''' <summary>
    ''' Writes one "+ &lt;value&gt;.ini" file for each non-empty field 1 value in ulist, so names
    ''' with an empty field 1 appear in no deluxe32 file. Inside each file, sections are the
    ''' combinations of fields 2 and 3 that some name has, found with the same first-match scan as
    ''' Loop32X.
    ''' </summary>
    Private Sub BuildDeluxe32()
        'build credit file
        StatusBar.Text = "Writing Deluxe32 files..."
        My.Application.DoEvents()
        FileOpen(1, BuildDir & "\deluxe32\credit.txt", OpenMode.Output)
        PrintLine(1, "Deluxe32 File set (Catlist)")
        PrintLine(1, "MAME32 Version " & NewVer)
        PrintLine(1, "Date: " & Today)
        PrintLine(1, txtCreditee.Text)
        PrintLine(1, "Created using " & Me.Text)
        FileClose()
        Dim i As Integer
        Dim j As Integer
        Dim k As Integer
        Dim l As Integer
        Dim m As Integer
        Dim Heading As String
        For i = 1 To ulist.GetUpperBound(1)
            If ulist(1, i) = "---EOF---" Then Exit For
            If ulist(1, i) > "" Then
                StatusBar.Text = "Writing " & ulist(1, i)
                My.Application.DoEvents()
                ' File number 1 is reopened for each value and closed at the end of this branch,
                ' before the next value opens it again.
                FileOpen(1, BuildDir & "\deluxe32\+ " & ulist(1, i) & ".ini", OpenMode.Output)
                PrintLine(1, "[FOLDER_SETTINGS]")
                PrintLine(1, "RootFolderIcon = cust1.ico")
                PrintLine(1, "SubFolderIcon = cust2.ico")
                For j = 1 To ulist.GetUpperBound(1)
                    If ulist(2, j) = "---EOF---" Then Exit For
                    For k = 1 To ulist.GetUpperBound(1)
                        If ulist(3, k) = "---EOF---" Then Exit For
                        ' For example, "Drop" and "Mature" give "Drop *Mature*". An empty field 2
                        ' with "Mature" gives " *Mature*", which the Trim on output turns into
                        ' [*Mature*]. Both empty give ROOT_FOLDER.
                        If ulist(2, j) > "" Then
                            Heading = ulist(2, j)
                            If ulist(3, k) > "" Then Heading = Heading & " *" & ulist(3, k) & "*"
                        Else
                            If ulist(3, k) > "" Then
                                Heading = " *" & ulist(3, k) & "*"
                            Else
                                Heading = "ROOT_FOLDER"
                            End If
                        End If
                        For l = 1 To NewName.GetUpperBound(0)
                            If udat(1, l) = ulist(1, i) And udat(2, l) = ulist(2, j) And udat(3, l) = ulist(3, k) Then
                                PrintLine(1)
                                PrintLine(1, "[" & Trim(Heading) & "]")
                                For m = l To NewName.GetUpperBound(0)
                                    If udat(1, m) = ulist(1, i) And udat(2, m) = ulist(2, j) And udat(3, m) = ulist(3, k) Then
                                        PrintLine(1, NewName(m))
                                    End If
                                Next m
                                Exit For
                            End If
                        Next l
                    Next k
                Next j
                FileClose()
            End If
        Next i
    End Sub


    ''' <summary>
    ''' Fills cmbMainFilter with the bare names of the .udat, .data and .sort files directly inside
    ''' NewDir, grouped in that order, leaving out crc.data.
    ''' </summary>
    Private Sub cmbMainFilterFill()
        'Second search for large list box
        cmbMainFilter.Items.Clear()
        For Each foundFile As String In My.Computer.FileSystem.GetFiles(NewDir, Microsoft.VisualBasic.FileIO.SearchOption.SearchTopLevelOnly, "*.udat")
            ' Mid from Len(NewDir)+2 drops the directory and its separator. For example, NewDir
            ' "C:\cl" (5 characters) and "C:\cl\genre.udat" give "genre.udat". This assumes each
            ' returned path begins with NewDir exactly.
            cmbMainFilter.Items.Add(Mid(foundFile, Len(NewDir) + 2))
        Next
        For Each foundFile As String In My.Computer.FileSystem.GetFiles(NewDir, Microsoft.VisualBasic.FileIO.SearchOption.SearchTopLevelOnly, "*.data")
            If Mid(foundFile, Len(NewDir) + 2) <> "crc.data" Then cmbMainFilter.Items.Add(Mid(foundFile, Len(NewDir) + 2))
        Next
        For Each foundFile As String In My.Computer.FileSystem.GetFiles(NewDir, Microsoft.VisualBasic.FileIO.SearchOption.SearchTopLevelOnly, "*.sort")
            cmbMainFilter.Items.Add(Mid(foundFile, Len(NewDir) + 2))
        Next
    End Sub


    ''' <summary>
    ''' Creates the one root node of TreeView1 from the chosen entry, then disables the button and
    ''' the combo so that a second root can't be added. If the text has a dot, the last five
    ''' characters are cut, which fits the ".udat", ".data" and ".sort" endings: "genre.udat"
    ''' becomes "genre".
    ''' </summary>
    Private Sub btnMainFilter_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnMainFilter.Click
        If cmbMainFilter.Text <> "" Then
            Dim varName As String
            If InStr(cmbMainFilter.Text, ".") > 0 Then
                varName = Mid(cmbMainFilter.Text, 1, Len(cmbMainFilter.Text) - 5)
            Else
                varName = cmbMainFilter.Text
            End If
            TreeView1.Enabled = True
            Dim ParentNode As New TreeNode
            ' Child node Names are built on this fixed Name "main".
            ParentNode.Name = "main"
            ParentNode.Text = varName
            TreeView1.Nodes.Add(ParentNode)
            ParentNode.Tag = ParentNode.TreeView
            btnMainFilter.Enabled = False
            cmbMainFilter.Enabled = False
        End If
    End Sub


    ''' <summary>
    ''' After an OK from Form2, adds a child under the selected node, so a node must be selected.
    ''' The child's Tag holds the parent's Name. Its own Name is the parent's Name plus "\" plus its
    ''' text, so Names spell the path from the root, such as "main\Puzzle\Drop".
    ''' </summary>
    Private Sub cmnuAddFolder_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmnuAddFolder.Click
        Dim f2 As New Form2
        If f2.ShowDialog() <> DialogResult.OK Then Exit Sub
        Dim ChildNode As New TreeNode
        ' The node must be added first, because Parent stays Nothing until the node is in the
        ' tree, and the next line reads it.
        TreeView1.SelectedNode.Nodes.Add(ChildNode)
        ChildNode.Tag = ChildNode.Parent.Name
        ' The text is read from the dialog before Close below.
        ChildNode.Text = f2.cmbNodeText.Text
        f2.Close()
        ChildNode.Name = ChildNode.Parent.Name & "\" & ChildNode.Text
        ChildNode.EnsureVisible()

    End Sub

    ''' <summary>
    ''' Remove takes the selected node out together with all its descendants, and it needs a node to
    ''' be selected.
    ''' </summary>
    Private Sub cmnuRemoveFolder_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmnuRemoveFolder.Click
        TreeView1.SelectedNode.Remove()
    End Sub

    ''' <summary>
    ''' Selection needs no handling here, because the context menu handlers read SelectedNode when
    ''' they run.
    ''' </summary>
    Private Sub TreeView1_AfterSelect(ByVal sender As Object, ByVal e As System.Windows.Forms.TreeViewEventArgs) Handles TreeView1.AfterSelect

    End Sub

End Class
