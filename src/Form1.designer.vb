Partial Class Form1
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Form1))
        Me.TabControl1 = New System.Windows.Forms.TabControl()
        Me.TabPage1 = New System.Windows.Forms.TabPage()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.btnFindDat = New System.Windows.Forms.Button()
        Me.Panel2 = New System.Windows.Forms.Panel()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.lblOldVer = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.lblOldPath = New System.Windows.Forms.Label()
        Me.lblOldCount = New System.Windows.Forms.Label()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.lblNewVer = New System.Windows.Forms.Label()
        Me.lblNewPath = New System.Windows.Forms.Label()
        Me.lblNewCount = New System.Windows.Forms.Label()
        Me.lblExeChosen = New System.Windows.Forms.Label()
        Me.BtnGetData = New System.Windows.Forms.Button()
        Me.BtnFindMame = New System.Windows.Forms.Button()
        Me.TabPage2 = New System.Windows.Forms.TabPage()
        Me.GroupBox2 = New System.Windows.Forms.GroupBox()
        Me.lblNewCount2 = New System.Windows.Forms.Label()
        Me.Label26 = New System.Windows.Forms.Label()
        Me.lblNewVer2 = New System.Windows.Forms.Label()
        Me.Label18 = New System.Windows.Forms.Label()
        Me.txtNewDesc = New System.Windows.Forms.TextBox()
        Me.txtOldDesc = New System.Windows.Forms.TextBox()
        Me.lblScore = New System.Windows.Forms.Label()
        Me.Label23 = New System.Windows.Forms.Label()
        Me.btnMatch = New System.Windows.Forms.Button()
        Me.lbNewCRCs = New System.Windows.Forms.ListBox()
        Me.lbOldCRCs = New System.Windows.Forms.ListBox()
        Me.ddlNew = New System.Windows.Forms.ComboBox()
        Me.ddlOld = New System.Windows.Forms.ComboBox()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.Label27 = New System.Windows.Forms.Label()
        Me.Label19 = New System.Windows.Forms.Label()
        Me.lblOldVer2 = New System.Windows.Forms.Label()
        Me.lblOldCount2 = New System.Windows.Forms.Label()
        Me.btnCompare = New System.Windows.Forms.Button()
        Me.TabPage3 = New System.Windows.Forms.TabPage()
        Me.btnReNew = New System.Windows.Forms.Button()
        Me.Panel4 = New System.Windows.Forms.Panel()
        Me.rbNewVer = New System.Windows.Forms.RadioButton()
        Me.rbOldVer = New System.Windows.Forms.RadioButton()
        Me.Label22 = New System.Windows.Forms.Label()
        Me.Label24 = New System.Windows.Forms.Label()
        Me.lbUdat = New System.Windows.Forms.ListBox()
        Me.rbCatStandard = New System.Windows.Forms.RadioButton()
        Me.rbCatSingle = New System.Windows.Forms.RadioButton()
        Me.txtFile2 = New System.Windows.Forms.TextBox()
        Me.lblINIFile = New System.Windows.Forms.Label()
        Me.pnlSplitCat = New System.Windows.Forms.Panel()
        Me.lblCat1 = New System.Windows.Forms.Label()
        Me.txtFile4 = New System.Windows.Forms.TextBox()
        Me.txtFile3 = New System.Windows.Forms.TextBox()
        Me.lblCat2 = New System.Windows.Forms.Label()
        Me.lblCat3 = New System.Windows.Forms.Label()
        Me.txtFile1 = New System.Windows.Forms.TextBox()
        Me.btnReadFile = New System.Windows.Forms.Button()
        Me.btnFindFile = New System.Windows.Forms.Button()
        Me.chkSD = New System.Windows.Forms.CheckBox()
        Me.TabPage4 = New System.Windows.Forms.TabPage()
        Me.GroupBox4 = New System.Windows.Forms.GroupBox()
        Me.catCollect = New System.Windows.Forms.Panel()
        Me.cmbCat1 = New System.Windows.Forms.ComboBox()
        Me.cmnu2 = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.AddTool = New System.Windows.Forms.ToolStripMenuItem()
        Me.RemoveTool = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator1 = New System.Windows.Forms.ToolStripSeparator()
        Me.CopyTool = New System.Windows.Forms.ToolStripMenuItem()
        Me.PasteTool = New System.Windows.Forms.ToolStripMenuItem()
        Me.cmbCat2 = New System.Windows.Forms.ComboBox()
        Me.cmbCat3 = New System.Windows.Forms.ComboBox()
        Me.btnFindTags = New System.Windows.Forms.Button()
        Me.btnFilterOff = New System.Windows.Forms.Button()
        Me.btnFilter3 = New System.Windows.Forms.Button()
        Me.btnFilter2 = New System.Windows.Forms.Button()
        Me.btnFilter1 = New System.Windows.Forms.Button()
        Me.btnFilterNew = New System.Windows.Forms.Button()
        Me.btnStoreTags = New System.Windows.Forms.Button()
        Me.ddlGames = New System.Windows.Forms.ComboBox()
        Me.lblDesc = New System.Windows.Forms.Label()
        Me.txtTag1 = New System.Windows.Forms.TextBox()
        Me.txtTag2 = New System.Windows.Forms.TextBox()
        Me.txtTag3 = New System.Windows.Forms.TextBox()
        Me.btnReplace = New System.Windows.Forms.Button()
        Me.GroupBox3 = New System.Windows.Forms.GroupBox()
        Me.txtNewUdat = New System.Windows.Forms.TextBox()
        Me.Label29 = New System.Windows.Forms.Label()
        Me.btnOpenUdat = New System.Windows.Forms.Button()
        Me.btnSaveUdat = New System.Windows.Forms.Button()
        Me.ddlUdat1 = New System.Windows.Forms.ComboBox()
        Me.chkUse2 = New System.Windows.Forms.CheckBox()
        Me.chkUse3 = New System.Windows.Forms.CheckBox()
        Me.ddlUdat3 = New System.Windows.Forms.ComboBox()
        Me.ddlUdat2 = New System.Windows.Forms.ComboBox()
        Me.TabPage5 = New System.Windows.Forms.TabPage()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.btnMainFilter = New System.Windows.Forms.Button()
        Me.cmbMainFilter = New System.Windows.Forms.ComboBox()
        Me.ListBox3 = New System.Windows.Forms.ListBox()
        Me.TreeView1 = New System.Windows.Forms.TreeView()
        Me.cmnu1 = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.cmnuAddFolder = New System.Windows.Forms.ToolStripMenuItem()
        Me.cmnuRemoveFolder = New System.Windows.Forms.ToolStripMenuItem()
        Me.TabPage6 = New System.Windows.Forms.TabPage()
        Me.Panel3 = New System.Windows.Forms.Panel()
        Me.ddlStandard1 = New System.Windows.Forms.ComboBox()
        Me.btnBuild = New System.Windows.Forms.Button()
        Me.ddlStandard2 = New System.Windows.Forms.ComboBox()
        Me.ddlStandard3 = New System.Windows.Forms.ComboBox()
        Me.ddlStandard4 = New System.Windows.Forms.ComboBox()
        Me.lblBuildFolder = New System.Windows.Forms.Label()
        Me.btnFolder = New System.Windows.Forms.Button()
        Me.Label30 = New System.Windows.Forms.Label()
        Me.txtCreditee = New System.Windows.Forms.TextBox()
        Me.lblNewVer3 = New System.Windows.Forms.Label()
        Me.Label20 = New System.Windows.Forms.Label()
        Me.TabControl2 = New System.Windows.Forms.TabControl()
        Me.TabPage10 = New System.Windows.Forms.TabPage()
        Me.Label32 = New System.Windows.Forms.Label()
        Me.chkBuild4 = New System.Windows.Forms.CheckBox()
        Me.chkBuild2 = New System.Windows.Forms.CheckBox()
        Me.chkBuild3 = New System.Windows.Forms.CheckBox()
        Me.chkBuild1 = New System.Windows.Forms.CheckBox()
        Me.TabPage11 = New System.Windows.Forms.TabPage()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.TextBox7 = New System.Windows.Forms.TextBox()
        Me.TextBox6 = New System.Windows.Forms.TextBox()
        Me.TextBox5 = New System.Windows.Forms.TextBox()
        Me.TextBox4 = New System.Windows.Forms.TextBox()
        Me.TextBox3 = New System.Windows.Forms.TextBox()
        Me.TextBox2 = New System.Windows.Forms.TextBox()
        Me.CheckBox4 = New System.Windows.Forms.CheckBox()
        Me.CheckBox3 = New System.Windows.Forms.CheckBox()
        Me.CheckBox2 = New System.Windows.Forms.CheckBox()
        Me.CheckBox1 = New System.Windows.Forms.CheckBox()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.TextBox1 = New System.Windows.Forms.TextBox()
        Me.TabPage12 = New System.Windows.Forms.TabPage()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.OpenFileDialog1 = New System.Windows.Forms.OpenFileDialog()
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.OpenFileDialog2 = New System.Windows.Forms.OpenFileDialog()
        Me.FolderBrowserDialog1 = New System.Windows.Forms.FolderBrowserDialog()
        Me.TabPage7 = New System.Windows.Forms.TabPage()
        Me.TabPage8 = New System.Windows.Forms.TabPage()
        Me.TabPage9 = New System.Windows.Forms.TabPage()
        Me.chktooltips = New System.Windows.Forms.CheckBox()
        Me.StatusStrip1 = New System.Windows.Forms.StatusStrip()
        Me.StatusBar = New System.Windows.Forms.ToolStripStatusLabel()
        Me.TabControl1.SuspendLayout()
        Me.TabPage1.SuspendLayout()
        Me.Panel2.SuspendLayout()
        Me.Panel1.SuspendLayout()
        Me.TabPage2.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        Me.TabPage3.SuspendLayout()
        Me.Panel4.SuspendLayout()
        Me.pnlSplitCat.SuspendLayout()
        Me.TabPage4.SuspendLayout()
        Me.GroupBox4.SuspendLayout()
        Me.catCollect.SuspendLayout()
        Me.cmnu2.SuspendLayout()
        Me.GroupBox3.SuspendLayout()
        Me.TabPage5.SuspendLayout()
        Me.cmnu1.SuspendLayout()
        Me.TabPage6.SuspendLayout()
        Me.Panel3.SuspendLayout()
        Me.TabControl2.SuspendLayout()
        Me.TabPage10.SuspendLayout()
        Me.TabPage11.SuspendLayout()
        Me.TabPage12.SuspendLayout()
        Me.StatusStrip1.SuspendLayout()
        Me.SuspendLayout()
        '
        'TabControl1
        '
        Me.TabControl1.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TabControl1.Controls.Add(Me.TabPage1)
        Me.TabControl1.Controls.Add(Me.TabPage2)
        Me.TabControl1.Controls.Add(Me.TabPage3)
        Me.TabControl1.Controls.Add(Me.TabPage4)
        Me.TabControl1.Controls.Add(Me.TabPage5)
        Me.TabControl1.Controls.Add(Me.TabPage6)
        Me.TabControl1.HotTrack = True
        Me.TabControl1.Location = New System.Drawing.Point(0, 0)
        Me.TabControl1.Name = "TabControl1"
        Me.TabControl1.SelectedIndex = 0
        Me.TabControl1.Size = New System.Drawing.Size(412, 333)
        Me.TabControl1.TabIndex = 0
        Me.TabControl1.TabStop = False
        '
        'TabPage1
        '
        Me.TabPage1.Controls.Add(Me.Label6)
        Me.TabPage1.Controls.Add(Me.btnFindDat)
        Me.TabPage1.Controls.Add(Me.Panel2)
        Me.TabPage1.Controls.Add(Me.Panel1)
        Me.TabPage1.Controls.Add(Me.lblExeChosen)
        Me.TabPage1.Controls.Add(Me.BtnGetData)
        Me.TabPage1.Controls.Add(Me.BtnFindMame)
        Me.TabPage1.Location = New System.Drawing.Point(4, 22)
        Me.TabPage1.Name = "TabPage1"
        Me.TabPage1.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage1.Size = New System.Drawing.Size(404, 307)
        Me.TabPage1.TabIndex = 0
        Me.TabPage1.Text = "MAME data"
        Me.TabPage1.UseVisualStyleBackColor = True
        '
        'Label6
        '
        Me.Label6.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label6.AutoEllipsis = True
        Me.Label6.ForeColor = System.Drawing.Color.LimeGreen
        Me.Label6.Location = New System.Drawing.Point(96, 35)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(300, 23)
        Me.Label6.TabIndex = 17
        Me.Label6.Text = "mame.dat?"
        Me.Label6.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.ToolTip1.SetToolTip(Me.Label6, "Location of mame.exe you just selected")
        Me.Label6.Visible = False
        '
        'btnFindDat
        '
        Me.btnFindDat.Location = New System.Drawing.Point(8, 35)
        Me.btnFindDat.Name = "btnFindDat"
        Me.btnFindDat.Size = New System.Drawing.Size(75, 23)
        Me.btnFindDat.TabIndex = 16
        Me.btnFindDat.Text = "Find *.dat"
        Me.btnFindDat.UseVisualStyleBackColor = True
        Me.btnFindDat.Visible = False
        '
        'Panel2
        '
        Me.Panel2.Controls.Add(Me.Label2)
        Me.Panel2.Controls.Add(Me.lblOldVer)
        Me.Panel2.Controls.Add(Me.Label4)
        Me.Panel2.Controls.Add(Me.lblOldPath)
        Me.Panel2.Controls.Add(Me.lblOldCount)
        Me.Panel2.Location = New System.Drawing.Point(8, 95)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(388, 30)
        Me.Panel2.TabIndex = 15
        Me.ToolTip1.SetToolTip(Me.Panel2, "Information on earlier" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "selected mame.exe")
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(13, 0)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(69, 13)
        Me.Label2.TabIndex = 3
        Me.Label2.Text = "Older mame :"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.TopRight
        Me.ToolTip1.SetToolTip(Me.Label2, "Information on earlier" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "selected mame.exe")
        '
        'lblOldVer
        '
        Me.lblOldVer.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lblOldVer.AutoEllipsis = True
        Me.lblOldVer.Location = New System.Drawing.Point(91, 0)
        Me.lblOldVer.Name = "lblOldVer"
        Me.lblOldVer.Size = New System.Drawing.Size(294, 13)
        Me.lblOldVer.TabIndex = 5
        Me.lblOldVer.Text = "no old version"
        Me.ToolTip1.SetToolTip(Me.lblOldVer, "Information on earlier" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "selected mame.exe")
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(52, 13)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(26, 13)
        Me.Label4.TabIndex = 12
        Me.Label4.Text = "sets"
        Me.ToolTip1.SetToolTip(Me.Label4, "Information on earlier" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "selected mame.exe")
        '
        'lblOldPath
        '
        Me.lblOldPath.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lblOldPath.AutoEllipsis = True
        Me.lblOldPath.Location = New System.Drawing.Point(91, 13)
        Me.lblOldPath.Name = "lblOldPath"
        Me.lblOldPath.Size = New System.Drawing.Size(294, 14)
        Me.lblOldPath.TabIndex = 8
        Me.lblOldPath.Text = "no old path"
        Me.ToolTip1.SetToolTip(Me.lblOldPath, "Information on earlier" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "selected mame.exe")
        '
        'lblOldCount
        '
        Me.lblOldCount.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.lblOldCount.Location = New System.Drawing.Point(3, 13)
        Me.lblOldCount.Name = "lblOldCount"
        Me.lblOldCount.Size = New System.Drawing.Size(43, 13)
        Me.lblOldCount.TabIndex = 10
        Me.lblOldCount.Text = "0"
        Me.lblOldCount.TextAlign = System.Drawing.ContentAlignment.TopRight
        Me.ToolTip1.SetToolTip(Me.lblOldCount, "Information on earlier" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "selected mame.exe")
        '
        'Panel1
        '
        Me.Panel1.Controls.Add(Me.Label3)
        Me.Panel1.Controls.Add(Me.Label5)
        Me.Panel1.Controls.Add(Me.lblNewVer)
        Me.Panel1.Controls.Add(Me.lblNewPath)
        Me.Panel1.Controls.Add(Me.lblNewCount)
        Me.Panel1.Location = New System.Drawing.Point(8, 133)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(388, 30)
        Me.Panel1.TabIndex = 14
        Me.ToolTip1.SetToolTip(Me.Panel1, "Information on recently " & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "selected mame.exe")
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(3, 0)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(79, 13)
        Me.Label3.TabIndex = 4
        Me.Label3.Text = "Recent mame :"
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.ToolTip1.SetToolTip(Me.Label3, "Information on recently " & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "selected mame.exe")
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Location = New System.Drawing.Point(52, 13)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(26, 13)
        Me.Label5.TabIndex = 13
        Me.Label5.Text = "sets"
        Me.ToolTip1.SetToolTip(Me.Label5, "Information on recently " & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "selected mame.exe")
        '
        'lblNewVer
        '
        Me.lblNewVer.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lblNewVer.AutoEllipsis = True
        Me.lblNewVer.Location = New System.Drawing.Point(91, 0)
        Me.lblNewVer.Name = "lblNewVer"
        Me.lblNewVer.Size = New System.Drawing.Size(294, 13)
        Me.lblNewVer.TabIndex = 6
        Me.lblNewVer.Text = "no recent version"
        Me.ToolTip1.SetToolTip(Me.lblNewVer, "Information on recently " & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "selected mame.exe")
        '
        'lblNewPath
        '
        Me.lblNewPath.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lblNewPath.AutoEllipsis = True
        Me.lblNewPath.Location = New System.Drawing.Point(91, 13)
        Me.lblNewPath.Name = "lblNewPath"
        Me.lblNewPath.Size = New System.Drawing.Size(294, 14)
        Me.lblNewPath.TabIndex = 9
        Me.lblNewPath.Text = "no recent path"
        Me.ToolTip1.SetToolTip(Me.lblNewPath, "Information on recently " & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "selected mame.exe")
        '
        'lblNewCount
        '
        Me.lblNewCount.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.lblNewCount.Location = New System.Drawing.Point(3, 13)
        Me.lblNewCount.Name = "lblNewCount"
        Me.lblNewCount.Size = New System.Drawing.Size(43, 13)
        Me.lblNewCount.TabIndex = 11
        Me.lblNewCount.Text = "0"
        Me.lblNewCount.TextAlign = System.Drawing.ContentAlignment.TopRight
        Me.ToolTip1.SetToolTip(Me.lblNewCount, "Information on recently " & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "selected mame.exe")
        '
        'lblExeChosen
        '
        Me.lblExeChosen.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lblExeChosen.AutoEllipsis = True
        Me.lblExeChosen.ForeColor = System.Drawing.Color.LimeGreen
        Me.lblExeChosen.Location = New System.Drawing.Point(96, 6)
        Me.lblExeChosen.Name = "lblExeChosen"
        Me.lblExeChosen.Size = New System.Drawing.Size(300, 23)
        Me.lblExeChosen.TabIndex = 2
        Me.lblExeChosen.Text = "mame.exe?"
        Me.lblExeChosen.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.ToolTip1.SetToolTip(Me.lblExeChosen, "Location of mame.exe you just selected")
        '
        'BtnGetData
        '
        Me.BtnGetData.Enabled = False
        Me.BtnGetData.Location = New System.Drawing.Point(8, 64)
        Me.BtnGetData.Name = "BtnGetData"
        Me.BtnGetData.Size = New System.Drawing.Size(75, 23)
        Me.BtnGetData.TabIndex = 1
        Me.BtnGetData.Text = "Get data"
        Me.ToolTip1.SetToolTip(Me.BtnGetData, "Run mame.exe -listxml" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "This could take " & _
                "a couple minutes.")
        Me.BtnGetData.UseVisualStyleBackColor = True
        '
        'BtnFindMame
        '
        Me.BtnFindMame.Location = New System.Drawing.Point(8, 6)
        Me.BtnFindMame.Name = "BtnFindMame"
        Me.BtnFindMame.Size = New System.Drawing.Size(75, 23)
        Me.BtnFindMame.TabIndex = 0
        Me.BtnFindMame.Text = "Find MAME"
        Me.ToolTip1.SetToolTip(Me.BtnFindMame, "Select MAME executable")
        Me.BtnFindMame.UseVisualStyleBackColor = True
        '
        'TabPage2
        '
        Me.TabPage2.Controls.Add(Me.GroupBox2)
        Me.TabPage2.Controls.Add(Me.txtNewDesc)
        Me.TabPage2.Controls.Add(Me.txtOldDesc)
        Me.TabPage2.Controls.Add(Me.lblScore)
        Me.TabPage2.Controls.Add(Me.Label23)
        Me.TabPage2.Controls.Add(Me.btnMatch)
        Me.TabPage2.Controls.Add(Me.lbNewCRCs)
        Me.TabPage2.Controls.Add(Me.lbOldCRCs)
        Me.TabPage2.Controls.Add(Me.ddlNew)
        Me.TabPage2.Controls.Add(Me.ddlOld)
        Me.TabPage2.Controls.Add(Me.GroupBox1)
        Me.TabPage2.Controls.Add(Me.btnCompare)
        Me.TabPage2.Location = New System.Drawing.Point(4, 22)
        Me.TabPage2.Name = "TabPage2"
        Me.TabPage2.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage2.Size = New System.Drawing.Size(404, 307)
        Me.TabPage2.TabIndex = 1
        Me.TabPage2.Text = "Compare"
        Me.TabPage2.UseVisualStyleBackColor = True
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.lblNewCount2)
        Me.GroupBox2.Controls.Add(Me.Label26)
        Me.GroupBox2.Controls.Add(Me.lblNewVer2)
        Me.GroupBox2.Controls.Add(Me.Label18)
        Me.GroupBox2.Location = New System.Drawing.Point(267, 1)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(129, 38)
        Me.GroupBox2.TabIndex = 46
        Me.GroupBox2.TabStop = False
        '
        'lblNewCount2
        '
        Me.lblNewCount2.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.lblNewCount2.BackColor = System.Drawing.Color.Transparent
        Me.lblNewCount2.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblNewCount2.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.lblNewCount2.Location = New System.Drawing.Point(80, 8)
        Me.lblNewCount2.Name = "lblNewCount2"
        Me.lblNewCount2.Size = New System.Drawing.Size(43, 13)
        Me.lblNewCount2.TabIndex = 21
        Me.lblNewCount2.Text = "0"
        Me.lblNewCount2.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'Label26
        '
        Me.Label26.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.Label26.AutoSize = True
        Me.Label26.BackColor = System.Drawing.Color.Transparent
        Me.Label26.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label26.Location = New System.Drawing.Point(6, 8)
        Me.Label26.Name = "Label26"
        Me.Label26.Size = New System.Drawing.Size(66, 13)
        Me.Label26.TabIndex = 15
        Me.Label26.Text = "New mame :"
        Me.Label26.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'lblNewVer2
        '
        Me.lblNewVer2.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.lblNewVer2.AutoEllipsis = True
        Me.lblNewVer2.BackColor = System.Drawing.Color.Transparent
        Me.lblNewVer2.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblNewVer2.Location = New System.Drawing.Point(6, 21)
        Me.lblNewVer2.Name = "lblNewVer2"
        Me.lblNewVer2.Size = New System.Drawing.Size(83, 14)
        Me.lblNewVer2.TabIndex = 19
        Me.lblNewVer2.Text = "no recent version"
        '
        'Label18
        '
        Me.Label18.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.Label18.AutoSize = True
        Me.Label18.BackColor = System.Drawing.Color.Transparent
        Me.Label18.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label18.Location = New System.Drawing.Point(97, 21)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(26, 13)
        Me.Label18.TabIndex = 23
        Me.Label18.Text = "sets"
        '
        'txtNewDesc
        '
        Me.txtNewDesc.BackColor = System.Drawing.SystemColors.Window
        Me.txtNewDesc.Location = New System.Drawing.Point(204, 181)
        Me.txtNewDesc.Multiline = True
        Me.txtNewDesc.Name = "txtNewDesc"
        Me.txtNewDesc.ReadOnly = True
        Me.txtNewDesc.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.txtNewDesc.Size = New System.Drawing.Size(192, 43)
        Me.txtNewDesc.TabIndex = 45
        Me.txtNewDesc.TabStop = False
        '
        'txtOldDesc
        '
        Me.txtOldDesc.BackColor = System.Drawing.SystemColors.Window
        Me.txtOldDesc.Location = New System.Drawing.Point(8, 181)
        Me.txtOldDesc.Multiline = True
        Me.txtOldDesc.Name = "txtOldDesc"
        Me.txtOldDesc.ReadOnly = True
        Me.txtOldDesc.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.txtOldDesc.Size = New System.Drawing.Size(192, 43)
        Me.txtOldDesc.TabIndex = 44
        Me.txtOldDesc.TabStop = False
        '
        'lblScore
        '
        Me.lblScore.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lblScore.Font = New System.Drawing.Font("Microsoft Sans Serif", 21.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblScore.ForeColor = System.Drawing.Color.Firebrick
        Me.lblScore.Location = New System.Drawing.Point(143, 72)
        Me.lblScore.Name = "lblScore"
        Me.lblScore.Size = New System.Drawing.Size(118, 37)
        Me.lblScore.TabIndex = 43
        Me.lblScore.Text = "0"
        Me.lblScore.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.ToolTip1.SetToolTip(Me.lblScore, "200 = Perfect match" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "+70 = Description match" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "+30 = Name match" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "+(" & _
                "100/number of roms) = ROM match")
        '
        'Label23
        '
        Me.Label23.Location = New System.Drawing.Point(143, 59)
        Me.Label23.Name = "Label23"
        Me.Label23.Size = New System.Drawing.Size(118, 13)
        Me.Label23.TabIndex = 42
        Me.Label23.Text = "Match rating"
        Me.Label23.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.ToolTip1.SetToolTip(Me.Label23, "200 = Perfect match" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "+70 = Description match" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "+30 = Name match" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "+(" & _
                "100/number of roms) = ROM match")
        '
        'btnMatch
        '
        Me.btnMatch.Enabled = False
        Me.btnMatch.Location = New System.Drawing.Point(143, 112)
        Me.btnMatch.Name = "btnMatch"
        Me.btnMatch.Size = New System.Drawing.Size(118, 36)
        Me.btnMatch.TabIndex = 36
        Me.btnMatch.Text = "Match"
        Me.btnMatch.UseVisualStyleBackColor = True
        '
        'lbNewCRCs
        '
        Me.lbNewCRCs.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lbNewCRCs.Font = New System.Drawing.Font("Courier New", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbNewCRCs.FormattingEnabled = True
        Me.lbNewCRCs.ItemHeight = 15
        Me.lbNewCRCs.Location = New System.Drawing.Point(267, 69)
        Me.lbNewCRCs.Name = "lbNewCRCs"
        Me.lbNewCRCs.SelectionMode = System.Windows.Forms.SelectionMode.MultiExtended
        Me.lbNewCRCs.Size = New System.Drawing.Size(129, 109)
        Me.lbNewCRCs.TabIndex = 33
        Me.lbNewCRCs.TabStop = False
        Me.ToolTip1.SetToolTip(Me.lbNewCRCs, "Checksums or names of" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "all roms/chds in the " & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "curr" & _
                "ent new set.")
        '
        'lbOldCRCs
        '
        Me.lbOldCRCs.Font = New System.Drawing.Font("Courier New", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbOldCRCs.FormattingEnabled = True
        Me.lbOldCRCs.ItemHeight = 15
        Me.lbOldCRCs.Location = New System.Drawing.Point(8, 69)
        Me.lbOldCRCs.Name = "lbOldCRCs"
        Me.lbOldCRCs.SelectionMode = System.Windows.Forms.SelectionMode.MultiExtended
        Me.lbOldCRCs.Size = New System.Drawing.Size(129, 109)
        Me.lbOldCRCs.TabIndex = 32
        Me.lbOldCRCs.TabStop = False
        Me.ToolTip1.SetToolTip(Me.lbOldCRCs, "Checksums or names of" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "all roms/chds in the " & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "curr" & _
                "ent old set.")
        '
        'ddlNew
        '
        Me.ddlNew.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.ddlNew.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ddlNew.FormattingEnabled = True
        Me.ddlNew.Location = New System.Drawing.Point(267, 45)
        Me.ddlNew.Name = "ddlNew"
        Me.ddlNew.Size = New System.Drawing.Size(129, 21)
        Me.ddlNew.Sorted = True
        Me.ddlNew.TabIndex = 31
        Me.ToolTip1.SetToolTip(Me.ddlNew, "New set names." & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "These sets have changed" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "or been added" & _
                " in " & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "the new version.")
        '
        'ddlOld
        '
        Me.ddlOld.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ddlOld.FormattingEnabled = True
        Me.ddlOld.Location = New System.Drawing.Point(8, 45)
        Me.ddlOld.Name = "ddlOld"
        Me.ddlOld.Size = New System.Drawing.Size(129, 21)
        Me.ddlOld.Sorted = True
        Me.ddlOld.TabIndex = 30
        Me.ToolTip1.SetToolTip(Me.ddlOld, "Old set names." & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "These sets have changed" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "or been re" & _
                "moved in the" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "new version.")
        '
        'GroupBox1
        '
        Me.GroupBox1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.GroupBox1.Controls.Add(Me.Label27)
        Me.GroupBox1.Controls.Add(Me.Label19)
        Me.GroupBox1.Controls.Add(Me.lblOldVer2)
        Me.GroupBox1.Controls.Add(Me.lblOldCount2)
        Me.GroupBox1.Location = New System.Drawing.Point(8, 1)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(129, 38)
        Me.GroupBox1.TabIndex = 26
        Me.GroupBox1.TabStop = False
        '
        'Label27
        '
        Me.Label27.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.Label27.AutoSize = True
        Me.Label27.BackColor = System.Drawing.Color.Transparent
        Me.Label27.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label27.Location = New System.Drawing.Point(6, 8)
        Me.Label27.Name = "Label27"
        Me.Label27.Size = New System.Drawing.Size(60, 13)
        Me.Label27.TabIndex = 14
        Me.Label27.Text = "Old mame :"
        Me.Label27.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'Label19
        '
        Me.Label19.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.Label19.AutoSize = True
        Me.Label19.BackColor = System.Drawing.Color.Transparent
        Me.Label19.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label19.Location = New System.Drawing.Point(97, 21)
        Me.Label19.Name = "Label19"
        Me.Label19.Size = New System.Drawing.Size(26, 13)
        Me.Label19.TabIndex = 22
        Me.Label19.Text = "sets"
        '
        'lblOldVer2
        '
        Me.lblOldVer2.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.lblOldVer2.AutoEllipsis = True
        Me.lblOldVer2.BackColor = System.Drawing.Color.Transparent
        Me.lblOldVer2.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblOldVer2.Location = New System.Drawing.Point(6, 21)
        Me.lblOldVer2.Name = "lblOldVer2"
        Me.lblOldVer2.Size = New System.Drawing.Size(83, 14)
        Me.lblOldVer2.TabIndex = 18
        Me.lblOldVer2.Text = "no old version"
        '
        'lblOldCount2
        '
        Me.lblOldCount2.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.lblOldCount2.BackColor = System.Drawing.Color.Transparent
        Me.lblOldCount2.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblOldCount2.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.lblOldCount2.Location = New System.Drawing.Point(80, 8)
        Me.lblOldCount2.Name = "lblOldCount2"
        Me.lblOldCount2.Size = New System.Drawing.Size(43, 13)
        Me.lblOldCount2.TabIndex = 20
        Me.lblOldCount2.Text = "0"
        Me.lblOldCount2.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'btnCompare
        '
        Me.btnCompare.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnCompare.Location = New System.Drawing.Point(168, 11)
        Me.btnCompare.Name = "btnCompare"
        Me.btnCompare.Size = New System.Drawing.Size(68, 30)
        Me.btnCompare.TabIndex = 24
        Me.btnCompare.TabStop = False
        Me.btnCompare.Text = "Compare"
        Me.ToolTip1.SetToolTip(Me.btnCompare, "Compare old version to new," & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "matching unchanged sets." & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Also" & _
                " resets comparison" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "in case of changed set " & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "matching error.")
        Me.btnCompare.UseVisualStyleBackColor = True
        '
        'TabPage3
        '
        Me.TabPage3.Controls.Add(Me.btnReNew)
        Me.TabPage3.Controls.Add(Me.Panel4)
        Me.TabPage3.Controls.Add(Me.Label24)
        Me.TabPage3.Controls.Add(Me.lbUdat)
        Me.TabPage3.Controls.Add(Me.rbCatStandard)
        Me.TabPage3.Controls.Add(Me.rbCatSingle)
        Me.TabPage3.Controls.Add(Me.txtFile2)
        Me.TabPage3.Controls.Add(Me.lblINIFile)
        Me.TabPage3.Controls.Add(Me.pnlSplitCat)
        Me.TabPage3.Controls.Add(Me.txtFile1)
        Me.TabPage3.Controls.Add(Me.btnReadFile)
        Me.TabPage3.Controls.Add(Me.btnFindFile)
        Me.TabPage3.Controls.Add(Me.chkSD)
        Me.TabPage3.Location = New System.Drawing.Point(4, 22)
        Me.TabPage3.Name = "TabPage3"
        Me.TabPage3.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage3.Size = New System.Drawing.Size(404, 307)
        Me.TabPage3.TabIndex = 2
        Me.TabPage3.Text = "Read *.ini"
        Me.TabPage3.UseVisualStyleBackColor = True
        '
        'btnReNew
        '
        Me.btnReNew.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.btnReNew.Enabled = False
        Me.btnReNew.Location = New System.Drawing.Point(286, 142)
        Me.btnReNew.Name = "btnReNew"
        Me.btnReNew.Size = New System.Drawing.Size(114, 50)
        Me.btnReNew.TabIndex = 50
        Me.btnReNew.Text = "Advance files to new version"
        Me.ToolTip1.SetToolTip(Me.btnReNew, "Carry *.udat files from old MAME to new MAME." & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "The " & _
                """Edit data"" tab will only work on files" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "carried forward to (or generated for) the newer" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "MAM" & _
                "E version. Requires ""Compare"" before use.")
        Me.btnReNew.UseVisualStyleBackColor = True
        '
        'Panel4
        '
        Me.Panel4.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.Panel4.Controls.Add(Me.rbNewVer)
        Me.Panel4.Controls.Add(Me.rbOldVer)
        Me.Panel4.Controls.Add(Me.Label22)
        Me.Panel4.Location = New System.Drawing.Point(37, 44)
        Me.Panel4.Name = "Panel4"
        Me.Panel4.Size = New System.Drawing.Size(245, 17)
        Me.Panel4.TabIndex = 48
        '
        'rbNewVer
        '
        Me.rbNewVer.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.rbNewVer.AutoSize = True
        Me.rbNewVer.Location = New System.Drawing.Point(142, 0)
        Me.rbNewVer.Name = "rbNewVer"
        Me.rbNewVer.Size = New System.Drawing.Size(60, 17)
        Me.rbNewVer.TabIndex = 1
        Me.rbNewVer.Text = "newver"
        Me.ToolTip1.SetToolTip(Me.rbNewVer, "Choose the mame version the file you are using is meant for")
        Me.rbNewVer.UseVisualStyleBackColor = True
        '
        'rbOldVer
        '
        Me.rbOldVer.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.rbOldVer.AutoSize = True
        Me.rbOldVer.Location = New System.Drawing.Point(54, 0)
        Me.rbOldVer.Name = "rbOldVer"
        Me.rbOldVer.Size = New System.Drawing.Size(54, 17)
        Me.rbOldVer.TabIndex = 0
        Me.rbOldVer.Text = "oldver"
        Me.ToolTip1.SetToolTip(Me.rbOldVer, "Choose the mame version the file you are using is meant for")
        Me.rbOldVer.UseVisualStyleBackColor = True
        '
        'Label22
        '
        Me.Label22.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.Label22.AutoSize = True
        Me.Label22.ForeColor = System.Drawing.SystemColors.WindowText
        Me.Label22.Location = New System.Drawing.Point(3, 2)
        Me.Label22.Name = "Label22"
        Me.Label22.Size = New System.Drawing.Size(48, 13)
        Me.Label22.TabIndex = 23
        Me.Label22.Text = "File is for"
        '
        'Label24
        '
        Me.Label24.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.Label24.AutoSize = True
        Me.Label24.Location = New System.Drawing.Point(294, 38)
        Me.Label24.Name = "Label24"
        Me.Label24.Size = New System.Drawing.Size(98, 13)
        Me.Label24.TabIndex = 47
        Me.Label24.Text = "Existing *.udat files:"
        '
        'lbUdat
        '
        Me.lbUdat.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.lbUdat.FormattingEnabled = True
        Me.lbUdat.Location = New System.Drawing.Point(286, 54)
        Me.lbUdat.Name = "lbUdat"
        Me.lbUdat.Size = New System.Drawing.Size(114, 82)
        Me.lbUdat.TabIndex = 46
        Me.ToolTip1.SetToolTip(Me.lbUdat, "List of all USER DATA (*.udat) files in the selected" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "MAME version's data folder." & _
                Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Files can be overwritten by reading a catfile and " & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "using ex" & _
                "isting names.")
        '
        'rbCatStandard
        '
        Me.rbCatStandard.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.rbCatStandard.AutoSize = True
        Me.rbCatStandard.Checked = True
        Me.rbCatStandard.Location = New System.Drawing.Point(8, 68)
        Me.rbCatStandard.Name = "rbCatStandard"
        Me.rbCatStandard.Size = New System.Drawing.Size(130, 17)
        Me.rbCatStandard.TabIndex = 1
        Me.rbCatStandard.TabStop = True
        Me.rbCatStandard.Text = "Standard catver.ini file"
        Me.ToolTip1.SetToolTip(Me.rbCatStandard, "Select this if there are two lists in the file.")
        Me.rbCatStandard.UseVisualStyleBackColor = True
        '
        'rbCatSingle
        '
        Me.rbCatSingle.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.rbCatSingle.AutoSize = True
        Me.rbCatSingle.Location = New System.Drawing.Point(8, 91)
        Me.rbCatSingle.Name = "rbCatSingle"
        Me.rbCatSingle.Size = New System.Drawing.Size(144, 17)
        Me.rbCatSingle.TabIndex = 2
        Me.rbCatSingle.Text = "Single field in catver style"
        Me.ToolTip1.SetToolTip(Me.rbCatSingle, "Select this if there is only one list in the file," & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "or to ignore the second list.")
        Me.rbCatSingle.UseVisualStyleBackColor = True
        '
        'txtFile2
        '
        Me.txtFile2.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.txtFile2.Location = New System.Drawing.Point(6, 142)
        Me.txtFile2.Name = "txtFile2"
        Me.txtFile2.Size = New System.Drawing.Size(75, 20)
        Me.txtFile2.TabIndex = 5
        Me.txtFile2.Tag = "2"
        Me.txtFile2.Text = "version"
        Me.ToolTip1.SetToolTip(Me.txtFile2, "Enter file names you wish to create here" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "without extensions.")
        '
        'lblINIFile
        '
        Me.lblINIFile.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.lblINIFile.AutoEllipsis = True
        Me.lblINIFile.ForeColor = System.Drawing.Color.LimeGreen
        Me.lblINIFile.Location = New System.Drawing.Point(92, 8)
        Me.lblINIFile.Name = "lblINIFile"
        Me.lblINIFile.Size = New System.Drawing.Size(306, 30)
        Me.lblINIFile.TabIndex = 43
        Me.lblINIFile.Text = "catver.ini?"
        Me.lblINIFile.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.ToolTip1.SetToolTip(Me.lblINIFile, "Name of file used to make *.udat files")
        '
        'pnlSplitCat
        '
        Me.pnlSplitCat.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.pnlSplitCat.Controls.Add(Me.lblCat1)
        Me.pnlSplitCat.Controls.Add(Me.txtFile4)
        Me.pnlSplitCat.Controls.Add(Me.txtFile3)
        Me.pnlSplitCat.Controls.Add(Me.lblCat2)
        Me.pnlSplitCat.Controls.Add(Me.lblCat3)
        Me.pnlSplitCat.Location = New System.Drawing.Point(87, 114)
        Me.pnlSplitCat.Name = "pnlSplitCat"
        Me.pnlSplitCat.Size = New System.Drawing.Size(195, 20)
        Me.pnlSplitCat.TabIndex = 45
        '
        'lblCat1
        '
        Me.lblCat1.AutoSize = True
        Me.lblCat1.Location = New System.Drawing.Point(0, 3)
        Me.lblCat1.Name = "lblCat1"
        Me.lblCat1.Size = New System.Drawing.Size(12, 13)
        Me.lblCat1.TabIndex = 2
        Me.lblCat1.Text = "/"
        '
        'txtFile4
        '
        Me.txtFile4.Location = New System.Drawing.Point(108, 0)
        Me.txtFile4.Name = "txtFile4"
        Me.txtFile4.Size = New System.Drawing.Size(75, 20)
        Me.txtFile4.TabIndex = 1
        Me.txtFile4.Tag = "4"
        Me.txtFile4.Text = "mature"
        Me.ToolTip1.SetToolTip(Me.txtFile4, "Enter file names you wish to create here" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "without extensions.")
        '
        'txtFile3
        '
        Me.txtFile3.Location = New System.Drawing.Point(18, 0)
        Me.txtFile3.Name = "txtFile3"
        Me.txtFile3.Size = New System.Drawing.Size(75, 20)
        Me.txtFile3.TabIndex = 3
        Me.txtFile3.Tag = "3"
        Me.txtFile3.Text = "sub-cat"
        Me.ToolTip1.SetToolTip(Me.txtFile3, "Enter file names you wish to create here" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "without extensions.")
        '
        'lblCat2
        '
        Me.lblCat2.AutoSize = True
        Me.lblCat2.Location = New System.Drawing.Point(99, 3)
        Me.lblCat2.Name = "lblCat2"
        Me.lblCat2.Size = New System.Drawing.Size(11, 13)
        Me.lblCat2.TabIndex = 42
        Me.lblCat2.Text = "*"
        '
        'lblCat3
        '
        Me.lblCat3.AutoSize = True
        Me.lblCat3.Location = New System.Drawing.Point(182, 3)
        Me.lblCat3.Name = "lblCat3"
        Me.lblCat3.Size = New System.Drawing.Size(11, 13)
        Me.lblCat3.TabIndex = 43
        Me.lblCat3.Text = "*"
        '
        'txtFile1
        '
        Me.txtFile1.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.txtFile1.Location = New System.Drawing.Point(6, 114)
        Me.txtFile1.Name = "txtFile1"
        Me.txtFile1.Size = New System.Drawing.Size(75, 20)
        Me.txtFile1.TabIndex = 4
        Me.txtFile1.Tag = "1"
        Me.txtFile1.Text = "category"
        Me.ToolTip1.SetToolTip(Me.txtFile1, "Enter file names you wish to create here" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "without extensions.")
        '
        'btnReadFile
        '
        Me.btnReadFile.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.btnReadFile.Enabled = False
        Me.btnReadFile.Location = New System.Drawing.Point(140, 142)
        Me.btnReadFile.Name = "btnReadFile"
        Me.btnReadFile.Size = New System.Drawing.Size(75, 50)
        Me.btnReadFile.TabIndex = 4
        Me.btnReadFile.Text = "Read file"
        Me.ToolTip1.SetToolTip(Me.btnReadFile, "Read the selected catfile (e.g. catver.ini) and create" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "user data files using the n" & _
                "ames in the text boxes")
        Me.btnReadFile.UseVisualStyleBackColor = True
        '
        'btnFindFile
        '
        Me.btnFindFile.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.btnFindFile.Location = New System.Drawing.Point(8, 8)
        Me.btnFindFile.Name = "btnFindFile"
        Me.btnFindFile.Size = New System.Drawing.Size(75, 30)
        Me.btnFindFile.TabIndex = 0
        Me.btnFindFile.Text = "Find file"
        Me.ToolTip1.SetToolTip(Me.btnFindFile, "Select file to use")
        Me.btnFindFile.UseVisualStyleBackColor = True
        '
        'chkSD
        '
        Me.chkSD.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.chkSD.AutoSize = True
        Me.chkSD.Checked = True
        Me.chkSD.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chkSD.Location = New System.Drawing.Point(166, 73)
        Me.chkSD.Name = "chkSD"
        Me.chkSD.Size = New System.Drawing.Size(115, 30)
        Me.chkSD.TabIndex = 3
        Me.chkSD.Text = "Split [category] at" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & " / and * characters"
        Me.ToolTip1.SetToolTip(Me.chkSD, "Check this to break the first list in the file into 3 sets of data")
        Me.chkSD.UseVisualStyleBackColor = True
        '
        'TabPage4
        '
        Me.TabPage4.Controls.Add(Me.GroupBox4)
        Me.TabPage4.Controls.Add(Me.GroupBox3)
        Me.TabPage4.Location = New System.Drawing.Point(4, 22)
        Me.TabPage4.Name = "TabPage4"
        Me.TabPage4.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage4.Size = New System.Drawing.Size(404, 307)
        Me.TabPage4.TabIndex = 3
        Me.TabPage4.Text = "Edit data"
        Me.TabPage4.UseVisualStyleBackColor = True
        '
        'GroupBox4
        '
        Me.GroupBox4.Controls.Add(Me.catCollect)
        Me.GroupBox4.Controls.Add(Me.btnFindTags)
        Me.GroupBox4.Controls.Add(Me.btnFilterOff)
        Me.GroupBox4.Controls.Add(Me.btnFilter3)
        Me.GroupBox4.Controls.Add(Me.btnFilter2)
        Me.GroupBox4.Controls.Add(Me.btnFilter1)
        Me.GroupBox4.Controls.Add(Me.btnFilterNew)
        Me.GroupBox4.Controls.Add(Me.btnStoreTags)
        Me.GroupBox4.Controls.Add(Me.ddlGames)
        Me.GroupBox4.Controls.Add(Me.lblDesc)
        Me.GroupBox4.Controls.Add(Me.txtTag1)
        Me.GroupBox4.Controls.Add(Me.txtTag2)
        Me.GroupBox4.Controls.Add(Me.txtTag3)
        Me.GroupBox4.Controls.Add(Me.btnReplace)
        Me.GroupBox4.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.GroupBox4.Location = New System.Drawing.Point(3, 105)
        Me.GroupBox4.Name = "GroupBox4"
        Me.GroupBox4.Size = New System.Drawing.Size(398, 199)
        Me.GroupBox4.TabIndex = 16
        Me.GroupBox4.TabStop = False
        Me.GroupBox4.Text = "Edit files"
        '
        'catCollect
        '
        Me.catCollect.Anchor = System.Windows.Forms.AnchorStyles.Bottom
        Me.catCollect.Controls.Add(Me.cmbCat1)
        Me.catCollect.Controls.Add(Me.cmbCat2)
        Me.catCollect.Controls.Add(Me.cmbCat3)
        Me.catCollect.Location = New System.Drawing.Point(12, 123)
        Me.catCollect.Name = "catCollect"
        Me.catCollect.Size = New System.Drawing.Size(375, 21)
        Me.catCollect.TabIndex = 21
        '
        'cmbCat1
        '
        Me.cmbCat1.AllowDrop = True
        Me.cmbCat1.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.cmbCat1.ContextMenuStrip = Me.cmnu2
        Me.cmbCat1.Enabled = False
        Me.cmbCat1.FormattingEnabled = True
        Me.cmbCat1.Location = New System.Drawing.Point(1, 0)
        Me.cmbCat1.Name = "cmbCat1"
        Me.cmbCat1.Size = New System.Drawing.Size(123, 21)
        Me.cmbCat1.Sorted = True
        Me.cmbCat1.TabIndex = 3
        Me.cmbCat1.Tag = "1"
        Me.ToolTip1.SetToolTip(Me.cmbCat1, "Tags to apply to games" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Right-click for opt" & _
                "ions")
        '
        'cmnu2
        '
        Me.cmnu2.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.AddTool, Me.RemoveTool, Me.ToolStripSeparator1, Me.CopyTool, Me.PasteTool})
        Me.cmnu2.Name = "cmnu2"
        Me.cmnu2.ShowImageMargin = False
        Me.cmnu2.Size = New System.Drawing.Size(89, 98)
        '
        'AddTool
        '
        Me.AddTool.Name = "AddTool"
        Me.AddTool.Size = New System.Drawing.Size(88, 22)
        Me.AddTool.Text = "Add"
        '
        'RemoveTool
        '
        Me.RemoveTool.Name = "RemoveTool"
        Me.RemoveTool.Size = New System.Drawing.Size(88, 22)
        Me.RemoveTool.Text = "Remove"
        '
        'ToolStripSeparator1
        '
        Me.ToolStripSeparator1.Name = "ToolStripSeparator1"
        Me.ToolStripSeparator1.Size = New System.Drawing.Size(85, 6)
        '
        'CopyTool
        '
        Me.CopyTool.Name = "CopyTool"
        Me.CopyTool.Size = New System.Drawing.Size(88, 22)
        Me.CopyTool.Text = "Copy"
        '
        'PasteTool
        '
        Me.PasteTool.Name = "PasteTool"
        Me.PasteTool.Size = New System.Drawing.Size(88, 22)
        Me.PasteTool.Text = "Paste"
        '
        'cmbCat2
        '
        Me.cmbCat2.AllowDrop = True
        Me.cmbCat2.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom), System.Windows.Forms.AnchorStyles)
        Me.cmbCat2.ContextMenuStrip = Me.cmnu2
        Me.cmbCat2.Enabled = False
        Me.cmbCat2.FormattingEnabled = True
        Me.cmbCat2.Location = New System.Drawing.Point(127, 0)
        Me.cmbCat2.Name = "cmbCat2"
        Me.cmbCat2.Size = New System.Drawing.Size(121, 21)
        Me.cmbCat2.Sorted = True
        Me.cmbCat2.TabIndex = 4
        Me.cmbCat2.Tag = "2"
        Me.ToolTip1.SetToolTip(Me.cmbCat2, "Tags to apply to games" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Right-click for opt" & _
                "ions")
        '
        'cmbCat3
        '
        Me.cmbCat3.AllowDrop = True
        Me.cmbCat3.Anchor = System.Windows.Forms.AnchorStyles.Right
        Me.cmbCat3.ContextMenuStrip = Me.cmnu2
        Me.cmbCat3.Enabled = False
        Me.cmbCat3.FormattingEnabled = True
        Me.cmbCat3.Location = New System.Drawing.Point(251, 0)
        Me.cmbCat3.Name = "cmbCat3"
        Me.cmbCat3.Size = New System.Drawing.Size(123, 21)
        Me.cmbCat3.Sorted = True
        Me.cmbCat3.TabIndex = 5
        Me.cmbCat3.Tag = "3"
        Me.ToolTip1.SetToolTip(Me.cmbCat3, "Tags to apply to games" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Right-click for opt" & _
                "ions")
        '
        'btnFindTags
        '
        Me.btnFindTags.Enabled = False
        Me.btnFindTags.Image = CType(resources.GetObject("btnFindTags.Image"), System.Drawing.Image)
        Me.btnFindTags.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btnFindTags.Location = New System.Drawing.Point(31, 86)
        Me.btnFindTags.Name = "btnFindTags"
        Me.btnFindTags.Size = New System.Drawing.Size(87, 28)
        Me.btnFindTags.TabIndex = 2
        Me.btnFindTags.Text = "Select tags"
        Me.btnFindTags.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnFindTags.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.ToolTip1.SetToolTip(Me.btnFindTags, "Select this game's tags" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "in the combo boxes")
        Me.btnFindTags.UseVisualStyleBackColor = True
        '
        'btnFilterOff
        '
        Me.btnFilterOff.Anchor = System.Windows.Forms.AnchorStyles.Bottom
        Me.btnFilterOff.Enabled = False
        Me.btnFilterOff.Location = New System.Drawing.Point(203, 173)
        Me.btnFilterOff.Name = "btnFilterOff"
        Me.btnFilterOff.Size = New System.Drawing.Size(130, 23)
        Me.btnFilterOff.TabIndex = 20
        Me.btnFilterOff.TabStop = False
        Me.btnFilterOff.Text = "Show all games"
        Me.ToolTip1.SetToolTip(Me.btnFilterOff, "Restore complete list of games")
        Me.btnFilterOff.UseVisualStyleBackColor = True
        '
        'btnFilter3
        '
        Me.btnFilter3.Anchor = System.Windows.Forms.AnchorStyles.Bottom
        Me.btnFilter3.Enabled = False
        Me.btnFilter3.Location = New System.Drawing.Point(266, 147)
        Me.btnFilter3.Name = "btnFilter3"
        Me.btnFilter3.Size = New System.Drawing.Size(121, 23)
        Me.btnFilter3.TabIndex = 19
        Me.btnFilter3.TabStop = False
        Me.btnFilter3.Tag = "3"
        Me.btnFilter3.Text = "Filter on 3rd tag"
        Me.ToolTip1.SetToolTip(Me.btnFilter3, "Remove games that don't match")
        Me.btnFilter3.UseVisualStyleBackColor = True
        '
        'btnFilter2
        '
        Me.btnFilter2.Anchor = System.Windows.Forms.AnchorStyles.Bottom
        Me.btnFilter2.Enabled = False
        Me.btnFilter2.Location = New System.Drawing.Point(139, 147)
        Me.btnFilter2.Name = "btnFilter2"
        Me.btnFilter2.Size = New System.Drawing.Size(121, 23)
        Me.btnFilter2.TabIndex = 18
        Me.btnFilter2.TabStop = False
        Me.btnFilter2.Tag = "2"
        Me.btnFilter2.Text = "Filter on 2nd tag"
        Me.ToolTip1.SetToolTip(Me.btnFilter2, "Remove games that don't match")
        Me.btnFilter2.UseVisualStyleBackColor = True
        '
        'btnFilter1
        '
        Me.btnFilter1.Anchor = System.Windows.Forms.AnchorStyles.Bottom
        Me.btnFilter1.Enabled = False
        Me.btnFilter1.Location = New System.Drawing.Point(12, 147)
        Me.btnFilter1.Name = "btnFilter1"
        Me.btnFilter1.Size = New System.Drawing.Size(121, 23)
        Me.btnFilter1.TabIndex = 17
        Me.btnFilter1.TabStop = False
        Me.btnFilter1.Tag = "1"
        Me.btnFilter1.Text = "Filter on 1st tag"
        Me.ToolTip1.SetToolTip(Me.btnFilter1, "Remove games that don't match")
        Me.btnFilter1.UseVisualStyleBackColor = True
        '
        'btnFilterNew
        '
        Me.btnFilterNew.Anchor = System.Windows.Forms.AnchorStyles.Bottom
        Me.btnFilterNew.Enabled = False
        Me.btnFilterNew.Location = New System.Drawing.Point(66, 173)
        Me.btnFilterNew.Name = "btnFilterNew"
        Me.btnFilterNew.Size = New System.Drawing.Size(130, 23)
        Me.btnFilterNew.TabIndex = 16
        Me.btnFilterNew.TabStop = False
        Me.btnFilterNew.Text = "Show untagged games"
        Me.ToolTip1.SetToolTip(Me.btnFilterNew, "Remove all games with tag info")
        Me.btnFilterNew.UseVisualStyleBackColor = True
        '
        'btnStoreTags
        '
        Me.btnStoreTags.Anchor = System.Windows.Forms.AnchorStyles.Bottom
        Me.btnStoreTags.Enabled = False
        Me.btnStoreTags.Image = CType(resources.GetObject("btnStoreTags.Image"), System.Drawing.Image)
        Me.btnStoreTags.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnStoreTags.Location = New System.Drawing.Point(156, 86)
        Me.btnStoreTags.Margin = New System.Windows.Forms.Padding(0)
        Me.btnStoreTags.Name = "btnStoreTags"
        Me.btnStoreTags.Size = New System.Drawing.Size(87, 28)
        Me.btnStoreTags.TabIndex = 6
        Me.btnStoreTags.Text = "Store tags"
        Me.btnStoreTags.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btnStoreTags.TextImageRelation = System.Windows.Forms.TextImageRelation.TextBeforeImage
        Me.ToolTip1.SetToolTip(Me.btnStoreTags, "Change this game's tags" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "to those selected.")
        Me.btnStoreTags.UseVisualStyleBackColor = True
        '
        'ddlGames
        '
        Me.ddlGames.Anchor = System.Windows.Forms.AnchorStyles.Bottom
        Me.ddlGames.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ddlGames.Enabled = False
        Me.ddlGames.FormattingEnabled = True
        Me.ddlGames.Location = New System.Drawing.Point(13, 20)
        Me.ddlGames.Name = "ddlGames"
        Me.ddlGames.Size = New System.Drawing.Size(120, 21)
        Me.ddlGames.Sorted = True
        Me.ddlGames.TabIndex = 7
        '
        'lblDesc
        '
        Me.lblDesc.Anchor = System.Windows.Forms.AnchorStyles.Bottom
        Me.lblDesc.AutoEllipsis = True
        Me.lblDesc.BackColor = System.Drawing.SystemColors.Window
        Me.lblDesc.Location = New System.Drawing.Point(139, 14)
        Me.lblDesc.Name = "lblDesc"
        Me.lblDesc.Size = New System.Drawing.Size(248, 30)
        Me.lblDesc.TabIndex = 4
        Me.lblDesc.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtTag1
        '
        Me.txtTag1.BackColor = System.Drawing.SystemColors.Window
        Me.txtTag1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.txtTag1.Location = New System.Drawing.Point(13, 47)
        Me.txtTag1.Multiline = True
        Me.txtTag1.Name = "txtTag1"
        Me.txtTag1.ReadOnly = True
        Me.txtTag1.Size = New System.Drawing.Size(123, 30)
        Me.txtTag1.TabIndex = 22
        Me.txtTag1.TabStop = False
        '
        'txtTag2
        '
        Me.txtTag2.BackColor = System.Drawing.SystemColors.Window
        Me.txtTag2.ForeColor = System.Drawing.SystemColors.ControlText
        Me.txtTag2.Location = New System.Drawing.Point(138, 47)
        Me.txtTag2.Multiline = True
        Me.txtTag2.Name = "txtTag2"
        Me.txtTag2.ReadOnly = True
        Me.txtTag2.Size = New System.Drawing.Size(123, 30)
        Me.txtTag2.TabIndex = 23
        Me.txtTag2.TabStop = False
        '
        'txtTag3
        '
        Me.txtTag3.BackColor = System.Drawing.SystemColors.Window
        Me.txtTag3.ForeColor = System.Drawing.SystemColors.ControlText
        Me.txtTag3.Location = New System.Drawing.Point(263, 47)
        Me.txtTag3.Multiline = True
        Me.txtTag3.Name = "txtTag3"
        Me.txtTag3.ReadOnly = True
        Me.txtTag3.Size = New System.Drawing.Size(123, 30)
        Me.txtTag3.TabIndex = 24
        Me.txtTag3.TabStop = False
        '
        'btnReplace
        '
        Me.btnReplace.Enabled = False
        Me.btnReplace.Image = CType(resources.GetObject("btnReplace.Image"), System.Drawing.Image)
        Me.btnReplace.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.btnReplace.Location = New System.Drawing.Point(263, 80)
        Me.btnReplace.Name = "btnReplace"
        Me.btnReplace.Size = New System.Drawing.Size(125, 40)
        Me.btnReplace.TabIndex = 25
        Me.btnReplace.TabStop = False
        Me.btnReplace.Text = "Replace all matches"
        Me.btnReplace.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.btnReplace.TextImageRelation = System.Windows.Forms.TextImageRelation.TextAboveImage
        Me.ToolTip1.SetToolTip(Me.btnReplace, "Replace tags for all games that match this one" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "with current selections.")
        Me.btnReplace.UseVisualStyleBackColor = True
        '
        'GroupBox3
        '
        Me.GroupBox3.Controls.Add(Me.txtNewUdat)
        Me.GroupBox3.Controls.Add(Me.Label29)
        Me.GroupBox3.Controls.Add(Me.btnOpenUdat)
        Me.GroupBox3.Controls.Add(Me.btnSaveUdat)
        Me.GroupBox3.Controls.Add(Me.ddlUdat1)
        Me.GroupBox3.Controls.Add(Me.chkUse2)
        Me.GroupBox3.Controls.Add(Me.chkUse3)
        Me.GroupBox3.Controls.Add(Me.ddlUdat3)
        Me.GroupBox3.Controls.Add(Me.ddlUdat2)
        Me.GroupBox3.Dock = System.Windows.Forms.DockStyle.Top
        Me.GroupBox3.Location = New System.Drawing.Point(3, 3)
        Me.GroupBox3.Name = "GroupBox3"
        Me.GroupBox3.Size = New System.Drawing.Size(398, 98)
        Me.GroupBox3.TabIndex = 15
        Me.GroupBox3.TabStop = False
        Me.GroupBox3.Text = "Files to edit"
        '
        'txtNewUdat
        '
        Me.txtNewUdat.Location = New System.Drawing.Point(178, 67)
        Me.txtNewUdat.Name = "txtNewUdat"
        Me.txtNewUdat.Size = New System.Drawing.Size(125, 20)
        Me.txtNewUdat.TabIndex = 13
        Me.txtNewUdat.TabStop = False
        Me.ToolTip1.SetToolTip(Me.txtNewUdat, "Enter text here to build new file")
        '
        'Label29
        '
        Me.Label29.AutoSize = True
        Me.Label29.Location = New System.Drawing.Point(90, 70)
        Me.Label29.Name = "Label29"
        Me.Label29.Size = New System.Drawing.Size(88, 13)
        Me.Label29.TabIndex = 12
        Me.Label29.Text = "Make a new file :"
        '
        'btnOpenUdat
        '
        Me.btnOpenUdat.Anchor = System.Windows.Forms.AnchorStyles.Bottom
        Me.btnOpenUdat.Enabled = False
        Me.btnOpenUdat.Location = New System.Drawing.Point(12, 46)
        Me.btnOpenUdat.Name = "btnOpenUdat"
        Me.btnOpenUdat.Size = New System.Drawing.Size(75, 46)
        Me.btnOpenUdat.TabIndex = 2
        Me.btnOpenUdat.TabStop = False
        Me.btnOpenUdat.Text = "Open file(s)"
        Me.btnOpenUdat.UseVisualStyleBackColor = True
        '
        'btnSaveUdat
        '
        Me.btnSaveUdat.Anchor = System.Windows.Forms.AnchorStyles.Bottom
        Me.btnSaveUdat.Enabled = False
        Me.btnSaveUdat.Location = New System.Drawing.Point(318, 60)
        Me.btnSaveUdat.Name = "btnSaveUdat"
        Me.btnSaveUdat.Size = New System.Drawing.Size(68, 32)
        Me.btnSaveUdat.TabIndex = 11
        Me.btnSaveUdat.TabStop = False
        Me.btnSaveUdat.Text = "Save file(s)"
        Me.ToolTip1.SetToolTip(Me.btnSaveUdat, "Save changes to files")
        Me.btnSaveUdat.UseVisualStyleBackColor = False
        '
        'ddlUdat1
        '
        Me.ddlUdat1.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ddlUdat1.FormattingEnabled = True
        Me.ddlUdat1.Location = New System.Drawing.Point(12, 19)
        Me.ddlUdat1.Name = "ddlUdat1"
        Me.ddlUdat1.Size = New System.Drawing.Size(121, 21)
        Me.ddlUdat1.Sorted = True
        Me.ddlUdat1.TabIndex = 0
        Me.ddlUdat1.TabStop = False
        '
        'chkUse2
        '
        Me.chkUse2.AutoSize = True
        Me.chkUse2.Location = New System.Drawing.Point(132, 46)
        Me.chkUse2.Name = "chkUse2"
        Me.chkUse2.Size = New System.Drawing.Size(99, 17)
        Me.chkUse2.TabIndex = 7
        Me.chkUse2.TabStop = False
        Me.chkUse2.Text = "Use second file"
        Me.chkUse2.UseVisualStyleBackColor = True
        '
        'chkUse3
        '
        Me.chkUse3.AutoSize = True
        Me.chkUse3.Enabled = False
        Me.chkUse3.Location = New System.Drawing.Point(259, 46)
        Me.chkUse3.Name = "chkUse3"
        Me.chkUse3.Size = New System.Drawing.Size(84, 17)
        Me.chkUse3.TabIndex = 8
        Me.chkUse3.TabStop = False
        Me.chkUse3.Text = "Use third file"
        Me.chkUse3.UseVisualStyleBackColor = True
        '
        'ddlUdat3
        '
        Me.ddlUdat3.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ddlUdat3.Enabled = False
        Me.ddlUdat3.FormattingEnabled = True
        Me.ddlUdat3.Location = New System.Drawing.Point(266, 19)
        Me.ddlUdat3.Name = "ddlUdat3"
        Me.ddlUdat3.Size = New System.Drawing.Size(121, 21)
        Me.ddlUdat3.Sorted = True
        Me.ddlUdat3.TabIndex = 10
        Me.ddlUdat3.TabStop = False
        '
        'ddlUdat2
        '
        Me.ddlUdat2.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ddlUdat2.Enabled = False
        Me.ddlUdat2.FormattingEnabled = True
        Me.ddlUdat2.Location = New System.Drawing.Point(139, 19)
        Me.ddlUdat2.Name = "ddlUdat2"
        Me.ddlUdat2.Size = New System.Drawing.Size(121, 21)
        Me.ddlUdat2.Sorted = True
        Me.ddlUdat2.TabIndex = 9
        Me.ddlUdat2.TabStop = False
        '
        'TabPage5
        '
        Me.TabPage5.Controls.Add(Me.Label1)
        Me.TabPage5.Controls.Add(Me.btnMainFilter)
        Me.TabPage5.Controls.Add(Me.cmbMainFilter)
        Me.TabPage5.Controls.Add(Me.ListBox3)
        Me.TabPage5.Controls.Add(Me.TreeView1)
        Me.TabPage5.Location = New System.Drawing.Point(4, 22)
        Me.TabPage5.Name = "TabPage5"
        Me.TabPage5.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage5.Size = New System.Drawing.Size(404, 307)
        Me.TabPage5.TabIndex = 4
        Me.TabPage5.Text = "Pro filter"
        Me.TabPage5.UseVisualStyleBackColor = True
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(172, 147)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(60, 13)
        Me.Label1.TabIndex = 4
        Me.Label1.Text = "STILL WIP"
        '
        'btnMainFilter
        '
        Me.btnMainFilter.Location = New System.Drawing.Point(302, 6)
        Me.btnMainFilter.Name = "btnMainFilter"
        Me.btnMainFilter.Size = New System.Drawing.Size(94, 21)
        Me.btnMainFilter.TabIndex = 3
        Me.btnMainFilter.Text = "Main Filter"
        Me.btnMainFilter.UseVisualStyleBackColor = True
        Me.btnMainFilter.Visible = False
        '
        'cmbMainFilter
        '
        Me.cmbMainFilter.FormattingEnabled = True
        Me.cmbMainFilter.Location = New System.Drawing.Point(175, 6)
        Me.cmbMainFilter.Name = "cmbMainFilter"
        Me.cmbMainFilter.Size = New System.Drawing.Size(121, 21)
        Me.cmbMainFilter.TabIndex = 2
        Me.cmbMainFilter.Visible = False
        '
        'ListBox3
        '
        Me.ListBox3.FormattingEnabled = True
        Me.ListBox3.Location = New System.Drawing.Point(175, 160)
        Me.ListBox3.Name = "ListBox3"
        Me.ListBox3.SelectionMode = System.Windows.Forms.SelectionMode.MultiExtended
        Me.ListBox3.Size = New System.Drawing.Size(121, 147)
        Me.ListBox3.TabIndex = 1
        Me.ListBox3.Visible = False
        '
        'TreeView1
        '
        Me.TreeView1.ContextMenuStrip = Me.cmnu1
        Me.TreeView1.Enabled = False
        Me.TreeView1.Location = New System.Drawing.Point(-4, 0)
        Me.TreeView1.Name = "TreeView1"
        Me.TreeView1.Size = New System.Drawing.Size(173, 307)
        Me.TreeView1.TabIndex = 0
        Me.TreeView1.Visible = False
        '
        'cmnu1
        '
        Me.cmnu1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.cmnuAddFolder, Me.cmnuRemoveFolder})
        Me.cmnu1.Name = "cmnu1"
        Me.cmnu1.ShowImageMargin = False
        Me.cmnu1.Size = New System.Drawing.Size(128, 48)
        '
        'cmnuAddFolder
        '
        Me.cmnuAddFolder.Name = "cmnuAddFolder"
        Me.cmnuAddFolder.Size = New System.Drawing.Size(127, 22)
        Me.cmnuAddFolder.Text = "Add Folder Here"
        '
        'cmnuRemoveFolder
        '
        Me.cmnuRemoveFolder.Name = "cmnuRemoveFolder"
        Me.cmnuRemoveFolder.Size = New System.Drawing.Size(127, 22)
        Me.cmnuRemoveFolder.Text = "Remove Folder"
        '
        'TabPage6
        '
        Me.TabPage6.Controls.Add(Me.Panel3)
        Me.TabPage6.Controls.Add(Me.lblBuildFolder)
        Me.TabPage6.Controls.Add(Me.btnFolder)
        Me.TabPage6.Controls.Add(Me.Label30)
        Me.TabPage6.Controls.Add(Me.txtCreditee)
        Me.TabPage6.Controls.Add(Me.lblNewVer3)
        Me.TabPage6.Controls.Add(Me.Label20)
        Me.TabPage6.Controls.Add(Me.TabControl2)
        Me.TabPage6.Location = New System.Drawing.Point(4, 22)
        Me.TabPage6.Name = "TabPage6"
        Me.TabPage6.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage6.Size = New System.Drawing.Size(404, 307)
        Me.TabPage6.TabIndex = 5
        Me.TabPage6.Text = "Write files"
        Me.TabPage6.UseVisualStyleBackColor = True
        '
        'Panel3
        '
        Me.Panel3.Controls.Add(Me.ddlStandard1)
        Me.Panel3.Controls.Add(Me.btnBuild)
        Me.Panel3.Controls.Add(Me.ddlStandard2)
        Me.Panel3.Controls.Add(Me.ddlStandard3)
        Me.Panel3.Controls.Add(Me.ddlStandard4)
        Me.Panel3.Location = New System.Drawing.Point(0, 219)
        Me.Panel3.Name = "Panel3"
        Me.Panel3.Size = New System.Drawing.Size(404, 88)
        Me.Panel3.TabIndex = 24
        '
        'ddlStandard1
        '
        Me.ddlStandard1.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ddlStandard1.FormattingEnabled = True
        Me.ddlStandard1.Location = New System.Drawing.Point(14, 6)
        Me.ddlStandard1.Name = "ddlStandard1"
        Me.ddlStandard1.Size = New System.Drawing.Size(121, 21)
        Me.ddlStandard1.TabIndex = 18
        '
        'btnBuild
        '
        Me.btnBuild.Enabled = False
        Me.btnBuild.Location = New System.Drawing.Point(315, 32)
        Me.btnBuild.Name = "btnBuild"
        Me.btnBuild.Size = New System.Drawing.Size(75, 50)
        Me.btnBuild.TabIndex = 23
        Me.btnBuild.Text = "Build files"
        Me.btnBuild.UseVisualStyleBackColor = True
        '
        'ddlStandard2
        '
        Me.ddlStandard2.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ddlStandard2.FormattingEnabled = True
        Me.ddlStandard2.Location = New System.Drawing.Point(141, 6)
        Me.ddlStandard2.Name = "ddlStandard2"
        Me.ddlStandard2.Size = New System.Drawing.Size(121, 21)
        Me.ddlStandard2.TabIndex = 19
        '
        'ddlStandard3
        '
        Me.ddlStandard3.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ddlStandard3.FormattingEnabled = True
        Me.ddlStandard3.Location = New System.Drawing.Point(268, 6)
        Me.ddlStandard3.Name = "ddlStandard3"
        Me.ddlStandard3.Size = New System.Drawing.Size(121, 21)
        Me.ddlStandard3.TabIndex = 20
        '
        'ddlStandard4
        '
        Me.ddlStandard4.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ddlStandard4.FormattingEnabled = True
        Me.ddlStandard4.Location = New System.Drawing.Point(14, 33)
        Me.ddlStandard4.Name = "ddlStandard4"
        Me.ddlStandard4.Size = New System.Drawing.Size(121, 21)
        Me.ddlStandard4.TabIndex = 21
        '
        'lblBuildFolder
        '
        Me.lblBuildFolder.ForeColor = System.Drawing.Color.LimeGreen
        Me.lblBuildFolder.Location = New System.Drawing.Point(96, 45)
        Me.lblBuildFolder.Name = "lblBuildFolder"
        Me.lblBuildFolder.Size = New System.Drawing.Size(300, 30)
        Me.lblBuildFolder.TabIndex = 41
        Me.lblBuildFolder.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'btnFolder
        '
        Me.btnFolder.Location = New System.Drawing.Point(8, 29)
        Me.btnFolder.Name = "btnFolder"
        Me.btnFolder.Size = New System.Drawing.Size(82, 46)
        Me.btnFolder.TabIndex = 40
        Me.btnFolder.Text = "Select folder for files"
        Me.btnFolder.UseVisualStyleBackColor = True
        '
        'Label30
        '
        Me.Label30.AutoSize = True
        Me.Label30.Location = New System.Drawing.Point(38, 9)
        Me.Label30.Name = "Label30"
        Me.Label30.Size = New System.Drawing.Size(52, 13)
        Me.Label30.TabIndex = 39
        Me.Label30.Text = "Credit to :"
        '
        'txtCreditee
        '
        Me.txtCreditee.Location = New System.Drawing.Point(99, 6)
        Me.txtCreditee.Name = "txtCreditee"
        Me.txtCreditee.Size = New System.Drawing.Size(297, 20)
        Me.txtCreditee.TabIndex = 38
        Me.txtCreditee.Text = "user 0"
        Me.ToolTip1.SetToolTip(Me.txtCreditee, "Enter your name, web site, etc.")
        '
        'lblNewVer3
        '
        Me.lblNewVer3.AutoSize = True
        Me.lblNewVer3.Location = New System.Drawing.Point(184, 29)
        Me.lblNewVer3.Name = "lblNewVer3"
        Me.lblNewVer3.Size = New System.Drawing.Size(70, 13)
        Me.lblNewVer3.TabIndex = 35
        Me.lblNewVer3.Text = "(new version)"
        '
        'Label20
        '
        Me.Label20.AutoSize = True
        Me.Label20.Location = New System.Drawing.Point(96, 29)
        Me.Label20.Name = "Label20"
        Me.Label20.Size = New System.Drawing.Size(82, 13)
        Me.Label20.TabIndex = 34
        Me.Label20.Text = "MAME version :"
        '
        'TabControl2
        '
        Me.TabControl2.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TabControl2.Controls.Add(Me.TabPage10)
        Me.TabControl2.Controls.Add(Me.TabPage11)
        Me.TabControl2.Controls.Add(Me.TabPage12)
        Me.TabControl2.HotTrack = True
        Me.TabControl2.Location = New System.Drawing.Point(3, 78)
        Me.TabControl2.Multiline = True
        Me.TabControl2.Name = "TabControl2"
        Me.TabControl2.SelectedIndex = 0
        Me.TabControl2.Size = New System.Drawing.Size(398, 135)
        Me.TabControl2.TabIndex = 33
        '
        'TabPage10
        '
        Me.TabPage10.Controls.Add(Me.Label32)
        Me.TabPage10.Controls.Add(Me.chkBuild4)
        Me.TabPage10.Controls.Add(Me.chkBuild2)
        Me.TabPage10.Controls.Add(Me.chkBuild3)
        Me.TabPage10.Controls.Add(Me.chkBuild1)
        Me.TabPage10.Location = New System.Drawing.Point(4, 22)
        Me.TabPage10.Name = "TabPage10"
        Me.TabPage10.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage10.Size = New System.Drawing.Size(390, 109)
        Me.TabPage10.TabIndex = 1
        Me.TabPage10.Text = "Standard Set"
        Me.TabPage10.UseVisualStyleBackColor = True
        '
        'Label32
        '
        Me.Label32.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label32.BackColor = System.Drawing.Color.Azure
        Me.Label32.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label32.Location = New System.Drawing.Point(109, 5)
        Me.Label32.Name = "Label32"
        Me.Label32.Size = New System.Drawing.Size(275, 100)
        Me.Label32.TabIndex = 22
        Me.Label32.Text = "Files you choose are treated as:" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & """Category"" / """ & _
            "Sub-Category"" *""Mature""*" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & """Version Added""" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "and handled" & _
            " appropriately for 4 separate sets." & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "All files must be specified."
        Me.Label32.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'chkBuild4
        '
        Me.chkBuild4.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.chkBuild4.AutoSize = True
        Me.chkBuild4.Checked = True
        Me.chkBuild4.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chkBuild4.Location = New System.Drawing.Point(22, 80)
        Me.chkBuild4.Name = "chkBuild4"
        Me.chkBuild4.Size = New System.Drawing.Size(69, 17)
        Me.chkBuild4.TabIndex = 17
        Me.chkBuild4.Text = "deluxe32"
        Me.ToolTip1.SetToolTip(Me.chkBuild4, "Many files:" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "+ (Category).ini" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "[Sub-Category" & _
                "]" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "gamenames")
        Me.chkBuild4.UseVisualStyleBackColor = True
        '
        'chkBuild2
        '
        Me.chkBuild2.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.chkBuild2.AutoSize = True
        Me.chkBuild2.Checked = True
        Me.chkBuild2.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chkBuild2.Location = New System.Drawing.Point(22, 34)
        Me.chkBuild2.Name = "chkBuild2"
        Me.chkBuild2.Size = New System.Drawing.Size(59, 17)
        Me.chkBuild2.TabIndex = 16
        Me.chkBuild2.Text = "genrev"
        Me.ToolTip1.SetToolTip(Me.chkBuild2, "2 lists, 1 file:" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "[Category]" & Global.Microsoft.VisualBasic.ChrW(13) & _
                Global.Microsoft.VisualBasic.ChrW(10) & "gamename=Category" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "[VerAdded]" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & _
                "gamename=Version Added")
        Me.chkBuild2.UseVisualStyleBackColor = True
        '
        'chkBuild3
        '
        Me.chkBuild3.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.chkBuild3.AutoSize = True
        Me.chkBuild3.Checked = True
        Me.chkBuild3.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chkBuild3.Location = New System.Drawing.Point(22, 57)
        Me.chkBuild3.Name = "chkBuild3"
        Me.chkBuild3.Size = New System.Drawing.Size(53, 17)
        Me.chkBuild3.TabIndex = 15
        Me.chkBuild3.Text = "cat32"
        Me.ToolTip1.SetToolTip(Me.chkBuild3, "4 files:" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "catlist.ini" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "[Ca" & _
                "tegory / Sub-Category *Mature*]" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "gamenames" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "genre.ini" & _
                Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "[Category]" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "gamenames" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "mature.ini" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "[Mature]" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "gamenames" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "version.ini" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "[Vers" & _
                "ion Added]" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "gamenames")
        Me.chkBuild3.UseVisualStyleBackColor = True
        '
        'chkBuild1
        '
        Me.chkBuild1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.chkBuild1.AutoSize = True
        Me.chkBuild1.Checked = True
        Me.chkBuild1.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chkBuild1.Location = New System.Drawing.Point(22, 11)
        Me.chkBuild1.Name = "chkBuild1"
        Me.chkBuild1.Size = New System.Drawing.Size(56, 17)
        Me.chkBuild1.TabIndex = 14
        Me.chkBuild1.Text = "catver"
        Me.ToolTip1.SetToolTip(Me.chkBuild1, "2 lists, 1 file:" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "[Category]" & Global.Microsoft.VisualBasic.ChrW(13) & _
                Global.Microsoft.VisualBasic.ChrW(10) & "gamename=Category / Sub-category *Mature*" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "[VerAdded]" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & _
                "gamename=Version Added")
        Me.chkBuild1.UseVisualStyleBackColor = True
        '
        'TabPage11
        '
        Me.TabPage11.Controls.Add(Me.Label8)
        Me.TabPage11.Controls.Add(Me.TextBox7)
        Me.TabPage11.Controls.Add(Me.TextBox6)
        Me.TabPage11.Controls.Add(Me.TextBox5)
        Me.TabPage11.Controls.Add(Me.TextBox4)
        Me.TabPage11.Controls.Add(Me.TextBox3)
        Me.TabPage11.Controls.Add(Me.TextBox2)
        Me.TabPage11.Controls.Add(Me.CheckBox4)
        Me.TabPage11.Controls.Add(Me.CheckBox3)
        Me.TabPage11.Controls.Add(Me.CheckBox2)
        Me.TabPage11.Controls.Add(Me.CheckBox1)
        Me.TabPage11.Controls.Add(Me.Label7)
        Me.TabPage11.Controls.Add(Me.TextBox1)
        Me.TabPage11.Location = New System.Drawing.Point(4, 22)
        Me.TabPage11.Name = "TabPage11"
        Me.TabPage11.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage11.Size = New System.Drawing.Size(390, 109)
        Me.TabPage11.TabIndex = 2
        Me.TabPage11.Text = "Catver style"
        Me.TabPage11.UseVisualStyleBackColor = True
        '
        'Label8
        '
        Me.Label8.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label8.BackColor = System.Drawing.Color.Azure
        Me.Label8.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label8.Location = New System.Drawing.Point(6, 3)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(378, 54)
        Me.Label8.TabIndex = 23
        Me.Label8.Text = "WIP"
        Me.Label8.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'TextBox7
        '
        Me.TextBox7.Location = New System.Drawing.Point(222, 60)
        Me.TextBox7.Name = "TextBox7"
        Me.TextBox7.Size = New System.Drawing.Size(45, 20)
        Me.TextBox7.TabIndex = 14
        Me.TextBox7.Text = " *"
        Me.TextBox7.Visible = False
        '
        'TextBox6
        '
        Me.TextBox6.Location = New System.Drawing.Point(124, 60)
        Me.TextBox6.Name = "TextBox6"
        Me.TextBox6.Size = New System.Drawing.Size(45, 20)
        Me.TextBox6.TabIndex = 13
        Me.TextBox6.Text = " \ "
        Me.TextBox6.Visible = False
        '
        'TextBox5
        '
        Me.TextBox5.Location = New System.Drawing.Point(26, 60)
        Me.TextBox5.Name = "TextBox5"
        Me.TextBox5.Size = New System.Drawing.Size(45, 20)
        Me.TextBox5.TabIndex = 12
        Me.TextBox5.Visible = False
        '
        'TextBox4
        '
        Me.TextBox4.Location = New System.Drawing.Point(124, 83)
        Me.TextBox4.Name = "TextBox4"
        Me.TextBox4.Size = New System.Drawing.Size(45, 20)
        Me.TextBox4.TabIndex = 11
        Me.TextBox4.Visible = False
        '
        'TextBox3
        '
        Me.TextBox3.Location = New System.Drawing.Point(26, 83)
        Me.TextBox3.Name = "TextBox3"
        Me.TextBox3.Size = New System.Drawing.Size(45, 20)
        Me.TextBox3.TabIndex = 10
        Me.TextBox3.Visible = False
        '
        'TextBox2
        '
        Me.TextBox2.Location = New System.Drawing.Point(320, 60)
        Me.TextBox2.Name = "TextBox2"
        Me.TextBox2.Size = New System.Drawing.Size(45, 20)
        Me.TextBox2.TabIndex = 9
        Me.TextBox2.Text = "*"
        Me.TextBox2.Visible = False
        '
        'CheckBox4
        '
        Me.CheckBox4.AutoSize = True
        Me.CheckBox4.Location = New System.Drawing.Point(79, 85)
        Me.CheckBox4.Name = "CheckBox4"
        Me.CheckBox4.Size = New System.Drawing.Size(45, 17)
        Me.CheckBox4.TabIndex = 8
        Me.CheckBox4.Text = "Tag"
        Me.CheckBox4.UseVisualStyleBackColor = True
        Me.CheckBox4.Visible = False
        '
        'CheckBox3
        '
        Me.CheckBox3.AutoSize = True
        Me.CheckBox3.Location = New System.Drawing.Point(275, 62)
        Me.CheckBox3.Name = "CheckBox3"
        Me.CheckBox3.Size = New System.Drawing.Size(45, 17)
        Me.CheckBox3.TabIndex = 7
        Me.CheckBox3.Text = "Tag"
        Me.CheckBox3.UseVisualStyleBackColor = True
        Me.CheckBox3.Visible = False
        '
        'CheckBox2
        '
        Me.CheckBox2.AutoSize = True
        Me.CheckBox2.Location = New System.Drawing.Point(177, 62)
        Me.CheckBox2.Name = "CheckBox2"
        Me.CheckBox2.Size = New System.Drawing.Size(45, 17)
        Me.CheckBox2.TabIndex = 6
        Me.CheckBox2.Text = "Tag"
        Me.CheckBox2.UseVisualStyleBackColor = True
        Me.CheckBox2.Visible = False
        '
        'CheckBox1
        '
        Me.CheckBox1.AutoSize = True
        Me.CheckBox1.Location = New System.Drawing.Point(79, 62)
        Me.CheckBox1.Name = "CheckBox1"
        Me.CheckBox1.Size = New System.Drawing.Size(45, 17)
        Me.CheckBox1.TabIndex = 5
        Me.CheckBox1.Text = "Tag"
        Me.CheckBox1.UseVisualStyleBackColor = True
        Me.CheckBox1.Visible = False
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Location = New System.Drawing.Point(197, 86)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(58, 13)
        Me.Label7.TabIndex = 4
        Me.Label7.Text = "File name :"
        Me.Label7.Visible = False
        '
        'TextBox1
        '
        Me.TextBox1.Location = New System.Drawing.Point(261, 83)
        Me.TextBox1.Name = "TextBox1"
        Me.TextBox1.Size = New System.Drawing.Size(121, 20)
        Me.TextBox1.TabIndex = 3
        Me.TextBox1.Visible = False
        '
        'TabPage12
        '
        Me.TabPage12.Controls.Add(Me.Label9)
        Me.TabPage12.Location = New System.Drawing.Point(4, 22)
        Me.TabPage12.Name = "TabPage12"
        Me.TabPage12.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage12.Size = New System.Drawing.Size(390, 109)
        Me.TabPage12.TabIndex = 3
        Me.TabPage12.Text = "MAME32 style"
        Me.TabPage12.UseVisualStyleBackColor = True
        '
        'Label9
        '
        Me.Label9.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label9.BackColor = System.Drawing.Color.Azure
        Me.Label9.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label9.Location = New System.Drawing.Point(6, 3)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(378, 54)
        Me.Label9.TabIndex = 24
        Me.Label9.Text = "WIP"
        Me.Label9.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'OpenFileDialog1
        '
        Me.OpenFileDialog1.DefaultExt = "exe"
        Me.OpenFileDialog1.DereferenceLinks = False
        Me.OpenFileDialog1.FileName = "OpenFileDialog1"
        Me.OpenFileDialog1.Filter = "MAME executable|*.exe"
        Me.OpenFileDialog1.ReadOnlyChecked = True
        Me.OpenFileDialog1.ShowReadOnly = True
        '
        'ToolTip1
        '
        Me.ToolTip1.AutomaticDelay = 300
        Me.ToolTip1.AutoPopDelay = 30000
        Me.ToolTip1.InitialDelay = 300
        Me.ToolTip1.ReshowDelay = 60
        '
        'OpenFileDialog2
        '
        Me.OpenFileDialog2.DefaultExt = "ini"
        Me.OpenFileDialog2.DereferenceLinks = False
        Me.OpenFileDialog2.FileName = "OpenFileDialog2"
        Me.OpenFileDialog2.Filter = "cat/catver|*.ini"
        Me.OpenFileDialog2.ReadOnlyChecked = True
        Me.OpenFileDialog2.ShowReadOnly = True
        '
        'TabPage7
        '
        Me.TabPage7.Location = New System.Drawing.Point(4, 22)
        Me.TabPage7.Name = "TabPage7"
        Me.TabPage7.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage7.Size = New System.Drawing.Size(390, 200)
        Me.TabPage7.TabIndex = 1
        Me.TabPage7.Text = "Standard Set"
        Me.TabPage7.UseVisualStyleBackColor = True
        '
        'TabPage8
        '
        Me.TabPage8.Location = New System.Drawing.Point(4, 22)
        Me.TabPage8.Name = "TabPage8"
        Me.TabPage8.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage8.Size = New System.Drawing.Size(390, 200)
        Me.TabPage8.TabIndex = 2
        Me.TabPage8.Text = "Catver style"
        Me.TabPage8.UseVisualStyleBackColor = True
        '
        'TabPage9
        '
        Me.TabPage9.Location = New System.Drawing.Point(4, 22)
        Me.TabPage9.Name = "TabPage9"
        Me.TabPage9.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage9.Size = New System.Drawing.Size(390, 200)
        Me.TabPage9.TabIndex = 3
        Me.TabPage9.Text = "MAME32 style"
        Me.TabPage9.UseVisualStyleBackColor = True
        '
        'chktooltips
        '
        Me.chktooltips.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.chktooltips.Appearance = System.Windows.Forms.Appearance.Button
        Me.chktooltips.Location = New System.Drawing.Point(346, -1)
        Me.chktooltips.Name = "chktooltips"
        Me.chktooltips.Size = New System.Drawing.Size(67, 21)
        Me.chktooltips.TabIndex = 1
        Me.chktooltips.TabStop = False
        Me.chktooltips.Text = "tooltips on"
        Me.chktooltips.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.chktooltips.UseVisualStyleBackColor = True
        '
        'StatusStrip1
        '
        Me.StatusStrip1.AutoSize = False
        Me.StatusStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.StatusBar})
        Me.StatusStrip1.Location = New System.Drawing.Point(0, 331)
        Me.StatusStrip1.Name = "StatusStrip1"
        Me.StatusStrip1.Size = New System.Drawing.Size(412, 22)
        Me.StatusStrip1.SizingGrip = False
        Me.StatusStrip1.TabIndex = 2
        '
        'StatusBar
        '
        Me.StatusBar.AutoSize = False
        Me.StatusBar.BackColor = System.Drawing.Color.Yellow
        Me.StatusBar.BorderSides = CType((((System.Windows.Forms.ToolStripStatusLabelBorderSides.Left Or System.Windows.Forms.ToolStripStatusLabelBorderSides.Top) _
                    Or System.Windows.Forms.ToolStripStatusLabelBorderSides.Right) _
                    Or System.Windows.Forms.ToolStripStatusLabelBorderSides.Bottom), System.Windows.Forms.ToolStripStatusLabelBorderSides)
        Me.StatusBar.BorderStyle = System.Windows.Forms.Border3DStyle.SunkenOuter
        Me.StatusBar.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        Me.StatusBar.Font = New System.Drawing.Font("Courier New", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.StatusBar.Name = "StatusBar"
        Me.StatusBar.Size = New System.Drawing.Size(410, 17)
        Me.StatusBar.Text = "Status"
        '
        'Form1
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(412, 353)
        Me.Controls.Add(Me.chktooltips)
        Me.Controls.Add(Me.TabControl1)
        Me.Controls.Add(Me.StatusStrip1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.HelpButton = True
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.Name = "Form1"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Catlist File Builder .beta2"
        Me.TabControl1.ResumeLayout(False)
        Me.TabPage1.ResumeLayout(False)
        Me.Panel2.ResumeLayout(False)
        Me.Panel2.PerformLayout()
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        Me.TabPage2.ResumeLayout(False)
        Me.TabPage2.PerformLayout()
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox2.PerformLayout()
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.TabPage3.ResumeLayout(False)
        Me.TabPage3.PerformLayout()
        Me.Panel4.ResumeLayout(False)
        Me.Panel4.PerformLayout()
        Me.pnlSplitCat.ResumeLayout(False)
        Me.pnlSplitCat.PerformLayout()
        Me.TabPage4.ResumeLayout(False)
        Me.GroupBox4.ResumeLayout(False)
        Me.GroupBox4.PerformLayout()
        Me.catCollect.ResumeLayout(False)
        Me.cmnu2.ResumeLayout(False)
        Me.GroupBox3.ResumeLayout(False)
        Me.GroupBox3.PerformLayout()
        Me.TabPage5.ResumeLayout(False)
        Me.TabPage5.PerformLayout()
        Me.cmnu1.ResumeLayout(False)
        Me.TabPage6.ResumeLayout(False)
        Me.TabPage6.PerformLayout()
        Me.Panel3.ResumeLayout(False)
        Me.TabControl2.ResumeLayout(False)
        Me.TabPage10.ResumeLayout(False)
        Me.TabPage10.PerformLayout()
        Me.TabPage11.ResumeLayout(False)
        Me.TabPage11.PerformLayout()
        Me.TabPage12.ResumeLayout(False)
        Me.StatusStrip1.ResumeLayout(False)
        Me.StatusStrip1.PerformLayout()
        Me.ResumeLayout(False)

    End Sub

End Class
