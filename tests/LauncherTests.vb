Imports System.IO
Imports System.Windows.Forms
Imports Xunit

''' <summary>
''' Drives the launcher from start to finish through Launcher. Each test sets registry values,
''' starts the program, clicks controls by raising their protected handlers, and then polls the UI
''' for the result. Clicks go through BeginInvoke, so a test must either wait with WaitFor or read
''' through OnUi, whose Invoke is queued behind the click. Files the tests touch are restored or
''' deleted, so every test sees the same start state.
''' </summary>
Public Class LauncherTests
    ReadOnly versionFile As String = Path.Combine(Launcher.Stubs, "web/version/version.txt")

    <Fact>
    Sub StartShowsTheVersionAndTheUpdateNoticeForANewerServerVersion()
        Using l = New Launcher().Start()
            Assert.Equal("v1.0.0", l.OnUi(Function() l.Main.labVersion.Text))
            ' The test relies on the stub version file holding something other than 1.0.0, which
            ' is the version the label shows, so the update notice must appear.
            Assert.NotEqual("1.0.0", File.ReadAllText(versionFile))
            Assert.True(l.OnUi(Function() l.Main.pnlUpdateInfo.Visible))
        End Using
    End Sub

    <Fact>
    Sub NoUpdateNoticeWhenTheServerHasTheSameVersion()
        ' The served version is read before anything else, so that Finally can write it back even
        ' when the launcher fails to start.
        Dim served = File.ReadAllText(versionFile)
        Try
            File.WriteAllText(versionFile, "1.0.0")
            Using l = New Launcher().Start()
                Assert.False(l.OnUi(Function() l.Main.pnlUpdateInfo.Visible))
            End Using
        Finally
            File.WriteAllText(versionFile, served)
        End Try
    End Sub

    <Fact>
    Sub ServerStatusFollowsBothAddressesOnEachTimerTick()
        Using l = New Launcher().Start()
            Assert.Equal("ist Online", l.OnUi(Function() l.Main.labDownloadServer.Text))
            Assert.Equal("ist Online", l.OnUi(Function() l.Main.labAltisLifeServer.Text))
            Assert.True(l.OnUi(Function() l.Main.picDownload.Visible))

            ' Changing the registry without restarting checks that each tick reads both addresses
            ' again. A name under .invalid never resolves.
            l.Key.SetValue("DownloadServer", "unreachable.invalid")
            l.Key.SetValue("GameServer", "::1")
            l.Raise(l.Main.Timer1, "OnTick")
            ' Only the game label is waited on, so reading the download label right after assumes
            ' that one tick updates both labels.
            l.WaitFor(Function() l.OnUi(Function() l.Main.labAltisLifeServer.Text = "ist Offline"))
            Assert.Equal("ist Offline", l.OnUi(Function() l.Main.labDownloadServer.Text))
            Assert.False(l.OnUi(Function() l.Main.picDownload.Visible))
        End Using
    End Sub

    <Fact>
    Sub PlayStartsTheSavedPathWithTheSavedParameters()
        Dim game = Path.Combine(Launcher.Stubs, "arma3battleye.exe")
        Dim recorded = game & ".args"
        ' Deleting the record first stops a file left by an earlier run from ending the wait
        ' early.
        File.Delete(recorded)
        Using l As New Launcher()
            l.Key.SetValue("Pfad", game)
            l.Key.SetValue("Parameter", "-nosplash -world=empty")
            l.Start().Raise(l.Main.picSpielen, "OnClick")
            ' Waiting for at least one line, not just for the file to exist, covers the case where
            ' the file is created before anything is written to it.
            l.WaitFor(Function() File.Exists(recorded) AndAlso File.ReadAllLines(recorded).Length > 0)
            ' The three leading arguments come from the program and sit ahead of the saved
            ' parameters, which arrive split at the space.
            Assert.Equal({"0", "1", "-connect=serverip", "-nosplash", "-world=empty"}, File.ReadAllLines(recorded))
        End Using
        File.Delete(recorded)
    End Sub

    <Fact>
    Sub PlayWithABadPathShowsTheMessage()
        Using l As New Launcher()
            l.Key.SetValue("Pfad", "/nonexistent/arma3battleye.exe")
            l.Start().Raise(l.Main.picSpielen, "OnClick")
            Assert.StartsWith("Pfad oder Parameter sind fehlerhaft", l.Message())
        End Using
    End Sub

    Function OpenSettings(l As Launcher) As TellaRix.Settings
        l.Raise(l.Main.PicEinstellungen, "OnClick")
        Dim s = l.WaitFor(Function() Application.OpenForms.OfType(Of TellaRix.Settings).FirstOrDefault(Function(f) f.Visible))
        ' The main window must stay disabled while Settings is open. Both settings tests check
        ' that it is enabled again afterwards.
        Assert.False(l.OnUi(Function() l.Main.Enabled))
        Return s
    End Function

    <Fact>
    Sub SettingsLoadAndSaveThePathAndParametersAndReEnableTheMainWindow()
        Using l As New Launcher()
            l.Key.SetValue("Pfad", "/old/arma3battleye.exe")
            l.Key.SetValue("Parameter", "-old")
            Dim s = OpenSettings(l.Start())
            Assert.Equal("/old/arma3battleye.exe", l.OnUi(Function() s.txtSuchen.Text))
            Assert.Equal("-old", l.OnUi(Function() s.txtParameter.Text))

            l.OnUi(Sub() s.txtSuchen.Text = "/games/arma3battleye.exe")
            l.OnUi(Sub() s.txtParameter.Text = "-nosplash")
            l.Raise(s.picEigeneParameterSpeichern, "OnClick")
            l.WaitFor(Function() l.OnUi(Function() l.Main.Enabled))
            ' Saving closes and disposes the settings form, which happens before the registry
            ' values are compared.
            Assert.True(s.IsDisposed)
            Assert.Equal("/games/arma3battleye.exe", l.Key.GetValue("Pfad"))
            Assert.Equal("-nosplash", l.Key.GetValue("Parameter"))
        End Using
    End Sub

    <Fact>
    Sub SettingsSaveNothingWithoutTheGameExecutableAndEveryCloseReEnables()
        Using l As New Launcher()
            l.Key.SetValue("Pfad", "/old/arma3battleye.exe")
            Dim s = OpenSettings(l.Start())
            ' A path to Arma3.exe instead of arma3battleye.exe is refused: a message appears, the
            ' form stays open and the saved path is left unchanged.
            l.OnUi(Sub() s.txtSuchen.Text = "/games/Arma3.exe")
            l.Raise(s.picEigeneParameterSpeichern, "OnClick")
            Assert.StartsWith("Bitte gib vorher deinen Pfad", l.Message())
            Assert.True(l.OnUi(Function() s.Visible))
            Assert.Equal("/old/arma3battleye.exe", l.Key.GetValue("Pfad"))

            l.Raise(s.picClose, "OnClick")
            l.WaitFor(Function() l.OnUi(Function() l.Main.Enabled))
        End Using
    End Sub

    ''' <summary>Clicks a download button, takes the remembered folder in the dialog and waits for the end label.</summary>
    Sub Download(l As Launcher, button As Control, folderValue As String, file As String)
        ' Each call gets a fresh random folder so downloads never meet earlier files, and Finally
        ' removes the folder even when an assertion fails.
        Dim folder = Directory.CreateDirectory(Path.Combine(Path.GetTempPath(), Path.GetRandomFileName())).FullName
        Try
            ' With the remembered folder preset, accepting the folder dialog unchanged picks this
            ' folder.
            l.Key.SetValue(folderValue, folder)
            l.Raise(button, "OnClick")
            l.Accept("DialogForm")
            l.WaitFor(Function() l.OnUi(Function() l.Main.labProgress.Text = "Download erfolgreich abgeschlossen"))
            Assert.Equal(1048576, New FileInfo(Path.Combine(folder, file)).Length)
            Assert.Equal(100, l.OnUi(Function() l.Main.Pbar1.Value))
            Assert.Equal("100 %", l.OnUi(Function() l.Main.labDownloadPercent.Text))
            Assert.True(l.OnUi(Function() l.Main.pnlUpdateBG.Visible))
            Assert.Equal(folder, l.Key.GetValue(folderValue))
        Finally
            Directory.Delete(folder, True)
        End Try
    End Sub

    <Fact>
    Sub UpdateDownloadsIntoTheRememberedFolderWithProgress()
        Using l = New Launcher().Start()
            Download(l, l.Main.picUpdate, "InitialUpdateDownloadDir", "TellaRix.rar")
        End Using
    End Sub

    <Fact>
    Sub MissionDownloadsIntoItsOwnRememberedFolderWithProgress()
        Using l = New Launcher().Start()
            Download(l, l.Main.picDownload, "InitialMissionDownloadDir", "Altis_Life.Altis.pbo")

            ' While a download waits on a server that doesn't answer, a click starts no second one;
            ' when that server goes away, the download ends as failed.
            Dim silent As New Net.Sockets.TcpListener(Net.IPAddress.Loopback, 0)
            ' Port 0 takes any free port. The listener accepts the connection but never answers,
            ' so the download started next waits until Stop.
            silent.Start()
            Dim target = Path.GetTempFileName()
            ' Starting a download directly on the program's web client makes the client busy
            ' before the click.
            l.OnUi(Sub() l.Main.MyWebClient.DownloadFileAsync(New Uri("http://127.0.0.1:" & CType(silent.LocalEndpoint, Net.IPEndPoint).Port), target))
            l.Raise(l.Main.picDownload, "OnClick")
            ' OnUi uses Invoke, which is queued behind the click's BeginInvoke, so the click
            ' handler has already run when the open forms are listed.
            Assert.DoesNotContain(l.OnUi(Function() Application.OpenForms.OfType(Of Form).ToList()), Function(f) f.GetType().Name = "DialogForm")
            silent.Stop()
            ' Stopping the listener drops the waiting request, and the download must then end with
            ' the failed label.
            l.WaitFor(Function() l.OnUi(Function() l.Main.labProgress.Text = "Download fehlgeschlagen"))
            File.Delete(target)
        End Using
    End Sub

    <Fact>
    Sub MissionDownloadWithTheServerOfflineShowsTheMessage()
        Using l As New Launcher()
            l.Key.SetValue("DownloadServer", "198.51.100.1") ' a documentation address that no host answers
            l.Start().Raise(l.Main.picDownload, "OnClick")
            Assert.StartsWith("Der Downloadserver ist aktuell leider nicht zu erreichen", l.Message())
        End Using
    End Sub

    <Fact>
    Sub NoticeAndProgressPanelCloseAndTheWindowMinimisesAndCloses()
        Using l = New Launcher().Start()
            l.Raise(l.Main.picUpdateInfoClose, "OnClick")
            l.WaitFor(Function() l.OnUi(Function() Not l.Main.pnlUpdateInfo.Visible))
            Assert.Equal(209, l.OnUi(Function() l.Main.pnlWebBrowser.Height))

            l.OnUi(Sub() l.Main.pnlUpdateBG.Visible = True)
            l.Raise(l.Main.picCloseUpdateInfo, "OnClick")
            l.WaitFor(Function() l.OnUi(Function() Not l.Main.pnlUpdateBG.Visible))

            l.Raise(l.Main.picMinimize, "OnClick")
            l.WaitFor(Function() l.OnUi(Function() l.Main.WindowState = FormWindowState.Minimized))

            l.Raise(l.Main.picClose, "OnClick")
            ' IsDisposed is polled without OnUi, because Invoke on a disposed form would throw.
            l.WaitFor(Function() l.Main.IsDisposed)
        End Using
    End Sub
End Class
