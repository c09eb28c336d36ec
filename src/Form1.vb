Public Class Form1

    'Verschlüsselung
    Private Sub EncryptButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles EncryptButton.Click
        Try
            Dim Rijndael As New System.Security.Cryptography.RijndaelManaged() 'AES initialisieren
            Dim MD5CryptoService As New System.Security.Cryptography.MD5CryptoServiceProvider() 'Passwort wird mit MD5 Hash gespeichert, um in dekodierbaren Code umgewandelt zu werden.
            Dim Key() As Byte = MD5CryptoService.ComputeHash(System.Text.Encoding.UTF8.GetBytes(PasswordBox.Text)) 'MD5  128-Bit Key wird erstellt
            MD5CryptoService.Clear() 'Hash wird gecleared
            Rijndael.Key = Key ' key als KeyEigenschaft
            Rijndael.GenerateIV() 'IV wird generiert
            Dim IVData() As Byte = Rijndael.IV
            Dim DataStream As New System.IO.MemoryStream() 'Memory Stream Objekt
            DataStream.Write(IVData, 0, IVData.Length)
            Dim CryptoEncrypt As New System.Security.Cryptography.CryptoStream(DataStream, Rijndael.CreateEncryptor(), System.Security.Cryptography.CryptoStreamMode.Write) ' crpyt.
            Dim EncryptData() As Byte = System.Text.Encoding.UTF8.GetBytes(PlainTextBox.Text) ' Encryptdata
            CryptoEncrypt.Write(EncryptData, 0, EncryptData.Length)
            CryptoEncrypt.FlushFinalBlock() ' flush the current buffer
            Dim EncryptedData() As Byte = DataStream.ToArray() ' convert data from memory stream
            OutputBox.Text = Convert.ToBase64String(EncryptedData) 'Convert byte to base64data
            CryptoEncrypt.Close() ' close the crpyto stream
            Rijndael.Clear() 'Rijdael clear
            PlainTextBox.Text = String.Empty
        Catch Fehler As Exception
            MessageBox.Show("Ein Eingabefehler ist unterlaufen.")
        End Try
    End Sub

    'Entschlüsselung
    Private Sub DecryptButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles DecryptButton.Click
        Try
            Dim Rijndael As New System.Security.Cryptography.RijndaelManaged() ' AES initialisierung
            Dim IVLaenge As Integer = 16 ' ladung
            Dim MD5CryptoService As New System.Security.Cryptography.MD5CryptoServiceProvider() ' passwt hash erstellt
            Dim Key() As Byte = MD5CryptoService.ComputeHash(System.Text.Encoding.UTF8.GetBytes(PasswordBox.Text)) 'passwort 128-bit rijandael passwort
            MD5CryptoService.Clear() ' cleared
            Dim EncryptedData() As Byte = Convert.FromBase64String(OutputBox.Text) 'convert Base64 strg to data
            Dim DataStream As New System.IO.MemoryStream(EncryptedData) 'create memory stream Base64 Data
            Dim IV(15) As Byte 'IV wird erstellt
            DataStream.Read(IV, 0, IVLaenge) ' IV lesen
            Rijndael.IV = IV 'IV einstellen
            Rijndael.Key = Key ' Key wird eingestellt
            Dim CryptoDecrypt As New System.Security.Cryptography.CryptoStream(DataStream, Rijndael.CreateDecryptor(), System.Security.Cryptography.CryptoStreamMode.Read) 'CryptoStream Entschlüsselung
            Dim DecryptedData(CInt(DataStream.Length - IVLaenge)) As Byte 'Entschlüsselung wird erstellt
            Dim ByteLaenge As Integer = CryptoDecrypt.Read(DecryptedData, 0, DecryptedData.Length) ' read Vorgang
            PlainTextBox.Text = System.Text.Encoding.UTF8.GetString(DecryptedData, 0, ByteLaenge) ' Daten werden in plain text convertiert
            CryptoDecrypt.Close()
            Rijndael.Clear() 'Cleared
        Catch Fehler As Exception
            MessageBox.Show("Ein Eingabefehler ist unterlaufen.")
        End Try
    End Sub

    'B64 in Clipboard
    Private Sub B64_to_Clipboard(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CopyOutputButton.Click
        My.Computer.Clipboard.SetText(OutputBox.Text) ' Kopiert den base64 Text in die Zwischenablage
    End Sub

    'Inhalt in Clipboard
    Private Sub Inhalt_to_Clipboard(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CopyInputButton.Click
        My.Computer.Clipboard.SetText(PlainTextBox.Text) ' Kopiert den Text in die Zwischenablage
    End Sub

    'B64 einfügen
    Private Sub Clipboard_to_B64(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PasteOutputButton.Click
        OutputBox.Text = My.Computer.Clipboard.GetText() ' Paste
    End Sub

    'Inhalt einfügen
    Private Sub Clipboard_to_Inhalt(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PasteInputButton.Click
        PlainTextBox.Text = My.Computer.Clipboard.GetText() ' Paste
    End Sub

    'Base64 Speichern
    Private Sub B64_Save(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SaveOutputButton.Click

        Dim Savedlg As New System.Windows.Forms.SaveFileDialog 'Dialog

        With Savedlg
            .DefaultExt = "Text |*.txt"

            .FileName = String.Empty 'Kein Dateiname

            .Filter = "Textdatei|*.txt" 'Text file

            .FilterIndex = 1 'Dateiname unso

            .OverwritePrompt = True 'Überschreiben

            .Title = "Save file" ' SaveTitle
        End With

        If Savedlg.ShowDialog() = System.Windows.Forms.DialogResult.OK Then ' Save file nur wenn OK
            Dim SaveFile As String  'saveFilepath
            Try

                SaveFile = IO.Path.Combine(My.Computer.FileSystem.SpecialDirectories.MyDocuments, Savedlg.FileName) 'Combine von Speicherort aus den Savenamen

                'Fehler bei Unberechtigten Verzeichissen abfangen
                My.Computer.FileSystem.WriteAllText(SaveFile, OutputBox.Text, False) ' In Datei nicht anhängen sondern schreiben

            Catch ex As Exception
                MessageBox.Show("Die Datei konnte nicht gespeichert werden. " + ex.Message)
            End Try
        End If
        Savedlg.Dispose() ' Speicherdialogbox schließen
        Savedlg = Nothing
    End Sub

    'Base64 laden
    Private Sub B64_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OpenOutputButton.Click
        Dim Openlg As New System.Windows.Forms.OpenFileDialog 'open Dialog

        With Openlg
            .DefaultExt = "Text |*.txt" ' Dateiendung .txt

            .FileName = String.Empty 'kein Dateiname

            .Filter = "Textdatei|*.txt" 'dateien filtern

            .FilterIndex = 1 'index

            .Title = "Open file" 'Title
        End With

        If Openlg.ShowDialog() = System.Windows.Forms.DialogResult.OK Then ' wenn ok wird file geöffnet
            Try
                OutputBox.Text = My.Computer.FileSystem.ReadAllText(Openlg.FileName)
            Catch ex As Exception
                MessageBox.Show("Die Datei konnte nicht geöffnet werden. " + ex.Message)
            End Try
        End If
    End Sub

    'Text Speichern
    Private Sub Text_Save(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SaveInputButton.Click
        Dim Savedlg As New System.Windows.Forms.SaveFileDialog 'save dialog

        With Savedlg
            .DefaultExt = "Text |*.rht" 'endung rht

            .FileName = String.Empty 'kein dateiname

            .Filter = "RHT-Secured Datein|*.rht" 'nur rht dateien

            .FilterIndex = 1 'index

            .OverwritePrompt = True 'überschreiben

            .Title = "Save file" 'title
        End With

        If Savedlg.ShowDialog() = System.Windows.Forms.DialogResult.OK Then 'Save nur wenn ok 
            Dim SaveFile As String
            Try
                SaveFile = IO.Path.Combine(My.Computer.FileSystem.SpecialDirectories.MyDocuments, Savedlg.FileName) 'Pfadcode
                My.Computer.FileSystem.WriteAllText(SaveFile, PlainTextBox.Text, False) 'Schreibe
            Catch ex As Exception
                MessageBox.Show("Die Datei konnte nicht gespeichert werden. " + ex.Message)
            End Try
        End If
        Savedlg.Dispose() ''schließe die box
        Savedlg = Nothing
    End Sub

    'Text ladn
    Private Sub Text_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OpenInputButton.Click
        Dim Openlg As New System.Windows.Forms.OpenFileDialog

        With Openlg
            .DefaultExt = "Text |*.rht"

            .FileName = String.Empty

            .Filter = "RHT-Secured Datein|*.rht"

            .FilterIndex = 1

            .Title = "Open file"
        End With

        If Openlg.ShowDialog() = System.Windows.Forms.DialogResult.OK Then
            Try
                PlainTextBox.Text = My.Computer.FileSystem.ReadAllText(Openlg.FileName)
            Catch ex As Exception
                MessageBox.Show("Die Datei konnte nicht geöffnet werden. " + ex.Message)
            End Try
        End If
    End Sub

    'Button Inh lö
    Private Sub ClearInputButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ClearInputButton.Click
        PlainTextBox.Text = String.Empty 'leert feld
    End Sub

    'Button ßase64 lösch
    Private Sub ClearOutputButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ClearOutputButton.Click
        OutputBox.Text = String.Empty 'Cleared textbox
    End Sub

    'Beenden die Anwendung
    Private Sub [Exit](ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ExitMenuItem.Click
        Close()
    End Sub

    'checkbox show pass
    Private Sub ShowPasswordCheckBox_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ShowPasswordCheckBox.CheckedChanged
        If ShowPasswordCheckBox.Checked = True Then 'Passwort sichtbar
            PasswordBox.UseSystemPasswordChar = False
        End If

        If Not ShowPasswordCheckBox.Checked Then 'zensur passt
            PasswordBox.UseSystemPasswordChar = True
        End If
    End Sub

    'Über ValtaLin
    Private Sub Ueber_ValtaLin(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles AboutMenuItem.Click
        Process.Start("https://cryptgui.example/")
    End Sub

    'Info
    Private Sub Eigenschaften_Anzeigen(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles InfoMenuItem.Click
        Eigenschaften.Show()
    End Sub

    'Updatecheck
    Private Sub Updatecheck(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckUpdateMenuItem.Click
        Try
            ' url abrufen, lesen und mit jetztiger Programmversion abgleichen
            ' update verfügbar oder nicht?

            'WebClient
            Dim UpdateClient As New System.Net.WebClient 'webclienet

            Dim Currentversion As String = String.Format("{0} - 13371337", My.Application.Info.Version.ToString())
            Dim Onlineversion As String 'onlineversion


            Onlineversion = UpdateClient.DownloadString(System.Configuration.ConfigurationManager.AppSettings("UpdateUrl"))

            If Currentversion <> Onlineversion Then ' version vergleich
                updatefound.Show() ' wenn nicht gleich update
            Else
                updatenotfound.Show() ' wenn gleich kein update
            End If

        Catch ex As Exception
            MsgBox("Es ist ein Fehler beim Checken die Updates" + ex.Message)
        End Try

    End Sub

    'beim Beenden Clipboard clearen
    Private Sub ClipboardCleared(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles MyBase.FormClosing
        My.Computer.Clipboard.Clear() 'Clipboard ist immer gecleared beim schließen 
    End Sub

    'gui klicke alla nich!
    Private Sub WebsiteLinkLabel_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles WebsiteLinkLabel.LinkClicked
        Process.Start("https://cryptgui.example/")
    End Sub

End Class
