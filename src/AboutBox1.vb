''' <summary>
''' Builds and shows an about dialog when it loads. It hooks a thread exception handler for as long
''' as the form is open and applies the saved background colour. It builds a multi-line credits
''' text, fills the labels from the assembly info, and places itself centred over the main form.
''' </summary>
Public NotInheritable Class AboutBox1

    Private Sub AboutBox1_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Dim ThreadHandler As New ThreadExceptionHandler
        AddHandler Application.ThreadException, AddressOf ThreadHandler.Application_ThreadException
        ' The handler is removed when the form closes so the application-wide ThreadException
        ' event does not keep this form's handler object alive. The lambda captures the same
        ' ThreadHandler instance, so the removal matches the delegate that was added.
        AddHandler Me.FormClosed, Sub() RemoveHandler Application.ThreadException, AddressOf ThreadHandler.Application_ThreadException

        ' FromArgb(Integer) reads the stored setting as one packed ARGB value.
        Me.BackColor = Drawing.Color.FromArgb(GlobalStuff.clsGlobal.MySettings.BackgroundColor)

        ' Lines are joined with vbCrLf and tester names are indented with a tab; the last line has
        ' no trailing line break.
        Dim DescriptionValue As String
        DescriptionValue = My.Application.Info.Description & vbCrLf
        DescriptionValue = DescriptionValue & "Developer - Sam Sample N0AAA" & vbCrLf
        DescriptionValue = DescriptionValue & "Manager - Pat Placeholder N0AAB" & vbCrLf
        DescriptionValue = DescriptionValue & "Web Dude - Chris Demo N0AAC" & vbCrLf
        DescriptionValue = DescriptionValue & "Documentation - Robin Mock N0AAD" & vbCrLf
        DescriptionValue = DescriptionValue & "Proof Reader - Kim Tester N0AAE " & vbCrLf
        DescriptionValue = DescriptionValue & "Alpha Testers:" & vbCrLf
        DescriptionValue = DescriptionValue & vbTab & "Lee Alpha N0AAF" & vbCrLf
        DescriptionValue = DescriptionValue & vbTab & "Jo Bravo N0AAG" & vbCrLf
        DescriptionValue = DescriptionValue & vbTab & "Max Charlie N0AAH" & vbCrLf
        DescriptionValue = DescriptionValue & vbTab & "Ash Delta N0AAI" & vbCrLf
        DescriptionValue = DescriptionValue & vbTab & "Dana Echo N0AAJ" & vbCrLf
        DescriptionValue = DescriptionValue & vbTab & "Terry Foxtrot N0AAK" & vbCrLf
        DescriptionValue = DescriptionValue & vbTab & "Casey Golf N0AAL"

        ' Set the title of the form.
        Dim ApplicationTitle As String
        If My.Application.Info.Title <> "" Then
            ApplicationTitle = My.Application.Info.Title
        Else
            ' Used only when the Title attribute is empty, so the caption falls back to the
            ' assembly name.
            ApplicationTitle = System.IO.Path.GetFileNameWithoutExtension(My.Application.Info.AssemblyName)
        End If
        Me.Text = String.Format("About {0}", ApplicationTitle)
        ' Initialize all of the text displayed on the About Box.
        Me.LabelProductName.Text = My.Application.Info.ProductName
        ' This is the Windows Forms product version string, not My.Application.Info.Version.
        Me.LabelVersion.Text = System.Windows.Forms.Application.ProductVersion
        Me.LabelCopyright.Text = My.Application.Info.Copyright
        Me.LabelCompanyName.Text = My.Application.Info.CompanyName
        Me.TextBoxDescription.Text = DescriptionValue
        Me.LabelTradeMark.Text = My.Application.Info.Trademark

        ' Set this centered to the Main Form
        Me.Top = CType(((My.Forms.Main.Height - Me.Height) / 2) + My.Forms.Main.Top, Integer)
        ' The "/" gives a Double that CType rounds to the nearest even integer. For a main form
        ' 800 wide at Left 50 and an about box 401 wide, (800-401)/2 = 199.5 rounds to 200, so
        ' Left = 250.
        Me.Left = CType(((My.Forms.Main.Width - Me.Width) / 2) + My.Forms.Main.Left, Integer)

    End Sub

    Private Sub OKButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Me.Close()
    End Sub

End Class
