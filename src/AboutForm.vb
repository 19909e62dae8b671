Partial Public Class AboutForm

    Public Sub New()
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()

    End Sub

    ''' <summary>
    ''' Handles requires CloseAbout to stay declared WithEvents in the designer file.
    ''' </summary>
    Private Sub CloseAbout_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CloseAbout.Click
        Me.Close()
    End Sub
End Class
