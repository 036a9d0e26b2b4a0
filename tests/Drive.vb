Imports System.Reflection

''' <summary>
''' Drives Form1 as the program joins it: its own handlers and steps, on a folder of the test's own.
''' </summary>
Module Drive

    Friend ReadOnly Stubs As String = Path.GetFullPath(Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "../../../../stubs"))

    Friend Const StandardIni As String = "[Category]" & vbLf & "rockets=Shooter / Space *Mature*" & vbLf & "; a comment" & vbLf & vbLf &
        "rocketsb=Shooter / Space" & vbLf & "[VerAdded]" & vbLf & "rockets=.37b1" & vbLf & "rocketsb=.99" & vbLf

    Function Run(ByVal form As Form1, ByVal name As String, ByVal ParamArray args() As Object) As Object
        Return GetType(Form1).GetMethod(name, BindingFlags.Instance Or BindingFlags.NonPublic Or BindingFlags.Public).Invoke(form, args)
    End Function

    Sub Click(ByVal form As Form1, ByVal handler As String)
        Run(form, handler, Nothing, EventArgs.Empty)
    End Sub

    Function GetField(ByVal form As Form1, ByVal name As String) As Object
        Return GetType(Form1).GetField(name, BindingFlags.Instance Or BindingFlags.NonPublic).GetValue(form)
    End Function

    Sub SetField(ByVal form As Form1, ByVal name As String, ByVal value As Object)
        GetType(Form1).GetField(name, BindingFlags.Instance Or BindingFlags.NonPublic).SetValue(form, value)
    End Sub

    Function Lines(ByVal form As Form1, ByVal file As String) As String()
        Return System.IO.File.ReadAllLines(GetField(form, "TopDir") & "/" & file)
    End Function

    ''' <summary>Shows a new Form1, so its Load runs, then points its folders at a new one.</summary>
    Function OpenForm() As Form1
        Dim form As New Form1
        form.Show()
        Dim top As String = Path.Combine(Path.GetTempPath(), Path.GetRandomFileName())
        Directory.CreateDirectory(top & "/new")
        Directory.CreateDirectory(top & "/old")
        SetField(form, "TopDir", top)
        SetField(form, "NewDir", top & "\new")
        SetField(form, "OldDir", top & "\old")
        Return form
    End Function

    ''' <summary>
    ''' Get data after its confirmation, in BtnGetData_Click's order, with a copy of the MAME
    ''' stand-in that lists the given text. ScanData sizes NewData and NewRom as the handler's
    ''' ReDims do.
    ''' </summary>
    Sub GetData(ByVal form As Form1, ByVal list As String)
        Dim exe As String = Path.Combine(GetField(form, "TopDir"), Path.GetRandomFileName())
        Directory.CreateDirectory(exe)
        File.WriteAllText(exe & "/list.xml", list)
        File.Copy(Stubs & "/mame.exe", exe & "/mame.exe")
        SetField(form, "MameFile", exe & "/mame.exe")
        Run(form, "MoveNewToOld")
        Run(form, "BuildBatch")
        BatchShell.Shell(Chr(34) & GetField(form, "TopDir") & "\batch.bat" & Chr(34), AppWinStyle.NormalFocus, True)
        If Not Run(form, "ScanData") Then Return
        Run(form, "ReadData")
        Run(form, "WriteData")
    End Sub

    ''' <summary>
    ''' The stand-in's list as the older version, then a newer one: rocketsa renamed rocketsb with
    ''' the same roms, one rom of rockets changed, and wheel with one more rom and a new description.
    ''' </summary>
    Function TwoVersions() As Form1
        Dim form As Form1 = OpenForm()
        Dim list As String = File.ReadAllText(Stubs & "/list.xml")
        GetData(form, list.Replace("0.106 (", "0.105 ("))
        GetData(form, list.Replace("rocketsa", "rocketsb").Replace("crc=""22222222""", "crc=""66666666""").Replace("Wheel Racer", "Wheel Racer II") _
            .Replace("<rom name=""wr.bin""", "<rom name=""wr2.bin"" crc=""77777777""/>" & vbLf & "<rom name=""wr.bin"""))
        Return form
    End Function

    ''' <summary>Read file on the Read *.ini tab, after Find file chose the given text.</summary>
    Sub ReadIni(ByVal form As Form1, ByVal ini As String)
        form.TabControl1.SelectedIndex = 2
        form.lblINIFile.Text = GetField(form, "TopDir") & "/cat.ini"
        File.WriteAllText(form.lblINIFile.Text, ini)
        Click(form, "btnReadFile_Click")
    End Sub

End Module
