Partial Class Form1
    Inherits System.Windows.Forms.Form
#Region " Windows Form Designer generated code " 'Form1

    Friend WithEvents TabControl1 As System.Windows.Forms.TabControl
    Friend WithEvents TabPage1 As System.Windows.Forms.TabPage
    Friend WithEvents TabPage2 As System.Windows.Forms.TabPage
    Friend WithEvents OpenFileDialog1 As System.Windows.Forms.OpenFileDialog
    Friend WithEvents BtnGetData As System.Windows.Forms.Button
    Friend WithEvents BtnFindMame As System.Windows.Forms.Button
    Friend WithEvents lblExeChosen As System.Windows.Forms.Label
    Friend WithEvents lblNewVer As System.Windows.Forms.Label
    Friend WithEvents lblOldVer As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents TabPage3 As System.Windows.Forms.TabPage
    Friend WithEvents lblNewPath As System.Windows.Forms.Label
    Friend WithEvents lblOldPath As System.Windows.Forms.Label
    Friend WithEvents lblNewCount As System.Windows.Forms.Label
    Friend WithEvents lblOldCount As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label18 As System.Windows.Forms.Label
    Friend WithEvents lblNewCount2 As System.Windows.Forms.Label
    Friend WithEvents lblNewVer2 As System.Windows.Forms.Label
    Friend WithEvents Label26 As System.Windows.Forms.Label
    Friend WithEvents btnCompare As System.Windows.Forms.Button
    Friend WithEvents ddlOld As System.Windows.Forms.ComboBox
    Friend WithEvents ddlNew As System.Windows.Forms.ComboBox
    Friend WithEvents lbOldCRCs As System.Windows.Forms.ListBox
    Friend WithEvents lbNewCRCs As System.Windows.Forms.ListBox
    Friend WithEvents btnMatch As System.Windows.Forms.Button
    Friend WithEvents lblScore As System.Windows.Forms.Label
    Friend WithEvents Label23 As System.Windows.Forms.Label
    Friend WithEvents txtOldDesc As System.Windows.Forms.TextBox
    Friend WithEvents txtNewDesc As System.Windows.Forms.TextBox
    Friend WithEvents ToolTip1 As System.Windows.Forms.ToolTip
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents Label22 As System.Windows.Forms.Label
    Friend WithEvents rbCatSingle As System.Windows.Forms.RadioButton
    Friend WithEvents rbCatStandard As System.Windows.Forms.RadioButton
    Friend WithEvents btnFindFile As System.Windows.Forms.Button
    Friend WithEvents txtFile3 As System.Windows.Forms.TextBox
    Friend WithEvents txtFile1 As System.Windows.Forms.TextBox
    Friend WithEvents txtFile4 As System.Windows.Forms.TextBox
    Friend WithEvents btnReadFile As System.Windows.Forms.Button
    Friend WithEvents chkSD As System.Windows.Forms.CheckBox
    Friend WithEvents OpenFileDialog2 As System.Windows.Forms.OpenFileDialog
    Friend WithEvents txtFile2 As System.Windows.Forms.TextBox
    Friend WithEvents lblCat3 As System.Windows.Forms.Label
    Friend WithEvents lblCat2 As System.Windows.Forms.Label
    Friend WithEvents lblCat1 As System.Windows.Forms.Label
    Friend WithEvents pnlSplitCat As System.Windows.Forms.Panel
    Friend WithEvents lblINIFile As System.Windows.Forms.Label
    Friend WithEvents lbUdat As System.Windows.Forms.ListBox
    Friend WithEvents Label24 As System.Windows.Forms.Label
    Friend WithEvents TabPage4 As System.Windows.Forms.TabPage
    Friend WithEvents TabPage5 As System.Windows.Forms.TabPage
    Friend WithEvents Panel4 As System.Windows.Forms.Panel
    Friend WithEvents rbNewVer As System.Windows.Forms.RadioButton
    Friend WithEvents rbOldVer As System.Windows.Forms.RadioButton
    Friend WithEvents btnReNew As System.Windows.Forms.Button
    Friend WithEvents ddlUdat1 As System.Windows.Forms.ComboBox
    Friend WithEvents ddlGames As System.Windows.Forms.ComboBox

#End Region
End Class
