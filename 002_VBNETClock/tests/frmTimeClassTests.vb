Public Class frmTimeClassTests

    <Fact>
    Public Sub TimerPutsTheCurrentTimeIntoTheLabel()
        Using form As New VB_.NET_Clock.frmTimeClass()
            form.Show()
            Dim stopAt As Date = Now.AddSeconds(1)
            Do While Now < stopAt
                Application.DoEvents()
            Loop
            Dim shown As String = form.Controls("lblTime").Text
            ' The tick may have come in the second before this one.
            Assert.Contains(shown, {Now.ToString("F"), Now.AddSeconds(-1).ToString("F")})
        End Using
    End Sub
End Class
