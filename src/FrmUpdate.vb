Imports System.IO
Imports System.Net

Public Class FrmUpdate
    ''' <summary>
    ''' Win32 call that returns the handle of the window's system menu, the menu that holds the
    ''' title-bar close command; passing 0 for revert keeps the current menu instead of restoring
    ''' the default one.
    ''' </summary>
    Private Declare Function GetSystemMenu Lib "user32" _
    (ByVal hwnd As Integer, ByVal revert As Integer) As Integer
    Private Declare Function EnableMenuItem Lib "user32" _
    (ByVal menu As Integer, ByVal ideEnableItem As Integer, _
    ByVal enable As Integer) As Integer

    ''' <summary>
    ''' Close command ID in the system menu, found by command (MF_BYCOMMAND is 0) rather than by
    ''' position; MF_GRAYED disables and greys it.
    ''' </summary>
    Private Const SC_CLOSE = &HF060
    Private Const MF_BYCOMMAND = &H0
    Private Const MF_GRAYED = &H1
    Private Const MF_ENABLED = &H0

    ''' <summary>
    ''' Greys out the close box of the given form; EnableMenuItem returns the item's previous state
    ''' (0 enabled, 1 grayed) or -1 when the menu has no close item, and only that last case raises
    ''' an error.
    ''' </summary>
    Public Shared Sub Disable(ByVal form As Form)
        Select Case EnableMenuItem(GetSystemMenu _
            (form.Handle.ToInt32, 0), SC_CLOSE, MF_GRAYED)
            Case -1
                Throw New Exception("닫기 버튼이 존재하지 않습니다.")
            Case 0
            Case 1
            Case Else
        End Select
    End Sub

    ''' <summary>
    ''' WithEvents lets the Handles clause on DownloadProgressChanged attach itself whenever a new
    ''' client is assigned to this field.
    ''' </summary>
    Private WithEvents DownloadClient As WebClient

    Private Sub FrmUpdate_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Try
            ' version.txt is expected to hold "latest version,installer URL"; index 0 is shown and
            ' compared here, and index 1 is used as the download address on update.
            Dim srcVer As String() = CStr(getSrc(My.Settings.UpdateServer & "version.txt")).Split(",")
            Dim srcLog As String = getSrc(My.Settings.UpdateServer & "changelog.txt")
            Dim srcToU As String = getSrc(My.Settings.UpdateServer & "privacy.txt")
            ' Reached only after all three files were fetched, so the close box stays enabled when
            ' the server cannot be reached.
            Disable(Me)

            CurrentVersionLabel.Text = Application.ProductVersion
            LatestVersionLabel.Text = srcVer(0)
            ' Keeping the fetched texts in settings lets the Catch branch show them later when the
            ' server is unreachable.
            My.Settings.UpdateLog = srcLog
            My.Settings.TermsOfUse = srcToU
            UpdateDetailsTextBox.Text = srcLog
            TermsOfUseTextBox.Text = srcToU

            If My.Settings.AutoUpdate = True Then
                AutoUpdateCheckBox.CheckState = CheckState.Checked
            Else
                AutoUpdateCheckBox.CheckState = CheckState.Unchecked
            End If

            ' Compared as versions, part by part, so 1.10 is newer than 1.9.
            If Not New Version(srcVer(0)) > New Version(Application.ProductVersion) Then
                LatestVersionLabel.ForeColor = Color.DarkGray
                LatestVersion.ForeColor = Color.DarkGray
                StatusLabel.Text = "현재 가장 최신 버전의 계산쟁이를 사용하시고 계십니다."
                StatusLabel.SetBounds(67, 224, 647, 32)
                PercentLabel.Visible = False
                UpdateButton.Enabled = False
            ElseIf New Version(srcVer(0)) > New Version(Application.ProductVersion) Then
                LatestVersionLabel.ForeColor = Color.FromArgb(0, 122, 204)
                LatestVersion.ForeColor = Color.FromArgb(0, 122, 204)
                StatusLabel.Text = "최신 버전이 확인되었습니다. 지금 업데이트 하시겠습니까?"
                StatusLabel.SetBounds(67, 224, 647, 32)
                PercentLabel.Visible = False
                UpdateButton.Enabled = True
            End If
        Catch
            ' Any exception lands here: a failed request, or a version string that the Version
            ' constructor cannot parse.
            If My.Settings.AutoUpdate = True Then
                AutoUpdateCheckBox.CheckState = CheckState.Checked
            Else
                AutoUpdateCheckBox.CheckState = CheckState.Unchecked
            End If
            ' Falls back to the changelog and terms last stored in settings, using the connection
            ' message only when nothing was ever stored.
            If My.Settings.UpdateLog = "" Then
                UpdateDetailsTextBox.Text = "인터넷에 연결되어 있지 않거나 연결된 네트워크가 불안정하여 세부 업데이트 내용을 받아올 수 없습니다. 인터넷 연결을 확인 하신 후 다시 시도 해 주세요."
            Else
                UpdateDetailsTextBox.Text = My.Settings.UpdateLog
            End If
            If My.Settings.TermsOfUse = "" Then
                TermsOfUseTextBox.Text = "인터넷에 연결되어 있지 않거나 연결된 네트워크가 불안정하여 세부 업데이트 내용을 받아올 수 없습니다. 인터넷 연결을 확인 하신 후 다시 시도 해 주세요."
            Else
                TermsOfUseTextBox.Text = My.Settings.TermsOfUse
            End If

            LatestVersionLabel.ForeColor = Color.DarkGray
            LatestVersion.ForeColor = Color.DarkGray
            StatusLabel.Text = "최신 버전을 확인할 수 없습니다. 인터넷 연결을 확인해 주세요."
            StatusLabel.SetBounds(67, 224, 647, 32)
            PercentLabel.Visible = False
            ' With the latest version unknown, both labels show the installed version.
            CurrentVersionLabel.Text = Application.ProductVersion
            LatestVersionLabel.Text = Application.ProductVersion
            UpdateButton.Enabled = False
            UpdateTabControl.SelectedTab = TabPage1
        End Try
    End Sub


    Private Sub UpdateButton_Click(sender As Object, e As EventArgs) Handles UpdateButton.Click
        Try
            ' version.txt is fetched again so the download uses the current installer URL; a
            ' missing second field or a bad URI throws and shows the message below.
            Dim srcVer As String() = CStr(getSrc(My.Settings.UpdateServer & "version.txt")).Split(",")
            DownloadClient = New WebClient
            AddHandler DownloadClient.DownloadFileCompleted, AddressOf Downloaded
            DownloadClient.DownloadFileAsync(New Uri(srcVer(1)), My.Computer.FileSystem.SpecialDirectories.Temp + "\MightyCalculator.msi")
            ' Update and Close stay disabled until Downloaded either exits the program or hands
            ' them back after a failure.
            UpdateButton.Enabled = False
            CloseButton.Enabled = False
        Catch ex As Exception
            MessageBox.Show("업데이트 파일을 찾을 수 없습니다.", "계산쟁이", MessageBoxButtons.OK, MessageBoxIcon.Information)
        End Try
    End Sub

    Private Sub DownloadProgressChanged(ByVal sender As Object, ByVal e As System.Net.DownloadProgressChangedEventArgs) Handles DownloadClient.DownloadProgressChanged
        ' The status text moves right from x=67 to x=117 while the percent label is shown.
        StatusLabel.SetBounds(117, 224, 647, 32)
        PercentLabel.Visible = True
        ' ProgressPercentage is bytes received over the total, as a percentage; for example, 512
        ' of 2048 bytes shows "25 %".
        PercentLabel.Text = e.ProgressPercentage & " %"
        ProgressBar.Value = e.ProgressPercentage
        StatusLabel.Text = "업데이트에 필요한 파일을 다운로드 하는 중입니다."
    End Sub

    ''' <summary>
    ''' A failed or cancelled download launches nothing, not even an older installer left in the
    ''' temp folder, and gives the buttons back.
    ''' </summary>
    Private Sub Downloaded(sender As Object, e As System.ComponentModel.AsyncCompletedEventArgs)
        If e.Error Is Nothing AndAlso Not e.Cancelled AndAlso File.Exists(My.Computer.FileSystem.SpecialDirectories.Temp + "\MightyCalculator.msi") Then
            StatusLabel.Text = "다운로드가 성공적으로 완료되었습니다."
            ' Opens the .msi through its file association, so Windows Installer runs it, and the
            ' program then quits.
            System.Diagnostics.Process.Start(My.Computer.FileSystem.SpecialDirectories.Temp + "\MightyCalculator.msi")
            Application.Exit()
        Else
            UpdateButton.Enabled = True
            CloseButton.Enabled = True
            MessageBox.Show("업데이트 파일을 찾을 수 없습니다.", "계산쟁이", MessageBoxButtons.OK, MessageBoxIcon.Information)
        End If
    End Sub

    ''' <summary>
    ''' Has no declared return type, so the result is an Object and callers convert it with CStr;
    ''' network errors are not caught here and reach the caller.
    ''' </summary>
    Private Function getSrc(ByVal url As String)
        ' The response is closed, which frees its connection for the next request.
        Using res = WebRequest.Create(url).GetResponse()
            Return (New StreamReader(res.GetResponseStream)).ReadToEnd
        End Using
    End Function

    Private Sub AutoUpdateCheckBox_CheckedChanged(sender As Object, e As EventArgs) Handles AutoUpdateCheckBox.CheckedChanged
        ' Each change is saved at once, including the one raised when Load sets the box from the
        ' stored value.
        If AutoUpdateCheckBox.CheckState = CheckState.Checked Then
            My.Settings.AutoUpdate = True
            My.Settings.Save()
        Else
            My.Settings.AutoUpdate = False
            My.Settings.Save()
        End If
    End Sub

    Private Sub CloseButton_Click(sender As Object, e As EventArgs) Handles CloseButton.Click
        Me.Close()
    End Sub

End Class
