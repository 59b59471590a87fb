Partial Public Class Form2

    ''' <summary>
    ''' Form1 reads chkHiddenKeys from this dialog only when it closes with OK.
    ''' </summary>
    Public Sub New()
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()

        'Add any initialization after the InitializeComponent() call

    End Sub

End Class
