Imports System.IO
Imports Ionic.Zip

''' <summary>
''' Each test works in a folder of its own with version.txt 8.0.1 in it, as the main program leaves
''' it before it starts the updater.
''' </summary>
Public Class UpdaterTests
    Implements IDisposable

    ''' <summary>
    ''' Each test gets its own random folder under the temp path, because the constructor and
    ''' Dispose run around each test.
    ''' </summary>
    Private ReadOnly folder As String = Path.Combine(Path.GetTempPath(), Path.GetRandomFileName())
    Private ReadOnly iniFolder As String = Path.Combine(Environment.GetFolderPath(Environment.SpecialFolder.CommonApplicationData), "IxvoFen GmbH", "Aqua Designer")

    Public Sub New()
        Directory.CreateDirectory(folder)
        ' Makes the relative names version.txt and _bin.zip resolve inside the test folder, which
        ' the File.Exists checks below rely on.
        Environment.CurrentDirectory = folder
        File.WriteAllText("version.txt", "8.0.1")
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        ' Moves the working directory out of the folder before deleting it recursively.
        Environment.CurrentDirectory = Path.GetTempPath()
        Directory.Delete(folder, True)
    End Sub

    <Fact>
    Public Sub StartDerivesTheMajorVersionAndTheUpdateUrlsFromVersionTxt()
        Using form As New frm_update()
            Assert.Equal("8", form.ADVersion)
            ' The major version "8", taken from version.txt's 8.0.1, is the folder segment in both
            ' update URLs.
            Assert.Equal("http://updates.example/downloads/ADUpdates/8/version.txt", form.latestVersionUrl)
            Assert.Equal("http://updates.example/downloads/ADUpdates/8/bin.zip", form.latestVersionDownload)
        End Using
    End Sub

    <Fact>
    Public Sub LoadTranslatesTheWindowInTheLanguageThatAquadesIniNames()
        Dim ini = Path.Combine(iniFolder, "aquades.ini")
        Directory.CreateDirectory(iniFolder)
        Try
            Using form As New frm_update(), boxes As New MessageBoxCloser()
                ' With no aquades.ini, the shown window must keep the German texts asserted on the
                ' next line.
                File.Delete(ini)
                form.Show()
                Assert.Equal({"Aqua Designer 8 Updater", "Jetzt aktualisieren", "Schließen"}, {form.Text, form.btn_update.Text, form.btn_exit.Text})

                File.WriteAllLines(ini, {"[Aqua Designer]", "language=englisch"})
                modTranslation.languagesManage()
                Assert.Equal({"Update now", "Close"}, {modTranslation.ü_kt("Jetzt aktualisieren"), modTranslation.ü_kt("Schließen")})
                ' ü_kt is expected to replace umlauts and ß spellings and the signs ³ and ° as
                ' well as translate, so "Wärmetauscher ³ °" becomes "Waermetauscher 3 Grad".
                Assert.Equal("Waermetauscher 3 Grad", modTranslation.ü_kt("Wärmetauscher ³ °"))

                ' A language with no lang file leaves the English table from the previous call in
                ' place and shows one message box naming the missing file.
                File.WriteAllLines(ini, {"language=ungarisch"})
                modTranslation.languagesManage()
                Assert.Equal("Close", modTranslation.ü_kt("Schließen"))
                Assert.Equal({"File not found: " & My.Application.Info.DirectoryPath & "\lang\ungarisch.txt"}, boxes.Texts)
            End Using
        Finally
            File.Delete(ini)
        End Try
    End Sub

    <Fact>
    Public Sub UpdateDownloadsANewerReleaseAndUnpacksItIntoTheStartupFolder()
        Dim release As New MemoryStream()
        Using zip As New ZipFile()
            zip.AddEntry("updater-test-release.txt", "8.0.2")
            zip.Save(release)
        End Using
        ' The release unpacks into the startup folder, not the test folder, so Finally must delete
        ' it.
        Dim unpacked = Path.Combine(Application.StartupPath, "updater-test-release.txt")
        Try
            Dim boxes = Update(release.ToArray())
            Assert.Equal({"Update erfolgreich abgeschlossen"}, boxes)
            Assert.Equal("8.0.2", File.ReadAllText(unpacked))
            Assert.False(File.Exists("_bin.zip"))
        Finally
            File.Delete(unpacked)
        End Try
    End Sub

    <Fact>
    Public Sub UpdateRefusesADownloadThatIsNoZipAndDropsVersionTxt()
        ' A download that is not a zip also removes version.txt, while a failed download keeps it.
        Dim boxes = Update(Text.Encoding.ASCII.GetBytes("not a zip"))
        Assert.Equal({"Keine gültige Update-Datei"}, boxes)
        Assert.False(File.Exists("_bin.zip"))
        Assert.False(File.Exists("version.txt"))
    End Sub

    <Fact>
    Public Sub UpdateReportsADownloadThatFailsAndKeepsVersionTxt()
        ' Nothing makes the server answer HEAD for bin.zip but fail the GET with 500.
        Dim boxes = Update(Nothing)
        Assert.Equal({"Update nicht abgeschlossen"}, boxes)
        Assert.False(File.Exists("_bin.zip"))
        Assert.True(File.Exists("version.txt"))
    End Sub

    ''' <summary>
    ''' Presses "Jetzt aktualisieren" against a local server that offers version 8.0.2 with the
    ''' given bin.zip, and returns the texts of the message boxes that the update showed.
    ''' </summary>
    Private Function Update(binZip As Byte()) As List(Of String)
        ' "/" gives IxvoFenURL, set below, an empty page to answer with.
        Dim files As New Dictionary(Of String, Byte()) From {
            {"/", New Byte() {}},
            {"/8/version.txt", Text.Encoding.ASCII.GetBytes("8.0.2")},
            {"/8/bin.zip", binZip}}
        Using server As New UpdateServer(files), form As New frm_update(), boxes As New MessageBoxCloser()
            form.IxvoFenURL = server.Url
            form.latestVersionUrl = server.Url & "8/version.txt"
            form.latestVersionDownload = server.Url & "8/bin.zip"
            ' Without this, a Yes/No box would ask before downloading, and the closer dismissing
            ' it means no download, as the last call in the version test shows.
            form.shouldPromptForUpgrade = False
            form.Show()
            form.btn_update.PerformClick()
            ' Waits until a box has appeared and the downloader has stopped, capped at 20 seconds
            ' by WaitFor.
            boxes.WaitFor(Function() boxes.Texts.Count > 0 AndAlso Not form.downloader.IsBusy)
            Return boxes.Texts
        End Using
    End Function

    <Fact>
    Public Sub OnlyANewerReleaseOfTheSameMajorVersionIsDownloaded()
        Using form As New frm_update(), boxes As New MessageBoxCloser()
            form.Show()
            ' Equal versions, a different major version, unparsable local or remote numbers and a
            ' declined prompt give False, each with its own box; only 8.0.1 to 8.0.2 without a
            ' prompt gives True with no box.
            Assert.False(form.ShallIDownloadTheLatestBinaries("8.0.2", "8.0.2", False))
            Assert.False(form.ShallIDownloadTheLatestBinaries("8.0.1", "9.0.0", False))
            Assert.False(form.ShallIDownloadTheLatestBinaries("8.0.x", "8.0.2", False))
            Assert.False(form.ShallIDownloadTheLatestBinaries("8.0.1", "8.0.x", False))
            Assert.True(form.ShallIDownloadTheLatestBinaries("8.0.1", "8.0.2", False))
            Assert.False(form.ShallIDownloadTheLatestBinaries("8.0.1", "8.0.2", True))
            Assert.Equal({"Ihre Version ist aktuell", "Falsche Version", "Falsche lokale Versionsnummer", "Falsche aktuelle Versionsnummer", "Neue Version verfügbar, Update herunterladen?"}, boxes.Texts)
        End Using
    End Sub

    <Fact>
    Public Sub ClosingTheWindowDeletesVersionTxt()
        Using form As New frm_update()
            form.Show()
            form.Close()
        End Using
        ' Checked after Using, since closing the window removes version.txt from the test folder.
        Assert.False(File.Exists("version.txt"))
    End Sub
End Class
