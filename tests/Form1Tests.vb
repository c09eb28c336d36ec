<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

'Jede Aufgabe des Hauptfensters und des Hilfe-Menüs, so wie ein Benutzer sie anklickt.
Public Class Form1Tests
    Implements IDisposable

    'Verschlüsselt mit dem Passwort "richtig", IV 00..0F, Text "Geheime Nachricht"
    Private Const Verschluesselt As String = "AAECAwQFBgcICQoLDA0OD56j6gppQopkXUFOi15lu08HbuyZQfpiXFCmOFdeN1Zj"
    ''' <summary>
    ''' xUnit creates a new class instance for each test, so every test gets its own freshly shown
    ''' main window.
    ''' </summary>
    Private ReadOnly Fenster As New ValtaLin.Form1()
    ''' <summary>
    ''' Built in the same "version - suffix" form as a server reply, so serving this string counts
    ''' as the current version.
    ''' </summary>
    Private ReadOnly Programmversion As String = GetType(ValtaLin.Form1).Assembly.GetName().Version.ToString() & " - 13371337"

    Public Sub New()
        Fenster.Show()
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        ' Copied with ToList first, because closing a form removes it from OpenForms while the
        ' loop is still running; closing every leftover window lets later Single and Empty checks
        ' start clean.
        For Each f As Form In Application.OpenForms.Cast(Of Form)().ToList()
            f.Close()
        Next
    End Sub

    <Fact>
    Public Sub VerschluesselnUndEntschluesselnGibtDenTextZurueck()
        ' Long enough for several AES blocks and full of non-ASCII characters, so the round trip
        ' only passes if both padding and text encoding survive.
        Const Text As String = "Grüße aus Köln: ein Text über mehrere AES-Blöcke, mit Umlauten äöü ÄÖÜ ß."
        Fenster.PasswordBox.Text = "geheim"
        Fenster.PlainTextBox.Text = Text
        Fenster.EncryptButton.PerformClick()
        ' Encrypt empties the plain box and writes to the output box; Decrypt reads the output box
        ' back into the plain box.
        Assert.Equal("", Fenster.PlainTextBox.Text)
        Assert.NotEqual(Text, Fenster.OutputBox.Text)
        Fenster.DecryptButton.PerformClick()
        Assert.Equal(Text, Fenster.PlainTextBox.Text)
    End Sub

    <Fact>
    Public Sub EntschluesselnLiestIVUndMD5Schluessel_FehlerZeigenMeldung()
        ' Decrypts ciphertext made outside the program, so the app must read the stored IV and
        ' derive the key the same way that outside tool did.
        Fenster.PasswordBox.Text = "richtig"
        Fenster.OutputBox.Text = Verschluesselt
        Fenster.DecryptButton.PerformClick()
        Assert.Equal("Geheime Nachricht", Fenster.PlainTextBox.Text)

        ' Cleared first, so the check below proves a failed decrypt writes nothing.
        Fenster.PlainTextBox.Text = ""
        Fenster.PasswordBox.Text = "falsch"
        ' A wrong key must end in the generic input error message rather than an unhandled
        ' exception.
        Assert.Equal("Ein Eingabefehler ist unterlaufen.", MeldungBeiKlick(Fenster.DecryptButton))
        Assert.Equal("", Fenster.PlainTextBox.Text)

        Fenster.PasswordBox.Text = "richtig"
        ' Invalid Base64 must give the same message.
        Fenster.OutputBox.Text = "kein Base64!"
        Assert.Equal("Ein Eingabefehler ist unterlaufen.", MeldungBeiKlick(Fenster.DecryptButton))
    End Sub

    <Fact>
    Public Sub KopierenUndEinfuegenInBeidenBoxen()
        Fenster.PlainTextBox.Text = "links"
        ' Goes through the real system clipboard; DisableTestParallelization keeps tests from
        ' sharing it at the same time.
        Fenster.CopyInputButton.PerformClick()
        Fenster.PasteOutputButton.PerformClick()
        Assert.Equal("links", Fenster.OutputBox.Text)

        Fenster.OutputBox.Text = "rechts"
        Fenster.CopyOutputButton.PerformClick()
        Fenster.PasteInputButton.PerformClick()
        Assert.Equal("rechts", Fenster.PlainTextBox.Text)
    End Sub

    <Fact>
    Public Sub Base64AlsTxtSpeichernUndOeffnen()
        ' The output box is stored as .txt, the plain box as .rht.
        SpeichernUndOeffnen(Fenster.OutputBox, Fenster.SaveOutputButton, Fenster.OpenOutputButton, ".txt")
    End Sub

    <Fact>
    Public Sub TextAlsRhtSpeichernUndOeffnen()
        SpeichernUndOeffnen(Fenster.PlainTextBox, Fenster.SaveInputButton, Fenster.OpenInputButton, ".rht")
    End Sub

    <Fact>
    Public Sub SetNilDataLeertNurSeineBox()
        Fenster.PlainTextBox.Text = "links"
        Fenster.OutputBox.Text = "rechts"
        Fenster.ClearInputButton.PerformClick()
        Assert.Equal("", Fenster.PlainTextBox.Text)
        Assert.Equal("rechts", Fenster.OutputBox.Text)
        Fenster.ClearOutputButton.PerformClick()
        Assert.Equal("", Fenster.OutputBox.Text)
    End Sub

    <Fact>
    Public Sub ShowItZeigtUndVerbirgtDasPasswort()
        ' Setting Checked raises the same change event as a click.
        Fenster.ShowPasswordCheckBox.Checked = True 'wie ein Klick auf das Kästchen
        Assert.False(Fenster.PasswordBox.UseSystemPasswordChar)
        Fenster.ShowPasswordCheckBox.Checked = False
        Assert.True(Fenster.PasswordBox.UseSystemPasswordChar)
    End Sub

    <Fact>
    Public Sub BeendenSchliesstUndLeertDieZwischenablage()
        Clipboard.SetText("vertraulich")
        ' After Exit the window must be disposed and the clipboard must no longer hold the earlier
        ' text.
        Fenster.ExitMenuItem.PerformClick()
        Assert.True(Fenster.IsDisposed)
        Assert.NotEqual("vertraulich", Clipboard.GetText())
    End Sub

    <Fact>
    Public Sub UeberOrgnizationZeigtEigenschaftenMitVersion()
        Fenster.InfoMenuItem.PerformClick()
        ' Single fails on zero or several matches, so the click must open exactly one info window.
        Dim Info = Application.OpenForms.OfType(Of ValtaLin.Eigenschaften)().Single()
        Assert.Contains("Version " & GetType(ValtaLin.Form1).Assembly.GetName().Version.ToString(), Info.InfoLabel.Text)
    End Sub

    <Fact>
    Public Sub UpdatePruefenVergleichtDieGeladeneVersion()
        ' The check must finish inside the click, because the listener is closed when Using ends.
        Using Server(Programmversion)
            Fenster.CheckUpdateMenuItem.PerformClick()
        End Using
        Assert.Single(Application.OpenForms.OfType(Of ValtaLin.updatenotfound)())
        Assert.Empty(Application.OpenForms.OfType(Of ValtaLin.updatefound)())

        ' The updatenotfound window from the first check stays open, so only updatefound is
        ' counted here.
        Using Server("9.9.9.9 - 13371337")
            Fenster.CheckUpdateMenuItem.PerformClick()
        End Using
        Assert.Single(Application.OpenForms.OfType(Of ValtaLin.updatefound)())
    End Sub

    <Fact>
    Public Sub UpdatePruefenOhneServerZeigtDenFehler()
        ' Nothing listens on the UpdateUrl here, so the request fails and neither result window
        ' may appear.
        Dim Meldung = MeldungBeiKlick(Fenster.CheckUpdateMenuItem)
        Assert.StartsWith("Es ist ein Fehler beim Checken die Updates", Meldung)
        Assert.Empty(Application.OpenForms.OfType(Of ValtaLin.updatefound)())
        Assert.Empty(Application.OpenForms.OfType(Of ValtaLin.updatenotfound)())
    End Sub

    'Hilfe, Update Prüfen: beantwortet die Anfrage an die UpdateUrl aus tests/App.config mit dem Text.
    Private Shared Function Server(ByVal Inhalt As String) As IDisposable
        Dim Listener As New Net.HttpListener()
        ' Only scheme, host and port of the UpdateUrl are kept, so a request to any path on that
        ' server is caught.
        Listener.Prefixes.Add(New Uri(ConfigurationManager.AppSettings("UpdateUrl")).GetLeftPart(UriPartial.Authority) & "/")
        Listener.Start()
        ' Only one context is requested, so the listener answers exactly one request.
        Listener.BeginGetContext(Sub(Ergebnis)
                                     Dim Anfrage = Listener.EndGetContext(Ergebnis)
                                     Dim Daten = Text.Encoding.UTF8.GetBytes(Inhalt)
                                     ' The length is set before writing so the client knows where
                                     ' the body ends.
                                     Anfrage.Response.ContentLength64 = Daten.Length
                                     Anfrage.Response.OutputStream.Write(Daten, 0, Daten.Length)
                                     Anfrage.Response.Close()
                                 End Sub, Nothing)
        ' Returned as IDisposable so the caller's Using stops the listener.
        Return Listener
    End Function

    'Load File speichert die Box, Open file liest sie wieder ein.
    Private Shared Sub SpeichernUndOeffnen(ByVal Box As TextBox, ByVal Speichern As Button, ByVal Oeffnen As Button, ByVal Endung As String)
        ' A GUID name keeps runs from colliding in the temp folder.
        Dim Datei As String = IO.Path.Combine(IO.Path.GetTempPath(), Guid.NewGuid().ToString() & Endung)
        Box.Text = "Inhalt äöü QUJD"
        DateiImDialog(Datei, Speichern)
        ' The umlauts only compare equal if the file is read back with the encoding the app wrote.
        Assert.Equal("Inhalt äöü QUJD", IO.File.ReadAllText(Datei))

        Box.Text = ""
        DateiImDialog(Datei, Oeffnen)
        Assert.Equal("Inhalt äöü QUJD", Box.Text)

        'Fehler zeigen eine Meldung statt eines Absturzes: eine Datei, die ein anderes Programm
        'gesperrt hält, und /sys, wo auch root nicht schreiben darf.
        Dim Meldung As String = Nothing
        ' FileShare.None denies the app any access while this stream is open, so Open has to fail.
        Using Gesperrt As New IO.FileStream(Datei, IO.FileMode.Open, IO.FileAccess.ReadWrite, IO.FileShare.None)
            ' The answers are matched in order: the first goes to the file dialog, the second to
            ' the error box that follows.
            BeantworteDialog(Sub(Dialog) DateiEintragen(Dialog, Datei), Sub(Dialog) Meldung = MeldungLesen(Dialog))
            Oeffnen.PerformClick()
        End Using
        Assert.StartsWith("Die Datei konnte nicht geöffnet werden.", Meldung)
        ' Deleted only after Using has released the lock.
        IO.File.Delete(Datei)

        BeantworteDialog(Sub(Dialog) DateiEintragen(Dialog, "/sys/ValtaLin" & Endung), Sub(Dialog) Meldung = MeldungLesen(Dialog))
        Speichern.PerformClick()
        Assert.StartsWith("Die Datei konnte nicht gespeichert werden.", Meldung)
    End Sub

    'Beantwortet den Dialog, den der Klick öffnet, mit dem Dateinamen.
    Private Shared Sub DateiImDialog(ByVal Datei As String, ByVal Knopf As Button)
        BeantworteDialog(Sub(Dialog) DateiEintragen(Dialog, Datei))
        Knopf.PerformClick()
    End Sub

    'Dateiname eintragen, dann AcceptButton.
    Private Shared Sub DateiEintragen(ByVal Dialog As Form, ByVal Datei As String)
        ' The file name field is taken to be the first empty ComboBox, searched through all nested
        ' controls.
        AlleControls(Dialog).OfType(Of ComboBox)().First(Function(c) c.Text = "").Text = Datei
        Dialog.AcceptButton.PerformClick()
    End Sub

    'Klickt und gibt den Text der Meldung zurück, die der Klick zeigt.
    Private Shared Function MeldungBeiKlick(ByVal Knopf As Object) As String
        Dim Meldung As String = Nothing
        ' The answer must be set up before the click, because PerformClick does not return until
        ' the modal dialog is closed.
        BeantworteDialog(Sub(Dialog) Meldung = MeldungLesen(Dialog))
        Knopf.PerformClick()
        Return Meldung
    End Function

    'Monos Meldungsfenster hat für den Text kein Control: er steht im Feld msgbox_text. OK schließt es.
    Private Shared Function MeldungLesen(ByVal Dialog As Form) As String
        ' The return value is set before OK is clicked, since clicking OK closes the dialog.
        MeldungLesen = CStr(Dialog.GetType().GetField("msgbox_text", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).GetValue(Dialog))
        Dialog.AcceptButton.PerformClick()
    End Function

    'Beantwortet die Dialoge, die nacheinander aufgehen, jeden mit seiner Antwort.
    Private Shared Sub BeantworteDialog(ByVal ParamArray Antworten() As Action(Of Form))
        ' A Windows Forms timer ticks on the UI thread even inside a modal dialog's message loop,
        ' so it can answer while PerformClick waits.
        Dim Uhr As New Timer With {.Interval = 100}
        Dim Beantwortet As New List(Of Form)
        AddHandler Uhr.Tick, Sub()
                                 ' Only modal forms count, so the main window is ignored; already
                                 ' answered dialogs are skipped in case they are still open at the
                                 ' next tick.
                                 Dim Dialog = Application.OpenForms.Cast(Of Form)().FirstOrDefault(Function(f) f.Modal AndAlso Not Beantwortet.Contains(f))
                                 If Dialog Is Nothing Then Return
                                 Beantwortet.Add(Dialog)
                                 ' The timer stops as soon as the last expected dialog is taken,
                                 ' before its answer runs, so no later tick can answer twice.
                                 If Beantwortet.Count = Antworten.Length Then Uhr.Dispose()
                                 Antworten(Beantwortet.Count - 1)(Dialog)
                             End Sub
        Uhr.Start()
    End Sub

    Private Shared Function AlleControls(ByVal Eltern As Control) As IEnumerable(Of Control)
        ' Depth-first, each control listed before its children.
        Return Eltern.Controls.Cast(Of Control)().SelectMany(Function(c) {c}.Concat(AlleControls(c)))
    End Function

End Class
