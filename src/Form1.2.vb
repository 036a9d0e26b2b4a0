Partial Public Class Form1
    Inherits System.Windows.Forms.Form
#Region " Windows Form Designer generated code " 'Form1


#End Region

End Class
