''' <summary>
''' Lets the user choose which of twelve statistics are turned on, and keeps a snapshot so that only
''' OK keeps the changes. Load copies the twelve boxes into excelFuncSettings. FormClosing copies
''' them back unless DialogResult is OK. Button1 checks or unchecks all the boxes at once. Every
''' box's CheckedChanged handler calls ButtonLabelChange, so the button's caption follows whether
''' all twelve are checked. MODE's handler also shows or clears a warning about long processing
''' time.
''' </summary>
Public Class FrmExcelSettings

    ''' <summary>
    ''' One slot per statistic, indices 0 to 11, in a fixed order: SUM, AVERAGE, GEOMEAN, HARMEAN,
    ''' STDEV, STDEVP, VAR, VARP, MODE, MIN, MED, MAX. Load and FormClosing depend on this order, so
    ''' a new checkbox needs a new slot in both places.
    ''' </summary>
    Private excelFuncSettings(11) As Boolean

    Private Sub OK_Button_Click(sender As Object, e As EventArgs) Handles OK_Button.Click
        ' Setting DialogResult before Close makes FrmExcelSettings_FormClosing skip the restore,
        ' so the boxes stay as the user left them.
        DialogResult = Windows.Forms.DialogResult.OK
        Close()
    End Sub

    ''' <summary>
    ''' Escape also lands here, because the form's CancelButton is this button. Closing without OK
    ''' puts the boxes back in FrmExcelSettings_FormClosing.
    ''' </summary>
    Private Sub Cancel_Button_Click(sender As Object, e As EventArgs) Handles Cancel_Button.Click
        DialogResult = Windows.Forms.DialogResult.Cancel
        Close()
    End Sub

    ''' <summary>
    ''' Cancel and the window's close box both put the boxes back; only OK keeps the changes. Each
    ''' assignment raises CheckedChanged, which refreshes the toggle label and the MODE warning.
    ''' </summary>
    Private Sub FrmExcelSettings_FormClosing(sender As Object, e As FormClosingEventArgs) Handles MyBase.FormClosing
        ' Any other result falls through to the restore below, including None when the form is
        ' closed without either button.
        If DialogResult = Windows.Forms.DialogResult.OK Then Exit Sub
        ' These indices must match the slot order documented on excelFuncSettings and used in
        ' FrmExcelSettings_Load. A mismatched slot would put one box's saved value onto another.
        SUMCheckBox.Checked = excelFuncSettings(0)
        AVERAGECheckBox.Checked = excelFuncSettings(1)
        GEOMEANCheckBox.Checked = excelFuncSettings(2)
        HARMEANCheckBox.Checked = excelFuncSettings(3)
        STDEVCheckBox.Checked = excelFuncSettings(4)
        STDEVPCheckBox.Checked = excelFuncSettings(5)
        VARCheckBox.Checked = excelFuncSettings(6)
        VARPCheckBox.Checked = excelFuncSettings(7)
        MODECheckBox.Checked = excelFuncSettings(8)
        MINCheckBox.Checked = excelFuncSettings(9)
        MEDCheckBox.Checked = excelFuncSettings(10)
        MAXCheckBox.Checked = excelFuncSettings(11)
    End Sub

    ''' <summary>
    ''' Toggles all the boxes. If all twelve are checked it unchecks them; otherwise it checks all
    ''' twelve, so a partial selection is filled in rather than cleared. For example, with eleven
    ''' checked and MAX unchecked, the Else branch runs and every box ends up checked.
    ''' </summary>
    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click
        ' This is the same condition ButtonLabelChange tests, so the action taken always matches
        ' the caption the button is showing.
        If SUMCheckBox.CheckState = CheckState.Checked And
            AVERAGECheckBox.CheckState = CheckState.Checked And
            GEOMEANCheckBox.CheckState = CheckState.Checked And
            HARMEANCheckBox.CheckState = CheckState.Checked And
            STDEVCheckBox.CheckState = CheckState.Checked And
            STDEVPCheckBox.CheckState = CheckState.Checked And
            VARCheckBox.CheckState = CheckState.Checked And
            VARPCheckBox.CheckState = CheckState.Checked And
            MODECheckBox.CheckState = CheckState.Checked And
            MINCheckBox.CheckState = CheckState.Checked And
            MEDCheckBox.CheckState = CheckState.Checked And
            MAXCheckBox.CheckState = CheckState.Checked Then

            ' Each assignment raises that box's CheckedChanged, so ButtonLabelChange runs after
            ' every line. The caption switches to the select-all text after the first line,
            ' because from then on not every box is checked. The MODE line also clears the
            ' warning.
            SUMCheckBox.CheckState = CheckState.Unchecked
            AVERAGECheckBox.CheckState = CheckState.Unchecked
            GEOMEANCheckBox.CheckState = CheckState.Unchecked
            HARMEANCheckBox.CheckState = CheckState.Unchecked
            STDEVCheckBox.CheckState = CheckState.Unchecked
            STDEVPCheckBox.CheckState = CheckState.Unchecked
            VARCheckBox.CheckState = CheckState.Unchecked
            VARPCheckBox.CheckState = CheckState.Unchecked
            MODECheckBox.CheckState = CheckState.Unchecked
            MINCheckBox.CheckState = CheckState.Unchecked
            MEDCheckBox.CheckState = CheckState.Unchecked
            MAXCheckBox.CheckState = CheckState.Unchecked


        Else
            ' Boxes that are already checked raise no CheckedChanged. The caption reaches the
            ' reset text only when the last unchecked box is set. This order differs from the slot
            ' order of excelFuncSettings, which is harmless here because nothing is indexed.
            SUMCheckBox.CheckState = CheckState.Checked
            AVERAGECheckBox.CheckState = CheckState.Checked
            STDEVCheckBox.CheckState = CheckState.Checked
            STDEVPCheckBox.CheckState = CheckState.Checked
            GEOMEANCheckBox.CheckState = CheckState.Checked
            HARMEANCheckBox.CheckState = CheckState.Checked
            VARCheckBox.CheckState = CheckState.Checked
            VARPCheckBox.CheckState = CheckState.Checked
            MODECheckBox.CheckState = CheckState.Checked
            MINCheckBox.CheckState = CheckState.Checked
            MEDCheckBox.CheckState = CheckState.Checked
            MAXCheckBox.CheckState = CheckState.Checked

        End If
    End Sub

    ''' <summary>
    ''' Shows the reset caption when all twelve boxes are checked and the select-all caption
    ''' otherwise. Every box's CheckedChanged handler calls it, so the caption stays current after
    ''' single clicks, the toggle and the restore in FormClosing.
    ''' </summary>
    Private Sub ButtonLabelChange()
        If SUMCheckBox.CheckState = CheckState.Checked And
            AVERAGECheckBox.CheckState = CheckState.Checked And
            GEOMEANCheckBox.CheckState = CheckState.Checked And
            HARMEANCheckBox.CheckState = CheckState.Checked And
            STDEVCheckBox.CheckState = CheckState.Checked And
            STDEVPCheckBox.CheckState = CheckState.Checked And
            VARCheckBox.CheckState = CheckState.Checked And
            VARPCheckBox.CheckState = CheckState.Checked And
            MODECheckBox.CheckState = CheckState.Checked And
            MINCheckBox.CheckState = CheckState.Checked And
            MEDCheckBox.CheckState = CheckState.Checked And
            MAXCheckBox.CheckState = CheckState.Checked Then
            Button1.Text = "초기화"

        Else
            Button1.Text = "전체 선택"
        End If
    End Sub

    ''' <summary>
    ''' Takes the snapshot that FormClosing restores when the dialog is not closed with OK. It reads
    ''' whatever the boxes hold when Load runs, which is before the user has edited anything.
    ''' </summary>
    Private Sub FrmExcelSettings_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        excelFuncSettings(0) = SUMCheckBox.Checked
        excelFuncSettings(1) = AVERAGECheckBox.Checked
        excelFuncSettings(2) = GEOMEANCheckBox.Checked
        excelFuncSettings(3) = HARMEANCheckBox.Checked
        excelFuncSettings(4) = STDEVCheckBox.Checked
        excelFuncSettings(5) = STDEVPCheckBox.Checked
        excelFuncSettings(6) = VARCheckBox.Checked
        excelFuncSettings(7) = VARPCheckBox.Checked
        excelFuncSettings(8) = MODECheckBox.Checked
        excelFuncSettings(9) = MINCheckBox.Checked
        excelFuncSettings(10) = MEDCheckBox.Checked
        excelFuncSettings(11) = MAXCheckBox.Checked
    End Sub

    ''' <summary>
    ''' Besides refreshing the caption, this shows a warning beside MODE while it is checked, saying
    ''' processing can take longer when there is a lot of data.
    ''' </summary>
    Private Sub MODECheckBox_CheckedChanged(sender As Object, e As EventArgs) Handles MODECheckBox.CheckedChanged
        ButtonLabelChange()
        If MODECheckBox.CheckState = CheckState.Checked Then
            Warning.SetError(MODECheckBox, "데이터가 많을 경우 처리 시간이" & vbCrLf & "길어질 수 있습니다.")
        Else
            ' Clear removes every error the Warning provider holds, not only MODE's. MODE's is the
            ' only error this form ever sets.
            Warning.Clear()
        End If


    End Sub

    ''' <summary>
    ''' Each remaining handler only refreshes the caption. A new checkbox needs a handler like these
    ''' too, or the caption can go stale after that box is clicked.
    ''' </summary>
    Private Sub SUMCheckBox_CheckedChanged(sender As Object, e As EventArgs) Handles SUMCheckBox.CheckedChanged
        ButtonLabelChange()
    End Sub

    Private Sub AVERAGECheckBox_CheckedChanged(sender As Object, e As EventArgs) Handles AVERAGECheckBox.CheckedChanged
        ButtonLabelChange()
    End Sub

    Private Sub GEOMEANCheckBox_CheckedChanged(sender As Object, e As EventArgs) Handles GEOMEANCheckBox.CheckedChanged
        ButtonLabelChange()
    End Sub

    Private Sub HARMEANCheckBox_CheckedChanged(sender As Object, e As EventArgs) Handles HARMEANCheckBox.CheckedChanged
        ButtonLabelChange()
    End Sub

    Private Sub STDEVCheckBox_CheckedChanged(sender As Object, e As EventArgs) Handles STDEVCheckBox.CheckedChanged
        ButtonLabelChange()
    End Sub

    Private Sub STDEVPCheckBox_CheckedChanged(sender As Object, e As EventArgs) Handles STDEVPCheckBox.CheckedChanged
        ButtonLabelChange()
    End Sub

    Private Sub VARCheckBox_CheckedChanged(sender As Object, e As EventArgs) Handles VARCheckBox.CheckedChanged
        ButtonLabelChange()
    End Sub

    Private Sub VARPCheckBox_CheckedChanged(sender As Object, e As EventArgs) Handles VARPCheckBox.CheckedChanged
        ButtonLabelChange()
    End Sub

    Private Sub MINCheckBox_CheckedChanged(sender As Object, e As EventArgs) Handles MINCheckBox.CheckedChanged
        ButtonLabelChange()
    End Sub

    Private Sub MEDCheckBox_CheckedChanged(sender As Object, e As EventArgs) Handles MEDCheckBox.CheckedChanged
        ButtonLabelChange()
    End Sub

    Private Sub MAXCheckBox_CheckedChanged(sender As Object, e As EventArgs) Handles MAXCheckBox.CheckedChanged
        ButtonLabelChange()
    End Sub
End Class
