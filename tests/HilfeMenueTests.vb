'Hilfe-Menü: Info-Fenster und Update-Prüfung gegen einen eigenen Server auf 127.0.0.1.
Public Class HilfeMenueTests
    Implements IDisposable

    Private ReadOnly Fenster As New ValtaLin.Form1()
    Private ReadOnly Programmversion As String = GetType(ValtaLin.Form1).Assembly.GetName().Version.ToString() & " - 13371337"

    Public Sub New()
        Fenster.Show()
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        For Each f As Form In Application.OpenForms.Cast(Of Form)().ToList()
            f.Close()
        Next
    End Sub

    <Fact>
    Public Sub UeberOrgnizationZeigtEigenschaftenMitVersion()
        Fenster.InfoMenuItem.PerformClick()
        Dim Info = Application.OpenForms.OfType(Of ValtaLin.Eigenschaften)().Single()
        Assert.Contains("Version " & GetType(ValtaLin.Form1).Assembly.GetName().Version.ToString(), Info.InfoLabel.Text)
    End Sub

    <Fact>
    Public Sub UpdatePruefenVergleichtDieGeladeneVersion()
        Using Server(Programmversion)
            Fenster.CheckUpdateMenuItem.PerformClick()
        End Using
        Assert.Single(Application.OpenForms.OfType(Of ValtaLin.updatenotfound)())
        Assert.Empty(Application.OpenForms.OfType(Of ValtaLin.updatefound)())

        Using Server("9.9.9.9 - 13371337")
            Fenster.CheckUpdateMenuItem.PerformClick()
        End Using
        Assert.Single(Application.OpenForms.OfType(Of ValtaLin.updatefound)())
    End Sub

    <Fact>
    Public Sub UpdatePruefenOhneServerZeigtDenFehler()
        Dim Meldung = Form1Tests.MeldungBeiKlick(Fenster.CheckUpdateMenuItem)
        Assert.StartsWith("Es ist ein Fehler beim Checken die Updates", Meldung)
        Assert.Empty(Application.OpenForms.OfType(Of ValtaLin.updatefound)())
        Assert.Empty(Application.OpenForms.OfType(Of ValtaLin.updatenotfound)())
    End Sub

    'Beantwortet die Anfrage an die UpdateUrl aus App.config mit dem Text.
    Private Shared Function Server(ByVal Inhalt As String) As IDisposable
        Dim Listener As New Net.HttpListener()
        Listener.Prefixes.Add(New Uri(ConfigurationManager.AppSettings("UpdateUrl")).GetLeftPart(UriPartial.Authority) & "/")
        Listener.Start()
        Listener.BeginGetContext(Sub(Ergebnis)
                                     Dim Anfrage = Listener.EndGetContext(Ergebnis)
                                     Dim Daten = Text.Encoding.UTF8.GetBytes(Inhalt)
                                     Anfrage.Response.ContentLength64 = Daten.Length
                                     Anfrage.Response.OutputStream.Write(Daten, 0, Daten.Length)
                                     Anfrage.Response.Close()
                                 End Sub, Nothing)
        Return Listener
    End Function

End Class
