<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FrmDate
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
        Me.FromLabel = New System.Windows.Forms.Label()
        Me.FromDateTimePicker = New System.Windows.Forms.DateTimePicker()
        Me.ToLabel = New System.Windows.Forms.Label()
        Me.ToDateTimePicker = New System.Windows.Forms.DateTimePicker()
        Me.DaysLabel = New System.Windows.Forms.Label()
        Me.SuspendLayout()
        '
        'FromLabel
        '
        Me.FromLabel.Location = New System.Drawing.Point(12, 15)
        Me.FromLabel.Name = "FromLabel"
        Me.FromLabel.Size = New System.Drawing.Size(80, 23)
        Me.FromLabel.TabIndex = 0
        Me.FromLabel.Text = "시작 날짜"
        '
        'FromDateTimePicker
        '
        Me.FromDateTimePicker.Location = New System.Drawing.Point(100, 12)
        Me.FromDateTimePicker.Name = "FromDateTimePicker"
        Me.FromDateTimePicker.Size = New System.Drawing.Size(270, 23)
        Me.FromDateTimePicker.TabIndex = 1
        '
        'ToLabel
        '
        Me.ToLabel.Location = New System.Drawing.Point(12, 50)
        Me.ToLabel.Name = "ToLabel"
        Me.ToLabel.Size = New System.Drawing.Size(80, 23)
        Me.ToLabel.TabIndex = 2
        Me.ToLabel.Text = "끝 날짜"
        '
        'ToDateTimePicker
        '
        Me.ToDateTimePicker.Location = New System.Drawing.Point(100, 47)
        Me.ToDateTimePicker.Name = "ToDateTimePicker"
        Me.ToDateTimePicker.Size = New System.Drawing.Size(270, 23)
        Me.ToDateTimePicker.TabIndex = 3
        '
        'DaysLabel
        '
        Me.DaysLabel.Location = New System.Drawing.Point(12, 85)
        Me.DaysLabel.Name = "DaysLabel"
        Me.DaysLabel.Size = New System.Drawing.Size(358, 23)
        Me.DaysLabel.TabIndex = 4
        Me.DaysLabel.Text = "0 일"
        '
        'FrmDate
        '
        Me.ClientSize = New System.Drawing.Size(384, 120)
        Me.Controls.Add(Me.FromLabel)
        Me.Controls.Add(Me.FromDateTimePicker)
        Me.Controls.Add(Me.ToLabel)
        Me.Controls.Add(Me.ToDateTimePicker)
        Me.Controls.Add(Me.DaysLabel)
        Me.Font = New System.Drawing.Font("Malgun Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.MaximizeBox = False
        Me.Name = "FrmDate"
        Me.Text = "날짜쟁이"
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents FromLabel As System.Windows.Forms.Label
    Friend WithEvents FromDateTimePicker As System.Windows.Forms.DateTimePicker
    Friend WithEvents ToLabel As System.Windows.Forms.Label
    Friend WithEvents ToDateTimePicker As System.Windows.Forms.DateTimePicker
    Friend WithEvents DaysLabel As System.Windows.Forms.Label
End Class
