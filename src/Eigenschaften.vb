Public Class Eigenschaften

    'Programmeigenschaften anzeigen
    Private Sub Eigenschaften_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Each value goes on its own line through vbCrLf, so the label needs room for four lines.
        InfoLabel.Text = My.Application.Info.ProductName & vbCrLf &
            "Version " & My.Application.Info.Version.ToString() & vbCrLf &
            My.Application.Info.Copyright & vbCrLf &
            My.Application.Info.Description
    End Sub

End Class
