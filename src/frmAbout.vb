''' <summary>
''' About box: the program's name, version and maker. OK closes it, so frmMain can show it again.
''' </summary>
Public Class frmAbout

    Public Sub New()
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()

    End Sub

End Class
