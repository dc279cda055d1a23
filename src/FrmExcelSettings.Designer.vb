Imports System.ComponentModel

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FrmExcelSettings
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
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FrmExcelSettings))
        Me.TableLayoutPanel1 = New System.Windows.Forms.TableLayoutPanel()
        Me.OK_Button = New System.Windows.Forms.Button()
        Me.Cancel_Button = New System.Windows.Forms.Button()
        Me.SUMCheckBox = New System.Windows.Forms.CheckBox()
        Me.STDEVCheckBox = New System.Windows.Forms.CheckBox()
        Me.STDEVPCheckBox = New System.Windows.Forms.CheckBox()
        Me.AVERAGECheckBox = New System.Windows.Forms.CheckBox()
        Me.GEOMEANCheckBox = New System.Windows.Forms.CheckBox()
        Me.HARMEANCheckBox = New System.Windows.Forms.CheckBox()
        Me.MINCheckBox = New System.Windows.Forms.CheckBox()
        Me.MEDCheckBox = New System.Windows.Forms.CheckBox()
        Me.MAXCheckBox = New System.Windows.Forms.CheckBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.VARPCheckBox = New System.Windows.Forms.CheckBox()
        Me.VARCheckBox = New System.Windows.Forms.CheckBox()
        Me.MODECheckBox = New System.Windows.Forms.CheckBox()
        Me.Button1 = New System.Windows.Forms.Button()
        Me.Warning = New System.Windows.Forms.ErrorProvider(Me.components)
        Me.TableLayoutPanel1.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        CType(Me.Warning, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'TableLayoutPanel1
        '
        Me.TableLayoutPanel1.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TableLayoutPanel1.ColumnCount = 2
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 50.34483!))
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 49.65517!))
        Me.TableLayoutPanel1.Controls.Add(Me.OK_Button, 0, 0)
        Me.TableLayoutPanel1.Controls.Add(Me.Cancel_Button, 1, 0)
        Me.TableLayoutPanel1.Location = New System.Drawing.Point(788, 422)
        Me.TableLayoutPanel1.Margin = New System.Windows.Forms.Padding(6)
        Me.TableLayoutPanel1.Name = "TableLayoutPanel1"
        Me.TableLayoutPanel1.RowCount = 1
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TableLayoutPanel1.Size = New System.Drawing.Size(290, 56)
        Me.TableLayoutPanel1.TabIndex = 0
        '
        'OK_Button
        '
        Me.OK_Button.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.OK_Button.Font = New System.Drawing.Font("Malgun Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.OK_Button.Location = New System.Drawing.Point(6, 6)
        Me.OK_Button.Margin = New System.Windows.Forms.Padding(6)
        Me.OK_Button.Name = "OK_Button"
        Me.OK_Button.Size = New System.Drawing.Size(133, 44)
        Me.OK_Button.TabIndex = 0
        Me.OK_Button.Text = "확인"
        '
        'Cancel_Button
        '
        Me.Cancel_Button.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.Cancel_Button.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.Cancel_Button.Font = New System.Drawing.Font("Malgun Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Cancel_Button.Location = New System.Drawing.Point(153, 6)
        Me.Cancel_Button.Margin = New System.Windows.Forms.Padding(6)
        Me.Cancel_Button.Name = "Cancel_Button"
        Me.Cancel_Button.Size = New System.Drawing.Size(129, 44)
        Me.Cancel_Button.TabIndex = 1
        Me.Cancel_Button.Text = "취소"
        '
        'SUMCheckBox
        '
        Me.SUMCheckBox.Checked = True
        Me.SUMCheckBox.CheckState = System.Windows.Forms.CheckState.Checked
        Me.SUMCheckBox.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.SUMCheckBox.Font = New System.Drawing.Font("Malgun Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.SUMCheckBox.Location = New System.Drawing.Point(42, 50)
        Me.SUMCheckBox.Margin = New System.Windows.Forms.Padding(6)
        Me.SUMCheckBox.Name = "SUMCheckBox"
        Me.SUMCheckBox.Size = New System.Drawing.Size(266, 48)
        Me.SUMCheckBox.TabIndex = 1
        Me.SUMCheckBox.Text = "합계"
        Me.SUMCheckBox.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.SUMCheckBox.UseVisualStyleBackColor = True
        '
        'STDEVCheckBox
        '
        Me.STDEVCheckBox.Checked = True
        Me.STDEVCheckBox.CheckState = System.Windows.Forms.CheckState.Checked
        Me.STDEVCheckBox.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.STDEVCheckBox.Font = New System.Drawing.Font("Malgun Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.STDEVCheckBox.Location = New System.Drawing.Point(378, 110)
        Me.STDEVCheckBox.Margin = New System.Windows.Forms.Padding(6)
        Me.STDEVCheckBox.Name = "STDEVCheckBox"
        Me.STDEVCheckBox.Size = New System.Drawing.Size(266, 48)
        Me.STDEVCheckBox.TabIndex = 2
        Me.STDEVCheckBox.Text = "표준편차 [표본]"
        Me.STDEVCheckBox.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.STDEVCheckBox.UseVisualStyleBackColor = True
        '
        'STDEVPCheckBox
        '
        Me.STDEVPCheckBox.Checked = True
        Me.STDEVPCheckBox.CheckState = System.Windows.Forms.CheckState.Checked
        Me.STDEVPCheckBox.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.STDEVPCheckBox.Font = New System.Drawing.Font("Malgun Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.STDEVPCheckBox.Location = New System.Drawing.Point(714, 110)
        Me.STDEVPCheckBox.Margin = New System.Windows.Forms.Padding(6)
        Me.STDEVPCheckBox.Name = "STDEVPCheckBox"
        Me.STDEVPCheckBox.Size = New System.Drawing.Size(266, 48)
        Me.STDEVPCheckBox.TabIndex = 3
        Me.STDEVPCheckBox.Text = "표준편차 [모집단]"
        Me.STDEVPCheckBox.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.STDEVPCheckBox.UseVisualStyleBackColor = True
        '
        'AVERAGECheckBox
        '
        Me.AVERAGECheckBox.Checked = True
        Me.AVERAGECheckBox.CheckState = System.Windows.Forms.CheckState.Checked
        Me.AVERAGECheckBox.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.AVERAGECheckBox.Font = New System.Drawing.Font("Malgun Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.AVERAGECheckBox.Location = New System.Drawing.Point(378, 50)
        Me.AVERAGECheckBox.Margin = New System.Windows.Forms.Padding(6)
        Me.AVERAGECheckBox.Name = "AVERAGECheckBox"
        Me.AVERAGECheckBox.Size = New System.Drawing.Size(266, 48)
        Me.AVERAGECheckBox.TabIndex = 4
        Me.AVERAGECheckBox.Text = "평균"
        Me.AVERAGECheckBox.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.AVERAGECheckBox.UseVisualStyleBackColor = True
        '
        'GEOMEANCheckBox
        '
        Me.GEOMEANCheckBox.Checked = True
        Me.GEOMEANCheckBox.CheckState = System.Windows.Forms.CheckState.Checked
        Me.GEOMEANCheckBox.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.GEOMEANCheckBox.Font = New System.Drawing.Font("Malgun Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GEOMEANCheckBox.Location = New System.Drawing.Point(714, 50)
        Me.GEOMEANCheckBox.Margin = New System.Windows.Forms.Padding(6)
        Me.GEOMEANCheckBox.Name = "GEOMEANCheckBox"
        Me.GEOMEANCheckBox.Size = New System.Drawing.Size(266, 48)
        Me.GEOMEANCheckBox.TabIndex = 5
        Me.GEOMEANCheckBox.Text = "기하평균"
        Me.GEOMEANCheckBox.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.GEOMEANCheckBox.UseVisualStyleBackColor = True
        '
        'HARMEANCheckBox
        '
        Me.HARMEANCheckBox.Checked = True
        Me.HARMEANCheckBox.CheckState = System.Windows.Forms.CheckState.Checked
        Me.HARMEANCheckBox.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.HARMEANCheckBox.Font = New System.Drawing.Font("Malgun Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.HARMEANCheckBox.Location = New System.Drawing.Point(42, 110)
        Me.HARMEANCheckBox.Margin = New System.Windows.Forms.Padding(6)
        Me.HARMEANCheckBox.Name = "HARMEANCheckBox"
        Me.HARMEANCheckBox.Size = New System.Drawing.Size(266, 48)
        Me.HARMEANCheckBox.TabIndex = 6
        Me.HARMEANCheckBox.Text = "조화평균"
        Me.HARMEANCheckBox.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.HARMEANCheckBox.UseVisualStyleBackColor = True
        '
        'MINCheckBox
        '
        Me.MINCheckBox.Checked = True
        Me.MINCheckBox.CheckState = System.Windows.Forms.CheckState.Checked
        Me.MINCheckBox.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.MINCheckBox.Font = New System.Drawing.Font("Malgun Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.MINCheckBox.Location = New System.Drawing.Point(42, 229)
        Me.MINCheckBox.Margin = New System.Windows.Forms.Padding(6)
        Me.MINCheckBox.Name = "MINCheckBox"
        Me.MINCheckBox.Size = New System.Drawing.Size(266, 48)
        Me.MINCheckBox.TabIndex = 7
        Me.MINCheckBox.Text = "최소값"
        Me.MINCheckBox.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.MINCheckBox.UseVisualStyleBackColor = True
        '
        'MEDCheckBox
        '
        Me.MEDCheckBox.Checked = True
        Me.MEDCheckBox.CheckState = System.Windows.Forms.CheckState.Checked
        Me.MEDCheckBox.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.MEDCheckBox.Font = New System.Drawing.Font("Malgun Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.MEDCheckBox.Location = New System.Drawing.Point(378, 229)
        Me.MEDCheckBox.Margin = New System.Windows.Forms.Padding(6)
        Me.MEDCheckBox.Name = "MEDCheckBox"
        Me.MEDCheckBox.Size = New System.Drawing.Size(266, 48)
        Me.MEDCheckBox.TabIndex = 8
        Me.MEDCheckBox.Text = "중간값"
        Me.MEDCheckBox.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.MEDCheckBox.UseVisualStyleBackColor = True
        '
        'MAXCheckBox
        '
        Me.MAXCheckBox.Checked = True
        Me.MAXCheckBox.CheckState = System.Windows.Forms.CheckState.Checked
        Me.MAXCheckBox.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.MAXCheckBox.Font = New System.Drawing.Font("Malgun Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.MAXCheckBox.Location = New System.Drawing.Point(714, 229)
        Me.MAXCheckBox.Margin = New System.Windows.Forms.Padding(6)
        Me.MAXCheckBox.Name = "MAXCheckBox"
        Me.MAXCheckBox.Size = New System.Drawing.Size(266, 48)
        Me.MAXCheckBox.TabIndex = 9
        Me.MAXCheckBox.Text = "최대값"
        Me.MAXCheckBox.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.MAXCheckBox.UseVisualStyleBackColor = True
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Malgun Gothic", 10.125!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.Label1.Location = New System.Drawing.Point(16, 23)
        Me.Label1.Margin = New System.Windows.Forms.Padding(6, 0, 6, 0)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(581, 37)
        Me.Label1.TabIndex = 10
        Me.Label1.Text = "엑셀 파일에 표시할 통계 함수들을 선택하세요."
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.VARPCheckBox)
        Me.GroupBox1.Controls.Add(Me.VARCheckBox)
        Me.GroupBox1.Controls.Add(Me.MODECheckBox)
        Me.GroupBox1.Controls.Add(Me.SUMCheckBox)
        Me.GroupBox1.Controls.Add(Me.STDEVCheckBox)
        Me.GroupBox1.Controls.Add(Me.HARMEANCheckBox)
        Me.GroupBox1.Controls.Add(Me.MAXCheckBox)
        Me.GroupBox1.Controls.Add(Me.GEOMEANCheckBox)
        Me.GroupBox1.Controls.Add(Me.STDEVPCheckBox)
        Me.GroupBox1.Controls.Add(Me.MEDCheckBox)
        Me.GroupBox1.Controls.Add(Me.AVERAGECheckBox)
        Me.GroupBox1.Controls.Add(Me.MINCheckBox)
        Me.GroupBox1.Font = New System.Drawing.Font("Malgun Gothic", 10.125!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.GroupBox1.Location = New System.Drawing.Point(30, 85)
        Me.GroupBox1.Margin = New System.Windows.Forms.Padding(6)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Padding = New System.Windows.Forms.Padding(6)
        Me.GroupBox1.Size = New System.Drawing.Size(1038, 310)
        Me.GroupBox1.TabIndex = 11
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "통계 함수 선택"
        '
        'VARPCheckBox
        '
        Me.VARPCheckBox.Checked = True
        Me.VARPCheckBox.CheckState = System.Windows.Forms.CheckState.Checked
        Me.VARPCheckBox.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.VARPCheckBox.Font = New System.Drawing.Font("Malgun Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.VARPCheckBox.Location = New System.Drawing.Point(378, 169)
        Me.VARPCheckBox.Margin = New System.Windows.Forms.Padding(6)
        Me.VARPCheckBox.Name = "VARPCheckBox"
        Me.VARPCheckBox.Size = New System.Drawing.Size(266, 48)
        Me.VARPCheckBox.TabIndex = 12
        Me.VARPCheckBox.Text = "분산 [모집단]"
        Me.VARPCheckBox.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.VARPCheckBox.UseVisualStyleBackColor = True
        '
        'VARCheckBox
        '
        Me.VARCheckBox.Checked = True
        Me.VARCheckBox.CheckState = System.Windows.Forms.CheckState.Checked
        Me.VARCheckBox.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.VARCheckBox.Font = New System.Drawing.Font("Malgun Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.VARCheckBox.Location = New System.Drawing.Point(42, 169)
        Me.VARCheckBox.Margin = New System.Windows.Forms.Padding(6)
        Me.VARCheckBox.Name = "VARCheckBox"
        Me.VARCheckBox.Size = New System.Drawing.Size(266, 48)
        Me.VARCheckBox.TabIndex = 11
        Me.VARCheckBox.Text = "분산 [표본]"
        Me.VARCheckBox.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.VARCheckBox.UseVisualStyleBackColor = True
        '
        'MODECheckBox
        '
        Me.MODECheckBox.Checked = True
        Me.MODECheckBox.CheckState = System.Windows.Forms.CheckState.Checked
        Me.MODECheckBox.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.MODECheckBox.Font = New System.Drawing.Font("Malgun Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Warning.SetIconPadding(Me.MODECheckBox, -60)
        Me.MODECheckBox.Location = New System.Drawing.Point(714, 169)
        Me.MODECheckBox.Margin = New System.Windows.Forms.Padding(6)
        Me.MODECheckBox.Name = "MODECheckBox"
        Me.MODECheckBox.Size = New System.Drawing.Size(266, 48)
        Me.MODECheckBox.TabIndex = 10
        Me.MODECheckBox.Text = "최빈값"
        Me.MODECheckBox.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.MODECheckBox.UseVisualStyleBackColor = True
        '
        'Button1
        '
        Me.Button1.Font = New System.Drawing.Font("Malgun Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button1.Location = New System.Drawing.Point(30, 428)
        Me.Button1.Margin = New System.Windows.Forms.Padding(6)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(184, 44)
        Me.Button1.TabIndex = 12
        Me.Button1.Text = "초기화"
        Me.Button1.UseVisualStyleBackColor = True
        '
        'Warning
        '
        Me.Warning.BlinkRate = 500
        Me.Warning.BlinkStyle = System.Windows.Forms.ErrorBlinkStyle.AlwaysBlink
        Me.Warning.ContainerControl = Me
        Me.Warning.Icon = CType(resources.GetObject("Warning.Icon"), System.Drawing.Icon)
        '
        'FrmExcelSettings
        '
        Me.AcceptButton = Me.OK_Button
        Me.AutoScaleDimensions = New System.Drawing.SizeF(12.0!, 25.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.CancelButton = Me.Cancel_Button
        Me.ClientSize = New System.Drawing.Size(1098, 498)
        Me.Controls.Add(Me.Button1)
        Me.Controls.Add(Me.GroupBox1)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.TableLayoutPanel1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Margin = New System.Windows.Forms.Padding(6)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "FrmExcelSettings"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "엑셀 연동 설정"
        Me.TableLayoutPanel1.ResumeLayout(False)
        Me.GroupBox1.ResumeLayout(False)
        CType(Me.Warning, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents TableLayoutPanel1 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents OK_Button As System.Windows.Forms.Button
    Friend WithEvents Cancel_Button As System.Windows.Forms.Button
    Friend WithEvents SUMCheckBox As System.Windows.Forms.CheckBox
    Friend WithEvents STDEVCheckBox As System.Windows.Forms.CheckBox
    Friend WithEvents STDEVPCheckBox As System.Windows.Forms.CheckBox
    Friend WithEvents AVERAGECheckBox As System.Windows.Forms.CheckBox
    Friend WithEvents GEOMEANCheckBox As System.Windows.Forms.CheckBox
    Friend WithEvents HARMEANCheckBox As System.Windows.Forms.CheckBox
    Friend WithEvents MINCheckBox As System.Windows.Forms.CheckBox
    Friend WithEvents MEDCheckBox As System.Windows.Forms.CheckBox
    Friend WithEvents MAXCheckBox As System.Windows.Forms.CheckBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents Button1 As System.Windows.Forms.Button
    Friend WithEvents Warning As System.Windows.Forms.ErrorProvider
    Friend WithEvents MODECheckBox As System.Windows.Forms.CheckBox
    Friend WithEvents VARPCheckBox As System.Windows.Forms.CheckBox
    Friend WithEvents VARCheckBox As System.Windows.Forms.CheckBox

End Class
