Imports Pnp.GlobalStuff

Partial Public Class config
    Inherits System.Windows.Forms.Form

#Region "Robot and alerter pages"
    ''' <summary>
    ''' The robot's settings as read from the settings file; the pages edit it until OK saves it.
    ''' </summary>
    Private fRobot As Robot

    ''' <summary>
    ''' Fills the robot and alerter pages from the robot's settings.
    ''' </summary>
    Private Sub LoadRobotPage()
        fRobot = New Robot(clsGlobal.MySettings.FileNameConfig)
        CheckBox1.Checked = fRobot.Enable
        rbMycall1.Checked = fRobot.MyCallCount = 1
        rbMycall2.Checked = fRobot.MyCallCount = 2
        rbMycall3.Checked = fRobot.MyCallCount = 3
        rbDxCall2.Checked = fRobot.DxCallCount = 2
        rbDxcall3.Checked = fRobot.DxCallCount = 3
        QRUPeriod.Value = Math.Max(QRUPeriod.Minimum, Math.Min(QRUPeriod.Maximum, fRobot.QRUPeriod))
        txtTXDelay.Text = fRobot.TXDelay.ToString
        txtRobotPreamble.Text = fRobot.Preamble
        sbShowDebug.Checked = fRobot.ShowDebug
        For Each rb As RadioButton In New RadioButton() {rbNone, rbWaveFile, rbMessageBox, rbComPort, rbSpeaker}
            rb.Checked = CInt(rb.Tag) = fRobot.AlertType
        Next
        gbWaveFile.Enabled = rbWaveFile.Checked
        gbComPort.Enabled = rbComPort.Checked
        txtAlertWaveFile.Text = fRobot.AlertWaveFile
        cboAlertComPort.Items.Clear()
        cboAlertComPort.Items.AddRange(clsGlobal.comports)
        cboAlertComPort.Text = fRobot.AlertComPort
        cbAlertRTS.Checked = fRobot.AlertRTS
        cbAlertDTR.Checked = fRobot.AlertDTR
    End Sub

    ''' <summary>
    ''' Stores the robot and alerter pages back into the robot's settings.
    ''' </summary>
    Private Sub SaveRobotPage()
        txtTXDelay_Leave(txtTXDelay, Nothing)
        txtRobotPreamble_Leave(txtRobotPreamble, Nothing)
        fRobot.TXDelay = CInt(txtTXDelay.Text)
        fRobot.QRUPeriod = CInt(QRUPeriod.Value)
        fRobot.Preamble = txtRobotPreamble.Text
        StoreAlert()
        fRobot.Save()
        ' The running program takes the new robot settings at once.
        For Each f As Form In Application.OpenForms
            If TypeOf f Is Main Then
                CType(f, Main).MyRobot = New Robot(clsGlobal.MySettings.FileNameConfig)
                CType(f, Main).mnuEnableRobot.Checked = fRobot.Enable
            End If
        Next
    End Sub

    Private Sub StoreAlert()
        fRobot.AlertWaveFile = txtAlertWaveFile.Text
        fRobot.AlertComPort = cboAlertComPort.Text
        fRobot.AlertRTS = cbAlertRTS.Checked
        fRobot.AlertDTR = cbAlertDTR.Checked
    End Sub

    Private Sub CheckBox1_Click(ByVal sender As Object, ByVal e As EventArgs) Handles CheckBox1.Click
        fRobot.Enable = CheckBox1.Checked
    End Sub

    Private Sub sbShowDebug_Click(ByVal sender As Object, ByVal e As EventArgs) Handles sbShowDebug.Click
        fRobot.ShowDebug = sbShowDebug.Checked
    End Sub

    Private Sub rbMycall_Click(ByVal sender As Object, ByVal e As EventArgs) Handles rbMycall1.Click, rbMycall2.Click, rbMycall3.Click
        fRobot.MyCallCount = CInt(CType(sender, RadioButton).Tag)
    End Sub

    Private Sub rbDxCall_Click(ByVal sender As Object, ByVal e As EventArgs) Handles rbDxCall2.Click, rbDxcall3.Click
        fRobot.DxCallCount = CInt(CType(sender, RadioButton).Tag)
    End Sub

    ''' <summary>
    ''' The alert type is the Tag of the button (None has none: 0); its own settings box opens.
    ''' </summary>
    Private Sub rbAlert_Click(ByVal sender As Object, ByVal e As EventArgs) Handles rbNone.Click, rbWaveFile.Click, rbMessageBox.Click, rbComPort.Click, rbSpeaker.Click
        fRobot.AlertType = CInt(CType(sender, RadioButton).Tag)
        gbWaveFile.Enabled = rbWaveFile.Checked
        gbComPort.Enabled = rbComPort.Checked
    End Sub

    ''' <summary>Restore Default of the reply text.</summary>
    Private Sub Button1_Click(ByVal sender As Object, ByVal e As EventArgs) Handles Button1.Click
        fRobot.ReplyText = Robot.DefaultReply.Replace("<LF>", vbCrLf)
    End Sub

    ''' <summary>Restore Default of the preamble.</summary>
    Private Sub Button2_Click(ByVal sender As Object, ByVal e As EventArgs) Handles Button2.Click
        txtRobotPreamble.Text = Robot.DefaultPreamble
    End Sub

    Private Sub btnEdit_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnEdit.Click
        Using form As Viewer = New Viewer
            form.Text = "Robot Reply Text"
            form.TextBox1.ReadOnly = False
            form.TextBox1.Text = fRobot.ReplyText
            form.ShowDialog(Me)
            fRobot.ReplyText = form.TextBox1.Text
        End Using
    End Sub

    Private Sub btnTest_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnTest.Click
        StoreAlert()
        fRobot.Alert("Robot alert test")
    End Sub

    Private Sub btnBrowse_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnBrowse.Click
        Using dlg As New OpenFileDialog
            dlg.Filter = "Wave files (*.wav)|*.wav|All files (*.*)|*.*"
            dlg.FileName = txtAlertWaveFile.Text
            If dlg.ShowDialog(Me) = DialogResult.OK Then txtAlertWaveFile.Text = dlg.FileName
        End Using
    End Sub

    ''' <summary>
    ''' The beacon times the preamble by its characters' VariBits, so only codes below 128 stay.
    ''' </summary>
    Private Sub txtRobotPreamble_Leave(ByVal sender As Object, ByVal e As EventArgs) Handles txtRobotPreamble.Leave
        txtRobotPreamble.Text = New String(txtRobotPreamble.Text.Where(Function(c) AscW(c) < 128).ToArray)
    End Sub

    ''' <summary>
    ''' The TX delay is held to 1000 - 4000 ms; what is no number becomes 1500.
    ''' </summary>
    Private Sub txtTXDelay_Leave(ByVal sender As Object, ByVal e As EventArgs) Handles txtTXDelay.Leave
        Dim delay As Integer
        If Not Integer.TryParse(txtTXDelay.Text, delay) Then delay = 1500
        txtTXDelay.Text = Math.Max(1000, Math.Min(4000, delay)).ToString
    End Sub
#End Region

End Class
