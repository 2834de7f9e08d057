Imports Pnp.GlobalStuff

Partial Public Class Main
    Inherits System.Windows.Forms.Form

#Region "Robot"
    ''' <summary>
    ''' F9, the Robot button: switches the robot on or off and keeps that in the settings file.
    ''' </summary>
    Private Sub mnuEnableRobot_Click(ByVal sender As Object, ByVal e As EventArgs) Handles mnuEnableRobot.Click, btnRobot.Click
        MyRobot.Enable = Not MyRobot.Enable
        mnuEnableRobot.Checked = MyRobot.Enable
        MyRobot.Save()
        DoPnpStatus()
    End Sub

    ''' <summary>
    ''' View > Robot Log (and a double click on the robot status): newest entry first.
    ''' </summary>
    Private Sub RobotLogToolStripMenuItem_Click(ByVal sender As Object, ByVal e As EventArgs) Handles RobotLogToolStripMenuItem.Click, lblRobotStatus.DoubleClick
        Dim lines() As String = {}
        If System.IO.File.Exists(MyRobot.LogFileName) Then lines = System.IO.File.ReadAllLines(MyRobot.LogFileName)
        Array.Reverse(lines)
        ShowView("Robot Log", lines, 6)
    End Sub

    ''' <summary>
    ''' File > Export > Robot Log (as ADIF).
    ''' </summary>
    Private Sub RobotLogToolStripMenuItem1_Click(ByVal sender As Object, ByVal e As EventArgs) Handles RobotLogToolStripMenuItem1.Click
        Using dlg As New SaveFileDialog
            dlg.Filter = "ADIF files (*.adi)|*.adi|All files (*.*)|*.*"
            dlg.FileName = "RobotLog.adi"
            If dlg.ShowDialog(Me) = DialogResult.OK Then ExportRobotLog(dlg.FileName)
        End Using
    End Sub

    ''' <summary>
    ''' Writes each reply of the robot log ("time - call - MHz - line") as an ADIF record.
    ''' </summary>
    Private Sub ExportRobotLog(ByVal filename As String)
        Dim sb As New System.Text.StringBuilder("PNP Robot Log" & vbCrLf & "<PROGRAMID:3>PNP <EOH>" & vbCrLf)
        If System.IO.File.Exists(MyRobot.LogFileName) Then
            For Each l As String In System.IO.File.ReadAllLines(MyRobot.LogFileName)
                Dim f() As String = l.Split(New String() {" - "}, 4, StringSplitOptions.None)
                If f.Length < 4 OrElse f(1) = "DEBUG" Then Continue For
                Dim t As DateTime = DateTime.ParseExact(f(0), clsGlobal.DATEFORMAT, Globalization.CultureInfo.InvariantCulture)
                sb.Append(AdifField("CALL", f(1)) & AdifField("QSO_DATE", t.ToString("yyyyMMdd")) & AdifField("TIME_ON", t.ToString("HHmmss")))
                sb.Append(AdifField("FREQ", f(2).Replace(" MHz", "")) & AdifField("MODE", "PSK31") & AdifField("COMMENT", f(3)) & "<EOR>" & vbCrLf)
            Next
        End If
        System.IO.File.WriteAllText(filename, sb.ToString)
    End Sub

    Private Shared Function AdifField(ByVal name As String, ByVal value As String) As String
        Return "<" & name & ":" & value.Length.ToString & ">" & value & " "
    End Function

    ''' <summary>
    ''' File > Clear Log File: empties the robot log.
    ''' </summary>
    Private Sub ClearLogFileToolStripMenuItem_Click(ByVal sender As Object, ByVal e As EventArgs) Handles ClearLogFileToolStripMenuItem.Click
        System.IO.File.WriteAllText(MyRobot.LogFileName, "")
    End Sub

    ''' <summary>
    ''' Utility > Robot Test: feeds a sample call, made to the trigger settings, to the robot's rules
    ''' and shows what it would send, without transmitting.
    ''' </summary>
    Private Sub RobotTestToolStripMenuItem_Click(ByVal sender As Object, ByVal e As EventArgs) Handles RobotTestToolStripMenuItem.Click
        Dim line As String = ""
        Dim x As Integer
        For x = 1 To MyRobot.MyCallCount
            line = line & clsGlobal.MySettings.Callsign & " "
        Next
        line = line & "DE"
        For x = 1 To MyRobot.DxCallCount
            line = line & " W1AW"
        Next
        Dim dxcall As String = MyRobot.Triggered(line)
        Using form As Viewer = New Viewer
            If dxcall = "" Then
                form.TextBox1.Text = "Heard: " & line & vbCrLf & "No reply."
            Else
                form.TextBox1.Text = "Heard: " & line & vbCrLf & "Reply to " & dxcall & " after " & MyRobot.TXDelay.ToString & " ms:" & vbCrLf & _
                    MyRobot.Preamble & vbCrLf & MyRobot.Reply(dxcall, clsGlobal.txfrequency, LabelStatus).Replace(vbLf, vbCrLf)
            End If
            form.Text = "Robot Test"
            form.ShowDialog(Me)
        End Using
    End Sub
#End Region

End Class
