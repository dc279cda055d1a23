Imports System.IO
Public NotInheritable Class FrmAbout
    Private Sub FrmAbout_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        '타이틀(Title) 설정을 변경하려면
        '    프로젝트 메뉴를 열고 "프로젝트 등록 정보..."를 선택한 다음
        '    "응용 프로그램" 탭에서 어셈블리 정보의 [타이틀]을 변경합니다.
        ' Set title that matches the assembly information.
        Dim applicationTitle As String
        ' An empty assembly title falls back to the assembly name.
        If My.Application.Info.Title <> "" Then
            applicationTitle = My.Application.Info.Title
        Else
            applicationTitle = System.IO.Path.GetFileNameWithoutExtension(My.Application.Info.AssemblyName)
        End If
        'Set top most property equal to main form
        If (MainForm.TopMost = True) Then
            TopMost = True
        Else
            TopMost = False
        End If
        ' Format strings to display assembly information (description is set below) .
        Me.Text = String.Format("{0} 정보", applicationTitle)
        Me.LabelProductName.Text = My.Application.Info.ProductName
        Me.LabelVersion.Text = String.Format("v{0}", My.Application.Info.Version.ToString)
        Me.LabelCopyright.Text = My.Application.Info.Copyright
        Me.LabelCompanyName.Text = My.Application.Info.CompanyName
        Me.TextBoxDescription.Text = My.Application.Info.Description
    End Sub

    ''' <summary>
    ''' Esc also closes the dialog, because this button is the form's CancelButton.
    ''' </summary>
    Private Sub OKButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OKButton.Click
        ' Close About dialog box.
        Me.Close()
    End Sub

    Private Sub FrmAbout_HelpButtonClicked(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles MyBase.HelpButtonClicked
        ' The guide beside the program opens in the default PDF viewer; when it cannot be opened,
        ' a message says so.
        Try
            Process.Start(IO.Path.Combine(Application.StartupPath, "계산쟁이 Quick Start Guide KO-KR.pdf"))
        Catch ex As Exception
            MessageBox.Show("도움말 파일을 열 수 없습니다.", "계산쟁이", MessageBoxButtons.OK, MessageBoxIcon.Information)
        End Try
    End Sub

End Class
