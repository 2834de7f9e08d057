Partial Public Class config
    Inherits System.Windows.Forms.Form

#Region "Robot and alerter pages"
    ''' <summary>
    ''' Fills the robot and alerter pages from the robot's settings.
    ''' </summary>
    Private Sub LoadRobotPage()
    End Sub

    ''' <summary>
    ''' Stores the robot and alerter pages back into the robot's settings.
    ''' </summary>
    Private Sub SaveRobotPage()
    End Sub
#End Region

End Class
