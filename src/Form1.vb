Imports System.Drawing.Drawing2D
Imports Microsoft.Win32
Imports System.IO
Imports System.Diagnostics
Imports System.Net
Imports System.Net.Sockets
Imports System.Net.NetworkInformation

Public Class Form1

    ''' <summary>
    ''' Registry subkey under the current user, created if missing and kept open for the form's
    ''' lifetime. Every setting read or written below lives here: Version, Pfad, Parameter, the two
    ''' remembered download folders and both server addresses.
    ''' </summary>
    Dim key As Microsoft.Win32.RegistryKey = Microsoft.Win32.Registry.CurrentUser.CreateSubKey("Software\TellaRix")

    ''' <summary>
    ''' Load order matters: the server status is checked first, then the remote version text is
    ''' saved into the startup folder, read into Version and deleted. Failures in the download or
    ''' the read are swallowed and leave Version as Nothing, which makes Shown skip the update
    ''' check.
    ''' </summary>
    Private Sub TellaRix_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load


        Me.OnlineOrNotOnline()

        Try
            MyWebClient.DownloadFile("http://launcher.example/version/version.txt", Windows.Forms.Application.StartupPath & "\version.txt")      ' Ladet die datei & /n
        Catch
        End Try

        Try

            Version = IO.File.ReadAllText(Windows.Forms.Application.StartupPath & "\version.txt")
            IO.File.Delete(Windows.Forms.Application.StartupPath & "\version.txt")

        Catch
        End Try

        ' The stored Version is overwritten with this constant on every load. That happens before
        ' labVersion reads it and before Shown compares against it, so the local version is always
        ' "1.0.0".
        key.SetValue("Version", "1.0.0")

        ' Transparent backs let the form's background show around each picture button.
        For Each B As PictureBox In Me.Controls.OfType(Of PictureBox)()
            B.Parent = Me
            B.BackColor = Color.Transparent
        Next
        Me.SetStyle(ControlStyles.OptimizedDoubleBuffer, True)
        Me.UpdateStyles()


        ' Pbar1 takes prgDownload's parent, size and position, and prgDownload is then hidden.
        ' Pbar1 appears in its place, and the progress handler writes only to Pbar1.
        Pbar1.Parent = Me.prgDownload.Parent
        Pbar1.Size = Me.prgDownload.Size
        Pbar1.Location = Me.prgDownload.Location


        Me.prgDownload.Visible = False
        labVersion.Text = "v" & key.GetValue("Version", String.Empty).ToString

    End Sub

    ''' <summary>
    ''' Shown runs after Load, so Version is either the downloaded text or Nothing. The check is a
    ''' plain string inequality: for example, downloaded "1.0.1" against stored "1.0.0" opens the
    ''' update panel, and so does any other difference in the text.
    ''' </summary>
    Private Sub TellaRix_Shown(sender As Object, e As EventArgs) Handles MyBase.Shown

        Try
            If Version IsNot Nothing AndAlso Version <> key.GetValue("Version").ToString() Then
                Me.UpdateAval()
            End If
        Catch ex As Exception
        End Try

    End Sub

    ''' <summary>
    ''' EXT only formats the progress line. SRV1 and SRV2 are overwritten by OnlineOrNotOnline
    ''' before they are ever shown.
    ''' </summary>
    Dim EXT As New ExternalFunctions
    Dim SRV1 As String = "..."
    Dim SRV2 As String = "..."

    Private Sub picSpielen_Click(sender As System.Object, e As System.EventArgs) Handles picSpielen.Click

        Try
            ' Starts the program at Pfad with fixed arguments, then the stored Parameter after a
            ' space. An empty or bad path makes Process.Start throw, which leads to the message
            ' below.
            System.Diagnostics.Process.Start(key.GetValue("Pfad", String.Empty).ToString, " 0 1 -connect=serverip " & key.GetValue("Parameter", String.Empty).ToString)
        Catch ex As Exception
            MessageBox.Show("Pfad oder Parameter sind fehlerhaft. Bitte Einstellungen überprüfen !")
        End Try

    End Sub

    ''' <summary>
    ''' Shrinks the browser panel from 209 to 183 to make room for the update notice.
    ''' picUpdateInfoClose_Click restores 209.
    ''' </summary>
    Sub UpdateAval()
        Me.pnlWebBrowser.Height = 183
        Me.pnlUpdateInfo.Visible = True
        Me.pnlUpdateInfoClose.Visible = True
    End Sub

    ''' <summary>
    ''' Returns early while a download is running, because the single WebClient runs one async
    ''' operation at a time. Otherwise it swaps the notice for the progress panel (browser height
    ''' 169). The chosen folder is saved only on OK. The stopwatch restarts even if the dialog is
    ''' cancelled, but its time is only read by the progress handler.
    ''' </summary>
    Sub UpdateExecute()
        If MyWebClient.IsBusy Then Exit Sub
        Me.pnlUpdateInfo.Visible = False
        Me.pnlUpdateInfoClose.Visible = False
        Me.pnlWebBrowser.Height = 169
        Me.pnlUpdateBG.Visible = True
        Me.pnlCloseUpdateInfo.Visible = True
        Dim Fd As New FolderBrowserDialog
        Fd.SelectedPath = key.GetValue("InitialUpdateDownloadDir", String.Empty).ToString
        If Fd.ShowDialog = DialogResult.OK Then
            MyWebClient.DownloadFileAsync(New Uri("http://launcher.example/update/TellaRix.rar"), Fd.SelectedPath & "\TellaRix.rar")
            key.SetValue("InitialUpdateDownloadDir", Fd.SelectedPath)
        End If
        W.Reset()
        W.Start()
    End Sub

    ''' <summary>
    ''' Same flow as UpdateExecute, with its own remembered folder and target file. It is reached
    ''' only through picDownload_Click, once the download server shows as online.
    ''' </summary>
    Sub DownloadExecute()
        If MyWebClient.IsBusy Then Exit Sub
        Me.pnlUpdateInfo.Visible = False
        Me.pnlUpdateInfoClose.Visible = False
        Me.pnlWebBrowser.Height = 169
        Me.pnlUpdateBG.Visible = True
        Me.pnlCloseUpdateInfo.Visible = True
        Dim Fd As New FolderBrowserDialog
        Fd.SelectedPath = key.GetValue("InitialMissionDownloadDir", String.Empty).ToString
        If Fd.ShowDialog = DialogResult.OK Then
            MyWebClient.DownloadFileAsync(New Uri("http://launcher.example/update/Altis_Life.Altis.pbo"), Fd.SelectedPath & "\Altis_Life.Altis.pbo")
            key.SetValue("InitialMissionDownloadDir", Fd.SelectedPath)
        End If
        W.Reset()
        W.Start()

    End Sub


    ''' <summary>
    ''' Runs at load and on every Timer1 tick, on the UI thread. Ping.Send blocks until it gets a
    ''' reply or times out. A non-success status is turned into an exception, so failed replies and
    ''' errors both reach the offline branch, which also hides picDownload.
    ''' </summary>
    Sub OnlineOrNotOnline()
        Dim pinger As Ping = New Ping()

        Try
            If pinger.Send(key.GetValue("DownloadServer", "203.0.113.10").ToString).Status <> IPStatus.Success Then Throw New PingException("Keine Antwort vom Downloadserver")
            SRV1 = "ist Online"
            Me.picDownload.Visible = True
        Catch ex As Exception
            SRV1 = "ist Offline"
            Me.picDownload.Visible = False
        End Try
        pinger.Dispose()


        ' IPAddress.Parse throws on a malformed GameServer value. This line sits outside any Try,
        ' so the exception goes to the caller (Load or the timer tick).
        Dim server1 As New Net.IPEndPoint(Net.IPAddress.Parse(key.GetValue("GameServer", "203.0.113.20").ToString), 2302)

        ' A UDP Connect sends no packet; it only sets the default remote endpoint. SRV2 becomes
        ' offline only when Connect itself throws.
        Dim server As New UdpClient()
        Try
            server.Connect(server1)
            SRV2 = "ist Online"
        Catch ex As Exception
            SRV2 = "ist Offline"
        End Try
        server.Close()

        Me.labDownloadServer.Text = SRV1
        Me.labAltisLifeServer.Text = SRV2
    End Sub

    ''' <summary>
    ''' bytes and totalbytes are written only by the progress handler. W times the current download:
    ''' it is restarted by both execute methods and stopped on completion.
    ''' </summary>
    Dim totalbytes As Double
    Dim bytes As Double
    Dim W As New System.Diagnostics.Stopwatch
    Dim Version As String
    ''' <summary>
    ''' WithEvents wires the handlers below. The same client serves the synchronous version fetch
    ''' and both async downloads, which is what the IsBusy guards rely on.
    ''' </summary>
    Friend WithEvents MyWebClient As New System.Net.WebClient


    Private Sub MyWebClient_DownloadProgressChanged(ByVal sender As Object,
                                                    ByVal e As System.Net.DownloadProgressChangedEventArgs) _
                                                    Handles MyWebClient.DownloadProgressChanged
        Pbar1.Value = e.ProgressPercentage
        Me.labDownloadPercent.Text = e.ProgressPercentage.ToString & " %"
        totalbytes = e.TotalBytesToReceive
        bytes = e.BytesReceived
        ' The rate comes from bytes received over milliseconds since W started. For example,
        ' 5,000,000 bytes after 4,000 ms is passed to bToMbit as those two numbers.
        Me.labProgress.Text = EXT.FormatBytes(bytes) & " / " &
                               EXT.FormatBytes(totalbytes) & " @ " &
                               EXT.bToMbit(bytes, W.ElapsedMilliseconds)
    End Sub


    Private Sub MyWebClient_Finished(ByVal sender As Object, ByVal e As System.ComponentModel.AsyncCompletedEventArgs) Handles MyWebClient.DownloadFileCompleted
        W.Stop()
        ' A Nothing Error means the file finished. Stopping W freezes the elapsed time used for
        ' the rate.
        Me.labProgress.Text = If(e.Error Is Nothing, "Download erfolgreich abgeschlossen", "Download fehlgeschlagen")
    End Sub

    Private Sub picUpdate_Click(sender As System.Object, e As System.EventArgs) Handles picUpdate.Click
        Me.UpdateExecute()
    End Sub
    Private Sub picDownload_Click(sender As System.Object, e As System.EventArgs) Handles picDownload.Click
        ' Gates on the label text, i.e. the last status OnlineOrNotOnline displayed, not a fresh
        ' check.
        If labDownloadServer.Text = "ist Online" Then
            Me.DownloadExecute()
        Else
            MessageBox.Show("Der Downloadserver ist aktuell leider nicht zu erreichen.")
        End If
    End Sub


    ''' <summary>
    ''' Closing the notice gives the browser panel its full height of 209 again.
    ''' </summary>
    Private Sub picUpdateInfoClose_Click(sender As System.Object, e As System.EventArgs) Handles picUpdateInfoClose.Click
        Me.pnlUpdateInfo.Visible = False
        Me.pnlUpdateInfoClose.Visible = False
        Me.pnlWebBrowser.Height = 209
    End Sub

    ''' <summary>
    ''' Hides the progress panel and restores the full browser height. Any running download
    ''' continues.
    ''' </summary>
    Private Sub picCloseUpdateInfo_Click(sender As System.Object, e As System.EventArgs) Handles picCloseUpdateInfo.Click
        Me.pnlCloseUpdateInfo.Visible = False
        Me.pnlUpdateBG.Visible = False
        Me.pnlWebBrowser.Height = 209
    End Sub

    Private Sub picClose_Click(sender As System.Object, e As System.EventArgs) Handles picClose.Click
        Application.Exit()
    End Sub

    Private Sub picMinimize_Click(sender As System.Object, e As System.EventArgs) Handles picMinimize.Click
        WindowState = FormWindowState.Minimized
    End Sub

    Private Sub TellaRix_MouseDown(sender As System.Object, e As System.Windows.Forms.MouseEventArgs) Handles MyBase.MouseDown
        If e.Button = Windows.Forms.MouseButtons.Left Then
            ' Releases mouse capture and sends the form a non-client left-button-down on its
            ' caption, so dragging the borderless form's body moves the window.
            Capture = False
            Call WndProc(Message.Create(Handle, &HA1, New IntPtr(2), IntPtr.Zero))

        End If
    End Sub

    ''' <summary>
    ''' Kept in a field so repeated clicks reuse one Settings window. A new one is created only
    ''' after the old one has been disposed.
    ''' </summary>
    Private WithEvents frm2 As Settings

    Private Sub PicEinstellungen_Click(sender As System.Object, e As System.EventArgs) Handles PicEinstellungen.Click

        If frm2 Is Nothing OrElse frm2.IsDisposed Then frm2 = New Settings
        If Not frm2.Visible Then frm2.Show(Me)
        If frm2.WindowState = FormWindowState.Minimized Then frm2.WindowState = FormWindowState.Normal
        ' The main form is disabled after Settings is shown, so input goes only to Settings.
        Me.Enabled = False

    End Sub


    Private Sub Timer1_Tick(sender As System.Object, e As System.EventArgs) Handles Timer1.Tick
        Me.OnlineOrNotOnline()
    End Sub

    ''' <summary>
    ''' Each picture button swaps between a pair of resource images on mouse enter and leave. The
    ''' leave image is the one without the hover look.
    ''' </summary>
    Private Sub picClose_MouseEnter(sender As Object, e As EventArgs) Handles picClose.MouseEnter
        picClose.Image = My.Resources.X
    End Sub
    Private Sub picClose_MouseLeave(sender As Object, e As EventArgs) Handles picClose.MouseLeave
        picClose.Image = My.Resources.Xs
    End Sub

    Private Sub picMinimize_MouseEnter(sender As Object, e As EventArgs) Handles picMinimize.MouseEnter
        picMinimize.Image = My.Resources.Minimieren
    End Sub
    Private Sub picMinimize_MouseLeave(sender As Object, e As EventArgs) Handles picMinimize.MouseLeave
        picMinimize.Image = My.Resources.Minimierens
    End Sub

    Private Sub picSpielen_MouseEnter(sender As Object, e As EventArgs) Handles picSpielen.MouseEnter
        picSpielen.Image = My.Resources.Spielen
    End Sub
    Private Sub picSpielen_MouseLeave(sender As Object, e As EventArgs) Handles picSpielen.MouseLeave
        picSpielen.Image = My.Resources.Spielens
    End Sub

    Private Sub picUpdate_MouseEnter(sender As Object, e As EventArgs) Handles picUpdate.MouseEnter
        picUpdate.Image = My.Resources.Update
    End Sub
    Private Sub picUpdate_MouseLeave(sender As Object, e As EventArgs) Handles picUpdate.MouseLeave
        picUpdate.Image = My.Resources.Updates
    End Sub

    Private Sub picDownload_MouseEnter(sender As Object, e As EventArgs) Handles picDownload.MouseEnter
        picDownload.Image = My.Resources.Download
    End Sub
    Private Sub picDownload_MouseLeave(sender As Object, e As EventArgs) Handles picDownload.MouseLeave
        picDownload.Image = My.Resources.Downloads
    End Sub

    Private Sub PicEinstellungen_MouseEnter(sender As Object, e As EventArgs) Handles PicEinstellungen.MouseEnter
        PicEinstellungen.Image = My.Resources.Einstellungen
    End Sub
    Private Sub PicEinstellungen_MouseLeave(sender As Object, e As EventArgs) Handles PicEinstellungen.MouseLeave
        PicEinstellungen.Image = My.Resources.Einstellungens
    End Sub

End Class
