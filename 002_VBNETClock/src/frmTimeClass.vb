Partial Public Class frmTimeClass
    Inherits System.Windows.Forms.Form

    Public Sub New()
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()

        'Add any initialization after the InitializeComponent() call

    End Sub

    ' Update time on form.
    Private Sub tiTimer_Tick(ByVal sender As System.Object, _
                             ByVal e As System.EventArgs) Handles tiTimer.Tick
        ' The 500 ms tick keeps the shown second at most half a second late.
        Dim NowTime As Date
        Dim TimeString As String
        NowTime = Now
        ' "F" is the current culture's full date and long time pattern, so the text varies by
        ' locale.
        TimeString = NowTime.ToString("F")
        lblTime.Text = TimeString
    End Sub

    Private Sub tIcon_Disposed(ByVal sender As Object, ByVal e As System.EventArgs) Handles tIcon.Disposed

    End Sub
End Class
