Partial Class MainForm
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(MainForm))
        Me.MenuStrip1 = New System.Windows.Forms.MenuStrip()
        Me.계산ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.초기화ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator2 = New System.Windows.Forms.ToolStripSeparator()
        Me.함수쟁이ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.통계쟁이ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator8 = New System.Windows.Forms.ToolStripSeparator()
        Me.날짜쟁이ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator1 = New System.Windows.Forms.ToolStripSeparator()
        Me.종료ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.편집ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.복사ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.붙여넣기ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator3 = New System.Windows.Forms.ToolStripSeparator()
        Me.한칸지우기ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.지우기ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator4 = New System.Windows.Forms.ToolStripSeparator()
        Me.히스토리삭제ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.보기ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.일반용ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.공학용ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator5 = New System.Windows.Forms.ToolStripSeparator()
        Me.천단위구분표시ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.창을항상위로ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.도움말ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.업데이트확인ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.개인정보취급방침ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.기술지원및피드백ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator6 = New System.Windows.Forms.ToolStripSeparator()
        Me.커피한잔ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator7 = New System.Windows.Forms.ToolStripSeparator()
        Me.계산쟁이정보ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.txtResult = New System.Windows.Forms.TextBox()
        Me.lblMemory = New System.Windows.Forms.Label()
        Me.lblOperator = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.txtEval = New System.Windows.Forms.TextBox()
        Me.Button1 = New System.Windows.Forms.Button()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.Button40 = New System.Windows.Forms.Button()
        Me.Button38 = New System.Windows.Forms.Button()
        Me.Button36 = New System.Windows.Forms.Button()
        Me.Button37 = New System.Windows.Forms.Button()
        Me.Button35 = New System.Windows.Forms.Button()
        Me.Button31 = New System.Windows.Forms.Button()
        Me.Button11 = New System.Windows.Forms.Button()
        Me.Button39 = New System.Windows.Forms.Button()
        Me.BtnNumF = New System.Windows.Forms.Button()
        Me.BtnNumE = New System.Windows.Forms.Button()
        Me.BtnNumD = New System.Windows.Forms.Button()
        Me.BtnNumC = New System.Windows.Forms.Button()
        Me.BtnNumB = New System.Windows.Forms.Button()
        Me.BtnNumA = New System.Windows.Forms.Button()
        Me.Button27 = New System.Windows.Forms.Button()
        Me.Button20 = New System.Windows.Forms.Button()
        Me.Button12 = New System.Windows.Forms.Button()
        Me.Button9 = New System.Windows.Forms.Button()
        Me.BtnNum0 = New System.Windows.Forms.Button()
        Me.Button14 = New System.Windows.Forms.Button()
        Me.Button26 = New System.Windows.Forms.Button()
        Me.Button21 = New System.Windows.Forms.Button()
        Me.Button19 = New System.Windows.Forms.Button()
        Me.BtnNum3 = New System.Windows.Forms.Button()
        Me.BtnNum2 = New System.Windows.Forms.Button()
        Me.BtnNum1 = New System.Windows.Forms.Button()
        Me.Button15 = New System.Windows.Forms.Button()
        Me.Button25 = New System.Windows.Forms.Button()
        Me.Button22 = New System.Windows.Forms.Button()
        Me.Button18 = New System.Windows.Forms.Button()
        Me.BtnNum6 = New System.Windows.Forms.Button()
        Me.BtnNum5 = New System.Windows.Forms.Button()
        Me.BtnNum4 = New System.Windows.Forms.Button()
        Me.Button17 = New System.Windows.Forms.Button()
        Me.Button24 = New System.Windows.Forms.Button()
        Me.Button23 = New System.Windows.Forms.Button()
        Me.Button13 = New System.Windows.Forms.Button()
        Me.BtnNum9 = New System.Windows.Forms.Button()
        Me.BtnNum8 = New System.Windows.Forms.Button()
        Me.BtnNum7 = New System.Windows.Forms.Button()
        Me.Button16 = New System.Windows.Forms.Button()
        Me.Button28 = New System.Windows.Forms.Button()
        Me.Button29 = New System.Windows.Forms.Button()
        Me.Button32 = New System.Windows.Forms.Button()
        Me.Button33 = New System.Windows.Forms.Button()
        Me.Button34 = New System.Windows.Forms.Button()
        Me.Button30 = New System.Windows.Forms.Button()
        Me.Button2 = New System.Windows.Forms.Button()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.RadioButton1 = New System.Windows.Forms.RadioButton()
        Me.RadioButton3 = New System.Windows.Forms.RadioButton()
        Me.RadioButton2 = New System.Windows.Forms.RadioButton()
        Me.RadioButton4 = New System.Windows.Forms.RadioButton()
        Me.GroupBox2 = New System.Windows.Forms.GroupBox()
        Me.RadioButton5 = New System.Windows.Forms.RadioButton()
        Me.RadioButton7 = New System.Windows.Forms.RadioButton()
        Me.RadioButton8 = New System.Windows.Forms.RadioButton()
        Me.StatusStrip1 = New System.Windows.Forms.StatusStrip()
        Me.ToolStripStatusLabel1 = New System.Windows.Forms.ToolStripStatusLabel()
        Me.ToolTip = New System.Windows.Forms.ToolTip(Me.components)
        Me.UpdateChecker = New System.ComponentModel.BackgroundWorker()
        Me.MenuStrip1.SuspendLayout()
        Me.Panel1.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        Me.StatusStrip1.SuspendLayout()
        Me.SuspendLayout()
        '
        'MenuStrip1
        '
        Me.MenuStrip1.AutoSize = False
        Me.MenuStrip1.Font = New System.Drawing.Font("Malgun Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.MenuStrip1.ImageScalingSize = New System.Drawing.Size(24, 24)
        Me.MenuStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.계산ToolStripMenuItem, Me.편집ToolStripMenuItem, Me.보기ToolStripMenuItem, Me.도움말ToolStripMenuItem})
        Me.MenuStrip1.Location = New System.Drawing.Point(0, 0)
        Me.MenuStrip1.Name = "MenuStrip1"
        Me.MenuStrip1.Padding = New System.Windows.Forms.Padding(7, 2, 0, 2)
        Me.MenuStrip1.RenderMode = System.Windows.Forms.ToolStripRenderMode.Professional
        Me.MenuStrip1.Size = New System.Drawing.Size(839, 45)
        Me.MenuStrip1.TabIndex = 0
        Me.MenuStrip1.Text = "MenuStrip1"
        '
        '계산ToolStripMenuItem
        '
        Me.계산ToolStripMenuItem.AutoSize = False
        Me.계산ToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.초기화ToolStripMenuItem, Me.ToolStripSeparator2, Me.함수쟁이ToolStripMenuItem, Me.통계쟁이ToolStripMenuItem, Me.ToolStripSeparator8, Me.날짜쟁이ToolStripMenuItem, Me.ToolStripSeparator1, Me.종료ToolStripMenuItem})
        Me.계산ToolStripMenuItem.Name = "계산ToolStripMenuItem"
        Me.계산ToolStripMenuItem.Size = New System.Drawing.Size(120, 40)
        Me.계산ToolStripMenuItem.Text = "계산"
        '
        '초기화ToolStripMenuItem
        '
        Me.초기화ToolStripMenuItem.Image = CType(resources.GetObject("초기화ToolStripMenuItem.Image"), System.Drawing.Image)
        Me.초기화ToolStripMenuItem.Name = "초기화ToolStripMenuItem"
        Me.초기화ToolStripMenuItem.ShortcutKeyDisplayString = "ESC"
        Me.초기화ToolStripMenuItem.Size = New System.Drawing.Size(312, 40)
        Me.초기화ToolStripMenuItem.Text = "초기화"
        '
        'ToolStripSeparator2
        '
        Me.ToolStripSeparator2.Name = "ToolStripSeparator2"
        Me.ToolStripSeparator2.Size = New System.Drawing.Size(309, 6)
        '
        '함수쟁이ToolStripMenuItem
        '
        Me.함수쟁이ToolStripMenuItem.Image = CType(resources.GetObject("함수쟁이ToolStripMenuItem.Image"), System.Drawing.Image)
        Me.함수쟁이ToolStripMenuItem.Name = "함수쟁이ToolStripMenuItem"
        Me.함수쟁이ToolStripMenuItem.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.F), System.Windows.Forms.Keys)
        Me.함수쟁이ToolStripMenuItem.Size = New System.Drawing.Size(312, 40)
        Me.함수쟁이ToolStripMenuItem.Text = "함수쟁이"
        '
        '통계쟁이ToolStripMenuItem
        '
        Me.통계쟁이ToolStripMenuItem.Image = CType(resources.GetObject("통계쟁이ToolStripMenuItem.Image"), System.Drawing.Image)
        Me.통계쟁이ToolStripMenuItem.Name = "통계쟁이ToolStripMenuItem"
        Me.통계쟁이ToolStripMenuItem.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.S), System.Windows.Forms.Keys)
        Me.통계쟁이ToolStripMenuItem.Size = New System.Drawing.Size(312, 40)
        Me.통계쟁이ToolStripMenuItem.Text = "통계쟁이"
        '
        'ToolStripSeparator8
        '
        Me.ToolStripSeparator8.Name = "ToolStripSeparator8"
        Me.ToolStripSeparator8.Size = New System.Drawing.Size(309, 6)
        '
        '날짜쟁이ToolStripMenuItem
        '
        Me.날짜쟁이ToolStripMenuItem.Image = CType(resources.GetObject("날짜쟁이ToolStripMenuItem.Image"), System.Drawing.Image)
        Me.날짜쟁이ToolStripMenuItem.Name = "날짜쟁이ToolStripMenuItem"
        Me.날짜쟁이ToolStripMenuItem.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.D), System.Windows.Forms.Keys)
        Me.날짜쟁이ToolStripMenuItem.Size = New System.Drawing.Size(312, 40)
        Me.날짜쟁이ToolStripMenuItem.Text = "날짜쟁이"
        '
        'ToolStripSeparator1
        '
        Me.ToolStripSeparator1.Name = "ToolStripSeparator1"
        Me.ToolStripSeparator1.Size = New System.Drawing.Size(309, 6)
        '
        '종료ToolStripMenuItem
        '
        Me.종료ToolStripMenuItem.Image = CType(resources.GetObject("종료ToolStripMenuItem.Image"), System.Drawing.Image)
        Me.종료ToolStripMenuItem.Name = "종료ToolStripMenuItem"
        Me.종료ToolStripMenuItem.ShortcutKeys = CType((System.Windows.Forms.Keys.Alt Or System.Windows.Forms.Keys.F4), System.Windows.Forms.Keys)
        Me.종료ToolStripMenuItem.Size = New System.Drawing.Size(312, 40)
        Me.종료ToolStripMenuItem.Text = "종료"
        '
        '편집ToolStripMenuItem
        '
        Me.편집ToolStripMenuItem.AutoSize = False
        Me.편집ToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.복사ToolStripMenuItem, Me.붙여넣기ToolStripMenuItem, Me.ToolStripSeparator3, Me.한칸지우기ToolStripMenuItem, Me.지우기ToolStripMenuItem, Me.ToolStripSeparator4, Me.히스토리삭제ToolStripMenuItem})
        Me.편집ToolStripMenuItem.Name = "편집ToolStripMenuItem"
        Me.편집ToolStripMenuItem.Size = New System.Drawing.Size(120, 40)
        Me.편집ToolStripMenuItem.Text = "편집"
        '
        '복사ToolStripMenuItem
        '
        Me.복사ToolStripMenuItem.Image = CType(resources.GetObject("복사ToolStripMenuItem.Image"), System.Drawing.Image)
        Me.복사ToolStripMenuItem.Name = "복사ToolStripMenuItem"
        Me.복사ToolStripMenuItem.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.C), System.Windows.Forms.Keys)
        Me.복사ToolStripMenuItem.Size = New System.Drawing.Size(399, 40)
        Me.복사ToolStripMenuItem.Text = "복사"
        '
        '붙여넣기ToolStripMenuItem
        '
        Me.붙여넣기ToolStripMenuItem.Image = CType(resources.GetObject("붙여넣기ToolStripMenuItem.Image"), System.Drawing.Image)
        Me.붙여넣기ToolStripMenuItem.Name = "붙여넣기ToolStripMenuItem"
        Me.붙여넣기ToolStripMenuItem.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.V), System.Windows.Forms.Keys)
        Me.붙여넣기ToolStripMenuItem.Size = New System.Drawing.Size(399, 40)
        Me.붙여넣기ToolStripMenuItem.Text = "붙여넣기"
        '
        'ToolStripSeparator3
        '
        Me.ToolStripSeparator3.Name = "ToolStripSeparator3"
        Me.ToolStripSeparator3.Size = New System.Drawing.Size(396, 6)
        '
        '한칸지우기ToolStripMenuItem
        '
        Me.한칸지우기ToolStripMenuItem.Image = CType(resources.GetObject("한칸지우기ToolStripMenuItem.Image"), System.Drawing.Image)
        Me.한칸지우기ToolStripMenuItem.Name = "한칸지우기ToolStripMenuItem"
        Me.한칸지우기ToolStripMenuItem.ShortcutKeyDisplayString = "Backspace"
        Me.한칸지우기ToolStripMenuItem.Size = New System.Drawing.Size(399, 40)
        Me.한칸지우기ToolStripMenuItem.Text = "한 칸 지우기"
        '
        '지우기ToolStripMenuItem
        '
        Me.지우기ToolStripMenuItem.Image = CType(resources.GetObject("지우기ToolStripMenuItem.Image"), System.Drawing.Image)
        Me.지우기ToolStripMenuItem.Name = "지우기ToolStripMenuItem"
        Me.지우기ToolStripMenuItem.ShortcutKeyDisplayString = "Delete"
        Me.지우기ToolStripMenuItem.Size = New System.Drawing.Size(399, 40)
        Me.지우기ToolStripMenuItem.Text = "지우기"
        '
        'ToolStripSeparator4
        '
        Me.ToolStripSeparator4.Name = "ToolStripSeparator4"
        Me.ToolStripSeparator4.Size = New System.Drawing.Size(396, 6)
        '
        '히스토리삭제ToolStripMenuItem
        '
        Me.히스토리삭제ToolStripMenuItem.Image = CType(resources.GetObject("히스토리삭제ToolStripMenuItem.Image"), System.Drawing.Image)
        Me.히스토리삭제ToolStripMenuItem.Name = "히스토리삭제ToolStripMenuItem"
        Me.히스토리삭제ToolStripMenuItem.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.H), System.Windows.Forms.Keys)
        Me.히스토리삭제ToolStripMenuItem.Size = New System.Drawing.Size(399, 40)
        Me.히스토리삭제ToolStripMenuItem.Text = "히스토리 삭제"
        '
        '보기ToolStripMenuItem
        '
        Me.보기ToolStripMenuItem.AutoSize = False
        Me.보기ToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.일반용ToolStripMenuItem, Me.공학용ToolStripMenuItem, Me.ToolStripSeparator5, Me.천단위구분표시ToolStripMenuItem, Me.창을항상위로ToolStripMenuItem})
        Me.보기ToolStripMenuItem.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.보기ToolStripMenuItem.Name = "보기ToolStripMenuItem"
        Me.보기ToolStripMenuItem.Size = New System.Drawing.Size(120, 40)
        Me.보기ToolStripMenuItem.Text = "보기"
        '
        '일반용ToolStripMenuItem
        '
        Me.일반용ToolStripMenuItem.Checked = True
        Me.일반용ToolStripMenuItem.CheckState = System.Windows.Forms.CheckState.Checked
        Me.일반용ToolStripMenuItem.Font = New System.Drawing.Font("Malgun Gothic", 9.75!)
        Me.일반용ToolStripMenuItem.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.일반용ToolStripMenuItem.Name = "일반용ToolStripMenuItem"
        Me.일반용ToolStripMenuItem.ShortcutKeys = CType((System.Windows.Forms.Keys.Alt Or System.Windows.Forms.Keys.LButton Or System.Windows.Forms.Keys.ShiftKey Or System.Windows.Forms.Keys.Space), System.Windows.Forms.Keys)
        Me.일반용ToolStripMenuItem.Size = New System.Drawing.Size(345, 40)
        Me.일반용ToolStripMenuItem.Text = "일반용"
        '
        '공학용ToolStripMenuItem
        '
        Me.공학용ToolStripMenuItem.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.공학용ToolStripMenuItem.Name = "공학용ToolStripMenuItem"
        Me.공학용ToolStripMenuItem.ShortcutKeys = CType((System.Windows.Forms.Keys.Alt Or System.Windows.Forms.Keys.RButton Or System.Windows.Forms.Keys.ShiftKey Or System.Windows.Forms.Keys.Space), System.Windows.Forms.Keys)
        Me.공학용ToolStripMenuItem.Size = New System.Drawing.Size(345, 40)
        Me.공학용ToolStripMenuItem.Text = "공학용"
        '
        'ToolStripSeparator5
        '
        Me.ToolStripSeparator5.Name = "ToolStripSeparator5"
        Me.ToolStripSeparator5.Size = New System.Drawing.Size(342, 6)
        '
        '천단위구분표시ToolStripMenuItem
        '
        Me.천단위구분표시ToolStripMenuItem.Checked = True
        Me.천단위구분표시ToolStripMenuItem.CheckState = System.Windows.Forms.CheckState.Checked
        Me.천단위구분표시ToolStripMenuItem.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.천단위구분표시ToolStripMenuItem.Name = "천단위구분표시ToolStripMenuItem"
        Me.천단위구분표시ToolStripMenuItem.Size = New System.Drawing.Size(345, 40)
        Me.천단위구분표시ToolStripMenuItem.Text = "천 단위 구분 표시"
        '
        '창을항상위로ToolStripMenuItem
        '
        Me.창을항상위로ToolStripMenuItem.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.창을항상위로ToolStripMenuItem.Name = "창을항상위로ToolStripMenuItem"
        Me.창을항상위로ToolStripMenuItem.ShortcutKeys = System.Windows.Forms.Keys.F11
        Me.창을항상위로ToolStripMenuItem.Size = New System.Drawing.Size(345, 40)
        Me.창을항상위로ToolStripMenuItem.Text = "창을 항상 위로"
        '
        '도움말ToolStripMenuItem
        '
        Me.도움말ToolStripMenuItem.AutoSize = False
        Me.도움말ToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.업데이트확인ToolStripMenuItem, Me.개인정보취급방침ToolStripMenuItem, Me.기술지원및피드백ToolStripMenuItem, Me.ToolStripSeparator6, Me.커피한잔ToolStripMenuItem, Me.ToolStripSeparator7, Me.계산쟁이정보ToolStripMenuItem})
        Me.도움말ToolStripMenuItem.Name = "도움말ToolStripMenuItem"
        Me.도움말ToolStripMenuItem.Size = New System.Drawing.Size(150, 40)
        Me.도움말ToolStripMenuItem.Text = "도움말"
        '
        '업데이트확인ToolStripMenuItem
        '
        Me.업데이트확인ToolStripMenuItem.Image = CType(resources.GetObject("업데이트확인ToolStripMenuItem.Image"), System.Drawing.Image)
        Me.업데이트확인ToolStripMenuItem.Name = "업데이트확인ToolStripMenuItem"
        Me.업데이트확인ToolStripMenuItem.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.U), System.Windows.Forms.Keys)
        Me.업데이트확인ToolStripMenuItem.Size = New System.Drawing.Size(489, 40)
        Me.업데이트확인ToolStripMenuItem.Text = "계산쟁이 업데이트"
        '
        '개인정보취급방침ToolStripMenuItem
        '
        Me.개인정보취급방침ToolStripMenuItem.Image = CType(resources.GetObject("개인정보취급방침ToolStripMenuItem.Image"), System.Drawing.Image)
        Me.개인정보취급방침ToolStripMenuItem.Name = "개인정보취급방침ToolStripMenuItem"
        Me.개인정보취급방침ToolStripMenuItem.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.P), System.Windows.Forms.Keys)
        Me.개인정보취급방침ToolStripMenuItem.Size = New System.Drawing.Size(489, 40)
        Me.개인정보취급방침ToolStripMenuItem.Text = "개인정보 취급 방침"
        '
        '기술지원및피드백ToolStripMenuItem
        '
        Me.기술지원및피드백ToolStripMenuItem.Image = CType(resources.GetObject("기술지원및피드백ToolStripMenuItem.Image"), System.Drawing.Image)
        Me.기술지원및피드백ToolStripMenuItem.Name = "기술지원및피드백ToolStripMenuItem"
        Me.기술지원및피드백ToolStripMenuItem.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.T), System.Windows.Forms.Keys)
        Me.기술지원및피드백ToolStripMenuItem.Size = New System.Drawing.Size(489, 40)
        Me.기술지원및피드백ToolStripMenuItem.Text = "기술 지원 및 피드백"
        '
        'ToolStripSeparator6
        '
        Me.ToolStripSeparator6.Name = "ToolStripSeparator6"
        Me.ToolStripSeparator6.Size = New System.Drawing.Size(486, 6)
        '
        '커피한잔ToolStripMenuItem
        '
        Me.커피한잔ToolStripMenuItem.Image = CType(resources.GetObject("커피한잔ToolStripMenuItem.Image"), System.Drawing.Image)
        Me.커피한잔ToolStripMenuItem.Name = "커피한잔ToolStripMenuItem"
        Me.커피한잔ToolStripMenuItem.Size = New System.Drawing.Size(489, 40)
        Me.커피한잔ToolStripMenuItem.Text = "개발자에게 커피 한 잔 기부하기"
        '
        'ToolStripSeparator7
        '
        Me.ToolStripSeparator7.Name = "ToolStripSeparator7"
        Me.ToolStripSeparator7.Size = New System.Drawing.Size(486, 6)
        '
        '계산쟁이정보ToolStripMenuItem
        '
        Me.계산쟁이정보ToolStripMenuItem.Image = CType(resources.GetObject("계산쟁이정보ToolStripMenuItem.Image"), System.Drawing.Image)
        Me.계산쟁이정보ToolStripMenuItem.Name = "계산쟁이정보ToolStripMenuItem"
        Me.계산쟁이정보ToolStripMenuItem.ShortcutKeys = System.Windows.Forms.Keys.F1
        Me.계산쟁이정보ToolStripMenuItem.Size = New System.Drawing.Size(489, 40)
        Me.계산쟁이정보ToolStripMenuItem.Text = "계산쟁이 정보"
        '
        'txtResult
        '
        Me.txtResult.Font = New System.Drawing.Font("Malgun Gothic", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtResult.Location = New System.Drawing.Point(25, 68)
        Me.txtResult.Name = "txtResult"
        Me.txtResult.Size = New System.Drawing.Size(791, 43)
        Me.txtResult.TabIndex = 1
        Me.txtResult.Text = "0."
        Me.txtResult.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'lblMemory
        '
        Me.lblMemory.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblMemory.Location = New System.Drawing.Point(25, 127)
        Me.lblMemory.Name = "lblMemory"
        Me.lblMemory.Size = New System.Drawing.Size(97, 40)
        Me.lblMemory.TabIndex = 2
        Me.lblMemory.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblOperator
        '
        Me.lblOperator.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblOperator.Location = New System.Drawing.Point(132, 127)
        Me.lblOperator.Name = "lblOperator"
        Me.lblOperator.Size = New System.Drawing.Size(97, 40)
        Me.lblOperator.TabIndex = 3
        Me.lblOperator.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Font = New System.Drawing.Font("Malgun Gothic", 10.125!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.Label3.Location = New System.Drawing.Point(236, 127)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(134, 37)
        Me.Label3.TabIndex = 4
        Me.Label3.Text = "수식 연산"
        '
        'txtEval
        '
        Me.txtEval.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.Suggest
        Me.txtEval.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.CustomSource
        Me.txtEval.Location = New System.Drawing.Point(376, 126)
        Me.txtEval.Name = "txtEval"
        Me.txtEval.Size = New System.Drawing.Size(332, 42)
        Me.txtEval.TabIndex = 1
        Me.ToolTip.SetToolTip(Me.txtEval, "수식 내에 알파벳 ""N"" 을 입력하시면" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "계산기 값을 참조하실 수 있습니다.")
        '
        'Button1
        '
        Me.Button1.Font = New System.Drawing.Font("Malgun Gothic", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button1.Location = New System.Drawing.Point(716, 123)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(100, 48)
        Me.Button1.TabIndex = 2
        Me.Button1.Text = "계산"
        Me.Button1.UseVisualStyleBackColor = True
        '
        'Panel1
        '
        Me.Panel1.Controls.Add(Me.Button40)
        Me.Panel1.Controls.Add(Me.Button38)
        Me.Panel1.Controls.Add(Me.Button36)
        Me.Panel1.Controls.Add(Me.Button37)
        Me.Panel1.Controls.Add(Me.Button35)
        Me.Panel1.Controls.Add(Me.Button31)
        Me.Panel1.Controls.Add(Me.Button11)
        Me.Panel1.Controls.Add(Me.Button39)
        Me.Panel1.Controls.Add(Me.BtnNumF)
        Me.Panel1.Controls.Add(Me.BtnNumE)
        Me.Panel1.Controls.Add(Me.BtnNumD)
        Me.Panel1.Controls.Add(Me.BtnNumC)
        Me.Panel1.Controls.Add(Me.BtnNumB)
        Me.Panel1.Controls.Add(Me.BtnNumA)
        Me.Panel1.Controls.Add(Me.Button27)
        Me.Panel1.Controls.Add(Me.Button20)
        Me.Panel1.Controls.Add(Me.Button12)
        Me.Panel1.Controls.Add(Me.Button9)
        Me.Panel1.Controls.Add(Me.BtnNum0)
        Me.Panel1.Controls.Add(Me.Button14)
        Me.Panel1.Controls.Add(Me.Button26)
        Me.Panel1.Controls.Add(Me.Button21)
        Me.Panel1.Controls.Add(Me.Button19)
        Me.Panel1.Controls.Add(Me.BtnNum3)
        Me.Panel1.Controls.Add(Me.BtnNum2)
        Me.Panel1.Controls.Add(Me.BtnNum1)
        Me.Panel1.Controls.Add(Me.Button15)
        Me.Panel1.Controls.Add(Me.Button25)
        Me.Panel1.Controls.Add(Me.Button22)
        Me.Panel1.Controls.Add(Me.Button18)
        Me.Panel1.Controls.Add(Me.BtnNum6)
        Me.Panel1.Controls.Add(Me.BtnNum5)
        Me.Panel1.Controls.Add(Me.BtnNum4)
        Me.Panel1.Controls.Add(Me.Button17)
        Me.Panel1.Controls.Add(Me.Button24)
        Me.Panel1.Controls.Add(Me.Button23)
        Me.Panel1.Controls.Add(Me.Button13)
        Me.Panel1.Controls.Add(Me.BtnNum9)
        Me.Panel1.Controls.Add(Me.BtnNum8)
        Me.Panel1.Controls.Add(Me.BtnNum7)
        Me.Panel1.Controls.Add(Me.Button16)
        Me.Panel1.Controls.Add(Me.Button28)
        Me.Panel1.Controls.Add(Me.Button29)
        Me.Panel1.Controls.Add(Me.Button32)
        Me.Panel1.Controls.Add(Me.Button33)
        Me.Panel1.Controls.Add(Me.Button34)
        Me.Panel1.Controls.Add(Me.Button30)
        Me.Panel1.Controls.Add(Me.Button2)
        Me.Panel1.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Panel1.Location = New System.Drawing.Point(17, 176)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(810, 397)
        Me.Panel1.TabIndex = 7
        '
        'Button40
        '
        Me.Button40.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.Button40.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button40.Location = New System.Drawing.Point(691, 479)
        Me.Button40.Name = "Button40"
        Me.Button40.Size = New System.Drawing.Size(108, 72)
        Me.Button40.TabIndex = 48
        Me.Button40.TabStop = False
        Me.Button40.Text = "eⁿ"
        Me.Button40.UseVisualStyleBackColor = True
        '
        'Button38
        '
        Me.Button38.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.Button38.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button38.Location = New System.Drawing.Point(577, 479)
        Me.Button38.Name = "Button38"
        Me.Button38.Size = New System.Drawing.Size(108, 72)
        Me.Button38.TabIndex = 47
        Me.Button38.TabStop = False
        Me.Button38.Text = "tan"
        Me.Button38.UseVisualStyleBackColor = True
        '
        'Button36
        '
        Me.Button36.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.Button36.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button36.Location = New System.Drawing.Point(463, 479)
        Me.Button36.Name = "Button36"
        Me.Button36.Size = New System.Drawing.Size(108, 72)
        Me.Button36.TabIndex = 46
        Me.Button36.TabStop = False
        Me.Button36.Text = "cos"
        Me.Button36.UseVisualStyleBackColor = True
        '
        'Button37
        '
        Me.Button37.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.Button37.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button37.Location = New System.Drawing.Point(349, 479)
        Me.Button37.Name = "Button37"
        Me.Button37.Size = New System.Drawing.Size(108, 72)
        Me.Button37.TabIndex = 45
        Me.Button37.TabStop = False
        Me.Button37.Text = "sin"
        Me.Button37.UseVisualStyleBackColor = True
        '
        'Button35
        '
        Me.Button35.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.Button35.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button35.Location = New System.Drawing.Point(235, 479)
        Me.Button35.Name = "Button35"
        Me.Button35.Size = New System.Drawing.Size(108, 72)
        Me.Button35.TabIndex = 44
        Me.Button35.TabStop = False
        Me.Button35.Text = "1/x"
        Me.Button35.UseVisualStyleBackColor = True
        '
        'Button31
        '
        Me.Button31.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.Button31.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button31.Location = New System.Drawing.Point(121, 479)
        Me.Button31.Name = "Button31"
        Me.Button31.Size = New System.Drawing.Size(108, 72)
        Me.Button31.TabIndex = 43
        Me.Button31.TabStop = False
        Me.Button31.Text = "π"
        Me.Button31.UseVisualStyleBackColor = True
        '
        'Button11
        '
        Me.Button11.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.Button11.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button11.Location = New System.Drawing.Point(7, 479)
        Me.Button11.Name = "Button11"
        Me.Button11.Size = New System.Drawing.Size(108, 72)
        Me.Button11.TabIndex = 42
        Me.Button11.TabStop = False
        Me.Button11.Text = "x!"
        Me.Button11.UseVisualStyleBackColor = True
        '
        'Button39
        '
        Me.Button39.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.Button39.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button39.Location = New System.Drawing.Point(691, 401)
        Me.Button39.Name = "Button39"
        Me.Button39.Size = New System.Drawing.Size(108, 72)
        Me.Button39.TabIndex = 41
        Me.Button39.TabStop = False
        Me.Button39.Text = "x²"
        Me.Button39.UseVisualStyleBackColor = True
        '
        'BtnNumF
        '
        Me.BtnNumF.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.BtnNumF.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnNumF.Location = New System.Drawing.Point(577, 401)
        Me.BtnNumF.Name = "BtnNumF"
        Me.BtnNumF.Size = New System.Drawing.Size(108, 72)
        Me.BtnNumF.TabIndex = 40
        Me.BtnNumF.TabStop = False
        Me.BtnNumF.Text = "F"
        Me.BtnNumF.UseVisualStyleBackColor = True
        '
        'BtnNumE
        '
        Me.BtnNumE.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.BtnNumE.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnNumE.Location = New System.Drawing.Point(463, 401)
        Me.BtnNumE.Name = "BtnNumE"
        Me.BtnNumE.Size = New System.Drawing.Size(108, 72)
        Me.BtnNumE.TabIndex = 39
        Me.BtnNumE.TabStop = False
        Me.BtnNumE.Text = "E"
        Me.BtnNumE.UseVisualStyleBackColor = True
        '
        'BtnNumD
        '
        Me.BtnNumD.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.BtnNumD.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnNumD.Location = New System.Drawing.Point(349, 401)
        Me.BtnNumD.Name = "BtnNumD"
        Me.BtnNumD.Size = New System.Drawing.Size(108, 72)
        Me.BtnNumD.TabIndex = 38
        Me.BtnNumD.TabStop = False
        Me.BtnNumD.Text = "D"
        Me.BtnNumD.UseVisualStyleBackColor = True
        '
        'BtnNumC
        '
        Me.BtnNumC.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.BtnNumC.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnNumC.Location = New System.Drawing.Point(235, 401)
        Me.BtnNumC.Name = "BtnNumC"
        Me.BtnNumC.Size = New System.Drawing.Size(108, 72)
        Me.BtnNumC.TabIndex = 37
        Me.BtnNumC.TabStop = False
        Me.BtnNumC.Text = "C"
        Me.BtnNumC.UseVisualStyleBackColor = True
        '
        'BtnNumB
        '
        Me.BtnNumB.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.BtnNumB.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnNumB.Location = New System.Drawing.Point(121, 401)
        Me.BtnNumB.Name = "BtnNumB"
        Me.BtnNumB.Size = New System.Drawing.Size(108, 72)
        Me.BtnNumB.TabIndex = 36
        Me.BtnNumB.TabStop = False
        Me.BtnNumB.Text = "B"
        Me.BtnNumB.UseVisualStyleBackColor = True
        '
        'BtnNumA
        '
        Me.BtnNumA.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.BtnNumA.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnNumA.Location = New System.Drawing.Point(7, 401)
        Me.BtnNumA.Name = "BtnNumA"
        Me.BtnNumA.Size = New System.Drawing.Size(108, 72)
        Me.BtnNumA.TabIndex = 35
        Me.BtnNumA.TabStop = False
        Me.BtnNumA.Text = "A"
        Me.BtnNumA.UseVisualStyleBackColor = True
        '
        'Button27
        '
        Me.Button27.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.Button27.Font = New System.Drawing.Font("Malgun Gothic", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button27.Location = New System.Drawing.Point(691, 319)
        Me.Button27.Name = "Button27"
        Me.Button27.Size = New System.Drawing.Size(108, 72)
        Me.Button27.TabIndex = 0
        Me.Button27.TabStop = False
        Me.Button27.Text = "←"
        Me.Button27.UseVisualStyleBackColor = True
        '
        'Button20
        '
        Me.Button20.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.Button20.Font = New System.Drawing.Font("Segoe UI", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button20.Location = New System.Drawing.Point(577, 319)
        Me.Button20.Name = "Button20"
        Me.Button20.Size = New System.Drawing.Size(108, 72)
        Me.Button20.TabIndex = 13
        Me.Button20.Text = "+"
        Me.Button20.UseVisualStyleBackColor = True
        '
        'Button12
        '
        Me.Button12.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.Button12.Font = New System.Drawing.Font("Segoe UI Semibold", 13.875!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button12.Location = New System.Drawing.Point(349, 319)
        Me.Button12.Name = "Button12"
        Me.Button12.Size = New System.Drawing.Size(222, 72)
        Me.Button12.TabIndex = 19
        Me.Button12.Text = "="
        Me.Button12.UseVisualStyleBackColor = True
        '
        'Button9
        '
        Me.Button9.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.Button9.Font = New System.Drawing.Font("Segoe UI Semibold", 13.875!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button9.Location = New System.Drawing.Point(235, 319)
        Me.Button9.Name = "Button9"
        Me.Button9.Size = New System.Drawing.Size(108, 72)
        Me.Button9.TabIndex = 31
        Me.Button9.Text = "."
        Me.Button9.UseVisualStyleBackColor = True
        '
        'BtnNum0
        '
        Me.BtnNum0.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.BtnNum0.Font = New System.Drawing.Font("Segoe UI Semibold", 15.875!, System.Drawing.FontStyle.Bold)
        Me.BtnNum0.Location = New System.Drawing.Point(121, 319)
        Me.BtnNum0.Name = "BtnNum0"
        Me.BtnNum0.Size = New System.Drawing.Size(108, 72)
        Me.BtnNum0.TabIndex = 3
        Me.BtnNum0.Text = "0"
        Me.BtnNum0.UseVisualStyleBackColor = True
        '
        'Button14
        '
        Me.Button14.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.Button14.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button14.Location = New System.Drawing.Point(7, 319)
        Me.Button14.Name = "Button14"
        Me.Button14.Size = New System.Drawing.Size(108, 72)
        Me.Button14.TabIndex = 21
        Me.Button14.Text = "C"
        Me.Button14.UseVisualStyleBackColor = True
        '
        'Button26
        '
        Me.Button26.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.Button26.Font = New System.Drawing.Font("Segoe UI", 9.75!)
        Me.Button26.Location = New System.Drawing.Point(691, 241)
        Me.Button26.Name = "Button26"
        Me.Button26.Size = New System.Drawing.Size(108, 72)
        Me.Button26.TabIndex = 0
        Me.Button26.TabStop = False
        Me.Button26.Text = "xⁿ"
        Me.Button26.UseVisualStyleBackColor = True
        '
        'Button21
        '
        Me.Button21.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.Button21.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button21.Location = New System.Drawing.Point(577, 241)
        Me.Button21.Name = "Button21"
        Me.Button21.Size = New System.Drawing.Size(108, 72)
        Me.Button21.TabIndex = 14
        Me.Button21.Text = "–"
        Me.Button21.UseVisualStyleBackColor = True
        '
        'Button19
        '
        Me.Button19.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.Button19.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button19.Location = New System.Drawing.Point(463, 241)
        Me.Button19.Name = "Button19"
        Me.Button19.Size = New System.Drawing.Size(108, 72)
        Me.Button19.TabIndex = 0
        Me.Button19.TabStop = False
        Me.Button19.Text = "sqrt"
        Me.Button19.UseVisualStyleBackColor = True
        '
        'BtnNum3
        '
        Me.BtnNum3.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.BtnNum3.Font = New System.Drawing.Font("Segoe UI Semibold", 15.875!, System.Drawing.FontStyle.Bold)
        Me.BtnNum3.Location = New System.Drawing.Point(349, 241)
        Me.BtnNum3.Name = "BtnNum3"
        Me.BtnNum3.Size = New System.Drawing.Size(108, 72)
        Me.BtnNum3.TabIndex = 6
        Me.BtnNum3.Text = "3"
        Me.BtnNum3.UseVisualStyleBackColor = True
        '
        'BtnNum2
        '
        Me.BtnNum2.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.BtnNum2.Font = New System.Drawing.Font("Segoe UI Semibold", 15.875!, System.Drawing.FontStyle.Bold)
        Me.BtnNum2.Location = New System.Drawing.Point(235, 241)
        Me.BtnNum2.Name = "BtnNum2"
        Me.BtnNum2.Size = New System.Drawing.Size(108, 72)
        Me.BtnNum2.TabIndex = 5
        Me.BtnNum2.Text = "2"
        Me.BtnNum2.UseVisualStyleBackColor = True
        '
        'BtnNum1
        '
        Me.BtnNum1.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.BtnNum1.Font = New System.Drawing.Font("Segoe UI Semibold", 15.875!, System.Drawing.FontStyle.Bold)
        Me.BtnNum1.Location = New System.Drawing.Point(121, 241)
        Me.BtnNum1.Name = "BtnNum1"
        Me.BtnNum1.Size = New System.Drawing.Size(108, 72)
        Me.BtnNum1.TabIndex = 4
        Me.BtnNum1.Text = "1"
        Me.BtnNum1.UseVisualStyleBackColor = True
        '
        'Button15
        '
        Me.Button15.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.Button15.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button15.Location = New System.Drawing.Point(7, 241)
        Me.Button15.Name = "Button15"
        Me.Button15.Size = New System.Drawing.Size(108, 72)
        Me.Button15.TabIndex = 20
        Me.Button15.Text = "CE"
        Me.Button15.UseVisualStyleBackColor = True
        '
        'Button25
        '
        Me.Button25.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.Button25.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button25.Location = New System.Drawing.Point(691, 163)
        Me.Button25.Name = "Button25"
        Me.Button25.Size = New System.Drawing.Size(108, 72)
        Me.Button25.TabIndex = 0
        Me.Button25.TabStop = False
        Me.Button25.Text = ">>"
        Me.Button25.UseVisualStyleBackColor = True
        '
        'Button22
        '
        Me.Button22.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.Button22.Font = New System.Drawing.Font("Segoe UI", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button22.Location = New System.Drawing.Point(577, 163)
        Me.Button22.Name = "Button22"
        Me.Button22.Size = New System.Drawing.Size(108, 72)
        Me.Button22.TabIndex = 15
        Me.Button22.Text = "×"
        Me.Button22.UseVisualStyleBackColor = True
        '
        'Button18
        '
        Me.Button18.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.Button18.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button18.Location = New System.Drawing.Point(463, 163)
        Me.Button18.Name = "Button18"
        Me.Button18.Size = New System.Drawing.Size(108, 72)
        Me.Button18.TabIndex = 0
        Me.Button18.TabStop = False
        Me.Button18.Text = "%"
        Me.Button18.UseVisualStyleBackColor = True
        '
        'BtnNum6
        '
        Me.BtnNum6.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.BtnNum6.Font = New System.Drawing.Font("Segoe UI Semibold", 15.875!, System.Drawing.FontStyle.Bold)
        Me.BtnNum6.Location = New System.Drawing.Point(349, 163)
        Me.BtnNum6.Name = "BtnNum6"
        Me.BtnNum6.Size = New System.Drawing.Size(108, 72)
        Me.BtnNum6.TabIndex = 9
        Me.BtnNum6.Text = "6"
        Me.BtnNum6.UseVisualStyleBackColor = True
        '
        'BtnNum5
        '
        Me.BtnNum5.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.BtnNum5.Font = New System.Drawing.Font("Segoe UI Semibold", 15.875!, System.Drawing.FontStyle.Bold)
        Me.BtnNum5.Location = New System.Drawing.Point(235, 163)
        Me.BtnNum5.Name = "BtnNum5"
        Me.BtnNum5.Size = New System.Drawing.Size(108, 72)
        Me.BtnNum5.TabIndex = 8
        Me.BtnNum5.Text = "5"
        Me.BtnNum5.UseVisualStyleBackColor = True
        '
        'BtnNum4
        '
        Me.BtnNum4.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.BtnNum4.Font = New System.Drawing.Font("Segoe UI Semibold", 15.875!, System.Drawing.FontStyle.Bold)
        Me.BtnNum4.Location = New System.Drawing.Point(121, 163)
        Me.BtnNum4.Name = "BtnNum4"
        Me.BtnNum4.Size = New System.Drawing.Size(108, 72)
        Me.BtnNum4.TabIndex = 7
        Me.BtnNum4.Text = "4"
        Me.BtnNum4.UseVisualStyleBackColor = True
        '
        'Button17
        '
        Me.Button17.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.Button17.Font = New System.Drawing.Font("Segoe UI", 9.75!)
        Me.Button17.Location = New System.Drawing.Point(7, 163)
        Me.Button17.Name = "Button17"
        Me.Button17.Size = New System.Drawing.Size(108, 72)
        Me.Button17.TabIndex = 0
        Me.Button17.TabStop = False
        Me.Button17.Text = "+/–"
        Me.Button17.UseVisualStyleBackColor = True
        '
        'Button24
        '
        Me.Button24.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.Button24.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button24.Location = New System.Drawing.Point(691, 85)
        Me.Button24.Name = "Button24"
        Me.Button24.Size = New System.Drawing.Size(108, 72)
        Me.Button24.TabIndex = 0
        Me.Button24.TabStop = False
        Me.Button24.Text = "<<"
        Me.Button24.UseVisualStyleBackColor = True
        '
        'Button23
        '
        Me.Button23.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.Button23.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button23.Location = New System.Drawing.Point(577, 85)
        Me.Button23.Name = "Button23"
        Me.Button23.Size = New System.Drawing.Size(108, 72)
        Me.Button23.TabIndex = 16
        Me.Button23.Text = "/"
        Me.Button23.UseVisualStyleBackColor = True
        '
        'Button13
        '
        Me.Button13.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.Button13.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button13.Location = New System.Drawing.Point(463, 85)
        Me.Button13.Name = "Button13"
        Me.Button13.Size = New System.Drawing.Size(108, 72)
        Me.Button13.TabIndex = 0
        Me.Button13.TabStop = False
        Me.Button13.Text = "int"
        Me.Button13.UseVisualStyleBackColor = True
        '
        'BtnNum9
        '
        Me.BtnNum9.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.BtnNum9.Font = New System.Drawing.Font("Segoe UI Semibold", 15.875!, System.Drawing.FontStyle.Bold)
        Me.BtnNum9.Location = New System.Drawing.Point(349, 85)
        Me.BtnNum9.Name = "BtnNum9"
        Me.BtnNum9.Size = New System.Drawing.Size(108, 72)
        Me.BtnNum9.TabIndex = 12
        Me.BtnNum9.Text = "9"
        Me.BtnNum9.UseVisualStyleBackColor = True
        '
        'BtnNum8
        '
        Me.BtnNum8.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.BtnNum8.Font = New System.Drawing.Font("Segoe UI Semibold", 15.875!, System.Drawing.FontStyle.Bold)
        Me.BtnNum8.Location = New System.Drawing.Point(235, 85)
        Me.BtnNum8.Name = "BtnNum8"
        Me.BtnNum8.Size = New System.Drawing.Size(108, 72)
        Me.BtnNum8.TabIndex = 11
        Me.BtnNum8.Text = "8"
        Me.BtnNum8.UseVisualStyleBackColor = True
        '
        'BtnNum7
        '
        Me.BtnNum7.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.BtnNum7.Font = New System.Drawing.Font("Segoe UI Semibold", 15.875!, System.Drawing.FontStyle.Bold)
        Me.BtnNum7.Location = New System.Drawing.Point(121, 85)
        Me.BtnNum7.Name = "BtnNum7"
        Me.BtnNum7.Size = New System.Drawing.Size(108, 72)
        Me.BtnNum7.TabIndex = 10
        Me.BtnNum7.Text = "7"
        Me.BtnNum7.UseVisualStyleBackColor = True
        '
        'Button16
        '
        Me.Button16.Enabled = False
        Me.Button16.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.Button16.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button16.Location = New System.Drawing.Point(7, 85)
        Me.Button16.Name = "Button16"
        Me.Button16.Size = New System.Drawing.Size(108, 72)
        Me.Button16.TabIndex = 0
        Me.Button16.TabStop = False
        Me.Button16.Text = "MR"
        Me.Button16.UseVisualStyleBackColor = True
        '
        'Button28
        '
        Me.Button28.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.Button28.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button28.Location = New System.Drawing.Point(691, 7)
        Me.Button28.Name = "Button28"
        Me.Button28.Size = New System.Drawing.Size(108, 72)
        Me.Button28.TabIndex = 0
        Me.Button28.TabStop = False
        Me.Button28.Text = "\"
        Me.Button28.UseVisualStyleBackColor = True
        '
        'Button29
        '
        Me.Button29.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.Button29.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button29.Location = New System.Drawing.Point(577, 7)
        Me.Button29.Name = "Button29"
        Me.Button29.Size = New System.Drawing.Size(108, 72)
        Me.Button29.TabIndex = 17
        Me.Button29.Text = "mod"
        Me.Button29.UseVisualStyleBackColor = True
        '
        'Button32
        '
        Me.Button32.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.Button32.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button32.Location = New System.Drawing.Point(463, 7)
        Me.Button32.Name = "Button32"
        Me.Button32.Size = New System.Drawing.Size(108, 72)
        Me.Button32.TabIndex = 0
        Me.Button32.TabStop = False
        Me.Button32.Text = "AVE(M)"
        Me.Button32.UseVisualStyleBackColor = True
        '
        'Button33
        '
        Me.Button33.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.Button33.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button33.Location = New System.Drawing.Point(349, 7)
        Me.Button33.Name = "Button33"
        Me.Button33.Size = New System.Drawing.Size(108, 72)
        Me.Button33.TabIndex = 0
        Me.Button33.TabStop = False
        Me.Button33.Text = "M–"
        Me.Button33.UseVisualStyleBackColor = True
        '
        'Button34
        '
        Me.Button34.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.Button34.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button34.Location = New System.Drawing.Point(235, 7)
        Me.Button34.Name = "Button34"
        Me.Button34.Size = New System.Drawing.Size(108, 72)
        Me.Button34.TabIndex = 0
        Me.Button34.TabStop = False
        Me.Button34.Text = "M+"
        Me.Button34.UseVisualStyleBackColor = True
        '
        'Button30
        '
        Me.Button30.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.Button30.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button30.Location = New System.Drawing.Point(121, 7)
        Me.Button30.Name = "Button30"
        Me.Button30.Size = New System.Drawing.Size(108, 72)
        Me.Button30.TabIndex = 0
        Me.Button30.TabStop = False
        Me.Button30.Text = "MS"
        Me.Button30.UseVisualStyleBackColor = True
        '
        'Button2
        '
        Me.Button2.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.Button2.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button2.Location = New System.Drawing.Point(7, 7)
        Me.Button2.Name = "Button2"
        Me.Button2.Size = New System.Drawing.Size(108, 72)
        Me.Button2.TabIndex = 0
        Me.Button2.TabStop = False
        Me.Button2.Text = "MC"
        Me.Button2.UseVisualStyleBackColor = True
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.RadioButton1)
        Me.GroupBox1.Controls.Add(Me.RadioButton3)
        Me.GroupBox1.Controls.Add(Me.RadioButton2)
        Me.GroupBox1.Controls.Add(Me.RadioButton4)
        Me.GroupBox1.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.GroupBox1.Location = New System.Drawing.Point(24, 167)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(447, 80)
        Me.GroupBox1.TabIndex = 8
        Me.GroupBox1.TabStop = False
        '
        'RadioButton1
        '
        Me.RadioButton1.Appearance = System.Windows.Forms.Appearance.Button
        Me.RadioButton1.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.RadioButton1.Location = New System.Drawing.Point(333, 26)
        Me.RadioButton1.Name = "RadioButton1"
        Me.RadioButton1.Size = New System.Drawing.Size(105, 45)
        Me.RadioButton1.TabIndex = 6
        Me.RadioButton1.TabStop = True
        Me.RadioButton1.Text = "BIN"
        Me.RadioButton1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.RadioButton1.UseVisualStyleBackColor = True
        '
        'RadioButton3
        '
        Me.RadioButton3.Appearance = System.Windows.Forms.Appearance.Button
        Me.RadioButton3.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.RadioButton3.Location = New System.Drawing.Point(225, 26)
        Me.RadioButton3.Name = "RadioButton3"
        Me.RadioButton3.Size = New System.Drawing.Size(105, 45)
        Me.RadioButton3.TabIndex = 5
        Me.RadioButton3.TabStop = True
        Me.RadioButton3.Text = "OCT"
        Me.RadioButton3.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.RadioButton3.UseVisualStyleBackColor = True
        '
        'RadioButton2
        '
        Me.RadioButton2.Appearance = System.Windows.Forms.Appearance.Button
        Me.RadioButton2.Checked = True
        Me.RadioButton2.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.RadioButton2.Location = New System.Drawing.Point(117, 26)
        Me.RadioButton2.Name = "RadioButton2"
        Me.RadioButton2.Size = New System.Drawing.Size(105, 45)
        Me.RadioButton2.TabIndex = 4
        Me.RadioButton2.TabStop = True
        Me.RadioButton2.Text = "DEC"
        Me.RadioButton2.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.RadioButton2.UseVisualStyleBackColor = True
        '
        'RadioButton4
        '
        Me.RadioButton4.Appearance = System.Windows.Forms.Appearance.Button
        Me.RadioButton4.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.RadioButton4.Location = New System.Drawing.Point(9, 26)
        Me.RadioButton4.Name = "RadioButton4"
        Me.RadioButton4.Size = New System.Drawing.Size(105, 45)
        Me.RadioButton4.TabIndex = 3
        Me.RadioButton4.TabStop = True
        Me.RadioButton4.Text = "HEX"
        Me.RadioButton4.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.RadioButton4.UseVisualStyleBackColor = True
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.RadioButton5)
        Me.GroupBox2.Controls.Add(Me.RadioButton7)
        Me.GroupBox2.Controls.Add(Me.RadioButton8)
        Me.GroupBox2.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.GroupBox2.Location = New System.Drawing.Point(478, 167)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(338, 80)
        Me.GroupBox2.TabIndex = 9
        Me.GroupBox2.TabStop = False
        '
        'RadioButton5
        '
        Me.RadioButton5.Appearance = System.Windows.Forms.Appearance.Button
        Me.RadioButton5.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.RadioButton5.Location = New System.Drawing.Point(225, 26)
        Me.RadioButton5.Name = "RadioButton5"
        Me.RadioButton5.Size = New System.Drawing.Size(105, 45)
        Me.RadioButton5.TabIndex = 2
        Me.RadioButton5.TabStop = True
        Me.RadioButton5.Text = "GRA"
        Me.RadioButton5.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.RadioButton5.UseVisualStyleBackColor = True
        '
        'RadioButton7
        '
        Me.RadioButton7.Appearance = System.Windows.Forms.Appearance.Button
        Me.RadioButton7.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.RadioButton7.Location = New System.Drawing.Point(117, 26)
        Me.RadioButton7.Name = "RadioButton7"
        Me.RadioButton7.Size = New System.Drawing.Size(105, 45)
        Me.RadioButton7.TabIndex = 1
        Me.RadioButton7.Text = "RAD"
        Me.RadioButton7.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.RadioButton7.UseVisualStyleBackColor = True
        '
        'RadioButton8
        '
        Me.RadioButton8.Appearance = System.Windows.Forms.Appearance.Button
        Me.RadioButton8.Checked = True
        Me.RadioButton8.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.RadioButton8.Location = New System.Drawing.Point(9, 26)
        Me.RadioButton8.Name = "RadioButton8"
        Me.RadioButton8.Size = New System.Drawing.Size(105, 45)
        Me.RadioButton8.TabIndex = 0
        Me.RadioButton8.TabStop = True
        Me.RadioButton8.Text = "DEG"
        Me.RadioButton8.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.RadioButton8.UseVisualStyleBackColor = True
        '
        'StatusStrip1
        '
        Me.StatusStrip1.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(122, Byte), Integer), CType(CType(204, Byte), Integer))
        Me.StatusStrip1.ImageScalingSize = New System.Drawing.Size(24, 24)
        Me.StatusStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripStatusLabel1})
        Me.StatusStrip1.Location = New System.Drawing.Point(0, 587)
        Me.StatusStrip1.Name = "StatusStrip1"
        Me.StatusStrip1.Size = New System.Drawing.Size(839, 42)
        Me.StatusStrip1.SizingGrip = False
        Me.StatusStrip1.TabIndex = 10
        Me.StatusStrip1.Text = "StatusStrip1"
        '
        'ToolStripStatusLabel1
        '
        Me.ToolStripStatusLabel1.AutoSize = False
        Me.ToolStripStatusLabel1.Font = New System.Drawing.Font("Malgun Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ToolStripStatusLabel1.ForeColor = System.Drawing.Color.White
        Me.ToolStripStatusLabel1.Name = "ToolStripStatusLabel1"
        Me.ToolStripStatusLabel1.Size = New System.Drawing.Size(836, 37)
        Me.ToolStripStatusLabel1.Text = "계산하시려면 계산 식을 입력하신 후 스페이스 바를 누르세요."
        Me.ToolStripStatusLabel1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'ToolTip
        '
        Me.ToolTip.AutoPopDelay = 10000
        Me.ToolTip.InitialDelay = 500
        Me.ToolTip.ReshowDelay = 100
        '
        'MainForm
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(15.0!, 36.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.ClientSize = New System.Drawing.Size(839, 629)
        Me.Controls.Add(Me.StatusStrip1)
        Me.Controls.Add(Me.Panel1)
        Me.Controls.Add(Me.Button1)
        Me.Controls.Add(Me.txtEval)
        Me.Controls.Add(Me.lblOperator)
        Me.Controls.Add(Me.lblMemory)
        Me.Controls.Add(Me.txtResult)
        Me.Controls.Add(Me.MenuStrip1)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.GroupBox1)
        Me.Controls.Add(Me.GroupBox2)
        Me.Font = New System.Drawing.Font("Malgun Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.KeyPreview = True
        Me.MainMenuStrip = Me.MenuStrip1
        Me.MaximizeBox = False
        Me.Name = "MainForm"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "계산쟁이"
        Me.MenuStrip1.ResumeLayout(False)
        Me.MenuStrip1.PerformLayout()
        Me.Panel1.ResumeLayout(False)
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox2.ResumeLayout(False)
        Me.StatusStrip1.ResumeLayout(False)
        Me.StatusStrip1.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

End Class
