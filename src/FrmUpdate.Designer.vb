<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FrmUpdate
    Inherits System.Windows.Forms.Form

    'Form은 Dispose를 재정의하여 구성 요소 목록을 정리합니다.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Windows Form 디자이너에 필요합니다.
    Private components As System.ComponentModel.IContainer

    '참고: 다음 프로시저는 Windows Form 디자이너에 필요합니다.
    '수정하려면 Windows Form 디자이너를 사용하십시오.  
    '코드 편집기를 사용하여 수정하지 마십시오.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FrmUpdate))
        Me.UpdateTabControl = New System.Windows.Forms.TabControl()
        Me.TabPage1 = New System.Windows.Forms.TabPage()
        Me.ProgressBar = New System.Windows.Forms.ProgressBar()
        Me.AutoUpdateCheckBox = New System.Windows.Forms.CheckBox()
        Me.CurrentVersionLabel = New System.Windows.Forms.Label()
        Me.LatestVersion = New System.Windows.Forms.Label()
        Me.PercentLabel = New System.Windows.Forms.Label()
        Me.StatusLabel = New System.Windows.Forms.Label()
        Me.LatestVersionLabel = New System.Windows.Forms.Label()
        Me.CurrentVersion = New System.Windows.Forms.Label()
        Me.TabPage2 = New System.Windows.Forms.TabPage()
        Me.UpdateDetailsTextBox = New System.Windows.Forms.TextBox()
        Me.TabPage3 = New System.Windows.Forms.TabPage()
        Me.TermsOfUseTextBox = New System.Windows.Forms.TextBox()
        Me.CloseButton = New System.Windows.Forms.Button()
        Me.UpdateButton = New System.Windows.Forms.Button()
        Me.UpdateTabControl.SuspendLayout()
        Me.TabPage1.SuspendLayout()
        Me.TabPage2.SuspendLayout()
        Me.TabPage3.SuspendLayout()
        Me.SuspendLayout()
        '
        'UpdateTabControl
        '
        Me.UpdateTabControl.Controls.Add(Me.TabPage1)
        Me.UpdateTabControl.Controls.Add(Me.TabPage2)
        Me.UpdateTabControl.Controls.Add(Me.TabPage3)
        Me.UpdateTabControl.Font = New System.Drawing.Font("Malgun Gothic", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.UpdateTabControl.Location = New System.Drawing.Point(16, 15)
        Me.UpdateTabControl.Margin = New System.Windows.Forms.Padding(4)
        Me.UpdateTabControl.Name = "UpdateTabControl"
        Me.UpdateTabControl.SelectedIndex = 0
        Me.UpdateTabControl.Size = New System.Drawing.Size(796, 449)
        Me.UpdateTabControl.TabIndex = 0
        '
        'TabPage1
        '
        Me.TabPage1.Controls.Add(Me.ProgressBar)
        Me.TabPage1.Controls.Add(Me.AutoUpdateCheckBox)
        Me.TabPage1.Controls.Add(Me.CurrentVersionLabel)
        Me.TabPage1.Controls.Add(Me.LatestVersion)
        Me.TabPage1.Controls.Add(Me.PercentLabel)
        Me.TabPage1.Controls.Add(Me.StatusLabel)
        Me.TabPage1.Controls.Add(Me.LatestVersionLabel)
        Me.TabPage1.Controls.Add(Me.CurrentVersion)
        Me.TabPage1.Font = New System.Drawing.Font("Malgun Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TabPage1.Location = New System.Drawing.Point(8, 51)
        Me.TabPage1.Margin = New System.Windows.Forms.Padding(4)
        Me.TabPage1.Name = "TabPage1"
        Me.TabPage1.Padding = New System.Windows.Forms.Padding(4)
        Me.TabPage1.Size = New System.Drawing.Size(780, 390)
        Me.TabPage1.TabIndex = 0
        Me.TabPage1.Text = "최신 버전 확인"
        Me.TabPage1.UseVisualStyleBackColor = True
        '
        'ProgressBar
        '
        Me.ProgressBar.Location = New System.Drawing.Point(19, 259)
        Me.ProgressBar.Margin = New System.Windows.Forms.Padding(4)
        Me.ProgressBar.Name = "ProgressBar"
        Me.ProgressBar.Size = New System.Drawing.Size(747, 7)
        Me.ProgressBar.Step = 100
        Me.ProgressBar.TabIndex = 19
        '
        'AutoUpdateCheckBox
        '
        Me.AutoUpdateCheckBox.AutoSize = True
        Me.AutoUpdateCheckBox.Font = New System.Drawing.Font("Malgun Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.AutoUpdateCheckBox.Location = New System.Drawing.Point(19, 346)
        Me.AutoUpdateCheckBox.Margin = New System.Windows.Forms.Padding(4)
        Me.AutoUpdateCheckBox.Name = "AutoUpdateCheckBox"
        Me.AutoUpdateCheckBox.Size = New System.Drawing.Size(604, 36)
        Me.AutoUpdateCheckBox.TabIndex = 20
        Me.AutoUpdateCheckBox.Text = "계산쟁이 실행 시 최신 버전을 자동으로 확인합니다."
        Me.AutoUpdateCheckBox.UseVisualStyleBackColor = True
        '
        'CurrentVersionLabel
        '
        Me.CurrentVersionLabel.AutoSize = True
        Me.CurrentVersionLabel.Font = New System.Drawing.Font("Malgun Gothic", 15.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.CurrentVersionLabel.Location = New System.Drawing.Point(398, 48)
        Me.CurrentVersionLabel.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.CurrentVersionLabel.Name = "CurrentVersionLabel"
        Me.CurrentVersionLabel.Size = New System.Drawing.Size(140, 54)
        Me.CurrentVersionLabel.TabIndex = 14
        Me.CurrentVersionLabel.Text = "Label1"
        '
        'LatestVersion
        '
        Me.LatestVersion.AutoSize = True
        Me.LatestVersion.Font = New System.Drawing.Font("Malgun Gothic", 10.125!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.LatestVersion.Location = New System.Drawing.Point(242, 118)
        Me.LatestVersion.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.LatestVersion.Name = "LatestVersion"
        Me.LatestVersion.Size = New System.Drawing.Size(134, 37)
        Me.LatestVersion.TabIndex = 17
        Me.LatestVersion.Text = "최신 버전"
        '
        'PercentLabel
        '
        Me.PercentLabel.AutoSize = True
        Me.PercentLabel.BackColor = System.Drawing.Color.Transparent
        Me.PercentLabel.Font = New System.Drawing.Font("Malgun Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.PercentLabel.Location = New System.Drawing.Point(23, 224)
        Me.PercentLabel.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.PercentLabel.Name = "PercentLabel"
        Me.PercentLabel.Size = New System.Drawing.Size(56, 32)
        Me.PercentLabel.TabIndex = 11
        Me.PercentLabel.Text = "0 %"
        '
        'StatusLabel
        '
        Me.StatusLabel.AutoSize = True
        Me.StatusLabel.BackColor = System.Drawing.Color.Transparent
        Me.StatusLabel.Font = New System.Drawing.Font("Malgun Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.StatusLabel.Location = New System.Drawing.Point(117, 224)
        Me.StatusLabel.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.StatusLabel.Name = "StatusLabel"
        Me.StatusLabel.Size = New System.Drawing.Size(647, 32)
        Me.StatusLabel.TabIndex = 12
        Me.StatusLabel.Text = "최신 버전이 확인되었습니다. 지금 업데이트 하시겠습니까?"
        '
        'LatestVersionLabel
        '
        Me.LatestVersionLabel.AutoSize = True
        Me.LatestVersionLabel.Font = New System.Drawing.Font("Malgun Gothic", 15.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.LatestVersionLabel.Location = New System.Drawing.Point(398, 108)
        Me.LatestVersionLabel.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.LatestVersionLabel.Name = "LatestVersionLabel"
        Me.LatestVersionLabel.Size = New System.Drawing.Size(140, 54)
        Me.LatestVersionLabel.TabIndex = 15
        Me.LatestVersionLabel.Text = "Label2"
        '
        'CurrentVersion
        '
        Me.CurrentVersion.AutoSize = True
        Me.CurrentVersion.Font = New System.Drawing.Font("Malgun Gothic", 10.125!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.CurrentVersion.Location = New System.Drawing.Point(242, 57)
        Me.CurrentVersion.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.CurrentVersion.Name = "CurrentVersion"
        Me.CurrentVersion.Size = New System.Drawing.Size(134, 37)
        Me.CurrentVersion.TabIndex = 16
        Me.CurrentVersion.Text = "현재 버전"
        '
        'TabPage2
        '
        Me.TabPage2.Controls.Add(Me.UpdateDetailsTextBox)
        Me.TabPage2.Font = New System.Drawing.Font("Malgun Gothic", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.TabPage2.Location = New System.Drawing.Point(8, 51)
        Me.TabPage2.Margin = New System.Windows.Forms.Padding(4)
        Me.TabPage2.Name = "TabPage2"
        Me.TabPage2.Padding = New System.Windows.Forms.Padding(4)
        Me.TabPage2.Size = New System.Drawing.Size(780, 390)
        Me.TabPage2.TabIndex = 1
        Me.TabPage2.Text = "새로운 기능"
        Me.TabPage2.UseVisualStyleBackColor = True
        '
        'UpdateDetailsTextBox
        '
        Me.UpdateDetailsTextBox.BackColor = System.Drawing.Color.White
        Me.UpdateDetailsTextBox.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.UpdateDetailsTextBox.Font = New System.Drawing.Font("Malgun Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.UpdateDetailsTextBox.Location = New System.Drawing.Point(0, 2)
        Me.UpdateDetailsTextBox.Margin = New System.Windows.Forms.Padding(4)
        Me.UpdateDetailsTextBox.Multiline = True
        Me.UpdateDetailsTextBox.Name = "UpdateDetailsTextBox"
        Me.UpdateDetailsTextBox.ReadOnly = True
        Me.UpdateDetailsTextBox.ScrollBars = System.Windows.Forms.ScrollBars.Both
        Me.UpdateDetailsTextBox.Size = New System.Drawing.Size(780, 390)
        Me.UpdateDetailsTextBox.TabIndex = 0
        '
        'TabPage3
        '
        Me.TabPage3.Controls.Add(Me.TermsOfUseTextBox)
        Me.TabPage3.Location = New System.Drawing.Point(8, 51)
        Me.TabPage3.Name = "TabPage3"
        Me.TabPage3.Size = New System.Drawing.Size(780, 390)
        Me.TabPage3.TabIndex = 2
        Me.TabPage3.Text = "개인정보 취급 방침"
        Me.TabPage3.UseVisualStyleBackColor = True
        '
        'TermsOfUseTextBox
        '
        Me.TermsOfUseTextBox.BackColor = System.Drawing.Color.White
        Me.TermsOfUseTextBox.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TermsOfUseTextBox.Font = New System.Drawing.Font("Malgun Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.TermsOfUseTextBox.Location = New System.Drawing.Point(0, 2)
        Me.TermsOfUseTextBox.Margin = New System.Windows.Forms.Padding(4)
        Me.TermsOfUseTextBox.Multiline = True
        Me.TermsOfUseTextBox.Name = "TermsOfUseTextBox"
        Me.TermsOfUseTextBox.ReadOnly = True
        Me.TermsOfUseTextBox.ScrollBars = System.Windows.Forms.ScrollBars.Both
        Me.TermsOfUseTextBox.Size = New System.Drawing.Size(780, 390)
        Me.TermsOfUseTextBox.TabIndex = 1
        '
        'CloseButton
        '
        Me.CloseButton.Font = New System.Drawing.Font("Malgun Gothic", 9.75!)
        Me.CloseButton.Location = New System.Drawing.Point(468, 473)
        Me.CloseButton.Margin = New System.Windows.Forms.Padding(4)
        Me.CloseButton.Name = "CloseButton"
        Me.CloseButton.Size = New System.Drawing.Size(140, 45)
        Me.CloseButton.TabIndex = 13
        Me.CloseButton.Text = "닫기"
        Me.CloseButton.UseVisualStyleBackColor = True
        '
        'UpdateButton
        '
        Me.UpdateButton.Font = New System.Drawing.Font("Malgun Gothic", 9.75!)
        Me.UpdateButton.Location = New System.Drawing.Point(220, 473)
        Me.UpdateButton.Margin = New System.Windows.Forms.Padding(4)
        Me.UpdateButton.Name = "UpdateButton"
        Me.UpdateButton.Size = New System.Drawing.Size(240, 45)
        Me.UpdateButton.TabIndex = 18
        Me.UpdateButton.Text = "업데이트"
        Me.UpdateButton.UseVisualStyleBackColor = True
        '
        'FrmUpdate
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(12.0!, 25.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(828, 529)
        Me.Controls.Add(Me.CloseButton)
        Me.Controls.Add(Me.UpdateTabControl)
        Me.Controls.Add(Me.UpdateButton)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Margin = New System.Windows.Forms.Padding(4)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "FrmUpdate"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "계산쟁이 업데이트"
        Me.TopMost = True
        Me.UpdateTabControl.ResumeLayout(False)
        Me.TabPage1.ResumeLayout(False)
        Me.TabPage1.PerformLayout()
        Me.TabPage2.ResumeLayout(False)
        Me.TabPage2.PerformLayout()
        Me.TabPage3.ResumeLayout(False)
        Me.TabPage3.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents UpdateTabControl As System.Windows.Forms.TabControl
    Friend WithEvents TabPage1 As System.Windows.Forms.TabPage
    Friend WithEvents AutoUpdateCheckBox As System.Windows.Forms.CheckBox
    Friend WithEvents CurrentVersionLabel As System.Windows.Forms.Label
    Friend WithEvents LatestVersion As System.Windows.Forms.Label
    Friend WithEvents LatestVersionLabel As System.Windows.Forms.Label
    Friend WithEvents CurrentVersion As System.Windows.Forms.Label
    Friend WithEvents TabPage2 As System.Windows.Forms.TabPage
    Friend WithEvents ProgressBar As System.Windows.Forms.ProgressBar
    Friend WithEvents UpdateButton As System.Windows.Forms.Button
    Friend WithEvents CloseButton As System.Windows.Forms.Button
    Friend WithEvents StatusLabel As System.Windows.Forms.Label
    Friend WithEvents PercentLabel As System.Windows.Forms.Label
    Friend WithEvents UpdateDetailsTextBox As System.Windows.Forms.TextBox
    Friend WithEvents TabPage3 As System.Windows.Forms.TabPage
    Friend WithEvents TermsOfUseTextBox As System.Windows.Forms.TextBox
End Class
