Imports System.IO
Imports System.Linq
Imports System.Net
Imports System.Net.NetworkInformation
Imports System.Threading
Imports System.Text.RegularExpressions
Imports Ionic.Zip
Imports Ionic.Zlib
Imports Ionic.Crc
Imports System.ComponentModel

Public Class frm_update
    ''' <summary>
    ''' When True, ShallIDownloadTheLatestBinaries asks the user before downloading. When False, it
    ''' downloads without asking.
    ''' </summary>
    Public shouldPromptForUpgrade As Boolean = True
    Public disableAutomaticChecking As Boolean = False
    ''' <summary>
    ''' The pattern is not anchored, so IsMatch accepts any text that contains at least one digit.
    ''' It only rejects empty or digit-free replies.
    ''' </summary>
    Public versionNumberRegex As New Regex("([0-9]+\.)*[0-9]+")
    ''' <summary>
    ''' The paths are relative, so they resolve against the working directory. The downloaded
    ''' archive is stored with a leading underscore, as "_bin.zip".
    ''' </summary>
    Public EXEFilePath As String = "aquadesigner80.exe"
    Public zipFilePath As String = "bin.zip"
    ''' <summary>
    ''' The constructor fills this in before Load runs. It becomes both the update folder name and
    ''' part of the window title.
    ''' </summary>
    Public ADVersion As String = ""
    Public txtFileVersion As String = "version.txt"
    Public IxvoFenURL As String = "http://updates.example/"
    Public IxvoFenUpdateFolderURL As String = "http://updates.example/downloads/ADUpdates/"
    ''' <summary>
    ''' The constructor fills in both URLs from the folder URL, ADVersion and the file names.
    ''' Example: ".../ADUpdates/801/version.txt" and ".../ADUpdates/801/bin.zip".
    ''' </summary>
    Public latestVersionUrl As String = ""
    Public latestVersionDownload As String = ""
    Private latestVersion As String = ""
    ''' <summary>
    ''' Set to True just before the async download starts and reset at the end of
    ''' downloader_completed. The completion handler only extracts the archive while it is True.
    ''' </summary>
    Private success As Boolean = False

    ''' <summary>
    ''' On a True result the button stays disabled, because the download is still running.
    ''' downloader_completed re-enables it or exits the application.
    ''' </summary>
    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_update.Click
        Try
            btn_update.Enabled = False
            If (DownloadLatestUpdate() = True) Then
            Else
                delFile("_" & zipFilePath)
                btn_update.Enabled = True
                MessageBox.Show("Update fehlgeschlagen")
            End If
        Catch ex As Exception
            delFile("_" & zipFilePath)
            btn_update.Enabled = True
            MessageBox.Show(ex.Message)
        End Try
    End Sub
    Private Sub Form1_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' The constructor has already run at this point, so ADVersion is set for the title.
        modTranslation.languagesManage()
        Me.Text = "Aqua Designer " & ADVersion & " " & modTranslation.ü_kt("Updater")
        btn_update.Text = modTranslation.ü_kt("Jetzt aktualisieren")
        btn_exit.Text = modTranslation.ü_kt("Schließen")
    End Sub
    Public Sub New()

        ' Dieser Aufruf ist für den Designer erforderlich.
        InitializeComponent()
        ' Assigning the WithEvents field here connects the DownloadFileCompleted and
        ' DownloadProgressChanged handlers before any download can start.
        downloader = New WebClient()
        Try
            Dim int As Integer
            Dim REV As Integer
            Dim localVersion As String

            ' If version.txt is missing, the updater cannot pick an update folder, so it shows a
            ' message and ends the whole application.
            localVersion = GetLocalVersionNumber()
            If localVersion = vbNullString Then
                MessageBox.Show(modTranslation.ü_kt("Die installierte Version kann nicht ermittelt werden"), modTranslation.ü_kt("Fehler"))
                End
            End If
            int = 0
            REV = 0
            Dim REVs = localVersion.ToString().Replace(".", "")
            If Integer.TryParse(REVs, int) Then
                REV = Math.Floor(Integer.Parse(REVs) / 100)
                ADVersion = REV.ToString()
                latestVersionUrl = IxvoFenUpdateFolderURL & ADVersion & "/" & txtFileVersion
                latestVersionDownload = IxvoFenUpdateFolderURL & ADVersion & "/" & zipFilePath
            Else
                MessageBox.Show(modTranslation.ü_kt("Falsche lokale Versionsnummer"), modTranslation.ü_kt("Fehler"))
                End
            End If
        Catch ex As Exception
            MessageBox.Show(ex.Message)
            End
        End Try
    End Sub
    Public Function GetLocalVersionNumber() As String
        ' The file is read from the working directory. It returns Nothing when the file is absent,
        ' which callers compare against vbNullString.
        If (File.Exists(txtFileVersion)) Then
            Return File.ReadAllText(txtFileVersion)
        Else
            Return Nothing
        End If
    End Function
    Public Sub delFile(ByVal FilePath_ As String)
        ' Errors from the delete are swallowed, so cleanup never interrupts the calling path.
        Try
            If (File.Exists(FilePath_)) Then
                IO.File.Delete(FilePath_)
            End If
        Catch ex As Exception
        End Try
    End Sub
    Public Sub SetLocalVersionNumber(ByVal version As String)
        File.WriteAllText(txtFileVersion, version)
    End Sub
    Public Function GetLatestVersion() As String
        Dim uri As Uri = New Uri(latestVersionUrl)
        Dim webClient As WebClient = New WebClient()
        Dim latestVersion As String = String.Empty

        Try
            ' A WebException leaves latestVersion empty, which fails the regex, so Nothing is
            ' returned. Other exception types propagate to the caller.
            latestVersion = webClient.DownloadString(latestVersionUrl)
        Catch ex As WebException
        End Try

        If (versionNumberRegex.IsMatch(latestVersion)) Then
            Return latestVersion
        Else
            Return Nothing
        End If
    End Function
    Public Function ShallIDownloadTheLatestBinaries(ByVal localVersion As String, ByVal latestVersion As String, ByVal shouldAskFirst As Boolean) As Boolean
        Dim REV As Integer
        Dim localREV As String = localVersion.Replace(".", "")
        Dim latestREV As String = latestVersion.Replace(".", "")

        REV = 0
        If (Not Integer.TryParse(localREV, REV)) Then
            ShallIDownloadTheLatestBinaries = False
            MessageBox.Show(modTranslation.ü_kt("Falsche lokale Versionsnummer"))
        ElseIf (Not Integer.TryParse(latestREV, REV)) Then
            ShallIDownloadTheLatestBinaries = False
            MessageBox.Show(modTranslation.ü_kt("Falsche aktuelle Versionsnummer"))
        ElseIf (Integer.Parse(localREV) >= Integer.Parse(latestREV)) Then
            ShallIDownloadTheLatestBinaries = False
            MessageBox.Show(modTranslation.ü_kt("Ihre Version ist aktuell"))
        ElseIf (Math.Floor(Integer.Parse(localREV) / 100) <> Math.Floor(Integer.Parse(latestREV) / 100)) Then
            ShallIDownloadTheLatestBinaries = False
            MessageBox.Show(modTranslation.ü_kt("Falsche Version"))
        ElseIf (Integer.Parse(latestREV) - Integer.Parse(localREV)) >= 100 Then
            ShallIDownloadTheLatestBinaries = False
            MessageBox.Show(modTranslation.ü_kt("Falsche Version"))
        ElseIf (localREV = latestREV) Then
            ShallIDownloadTheLatestBinaries = False
        ElseIf (Not shouldAskFirst) Then
            ShallIDownloadTheLatestBinaries = True
        Else
            ' Anything other than Yes counts as a refusal.
            Select Case MsgBox(modTranslation.ü_kt("Neue Version verfügbar") & ", " & modTranslation.ü_kt("Update herunterladen?") & "?", MsgBoxStyle.Question + MsgBoxStyle.YesNo)
                Case MsgBoxResult.Yes
                    ShallIDownloadTheLatestBinaries = True
                Case MsgBoxResult.No
                    ShallIDownloadTheLatestBinaries = False
                Case Else
                    ShallIDownloadTheLatestBinaries = False
            End Select
        End If
    End Function
    Public Function DownloadLatestUpdate() As Boolean
        Dim latestVersion As String
        Dim localVersion As String

        Try
            ' Both checks are evaluated in full. validateConnectionAndFiles shows its own message
            ' only when the base URL cannot be reached.
            If Not NetworkInterface.GetIsNetworkAvailable Or Not validateConnectionAndFiles() Then
                DownloadLatestUpdate = False
                Exit Function
            End If
            'true nur wenn heruntergeladen...
            success = False
            Dim procList() As Process = Process.GetProcesses()
            For Each proc As Process In procList
                ' The check blocks the update when a running process name is contained in
                ' EXEFilePath. For example, a process named "aquadesigner80" is contained in
                ' "aquadesigner80.exe".
                If (EXEFilePath.Contains(proc.ProcessName.ToString()) = True) Then
                    MessageBox.Show(modTranslation.ü_kt("Aqua Designer sollte vor dem Update geschlossen werden"), modTranslation.ü_kt("Fehler"))
                    DownloadLatestUpdate = False
                    Exit Function
                End If
            Next
            latestVersion = GetLatestVersion()
            If latestVersion = vbNullString Then
                MessageBox.Show(modTranslation.ü_kt("Die aktuelle Version auf dem Server kann nicht ermittelt werden"), modTranslation.ü_kt("Fehler"))
                DownloadLatestUpdate = False
                Exit Function
            End If
            localVersion = GetLocalVersionNumber()
            If localVersion = vbNullString Then
                MessageBox.Show(modTranslation.ü_kt("Die installierte Version kann nicht ermittelt werden"), modTranslation.ü_kt("Fehler"))
                DownloadLatestUpdate = False
                Exit Function
            End If
            If ShallIDownloadTheLatestBinaries(localVersion, latestVersion, shouldPromptForUpgrade) Then
                If (NetworkInterface.GetIsNetworkAvailable() And checkIxvofenConnection()) Then
                    success = True
                    ' If a download is already running, no second one starts, and the earlier
                    ' download's completion handler finishes the job.
                    If (downloader.IsBusy = True) Then Return True
                    ' The archive is downloaded to "_bin.zip" rather than bin.zip. Extraction,
                    ' cleanup and restart happen later in downloader_completed.
                    downloader.DownloadFileAsync(New Uri(latestVersionDownload), "_" & zipFilePath)
                Else
                    MessageBox.Show(modTranslation.ü_kt("Keine Verbindung"), modTranslation.ü_kt("Fehler"))
                    Return False
                End If
            Else
                Return False
            End If
        Catch ex As Exception
            MessageBox.Show(ex.Message)
            Return False
        End Try
        ' True here means the download was started, not that it finished.
        Return True
    End Function
    Private Function checkIxvofenConnection() As Boolean
        Return UrlExists(IxvoFenURL)
    End Function
    ''' <summary>
    ''' Sends a HEAD request with a 5-second timeout. Any exception, including an HTTP error status
    ''' raised as a WebException, yields False. The response is closed in Finally.
    ''' </summary>
    Private Function UrlExists(link_ As String) As Boolean
        Dim Result As Boolean = False
        Dim WebRequest As Net.WebRequest
        Dim WebResponse As Net.HttpWebResponse = Nothing

        Try
            WebRequest = Net.WebRequest.Create(link_)
            WebRequest.Method = "HEAD"
            WebRequest.Timeout = 5000
            WebResponse = WebRequest.GetResponse()
            Result = True
        Catch ex As Exception
            Result = False
        Finally
            If IsNothing(WebResponse) = False Then
                WebResponse.Close()
            End If
        End Try
        UrlExists = Result
    End Function
    ''' <summary>
    ''' Checks the base site, then the version file and the archive in the version-specific folder.
    ''' It stops at the first failure.
    ''' </summary>
    Private Function validateConnectionAndFiles() As Boolean
        If Not checkIxvofenConnection() Then
            MessageBox.Show(modTranslation.ü_kt("Keine Verbindung"), modTranslation.ü_kt("Fehler"))
            Return False
        End If
        If Not UrlExists(latestVersionUrl) Then
            Return False
        End If
        If Not UrlExists(latestVersionDownload) Then
            Return False
        End If
        Return True
    End Function
    Private Sub downloader_completed(ByVal eventSender As Object, ByVal eventArgs As AsyncCompletedEventArgs) Handles downloader.DownloadFileCompleted
        ' Extraction only happens when this handler follows a download started by
        ' DownloadLatestUpdate and the transfer reported no error.
        If (success = True And eventArgs.Error Is Nothing) Then
            If IO.File.Exists("_" & zipFilePath) Then
                If (ZipFile.IsZipFile("_" & zipFilePath)) Then
                    Try
                        Using myZip As New ZipFile("_" & zipFilePath)
                            ' Every entry is written into the application's startup folder,
                            ' replacing existing files without prompting.
                            myZip.ExtractAll(Application.StartupPath, ExtractExistingFileAction.OverwriteSilently)
                        End Using
                    Catch ex As Exception
                        delFile("_" & zipFilePath)
                        btn_update.Enabled = True
                        MessageBox.Show(ex.Message)
                        Return
                    End Try
                    delFile("_" & zipFilePath)

                    MessageBox.Show(modTranslation.ü_kt("Update erfolgreich abgeschlossen"))

                    ' After a successful update, the updater starts the program from the working
                    ' directory, if present, then closes itself.
                    If (File.Exists(EXEFilePath)) Then Process.Start(EXEFilePath)

                    Application.Exit()
                Else
                    delFile("_" & zipFilePath)
                    ' An invalid archive also removes the local version.txt, so
                    ' GetLocalVersionNumber returns Nothing until that file is written again.
                    delFile(txtFileVersion)
                    MessageBox.Show(modTranslation.ü_kt("Keine gültige Update-Datei"))
                End If
            End If
        Else
            btn_update.Enabled = True
            delFile("_" & zipFilePath)
            MessageBox.Show(modTranslation.ü_kt("Update nicht abgeschlossen"))
        End If
        ' The flag is cleared on every outcome, so a later completion event without a new download
        ' does not extract anything.
        success = False
    End Sub
    Friend WithEvents downloader As WebClient
    Private Sub downloader_ProgressChanged(ByVal eventSender As Object, ByVal eventArgs As DownloadProgressChangedEventArgs) Handles downloader.DownloadProgressChanged
        ' ProgressPercentage is in the range 0 to 100, which matches the bar's default range.
        ProgressBar_update.Value = eventArgs.ProgressPercentage
        ProgressBar_update.Refresh()
    End Sub
    Private Sub btn_exit_Click(sender As Object, e As EventArgs) Handles btn_exit.Click
        Dim rslt As MsgBoxResult
        ' The button does nothing while a download is running. IsBusy is checked again after the
        ' dialog, because the download can still be active when the user answers.
        If (downloader.IsBusy = True) Then Return
        rslt = MsgBox(modTranslation.ü_kt("Beenden?"), MsgBoxStyle.Question + MsgBoxStyle.YesNo)
        If (rslt = MsgBoxResult.Yes And downloader.IsBusy = False) Then
            ' Exiting through this button and closing the form both remove the local version.txt.
            delFile(txtFileVersion)
            End
        End If
    End Sub
    Private Sub frm_update_FormClosing(sender As Object, e As FormClosingEventArgs) Handles Me.FormClosing
        delFile(txtFileVersion)
    End Sub
End Class
