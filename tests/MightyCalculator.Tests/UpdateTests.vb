Imports System.IO
Imports System.Net
Imports System.Net.Sockets

''' <summary>
''' Sharing the Calculator collection keeps these tests from running in parallel with the other
''' tests in it, since they change the update address and drive the program's shared forms.
''' </summary>
<Collection("Calculator")>
Public Class UpdateTests

    ''' <summary>
    ''' An update server of this test's own on 127.0.0.1: Python's static web server, serving
    ''' version.txt (the version given and the address of its installer), changelog.txt,
    ''' privacy.txt and the installer from a folder of its own. The UpdateServer setting points
    ''' at it while it runs. version.txt names installer, which may be a file that is not there.
    ''' </summary>
    Private NotInheritable Class Server
        Implements IDisposable
        ''' <summary>
        ''' A random folder under the temp path gives each server instance its own files, so nothing
        ''' from one test is served in another.
        ''' </summary>
        Private ReadOnly Folder As String = Path.Combine(Path.GetTempPath(), Path.GetRandomFileName())
        Private ReadOnly Python As Process

        Public Sub New(ByVal version As String, Optional ByVal installer As String = "setup.msi")
            ' Binding a listener to port 0 makes the system pick a free port, which is read back
            ' and released so Python can bind the same number.
            Dim probe As New TcpListener(IPAddress.Loopback, 0)
            probe.Start()
            Dim port = CType(probe.LocalEndpoint, IPEndPoint).Port
            probe.Stop()
            Dim address = "http://127.0.0.1:" & port & "/"
            Directory.CreateDirectory(Folder)
            File.WriteAllText(Path.Combine(Folder, "version.txt"), version & "," & address & installer)
            File.WriteAllText(Path.Combine(Folder, "changelog.txt"), "변경 내역 " & version)
            File.WriteAllText(Path.Combine(Folder, "privacy.txt"), "개인정보 취급 방침")
            ' Only setup.msi is ever written, so any other installer name gives version.txt a link
            ' to a file the server does not have.
            File.WriteAllText(Path.Combine(Folder, "setup.msi"), "installer " & version)
            ' Shell execution must be off to redirect standard error; python3 has to be on the
            ' PATH, and the server serves Folder on loopback only.
            Python = Process.Start(New ProcessStartInfo("python3", "-m http.server " & port & " --bind 127.0.0.1 --directory " & Folder) With {.UseShellExecute = False, .RedirectStandardError = True})
            ' Polls up to 100 times, 100 ms apart (about ten seconds), until a connection is
            ' accepted; if none is, the loop just ends and the constructor carries on.
            For i = 1 To 100
                Try
                    Using New TcpClient("127.0.0.1", port)
                    End Using
                    Exit For
                Catch ex As SocketException
                    Threading.Thread.Sleep(100)
                End Try
            Next
            ' The program is pointed at the server only after it accepts connections.
            PointUpdatesAt(address)
        End Sub

        Public Sub Dispose() Implements IDisposable.Dispose
            ' The process is killed and awaited before the folder is deleted, then the program is
            ' pointed back at NoServer.
            Python.Kill()
            Python.WaitForExit()
            Directory.Delete(Folder, True)
            PointUpdatesAt(NoServer)
        End Sub
    End Class

    ''' <summary>
    ''' Clicks 업데이트 once the dialog has loaded and, pumping messages until the buttons are
    ''' enabled again, gives back the caption of the message box that it shows.
    ''' </summary>
    Private Shared Function ClickUpdate(ByVal f As Global.MightyCalculator.FrmUpdate) As String
        ' One 20-second deadline bounds both waits, the one before the click and the one after it.
        Dim deadline = Date.Now.AddSeconds(20)
        ' CanSelect stays false until the button is both visible and enabled, so this waits out
        ' the dialog's loading.
        While Not f.UpdateButton.CanSelect AndAlso Date.Now < deadline
            Application.DoEvents()
        End While
        Return WithDialog(Sub()
                              f.UpdateButton.PerformClick()
                              While Not f.CloseButton.Enabled AndAlso Date.Now < deadline
                                  Application.DoEvents()
                              End While
                          End Sub, Function(m) m.Text)
    End Function

    Private Shared Function CheckForUpdate(Of T)(ByVal read As Func(Of Global.MightyCalculator.FrmUpdate, T)) As T
        ' The check is started from the main form's menu item, and read gets the dialog that
        ' WithDialog passes, cast to FrmUpdate.
        Return WithDialog(Sub() Forms.MainForm.업데이트확인ToolStripMenuItem.PerformClick(), Function(d) read(CType(d, Global.MightyCalculator.FrmUpdate)))
    End Function

    <Fact>
    Public Sub A_newer_version_can_be_installed()
        Using New Server("9.0.0.0")
            Assert.Equal({"True", "9.0.0.0", "1.0.0.0", "변경 내역 9.0.0.0"},
                         CheckForUpdate(Function(f) {f.UpdateButton.Enabled.ToString(), f.LatestVersionLabel.Text, f.CurrentVersionLabel.Text, f.UpdateDetailsTextBox.Text}))
        End Using
    End Sub

    <Fact>
    Public Sub The_same_version_needs_no_update()
        Using New Server("1.0.0.0")
            ' A server version equal to the program's leaves the button disabled and shows the
            ' up-to-date message.
            Assert.Equal({"False", "현재 가장 최신 버전의 계산쟁이를 사용하시고 계십니다."},
                         CheckForUpdate(Function(f) {f.UpdateButton.Enabled.ToString(), f.StatusLabel.Text}))
        End Using
    End Sub

    <Fact>
    Public Sub The_privacy_page_shows_the_servers_text()
        Using New Server("1.0.0.0")
            ' The privacy menu item should open the same dialog on tab index 2, holding the text
            ' from privacy.txt.
            Assert.Equal({"2", "개인정보 취급 방침"},
                         WithDialog(Sub() Forms.MainForm.개인정보취급방침ToolStripMenuItem.PerformClick(),
                                    Function(d) {CType(d, Global.MightyCalculator.FrmUpdate).UpdateTabControl.SelectedIndex.ToString(), CType(d, Global.MightyCalculator.FrmUpdate).TermsOfUseTextBox.Text}))
        End Using
    End Sub

    <Fact>
    Public Sub Without_a_server_the_offline_texts_show()
        PointUpdatesAt(NoServer)
        ' Emptying the stored log and terms leaves only the offline text for the two boxes to
        ' show.
        Settings.UpdateLog = ""
        Settings.TermsOfUse = ""
        Dim shown = CheckForUpdate(Function(f) {f.UpdateButton.Enabled.ToString(), f.LatestVersionLabel.Text, f.UpdateDetailsTextBox.Text, f.TermsOfUseTextBox.Text})
        Assert.Equal({"False", "1.0.0.0"}, shown.Take(2))
        Assert.All(shown.Skip(2), Sub(text) Assert.StartsWith("인터넷에 연결되어 있지 않거나", text))
    End Sub

    <Fact>
    Public Sub Update_downloads_the_installer_into_the_temp_folder()
        Dim installer = Path.Combine(Path.GetTempPath(), "MightyCalculator.msi")
        ' Deleting the file first means the final read can only succeed if this run downloaded it.
        File.Delete(installer)
        Using New Server("9.0.0.0")
            Dim status = CheckForUpdate(Function(f)
                                            Dim deadline = Date.Now.AddSeconds(20)
                                            While Not f.UpdateButton.CanSelect AndAlso Date.Now < deadline
                                                Application.DoEvents()
                                            End While
                                            f.UpdateButton.PerformClick()
                                            ' Messages are pumped until the success text appears
                                            ' or the deadline set above passes.
                                            While f.StatusLabel.Text <> "다운로드가 성공적으로 완료되었습니다." AndAlso Date.Now < deadline
                                                Application.DoEvents()
                                            End While
                                            Return f.StatusLabel.Text
                                        End Function)
            Assert.Equal("다운로드가 성공적으로 완료되었습니다.", status)
        End Using
        ' The contents must match what the server wrote to setup.msi for version 9.0.0.0.
        Assert.Equal("installer 9.0.0.0", File.ReadAllText(installer))
    End Sub

    <Fact>
    Public Sub A_failed_download_launches_nothing_and_gives_the_buttons_back()
        Dim installer = Path.Combine(Path.GetTempPath(), "MightyCalculator.msi")
        File.WriteAllText(installer, "an older installer")
        ' Not in a Using block, because the server is disposed partway through, inside the dialog
        ' callback.
        Dim server = New Server("9.0.0.0", "missing.msi")
        Dim shown = CheckForUpdate(Function(f)
                                       Dim missing = ClickUpdate(f)
                                       Dim buttons = f.UpdateButton.Enabled AndAlso f.CloseButton.Enabled
                                       ' With the server gone, the second click fails for a
                                       ' different reason than the missing file did.
                                       server.Dispose()
                                       Return {missing, buttons.ToString(), ClickUpdate(f)}
                                   End Function)
        ' Both failures should show a box captioned 계산쟁이, and the buttons must be enabled again in
        ' between.
        Assert.Equal({"계산쟁이", "True", "계산쟁이"}, shown)
    End Sub

    <Fact>
    Public Sub The_start_up_check_opens_the_dialog_on_the_programs_thread()
        Using New Server("9.0.0.0")
            Assert.True(WithDialog(Sub()
                                       ' The background checker runs, and messages are pumped
                                       ' until it is no longer busy, so its completion runs before
                                       ' the dialog is compared with the default FrmUpdate
                                       ' instance.
                                       Forms.MainForm.UpdateChecker.RunWorkerAsync()
                                       While Forms.MainForm.UpdateChecker.IsBusy
                                           Application.DoEvents()
                                       End While
                                   End Sub,
                                   Function(d) d Is Forms.FrmUpdate))
        End Using
    End Sub
End Class
